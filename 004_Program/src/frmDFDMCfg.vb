' A Windows form that reads and writes the configuration of a device at a bus address through the
' shared DXPDriver port. Each button handler follows the same order: it makes sure the port is
' open, waits for pending reception, sets Locked to this form's handle, runs its exchanges and
' then puts Locked back to a zero handle. The device kind is found by trying ReadID with three
' codes, and the matching code decides how bit 4 of the configuration byte is read and written.
' The text box handlers filter keys, chain focus on Enter and clamp values when focus leaves a
' box.
Option Explicit On

Imports DXPDriver.clsDriver

Public Class frmDFDMCfg

    ''' <summary>
    ''' Holds the ReadID code that last matched (19, 35 or 243). It is set by Read and Program and
    ''' decides whether the table option applies.
    ''' </summary>
    Private IDCode As Byte

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Tries the three ReadID codes in turn and shows the first one that answers. If none answers,
    ''' the label keeps whatever the last ReadID call left there.
    ''' </summary>
    Private Sub btnID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnID.Click

        ' Never assigned, so it stays IntPtr.Zero and is used to clear Locked when the handler
        ' finishes.
        Dim lngHandle As IntPtr

        ' If the port is closed, the driver dialog gets one chance to open it before the handler
        ' gives up.
        If DXPDriver.clsDriver.PortOpen = False Then
            DXPDriver.clsDriver.ShowDriver()
            If DXPDriver.clsDriver.PortOpen = False Then Exit Sub
        End If

        DXPDriver.clsDriver.WaitPendingRx()
        ' Locked is held by this form's handle for the whole exchange and is released at the end.
        DXPDriver.clsDriver.Locked = Me.Handle

        MaxRetry = DXPDriver.clsDriver.SetRetry
        Dim Add As Byte = CType(Val(txtAdd.Text), Byte)
        If ReadID(Add, 111, 19, Me.lblStatus) Then
            ' RxData(3) is shown as two nibbles, the high one in decimal and the low one in hex.
            ' For example, 26 (hex 1A) is shown as "1.A".
            lblStatus.Text = "DFDM - Ver.: " + Format(RxData(3) \ 16, "") + "." + Hex(RxData(3) Mod 16)
        ElseIf ReadID(Add, 111, 35, Me.lblStatus) Then
            lblStatus.Text = "DFDT - Ver.: " + Format(RxData(3) \ 16, "") + "." + Hex(RxData(3) Mod 16)
        ElseIf ReadID(Add, 111, 243, Me.lblStatus) Then
            lblStatus.Text = "DFDV - Ver.: " + Format(RxData(3) \ 16, "") + "." + Hex(RxData(3) Mod 16)
        End If

        DXPDriver.clsDriver.Locked = lngHandle

    End Sub

    ''' <summary>
    ''' Finds the device kind, then reads five values through ReadDFOUTEEPROM, taking each result
    ''' from RxData(3). Any failed call jumps to Done and leaves the remaining fields as they are.
    ''' </summary>
    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click

        Dim lngHandle As IntPtr

        If DXPDriver.clsDriver.PortOpen = False Then
            DXPDriver.clsDriver.ShowDriver()
            If DXPDriver.clsDriver.PortOpen = False Then Exit Sub
        End If

        ' The four boxes are cleared first, so a failed read leaves them empty, and Program then
        ' refuses to run.
        txtRamp.Text = ""
        txtMin.Text = ""
        txtMax.Text = ""
        txtOneTouch.Text = ""

        DXPDriver.clsDriver.WaitPendingRx()
        DXPDriver.clsDriver.Locked = Me.Handle

        MaxRetry = DXPDriver.clsDriver.SetRetry
        Dim Add As Byte = CType(Val(txtAdd.Text), Byte)
        ' The nested checks try 19, then 35, then 243, and keep the first code that answers.
        If ReadID(Add, 111, 19, Me.lblStatus) = False Then
            If ReadID(Add, 111, 35, Me.lblStatus) = False Then
                If ReadID(Add, 111, 243, Me.lblStatus) = False Then
                    GoTo Done
                Else
                    IDCode = 243
                End If
            Else
                IDCode = 35
            End If
        Else
            IDCode = 19
        End If

        If ReadDFOUTEEPROM(Add, 11, Me.lblStatus) = False Then GoTo Done

        ' A stored 0 is shown as the default: 2 for ramp, 5 for min and 100 for max. One-touch is
        ' shown as stored, so 0 stays 0.
        If RxData(3) = 0 Then
            txtRamp.Text = "2"
        Else
            txtRamp.Text = Format(RxData(3), "")
        End If

        If ReadDFOUTEEPROM(Add, 7, Me.lblStatus) = False Then GoTo Done

        If RxData(3) = 0 Then
            txtMin.Text = "5"
        Else
            txtMin.Text = Format(RxData(3), "")
        End If

        If ReadDFOUTEEPROM(Add, 13, Me.lblStatus) = False Then GoTo Done

        If RxData(3) = 0 Then
            txtMax.Text = "100"
        Else
            txtMax.Text = Format(RxData(3), "")
        End If

        If ReadDFOUTEEPROM(Add, 3, Me.lblStatus) = False Then GoTo Done
        txtOneTouch.Text = Format(RxData(3), "")

        ' This one byte is a bit field: bit 2 is Info, bit 8 is RealTime, bit 4 is the table
        ' choice and bit 128 is Input.
        If ReadDFOUTEEPROM(Add, 4, Me.lblStatus) = False Then GoTo Done

        If (RxData(3) And 2) = 0 Then
            chkInfo.Checked = False
        Else
            chkInfo.Checked = True
        End If

        If (RxData(3) And 8) = 0 Then
            chkRealTime.Checked = False
        Else
            chkRealTime.Checked = True
        End If

        ' Only the device with code 35 uses bit 4, where a clear bit means table. For the other
        ' codes the bit is ignored and NoTable is selected.
        If IDCode = 35 Then
            If (RxData(3) And 4) = 0 Then
                optTable.Checked = True
            Else
                optNoTable.Checked = True
            End If
        Else
            optNoTable.Checked = True
        End If

        If (RxData(3) And 128) = 0 Then
            chkInput.Checked = False
        Else
            chkInput.Checked = True
        End If

        lblStatus.Text = ""
