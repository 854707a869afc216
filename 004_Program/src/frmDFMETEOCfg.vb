' Configuration form for a DFMETEO unit, driven through the shared members imported from
' clsDriver: it reads cells 1 to 11 through ReadDFINEEPROM into text boxes and check boxes, and
' encodes them back for programming. Each bus handler first makes sure the port is open, waits on
' WaitPendingRx, and holds Locked at the form's handle until it finishes. Reading and programming
' share one layout: cell 1 holds flag bits, cells 2 to 4 single-byte times, and cells 6 to 11
' three big-endian 16-bit set points. The key and focus handlers restrict and clamp input so
' values fit that layout.
Imports DXPDriver.clsDriver

Public Class frmDFMETEOCfg

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        ' Hiding rather than closing keeps this form instance and its field values for the next
        ' time it is shown.
        Me.Hide()

    End Sub

    Private Sub btnID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnID.Click

        Dim Add As Byte
        Dim NoLock As IntPtr

        ' If the port is closed, ShowDriver is given a chance to open it; when it is still closed
        ' the handler quits before Locked is touched.
        If Not PortOpen Then
            ShowDriver()
            If Not PortOpen Then
                Exit Sub
            End If
        End If

        ' WaitPendingRx runs before Locked is taken and MaxRetry is set, the same order used in
        ' all three bus handlers.
        WaitPendingRx()

        Locked = Me.Handle

        MaxRetry = SetRetry()

        ' Val returns 0 for text it cannot parse; the txtAdd LostFocus clamp keeps the value
        ' within 1 to 255 once the box has lost focus.
        Add = Val(txtAdd.Text)

        If ReadID(Add, 110, 191, lblStatus) Then
            ' After a successful ReadID the version comes from RxData(3): the high nibble is the
            ' major number and the low nibble, in hex, the minor, so 0x23 shows as "2.3".
            lblStatus.Text = "DFMETEO - Ver.: " & Format(RxData(3) \ 16, "") & "." & Hex(RxData(3) Mod 16)
        End If

        ' NoLock is never assigned, so this resets Locked to IntPtr.Zero.
        Locked = NoLock

    End Sub

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click

        Dim NoLock As IntPtr
        Dim Add As Byte
        Dim rd(11) As Byte
        Dim i As Integer

        If Not PortOpen Then
            ShowDriver()
            If Not PortOpen Then
                Exit Sub
            End If
        End If

        WaitPendingRx()

        Locked = Me.Handle

        MaxRetry = SetRetry()

        ' Fields are cleared first so a failed read leaves them empty instead of showing the
        ' previous unit's values.
        txtTemperatureTime.Text = ""
        txtBrightnessTime.Text = ""
        txtWindSpeedTime.Text = ""
        txtTemperatureSet.Text = ""
        txtBrightnessSet.Text = ""
        txtWindSpeedSet.Text = ""

        chkTemperature.Checked = False
        chkBrightness.Checked = False
        chkWindSpeed.Checked = False
        chkOutput.Checked = False

        Add = Val(txtAdd.Text)

        If Not ReadID(Add, 110, 191, lblStatus) Then
            GoTo ErrHandler
        End If

        ' Cells are requested one at a time, and each reply byte is copied out of RxData(3) before
        ' the next request.
        For i = 1 To 11
            If Not ReadDFINEEPROM(Add, i, lblStatus) Then
                GoTo ErrHandler
            End If

            rd(i) = RxData(3)
        Next i

        txtTemperatureTime.Text = Format(rd(2), "")
        txtBrightnessTime.Text = Format(rd(3), "")
        txtWindSpeedTime.Text = Format(rd(4), "")

        ' Temperature is stored in tenths of a kelvin: 2980 (0x0B, 0xA4) minus 2730 gives 250,
        ' shown as 25.0.
        txtTemperatureSet.Text = Format((CLng(rd(6)) * 256 + rd(7) - 2730) / 10, "0.0")
        ' Brightness is stored divided by 10: 0x01, 0x2C is 300, shown as 3000.
        txtBrightnessSet.Text = Format(10 * (CLng(rd(8)) * 256 + rd(9)), "")
        txtWindSpeedSet.Text = Format((CLng(rd(10)) * 256 + rd(11)) / 10, "0.0")

        ' Bit 0 set means output on; bits 1 to 3 are inverted, and a cleared bit ticks its
        ' channel's box.
        If rd(1) And CByte(1) Then
            chkOutput.Checked = True
        End If

        If (rd(1) And 2) = 0 Then
            chkTemperature.Checked = True
        End If

        If (rd(1) And 4) = 0 Then
            chkBrightness.Checked = True
        End If

        If (rd(1) And 8) = 0 Then
            chkWindSpeed.Checked = True
        End If

        lblStatus.Text = ""
        GoTo ExitSub

