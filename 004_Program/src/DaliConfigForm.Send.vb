' Sends configuration to a DALI output module, or reads it back, through one Click handler whose
' branch is chosen by the Tag of the pressed button. Every branch runs after the same preamble:
' the DXPDriver port must be open, the user must confirm, the driver's Locked owner is switched to
' this form, and ReadID must succeed for the module typed in txtAdd. Commands go out through
' SetDFOUT, ProgramDFOUTEEPROM and ReadDFOUTEEPROM, most followed by a 250 ms WaitFor. EEPROM
' bytes move between the module and the shared DFDALIEEPROM array, and the grids are redrawn with
' UpdateTable. Once ReadID has succeeded, every normal path leaves through the Fine and Unlock
' labels, which restore the cursors, clear the status label and hand the lock back to its earlier
' owner; the error labels show a message first.
Partial Public Class DaliConfigForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Seven buttons share this handler, and no btnSend3 is wired to it. The sender's Tag picks the
    ''' branch in the Select Case below.
    ''' </summary>
    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend0.Click, btnSend1.Click, btnSend2.Click, btnSend4.Click, btnSend5.Click, btnSend7.Click, btnSend6.Click
        ' Only the duplicate check in the mapping branch sets this. It holds the repeated number
        ' for the Error4 message.
        Dim DupAdd As Integer = 0
        ' Tick count at the start of each address-monitor wait in case 0, compared against
        ' ADDRESS_WAIT_MS.
        Dim WaitStart As Integer
        ' A closed port gets one chance through the driver's own dialog. If the port is still
        ' closed afterwards the click does nothing, and no lock or cursor has been touched yet.
        If DXPDriver.clsDriver.PortOpen = False Then
            DXPDriver.clsDriver.ShowDriver()
            If DXPDriver.clsDriver.PortOpen = False Then Exit Sub
        End If
        ' This question is asked before the driver lock is taken, so declining needs no cleanup.
        Dim resultado As Integer = MsgBox(LMsg(85), MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.SystemModal, Me.Text)
        'si la respuesta es NO salimos del procedimiento
        If Not resultado = vbYes Then Exit Sub
        lblStatus.Text = ""
        DXPDriver.clsDriver.WaitPendingRx()
        Dim Bloqueo As IntPtr
        ' The previous Locked owner is kept in Bloqueo and put back on every normal exit: directly
        ' when ReadID fails, otherwise at Unlock. The earlier owner is restored rather than
        ' cleared.
        Bloqueo = DXPDriver.clsDriver.Locked
        DXPDriver.clsDriver.Locked = Me.Handle
        MaxRetry = DXPDriver.clsDriver.SetRetry()

        ' Val reads the leading number of the text and CByte rounds it. A value outside 0 to 255,
        ' such as 300, raises OverflowException.
        ModuleAddress = CByte(Val(txtAdd.Text))
        ' No command is sent unless ReadID succeeds for this module. On failure the lock is
        ' restored right here, because the cursors and status have not been changed yet and Fine
        ' is not needed.
        If Not ReadID(ModuleAddress, 111, 163, lblStatus) Then
            DXPDriver.clsDriver.Locked = Bloqueo
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        dgvGroup.UseWaitCursor = True
        lblStatus.Text = LMsg(182)
        ' CInt needs each button's Tag to hold a number. A number that matches no case skips every
        ' branch and falls through to Fine.
        Select Case CInt(CType(sender, Button).Tag)
            Case 0 'New physical address
                ' The number from txtBallastAdd0 is always sent first with CMD_SAVEADD, and the
                ' checked radio option then picks the follow-up command. None of the SetDFOUT
                ' results in this branch are checked.
                SetDFOUT(16, ModuleAddress, CMD_SAVEADD, Val(txtBallastAdd0.Text))
                If optAddress0.Checked Then
                    'Set Address
                    SetDFOUT(16, ModuleAddress, CMD_SETADD, 0)
                    WaitFor(250)
                    ' IMemory(32) is set to BROADCAST so the loop can detect when the monitor tick
                    ' stores a different value, polling every 250 ms. A monitor still at BROADCAST
                    ' after ADDRESS_WAIT_MS ends the wait at Error3.
                    IMemory(32) = BROADCAST
                    WaitStart = TickCount()
                    Do
                        WaitFor(250)
                        ' The monitor routine is called directly with this handler's own sender
                        ' and arguments, so each pass refreshes IMemory without waiting for the
                        ' timer.
                        tmrMonitor_Tick(sender, e)
                    Loop While IMemory(32) = BROADCAST And TickCount() - WaitStart < ADDRESS_WAIT_MS
                    ' Leaving the loop with IMemory(32) still at BROADCAST can only mean the
                    ' ADDRESS_WAIT_MS limit ran out.
                    If IMemory(32) = BROADCAST Then GoTo Error3
                ElseIf optAddress1.Checked Then
                    ' Same wait as the option above, but the address command carries BROADCAST
                    ' instead of 0.
                    SetDFOUT(16, ModuleAddress, CMD_SETADD, BROADCAST)
                    WaitFor(250)
                    IMemory(32) = BROADCAST
                    WaitStart = TickCount()
                    Do
                        WaitFor(250)
                        tmrMonitor_Tick(sender, e)
                    Loop While IMemory(32) = BROADCAST And TickCount() - WaitStart < ADDRESS_WAIT_MS
                    If IMemory(32) = BROADCAST Then GoTo Error3
                ElseIf optAddress2.Checked Then
                    ' Options 2 to 5 send one command and do not wait for the monitor. They reset
                    ' the address or restore defaults, either with BROADCAST or with the number
                    ' typed in txtBallastAdd1 or txtBallastAdd2.
                    SetDFOUT(16, ModuleAddress, CMD_RESETADD, BROADCAST)
                ElseIf optAddress3.Checked Then
                    SetDFOUT(16, ModuleAddress, CMD_RESETADD, Val(txtBallastAdd1.Text))
                ElseIf optAddress4.Checked Then
                    SetDFOUT(16, ModuleAddress, CMD_RESTOREDEFAULT, BROADCAST)
                ElseIf optAddress5.Checked Then
                    SetDFOUT(16, ModuleAddress, CMD_RESTOREDEFAULT, Val(txtBallastAdd2.Text))
                End If
            Case 1 'Mapping
                ' Old-address boxes go back to WhiteSmoke and new-address boxes to White. This
                ' clears any red marks left by an earlier Testing run before new ones are set
                ' below.
                For Each obj As Object In tpgMapping.Controls
                    If TypeOf obj Is TextBox Then
                        If LeftStr(CType(obj, TextBox).Name, 9) = "txtOldAdd" Then
                            CType(obj, TextBox).BackColor = Color.WhiteSmoke
                        ElseIf LeftStr(CType(obj, TextBox).Name, 9) = "txtNewAdd" Then
                            CType(obj, TextBox).BackColor = Color.White
                        End If
                    End If
                Next
                ' Add first counts the checked boxes and is later reused as the loop variable of
                ' the first sending pass. Index and ValidAdd fill NewAdd and OldAdd independently.
                Dim Add, Index, Mask, ValidAdd, x, y As Integer
                Dim NewAdd(), OldAdd() As Integer
                For Each obj As Object In tpgMapping.Controls
                    ' Every CheckBox on the page is counted, whatever its Tag.
                    If TypeOf obj Is CheckBox Then
                        If CType(obj, CheckBox).Checked Then
                            Add += 1
                        End If
                    End If
                Next
                ' Add becomes the last array index, so three checked boxes give indexes 0 to 2.
                ' With none checked, Add is -1, both arrays are empty and the duplicate loops
                ' below run zero times.
                Add = Add - 1
                ReDim NewAdd(0 To Add)
                ReDim OldAdd(0 To Add)
                ValidAdd = 0
                Index = 0
                Mask = 0
                ' Tags are visited in order from 0 to 63, so the arrays list checked rows in
                ' ascending Tag order, whatever the order of the Controls collection. Mask always
                ' equals y here.
                For y = 0 To 63
                    For Each obj As Object In tpgMapping.Controls
                        If TypeOf obj Is CheckBox Then
                            If CInt(CType(obj, CheckBox).Tag) = Mask Then
                                If CType(obj, CheckBox).Checked Then
                                    For Each objx As Object In tpgMapping.Controls
                                        If TypeOf objx Is TextBox Then
                                            If LeftStr(CType(objx, TextBox).Name, 9) = "txtNewAdd" Then
                                                If CInt(CType(objx, TextBox).Tag) = Mask Then
                                                    ' Text that Val cannot read as a number gives 0,
                                                    ' while an entry above 255 makes CByte raise.
                                                    NewAdd(Index) = CByte(Val(CType(objx, TextBox).Text))
                                                    Index += 1
                                                End If
                                            End If
                                            If LeftStr(CType(objx, TextBox).Name, 9) = "txtOldAdd" Then
                                                If CInt(CType(objx, TextBox).Tag) = Mask Then
                                                    OldAdd(ValidAdd) = CByte(Val(CType(objx, TextBox).Text))
                                                    ValidAdd += 1
                                                End If
                                            End If
                                        End If
                                    Next
                                End If
                            End If
                        End If
                    Next
                    Mask += 1
                Next
                'Check for duplicate New Address
                For x = 0 To Add
                    For y = 0 To Add
                        ' Every pair is compared in both orders. The first equal pair ends the
                        ' branch before any command is sent; for example, NewAdd holding 5, 7, 5
                        ' stops at x 0, y 2 with DupAdd set to 5.
                        If NewAdd(x) = NewAdd(y) Then
                            If x <> y Then
                                DupAdd = NewAdd(x)
                                GoTo Error4
                            End If
                        End If
                    Next
                Next


                'Remove old Addresses
                For Add = 0 To 31
                    ' First pass, Tags 0 to 31 only. For each checked row with Tag t, CMD_BYTE1
                    ' carries 33 + t and then CMD_BYTE2 carries t + 1, so Tag 4 sends 37 and then
                    ' 5. Checked rows with Tags 32 to 63 get nothing here.
                    For Each obj As Object In tpgMapping.Controls
                        If TypeOf obj Is CheckBox Then
                            If CInt(CType(obj, CheckBox).Tag) = Add Then
                                If CType(obj, CheckBox).Checked Then
                                    If Not SetDFOUT(16, ModuleAddress, CMD_BYTE1, 32 + Add + 1) Then
                                        ' In Testing mode a failed send does not stop the run.
                                        ' Every txtOldAdd box on the page turns red and the loop
                                        ' goes on. Outside Testing the branch ends at Error3.
                                        If Testing Then


                                            For Each objx As Object In tpgMapping.Controls
                                                If TypeOf objx Is TextBox Then
                                                    If LeftStr(CType(objx, TextBox).Name, 9) = "txtOldAdd" Then
                                                        CType(objx, TextBox).BackColor = Color.Red
                                                    End If
                                                End If
                                            Next

                                        Else
                                            GoTo Error3
                                        End If
                                    Else
                                        WaitFor(250)
                                        ' CMD_BYTE2 is only sent after CMD_BYTE1 succeeded, and
                                        ' 250 ms later.
                                        If Not SetDFOUT(16, ModuleAddress, CMD_BYTE2, Add + 1) Then
                                            If Testing Then
                                                For Each objx As Object In tpgMapping.Controls
                                                    If TypeOf objx Is TextBox Then
                                                        If LeftStr(CType(objx, TextBox).Name, 9) = "txtOldAdd" Then
                                                            CType(objx, TextBox).BackColor = Color.Red
                                                        End If
                                                    End If
                                                Next
                                            Else
                                                GoTo Error3
                                            End If
                                        End If
                                    End If
                                    ' A 250 ms pause follows each checked row, whether or not its
                                    ' sends succeeded.
                                    WaitFor(250)
                                End If
                            End If
                        End If
                    Next
                Next
                'Remove New Addresses and delete listed addresses
                For x = 0 To 31
                    ' Second pass over Tags 0 to 31. Each checked row that has a txtOldAdd box
                    ' with its Tag is processed once.
                    For Each obj As Object In tpgMapping.Controls
                        If TypeOf obj Is CheckBox Then
                            If CInt(CType(obj, CheckBox).Tag) = x Then
                                If CType(obj, CheckBox).Checked Then
                                    For Each objx As Object In tpgMapping.Controls
                                        If TypeOf objx Is TextBox Then
                                            If LeftStr(CType(objx, TextBox).Name, 9) = "txtOldAdd" Then
                                                If CInt(CType(objx, TextBox).Tag) = x Then
                                                    ' Despite its name, OldAddress receives the text of
                                                    ' this row's txtNewAdd box.
                                                    Dim OldAddress As String = ""
                                                    For Each objy As Object In tpgMapping.Controls
                                                        If TypeOf objy Is TextBox Then
                                                            If LeftStr(CType(objy, TextBox).Name, 9) = "txtNewAdd" Then
                                                                If CInt(CType(objy, TextBox).Tag) = x Then
                                                                    OldAddress = CType(objy, TextBox).Text
                                                                End If
                                                            End If
                                                        End If
                                                    Next
                                                    ' t becomes the txtOldAdd box whose Tag is one less
                                                    ' than the new value, so a value of 10 selects Tag
                                                    ' 9. t stays Nothing when no such box exists.
                                                    Dim t As TextBox = Nothing
                                                    For Each objy As Object In tpgMapping.Controls
                                                        If TypeOf objy Is TextBox Then
                                                            If LeftStr(CType(objy, TextBox).Name, 9) = "txtOldAdd" Then
                                                                If CInt(CType(objy, TextBox).Tag) = Val(OldAddress) - 1 Then
                                                                    t = CType(objy, TextBox)
                                                                End If
                                                            End If
                                                        End If
                                                    Next
                                                    ' The pair is sent unless that box was painted red
                                                    ' by a failed first-pass send. If it is red, this
                                                    ' row's txtNewAdd box is marked red instead and
                                                    ' nothing is sent.
                                                    If t Is Nothing OrElse Not t.BackColor = Color.Red Then


                                                        ' CMD_BYTE1 carries the new value, and CMD_BYTE2
                                                        ' carries 33 + x, the number the first pass sent as
                                                        ' CMD_BYTE1 for the same row. Tag 2 with a new value
                                                        ' of 10 sends 10 and then 35.
                                                        If Not SetDFOUT(16, ModuleAddress, CMD_BYTE1, Val(OldAddress)) Then
                                                            ' A failure in Testing mode marks only this row's
                                                            ' txtNewAdd red; outside Testing the branch ends at
                                                            ' Error3.
                                                            If Testing Then
                                                                For Each objy As Object In tpgMapping.Controls
                                                                    If TypeOf objy Is TextBox Then
                                                                        If LeftStr(CType(objy, TextBox).Name, 9) = "txtNewAdd" Then
                                                                            If CInt(CType(objy, TextBox).Tag) = x Then
                                                                                CType(objy, TextBox).BackColor = Color.Red
                                                                            End If
                                                                        End If
                                                                    End If
                                                                Next
                                                            Else
                                                                GoTo Error3
                                                            End If
                                                        Else
                                                            WaitFor(250)
                                                            If Not SetDFOUT(16, ModuleAddress, CMD_BYTE2, 32 + x + 1) Then
                                                                If Testing Then
                                                                    For Each objy As Object In tpgMapping.Controls
                                                                        If TypeOf objy Is TextBox Then
                                                                            If LeftStr(CType(objy, TextBox).Name, 9) = "txtNewAdd" Then
                                                                                If CInt(CType(objy, TextBox).Tag) = x Then
                                                                                    CType(objy, TextBox).BackColor = Color.Red
                                                                                End If
                                                                            End If
                                                                        End If
                                                                    Next
                                                                Else
                                                                    GoTo Error3
                                                                End If
                                                            End If
                                                        End If
                                                        ' A 250 ms pause follows each row that was sent,
                                                        ' whether or not it succeeded.
                                                        WaitFor(250)

                                                    Else
                                                        For Each objy As Object In tpgMapping.Controls
                                                            If TypeOf objy Is TextBox Then
                                                                If LeftStr(CType(objy, TextBox).Name, 9) = "txtNewAdd" Then
                                                                    If CInt(CType(objy, TextBox).Tag) = x Then
                                                                        CType(objy, TextBox).BackColor = Color.Red
                                                                    End If
                                                                End If
                                                            End If
                                                        Next
                                                    End If
                                                End If
                                            End If
                                        End If
                                    Next
                                End If
                            End If
                        End If
                    Next
                Next
                'Check for Mapping32
                If CType(chkMap32, CheckBox).Checked = True Then
                    ' Row 32 is handled apart from the Tag loops. Its new value goes as CMD_BYTE1
                    ' and its old value as CMD_BYTE2, and neither result is checked.
                    SetDFOUT(16, ModuleAddress, CMD_BYTE1, Val(txtNewAdd32.Text))
                    WaitFor(250)
                    SetDFOUT(16, ModuleAddress, CMD_BYTE2, Val(txtOldAdd32.Text))
                    WaitFor(250)
                End If
            Case 2 'Grouping Save
                ' Each of the 16 group numbers is sent with CMD_SAVEGROUP and followed by
                ' CMD_RESETGROUP with BROADCAST, before any membership is sent.
                For q As Integer = 1 To 16
                    If Not SetDFOUT(16, ModuleAddress, CMD_SAVEGROUP, q) Then GoTo Error5
                    WaitFor(250)

                    If Not SetDFOUT(16, ModuleAddress, CMD_RESETGROUP, BROADCAST) Then GoTo Error5
                    WaitFor(250)
                Next
                For x As Integer = 1 To 16
                    For y As Integer = 1 To 32
                        ' Grid row x - 1 gives the number for CMD_SAVEGROUP and column y - 1 the
                        ' number for CMD_SETGROUP; a cell in column 4, row 2 sends 3 and then 5.
                        ' The cell Value is compared with Is, by reference, against the ""
                        ' literal.
                        If Not dgvGroup.Item(y - 1, x - 1).Value Is "" Then
                            If Not SetDFOUT(16, ModuleAddress, CMD_SAVEGROUP, x) Then GoTo Error5
                            WaitFor(250)
                            If Not SetDFOUT(16, ModuleAddress, CMD_SETGROUP, y) Then GoTo Error5
                            WaitFor(250)
                        End If
                    Next
                Next
            Case 4 'Send EEPROM Data
                ' If FillEEPROM(True) returns False, the branch ends quietly at Fine with nothing
                ' sent to the module.
                If FillEEPROM(True) = False Then GoTo Fine
                ' Address 15 is written 0 before the block and 165 after it. The 165 is only
                ' written after every byte in between succeeded.
                If Not ProgramDFOUTEEPROM(ModuleAddress, 15, 0, lblStatus) Then
                    GoTo Error11
                End If
                ' 58 groups of three bytes cover addresses 16 to 189 (x = 57 gives 187, 188 and
                ' 189). Each byte is taken from the same index of DFDALIEEPROM.
                For x As Integer = 0 To 57
                    ' The status shows LMsg(46), then the module number and the EEPROM address
                    ' being written.
                    lblStatus.Text = LMsg(46) & Format(ModuleAddress, "") & " - " & Format(16 + 3 * x + 0, "")
                    If Not ProgramDFOUTEEPROM(ModuleAddress, 16 + 3 * x + 0, DFDALIEEPROM(16 + 3 * x + 0), lblStatus) Then
                        GoTo Error11
                    End If
                    lblStatus.Text = LMsg(46) & Format(ModuleAddress, "") & " - " & Format(16 + 3 * x + 1, "")
                    If Not ProgramDFOUTEEPROM(ModuleAddress, 16 + 3 * x + 1, DFDALIEEPROM(16 + 3 * x + 1), lblStatus) Then
                        GoTo Error11
                    End If
                    lblStatus.Text = LMsg(46) & Format(ModuleAddress, "") & " - " & Format(16 + 3 * x + 2, "")
                    If Not ProgramDFOUTEEPROM(ModuleAddress, 16 + 3 * x + 2, DFDALIEEPROM(16 + 3 * x + 2), lblStatus) Then
                        GoTo Error11
                    End If
                Next
                If Not ProgramDFOUTEEPROM(ModuleAddress, 15, 165, lblStatus) Then
                    GoTo Error11
                End If
                lblStatus.Text = LMsg(2)
            Case 5 'Read EEPROM Data
                ' The read covers the same 16 to 189 range, and each byte is taken from RxData(3)
                ' of the reply. A failed read jumps to Error11 with DFDALIEEPROM only partly
                ' overwritten and UpdateTable not called.
                For x As Integer = 0 To 57
                    lblStatus.Text = LMsg(41) & Format(ModuleAddress, "") & " - " & Format(16 + 3 * x + 0, "")
                    If Not ReadDFOUTEEPROM(ModuleAddress, 16 + 3 * x + 0, lblStatus) Then
                        GoTo Error11
                    Else
                        DFDALIEEPROM(16 + 3 * x + 0) = DXPDriver.clsDriver.RxData(3)
                    End If
                    lblStatus.Text = LMsg(41) & Format(ModuleAddress, "") & " - " & Format(16 + 3 * x + 1, "")
                    If Not ReadDFOUTEEPROM(ModuleAddress, 16 + 3 * x + 1, lblStatus) Then
                        GoTo Error11
                    Else
                        DFDALIEEPROM(16 + 3 * x + 1) = DXPDriver.clsDriver.RxData(3)
                    End If
                    lblStatus.Text = LMsg(41) & Format(ModuleAddress, "") & " - " & Format(16 + 3 * x + 2, "")
                    If Not ReadDFOUTEEPROM(ModuleAddress, 16 + 3 * x + 2, lblStatus) Then
                        GoTo Error11
                    Else
                        DFDALIEEPROM(16 + 3 * x + 2) = DXPDriver.clsDriver.RxData(3)
                    End If
                Next
                ' The table is rebuilt from DFDALIEEPROM only after the whole range has been read.
                UpdateTable(True)
                lblStatus.Text = LMsg(4)
            Case 6 'Send EEPROM Data - Scenes
                ' FillEEPROM(False) prepares the scene bytes. A False result ends quietly at Fine
                ' before address 15 is touched.
                If FillEEPROM(False) = False Then GoTo Fine
                If Not ProgramDFOUTEEPROM(ModuleAddress, 15, 0, lblStatus) Then
                    GoTo Error12
                End If
                ' Eight groups of eight bytes cover addresses 192 to 255 (192 + 8 * 7 + 7), with
                ' the same 0 and 165 writes to address 15 around them.
                For x As Integer = 0 To 7
                    lblStatus.Text = LMsg(46) & Format(ModuleAddress, "") & " - " & Format(192 + 8 * x + 0, "")
                    If Not ProgramDFOUTEEPROM(ModuleAddress, 192 + 8 * x + 0, DFDALIEEPROM(192 + 8 * x + 0), lblStatus) Then
                        GoTo Error12
                    End If
                    lblStatus.Text = LMsg(46) & Format(ModuleAddress, "") & " - " & Format(192 + 8 * x + 1, "")
                    If Not ProgramDFOUTEEPROM(ModuleAddress, 192 + 8 * x + 1, DFDALIEEPROM(192 + 8 * x + 1), lblStatus) Then
                        GoTo Error12
                    End If
                    lblStatus.Text = LMsg(46) & Format(ModuleAddress, "") & " - " & Format(192 + 8 * x + 2, "")
                    If Not ProgramDFOUTEEPROM(ModuleAddress, 192 + 8 * x + 2, DFDALIEEPROM(192 + 8 * x + 2), lblStatus) Then
                        GoTo Error12
                    End If
                    lblStatus.Text = LMsg(46) & Format(ModuleAddress, "") & " - " & Format(192 + 8 * x + 3, "")
                    If Not ProgramDFOUTEEPROM(ModuleAddress, 192 + 8 * x + 3, DFDALIEEPROM(192 + 8 * x + 3), lblStatus) Then
                        GoTo Error12
                    End If
                    lblStatus.Text = LMsg(46) & Format(ModuleAddress, "") & " - " & Format(192 + 8 * x + 4, "")
                    If Not ProgramDFOUTEEPROM(ModuleAddress, 192 + 8 * x + 4, DFDALIEEPROM(192 + 8 * x + 4), lblStatus) Then
                        GoTo Error12
                    End If
                    lblStatus.Text = LMsg(46) & Format(ModuleAddress, "") & " - " & Format(192 + 8 * x + 5, "")
                    If Not ProgramDFOUTEEPROM(ModuleAddress, 192 + 8 * x + 5, DFDALIEEPROM(192 + 8 * x + 5), lblStatus) Then
                        GoTo Error12
                    End If
                    lblStatus.Text = LMsg(46) & Format(ModuleAddress, "") & " - " & Format(192 + 8 * x + 6, "")
                    If Not ProgramDFOUTEEPROM(ModuleAddress, 192 + 8 * x + 6, DFDALIEEPROM(192 + 8 * x + 6), lblStatus) Then
                        GoTo Error12
                    End If
                    lblStatus.Text = LMsg(46) & Format(ModuleAddress, "") & " - " & Format(192 + 8 * x + 7, "")
                    If Not ProgramDFOUTEEPROM(ModuleAddress, 192 + 8 * x + 7, DFDALIEEPROM(192 + 8 * x + 7), lblStatus) Then
                        GoTo Error12
                    End If
                Next
                If Not ProgramDFOUTEEPROM(ModuleAddress, 15, 165, lblStatus) Then
                    GoTo Error12
                End If
                ' A failed reset shows the scene error and then falls back through Fine and
                ' Unlock.
                If Not ResetDFOUT(ModuleAddress, lblStatus) Then GoTo Error12
                ' Success is reported only after the final address-15 write and ResetDFOUT both
                ' succeeded.
                lblStatus.Text = LMsg(2)
            Case 7 'Read EEPROM Data - Scenes
                ' The two loops read the same 192 to 255 range one address at a time, storing each
                ' reply's RxData(3).
                For x As Integer = 0 To 7
                    For y As Integer = 0 To 7
                        lblStatus.Text = LMsg(41) & Format(ModuleAddress, "") & " - " & Format(192 + 8 * x + y, "")
                        If Not ReadDFOUTEEPROM(ModuleAddress, 192 + 8 * x + y, lblStatus) Then
                            GoTo Error12
                        Else
                            DFDALIEEPROM(192 + 8 * x + y) = DXPDriver.clsDriver.RxData(3)
                        End If
                    Next
                Next
                ' The scene table is redrawn only when every read succeeded.
                UpdateTable(False)
                lblStatus.Text = LMsg(4)
        End Select
