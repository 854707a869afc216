''' <summary>
''' Displays a block of four consecutive addresses as four side-by-side module panels, each with
''' four input indicators, an address label and editable description labels. Address sets the first
''' address and relabels all four panels. ValidAddress, UpdateStatus and SetDiagnostic each turn an
''' incoming address into an offset from it, and offsets 0 to 3 pick a panel. UpdateStatus colours
''' the inputs from status bits and SetDiagnostic colours a panel from a diagnostic code, while
''' ShowLabels and HideLabels resize the layout for a zoom level and show or hide the sixteen
''' description labels. Mouse handlers pass copy, delete and in-place editing to the parent
''' frmGroup, and tooltips go through the grandparent mdiMaps form.
''' </summary>
Public Class ucDFGSM
    ''' <summary>
    ''' First of the four addresses. The other three are always derived as +1 to +3 and are never
    ''' stored.
    ''' </summary>
    Dim DFXXAddress As Byte = 1
    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal value As Byte)
            ' Values above 252 are dropped silently. This keeps the highest derived address at 252
            ' + 3 = 255, so every address of the block fits a Byte.
            If value > 252 Then
                Exit Property
            End If
            DFXXAddress = value
            ' Refreshes each panel's address label. For example, value 10 shows 10, 11, 12 and 13.
            lblAdd1.Text = Format(DFXXAddress, "")
            lblAdd2.Text = Format(DFXXAddress + 1, "")
            lblAdd3.Text = Format(DFXXAddress + 2, "")
            lblAdd4.Text = Format(DFXXAddress + 3, "")
            ' The description joins the name GetModuleNameFromID gives for ID with the first
            ' address, so it changes whenever Address does.
            Me.AccessibleDescription = GetModuleNameFromID(Me.ID) & "-" & Format(DFXXAddress, "")
        End Set
    End Property
    ''' <summary>
    ''' Default property. It is true only when a lies within the four addresses and t is 0. With
    ''' Address 10, a = 13 gives True, while a = 14 or t = 1 gives False.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If a >= DFXXAddress And a <= DFXXAddress + 3 Then
                If t = 0 Then Return True
            End If
            Return False
        End Get
    End Property
    ''' <summary>
    ''' Constant passed to GetModuleNameFromID by the Address setter.
    ''' </summary>
    Public ReadOnly Property ID() As Byte
        Get
            Return 85
        End Get
    End Property
    ''' <summary>
    ''' Only the horizontal placement (Left) in the parent; Top is not touched.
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
            Return Me.lblName.Text
        End Get
        Set(ByVal value As String)
            Me.lblName.Text = value
        End Set
    End Property
    ''' <summary>
    ''' Maps index 1 to 16 onto lblDesc1 to lblDesc16. Any other index reads as Nothing, and a write
    ''' to it is ignored.
    ''' </summary>
    Public Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1
                    Description = lblDesc1.Text
                Case 2
                    Description = lblDesc2.Text
                Case 3
                    Description = lblDesc3.Text
                Case 4
                    Description = lblDesc4.Text
                Case 5
                    Description = lblDesc5.Text
                Case 6
                    Description = lblDesc6.Text
                Case 7
                    Description = lblDesc7.Text
                Case 8
                    Description = lblDesc8.Text
                Case 9
                    Description = lblDesc9.Text
                Case 10
                    Description = lblDesc10.Text
                Case 11
                    Description = lblDesc11.Text
                Case 12
                    Description = lblDesc12.Text
                Case 13
                    Description = lblDesc13.Text
                Case 14
                    Description = lblDesc14.Text
                Case 15
                    Description = lblDesc15.Text
                Case 16
                    Description = lblDesc16.Text
                Case Else
                    Description = Nothing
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
    ''' Count of description slots, matching the sixteen indexes Description accepts.
    ''' </summary>
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 16
        End Get
    End Property
    ''' <summary>
    ''' Scales every shape in ShapeContainer1 by s. Each item is converted to a PowerPacks Shape
    ''' before scaling.
    ''' </summary>
    Public Sub Shrink(ByVal s As SizeF)
        Dim o As Object
        For Each o In Me.ShapeContainer1.Shapes
            Dim sh As PowerPacks.Shape
            sh = o
            sh.Scale(s)
        Next
    End Sub
    ''' <summary>
    ''' Wide layout. Each module gets 2^(zoom-1) * 120 pixels, so zoom 1 gives 120 per module and a
    ''' 480 frame, and zoom 2 gives 240 and 960.
    ''' </summary>
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        'Module
        shpFrame.Width = [Math].Pow(2, DFXXZoom - 1) * 4 * 120

        shpModule1.Width = [Math].Pow(2, DFXXZoom - 1) * 120
        shpModule2.Width = [Math].Pow(2, DFXXZoom - 1) * 120
        shpModule3.Width = [Math].Pow(2, DFXXZoom - 1) * 120
        shpModule4.Width = [Math].Pow(2, DFXXZoom - 1) * 120

        ' Panels sit edge to edge. These lines read shpModule1.Width, so they must follow the
        ' width assignments.
        shpModule2.Left = shpModule1.Width
        shpModule3.Left = 2 * shpModule1.Width
        shpModule4.Left = 3 * shpModule1.Width

        'Address
        lblAdd1.Width = shpModule1.Width - 2 * lblAdd1.Left

        ' Every address label keeps lblAdd1's left margin on both sides. If lblAdd1.Left were 6 at
        ' zoom 1, all widths would be 108 and the lefts would become 6, 126, 246 and 366.
        lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd3.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd4.Width = shpModule1.Width - 2 * lblAdd1.Left

        ' Each left builds on the one before it, so these three lines must stay in this order.
        lblAdd2.Left = shpModule1.Width + lblAdd1.Left
        lblAdd3.Left = shpModule1.Width + lblAdd2.Left
        lblAdd4.Left = shpModule1.Width + lblAdd3.Left

        'Label
        lblName.Width = 4 * shpModule1.Width - 2 * lblName.Left

        'Descriptions
        Dim o As Object
        For Each o In Me.Controls
            If TypeOf o Is Label Then
                ' Only labels whose names pass the LeftStr test against lblDesc are shown, which
                ' leaves the address labels and lblName as they are.
                If LeftStr(CType(o, Label).Name, 7) = "lblDesc" Then CType(o, Label).Visible = True
            End If
        Next

        'Inputs
        shpIN5.Left = shpModule1.Width + shpIN1.Left
        shpIN6.Left = shpModule1.Width + shpIN1.Left
        shpIN7.Left = shpModule1.Width + shpIN1.Left
        shpIN8.Left = shpModule1.Width + shpIN1.Left

        ' shpIN1 to shpIN4 keep their designer positions. Each later group of four shares one
        ' Left, shifted one module width from the group before. For that reason shpIN9 must follow
        ' shpIN5 and shpIN13 must follow shpIN9. Top is never changed.
        shpIN9.Left = shpModule1.Width + shpIN5.Left
        shpIN10.Left = shpModule1.Width + shpIN5.Left
        shpIN11.Left = shpModule1.Width + shpIN5.Left
        shpIN12.Left = shpModule1.Width + shpIN5.Left

        shpIN13.Left = shpModule1.Width + shpIN9.Left
        shpIN14.Left = shpModule1.Width + shpIN9.Left
        shpIN15.Left = shpModule1.Width + shpIN9.Left
        shpIN16.Left = shpModule1.Width + shpIN9.Left

        ' Control width equals the frame width, so the four panels fill it exactly.
        Me.Width = [Math].Pow(2, DFXXZoom - 1) * 4 * 120
    End Sub
    ''' <summary>
    ''' Same layout as ShowLabels but with a 40-pixel unit (zoom 1 gives 40 per module and 160 in
    ''' total), and the description labels are hidden. Any layout change must be made in both
    ''' methods.
    ''' </summary>
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        'Module
        shpFrame.Width = [Math].Pow(2, DFXXZoom - 1) * 4 * 40

        shpModule1.Width = [Math].Pow(2, DFXXZoom - 1) * 40
        shpModule2.Width = [Math].Pow(2, DFXXZoom - 1) * 40
        shpModule3.Width = [Math].Pow(2, DFXXZoom - 1) * 40
        shpModule4.Width = [Math].Pow(2, DFXXZoom - 1) * 40

        shpModule2.Left = shpModule1.Width
        shpModule3.Left = 2 * shpModule1.Width
        shpModule4.Left = 3 * shpModule1.Width

        'Address
        lblAdd1.Width = shpModule1.Width - 2 * lblAdd1.Left

        lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd3.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd4.Width = shpModule1.Width - 2 * lblAdd1.Left

        lblAdd2.Left = shpModule1.Width + lblAdd1.Left
        lblAdd3.Left = shpModule1.Width + lblAdd2.Left
        lblAdd4.Left = shpModule1.Width + lblAdd3.Left

        'Label
        lblName.Width = 4 * shpModule1.Width - 2 * lblName.Left

        'Descriptions
        Dim o As Object
        For Each o In Me.Controls
            If TypeOf o Is Label Then
                ' Hidden description text can still be read as a tooltip through
                ' lblDesc_MouseEnter, which shows each label's own text.
                If LeftStr(CType(o, Label).Name, 7) = "lblDesc" Then CType(o, Label).Visible = False
            End If
        Next

        'Inputs
        shpIN5.Left = shpModule1.Width + shpIN1.Left
        shpIN6.Left = shpModule1.Width + shpIN1.Left
        shpIN7.Left = shpModule1.Width + shpIN1.Left
        shpIN8.Left = shpModule1.Width + shpIN1.Left

        shpIN9.Left = shpModule1.Width + shpIN5.Left
        shpIN10.Left = shpModule1.Width + shpIN5.Left
        shpIN11.Left = shpModule1.Width + shpIN5.Left
        shpIN12.Left = shpModule1.Width + shpIN5.Left

        shpIN13.Left = shpModule1.Width + shpIN9.Left
        shpIN14.Left = shpModule1.Width + shpIN9.Left
        shpIN15.Left = shpModule1.Width + shpIN9.Left
        shpIN16.Left = shpModule1.Width + shpIN9.Left

        ' Matches the narrower frame, for example 160 at zoom 1.
        Me.Width = [Math].Pow(2, DFXXZoom - 1) * 4 * 40
    End Sub
    ''' <summary>
    ''' The offset of a from the first address picks the panel. CInt keeps an address below the
    ''' first one negative instead of wrapping as a Byte, and any offset outside 0 to 3 changes
    ''' nothing.
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)

        Select Case CInt(a) - DFXXAddress
            Case 0
                ' Bits 0 to 3 of s drive the four inputs (set is red, clear is lime), and bit 15
                ' turns the address label lime, otherwise white. For example, Address 10, a = 12
                ' and s = &H8005 make shpIN9 and shpIN11 red, shpIN10 and shpIN12 lime, and
                ' lblAdd3 lime.
                If s And 1 Then shpIN1.FillGradientColor = Color.Red Else shpIN1.FillGradientColor = Color.Lime
                If s And 2 Then shpIN2.FillGradientColor = Color.Red Else shpIN2.FillGradientColor = Color.Lime
                If s And 4 Then shpIN3.FillGradientColor = Color.Red Else shpIN3.FillGradientColor = Color.Lime
                If s And 8 Then shpIN4.FillGradientColor = Color.Red Else shpIN4.FillGradientColor = Color.Lime
                If s And &H8000 Then lblAdd1.BackColor = Color.Lime Else lblAdd1.BackColor = Color.White

            Case 1
                If s And 1 Then shpIN5.FillGradientColor = Color.Red Else shpIN5.FillGradientColor = Color.Lime
                If s And 2 Then shpIN6.FillGradientColor = Color.Red Else shpIN6.FillGradientColor = Color.Lime
                If s And 4 Then shpIN7.FillGradientColor = Color.Red Else shpIN7.FillGradientColor = Color.Lime
                If s And 8 Then shpIN8.FillGradientColor = Color.Red Else shpIN8.FillGradientColor = Color.Lime
                If s And &H8000 Then lblAdd2.BackColor = Color.Lime Else lblAdd2.BackColor = Color.White
            Case 2
                If s And 1 Then shpIN9.FillGradientColor = Color.Red Else shpIN9.FillGradientColor = Color.Lime
                If s And 2 Then shpIN10.FillGradientColor = Color.Red Else shpIN10.FillGradientColor = Color.Lime
                If s And 4 Then shpIN11.FillGradientColor = Color.Red Else shpIN11.FillGradientColor = Color.Lime
                If s And 8 Then shpIN12.FillGradientColor = Color.Red Else shpIN12.FillGradientColor = Color.Lime
                If s And &H8000 Then lblAdd3.BackColor = Color.Lime Else lblAdd3.BackColor = Color.White
            Case 3
                If s And 1 Then shpIN13.FillGradientColor = Color.Red Else shpIN13.FillGradientColor = Color.Lime
                If s And 2 Then shpIN14.FillGradientColor = Color.Red Else shpIN14.FillGradientColor = Color.Lime
                If s And 4 Then shpIN15.FillGradientColor = Color.Red Else shpIN15.FillGradientColor = Color.Lime
                If s And 8 Then shpIN16.FillGradientColor = Color.Red Else shpIN16.FillGradientColor = Color.Lime
                If s And &H8000 Then lblAdd4.BackColor = Color.Lime Else lblAdd4.BackColor = Color.White
        End Select

    End Sub
    ''' <summary>
    ''' Uses the same offset selection as UpdateStatus. A code d of 3 or more paints the panel red
    ''' with an orange-red border, and lower codes paint it green: d = 2 stays green, d = 3 turns
    ''' red.
    ''' </summary>
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)

        Select Case CInt(a) - DFXXAddress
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
    ''' <summary>
    ''' Only hides the control. It is neither removed from its parent nor disposed here.
    ''' </summary>
    Public Sub Delete()
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Starts in-place editing by moving a TextBox from the parent over the clicked label. Every
    ''' TextBox among the parent's controls is handled this way.
    ''' </summary>
    Private Sub lblDesc_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblName.DoubleClick, lblDesc1.DoubleClick, lblDesc2.DoubleClick, lblDesc3.DoubleClick, lblDesc4.DoubleClick, lblDesc5.DoubleClick, lblDesc6.DoubleClick, lblDesc7.DoubleClick, lblDesc8.DoubleClick, lblDesc9.DoubleClick, lblDesc10.DoubleClick, lblDesc11.DoubleClick, lblDesc12.DoubleClick, lblDesc13.DoubleClick, lblDesc14.DoubleClick, lblDesc15.DoubleClick, lblDesc16.DoubleClick, lblAdd1.DoubleClick
        Dim o As Object, t As TextBox, l As Label
        For Each o In Me.Parent.Controls
            If TypeOf o Is TextBox Then
                t = CType(o, TextBox)
                l = CType(sender, Label)
                ' A visible box means an edit is still open. Its text is first written back to the
                ' label being edited, unless that label's name passes the LeftStr test against
                ' lblAdd.
                If t.Visible Then
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
                        frmGroup.lblEdit.Text = t.Text
                    End If
                End If
                ' These are set before the box is shown, so any later reader of lblEdit and
                ' ChangeHandle sees this label and this control.
                frmGroup.lblEdit = l
                frmGroup.ChangeHandle = Me.Handle
                ' Label coordinates are relative to this control. Adding Me.Top and Me.Left
                ' converts them to the parent's coordinates, where the box lives.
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
    ''' <summary>
    ''' Acts on the left button only. Modifiers are tested in the order Ctrl, Alt, Shift, so
    ''' Ctrl+Alt copies rather than deletes. ParentForm must be a frmGroup for the assignment to g.
    ''' </summary>
    Private Sub lblAdd_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd1.MouseDown, lblAdd2.MouseDown, lblAdd3.MouseDown, lblAdd4.MouseDown, shpModule1.MouseDown, shpModule2.MouseDown, shpModule3.MouseDown, shpModule4.MouseDown 'handles testing click from module areas
        Dim g As frmGroup
        g = Me.ParentForm
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If (Me.ParentForm.ModifierKeys And Keys.Control) = Keys.Control Then
                g.CopyModule(Me.Handle)
            ElseIf (Me.ParentForm.ModifierKeys And Keys.Alt) = Keys.Alt Then
                g.DeleteModule(Me.Handle)
            ElseIf (Me.ParentForm.ModifierKeys And Keys.Shift) = Keys.Shift Then
                ' Shift opens editing only from lblAdd1. The double-click handler casts its sender
                ' to Label, and the module shapes are not labels.
                If sender Is lblAdd1 Then lblDesc_DoubleClick(sender, e)
            End If
        End If
    End Sub
    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblName.MouseEnter, lblDesc1.MouseEnter, lblDesc2.MouseEnter, lblDesc3.MouseEnter, lblDesc4.MouseEnter, lblDesc5.MouseEnter, lblDesc6.MouseEnter, lblDesc7.MouseEnter, lblDesc8.MouseEnter, lblDesc9.MouseEnter, lblDesc10.MouseEnter, lblDesc11.MouseEnter, lblDesc12.MouseEnter, lblDesc13.MouseEnter, lblDesc14.MouseEnter, lblDesc15.MouseEnter, lblDesc16.MouseEnter, lblAdd1.MouseEnter, lblAdd2.MouseEnter, lblAdd3.MouseEnter, lblAdd4.MouseEnter
        Dim mdi As mdiMaps
        ' The grandparent form must be an mdiMaps, which holds the tooltip component.
        mdi = CType(Me.ParentForm.ParentForm, mdiMaps)
        ' The tooltip repeats the label's own current text.
        mdi.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub
    Private Sub shpIN_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpIN2.MouseEnter, shpIN3.MouseEnter, shpIN4.MouseEnter, shpIN5.MouseEnter, shpIN6.MouseEnter, shpIN7.MouseEnter, shpIN8.MouseEnter, shpIN9.MouseEnter, shpIN10.MouseEnter, shpIN11.MouseEnter, shpIN12.MouseEnter, shpIN13.MouseEnter, shpIN14.MouseEnter, shpIN15.MouseEnter, shpIN16.MouseEnter
        Dim mdi As mdiMaps
        mdi = CType(Me.ParentForm.ParentForm, mdiMaps)
        Dim shp As PowerPacks.OvalShape
        shp = sender
        ' Shows the shape's Tag for 1000 ms just right of the shape, level with its top, in this
        ' control's coordinates.
        mdi.tltSupervisor.Show(shp.Tag, Me, (shp.Left + shp.Width), shp.Top, 1000)
    End Sub
End Class
