' Configuration dialog for DFDI-family modules on the driver's port. It identifies a module at the
' entered address, reads its settings from EEPROM into the text boxes and option controls, and
' writes them back, optionally to a run of consecutive addresses. Each button handler opens the
' port through the driver if needed, waits for pending reception, and takes the driver lock for
' this form's handle. It then restores the previous lock on every path once the lock is taken. The
' variant code found by probing is kept in IDCode and decides whether the table flag applies.
Imports DXPDriver

Public Class frmDFDICfg
  ''' <summary>
  ''' Holds the variant code from the most recent successful probe (&amp;H43, &amp;H53 or &amp;H33);
  ''' only &amp;H53 lets the table bit into the flags byte.
  ''' </summary>
  Private IDCode As Byte

  '#####################################################################################
  Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
    ' Hides rather than closes, so the form and its entered values survive until it is shown
    ' again.
    Me.Hide()
    Return
  End Sub

  '#####################################################################################
  Private Sub btnID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnID.Click
    Dim OldLock As IntPtr
    Dim ModAdd As Byte

    If clsDriver.PortOpen = False Then
      clsDriver.ShowDriver()
      If clsDriver.PortOpen = False Then Exit Sub
    End If

    ' Pending reception is drained before the lock changes hands, and the previous owner is saved
    ' so it can be restored at the end.
    clsDriver.WaitPendingRx()
    OldLock = clsDriver.Locked
    clsDriver.Locked = Me.Handle

    MaxRetry = clsDriver.SetRetry()

    ModAdd = Val(txtAdd.Text)

    ' Variants are probed in the order DFDI2, DFDI2B, DFDI, and the first that answers wins. The
    ' version byte is split into nibbles, so &H21 shows as "2.1"; the minor part uses Hex$, so
    ' &H2A shows as "2.A". If none answers, the label keeps whatever ReadID left there.
    If ReadID(ModAdd, &H6F, &H43, lblStatus) Then
      lblStatus.Text = "DFDI2 - " & "Ver.: " & Format(clsDriver.RxData(3) \ 16, "") & "." & Hex$(clsDriver.RxData(3) Mod 16)
    ElseIf ReadID(ModAdd, &H6F, &H53, lblStatus) Then
      lblStatus.Text = "DFDI2B - " & "Ver.: " & Format(clsDriver.RxData(3) \ 16, "") & "." & Hex$(clsDriver.RxData(3) Mod 16)
    ElseIf ReadID(ModAdd, &H6F, &H33, lblStatus) Then
      lblStatus.Text = "DFDI - " & "Ver.: " & Format(clsDriver.RxData(3) \ 16, "") & "." & Hex$(clsDriver.RxData(3) Mod 16)
    End If

    clsDriver.Locked = OldLock
    Return
  End Sub

  '#####################################################################################
  Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
    Dim OldLock As IntPtr
    Dim ModAdd As Byte

    If clsDriver.PortOpen = False Then
      clsDriver.ShowDriver()
      If clsDriver.PortOpen = False Then Exit Sub
    End If

    ' Clearing the fields first means a failed read leaves them empty, and btnProgram refuses to
    ' program with any of them empty.
    txtRamp.Text = ""
    txtMin.Text = ""
    txtMax.Text = ""
    txtOneTouch.Text = ""

    clsDriver.WaitPendingRx()
    OldLock = clsDriver.Locked
    clsDriver.Locked = Me.Handle

    MaxRetry = clsDriver.SetRetry()

    ModAdd = Val(txtAdd.Text)

    ' Same probe order as btnID; failure jumps to ReadEnd so the lock is still restored.
    If Not ReadID(ModAdd, &H6F, &H43, lblStatus) Then
      If Not ReadID(ModAdd, &H6F, &H53, lblStatus) Then
        If Not ReadID(ModAdd, &H6F, &H33, lblStatus) Then
          GoTo ReadEnd
        Else : IDCode = &H33 'DFDI
        End If
      Else : IDCode = &H53  'DFDI2B
      End If
    Else : IDCode = &H43    'DFDI2
    End If

    ' Each setting sits at its own EEPROM address and comes back in RxData(3); a stored zero is
    ' shown as a default (ramp 2, min 5, max 100).
    If Not ReadDFOUTEEPROM(ModAdd, 11, lblStatus) Then GoTo ReadEnd
    If clsDriver.RxData(3) = 0 Then
      txtRamp.Text = "2"
    Else : txtRamp.Text = Format(clsDriver.RxData(3), "")
    End If

    If Not ReadDFOUTEEPROM(ModAdd, 7, lblStatus) Then GoTo ReadEnd
    If clsDriver.RxData(3) = 0 Then
      txtMin.Text = "5"
    Else : txtMin.Text = Format(clsDriver.RxData(3), "")
    End If

    If Not ReadDFOUTEEPROM(ModAdd, 13, lblStatus) Then GoTo ReadEnd
    If clsDriver.RxData(3) = 0 Then
      txtMax.Text = "100"
    Else : txtMax.Text = Format(clsDriver.RxData(3), "")
    End If

    If Not ReadDFOUTEEPROM(ModAdd, 3, lblStatus) Then GoTo ReadEnd
    txtOneTouch.Text = Format(clsDriver.RxData(3), "")

    ' Address 4 holds the flag byte; each bit below drives one control, matching the byte
    ' btnProgram builds.
    If Not ReadDFOUTEEPROM(ModAdd, 4, lblStatus) Then GoTo ReadEnd

    If clsDriver.RxData(3) And 2 Then
      chkInfo.Checked = True
    Else : chkInfo.Checked = False
    End If

    If clsDriver.RxData(3) And 8 Then
      chkRealTime.Checked = True
    Else : chkRealTime.Checked = False
    End If

    If clsDriver.RxData(3) And 1 Then
      optInductive.Checked = True
    Else : optCapacitive.Checked = True
    End If

    ' For other variants the table option is forced to "no table", and btnProgram never sets bit 4
    ' for them.
    If IDCode = &H53 Then       'Table option only for DFDI2B
      If clsDriver.RxData(3) And 4 Then
        optNoTable.Checked = True
      Else : optTable.Checked = True
      End If
    Else
      optNoTable.Checked = True
    End If

    If clsDriver.RxData(3) And 128 Then
      chkInput.Checked = True
    Else : chkInput.Checked = False
    End If

    ' Status is cleared only when every read succeeded.
    lblStatus.Text = ""

