' A user control that shows one module block spanning four consecutive bus addresses, starting at
' a base address. It shows eight input indicators (shpIN1-8), eight virtual indicators
' (shpVIRT1-8) and sixteen description labels. UpdateStatus and SetDiagnostic take a device
' address, subtract the base to choose one of the four columns, and recolour that column's shapes.
' Clicking a virtual indicator sends a command through clsDriver. While the command is sent, the
' driver's Locked handle is taken and then handed back. The layout switches between a wide form
' (120 units per module) with descriptions shown and a narrow form (40 units) with descriptions
' hidden, each multiplied by a zoom factor. Label text is edited through a TextBox owned by the
' parent form.
Imports DXPDriver

Public Class ucDF8IL

#Region "Variables"
    ''' <summary>
    ''' Base of the four-address block, starting at 1. All column routing, address labels and
    ''' outgoing command addresses are computed from this value.
    ''' </summary>
    Private DFXXAddress As Byte = 1
#End Region
#Region "Properties"
    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            ' Only bases of the form 4k+1 are accepted. For example, 5 gives (5-1) Mod 4 = 0 and
            ' is stored, while 6 gives 1 and is silently ignored. A rejected value leaves the old
            ' base and its labels untouched. For 0, the Integer result -1 Mod 4 is -1, so 0 is
            ' rejected.
            If (Value - 1) Mod 4 <> 0 Then Exit Property
            ' Together with the Mod rule, the highest accepted base is 249, so the block's last
            ' address, 252, still fits in a Byte.
            If Value > 252 Then Exit Property
            DFXXAddress = Value
            lblAdd1.Text = Format(DFXXAddress)
            lblAdd2.Text = Format(DFXXAddress + 1)
            lblAdd3.Text = Format(DFXXAddress + 2)
            lblAdd4.Text = Format(DFXXAddress + 3)
            ' The accessible description is composed of the module name for ID 133, a dash and the
            ' base. For base 5 it ends in "-5".
            Me.AccessibleDescription = (GetModuleNameFromID(ID) & "-" & Format(DFXXAddress))
        End Set
    End Property
    ''' <summary>
    ''' Default indexer, so callers can write ctl(a). It is True only when a lies within
    ''' base..base+3 and t is 0 or 1. With base 5, a = 8 gives True and a = 9 gives False.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If a >= DFXXAddress And a <= (DFXXAddress + 3) Then
                If t = 0 Or t = 1 Then Return True
            End If
            Return False
        End Get
    End Property
    ''' <summary>
    ''' Fixed module type code. The Address setter uses it to build AccessibleDescription.
    ''' </summary>
    Public ReadOnly Property ID() As Byte
        Get
            Return 133
        End Get
    End Property
    ''' <summary>
    ''' Horizontal placement is simply the control's Left coordinate.
    ''' </summary>
    Public Property Position() As Integer
        Get
            Return Me.Left
        End Get
        Set(ByVal value As Integer)
            Me.Left = value
        End Set
    End Property
    Public Property Label() As String
        Get
            Return lblName.Text
        End Get
        Set(ByVal value As String)
            lblName.Text = value
        End Set
    End Property
    ''' <summary>
    ''' Indexed 1 to 16, one per lblDesc label. Reading any other index returns Nothing, and writing
    ''' to one does nothing.
    ''' </summary>
    Public Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1
                    Return lblDesc1.Text
                Case 2
                    Return lblDesc2.Text
                Case 3
                    Return lblDesc3.Text
                Case 4
                    Return lblDesc4.Text
                Case 5
                    Return lblDesc5.Text
                Case 6
                    Return lblDesc6.Text
                Case 7
                    Return lblDesc7.Text
                Case 8
                    Return lblDesc8.Text
                Case 9
                    Return lblDesc9.Text
                Case 10
                    Return lblDesc10.Text
                Case 11
                    Return lblDesc11.Text
                Case 12
                    Return lblDesc12.Text
                Case 13
                    Return lblDesc13.Text
                Case 14
                    Return lblDesc14.Text
                Case 15
                    Return lblDesc15.Text
                Case 16
                    Return lblDesc16.Text
                Case Else
                    Return Nothing
            End Select
        End Get
        Set(ByVal value As String)
            Select Case i
                Case 1
                    lblDesc1.Text = value
                Case 2
                    lblDesc2.Text = value
                Case 3
                    lblDesc3.Text = value
                Case 4
                    lblDesc4.Text = value
                Case 5
                    lblDesc5.Text = value
                Case 6
                    lblDesc6.Text = value
                Case 7
                    lblDesc7.Text = value
                Case 8
                    lblDesc8.Text = value
                Case 9
                    lblDesc9.Text = value
                Case 10
                    lblDesc10.Text = value
                Case 11
                    lblDesc11.Text = value
                Case 12
                    lblDesc12.Text = value
                Case 13
                    lblDesc13.Text = value
                Case 14
                    lblDesc14.Text = value
                Case 15
                    lblDesc15.Text = value
                Case 16
                    lblDesc16.Text = value
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Matches the sixteen indices that Description accepts.
    ''' </summary>
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 16
        End Get
    End Property

