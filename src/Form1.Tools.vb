' Backs the form's tool tabs: character counters, text and hex conversion buttons, hex and decimal
' offset adders, a folder-move panel, a Flash file viewer, option saving, a VKP overlap check, the
' entry-point byte-reversal calculators and the VKP conversion routine. Settings live in configF,
' which Form1_Load opens before it fills the VKP, Flash and folder-definition lists, because
' FillFlashListBox(False) reads the stored Flash folder from it. Picking a definition in cmbFW
' opens that XML file with a ConfigManager and lists the folders held in the shared
' ChangeFolders.Fld. Picking a folder then copies its fields into the text boxes and records its
' index in CFoldersSel. GetStringFromFile and SaveFile both use Windows-1251, so text read for
' conversion and text saved share one encoding.
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.IO
Imports System.Xml
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Ascii Hex"

    ''' <summary>
    ''' Each counter label shows the character count of its box, and the Integer length becomes
    ''' label text through Visual Basic's implicit conversion.
    ''' </summary>
    Private Sub txtString_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtString.TextChanged
        lblString.Text = txtString.Text.Length
    End Sub

    Private Sub txtOutput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutput.TextChanged
        lblOutput.Text = txtOutput.Text.Length
    End Sub
    ''' <summary>
    ''' Both conversion buttons write to the same output box, so it shows the result of whichever
    ''' button was pressed last.
    ''' </summary>
    Private Sub butCHAText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCHAText.Click
        txtCHAOutput.Text = hex_to_ascii(txtCHAHex.Text)
    End Sub

    Private Sub butCHAHex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCHAHex.Click
        txtCHAOutput.Text = ascii_to_hex(txtCHAString.Text)
    End Sub

    Private Sub txtCHAHex_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCHAHex.TextChanged
        lblCHAHex.Text = txtCHAHex.Text.Length
    End Sub

    Private Sub txtCHAString_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCHAString.TextChanged
        lblCHAString.Text = txtCHAString.Text.Length
    End Sub

    Private Sub txtCHAOutput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCHAOutput.TextChanged
        lblCHAOutput.Text = txtCHAOutput.Text.Length
    End Sub
