' A dialog that reads and writes a bus module's buzzer, backlight, temperature and PWM settings
' through the shared clsDriver, at the address typed in txtAdd. Each hardware handler runs the
' same sequence: it makes sure the port is open, waits for pending reception, and locks the driver
' to this form's handle. It then probes the module ID with &H39 and, failing that, &HD9, and keeps
' RxData(3) as a status byte. Modules reporting &H30 or more get the extended settings at
' locations 257, 258, 264 and 265. Every failure jumps to EndSub, which releases the lock.
Option Explicit On
Imports System.Math
Imports DXPDriver

Public Class frmDFIGLASSCfg

    ''' <summary>
    ''' Upper bound for the stored PWM byte and for both sliders' Maximum; the sliders show the
    ''' inverse, so slider 0 means PWM 200 and slider 200 means PWM 0.
    ''' </summary>
    Private Const MAXPWM As Int32 = 200

    Dim IDCode As Byte

    ''' <summary>
    ''' Writes one backlight PWM byte to extended location mem as soon as a slider is released,
    ''' rewrites locations 1 and 3 from the PollDFOUT word, then resets the module; modules below
    ''' status &amp;H30 are left untouched.
    ''' </summary>
    Private Sub SetSlider(ByVal mem As Int32, ByVal pwm As Byte)
        Dim ModAdd As Byte
        Dim ModData As Int32
        Dim TmpByte, StatusFlags As Byte

        ' Unlike the button handlers, this does not offer the driver dialog; it simply returns.
        If (clsDriver.PortOpen = False) Then Exit Sub

        clsDriver.WaitPendingRx()          'Connection of piuDFIN to external bus: if there is any response we must wait...
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry()
        ModAdd = CByte(Val(txtAdd.Text))

        ' Either ID query succeeding leaves its response in RxData, whose byte 3 is the
        ' status/version checked against &H30.
        If ReadID(ModAdd, &H6E, &H39, lblStatus) = False _
        Then
            If ReadID(ModAdd, &H6E, &HD9, lblStatus) = False Then GoTo EndSub
        End If
        StatusFlags = clsDriver.RxData(3)

        If StatusFlags >= &H30 Then
            'Check connection Type
            If (PollDFOUT(ModAdd) = False) Then GoTo EndSub
            ' High byte RxData(2) and low byte RxData(3) form a 16-bit word, e.g. &H38 and &H05
            ' give &H3805.
            ModData = clsDriver.RxData(2) * 256 + clsDriver.RxData(3)
            'configure module: active mode, delay before disconnection
            If (ReadDFINEEPROM(ModAdd, 1, lblStatus) = False) Then GoTo EndSub
            ' Keeps the low nibble (buzzer and backlight bits) of location 1, then copies word bit
            ' 12 to bit 4 and bit 14 to bit 7; for &H3805 only bit 12 is set, giving low nibble Or
            ' &H10.
            TmpByte = clsDriver.RxData(3) And &HF
            If (ModData And 4096) <> 0 Then TmpByte = TmpByte Or &H10
            If (ModData And 16384) <> 0 Then TmpByte = TmpByte Or &H80
            If (ProgramDFINEEPROM(ModAdd, 1, TmpByte, lblStatus) = False) Then GoTo EndSub

            'configure module: polling time, startup mode and last mode
            TmpByte = ModData And &H3F
            ' Location 3 takes the word's low 6 bits, plus bit 11 as bit 6 and bit 13 as bit 7;
            ' &H3805 gives &H05 Or &H40 Or &H80 = &HC5.
            If (ModData And 2048) <> 0 Then TmpByte = TmpByte Or &H40
            If (ModData And 8192) <> 0 Then TmpByte = TmpByte Or &H80
            If (ProgramDFINEEPROM(ModAdd, 3, TmpByte, lblStatus) = False) Then GoTo EndSub

            'set backlight level
            If (ProgramDFINXEEPROM(ModAdd, mem, pwm, lblStatus) = False) Then GoTo EndSub

            'reset module
            If (ResetDFIN(ModAdd, lblStatus) = False) Then GoTo EndSub
            'Sent the OK message
            lblStatus.Text = LMsg(2)
        End If
' Every path after the lock is taken ends here, so the lock is released on both success and
' failure.
EndSub:
        clsDriver.Locked = Nothing
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Hide()
    End Sub

    Private Sub btnID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnID.Click
        Dim ModAdd As Byte

        ' Offers the driver dialog so the user can open the port, and gives up if it is still
        ' closed.
        If (clsDriver.PortOpen = False) Then
            clsDriver.ShowDriver()
            If (clsDriver.PortOpen = False) Then Exit Sub
        End If

        clsDriver.WaitPendingRx()          'Connection of piuDFIN to external bus: if there is any response we must wait...
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry()
        ModAdd = CByte(Val(txtAdd.Text))

        If ReadID(ModAdd, &H6E, &H39, lblStatus) = True Then
            ' High nibble of the status byte is shown in decimal and low nibble in hex, so &H3A
            ' displays "3.A".
            lblStatus.Text = "DFIGLASS - Ver.: " & Format(clsDriver.RxData(3) \ 16) & "." & Hex(clsDriver.RxData(3) Mod 16)
        ElseIf ReadID(ModAdd, &H6E, &HD9, lblStatus) = True Then
            lblStatus.Text = "DFIGLASS - Ver.: " & Format(clsDriver.RxData(3) \ 16) & "." & Hex(clsDriver.RxData(3) Mod 16)
        End If
EndSub:

        clsDriver.Locked = Nothing
    End Sub

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        Dim ModAdd, PWM As Byte
        Dim StatusFlags As Byte

        If (clsDriver.PortOpen = False) Then
            clsDriver.ShowDriver()
            If (clsDriver.PortOpen = False) Then Exit Sub
        End If

        clsDriver.WaitPendingRx()          'Connection of piuDFIN to external bus: if there is any response we must wait...
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry()
        ModAdd = CByte(Val(txtAdd.Text))

        If ReadID(ModAdd, &H6E, &H39, lblStatus) = False Then
            If ReadID(ModAdd, &H6E, &HD9, lblStatus) = False Then GoTo EndSub
        End If
        ' Saved now because the following reads overwrite RxData.
        StatusFlags = clsDriver.RxData(3)

        'read dfiglass configuration
        If (ReadDFINEEPROM(ModAdd, 1, lblStatus) = False) Then GoTo EndSub

        'read buzzer configuration
        If (clsDriver.RxData(3) And 2) <> 0 Then
            optBuzzerBus.Checked = True
        ElseIf (clsDriver.RxData(3) And 1) <> 0 Then
            optBuzzerON.Checked = True
        Else
            optBuzzerOFF.Checked = True
        End If

        'read backlight configuration
        If (clsDriver.RxData(3) And 8) <> 0 Then
            optBacklightBus.Checked = True
        ElseIf (clsDriver.RxData(3) And 4) <> 0 Then
            optBacklightON.Checked = True
        Else
            optBacklightOFF.Checked = True
        End If

        ' Only modules with status &H30 or more hold the temperature and PWM settings.
        If (StatusFlags >= &H30) Then
            'read temperature status
            If (ReadDFINXEEPROM(ModAdd, 264, lblStatus) = False) Then GoTo EndSub
            If (clsDriver.RxData(3) And 1) <> 0 Then
                chkTemperature.Checked = True
            Else
                chkTemperature.Checked = False
            End If
            'read temperature offset
            If (ReadDFINXEEPROM(ModAdd, 265, lblStatus) = False) Then GoTo EndSub
            txtOffset.Text = Format(clsDriver.RxData(3))
            ' The offset is a signed byte in tenths, with bit 7 set for negative values: &HF6 =
            ' 246 has low bits 118, giving -(128-118)/10 = -1.0, and &H19 = 25 gives 2.5.
            If (clsDriver.RxData(3) And 128) = 0 Then
                txtOffset.Text = Format(clsDriver.RxData(3) / 10, "0.0")
            Else
                txtOffset.Text = Format(-(128 - (clsDriver.RxData(3) And 127)) / 10, "0.0")
            End If

            'read PWM0
            If (ReadDFINXEEPROM(ModAdd, 257, lblStatus) = False) Then GoTo EndSub
            PWM = clsDriver.RxData(3)
            ' Clamps so the slider value stays within 0..MAXPWM; a stored 230 becomes 200 and
            ' shows as slider 0.
            If (PWM > MAXPWM) Then PWM = MAXPWM
            sldPWM0.Value = MAXPWM - PWM
            'read PWM1
            If (ReadDFINXEEPROM(ModAdd, 258, lblStatus) = False) Then GoTo EndSub
            PWM = clsDriver.RxData(3)
            If (PWM > MAXPWM) Then PWM = MAXPWM
            sldPWM1.Value = MAXPWM - PWM
        End If

        ' A failed step skips this line, so lblStatus keeps the text it had.
        lblStatus.Text = ""
EndSub:

        clsDriver.Locked = Nothing
    End Sub

    ''' <summary>
    ''' Writes the form's settings back in the same layout that btnRead_Click decodes, finishing
    ''' with location 3 and a module reset.
    ''' </summary>
    Private Sub btnProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgram.Click
        Dim ModData As Int32
        Dim ModAdd, TmpByte, StatusFlags As Byte

        If (clsDriver.PortOpen = False) Then
            clsDriver.ShowDriver()
            If (clsDriver.PortOpen = False) Then GoTo EndSub
        End If

        clsDriver.WaitPendingRx()          'Connection of piuDFIN to external bus: if there is any response we must wait...
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry()
        ModAdd = CByte(Val(txtAdd.Text))

        If ReadID(ModAdd, &H6E, &H39, lblStatus) = False Then
            If ReadID(ModAdd, &H6E, &HD9, lblStatus) = False Then GoTo EndSub
        End If
        StatusFlags = clsDriver.RxData(3)

        'Check connection Type
        If (PollDFOUT(ModAdd) = False) Then GoTo EndSub
        ModData = clsDriver.RxData(2) * 256 + clsDriver.RxData(3)

        'configure buzzer and backlight
        TmpByte = 0
        If (optBuzzerBus.Checked = True) Then
            TmpByte = TmpByte Or &H3
        ElseIf (optBuzzerON.Checked = True) Then
            TmpByte = TmpByte Or &H1
        End If
        If (optBacklightBus.Checked = True) Then
            TmpByte = TmpByte Or &HC
        ElseIf (optBacklightON.Checked = True) Then
            TmpByte = TmpByte Or &H4
        End If
        If (ModData And 4096) <> 0 Then TmpByte = TmpByte Or &H10
        If (ModData And 16384) <> 0 Then TmpByte = TmpByte Or &H80
        If (ProgramDFINEEPROM(ModAdd, 1, TmpByte, lblStatus) = False) Then GoTo EndSub

        If (StatusFlags >= &H30) Then
            'configure temperature
            If (chkTemperature.Checked = True) Then
                TmpByte = 1
            Else
                TmpByte = 0
            End If
            If (ProgramDFINXEEPROM(ModAdd, 264, TmpByte, lblStatus) = False) Then GoTo EndSub

            'configure temperature offset
            If (Val(CPoint(txtOffset.Text)) < 0) Then
                If (ProgramDFINXEEPROM(ModAdd, 265, CByte(256 + CInt(10 * Val(CPoint(txtOffset.Text))) And 255), lblStatus) = False) Then GoTo EndSub
            Else
                If (ProgramDFINXEEPROM(ModAdd, 265, CByte(CInt(10 * Val(CPoint(txtOffset.Text))) And 255), lblStatus) = False) Then GoTo EndSub
            End If

            'configure PWM0
            TmpByte = MAXPWM - sldPWM0.Value
            If (ProgramDFINXEEPROM(ModAdd, 257, TmpByte, lblStatus) = False) Then GoTo EndSub
            'configure PWM1
            TmpByte = MAXPWM - sldPWM1.Value
            If (ProgramDFINXEEPROM(ModAdd, 258, TmpByte, lblStatus) = False) Then GoTo EndSub

            'configure module: polling time, startup mode and last mode
            TmpByte = ModData And &H3F
            If (ModData And 2048) <> 0 Then TmpByte = TmpByte Or &H40
            If (ModData And 8192) <> 0 Then TmpByte = TmpByte Or &H80
            If (ProgramDFINEEPROM(ModAdd, 3, TmpByte, lblStatus) = False) Then GoTo EndSub

        Else
            'configure module: polling time, startup mode and last mode
            TmpByte = ModData And &H3F
            If (ModData And 2048) <> 0 Then TmpByte = TmpByte Or &H40
            If (ModData And 8192) <> 0 Then TmpByte = TmpByte Or &H80
            If (ProgramDFINEEPROM(ModAdd, 3, TmpByte, lblStatus) = False) Then GoTo EndSub
        End If

        'reset module
        If (ResetDFIN(ModAdd, lblStatus) = False) Then GoTo EndSub
        lblStatus.Text = LMsg(2)
EndSub:

        clsDriver.Locked = Nothing
    End Sub

    ''' <summary>
    ''' Selecting the whole text on entry or click lets a new value replace the old one directly.
    ''' </summary>
    Private Sub txtBoxes_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtAdd.Enter, txtOffset.Enter
        Dim Me_txt As TextBox

        Me_txt = CType(sender, TextBox)
        Me_txt.SelectAll()
    End Sub

    Private Sub txtBoxes_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles txtAdd.MouseDown, txtOffset.MouseDown
        Dim Me_txt As TextBox

        Me_txt = CType(sender, TextBox)
        Me_txt.SelectAll()
    End Sub

    Private Sub txtAdd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdd.KeyPress

        ' Digits accepted by InputDigit pass through; Enter moves focus to the Program button;
        ' every other key is discarded by setting Handled.
        If InputDigit(Asc(e.KeyChar)) = True Then Exit Sub

        If Asc(e.KeyChar) = 13 Then btnProgram.Focus()

        e.Handled = True
    End Sub

    Private Sub txtAdd_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.LostFocus
        Dim Me_txt As TextBox

        Me_txt = CType(sender, TextBox)
        ' Keeps the address within 1..255, so an empty box becomes "1" and "300" becomes "255"
        ' before CByte(Val(...)) uses it.
        If (Val(Me_txt.Text)) < 1 Then Me_txt.Text = "1"
        If (Val(Me_txt.Text)) > 255 Then Me_txt.Text = "255"
    End Sub

    Private Sub txtOffset_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOffset.KeyPress
        Dim Me_txt As TextBox

        Me_txt = CType(sender, TextBox)
        If InputDigit(Asc(e.KeyChar)) = True Then Exit Sub

        ' Besides digits, the decimal point, comma and minus sign are allowed for signed decimal
        ' offsets.
        If e.KeyChar = "." Then Exit Sub
        If e.KeyChar = "," Then Exit Sub
        If e.KeyChar = "-" Then Exit Sub

        If Asc(e.KeyChar) = 13 Then btnProgram.Focus()

        e.Handled = True
    End Sub

    Private Sub txtOffset_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOffset.LostFocus
        Dim Me_txt As TextBox

        Me_txt = CType(sender, TextBox)
        ' -12.8..12.7 is exactly the range of one signed byte in tenths (-128..127).
        If (Val(CPoint(Me_txt.Text))) < -12.8 Then Me_txt.Text = Format(-12.8)
        If (Val(CPoint(Me_txt.Text))) > 12.7 Then Me_txt.Text = Format(+12.7)
    End Sub

    Private Sub frmDFIGLASSCfg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
    Handles Me.FormClosing
        ' Closing by the user only hides the form, so the same instance and its field values are
        ' reused when it is shown again.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub frmDFIGLASSCfg_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load

        ' Both sliders span 0..MAXPWM, matching the clamp applied on read.
        sldPWM0.Maximum = MAXPWM
        sldPWM1.Maximum = MAXPWM
    End Sub

    Private Sub sldPWM0_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles sldPWM0.MouseUp
        ' &H101 and &H102 are locations 257 and 258, the same PWM0 and PWM1 locations used by the
        ' Read and Program buttons.
        SetSlider(&H101, CByte(MAXPWM - sldPWM0.Value))
    End Sub

    Private Sub sldPWM1_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles sldPWM1.MouseUp
        SetSlider(&H102, CByte(MAXPWM - sldPWM1.Value))
    End Sub
End Class
