' Draws one bus module on a group map and links its shapes to the shared driver. UpdateStatus and
' SetDiagnostic recolour the input, output and module shapes from status words and diagnostic
' levels passed to them, while ShowLabels and HideLabels resize the drawing for a zoom level.
' Clicking an output shape builds a mask-and-value byte and sends it through SetOut, which holds
' the driver lock for the whole exchange. Double-clicks and Shift-clicks move the parent's TextBox
' over a label for in-place editing, and Ctrl- or Alt-clicks ask the parent frmGroup to copy or
' delete the module.
Imports Microsoft.VisualBasic.PowerPacks
Imports DXPDriver
Public Class ucDFCL
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Bus address of the module; it starts at 1 and is the target of every SetOut frame.
    ''' </summary>
    Private DFXXAddress As Byte = 1
    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal value As Byte)
            Me.DFXXAddress = value
            lblAdd.Text = Format(DFXXAddress)
            ' With address 5 the description becomes the name returned for ID 63, then "-5", kept
            ' in step with the address label above.
            Me.AccessibleDescription = GetModuleNameFromID(Me.ID) + "-" + Format(DFXXAddress)
        End Set
    End Property
    Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            ' Matches only when the address is this module's and t is 0 or 1, the two values
            ' UpdateStatus handles; any other t gives False even for a matching address.
            If CInt(a) = DFXXAddress Then
                If t = 0 Or t = 1 Then
                    ValidAddress = True
                    Exit Property
                End If
            End If
            ValidAddress = False
        End Get
    End Property
    Public ReadOnly Property ID() As Byte
        Get
            ' Fixed type number, which the Address setter passes to GetModuleNameFromID.
            ID = 63
        End Get
    End Property
    Public Property Position() As Integer
        Get
            ' Position is the control's Left coordinate within its parent.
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
            lblName.Text = value
        End Set
    End Property
    Public Property Description(ByVal i As Integer) As String
        Get
            ' Indexes 1 to 8 map to lblDesc1 to lblDesc8; any other index reads Nothing.
            Select Case i
                Case 1
                    Description = lblDesc1.Text
                    Exit Property
                Case 2
                    Description = lblDesc2.Text
                    Exit Property
                Case 3
                    Description = lblDesc3.Text
                    Exit Property
                Case 4
                    Description = lblDesc4.Text
                    Exit Property
                Case 5
                    Description = lblDesc5.Text
                    Exit Property
                Case 6
                    Description = lblDesc6.Text
                    Exit Property
                Case 7
                    Description = lblDesc7.Text
                    Exit Property
                Case 8
                    Description = lblDesc8.Text
                    Exit Property
            End Select
            Description = Nothing
        End Get
        Set(ByVal value As String)
            ' An index outside 1 to 8 changes nothing.
            Select Case i
                Case 1
                    lblDesc1.Text = value
                    Exit Property
                Case 2
                    lblDesc2.Text = value
                    Exit Property
                Case 3
                    lblDesc3.Text = value
                    Exit Property
                Case 4
                    lblDesc4.Text = value
                    Exit Property
                Case 5
                    lblDesc5.Text = value
                    Exit Property
                Case 6
                    lblDesc6.Text = value
                    Exit Property
                Case 7
                    lblDesc7.Text = value
                    Exit Property
                Case 8
                    lblDesc8.Text = value
                    Exit Property
            End Select
        End Set
    End Property
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            ' Matches the eight labels Description can reach.
            DescriptionNum = 8
        End Get
    End Property
    Public Sub Shrink(ByVal s As System.Drawing.SizeF)
        Dim shp As Shape
        ' Each shape is scaled by the width and height factors in s.
        For Each shp In ShapeContainer1.Shapes
            shp.Scale(s)
        Next shp
    End Sub
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        'Adjust Frame Width
        shpFrame.Width = (2 ^ (DFXXZoom - 1)) * 2 * 120
        ' Each zoom step doubles the width: with labels shown, zoom 1 gives a 240-wide frame with
        ' two 120-wide halves, zoom 2 gives 480 and 240.
        shpModule1.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule2.Width = (2 ^ (DFXXZoom - 1)) * 120
        ' The second half starts where the first ends.
        shpModule2.Left = shpModule1.Width
        ' Address and name labels span both halves with the same margin on each side.
        lblAdd.Width = 2 * shpModule1.Width - 2 * lblAdd.Left
        lblName.Width = 2 * shpModule1.Width - 2 * lblName.Left
        ' Description labels are found by their "lblDesc" name prefix, so a label renamed without
        ' it is left out of this toggle.
        For Each obj As Object In Me.Controls
            If TypeOf obj Is System.Windows.Forms.Label Then
                If LeftStr(CType(obj, System.Windows.Forms.Label).Name, 7) = "lblDesc" Then
                    CType(obj, System.Windows.Forms.Label).Visible = True
                End If
            End If
        Next obj
        'Adjust Outputs Left
        shpOUT1.Left = shpModule1.Width + shpIN1.Left
        ' Each output sits in the second half at the offset the first input has in the first half.
        shpOUT2.Left = shpModule1.Width + shpIN1.Left
        shpOUT3.Left = shpModule1.Width + shpIN1.Left
        shpOUT4.Left = shpModule1.Width + shpIN1.Left
        ' The control's width is set to the frame width computed above.
        Me.Width = (2 ^ (DFXXZoom - 1)) * 2 * 120
    End Sub
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        'Adjust Frame Width
        shpFrame.Width = (2 ^ (DFXXZoom - 1)) * 2 * 40
        ' Without labels the base is 40, so zoom 1 gives an 80-wide frame and zoom 2 gives 160.
        shpModule1.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule2.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule2.Left = shpModule1.Width
        lblAdd.Width = 2 * shpModule1.Width - 2 * lblAdd.Left
        lblName.Width = 2 * shpModule1.Width - 2 * lblName.Left
        For Each obj As Object In Me.Controls
            If TypeOf obj Is System.Windows.Forms.Label Then
                If LeftStr(CType(obj, System.Windows.Forms.Label).Name, 7) = "lblDesc" Then
                    CType(obj, System.Windows.Forms.Label).Visible = False
                End If
            End If
        Next obj
        'Adjust Outputs Left
        shpOUT1.Left = shpModule1.Width + shpIN1.Left
        shpOUT2.Left = shpModule1.Width + shpIN1.Left
        shpOUT3.Left = shpModule1.Width + shpIN1.Left
        shpOUT4.Left = shpModule1.Width + shpIN1.Left
        Me.Width = (2 ^ (DFXXZoom - 1)) * 2 * 40
    End Sub
    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        ' Bits 0 to 3 of s drive the four inputs when t is 0 or the four outputs when t is 1, red
        ' when set and lime when clear; s = &H8005 with t = 0 turns inputs 1 and 3 red, 2 and 4
        ' lime, and the address label lime. Other t values skip both banks but still apply bit 15.
        Select Case t
            Case 0
                'Inputs
                If (s And &H1) Then
                    shpIN1.FillGradientColor = Color.Red
                Else
                    shpIN1.FillGradientColor = Color.Lime
                End If
                If (s And &H2) Then
                    shpIN2.FillGradientColor = Color.Red
                Else
                    shpIN2.FillGradientColor = Color.Lime
                End If
                If (s And &H4) Then
                    shpIN3.FillGradientColor = Color.Red
                Else
                    shpIN3.FillGradientColor = Color.Lime
                End If
                If (s And &H8) Then
                    shpIN4.FillGradientColor = Color.Red
                Else
                    shpIN4.FillGradientColor = Color.Lime
                End If
            Case 1
                'Outputs
                If (s And &H1) Then
                    shpOUT1.FillGradientColor = Color.Red
                Else
                    shpOUT1.FillGradientColor = Color.Lime
                End If
                If (s And &H2) Then
                    shpOUT2.FillGradientColor = Color.Red
                Else
                    shpOUT2.FillGradientColor = Color.Lime
                End If
                If (s And &H4) Then
                    shpOUT3.FillGradientColor = Color.Red
                Else
                    shpOUT3.FillGradientColor = Color.Lime
                End If
                If (s And &H8) Then
                    shpOUT4.FillGradientColor = Color.Red
                Else
                    shpOUT4.FillGradientColor = Color.Lime
                End If
        End Select
        'Lock
        If (s And &H8000) Then
            ' Bit 15 set shows the address label in lime; clear, it is white.
            lblAdd.BackColor = Color.Lime
        Else
            lblAdd.BackColor = Color.White
        End If
    End Sub
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        ' t = 0 colours the first module half and any other t the second; a level of 3 or more
        ' shows red, so d = 2 stays green and d = 3 turns red.
        If t = 0 Then
            'Group1
            If d >= 3 Then
                shpModule1.BackColor = Color.Red
                shpModule1.BorderColor = Color.OrangeRed
            Else
                shpModule1.BackColor = Color.Green
                shpModule1.BorderColor = Color.ForestGreen
            End If
        Else
            'Group2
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
        ' The control is only hidden and stays in its parent's Controls collection.
        Me.Hide()
    End Sub
    Private Const cSetOut As Byte = &H10 'set output
    Private Sub SetOut(ByVal dh As Byte, ByVal dl As Byte)
        ' The shared driver is claimed with this control's handle before transmitting and released
        ' at the end on both the acked and unacked paths.
        clsDriver.Locked = Me.Handle
        ' Sends command &H10 to this module's address with dh and dl as the two data bytes.
        clsDriver.Transmit(cSetOut, DFXXAddress, dh, dl)
        ' Only a reply already available is processed; with none waiting, Ack is not checked.
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack Then
                ' On acknowledgement PollAddress becomes 255 plus the address, e.g. 256 for
                ' address 1.
                clsSupervisor.PollAddress = 255 + DFXXAddress
            End If
        End If
        clsDriver.Locked = Nothing
    End Sub
    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lblDesc1.DoubleClick, lblDesc2.DoubleClick, lblDesc3.DoubleClick, lblDesc4.DoubleClick, lblDesc5.DoubleClick, lblDesc6.DoubleClick, lblDesc7.DoubleClick, lblDesc8.DoubleClick, _
        lblAdd.DoubleClick, lblName.DoubleClick
        Dim ctl As Object
        ' Each TextBox among the parent's controls becomes the editor for the clicked label.
        For Each ctl In Me.Parent.Controls
            If TypeOf (ctl) Is TextBox Then
                With CType(ctl, TextBox)
                    Dim l As System.Windows.Forms.Label = CType(sender, System.Windows.Forms.Label)
                    ' If the editor is already open, its text is first written back to the
                    ' previously edited label, unless that label's name starts with "lblAdd".
                    If .Visible Then
                        If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then frmGroup.lblEdit.Text = .Text
                    End If
                    ' Records on frmGroup the label now being edited and this control's handle.
                    frmGroup.lblEdit = l
                    frmGroup.ChangeHandle = Me.Handle
                    ' Label coordinates are relative to this control, so its own Top and Left are
                    ' added to place the box in parent coordinates.
                    .Top = Me.Top + l.Top
                    .Left = Me.Left + l.Left
                    .Size = l.Size
                    .Text = l.Text
                    .Font = l.Font
                    .SelectAll()
                    .Visible = True
                    .Focus()
                End With
            End If
        Next ctl
    End Sub
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd.MouseDown, shpModule1.MouseDown, shpModule2.MouseDown
        Dim d As frmGroup = Me.ParentForm
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Modifiers are tested in the order Control, Alt, Shift, so Ctrl+Alt copies rather
            ' than deletes; only left clicks act.
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                d.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                d.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                ' Shift-click opens the editor only from the address label, not from the module
                ' shapes.
                If sender Is lblAdd Then lblDesc_DoubleClick(sender, e)
            End If
        End If
    End Sub
    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc1.MouseEnter, lblDesc2.MouseEnter, lblDesc3.MouseEnter, lblDesc4.MouseEnter, lblDesc5.MouseEnter, lblDesc6.MouseEnter, lblDesc7.MouseEnter, lblDesc8.MouseEnter, _
                                                                lblAdd.MouseEnter, lblName.MouseEnter
        ' The tooltip component is on the mdiMaps form two ParentForm steps up.
        Dim d As mdiMaps = Me.ParentForm.ParentForm
        Dim l As System.Windows.Forms.Label = CType(sender, System.Windows.Forms.Label)
        d.tltSupervisor.SetToolTip(l, l.Text)
    End Sub
    Private Sub shpOUT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpOUT1.MouseEnter, shpOUT2.MouseEnter, shpOUT3.MouseEnter, shpOUT4.MouseEnter
        Dim d As mdiMaps = Me.ParentForm.ParentForm
        Dim r As RectangleShape = CType(sender, RectangleShape)
        ' Shows the shape's Tag next to its right edge for 1000 ms.
        d.tltSupervisor.Show(CStr(r.Tag), Me, r.Left + r.Width, r.Top, 1000)
    End Sub
    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpIN2.MouseEnter, shpIN3.MouseEnter, shpIN4.MouseEnter
        Dim d As mdiMaps = Me.ParentForm.ParentForm
        Dim r As OvalShape = CType(sender, OvalShape)
        d.tltSupervisor.Show(CStr(r.Tag), Me, r.Left + r.Width, r.Top, 1000)
    End Sub
    Private Sub shpOUT_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpOUT1.MouseDown, shpOUT2.MouseDown, shpOUT3.MouseDown, shpOUT4.MouseDown
        ' The shape's AccessibleDescription holds its 1-based output number, turned here into bit
        ' index bd.
        Dim bd As Byte = Val(CType(sender, Shape).AccessibleDescription) - 1
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Left click sets both the mask bit in the high nibble and the value bit in the low
            ' nibble: output 3 gives bd = 2 and dl = 64 + 4 = 68 (&H44); dh is always 0.
            SetOut(0, 16 * 2 ^ bd + 2 ^ bd)
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            ' Right click sets only the mask bit, 64 (&H40) for output 3, leaving that output's
            ' value bit at 0.
            SetOut(0, 16 * 2 ^ bd)
        End If
    End Sub
End Class
