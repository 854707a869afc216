' Draws one bus module as a user control that answers for a base address and up to three addresses
' after it, and shows its live state there. Callers check each received word with ValidAddress,
' then pass it to UpdateStatus or SetDiagnostic, which turn bits and offset-encoded values into
' indicator colors, text and a bar. ShowLabels and HideLabels lay out the same four-column drawing
' at a wide or narrow column width for a zoom level. Edits flow the other way: txtOut and the
' virtual indicators encode a value or bit mask and send it through SetOut, which sets
' clsDriver.Locked to this control's handle for the exchange. Description labels are edited
' through a TextBox owned by the parent, tracked in frmGroup.
#Region "Imports"
Imports Microsoft.VisualBasic.PowerPacks
Imports DXPDriver
#End Region

Public Class ucDFTZ

#Region "Members"

  'Properties Private Members
  Private DFXXAddress As Byte = 1

#End Region

#Region "Constants"

  Private Const T_MIN As Double = 0
  Private Const T_MAX As Double = 45
  ''' <summary>
  ''' Raw value that reads as 0.0, since displayed value = (raw - OFF_SET) / 10. For example, 2730
  ''' shows 0.0 and 2955 shows 22.5.
  ''' </summary>
  Private Const OFF_SET As Integer = 2730
  Private Const VALFIELD_AT_ZEROBAR_T As Integer = OFF_SET
  ''' <summary>
  ''' 450 counts above OFF_SET, which is 45.0 after dividing by 10 and matches T_MAX. It is the
  ''' clamp ceiling and the full-bar value for the offset-1 reading.
  ''' </summary>
  Private Const VALFIELD_AT_FSBAR_T As Integer = 3180

  Private Const T_MIN_SP As Double = 0
  Private Const T_MAX_SP As Double = 35.5
  Private Const VALFIELD_AT_ZEROBAR_T_SP As Integer = OFF_SET
  ''' <summary>
  ''' 355 counts above OFF_SET gives 35.5, matching T_MAX_SP. It is the clamp ceiling for the
  ''' offset-2 reading.
  ''' </summary>
  Private Const VALFIELD_AT_FSBAR_T_SP As Integer = 3085

#End Region

