' Handlers for a configuration form that edits a module's memory image and moves it between the
' form, the compiled project held by clsCompiler and the device reached through clsDriver. Every
' device operation checks that the port is open (offering the driver dialog if not), asks for
' confirmation, waits for the driver to be idle and verifies the module with ReadID before
' writing. The memory arrays DFDALI64EEPROM and DFDALI64XEEPROM, together with ModuleAddress,
' EditRow and EditCol, are shared form state filled or read by helpers such as FillEEPROM,
' FillXEEPROM and UpdateTable. The Load handler sizes and blanks every grid before any cell
' handler can run.
Imports LorvoNia
Imports DXPDriver

Partial Public Class frmDFDALI64Cfg
    Inherits System.Windows.Forms.Form

    Private Sub btnMemorize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMemorize.Click
        Dim j As Integer
        ' If the port is closed the driver dialog is shown once; if the port is still closed
        ' afterwards the click does nothing.
        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If
        ' MsgBox returns 6 (Yes) to proceed; any other answer falls through to the empty Case
        ' Else.
        Select Case MsgBox(LMsg(85), MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, Text)
            Case 6
                ' Spins until the driver reports it is idle, so the writes below never overlap a
                ' transfer in progress.
                Do While clsDriver.Busy
                Loop
                lblStatus.Text = ""
                ' Exits before the wait cursor is set, so a failed identity check leaves nothing
                ' to restore.
                If Not ReadID(ModuleAddress, 111, 179, lblStatus) Then Exit Sub

                Cursor = Cursors.WaitCursor
                dgvGroup.UseWaitCursor = True

                lblStatus.Text = LMsg(182)
                ' If FillXEEPROM returns False nothing is written and control drops straight to
                ' EndMemorize to restore the cursors.
                If FillXEEPROM(True) Then
                    ' Cell 15 is written with 0 before the block and with &HA5 only after every
                    ' block write succeeds, so the final value is present only when the whole
                    ' sequence has completed.
                    If Not ProgramDFOUTEEPROM(ModuleAddress, 15, 0, lblStatus) Then GoTo ErrorMemorize
                    ' The bound is inclusive, so NROWSCMD + 1 rows of eight bytes are sent; for j
                    ' = 2 the loop writes addresses ADDLAMPVALUE + 16 to + 23 from array entries
                    ' 16 to 23, updating the status label before each write.
                    For j = 0 To NROWSCMD
                        lblStatus.Text = LMsg(46) & Format(ModuleAddress, "") & " - " & Format(ADDLAMPVALUE + 8 * j + 0, "")
                        If Not ProgramDFOUTXEEPROM(ModuleAddress, ADDLAMPVALUE + 8 * j + 0, DFDALI64XEEPROM(8 * j + 0), lblStatus) Then GoTo ErrorMemorize
                        lblStatus.Text = LMsg(46) & Format(ModuleAddress, "") & " - " & Format(ADDLAMPVALUE + 8 * j + 1, "")
                        If Not ProgramDFOUTXEEPROM(ModuleAddress, ADDLAMPVALUE + 8 * j + 1, DFDALI64XEEPROM(8 * j + 1), lblStatus) Then GoTo ErrorMemorize
                        lblStatus.Text = LMsg(46) & Format(ModuleAddress, "") & " - " & Format(ADDLAMPVALUE + 8 * j + 2, "")
                        If Not ProgramDFOUTXEEPROM(ModuleAddress, ADDLAMPVALUE + 8 * j + 2, DFDALI64XEEPROM(8 * j + 2), lblStatus) Then GoTo ErrorMemorize
                        lblStatus.Text = LMsg(46) & Format(ModuleAddress, "") & " - " & Format(ADDLAMPVALUE + 8 * j + 3, "")
                        If Not ProgramDFOUTXEEPROM(ModuleAddress, ADDLAMPVALUE + 8 * j + 3, DFDALI64XEEPROM(8 * j + 3), lblStatus) Then GoTo ErrorMemorize
                        lblStatus.Text = LMsg(46) & Format(ModuleAddress, "") & " - " & Format(ADDLAMPVALUE + 8 * j + 4, "")
                        If Not ProgramDFOUTXEEPROM(ModuleAddress, ADDLAMPVALUE + 8 * j + 4, DFDALI64XEEPROM(8 * j + 4), lblStatus) Then GoTo ErrorMemorize
                        lblStatus.Text = LMsg(46) & Format(ModuleAddress, "") & " - " & Format(ADDLAMPVALUE + 8 * j + 5, "")
                        If Not ProgramDFOUTXEEPROM(ModuleAddress, ADDLAMPVALUE + 8 * j + 5, DFDALI64XEEPROM(8 * j + 5), lblStatus) Then GoTo ErrorMemorize
                        lblStatus.Text = LMsg(46) & Format(ModuleAddress, "") & " - " & Format(ADDLAMPVALUE + 8 * j + 6, "")
                        If Not ProgramDFOUTXEEPROM(ModuleAddress, ADDLAMPVALUE + 8 * j + 6, DFDALI64XEEPROM(8 * j + 6), lblStatus) Then GoTo ErrorMemorize
                        lblStatus.Text = LMsg(46) & Format(ModuleAddress, "") & " - " & Format(ADDLAMPVALUE + 8 * j + 7, "")
                        If Not ProgramDFOUTXEEPROM(ModuleAddress, ADDLAMPVALUE + 8 * j + 7, DFDALI64XEEPROM(8 * j + 7), lblStatus) Then GoTo ErrorMemorize
                    Next j
                    If Not ProgramDFOUTEEPROM(ModuleAddress, 15, &HA5, lblStatus) Then GoTo ErrorMemorize
                    lblStatus.Text = LMsg(2)
                End If
