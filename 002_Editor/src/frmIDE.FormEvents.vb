Imports System.Drawing.Printing
Imports LorvoNia
Imports DXPDriver
Imports Program
Imports Supervisor
Imports Diagnostic

Partial Public Class frmIDE
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled from PrintOutput in prnDocument_BeginPrint and cut at the front in
    ''' prnDocument_PrintPage by the characters each page took, so an empty string ends the print
    ''' job.
    ''' </summary>
    Private PrintRest As String         'Text still to be printed on the following pages
    ''' <summary>
    ''' Set by KeyDown for Backspace or Delete and by KeyPress for a word separator, then cleared in
    ''' KeyUp. The line is therefore recoloured only after the key has changed the text.
    ''' </summary>
    Private ColorizeLine As Boolean     'True when the current line must be recoloured on KeyUp

#Region "Form Events"

    Private Sub frmIDE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Handler As New ThreadExceptionHandler
        Dim Arg As String
        ' The settings file is checked before LoadINIFile reads it. SavedSettings then tells a
        ' first start apart from a later one, and it decides at 492 whether the saved connection
        ' replaces the driver's own.
        Dim SavedSettings As Boolean = IO.File.Exists(IO.Path.Combine(My.Application.Info.DirectoryPath, "LorbeTro.ini"))

        ' Exceptions raised on the UI thread from here on go to the handler instead of the default
        ' error dialog.
        AddHandler Application.ThreadException, AddressOf Handler.Application_ThreadException

        ' &H219 is the Windows device-change message number, stored here for the code that reacts
        ' to devices arriving or leaving.
        WM_DEVICECHANGE = &H219
        InsertMode = True
        ' A typed character from this set ends a word, and rtbEditor_KeyPress then marks the line
        ' for recolouring.
        WordSeparators = (" =()&|^!,;+-*/<>" & vbTab & vbCr & vbLf).ToCharArray

        'Opzioni da linea di comando
        For Each Arg In My.Application.CommandLineArgs
            ' Any leading "-" or "/" is stripped and the case is ignored, so "-testing",
            ' "/Testing" and "TESTING" all set Testing. Arguments that match no option, such as
            ' file paths, are left for frmIDE_Shown.
            Select Case UCase(Arg.TrimStart("-"c, "/"c))
                Case "TESTING" : Testing = True
                Case "PROTOTYPE" : Prototype = True
                Case "ENDOFLINETESTING" : EndOfLineTesting = True
                Case "AUTOPROGRAM" : AutoProgram = True
            End Select
        Next

        'Colori di default, poi le impostazioni salvate
        InitColors()
        LoadINIFile()

        ' A width or height of zero, as when no position was saved, keeps the designer's size and
        ' placement. Manual start makes the form use the saved location.
        If UserPosition.Width > 0 And UserPosition.Height > 0 Then
            StartPosition = FormStartPosition.Manual
            SetBounds(UserPosition.Left, UserPosition.Top, UserPosition.Width, UserPosition.Height)
        End If
        ' A splitter distance of zero or less keeps the designer's distance.
        If UserPosition.SplitH > 0 Then splEditor.SplitterDistance = UserPosition.SplitH
        If UserPosition.SplitV > 0 Then splResources.SplitterDistance = UserPosition.SplitV

        ' The table is reloaded in the current language and its texts are set on the form, the
        ' main menu, the toolbar, the editor popup, the status bar and the tool tips.
        SetLanguage("BDTools", Me, mnuMain, tbEditor, mnuPopup, sbStatus, tltIDE)
        ' SetLanguage takes a single context menu, so the list popup needs a second call. Passing
        ' Me again keys its items by this form's name, like every other item.
        SetLanguage("BDTools", Me, Nothing, Nothing, mnuListPopup, Nothing, Nothing)
        ' The keyword table must be ready before 501 copies it into the autocomplete list.
        InitKeyword()
        SetFont()
        SetColors()

        ' Each library gets the same Language index, 0 to 5 as in modLanguage, so its messages
        ' match the IDE's.
        clsCompiler.ChangeLanguage(Language)
        clsDriver.ChangeLanguage(Language)
        clsProgram.ChangeLanguage(Language)
        clsSupervisor.ChangeLanguage(Language)
        clsDiagnostic.ChangeLanguage(Language)

        clsProgram.Test = Testing
        clsProgram.EndOfLineTestMode = EndOfLineTesting
        clsSupervisor.TestMode = Testing
        clsSupervisor.PrototypeMode = Prototype
        clsSupervisor.EndOfLineTestMode = EndOfLineTesting

        'Connessione salvata (al primo avvio restano quelle del driver)
        If SavedSettings Then
            clsDriver.RemoteIP = UserIPAddress
            clsDriver.RemotePort = UserIPPort
            clsDriver.RemoteIPEnabled = UserIPEnabled
            clsDriver.ComSettings = UserCOMSettings
        End If

        'Autocompletamento con le keyword
        AutoCompleteList.Clear()
        ' KeywordNum is the last index, not a count: the loop adds KeywordNum + 1 entries.
        For i As Integer = 0 To KeywordNum
            AutoCompleteList.Add(Keyword(i).sKey)
        Next
        acmIDE.SetAutocompleteItems(AutoCompleteList)
        smnuOptionsAutocomplete.Checked = UserAutoCenabled
        If UserAutoCenabled Then
            acmIDE.SetAutocompleteMenu(rtbEditor, acmIDE)
        Else
            ' Nothing detaches the menu, so the editor gets no suggestions while autocomplete is
            ' off.
            acmIDE.SetAutocompleteMenu(rtbEditor, Nothing)
        End If

        EQUFileName = "UNTITLED.EQU"
        UpdateFileList()
        ' The tick handler is called once by hand so the status bar is filled at once rather than
        ' after the first timer interval. It does not use its arguments, so Nothing is accepted.
        tmrStatus_Tick(Nothing, Nothing)
    End Sub

    Private Sub frmIDE_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim Arg As String

        ' Only the AUTOPROGRAM option runs this. Shown comes after Load, so the form is on screen
        ' while it works.
        If Not AutoProgram Then Return

        'Programmazione automatica: compila il file indicato (o l'ultimo usato), programma e chiude
        EQUFileName = UserRecentFile(0)
        ' Every argument that names an existing file replaces the recent file, so the last such
        ' argument wins.
        For Each Arg In My.Application.CommandLineArgs
            If IO.File.Exists(Arg) Then EQUFileName = Arg
        Next
        If IO.File.Exists(EQUFileName) Then LoadEQU(EQUFileName, rtbEditor, rtbColor)
        ' ShowResult False writes the result into rtbCompiler without a message box, so the run is
        ' not held up by a dialog.
        Compile(False)
        ' A missing file or any non-zero CompilerError skips programming, and the compiler's text
        ' is saved instead of the programming result.
        If IO.File.Exists(EQUFileName) And clsCompiler.CompilerError = 0 Then
            clsProgram.AutoProgram()
            SaveProg(clsProgram.ProgramResult())
        Else
            SaveProg(rtbCompiler.Text)
        End If
        ' Closing goes through frmIDE_FormClosing, which saves the settings.
        Close()
    End Sub

    Private Sub frmIDE_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancelling the save prompt cancels the close, and nothing below runs.
        If Not AskForSaving(rtbEditor, EQUFileName) Then
            e.Cancel = True
            Return
        End If

        Leaving = True
        ' clsSupervisor is told it is closing before it is closed, then closed only if it is
        ' shown.
        clsSupervisor.Closing = True
        If clsSupervisor.Visible Then clsSupervisor.Close()

        ' The bounds are saved only in the normal state, so a maximized or minimized window keeps
        ' the last normal size for the next start. The splitters are saved in every state.
        If WindowState = FormWindowState.Normal Then
            UserPosition.Top = Top
            UserPosition.Left = Left
            UserPosition.Width = Width
            UserPosition.Height = Height
        End If
        UserPosition.SplitH = splEditor.SplitterDistance
        UserPosition.SplitV = splResources.SplitterDistance

        SaveINIFile()
    End Sub

    Private Sub tmrStatus_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrStatus.Tick
        sbClock.Text = Format(Now, "HH:mm:ss")
        ' GetLineFromCharIndex counts from 0, so the caret on the first line shows 1.
        sbLine.Text = LMsg(LMsgNum.LMSG_LINE) & (rtbEditor.GetLineFromCharIndex(rtbEditor.SelectionStart) + 1)
        If InsertMode Then
            sbINS.Text = LMsg(LMsgNum.LMSG_INSERT)
        Else
            sbINS.Text = LMsg(LMsgNum.LMSG_OVERWRITE)
        End If
        sbBytes.Text = Format(rtbEditor.TextLength, "")
        If clsDriver.PortOpen Then
            sbCom.Text = LMsg(LMsgNum.LMSG_CONNECTION_OPEN) & " " & clsDriver.ComSettings
        Else
            sbCom.Text = LMsg(LMsgNum.LMSG_CONNECTION_CLOSED)
        End If
        If UserUSBEnabled Then
            sbUSB.Text = "USB " & LMsg(LMsgNum.LMSG_ENABLED)
        Else
            sbUSB.Text = "USB " & LMsg(LMsgNum.LMSG_DISABLED)
        End If
    End Sub

#End Region

#Region "Connection properties"

    Public ReadOnly Property Timeout() As Integer
        Get
            Return UserTimeout
        End Get
    End Property

    Public ReadOnly Property SerialInterface() As String
        Get
            Return UserInterface
        End Get
    End Property

    Public ReadOnly Property SerialInterfaceAddress() As Byte
        Get
            Return UserInterfaceAddress
        End Get
    End Property

    ''' <summary>
    ''' IPAddress, IPPort, Settings and IPEnabled read clsDriver, so they show what Load copied in,
    ''' or the driver's own values on a first start. The other properties read the user settings
    ''' directly.
    ''' </summary>
    Public ReadOnly Property IPAddress() As String
        Get
            Return clsDriver.RemoteIP
        End Get
    End Property

    Public ReadOnly Property IPPort() As Integer
        Get
            Return clsDriver.RemotePort
        End Get
    End Property

    Public ReadOnly Property IPProtocol() As String
        Get
            Return UserIPProtocol
        End Get
    End Property

    Public ReadOnly Property HostName() As String
        Get
            Return UserHostName
        End Get
    End Property

    Public ReadOnly Property Settings() As String
        Get
            Return clsDriver.ComSettings
        End Get
    End Property

    Public ReadOnly Property IPEnabled() As Boolean
        Get
            Return clsDriver.RemoteIPEnabled
        End Get
    End Property

    Public ReadOnly Property DNSEnabled() As Boolean
        Get
            Return UserDNSEnabled
        End Get
    End Property

    Public ReadOnly Property IOServerName() As String
        Get
            Return UserIOServer
        End Get
    End Property

    ''' <summary>
    ''' A USB interface came or went: the port is reopened with the saved settings, or closed.
    ''' </summary>
    Public Sub UpdatePorts(ByVal Open As Boolean)
        If Open Then
            ' Reopening restores the saved serial settings; closing sets an empty string.
            clsDriver.ComSettings = UserCOMSettings
        Else
            clsDriver.ComSettings = ""
        End If
    End Sub

#End Region

#Region "Panes, colours and font"

    Public Sub ShowHideCompilerResult()
        ' Each call toggles the panel, and the menu caption then names the opposite action.
        splEditor.Panel2Collapsed = Not splEditor.Panel2Collapsed
        If splEditor.Panel2Collapsed Then
            smnuCompileResult.Text = LMsg(LMsgNum.LMSG_SHOW_COMPILE_RESULT)
        Else
            smnuCompileResult.Text = LMsg(LMsgNum.LMSG_HIDE_COMPILE_RESULT)
        End If
    End Sub

    Public Sub ShowHideResources()
        splResources.Panel2Collapsed = Not splResources.Panel2Collapsed
        If splResources.Panel2Collapsed Then
            smnuCompileResources.Text = LMsg(LMsgNum.LMSG_SHOW_RESOURCES)
        Else
            smnuCompileResources.Text = LMsg(LMsgNum.LMSG_HIDE_RESOURCES)
            ' Showing the resources also opens the compile result panel when it is collapsed.
            If splEditor.Panel2Collapsed Then ShowHideCompilerResult()
        End If
    End Sub

    Public Sub ShowHideKeyword()
        tabKeywords.Visible = Not tabKeywords.Visible
        If tabKeywords.Visible Then
            smnuCompileKeyword.Text = LMsg(LMsgNum.LMSG_HIDE_HINTS)
        Else
            smnuCompileKeyword.Text = LMsg(LMsgNum.LMSG_SHOW_HINTS)
        End If
    End Sub

    Public Sub ShowHideDefine()
        lstDefine.Visible = Not lstDefine.Visible
        If lstDefine.Visible Then
            smnuCompileDefine.Text = LMsg(LMsgNum.LMSG_HIDE_DEFINES)
        Else
            smnuCompileDefine.Text = LMsg(LMsgNum.LMSG_SHOW_DEFINES)
        End If
    End Sub

    Public Sub SetColors()
        For Each rtb As RichTextBox In New RichTextBox() {rtbEditor, rtbCompiler, rtbResources}
            rtb.BackColor = UserColor.Back
            rtb.ForeColor = UserColor.Fore
        Next
    End Sub

    Public Sub SetFont()
        ' One Font object is shared by all three boxes, and each call creates a new one.
        Dim fnt As New Font(UserFont.Name, UserFont.Size, UserFont.Style)
        rtbEditor.Font = fnt
        rtbCompiler.Font = fnt
        rtbResources.Font = fnt
    End Sub

#End Region

#Region "Equations and defines"

    ''' <summary>
    ''' Inserts an equation, coloured, at the editor's caret (clsProgram.InsertEqu and Convert).
    ''' </summary>
    Public Sub InsertEqu(ByVal equ As String)
        ' rtbColor is a scratch box. The equation is coloured there, then all of it is selected so
        ' PutColored copies the whole text to the caret.
        rtbColor.Text = equ
        Colorize(rtbColor)
        rtbColor.SelectionStart = 0
        rtbColor.SelectionLength = rtbColor.TextLength
        PutColored(rtbEditor, rtbColor)
        rtbEditor.Focus()
    End Sub

    ''' <summary>
    ''' Fills the define list with the names of the DEFINE and #DEFINE lines of a text, by the
    ''' compiler's rule: the keyword starts the line and the name is the first word after it.
    ''' </summary>
    Public Sub CreateDefineList(ByVal s As String)
        ' Tabs become spaces and CRs are dropped, so CRLF text splits into lines at LF. The
        ' 7-character #DEFINE test comes first. For "DEFINE SPEED 12 // fast" the rest "SPEED 12
        ' // fast" is cut at "//" to "SPEED 12", then to its first word "SPEED". Indented lines
        ' never match, empty names are skipped, and a name is added only once.
        Dim sLine, sKey As String

        defList.Clear()
        For Each sLine In Split(Replace(Replace(s, vbCr, ""), vbTab, " "), vbLf)
            If UCase(Strings.Left(sLine, 7)) = KEY_ODEFINE Then
                sKey = Trim(Mid(sLine, 8))
            ElseIf UCase(Strings.Left(sLine, 6)) = KEY_DEFINE Then
                sKey = Trim(Mid(sLine, 7))
            Else
                Continue For
            End If
            If InStr(sKey, "//") <> 0 Then sKey = Trim(Strings.Left(sKey, InStr(sKey, "//") - 1))
            If InStr(sKey, " ") <> 0 Then sKey = Strings.Left(sKey, InStr(sKey, " ") - 1)
            If sKey <> "" And Not defList.Contains(sKey) Then defList.Add(sKey)
        Next
        ' Rebinding clears DataSource first, because setting the list again does not refresh the
        ' ListBox.
        lstDefine.DataSource = Nothing
        lstDefine.DataSource = defList.ToArray
    End Sub

