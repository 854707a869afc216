' Configures a DFTP-family module over the shared driver port. The ID button probes the module at
' the address in txtAdd. The Read button loads the motor timings and a configuration byte from its
' EEPROM into the form, and the Program button writes them back and then calls ResetDFOUT. Before
' talking to the module, each of the three port handlers opens the driver dialog if the port is
' closed, calls WaitPendingRx, sets Locked to the form handle and sets MaxRetry from SetRetry;
' replies are read from RxData(3) after each call. Key, focus and option handlers keep the inputs
' within the ranges that the byte conversions in the Program step accept.
Imports DXPDriver.clsDriver

Public Class frmDFTPCfg

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        'DFTP Configuration boxing
        Me.Hide()
    End Sub

    Private Sub btnID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnID.Click
        'Identify the Real Module Type and Version
        Dim lngLockThread As IntPtr
        Dim Address As Byte

        If Not PortOpen Then
            ' ShowDriver gets one chance to open the port; if PortOpen is still False the handler
            ' returns before Locked is touched.
            ShowDriver()
            If Not PortOpen Then Exit Sub
        End If

        WaitPendingRx()
        ' Locked holds this form's handle while the exchanges run. On every path past the port
        ' check it is set back to lngLockThread, which is never assigned and so holds IntPtr.Zero.
        Locked = Me.Handle
        MaxRetry = SetRetry()

        Address = CByte(Val(txtAdd.Text))

        ' The three probes are tried in order, and the first to succeed picks the label. The
        ' version byte is split into nibbles: for RxData(3) = 42 the text is "2.A", from 42 \ 16 =
        ' 2 and Hex(42 Mod 16) = "A". If none succeeds, lblStatus is not written here.
        If ReadID(Address, 111, 36, lblStatus) Then
            lblStatus.Text = "DFTP - Ver.: " & Format(RxData(3) \ 16, "") & "." & Hex(RxData(3) Mod 16)
        ElseIf ReadID(Address, 111, 68, lblStatus) Then
            lblStatus.Text = "DFTP/I - Ver.: " & Format(RxData(3) \ 16, "") & "." & Hex(RxData(3) Mod 16)
        ElseIf ReadID(Address, 111, 52, lblStatus) Then
            lblStatus.Text = "DFTR - Ver.: " & Format(RxData(3) \ 16, "") & "." & Hex(RxData(3) Mod 16)
        End If

        Locked = lngLockThread
    End Sub

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        'Read Current Timing and Configuration from MCU
        Dim lngLockThread As IntPtr
        Dim Address As Byte

        If Not PortOpen Then
            ShowDriver()
            If Not PortOpen Then Exit Sub
        End If

        WaitPendingRx()
        Locked = Me.Handle
        MaxRetry = SetRetry()

        ' The fields are blanked first so that a failed read leaves them empty rather than showing
        ' values from an earlier module.
        txtOpenM1.Text = ""
        txtCloseM1.Text = ""
        txtTimeoutM1.Text = ""
        txtOpenM2.Text = ""
        txtCloseM2.Text = ""
        txtTimeoutM2.Text = ""

        Address = CByte(Val(txtAdd.Text))
        ' Any one of the three ID probes is enough to go on; if all three fail, the handler jumps
        ' to Endsub.
        If Not ReadID(Address, 111, 36, lblStatus) Then
            If Not ReadID(Address, 111, 68, lblStatus) Then
                If Not ReadID(Address, 111, 52, lblStatus) Then
                    GoTo Endsub
                End If
            End If
        End If

        If Not ReadDFOUTEEPROM(Address, 3, lblStatus) Then GoTo Endsub
        ' Timings are stored in half units, so a stored 25 shows as 12.5.
        txtOpenM1.Text = Format(RxData(3) / 2, "0.0")
        If Not ReadDFOUTEEPROM(Address, 4, lblStatus) Then GoTo Endsub
        txtCloseM1.Text = Format(RxData(3) / 2, "0.0")
        If Not ReadDFOUTEEPROM(Address, 11, lblStatus) Then GoTo Endsub
        txtTimeoutM1.Text = Format(RxData(3), "")

        ' The probe with 52 is repeated here. The second motor's timings are read only when it
        ' does not succeed, so on that module type the M2 fields stay blank.
        If Not ReadID(Address, 111, 52, lblStatus) Then
            If Not ReadDFOUTEEPROM(Address, 7, lblStatus) Then GoTo Endsub
            txtOpenM2.Text = Format(RxData(3) / 2, "0.0")
            If Not ReadDFOUTEEPROM(Address, 8, lblStatus) Then GoTo Endsub
            txtCloseM2.Text = Format(RxData(3) / 2, "0.0")
            If Not ReadDFOUTEEPROM(Address, 12, lblStatus) Then GoTo Endsub
            txtTimeoutM2.Text = Format(RxData(3), "")
        End If

        If Not ReadDFOUTEEPROM(Address, 13, lblStatus) Then GoTo Endsub

        ' Bits of the configuration byte: if bit 0 is clear the mode is motor current; otherwise
        ' bit 2 picks real time over target position and bit 1 sets chkMotor. Bit 3 picks manual
        ' over auto. For example, 13 (binary 1101) gives real time, chkMotor unchecked and manual.
        If (RxData(3) And 1) = 0 Then
            'Motor current status
            optMotor.Checked = True
            ' Setting optMotor may already have run optMotor_CheckedChanged, which unchecks
            ' chkMotor, so the check is set again after it.
            chkMotor.Enabled = False
            chkMotor.Checked = True
        Else
            If (RxData(3) And 4) = 0 Then
                'Target Position
                optPosition.Checked = True
            Else
                'Real time Position
                optRealTime.Checked = True
            End If

            chkMotor.Enabled = True
            If (RxData(3) And 2) = 0 Then
                chkMotor.Checked = False
            Else
                chkMotor.Checked = True
            End If
        End If

        If (RxData(3) And 8) = 0 Then
            'Auto command
            optAuto.Checked = True
        Else
            'Manual command
            optManual.Checked = True
        End If

        lblStatus.Text = ""

