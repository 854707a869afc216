' Reads and writes the configuration of one bus device, identified by ReadID with 110 and 232,
' through the shared DXPDriver port. The configuration is nine EEPROM bytes shown as two
' thresholds, two hysteresis values, a signed correction and an output flag. Each handler that
' talks to the device opens the port through the driver dialog if needed, waits for pending
' receive, and sets Locked to this form's handle for the exchange before clearing it. LostFocus
' handlers clamp each field so that programming can encode it into its bytes.
Option Strict Off
Option Explicit On
Public Class frmDFRHTCfg
    Inherits System.Windows.Forms.Form
    '----------------------------------------------------------------------------------
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Hide()
    End Sub
    Private Sub btnID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnID.Click
        Dim address As Byte
        If Not DXPDriver.clsDriver.PortOpen Then
            DXPDriver.clsDriver.ShowDriver()
            If Not DXPDriver.clsDriver.PortOpen Then Exit Sub
        End If
        DXPDriver.clsDriver.WaitPendingRx()
        DXPDriver.clsDriver.Locked = Me.Handle
        MaxRetry = DXPDriver.clsDriver.SetRetry()
        address = Val(txtAdd.Text)
        If modPublic.ReadID(address, 110, 232, lblStatus) Then
            ' The high nibble of RxData(3) is shown in decimal and the low nibble in hex, so a
            ' byte of &H2A displays as "2.A".
            lblStatus.Text = "DFRHT - Ver.: " & Format(DXPDriver.clsDriver.RxData(3) \ 16) & "." & Hex(DXPDriver.clsDriver.RxData(3) Mod 16)
        End If
        DXPDriver.clsDriver.Locked = Nothing
        Exit Sub
    End Sub
    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        Dim address As Byte
        Dim number As Integer
        Dim ee(9) As Byte
        Dim oldhandle As System.IntPtr
        If Not DXPDriver.clsDriver.PortOpen Then
            DXPDriver.clsDriver.ShowDriver()
            If Not DXPDriver.clsDriver.PortOpen Then Exit Sub
        End If
        ' LIMPA CAMPOS
        txtThreshold1.Text = ""
        txtHysteresis1.Text = ""
        txtThreshold2.Text = ""
        txtHysteresis2.Text = ""
        txtCorrection.Text = ""
        chkOutput.Checked = False

        DXPDriver.clsDriver.WaitPendingRx()
        DXPDriver.clsDriver.Locked = Me.Handle
        MaxRetry = DXPDriver.clsDriver.SetRetry()
        address = Val(txtAdd.Text)
        If Not modPublic.ReadID(address, 110, 232, lblStatus) Then GoTo Saida
        ' Index 0 of ee is unused and bytes 1 to 9 are read one per call, each taken from
        ' RxData(3). A failed ID or byte read jumps to Saida, so the fields stay empty as just
        ' cleared and lblStatus is left as the called routine set it.
        For number = 1 To 9
            If Not modPublic.ReadDFINEEPROM(address, number, lblStatus) Then GoTo Saida
            ee(number) = DXPDriver.clsDriver.RxData(3)
        Next number
        ' Each threshold is a big-endian 16-bit value in tenths with an offset of 2730. For
        ' example, bytes 11 and 194 give 3010, and (3010 - 2730) / 10 shows "28.0".
        txtThreshold1.Text = Format(((ee(2) * 256 + ee(3)) - 2730) / 10, "0.0")
        txtThreshold2.Text = Format(((ee(4) * 256 + ee(5)) - 2730) / 10, "0.0")
        ' The correction byte is two's complement. For example, &HF6 has its top bit set, Not
        ' gives 9, adding 1 gives 10, and it shows as "-1.0".
        If (ee(7) And &H80) <> 0 Then
            txtCorrection.Text = "-" & Format((((Not ee(7)) And &HFF) + 1) / 10, "0.0")
        Else
            txtCorrection.Text = Format(ee(7) / 10, "0.0")
        End If
        txtHysteresis1.Text = Format(ee(8) / 10, "0.0")
        txtHysteresis2.Text = Format(ee(9) / 10, "0.0")
        ' Only bit 0 of ee(1) carries the output flag.
        If (ee(1) And 1) <> 0 Then chkOutput.Checked = True
        lblStatus.Text = ""
