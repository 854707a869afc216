' Runs the jobs behind the ten send buttons of this configuration form: the clicked button's Tag
' picks one job that either writes settings to a module or reads them back, and all jobs share one
' path of checks and exits. Before any job, the driver port must be open, the user must confirm,
' pending receive data is waited out, the driver is locked to this form, and the module at txtAdd
' must pass ReadID. Write jobs turn module polling off with CMD_POLLOFF, send their commands with
' WaitFor(250) pauses between them, and turn polling on again. Read jobs copy each reply byte from
' clsDriver.RxData(3) into the DFDALI64EEPROM or DFDALI64XEEPROM buffer and then refresh the form
' from that buffer. Each later failure jumps to a labelled block that shows a message, and every
' path after the lock ends by clearing clsDriver.Locked at Ko4.
Imports DXPDriver

Partial Public Class frmDFDALI64Cfg
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All ten buttons share this handler. CInt of the clicked button's Tag chooses the Select Case
    ''' branch, so a button whose Tag is outside 0 to 9 runs only the checks and ReadID.
    ''' </summary>
    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend9.Click, btnSend8.Click, btnSend7.Click, btnSend6.Click, btnSend5.Click, btnSend4.Click, btnSend3.Click, btnSend2.Click, btnSend1.Click, btnSend0.Click
        ' If the port is closed, the driver dialog is shown once. If the port is still closed
        ' after that dialog, the click is dropped without a message.
        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If

        Dim Response As Integer
        Dim Ballast As Integer
        Dim WaitStart As Integer
        ' Only a Yes answer continues. Any other answer returns before anything is sent or locked.
        Response = MsgBox(LMsg(85), MsgBoxStyle.SystemModal + MsgBoxStyle.Question + MsgBoxStyle.YesNo, Me.Text)
        If Response <> vbYes Then Exit Sub
        lblStatus.Text = ""
        clsDriver.WaitPendingRx()

        ' From here on, every exit must pass through Ko4, which sets Locked back to Nothing.
        ' Leaving by any other route would keep the driver locked to this form.
        clsDriver.Locked = Me.Handle
        ' MaxRetry is reset to the driver's default on each click.
        MaxRetry = clsDriver.SetRetry() ' set default value of MAXRETRY
        ' Val reads the leading number of txtAdd, so blank or non-numeric text gives module
        ' address 0.
        ModuleAddress = Val(txtAdd.Text)
        ' On failure only the lock is released. The wait cursor has not been set yet, so Ko2 is
        ' skipped.
        If Not ReadID(ModuleAddress, 111, 179, lblStatus) Then GoTo Ko4

        Me.Cursor = Cursors.WaitCursor
        dgvGroup.UseWaitCursor = True
        lblStatus.Text = LMsg(182)

        Select Case CInt(CType(sender, Button).Tag)
            ' Sends one addressing command to the ballasts. The address in txtBallastAdd0 is
            ' stored first, then the checked option sends its command. The two set-address options
            ' wait for the monitor to report a reply and go to Ko5 if none comes.
            Case 0
                ' Set basic address conters -------------------------------------------------
                Call SetDFOUT(16, ModuleAddress, 0, CMD_POLLOFF)
                WaitFor(250)
                ' The value sent with CMD_SAVEADD is paired with the option command that follows
                ' it. Case 1 uses the same two-step pattern with CMD_RESETADD and CMD_SETADD.
                Call SetDFOUT(16, ModuleAddress, CMD_SAVEADD, Val(txtBallastAdd0.Text))
                ' At most one option branch runs. With no option checked, only the save and the
                ' two polling commands are sent.
                If optAddress0.Checked = True Then
                    ' Case 0 : SET ADD 0, BROADCAST
                    Call SetDFOUT(16, ModuleAddress, CMD_SETADD, 0)
                    WaitFor(250)
                    IMemory(17) = BROADCAST
                    ' IMemory(17) was preset to BROADCAST, so this waits until a monitor tick
                    ' stores another value. A monitor still at BROADCAST after ADDRESS_WAIT_MS
                    ' ends the wait at Ko5. Each wait below does the same.
                    WaitStart = TickCount()
                    Do
                        WaitFor(250)
                        Call tmrMonitor_Tick(sender, e)
                    Loop While IMemory(17) = BROADCAST And TickCount() - WaitStart < ADDRESS_WAIT_MS
                    If IMemory(17) = BROADCAST Then GoTo Ko5
                ElseIf optAddress1.Checked = True Then
                    ' Case 1 : SET ADD BROADCAST, BROADCAST
                    Call SetDFOUT(16, ModuleAddress, CMD_SETADD, BROADCAST)
                    WaitFor(250)
                    IMemory(17) = BROADCAST
                    WaitStart = TickCount()
                    Do
                        WaitFor(250)
                        Call tmrMonitor_Tick(sender, e)
                    Loop While IMemory(17) = BROADCAST And TickCount() - WaitStart < ADDRESS_WAIT_MS
                    If IMemory(17) = BROADCAST Then GoTo Ko5
                ElseIf optAddress2.Checked = True Then
                    ' Case 2 : RESET ADD, BROADCAST
                    Call SetDFOUT(16, ModuleAddress, CMD_RESETADD, BROADCAST)
                ElseIf optAddress3.Checked = True Then
                    ' Unlike optAddress2, the second field here is the address from txtBallastAdd1
                    ' rather than BROADCAST.
                    Call SetDFOUT(16, ModuleAddress, CMD_RESETADD, Val(txtBallastAdd1.Text))
                ElseIf optAddress4.Checked = True Then
                    ' Case 4 : RESTORE DEFAULT, xx
                    Call SetDFOUT(16, ModuleAddress, CMD_RESTOREDEFAULT, BROADCAST)
                ElseIf optAddress5.Checked = True Then
                    ' Case 5 : RESTORE DEFAULT, xx
                    Call SetDFOUT(16, ModuleAddress, CMD_RESTOREDEFAULT, Val(txtBallastAdd2.Text))
                End If
                ' Polling goes back on for every option. A jump to Ko5 skips this line, but Ko5
                ' sends the same command.
                Call SetDFOUT(16, ModuleAddress, 0, CMD_POLLON)

                WaitFor(250)

            ' Remaps ballast addresses from the Mapping tab. Each checked row gives an old and a
            ' new address, and ballasts are moved one at a time, with the address STORE_DTR_SCENE
            ' used as a free slot. This lets two ballasts trade addresses without ever sharing
            ' one.
            Case 1
                Dim iTmp As Integer
                Dim iBackup As Integer
                Dim idx As Integer
                Dim i As Integer
                Dim OutMap As Integer
                Dim OutMapNo As Integer
                Dim Ballast64 As Integer
                Dim OldAdd(), NewAdd() As Integer

                ' Counts the checked boxes on the tab to size the two address arrays.
                OutMapNo = 0
                For Each obj In tpgMapping.Controls()
                    If TypeOf obj Is CheckBox Then
                        If CType(obj, CheckBox).Checked Then
                            OutMapNo += 1
                        End If
                    End If
                Next obj

                ' The count becomes the upper bound. With three checked rows, OutMapNo is 2 and
                ' both arrays get indexes 0 to 2. With none checked it is -1, and every later loop
                ' over 0 To OutMapNo runs zero times.
                OutMapNo -= 1
                ReDim OldAdd(OutMapNo), NewAdd(OutMapNo)
                ' Ballast and Ballast64 count the filled OldAdd and NewAdd slots here. Later they
                ' are reused to hold array indexes.
                Ballast = 0
                Ballast64 = 0
                ' Rows are gathered in ascending Tag order, 0 to 63. OldAdd(k) and NewAdd(k)
                ' therefore describe the same checked row as long as each checked row has both of
                ' its text boxes.
                For idx = 0 To 63
                    For Each obj In tpgMapping.Controls()
                        If TypeOf obj Is CheckBox Then
                            If CInt(CType(obj, CheckBox).Tag) = idx Then
                                If CType(obj, CheckBox).Checked Then
                                    For Each objt In tpgMapping.Controls()
                                        If TypeOf objt Is TextBox Then
                                            ' A text box is matched by the first nine characters
                                            ' of its name and by a Tag equal to the row index.
                                            If LeftStr(CType(objt, TextBox).Name, 9) = "txtNewAdd" Then
                                                If CInt(CType(objt, TextBox).Tag) = idx Then
                                                    ' Val turns blank or non-numeric text into 0. Values
                                                    ' that CByte cannot hold (outside 0..255) go to Ko3.
                                                    If Math.Round(Val(CType(objt, TextBox).Text)) < 0 Or Math.Round(Val(CType(objt, TextBox).Text)) > 255 Then GoTo Ko3
                                                    NewAdd(Ballast64) = CByte(Val(CType(objt, TextBox).Text))
                                                    Ballast64 += 1
                                                End If
                                            End If
                                            If LeftStr(CType(objt, TextBox).Name, 9) = "txtOldAdd" Then
                                                If CInt(CType(objt, TextBox).Tag) = idx Then
                                                    If Math.Round(Val(CType(objt, TextBox).Text)) < 0 Or Math.Round(Val(CType(objt, TextBox).Text)) > 255 Then GoTo Ko3
                                                    ' Old addresses get the same 0 to 255 check. An
                                                    ' out-of-range box stops the job before any command
                                                    ' is sent.
                                                    OldAdd(Ballast) = CByte(Val(CType(objt, TextBox).Text))
                                                    Ballast += 1
                                                End If
                                            End If
                                        End If
                                    Next objt
                                End If
                            End If
                        End If
                    Next obj
                Next idx

                ' Check for ballast duplicates
                For idx = 0 To OutMapNo
                    For j = 0 To OutMapNo
                        If NewAdd(idx) = NewAdd(j) And idx <> j Then
                            Ballast = NewAdd(idx)
                            ' The duplicate check runs before CMD_POLLOFF, so Ko1a has no polling
                            ' to restore. Ballast is reused here to carry the repeated new address
                            ' into the message.
                            GoTo Ko1a
                        End If
                    Next j
                Next idx

                ' Check for any store DTR command
                ' DTR0 = 129 : Store DTR as Fade Time
                iTmp = 0
                ' iTmp works as two flags. It gets 1 when some old address equals STORE_DTR_SCENE
                ' and 2 when some new address does, so 3 means both. Exit For records one hit per
                ' list.
                For idx = 0 To OutMapNo
                    If OldAdd(idx) = STORE_DTR_SCENE Then
                        iTmp = 1
                        Exit For
                    End If
                Next idx

                For idx = 0 To OutMapNo
                    If NewAdd(idx) = STORE_DTR_SCENE Then
                        iTmp = iTmp + 2
                        Exit For
                    End If
                Next idx

                ' Set ballast's address from 0
                Call SetDFOUT(16, ModuleAddress, 0, CMD_POLLOFF)
                WaitFor(250)

                ' These Console lines print OldAdd after each step as a trace of the moves. They
                ' do not change the commands sent.
                Console.Write("       ")
                For idx = 0 To OutMapNo
                    Console.Write(" {0}", OldAdd(idx))
                Next idx
                Console.WriteLine("")

                ' Before any swap, the ballast at STORE_DTR_SCENE is moved off that address so it
                ' is free as the scratch slot. The trace labels this as a move to 0.
                Select Case iTmp

                    Case 0 ' NO STORE DTR
                        ' I0_64 --> 0 ------
                        Console.WriteLine("I0: 64 --> 0")
                        ' Even when no mapped row uses STORE_DTR_SCENE, that slot is cleared with
                        ' CMD_SAVEADD 1 and CMD_RESETADD. Case 0 of the second Select gives the
                        ' ballast back its address with CMD_SETADD.
                        Call SetDFOUT(16, ModuleAddress, CMD_SAVEADD, Val(1))
                        Call SetDFOUT(16, ModuleAddress, CMD_RESETADD, Val(STORE_DTR_SCENE))

                    Case 1 ' STORE DTR TO OLDADD 
                        ' I1_64 --> 0 ------
                        For idx = 0 To OutMapNo
                            ' The row whose old address is STORE_DTR_SCENE gets OldAdd 0, which
                            ' marks it as parked. The swap loop skips rows with OldAdd 0, and
                            ' Ballast keeps the row's index so the second Select can give it
                            ' NewAdd(Ballast).
                            If OldAdd(idx) = STORE_DTR_SCENE Then
                                Console.WriteLine("I1: {0} --> 0", OldAdd(idx))
                                Call SetDFOUT(16, ModuleAddress, CMD_SAVEADD, Val(1))
                                Call SetDFOUT(16, ModuleAddress, CMD_RESETADD, Val(STORE_DTR_SCENE))
                                OldAdd(idx) = 0
                                Ballast = idx

                                ' DEBUG MODULE. Display
                                Console.Write("       ")
                                For i = 0 To OutMapNo
                                    Console.Write(" {0}", OldAdd(i))
                                Next i
                                Console.WriteLine("")

                                Exit For
                            End If
                        Next idx

                    ' A row that must end at STORE_DTR_SCENE is not moved now, because that slot
                    ' is needed during the swaps. Ballast64 keeps its index for the final step.
                    Case 2 ' STORE DTR TO NEWADD 
                        For idx = 0 To OutMapNo
                            If NewAdd(idx) = STORE_DTR_SCENE Then
                                Ballast64 = idx
                                Exit For
                            End If
                        Next idx

                    ' Both earlier steps apply here. The old holder of STORE_DTR_SCENE is parked
                    ' and indexed in Ballast, and the row bound for it is indexed in Ballast64.
                    Case 3 ' STORE DTR TO OLDADD AND NEWADD
                        ' I1_64 --> 0 ------
                        For idx = 0 To OutMapNo
                            If OldAdd(idx) = STORE_DTR_SCENE Then
                                Console.WriteLine("I3: {0} --> 0", OldAdd(idx))
                                Call SetDFOUT(16, ModuleAddress, CMD_SAVEADD, Val(1))
                                Call SetDFOUT(16, ModuleAddress, CMD_RESETADD, Val(STORE_DTR_SCENE))
                                OldAdd(idx) = 0
                                Ballast = idx
                                Console.Write("       ")
                                ' DEBUG MODULE
                                For i = 0 To OutMapNo
                                    Console.Write(" {0}", OldAdd(i))
                                Next i
                                Console.WriteLine("")

                                Exit For
                            End If
                        Next idx

                        For idx = 0 To OutMapNo
                            If NewAdd(idx) = STORE_DTR_SCENE Then
                                Ballast64 = idx
                                Exit For
                            End If
                        Next idx
                End Select

                ' When a row's new address is still held by another mapped row i, the two rows
                ' trade places in three moves through STORE_DTR_SCENE: i goes to the slot, idx
                ' goes to its new address, then i goes to idx's old address, saved in iBackup. For
                ' example, with OldAdd {3,5} and NewAdd {5,3}, row 0 finds i = 1. Address 5 goes
                ' to the slot, 3 goes to 5, and the slot goes to 3, leaving OldAdd {5,3}. Row 1
                ' then needs no move.
                For idx = 0 To OutMapNo
                    For i = 0 To OutMapNo
                        ' Rows headed for STORE_DTR_SCENE and parked rows (OldAdd 0) are left for
                        ' the second Select.
                        If OldAdd(i) = NewAdd(idx) And i <> idx And NewAdd(idx) <> STORE_DTR_SCENE And OldAdd(idx) <> 0 Then
                            ' Backup Ballast number at NewAdd
                            iBackup = OldAdd(idx)
                            Console.WriteLine("1: {0}---> 64", OldAdd(i))

                            ' SET DT
                            Call SetDFOUT(16, ModuleAddress, CMD_BYTE1, Val(STORE_DTR_SCENE))
                            WaitFor(250)
                            ' SAVE DT TO ADDRESS(I)
                            Call SetDFOUT(16, ModuleAddress, CMD_BYTE2, Val(OldAdd(i)))
                            OldAdd(i) = STORE_DTR_SCENE

                            Console.Write("       ")
                            For ii = 0 To OutMapNo
                                Console.Write(" {0}", OldAdd(ii))
                            Next ii
                            Console.WriteLine("")

                            Console.WriteLine("2: {0} --> {1}", OldAdd(idx), NewAdd(idx))
                            ' SET DTR0
                            Call SetDFOUT(16, ModuleAddress, CMD_BYTE1, Val(NewAdd(idx)))
                            WaitFor(250)
                            ' SAVE DTR TO OLDADD(idx)
                            Call SetDFOUT(16, ModuleAddress, CMD_BYTE2, Val(OldAdd(idx)))
                            OldAdd(idx) = NewAdd(idx)

                            ' DEBUG MODULE
                            Console.Write("       ")
                            For ii = 0 To OutMapNo
                                Console.Write(" {0}", OldAdd(ii))
                            Next ii
                            Console.WriteLine("")

                            Console.WriteLine("3: {0} --> {1}", OldAdd(i), iBackup)
                            ' SET DTR0
                            Call SetDFOUT(16, ModuleAddress, CMD_BYTE1, Val(iBackup))
                            WaitFor(250)
                            ' SAVE DTR TO ADDRESS(I)
                            Call SetDFOUT(16, ModuleAddress, CMD_BYTE2, Val(OldAdd(i)))
                            OldAdd(i) = iBackup

                            ' DEBUG MODULE
                            Console.Write("       ")
                            For ii = 0 To OutMapNo
                                Console.Write(" {0}", OldAdd(ii))
                            Next ii
                            Console.WriteLine("")

                            ' Only the first conflicting row is handled for each idx. Exit For
                            ' leaves i below OutMapNo + 1, so the direct move below is skipped.
                            Exit For
                        End If
                    Next i

                    ' If address has not changed
                    If i = OutMapNo + 1 Then
                        ' This runs only when i equals OutMapNo + 1, meaning the inner loop
                        ' finished without Exit For and no other row holds this target. The row
                        ' then moves directly if its address differs from its target.
                        If OldAdd(idx) <> NewAdd(idx) And NewAdd(idx) <> STORE_DTR_SCENE And OldAdd(idx) <> 0 Then
                            Console.WriteLine("4: {0} --> {1}", OldAdd(idx), NewAdd(idx))
                            ' SET DTR0
                            Call SetDFOUT(16, ModuleAddress, CMD_BYTE1, Val(NewAdd(idx)))
                            WaitFor(250)
                            ' SAVE DTR TO OLDADD(idx)
                            Call SetDFOUT(16, ModuleAddress, CMD_BYTE2, Val(OldAdd(idx)))
                            OldAdd(idx) = NewAdd(idx)

                            ' DEBUG MODULE
                            Console.Write("       ")
                            For ii = 0 To OutMapNo
                                Console.Write(" {0}", OldAdd(ii))
                            Next ii
                            Console.WriteLine("")

                        End If
                    End If
                Next idx

                ' The second pass finishes the moves around the scratch slot. Case 0 returns the
                ' ballast that was moved off STORE_DTR_SCENE. Case 1 gives the parked row its new
                ' address. Case 2 moves the row bound for STORE_DTR_SCENE into it. Case 3 does the
                ' Case 2 move first and then the Case 1 move.
                Select Case iTmp

                    Case 0 ' NO STORE DTR
                        Console.WriteLine("F0: 0 --> 64")
                        ' F0_64 0 --> 64 ------
                        Call SetDFOUT(16, ModuleAddress, CMD_SAVEADD, Val(STORE_DTR_SCENE))
                        Call SetDFOUT(16, ModuleAddress, CMD_SETADD, Val(BROADCAST))

                        WaitFor(250)
                        IMemory(17) = BROADCAST
                        WaitStart = TickCount()
                        Do
                            WaitFor(250)
                            Call tmrMonitor_Tick(sender, e)
                        Loop While IMemory(17) = BROADCAST And TickCount() - WaitStart < ADDRESS_WAIT_MS
                        If IMemory(17) = BROADCAST Then GoTo Ko5

                    Case 1 ' STORE DTR TO OLDADD 
                        ' Ballast here is the index of the parked row, set in the first Select.
                        Console.WriteLine("F1: 0 --> {0}", NewAdd(Ballast))
                        ' F1_64 --> 0 ------
                        Call SetDFOUT(16, ModuleAddress, CMD_SAVEADD, Val(NewAdd(Ballast)))
                        Call SetDFOUT(16, ModuleAddress, CMD_SETADD, Val(BROADCAST))

                        WaitFor(250)
                        IMemory(17) = BROADCAST
                        WaitStart = TickCount()
                        Do
                            WaitFor(250)
                            Call tmrMonitor_Tick(sender, e)
                        Loop While IMemory(17) = BROADCAST And TickCount() - WaitStart < ADDRESS_WAIT_MS
                        If IMemory(17) = BROADCAST Then GoTo Ko5

                        OldAdd(Ballast) = NewAdd(Ballast)
                        Console.Write("       ")
                        For i = 0 To OutMapNo
                            Console.Write(" {0}", OldAdd(i))
                        Next i
                        Console.WriteLine("")

                    Case 2 ' STORE DTR TO NEWADD 
                        ' I2_64_2 --> 0 ------
                        Console.WriteLine("F2: {0} --> 64", OldAdd(Ballast64))
                        ' Uses the same CMD_BYTE1/CMD_BYTE2 pair as the swap loop, with
                        ' STORE_DTR_SCENE as the destination.
                        Call SetDFOUT(16, ModuleAddress, CMD_BYTE1, Val(STORE_DTR_SCENE))
                        WaitFor(250)
                        Call SetDFOUT(16, ModuleAddress, CMD_BYTE2, Val(OldAdd(Ballast64)))
                        OldAdd(Ballast64) = STORE_DTR_SCENE
                        Console.Write("       ")
                        For i = 0 To OutMapNo
                            Console.Write(" {0}", OldAdd(i))
                        Next i
                        Console.WriteLine("")

                    Case 3 ' STORE DTR TO OLDADD AND NEWADD
                        ' I5_64_2 --> 0 ------
                        Console.WriteLine("F3: {0} --> 64", OldAdd(Ballast64))
                        Call SetDFOUT(16, ModuleAddress, CMD_BYTE1, Val(STORE_DTR_SCENE))
                        WaitFor(250)
                        Call SetDFOUT(16, ModuleAddress, CMD_BYTE2, Val(OldAdd(Ballast64)))
                        OldAdd(Ballast64) = STORE_DTR_SCENE
                        Console.Write("       ")
                        For i = 0 To OutMapNo
                            Console.Write(" {0}", OldAdd(i))
                        Next i
                        Console.WriteLine("")

                        Console.WriteLine("F3: 0 --> {0}", NewAdd(Ballast))
                        Call SetDFOUT(16, ModuleAddress, CMD_SAVEADD, Val(NewAdd(Ballast)))
                        Call SetDFOUT(16, ModuleAddress, CMD_SETADD, Val(BROADCAST))

                        WaitFor(250)
                        IMemory(17) = BROADCAST
                        WaitStart = TickCount()
                        Do
                            WaitFor(250)
                            Call tmrMonitor_Tick(sender, e)
                        Loop While IMemory(17) = BROADCAST And TickCount() - WaitStart < ADDRESS_WAIT_MS
                        If IMemory(17) = BROADCAST Then GoTo Ko5
                        OldAdd(Ballast) = NewAdd(Ballast)
                        Console.Write("       ")
                        For i = 0 To OutMapNo
                            Console.Write(" {0}", OldAdd(i))
                        Next i
                        Console.WriteLine("")
                End Select

                ' Turn polling on
                Call SetDFOUT(16, ModuleAddress, 0, CMD_POLLON)
                WaitFor(250)
            ' Clears group membership for group numbers 1 to 16, rebuilds it from dgvGroup, and
            ' then writes the group table to the module's xEEPROM.
            Case 2 'Set Default Group
                'Change the Default Group to All Commander
                Call SetDFOUT(16, ModuleAddress, 0, CMD_POLLOFF)
                WaitFor(250)

                'Execute Remove the Default Group
                For ii_Groups = 1 To 16
                    ' Each CMD_SAVEGROUP selects a group number, and the CMD_RESETGROUP with
                    ' BROADCAST that follows acts on it. Any SetDFOUT failure goes to Ko, which
                    ' turns polling back on.
                    If Not SetDFOUT(16, ModuleAddress, CMD_SAVEGROUP, ii_Groups) Then GoTo Ko
                    WaitFor(250)
                    If Not SetDFOUT(16, ModuleAddress, CMD_RESETGROUP, BROADCAST) Then GoTo Ko
                    WaitFor(250)
                Next ii_Groups

                ' Reads dgvGroup cells at row ii_Dfout - 1 and column ii_Group - 1. For a
                ' non-empty cell it sends the row number with CMD_SAVEGROUP and the column number
                ' with CMD_SETGROUP, so the grid needs 16 rows and STORE_DTR_SCENE columns.
                For ii_Dfout = 1 To 16
                    For ii_Group = 1 To STORE_DTR_SCENE
                        If Me.dgvGroup.Item(ii_Group - 1, ii_Dfout - 1).Value IsNot "" Then
                            If Not SetDFOUT(16, ModuleAddress, CMD_SAVEGROUP, ii_Dfout) Then GoTo Ko
                            WaitFor(250)
                            If Not SetDFOUT(16, ModuleAddress, CMD_SETGROUP, ii_Group) Then GoTo Ko
                            WaitFor(250)
                        End If
                    Next ii_Group
                Next ii_Dfout

                'Fill Table XEEPROM with default values
                If FillXEEPROM(1) Then
                    ' EEPROM byte 15 is written as 0 before the bulk write and as &HA5 after it,
                    ' so an interrupted write leaves 0 there. Cases 4 and 8 use the same order. If
                    ' FillXEEPROM returns False, nothing is written and no error is shown.
                    If Not ProgramDFOUTEEPROM(ModuleAddress, 15, 0, lblStatus) Then GoTo Ko
                    ' Each row idx_X writes eight bytes: device address ADDLAMPVALUE + idx_X * 8 +
                    ' k takes DFDALI64XEEPROM(idx_X * 8 + k). For example, row 2, byte 3 writes
                    ' index 19 to ADDLAMPVALUE + 19. Rows run 0 to NROWSCMD, so the buffer needs
                    ' (NROWSCMD + 1) * 8 entries.
                    For idx_X = 0 To NROWSCMD
                        lblStatus.Text = LMsg(46) & Format(ModuleAddress) & " - " & Format(ADDLAMPVALUE + idx_X * 8 + 0)
                        If Not ProgramDFOUTXEEPROM(ModuleAddress, ADDLAMPVALUE + idx_X * 8 + 0, DFDALI64XEEPROM(idx_X * 8 + 0), lblStatus) Then GoTo Ko
                        lblStatus.Text = LMsg(46) & Format(ModuleAddress) & " - " & Format(ADDLAMPVALUE + idx_X * 8 + 1)
                        If Not ProgramDFOUTXEEPROM(ModuleAddress, ADDLAMPVALUE + idx_X * 8 + 1, DFDALI64XEEPROM(idx_X * 8 + 1), lblStatus) Then GoTo Ko
                        lblStatus.Text = LMsg(46) & Format(ModuleAddress) & " - " & Format(ADDLAMPVALUE + idx_X * 8 + 2)
                        If Not ProgramDFOUTXEEPROM(ModuleAddress, ADDLAMPVALUE + idx_X * 8 + 2, DFDALI64XEEPROM(idx_X * 8 + 2), lblStatus) Then GoTo Ko
                        lblStatus.Text = LMsg(46) & Format(ModuleAddress) & " - " & Format(ADDLAMPVALUE + idx_X * 8 + 3)
                        If Not ProgramDFOUTXEEPROM(ModuleAddress, ADDLAMPVALUE + idx_X * 8 + 3, DFDALI64XEEPROM(idx_X * 8 + 3), lblStatus) Then GoTo Ko
                        lblStatus.Text = LMsg(46) & Format(ModuleAddress) & " - " & Format(ADDLAMPVALUE + idx_X * 8 + 4)
                        If Not ProgramDFOUTXEEPROM(ModuleAddress, ADDLAMPVALUE + idx_X * 8 + 4, DFDALI64XEEPROM(idx_X * 8 + 4), lblStatus) Then GoTo Ko
                        lblStatus.Text = LMsg(46) & Format(ModuleAddress) & " - " & Format(ADDLAMPVALUE + idx_X * 8 + 5)
                        If Not ProgramDFOUTXEEPROM(ModuleAddress, ADDLAMPVALUE + idx_X * 8 + 5, DFDALI64XEEPROM(idx_X * 8 + 5), lblStatus) Then GoTo Ko
                        lblStatus.Text = LMsg(46) & Format(ModuleAddress) & " - " & Format(ADDLAMPVALUE + idx_X * 8 + 6)
                        If Not ProgramDFOUTXEEPROM(ModuleAddress, ADDLAMPVALUE + idx_X * 8 + 6, DFDALI64XEEPROM(idx_X * 8 + 6), lblStatus) Then GoTo Ko
                        lblStatus.Text = LMsg(46) & Format(ModuleAddress) & " - " & Format(ADDLAMPVALUE + idx_X * 8 + 7)
                        If Not ProgramDFOUTXEEPROM(ModuleAddress, ADDLAMPVALUE + idx_X * 8 + 7, DFDALI64XEEPROM(idx_X * 8 + 7), lblStatus) Then GoTo Ko
                    Next idx_X
                    If Not ProgramDFOUTEEPROM(ModuleAddress, 15, &HA5, lblStatus) Then GoTo Ko
                    lblStatus.Text = LMsg(2)
                End If
                Call SetDFOUT(16, ModuleAddress, 0, CMD_POLLON)
                WaitFor(250)

            ' Reads back the block that case 2 writes, at the same addresses and buffer indexes,
            ' without turning polling off. Each value is taken from RxData(3) right after its read
            ' call succeeds.
            Case 3
                ' xEEPROM Read ddd-------------------------------------------------------------------
                For idx_X = 0 To NROWSCMD
                    lblStatus.Text = LMsg(41) & Format(ModuleAddress) & " - " & Format(ADDLAMPVALUE + idx_X * 8 + 0)
                    If Not ReadDFOUTXEEPROM(ModuleAddress, ADDLAMPVALUE + idx_X * 8 + 0, lblStatus) Then GoTo Ko
                    DFDALI64XEEPROM(idx_X * 8 + 0) = DXPDriver.clsDriver.RxData(3)

                    lblStatus.Text = LMsg(41) & Format(ModuleAddress) & " - " & Format(ADDLAMPVALUE + idx_X * 8 + 1)
                    If Not ReadDFOUTXEEPROM(ModuleAddress, ADDLAMPVALUE + idx_X * 8 + 1, lblStatus) Then GoTo Ko
                    DFDALI64XEEPROM(idx_X * 8 + 1) = DXPDriver.clsDriver.RxData(3)

                    lblStatus.Text = LMsg(41) & Format(ModuleAddress) & " - " & Format(ADDLAMPVALUE + idx_X * 8 + 2)
                    If Not ReadDFOUTXEEPROM(ModuleAddress, ADDLAMPVALUE + idx_X * 8 + 2, lblStatus) Then GoTo Ko
                    DFDALI64XEEPROM(idx_X * 8 + 2) = DXPDriver.clsDriver.RxData(3)

                    lblStatus.Text = LMsg(41) & Format(ModuleAddress) & " - " & Format(ADDLAMPVALUE + idx_X * 8 + 3)
                    If Not ReadDFOUTXEEPROM(ModuleAddress, ADDLAMPVALUE + idx_X * 8 + 3, lblStatus) Then GoTo Ko
                    DFDALI64XEEPROM(idx_X * 8 + 3) = DXPDriver.clsDriver.RxData(3)

                    lblStatus.Text = LMsg(41) & Format(ModuleAddress) & " - " & Format(ADDLAMPVALUE + idx_X * 8 + 4)
                    If Not ReadDFOUTXEEPROM(ModuleAddress, ADDLAMPVALUE + idx_X * 8 + 4, lblStatus) Then GoTo Ko
                    DFDALI64XEEPROM(idx_X * 8 + 4) = DXPDriver.clsDriver.RxData(3)

                    lblStatus.Text = LMsg(41) & Format(ModuleAddress) & " - " & Format(ADDLAMPVALUE + idx_X * 8 + 5)
                    If Not ReadDFOUTXEEPROM(ModuleAddress, ADDLAMPVALUE + idx_X * 8 + 5, lblStatus) Then GoTo Ko
                    DFDALI64XEEPROM(idx_X * 8 + 5) = DXPDriver.clsDriver.RxData(3)

                    lblStatus.Text = LMsg(41) & Format(ModuleAddress) & " - " & Format(ADDLAMPVALUE + idx_X * 8 + 6)
                    If Not ReadDFOUTXEEPROM(ModuleAddress, ADDLAMPVALUE + idx_X * 8 + 6, lblStatus) Then GoTo Ko
                    DFDALI64XEEPROM(idx_X * 8 + 6) = DXPDriver.clsDriver.RxData(3)

                    lblStatus.Text = LMsg(41) & Format(ModuleAddress) & " - " & Format(ADDLAMPVALUE + idx_X * 8 + 7)
                    If Not ReadDFOUTXEEPROM(ModuleAddress, ADDLAMPVALUE + idx_X * 8 + 7, lblStatus) Then GoTo Ko
                    DFDALI64XEEPROM(idx_X * 8 + 7) = DXPDriver.clsDriver.RxData(3)
                Next idx_X
                ' UpdateGroup refills the form only after every byte is read. A failed read goes
                ' to Ko, and the buffer keeps the bytes read before it.
                Call UpdateGroup()
                lblStatus.Text = LMsg(4)

            ' Writes EEPROM bytes 16 to 255 from DFDALI64EEPROM, four per pass, at the same
            ' indexes in the buffer. For example, idx 0 writes 16 to 19 and idx 59 writes 252 to
            ' 255.
            Case 4
                Call SetDFOUT(16, ModuleAddress, 0, CMD_POLLOFF)
                WaitFor(250)
                ' Unlike case 2, a False from FillEEPROM counts as a failure and goes to Ko1.
                If FillEEPROM() Then
                    ' Set Modulle Configuration to 0
                    If Not ProgramDFOUTEEPROM(ModuleAddress, 15, 0, lblStatus) Then GoTo Ko1
                    For idx = 0 To 59
                        lblStatus.Text = LMsg(46) & Format(ModuleAddress) & " - " & Format(16 + idx * 4 + 0)
                        If Not ProgramDFOUTEEPROM(ModuleAddress, 16 + idx * 4 + 0, DFDALI64EEPROM(16 + idx * 4 + 0), lblStatus) Then GoTo Ko1
                        lblStatus.Text = LMsg(46) & Format(ModuleAddress) & " - " & Format(16 + idx * 4 + 1)
                        If Not ProgramDFOUTEEPROM(ModuleAddress, 16 + idx * 4 + 1, DFDALI64EEPROM(16 + idx * 4 + 1), lblStatus) Then GoTo Ko1
                        lblStatus.Text = LMsg(46) & Format(ModuleAddress) & " - " & Format(16 + idx * 4 + 2)
                        If Not ProgramDFOUTEEPROM(ModuleAddress, 16 + idx * 4 + 2, DFDALI64EEPROM(16 + idx * 4 + 2), lblStatus) Then GoTo Ko1
                        lblStatus.Text = LMsg(46) & Format(ModuleAddress) & " - " & Format(16 + idx * 4 + 3)
                        If Not ProgramDFOUTEEPROM(ModuleAddress, 16 + idx * 4 + 3, DFDALI64EEPROM(16 + idx * 4 + 3), lblStatus) Then GoTo Ko1
                    Next idx
                    If Not ProgramDFOUTEEPROM(ModuleAddress, 15, &HA5, lblStatus) Then GoTo Ko1
                    lblStatus.Text = LMsg(2)
                Else
                    GoTo Ko1
                End If
                Call SetDFOUT(16, ModuleAddress, 0, CMD_POLLON)
                WaitFor(250)

            ' Reads EEPROM bytes 16 to 255 back into the same buffer indexes, then UpdateTable(1)
            ' shows them. Failures use Ko1, the same message as case 4.
            Case 5
                ' EEPROM Read ddd-------------------------------------------------------------------
                For idx = 0 To 59
                    lblStatus.Text = LMsg(41) & Format(ModuleAddress) & " - " & Format(16 + idx * 4 + 0)
                    If Not ReadDFOUTEEPROM(ModuleAddress, 16 + idx * 4 + 0, lblStatus) Then GoTo Ko1
                    DFDALI64EEPROM(16 + idx * 4 + 0) = DXPDriver.clsDriver.RxData(3)

                    lblStatus.Text = LMsg(41) & Format(ModuleAddress) & " - " & Format(16 + idx * 4 + 1)
                    If Not ReadDFOUTEEPROM(ModuleAddress, 16 + idx * 4 + 1, lblStatus) Then GoTo Ko1
                    DFDALI64EEPROM(16 + idx * 4 + 1) = DXPDriver.clsDriver.RxData(3)

                    lblStatus.Text = LMsg(41) & Format(ModuleAddress) & " - " & Format(16 + idx * 4 + 2)
                    If Not ReadDFOUTEEPROM(ModuleAddress, 16 + idx * 4 + 2, lblStatus) Then GoTo Ko1
                    DFDALI64EEPROM(16 + idx * 4 + 2) = DXPDriver.clsDriver.RxData(3)

                    lblStatus.Text = LMsg(41) & Format(ModuleAddress) & " - " & Format(16 + idx * 4 + 3)
                    If Not ReadDFOUTEEPROM(ModuleAddress, 16 + idx * 4 + 3, lblStatus) Then GoTo Ko1
                    DFDALI64EEPROM(16 + idx * 4 + 3) = DXPDriver.clsDriver.RxData(3)

                Next idx
                Call UpdateTable(1)
                lblStatus.Text = LMsg(4)

            Case 6
                ' Save Reset All hold current value, disabled fading, disabled scene 
                If Not CheckBlankTextBox() Then
                    ' A blank box stops the job before polling is turned off, so Ko3 sends no
                    ' CMD_POLLON.
                    GoTo Ko3
                End If

                ' Turn polling off
                Call SetDFOUT(16, ModuleAddress, 0, CMD_POLLOFF)
                WaitFor(250)

                ' Get from DFDALI64 Address when apply setup
                Call RefreshNumAddress()

                ' Bit 7 of EEPROM byte 1 is read from the module, not taken from the form. A
                ' nonzero And &H80 sets chkReg and ORs CMD_NOP into the local byte; otherwise &H7F
                ' clears the bit. That byte is then written back.
                If Not ReadDFOUTEEPROM(ModuleAddress, 1, lblStatus) Then GoTo Ko
                If DXPDriver.clsDriver.RxData(3) And &H80 Then
                    chkReg.Checked = True
                    DFDALI64EEPROM(1) = DFDALI64EEPROM(1) Or CMD_NOP
                Else
                    chkReg.Checked = False
                    DFDALI64EEPROM(1) = DFDALI64EEPROM(1) And &H7F
                End If
                If FillXEEPROM(1) Then
                    If Not ProgramDFOUTEEPROM(ModuleAddress, 1, DFDALI64EEPROM(1), lblStatus) Then GoTo Ko
                    ' Byte 2 is written as 0 before the table and as its buffered value after it,
                    ' the same guard order that byte 15 follows in the other write jobs.
                    If Not ProgramDFOUTEEPROM(ModuleAddress, 2, 0, lblStatus) Then GoTo Ko
                    ' Device address 496 + idx takes buffer index 240 + idx, which is 256 lower.
                    ' For example, idx 3 writes index 243 to address 499.
                    For idx = 0 To NROWSCMD
                        lblStatus.Text = LMsg(46) & Format(ModuleAddress) & " - " & Format(496 + idx)
                        If Not ProgramDFOUTXEEPROM(ModuleAddress, 496 + idx, (DFDALI64XEEPROM(240 + idx)), lblStatus) Then GoTo Ko
                    Next idx
                    If Not ProgramDFOUTEEPROM(ModuleAddress, 2, (DFDALI64EEPROM(2)), lblStatus) Then GoTo Ko
                    lblStatus.Text = LMsg(2)
                End If

                ' Turn polling on
                Call SetDFOUT(16, ModuleAddress, 0, CMD_POLLON)
                WaitFor(250)

            ' Reads EEPROM byte 2, then the block at 496 + idx into buffer index 15 * 16 + idx.
            ' That is the same 240 + idx that case 6 writes from; UpdateInput then shows the
            ' values.
            Case 7
                ' Read Save Reset All hold current value, disabled fading, disabled scene 

                lblStatus.Text = LMsg(41) & Format(ModuleAddress) & " - " & Format(2)
                If Not ReadDFOUTEEPROM(ModuleAddress, 2, lblStatus) Then GoTo Ko
                DFDALI64EEPROM(2) = DXPDriver.clsDriver.RxData(3)

                For idx = 0 To NROWSCMD
                    lblStatus.Text = LMsg(41) & Format(ModuleAddress) & " - " & Format(496 + idx)
                    If Not ReadDFOUTXEEPROM(ModuleAddress, 496 + idx, lblStatus) Then GoTo Ko
                    DFDALI64XEEPROM(15 * 16 + idx) = DXPDriver.clsDriver.RxData(3)

                Next idx
                UpdateInput()
                lblStatus.Text = LMsg(4)

            ' Writes xEEPROM addresses 384 and 385 (48 * 8 and 48 * 8 + 1) as 0. It then writes
            ' byte pairs from 386 upward, taken from DFDALI64XEEPROM starting at CMD_GROUP2, and
            ' ends with ResetDFOUT once byte 15 holds &HA5.
            Case 8
                Call SetDFOUT(16, ModuleAddress, 0, CMD_POLLOFF)
                WaitFor(250)
                If FillXEEPROM(False) Then
                    If Not ProgramDFOUTEEPROM(ModuleAddress, 15, 0, lblStatus) Then GoTo Ko0
                    lblStatus.Text = LMsg(46) & Format(ModuleAddress) & " - " & Format(48 * 8)
                    If Not ProgramDFOUTXEEPROM(ModuleAddress, 48 * 8, 0, lblStatus) Then GoTo Ko0
                    lblStatus.Text = LMsg(46) & Format(ModuleAddress) & " - " & Format(48 * 8 + 1)
                    If Not ProgramDFOUTXEEPROM(ModuleAddress, 48 * 8 + 1, 0, lblStatus) Then GoTo Ko0

                    ' For example, idx 0 writes 386 and 387 from CMD_GROUP2 and CMD_GROUP2 + 1,
                    ' and idx 1 writes 388 and 389 from CMD_GROUP2 + 2 and + 3.
                    For idx = 0 To NROWSCMD
                        lblStatus.Text = LMsg(46) & Format(ModuleAddress) & " - " & Format(386 + 2 * idx + 0)
                        If Not ProgramDFOUTXEEPROM(ModuleAddress, 386 + 2 * idx + 0, DFDALI64XEEPROM(CMD_GROUP2 + 2 * idx + 0), lblStatus) Then GoTo Ko0
                        lblStatus.Text = LMsg(46) & Format(ModuleAddress) & " - " & Format(386 + 2 * idx + 1)
                        If Not ProgramDFOUTXEEPROM(ModuleAddress, 386 + 2 * idx + 1, DFDALI64XEEPROM(CMD_GROUP2 + 2 * idx + 1), lblStatus) Then GoTo Ko0
                    Next idx

                    ' Save settings
                    If Not ProgramDFOUTEEPROM(ModuleAddress, 15, &HA5, lblStatus) Then GoTo Ko0
                    ' The module is reset only after the &HA5 write succeeds. A failure of either
                    ' step goes to Ko0.
                    If Not ResetDFOUT(ModuleAddress, lblStatus) Then GoTo Ko0
                    lblStatus.Text = LMsg(2)
                End If

                Call SetDFOUT(16, ModuleAddress, 0, CMD_POLLON)
                WaitFor(250)

            ' Reads the pairs at 386 + 2 * i + idx back into CMD_GROUP2 + 2 * i + idx, the same
            ' mapping case 8 writes from, then UpdateTable(0) shows them.
            Case 9
                ' xEEPROM Read -------------------------------------------------------------------
                For i = 0 To NROWSCMD
                    For idx = 0 To 1
                        lblStatus.Text = LMsg(41) & Format(ModuleAddress) & " - " & Format(386 + 2 * i + idx)
                        If Not ReadDFOUTXEEPROM(ModuleAddress, 386 + 2 * i + idx, lblStatus) Then GoTo Ko0
                        DFDALI64XEEPROM(CMD_GROUP2 + 2 * i + idx) = DXPDriver.clsDriver.RxData(3)
                    Next idx
                Next i
                UpdateTable(0)
                lblStatus.Text = LMsg(4)
        End Select