' Falls through to ExitSub; the failing call was given lblStatus, and Locked is cleared on both
' paths.
ErrHandler:

ExitSub:
        Locked = NoLock

    End Sub

    Private Sub btnProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgram.Click

        Dim NoLock As IntPtr
        Dim Add As Byte
        Dim wr(11) As Byte
        Dim i As Integer

        If Not PortOpen Then
            ShowDriver()
            If Not PortOpen Then
                Exit Sub
            End If
        End If

        WaitPendingRx()

        Locked = Me.Handle

        MaxRetry = SetRetry()

        ' Uses the same inverted bits as btnRead: with output off and every channel box unticked,
        ' wr(1) = 2 Or 4 Or 8 = 14.
        wr(1) = 0
        If chkOutput.Checked = True Then
            wr(1) = wr(1) Or CByte(1)
        End If
        If chkTemperature.Checked = False Then
            wr(1) = wr(1) Or 2
        End If
        If chkBrightness.Checked = False Then
            wr(1) = wr(1) Or 4
        End If
        If chkWindSpeed.Checked = False Then
            wr(1) = wr(1) Or 8
        End If
        ' Cell 5 is written as zero; btnRead reads it but never displays it.
        wr(5) = 0

        ' Non-numeric time text aborts before any bus traffic, and Locked is released here because
        ' ExitSub is not reached.
        Try
            wr(2) = CByte(txtTemperatureTime.Text)
            wr(3) = CByte(txtBrightnessTime.Text)
            wr(4) = CByte(txtWindSpeedTime.Text)
        Catch ex As InvalidCastException
            Locked = NoLock
            Exit Sub
        End Try
        ' And binds after the arithmetic, so the whole value 25.0 * 10 + 2730 = 2980 = 0x0BA4 is
        ' split into high byte 11 and, on the next line, low byte 164.
        wr(6) = (CPoint(txtTemperatureSet.Text) * 10 + 2730 And &HFF00) \ 256
        wr(7) = CPoint(txtTemperatureSet.Text) * 10 + 2730 And &HFF&
        ' \ binds before And: 3000 \ 10 = 300 = 0x012C gives bytes 1 and 44, and any remainder
        ' below 10 is dropped.
        wr(8) = (CPoint(txtBrightnessSet.Text) \ 10 And &HFF00) \ 256
        wr(9) = CPoint(txtBrightnessSet.Text) \ 10 And &HFF&
        ' Wind speed is stored in tenths: 12.5 becomes 125, giving high byte 0 and low byte 125.
        wr(10) = (CPoint(txtWindSpeedSet.Text) * 10 And &HFF00) \ 256
        wr(11) = CPoint(txtWindSpeedSet.Text) * 10 And &HFF&

        Add = Val(txtAdd.Text)

        ' ReadID must succeed before any cell is written, so a failed identification writes
        ' nothing.
        If Not ReadID(Add, 110, 191, lblStatus) Then
            GoTo ErrHandler
        End If

        For i = 1 To 11
            If Not ProgramDFINEEPROM(Add, i, wr(i), lblStatus) Then
                GoTo ErrHandler
            End If
        Next i

        ' ResetDFIN is sent only after all eleven cells are written, and LMsg(2) is shown only if
        ' it also succeeds.
        If Not ResetDFIN(Add, lblStatus) Then
            GoTo ErrHandler
        End If

        lblStatus.Text = LMsg(2)
        GoTo ExitSub

ErrHandler:

