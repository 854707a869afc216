Partial Public Class DfartConfigForm
    Inherits System.Windows.Forms.Form
    '	This 'dialog' box is also used as the form which function input channels on D-FLEX card
    '
    Public dlgOpen As System.Windows.Forms.OpenFileDialog
    Public dlgSave As System.Windows.Forms.SaveFileDialog
    Private StartAdd As Integer
    Private StopAdd As Integer
    Private Compiled As Boolean
    Private Saved As Boolean
    Private UserAnswer As MsgBoxResult
    Public WithEvents lstFLASH As System.Windows.Forms.ListBox
    Public WithEvents txtList As System.Windows.Forms.TextBox
    Public WithEvents cmbController As System.Windows.Forms.ComboBox
    Public WithEvents lstInputMap As System.Windows.Forms.ListBox
    Public WithEvents lstPointers As System.Windows.Forms.ListBox
    ''' <summary>
    ''' Each run rebuilds the whole image from Commands, Mappa and Macro. When an area overflows, a
    ''' message is shown and Compiled is left unchanged, with the listings not refreshed.
    ''' </summary>
    Private Sub btnBuild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuild.Click
        '	This routine compiles channel configurations in every way essential in order that
        '	inside the DF device they can be managed using a subset of command available.
        '
        On Error Resume Next
        '	These variables are used as loop counters and memory counters.
        Dim i, j, k, l, p, h, w, c, m, f As Integer
        '	This variable keeps the end of the flash area used by commands.
        Dim r As Integer
        '	These ones are simply "general purpose" variables.
        Dim x As Short
        Dim y As Short
        Dim z As Byte
        Dim Temp1 As Integer
        '	We'll start cleaning memory.
        '	Commands do not have chain pointers assigned up to now.
        '	Macros neither have chain pointers assigned.
        '	Documentation array is blank.
        '	A little addition: we are going to reset totally the memory of D-FLEX
        '	from location 6144 to location 8191, turning it to 0 (NO ACTION).
        '
        For k = LBound(Commands, 1) To UBound(Commands, 1)
            For h = LBound(Commands, 2) To UBound(Commands, 2)
                ' -1 means not yet placed in flash. The placement checks below test for it so that
                ' each string is written only once.
                Commands(k, h).PtrON = -1
                Commands(k, h).PtrOFF = -1
            Next
        Next
        For k = LBound(Macro) To UBound(Macro)
            Macro(k).Ptr = -1
        Next
        ' Clears words 6144 to 8191, all three areas, so nothing from a previous build remains;
        ' entries not rewritten read as 0.
        For k = 6144 To 8191
            Flash(k) = 0
        Next
        For k = LBound(Doc) To UBound(Doc)
            Doc(k) = ""
        Next
        '	Now Flash memory management. First of all initialize
        '	counters for Input section, Input pointer section, command and
        '	output pointers sections.
        '
        i = 6145
        w = 6401
        p = 6657
        c = 6655
        txtList.Text = ""
        '	Next the first element: pointer to first command.
        '
        Flash(6656) = &H500S
        '	Next: commands related to hidden functions, used inside macros.
        '	Those commands can be hidden only if they will be used inside macro !
        '	Hence, before commands related to single fields, I shall "print out"
        '	commands which are specifically used as "sub-commands" inside macro routines.
        For j = LBound(Commands, 1) To UBound(Commands, 1)
            For k = LBound(Commands, 2) To UBound(Commands, 2)
                If Commands(j, k).DFTouchable = True Then
                    Commands(j, k).PtrON = p
                    '	Now we copy the command's label in the flash.
                    For l = 1 To Len(Commands(j, k).StrON)
                        ' Each character takes one word, 256 plus the character code: "A" (65) is
                        ' stored as &H141.
                        Flash(p) = &H100S + Asc(MidStr(Commands(j, k).StrON, l, 1))
                        p = p + 1
                        If p > 8191 Then GoTo FlashFull
                    Next
                    '	Last: the "return" command.
                    '
                    Flash(p) = 16383
                    p = p + 1
                    If p > 8191 Then GoTo FlashFull
                    ' Pointers hold the byte address, twice the word index, matching the listings.
                    ' A string at word 6657 gives 13314 (&H3402).
                    Flash(c) = 2 * Commands(j, k).PtrON
                    Doc(c - 6400) = "TOUCH    - " & Commands(j, k).CmdON
                    Commands(j, k).PtrOffset = c - 6400
                    c = c - 1
                    ' Hidden-command pointers may fill down to 6401, where field pointers start.
                    If c < 6401 Then GoTo ControlFull
                    '	Now we copy the command's "OFF" part just immediately after the "ON" part.
                    '	First of all: check whether the command has an associated command, whose
                    '	label is the same: we insert the command in the chain only once.
                    '
                    If (Commands(j, k).StrOFF <> "") Then
                        For h = LBound(Commands, 2) To k - 1
                            If (Commands(j, k).StrOFF = Commands(j, h).StrOFF) Then Exit For
                        Next
                        '	If no associated commands exist in the previous rows, then we must insert
                        '	the OFF instance of command into the flash.
                        If Not (h < k) Then
                            Commands(j, k).PtrOFF = p
                            For l = 1 To Len(Commands(j, k).StrOFF)
                                Flash(p) = &H100S + Asc(MidStr(Commands(j, k).StrOFF, l, 1))
                                p = p + 1
                                If p > 8191 Then GoTo FlashFull
                            Next
                            Flash(p) = 16383
                            p = p + 1
                            If p > 8191 Then GoTo FlashFull
                            Flash(c) = 2 * Commands(j, k).PtrOFF
                            Doc(c - 6400) = "TOUCH    - " & Commands(j, k).CmdOFF
                            c = c - 1
                            If c < 6401 Then GoTo ControlFull
                        End If
                    End If
                End If
            Next
        Next
        '	Here we finish with commands. Let us now manage flash cells
        '	related to switches.
        For k = LBound(Mappa) To UBound(Mappa)
            x = Mappa(k).CmdNumber
            y = Mappa(k).CmdCls
            z = Mappa(k).Flag
            If (x <> 0) Then
                If z = 0 Then
                    ' Input entry is 256 times (Point - 1) plus Address: Point 3, Address 5 gives
                    ' 517. The high-level branch adds 4096, giving 4613.
                    Flash(i) = 256 * (Mappa(k).Point - 1) + Mappa(k).Address
                    i = i + 1
                    If i > 6399 Then GoTo InFull
                    '	Insert commands label into the memory and reference flash entry.
                    '	If the command has already been inserted, then only reference address,
                    '	otherwise copy command code in memory and DO NEVER insert it again.
                    If Commands(y, x).PtrON = -1 Then
                        Commands(y, x).PtrON = p
                        For l = 1 To Len(Commands(y, x).StrON)
                            Flash(p) = &H100S + Asc(MidStr(Commands(y, x).StrON, l, 1))
                            p = p + 1
                            If p > 8191 Then GoTo FlashFull
                        Next
                        Flash(p) = 16383
                        p = p + 1
                        If p > 8191 Then GoTo FlashFull
                    End If
                    '	Now we insert the pointer to command string into the "pointers" part
                    '	of the buffer and assign documentation entry.
                    Flash(w) = 2 * Commands(y, x).PtrON
                    Doc(w - 6400) = "FIELD    - " & Commands(y, x).CmdON
                    Commands(y, x).PtrOffset = w - 6400
                    w = w + 1
                    ' w and c grow toward each other in the same pointer section; they meet when
                    ' it is full.
                    If w > c Then GoTo ControlFull
                    '	This is the end of "low activation" part of switch.
                Else
                    Flash(i) = 4096 + 256 * (Mappa(k).Point - 1) + Mappa(k).Address
                    i = i + 1
                    If i > 6399 Then GoTo InFull
                    '	Insert commands label into the memory and reference flash entry.
                    '	If the command has already been inserted, then only reference address,
                    '	otherwise copy command code in memory and DO NEVER insert it again.
                    If Commands(y, x).PtrOFF = -1 Then
                        Commands(y, x).PtrOFF = p
                        For l = 1 To Len(Commands(y, x).StrOFF)
                            Flash(p) = &H100S + Asc(MidStr(Commands(y, x).StrOFF, l, 1))
                            p = p + 1
                            If p > 8191 Then GoTo FlashFull
                        Next
                        Flash(p) = 16383
                        p = p + 1
                        If p > 8191 Then GoTo FlashFull
                    End If
                    '	Now we insert the pointer to command string into the "pointers" part
                    '	of the buffer and assign documentation entry.
                    Flash(w) = 2 * Commands(y, x).PtrOFF
                    Doc(w - 6400) = "FIELD    - " & Commands(y, x).CmdOFF
                    w = w + 1
                    If w > c Then GoTo ControlFull
                    '	This is the end of "high level activation" part of switch.
                End If
            End If
        Next
        '	First round of allocation finished. Now we shall
        '	start allocating macro routines into memory.
        '	First we reserve the space needed by them.
        '
        Temp1 = p
        f = w
        For k = LBound(Macro) To UBound(Macro)
            If Macro(k).Length > 0 Then
                '	Inserting commands structure in memory
                p = p + Macro(k).Length + 1
                '	Inserting ptr to macro in the "pointer" section
                w = w + 1
                For l = LBound(Macro(k).Cmd) To Macro(k).Length
                    x = Macro(k).Cmd(l)
                    y = Macro(k).Cls(l)
                    If (x <> 0) Then
                        If LeftStr(Commands(y, x).CmdON, 3) = "# D" Then
                            '	This is the very special case of a DELAY command into a macro
                            '	subroutine. When the previous command is a delay too, a
                            '	pointer word will be added to it.
                            '	If "delay" operation is the first command in a macroroutine
                            '	we skip all this managements.
                            If l <> LBound(Macro(k).Cmd) Then
                                x = Macro(k).Cmd(l - 1)
                                y = Macro(k).Cls(l - 1)
                                If (LeftStr(Commands(y, x).CmdON, 3) = "# D") Then
                                    ' Counts the extra word written before a delay that follows a
                                    ' delay.
                                    p = p + 1
                                End If
                            End If
                        End If
                    End If
                Next
            End If
        Next
        '
        '	Now flash memory should be updated with commands definitions.
        '
        For k = LBound(Macro) To UBound(Macro)
            If (Macro(k).Length > 0) Then
                For l = LBound(Macro(k).Cmd) To Macro(k).Length
                    '	Copy commands code into flash memory (if not done yet).
                    x = Macro(k).Cmd(l)
                    y = Macro(k).Cls(l)
                    If (x <> 0) Then
                        ' Commands whose label starts with "#" are encoded inline at the macro
                        ' step, so they need no string or pointer slot.
                        If (LeftStr(Commands(y, x).CmdON, 1) <> "#") Then
                            '	This is the relevant case: we need to copy the code of the command
                            '	into memory while a pointer to it must be inserted into pointer
                            '	section. This must always be done unless the COMMAND code has
                            '	already been inserted.
                            If Commands(y, x).PtrON = -1 Then
                                Commands(y, x).PtrON = p
                                For h = 1 To Len(Commands(y, x).StrON)
                                    Flash(p) = &H100S + Asc(MidStr(Commands(y, x).StrON, h, 1))
                                    p = p + 1
                                    If p > 8191 Then GoTo FlashFull
                                Next
                                Flash(p) = 16383
                                p = p + 1
                                If p > 8191 Then GoTo FlashFull
                                '	Now we insert the pointer to command string into the "pointers" part
                                '	of the buffer and assign documentation entry.
                                Flash(w) = 2 * Commands(y, x).PtrON
                                Doc(w - 6400) = "IN MACRO - " & Commands(y, x).CmdON
                                Commands(y, x).PtrOffset = w - 6400
                                w = w + 1
                                If w > c Then GoTo ControlFull
                            End If
                        End If
                    End If
                Next
            End If
        Next
        ' m marks this terminator slot so that a delay following a delay can refer to it by
        ' offset.
        Flash(w) = 13312
        m = w
        w = w + 1   'For safety.
        If w > c Then GoTo ControlFull
        r = p
        p = Temp1
        Temp1 = f
        f = w
        ' Swap the counters. r keeps the end of the command strings, p goes back to the start of
        ' the space reserved for macro bodies, w goes back to the first pointer slot reserved for
        ' macros, and f keeps the slot after the terminator.
        w = Temp1
        For k = LBound(Macro) To UBound(Macro)
            If (Macro(k).Length > 0) Then
                Macro(k).Ptr = p
                '	Add macro reference to input section.
                z = Macro(k).Flag
                If z = 0 Then
                    Flash(i) = 256 * (Macro(k).Point - 1) + Macro(k).Address
                Else
                    Flash(i) = 4096 + 256 * (Macro(k).Point - 1) + Macro(k).Address
                End If
                i = i + 1
                If i > 6399 Then GoTo InFull
                '	Copy macro subroutine into D-FLEX memory.
                '	For each CMD: read the location in the pointers section,
                '	then: if the command is Commands, delay or a note/pause
                '	do the appropriate work.
                For l = LBound(Macro(k).Cmd) To Macro(k).Length
                    x = Macro(k).Cmd(l)
                    y = Macro(k).Cls(l)
                    If (x <> 0) Then
                        If (LeftStr(Commands(y, x).CmdON, 1) <> "#") Then
                            ' Macro steps refer to a command through the offset of its pointer
                            ' slot, not its address: offset 3 becomes 515. This relies on
                            ' PtrOffset having been set when the command string was placed.
                            Flash(p) = 512 + Commands(y, x).PtrOffset
                            p = p + 1
                            If p > 8191 Then GoTo FlashFull
                        Else
                            Select Case MidStr(Commands(y, x).CmdON, 3, 1)
                                Case "D"
                                    '	We are in the special case of the "delay" function.
                                    '	If previous command in the structure was "delay" too
                                    '	insert a pointer to the RET command first.
                                    '	If the "delay" operation is the first command in a macroroutine
                                    '	we skip all this managements.
                                    If l <> LBound(Macro(k).Cmd) Then
                                        x = Macro(k).Cmd(l - 1)
                                        y = Macro(k).Cls(l - 1)
                                        If LeftStr(Commands(y, x).CmdON, 3) = "# D" Then
                                            ' Refers to slot m by its offset in the pointer
                                            ' section, the same way as any other command.
                                            Flash(p) = 512 + (m - 6400)
                                            p = p + 1
                                        End If
                                        x = Macro(k).Cmd(l)
                                        y = Macro(k).Cls(l)
                                    End If
                                    ' The delay value comes from the ON string through Val: "20"
                                    ' gives 788, and a non-numeric string gives 768.
                                    Flash(p) = 768 + Val(Commands(y, x).StrON)
                                Case "B"
                                    '	Nothing to do in this case: simply, we copy its number in memory.
                                    Flash(p) = 1024 + Val(Commands(y, x).StrON)
                                Case Else
                                    ' Any other "#" command is stored as 16383, the same word that
                                    ' ends strings.
                                    Flash(p) = 16383
                            End Select
                            p = p + 1
                            If p > 8191 Then GoTo FlashFull
                        End If
                    End If
                Next
                Flash(p) = 16383
                p = p + 1   'Always present for signalling last command.
                If p > 8191 Then GoTo FlashFull
                Flash(w) = 2 * Macro(k).Ptr
                ' Macros are numbered from 1 in the documentation.
                Doc(w - 6400) = "MACRO #" & Format(k + 1, "") & " - " & ByteArrayToString(Macro(k).Name)
                w = w + 1
                If w > c Then GoTo ControlFull
            End If
        Next
        '	Now that we have compiled the configuration for the device we update the
        '	dialog box controls which shall be already existing.
        '
        '	Input cell map
        '
        lstInputMap.Items.Clear()
        Dim Temp As String
        For x = 6144 To 6399
            ' Each row shows the byte address and the value as four hex digits: word 6144 shows as
            ' "3000".
            Temp = RightStr("0000" & Hex(2 * x), 4) & " " & RightStr("0000" & Hex(Flash(x)), 4)
            lstInputMap.Items.Add(Temp)
        Next
        w = f
        '	Pointers section
        '
        lstPointers.Items.Clear()
        y = 0
        For x = 6400 To 6655
            Temp = RightStr("0000" & Hex(2 * x), 4) & " " & RightStr("0000" & Hex(Flash(x)), 4)
            lstPointers.Items.Add(Temp)
        Next x
        p = r
        lstFLASH.Items.Clear()
        '
        For x = 6656 To 8191
            ' Showing the low byte as a character makes stored strings readable; MAXCMD (255) is
            ' the mask.
            Temp = RightStr("0000" & Hex(2 * x), 4) & " " & RightStr("0000" & Hex(Flash(x)), 4) & " " & Chr(Flash(x) And MAXCMD)
            lstFLASH.Items.Add(Temp)
        Next
        '	Documentation
        '
        For x = LBound(Doc) To UBound(Doc)
            If (Doc(x) <> "") Then
                txtList.Text = txtList.Text & RightStr("   " & Format(x, ""), 3) & ": " & Doc(x) & vbCrLf
            End If
        Next
        StartAdd = 6144
        ' p was reset to r, the end of the command strings, which lie after the macro bodies, so
        ' this is the last used word plus one.
        StopAdd = p
        Compiled = True
        Exit Sub
