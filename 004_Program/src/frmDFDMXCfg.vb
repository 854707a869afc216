Imports DXPDriver

''' <summary>
''' DFDMX configuration: the 64 DMX channels of the module as ucSlider channels. The module image
''' keeps the channel levels in bytes 16-79 (DMXBuffer) and the channels in use, one bit each, in
''' bytes 80-87 (DMXMask); double-clicking a channel number marks it in use. Dragging a slider
''' sends the level to the module at once; Program writes the image.
''' </summary>
Public Class frmDFDMXCfg

    Private Const ADDLEVEL As Integer = 16
    Private Const ADDMASK As Integer = 80
    Private Const DFDMXID As Byte = &H93

    Private sld(63) As ucSlider

    Private Sub EnableButton(ByVal b As Boolean)
        btnID.Enabled = b
        btnRead.Enabled = b
        btnProgram.Enabled = b
        btnClose.Enabled = b
    End Sub

    ''' <summary>Takes the module image into DMXBuffer and DMXMask and shows them.</summary>
    Private Sub UpdateForm()
        Dim i As Integer
        For i = 0 To 63
            DMXBuffer(i) = DFDMXEEPROM(ADDLEVEL + i)
        Next
        For i = 0 To 7
            DMXMask(i) = DFDMXEEPROM(ADDMASK + i)
        Next
        For i = 0 To 63
            sld(i).Value = DMXBuffer(i)
            sld(i).Selected = (DMXMask(i \ 8) And (1 << (i Mod 8))) <> 0
        Next
    End Sub

    ''' <summary>Builds the module image from the address box, DMXBuffer and DMXMask.</summary>
    Private Sub UpdateEEPROM()
        Dim i As Integer
        DFDMXEEPROM(0) = CByte(Val(txtAdd.Text))
        DFDMXEEPROM(14) = DFDMXID
        For i = 0 To 63
            DFDMXEEPROM(ADDLEVEL + i) = DMXBuffer(i)
        Next
        For i = 0 To 7
            DFDMXEEPROM(ADDMASK + i) = DMXMask(i)
        Next
    End Sub

    Private Sub btnID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnID.Click
        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry()
        If ReadID(CByte(Val(txtAdd.Text)), &H6F, DFDMXID, lblStatus) Then lblStatus.Text = LMsg(LMsgNum.LMSG_DFDMX) & " - Ver.: " & Format(clsDriver.RxData(3) \ 16) & "." & Hex(clsDriver.RxData(3) Mod 16)
        clsDriver.Locked = Nothing
    End Sub

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        Dim i As Integer, a As Byte

        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If

        EnableButton(False)
        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry()

        a = CByte(Val(txtAdd.Text))
        If Not ReadID(a, &H6F, DFDMXID, lblStatus) Then GoTo L01
        ' A failed read leaves the form as it was.
        For i = 0 To ADDMASK + 7
            If Not ReadDFOUTEEPROM(a, i, lblStatus) Then GoTo L01
            DFDMXEEPROM(i) = clsDriver.RxData(3)
        Next
        UpdateForm()
        lblStatus.Text = ""

L01:
        EnableButton(True)
        clsDriver.Locked = Nothing
    End Sub

    Private Sub btnProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgram.Click
        Dim i As Integer, a As Byte

        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If

        EnableButton(False)
        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry()

        a = CByte(Val(txtAdd.Text))
        If Not ReadID(a, &H6F, DFDMXID, lblStatus) Then GoTo L01
        UpdateEEPROM()
        ' The memory is disabled while the levels and the mask are written, then enabled with
        ' &HA5 and the module reset so it reloads them.
        If Not ProgramDFOUTEEPROM(a, 15, 0, lblStatus) Then GoTo L01
        For i = ADDLEVEL To ADDMASK + 7
            If Not ProgramDFOUTEEPROM(a, i, DFDMXEEPROM(i), lblStatus) Then GoTo L01
        Next
        If Not ProgramDFOUTEEPROM(a, 15, &HA5, lblStatus) Then GoTo L01
        If Not ResetDFOUT(a, lblStatus) Then GoTo L01
        lblStatus.Text = LMsg(LMsgNum.LMSG_PROGRAMMINGDONE)

L01:
        EnableButton(True)
        clsDriver.Locked = Nothing
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Hide()
    End Sub

    Private Sub sld_ValueChanged(ByRef sender As ucSlider, ByVal tx As Boolean)
        Dim i As Integer = CInt(sender.Tag)
        DMXBuffer(i) = CByte(sender.Value)
        ' Only a drag is sent to the module; values set from code are not.
        If tx And clsDriver.PortOpen Then
            clsDriver.Locked = Me.Handle
            SetDFOUT(Commands.SetDFDMX, CByte(Val(txtAdd.Text)), CByte(i + 1), DMXBuffer(i))
            clsDriver.Locked = Nothing
        End If
    End Sub

    Private Sub sld_SelectionChanged(ByRef sender As ucSlider)
        Dim i As Integer = CInt(sender.Tag)
        If sender.Selected Then
            DMXMask(i \ 8) = DMXMask(i \ 8) Or (1 << (i Mod 8))
        Else
            DMXMask(i \ 8) = DMXMask(i \ 8) And Not CByte(1 << (i Mod 8))
        End If
    End Sub

    Private Sub txtAdd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdd.KeyPress
        If InputDigit(Asc(e.KeyChar)) Then Exit Sub
        If Asc(e.KeyChar) = &HD Then btnRead.Focus()
        e.Handled = True
    End Sub

    Private Sub txtAdd_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.LostFocus
        If Val(txtAdd.Text) < 1 Then txtAdd.Text = "1"
        If Val(txtAdd.Text) > 255 Then txtAdd.Text = "255"
    End Sub

    Private Sub frmDFDMXCfg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' When the user closes it, hiding instead of closing keeps the form and its channels for the
        ' next opening.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub frmDFDMXCfg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        ' The sliders are numbered sld1 to sld64 in the designer; Tag keeps the channel index.
        For i = 0 To 63
            sld(i) = CType(Me.Controls("sld" & Format(i + 1)), ucSlider)
            sld(i).Tag = i
            sld(i).Channel = Format(i + 1)
            AddHandler sld(i).ValueChanged, AddressOf sld_ValueChanged
            AddHandler sld(i).SelectionChanged, AddressOf sld_SelectionChanged
        Next
        UpdateForm()
    End Sub

End Class
