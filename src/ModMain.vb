' Converts between text and hex strings (UTF-16 and ASCII), reports how the old and new folder
' paths typed on Form1 compare, and builds patch text for the folder selected by CFoldersSel.
' Update_Patch reads the shared ChangeFolders data and encodes the new path with String_to_hex,
' padded to the length of the folder's stored hex so the replacement is the same size as the
' original. Each converter catches its own failures, shows a message box and returns the string
' "error" or "Error".
Imports System.Text
Imports System.IO

Module ModMain
    ''' <summary>
    ''' Both paths start with a backslash, so appending them to AppPath() gives a location inside
    ''' the startup folder.
    ''' </summary>
    Public Const MoveFolderPath As String = "\move.folders"
    Public Const ConfigPath As String = "\data\config.xml"
    ''' <summary>
    ''' Index into ChangeFolders.Fld; Update_Patch uses it to pick the folder whose offsets and hex
    ''' are written.
    ''' </summary>
    Public CFoldersSel As Integer
    Public CFoldersFile As New ConfigManager(True)
    Public configF As New ConfigManager(True)
    Public ChangeFolders As New ClassChangeFolders
    Function AppPath()
        Return Application.StartupPath
    End Function

    Public Function hex_to_String(ByVal sHex As String) As String
        Dim mArray As Byte()
        Dim mIsize As Integer
        Dim mIndex As Integer
        Dim mSingleHex As String
        Dim mResult As String
        Dim mCounter As Integer
        Try
            '2 hex char = 1 byte
            mIsize = sHex.Length
            ' ReDim takes an upper bound, so the array has one byte more than the loop fills; for
            ' "4100" it gets 3 elements and only indexes 0 and 1 are set.
            ReDim mArray(mIsize / 2)
            mIndex = 0
            For mCounter = 0 To mIsize / 2 - 1
                'read next 2 HEX char
                mSingleHex = "&H" & sHex.Substring(mIndex, 2)
                'convert 2 Hex char to 1 byte
                mArray(mCounter) = CInt(mSingleHex)
                'read next 2 Hex Char
                mIndex = mIndex + 2
            Next

            ' The count passed is the upper bound, which drops the unfilled last byte; "4100"
            ' gives bytes 41 00, read as UTF-16 little-endian to "A".
            mResult = System.Text.Encoding.Unicode.GetString(mArray, 0, _
                               mArray.GetUpperBound(0))

            Return mResult
        Catch ex As Exception
            MessageBox.Show("Error")
            ' A failed parse returns the text "error", which callers cannot tell apart from a real
            ' decoded result.
            Return "error"
        End Try

    End Function

    Public Function String_to_hex(ByVal sString As String, _
         Optional ByVal pad_str As String = "", _
         Optional ByVal pad_len As Integer = 0) As String
        Dim mResult As String
        Dim mBytes() As Byte
        Dim iCount As Integer
        Dim iCount2 As Integer
        Dim aHex As String
        Try
            'Check for no input
            If sString = "" Then
                Return "Error"
            End If

            ' UTF-16 gives two bytes per character, so each character becomes four hex digits, for
            ' example "A" becomes "4100".
            mBytes = System.Text.Encoding.Unicode.GetBytes(sString)

            For iCount = 0 To mBytes.GetUpperBound(0)

                ' Hex() drops leading zeros, so single-digit results are padded below to keep two
                ' digits per byte.
                aHex = Hex(mBytes(iCount))

                'for formatting add leading zeros
                If aHex.Length = 1 Then
                    aHex = "0" & aHex
                End If

                'add hex to result string
                mResult = mResult & aHex
            Next

            'add padding
            If pad_str <> "" Then
                ' Counts characters, not repetitions of a longer pad_str; with pad_len 8 and
                ' result "4100", pad_str is appended 4 times.
                iCount = pad_len - mResult.Length
                If iCount > 0 Then
                    For iCount2 = 0 To iCount - 1
                        mResult = mResult & pad_str
                    Next 'iCount2
                End If
            End If 'pad_str

            'return result
            Return mResult
        Catch ex As Exception
            MessageBox.Show("Error")
            Return "Error"
        End Try
    End Function

    Public Function hex_to_ascii(ByVal sHex As String) As String
        Dim mArray As Byte()
        Dim mIsize As Integer
        Dim mIndex As Integer
        Dim mSingleHex As String
        Dim mResult As String
        Dim mCounter As Integer
        Try

            'ASCII char = 1 byte = 2 hex char

            'get size of string to convert
            mIsize = sHex.Length

            'resize byte array to fit result
            ReDim mArray(mIsize / 2)

            'Start reading string pointer
            mIndex = 0

            'FOR EACH ASCII CHAR
            For mCounter = 0 To mIsize / 2 - 1

                'read next 2 HEX char
                mSingleHex = "&H" & sHex.Substring(mIndex, 2)

                'convert 2 Hex char to 1 ASCII Char
                mArray(mCounter) = CInt(mSingleHex)

                'read next 2 Hex Char
                mIndex = mIndex + 2

            Next
            'convert bytes to ascii string
            mResult = System.Text.Encoding.ASCII.GetString(mArray, 0, _
                               mArray.GetUpperBound(0))

            Return mResult
        Catch ex As Exception
            MessageBox.Show("Error")
            Return "error"
        End Try

    End Function

    Public Function ascii_to_hex(ByVal sString As String) As String

        Dim mResult As String
        Dim mBytes() As Byte
        Dim iCount As Integer
        Dim aHex As String

        Try
            'Check for no input
            If sString = "" Then
                Return "Error"
            End If

            ' ASCII gives one byte per character, so each character becomes two hex digits, half
            ' the length String_to_hex produces.
            mBytes = System.Text.Encoding.ASCII.GetBytes(sString)

            For iCount = 0 To mBytes.GetUpperBound(0)

                aHex = Hex(mBytes(iCount))

                'for formatting add leading zeros
                If aHex.Length = 1 Then
                    aHex = "0" & aHex
                End If

                'add hex to result string
                mResult = mResult & aHex
            Next

            'return result
            Return mResult
        Catch ex As Exception
            MessageBox.Show("Error")
            Return "Error"
        End Try

    End Function
    Public Sub Update_Status()
        Dim mtext As String
        ' Nothing is shown until a new path is entered; the three branches compare character
        ' counts only.
        If Form1.txtCFoldersNewPath.Text <> "" Then
            mtext = "Old Path Length: " & Form1.txtCFoldersOldPath.Text.Length & vbCrLf
            mtext = mtext & "New Path Length: " & Form1.txtCFoldersNewPath.Text.Length & vbCrLf
            mtext = mtext & "Details: "
            If Form1.txtCFoldersOldPath.Text.Length = Form1.txtCFoldersNewPath.Text.Length Then
                mtext = mtext & "Path lengths are the same" & vbCrLf
            ElseIf Form1.txtCFoldersOldPath.Text.Length > Form1.txtCFoldersNewPath.Text.Length Then
                mtext = mtext & "Old path is longer. Pad with " & Form1.txtCFoldersPad.Text & vbCrLf
            ElseIf Form1.txtCFoldersOldPath.Text.Length < Form1.txtCFoldersNewPath.Text.Length Then
                mtext = mtext & "New path is longer. This is not supported." & vbCrLf
            End If
            Form1.txtCFoldersStatus.Text = mtext
        End If
    End Sub
    Public Sub Update_Patch()
        Dim mific As Integer
        Dim mline As String
        If Form1.txtCFoldersNewPath.Text = "" Then Exit Sub
        ' A new path longer than the old one would overwrite the bytes after it, so no patch is
        ' written for it.
        If Form1.txtCFoldersOldPath.Text.Length < Form1.txtCFoldersNewPath.Text.Length Then
            Form1.txtCFoldersVKP.Text = ""
            Exit Sub
        End If
        mline = ";" & ChangeFolders.Firmware & vbCrLf
        ' Lines starting with ";" carry the firmware and the old and new folder names.
        mline = mline & ";" & ChangeFolders.Fld(CFoldersSel).Name & " >> " & Form1.txtCFoldersNewPath.Text & vbCrLf & vbCrLf
        ' The "+" line carries ChangeFolders.Offset, and the lines after it give each of the
        ' folder's own offsets.
        mline = mline & "+" & ChangeFolders.Offset & vbCrLf
        For mific = 0 To ChangeFolders.Fld(CFoldersSel).m_Offsets.Count - 1
            ' Each line is "offset: old hex new hex"; padding to the old hex length makes a
            ' shorter path take up the same number of hex digits.
            mline = mline & ChangeFolders.Fld(CFoldersSel).m_Offsets(mific) & ": " & ChangeFolders.Fld(CFoldersSel).Hex & " " & String_to_hex(Form1.txtCFoldersNewPath.Text, Form1.txtCFoldersPad.Text, ChangeFolders.Fld(CFoldersSel).Hex.Length) & vbCrLf
        Next
        Form1.txtCFoldersVKP.Text = mline
    End Sub
    Public Sub logit(ByVal text As String)
        ' Each entry is prefixed with the short local time and ends with a line break, so the log
        ' gets one line per call.
        Form1.txtLog.AppendText(Now.ToShortTimeString & " " & text & vbCrLf)
    End Sub
End Module
