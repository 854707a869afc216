' Shows one addressed module as 16 status indicators (shpVIRT1 to shpVIRT16), 16 description
' labels, a name and an address, and sends output commands when an indicator is clicked.
' UpdateStatus and SetDiagnostic paint the indicators and frame from polled values, while the
' mouse handlers build a command code and two data bytes and pass them to SetOut, which talks to
' clsDriver. chkType switches between a 4-channel and a 16-channel layout; it decides which
' indicators and labels show and which command a click sends. ShowLabels and HideLabels resize the
' control for a zoom level and rely on chkType_CheckedChanged to keep the hidden channels hidden.
' Label text is edited by moving a TextBox owned by the parent over the clicked label and
' recording that label in frmGroup.lblEdit.
Imports DXPDriver
Imports Microsoft.VisualBasic.PowerPacks

Public Class ucDFCP

    ''' <summary>
    ''' Bus address of this module, 1 until Address is set; SetOut transmits with it and
    ''' ValidAddress compares against it.
    ''' </summary>
    Private DFXXAddress As Byte = 1

    Public Property Address() As Byte
        Get
            Address = DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            ' Besides storing the value, the setter shows it in lblAdd and puts it in
            ' AccessibleDescription as "DFCP n", so all three stay in step.
            DFXXAddress = Value
            lblAdd.Text = Format(DFXXAddress)
            AccessibleDescription = "DFCP " & Format(DFXXAddress)
        End Set
    End Property

    ''' <summary>
    ''' True only when the address matches and t is 0 or 1. With the default address,
    ''' ValidAddress(1) is True but ValidAddress(1, 2) and ValidAddress(2) are False.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If a = DFXXAddress Then
                If (t = 0 Or t = 1) Then Return True
            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property ID() As Byte
        Get
            ' A fixed value, the same for every instance whatever its address.
            ID = 127
        End Get
    End Property

    Public Property Position() As Integer
        Get
            Position = Left
        End Get
        Set(ByVal Value As Integer)
            Left = Value
        End Set
    End Property

    Public Property Label() As String
        Get
            Return lblName.Text
        End Get
        Set(ByVal Value As String)
            lblName.Text = Value
        End Set
    End Property

    Public Property Description(ByVal i As Integer) As String
        Get
            ' Indexes 1 to 16 map to lblDesc1 to lblDesc16. Any other index makes the getter
            ' return Nothing and the setter do nothing.
            Select Case i
                Case 1 : Return lblDesc1.Text
                Case 2 : Return lblDesc2.Text
                Case 3 : Return lblDesc3.Text
                Case 4 : Return lblDesc4.Text
                Case 5 : Return lblDesc5.Text
                Case 6 : Return lblDesc6.Text
                Case 7 : Return lblDesc7.Text
                Case 8 : Return lblDesc8.Text
                Case 9 : Return lblDesc9.Text
                Case 10 : Return lblDesc10.Text
                Case 11 : Return lblDesc11.Text
                Case 12 : Return lblDesc12.Text
                Case 13 : Return lblDesc13.Text
                Case 14 : Return lblDesc14.Text
                Case 15 : Return lblDesc15.Text
                Case 16 : Return lblDesc16.Text
            End Select
            Return Nothing
        End Get
        Set(ByVal Value As String)
            Select Case i
                Case 1 : lblDesc1.Text = Value
                Case 2 : lblDesc2.Text = Value
                Case 3 : lblDesc3.Text = Value
                Case 4 : lblDesc4.Text = Value
                Case 5 : lblDesc5.Text = Value
                Case 6 : lblDesc6.Text = Value
                Case 7 : lblDesc7.Text = Value
                Case 8 : lblDesc8.Text = Value
                Case 9 : lblDesc9.Text = Value
                Case 10 : lblDesc10.Text = Value
                Case 11 : lblDesc11.Text = Value
                Case 12 : lblDesc12.Text = Value
                Case 13 : lblDesc13.Text = Value
                Case 14 : lblDesc14.Text = Value
                Case 15 : lblDesc15.Text = Value
                Case 16 : lblDesc16.Text = Value
            End Select
        End Set
    End Property

    Public ReadOnly Property DescriptionNum() As Integer
        Get
            ' Matches the 16 cases that Description handles.
            DescriptionNum = 16
        End Get
    End Property

    Public Sub Shrink(ByVal s As System.Drawing.SizeF)
        ' Only the shapes in ShapeContainer1 are scaled. The labels keep their size and position.
        For Each myShape As Shape In ShapeContainer1.Shapes
            myShape.Scale(s)
        Next
    End Sub

    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        ' The width doubles with each zoom step: zoom 1 gives 2^0*2*120 = 240, and zoom 2 gives
        ' 480.
        shpModule.Width = 2 ^ (DFXXZoom - 1) * 2 * 120
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        ' Every lblDesc label is made visible first. The chkType_CheckedChanged call below then
        ' hides labels 5 to 16 again when chkType is unchecked, so the order of these two steps
        ' matters.
        For Each ctlControl As Object In Me.Controls
            If TypeOf ctlControl Is Label Then
                If LeftStr(CType(ctlControl, Label).Name, 7) = "lblDesc" Then
                    CType(ctlControl, Label).Visible = True
                End If
            End If
        Next
        chkType_CheckedChanged(chkType, System.EventArgs.Empty)
        lblName.Width = shpModule.Width - 2 * lblName.Left

        ' Indicators 9 to 16 form a second column, half a module width to the right of the first.
        ' With a width of 240 and shpVIRT1.Left = 10, they sit at 130.
        shpVIRT9.Left = shpModule.Width / 2 + shpVIRT1.Left
        shpVIRT10.Left = shpModule.Width / 2 + shpVIRT1.Left
        shpVIRT11.Left = shpModule.Width / 2 + shpVIRT1.Left
        shpVIRT12.Left = shpModule.Width / 2 + shpVIRT1.Left
        shpVIRT13.Left = shpModule.Width / 2 + shpVIRT1.Left
        shpVIRT14.Left = shpModule.Width / 2 + shpVIRT1.Left
        shpVIRT15.Left = shpModule.Width / 2 + shpVIRT1.Left
        shpVIRT16.Left = shpModule.Width / 2 + shpVIRT1.Left
        Width = 2 ^ (DFXXZoom - 1) * 2 * 120
    End Sub

    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        ' Compact width, one third of the ShowLabels width: zoom 1 gives 2^0*2*40 = 80.
        shpModule.Width = 2 ^ (DFXXZoom - 1) * 2 * 40
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        ' All description labels are hidden here regardless of chkType, so no
        ' chkType_CheckedChanged call is needed.
        For Each ctlControl As Object In Me.Controls
            If TypeOf ctlControl Is Label Then
                If LeftStr(CType(ctlControl, Label).Name, 7) = "lblDesc" Then
                    CType(ctlControl, Label).Visible = False
                End If
            End If
        Next
        lblName.Width = shpModule.Width - 2 * lblName.Left

        shpVIRT9.Left = shpModule.Width / 2 + shpVIRT1.Left
        shpVIRT10.Left = shpModule.Width / 2 + shpVIRT1.Left
        shpVIRT11.Left = shpModule.Width / 2 + shpVIRT1.Left
        shpVIRT12.Left = shpModule.Width / 2 + shpVIRT1.Left
        shpVIRT13.Left = shpModule.Width / 2 + shpVIRT1.Left
        shpVIRT14.Left = shpModule.Width / 2 + shpVIRT1.Left
        shpVIRT15.Left = shpModule.Width / 2 + shpVIRT1.Left
        shpVIRT16.Left = shpModule.Width / 2 + shpVIRT1.Left
        Width = 2 ^ (DFXXZoom - 1) * 2 * 40
    End Sub

    ''' <summary>
    ''' Bit n-1 of s drives shpVIRTn: set paints it red, clear paints it lime. For s = 5 (bits 0 and
    ''' 2), shpVIRT1 and shpVIRT3 turn red and the rest lime.
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)
        If Not (s And 1) = 0 Then shpVIRT1.FillGradientColor = Color.Red Else shpVIRT1.FillGradientColor = Color.Lime
        If Not (s And 2) = 0 Then shpVIRT2.FillGradientColor = Color.Red Else shpVIRT2.FillGradientColor = Color.Lime
        If Not (s And 4) = 0 Then shpVIRT3.FillGradientColor = Color.Red Else shpVIRT3.FillGradientColor = Color.Lime
        If Not (s And 8) = 0 Then shpVIRT4.FillGradientColor = Color.Red Else shpVIRT4.FillGradientColor = Color.Lime
        If Not (s And 16) = 0 Then shpVIRT5.FillGradientColor = Color.Red Else shpVIRT5.FillGradientColor = Color.Lime
        If Not (s And 32) = 0 Then shpVIRT6.FillGradientColor = Color.Red Else shpVIRT6.FillGradientColor = Color.Lime
        If Not (s And 64) = 0 Then shpVIRT7.FillGradientColor = Color.Red Else shpVIRT7.FillGradientColor = Color.Lime
        If Not (s And 128) = 0 Then shpVIRT8.FillGradientColor = Color.Red Else shpVIRT8.FillGradientColor = Color.Lime
        If Not (s And 256) = 0 Then shpVIRT9.FillGradientColor = Color.Red Else shpVIRT9.FillGradientColor = Color.Lime
        If Not (s And 512) = 0 Then shpVIRT10.FillGradientColor = Color.Red Else shpVIRT10.FillGradientColor = Color.Lime
        If Not (s And 1024) = 0 Then shpVIRT11.FillGradientColor = Color.Red Else shpVIRT11.FillGradientColor = Color.Lime
        If Not (s And 2048) = 0 Then shpVIRT12.FillGradientColor = Color.Red Else shpVIRT12.FillGradientColor = Color.Lime
        If Not (s And 4096) = 0 Then shpVIRT13.FillGradientColor = Color.Red Else shpVIRT13.FillGradientColor = Color.Lime
        If Not (s And 8192) = 0 Then shpVIRT14.FillGradientColor = Color.Red Else shpVIRT14.FillGradientColor = Color.Lime
        If Not (s And 16384) = 0 Then shpVIRT15.FillGradientColor = Color.Red Else shpVIRT15.FillGradientColor = Color.Lime
        If Not (s And 32768) = 0 Then shpVIRT16.FillGradientColor = Color.Red Else shpVIRT16.FillGradientColor = Color.Lime
    End Sub

    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        ' Any diagnostic value of 3 or more paints the module frame red. Lower values paint it
        ' green.
        If d >= 3 Then shpModule.BackColor = Color.Red Else shpModule.BackColor = Color.Green
    End Sub

    Public Sub Delete()
        ' The control is only hidden, not disposed or removed from its parent.
        Hide()
    End Sub

    Private Sub SetOut(ByVal c As Byte, ByVal dh As Byte, ByVal dl As Byte)
        Dim oldhand As IntPtr = clsDriver.Locked
        ' The driver is locked to this control for the whole exchange. Afterwards it is set back
        ' to oldhand, the holder saved before.
        clsDriver.Locked = Handle
        ' The command code c goes out with this module's address and the two data bytes.
        clsDriver.Transmit(c, DFXXAddress, CByte(dh), CByte(dl))
        ' The reply is read only if data is already waiting, because this call does not wait for
        ' one.
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack(False) Then
                ' On an acknowledgement, the supervisor's poll position is moved to one before
                ' this address.
                clsSupervisor.PollAddress = DFXXAddress - 1
            End If
        End If
        clsDriver.Locked = oldhand
    End Sub

    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdd.DoubleClick, lblDesc1.DoubleClick, lblDesc2.DoubleClick, lblDesc3.DoubleClick, lblDesc4.DoubleClick, lblDesc5.DoubleClick, lblDesc6.DoubleClick, lblDesc7.DoubleClick, lblDesc8.DoubleClick, lblDesc9.DoubleClick, lblDesc10.DoubleClick, lblDesc11.DoubleClick, lblDesc12.DoubleClick, lblDesc13.DoubleClick, lblDesc14.DoubleClick, lblDesc15.DoubleClick, lblDesc16.DoubleClick, lblName.DoubleClick
        Dim ctlControl As Control
        Dim newLabel As Label
        ' Every TextBox on the parent is used as the editor for the clicked label.
        For Each ctlControl In Parent.Controls
            If TypeOf ctlControl Is TextBox Then
                With CType(ctlControl, TextBox)
                    newLabel = CType(sender, Label)
                    ' If the editor is still visible from an earlier edit, its text is written
                    ' back to the previously edited label first. An address label (lblAdd) is
                    ' skipped and keeps its text.
                    If .Visible Then
                        If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then frmGroup.lblEdit.Text = .Text
                    End If
                    frmGroup.lblEdit = newLabel
                    ' Records which module owns the label now being edited.
                    frmGroup.ChangeHandle = Handle
                    ' Label coordinates are relative to this control, so the control's own Top and
                    ' Left are added to place the editor in the parent's coordinates.
                    .Top = Top + newLabel.Top
                    .Left = Left + newLabel.Left
                    .Size = newLabel.Size
                    .Text = newLabel.Text
                    .Font = newLabel.Font
                    .SelectAll()
                    .Visible = True
                    .Focus()
                End With
            End If
        Next
    End Sub

    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd.MouseDown, shpModule.MouseDown
        Dim f As frmGroup = ParentForm
        ' With the left button, Ctrl copies the module, Alt deletes it, and Shift on the address
        ' label opens it for editing like a double-click. When several modifiers are held, they
        ' are checked in that order.
        If e.Button = MouseButtons.Left Then
            If ((Control.ModifierKeys And Keys.Control) = Keys.Control) Then
                f.CopyModule(Handle)
            ElseIf ((Control.ModifierKeys And Keys.Alt) = Keys.Alt) Then
                f.DeleteModule(Handle)
            ElseIf ((Control.ModifierKeys And Keys.Shift) = Keys.Shift) Then
                If sender Is lblAdd Then lblDesc_DoubleClick(sender, e)
            End If
        End If
    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdd.MouseEnter, lblName.MouseEnter, lblDesc1.MouseEnter, lblDesc2.MouseEnter, lblDesc3.MouseEnter, lblDesc4.MouseEnter, lblDesc5.MouseEnter, lblDesc6.MouseEnter, lblDesc7.MouseEnter, lblDesc8.MouseEnter, lblDesc9.MouseEnter, lblDesc10.MouseEnter, lblDesc11.MouseEnter, lblDesc12.MouseEnter, lblDesc13.MouseEnter, lblDesc14.MouseEnter, lblDesc15.MouseEnter, lblDesc16.MouseEnter
        Dim f As mdiMaps = ParentForm.ParentForm
        ' The tooltip shows the label's full text, which helps when the label is too narrow to
        ' show it.
        f.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub

    Private Sub shpVIRT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpVIRT1.MouseEnter, shpVIRT2.MouseEnter, shpVIRT3.MouseEnter, shpVIRT4.MouseEnter, shpVIRT5.MouseEnter, shpVIRT6.MouseEnter, shpVIRT7.MouseEnter, shpVIRT8.MouseEnter, shpVIRT9.MouseEnter, shpVIRT10.MouseEnter, shpVIRT11.MouseEnter, shpVIRT12.MouseEnter, shpVIRT13.MouseEnter, shpVIRT14.MouseEnter, shpVIRT15.MouseEnter, shpVIRT16.MouseEnter
        Dim f As mdiMaps = ParentForm.ParentForm
        Dim s As RectangleShape = CType(sender, RectangleShape)
        ' Shows the indicator's Tag text just right of the indicator for 1000 ms.
        f.tltSupervisor.Show(CStr(s.Tag), Me, s.Left + s.Width, s.Top, 1000)
    End Sub

    Private Sub shpVIRT_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpVIRT1.MouseDown, shpVIRT2.MouseDown, shpVIRT3.MouseDown, shpVIRT4.MouseDown, shpVIRT5.MouseDown, shpVIRT6.MouseDown, shpVIRT7.MouseDown, shpVIRT8.MouseDown, shpVIRT9.MouseDown, shpVIRT10.MouseDown, shpVIRT11.MouseDown, shpVIRT12.MouseDown, shpVIRT13.MouseDown, shpVIRT14.MouseDown, shpVIRT15.MouseDown, shpVIRT16.MouseDown
        Dim s As Shape = CType(sender, Shape)
        ' The channel index is zero-based and taken from the indicator's AccessibleDescription, so
        ' "5" gives 4. That text must be a number from 1 to 256, or CByte raises an overflow.
        Dim sc As Byte = CByte(Val(s.AccessibleDescription) - 1)
        Dim sb As Integer

        If e.Button = MouseButtons.Left Then
            ' In 16-channel mode, channels 1 to 8 use command 18 and channels 9 to 16 use command
            ' 19, each with an 8-bit mask. In 4-channel mode, command 16 is used and indicators
            ' past 4 send nothing.
            If chkType.Checked Then
                If sc > 7 Then
                    ' A left click puts the mask in both bytes. For channel 10 (sc = 9), the mask
                    ' is 2^1 = 2, so sb = 514 and dh = 2, dl = 2.
                    sb = 256 * 2 ^ (sc - 8) + (2 ^ (sc - 8))
                    SetOut(19, CByte(sb \ 256), CByte(sb And &HFF))
                Else
                    sb = 256 * 2 ^ sc + (2 ^ sc)
                    SetOut(18, CByte(sb \ 256), CByte(sb And &HFF))
                End If
            Else
                If sc > 3 Then Exit Sub
                ' Both nibbles of the low byte carry the mask. For channel 3 (sc = 2), sb = 64 + 4
                ' = 68, so dh = 0 and dl = &H44.
                sb = 16 * 2 ^ sc + (2 ^ sc)
                SetOut(16, CByte(sb \ 256), CByte(sb And &HFF))
            End If
        ElseIf e.Button = MouseButtons.Right Then
            If chkType.Checked Then
                If sc > 7 Then
                    ' A right click sets only the high-byte mask and leaves dl at 0. For channel
                    ' 10, sb = 512, so dh = 2 and dl = 0.
                    sb = 256 * 2 ^ (sc - 8)
                    SetOut(19, CByte(sb \ 256), CByte(sb And &HFF))
                Else
                    sb = 256 * 2 ^ sc
                    SetOut(18, CByte(sb \ 256), CByte(sb And &HFF))
                End If
            Else
                If sc > 3 Then Exit Sub
                ' Only the upper nibble is set. For channel 3, sb = 64, so dl = &H40.
                sb = 16 * 2 ^ sc
                SetOut(16, CByte(sb \ 256), CByte(sb And &HFF))
            End If
        End If

    End Sub

    Private Sub chkType_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkType.CheckedChanged
        ' Checked shows channels 5 to 16 (indicators and labels). Unchecked leaves only channels 1
        ' to 4, matching the channels the click handler accepts in each mode.
        Dim bn As Boolean = chkType.Checked
        shpVIRT5.Visible = bn
        shpVIRT6.Visible = bn
        shpVIRT7.Visible = bn
        shpVIRT8.Visible = bn
        shpVIRT9.Visible = bn
        shpVIRT10.Visible = bn
        shpVIRT11.Visible = bn
        shpVIRT12.Visible = bn
        shpVIRT13.Visible = bn
        shpVIRT14.Visible = bn
        shpVIRT15.Visible = bn
        shpVIRT16.Visible = bn
        lblDesc5.Visible = bn
        lblDesc6.Visible = bn
        lblDesc7.Visible = bn
        lblDesc8.Visible = bn
        lblDesc9.Visible = bn
        lblDesc10.Visible = bn
        lblDesc11.Visible = bn
        lblDesc12.Visible = bn
        lblDesc13.Visible = bn
        lblDesc14.Visible = bn
        lblDesc15.Visible = bn
        lblDesc16.Visible = bn

    End Sub

End Class
