' Manages the editor's files: loading and saving equation files, keeping a backup copy, the
' recent-files menu, and a settings file in the application folder. A load reads the file into the
' hidden rtbColor box, colorizes it there, copies the result into the visible rtb, clears its
' Modified flag and moves the file to the top of the recent list. A save converts line breaks,
' writes the file after copying the old one to .bak, and then updates the same list. The module
' shares the globals EQUFileName, UserRecentFile (four slots, 0 to 3) and the User* settings with
' frmIDE. LoadINIFile and SaveINIFile read and write the same key=value lines.
Imports System.IO
Imports System.Runtime.InteropServices

Module modFiles

    ''' <summary>
    ''' Returns True when the caller may go on and replace or close the document, and False when it
    ''' must stop. If there are no unsaved changes, or the user answers No, it returns True. Cancel
    ''' returns False. For Yes, the result is read back from rtb.Modified after the save. If the
    ''' user cancels the Save As dialog, SaveEQUFile returns without clearing Modified, so this
    ''' function returns False.
    ''' </summary>
    Public Function AskForSaving(ByRef rtb As RichTextBox, ByVal Filename As String) As Boolean
        Dim hRT As New HandleRef(rtb, rtb.Handle)
        Dim msgresp As MsgBoxResult

        ' Modified is True when the editor has changes since the last load or save.
        If rtb.Modified Then
            msgresp = MsgBox(LMsg(LMsgNum.LMSG_SAVEFILE) & Filename & "?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question + MsgBoxStyle.SystemModal)
            Select Case msgresp
                Case MsgBoxResult.Cancel
                    AskForSaving = False
                Case MsgBoxResult.Yes
                    SaveEQUFile(rtb)
                    AskForSaving = Not rtb.Modified
                Case MsgBoxResult.No
                    AskForSaving = True
            End Select
        Else
            AskForSaving = True
        End If

    End Function

    ''' <summary>
    ''' A path that does not exist is ignored with no message.
    ''' </summary>
    Public Sub LoadEQU(ByVal filename As String, ByRef rtb As RichTextBox, ByRef rtbColor As RichTextBox)
        Dim fi As FileInfo
        Dim hRT As New HandleRef(rtb, rtb.Handle)
        fi = New FileInfo(filename)
        If Not (fi.Exists) Then
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        Dim srInput As StreamReader = New StreamReader(filename)
        ' The file is loaded into the hidden rtbColor box first, so rtb stays untouched until the
        ' text has passed the marker check below.
        rtbColor.Text = srInput.ReadToEnd
        srInput.Close()

        ' The 12 characters cut are the marker itself; the line break after it stays.
        If Left(rtbColor.Text, 12) = "//[LORBETRO]" Then
            rtbColor.Text = RightStr(rtbColor.Text, Len(rtbColor.Text) - 12)
        End If

        ' Any "[LORBETRO]" still present after the leading marker was removed shows the yes/no
        ' prompt. Answering No leaves the visible editor and EQUFileName unchanged.
        If InStr(rtbColor.Text, "[LORBETRO]") <> 0 Then
            Dim msgret As MsgBoxResult
            msgret = MsgBox(LMsg(30), MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.SystemModal)
            If msgret = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        ' From here on the order matters. Definitions are collected from the plain text, the
        ' hidden copy is colorized, and the colored text is copied into rtb before the undo state
        ' is recorded.
        frmIDE.CreateDefineList(rtbColor.Text)
        Colorize(rtbColor)
        PutColored(rtb, rtbColor, True)
        KeepUndo(rtb, True)

        EQUFileName = filename

        ' Modified is cleared after the text is in place, so AskForSaving treats the freshly
        ' loaded document as unchanged.
        rtb.Modified = False

        UpdateFileList()

        Cursor.Current = Cursors.Default

    End Sub

    Public Sub OpenEQUFile(ByRef rtb As RichTextBox, ByRef rtbColor As RichTextBox)
        frmIDE.dlgOpen.Filter = LMsg(LMsgNum.LMSG_EQUFILE)
        frmIDE.dlgOpen.FilterIndex = 1
        ' FileName is emptied so the dialog does not preselect the previous file. If the dialog is
        ' cancelled, nothing is loaded.
        frmIDE.dlgOpen.FileName = ""
        If (frmIDE.dlgOpen.ShowDialog = Windows.Forms.DialogResult.OK) Then
            LoadEQU(frmIDE.dlgOpen.FileName, rtb, rtbColor)
        End If
    End Sub

    Public Sub SaveEQUFile(ByRef rtb As RichTextBox)
        Dim sTemp As String
        Dim nIdx As Integer
        Dim hRT As New HandleRef(rtb, rtb.Handle)

        ' The name "UNTITLED.EQU" marks a document that has never been saved, so only then does
        ' the user get to pick a name. Cancelling leaves EQUFileName and Modified as they were.
        If EQUFileName = "UNTITLED.EQU" Then
            frmIDE.dlgSave.Filter = LMsg(LMsgNum.LMSG_EQUFILE)
            frmIDE.dlgSave.FilterIndex = 1
            frmIDE.dlgSave.DefaultExt = ".EQU"

            If Not (frmIDE.dlgSave.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Exit Sub
            End If

            EQUFileName = frmIDE.dlgSave.FileName
        End If

        ' The current file on disk is copied to .bak before it is overwritten, so the last saved
        ' version survives one more save.
        SaveBak(EQUFileName)

        sTemp = rtb.Text

        nIdx = 1

        ' Each lone LF is replaced with CR LF. For "a" LF "b": InStr gives 2, the text becomes "a"
        ' CR LF "b", and nIdx becomes 4. The next search starts at "b", finds nothing, returns 0,
        ' and the loop ends.
        Do
            nIdx = InStr(nIdx, sTemp, Chr(10))
            If nIdx <> 0 Then
                sTemp = LeftStr(sTemp, nIdx - 1) + vbCrLf + RightStr(sTemp, Len(sTemp) - nIdx)
                ' Skipping two places moves the search past the LF just inserted, so that LF is
                ' not found and replaced again.
                nIdx += 2
            End If
        Loop While nIdx <> 0

        Dim swOutput As New StreamWriter(EQUFileName)

        swOutput.Write(sTemp)
        swOutput.Close()

        rtb.Modified = False

        UpdateFileList()

    End Sub

    ''' <summary>
    ''' Writes rtb's text to any given path using the same LF to CR LF conversion as SaveEQUFile. It
    ''' makes no backup and does not change EQUFileName, Modified or the recent list.
    ''' </summary>
    Public Sub SaveFile(ByRef rtb As RichTextBox, ByVal fName As String)
        Dim sTemp As String
        Dim nIdx As Integer

        sTemp = rtb.Text
        nIdx = 1
        Do
            nIdx = InStr(nIdx, sTemp, Chr(10))
            If nIdx <> 0 Then
                sTemp = LeftStr(sTemp, nIdx - 1) + vbCrLf + RightStr(sTemp, Len(sTemp) - nIdx)
                nIdx += 2
            End If
        Loop While nIdx <> 0

        Dim swOutput As New StreamWriter(fName)

        swOutput.Write(sTemp)
        swOutput.Close()
    End Sub

    ''' <summary>
    ''' Builds the backup name by replacing the text after the last dot. For example,
    ''' "C:\work\prog.equ" becomes "C:\work\prog.bak", and a name with no dot gets ".bak" appended.
    ''' An existing .bak is overwritten. Any error, such as a failed copy, is skipped by On Error
    ''' Resume Next, so the save still goes ahead.
    ''' </summary>
    Public Sub SaveBak(ByVal FileName As String)
        Dim BackFile As String
        Dim DotPos As Integer

        On Error Resume Next
        DotPos = InStrRev(FileName, ".")
        If DotPos Then
            BackFile = LeftStr(FileName, DotPos - 1) & ".bak"
        Else
            BackFile = FileName & ".bak"
        End If
        If IO.File.Exists(FileName) Then
            IO.File.Copy(FileName, BackFile, True)
        End If
    End Sub

    Public Sub LoadINIFile()
        Dim fi As FileInfo
        Dim sTemp As String
        Dim nLen As Integer
        ' These defaults stay in effect when the settings file is missing or has no font entries.
        UserFont.Name = "Courier New"
        UserFont.Size = 8

        fi = New FileInfo(IO.Path.Combine(My.Application.Info.DirectoryPath, "LorbeTro.ini"))

        If Not (fi.Exists) Then
            Exit Sub
        End If

        Dim srInput As StreamReader = New StreamReader(IO.Path.Combine(My.Application.Info.DirectoryPath, "LorbeTro.ini"))
        Dim iScreenBounds As Rectangle = Screen.PrimaryScreen.Bounds


        ' Each line is tested against every key, and the value is the text after the key's length.
        ' So "Top=120" (length 7) gives RightStr(…, 3) = "120". A key works only at the start of
        ' its line. Val turns text that is not a number into 0.
        Do
            sTemp = srInput.ReadLine
            nLen = Len(sTemp)

            If InStr(sTemp, "Top=") <> 0 Then
                UserPosition.Top = Val(RightStr(sTemp, nLen - 4))
                ' A window position beyond the primary screen resets to 0, while a size larger
                ' than the screen is cut down to the screen size. Negative values become 0 in both
                ' cases.
                If UserPosition.Top > iScreenBounds.Height Then UserPosition.Top = 0
                If UserPosition.Top < 0 Then UserPosition.Top = 0
            End If

            If InStr(sTemp, "Left=") <> 0 Then
                UserPosition.Left = Val(RightStr(sTemp, nLen - 5))
                If UserPosition.Left > iScreenBounds.Width Then UserPosition.Left = 0
                If UserPosition.Left < 0 Then UserPosition.Left = 0
            End If

            If InStr(sTemp, "Width=") <> 0 Then
                UserPosition.Width = Val(RightStr(sTemp, nLen - 6))
                If UserPosition.Width > iScreenBounds.Width Then UserPosition.Width = iScreenBounds.Width
                If UserPosition.Width < 0 Then UserPosition.Width = 0
            End If

            If InStr(sTemp, "Height=") <> 0 Then
                UserPosition.Height = Val(RightStr(sTemp, nLen - 7))
                If UserPosition.Height > iScreenBounds.Height Then UserPosition.Height = iScreenBounds.Height
                If UserPosition.Height < 0 Then UserPosition.Height = 0
            End If

            If InStr(sTemp, "SplitH=") <> 0 Then UserPosition.SplitH = Val(RightStr(sTemp, nLen - 7))
            If InStr(sTemp, "SplitV=") <> 0 Then UserPosition.SplitV = Val(RightStr(sTemp, nLen - 7))

            If InStr(sTemp, "FontName=") <> 0 And nLen > 9 Then UserFont.Name = RightStr(sTemp, nLen - 9)
            If InStr(sTemp, "FontSize=") <> 0 Then
                UserFont.Size = CPoint(RightStr(sTemp, nLen - 9))
                ' A font size that reads as 0 falls back to 9.75.
                If UserFont.Size = 0 Then UserFont.Size = 9.75
            End If
            If InStr(sTemp, "FontStyle=") <> 0 Then
                UserFont.Style = RightStr(sTemp, nLen - 10)
            End If

            ' Colors are stored as signed ARGB integers, the same form that SaveINIFile writes
            ' with ToArgb.
            If InStr(sTemp, "EditBackColor=") <> 0 Then UserColor.Back = Color.FromArgb(Val(RightStr(sTemp, nLen - 14)))
            If InStr(sTemp, "EditForeColor=") <> 0 Then UserColor.Fore = Color.FromArgb(Val(RightStr(sTemp, nLen - 14)))
            If InStr(sTemp, "EditOColor=") <> 0 Then UserColor.O = Color.FromArgb(Val(RightStr(sTemp, nLen - 11)))
            If InStr(sTemp, "EditIColor=") <> 0 Then UserColor.I = Color.FromArgb(Val(RightStr(sTemp, nLen - 11)))
            If InStr(sTemp, "EditVColor=") <> 0 Then UserColor.V = Color.FromArgb(Val(RightStr(sTemp, nLen - 11)))
            If InStr(sTemp, "EditCommentColor=") <> 0 Then UserColor.Comment = Color.FromArgb(Val(RightStr(sTemp, nLen - 17)))
            If InStr(sTemp, "EditDefineColor=") <> 0 Then UserColor.Define = Color.FromArgb(Val(RightStr(sTemp, nLen - 16)))
            If InStr(sTemp, "EditKeywordColor=") <> 0 Then UserColor.Keyword = Color.FromArgb(Val(RightStr(sTemp, nLen - 17)))

            If InStr(sTemp, "File1=") <> 0 Then UserRecentFile(0) = RightStr(sTemp, nLen - 6)
            If InStr(sTemp, "File2=") <> 0 Then UserRecentFile(1) = RightStr(sTemp, nLen - 6)
            If InStr(sTemp, "File3=") <> 0 Then UserRecentFile(2) = RightStr(sTemp, nLen - 6)
            If InStr(sTemp, "File4=") <> 0 Then UserRecentFile(3) = RightStr(sTemp, nLen - 6)

            If InStr(sTemp, "Language=") <> 0 Then Language = Val(RightStr(sTemp, nLen - 9))
            If InStr(sTemp, "ZoomMap=") <> 0 Then UserZoom = Val(RightStr(sTemp, nLen - 8))

            If InStr(sTemp, "Interface=") <> 0 Then UserInterface = RightStr(sTemp, nLen - 10)
            If InStr(sTemp, "InterfaceAddress=") <> 0 Then UserInterfaceAddress = Val(RightStr(sTemp, nLen - 17))

            If InStr(sTemp, "Timeout=") <> 0 Then UserTimeout = Val(RightStr(sTemp, nLen - 8))

            If InStr(sTemp, "IPAddress=") <> 0 Then UserIPAddress = RightStr(sTemp, nLen - 10)
            If InStr(sTemp, "IPPort=") <> 0 Then UserIPPort = Val(RightStr(sTemp, nLen - 7))
            If InStr(sTemp, "IPProtocol=") <> 0 Then UserIPProtocol = RightStr(sTemp, nLen - 11)
            If InStr(sTemp, "COMPort=") <> 0 Then UserCOMSettings = RightStr(sTemp, nLen - 8)
            ' The IP, DNS and AUTOCOMPLETE flags are matched in any letter case through UCase. USB
            ' is matched exactly, in the "USB=True"/"USB=False" form that SaveINIFile writes.
            If InStr(UCase(sTemp), "IP=TRUE") <> 0 Then UserIPEnabled = True
            If InStr(UCase(sTemp), "IP=FALSE") <> 0 Then UserIPEnabled = False
            If InStr(sTemp, "USB=True") <> 0 Then UserUSBEnabled = True
            If InStr(sTemp, "USB=False") <> 0 Then UserUSBEnabled = False

            If InStr(sTemp, "HostName=") <> 0 Then UserHostName = RightStr(sTemp, nLen - 9)
            If InStr(UCase(sTemp), "DNS=TRUE") <> 0 Then UserDNSEnabled = True
            If InStr(UCase(sTemp), "DNS=FALSE") <> 0 Then UserDNSEnabled = False
            If InStr(sTemp, "IOServerName=") <> 0 Then UserIOServer = RightStr(sTemp, nLen - 13)

            If InStr(UCase(sTemp), "AUTOCOMPLETE=TRUE") <> 0 Then UserAutoCenabled = True
            If InStr(UCase(sTemp), "AUTOCOMPLETE=FALSE") <> 0 Then UserAutoCenabled = False

        Loop While Not (srInput.EndOfStream)
        srInput.Close()
    End Sub

    ''' <summary>
    ''' Writes every key that LoadINIFile reads, one per CR LF line, replacing the whole file. The
    ''' connection settings come from frmIDE's properties rather than the User* globals, except for
    ''' USB and autocomplete. Format(x, "") gives the number's plain text.
    ''' </summary>
    Public Sub SaveINIFile()
        Dim sTemp As String = ""
        Dim srOutput As StreamWriter

        sTemp = sTemp & "Top=" & Format(UserPosition.Top, "") & vbCrLf
        sTemp = sTemp & "Left=" & Format(UserPosition.Left, "") & vbCrLf
        sTemp = sTemp & "Width=" & Format(UserPosition.Width, "") & vbCrLf
        sTemp = sTemp & "Height=" & Format(UserPosition.Height, "") & vbCrLf
        sTemp = sTemp & "SplitH=" & Format(UserPosition.SplitH, "") & vbCrLf
        sTemp = sTemp & "SplitV=" & Format(UserPosition.SplitV, "") & vbCrLf
        sTemp = sTemp & "FontName=" & UserFont.Name & vbCrLf
        ' The font size is written with FormatPoint and read back with CPoint, so those two must
        ' stay paired.
        sTemp = sTemp & "FontSize=" & FormatPoint(UserFont.Size) & vbCrLf
        sTemp = sTemp & "FontStyle=" & UserFont.Style & vbCrLf
        sTemp = sTemp & "EditBackColor=" & Format(UserColor.Back.ToArgb(), "") & vbCrLf
        sTemp = sTemp & "EditForeColor=" & Format(UserColor.Fore.ToArgb(), "") & vbCrLf
        sTemp = sTemp & "EditOColor=" & Format(UserColor.O.ToArgb(), "") & vbCrLf
        sTemp = sTemp & "EditIColor=" & Format(UserColor.I.ToArgb(), "") & vbCrLf
        sTemp = sTemp & "EditVColor=" & Format(UserColor.V.ToArgb(), "") & vbCrLf
        sTemp = sTemp & "EditCommentColor=" & Format(UserColor.Comment.ToArgb(), "") & vbCrLf
        sTemp = sTemp & "EditDefineColor=" & Format(UserColor.Define.ToArgb(), "") & vbCrLf
        sTemp = sTemp & "EditKeywordColor=" & Format(UserColor.Keyword.ToArgb(), "") & vbCrLf
        sTemp = sTemp & "File1=" & UserRecentFile(0) & vbCrLf
        sTemp = sTemp & "File2=" & UserRecentFile(1) & vbCrLf
        sTemp = sTemp & "File3=" & UserRecentFile(2) & vbCrLf
        sTemp = sTemp & "File4=" & UserRecentFile(3) & vbCrLf
        sTemp = sTemp & "Language=" & Format(Language, "") & vbCrLf
        sTemp = sTemp & "ZoomMap=" & Format(UserZoom, "") & vbCrLf
        sTemp = sTemp & "Timeout=" & frmIDE.Timeout & vbCrLf
        sTemp = sTemp & "Interface=" & frmIDE.SerialInterface & vbCrLf
        sTemp = sTemp & "InterfaceAddress=" & frmIDE.SerialInterfaceAddress & vbCrLf
        sTemp = sTemp & "IPAddress=" & frmIDE.IPAddress & vbCrLf
        sTemp = sTemp & "IPPort=" & frmIDE.IPPort & vbCrLf
        sTemp = sTemp & "IPProtocol=" & frmIDE.IPProtocol & vbCrLf
        sTemp = sTemp & "HostName=" & frmIDE.HostName & vbCrLf
        sTemp = sTemp & "COMPort=" & frmIDE.Settings & vbCrLf
        If frmIDE.IPEnabled Then
            sTemp = sTemp & "IP=TRUE" & vbCrLf
        Else
            sTemp = sTemp & "IP=FALSE" & vbCrLf
        End If
        If frmIDE.DNSEnabled Then
            sTemp = sTemp & "DNS=TRUE" & vbCrLf
        Else
            sTemp = sTemp & "DNS=FALSE" & vbCrLf
        End If
        sTemp = sTemp & "IOServerName=" & frmIDE.IOServerName & vbCrLf
        If UserUSBEnabled Then
            sTemp = sTemp & "USB=True" & vbCrLf
        Else
            sTemp = sTemp & "USB=False" & vbCrLf
        End If
        If UserAutoCenabled Then
            sTemp = sTemp & "AUTOCOMPLETE=TRUE" & vbCrLf
        Else
            sTemp = sTemp & "AUTOCOMPLETE=FALSE" & vbCrLf
        End If

        srOutput = New StreamWriter(IO.Path.Combine(My.Application.Info.DirectoryPath, "LorbeTro.ini"))
        srOutput.Write(sTemp)
        srOutput.Close()
    End Sub

    Public Sub SaveProg(ByVal s As String)
        ' Each call replaces LorbeTro.prg in the application folder.
        Dim sw As New StreamWriter(IO.Path.Combine(My.Application.Info.DirectoryPath, "LorbeTro.prg"))
        sw.Write(s)
        sw.Close()
    End Sub

    ''' <summary>
    ''' For an untitled document, the menu only shows the current list and hides empty slots.
    ''' Otherwise EQUFileName is moved to slot 0 and the menu is redrawn.
    ''' </summary>
    Public Sub UpdateFileList()
        Dim iCnt As Integer, iCnt2 As Integer
        If EQUFileName Is "UNTITLED.EQU" Then
            For iCnt = 0 To 3
                frmIDE.smnuFileRecent.DropDownItems(iCnt).Text = "&" & (iCnt + 1) & ": " & UserRecentFile(iCnt)
                If UserRecentFile(iCnt) = "" Then
                    frmIDE.smnuFileRecent.DropDownItems(iCnt).Visible = False
                End If
            Next iCnt
        Else
            ' The entries above the file's old slot move down by one, and the file then goes into
            ' slot 0. If the list is A,B,C,D and C is opened (index 2), it becomes C,A,B,D. A new
            ' file (-1) pushes everything down and drops slot 3: E,A,B,C.
            Select Case CheckAlreadyPresent(EQUFileName)
                Case 0
                    'Nothing to do
                Case 1
                    'Make it first
                    UserRecentFile(1) = UserRecentFile(0)
                ' Slot 2 is overwritten by slot 1, so the file's old entry there is replaced
                ' rather than duplicated.
                Case 2
                    UserRecentFile(2) = UserRecentFile(1)
                    UserRecentFile(1) = UserRecentFile(0)
                Case 3
                    UserRecentFile(3) = UserRecentFile(2)
                    UserRecentFile(2) = UserRecentFile(1)
                    UserRecentFile(1) = UserRecentFile(0)
                Case Else
                    UserRecentFile(3) = UserRecentFile(2)
                    UserRecentFile(2) = UserRecentFile(1)
                    UserRecentFile(1) = UserRecentFile(0)
            End Select
            UserRecentFile(0) = EQUFileName
            For iCnt2 = 0 To 3
                If Not (UserRecentFile(iCnt2) = "") Then
                    frmIDE.smnuFileRecent.DropDownItems(iCnt2).Text = "&" & (iCnt2 + 1) & ": " & UserRecentFile(iCnt2)
                    frmIDE.smnuFileRecent.DropDownItems(iCnt2).Visible = True
                Else
                    frmIDE.smnuFileRecent.DropDownItems(iCnt2).Visible = False
                End If
            Next iCnt2

        End If
    End Sub

    ''' <summary>
    ''' Matches without regard to letter case, returning the first slot from 0 to 3 that holds the
    ''' name, or -1 if none does. UpdateFileList relies on -1 falling into its Case Else.
    ''' </summary>
    Public Function CheckAlreadyPresent(ByVal compare As String) As Integer
        Dim iCnt As Integer

        For iCnt = 0 To 3
            If StrComp(compare, UserRecentFile(iCnt), CompareMethod.Text) = 0 Then
                Return iCnt
            End If
        Next iCnt

        Return -1

    End Function

    ''' <summary>
    ''' Follows the same steps as LoadEQU, without the wait cursor. A recent entry whose file no
    ''' longer exists is ignored, and the menu is left unchanged.
    ''' </summary>
    Public Sub OpenRecentFile(ByRef rtb As RichTextBox, ByRef rtbColor As RichTextBox, ByVal filename As String)
        Dim fi As FileInfo
        Dim hRT As New HandleRef(rtb, rtb.Handle)
        fi = New FileInfo(filename)
        If fi.Exists Then
            Dim srInput As StreamReader = New StreamReader(filename)
            rtbColor.Text = srInput.ReadToEnd
            srInput.Close()
            If Left(rtbColor.Text, 12) = "//[LORBETRO]" Then
                rtbColor.Text = RightStr(rtbColor.Text, Len(rtbColor.Text) - 12)
            End If
            If InStr(rtbColor.Text, "[LORBETRO]") <> 0 Then
                Dim msgret As MsgBoxResult
                msgret = MsgBox(LMsg(30), MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.SystemModal)
                If msgret = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
            frmIDE.CreateDefineList(rtbColor.Text)
            Colorize(rtbColor)
            PutColored(rtb, rtbColor, True)
            KeepUndo(rtb, True)
            EQUFileName = filename
            rtb.Modified = False
            UpdateFileList()
        End If
    End Sub
End Module
