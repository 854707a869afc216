' Button handlers for a form that drives a module through DXPDriver.clsDriver: output buttons and
' the poll and preset buttons send one SetDFOUT command each, Read and Program exchange a
' configuration byte with the module's EEPROM, and the mapping buttons edit or save local controls
' only. In this file ModuleAddress is assigned only by Read and Program, from txtAdd, so commands
' sent by the other buttons go to whatever address was stored last. Read and Program open the port
' if needed and lock the driver to this form before talking to the module. Both clear the lock
' again on every path after it is taken.
Option Strict Off
Option Explicit On
Partial Class frmDFDALI64Cfg
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
#End Region 
	
	
	Private Sub btnOn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnOn0.Click, btnOn3.Click, btnOn2.Click, btnOn1.Click, btnOn29.Click, btnOn30.Click, btnOn16.Click, btnOn24.Click, btnOn28.Click, btnOn17.Click, btnOn18.Click, btnOn19.Click, btnOn31.Click, btnOn25.Click, btnOn21.Click, btnOn26.Click, btnOn23.Click, btnOn27.Click, btnOn20.Click, btnOn22.Click, btnOn13.Click, btnOn14.Click, btnOn8.Click, btnOn12.Click, btnOn15.Click, btnOn9.Click, btnOn10.Click, btnOn11.Click, btnOn6.Click, btnOn4.Click, btnOn7.Click, btnOn5.Click, btnOn53.Click, btnOn32.Click, btnOn61.Click, btnOn62.Click, btnOn48.Click, btnOn33.Click, btnOn56.Click, btnOn34.Click, btnOn35.Click, btnOn60.Click, btnOn49.Click, btnOn37.Click, btnOn50.Click, btnOn39.Click, btnOn51.Click, btnOn63.Click, btnOn57.Click, btnOn36.Click, btnOn38.Click, btnOn43.Click, btnOn58.Click, btnOn42.Click, btnOn41.Click, btnOn47.Click, btnOn55.Click, btnOn59.Click, btnOn44.Click, btnOn52.Click, btnOn40.Click, btnOn46.Click, btnOn45.Click, btnOn54.Click
		Dim Btn As System.Windows.Forms.Button = eventSender
		Dim ID As Integer
		Dim Add As Byte
		ID = CInt(Btn.Tag)
		' Only the low six bits of the tag are used, plus one, so tag 0 targets address 1 and tag
		' 63 targets address 64.
		Add = CByte((ID And 63) + 1)
		lblStatus.Text = ""
		' The output buttons send 100 and the Off buttons send 0 as the last argument.
		Call SetDFOUT(16, ModuleAddress, Add, 100)
	End Sub
	
	Private Sub btnOffg_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnOff32g.Click, btnOff63g.Click, btnOff62g.Click, btnOff61g.Click, btnOff60g.Click, btnOff59g.Click, btnOff58g.Click, btnOff57g.Click, btnOff56g.Click, btnOff55g.Click, btnOff54g.Click, btnOff53g.Click, btnOff52g.Click, btnOff51g.Click, btnOff50g.Click, btnOff49g.Click, btnOff48g.Click, btnOff47g.Click, btnOff46g.Click, btnOff45g.Click, btnOff44g.Click, btnOff43g.Click, btnOff42g.Click, btnOff41g.Click, btnOff40g.Click, btnOff39g.Click, btnOff38g.Click, btnOff37g.Click, btnOff36g.Click, btnOff35g.Click, btnOff34g.Click, btnOff33g.Click
		Dim Btn As System.Windows.Forms.Button = eventSender
		Dim ID As Integer
		Dim Add As Byte
		ID = CInt(Btn.Tag)
		' The low five bits of the tag select one of 32 outputs, and is3364 picks the upper or
		' lower bank. For example, tag 5 gives 38 when is3364 is set and 6 when it is not.
		If is3364 Then
			Add = CByte((ID And 31) + 33)
		Else
			Add = CByte((ID And 31) + 1)
		End If
		lblStatus.Text = ""
		Call SetDFOUT(16, ModuleAddress, Add, 0)
	End Sub
	
	Private Sub btnOng_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnOn32g.Click, btnOn63g.Click, btnOn62g.Click, btnOn61g.Click, btnOn60g.Click, btnOn59g.Click, btnOn58g.Click, btnOn57g.Click, btnOn56g.Click, btnOn55g.Click, btnOn54g.Click, btnOn53g.Click, btnOn52g.Click, btnOn51g.Click, btnOn50g.Click, btnOn49g.Click, btnOn48g.Click, btnOn47g.Click, btnOn46g.Click, btnOn45g.Click, btnOn44g.Click, btnOn43g.Click, btnOn42g.Click, btnOn41g.Click, btnOn40g.Click, btnOn39g.Click, btnOn38g.Click, btnOn37g.Click, btnOn36g.Click, btnOn35g.Click, btnOn34g.Click, btnOn33g.Click
		Dim Btn As System.Windows.Forms.Button = eventSender
		Dim ID As Integer
		Dim Add As Byte
		ID = CInt(Btn.Tag)
		If is3364 Then
			Add = CByte((ID And 31) + 33)
		Else
			Add = CByte((ID And 31) + 1)
		End If
		lblStatus.Text = ""
		Call SetDFOUT(16, ModuleAddress, Add, 100)
	End Sub
	
	Private Sub btnPollOff_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnPollOff0.Click
		lblStatus.Text = ""
		Call SetDFOUT(16, ModuleAddress, 0, CMD_POLLOFF)
		' The timer is stopped while waiting so no scheduled tick fires in between. One tick is
		' then run directly so the result shows at once, and re-enabling restarts the timer's
		' interval from now.
		tmrPoll.Enabled = False
		Call WaitFor(250)
		Call tmrPoll_Tick(eventSender, eventArgs)
		tmrPoll.Enabled = True
	End Sub
	
	Private Sub btnPollOn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnPollOn0.Click
		lblStatus.Text = ""
		Call SetDFOUT(16, ModuleAddress, 0, CMD_POLLON)
		tmrPoll.Enabled = False
		Call WaitFor(250)
		Call tmrPoll_Tick(eventSender, eventArgs)
		tmrPoll.Enabled = True
	End Sub
	
	Private Sub btnPreset_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnPreset.Click
		' If no option is checked, Destination keeps its previous value. Non-numeric text in
		' txtGroup or txtSingle makes CInt throw.
		If optBroadcast.Checked Then
			Destination = 0
		ElseIf optGroup.Checked Then 
			' Group numbers start at 1, so group 1 maps to CMD_GROUP1 itself, group 2 to
			' CMD_GROUP1 + 1, and so on.
			Destination = CByte(CInt(txtGroup.Text) - 1 + CMD_GROUP1)
		ElseIf optSingle.Checked Then 
			Destination = CByte(CInt(txtSingle.Text) - 1 + 1)
		End If
		' Val reads the leading number of the text. A result outside 0 to 255 makes CByte throw.
		Call SetDFOUT(16, ModuleAddress, Destination, CByte(Val(txtPreset.Text)))
	End Sub

	Private Sub btnProgram_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnProgram.Click
		Dim oldLocked As IntPtr
		Dim Preset As Byte
		' If the port is closed, the driver dialog gets one chance to open it, and the click is
		' dropped if it stays closed.
		If Not DXPDriver.clsDriver.PortOpen Then
			DXPDriver.clsDriver.ShowDriver()
			If Not DXPDriver.clsDriver.PortOpen Then
				Exit Sub
			End If
		End If
		DXPDriver.clsDriver.WaitPendingRx()
		ModuleAddress = CByte(txtAdd.Text)
		' The driver is locked to this form's handle before the exchange. The label at the end
		' therefore has to run on every path reached after this line.
		DXPDriver.clsDriver.Locked = Me.Handle
		MaxRetry = DXPDriver.clsDriver.SetRetry()
		If Not ReadID(ModuleAddress, 111, 179, lblStatus) Then
			GoTo Error_Renamed
		End If
		Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		' The two sub-options only count when chkAddress is checked. For example, Address and
		' Address1 checked with chkReg clear gives 1 + 2 = 3.
		If chkAddress.Checked Then
			Preset = 1
			If chkAddress1.Checked Then
				Preset = CByte(Preset + 2)
			End If
			If chkReg.Checked Then
				Preset = CByte(Preset + CMD_NOP)
			End If
		Else
			Preset = 0
		End If
		If Not ProgramDFOUTEEPROM(ModuleAddress, 1, Preset, lblStatus) Then
			GoTo Error_Renamed
		End If
		lblStatus.Text = ""
