' Lets the user read, edit and write the settings of a device at the bus address typed in txtAdd,
' through the shared clsDriver port. Each device action first makes sure the port is open, then
' checks the device with ReadID, then reads or writes single memory cells by index. The cells are
' held in a local e48 array whose index matches the cell number. btnRead decodes the cells into
' the check boxes and text boxes, and btnProgram encodes those controls back into the same cells,
' so the two handlers must agree on each cell's layout. Key and focus handlers filter typed
' characters and clamp each field to its range before it is encoded.
Imports DXPDriver

Public Class frmDFLS20Cfg
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Reads cells 1 to 13 and cell 19 and stops at the first failed read; the controls change only
    ''' after every read has succeeded.
    ''' </summary>
    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        Dim bAdd As Byte, e48(255) As Byte, i As Integer
        ' If the port is closed the driver dialog is shown, and the action is abandoned when the
        ' port is still closed afterwards.
        If clsDriver.PortOpen = False Then
            clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then Exit Sub
        End If
        bAdd = CType(txtAdd.Text, Byte)
        If ReadID(bAdd, 110, 25, lblStatus) = False Then Exit Sub
        ' After a successful ReadID, the ID byte in RxData(3) must be at least 32, otherwise the
        ' device is rejected with a message naming its address.
        If clsDriver.RxData(3) < 32 Then
            lblStatus.Text = LMsg(44) & Format(bAdd, "")
            Exit Sub
        End If
        For i = 1 To 13
            If ReadDFINEEPROM(bAdd, i, lblStatus) = False Then Exit Sub
            e48(i) = clsDriver.RxData(3)
        Next i
        If ReadDFINEEPROM(bAdd, 19, lblStatus) = False Then Exit Sub
        e48(19) = clsDriver.RxData(3)
        ' Cell 1 is a bit field: bit 0 is output mode, bit 2 is NC1, bit 3 is NC2 and bit 4 is
        ' PIR; bit 1 is not shown.
        If ((CInt(e48(1)) And 1) = 1) Then
            chkOutput.Checked = True
        Else
            chkOutput.Checked = False
        End If
        If ((CInt(e48(1)) And 4) = 4) Then
            chkNC1.Checked = True
        Else
            chkNC1.Checked = False
        End If
        If ((CInt(e48(1)) And 8) = 8) Then
            chkNC2.Checked = True
        Else
            chkNC2.Checked = False
        End If
        If ((CInt(e48(1)) And 16) = 16) Then
            chkPIR.Checked = True
        Else
            chkPIR.Checked = False
        End If
        ' Ki is a 16-bit fraction of 65536, with the high byte in cell 12 and the low byte in cell
        ' 13; for example, cells holding 9 and 252 give 2556 / 65536 = 0.039.
        txtKi.Text = Format((CLng(256 * CInt(e48(12)) + e48(13))) / 65536.0, "0.000")
        txtKiFine.Text = Format((CLng(256 * CInt(e48(10)) + e48(11))) / 65536.0, "0.000")
        ' Two-byte values are rebuilt as high * 256 + low, so cells holding 1 and 104 give 360.
        txtKiFineZone.Text = Format(256 * e48(8) + e48(9), "")
        txtDeadZone.Text = Format(e48(7), "")
        txtDeadZoneZero.Text = Format(e48(19), "")
        txtTpid.Text = Format(e48(6), "")
        txtDelay.Text = Format((CLng(256 * CInt(e48(2)) + e48(3))), "")
        lblStatus.Text = ""
    End Sub

    ''' <summary>
    ''' Encodes all controls before contacting the device, then writes cells 1 to 3, 6 to 13 and 19
    ''' in that order, and calls ResetDFIN only after every write has succeeded. A failure part way
    ''' leaves the earlier cells already written.
    ''' </summary>
    Private Sub btnProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgram.Click
        Dim bAdd As Byte, e48(255) As Byte, i As Integer, tmpInt As Single
        If clsDriver.PortOpen = False Then
            clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then Exit Sub
        End If
        'Output smart mode and input settings
        e48(1) = 0
        If chkOutput.Checked Then
            e48(1) = e48(1) Or 1
        End If
        If chkNC1.Checked Then
            e48(1) = e48(1) Or 4
        End If
        If chkNC2.Checked Then
            e48(1) = e48(1) Or 8
        End If
        If chkPIR.Checked Then
            e48(1) = e48(1) Or 16
        End If
        'Ki times 65536, low byte in e48(13), high byte in e48(12)
        tmpInt = 65536 * CPoint(txtKi.Text)
        e48(12) = CType((CLng(tmpInt) \ 256) And 255, Byte)
        e48(13) = CType(CLng(tmpInt) And 255, Byte)
        'Ki fine times 65536, low byte in e48(11), high byte in e48(10)
        tmpInt = 65536 * CPoint(txtKiFine.Text)
        e48(10) = CType((CLng(tmpInt) \ 256) And 255, Byte)
        e48(11) = CType(CLng(tmpInt) And 255, Byte)
        'Ki fine zone width, low byte in e48(9), high byte in e48(8)
        e48(8) = CType(((CInt(CPoint(txtKiFineZone.Text)) And 65280) \ 256), Byte)
        e48(9) = CType(CInt(CPoint(txtKiFineZone.Text)) And 255, Byte)
        'Dead zone width, single byte in e48(7)
        e48(7) = CType(CInt(CPoint(txtDeadZone.Text)), Byte)
        'Dead zone at zero, single byte in e48(19)
        e48(19) = CType(CInt(CPoint(txtDeadZoneZero.Text)), Byte)
        'PID update time, single byte in e48(6)
        e48(6) = CType(CInt(CPoint(txtTpid.Text)), Byte)
        'Delay, low byte in e48(3), high byte in e48(2)
        e48(2) = CType(((CInt(CPoint(txtDelay.Text)) And 65280) \ 256), Byte)
        e48(3) = CType(CInt(CPoint(txtDelay.Text)) And 255, Byte)

        bAdd = CType(txtAdd.Text, Byte)
        If ReadID(bAdd, 110, 25, lblStatus) = False Then Exit Sub
        If clsDriver.RxData(3) < 32 Then
            lblStatus.Text = LMsg(44) & Format(bAdd, "")
            Exit Sub
        End If
        For i = 1 To 3
            If ProgramDFINEEPROM(bAdd, i, e48(i), lblStatus) = False Then Exit Sub
        Next i
        For i = 6 To 13
            If ProgramDFINEEPROM(bAdd, i, e48(i), lblStatus) = False Then Exit Sub
        Next
        If ProgramDFINEEPROM(bAdd, 19, e48(19), lblStatus) = False Then Exit Sub
        If ResetDFIN(bAdd, lblStatus) = False Then Exit Sub
        lblStatus.Text = LMsg(2)
    End Sub

    ''' <summary>
    ''' Only fills the controls; nothing reaches the device until Program is clicked.
    ''' </summary>
    Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefault.Click
        lblStatus.Text = ""
        chkNC1.Checked = False
        chkNC2.Checked = False
        chkPIR.Checked = False
        chkOutput.Checked = False
        txtKi.Text = "0.039"
        txtKiFine.Text = "0.015"
        txtKiFineZone.Text = "40"
        txtDeadZone.Text = "4"
        txtDeadZoneZero.Text = "40"
        txtTpid.Text = "2"
        txtDelay.Text = "360"
    End Sub

    Private Sub btnID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnID.Click
        Dim bAdd As Byte
        If clsDriver.PortOpen = False Then
            clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then Exit Sub
        End If
        bAdd = CType(txtAdd.Text, Byte)
        ' RxData(3) holds the version as two nibbles: 35 gives 35 \ 16 = 2 and 35 Mod 16 = 3,
        ' shown as 2.3, with the minor digit printed in hex.
        If ReadID(bAdd, 110, 25, lblStatus) Then lblStatus.Text = "DFLS - Ver.: " & Format(clsDriver.RxData(3) \ 16, "") & "." & Hex(clsDriver.RxData(3) Mod 16)
    End Sub

    Private Sub frmLCCfg_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' While this form is active, its window handle is stored in clsDriver.Locked; Deactivate
        ' clears it again.
        clsDriver.Locked = Me.Handle
    End Sub

    Private Sub frmLCCfg_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        clsDriver.Locked = Nothing
    End Sub

    Private Sub frmLCCfg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A close by the user is cancelled and the form hidden, so the instance and its field values
        ' survive until it is shown again.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub txtAdd_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAdd.Enter
        txtAdd.SelectAll()
    End Sub

    Private Sub txtAdd_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdd.KeyPress
        ' Keys accepted by InputDigit pass through. Enter applies the address clamp at once, and
        ' every other key is discarded by setting Handled.
        If InputDigit(Asc(e.KeyChar)) Then Exit Sub
        If Asc(e.KeyChar) = 13 Then txtAdd_LostFocus(sender, e)
        e.Handled = True
    End Sub

    Private Sub txtAdd_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.LostFocus
        ' Val yields 0 for non-numeric text, so empty input becomes 1. The result stays within
        ' 1..255, the range the device handlers convert to Byte.
        If Val(txtAdd.Text) < 1.0 Then txtAdd.Text = "1"
        If Val(txtAdd.Text) > 255.0 Then txtAdd.Text = "255"
    End Sub

    Private Sub txtAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAdd.MouseDown
        txtAdd.SelectAll()
    End Sub

    ''' <summary>
    ''' txtDelay is not in these lists, because it has its own whole-number handlers further down.
    ''' </summary>
    Private Sub txtParameters_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKi.Enter, txtKiFine.Enter, txtKiFineZone.Enter, txtDeadZone.Enter, txtTpid.Enter, txtDeadZoneZero.Enter
        CType(sender, TextBox).SelectAll()
    End Sub

    Private Sub txtParameters_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKi.KeyPress, txtKiFine.KeyPress, txtKiFineZone.KeyPress, txtDeadZone.KeyPress, txtTpid.KeyPress, txtDeadZoneZero.KeyPress
        ' Only the two Ki fields also accept '.' and ',' so that fractional values can be typed;
        ' all other fields take digits only.
        If sender Is txtKi Or sender Is txtKiFine Then
            If Asc(e.KeyChar) = 46 Then
                Exit Sub
            End If
            If Asc(e.KeyChar) = 44 Then
                Exit Sub
            End If
        End If
        If InputDigit(Asc(e.KeyChar)) Then Exit Sub
        If Asc(e.KeyChar) = 13 Then txtParameters_LostFocus(sender, e)
        e.Handled = True
    End Sub

    Private Sub txtParameters_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKi.LostFocus, txtKiFine.LostFocus, txtKiFineZone.LostFocus, txtDeadZone.LostFocus, txtTpid.LostFocus, txtDeadZoneZero.LostFocus
        Dim source As TextBox, tempVar As Single
        source = sender : tempVar = CPoint(source.Text)
        ' Each field has its own range: the Ki values stay between 0.001 and 0.999, the fine zone
        ' 0..500, both dead zones 0..255 and Tpid 1..5. Any other sender leaves its text
        ' untouched.
        Select Case source.Name
            Case txtKi.Name
                If tempVar > 0.999 Then tempVar = 0.999
                If tempVar < 0.001 Then tempVar = 0.001
            Case txtKiFine.Name
                If tempVar > 0.999 Then tempVar = 0.999
                If tempVar < 0.001 Then tempVar = 0.001
            Case txtKiFineZone.Name
                If tempVar > 500 Then tempVar = 500
                If tempVar < 0 Then tempVar = 0
            Case txtDeadZone.Name
                If tempVar > 255 Then tempVar = 255
                If tempVar < 0 Then tempVar = 0
            Case txtDeadZoneZero.Name
                If tempVar > 255 Then tempVar = 255
                If tempVar < 0 Then tempVar = 0
            Case txtTpid.Name
                If tempVar > 5 Then tempVar = 5
                If tempVar < 1 Then tempVar = 1
            Case Else
                Exit Sub
        End Select
        ' Writing the clamped number back means the shown text matches the value btnProgram will
        ' encode.
        source.Text = CStr(tempVar)
    End Sub

    Private Sub txtParameters_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtKi.MouseDown, txtKiFine.MouseDown, txtKiFineZone.MouseDown, txtDeadZone.MouseDown, txtTpid.MouseDown, txtDeadZoneZero.MouseDown
        CType(sender, TextBox).SelectAll()
    End Sub

    Private Sub txtDelay_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDelay.Enter
        txtDelay.SelectAll()
    End Sub

    Private Sub txtDelay_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDelay.KeyPress
        If InputDigit(Asc(e.KeyChar)) Then Exit Sub
        If Asc(e.KeyChar) = 13 Then txtDelay_LostFocus(sender, e)
        e.Handled = True
    End Sub

    Private Sub txtDelay_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDelay.LostFocus
        Dim tempVar As Integer
        ' Val returns a Double that is converted to Integer, so fractional input is rounded. The
        ' clamp to 0..65535 matches the two bytes of cells 2 and 3.
        tempVar = Val(txtDelay.Text)
        If tempVar > 65535 Then tempVar = 65535
        If tempVar < 0 Then tempVar = 0
        txtDelay.Text = CStr(tempVar)
    End Sub

    Private Sub txtDelay_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtDelay.MouseDown
        txtDelay.SelectAll()
    End Sub

End Class
