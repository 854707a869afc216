' Edits a module's configuration image, which is kept in the shared byte array DFMBCEEPROM, and
' moves it to and from the device through the serial driver clsDriver. On Read, btnRead_Click
' checks the ID and fetches bytes 0 to &H8F one at a time, then UpdateForm decodes them into the
' controls and the dgvIV grid. On Program, UpdateEeprom encodes and validates the controls back
' into the array, then btnProgram_Click writes the bytes and resets the module. Each transfer sets
' clsDriver.Locked to this form's handle and clears it at the end. Grid cells are edited through
' one floating text box, txtValue, placed over the cell named by EditRow and EditCol.
Imports DXPDriver

Public Class frmDFMBCCfg

    ''' <summary>
    ''' Unit codes stored at array index 2. UpdateForm and UpdateEeprom map them to cmbUnit indices
    ''' 1 to 7, in the order that frmCoolCfg_Load adds the items, so all three must change together.
    ''' </summary>
    Private Const UNIT_NONE As Byte = 0
    Private Const UNIT_RTD_RA As Byte = 1                           'Realther RTD-RA module
    Private Const UNIT_RTD_NET As Byte = 2                          'Realther RTD-NET module
    Private Const UNIT_ME_AC As Byte = 17                           'Intesisbox ME-AC-MBS-1 module
    Private Const UNIT_DK_AC As Byte = 18                           'Intesisbox DK-AC-MBS-1 module
    Private Const UNIT_PA_AC As Byte = 19                           'Intesisbox PA-AC-MBS-1 module
    Private Const UNIT_MIM_B19N As Byte = 33                        'SAMSUNG AC Indoor unit with MIM-B19N
    Private Const UNIT_PROCON_A1M As Byte = 49                      'Mitsubishi PROCON A1M interface module

    ''' <summary>
    ''' Set by the Load and ID handlers. The Read and Program handlers parse their own local addr
    ''' from txtAdd instead.
    ''' </summary>
    Private ModuleAddress As Byte
    ''' <summary>
    ''' The grid cell that txtValue currently covers. Callers set it before calling ShowEditTextBox,
    ''' and txtValue_KeyPress advances it after each Enter.
    ''' </summary>
    Private EditRow As Integer
    Private EditCol As Integer


    ''' <summary>
    ''' Called with False for the whole of a read or program, so no second transfer can start and
    ''' the form cannot be hidden while the port is locked.
    ''' </summary>
    Private Sub EnableButton(ByVal b As Boolean)
        btnRead.Enabled = b
        btnProgram.Enabled = b
        btnID.Enabled = b
        btnClear.Enabled = b
        btnClose.Enabled = b
    End Sub

    ''' <summary>
    ''' x and y are the grid's Left and Top in the parent's coordinates. The cell position is found
    ''' by adding the header sizes and summing the widths of the columns before EditCol. For
    ''' example, EditCol 2 with 80-pixel columns, a 100-pixel row header and x = 10 gives Left = 10
    ''' + 100 + 160 = 270. Every row is taken to be as tall as row 0, and scrolling is not
    ''' considered.
    ''' </summary>
    Private Sub ShowEditTextBox(ByVal x As Integer, ByVal y As Integer)
        Dim i As Integer, p As Integer

        With dgvIV
            p = 0
            'Top position
            If .ColumnHeadersVisible Then
                ' For example, a 20-pixel header, 22-pixel rows and EditRow 3 give Top = y + 20 +
                ' 66.
                txtValue.Top = y + .ColumnHeadersHeight + .Rows(0).Height * EditRow
            Else
                txtValue.Top = y + .Rows(0).Height * EditRow
            End If
            'Left position
            For i = 0 To EditCol - 1
                p = p + .Columns(i).Width
            Next
            If .RowHeadersVisible Then
                txtValue.Left = x + .RowHeadersWidth + p
            Else
                txtValue.Left = x + p
            End If
            'Other properties
            txtValue.Size = .Item(EditCol, EditRow).Size
            ' Starts the edit from the cell's current text. SelectAll lets the first keystroke
            ' replace it.
            txtValue.Text = .Item(EditCol, EditRow).Value.ToString()
            txtValue.Visible = True
            txtValue.BringToFront()
            txtValue.SelectAll()
            txtValue.Focus()
        End With
    End Sub

    'Show the configuration after receiving data from DFINEEPROM
    Private Sub UpdateForm()
        ' Array layout: 0 is the address, 1 the serial settings, 2 the unit code, 3 to 6 the
        ' per-column device addresses, 7 the polling time in tens, 8 the RTU address, and from 16
        ' a 32-byte block per grid column.
        Dim s As String = "", i As Integer, c As Integer, r As Integer, k As Integer

        ' Any failing assignment is skipped and decoding continues with the next control.
        On Error Resume Next
        txtAdd.Text = Format(DFMBCEEPROM(0), "")            'Address
        i = DFMBCEEPROM(2)                                  'DUT
        ' Codes that match no constant show as index 0, "---".
        Select Case i
            Case UNIT_RTD_RA                                'Realther RTD-RA module
                cmbUnit.SelectedIndex = 1
            Case UNIT_RTD_NET                               'Realther RTD-NET module
                cmbUnit.SelectedIndex = 2
            Case UNIT_ME_AC                                 'Intesisbox ME-AC-MBS-1 module
                cmbUnit.SelectedIndex = 3
            Case UNIT_DK_AC                                 'Intesisbox DK-AC-MBS-1 module
                cmbUnit.SelectedIndex = 4
            Case UNIT_PA_AC                                 'Intesisbox PA-AC-MBS-1 module
                cmbUnit.SelectedIndex = 5
            Case UNIT_MIM_B19N                              'SAMSUNG AC Indoor unit with MIM-B19N
                cmbUnit.SelectedIndex = 6
            Case UNIT_PROCON_A1M                            'Mitsubishi PROCON A1M interface module
                cmbUnit.SelectedIndex = 7
            Case Else
                cmbUnit.SelectedIndex = 0
        End Select
        i = DFMBCEEPROM(1)
        ' Byte 1 packs the baud index in bits 0 to 2, parity in bits 3 and 4 (8 = even, 16 = odd)
        ' and two stop bits in bit 5, which counts only when there is no parity. For example, &H2B
        ' gives baud index 3 (9600 in the Load list) with even parity and one stop bit; bit 5 is
        ' ignored.
        cmbBaud.SelectedIndex = i And &H7
        Select Case (i And &H18)
            Case 8              'Even
                optEven.Checked = True
                opt1Stop.Checked = True                   'Fixed one stopbit when parity is used
            Case 16             'Odd
                optOdd.Checked = True
                opt1Stop.Checked = True
            Case Else           'None
                optNone.Checked = True
                If (i And &H20) Then
                    opt2Stop.Checked = True
                Else
                    opt1Stop.Checked = True
                End If
        End Select

        ' The polling time is stored in tens of units and rounded up to an even count before it is
        ' shown. For example, 15 becomes 16 and displays as "160".
        i = DFMBCEEPROM(7)                                    'Polling
        If i And &H1 Then i = i + 1
        txtPoll.Text = Format(10 * i, "")
        txtRTUAddress.Text = Format(DFMBCEEPROM(8), "")
        'Show IV
        For c = 0 To dgvIV.ColumnCount - 1             'Column=Unit         
            ' Zero means no device address, so the cell is left blank.
            i = DFMBCEEPROM(3 + c)             'Addressing or broadcasting
            If i Then s = Format(i, "") Else s = ""
            dgvIV.Item(c, 0).Value = s
            For r = 1 To dgvIV.RowCount - 1            'Properties start from 1
                ' Row r (1 to 16) of column c uses the byte pair at 16 + 32c + 2(r-1): an object
                ' number, then a flag byte. For example, c = 1 and r = 3 use bytes 52 and 53.
                ' Sixteen pairs fill the 32-byte block.
                i = DFMBCEEPROM(16 + 32 * c + 2 * (r - 1))
                ' An object number of zero marks an empty entry.
                If i Then                       'Item is filled or empty?
                    'Mapped Obj. No.
                    k = DFMBCEEPROM(16 + 32 * c + 2 * (r - 1) + 1)
                    ' In the flag byte, bit 7 selects V (analog) or I (binary), bit 4 adds the "!"
                    ' prefix, and the low nibble is the point number minus one. For example,
                    ' object 5 with flags &H92 displays as "!V5.3".
                    If k And &H80 Then
                        'Analog
                        If k And &H10 Then
                            s = "!V" & Format(i, "") & "." & Format((k And &HF) + 1, "")
                        Else
                            s = "V" & Format(i, "") & "." & Format((k And &HF) + 1, "")
                        End If
                    Else
                        'Binary
                        If k And &H10 Then
                            s = "!I" & Format(i, "") & "." & Format((k And &HF) + 1, "")
                        Else
                            s = "I" & Format(i, "") & "." & Format((k And &HF) + 1, "")
                        End If
                    End If
                Else                            'Empty, but initialized
                    s = ""
                End If
                dgvIV.Item(c, r).Value = s
            Next r
        Next
    End Sub

    'Update the DFMBCEEPROM array and check it
    Private Function UpdateEeprom() As Boolean
        ' Performs the inverse of UpdateForm. It returns False, after a message box, at the first
        ' invalid grid cell. Entries encoded before that cell are already overwritten in the
        ' array. Because of On Error Resume Next, a text box whose text fails to convert leaves
        ' its byte unchanged.
        Dim i As Integer, j As Integer                                   'Temporary
        Dim n As Boolean, a As Boolean
        Dim b As Integer, t As Integer                          'Temporary
        Dim s As String = "" 'temporary string

        On Error Resume Next
        DFMBCEEPROM(0) = CType(txtAdd.Text, Byte)                    'Check the address
        'RS845 COM settings
        i = cmbBaud.SelectedIndex          'Baudrate
        ' ElseIf makes parity and two stop bits exclusive, which matches how UpdateForm decodes
        ' them. For example, baud index 4 with odd parity gives 4 Or &H10 = &H14.
        If optEven.Checked Then            'Parity
            i = i Or &H8
        ElseIf optOdd.Checked Then
            i = i Or &H10
        ElseIf opt2Stop.Checked Then        'Stopbit
            i = i Or &H20
        End If
        DFMBCEEPROM(1) = CType(i, Byte)
        'DUT
        Select Case cmbUnit.SelectedIndex - 1
            Case 0          ' UNIT_RTD_RA
                DFMBCEEPROM(2) = UNIT_RTD_RA
            Case 1          ' UNIT_RTD_NET
                DFMBCEEPROM(2) = UNIT_RTD_NET
            Case 2          ' UNIT_ME_AC
                DFMBCEEPROM(2) = UNIT_ME_AC
            Case 3          ' UNIT_DK_AC
                DFMBCEEPROM(2) = UNIT_DK_AC
            Case 4          ' UNIT_PA_AC
                DFMBCEEPROM(2) = UNIT_PA_AC
            Case 5          ' UNIT_MIM_B19N
                DFMBCEEPROM(2) = UNIT_MIM_B19N
            Case 6          ' UNIT_PROCON_A1M
                DFMBCEEPROM(2) = UNIT_PROCON_A1M
            Case Else       ' UNIT_NONE
                DFMBCEEPROM(2) = UNIT_NONE
        End Select
        ' Stored in tens, so "200" becomes 20. The largest text accepted, 2560, gives 256, which
        ' is clamped to 255 to fit in a Byte.
        i = CType(txtPoll.Text, Integer) \ 10
        If i = 256 Then i = 255
        DFMBCEEPROM(7) = CType(i, Byte)
        i = CType(txtRTUAddress.Text, Integer)
        DFMBCEEPROM(8) = CType(i, Byte)

        'IV table
        For i = 0 To dgvIV.ColumnCount - 1
            ' An empty address cell stores 0, which UpdateForm shows as blank again. Any other
            ' value must be 1 to 255.
            s = Format(dgvIV.Item(i, 0).Value(), "")            'Get MBM
            If s <> "" Then                                     'MBM exists
                b = CInt(s)                                     'Test for limits
                If b < 1 Or b > 255 Then GoTo LAddressError          'Invalid Device Address
            Else
                b = 0
            End If
            DFMBCEEPROM(3 + i) = CType(b, Byte)                  'Copy to EEPROM Array

            'fill data
            For j = 1 To dgvIV.RowCount - 1
                ' Upper-casing lets lower-case prefixes through. An accepted cell is an optional
                ' "!", then V or I, an object number from 1 to 255, a dot, and a point number from
                ' 1 to 16.
                s = UCase(Format(dgvIV.Item(i, j).Value(), ""))
                If s <> "" Then
                    If LeftStr(s, 1) = "!" Then
                        n = True
                        If LeftStr(s, 2) = "!V" Then
                            a = True                            'Analog
                        Else
                            a = False                           'Binary
                        End If
                        If Not (LeftStr(s, 2) = "!V" Or LeftStr(s, 2) = "!I") Then GoTo LMapError
                        s = RightStr(s, Len(s) - 2)
                    Else
                        n = False
                        If LeftStr(s, 1) = "V" Then
                            a = True                            'Analog
                        Else
                            a = False                           'Binary
                        End If
                        If Not (LeftStr(s, 1) = "V" Or LeftStr(s, 1) = "I") Then GoTo LMapError
                        s = RightStr(s, Len(s) - 1)
                    End If
                    If InStr(s, ".") = 0 Then GoTo LMapError
                    ' The preset values are out of range. If CInt fails and On Error Resume Next
                    ' skips the assignment, the limit checks below still jump to LMapError.
                    b = 0 : t = -1
                    b = CInt(LeftStr(s, InStr(s, ".") - 1))
                    If b < 1 Or b > 255 Then GoTo LMapError              'Check limits
                    ' For example, "!v12.4" becomes "12.4", so b = 12 and t = 3. The flags then
                    ' make t = 3 Or &H10 Or &H80 = &H93.
                    t = CInt(RightStr(s, Len(s) - InStr(s, "."))) - 1
                    If t < 0 Or t > 15 Then GoTo LMapError               'Check limits
                    If n Then t = t Or &H10
                    If a Then t = t Or &H80
                Else
                    ' An empty cell stores a zero pair, which UpdateForm reads back as empty.
                    b = 0
                    t = 0
                End If
                ' Uses the same offsets as UpdateForm, so both must change together.
                DFMBCEEPROM(16 + 32 * i + 2 * (j - 1)) = CType(b, Byte)  'Copy to EEPROM Array
                DFMBCEEPROM(16 + 32 * i + 2 * (j - 1) + 1) = CType(t, Byte)  'Copy to EEPROM Array
            Next
        Next

        Return True

' Reached only by GoTo. The normal path returns True above.
LMapError:
        MsgBox(LMsg(213), MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, "BDTools")
        Return False

LAddressError:
        MsgBox(LMsg(214), MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, "BDTools")
        Return False
    End Function

    ''' <summary>
    ''' If the port is closed, the driver dialog opens, and the handler aborts if the port is still
    ''' closed. Pending receive data is drained before the port is locked to this form.
    ''' </summary>
    Private Sub btnID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnID.Click
        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If
        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry()
        ModuleAddress = CType(Val(txtAdd.Text), Byte)
        ' Displays the reply byte RxData(3) as the high nibble in decimal, a dot, and the low
        ' nibble in hex. For example, &H1A shows "1.A".
        If ReadID(ModuleAddress, 111, 138, lblStatus) Then
            lblStatus.Text = "DFMB-C - Ver.: " & Format(clsDriver.RxData(3) \ 16, "") & "." & Hex(clsDriver.RxData(3) Mod 16)
        End If
        ' Releases the lock whether or not the ID read succeeded.
        clsDriver.Locked = Nothing
    End Sub

    ''' <summary>
    ''' Reads the configuration byte by byte, taking each value from RxData(3) of its reply. On any
    ''' failure it jumps to LError, leaving the helper's status text and a partly filled array. The
    ''' form is refreshed only after a complete read.
    ''' </summary>
    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        Dim addr As Byte, i As Integer
        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If
        EnableButton(False)
        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry()

        addr = CType(Val(txtAdd.Text), Byte)
        If Not ReadID(addr, 110, 138, lblStatus) Then GoTo LError
        For i = LBound(DFMBCEEPROM) To &H8F
            If Not ReadDFINEEPROM(addr, CType(i, Byte), lblStatus) Then GoTo LError
            DFMBCEEPROM(i) = clsDriver.RxData(3)
        Next i

        ' Replaces byte 0 with the address that was actually used, so the form keeps showing it.
        DFMBCEEPROM(0) = addr
        UpdateForm()
        lblStatus.Text = ""

