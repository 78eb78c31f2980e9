' Reads and edits an XML configuration file through one loaded XmlDocument and a shared Section
' node that acts as a cursor. A file path is given to the constructor, Open loads it and selects
' the first Section, and later calls either pass an XPath to move Section or pass "" to keep
' working where the previous call left it. Keys and values live on child elements named "add"
' (multi-valued, listed and counted) and "set" (single-valued, read by GetValue). Get_Folders
' copies one fixed section of the file into ChangeFolders. Changes stay in memory until Save
' writes the whole document back to the same path.
Imports System.IO
Imports System.Xml

Public Class ConfigManager
    Friend ConfigFile As String
    Friend Document As XmlDocument
    ''' <summary>
    ''' Current node that every Path-taking method reads or edits; an empty Path reuses whatever an
    ''' earlier call left here.
    ''' </summary>
    Friend Section As XmlNode

    ''' <summary>
    ''' Creates a blank ConfigManager object
    ''' </summary>
    Friend Sub New(ByVal blank As Boolean)
        ' No document is loaded, so Document stays Nothing until Open is called.
        ConfigFile = ""
    End Sub

    ''' <summary>
    ''' Creates a ConfigManager object using the specified file
    ''' </summary>
    Friend Sub New(ByVal cfgfile As String)
        ' When the file is missing, only a message is shown and ConfigFile is left unset.
        If Not System.IO.File.Exists(cfgfile) Then
            MessageBox.Show("file_doesnt_exist")
        Else
            ConfigFile = cfgfile
        End If
    End Sub

    ''' <summary>
    ''' Return path of the opened config file. (empty if no file is opened)
    ''' </summary>
    ''' <returns>Path of file</returns>
    Friend Function OpenedFile() As String
        Return ConfigFile
    End Function

    ''' <summary>
    ''' Open a config file
    ''' </summary>
    Friend Function Open(ByVal Path As String) As Boolean
        Document = New XmlDocument
        ' With no resolver, external DTDs or entities referenced by the file are not fetched
        ' during Load.
        Document.XmlResolver = Nothing
        ' The document always comes from the constructor's file; Path is only the XPath used to
        ' pick the starting Section.
        Document.Load(ConfigFile)

        Section = Document.SelectSingleNode(Path)

        If Section Is Nothing Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Save the configuration file
    ''' </summary>
    Friend Function Save() As Boolean
        ' Overwrites the file loaded by Open; any exception from Save reaches the caller, so True
        ' only means the write finished.
        Document.Save(ConfigFile)
        Return True
    End Function

    ''' <summary>
    ''' Close the configuration file
    ''' </summary>
    Friend Function Close() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Change path of the current section
    ''' </summary>
    Friend Function ChangePath(ByVal Path As String) As Boolean
        ' Section becomes Nothing when Path matches no node, and False is returned.
        Section = Document.SelectSingleNode(Path)
        Return Not Section Is Nothing
    End Function
#Region "Folders"
    Public Function Get_Folders()
        Try
            ' The XPath is relative to the document, so the root element must be named move.folder
            ' with a patch child.
            Section = Document.SelectSingleNode("move.folder/patch")
            ChangeFolders.Firmware = Section.Attributes("fw").Value
            ChangeFolders.Offset = Section.Attributes("offset").Value
            ChangeFolders.Version = Section.Attributes("version").Value

            If Not Section.HasChildNodes Then Return Nothing

            For Each node As XmlNode In Section.ChildNodes

                'get offset_s
                Dim offset_s As String = node.Attributes("offset_s").Value

                'spliting offset_s
                Dim parts_of_offset = offset_s.Split("|"c)
                ' For offset_s = "a|b|c" the list becomes {"a","b","c"}, and a value with no "|"
                ' becomes a one-item list.
                Dim list_of_offset As New List(Of String)

                If parts_of_offset.GetUpperBound(0) = 0 Then
                    list_of_offset.Add(offset_s)
                Else
                    For i As Integer = 0 To parts_of_offset.GetUpperBound(0)
                        list_of_offset.Add(parts_of_offset(i))
                    Next
                End If

                Dim comment, depends As String
                ' A missing attribute makes Attributes(...) return Nothing, so .Value throws and
                ' the catch turns it into "".
                Try
                    comment = node.Attributes("comments").Value
                Catch ex As Exception
                    comment = ""
                End Try

                Try
                    depends = node.Attributes("depends").Value
                Catch ex As Exception
                    depends = ""
                End Try


                ' A missing name or hex attribute throws to the outer catch, which ends the loop
                ' and skips any remaining folders.
                ChangeFolders.Fld.FolderAdd(node.Attributes("name").Value, list_of_offset, node.Attributes("hex").Value, comment, depends)

            Next
        Catch ex As Exception
            MessageBox.Show("error")
        End Try
    End Function


#End Region

