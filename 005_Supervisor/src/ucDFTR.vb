' Draws one module of ID 52 on a group map and lets the user set its outputs over the DXPDriver
' bus. UpdateStatus decodes a 16-bit status word into colours, and smnuPopupPos picks which view
' shows it: a percentage label or two output shapes. Clicking an output shape, or typing a value
' into txtOut, ends in SetOut, which locks clsDriver to this control, sends command &H10 to the
' module's address and, on acknowledgement, sets clsSupervisor.PollAddress. Label edits go through
' a TextBox on the parent and frmGroup.lblEdit, and the parent frmGroup copies or deletes the
' module.
Imports DXPDriver
Imports Microsoft.VisualBasic.PowerPacks

Public Class ucDFTR
    '
    Private DFXXAddress As Byte = 1

    '
    Public Property Address() As Byte
        Get
            Address = DFXXAddress
        End Get
        Set(Value As Byte)
            ' Besides storing the value, the setter refreshes the shown address and the
            ' AccessibleDescription, e.g. address 5 gives the module name, "-", then "5".
            DFXXAddress = Value
            lblAdd.Text = Format$(DFXXAddress)
            Me.AccessibleDescription = GetModuleNameFromID(Me.ID) & "-" & Format$(DFXXAddress)
        End Set
    End Property

    Default Public ReadOnly Property ValidAddress(a As Byte, Optional t As Integer = 0) As Boolean
        Get
            ' A matching address is True only when t is 1, so a call with the default t = 0 is
            ' False even for this address.
            If a = DFXXAddress Then
                If t = 1 Then Return True
            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property ID() As Byte
        Get
            ID = 52
        End Get
    End Property

    Public Property Position() As Integer
        Get
            Return Me.Left
        End Get
        Set(Value As Integer)
            Me.Left = Value
        End Set
    End Property

    Public Property Label() As String
        Get
            Return lblName.Text
        End Get
        Set(Value As String)
            lblName.Text = Value
        End Set
    End Property

    'Return Description Field i num
    Public Property Description(ByVal i As Integer) As String
        Get
            ' Any index other than 1 or 2 returns Nothing from the getter and is ignored by the
            ' setter, in line with DescriptionNum.
            Select Case i
                Case 1
                    Return lblDesc1.Text
                Case 2
                    Return lblDesc2.Text
            End Select
        End Get
        Set(value As String)
            Select Case i
                Case 1
                    lblDesc1.Text = value
                Case 2
                    lblDesc2.Text = value
            End Select
        End Set
    End Property


    'Return Number of Description Fields
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 2
        End Get
    End Property


    Public Sub Shrink(ByVal s As SizeF)
        ' Only the shapes are scaled; the labels keep their size.
        For Each sh As Shape In ShapeContainer1.Shapes
            sh.Scale(s)
        Next
    End Sub


    Public Sub ShowLabels(ByVal DFXXZoom As Integer)


        ' Width doubles with each zoom step: zoom 1 gives 120, zoom 2 gives 240, zoom 3 gives 480.
        shpModule.Width = (2 ^ (DFXXZoom - 1)) * 120

        ' Taking twice the label's Left off the width leaves the same margin on both sides.
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left
        Me.Width = (2 ^ (DFXXZoom - 1)) * 120
    End Sub

    Public Sub HideLabels(ByVal DFXXZoom As Integer)

        ' Same doubling as ShowLabels, but from a base of 40: zoom 1 gives 40, zoom 2 gives 80.
        shpModule.Width = (2 ^ (DFXXZoom - 1)) * 40
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left
        Me.Width = (2 ^ (DFXXZoom - 1)) * 40
    End Sub


    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)
        Dim p As Integer
        ' In the percentage view the low six bits are halved steps, e.g. s = &H19 (25) shows
        ' "50%". The top is 63 × 2 = 126%.
        If smnuPopupPos.Checked Then
            p = 2 * (s And &H3F)
            lblOut1.Text = Format$(p) & "%"
            ' Bit &H80 takes precedence over bit &H40 for the label colour.
            If (s And &H80) <> 0 Then
                lblOut1.BackColor = Color.Red
            Else
                If (s And &H40) <> 0 Then
                    lblOut1.BackColor = Color.LightSkyBlue
                Else
                    lblOut1.BackColor = Color.White
                End If
            End If
            If (s And &H100) <> 0 Then
                shpOUT3.FillGradientColor = Color.Red
            Else
                shpOUT3.FillGradientColor = Color.Lime
            End If
        Else
            ' Bit &H1 is tested before &H2, so when both are set the &H1 colouring wins.
            If (s And &H1) <> 0 Then
                shpOUT1.FillColor = Color.Red
                shpOUT1.FillGradientColor = Color.LightSkyBlue
                shpOUT2.FillColor = Color.LightSkyBlue
                shpOUT2.FillGradientColor = Color.LightSkyBlue
            Else
                If (s And &H2) <> 0 Then
                    shpOUT1.FillColor = Color.Red
                    shpOUT1.FillGradientColor = Color.Red
                    shpOUT2.FillColor = Color.Red
                    shpOUT2.FillGradientColor = Color.LightSkyBlue
                Else
                    shpOUT1.FillColor = Color.DimGray
                    shpOUT1.FillGradientColor = Color.DimGray
                    shpOUT2.FillColor = Color.LightSkyBlue
                    shpOUT2.FillGradientColor = Color.LightSkyBlue
                End If
            End If
            If (s And &H4) <> 0 Then
                shpOUT3.FillGradientColor = Color.Red
            Else
                shpOUT3.FillGradientColor = Color.Lime
            End If
        End If
        ' Bit &H8000 colours the address label in both views.
        If (s And &H8000) <> 0 Then
            lblAdd.BackColor = Color.Lime
        Else
            lblAdd.BackColor = Color.White
        End If
    End Sub


    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        ' Values 0 to 2 show green, and 3 or more show red.
        If d >= 3 Then
            ' error
            shpModule.BackColor = Color.Red
        Else
            shpModule.BackColor = Color.Green
        End If
    End Sub

    Public Sub Delete()
        Me.Hide()
    End Sub

    Private Sub SetOut(ByVal dh As Byte, ByVal dl As Byte)
        ' clsDriver stays locked to this control's handle from the transmit until the reply has
        ' been handled.
        clsDriver.Locked = Me.Handle
        clsDriver.Transmit(&H10, DFXXAddress, dh, dl)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack(False) Then
                ' Ack sets the poll address to &HFF plus the address, e.g. address 1 gives 256.
                clsSupervisor.PollAddress = &HFF + DFXXAddress
            End If
        End If
        clsDriver.Locked = Nothing
    End Sub


    Private Sub lblDesc_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblAdd.DoubleClick, lblDesc1.DoubleClick, lblDesc2.DoubleClick, lblName.DoubleClick
        Dim t As TextBox
        Dim l As Label
        For Each c In Me.Parent.Controls
            If TypeOf (c) Is TextBox Then
                t = CType(c, TextBox)
                l = CType(sender, Label)

                ' If the editor is still open, its text is written back to the label being edited
                ' before it is moved to the new label. Address labels are skipped, so they are
                ' never changed this way.
                If t.Visible Then
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
                        frmGroup.lblEdit.Text = t.Text
                    End If
                End If

                frmGroup.lblEdit = l
                frmGroup.ChangeHandle = Me.Handle
                ' The label's offsets are added to this control's position because the TextBox
                ' lives in the parent's coordinates.
                t.Top = Me.Top + l.Top
                t.Left = Me.Left + l.Left
                t.Size = l.Size
                t.Text = l.Text
                t.Font = l.Font
                t.SelectAll()
                t.Visible = True
                t.Focus()
            End If
        Next
    End Sub


    Private Sub lblAdd_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblAdd.MouseDown, shpModule.MouseDown
        Dim p As frmGroup = Me.ParentForm
        ' Ctrl is checked before Alt and Shift, so Ctrl+Alt+click copies and does not delete.
        If e.Button = Windows.Forms.MouseButtons.Left And (ModifierKeys And Keys.Control) = Keys.Control Then p.CopyModule(Me.Handle) : Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Left And (ModifierKeys And Keys.Alt) = Keys.Alt Then p.DeleteModule(Me.Handle) : Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Left And (ModifierKeys And Keys.Shift) = Keys.Shift Then
            If sender Is lblAdd Then
                lblDesc_DoubleClick(sender, e)
            End If
        End If
    End Sub

    Private Sub lblDesc_MouseEnter(sender As System.Object, e As System.EventArgs) Handles lblAdd.MouseEnter, lblDesc1.MouseEnter, lblDesc2.MouseEnter, lblName.MouseEnter
        Dim p As mdiMaps = Me.ParentForm.ParentForm
        p.tltSupervisor.SetToolTip(sender, CType(sender, Label).Text)
    End Sub


    Private Sub shpOUT_MouseEnter(sender As Object, e As System.EventArgs) Handles shpOUT1.MouseEnter, shpOUT2.MouseEnter, shpOUT3.MouseEnter
        Dim p As mdiMaps = Me.ParentForm.ParentForm
        Dim s As RectangleShape = CType(sender, RectangleShape)
        ' The shape's Tag is shown at its right edge for 1000 ms.
        p.tltSupervisor.Show(s.Tag, Me, s.Left + s.Width, s.Top, 1000)
    End Sub

    Private Sub shpOUT_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles shpOUT1.MouseDown, shpOUT2.MouseDown, shpOUT3.MouseDown
        ' The shape's AccessibleDescription is its output number, made zero-based.
        Dim o As Byte = Val(CType(sender, Shape).AccessibleDescription) - 1
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' Left click sends a group mask plus the output's bit: for description "1" this gives
            ' 48 + 1 = &H31, for "2" it gives &H32, and for "3" it gives 48 × 4 + 4 = &HC4. Right
            ' click sends only the mask (&H30 or &HC0).
            SetOut(0, &H30 * (4 ^ (o \ 2)) + (2 ^ o))
            Exit Sub
        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            SetOut(0, &H30 * (4 ^ (o \ 2)))
            Exit Sub
        End If
    End Sub

    Private Sub smnuPopup_Click(sender As Object, e As System.EventArgs) Handles smnuPopupPos.Click
        If smnuPopupPos.Checked Then
            smnuPopupPos.Checked = False
            lblOut1.Visible = False
            shpOUT1.Visible = True
            shpOUT2.Visible = True
            lblMotPos.Text = "POS"
        Else
            smnuPopupPos.Checked = True
            lblOut1.Visible = True
            shpOUT1.Visible = False
            shpOUT2.Visible = False
            lblMotPos.Text = "MOT"
        End If
        ' Redrawing from the stored status fills in the newly shown view at once, without waiting
        ' for the next status update.
        UpdateStatus(Map(DFXXAddress).Out.Status, DFXXAddress, 1)
    End Sub

    Private Sub lblOut_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblOut1.DoubleClick
        Dim l As Label = sender
        ' txtOut sits in this control, so the label's own coordinates are used with no offset. Its
        ' AccessibleDescription becomes the high data byte on Enter.
        With txtOut
            .Top = l.Top
            .Left = l.Left
            .Size = l.Size
            .Text = l.Text
            .Font = l.Font
            .AccessibleDescription = l.AccessibleDescription
            .SelectAll()
            .Visible = True
            .Focus()
        End With
    End Sub

    Private Sub txtOut_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtOut.KeyPress
        ' When InputDigit accepts the key it is left for the TextBox. Every other key is marked
        ' handled, so it never reaches the text.
        If InputDigit(Asc(e.KeyChar)) Then
        Else
            If Asc(e.KeyChar) = 27 Then
                txtOut.Visible = False
            ElseIf Asc(e.KeyChar) = 13 Then
                ' Values above 100 are clamped, e.g. "150" is sent as 100.
                If Int(Val(txtOut.Text)) > 100 Then txtOut.Text = 100
                SetOut(Val(txtOut.AccessibleDescription), CInt(Val(txtOut.Text)) And &HFF)
                txtOut.Visible = False
            End If
            e.Handled = True
        End If
    End Sub

    Private Sub txtOut_LostFocus(sender As Object, e As System.EventArgs) Handles txtOut.LostFocus
        ' Leaving the box drops the typed value without sending it, just as Escape does.
        txtOut.Visible = False
    End Sub
End Class