' Shared exit for success, skipped writes and errors, which restores the grid and form cursors.
EndMemorize:
                dgvGroup.UseWaitCursor = False

                Cursor = Cursors.Default
                lblStatus.Text = ""
                Exit Sub
' Reached only by GoTo after a failed write; it reports the failure and jumps back so the cursors
' are still restored.
ErrorMemorize:
                MsgBox(LMsg(87), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, Text)
                GoTo EndMemorize
            Case Else
        End Select
    End Sub

    Private Sub btnResetModule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetModule.Click
        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If
        Select Case MsgBox(LMsg(85), MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, Text)
            Case 6
                Do While clsDriver.Busy
                Loop
                lblStatus.Text = ""
                ' The reset is sent only after the module answers ReadID; a failed reset is
                ' reported but the cursor is still restored.
                If ReadID(ModuleAddress, 111, 179, lblStatus) Then
                    Cursor = Cursors.WaitCursor
                    If Not ResetDFOUT(ModuleAddress, lblStatus) Then MsgBox(LMsg(87), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, Text)
                    Cursor = Cursors.Default
                    lblStatus.Text = ""
                End If
            Case Else
        End Select
    End Sub

    Private Sub btnFromEqu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFromEqu.Click
        Dim i As Integer
        ' CByte raises an exception when the text is not numeric or lies outside 0 to 255.
        ModuleAddress = CByte(txtAdd.Text)
        ' The project is compiled first so that DFOUTMemory holds current data; its bytes are
        ' copied only when CompilerError is 0.
        clsProgram.RaiseCompile(False)
        If clsCompiler.CompilerError = 0 Then
            ' Copies each byte stored by the compiler for this address into the local image, then
            ' UpdateTable(True) redraws the form from it.
            For i = LBound(DFDALI64EEPROM) To UBound(DFDALI64EEPROM)
                DFDALI64EEPROM(i) = clsCompiler.DFOUTMemory(ModuleAddress, i)
            Next i
            UpdateTable(True)
        Else
            MsgBox(LMsg(65), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "BDTools")
        End If
    End Sub

    Private Sub btnToEqu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToEqu.Click
        Dim i As Integer
        ModuleAddress = CByte(txtAdd.Text)
        ' FillEEPROM builds the image from the form; if it fails nothing is sent to the compiler.
        If Not FillEEPROM() Then Exit Sub
        ' Set after FillEEPROM so that this fixed value in cell 14 overrides whatever the form
        ' produced there.
        DFDALI64EEPROM(14) = &HB3
        For i = LBound(DFDALI64EEPROM) To UBound(DFDALI64EEPROM)
            clsCompiler.DFOUTMemory(ModuleAddress, i) = DFDALI64EEPROM(i)
        Next i
        clsCompiler.FillInfo(ModuleAddress)
        clsProgram.RaiseDecompile()
    End Sub

    ''' <summary>
    ''' One handler serves all sixteen add buttons; the target text box is the one whose Tag is the
    ''' same object as the clicked button's Tag.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd0.Click, btnAdd1.Click, btnAdd2.Click, btnAdd3.Click, btnAdd4.Click, btnAdd5.Click, btnAdd6.Click, btnAdd7.Click, btnAdd8.Click, btnAdd9.Click, btnAdd10.Click, btnAdd11.Click, btnAdd12.Click, btnAdd13.Click, btnAdd14.Click, btnAdd15.Click
        Dim ctrl As Object

        ' With no entry selected in lstDefault there is nothing to copy, so the click is ignored.
        If lstDefault.SelectedIndex = -1 Then Exit Sub

        lblStatus.Text = ""
        For Each ctrl In tpgInput.Controls
            If TypeOf ctrl Is TextBox Then If CType(ctrl, TextBox).Tag Is CType(sender, Button).Tag Then CType(ctrl, TextBox).Text = CType(lstDefault.SelectedItem, String)
        Next
        ' Called after every change to the input text boxes so that the derived address display
        ' stays in step with them.
        RefreshNumAddress()
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove0.Click, btnRemove1.Click, btnRemove2.Click, btnRemove3.Click, btnRemove4.Click, btnRemove5.Click, btnRemove6.Click, btnRemove7.Click, btnRemove8.Click, btnRemove9.Click, btnRemove10.Click, btnRemove11.Click, btnRemove12.Click, btnRemove13.Click, btnRemove14.Click, btnRemove15.Click
        Dim ctrl As Object

        lblStatus.Text = ""
        For Each ctrl In tpgInput.Controls
            ' Clears only the text box paired with this button through the shared Tag object.
            If TypeOf ctrl Is TextBox Then If CType(ctrl, TextBox).Tag Is CType(sender, Button).Tag Then CType(ctrl, TextBox).Text = ""
        Next
        RefreshNumAddress()
    End Sub

    Private Sub btnDefaultI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefaultI.Click
        Dim ctrl As Object

        lblStatus.Text = ""
        For Each ctrl In tpgInput.Controls
            ' Clears every input text box at once, unlike the per-row remove buttons.
            If TypeOf ctrl Is TextBox Then CType(ctrl, TextBox).Text = ""
        Next
        RefreshNumAddress()
    End Sub

    Private Sub chkMax_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMax.CheckedChanged
        ' A checked box disables its value field, so the field is editable only while the box is
        ' clear.
        If chkMax.Checked = True Then txtMax.Enabled = False Else txtMax.Enabled = True
    End Sub

    Private Sub chkMin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMin.CheckedChanged
        If chkMin.Checked = True Then txtMin.Enabled = False Else txtMin.Enabled = True
    End Sub

    ''' <summary>
    ''' Handles both check boxes; the input page is enabled only when chkAddress and chkAddress1 are
    ''' both checked.
    ''' </summary>
    Private Sub chkAddress_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAddress.CheckedChanged, chkAddress1.CheckedChanged

        Dim Ctrl As Object

        If chkAddress.Checked = True Then
            chkAddress1.Enabled = True
            chkReg.Enabled = True
            If chkAddress1.Checked = True Then
                For Each Ctrl In tpgInput.Controls
                    CType(Ctrl, Control).Enabled = True
                Next
            Else
                For Each Ctrl In tpgInput.Controls
                    CType(Ctrl, Control).Enabled = False
                Next
            End If
        Else
            chkAddress1.Enabled = False
            ' Changing chkAddress1 here raises this handler again, which takes the same unchecked
            ' branch and leaves everything disabled.
            chkAddress1.Checked = False
            chkReg.Enabled = False
            chkReg.Checked = False
            For Each Ctrl In tpgInput.Controls
                CType(Ctrl, Control).Enabled = False
            Next
        End If

    End Sub

    Private Sub dgvGroup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvGroup.Click
        dgvGroup.Focus()
    End Sub

    Private Sub dgvGroup_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvGroup.CellClick

        ' Index -1 is a header row or column, which is not a data cell.
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Exit Sub

        EditRow = e.RowIndex
        EditCol = e.ColumnIndex
        ' Each click toggles the cell between blank and "X".
        If dgvGroup.Item(EditCol, EditRow).Value Is "" Then
            dgvGroup.Item(EditCol, EditRow).Value = "X"
        Else
            dgvGroup.Item(EditCol, EditRow).Value = ""
        End If
        lblStatus.Text = ""

    End Sub

    Private Sub dgvStatus_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvStatus.CellDoubleClick

        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Exit Sub

        ' Only cells whose column index is 2 or lower open the editor.
        If e.ColumnIndex > 2 Then Exit Sub
        EditRow = e.RowIndex
        EditCol = e.ColumnIndex
        ShowEditTextBox()

    End Sub

    ''' <summary>
    ''' No header check here; the editor is picked by the column's position within its group of
    ''' five.
    ''' </summary>
    Private Sub dgvIV_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvIV.CellDoubleClick

        EditRow = e.RowIndex
        EditCol = e.ColumnIndex

        ' For example, column 7 gives 7 Mod 5 = 2 and opens the text editor, column 6 opens the
        ' command panel, and columns 4, 9 and 14 (shaded in Load) open nothing.
        Select Case EditCol Mod 5
            Case 0
                ShowEditIVTextBox(dgvIV, dgvIV.Left, dgvIV.Top)
            Case 1
                ShowPanelCommand(dgvIV, dgvIV.Left, dgvIV.Top)
            Case 2
                ShowEditIVTextBox(dgvIV, dgvIV.Left, dgvIV.Top)
            Case 3
                ShowEditIVTextBox(dgvIV, dgvIV.Left, dgvIV.Top)
            Case 4

        End Select

    End Sub

    Private Sub dgvReg_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvReg.CellDoubleClick

        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Exit Sub

        EditRow = e.RowIndex
        EditCol = e.ColumnIndex
        ShowEditRegTextBox()

    End Sub

    Private Sub frmDALI64Cfg_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' While the form is active the driver is locked to this window's handle; Deactivate clears
        ' the lock.
        clsDriver.Locked = Me.Handle
        ' Polling runs only while the form is active and the status tab is showing.
        If tabDALI.SelectedTab Is tpgStatus Then tmrPoll.Enabled = True
    End Sub

    Private Sub frmDALI64Cfg_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        clsDriver.Locked = Nothing
        tmrPoll.Enabled = False
    End Sub

    Private Sub frmDALI64Cfg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A close by the user only hides the form, so the instance and its data stay for later
        ' use; closes for other reasons proceed.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub frmDALI64Cfg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim j As Integer
        Dim i As Integer
        Dim m As Integer
        Dim n As Integer
        Dim Ctrl As Object
        Dim padText As New Padding(0, 3, 0, 3)

        cmbRamp.Items.Clear()
        ' Index i holds i seconds for 0 to 30, then three entries for 40, 50 and 60, giving 34
        ' items in all.
        For i = 0 To 30
            cmbRamp.Items.Add(Format(i, "") & " sec.")
        Next
        cmbRamp.Items.Add("40 sec.")
        cmbRamp.Items.Add("50 sec.")
        cmbRamp.Items.Add("60 sec.")
        cmbRamp.SelectedIndex = 0

        With Me.dgvGroup
            .ColumnCount = 64
            .RowCount = 16
            .RowHeadersDefaultCellStyle.Padding = padText
            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            .RowHeadersDefaultCellStyle.Font = New Font("Courier New", 7.5, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Font = New Font("Courier New", 8, FontStyle.Regular)
            .RowsDefaultCellStyle.Font = New Font("Courier New", 8, FontStyle.Regular)
            For i = 0 To .ColumnCount - 1
                .Columns(i).HeaderText = i + 1
                .Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns(i).Width = 22
                .Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                For j = 0 To .RowCount - 1
                    .Rows(j).HeaderCell.Value = CStr(j + 1)
                    .Rows(j).Height = 20
                    .Item(i, j).Value = ""
                Next j
            Next i
            ' The grid height fits all 16 rows of 20 pixels below the header, so no vertical
            ' scrolling is needed.
            .Height = .ColumnHeadersHeight + (.RowCount * .Rows(0).Height)
        End With
        is3364 = False

        With Me.dgvStatus
            .ColumnCount = 2
            .RowCount = 17
            For m = 0 To .ColumnCount - 1
                .Columns(m).SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns(m).Width = 80
                For n = 0 To .RowCount - 1
                    .Rows(n).Height = 20
                    ' With two columns only column 0 matches this test; it gets labels 1 to 16 and
                    ' "N° Ballast" on row 17, while column 1 is left blank and centered for
                    ' values.
                    If m Mod 4 = 0 Then
                        If n = 16 Then
                            .Item(m, n).Value = "N° Ballast"
                        Else
                            .Item(m, n).Value = Format(n + 1, "")
                        End If
                        .Item(m, n).Style.BackColor = SystemColors.ButtonFace
                        .Item(m, n).Style.SelectionBackColor = SystemColors.ButtonFace
                    ElseIf m Mod 2 = 0 Then
                        .Item(m, n).Value = Format(16 + n + 1, "")
                        .Item(m, n).Style.BackColor = SystemColors.ButtonFace
                        .Item(m, n).Style.SelectionBackColor = SystemColors.ButtonFace
                    Else
                        .Columns(m).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .Item(m, n).Value = ""
                    End If
                Next n
            Next m
            ' 17 rows of 20 pixels plus one gives 341 pixels, and two columns of 80 plus one gives
            ' 161.
            .Height = (.RowCount * .Rows(0).Height) + 1
            .Width = (.ColumnCount * .Columns(0).Width) + 1
        End With

        With Me.dgvIV
            ' Every row is blanked; columns 4, 9 and 14 are shaded to mark the cells that
            ' dgvIV_CellDoubleClick does not edit.
            .RowCount = NROWSCMD
            For i = 0 To .RowCount - 1
                .Item(0, i).Value = ""
                .Item(1, i).Value = ""
                .Item(2, i).Value = ""
                .Item(3, i).Value = ""
                .Item(4, i).Value = ""
                .Item(4, i).Style.BackColor = SystemColors.ButtonFace
                .Item(5, i).Value = ""
                .Item(6, i).Value = ""
                .Item(7, i).Value = ""
                .Item(8, i).Value = ""
                .Item(9, i).Value = ""
                .Item(9, i).Style.BackColor = SystemColors.ButtonFace
                .Item(10, i).Value = ""
                .Item(11, i).Value = ""
                .Item(12, i).Value = ""
                .Item(13, i).Value = ""
                .Item(14, i).Value = ""
                .Item(14, i).Style.BackColor = SystemColors.ButtonFace
                .Item(15, i).Value = ""
                .Item(16, i).Value = ""
                .Item(17, i).Value = ""
                .Item(18, i).Value = ""
            Next i
            .Height = .ColumnHeadersHeight + (.RowCount * .Rows(0).Height) + 1
        End With

        With Me.dgvReg
            .ColumnCount = 2
            .RowCount = 16
            .RowHeadersDefaultCellStyle.Padding = padText
            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            .RowHeadersDefaultCellStyle.Font = New Font("Courier New", 7.5, FontStyle.Bold)
            For i = 0 To .ColumnCount - 1
                For j = 0 To .RowCount - 1
                    .Rows(j).HeaderCell.Value = CStr(j + 1)
                    .Rows(j).Height = 20
                    .Item(i, j).Value = ""
                Next j
            Next i
            .Height = .ColumnHeadersHeight + (.RowCount * .Rows(0).Height) + 1
            .Width = .RowHeadersWidth + (.ColumnCount * .Columns(0).Width) + 1
        End With

        lstDefault.Items.Clear()
        ' Builds 16 list entries, each ending in its number 1 to 16, to be copied into input boxes
        ' by the add buttons.
        For i = 1 To 16
            lstDefault.Items.Add(LMsg(205) & CStr(i))
        Next

        For Each Ctrl In tpgInput.Controls
            If TypeOf Ctrl Is TextBox Then CType(Ctrl, TextBox).Text = ""
        Next
        ' All input controls start disabled, matching the unchecked state that
        ' chkAddress_CheckedChanged enforces.
        For Each Ctrl In tpgInput.Controls
            CType(Ctrl, Control).Enabled = False
        Next

        ' Val returns 0 for non-numeric text, unlike the CByte conversions in the copy handlers.
        ModuleAddress = Val(txtAdd.Text)
        ' Each label shows a range of four addresses starting at ModuleAddress + 2; for
        ' ModuleAddress 20 the labels read 22 - 25, 26 - 29, 30 - 33 and 34 - 37.
        lblLevel0.Text = LMsg(177) & Format(ModuleAddress + 2, "") & " - " & Format(ModuleAddress + 5, "")
        lblLevel1.Text = LMsg(177) & Format(ModuleAddress + 6, "") & " - " & Format(ModuleAddress + 9, "")
        lblLevel2.Text = LMsg(177) & Format(ModuleAddress + 10, "") & " - " & Format(ModuleAddress + 13, "")
        lblLevel3.Text = LMsg(177) & Format(ModuleAddress + 14, "") & " - " & Format(ModuleAddress + 17, "")

    End Sub

End Class