#Region "Keys"
    ''' <summary>
    ''' Matches "set" and "add" elements by their key attribute, and each one must have a key.
    ''' </summary>
    Public Function KeyExists(ByVal Path As String, ByVal KeyName As String) As Boolean
        If Not Path = "" Then Section = Document.SelectSingleNode(Path)
        If Not Section.HasChildNodes Then Return False
        For Each Node As XmlNode In Section.ChildNodes
            ' Both element kinds count here, which SetValue and ChangeKey rely on when they call
            ' this with an empty Path.
            If Node.Name = "set" Or Node.Name = "add" Then
                If Node.Attributes("key").Value = KeyName Then Return True
            End If
        Next
        Return False
    End Function
    Public Function NumKeys(ByVal Path As String) As Integer
        Dim Num As Integer = 0
        If Not Path = "" Then Section = Document.SelectSingleNode(Path)
        If Not Section.HasChildNodes Then Return 0
        For Each Node As XmlNode In Section.ChildNodes
            ' Only "add" elements are counted; "set" entries are left out.
            If Node.Name = "add" Then Num += 1
        Next
        Return Num
    End Function
    Public Function ListKeys(ByVal Path As String, ByVal Array As List(Of String)) As List(Of String)
        ' The caller's list is emptied and refilled in place, and the same instance is returned.
        Array.Clear()
        If Not Path = "" Then Section = Document.SelectSingleNode(Path)
        If Not Section.HasChildNodes Then Return Nothing
        For Each Node As XmlNode In Section.ChildNodes
            If Node.Name = "add" Then Array.Add(Node.Attributes("key").Value)
        Next
        Return Array
    End Function
    Public Function AddKey(ByVal Path As String, ByVal KeyName As String) As Boolean
        If Not Path = "" Then Section = Document.SelectSingleNode(Path)
        ' Only a key attribute is written; the element gets no value attribute.
        Dim keyEntry As XmlElement = Document.CreateElement("add")
        keyEntry.SetAttribute("key", KeyName)
        Section.AppendChild(keyEntry)
        Return True
    End Function
    Public Function ChangeKey(ByVal Path As String, ByVal Keyname As String, ByVal NewKeyname As String) As Boolean
        If Not Path = "" Then Section = Document.SelectSingleNode(Path)
        ' An empty Path makes KeyExists check the Section chosen just above.
        If KeyExists("", Keyname) Then
            For Each node As XmlNode In Section.ChildNodes
                If node.Name = "add" Then
                    If node.Attributes("key").Value = Keyname Then
                        ' Only the first matching "add" is renamed; later duplicates keep the old
                        ' key.
                        node.Attributes("key").Value = NewKeyname
                        Return True
                    End If
                End If
            Next
        Else
            Return False
        End If
    End Function
    Public Function RemoveKey(ByVal Path As String, ByVal Keyname As String) As Boolean
        If Not Path = "" Then Section = Document.SelectSingleNode(Path)
        If Not Section.HasChildNodes Then Return False
        If KeyExists("", Keyname) Then
            For Each node As XmlNode In Section.ChildNodes
                If node.Name = "add" Then
                    If node.Attributes("key").Value = Keyname Then
                        Section.RemoveChild(node)
                        ' Returning right after RemoveChild stops the loop from going on over the
                        ' changed child list, and only the first match is removed.
                        Return True
                    End If
                End If
            Next
        Else
            Return False
        End If
    End Function
#End Region

#Region "Values"
    Public Function ListValues(ByVal Path As String) As String()
        Dim retstr(0) As String
        Dim x As Integer
        If Not Path = "" Then Section = Document.SelectSingleNode(Path)
        If Not Section.HasChildNodes Then Return Nothing
        For Each node As XmlNode In Section.ChildNodes
            If node.Name = "add" Then
                retstr(x) = node.Attributes("value").Value
                ' Each match fills slot x and then grows the array by one, so it always ends with
                ' one unused slot.
                ReDim Preserve retstr(UBound(retstr) + 1)
                x += 1
            End If
        Next
        ' Drops that spare slot: two "add" children give size 3 trimmed to 2, and none give an
        ' empty array.
        ReDim Preserve retstr(UBound(retstr) - 1)
        Return retstr
    End Function
    Public Function GetValue(ByVal Path As String, ByVal KeyName As String) As String
        If Not Path = "" Then Section = Document.SelectSingleNode(Path)
        If Not Section.HasChildNodes Then Return Nothing
        For Each Node As XmlNode In Section.ChildNodes
            If Node.Name = "set" Then
                ' Only "set" elements are read, so keys stored with AddKey are not seen here.
                If Node.Attributes("key").Value = KeyName Then Return Node.Attributes("value").Value
            End If
        Next
        Return Nothing
    End Function
    Public Function GetValues(ByVal Path As String, ByVal KeyName As String) As List(Of String)
        Dim retvalues As New List(Of String)
        If Not Path = "" Then Section = Document.SelectSingleNode(Path)
        If Not Section.HasChildNodes Then Return Nothing
        For Each Node As XmlNode In Section.ChildNodes
            If Node.Name = "add" Then
                ' Every matching "add" contributes in document order, e.g. two key="k" entries
                ' with values 1 and 2 give {"1","2"}.
                If Node.Attributes("key").Value = KeyName Then retvalues.Add(Node.Attributes("value").Value)
            End If
        Next
        Return retvalues
    End Function
    Public Function SetValue(ByVal Path As String, ByVal KeyName As String, ByVal Value As String) As Boolean
        If Not Path = "" Then Section = Document.SelectSingleNode(Path)
        ' If the key exists only on "add" elements, no "set" matches, nothing is written, and the
        ' function ends returning False.
        If KeyExists("", KeyName) Then
            For Each Node As XmlNode In Section.ChildNodes
                If Node.Name = "set" Then
                    If Node.Attributes("key").Value = KeyName Then
                        Node.Attributes("value").Value = Value
                        Return True
                    End If
                End If
            Next
        Else
            ' When no element has this key, a new "set" element is appended, which GetValue reads.
            Dim valueEntry As XmlElement = Document.CreateElement("set")
            valueEntry.SetAttribute("key", KeyName)
            valueEntry.SetAttribute("value", Value)
            Section.AppendChild(valueEntry)
            Return True
        End If
    End Function
#End Region


End Class
