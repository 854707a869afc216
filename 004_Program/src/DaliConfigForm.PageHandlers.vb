' Event handlers for a DALI configuration form, built around in-grid edit textboxes on the status,
' IV and registers pages. Each editor filters keys, range-checks or clamps the value on Enter, and
' writes it either to a grid cell or to the module through SetDFOUT. It then moves the shared
' EditRow/EditCol cursor and calls a Show routine to place the editor on the next cell. Two timers
' read module RAM through clsDriver: tmrPoll fills StatusMemory and repaints dgvStatus, and
' tmrMonitor reads one monitor location. The status editor turns tmrPoll off while it is in use
' and turns it back on when it loses focus.
Imports DXPDriver

Partial Public Class DaliConfigForm
    Inherits System.Windows.Forms.Form



#Region " STATUS PAGE "

    Private Sub txtPowerOn_LostFocus(sender As Object, e As System.EventArgs) Handles txtPowerOn.LostFocus
        ' Clamps the power-on level to 0..101 when the box loses focus, so a typed 150 becomes
        ' "101".
        If Val(txtPowerOn.Text) < 0 Then txtPowerOn.Text = "0"
        If Val(txtPowerOn.Text) > 101 Then txtPowerOn.Text = "101"

    End Sub
    Private Sub txtPowerOn_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles txtPowerOn.MouseDown
        txtPowerOn.SelectAll()

    End Sub
    ''' <summary>
    ''' Polling stops while a status value is being typed, because every tmrPoll tick rewrites the
    ''' dgvStatus cells and uses the bus. txtValue_LostFocus turns it back on.
    ''' </summary>
    Private Sub txtValue_Enter(sender As Object, e As System.EventArgs) Handles txtValue.Enter
        tmrPoll.Enabled = False
        txtValue.SelectAll()

    End Sub
    Private Sub txtValue_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtValue.KeyPress
        Dim Value As Integer

        ' When InputDigit accepts the key, the handler exits before e.Handled is set, so the
        ' character reaches the box. All other keys are swallowed at the end of the handler.
        If InputDigit(Asc(e.KeyChar)) Then Exit Sub

        If Asc(e.KeyChar) = vbKeyEscape Then
            txtValue.Visible = False
        End If

        If Asc(e.KeyChar) = vbKeyReturn Then
            lblStatus.Text = ""
            ' Only values above 100 are clamped here, so 250 is sent as 100.
            Value = Val(txtValue.Text)
            If Value > 100 Then
                txtValue.Text = "100"
                Value = 100
            End If


            ' Column 1 holds lamps 1-16 and column 3 holds lamps 17-32. (EditCol \ 2) And 1 is 0
            ' for column 1 and 1 for column 3, which adds 16 to the lamp number. For example, row
            ' 2 in column 1 sends lamp 3.
            SetDFOUT(16, ModuleAddress, EditRow + 1 + 16 * ((EditCol \ 2) And 1), Value)

            EditRow = EditRow + 1
            ' After the last row, the editor wraps to row 0 of the other lamp column, so Enter
            ' walks 1-16 and then 17-32 without stopping.
            If EditRow > dgvStatus.RowCount - 1 Then
                If EditCol = 1 Then
                    EditRow = 0
                    EditCol = 3

                Else
                    EditRow = 0
                    EditCol = 1

                End If
            End If
            ShowEditTextBox()
        End If

        e.Handled = True

    End Sub
    Private Sub txtValue_LostFocus(sender As Object, e As System.EventArgs) Handles txtValue.LostFocus
        txtValue.Visible = False
        tmrPoll.Enabled = True

    End Sub
    Private Sub txtValue_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles txtValue.MouseDown
        tmrPoll.Enabled = False
        txtValue.SelectAll()

    End Sub
#End Region

