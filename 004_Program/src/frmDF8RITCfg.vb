' Configuration dialog that reads, edits and writes per-motor settings and a mode byte on a device
' reached through clsDriver. TargetId picks one of two variants: four motors (10) or two motors
' plus an input option (74). Each button handler runs the same sequence: make sure the port is
' open, offering the driver dialog once; wait for pending reception; claim clsDriver.Locked with
' this form's handle; check the device with ReadID; do its EEPROM reads or writes; then release
' the lock at label L0, which every failing step also jumps to. Read results come from
' clsDriver.RxData(3) and are scaled for display, and Program reverses that scaling before
' writing. The key and focus handlers restrict and clamp input so that each scaled value is at
' most 255.
Imports DXPDriver

Public Class frmDF8RITCfg
    ''' <summary>
    ''' Selects the device variant: 10 (the default) gives four motors, and 74 gives two motors plus
    ''' the input checkbox. It is set from outside through SetTargetId and read by every handler,
    ''' and the same value is passed as the third argument of ReadID.
    ''' </summary>
    Dim TargetId As Byte = 10

    ''' <summary>
    ''' Only hides the form, so the instance, its TargetId and its field contents stay alive for the
    ''' next show.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, _
                       ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Hide()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Reads the identification reply and shows the firmware version as two nibbles of RxData(3).
    ''' For example, 26 (&amp;H1A) gives 26 \ 16 = 1 and Hex(26 Mod 16) = "A", so the label shows
    ''' "1.A".
    ''' </summary>
    Private Sub btnID_Click(ByVal sender As Object, _
                       ByVal e As System.EventArgs) Handles btnID.Click
        If clsDriver.PortOpen = False Then
            Call clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then
                Exit Sub
            End If
        End If
        Call clsDriver.WaitPendingRx()
        ' Setting Locked to this form's handle must happen only after WaitPendingRx. Every path
        ' after this point reaches L0, which resets it to 0.
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry

        ' Val returns 0 for empty or non-numeric text. Values above 255 would not fit a Byte,
        ' which is why the LostFocus handler clamps this box to 1..255.
        Dim Add As Byte = Val(txtAdd.Text)
        If TargetId = 74 Then
            If Not ReadID(Add, 111, 74, lblStatus) Then GoTo L0
            lblStatus.Text = "DF4RI - Ver.: " & _
                             Format(clsDriver.RxData(3) \ 16, "") & "." & _
                             Hex(clsDriver.RxData(3) Mod 16)
        Else
            If Not ReadID(Add, 111, 10, lblStatus) Then GoTo L0
            lblStatus.Text = "DF8RIT - Ver.: " & _
                             Format(clsDriver.RxData(3) \ 16, "") & "." & _
                             Hex(clsDriver.RxData(3) Mod 16)
        End If

' Common exit for both success and failure, so the driver lock is always released.
L0:
        clsDriver.Locked = 0
    End Sub

    ''' <summary>
    ''' Fills the form from the device's EEPROM. Each ReadDFOUTXEEPROM leaves the returned byte in
    ''' clsDriver.RxData(3), so every value must be copied out before the next read overwrites it. A
    ''' failed read jumps to L0, and the fields that were not yet reached stay blank.
    ''' </summary>
    Private Sub btnRead_Click(ByVal sender As System.Object, _
                       ByVal e As System.EventArgs) Handles btnRead.Click
        Dim Add As Byte
        If clsDriver.PortOpen = False Then
            Call clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then
                Exit Sub
            End If
        End If
        Call clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry

        ' Clearing first means a read that stops partway leaves blanks rather than values from an
        ' earlier device.
        txtOpenM1.Text = ""
        txtCloseM1.Text = ""
        txtTimeoutM1.Text = ""
        txtStepM1.Text = ""

        txtOpenM2.Text = ""
        txtCloseM2.Text = ""
        txtTimeoutM2.Text = ""
        txtStepM2.Text = ""

        txtOpenM3.Text = ""
        txtCloseM3.Text = ""
        txtTimeoutM3.Text = ""
        txtStepM3.Text = ""

        txtOpenM4.Text = ""
        txtCloseM4.Text = ""
        txtTimeoutM4.Text = ""
        txtStepM4.Text = ""

        Add = Val(txtAdd.Text)
        If TargetId = 74 Then
            If Not ReadID(Add, 111, 74, lblStatus) Then GoTo L0
        Else
            If Not ReadID(Add, 111, 10, lblStatus) Then GoTo L0
        End If

        If Not ReadDFOUTXEEPROM(Add, 760, lblStatus) Then GoTo L0
        ' Open and close times are stored at double resolution: a stored 25 shows as "12.5", and
        ' 255 shows as "127.5".
        txtOpenM1.Text = Format(clsDriver.RxData(3) / 2, "0.0")
        If Not ReadDFOUTXEEPROM(Add, 761, lblStatus) Then GoTo L0
        txtCloseM1.Text = Format(clsDriver.RxData(3) / 2, "0.0")
        If Not ReadDFOUTXEEPROM(Add, 6, lblStatus) Then GoTo L0
        txtTimeoutM1.Text = Format(clsDriver.RxData(3), "")
        ' A stored timeout of 0 is displayed as 60 and not as 0, so a later Program writes 60
        ' back.
        If txtTimeoutM1.Text = "0" Then txtTimeoutM1.Text = "60"
        If Not ReadDFOUTXEEPROM(Add, 756, lblStatus) Then GoTo L0
        ' The step is stored divided by ten, so a stored 12 shows as 120.
        txtStepM1.Text = Format(10 * clsDriver.RxData(3), "")

        If Not ReadDFOUTXEEPROM(Add, 762, lblStatus) Then GoTo L0
        txtOpenM2.Text = Format(clsDriver.RxData(3) / 2, "0.0")
        If Not ReadDFOUTXEEPROM(Add, 763, lblStatus) Then GoTo L0
        txtCloseM2.Text = Format(clsDriver.RxData(3) / 2, "0.0")
        If Not ReadDFOUTXEEPROM(Add, 8, lblStatus) Then GoTo L0
        txtTimeoutM2.Text = Format(clsDriver.RxData(3), "")
        If txtTimeoutM2.Text = "0" Then txtTimeoutM2.Text = "60"
        If Not ReadDFOUTXEEPROM(Add, 757, lblStatus) Then GoTo L0
        ' The byte read from 757 is only checked for success. The box shows motor 1's step text,
        ' and Program also writes motor 1's step to every motor.
        txtStepM2.Text = txtStepM1.Text

        ' Motors 3 and 4 exist only on the four-motor variant. With TargetId 74 their boxes stay
        ' blank.
        If TargetId = 10 Then
            If Not ReadDFOUTXEEPROM(Add, 764, lblStatus) Then GoTo L0
            txtOpenM3.Text = Format(clsDriver.RxData(3) / 2, "0.0")
            If Not ReadDFOUTXEEPROM(Add, 765, lblStatus) Then GoTo L0
            txtCloseM3.Text = Format(clsDriver.RxData(3) / 2, "0.0")
            If Not ReadDFOUTXEEPROM(Add, 10, lblStatus) Then GoTo L0
            txtTimeoutM3.Text = Format(clsDriver.RxData(3), "")
            If txtTimeoutM3.Text = "0" Then txtTimeoutM3.Text = "60"
            If Not ReadDFOUTXEEPROM(Add, 758, lblStatus) Then GoTo L0
            txtStepM3.Text = txtStepM1.Text

            If Not ReadDFOUTXEEPROM(Add, 766, lblStatus) Then GoTo L0
            txtOpenM4.Text = Format(clsDriver.RxData(3) / 2, "0.0")
            If Not ReadDFOUTXEEPROM(Add, 767, lblStatus) Then GoTo L0
            txtCloseM4.Text = Format(clsDriver.RxData(3) / 2, "0.0")
            If Not ReadDFOUTXEEPROM(Add, 12, lblStatus) Then GoTo L0
            txtTimeoutM4.Text = Format(clsDriver.RxData(3), "")
            If txtTimeoutM4.Text = "0" Then txtTimeoutM4.Text = "60"
            If Not ReadDFOUTXEEPROM(Add, 759, lblStatus) Then GoTo L0
            txtStepM4.Text = txtStepM1.Text
        End If

        ' Address 1 holds a bit mask. Bits 0 to 3 enable motors 1 to 4, bit 5 selects manual, bit
        ' 6 clears the input option (74 only), and bit 7 selects real time. For example, 163
        ' (&HA3) sets bits 0, 1, 5 and 7: motors 1 and 2 enabled, manual, real time.
        If Not ReadDFOUTXEEPROM(Add, 1, lblStatus) Then GoTo L0

        If (clsDriver.RxData(3) And 1) = 0 Then
            chkM1.Checked = False
        Else
            chkM1.Checked = True
        End If
        If (clsDriver.RxData(3) And 2) = 0 Then
            chkM2.Checked = False
        Else
            chkM2.Checked = True
        End If
        ' These are called directly because Checked raises CheckedChanged only when the value
        ' changes, while Activated may have made the boxes visible regardless of the checkbox
        ' state. The handlers ignore their arguments, so Nothing is fine.
        Call chkM1_CheckedChanged(Nothing, Nothing)
        Call chkM2_CheckedChanged(Nothing, Nothing)

        If TargetId = 10 Then
            If (clsDriver.RxData(3) And 4) = 0 Then
                chkM3.Checked = False
            Else
                chkM3.Checked = True
            End If
            If (clsDriver.RxData(3) And 8) = 0 Then
                chkM4.Checked = False
            Else
                chkM4.Checked = True
            End If
            Call chkM3_CheckedChanged(Nothing, Nothing)
            Call chkM4_CheckedChanged(Nothing, Nothing)
        Else
            ' The logic is inverted: a clear bit 6 means the input checkbox is ticked.
            If (clsDriver.RxData(3) And 64) = 0 Then
                chkInput.Checked = True
            Else
                chkInput.Checked = False
            End If
        End If

        ' Bit 7 and bit 5 each choose between a pair of option buttons, so setting one of the pair
        ' clears the other.
        If (clsDriver.RxData(3) And 128) = 0 Then
            optPosition.Checked = True
        Else
            optRealTime.Checked = True
        End If

        If (clsDriver.RxData(3) And 32) = 0 Then
            optAuto.Checked = True
        Else
            optManual.Checked = True
        End If

        lblStatus.Text = ""