Saida:
        DXPDriver.clsDriver.Locked = Nothing
        Exit Sub
    End Sub
    Private Sub btnProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgram.Click
        Dim address As Byte
        Dim number As Integer
        Dim ee(9) As Byte
        Dim oldhandle As System.IntPtr
        If Not DXPDriver.clsDriver.PortOpen Then
            DXPDriver.clsDriver.ShowDriver()
            If Not DXPDriver.clsDriver.PortOpen Then Exit Sub
        End If

        ' Byte 6 is always written as 0.
        ee(1) = 0
        If chkOutput.Checked Then ee(1) = ee(1) Or 1
        ee(6) = 0 ' RESERVED
        ' The inverse of the read decoding: 28.0 becomes 280 + 2730 = 3010, giving a high byte of
        ' (3010 And &HFF00) / 256 = 11 and a low byte of 194. The 0 to 40 clamp keeps the sum
        ' between 2730 and 3130, which always fits 16 bits.
        ee(2) = (CLng(CPoint(txtThreshold1.Text) * 10 + 2730) And &HFF00) / 256
        ee(3) = CLng(CPoint(txtThreshold1.Text) * 10 + 2730) And &HFF
        ee(4) = (CLng(CPoint(txtThreshold2.Text) * 10 + 2730) And &HFF00) / 256
        ee(5) = CLng(CPoint(txtThreshold2.Text) * 10 + 2730) And &HFF
        ' The hysteresis clamp at 25.5 keeps the value at or below 255 tenths, so it fits a Byte.
        ee(8) = CPoint(txtHysteresis1.Text) * 10
        ee(9) = CPoint(txtHysteresis2.Text) * 10
        ' A negative correction is stored in two's complement as Not(|x|*10 - 1). For example,
        ' -1.0 gives Not 9 = 246 (&HF6). The -12.8 limit gives Not 127 = 128, the most negative
        ' byte.
        If CPoint(txtCorrection.Text) < 0 Then
            ee(7) = Not CByte(Math.Abs(CPoint(txtCorrection.Text) * 10) - 1)
        Else
            ee(7) = CPoint(txtCorrection.Text) * 10
        End If
        DXPDriver.clsDriver.WaitPendingRx()
        DXPDriver.clsDriver.Locked = Me.Handle
        MaxRetry = DXPDriver.clsDriver.SetRetry()
        address = Val(txtAdd.Text)
        ' The device is identified before any write. All nine bytes are then written in order,
        ' followed by ResetDFIN, and LMsg(2) is shown only if every step succeeds.
        If Not modPublic.ReadID(address, 110, 232, lblStatus) Then GoTo Saida
        For number = 1 To 9
            If Not modPublic.ProgramDFINEEPROM(address, number, ee(number), lblStatus) Then GoTo Saida
        Next number
        If Not modPublic.ResetDFIN(address, lblStatus) Then GoTo Saida
        lblStatus.Text = LMsg(2)
