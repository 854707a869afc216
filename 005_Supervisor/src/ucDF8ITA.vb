' A user control for one module with ID 213. It shows the module's address, name and one
' description, plus a vertical bar gauge and colour indicators driven by `UpdateStatus` and
' `SetDiagnostic`. The labels double as in-place edit targets: double-click or Shift+click moves a
' shared `TextBox` from the parent over the label, and `frmGroup.lblEdit` and `ChangeHandle`
' record which label and control are being edited. Ctrl and Alt clicks ask the owning `frmGroup`
' to copy or delete this control by its handle.
Imports Microsoft.VisualBasic.PowerPacks

Public Class ucDF8ITA

    Private DFXXAddress As Byte = 1

    Private Const T_MIN = -20.0
    Private Const T_MAX = 49.0
    Private Const OFF_SET = 2730
    Private Const VALFIELD_AT_ZEROBAR_T = 2530
    Private Const VALFIELD_AT_FSBAR_T = 3220

    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal value As Byte)
            ' The address label and the accessible description are updated together, so the
            ' description reads as module name, a dash, then the address, for example "...-5".
            DFXXAddress = value

            lblAdd.Text = Format(DFXXAddress, "")

            Me.AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format(DFXXAddress, "")
        End Set
    End Property

    ''' <summary>
    ''' This is the default indexer. It is true only when the address matches and `t` is 0, so any
    ''' nonzero `t` is rejected even at a matching address.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If (a = DFXXAddress) Then
                If t <> 0 Then ' slave not allowed
                    Return False
                End If
                Return True
            Else
                Return False
            End If
        End Get
    End Property


    Public ReadOnly Property ID() As Byte
        Get
            Return 213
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

    ''' <summary>
    ''' Only index 1 maps to a label. Other indices read as `Nothing` and are ignored on set, which
    ''' is consistent with `DescriptionNum` returning 1.
    ''' </summary>
    Public Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1 : Return lblDesc1.Text
                Case Else : Return Nothing
            End Select
        End Get
        Set(ByVal value As String)
            Select Case i
                Case 1 : lblDesc1.Text = value
            End Select
        End Set
    End Property

    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 1
        End Get
    End Property

    Public Sub Shrink(ByVal s As SizeF)
        Dim sh As Shape

        For Each sh In ShapeContainer1.Shapes
            sh.Scale(s)
        Next
    End Sub

    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        ' The width doubles per zoom step: zoom 1 gives 120, zoom 2 gives 240 and zoom 3 gives
        ' 480. The labels keep equal margins on both sides by subtracting twice their `Left`
        ' offset.
        shpModule.Width = (2 ^ (DFXXZoom - 1)) * 120
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left
        Me.Width = (2 ^ (DFXXZoom - 1)) * 120
    End Sub

    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        ' This is the same doubling rule as `ShowLabels` with a base of 40, so zoom 2 gives 80.
        shpModule.Width = (2 ^ (DFXXZoom - 1)) * 40
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left
        Me.Width = (2 ^ (DFXXZoom - 1)) * 40
    End Sub

    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        Dim v As Integer

        ' Bit 15 is a flag, handled below, and the low 15 bits carry the measurement.
        v = s And &H7FFFS

        ' Readings at or beyond either end show a message instead of a number, and the value is
        ' pinned so the bar stays within the scale.
        If v <= VALFIELD_AT_ZEROBAR_T Then
            lblIn1.Text = LMsg(2)
            v = VALFIELD_AT_ZEROBAR_T
        ElseIf v >= VALFIELD_AT_FSBAR_T Then
            lblIn1.Text = LMsg(3)
            v = VALFIELD_AT_FSBAR_T
        Else
            If v < VALFIELD_AT_ZEROBAR_T Then
                v = VALFIELD_AT_ZEROBAR_T
            ElseIf v > VALFIELD_AT_FSBAR_T Then
                v = VALFIELD_AT_FSBAR_T
            End If

            ' This shows the value as an offset of 2730 in tenths. For example, 2980 shows "25.0",
            ' and the ends 2530 and 3220 correspond to -20.0 and 49.0.
            lblIn1.Text = Format((v - OFF_SET) / 10, "0.0")
        End If
        ' 690 is the span from 3220 to 2530, so the bar fills from empty to full. For example,
        ' 2875 gives half the scale height.
        shpIN1.Height = shpScale1.Height * ((v - VALFIELD_AT_ZEROBAR_T) / 690)
        ' The bar is anchored to the bottom of the scale so it grows upward.
        shpIN1.Top = shpScale1.Top + shpScale1.Height - shpIN1.Height

        If (s And &H8000S) <> 0 Then
            lblAdd.BackColor = Color.Lime
        Else
            lblAdd.BackColor = Color.White
        End If
    End Sub

    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        ' Values of 3 and above turn the module red; lower values turn it green. The address and
        ' `t` arguments are not used.
        If d >= 3 Then
            shpModule.BackColor = Color.Red
        Else
            shpModule.BackColor = Color.Green
        End If
    End Sub


    Public Sub Delete()
        ' This only hides the control; it stays in the parent's collection.
        Me.Hide()
    End Sub

    Private Sub lblDesc_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAdd.DoubleClick, lblName.DoubleClick, lblDesc1.DoubleClick
        Dim ctr As Object
        Dim bx As TextBox
        Dim lb As Label

        ' Every `TextBox` in the parent is repositioned over the clicked label. Label coordinates
        ' are offset by this control's position to get parent coordinates.
        For Each ctr In Me.Parent.Controls
            If TypeOf (ctr) Is TextBox Then
                bx = CType(ctr, TextBox)
                lb = CType(sender, Label)

                ' If an edit is already open, its text is written back to the previously edited
                ' label first, except for address labels, which are skipped by name prefix.
                If bx.Visible Then
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
                        frmGroup.lblEdit.Text = bx.Text
                    End If
                End If

                frmGroup.lblEdit = lb

                frmGroup.ChangeHandle = Me.Handle

                bx.Top = Me.Top + lb.Top
                bx.Left = Me.Left + lb.Left
                bx.Size = lb.Size
                bx.Text = lb.Text
                bx.Font = lb.Font
                bx.SelectAll()
                bx.Visible = True
                bx.Focus()
            End If
        Next
    End Sub
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd.MouseDown, shpModule.MouseDown
        Dim frm As frmGroup = CType(Me.ParentForm, frmGroup)

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Control is tested before Alt, so Ctrl+Alt+click copies rather than deletes.
            If (ModifierKeys And Keys.Control) = Keys.Control Then
                frm.CopyModule(Me.Handle)
            ElseIf (ModifierKeys And Keys.Alt) = Keys.Alt Then
                frm.DeleteModule(Me.Handle)
            ElseIf (ModifierKeys And Keys.Shift) = Keys.Shift Then
                ' Shift+click opens the editor only on the address label, not on the module shape.
                If sender Is lblAdd Then
                    lblDesc_DoubleClick(sender, e)
                End If
            End If
        End If

    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAdd.MouseEnter, lblName.MouseEnter, lblDesc1.MouseEnter, lblIn1.MouseEnter
        ' The tooltip component belongs to the grandparent `mdiMaps` form.
        Dim frm As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)

        frm.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub

    Private Sub shpINo_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpScale1.MouseEnter
        Dim frm As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        Dim shp As RectangleShape = CType(sender, RectangleShape)

        ' This shows the shape's `Tag` text for one second, just right of the shape.
        frm.tltSupervisor.Show(CStr(shp.Tag), Me, shp.Left + shp.Width, shp.Top, 1000)
    End Sub

    Private Sub shpINr_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpBulb1.MouseEnter
        Dim frm As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        Dim shp As OvalShape = CType(sender, OvalShape)

        frm.tltSupervisor.Show(CStr(shp.Tag), Me, shp.Left + shp.Width, shp.Top, 1000)
    End Sub

    Private Sub lblName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblName.Click
    End Sub
End Class
