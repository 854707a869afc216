' Edits the configuration of one addressed DFCC module. The configuration lives in the shared byte
' array DFCCEEPROM and is shown as an eight-row grid plus several text boxes. UpdateForm decodes
' the array into the controls, and UpdateEEPROM validates the controls and encodes them back,
' stopping with a message at the first bad field. The Read, Program and equation buttons move the
' array between the form and the device, the compiler output, or generated equation text. Cells
' are edited through one floating text box, txtValue, placed over the cell chosen by EditRow and
' EditCol.
Imports DXPDriver
Imports LorvoNia

Public Class frmDFCCCfg
    ''' <summary>
    ''' Grid cell currently being edited; set on double-click and advanced by Enter in
    ''' txtValue_KeyPress.
    ''' </summary>
    Private EditRow As Integer
    Private EditCol As Integer

    ''' <summary>
    ''' Disables every action button during a device transfer so that a second Read or Program
    ''' cannot start on the locked driver.
    ''' </summary>
    Private Sub EnableButton(ByVal b As Boolean)
        btnRead.Enabled = b
        btnProgram.Enabled = b
        btnWriteEqu.Enabled = b
        btnReadEqu.Enabled = b
        btnClose.Enabled = b
    End Sub

    ''' <summary>
    ''' Places txtValue over cell (EditCol, EditRow). The top position assumes every row has the
    ''' same height as row 0, and the left position is the sum of the widths of the columns to the
    ''' left. MaxLength is set per column; column 6 never reaches here because double-click and
    ''' Enter both skip it.
    ''' </summary>
    Private Sub ShowEditTextBox()
        Dim i As Integer, X As Integer = 0
        With dgvDFCC
            txtValue.Top = .Top + .Rows(0).Height * EditRow
            For i = 0 To EditCol - 1
                X += .Columns(i).Width
            Next
            txtValue.Left = .Left + X
            txtValue.Size = .Item(EditCol, EditRow).Size
            txtValue.Text = .Item(EditCol, EditRow).Value.ToString

            Select Case EditCol
                Case 0
                    txtValue.MaxLength = 8
                Case 1, 5
                    txtValue.MaxLength = 6
                Case 2, 3, 4
                    txtValue.MaxLength = 3
                Case 7
                    txtValue.MaxLength = 1
            End Select

            txtValue.Visible = True
            txtValue.BringToFront()
            txtValue.SelectAll()
            txtValue.Focus()
        End With
    End Sub

    ''' <summary>
    ''' Encodes the grid and boxes into DFCCEEPROM. Row i occupies bytes 16*i+16 to 16*i+31: ON
    ''' address and type, ON min, OFF min, OFF max, priority, second address and type, then eight
    ''' name characters. Returns False at the first invalid field, so earlier bytes may already be
    ''' overwritten.
    ''' </summary>
    Private Function UpdateEEPROM() As Boolean
        Dim i As Integer, j As Integer
        Dim k As Integer, V As Integer
        Dim S As String

        ' Byte 255 holds the module address from txtAdd. UpdateForm never reads it back.
        DFCCEEPROM(255) = CByte(txtAdd.Text)

        For i = 0 To dgvDFCC.RowCount - 1
            ' The name is space-padded or cut to exactly 8 characters and stored at 16*i+24 to
            ' 16*i+31.
            S = LeftStr(dgvDFCC(0, i).Value.ToString & Space(8), 8)
            For j = 1 To 8
                DFCCEEPROM((16 * i + j + 23)) = Asc(MidStr(S, j, 1))
            Next

            ' An ON field such as "V12.3" is parsed as follows: the letter V or O is removed,
            ' leaving "12.3". The address k becomes 12, and the point becomes 3-1=2, which must
            ' fall in 0..3.
            S = UCase(dgvDFCC(1, i).Value.ToString)
            If S <> "" Then
                If LeftStr(S, 1) <> "V" And LeftStr(S, 1) <> "O" Then MsgBox(LMsg(62) & Format(i + 1), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "BDTools") : Return False
                S = RightStr(S, Len(S) - 1)
                If InStr(S, ".") = 0 Then MsgBox(LMsg(62) & Format(i + 1), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "BDTools") : Return False
                k = LeftStr(S, InStr(S, ".") - 1)
                If k < 1 Or k > 255 Then MsgBox(LMsg(62) & Format(i + 1), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "BDTools") : Return False
                V = CInt(RightStr(S, Len(S) - InStr(S, "."))) - 1
                If V < 0 Or V > 3 Then MsgBox(LMsg(62) & Format(i + 1), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "BDTools") : Return False
            Else
                ' A blank field is stored as address 0, which UpdateForm shows as an empty cell
                ' again.
                k = 0 : V = 0
            End If
            'ON Address
            DFCCEEPROM(16 * i + 16) = k
            S = UCase(dgvDFCC(1, i).Value.ToString)
            ' Bit 7 marks a V type, so V12.3 is stored as 2 Or &H80 = 130, while O12.3 is stored
            ' as 2.
            If LeftStr(S, 1) = "V" Then
                'ON Type (V or O)
                DFCCEEPROM(16 * i + 17) = V Or &H80
            Else
                'ON Type (V or O)
                DFCCEEPROM(16 * i + 17) = V
            End If
            'ON Min (Watt)
            DFCCEEPROM(16 * i + 18) = CByte(dgvDFCC(2, i).Value.ToString)
            'OFF Min (Watt)
            DFCCEEPROM(16 * i + 19) = CByte(dgvDFCC(3, i).Value.ToString)
            'OFF Max (Watt)
            DFCCEEPROM(16 * i + 20) = CByte(dgvDFCC(4, i).Value.ToString)

            ' The second field in column 5 uses the same address.point syntax, but with the letter
            ' V or I.
            S = dgvDFCC(5, i).Value.ToString
            If S <> "" Then
                If UCase(LeftStr(S, 1)) <> "V" And UCase(LeftStr(S, 1)) <> "I" Then MsgBox(LMsg(63) & Format(i + 1), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "BDTools") : Return False
                S = RightStr(S, Len(S) - 1)
                If InStr(S, ".") = 0 Then MsgBox(LMsg(63) & Format(i + 1), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "BDTools") : Return False
                k = LeftStr(S, InStr(S, ".") - 1)
                If k < 1 Or k > 255 Then MsgBox(LMsg(63) & Format(i + 1), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "BDTools") : Return False
                V = CInt(RightStr(S, Len(S) - InStr(S, "."))) - 1
                If V < 0 Or V > 3 Then MsgBox(LMsg(63) & Format(i + 1), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "BDTools") : Return False
            Else
                k = 0
                V = 0
            End If
            DFCCEEPROM(16 * i + 22) = k
            If UCase(LeftStr(dgvDFCC(5, i).Value.ToString, 1)) = "V" Then V = V Or &H80
            DFCCEEPROM(16 * i + 23) = V

            ' The priority cell goes to byte 16*i+21. A value of 0 is replaced with the row
            ' number, so row index 2 stores 3.
            DFCCEEPROM(16 * i + 21) = CByte(dgvDFCC(7, i).Value.ToString)
            If DFCCEEPROM(16 * i + 21) = 0 Then DFCCEEPROM(16 * i + 21) = i + 1

        Next

        ' The sequence-select field is encoded into bytes 11 (address) and 12 (type and point)
        ' using the same rules.
        S = txtSequenceSelect.Text
        If S <> "" Then
            If UCase(LeftStr(S, 1)) <> "V" And UCase(LeftStr(S, 1)) <> "I" Then MsgBox(LMsg(64), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "BDTools") : Return False
            S = RightStr(S, Len(S) - 1)
            If InStr(S, ".") = 0 Then MsgBox(LMsg(64), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "BDTools") : Return False
            k = LeftStr(S, InStr(S, ".") - 1)
            If k < 1 Or k > 255 Then MsgBox(LMsg(64), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "BDTools") : Return False
            V = CInt(RightStr(S, Len(S) - InStr(S, "."))) - 1
            If V < 0 Or V > 3 Then MsgBox(LMsg(64), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "BDTools") : Return False
        Else
            k = 0
            V = 0
        End If
        DFCCEEPROM(11) = CByte(k)
        If UCase(LeftStr(txtSequenceSelect.Text, 1)) = "V" Then V = V Or &H80
        DFCCEEPROM(12) = CByte(V)

        ' Delays are stored high byte first. For example, 1000 gives 1000\256=3 in byte 3 and 1000
        ' And &HFF=232 in byte 4.
        DFCCEEPROM(3) = CInt(txtDelayTh1.Text) \ 256 And &HFF : DFCCEEPROM(4) = CInt(txtDelayTh1.Text) And &HFF
        DFCCEEPROM(7) = CInt(txtDelayTh2.Text) \ 256 And &HFF : DFCCEEPROM(8) = CInt(txtDelayTh2.Text) And &HFF

        DFCCEEPROM(0) = CByte(txtFilter.Text)
        ' Byte 15 is cleared here, and btnProgram_Click writes &HA5 to it only after every other
        ' byte has been written.
        DFCCEEPROM(15) = 0

        ' Derived from the filter value. A filter of 10 gives CLng(32)\8=4 in byte 2, and then 5
        ' in byte 1.
        DFCCEEPROM(2) = CLng(3.2 * DFCCEEPROM(0)) \ 8
        DFCCEEPROM(1) = DFCCEEPROM(2) + 1

        DFCCEEPROM(5) = 255 : DFCCEEPROM(6) = 255
        DFCCEEPROM(9) = 255 : DFCCEEPROM(10) = 255

        Return True
    End Function

    ''' <summary>
    ''' Decodes DFCCEEPROM into the grid and boxes, as the inverse of UpdateEEPROM. Errors are
    ''' ignored so that a partly invalid array still fills whatever cells it can.
    ''' </summary>
    Private Sub UpdateForm()
        On Error Resume Next
        Dim i As Integer, k As Byte, V As Byte, S As String

        For i = 0 To 7
            S = ""
            ' The name ends at the first zero byte or after 8 characters.
            For k = 0 To 7
                V = DFCCEEPROM(16 * i + k + 24)
                If V = 0 Then Exit For
                S &= Chr(V)
            Next
            dgvDFCC(0, i).Value = S

            k = DFCCEEPROM(16 * i + 16)
            If k <> 0 Then
                V = DFCCEEPROM(16 * i + 17)
                ' The stored byte 130 decodes back as "V" & k & "." & ((130 And 3)+1) = V12.3.
                ' Only the two low bits are used for the point.
                If (V And &H80) <> 0 Then dgvDFCC(1, i).Value = "V" & Format(k) & "." & Format((V And &H3) + 1) Else dgvDFCC(1, i).Value = "O" & Format(k) & "." & Format((V And &H3) + 1)
            Else
                dgvDFCC(1, i).Value = ""
            End If

            k = DFCCEEPROM(16 * i + 22)
            If k <> 0 Then
                V = DFCCEEPROM(16 * i + 23)
                If (V And &H80) <> 0 Then dgvDFCC(5, i).Value = "V" & Format(k) & "." & Format((V And &H3) + 1) Else dgvDFCC(5, i).Value = "I" & Format(k) & "." & Format((V And &H3) + 1)
            Else
                dgvDFCC(5, i).Value = ""
            End If

            dgvDFCC(2, i).Value = Format(DFCCEEPROM(16 * i + 18))
            dgvDFCC(3, i).Value = Format(DFCCEEPROM(16 * i + 19))
            dgvDFCC(4, i).Value = Format(DFCCEEPROM(16 * i + 20))

            dgvDFCC(7, i).Value = Format(DFCCEEPROM(16 * i + 21))
            ' A stored priority of 0 is shown as the row number, matching the substitution in
            ' UpdateEEPROM.
            If dgvDFCC(7, i).Value.ToString = "0" Then dgvDFCC(7, i).Value = Format(i + 1)
        Next

        k = DFCCEEPROM(11)
        If k <> 0 Then
            V = DFCCEEPROM(12)
            If (V And &H80) <> 0 Then txtSequenceSelect.Text = "V" & Format(k) & "." & Format((V And &H3) + 1) Else txtSequenceSelect.Text = "I" & Format(k) & "." & Format((V And &H3) + 1)
        Else
            txtSequenceSelect.Text = ""
        End If

        txtDelayTh1.Text = Format(CLng(DFCCEEPROM(3)) * &H100 + (DFCCEEPROM(4) And &HFF))
        txtDelayTh2.Text = Format(CLng(DFCCEEPROM(7)) * &H100 + (DFCCEEPROM(8) And &HFF))
        ' Th1 and Th2 are not stored in the array. They are always reset to 65535 and used only by
        ' btnWriteEqu_Click.
        txtTh1.Text = "65535" : txtTh2.Text = "65535"

        txtFilter.Text = Format(DFCCEEPROM(0))
    End Sub

    ''' <summary>
    ''' The form is only hidden if the current entries encode without error, so invalid data keeps
    ''' the form open.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        If Not UpdateEEPROM() Then Exit Sub
        Me.Hide()
    End Sub

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        On Error Resume Next
        Dim i As Integer, k As Byte

        ' If the port is closed, the driver dialog gets one chance to open it before the read is
        ' abandoned.
        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If

        EnableButton(False)

        clsDriver.WaitPendingRx()

        ' The driver is locked to this form for the whole transfer and released at L01 on both the
        ' success and the failure path.
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry()

        k = txtAdd.Text
        ' Reads one byte per address. The value comes from the fourth byte of the driver's receive
        ' buffer. A failed read jumps past UpdateForm, leaving the array partly updated and the
        ' form unchanged.
        For i = LBound(DFCCEEPROM) To UBound(DFCCEEPROM)
            If Not ReadDFCCEEPROM(k, CByte(i), lblStatus) Then GoTo L01
            DFCCEEPROM(i) = clsDriver.RxData(3)
        Next
        lblStatus.Text = ""

        UpdateForm()

L01:
        EnableButton(True)

        clsDriver.Locked = Nothing
    End Sub

    Private Sub btnProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgram.Click
        On Error Resume Next
        Dim i As Integer, k As Byte

        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If

        EnableButton(False)

        clsDriver.WaitPendingRx()

        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry()

        k = txtAdd.Text
        Dim ok As Boolean = False
        ' The controls are validated and encoded before anything is sent. An invalid field aborts
        ' the write before any byte reaches the device.
        ok = UpdateEEPROM()
        If Not ok Then GoTo L01

        For i = LBound(DFCCEEPROM) To UBound(DFCCEEPROM)
            If Not ProgramDFCCEEPROM(k, CByte(i), DFCCEEPROM(i), lblStatus) Then GoTo L01
        Next

        ' Written last so the marker is set only when all the preceding byte writes succeeded.
        If Not ProgramDFCCEEPROM(k, 15, &HA5, lblStatus) Then GoTo L01

        lblStatus.Text = LMsg(2)

L01:
        EnableButton(True)

        clsDriver.Locked = Nothing
    End Sub

    ''' <summary>
    ''' Compiles the temporary file and, only when the compilation reports no error, copies this
    ''' module's memory image from the compiler into the array and redisplays it.
    ''' </summary>
    Private Sub btnReadEqu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadEqu.Click
        On Error Resume Next
        Dim i As Integer, k As Integer, S As String

        S = clsCompiler.Compile(My.Application.Info.DirectoryPath & "\BDTools.Tmp", False)
        clsProgram.RaiseShowResult(S)
        clsProgram.RaiseShowResources(clsCompiler.GetResources())

        If clsCompiler.CompilerError() = 0 Then
            k = txtAdd.Text
            For i = LBound(DFCCEEPROM) To UBound(DFCCEEPROM)
                DFCCEEPROM(i) = clsCompiler.DFCCMemory(k, i)
            Next
            UpdateForm()
        Else
            MsgBox(LMsg(65), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "BDTools")
        End If
    End Sub

    ''' <summary>
    ''' Builds equation text from the form, one line per row that has an ON field. For example:
    ''' DFCC1.1 = (Lamp    ), V12.3, 0, 1, 255, P1, I3.1. A row whose column 1 is blank is skipped
    ''' completely, even if it has a name.
    ''' </summary>
    Private Sub btnWriteEqu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteEqu.Click
        On Error Resume Next
        Dim Cmd As String
        Dim i As Integer, S As String

        Cmd = ""

        For i = 0 To 7
            S = dgvDFCC(1, i).Value.ToString
            If S <> "" Then
                Cmd &= "DFCC" & txtAdd.Text & "." & Format(i + 1) & " = (" & LeftStr(dgvDFCC(0, i).Value.ToString & Space(8), 8) & "), " & S
                Cmd &= ", " & dgvDFCC(2, i).Value.ToString
                Cmd &= ", " & dgvDFCC(3, i).Value.ToString
                Cmd &= ", " & dgvDFCC(4, i).Value.ToString
                Cmd &= ", " & "P" & dgvDFCC(7, i).Value.ToString
                S = dgvDFCC(5, i).Value.ToString
                If S <> "" Then Cmd &= ", " & S
                Cmd &= vbCrLf
            End If
        Next

        If txtSequenceSelect.Text <> "" Then
            Cmd &= "DFCC" & txtAdd.Text & ".P = " & txtSequenceSelect.Text & vbCrLf
        End If

        ' The W line is always emitted and includes Th1 and Th2, which exist only in the text
        ' boxes.
        Cmd &= "DFCC" & txtAdd.Text & ".W = " & txtDelayTh1.Text & ", " & txtDelayTh2.Text & ", " & txtTh1.Text & ", " & txtTh2.Text & vbCrLf

        clsProgram.RaiseInsertEqu(Cmd)
    End Sub

    ''' <summary>
    ''' A user close hides the form instead of disposing it, so the grid contents and array survive
    ''' until the form is shown again.
    ''' </summary>
    Private Sub frmDFCCCfg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = System.Windows.Forms.CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub frmDFCCCfg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        ' Default rows use ON min 0, OFF min 1, OFF max 255, and priority equal to the row number.
        ' Column 6 is a fixed row number that is never edited.
        With dgvDFCC
            .RowCount = 8
            For i = 0 To .RowCount - 1
                .Item(0, i).Value = ""
                .Item(1, i).Value = ""
                .Item(2, i).Value = "0"
                .Item(3, i).Value = "1"
                .Item(4, i).Value = "255"
                .Item(5, i).Value = ""
                .Item(6, i).Value = Format(i + 1)
                .Item(6, i).Style.BackColor = SystemColors.ButtonFace
                .Item(7, i).Value = Format(i + 1)
            Next
        End With

        UpdateForm()
    End Sub

    Private Sub dgvDFCC_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDFCC.CellDoubleClick
        EditRow = e.RowIndex
        EditCol = e.ColumnIndex
        If EditCol = 6 Then Exit Sub

        ShowEditTextBox()
    End Sub

    ''' <summary>
    ''' A filter helper returning True exits without setting Handled, so the key reaches the box.
    ''' Any other key falls through and is swallowed at the end. In column 0 every key except Enter
    ''' passes.
    ''' </summary>
    Private Sub txtValue_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValue.KeyPress
        Select Case EditCol
            Case 0
                If Asc(e.KeyChar) <> &HD Then Exit Sub
            Case 1
                If InputOVFieldPoint(Asc(e.KeyChar), txtValue.Text, txtValue.SelectionStart) Then Exit Sub
            Case 5
                If InputIVFieldPoint(Asc(e.KeyChar), txtValue.Text, txtValue.SelectionStart) Then Exit Sub
            Case 2, 3, 4, 7
                If InputDigit(Asc(e.KeyChar)) Then Exit Sub
        End Select

        ' On Enter, the value is clamped by column: columns 2 to 4 (EditCol-2 = 0 to 2) are capped
        ' at 255, and column 7 (EditCol-2 = 5) is kept in 1..8. The value is then committed.
        If Asc(e.KeyChar) = &HD Then
            Select Case EditCol - 2
                Case 0, 1, 2
                    If Val(txtValue.Text) > 255 Then txtValue.Text = "255"
                Case 5
                    If Val(txtValue.Text) < 1 Then txtValue.Text = "1"
                    If Val(txtValue.Text) > 8 Then txtValue.Text = "8"
            End Select
            dgvDFCC(EditCol, EditRow).Value = txtValue.Text
            ' The editor moves right, skipping column 6, then wraps to column 0 of the next row.
            ' After the last cell, focus goes to txtSequenceSelect.
            If EditCol < dgvDFCC.ColumnCount - 1 Then
                EditCol += 1
                If EditCol = 6 Then EditCol += 1
            ElseIf EditRow < dgvDFCC.RowCount - 1 Then
                EditRow += 1 : EditCol = 0
            Else
                txtSequenceSelect.Focus()
                e.Handled = True
                Exit Sub
            End If
            ShowEditTextBox()
        End If

        e.Handled = True
    End Sub

    Private Sub txtValue_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValue.LostFocus
        txtValue.Visible = False
    End Sub

    Private Sub txtBoxes_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTh1.Enter, txtTh2.Enter, txtDelayTh1.Enter, txtDelayTh2.Enter, txtSequenceSelect.Enter, txtFilter.Enter, txtAdd.Enter
        Dim t As TextBox = CType(sender, TextBox)
        t.SelectAll()
    End Sub

    ''' <summary>
    ''' Only digits and Enter get through. Enter moves focus through address, delays and filter
    ''' toward Program. Th1 and Th2 have no Enter target.
    ''' </summary>
    Private Sub txtBoxes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTh1.KeyPress, txtTh2.KeyPress, txtDelayTh1.KeyPress, txtDelayTh2.KeyPress, txtFilter.KeyPress, txtAdd.KeyPress
        Dim t As TextBox = CType(sender, TextBox)
        If InputDigit(Asc(e.KeyChar)) Then Exit Sub
        If Asc(e.KeyChar) = &HD Then
            Select Case t.Name
                Case "txtAdd"
                    btnRead.Focus()
                Case "txtDelayTh1"
                    txtDelayTh2.Focus()
                Case "txtDelayTh2"
                    txtFilter.Focus()
                Case "txtFilter"
                    btnProgram.Focus()
            End Select
        End If
        e.Handled = True
    End Sub

    Private Sub txtBoxes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtTh1.MouseDown, txtTh2.MouseDown, txtDelayTh1.MouseDown, txtDelayTh2.MouseDown, txtSequenceSelect.MouseDown, txtFilter.MouseDown, txtAdd.MouseDown
        Dim t As TextBox = CType(sender, TextBox)
        t.SelectAll()
    End Sub

    Private Sub txtSelect_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSequenceSelect.KeyPress
        If InputIVFieldPoint(Asc(e.KeyChar), txtSequenceSelect.Text, txtSequenceSelect.SelectionStart) Then Exit Sub
        If Asc(e.KeyChar) = &HD Then txtDelayTh1.Focus()
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Limits the module address to 1..9 when focus leaves. Non-numeric text gives Val 0 and
    ''' becomes 1.
    ''' </summary>
    Private Sub txtAdd_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.LostFocus
        Dim t As TextBox = CType(sender, TextBox)
        If Val(t.Text) < 1 Then t.Text = "1"
        If Val(t.Text) > 9 Then t.Text = "9"
    End Sub

    ''' <summary>
    ''' Limits the thresholds and delays to 1..65535, which fits the two bytes per delay in
    ''' UpdateEEPROM.
    ''' </summary>
    Private Sub txtTh_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTh1.LostFocus, txtTh2.LostFocus, txtDelayTh1.LostFocus, txtDelayTh2.LostFocus
        Dim t As TextBox = CType(sender, TextBox)
        If Val(t.Text) < 1 Then t.Text = "1"
        If Val(t.Text) > 65535 Then t.Text = "65535"
    End Sub

    ''' <summary>
    ''' Limits the filter to 1..255 so that CByte in UpdateEEPROM cannot overflow.
    ''' </summary>
    Private Sub txtFilter_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFilter.LostFocus
        Dim t As TextBox = CType(sender, TextBox)
        If Val(t.Text) < 1 Then t.Text = "1"
        If Val(t.Text) > 255 Then t.Text = "255"
    End Sub

End Class