#Region "Properties"
  '=====================================
  'Address property procedures
  '=====================================
  Public Property Address() As Byte
    Get
      Return DFXXAddress
    End Get
    Set(ByVal Value As Byte)
      ' Values above 252 are ignored, and the old address and captions stay, because the control
      ' uses addresses up to base+3.
      If Value > 252 Then
      Else
        DFXXAddress = Value
        lblAdd1.Text = Format(DFXXAddress, "")
        ' Captions show the addresses each group uses. For base 10, lblAdd1 shows 10, lblAdd2
        ' shows 11-12 and lblAdd3 shows 11-13.
        lblAdd2.Text = Format(DFXXAddress + 1, "") & "-" & Format(DFXXAddress + 2, "")
        lblAdd3.Text = Format(DFXXAddress + 1, "") & "-" & Format(DFXXAddress + 3, "")
        ' AccessibleDescription is set to the name from GetModuleNameFromID(ID), a dash, and the
        ' base address.
        Me.AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format(DFXXAddress, "")
      End If
    End Set
  End Property


  '=====================================
  'ValidAddress property procedures
  '=====================================
  Default Public ReadOnly Property ValidAddress(a As Byte, Optional t As Integer = 0) As Boolean
    Get
      ' t selects the address group: 0 accepts base..base+2, 1 accepts base..base+3, and any other
      ' t rejects. With base 10, address 13 is valid only for t = 1. These ranges match the
      ' offsets UpdateStatus and SetDiagnostic handle.
      Select Case t
        Case 0
          If (a >= DFXXAddress And a <= DFXXAddress + 2) Then Return True Else Return False
        Case 1
          If (a >= DFXXAddress And a <= DFXXAddress + 3) Then Return True Else Return False
        Case Else
          Return False
      End Select
    End Get
  End Property

  '=====================================
  'ID property procedures
  '=====================================
  Public ReadOnly Property ID() As Byte
    Get
      ' Fixed module type number, passed to GetModuleNameFromID in the Address setter.
      Return 89
    End Get
  End Property

  '=====================================
  'Position property procedures
  '=====================================
  Public Property Position As Integer
    Get
      Return Me.Left
    End Get
    Set(ByVal v As Integer)
      Me.Left = v
    End Set
  End Property


  '=====================================
  'Label property procedures
  '=====================================
  Public Property Label As String
    Get
      Return lblName.Text
    End Get
    Set(ByVal v As String)
      lblName.Text = v
    End Set
  End Property

  '=======================
  'Description property procedures
  '=======================
  Public Property Description(ByVal i As Integer) As String
    Get
      ' Only indexes 1, 2, 8, 9, 10, 12, 15, 17-20 and 22 have a label. Any other index returns
      ' Nothing, and the setter ignores it.
      Select Case i
        Case 1 ' Oper
          Return lblDesc1.Text
        Case 2 ' Oper
          Return lblDesc2.Text
        Case 8 ' Oper
          Return lblDesc8.Text
        Case 9 ' Oper
          Return lblDesc9.Text
        Case 10 ' Oper
          Return lblDesc10.Text
        Case 12 ' Oper
          Return lblDesc12.Text
        Case 15 ' Oper
          Return lblDesc15.Text
        Case 17 ' Oper
          Return lblDesc17.Text
        Case 18 ' Oper
          Return lblDesc18.Text
        Case 19 ' Oper
          Return lblDesc19.Text
        Case 20 ' Oper
          Return lblDesc20.Text
        Case 22 ' Oper
          Return lblDesc22.Text

      End Select
    End Get
    Set(ByVal value As String)
      Select Case i
        Case 1 ' Oper
          lblDesc1.Text = value
        Case 2 ' Oper
          lblDesc2.Text = value
        Case 8 ' Oper
          lblDesc8.Text = value
        Case 9 ' Oper
          lblDesc9.Text = value
        Case 10 ' Oper
          lblDesc10.Text = value
        Case 12 ' Oper
          lblDesc12.Text = value
        Case 15 ' Oper
          lblDesc15.Text = value
        Case 17 ' Oper
          lblDesc17.Text = value
        Case 18 ' Oper
          lblDesc18.Text = value
        Case 19 ' Oper
          lblDesc19.Text = value
        Case 20 ' Oper
          lblDesc20.Text = value
        Case 22 ' Oper
          lblDesc22.Text = value
      End Select
    End Set
  End Property

  '===============================
  'DescriptionNum Property procedures
  '===============================
  Public ReadOnly Property DescriptionNum() As Integer
    Get
      ' This is the highest valid Description index, not the number of labels. A loop from 1 to
      ' this value hits gaps that return Nothing.
      Return 22
    End Get
  End Property

#End Region