#End Region
#Region "Display"
    ''' <summary>
    ''' Scales every PowerPacks shape in ShapeContainer1 by the same factor. Labels are not scaled
    ''' here.
    ''' </summary>
    Public Sub Shrink(ByVal s As SizeF)
        Dim c As Microsoft.VisualBasic.PowerPacks.Shape
        For Each c In ShapeContainer1.Shapes
            c.Scale(s)
        Next c
    End Sub
    ''' <summary>
    ''' Wide layout: each module is 2^(zoom-1)*120 units wide. Zoom 1 gives 120 per module and a
    ''' 480-unit frame, and zoom 2 gives 240 and 960. The Double from ^ is converted to Integer on
    ''' assignment.
    ''' </summary>
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        Dim c As Object
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 4 * 120
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule3.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule4.Width = 2 ^ (DFXXZoom - 1) * 120
        ' Modules sit side by side, so module n starts at (n-1) module widths.
        shpModule2.Left = shpModule1.Width
        shpModule3.Left = 2 * shpModule1.Width
        shpModule4.Left = 3 * shpModule1.Width
        ' lblAdd1.Left acts as the margin on both sides. With a width of 120 and a margin of 4,
        ' each address label is 112 wide.
        lblAdd1.Width = (shpModule1.Width) - 2 * lblAdd1.Left
        lblAdd2.Width = (shpModule1.Width) - 2 * lblAdd1.Left
        lblAdd3.Width = (shpModule1.Width) - 2 * lblAdd1.Left
        lblAdd4.Width = (shpModule1.Width) - 2 * lblAdd1.Left
        ' Each address label is placed one module width right of the previous one, so these three
        ' lines must run in this order.
        lblAdd2.Left = (shpModule1.Width) + lblAdd1.Left
        lblAdd3.Left = (shpModule1.Width) + lblAdd2.Left
        lblAdd4.Left = (shpModule1.Width) + lblAdd3.Left
        lblName.Width = 4 * (shpModule1.Width) - 2 * lblName.Left
        ' Shows every Label whose name starts with "lblDesc", which covers all sixteen description
        ' labels.
        For Each c In Me.Controls
            If TypeOf (c) Is Label Then
                If LeftStr(CType(c, Label).Name, 7) = "lblDesc" Then CType(c, Label).Visible = True
            End If
        Next c
        ' The shpIN5-8 column is shifted one module right of the shpIN1 column. The shpVIRT1-4
        ' column is then placed from shpIN5, and shpVIRT5-8 from shpVIRT1. Each step reads a Left
        ' set just before, so the order matters.
        shpIN5.Left = shpModule1.Width + shpIN1.Left
        shpIN6.Left = shpModule1.Width + shpIN1.Left
        shpIN7.Left = shpModule1.Width + shpIN1.Left
        shpIN8.Left = shpModule1.Width + shpIN1.Left
        shpVIRT1.Left = shpModule1.Width + shpIN5.Left
        shpVIRT2.Left = shpModule1.Width + shpIN5.Left
        shpVIRT3.Left = shpModule1.Width + shpIN5.Left
        shpVIRT4.Left = shpModule1.Width + shpIN5.Left
        shpVIRT5.Left = shpModule1.Width + shpVIRT1.Left
        shpVIRT6.Left = shpModule1.Width + shpVIRT1.Left
        shpVIRT7.Left = shpModule1.Width + shpVIRT1.Left
        shpVIRT8.Left = shpModule1.Width + shpVIRT1.Left
        ' The control is as wide as the frame, four module widths.
        Me.Width = 2 ^ (DFXXZoom - 1) * 4 * 120

    End Sub

    ''' <summary>
    ''' Same layout as ShowLabels, but with 40 units per module (zoom 1 gives 160 in total), and the
    ''' description labels are hidden.
    ''' </summary>
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        Dim c As Object
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 4 * 40
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule3.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule4.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule2.Left = shpModule1.Width
        shpModule3.Left = 2 * shpModule1.Width
        shpModule4.Left = 3 * shpModule1.Width
        lblAdd1.Width = (shpModule1.Width) - 2 * lblAdd1.Left
        lblAdd2.Width = (shpModule1.Width) - 2 * lblAdd1.Left
        lblAdd3.Width = (shpModule1.Width) - 2 * lblAdd1.Left
        lblAdd4.Width = (shpModule1.Width) - 2 * lblAdd1.Left
        lblAdd2.Left = (shpModule1.Width) + lblAdd1.Left
        lblAdd3.Left = (shpModule1.Width) + lblAdd2.Left
        lblAdd4.Left = (shpModule1.Width) + lblAdd3.Left
        lblName.Width = 4 * (shpModule1.Width) - 2 * lblName.Left
        For Each c In Me.Controls
            If TypeOf (c) Is Label Then
                If LeftStr(CType(c, Label).Name, 7) = "lblDesc" Then CType(c, Label).Visible = False
            End If
        Next c
        shpIN5.Left = shpModule1.Width + shpIN1.Left
        shpIN6.Left = shpModule1.Width + shpIN1.Left
        shpIN7.Left = shpModule1.Width + shpIN1.Left
        shpIN8.Left = shpModule1.Width + shpIN1.Left
        shpVIRT1.Left = shpModule1.Width + shpIN5.Left
        shpVIRT2.Left = shpModule1.Width + shpIN5.Left
        shpVIRT3.Left = shpModule1.Width + shpIN5.Left
        shpVIRT4.Left = shpModule1.Width + shpIN5.Left
        shpVIRT5.Left = shpModule1.Width + shpVIRT1.Left
        shpVIRT6.Left = shpModule1.Width + shpVIRT1.Left
        shpVIRT7.Left = shpModule1.Width + shpVIRT1.Left
        shpVIRT8.Left = shpModule1.Width + shpVIRT1.Left
        Me.Width = 2 ^ (DFXXZoom - 1) * 4 * 40
    End Sub
#End Region
#Region "Update"
    ''' <summary>
    ''' Offset a - base picks the column: 0 is shpIN1-4, 1 is shpIN5-8, 2 is shpVIRT1-4 and 3 is
    ''' shpVIRT5-8. Bits 0-3 of s colour the four shapes red when set and lime when clear. Bit 15
    ''' turns the column's address label lime, otherwise white. With base 5, a = 7 and s =
    ''' &amp;H8005, shpVIRT1 and shpVIRT3 turn red, shpVIRT2 and shpVIRT4 turn lime, and lblAdd3
    ''' turns lime. t is not read.
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        Select Case (a - DFXXAddress)
            Case 0
                If (s And 2 ^ 0) <> 0 Then shpIN1.FillGradientColor = Color.Red Else shpIN1.FillGradientColor = Color.Lime
                If (s And 2 ^ 1) <> 0 Then shpIN2.FillGradientColor = Color.Red Else shpIN2.FillGradientColor = Color.Lime
                If (s And 2 ^ 2) <> 0 Then shpIN3.FillGradientColor = Color.Red Else shpIN3.FillGradientColor = Color.Lime
                If (s And 2 ^ 3) <> 0 Then shpIN4.FillGradientColor = Color.Red Else shpIN4.FillGradientColor = Color.Lime
                ' &H8000 tests bit 15 of the 16-bit status word.
                If (s And &H8000) <> 0 Then
                    lblAdd1.BackColor = Color.Lime
                Else
                    lblAdd1.BackColor = Color.White
                End If
            Case 1
                If (s And 2 ^ 0) <> 0 Then shpIN5.FillGradientColor = Color.Red Else shpIN5.FillGradientColor = Color.Lime
                If (s And 2 ^ 1) <> 0 Then shpIN6.FillGradientColor = Color.Red Else shpIN6.FillGradientColor = Color.Lime
                If (s And 2 ^ 2) <> 0 Then shpIN7.FillGradientColor = Color.Red Else shpIN7.FillGradientColor = Color.Lime
                If (s And 2 ^ 3) <> 0 Then shpIN8.FillGradientColor = Color.Red Else shpIN8.FillGradientColor = Color.Lime
                If (s And &H8000) <> 0 Then
                    lblAdd2.BackColor = Color.Lime
                Else
                    lblAdd2.BackColor = Color.White
                End If
            Case 2
                If (s And 2 ^ 0) <> 0 Then shpVIRT1.FillGradientColor = Color.Red Else shpVIRT1.FillGradientColor = Color.Lime
                If (s And 2 ^ 1) <> 0 Then shpVIRT2.FillGradientColor = Color.Red Else shpVIRT2.FillGradientColor = Color.Lime
                If (s And 2 ^ 2) <> 0 Then shpVIRT3.FillGradientColor = Color.Red Else shpVIRT3.FillGradientColor = Color.Lime
                If (s And 2 ^ 3) <> 0 Then shpVIRT4.FillGradientColor = Color.Red Else shpVIRT4.FillGradientColor = Color.Lime
                If (s And &H8000) <> 0 Then
                    lblAdd3.BackColor = Color.Lime
                Else
                    lblAdd3.BackColor = Color.White
                End If
            Case 3
                If (s And 2 ^ 0) <> 0 Then shpVIRT5.FillGradientColor = Color.Red Else shpVIRT5.FillGradientColor = Color.Lime
                If (s And 2 ^ 1) <> 0 Then shpVIRT6.FillGradientColor = Color.Red Else shpVIRT6.FillGradientColor = Color.Lime
                If (s And 2 ^ 2) <> 0 Then shpVIRT7.FillGradientColor = Color.Red Else shpVIRT7.FillGradientColor = Color.Lime
                If (s And 2 ^ 3) <> 0 Then shpVIRT8.FillGradientColor = Color.Red Else shpVIRT8.FillGradientColor = Color.Lime
                If (s And &H8000) <> 0 Then
                    lblAdd4.BackColor = Color.Lime
                Else
                    lblAdd4.BackColor = Color.White
                End If
        End Select
    End Sub
    ''' <summary>
    ''' The same offset a - base picks one of the four module frames. Any code d of 3 or more paints
    ''' it red with an orange-red border, and 0 to 2 paints it green. For example, d = 2 gives green
    ''' and d = 3 gives red. Offsets other than 0 to 3 change nothing.
    ''' </summary>
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        Select Case a - DFXXAddress
            Case 0
                If d >= 3 Then
                    shpModule1.BackColor = Color.Red
                    shpModule1.BorderColor = Color.OrangeRed
                Else
                    shpModule1.BackColor = Color.Green
                    shpModule1.BorderColor = Color.ForestGreen
                End If
            Case 1
                If d >= 3 Then
                    shpModule2.BackColor = Color.Red
                    shpModule2.BorderColor = Color.OrangeRed
                Else
                    shpModule2.BackColor = Color.Green
                    shpModule2.BorderColor = Color.ForestGreen
                End If
            Case 2
                If d >= 3 Then
                    shpModule3.BackColor = Color.Red
                    shpModule3.BorderColor = Color.OrangeRed
                Else
                    shpModule3.BackColor = Color.Green
                    shpModule3.BorderColor = Color.ForestGreen
                End If
            Case 3
                If d >= 3 Then
                    shpModule4.BackColor = Color.Red
                    shpModule4.BorderColor = Color.OrangeRed
                Else
                    shpModule4.BackColor = Color.Green
                    shpModule4.BorderColor = Color.ForestGreen
                End If
        End Select
    End Sub
