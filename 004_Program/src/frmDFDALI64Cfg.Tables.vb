' Shows and edits the module's two configuration byte arrays, DFDALI64EEPROM and DFDALI64XEEPROM,
' through grids and text boxes on the form, and sends direct commands to the module. UpdateTable,
' UpdateGroup and UpdateInput decode bytes into the grids and input text boxes. FillEEPROM,
' FillXEEPROM, RefreshNumAddress and CheckBlankTextBox encode the edited values back into the same
' arrays at the same offsets, so each decode/encode pair must keep matching layouts.
' ShowPanelCommand overlays the command picker on the cell named by EditCol and EditRow. The
' button handlers send SetDFOUT commands to ModuleAddress, which btnID_Click sets from txtAdd, or
' load group marks from a file.
Imports DXPDriver.clsDriver

Partial Public Class frmDFDALI64Cfg
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Places pnlCommand over the grid cell at EditCol, EditRow and preselects the option that
    ''' matches the cell's letter; x and y are added as the grid's offset within the form. Nothing
    ''' is shown when either index is -1.
    ''' </summary>
    Private Sub ShowPanelCommand(ByRef dgv As DataGridView, ByVal x As Integer, ByVal y As Integer)
        Dim i As Integer
        Dim PosX As Integer
        Dim cmd As String
        Dim dgvRef As DataGridView

        If EditCol = -1 Or EditRow = -1 Then
            Exit Sub
        End If
        PosX = 0 'Column position
        dgvRef = dgv
        ' The vertical position assumes every row is as tall as row 0; e.g. header 20, row height
        ' 22 and EditRow 3 give y + 86. The panel is then pulled up so its bottom stays inside the
        ' client area.
        pnlCommand.Top = y + dgvRef.ColumnHeadersHeight + dgvRef.Rows(0).Height * EditRow
        If pnlCommand.Top > (Me.ClientRectangle.Height - pnlCommand.Height) Then
            pnlCommand.Top = Me.ClientRectangle.Height - pnlCommand.Height
        End If
        ' The horizontal position is the sum of the widths of the columns left of EditCol.
        For i = 0 To (EditCol - 1)
            PosX = PosX + dgvRef.Columns(i).Width
        Next i
        If dgvRef.RowHeadersVisible Then
            pnlCommand.Left = x + dgvRef.RowHeadersWidth + PosX
        Else
            pnlCommand.Left = x + PosX
        End If
        pnlCommand.Visible = True
        pnlCommand.BringToFront()

        ' Any value other than the six letters, including an empty cell, selects optCmdNone.
        cmd = dgvRef(EditCol, EditRow).Value.ToString
        If cmd = "M" Then
            optCmdMono.Checked = True
            optCmdMono.Focus()
        ElseIf cmd = "U" Then
            optCmdUp.Checked = True
            optCmdUp.Focus()
        ElseIf cmd = "D" Then
            optCmdDown.Checked = True
            optCmdDown.Focus()
        ElseIf cmd = "R" Then
            optCmdRecall.Checked = True
            optCmdRecall.Focus()
        ElseIf cmd = "S" Then
            optCmdSave.Checked = True
            optCmdSave.Focus()
        ElseIf cmd = "P" Then
            optCmdP.Checked = True
            optCmdP.Focus()
        Else
            optCmdNone.Checked = True
            optCmdNone.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Expands the group bytes into dgvGroup. Each grid row uses 8 bytes starting at row*8, and bit
    ''' b of byte c sets the cell in column c*8+b. E.g. byte &amp;H05 at row 2, col 1 marks columns
    ''' 8 and 10 of row 2 with "X". FillXEEPROM packs the cells back the same way.
    ''' </summary>
    Private Sub UpdateGroup()
        Dim row, col, bit As Integer

        For row = 0 To NROWSCMD
            For col = 0 To 7
                For bit = 0 To 7
                    If (DFDALI64XEEPROM((row * 8) + col) And CByte(1 << bit)) <> 0 Then
                        dgvGroup.Item(col * 8 + bit, row).Value = "X"
                    Else
                        dgvGroup.Item(col * 8 + bit, row).Value = ""
                    End If
                Next bit
            Next col
        Next row
    End Sub

    ''' <summary>
    ''' When isIV is True, decodes 60 four-byte entries of DFDALI64EEPROM starting at offset 16 into
    ''' dgvIV. Otherwise it decodes the byte pairs at CMD_GROUP2 into dgvReg. FillEEPROM and
    ''' FillXEEPROM write these same layouts.
    ''' </summary>
    Private Sub UpdateTable(ByVal isIV As Boolean)
        Dim Add, Col1, row As Integer
        Dim str As String
        Dim temp As Byte

        If isIV Then
            For row = 0 To 59
                ' Entry row goes to grid row row Mod NROWSCMD and to the block of five columns
                ' starting at (row \ NROWSCMD)*5; only the first four columns of a block are set
                ' here.
                Add = row Mod NROWSCMD
                Col1 = (row \ NROWSCMD) * 5
                ' A zero first byte marks an unused entry, shown as four empty cells.
                If DFDALI64EEPROM(16 + 4 * row) = 0 Then
                    dgvIV.Item(Col1 + 0, Add).Value = ""
                    dgvIV.Item(Col1 + 1, Add).Value = ""
                    dgvIV.Item(Col1 + 2, Add).Value = ""
                    dgvIV.Item(Col1 + 3, Add).Value = ""
                Else
                    ' The first column reads "!" when bit &H80 of the second byte is set, then the
                    ' first byte, a dot, and the low nibble plus one. E.g. bytes 12 and &H82 show
                    ' "!12.3".
                    If (DFDALI64EEPROM(16 + 4 * row + 1) And &H80) Then str = "!" Else str = ""
                    str = str & Format(DFDALI64EEPROM(16 + 4 * row), "")
                    str = str & "." & Format((DFDALI64EEPROM(16 + 4 * row + 1) And &HF) + 1, "")
                    dgvIV.Item(Col1 + 0, Add).Value = str
                    ' Bits &H70 of the second byte pick the command letter; FillEEPROM writes 16,
                    ' 32, 48, 64, 80 and 96 for M, U, D, R, S and P.
                    Select Case DFDALI64EEPROM(16 + 4 * row + 1) And &H70
                        Case 16 : str = "M"
                        Case 32 : str = "U"
                        Case 48 : str = "D"
                        Case STORE_DTR_SCENE : str = "R"
                        Case 80 : str = "S"
                        Case ADDINPUTSTATUS : str = "P"
                        Case Else : str = ""
                    End Select
                    dgvIV.Item(Col1 + 1, Add).Value = str
                    If str <> "" Then
                        dgvIV.Item(Col1 + 2, Add).Value = Format(DFDALI64EEPROM(16 + 4 * row + 2))
                        If str = "M" Or str = "U" Or str = "D" Then
                            temp = DFDALI64EEPROM(16 + 4 * row + 3)
                            ' BROADCAST is tested first and shown as itself, 0 is shown as 100,
                            ' and other values up to 101 are shown as they are. Anything else
                            ' leaves the cell's previous text.
                            Select Case temp
                                Case BROADCAST
                                    dgvIV.Item(Col1 + 3, Add).Value = BROADCAST
                                Case 0
                                    dgvIV.Item(Col1 + 3, Add).Value = 100
                                Case Is <= 101
                                    dgvIV.Item(Col1 + 3, Add).Value = CStr(Format(DFDALI64EEPROM(16 + 4 * row + 3)))
                            End Select
                        ElseIf str = "P" Then
                            dgvIV.Item(Col1 + 3, Add).Value = Format(DFDALI64EEPROM(16 + 4 * row + 3))
                        ElseIf str = "R" Or str = "S" Then
                            ' R and S keep the value minus one in the low nibble, so a stored 4
                            ' shows as 5.
                            dgvIV.Item(Col1 + 3, Add).Value = Format((DFDALI64EEPROM(16 + 4 * row + 3) And &HF) + 1)
                        End If
                    Else
                        dgvIV.Item(Col1 + 2, Add).Value = ""
                        dgvIV.Item(Col1 + 3, Add).Value = ""
                    End If
                End If
            Next row
        Else
            ' Each dgvReg row uses two bytes. FillXEEPROM stores the second with CMD_NOP added,
            ' and here it is masked with &H7F. A zero first byte shows the row empty.
            For row = 0 To NROWSCMD
                If DFDALI64XEEPROM(CMD_GROUP2 + (row * 2)) <> 0 Then
                    dgvReg.Item(0, row).Value = DFDALI64XEEPROM(CMD_GROUP2 + (row * 2))
                    dgvReg.Item(1, row).Value = DFDALI64XEEPROM(131 + (row * 2)) And &H7F
                Else
                    dgvReg.Item(0, row).Value = ""
                    dgvReg.Item(1, row).Value = ""
                End If
            Next row
        End If
    End Sub

    ''' <summary>
    ''' Encodes the 60 dgvIV entries back into DFDALI64EEPROM from offset 16, the reverse of
    ''' UpdateTable. Returns False with a message in lblStatus at the first invalid cell; entries
    ''' before it are already rewritten and the failing entry may be partly written.
    ''' </summary>
    Private Function FillEEPROM() As Boolean
        Dim Num, Y, Add, Col1 As Integer
        Dim str As String

        For row = 0 To 59
            Add = row Mod NROWSCMD
            Col1 = (row \ NROWSCMD) * 5
            str = dgvIV.Item(Col1, Add).Value.ToString
            ' All four bytes are cleared first. An empty first cell, or an unknown command letter,
            ' therefore leaves an all-zero entry that UpdateTable shows blank.
            DFDALI64EEPROM(16 + 4 * row + 0) = 0
            DFDALI64EEPROM(16 + 4 * row + 1) = 0
            DFDALI64EEPROM(16 + 4 * row + 2) = 0
            DFDALI64EEPROM(16 + 4 * row + 3) = 0
            If str <> "" Then
                ' A leading "!" puts CMD_NOP in the second byte before the other bits are ORed in;
                ' e.g. "!12.3" stores 12 in the first byte and ORs 2 into the second.
                If LeftStr(str, 1) = "!" Then
                    DFDALI64EEPROM(16 + 4 * row + 1) = CMD_NOP
                    str = RightStr(str, Len(str) - 1)
                End If
                ' Text without a dot is rejected. Val reads the digits before the dot as the first
                ' number (1 to BROADCAST) and those after it as the second (1 to 16), which is
                ' stored minus one in the low nibble.
                Y = InStr(str, ".")
                If Y = 0 Then
                    lblStatus.Text = LMsg(81)
                    Return False
                End If
                Num = CInt(Val(LeftStr(str, Y - 1)))
                If Num < 1 Or Num > BROADCAST Then
                    lblStatus.Text = LMsg(79) & Format(Num)
                    Return False
                End If
                str = RightStr(str, Len(str) - Y)
                Y = CInt(Val(str))
                If Y < 1 Or Y > 16 Then
                    lblStatus.Text = LMsg(80) & Format(Y)
                    Return False
                End If
                DFDALI64EEPROM(16 + 4 * row + 0) = CByte(Num)
                DFDALI64EEPROM(16 + 4 * row + 1) = DFDALI64EEPROM(16 + 4 * row + 1) Or CByte(Y - 1)
                str = dgvIV.Item(Col1 + 1, Add).Value.ToString
                Select Case str
                    Case "M"
                        DFDALI64EEPROM(16 + 4 * row + 1) = DFDALI64EEPROM(16 + 4 * row + 1) Or 16
                    Case "U"
                        DFDALI64EEPROM(16 + 4 * row + 1) = DFDALI64EEPROM(16 + 4 * row + 1) Or 32
                    Case "D"
                        DFDALI64EEPROM(16 + 4 * row + 1) = DFDALI64EEPROM(16 + 4 * row + 1) Or 48
                    Case "R"
                        DFDALI64EEPROM(16 + 4 * row + 1) = DFDALI64EEPROM(16 + 4 * row + 1) Or 64
                    Case "S"
                        DFDALI64EEPROM(16 + 4 * row + 1) = DFDALI64EEPROM(16 + 4 * row + 1) Or 80
                    Case "P"
                        DFDALI64EEPROM(16 + 4 * row + 1) = DFDALI64EEPROM(16 + 4 * row + 1) Or 96
                    ' For an unknown or empty command the entry is zeroed and the remaining
                    ' columns are not checked.
                    Case Else
                        DFDALI64EEPROM(16 + 4 * row + 0) = 0
                        DFDALI64EEPROM(16 + 4 * row + 1) = 0
                        GoTo Label1
                End Select
                str = dgvIV.Item(Col1 + 2, Add).Value.ToString
                Num = CInt(Val(str))
                ' The third column must be 0 to 16 for every command.
                If Num < 0 Or Num > 16 Then
                    lblStatus.Text = LMsg(82) & Format(Num)
                    Return False
                End If
                DFDALI64EEPROM(16 + 4 * row + 2) = CByte(Num)
                str = dgvIV.Item(Col1 + 1, Add).Value.ToString
                If str = "M" Or str = "U" Or str = "D" Then
                    str = dgvIV.Item(Col1 + 3, Add).Value.ToString
                    Num = CInt(Val(str))
                    ' M, U and D accept 1 to 101 or BROADCAST.
                    If (Num < 1 Or Num > 101) And (Num <> BROADCAST) Then
                        lblStatus.Text = LMsg(82) & Format(Num)
                        Return False
                    End If
                    DFDALI64EEPROM(16 + 4 * row + 3) = CByte(Num)
                ElseIf str = "P" Then
                    str = dgvIV.Item(Col1 + 3, Add).Value.ToString
                    Num = CInt(Val(str))
                    ' P accepts 0 to 100 or 221, 222 and 223. For values other than those three,
                    ' the third column, already stored, is checked again to be 1 to 16.
                    If (Num < 0 Or Num > 100) And Num <> 221 And Num <> 222 And Num <> 223 Then
                        lblStatus.Text = LMsg(82) & Format(Num)
                        Return False
                    End If
                    DFDALI64EEPROM(16 + 4 * row + 3) = CByte(Num)
                    If (Num <> 221) And (Num <> 222) And (Num <> 223) Then
                        str = dgvIV.Item(Col1 + 2, Add).Value.ToString
                        Num = CInt(Val(str))
                        If Num < 1 Or Num > 16 Then
                            lblStatus.Text = LMsg(82) & Format(Num)
                            Return False
                        End If
                    End If
                ElseIf str = "R" Or str = "S" Then
                    str = dgvIV.Item(Col1 + 3, Add).Value.ToString
                    ' R and S store the typed value minus one, so valid input is 1 to NROWSCMD+1.
                    Num = CInt(Val(str) - 1)
                    If Num < 0 Or Num > NROWSCMD Then
                        lblStatus.Text = LMsg(82) & Format(Num + 1)
                        Return False
                    End If
                    DFDALI64EEPROM(16 + 4 * row + 3) = CByte(Num)
                End If
            End If
