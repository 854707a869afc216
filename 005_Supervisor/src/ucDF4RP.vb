' Draws one bus module with four outputs on a supervisor map, and lets the user edit its labels
' and switch its outputs. The module address in DFXXAddress is shared by several parts: the
' address label, the accessible description, the ValidAddress match and every command sent through
' clsDriver. UpdateStatus and SetDiagnostic recolor the shapes from status values passed in. Mouse
' handlers hand copy and delete to the owning frmGroup, move a TextBox from the parent over a
' label for editing, or send an output command with SetOut.
Imports Microsoft.VisualBasic.PowerPacks
Imports DXPDriver

Public Class ucDF4RP
    ''' <summary>
    ''' Starts at 1 until the Address setter runs. SetOut sends this value as the target of each
    ''' command.
    ''' </summary>
    Private DFXXAddress As Byte = 1

    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            DFXXAddress = Value
            lblAdd.Text = Format(DFXXAddress)
            ' Joins the module name for ID &H52 with the address, so address 7 gives the name
            ' followed by "-7".
            Me.AccessibleDescription = GetModuleNameFromID(Me.ID) + "-" + Format(DFXXAddress)
        End Set
    End Property

    ''' <summary>
    ''' Returns True only when a equals the address and t is 1. A matching address with the default
    ''' t of 0 still gives False.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If a = DFXXAddress Then
                If t = 1 Then Return True
            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property ID() As Byte
        Get
            Return &H52
        End Get
    End Property

    Public Property Position() As Integer
        Get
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
    ''' Valid indexes are 1 to 4. Any other index makes the getter return Nothing and makes the
    ''' setter do nothing.
    ''' </summary>
    Public Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1 : Description = lblDesc1.Text
                Case 2 : Description = lblDesc2.Text
                Case 3 : Description = lblDesc3.Text
                Case 4 : Description = lblDesc4.Text
            End Select
        End Get
        Set(ByVal value As String)
            Select Case i
                Case 1 : lblDesc1.Text = value
                Case 2 : lblDesc2.Text = value
                Case 3 : lblDesc3.Text = value
                Case 4 : lblDesc4.Text = value
            End Select
        End Set
    End Property

    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 4
        End Get
    End Property

    Public Sub Shrink(ByVal s As SizeF)
        For Each shp As Shape In ShapeContainer1.Shapes
            shp.Scale(s)
        Next
    End Sub

    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        ' The width doubles with each zoom step: zoom 1 gives 120 and zoom 3 gives 480. The power
        ' is a Double that is converted back to Integer.
        shpModule.Width = (2 ^ (DFXXZoom - 1)) * 120
        ' Subtracting twice the left offset leaves the same margin on both sides of the label.
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left
        Me.Width = (2 ^ (DFXXZoom - 1)) * 120
    End Sub

    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        ' This narrower layout uses 40 per step, so zoom 2 gives 80.
        shpModule.Width = (2 ^ (DFXXZoom - 1)) * 40
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left
        Me.Width = (2 ^ (DFXXZoom - 1)) * 40
    End Sub

    ''' <summary>
    ''' Bits 0 to 3 of s color outputs 1 to 4, red when set and lime when clear. Bit 15 colors the
    ''' address label. For example, s = &amp;H8005 turns outputs 1 and 3 red and the address label
    ''' lime.
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)
        If (s And 1) <> 0 Then shpOUT1.FillGradientColor = Color.Red Else shpOUT1.FillGradientColor = Color.Lime
        If (s And 2) <> 0 Then shpOUT2.FillGradientColor = Color.Red Else shpOUT2.FillGradientColor = Color.Lime
        If (s And 4) <> 0 Then shpOUT3.FillGradientColor = Color.Red Else shpOUT3.FillGradientColor = Color.Lime
        If (s And 8) <> 0 Then shpOUT4.FillGradientColor = Color.Red Else shpOUT4.FillGradientColor = Color.Lime
        If (s And &H8000) <> 0 Then lblAdd.BackColor = Color.Lime Else lblAdd.BackColor = Color.White
    End Sub

    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        ' A diagnostic value of 3 or more turns the module body red.
        If d >= 3 Then shpModule.BackColor = Color.Red Else shpModule.BackColor = Color.Green
    End Sub

    Public Sub Delete()
        ' The control is hidden, not removed from its parent.
        Hide()
    End Sub

    Private Sub SetOut(ByVal dh As Byte, ByVal dl As Byte)
        ' The driver is locked to this control's handle for the whole exchange and released at the
        ' end. A reply is processed only if data is already available. An acknowledged reply sets
        ' PollAddress to &HFF plus the address, so address 5 gives 260.
        clsDriver.Locked = Handle
        clsDriver.Transmit(&H10, DFXXAddress, dh, dl)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If (clsDriver.Ack) Then clsSupervisor.PollAddress = &HFF + DFXXAddress
        End If
        clsDriver.Locked = Nothing
    End Sub

    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblName.DoubleClick, lblAdd.DoubleClick, lblDesc1.DoubleClick, lblDesc2.DoubleClick, lblDesc3.DoubleClick, lblDesc4.DoubleClick
        ' Every TextBox in the parent is moved over the clicked label. If the box is already
        ' visible, its text is first written back to the label being edited, unless that label's
        ' name starts with "lblAdd".
        For Each newControl As Control In Parent.Controls
            If TypeOf newControl Is TextBox Then
                Dim txt As TextBox = CType(newControl, TextBox)
                Dim lbl As Label = CType(sender, Label)
                If txt.Visible Then
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
                        frmGroup.lblEdit.Text = txt.Text
                    End If
                End If
                frmGroup.lblEdit = lbl
                frmGroup.ChangeHandle = Handle
                ' Adds the label's offset to this control's position, because the TextBox belongs
                ' to the parent, not to this control.
                txt.Top = Top + lbl.Top
                txt.Left = Left + lbl.Left
                txt.Size = lbl.Size
                txt.Text = lbl.Text
                txt.Font = lbl.Font
                txt.SelectAll()
                txt.Visible = True
                txt.Focus()
            End If
        Next
    End Sub

    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpModule.MouseDown, lblAdd.MouseDown
        ' The cast assumes the parent form is a frmGroup.
        Dim g As frmGroup = CType(ParentForm, frmGroup)
        If e.Button = MouseButtons.Left Then
            If (ModifierKeys And Keys.Control) = Keys.Control Then
                'النسخ
                g.CopyModule(Handle)
            ElseIf (ModifierKeys And Keys.Alt) = Keys.Alt Then
                'الحذف
                g.DeleteModule(Handle)
            ElseIf (ModifierKeys And Keys.Shift) = Keys.Shift Then
                ' Shift-click opens the editor only on the address label. A shift-click on the
                ' module shape does nothing.
                If sender Is lblAdd Then
                    lblDesc_DoubleClick(sender, e)
                End If
            End If
        End If
    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblName.MouseEnter, lblAdd.MouseEnter, lblDesc1.MouseEnter, lblDesc2.MouseEnter, lblDesc3.MouseEnter, lblDesc4.MouseEnter
        ' The tooltip comes from the mdiMaps form two parent levels up. It shows the label's text.
        Dim m As mdiMaps = CType(ParentForm.ParentForm, mdiMaps)
        m.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub

    Private Sub shpOUT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpOUT1.MouseEnter, shpOUT2.MouseEnter, shpOUT3.MouseEnter, shpOUT4.MouseEnter
        Dim m As mdiMaps = CType(ParentForm.ParentForm, mdiMaps)
        Dim shp As RectangleShape = CType(sender, RectangleShape)
        ' Shows the shape's Tag for 1000 ms just to the right of the shape.
        m.tltSupervisor.Show(shp.Tag, Me, shp.Left + shp.Width, shp.Top, 1000)
    End Sub

    Private Sub shpOUT_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles shpOUT1.MouseDown, shpOUT2.MouseDown, shpOUT3.MouseDown, shpOUT4.MouseDown
        ' The shape's AccessibleDescription holds its output number, so "3" gives i = 2.
        Dim i As Byte = CByte(Val(CType(sender, PowerPacks.Shape).AccessibleDescription) - 1)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The high nibble marks which output is targeted, and the matching low-nibble bit is
            ' set. For i = 2, a left click sends &H44 and a right click sends &H40.
            SetOut(0, CByte((&H10 * 2 ^ i) + (1 * 2 ^ i)))
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            SetOut(0, CByte((&H10 * 2 ^ i)))
        End If
    End Sub
End Class
