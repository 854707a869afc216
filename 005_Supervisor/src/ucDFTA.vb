' A user control that draws one module on a group map and keeps its address, name and one
' description line. The host calls UpdateStatus with a 16-bit status word, which sets a numeric
' reading, a bar height and an address-flag colour, and calls SetDiagnostic to colour the module
' body. Zoom calls resize the body and labels. Double-clicks and modified clicks work with
' frmGroup to edit labels in place, copy or delete the module, while hovering shows tooltips
' through the grandparent mdiMaps form.
Imports Microsoft.VisualBasic.PowerPacks

Public Class ucDFTA
    Private DFXXAddress As Byte = 1
    Private Const T_MIN As Double = -10
    Private Const T_MAX As Double = 41.1
    ''' <summary>
    ''' UpdateStatus clamps raw readings to between the two VALFIELD values and displays them as
    ''' (raw - OFF_SET) / 10.
    ''' </summary>
    Private Const OFF_SET As Integer = 2730
    Private Const VALFIELD_AT_ZEROBAR_T As Integer = 2630
    Private Const VALFIELD_AT_FSBAR_T As Integer = 3141

    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal value As Byte)
            ' Setting the address also refreshes the address label and the accessible description,
            ' which combines the module name for ID with the address.
            DFXXAddress = value
            lblAdd.Text = Format(DFXXAddress, "")
            Me.AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format(DFXXAddress, "")
        End Set
    End Property
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            ' Returns True only when the address matches and t is 0; any nonzero t makes even a
            ' matching address invalid.
            If a = DFXXAddress Then
                If t = 0 Then
                    Return True
                End If
            End If
            Return False
        End Get
    End Property
    Public ReadOnly Property ID() As Byte
        Get
            Return 24
        End Get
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
    Public Property Description(ByVal i As Integer) As String
        Get
            ' Only index 1 is backed by a label; other indexes read as Nothing and writes to them
            ' are ignored, which matches DescriptionNum.
            Select Case i
                Case 1
                    Return lblDesc1.Text
            End Select
            Return Nothing
        End Get
        Set(ByVal value As String)
            Select Case i
                Case 1
                    lblDesc1.Text = value
            End Select
        End Set
    End Property

    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 1
        End Get
    End Property

    Public Sub Shrink(ByVal s As SizeF)
        ' Only shapes are scaled here; labels keep their size.
        For Each s1 As Shape In ShapeContainer1.Shapes
            s1.Scale(s)
        Next
    End Sub
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        ' Width doubles per zoom step: zoom 1 gives 120, zoom 2 gives 240. Labels are narrowed by
        ' twice their left offset so their right margin equals their left one.
        shpModule.Width = (2 ^ (DFXXZoom - 1)) * 120
        lblAdd.Width = shpModule.Width - (2 * (lblAdd.Left))
        lblName.Width = shpModule.Width - (2 * lblName.Left)
        Me.Width = (2 ^ (DFXXZoom - 1)) * 120
    End Sub
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        ' The same doubling applies on a base of 40, so zoom 2 gives 80.
        shpModule.Width = (2 ^ (DFXXZoom - 1)) * 40
        lblAdd.Width = shpModule.Width - (2 * lblAdd.Left)
        lblName.Width = shpModule.Width - (2 * lblName.Left)
        Me.Width = (2 ^ (DFXXZoom - 1)) * 40
    End Sub
    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        ' Bit 15 is a flag handled below; the low 15 bits carry the reading, with 0 and &H7FFF
        ' treated as end-of-range markers rather than values.
        Dim k As Integer = s And &H7FFF
        If k = 0 Then
            lblIn1.Text = LMsg(2) '"Zero Bar"
            k = VALFIELD_AT_ZEROBAR_T
        ElseIf k = &H7FFF Then
            lblIn1.Text = LMsg(3) '"F.S. Bar"
            k = VALFIELD_AT_FSBAR_T
        Else
            If k < VALFIELD_AT_ZEROBAR_T Then
                k = VALFIELD_AT_ZEROBAR_T
            ElseIf k > VALFIELD_AT_FSBAR_T Then
                k = VALFIELD_AT_FSBAR_T
            End If
            ' Example: raw 2830 shows (2830 - 2730) / 10 = "10.0".
            lblIn1.Text = Format((k - OFF_SET) / 10, "0.0")
        End If
        ' The bar fills in proportion to the clamped value: 2830 gives (2830 - 2630) / 511, about
        ' 39% of the scale height, anchored at the scale's bottom.
        shpIN1.Height = shpScale1.Height * ((k - VALFIELD_AT_ZEROBAR_T) / (VALFIELD_AT_FSBAR_T - VALFIELD_AT_ZEROBAR_T))
        shpIN1.Top = shpScale1.Top + shpScale1.Height - shpIN1.Height
        If (s And &H8000) <> 0 Then
            lblAdd.BackColor = Color.Lime
        Else
            lblAdd.BackColor = Color.White
        End If
    End Sub
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        ' Diagnostic codes below 3 paint the body green; 3 and above paint it red.
        If d < 3 Then
            shpModule.BackColor = Color.Green
        Else
            shpModule.BackColor = Color.Red
        End If
    End Sub
    Public Sub Delete()
        Me.Hide()
    End Sub
    Private Sub lblDesc_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAdd.DoubleClick, lblName.DoubleClick, lblDesc1.DoubleClick
        Dim tb As TextBox
        Dim lbl As Label
        For Each c As Control In Me.Parent.Controls
            If TypeOf (c) Is TextBox Then
                tb = CType(c, TextBox)
                lbl = CType(sender, Label)
                ' Before retargeting, a visible editor's text is written back to the previously
                ' edited label, except for address labels, so lblEdit must still point at the old
                ' label here.
                If tb.Visible Then
                    If Not LeftStr(frmGroup.lblEdit.Name, 6) = "lblAdd" Then
                        frmGroup.lblEdit.Text = tb.Text
                    End If
                End If
                frmGroup.lblEdit = lbl
                frmGroup.ChangeHandle = Me.Handle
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
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpModule.MouseDown, lblAdd.MouseDown
        Dim frm As frmGroup = Me.ParentForm
        ' Control takes precedence over Alt, and Alt over Shift; Shift edits only when the address
        ' label, not the module shape, was clicked.
        If e.Button = MouseButtons.Left Then    'Add Copy
            If (ModifierKeys And Keys.Control) = Keys.Control Then
                frm.CopyModule(Me.Handle)
            ElseIf (ModifierKeys And Keys.Alt) = Keys.Alt Then  'Add Delete
                frm.DeleteModule(Me.Handle)
            ElseIf (ModifierKeys And Keys.Shift) = Keys.Shift Then  'Edit Address
                If sender Is lblAdd Then
                    Call lblDesc_DoubleClick(sender, e)
                End If
            End If
        End If
    End Sub
    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdd.MouseEnter, lblName.MouseEnter, lblDesc1.MouseEnter, lblIn1.MouseEnter
        Dim frm As mdiMaps = Me.ParentForm.ParentForm
        ' The tooltip repeats the label's own text, so truncated labels can still be read.
        frm.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub
    Private Sub shpINo_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpScale1.MouseEnter
        Dim frm As mdiMaps = Me.ParentForm.ParentForm
        Dim shp As RectangleShape = CType(sender, RectangleShape)
        ' Shapes show their Tag beside their right edge for 1000 ms.
        frm.tltSupervisor.Show(shp.Tag, Me, shp.Left + shp.Width, shp.Top, 1000)
    End Sub
    Private Sub shpINr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpBulb1.MouseEnter
        Dim frm As mdiMaps = Me.ParentForm.ParentForm
        Dim shp As OvalShape = CType(sender, OvalShape)
        frm.tltSupervisor.Show(shp.Tag, Me, shp.Left + shp.Width, shp.Top, 1000)
    End Sub

End Class
