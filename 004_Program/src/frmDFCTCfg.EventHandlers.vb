' Handles the events of a configuration dialog: it builds two grids, moves focus from field to
' field on Enter, limits typed values to fixed ranges and saves the DFCTEEPROM array to a file.
' Grid cells are edited through one floating box, txtValue, whose position ShowEditTextBox sets.
' The fields EditGrid, EditRow and EditCol choose the cell being edited; every caller sets them
' first, and txtValue_KeyPress reads them to pick its limits and the next cell. UpdateEeprom runs
' before the array is saved or the scheduler opens, and UpdateForm runs after defaults or
' scheduling to show the values again. When the user closes the form it is only hidden, so its
' controls keep their values for the next showing.
Partial Public Class frmDFCTCfg
    Inherits System.Windows.Forms.Form

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim fnum As Integer
        Dim filename As String

        ' The file number is taken before the dialog opens, but it is used only if the user
        ' confirms with OK.
        fnum = FreeFile()
        ' The filter text comes from LMsg(68). DefaultExt adds ".dck" when the user types a name
        ' with no extension.
        dlgSave.Filter = LMsg(68)
        dlgSave.FilterIndex = 1
        dlgSave.DefaultExt = ".dck"
        If dlgSave.ShowDialog() = DialogResult.OK Then
            filename = dlgSave.FileName
            ' UpdateEeprom is called after the file is opened and before FilePut, so the bytes
            ' written are those present after UpdateEeprom has run on the current controls.
            FileOpen(fnum, filename, OpenMode.Binary, OpenAccess.ReadWrite)
            ' Update EEPROM
            UpdateEeprom()
            ' Write EEPROM
            FilePut(fnum, DFCTEEPROM)
            ' Close file
            FileClose(fnum)
        End If
    End Sub
    ''' <summary>
    ''' The scheduler gets the same TargetId as this form.
    ''' </summary>
    Private Sub btnScheduler_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnScheduler.Click
        Dim frm As New frmDFCTScheduler

        ' UpdateEeprom runs before the scheduler is shown, so the scheduler sees the current
        ' edits. UpdateForm afterwards shows whatever the scheduler changed.
        frm.SetTargetId = TargetId
        ' Update DFCT data
        UpdateEeprom()
        ShowDialogForm(frm, "Program")
        UpdateForm()
    End Sub
    ''' <summary>
    ''' DefaultValues is followed by UpdateForm so the controls show the defaults at once.
    ''' </summary>
    Private Sub btnDefault_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDefault.Click
        DefaultValues()
        UpdateForm()
    End Sub
    ''' <summary>
    ''' Selecting all text on entry means the first key typed replaces the old value instead of
    ''' adding to it.
    ''' </summary>
    Private Sub txtBoxes_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAdd.Enter, _
        txtDelta3w.Enter, txtDelta2w.Enter, txtDelta1w.Enter, txtDelta0w.Enter, txtDelta0s.Enter, _
        txtDelta1s.Enter, txtDelta2s.Enter, txtDelta3s.Enter, txtHystLw.Enter, txtHystHw.Enter, txtHystLs.Enter, _
        txtHystHs.Enter, txtISP3.Enter, txtISP2.Enter, txtISP1.Enter, txtIV1.Enter, _
        txtIV2.Enter, txtIV3.Enter, txtIVOff.Enter, txtIManual.Enter, txtIAuto.Enter, _
        txtIVAuto.Enter, txtIVMan.Enter, txtISPOff.Enter, txtISPm.Enter, txtIWinter.Enter, _
        txtISummer.Enter, txtDeltaSP.Enter, txtIDeltaSP.Enter, txtExtProbe.Enter, txtIBacklight.Enter

        Dim TextBox As TextBox = CType(sender, TextBox)

        TextBox.SelectAll()
    End Sub
    ''' <summary>
    ''' When InputDigit returns True the handler returns before e.Handled is set, so the key reaches
    ''' the box. Any other key, Enter included, is swallowed at the end of the handler.
    ''' </summary>
    Private Sub txtAdd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdd.KeyPress, _
        txtExtProbe.KeyPress

        Dim TextBox As TextBox = CType(sender, TextBox)

        If InputDigit(Asc(e.KeyChar)) Then Return
        If Asc(e.KeyChar) = Keys.Enter Then
            Select Case TextBox.Name
                Case "txtAdd"
                    ' From txtAdd, Enter goes to txtExtProbe only while chkExtProbe is checked.
                    ' Otherwise it jumps straight to the first cell of the setpoint grid.
                    If chkExtProbe.Checked Then
                        txtExtProbe.Focus()
                    Else
                        ' All three edit fields are reset before ShowEditTextBox, so
                        ' txtValue_KeyPress treats the box as setpoint cell (0,0).
                        EditRow = 0
                        EditCol = 0
                        EditGrid = 0
                        ' The grid's offset inside its group box is added to the group box's
                        ' offset, which gives the position relative to the form.
                        ShowEditTextBox(dgvSetpoint, grpSetpoint.Left + dgvSetpoint.Left, grpSetpoint.Top + dgvSetpoint.Top)
                    End If
                Case "txtExtProbe"
                    EditRow = 0
                    EditCol = 0
                    EditGrid = 0
                    ShowEditTextBox(dgvSetpoint, grpSetpoint.Left + dgvSetpoint.Left, grpSetpoint.Top + dgvSetpoint.Top)
            End Select
        End If
        e.Handled = True
    End Sub
    ''' <summary>
    ''' These fields take signed decimals, so '.', ',' and '-' are let through besides digits. Enter
    ''' walks the hysteresis boxes, then txtDelta3w down to txtDelta0w, then txtDelta0s up to
    ''' txtDelta3s, and finally btnProgram.
    ''' </summary>
    Private Sub txtSet_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHystHs.KeyPress, _
        txtHystHw.KeyPress, txtHystLs.KeyPress, txtHystLw.KeyPress, txtDelta3s.KeyPress, txtDelta0w.KeyPress, _
        txtDelta2s.KeyPress, txtDelta1w.KeyPress, txtDelta1s.KeyPress, txtDelta2w.KeyPress, txtDelta0s.KeyPress, _
        txtDelta3w.KeyPress, txtDeltaSP.KeyPress

        Dim TextBox As TextBox = CType(sender, TextBox)

        If InputDigit(Asc(e.KeyChar)) Then Return
        If e.KeyChar = "." Then Return
        If e.KeyChar = "," Then Return
        If e.KeyChar = "-" Then Return
        If Asc(e.KeyChar) = Keys.Enter Then
            Select Case TextBox.Name
                Case "txtHystLw"
                    txtHystHw.Focus()
                Case "txtHystHw"
                    txtHystLs.Focus()
                Case "txtHystLs"
                    txtHystHs.Focus()
                Case "txtHystHs"
                    txtDelta3w.Focus()
                Case "txtDelta3w"
                    txtDelta2w.Focus()
                Case "txtDelta2w"
                    txtDelta1w.Focus()
                Case "txtDelta1w"
                    txtDelta0w.Focus()
                Case "txtDelta0w"
                    txtDelta0s.Focus()
                Case "txtDelta0s"
                    txtDelta1s.Focus()
                Case "txtDelta1s"
                    txtDelta2s.Focus()
                Case "txtDelta2s"
                    txtDelta3s.Focus()
                Case "txtDelta3s"
                    btnProgram.Focus()
                ' txtDeltaSP is outside that chain; Enter moves it on to txtIVAuto.
                Case "txtDeltaSP"
                    txtIVAuto.Focus()
            End Select
        End If
        e.Handled = True
    End Sub
    ''' <summary>
    ''' InputNotIVFieldPoint gets the current text and caret position, so whether a key is accepted
    ''' can depend on where it lands. A True result lets the key through.
    ''' </summary>
    Private Sub txtI_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtISP3.KeyPress, _
        txtISP2.KeyPress, txtISP1.KeyPress, txtIV1.KeyPress, txtIV2.KeyPress, txtIV3.KeyPress, txtIVOff.KeyPress, _
        txtIManual.KeyPress, txtIAuto.KeyPress, txtIVAuto.KeyPress, txtIVMan.KeyPress, txtISPOff.KeyPress, _
        txtISPm.KeyPress, txtIWinter.KeyPress, txtISummer.KeyPress, txtIDeltaSP.KeyPress, txtIBacklight.KeyPress

        Dim TextBox As TextBox = CType(sender, TextBox)

        If InputNotIVFieldPoint(Asc(e.KeyChar), TextBox.Text, TextBox.SelectionStart) Then Return
        If Asc(e.KeyChar) = Keys.Enter Then
            Select Case TextBox.Name
                Case "txtIAuto"
                    txtIManual.Focus()
                Case "txtIManual"
                    txtISP1.Focus()
                Case "txtISP1"
                    txtISP2.Focus()
                Case "txtISP2"
                    txtISP3.Focus()
                Case "txtISP3"
                    txtISPOff.Focus()
                Case "txtISPOff"
                    txtISPm.Focus()
                Case "txtISPm"
                    txtIDeltaSP.Focus()
                Case "txtIDeltaSP"
                    txtDeltaSP.Focus()
                Case "txtIVAuto"
                    txtIVMan.Focus()
                Case "txtIVMan"
                    txtIWinter.Focus()
                Case "txtIWinter"
                    txtISummer.Focus()
                Case "txtISummer"
                    txtIV1.Focus()
                Case "txtIV1"
                    txtIV2.Focus()
                Case "txtIV2"
                    txtIV3.Focus()
                Case "txtIV3"
                    txtIVOff.Focus()
                Case "txtIVOff"
                    ' txtIBacklight is visible only when the Activated handler shows it. When it
                    ' is hidden, the chain skips it and opens the first cell of the sampling grid.
                    If txtIBacklight.Visible Then
                        txtIBacklight.Focus()
                    Else
                        EditRow = 0
                        EditCol = 0
                        EditGrid = 1
                        ShowEditTextBox(dgvSampling, grpSampling.Left + dgvSampling.Left, grpSampling.Top + dgvSampling.Top)
                    End If
                Case "txtIBacklight"
                    EditRow = 0
                    EditCol = 0
                    EditGrid = 1
                    ShowEditTextBox(dgvSampling, grpSampling.Left + dgvSampling.Left, grpSampling.Top + dgvSampling.Top)
            End Select
        End If
        e.Handled = True
    End Sub
    ''' <summary>
    ''' Selecting everything on a mouse press also lets a click replace the whole value, just as
    ''' entering the field by keyboard does.
    ''' </summary>
    Private Sub txtBoxes_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtISP3.MouseDown, _
        txtISP2.MouseDown, txtISP1.MouseDown, txtIV1.MouseDown, txtIV2.MouseDown, txtIV3.MouseDown, txtIVOff.MouseDown, _
        txtIManual.MouseDown, txtIAuto.MouseDown, txtIVAuto.MouseDown, txtIVMan.MouseDown, txtISPOff.MouseDown, _
        txtISPm.MouseDown, txtIWinter.MouseDown, txtISummer.MouseDown, txtAdd.MouseDown, txtHystHs.MouseDown, _
        txtHystLs.MouseDown, txtHystHw.MouseDown, txtHystLw.MouseDown, txtIDeltaSP.MouseDown, txtDeltaSP.MouseDown, _
        txtIBacklight.MouseDown, txtDelta3w.MouseDown, txtDelta2w.MouseDown, txtDelta1w.MouseDown, _
        txtDelta0w.MouseDown, txtDelta0s.MouseDown, txtDelta1s.MouseDown, txtDelta2s.MouseDown, txtDelta3s.MouseDown, _
        txtExtProbe.MouseDown

        Dim TextBox As TextBox = CType(sender, TextBox)

        TextBox.SelectAll()
    End Sub
    ''' <summary>
    ''' Val yields 0 for empty or non-numeric text, so that text becomes "1". For example, "300"
    ''' becomes "255" and "" becomes "1".
    ''' </summary>
    Private Sub txtAdd_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.LostFocus, txtExtProbe.LostFocus
        Dim TextBox As TextBox = CType(sender, TextBox)

        If Val(TextBox.Text) < 1 Then TextBox.Text = "1"
        If Val(TextBox.Text) > 255 Then TextBox.Text = "255"
    End Sub
    ''' <summary>
    ''' The limits are -128/10 and 127/10, so "-20" becomes "-12.8" and "15" becomes "12.7".
    ''' </summary>
    Private Sub txtSP_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHystHs.LostFocus, txtHystLs.LostFocus, txtHystHw.LostFocus, _
        txtHystLw.LostFocus, txtDeltaSP.LostFocus, txtDelta0w.LostFocus, txtDelta1w.LostFocus, txtDelta2w.LostFocus, _
        txtDelta3w.LostFocus, txtDelta0s.LostFocus, txtDelta1s.LostFocus, txtDelta2s.LostFocus, txtDelta3s.LostFocus
        Dim TextBox As TextBox = CType(sender, TextBox)

        If CPoint(TextBox.Text) < -128 / 10 Then TextBox.Text = "-12.8"
        If CPoint(TextBox.Text) > 127 / 10 Then TextBox.Text = "12.7"
    End Sub
    ''' <summary>
    ''' The allowed characters depend on the grid. Setpoint cells use InputDecimal. Sampling cells
    ''' take digits, and only row 0 also takes '.', ',' and '-'.
    ''' </summary>
    Private Sub txtValue_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValue.KeyPress
        Select Case EditGrid
            Case 0
                If InputDecimal(Asc(e.KeyChar)) Then Return
            Case 1
                If InputDigit(Asc(e.KeyChar)) Then Return
                If EditRow = 0 Then
                    If e.KeyChar = "." Then Return
                    If e.KeyChar = "," Then Return
                    If e.KeyChar = "-" Then Return
                End If
        End Select
        ' Escape hides the box without writing the cell, so the old value stays.
        If Asc(e.KeyChar) = Keys.Escape Then txtValue.Visible = False

        If Asc(e.KeyChar) = Keys.Enter Then
            Select Case EditGrid
                Case 0
                    ' The last setpoint row is limited to 0–25.5 and the other rows to 10–35.5.
                    ' For example, "40" becomes "35.5" on row 0, while "30" becomes "25.5" on row
                    ' 4.
                    If EditRow = dgvSetpoint.RowCount - 1 Then
                        If CPoint(txtValue.Text) > 25.5 Then txtValue.Text = "25.5"
                        If CPoint(txtValue.Text) < 0 Then txtValue.Text = "0.0"
                    Else
                        If CPoint(txtValue.Text) > 35.5 Then txtValue.Text = "35.5"
                        If CPoint(txtValue.Text) < 10 Then txtValue.Text = "10.0"
                    End If
                    dgvSetpoint.Item(EditCol, EditRow).Value = txtValue.Text
                    ' Editing runs down the column. Leaving row 4 of column 0 wraps to row 0 of
                    ' column 1. In column 1, reaching row 4 sends focus to txtIAuto instead,
                    ' because cell (1,4) is greyed and cannot be edited. The full order is
                    ' therefore rows 0–4 of column 0, then rows 0–3 of column 1.
                    EditRow = EditRow + 1
                    If EditRow = dgvSetpoint.RowCount - 0 Then
                        EditRow = 0
                        EditCol = 1
                    ElseIf EditRow = dgvSetpoint.RowCount - 1 Then
                        If EditCol = 1 Then
                            txtIAuto.Focus()
                            e.Handled = True
                            Return
                        End If
                    End If
                    ShowEditTextBox(dgvSetpoint, grpSetpoint.Left + dgvSetpoint.Left, grpSetpoint.Top + dgvSetpoint.Top)
                Case 1
                    ' Each sampling row has its own range. Row 0 is signed tenths, row 1 is 1–255,
                    ' rows 2–3 are 10–2550, and rows 4–5 are 0–100.
                    Select Case EditRow
                        Case 0
                            If CPoint(txtValue.Text) > 12.7 Then txtValue.Text = "12.7"
                            If CPoint(txtValue.Text) < -12.8 Then txtValue.Text = "-12.8"
                        Case 1
                            If CPoint(txtValue.Text) > 255 Then txtValue.Text = "255" ' 1 <= OnTime <= 255
                            If CPoint(txtValue.Text) < 1 Then txtValue.Text = "1"
                        Case 2, 3
                            ' CLng rounds to a whole number, and multiplying by 10 and then
                            ' dividing with \10 gives that same whole number back. For example,
                            ' "12.6" becomes 13, then 130, then "13", before the 10–2550 limit is
                            ' applied.
                            txtValue.Text = Format((10 * CLng(CPoint(txtValue.Text))) \ 10, "")
                            If CPoint(txtValue.Text) > 2550 Then txtValue.Text = "2550" ' 10 <= Delay Off/On <= 2550
                            If CPoint(txtValue.Text) < 10 Then txtValue.Text = "10"
                        Case 4, 5
                            ' Rounding works as it does for rows 2 and 3, so "55.5" becomes "56"
                            ' and "-3" then becomes "0".
                            txtValue.Text = Format((10 * CLng(CPoint(txtValue.Text))) \ 10, "")
                            If CPoint(txtValue.Text) > 100 Then txtValue.Text = "100" ' 0 <= Humidity/Light <= 100
                            If CPoint(txtValue.Text) < 0 Then txtValue.Text = "0"
                    End Select
                    dgvSampling.Item(EditCol, EditRow).Value = txtValue.Text
                    ' With Testing set, Enter moves through all six sampling rows and then on to
                    ' txtHystLw. Without it only row 0 is editable, so focus goes straight to
                    ' txtHystLw.
                    If Testing Then
                        EditRow = EditRow + 1
                        If EditRow = dgvSampling.RowCount - 0 Then
                            txtHystLw.Focus()
                            e.Handled = True
                            Return
                        End If
                        ShowEditTextBox(dgvSampling, grpSampling.Left + dgvSampling.Left, grpSampling.Top + dgvSampling.Top)
                    Else
                        txtHystLw.Focus()
                        e.Handled = True
                        Return
                    End If
            End Select
        End If
        e.Handled = True
    End Sub
    ''' <summary>
    ''' Hiding the box on focus loss means a value is stored only when Enter is pressed. Clicking
    ''' elsewhere throws away the typed text.
    ''' </summary>
    Private Sub txtValue_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValue.LostFocus
        txtValue.Visible = False
    End Sub
    ''' <summary>
    ''' This runs on every activation. Replace changes the title only while it still contains
    ''' "DFCT", so activating the form again does not change the title twice. Only TargetId 106
    ''' shows the backlight label and box.
    ''' </summary>
    Private Sub frmDFCTCfg_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        If TargetId = 42 Then
            Me.Text = Me.Text.Replace("DFCT", "DF8RIT")
            lblBacklight.Visible = False
            txtIBacklight.Visible = False
        ElseIf TargetId = 197 Then
            Me.Text = Me.Text.Replace("DFCT", "DF8IT")
            lblBacklight.Visible = False
            txtIBacklight.Visible = False
        ElseIf TargetId = 106 Then
            Me.Text = Me.Text.Replace("DFCT", "DFIGLASS/CT")
            lblBacklight.Visible = True
            txtIBacklight.Visible = True
        Else 'DFCT
            lblBacklight.Visible = False
            txtIBacklight.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Only a close started by the user is turned into Hide. Closes for other reasons go ahead, so
    ''' the form can still close when the application exits.
    ''' </summary>
    Private Sub frmDFCTCfg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub
    Private Sub frmDFCTCfg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Margin As New Padding(0, 3, 0, 3)

        ' The setpoint grid has five rows with two value columns and a unit column. Cell (1,4) is
        ' greyed to match the rule in dgvSetPoint_CellDoubleClick that refuses to edit it.
        grpSampling.Visible = True
        ' Setup Setpoint grid
        With dgvSetpoint
            .RowCount = 5
            .RowHeadersDefaultCellStyle.Padding = Margin ' Adjust row height
            .Item(1, 4).Style.BackColor = System.Drawing.SystemColors.ButtonFace
            For Row As Integer = 0 To .RowCount - 1
                .Item(0, Row).Value = ""
                .Item(1, Row).Value = ""
                .Item(2, Row).Value = "°C"
                .Item(2, Row).Style.BackColor = System.Drawing.SystemColors.ButtonFace
            Next
            ' The grid is sized to its headers and rows so every cell shows. The size is based on
            ' the height of row 0, so it fits only when every row is that height.
            .Height = .ColumnHeadersHeight + .RowCount * .Rows(0).Height
            .Width = .RowHeadersWidth + 3 * .Columns(0).Width
        End With
        ' Setup Sampling grid
        With dgvSampling
            ' Column 1 holds the unit text for each of the six rows. Without Testing, the value
            ' cells of rows 1–5 are greyed as well, matching the rule that only row 0 is editable.
            .RowCount = 6
            .RowHeadersDefaultCellStyle.Padding = Margin ' Adjust row height
            For Row As Integer = 0 To .RowCount - 1
                .Item(0, Row).Value = ""
                .Item(1, Row).Style.BackColor = System.Drawing.SystemColors.ButtonFace
                If Not Testing Then
                    If Row > 0 Then .Item(0, Row).Style.BackColor = System.Drawing.SystemColors.ButtonFace
                End If
            Next
            .Item(1, 0).Value = "°C"
            .Item(1, 1).Value = "sec"
            .Item(1, 2).Value = "sec"
            .Item(1, 3).Value = "sec"
            .Item(1, 4).Value = "%"
            .Item(1, 5).Value = "%"
            ' Unlike the setpoint grid, the height here counts only the rows, plus one pixel, with
            ' no header height added.
            .Height = .RowCount * .Rows(0).Height + 1
            .Width = .RowHeadersWidth + 2 * .Columns(0).Width
        End With
        ' When DFCTEEPROM(36) is zero, defaults are filled in before UpdateForm shows the values.
        If DFCTEEPROM(36) = 0 Then DefaultValues()
        UpdateForm()
    End Sub
    ''' <summary>
    ''' A click on a header gives an index of -1, so those double-clicks are ignored.
    ''' </summary>
    Private Sub dgvSetPoint_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSetpoint.CellDoubleClick
        If e.ColumnIndex < 0 Then Exit Sub
        If e.RowIndex < 0 Then Exit Sub

        EditRow = e.RowIndex
        EditCol = e.ColumnIndex
        ' Greyed cells are refused here, the same as in txtValue_KeyPress: cell (1,4) and the unit
        ' column.
        If EditCol = 1 And EditRow = 4 Then Return
        If EditCol = 2 Then Return ' Unit [°C]
        EditGrid = 0
        ShowEditTextBox(dgvSetpoint, grpSetpoint.Left + dgvSetpoint.Left, grpSetpoint.Top + dgvSetpoint.Top)
    End Sub
    Private Sub dgvSampling_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSampling.CellDoubleClick
        If e.ColumnIndex < 0 Then Exit Sub
        If e.RowIndex < 0 Then Exit Sub

        EditRow = e.RowIndex
        EditCol = e.ColumnIndex
        ' Without Testing, only row 0 can be opened, matching the cells greyed in Load.
        If EditCol = 1 Then Return ' Unit Name [°C]
        If Not Testing Then If EditRow > 0 Then Return ' Use only first parameter
        EditGrid = 1
        ShowEditTextBox(dgvSampling, grpSampling.Left + dgvSampling.Left, grpSampling.Top + dgvSampling.Top)
    End Sub
    ''' <summary>
    ''' Enabling txtExtProbe follows the check box, and the Enter routing from txtAdd and
    ''' chkExtProbe checks the same box.
    ''' </summary>
    Private Sub chkExtProbe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExtProbe.CheckedChanged
        txtExtProbe.Enabled = chkExtProbe.Checked
    End Sub
    ''' <summary>
    ''' Enter on the check box follows the same route as Enter on txtAdd.
    ''' </summary>
    Private Sub chkExtProbe_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkExtProbe.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            If chkExtProbe.Checked Then
                txtExtProbe.Focus()
            Else
                EditRow = 0
                EditCol = 0
                EditGrid = 0
                ShowEditTextBox(dgvSetpoint, grpSetpoint.Left + dgvSetpoint.Left, grpSetpoint.Top + dgvSetpoint.Top)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checking chkRegulation forces chkTemperature on, but unchecking it leaves chkTemperature as
    ''' it is.
    ''' </summary>
    Private Sub chkRegulation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRegulation.CheckedChanged
        If chkRegulation.Checked Then chkTemperature.Checked = True
    End Sub
End Class
