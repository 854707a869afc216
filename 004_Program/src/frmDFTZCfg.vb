''' <summary>
''' Edits a configuration image of a bus device held in the shared DFTZEEPROM byte array, and moves
''' it to and from the device through DXPDriver. UpdateForm decodes the array into the text boxes,
''' option buttons and two grids, and UpdateEeprom encodes the controls back into the array. Read
''' fills the array from the device and then calls UpdateForm; Program calls UpdateEeprom first,
''' writes the bytes and then resets the device. Grid cells are edited through one floating text
''' box, txtValue, whose target cell is held in EditRow, EditCol and EditGrid. Those three fields
''' are set by the double-click and Enter handlers before ShowEditTextBox places the box.
''' </summary>
Public Class frmDFTZCfg

    ''' <summary>
    ''' Values for EditGrid that tell txtValue_KeyPress which grid and which input rules apply; some
    ''' callers assign the literal 0 in place of DGV_SETPOINT.
    ''' </summary>
    Const DGV_SETPOINT As Integer = 0
    Const DGV_SAMPLING As Integer = 1

    ''' <summary>
    ''' Cell currently edited through txtValue, as a row and column index into the grid chosen by
    ''' EditGrid; these must be set before ShowEditTextBox is called.
    ''' </summary>
    Dim EditRow As Integer
    Dim EditCol As Integer
    Dim EditGrid As Integer

    ''' <summary>
    ''' Toggles the buttons that start device traffic or close the form, so another transfer can't
    ''' start while one runs.
    ''' </summary>
    Private Sub EnableButton(ByVal b As Boolean)
        btnRead.Enabled = b
        btnProgram.Enabled = b
        btnID.Enabled = b
        btnClose.Enabled = b
    End Sub

    ''' <summary>
    ''' x and y are the grid's origin in txtValue's coordinate space, which callers get by adding
    ''' the group box and grid offsets. Top assumes every row is as tall as row 0, e.g. header 23
    ''' and row 22 with EditRow 2 gives y + 23 + 44. Left adds the widths of the columns before
    ''' EditCol. The cell value must not be Nothing, which is why Load fills every cell with "".
    ''' </summary>
    Private Sub ShowEditTextBox(ByRef dgv As DataGridView, ByVal x As Integer, ByVal y As Integer)
        Dim i As Integer
        Dim X_Pos As Integer = 0
        With dgv
            If .ColumnHeadersVisible Then
                txtValue.Top = y + .ColumnHeadersHeight + .Rows(0).Height * EditRow
            Else
                txtValue.Top = y + .Rows(0).Height * EditRow
            End If
            For i = 0 To EditCol - 1
                X_Pos = X_Pos + .Columns(i).Width
            Next
            If .RowHeadersVisible Then
                txtValue.Left = x + .RowHeadersWidth + X_Pos
            Else
                txtValue.Left = x + X_Pos
            End If
            txtValue.Size = .Item(EditCol, EditRow).Size
            txtValue.Text = .Item(EditCol, EditRow).Value.ToString
            txtValue.Visible = True
            txtValue.BringToFront()
            txtValue.SelectAll()
            txtValue.Focus()
        End With
    End Sub

    ''' <summary>
    ''' Writes factory values into the array without touching the device; temperatures are tenths of
    ''' a degree offset by 2730, stored high byte first.
    ''' </summary>
    Private Sub DefaultValues()
        Dim sp As Long
        Dim n As Integer

        DFTZEEPROM(1) = 0
        DFTZEEPROM(7) = 0
        DFTZEEPROM(10) = 10
        sp = 2950
        ' 2950 \ 256 = 11 and 2950 And &HFF = 134, so the pair 11, 134 decodes in UpdateForm to
        ' (2950 - 2730) / 10 = 22.0.
        DFTZEEPROM(32) = (sp \ 256) And &HFF
        DFTZEEPROM(33) = sp And &HFF
        sp = 2910
        DFTZEEPROM(34) = (sp \ 256) And &HFF
        DFTZEEPROM(35) = sp And &HFF
        sp = 2800
        DFTZEEPROM(48) = (sp \ 256) And &HFF
        DFTZEEPROM(49) = sp And &HFF
        ' Signed tenths in one byte: &HFB is 251, and 25.1 - 25.6 gives -0.5, while &H5 gives 0.5.
        DFTZEEPROM(40) = &HFB
        DFTZEEPROM(41) = &H5
        sp = 3085
        DFTZEEPROM(46) = (sp \ 256) And &HFF
        DFTZEEPROM(47) = sp And &HFF
        sp = 2990
        DFTZEEPROM(18) = (sp \ 256) And &HFF
        DFTZEEPROM(19) = sp And &HFF
        sp = 2950
        DFTZEEPROM(16) = (sp \ 256) And &HFF
        DFTZEEPROM(17) = sp And &HFF
        DFTZEEPROM(24) = &HFB
        DFTZEEPROM(25) = &H5
        sp = 2730
        DFTZEEPROM(44) = (sp \ 256) And &HFF
        DFTZEEPROM(45) = sp And &HFF
        ' Clears the five input slots at 56..65, two bytes each; an address byte of 0 makes
        ' UpdateForm show an empty box.
        For n = 0 To 4
            DFTZEEPROM(56 + 2 * n) = 0
            DFTZEEPROM(56 + 2 * n + 1) = 0
        Next n
        DFTZEEPROM(55) = 0
    End Sub

    ''' <summary>
    ''' Decodes the array into the controls. Under On Error Resume Next a statement that raises is
    ''' skipped and the rest still runs, so one bad value leaves only its own control unchanged.
    ''' </summary>
    Private Sub UpdateForm()
        Dim nAdd As Integer
        Dim nCfg As Integer
        Dim I As Integer
        Dim B As TextBox

        B = txtISP1

        On Error Resume Next

        txtAdd.Text = Format(DFTZEEPROM(0), "")
        ' Bit &H2 of byte 1 selects summer, and bit &H4 enables the external probe, whose address
        ' is in byte 55.
        If (DFTZEEPROM(1) And &H2) = 0 Then
            optWinter.Checked = True
        Else
            optSummer.Checked = True
        End If
        If (DFTZEEPROM(1) And &H4) = 0 Then
            chkExtProbe.Checked = False
            ' With the probe off, "1" is shown so the box holds a value that txtAdd_LostFocus's
            ' range 1..255 would accept.
            txtExtProbe.Text = "1"
        Else
            chkExtProbe.Checked = True
            txtExtProbe.Text = Format(DFTZEEPROM(55), "")
        End If
        ' Column 0 rows 0..3 come from byte pairs 32, 34, 48 and 46; column 1 uses pairs 16, 18
        ' and 44 for rows 0, 1 and 3, and its row 2 is greyed in Load.
        dgvSetpoint(0, 0).Value = Format((DFTZEEPROM(32) * 256 + DFTZEEPROM(33) - 2730) / 10, "0.0")
        dgvSetpoint(0, 1).Value = Format((DFTZEEPROM(34) * 256 + DFTZEEPROM(35) - 2730) / 10, "0.0")
        dgvSetpoint(0, 2).Value = Format((DFTZEEPROM(48) * 256 + DFTZEEPROM(49) - 2730) / 10, "0.0")
        dgvSetpoint(0, 3).Value = Format((DFTZEEPROM(46) * 256 + DFTZEEPROM(47) - 2730) / 10, "0.0")

        ' A byte above 127 is a negative value: dividing by 10 and subtracting 25.6 equals
        ' subtracting 256 before scaling.
        Dim HystLx As Double = DFTZEEPROM(40) / 10
        If HystLx > 12.7 Then HystLx -= 25.6
        txtHystLw.Text = Format(HystLx, "0.0")

        Dim HystHx As Double = DFTZEEPROM(41) / 10
        If HystHx > 12.7 Then HystHx -= 25.6
        txtHystHw.Text = Format(HystHx, "0.0")

        dgvSetpoint(1, 0).Value = Format((DFTZEEPROM(16) * 256 + DFTZEEPROM(17) - 2730) / 10, "0.0")
        dgvSetpoint(1, 1).Value = Format((DFTZEEPROM(18) * 256 + DFTZEEPROM(19) - 2730) / 10, "0.0")
        dgvSetpoint(1, 3).Value = Format((DFTZEEPROM(44) * 256 + DFTZEEPROM(45) - 2730) / 10, "0.0")

        HystLx = DFTZEEPROM(24) / 10
        If HystLx > 12.7 Then HystLx -= 25.6
        txtHystLs.Text = Format(HystLx, "0.0")

        HystHx = DFTZEEPROM(25) / 10
        If HystHx > 12.7 Then HystHx -= 25.6
        txtHystHs.Text = Format(HystHx, "0.0")

        Dim TimeX As Double = DFTZEEPROM(7) / 10
        If TimeX > 12.7 Then TimeX -= 25.6
        dgvSampling(0, 0).Value = Format(TimeX, "0.0")

        ' Byte 10 is shown unscaled, in whole units.
        Dim minX As Double = DFTZEEPROM(10)
        dgvSampling(0, 1).Value = Format(minX, "")

        For I = 0 To 4
            nAdd = DFTZEEPROM(56 + 2 * I)
            Select Case I
                Case 0          'SP off
                    B = txtISPOff
                Case 1          'SP econo
                    B = txtISP2
                Case 2          'SP confort
                    B = txtISP1
                Case 3          'winter sp
                    B = txtIWinter
                Case 4          'summer sp
                    B = txtISummer
            End Select

            If nAdd Then
                nCfg = DFTZEEPROM(56 + 2 * I + 1)
                If nCfg And &H80 Then
                    If nCfg And &H10 Then
                        B.Text = "!V" & Format(nAdd, "") & "." & Format((nCfg And &HF) + 1, "")
                    Else
                        B.Text = "V" & Format(nAdd, "") & "." & Format((nCfg And &HF) + 1, "")
                    End If
                Else
                    If nCfg And &H10 Then
                        B.Text = "!I" & Format(nAdd, "") & "." & Format((nCfg And &HF) + 1, "")
                    Else
                        B.Text = "I" & Format(nAdd, "") & "." & Format((nCfg And &HF) + 1, "")
                    End If
                End If
            Else
                B.Text = ""
            End If
        Next I
    End Sub

    ''' <summary>
    ''' Encodes the controls into the array and returns False, after a message, on the first input
    ''' slot that can't be parsed. Every field before that slot, and earlier slots, are already
    ''' written, because the array is changed in place.
    ''' </summary>
    Private Function UpdateEeprom() As Boolean
        Dim nAdd As Integer
        Dim nCfg As Integer
        Dim B As Boolean
        Dim BV As Boolean
        Dim I As Integer
        Dim sTemp As String = ""
        Dim TimeX As Double
        Dim minX As Double
        Dim temp As String
        Dim V As Double

        On Error Resume Next

        DFTZEEPROM(0) = CByte(txtAdd.Text)
        ' Byte 1 is rebuilt from zero, so only bits &H2 and &H4 survive from any value read from
        ' the device.
        DFTZEEPROM(1) = 0
        If optSummer.Checked Then DFTZEEPROM(1) = DFTZEEPROM(1) Or &H2
        If chkExtProbe.Checked Then
            DFTZEEPROM(1) = DFTZEEPROM(1) Or &H4
            DFTZEEPROM(55) = CByte(txtExtProbe.Text)
        Else
            DFTZEEPROM(55) = 0
        End If

        ' Signed tenths: -0.5 becomes -5, and And &HFF stores 251, the inverse of the decoding in
        ' UpdateForm.
        TimeX = CInt(CPoint(dgvSampling(0, 0).Value.ToString) * 10)
        DFTZEEPROM(7) = TimeX And &HFF

        minX = dgvSampling(0, 1).Value
        DFTZEEPROM(10) = minX And &HFF

        ' 22.0 * 10 + 2730 = 2950, split into the high byte 11 and the low byte 134.
        V = CInt(CPoint(dgvSetpoint(0, 0).Value.ToString) * 10 + 2730)
        DFTZEEPROM(32) = (V \ 256) And &HFF
        DFTZEEPROM(33) = V And &HFF

        V = CInt(CPoint(dgvSetpoint(0, 1).Value.ToString) * 10 + 2730)
        DFTZEEPROM(34) = (V \ 256) And &HFF
        DFTZEEPROM(35) = V And &HFF

        V = CInt(CPoint(dgvSetpoint(0, 2).Value.ToString) * 10 + 2730)
        DFTZEEPROM(48) = (V \ 256) And &HFF
        DFTZEEPROM(49) = V And &HFF

        V = CInt(CPoint(dgvSetpoint(0, 3).Value.ToString) * 10 + 2730)
        DFTZEEPROM(46) = (V \ 256) And &HFF
        DFTZEEPROM(47) = V And &HFF

        ' temp is a String, so the rounded integer passes through text before CLng and the byte
        ' mask.
        temp = CInt(CPoint(txtHystLw.Text) * 10)
        DFTZEEPROM(40) = CLng(temp) And &HFF

        temp = CInt(CPoint(txtHystHw.Text) * 10)
        DFTZEEPROM(41) = CLng(temp) And &HFF


        V = CInt(CPoint(dgvSetpoint(1, 0).Value.ToString) * 10 + 2730)
        DFTZEEPROM(16) = (V \ 256) And &HFF
        DFTZEEPROM(17) = V And &HFF

        V = CInt(CPoint(dgvSetpoint(1, 1).Value.ToString) * 10 + 2730)
        DFTZEEPROM(18) = (V \ 256) And &HFF
        DFTZEEPROM(19) = V And &HFF

        V = CInt(CPoint(dgvSetpoint(1, 3).Value.ToString) * 10 + 2730)
        DFTZEEPROM(44) = (V \ 256) And &HFF
        DFTZEEPROM(45) = V And &HFF

        temp = CInt(CPoint(txtHystLs.Text) * 10)
        DFTZEEPROM(24) = CLng(temp) And &HFF

        temp = CInt(CPoint(txtHystHs.Text) * 10)
        DFTZEEPROM(25) = CLng(temp) And &HFF

        For I = 0 To 4
            Select Case I
            Case 0
                sTemp = txtISPOff.Text
            Case 1
                sTemp = txtISP2.Text
            Case 2
                sTemp = txtISP1.Text
            Case 3
                sTemp = txtIWinter.Text
            Case 4
                sTemp = txtISummer.Text
            End Select
            ' Uppercasing lets "v3.2" and "V3.2" parse the same way.
            sTemp = UCase(sTemp)
            If sTemp <> "" Then
                If LeftStr(sTemp, 1) = "!" Then
                    B = True
                    If LeftStr(sTemp, 2) = "!V" Then
                        BV = True
                    Else
                        BV = False
                    End If
                    If LeftStr(sTemp, 2) <> "!V" And LeftStr(sTemp, 2) <> "!I" Then GoTo VaLoRrAnGiNg
                    sTemp = RightStr(sTemp, Len(sTemp) - 2)
                Else
                    B = False
                    If LeftStr(sTemp, 1) = "V" Then
                        BV = True
                    Else
                        BV = False
                    End If
                    If LeftStr(sTemp, 1) <> "V" And LeftStr(sTemp, 1) <> "I" Then GoTo VaLoRrAnGiNg
                    sTemp = RightStr(sTemp, Len(sTemp) - 1)
                End If
                If InStr(sTemp, ".") = 0 Then GoTo VaLoRrAnGiNg
                ' The presets matter under On Error Resume Next: if a conversion below fails, the
                ' variable keeps 0 or -1, and the range checks then route to the error label.
                nAdd = 0 : nCfg = -1
                nAdd = LeftStr(sTemp, InStr(sTemp, ".") - 1)
                If nAdd < 1 Or nAdd > 255 Then GoTo VaLoRrAnGiNg
                ' The text after the dot is 1..16 and is stored as 0..15. For example, "!I5.16"
                ' gives nCfg 15, and Or &H10 gives 31.
                nCfg = CInt(RightStr(sTemp, Len(sTemp) - InStr(sTemp, "."))) - 1
                If nCfg < 0 Or nCfg > 15 Then GoTo VaLoRrAnGiNg
                If B Then nCfg = nCfg Or &H10
                If BV Then nCfg = nCfg Or &H80
            Else
                nAdd = 0
                nCfg = 0
            End If
            DFTZEEPROM(56 + 2 * I) = nAdd
            DFTZEEPROM(56 + 2 * I + 1) = nCfg
        Next I

        Return True
