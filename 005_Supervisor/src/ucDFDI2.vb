' Draws one addressed module on a supervisor map as an input half (shpModule1) and an output half
' (shpModule2), and keeps that drawing in step with a driver and a shared Map table. UpdateStatus
' turns a 16-bit status word into a percentage, lamps, a bar and an address colour, and
' SetDiagnostic colours one half; the t argument picks the half in both, with 0 meaning input.
' ShowLabels and HideLabels resize both halves for a zoom level. Labels are edited through a
' TextBox owned by the parent form, while txtOut sends a typed output value through SetOut under
' the driver lock. chkIn claims or releases this address's input slot in Map.
#Region "Imports"

Imports DXPDriver.clsDriver
Imports Microsoft.VisualBasic.PowerPacks
#End Region


Public Class ucDFDI2
#Region "Variables"
    ''' <summary>
    ''' Module address, 1 by default; only the Address setter also refreshes lblAdd and
    ''' AccessibleDescription.
    ''' </summary>
    Private DFXXAddress As Byte = 1
#End Region

#Region "Properties"
    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            DFXXAddress = Value
            Me.lblAdd.Text = Format(DFXXAddress)
            ' Built as the module name for ID 67, a dash and the address, so address 5 ends in
            ' "-5".
            Me.AccessibleDescription = GetModuleNameFromID(Me.ID) & "-" & Format(DFXXAddress)
        End Set
    End Property

    ''' <summary>
    ''' AndAlso binds tighter than OrElse, so this is a = address AndAlso ((t = 0 AndAlso checked)
    ''' OrElse t &lt;&gt; 0): output queries (t &lt;&gt; 0) match on address alone, input queries
    ''' also need chkIn checked.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Int32 = 0) As Boolean
        Get
            Return ((a = DFXXAddress) AndAlso ((t = 0) AndAlso Me.chkIn.Checked OrElse (t <> 0)))
        End Get
    End Property

    ''' <summary>
    ''' This type number is written into Map(address).Inp.ID when the input is claimed, and compared
    ''' there to detect another owner.
    ''' </summary>
    Public ReadOnly Property ID() As Byte
        Get
            ID = 67
        End Get
    End Property

    ''' <summary>
    ''' Only index 1 maps to chkIn; for any other index the getter returns False and the setter does
    ''' nothing.
    ''' </summary>
    Public Property Checked(ByVal i As Int32) As Boolean
        Get
            Select Case i
                Case 1
                    Return Me.chkIn.Checked
            End Select
        End Get
        Set(ByVal Value As Boolean)
            Select Case i
                Case 1
                    Me.chkIn.Checked = Value
            End Select
        End Set
    End Property

    Public Property Position() As Int32
        Get
            Return Me.Left
        End Get
        Set(ByVal Value As Int32)
            Me.Left = Value
        End Set
    End Property

    Public Property Label() As String
        Get
            Return Me.lblName.Text
        End Get
        Set(ByVal Value As String)
            Me.lblName.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' The setter fills lblDesc1 to lblDesc5 for indexes 1 to 5, while the getter answers only
    ''' index 1 and returns Nothing for every other index.
    ''' </summary>
    Public Property Description(ByVal i as Int32) As String
        Get
            Select Case i
                Case 1
                    Return Me.lblDesc1.Text
            End Select
        End Get
        Set(ByVal Value As String)
            Select Case i
                Case 1
                    Me.lblDesc1.Text = Value
                Case 2
                    Me.lblDesc2.Text = Value
                Case 3
                    Me.lblDesc3.Text = Value
                Case 4
                    Me.lblDesc4.Text = Value
                Case 5
                    Me.lblDesc5.Text = Value
            End Select
        End Set
    End Property
    Public ReadOnly Property DescriptionNum() As Int32
        Get
            Return 1
        End Get
    End Property
#End Region