#Region "Functions"
  '=====================================
  'Shrink function
  '=====================================
  Public Sub Shrink(ByVal s As SizeF)
    Dim ctrl As Shape
    ' Scales every shape in ShapeContainer1 by s. Labels and other controls are not resized here.
    For Each ctrl In Me.ShapeContainer1.Shapes
      ctrl.Scale(s)
    Next ctrl
  End Sub
  '=====================================
  'ShowLabels function
  '=====================================
  Public Sub ShowLabels(ByVal DFXXZoom As Integer)
    ' Column width is 120 times 2^(zoom-1): zoom 1 gives 120 and zoom 2 gives 240. The frame and
    ' the control span four columns, which is 960 at zoom 2.
    shpFrame.Width = 2 ^ (DFXXZoom - 1) * 4 * 120
    shpModule1.Width = 2 ^ (DFXXZoom - 1) * 120
    shpModule2.Width = 2 ^ (DFXXZoom - 1) * 120
    shpModule3.Width = 2 ^ (DFXXZoom - 1) * 120
    shpModule4.Width = 2 ^ (DFXXZoom - 1) * 120
    shpModule5.Width = 2 ^ (DFXXZoom - 1) * 120
    shpModule6.Width = 2 ^ (DFXXZoom - 1) * 120
    shpModule7.Width = 2 ^ (DFXXZoom - 1) * 120
    shpModule8.Width = 2 ^ (DFXXZoom - 1) * 120
    shpModule9.Width = 2 ^ (DFXXZoom - 1) * 120

    ' Columns are placed from shpModule1.Width, so widths must be set first. Module 2 goes in
    ' column 1, modules 3, 8 and 9 in column 2, and modules 4 to 7 stack in column 3.
    shpModule2.Left = shpModule1.Width
    shpModule3.Left = 2 * shpModule1.Width
    shpModule4.Left = 3 * shpModule1.Width
    shpModule5.Left = 3 * shpModule1.Width
    shpModule6.Left = 3 * shpModule1.Width
    shpModule7.Left = 3 * shpModule1.Width
    shpModule8.Left = 2 * shpModule1.Width
    shpModule9.Left = 2 * shpModule1.Width

    ' lblAdd1.Left serves as the inner margin on both sides. lblAdd1 spans columns 0-1, lblAdd2
    ' column 2 and lblAdd3 column 3. lblAdd2.Left must be set before lblAdd3 and the In/Out
    ' labels, which copy it.
    lblAdd1.Width = 2 * shpModule1.Width - 2 * lblAdd1.Left
    lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
    lblAdd3.Width = shpModule1.Width - 2 * lblAdd1.Left
    lblAdd2.Left = 2 * shpModule1.Width + lblAdd1.Left
    lblAdd3.Left = shpModule1.Width + lblAdd2.Left
    lblIn1.Left = lblAdd2.Left
    lblIn2.Left = lblAdd2.Left
    lblOut1.Left = lblAdd3.Left
    lblOut2.Left = lblAdd3.Left
    lblOut3.Left = lblAdd3.Left

    lblName.Width = 4 * shpModule1.Width - 2 * lblName.Left

    ' Description labels are found by the name prefix lblDesc, so any label with that prefix is
    ' shown or hidden with them.
    For Each ctrl As Object In Me.Controls
      If TypeOf ctrl Is Label Then
        If LeftStr(CType(ctrl, Label).Name, 7) = "lblDesc" Then CType(ctrl, Label).Visible = True
      End If
    Next

    ' Virtual indicators sit one column to the right of shpIN1 and keep its inner offset.
    shpVIRT9.Left = shpModule1.Width + shpIN1.Left
    shpVIRT10.Left = shpModule1.Width + shpIN1.Left
    shpVIRT12.Left = shpModule1.Width + shpIN1.Left
    shpVIRT15.Left = shpModule1.Width + shpIN1.Left

    ' The bar scale and its fill share a left edge, offset from lblAdd2 by 12 scaled units. The
    ' bulb is offset by 8.
    shpScale17.Left = lblAdd2.Left + (2 ^ (DFXXZoom - 1) * 12)
    shpIN17.Left = shpScale17.Left
    shpBulb17.Left = lblAdd2.Left + (2 ^ (DFXXZoom - 1) * 8)

    Me.Width = 2 ^ (DFXXZoom - 1) * 4 * 120
  End Sub

  '=====================================
  'HideLabels function
  '=====================================
  Public Sub HideLabels(ByVal DFXXZoom As Integer)
    ' Same layout as ShowLabels, but at one third the column width (40 per column at zoom 1). Any
    ' shape added to one routine needs the same line in the other.
    shpFrame.Width = 2 ^ (DFXXZoom - 1) * 4 * 40
    shpModule1.Width = 2 ^ (DFXXZoom - 1) * 40
    shpModule2.Width = 2 ^ (DFXXZoom - 1) * 40
    shpModule3.Width = 2 ^ (DFXXZoom - 1) * 40
    shpModule4.Width = 2 ^ (DFXXZoom - 1) * 40
    shpModule5.Width = 2 ^ (DFXXZoom - 1) * 40
    shpModule6.Width = 2 ^ (DFXXZoom - 1) * 40
    shpModule7.Width = 2 ^ (DFXXZoom - 1) * 40
    shpModule8.Width = 2 ^ (DFXXZoom - 1) * 40
    shpModule9.Width = 2 ^ (DFXXZoom - 1) * 40

    shpModule2.Left = shpModule1.Width
    shpModule3.Left = 2 * shpModule1.Width
    shpModule4.Left = 3 * shpModule1.Width
    shpModule5.Left = 3 * shpModule1.Width
    shpModule6.Left = 3 * shpModule1.Width
    shpModule7.Left = 3 * shpModule1.Width
    shpModule8.Left = 2 * shpModule1.Width
    shpModule9.Left = 2 * shpModule1.Width

    lblAdd1.Width = 2 * shpModule1.Width - 2 * lblAdd1.Left
    lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
    lblAdd3.Width = shpModule1.Width - 2 * lblAdd1.Left
    lblAdd2.Left = 2 * shpModule1.Width + lblAdd1.Left
    lblAdd3.Left = shpModule1.Width + lblAdd2.Left
    lblIn1.Left = lblAdd2.Left
    lblIn2.Left = lblAdd2.Left
    lblOut1.Left = lblAdd3.Left
    lblOut2.Left = lblAdd3.Left
    lblOut3.Left = lblAdd3.Left

    lblName.Width = 4 * shpModule1.Width - 2 * lblName.Left

    For Each ctrl As Object In Me.Controls
      If TypeOf ctrl Is Label Then
        If LeftStr(CType(ctrl, Label).Name, 7) = "lblDesc" Then CType(ctrl, Label).Visible = False
      End If
    Next

    shpVIRT9.Left = shpModule1.Width + shpIN1.Left
    shpVIRT10.Left = shpModule1.Width + shpIN1.Left
    shpVIRT12.Left = shpModule1.Width + shpIN1.Left
    shpVIRT15.Left = shpModule1.Width + shpIN1.Left

    shpScale17.Left = lblAdd2.Left + (2 ^ (DFXXZoom - 1) * 12)
    shpIN17.Left = shpScale17.Left
    shpBulb17.Left = lblAdd2.Left + (2 ^ (DFXXZoom - 1) * 8)

    Me.Width = 2 ^ (DFXXZoom - 1) * 4 * 40
  End Sub

  '=====================================
  'Update status function
  '=====================================
  Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
    Dim tn As Integer
    ' Words with t = 0 come from base..base+2 and update indicators and readings. Any other t is
    ' the output group, base..base+3, which only updates the lblOut texts. The offset a - base
    ' picks the word, and offsets with no case are ignored.
    If t = 0 Then
      Select Case a - DFXXAddress
        Case 0
          ' Bit n-1 drives indicator n: bit 0 drives shpIN1, bit 7 drives shpIN8 and bit 14 drives
          ' shpVIRT15. A set bit shows red and a clear bit shows lime.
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
          If (s And (2 ^ 7)) <> 0 Then
            shpIN8.FillGradientColor = Color.Red
          Else
            shpIN8.FillGradientColor = Color.Lime
          End If
          If (s And (2 ^ 8)) <> 0 Then
            shpVIRT9.FillGradientColor = Color.Red
          Else
            shpVIRT9.FillGradientColor = Color.Lime
          End If
          If (s And (2 ^ 9)) <> 0 Then
            shpVIRT10.FillGradientColor = Color.Red
          Else
            shpVIRT10.FillGradientColor = Color.Lime
          End If
          If (s And (2 ^ 11)) <> 0 Then
            shpVIRT12.FillGradientColor = Color.Red
          Else
            shpVIRT12.FillGradientColor = Color.Lime
          End If
          If (s And (2 ^ 14)) <> 0 Then
            shpVIRT15.FillGradientColor = Color.Red
          Else
            shpVIRT15.FillGradientColor = Color.Lime
          End If
          ' Bit 15 is kept apart from the data bits and lights the address caption instead.
          If (s And &H8000) <> 0 Then
            lblAdd1.BackColor = Color.Lime
          Else
            lblAdd1.BackColor = Color.White
          End If

        Case 1
          ' The low 15 bits carry the reading. 0 and &H7FFF are special codes, shown as LMsg texts
          ' with the bar empty or full.
          tn = (s And &H7FFF)
          If tn = 0 Then
            lblIn1.Text = LMsg(2) ' sensor ok
            tn = VALFIELD_AT_ZEROBAR_T
          ElseIf tn = &H7FFF Then
            lblIn1.Text = LMsg(3)  'probe fail
            tn = VALFIELD_AT_FSBAR_T
          Else
            ' Other values are clamped to 2730..3180 before display and scaling, so the bar stays
            ' inside its scale. Raw 2955 shows 22.5 and fills half of shpScale17 (225 of 450).
            If tn < OFF_SET Then
              tn = VALFIELD_AT_ZEROBAR_T
            ElseIf tn > VALFIELD_AT_FSBAR_T Then
              tn = VALFIELD_AT_FSBAR_T
            End If
            lblIn1.Text = Format((tn - OFF_SET) / 10, "0.0")
          End If
          shpIN17.Height = shpScale17.Height * ((tn - VALFIELD_AT_ZEROBAR_T) / (VALFIELD_AT_FSBAR_T - VALFIELD_AT_ZEROBAR_T))
          ' Top is recomputed so the fill grows upward from the bottom of the scale.
          shpIN17.Top = shpScale17.Top + shpScale17.Height - shpIN17.Height

          If (s And &H8000) <> 0 Then
            lblAdd2.BackColor = Color.Lime
          Else
            lblAdd2.BackColor = Color.White
          End If

        Case 2
          ' Same encoding with a lower ceiling of 3085 (35.5), and no bar or special codes. Raw 0
          ' is clamped and shows 0.0.
          tn = (s And &H7FFF)
          If tn < OFF_SET Then
            tn = VALFIELD_AT_ZEROBAR_T_SP
          ElseIf tn > VALFIELD_AT_FSBAR_T_SP Then
            tn = VALFIELD_AT_FSBAR_T_SP
          End If
          lblIn2.Text = Format((tn - OFF_SET) / 10, "0.0")

      End Select
    Else
      ' Output words are not clamped: raw 2930 shows 20.0 and raw 0 shows -273.0. Offset 0 has
      ' nothing to show.
      tn = CInt(s And &H7FFF)
      tn = tn - OFF_SET
      Select Case a - DFXXAddress
        Case 0

        Case 1
          lblOut1.Text = Format(tn / 10, "0.0")

        Case 2
          lblOut2.Text = Format(tn / 10, "0.0")

        Case 3
          lblOut3.Text = Format(tn / 10, "0.0")

      End Select
    End If
  End Sub

  '=====================================
  'Set Diagnostic ID function
  '=====================================
  Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
    ' Any diagnostic code of 3 or more turns the module shape red, and lower codes show green.
    ' Input offsets 0-2 map to shapes 1, 8 and 9, and output offsets 0-3 map to shapes 2, 5, 6 and
    ' 7. Shapes 3 and 4 are not recolored here.
    If t = 0 Then
      Select Case a - DFXXAddress
        Case 0
          If (d >= 3) Then
            shpModule1.BackColor = Color.Red
            shpModule1.BorderColor = Color.OrangeRed
          Else
            shpModule1.BackColor = Color.Green
            shpModule1.BorderColor = Color.ForestGreen
          End If
        Case 1
          If (d >= 3) Then
            shpModule8.BackColor = Color.Red
            shpModule8.BorderColor = Color.OrangeRed
          Else
            shpModule8.BackColor = Color.Green
            shpModule8.BorderColor = Color.ForestGreen
          End If
        Case 2
          If (d >= 3) Then
            shpModule9.BackColor = Color.Red
            shpModule9.BorderColor = Color.OrangeRed
          Else
            shpModule9.BackColor = Color.Green
            shpModule9.BorderColor = Color.ForestGreen
          End If
      End Select
    Else
      Select Case a - DFXXAddress
        Case 0
          If (d >= 3) Then
            shpModule2.BackColor = Color.Red
            shpModule2.BorderColor = Color.OrangeRed
          Else
            shpModule2.BackColor = Color.Green
            shpModule2.BorderColor = Color.ForestGreen
          End If
        Case 1
          If (d >= 3) Then
            shpModule5.BackColor = Color.Red
            shpModule5.BorderColor = Color.OrangeRed
          Else
            shpModule5.BackColor = Color.Green
            shpModule5.BorderColor = Color.ForestGreen
          End If
        Case 2
          If (d >= 3) Then
            shpModule6.BackColor = Color.Red
            shpModule6.BorderColor = Color.OrangeRed
          Else
            shpModule6.BackColor = Color.Green
            shpModule6.BorderColor = Color.ForestGreen
          End If
        Case 3
          If (d >= 3) Then
            shpModule7.BackColor = Color.Red
            shpModule7.BorderColor = Color.OrangeRed
          Else
            shpModule7.BackColor = Color.Green
            shpModule7.BorderColor = Color.ForestGreen
          End If
      End Select
    End If
  End Sub


  '=================================================
  'Delete function, hides the ucDFTZ
  '=================================================
  Public Sub Delete()
    ' Only hides the control; it stays in the parent's Controls collection.
    Me.Hide()
  End Sub

  '=================================================
  'Set output
  '=================================================
  Private Sub SetOut(ByVal c As Byte, ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte)
    Dim OldHandle As IntPtr
    ' The driver stays locked to this control's handle through Transmit and Process. Locked is
    ' reset at the end whether or not a reply arrived.
    clsDriver.Locked = Me.Handle
    clsDriver.Transmit(c, a, dh, dl)
    If clsDriver.DataAvailable Then
      clsDriver.Process()
      If clsDriver.Ack Then
        ' On acknowledgement, PollAddress becomes &HFF plus the target address; for address 12
        ' that is 255 + 12 = 267.
        clsSupervisor.PollAddress = &HFF + a
      End If
    End If
    ' OldHandle is never assigned, so this stores IntPtr.Zero to release the driver.
    clsDriver.Locked = OldHandle
  End Sub