InFull:
        MsgBox(LMsg(94), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal + MsgBoxStyle.OkOnly, "BDTools")
        Exit Sub
ControlFull:
        MsgBox(LMsg(95), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal + MsgBoxStyle.OkOnly, "BDTools")
        Exit Sub
FlashFull:
        MsgBox(LMsg(96), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal + MsgBoxStyle.OkOnly, "BDTools")
        Exit Sub
    End Sub
    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        Dim i As Integer
        Dim h As Integer
        Dim x As Integer

        If (Not Saved) Then
            ' The MsgBox button values add up: OkCancel (1) plus AbortRetryIgnore (2), with OkOnly
            ' (0), give 3. That is a Yes/No/Cancel box, which is why Yes and Cancel are tested; No
            ' goes on without saving.
            UserAnswer = MsgBox(LMsg(97), MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.SystemModal + MsgBoxStyle.OkOnly, "BDTools")
            If (UserAnswer = MsgBoxResult.Cancel) Then Exit Sub
            If (UserAnswer = MsgBoxResult.Yes) Then
                Call btnSave_Click(Nothing, Nothing)
                ' Load continues only if the save succeeded.
                If (Not Saved) Then Exit Sub
            End If
        End If
        dlgOpen.Filter = LMsg(98)
        dlgOpen.FilterIndex = 1
        dlgOpen.FileName = ""
        If dlgOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            '	First of all, read data
            On Error GoTo ImportErr
            i = FreeFile()
            FileOpen(i, dlgOpen.FileName, OpenMode.Binary)
            For h = LBound(Mappa) To UBound(Mappa)
                ' The field order here must match the writes in btnSave_Click exactly, since the
                ' file holds only these fields in sequence.
                FileGet(i, Mappa(h).Address)
                FileGet(i, Mappa(h).Point)
                FileGet(i, Mappa(h).Flag)
                FileGet(i, Mappa(h).Controller)
                FileGet(i, Mappa(h).CmdNumber)
                FileGet(i, Mappa(h).CmdCls)
                For x = LBound(Mappa(h).Dummy) To UBound(Mappa(h).Dummy)
                    FileGet(i, Mappa(h).Dummy(x))
                Next
            Next h
            For h = LBound(Macro) To UBound(Macro)
                For x = LBound(Macro(h).Name) To UBound(Macro(h).Name)
                    FileGet(i, Macro(h).Name(x))
                Next x
                FileGet(i, Macro(h).Address)
                FileGet(i, Macro(h).Point)
                FileGet(i, Macro(h).Flag)
                FileGet(i, Macro(h).Length)
                FileGet(i, Macro(h).Ptr)
                For x = LBound(Macro(h).Dummy) To UBound(Macro(h).Dummy)
                    FileGet(i, Macro(h).Dummy(x))
                Next x
                For x = LBound(Macro(h).Cmd) To UBound(Macro(h).Cmd)
                    FileGet(i, Macro(h).Cmd(x))
                Next x
                For x = LBound(Macro(h).Cls) To UBound(Macro(h).Cls)
                    FileGet(i, Macro(h).Cls(x))
                Next x
            Next h
            FileClose(i)
            '	Then init variables and fill combo boxes.
            '
            '	First: set controller type combobox, so to load "correct" commands.
            IgnoreEvent = True
            ' The controller type is taken from the first map entry only, because btnSave_Click
            ' stores it there.
            cmbController.SelectedIndex = Mappa(0).Controller
            IgnoreEvent = False
            Call InitController()
            Call UpdateLists()
            Call UpdateMacro()
            ' A newly loaded configuration is marked not compiled and not saved.
            Compiled = False
            Saved = False
        End If
        Exit Sub
