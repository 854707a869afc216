' A supervisor-map user control for one addressed module with two halves. The input half (t = 0)
' turns a status word into seven indicator shapes and a scaled reading, and the output half (t =
' 1) shows two bytes in decimal or hex. The host filters updates by address with ValidAddress,
' then feeds them through UpdateStatus and SetDiagnostic, while ShowLabels and HideLabels size the
' control by zoom. Ticking chkIn claims this address's Map input slot for this ID. Entering the
' second output byte sends both bytes to the device through SetOut and clsDriver.
Option Strict Off
Option Explicit On

Imports DXPDriver
Imports Microsoft.VisualBasic.PowerPacks

Public Class ucDFDALI

	''' <summary>
	''' Bus address of the module, also used as the index into Map when the input half is claimed or
	''' released.
	''' </summary>
	Dim DFXXAddress As Byte = 1

	''' <summary>
	''' ZVal and FSVal are the zero and full-scale values that map the raw byte 0..255 onto the
	''' displayed reading; the defaults give the raw byte unchanged.
	''' </summary>
	Const DEF_MIN As Single = 0
	Const DEF_FS8 As Single = 255
	Dim ZVal As Single = DEF_MIN
	Dim FSVal As Single = DEF_FS8

	Dim VAdd(0 To 8) As Integer

	''' <summary>
	''' Set while chkIn_CheckedChanged unchecks the box itself, so the re-raised event returns at
	''' once instead of releasing the Map slot.
	''' </summary>
	Dim InRefused As Boolean = False

	Public Property Address() As Byte

		Get
			Address = DFXXAddress
		End Get
		Set(ByVal Value As Byte)
			DFXXAddress = Value
			lblAdd.Text = Format(DFXXAddress)
			' Builds the description from the module name for ID and the address, separated by
			' "-".
			Me.AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format(DFXXAddress)
		End Set
	End Property

	''' <summary>
	''' Default property: True only when a equals this address and either t is nonzero or the input
	''' half is enabled. With address 5 and chkIn unchecked, ValidAddress(5) is False while
	''' ValidAddress(5, 1) is True.
	''' </summary>
	Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
		Get
			ValidAddress = False
			If a <> DFXXAddress Then Exit Property
			Select Case t
				Case 0
					If chkIn.Checked Then ValidAddress = True
				Case Else
					ValidAddress = True
			End Select
		End Get
	End Property

	Public ReadOnly Property ID() As Byte
		Get
			ID = 163
		End Get
	End Property

	Public Property Position() As Integer
		Get
			Position = Me.Left
		End Get

		Set(ByVal Value As Integer)
			Me.Left = Value
		End Set
	End Property

	Public Property Label() As String

		Get
			Label = lblName.Text
		End Get

		Set(ByVal txt As String)
			lblName.Text = txt
		End Set
	End Property

	''' <summary>
	''' Index 1 to 6 map to lblDesc1 to lblDesc6, 7 and 8 to lblDesc25 and lblDesc26, and 9 to
	''' lblDesc7. Any other index reads Nothing and is ignored on set.
	''' </summary>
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
				Case 5
					Description = lblDesc5.Text
				Case 6
					Description = lblDesc6.Text
				Case 7
					Description = lblDesc25.Text
				Case 8
					Description = lblDesc26.Text
				Case 9
					Description = lblDesc7.Text
			End Select
		End Get

		Set(ByVal Value As String)
			Select Case i
				Case 1
					lblDesc1.Text = Value
				Case 2
					lblDesc2.Text = Value
				Case 3
					lblDesc3.Text = Value
				Case 4
					lblDesc4.Text = Value
				Case 5
					lblDesc5.Text = Value
				Case 6
					lblDesc6.Text = Value
				Case 7
					lblDesc25.Text = Value
				Case 8
					lblDesc26.Text = Value
				Case 9
					lblDesc7.Text = Value
			End Select
		End Set
	End Property

	Public ReadOnly Property DescriptionNum() As Integer
		Get
			DescriptionNum = 9
		End Get
	End Property

	''' <summary>
	''' Only index 1 is served; setting it raises chkIn_CheckedChanged, which may claim or refuse
	''' the Map slot.
	''' </summary>
	Public Property Checked(ByVal i As Integer) As Boolean
		Get
			Select Case i
				Case 1
					Checked = chkIn.Checked
			End Select
		End Get
		Set(ByVal Value As Boolean)
			Select Case i
				Case 1
					chkIn.Checked = Value
			End Select
		End Set
	End Property

	''' <summary>
	''' Any index other than 1 reads DEF_MIN here, while FSInfo below returns 0 for such an index.
	''' </summary>
	Public Property ZInfo(ByVal i As Integer) As Single
		Get
			ZInfo = DEF_MIN
			Select Case i
				Case 1
					ZInfo = ZVal
			End Select
		End Get
		Set(ByVal Value As Single)
			Select Case i
				Case 1
					ZVal = Value
			End Select
		End Set
	End Property

	Public Property FSInfo(ByVal i As Integer) As Single
		Get
			Select Case i
				Case 1
					FSInfo = FSVal
			End Select
		End Get
		Set(ByVal Value As Single)
			Select Case i
				Case 1
					FSVal = Value
			End Select
		End Set
	End Property

	''' <summary>
	''' Scales every shape in ShapeContainer1 by s; labels keep their size.
	''' </summary>
	Public Sub Shrink(ByVal s As SizeF)
		Dim Sh As Shape

		For Each Sh In ShapeContainer1.Shapes
			Sh.Scale(s)
		Next
	End Sub

	Public Sub ShowLabels(ByVal DFXXZoom As Integer)
		Dim ctl As Object
		' Each half's width doubles per zoom step: zoom 1 gives 120, zoom 2 gives 240, zoom 3
		' gives 480, and the whole control is twice that.
		shpModule1.Width = (2 ^ (DFXXZoom - 1)) * 120
		shpModule2.Width = (2 ^ (DFXXZoom - 1)) * 120
		shpModule2.Left = shpModule1.Width
		lblAdd.Width = shpModule1.Width + shpModule2.Width - (2 * lblAdd.Left)
		' Every lblDesc label is shown first, then the input ones are hidden again when the input
		' half is disabled, so lblDesc25 and lblDesc26 stay visible either way.
		For Each ctl In Me.Controls
			If TypeOf ctl Is Label Then
				If LeftStr(CType(ctl, Label).Name, 7) = "lblDesc" Then
					CType(ctl, Label).Visible = True
				End If
			End If
		Next
		If Not chkIn.Checked Then
			lblIn1.Visible = False
			shpIN1.Visible = False
			shpIN2.Visible = False
			shpIN3.Visible = False
			shpIN4.Visible = False
			shpIN5.Visible = False
			shpIN6.Visible = False
			shpIN7.Visible = False

			lblDesc1.Visible = False
			lblDesc2.Visible = False
			lblDesc3.Visible = False
			lblDesc4.Visible = False
			lblDesc5.Visible = False
			lblDesc6.Visible = False
			lblDesc7.Visible = False
		End If
		lblName.Width = shpModule1.Width + shpModule2.Width - (2 * lblName.Left)
		lblOut1.Left = shpModule2.Left + lblAdd.Left
		lblOut2.Left = shpModule2.Left + lblAdd.Left
		lblDecHex.Left = shpModule2.Left + lblAdd.Left
		shpFrame.Width = (2 ^ (DFXXZoom - 1)) * 2 * 120
		Me.Width = (2 ^ (DFXXZoom - 1)) * 2 * 120
	End Sub

	''' <summary>
	''' Same layout as ShowLabels at 40 per half per zoom step, with every lblDesc label hidden.
	''' </summary>
	Public Sub HideLabels(ByVal DFXXZoom As Integer)
		Dim ctl As Object
		shpModule1.Width = (2 ^ (DFXXZoom - 1)) * 40
		shpModule2.Width = (2 ^ (DFXXZoom - 1)) * 40
		shpModule2.Left = shpModule1.Width
		lblAdd.Width = shpModule1.Width + shpModule2.Width - (2 * lblAdd.Left)
		lblName.Width = shpModule1.Width + shpModule2.Width - (2 * lblName.Left)
		For Each ctl In Me.Controls
			If TypeOf ctl Is Label Then
				If LeftStr(CType(ctl, Label).Name, 7) = "lblDesc" Then
					CType(ctl, Label).Visible = False
				End If
			End If
		Next
		lblOut1.Left = shpModule2.Left + lblAdd.Left
		lblOut2.Left = shpModule2.Left + lblAdd.Left
		lblDecHex.Left = shpModule2.Left + lblAdd.Left
		shpFrame.Width = (2 ^ (DFXXZoom - 1)) * 2 * 40
		Me.Width = (2 ^ (DFXXZoom - 1)) * 2 * 40
	End Sub

	''' <summary>
	''' For t = 0, and only while chkIn is checked, bits &amp;H200 to &amp;H8000 each colour one
	''' indicator red when set and lime when clear. The low byte is the analog value. For t = 1, s
	''' holds both output bytes.
	''' </summary>
	Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Integer, ByVal t As Integer)
		Dim Val1 As String
		Dim RealVal As Single
		If t = 0 Then
			If chkIn.Checked Then
				If (s And &H200) <> 0 Then
					shpIN7.FillGradientColor = Color.Red
				Else
					shpIN7.FillGradientColor = Color.Lime
				End If
				If (s And &H400) <> 0 Then
					shpIN1.FillGradientColor = Color.Red
				Else
					shpIN1.FillGradientColor = Color.Lime
				End If
				If (s And &H800) <> 0 Then
					shpIN2.FillGradientColor = Color.Red
				Else
					shpIN2.FillGradientColor = Color.Lime
				End If
				If (s And &H1000) <> 0 Then
					shpIN3.FillGradientColor = Color.Red
				Else
					shpIN3.FillGradientColor = Color.Lime
				End If
				If (s And &H2000) <> 0 Then
					shpIN4.FillGradientColor = Color.Red
				Else
					shpIN4.FillGradientColor = Color.Lime
				End If
				If (s And &H4000) <> 0 Then
					shpIN5.FillGradientColor = Color.Red
				Else
					shpIN5.FillGradientColor = Color.Lime
				End If
				If (s And &H8000) <> 0 Then
					shpIN6.FillGradientColor = Color.Red
				Else
					shpIN6.FillGradientColor = Color.Lime
				End If

				s = s And &HFF

				' Example: ZVal 0, FSVal 100, low byte 128 gives 128 * 100 / 255 ≈ 50.196, shown
				' as its first five characters, "50.19".
				RealVal = ZVal + s * (FSVal - ZVal) / DEF_FS8
				Val1 = LeftStr(Format(RealVal), 5)

				lblIn1.Text = Val1
			End If
		ElseIf t = 1 Then
			' High byte goes to lblOut1 and low byte to lblOut2. For s = &H1234, hex mode shows
			' "12" and "34"; decimal mode shows "18" and "52".
			If smnuPopupHex.Checked Then
				lblOut1.Text = Hex(s \ &H100)
				lblOut2.Text = Hex(s And &HFF)
			Else
				lblOut1.Text = CStr(s \ &H100)
				lblOut2.Text = CStr(s And &HFF)
			End If
		End If
	End Sub

	''' <summary>
	''' A d of 3 or more paints the chosen half red; lower values paint it green. t selects the
	''' input half (0) or output half (1).
	''' </summary>
	Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
		If t = 0 Then
			If d >= 3 Then
				shpModule1.BackColor = Color.Red
				shpModule1.BorderColor = Color.OrangeRed
			Else
				shpModule1.BackColor = Color.Green
				shpModule1.BorderColor = Color.ForestGreen
			End If
		ElseIf t = 1 Then
			If d >= 3 Then
				shpModule2.BackColor = Color.Red
				shpModule2.BorderColor = Color.OrangeRed
			Else
				shpModule2.BackColor = Color.Green
				shpModule2.BorderColor = Color.ForestGreen
			End If
		End If
	End Sub

	Public Sub Delete()
		Me.Hide()
	End Sub

	Private Const CMD_SET_OUTPUT As Byte = &H10 'set output
	Private Sub SetOut(ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte)
		Dim OldHandle As IntPtr

		' Locked is set to this control's handle for the exchange. The command goes out with the
		' address and both data bytes. Only a processed reply that acknowledges sets PollAddress
		' to 255 + a.
		clsDriver.Locked = Me.Handle
		clsDriver.Transmit(CMD_SET_OUTPUT, a, dh, dl)

		If clsDriver.DataAvailable Then
			clsDriver.Process()
			If clsDriver.Ack() Then
				clsSupervisor.PollAddress = 255 + a
			End If
		End If

		' OldHandle is never assigned, so Locked goes back to IntPtr.Zero.
		clsDriver.Locked = OldHandle
	End Sub

	''' <summary>
	''' Each TextBox on the parent is moved over the clicked label and takes its text and font.
	''' frmGroup.lblEdit records the label, and ChangeHandle records this control.
	''' </summary>
	Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc1.DoubleClick, lblDesc2.DoubleClick, lblDesc3.DoubleClick, lblDesc4.DoubleClick, lblDesc5.DoubleClick, lblDesc6.DoubleClick, _
			lblDesc25.DoubleClick, lblDesc26.DoubleClick, lblName.DoubleClick, lblAdd.DoubleClick, lblDesc7.DoubleClick
		Dim ctl As Object
		Dim oTxt As TextBox
		Dim oLbl As Label

		For Each ctl In Me.Parent.Controls
			If TypeOf ctl Is TextBox Then
				oTxt = ctl
				oLbl = sender
				' When a TextBox is already open, its text is first written back to the label
				' being edited, unless that label's name starts with "lblAdd".
				If oTxt.Visible Then
					If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
						frmGroup.lblEdit.Text = oTxt.Text
					End If
				End If
				frmGroup.lblEdit = oLbl
				frmGroup.ChangeHandle = Me.Handle
				oTxt.Top = Me.Top + oLbl.Top
				oTxt.Left = Me.Left + oLbl.Left
				oTxt.Size = oLbl.Size
				oTxt.Text = oLbl.Text
				oTxt.Font = oLbl.Font
				oTxt.SelectAll()
				oTxt.Visible = True
				oTxt.Focus()
			End If
		Next

	End Sub

	''' <summary>
	''' Left click only. The modifier checks run in order, so Ctrl copies the module even if Alt or
	''' Shift is also held. Shift starts editing only when the click lands on lblAdd.
	''' </summary>
	Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd.MouseDown, shpModule1.MouseDown, shpModule2.MouseDown
		Dim pfrmGroup As frmGroup

		pfrmGroup = Me.ParentForm
		If e.Button = Windows.Forms.MouseButtons.Left Then
			If (System.Windows.Forms.Control.ModifierKeys And Keys.Control) = Keys.Control Then
				Call pfrmGroup.CopyModule(Me.Handle)
			ElseIf (System.Windows.Forms.Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
				Call pfrmGroup.DeleteModule(Me.Handle)
			ElseIf (System.Windows.Forms.Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
				If sender Is lblAdd Then
					Call lblDesc_DoubleClick(sender, e)
				End If
			End If
		End If
	End Sub

	''' <summary>
	''' The tooltip shows the label's full text, which may be cut off on screen. The parent form's
	''' parent must be an mdiMaps.
	''' </summary>
	Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc1.MouseEnter, lblDesc2.MouseEnter, lblDesc3.MouseEnter, lblDesc4.MouseEnter, lblDesc5.MouseEnter, lblDesc6.MouseEnter, _
			lblDesc25.MouseEnter, lblDesc26.MouseEnter, lblName.MouseEnter, lblAdd.MouseEnter, lblDesc7.MouseEnter
		Dim frmMDI As mdiMaps
		Dim x As Label

		x = sender
		frmMDI = Me.ParentForm.ParentForm
		frmMDI.tltSupervisor.SetToolTip(x, x.Text)

	End Sub

	Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpIN2.MouseEnter, shpIN3.MouseEnter, shpIN4.MouseEnter, shpIN5.MouseEnter, shpIN6.MouseEnter, shpIN7.MouseEnter
		Dim frmMDI As mdiMaps
		Dim Sh As OvalShape

		Sh = sender
		frmMDI = Me.ParentForm.ParentForm
		' Shows the shape's Tag just to the right of the shape for 1000 ms.
		frmMDI.tltSupervisor.Show(CStr(Sh.Tag), Me, Sh.Left + Sh.Width, Sh.Top, 1000)

	End Sub

	Private Sub lblInOut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblIn1.MouseEnter, lblOut1.MouseEnter, lblOut2.MouseEnter
		Dim frmMDI As mdiMaps
		Dim x As Label

		x = sender
		frmMDI = Me.ParentForm.ParentForm
		' These labels take their tooltip from AccessibleName rather than their shown text.
		frmMDI.tltSupervisor.SetToolTip(x, x.AccessibleName)

	End Sub

	Private Sub chkIn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIn.CheckedChanged
		Dim frmGroup As frmGroup

		' Blocks the nested event raised when the refusal branch below resets the box.
		If InRefused Then Exit Sub
		frmGroup = Me.ParentForm

		If chkIn.Checked Then
			' Refused when the slot already holds a nonzero ID of another module type. The refusal
			' exits before Fail is reset.
			If Map(DFXXAddress).Inp.ID <> 0 And Map(DFXXAddress).Inp.ID <> ID Then
				InRefused = True
				chkIn.Checked = False
				InRefused = False
				Exit Sub
			Else
				lblIn1.Visible = True
				shpIN1.Visible = True
				shpIN2.Visible = True
				shpIN3.Visible = True
				shpIN4.Visible = True
				shpIN5.Visible = True
				shpIN6.Visible = True
				shpIN7.Visible = True
				' Input description labels appear only when the group form has labels switched on.
				If frmGroup.LabelVisible Then
					lblDesc1.Visible = True
					lblDesc2.Visible = True
					lblDesc3.Visible = True
					lblDesc4.Visible = True
					lblDesc5.Visible = True
					lblDesc6.Visible = True
					lblDesc7.Visible = True
				End If
				shpModule1.Visible = True
				Map(DFXXAddress).Inp.ID = ID
			End If
		Else
			lblIn1.Visible = False
			shpIN1.Visible = False
			shpIN2.Visible = False
			shpIN3.Visible = False
			shpIN4.Visible = False
			shpIN5.Visible = False
			shpIN6.Visible = False
			shpIN7.Visible = False
			lblDesc1.Visible = False
			lblDesc2.Visible = False
			lblDesc3.Visible = False
			lblDesc4.Visible = False
			lblDesc5.Visible = False
			lblDesc6.Visible = False
			lblDesc7.Visible = False
			shpModule1.Visible = False
			Map(DFXXAddress).Inp.ID = 0
		End If
		' After a claim or a release, the fail count is cleared and the input half is repainted
		' green.
		Map(DFXXAddress).Inp.Fail = 0
		Call SetDiagnostic(Map(DFXXAddress).Inp.Fail, DFXXAddress, 0)
	End Sub

	''' <summary>
	''' Opens this control's own txtOut over an output label, in this control's coordinates. It
	''' copies the label's AccessibleDescription ("1" or "2") so the Enter handler knows which byte
	''' it is editing.
	''' </summary>
	Private Sub lblOut_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles lblOut1.Click, lblOut2.Click
		Dim iLbl As Label = New Label
		iLbl = sender
		txtOut.Top = iLbl.Top
		txtOut.Left = iLbl.Left
		txtOut.Size = iLbl.Size
		txtOut.Text = iLbl.Text
		txtOut.Font = iLbl.Font
		txtOut.AccessibleDescription = iLbl.AccessibleDescription
		txtOut.Tag = iLbl.Tag
		txtOut.SelectAll()
		txtOut.BringToFront()
		txtOut.Visible = True
		txtOut.Focus()
	End Sub

	''' <summary>
	''' When the digit check returns True, or the key is "." or ",", the handler exits before
	''' e.Handled, so the key reaches the box. Every other key is suppressed after its action.
	''' </summary>
	Private Sub txtOut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOut.KeyPress
		Dim x As Integer
		Dim xx As Double
		If smnuPopupHex.Checked Then
			If InputHexDigit(Asc(e.KeyChar)) Then
				Exit Sub
			End If
		Else
			If InputDigit(Asc(e.KeyChar)) Then
				Exit Sub
			End If
		End If
		If e.KeyChar = "." Then
			Exit Sub
		ElseIf e.KeyChar = "," Then
			Exit Sub
		ElseIf Asc(e.KeyChar) = Keys.Escape Then
			txtOut.Visible = False
		ElseIf Asc(e.KeyChar) = Keys.Enter Then
			If smnuPopupHex.Checked Then
				' Values over 255 are clamped before conversion; for example, hex "1FF" becomes
				' "FF", which gives 255.
				If Int(Val("&H" & txtOut.Text)) > 255 Then
					txtOut.Text = "FF"
				End If
				x = CInt(Val("&H" & txtOut.Text))
			Else
				If Int(Val(txtOut.Text)) > 255 Then
					txtOut.Text = CStr(255)
				End If
				x = CInt(Val(txtOut.Text))
			End If
			' Byte 1 only updates lblOut1. Byte 2 updates lblOut2 and sends both bytes, so the
			' first byte must be set before the second for the new value to go out.
			xx = Val(txtOut.AccessibleDescription)
			If xx = 1 Then
				If smnuPopupHex.Checked Then
					lblOut1.Text = Hex(x)
				Else
					lblOut1.Text = CStr(x)
				End If
			ElseIf xx = 2 Then
				If smnuPopupHex.Checked Then
					lblOut2.Text = Hex(x)
					SetOut(DFXXAddress, CByte("&H" & lblOut1.Text), x)
				Else
					lblOut2.Text = CStr(x)
					SetOut(DFXXAddress, lblOut1.Text, x)
				End If
			End If
			txtOut.Visible = False
		End If
		e.Handled = True
	End Sub

	''' <summary>
	''' Leaving the box discards the edit without changing the label.
	''' </summary>
	Private Sub txtOut_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOut.LostFocus
		txtOut.Visible = False
	End Sub

	''' <summary>
	''' Switches the display mode and converts every label tagged "1" or "2" between hex and
	''' decimal; for example, "FF" becomes "255" in decimal mode.
	''' </summary>
	Private Sub smnuPopupHex_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles smnuPopupHex.Click
		Dim ctl As Object
		If smnuPopupHex.Checked Then
			smnuPopupHex.Checked = False
			For Each ctl In Me.Controls
				If TypeOf ctl Is Label Then
					If CType(ctl, Label).AccessibleDescription = "1" Or CType(ctl, Label).AccessibleDescription = "2" Then
						CType(ctl, Label).Text = CStr(CInt(Val("&H" & CType(ctl, Label).Text)))
					End If
				End If
			Next
			lblDecHex.Text = "DEC"
		Else
			smnuPopupHex.Checked = True
			For Each ctl In Me.Controls
				If TypeOf ctl Is Label Then
					If CType(ctl, Label).AccessibleDescription = "1" Or CType(ctl, Label).AccessibleDescription = "2" Then
						CType(ctl, Label).Text = Hex(CType(ctl, Label).Text)
					End If
				End If
			Next
			lblDecHex.Text = "HEX"
		End If
	End Sub

End Class