L0:
        clsDriver.Locked = 0
    End Sub

    ''' <summary>
    ''' Writes the form back to the device. Parameters go only for ticked motors; an unticked
    ''' motor's EEPROM values are left as they were. The mode byte is written after all the
    ''' parameters, and then the device is reset. Any failure jumps to L0 and skips the mode byte
    ''' and the reset, but parameters already written stay written.
    ''' </summary>
    Private Sub btnProgram_Click(ByVal sender As Object, _
                       ByVal e As System.EventArgs) Handles btnProgram.Click
        Dim Add, tmp As Byte
        If clsDriver.PortOpen = False Then
            Call clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then
                Exit Sub
            End If
        End If
        Call clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry

        lblStatus.Text = ""
        Add = Val(txtAdd.Text)
        If TargetId = 74 Then
            If Not ReadID(Add, 111, 74, lblStatus) Then GoTo L0
        Else
            If Not ReadID(Add, 111, 10, lblStatus) Then GoTo L0
        End If

        ' tmp collects the mode byte for address 1, mirroring the bit layout decoded in
        ' btnRead_Click. Bit 4 is never set.
        tmp = 0
        If chkM1.Checked Then
            tmp = tmp Or &H1
            ' This reverses the read scaling: "12.5" is doubled to 25. The LostFocus clamp at
            ' 127.5 keeps the result at or below 255.
            If Not ProgramDFOUTXEEPROM(Add, 760, 2 * CPoint(txtOpenM1.Text), _
                                                                lblStatus) Then GoTo L0
            If Not ProgramDFOUTXEEPROM(Add, 761, 2 * CPoint(txtCloseM1.Text), _
                                                                lblStatus) Then GoTo L0
            If Not ProgramDFOUTXEEPROM(Add, 6, Val(txtTimeoutM1.Text), _
                                                                lblStatus) Then GoTo L0
            ' Integer division by ten: "125" becomes 12, and the clamp at 2550 keeps the result at
            ' or below 255.
            If Not ProgramDFOUTXEEPROM(Add, 756, Val(txtStepM1.Text) \ 10, _
                                                                lblStatus) Then GoTo L0
        End If
        If chkM2.Checked Then
            tmp = tmp Or &H2
            If Not ProgramDFOUTXEEPROM(Add, 762, 2 * CPoint(txtOpenM2.Text), _
                                                                lblStatus) Then GoTo L0
            If Not ProgramDFOUTXEEPROM(Add, 763, 2 * CPoint(txtCloseM2.Text), _
                                                                lblStatus) Then GoTo L0
            If Not ProgramDFOUTXEEPROM(Add, 8, Val(txtTimeoutM2.Text), _
                                                                lblStatus) Then GoTo L0
            ' Motor 1's step text is used for every motor, matching how btnRead_Click fills the
            ' other step boxes.
            If Not ProgramDFOUTXEEPROM(Add, 757, Val(txtStepM1.Text) \ 10, _
                                                                lblStatus) Then GoTo L0
        End If

        If TargetId = 10 Then
            If chkM3.Checked Then
                tmp = tmp Or &H4
                If Not ProgramDFOUTXEEPROM(Add, 764, 2 * CPoint(txtOpenM3.Text), _
                                                                    lblStatus) Then GoTo L0
                If Not ProgramDFOUTXEEPROM(Add, 765, 2 * CPoint(txtCloseM3.Text), _
                                                                    lblStatus) Then GoTo L0
                If Not ProgramDFOUTXEEPROM(Add, 10, Val(txtTimeoutM3.Text), _
                                                                    lblStatus) Then GoTo L0
                If Not ProgramDFOUTXEEPROM(Add, 758, Val(txtStepM1.Text) \ 10, _
                                                                    lblStatus) Then GoTo L0
            End If
            If chkM4.Checked Then
                tmp = tmp Or &H8
                If Not ProgramDFOUTXEEPROM(Add, 766, 2 * CPoint(txtOpenM4.Text), _
                                                                    lblStatus) Then GoTo L0
                If Not ProgramDFOUTXEEPROM(Add, 767, 2 * CPoint(txtCloseM4.Text), _
                                                                    lblStatus) Then GoTo L0
                If Not ProgramDFOUTXEEPROM(Add, 12, Val(txtTimeoutM4.Text), _
                                                                    lblStatus) Then GoTo L0
                If Not ProgramDFOUTXEEPROM(Add, 759, Val(txtStepM1.Text) \ 10, _
                                                                    lblStatus) Then GoTo L0
            End If
        End If

        ' The mode bits are added after the motor bits, so tmp is complete before the single write
        ' to address 1.
        If optRealTime.Checked Then tmp = tmp Or &H80
        If TargetId = 74 Then
            ' This is inverted to match the read: an unticked input sets bit 6.
            If chkInput.Checked = False Then tmp = tmp Or &H40
        End If
        If optManual.Checked Then tmp = tmp Or &H20
        If Not ProgramDFOUTXEEPROM(Add, 1, tmp, lblStatus) Then GoTo L0

        ' The reset comes last so it runs only after every write has succeeded. LMsg(2) is shown
        ' only on full success.
        If Not ResetDFOUT(Add, lblStatus) Then GoTo L0
        lblStatus.Text = LMsg(2)

