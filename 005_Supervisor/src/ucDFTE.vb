' A supervisor-map control that draws one module as a box with an address label, a name label, one
' description label, and a vertical bar with a numeric readout. Address, Label and Description
' fill the labels, and ShowLabels or HideLabels set the width. UpdateStatus and SetDiagnostic turn
' raw status values into the bar, the readout and the colours. Double-clicking a label reuses the
' parent's TextBox as an inline editor. Left clicks with modifier keys ask the owning frmGroup to
' copy or delete this module by window handle.
Imports Microsoft.VisualBasic.PowerPacks

Public Class ucDFTE

    Private DFXXAddress As Byte = 1

    Const T_MIN As Double = -40
    Const T_MAX As Double = 62.2
    Const OFF_SET = 2730
    Const VALFIELD_AT_ZEROBAR_T = 2330
    Const VALFIELD_AT_FSBAR_T = 3352

#Region " Main procedures "

    Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            ' Setting the address also refreshes the shown address and the accessible description.
            ' For example, address 1 gives the module name for ID 40 followed by "-1".
            DFXXAddress = Value
            lblAdd.Text = Format$(DFXXAddress)
            AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format$(DFXXAddress)
        End Set
    End Property

    ''' <summary>
    ''' True only when a equals the stored address and t is left at 0; any other t rejects the
    ''' match.
    ''' </summary>
    ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If a = DFXXAddress Then
                If t = 0 Then Return True
            End If
            Return False
        End Get
    End Property

    ReadOnly Property ID() As Byte
        Get
            Return 40
        End Get
    End Property

    Property Position() As Integer
        Get
            Return Me.Left
        End Get
        Set(ByVal Value As Integer)
            Me.Left = Value
        End Set
    End Property

    Property Label() As String
        Get
            Return lblName.Text
        End Get
        Set(ByVal Value As String)
            lblName.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Only index 1 maps to a label. Other indexes read as Nothing and their writes are ignored,
    ''' which matches DescriptionNum returning 1.
    ''' </summary>
    Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1 : Return lblDesc1.Text
            End Select
            Return Nothing
        End Get
        Set(ByVal Value As String)
            Select Case i
                Case 1 : lblDesc1.Text = Value
            End Select
        End Set
    End Property

    ReadOnly Property DescriptionNum() As Integer
        Get
            Return 1
        End Get
    End Property

    Sub Shrink(ByVal s As SizeF)
        For Each g As Shape In ShapeContainer1.Shapes
            g.Scale(s)
        Next
    End Sub

    Sub ShowLabels(ByVal DFXXZoom As Integer)
        ' Width doubles with each zoom step: zoom 1 gives 120, zoom 2 gives 240 and zoom 3 gives
        ' 480.
        shpModule.Width = CInt(Math.Pow(2, DFXXZoom - 1) * 120)

        ' Subtracting the left offset twice gives each label an equal margin on both sides.
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left

        Me.Width = CInt(Math.Pow(2, DFXXZoom - 1) * 120)
    End Sub

    Sub HideLabels(ByVal DFXXZoom As Integer)
        ' The compact width is a third of the labelled one: 40 at zoom 1 and 80 at zoom 2.
        shpModule.Width = CInt(Math.Pow(2, DFXXZoom - 1) * 40)

        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left

        Me.Width = CInt(Math.Pow(2, DFXXZoom - 1) * 40)
    End Sub

    Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        Dim i As Integer

        ' The low 15 bits carry the value; the top bit is a separate flag handled below.
        i = s And &H7FFF

        'Value of bar (i) diplayed
        If i = 0 Then
            ' The extremes 0 and 32767 show a message instead of a number and pin the bar empty or
            ' full.
            lblIn1.Text = LMsg(2)
            i = VALFIELD_AT_ZEROBAR_T
        ElseIf i = 32767 Then
            lblIn1.Text = LMsg(3)
            i = VALFIELD_AT_FSBAR_T
        Else
            ' Clamping keeps the readout between -40.0 and 62.2. For example, 2980 shows
            ' (2980-2730)/10 = 25.0.
            If i < VALFIELD_AT_ZEROBAR_T Then i = VALFIELD_AT_ZEROBAR_T
            If i > VALFIELD_AT_FSBAR_T Then i = VALFIELD_AT_FSBAR_T
            lblIn1.Text = Format$((i - OFF_SET) / 10, "0.0")
        End If

        ' Bar height is the value's fraction of the 2330..3352 span. For example, 2980 gives
        ' 650/1022, about 64% of the scale height.
        shpIN1.Height = CInt(shpScale1.Height * ((i - VALFIELD_AT_ZEROBAR_T) / (VALFIELD_AT_FSBAR_T - VALFIELD_AT_ZEROBAR_T)))
        ' Anchoring the bar's top to the scale's bottom makes the bar grow upward.
        shpIN1.Top = shpScale1.Top + shpScale1.Height - shpIN1.Height

        ' A set top bit turns the address label lime; a clear bit turns it white.
        If s And &H8000 Then
            lblAdd.BackColor = Color.Lime
        Else
            lblAdd.BackColor = Color.White
        End If

    End Sub

    Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        ' Diagnostic codes of 3 and above paint the module red; lower codes paint it green.
        If d >= 3 Then
            shpModule.BackColor = Color.Red
        Else
            shpModule.BackColor = Color.Green
        End If
    End Sub

    Sub Delete()

        ' Only hides the control; it is not removed from its parent.
        Me.Hide()

    End Sub