Endsub:
        Locked = lngLockThread
    End Sub

    Private Sub btnProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgram.Click
        'Write Timing and Configurations to MCU
        Dim lngLockThread As IntPtr
        Dim Address As Byte
        Dim Temp As Byte

        If Not PortOpen Then
            ShowDriver()
            If Not PortOpen Then Exit Sub
        End If

        WaitPendingRx()
        Locked = Me.Handle
        MaxRetry = SetRetry()
        lblStatus.Text = ""

        Address = CByte(Val(txtAdd.Text))
        If Not ReadID(Address, 111, 36, lblStatus) Then
            If Not ReadID(Address, 111, 68, lblStatus) Then
                If Not ReadID(Address, 111, 52, lblStatus) Then
                    GoTo Endsub
                End If
            End If
        End If

        ' Timings are doubled for storage, so 12.3 becomes CByte(24.6) = 25. The LostFocus clamp
        ' to 127.5 keeps the doubled value at no more than 255.
        If Not ProgramDFOUTEEPROM(Address, 3, CByte(2 * CPoint(txtOpenM1.Text)), lblStatus) Then GoTo Endsub
        If Not ProgramDFOUTEEPROM(Address, 4, CByte(2 * CPoint(txtCloseM1.Text)), lblStatus) Then GoTo Endsub
        If Not ProgramDFOUTEEPROM(Address, 11, CByte(Val(txtTimeoutM1.Text)), lblStatus) Then GoTo Endsub

        ' This is the same second probe as in the Read step, so the M2 values are written only
        ' when it does not succeed.
        If Not ReadID(Address, 111, 52, lblStatus) Then
            If Not ProgramDFOUTEEPROM(Address, 7, CByte(2 * CPoint(txtOpenM2.Text)), lblStatus) Then GoTo Endsub
            If Not ProgramDFOUTEEPROM(Address, 8, CByte(2 * CPoint(txtCloseM2.Text)), lblStatus) Then GoTo Endsub
            If Not ProgramDFOUTEEPROM(Address, 12, CByte(Val(txtTimeoutM2.Text)), lblStatus) Then GoTo Endsub
        End If

        'Current config byte
        Temp = 0

        ' Temp mirrors the bit layout that the Read step decodes. Motor mode leaves 0, target
        ' position gives 1 (or 3 with chkMotor), real time gives 5 (or 7 with chkMotor), and
        ' manual adds 8, so real time with chkMotor and manual writes 15.
        If optPosition.Checked Then
            'Target Position
            Temp = 1
            If chkMotor.Checked Then Temp = 3
        End If

        If optRealTime.Checked Then
            'Real time Position
            Temp = 5
            If chkMotor.Checked Then Temp = 7
        End If

        If optManual.Checked Then
            'Manual command
            Temp = Temp Or 8
        End If

        'Current config and timing
        If Not ProgramDFOUTEEPROM(Address, 13, Temp, lblStatus) Then GoTo Endsub
        ' The reset runs only after the configuration byte is stored; any failed write jumps to
        ' Endsub and skips it.
        If Not ResetDFOUT(Address, lblStatus) Then GoTo Endsub
        lblStatus.Text = LMsg(2)