' The success path also falls through here, so buttons are re-enabled and the lock is released in
' every case.
LError:
        EnableButton(True)
        clsDriver.Locked = Nothing
    End Sub

    Private Sub btnProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgram.Click
        Dim i As Integer
        Dim addr As Byte

        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If
        EnableButton(False)
        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry()

        addr = CType(Val(txtAdd.Text), Byte)
        ' Validation runs before any traffic, so a bad grid entry stops the handler before
        ' anything is written to the device.
        If Not UpdateEeprom() Then GoTo LError
        If Not ReadID(addr, 110, 138, lblStatus) Then GoTo LError

        ' Byte 0 (the address) and bytes 9 to 15 are not written. All other bytes up to &H8F are
        ' sent one at a time.
        For i = LBound(DFMBCEEPROM) To &H8F
            If i = 0 Then           'Skip the address location
            ElseIf i > &H8 And i < &H10 Then
            Else
                If Not ProgramDFINEEPROM(addr, i, DFMBCEEPROM(i), lblStatus) Then GoTo LError
            End If
        Next i

        ' The reset comes only after every byte is written. LMsg(2) is shown only when the whole
        ' sequence succeeds.
        If Not ResetDFIN(addr, lblStatus) Then GoTo LError
        lblStatus.Text = LMsg(2)

