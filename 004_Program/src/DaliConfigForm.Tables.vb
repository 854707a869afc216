' Places in-cell editors over grid cells and moves configuration between the dgvIV and dgvReg
' grids and the DFDALIEEPROM byte array; it also holds handlers for the group, all-on/off, close
' and clear buttons. The shared EditCol and EditRow fields choose the cell that the three
' Show...TextBox routines and ShowPanelCommand cover. UpdateTable decodes the array into a grid,
' and FillEEPROM encodes a grid back into it using the byte layouts UpdateTable reads. The
' lighting buttons only pass ModuleAddress and a level to SetDFOUT and leave the array untouched.
Option Explicit On

Partial Public Class DaliConfigForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lays txtValue over cell (EditCol, EditRow) of dgvStatus so the cell can be edited in place.
    ''' The top uses dgvStatus.Top with no header height, and the left uses no row-header width.
    ''' </summary>
    Private Sub ShowEditTextBox()
        Dim i, TotWidth As Integer

        With dgvStatus
            'Offset X
            TotWidth = 0
            ' Assumes every row has the height of row 0, so row EditRow starts EditRow row-heights
            ' down from the grid top.
            txtValue.Top = .Top + (.Rows(0).Height * EditRow)
            ' Sums the widths of the columns left of EditCol; with EditCol = 2 and widths 40 and
            ' 60, TotWidth is 100.
            For i = 0 To EditCol - 1
                TotWidth = TotWidth + .Columns(i).Width
            Next
            txtValue.Left = .Left + TotWidth
            txtValue.Size = .Item(EditCol, EditRow).Size
            txtValue.Text = .Item(EditCol, EditRow).Value
            txtValue.Visible = True
            txtValue.BringToFront()
            ' Selecting the copied text before focusing means the first keystroke replaces the old
            ' cell value.
            txtValue.SelectAll()
            txtValue.Focus()
        End With
    End Sub

    ''' <summary>
    ''' Works like ShowEditTextBox for txtIV on any grid, but the caller supplies the grid origin as
    ''' x and y. The header height is always added, and the row-header width only when those headers
    ''' are visible.
    ''' </summary>
    Private Sub ShowEditIVTextBox(ByRef dgv As DataGridView, ByVal x As Integer, ByVal y As Integer)
        Dim i, TotWidth As Integer

        With dgv
            'Offset X
            TotWidth = 0
            txtIV.Top = y + .ColumnHeadersHeight + (.Rows(0).Height * EditRow)
            For i = 0 To EditCol - 1
                TotWidth = TotWidth + .Columns(i).Width
            Next
            If .RowHeadersVisible Then
                txtIV.Left = x + .RowHeadersWidth + TotWidth
            Else
                txtIV.Left = x + TotWidth
            End If
            txtIV.Size = .Item(EditCol, EditRow).Size
            txtIV.Text = .Item(EditCol, EditRow).Value.ToString
            txtIV.Visible = True
            txtIV.BringToFront()
            txtIV.SelectAll()
            txtIV.Focus()
        End With
    End Sub

    ''' <summary>
    ''' Places txtReg over the edited dgvReg cell, always adding both the column-header height and
    ''' the row-header width to the grid's own position.
    ''' </summary>
    Private Sub ShowEditRegTextBox()
        Dim i, TotWidth As Integer

        With dgvReg
            'Offset X
            TotWidth = 0
            txtReg.Top = .Top + .ColumnHeadersHeight + (.Rows(0).Height * EditRow)
            For i = 0 To EditCol - 1
                TotWidth = TotWidth + .Columns(i).Width
            Next
            txtReg.Left = .Left + TotWidth + .RowHeadersWidth
            txtReg.Size = .Item(EditCol, EditRow).Size
            txtReg.Text = .Item(EditCol, EditRow).Value.ToString
            txtReg.Visible = True
            txtReg.BringToFront()
            txtReg.SelectAll()
            txtReg.Focus()
        End With
    End Sub

    ''' <summary>
    ''' Opens the command-choice panel over the edited cell, with the option button for the cell's
    ''' current command selected and focused. Nothing happens while either EditRow or EditCol is -1,
    ''' meaning no cell is chosen.
    ''' </summary>
    Private Sub ShowPanelCommand(ByRef dgv As DataGridView, ByVal x As Integer, ByVal y As Integer)
        Dim i, TotWidth As Integer

        If EditCol = -1 Or EditRow = -1 Then Exit Sub

        With dgv
            'Offset X
            TotWidth = 0
            pnlCommand.Top = y + .ColumnHeadersHeight + (.Rows(0).Height * EditRow)
            'Display panel above row, if it goes outside client rectange
            If pnlCommand.Top > Me.ClientRectangle.Height - pnlCommand.Height Then
                pnlCommand.Top = Me.ClientRectangle.Height - pnlCommand.Height
            End If
            For i = 0 To EditCol - 1
                TotWidth = TotWidth + .Columns(i).Width
            Next
            If .RowHeadersVisible Then
                pnlCommand.Left = x + .RowHeadersWidth + TotWidth
            Else
                pnlCommand.Left = x + TotWidth
            End If
            pnlCommand.Visible = True
            pnlCommand.BringToFront()
            ' Maps the command letters written by UpdateTable to option buttons; any other text,
            ' including an empty cell, selects optCmdNone.
            Select Case .Item(EditCol, EditRow).Value.ToString
                Case "M"
                    optCmdMono.Checked = True
                    optCmdMono.Focus()
                Case "U"
                    optCmdUp.Checked = True
                    optCmdUp.Focus()
                Case "D"
                    optCmdDown.Checked = True
                    optCmdDown.Focus()
                Case "R"
                    optCmdRecall.Checked = True
                    optCmdRecall.Focus()
                Case "S"
                    optCmdSave.Checked = True
                    optCmdSave.Focus()
                Case "ON"
                    optCmdOn.Checked = True
                    optCmdOn.Focus()
                Case "OFF"
                    optCmdOff.Checked = True
                    optCmdOff.Focus()
                Case Else
                    optCmdNone.Checked = True
                    optCmdNone.Focus()
            End Select

        End With

    End Sub

    ''' <summary>
    ''' Decodes DFDALIEEPROM into dgvIV when isIV is True, otherwise into dgvReg. A zero byte shows
    ''' as a blank cell.
    ''' </summary>
    Private Sub UpdateTable(ByVal isIV As Boolean)
        Dim i, c, col As Integer
        Dim Value As String
        Dim Cmd As Integer

        If isIV Then
            ' Reads 58 three-byte entries starting at offset 16, so entry i occupies bytes 16+3i
            ' to 18+3i. The entries fill one five-column block of NROWSCMD rows top to bottom
            ' before moving to the next block.
            For i = 0 To 57
                c = i Mod NROWSCMD
                col = 5 * (i \ NROWSCMD)
                ' An entry whose first byte is BROADCAST is treated as unused, and its first three
                ' cells are blanked.
                If DFDALIEEPROM(16 + 3 * i + 0) = BROADCAST Then
                    dgvIV(col + 0, c).Value = ""
                    dgvIV(col + 1, c).Value = ""
                    dgvIV(col + 2, c).Value = ""
                Else
                    ' Byte 1 packs a "!" flag in bit 7, a command code in bits 4 to 6 and the
                    ' channel minus 1 in the low nibble. For byte 0 = 12 and byte 1 = &HA2, the
                    ' cell reads "!12.3".
                    If Not (DFDALIEEPROM(16 + 3 * i + 1) And &H80) = 0 Then
                        Value = "!"
                    Else
                        Value = ""
                    End If
                    Value = Value & Format(DFDALIEEPROM(16 + 3 * i + 0), "")
                    Value = Value & "." & Format((DFDALIEEPROM(16 + 3 * i + 1) And &HF) + 1, "")
                    dgvIV(col + 0, c).Value = Value
                    ' With byte 1 = &HA2 the masked code is &H20, which displays as "U".
                    Cmd = DFDALIEEPROM(16 + 3 * i + 1) And &H70
                    Select Case Cmd
                        Case &H10
                            Value = "M"
                        Case &H20
                            Value = "U"
                        Case &H30
                            Value = "D"
                        Case STORE_DTR_SCENE
                            Value = "R"
                        Case &H50
                            Value = "S"
                        Case &H60
                            Value = "ON"
                        Case CMD_POLLOFF
                            Value = "OFF"
                        Case Else
                            Value = ""
                    End Select
                    dgvIV(col + 1, c).Value = Value
                    ' Byte 2 holds a value in its high nibble and, for R and S only, a scene
                    ' number minus 1 in its low nibble. Byte 2 = &H53 with "R" shows 5 and 4.
                    If Value <> "" Then
                        dgvIV(col + 2, c).Value = Format((DFDALIEEPROM(16 + 3 * i + 2) And &HF0) \ &H10, "")
                        If Value = "R" Or Value = "S" Then
                            dgvIV(col + 3, c).Value = Format((DFDALIEEPROM(16 + 3 * i + 2) And &HF) + 1, "")
                        Else
                            dgvIV(col + 3, c).Value = ""
                        End If
                    Else
                        dgvIV(col + 2, c).Value = ""
                        dgvIV(col + 3, c).Value = ""
                    End If
                End If
            Next
        Else
            ' Reads eight eight-byte records from offset 192. Bytes 1 and 2 combine into column 1
            ' with ADDLAMPVALUE as the high-byte multiplier. Byte 6 is not displayed, and column 5
            ' is left untouched.
            For c = 0 To 7
                If DFDALIEEPROM(192 + c * 8) Then
                    dgvReg(0, c).Value = DFDALIEEPROM(192 + c * 8)
                Else
                    dgvReg(0, c).Value = ""
                End If
                If DFDALIEEPROM(193 + c * 8) Or DFDALIEEPROM(194 + c * 8) Then
                    dgvReg(1, c).Value = DFDALIEEPROM(193 + c * 8) * ADDLAMPVALUE + DFDALIEEPROM(194 + c * 8)
                Else
                    dgvReg(1, c).Value = ""
                End If
                If DFDALIEEPROM(195 + c * 8) Then
                    dgvReg(2, c).Value = DFDALIEEPROM(195 + c * 8)
                Else
                    dgvReg(2, c).Value = ""
                End If
                If DFDALIEEPROM(196 + c * 8) Then
                    dgvReg(3, c).Value = DFDALIEEPROM(196 + c * 8)
                Else
                    dgvReg(3, c).Value = ""
                End If
                If DFDALIEEPROM(197 + c * 8) Then
                    dgvReg(4, c).Value = DFDALIEEPROM(197 + c * 8)
                Else
                    dgvReg(4, c).Value = ""
                End If
                ' Byte 7 splits into a 7-bit number for column 6 and a bit-7 flag for checkbox
                ' column 7; &H85 gives 5 and True.
                If DFDALIEEPROM(199 + c * 8) Then
                    dgvReg(6, c).Value = DFDALIEEPROM(199 + c * 8) And &H7F
                    If Not (DFDALIEEPROM(199 + c * 8) And &H80) = 0 Then
                        dgvReg(7, c).Value = True
                    Else
                        dgvReg(7, c).Value = False
                    End If
                Else
                    dgvReg(6, c).Value = ""
                    dgvReg(7, c).Value = False
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Encodes dgvIV or dgvReg back into DFDALIEEPROM, as the reverse of UpdateTable. It returns
    ''' False at the first invalid IV cell and puts an LMsg text in lblStatus. Entries handled
    ''' before that point stay written, and the failing entry stays zeroed.
    ''' </summary>
    Private Function FillEEPROM(ByVal isIV As Boolean) As Boolean
        Dim i, j, Row, Addr, Comma As Integer
        Dim tmp As String

        If isIV Then
            For i = 0 To 57
                Row = i Mod NROWSCMD
                j = 5 * (i \ NROWSCMD)
                tmp = dgvIV(j, Row).Value.ToString
                ' Zeroes the entry first so the flag, channel and command bits below can be OR-ed
                ' in without leftovers.
                DFDALIEEPROM(16 + 3 * i + 0) = 0
                DFDALIEEPROM(16 + 3 * i + 1) = 0
                DFDALIEEPROM(16 + 3 * i + 2) = 0
                If tmp <> "" Then
                    ' A leading "!" sets bit 7 of byte 1; the rest of the text is parsed as
                    ' address.channel.
                    If LeftStr(tmp, 1) = "!" Then
                        DFDALIEEPROM(16 + 3 * i + 1) = &H80
                        tmp = RightStr(tmp, Len(tmp) - 1)
                    End If
                    Comma = InStr(tmp, ".")
                    If Comma = 0 Then
                        lblStatus.Text = LMsg(81)
                        Return False
                    End If
                    ' Val returns 0 for non-numeric text, so a missing address fails the lower
                    ' bound of 1.
                    Addr = Val(LeftStr(tmp, Comma - 1))
                    If Addr < 1 Or Addr > BROADCAST Then
                        lblStatus.Text = LMsg(79) & Format(Addr, "")
                        Return False
                    End If
                    tmp = RightStr(tmp, Len(tmp) - Comma)
                    Comma = Val(tmp)
                    ' Channels are entered as 1 to 16 and stored as 0 to 15; "12.3" stores 12 and
                    ' OR-s 2 into byte 1.
                    If Comma < 1 Or Comma > 16 Then
                        lblStatus.Text = LMsg(80) & Format(Comma, "")
                        Return False
                    End If
                    DFDALIEEPROM(16 + 3 * i + 0) = Addr
                    DFDALIEEPROM(16 + 3 * i + 1) = DFDALIEEPROM(16 + 3 * i + 1) Or (Comma - 1)
                    tmp = dgvIV(j + 1, Row).Value.ToString
                    ' An unrecognised command text adds no bits, so UpdateTable later shows an
                    ' empty command for that entry.
                    Select Case tmp
                        Case "M"
                            DFDALIEEPROM(16 + 3 * i + 1) = DFDALIEEPROM(16 + 3 * i + 1) Or &H10
                        Case "U"
                            DFDALIEEPROM(16 + 3 * i + 1) = DFDALIEEPROM(16 + 3 * i + 1) Or &H20
                        Case "D"
                            DFDALIEEPROM(16 + 3 * i + 1) = DFDALIEEPROM(16 + 3 * i + 1) Or &H30
                        Case "R"
                            DFDALIEEPROM(16 + 3 * i + 1) = DFDALIEEPROM(16 + 3 * i + 1) Or &H40
                        Case "S"
                            DFDALIEEPROM(16 + 3 * i + 1) = DFDALIEEPROM(16 + 3 * i + 1) Or &H50
                        Case "ON"
                            DFDALIEEPROM(16 + 3 * i + 1) = DFDALIEEPROM(16 + 3 * i + 1) Or &H60
                        Case "OFF"
                            DFDALIEEPROM(16 + 3 * i + 1) = DFDALIEEPROM(16 + 3 * i + 1) Or &H70
                    End Select
                    tmp = dgvIV(j + 2, Row).Value.ToString
                    Addr = Val(tmp)
                    If Addr < 0 Or Addr > 15 Then
                        lblStatus.Text = LMsg(82) & Format(Addr, "")
                        Return False
                    End If
                    ' Byte 2 holds the value in its high nibble, for example 5 becomes &H50. For R
                    ' and S the scene number minus 1 is then added into the low nibble.
                    DFDALIEEPROM(16 + 3 * i + 2) = Addr * 16
                    If dgvIV(j + 1, Row).Value.ToString = "R" Or dgvIV(j + 1, Row).Value.ToString = "S" Then
                        tmp = dgvIV(j + 3, Row).Value.ToString
                        Addr = Val(tmp) - 1
                        If Addr < 0 Or Addr > NROWSCMD Then
                            lblStatus.Text = LMsg(82) & Format(Addr + 1, "")
                            Return False
                        End If
                        DFDALIEEPROM(16 + 3 * i + 2) += Addr
                    End If
                Else
                    ' A blank address cell marks the whole entry with BROADCAST, which UpdateTable
                    ' shows as an empty row.
                    DFDALIEEPROM(16 + 3 * i + 0) = BROADCAST
                    DFDALIEEPROM(16 + 3 * i + 1) = BROADCAST
                    DFDALIEEPROM(16 + 3 * i + 2) = BROADCAST
                End If
            Next
            Return True
        Else
            ' Any dgvReg row with a non-empty column 0 is written as an eight-byte record. Column
            ' 1 is split into high and low bytes, so 300 gives 1 and 44. Byte 6 stores the row
            ' number plus 1.
            For i = 0 To 7
                If dgvReg(0, i).Value.ToString <> "" Then
                    DFDALIEEPROM(192 + 8 * i) = dgvReg(0, i).Value
                    DFDALIEEPROM(193 + 8 * i) = (CInt(dgvReg(1, i).Value) And &HFF00) \ 256 And &HFF
                    DFDALIEEPROM(194 + 8 * i) = CInt(dgvReg(1, i).Value) And &HFF
                    DFDALIEEPROM(195 + 8 * i) = dgvReg(2, i).Value
                    DFDALIEEPROM(196 + 8 * i) = dgvReg(3, i).Value
                    DFDALIEEPROM(197 + 8 * i) = dgvReg(4, i).Value
                    DFDALIEEPROM(198 + 8 * i) = i + 1
                    ' Checkbox column 7 sets bit 7 on top of the column 6 number, which is the
                    ' reverse of UpdateTable's split.
                    If dgvReg(7, i).Value Then
                        DFDALIEEPROM(199 + 8 * i) = CByte(dgvReg(6, i).Value) + &H80
                    Else
                        DFDALIEEPROM(199 + 8 * i) = dgvReg(6, i).Value
                    End If
                Else
                    ' A blank first column clears all eight bytes of the record, so UpdateTable
                    ' shows that row blank.
                    For j = 0 To 7
                        DFDALIEEPROM(192 + j + 8 * i) = 0
                    Next
                End If
            Next
            Return True
        End If
    End Function

    Private Sub btnGrpOn_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                                Handles btnGrpOn0.Click, btnGrpOn1.Click, btnGrpOn2.Click, btnGrpOn3.Click, _
                                        btnGrpOn4.Click, btnGrpOn5.Click, btnGrpOn6.Click, btnGrpOn7.Click, _
                                        btnGrpOn8.Click, btnGrpOn9.Click, btnGrpOn10.Click, btnGrpOn11.Click, _
                                        btnGrpOn12.Click, btnGrpOn13.Click, btnGrpOn14.Click, btnGrpOn15.Click
        lblStatus.Text = ""
        ' Each group button's Tag holds its offset from CMD_GROUP1, so a single handler serves all
        ' sixteen buttons. The On handler sends 100 and the Off handler sends 0.
        SetDFOUT(16, ModuleAddress, CMD_GROUP1 + CByte(CType(sender, Button).Tag), 100)
    End Sub

    Private Sub btnGrpOff_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles btnGrpOff0.Click, btnGrpOff1.Click, btnGrpOff2.Click, btnGrpOff3.Click, _
                    btnGrpOff4.Click, btnGrpOff5.Click, btnGrpOff6.Click, btnGrpOff7.Click, _
                    btnGrpOff8.Click, btnGrpOff9.Click, btnGrpOff10.Click, btnGrpOff11.Click, _
                    btnGrpOff12.Click, btnGrpOff13.Click, btnGrpOff14.Click, btnGrpOff15.Click
        lblStatus.Text = ""
        SetDFOUT(16, ModuleAddress, CMD_GROUP1 + CByte(CType(sender, Button).Tag), 0)
    End Sub

    Private Sub btnAllOn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAllOn0.Click, btnAllOn1.Click
        lblStatus.Text = ""
        ' Both All buttons pass 0 where the group handlers pass CMD_GROUP1 plus the Tag offset.
        SetDFOUT(16, ModuleAddress, 0, 100)
    End Sub

    Private Sub btnAllOff_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAllOff0.Click, btnAllOff1.Click
        lblStatus.Text = ""
        SetDFOUT(16, ModuleAddress, 0, 0)
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Hide keeps the form instance and its grid contents, so they are still there when the
        ' form is shown again.
        Me.Hide()
    End Sub

    Private Sub btnDeSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeSelect.Click
        Dim obj As Object
        ' Only checkboxes placed directly on tpgMapping whose names start with "chkMap" are
        ' cleared; controls inside nested containers are not visited.
        For Each obj In tpgMapping.Controls
            If TypeOf obj Is CheckBox Then
                If LeftStr(CType(obj, CheckBox).Name, 6) = "chkMap" Then CType(obj, CheckBox).Checked = False
            End If
        Next
    End Sub

    Private Sub btnDeSelectGrp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeSelectGrp.Click
        Dim i, j As Integer
        ' Layout is suspended while every dgvGroup cell is set to an empty string, then resumed
        ' once.
        dgvGroup.SuspendLayout()
        For i = 0 To dgvGroup.ColumnCount - 1
            For j = 0 To dgvGroup.RowCount - 1
                dgvGroup(i, j).Value = ""
            Next
        Next
        dgvGroup.ResumeLayout()
    End Sub

End Class