#End Region

    ''' <summary>
    ''' Only hides the control. It stays in its parent's Controls collection.
    ''' </summary>
    Public Sub Delete()
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Sends command 16 to address a with data bytes dh and dl, then reads at most one reply
    ''' straight away.
    ''' </summary>
    Private Sub SetOut(ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte)
        Dim currHandle As IntPtr = clsDriver.Locked
        ' Locked holds this control's handle while the command is sent and the reply is read.
        ' Afterwards it is set back to currHandle, the holder saved before.
        clsDriver.Locked = Me.Handle
        ' The reply is processed only if the driver already reports data right after Transmit.
        ' Otherwise the call ends without waiting.
        clsDriver.Transmit(16, a, dh, dl)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack Then
                ' On an acknowledged write, PollAddress is set one below the written address. For
                ' example, a = 7 gives 6.
                clsSupervisor.PollAddress = a - 1
            End If
        End If
        clsDriver.Locked = currHandle
    End Sub
    ''' <summary>
    ''' Opens in-place editing for the clicked label. Every TextBox in the parent's controls is
    ''' moved over the label and given its text, size and font, then selected and focused.
    ''' frmGroup.lblEdit and ChangeHandle record which label and which control the edit belongs to.
    ''' </summary>
    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblName.DoubleClick, lblDesc16.DoubleClick, lblDesc15.DoubleClick, lblDesc14.DoubleClick, lblDesc13.DoubleClick, lblDesc12.DoubleClick, lblDesc11.DoubleClick, lblDesc10.DoubleClick, lblDesc9.DoubleClick, lblDesc8.DoubleClick, lblDesc7.DoubleClick, lblDesc6.DoubleClick, lblDesc5.DoubleClick, lblDesc4.DoubleClick, lblDesc3.DoubleClick, lblDesc2.DoubleClick, lblDesc1.DoubleClick, lblAdd1.DoubleClick
        Dim cObject As Object
        For Each cObject In Me.Parent.Controls
            If TypeOf (cObject) Is TextBox Then
                Dim d As TextBox = CType(cObject, TextBox)
                Dim d2 As Label = CType(sender, Label)
                ' If a TextBox is still visible from an earlier edit, its text is written back
                ' into the previously edited label before switching. This is skipped when that
                ' label was an address label, so an address label's text is never overwritten
                ' here.
                If d.Visible = True AndAlso Not LeftStr(CType(frmGroup.lblEdit, Label).Name, 6) = "lblAdd" Then
                    CType(frmGroup.lblEdit, Label).Text = d.Text
                End If
                frmGroup.lblEdit = d2
                frmGroup.ChangeHandle = Me.Handle
                ' The label's position is relative to this control, and the TextBox lives in the
                ' same parent, so adding Me.Top and Me.Left converts it to parent coordinates.
                d.Top = (Me.Top + d2.Top)
                d.Left = (Me.Left + d2.Left)
                d.Size = d2.Size
                d.Text = d2.Text
                d.Font = d2.Font
                d.SelectAll()
                d.Visible = True
                d.Focus()
            End If
        Next cObject
    End Sub
    ''' <summary>
    ''' Left-click with modifiers on an address label or module frame. Ctrl copies the module and
    ''' Alt deletes it, both through the parent frmGroup by this control's handle. Shift opens
    ''' editing, but only on lblAdd1. The checks run in that order, so Ctrl+Alt copies.
    ''' </summary>
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd1.MouseDown, lblAdd2.MouseDown, lblAdd3.MouseDown, lblAdd4.MouseDown, shpModule1.MouseDown, shpModule2.MouseDown, shpModule3.MouseDown, shpModule4.MouseDown
        Dim f As frmGroup = CType(Me.ParentForm, frmGroup)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                f.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                f.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                If sender Is lblAdd1 Then
                    lblDesc_DoubleClick(sender, e)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows a tooltip with the label's own text. This needs the parent form's parent form to be an
    ''' mdiMaps, otherwise the CType cast fails.
    ''' </summary>
    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdd1.MouseEnter, lblName.MouseEnter, lblDesc16.MouseEnter, lblDesc12.MouseEnter, lblDesc11.MouseEnter, lblDesc10.MouseEnter, lblDesc9.MouseEnter, lblDesc8.MouseEnter, lblDesc7.MouseEnter, lblDesc6.MouseEnter, lblDesc5.MouseEnter, lblDesc4.MouseEnter, lblDesc3.MouseEnter, lblDesc2.MouseEnter, lblDesc13.MouseEnter, lblDesc14.MouseEnter, lblDesc15.MouseEnter, lblDesc1.MouseEnter, lblAdd4.MouseEnter, lblAdd3.MouseEnter, lblAdd2.MouseEnter
        Dim f As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        f.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub
    ''' <summary>
    ''' Shows the indicator's Tag as a tooltip just to the right of the shape for 1000 ms.
    ''' </summary>
    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpIN2.MouseEnter, shpIN3.MouseEnter, shpIN4.MouseEnter, shpIN8.MouseEnter, shpIN7.MouseEnter, shpIN6.MouseEnter, shpIN5.MouseEnter
        Dim f As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        Dim tt As Microsoft.VisualBasic.PowerPacks.OvalShape = CType(sender, Microsoft.VisualBasic.PowerPacks.OvalShape)
        f.tltSupervisor.Show(tt.Tag, Me, (tt.Left + tt.Width), tt.Top, 1000)
    End Sub
    Private Sub shpVIRT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpVIRT1.MouseEnter, shpVIRT2.MouseEnter, shpVIRT3.MouseEnter, shpVIRT4.MouseEnter, shpVIRT8.MouseEnter, shpVIRT7.MouseEnter, shpVIRT6.MouseEnter, shpVIRT5.MouseEnter
        Dim f As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        Dim tt As Microsoft.VisualBasic.PowerPacks.RectangleShape = CType(sender, Microsoft.VisualBasic.PowerPacks.RectangleShape)
        f.tltSupervisor.Show(tt.Tag, Me, (tt.Left + tt.Width), tt.Top, 1000)
    End Sub
    ''' <summary>
    ''' i is the number in the shape's AccessibleDescription minus 1. Left-click sends dl = 16*2^i +
    ''' 2^i to address base+2, and right-click sends only 16*2^i. So the high nibble marks bit i,
    ''' and the low nibble carries 1 for left or 0 for right. For example, "3" gives i = 2, so left
    ''' sends 68 (&amp;H44) and right sends 64 (&amp;H40).
    ''' </summary>
    Private Sub shpVIRT1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpVIRT1.MouseDown, shpVIRT2.MouseDown, shpVIRT3.MouseDown, shpVIRT4.MouseDown
        Dim i As Byte = Val(CType(sender, Microsoft.VisualBasic.PowerPacks.Shape).AccessibleDescription) - 1
        If e.Button = Windows.Forms.MouseButtons.Left Then
            SetOut(DFXXAddress + 2, 0, 16 * 2 ^ i + 2 ^ i)
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            SetOut(DFXXAddress + 2, 0, 16 * 2 ^ i)
        End If
    End Sub
    ''' <summary>
    ''' Same encoding for the second virtual column, sent to address base+3. For i from 0 to 3, dl
    ''' ranges up to 136 (&amp;H88) on a left-click.
    ''' </summary>
    Private Sub shpVIRT2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpVIRT5.MouseDown, shpVIRT6.MouseDown, shpVIRT7.MouseDown, shpVIRT8.MouseDown
        Dim i As Byte = Val(CType(sender, Microsoft.VisualBasic.PowerPacks.Shape).AccessibleDescription) - 1
        If e.Button = Windows.Forms.MouseButtons.Left Then
            SetOut(DFXXAddress + 3, 0, 16 * 2 ^ i + 2 ^ i)
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            SetOut(DFXXAddress + 3, 0, 16 * 2 ^ i)
        End If
    End Sub

End Class
