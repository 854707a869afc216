' Handles the form's global command buttons: saving the StatusMemory bytes to a snapshot file,
' writing stored values to devices through SetDFOUT, clearing the grids, and loading or saving the
' Table IV image held in DFDALIEEPROM. Every send handler follows the same order: open the port if
' needed, ask for confirmation, wait for Busy to clear, check the module with ReadID, fill
' Destination and ByteH through SetDestination, then send frames spaced by WaitFor pauses. The
' frames use the form fields ModuleAddress, Destination, ByteH and ByteL, so SetDestination must
' run before ByteH is used. Any failed frame goes to ErrHandler, and both paths end at
' ReturnPoint, which restores the cursor and clears the status label.
Option Strict Off
Option Explicit On

Imports System.IO
Imports DXPDriver.clsDriver
Partial Public Class DaliConfigForm
	Inherits System.Windows.Forms.Form
	
	'Snapshot
	Private Sub btnSnapshot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSnapshot.Click
		dlgSave.Filter = LMsg(90) 'Snapshot File(*.scn)|*.scn
		dlgSave.FilterIndex = 1
		dlgSave.DefaultExt = ".SCN"
		dlgSave.FileName = ""
		dlgSave.ShowDialog()
		' FileName is reset to an empty string before the dialog and the dialog result is not
		' checked, so a cancelled dialog leaves the name empty and nothing is written.
		If (dlgSave.FileName <> "") Then
			Try
				' Any write error is reported to the user.
				File.WriteAllBytes(dlgSave.FileName, StatusMemory)
			Catch ex As Exception
				MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, Me.Text)

			End Try
		End If
	End Sub

	''' <summary>
	''' Sets Destination and ByteH for the broadcast, group or single option. When the group or
	''' single box holds no number it resets the cursor and status, shows the error and returns
	''' False before any frame is sent.
	''' </summary>
	Private Function SetDestination() As Boolean
		Try
			If (optBroadcast.Checked = True) Then
				Destination = 0
				ByteH = BROADCAST
			ElseIf (optGroup.Checked = True) Then
				Destination = CByte(CInt(txtGroup.Text) - 1 + CMD_GROUP1)
				' Group g gives Destination g-1+CMD_GROUP1 and address byte 128+2g-1 with the low bit
				' set, e.g. group 1 -> 129, group 16 -> 159.
				ByteH = 128 + (2 * CInt(txtGroup.Text) - 1)
			ElseIf (optSingle.Checked = True) Then
				' For a single address s the -1 and +1 cancel, so Destination is s and ByteH is
				' 2s-1, e.g. address 5 gives Destination 5 and ByteH 9. CInt on empty or
				' non-numeric text, and CByte on a result outside 0-255, throw and land in the
				' Catch. If no option is checked, both fields keep their previous values and True
				' is still returned.
				Destination = CByte(CInt(txtSingle.Text) - 1 + 1)
				ByteH = 2 * CInt(txtSingle.Text) - 1
			End If
		Catch ex As Exception
			' Callers switch to the wait cursor before calling here and exit straight away on
			' False without passing their ReturnPoint, so the cursor and status must be restored
			' here.
			Cursor = System.Windows.Forms.Cursors.Default
			lblStatus.Text = ""
			MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, Me.Text)
			Return False
		End Try
		Return True
	End Function
	
	
	Private Sub btnMin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMin.Click
		Dim Ans As Integer
		If (Not PortOpen) Then
			ShowDriver()
			If (Not PortOpen) Then Exit Sub
		End If
		
		Ans = CInt(MsgBox(LMsg(85), MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal + MsgBoxStyle.Question, Me.Text)) 'Queue commands and most of clvalue(d) management functions may affect the status. Do you wish to proceed with the command?
		
		If (Ans <> vbYes) Then Exit Sub
		
		' Blocks until Busy is False, so no frame starts while another exchange is in progress.
		Do While (Busy)
		Loop
		
		lblStatus.Text = ""
		' A failed check exits before the cursor is changed, so there is nothing to restore yet.
		If Not ReadID(ModuleAddress, 111, 163, lblStatus) Then Exit Sub
		
		Cursor = System.Windows.Forms.Cursors.WaitCursor
		lblStatus.Text = LMsg(182) 'Sending command...
		WaitFor(250)
		
		If Not SetDestination() Then Exit Sub
		
		If (chkMin.Checked) Then
			' When the box is checked, one frame carrying Destination and command code 137
			' replaces the four-frame store sequence below.
			If Not SetDFOUT(&H10, ModuleAddress, Destination, 137) Then
				GoTo ErrHandler
			End If
		Else
			' The first two frames load the value: the high byte &HA3 and then ByteL sent once.
			' The last two frames address the target with ByteH and send the store command with
			' CMD_GENERICL_TWICE.
			If Not SetDFOUT(&H10, ModuleAddress, CMD_GENERICH, &HA3) Then
				GoTo ErrHandler
			End If

			WaitFor(250)
			' Val gives 0 for empty or non-numeric text, so such input sends 0 as is. Any other
			' number n is sent as Rescale(n-1), e.g. "50" sends Rescale(49).
			If (Val(txtMin.Text) = 0) Then
				ByteL = 0
			Else
				ByteL = Rescale(Val(txtMin.Text) - 1)
			End If
			If Not SetDFOUT(&H10, ModuleAddress, CMD_GENERICL_ONCE, ByteL) Then
				GoTo ErrHandler
			End If

			WaitFor(250)
			If Not SetDFOUT(&H10, ModuleAddress, CMD_GENERICH, ByteH) Then
				GoTo ErrHandler
			End If

			WaitFor(250)
			ByteL = STORE_DTR_MIN_LEVEL
			' ByteH comes from SetDestination, so the store reaches the broadcast, group or single
			' target chosen on the form, not ModuleAddress.
			If Not SetDFOUT(&H10, ModuleAddress, CMD_GENERICL_TWICE, ByteL) Then
				GoTo ErrHandler
			End If

			WaitFor(1000)
		End If

		' This extra pause runs only on the success path. ErrHandler jumps to ReturnPoint and
		' skips it.
		WaitFor(250)
ReturnPoint:
		Cursor = System.Windows.Forms.Cursors.Default
		lblStatus.Text = ""
		Exit Sub

' Any failed SetDFOUT lands here, and the frames not yet sent are skipped.
ErrHandler:
		MsgBox(LMsg(88), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, Me.Text) 'IT Driver Command Error. You may try re-sending the command.
		GoTo ReturnPoint
	End Sub
	
	
	Private Sub btnMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMax.Click
		Dim Ans As Integer
		If (Not PortOpen) Then
			ShowDriver()
			If (Not PortOpen) Then Exit Sub
		End If
		
		Ans = CInt(MsgBox(LMsg(85), MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal + MsgBoxStyle.Question, Me.Text)) 'Queue commands and most of clvalue(d) management functions may affect the status. Do you wish to proceed with the command?
		
		If (Ans <> vbYes) Then Exit Sub
		
		Do While (Busy)
		Loop
		
		lblStatus.Text = ""
		If Not ReadID(ModuleAddress, 111, 163, lblStatus) Then Exit Sub
		
		Cursor = System.Windows.Forms.Cursors.WaitCursor
		lblStatus.Text = LMsg(182) 'Sending command...
		WaitFor(250)
		
		If Not SetDestination() Then Exit Sub
		
		' Same flow as btnMin_Click, using code 138 and STORE_DTR_MAX_LEVEL, with no pause after
		' the branch.
		If (chkMax.Checked) Then
			If Not SetDFOUT(&H10, ModuleAddress, Destination, 138) Then
				GoTo ErrHandler
			End If
		Else
			'Set DTR0 to Max Level
			If Not SetDFOUT(&H10, ModuleAddress, CMD_GENERICH, &HA3) Then
				GoTo ErrHandler
			End If

			WaitFor(250)
			If (Val(txtMax.Text) = 0) Then
				ByteL = 0
			Else
				ByteL = Rescale(Val(txtMax.Text) - 1)
			End If
			If Not SetDFOUT(&H10, ModuleAddress, CMD_GENERICL_ONCE, ByteL) Then
				GoTo ErrHandler
			End If

			WaitFor(250)
			If Not SetDFOUT(&H10, ModuleAddress, CMD_GENERICH, ByteH) Then
				GoTo ErrHandler
			End If

			WaitFor(250)
			ByteL = STORE_DTR_MAX_LEVEL
			If Not SetDFOUT(&H10, ModuleAddress, CMD_GENERICL_TWICE, ByteL) Then
				GoTo ErrHandler
			End If

			WaitFor(1000)
		End If

ReturnPoint:
		Cursor = System.Windows.Forms.Cursors.Default
		lblStatus.Text = ""
		Exit Sub

ErrHandler:
		MsgBox(LMsg(88), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, Me.Text) 'IT Driver Command Error. You may try re-sending the command.
		GoTo ReturnPoint
	End Sub
	
	Private Sub btnBusF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBusF.Click
		Dim Ans As Integer
		If (Not PortOpen) Then
			ShowDriver()
			If (Not PortOpen) Then Exit Sub
		End If
		
		Ans = CInt(MsgBox(LMsg(85), MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal + MsgBoxStyle.Question, Me.Text)) 'Queue commands and most of clvalue(d) management functions may affect the status. Do you wish to proceed with the command?
		
		If (Ans <> vbYes) Then Exit Sub
		
		Do While (Busy)
		Loop
		
		lblStatus.Text = ""
		If Not ReadID(ModuleAddress, 111, 163, lblStatus) Then Exit Sub
		
		Cursor = System.Windows.Forms.Cursors.WaitCursor
		lblStatus.Text = LMsg(182) 'Sending command...
		WaitFor(250)
		
		If Not SetDestination() Then Exit Sub
		
		If Not SetDFOUT(&H10, ModuleAddress, CMD_GENERICH, &HA3) Then
			GoTo ErrHandler
		End If

		WaitFor(250)
		If (Val(txtBusF.Text) = 0) Then
			ByteL = 0
		ElseIf (Val(txtBusF.Text) = 101) Then
			ByteL = BROADCAST
		Else
			ByteL = Rescale(Val(txtBusF.Text) - 1)
		End If
		If Not SetDFOUT(&H10, ModuleAddress, CMD_GENERICL_ONCE, ByteL) Then
			GoTo ErrHandler
		End If

		WaitFor(250)
		If Not SetDFOUT(&H10, ModuleAddress, CMD_GENERICH, ByteH) Then
			GoTo ErrHandler
		End If

		WaitFor(250)
		ByteL = STORE_DTR_SYSTEM_FAILURE
		If Not SetDFOUT(&H10, ModuleAddress, CMD_GENERICL_TWICE, ByteL) Then
			GoTo ErrHandler
		End If

		WaitFor(1000)

ReturnPoint:
		Cursor = System.Windows.Forms.Cursors.Default
		lblStatus.Text = ""
		Exit Sub

ErrHandler:
		MsgBox(LMsg(88), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, Me.Text) 'IT Driver Command Error. You may try re-sending the command.
		GoTo ReturnPoint
	End Sub
	
	Private Sub btnRamp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRamp.Click
		Dim Ans As Integer
		' Only this handler reloads ModuleAddress from txtAdd. The other handlers use whatever
		' value it already holds.
		ModuleAddress = CByte(txtAdd.Text)
		If (Not PortOpen) Then
			ShowDriver()
			If (Not PortOpen) Then Exit Sub
		End If
		
		Ans = CInt(MsgBox(LMsg(85), MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal + MsgBoxStyle.Question, Me.Text)) 'Queue commands and most of clvalue(d) management functions may affect the status. Do you wish to proceed with the command?
		
		If (Ans <> vbYes) Then Exit Sub
		
		Do While (Busy)
		Loop
		
		lblStatus.Text = ""
		If Not ReadID(ModuleAddress, 111, 163, lblStatus) Then Exit Sub
		
		Cursor = System.Windows.Forms.Cursors.WaitCursor
		lblStatus.Text = LMsg(182) 'Sending command...
		WaitFor(250)
		
		If Not SetDestination() Then Exit Sub
		
		If Not SetDFOUT(&H10, ModuleAddress, CMD_GENERICH, &HA3) Then
			GoTo ErrHandler
		End If
		WaitFor(250)
		
		' The data byte is looked up in FadeTime by the combo box's selected position, not read
		' from a text box.
		ByteL = FadeTime(cmbRamp.SelectedIndex)
		If Not SetDFOUT(&H10, ModuleAddress, CMD_GENERICL_ONCE, ByteL) Then
			GoTo ErrHandler
		End If
		WaitFor(250)
		If Not SetDFOUT(&H10, ModuleAddress, CMD_GENERICH, ByteH) Then
			GoTo ErrHandler
		End If
		WaitFor(250)
		ByteL = STORE_DTR_FADE_TIME
		If Not SetDFOUT(&H10, ModuleAddress, CMD_GENERICL_TWICE, ByteL) Then
			GoTo ErrHandler
		End If
		WaitFor(1000)

ReturnPoint:
		Cursor = System.Windows.Forms.Cursors.Default
		lblStatus.Text = ""
		Exit Sub

ErrHandler:
		MsgBox(LMsg(88), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, Me.Text) 'IT Driver Command Error. You may try re-sending the command.
		GoTo ReturnPoint
	End Sub
	
	Private Sub btnPowerOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPowerOn.Click
		Dim Ans As Integer
		If (Not PortOpen) Then
			ShowDriver()
			If (Not PortOpen) Then Exit Sub
		End If
		
		Ans = CInt(MsgBox(LMsg(85), MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal + MsgBoxStyle.Question, Me.Text)) 'Queue commands and most of clvalue(d) management functions may affect the status. Do you wish to proceed with the command?
		
		If (Ans <> vbYes) Then Exit Sub
		
		Do While (Busy)
		Loop
		
		lblStatus.Text = ""
		If Not ReadID(ModuleAddress, 111, 163, lblStatus) Then Exit Sub
		
		Cursor = System.Windows.Forms.Cursors.WaitCursor
		lblStatus.Text = LMsg(182) 'Sending command...
		WaitFor(250)
		
		If Not SetDestination() Then Exit Sub
		
		If Not SetDFOUT(&H10, ModuleAddress, CMD_GENERICH, &HA3) Then
			GoTo ErrHandler
		End If

		WaitFor(250)
		' Same mapping as btnBusF_Click: 0 or non-numeric sends 0, 101 sends BROADCAST, and any
		' other n sends Rescale(n-1).
		If (Val(txtPowerOn.Text) = 0) Then
			ByteL = 0
		ElseIf (Val(txtPowerOn.Text) = 101) Then
			ByteL = BROADCAST
		Else
			ByteL = Rescale(Val(txtPowerOn.Text) - 1)
		End If
		If Not SetDFOUT(&H10, ModuleAddress, CMD_GENERICL_ONCE, ByteL) Then
			GoTo ErrHandler
		End If

		WaitFor(250)
		If Not SetDFOUT(&H10, ModuleAddress, CMD_GENERICH, ByteH) Then
			GoTo ErrHandler
		End If

		WaitFor(250)
		ByteL = STORE_DTR_POWERON_LEVEL
		If Not SetDFOUT(&H10, ModuleAddress, CMD_GENERICL_TWICE, ByteL) Then
			GoTo ErrHandler
		End If

		WaitFor(1000)

ReturnPoint:
		Cursor = System.Windows.Forms.Cursors.Default
		lblStatus.Text = ""
		Exit Sub

ErrHandler:
		MsgBox(LMsg(88), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, Me.Text) 'IT Driver Command Error. You may try re-sending the command.
		GoTo ReturnPoint
	End Sub
	
	''' <summary>
	''' One handler serves all sixteen memory buttons. The clicked button picks both the text box
	''' that supplies the value and the scene offset used in the store command.
	''' </summary>
	Private Sub btnM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnM15.Click, btnM14.Click, btnM13.Click, btnM12.Click, btnM11.Click, btnM10.Click, btnM9.Click, btnM8.Click, btnM7.Click, btnM6.Click, btnM5.Click, btnM4.Click, btnM3.Click, btnM2.Click, btnM1.Click, btnM0.Click
		Dim Ans As Integer
		Dim TXTctl As System.Windows.Forms.TextBox
		If (Not PortOpen) Then
			ShowDriver()
			If (Not PortOpen) Then Exit Sub
		End If
		
		Ans = CInt(MsgBox(LMsg(85), MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal + MsgBoxStyle.Question, Me.Text)) 'Queue commands and most of clvalue(d) management functions may affect the status. Do you wish to proceed with the command?
		
		If (Ans <> vbYes) Then Exit Sub
		
		Do While (Busy)
		Loop
		
		lblStatus.Text = ""
		If Not ReadID(ModuleAddress, 111, 163, lblStatus) Then Exit Sub
		
		Cursor = System.Windows.Forms.Cursors.WaitCursor
		lblStatus.Text = LMsg(182) 'Sending command...
		WaitFor(250)
		
		If Not SetDestination() Then Exit Sub
		
		If Not SetDFOUT(&H10, ModuleAddress, CMD_GENERICH, &HA3) Then
			GoTo ErrHandler
		End If

		WaitFor(250)
		TXTctl = Nothing
		' Buttons are matched by Name. Every button in the Handles list has a Case, so TXTctl is
		' always set before it is read below.
		Select Case CType(sender, System.Windows.Forms.Button).Name
			Case btnM0.Name
				TXTctl = txtMemory0
			Case btnM1.Name
				TXTctl = txtMemory1
			Case btnM2.Name
				TXTctl = txtMemory2
			Case btnM3.Name
				TXTctl = txtMemory3
			Case btnM4.Name
				TXTctl = txtMemory4
			Case btnM5.Name
				TXTctl = txtMemory5
			Case btnM6.Name
				TXTctl = txtMemory6
			Case btnM7.Name
				TXTctl = txtMemory7
			Case btnM8.Name
				TXTctl = txtMemory8
			Case btnM9.Name
				TXTctl = txtMemory9
			Case btnM10.Name
				TXTctl = txtMemory10
			Case btnM11.Name
				TXTctl = txtMemory11
			Case btnM12.Name
				TXTctl = txtMemory12
			Case btnM13.Name
				TXTctl = txtMemory13
			Case btnM14.Name
				TXTctl = txtMemory14
			Case btnM15.Name
				TXTctl = txtMemory15
		End Select
		If (Val(TXTctl.Text) = 0) Then
			ByteL = 0
		ElseIf (Val(TXTctl.Text) = 101) Then
			ByteL = BROADCAST
		Else
			ByteL = Rescale(Val(TXTctl.Text) - 1)
		End If
		If Not SetDFOUT(&H10, ModuleAddress, CMD_GENERICL_ONCE, ByteL) Then
			GoTo ErrHandler
		End If

		WaitFor(250)
		If Not SetDFOUT(&H10, ModuleAddress, CMD_GENERICH, ByteH) Then
			GoTo ErrHandler
		End If

		WaitFor(250)
		' The button's Tag is added to STORE_DTR_SCENE, e.g. a Tag of 3 sends STORE_DTR_SCENE + 3.
		' CInt fails if the Tag holds no number.
		ByteL = STORE_DTR_SCENE + CInt(CType(sender, System.Windows.Forms.Button).Tag)
		If Not SetDFOUT(&H10, ModuleAddress, CMD_GENERICL_TWICE, ByteL) Then
			GoTo ErrHandler
		End If

		WaitFor(1000)

ReturnPoint:
		Cursor = System.Windows.Forms.Cursors.Default
		lblStatus.Text = ""
		Exit Sub

ErrHandler:
		MsgBox(LMsg(88), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, Me.Text) 'IT Driver Command Error. You may try re-sending the command.
		GoTo ReturnPoint
	End Sub

	Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefault.Click
		Dim col As Integer
		Dim row As Integer
		' Clears 58 entries laid out in NROWSCMD rows, with each entry taking a block of five
		' columns. Entry i goes to row i Mod NROWSCMD and to the block starting at column 5*(i \
		' NROWSCMD), e.g. i = NROWSCMD+2 fills row 2, columns 5-8. Only the first four columns of
		' each block are cleared.
		For i As Integer = 0 To 57
			row = i Mod NROWSCMD
			col = 5 * (i \ NROWSCMD)
			dgvIV(0 + col, row).Value = ""
			dgvIV(1 + col, row).Value = ""
			dgvIV(2 + col, row).Value = ""
			dgvIV(3 + col, row).Value = ""
		Next 
	End Sub
	
	Private Sub btnDefaultReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefaultReg.Click
		For r As Integer = 0 To 7
			For c As Integer = 0 To 6
				' Column 5 keeps its value in each of the 8 rows.
				If (c <> 5) Then
					dgvReg(c, r).Value = ""
				End If
			Next 
			' Column 7 gets False rather than an empty string.
			dgvReg(7, r).Value = False
		Next 
	End Sub
	
	Private Sub btnLoadIV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadIV.Click
		' The file number is taken before the dialog opens. If the dialog is cancelled, the number
		' simply stays unused.
		Dim FileNum As Integer = FreeFile()
		
		dlgOpen.Filter = LMsg(180) 'Table IV File (*.tiv)|*.tiv
		dlgOpen.FilterIndex = 1
		dlgOpen.FileName = ""
		
		If dlgOpen.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			If dlgOpen.FileName = "" Then
				Exit Sub
			End If

			FileOpen(FileNum, dlgOpen.FileName, OpenMode.Binary, OpenAccess.Read)
			Try

			' Reads each element in index order from the start of the file, matching the layout
			' FilePut writes in btnSaveIV_Click.
			For i As Integer = LBound(DFDALIEEPROM) To UBound(DFDALIEEPROM)
				FileGet(FileNum, DFDALIEEPROM(i))
			Next 
			
			' The grid is refreshed only after the whole array has been read. Finally closes the
			' file even if reading or UpdateTable throws.
			UpdateTable(True)
			Finally
			FileClose(FileNum)
			End Try
			' Reached only when loading finished without an exception, so the label shows the file
			' name only after a successful load.
			lblStatus.Text = dlgOpen.FileName
		End If
	End Sub
	
	Private Sub btnSaveIV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveIV.Click
		Dim FileNum As Integer = FreeFile()
		
		dlgSave.Filter = LMsg(180) 'Table IV File (*.tiv)|*.tiv
		dlgSave.FilterIndex = 1
		dlgSave.DefaultExt = ".TIV"
		dlgSave.FileName = ""
		dlgSave.ShowDialog()
		If dlgSave.FileName <> "" Then
			' Binary mode with ReadWrite creates the file if it does not exist. The file is opened
			' before FillEEPROM runs.
			FileOpen(FileNum, dlgSave.FileName, OpenMode.Binary, OpenAccess.ReadWrite)
			If FillEEPROM(True) Then
				' Written only when FillEEPROM(True) returns True. Otherwise the file is closed
				' without being written. With ArrayIsDynamic left at its default, no array
				' descriptor is written, so btnLoadIV_Click can read the elements back one by one.
				FilePut(FileNum, DFDALIEEPROM)
			End If
			FileClose(FileNum)
		End If
	End Sub
End Class
