' Configures and monitors a module at the base address in txtAdd and the units at the addresses
' after it, using driver routines and shared members this class does not declare, such as
' DFWRXEEPROM, DFWRRAM, RxData, Locked, MaxRetry and PortOpen. The button handlers fill the
' DFWRXEEPROM cache from the module, write it back, clear rows or send resets, and UpdateForm
' renders that cache. Each exchange follows one pattern: check the port, stop tmrPoll, call
' WaitPendingRx, set Locked to the form handle, set MaxRetry, confirm the module with ReadID, then
' restart the timer and release Locked at the Pend label. Once started, tmrPoll polls one offset
' per tick and paints the reply through UpdateStatus; after the last offset it reads RAM bytes 210
' to 219 for UpdateLast. The form hides instead of closing, so its caches persist between
' showings.
Imports DXPDriver.clsDriver

Public Class frmDFWRXCfg
    ''' <summary>
    ''' Type codes compared against EEPROM bytes 2 to 5 in UpdateForm, one byte per group of four
    ''' inputs. A code that matches none of the three constants takes the Case Else branch, which
    ''' hides that group's fail and battery shapes and paints its inputs lime.
    ''' </summary>
    Private Const PT200_TYPE As Byte = 5
    Private Const STM110_TYPE As Byte = 7
    Private Const STM250_TYPE As Byte = 6

    ''' <summary>
    ''' Offset from the base address in txtAdd of the unit polled on the next timer tick. It runs
    ''' from 0 to one less than the count in txtNum, and UpdateStatus uses it to choose which of the
    ''' four display groups to repaint.
    ''' </summary>
    Private DFWRXAddress As Integer
    ''' <summary>
    ''' Set by btnClose_Click and cleared by whichever of btnClose_Click or tmrPoll_Tick actually
    ''' hides the form. Clearing it means a leftover True cannot hide the form on its next showing.
    ''' </summary>
    Private Unloading As Boolean = False

    ''' <summary>
    ''' Called only by btnRead_Click and btnProgram_Click around their long exchanges. btnClose is
    ''' in the list so the form cannot be hidden mid-exchange; the four delete buttons are not in
    ''' it.
    ''' </summary>
    Private Sub EnableButton(ByVal b As Boolean)
        btnRead.Enabled = b
        btnProgram.Enabled = b
        btnID.Enabled = b
        btnClear.Enabled = b
        btnAcquire.Enabled = b
        btnReset.Enabled = b
        btnClose.Enabled = b
    End Sub

    ''' <summary>
    ''' Only reads the cache, so callers must fill or edit DFWRXEEPROM first. Byte 1 goes to txtNum,
    ''' bytes 16 to 31 go to four grid rows of four bytes, and bytes 2 to 5 set each input group's
    ''' layout.
    ''' </summary>
    Private Sub UpdateForm()
        'shows updated data from DFWRX module:
        Dim colspan As Integer
        Dim x As Double
        Dim idx As Integer
        Dim row As Integer

        txtNum.Text = Format$(DFWRXEEPROM(1), "")
        ' Bytes are placed right to left within a row: idx 16 goes to column 4, 17 to 3, 18 to 2
        ' and 19 to 1, so the hex columns read most significant first. The value is built when
        ' colspan reaches 1, with idx-3 as the low byte. For bytes 16 to 19 = 01 02 00 00, the row
        ' shows 00 00 02 01 and the value 1 + 2*256 = 513. The 16777216.0 literal makes the
        ' product a Double, so values up to 4278190080 do not overflow Integer.
        For idx = 16 To 31
            'shows 4 bytes value:
            row = (idx - 16) \ 4
            'shows spill bytes which 4-byte's reminder <> 0:
            colspan = 4 - ((idx - 16) Mod 4)
            'if end of row, then shows 4-byte value:
            If colspan = 1 Then
                'shows lsb of 4-byte value:
                x = DFWRXEEPROM(idx - 3)
                'shows 2nd lsb of 4-byte value:
                x += DFWRXEEPROM(idx - 2) * 256
                'shows 3rd lsb of 4-byte value:
                x += DFWRXEEPROM(idx - 1) * 65536
                'shows msb of 4-byte value:
                x += DFWRXEEPROM(idx) * 16777216.0
                'shows formatted 4-byte value in the last column of row:
                dgvMemory.Item(5, row).Value = Format$(x, "#")
            End If
            'shows spill byte:
            dgvMemory.Item(colspan, row).Value = RightStr("00" & Hex(DFWRXEEPROM(idx)), 2)
        Next idx

        ' Bytes 2, 3, 4 and 5 control groups 1 to 4 (IN1-IN4, IN5-IN8, IN9-IN12, IN13-IN16). A
        ' known type only toggles the fail and battery shapes and leaves the input colours to
        ' UpdateStatus. An unknown or zero type also resets that group's inputs to lime.
        Select Case DFWRXEEPROM(2)
            Case PT200_TYPE
                shpFail1.Visible = False
                shpBattery1.Visible = False
            Case STM110_TYPE
                shpFail1.Visible = True
                shpBattery1.Visible = True
            Case STM250_TYPE
                shpFail1.Visible = True
                shpBattery1.Visible = False
            Case Else
                shpIN1.FillGradientColor = Color.Lime
                shpIN2.FillGradientColor = Color.Lime
                shpIN3.FillGradientColor = Color.Lime
                shpIN4.FillGradientColor = Color.Lime
                shpFail1.Visible = False
                shpBattery1.Visible = False
        End Select

        ' Same mapping as byte 2, applied to group 2 with shpFail2 and shpBattery2.
        Select Case DFWRXEEPROM(3)
            Case PT200_TYPE
                shpFail2.Visible = False
                shpBattery2.Visible = False
            Case STM110_TYPE
                shpFail2.Visible = True
                shpBattery2.Visible = True
            Case STM250_TYPE
                shpFail2.Visible = True
                shpBattery2.Visible = False
            Case Else
                shpIN5.FillGradientColor = Color.Lime
                shpIN6.FillGradientColor = Color.Lime
                shpIN7.FillGradientColor = Color.Lime
                shpIN8.FillGradientColor = Color.Lime
                shpFail2.Visible = False
                shpBattery2.Visible = False
        End Select

        ' Same mapping, applied to group 3 with shpFail3 and shpBattery3.
        Select Case DFWRXEEPROM(4)
            Case PT200_TYPE
                shpFail3.Visible = False
                shpBattery3.Visible = False
            Case STM110_TYPE
                shpFail3.Visible = True
                shpBattery3.Visible = True
            Case STM250_TYPE
                shpFail3.Visible = True
                shpBattery3.Visible = False
            Case Else
                shpIN9.FillGradientColor = Color.Lime
                shpIN10.FillGradientColor = Color.Lime
                shpIN11.FillGradientColor = Color.Lime
                shpIN12.FillGradientColor = Color.Lime
                shpFail3.Visible = False
                shpBattery3.Visible = False
        End Select

        ' Same mapping, applied to group 4 with shpFail4 and shpBattery4.
        Select Case DFWRXEEPROM(5)
            Case PT200_TYPE
                shpFail4.Visible = False
                shpBattery4.Visible = False
            Case STM110_TYPE
                shpFail4.Visible = True
                shpBattery4.Visible = True
            Case STM250_TYPE
                shpFail4.Visible = True
                shpBattery4.Visible = False
            Case Else
                shpIN13.FillGradientColor = Color.Lime
                shpIN14.FillGradientColor = Color.Lime
                shpIN15.FillGradientColor = Color.Lime
                shpIN16.FillGradientColor = Color.Lime
                shpFail4.Visible = False
                shpBattery4.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Paints the last PollDFIN reply held in RxData. Byte 3 carries the four input bits; byte 2
    ''' carries battery (bit 0), fail (bit 1) and the &amp;H40 flag. DFWRXAddress must still hold
    ''' the polled offset, which is why tmrPoll_Tick calls this before incrementing it. Example: at
    ''' offset 1 with rx = &amp;H05, IN5 and IN7 turn red and IN6 and IN8 lime. Offsets above 3
    ''' match no case, and only lblAcq is updated.
    ''' </summary>
    Private Sub UpdateStatus()
        Dim rx As Byte
        Dim ry As Byte

        ry = RxData(2)
        rx = RxData(3)
        Select Case DFWRXAddress
            Case 0
                If (rx And 1) Then
                    shpIN1.FillGradientColor = Color.Red
                Else
                    shpIN1.FillGradientColor = Color.Lime
                End If
                If (rx And 2) Then
                    shpIN2.FillGradientColor = Color.Red
                Else
                    shpIN2.FillGradientColor = Color.Lime
                End If
                If (rx And 4) Then
                    shpIN3.FillGradientColor = Color.Red
                Else
                    shpIN3.FillGradientColor = Color.Lime
                End If
                If (rx And 8) Then
                    shpIN4.FillGradientColor = Color.Red
                Else
                    shpIN4.FillGradientColor = Color.Lime
                End If
                If (ry And 1) Then
                    shpBattery1.FillGradientColor = Color.Red
                Else
                    shpBattery1.FillGradientColor = Color.Lime
                End If
                If (ry And 2) Then
                    shpFail1.FillGradientColor = Color.Red
                Else
                    shpFail1.FillGradientColor = Color.Lime
                End If
            Case 1
                If (rx And 1) Then
                    shpIN5.FillGradientColor = Color.Red
                Else
                    shpIN5.FillGradientColor = Color.Lime
                End If
                If (rx And 2) Then
                    shpIN6.FillGradientColor = Color.Red
                Else
                    shpIN6.FillGradientColor = Color.Lime
                End If
                If (rx And 4) Then
                    shpIN7.FillGradientColor = Color.Red
                Else
                    shpIN7.FillGradientColor = Color.Lime
                End If
                If (rx And 8) Then
                    shpIN8.FillGradientColor = Color.Red
                Else
                    shpIN8.FillGradientColor = Color.Lime
                End If
                If (ry And 1) Then
                    shpBattery2.FillGradientColor = Color.Red
                Else
                    shpBattery2.FillGradientColor = Color.Lime
                End If
                If (ry And 2) Then
                    shpFail2.FillGradientColor = Color.Red
                Else
                    shpFail2.FillGradientColor = Color.Lime
                End If
            Case 2
                If (rx And 1) Then
                    shpIN9.FillGradientColor = Color.Red
                Else
                    shpIN9.FillGradientColor = Color.Lime
                End If
                If (rx And 2) Then
                    shpIN10.FillGradientColor = Color.Red
                Else
                    shpIN10.FillGradientColor = Color.Lime
                End If
                If (rx And 4) Then
                    shpIN11.FillGradientColor = Color.Red
                Else
                    shpIN11.FillGradientColor = Color.Lime
                End If
                If (rx And 8) Then
                    shpIN12.FillGradientColor = Color.Red
                Else
                    shpIN12.FillGradientColor = Color.Lime
                End If
                If (ry And 1) Then
                    shpBattery3.FillGradientColor = Color.Red
                Else
                    shpBattery3.FillGradientColor = Color.Lime
                End If
                If (ry And 2) Then
                    shpFail3.FillGradientColor = Color.Red
                Else
                    shpFail3.FillGradientColor = Color.Lime
                End If
            Case 3
                If (rx And 1) Then
                    shpIN13.FillGradientColor = Color.Red
                Else
                    shpIN13.FillGradientColor = Color.Lime
                End If
                If (rx And 2) Then
                    shpIN14.FillGradientColor = Color.Red
                Else
                    shpIN14.FillGradientColor = Color.Lime
                End If
                If (rx And 4) Then
                    shpIN15.FillGradientColor = Color.Red
                Else
                    shpIN15.FillGradientColor = Color.Lime
                End If
                If (rx And 8) Then
                    shpIN16.FillGradientColor = Color.Red
                Else
                    shpIN16.FillGradientColor = Color.Lime
                End If
                If (ry And 1) Then
                    shpBattery4.FillGradientColor = Color.Red
                Else
                    shpBattery4.FillGradientColor = Color.Lime
                End If
                If (ry And 2) Then
                    shpFail4.FillGradientColor = Color.Red
                Else
                    shpFail4.FillGradientColor = Color.Lime
                End If
        End Select
        ' tmrPoll_Tick treats a non-empty lblAcq.Text as the signal to re-read the whole EEPROM on
        ' alternate ticks. The empty string set in the Else branch is what returns polling to its
        ' normal mode.
        If (ry And &H40) Then
            lblAcq.Text = LMsg(59)
            lblAcq.BackColor = Color.Red
        Else
            lblAcq.Text = ""
            lblAcq.BackColor = SystemColors.Control
        End If
    End Sub

    ''' <summary>
    ''' Renders DFWRRAM bytes 210 to 219, filled by tmrPoll_Tick, as two records of four serial
    ''' bytes plus a counter byte. Row 0 comes from bytes 210 to 214 and row 1 from bytes 215 to
    ''' 219.
    ''' </summary>
    Private Sub UpdateLast()
        Dim x As Double
        Dim col As Integer

        'updates last acquired serial numbers:
        'shows first 4 serials' bytes (in hex format):
        For col = 0 To 3
            ' Unlike UpdateForm, bytes go left to right with the lowest address most significant.
            ' So bytes 210 to 213 = 00 00 01 02 show hex 00 00 01 02 and the value 1*256 + 2 =
            ' 258.
            dgvLast.Item(col + 1, 0).Value = RightStr("00" & Hex(DFWRRAM(210 + col)), 2)
        Next col
        'shows first 4 serials in formatted 4-byte value (in the last column):
        x = DFWRRAM(213)
        x += DFWRRAM(212) * 256
        x += DFWRRAM(211) * 65536
        x += DFWRRAM(210) * 16777216.0
        dgvLast.Item(5, 0).Value = Format$(x, "#")
        'shows reading counters of first 4 serials:
        dgvLast.Item(0, 0).Value = Format$(DFWRRAM(214), "")
        'shows last 4 serials' bytes (in hex format):
        For col = 0 To 3
            dgvLast.Item(col + 1, 1).Value = RightStr("00" & Hex(DFWRRAM(215 + col)), 2)
        Next col
        'shows last 4 serials in formatted 4-byte value (in the last column):
        x = DFWRRAM(218)
        x += DFWRRAM(217) * 256
        x += DFWRRAM(216) * 65536
        x += DFWRRAM(215) * 16777216.0
        dgvLast.Item(5, 1).Value = Format$(x, "#")
        'shows reading counters of last 4 serials
        dgvLast.Item(0, 1).Value = Format$(DFWRRAM(219), "")
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        ' Hiding is done by the next timer tick when the timer runs, otherwise here. The timer is
        ' disabled in the designer and is only enabled by the button handlers.
        Unloading = True
        If Not tmrPoll.Enabled Then
            ' Without this reset, the flag would stay set and hide the form on the first tick
            ' after a later button restarts the timer.
            Unloading = False
            Hide()
        End If
    End Sub

    ''' <summary>
    ''' Shows the version from RxData(3): the high nibble as a decimal major number and the low
    ''' nibble in hex, so &amp;H1A shows "1.A".
    ''' </summary>
    Private Sub btnID_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnID.Click
        Dim ModAdd As Byte
        Dim NoLock As IntPtr

        If PortOpen = False Then ShowDriver()
        If PortOpen = False Then Exit Sub
        ' Same setup as every exchange in this form: wait for any outstanding reception, make this
        ' form the Locked owner, and load MaxRetry before talking to the module.
        WaitPendingRx()
        Locked = Me.Handle
        MaxRetry = SetRetry()

        tmrPoll.Enabled = False
        ' Val returns a Double, which is converted to Byte here. txtBoxes_LostFocus keeps txtAdd
        ' between 1 and 255 so the conversion fits.
        ModAdd = Val(txtAdd.Text)
        If ReadID(ModAdd, 110, 161, lblStatus) Then
            lblStatus.Text = "DFWRX - Ver.: " & Format$(RxData(3) \ 16, "") & "." & Hex(RxData(3) Mod 16)
        End If
        ' Re-enables polling even if the timer was off, so any exchange button starts the periodic
        ' poll.
        tmrPoll.Enabled = True

        ' NoLock is never assigned, so Locked gets IntPtr.Zero after holding Me.Handle during
        ' the exchange.
        Locked = NoLock
    End Sub

    ''' <summary>
    ''' Reads EEPROM bytes 0 to 31 one at a time into DFWRXEEPROM and redraws only after all of them
    ''' succeed. A failure jumps to Pend, leaving the bytes read so far in the cache but not
    ''' displayed. tmrPoll_Tick also calls this with Nothing arguments, which are not used.
    ''' </summary>
    Private Sub btnRead_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRead.Click
        Dim index As Integer
        Dim NoLock As IntPtr
        Dim ModAdd As Byte

        If PortOpen = False Then ShowDriver()
        If PortOpen = False Then Exit Sub
        EnableButton(False)
        tmrPoll.Enabled = False
        WaitPendingRx()
        Locked = Me.Handle
        MaxRetry = SetRetry()

        ModAdd = Val(txtAdd.Text)
        If ReadID(ModAdd, 110, 161, lblStatus) = False Then GoTo Pend

        ' Each reply's data byte arrives in RxData(3).
        For index = 0 To 31
            If ReadDFINEEPROM(ModAdd, index, lblStatus) = False Then GoTo Pend
            DFWRXEEPROM(index) = RxData(3)
        Next index
        lblStatus.Text = ""
        UpdateForm()

' Every path after the port check ends here, so the timer, the buttons and Locked are restored
' even after a failed exchange.
Pend:
        tmrPoll.Enabled = True
        EnableButton(True)
        Locked = NoLock

    End Sub

    ''' <summary>
    ''' Writes cached bytes 31 down to 1 back to the module and then resets it; byte 0 is read by
    ''' btnRead_Click but not written here. The first failed write skips the remaining bytes and the
    ''' reset, and lblStatus only receives LMsg(2) when every step succeeds.
    ''' </summary>
    Private Sub btnProgram_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnProgram.Click
        Dim idx As Integer
        Dim NoLock As IntPtr
        Dim ModAdd As Byte

        If PortOpen = False Then ShowDriver()
        If PortOpen = False Then Exit Sub

        EnableButton(False)
        tmrPoll.Enabled = False
        WaitPendingRx()
        Locked = Me.Handle
        MaxRetry = SetRetry()

        ModAdd = Val(txtAdd.Text)
        If ReadID(ModAdd, 110, 161, lblStatus) = False Then GoTo Pend

        'EEPROM configuration:
        For idx = 31 To 1 Step -1
            'programs configuration value at specific address:
            If ProgramDFINEEPROM(ModAdd, idx, DFWRXEEPROM(idx), lblStatus) = False Then GoTo Pend
        Next idx
        'performs reset:
        If ResetDFIN(ModAdd, lblStatus) = False Then GoTo Pend
        lblStatus.Text = LMsg(2)

