' Reads and writes one configuration byte at EEPROM location 1 of the unit at the typed address,
' where bit 0 picks 5V or 10V for channel 1 and bit 1 for channel 2. Each button handler opens the
' port through the driver dialog if needed, waits for pending receive data, sets the driver's
' Locked to this form, loads MaxRetry and requires ReadID with &H6E and &H88 to succeed before
' acting. Every path after locking reaches the line that clears Locked. Closing only hides the
' form.
Imports DXPDriver
Imports System.Windows.Forms

Public Class frmDFAICfg

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Hide()
    End Sub

    Private Sub btnID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnID.Click
        Dim Add As Byte
        If clsDriver.PortOpen = False Then
            clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then Exit Sub
        End If
        clsDriver.WaitPendingRx()
        ' Locked stays set until the last line, which every path reaches.
        clsDriver.Locked = Me.Handle

        MaxRetry = clsDriver.SetRetry
        Add = CByte(Val(txtAdd.Text))

        If ReadID(Add, &H6E, &H88, lblStatus) Then
            ' The high nibble of RxData(3) is the major part and the low nibble, in hex, the minor
            ' part, so &H1A shows as "1.A".
            lblStatus.Text = "DFAI - Ver.: " & Format(clsDriver.RxData(3) \ 16, "") & "." & Hex(clsDriver.RxData(3) Mod 16)
        End If
        clsDriver.Locked = Nothing
    End Sub

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        Dim Add As Byte
        If clsDriver.PortOpen = False Then
            clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then Exit Sub
        End If
        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle

        MaxRetry = clsDriver.SetRetry
        Add = CByte(Val(txtAdd.Text))

        If ReadID(Add, &H6E, &H88, lblStatus) Then
            ' A failed read jumps to Clean so Locked is still cleared.
            If Not ReadDFINEEPROM(Add, 1, lblStatus) Then GoTo Clean
            ' A clear bit means 10V: a byte of 2 gives channel 1 at 10V and channel 2 at 5V.
            If (clsDriver.RxData(3) And &H1) = 0 Then
                opt10V1.Checked = True
            Else : opt5V1.Checked = True
            End If
            If (clsDriver.RxData(3) And &H2) = 0 Then
                opt10V2.Checked = True
            Else : opt5V2.Checked = True
            End If
            lblStatus.Text = ""
        End If
Clean:
        clsDriver.Locked = Nothing
    End Sub

    Private Sub btnProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgram.Click
        Dim Add, Cfg As Byte
        If clsDriver.PortOpen = False Then
            clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then Exit Sub
        End If
        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle

        MaxRetry = clsDriver.SetRetry
        Add = CByte(Val(txtAdd.Text))
        If ReadID(Add, &H6E, &H88, lblStatus) = False Then GoTo Clean

        ' Both channels at 5V give Cfg = 3, and both at 10V give 0.
        Cfg = 0
        If opt5V1.Checked Then Cfg = Cfg Or &H1
        If opt5V2.Checked Then Cfg = Cfg Or &H2
        If ProgramDFINEEPROM(Add, &H1, Cfg, lblStatus) = False Then GoTo Clean
        ' Reset runs only after the write succeeds.
        If ResetDFIN(Add, lblStatus) = False Then GoTo Clean

        lblStatus.Text = LMsg(2)

Clean:
        clsDriver.Locked = Nothing
    End Sub

    Private Sub frmDFAICfg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A close by the user only hides the form, as the Close button does, so the instance is reused.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub txtBoxes_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles txtAdd.Enter

        Dim textBoxSender As TextBox = DirectCast(sender, TextBox)
        textBoxSender.SelectAll()
    End Sub

    Private Sub txtBoxes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
       Handles txtAdd.KeyPress

        ' Digits pass through unchanged, Enter moves focus to the Program button, and every other
        ' key is discarded.
        If InputDigit(Asc(e.KeyChar)) Then Exit Sub
        If Asc(e.KeyChar) = 13 Then btnProgram.Focus()
        e.Handled = True
    End Sub

    Private Sub txtBoxes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
   Handles txtAdd.MouseDown

        Dim textBoxSender As TextBox = DirectCast(sender, TextBox)
        textBoxSender.SelectAll()
    End Sub

    Private Sub txtBoxes_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles txtAdd.LostFocus

        Dim textBoxSender As TextBox = DirectCast(sender, TextBox)
        ' An empty box gives Val 0 and becomes "1", so the address stays within 1 to 255 and fits
        ' CByte.
        If Val(textBoxSender.Text) < 1 Then textBoxSender.Text = "1"
        If Val(textBoxSender.Text) > 255 Then textBoxSender.Text = "255"
    End Sub

End Class