' Reached on success and on failure. On failure lblStatus is not cleared, so it keeps whatever the
' failing call left there.
Error_Renamed: 
		Cursor.Current = System.Windows.Forms.Cursors.Default
		DXPDriver.clsDriver.Locked = oldLocked
	End Sub

	Private Sub btnRead_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnRead.Click
		Dim oldLocked As IntPtr
		If Not DXPDriver.clsDriver.PortOpen Then
			DXPDriver.clsDriver.ShowDriver()
			If Not DXPDriver.clsDriver.PortOpen Then
				Exit Sub
			End If
		End If
		DXPDriver.clsDriver.WaitPendingRx()
		ModuleAddress = CByte(txtAdd.Text)
		DXPDriver.clsDriver.Locked = Me.Handle
		MaxRetry = DXPDriver.clsDriver.SetRetry()
		If Not ReadID(ModuleAddress, 111, 179, lblStatus) Then
			GoTo Error_Renamed
		End If
		Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		If Not ReadDFOUTEEPROM(ModuleAddress, 1, lblStatus) Then
			GoTo Error_Renamed
		End If
		' Byte 3 of the reply is decoded bit by bit: bit value 1 sets chkAddress, 2 sets
		' chkAddress1, and 128 sets chkReg.
		If DXPDriver.clsDriver.RxData(3) And 1 Then
			chkAddress.Checked = True
		Else
			chkAddress.Checked = False
		End If
		If DXPDriver.clsDriver.RxData(3) And 2 Then
			chkAddress1.Checked = True
		Else
			chkAddress1.Checked = False
		End If
		If DXPDriver.clsDriver.RxData(3) And 128 Then
			chkReg.Checked = True
		Else
			chkReg.Checked = False
		End If
		lblStatus.Text = ""
