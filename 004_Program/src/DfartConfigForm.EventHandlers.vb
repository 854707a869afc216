' Event handlers for the configuration form, which edit the command map (Mappa), the macros
' (Macro) and a device over the DXPDriver link. btnProgram checks the port and address, locks the
' driver, checks the firmware version, writes EEPROM settings and boot bytes, then streams the
' Flash image word by word and polls until the device answers again. The editing handlers share
' MacroNum, CommandsNum and LastIndex. Each of them clears Compiled and Saved, so a later program
' run rebuilds first and closing asks about saving.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports DXPDriver
Partial Public Class DfartConfigForm
	Inherits System.Windows.Forms.Form

    Private Sub btnProgram_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnProgram.Click

        Dim SaveAdd As Integer
        Dim LastFlash As Integer
        Dim Boot As String
        Dim ID As Byte
        Dim WFlash As Integer

        ' Runs the build handler whenever Compiled is False, so programming always uses a Flash
        ' image built from the current edits.
        If Not Compiled Then btnBuild_Click(Nothing, Nothing)

        ' Verifica se DXPDriver e' in funzione
        If clsDriver.PortOpen = False Then
            ' Gives the user a chance to open the port; if it is still closed the handler leaves
            ' before the driver is locked, so CLOSE_PAD is not needed.
            clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then Exit Sub
        End If

        ' The address plus Zones plus one must stay within a byte: 250 with Zones = 5 gives 256
        ' and is refused here. This also keeps the CByte conversion below from overflowing on
        ' large input.
        If Val(txtAdd.Text) + Zones + 1 > 255 Then
            lblStatus.Text = LMsg(106) & RightStr("0000" & Hex(2 * SaveAdd), 4)
            Exit Sub
        End If

        ' attende ultima trasmissione in corso
        clsDriver.WaitPendingRx()

        ' Starts transmission
        clsDriver.Locked = Handle

        ' Reloads the retry limit from the driver before the exchange, and again before the Flash
        ' loop.
        MaxRetry = clsDriver.SetRetry

        ID = CByte(Val(txtAdd.Text))

        ' Checks if software number is compatible
        If Not ReadID(ID, &H6F, &H83, lblStatus) Then GoTo CLOSE_PAD
        ' RxData(3) holds the version as two nibbles: &H31 shows as "3.1". Any value below &H30, a
        ' major digit under 3, stops programming.
        If clsDriver.RxData(3) < &H30 Then
            lblStatus.Text = "DFART - Ver.: " & Format(clsDriver.RxData(3) \ &H10, "") & "." & Hex(clsDriver.RxData(3) And 15) & " not compatible"
            GoTo CLOSE_PAD
        End If

        ' Writes EEPROM
        If Not ProgramDFOUTEEPROM(ID, 15, 0, lblStatus) Then GoTo CLOSE_PAD

        ' Each EEPROM write jumps to CLOSE_PAD on failure. Location 15 is cleared to 0 before
        ' these writes and is set to &HA5 only after the device answers again at the end of the
        ' Flash transfer.
        If Not ProgramDFOUTEEPROM(ID, 1, BaudRate, lblStatus) Then GoTo CLOSE_PAD

        If chkInputs.Checked Then
            If Not ProgramDFOUTEEPROM(ID, 3, 1, lblStatus) Then GoTo CLOSE_PAD
        Else
            If Not ProgramDFOUTEEPROM(ID, 3, 0, lblStatus) Then GoTo CLOSE_PAD
        End If

        If Not ProgramDFOUTEEPROM(ID, 4, Zones, lblStatus) Then GoTo CLOSE_PAD

        ' Program boot code
        If Not TransmitVPWMTBE(ID, &H71, &H33, &H33, lblStatus) Then GoTo CLOSE_PAD
        ' Two fixed byte pairs are sent in order; if either fails, nothing is written to Flash.
        If Not TransmitVPWMTBE(ID, &H71, &H55, &HAA, lblStatus) Then GoTo CLOSE_PAD

        ' Saves the current interface name so it can be restored after the transfer. For the three
        ' listed interfaces the link is switched to DFRS, passing through "-" as every interface
        ' change in this handler does.
        Boot = clsDriver.DFInterface
        If Boot = "DFCP" Or Boot = "DFPRO" Or Boot = "DFTS" Then
            clsDriver.DFInterface = "-"
            clsDriver.DFInterface = "DFRS"
        End If

        ' Writes Flash memory
        MaxRetry = clsDriver.SetRetry
        ' Locks the form while the long transfer runs; CLOSE_PAD enables everything again.
        btnNew.Enabled = False
        btnBuild.Enabled = False
        btnProgram.Enabled = False
        btnLoad.Enabled = False
        btnSave.Enabled = False
        btnClose.Enabled = False
        cmbController.Enabled = False
        ' SaveAdd is a word index; the address sent to the device and shown to the user is twice
        ' that value.
        SaveAdd = StartAdd
        Do
            lblStatus.Text = LMsg(107) & RightStr("0000" & Hex(2 * SaveAdd), 4)
            ' Swaps the two bytes of each 16-bit word and masks each byte with MAXCMD: with a mask
            ' of &HFF, &H1234 is sent as &H3412. The backslash binds tighter than And, so the high
            ' byte is shifted down before it is masked.
            WFlash = (CInt(Flash(SaveAdd)) And MAXCMD) * 256 + _
                     (CInt(Flash(SaveAdd)) \ 256 And MAXCMD)
            ' A failed write leaves the loop; the interface is restored below and the flow then
            ' falls into CLOSE_PAD.
            If Not WriteFlashDFXX(2 * SaveAdd, WFlash, lblStatus) Then Exit Do
            SaveAdd = SaveAdd + 1
            ' Writing continues to the end of the MAXSTRING-sized block that holds StopAdd: with
            ' MAXSTRING = 32 and StopAdd = 70, 32 * (70 \ 32 + 1) = 96, so words up to 95 are
            ' sent.
            If SaveAdd >= MAXSTRING * (StopAdd \ MAXSTRING + 1) Then
                ' Resets device
                LastFlash = TickCount()
                lblStatus.Text = LMsg(108)
                Do
                    If ReadID(ID, &H6F, &H83, Nothing) Then
                        ' The device answered, so the saved interface is restored and &HA5 is
                        ' written to location 15 before the success message.
                        clsDriver.DFInterface = "-"
                        clsDriver.DFInterface = Boot
                        If Not ProgramDFOUTEEPROM(ID, 15, &HA5, lblStatus) Then GoTo CLOSE_PAD
                        lblStatus.Text = LMsg(109)
                        GoTo CLOSE_PAD
                    End If
                Loop While TickCount() - LastFlash < 20000
                ' No answer came within the limit; the loop ends and the interface is restored
                ' below.
                lblStatus.Text = LMsg(110)
                Exit Do
            End If
        Loop While 1
        clsDriver.DFInterface = "-"
        clsDriver.DFInterface = Boot