ImportErr:
        FileClose(i)
        MsgBox(LMsg(99) & vbNewLine & dlgOpen.FileName & vbNewLine & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.SystemModal + MsgBoxStyle.OkOnly, "BDTools")
        IgnoreEvent = False
        Call InitVariables()
        Call InitController()
        Call UpdateLists()
        Call UpdateMacro()
        Compiled = False
        Saved = False
    End Sub
    ''' <summary>
    ''' Writes Mappa and then Macro in the fixed field order that btnLoad_Click reads back.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim i As Integer
        Dim h As Integer

        dlgSave.Filter = LMsg(98)
        dlgSave.FilterIndex = 1
        dlgSave.FileName = ""
        If dlgSave.ShowDialog() = Windows.Forms.DialogResult.OK Then
            '	First of all, write data
            On Error GoTo ExportErr
            i = FreeFile()
            FileOpen(i, dlgSave.FileName, OpenMode.Binary)
            ' The current controller selection is stored in the first map entry before writing.
            Mappa(0).Controller = cmbController.SelectedIndex
            For h = LBound(Mappa) To UBound(Mappa)
                FilePut(i, Mappa(h).Address)
                FilePut(i, Mappa(h).Point)
                FilePut(i, Mappa(h).Flag)
                FilePut(i, Mappa(h).Controller)
                FilePut(i, Mappa(h).CmdNumber)
                FilePut(i, Mappa(h).CmdCls)
                FilePut(i, Mappa(h).Dummy)
            Next h
            For h = LBound(Macro) To UBound(Macro)
                FilePut(i, Macro(h).Name)
                FilePut(i, Macro(h).Address)
                FilePut(i, Macro(h).Point)
                FilePut(i, Macro(h).Flag)
                FilePut(i, Macro(h).Length)
                FilePut(i, Macro(h).Ptr)
                FilePut(i, Macro(h).Dummy)
                FilePut(i, Macro(h).Cmd)
                FilePut(i, Macro(h).Cls)
            Next h
            FileClose(i)
            ' Saved becomes True only after a complete write. Cancelling the dialog or an error
            ' leaves it False, which the load and new handlers check.
            Saved = True
        End If
        Exit Sub
ExportErr:
        FileClose(i)
        MsgBox(LMsg(100) & vbNewLine & dlgSave.FileName & vbNewLine & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.SystemModal + MsgBoxStyle.OkOnly, "BDTools")
    End Sub
    ''' <summary>
    ''' Asks for confirmation, offers to save unsaved work, then resets to the defaults.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        UserAnswer = MsgBox(LMsg(101), MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.SystemModal + MsgBoxStyle.OkOnly, "BDTools")
        If UserAnswer = MsgBoxResult.No Then Exit Sub
        If Not Saved Then
            UserAnswer = MsgBox(LMsg(97), MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.SystemModal + MsgBoxStyle.OkOnly, "BDTools")
            If UserAnswer = MsgBoxResult.Cancel Then Exit Sub
            If UserAnswer = MsgBoxResult.Yes Then
                Call btnSave_Click(Nothing, Nothing)
                If Not Saved Then Exit Sub
            End If
        End If
        Call InitVariables()
        Call InitController()
        Call UpdateLists()
        Call UpdateMacro()
    End Sub
End Class