' Completed cases fall through to here, and every error label jumps here. Whatever status text a
' case set is cleared here.
Fine:
        dgvGroup.UseWaitCursor = False
        Me.Cursor = Cursors.Default
        lblStatus.Text = ""
' Unlock is reached by falling through from Fine and gives the driver lock back to the owner saved
' in Bloqueo.
Unlock:
        DXPDriver.clsDriver.Locked = Bloqueo
        ' Exit Sub keeps the normal path from running into the error labels below.
        Exit Sub
' Error3 handles an address wait that timed out and a failed mapping send outside Testing mode.
Error3:
        MsgBox(LMsg(86), MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, Me.Text)
        GoTo Fine
' Error5 handles any failed group command, leaving the groups already sent in place.
Error5:
        MsgBox(LMsg(87), MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, Me.Text)
        GoTo Fine
' Error11 handles failures in the main EEPROM block, for both writing and reading.
Error11:
        MsgBox(LMsg(91), MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, Me.Text)
        GoTo Fine
' Error12 handles failures in the scene block, including the final ResetDFOUT.
Error12:
        MsgBox(LMsg(117), MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, Me.Text)
        GoTo Fine
Error4:
        ' The message joins "Ballast ", the repeated new value and LMsg(192).
        MsgBox("Ballast " & DupAdd & LMsg(192), MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, Me.Text)
        GoTo Fine
    End Sub

End Class
