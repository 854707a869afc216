' Event handlers for a settings form that loads and saves the DFDALIEEPROM array as a binary file,
' sets up four grids and a ramp list when the form loads, and keeps a family of numeric text boxes
' inside fixed ranges. The grid handlers store the clicked cell in EditRow and EditCol before they
' call the ShowEdit helpers, so those helpers rely on that pair being set first. Activation hands
' the form's window handle to clsDriver.Locked and clears it again on deactivation. The poll timer
' runs only while the form is active and the status tab is selected. ModuleAddress starts at 1 on
' load and is later replaced by the clamped value of txtAdd.
Option Strict Off
Option Explicit On

Imports DXPDriver
Partial Public Class DaliConfigForm
    Inherits System.Windows.Forms.Form

#Region "-------- Traitement des événements --------"
    ''' <summary>
    ''' Fills each element of DFDALIEEPROM from lower to upper bound with sequential FileGet reads,
    ''' so element order in the file must match index order. It then redraws through
    ''' UpdateTable(False). The file number is taken before the dialog opens and goes unused if the
    ''' user cancels.
    ''' </summary>
    Private Sub btnLoadReg_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnLoadReg.Click
        Dim FNum As Integer
        FNum = FreeFile()
        dlgOpen.Filter = LMsg(181)
        dlgOpen.FilterIndex = 1
        dlgOpen.FileName = ""
        If dlgOpen.ShowDialog = DialogResult.OK Then
            ' An OK result with an empty name leaves before any file is opened.
            If dlgOpen.FileName = "" Then Exit Sub
            FileOpen(FNum, dlgOpen.FileName, OpenMode.Binary, OpenAccess.Read)
            ' The Finally block closes the file even when a read throws. The exception still
            ' leaves the method, so lblStatus keeps its old text in that case.
            Try
            Dim LB As Integer = LBound(DFDALIEEPROM)
            Dim UB As Integer = UBound(DFDALIEEPROM)
            Dim I As Integer

            For I = LB To UB
                FileGet(FNum, DFDALIEEPROM(I))
            Next
            ' UpdateTable runs while the file is still open, before the Finally block closes it.
            UpdateTable(False)
            Finally
                FileClose(FNum)
            End Try
            ' The path appears in the status label only after every element was read and the table
            ' was redrawn.
            lblStatus.Text = dlgOpen.FileName
        End If
    End Sub
    ''' <summary>
    ''' Writes the whole DFDALIEEPROM array with one FilePut, and only after FillEEPROM(False)
    ''' returns True. The dialog adds .REG when the user types a name without an extension.
    ''' </summary>
    Private Sub btnSaveReg_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnSaveReg.Click
        Dim FNum As Integer
        FNum = FreeFile()
        dlgSave.Filter = LMsg(181)
        dlgSave.FilterIndex = 1
        dlgSave.DefaultExt = ".REG"
        If dlgSave.ShowDialog() = DialogResult.OK AndAlso dlgSave.FileName <> "" Then
            FileOpen(FNum, dlgSave.FileName, OpenMode.Binary, OpenAccess.ReadWrite)
            ' When FillEEPROM returns False, the chosen file is still opened and closed, but
            ' nothing is written to it.
            If FillEEPROM(False) Then
                FilePut(FNum, DFDALIEEPROM)
            End If
            FileClose(FNum)
        End If
    End Sub
    ''' <summary>
    ''' For each index 0 to 31, scans every control on tpgMapping for the text box whose name begins
    ''' with txtOldAdd and whose Tag equals that index. Each such box therefore needs a numeric Tag,
    ''' or CInt throws. When checked, the box shows I+33, so indices 0..31 read 33..64. When
    ''' unchecked, it shows I+1, giving 1..32. For example, Tag 5 shows "38" when checked and "6"
    ''' when not. btnSend1 can be used only in the unchecked state.
    ''' </summary>
    Private Sub chk33_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chk33.CheckedChanged
        If chk33.Checked = True Then
            Dim I As Integer
            For I = 0 To 31
                Dim ctl As Object
                For Each ctl In tpgMapping.Controls
                    If TypeOf (ctl) Is TextBox Then
                        If LeftStr(CType(ctl, TextBox).Name, 9) = "txtOldAdd" Then
                            If CInt(CType(ctl, TextBox).Tag) = I Then
                                CType(ctl, TextBox).Text = Format(I + 33)
                            End If
                        End If
                    End If
                Next ctl
            Next
            btnSend1.Enabled = False
        Else
            Dim I As Integer
            For I = 0 To 31
                Dim ctl As Object
                For Each ctl In tpgMapping.Controls
                    If TypeOf (ctl) Is TextBox Then
                        If LeftStr(CType(ctl, TextBox).Name, 9) = "txtOldAdd" Then
                            If CInt(CType(ctl, TextBox).Tag) = I Then
                                CType(ctl, TextBox).Text = Format(I + 1)
                            End If
                        End If
                    End If
                Next ctl
            Next
            btnSend1.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' While chkMax is checked, txtMax cannot be edited.
    ''' </summary>
    Private Sub chkMax_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMax.CheckedChanged
        If chkMax.Checked = True Then
            txtMax.Enabled = False
        Else
            txtMax.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' While chkMin is checked, txtMin cannot be edited.
    ''' </summary>
    Private Sub chkMin_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMin.CheckedChanged
        If chkMin.Checked = True Then
            txtMin.Enabled = False
        Else
            txtMin.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' chkReg can be used only while chkAddress is checked. Unchecking chkAddress also clears
    ''' chkReg, so it never stays ticked while disabled.
    ''' </summary>
    Private Sub chkAddress_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAddress.CheckedChanged
        If chkAddress.Checked = True Then
            chkReg.Enabled = True
        Else
            chkReg.Enabled = False
            chkReg.Checked = False
        End If
    End Sub
    Private Sub dgvGroup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dgvGroup.Click
        dgvGroup.Focus()
    End Sub
    ''' <summary>
    ''' Clicks on a row or column header come with index -1 and are ignored. Any other click flips
    ''' the cell: the blank that load puts there becomes "X", and any other value is blanked.
    ''' EditRow and EditCol are updated here too.
    ''' </summary>
    Private Sub dgvGroup_CellClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvGroup.CellClick
        If eventArgs.RowIndex = -1 Or eventArgs.ColumnIndex = -1 Then Exit Sub
        EditRow = eventArgs.RowIndex
        EditCol = eventArgs.ColumnIndex
        If dgvGroup.Item(EditCol, EditRow).Value Is "" Then
            dgvGroup.Item(EditCol, EditRow).Value = "X"
        Else
            dgvGroup.Item(EditCol, EditRow).Value = ""
        End If
        lblStatus.Text = ""
    End Sub
    ''' <summary>
    ''' Only odd columns (1 and 3) open the edit box. Even columns hold the fixed labels 1..16 and
    ''' 17..32 written at load.
    ''' </summary>
    Private Sub dgvStatus_CellDoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvStatus.CellDoubleClick
        If eventArgs.RowIndex = -1 Or eventArgs.ColumnIndex = -1 Then Exit Sub
        If eventArgs.ColumnIndex Mod 2 = 0 Then Exit Sub  'Even column
        EditRow = eventArgs.RowIndex
        EditCol = eventArgs.ColumnIndex
        ShowEditTextBox()
    End Sub
    ''' <summary>
    ''' EditRow and EditCol are stored before the guard below, so they change even when the cell is
    ''' refused. Column Mod 5 picks the editor, and load repeats the columns in groups of five. For
    ''' example, column 7 gives 7 Mod 5 = 2 and opens the text box, while column 6 gives 1 and opens
    ''' the command panel. Columns 4, 9 and 14 fall in case 4, which does nothing; load shades those
    ''' same columns.
    ''' </summary>
    Private Sub dgvIV_CellDoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvIV.CellDoubleClick
        EditRow = eventArgs.RowIndex
        EditCol = eventArgs.ColumnIndex
        If eventArgs.RowIndex > dgvIV.RowCount - 3 And eventArgs.ColumnIndex > dgvIV.ColumnCount - 5 Then
            Exit Sub
        End If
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
    ''' <summary>
    ''' Single click only acts on column 7, flipping its Boolean value. Column 5 carries the row
    ''' numbers and "Broadcast" from load and never reacts. Other columns are edited by double-click
    ''' instead.
    ''' </summary>
    Private Sub dgvReg_CellClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvReg.CellClick
        If eventArgs.RowIndex = -1 Or eventArgs.ColumnIndex = -1 Then Exit Sub
        If eventArgs.ColumnIndex = 5 Then Exit Sub ' B columm
        If eventArgs.ColumnIndex = 7 Then
            EditRow = eventArgs.RowIndex
            EditCol = eventArgs.ColumnIndex
            If CBool(dgvReg.Item(EditCol, EditRow).Value) Then
                dgvReg.Item(EditCol, EditRow).Value = False
            Else
                dgvReg.Item(EditCol, EditRow).Value = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Double-click opens the register edit box for every column except 5 (labels) and 7 (Boolean
    ''' toggled by single click).
    ''' </summary>
    Private Sub dgvReg_CellDoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvReg.CellDoubleClick
        If eventArgs.RowIndex = -1 Or eventArgs.ColumnIndex = -1 Then Exit Sub
        If eventArgs.ColumnIndex = 5 Then Exit Sub ' B columm
        If eventArgs.ColumnIndex = 7 Then Exit Sub ' Verification
        EditRow = eventArgs.RowIndex
        EditCol = eventArgs.ColumnIndex
        ShowEditRegTextBox()
    End Sub
    ''' <summary>
    ''' Polling restarts on activation only when the status tab is already showing. Switching tabs
    ''' later is handled in tabDALI_Click.
    ''' </summary>
    Private Sub frmDALICfg_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        clsDriver.Locked = Me.Handle
        If tabDALI.SelectedTab Is tpgStatus Then
            tmrPoll.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Deactivation always stops polling and clears the driver lock, whichever tab is shown.
    ''' </summary>
    Private Sub frmDALICfg_Deactivate(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Deactivate
        clsDriver.Locked = Nothing
        tmrPoll.Enabled = False
    End Sub
    ''' <summary>
    ''' A close by the user is cancelled and the form is only hidden, so the instance and all its
    ''' grid contents survive until it is shown again. Closes for any other reason go ahead.
    ''' </summary>
    Private Sub frmDALICfg_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If eventArgs.CloseReason = System.Windows.Forms.CloseReason.UserClosing Then
            eventArgs.Cancel = True
            Me.Hide()
        End If
    End Sub
    ''' <summary>
    ''' Builds the combo list and the fixed layout of all four grids. The dgvIV section writes
    ''' columns 0 to 18, so that grid must already have at least 19 columns from the designer.
    ''' ModuleAddress is set to 1 last.
    ''' </summary>
    Private Sub frmDALICfg_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Testing shows the extra mapping row (index 32), chk33, the 64 buttons and
        ' chkReg. Otherwise they keep the visibility set in the designer.
        If Testing Then
            chk33.Visible = True
            btnOff64.Visible = True
            btnOn64.Visible = True
            txtOldAdd32.Visible = True
            lblRemap32.Visible = True
            txtNewAdd32.Visible = True
            chkMap32.Visible = True
            chkReg.Visible = True
        End If
        ' The list gets 31 entries for 0..30 seconds, then 40, 50 and 60, which is 34 entries in
        ' all. The index equals the seconds only up to 30; index 31 means 40 seconds and index 33
        ' means 60.
        cmbRamp.Items.Clear()
        Dim I As Integer
        For I = 0 To 30
            cmbRamp.Items.Add(Format(I) & " sec.")
        Next I
        cmbRamp.Items.Add("40 sec.")
        cmbRamp.Items.Add("50 sec.")
        cmbRamp.Items.Add("60 sec.")
        cmbRamp.SelectedIndex = 0

        ' One padding object is shared by the row headers of dgvGroup and dgvReg.
        Dim p As New Padding(0, 3, 0, 3)
        Dim J As Integer

        ' dgvGroup is 32 columns by 16 rows with 1-based header text. Every cell starts as "", the
        ' value the click toggle tests for.
        With dgvGroup
            .ColumnCount = 32
            .RowCount = 16
            .RowHeadersDefaultCellStyle.Padding = p
            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            .RowHeadersDefaultCellStyle.Font = New Font("Courier New", 7.5, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Font = New Font("Courier New", 8, FontStyle.Regular)
            .RowsDefaultCellStyle.Font = New Font("Courier New", 8, FontStyle.Regular)
            For I = 0 To .ColumnCount - 1
                .Columns(I).HeaderText = CStr(I + 1)
                .Columns(I).SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns(I).Width = 22
                .Columns(I).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                For J = 0 To .RowCount - 1
                    .Rows(J).HeaderCell.Value = CStr(J + 1)
                    .Rows(J).Height = 20
                    .Item(I, J).Value = ""
                Next
            Next
            ' The grid is sized to show every cell without scrolling. Height is the column header
            ' plus 16 × 20 = 320 pixels, and width is the row header plus 32 × 22 = 704 pixels.
            .Height = .ColumnHeadersHeight + .RowCount * .Rows(0).Height
            .Width = .RowHeadersWidth + .ColumnCount * .Columns(0).Width
        End With

        ' dgvStatus has four columns that pair a label with a value. Column 0 (I Mod 4 = 0) labels
        ' rows 1..16. Column 2 (I Mod 2 = 0) labels 16+J+1, so row 0 shows 17 and row 15 shows 32.
        ' Both label columns are shaded even when selected. Columns 1 and 3 stay blank and centred
        ' for the values.
        With dgvStatus
            .ColumnCount = 4
            .RowCount = 16
            For I = 0 To .ColumnCount - 1
                .Columns(I).SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns(I).Width = 40
                For J = 0 To .RowCount - 1
                    .Rows(J).Height = 20
                    If I Mod 4 = 0 Then
                        .Item(I, J).Value = Format(J + 1, "")
                        .Item(I, J).Style.BackColor = Color.FromKnownColor(KnownColor.ButtonFace)
                        .Item(I, J).Style.SelectionBackColor = Color.FromKnownColor(KnownColor.ButtonFace)
                    ElseIf I Mod 2 = 0 Then
                        .Item(I, J).Value = Format(16 + J + 1, "")
                        .Item(I, J).Style.BackColor = Color.FromKnownColor(KnownColor.ButtonFace)
                        .Item(I, J).Style.SelectionBackColor = Color.FromKnownColor(KnownColor.ButtonFace)
                    Else
                        .Columns(I).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .Item(I, J).Value = ""
                    End If
                Next
            Next
            ' No header sizes are added: 16 × 20 + 1 = 321 pixels high and 4 × 40 + 1 = 161 pixels
            ' wide.
            .Height = .RowCount * .Rows(0).Height + 1
            .Width = .ColumnCount * .Columns(0).Width + 1
        End With
        'Initialization of DALI command workspace
        With dgvIV
            ' Every cell in columns 0 to 18 starts blank. Columns 4, 9 and 14 are shaded, the same
            ' columns the double-click handler sends to its empty case 4.
            .RowCount = NROWSCMD
            For I = 0 To .RowCount - 1
                .Item(0, I).Value = ""
                .Item(1, I).Value = ""
                .Item(2, I).Value = ""
                .Item(3, I).Value = ""
                .Item(4, I).Value = ""
                .Item(4, I).Style.BackColor = Color.FromKnownColor(KnownColor.ButtonFace)
                .Item(5, I).Value = ""
                .Item(6, I).Value = ""
                .Item(7, I).Value = ""
                .Item(8, I).Value = ""
                .Item(9, I).Value = ""
                .Item(9, I).Style.BackColor = Color.FromKnownColor(KnownColor.ButtonFace)
                .Item(10, I).Value = ""
                .Item(11, I).Value = ""
                .Item(12, I).Value = ""
                .Item(13, I).Value = ""
                .Item(14, I).Value = ""
                .Item(14, I).Style.BackColor = Color.FromKnownColor(KnownColor.ButtonFace)
                .Item(15, I).Value = ""
                .Item(16, I).Value = ""
                .Item(17, I).Value = ""
                .Item(18, I).Value = ""
                ' Only the last two rows (I > RowCount - 3) shade columns 15, 16, 17 and 18.
                ' These are the same cells the double-click handler refuses to edit.
                If I > .RowCount - 3 Then
                    .Item(15, I).Style.BackColor = Color.FromKnownColor(KnownColor.ButtonFace)
                    .Item(15, I).Style.SelectionBackColor = Color.FromKnownColor(KnownColor.ButtonFace)
                    .Item(16, I).Style.BackColor = Color.FromKnownColor(KnownColor.ButtonFace)
                    .Item(16, I).Style.SelectionBackColor = Color.FromKnownColor(KnownColor.ButtonFace)
                    .Item(17, I).Style.BackColor = Color.FromKnownColor(KnownColor.ButtonFace)
                    .Item(17, I).Style.SelectionBackColor = Color.FromKnownColor(KnownColor.ButtonFace)
                    .Item(18, I).Style.BackColor = Color.FromKnownColor(KnownColor.ButtonFace)
                    .Item(18, I).Style.SelectionBackColor = Color.FromKnownColor(KnownColor.ButtonFace)
                End If
            Next
            ' Height includes the column header and a one-pixel margin. Width is left to the
            ' designer.
            .Height = .ColumnHeadersHeight + .RowCount * .Rows(0).Height + 1
        End With

        ' dgvReg has 8 by 8 cells. The inner loop covers rows 0..6, numbering them 1..7; column 5
        ' gets the integer row number and column 7 gets False. Row 7 is set up after the inner
        ' loop for each column, with header "B", "Broadcast" in column 5 and False in column 7.
        With dgvReg
            .ColumnCount = 8
            .RowCount = 8
            .RowHeadersDefaultCellStyle.Padding = p
            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
            .RowHeadersDefaultCellStyle.Font = New Font("Courier New", 7.5, FontStyle.Bold)
            For I = 0 To .ColumnCount - 1
                For J = 0 To .RowCount - 2
                    .Rows(J).HeaderCell.Value = CStr(J + 1)
                    .Rows(J).Height = 20
                    .Item(I, J).Value = ""
                    If I = 5 Then
                        .Item(5, J).Value = J + 1
                        .Item(5, J).Style.BackColor = System.Drawing.SystemColors.ButtonFace
                        .Item(5, J).Style.SelectionBackColor = System.Drawing.SystemColors.ButtonFace
                    End If
                    If I = 7 Then
                        .Item(I, J).Value = False
                    End If
                Next
                .Rows(7).HeaderCell.Value = "B"
                .Rows(7).Height = 20
                .Item(I, 7).Value = ""
                If I = 5 Then
                    .Item(5, 7).Value = "Broadcast"
                    .Item(5, 7).Style.BackColor = System.Drawing.SystemColors.ButtonFace
                    .Item(5, 7).Style.SelectionBackColor = System.Drawing.SystemColors.ButtonFace
                End If
                If I = 7 Then
                    .Item(I, 7).Value = False
                End If
            Next
            .Height = .ColumnHeadersHeight + .RowCount * .Rows(0).Height
        End With
        ' The default matches the lower limit that txtAdd_LostFocus enforces.
        ModuleAddress = 1
    End Sub
    ''' <summary>
    ''' Focus moves to the chosen page. Among the named pages, only the status page turns polling
    ''' on, and every other one turns it off.
    ''' </summary>
    Private Sub tabDALI_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tabDALI.Click
        Call tabDALI.SelectedTab.Focus()
        Select Case tabDALI.SelectedTab.Name
            Case tpgAddressing.Name
                tmrPoll.Enabled = False
            Case tpgMapping.Name
                tmrPoll.Enabled = False
            Case tpgGroups.Name
                tmrPoll.Enabled = False
            Case tpgGlobal.Name
                tmrPoll.Enabled = False
            Case tpgStatus.Name
                tmrPoll.Enabled = True
            Case tpgIV.Name
                tmrPoll.Enabled = False
            Case tpgReg.Name
                tmrPoll.Enabled = False
        End Select
    End Sub
    ''' <summary>
    ''' Selecting all on entry and on mouse down lets new typing replace the old value.
    ''' </summary>
    Private Sub txtAdd_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAdd.Enter
        txtAdd.SelectAll()
    End Sub
    ''' <summary>
    ''' Keys that InputDigit accepts fall through the empty branch and are typed normally. Enter
    ''' (character 13) runs the range check at once and is swallowed. Every other key is swallowed.
    ''' The other numeric boxes below repeat this pattern.
    ''' </summary>
    Private Sub txtAdd_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtAdd.KeyPress
        If InputDigit(Asc(eventArgs.KeyChar)) Then
        ElseIf Asc(eventArgs.KeyChar) = Keys.Enter Then
            Call txtAdd_LostFocus(eventSender, eventArgs)
            eventArgs.Handled = True
        Else
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Val reads the leading number, so empty text counts as 0 and becomes "1", and "300" becomes
    ''' "255". Text inside the range is left as typed. The result is stored in ModuleAddress as a
    ''' Byte, which the 1..255 range always fits.
    ''' </summary>
    Private Sub txtAdd_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAdd.LostFocus
        If Val(txtAdd.Text) < 1 Then txtAdd.Text = CStr(1)
        If Val(txtAdd.Text) > 255 Then txtAdd.Text = CStr(255)
        ModuleAddress = CByte(Val(txtAdd.Text))
    End Sub
    Private Sub txtAdd_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtAdd.MouseDown
        txtAdd.SelectAll()
    End Sub
    ''' <summary>
    ''' One handler serves all three ballast boxes and acts on whichever box raised the event.
    ''' </summary>
    Private Sub txtBallastAdd_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtBallastAdd0.Enter, txtBallastAdd1.Enter, txtBallastAdd2.Enter
        CType(eventSender, System.Windows.Forms.TextBox).SelectAll()
    End Sub
    Private Sub txtBallastAdd_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtBallastAdd0.KeyPress, txtBallastAdd1.KeyPress, txtBallastAdd2.KeyPress
        If InputDigit(Asc(eventArgs.KeyChar)) Then
        ElseIf Asc(eventArgs.KeyChar) = Keys.Enter Then
            Call txtBallastAdd_LostFocus(eventSender, eventArgs)
            eventArgs.Handled = True
        Else
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Ballast boxes are kept in 1..32. For example, "40" becomes "32" and "0" becomes "1".
    ''' </summary>
    Private Sub txtBallastAdd_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtBallastAdd0.LostFocus, txtBallastAdd1.LostFocus, txtBallastAdd2.LostFocus
        If Val(CType(eventSender, System.Windows.Forms.TextBox).Text) < 1 Then CType(eventSender, System.Windows.Forms.TextBox).Text = "1"
        If Val(CType(eventSender, System.Windows.Forms.TextBox).Text) > 32 Then CType(eventSender, System.Windows.Forms.TextBox).Text = "32"
    End Sub
    Private Sub txtBallastAdd_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtBallastAdd0.MouseDown, txtBallastAdd1.MouseDown, txtBallastAdd2.MouseDown
        CType(eventSender, System.Windows.Forms.TextBox).SelectAll()
    End Sub
    Private Sub txtBusF_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtBusF.Enter
        txtBusF.SelectAll()
    End Sub
    Private Sub txtBusF_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtBusF.KeyPress
        If InputDigit(Asc(eventArgs.KeyChar)) Then
        ElseIf Asc(eventArgs.KeyChar) = Keys.Enter Then
            Call txtBusF_LostFocus(eventSender, eventArgs)
            eventArgs.Handled = True
        Else
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' txtBusF is held in 0..101, the same range as the sixteen memory boxes.
    ''' </summary>
    Private Sub txtBusF_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtBusF.LostFocus
        If Val(txtBusF.Text) < 0 Then txtBusF.Text = CStr(0)
        If Val(txtBusF.Text) > 101 Then txtBusF.Text = CStr(101)
    End Sub
    Private Sub txtBusF_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtBusF.MouseDown
        txtBusF.SelectAll()
    End Sub
    Private Sub txtMax_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMax.Enter
        txtMax.SelectAll()
    End Sub
    Private Sub txtMax_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtMax.KeyPress
        If InputDigit(Asc(eventArgs.KeyChar)) Then
        ElseIf Asc(eventArgs.KeyChar) = Keys.Enter Then
            Call txtMax_LostFocus(eventSender, eventArgs)
            eventArgs.Handled = True
        Else
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' txtMax is held in 0..100.
    ''' </summary>
    Private Sub txtMax_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMax.LostFocus
        If Val(txtMax.Text) < 0 Then txtMax.Text = CStr(0)
        If Val(txtMax.Text) > 100 Then txtMax.Text = CStr(100)
    End Sub
    Private Sub txtMax_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtMax.MouseDown
        txtMax.SelectAll()
    End Sub
    Private Sub txtPreset_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPreset.Enter
        txtPreset.SelectAll()
    End Sub
    ''' <summary>
    ''' Unlike the other boxes, Enter here moves focus to btnPreset. The range check then runs
    ''' through the LostFocus event instead of a direct call.
    ''' </summary>
    Private Sub txtPreset_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtPreset.KeyPress
        If InputDigit(Asc(eventArgs.KeyChar)) Then
        ElseIf Asc(eventArgs.KeyChar) = Keys.Enter Then
            btnPreset.Focus()
            eventArgs.Handled = True
        Else
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' txtPreset is held in 0..255.
    ''' </summary>
    Private Sub txtPreset_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPreset.LostFocus
        If Val(txtPreset.Text) < 0 Then txtPreset.Text = CStr(0)
        If Val(txtPreset.Text) > 255 Then txtPreset.Text = CStr(255)
    End Sub
    Private Sub txtPreset_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtPreset.MouseDown
        txtPreset.SelectAll()
    End Sub
    Private Sub txtMemory_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMemory0.Enter, txtMemory1.Enter, txtMemory2.Enter, txtMemory3.Enter, txtMemory4.Enter, txtMemory5.Enter, txtMemory6.Enter, txtMemory7.Enter, txtMemory8.Enter, txtMemory9.Enter, txtMemory10.Enter, txtMemory11.Enter, txtMemory12.Enter, txtMemory13.Enter, txtMemory14.Enter, txtMemory15.Enter
        CType(eventSender, System.Windows.Forms.TextBox).SelectAll()
    End Sub
    ''' <summary>
    ''' These handlers serve all sixteen memory boxes through eventSender.
    ''' </summary>
    Private Sub txtMemory_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtMemory0.KeyPress, txtMemory1.KeyPress, txtMemory2.KeyPress, txtMemory3.KeyPress, txtMemory4.KeyPress, txtMemory5.KeyPress, txtMemory6.KeyPress, txtMemory7.KeyPress, txtMemory8.KeyPress, txtMemory9.KeyPress, txtMemory10.KeyPress, txtMemory11.KeyPress, txtMemory12.KeyPress, txtMemory13.KeyPress, txtMemory14.KeyPress, txtMemory15.KeyPress
        If InputDigit(Asc(eventArgs.KeyChar)) Then
        ElseIf Asc(eventArgs.KeyChar) = Keys.Enter Then
            Call txtMemory_LostFocus(eventSender, eventArgs)
            eventArgs.Handled = True
        Else
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Each memory box is held in 0..101, for example "150" becomes "101".
    ''' </summary>
    Private Sub txtMemory_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMemory0.LostFocus, txtMemory1.LostFocus, txtMemory2.LostFocus, txtMemory3.LostFocus, txtMemory4.LostFocus, txtMemory5.LostFocus, txtMemory6.LostFocus, txtMemory7.LostFocus, txtMemory8.LostFocus, txtMemory9.LostFocus, txtMemory10.LostFocus, txtMemory11.LostFocus, txtMemory12.LostFocus, txtMemory13.LostFocus, txtMemory14.LostFocus, txtMemory15.LostFocus
        If Val(CType(eventSender, System.Windows.Forms.TextBox).Text) < 0 Then CType(eventSender, System.Windows.Forms.TextBox).Text = CStr(0)
        If Val(CType(eventSender, System.Windows.Forms.TextBox).Text) > 101 Then CType(eventSender, System.Windows.Forms.TextBox).Text = CStr(101)
    End Sub
    Private Sub txtMemory_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtMemory0.MouseDown, txtMemory1.MouseDown, txtMemory2.MouseDown, txtMemory3.MouseDown, txtMemory4.MouseDown, txtMemory5.MouseDown, txtMemory6.MouseDown, txtMemory7.MouseDown, txtMemory8.MouseDown, txtMemory9.MouseDown, txtMemory10.MouseDown, txtMemory11.MouseDown, txtMemory12.MouseDown, txtMemory13.MouseDown, txtMemory14.MouseDown, txtMemory15.MouseDown
        CType(eventSender, System.Windows.Forms.TextBox).SelectAll()
    End Sub
    Private Sub txtMin_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMin.Enter
        txtMin.SelectAll()
    End Sub
    Private Sub txtMin_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtMin.KeyPress
        If InputDigit(Asc(eventArgs.KeyChar)) Then
        ElseIf Asc(eventArgs.KeyChar) = Keys.Enter Then
            Call txtMin_LostFocus(eventSender, eventArgs)
            eventArgs.Handled = True
        Else
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub txtMin_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMin.LostFocus
        If Val(txtMin.Text) < 0 Then txtMin.Text = CStr(0)
        If Val(txtMin.Text) > 100 Then txtMin.Text = CStr(100)
    End Sub
    Private Sub txtMin_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtMin.MouseDown
        txtMin.SelectAll()
    End Sub
    Private Sub txtNewAdd_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtNewAdd0.Enter, txtNewAdd1.Enter, txtNewAdd2.Enter, txtNewAdd3.Enter, txtNewAdd4.Enter, txtNewAdd5.Enter, txtNewAdd6.Enter, txtNewAdd7.Enter, txtNewAdd8.Enter, txtNewAdd9.Enter, txtNewAdd10.Enter, txtNewAdd11.Enter, txtNewAdd12.Enter, txtNewAdd13.Enter, txtNewAdd14.Enter, txtNewAdd15.Enter, txtNewAdd16.Enter, txtNewAdd17.Enter, txtNewAdd18.Enter, txtNewAdd19.Enter, txtNewAdd20.Enter, txtNewAdd21.Enter, txtNewAdd22.Enter, txtNewAdd23.Enter, txtNewAdd24.Enter, txtNewAdd25.Enter, txtNewAdd26.Enter, txtNewAdd27.Enter, txtNewAdd28.Enter, txtNewAdd29.Enter, txtNewAdd30.Enter, txtNewAdd31.Enter, txtNewAdd32.Enter
        CType(eventSender, System.Windows.Forms.TextBox).SelectAll()
    End Sub
    ''' <summary>
    ''' These handlers serve all 33 new-address boxes. Box 32 belongs to the extra mapping row shown
    ''' only when Testing is set.
    ''' </summary>
    Private Sub txtNewAdd_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtNewAdd0.KeyPress, txtNewAdd1.KeyPress, txtNewAdd2.KeyPress, txtNewAdd3.KeyPress, txtNewAdd4.KeyPress, txtNewAdd5.KeyPress, txtNewAdd6.KeyPress, txtNewAdd7.KeyPress, txtNewAdd8.KeyPress, txtNewAdd9.KeyPress, txtNewAdd10.KeyPress, txtNewAdd11.KeyPress, txtNewAdd12.KeyPress, txtNewAdd13.KeyPress, txtNewAdd14.KeyPress, txtNewAdd15.KeyPress, txtNewAdd16.KeyPress, txtNewAdd17.KeyPress, txtNewAdd18.KeyPress, txtNewAdd19.KeyPress, txtNewAdd20.KeyPress, txtNewAdd21.KeyPress, txtNewAdd22.KeyPress, txtNewAdd23.KeyPress, txtNewAdd24.KeyPress, txtNewAdd25.KeyPress, txtNewAdd26.KeyPress, txtNewAdd27.KeyPress, txtNewAdd28.KeyPress, txtNewAdd29.KeyPress, txtNewAdd30.KeyPress, txtNewAdd31.KeyPress, txtNewAdd32.KeyPress
        If InputDigit(Asc(eventArgs.KeyChar)) Then
        ElseIf Asc(eventArgs.KeyChar) = Keys.Enter Then
            Call txtNewAdd_LostFocus(eventSender, eventArgs)
            eventArgs.Handled = True
        Else
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Every box has a floor of 1. txtNewAdd32 allows up to 64, matching the 33..64 range chk33
    ''' shows, and the rest stop at 32. For example, "50" in txtNewAdd5 becomes "32", but stays 50
    ''' in txtNewAdd32.
    ''' </summary>
    Private Sub txtNewAdd_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtNewAdd0.LostFocus, txtNewAdd1.LostFocus, txtNewAdd2.LostFocus, txtNewAdd3.LostFocus, txtNewAdd4.LostFocus, txtNewAdd5.LostFocus, txtNewAdd6.LostFocus, txtNewAdd7.LostFocus, txtNewAdd8.LostFocus, txtNewAdd9.LostFocus, txtNewAdd10.LostFocus, txtNewAdd11.LostFocus, txtNewAdd12.LostFocus, txtNewAdd13.LostFocus, txtNewAdd14.LostFocus, txtNewAdd15.LostFocus, txtNewAdd16.LostFocus, txtNewAdd17.LostFocus, txtNewAdd18.LostFocus, txtNewAdd19.LostFocus, txtNewAdd20.LostFocus, txtNewAdd21.LostFocus, txtNewAdd22.LostFocus, txtNewAdd23.LostFocus, txtNewAdd24.LostFocus, txtNewAdd25.LostFocus, txtNewAdd26.LostFocus, txtNewAdd27.LostFocus, txtNewAdd28.LostFocus, txtNewAdd29.LostFocus, txtNewAdd30.LostFocus, txtNewAdd31.LostFocus, txtNewAdd32.LostFocus
        If Val(CType(eventSender, System.Windows.Forms.TextBox).Text) < 1 Then CType(eventSender, System.Windows.Forms.TextBox).Text = "1"
        If eventSender Is txtNewAdd32 Then
            If Val(CType(eventSender, System.Windows.Forms.TextBox).Text) > 64 Then CType(eventSender, System.Windows.Forms.TextBox).Text = "64"
        Else
            If Val(CType(eventSender, System.Windows.Forms.TextBox).Text) > 32 Then CType(eventSender, System.Windows.Forms.TextBox).Text = "32"
        End If
    End Sub
    Private Sub txtNewAdd_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtNewAdd0.MouseDown, txtNewAdd1.MouseDown, txtNewAdd2.MouseDown, txtNewAdd3.MouseDown, txtNewAdd4.MouseDown, txtNewAdd5.MouseDown, txtNewAdd6.MouseDown, txtNewAdd7.MouseDown, txtNewAdd8.MouseDown, txtNewAdd9.MouseDown, txtNewAdd10.MouseDown, txtNewAdd11.MouseDown, txtNewAdd12.MouseDown, txtNewAdd13.MouseDown, txtNewAdd14.MouseDown, txtNewAdd15.MouseDown, txtNewAdd16.MouseDown, txtNewAdd17.MouseDown, txtNewAdd18.MouseDown, txtNewAdd19.MouseDown, txtNewAdd20.MouseDown, txtNewAdd21.MouseDown, txtNewAdd22.MouseDown, txtNewAdd23.MouseDown, txtNewAdd24.MouseDown, txtNewAdd25.MouseDown, txtNewAdd26.MouseDown, txtNewAdd27.MouseDown, txtNewAdd28.MouseDown, txtNewAdd29.MouseDown, txtNewAdd30.MouseDown, txtNewAdd31.MouseDown, txtNewAdd32.MouseDown
        CType(eventSender, System.Windows.Forms.TextBox).SelectAll()
    End Sub
    Private Sub txtPowerOn_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPowerOn.Enter
        txtPowerOn.SelectAll()
    End Sub
    ''' <summary>
    ''' Enter runs txtPowerOn_LostFocus directly, the same way the other boxes apply their range
    ''' check, and the key is then swallowed.
    ''' </summary>
    Private Sub txtPowerOn_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtPowerOn.KeyPress
        If InputDigit(Asc(eventArgs.KeyChar)) Then
        ElseIf Asc(eventArgs.KeyChar) = Keys.Enter Then
            Call txtPowerOn_LostFocus(eventSender, eventArgs)
            eventArgs.Handled = True
        Else
            eventArgs.Handled = True
        End If
    End Sub
#End Region

End Class
