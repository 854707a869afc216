' Draws one module on a group map as a user control: an address label, a name, four description
' labels and four round input indicators. The host sets Address, Label and Description, sizes the
' control for a zoom level with ShowLabels or HideLabels, and repaints it from status and
' diagnostic values through UpdateStatus and SetDiagnostic. Double-clicking a label moves a
' TextBox of the parent over it for inline editing and records the label and this control's handle
' in frmGroup. A left click with Ctrl, Alt or Shift asks the parent frmGroup to copy or delete the
' module, or starts editing. Tooltips use the one held by the grandparent mdiMaps form.
Option Strict On
Option Explicit On 

Imports Microsoft.VisualBasic.PowerPacks

Public Class ucDFWRX
    Private DFXXAddress As Byte = 1
    Public Property Address() As Byte
        Get
            Address = DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            DFXXAddress = Value
            lblAdd.Text = Format$(DFXXAddress, "")
            ' The accessible description joins the module name looked up from ID with the address,
            ' so address 5 ends in "-5".
            Me.AccessibleDescription = GetModuleNameFromID(Me.ID) & "-" & Format$(DFXXAddress, "")
        End Set
    End Property

    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            ' This is the default property, so instance(a) works. It is True only when the address
            ' matches and t is zero; any nonzero t gives False.
            ValidAddress = (a = DFXXAddress) AndAlso (t = 0)
        End Get
    End Property
    Public ReadOnly Property ID() As Byte
        Get
            ID = 161
        End Get
    End Property
    Public Property Position() As Integer
        Get
            Position = Me.Left
        End Get
        Set(ByVal value As Integer)
            Me.Left = value
        End Set
    End Property
    Public Property Label() As String
        Get
            Label = lblName.Text
        End Get
        Set(ByVal value As String)
            lblName.Text = value
        End Set
    End Property

    Public Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1
                    Description = lblDesc1.Text
                Case 2
                    Description = lblDesc2.Text
                Case 3
                    Description = lblDesc3.Text
                Case 4
                    Description = lblDesc4.Text
                Case Else
                    ' Indices outside 1 to 4 read as Nothing and are ignored by the setter.
                    ' DescriptionNum reports the same count of 4.
                    Description = Nothing
            End Select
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
            End Select
        End Set
    End Property
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            DescriptionNum = 4
        End Get
    End Property
    Public Sub Shrink(ByVal s As SizeF)
        Dim sh As Shape
        ' Every shape in ShapeContainer1 is scaled by the same factor; labels are not scaled here.
        For Each sh In ShapeContainer1.Shapes
            sh.Scale(s)
        Next
    End Sub

    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        ' The width doubles per zoom step: zoom 1 gives 120, zoom 2 gives 240, zoom 3 gives 480.
        shpModule.Width = CInt(2 ^ (DFXXZoom - 1) * 120)
        ' Each label keeps a margin equal to its Left offset on both sides.
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left
        Me.Width = CInt(2 ^ (DFXXZoom - 1) * 120)
    End Sub

    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        ' The collapsed width is a third of the expanded one, so zoom 2 gives 80 instead of 240.
        shpModule.Width = CInt(2 ^ (DFXXZoom - 1) * 40)
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left
        Me.Width = CInt(2 ^ (DFXXZoom - 1) * 40)
    End Sub

    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        ' The low four bits drive inputs 1 to 4: a set bit is red and a clear bit is lime. For
        ' example, s = &H8005 turns IN1 and IN3 red and IN2 and IN4 lime, and the top bit turns
        ' the address label lime.
        If (s And &H1) <> 0 Then
            shpIN1.FillGradientColor = Color.Red
        Else
            shpIN1.FillGradientColor = Color.Lime
        End If
        If (s And &H2) <> 0 Then
            shpIN2.FillGradientColor = Color.Red
        Else
            shpIN2.FillGradientColor = Color.Lime
        End If
        If (s And &H4) <> 0 Then
            shpIN3.FillGradientColor = Color.Red
        Else
            shpIN3.FillGradientColor = Color.Lime
        End If
        If (s And &H8) <> 0 Then
            shpIN4.FillGradientColor = Color.Red
        Else
            shpIN4.FillGradientColor = Color.Lime
        End If
        If (s And &H8000) <> 0 Then
            lblAdd.BackColor = Color.Lime
        Else
            lblAdd.BackColor = Color.White
        End If
    End Sub

    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        ' Values 0 to 2 show green; 3 and above show red.
        If d < 3 Then
            shpModule.BackColor = Color.Green
        Else
            shpModule.BackColor = Color.Red
        End If
    End Sub

    Public Sub Delete()
        ' Hiding leaves the control in its parent's Controls collection.
        Me.Hide()
    End Sub

    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc4.DoubleClick, lblDesc3.DoubleClick, lblDesc2.DoubleClick, lblDesc1.DoubleClick, lblName.DoubleClick, lblAdd.DoubleClick
        ' This make it possible to edit the labels of the module
        Dim t As Object
        For Each t In Me.Parent.Controls
            If TypeOf t Is TextBox Then
                With DirectCast(t, TextBox)
                    Dim lbl As Label = DirectCast(sender, Label)
                    ' If an edit is still open, its text is first written back to the label edited
                    ' before. Labels whose name starts with "lblAdd" never receive edited text.
                    If .Visible Then
                        If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
                            frmGroup.lblEdit.Text = .Text
                        End If
                    End If
                    ' frmGroup keeps the label and this control's handle so that it can apply the
                    ' edit later.
                    frmGroup.lblEdit = lbl
                    frmGroup.ChangeHandle = Me.Handle
                    ' The label's offset is added to this control's position, which places the
                    ' textbox over the label in parent coordinates.
                    .Top = Me.Top + lbl.Top
                    .Left = Me.Left + lbl.Left
                    .Size = lbl.Size
                    .Text = lbl.Text
                    .Font = lbl.Font
                    ' Show the textbox control
                    .SelectAll()
                    .Visible = True
                    .Focus()
                End With
            End If
        Next
    End Sub

    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpModule.MouseDown, lblAdd.MouseDown
        Dim frm As frmGroup
        ' The cast assumes the parent form is a frmGroup and throws otherwise.
        frm = DirectCast(Me.ParentForm, frmGroup)
        If e.Button = MouseButtons.Left Then
            ' Ctrl is tested before Alt and Shift, so a Ctrl+Alt click copies rather than deletes.
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                'this is a way to detect the control key
                frm.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                frm.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                ' A Shift-click starts editing only from the address label, not from the module
                ' shape.
                If sender Is lblAdd Then
                    lblDesc_DoubleClick(sender, e)
                End If
            End If
        End If
    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc4.MouseEnter, lblDesc3.MouseEnter, lblDesc2.MouseEnter, lblDesc1.MouseEnter, lblName.MouseEnter, lblAdd.MouseEnter
        Dim mdi As mdiMaps
        ' The tooltip is on the grandparent form, and the cast throws if that form is not an
        ' mdiMaps.
        mdi = DirectCast(Me.ParentForm.ParentForm, mdiMaps)
        mdi.tltSupervisor.SetToolTip(DirectCast(sender, Label), DirectCast(sender, Label).Text)
    End Sub

    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpIN2.MouseEnter, shpIN3.MouseEnter, shpIN4.MouseEnter
        Dim mdi As mdiMaps
        mdi = DirectCast(Me.ParentForm.ParentForm, mdiMaps)
        With DirectCast(sender, OvalShape)
            ' Shows the indicator's Tag text just to the right of the shape for 1000 ms.
            mdi.tltSupervisor.Show(CStr(.Tag), Me, .Left + .Width, .Top, 1000)
        End With
    End Sub
End Class
