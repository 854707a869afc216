' Builds and reads back the eight-hex-digit messages of the diagnostic form. Each optNN
' CheckedChanged handler chooses which input panels are visible and which memory boxes are usable,
' then passes BuildMessage the code it reads from its own button name. BuildMessage writes that
' code as two hex digits into txtMessage and appends six more, built from the address, memory
' address, data, date or time boxes as the code requires. ShowAcknowledge goes the other way: it
' shows a reply's four bytes in txtAck and copies its data, date or time back into those same
' boxes. Building or decoding a time message relies on the day list that the Load handler fills.
Partial Public Class frmMessage
    Inherits System.Windows.Forms.Form

    Friend WithEvents chkEnableRepeat As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Holds the code from the latest BuildMessage call; the Select Case switches on it, and the
    ''' first two digits of the message are its low byte in hex.
    ''' </summary>
    Private MsgType As Integer
    ''' <summary>
    ''' Set to &amp;H82 by the opt00 handler.
    ''' </summary>
    Private MsgCode As Byte

    ''' <summary>
    ''' Each flag sets one panel's Visible state. Every handler passes all four flags, so no panel
    ''' keeps the visibility left by the previous choice.
    ''' </summary>
    Private Sub ShowPanels(ByVal bData As Boolean, ByVal bTime As Boolean, _
                           ByVal bDate As Boolean, ByVal bCode As Boolean)

        pnlData.Visible = bData
        pnlTime.Visible = bTime
        pnlDate.Visible = bDate
        pnlCode.Visible = bCode

    End Sub

    ''' <summary>
    ''' lData limits how many characters the data box accepts, matching the width its text takes in
    ''' the message: 4 for the relay codes and code 20, 2 for the one-byte data codes. The default 0
    ''' is passed when the data box is disabled.
    ''' </summary>
    Private Sub EnableMemory(ByVal bAddress As Boolean, ByVal bData As Boolean, _
                             Optional ByVal lData As Integer = 0)
        txtMemAddress.Enabled = bAddress
        txtMemData.Enabled = bData
        ' In a WinForms TextBox a MaxLength of 0 removes the limit rather than blocking typing.
        ' The limit only applies to what the user types, not to text already in the box, so
        ' RightStr in BuildMessage is what finally fixes the width sent.
        txtMemData.MaxLength = lData
    End Sub

    ''' <summary>
    ''' Rebuilds txtMessage from scratch for code c: two hex digits of the code, then six more for
    ''' every listed code, eight in all. A code with no Case keeps just its two digits. The address
    ''' boxes go through Val, so they are typed as decimal and written as hex. txtMemData is copied
    ''' as typed and only padded with zeros or cut to width.
    ''' </summary>
    Private Sub BuildMessage(ByVal c As Integer)

        MsgType = c
        ' RightStr keeps the last two characters of the zero-padded hex: 5 gives 05, and a code
        ' above 255 keeps only its low byte.
        txtMessage.Text = RightStr("00" & Hex(MsgType), 2)

        Select Case MsgType
            ' Code 0 carries no fields, so the message is 00000000.
            Case 0
                txtMessage.Text = txtMessage.Text & "000000"

            ' Address 12 and data text 1A give 10 + 0C + 001A = 100C001A. Data text longer than
            ' four characters keeps only its last four.
            Case &H10, &H12, &H13       ' RELAY INSTRUCTION
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("00" & Hex(Val(txtAddress.Text)), 2) _
                                  & RightStr("0000" & txtMemData.Text, 4)

            Case &H20, &H23             ' ANALOG I/O INSTRUCTION
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("00" & Hex(Val(txtAddress.Text)), 2) _
                                  & RightStr("0000" & txtMemData.Text, 4)

            ' The address byte is the filler 33, and the encoded date fills the last four digits.
            ' Unlike Val, CInt throws on empty or non-numeric text, so the date boxes must hold
            ' numbers when this code is built.
            Case &H2E               ' SET RTC DATE
                txtMessage.Text = txtMessage.Text _
                                  & "33" _
                                  & RightStr("0000" & Hex(EncodeDate(CInt(txtDD.Text), CInt(txtMN.Text), CInt(txtYY.Text))), 4)

            ' EncodeTime receives the list index plus one, so Monday, which is index 0 after Load,
            ' is passed as 1.
            Case &H2F               ' SET RTC TIME
                txtMessage.Text = txtMessage.Text _
                                  & "33" _
                                  & RightStr("0000" & Hex(EncodeTime(cmbDOW.SelectedIndex + 1, CInt(txtHH.Text), CInt(txtMM.Text))), 4)

            ' Only the address is sent; both data bytes are the filler 3333.
            Case &H30, &H31         ' SEND RELAY STATE
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("00" & Hex(Val(txtAddress.Text)), 2) _
                                  & "3333"

            ' The address gets a single hex digit, offset by 4, followed by a fixed 3. Address 3
            ' sends 7, while address 12 gives &H10 and keeps only 0. Only the last two hex digits
            ' of the memory address are sent.
            Case &H33               ' GET CAN ANALOG
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("0" & Hex(4 + Val(txtAddress.Text)), 1) _
                                  & "3" _
                                  & RightStr("00" & Hex(Val(txtMemAddress.Text)), 2) _
                                  & "33"

            ' The address digit is offset by 2, and the memory address is split into bits 8-11
            ' (one digit) and its low byte. Address 1 and memory address 700 (&H2BC) give 42 3 2
            ' BC 33 = 4232BC33. Bits above 11 are dropped.
            Case &H42, &H52
                ' SET/ENABLE CAN ANALOG INPUT
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("0" & Hex(2 + Val(txtAddress.Text)), 1) _
                                  & RightStr("0" & Hex((CInt(Val(txtMemAddress.Text)) And &HF00) \ 256), 1) _
                                  & RightStr("00" & Hex(CInt(Val(txtMemAddress.Text)) And &HFF), 2) _
                                  & "33"

            ' Same layout as 42/52, but the last byte is the data text, padded or cut to two
            ' characters.
            Case &H45, &H55
                ' SET CAN ANALOG INPUT
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("0" & Hex(2 + Val(txtAddress.Text)), 1) _
                                  & RightStr("0" & Hex((CInt(Val(txtMemAddress.Text)) And &HF00) \ 256), 1) _
                                  & RightStr("00" & Hex(CInt(Val(txtMemAddress.Text)) And &HFF), 2) _
                                  & RightStr("00" & txtMemData.Text, 2)

            ' Here the memory address is sent low byte first, then bits 8-15. Address 2 and memory
            ' address 700 give 46 02 BC 02 = 4602BC02.
            Case &H46, &H48, &H5A, &H5E
                ' QUERY DIG/ANA IN CAN OUTP
                ' ACK DIGITAL INPUT
                ' ACK DIGITAL ALARMS
                ' GET CAN DIGITAL
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("00" & Hex(Val(txtAddress.Text)), 2) _
                                  & RightStr("00" & Hex(CInt(Val(txtMemAddress.Text)) And &HFF), 2) _
                                  & RightStr("00" & Hex((CInt(Val(txtMemAddress.Text)) And &HFF00) \ 256), 2)

            ' Only the low byte of the memory address is sent, and the data text fills the last
            ' two digits.
            Case &H47, &H49, &H56, &H57, &H5B, &H5F, &H66, &H67
                ' SET CAN DIG MODULE
                ' CLEAR DIG MODULE ALARMS
                ' SET DIG MODULE OUTPUT
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("00" & Hex(Val(txtAddress.Text)), 2) _
                                  & RightStr("00" & Hex(CInt(Val(txtMemAddress.Text)) And &HFF), 2) _
                                  & RightStr("00" & txtMemData.Text, 2)


            ' Like 42/52 but with no offset on the address digit, so only addresses 0 to 15 are
            ' kept whole; a larger address keeps its last hex digit.
            Case &H4C, &H5C
                ' ENABLE CAN ANALOG READ
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("0" & Hex(Val(txtAddress.Text)), 1) _
                                  & RightStr("0" & Hex((CInt(Val(txtMemAddress.Text)) And &HF00) \ 256), 1) _
                                  & RightStr("00" & Hex(CInt(Val(txtMemAddress.Text)) And &HFF), 2) _
                                  & "33"
            ' Same fields as 4C/5C, with the two-character data text in place of the 33 filler.
            Case &H4D, &H5D
                ' SET CAN ANALOG READ
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("0" & Hex(Val(txtAddress.Text)), 1) _
                                  & RightStr("0" & Hex((CInt(Val(txtMemAddress.Text)) And &HF00) \ 256), 1) _
                                  & RightStr("00" & Hex(CInt(Val(txtMemAddress.Text)) And &HFF), 2) _
                                  & RightStr("00" & txtMemData.Text, 2)

            ' The field order differs from the other split codes: low byte first, then a 3 nibble,
            ' then bits 8-11 last. Memory address 700 gives BC 3 2.
            Case &H50, &H51         ' PULSE A DIGITAL OUTPUT
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("00" & Hex(Val(txtAddress.Text)), 2) _
                                  & RightStr("00" & Hex(CInt(Val(txtMemAddress.Text)) And &HFF), 2) _
                                  & "3" _
                                  & RightStr("0" & Hex((CInt(Val(txtMemAddress.Text)) And &HF00) \ 256), 1)
            ' The address digit is offset by 4 here, against 2 for the analog input codes, with
            ' the memory address split as in 42/52.
            Case &H53       ' get digital
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("0" & Hex(4 + Val(txtAddress.Text)), 1) _
                                  & RightStr("0" & Hex((CInt(Val(txtMemAddress.Text)) And &HF00) \ 256), 1) _
                                  & RightStr("00" & Hex(CInt(Val(txtMemAddress.Text)) And &HFF), 2) _
                                  & "33"
            Case &H54       ' set digital
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("0" & Hex(4 + Val(txtAddress.Text)), 1) _
                                  & RightStr("0" & Hex((CInt(Val(txtMemAddress.Text)) And &HF00) \ 256), 1) _
                                  & RightStr("00" & Hex(CInt(Val(txtMemAddress.Text)) And &HFF), 2) _
                                  & RightStr("00" & txtMemData.Text, 2)
            Case &H58, &H59         ' SEND ANALOG
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("00" & Hex(Val(txtAddress.Text)), 2) _
                                  & RightStr("00" & Hex(CInt(Val(txtMemAddress.Text)) And &HFF), 2) _
                                  & RightStr("00" & txtMemData.Text, 2)
            ' The memory address is cut by RightStr instead of And &HFF. For a non-negative value
            ' both keep the same low byte.
            Case &H60, &H61
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("00" & Hex(Val(txtAddress.Text)), 2) _
                                  & RightStr("00" & Hex(Val(txtMemAddress.Text)), 2) _
                                  & "33"
            ' The address digit is offset by 2 for this analog code and by 4 for the digital codes
            ' that follow. Memory address bits above 7 are dropped.
            Case &H62           ' GET ANALOG INPUT
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("0" & Hex(2 + Val(txtAddress.Text)), 1) _
                                  & "3" _
                                  & RightStr("00" & Hex(CInt(Val(txtMemAddress.Text)) And &HFF), 2) _
                                  & "33"
            Case &H63           ' GET DIGITAL INPUT
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("0" & Hex(4 + Val(txtAddress.Text)), 1) _
                                  & "3" _
                                  & RightStr("00" & Hex(CInt(Val(txtMemAddress.Text)) And &HFF), 2) _
                                  & "33"
            Case &H64           ' SET DIGITAL INPUT
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("0" & Hex(4 + Val(txtAddress.Text)), 1) _
                                  & "3" _
                                  & RightStr("00" & Hex(CInt(Val(txtMemAddress.Text)) And &HFF), 2) _
                                  & RightStr("00" & txtMemData.Text, 2)
            Case &H65           ' SET ANALOG INPUT
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("0" & Hex(2 + Val(txtAddress.Text)), 1) _
                                  & "3" _
                                  & RightStr("00" & Hex(CInt(Val(txtMemAddress.Text)) And &HFF), 2) _
                                  & RightStr("00" & txtMemData.Text, 2)

            ' One address digit, offset by 2, followed by five filler 3 digits.
            Case &H68, &H6A       ' QUERY RELAY STATE
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("0" & Hex(2 + Val(txtAddress.Text)), 1) _
                                  & "33333"
            ' Same date encoding as 2E, but with an offset address digit and a 3 nibble in place
            ' of the 33 byte; 6B does the same for time.
            Case &H69       ' SET RTC DATE
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("0" & Hex(2 + Val(txtAddress.Text)), 1) _
                                  & "3" _
                                  & RightStr("0000" & Hex(EncodeDate(CInt(txtDD.Text), CInt(txtMN.Text), CInt(txtYY.Text))), 4)
            Case &H6B       ' SET RTC TIME
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("0" & Hex(2 + Val(txtAddress.Text)), 1) _
                                  & "3" _
                                  & RightStr("0000" & Hex(EncodeTime(cmbDOW.SelectedIndex + 1, CInt(txtHH.Text), CInt(txtMM.Text))), 4)

            ' No offset on the address digit, unlike 62 to 65.
            Case &H6C
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("0" & Hex(Val(txtAddress.Text)), 1) _
                                  & "3" _
                                  & RightStr("00" & Hex(CInt(Val(txtMemAddress.Text)) And &HFF), 2) _
                                  & "33"
            Case &H6D
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("0" & Hex(Val(txtAddress.Text)), 1) _
                                  & "3" _
                                  & RightStr("00" & Hex(CInt(Val(txtMemAddress.Text)) And &HFF), 2) _
                                  & RightStr("00" & txtMemData.Text, 2)

            Case &H6E, &H6F           ' READ OCTANET
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("00" & Hex(Val(txtAddress.Text)), 2) _
                                  & "3333"

            ' Address byte, then the data text as four characters, the same layout as the relay
            ' codes.
            Case &H70, &H71, &H75               ' Resets
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("00" & Hex(Val(txtAddress.Text)), 2) _
                                  & RightStr("0000" & txtMemData.Text, 4)
            ' The single address digit is offset by 2 here, by 4 for 73 and not at all for 74,
            ' each followed by a 3 and the four-character data.
            Case &H72
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("0" & Hex(2 + Val(txtAddress.Text)), 1) _
                                  & "3" _
                                  & RightStr("0000" & txtMemData.Text, 4)
            Case &H73
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("0" & Hex(4 + Val(txtAddress.Text)), 1) _
                                  & "3" _
                                  & RightStr("0000" & txtMemData.Text, 4)
            Case &H74               ' RAP SET
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("0" & Hex(Val(txtAddress.Text)), 1) _
                                  & "3" _
                                  & RightStr("0000" & txtMemData.Text, 4)
            ' The last byte is the address XOR &HFF, its one's complement. Address 5 gives F0 33
            ' 05 FA = F03305FA.
            Case &HF0
                txtMessage.Text = txtMessage.Text _
                                  & "33" _
                                  & RightStr("00" & Hex(Val(txtAddress.Text)), 2) _
                                  & RightStr("00" & Hex(CInt(Val(txtAddress.Text)) Xor &HFF), 2)
            ' Same check byte with FF in place of 33: address 5 gives F3FF05FA.
            Case &HF3
                txtMessage.Text = txtMessage.Text _
                                  & "FF" _
                                  & RightStr("00" & Hex(Val(txtAddress.Text)), 2) _
                                  & RightStr("00" & Hex(CInt(Val(txtAddress.Text)) Xor &HFF), 2)

            ' Address byte followed by FFFF.
            Case &HFE, &HFF
                txtMessage.Text = txtMessage.Text _
                                  & RightStr("00" & Hex(Val(txtAddress.Text)), 2) _
                                  & "FFFF"

        End Select

        ' Refresh repaints the box at once, so the new text shows even while the UI thread stays
        ' busy afterwards.
        txtMessage.Refresh()

    End Sub

    ''' <summary>
    ''' Shows the reply's code, address, high data and low data as eight hex digits in txtAck. It
    ''' then copies the part the code carries into the input boxes, so the boxes used to build a
    ''' request also show its answer. A code with no Case only updates txtAck.
    ''' </summary>
    Private Sub ShowAcknowledge(ByVal c As Byte, ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte)

        ' These four receive the decoded values by position, not by name. For a date, m, h and n
        ' fill the day, month and year boxes. For a time, e, n and h are the day index, hour and
        ' minute.
        Dim h As Integer
        Dim n As Integer
        Dim m As Integer
        Dim e As Integer

        txtAck.Text = _
            RightStr("00" & Hex(c), 2) & _
            RightStr("00" & Hex(a), 2) & _
            RightStr("00" & Hex(dh), 2) & _
            RightStr("00" & Hex(dl), 2)

        Select Case c
            ' Relay status uses both data bytes: dh 1 and dl 2A show as 012A.
            Case &HB0, &HB1, &HB3                       ' relay status
                txtMemData.Text = RightStr("00" & Hex(dh), 2) & RightStr("00" & Hex(dl), 2)
            ' These reply codes, and those in the next two cases, show only the low data byte; dh
            ' is not used.
            Case &HC2, &HC6, &HC8, &HCC                 ' analog input
                txtMemData.Text = RightStr("00" & Hex(dl), 2)
            Case &HD0, &HD1, &HD2, &HD3, &HDA, &HDC, &HDE   ' set analog input
                txtMemData.Text = RightStr("00" & Hex(dl), 2)
            Case &HE0, &HE1, &HE2, &HE3, &HE4, &HE5, &HEC
                txtMemData.Text = RightStr("00" & Hex(dl), 2)
            Case &HE8                                   ' read RTC date
                DecodeDate(dh, dl, m, h, n)
                ' Format with an empty pattern gives the plain number, and RightStr pads it to two
                ' digits: 7 becomes 07.
                txtDD.Text = RightStr("00" & Format(m, ""), 2)
                txtMN.Text = RightStr("00" & Format(h, ""), 2)
                txtYY.Text = RightStr("00" & Format(n, ""), 2)
            Case &HEA                                   ' read RTC time
                DecodeTime(dh, dl, e, n, h)
                ' Setting SelectedIndex throws if e falls outside 0 to 6, the seven days added on
                ' Load.
                cmbDOW.SelectedIndex = e
                txtHH.Text = RightStr("00" & Format(n, ""), 2)
                txtMM.Text = RightStr("00" & Format(h, ""), 2)

            ' Both data bytes are shown, as for the relay status replies.
            Case &HEE, &HEF           ' get octanet (read)
                txtMemData.Text = RightStr("00" & Hex(dh), 2) & RightStr("00" & Hex(dl), 2)
        End Select

    End Sub

    Private Sub frmMessage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Clearing first keeps exactly seven entries, added Monday first, so Monday is index 0.
        cmbDOW.Items.Clear()
        cmbDOW.Items.Add(LMsg(LMsgNum.LMSG_MONDAY))
        cmbDOW.Items.Add(LMsg(LMsgNum.LMSG_TUESDAY))
        cmbDOW.Items.Add(LMsg(LMsgNum.LMSG_WEDNESDAY))
        cmbDOW.Items.Add(LMsg(LMsgNum.LMSG_THURSDAY))
        cmbDOW.Items.Add(LMsg(LMsgNum.LMSG_FRIDAY))
        cmbDOW.Items.Add(LMsg(LMsgNum.LMSG_SATURDAY))
        cmbDOW.Items.Add(LMsg(LMsgNum.LMSG_SUNDAY))
        ' Selecting a day here means EncodeTime gets 1 to 7 from the start, instead of 0 from an
        ' empty selection.
        cmbDOW.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' CheckedChanged is raised both when a button is checked and when it is cleared, and none of
    ''' these handlers tests Checked, so each also rebuilds when its button is cleared. This one
    ''' also checks optDXP82, sets MsgCode and shows only the code panel.
    ''' </summary>
    Private Sub opt00_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles opt00.CheckedChanged
        MsgCode = &H82
        optDXP82.Checked = True
        ShowPanels(False, False, False, True)
        ' Characters 4-5 of the button name are read as hex, so opt00 gives 0 and opt4C gives &H4C
        ' = 76.
        BuildMessage(CInt(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2))))
    End Sub

    Private Sub opt10_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles opt10.CheckedChanged
        ShowPanels(True, False, False, False)
        ' Codes 10, 12, 13 and 20 send four characters of data text, so the data box is limited to
        ' 4.
        EnableMemory(False, True, 4)
        BuildMessage(CInt(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2))))
    End Sub

    Private Sub opt12_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles opt12.CheckedChanged
        ShowPanels(True, False, False, False)
        EnableMemory(False, True, 4)
        BuildMessage(CInt(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2))))
    End Sub

    Private Sub opt13_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles opt13.CheckedChanged
        ShowPanels(True, False, False, False)
        EnableMemory(False, True, 4)
        BuildMessage(CInt(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2))))
    End Sub

    Private Sub opt20_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles opt20.CheckedChanged
        ShowPanels(True, False, False, False)
        EnableMemory(False, True, 4)
        BuildMessage(CInt(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2))))
    End Sub

    Private Sub opt23_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles opt23.CheckedChanged
        ShowPanels(True, True, False, False)
        EnableMemory(False, False)
        BuildMessage(CInt(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2))))
    End Sub


    ''' <summary>
    ''' Data and date panels are shown; both memory boxes are disabled because the date fields
    ''' supply the last four digits.
    ''' </summary>
    Private Sub opt2E_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles opt2E.CheckedChanged
        ShowPanels(True, False, True, False)
        EnableMemory(False, False)
        BuildMessage(CInt(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2))))
    End Sub

    Private Sub opt2F_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles opt2F.CheckedChanged
        ShowPanels(True, True, False, False)
        EnableMemory(False, False)
        BuildMessage(CInt(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2))))
    End Sub

    Private Sub opt30_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles opt30.CheckedChanged
        ShowPanels(True, False, False, False)
        EnableMemory(False, False)
        BuildMessage(CInt(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2))))
    End Sub

    Private Sub opt31_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles opt31.CheckedChanged
        ShowPanels(True, False, False, False)
        EnableMemory(False, False)
        BuildMessage(CInt(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2))))
    End Sub

    ''' <summary>
    ''' The memory address box is enabled and the data box disabled, since code 33 sends the 33
    ''' filler in place of data.
    ''' </summary>
    Private Sub opt33_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles opt33.CheckedChanged
        ShowPanels(True, False, False, False)
        EnableMemory(True, False)
        BuildMessage(CInt(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2))))
    End Sub

    Private Sub opt42_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles opt42.CheckedChanged
        ShowPanels(True, False, False, False)
        EnableMemory(True, False)
        BuildMessage(CInt(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2))))
    End Sub

    Private Sub opt45_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles opt45.CheckedChanged
        ShowPanels(True, False, False, False)
        ' The data box is limited to two characters, the width the 45 case cuts the data text to.
        EnableMemory(True, True, 2)
        BuildMessage(CInt(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2))))
    End Sub

    Private Sub opt46_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles opt46.CheckedChanged
        ShowPanels(True, False, False, False)
        EnableMemory(True, False)
        BuildMessage(CInt(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2))))
    End Sub

    Private Sub opt47_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles opt47.CheckedChanged
        ShowPanels(True, False, False, False)
        EnableMemory(True, True, 2)
        BuildMessage(CInt(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2))))
    End Sub

    Private Sub opt48_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles opt48.CheckedChanged
        ShowPanels(True, False, False, False)
        EnableMemory(True, False)
        BuildMessage(CInt(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2))))
    End Sub

    Private Sub opt49_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles opt49.CheckedChanged
        ShowPanels(True, False, False, False)
        EnableMemory(True, True, 2)
        BuildMessage(CInt(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2))))
    End Sub

    Private Sub opt4C_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles opt4C.CheckedChanged
        ShowPanels(True, False, False, False)
        EnableMemory(True, False)
        BuildMessage(CInt(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2))))
    End Sub

    Private Sub opt4D_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles opt4D.CheckedChanged
        ShowPanels(True, False, False, False)
        ' 4D differs from 4C only in enabling the two-character data box, which fills its last
        ' byte.
        EnableMemory(True, True, 2)
        BuildMessage(CInt(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2))))
    End Sub

End Class