Error_Renamed: 
		Cursor.Current = System.Windows.Forms.Cursors.Default
		DXPDriver.clsDriver.Locked = oldLocked
	End Sub
	
	Private Sub btnReset_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnReset.Click
		Dim i As Integer
		Dim ctl As Object
		' Every control is scanned once per index, so each text box tagged 0 to 63 gets its tag
		' plus one. For example, tag 0 shows "1".
		For i = 0 To 63
			For	Each ctl In tpgMapping.Controls 
				If TypeOf ctl Is System.Windows.Forms.TextBox Then
					If CInt(CType(ctl, System.Windows.Forms.TextBox).Tag) = i Then
						CType(ctl, System.Windows.Forms.TextBox).Text = Format(i + 1)
					End If
				End If
			Next ctl
		Next 
	End Sub
	
	Private Sub btnSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnSave.Click
		Dim i As Integer
		Dim j As Integer
		' The buffer holds NROWSCMD + 1 rows of STORE_DTR_SCENE bytes each.
		Dim Strg(STORE_DTR_SCENE * (NROWSCMD + 1) - 1) As Byte
		' The name is cleared first so that cancelling the dialog leaves it empty and nothing is
		' written.
		dlgSave.FileName = ""
		dlgSave.Filter = LMsg(89)
		dlgSave.FilterIndex = 1
		dlgSave.DefaultExt = ".DALI"
		dlgSave.ShowDialog()
		If dlgSave.FileName <> "" Then
			Try
				For i = 0 To NROWSCMD
					For j = 0 To 63
						' Convert.ToString turns a Nothing cell into "", so empty and unset cells
						' both store 0. Row 2, column 5 lands at 2 * STORE_DTR_SCENE + 5.
						If Convert.ToString(dgvGroup.Item(j, i).Value) <> "" Then
							Strg(i * STORE_DTR_SCENE + j) = 1
						Else
							Strg(i * STORE_DTR_SCENE + j) = 0
						End If
					Next 
				Next 
				System.IO.File.WriteAllBytes(dlgSave.FileName, Strg)
			Catch ex As Exception
				MsgBox(ex.Message)
			End Try
		End If
	End Sub
	
	Private Sub btnSelect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnSelect.Click
		Dim i As Integer
		Dim ctl As Object
		For i = 0 To 63
			For	Each ctl In tpgMapping.Controls 
				If TypeOf ctl Is System.Windows.Forms.CheckBox Then
					' Only check boxes whose names begin with chkMap are touched. Those tagged
					' below STORE_DTR_SCENE are checked, and the rest tagged up to 63 are cleared.
					If LeftStr(CType(ctl, System.Windows.Forms.CheckBox).Name, 6) = "chkMap" Then
						If CInt(CType(ctl, System.Windows.Forms.CheckBox).Tag) = i Then
							If i < STORE_DTR_SCENE Then
								CType(ctl, System.Windows.Forms.CheckBox).Checked = True
							Else
								CType(ctl, System.Windows.Forms.CheckBox).Checked = False
							End If
						End If
					End If
				End If
			Next ctl
		Next 
	End Sub
End Class