Endsub:
        Locked = lngLockThread
    End Sub

    Private Sub frmDFTPCfg_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'DFTP Configuration boxing
        If e.CloseReason = CloseReason.UserClosing Then
            ' A user close is cancelled and the form is hidden, so the same instance and its
            ' entered values remain for the next time it is shown. Closes for other reasons go
            ' ahead.
            e.Cancel = True
            Hide()
        End If
    End Sub

    Private Sub txtBoxes_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.Enter, txtOpenM1.Enter, txtCloseM1.Enter, txtTimeoutM1.Enter, txtOpenM2.Enter, txtCloseM2.Enter, txtTimeoutM2.Enter
        Dim DropText As TextBox = DirectCast(sender, TextBox)
        'Select all the text in input box
        DropText.SelectAll()
    End Sub

    Private Sub txtBoxes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAdd.MouseDown, txtOpenM1.MouseDown, txtCloseM1.MouseDown, txtTimeoutM1.MouseDown, txtOpenM2.MouseDown, txtCloseM2.MouseDown, txtTimeoutM2.MouseDown
        Dim DropText As TextBox = DirectCast(sender, TextBox)
        'Select all the text in input box
        DropText.SelectAll()
    End Sub

    Private Sub txtAdd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdd.KeyPress
        ' Keys accepted by InputDigit pass through to the box. Any other key is swallowed, and
        ' Enter also moves focus to the next field.
        If InputDigit(Asc(e.KeyChar)) Then Exit Sub
        If Asc(e.KeyChar) = 13 Then txtOpenM1.Focus()
        e.Handled = True
    End Sub

    Private Sub txtTiming_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOpenM1.KeyPress, txtCloseM1.KeyPress, txtOpenM2.KeyPress, txtCloseM2.KeyPress
        Dim DropText As TextBox = DirectCast(sender, TextBox)

        If InputDecimal(Asc(e.KeyChar)) Then Exit Sub
        If Asc(e.KeyChar) = 13 Then
            ' The focus order on Enter follows the control name: open, then close, then timeout
            ' for each motor.
            Select Case DropText.Name
                Case "txtOpenM1"
                    txtCloseM1.Focus()
                Case "txtCloseM1"
                    txtTimeoutM1.Focus()
                Case "txtOpenM2"
                    txtCloseM2.Focus()
                Case "txtCloseM2"
                    txtTimeoutM2.Focus()
            End Select
        End If
        e.Handled = True
    End Sub

    Private Sub txtTimeout_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTimeoutM1.KeyPress, txtTimeoutM2.KeyPress
        Dim DropText As TextBox = DirectCast(sender, TextBox)

        If InputDigit(Asc(e.KeyChar)) Then Exit Sub
        If Asc(e.KeyChar) = 13 Then
            Select Case DropText.Name
                Case "txtTimeoutM1"
                    ' Enter in the M1 timeout moves to the M2 fields even on modules where those
                    ' are not used.
                    txtOpenM2.Focus()
                Case "txtTimeoutM2"
                    btnProgram.Focus()
            End Select
        End If
        e.Handled = True
    End Sub

    Private Sub txtBoxes_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.LostFocus, txtOpenM1.LostFocus, txtCloseM1.LostFocus, txtTimeoutM1.LostFocus, txtOpenM2.LostFocus, txtCloseM2.LostFocus, txtTimeoutM2.LostFocus
        Dim DropText As TextBox = DirectCast(sender, TextBox)

        Select Case DropText.Name
            Case "txtAdd"
                ' The address is kept in 1 to 255 so that CByte(Val(txtAdd.Text)) in the port
                ' handlers does not overflow; for example, "300" becomes "255".
                If Val(DropText.Text) < 1 Then DropText.Text = "1"
                If Val(DropText.Text) > 255 Then DropText.Text = "255"
            Case "txtTimeoutM1", "txtTimeoutM2"
                ' Timeouts are capped at 254 before CByte converts them in the Program step.
                If Val(DropText.Text) > 254 Then DropText.Text = "254"
            Case Else
                ' Timing boxes are capped at 127.5, which doubles to 255.
                If CPoint(DropText.Text) > 127.5 Then DropText.Text = "127.5"
        End Select
    End Sub

    Private Sub optMotor_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optMotor.CheckedChanged
        ' Motor-current mode has no chkMotor choice, so the box is disabled and cleared. The
        ' position options enable it again but leave its state as it is.
        chkMotor.Enabled = False
        chkMotor.Checked = False
    End Sub

    Private Sub optPosition_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPosition.CheckedChanged
        chkMotor.Enabled = True
    End Sub

    Private Sub optRealTime_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optRealTime.CheckedChanged
        chkMotor.Enabled = True
    End Sub

    Private Sub chkMotor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkMotor.KeyPress
        If Asc(e.KeyChar) = 13 Then btnProgram.Focus()
    End Sub
End Class