#End Region

#Region "Events"

  Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblName.DoubleClick, lblAdd1.DoubleClick, lblDesc22.DoubleClick, lblDesc20.DoubleClick, lblDesc19.DoubleClick, lblDesc18.DoubleClick, lblDesc17.DoubleClick, lblDesc15.DoubleClick, lblDesc12.DoubleClick, lblDesc10.DoubleClick, lblDesc9.DoubleClick, lblDesc8.DoubleClick, lblDesc2.DoubleClick, lblDesc1.DoubleClick
    Dim txt As TextBox
    Dim lbl As Label
    ' The editing TextBox belongs to the parent, so each TextBox there is moved over the clicked
    ' label, offset by this control's Left and Top.
    For Each ctrl As Object In Me.Parent.Controls
      If TypeOf ctrl Is TextBox Then
        txt = CType(ctrl, TextBox)
        lbl = CType(sender, Label)
        ' If an edit is already open, its text is first written back to the label edited before.
        ' Address captions (names starting with lblAdd) never receive a write-back this way.
        If (txt.Visible) Then
          If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then frmGroup.lblEdit.Text = txt.Text
        End If
        ' lblEdit and ChangeHandle record the label and module now being edited. The write-back
        ' above reads lblEdit on the next double-click.
        frmGroup.lblEdit = lbl
        frmGroup.ChangeHandle = Me.Handle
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
  Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpModule4.MouseDown, shpModule3.MouseDown, shpModule2.MouseDown, shpModule1.MouseDown, shpModule7.MouseDown, shpModule6.MouseDown, shpModule5.MouseDown, lblAdd3.MouseDown, lblAdd2.MouseDown, lblAdd1.MouseDown
    Dim frmG As frmGroup
    ' ParentForm must be a frmGroup.
    frmG = Me.ParentForm
    If (e.Button = Windows.Forms.MouseButtons.Left) Then
      ' Modifiers are checked in the order Ctrl, Alt, Shift, so Ctrl+Alt copies rather than
      ' deletes. Shift only opens the editor from lblAdd1, and a plain left click does nothing.
      If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
        frmG.CopyModule(Me.Handle)
      ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
        frmG.DeleteModule(Me.Handle)
      ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
        If (sender Is lblAdd1) Then lblDesc_DoubleClick(sender, e)
      End If
    End If
  End Sub
  Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblName.MouseEnter, lblAdd1.MouseEnter, lblDesc22.MouseEnter, lblDesc20.MouseEnter, lblDesc19.MouseEnter, lblDesc18.MouseEnter, lblDesc17.MouseEnter, lblDesc15.MouseEnter, lblDesc12.MouseEnter, lblDesc10.MouseEnter, lblDesc9.MouseEnter, lblDesc8.MouseEnter, lblDesc2.MouseEnter, lblDesc1.MouseEnter, lblAdd3.MouseEnter, lblAdd2.MouseEnter
    Dim mdichild As mdiMaps
    ' The tooltip repeats the label's own text, which helps when a narrow zoom clips it. The
    ' parent form's parent must be an mdiMaps.
    mdichild = CType(Me.ParentForm.ParentForm, mdiMaps)
    mdichild.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
  End Sub
  Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN8.MouseEnter, shpIN2.MouseEnter, shpIN1.MouseEnter, shpBulb17.MouseEnter
    Dim mdichild As mdiMaps
    mdichild = CType(Me.ParentForm.ParentForm, mdiMaps)
    Dim shp As OvalShape = CType(sender, OvalShape)
    ' Each shape shows its Tag for 1000 ms, just to the right of the shape.
    mdichild.tltSupervisor.Show(CStr(shp.Tag), Me, shp.Left + shp.Width, shp.Top, 1000)
  End Sub
  Private Sub shpVIRT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpVIRT15.MouseEnter, shpVIRT12.MouseEnter, shpVIRT10.MouseEnter, shpVIRT9.MouseEnter, shpScale17.MouseEnter, shpIN17.MouseEnter
    Dim mdichild As mdiMaps
    mdichild = CType(Me.ParentForm.ParentForm, mdiMaps)
    Dim shp As RectangleShape = CType(sender, RectangleShape)
    mdichild.tltSupervisor.Show(CStr(shp.Tag), Me, shp.Left + shp.Width, shp.Top, 1000)
  End Sub
  Private Sub lblInOut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOut1.MouseEnter, lblOut2.MouseEnter, lblOut3.MouseEnter, lblIn1.MouseEnter, lblIn2.MouseEnter
    Dim mdichild As mdiMaps
    mdichild = CType(Me.ParentForm.ParentForm, mdiMaps)
    mdichild.tltSupervisor.Show(CStr(CType(sender, Label).Tag), Me, CType(sender, Label).Left + CType(sender, Label).Width, CType(sender, Label).Top, 1000)
  End Sub
  Private Sub lblOut_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOut1.DoubleClick, lblOut2.DoubleClick, lblOut3.DoubleClick
    Dim lbl As New Label
    lbl = CType(sender, Label)
    ' txtOut uses this control's coordinates, so it goes straight to the label's position, unlike
    ' the parent-owned editor.
    txtOut.Top = lbl.Top
    txtOut.Left = lbl.Left
    txtOut.Size = lbl.Size
    txtOut.Text = lbl.Text
    txtOut.Font = lbl.Font
    ' The label's AccessibleDescription holds its address offset, which the Return handler adds to
    ' the base address.
    txtOut.AccessibleDescription = lbl.AccessibleDescription
    txtOut.SelectAll()
    txtOut.Visible = True
    txtOut.Focus()
  End Sub
  Private Sub txtOut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOut.KeyPress
    Dim pv As Integer
    ' Digits pass through unhandled, so they are typed. '.', ',' and '-' also reach the box,
    ' because Exit Sub skips e.Handled. Every other key, including Escape and Return, is swallowed
    ' after being acted on.
    If (InputDigit(Asc(e.KeyChar))) Then

    Else
      If CStr(e.KeyChar) = "." Then
        Exit Sub
      ElseIf CStr(e.KeyChar) = "," Then
        Exit Sub
      ElseIf CStr(e.KeyChar) = "-" Then
        Exit Sub
      ElseIf (Asc(e.KeyChar) = Keys.Escape) Then
        txtOut.Visible = False
      ElseIf (Asc(e.KeyChar) = Keys.Return) Then
        ' Bounds keep the encoding within 16 bits and non-negative: 6280 encodes to 65530 and -273
        ' encodes to 0.
        If CPoint(txtOut.Text) * 10 + OFF_SET > 65535 Then txtOut.Text = 6280
        If CPoint(txtOut.Text) * 10 + OFF_SET < 0 Then txtOut.Text = -273
        ' The value is encoded as value*10 + OFF_SET and sent as high and low bytes with command
        ' 16. For example, 20.5 gives 2935, so dh = 11 and dl = 119.
        pv = CInt(CPoint(txtOut.Text) * 10) + OFF_SET
        SetOut(16, DFXXAddress + Val(txtOut.AccessibleDescription), pv \ 256, pv And 255)
        txtOut.Visible = False
      End If
      e.Handled = True
    End If
  End Sub
  ''' <summary>
  ''' Leaving the box discards the text; only Return sends a value.
  ''' </summary>
  Private Sub txtOut_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOut.LostFocus
    txtOut.Visible = False
  End Sub


  'Fast on/off/set variable commands =================================================================
  Private Sub shpVIRT_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpVIRT9.MouseDown, shpVIRT10.MouseDown, shpVIRT12.MouseDown, shpVIRT15.MouseDown
    ' AccessibleDescription holds the 1-based indicator number, so bit = number - 1. This matches
    ' UpdateStatus, where bit n-1 drives indicator n.
    Dim bit As Byte = CByte(Val(CType(sender, Shape).AccessibleDescription) - 1)
    If (e.Button = Windows.Forms.MouseButtons.Left) Then
      ' Bits 0-7 use command 18 and bits 8-15 use command 19 with bit - 8; dh is the mask and dl
      ' the new state. A left click sets the bit and a right click clears it. Bit 11 sends command
      ' 19 with mask 8 and value 8 or 0.
      If bit < 8 Then
        SetOut(18, DFXXAddress, CByte(2 ^ bit), CByte(2 ^ bit))
      Else
        SetOut(19, DFXXAddress, CByte(2 ^ (bit - 8)), CByte(2 ^ (bit - 8)))
      End If
    ElseIf (e.Button = Windows.Forms.MouseButtons.Right) Then
      If bit < 8 Then
        SetOut(18, DFXXAddress, CByte(2 ^ bit), 0)
      Else
        SetOut(19, DFXXAddress, CByte(2 ^ (bit - 8)), 0)
      End If
    End If
  End Sub

#End Region

End Class