Done:
        DXPDriver.clsDriver.Locked = lngHandle
    End Sub

    ''' <summary>
    ''' Writes the on-screen values to one address, or to consecutive addresses when chkMulti is
    ''' checked. Each device is identified, written and then reset with ResetDFOUT.
    ''' </summary>
    Private Sub btnProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgram.Click

        Dim lngHandle As IntPtr
        Dim Cfg As Byte
        Dim Index As Integer

        If DXPDriver.clsDriver.PortOpen = False Then
            DXPDriver.clsDriver.ShowDriver()
            If DXPDriver.clsDriver.PortOpen = False Then Exit Sub
        End If

        Index = 0
        ' All four value boxes must hold text, because CType to Byte is applied to each of them
        ' below.
        If txtRamp.Text = "" Or txtMin.Text = "" Or txtMax.Text = "" Or txtOneTouch.Text = "" Then Exit Sub

        DXPDriver.clsDriver.WaitPendingRx()
        DXPDriver.clsDriver.Locked = Me.Handle

        MaxRetry = DXPDriver.clsDriver.SetRetry
        Dim Add As Byte = CType(Val(txtAdd.Text), Byte)

        ' Do...Loop While runs the body at least once. The loop ends when the address passes 255,
        ' chkMulti is off, Index reaches txtNum, or a call fails.
        Do
            ' Add is a Byte but Index is an Integer, so the sum is an Integer and the 255 check
            ' cannot wrap.
            If Add + Index > 255 Then Exit Do
            If ReadID(Add + Index, 111, 19, Me.lblStatus) = False Then
                If ReadID(Add + Index, 111, 35, Me.lblStatus) = False Then
                    If ReadID(Add + Index, 111, 243, Me.lblStatus) = False Then
                        GoTo Done
                    Else
                        IDCode = 243
                    End If
                Else
                    IDCode = 35
                End If
            Else
                IDCode = 19
            End If

            If ProgramDFOUTEEPROM(Add + Index, 11, CType(txtRamp.Text, Byte), Me.lblStatus) = False Then GoTo Done
            If ProgramDFOUTEEPROM(Add + Index, 7, CType(txtMin.Text, Byte), Me.lblStatus) = False Then GoTo Done
            If ProgramDFOUTEEPROM(Add + Index, 13, CType(txtMax.Text, Byte), Me.lblStatus) = False Then GoTo Done
            If ProgramDFOUTEEPROM(Add + Index, 3, CType(txtOneTouch.Text, Byte), Me.lblStatus) = False Then GoTo Done

            ' Cfg is rebuilt from zero with the same bits Read decodes, so bits with no check box
            ' are written as 0.
            Cfg = 0
            If chkInfo.Checked = True Then
                Cfg = Cfg Or 2
            End If

            If chkRealTime.Checked = True Then
                Cfg = Cfg Or 8
            End If

            ' Bit 4 is set only for code 35 with NoTable selected, which mirrors the decoding in
            ' Read.
            If IDCode = 35 Then
                If optNoTable.Checked = True Then
                    Cfg = Cfg Or 4
                End If
            End If

            If chkInput.Checked = True Then
                Cfg = Cfg Or 128
            End If

            If ProgramDFOUTEEPROM(Add + Index, 4, Cfg, Me.lblStatus) = False Then GoTo Done

            ' Each device is reset after its configuration byte is written and before the next
            ' address is handled.
            If ResetDFOUT(Add + Index, Me.lblStatus) = False Then GoTo Done
            If chkMulti.Checked = False Then Exit Do
            Index += 1
        Loop While Index < Val(txtNum.Text)
        ' LMsg(2) is reached only when the loop ends without a failure, because every failed call
        ' jumps past it to Done.
        lblStatus.Text = LMsg(2)