' Every path taken after the driver was locked ends here, which re-enables the controls and
' releases the lock for other users of the driver.
CLOSE_PAD:
        btnNew.Enabled = True
        btnBuild.Enabled = True
        btnProgram.Enabled = True
        btnLoad.Enabled = True
        btnSave.Enabled = True
        btnClose.Enabled = True
        cmbController.Enabled = True
        clsDriver.Locked = Nothing

    End Sub

    Private Sub btnID_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnID.Click

        Dim ID As Byte

        ' Verifica se DXPDriver e' in funzione
        If clsDriver.PortOpen = False Then
            clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then Exit Sub
        End If

        ' attende ultima trasmissione in corso
        clsDriver.WaitPendingRx()

        ' The address is read without the range check used by btnProgram, so CByte throws if the
        ' text is above 255.
        ID = CByte(Val(txtAdd.Text))

        ' Starts transmission
        clsDriver.Locked = Handle

        MaxRetry = clsDriver.SetRetry

        ' Checks software number
        If ReadID(ID, &H6F, &H83, lblStatus) Then
            ' Shows the same nibble-split version as the program handler, but applies no
            ' compatibility limit.
            lblStatus.Text = "DFART - Ver.: " & Format(clsDriver.RxData(3) \ &H10, "") & "." & Hex(clsDriver.RxData(3) And 15)
        End If
        clsDriver.Locked = Nothing

    End Sub

    Private Sub btnClearMacro_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnClearMacro.Click

        UserAnswer = MsgBox(LMsg(102), MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.SystemModal, "BDTools")
        If UserAnswer = MsgBoxResult.No Then Exit Sub

        Dim i As Integer
        ' Zeroes every command and class slot of the current macro, then clears its trigger and
        ' length.
        For i = LBound(Macro(MacroNum).Cmd) To UBound(Macro(MacroNum).Cmd)
            Macro(MacroNum).Cmd(i) = 0
            Macro(MacroNum).Cls(i) = 0
        Next i

        Macro(MacroNum).Address = 0
        Macro(MacroNum).Point = 0
        Macro(MacroNum).Flag = 0
        Macro(MacroNum).Length = 0
        UpdateMacro()
        Compiled = False
        Saved = False

    End Sub

    Private Sub btnUp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnUp.Click

        Dim Index As Integer
        Dim i As Integer

        If lstMacro.Items.Count = 0 Then Exit Sub
        ' Index is the 1-based slot in Cmd/Cls that matches the selected row, so the top row
        ' (Index 1) cannot move up.
        Index = lstMacro.SelectedIndex + 1
        If Index = 1 Then Exit Sub
        i = Macro(MacroNum).Cmd(Index - 1)
        Macro(MacroNum).Cmd(Index - 1) = Macro(MacroNum).Cmd(Index)
        Macro(MacroNum).Cmd(Index) = i
        i = Macro(MacroNum).Cls(Index - 1)
        Macro(MacroNum).Cls(Index - 1) = Macro(MacroNum).Cls(Index)
        Macro(MacroNum).Cls(Index) = i
        UpdateMacro()
        ' Moves the selection with the item: if row 2 is selected, Index is 3, Cmd(2) and Cmd(3)
        ' are swapped, and row 1 is then selected.
        lstMacro.SelectedIndex = Index - 2
        Compiled = False
        Saved = False

    End Sub

    Private Sub btnDown_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnDown.Click

        Dim Index As Integer
        Dim i As Integer

        If lstMacro.Items.Count = 0 Then Exit Sub
        Index = lstMacro.SelectedIndex + 1
        ' The last row cannot move down. Slots Index and Index + 1 are swapped, and the new
        ' zero-based selection equals the old Index.
        If Index = lstMacro.Items.Count Then Exit Sub
        i = Macro(MacroNum).Cmd(Index)
        Macro(MacroNum).Cmd(Index) = Macro(MacroNum).Cmd(Index + 1)
        Macro(MacroNum).Cmd(Index + 1) = i
        i = Macro(MacroNum).Cls(Index)
        Macro(MacroNum).Cls(Index) = Macro(MacroNum).Cls(Index + 1)
        Macro(MacroNum).Cls(Index + 1) = i
        UpdateMacro()
        lstMacro.SelectedIndex = Index
        Compiled = False
        Saved = False

    End Sub

    Private Sub btnClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnClose.Click

        ' Choosing Yes runs the save handler and closes only if that save set Saved. The form is
        ' hidden rather than closed, so its data stays loaded.
        If Saved = False Then
            UserAnswer = MsgBox(LMsg(97), MsgBoxStyle.Question Or MsgBoxStyle.SystemModal Or MsgBoxStyle.YesNoCancel, "BDTools")
            If UserAnswer = MsgBoxResult.Cancel Then Exit Sub
            If UserAnswer = MsgBoxResult.Yes Then
                Call btnSave_Click(Nothing, Nothing)
                If Saved = False Then Exit Sub
            End If
        End If

        Me.Hide()

    End Sub

    Private Sub cmbController_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbController.SelectedIndexChanged

        ' IgnoreEvent suppresses this handler while the selection is being changed by code.
        If IgnoreEvent Then Exit Sub
        If cmbController.SelectedIndex <> LastIndex Then
            ' Switching controllers is refused while any command or macro entry exists. Putting
            ' LastIndex back raises this event again, but the index then equals LastIndex and
            ' nothing happens.
            If lstCommands.Items.Count <> 0 Or lstMacro.Items.Count <> 0 Then
                cmbController.SelectedIndex = LastIndex
                MsgBox(LMsg(103), MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, "BDTools")
                Exit Sub
            End If
            InitVariables()
            InitController()
        End If

    End Sub

    Private Sub cmbMacro_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbMacro.SelectedIndexChanged

        ' MacroNum is the shared index that every macro handler in this form uses.
        MacroNum = cmbMacro.SelectedIndex
        UpdateMacro()

    End Sub

    Private Sub lstCmdOn_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstCmdOn.SelectedIndexChanged

        ' LastIndex is updated here and when a macro command is added, recording the controller in
        ' use once the user starts editing.
        LastIndex = cmbController.SelectedIndex

        Dim CmdCls As Integer
        CmdCls = tabCommands.SelectedIndex

        lstCmdOff.Items.Clear()

        ' The first row shows no OFF counterpart; other rows show the CmdOFF text only when that
        ' command has an ON name.
        If lstCmdOn.SelectedIndex = 0 Then Exit Sub
        If Commands(CmdCls, lstCmdOn.SelectedIndex + 1).CmdON = "" Then Exit Sub
        lstCmdOff.Items.Add(Commands(CmdCls, lstCmdOn.SelectedIndex + 1).CmdOFF)
        lstCmdOff.SelectedIndex = 0

    End Sub

    Private Sub lstCmdOn_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstCmdOn.DoubleClick

        Dim Address As Byte
        Dim Point As Byte
        Dim k As Integer

        Address = CByte(Val(txtCmdAdd.Text))
        Point = CByte(Val(txtCmdPoint.Text))

        ' Adds an ON entry (Flag 0) to the map, within the limit of 254 entries shared with
        ' AutoCommandsNum. Any duplicate that CheckDouble rejects ends the handler without
        ' changes.
        If CommandsNum + AutoCommandsNum < 254 Then
            ' Checks double use
            If Not CheckDouble(Address, Point, 0, True, True) Then Exit Sub
            k = CommandsNum + 1
            CommandsNum = CommandsNum + 1
            Mappa(k).Address = Address
            Mappa(k).Point = Point
            Mappa(k).Flag = 0
            Mappa(k).Controller = cmbController.SelectedIndex
            Mappa(k).CmdNumber = lstCmdOn.SelectedIndex + 1
            Mappa(k).CmdCls = tabCommands.SelectedIndex
        End If

        ' An OFF counterpart adds a second entry (Flag 1) with the same address and point,
        ' directly after the ON entry; lstCommands_DoubleClick relies on this adjacency.
        If lstCmdOff.Text = "" Then GoTo MAPPA

        If CommandsNum + AutoCommandsNum < 254 Then
            ' Checks double use
            If Not CheckDouble(Address, Point, 1, True, True) Then Exit Sub
            k = CommandsNum + 1
            CommandsNum = CommandsNum + 1
            Mappa(k).Address = Address
            Mappa(k).Point = Point
            Mappa(k).Flag = 1
            Mappa(k).Controller = cmbController.SelectedIndex
            Mappa(k).CmdNumber = lstCmdOn.SelectedIndex + 1
            Mappa(k).CmdCls = tabCommands.SelectedIndex
        End If

