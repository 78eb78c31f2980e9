''' <summary>
''' Holds a list of folder records plus three plain string values, Firmware, Offset and Version,
''' which are stored without any checking. Fld is a Folders collection created with each instance.
''' Callers fill it through FolderAdd, read entries back by integer index, and remove them by
''' position or by name. The add, count, clear and remove methods turn any exception into a False or
''' 0 result instead of throwing.
''' </summary>
Public Class ClassChangeFolders

    Private m_FirmWare As String
    Public Property Firmware() As String
        Get
            Return m_FirmWare
        End Get
        Set(ByVal value As String)
            m_FirmWare = value
        End Set
    End Property

    Private m_Offset As String
    Public Property Offset() As String
        Get
            Return m_Offset
        End Get
        Set(ByVal value As String)
            m_Offset = value
        End Set
    End Property

    Private m_Version As String
    Public Property Version() As String
        Get
            Return m_Version
        End Get
        Set(ByVal value As String)
            m_Version = value
        End Set
    End Property

    Public Fld As New Folders


End Class

Public Class Folders
    Inherits System.Collections.CollectionBase

    ''' <summary>
    ''' Typed indexer over the base list; unlike the other members it has no Try block, so an
    ''' out-of-range index throws here.
    ''' </summary>
    Default Public ReadOnly Property Folders(ByVal Index As Integer) As Folder
        Get
            Return CType(List(Index), Folder)
        End Get
    End Property

    ''' <summary>
    ''' Appends at the end, so index order is insertion order; duplicate names are accepted, and the
    ''' result is True once added or False if anything throws.
    ''' </summary>
    Public Function FolderAdd(ByVal Name As String, ByVal Offsets As List(Of String), ByVal Hex As String, ByVal Comments As String, ByVal depends_on As String) As Boolean
        Try
            Dim Fld As New Folder
            Fld.Name = Name
            Fld.Hex = Hex
            ' The folder keeps the caller's list itself, so later changes to that list show up in
            ' the folder, and Nothing is stored as Nothing.
            Fld.m_Offsets = Offsets
            Fld.Comments = Comments
            Fld.Depends_on = depends_on
            List.Add(Fld)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function FolderCount() As Integer
        Try
            Return List.Count
        Catch ex As Exception
            Return 0
        End Try
    End Function
    Public Function FolderClear() As Boolean
        Try
            List.Clear()
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' RemoveAt shifts later folders down by one; an index below zero or not below the count throws
    ''' inside the Try and gives False.
    ''' </summary>
    Public Function FolderRemove(ByVal index As Integer) As Boolean

        Try
            List.RemoveAt(index)
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Removes only the first folder whose Name equals name, returning at once so the shifted items
    ''' are never revisited; with no match the loop ends without a Return and the function yields
    ''' False, the Boolean default.
    ''' </summary>
    Public Function FolderRemove(ByVal name As String) As Boolean
        Try
            For i As Integer = 0 To List.Count - 1
                If CType(List.Item(i), Folder).Name = name Then
                    List.RemoveAt(i)
                    Return True
                End If
            Next
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class

Public Class Folder
    Private m_Name As String
    Public Property Name() As String
        Get
            Return m_Name
        End Get
        Set(ByVal value As String)
            m_Name = value
        End Set
    End Property
    ''' <summary>
    ''' Starts as an empty list, but FolderAdd replaces it with the caller's list.
    ''' </summary>
    Public m_Offsets As New List(Of String)

    Private m_Hex As String

    Public Property Hex() As String
        Get
            Return m_Hex
        End Get
        Set(ByVal value As String)
            m_Hex = value
        End Set
    End Property

    Private m_comments As String
    Public Property Comments() As String
        Get
            Return m_comments
        End Get
        Set(ByVal value As String)
            m_comments = value
        End Set
    End Property

    Private m_depends_on As String
    Public Property Depends_on() As String
        Get
            Return m_depends_on
        End Get
        Set(ByVal value As String)
            m_depends_on = value
        End Set
    End Property

End Class
