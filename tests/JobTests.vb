Imports System.Drawing

''' <summary>
''' One test a job of ../shared/JOBS.md, each through the default Form1 as the program shows it.
''' </summary>
<Collection("Form1")>
Public Class JobTests

    ''' <summary>
    ''' Start runs inside Boxes, so any message box raised while Load reads the shipped config and
    ''' definitions fails the test. The expected firmware, folder list, options and browser size are
    ''' what the shipped files give.
    ''' </summary>
    <Fact>
    Public Sub StartRestoresTheOptionsAndListsTheFirmware()
        Dim form As Form1 = Nothing
        Assert.Empty(Boxes(Sub() form = Start()))
        Assert.Equal(6, form.TabControl1.TabPages.Count)
        Assert.Equal("example_fw.xml", form.cmbFW.SelectedItem)
        ' These three paths come from the shipped move.folders definition, in the order the list
        ' shows them.
        Assert.Equal({"/tpa/user/music", "/tpa/user/pictures", "/tpa/user/pictures/camera"}, form.CLBoxCFolders.Items.Cast(Of String)())
        Assert.False(form.chkPlus0.Checked)
        Assert.Equal("0", form.txtCFoldersPad.Text)
        Assert.Equal(New Size(176, 230), form.WBrowser.Size)
        Assert.Contains("opened. folder move folders", form.txtLog.Text)
        Assert.Contains("loaded. settings", form.txtLog.Text)
    End Sub

    <Fact>
    Public Sub AStoredVkpFolderListsItsPatches()
        Dim folder As String = NewFolder()
        WriteVkp(folder, "a.vkp", "10: AA BB")
        WriteVkp(folder, "b.vkp", "20: CC DD")
        ' c.txt sits in the same folder so the test shows that only .vkp files are listed and
        ' counted.
        WriteVkp(folder, "c.txt", "30: EE FF")
        Dim form As Form1 = Start("vkppath", folder)
        ' The list order is not pinned, so the names are sorted before they are compared.
        Assert.Equal({"a.vkp", "b.vkp"}, form.LBox.Items.Cast(Of String)().OrderBy(Function(s) s))
        Assert.Equal("2", form.lblPatches.Text)
        Assert.Equal(folder, form.txtVKPPath.Text)
    End Sub

    <Fact>
    Public Sub SelectingAPatchShowsItsText()
        Dim folder As String = NewFolder()
        ' The Cyrillic comment checks that the file is read back as Windows-1251, the encoding
        ' WriteVkp writes.
        WriteVkp(folder, "a.vkp", ";Привет", "10: AA BB")
        Dim form As Form1 = Start("vkppath", folder)
        form.LBox.SelectedIndex = 0
        ' Selecting a patch shows its lines as written, with no trailing CR LF, unlike a dropped
        ' patch.
        Assert.Equal(";Привет" & vbCrLf & "10: AA BB", form.txtCurrent.Text)
    End Sub

    <Fact>
    Public Sub TickAndUntickAll()
        Dim folder As String = NewFolder()
        WriteVkp(folder, "a.vkp", "10: AA BB")
        WriteVkp(folder, "b.vkp", "20: CC DD")
        Dim form As Form1 = Start("vkppath", folder)
        form.ButTickAall.PerformClick()
        Assert.Equal(2, form.LBox.CheckedItems.Count)
        form.ButUnTickAll.PerformClick()
        Assert.Equal(0, form.LBox.CheckedItems.Count)
    End Sub

    <Fact>
    Public Sub CombineCheckedPatches()
        Dim folder As String = NewFolder()
        ' With optvkppatchname each patch is headed by ";" and its file name. The "+100" base line
        ' is dropped and folded into the offsets (hex 100 + 10 = 110), the trailing comment stays,
        ' and each patch ends with a blank line.
        WriteVkp(folder, "a.vkp", "+100", "10: AA BB ;first")
        WriteVkp(folder, "b.vkp", ";second", "20: CC DD")
        Dim outputs As New Dictionary(Of String, String) From {
            {"a.vkp", ";a.vkp" & vbCrLf & "110: AA BB ;first" & vbCrLf & vbCrLf},
            {"b.vkp", ";b.vkp" & vbCrLf & ";second" & vbCrLf & "20: CC DD" & vbCrLf & vbCrLf}}
        Dim form As Form1 = Start("vkppath", folder, "optvkppatchname", "True")
        form.ButTickAall.PerformClick()
        form.ButVKPCompile.PerformClick()
        ' The expected text is built in the list's own order, because combining follows that order
        ' and not the file names.
        Assert.Equal(String.Concat(form.LBox.Items.Cast(Of String)().Select(Function(name) outputs(name))), form.txtAll.Text)
    End Sub

    <Fact>
    Public Sub CombineDroppedFiles()
        Dim folder As String = NewFolder()
        Dim patch As String = WriteVkp(folder, "a.vkp", "+100", "10: AA BB")
        Dim other As String = WriteVkp(folder, "a.txt", "10: AA BB")
        Dim form As Form1 = Start()
        ' Dropping the .txt first raises one box, and the .vkp after it is still combined, with
        ' its base folded in (100 + 10 = 110) and no name header.
        Assert.Equal({"this is not a vkp file"}, Boxes(Sub() Drop(form.txtAll, other, patch)))
        Assert.Equal("110: AA BB" & vbCrLf & vbCrLf, form.txtAll.Text)
    End Sub

    <Fact>
    Public Sub CheckReportsOverlapsAboveThePatch()
        Dim form As Form1 = Start()
        ' "100: AABBCC 000000" covers three bytes, 100 to 102 in hex, so the line at 102 starts
        ' inside it. The report goes above the patch, framed by Started and Ended lines, and the
        ' text beneath is left unchanged.
        form.txtAll.Text = "100: AABBCC 000000" & vbCrLf & "102: DD 00"
        form.butVKPCheck.PerformClick()
        Assert.Equal(";Analising vkp patch Started" & vbCrLf &
                     ";error with: [ 102.hex ] falling between: [ 100.hex ] AND [ 102.hex ]" & vbCrLf &
                     ";Analising vkp patch Ended" & vbCrLf & "100: AABBCC 000000" & vbCrLf & "102: DD 00", form.txtAll.Text)
    End Sub

    <Fact>
    Public Sub CommentOutStartOffsets()
        Dim form As Form1 = Start()
        form.txtAll.Text = "+100" & vbCrLf & " +200" & vbCrLf & "10: AA BB"
        form.txtCurrent.Text = form.txtAll.Text
        ' Each button comments out only a "+" base at the very start of a line, so " +200" with
        ' its leading space is left alone. Both boxes end with CR LF.
        form.ButRemoveOffsetAll.PerformClick()
        form.ButRemoveOffset.PerformClick()
        Dim expected As String = ";+100" & vbCrLf & " +200" & vbCrLf & "10: AA BB" & vbCrLf
        Assert.Equal(expected, form.txtAll.Text)
        Assert.Equal(expected, form.txtCurrent.Text)
    End Sub

    <Fact>
    Public Sub SaveWritesTheBoxToTheChosenFile()
        Dim file As String = Path.Combine(NewFolder(), "all.vkp")
        Dim form As Form1 = Start()
        form.txtAll.Text = ";Патч альфа" & vbCrLf & "10: AA BB"
        ' SaveFile raises one box naming the path, and reading the file back must return the
        ' Cyrillic text unchanged.
        Assert.Equal({"saved as: " & file}, Boxes(Sub() form.SaveFile(file, form.txtAll.Text)))
        Assert.Equal(form.txtAll.Text, form.GetStringFromFile(file))
    End Sub

    <Fact>
    Public Sub WordWrapToggles()
        Dim form As Form1 = Start()
        ' Each button flips its own box. The test compares with the starting state, so it holds
        ' whatever the designer default is, and a second click restores it.
        For Each pair In {Tuple.Create(form.butAllPatchesWrap, form.txtAll), Tuple.Create(form.ButCurrentPatchWrap, form.txtCurrent), Tuple.Create(form.butCFoldersWrap, form.txtCFoldersVKP)}
            Dim before As Boolean = pair.Item2.WordWrap
            pair.Item1.PerformClick()
            Assert.NotEqual(before, pair.Item2.WordWrap)
            pair.Item1.PerformClick()
            Assert.Equal(before, pair.Item2.WordWrap)
        Next
    End Sub

    <Fact>
    Public Sub DroppedPatchOpensInCurrentPatch()
        Dim patch As String = WriteVkp(NewFolder(), "a.vkp", ";Привет", "10: AA BB")
        Dim form As Form1 = Start()
        Drop(form.txtCurrent, patch)
        ' A dropped patch keeps its Windows-1251 text and gains a trailing CR LF.
        Assert.Equal(";Привет" & vbCrLf & "10: AA BB" & vbCrLf, form.txtCurrent.Text)
    End Sub

    <Fact>
    Public Sub ReversePatch()
        Dim form As Form1 = Start()
        form.txtCurrent.Text = "+100" & vbCrLf & "10: AA BB ;x"
        form.ButReversePatch.PerformClick()
        ' Reversing swaps the old and new fields, folds the base in (100 + 10 = 110) and keeps the
        ' comment. Two blank lines and ";Orginal Patch" follow, then each original line commented
        ' out.
        Assert.Equal("110: BB AA ;x" & vbCrLf & vbCrLf & vbCrLf & ";Orginal Patch" & vbCrLf &
                     ";+100" & vbCrLf & ";10: AA BB ;x" & vbCrLf, form.txtCurrent.Text)
    End Sub

    <Fact>
    Public Sub HexAndUnicodeText()
        Dim form As Form1 = Start()
        Open(form.TabPage7)
        ' "41004200" is read as UTF-16 little-endian units 0041 and 0042, giving "AB". The labels
        ' count characters: 8 hex digits and 2 letters, swapped when converting back.
        form.txtHex.Text = "41004200"
        form.ButConvert.PerformClick()
        Assert.Equal("AB", form.txtOutput.Text)
        Assert.Equal("8", form.lblHex.Text)
        Assert.Equal("2", form.lblOutput.Text)
        form.txtString.Text = "AB"
        form.ButRevert.PerformClick()
        Assert.Equal("41004200", form.txtOutput.Text)
        Assert.Equal("2", form.lblString.Text)
        Assert.Equal("8", form.lblOutput.Text)
    End Sub

    <Fact>
    Public Sub HexAndAsciiText()
        Dim form As Form1 = Start()
        Open(form.TabPage14)
        ' ASCII takes one byte per character, so two letters need four hex digits.
        form.txtCHAHex.Text = "4142"
        form.butCHAText.PerformClick()
        Assert.Equal("AB", form.txtCHAOutput.Text)
        Assert.Equal("4", form.lblCHAHex.Text)
        form.txtCHAString.Text = "AB"
        form.butCHAHex.PerformClick()
        Assert.Equal("4142", form.txtCHAOutput.Text)
        Assert.Equal("2", form.lblCHAString.Text)
        Assert.Equal("4", form.lblCHAOutput.Text)
    End Sub

    <Fact>
    Public Sub HexAndDecimalOffsets()
        Dim form As Form1 = Start()
        Open(form.TabPage8)
        ' Hex 1000 is 4096 and 2A is 42. Their sum, 4138, is shown in decimal and as 102A in hex.
        form.txtHDHBaseOffset.Text = "1000"
        form.txtHDHOffset.Text = "2A"
        form.butConvertHDHex.PerformClick()
        Assert.Equal({"4096", "42", "4138", "102A"}, {form.txtHDDBaseOffset.Text, form.txtHDDOffset.Text, form.txtHDDFinal.Text, form.txtHDHFinal.Text})
        ' The decimal button reads the decimal boxes: base 16 becomes hex 10, the offset 42 stays
        ' as 2A, and 16 + 42 = 58, which is 3A.
        form.txtHDDBaseOffset.Text = "16"
        form.butConvertHDDEC.PerformClick()
        Assert.Equal({"10", "2A", "58", "3A"}, {form.txtHDHBaseOffset.Text, form.txtHDHOffset.Text, form.txtHDDFinal.Text, form.txtHDHFinal.Text})
        ' A0000000 is 2684354560, above the Int32 limit of 2147483647. The test expects no box and
        ' 2684354560 + 16 = 2684354576, shown as A0000010.
        form.txtHDHBaseOffset.Text = "A0000000"
        form.txtHDHOffset.Text = "10"
        Assert.Empty(Boxes(Sub() form.butConvertHDHex.PerformClick()))
        Assert.Equal({"2684354560", "2684354576", "A0000010"}, {form.txtHDDBaseOffset.Text, form.txtHDDFinal.Text, form.txtHDHFinal.Text})
    End Sub

    <Fact>
    Public Sub EntryPointBothWays()
        Dim form As Form1 = Start("optepoffset", "200000")
        Open(form.TabPage13)
        ' The optepoffset value from the config appears in txtCEPMinus.
        Assert.Equal("200000", form.txtCEPMinus.Text)
        form.txtCEPStart.Text = "0080AA00"
        ' 0080AA00 byte-reversed is 00AA8000, and AA8000 - 200000 = 8A8000 in hex.
        form.butCEntryCalculateVKP.PerformClick()
        Assert.Equal("00AA8000", form.txtCEPReverse.Text)
        Assert.Equal("8A8000", form.txtCEPMain.Text)
        ' Going back, 8A8000 + 200000 = AA8000, and its three bytes reversed give 0080AA, with six
        ' digits rather than eight.
        form.butCEntryCalculateMain.PerformClick()
        Assert.Equal("AA8000", form.txtCEPReverse.Text)
        Assert.Equal("0080AA", form.txtCEPStart.Text)
        ' 000000A0 reversed is A0000000, and A0000000 - 200000 = 9FE00000. This is above the Int32
        ' limit, yet no box may appear.
        form.txtCEPStart.Text = "000000A0"
        Assert.Empty(Boxes(Sub() form.butCEntryCalculateVKP.PerformClick()))
        Assert.Equal("9FE00000", form.txtCEPMain.Text)
        ' E00000 + 200000 = 1000000, which is shown padded to eight digits as 01000000 and
        ' reversed as 00000001.
        form.txtCEPMain.Text = "E00000"
        Assert.Empty(Boxes(Sub() form.butCEntryCalculateMain.PerformClick()))
        Assert.Equal("01000000", form.txtCEPReverse.Text)
        Assert.Equal("00000001", form.txtCEPStart.Text)
    End Sub

    <Fact>
    Public Sub ChangeFolders()
        Dim form As Form1 = Start()
        form.CLBoxCFolders.SelectedIndex = 0
        ' Offsets are listed space-separated with a trailing space. The test expects the music
        ' entry's dependency box to be green.
        Assert.Equal("1A2B30 1A2C40 ", form.txtCFoldersOffset.Text)
        Assert.Equal("/tpa/user/music", form.txtCFoldersOldPath.Text)
        Assert.Equal(Color.Green, form.txtCFoldersDepends.BackColor)
        ' The new path has 13 characters and the old one 15, so the new hex is padded with the pad
        ' character "0" to the old length: two extra 0000 units. Each offset line is "offset: old
        ' new" under the header and base.
        form.txtCFoldersNewPath.Text = "/tpa/user/mp3"
        Assert.Contains("Old path is longer. Pad with 0", form.txtCFoldersStatus.Text)
        Dim newHex As String = "2F007400700061002F0075007300650072002F006D007000330000000000"
        Dim oldHex As String = "2F007400700061002F0075007300650072002F006D007500730069006300"
        Assert.Equal(";example_fw" & vbCrLf & ";/tpa/user/music >> /tpa/user/mp3" & vbCrLf & vbCrLf & "+44140000" & vbCrLf &
                     "1A2B30: " & oldHex & " " & newHex & vbCrLf & "1A2C40: " & oldHex & " " & newHex & vbCrLf, form.txtCFoldersVKP.Text)
        ' A longer new path is refused with a status message, and the VKP box is emptied.
        form.txtCFoldersNewPath.Text = "/tpa/user/music2"
        Assert.Contains("New path is longer. This is not supported.", form.txtCFoldersStatus.Text)
        Assert.Equal("", form.txtCFoldersVKP.Text)
        ' The camera entry depends on /tpa/user/pictures, and the test expects its box to be red
        ' with no VKP text.
        form.CLBoxCFolders.SelectedIndex = 2
        Assert.Equal("/tpa/user/pictures", form.txtCFoldersDepends.Text)
        Assert.Equal(Color.Red, form.txtCFoldersDepends.BackColor)
        Assert.Equal("", form.txtCFoldersVKP.Text)
    End Sub

    <Fact>
    Public Sub AStoredFlashFolderListsItsFiles()
        Dim folder As String = NewFolder()
        IO.File.WriteAllText(Path.Combine(folder, "a.swf"), "")
        IO.File.WriteAllText(Path.Combine(folder, "b.txt"), "")
        Dim form As Form1 = Start("vflashpath", folder)
        ' Only the .swf file is listed. Selecting it has no assertion and only has to run without
        ' throwing.
        Assert.Equal({"a.swf"}, form.LBoxVF.Items.Cast(Of String)())
        form.LBoxVF.SelectedIndex = 0
    End Sub

    <Fact>
    Public Sub SavedOptionsComeBackAfterARestart()
        Dim form As Form1 = Start()
        Open(form.TabPage11)
        form.chkPlus0.Checked = True
        form.chkRemoveBlankLines.Checked = True
        form.txtCFoldersPad.Text = "F"
        form.txtOptionsVFWidth.Text = "200"
        form.txtOptionsVFHeight.Text = "100"
        form.ButSaveOptions.PerformClick()
        ' Saving applies the new browser size at once. Restart then builds a fresh Form1 from the
        ' config just written, and the untouched chkRemoveComments stays unchecked.
        Assert.Equal(New Size(200, 100), form.WBrowser.Size)
        form = Restart()
        Assert.True(form.chkPlus0.Checked)
        Assert.True(form.chkRemoveBlankLines.Checked)
        Assert.False(form.chkRemoveComments.Checked)
        Assert.Equal("F", form.txtCFoldersPad.Text)
        Assert.Equal(New Size(200, 100), form.WBrowser.Size)
    End Sub

    <Fact>
    Public Sub HeaderButtonsFoldPanels()
        Dim form As Form1 = Start()
        ' The lambda searches two levels down in the group's controls for the one button with the
        ' given text. Single throws if there is none or more than one.
        Dim click = Sub(group As Control, text As String) group.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.OfType(Of Button)()).Single(Function(b) b.Text = text).PerformClick()
        click(form.KryptonHeaderGroup1, "<")
        Assert.Equal(0, form.KryptonSplitContainer1.Panel1.Width)
        click(form.KryptonHeaderGroup2, "v")
        Assert.Equal(0, form.KryptonSplitContainer2.Panel2.Height)
        click(form.KryptonHeaderGroup3, "^")
        Assert.Equal(0, form.KryptonSplitContainer2.Panel1.Height)
    End Sub

    <Fact>
    Public Sub JobsWriteToTheLog()
        Dim form As Form1 = Start()
        form.txtAll.Text = "10: AA BB"
        form.butVKPCheck.PerformClick()
        ' The check job logs its start and end, each followed by ": ".
        Assert.Contains("Analising vkp patch.Started: ", form.txtLog.Text)
        Assert.Contains("Analising vkp patch.Ended: ", form.txtLog.Text)
    End Sub
End Class
