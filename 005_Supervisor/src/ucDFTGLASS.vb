' Shows one temperature input of an addressed module as a label and a vertical bar that grows from
' the bottom of a fixed scale. UpdateStatus takes a 16-bit status word. Its low 15 bits hold the
' raw reading and its top bit colours the address label. SetDiagnostic colours the module body.
' Double-clicking a label moves a shared TextBox on the parent over it for editing. The properties
' keep the address label and the accessible description in step with the stored address.
Option Strict On
Option Explicit On
Imports System.Math

Public Class ucDFTGLASS
  Private DFXXAddress As Byte = 1
  Private Const T_MIN As Double = -10
  Private Const T_MAX As Double = 41.1
  Private Const OFF_SET As Integer = 273 * 10
  ''' <summary>
  ''' Raw bounds of the bar: (-10*10)+2730 = 2630 at the bottom and (41.1*10)+2730 = 3141 at the
  ''' top.
  ''' </summary>
  Private Const VALFIELD_AT_ZEROBAR_T As Integer = CInt(T_MIN * 10 + OFF_SET)
  Private Const VALFIELD_AT_FSBAR_T As Integer = CInt(T_MAX * 10 + OFF_SET)

  'Proprieta' del modulo
  Public Property Address() As Byte
    Get
      Return DFXXAddress
    End Get
    Set(ByVal value As Byte)
      DFXXAddress = value
      lblAdd.Text = Format$(DFXXAddress, "")
      ' This is rebuilt on every address change, so it always ends in the current address.
      AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format$(DFXXAddress, "")
    End Set
  End Property
  Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
    Get
      If a <> DFXXAddress Then Return False
      ' With an Integer, comparing to Nothing means comparing to 0, so a match needs the same
      ' address and t equal to 0.
      If t <> Nothing Then Return False
      Return True
    End Get
  End Property
  Public ReadOnly Property ID() As Byte
    Get
      Return 56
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
  Public Property Description(ByVal i As Integer) As String
    Get
      ' Only index 1 exists. Any other index reads Nothing, and setting it changes nothing.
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

  'Metodi del modulo
  Public Sub Shrink(ByVal s As SizeF)
    For Each shp As PowerPacks.Shape In ShapeContainer1.Shapes
      shp.Scale(s)
    Next
  End Sub
  Public Sub ShowLabels(ByVal DFXXZoom As Integer)
    ' Width doubles with each zoom step: 120 at zoom 1, 240 at zoom 2. The labels keep a margin
    ' equal to their Left on both sides.
    shpModule.Width = CInt(Pow(2, DFXXZoom - 1) * 120)
    lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
    lblName.Width = shpModule.Width - 2 * lblName.Left
    Width = CInt(Pow(2, DFXXZoom - 1) * 120)
  End Sub
  Public Sub HideLabels(ByVal DFXXZoom As Integer)
    ' This is the same scaling as ShowLabels, with a base of 40 instead of 120.
    shpModule.Width = CInt(Pow(2, DFXXZoom - 1) * 40)
    lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
    lblName.Width = shpModule.Width - 2 * lblName.Left
    Width = CInt(Pow(2, DFXXZoom - 1) * 40)
  End Sub
  Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)
    Dim actual_t As Integer = s And &H7FFF
    ' Raw 0 and 0x7FFF are special codes. Each shows a message and pins the bar to the bottom or
    ' the top of the scale.
    If actual_t = 0 Then
      lblIn1.Text = LMsg(2)
      actual_t = VALFIELD_AT_ZEROBAR_T
    ElseIf actual_t = &H7FFF Then
      lblIn1.Text = LMsg(3)
      actual_t = VALFIELD_AT_FSBAR_T
    Else
      ' Other readings are clamped to 2630..3141 before display. For example, raw 2930 shows
      ' "20.0".
      If actual_t < VALFIELD_AT_ZEROBAR_T Then actual_t = VALFIELD_AT_ZEROBAR_T
      If actual_t > VALFIELD_AT_FSBAR_T Then actual_t = VALFIELD_AT_FSBAR_T
      lblIn1.Text = Format$(CDbl(actual_t - OFF_SET) / 10, "0.0")
    End If
    ' The bar height is the fraction of the range. For raw 2930 that is (2930-2630)/511, about
    ' 0.59 of the scale height.
    shpIN1.Height = CInt(shpScale1.Height * (CDbl(actual_t - VALFIELD_AT_ZEROBAR_T) / (VALFIELD_AT_FSBAR_T - VALFIELD_AT_ZEROBAR_T)))
    ' The top is anchored so the bar rises from the scale's bottom edge.
    shpIN1.Top = shpScale1.Top + shpScale1.Height - shpIN1.Height
    If (s And &H8000) <> Nothing Then
      lblAdd.BackColor = Color.Lime
    Else
      lblAdd.BackColor = Color.White
    End If
  End Sub
  Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
    ' Only the level matters here. Values 3 and up show red, lower values show green, and a and t
    ' are ignored.
    If d >= 3 Then
      shpModule.BackColor = Color.Red
    Else
      shpModule.BackColor = Color.Green
    End If
  End Sub
  Public Sub Delete()
    Hide()
  End Sub

  'Gestione eventi dei Form
  Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lblDesc1.DoubleClick, lblAdd.DoubleClick, lblName.DoubleClick
    For Each ctl As Object In Parent.Controls
      If TypeOf ctl Is TextBox Then
        Dim tb As TextBox = CType(ctl, TextBox)
        Dim lbl As Label = CType(sender, Label)
        ' If an edit is still open, its text is written back to the label being edited first,
        ' except for address labels.
        If tb.Visible Then
          If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
            frmGroup.lblEdit.Text = tb.Text
          End If
        End If
        frmGroup.lblEdit = lbl
        frmGroup.ChangeHandle = Handle
        ' The TextBox is placed in parent coordinates, so the control's own offset is added to the
        ' label's.
        tb.Top = Top + lbl.Top
        tb.Left = Left + lbl.Left
        tb.Size = lbl.Size
        tb.Text = lbl.Text
        tb.Font = lbl.Font
        tb.SelectAll()
        tb.Visible = True
        tb.Focus()
      End If
    Next
  End Sub
  Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd.MouseDown, shpModule.MouseDown
    Dim f As frmGroup = CType(ParentForm, frmGroup)
    If e.Button = Windows.Forms.MouseButtons.Left Then
      ' Ctrl is checked before Alt and Alt before Shift, so only one action runs per click. Shift
      ' opens the editor only from the address label.
      If (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Control) = System.Windows.Forms.Keys.Control Then
        f.CopyModule(Handle)
      ElseIf (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Alt) = System.Windows.Forms.Keys.Alt Then
        f.DeleteModule(Handle)
      ElseIf (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Shift) = System.Windows.Forms.Keys.Shift Then
        If sender Is lblAdd Then
          lblDesc_DoubleClick(sender, e)
        End If
      End If
    End If
  End Sub
  Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc1.MouseEnter, lblName.MouseEnter, lblAdd.MouseEnter, lblIn1.MouseEnter
    Dim MainForm As mdiMaps = CType(ParentForm.ParentForm, mdiMaps)
    MainForm.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
  End Sub
  Private Sub shpINo_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpScale1.MouseEnter
    Dim MainForm As mdiMaps = CType(ParentForm.ParentForm, mdiMaps)
    Dim shp As PowerPacks.RectangleShape = CType(sender, PowerPacks.RectangleShape)
    ' The shape's Tag is shown to its right for 1000 ms.
    MainForm.tltSupervisor.Show(CStr(shp.Tag), Me, CInt(shp.Left + shp.Width), CInt(shp.Top), 1000)
  End Sub
  Private Sub shpINr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpBulb1.MouseEnter
    Dim MainForm As mdiMaps = CType(ParentForm.ParentForm, mdiMaps)
    Dim shp As PowerPacks.OvalShape = CType(sender, PowerPacks.OvalShape)
    MainForm.tltSupervisor.Show(CStr(shp.Tag), Me, CInt(shp.Left + shp.Width), CInt(shp.Top), 1000)
  End Sub
End Class
