' Drives a patch tool for .vkp text files: the .vkp files of a chosen folder are listed in the
' checked list LBox, the selected one is shown in txtCurrent, and the checked ones, or files
' dropped on txtAll, are joined through ConvertVKP into txtAll. The txtCurrent pane can also be
' opened or filled by drag and drop, reversed into an undo patch, stripped of its '+' base-offset
' lines and saved; txtAll can be stripped and saved the same way. The folder lives in txtVKPPath
' and in configF under "vkppath", and list entries are turned back into paths by joining
' txtVKPPath, a backslash and the entry. A small pane passes txtHex or txtString through
' hex_to_String and String_to_hex.
Imports System.IO

Imports System.Text
Imports System.Text.RegularExpressions

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passing True makes FillVKPListBox ask for a folder and store it before listing.
    ''' </summary>
    Private Sub ButOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButVKPOpen.Click
        FillVKPListBox(True)
    End Sub

    Private Sub LBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBox.SelectedIndexChanged
        If LBox.Items.Count <> 0 Then
            ' Entries are bare names, so the path is rebuilt from txtVKPPath; if that box was
            ' edited after listing, a different file is read. The count check skips events raised
            ' while the list is empty.
            txtCurrent.Text = GetStringFromFile(txtVKPPath.Text & "\" & LBox.Items(LBox.SelectedIndex).ToString)
        End If
    End Sub

    Private Sub ButTickAall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButTickAall.Click
        If LBox.Items.Count <> 0 Then
            Dim i As Integer
            For i = 0 To LBox.Items.Count - 1 Step 1
                LBox.SetItemChecked(i, True)
            Next
        End If
    End Sub

    Private Sub ButUnTickAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButUnTickAll.Click
        If LBox.Items.Count <> 0 Then
            Dim i As Integer
            For i = 0 To LBox.Items.Count - 1 Step 1
                LBox.SetItemChecked(i, False)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Comments out each line of txtAll that starts with '+' by prefixing ';', so base-offset lines
    ''' stop applying but stay visible: '+A0000' becomes ';+A0000'. Lines are split on CR LF and
    ''' each gets CR LF back, the last one too, so every run adds one trailing newline. A '+'
    ''' preceded by spaces is not matched.
    ''' </summary>
    Private Sub ButRemoveOffsetAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButRemoveOffsetAll.Click
        Dim original As String
        Dim afterreturn As String
        Dim tmp() As String
        Dim i As Integer

        original = txtAll.Text
        tmp = Split(original, vbNewLine)

        Try
            For i = 0 To tmp.GetUpperBound(0)
                If tmp(i).StartsWith("+") Then
                    afterreturn &= ";" & tmp(i) & vbNewLine
                Else
                    afterreturn &= (tmp(i) & vbNewLine)
                End If
            Next
        Catch ex As Exception
            Debugger.Break()
            MessageBox.Show("error")
        End Try


        txtAll.Text = afterreturn

    End Sub

    ''' <summary>
    ''' Rebuilds txtAll from the checked entries in list order, giving ConvertVKP the full path, the
    ''' bare name and the plus0 flag. With A, B and C checked, A is converted with False and B and C
    ''' with True. With nothing checked txtAll is only cleared and no end entry is logged. txtAll is
    ''' assigned only after the loop, so an exception leaves it empty.
    ''' </summary>
    Private Sub ButVKPCompile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButVKPCompile.Click
        Dim sb As StringBuilder = New StringBuilder
        Dim i As Integer
        Dim plus0 As Boolean = False

        txtAll.Text = ""
        logit("combining started: ")
        Try
            If LBox.Items.Count <> 0 Then
                If LBox.CheckedItems.Count <> 0 Then
                    ' The first checked file is converted with plus0 False. Every later one
                    ' gets True, and the flag never resets within the loop.
                    For i = 0 To LBox.CheckedItems.Count - 1 Step 1
                        If Not i = 0 Then
                            plus0 = True
                        End If


                        sb.Append(ConvertVKP(txtVKPPath.Text & "\" & LBox.CheckedItems(i).ToString, LBox.CheckedItems(i).ToString, plus0))
                        logit("combined: " & txtVKPPath.Text & "\" & LBox.CheckedItems(i).ToString)
                    Next
                    txtAll.Text = sb.ToString
                    logit("combining ended: ")
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("error")
        End Try
    End Sub
    Private Sub ButVKPSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButVKPSave.Click
        Dim ret As DialogResult

        ' SDialog is shared with ButSavePatch, so it keeps the FileName last chosen in either.
        ret = SDialog.ShowDialog
        If ret = DialogResult.OK Then
            SaveFile(SDialog.FileName, txtAll.Text)
        End If
    End Sub

    Private Sub butAllPatchesWrap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAllPatchesWrap.Click

        If txtAll.WordWrap = True Then
            txtAll.WordWrap = False
        Else
            txtAll.WordWrap = True
        End If

    End Sub
    ''' <summary>
    ''' Fills LBox with the .vkp files of a folder. With save_path True the folder comes from
    ''' FBrowser and is written to configF before listing; cancelling leaves everything untouched.
    ''' With False the stored path is used, and an empty stored path leaves the form unchanged. Both
    ''' branches repeat the same listing steps, so a change to one must be made to the other.
    ''' </summary>
    Private Sub FillVKPListBox(ByVal save_path As Boolean)
        Dim ret As DialogResult
        Dim files() As String
        Dim i As Integer

        If save_path = True Then
            ret = FBrowser.ShowDialog
            If ret = DialogResult.OK Then
                txtVKPPath.Text = FBrowser.SelectedPath
                configF.SetValue("", "vkppath", txtVKPPath.Text)
                configF.Save()

                LBox.Items.Clear()

                ' Directory.GetFiles returns an empty array when nothing matches, so lblPatches
                ' then shows 0; a three-letter pattern like '*.vkp' also matches longer extensions
                ' that begin with vkp.
                files = Directory.GetFiles(txtVKPPath.Text, "*.vkp")

                If Not files Is Nothing Then
                    If Not files.GetUpperBound(0) + 1 = 0 Then
                        For i = 0 To files.GetUpperBound(0)
                            ' Whatever GetLastNode returns is later joined onto txtVKPPath and a
                            ' backslash, so it must be the name relative to that folder.
                            LBox.Items.Add(GetLastNode(files(i)))
                        Next
                    End If
                End If


                ' GetUpperBound(0) + 1 is the file count, e.g. 2 + 1 = 3 for three files; the
                ' Integer becomes text implicitly.
                lblPatches.Text = files.GetUpperBound(0) + 1
            End If
        Else
            If Not configF.GetValue("", "vkppath") = "" Then

                txtVKPPath.Text = configF.GetValue("", "vkppath")
                LBox.Items.Clear()

                files = Directory.GetFiles(txtVKPPath.Text, "*.vkp")

                If Not files Is Nothing Then
                    If Not files.GetUpperBound(0) + 1 = 0 Then
                        For i = 0 To files.GetUpperBound(0)
                            LBox.Items.Add(GetLastNode(files(i)))
                        Next
                    End If
                End If


                lblPatches.Text = files.GetUpperBound(0) + 1
            End If
        End If
    End Sub


    Private Sub txtAll_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtAll.DragOver
        ' Copy is offered for any dragged data; the drop handler checks the format.
        e.Effect = System.Windows.Forms.DragDropEffects.Copy
    End Sub
    ''' <summary>
    ''' Converts each dropped file ending in 'vkp' through ConvertVKP with an empty name, in the
    ''' order the drop supplies them, and replaces txtAll with the result. The test is
    ''' case-sensitive and has no dot, so 'a.VKP' is refused while any name ending in those three
    ''' letters passes. Each refused file shows its own message and the loop goes on.
    ''' </summary>
    Private Sub txtAll_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtAll.DragDrop
        Dim file() As String
        Dim i As Integer
        Dim plus0 As Boolean = False
        Dim sb As StringBuilder = New StringBuilder

        Try

            If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                file = (e.Data.GetData(DataFormats.FileDrop))
                logit("combining started: ")
                ' Every accepted file after the first one is converted with plus0 True;
                ' rejected files do not count.
                For i = 0 To file.GetUpperBound(0)
                    If file(i).EndsWith("vkp") Then
                        ' plus0 turns on only once text has been produced, so if the first
                        ' accepted file converts to an empty string the next one still gets False.
                        If sb.Length <> 0 Then
                            plus0 = True
                        End If
                        sb.Append(ConvertVKP(file(i), "", plus0))
                        logit("combined: " & file(i))
                    Else
                        MessageBox.Show("this is not a vkp file")
                    End If
                Next
                txtAll.Text = sb.ToString
                logit("combining ended: ")
            Else
                MessageBox.Show("error")
            End If
        Catch ex As Exception
            MessageBox.Show("error")
        End Try


    End Sub
    ''' <summary>
    ''' Builds an undo patch for txtCurrent: each 'offset: old new' line becomes 'offset: new old',
    ''' keeping its comment after ' ;'. The text is split on LF after turning CR LF into LF, so lone
    ''' LF endings work too. A first pass finds the base offset; a second writes reversed lines into
    ''' reversed and every source line into original. Any exception, such as a non-hex offset while
    ''' a base is in use, leaves txtCurrent unchanged and shows 'error'.
    ''' </summary>
    Private Sub ButReversePatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButReversePatch.Click
        Dim BlockOffsetStart, offset, hex1, hex2, comment As String
        Dim i As Integer
        Dim original, reversed As StringBuilder
        original = New StringBuilder
        reversed = New StringBuilder
        Dim vkpline() As String
        Try
            vkpline = Split(txtCurrent.Text.Replace(vbCrLf, vbLf), vbLf)

            Dim BlockOffsetCalculator As Boolean = False


            For j As Integer = 0 To vkpline.GetUpperBound(0)
                ' The first line beginning with "+" followed by hex digits is taken as the
                ' base offset. Its digits are later read as hex, and a later "+" line replaces it
                ' for the lines below.
                Dim m As Match = Regex.Match(vkpline(j), "\A\+(?<offset>[\dA-Fa-f]+)\s*;*")
                If m.Success Then
                    BlockOffsetCalculator = True
                    ' Because this pass runs before the copying loop, patch lines above the first
                    ' '+' line are relocated by this base too.
                    BlockOffsetStart = m.Groups("offset").Value()
                    Exit For
                End If
            Next
            ' The name is that of the patch selected in the list, and none when nothing is
            ' selected.
            If chkAddPatchName.Checked Then
                reversed.AppendLine(";" & LBox.SelectedItem)
            End If
            If chkPlus0.Checked = True And Not i = 0 Then
                reversed.AppendLine("+0")
            End If

            ' Every source line, blank ones included, is copied commented out into original before
            ' any filtering. The original section therefore stays complete even when blanks or
            ' comments are removed from the reversed part.
            For j As Integer = 0 To vkpline.GetUpperBound(0)
                original.AppendLine(";" & vkpline(j))
                If vkpline(j).Trim = "" Then
                    If chkRemoveBlankLines.Checked Then
                        Continue For
                    Else
                        reversed.AppendLine("")
                        Continue For
                    End If
                End If

                ' \w accepts any word characters, not only hex digits, and everything after the
                ' second value and any semicolons becomes the comment even without a ';': '10: AA
                ' BB CC' gives comment 'CC' and outputs '10: BB AA ;CC'.
                Dim m As Match = Regex.Match(vkpline(j), "\A\s*(?<offset>\w+):\s*(?<hex1>\w+)\s+(?<hex2>\w+)\s*;*(?<comment>.*)")

                If m.Success Then
                    offset = m.Groups("offset").Value()
                    hex1 = m.Groups("hex1").Value()
                    hex2 = m.Groups("hex2").Value()
                    comment = m.Groups("comment").Value()

                    If BlockOffsetCalculator Then
                        Dim hexoff As Long
                        Dim strhex As Long
                        Dim equal_address As Long

                        ' Base and line offset are read as hex and added, and Hex() prints the sum
                        ' in upper case without leading zeros. Base A0000 and line '0010: FF 00'
                        ' give 'A0010: 00 FF'.
                        hexoff = CLng("&H" & BlockOffsetStart)
                        strhex = CLng("&H" & offset)

                        equal_address = hexoff + strhex
                        If comment.Trim = "" Then
                            reversed.AppendLine(Hex(equal_address) & ": " & hex2 & " " & hex1)
                        Else
                            reversed.AppendLine(Hex(equal_address) & ": " & hex2 & " " & hex1 & " ;" & comment)
                        End If

                    Else
                        If comment.Trim = "" Then
                            ' Without a base the offset text is copied as written, so non-hex
                            ' offsets pass through unchanged.
                            reversed.AppendLine(offset & ": " & hex2 & " " & hex1)
                        Else
                            reversed.AppendLine(offset & ": " & hex2 & " " & hex1 & " ;" & comment)
                        End If

                    End If

                Else
                    ' Lines that are neither patch lines, comments nor blank, including the "+"
                    ' offset line, are not copied to the reversed output. A "+" line sets the base.
                    m = Regex.Match(vkpline(j), "\A\+(?<offset>[\dA-Fa-f]+)\s*;*")
                    If m.Success Then BlockOffsetStart = m.Groups("offset").Value
                    ' Spaces around a leading ';' are dropped: '  ;  note' is written back as
                    ' ';note'.
                    m = Regex.Match(vkpline(j), "\A\s*;\s*(?<comment>.*)")
                    If m.Success Then
                        If chkRemoveComments.Checked Then
                            Continue For
                        Else
                            reversed.AppendLine(";" & m.Groups("comment").Value)
                        End If
                    End If
                End If

            Next
            ' A blank line separates the reversed block from the original marker.
            reversed.AppendLine("")


            ' The reversed patch comes first, followed by the whole original patch as comments
            ' under a marker line. AppendLine's platform newline is turned into the patches' CR LF.
            txtCurrent.Text = reversed.Replace(Environment.NewLine, vbCrLf).ToString & vbCrLf & ";Orginal Patch" & vbCrLf & original.Replace(Environment.NewLine, vbCrLf).ToString
            logit("reversing current patch")
        Catch ex As Exception
            MessageBox.Show("error")
        End Try


    End Sub
    Private Sub ButSavePatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSavePatch.Click
        Dim ret As DialogResult

        ret = SDialog.ShowDialog
        If ret = DialogResult.OK Then
            SaveFile(SDialog.FileName, txtCurrent.Text)
        End If

    End Sub
    ''' <summary>
    ''' Same '+' commenting as ButRemoveOffsetAll, applied to txtCurrent; an empty box becomes a
    ''' single newline because Split returns one empty element.
    ''' </summary>
    Private Sub ButRemoveOffset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButRemoveOffset.Click
        Dim original As String
        Dim afterreturn As String
        Dim tmp() As String
        Dim i As Integer

        original = txtCurrent.Text
        tmp = Split(original, vbNewLine)

        Try
            For i = 0 To tmp.GetUpperBound(0)
                If tmp(i).StartsWith("+") Then
                    afterreturn &= ";" & tmp(i) & vbNewLine
                Else
                    afterreturn &= (tmp(i) & vbNewLine)
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("error")
        End Try


        txtCurrent.Text = afterreturn

    End Sub
    Private Sub ButCurrentPatchWrap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButCurrentPatchWrap.Click
        If txtCurrent.WordWrap = True Then
            txtCurrent.WordWrap = False
        Else
            txtCurrent.WordWrap = True
        End If
    End Sub

    ''' <summary>
    ''' The opened file replaces txtCurrent; cancelling leaves it as it is.
    ''' </summary>
    Private Sub butVKPCPOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butVKPCPOpen.Click
        Dim ret As DialogResult

        ret = ODialog.ShowDialog
        If ret = DialogResult.OK Then
            txtCurrent.Text = GetStringFromFile(ODialog.FileName)
            logit("opening.vkp current window." & ODialog.FileName)

        End If
    End Sub
    Private Sub txtCurrent_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtCurrent.DragOver
        e.Effect = System.Windows.Forms.DragDropEffects.Copy
    End Sub
    ''' <summary>
    ''' Concatenates every accepted dropped file, each followed by CR LF, and replaces txtCurrent
    ''' with the result, so a drop with no accepted file empties the box. The 'vkp' suffix test is
    ''' the same case-sensitive one used for txtAll.
    ''' </summary>
    Private Sub txtCurrent_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtCurrent.DragDrop
        Dim file() As String
        Dim cont As String
        Dim i As Integer
        Try
            If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                file = (e.Data.GetData(DataFormats.FileDrop))
                For i = 0 To file.GetUpperBound(0)
                    If file(i).EndsWith("vkp") Then
                        cont &= GetStringFromFile(file(i)) & vbNewLine
                        logit("opening.vkp current window." & file(i))
                    Else
                        MessageBox.Show("this is not a vkp file")
                    End If
                Next
                txtCurrent.Text = cont
            Else
                MessageBox.Show("error")
            End If
        Catch ex As Exception
            MessageBox.Show("error")
        End Try

    End Sub
    Private Sub ButConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButConvert.Click
        ' ButRevert writes to the same txtOutput, so the two conversions overwrite each other's
        ' output.
        txtOutput.Text = hex_to_String(txtHex.Text)
    End Sub
    Private Sub ButRevert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButRevert.Click
        txtOutput.Text = String_to_hex(txtString.Text, "", 0)
    End Sub
    Private Sub txtHex_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHex.TextChanged
        ' Shows the character count of txtHex, spaces and line breaks included.
        lblHex.Text = txtHex.Text.Length
    End Sub
End Class
