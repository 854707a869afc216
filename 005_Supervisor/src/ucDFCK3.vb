' A user control that draws one module as a frame with an address label, a name label, fifteen
' description labels and fifteen indicator shapes, and exposes it to the host through iModule. The
' host sets the address, label, descriptions and position, then calls ShowLabels or HideLabels to
' resize the control for a zoom level, and pushes live data through UpdateStatus and
' SetDiagnostic, which only recolour shapes and labels. Double-clicking a label, or Shift-clicking
' the address label, moves a TextBox of the parent over that label for in-place editing and
' records the label and this control's handle on frmGroup. Ctrl- or Alt-clicking the address label
' or frame asks the owning frmGroup to copy or delete this module by handle.
Imports DXPDriver
Imports Microsoft.VisualBasic.PowerPacks

Public Class ucDFCK3
    Implements iModule

    ''' <summary>
    ''' Backing store for Address, starting at 1; it is also compared in ValidAddress, so any change
    ''' of address must go through the property to keep the label and AccessibleDescription in step.
    ''' </summary>
    Private DFXXAddress As Byte = 1
    Public Property Address() As Byte Implements iModule.Address
        Get
            Return DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            DFXXAddress = Value
            lblAdd1.Text = Format(DFXXAddress, "")
            ' The accessible description is rebuilt from the name that GetModuleNameFromID returns
            ' for the fixed ID, a hyphen and the address, so it follows every address change.
            AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format(DFXXAddress, "")
        End Set
    End Property

    ''' <summary>
    ''' True only when the address matches and t is 0 or 3; with the default address 1, (1, 3) gives
    ''' True while (1, 1) and (2, 0) give False.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean Implements iModule.ValidAddress
        Get
            Return (a = DFXXAddress) And (t = 0 Or t = 3)
        End Get
    End Property

    Public ReadOnly Property ID() As Byte Implements iModule.ID
        Get
            Return &H71
        End Get
    End Property

    Public Property Position() As Integer Implements iModule.Position
        Get
            ' Position is the control's Left, so setting it moves the control within its parent.
            Return Left
        End Get
        Set(ByVal Value As Integer)
            Left = Value
        End Set
    End Property

    Public Property Label() As String Implements iModule.Label
        Get
            Return lblName.Text
        End Get
        Set(ByVal Value As String)
            lblName.Text = Value
        End Set
    End Property

    Public Property Description(ByVal i As Integer) As String Implements iModule.Description
        Get
            ' Indices 1 to 15 map to lblDesc1 to lblDesc15, matching DescriptionNum; any other
            ' index reads Nothing and a write to it is silently ignored.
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
            End Select
            Return Nothing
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
            End Select
        End Set
    End Property

    Public ReadOnly Property DescriptionNum() As Integer Implements iModule.DescriptionNum
        Get
            Return 15
        End Get
    End Property

    ''' <summary>
    ''' Only the shapes in ShapeContainer1 are scaled; labels and the control size are left
    ''' unchanged.
    ''' </summary>
    Public Sub Shrink(ByVal s As System.Drawing.SizeF) Implements iModule.Shrink
        For Each l As Shape In ShapeContainer1.Shapes
            l.Scale(s)
        Next
    End Sub

    Public Sub ShowLabels(ByVal DFXXZoom As Integer) Implements iModule.ShowLabels
        Dim a As Object
        ' The frame width doubles with each zoom step: zoom 1 gives 2^0*2*120 = 240 and zoom 2
        ' gives 480; it is set first because the label widths and shape positions below are
        ' derived from it.
        shpModule.Width = 2 ^ (DFXXZoom - 1) * 2 * 120
        lblAdd1.Width = shpModule.Width - 2 * lblName.Left
        For Each a In Controls
            If TypeOf a Is Label Then
                If LeftStr(CType(a, Label).Name, 7) = "lblDesc" Then CType(a, Label).Visible = True
            End If
        Next a
        lblName.Width = shpModule.Width - 2 * lblName.Left
        ' Indicators 9 to 15 form a second column offset by half the frame width from the first,
        ' so at zoom 1 they sit at 120 plus shpIN1.Left.
        shpIN9.Left = shpModule.Width / 2 + shpIN1.Left
        shpIN10.Left = shpModule.Width / 2 + shpIN1.Left
        shpIN11.Left = shpModule.Width / 2 + shpIN1.Left
        shpIN12.Left = shpModule.Width / 2 + shpIN1.Left
        shpIN13.Left = shpModule.Width / 2 + shpIN1.Left
        shpIN14.Left = shpModule.Width / 2 + shpIN1.Left
        shpIN15.Left = shpModule.Width / 2 + shpIN1.Left
        ' The control itself takes the same width as the frame, so the frame fills it
        ' horizontally.
        Width = 2 ^ (DFXXZoom - 1) * 2 * 120
    End Sub
    Public Sub HideLabels(ByVal DFXXZoom As Integer) Implements iModule.HideLabels
        Dim c As Object
        ' With descriptions hidden the base width is 40 instead of 120, so zoom 1 gives 80; the
        ' second column is then recomputed from this narrower frame.
        shpModule.Width = 2 ^ (DFXXZoom - 1) * 2 * 40
        lblAdd1.Width = shpModule.Width - 2 * lblName.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left
        For Each c In Controls
            If TypeOf c Is Label Then
                If LeftStr(CType(c, Label).Name, 7) = "lblDesc" Then CType(c, Label).Visible = False
            End If
        Next c
        shpIN9.Left = shpModule.Width / 2 + shpIN1.Left
        shpIN10.Left = shpModule.Width / 2 + shpIN1.Left
        shpIN11.Left = shpModule.Width / 2 + shpIN1.Left
        shpIN12.Left = shpModule.Width / 2 + shpIN1.Left
        shpIN13.Left = shpModule.Width / 2 + shpIN1.Left
        shpIN14.Left = shpModule.Width / 2 + shpIN1.Left
        shpIN15.Left = shpModule.Width / 2 + shpIN1.Left
        Width = 2 ^ (DFXXZoom - 1) * 2 * 40
    End Sub

    ''' <summary>
    ''' Bits 0 to 14 of s drive indicators 1 to 15, red when set and lime when clear; for example s
    ''' = &amp;H8003 makes the first two indicators red, the other thirteen lime and the address
    ''' label lime.
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer) Implements iModule.UpdateStatus
        If (s And 1) <> 0 Then shpIN1.FillGradientColor = Color.Red Else shpIN1.FillGradientColor = Color.Lime
        If (s And 2) <> 0 Then shpIN2.FillGradientColor = Color.Red Else shpIN2.FillGradientColor = Color.Lime
        If (s And 4) <> 0 Then shpIN3.FillGradientColor = Color.Red Else shpIN3.FillGradientColor = Color.Lime
        If (s And 8) <> 0 Then shpIN4.FillGradientColor = Color.Red Else shpIN4.FillGradientColor = Color.Lime
        If (s And 16) <> 0 Then shpIN5.FillGradientColor = Color.Red Else shpIN5.FillGradientColor = Color.Lime
        If (s And 32) <> 0 Then shpIN6.FillGradientColor = Color.Red Else shpIN6.FillGradientColor = Color.Lime
        If (s And 64) <> 0 Then shpIN7.FillGradientColor = Color.Red Else shpIN7.FillGradientColor = Color.Lime
        If (s And 128) <> 0 Then shpIN8.FillGradientColor = Color.Red Else shpIN8.FillGradientColor = Color.Lime
        If (s And 256) <> 0 Then shpIN9.FillGradientColor = Color.Red Else shpIN9.FillGradientColor = Color.Lime
        If (s And 512) <> 0 Then shpIN10.FillGradientColor = Color.Red Else shpIN10.FillGradientColor = Color.Lime
        If (s And 1024) <> 0 Then shpIN11.FillGradientColor = Color.Red Else shpIN11.FillGradientColor = Color.Lime
        If (s And 2048) <> 0 Then shpIN12.FillGradientColor = Color.Red Else shpIN12.FillGradientColor = Color.Lime
        If (s And 4096) <> 0 Then shpIN13.FillGradientColor = Color.Red Else shpIN13.FillGradientColor = Color.Lime
        If (s And 8192) <> 0 Then shpIN14.FillGradientColor = Color.Red Else shpIN14.FillGradientColor = Color.Lime
        If (s And 16384) <> 0 Then shpIN15.FillGradientColor = Color.Red Else shpIN15.FillGradientColor = Color.Lime
        ' Bit 15 colours the address label rather than an indicator: lime when set, white when
        ' clear.
        If (s And &H8000) <> 0 Then lblAdd1.BackColor = Color.Lime Else lblAdd1.BackColor = Color.White
    End Sub
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer) Implements iModule.SetDiagnostic
        ' A diagnostic value of 3 or more turns the frame red; 0 to 2 turn it green.
        If d >= 3 Then shpModule.BackColor = Color.Red Else shpModule.BackColor = Color.Green
    End Sub
    Public Sub Delete() Implements iModule.Delete
        ' The control is only hidden, not removed from its parent's Controls.
        Hide()
    End Sub

    Private Sub lblDesc_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDesc15.DoubleClick, lblDesc14.DoubleClick, lblDesc13.DoubleClick, lblDesc12.DoubleClick, lblDesc11.DoubleClick, lblDesc10.DoubleClick, lblDesc9.DoubleClick, lblDesc8.DoubleClick, lblDesc7.DoubleClick, lblDesc6.DoubleClick, lblDesc5.DoubleClick, lblDesc4.DoubleClick, lblDesc3.DoubleClick, lblDesc2.DoubleClick, lblDesc1.DoubleClick, lblName.DoubleClick, lblAdd1.DoubleClick
        Dim o As Object
        Dim t As TextBox
        Dim l As Label

        ' Every TextBox among the parent's controls is treated as the editor, so each one is moved
        ' over the clicked label.
        For Each o In Parent.Controls
            If TypeOf (o) Is TextBox Then
                t = CType(o, TextBox)
                l = CType(sender, Label)
                If t.Visible Then
                    ' A visible TextBox means an edit is still open, so its text is first written
                    ' back to the label recorded in frmGroup.lblEdit, except when that label's
                    ' name starts with "lblAdd"; this assumes lblEdit was set by an earlier edit.
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then frmGroup.lblEdit.Text = t.Text
                End If
                frmGroup.lblEdit = l
                frmGroup.ChangeHandle = Handle
                ' The label's coordinates are relative to this control, so adding the control's
                ' Top and Left places the TextBox exactly over the label in the parent's
                ' coordinates.
                t.Top = Top + l.Top
                t.Left = Left + l.Left
                t.Size = l.Size
                t.Text = l.Text
                t.Font = l.Font
                t.SelectAll()
                t.Visible = True
                t.Focus()
            End If
        Next o
    End Sub
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd1.MouseDown, shpModule.MouseDown
        ' The cast assumes the parent form is a frmGroup and runs before any button check, so
        ' every mouse-down on this control depends on it.
        Dim f As frmGroup = CType(ParentForm, frmGroup)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Modifiers are tested in order Ctrl, Alt, Shift, so Ctrl+Alt copies rather than
            ' deletes.
            If (ModifierKeys And Keys.Control) = Keys.Control Then
                f.CopyModule(Handle)
            ElseIf (ModifierKeys And Keys.Alt) = Keys.Alt Then
                f.DeleteModule(Handle)
            ElseIf (ModifierKeys And Keys.Shift) = Keys.Shift Then
                ' Shift-click starts an edit only on the address label, not on the frame shape,
                ' reusing the double-click handler.
                If sender Is lblAdd1 Then lblDesc_DoubleClick(sender, e)
            End If
        End If
    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdd1.MouseEnter, lblName.MouseEnter, lblDesc1.MouseEnter, lblDesc2.MouseEnter, lblDesc3.MouseEnter, lblDesc4.MouseEnter, lblDesc5.MouseEnter, lblDesc6.MouseEnter, lblDesc7.MouseEnter, lblDesc8.MouseEnter, lblDesc9.MouseEnter, lblDesc10.MouseEnter, lblDesc11.MouseEnter, lblDesc12.MouseEnter, lblDesc13.MouseEnter, lblDesc14.MouseEnter, lblDesc15.MouseEnter
        ' The tooltip comes from the grandparent form, which must be an mdiMaps, and repeats the
        ' label's own text.
        Dim m As mdiMaps = CType(ParentForm.ParentForm, mdiMaps)
        m.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub

    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpIN2.MouseEnter, shpIN3.MouseEnter, shpIN4.MouseEnter, shpIN5.MouseEnter, shpIN6.MouseEnter, shpIN7.MouseEnter, shpIN8.MouseEnter, shpIN9.MouseEnter, shpIN10.MouseEnter, shpIN11.MouseEnter, shpIN12.MouseEnter, shpIN13.MouseEnter, shpIN14.MouseEnter, shpIN15.MouseEnter
        Dim m As mdiMaps = CType(ParentForm.ParentForm, mdiMaps)
        Dim s As OvalShape = CType(sender, OvalShape)
        ' The indicator's Tag is shown to the right of the shape, level with its top, for 1000
        ' milliseconds.
        m.tltSupervisor.Show(CStr(s.Tag), Me, s.Left + s.Width, s.Top, 1000)
    End Sub

End Class