ExitSub:
        Locked = NoLock

    End Sub

    ''' <summary>
    ''' Fills the form only; nothing reaches the device until Program is pressed.
    ''' </summary>
    Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefault.Click

        txtTemperatureTime.Text = "0"
        txtBrightnessTime.Text = "15"
        txtWindSpeedTime.Text = "60"
        txtTemperatureSet.Text = "-273"
        txtBrightnessSet.Text = "0"
        txtWindSpeedSet.Text = "0"

        chkTemperature.Checked = False
        chkBrightness.Checked = False
        chkWindSpeed.Checked = False
        chkOutput.Checked = False

    End Sub

    Private Sub frmDFMETEOCfg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Only a user close is turned into a hide; other close reasons proceed normally.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If

    End Sub

    Private Sub txtBoxes_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.Enter, _
    txtTemperatureTime.Enter, txtBrightnessTime.Enter, txtWindSpeedTime.Enter, txtTemperatureSet.Enter, txtBrightnessSet.Enter, _
    txtWindSpeedSet.Enter

        ' Selecting all on entry, and on mouse down below, lets typing replace the whole value.
        Dim TextBoxSender As TextBox = CType(sender, TextBox)

        TextBoxSender.SelectAll()

    End Sub

    Private Sub txtBoxes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdd.KeyPress, _
        txtTemperatureTime.KeyPress, txtBrightnessTime.KeyPress, txtWindSpeedTime.KeyPress, txtTemperatureSet.KeyPress, txtBrightnessSet.KeyPress, _
        txtWindSpeedSet.KeyPress

        Dim TextBoxSender As TextBox = CType(sender, TextBox)

        ' Digits and the characters . , - pass through; any other key, Enter included, is
        ' swallowed by e.Handled at the end.
        If InputDigit(Asc(e.KeyChar)) Then Exit Sub

        If e.KeyChar = "." Then Exit Sub

        If e.KeyChar = "," Then Exit Sub

        If e.KeyChar = "-" Then Exit Sub

        If Asc(e.KeyChar) = Keys.Enter Then

            ' Enter moves focus along a fixed order of boxes that ends at the Program button.
            Select Case TextBoxSender.Name

                Case "txtAdd"
                    txtTemperatureTime.Focus()

                Case "txtTemperatureTime"
                    txtBrightnessTime.Focus()

                Case "txtBrightnessTime"
                    txtWindSpeedTime.Focus()

                Case "txtWindSpeedTime"
                    txtTemperatureSet.Focus()

                Case "txtTemperatureSet"
                    txtBrightnessSet.Focus()

                Case "txtBrightnessSet"
                    txtWindSpeedSet.Focus()

                Case "txtWindSpeedSet"
                    btnProgram.Focus()

            End Select

        End If

        e.Handled = True

    End Sub

    Private Sub txtBoxes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAdd.MouseDown, _
        txtTemperatureTime.MouseDown, txtBrightnessTime.MouseDown, txtWindSpeedTime.MouseDown, txtTemperatureSet.MouseDown, txtBrightnessSet.MouseDown, _
        txtWindSpeedSet.MouseDown

        Dim TextBoxSender As TextBox = CType(sender, TextBox)

        TextBoxSender.SelectAll()

    End Sub

    Private Sub txtBoxes_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.LostFocus, _
    txtTemperatureTime.LostFocus, txtBrightnessTime.LostFocus, txtWindSpeedTime.LostFocus

        Dim TextBoxSender As TextBox = CType(sender, TextBox)

        ' Covers the address and the three time boxes, each a single byte; text Val cannot parse
        ' yields 0, which becomes 1.
        If Val(TextBoxSender.Text) < 1 Then
            TextBoxSender.Text = "1"
        End If

        If Val(TextBoxSender.Text) > 255 Then
            TextBoxSender.Text = "255"
        End If

    End Sub

    Private Sub txtTemperatureSet_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTemperatureSet.LostFocus

        Dim TextBoxSender As TextBox = CType(sender, TextBox)

        ' The bounds match the encoding: -273 gives 0, and 6280.5 gives 62805 + 2730 = 65535, the
        ' largest 16-bit value.
        If CPoint(TextBoxSender.Text) < -273 Then
            TextBoxSender.Text = "-273"
        End If

        If CPoint(TextBoxSender.Text) > 6280.5 Then
            TextBoxSender.Text = "6280.5"
        End If

    End Sub

    Private Sub txtBrightnessSet_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBrightnessSet.LostFocus

        Dim TextBoxSender As TextBox = CType(sender, TextBox)

        If Val(TextBoxSender.Text) < 0 Then
            TextBoxSender.Text = "0"
        End If

        ' 99000 \ 10 = 9900, which stays within two bytes.
        If Val(TextBoxSender.Text) > 99000 Then
            TextBoxSender.Text = "99000"
        End If

    End Sub

    Private Sub txtWindSpeedSet_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWindSpeedSet.LostFocus

        Dim TextBoxSender As TextBox = CType(sender, TextBox)

        If CPoint(TextBoxSender.Text) < 1 Then
            TextBoxSender.Text = "1"
        End If

        ' 6553.5 becomes 65535 tenths, the 16-bit maximum.
        If CPoint(TextBoxSender.Text) > 6553.5 Then
            TextBoxSender.Text = "6553.5"
        End If

    End Sub

    Private Sub chkOutput_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkOutput.KeyPress

        ' Enter in the output box jumps to the first time box, while Enter in a channel box,
        ' handled below, jumps to Program.
        If Asc(e.KeyChar) = 13 Then
            txtTemperatureTime.Focus()
        End If

    End Sub

    Private Sub chk_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkTemperature.KeyPress, chkBrightness.KeyPress, _
    chkWindSpeed.KeyPress

        If Asc(e.KeyChar) = 13 Then
            btnProgram.Focus()
        End If

    End Sub

End Class