#Region " ADDVARIABLES PAGE "

    Private Sub txtGroup_Enter(sender As Object, e As System.EventArgs) Handles txtGroup.Enter

        CType(sender, TextBox).SelectAll()
    End Sub
    Private Sub txtGroup_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtGroup.KeyPress

        If InputDigit(Asc(e.KeyChar)) Then Exit Sub


        If Asc(e.KeyChar) = vbKeyReturn Then
            ' Enter applies the same 1..16 clamp that runs when the box loses focus, so the value
            ' is corrected without moving focus.
            txtGroup_LostFocus(sender, e)
        End If

        e.Handled = True


    End Sub
    Private Sub txtGroup_LostFocus(sender As Object, e As System.EventArgs) Handles txtGroup.LostFocus
        Dim txtBox As TextBox

        txtBox = CType(sender, TextBox)

        ' Group numbers are kept within 1..16. Anything below 1, including empty text, which Val
        ' reads as 0, becomes "1".
        If Val(txtBox.Text) < 1 Then
            txtBox.Text = "1"

        ElseIf Val(txtBox.Text) > 16 Then
            txtBox.Text = "16"



        End If
    End Sub
    Private Sub txtGroup_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles txtGroup.MouseDown
        CType(sender, TextBox).SelectAll()

    End Sub
    Private Sub txtSingle_Enter(sender As Object, e As System.EventArgs) Handles txtSingle.Enter
        CType(sender, TextBox).SelectAll()

    End Sub
    Private Sub txtSingle_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtSingle.KeyPress
        If InputDigit(Asc(e.KeyChar)) Then Exit Sub

        If Asc(e.KeyChar) = vbKeyReturn Then
            txtSingle_LostFocus(sender, e)
        End If

        e.Handled = True

    End Sub
    Private Sub txtSingle_LostFocus(sender As Object, e As System.EventArgs) Handles txtSingle.LostFocus
        Dim txtBox As TextBox

        txtBox = CType(sender, TextBox)

        ' Single addresses are kept within 1..32, using the same clamp pattern as
        ' txtGroup_LostFocus.
        If Val(txtBox.Text) < 1 Then
            txtBox.Text = "1"

        ElseIf Val(txtBox.Text) > 32 Then
            txtBox.Text = "32"



        End If
    End Sub
    Private Sub txtSingle_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles txtSingle.MouseDown
        CType(sender, TextBox).SelectAll()
    End Sub
#End Region

