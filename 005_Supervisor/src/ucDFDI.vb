''' <summary>
''' A user control that draws one module on a group map: an address label, an input half with a
''' percentage and three status lamps, and an output half with a percentage and a bar inside a
''' scale. The host feeds status words to UpdateStatus and diagnostic bytes to SetDiagnostic, and
''' lays the drawing out with ShowLabels or HideLabels for a zoom level. The input half exists only
''' while chkIn is checked, and checking it claims the address's input slot in Map for this
''' control's ID. Typing a value into the output box and pressing Enter sends it to this address
''' through the shared DXPDriver.clsDriver.
''' </summary>
Public Class ucDFDI
    ''' <summary>
    ''' Address starts at 1 until set; the setter also refreshes lblAdd and the accessible
    ''' description, so assign through Address rather than this field.
    ''' </summary>
    Dim DFXXAddress As Byte = &H1
    Public Property Address() As Byte
        Get
            Address = DFXXAddress
        End Get
        Set(ByVal bytNewAdd As Byte)
            DFXXAddress = bytNewAdd
            lblAdd.Text = Format(DFXXAddress)
            Me.AccessibleDescription = GetModuleNameFromID(Me.ID) & "-" & Format(DFXXAddress)
        End Set
    End Property
    ''' <summary>
    ''' Default indexed property, true only when a matches the address and either t is nonzero or,
    ''' for t = 0, the input half is checked. Example with address 5 and chkIn unchecked: (5, 0) is
    ''' False, (5, 1) is True, (4, 1) is False.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If a = DFXXAddress Then
                If t = 0 Then 'solo entrada
                    If chkIn.Checked Then Return True
                Else
                    Return True
                End If
            End If
            Return False
        End Get
    End Property
    ReadOnly Property ID() As Byte
        Get
            ' Fixed value written into Map(address).Inp.ID when this control claims the input
            ' slot, and compared against it to detect another owner.
            Return 51
        End Get
    End Property
    ''' <summary>
    ''' Only index 1 exists and maps to chkIn; any other index reads False and writes nothing.
    ''' </summary>
    Public Property Checked(ByVal i As Integer) As Boolean
        Get
            Select Case i
                Case 1 : Checked = chkIn.Checked
            End Select
        End Get
        Set(ByVal value As Boolean)
            Select Case i
                Case 1 : chkIn.Checked = value
            End Select
        End Set
    End Property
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
    ''' Reads only index 1, but writes indexes 1 to 5; other indexes are ignored on write.
    ''' </summary>
    Public Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1 : Return lblDesc1.Text
            End Select
        End Get
        Set(ByVal value As String)
            Select Case i
                Case 1 : lblDesc1.Text = value
                Case 2 : lblDesc2.Text = value
                Case 3 : lblDesc3.Text = value
                Case 4 : lblDesc4.Text = value
                Case 5 : lblDesc5.Text = value
            End Select
        End Set
    End Property
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 1
        End Get
    End Property
    ''' <summary>
    ''' Scales only the PowerPacks shapes in ShapeContainer1; labels and text boxes keep their size.
    ''' </summary>
    Public Sub Shrink(ByVal s As SizeF)
        For Each shp As Microsoft.VisualBasic.PowerPacks.Shape In ShapeContainer1.Shapes
            shp.Scale(s)
        Next
    End Sub
    ''' <summary>
    ''' The offsets of the output bar and scale from the right half are taken before shpModule2
    ''' moves, so both keep their place inside the right half after resizing.
    ''' </summary>
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        Dim iAdd, iOut1 As Integer
        iAdd = shpOUT1.Left - shpModule2.Left
        iOut1 = shpScale1.Left - shpModule2.Left
        ' Each half is 120 times 2^(zoom-1) wide: zoom 1 gives halves of 120 and a control 240
        ' wide, zoom 2 gives 240 and 480.
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule2.Left = shpModule1.Width
        lblAdd.Width = shpModule1.Width + shpModule2.Width - 2 * lblAdd.Left
        ' Every lblDesc label is shown first, then the input-side ones are hidden again below when
        ' the input half is unchecked, leaving only lblDesc1.
        For Each ctrl In Me.Controls
            If TypeOf ctrl Is Label Then
                If LeftStr(CType(ctrl, Label).Name, 7) = "lblDesc" Then CType(ctrl, Label).Visible = True
            End If
        Next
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
        ' lblOut1 sits at the same inset inside the right half as lblAdd has inside the whole
        ' control.
        lblOut1.Left = shpModule2.Left + lblAdd.Left
        shpScale1.Left = shpModule2.Left + iOut1
        shpOUT1.Left = shpModule2.Left + iAdd
        shpFrame.Width = (2 ^ (DFXXZoom - 1)) * 2 * 120
        Me.Width = (2 ^ (DFXXZoom - 1)) * 2 * 120
    End Sub
    ''' <summary>
    ''' Same layout as ShowLabels with a base of 40 instead of 120: zoom 1 gives halves of 40 and a
    ''' control 80 wide; all description labels are hidden whatever chkIn says.
    ''' </summary>
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        Dim iAdd, iOut1 As Integer
        iAdd = shpOUT1.Left - shpModule2.Left
        iOut1 = shpScale1.Left - shpModule2.Left
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule2.Left = shpModule1.Width
        lblAdd.Width = shpModule1.Width + shpModule2.Width - 2 * lblAdd.Left
        lblName.Width = shpModule1.Width + shpModule2.Width - 2 * lblName.Left
        For Each ctrl In Me.Controls
            If TypeOf ctrl Is Label Then
                If LeftStr(CType(ctrl, Label).Name, 7) = "lblDesc" Then CType(ctrl, Label).Visible = False
            End If
        Next
        lblOut1.Left = shpModule2.Left + lblAdd.Left
        shpScale1.Left = shpModule2.Left + iOut1
        shpOUT1.Left = shpModule2.Left + iAdd
        shpFrame.Width = (2 ^ (DFXXZoom - 1)) * 2 * 40
        Me.Width = (2 ^ (DFXXZoom - 1)) * 2 * 40
    End Sub
    ''' <summary>
    ''' The low 7 bits carry a value from 0 to 127; t = 0 updates the input half, any other t the
    ''' output half. Example s = &amp;H6032: value &amp;H32 = 50, bits &amp;H2000 and &amp;H4000 are
    ''' set, so shpIN14 and shpIN15 turn red, shpIN13 lime, and lblAdd red.
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)
        Dim iVal As Integer
        iVal = s And &H7F
        If t = 0 Then 'solo entrada
            lblIn1.Text = Format(iVal) & "%"
            If Not (s And &H1000) = 0 Then
                shpIN13.FillGradientColor = Color.Red
            Else
                shpIN13.FillGradientColor = Color.Lime
            End If
            If Not (s And &H2000) = 0 Then
                shpIN14.FillGradientColor = Color.Red
            Else
                shpIN14.FillGradientColor = Color.Lime
            End If
            If Not (s And &H4000) = 0 Then
                shpIN15.FillGradientColor = Color.Red
            Else
                shpIN15.FillGradientColor = Color.Lime
            End If
        Else
            lblOut1.Text = Format(iVal) & "%"
            ' Only the bar is clamped to 100; the label above shows the raw value up to 127.
            If iVal > 100 Then iVal = 100
            ' The bar grows up from the bottom of the scale: with a scale 100 high and value 30,
            ' the top is 70 below the scale top and the height is 30, using integer division.
            shpOUT1.Top = shpScale1.Top + shpScale1.Height * (100 - iVal) \ 100
            shpOUT1.Height = shpScale1.Height * iVal \ 100
        End If
        ' Bits are tested in priority order, so &H8000 wins over &H4000, which wins over &H2000.
        If Not (s And &H8000) = 0 Then
            lblAdd.BackColor = Color.Lime
        ElseIf Not (s And &H4000) = 0 Then
            lblAdd.BackColor = Color.Red
        ElseIf Not (s And &H2000) = 0 Then
            lblAdd.BackColor = Color.Yellow
        Else
            lblAdd.BackColor = Color.White
        End If
    End Sub
    ''' <summary>
    ''' A diagnostic of 3 or more paints a half red, anything lower green; t = 0 selects the left
    ''' half, t = 1 the right, and any other t changes nothing.
    ''' </summary>
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        If t = 0 Then
            If d >= &H3 Then
                shpModule1.BackColor = Color.Red
                shpModule1.BorderColor = Color.OrangeRed
            Else
                shpModule1.BackColor = Color.Green
                shpModule1.BorderColor = Color.ForestGreen
            End If
        ElseIf t = 1 Then
            If d >= &H3 Then
                shpModule2.BackColor = Color.Red
                shpModule2.BorderColor = Color.OrangeRed
            Else
                shpModule2.BackColor = Color.Green
                shpModule2.BorderColor = Color.ForestGreen
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only hides the control; it stays in the parent's Controls.
    ''' </summary>
    Public Sub Delete()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Command byte passed to Transmit ahead of the address and the two data bytes.
    ''' </summary>
    Private Const CMD_SET_OUTPUT As Byte = &H10 'set output
    ''' <summary>
    ''' Sends the high and low byte to this address; when a reply is already available and
    ''' acknowledged, clsSupervisor.PollAddress becomes &amp;H100 plus the address, e.g. &amp;H105
    ''' for address 5.
    ''' </summary>
    Private Sub SetOut(ByVal dh As Byte, ByVal dl As Byte)
        Dim lastHandle As IntPtr = DXPDriver.clsDriver.Locked
        ' Locked holds this handle only while the transmit is in progress. lastHandle restores
        ' the holder saved before.
        DXPDriver.clsDriver.Locked = Me.Handle
        DXPDriver.clsDriver.Transmit(CMD_SET_OUTPUT, DFXXAddress, dh, dl)
        ' The reply is read only if it is already waiting after Transmit returns.
        If DXPDriver.clsDriver.DataAvailable Then
            DXPDriver.clsDriver.Process()
            If DXPDriver.clsDriver.Ack = True Then clsSupervisor.PollAddress = &H100 + DFXXAddress
        End If
        DXPDriver.clsDriver.Locked = lastHandle
    End Sub

    ''' <summary>
    ''' Moves the parent's text box over the clicked label to edit it in place. If a box is still
    ''' visible from an earlier edit, its text is first written back to the previously edited label,
    ''' except when that label is an lblAdd one. Top and Left add this control's position because
    ''' the box lives in the parent.
    ''' </summary>
    Private Sub lblDesc_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDesc2.DoubleClick, lblDesc1.DoubleClick, lblName.DoubleClick, lblAdd.DoubleClick, lblDesc3.DoubleClick, lblDesc4.DoubleClick, lblDesc5.DoubleClick
        Dim lblDesc As Label, txtDesc As TextBox
        For Each ctrl In Me.Parent.Controls
            If TypeOf ctrl Is TextBox Then
                txtDesc = CType(ctrl, TextBox)
                lblDesc = CType(sender, Label)
                If txtDesc.Visible Then
                    If Not LeftStr(frmGroup.lblEdit.Name, 6) = "lblAdd" Then
                        frmGroup.lblEdit.Text = txtDesc.Text
                    End If
                End If
                frmGroup.lblEdit = lblDesc
                frmGroup.ChangeHandle = Me.Handle
                txtDesc.Top = (Me.Top + lblDesc.Top)
                txtDesc.Left = (Me.Left + lblDesc.Left)
                txtDesc.Size = lblDesc.Size
                txtDesc.Text = lblDesc.Text
                txtDesc.Font = lblDesc.Font
                txtDesc.SelectAll()
                txtDesc.Visible = True
                txtDesc.Focus()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Ctrl is tested before Alt and Shift, so a left click with Ctrl and Alt copies rather than
    ''' deletes; Shift starts an edit only when the click is on lblAdd.
    ''' </summary>
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpModule2.MouseDown, lblAdd.MouseDown, shpModule1.MouseDown
        Dim parentGroup As frmGroup = Me.ParentForm
        If e.Button = MouseButtons.Left Then
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                parentGroup.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                parentGroup.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                If sender Is lblAdd Then Call lblDesc_DoubleClick(sender, e)
            End If
        End If
    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblName.MouseEnter, lblDesc1.MouseEnter, lblDesc2.MouseEnter, lblIn1.MouseEnter, lblOut1.MouseEnter, lblDesc5.MouseEnter, lblDesc4.MouseEnter, lblDesc3.MouseEnter, lblAdd.MouseEnter
        ' The form two levels up is taken to be an mdiMaps; the tooltip shows the label's own
        ' text, which helps when it is cut off.
        Dim m As mdiMaps = Me.ParentForm.ParentForm
        m.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub

    Private Sub shpOUT_MouseEnter(ByVal sender As Object, ByVal e1 As System.EventArgs) Handles shpOUT1.MouseEnter, shpScale1.MouseEnter
        Dim m As mdiMaps = Me.ParentForm.ParentForm, s As Microsoft.VisualBasic.PowerPacks.RectangleShape
        s = CType(sender, Microsoft.VisualBasic.PowerPacks.RectangleShape)
        ' The shape's Tag is shown as the tip, just right of the shape, for 1000 ms.
        m.tltSupervisor.Show(CType(s.Tag, String), Me, s.Left + s.Width, s.Top, 1000)
    End Sub

    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e1 As System.EventArgs) Handles shpIN13.MouseEnter, shpIN14.MouseEnter, shpIN15.MouseEnter
        Dim m As mdiMaps = Me.ParentForm.ParentForm, s As Microsoft.VisualBasic.PowerPacks.OvalShape
        s = CType(sender, Microsoft.VisualBasic.PowerPacks.OvalShape)
        m.tltSupervisor.Show(CType(s.Tag, String), Me, s.Left + s.Width, s.Top, 1000)
    End Sub

    ''' <summary>
    ''' The edit box here is this control's own txtOut, prefilled with the label text including its
    ''' "%".
    ''' </summary>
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
        ' Keys accepted by InputDigit pass through to the box; every other key is swallowed after
        ' Escape or Enter is handled.
        If InputDigit(Asc(e.KeyChar)) Then

        Else
            If Asc(e.KeyChar) = Keys.Escape Then
                txtOut.Visible = False
            ElseIf Asc(e.KeyChar) = Keys.Enter Then
                ' Val reads only the leading digits, so "50%" gives 50; values over &HFFFF are
                ' clamped. Example 1000 is sent as high byte 3 and low byte &HE8.
                If Int(Val(txtOut.Text)) > &HFFFF Then
                    txtOut.Text = &HFFFF
                End If
                SetOut(CInt(Val(txtOut.Text)) \ &H100, CInt(Val(txtOut.Text)) And &HFF)
                txtOut.Visible = False
            End If
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Leaving the box discards the typed value without sending it.
    ''' </summary>
    Private Sub txtOut_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOut.LostFocus
        txtOut.Visible = False
    End Sub

    ''' <summary>
    ''' Checking claims the input slot only if it is free (0) or already holds this ID. If another
    ''' ID holds it, setting Checked to False re-enters this handler, which hides the input half and
    ''' exits without clearing that owner's claim.
    ''' </summary>
    Private Sub chkIn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIn.CheckedChanged
        Dim parentGroup As frmGroup = Me.ParentForm
        If chkIn.Checked Then
            If Map(DFXXAddress).Inp.ID <> 0 And Map(DFXXAddress).Inp.ID <> ID Then
                chkIn.Checked = False
                Exit Sub
            Else
                lblIn1.Visible = True
                shpIN13.Visible = True
                shpIN14.Visible = True
                shpIN15.Visible = True
                ' Description labels return only when the parent group currently shows labels.
                If parentGroup.LabelVisible = True Then
                    lblDesc2.Visible = True
                    lblDesc3.Visible = True
                    lblDesc4.Visible = True
                    lblDesc5.Visible = True
                End If
                shpModule1.Visible = True
                Map(DFXXAddress).Inp.ID = ID
            End If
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
            ' Unchecking releases the slot only when it is free or held by this ID.
            If Map(DFXXAddress).Inp.ID <> 0 And Map(DFXXAddress).Inp.ID <> ID Then Exit Sub
            Map(DFXXAddress).Inp.ID = 0
        End If
        ' Both paths that reach here clear the failure count, so the left half is redrawn green.
        Map(DFXXAddress).Inp.Fail = 0
        SetDiagnostic(Map(DFXXAddress).Inp.Fail, DFXXAddress, 0)
    End Sub
End Class
