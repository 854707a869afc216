' A user control that draws one addressed module on a group map: an address and name header,
' description labels, an input percentage label, and an output percentage bar with six status
' lamps. Status words and fail counts arrive through UpdateStatus and SetDiagnostic, where t = 0
' selects the input side (shpModule1) and other values the output side (shpModule2). ShowLabels
' and HideLabels resize both halves for a zoom level and keep the output shapes at their offset
' from the second half. Checking chkIn claims the address's input slot in the shared Map table,
' and unchecking releases it. A typed output value is sent to the device at this address through
' clsDriver.
Imports Microsoft.VisualBasic.PowerPacks
Imports DXPDriver

Public Class ucDFDIM
    Inherits UserControl

    ''' <summary>
    ''' Defaults to 1. It is read by ValidAddress, SetOut and every Map lookup in
    ''' chkIn_CheckedChanged.
    ''' </summary>
    Private DFXXAddress As Byte = 1

    Public Property Address() As Byte
        Get
            Address = DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            DFXXAddress = Value
            lblAdd.Text = Format$(DFXXAddress)
            ' AccessibleDescription joins the module name for ID 99 and the address, so address 5
            ' gives "<name>-5".
            AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format$(DFXXAddress)
        End Set
    End Property
    ''' <summary>
    ''' Default indexed property. It is true only when a equals this address and either t is
    ''' nonzero, or t is 0 and chkIn is checked. For example, a = 5 and t = 0 with chkIn unchecked
    ''' gives False.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If a = DFXXAddress Then
                If t = 0 Then
                    If chkIn.Checked Then
                        ValidAddress = True
                        Exit Property
                    End If
                Else
                    ValidAddress = True
                    Exit Property
                End If
            End If
            ValidAddress = False
        End Get
    End Property
    Public ReadOnly Property ID() As Byte
        Get
            ' This fixed value is also the owner marker written into Map(address).Inp.ID.
            ID = 99
        End Get
    End Property

    '------------------------------------ Access Points ----------------------------------------------------

    Public Property Checked(ByVal i As Integer) As Boolean
        Get
            ' Only index 1 is mapped. Any other index reads as Nothing, which is False for a
            ' Boolean, and writes to it are ignored.
            Select Case i
                Case 1
                    Checked = chkIn.Checked
                    Exit Property
            End Select
            Checked = Nothing
        End Get
        Set(ByVal value As Boolean)
            Select Case i
                Case 1
                    chkIn.Checked = value
            End Select
        End Set
    End Property
    Public Property Position() As Integer
        Get
            Position = Me.Left
        End Get
        Set(ByVal Value As Integer)
            Me.Left = Value
        End Set
    End Property
    Public Property Label() As String
        Get
            Label = lblName.Text
        End Get
        Set(ByVal Value As String)
            lblName.Text = Value
        End Set
    End Property
    Public Property Description(ByVal i As Integer) As String
        Get
            ' Indices 3 and 4 have no label, so they and any index outside 1, 2 and 5–10 read
            ' vbNullString, and writes to them are dropped.
            Select Case i
                Case 1
                    Description = lblDesc1.Text
                    Exit Select
                Case 2
                    Description = lblDesc2.Text
                    Exit Select
                Case 5
                    Description = lblDesc5.Text
                    Exit Select
                Case 6
                    Description = lblDesc6.Text
                    Exit Select
                Case 7
                    Description = lblDesc7.Text
                    Exit Select
                Case 8
                    Description = lblDesc8.Text
                    Exit Select
                Case 9
                    Description = lblDesc9.Text
                    Exit Select
                Case 10
                    Description = lblDesc10.Text
                    Exit Select
                Case Else
                    Description = vbNullString
            End Select
        End Get
        Set(ByVal Value As String)
            Select Case i
                Case 1
                    lblDesc1.Text = Value
                    Exit Select
                Case 2
                    lblDesc2.Text = Value
                    Exit Select
                Case 5
                    lblDesc5.Text = Value
                    Exit Select
                Case 6
                    lblDesc6.Text = Value
                    Exit Select
                Case 7
                    lblDesc7.Text = Value
                    Exit Select
                Case 8
                    lblDesc8.Text = Value
                    Exit Select
                Case 9
                    lblDesc9.Text = Value
                    Exit Select
                Case 10
                    lblDesc10.Text = Value
                    Exit Select
            End Select
        End Set
    End Property
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            DescriptionNum = 10
        End Get
    End Property
    Public Sub Shrink(ByVal s As SizeF)
        Dim shp As Shape
        ' Only the shapes in ShapeContainer1 are scaled; labels and the control's own size stay as
        ' they are.
        For Each shp In ShapeContainer1.Shapes
            shp.Scale(s)
        Next shp
    End Sub

    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        ' The offsets are captured before shpModule2 moves, so the output shapes can be put back
        ' at the same distance from its new left edge.
        Dim wOUT1 As Integer = shpOUT1.Left - shpModule2.Left
        Dim wScale1 As Integer = shpScale1.Left - shpModule2.Left

        ' Each half is 2^(zoom-1)*3*40 wide: zoom 1 gives 120, zoom 2 gives 240, and the frame and
        ' control take twice that. HideLabels uses 40 instead of 120, so zoom 1 gives 40 per half
        ' and 80 in total.
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 3 * 40
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 3 * 40
        shpModule2.Left = shpModule1.Width
        lblAdd.Width = shpModule1.Width + shpModule2.Width - (2 * lblAdd.Left)
        Dim Ctrl As Object
        For Each Ctrl In Me.Controls
            If TypeOf Ctrl Is Label Then
                ' Description labels are picked by checking the first seven characters of the name
                ' against "lblDesc", so any new label meant to follow zoom must keep that prefix.
                If LeftStr(DirectCast(Ctrl, Label).Name, 7) = "lblDesc" Then
                    DirectCast(Ctrl, Label).Visible = True
                End If
            End If
        Next Ctrl
        ' Every description label has just been made visible, so the input pair is hidden again
        ' while the input side is unchecked.
        If Not chkIn.Checked Then
            lblIn1.Visible = False
            lblDesc2.Visible = False
        End If

        lblName.Width = shpModule1.Width + shpModule2.Width - (2 * lblName.Left)
        lblOut1.Left = shpModule2.Left + lblAdd.Left
        shpScale1.Left = shpModule2.Left + wScale1
        shpOUT1.Left = shpModule2.Left + wOUT1
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 3 * 2 * 40
        Me.Width = 2 ^ (DFXXZoom - 1) * 3 * 2 * 40
    End Sub
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        Dim wOUT1 As Integer = shpOUT1.Left - shpModule2.Left
        Dim wScale1 As Integer = shpScale1.Left - shpModule2.Left

        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule2.Left = shpModule1.Width
        lblAdd.Width = shpModule1.Width + shpModule2.Width - (2 * lblAdd.Left)
        lblName.Width = shpModule1.Width + shpModule2.Width - (2 * lblName.Left)
        Dim Ctrl As Object
        For Each Ctrl In Me.Controls
            If TypeOf Ctrl Is Label Then
                If LeftStr(DirectCast(Ctrl, Label).Name, 7) = "lblDesc" Then
                    DirectCast(Ctrl, Label).Visible = False
                End If
            End If
        Next Ctrl

        lblOut1.Left = shpModule2.Left + lblAdd.Left
        shpScale1.Left = shpModule2.Left + wScale1
        shpOUT1.Left = shpModule2.Left + wOUT1
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 2 * 40
        Me.Width = 2 ^ (DFXXZoom - 1) * 2 * 40
    End Sub
    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)
        ' The low 7 bits give the percentage, 0 to 127. For example, s = &H8132 gives pc = 50,
        ' shpOUT9 red (bit 8), the other lamps lime, and the address label lime (bit 15).
        Dim pc As Integer = s And &H7F

        If t = 0 Then
            lblIn1.Text = Format$(pc) & "%"
        Else
            lblOut1.Text = Format$(pc) & "%"

            ' The clamp comes after the text is set, so the label can show up to "127%" while the
            ' bar never grows past the scale. A value of 120 shows "120%" with a full bar whose
            ' top sits at the scale's top.
            If pc > 100 Then pc = 100
            ' Integer division, with the bar anchored to the bottom of the scale: at 25% on a
            ' 100-pixel scale, the top moves down 75 and the height is 25.
            shpOUT1.Top = shpScale1.Top + (shpScale1.Height * (100 - pc) \ 100)
            shpOUT1.Height = (shpScale1.Height * pc) \ 100

            ' Bits 8 to 13 each drive one lamp, red when set and lime when clear. Bit 14 is not
            ' read.
            If s And 256 Then
                shpOUT9.FillGradientColor = Color.Red
            Else
                shpOUT9.FillGradientColor = Color.Lime
            End If

            If s And 512 Then
                shpOUT10.FillGradientColor = Color.Red
            Else
                shpOUT10.FillGradientColor = Color.Lime
            End If

            If s And 1024 Then
                shpOUT11.FillGradientColor = Color.Red
            Else
                shpOUT11.FillGradientColor = Color.Lime
            End If

            If s And 2048 Then
                shpOUT12.FillGradientColor = Color.Red
            Else
                shpOUT12.FillGradientColor = Color.Lime
            End If

            If s And 4096 Then
                shpOUT13.FillGradientColor = Color.Red
            Else
                shpOUT13.FillGradientColor = Color.Lime
            End If

            If s And 8192 Then
                shpOUT14.FillGradientColor = Color.Red
            Else
                shpOUT14.FillGradientColor = Color.Lime
            End If

            ' Bit 15 wins, giving lime even when fault bits are set. Otherwise any of bits 8–11
            ' (3840 = &HF00) turns the address red. Bits 12 and 13 light their lamps but never
            ' change the address colour.
            If s And 32768 Then
                lblAdd.BackColor = Color.Lime
            ElseIf s And 3840 Then
                lblAdd.BackColor = Color.Red
            Else
                lblAdd.BackColor = Color.White
            End If
        End If
    End Sub
    '-------------------------------------------------------------------------------------------
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        ' d is compared as a fail count: 3 or more paints the chosen half red, below 3 paints it
        ' green. Values of t other than 0 and 1 change nothing.
        If t = 0 Then
            If d >= 3 Then
                shpModule1.BackColor = Color.Red
                shpModule1.BorderColor = Color.OrangeRed
            Else
                shpModule1.BackColor = Color.Green
                shpModule1.BorderColor = Color.ForestGreen
            End If
        ElseIf t = 1 Then
            If d >= 3 Then
                shpModule2.BackColor = Color.Red
                shpModule2.BorderColor = Color.OrangeRed
            Else
                shpModule2.BackColor = Color.Green
                shpModule2.BorderColor = Color.ForestGreen
            End If
        End If
    End Sub

    Public Sub Delete()
        Me.Hide()
    End Sub
    Private Const CmdSetOUT As Byte = &H10 'set output
    Private Sub SetOut(ByVal dh As Byte, ByVal dl As Byte)
        ' The driver is locked to this control's handle for the whole exchange and released
        ' afterwards. PollAddress is set only when a reply is present and acknowledged; for
        ' address 5 it becomes 260.
        clsDriver.Locked = Me.Handle
        clsDriver.Transmit(CmdSetOUT, DFXXAddress, dh, dl)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack Then
                clsSupervisor.PollAddress = 255 + DFXXAddress
            End If
        End If
        clsDriver.Locked = Nothing
    End Sub
    Private Sub lblDesc_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDesc1.DoubleClick, lblDesc2.DoubleClick, lblDesc8.DoubleClick, lblDesc9.DoubleClick, lblDesc10.DoubleClick, lblAdd.DoubleClick, lblName.DoubleClick
        Dim Ctrl As Object
        Dim lItem As Label
        ' Every TextBox on the parent is moved over the clicked label, in parent coordinates (this
        ' control's Top/Left plus the label's offset). If a box is still open, its text is first
        ' written back to the previous label unless that label's name starts with "lblAdd".
        For Each Ctrl In Me.Parent.Controls
            If TypeOf Ctrl Is TextBox Then
                With DirectCast(Ctrl, TextBox)
                    lItem = DirectCast(sender, Label)
                    If .Visible Then
                        If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
                            frmGroup.lblEdit.Text = .Text
                        End If
                    End If
                    ' lblEdit and ChangeHandle tell frmGroup which label and which module the
                    ' pending edit belongs to.
                    frmGroup.lblEdit = lItem
                    frmGroup.ChangeHandle = Handle
                    .Top = Top + lItem.Top
                    .Left = Left + lItem.Left
                    .Size = lItem.Size
                    .Text = lItem.Text
                    .Font = lItem.Font
                    .SelectAll()
                    .Visible = True
                    .Focus()
                End With
            End If
        Next Ctrl
    End Sub
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd.MouseDown, shpModule1.MouseDown, shpModule2.MouseDown
        Dim Parent As frmGroup
        Parent = ParentForm
        ' The modifiers are checked in order, so Ctrl+Alt copies rather than deletes. Shift opens
        ' the editor only from the address label, not from the module shapes.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                Parent.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                Parent.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                If sender Is lblAdd Then
                    lblDesc_DoubleClick(sender, e)
                End If
            End If
        End If
    End Sub
    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc1.MouseEnter, lblDesc2.MouseEnter, lblDesc8.MouseEnter, lblDesc9.MouseEnter, lblDesc10.MouseEnter, lblIn1.MouseEnter, lblOut1.MouseEnter, lblName.MouseEnter, lblAdd.MouseEnter
        Dim Parent As mdiMaps
        ' The tooltip belongs to the form two levels up and shows the label's full text, which may
        ' be clipped on screen.
        Parent = ParentForm.ParentForm
        Parent.tltSupervisor.SetToolTip(DirectCast(sender, Label), DirectCast(sender, Label).Text)
    End Sub
    Private Sub shpOUT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpScale1.MouseEnter, shpOUT1.MouseEnter
        Dim Parent As mdiMaps
        Parent = ParentForm.ParentForm
        With DirectCast(sender, RectangleShape)
            ' The shape's Tag text appears just right of the shape for 1000 ms.
            Parent.tltSupervisor.Show(.Tag, Me, .Left + .Width, .Top, 1000)
        End With
    End Sub
    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpOUT9.MouseEnter, shpOUT10.MouseEnter, shpOUT11.MouseEnter, shpOUT12.MouseEnter, shpOUT13.MouseEnter, shpOUT14.MouseEnter
        Dim Parent As mdiMaps
        Parent = ParentForm.ParentForm
        With DirectCast(sender, OvalShape)
            Parent.tltSupervisor.Show(.Tag, Me, .Left + .Width, .Top, 1000)
        End With
    End Sub
    Private Sub lblOut1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOut1.DoubleClick, shpOUT1.DoubleClick, shpScale1.DoubleClick
        txtOut.Top = lblOut1.Top
        txtOut.Left = lblOut1.Left
        txtOut.Size = lblOut1.Size
        txtOut.Text = lblOut1.Text
        txtOut.Font = lblOut1.Font
        txtOut.SelectAll()
        txtOut.Visible = True
        txtOut.Focus()
    End Sub
    Private Sub txtOut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOut.KeyPress
        ' Keys accepted by InputDigit pass through. Escape cancels and Enter sends; every other
        ' key is swallowed.
        If InputDigit(Asc(e.KeyChar)) Then
            ' do nothing
        Else
            If Asc(e.KeyChar) = System.Windows.Forms.Keys.Escape Then
                txtOut.Visible = False
            ElseIf Asc(e.KeyChar) = System.Windows.Forms.Keys.Enter Then
                ' Values above 65535 are capped, then split into a high and a low byte: 1000 is
                ' sent as 3 and 232.
                If Int(Val(txtOut.Text)) > 65535 Then txtOut.Text = 65535
                SetOut(CInt(Val(txtOut.Text)) \ 256, CInt(Val(txtOut.Text)) And 255)
                txtOut.Visible = False
            End If
            e.Handled = True
        End If
    End Sub

    Private Sub txtOut_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOut.LostFocus
        ' Leaving the box discards the typed value without sending it.
        txtOut.Visible = False
    End Sub

    ''' <summary>
    ''' The Map slot is claimed when it is free (0) or already holds ID 99. If another owner holds
    ''' it, the check is undone and the handler returns. The re-entered unchecked branch then hides
    ''' the labels but leaves the slot alone.
    ''' </summary>
    Private Sub chkIn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIn.CheckedChanged
        Dim Parent As frmGroup
        Parent = ParentForm

        If chkIn.Checked Then
            If ((Map(DFXXAddress).Inp.ID = 0) Or (Map(DFXXAddress).Inp.ID = ID)) Then
                lblIn1.Visible = True
                lblDesc2.Visible = True
                shpModule1.Visible = True
                Map(DFXXAddress).Inp.ID = ID
            Else
                chkIn.Checked = False
                Exit Sub
            End If
        Else
            lblIn1.Visible = False
            lblDesc2.Visible = False
            shpModule1.Visible = False
            ' Unchecking never frees a slot owned by another module.
            If (Map(DFXXAddress).Inp.ID <> 0) And (Map(DFXXAddress).Inp.ID <> ID) Then Exit Sub
            Map(DFXXAddress).Inp.ID = 0
        End If
        ' Any successful change clears the fail count and repaints the first half green.
        Map(DFXXAddress).Inp.Fail = 0
        SetDiagnostic(Map(DFXXAddress).Inp.Fail, DFXXAddress, 0)
    End Sub

End Class