Pend:
        tmrPoll.Enabled = True
        EnableButton(True)
        Locked = NoLock
    End Sub

    ''' <summary>
    ''' The pressed button's Tag (1 to 4) selects a four-byte row through num = 4 * (Tag - 1). Tag
    ''' "3" gives num 8 and clears bytes 24 to 27, row 2 of dgvMemory. The cache and grid are zeroed
    ''' before the module is contacted, so the grid shows zeros whether or not the writes succeed.
    ''' The buttons stay enabled during this exchange.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete4.Click, btnDelete3.Click, btnDelete2.Click, btnDelete1.Click
        Dim NoLock As IntPtr
        Dim index, num As Integer
        Dim ModAdd As Byte

        If MsgBox(LMsg(61), MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.SystemModal, "BDTools") = MsgBoxResult.Yes Then
            If PortOpen = False Then ShowDriver()
            If PortOpen = False Then Exit Sub
            tmrPoll.Enabled = False

            num = 4 * (CInt(CType(sender, Button).Tag.ToString()) - 1)
            For index = 16 To 19
                DFWRXEEPROM(num + index) = 0
            Next index

            UpdateForm()

            WaitPendingRx()
            Locked = Me.Handle
            MaxRetry = SetRetry()
            ModAdd = Val(txtAdd.Text)
            If ReadID(ModAdd, 110, 161, lblStatus) = False Then GoTo Pend

            'EEPROM configuration:
            For index = 16 To 19
                'programs configuration value at specific address:
                If ProgramDFINEEPROM(ModAdd, CByte(num + index), DFWRXEEPROM(num + index), lblStatus) = False Then GoTo Pend
            Next index
            'performs reset:
            If ResetDFIN(ModAdd, lblStatus) = False Then GoTo Pend
            lblStatus.Text = LMsg(2)

Pend:
            tmrPoll.Enabled = True
            Locked = NoLock
        End If
    End Sub

    ''' <summary>
    ''' Zeroing bytes 1 to 31 sets the count in txtNum to 0 and sends all four type bytes to the
    ''' Case Else branch of UpdateForm. All 31 bytes are then written from 31 down to 1, followed by
    ''' a reset.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClear.Click
        Dim NoLock As IntPtr
        Dim idx As Integer
        Dim ModAdd As Byte

        If MsgBox(LMsg(54), MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.SystemModal, "BDTools") = MsgBoxResult.Yes Then
            If PortOpen = False Then ShowDriver()
            If PortOpen = False Then Exit Sub
            tmrPoll.Enabled = False

            For idx = 1 To 31
                DFWRXEEPROM(idx) = 0
            Next idx
            UpdateForm()

            WaitPendingRx()
            Locked = Me.Handle
            MaxRetry = SetRetry()
            ModAdd = Val(txtAdd.Text)
            If ReadID(ModAdd, 110, 161, lblStatus) = False Then GoTo Pend

            'EEPROM configuration:
            For idx = 31 To 1 Step -1
                'programs configuration value at specific address:
                If ProgramDFINEEPROM(ModAdd, idx, DFWRXEEPROM(idx), lblStatus) = False Then GoTo Pend
            Next idx

            ' The shapes are set to lime between the writes and the reset, so they are lime even
            ' if the reset fails.
            shpIN1.FillGradientColor = Color.Lime
            shpIN2.FillGradientColor = Color.Lime
            shpIN3.FillGradientColor = Color.Lime
            shpIN4.FillGradientColor = Color.Lime
            shpIN5.FillGradientColor = Color.Lime
            shpIN6.FillGradientColor = Color.Lime
            shpIN7.FillGradientColor = Color.Lime
            shpIN8.FillGradientColor = Color.Lime
            shpIN9.FillGradientColor = Color.Lime
            shpIN10.FillGradientColor = Color.Lime
            shpIN11.FillGradientColor = Color.Lime
            shpIN12.FillGradientColor = Color.Lime
            shpIN13.FillGradientColor = Color.Lime
            shpIN14.FillGradientColor = Color.Lime
            shpIN15.FillGradientColor = Color.Lime
            shpIN16.FillGradientColor = Color.Lime
            shpFail1.FillGradientColor = Color.Lime
            shpFail2.FillGradientColor = Color.Lime
            shpFail3.FillGradientColor = Color.Lime
            shpFail4.FillGradientColor = Color.Lime
            shpBattery1.FillGradientColor = Color.Lime
            shpBattery2.FillGradientColor = Color.Lime
            shpBattery3.FillGradientColor = Color.Lime
            shpBattery4.FillGradientColor = Color.Lime

            'performs reset:
            If ResetDFIN(ModAdd, lblStatus) = False Then GoTo Pend
            lblStatus.Text = LMsg(2)

Pend:
            tmrPoll.Enabled = True
            Locked = NoLock
        End If
    End Sub

    ''' <summary>
    ''' Writes the fixed value &amp;HA5 to EEPROM address &amp;HF with no reset afterwards.
    ''' lblStatus is cleared only when the write succeeds.
    ''' </summary>
    Private Sub btnAcquire_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAcquire.Click
        Dim NoLock As IntPtr
        Dim ModAdd As Byte

        If PortOpen = False Then ShowDriver()
        If PortOpen = False Then Exit Sub
        WaitPendingRx()
        Locked = Me.Handle
        MaxRetry = SetRetry()
        tmrPoll.Enabled = False

        ModAdd = Val(txtAdd.Text)
        If ReadID(ModAdd, 110, 161, lblStatus) = False Then GoTo Pend
        If ProgramDFINEEPROM(ModAdd, &HF, &HA5, lblStatus) = False Then GoTo Pend
        lblStatus.Text = ""

Pend:
        tmrPoll.Enabled = True
        Locked = NoLock
    End Sub

    ''' <summary>
    ''' Confirms the module with ReadID and sends only the reset; neither the cache nor the display
    ''' is changed.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReset.Click
        Dim NoLock As IntPtr
        Dim ModAdd As Byte

        If PortOpen = False Then ShowDriver()
        If PortOpen = False Then Exit Sub
        WaitPendingRx()
        Locked = Me.Handle
        MaxRetry = SetRetry()
        tmrPoll.Enabled = False

        ModAdd = Val(txtAdd.Text)
        If ReadID(ModAdd, 110, 161, lblStatus) = False Then GoTo Pend
        If ResetDFIN(ModAdd, lblStatus) = False Then GoTo Pend