#Region "Public Subs and Function"
    ''' <summary>
    ''' Only shapes in ShapeContainer1 are scaled; labels keep their size and position.
    ''' </summary>
    Public Sub Shrink(ByVal s as SizeF)
        For each shp As Shape In ShapeContainer1.Shapes
                Call shp.Scale(s)
            Next
    End Sub

    Public Sub ShowLabels(ByVal DFXXZoom As Int32)
        ' Both offsets are taken before shpModule2.Left moves, so the scale and bar keep their
        ' place inside the output half.
        Dim Out1Offset As Int32 = shpOUT1.Left - shpModule2.Left
        Dim Scale1Offset As Int32 = shpScale1.Left - shpModule2.Left

        ' Each half is 2^(zoom-1)*120 wide: zoom 1 gives 120 and a 240-wide control, zoom 2 gives
        ' 240 and 480.
        shpModule1.Width = Math.Pow(2, DFXXZoom - 1) * 120
        shpModule2.Width = Math.Pow(2, DFXXZoom - 1) * 120
        shpModule2.Left = shpModule1.Width

        lblAdd.Width = (shpModule1.Width) + (shpModule2.Width) - 2 * lblAdd.Left

        ' Every label whose name starts with lblDesc is shown first; the next block hides 2 to 5
        ' again when the input is not in use.
        For Each obj As Object In Me.Controls
            If TypeOf (obj) Is Label Then
                If LeftStr(CType(obj, Label).Name, 7) = "lblDesc" Then
                    CType(obj, Label).Visible = True
                End If
            End If
        Next obj

        'Hide unused lables and inputs
        If chkIn.Checked = False Then
            lblIn1.Visible = False

            shpIN13.Visible = False
            shpIN14.Visible = False
            shpIN15.Visible = False

            lblDesc2.Visible = False
            lblDesc3.Visible = False
            lblDesc4.Visible = False
            lblDesc5.Visible = False
        End If

        lblName.Width = shpModule1.Width + shpModule2.Width - 2 * lblName.Left

        lblOut1.Left = shpModule2.Left + lblAdd.Left
        shpScale1.Left = shpModule2.Left + Scale1Offset
        shpOUT1.Left = shpModule2.Left + Out1Offset

        shpFrame.Width = Math.Pow(2, DFXXZoom - 1) * 2 * 120
        Me.Width = Math.Pow(2, DFXXZoom - 1) * 2 * 120

    End Sub

    ''' <summary>
    ''' Same layout as ShowLabels at 40 per half (zoom 1 gives an 80-wide control), with every
    ''' lblDesc label hidden.
    ''' </summary>
    Public Sub HideLabels(ByVal DFXXZoom As Int32)
        Dim Out1Offset As Int32 = shpOUT1.Left - shpModule2.Left
        Dim Scale1Offset As Int32 = shpScale1.Left - shpModule2.Left

        shpModule1.Width = Math.Pow(2, DFXXZoom - 1) * 40
        shpModule2.Width = Math.Pow(2, DFXXZoom - 1) * 40
        shpModule2.Left = shpModule1.Width

        lblAdd.Width = (shpModule1.Width) + (shpModule2.Width) - 2 * lblAdd.Left
        lblName.Width = shpModule1.Width + shpModule2.Width - 2 * lblName.Left

        For Each obj As Object In Me.Controls
            If TypeOf (obj) Is Label Then
                If LeftStr(CType(obj, Label).Name, 7) = "lblDesc" Then
                    CType(obj, Label).Visible = False
                End If
            End If
        Next obj

        lblOut1.Left = shpModule2.Left + lblAdd.Left
        shpScale1.Left = shpModule2.Left + Scale1Offset
        shpOUT1.Left = shpModule2.Left + Out1Offset

        shpFrame.Width = Math.Pow(2, DFXXZoom - 1) * 2 * 40
        Me.Width = Math.Pow(2, DFXXZoom - 1) * 2 * 40
    End Sub

    ''' <summary>
    ''' The low 7 bits give a percentage from 0 to 127. For example s = &amp;H4032 gives b = 50, and
    ''' with t = 0 shpIN15 turns red (bit 14) and lblAdd red (bit 15 clear).
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, Optional ByVal t As Int32 = 0)
        Dim b As Int32 = s And &H7F
        If t = 0 Then
            Me.lblIn1.Text = Format(b) & "%"

            If (s And &H1000) <> 0 Then shpIN13.FillGradientColor = Color.Red Else shpIN13.FillGradientColor = Color.Lime
            If (s And &H2000) <> 0 Then shpIN14.FillGradientColor = Color.Red Else shpIN14.FillGradientColor = Color.Lime
            If (s And &H4000) <> 0 Then shpIN15.FillGradientColor = Color.Red Else shpIN15.FillGradientColor = Color.Lime
        Else
            Me.lblOut1.Text = Format(b) & "%"

            ' Only the bar is clamped; the label above still shows the raw value, so 120 reads
            ' "120%" but fills 100%.
            If b > 100 Then b = 100
            ' The bar grows upward from the bottom of the scale: with a scale 100 high and b = 30,
            ' Top moves down 70 and Height is 30.
            shpOUT1.Top = shpScale1.Top + (shpScale1.Height * (100 - b)) \ 100
            shpOUT1.Height = (shpScale1.Height * b) \ 100
        End If
        ' Bits are tested in priority order: bit 15 lime, else bit 14 red, else bit 13 yellow,
        ' else white.
        If (s And &H8000) <> 0 Then lblAdd.BackColor = Color.Lime Else If (s And &H4000) <> 0 Then lblAdd.BackColor = Color.Red Else If (s And &H2000) <> 0 Then lblAdd.BackColor = Color.Yellow Else lblAdd.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' A diagnostic value of 3 or more paints the half red, lower values paint it green; t = 0
    ''' selects the input half, t = 1 the output half, and any other t changes nothing.
    ''' </summary>
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, Optional ByVal t As Int32 = 0)
        If t = 0 Then
            If d >= 3 Then shpModule1.BackColor = Color.Red : shpModule1.BorderColor = Color.OrangeRed Else shpModule1.BackColor = Color.Green : shpModule1.BorderColor = Color.ForestGreen
        ElseIf t = 1 Then
            If d >= 3 Then shpModule2.BackColor = Color.Red : shpModule2.BorderColor = Color.OrangeRed Else shpModule2.BackColor = Color.Green : shpModule2.BorderColor = Color.ForestGreen
        End If
    End Sub

    ''' <summary>
    ''' The control is only hidden, not disposed or removed from its parent.
    ''' </summary>
    Public Sub Delete()
        Me.Hide()
    End Sub
#End Region

#Region "Private Sub and Function"
    ''' <summary>
    ''' Sends command 16 with the address and the high and low bytes, then handles a reply only if
    ''' the driver reports data.
    ''' </summary>
    Private Sub SetOut(ByVal dh As Byte, ByVal dl As Byte)
        Dim lock As IntPtr = DXPDriver.clsDriver.Locked

        ' The driver stays locked to this control for the whole transmit and reply. The lock is
        ' then set back to the holder saved before.
        DXPDriver.clsDriver.Locked = Me.Handle

        Call Transmit(16, DFXXAddress, dh, dl)
        If DXPDriver.clsDriver.DataAvailable Then
            Call Process()
            ' On acknowledgement PollAddress gets 255 plus the address, so address 5 gives 260.
            If Ack = True Then clsSupervisor.PollAddress = 255 + DFXXAddress
        End If

        DXPDriver.clsDriver.Locked = lock
    End Sub

    ''' <summary>
    ''' Each TextBox on the parent is laid over the clicked label, offset by this control's own
    ''' position, and frmGroup records which label and which control it edits.
    ''' </summary>
    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lblDesc2.DoubleClick, lblDesc3.DoubleClick, lblDesc4.DoubleClick, lblDesc5.DoubleClick, lblAdd.DoubleClick, lblName.DoubleClick, lblDesc1.DoubleClick
        Dim t As TextBox
        Dim s As Label

        For Each obj As Object In Me.Parent.Controls
            If TypeOf (obj) Is TextBox Then
                t = CType(obj, TextBox)
                s = CType(sender, Label)

                ' When an edit is already open, its text goes back to the previously edited label
                ' first, unless that label's name starts with lblAdd.
                If t.Visible = True Then If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then frmGroup.lblEdit.Text = t.Text
                frmGroup.lblEdit = s
                frmGroup.ChangeHandle = Me.Handle

                t.Top = Me.Top + s.Top
                t.Left = Me.Left + s.Left
                t.Size = s.Size
                t.Text = s.Text
                t.Font = s.Font

                t.SelectAll()
                t.Visible = True

                t.Focus()
            End If
        Next obj
    End Sub

        ''' <summary>
        ''' Ctrl is tested before Alt and Shift, so Ctrl+Alt copies rather than deletes; Shift opens
        ''' the editor only for lblAdd.
        ''' </summary>
        Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd.MouseDown, shpModule2.MouseDown, shpModule1.MouseDown
            Dim frm As frmGroup = ParentForm
            If e.Button = Windows.Forms.MouseButtons.Left Then
                If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                    frm.CopyModule(Me.Handle)
                ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                    frm.DeleteModule(Me.Handle)
                ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                    If sender Is lblAdd Then lblDesc_DoubleClick(sender, e)
                End If
            End If
        End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles lblDesc4.MouseEnter, lblDesc3.MouseEnter, lblDesc2.MouseEnter, lblDesc5.MouseEnter, lblIn1.MouseEnter, lblAdd.MouseEnter, lblOut1.MouseEnter, lblDesc1.MouseEnter, lblName.MouseEnter
        ' The tooltip owner is the parent form's own parent form.
        Dim myForm As mdiMaps = ParentForm.ParentForm
        myForm.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub

    Private Sub shpOUT_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles shpOUT1.MouseEnter, shpScale1.MouseEnter
        Dim myForm As mdiMaps = ParentForm.ParentForm
        Dim shpT As RectangleShape = sender
        ' The shape's Tag is shown just right of the shape for 1000 ms.
        myForm.tltSupervisor.Show(shpT.Tag, Me, shpT.Left + shpT.Width, shpT.Top, 1000)
    End Sub

    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles shpIN13.MouseEnter, shpIN14.MouseEnter, shpIN15.MouseEnter
        Dim myForm As mdiMaps = ParentForm.ParentForm
        Dim shpT As OvalShape = sender
        myForm.tltSupervisor.Show(shpT.Tag, Me, shpT.Left + shpT.Width, shpT.Top, 1000)
    End Sub

    Private Sub lblOut1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lblOut1.DoubleClick, shpOUT1.DoubleClick, shpScale1.DoubleClick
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
        ' Digits accepted by InputDigit pass through to the box; every other key is marked handled
        ' and never reaches it.
        If InputDigit(Asc(e.KeyChar)) Then
        Else
            If Asc(e.KeyChar) = 27 Then
                txtOut.Visible = False
            ElseIf Asc(e.KeyChar) = 13 Then
                ' Only the upper bound is clamped. The value is split into two bytes: 1000 sends
                ' high 3 and low 232.
                If Int(Val(txtOut.Text)) > 65535 Then txtOut.Text = 65535
                Call SetOut(Val(txtOut.Text) \ 256, Val(txtOut.Text) And 255)
                txtOut.Visible = False
            End If
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Leaving the box drops the typed value without sending anything.
    ''' </summary>
    Private Sub txtOut_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtOut.LostFocus
        txtOut.Visible = False
    End Sub

    Private Sub chkIn_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkIn.CheckedChanged
        Dim frm As frmGroup = ParentForm
        If chkIn.Checked = True Then
            ' Setting Checked back to False raises CheckedChanged again; that call takes the Else
            ' branch, hides the input parts and leaves the other owner's ID in place.
            If Map(DFXXAddress).Inp.ID <> 0 And Map(DFXXAddress).Inp.ID <> ID Then chkIn.Checked = False : Exit Sub
            lblIn1.Visible = True
            shpIN13.Visible = True
            shpIN14.Visible = True
            shpIN15.Visible = True
            ' Descriptions 2 to 5 come back only while the group form is showing labels.
            If frm.LabelVisible = True Then
                lblDesc2.Visible = True
                lblDesc3.Visible = True
                lblDesc4.Visible = True
                lblDesc5.Visible = True
            End If
            shpModule1.Visible = True
            Map(DFXXAddress).Inp.ID = ID
                Else
            lblIn1.Visible = False
            shpIN13.Visible = False
            shpIN14.Visible = False
            shpIN15.Visible = False
            lblDesc2.Visible = False
            lblDesc3.Visible = False
            lblDesc4.Visible = False
            lblDesc5.Visible = False
            shpModule1.Visible = False
            ' When another module type owns the slot, its ID and Fail count are left untouched.
            If Map(DFXXAddress).Inp.ID <> 0 And Map(DFXXAddress).Inp.ID <> ID Then Exit Sub
            Map(DFXXAddress).Inp.ID = 0
        End If
        ' Fail is reset to 0 and the input half redrawn, which paints it green since 0 is below 3.
        Map(DFXXAddress).Inp.Fail = 0
            Call SetDiagnostic(Map(DFXXAddress).Inp.Fail, DFXXAddress)
    End Sub
#End Region

End Class
