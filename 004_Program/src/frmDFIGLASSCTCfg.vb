' Configures one device on the bus, addressed by the number in txtAdd, through the shared
' clsDriver port. Each handler follows the same sequence: make sure the port is open, wait for
' pending reception, lock the driver to this form's handle, load MaxRetry, then check the ID with
' ReadID before reading or writing. btnRead fills the controls from EEPROM and XEEPROM cells,
' btnProgram encodes the controls back into those same cells and then calls ResetDFIN, and the PWM
' sliders write their single cell as soon as the mouse is released. Every exit after locking
' clears clsDriver.Locked.
Imports DXPDriver

Public Class frmDFIGLASSCTCfg

    ''' <summary>
    ''' Top of the PWM scale: sliders show MAXPWM minus the stored byte, and stored values above it
    ''' are capped on read.
    ''' </summary>
    Const MAXPWM As Integer = 200

    Private IDCode As Byte
    ''' <summary>
    ''' Writes one XEEPROM cell and calls ResetDFIN, with the same ID check and locking as the
    ''' buttons. Unlike them it does not open the driver dialog; if the port is closed it only
    ''' clears the lock.
    ''' </summary>
    Private Sub SetSlider(ByVal mem As Integer, ByVal pwm As Byte)
        Dim myLocked As IntPtr = IntPtr.Zero

        If clsDriver.PortOpen = False Then
            GoTo Timeout
        End If

        ' Pending reception must finish before the lock is taken, or a late reply could be taken
        ' as the answer to this form's request.
        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry

        With Me
            Dim Add As Byte = CByte(Val(.txtAdd.Text))
            ' Each step jumps to Timeout on the first failure, so no later write is attempted and
            ' the lock is still released.
            If ReadID(Add, 110, 106, .lblStatus) = False Then
                GoTo Timeout
            End If
            If ProgramDFINXEEPROM(Add, mem, pwm, .lblStatus) = False Then
                GoTo Timeout
            End If
            If ResetDFIN(Add, .lblStatus) = False Then
                GoTo Timeout
            End If
            .lblStatus.Text = LMsg(2) 'Programma eseguito.
        End With

Timeout:
        clsDriver.Locked = myLocked
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Reads the ID and shows the firmware version from RxData(3): the high nibble is shown in
    ''' decimal and the low nibble in hex, so a byte of &amp;H1A shows "Ver.: 1.A".
    ''' </summary>
    Private Sub btnID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnID.Click
        Dim myLocked As IntPtr = IntPtr.Zero
        ' If the port is closed, the driver dialog is shown once; if the port is still closed
        ' afterwards, the handler leaves before anything is locked.
        If clsDriver.PortOpen = False Then
            clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then
                Exit Sub
            End If
        End If

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry

        With Me
            Dim Add As Byte = CByte(Val(.txtAdd.Text))
            If ReadID(Add, 110, 106, .lblStatus) Then
                .lblStatus.Text = "DFIGLASS/CT - Ver.: " & Format(clsDriver.RxData(3) \ 16) & "." & Hex(clsDriver.RxData(3) Mod 16)
            End If
        End With

        clsDriver.Locked = myLocked
    End Sub

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        Dim myLocked As IntPtr = IntPtr.Zero
        If clsDriver.PortOpen = False Then
            clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then
                Exit Sub
            End If
        End If

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry

        With Me
            Dim i As Integer
            Dim Add As Byte = CByte(Val(.txtAdd.Text))

            ' Fields are cleared first, so a read that stops partway leaves them empty instead of
            ' showing values from another device.
            .txtThreshold1.Text = "" : .txtHysteresis1.Text = ""
            .txtThreshold2.Text = "" : .txtHysteresis2.Text = ""
            .txtProximity.Text = "" : .txtOffset.Text = ""

            If ReadID(Add, 110, 106, .lblStatus) = False Then
                GoTo Timeout
            End If
            '-----------------------------------
            If ReadDFINXEEPROM(Add, 264, .lblStatus) = False Then
                GoTo Timeout
            End If
            ' XEEPROM 264 is a flag byte: bit 0 humidity, bit 1 buzzer, bit 2 backlight, bit 3
            ' TinStandBy, bit 4 PWMLow, bit 5 fan; btnProgram builds it with the same layout.
            i = clsDriver.RxData(3)

            If (i And &H1) <> 0 Then
                If ReadDFINXEEPROM(Add, 256, .lblStatus) = False Then
                    GoTo Timeout
                End If
                ' The humidity option shows ON only when bit 0 of 264 is set and, in addition,
                ' cell 256 has any of the bits in mask &H31 set.
                If (clsDriver.RxData(3) And &H31) <> 0 Then
                    optHumidityON.Checked = True
                Else
                    optHumidityOFF.Checked = True
                End If
            Else
                optHumidityOFF.Checked = True
            End If

            If (i And &H2) <> 0 Then
                optBuzzerON.Checked = True
            Else
                optBuzzerOFF.Checked = True
            End If

            ' Bit 2 takes precedence over bit 3: if both are set, only Backlight ON is selected.
            If (i And &H4) <> 0 Then
                optBacklightON.Checked = True
            Else
                If (i And &H8) <> 0 Then
                    optTinStandBy.Checked = True
                Else
                    optBacklightOFF.Checked = True
                End If
            End If

            'PWMLow
            If (i And &H10) <> 0 Then
                chkPWMLow.Checked = True
            Else
                chkPWMLow.Checked = False
            End If

            If (i And &H20) <> 0 Then
                chkFan.Checked = True
            Else
                chkFan.Checked = False
            End If

            '-------------------------------------
            If ReadDFINEEPROM(Add, 7, .lblStatus) = False Then
                GoTo Timeout
            End If
            .txtOffset.Text = Format(clsDriver.RxData(3))

            ' The offset is a signed byte in tenths. When bit 7 is clear the value is used as is;
            ' when it is set the value is negative: &H85 (133) gives 133 And 127 = 5, then
            ' -(128-5)/10 = -12.3.
            If (clsDriver.RxData(3) And &H80) = 0 Then
                .txtOffset.Text = Format((clsDriver.RxData(3)) / 10, "0.0")
            Else
                .txtOffset.Text = Format(-(128 - (clsDriver.RxData(3) And &H7F)) / 10, "0.0")
            End If
            '-------------------------------------
            If ReadDFINXEEPROM(Add, 259, .lblStatus) = False Then
                GoTo Timeout
            End If
            .txtProximity.Text = Format(clsDriver.RxData(3))
            '-------------------------------------
            If ReadDFINXEEPROM(Add, 257, .lblStatus) = False Then
                GoTo Timeout
            End If
            ' PWM cells are capped at MAXPWM, then inverted for the slider: a stored 50 puts the
            ' slider at 150.
            i = clsDriver.RxData(3)
            If i > MAXPWM Then i = MAXPWM
            sldPWM0.Value = MAXPWM - i

            If ReadDFINXEEPROM(Add, 258, .lblStatus) = False Then
                GoTo Timeout
            End If
            i = clsDriver.RxData(3)
            If i > MAXPWM Then i = MAXPWM
            sldPWM1.Value = MAXPWM - i
            '--------------------------------------
            If ReadDFINEEPROM(Add, 2, .lblStatus) = False Then
                GoTo Timeout
            End If
            ' Thresholds are 16-bit values, high byte first, in tenths with 2730 added: bytes 11
            ' and 164 give 2980, and (2980-2730)/10 shows 25.0.
            i = clsDriver.RxData(3) * 256
            If ReadDFINEEPROM(Add, 3, .lblStatus) = False Then
                GoTo Timeout
            End If
            i += clsDriver.RxData(3)
            .txtThreshold1.Text = Format((i - 2730) / 10, "0.0")
            '--------------------------------------
            If ReadDFINEEPROM(Add, 4, .lblStatus) = False Then
                GoTo Timeout
            End If
            i = clsDriver.RxData(3) * 256
            If ReadDFINEEPROM(Add, 5, .lblStatus) = False Then
                GoTo Timeout
            End If
            i += clsDriver.RxData(3)
            .txtThreshold2.Text = Format((i - 2730) / 10, "0.0")
            '-----------------------------------
            If ReadDFINEEPROM(Add, 8, .lblStatus) = False Then
                GoTo Timeout
            End If
            i = clsDriver.RxData(3)
            ' Hysteresis is one byte in tenths, so 255 shows as 25.5.
            .txtHysteresis1.Text = Format(i / 10, "0.0")
            '------------------------------------
            If ReadDFINEEPROM(Add, 9, .lblStatus) = False Then
                GoTo Timeout
            End If
            i = clsDriver.RxData(3)
            .txtHysteresis2.Text = Format(i / 10, "0.0")

            .lblStatus.Text = ""
            '-------------------------------------


        End With

        ' On success the lock is released here and the handler exits before Timeout; both paths
        ' end with the lock cleared.
        clsDriver.Locked = myLocked
        Exit Sub
Timeout:
        clsDriver.Locked = myLocked
    End Sub

    ''' <summary>
    ''' Writes every setting in a fixed order and calls ResetDFIN only once all writes have
    ''' succeeded; a failure stops midway and leaves the earlier cells already written.
    ''' </summary>
    Private Sub btnProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgram.Click
        Dim myLocked As IntPtr = IntPtr.Zero
        If clsDriver.PortOpen = False Then
            clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then GoTo Timeout
        End If

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry

        With Me
            Dim i As Integer
            Dim Add As Byte = CByte(Val(.txtAdd.Text))
            Dim d As Byte
            If ReadID(Add, 110, 106, .lblStatus) = False Then
                GoTo Timeout
            End If
            '----------------------
            If PollDFOUT(Add) = False Then
                GoTo Timeout
            End If
            ' The polled 16-bit value is kept so that its bit 15 can be copied into bit 7 of the
            ' flag byte written below.
            i = clsDriver.RxData(2) * 256 + clsDriver.RxData(3)
            '-----------------------------------
            d = 0
            ' The flag byte is rebuilt from scratch on each write; any bit not set by a control
            ' below stays 0, except bit 7.
            If .optHumidityON.Checked = True Then
                d = d Or 1
            End If
            If .optBuzzerON.Checked = True Then
                d = d Or 2
            End If
            If .optBacklightON.Checked = True Then
                d = d Or 4
            End If
            If .optTinStandBy.Checked = True Then
                d = d Or 8
            End If

            'PWMLow
            If .chkPWMLow.Checked = True Then
                d = d Or &H10
            End If

            If .chkFan.Checked = True Then
                d = d Or &H20
            End If

            If (i And &H8000) <> 0 Then
                d = d Or &H80
            End If

            If ProgramDFINXEEPROM(Add, 264, d, .lblStatus) = False Then
                GoTo Timeout
            End If
            '-----------------------------------
            If Val(CPoint(.txtOffset.Text)) < 0 Then
                If ProgramDFINEEPROM(Add, 7, CByte(256 + CInt(10 * Val(CPoint(.txtOffset.Text))) And 255), .lblStatus) = False Then
                    GoTo Timeout
                End If
            Else
                If ProgramDFINEEPROM(Add, 7, CByte(CInt(10 * Val(CPoint(.txtOffset.Text))) And 255), .lblStatus) = False Then
                    GoTo Timeout
                End If
            End If
            '-----------------------------------
            d = ((CPoint(txtThreshold1.Text) * 10 + 2730) And &HFF00) / 256
            If ProgramDFINEEPROM(Add, 2, d, .lblStatus) = False Then
                GoTo Timeout
            End If
            d = (CPoint(txtThreshold1.Text) * 10 + 2730) And &HFF
            If ProgramDFINEEPROM(Add, 3, d, .lblStatus) = False Then
                GoTo Timeout
            End If
            '-----------------------------------
            d = ((CPoint(txtThreshold2.Text) * 10 + 2730) And &HFF00) / 256
            If ProgramDFINEEPROM(Add, 4, d, .lblStatus) = False Then
                GoTo Timeout
            End If
            d = (CPoint(txtThreshold2.Text) * 10 + 2730) And &HFF
            If ProgramDFINEEPROM(Add, 5, d, .lblStatus) = False Then
                GoTo Timeout
            End If
            '-----------------------------------
            d = CByte(CPoint(txtHysteresis1.Text) * 10)
            If ProgramDFINEEPROM(Add, 8, d, .lblStatus) = False Then
                GoTo Timeout
            End If
            '-----------------------------------
            d = CByte(CPoint(txtHysteresis2.Text) * 10)
            If ProgramDFINEEPROM(Add, 9, d, .lblStatus) = False Then
                GoTo Timeout
            End If
            '-----------------------------------
            d = CByte(txtProximity.Text)
            If ProgramDFINXEEPROM(Add, 259, d, .lblStatus) = False Then
                GoTo Timeout
            End If
            '-----------------------------------
            d = CByte(MAXPWM - sldPWM0.Value)
            If ProgramDFINXEEPROM(Add, 257, d, .lblStatus) = False Then
                GoTo Timeout
            End If
            '-----------------------------------
            d = CByte(MAXPWM - sldPWM1.Value)
            If ProgramDFINXEEPROM(Add, 258, d, .lblStatus) = False Then
                GoTo Timeout
            End If

            If ResetDFIN(Add, .lblStatus) = False Then
                GoTo Timeout
            End If
            .lblStatus.Text = LMsg(2) 'Programma eseguito.
            '---------------------------------------------------------
        End With

Timeout:
        clsDriver.Locked = myLocked
    End Sub

    ''' <summary>
    ''' Selecting the whole text on entry or click means that typing replaces the old value.
    ''' </summary>
    Private Sub txtBoxes_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAdd.Enter, txtProximity.Enter, _
          txtThreshold1.Enter, txtHysteresis1.Enter, txtThreshold2.Enter, txtHysteresis2.Enter, txtOffset.Enter
        Dim Box As TextBox = CType(sender, TextBox)
        Box.SelectAll()
    End Sub

    Private Sub txtBoxes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAdd.MouseDown, txtProximity.MouseDown, _
          txtThreshold1.MouseDown, txtHysteresis1.MouseDown, txtThreshold2.MouseDown, txtHysteresis2.MouseDown, txtOffset.MouseDown

        Dim Box As TextBox = CType(sender, TextBox)
        Box.SelectAll()
    End Sub

    Private Sub txtBoxes_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdd.KeyPress, txtProximity.KeyPress, _
                  txtThreshold1.KeyPress, txtHysteresis1.KeyPress, txtThreshold2.KeyPress, txtHysteresis2.KeyPress

        Dim Box As TextBox = CType(sender, TextBox)

        ' Digits, '.' and ',' pass through to the box. Any other key is swallowed and moves the
        ' focus to the next field in order, ending at btnProgram.
        If InputDigit(Asc(e.KeyChar)) = True Then
        ElseIf e.KeyChar = "." Then
            Exit Sub
        ElseIf e.KeyChar = "," Then
            Exit Sub
        Else
            With Me
                Select Case Box.Name
                    Case "txtAdd"
                        .txtProximity.Focus()
                    Case "txtProximity"
                        .txtThreshold1.Focus()
                    Case "txtThreshold1"
                        .txtHysteresis1.Focus()
                    Case "txtHysteresis1"
                        .txtThreshold2.Focus()
                    Case "txtThreshold2"
                        .txtHysteresis2.Focus()
                    Case "txtHysteresis2"
                        .btnProgram.Focus()
                End Select
            End With
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' The address and proximity are single bytes, so the values are clamped to the range 1 to 255
    ''' when the box loses focus.
    ''' </summary>
    Private Sub txtAdd_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.LostFocus, txtProximity.LostFocus
        Dim Box As TextBox = CType(sender, TextBox)
        If Val(Box.Text) < 1 Then
            Box.Text = "1"
        End If
        If Val(Box.Text) > 255 Then
            Box.Text = "255"
        End If
    End Sub

    ''' <summary>
    ''' Like the shared key handler, but it also allows '-' for negative offsets. Only Enter moves
    ''' the focus, and it moves it to btnProgram.
    ''' </summary>
    Private Sub txtOffset_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOffset.KeyPress
        Dim Box As TextBox = CType(sender, TextBox)

        If InputDigit(Asc(e.KeyChar)) = True Then
        ElseIf e.KeyChar = "." Then
            Exit Sub
        ElseIf e.KeyChar = "," Then
            Exit Sub
        ElseIf e.KeyChar = "-" Then
            Exit Sub
        Else
            If Asc(e.KeyChar) = 13 Then
                Me.btnProgram.Focus()
            End If
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The limits -12.8 and 12.7 match the range of a signed byte in tenths (-128 to 127).
    ''' </summary>
    Private Sub txtOffset_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOffset.LostFocus
        Dim Box As TextBox = CType(sender, TextBox)
        If Val(CPoint(Box.Text)) < -12.8 Then
            Box.Text = Format(-12.8)
        End If
        If Val(CPoint(Box.Text)) > 12.7 Then
            Box.Text = Format(12.7)
        End If
    End Sub

    ''' <summary>
    ''' Clamps the value to the range 0 to 40 and reformats it to one decimal; 40.0 encodes to 3130,
    ''' which fits the two-byte field.
    ''' </summary>
    Private Sub txtThreshold_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtThreshold1.LostFocus, txtThreshold2.LostFocus
        Dim Box As TextBox = CType(sender, TextBox)
        If Val(CPoint(Box.Text)) < 0 Then
            Box.Text = "0"
        End If
        If Val(CPoint(Box.Text)) > 40 Then
            Box.Text = "40,0"
        End If
        Box.Text = Format(Val(CPoint(Box.Text)), "0.0")
    End Sub

    ''' <summary>
    ''' Clamps the value to the range 0 to 25.5 so that its tenths fit the one-byte hysteresis cell.
    ''' </summary>
    Private Sub txtHysteresis_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHysteresis1.LostFocus, txtHysteresis2.LostFocus
        Dim Box As TextBox = CType(sender, TextBox)
        If Val(CPoint(Box.Text)) < 0 Then
            Box.Text = "0"
        End If
        If Val(CPoint(Box.Text)) > 25.5 Then
            Box.Text = "25,5"
        End If
        Box.Text = Format(Val(CPoint(Box.Text)), "0.0")
    End Sub

    ''' <summary>
    ''' A close by the user only hides the form, so the instance and its field values survive for
    ''' the next time it is shown; closes for other reasons go ahead.
    ''' </summary>
    Private Sub frmDFIGLASSCfg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' The slider maximum is set to MAXPWM so that MAXPWM minus Value always stays between 0 and
    ''' 200 and fits a byte.
    ''' </summary>
    Private Sub frmDFIGLASSCfg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sldPWM0.Maximum = MAXPWM
        sldPWM1.Maximum = MAXPWM
    End Sub

    ''' <summary>
    ''' Releasing the slider writes its cell at once (257 for sldPWM0, 258 for sldPWM1) without
    ''' pressing Program.
    ''' </summary>
    Private Sub sldPWM0_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles sldPWM0.MouseUp
        SetSlider(257, CByte(MAXPWM - sldPWM0.Value))
    End Sub

    Private Sub sldPWM1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles sldPWM1.MouseUp
        SetSlider(258, CByte(MAXPWM - sldPWM1.Value))
    End Sub


End Class