#End Region
#Region "General Tools"

    Private Sub butConvertHDHex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butConvertHDHex.Click
        Try
            ' CLng reads each input as a Long, so eight hex digits such as "A0000000" stay
            ' positive. More than sixteen hex digits end in the error box.
            Dim add1 As Long = CLng("&H" + txtHDHBaseOffset.Text)
            Dim add2 As Long = CLng("&H" + txtHDHOffset.Text)
            ' The sum is taken as a Long. For example, "1000" plus "2A" gives 4096 + 42 = 4138,
            ' which is "102A".
            Dim final As Long = add1 + add2
            ' The decimal boxes are filled only after both parses and the sum succeed, so a bad
            ' entry leaves every box as it was and shows the error box instead.
            txtHDDBaseOffset.Text = add1
            txtHDDOffset.Text = add2
            txtHDDFinal.Text = final
            ' Hex gives upper-case digits with no leading zeros, so base "0010" plus offset "0"
            ' shows "10" as the final hex.
            txtHDHFinal.Text = Hex(final)
        Catch ex As Exception
            MessageBox.Show("error")
        End Try
    End Sub

    ''' <summary>
    ''' This is the reverse direction of the button above: decimal inputs are summed and all three
    ''' values are shown again in hex. Empty or non-numeric text fails the implicit String to Long
    ''' conversion and ends in the error box.
    ''' </summary>
    Private Sub butConvertHDDEC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butConvertHDDEC.Click
        Try
            Dim add1 As Long = txtHDDBaseOffset.Text
            Dim add2 As Long = txtHDDOffset.Text
            Dim final As Long = add1 + add2
            txtHDDFinal.Text = add1 + add2
            ' A negative decimal input comes out as its 64-bit two's complement, so -1 shows as
            ' sixteen F digits.
            txtHDHBaseOffset.Text = Hex(add1)
            txtHDHOffset.Text = Hex(add2)
            txtHDHFinal.Text = Hex(final)
        Catch ex As Exception
            MessageBox.Show("error")
        End Try
    End Sub

#End Region
#Region "Change Folders"
    ''' <summary>
    ''' Lists the XML definition files of the move-folder directory in cmbFW by file name alone and
    ''' selects the first one. An empty directory leaves the combo empty with nothing selected.
    ''' </summary>
    Public Sub Change_Folder_Fill_Cmbo()
        Dim str() As String
        str = Directory.GetFiles(AppPath() & MoveFolderPath, "*.xml")

        cmbFW.Items.Clear()
        If Not str Is Nothing Then
            ' GetUpperBound(0) + 1 is the file count, because an empty array has upper bound -1.
            If str.GetUpperBound(0) + 1 <> 0 Then
                For i As Integer = 0 To str.GetUpperBound(0)
                    cmbFW.Items.Add(GetLastNode(str(i)))
                Next
                ' After Clear the index is -1, so selecting the first name raises
                ' SelectedIndexChanged, and the handler below loads that definition at once.
                cmbFW.SelectedItem = GetLastNode(str(0))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Status is updated before the patch on every edit of the new path. The other handlers also
    ''' clear this box, so clearing it runs both updates as well.
    ''' </summary>
    Private Sub txtNewPath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCFoldersNewPath.TextChanged
        Update_Status()
        Update_Patch()
    End Sub
    ''' <summary>
    ''' Every folder field and the shared folder list are reset before the new definition is read.
    ''' Fields left from the previous file would otherwise show next to folders they do not belong
    ''' to.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFW.SelectedIndexChanged
        CLBoxCFolders.Items.Clear()
        ChangeFolders.Fld.FolderClear()
        txtCFoldersOffset.Text = ""
        txtCFoldersOldPath.Text = ""
        txtCFoldersNewPath.Text = ""
        txtCFoldersStatus.Text = ""
        txtCFoldersVKP.Text = ""
        txtCFoldersComments.Text = ""
        txtCFoldersDepends.Text = ""
        ' sender.text() is a late-bound call on the combo. Its text is one of the file names added
        ' by Change_Folder_Fill_Cmbo, so the full path is rebuilt as folder plus "\" plus that
        ' name.
        Dim definition_file As String = AppPath() & MoveFolderPath & "\" & sender.text()
        CFoldersFile = New ConfigManager(definition_file)
        CFoldersFile.Open("move.folder")
        CFoldersFile.Get_Folders()
        ' The checked list box is built from ChangeFolders.Fld in its own order after Get_Folders
        ' has run. Positions in the list box therefore line up with indexes in Fld.
        For i As Integer = 0 To ChangeFolders.Fld.Count - 1
            CLBoxCFolders.Items.Add(ChangeFolders.Fld(i).Name)
        Next
    End Sub
    Private Sub CLBoxCFolders_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CLBoxCFolders.SelectedIndexChanged
        ' The count check keeps the lookup from running on an empty list, such as right after the
        ' combo handler has cleared it.
        If Not CLBoxCFolders.Items.Count = 0 Then
            For i As Integer = 0 To ChangeFolders.Fld.Count - 1
                ' Folders are matched by Name, and the loop does not stop at a match, so with
                ' duplicate names the last match sets CFoldersSel and the boxes.
                If CLBoxCFolders.Items(CLBoxCFolders.SelectedIndex).ToString() = ChangeFolders.Fld(i).Name Then
                    CFoldersSel = i
                    Dim offstr As String
                    Dim co As Integer
                    For co = 0 To ChangeFolders.Fld(i).m_Offsets.Count - 1
                        ' offstr starts as Nothing, which & treats as empty text, and each offset
                        ' is followed by a space, so offsets A0 and B0 show as "A0 B0 ".
                        offstr = offstr & ChangeFolders.Fld(i).m_Offsets(co) & " "
                    Next
                    txtCFoldersOffset.Text = offstr
                    txtCFoldersOldPath.Text = ChangeFolders.Fld(i).Name
                    txtCFoldersComments.Text = ChangeFolders.Fld(i).Comments
                    txtCFoldersDepends.Text = ChangeFolders.Fld(i).Depends_on
                    ' A folder with any dependency text is flagged red, and one with none is
                    ' flagged green.
                    If txtCFoldersDepends.Text <> "" Then
                        txtCFoldersDepends.BackColor = Color.Red
                    Else
                        txtCFoldersDepends.BackColor = Color.Green
                    End If
                    ' Clearing the new path, status and VKP text keeps the previous folder's
                    ' result from showing against the newly picked folder.
                    txtCFoldersNewPath.Text = ""
                    txtCFoldersStatus.Text = ""
                    txtCFoldersVKP.Text = ""
                End If
            Next
        End If
    End Sub
    Private Sub butCFoldersSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCFoldersSave.Click
        ' Cancelling the dialog writes nothing. On OK the VKP text is written in Windows-1251 by
        ' SaveFile, which reports the outcome itself.
        Dim result As DialogResult = SDialog.ShowDialog()
        If result = DialogResult.OK Then
            SaveFile(SDialog.FileName, txtCFoldersVKP.Text)
        End If
    End Sub
    Private Sub butCFoldersWrap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCFoldersWrap.Click
        If txtCFoldersVKP.WordWrap Then
            txtCFoldersVKP.WordWrap = False
        Else
            txtCFoldersVKP.WordWrap = True
        End If
    End Sub
#End Region

#Region "View Flash"
    ''' <summary>
    ''' True makes FillFlashListBox ask for a folder and store it, while Form1_Load uses False to
    ''' reuse the stored one.
    ''' </summary>
    Private Sub butVFOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butVFOpen.Click
        FillFlashListBox(True)
    End Sub

    Private Sub LBoxVF_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBoxVF.SelectedIndexChanged
        ' The selected Flash file is shown in the embedded browser by its full path. Clearing
        ' the list leaves nothing selected, and nothing is shown.
        If Not LBoxVF.SelectedItem Is Nothing Then WBrowser.Navigate(txtVFPath.Text & "\" & LBoxVF.SelectedItem.ToString())
    End Sub

#End Region


    ''' <summary>
    ''' Lists the .swf file names of a folder in LBoxVF. With Save_Path True the user picks the
    ''' folder, and a cancelled dialog leaves path and list untouched. With False the folder comes
    ''' from the "vflashpath" setting, and an empty setting changes nothing.
    ''' </summary>
    Private Sub FillFlashListBox(ByVal Save_Path As Boolean)
        If Save_Path Then
            Dim result As DialogResult = FBrowser.ShowDialog()
            If result = DialogResult.OK Then
                txtVFPath.Text = FBrowser.SelectedPath
                ' The chosen folder is saved to the config file at once, so the next Form1_Load
                ' can list it through the False branch.
                configF.SetValue("", "vflashpath", txtVFPath.Text)
                configF.Save()
                LBoxVF.Items.Clear()
                Dim str() As String
                str = Directory.GetFiles(txtVFPath.Text, "*.swf")
                If Not str Is Nothing Then
                    If str.GetUpperBound(0) + 1 <> 0 Then
                        For i As Integer = 0 To str.GetUpperBound(0)
                            LBoxVF.Items.Add(GetLastNode(str(i)))
                        Next
                    End If
                End If
            End If
        Else
            If configF.GetValue("", "vflashpath") <> "" Then
                txtVFPath.Text = configF.GetValue("", "vflashpath")
                LBoxVF.Items.Clear()
                Dim str() As String
                str = Directory.GetFiles(txtVFPath.Text, "*.swf")
                If Not str Is Nothing Then
                    If str.GetUpperBound(0) + 1 <> 0 Then
                        For i As Integer = 0 To str.GetUpperBound(0)
                            LBoxVF.Items.Add(GetLastNode(str(i)))
                        Next
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This returns the text after the last "\" or "/", so "C:\x\a.swf" and "/x/a.swf" give "a.swf".
    ''' Text with neither separator is returned unchanged.
    ''' </summary>
    Public Function GetLastNode(ByVal Line As String)
        Dim strcount As Integer
        Dim loc As Integer = Line.LastIndexOfAny(New Char() {"\"c, "/"c})
        If loc <> -1 Then
            strcount = Line.Length
            ' For "C:\x\a.swf" the length is 10 and the last separator is at 4, so 10 - 5 = 5
            ' characters from index 5 give "a.swf". A trailing separator gives an empty string.
            strcount = strcount - (loc + 1)
            Return Line.Substring(loc + 1, strcount)
        Else
            Return Line
        End If
    End Function

    Public Function GetStringFromFile(ByVal Path As String) As String
        ' Windows-1251 is used here and in SaveFile, so text read from a patch and text saved back
        ' agree on encoding.
        Return My.Computer.FileSystem.ReadAllText(Path, System.Text.Encoding.GetEncoding("windows-1251"))
    End Function
    Public Sub SaveFile(ByVal Path As String, ByVal text As String)
        Try
            ' FileMode.Create replaces any existing file. StreamWriter writes the Windows-1251
            ' used when reading.
            Dim SaveAs As New FileStream(Path, FileMode.Create, FileAccess.Write, FileShare.Write)
            Dim sw As New StreamWriter(SaveAs, System.Text.Encoding.GetEncoding("windows-1251"))
            sw.Write(text)
            ' Closing the writer flushes its buffered text to the file before the message reports
            ' the path.
            sw.Close()
            SaveAs.Close()
            MessageBox.Show("saved as: " & Path)
        Catch ex As Exception
            MessageBox.Show("error")
        End Try
    End Sub
    ''' <summary>
    ''' Every option is written under the config's root section with the same key names that
    ''' Form1_Load reads back, and the file is saved at the end.
    ''' </summary>
    Private Sub ButSaveOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSaveOptions.Click
        configF.SetValue("", "optvkpaddzero", chkPlus0.Checked)
        configF.SetValue("", "optvkpremstartingcomments", chkRemoveComments.Checked)
        configF.SetValue("", "optvkppatchname", chkAddPatchName.Checked)
        configF.SetValue("", "optvkpremblank", chkRemoveBlankLines.Checked)
        configF.SetValue("", "optchgfpad", txtCFoldersPad.Text)
        configF.SetValue("", "optepoffset", txtOptionsEPOffset.Text)
        configF.SetValue("", "optvflashwidth", txtOptionsVFWidth.Text)
        configF.SetValue("", "optvflasheight", txtOptionsVFHeight.Text)
        ' The new browser size is applied at once, just as Form1_Load applies the stored size at
        ' startup.
        WBrowser.Width = txtOptionsVFWidth.Text
        WBrowser.Height = txtOptionsVFHeight.Text
        configF.Save()
    End Sub
    Private Sub ButtonSpecHeaderGroup1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSpecHeaderGroup1.Click

        ' A splitter distance of 0 moves the splitter to the top or left edge, giving the first
        ' panel its smallest size.
        KryptonSplitContainer1.SplitterDistance = 0
    End Sub

    Private Sub ButtonSpecHeaderGroup2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSpecHeaderGroup2.Click
        ' Setting the distance to the container's full height moves the splitter to the far end,
        ' the opposite of the 0 used by ButtonSpecHeaderGroup3.
        KryptonSplitContainer2.SplitterDistance = KryptonSplitContainer2.Height
    End Sub

    Private Sub ButtonSpecHeaderGroup3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSpecHeaderGroup3.Click
        KryptonSplitContainer2.SplitterDistance = 0
    End Sub

    ''' <summary>
    ''' Order matters here: configF must be open before the list fills, which read stored folders
    ''' from it. Change_Folder_Fill_Cmbo selects the first definition, which loads it. Only then are
    ''' the stored options copied into the controls and the browser size.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        logit("vkp combiner session start " & Now.ToShortDateString)
        Dim config_file As String = AppPath() & ConfigPath
        configF = New ConfigManager(config_file)
        configF.Open("settings")
        logit("opened. config file")
        FillVKPListBox(False)
        logit("opened. folder vkp")
        FillFlashListBox(False)
        logit("opened. folder flash")
        Change_Folder_Fill_Cmbo()
        logit("opened. folder move folders")
        chkPlus0.Checked = configF.GetValue("", "optvkpaddzero")
        chkRemoveComments.Checked = configF.GetValue("", "optvkpremstartingcomments")
        chkAddPatchName.Checked = configF.GetValue("", "optvkppatchname")
        chkRemoveBlankLines.Checked = configF.GetValue("", "optvkpremblank")
        txtCFoldersPad.Text = configF.GetValue("", "optchgfpad")
        txtOptionsEPOffset.Text = configF.GetValue("", "optepoffset")
        ' The entry-point subtraction box starts with the stored EP offset option, so the
        ' calculators use it without retyping.
        txtCEPMinus.Text = txtOptionsEPOffset.Text
        txtOptionsVFWidth.Text = configF.GetValue("", "optvflashwidth")
        txtOptionsVFHeight.Text = configF.GetValue("", "optvflasheight")
        WBrowser.Width = txtOptionsVFWidth.Text
        WBrowser.Height = txtOptionsVFHeight.Text
        logit("loaded. settings")
    End Sub

    ''' <summary>
    ''' The same sizing runs on ClientSizeChanged and on Resize. Below a tool strip width of 380 the
    ''' strip is set to 300 and the path boxes keep their width. Otherwise both boxes become 80
    ''' narrower than the strip, so a 500-wide strip gives 420-wide boxes.
    ''' </summary>
    Private Sub Form1_ClientSizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        If ToolStrip1.Width - 80 < 300 Then
            ToolStrip1.Width = 300
        Else
            txtVKPPath.Width = ToolStrip1.Width - 80
            txtVFPath.Width = ToolStrip1.Width - 80
        End If
    End Sub

    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If ToolStrip1.Width - 80 < 300 Then
            ToolStrip1.Width = 300
        Else
            txtVKPPath.Width = ToolStrip1.Width - 80
            txtVFPath.Width = ToolStrip1.Width - 80
        End If
    End Sub


    ''' <summary>
    ''' Reads every entry line of txtAll and records its start, its byte count and its last byte
    ''' address. Every ordered pair of entries is then compared, and a report of starts lying inside
    ''' another entry's range is put in front of the text. Offsets are taken as written, with no "+"
    ''' base applied.
    ''' </summary>
    Private Sub butVKPCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butVKPCheck.Click
        Dim entries As New ClassCheckTable
        Dim block_report As String
        Dim offset As String, hex1 As String
        Dim i As Integer
        Dim m As Match
        Dim lines() As String
        lines = Split(txtAll.Text, vbCrLf)
        Try
            For i = 0 To lines.GetUpperBound(0)
                If lines(i).Trim = "" Then
                Else
                    ' The pattern takes an offset word, a colon, two words separated by space,
                    ' optional semicolons and the rest as comment. The first word after the colon
                    ' sets the byte count.
                    m = System.Text.RegularExpressions.Regex.Match(lines(i), "\A\s*(?<offset>\w+):\s*(?<hex1>\w+)\s+(?<hex2>\w+)\s*;*(?<comment>.*)")
                    If m.Success Then
                        offset = m.Groups("offset").Value
                        hex1 = m.Groups("hex1").Value
                        ' Byte count is half the digit count of the first word, so "1000: AABB
                        ' 0000" covers 1000 to 1001 hex.
                        entries.TableAdd(CLng("&H" + offset), hex1.Length / 2, CLng("&H" + offset) + (hex1.Length / 2) - 1)
                    Else
                        m = System.Text.RegularExpressions.Regex.Match(lines(i), "\As*;\s*(?<comment>.*)")
                        If m.Success Then
                        End If
                    End If
                End If
            Next
            Dim j, k As Integer
            Dim intstart, intend, introw As ULong
            block_report = block_report & ";Analising vkp patch Started" & vbCrLf
            logit("Analising vkp patch.Started: ")
            ' The start of entry j is tested against the range of each other entry k. Given "1000:
            ' AABB 0000" and "1001: CC 00", 1001 lies between 1000 and 1001 and one error line is
            ' written. Two entries at the same offset are reported twice, once for each order.
            For j = 0 To entries.TableCount - 1
                For k = 0 To entries.TableCount - 1
                    If j <> k Then
                        intstart = entries(k).Offset_Start
                        intend = entries(k).Offset_End
                        introw = entries(j).Offset_Start
                        If introw >= intstart And introw <= intend Then
                            block_report = block_report & ";error with: " & "[ " & Hex(entries(j).Offset_Start) & ".hex ]" & " falling between: " & "[ " & Hex(entries(k).Offset_Start) & ".hex ]" & " AND " & "[ " & Hex(entries(k).Offset_End) & ".hex ]" & vbCrLf
                            logit("overlapping @ " & Hex(entries(j).Offset_Start) & ".hex ]" & " falling between: " & "[ " & Hex(entries(k).Offset_Start) & ".hex ]" & " AND " & "[ " & Hex(entries(k).Offset_End) & ".hex ]")
                        End If
                    End If
                Next
            Next
            block_report = block_report & ";Analising vkp patch Ended" & vbCrLf
            logit("Analising vkp patch.Ended: ")
            ' Report lines begin with ";", which the entry pattern cannot match, so running the
            ' check again does not read the report back as entries.
            txtAll.Text = block_report & txtAll.Text
        Catch ex As Exception
            MessageBox.Show("error")
        End Try

    End Sub

    ''' <summary>
    ''' Splits the start value into two-digit pairs, reverses their order and subtracts the EP
    ''' offset. For example, "0080AA" gives pairs 00, 80, AA, which reverse to "AA8000", and minus
    ''' "200000" that is "8A8000".
    ''' </summary>
    Private Sub butCEntryCalculateVKP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCEntryCalculateVKP.Click

        Dim list As List(Of String) = New List(Of String)
        Dim str As String
        Dim strCount As Integer
        Try
            strCount = txtCEPStart.Text.Length / 2
            str = txtCEPStart.Text
            For i As Integer = 0 To strCount - 1
                list.Add(str.Substring(0, 2))
                str = str.Substring(2, str.Length - 2)
            Next
            str = ""
            Dim j As Integer = list.Count - 1
            For i As Integer = 0 To list.Count - 1 Step 1
                str = str & list(j)
                j = j - 1
            Next
            txtCEPReverse.Text = str
            Dim add1, add2, add3 As ULong
            add1 = CLng("&H" + str)
            add2 = CLng("&H" + txtCEPMinus.Text)
            ' Both values are unsigned, so an offset larger than the reversed value overflows and
            ' ends in the error box.
            add3 = add1 - add2
            txtCEPMain.Text = Hex(add3)
        Catch ex As Exception
            MessageBox.Show("error")
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites one VKP file as text ready for joining with others. Entry lines are normalised to
    ''' "offset: word word ;comment", comment and blank lines are kept or dropped by the options,
    ''' and "+" base lines are added into the entry offsets and dropped. The patch name line needs
    ''' only its option, while the "+0" line needs both its option and the plus0 argument.
    ''' </summary>
    Private Function ConvertVKP(ByVal file_path As String, ByVal vkp_name As String, ByVal plus0 As Boolean) As String
        Try
            Dim offset As String, hex1 As String, hex2 As String, comment As String
            Dim i As Integer
            Dim m As Match
            Dim BlockOffsetCalculator As Boolean
            Dim BlockOffsetStart As String = ""
            Dim strb As New StringBuilder()
            Dim contents As String = GetStringFromFile(file_path)
            Dim lines() As String
            ' Lines are split on CR LF or on a bare LF.
            lines = Split(contents.Replace(vbCrLf, vbLf), vbLf)
            Dim hexoff, strhex, equal_address As Long
            BlockOffsetCalculator = False
            For i = 0 To lines.GetUpperBound(0)
                ' The first "+<hex digits>" line gives the starting base, because of Exit For. The
                ' digits are later read as hex, and a later "+" line replaces the base below it.
                m = System.Text.RegularExpressions.Regex.Match(lines(i), "\A\+(?<offset>[\dA-Fa-f]+)\s*;*")
                If m.Success Then
                    BlockOffsetCalculator = True
                    BlockOffsetStart = m.Groups("offset").Value
                    Exit For
                End If
            Next
            ' The patch name goes out as a comment line, so it is not read as an entry.
            If chkAddPatchName.Checked Then
                strb.AppendLine(";" & vkp_name)
            End If
            If chkPlus0.Checked And plus0 Then
                strb.AppendLine("+0")
            End If
            For i = 0 To lines.GetUpperBound(0)
                If lines(i).Trim = "" Then
                    If chkRemoveBlankLines.Checked Then
                    Else
                        strb.AppendLine("")
                    End If
                Else
                    m = System.Text.RegularExpressions.Regex.Match(lines(i), "\A\s*(?<offset>\w+):\s*(?<hex1>\w+)\s+(?<hex2>\w+)\s*;*(?<comment>.*)")
                    If m.Success Then

                        offset = m.Groups("offset").Value
                        hex1 = m.Groups("hex1").Value
                        hex2 = m.Groups("hex2").Value
                        comment = m.Groups("comment").Value
                        ' With any "+" line in the file every entry gets a base. Entries above the
                        ' first "+" line use that first base, so "0010: AA BB", "+1000", "0020: CC
                        ' DD" give 1010 and 1020.
                        If BlockOffsetCalculator Then
                            hexoff = CLng("&H" + BlockOffsetStart)
                            strhex = CLng("&H" + offset)
                            equal_address = hexoff + strhex
                            If comment.Trim = "" Then
                                ' The base-adjusted offset is printed by Hex, upper case with no
                                ' leading zeros, while the plain branch below copies the offset
                                ' text as written.
                                strb.AppendLine(Hex(equal_address) & ": " & hex1 & " " & hex2)
                            Else
                                strb.AppendLine(Hex(equal_address) & ": " & hex1 & " " & hex2 & " ;" & comment)
                            End If
                        Else
                            If comment.Trim = "" Then
                                strb.AppendLine(offset & ": " & hex1 & " " & hex2)
                            Else
                                strb.AppendLine(offset & ": " & hex1 & " " & hex2 & " ;" & comment)
                            End If
                        End If
                    Else
                        ' A line that is neither blank, nor an entry, nor a comment is dropped
                        ' from the output. A "+N" line sets the base for the entries below it.
                        m = System.Text.RegularExpressions.Regex.Match(lines(i), "\A\+(?<offset>[\dA-Fa-f]+)\s*;*")
                        If m.Success Then BlockOffsetStart = m.Groups("offset").Value
                        m = System.Text.RegularExpressions.Regex.Match(lines(i), "\A\s*;\s*(?<comment>.*)")
                        If m.Success Then
                            If chkRemoveComments.Checked Then
                            Else
                                strb.AppendLine(";" & m.Groups("comment").Value)
                            End If
                        End If
                    End If
                End If
            Next
            ' A closing blank line ends every converted patch, so patches joined one after another
            ' stay apart.
            strb.AppendLine("")
            ' If an exception occurs, the message box is shown and the function returns Nothing.
            ' AppendLine ends lines with the platform's newline; patches keep CR LF.
            ConvertVKP = strb.Replace(Environment.NewLine, vbCrLf).ToString
        Catch ex As Exception
            MessageBox.Show("error")
        End Try
    End Function

    Private Sub butCEntryCalculateMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCEntryCalculateMain.Click
        Dim list As List(Of String) = New List(Of String)
        Dim str As String
        Dim strCount As Integer
        Try
            Dim add1, add2, add3 As ULong

            ' Main and the EP offset are parsed as hex into unsigned values, and an overflowing
            ' sum ends in the error box.
            add1 = CLng("&H" + txtCEPMain.Text)
            add2 = CLng("&H" + txtCEPMinus.Text)
            ' This is the inverse of the VKP calculation: add the offset, then reverse the byte
            ' pairs. "8A8000" plus "200000" gives "AA8000", which reverses to "0080AA". Hex$ drops
            ' leading zeros, so the "00" pair seen on the other side is not restored. An odd count
            ' of digits gets a "0" in front, so that each byte keeps both its digits.
            add3 = add1 + add2
            txtCEPReverse.Text = Hex$(add3)
            If txtCEPReverse.Text.Length Mod 2 = 1 Then txtCEPReverse.Text = "0" & txtCEPReverse.Text

            ' The pair splitting and reversal here match the VKP button, so the two calculations
            ' turn a value into the other's input.
            strCount = txtCEPReverse.Text.Length / 2

            str = txtCEPReverse.Text
            For i As Integer = 0 To strCount - 1
                list.Add(str.Substring(0, 2))
                str = str.Substring(2, str.Length - 2)
            Next

            str = ""
            Dim j As Integer = list.Count - 1
            For i As Integer = 0 To list.Count - 1 Step 1
                str = str & list(j)
                j = j - 1
            Next
            ' The result goes back to the start box, so pressing the VKP button next recalculates
            ' Main from it.
            txtCEPStart.Text = str
        Catch ex As Exception
            MessageBox.Show("error")
        End Try
    End Sub

End Class