' Every job that finishes, and every error block, ends here. The wait cursors are cleared and the
' status label emptied, which also removes any success text a case just set, and control falls
' into Ko4.
Ko2:
        dgvGroup.UseWaitCursor = False
        Me.Cursor = Cursors.Default
        lblStatus.Text = ""
' Reached directly only when ReadID fails. Releases the driver lock taken before ReadID.
Ko4:
        clsDriver.Locked = Nothing
        Exit Sub

' Ko, Ko1 and Ko0 differ only in the message they show. Each sends CMD_POLLON first because it can
' be reached while polling is off. Cases 3 and 7 also jump to Ko without turning polling off, and
' the command is still sent.
Ko:
        Call SetDFOUT(16, ModuleAddress, 0, CMD_POLLON)
        WaitFor(250)
        MsgBox(LMsg(87), MsgBoxStyle.SystemModal + MsgBoxStyle.Critical, Me.Text)
        GoTo Ko2

Ko1:
        Call SetDFOUT(16, ModuleAddress, 0, CMD_POLLON)
        WaitFor(250)
        MsgBox(LMsg(91), MsgBoxStyle.SystemModal + MsgBoxStyle.Critical, Me.Text)
        GoTo Ko2

Ko0:
        Call SetDFOUT(16, ModuleAddress, 0, CMD_POLLON)
        WaitFor(250)
        MsgBox(LMsg(117), MsgBoxStyle.SystemModal + MsgBoxStyle.Critical, Me.Text)
        GoTo Ko2

' No ballast answered an address command: polling was turned off, so it is turned back on.
Ko5:
        Call SetDFOUT(16, ModuleAddress, 0, CMD_POLLON)
        WaitFor(250)
        MsgBox(LMsg(86), MsgBoxStyle.SystemModal + MsgBoxStyle.Critical, Me.Text)
        GoTo Ko2

' Ballast holds the repeated new address here, not a row index.
Ko1a:
        MsgBox("Ballast " & CStr(Ballast) & LMsg(192), MsgBoxStyle.SystemModal + MsgBoxStyle.Critical, Me.Text)
        GoTo Ko2

' Reached from case 1 for an address outside 0 to 255 and from case 6 for a blank box. Both jumps
' happen before CMD_POLLOFF, so no polling command is needed.
Ko3:
        MsgBox(LMsg(206), MsgBoxStyle.SystemModal + MsgBoxStyle.Critical, Me.Text)
        GoTo Ko2
    End Sub

End Class