Label1:
        Next row
        Return True
    End Function

    ''' <summary>
    ''' When isIV is True, rebuilds the group bytes from dgvGroup, fills bytes CMD_NOP through 239
    ''' with BROADCAST and rewrites the input table at &amp;HF0. Otherwise it writes the dgvReg
    ''' pairs at CMD_GROUP2. Both branches return True.
    ''' </summary>
    Private Function FillXEEPROM(ByVal isIV As Boolean) As Boolean
        Dim obj As Object

        If isIV Then
            For row = 0 To NROWSCMD
                For col = 0 To 7
                    ' Each byte is cleared and then rebuilt by adding 1<<bit for each marked cell,
                    ' the reverse of UpdateGroup.
                    DFDALI64XEEPROM((row * 8) + col) = 0
                    For bit = 0 To 7
                        If dgvGroup.Item((col * 8) + bit, row).Value IsNot "" Then
                            DFDALI64XEEPROM((row * 8) + col) = DFDALI64XEEPROM((row * 8) + col) + CByte(1 << bit)
                        End If
                    Next bit
                Next col
            Next row
            For row = CMD_NOP To 239
                DFDALI64XEEPROM(row) = BROADCAST
            Next row
            ' The input table holds one byte per text box Tag at &HF0+Tag: 0 for none, otherwise
            ' the 1-based index of the matching lstDefault item. E.g. text equal to item 2 under
            ' Tag 5 stores 3 at &HF5.
            For row = 0 To NROWSCMD
                DFDALI64XEEPROM(&HF0 + row) = 0
            Next row
            For Each obj In tpgInput.Controls
                If TypeOf obj Is TextBox Then
                    If CType(obj, TextBox).Text <> "" Then
                        For row = 0 To NROWSCMD
                            If lstDefault.Items.Item(row).ToString = CType(obj, TextBox).Text Then
                                DFDALI64XEEPROM(&HF0 + CInt(CType(obj, TextBox).Tag)) = CByte(row + 1)
                            End If
                        Next row
                    End If
                End If
            Next obj
            Return True
        Else
            For row = 0 To NROWSCMD
                ' A row with an empty first cell clears both bytes of its pair; otherwise both
                ' cells are converted with CByte.
                If dgvReg.Item(0, row).Value.ToString <> "" Then
                    DFDALI64XEEPROM(CMD_GROUP2 + (row * 2)) = CByte(dgvReg.Item(0, row).Value)
                    DFDALI64XEEPROM(131 + (row * 2)) = CByte(dgvReg.Item(1, row).Value) + CMD_NOP
                Else
                    For col = 0 To 1
                        DFDALI64XEEPROM(CMD_GROUP2 + col + (row * 2)) = 0
                    Next col
                End If
            Next row
            Return True
        End If
    End Function

    ''' <summary>
    ''' Stores in byte 2 one more than the highest Tag among the non-empty input text boxes, or 0
    ''' when all are empty; e.g. filled boxes with Tags 0, 1 and 4 give 5.
    ''' </summary>
    Public Sub RefreshNumAddress()
        Dim obj As Object
        DFDALI64EEPROM(2) = 0
        For Each obj In tpgInput.Controls
            If TypeOf obj Is TextBox Then
                If CType(obj, TextBox).Text <> "" Then
                    If (CByte(CType(obj, TextBox).Tag) + 1) > DFDALI64EEPROM(2) Then
                        DFDALI64EEPROM(2) = CByte(CType(obj, TextBox).Tag) + 1
                    End If
                End If
            End If
        Next obj
    End Sub

    ''' <summary>
    ''' Reverses the &amp;HF0 table written by FillXEEPROM. A byte from 1 to 16 selects lstDefault
    ''' item byte-1 for the text box with that Tag; 0 or larger values leave the text box unchanged.
    ''' </summary>
    Private Sub UpdateInput()
        Dim row As Integer
        Dim obj As Object

        For row = 0 To NROWSCMD
            For Each obj In tpgInput.Controls
                If TypeOf obj Is TextBox Then
                    If CInt(CType(obj, TextBox).Tag) = row Then
                        If (DFDALI64XEEPROM(&HF0 + row) > 0) And (DFDALI64XEEPROM(&HF0 + row) < 17) Then
                            CType(obj, TextBox).Text = lstDefault.Items.Item(DFDALI64XEEPROM(&HF0 + row) - 1).ToString
                        End If
                    End If
                End If
            Next obj
        Next row
    End Sub

    ''' <summary>
    ''' Walks the text boxes in Tag order and returns False if a filled box follows a blank one,
    ''' e.g. Tags 0 and 1 filled, 2 blank, 3 filled. In that case byte 1 is left unchanged.
    ''' </summary>
    Private Function CheckBlankTextBox() As Boolean
        Dim ChkBlank, ChkNoBlank As Boolean
        Dim obj As Object

        ChkBlank = False
        ChkNoBlank = False
        For row = 0 To NROWSCMD
            For Each obj In tpgInput.Controls
                If TypeOf obj Is TextBox Then
                    If CByte(CType(obj, TextBox).Tag) = row Then
                        If CType(obj, TextBox).Text = "" Then
                            ChkBlank = True
                        Else
                            If ChkBlank Then
                                Return False
                            Else
                                ChkNoBlank = True
                            End If
                        End If
                    End If
                End If
            Next obj
        Next row
        ' Byte 1 becomes &H3 when every box is blank and &H7 otherwise.
        If ChkNoBlank = False Then
            DFDALI64EEPROM(1) = &H3
        Else
            DFDALI64EEPROM(1) = &H7
        End If
        Return True
    End Function

    ''' <summary>
    ''' Sends value 0 to destination 0, the destination btnMemory_Click uses for broadcast;
    ''' btnAllOn_Click sends 100 to the same destination.
    ''' </summary>
    Private Sub btnAllOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllOff0.Click, btnAllOff1.Click
        lblStatus.Text = ""
        SetDFOUT(&H10, ModuleAddress, &H0, &H0)
    End Sub

    Private Sub btnAllOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllOn0.Click, btnAllOn1.Click
        lblStatus.Text = ""
        SetDFOUT(&H10, ModuleAddress, &H0, 100)
    End Sub

    ''' <summary>
    ''' Hide keeps the form instance and its field values for the next Show.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Hide()
    End Sub

    Private Sub btnDeSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeSelect.Click
        Dim obj As Object

        ' Only check boxes whose names start with "chkMap" are cleared; other controls on the
        ' mapping tab are untouched.
        For Each obj In tpgMapping.Controls
            If TypeOf obj Is CheckBox Then
                If LeftStr(CType(obj, CheckBox).Name, 6) = "chkMap" Then
                    CType(obj, CheckBox).Checked = False
                End If
            End If
        Next obj
    End Sub

    Private Sub btnDeSelectGrp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeSelectGrp.Click
        ' Layout is suspended while every cell is cleared and resumed afterwards.
        dgvGroup.SuspendLayout()
        For col = 0 To dgvGroup.ColumnCount - 1
            For row = 0 To dgvGroup.RowCount - 1
                dgvGroup.Item(col, row).Value = ""
            Next row
        Next col
        dgvGroup.ResumeLayout()
    End Sub

    Private Sub btnGrpOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrpOff0.Click, btnGrpOff15.Click, btnGrpOff14.Click, btnGrpOff13.Click, btnGrpOff12.Click, btnGrpOff11.Click, btnGrpOff10.Click, btnGrpOff9.Click, btnGrpOff8.Click, btnGrpOff7.Click, btnGrpOff6.Click, btnGrpOff5.Click, btnGrpOff4.Click, btnGrpOff3.Click, btnGrpOff2.Click, btnGrpOff1.Click
        lblStatus.Text = ""
        ' The button's Tag is added to CMD_GROUP1 to select the group, e.g. Tag 3 gives
        ' CMD_GROUP1+3; btnGrpOn_Click sends 100 to the same destination.
        SetDFOUT(&H10, ModuleAddress, CMD_GROUP1 + CByte(CType(sender, Button).Tag), 0)
    End Sub

    Private Sub btnGrpOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrpOn0.Click, btnGrpOn15.Click, btnGrpOn14.Click, btnGrpOn13.Click, btnGrpOn12.Click, btnGrpOn11.Click, btnGrpOn10.Click, btnGrpOn9.Click, btnGrpOn8.Click, btnGrpOn7.Click, btnGrpOn6.Click, btnGrpOn5.Click, btnGrpOn4.Click, btnGrpOn3.Click, btnGrpOn2.Click, btnGrpOn1.Click
        lblStatus.Text = ""
        SetDFOUT(&H10, ModuleAddress, CByte(CMD_GROUP1 + CByte(CType(sender, Button).Tag)), 100)
    End Sub

    Private Sub btnID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnID.Click
        ' Polling is stopped and pending receive data is drained before the ID request, and the
        ' previous Locked handle is restored at the end. ModuleAddress is set here from txtAdd and
        ' used by the SetDFOUT handlers below.
        Dim MAddress As IntPtr
        If PortOpen = False Then
            ' With no open port the driver dialog is shown once; if the port is still closed
            ' nothing else happens.
            Call ShowDriver()
            If PortOpen = False Then Exit Sub
        End If
        tmrPoll.Enabled = False
        WaitPendingRx()
        MAddress = Locked
        Locked = Me.Handle
        MaxRetry = SetRetry()
        ModuleAddress = Val(txtAdd.Text)
        If ReadID(ModuleAddress, &H6F, &HB3, lblStatus) Then
            ' The version is the high nibble of RxData(3) in decimal, a dot, and the low nibble in
            ' hex; e.g. &H2A shows "2.A".
            lblStatus.Text = "DFDALI64 - Ver.: " & Format(RxData(3) \ 16) & "." & Hex(RxData(3) Mod 16)
        End If
        ' Polling is restarted only when the status tab is selected.
        If tabDALI.SelectedTab Is tpgStatus Then tmrPoll.Enabled = True
        Locked = MAddress
    End Sub

    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        Dim FileRead As IO.FileStream
        Dim BR As IO.BinaryReader
        ' Replaced by the whole file content on read.
        Dim val(1023) As Byte

        dlgOpen.Filter = LMsg(89)
        dlgOpen.FilterIndex = 1
        dlgOpen.FileName = ""
        If dlgOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            If dlgOpen.FileName = "" Then Exit Sub
            FileRead = New IO.FileStream(dlgOpen.FileName, IO.FileMode.Open)
            BR = New IO.BinaryReader(FileRead)
            val = BR.ReadBytes(CInt(FileRead.Length))
            BR.Close()
            ' A file shorter than the 1024 bytes btnSave writes is padded with 0, so its missing
            ' cells are shown empty.
            If val.Length < STORE_DTR_SCENE * (NROWSCMD + 1) Then ReDim Preserve val(STORE_DTR_SCENE * (NROWSCMD + 1) - 1)
            For row = 0 To NROWSCMD
                For col = 0 To 63
                    ' Each row takes STORE_DTR_SCENE bytes in the file and only its first 64
                    ' are read.
                    If val((row * STORE_DTR_SCENE) + col) = 0 Then
                        ' Any nonzero byte marks the cell "X" and zero clears it; the bit-packed
                        ' layout of UpdateGroup is not used here.
                        dgvGroup.Item(col, row).Value = ""
                    Else
                        dgvGroup.Item(col, row).Value = "X"
                    End If
                Next col
            Next row
            lblStatus.Text = dlgOpen.FileName
        End If
    End Sub

    Private Sub btnMemory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMemory15.Click, btnMemory14.Click, btnMemory13.Click, btnMemory12.Click, btnMemory11.Click, btnMemory10.Click, btnMemory9.Click, btnMemory8.Click, btnMemory7.Click, btnMemory6.Click, btnMemory5.Click, btnMemory4.Click, btnMemory3.Click, btnMemory2.Click, btnMemory1.Click, btnMemory0.Click
        lblStatus.Text = ""
        If optBroadcast.Checked Then
            Destination = 0
        ElseIf optGroup.Checked Then
            ' The group number in txtGroup is 1-based, so group 1 goes to CMD_GROUP1; a single
            ' address is passed as typed. If no option is checked, Destination keeps its previous
            ' value.
            Destination = CInt(txtGroup.Text) - 1 + CMD_GROUP1
        ElseIf optSingle.Checked Then
            Destination = CInt(txtSingle.Text) - 1 + 1
        End If
        ' The button's Tag is added to CMD_RECALL1 to choose the recall command that is sent.
        SetDFOUT(&H10, ModuleAddress, Destination, CMD_RECALL1 + CByte(CType(sender, Button).Tag))
    End Sub

    Private Sub btnOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOff0.Click, btnOff3.Click, btnOff2.Click, btnOff1.Click, btnOff16.Click, btnOff24.Click, btnOff31.Click, btnOff28.Click, btnOff17.Click, btnOff18.Click, btnOff25.Click, btnOff19.Click, btnOff21.Click, btnOff30.Click, btnOff22.Click, btnOff26.Click, btnOff29.Click, btnOff20.Click, btnOff27.Click, btnOff23.Click, btnOff8.Click, btnOff15.Click, btnOff12.Click, btnOff9.Click, btnOff14.Click, btnOff10.Click, btnOff13.Click, btnOff11.Click, btnOff7.Click, btnOff4.Click, btnOff6.Click, btnOff5.Click, btnOff32.Click, btnOff48.Click, btnOff56.Click, btnOff63.Click, btnOff33.Click, btnOff60.Click, btnOff34.Click, btnOff35.Click, btnOff49.Click, btnOff37.Click, btnOff38.Click, btnOff50.Click, btnOff36.Click, btnOff39.Click, btnOff57.Click, btnOff51.Click, btnOff43.Click, btnOff45.Click, btnOff53.Click, btnOff62.Click, btnOff42.Click, btnOff46.Click, btnOff54.Click, btnOff58.Click, btnOff41.Click, btnOff61.Click, btnOff44.Click, btnOff52.Click, btnOff47.Click, btnOff59.Click, btnOff40.Click, btnOff55.Click
        Dim Address As Byte
        Dim Index As Integer

        Index = CInt(CType(sender, Button).Tag)
        ' Tag is masked to 0..63 and made 1-based, e.g. Tag 63 gives address 64.
        Address = CByte((Index And &H3F) + 1)
        lblStatus.Text = ""
        SetDFOUT(&H10, ModuleAddress, Address, &H0)
    End Sub
End Class