' Reached only through GoTo from the parsing above; the normal path returns True first.
VaLoRrAnGiNg:
        MsgBox(LMsg(67), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "BDTools")
        Return False
    End Function

    ''' <summary>
    ''' Saves the controls into the array before hiding, and stays open if an input slot is invalid.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        If Not UpdateEeprom() Then Return
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Opens the port through the driver's dialog if needed, then marks the driver locked by this
    ''' form's handle while the exchange runs.
    ''' </summary>
    Private Sub btnID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnID.Click
        Dim nAdd As Byte
        Dim NoLock As IntPtr
        If Not DXPDriver.clsDriver.PortOpen Then
            DXPDriver.clsDriver.ShowDriver()
            If Not DXPDriver.clsDriver.PortOpen Then Exit Sub
        End If
        DXPDriver.clsDriver.WaitPendingRx()
        DXPDriver.clsDriver.Locked = MyBase.Handle
        MaxRetry = DXPDriver.clsDriver.SetRetry()
        nAdd = CByte(Val(txtAdd.Text))
        ' Byte 3 of the reply holds the version in two nibbles, e.g. &H23 shows "2.3"; the low
        ' nibble goes through Hex, so 10..15 show as A..F.
        If ReadID(nAdd, &H6E, &H59, lblStatus) Then lblStatus.Text = "DFTZ - Ver.: " & Format(DXPDriver.clsDriver.RxData(3) \ 16, "") & "." & Hex(DXPDriver.clsDriver.RxData(3) Mod 16)
        ' NoLock is never assigned, so this always sets Locked back to IntPtr.Zero.
        DXPDriver.clsDriver.Locked = NoLock
    End Sub

    ''' <summary>
    ''' Reads the device one byte at a time into the array, then refreshes the form; the lock is
    ''' released on each exit path.
    ''' </summary>
    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        Dim NoLock As IntPtr
        Dim nAdd As Byte
        Dim I As Integer

        If Not DXPDriver.clsDriver.PortOpen Then
            DXPDriver.clsDriver.ShowDriver()
            If Not DXPDriver.clsDriver.PortOpen Then Exit Sub
        End If

        Call EnableButton(False)

        DXPDriver.clsDriver.WaitPendingRx()
        DXPDriver.clsDriver.Locked = MyBase.Handle
        MaxRetry = DXPDriver.clsDriver.SetRetry()
        nAdd = CByte(Val(txtAdd.Text))
        ' legge l'ID e la versione
        If Not ReadID(nAdd, &H6E, &H59, lblStatus) Then
            Call EnableButton(True)
            DXPDriver.clsDriver.Locked = NoLock
            Exit Sub
        End If
        ' Indexes run from the array's lower bound to &H41. A failed read jumps past UpdateForm,
        ' so the array may hold new and old bytes while the form still shows the old ones.
        For I = LBound(DFTZEEPROM) To &H41          'Legge l'eeprom
            If Not ReadDFINEEPROM(nAdd, CByte(I), lblStatus) Then GoTo RoUtInEeXiT
            DFTZEEPROM(I) = DXPDriver.clsDriver.RxData(3)
        Next I

        Call UpdateForm()
        lblStatus.Text = ""
