' Lets the user edit a weekly schedule and move it between a device, a file and the screen. It
' also draws that schedule as one bar per time slot. Every button works on two byte arrays:
' DFCKXEEPROM holds 256-byte pages, and Block is the 1-based number of the page on screen.
' DFCKEEPROM holds a short table, of which only index 1 is sent to or read from the device. Device
' buttons open the port through ShowDriver if needed, then set Locked to this form's Handle and
' MaxRetry before talking to the device. They clear Locked again at the end. Any change to the
' arrays is followed by the same refresh chain, UpdateID, UpdateDesc, UpdateTimes, UpdateMode and
' UpdateGraph, so the grid is rebuilt before UpdateGraph reads it.
Imports DXPDriver.clsDriver

Partial Public Class ScheduleConfigForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws each day's four grid rows as bars between GridLine0 and GridLine24. Row i*4+j of
    ''' dgvDFCK belongs to day i, slot j. Columns 0 and 1 give the start hour and minute, columns 3
    ''' and 4 give the stop hour and minute, and column 5 holds the slot's flag.
    ''' </summary>
    Private Sub UpdateGraph()
        Dim i As Integer
        Dim j As Integer

        Dim tmpObj As Microsoft.VisualBasic.PowerPacks.RectangleShape
        Dim startX As Integer
        Dim linStartX As Integer
        Dim linEndX As Integer
        Dim pntStart As Integer
        Dim pntStop As Integer

        tmpObj = shpMonday1
        linStartX = GridLine0.X1
        linEndX = GridLine24.X1
        For i = 0 To 6
            For j = 0 To 3
                Select Case i
                Case 0          'Monday
                    Select Case j
                    Case 0
                        tmpObj = shpMonday1
                    Case 1
                        tmpObj = shpMonday2
                    Case 2
                        tmpObj = shpMonday3
                    Case 3
                        tmpObj = shpMonday4
                    End Select
                Case 1          'Tuesday
                    Select Case j
                    Case 0
                        tmpObj = shpTuesday1
                    Case 1
                        tmpObj = shpTuesday2
                    Case 2
                        tmpObj = shpTuesday3
                    Case 3
                        tmpObj = shpTuesday4
                    End Select
                Case 2          'Wednesday
                    Select Case j
                    Case 0
                        tmpObj = shpWednesday1
                    Case 1
                        tmpObj = shpWednesday2
                    Case 2
                        tmpObj = shpWednesday3
                    Case 3
                        tmpObj = shpWednesday4
                    End Select
                Case 3          'Thursday
                    Select Case j
                    Case 0
                        tmpObj = shpThursday1
                    Case 1
                        tmpObj = shpThursday2
                    Case 2
                        tmpObj = shpThursday3
                    Case 3
                        tmpObj = shpThursday4
                    End Select
                Case 4          'Friday
                    Select Case j
                    Case 0
                        tmpObj = shpFriday1
                    Case 1
                        tmpObj = shpFriday2
                    Case 2
                        tmpObj = shpFriday3
                    Case 3
                        tmpObj = shpFriday4
                    End Select
                Case 5          'Saturday
                    Select Case j
                    Case 0
                        tmpObj = shpSaturday1
                    Case 1
                        tmpObj = shpSaturday2
                    Case 2
                        tmpObj = shpSaturday3
                    Case 3
                        tmpObj = shpSaturday4
                    End Select
                Case 6          'Sunday
                    Select Case j
                    Case 0
                        tmpObj = shpSunday1
                    Case 1
                        tmpObj = shpSunday2
                    Case 2
                        tmpObj = shpSunday3
                    Case 3
                        tmpObj = shpSunday4
                    End Select
                End Select

                ' Row index within dgvDFCK. For example, Wednesday (i=2) slot 3 gives row 11.
                startX = i * 4 + j

                ' Minutes since midnight times the pixel span, divided by 1440 below. For example,
                ' 06:00 on a 480-pixel span gives 360*480 = 172800, and 172800/1440 puts the bar
                ' 120 pixels right of GridLine0. Multiplying before dividing keeps sub-minute
                ' pixel precision. Val turns an empty or non-numeric cell into 0.
                pntStart = (60 * Val(dgvDFCK(0, startX).Value) + Val(dgvDFCK(1, startX).Value)) * (linEndX - linStartX)
                pntStop = (60 * Val(dgvDFCK(3, startX).Value) + Val(dgvDFCK(4, startX).Value)) * (linEndX - linStartX)

                ' A stop time equal to or before the start time hides the bar, so the default
                ' 00:00 to 00:00 rows show nothing.
                If pntStop <= pntStart Then
                    tmpObj.Visible = False
                Else
                    tmpObj.Visible = True

                    tmpObj.Left = linStartX + CInt(pntStart / 1440)
                    tmpObj.Width = CInt((pntStop - pntStart) / 1440)
                    ' A very short interval can round to zero pixels; it is kept one pixel wide so
                    ' it stays visible.
                    If tmpObj.Width = 0 Then tmpObj.Width = 1
                    tmpObj.Visible = True

                    ' A set flag draws an opaque red bar on top. A clear flag draws a
                    ' half-transparent light red bar behind the others, so flagged slots are never
                    ' hidden by overlapping unflagged ones.
                    If CBool(dgvDFCK(5, i * 4 + j).Value) Then
                        tmpObj.FillColor = System.Drawing.Color.FromArgb(255, 255, 0, 0)
                        tmpObj.BringToFront()
                    Else
                        tmpObj.FillColor = System.Drawing.Color.FromArgb(&H80, &HFF, &H80, &H80)
                        tmpObj.SendToBack()
                    End If
                End If

            Next

            ' After the four slots, the day's full-width bar reflects its two option buttons:
            ' green for the Off option, red for the On option, hidden when neither is checked. It
            ' is brought to the front so it covers that day's slot bars.
            Select Case i
            Case 0
                tmpObj = shp24HMonday
                If optMondayOff.Checked Then
                    tmpObj.Visible = True
                    tmpObj.FillColor = System.Drawing.Color.Green
                ElseIf optMondayOn.Checked Then
                    tmpObj.Visible = True
                    tmpObj.FillColor = System.Drawing.Color.Red
                Else
                    tmpObj.Visible = False
                End If
            Case 1
                tmpObj = shp24HTuesday
                If optTuesdayOff.Checked Then
                    tmpObj.Visible = True
                    tmpObj.FillColor = System.Drawing.Color.Green
                ElseIf optTuesdayOn.Checked Then
                    tmpObj.Visible = True
                    tmpObj.FillColor = System.Drawing.Color.Red
                Else
                    tmpObj.Visible = False
                End If
            Case 2
                tmpObj = shp24HWednesday
                If optWednesdayOff.Checked Then
                    tmpObj.Visible = True
                    tmpObj.FillColor = System.Drawing.Color.Green
                ElseIf optWednesdayOn.Checked Then
                    tmpObj.Visible = True
                    tmpObj.FillColor = System.Drawing.Color.Red
                Else
                    tmpObj.Visible = False
                End If
            Case 3
                tmpObj = shp24HThursday
                If optThursdayOff.Checked Then
                    tmpObj.Visible = True
                    tmpObj.FillColor = System.Drawing.Color.Green
                ElseIf optThursdayOn.Checked Then
                    tmpObj.Visible = True
                    tmpObj.FillColor = System.Drawing.Color.Red
                Else
                    tmpObj.Visible = False
                End If
            Case 4
                tmpObj = shp24HFriday
                If optFridayOff.Checked Then
                    tmpObj.Visible = True
                    tmpObj.FillColor = System.Drawing.Color.Green
                ElseIf optFridayOn.Checked Then
                    tmpObj.Visible = True
                    tmpObj.FillColor = System.Drawing.Color.Red
                Else
                    tmpObj.Visible = False
                End If
            Case 5
                tmpObj = shp24HSaturday
                If optSaturdayOff.Checked Then
                    tmpObj.Visible = True
                    tmpObj.FillColor = System.Drawing.Color.Green
                ElseIf optSaturdayOn.Checked Then
                    tmpObj.Visible = True
                    tmpObj.FillColor = System.Drawing.Color.Red
                Else
                    tmpObj.Visible = False
                End If
            Case 6
                tmpObj = shp24HSunday
                If optSundayOff.Checked Then
                    tmpObj.Visible = True
                    tmpObj.FillColor = System.Drawing.Color.Green
                ElseIf optSundayOn.Checked Then
                    tmpObj.Visible = True
                    tmpObj.FillColor = System.Drawing.Color.Red
                Else
                    tmpObj.Visible = False
                End If
            End Select
            tmpObj.BringToFront()
        Next
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Hides rather than closes, matching the FormClosing handler below.
        Me.Hide()   'Do not allow user to close form.  Form instance variable must not be set to 
                    'nothing.
    End Sub

    Private Sub btnID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnID.Click
        Dim Block As Byte

        If Not PortOpen Then
            Call ShowDriver()
            If Not PortOpen Then Exit Sub
        End If

        ' The local Block is the device address typed in txtAdd, and it hides the form's Block
        ' page number. Text that is not a whole number from 0 to 255 makes the implicit Byte
        ' conversion throw, and this happens before the driver is locked.
        Block = txtAdd.Text

        ' Lets any reception already in progress finish before this form takes the driver.
        Call WaitPendingRx()
        Locked = Handle                         'Lock device driver to this instance.
        MaxRetry = SetRetry()

        If ReadID(Block, 110, 113, lblStatus) Then
            ' The high nibble of RxData(3) is shown in decimal and the low nibble in hex, so &H25
            ' shows as 2.5 and &H1A as 1.A.
            lblStatus.Text = "DFCK III - Ver.: " & Format(RxData(3) \ 16) & "." & Hex(RxData(3) Mod 16)
        End If

        Locked = 0  'All done, release device driver.
    End Sub

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        Dim Block As Byte
        Dim i As Integer

        If Not PortOpen Then
            Call ShowDriver()
            If Not PortOpen Then Exit Sub
        End If

        Block = txtAdd.Text

        ' Buttons stay disabled for the whole transfer so a second click cannot start another one.
        Call EnableButton(False)
        Call WaitPendingRx()
        Locked = Handle                         'Lock device driver to this instance.
        MaxRetry = SetRetry()

        ' Every failed read jumps to Cleanup, which re-enables the buttons and releases the
        ' driver. Bytes read before the failure stay in the arrays, but the display is not
        ' refreshed.
        If Not ReadID(Block, 110, 113, lblStatus) Then GoTo Cleanup

        If Not ReadDFINEEPROM(Block, 1, lblStatus) Then GoTo Cleanup
        DFCKEEPROM(1) = RxData(3)

        If chkAll.Checked Then
            For i = LBound(DFCKXEEPROM) To UBound(DFCKXEEPROM)
                ' Only offsets whose high nibble is even, or whose low byte is above &HE0, are
                ' read. For example, &H42 and &HF3 are read but &H35 is skipped, which is 144 of
                ' each 256 bytes.
                If ((i And &HF0) \ &H10) Mod 2 = 0 Or (i And &HFF) > &HE0 Then
                    If Not ReadDFINXEEPROM(Block, i, lblStatus) Then GoTo Cleanup
                    DFCKXEEPROM(i) = RxData(3)
                End If
            Next
        Else
            ' Reads only the displayed page. Me.Block is the page number, so with Me.Block = 2 the
            ' offsets run from 256 to 511. Block without Me is the device address.
            For i = 0 To 255
                If ((i And &HF0) \ &H10) Mod 2 = 0 Or (i And &HFF) > &HE0 Then
                    If Not ReadDFINXEEPROM(Block, 256 * (Me.Block - 1) + i, lblStatus) Then GoTo Cleanup
                    DFCKXEEPROM(256 * (Me.Block - 1) + i) = RxData(3)
                End If
            Next
        End If

        ' The refresh runs only after every read succeeded.
        lblStatus.Text = ""
        Call UpdateID()
        Call UpdateDesc()
        Call UpdateTimes()
        Call UpdateMode()
        Call UpdateGraph()

Cleanup:
        Call EnableButton(True)

        Locked = 0  'All done, release device driver.
    End Sub

    Private Sub btnProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgram.Click
        Dim Block As Byte
        Dim i As Integer

        If Not PortOpen Then
            Call ShowDriver()
            If Not PortOpen Then Exit Sub
        End If

        Block = txtAdd.Text

        Call EnableButton(False)
        Call WaitPendingRx()
        Locked = Handle                         'Lock device driver to this instance.
        MaxRetry = SetRetry()

        If Not ReadID(Block, 110, 113, lblStatus) Then GoTo Cleanup
        ' Writes the same single header byte and the same filtered offsets that btnRead reads, so
        ' a read after a program returns what was written.
        If Not ProgramDFINEEPROM(Block, 1, DFCKEEPROM(1), lblStatus) Then GoTo Cleanup
        If chkAll.Checked Then
            For i = LBound(DFCKXEEPROM) To UBound(DFCKXEEPROM)
                If ((i And &HF0) \ &H10) Mod 2 = 0 Or (i And &HFF) > &HE0 Then
                    If Not ProgramDFINXEEPROM(Block, i, DFCKXEEPROM(i), lblStatus) Then GoTo Cleanup
                End If
            Next
        Else
            For i = 0 To 255
                If ((i And &HF0) \ &H10) Mod 2 = 0 Or (i And &HFF) > &HE0 Then
                    If Not ProgramDFINXEEPROM(Block, 256 * (Me.Block - 1) + i, DFCKXEEPROM(256 * (Me.Block - 1) + i), lblStatus) Then GoTo Cleanup
                End If
            Next
        End If
        ' The success message is shown only when every write succeeded. Any failure skips it and
        ' leaves the message from the failing call in lblStatus.
        lblStatus.Text = LMsg(2)

Cleanup:
        Call EnableButton(True)

        Locked = 0  'All done, release device driver.
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Dim i As Integer

        ' Clears either every page or only the displayed one, then sets the day flag bytes &HE0 to
        ' &HE6 to &HFF. Those are the bytes whose bits dgvDFCK_CellClick toggles.
        If chkAll.Checked Then
            For i = LBound(DFCKXEEPROM) To UBound(DFCKXEEPROM)
                DFCKXEEPROM(i) = 0
            Next
            ' Steps through the start of each 256-byte page, so that page's flag bytes at offsets
            ' &HE0 to &HE6 are set.
            For i = LBound(DFCKXEEPROM) To UBound(DFCKXEEPROM) - 1 Step 256
                DFCKXEEPROM(i + &HE0 + &H0) = &HFF
                DFCKXEEPROM(i + &HE0 + &H1) = &HFF
                DFCKXEEPROM(i + &HE0 + &H2) = &HFF
                DFCKXEEPROM(i + &HE0 + &H3) = &HFF
                DFCKXEEPROM(i + &HE0 + &H4) = &HFF
                DFCKXEEPROM(i + &HE0 + &H5) = &HFF
                DFCKXEEPROM(i + &HE0 + &H6) = &HFF
            Next
        Else
            ' In the single-page case only the filtered offsets that btnRead and btnProgram
            ' transfer are zeroed, and the others keep their contents.
            For i = 0 To 255
                If ((i And &HF0) \ &H10) Mod 2 = 0 Or (i And &HFF) > &HE0 Then
                    DFCKXEEPROM(256 * (Block - 1) + i) = 0
                End If
            Next

            DFCKXEEPROM(256 * (Block - 1) + &HE0 + &H0) = &HFF
            DFCKXEEPROM(256 * (Block - 1) + &HE0 + &H1) = &HFF
            DFCKXEEPROM(256 * (Block - 1) + &HE0 + &H2) = &HFF
            DFCKXEEPROM(256 * (Block - 1) + &HE0 + &H3) = &HFF
            DFCKXEEPROM(256 * (Block - 1) + &HE0 + &H4) = &HFF
            DFCKXEEPROM(256 * (Block - 1) + &HE0 + &H5) = &HFF
            DFCKXEEPROM(256 * (Block - 1) + &HE0 + &H6) = &HFF
        End If

        Call UpdateID()
        Call UpdateDesc()
        Call UpdateTimes()
        Call UpdateMode()
        Call UpdateGraph()
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyMonday.Click, btnCopyTuesday.Click, btnCopyWednesday.Click, btnCopyThursday.Click, btnCopyFriday.Click, btnCopySaturday.Click, btnCopySunday.Click
        Dim i As Integer
        Dim day As Integer
        Dim PStart As Integer

        ' Each copy button's Tag holds its day number, from 0 to 6. PStart is the start of that
        ' day's 32-byte block in the displayed page.
        day = CType(sender, System.Windows.Forms.Button).Tag
        PStart = (Block - 1) * 256 + (day * 32)
        ' Days 0 to 5 are copied onto the following day: the 32 bytes, the day's flag byte at
        ' &HE0+day, and the day's bit in bytes &HEF and &HEE.
        If day < 6 Then
            For i = 0 To 31
                DFCKXEEPROM(PStart + 32 + i) = DFCKXEEPROM(PStart + i)
            Next
            DFCKXEEPROM(256 * (Block - 1) + &HE0 + day + 1) = DFCKXEEPROM(256 * (Block - 1) + &HE0 + day)

            ' Bit positions equal the day number, so copying day 2 tests value 4 and sets or
            ' clears value 8. When the source bit in &HEF is clear, the target bit is cleared in
            ' both &HEF and &HEE.
            If (DFCKXEEPROM(256 * (Block - 1) + &HEF) And CByte(2 ^ day)) Then
                DFCKXEEPROM(256 * (Block - 1) + &HEF) = DFCKXEEPROM(256 * (Block - 1) + &HEF) Or CByte(2 ^ (day + 1))
                If DFCKXEEPROM(256 * (Block - 1) + &HEE) And CByte(2 ^ day) Then
                    DFCKXEEPROM(256 * (Block - 1) + &HEE) = DFCKXEEPROM(256 * (Block - 1) + &HEE) Or CByte(2 ^ (day + 1))
                Else
                    DFCKXEEPROM(256 * (Block - 1) + &HEE) = DFCKXEEPROM(256 * (Block - 1) + &HEE) And Not CByte(2 ^ (day + 1))
                End If
            Else
                DFCKXEEPROM(256 * (Block - 1) + &HEF) = DFCKXEEPROM(256 * (Block - 1) + &HEF) And Not CByte(2 ^ (day + 1))
                DFCKXEEPROM(256 * (Block - 1) + &HEE) = DFCKXEEPROM(256 * (Block - 1) + &HEE) And Not CByte(2 ^ (day + 1))
            End If
        Else 'day = 6
            ' The last day (6) wraps to day 0: PStart - 192 is the page start. Only the times and
            ' the flag byte are copied, so bytes &HEE and &HEF are left unchanged.
            For i = 0 To 31
                DFCKXEEPROM(PStart - 32 * 6 + i) = DFCKXEEPROM(PStart + i)
            Next
            DFCKXEEPROM(256 * (Block - 1) + &HE0) = DFCKXEEPROM(256 * (Block - 1) + &HE0 + day)
        End If

        ' UpdateID and UpdateDesc are skipped because a copy changes only times and flags.
        Call UpdateTimes()
        Call UpdateMode()
        Call UpdateGraph()
    End Sub

    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        Dim curFile As String
        Dim curFileNum As Integer
        Dim Index As Integer

        ' The file number is taken before the dialog opens. If the dialog is cancelled, nothing is
        ' opened and the arrays keep their contents.
        curFileNum = FreeFile()
        dlgOpen.Filter = LMsg(66)
        dlgOpen.FilterIndex = 1
        dlgOpen.FileName = ""
        If DialogResult.OK = dlgOpen.ShowDialog() Then
            curFile = dlgOpen.FileName
            FileOpen(curFileNum, curFile, OpenMode.Binary, OpenAccess.Read)
            ' Reads DFCKXEEPROM and then DFCKEEPROM, the same order btnSave writes them, so the
            ' two must change together.
            For Index = LBound(DFCKXEEPROM) To UBound(DFCKXEEPROM)
                FileGet(curFileNum, DFCKXEEPROM(Index))
            Next
            For Index = LBound(DFCKEEPROM) To UBound(DFCKEEPROM)
                FileGet(curFileNum, DFCKEEPROM(Index))
            Next
            Dim tempArray(0) As Integer
            tempArray(0) = curFileNum
            ' Closes only the file number opened here.
            FileClose(tempArray)
            Call UpdateID()
            Call UpdateDesc()
            Call UpdateTimes()
            Call UpdateMode()
            Call UpdateGraph()
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim curFile As String
        Dim curFileNum As Integer

        curFileNum = FreeFile()
        dlgSave.Filter = LMsg(66)
        dlgSave.FilterIndex = 1
        dlgSave.DefaultExt = ".dck"
        If DialogResult.OK = dlgSave.ShowDialog() Then
            curFile = dlgSave.FileName
            ' Writes both arrays in the order btnLoad expects. The filter text comes from
            ' LMsg(66), the same filter the load dialog uses.
            FileOpen(curFileNum, curFile, OpenMode.Binary, OpenAccess.ReadWrite)
            FilePut(curFileNum, DFCKXEEPROM)
            FilePut(curFileNum, DFCKEEPROM)
            Dim tempArray(0) As Integer
            tempArray(0) = curFileNum
            FileClose(tempArray)
        End If
    End Sub

    Private Sub frmDFCK3Cfg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only a close by the user is cancelled and turned into a hide, so the form instance stays
        ' alive. Other close reasons, such as application exit, still close the form.
        If e.CloseReason = System.Windows.Forms.CloseReason.UserClosing Then
            e.Cancel = True 'Do not allow user to close form.  Form instance variable must not be set to 
                            'nothing.
            Me.Hide()
        End If
    End Sub

    Private Sub frmDFCK3Cfg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        ' Creates one row for each of 4 slots on 7 days, set to an empty 00:00 to 00:00 interval.
        ' Column 2 is a fixed separator.
        With dgvDFCK
            .RowCount = 7 * 4

            For i = 0 To .RowCount - 1
                .Item(0, i).Value = "00"         'All languages
                .Item(1, i).Value = "00"         'All languages
                .Item(2, i).Value = "-"          'All languages
                .Item(3, i).Value = "00"     'All languages
                .Item(4, i).Value = "00"     'All languages

                ' Rows 4 to 7, 12 to 15 and so on are shaded, so every other day appears as a grey
                ' band.
                If (i And &H7) > 3 Then
                    .Item(0, i).Style.BackColor = SystemColors.ButtonFace
                    .Item(1, i).Style.BackColor = SystemColors.ButtonFace
                    .Item(2, i).Style.BackColor = SystemColors.ButtonFace
                    .Item(3, i).Style.BackColor = SystemColors.ButtonFace
                    .Item(4, i).Style.BackColor = SystemColors.ButtonFace
                    .Item(5, i).Style.BackColor = SystemColors.ButtonFace
                End If
            Next
        End With

        ' The first page is shown at load, and the refresh chain fills the grid from the arrays.
        Block = 1

        Call UpdateID()
        Call UpdateDesc()
        Call UpdateTimes()
        Call UpdateMode()
        Call UpdateGraph()
    End Sub

    Private Sub dgvDFCK_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDFCK.CellClick
        ' EditRow and EditCol are kept for ShowEditTextBox, which the double-click handler calls.
        EditRow = e.RowIndex
        EditCol = e.ColumnIndex

        ' A click on column 5 toggles the flag directly. A header click has row -1 and is ignored.
        If EditCol = 5 AndAlso EditRow >= 0 Then
            If CBool(dgvDFCK(EditCol, EditRow).Value) Then
                dgvDFCK(EditCol, EditRow).Value = False

                ' Row r maps to flag byte &HE0 + r\4, bit r And 3. For example, row 9 clears value
                ' 2 in byte &HE2 of the displayed page.
                DFCKXEEPROM(256 * (Block - 1) + &HE0 + EditRow \ 4) = DFCKXEEPROM(256 * (Block - 1) + &HE0 + EditRow \ 4) And Not CByte(2 ^ (EditRow And &H3))
            Else
                dgvDFCK(EditCol, EditRow).Value = True

                DFCKXEEPROM(256 * (Block - 1) + &HE0 + EditRow \ 4) = DFCKXEEPROM(256 * (Block - 1) + &HE0 + EditRow \ 4) Or CByte(2 ^ (EditRow And &H3))
            End If
            ' Only the graph is redrawn, because the grid cell was already updated above.
            Call UpdateGraph()
        End If
    End Sub

    Private Sub dgvDFCK_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDFCK.CellDoubleClick
        EditRow = e.RowIndex
        EditCol = e.ColumnIndex

        ' The separator column and the flag column are never edited through the text box; the flag
        ' column toggles on a single click instead.
        If EditCol = 2 Then Exit Sub

        If EditCol = 5 Then Exit Sub

        Call ShowEditTextBox()
    End Sub

End Class
