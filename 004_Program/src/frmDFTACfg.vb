' Configures one bus device, at the address typed in txtAdd, through the shared clsDriver port: it
' identifies the device and its firmware version, reads a signed offset from EEPROM cell 7, and
' writes a new offset and then resets the device. Each button handler opens the port if needed,
' waits for pending reception, locks the driver to this form's handle and copies the retry count
' before any traffic. It clears the lock again on every exit path. The offset is held in one byte
' as tenths in two's complement, so the text boxes are clamped to ranges that fit that byte.
Imports DXPDriver

Public Class frmDFTACfg
    
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Hide()
    End Sub

    Private Sub btnID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnID.Click
        Dim Add As Byte

        ' If the port is closed, the driver dialog is shown once; if the port is still closed
        ' afterwards, nothing is sent.
        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()

            If Not clsDriver.PortOpen Then
                Exit Sub
            End If
        End If

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry

        Add = Val(txtAdd.Text)

        ' Four ID codes are tried in turn (24, 40, 159, 153), and the first that answers picks the
        ' label. The version is taken from RxData(3): the high nibble is written in decimal and
        ' the low nibble in hex, so 0x2A shows "2.A".
        If ReadID(Add, 110, 24, Me.lblStatus) Then
            Me.lblStatus.Text = "DFTA - Ver.: " & Format(clsDriver.RxData(3) \ 16) & "." & Hex(clsDriver.RxData(3) Mod 16)
        ElseIf ReadID(Add, 110, 40, Me.lblStatus) Then
            Me.lblStatus.Text = "DFTE - Ver.: " & Format(clsDriver.RxData(3) \ 16) & "." & Hex(clsDriver.RxData(3) Mod 16)
        ElseIf ReadID(Add, 110, 159, Me.lblStatus) Then
            Me.lblStatus.Text = "DFCT - Ver.: " & Format(clsDriver.RxData(3) \ 16) & "." & Hex(clsDriver.RxData(3) Mod 16)

        ElseIf ReadID(Add, 110, 153, Me.lblStatus) Then
            Me.lblStatus.Text = "DFCT - Ver.: " & Format(clsDriver.RxData(3) \ 16) & "." & Hex(clsDriver.RxData(3) Mod 16)
        End If

        clsDriver.Locked = 0
    End Sub

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        Dim Add As Byte

        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()

            If Not clsDriver.PortOpen Then
                Exit Sub
            End If
        End If

        Me.txtOffset.Text = ""
        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry

        Add = Val(txtAdd.Text)

        ' The same four-code probe serves as a presence check. If no code answers, the lock is
        ' released and EEPROM is never read.
        If Not ReadID(Add, 110, 24, Me.lblStatus) Then
            If Not ReadID(Add, 110, 40, Me.lblStatus) Then
                If Not ReadID(Add, 110, 159, Me.lblStatus) Then
                    If Not ReadID(Add, 110, 153, Me.lblStatus) Then
                        clsDriver.Locked = 0
                        Exit Sub
                    End If
                End If
            End If
        End If

        If ReadDFINEEPROM(Add, 7, Me.lblStatus) Then
            Me.txtOffset.Text = Format(clsDriver.RxData(3))
            ' With bit 7 clear the byte is a positive count of tenths, so 25 shows "2.5".
            If (clsDriver.RxData(3) And &H80) = 0 Then
                Me.txtOffset.Text = Format(clsDriver.RxData(3) / 10, "0.0")
            Else
                ' With bit 7 set the value is -(128 - low 7 bits), so 0xF6 gives -(128-118) = -10,
                ' shown as "-1.0".
                Me.txtOffset.Text = Format((-(128 - (clsDriver.RxData(3) And &H7F))) / 10, "0.0")
            End If
            Me.lblStatus.Text = ""
        End If

        clsDriver.Locked = 0
    End Sub

    Private Sub btnProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgram.Click
        Dim Add As Byte

        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()

            If Not clsDriver.PortOpen Then
                Exit Sub
            End If
        End If

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry

        Add = Val(txtAdd.Text)

        If Not ReadID(Add, 110, 24, Me.lblStatus) Then
            If Not ReadID(Add, 110, 40, Me.lblStatus) Then
                If Not ReadID(Add, 110, 159, Me.lblStatus) Then
                    If Not ReadID(Add, 110, 153, Me.lblStatus) Then
                        clsDriver.Locked = 0
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' A negative offset is stored as 256 plus its tenths and masked to a byte, so -1.0 becomes
        ' 246 (0xF6), which the read path decodes back to -1.0. A positive 2.5 is stored as 25.
        If Val(CPoint(txtOffset.Text)) < 0 Then
            If Not ProgramDFINEEPROM(Add, 7, 256 + CInt(10 * Val(CPoint(txtOffset.Text))) And &HFF, Me.lblStatus) Then
                clsDriver.Locked = 0
                Exit Sub
            End If
        Else
            If Not ProgramDFINEEPROM(Add, 7, CInt(10 * Val(CPoint(txtOffset.Text))) And &HFF, Me.lblStatus) Then
                clsDriver.Locked = 0
                Exit Sub
            End If
            
        End If

        ' The reset is sent only after the write succeeds, and the LMsg(2) status appears only
        ' when both the write and the reset succeed.
        If Not ResetDFIN(Add, Me.lblStatus) Then
            clsDriver.Locked = 0
            Exit Sub
        End If

        Me.lblStatus.Text = LMsg(2)

        clsDriver.Locked = 0
    End Sub

    Private Sub frmDFTACfg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A close by the user only hides the form so it can be shown again. Closes for any other
        ' reason go ahead.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub txtBoxes_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.Enter, txtOffset.Enter
        Dim tbx As TextBox

        tbx = sender
        tbx.SelectAll()
    End Sub

    Private Sub txtBoxes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdd.KeyPress, txtOffset.KeyPress
        Dim tbx As TextBox

        tbx = sender

        ' Only keys accepted by InputDigit, '.', ',' and '-' reach the box. Enter moves focus from
        ' txtAdd to txtOffset and then to btnProgram; every other key, Enter included, is
        ' swallowed by Handled.
        If InputDigit(Asc(e.KeyChar)) Then
            Exit Sub
        ElseIf e.KeyChar = "." Then
            Exit Sub
        ElseIf e.KeyChar = "," Then
            Exit Sub
        ElseIf e.KeyChar = "-" Then
            Exit Sub
        ElseIf Asc(e.KeyChar) = 13 Then
            Select Case tbx.Name
                Case "txtAdd"
                    txtOffset.Focus()

                Case "txtOffset"
                    btnProgram.Focus()

            End Select
        End If

        e.Handled = True
    End Sub

    Private Sub txtBoxes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAdd.MouseDown, txtOffset.MouseDown
        Dim tbx As TextBox

        tbx = sender
        tbx.SelectAll()
    End Sub

    Private Sub txtBoxes_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.LostFocus
        Dim tbx As TextBox

        tbx = sender

        ' The address is clamped to 1..255 so the Val-to-Byte assignment in the button handlers
        ' stays in range.
        If Val(tbx.Text) < 1 Then tbx.Text = "1"
        If Val(tbx.Text) > 255 Then tbx.Text = "255"
    End Sub

    Private Sub txtOffset_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOffset.LostFocus
        Dim tbx As TextBox

        tbx = sender

        ' The limits -12.8..12.7 equal the signed byte range -128..127 in tenths.
        If Val(CPoint(tbx.Text)) < -12.8 Then tbx.Text = Format(-12.8)
        If Val(CPoint(tbx.Text)) > 12.7 Then tbx.Text = Format(12.7)
    End Sub
End Class
