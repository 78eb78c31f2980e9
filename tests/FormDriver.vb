Imports System.Reflection
Imports System.Text

''' <summary>
''' The program reads data/config.xml and move.folders/ beside the running exe (AppPath()), which
''' under the test host is the host's own folder. The fixture puts the shipped files there for the
''' run and takes away what it made.
''' </summary>
Public Class ShippedData
    Implements IDisposable

    Private ReadOnly made As New List(Of String)

    Public Sub New()
        For Each folder As String In {"data", "move.folders"}
            Dim target As String = Path.Combine(Application.StartupPath, folder)
            If Not Directory.Exists(target) Then made.Add(target)
            Directory.CreateDirectory(target)
            For Each file As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, folder))
                IO.File.Copy(file, Path.Combine(target, Path.GetFileName(file)), True)
            Next
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Global.vkpCombiner.My.MyProject.Forms.Form1 = Nothing
        For Each folder As String In made
            Directory.Delete(folder, True)
        Next
    End Sub
End Class

<CollectionDefinition("Form1")>
Public Class Form1Collection
    Implements ICollectionFixture(Of ShippedData)
End Class

Friend Module FormDriver

    ''' <summary>
    ''' Writes the shipped config with the given key / value pairs changed, then opens a new
    ''' default Form1, whose Load reads it.
    ''' </summary>
    Friend Function Start(ByVal ParamArray settings() As String) As Form1
        Dim config As XDocument = XDocument.Load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "config.xml"))
        For i As Integer = 0 To settings.Length - 1 Step 2
            config.Root.Elements("set").Single(Function(s) s.@key = settings(i)).@value = settings(i + 1)
        Next
        config.Save(Path.Combine(Application.StartupPath, "data", "config.xml"))
        Return Restart()
    End Function

    ''' <summary>
    ''' Closes the default Form1 and opens a new one, as a restart of the program does.
    ''' </summary>
    Friend Function Restart() As Form1
        Global.vkpCombiner.My.MyProject.Forms.Form1 = Nothing
        Global.vkpCombiner.My.MyProject.Forms.Form1.Show()
        Return Global.vkpCombiner.My.MyProject.Forms.Form1
    End Function

    ''' <summary>
    ''' Runs the action, closing each message box that it opens, and returns their texts.
    ''' </summary>
    Friend Function Boxes(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Using timer As New Timer With {.Interval = 20}
            AddHandler timer.Tick,
                Sub()
                    For Each box As Form In Application.OpenForms.OfType(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                        texts.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                        box.Close()
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return texts
    End Function

    ''' <summary>
    ''' Brings a tab to the front, and the tabs that hold it: a button on a hidden tab does not click.
    ''' </summary>
    Friend Sub Open(ByVal page As TabPage)
        While page IsNot Nothing
            CType(page.Parent, TabControl).SelectedTab = page
            page = TryCast(page.Parent.Parent, TabPage)
        End While
    End Sub

    Friend Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>
    ''' Writes a patch file with CR LF line ends in Windows-1251, as the program reads it.
    ''' </summary>
    Friend Function WriteVkp(ByVal folder As String, ByVal name As String, ByVal ParamArray lines() As String) As String
        Dim file As String = Path.Combine(folder, name)
        IO.File.WriteAllText(file, String.Join(vbCrLf, lines), Encoding.GetEncoding("windows-1251"))
        Return file
    End Function

    ''' <summary>
    ''' Drops the files on a box, as Windows Forms raises the drop.
    ''' </summary>
    Friend Sub Drop(ByVal box As Control, ByVal ParamArray files() As String)
        Dim data As New DataObject(DataFormats.FileDrop, files)
        Dim args As New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
        GetType(Control).GetMethod("OnDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {args})
    End Sub
End Module