Done:
        DXPDriver.clsDriver.Locked = lngHandle
    End Sub

    ''' <summary>
    ''' A user close only hides the form, so the same instance and its IDCode can be shown again.
    ''' Closes for other reasons go ahead.
    ''' </summary>
    Private Sub frmDFDMCfg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub txtBoxes_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNum.Enter, txtAdd.Enter, txtRamp.Enter, txtMin.Enter, txtMax.Enter, txtOneTouch.Enter
        Dim txtBox As TextBox
        txtBox = sender
        txtBox.SelectAll()
    End Sub

    Private Sub txtBoxes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdd.KeyPress, txtNum.KeyPress, txtRamp.KeyPress, txtMin.KeyPress, txtMax.KeyPress, txtOneTouch.KeyPress
        Dim txtBox As TextBox
        Dim nextBox As String
        txtBox = sender
        ' When InputDigit accepts the character, the key is left alone. Every other key is
        ' swallowed, and Enter also moves focus.
        If InputDigit(Asc(e.KeyChar)) Then

        Else
            ' Enter moves focus along the chain txtAdd, txtNum, txtRamp, txtMin, txtMax,
            ' txtOneTouch and then btnProgram.
            If Asc(e.KeyChar) = Keys.Enter Then
                nextBox = txtBox.Name
                Select Case nextBox
                    Case "txtAdd"
                        txtNum.Focus()
                    Case "txtNum"
                        txtRamp.Focus()
                    Case "txtRamp"
                        txtMin.Focus()
                    Case "txtMin"
                        txtMax.Focus()
                    Case "txtMax"
                        txtOneTouch.Focus()
                    Case "txtOneTouch"
                        btnProgram.Focus()
                End Select
            End If
            e.Handled = True
        End If
    End Sub

    Private Sub txtBoxes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtNum.MouseDown, txtAdd.MouseDown, txtRamp.MouseDown, txtMin.MouseDown, txtMax.MouseDown, txtOneTouch.MouseDown
        Dim txtBox As TextBox
        txtBox = sender
        txtBox.SelectAll()
    End Sub

    ''' <summary>
    ''' Keeps the address between 1 and 255, so the Byte conversion in the button handlers sees a
    ''' value in range.
    ''' </summary>
    Private Sub txtBoxes_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.LostFocus
        Dim txtBox As TextBox
        txtBox = sender

        If Val(txtBox.Text) < 1 Then
            txtBox.Text = "1"
        End If

        If Val(txtBox.Text) > 255 Then
            txtBox.Text = "255"
        End If

    End Sub

    Private Sub txtNum_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNum.LostFocus
        Dim txtBox As TextBox
        txtBox = sender

        If Val(txtBox.Text) < 1 Then
            txtBox.Text = "1"
        End If

        ' Limits the count so the last address is no higher than 255. For example, with address
        ' 250 the most allowed is 256 - 250 = 6, which covers addresses 250 to 255.
        If Val(txtBox.Text) > 256 - Val(txtAdd.Text) Then
            txtBox.Text = Format(256 - Val(txtAdd.Text), "")
        End If

    End Sub

    ''' <summary>
    ''' Clamps ramp to the range 1 to 60.
    ''' </summary>
    Private Sub txtRamp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRamp.LostFocus
        Dim txtBox As TextBox
        txtBox = sender

        If Val(txtBox.Text) < 1 Then
            txtBox.Text = "1"
        End If

        If Val(txtBox.Text) > 60 Then
            txtBox.Text = "60"
        End If

    End Sub

    ''' <summary>
    ''' Min and max are each clamped to 5 to 100 on their own, with no check between the two.
    ''' </summary>
    Private Sub txtMinMax_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMin.LostFocus, txtMax.LostFocus
        Dim txtBox As TextBox
        txtBox = sender

        If Val(txtBox.Text) < 5 Then
            txtBox.Text = "5"
        End If

        If Val(txtBox.Text) > 100 Then
            txtBox.Text = "100"
        End If

    End Sub

    Private Sub txtOneTouch_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOneTouch.LostFocus
        Dim txtBox As TextBox
        txtBox = sender

        ' Zero is kept as it is, while a nonzero value below min is raised to min. For example,
        ' with min 20 an entry of 10 becomes 20 and an entry of 0 stays 0.
        If Val(txtBox.Text) < Val(txtMin.Text) And Val(txtBox.Text) <> 0 Then
            txtBox.Text = txtMin.Text
        End If

        ' Any value above max, including one just raised to min, is lowered to max. For example,
        ' with max 80 an entry of 90 becomes 80.
        If Val(txtBox.Text) > Val(txtMax.Text) Then
            txtBox.Text = txtMax.Text
        End If

    End Sub

    ''' <summary>
    ''' Enter on chkMulti skips ahead to txtRamp.
    ''' </summary>
    Private Sub chkMulti_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkMulti.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            txtRamp.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter on any option check box moves focus to btnProgram.
    ''' </summary>
    Private Sub chk_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkInfo.KeyPress, chkRealTime.KeyPress, chkInput.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            btnProgram.Focus()
        End If
    End Sub


End Class
