' A WinForms user control that draws one addressed module with an input channel (a percentage and
' three status lamps) and an output channel (a percentage and a bar). A host form calls
' ValidAddress to route incoming data, then UpdateStatus and SetDiagnostic to repaint. ShowLabels
' and HideLabels switch between wide and narrow layouts. The user can type a new output value that
' SetOut transmits. The input checkbox claims or releases the shared Map entry for this address.
Imports DXPDriver.clsDriver

Public Class ucDFDI2B
    Private DFXXAddress As Byte = 1
    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(value As Byte)
            ' Changing the address also refreshes the address label and the accessible
            ' description, which is the module name for ID joined to the address by a dash.
            DFXXAddress = value
            Me.lblAdd.Text = Format(DFXXAddress)
            Me.AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format(DFXXAddress)
        End Set
    End Property

    ''' <summary>
    ''' True only when a matches this address and either t is nonzero or the input checkbox is
    ''' ticked. For address 4, ValidAddress(4) with chkIn clear is False, but ValidAddress(4, 1) is
    ''' True.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If a = DFXXAddress Then
                If t = 0 Then
                    If Me.chkIn.Checked = True Then Return True
                Else
                    Return True
                End If
            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property ID() As Byte
        Get
            Return &H53
        End Get
    End Property

    ''' <summary>
    ''' Only index 1, the input checkbox, is handled.
    ''' </summary>
    Public Property Checked(ByVal i As Integer) As Boolean
        Get
            Select Case i
                Case 1 : Return Me.chkIn.Checked
            End Select
        End Get
        Set(value As Boolean)
            Select Case i
                Case 1 : Me.chkIn.Checked = value
            End Select
        End Set
    End Property
    Public Property Position() As Integer
        Get
            Return Me.Left
        End Get
        Set(value As Integer)
            Me.Left = value
        End Set
    End Property
    Public Property Label() As String
        Get
            Return Me.lblName.Text
        End Get
        Set(value As String)
            Me.lblName.Text = value
        End Set
    End Property
    ''' <summary>
    ''' The setter accepts indexes 1 to 5, but the getter reads only index 1.
    ''' </summary>
    Public Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1 : Return Me.lblDesc1.Text
            End Select
        End Get
        Set(value As String)
            Select Case i
                Case 1 : Me.lblDesc1.Text = value
                Case 2 : Me.lblDesc2.Text = value
                Case 3 : Me.lblDesc3.Text = value
                Case 4 : Me.lblDesc4.Text = value
                Case 5 : Me.lblDesc5.Text = value
            End Select
        End Set
    End Property

    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 1
        End Get
    End Property

    ''' <summary>
    ''' Scales every shape in ShapeContainer1 by the same factor.
    ''' </summary>
    Public Sub Shrink(ByVal s As SizeF)
        For Each i As PowerPacks.Shape In Me.ShapeContainer1.Shapes
            i.Scale(s)
        Next
    End Sub
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        ' The output bar and scale offsets from shpModule2 are saved before shpModule2 moves, so
        ' they can be placed back at the same offsets afterwards.
        Dim oldOut, oldScale As Integer
        oldOut = shpOUT1.Left - shpModule2.Left
        oldScale = shpScale1.Left - shpModule2.Left
        ' Each half is 120 times 2^(zoom-1) wide: zoom 1 gives 120 per half and a 240-wide
        ' control, and zoom 2 gives 240 and 480.
        shpModule1.Width = CInt(2 ^ (DFXXZoom - 1) * 120)
        shpModule2.Width = CInt(2 ^ (DFXXZoom - 1) * 120)
        shpModule2.Left = shpModule1.Width
        lblAdd.Width = shpModule1.Width + shpModule2.Width - (2 * lblAdd.Left)
        For Each c As Object In Me.Controls
            If TypeOf c Is Label Then If LeftStr(CType(c, Label).Name, 7) = "lblDesc" Then CType(c, Label).Visible = True
        Next
        ' With no input claimed, the input readouts and their descriptions stay hidden even in the
        ' wide layout.
        If chkIn.Checked = False Then
            lblIn1.Visible = False
            shpIN13.Visible = False : shpIN14.Visible = False : shpIN15.Visible = False
            lblDesc2.Visible = False : lblDesc3.Visible = False : lblDesc4.Visible = False : lblDesc5.Visible = False
        End If
        lblName.Width = shpModule1.Width + shpModule2.Width - (2 * lblName.Left)
        lblOut1.Left = shpModule2.Left + lblAdd.Left
        shpScale1.Left = shpModule2.Left + oldScale
        shpOUT1.Left = shpModule2.Left + oldOut
        shpFrame.Width = CInt(2 ^ (DFXXZoom - 1) * 2 * 120)
        Me.Width = CInt(2 ^ (DFXXZoom - 1) * 2 * 120)
    End Sub
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        Dim oldOut, oldScale As Integer
        oldOut = shpOUT1.Left - shpModule2.Left
        oldScale = shpScale1.Left - shpModule2.Left
        ' The narrow layout uses 40 per half, so zoom 1 gives an 80-wide control.
        shpModule1.Width = CInt(2 ^ (DFXXZoom - 1) * 40)
        shpModule2.Width = CInt(2 ^ (DFXXZoom - 1) * 40)
        shpModule2.Left = shpModule1.Width
        lblAdd.Width = shpModule1.Width + shpModule2.Width - (2 * lblAdd.Left)
        lblName.Width = shpModule1.Width + shpModule2.Width - (2 * lblName.Left)
        For Each c As Object In Me.Controls
            If TypeOf c Is Label Then If LeftStr(CType(c, Label).Name, 7) = "lblDesc" Then CType(c, Label).Visible = False
        Next
        lblOut1.Left = shpModule2.Left + lblAdd.Left
        shpScale1.Left = shpModule2.Left + oldScale
        shpOUT1.Left = shpModule2.Left + oldOut
        shpFrame.Width = CInt(2 ^ (DFXXZoom - 1) * 2 * 40)
        Me.Width = CInt(2 ^ (DFXXZoom - 1) * 2 * 40)
    End Sub

    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        ' The low seven bits carry the percentage, and the top bits are flags. For example, s =
        ' &H8032 shows 50% and turns the address label lime.
        Dim sTemp As Integer = s And &H7F
        If t = 0 Then
            Me.lblIn1.Text = CStr(Format(sTemp)) & "%"
            ' Bits &H1000, &H2000 and &H4000 light the three input lamps red when set and lime
            ' when clear.
            If (s And &H1000) <> 0 Then Me.shpIN13.FillGradientColor = Color.Red Else Me.shpIN13.FillGradientColor = Color.Lime
            If (s And &H2000) <> 0 Then Me.shpIN14.FillGradientColor = Color.Red Else Me.shpIN14.FillGradientColor = Color.Lime
            If (s And &H4000) <> 0 Then Me.shpIN15.FillGradientColor = Color.Red Else Me.shpIN15.FillGradientColor = Color.Lime
        Else
            Me.lblOut1.Text = CStr(Format(sTemp)) & "%"
            ' Values 101 to 127 still show their raw number in the label, but the bar is capped at
            ' full scale.
            If sTemp > 100 Then sTemp = 100
            ' The bar grows upward from the bottom of the scale. With a scale height of 100 and
            ' 50%, the top drops by 50 and the height becomes 50.
            Me.shpOUT1.Top = Me.shpScale1.Top + Me.shpScale1.Height * (100 - sTemp) \ 100
            Me.shpOUT1.Height = (Me.shpScale1.Height * sTemp) \ 100
        End If
        ' Checked in priority order: &H8000 gives lime, then &H4000 red, then &H2000 yellow,
        ' otherwise white.
        If (s And &H8000) <> 0 Then Me.lblAdd.BackColor = Color.Lime Else If (s And &H4000) <> 0 Then Me.lblAdd.BackColor = Color.Red Else If (s And &H2000) <> 0 Then Me.lblAdd.BackColor = Color.Yellow Else Me.lblAdd.BackColor = Color.White
    End Sub
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        If t = 0 Then
            ' A diagnostic value of 3 or more paints the left half red, and lower values paint it
            ' green. A t of 1 targets the right half instead, and any other t changes nothing.
            If d >= &H3 Then Me.shpModule1.BackColor = Color.Red : Me.shpModule1.BorderColor = Color.OrangeRed Else Me.shpModule1.BackColor = Color.Green : Me.shpModule1.BorderColor = Color.ForestGreen
        ElseIf t = 1 Then
            If d >= &H3 Then Me.shpModule2.BackColor = Color.Red : Me.shpModule2.BorderColor = Color.OrangeRed Else Me.shpModule2.BackColor = Color.Green : Me.shpModule2.BorderColor = Color.ForestGreen
        End If
    End Sub
    Public Sub Delete()
        ' Only hides the control; it stays in its parent's control collection.
        Me.Hide()
    End Sub

    Private Sub SetOut(ByVal dh As Byte, ByVal dl As Byte)
        ' Locked holds this control's handle for the whole exchange and is reset to an empty
        ' handle at the end.
        Locked = Me.Handle
        Transmit(&H10, Me.DFXXAddress, dh, dl)
        If DataAvailable = True Then Process()
        ' On acknowledgement, the supervisor poll address is set to &HFF plus this module's
        ' address.
        If Ack(False) = True Then clsSupervisor.PollAddress = &HFF + (DFXXAddress)
        Locked = New IntPtr
    End Sub

    Private Sub lblDesc_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDesc5.DoubleClick, lblDesc4.DoubleClick, lblDesc3.DoubleClick, lblDesc2.DoubleClick, lblDesc1.DoubleClick, lblName.DoubleClick, lblAdd.DoubleClick
        Dim oEdit As TextBox
        Dim oSender As Label
        ' A TextBox on the parent form serves as the shared editor. If it is already open, its
        ' text is first written back to the label it was editing, unless that label's name starts
        ' with lblAdd.
        For Each c As Object In Me.Parent.Controls
            If TypeOf c Is TextBox Then
                oEdit = CType(c, TextBox)
                oSender = CType(sender, Label)
                If oEdit.Visible = True Then
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then frmGroup.lblEdit.Text = oEdit.Text
                End If
                frmGroup.lblEdit = CType(oSender, Label)
                frmGroup.ChangeHandle = Me.Handle
                ' The label's position is relative to this control, so the control's own Top and
                ' Left are added to place the editor in parent coordinates.
                oEdit.Top = Me.Top + oSender.Top
                oEdit.Left = Me.Left + oSender.Left
                oEdit.Size = oSender.Size
                oEdit.Text = oSender.Text
                oEdit.Font = oSender.Font
                oEdit.SelectAll()
                oEdit.Visible = True
                oEdit.Focus()
            End If
        Next
    End Sub
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd.MouseDown, shpModule2.MouseDown, shpModule1.MouseDown
        Dim _Parent As frmGroup
        _Parent = CType(Me.ParentForm, frmGroup)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Ctrl is tested first, so Ctrl+Alt+click copies rather than deletes. Shift+click
            ' opens the editor only when made on the address label.
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                _Parent.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                _Parent.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                If sender Is Me.lblAdd Then lblDesc_DoubleClick(sender, e)
            End If
        End If
    End Sub
    Private Sub lblDesc_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDesc5.MouseEnter, lblDesc4.MouseEnter, lblDesc3.MouseEnter, lblDesc2.MouseEnter, lblDesc1.MouseEnter, lblName.MouseEnter, lblIn1.MouseEnter, lblOut1.MouseEnter, lblAdd.MouseEnter
        Dim _Parent As mdiMaps
        ' The tooltip component lives on the form two levels up.
        _Parent = CType(Me.ParentForm.ParentForm, mdiMaps)
        _Parent.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub
    Private Sub shpOUT_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpOUT1.MouseEnter, shpScale1.MouseEnter
        Dim _Parent As mdiMaps
        _Parent = CType(Me.ParentForm.ParentForm, mdiMaps)
        With CType(sender, PowerPacks.RectangleShape)
            ' Shows the shape's Tag for one second, just right of the shape.
            _Parent.tltSupervisor.Show(CStr(.Tag), Me, .Left + .Width, .Top, 1000)
        End With
    End Sub
    Private Sub shpIN_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpIN13.MouseEnter, shpIN14.MouseEnter, shpIN15.MouseEnter
        Dim _Parent As mdiMaps
        _Parent = CType(Me.ParentForm.ParentForm, mdiMaps)
        With CType(sender, PowerPacks.OvalShape)
            _Parent.tltSupervisor.Show(CStr(.Tag), Me, .Left + .Width, .Top, 1000)
        End With
    End Sub

    Private Sub lblOut1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOut1.DoubleClick, shpOUT1.DoubleClick, shpScale1.DoubleClick
        ' txtOut is a child of this control, so lblOut1's coordinates are used unchanged.
        txtOut.Top = Me.lblOut1.Top
        txtOut.Left = Me.lblOut1.Left
        txtOut.Size = Me.lblOut1.Size
        txtOut.Text = Me.lblOut1.Text
        txtOut.Font = Me.lblOut1.Font
        txtOut.SelectAll()
        txtOut.Visible = True
        txtOut.Focus()
    End Sub
    Private Sub txtOut_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOut.KeyPress
        ' Digits pass through. Esc cancels, Enter sends, and every other key is swallowed by
        ' e.Handled.
        If InputDigit(Asc(e.KeyChar)) = True Then
            'Carry-on
        Else
            If Asc(e.KeyChar) = 27 Then
                txtOut.Visible = False
            ElseIf Asc(e.KeyChar) = 13 Then
                ' Values above 65535 are clamped, then split into high and low bytes: 1000 becomes
                ' dh 3 and dl 232.
                If Int(Val(txtOut.Text)) > 65535 Then txtOut.Text = 65535
                SetOut(CByte(CInt(Val(txtOut.Text)) \ &H100), CByte(CInt(Val(txtOut.Text)) And &HFF))
                txtOut.Visible = False
            End If
            e.Handled = True
        End If
    End Sub
    Private Sub txtOut_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOut.LostFocus
        ' Losing focus closes the editor without sending anything.
        txtOut.Visible = False
    End Sub
    Private Sub chkIn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIn.CheckedChanged
        Dim _Parent As frmGroup
        _Parent = CType(Me.ParentForm, frmGroup)
        If Me.chkIn.Checked = True Then
            ' If another module type already owns this address's input slot, the box is unticked
            ' again. That re-enters this handler in the unticked branch, which exits at once
            ' because the slot's ID differs from this one.
            If (Map(DFXXAddress).Inp.ID <> 0) And (Map(DFXXAddress).Inp.ID <> ID) Then
                chkIn.Checked = False
                Exit Sub
            End If
            Me.lblIn1.Visible = True
            Me.shpIN13.Visible = True : Me.shpIN14.Visible = True : Me.shpIN15.Visible = True
            If _Parent.LabelVisible = True Then
                Me.lblDesc2.Visible = True
                Me.lblDesc3.Visible = True : Me.lblDesc4.Visible = True : Me.lblDesc5.Visible = True
            End If
            Me.shpModule1.Visible = True
            Map(DFXXAddress).Inp.ID = Me.ID
        Else
            ' Only the owner releases the slot, and the early exit also skips the failure reset
            ' below.
            If Map(DFXXAddress).Inp.ID <> Me.ID Then Exit Sub
            Me.lblIn1.Visible = False
            Me.shpIN13.Visible = False : Me.shpIN14.Visible = False : Me.shpIN15.Visible = False
            Me.lblDesc2.Visible = False : Me.lblDesc3.Visible = False
            Me.lblDesc4.Visible = False : Me.lblDesc5.Visible = False
            shpModule1.Visible = False
            Map(DFXXAddress).Inp.ID = 0
        End If
        ' Claiming or releasing clears the failure count and repaints the left half green through
        ' SetDiagnostic.
        Map(DFXXAddress).Inp.Fail = 0
        SetDiagnostic(Map(DFXXAddress).Inp.Fail, DFXXAddress, 0)
    End Sub

End Class