MAPPA:
        UpdateLists()
        ' Advances to the next free slot: points run 1 to 16, then the address rises and wraps
        ' past MAXCMD to 1. Address 5 point 16 becomes address 6 point 1. The loop repeats while
        ' CheckDouble, called with a last argument of False, reports the slot as taken.
        Do
            If Point < 16 Then
                Point = Point + 1
            Else
                Point = 1
                Address = Address + 1
                If Address > MAXCMD Then Address = 1
            End If
        Loop While CheckDouble(Address, Point, 0, True, False) = False

        txtCmdAdd.Text = Format(Address, "")
        txtCmdPoint.Text = Format(Point, "")
        Compiled = False
        Saved = False

    End Sub

    Private Sub lstCmdOn_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles lstCmdOn.KeyPress

        ' Enter acts like a double-click. Every key is marked handled, so the list does no key
        ' handling of its own.
        If Asc(eventArgs.KeyChar) = Keys.Enter Then Call lstCmdOn_DoubleClick(eventSender, Nothing)
        eventArgs.Handled = True

    End Sub

    Private Sub lstCommands_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstCommands.DoubleClick

        Dim i As Integer
        Dim s As Integer

        If lstCommands.Items.Count = 0 Then Exit Sub
        ' s is the 1-based map index of the selected row; it is 0 when nothing is selected.
        s = lstCommands.SelectedIndex + 1
        If s = 0 Then
            MsgBox(LMsg(104), MsgBoxStyle.Information Or MsgBoxStyle.SystemModal, "BDTools")
            Exit Sub
        End If

        UserAnswer = MsgBox(LMsg(105), MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.SystemModal, "BDTools")
        If UserAnswer = MsgBoxResult.No Then Exit Sub

        ' ON/OFF pairs are removed together. If ON is at 4 and OFF at 5, selecting either leaves s
        ' at 4, and two shifts at index 4 drop both entries.
        If Mappa(s).Flag = 1 Then
            If Mappa(s).Address = Mappa(s - 1).Address And Mappa(s).Point = Mappa(s - 1).Point Then
                s = s - 1
                For i = s To UBound(Mappa) - 1
                    Mappa(i) = Mappa(i + 1)
                Next i
                CommandsNum = CommandsNum - 1
            End If
        Else
            If Mappa(s).Address = Mappa(s + 1).Address And Mappa(s).Point = Mappa(s + 1).Point Then
                For i = s To UBound(Mappa) - 1
                    Mappa(i) = Mappa(i + 1)
                Next i
                CommandsNum = CommandsNum - 1
            End If
        End If

        For i = s To UBound(Mappa) - 1
            Mappa(i) = Mappa(i + 1)
        Next
        CommandsNum = CommandsNum - 1
        ' Clears the slots past the new count so that stale entries do not remain at the tail.
        For i = CommandsNum + 1 To UBound(Mappa)
            Mappa(i).Address = 0
            Mappa(i).Point = 0
            Mappa(i).Flag = 0
            Mappa(i).Controller = 0
            Mappa(i).CmdNumber = 0
        Next i
        UpdateLists()
        Compiled = False
        Saved = False

    End Sub

    Private Sub lstCommands_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles lstCommands.KeyPress

        If Asc(eventArgs.KeyChar) = Keys.Enter Then Call lstCommands_DoubleClick(eventSender, Nothing)
        eventArgs.Handled = True

    End Sub

    Private Sub lstCmdMacro_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstCmdMacro.DoubleClick

        Dim Address As Byte
        Dim Point As Byte

        LastIndex = cmbController.SelectedIndex

        Address = CByte(Val(txtMacAdd.Text))
        Point = CByte(Val(txtMacPoint.Text))
        ' A macro holds at most 35 commands. Each addition also sets the trigger address, point
        ' and edge from the current inputs, with Flag 0 for the ON edge and 1 for the OFF edge.
        If lstMacro.Items.Count < 35 Then
            If Not CheckDouble(Address, Point, IIf(optEdgeON.Checked = True, 0, 1), False, True) Then Exit Sub
            Macro(MacroNum).Address = Address
            Macro(MacroNum).Point = Point
            If optEdgeON.Checked = True Then Macro(MacroNum).Flag = 0 Else Macro(MacroNum).Flag = 1
            Macro(MacroNum).Length = Macro(MacroNum).Length + 1
            ' Val reads the leading number of a row such as "  7: name" as 7, skipping the padding
            ' and stopping at the colon. This matches the format built in
            ' tabMacro_SelectedIndexChanged.
            Macro(MacroNum).Cmd(Macro(MacroNum).Length) = CInt(Val(lstCmdMacro.Items(lstCmdMacro.SelectedIndex)))
            Macro(MacroNum).Cls(Macro(MacroNum).Length) = tabMacro.SelectedIndex
        End If
        UpdateMacro()
        Compiled = False
        Saved = False

    End Sub

    Private Sub lstCmdMacro_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles lstCmdMacro.KeyPress

        If Asc(eventArgs.KeyChar) = Keys.Enter Then Call lstCmdMacro_DoubleClick(eventSender, Nothing)
        eventArgs.Handled = True

    End Sub

    Private Sub lstMacro_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstMacro.DoubleClick

        Dim i, j As Integer

        If lstMacro.Items.Count = 0 Then Exit Sub
        i = lstMacro.SelectedIndex + 1
        If i = 0 Then
            MsgBox(LMsg(104), MsgBoxStyle.Information Or MsgBoxStyle.SystemModal, "BDTools")
            Exit Sub
        End If

        UserAnswer = MsgBox(LMsg(105), MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.SystemModal, "BDTools")
        If UserAnswer = MsgBoxResult.No Then Exit Sub

        ' Shifts the later commands down over the deleted slot, then zeroes every slot past the
        ' new length.
        For j = i To UBound(Macro(MacroNum).Cmd) - 1
            Macro(MacroNum).Cmd(j) = Macro(MacroNum).Cmd(j + 1)
            Macro(MacroNum).Cls(j) = Macro(MacroNum).Cls(j + 1)
        Next j
        Macro(MacroNum).Length = Macro(MacroNum).Length - 1
        For j = Macro(MacroNum).Length + 1 To UBound(Macro(MacroNum).Cmd)
            Macro(MacroNum).Cmd(j) = 0
            Macro(MacroNum).Cls(j) = 0
        Next j
        ' When the macro becomes empty its trigger is cleared as well, so an empty macro holds no
        ' address.
        If Macro(MacroNum).Length = 0 Then
            Macro(MacroNum).Address = 0
            Macro(MacroNum).Point = 0
            Macro(MacroNum).Flag = 0
        End If
        UpdateMacro()
        Compiled = False
        Saved = False

    End Sub

    Private Sub lstMacro_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles lstMacro.KeyPress

        If Asc(eventArgs.KeyChar) = Keys.Enter Then Call lstMacro_DoubleClick(eventSender, Nothing)
        eventArgs.Handled = True

    End Sub

    Private Sub optEdgeON_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optEdgeON.CheckedChanged

        Dim Address As Byte
        Dim Point As Byte

        ' The event also fires on the button being unchecked, so only the newly checked option
        ' acts. An address and point both 0 means that no trigger has been entered yet.
        If optEdgeON.Checked = False Then Exit Sub
        Address = CByte(Val(txtMacAdd.Text))
        Point = CByte(Val(txtMacPoint.Text))
        If Address = 0 And Point = 0 Then Exit Sub
        Macro(MacroNum).Flag = 0
        Compiled = False
        Saved = False
        If Not CheckDouble(Address, Point, 0, False, True) Then Exit Sub

    End Sub

    Private Sub optEdgeOFF_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optEdgeOFF.CheckedChanged

        Dim Address As Byte
        Dim Point As Byte

        ' Mirror of optEdgeON: sets the OFF edge (Flag 1) for the current macro.
        If optEdgeOFF.Checked = False Then Exit Sub
        Address = CByte(Val(txtMacAdd.Text))
        Point = CByte(Val(txtMacPoint.Text))
        If Address = 0 And Point = 0 Then Exit Sub
        Macro(MacroNum).Flag = 1
        Compiled = False
        Saved = False
        If Not CheckDouble(Address, Point, 1, False, True) Then Exit Sub

    End Sub

    Private Sub tabDFART_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tabDFART.SelectedIndexChanged

        ' Each tab shows a single frame; only the commands tab refreshes its lists when shown.
        If tabDFART.SelectedIndex = 0 Then
            fraCommands.Visible = True
            fraMacro.Visible = False
            fraList.Visible = False
            UpdateLists()
        ElseIf tabDFART.SelectedIndex = 1 Then
            fraCommands.Visible = False
            fraMacro.Visible = True
            fraList.Visible = False
        ElseIf tabDFART.SelectedIndex = 2 Then
            fraCommands.Visible = False
            fraMacro.Visible = False
            fraList.Visible = True
        End If

    End Sub

    Private Sub tabMacro_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tabMacro.SelectedIndexChanged

        Dim i As Integer
        Dim CmdCls As Integer

        CmdCls = tabMacro.SelectedIndex
        ' The list is hidden while it is refilled, and only classes with an ON name are listed.
        ' Each number is right-aligned to three characters, so 7 becomes "  7: name".
        lstCmdMacro.Visible = False
        lstCmdMacro.Items.Clear()
        For i = LBound(Commands, 2) To UBound(Commands, 2)
            If Commands(CmdCls, i).CmdON <> "" Then lstCmdMacro.Items.Add(RightStr("   " & Format(i), 3) & ": " & Commands(CmdCls, i).CmdON)
        Next i
        If lstCmdMacro.Items.Count > 0 Then lstCmdMacro.SelectedIndex = 0
        lstCmdMacro.Visible = True

    End Sub

    Private Sub tbCmdOn_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tabCommands.SelectedIndexChanged

        Dim i As Integer
        Dim CmdCls As Integer

        CmdCls = tabCommands.SelectedIndex
        ' Same rebuild as for the macro command list, applied to the ON list of the selected
        ' command class.
        lstCmdOn.Visible = False
        lstCmdOn.Items.Clear()
        For i = LBound(Commands, 2) To UBound(Commands, 2)
            If Commands(CmdCls, i).CmdON <> "" Then lstCmdOn.Items.Add(RightStr("   " & Format(i), 3) & ": " & Commands(CmdCls, i).CmdON)
        Next i
        If lstCmdOn.Items.Count > 0 Then lstCmdOn.SelectedIndex = 0
        lstCmdOn.Visible = True

    End Sub

    Private Sub txtBoxes_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtName.Enter, txtMacAdd.Enter, txtMacPoint.Enter, txtCmdAdd.Enter, txtCmdPoint.Enter, txtAdd.Enter

        ' Highlights the box's text on focus and on mouse click alike.
        HighLight(CType(eventSender, System.Windows.Forms.TextBox))

    End Sub

    Private Sub txtBoxes_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtMacAdd.KeyPress, txtMacPoint.KeyPress, txtCmdAdd.KeyPress, txtCmdPoint.KeyPress, txtAdd.KeyPress

        Dim Box As System.Windows.Forms.TextBox = CType(eventSender, System.Windows.Forms.TextBox)

        ' A key that InputDigit accepts is passed to the box. Enter moves focus from address to
        ' point and then to the list; txtAdd has no next target. All other keys are discarded.
        If InputDigit(Asc(eventArgs.KeyChar)) Then Exit Sub
        If Asc(eventArgs.KeyChar) = System.Windows.Forms.Keys.Enter Then
            With Box
                Select Case .Name
                    Case "txtCmdAdd"
                        txtCmdPoint.Focus()
                    Case "txtCmdPoint"
                        lstCmdOn.Focus()
                    Case "txtMacAdd"
                        txtMacPoint.Focus()
                    Case "txtMacPoint"
                        lstCmdMacro.Focus()
                End Select
            End With
        End If
        eventArgs.Handled = True

    End Sub

    Private Sub txtBoxes_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtName.MouseDown, txtMacAdd.MouseDown, txtMacPoint.MouseDown, txtCmdAdd.MouseDown, txtCmdPoint.MouseDown, txtAdd.MouseDown

        HighLight(CType(eventSender, System.Windows.Forms.TextBox))

    End Sub

End Class