#Region " IV PAGE "
    Private Sub txtIV_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtIV.KeyPress

        ' The IV grid is laid out in groups of five columns, so EditCol Mod 5 selects the kind of
        ' cell. Position 0 takes an address such as "3.5" and positions 2 and 3 take decimals.
        ' Position 1 is filled from the command panel.
        Select Case EditCol Mod 5
            Case 0
                If InputAddressPoint(Asc(e.KeyChar), txtIV.Text, txtIV.SelectionStart) Then Exit Sub

            Case 2, 3
                If InputDecimal(Asc(e.KeyChar)) Then Exit Sub


        End Select


        If Asc(e.KeyChar) = vbKeyEscape Then
            txtIV.Visible = False
        End If

        Dim s As String = txtIV.Text
        Dim Point As Integer
        Dim Sub1 As Integer
        Dim Sub2 As Integer
        With dgvIV
            If Asc(e.KeyChar) = vbKeyReturn Then
                Select Case EditCol Mod 5
                    Case 0
                        ' An empty cell is accepted and stored as empty.
                        If s = "" Then                                       ' spazio
                        Else
                            ' A leading "!" is removed only for the check. The cell still stores
                            ' the full text, including the "!".
                            If LeftStr(s, 1) = "!" Then
                                s = RightStr(s, Len(s) - 1)
                            End If

                            ' Example: "!3.5" becomes "3.5", Point is 2, Sub1 is 3 and must be
                            ' within 1..BROADCAST, and Sub2 is 5 and must be within 1..16. If any
                            ' check fails, Exit Select skips the cell write and the cursor move,
                            ' so the editor stays on the same cell with the message shown.
                            Point = InStr(s, ".")

                            If Point = 0 Then
                                lblStatus.Text = LMsg(81)
                                Exit Select
                            End If
                            Sub1 = Val(LeftStr(s, Point - 1))
                            If Sub1 < 1 Or Sub1 > BROADCAST Then
                                lblStatus.Text = LMsg(79) + Format(Sub1)
                                Exit Select
                            End If

                            s = RightStr(s, Len(s) - Point)

                            Sub2 = Val(s)
                            If Sub2 < 1 Or Sub2 > 16 Then
                                lblStatus.Text = LMsg(80) + Format(Sub2)
                                Exit Select
                            End If
                        End If

                        .Item(EditCol, EditRow).Value = txtIV.Text

                        EditCol += 1
                        ' After the address, the cursor moves to position 1 of the group, which is
                        ' edited with the command panel instead of the textbox.
                        ShowPanelCommand(dgvIV, dgvIV.Left, dgvIV.Top)


                    Case 2

                        If s = "" Then                                       ' spazio
                        Else
                            Sub1 = Val(s)
                            ' A position-2 value must be within 0..NROWSCMD. Position 3 below
                            ' allows only 1..16.
                            If Sub1 < 0 Or Sub1 > NROWSCMD Then
                                lblStatus.Text = LMsg(82) + Format(Sub1)
                                Exit Select
                            End If
                        End If

                        .Item(EditCol, EditRow).Value = txtIV.Text

                        EditCol += 1

                        ShowEditIVTextBox(dgvIV, dgvIV.Left, dgvIV.Top)

                    Case 3
                        If s = "" Then                                       ' spazio

                        Else
                            Sub1 = Val(s)
                            If Sub1 < 1 Or Sub1 > 16 Then
                                lblStatus.Text = LMsg(82) + Format(Sub1)
                                Exit Select
                            End If
                        End If

                        .Item(EditCol, EditRow).Value = txtIV.Text

                        ' On a row that is not the last, EditCol -= 3 returns from position 3 to
                        ' the group's address column (for example 8 to 5) on the next row. Near
                        ' the bottom of the last group, the cursor wraps to 0,0 instead.
                        If EditRow < .RowCount - 1 Then
                            If EditRow + 1 > .RowCount - 3 And EditCol > .ColumnCount - 5 Then
                                EditCol = 0
                                EditRow = 0
                            Else
                                EditCol -= 3
                                EditRow += 1
                            End If
                        ElseIf EditCol < .ColumnCount - 1 Then
                            EditCol += 2
                            EditRow = 0
                        Else
                            EditCol = 0
                            EditRow = 0
                        End If

                        ShowEditIVTextBox(dgvIV, dgvIV.Left, dgvIV.Top)

                End Select

            End If

        End With

        e.Handled = True
    End Sub
    Private Sub txtIV_LostFocus(sender As Object, e As System.EventArgs) Handles txtIV.LostFocus
        txtIV.Visible = False

    End Sub
#End Region

#Region " REGISTERS PAGE "
    Private Sub txtReg_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtReg.KeyPress
        Dim Sub1 As Integer

        If InputDigit(Asc(e.KeyChar)) Then Exit Sub

        If Asc(e.KeyChar) = vbKeyEscape Then
            txtReg.Visible = False
        End If

        If Asc(e.KeyChar) = vbKeyReturn Then

            ' Column limits: columns 0, 2, 3 and 4 accept 0..BROADCAST, column 1 accepts 0..&HFFFF
            ' and column 6 accepts 0..100. Any other column is stored without a range check.
            Sub1 = Val(txtReg.Text)
            If Sub1 < 0 Then
                GoTo Err2
            End If
            Select Case EditCol
                Case 0, 2, 3, 4
                    If Sub1 > BROADCAST Then
                        GoTo Err2
                    End If

                Case 1
                    If Sub1 > &HFFFF Then
                        GoTo Err2
                    End If

                Case 6
                    If Sub1 > 100 Then
                        GoTo Err2
                    End If

            End Select
            dgvReg.Item(EditCol, EditRow).Value = txtReg.Text
            ' The advance skips column 5 (4 goes to 6) and treats the column just before the last
            ' as the end of a row. After the last row, focus goes to btnSend6 instead of the
            ' editor.
            If EditCol < dgvReg.ColumnCount - 2 Then
                If EditCol = 4 Then
                    EditCol = EditCol + 2
                Else
                    EditCol = EditCol + 1
                End If
            Else
                If EditRow < dgvReg.RowCount - 1 Then
                    EditCol = 0
                    EditRow = EditRow + 1
                Else
                    btnSend6.Focus()
                    e.Handled = True
                    Exit Sub
                End If
            End If

            ShowEditRegTextBox()


        End If

