''' <summary>
''' The rules that the jobs rest on, with their branches and error paths.
''' </summary>
<Collection("Form1")>
Public Class RuleTests

    <Fact>
    Public Sub CombineRewritesOffsetsOnlyUnderABase()
        Dim folder As String = NewFolder()
        ' In a.vkp, the indented comment is trimmed to ";note", the blank line is kept, the
        ' non-patch line is dropped, and "20:CC DD;c" is respaced. In b.vkp each base applies
        ' until the next one (110, then 210), and base lines vanish even with a comment. c.vkp
        ' uses LF only and splits the same way.
        WriteVkp(folder, "a.vkp", "10: AA BB", "  ; note", "", "not a patch line", "20:CC DD;c")
        WriteVkp(folder, "b.vkp", "+100 ;base", "10: AA BB", "+200", "10: CC DD")
        IO.File.WriteAllText(Path.Combine(folder, "c.vkp"), "10: AA BB" & vbLf & "20: CC DD")
        Dim outputs As New Dictionary(Of String, String) From {
            {"a.vkp", String.Join(vbCrLf, "10: AA BB", ";note", "", "20: CC DD ;c", "", "")},
            {"b.vkp", String.Join(vbCrLf, "110: AA BB", "210: CC DD", "", "")},
            {"c.vkp", String.Join(vbCrLf, "10: AA BB", "20: CC DD", "", "")}}
        Dim form As Form1 = Start("vkppath", folder)
        form.ButTickAall.PerformClick()
        form.ButVKPCompile.PerformClick()
        Assert.Equal(String.Concat(form.LBox.Items.Cast(Of String)().Select(Function(name) outputs(name))), form.txtAll.Text)
    End Sub

    <Fact>
    Public Sub AHexBaseWithLettersIsReadWhole()
        Dim folder As String = NewFolder()
        ' Bases with letters are read whole as hex: 1A0000 + 100 = 1A0100 and A0000 + 200 = A0200.
        ' A0000000 + 100 goes past the Int32 limit, yet no box may appear.
        Dim delta As String = WriteVkp(folder, "delta.vkp", "+1A0000", "100: AA BB")
        Dim epsilon As String = WriteVkp(folder, "epsilon.vkp", "+A0000", "200: CC DD")
        Dim zeta As String = WriteVkp(folder, "zeta.vkp", "+A0000000", "100: AA BB")
        Dim form As Form1 = Start()
        Assert.Empty(Boxes(Sub() Drop(form.txtAll, delta, epsilon, zeta)))
        Assert.Equal("1A0100: AA BB" & vbCrLf & vbCrLf & "A0200: CC DD" & vbCrLf & vbCrLf & "A0000100: AA BB" & vbCrLf & vbCrLf, form.txtAll.Text)
        ' Reversing reads the base the same way and folds it into the offset.
        Drop(form.txtCurrent, delta)
        form.ButReversePatch.PerformClick()
        Assert.StartsWith("1A0100: BB AA" & vbCrLf, form.txtCurrent.Text)
        Drop(form.txtCurrent, zeta)
        Assert.Empty(Boxes(Sub() form.ButReversePatch.PerformClick()))
        Assert.StartsWith("A0000100: BB AA" & vbCrLf, form.txtCurrent.Text)
    End Sub

    <Fact>
    Public Sub CombineAppliesEachOption()
        Dim folder As String = NewFolder()
        WriteVkp(folder, "a.vkp", ";c", "", "10: AA BB")
        WriteVkp(folder, "b.vkp", ";c", "", "10: AA BB")
        ' With all four options on, name headers are added and starting comments and blank lines
        ' are dropped. The test expects "+0" only ahead of the second patch.
        Dim form As Form1 = Start("vkppath", folder, "optvkpaddzero", "True", "optvkpremstartingcomments", "True", "optvkppatchname", "True", "optvkpremblank", "True")
        form.ButTickAall.PerformClick()
        form.ButVKPCompile.PerformClick()
        Dim names As String() = form.LBox.Items.Cast(Of String)().ToArray()
        Dim outputs As String() = {";" & names(0), "10: AA BB", "", ";" & names(1), "+0", "10: AA BB", ""}
        Assert.Equal(String.Join(vbCrLf, outputs) & vbCrLf, form.txtAll.Text)
    End Sub

    <Fact>
    Public Sub ReverseWithoutABaseKeepsOffsets()
        Dim form As Form1 = Start()
        ' "+X" is no hex base, so the offsets are kept. In the reversed part "; c" becomes ";c",
        ' and in the original part every line gains ";", the empty one too.
        form.txtCurrent.Text = "10: AA BB" & vbCrLf & "; c" & vbCrLf & "" & vbCrLf & "+X"
        form.ButReversePatch.PerformClick()
        Assert.Equal("10: BB AA" & vbCrLf & ";c" & vbCrLf & vbCrLf & vbCrLf & vbCrLf & ";Orginal Patch" & vbCrLf &
                     ";10: AA BB" & vbCrLf & ";; c" & vbCrLf & ";" & vbCrLf & ";+X" & vbCrLf, form.txtCurrent.Text)
        ' LF-only text splits like CR LF, and each of two bases applies to the lines after it.
        form.txtCurrent.Text = "10: AA BB" & vbLf & "20: CC DD"
        form.ButReversePatch.PerformClick()
        Assert.StartsWith("10: BB AA" & vbCrLf & "20: DD CC" & vbCrLf, form.txtCurrent.Text)
        form.txtCurrent.Text = "+100" & vbCrLf & "10: AA BB" & vbCrLf & "+200" & vbCrLf & "10: CC DD"
        form.ButReversePatch.PerformClick()
        Assert.StartsWith("110: BB AA" & vbCrLf & "210: DD CC" & vbCrLf, form.txtCurrent.Text)
    End Sub

    <Fact>
    Public Sub ReverseIsHeadedWithTheSelectedPatchName()
        Dim folder As String = NewFolder()
        WriteVkp(folder, "beta.vkp", "10: AA BB")
        WriteVkp(folder, "gamma.vkp", "20: CC DD")
        Dim form As Form1 = Start("vkppath", folder, "optvkppatchname", "True")
        form.txtCurrent.Text = "10: AA BB"
        ' With nothing selected, the header is a bare ";" and no box appears.
        Assert.Empty(Boxes(Sub() form.ButReversePatch.PerformClick()))
        Assert.StartsWith(";" & vbCrLf & "10: BB AA", form.txtCurrent.Text)
        form.ButTickAall.PerformClick()
        ' Selecting gamma also loads its text. The header follows the selected item even when it
        ' is unchecked.
        form.LBox.SelectedItem = "gamma.vkp"
        form.LBox.SetItemChecked(form.LBox.SelectedIndex, False)
        form.ButReversePatch.PerformClick()
        Assert.StartsWith(";gamma.vkp" & vbCrLf & "20: DD CC", form.txtCurrent.Text)
    End Sub

    <Fact>
    Public Sub CheckCountsTheWholeFirstFieldAndNoMore()
        Dim form As Form1 = Start()
        ' The span is taken from the first hex field only: AABB covers 100 to 101, so 102 passes.
        ' The two identical 200 lines give two error lines, and A0000001 falls inside A0000000's
        ' two bytes.
        form.txtAll.Text = String.Join(vbCrLf, "100: AABB 0000", "102: CC 00", "200: AA 00", "200: BB 00", "A0000000: AABB 0000", "A0000001: CC 00")
        Assert.Empty(Boxes(Sub() form.butVKPCheck.PerformClick()))
        Dim report As String() = {";Analising vkp patch Started",
                                  ";error with: [ 200.hex ] falling between: [ 200.hex ] AND [ 200.hex ]",
                                  ";error with: [ 200.hex ] falling between: [ 200.hex ] AND [ 200.hex ]",
                                  ";error with: [ A0000001.hex ] falling between: [ A0000000.hex ] AND [ A0000001.hex ]",
                                  ";Analising vkp patch Ended", "100: AABB 0000"}
        Assert.StartsWith(String.Join(vbCrLf, report), form.txtAll.Text)
    End Sub

    <Fact>
    Public Sub HexAndUnicodeConversions()
        Assert.Equal("AB", hex_to_String("41004200"))
        ' The third argument pads the result with "0" to eight hex digits. A length of 4, below
        ' what "AB" needs, does not cut the output.
        Assert.Equal("41000000", String_to_hex("A", "0", 8))
        Assert.Equal("41004200", String_to_hex("AB", "0", 4))
        ' Empty input returns "Error" rather than an empty string.
        Assert.Equal("Error", String_to_hex(""))
    End Sub

    <Fact>
    Public Sub HexAndAsciiConversions()
        Assert.Equal("AB", hex_to_ascii("4142"))
        ' é is outside ASCII and becomes 3F, the question mark.
        Assert.Equal("41423F", ascii_to_hex("ABé"))
        Assert.Equal("Error", ascii_to_hex(""))
    End Sub

    <Fact>
    Public Sub AFieldThatIsNotHexEndsInAnErrorBox()
        Dim form As Form1 = Start()
        Open(form.TabPage8)
        form.txtHDHBaseOffset.Text = "XYZ"
        form.txtHDHOffset.Text = "1"
        ' A base that is not hex raises a single "error" box and leaves the final box empty.
        Assert.Equal({"error"}, Boxes(Sub() form.butConvertHDHex.PerformClick()))
        Assert.Equal("", form.txtHDHFinal.Text)
    End Sub

    <Fact>
    Public Sub ConfigValuesRoundTripThroughTheFile()
        Dim file As String = Path.Combine(NewFolder(), "config.xml")
        IO.File.WriteAllText(file, "<settings><set key=""a"" value=""1"" /></settings>")
        Dim config As New ConfigManager(file)
        config.Open("settings")
        ' SetValue updates the existing a, adds the missing b, then overwrites b; each call
        ' returns True.
        Assert.True(config.SetValue("", "a", "2"))
        Assert.True(config.SetValue("", "b", "3"))
        Assert.True(config.SetValue("", "b", "4"))
        Assert.True(config.AddKey("", "k"))
        Assert.True(config.ChangeKey("", "k", "m"))
        ' ListKeys returns only the key made by AddKey and renamed, not a or b.
        Assert.Equal({"m"}, config.ListKeys("", New List(Of String)))
        Assert.True(config.RemoveKey("", "m"))
        Assert.Equal(0, config.NumKeys(""))
        config.Save()
        config = New ConfigManager(file)
        config.Open("settings")
        Assert.Equal("2", config.GetValue("", "a"))
        Assert.Equal("4", config.GetValue("", "b"))
        ' After reload the values persist, and the section holds exactly two nodes, so the removed
        ' key left nothing behind.
        Assert.Equal(2, config.Section.ChildNodes.Count)
    End Sub

    <Fact>
    Public Sub DefinitionFilesSplitOffsetsAndDefaultOptionalAttributes()
        Dim file As String = Path.Combine(NewFolder(), "fw.xml")
        ' offset_s is split at "|". The third entry has no hex attribute, so Get_Folders raises
        ' one "error" box and leaves that entry out. Missing comments and depends come back as "".
        IO.File.WriteAllText(file, "<move.folder><patch fw=""fw"" offset=""100"" version=""2"">" &
                             "<f name=""/a"" offset_s=""1|2|3"" hex=""2F006100"" />" &
                             "<f name=""/b"" offset_s=""7"" hex=""2F006200"" comments=""c"" depends=""/a"" />" &
                             "<f name=""/c"" offset_s=""8"" /></patch></move.folder>")
        Dim definition As New ConfigManager(file)
        definition.Open("move.folder")
        ' Fld is shared on ChangeFolders, so it is cleared first or entries from earlier Start
        ' calls would be counted.
        ChangeFolders.Fld.FolderClear()
        Assert.Equal({"error"}, Boxes(Sub() definition.Get_Folders()))
        Assert.Equal({"fw", "100", "2"}, {ChangeFolders.Firmware, ChangeFolders.Offset, ChangeFolders.Version})
        Assert.Equal(2, ChangeFolders.Fld.Count)
        Assert.Equal({"1", "2", "3"}, ChangeFolders.Fld(0).m_Offsets)
        Assert.Equal({"", ""}, {ChangeFolders.Fld(0).Comments, ChangeFolders.Fld(0).Depends_on})
        Assert.Equal({"7"}, ChangeFolders.Fld(1).m_Offsets)
        Assert.Equal({"c", "/a"}, {ChangeFolders.Fld(1).Comments, ChangeFolders.Fld(1).Depends_on})
    End Sub

    <Fact>
    Public Sub FolderRemoveTakesTheFirstMatchOnly()
        Dim list As New Folders
        For Each name As String In {"a", "b", "a"}
            list.FolderAdd(name, New List(Of String), "", "", "")
        Next
        ' Removing by name drops only the first "a". An unknown name or an index past the end
        ' returns False.
        Assert.True(list.FolderRemove("a"))
        Assert.Equal({"b", "a"}, {list(0).Name, list(1).Name})
        Assert.False(list.FolderRemove("z"))
        Assert.False(list.FolderRemove(5))
        Assert.True(list.FolderRemove(0))
        Assert.Equal("a", list(0).Name)
    End Sub

    <Fact>
    Public Sub GetLastNodeSplitsAtEitherSeparator()
        Dim form As Form1 = Start()
        ' The path is split at either "\" or "/", and the last part is returned. A name with no
        ' separator comes back whole.
        Assert.Equal("a.swf", form.GetLastNode("C:\x\a.swf"))
        Assert.Equal("a.swf", form.GetLastNode("/x\move/a.swf"))
        Assert.Equal("a.swf", form.GetLastNode("a.swf"))
    End Sub
End Class