RoUtInEeXiT:
        Call EnableButton(True)
        DXPDriver.clsDriver.Locked = NoLock
    End Sub

    ''' <summary>
    ''' Takes the form's values into the array, checks the device answers, writes the bytes and
    ''' resets it. Every failure jumps to the common exit that re-enables the buttons and releases
    ''' the lock.
    ''' </summary>
    Private Sub btnProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgram.Click
        Dim NoLock As IntPtr
        Dim nAdd As Byte
        Dim I As Integer

        If Not DXPDriver.clsDriver.PortOpen Then
            DXPDriver.clsDriver.ShowDriver()
            If Not DXPDriver.clsDriver.PortOpen Then Exit Sub
        End If

        Call EnableButton(False)

        DXPDriver.clsDriver.WaitPendingRx()
        DXPDriver.clsDriver.Locked = MyBase.Handle
        MaxRetry = DXPDriver.clsDriver.SetRetry()
        ' The device address is taken from txtAdd before UpdateEeprom runs, and byte 0 is never
        ' written below, so the target address is not changed here.
        nAdd = CByte(Val(txtAdd.Text))

        If Not UpdateEeprom() Then GoTo PrOgRrAmReXiT
        ' legge l'ID
        If Not ReadID(nAdd, &H6E, &H59, lblStatus) Then GoTo PrOgRrAmReXiT

        ' Skips index 0 and ranges 2..6 and 11..15; writes 1, 7..10 and 16..&H41, which cover
        ' every byte UpdateEeprom sets.
        For I = LBound(DFTZEEPROM) To &H41
            If I = 0 Then GoTo NeXtEeProm
            If I > &H1 And I < &H7 Then GoTo NeXtEeProm
            If I > &HA And I < &H10 Then GoTo NeXtEeProm
            If Not ProgramDFINEEPROM(nAdd, I, DFTZEEPROM(I), lblStatus) Then GoTo PrOgRrAmReXiT
NeXtEeProm:
        Next I

        ' The reset is sent only after every write has succeeded.
        If Not ResetDFIN(nAdd, lblStatus) Then GoTo PrOgRrAmReXiT
        lblStatus.Text = LMsg(2)        'Program completed
PrOgRrAmReXiT:
        Call EnableButton(True)
        DXPDriver.clsDriver.Locked = NoLock
    End Sub
    ''' <summary>
    ''' Replaces the array with the defaults and shows them; nothing is sent until Program is
    ''' pressed.
    ''' </summary>
    Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefault.Click
        DefaultValues()
        UpdateForm()
    End Sub

    Private Sub txtBoxes_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.Enter, txtHystHs.Enter, txtHystHw.Enter, _
                                                                                            txtHystLs.Enter, txtHystLw.Enter, txtISP1.Enter, txtISP2.Enter, _
                                                                                            txtISPOff.Enter, txtIWinter.Enter, txtISummer.Enter, txtExtProbe.Enter
        ' Selecting all text on entry lets typing replace the whole value.
        DirectCast(sender, TextBox).SelectAll()
    End Sub

    ''' <summary>
    ''' A key accepted by InputDigit is left to the text box; any other key is swallowed, and Enter
    ''' also moves focus. txtAdd goes to txtExtProbe when the probe is enabled, otherwise into the
    ''' first setpoint cell.
    ''' </summary>
    Private Sub txtAdd_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdd.KeyPress, txtExtProbe.KeyPress
        Dim TB As TextBox = DirectCast(sender, TextBox)
        If InputDigit(Asc(e.KeyChar)) Then
        Else
            If Asc(e.KeyChar) = Keys.Enter Then
                Select Case TB.Name
                Case "txtAdd"
                    If chkExtProbe.Checked Then
                        txtExtProbe.Focus()
                    Else
                        EditRow = 0
                        EditCol = 0
                        EditGrid = 0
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
        End If
    End Sub

    ''' <summary>
    ''' Besides keys InputDigit accepts, '.', ',' and '-' pass through for signed decimals. Enter
    ''' walks Lw, Hw, Ls, Hs and then the first sampling cell.
    ''' </summary>
    Private Sub txtSet_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                Handles txtHystHs.KeyPress, txtHystHw.KeyPress, txtHystLs.KeyPress, txtHystLw.KeyPress

        Dim TB As TextBox = DirectCast(sender, TextBox)
        If InputDigit(Asc(e.KeyChar)) Then
        Else
            If e.KeyChar = "." Then
                Exit Sub
            ElseIf e.KeyChar = "," Then
                Exit Sub
            ElseIf e.KeyChar = "-" Then
                Exit Sub
            ElseIf Asc(e.KeyChar) = Keys.Enter Then
                Select Case TB.Name
                Case "txtHystLw"
                    txtHystHw.Focus()
                Case "txtHystHw"
                    txtHystLs.Focus()
                Case "txtHystLs"
                    txtHystHs.Focus()
                Case "txtHystHs"
                    EditRow = 0
                    EditCol = 0
                    EditGrid = 1
                    ShowEditTextBox(dgvSampling, grpSampling.Left + dgvSampling.Left, grpSampling.Top + dgvSampling.Top)
                End Select
            End If
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' InputNotIVFieldPoint gets the current text and caret position, so whether a key is allowed
    ''' depends on where it lands. Enter walks the five input boxes and then the hysteresis boxes.
    ''' </summary>
    Private Sub txtI_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtISP1.KeyPress, txtISP2.KeyPress, txtISummer.KeyPress, txtISPOff.KeyPress, txtIWinter.KeyPress
        Dim TB As TextBox = DirectCast(sender, TextBox)
        If InputNotIVFieldPoint(Asc(e.KeyChar), TB.Text, TB.SelectionStart) Then
        Else
            If Asc(e.KeyChar) = Keys.Enter Then
                Select Case TB.Name
                Case "txtISP1"
                    txtISP2.Focus()
                Case "txtISP2"
                    txtISPOff.Focus()
                Case "txtISPOff"
                    txtIWinter.Focus()
                Case "txtIWinter"
                    txtISummer.Focus()
                Case "txtISummer"
                    txtHystLw.Focus()
                End Select
            End If
            e.Handled = True
        End If
    End Sub

    Private Sub txtBoxes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAdd.MouseDown, txtHystHs.MouseDown, txtHystHw.MouseDown, txtHystLs.MouseDown, txtHystLw.MouseDown, _
                                                                                                              txtISP1.MouseDown, txtISP2.MouseDown, txtISPOff.MouseDown, txtISummer.MouseDown, txtIWinter.MouseDown, txtExtProbe.MouseDown
        Dim TB As TextBox = DirectCast(sender, TextBox)
        TB.SelectAll()
    End Sub

    ''' <summary>
    ''' Clamping to 1..255 keeps the CByte conversions in UpdateEeprom and the button handlers in
    ''' range.
    ''' </summary>
    Private Sub txtAdd_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.LostFocus, txtExtProbe.LostFocus
        Dim TB As TextBox = DirectCast(sender, TextBox)
        If Val(TB.Text) < 1 Then TB.Text = "1"
        If Val(TB.Text) > 255 Then TB.Text = "255"
    End Sub

    ''' <summary>
    ''' -12.8..12.7 is the range one signed byte in tenths can hold, -128..127.
    ''' </summary>
    Private Sub txtSP_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHystHs.LostFocus, txtHystHw.LostFocus, txtHystLs.LostFocus, txtHystLw.LostFocus
        Dim TB As TextBox = DirectCast(sender, TextBox)
        If CPoint(TB.Text) < -12.8 Then TB.Text = "-12.8"
        If CPoint(TB.Text) > 12.7 Then TB.Text = "12.7"
    End Sub

    ''' <summary>
    ''' Keys accepted by InputDecimal or InputDigit pass through unchanged; the sampling row 0 also
    ''' allows '.', ',' and '-'. Every other key is consumed at the end, after Escape or Enter is
    ''' handled.
    ''' </summary>
    Private Sub txtValue_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValue.KeyPress
        Select Case EditGrid
        Case DGV_SETPOINT
            If InputDecimal(Asc(e.KeyChar)) Then Exit Sub
        Case DGV_SAMPLING
            If InputDigit(Asc(e.KeyChar)) Then Exit Sub
            If EditRow = 0 Then
                If e.KeyChar = "." Then
                    Exit Sub
                ElseIf e.KeyChar = "," Then
                    Exit Sub
                ElseIf e.KeyChar = "-" Then
                    Exit Sub
                End If
            End If
        End Select

        ' Escape hides the box without writing back, so the cell keeps its old value.
        If Asc(e.KeyChar) = Keys.Escape Then
            txtValue.Visible = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            Select Case EditGrid
            Case DGV_SETPOINT
                ' With 4 rows, row 2 is clamped to 0..25.5, row 3 to at most 35.5 with negatives
                ' set to 10.0, and rows 0 and 1 to 10..35.5.
                If EditRow = dgvSetpoint.RowCount - 2 Then
                    If CPoint(txtValue.Text) > 25.5 Then txtValue.Text = "25.5"
                    If CPoint(txtValue.Text) < 0 Then txtValue.Text = "0.0"
                Else
                    If CPoint(txtValue.Text) > 35.5 Then txtValue.Text = "35.5"
                    If EditRow = dgvSetpoint.RowCount - 1 Then
                        If CPoint(txtValue.Text) < 0 Then txtValue.Text = "10.0"
                    Else
                        If CPoint(txtValue.Text) < 10 Then txtValue.Text = "10.0"
                    End If
                End If
                dgvSetpoint(EditCol, EditRow).Value = txtValue.Text
                ' Order of the Enter walk: column 0 rows 0..3, then column 1 rows 0, 1 and 3.
                ' After row 1 of column 1, EditRow becomes 2 and is moved to 3 to skip the greyed
                ' cell, and after the last row focus goes to txtISP1.
                EditRow += 1
                If EditRow = dgvSetpoint.RowCount - 0 Then
                    If EditCol = 1 Then
                        txtISP1.Focus()
                        e.Handled = True
                        Exit Sub
                    Else
                        EditRow = 0
                        EditCol = 1
                    End If
                ElseIf EditRow = dgvSetpoint.RowCount - 2 Then
                    If EditCol = 1 Then
                        EditRow = 3
                        EditCol = 1
                    End If
                End If
                ShowEditTextBox(dgvSetpoint, grpSetpoint.Left + dgvSetpoint.Left, grpSetpoint.Top + dgvSetpoint.Top)
            Case DGV_SAMPLING
                Select Case EditRow
                Case 0          'Correction:
                    ' Row 0 uses the same signed-byte range as the hysteresis boxes, and row 1 the
                    ' 1..255 range of byte 10.
                    If CPoint(txtValue.Text) > 12.7 Then txtValue.Text = "12.7"
                    If CPoint(txtValue.Text) < -12.8 Then txtValue.Text = "-12.8"
                Case 1          'Sampling:
                    If CPoint(txtValue.Text) > 255 Then txtValue.Text = "255"
                    If CPoint(txtValue.Text) < 1 Then txtValue.Text = "1"
                Case 2, 3       'Internal regulation
                    txtValue.Text = Format((10 * CLng(CPoint(txtValue.Text))) \ 10, "")
                    If CPoint(txtValue.Text) > 2550 Then txtValue.Text = "2550"
                    If CPoint(txtValue.Text) < 10 Then txtValue.Text = "10"
                Case 4, 5       'Seasonal probe regulation
                    txtValue.Text = Format((10 * CLng(CPoint(txtValue.Text))) \ 10, "")
                    If CPoint(txtValue.Text) > 100 Then txtValue.Text = "100"
                    If CPoint(txtValue.Text) < 0 Then txtValue.Text = "0"
                End Select
                dgvSampling(EditCol, EditRow).Value = txtValue.Text
                EditRow += 1
                ' After the last sampling row, focus goes to btnProgram.
                If EditRow = dgvSampling.RowCount - 0 Then
                    btnProgram.Focus()
                    e.Handled = True
                    Exit Sub
                End If
                ShowEditTextBox(dgvSampling, grpSampling.Left + dgvSampling.Left, grpSampling.Top + dgvSampling.Top)
            End Select
        End If
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Losing focus hides the box without saving, so clicking elsewhere drops an edit that wasn't
    ''' confirmed with Enter.
    ''' </summary>
    Private Sub txtValue_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValue.LostFocus
        txtValue.Visible = False
    End Sub

    ''' <summary>
    ''' A user close only hides the form, so the instance and its controls keep their values for the
    ''' next Show; unlike btnClose, this does not call UpdateEeprom.
    ''' </summary>
    Private Sub frmDFTZCfg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Sizes both grids to fit their rows exactly and fills every cell, so ShowEditTextBox can call
    ''' Value.ToString on any of them.
    ''' </summary>
    Private Sub frmDFTZCfg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim pad As New Padding(0, 3, 0, 3)
        Dim n As Integer
        With dgvSetpoint
            .RowCount = 4
            .RowHeadersDefaultCellStyle.Padding = pad
            ' Column 1 row 2 of the setpoint grid is greyed because UpdateForm and UpdateEeprom
            ' never use it, and the double-click handler refuses it.
            .Item(1, 2).Style.BackColor = SystemColors.ButtonFace
            For n = 0 To .RowCount - 1
                .Item(0, n).Value = ""
                .Item(1, n).Value = ""
                .Item(2, n).Value = "°C"
                .Item(2, n).Style.BackColor = SystemColors.ButtonFace
            Next
            .Height = .ColumnHeadersHeight + .RowCount * .Rows(0).Height
            .Width = .RowHeadersWidth + 3 * .Columns(0).Width
        End With

        With dgvSampling
            .RowCount = 2
            .RowHeadersDefaultCellStyle.Padding = pad
            For n = 0 To .RowCount - 1
                .Item(0, n).Value = ""
                .Item(1, n).Style.BackColor = SystemColors.ButtonFace
            Next
            .Item(1, 0).Value = "°C"
            .Item(1, 1).Value = "sec"
            .Height = .RowCount * .Rows(0).Height + 1
            .Width = .RowHeadersWidth + 2 * .Columns(0).Width
        End With

        ' A zero high byte in the first setpoint pair is treated as an empty image and replaced by
        ' defaults; the default 2950 has high byte 11.
        If DFTZEEPROM(32) = 0 Then Call DefaultValues()
        Call UpdateForm()
    End Sub

    Private Sub dgvSetPoint_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSetpoint.CellDoubleClick
        If e.ColumnIndex < 0 Then Exit Sub
        If e.RowIndex < 0 Then Exit Sub
        EditRow = e.RowIndex
        EditCol = e.ColumnIndex
        ' The greyed cell and the unit column 2 are not editable.
        If EditCol = 1 And EditRow = 2 Then Exit Sub
        If EditCol = 2 Then Exit Sub
        EditGrid = DGV_SETPOINT
        ShowEditTextBox(dgvSetpoint, grpSetpoint.Left + dgvSetpoint.Left, grpSetpoint.Top + dgvSetpoint.Top)
    End Sub


    Private Sub dgvSampling_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSampling.CellDoubleClick
        If e.ColumnIndex < 0 Then Exit Sub
        If e.RowIndex < 0 Then Exit Sub
        EditRow = e.RowIndex
        EditCol = e.ColumnIndex
        ' Column 1 holds only the units.
        If EditCol = 1 Then Exit Sub
        EditGrid = DGV_SAMPLING
        ShowEditTextBox(dgvSampling, grpSampling.Left + dgvSampling.Left, grpSampling.Top + dgvSampling.Top)
    End Sub


    Private Sub chkExtProbe_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExtProbe.CheckedChanged
        ' The probe address can be typed only while the probe is enabled, matching bit &H4 in
        ' UpdateEeprom.
        txtExtProbe.Enabled = chkExtProbe.Checked
    End Sub

    Private Sub chkExtProbe_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkExtProbe.KeyPress
        ' Enter continues the same walk as txtAdd, either to the probe address or into the first
        ' setpoint cell.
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

End Class