Err1:
        e.Handled = True

        Exit Sub

' An out-of-range value is not stored. The message is shown and control jumps back to Err1, so the
' key is still marked handled and the editor stays on the cell.
Err2:
        lblStatus.Text = "Valore fuori range: " + Format(Sub1)
        GoTo Err1

    End Sub
    Private Sub txtReg_LostFocus(sender As Object, e As System.EventArgs) Handles txtReg.LostFocus
        txtReg.Visible = False

    End Sub
#End Region

#Region " IMPOSTA TIMER MONITOR "
    Private Sub tmrMonitor_Tick(sender As System.Object, e As System.EventArgs) Handles tmrMonitor.Tick

        ' Nothing is read while the port is closed.
        If Not clsDriver.PortOpen Then Exit Sub

        If tabDALI.SelectedTab.Name = tpgIV.Name Or tabDALI.SelectedTab.Name = tpgReg.Name Then
            lblStatus.Text = LMsg(41) + (Format(ModuleAddress) + " - " + Format(ADDMONITOR))
        End If

        ' On a failed read the handler returns and IMemory(32) keeps its previous value.
        If Not ReadDFOUT18RAM(ModuleAddress, ADDMONITOR, lblStatus) Then Exit Sub

        IMemory(32) = clsDriver.RxData(3)

    End Sub

#End Region

#Region " POLL DFOUT18 STATUS MEMORY "
    Private Sub tmrPoll_Tick(sender As System.Object, e As System.EventArgs) Handles tmrPoll.Tick
        Dim ua As Integer

        If Not clsDriver.PortOpen Then Exit Sub

        ' The timer is stopped for the whole tick so that a slow bus exchange cannot start another
        ' tick. It is restarted on both exits, but only while the status tab is selected, so
        ' switching away from the tab ends polling.
        tmrPoll.Enabled = False

        Cursor.Current = Cursors.WaitCursor
        dgvStatus.Cursor = Cursors.WaitCursor

        lblStatus.Text = ""

        Dim LockReturn As IntPtr

        clsDriver.WaitPendingRx()

        'lock the ram poll to this form
        Dim LockFlag As Boolean = True

        ' The previous bus owner is saved and the form claims clsDriver.Locked. Both exit paths
        ' restore the saved owner.
        LockReturn = clsDriver.Locked
        clsDriver.Locked = Me.Handle

        MaxRetry = clsDriver.SetRetry()

        ' txtAdd must hold a number up to 255, because the conversion to Byte throws otherwise.
        ModuleAddress = CByte(Val(txtAdd.Text))

        If Not ReadDFOUT18RAM(ModuleAddress, &H81, lblStatus) Then
            dgvStatus.Cursor = Cursors.Default
            Cursor.Current = Cursors.Default
            clsDriver.Locked = LockReturn
            If tabDALI.SelectedTab Is tpgStatus Then tmrPoll.Enabled = True
            Exit Sub
        End If

        ' When bit &H4 of the byte at &H81 is set, the header turns red and the read loop is
        ' skipped, so StatusMemory and the grid keep their old values.
        If (clsDriver.RxData(3) And &H4) <> 0 Then
            dgvStatusHeader.Columns(0).HeaderCell.Style.BackColor = Color.Red
            LockFlag = False
        Else
            dgvStatusHeader.Columns(0).HeaderCell.Style.BackColor = SystemColors.Control
            LockFlag = True
        End If

        ' Each pass reads locations ADDLAMPVALUE to ADDMONITOR. A byte is stored only when the
        ' reply starts with &HDE, so a reply without it leaves that slot unchanged. A failed read
        ' leaves the loop early, and the grid is still repainted from whatever StatusMemory holds.
        Do While LockFlag

            For ua = ADDLAMPVALUE To ADDMONITOR
                If Not ReadDFOUT18RAM(ModuleAddress, ua, lblStatus) Then Exit Do

                If clsDriver.RxData(0) = &HDE Then
                    StatusMemory(ua - ADDLAMPVALUE) = clsDriver.RxData(3)
                End If
            Next

            ua += 16
            If ua >= 32 Then Exit Do

        Loop


        dgvStatus.SuspendLayout()
        For ua = 0 To 31
            Dim col As Integer
            Dim row As Integer
            ' The mask &HF picks the row. Cells 0–15 go to column 1 and 16–31 to
            ' column 3. Cell 20 lands on row 4, column 3, which the editor writes back as lamp 21.
            row = (ua And &HF)
            col = 2 * (ua >> 4) + 1
            ' The case order matters: BROADCAST shows a grey "-", CMD_GROUP1 shows a yellow "?"
            ' only when Testing is set, &H80 shows a pink "X", and 0..100 shows the level. Any
            ' other value leaves the cell as it was.
            Select Case StatusMemory(ua)
                Case BROADCAST
                    dgvStatus.Item(col, row).Style.BackColor = Color.LightGray
                    dgvStatus.Item(col, row).Style.SelectionBackColor = Color.LightGray
                    dgvStatus.Item(col, row).Value = "-"

                Case CMD_GROUP1
                    If Testing Then
                        dgvStatus.Item(col, row).Style.BackColor = Color.Yellow
                        dgvStatus.Item(col, row).Style.SelectionBackColor = Color.Yellow
                        dgvStatus.Item(col, row).Value = "?"
                    End If

                Case &H80
                    dgvStatus.Item(col, row).Style.BackColor = Color.Pink
                    dgvStatus.Item(col, row).Style.SelectionBackColor = Color.Pink
                    dgvStatus.Item(col, row).Value = "X"

                Case 0 To 100
                    dgvStatus.Item(col, row).Style.BackColor = SystemColors.Window
                    dgvStatus.Item(col, row).Style.SelectionBackColor = SystemColors.Window
                    dgvStatus.Item(col, row).Value = Format(StatusMemory(ua))


            End Select
        Next
        dgvStatus.ResumeLayout()

        dgvStatus.Cursor = Cursors.Default
        Cursor.Current = Cursors.Default
        clsDriver.Locked = LockReturn


        If tabDALI.SelectedTab Is tpgStatus Then tmrPoll.Enabled = True


    End Sub