ReadEnd:
    clsDriver.Locked = OldLock
    Return
  End Sub

  '#####################################################################################
  Private Sub btnProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgram.Click
    Dim ModAdd As Byte, n As Integer, Temp As Byte
    Dim OldLock As IntPtr

    If clsDriver.PortOpen = False Then
      clsDriver.ShowDriver()
      If clsDriver.PortOpen = False Then Exit Sub
    End If

    ' Programming needs all four values; it exits before taking the lock, so nothing needs
    ' restoring.
    If txtRamp.Text = "" Or txtMin.Text = "" Or txtMax.Text = "" Or txtOneTouch.Text = "" Then Exit Sub
    n = 0
    clsDriver.WaitPendingRx()
    OldLock = clsDriver.Locked
    clsDriver.Locked = Me.Handle

    MaxRetry = clsDriver.SetRetry()

    ModAdd = Val(txtAdd.Text)

    ' The body runs at least once. n counts modules from the start address, so start 250 with
    ' count 3 programs 250, 251 and 252, stopping early if the address would pass 255. Each module
    ' is probed again so the table bit follows its own variant.
    Do
      If ModAdd + n > 255 Then Exit Do

      If Not ReadID(ModAdd + n, &H6F, &H43, lblStatus) Then
        If Not ReadID(ModAdd + n, &H6F, &H53, lblStatus) Then
          If Not ReadID(ModAdd + n, &H6F, &H33, lblStatus) Then GoTo ProgramEnd
          IDCode = &H33
        Else : IDCode = &H53
        End If
      Else : IDCode = &H43
      End If

      If Not ProgramDFOUTEEPROM(ModAdd + n, 11, txtRamp.Text, lblStatus) Then GoTo ProgramEnd
      If Not ProgramDFOUTEEPROM(ModAdd + n, 7, txtMin.Text, lblStatus) Then GoTo ProgramEnd
      If Not ProgramDFOUTEEPROM(ModAdd + n, 13, txtMax.Text, lblStatus) Then GoTo ProgramEnd
      If Not ProgramDFOUTEEPROM(ModAdd + n, 3, txtOneTouch.Text, lblStatus) Then GoTo ProgramEnd

      ' Flags are rebuilt in the read layout; for example, info, inductive and input checked give
      ' 2 + 1 + 128 = 131.
      Temp = 0
      If chkInfo.Checked Then Temp = Temp Or 2
      If chkRealTime.Checked Then Temp = Temp Or 8
      If optInductive.Checked Then Temp = Temp Or 1

      If IDCode = &H53 Then
        If optNoTable.Checked Then Temp = Temp Or 4
      End If

      If chkInput.Checked Then Temp = Temp Or 128

      If Not ProgramDFOUTEEPROM(ModAdd + n, 4, Temp, lblStatus) Then GoTo ProgramEnd

      ' The reset follows all the EEPROM writes for this address, so keep it after them.
      If Not ResetDFOUT(ModAdd + n, lblStatus) Then GoTo ProgramEnd
      ' Without multi mode only the first address is programmed.
      If chkMulti.Checked = False Then Exit Do

      n = n + 1
    Loop While n < Val(txtNum.Text)

    ' The success message is reached only when the loop ends without a failed step, because GoTo
    ' ProgramEnd skips it.
    lblStatus.Text = LMsg(2)

