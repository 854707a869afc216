' Configures a DFDIM module through the DXPDriver driver. The buttons identify the module at the
' address in txtAdd, read its settings into the text boxes and options, or write them back to one
' module or to a run of consecutive addresses. Each bus operation checks that the port is open,
' waits for pending receptions, locks the driver to this form's handle and takes the retry count
' before calling the ReadID/ReadDFOUTEEPROM/ProgramDFOUTEEPROM helpers, then writes Owner back to
' Locked on every exit path. Key and focus handlers chain Enter through the fields and clamp each
' value on LostFocus to the ranges the write step packs into bytes.
Imports DXPDriver
Public Class frmDFDIMCfg
    ''' <summary>
    ''' Set to 99 after each successful ReadID in the read and program handlers.
    ''' </summary>
    Dim IDCode As Byte

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Hiding instead of closing keeps the form instance and its field values for the next time
        ' it is shown, matching FormClosing below.
        Me.Hide()
    End Sub
    Private Sub btnID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnID.Click
        Dim RxID As Byte
        Dim Owner As IntPtr
        ' If the port is closed, the driver dialog is shown once, and the handler gives up if the
        ' port is still closed afterwards.
        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If
        ' Pending receptions are drained before the lock is taken, so no earlier reply is read as
        ' the answer to this request.
        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle 'Lock Driver
        MaxRetry = clsDriver.SetRetry()
        RxID = Val(txtAdd.Text)
        If ReadID(RxID, 111, 99, lblStatus) Then
            ' The high nibble is shown in decimal and the low nibble in hex, so RxData(3) = &H23
            ' gives "2.3" and &H1A gives "1.A".
            lblStatus.Text = "DFDIM - Ver.: " & Format(clsDriver.RxData(3) \ 16, "") & "." & Hex(clsDriver.RxData(3) Mod 16)
        End If
        ' Owner is never assigned, so its default value is written back to Locked, whether or not
        ' ReadID succeeded.
        clsDriver.Locked = Owner 'Reset Driver
    End Sub
    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        Dim RxID As Byte
        Dim Owner As IntPtr 'Driver lock holder
        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If
        ' The fields are cleared first so that a failed read leaves them empty, which makes
        ' btnProgram refuse to write until a read completes or the user fills them in.
        txtRamp.Text = "" : txtMin.Text = "" : txtMax.Text = "" : txtOneTouch.Text = ""

        clsDriver.WaitPendingRx() 'Wait for all pending receptions
        clsDriver.Locked = Me.Handle 'Lock Driver
        MaxRetry = clsDriver.SetRetry() 'Take the retry number
        RxID = Val(txtAdd.Text)
        ' Every failure jumps to Out so the driver lock is still released; fields filled before
        ' the failure keep their values.
        If Not ReadID(RxID, 111, 99, lblStatus) Then GoTo Out
        IDCode = 99
        If Not ReadDFOUTEEPROM(RxID, 11, lblStatus) Then GoTo Out
        ' A zero byte is shown as 2 here, and Min and Max show 5 and 100 on zero, while OneTouch
        ' keeps 0 because txtOneTouch_LostFocus accepts zero.
        If clsDriver.RxData(3) = 0 Then
            txtRamp.Text = "2"
        Else
            txtRamp.Text = Format(clsDriver.RxData(3), "")
        End If
        If Not ReadDFOUTEEPROM(RxID, 7, lblStatus) Then GoTo Out
        If clsDriver.RxData(3) = 0 Then
            txtMin.Text = "5"
        Else
            txtMin.Text = Format(clsDriver.RxData(3), "")
        End If
        If Not ReadDFOUTEEPROM(RxID, 13, lblStatus) Then GoTo Out
        If clsDriver.RxData(3) = 0 Then
            txtMax.Text = "100"
        Else
            txtMax.Text = Format(clsDriver.RxData(3), "")
        End If
        If Not ReadDFOUTEEPROM(RxID, 3, lblStatus) Then GoTo Out
        txtOneTouch.Text = Format(clsDriver.RxData(3), "")
        If Not ReadDFOUTEEPROM(RxID, 4, lblStatus) Then GoTo Out
        ' One byte holds several settings: bits 0-1 pick the option button, bit 2 is chkInfo, bit
        ' 3 chkRealTime, bits 4-6 the curve minus one, bit 7 chkInput. For &H5A: bits 0-1 = 2
        ' gives optCFL, bit 3 is set, and (&H50 \ 16) + 1 gives curve 6.
        Select Case clsDriver.RxData(3) And 3
            Case 0 : optCapacitive.Checked = True
            Case 1 : optInductive.Checked = True
            Case 2 : optCFL.Checked = True
            Case 3 : optLED.Checked = True
        End Select
        If (clsDriver.RxData(3) And 4) = 0 Then
            chkInfo.Checked = False
        Else
            chkInfo.Checked = True
        End If
        If (clsDriver.RxData(3) And 8) = 0 Then
            chkRealTime.Checked = False
        Else
            chkRealTime.Checked = True
        End If
        txtCurve.Text = Format((clsDriver.RxData(3) And &H70) \ &H10 + 1, "")
        If (clsDriver.RxData(3) And 128) = 0 Then
            chkInput.Checked = False
        Else
            chkInput.Checked = True
        End If
        If Not ReadDFOUTEEPROM(RxID, 8, lblStatus) Then GoTo Out
        ' Both 0 and 3 select optButtonsDisabled; btnProgram writes back only 0, 1 or 2.
        Select Case clsDriver.RxData(3) And 3
            Case 0 : optButtonsDisabled.Checked = True
            Case 1 : optButtonsEnabled.Checked = True
            Case 2 : optButtonsNoConf.Checked = True
            Case 3 : optButtonsDisabled.Checked = True
        End Select
        ' The status is cleared only after every read has succeeded; on failure the helpers'
        ' status text stays visible.
        lblStatus.Text = ""
Out:    clsDriver.Locked = Owner 'Reset Driver
    End Sub

    Private Sub btnProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgram.Click
        Dim RxID As Byte
        Dim Owner As IntPtr 'Driver lock holder
        Dim B As Integer
        Dim BB As Byte
        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If
        ' Nothing is written while any of the four value fields is empty, such as after a failed
        ' read.
        If txtRamp.Text = "" Or txtMin.Text = "" Or txtMax.Text = "" Or txtOneTouch.Text = "" Then Exit Sub
        B = 0 : clsDriver.WaitPendingRx() 'Wait for all pending receptions
        clsDriver.Locked = Me.Handle : MaxRetry = clsDriver.SetRetry()    'Take the retry number
        RxID = Val(txtAdd.Text)
        ' B is the offset from the start address. With txtAdd = 250 and txtNum = 6, modules 250 to
        ' 255 are identified, written and reset in turn.
        Do
            ' Offsets past 255 would not fit a Byte address, so the loop stops there.
            If (RxID + B) > 255 Then Exit Do
            If Not ReadID(RxID + B, 111, 99, lblStatus) Then GoTo Out
            IDCode = 99
            If Not ProgramDFOUTEEPROM(RxID + B, 11, CByte(txtRamp.Text), lblStatus) Then GoTo Out
            If Not ProgramDFOUTEEPROM(RxID + B, 7, CByte(txtMin.Text), lblStatus) Then GoTo Out
            If Not ProgramDFOUTEEPROM(RxID + B, 13, CByte(txtMax.Text), lblStatus) Then GoTo Out
            If Not ProgramDFOUTEEPROM(RxID + B, 3, CByte(txtOneTouch.Text), lblStatus) Then GoTo Out
            ' BB is rebuilt with the same bit layout that btnRead_Click decodes from this
            ' location.
            BB = 0
            If optCapacitive.Checked Then
                BB = BB Or &H0
            ElseIf optInductive.Checked Then
                BB = BB Or &H1
            ElseIf optCFL.Checked Then
                BB = BB Or &H2
            ElseIf optLED.Checked Then
                BB = BB Or &H3
            End If
            If chkInfo.Checked Then BB = BB Or &H4
            If chkRealTime.Checked Then BB = BB Or &H8
            ' Curve 1 to 8 becomes 0 to 112 (&H70) in bits 4-6. For example, curve 6 gives 5 * 16
            ' = 80 = &H50.
            BB = BB Or ((CByte(txtCurve.Text) - 1) * 16)
            If chkInput.Checked Then BB = BB Or &H80
            If Not ProgramDFOUTEEPROM(RxID + B, 4, BB, lblStatus) Then GoTo Out
            If optButtonsEnabled.Checked Then
                BB = 1
            ElseIf optButtonsNoConf.Checked Then
                BB = 2
            Else
                BB = 0
            End If
            If Not ProgramDFOUTEEPROM(RxID + B, 8, BB, lblStatus) Then GoTo Out
            ' Each module is reset after its writes, before the next address is handled.
            If Not ResetDFOUT(RxID + B, lblStatus) Then GoTo Out
            If Not chkMulti.Checked Then Exit Do     'No Multi programming Only 1 module required
            B = B + 1
        Loop While B < Val(txtNum.Text)
        ' LMsg(2) is shown only when the loop ends normally; any failure skips to Out.
        lblStatus.Text = LMsg(2)
Out:    clsDriver.Locked = Owner 'Reset Driver
    End Sub

    Private Sub frmDFDIMCfg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only closes started by the user are cancelled and turned into a hide; other close
        ' reasons proceed.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True : Me.Hide()
        End If
    End Sub

    Private Sub txtBoxes_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNum.Enter, txtMin.Enter, txtAdd.Enter, txtCurve.Enter, txtMax.Enter, txtOneTouch.Enter, txtRamp.Enter
        Dim Obj As TextBox = CType(sender, TextBox)
        Obj.SelectAll()
    End Sub
    Private Sub txtBoxes_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdd.KeyPress, txtMin.KeyPress, txtMax.KeyPress, txtCurve.KeyPress, txtNum.KeyPress, txtRamp.KeyPress, txtOneTouch.KeyPress
        Dim Obj As TextBox = CType(sender, TextBox)
        ' A key that InputDigit accepts leaves the handler before e.Handled is set, so it reaches
        ' the box. Enter moves focus along the field chain, and every other key is suppressed.
        If InputDigit(Asc(e.KeyChar)) Then Exit Sub
        If Asc(e.KeyChar) = 13 Then
            Select Case Obj.Name
                Case "txtAdd" : txtNum.Focus()
                Case "txtNum" : txtRamp.Focus()
                Case "txtRamp" : txtMin.Focus()
                Case "txtMin" : txtMax.Focus()
                Case "txtMax" : txtOneTouch.Focus()
                Case "txtOneTouch" : txtCurve.Focus()
                Case "txtCurve" : btnProgram.Focus()
            End Select
        End If
        e.Handled = True
    End Sub
    Private Sub txtBoxes_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtNum.MouseDown, txtMin.MouseDown, txtAdd.MouseDown, txtCurve.MouseDown, txtMax.MouseDown, txtRamp.MouseDown, txtOneTouch.MouseDown
        Dim Obj As TextBox = CType(sender, TextBox)
        Obj.SelectAll()
    End Sub
    Private Sub txtBoxes_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.LostFocus
        Dim Obj As TextBox = CType(sender, TextBox)
        ' txtAdd is kept within 1..255 because it is converted to the Byte RxID.
        If Val(Obj.Text) < 1 Then Obj.Text = "1"
        If Val(Obj.Text) > 255 Then Obj.Text = "255"
    End Sub
    Private Sub txtNum_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNum.LostFocus
        Dim Obj As TextBox = CType(sender, TextBox)
        If Val(Obj.Text) < 1 Then Obj.Text = "1"
        ' The count is capped so the last address stays within 255. With txtAdd = 250, at most 256
        ' - 250 = 6 modules.
        If Val(Obj.Text) > 256 - Val(txtAdd.Text) Then Obj.Text = Format(256 - Val(txtAdd.Text), "")
    End Sub

    Private Sub txtRamp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRamp.LostFocus
        Dim Obj As TextBox = CType(sender, TextBox)
        If Val(Obj.Text) < 1 Then Obj.Text = "1"
        If Val(Obj.Text) > 60 Then Obj.Text = "60"
    End Sub
    Private Sub txtMinMax_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMin.LostFocus, txtMax.LostFocus
        Dim Obj As TextBox = CType(sender, TextBox)
        ' 5..100 matches the defaults shown when the read returns zero for Min or Max.
        If Val(Obj.Text) < 5 Then Obj.Text = "5"
        If Val(Obj.Text) > 100 Then Obj.Text = "100"
    End Sub
    Private Sub txtOneTouch_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOneTouch.LostFocus
        Dim Obj As TextBox = CType(sender, TextBox)
        ' Zero passes unchanged; other values are pulled into Min..Max. With Min 10 and Max 80, 5
        ' becomes 10, 0 stays 0 and 90 becomes 80.
        If Val(Obj.Text) < Val(txtMin.Text) And (Val(Obj.Text) <> 0) Then Obj.Text = txtMin.Text
        If Val(Obj.Text) > Val(txtMax.Text) Then Obj.Text = txtMax.Text
    End Sub
    Private Sub txtCurve_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCurve.LostFocus
        Dim Obj As TextBox = CType(sender, TextBox)
        ' 1..8 keeps (curve - 1) * 16 within bits 4-6 when btnProgram_Click packs it.
        If Val(Obj.Text) < 1 Then Obj.Text = "1"
        If Val(Obj.Text) > 8 Then Obj.Text = "8"
    End Sub
    Private Sub chkMulti_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkMulti.KeyPress
        ' Enter on chkMulti jumps to txtRamp, continuing the field chain.
        If Asc(e.KeyChar) = 13 Then txtRamp.Focus()
    End Sub

    Private Sub chk_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkInfo.KeyPress, chkRealTime.KeyPress, chkInput.KeyPress
        ' Enter on any of these check boxes moves focus to the program button.
        If Asc(e.KeyChar) = 13 Then btnProgram.Focus()
    End Sub

End Class