Pend:
        tmrPoll.Enabled = True
        Locked = NoLock
    End Sub

    Private Sub txtBoxes_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles txtNum.Enter, txtAdd.Enter
        CType(sender, TextBox).SelectAll()
    End Sub

    ''' <summary>
    ''' Digits accepted by InputDigit, '.', ',' and '-' pass through; any other key, Enter included,
    ''' is swallowed by setting Handled. Enter moves focus from txtAdd to txtNum and from txtNum to
    ''' btnProgram. Range checks are left to txtBoxes_LostFocus.
    ''' </summary>
    Private Sub txtBoxes_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNum.KeyPress, txtAdd.KeyPress
        Dim Box As TextBox
        Dim txt As String

        Box = sender
        If InputDigit(Asc(e.KeyChar)) Then Exit Sub
        If e.KeyChar = "." Then Exit Sub
        If e.KeyChar = "," Then Exit Sub
        If e.KeyChar = "-" Then Exit Sub
        If Asc(e.KeyChar) = 13 Then
            txt = Box.Name
            Select Case txt
                Case "txtAdd"
                    txtNum.Focus()
                Case "txtNum"
                    btnProgram.Focus()
            End Select
        End If
        e.Handled = True
    End Sub

    Private Sub txtBoxes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtNum.MouseDown, txtAdd.MouseDown
        CType(sender, TextBox).SelectAll()
    End Sub

    ''' <summary>
    ''' Clamps the box to 1 to 255 through Val, so "-5", an empty box or text with no leading number
    ''' becomes "1", and "300" becomes "255". It then labels the four dgvMemory rows with BaseAdd to
    ''' BaseAdd + 3.
    ''' </summary>
    Private Sub txtBoxes_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtNum.LostFocus, txtAdd.LostFocus
        Dim Box As TextBox
        Dim BaseAdd As Byte

        Box = CType(sender, TextBox)

        If Val(Box.Text) < 1 Then Box.Text = "1"
        If Val(Box.Text) > 255 Then Box.Text = "255"
        ' Fractional text such as "1.5" passes both checks and is rounded to a whole number by
        ' this conversion.
        BaseAdd = Box.Text

        ' BaseAdd + 1 is computed as Integer, so BaseAdd = 255 shows 256 to 258 without overflow.
        ' This runs for txtNum too, so leaving either box rewrites this column.
        dgvMemory.Item(0, 0).Value = Format$(BaseAdd, "")
        dgvMemory.Item(0, 1).Value = Format$(BaseAdd + 1, "")
        dgvMemory.Item(0, 2).Value = Format$(BaseAdd + 2, "")
        dgvMemory.Item(0, 3).Value = Format$(BaseAdd + 3, "")
    End Sub

    Private Sub frmDFWRXCfg_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A close by the user is always cancelled so this instance and the data it has read survive
        ' to the next Show.
        If e.CloseReason = CloseReason.UserClosing Then
            ' Other close reasons, such as the application exiting, are not cancelled and close
            ' the form normally.
            e.Cancel = True
            Hide()
        End If
    End Sub

    ''' <summary>
    ''' Sizes the form and both grids and fills them with placeholder values. Outside Testing, the
    ''' client area ends at the top of dgvLastHeader, which hides everything from that grid down
    ''' along with the count field.
    ''' </summary>
    Private Sub frmDFWRXCfg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim row, col As Integer
        Dim padd As Padding
        Dim SizeForm As Size

        'top, right, bottom and left margins:
        padd = New Padding(0, 3, 0, 3)

        If Testing Then
            lblNum.Visible = True
            txtNum.Visible = True
            SizeForm.Width = ClientSize.Width
            SizeForm.Height = ClientSize.Height
        Else
            lblNum.Visible = False
            txtNum.Visible = False
            SizeForm.Width = ClientSize.Width
            SizeForm.Height = dgvLastHeader.Top
        End If
        ClientSize = SizeForm

        'sets properties of grid view of DFWRX configuration parameters:
        With dgvMemoryHeader
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' Each header grid is sized to show only its column-header row.
            .Height = .ColumnHeadersHeight
            .Width = .Columns(0).Width + .Columns(1).Width + .Columns(2).Width
        End With

        'set header and cells of grid view
        With dgvMemory
            'sets 4 rows in grid view:
            .RowCount = 4
            'sets header of first column:
            For row = 0 To .RowCount - 1
                'sets progressive number in first column:
                .Item(0, row).Value = Format$(row + 1, "")
                'sets byte value in data columns:
                For col = 1 To .ColumnCount - 2
                    ' After this loop completes, col equals ColumnCount - 1. The following
                    ' assignment therefore fills the last column, which holds the four-byte value.
                    .Item(col, row).Value = "00"
                Next col
                'sets zero value in last column:
                .Item(col, row).Value = "0"
            Next row
            ' The height fits exactly RowCount rows plus one pixel, so no scroll bar appears. The
            ' width assumes columns 1 to 4 are equal and column 5 is the value column that
            ' UpdateForm writes.
            .Height = .RowCount * .Rows(0).Height + 1
            .Width = .Columns(0).Width + (4 * .Columns(1).Width) + .Columns(5).Width + 1
        End With

        'sets properties of grid view of Last acquired serial numbers:
        With dgvLastHeader
            .RowHeadersDefaultCellStyle.Padding = padd
            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Height = .ColumnHeadersHeight
            .Width = .Columns(0).Width + .Columns(1).Width + .Columns(2).Width
        End With

        'sets 2 rows in grid view:
        With dgvLast
            .RowCount = 2
            .RowHeadersDefaultCellStyle.Padding = padd
            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            For row = 0 To .RowCount - 1
                ' Column 0 holds the counter that UpdateLast writes from bytes 214 and 219.
                .Rows(row).HeaderCell.Value = Format$(row + 1, "")
                .Item(0, row).Value = "0"
                For col = 1 To .ColumnCount - 2
                    .Item(col, row).Value = "00"
                Next col
                'sets zero value in last column:
                .Item(col, row).Value = "0"
            Next row
            .Height = .RowCount * .Rows(0).Height + 1
            .Width = .Columns(0).Width + (4 * .Columns(1).Width) + .Columns(.ColumnCount - 1).Width + 1
        End With

        ' Polling starts with the first group.
        DFWRXAddress = 0
    End Sub

    ''' <summary>
    ''' Handles one unit per tick and keeps the timer stopped while the module is being talked to,
    ''' restarting it at Pend.
    ''' </summary>
    Private Sub tmrPoll_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrPoll.Tick
        Dim x As Integer
        Dim CMDB As Byte
        Dim ACKB As Byte
        Dim ModAdd As Byte
        Dim NoLock As IntPtr

        ' A close requested while polling is honoured here, before any exchange begins.
        If Unloading Then
            tmrPoll.Enabled = False
            Unloading = False
            Hide()
            Exit Sub
        End If

        ' With the port closed, the timer stays enabled and tries again on the next tick.
        If PortOpen = False Then Exit Sub
        tmrPoll.Enabled = False
        WaitPendingRx()
        Locked = Me.Handle
        MaxRetry = SetRetry()

        ' Mode switch. Normally each tick polls every 100 ms. When lblAcq shows the flag and the
        ' interval is 100, this tick instead sets 3000 ms and re-reads the whole EEPROM, and the
        ' next tick polls again. While the flag stays set, ticks alternate between a full read and
        ' a poll.
        If lblAcq.Text = "" Or tmrPoll.Interval = 3000 Then
            tmrPoll.Interval = 100
            'gets current module address:
            ModAdd = Val(txtAdd.Text)
            'address of master module is never polled:
            If ModAdd <> 0 Then
                'saves total number of transmitters in memory:
                If ReadDFINEEPROM(ModAdd, 1, Nothing) Then
                    ' Byte 1 holds the unit count. Refreshing txtNum from it on each tick sets
                    ' where DFWRXAddress wraps.
                    txtNum.Text = Format$(RxData(3), "")
                End If

                'if module answers to poll, shows its status of inputs,
                'otherwise shows its status of inputs as unknown:
                If ModAdd + DFWRXAddress <= 255 AndAlso PollDFIN(CByte(ModAdd + DFWRXAddress)) Then
                    'gets answer:
                    CMDB = RxData(0)
                    ' Example: base 10 and offset 2 poll address 12. The reply is accepted only if
                    ' RxData(0) is 176 and RxData(1) echoes 12, and UpdateStatus then paints IN9
                    ' to IN12. The check that base plus offset is at most 255 keeps CByte from
                    ' overflowing.
                    ACKB = RxData(1)
                    'if adress is correct, shows status:
                    If CMDB = 176 And ACKB = ModAdd + DFWRXAddress Then
                        UpdateStatus()
                    End If
                End If

                'gets next DFWRX address to be polled:
                DFWRXAddress += 1
                ' With a count of 3, offsets 0, 1 and 2 are polled and the RAM record is read
                ' after offset 2. A count of 0 or 1 reads it on every tick, and offsets of 4 or
                ' more only affect lblAcq.
                If DFWRXAddress >= CInt(txtNum.Text) Then
                    DFWRXAddress = 0

                    'reads the last acquired serials at bytes from 210 to 219:
                    ModAdd = Val(txtAdd.Text)
                    For x = 210 To 219
                        ' A failed RAM read skips UpdateLast. The offset is already reset, so the
                        ' next cycle starts over from 0.
                        If ReadDFINRAM(ModAdd, x, Nothing) = False Then GoTo Pend
                        DFWRRAM(x) = RxData(3)
                    Next x

                    UpdateLast()
                End If
            End If
        Else
            tmrPoll.Interval = 3000
            ' btnRead_Click restarts the timer and clears Locked itself, and Pend then does the
            ' same again.
            btnRead_Click(Nothing, Nothing)
        End If

Pend:
        ' Reached after every polling exchange, including a failed RAM read, so the timer runs
        ' again and Locked is released.
        tmrPoll.Enabled = True
        Locked = NoLock

    End Sub

End Class
