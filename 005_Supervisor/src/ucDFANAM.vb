' Draws one module tile for a bus address. The tile has address, name and description labels, an
' input readout, two output indicators, and input and output halves that turn red or green from
' diagnostics. Checking the output box claims the Out slot of the shared Map entry for this
' address. The claim fails if a module of another ID already holds the slot. Clicking an output
' indicator sends a command through clsDriver while this tile holds the driver lock.
' Double-clicking a label lays the parent form's TextBox over it for in-place editing.
Imports DXPDriver

Public Class ucDFANAM

#Region "Private Variables/Declarations"
    ''' <summary>
    ''' Defaults to 1. Every Map lookup and every transmit from this tile uses this address.
    ''' </summary>
    Private DFXXAddress As Byte = 1
#End Region

#Region "Public Properties"
    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            DFXXAddress = Value
            ' ID reads Map at the new address, so the description becomes the module name, a dash
            ' and the address, e.g. address 12 gives "name-12".
            lblAdd.Text = Format(DFXXAddress, "") : Me.AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format(DFXXAddress, "")
        End Set
    End Property
    ''' <summary>
    ''' t is ignored; true only when a equals this tile's address.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If a = DFXXAddress Then Return True Else Return False
        End Get
    End Property
    Public ReadOnly Property ID() As Byte
        Get
            ' Only an input ID of 245 passes through; any other value, including 0, reports 229.
            If Map(DFXXAddress).Inp.ID = 245 Then Return 245 Else Return 229
        End Get
    End Property
    Public Property Checked(ByVal i As Integer) As Boolean
        Get
            ' Only index 1 is mapped; other indices read as False and writes to them do nothing.
            Select Case i
                Case 1 : Return chkOut.Checked
                Case Else
            End Select
        End Get
        Set(ByVal Value As Boolean)
            Select Case i
                Case 1 : chkOut.Checked = Value
                Case Else
            End Select
        End Set
    End Property
    Public Property CheckedVisible(ByVal i As Integer) As Boolean
        Get
            Select Case i
                Case 1 : Return chkOut.Visible
                Case Else
            End Select
        End Get
        Set(ByVal Value As Boolean)
            Select Case i
                Case 1 : chkOut.Visible = Value
                Case Else
            End Select
        End Set
    End Property
    Public Property Position() As Integer
        Get
            Return Me.Left
        End Get
        Set(ByVal Value As Integer)
            Me.Left = Value
        End Set
    End Property
    Public Property Label() As String
        Get
            Return lblName.Text
        End Get
        Set(ByVal Value As String)
            lblName.Text = Value
        End Set
    End Property
    Public Property Description(ByVal i As Integer) As String
        Get
            ' Indices outside 1 to 3 read as Nothing and writes to them are dropped.
            Select Case i
                Case 1 : Return lblDesc1.Text
                Case 2 : Return lblDesc2.Text
                Case 3 : Return lblDesc3.Text
                Case Else
            End Select
        End Get
        Set(ByVal Value As String)
            Select Case i
                Case 1 : lblDesc1.Text = Value
                Case 2 : lblDesc2.Text = Value
                Case 3 : lblDesc3.Text = Value
                Case Else
            End Select
        End Set
    End Property
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 3
        End Get
    End Property
#End Region

#Region "Public Methods"
    Public Sub Shrink(ByVal s As SizeF)
        For Each Shape As PowerPacks.Shape In ShapeContainer1.Shapes
            Shape.Scale(s)
        Next
    End Sub
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        ' Wide width is 120 times 2^(zoom-1): zoom 1 gives 120, zoom 2 gives 240, zoom 3 gives
        ' 480.
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 120
        ' Keeps the same margin on both sides of each label inside the module shape.
        lblAdd.Width = shpModule1.Width - 2 * lblAdd.Left
        lblName.Width = shpModule1.Width - 2 * lblName.Left
        For Each a As Object In Me.Controls
            If TypeOf a Is Label Then
                ' Matched by name prefix, so every label whose name starts with lblDesc is shown.
                If LeftStr(CType(a, Label).Name, 7) = "lblDesc" Then CType(a, Label).Visible = True
            End If
        Next
        Me.Width = 2 ^ (DFXXZoom - 1) * 120
        ' Re-runs the checkbox handler so lblDesc2, lblDesc3 and the output shapes hide again when
        ' the output is off. It also re-applies the Map claim and clears Out.Fail.
        chkOut_CheckedChanged(chkOut, Nothing)
    End Sub
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        ' Narrow width is 40 times 2^(zoom-1): zoom 1 gives 40, zoom 2 gives 80.
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 40
        lblAdd.Width = shpModule1.Width - 2 * lblAdd.Left
        lblName.Width = shpModule1.Width - 2 * lblName.Left
        For Each a As Object In Me.Controls
            If TypeOf a Is Label Then
                If LeftStr(CType(a, Label).Name, 7) = "lblDesc" Then CType(a, Label).Visible = False
            End If
        Next
        Me.Width = 2 ^ (DFXXZoom - 1) * 40
    End Sub
    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        Dim Text As String
        If t = 0 Then 'IN1 or IN1-2 or IN1r,IN2r
            ' The 6-character cut never trims a UInt16, whose largest value 65535 has five digits.
            Text = LeftStr(Format(s, "0"), 6) : lblIn1.Text = Text
        Else 'OUTputs
            ' Bit 0 drives OUT1 and bit 1 drives OUT2; a set bit shows red, a clear bit lime, e.g.
            ' s=2 gives OUT1 lime and OUT2 red.
            If s And &B00000001 Then shpOUT1.FillGradientColor = Color.Red Else shpOUT1.FillGradientColor = Color.Lime
            If s And &B00000010 Then shpOUT2.FillGradientColor = Color.Red Else shpOUT2.FillGradientColor = Color.Lime
        End If
    End Sub
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        If t = 0 Then
            ' A code of 3 or more turns the half red, 0 to 2 green. t=0 colours the input half,
            ' any other t the output half.
            If d >= 3 Then shpModule1.BackColor = Color.Red Else shpModule1.BackColor = Color.Green
        Else
            If d >= 3 Then shpModule2.BackColor = Color.Red Else shpModule2.BackColor = Color.Green
        End If
    End Sub
    Public Sub Delete()
        ' Only hides the tile; it stays in the parent's Controls.
        Me.Hide()
    End Sub
#End Region

#Region "Form Handlers"
    Private Sub SetOut(ByVal c As Byte, ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte)
        ' Saves the current lock holder so it can be restored after the exchange.
        Dim p As IntPtr = clsDriver.Locked
        ' The driver is held for this tile during the exchange. Afterwards the lock goes back to
        ' p, the holder saved before.
        clsDriver.Locked = Me.Handle
        clsDriver.Transmit(c, a, dh, dl)
        ' A reply is handled only if it is already waiting right after Transmit.
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            ' &HFFS is 255, so address 5 sets the poll address to 260.
            If clsDriver.Ack Then clsSupervisor.PollAddress = &HFFS + a 'Correct poll address on response (probably an In 1+2)
        End If
        clsDriver.Locked = p
    End Sub
    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc1.DoubleClick, lblDesc2.DoubleClick, lblDesc3.DoubleClick, lblName.DoubleClick, lblAdd.DoubleClick
        ' Every TextBox on the parent is moved over the clicked label.
        For Each c As Object In Me.Parent.Controls
            If TypeOf c Is TextBox Then
                Dim tb As TextBox = c
                Dim lbl As Label = sender
                ' If the box is already open, its text is first written back to the previously
                ' edited label, unless that label's name starts with lblAdd.
                If tb.Visible Then If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then frmGroup.lblEdit.Text = tb.Text
                ' Tells the parent form which label and which tile the pending edit belongs to.
                frmGroup.lblEdit = lbl
                frmGroup.ChangeHandle = Me.Handle
                ' Label coordinates are relative to the tile, so the tile's offset is added to
                ' place the box in parent coordinates.
                tb.Top = Me.Top + lbl.Top
                tb.Left = Me.Left + lbl.Left
                tb.Size = lbl.Size
                tb.Text = lbl.Text
                tb.Font = lbl.Font
                tb.SelectAll()
                tb.Visible = True
                tb.Focus()
            End If
        Next
    End Sub
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpModule1.MouseDown, lblAdd.MouseDown, shpModule2.MouseDown
        Dim p As frmGroup = Me.ParentForm
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Ctrl is tested before Alt and Shift, so Ctrl+Shift copies rather than edits.
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then 'Copy Address
                p.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then 'Delete Hand
                p.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then 'Edit Address
                ' Shift-click opens the editor only on the address label, not on the module
                ' shapes.
                If sender Is lblAdd Then lblDesc_DoubleClick(sender, e)
            End If
        End If
    End Sub
    Private Sub shpOut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpOUT2.MouseEnter, shpOUT1.MouseEnter
        Dim p As mdiMaps = Me.ParentForm.ParentForm
        Dim shp As PowerPacks.RectangleShape = sender
        ' Shows the shape's Tag for 1000 ms just right of the shape.
        p.tltSupervisor.Show(shp.Tag, Me, shp.Left + shp.Width, shp.Top, 1000)
    End Sub
    Private Sub shpOUT_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpOUT1.MouseDown, shpOUT2.MouseDown
        Dim x As Boolean = False
        ' The shape's AccessibleDescription holds its 1-based output number: "1" gives mask 1 and
        ' "2" gives mask 2.
        Dim i As Byte = Val(CType(sender, PowerPacks.Shape).AccessibleDescription) - 1
        If e.Button = Windows.Forms.MouseButtons.Left Then 'Clear Bit
            ' Command &H12 with the mask in dh and the value in dl. A left click sends mask, mask
            ' and a right click sends mask, 0.
            SetOut(&H12, DFXXAddress, 2 ^ i, 2 ^ i)
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then 'Set Bit
            SetOut(&H12, DFXXAddress, 2 ^ i, 0)
        End If
    End Sub
    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc1.MouseEnter, lblDesc2.MouseEnter, lblDesc3.MouseEnter, lblName.MouseEnter, lblAdd.MouseEnter
        Dim p As mdiMaps = Me.ParentForm.ParentForm
        ' The tooltip uses the label's text at hover time, so it follows edits.
        p.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub
    Private Sub chkOut_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOut.CheckedChanged
        Dim p As frmGroup = Me.ParentForm
        If chkOut.Checked Then
            ' If another ID already owns the Out slot, unchecking re-fires this handler. That
            ' second run hides the output parts and leaves the Map untouched because the IDs
            ' differ.
            If Map(DFXXAddress).Out.ID <> 0 And Map(DFXXAddress).Out.ID <> Me.ID Then
                chkOut.Checked = False
                Exit Sub
            End If
            shpOUT1.Visible = True : shpOUT2.Visible = True
            ' Both descriptions are shown only while the parent displays labels.
            If p.LabelVisible Then lblDesc2.Visible = True : lblDesc3.Visible = True
            shpModule2.Visible = True
            Map(DFXXAddress).Out.ID = Me.ID
        Else
            shpOUT1.Visible = False : shpOUT2.Visible = False
            lblDesc2.Visible = False : lblDesc3.Visible = False
            shpModule2.Visible = False
            ' The slot is released only if this tile's ID holds it.
            If Map(DFXXAddress).Out.ID <> Me.ID Then Exit Sub
            Map(DFXXAddress).Out.ID = 0
        End If
        ' Resets the fail count; 0 is below 3, so the output half repaints green.
        Map(DFXXAddress).Out.Fail = 0 : SetDiagnostic(Map(DFXXAddress).Out.Fail, DFXXAddress, 1)
    End Sub
#End Region

End Class