ProgramEnd:
    clsDriver.Locked = OldLock
    Return
  End Sub

  '#####################################################################################
  Private Sub frmDFDICfg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    ' Only user closes are turned into a hide; other reasons, such as application shutdown, let
    ' the form close.
    If e.CloseReason = CloseReason.UserClosing Then
      e.Cancel = True
      Me.Hide()
    End If
  End Sub

  '#####################################################################################
  Private Sub txtBoxes_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAdd.Enter, txtMax.Enter, txtMin.Enter, txtNum.Enter, txtOneTouch.Enter, txtRamp.Enter
    Dim txt As TextBox

    txt = sender
    txt.SelectAll()
  End Sub

  '#####################################################################################
  Private Sub txtBoxes_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdd.KeyPress, txtMax.KeyPress, txtMin.KeyPress, txtNum.KeyPress, txtOneTouch.KeyPress, txtRamp.KeyPress
    Dim txt As TextBox, txtbox As String

    txt = sender

    ' Characters InputDigit rejects are swallowed. Enter also moves focus along address, count,
    ' ramp, min, max and one-touch, then on to Program.
    If Not InputDigit(Asc(e.KeyChar)) Then
      If Asc(e.KeyChar) = 13 Then

        txtbox = txt.Name

        If txtbox = "txtAdd" Then
          txtNum.Focus()
        ElseIf txtbox = "txtNum" Then
          txtRamp.Focus()
        ElseIf txtbox = "txtRamp" Then
          txtMin.Focus()
        ElseIf txtbox = "txtMin" Then
          txtMax.Focus()
        ElseIf txtbox = "txtMax" Then
          txtOneTouch.Focus()
        ElseIf txtbox = "txtOneTouch" Then
          btnProgram.Focus()
        End If

      End If

      e.Handled = True
    End If
  End Sub

  '#####################################################################################
  Private Sub txtBoxes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAdd.MouseDown, txtMax.MouseDown, txtMin.MouseDown, txtNum.MouseDown, txtRamp.MouseDown, txtOneTouch.MouseDown
    Dim txt As TextBox

    txt = sender
    txt.SelectAll()
  End Sub

  '#####################################################################################
  Private Sub txtBoxes_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAdd.LostFocus
    Dim txt As TextBox

    txt = sender
    ' Address is kept within 1 to 255.
    If Val(txt.Text) < 1 Then txt.Text = "1"
    If Val(txt.Text) > 255 Then txt.Text = "255"
  End Sub

  '#####################################################################################
  Private Sub txtNum_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNum.LostFocus
    Dim txt As TextBox

    txt = sender
    If Val(txt.Text) < 1 Then txt.Text = "1"
    ' Count is limited so the last address stays within 255; for example, address 250 allows at
    ' most 6.
    If Val(txt.Text) > 256 - Val(txtAdd.Text) Then txt.Text = Format(256 - Val(txtAdd.Text), "")
  End Sub

  '#####################################################################################
  Private Sub txtRamp_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRamp.LostFocus
    Dim txt As TextBox

    txt = sender
    If Val(txt.Text) < 1 Then txt.Text = "1"
    If Val(txt.Text) > 60 Then txt.Text = "60"
  End Sub

  '#####################################################################################
  Private Sub txtMinMax_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMax.LostFocus, txtMin.LostFocus
    Dim txt As TextBox

    txt = sender
    ' Shared by min and max; both are held within 5 to 100.
    If Val(txt.Text) < 5 Then txt.Text = "5"
    If Val(txt.Text) > 100 Then txt.Text = "100"
  End Sub

  '#####################################################################################
  Private Sub txtOneTouch_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOneTouch.LostFocus
    Dim txt As TextBox

    txt = sender
    ' Zero is kept as it is, and any other value is pulled into min..max. With min 20 and max 80,
    ' 10 becomes 20 and 90 becomes 80.
    If Val(txt.Text) < Val(txtMin.Text) And Val(txt.Text) <> 0 Then txt.Text = txtMin.Text
    If Val(txt.Text) > Val(txtMax.Text) Then txt.Text = txtMax.Text
  End Sub

  '#####################################################################################
  Private Sub chkMulti_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkMulti.KeyPress
    ' Enter on the multi checkbox skips ahead to the ramp box.
    If Asc(e.KeyChar) = 13 Then txtRamp.Focus()
  End Sub

  '#####################################################################################
  Private Sub chk_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkInfo.KeyPress, chkRealTime.KeyPress, chkInput.KeyPress
    ' Enter on any flag checkbox jumps to the Program button.
    If Asc(e.KeyChar) = 13 Then btnProgram.Focus()
  End Sub


End Class