#End Region

#Region "Editor"

    Private Sub rtbEditor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbEditor.KeyDown
        Select Case e.KeyCode
            Case Keys.Insert
                ' Insert with a modifier, such as Shift+Insert, reaches the box unchanged.
                If e.Modifiers = Keys.None Then
                    InsertMode = Not InsertMode
                    e.Handled = True
                End If
            Case Keys.Tab
                'TAB su un blocco di righe, Shift+TAB toglie un TAB
                If e.Shift Then
                    UnTABBlock(rtbEditor, rtbColor)
                    e.Handled = True
                    e.SuppressKeyPress = True
                ElseIf InStr(rtbEditor.SelectedText, vbLf) <> 0 Then
                    TABBlock(rtbEditor, rtbColor)
                    e.Handled = True
                    e.SuppressKeyPress = True
                End If
            Case Keys.Enter
                'La riga terminata viene colorata; se era un DEFINE si aggiorna la lista
                Dim sLine As String = UCase(Trim(ColorizeCurrentLine(rtbEditor, rtbColor)))
                If sLine.StartsWith(KEY_DEFINE) Or sLine.StartsWith(KEY_ODEFINE) Then UpdateDefines = True
                If UpdateDefines Then
                    CreateDefineList(rtbEditor.Text)
                    UpdateDefines = False
                End If
            Case Keys.Back, Keys.Delete
                ColorizeLine = True
        End Select
    End Sub

    Private Sub rtbEditor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbEditor.KeyPress
        'In sovrascrittura il carattere digitato sostituisce quello sotto il cursore
        If Not InsertMode And rtbEditor.SelectionLength = 0 And Not Char.IsControl(e.KeyChar) Then
            ' The one character under the caret is selected so the typed key replaces it. At the
            ' end of the text or before a line feed nothing is selected, so lines are never
            ' joined. Control keys such as Backspace never overwrite.
            If rtbEditor.SelectionStart < rtbEditor.TextLength AndAlso rtbEditor.Text.Chars(rtbEditor.SelectionStart) <> vbLf Then
                rtbEditor.SelectionLength = 1
            End If
        End If
        If Array.IndexOf(WordSeparators, e.KeyChar) >= 0 Then ColorizeLine = True
    End Sub

    Private Sub rtbEditor_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbEditor.KeyUp
        If ColorizeLine Then
            ColorizeLine = False
            ColorizeCurrentLine(rtbEditor, rtbColor)
        End If
    End Sub

    Private Sub rtbEditor_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles rtbEditor.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub rtbEditor_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles rtbEditor.DragDrop
        'Un file trascinato sull'editor viene aperto
        If DragDropProcess Or Not e.Data.GetDataPresent(DataFormats.FileDrop) Then Return
        DragDropProcess = True
        If AskForSaving(rtbEditor, EQUFileName) Then
            rtbEditor.ReadOnly = False
            ' Only the first file of a multi-file drop is loaded. The result panes are cleared
            ' because they belonged to the previous text.
            LoadEQU(CType(e.Data.GetData(DataFormats.FileDrop), String())(0), rtbEditor, rtbColor)
            rtbCompiler.Clear()
            rtbResources.Clear()
        End If
        DragDropProcess = False
    End Sub

    Private Sub acmIDE_Selected(ByVal sender As Object, ByVal e As System.EventArgs) Handles acmIDE.Selected
        ColorizeCurrentLine(rtbEditor, rtbColor)
    End Sub

    ''' <summary>
    ''' A double click on a result line "...(n) - ..." moves the editor to line n.
    ''' </summary>
    Private Sub rtbCompiler_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbCompiler.DoubleClick
        Dim sLine As String
        Dim iStart, iEnd, iLine As Integer

        ' For a result line "Error (12) - ...", the text between the first "(" and the next ")" is
        ' "12", so editor line index 11, the 12th line, is selected. Lines without a number in
        ' brackets, or with one outside the editor's range, are ignored.
        iLine = rtbCompiler.GetLineFromCharIndex(rtbCompiler.SelectionStart)
        If iLine < 0 Or iLine >= rtbCompiler.Lines.Length Then Return
        sLine = rtbCompiler.Lines(iLine)
        iStart = InStr(sLine, "(")
        iEnd = InStr(iStart + 1, sLine, ")")
        If iStart = 0 Or iEnd = 0 Then Return
        If Not IsNumeric(Mid(sLine, iStart + 1, iEnd - iStart - 1)) Then Return
        iLine = CInt(Mid(sLine, iStart + 1, iEnd - iStart - 1)) - 1
        If iLine < 0 Or iLine >= rtbEditor.Lines.Length Then Return
        rtbEditor.SelectionStart = rtbEditor.GetFirstCharIndexFromLine(iLine)
        rtbEditor.SelectionLength = Len(rtbEditor.Lines(iLine))
        rtbEditor.Focus()
    End Sub

#End Region

#Region "Print"

    Private Sub prnDocument_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles prnDocument.BeginPrint
        ' Appending "" turns a Nothing PrintOutput into an empty string, so PrintPage can take its
        ' length and substrings.
        PrintRest = PrintOutput & ""
    End Sub

    Private Sub prnDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles prnDocument.PrintPage
        Dim iChars, iLines As Integer
        Dim fnt As New Font(UserFont.Name, UserFont.Size, UserFont.Style)

        'Stampa quanto entra nella pagina, il resto va alle pagine seguenti
        e.Graphics.MeasureString(PrintRest, fnt, e.MarginBounds.Size, StringFormat.GenericTypographic, iChars, iLines)
        e.Graphics.DrawString(PrintRest, fnt, Brushes.Black, e.MarginBounds, StringFormat.GenericTypographic)
        PrintRest = PrintRest.Substring(Math.Min(iChars, PrintRest.Length))
        ' A page that fits no characters ends the job, so the print cannot go on without end.
        e.HasMorePages = PrintRest.Length > 0 And iChars > 0
        fnt.Dispose()
    End Sub

#End Region

End Class
