''' <summary>
''' Reads a block of a module's memory into the grid, 16 bytes a row, writes back the cells
''' changed since the read, and resets the module. cmbMemory names the family and the memory;
''' the address is the module's bus address, or its number for DFCK, DFCL and DFCC.
''' </summary>
Public Class frmMemory

    ' Bytes as last read or written, so Write sends only the cells that differ.
    Private Data() As Byte
    ''' <summary>
    ''' Module address of Data(0), parsed as hex by btnRead_Click; the row headers and every write
    ''' add the byte index to it.
    ''' </summary>
    Private Start As Integer

    ''' <summary>
    ''' Takes the text before the first space of cmbMemory, so "DFOUT RAM18" gives "DFOUT". The
    ''' appended space makes a text without a space come back whole.
    ''' </summary>
    Private Function Family() As String
        Return LeftStr(cmbMemory.Text, InStr(cmbMemory.Text & " ", " ") - 1)
    End Function

    ''' <summary>
    ''' Reads byte i with the command that matches cmbMemory's exact text. Any failure, silent reply
    ''' or unmatched text returns False and leaves d unchanged.
    ''' </summary>
    Private Function ReadByte(ByVal a As Byte, ByVal i As Integer, ByRef d As Byte) As Boolean
        Dim ok As Boolean

        Select Case cmbMemory.Text
            ' EEPROM commands take only the low eight bits of i as the offset, X-EEPROM and RAM
            ' commands take i whole, and the DFH read takes no module address.
            Case "DFIN EEPROM" : ok = ReadDFINEEPROM(a, CByte(i And &HFF), lblStatus)
            Case "DFIN X-EEPROM" : ok = ReadDFINXEEPROM(a, i, lblStatus)
            Case "DFIN RAM" : ok = ReadDFINRAM16(a, i, lblStatus)
            Case "DFIN RAM18" : ok = ReadDFINRAM18(a, i, lblStatus)
            Case "DFOUT EEPROM" : ok = ReadDFOUTEEPROM(a, CByte(i And &HFF), lblStatus)
            Case "DFOUT X-EEPROM" : ok = ReadDFOUTXEEPROM(a, i, lblStatus)
            Case "DFOUT RAM" : ok = ReadDFOUTRAM16(a, i, lblStatus)
            Case "DFOUT RAM18" : ok = ReadDFOUTRAM18(a, i, lblStatus)
            Case "DFCK EEPROM" : ok = ReadDFCKEEPROM(a, CByte(i And &HFF), lblStatus)
            Case "DFCK X-EEPROM" : ok = ReadDFCKXEEPROM(a, i, lblStatus)
            Case "DFCK RAM" : ok = ReadDFCKRAM16(a, i, lblStatus)
            Case "DFCL EEPROM" : ok = ReadDFCLEEPROM(a, CByte(i And &HFF), lblStatus)
            Case "DFCL X-EEPROM" : ok = ReadDFCLXEEPROM(a, i, lblStatus)
            Case "DFCC EEPROM" : ok = ReadDFCCEEPROM(a, CByte(i And &HFF), lblStatus)
            Case "DFCC RAM" : ok = ReadDFCCRAM16(a, i, lblStatus)
            Case "DFTS RAM" : ok = ReadDFTSRAM(a, i, lblStatus)
            Case "DFH RAM" : ok = ReadDFHRAM(i, 1, lblStatus)
        End Select
        If ok = False OrElse Silent() Then Return False

        ' The data byte is first in a DFTS reply, second in a DFH reply and fourth otherwise.
        Select Case Family()
            Case "DFTS"
                d = DXPDriver.clsDriver.RxData(0)
            Case "DFH"
                d = DXPDriver.clsDriver.RxData(1)
            Case Else
                d = DXPDriver.clsDriver.RxData(3)
        End Select
        Return True
    End Function

    ' A module answers command Or &H80, a DFTS its data, a DFH the count; a silent address answers 00 .. .. F0.
    Private Function Silent() As Boolean
        ' A non-zero first byte is an answer. With a zero first byte, a DFTS counts as silent only
        ' if the fourth byte is F0, and other families count as silent outright.
        If DXPDriver.clsDriver.RxData(0) <> 0 Or (Family() = "DFTS" And DXPDriver.clsDriver.RxData(3) <> &HF0) Then Return False
        lblStatus.Text = LMsg(LMsgNum.LMSG_NOMESSAGE)
        Return True
    End Function

    ''' <summary>
    ''' Returns the driver call's result, or False for an unmatched text; the caller checks for a
    ''' silent reply, not this function.
    ''' </summary>
    Private Function WriteByte(ByVal a As Byte, ByVal i As Integer, ByVal d As Byte) As Boolean
        Select Case cmbMemory.Text
            Case "DFIN EEPROM" : Return WriteDFINEEPROM(a, CByte(i And &HFF), d, lblStatus)
            Case "DFIN X-EEPROM" : Return WriteDFINXEEPROM(a, i, d, lblStatus)
            Case "DFIN RAM" : Return WriteDFINRAM16(a, i, d, lblStatus)
            Case "DFIN RAM18" : Return WriteDFINRAM18(a, i, d, lblStatus)
            Case "DFOUT EEPROM" : Return WriteDFOUTEEPROM(a, CByte(i And &HFF), d, lblStatus)
            Case "DFOUT X-EEPROM" : Return WriteDFOUTXEEPROM(a, i, d, lblStatus)
            Case "DFOUT RAM" : Return WriteDFOUTRAM16(a, i, d, lblStatus)
            Case "DFOUT RAM18" : Return WriteDFOUTRAM18(a, i, d, lblStatus)
            Case "DFCK EEPROM" : Return WriteDFCKEEPROM(a, CByte(i And &HFF), d, lblStatus)
            Case "DFCK X-EEPROM" : Return WriteDFCKXEEPROM(a, i, d, lblStatus)
            Case "DFCK RAM" : Return WriteDFCKRAM16(a, i, d, lblStatus)
            Case "DFCL EEPROM" : Return WriteDFCLEEPROM(a, CByte(i And &HFF), d, lblStatus)
            Case "DFCL X-EEPROM" : Return WriteDFCLXEEPROM(a, i, d, lblStatus)
            Case "DFCC EEPROM" : Return WriteDFCCEEPROM(a, CByte(i And &HFF), d, lblStatus)
            Case "DFCC RAM" : Return WriteDFCCRAM16(a, i, d, lblStatus)
            Case "DFTS RAM" : Return WriteDFTSRAM(a, i, 1, New Byte() {d}, lblStatus)
            Case "DFH RAM" : Return WriteDFHRAM(i, 1, New Byte() {d}, lblStatus)
        End Select
        Return False
    End Function

    ''' <summary>
    ''' Every exchange waits for pending replies and locks the driver to this window.
    ''' </summary>
    Private Sub BeginExchange(ByVal s As String)
        Cursor.Current = Cursors.WaitCursor
        lblStatus.Text = s
        ' Paints the status now, since the exchange loop that follows holds the UI thread.
        lblStatus.Refresh()
        DXPDriver.clsDriver.WaitPendingRx()
        DXPDriver.clsDriver.Locked = Me.Handle
        MaxRetry = DXPDriver.clsDriver.SetRetry()
    End Sub

    Private Sub EndExchange(ByVal ok As Boolean)
        DXPDriver.clsDriver.Locked = Nothing
        ' Clearing only on success keeps the text that a failed call or Silent left in lblStatus.
        If ok Then lblStatus.Text = ""
        Cursor.Current = Cursors.Default
    End Sub

    Private Function ModuleAddress() As Byte
        ' Val gives 0 for empty text and the mask keeps eight bits, so "300" addresses module 44.
        Return CByte(CInt(Val(txtAddress.Text)) And &HFF)
    End Function

    Private Sub ShowData()
        dgvMemory.Rows.Clear()
        ' The row count rounds the byte count up to whole rows of 16: 20 bytes give (19 + 16) \ 16
        ' - 1 = 1, so rows 0 and 1. An empty Data (UBound -1) gives no rows.
        For r As Integer = 0 To (UBound(Data) + 16) \ 16 - 1
            dgvMemory.Rows.Add()
            dgvMemory.Rows(r).HeaderCell.Value = Hex(Start + 16 * r)
            For c As Integer = 0 To 15
                If 16 * r + c <= UBound(Data) Then
                    ' Padding and then keeping two characters shows byte 5 as "05".
                    dgvMemory.Rows(r).Cells(c).Value = RightStr("00" & Hex(Data(16 * r + c)), 2)
                Else
                    dgvMemory.Rows(r).Cells(c).ReadOnly = True
                End If
            Next
        Next
    End Sub

    Private Sub frmMemory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dgvMemory.Columns.Clear()
        For c As Integer = 0 To 15
            dgvMemory.Columns.Add(Hex(c), Hex(c))
            dgvMemory.Columns(c).Width = 28
            ' Unsortable columns keep the row order, which btnWrite_Click relies on to map byte k
            ' to row k \ 16, cell k Mod 16.
            dgvMemory.Columns(c).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        ' Selecting raises SelectedIndexChanged, which sets the buttons and clamps the address for
        ' the first family.
        If cmbMemory.SelectedIndex < 0 Then cmbMemory.SelectedIndex = 0
    End Sub

    Private Sub cmbMemory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMemory.SelectedIndexChanged
        ' The DFH has no reset command.
        btnReset.Enabled = (Family() <> "DFH")
        ' Data still holds the previous memory's bytes, so writing waits for a new read.
        btnWrite.Enabled = False
        dgvMemory.Rows.Clear()
    End Sub

    ' A DFCK is unit 1-8, a DFCL 0-15 and a DFCC 1-9, as in the configuration forms; modPublic's CByte overflows beyond.
    Private Sub txtAddress_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAddress.LostFocus, cmbMemory.SelectedIndexChanged
        Dim lo As Integer = 0, hi As Integer = 255
        Select Case Family()
            Case "DFCK" : lo = 1 : hi = 8
            Case "DFCL" : hi = 15
            Case "DFCC" : lo = 1 : hi = 9
        End Select
        ' Also runs on a memory change, so the address is clamped again for the new family.
        ' Non-numeric text has Val 0 and is raised to lo, and for a DFCK "20" becomes "8".
        If Val(txtAddress.Text) < lo Then txtAddress.Text = CStr(lo)
        If Val(txtAddress.Text) > hi Then txtAddress.Text = CStr(hi)
    End Sub

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        Dim n As Integer
        Dim ok As Boolean = True

        ' An empty start box gives Val("&H") = 0. Start "1F0" with length 20 reads addresses 1F0
        ' to 203.
        Start = CInt(Val("&H" & txtStart.Text))
        n = CInt(Val(txtLength.Text))
        If n < 1 Then n = 1
        ReDim Data(n - 1)

        BeginExchange(LMsg(LMsgNum.LMSG_READINGMODULE))
        For k As Integer = 0 To n - 1
            ok = ReadByte(ModuleAddress(), Start + k, Data(k))
            If ok = False Then
                ' Keeps the k bytes read before the failure. Failing on the first byte leaves an
                ' empty array, which is shown as no rows.
                ReDim Preserve Data(k - 1)
                Exit For
            End If
        Next
        EndExchange(ok)

        ShowData()
        btnWrite.Enabled = ok
    End Sub

    Private Sub btnWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrite.Click
        Dim d As Byte
        Dim ok As Boolean = True

        BeginExchange(LMsg(LMsgNum.LMSG_WRITINGMODULE))
        For k As Integer = 0 To UBound(Data)
            ' Reads the cell text as hex and keeps the low byte: an empty cell gives 0 and "1FF"
            ' gives FF.
            d = CByte(CInt(Val("&H" & dgvMemory.Rows(k \ 16).Cells(k Mod 16).Value)) And &HFF)
            If d <> Data(k) Then
                ' AndAlso checks Silent only after a successful write. Data(k) changes only on
                ' success, so after a failure ShowData redraws the unsent cells with their last
                ' read or written values.
                ok = WriteByte(ModuleAddress(), Start + k, d) AndAlso Not Silent()
                If ok = False Then Exit For
                Data(k) = d
            End If
        Next
        EndExchange(ok)

        ShowData()
    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        Dim ok As Boolean

        BeginExchange(LMsg(LMsgNum.LMSG_RESETTINGMODULE))
        ' The DFH has no case here, so ok stays False and the status text stays.
        Select Case Family()
            Case "DFIN" : ok = ResetDFIN(ModuleAddress(), lblStatus)
            Case "DFOUT" : ok = ResetDFOUT(ModuleAddress(), lblStatus)
            Case "DFCK" : ok = ResetDFCK(ModuleAddress(), lblStatus)
            Case "DFCL" : ok = ResetDFCL(ModuleAddress(), lblStatus)
            Case "DFCC" : ok = ResetDFCC(ModuleAddress(), lblStatus)
            Case "DFTS" : ok = ResetDFTS(ModuleAddress(), lblStatus)
        End Select
        EndExchange(ok)
    End Sub

    Private Sub txtDec_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAddress.KeyPress, txtLength.KeyPress
        ' A key that InputDigit rejects is marked handled and never reaches the box.
        If InputDigit(Asc(e.KeyChar)) = False Then e.Handled = True
    End Sub

    Private Sub txtHex_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStart.KeyPress
        If InputHexDigit(Asc(e.KeyChar)) = False Then e.Handled = True
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
