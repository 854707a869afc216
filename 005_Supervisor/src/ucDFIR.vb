''' <summary>
''' A user control that shows four consecutive addresses as four columns, each with a module frame,
''' an address label, four input indicators and four description labels. Address sets the base;
''' ValidAddress, UpdateStatus and SetDiagnostic take an absolute address and work on its offset
''' from that base, where offsets 0 to 3 pick a column and any other offset matches nothing.
''' ShowLabels and HideLabels lay out the same shapes at 120 or 40 units per column, scaled by a
''' power of two from the zoom level. Editing, copying and deleting go to the parent frmGroup, which
''' identifies this control by its window handle, and tooltips go through the mdiMaps form two
''' levels up.
''' </summary>
Public Class ucDFIR

    ''' <summary>
    ''' Base address; the control covers this address and the next three.
    ''' </summary>
    Private DFXXAddress As Byte = 1 ' Dirección del Módulo

    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal value As Byte)
            ' 252 is the highest base for which base + 3 still fits in a Byte (255); larger values
            ' are dropped and the old address and labels stay unchanged.
            If value > 252 Then Exit Property
            DFXXAddress = value
            ' Each label shows one of the four addresses, e.g. base 10 gives 10, 11, 12 and 13.
            lblAdd1.Text = Format(DFXXAddress, "")
            lblAdd2.Text = Format(DFXXAddress + 1, "")
            lblAdd3.Text = Format(DFXXAddress + 2, "")
            lblAdd4.Text = Format(DFXXAddress + 3, "")
            ' Combines the name that GetModuleNameFromID returns for the fixed ID with the base
            ' address, joined by a dash.
            Me.AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format(DFXXAddress, "")
        End Set
    End Property

    ''' <summary>
    ''' Default property, so ctl(a) works: it is True only when a lies in base..base+3 and t is 0,
    ''' and any nonzero t gives False. With base 10, a = 13 gives True and a = 14 gives False.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            ' The upper bound is computed as an Integer, so base 252 compares against 255 without
            ' overflowing a Byte.
            If (a >= DFXXAddress) And (a <= (DFXXAddress + 3)) Then
                If t = 0 Then Return True
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Fixed type number for this kind of control, used to build AccessibleDescription.
    ''' </summary>
    Public ReadOnly Property ID() As Byte
        Get
            Return 21
        End Get
    End Property

    ''' <summary>
    ''' Position is just the control's Left inside its parent.
    ''' </summary>
    Public Property Position() As Integer
        Get
            Position = Left
        End Get
        Set(ByVal value As Integer)
            Left = value
        End Set
    End Property

    Public Property Label() As String
        Get
            Label = lblName.Text
        End Get
        Set(ByVal value As String)
            lblName.Text() = value
        End Set
    End Property

    ''' <summary>
    ''' Index 1 to 16 maps to lblDesc1 to lblDesc16. Outside that range the getter returns Nothing
    ''' and the setter does nothing.
    ''' </summary>
    Public Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1 : Description = lblDesc1.Text
                Case 2 : Description = lblDesc2.Text
                Case 3 : Description = lblDesc3.Text
                Case 4 : Description = lblDesc4.Text
                Case 5 : Description = lblDesc5.Text
                Case 6 : Description = lblDesc6.Text
                Case 7 : Description = lblDesc7.Text
                Case 8 : Description = lblDesc8.Text
                Case 9 : Description = lblDesc9.Text
                Case 10 : Description = lblDesc10.Text
                Case 11 : Description = lblDesc11.Text
                Case 12 : Description = lblDesc12.Text
                Case 13 : Description = lblDesc13.Text
                Case 14 : Description = lblDesc14.Text
                Case 15 : Description = lblDesc15.Text
                Case 16 : Description = lblDesc16.Text
                Case Else : Description = Nothing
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
                Case 9 : lblDesc9.Text = value
                Case 10 : lblDesc10.Text = value
                Case 11 : lblDesc11.Text = value
                Case 12 : lblDesc12.Text = value
                Case 13 : lblDesc13.Text = value
                Case 14 : lblDesc14.Text = value
                Case 15 : lblDesc15.Text = value
                Case 16 : lblDesc16.Text = value
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Matches the 16 indexes that Description accepts.
    ''' </summary>
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            DescriptionNum = 16
        End Get
    End Property



    ''' <summary>
    ''' Scales only the shapes in ShapeContainer1 by s; labels keep their size and position.
    ''' </summary>
    Public Sub Shrink(ByVal s As SizeF)
        For Each shp As Microsoft.VisualBasic.PowerPacks.Shape In ShapeContainer1.Shapes
            shp.Scale(s)
        Next
    End Sub

    ''' <summary>
    ''' Column width is 2^(zoom-1) * 120, so zoom 1 gives 120 and zoom 2 gives 240 per column, and
    ''' the frame and the control are four columns wide (960 at zoom 2). HideLabels uses the same
    ''' layout at 40 per column, so the two methods must be changed together.
    ''' </summary>
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        shpFrame.Width = (2 ^ (DFXXZoom - 1)) * 4 * 120
        shpModule1.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule2.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule3.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule4.Width = (2 ^ (DFXXZoom - 1)) * 120

        ' The columns touch each other, so column n starts (n-1) column widths from the left.
        shpModule2.Left = shpModule1.Width
        shpModule3.Left = 2 * shpModule1.Width
        shpModule4.Left = 3 * shpModule1.Width

        ' Every address label keeps the margin of lblAdd1.Left on both sides, e.g. width 120 and
        ' margin 5 give 110.
        lblAdd1.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd3.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd4.Width = shpModule1.Width - 2 * lblAdd1.Left

        ' Each label is placed from the one before it, so these lines must stay in this order.
        lblAdd2.Left = shpModule1.Width + lblAdd1.Left
        lblAdd3.Left = shpModule1.Width + lblAdd2.Left
        lblAdd4.Left = shpModule1.Width + lblAdd3.Left

        ' The name label spans all four columns, less its own margin on both sides.
        lblName.Width = 4 * shpModule1.Width - 2 * lblName.Left

        Dim c As Object
        For Each c In Me.Controls
            ' Description labels are found by comparing LeftStr of the name with "lblDesc" instead
            ' of being listed one by one, so a renamed label drops out of this toggle.
            If TypeOf c Is Label Then If LeftStr(CType(c, Label).Name, 7) = "lblDesc" Then CType(c, Label).Visible = True
        Next

        ' Indicators 1 to 4 keep their designer position. Each later group of four moves one
        ' column to the right of the group before it, and only Left changes, so their vertical
        ' order stays as designed.
        shpIN5.Left = shpModule1.Width + shpIN1.Left
        shpIN6.Left = shpModule1.Width + shpIN1.Left
        shpIN7.Left = shpModule1.Width + shpIN1.Left
        shpIN8.Left = shpModule1.Width + shpIN1.Left

        ' Depends on shpIN5 having been moved above.
        shpIN9.Left = shpModule1.Width + shpIN5.Left
        shpIN10.Left = shpModule1.Width + shpIN5.Left
        shpIN11.Left = shpModule1.Width + shpIN5.Left
        shpIN12.Left = shpModule1.Width + shpIN5.Left

        shpIN13.Left = shpModule1.Width + shpIN9.Left
        shpIN14.Left = shpModule1.Width + shpIN9.Left
        shpIN15.Left = shpModule1.Width + shpIN9.Left
        shpIN16.Left = shpModule1.Width + shpIN9.Left

        ' Makes the control as wide as the frame, so nothing is clipped and no gap is left.
        Me.Width = (2 ^ (DFXXZoom - 1)) * 4 * 120
    End Sub

    ''' <summary>
    ''' The same layout as ShowLabels at 40 units per column, with the description labels hidden;
    ''' zoom 1 gives 40 per column and 160 in all.
    ''' </summary>
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        shpFrame.Width = (2 ^ (DFXXZoom - 1)) * 4 * 40
        shpModule1.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule2.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule3.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule4.Width = (2 ^ (DFXXZoom - 1)) * 40

        shpModule2.Left = shpModule1.Width
        shpModule3.Left = 2 * shpModule1.Width
        shpModule4.Left = 3 * shpModule1.Width

        lblAdd1.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd3.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd4.Width = shpModule1.Width - 2 * lblAdd1.Left

        lblAdd2.Left = shpModule1.Width + lblAdd1.Left
        lblAdd3.Left = shpModule1.Width + lblAdd2.Left
        lblAdd4.Left = shpModule1.Width + lblAdd3.Left

        lblName.Width = 4 * shpModule1.Width - 2 * lblName.Left

        Dim c As Object
        For Each c In Me.Controls
            If TypeOf c Is Label Then If LeftStr(CType(c, Label).Name, 7) = "lblDesc" Then CType(c, Label).Visible = False
        Next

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

        Me.Width = (2 ^ (DFXXZoom - 1)) * 4 * 40
    End Sub

    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        ' The offset from the base selects the column, and offsets outside 0 to 3 change nothing.
        Select Case a - DFXXAddress
            Case 0
                ' Bits 1, 2, 4 and 8 of s drive the four indicators of a column, red when set and
                ' lime when clear; bit 32768 makes the address label lime, otherwise white. For
                ' example base 10, a = 11 and s = &H8005 make shpIN5 and shpIN7 red, shpIN6 and
                ' shpIN8 lime, and lblAdd2 lime.
                If (s And 1) Then shpIN1.FillGradientColor = Color.Red Else shpIN1.FillGradientColor = Color.Lime
                If (s And 2) Then shpIN2.FillGradientColor = Color.Red Else shpIN2.FillGradientColor = Color.Lime
                If (s And 4) Then shpIN3.FillGradientColor = Color.Red Else shpIN3.FillGradientColor = Color.Lime
                If (s And 8) Then shpIN4.FillGradientColor = Color.Red Else shpIN4.FillGradientColor = Color.Lime
                If (s And 32768) Then lblAdd1.BackColor = Color.Lime Else lblAdd1.BackColor = Color.White
            Case 1
                If (s And 1) Then shpIN5.FillGradientColor = Color.Red Else shpIN5.FillGradientColor = Color.Lime
                If (s And 2) Then shpIN6.FillGradientColor = Color.Red Else shpIN6.FillGradientColor = Color.Lime
                If (s And 4) Then shpIN7.FillGradientColor = Color.Red Else shpIN7.FillGradientColor = Color.Lime
                If (s And 8) Then shpIN8.FillGradientColor = Color.Red Else shpIN8.FillGradientColor = Color.Lime
                If (s And 32768) Then lblAdd2.BackColor = Color.Lime Else lblAdd2.BackColor = Color.White
            Case 2
                If (s And 1) Then shpIN9.FillGradientColor = Color.Red Else shpIN9.FillGradientColor = Color.Lime
                If (s And 2) Then shpIN10.FillGradientColor = Color.Red Else shpIN10.FillGradientColor = Color.Lime
                If (s And 4) Then shpIN11.FillGradientColor = Color.Red Else shpIN11.FillGradientColor = Color.Lime
                If (s And 8) Then shpIN12.FillGradientColor = Color.Red Else shpIN12.FillGradientColor = Color.Lime
                If (s And 32768) Then lblAdd3.BackColor = Color.Lime Else lblAdd3.BackColor = Color.White
            Case 3
                If (s And 1) Then shpIN13.FillGradientColor = Color.Red Else shpIN13.FillGradientColor = Color.Lime
                If (s And 2) Then shpIN14.FillGradientColor = Color.Red Else shpIN14.FillGradientColor = Color.Lime
                If (s And 4) Then shpIN15.FillGradientColor = Color.Red Else shpIN15.FillGradientColor = Color.Lime
                If (s And 8) Then shpIN16.FillGradientColor = Color.Red Else shpIN16.FillGradientColor = Color.Lime
                If (s And 32768) Then lblAdd4.BackColor = Color.Lime Else lblAdd4.BackColor = Color.White
        End Select
    End Sub

    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        ' Colours only the frame of the column chosen by the offset from the base.
        Select Case a - DFXXAddress
            Case 0
                ' A value of 3 or more shows the column in red with an orange-red border; 0 to 2
                ' shows it in green.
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
    ''' Only hides the control; it stays among its parent's controls.
    ''' </summary>
    Public Sub Delete()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Opens an in-place editor over the label that was clicked. Every TextBox on the parent is
    ''' reused for this. If a TextBox is already visible, its text is first written back to the
    ''' label that frmGroup.lblEdit holds. frmGroup.lblEdit and ChangeHandle are then set, so the
    ''' form knows which label and which control the edit belongs to.
    ''' </summary>
    Private Sub lblDesc_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblName.DoubleClick, lblDesc9.DoubleClick, lblDesc8.DoubleClick, lblDesc7.DoubleClick, lblDesc6.DoubleClick, lblDesc5.DoubleClick, lblDesc4.DoubleClick, lblDesc3.DoubleClick, lblDesc2.DoubleClick, lblDesc16.DoubleClick, lblDesc15.DoubleClick, lblDesc14.DoubleClick, lblDesc13.DoubleClick, lblDesc12.DoubleClick, lblDesc11.DoubleClick, lblDesc10.DoubleClick, lblDesc1.DoubleClick, lblAdd1.DoubleClick
        Dim c As Object
        Dim t As TextBox
        Dim l As Label

        For Each c In Me.Parent.Controls
            If TypeOf c Is TextBox Then
                t = CType(c, TextBox)
                l = CType(sender, Label)
                If t.Visible = True Then
                    ' An edit that was started on an address label is not written back.
                    If LeftStr(CType(frmGroup.lblEdit, Label).Name, 6) <> "lblAdd" Then CType(frmGroup.lblEdit, Label).Text = t.Text
                End If
                frmGroup.lblEdit = l
                frmGroup.ChangeHandle = Me.Handle
                ' The TextBox lives on the parent, so the label's position inside this control is
                ' offset by the control's own Top and Left.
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
    ''' With the left button held, Ctrl copies this control and Alt deletes it, through the parent
    ''' frmGroup. Shift opens the editor, but only on lblAdd1. The keys are checked in this order,
    ''' so Ctrl+Alt copies. ParentForm must be a frmGroup for the assignment to work.
    ''' </summary>
    Private Sub lblAdd_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd1.MouseDown, shpModule1.MouseDown, shpModule2.MouseDown, shpModule3.MouseDown, shpModule4.MouseDown, lblAdd2.MouseDown, lblAdd3.MouseDown, lblAdd4.MouseDown
        Dim frmG As frmGroup
        frmG = ParentForm
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If (ModifierKeys And Keys.Control) = Keys.Control Then
                frmG.CopyModule(Me.Handle)
            ElseIf (ModifierKeys And Keys.Alt) = Keys.Alt Then
                frmG.DeleteModule(Me.Handle)
            ElseIf (ModifierKeys And Keys.Shift) = Keys.Shift Then
                If sender Is lblAdd1 Then
                    lblDesc_DoubleClick(sender, e)
                End If
            End If
        End If
    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblName.MouseEnter, lblDesc9.MouseEnter, lblDesc8.MouseEnter, lblDesc7.MouseEnter, lblDesc6.MouseEnter, lblDesc5.MouseEnter, lblDesc4.MouseEnter, lblDesc3.MouseEnter, lblDesc2.MouseEnter, lblDesc16.MouseEnter, lblDesc15.MouseEnter, lblDesc14.MouseEnter, lblDesc13.MouseEnter, lblDesc12.MouseEnter, lblDesc11.MouseEnter, lblDesc10.MouseEnter, lblDesc1.MouseEnter, lblAdd1.MouseEnter, lblAdd2.MouseEnter, lblAdd3.MouseEnter, lblAdd4.MouseEnter
        Dim frm As mdiMaps
        ' The tooltip component sits on the mdiMaps form two levels up, not on this control or on
        ' frmGroup.
        frm = Me.ParentForm.ParentForm
        ' Shows the label's own text, which helps when the text is cut off at narrow widths.
        frm.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub

    Private Sub shpIN_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpIN2.MouseEnter, shpIN16.MouseEnter, shpIN15.MouseEnter, shpIN14.MouseEnter, shpIN13.MouseEnter, shpIN12.MouseEnter, shpIN11.MouseEnter, shpIN10.MouseEnter, shpIN3.MouseEnter, shpIN4.MouseEnter, shpIN5.MouseEnter, shpIN6.MouseEnter, shpIN7.MouseEnter, shpIN8.MouseEnter, shpIN9.MouseEnter
        Dim frm As mdiMaps
        frm = Me.ParentForm.ParentForm
        Dim o As Microsoft.VisualBasic.PowerPacks.OvalShape
        o = CType(sender, Microsoft.VisualBasic.PowerPacks.OvalShape)
        ' The indicator's text comes from its Tag and is shown for 1000 ms just to the right of
        ' the oval, in this control's coordinates.
        frm.tltSupervisor.Show(CType(o.Tag, String), Me, o.Left + o.Width, o.Top, 1000)
    End Sub

End Class