#End Region


#Region " COMMAND PANEL "
    Private Sub optCmd_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles optCmdOff.KeyPress, optCmdOn.KeyPress, optCmdUp.KeyPress, optCmdDown.KeyPress, optCmdMono.KeyPress, optCmdSave.KeyPress, optCmdRecall.KeyPress, optCmdNone.KeyPress

        ' Enter stores the chosen button's AccessibleDescription in the command cell, hides the
        ' panel and moves to the next column of the group, where the textbox editor resumes.
        If Asc(e.KeyChar) = vbKeyReturn Then
            dgvIV.Item(EditCol, EditRow).Value = CType(sender, RadioButton).AccessibleDescription
            pnlCommand.Visible = False
            EditCol = EditCol + 1

            ShowEditIVTextBox(dgvIV, dgvIV.Left, dgvIV.Top)

        End If

    End Sub
    Private Sub optCmd_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles optCmdOff.MouseDown, optCmdOn.MouseDown, optCmdUp.MouseDown, optCmdDown.MouseDown, optCmdMono.MouseDown, optCmdSave.MouseDown, optCmdRecall.MouseDown, optCmdNone.MouseDown
        ' A click does the same as Enter in optCmd_KeyPress: it stores the button's
        ' AccessibleDescription, hides the panel and advances one column.
        dgvIV.Item(EditCol, EditRow).Value = CType(sender, RadioButton).AccessibleDescription

        pnlCommand.Visible = False

        EditCol += 1
        ShowEditIVTextBox(dgvIV, tabDALI.Left + tpgIV.Left + dgvIV.Left, dgvIV.Top + tabDALI.Top + tpgIV.Top)
        ShowEditIVTextBox(dgvIV, dgvIV.Left, dgvIV.Top)


    End Sub
#End Region


End Class
