''' <summary>
''' Keeps an ordered list of Table records, each holding a start offset, an end offset and a length.
''' TableAdd parses the offset strings into ULong and appends a record; TableCount and TableClear
''' report on or empty the list, and the indexer throws on a bad index.
''' </summary>
Public Class ClassCheckTable
    Inherits System.Collections.CollectionBase

    Default Public ReadOnly Property Tables(ByVal Index As Integer) As Table
        Get
            Return CType(List(Index), Table)
        End Get
    End Property

    ''' <summary>
    ''' Both offsets are converted before List.Add, so a string outside ULong range or not numeric,
    ''' such as "-1" or "abc", throws and nothing is added; ("16", 4, "19") stores 16, 4 and 19.
    ''' Length is never compared with the offsets.
    ''' </summary>
    Public Function TableAdd(ByVal Offset_Start As String, ByVal Length As Integer, ByVal Offset_End As String) As Boolean
        Try
            Dim Tbl As New Table
            Tbl.Offset_Start = CType(Offset_Start, ULong)
            Tbl.Offset_End = CType(Offset_End, ULong)
            Tbl.Length = Length
            List.Add(Tbl)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function TableCount() As Integer
        Try
            Return List.Count
        Catch ex As Exception
            Return 0
        End Try
    End Function
    Public Function TableClear() As Boolean
        Try
            List.Clear()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
Public Class Table
    Private m_Offset_start As ULong
    Public Property Offset_Start() As ULong
        Get
            Return m_Offset_start
        End Get
        Set(ByVal value As ULong)
            m_Offset_start = value
        End Set
    End Property
    Private m_length As Integer
    Public Property Length() As Integer
        Get
            Return m_length
        End Get
        Set(ByVal value As Integer)
            m_length = value
        End Set
    End Property
    Private m_Offset_End As ULong
    Public Property Offset_End() As ULong
        Get
            Return m_Offset_End
        End Get
        Set(ByVal value As ULong)
            m_Offset_End = value
        End Set
    End Property

End Class
