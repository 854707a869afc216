' Reads and writes the configuration of a DFLS device at the address in txtAdd. That configuration
' is a flags byte, whose bits &H4, &H8 and &H10 map to the NC1, NC2 and PIR checkboxes, plus a
' 16-bit delay spread over EEPROM cells 2 and 3. Read and Program first make sure the port is open
' and confirm the device with ReadID. They then walk cells 1 to 3, taking each reply from the
' shared RxData buffer and reporting errors in lblStatus. Program ends with ResetDFIN.
Option Strict On
Option Explicit On

Imports DXPDriver.clsDriver
Imports LorvoNia.modLanguage
Imports LorvoNia.modCommon

Public Class DflsConfigForm

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Hide()
    End Sub

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        Dim iAdd As Byte
        Dim iVal(3) As Byte
        Dim i As Integer

        ' If the port is closed, ShowDriver is given one chance to open it, and the handler stops
        ' if it is still closed.
        If Not PortOpen Then
            ShowDriver()
            If Not PortOpen Then Exit Sub
        End If

        chkNC1.Checked = False
        chkNC2.Checked = False
        chkPIR.Checked = False

        txtDelay.Text = ""

        ' CByte raises an exception on text it cannot convert, so this relies on txtAdd_LostFocus
        ' having clamped the address to 1–255.
        iAdd = CByte(txtAdd.Text)

        If ReadID(iAdd, &H6E, &H19, lblStatus) = False Then Exit Sub

        ' RxData(3) is the version byte, with its high nibble as the major version. Values of &H20
        ' or more (&H20 \ 16 = 2, so major version 2 or later) are refused with message 44 and the
        ' address.
        If RxData(3) >= &H20 Then
            lblStatus.Text = LMsg(44) + Format(iAdd)
            Exit Sub
        End If

        For i = 1 To 3
            If ReadDFINEEPROM(iAdd, CByte(i), lblStatus) = False Then Exit Sub
            ' Each EEPROM read refills RxData, so byte 3 is copied out before the next cell is
            ' read.
            iVal(i) = RxData(3)
        Next

        If (iVal(1) And &H4) = &H4 Then chkNC1.Checked = True
        If (iVal(1) And &H8) = &H8 Then chkNC2.Checked = True
        If (iVal(1) And &H10) = &H10 Then chkPIR.Checked = True

        ' The delay is high byte times 256 plus low byte; for example, 1 and 104 give 360, the
        ' default.
        txtDelay.Text = Format((256 * CLng(iVal(2))) + iVal(3))

        lblStatus.Text = ""

    End Sub

    Private Sub btnProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgram.Click
        Dim i As Integer
        Dim iAdd As Byte
        Dim iVal(3) As Byte

        If Not PortOpen Then
            ShowDriver()
            If Not PortOpen Then Exit Sub
        End If

        iVal(1) = 0
        If chkNC1.Checked Then iVal(1) = CByte(iVal(1) Or &H4)
        If chkNC2.Checked Then iVal(1) = CByte(iVal(1) Or &H8)
        If chkPIR.Checked Then iVal(1) = CByte(iVal(1) Or &H10)

        ' The delay is split into high and low bytes. For example, 360 And &HFF00 is 256, and 256
        ' \ 256 gives 1; 360 And &HFF gives 104. The 0–3600 clamp on txtDelay keeps the high byte
        ' within a Byte.
        iVal(2) = CByte((CInt(CPoint(txtDelay.Text)) And &HFF00L) \ 256L)
        iVal(3) = CByte(CInt(CPoint(txtDelay.Text)) And &HFFL)

        iAdd = CByte(txtAdd.Text)

        If ReadID(iAdd, &H6E, &H19, lblStatus) = False Then Exit Sub

        If RxData(3) >= &H20 Then
            lblStatus.Text = LMsg(44) + Format(iAdd)
            Exit Sub
        End If

        ' Cells are written in order 1 to 3 and the loop stops at the first failure, so the reset
        ' is sent only after all three writes succeed.
        For i = 1 To 3
            If ProgramDFINEEPROM(iAdd, i, iVal(i), lblStatus) = False Then Exit Sub
        Next

        If ResetDFIN(iAdd, lblStatus) = False Then Exit Sub

        lblStatus.Text = LMsg(2)

    End Sub

    Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefault.Click

        lblStatus.Text = ""

        txtDelay.Text = "360"

        chkNC1.Checked = False
        chkNC2.Checked = False
        chkPIR.Checked = False

    End Sub

    Private Sub btnID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnID.Click
        Dim iAdd As Byte

        If Not PortOpen Then
            ShowDriver()
            If Not PortOpen Then Exit Sub
        End If

        iAdd = CByte(txtAdd.Text)

        ' The version is shown as the high nibble in decimal and the low nibble in hex; for
        ' example, &H1A gives "1.A".
        If ReadID(iAdd, &H6E, &H19, lblStatus) = True Then lblStatus.Text = "DFLS - Ver.: " & Format(RxData(3) \ 16) & "." & Hex(RxData(3) Mod 16)

    End Sub

    Private Sub frmLCCfg_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' Locked holds this form's handle only while the form is active.
        Locked = Me.Handle

    End Sub

    Private Sub frmLCCfg_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate

        Locked = Nothing

    End Sub

    Private Sub frmLCCfg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' A close by the user is cancelled and the form is hidden, so the same instance and its
        ' entered values are reused.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If

    End Sub

    Private Sub txtAdd_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.Enter

        txtAdd.SelectAll()

    End Sub

    Private Sub txtAdd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdd.KeyPress

        ' Digits accepted by InputDigit pass through. Enter applies the clamp, and e.Handled
        ' swallows every other key, including Enter itself.
        If InputDigit(Asc(e.KeyChar)) Then
            Exit Sub
        ElseIf Asc(e.KeyChar) = 13 Then
            Call txtAdd_LostFocus(sender, e)
        End If

        e.Handled = True

    End Sub

    Private Sub txtAdd_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.LostFocus

        ' Val returns 0 for empty or non-numeric text, so such text becomes "1".
        If Val(txtAdd.Text) < 1 Then txtAdd.Text = "1"
        If Val(txtAdd.Text) > 255 Then txtAdd.Text = "255"

    End Sub

    Private Sub txtAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAdd.MouseDown

        txtAdd.SelectAll()

    End Sub

    Private Sub txtDelay_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDelay.Enter

        txtDelay.SelectAll()

    End Sub

    Private Sub txtDelay_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDelay.KeyPress

        If InputDigit(Asc(e.KeyChar)) Then
            Exit Sub
        ElseIf Asc(e.KeyChar) = 13 Then
            Call txtDelay_LostFocus(sender, e)
        End If

        e.Handled = True

    End Sub

    Private Sub txtDelay_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDelay.LostFocus
        Dim DelaySec As Integer

        ' Empty text gives 0. The value is then clamped to 0–3600, so 5000 becomes 3600.
        DelaySec = CInt(Val(txtDelay.Text))

        If DelaySec > 3600 Then DelaySec = 3600
        If DelaySec < 0 Then DelaySec = 0

        txtDelay.Text = CStr(DelaySec)

    End Sub

    Private Sub txtDelay_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtDelay.MouseDown

        txtDelay.SelectAll()

    End Sub

End Class