LError:
        EnableButton(True)
        clsDriver.Locked = Nothing
    End Sub

    Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Blanks every grid cell, including the address row, and restores the default unit, 9600 baud,
    ''' no parity with one stop bit, and a polling time of 200. The address and RTU fields are left
    ''' as they are.
    ''' </summary>
    Private Sub btmClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Dim r As Integer, c As Integer

        For c = 0 To dgvIV.ColumnCount - 1
            For r = 0 To dgvIV.RowCount - 1
                dgvIV.Item(c, r).Value = ""
            Next
        Next

        cmbUnit.SelectedIndex = 0
        cmbBaud.SelectedIndex = 3
        optNone.Checked = True
        opt1Stop.Checked = True
        txtPoll.Text = "200"
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Hiding keeps the form instance, so its fields and controls hold their values until it is
        ' shown again.
        Me.Hide()
    End Sub

    Private Sub frmDFMBCCfg_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Reapplies the row labels for the current unit each time the form comes to the front.
        cmbUnit_SelectedIndexChanged(cmbUnit, Nothing)
    End Sub

    Private Sub frmCoolCfg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only a close by the user becomes a hide. Other close reasons let the form close.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub frmCoolCfg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim m As New Padding(0, 3, 0, 3)

        'Fill the combo box
        cmbUnit.Items.Clear()
        ' The item order must match the unit mapping in UpdateForm and UpdateEeprom.
        cmbUnit.Items.Add("---")
        cmbUnit.Items.Add("Realtime RTD-RA")
        cmbUnit.Items.Add("Realtime RTD-NET")
        cmbUnit.Items.Add("Intesisbox ME-AC-MBS-1")
        cmbUnit.Items.Add("Intesisbox DK-AC-MBS-1")
        cmbUnit.Items.Add("Intesisbox PA-AC-MBS-1")
        cmbUnit.Items.Add("Samsung MIM-B19N")
        cmbUnit.Items.Add("Mitsubishi PROCON A1M")

        'Baudrate
        cmbBaud.Items.Clear()
        ' The list position is the baud index stored in the low three bits of byte 1.
        cmbBaud.Items.Add("1200")
        cmbBaud.Items.Add("2400")
        cmbBaud.Items.Add("4800")
        cmbBaud.Items.Add("9600")
        cmbBaud.Items.Add("19200")
        cmbBaud.Items.Add("38400")
        cmbBaud.Items.Add("57600")
        cmbBaud.Items.Add("115200")
        cmbBaud.SelectedIndex = 3

        'Create the data grid view rows. The columnd is created in the form design
        Dim i As Integer

        With dgvIV
            .RowHeadersDefaultCellStyle.Padding = m             'Put some space before the strings
            ' Row 0 holds the device address and rows 1 to 16 hold the sixteen mapping pairs of
            ' each column.
            .RowCount = 17
            For i = 0 To .RowCount - 1                          'Create and fill cells
                ' Every cell gets an empty string, so ShowEditTextBox can call Value.ToString on
                ' any cell.
                .Item(0, i).Value = ""
                .Item(1, i).Value = ""
                .Item(2, i).Value = ""
                .Item(3, i).Value = ""
            Next
        End With

        ' Items.Clear left no selection, so this selection raises SelectedIndexChanged, which sets
        ' the row labels.
        cmbUnit.SelectedIndex = 0

        'Resize the datagridview
        With dgvIV
            ' Sizes the grid so that every row shows without scrolling, which the position
            ' arithmetic in ShowEditTextBox relies on.
            .Height() = .ColumnHeadersHeight + .RowCount * .Rows(0).Height + 1
        End With

        ModuleAddress = Val(txtAdd.Text)
    End Sub

    Private Sub txtBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.Enter, txtPoll.Enter, txtRTUAddress.Enter
        Dim t As TextBox = sender           'Process select all if focus comes from keyboard not just from mouse
        t.SelectAll()
    End Sub

    Private Sub txtBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAdd.MouseDown, txtPoll.MouseDown, txtRTUAddress.MouseDown
        Dim t As TextBox = sender           'Process select all if focus comes from keyboard not just from mouse
        t.SelectAll()
    End Sub

    ''' <summary>
    ''' Keys accepted by InputDigit pass through, and all others are swallowed. Enter opens the cell
    ''' editor on row 0 of column 0.
    ''' </summary>
    Private Sub txtAdd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdd.KeyPress
        Dim t As TextBox = sender

        If InputDigit(Asc(e.KeyChar)) Then 'Check the input

        Else
            If Asc(e.KeyChar) = Keys.Enter Then
                EditRow = 0
                EditCol = 0
                ShowEditTextBox(dgvIV.Left, dgvIV.Top)
            End If
            e.Handled = True
        End If
    End Sub
    Private Sub txtAdd_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.LostFocus
        Dim t As TextBox = sender
        ' An empty or non-numeric text gives Val = 0 and becomes "1". The address is clamped to
        ' the range 1 to 255.
        If Val(t.Text) < 1 Then t.Text = "1"                        'Min
        If Val(t.Text) > 255 Then t.Text = "255"                    'Max
    End Sub

    Private Sub txtRTUAddress_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRTUAddress.KeyPress
        Dim t As TextBox = sender

        If InputDigit(Asc(e.KeyChar)) Then 'Check the input

        Else
            If Asc(e.KeyChar) = Keys.Enter Then
                ' Applies the same clamp as losing focus would, then moves on to the baud combo.
                txtRTUAddress_LostFocus(t, Nothing)
                cmbBaud.Focus()
            End If
            e.Handled = True
        End If
    End Sub

    Private Sub txtRTUAddress_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRTUAddress.LostFocus
        Dim t As TextBox = sender, i As Integer

        i = Val(t.Text)
        If i < 1 Then t.Text = "1"                 'Min
        If i > 255 Then t.Text = "255"               'Max
    End Sub

    Private Sub txtPoll_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPoll.KeyPress
        Dim t As TextBox = sender

        If InputDigit(Asc(e.KeyChar)) Then 'Check the input

        Else
            If Asc(e.KeyChar) = Keys.Enter Then
                ' Applies the polling clamp and rounding, then moves focus to the Program button.
                txtPoll_LostFocus(t, Nothing)
                btnProgram.Focus()
            End If
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Clamps the polling text to 20 to 2560 and rounds it up to a multiple of 20, so the stored
    ''' count of tens is even. For example, "150" gives 15, which is odd, so the text becomes "160".
    ''' </summary>
    Private Sub txtPoll_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPoll.LostFocus
        Dim t As TextBox = sender, i As Integer

        i = Val(t.Text)
        If i < 20 Then t.Text = "20"                 'Min
        If i > 2550 Then i = 2560 : t.Text = "2560"               'Max
        If ((i \ 10) And 1) Then
            i = (i \ 10 + 1) * 10
            t.Text = Format(i, "")
        End If
    End Sub

    ''' <summary>
    ''' Row 0 accepts digits only. Other rows accept what InputNotIVFieldPoint allows, given the
    ''' current text and caret position. Escape hides the editor without saving. Enter saves the
    ''' text and moves down; after the last row it moves to the top of the next column, and after
    ''' the last column back to column 0. Every other key is swallowed.
    ''' </summary>
    Private Sub txtValue_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValue.KeyPress
        If EditRow = 0 Then 'MBM fileds
            If InputDigit(Asc(e.KeyChar)) Then                  'Allowed input
                Exit Sub
            End If
        Else                'Field map
            If InputNotIVFieldPoint(Asc(e.KeyChar), txtValue.Text, txtValue.SelectionStart) Then                  'Allowed input
                Exit Sub
            End If
        End If

        If Asc(e.KeyChar) = Keys.Escape Then            'Escape handle
            txtValue.Visible = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then             'Enter handle
            dgvIV.Item(EditCol, EditRow).Value = txtValue.Text
            EditRow = EditRow + 1
            ' With 17 rows, Enter on row 16 of column 1 moves the editor to row 0 of column 2.
            If EditRow = dgvIV.RowCount Then
                EditRow = 0
                EditCol = EditCol + 1
                If EditCol = dgvIV.ColumnCount Then EditCol = 0
            End If
            ShowEditTextBox(dgvIV.Left, dgvIV.Top)
        End If
        e.Handled = True                                'Disable the original input
    End Sub
    Private Sub txtValue_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValue.LostFocus
        ' Any text not confirmed with Enter is discarded.
        txtValue.Visible = False
    End Sub

    Private Sub dgvIV_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvIV.CellDoubleClick
        'Prevent editing of header
        If e.ColumnIndex < 0 Then Exit Sub
        ' Header cells report an index of -1, so they never open the editor.
        If e.RowIndex < 0 Then Exit Sub
        EditRow = e.RowIndex
        EditCol = e.ColumnIndex
        ShowEditTextBox(dgvIV.Left, dgvIV.Top)
    End Sub

    Private Sub optEven_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optEven.CheckedChanged
        ' Parity always uses one stop bit, which matches the encoding in UpdateEeprom.
        If optEven.Checked Then opt1Stop.Checked = True
    End Sub

    Private Sub optOdd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOdd.CheckedChanged
        If optOdd.Checked Then opt1Stop.Checked = True
    End Sub

    Private Sub opt2Stop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt2Stop.CheckedChanged
        ' Choosing two stop bits while parity is set snaps back to one stop bit.
        If optEven.Checked Or optOdd.Checked Then opt1Stop.Checked = True
    End Sub

    ''' <summary>
    ''' Relabels rows 6 and 12 to 15 for the selected unit, using cmbUnit indices rather than unit
    ''' codes. An empty label marks a row that the unit does not use. Index -1 leaves the labels
    ''' unchanged.
    ''' </summary>
    Private Sub cmbUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUnit.SelectedIndexChanged
        'Set the row names of the selected unit model
        Select Case cmbUnit.SelectedIndex
            Case 0          'NONE
                dgvIV.Rows(6).HeaderCell.Value = LMsg(216)      'Room Temp
                dgvIV.Rows(12).HeaderCell.Value = LMsg(219)     'Mode
                dgvIV.Rows(13).HeaderCell.Value = LMsg(220)     'Fan Speed
                dgvIV.Rows(14).HeaderCell.Value = LMsg(221)     'Vane Control mode
                dgvIV.Rows(15).HeaderCell.Value = LMsg(222)     'Vane
            Case 1          'Realtechniks RTD-RA module
                dgvIV.Rows(6).HeaderCell.Value = LMsg(216)      'Room Temp
                dgvIV.Rows(12).HeaderCell.Value = ""    'Mode
                dgvIV.Rows(13).HeaderCell.Value = ""    'Fan Speed
                dgvIV.Rows(14).HeaderCell.Value = ""    'Vane Control mode
                dgvIV.Rows(15).HeaderCell.Value = ""    'Vane
            Case 2          'Realtechniks RTD-NET module
                dgvIV.Rows(6).HeaderCell.Value = ""         'Room Temp
                dgvIV.Rows(12).HeaderCell.Value = LMsg(223)     'Mode
                dgvIV.Rows(13).HeaderCell.Value = LMsg(224)     'Fan Speed
                dgvIV.Rows(14).HeaderCell.Value = LMsg(225)     'Vane Control mode
                dgvIV.Rows(15).HeaderCell.Value = LMsg(226)     'Vane
            Case 3          'Intesisbox ME-AC-MBS-1 module
                dgvIV.Rows(6).HeaderCell.Value = LMsg(216)      'Room Temp
                dgvIV.Rows(12).HeaderCell.Value = LMsg(219)     'Mode
                dgvIV.Rows(13).HeaderCell.Value = LMsg(220)     'Fan Speed
                dgvIV.Rows(14).HeaderCell.Value = LMsg(221)     'Vane Control mode
                dgvIV.Rows(15).HeaderCell.Value = LMsg(222)     'Vane
            Case 4          'Intesisbox DK-AC-MBS-1 module
                dgvIV.Rows(6).HeaderCell.Value = LMsg(217) 'Room Temp
                dgvIV.Rows(12).HeaderCell.Value = ""    'Mode
                dgvIV.Rows(13).HeaderCell.Value = ""    'Fan Speed
                dgvIV.Rows(14).HeaderCell.Value = ""    'Vane Control mode
                dgvIV.Rows(15).HeaderCell.Value = ""    'Vane
            Case 5          'Intesisbox PA-AC-MBS-1 module
                dgvIV.Rows(6).HeaderCell.Value = LMsg(217)  'Room Temp
                dgvIV.Rows(12).HeaderCell.Value = LMsg(219) 'Mode
                dgvIV.Rows(13).HeaderCell.Value = LMsg(220) 'Fan Speed
                dgvIV.Rows(14).HeaderCell.Value = LMsg(221) 'Vane Control mode
                dgvIV.Rows(15).HeaderCell.Value = LMsg(222) 'Vane
            Case 6          'SAMSUNG AC Indoor unit with MIM-B19N
                dgvIV.Rows(6).HeaderCell.Value = LMsg(218)  'Room Temp
                dgvIV.Rows(12).HeaderCell.Value = ""        'Mode
                dgvIV.Rows(13).HeaderCell.Value = ""        'Fan Speed
                dgvIV.Rows(14).HeaderCell.Value = ""        'Vane Control mode
                dgvIV.Rows(15).HeaderCell.Value = LMsg(227) 'Elec. Heater
            Case 7          'Mitsubishi PROCON A1M interface module
                dgvIV.Rows(6).HeaderCell.Value = LMsg(216)  'Room Temp
                dgvIV.Rows(12).HeaderCell.Value = LMsg(219) 'Mode
                dgvIV.Rows(13).HeaderCell.Value = LMsg(220) 'Fan Speed
                dgvIV.Rows(14).HeaderCell.Value = LMsg(221) 'Vane Control mode
                dgvIV.Rows(15).HeaderCell.Value = LMsg(222) 'Vane
        End Select
    End Sub
End Class
