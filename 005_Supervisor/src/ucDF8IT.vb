' Draws one eight-input module on a group form using PowerPacks shapes: an address label, a name
' label, eight description labels and eight oval input indicators. The owning form sets Address,
' Label and Description. It switches between a wide layout with the descriptions shown and a
' narrow one without, using ShowLabels and HideLabels, and pushes state through UpdateStatus and
' SetDiagnostic, which act only when t is 0. Double-clicking a label moves the parent's TextBox
' over it for in-place editing and records the label and this control's handle on frmGroup.
' Mouse-down with a modifier key asks the parent form to copy or delete this module.
Imports Microsoft.VisualBasic.PowerPacks

Public Class ucDF8IT

    ''' <summary>
    ''' Starts at 1 until Address is set. The setter also updates lblAdd and AccessibleDescription,
    ''' so assign through Address rather than this field to keep them in step.
    ''' </summary>
    Private DFXXAddress As Byte = 1
    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal value As Byte)
            DFXXAddress = value
            lblAdd.Text = Format(DFXXAddress, "")
            ' Joins the module name looked up from ID (181) and the address with a dash; for
            ' address 5 the text ends in "-5".
            Me.AccessibleDescription = modCommon.GetModuleNameFromID(Me.ID) & "-" & Format(DFXXAddress, "")
        End Set
    End Property

    ''' <summary>
    ''' True only when a equals the stored address and t is 0. A matching address with nonzero t
    ''' reaches the end of the getter without a Return, so the result is the default False.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If a <> DFXXAddress Then Return False
            If t = 0 Then Return True
        End Get
    End Property

    Public ReadOnly Property ID() As Byte
        Get
            Return 181
        End Get
    End Property

    Public Property Position() As Integer
        Get
            ' Position is simply the control's Left coordinate within its parent.
            Return Left
        End Get
        Set(ByVal value As Integer)
            Left = value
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
    ''' i picks description label 1 to 8. Any other index returns Nothing on get and is ignored on
    ''' set; DescriptionNum reports this count of 8.
    ''' </summary>
    Public Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1 : Return lblDesc1.Text
                Case 2 : Return lblDesc2.Text
                Case 3 : Return lblDesc3.Text
                Case 4 : Return lblDesc4.Text
                Case 5 : Return lblDesc5.Text
                Case 6 : Return lblDesc6.Text
                Case 7 : Return lblDesc7.Text
                Case 8 : Return lblDesc8.Text
            End Select
        End Get
        Set(ByVal value As String)
            Select Case i
                Case 1 : lblDesc1.Text = value
                Case 2 : lblDesc2.Text = value
                Case 3 : lblDesc3.Text = value
                Case 4 : lblDesc4.Text = value
                Case 5 : lblDesc5.Text = value
                Case 6 : lblDesc6.Text = value
                Case 7 : lblDesc7.Text = value
                Case 8 : lblDesc8.Text = value
            End Select
        End Set
    End Property
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 8
        End Get
    End Property

    ''' <summary>
    ''' Scales only the shapes in ShapeContainer1 by s; the labels and the control's own size are
    ''' left unchanged.
    ''' </summary>
    Public Sub Shrink(ByVal s As SizeF)
        For Each c As Shape In ShapeContainer1.Shapes
            c.Scale(s)
        Next
    End Sub

    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        ' Width doubles with each zoom step: zoom 1 gives 120, zoom 2 gives 240 and zoom 3 gives
        ' 480. Zoom 0 gives 60, since 2 ^ -1 is 0.5.
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 120
        ' Both labels use lblAdd.Left as the margin. At zoom 1 this gives 120 - 2 * 4 = 112.
        lblAdd.Width = shpModule1.Width - 2 * lblAdd.Left
        lblName.Width = shpModule1.Width - 2 * lblAdd.Left
        ' Only labels whose names begin with "lblDesc" are made visible, so lblAdd and lblName
        ' keep their current state.
        For Each o In Me.Controls
            If TypeOf o Is Label Then
                If modCommon.LeftStr(CType(o, Label).Name, 7) = "lblDesc" Then
                    CType(o, Label).Visible = True
                End If
            End If
        Next
        Me.Width = 2 ^ (DFXXZoom - 1) * 120
    End Sub
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        ' The narrow layout uses 40 per zoom step, a third of the wide width, so at zoom 1 the
        ' name and address labels become 40 minus twice lblAdd.Left.
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 40
        lblAdd.Width = shpModule1.Width - 2 * lblAdd.Left
        lblName.Width = shpModule1.Width - 2 * lblAdd.Left
        For Each o In Me.Controls
            If TypeOf o Is Label Then
                If modCommon.LeftStr(CType(o, Label).Name, 7) = "lblDesc" Then
                    CType(o, Label).Visible = False
                End If
            End If
        Next
        Me.Width = 2 ^ (DFXXZoom - 1) * 40
    End Sub

    ''' <summary>
    ''' Bit n of the low byte of s (values 1, 2, 4 … 128) drives indicator n+1: a set bit shows Red
    ''' and a clear bit shows Lime. For s = 5, IN1 and IN3 turn red and the rest lime. The high byte
    ''' and a are not read, and any t other than 0 changes nothing.
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        Select Case t
            Case 0
                If (s And 1) <> 0 Then
                    shpIN1.FillGradientColor = Color.Red
                Else
                    shpIN1.FillGradientColor = Color.Lime
                End If
                If (s And 2) <> 0 Then
                    shpIN2.FillGradientColor = Color.Red
                Else
                    shpIN2.FillGradientColor = Color.Lime
                End If
                If (s And 4) <> 0 Then
                    shpIN3.FillGradientColor = Color.Red
                Else
                    shpIN3.FillGradientColor = Color.Lime
                End If
                If (s And 8) <> 0 Then
                    shpIN4.FillGradientColor = Color.Red
                Else
                    shpIN4.FillGradientColor = Color.Lime
                End If
                If (s And 16) <> 0 Then
                    shpIN5.FillGradientColor = Color.Red
                Else
                    shpIN5.FillGradientColor = Color.Lime
                End If
                If (s And 32) <> 0 Then
                    shpIN6.FillGradientColor = Color.Red
                Else
                    shpIN6.FillGradientColor = Color.Lime
                End If
                If (s And 64) <> 0 Then
                    shpIN7.FillGradientColor = Color.Red
                Else
                    shpIN7.FillGradientColor = Color.Lime
                End If
                If (s And 128) <> 0 Then
                    shpIN8.FillGradientColor = Color.Red
                Else
                    shpIN8.FillGradientColor = Color.Lime
                End If
        End Select
    End Sub
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        Select Case t
            Case 0
                ' Diagnostic codes of 3 and above colour the module background red; codes 0 to 2
                ' show green.
                If d >= 3 Then
                    shpModule1.BackColor = Color.Red
                Else
                    shpModule1.BackColor = Color.Green
                End If
        End Select
    End Sub

    Public Sub Delete()
        ' Only hides the control; it remains in its parent's Controls collection.
        Me.Hide()
    End Sub

    Private Sub lblDesc_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblName.DoubleClick, lblDesc8.DoubleClick, lblDesc7.DoubleClick, lblDesc6.DoubleClick, lblDesc5.DoubleClick, lblDesc4.DoubleClick, lblDesc3.DoubleClick, lblDesc2.DoubleClick, lblDesc1.DoubleClick, lblAdd.DoubleClick
        Dim t As TextBox
        Dim l As Label
        ' Every TextBox found on the parent is moved and shown, so the loop expects the parent to
        ' hold a single editing box.
        For Each o In Me.Parent.Controls
            If TypeOf o Is TextBox Then
                t = CType(o, TextBox)
                l = CType(sender, Label)
                ' If the box is still visible from an earlier edit, its text is first written back
                ' to the previously edited label. This is skipped when that label is an address
                ' label.
                If t.Visible Then
                    If modCommon.LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then frmGroup.lblEdit.Text = t.Text
                End If
                ' Records on frmGroup which label and which module the edited text belongs to.
                frmGroup.lblEdit = l
                frmGroup.ChangeHandle = Me.Handle
                ' Label coordinates are relative to this control, so the control's Top and Left
                ' are added to place the box exactly over the label in the parent.
                t.Top = Me.Top + l.Top
                t.Left = Me.Left + l.Left
                t.Size = l.Size
                t.Text = l.Text
                t.Font = l.Font
                t.SelectAll()
                t.Visible = True
                t.Focus()
            End If
        Next
    End Sub
    Private Sub lblAdd_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd.MouseDown, shpModule1.MouseDown
        Dim p As frmGroup = Me.ParentForm
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Modifiers are tested in the order Control, Alt, Shift, so a Ctrl+Alt click copies
            ' rather than deletes. Shift+click starts editing only when it comes from lblAdd, not
            ' from shpModule1.
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                p.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                p.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                If sender Is lblAdd Then
                    lblDesc_DoubleClick(sender, e)
                End If
            End If
        End If
    End Sub
    Private Sub lblDesc_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblName.MouseEnter, lblDesc8.MouseEnter, lblDesc7.MouseEnter, lblDesc6.MouseEnter, lblDesc5.MouseEnter, lblDesc4.MouseEnter, lblDesc3.MouseEnter, lblDesc2.MouseEnter, lblDesc1.MouseEnter, lblAdd.MouseEnter
        ' Expects the group form's ParentForm to be an mdiMaps, whose shared tooltip then shows
        ' the label's full text.
        Dim p As mdiMaps = Me.ParentForm.ParentForm
        p.tltSupervisor.SetToolTip(sender, CType(sender, Label).Text)
    End Sub
    Private Sub shpIN_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpIN2.MouseEnter, shpIN3.MouseEnter, shpIN4.MouseEnter, shpIN5.MouseEnter, shpIN6.MouseEnter, shpIN7.MouseEnter, shpIN8.MouseEnter
        Dim p As mdiMaps = Me.ParentForm.ParentForm
        Dim o As OvalShape = sender
        ' Shows the indicator's Tag text just to the right of the oval for 1000 ms.
        p.tltSupervisor.Show(o.Tag, Me, o.Left + o.Width, o.Top, 1000)
    End Sub

End Class
