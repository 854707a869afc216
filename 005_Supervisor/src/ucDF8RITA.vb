' Shows one addressed module on a supervisor map as a resizable control that displays a
' temperature bar and reading and lets the user edit its labels in place. The host pushes data in
' through UpdateStatus and SetDiagnostic and resizes the control with ShowLabels, HideLabels and
' Shrink. The label handlers share edit state with frmGroup, and copy and delete requests go to
' the parent frmGroup form. Tooltips need the parent form's own parent form to be an mdiMaps.
Option Strict On
Option Explicit On

Public Class ucDF8RITA
    ''' <summary>
    ''' The Address setter writes this field and also refreshes lblAdd and the accessible
    ''' description, so set the address through the property.
    ''' </summary>
    Private DFXXAddress As Byte = 1

    Const T_MIN As Double = -20 '°C
    Const T_MAX As Double = 49  '°C
    ''' <summary>
    ''' The raw field is tenths of a kelvin, so the reading in °C is (raw - 2730) / 10.
    ''' </summary>
    Const OFF_SET As Integer = 2730 '°Kx10
    ''' <summary>
    ''' The raw bounds match T_MIN and T_MAX: (2530 - 2730) / 10 = -20 °C and (3220 - 2730) / 10 =
    ''' 49 °C.
    ''' </summary>
    Const VALFIELD_AT_ZEROBAR_T As Integer = 2530
    Const VALFIELD_AT_FSBAR_T As Integer = 3220

    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            DFXXAddress = Value
            lblAdd.Text = Format(DFXXAddress)
            Me.AccessibleDescription = GetModuleNameFromID(Me.ID) & "-" & Format(DFXXAddress)
        End Set
    End Property

    ''' <summary>
    ''' This is the default indexer, and it is true only when a matches this module's address and t
    ''' is 0.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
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
            Return &H3A ' 58
        End Get
    End Property
    Public Property Position() As Integer
        Get
            Return Me.Left
        End Get
        Set(ByVal p As Integer)
            Me.Left = p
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
            ' Only index 1 exists, matching DescriptionNum, so any other index reads Nothing and
            ' writes are ignored.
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
        Dim shp As Microsoft.VisualBasic.PowerPacks.Shape

        For Each shp In ShapeContainer1.Shapes
            shp.Scale(s)
        Next
    End Sub
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        ' The width doubles at each zoom step: zoom 1 gives 120, zoom 2 gives 240 and zoom 3 gives
        ' 480.
        shpModule.Width = CInt(2 ^ (DFXXZoom - 1) * 120)
        ' Subtracting twice the left offset leaves the same margin on both sides of the label.
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left
        Me.Width = CInt(2 ^ (DFXXZoom - 1) * 120)
    End Sub
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        shpModule.Width = CInt(2 ^ (DFXXZoom - 1) * 40)
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left
        Me.Width = CInt(2 ^ (DFXXZoom - 1) * 40)
    End Sub
    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)
        Dim gv As Integer

        ' The low 15 bits carry the raw temperature and bit 15 carries the flag tested below.
        gv = (s And &H7FFF)
        ' A value at or beyond a bound shows a message text instead of a number and is clamped, so
        ' the bar stays in the scale.
        If gv <= VALFIELD_AT_ZEROBAR_T Then
            lblIn1.Text = LMsg(2)
            gv = VALFIELD_AT_ZEROBAR_T
        ElseIf gv >= VALFIELD_AT_FSBAR_T Then
            lblIn1.Text = LMsg(3)
            gv = VALFIELD_AT_FSBAR_T
        Else
            If gv < VALFIELD_AT_ZEROBAR_T Then
                gv = VALFIELD_AT_ZEROBAR_T
            ElseIf gv > VALFIELD_AT_FSBAR_T Then
                gv = VALFIELD_AT_FSBAR_T
            End If
            ' For example, raw 2930 shows "20.0".
            lblIn1.Text = Format(CDbl(gv - OFF_SET) / 10, "0.0")
        End If
        ' The bar height is the fraction of the raw span times the scale height. Raw 2875 gives
        ' 345 / 690 = 0.5, which is half the scale. The bar grows up from the scale's bottom edge.
        shpIN1.Height = CInt(shpScale1.Height * ((gv - VALFIELD_AT_ZEROBAR_T) / (VALFIELD_AT_FSBAR_T - VALFIELD_AT_ZEROBAR_T)))
        shpIN1.Top = shpScale1.Top + shpScale1.Height - shpIN1.Height

        If (s And &H8000) <> 0 Then
            lblAdd.BackColor = Color.Lime
        Else
            lblAdd.BackColor = Color.White
        End If
    End Sub
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        ' A diagnostic code of 3 or more turns the module red, and any lower code turns it green.
        If d >= 3 Then
            shpModule.BackColor = Color.Red
        Else
            shpModule.BackColor = Color.Green
        End If
    End Sub
    Public Sub Delete()
        Me.Hide()
    End Sub

    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblName.DoubleClick, _
                                        lblDesc1.DoubleClick, lblAdd.DoubleClick
        Dim a As Label, tb As TextBox

        ' Every TextBox on the parent is moved over the clicked label to act as an in-place
        ' editor.
        For Each t As Object In Me.Parent.Controls
            If TypeOf (t) Is TextBox Then
                tb = DirectCast(t, TextBox)
                a = DirectCast(sender, Label)
                ' A visible editor means an edit is still open, so its text goes back to the
                ' previous label first, except for an address label.
                If tb.Visible Then
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
                        frmGroup.lblEdit.Text = tb.Text
                    End If
                End If
                ' The edited label and this control's handle are stored on frmGroup so the edit
                ' can be committed later.
                frmGroup.lblEdit = a
                frmGroup.ChangeHandle = Me.Handle
                tb.Top = Me.Top + a.Top
                tb.Left = Me.Left + a.Left
                tb.Size = a.Size
                tb.Text = a.Text
                tb.Font = a.Font
                tb.SelectAll()
                tb.Visible = True
                tb.Focus()
            End If
        Next
    End Sub
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd.MouseDown, shpModule.MouseDown
        Dim f As frmGroup = DirectCast(Me.ParentForm, frmGroup)

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Ctrl is checked before Alt and Alt before Shift, so only the first held modifier
            ' acts.
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                f.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                f.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                ' Shift-click starts an edit only on the address label and not on the module
                ' shape.
                If sender Is lblAdd Then
                    lblDesc_DoubleClick(sender, e)
                End If
            End If
        End If
    End Sub
    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblName.MouseEnter, lblIn1.MouseEnter, _
                                    lblDesc1.MouseEnter, lblAdd.MouseEnter
        Dim MDIMaps As mdiMaps

        MDIMaps = DirectCast(Me.ParentForm.ParentForm, mdiMaps)
        MDIMaps.tltSupervisor.SetToolTip(DirectCast(sender, Label), DirectCast(sender, Label).Text)
    End Sub
    Private Sub shpINo_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpScale1.MouseEnter
        Dim MDIMaps As mdiMaps, shp As Microsoft.VisualBasic.PowerPacks.RectangleShape

        MDIMaps = DirectCast(Me.ParentForm.ParentForm, mdiMaps)
        shp = DirectCast(sender, Microsoft.VisualBasic.PowerPacks.RectangleShape)
        ' The shape's Tag text is shown to the right of the shape for 1000 ms.
        MDIMaps.tltSupervisor.Show(CStr(shp.Tag), Me, shp.Left + shp.Width, shp.Top, 1000)
    End Sub
    Private Sub shpINr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpBulb1.MouseEnter
        Dim MDIMaps As mdiMaps, shp As Microsoft.VisualBasic.PowerPacks.OvalShape

        MDIMaps = DirectCast(Me.ParentForm.ParentForm, mdiMaps)
        shp = DirectCast(sender, Microsoft.VisualBasic.PowerPacks.OvalShape)
        MDIMaps.tltSupervisor.Show(CStr(shp.Tag), Me, shp.Left + shp.Width, shp.Top, 1000)
    End Sub
End Class