L0:
        clsDriver.Locked = 0
    End Sub

    ''' <summary>
    ''' Runs on each activation, so a change made through SetTargetId between showings takes effect
    ''' here. It first makes motors 1 and 2 visible, then shows or hides motors 3 and 4 and the
    ''' input option by variant. The title swap depends on the current caption containing the other
    ''' variant's name.
    ''' </summary>
    Private Sub frmDF8RITCfg_Activated(ByVal sender As Object, _
                       ByVal e As System.EventArgs) Handles Me.Activated

        lblMotor1.Visible = True
        chkM1.Visible = True
        txtOpenM1.Visible = True
        txtCloseM1.Visible = True
        txtTimeoutM1.Visible = True

        lblMotor2.Visible = True
        chkM2.Visible = True
        txtOpenM2.Visible = True
        txtCloseM2.Visible = True
        txtTimeoutM2.Visible = True

        If TargetId = 74 Then
            Me.Text = Me.Text.Replace("DF8RIT", "DF4RI")

            lblMotor3.Visible = False
            chkM3.Visible = False
            txtOpenM3.Visible = False
            txtCloseM3.Visible = False
            txtTimeoutM3.Visible = False

            lblMotor4.Visible = False
            chkM4.Visible = False
            txtOpenM4.Visible = False
            txtCloseM4.Visible = False
            txtTimeoutM4.Visible = False

            lblInput.Visible = True
            chkInput.Visible = True
        Else
            Me.Text = Me.Text.Replace("DF4RI", "DF8RIT")

            lblMotor3.Visible = True
            chkM3.Visible = True
            txtOpenM3.Visible = True
            txtCloseM3.Visible = True
            txtTimeoutM3.Visible = True

            lblMotor4.Visible = True
            chkM4.Visible = True
            txtOpenM4.Visible = True
            txtCloseM4.Visible = True
            txtTimeoutM4.Visible = True

            lblInput.Visible = False
            chkInput.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Turns a user close into a hide so the single form instance survives. Other close reasons,
    ''' such as application shutdown, go ahead normally.
    ''' </summary>
    Private Sub frmDF8RITCfg_FormClosing(ByVal sender As System.Object, _
                       ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                       Handles Me.FormClosing
        If e.CloseReason = System.Windows.Forms.CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Write-only entry point for choosing the variant. It has no effect on the visible layout
    ''' until the next Activated event.
    ''' </summary>
    Public WriteOnly Property SetTargetId() As Byte
        Set(ByVal value As Byte)
            TargetId = value
        End Set
    End Property

    ''' <summary>
    ''' Selecting the whole text on entry lets a typed value replace the old one instead of being
    ''' appended to it.
    ''' </summary>
    Private Sub txtBoxes_Enter(ByVal sender As Object, _
                       ByVal e As System.EventArgs) Handles txtAdd.Enter, _
                       txtOpenM1.Enter, txtCloseM1.Enter, txtTimeoutM1.Enter, _
                       txtStepM1.Enter, txtOpenM2.Enter, txtCloseM2.Enter, _
                       txtTimeoutM2.Enter, txtStepM2.Enter, txtOpenM3.Enter, _
                       txtCloseM3.Enter, txtTimeoutM3.Enter, txtStepM3.Enter, _
                       txtOpenM4.Enter, txtCloseM4.Enter, txtTimeoutM4.Enter, _
                       txtStepM4.Enter

        Dim txt As TextBox = CType(sender, TextBox)
        txt.SelectAll()

    End Sub

    ''' <summary>
    ''' Repeats the select-all on a mouse click, so clicking into a box also selects its whole
    ''' content.
    ''' </summary>
    Private Sub txtBoxes_MouseDown(ByVal sender As Object, _
                        ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAdd.MouseDown, _
                       txtOpenM1.MouseDown, txtCloseM1.MouseDown, txtTimeoutM1.MouseDown, _
                       txtStepM1.MouseDown, txtOpenM2.MouseDown, txtCloseM2.MouseDown, _
                       txtTimeoutM2.MouseDown, txtStepM2.MouseDown, txtOpenM3.MouseDown, _
                       txtCloseM3.MouseDown, txtTimeoutM3.MouseDown, txtStepM3.MouseDown, _
                       txtOpenM4.MouseDown, txtCloseM4.MouseDown, txtTimeoutM4.MouseDown, _
                       txtStepM4.MouseDown

        Dim txt As TextBox = CType(sender, TextBox)
        txt.SelectAll()

    End Sub

    ''' <summary>
    ''' A character that InputDigit accepts is passed through to the box. Enter moves focus to the
    ''' first timing box. Every other key is swallowed by setting e.Handled.
    ''' </summary>
    Private Sub txtAdd_KeyPress(ByVal sender As Object, _
                       ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdd.KeyPress
        If InputDigit(Asc(e.KeyChar)) Then
            Exit Sub
        ElseIf Asc(e.KeyChar) = 13 Then
            txtOpenM1.Focus()
        End If
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Same pattern as txtAdd_KeyPress but using InputDecimal, so timing values may carry a
    ''' fraction. Enter moves from open to close, and from close to the timeout of the same motor.
    ''' </summary>
    Private Sub txtTiming_KeyPress(ByVal sender As Object, _
                       ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOpenM1.KeyPress, _
                       txtCloseM1.KeyPress, txtOpenM2.KeyPress, txtCloseM2.KeyPress, txtOpenM3.KeyPress, _
                       txtCloseM3.KeyPress, txtOpenM4.KeyPress, txtCloseM4.KeyPress

        Dim txt As TextBox = CType(sender, TextBox)

        If InputDecimal(Asc(e.KeyChar)) Then
            Exit Sub
        ElseIf Asc(e.KeyChar) = 13 Then
            Select Case txt.Name
                Case "txtOpenM1"
                    txtCloseM1.Focus()
                Case "txtCloseM1"
                    txtTimeoutM1.Focus()
                Case "txtOpenM2"
                    txtCloseM2.Focus()
                Case "txtCloseM2"
                    txtTimeoutM2.Focus()
                Case "txtOpenM3"
                    txtCloseM3.Focus()
                Case "txtCloseM3"
                    txtTimeoutM3.Focus()
                Case "txtOpenM4"
                    txtCloseM4.Focus()
                Case "txtCloseM4"
                    txtTimeoutM4.Focus()
            End Select
        End If
        e.Handled = True

    End Sub


    ''' <summary>
    ''' Enter steps from each motor's timeout to the next motor's open time, and from motor 4 to the
    ''' Program button.
    ''' </summary>
    Private Sub txtTimeout_KeyPress(ByVal sender As Object, _
                       ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTimeoutM1.KeyPress, _
                       txtTimeoutM2.KeyPress, txtTimeoutM3.KeyPress, txtTimeoutM4.KeyPress

        Dim txt As TextBox = CType(sender, TextBox)

        If InputDigit(Asc(e.KeyChar)) Then
            Exit Sub
        ElseIf Asc(e.KeyChar) = 13 Then
            Select Case txt.Name
                Case "txtTimeoutM1"
                    txtOpenM2.Focus()
                Case "txtTimeoutM2"
                    txtOpenM3.Focus()
                Case "txtTimeoutM3"
                    txtOpenM4.Focus()
                Case "txtTimeoutM4"
                    btnProgram.Focus()
            End Select
        End If
        e.Handled = True

    End Sub

    ''' <summary>
    ''' Only characters accepted by InputDigit reach the step boxes. Enter is swallowed here without
    ''' moving focus.
    ''' </summary>
    Private Sub txtStep_KeyPress(ByVal sender As Object, _
                       ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStepM1.KeyPress, _
                       txtStepM2.KeyPress, txtStepM3.KeyPress, txtStepM4.KeyPress

        Dim txt As TextBox = CType(sender, TextBox)

        If InputDigit(Asc(e.KeyChar)) Then
            Exit Sub
        Else
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Clamps each box when focus leaves it, so the scaled values Program writes stay at most 255.
    ''' Only the address has a lower bound; the other boxes are capped only from above.
    ''' </summary>
    Private Sub txtBoxes_LostFocus(ByVal sender As Object, _
                   ByVal e As System.EventArgs) Handles txtAdd.LostFocus, _
                   txtTimeoutM1.LostFocus, txtTimeoutM2.LostFocus, txtTimeoutM3.LostFocus, _
                   txtTimeoutM4.LostFocus, txtStepM1.LostFocus, txtStepM2.LostFocus, _
                   txtStepM3.LostFocus, txtStepM4.LostFocus, txtOpenM1.LostFocus, _
                   txtCloseM1.LostFocus, txtOpenM2.LostFocus, txtCloseM2.LostFocus, _
                   txtOpenM3.LostFocus, txtCloseM3.LostFocus, txtOpenM4.LostFocus, _
                   txtCloseM4.LostFocus

        Dim txt As TextBox = CType(sender, TextBox)

        Select Case txt.Name
            Case "txtAdd"
                ' Both checks use the already-corrected text. For example, an empty box gives Val
                ' 0 and becomes "1".
                If Val(txt.Text) < 1 Then txt.Text = "1"
                If Val(txt.Text) > 255 Then txt.Text = "255"

            Case "txtTimeoutM1", "txtTimeoutM2", "txtTimeoutM3", "txtTimeoutM4"
                ' A timeout of 255 is cut to 254, and values up to 254 pass as typed.
                If Val(txt.Text) > 254 Then txt.Text = "254"

            Case "txtStepM1", "txtStepM2", "txtStepM3", "txtStepM4"
                If Val(txt.Text) > 2550 Then txt.Text = "2550"
            Case Else
                ' The remaining boxes are the open and close times, where 127.5 doubled gives 255.
                If CPoint(txt.Text) > 127.5 Then txt.Text = "127.5"

        End Select

    End Sub

    ''' <summary>
    ''' Moves focus to the Program button on Enter. No Handles clause is attached here.
    ''' </summary>
    Private Sub chkMotor_KeyPress(ByVal sender As Object, _
                       ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If Asc(e.KeyChar) = 13 Then btnProgram.Focus()

    End Sub

    ''' <summary>
    ''' Shows or hides motor 1's open, close and timeout boxes to match its checkbox. Motor 1's step
    ''' box is not affected. The other three handlers do the same for their own motor.
    ''' </summary>
    Private Sub chkM1_CheckedChanged(ByVal sender As Object, _
                       ByVal e As System.EventArgs) Handles chkM1.CheckedChanged

        If chkM1.Checked Then
            txtOpenM1.Visible = True
            txtCloseM1.Visible = True
            txtTimeoutM1.Visible = True
        Else
            txtOpenM1.Visible = False
            txtCloseM1.Visible = False
            txtTimeoutM1.Visible = False
        End If

    End Sub

    Private Sub chkM2_CheckedChanged(ByVal sender As Object, _
                       ByVal e As System.EventArgs) Handles chkM2.CheckedChanged

        If chkM2.Checked Then
            txtOpenM2.Visible = True
            txtCloseM2.Visible = True
            txtTimeoutM2.Visible = True
        Else
            txtOpenM2.Visible = False
            txtCloseM2.Visible = False
            txtTimeoutM2.Visible = False
        End If

    End Sub

    Private Sub chkM3_CheckedChanged(ByVal sender As Object, _
                       ByVal e As System.EventArgs) Handles chkM3.CheckedChanged
        If chkM3.Checked Then
            txtOpenM3.Visible = True
            txtCloseM3.Visible = True
            txtTimeoutM3.Visible = True
        Else
            txtOpenM3.Visible = False
            txtCloseM3.Visible = False
            txtTimeoutM3.Visible = False
        End If
    End Sub

    Private Sub chkM4_CheckedChanged(ByVal sender As Object, _
                       ByVal e As System.EventArgs) Handles chkM4.CheckedChanged
        If chkM4.Checked Then
            txtOpenM4.Visible = True
            txtCloseM4.Visible = True
            txtTimeoutM4.Visible = True
        Else
            txtOpenM4.Visible = False
            txtCloseM4.Visible = False
            txtTimeoutM4.Visible = False
        End If
    End Sub

End Class