#End Region

#Region " ToolTip & Change descriptions "

    ''' <summary>
    ''' If the TextBox is already open on a label whose name does not start with lblAdd, its text is
    ''' first written back to that label. The TextBox is then laid over the clicked label in parent
    ''' coordinates, takes its text and font, and gets focus. frmGroup.lblEdit and ChangeHandle
    ''' record which label and module the edit belongs to.
    ''' </summary>
    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc1.DoubleClick, lblName.DoubleClick, lblAdd.DoubleClick
        Dim c As Object, h As Label, t As TextBox

        For Each c In Me.Parent.Controls
            If TypeOf c Is TextBox Then
                t = CType(c, TextBox)
                h = CType(sender, Label)

                If t.Visible AndAlso Not LeftStr(frmGroup.lblEdit.Name, 6) = "lblAdd" Then
                    frmGroup.lblEdit.Text = t.Text
                End If

                frmGroup.lblEdit = h
                frmGroup.ChangeHandle = Me.Handle

                t.Top = Me.Top + h.Top
                t.Left = Me.Left + h.Left
                t.Size = h.Size
                t.Text = h.Text
                t.Font = h.Font
                t.SelectAll()
                t.Visible = True
                t.Focus()
            End If
        Next
    End Sub

    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd.MouseDown, shpModule.MouseDown
        Dim f As frmGroup = CType(Me.ParentForm, frmGroup)

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Ctrl is tested first, so Ctrl with Alt copies rather than deletes. Shift opens the
            ' editor only from the address label, not from the module shape.
            If Control.ModifierKeys And Keys.Control Then
                f.CopyModule(Me.Handle)
            ElseIf Control.ModifierKeys And Keys.Alt Then
                f.DeleteModule(Me.Handle)
            ElseIf Control.ModifierKeys And Keys.Shift Then
                If sender Is lblAdd Then lblDesc_DoubleClick(sender, e)
            End If
        End If
    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc1.MouseEnter, lblAdd.MouseEnter, lblName.MouseEnter, lblIn1.MouseEnter
        Dim f As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        ' Each label's tooltip is its current text, read from the mdiMaps form two levels up.
        f.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub

    Private Sub shpINo_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpScale1.MouseEnter
        Dim f As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        Dim s As RectangleShape = CType(sender, RectangleShape)
        ' Shapes show their Tag for 1000 ms, placed just to the right of the shape.
        f.tltSupervisor.Show(s.Tag, Me, s.Left + s.Width, s.Top, 1000)
    End Sub

    Private Sub shpINr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpBulb1.MouseEnter
        Dim f As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        Dim s As OvalShape = CType(sender, OvalShape)
        f.tltSupervisor.Show(s.Tag, Me, s.Left + s.Width, s.Top, 1000)
    End Sub

#End Region

End Class
