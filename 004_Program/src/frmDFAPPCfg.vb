' Form for entering an IPv4 address, subnet mask, gateway and port, and sending them through
' clsDriver as fourteen single-byte values. btnProgram_Click opens the driver port if needed and
' checks the interface setting. It then takes clsDriver.Locked for this window and sends the
' fields in the fixed index order 1 to 14, stopping at the first failed send and restoring the
' previous lock holder on success or failure. The thirteen text boxes share one set of handlers:
' they select the contents on entry, reject keys that InputDigit refuses, and cap each value when
' focus leaves so the byte conversions stay in range. Closing by the user only hides the form, so
' the entered values survive until it is shown again.
Option Strict Off
Option Explicit On
Imports DXPDriver

Public Class frmDFAPPCfg
    Inherits System.Windows.Forms.Form

    Private Sub btnClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnClose.Click
        Me.Hide()
    End Sub

    Private Sub btnProgram_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnProgram.Click
        Dim PrevForm As IntPtr
        ' DFInterface must be set to DFApp and its IP Address be set
        If Not clsDriver.PortOpen Then
            ' If the port is still closed after the driver dialog, nothing is sent.
            clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then Exit Sub
        End If

        If Not (clsDriver.DFInterface = "DFAPP" And clsDriver.RemoteIPEnabled) Then
            MsgBox(LMsg(193), MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, "BDTools")
            Exit Sub
        End If

        clsDriver.WaitPendingRx()
        ' The previous holder of Locked is saved so ExitProgram can put it back. Every failed send
        ' jumps there too, so a failed send does not leave the lock with this form.
        PrevForm = clsDriver.Locked
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry()
        lblStatus.Text = ""
        ' Indexes 1–4 carry the address, 5–8 the mask and 9–12 the gateway. Each is one byte, and
        ' CByte would raise an overflow above 255, which the LostFocus caps prevent.
        If TransmitVPWMTBENoAck(&H0, &H1, 1, CByte(Val(txtIP0.Text)), lblStatus) = False Then GoTo ExitProgram
        If TransmitVPWMTBENoAck(&H0, &H1, 2, CByte(Val(txtIP1.Text)), lblStatus) = False Then GoTo ExitProgram
        If TransmitVPWMTBENoAck(&H0, &H1, 3, CByte(Val(txtIP2.Text)), lblStatus) = False Then GoTo ExitProgram
        If TransmitVPWMTBENoAck(&H0, &H1, 4, CByte(Val(txtIP3.Text)), lblStatus) = False Then GoTo ExitProgram
        If TransmitVPWMTBENoAck(&H0, &H1, 5, CByte(Val(txtMask0.Text)), lblStatus) = False Then GoTo ExitProgram
        If TransmitVPWMTBENoAck(&H0, &H1, 6, CByte(Val(txtMask1.Text)), lblStatus) = False Then GoTo ExitProgram
        If TransmitVPWMTBENoAck(&H0, &H1, 7, CByte(Val(txtMask2.Text)), lblStatus) = False Then GoTo ExitProgram
        If TransmitVPWMTBENoAck(&H0, &H1, 8, CByte(Val(txtMask3.Text)), lblStatus) = False Then GoTo ExitProgram
        If TransmitVPWMTBENoAck(&H0, &H1, 9, CByte(Val(txtGateway0.Text)), lblStatus) = False Then GoTo ExitProgram
        If TransmitVPWMTBENoAck(&H0, &H1, 10, CByte(Val(txtGateway1.Text)), lblStatus) = False Then GoTo ExitProgram
        If TransmitVPWMTBENoAck(&H0, &H1, 11, CByte(Val(txtGateway2.Text)), lblStatus) = False Then GoTo ExitProgram
        If TransmitVPWMTBENoAck(&H0, &H1, 12, CByte(Val(txtGateway3.Text)), lblStatus) = False Then GoTo ExitProgram
        ' The port is sent high byte first. For 8080, 8080 \ 256 = 31 goes at index 13 and 8080
        ' Mod 256 = 144 at index 14.
        If TransmitVPWMTBENoAck(&H0, &H1, 13, CByte(Val(txtIPPort.Text) \ 256), lblStatus) = False Then GoTo ExitProgram
        If TransmitVPWMTBENoAck(&H0, &H1, 14, CByte(Val(txtIPPort.Text) Mod 256), lblStatus) = False Then GoTo ExitProgram
        lblStatus.Text = LMsg(2) 'Sucessful
ExitProgram:
        clsDriver.Locked = PrevForm

    End Sub

    Private Sub frmDFAPPCfg_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel_ As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        ' Only a user close becomes a hide; other close reasons, such as application shutdown, let
        ' the form close normally.
        If UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
            Cancel_ = True
            Me.Hide()
        End If
        eventArgs.Cancel = Cancel_
    End Sub

    Private Sub txtBoxes_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtGateway0.Enter, txtGateway1.Enter, txtGateway2.Enter, txtGateway3.Enter, txtIPPort.Enter, txtIP0.Enter, txtIP1.Enter, txtIP2.Enter, txtIP3.Enter, txtMask0.Enter, txtMask1.Enter, txtMask2.Enter, txtMask3.Enter
        Dim txt As System.Windows.Forms.TextBox = CType(eventSender, System.Windows.Forms.TextBox)
        With txt
            ' Selecting everything lets typing replace the old value instead of appending to it.
            .SelectAll()
        End With
    End Sub

    Private Sub txtBoxes_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtGateway0.KeyPress, txtGateway1.KeyPress, txtGateway2.KeyPress, txtGateway3.KeyPress, txtIPPort.KeyPress, txtIP0.KeyPress, txtIP1.KeyPress, txtIP2.KeyPress, txtIP3.KeyPress, txtMask0.KeyPress, txtMask1.KeyPress, txtMask2.KeyPress, txtMask3.KeyPress
        ' Keys that InputDigit rejects are marked handled, so they never reach the text box.
        If InputDigit(Asc(eventArgs.KeyChar)) Then
        Else
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtBoxes_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtGateway0.MouseDown, txtGateway1.MouseDown, txtGateway2.MouseDown, txtGateway3.MouseDown, txtIPPort.MouseDown, txtIP0.MouseDown, txtIP1.MouseDown, txtIP2.MouseDown, txtIP3.MouseDown, txtMask0.MouseDown, txtMask1.MouseDown, txtMask2.MouseDown, txtMask3.MouseDown
        Dim txt As System.Windows.Forms.TextBox = CType(eventSender, System.Windows.Forms.TextBox)
        With txt
            .SelectAll()
        End With
    End Sub

    Private Sub txtIP_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtGateway0.LostFocus, txtGateway1.LostFocus, txtGateway2.LostFocus, txtGateway3.LostFocus, txtIP0.LostFocus, txtIP1.LostFocus, txtIP2.LostFocus, txtIP3.LostFocus, txtMask0.LostFocus, txtMask1.LostFocus, txtMask2.LostFocus, txtMask3.LostFocus
        Dim txt As System.Windows.Forms.TextBox = CType(eventSender, System.Windows.Forms.TextBox)
        With txt
            ' Val reads leading digits and gives 0 for empty text, which is left unchanged. Only
            ' values over 255 are rewritten.
            If CInt(Val(.Text)) > 255 Then
                .Text = "255"
            End If
        End With
    End Sub

    Private Sub txtIPPort_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtIPPort.LostFocus
        ' Capping at 65535 keeps the high byte at most 255 when btnProgram_Click splits the port.
        If CInt(Val(txtIPPort.Text)) > 65535 Then txtIPPort.Text = "65535"
    End Sub
End Class