Saida:
        DXPDriver.clsDriver.Locked = Nothing
        Exit Sub
    End Sub
    Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefault.Click
        ' Defaults use a comma decimal separator, the same form the clamping handlers write back.
        txtThreshold1.Text = "14,0"
        txtHysteresis1.Text = "1,0"
        txtThreshold2.Text = "18,0"
        txtHysteresis2.Text = "1,0"
        txtCorrection.Text = "0,0"
        chkOutput.Checked = False
    End Sub
    Private Sub frmDFRHTCfg_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        DXPDriver.clsDriver.Locked = Me.Handle
        Exit Sub
    End Sub
    Private Sub frmDFRHTCfg_Deactivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        Dim oldhandle As System.IntPtr
        ' oldhandle is never assigned, so this sets Locked to a zero IntPtr when the form loses
        ' activation.
        DXPDriver.clsDriver.Locked = oldhandle
        Exit Sub
    End Sub
    Private Sub frmDFRHTCfg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by the user only hides the form, so the same instance and its field values
        ' survive to the next show. Other close reasons go ahead.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub
    '------------------------------------------------------------------------------------
    ' TEXT BOXES GOTFOCUS/MOUSEDOWN SELECTS THE CONTENT OF THE TEXT BOXES
    Private Sub txtBoxes_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.Enter, txtThreshold1.Enter, txtHysteresis1.Enter, txtThreshold2.Enter, txtHysteresis2.Enter, txtCorrection.Enter
        Dim obj As TextBox
        obj = sender
        obj.SelectAll()
    End Sub
    Private Sub txtBoxes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdd.KeyPress, txtThreshold1.KeyPress, txtHysteresis1.KeyPress, txtThreshold2.KeyPress, txtHysteresis2.KeyPress
        Dim obj As TextBox
        obj = sender
        ' Keys accepted by InputDigit, '.' and ',' reach the box unchanged. Any other key, such as
        ' Enter, is swallowed and moves focus along the fixed order Add, Threshold1, Hysteresis1,
        ' Threshold2, Hysteresis2, Correction.
        If InputDigit(Asc(e.KeyChar)) Then
            Return
        ElseIf e.KeyChar = "." Then
            Exit Sub
        ElseIf e.KeyChar = "," Then
            Exit Sub
        Else
            Select Case obj.Name
                Case "txtAdd"
                    txtThreshold1.Focus()
                Case "txtThreshold1"
                    txtHysteresis1.Focus()
                Case "txtHysteresis1"
                    txtThreshold2.Focus()
                Case "txtThreshold2"
                    txtHysteresis2.Focus()
                Case "txtHysteresis2"
                    txtCorrection.Focus()
            End Select
            e.Handled = True
            Exit Sub
        End If
    End Sub
    Private Sub txtCorrection_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCorrection.KeyPress
        If InputDigit(Asc(e.KeyChar)) Then
            Return
        ElseIf e.KeyChar = "." Then
            Exit Sub
        ElseIf e.KeyChar = "," Then
            Exit Sub
        ElseIf e.KeyChar = "-" Then
            Exit Sub
        Else
            btnProgram.Focus()
            e.Handled = True
            Exit Sub
        End If
    End Sub
    Private Sub txtBoxes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAdd.MouseDown, txtThreshold1.MouseDown, txtHysteresis1.MouseDown, txtThreshold2.MouseDown, txtHysteresis2.MouseDown, txtCorrection.MouseDown
        Dim obj As TextBox
        obj = sender
        obj.SelectAll()
    End Sub
    Private Sub txtAdd_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.LostFocus
        ' Keeps the address within 1 to 255 so it fits the Byte used by the read and program
        ' handlers. Empty text gives Val 0 and becomes "1".
        If Val(txtAdd.Text) < 1 Then txtAdd.Text = "1"
        If Val(txtAdd.Text) > 255 Then txtAdd.Text = "255"
        Exit Sub
    End Sub
    Private Sub txtThreshold_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtThreshold1.LostFocus, txtThreshold2.LostFocus
        Dim obj As TextBox
        obj = sender
        If CPoint(obj.Text) < 0 Then obj.Text = "0"
        If CPoint(obj.Text) > 40.0 Then obj.Text = "40,0"
        ' Rewrites the value with one decimal place so a later program encodes exactly what is
        ' shown.
        obj.Text = Format(CPoint(obj.Text), "0.0")
        Exit Sub
    End Sub
    Private Sub txtCorrection_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCorrection.LostFocus
        Dim obj As TextBox
        obj = sender
        If CPoint(obj.Text) < -12.8 Then obj.Text = "-12,8"
        If CPoint(obj.Text) > 12.7 Then obj.Text = "12,7"
        obj.Text = Format(CPoint(obj.Text), "0.0")
        Exit Sub
    End Sub
    Private Sub txtHysteresis_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHysteresis1.LostFocus, txtHysteresis2.LostFocus
        Dim obj As TextBox
        obj = sender
        If CPoint(obj.Text) < 0 Then obj.Text = "0"
        If CPoint(obj.Text) > 25.5 Then obj.Text = "25,5"
        obj.Text = Format(CPoint(obj.Text), "0.0")
        Exit Sub
    End Sub
    Private Sub chkOutput_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkOutput.KeyPress
        ' Enter on the checkbox moves focus back to the first threshold field.
        If Asc(e.KeyChar) = Keys.Return Then txtThreshold1.Focus()
    End Sub
End Class
