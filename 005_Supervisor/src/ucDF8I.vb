' Draws one eight-input receiver that spans two consecutive bus addresses, with four input lamps
' and an address label on each half. The host sets Address first, because UpdateStatus and
' SetDiagnostic subtract that base from the incoming address to pick the left half (offset 0) or
' the right half (offset 1). ShowLabels and HideLabels lay out the frame, halves, labels and lamps
' from a zoom level, and only the wider layout shows the eight description labels. Double-clicking
' a label moves each TextBox on the parent over that label and records the label in
' frmGroup.lblEdit, so the typed text can later be written back to it.
Imports Microsoft.VisualBasic.PowerPacks

Public Class ucDF8I

#Region "Receiver's properties"
    ''' <summary>
    ''' Base address of the left half; the right half answers at this value plus one.
    ''' </summary>
    Private DFXXAddress As Byte = 1
    Public Property Address() As Byte
        Get
            Return (DFXXAddress)
        End Get
        Set(ByVal value As Byte)
            ' A base of 255 is rejected so that the second address, base plus one, still fits in a
            ' byte.
            If value > 254 Then Exit Property
            DFXXAddress = value
            lblAdd1.Text = Format(DFXXAddress)
            lblAdd2.Text = Format(DFXXAddress + 1)
            ' The description is the name returned for ID 145, a dash, and the base address.
            Me.AccessibleDescription = GetModuleNameFromID(Me.ID) & "-" & Format(DFXXAddress)
        End Set
    End Property
    ''' <summary>
    ''' True only when a is the base or base plus one and t is 0. With base 10: a=11, t=0 gives
    ''' True; a=12 gives False; a=10, t=1 gives False.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If a >= DFXXAddress And a <= DFXXAddress + 1 Then
                If t = 0 Then Return True
            End If
            Return False
        End Get
    End Property
    ''' <summary>
    ''' Fixed type code for this receiver; Address passes it to GetModuleNameFromID.
    ''' </summary>
    Public ReadOnly Property ID() As Byte
        Get
            Return (145)
        End Get
    End Property
    Public Property Position() As Integer
        Get
            Return (Me.Left)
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
    ''' Index 1 to 8 maps to lblDesc1 to lblDesc8. Any other index makes the getter return Nothing
    ''' and the setter do nothing.
    ''' </summary>
    Public Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1
                    Return lblDesc1.Text
                Case 2
                    Return lblDesc2.Text
                Case 3
                    Return lblDesc3.Text
                Case 4
                    Return lblDesc4.Text
                Case 5
                    Return lblDesc5.Text
                Case 6
                    Return lblDesc6.Text
                Case 7
                    Return lblDesc7.Text
                Case 8
                    Return lblDesc8.Text
            End Select
            Return Nothing
        End Get
        Set(ByVal value As String)
            Select Case i
                Case 1
                    lblDesc1.Text = value
                Case 2
                    lblDesc2.Text = value
                Case 3
                    lblDesc3.Text = value
                Case 4
                    lblDesc4.Text = value
                Case 5
                    lblDesc5.Text = value
                Case 6
                    lblDesc6.Text = value
                Case 7
                    lblDesc7.Text = value
                Case 8
                    lblDesc8.Text = value
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Matches the index range 1 to 8 that Description accepts.
    ''' </summary>
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return (8)
        End Get
    End Property
#End Region

#Region "Receiver's functions"
    ''' <summary>
    ''' Only the shapes in ShapeContainer1 are scaled; labels keep their size.
    ''' </summary>
    Public Sub Shrink(ByVal s As SizeF)
        Dim shp As Shape
        For Each shp In ShapeContainer1.Shapes
            shp.Scale(s)
        Next
    End Sub

    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        Dim obj As Object
        ' Each half is 2^(zoom-1)*120 wide and the frame is twice that. Zoom 1 gives 120 per half
        ' and 240 in all; zoom 2 gives 240 and 480. The power returns a Double, hence CInt.
        shpFrame.Width = CInt((2 ^ (DFXXZoom - 1)) * 2 * 120)
        shpModule1.Width = CInt((2 ^ (DFXXZoom - 1)) * 120)
        shpModule2.Width = CInt((2 ^ (DFXXZoom - 1)) * 120)
        shpModule2.Left = shpModule1.Width
        ' lblAdd1.Left serves as the margin on both sides of each address label, and lblAdd2 is
        ' placed at the same margin inside the second half.
        lblAdd1.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Left = shpModule1.Width + lblAdd1.Left
        lblName.Width = 2 * shpModule1.Width - 2 * lblName.Left
        ' Depends on the naming convention: every Label whose name begins with "lblDesc" is shown.
        For Each obj In Me.Controls
            If TypeOf obj Is Label Then
                If LeftStr(DirectCast(obj, Label).Name, 7) = "lblDesc" Then DirectCast(obj, Label).Visible = True
            End If
        Next
        ' Inputs 5 to 8 sit in the second half at the same horizontal offset that input 1 has in
        ' the first half.
        shpIN5.Left = shpModule1.Width + shpIN1.Left
        shpIN6.Left = shpModule1.Width + shpIN1.Left
        shpIN7.Left = shpModule1.Width + shpIN1.Left
        shpIN8.Left = shpModule1.Width + shpIN1.Left

        ' The control is kept exactly as wide as the frame so nothing is clipped or left over.
        Me.Width = CInt((2 ^ (DFXXZoom - 1)) * 2 * 120)
    End Sub

    ''' <summary>
    ''' Same layout as ShowLabels but 40 units per half, so zoom 1 gives 40 per half and 80 in all,
    ''' and the description labels are hidden.
    ''' </summary>
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        Dim obj As Object
        shpFrame.Width = CInt(2 ^ (DFXXZoom - 1) * 2 * 40)
        shpModule1.Width = CInt(2 ^ (DFXXZoom - 1) * 40)
        shpModule2.Width = CInt(2 ^ (DFXXZoom - 1) * 40)
        shpModule2.Left = shpModule1.Width
        lblAdd1.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Left = shpModule1.Width + lblAdd1.Left
        lblName.Width = 2 * shpModule1.Width - 2 * lblName.Left
        For Each obj In Me.Controls
            If TypeOf obj Is Label Then
                If LeftStr(DirectCast(obj, Label).Name, 7) = "lblDesc" Then DirectCast(obj, Label).Visible = False
            End If
        Next
        shpIN5.Left = shpModule1.Width + shpIN1.Left
        shpIN6.Left = shpModule1.Width + shpIN1.Left
        shpIN7.Left = shpModule1.Width + shpIN1.Left
        shpIN8.Left = shpModule1.Width + shpIN1.Left

        Me.Width = CInt(2 ^ (DFXXZoom - 1) * 2 * 40)
    End Sub

    ''' <summary>
    ''' The offset is worked out in Integer so an address below the base gives a negative number
    ''' instead of a byte underflow. Base 10 with a=9 gives -1, which matches no case and changes
    ''' nothing. Bits 1, 2, 4 and 8 turn the matching lamp red when set and lime when clear. Bit
    ''' 32768 highlights the address label. Example: s=&amp;H8005 at offset 0 makes IN1 and IN3 red,
    ''' IN2 and IN4 lime, and lblAdd1 lime.
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)
        Select Case CInt(a) - CInt(DFXXAddress)
            Case 0
                If (s And 1) <> 0 Then
                    shpIN1.FillGradientColor = Color.Red
                Else
                    shpIN1.FillGradientColor = Color.Lime
                End If
                If (s And 2) <> 0 Then
                    shpIN2.FillGradientColor = Color.Red
                Else
                    shpIN2.FillGradientColor = Color.Lime
                End If
                If (s And 4) <> 0 Then
                    shpIN3.FillGradientColor = Color.Red
                Else
                    shpIN3.FillGradientColor = Color.Lime
                End If
                If (s And 8) <> 0 Then
                    shpIN4.FillGradientColor = Color.Red
                Else
                    shpIN4.FillGradientColor = Color.Lime
                End If
                If (s And 32768) <> 0 Then
                    lblAdd1.BackColor = Color.Lime
                Else
                    lblAdd1.BackColor = Color.White
                End If
            Case 1
                If (s And 1) <> 0 Then
                    shpIN5.FillGradientColor = Color.Red
                Else
                    shpIN5.FillGradientColor = Color.Lime
                End If
                If (s And 2) <> 0 Then
                    shpIN6.FillGradientColor = Color.Red
                Else
                    shpIN6.FillGradientColor = Color.Lime
                End If
                If (s And 4) <> 0 Then
                    shpIN7.FillGradientColor = Color.Red
                Else
                    shpIN7.FillGradientColor = Color.Lime
                End If
                If (s And 8) <> 0 Then
                    shpIN8.FillGradientColor = Color.Red
                Else
                    shpIN8.FillGradientColor = Color.Lime
                End If
                If (s And 32768) <> 0 Then
                    lblAdd2.BackColor = Color.Lime
                Else
                    lblAdd2.BackColor = Color.White
                End If
        End Select
    End Sub

    ''' <summary>
    ''' A diagnostic value of 3 or more paints the addressed half red; anything lower paints it
    ''' green. Offsets other than 0 and 1 are ignored.
    ''' </summary>
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        Select Case CInt(a) - CInt(DFXXAddress)
            Case 0
                If d >= 3 Then
                    shpModule1.BackColor = Color.Red
                    shpModule1.BorderColor = Color.OrangeRed
                Else
                    shpModule1.BackColor = Color.Green
                    shpModule1.BorderColor = Color.ForestGreen
                End If
            Case 1
                If d >= 3 Then
                    shpModule2.BackColor = Color.Red
                    shpModule2.BorderColor = Color.OrangeRed
                Else
                    shpModule2.BackColor = Color.Green
                    shpModule2.BorderColor = Color.ForestGreen
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Only hides the control; it stays in its parent's Controls collection.
    ''' </summary>
    Public Sub Delete()
        Me.Hide()
    End Sub
#End Region

#Region "Form Events"
    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdd1.DoubleClick, lblDesc8.DoubleClick, lblDesc7.DoubleClick, lblDesc6.DoubleClick, lblDesc5.DoubleClick, lblDesc4.DoubleClick, lblDesc3.DoubleClick, lblDesc2.DoubleClick, lblDesc1.DoubleClick, lblName.DoubleClick
        Dim obj As Object
        Dim txt As TextBox
        Dim lbl As Label
        For Each obj In Me.Parent.Controls
            If TypeOf obj Is TextBox Then
                txt = DirectCast(obj, TextBox)
                lbl = DirectCast(sender, Label)
                ' If an editor is already open, its text is first committed to the label edited
                ' before, unless that label's name starts with "lblAdd"; those labels are never
                ' overwritten here.
                If txt.Visible Then
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
                        frmGroup.lblEdit.Text = txt.Text
                    End If
                End If
                ' Records the label and this control's handle in frmGroup so the editor's text can
                ' be written back to the right control.
                frmGroup.lblEdit = lbl
                frmGroup.ChangeHandle = Me.Handle
                ' The label's coordinates are relative to this control, so the control's own Top
                ' and Left are added to place the TextBox over the label in parent coordinates.
                txt.Top = Me.Top + lbl.Top
                txt.Left = Me.Left + lbl.Left
                txt.Size = lbl.Size
                txt.Text = lbl.Text
                txt.Font = lbl.Font
                txt.SelectAll()
                txt.Visible = True
                txt.Focus()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Left button only. Ctrl is tested first, so Ctrl+Alt copies rather than deletes. Shift opens
    ''' the editor, but only on lblAdd1.
    ''' </summary>
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd1.MouseDown, lblAdd2.MouseDown, shpModule1.MouseDown, shpModule2.MouseDown
        Dim frm As frmGroup = DirectCast(Me.ParentForm, frmGroup)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                frm.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                frm.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                If sender Is lblAdd1 Then
                    lblDesc_DoubleClick(sender, e)
                End If
            End If
        End If
    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdd1.MouseEnter, lblAdd2.MouseEnter, lblDesc1.MouseEnter, lblDesc2.MouseEnter, lblDesc3.MouseEnter, lblDesc4.MouseEnter, lblDesc5.MouseEnter, lblDesc6.MouseEnter, lblDesc7.MouseEnter, lblDesc8.MouseEnter, lblName.MouseEnter
        ' Assumes the form's own parent form is an mdiMaps; the tooltip repeats the label's
        ' current text.
        Dim MainMDI As mdiMaps = DirectCast(Me.ParentForm.ParentForm, mdiMaps)
        MainMDI.tltSupervisor.SetToolTip(DirectCast(sender, Label), DirectCast(sender, Label).Text)
    End Sub

    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpIN2.MouseEnter, shpIN3.MouseEnter, shpIN4.MouseEnter, shpIN5.MouseEnter, shpIN6.MouseEnter, shpIN7.MouseEnter, shpIN8.MouseEnter
        Dim MainMDI As mdiMaps = DirectCast(Me.ParentForm.ParentForm, mdiMaps)
        ' Shows the lamp's Tag as a tooltip just right of the lamp for 1000 ms.
        Dim shp As OvalShape = DirectCast(sender, OvalShape)
        MainMDI.tltSupervisor.Show(CStr(shp.Tag), _
            Me, shp.Left + shp.Width, shp.Top, 1000)
    End Sub
#End Region

End Class
