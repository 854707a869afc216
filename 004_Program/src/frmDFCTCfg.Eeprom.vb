' Moves a device configuration between the form's controls, the byte array DFCTEEPROM and the
' device on the driver port, with TargetId choosing the device variant. UpdateEeprom packs
' checkboxes, grid cells and text boxes into fixed array positions and stops on the first bad
' entry. btnProgram_Click runs it and then writes the array to the device. btnRead_Click and
' btnLoad_Click fill the array from the device or a binary file and call UpdateForm to show it.
' Each port action calls clsDriver.ShowDriver while the port is closed, waits for pending receive,
' sets clsDriver.Locked to this form's handle and clears it afterwards.
Option Strict Off
Option Explicit On
Imports DXPDriver

Partial Public Class frmDFCTCfg
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Stores the variant id and, for 42 and 197, renames the title and shows the regulation and
    ''' temperature checkboxes; every other id hides them. Replace only acts while the title still
    ''' contains "DFCT", so a repeated call does not rename it twice.
    ''' </summary>
    Public WriteOnly Property SetTargetId() As Byte
        Set(ByVal Value As Byte)
            TargetId = Value
            If TargetId = 42 Then
                Text = Text.Replace("DFCT", "DF8RIT")
                chkRegulation.Visible = True
                chkTemperature.Visible = True
            ElseIf TargetId = 197 Then
                Text = Text.Replace("DFCT", "DF8IT")
                chkRegulation.Visible = True
                chkTemperature.Visible = True
            Else
                chkRegulation.Visible = False
                chkTemperature.Visible = False
            End If
        End Set
    End Property

    ''' <summary>
    ''' Indexes straight into DFCTEEPROM, so an index outside the array's bounds throws rather than
    ''' being clamped.
    ''' </summary>
    Default Public Property EEPROM(ByVal i As Integer) As Byte
        Get
            Return DFCTEEPROM(i)
        End Get
        Set(ByVal Value As Byte)
            DFCTEEPROM(i) = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns True once every field is packed, or False after showing LMsg(67); the array is
    ''' changed in place as it goes, so on failure the bytes before the bad field already hold new
    ''' values.
    ''' </summary>
    Private Function UpdateEeprom() As Boolean

        Dim i As Integer, j As Integer, b As Boolean, k As Integer, v As Boolean
        Dim lValue As Long
        Dim sTemp As String = ""

        ' A failed conversion stops the update and reports an error to the user, like the
        ' input-mapping checks below.
        On Error GoTo SetError

        ' With Option Strict Off the text is converted implicitly; text that cannot become a byte
        ' raises an error and lands on SetError.
        DFCTEEPROM(0) = txtAdd.Text

        ' Byte 1 is rebuilt from zero as a bit field: 1 modulation, 2 summer, 4 external probe, 32
        ' no fan, 64 temperature, 128 regulation; modulation plus probe gives 1 Or 4 = 5.
        DFCTEEPROM(1) = 0
        If (optModulation.Checked) Then DFCTEEPROM(1) = DFCTEEPROM(1) Or 1
        If (optSummer.Checked) Then DFCTEEPROM(1) = DFCTEEPROM(1) Or 2
        If (chkExtProbe.Checked) Then
            DFCTEEPROM(1) = DFCTEEPROM(1) Or 4
            ' Byte 86 holds the probe value only while the probe is enabled; otherwise it is
            ' cleared to 0.
            DFCTEEPROM(86) = txtExtProbe.Text
        Else
            DFCTEEPROM(86) = 0
        End If
        If (chkNoFan1.Checked) Then DFCTEEPROM(1) = DFCTEEPROM(1) Or 32
        ' For ids 159 and 106 bits 64 and 128 stay clear whatever the checkboxes show.
        If TargetId <> 159 And TargetId <> 106 Then
            If (chkRegulation.Checked) Then DFCTEEPROM(1) = DFCTEEPROM(1) Or 128
            If (chkTemperature.Checked) Then DFCTEEPROM(1) = DFCTEEPROM(1) Or 64
        End If

        ' One-byte fields store the value times 10, masked to the low byte, so 2.5 gives 25 while
        ' 30.0 gives 300 And 255 = 44.
        lValue = CPoint(dgvSampling(0, 0).Value.ToString) * 10
        DFCTEEPROM(7) = lValue And &HFF&
        lValue = dgvSampling(0, 1).Value
        DFCTEEPROM(10) = lValue And &HFF&

        ' Setpoints are stored as value times 10 plus 2730, high byte first; 21.5 gives 2945, so
        ' 11 then 129. Grid rows 0 to 4 go to pairs 36, 34, 32, 38 and 48, not in row order.
        lValue = CPoint(dgvSetpoint(0, 0).Value.ToString) * 10 + 2730
        DFCTEEPROM(36) = (lValue \ 256) And &HFF
        DFCTEEPROM(37) = lValue And &HFF
        lValue = CPoint(dgvSetpoint(0, 1).Value.ToString) * 10 + 2730
        DFCTEEPROM(34) = (lValue \ 256) And &HFF
        DFCTEEPROM(35) = lValue And &HFF
        lValue = CPoint(dgvSetpoint(0, 2).Value.ToString) * 10 + 2730
        DFCTEEPROM(32) = (lValue \ 256) And &HFF
        DFCTEEPROM(33) = lValue And &HFF
        lValue = CPoint(dgvSetpoint(0, 3).Value.ToString) * 10 + 2730
        DFCTEEPROM(38) = (lValue \ 256) And &HFF
        DFCTEEPROM(39) = lValue And &HFF
        lValue = CPoint(dgvSetpoint(0, 4).Value.ToString) * 10 + 2730
        DFCTEEPROM(48) = (lValue \ 256) And &HFF
        DFCTEEPROM(49) = lValue And &HFF

        lValue = CPoint(txtHystLw.Text) * 10
        DFCTEEPROM(40) = lValue And &HFF
        lValue = CPoint(txtHystHw.Text) * 10
        DFCTEEPROM(41) = lValue And &HFF

        ' Deltas 3 down to 0 of this group go to bytes 45 down to 42, the reverse of the second
        ' group at 26 to 29.
        lValue = CPoint(txtDelta3w.Text) * 10
        DFCTEEPROM(45) = lValue And &HFF
        lValue = CPoint(txtDelta2w.Text) * 10
        DFCTEEPROM(44) = lValue And &HFF
        lValue = CPoint(txtDelta1w.Text) * 10
        DFCTEEPROM(43) = lValue And &HFF
        lValue = CPoint(txtDelta0w.Text) * 10
        DFCTEEPROM(42) = lValue And &HFF

        ' These sampling cells are divided by 10 with integer division, so 125 stores 12; cell 2
        ' goes to byte 47 and cell 4 to byte 46.
        lValue = CLng(dgvSampling(0, 2).Value) \ 10
        DFCTEEPROM(47) = lValue And &HFF
        lValue = CLng(dgvSampling(0, 4).Value) \ 10
        DFCTEEPROM(46) = lValue And &HFF

        ' The second setpoint column has four rows, going to pairs 20, 18, 16 and 22 with the same
        ' times-10-plus-2730 encoding.
        lValue = CPoint(dgvSetpoint(1, 0).Value.ToString) * 10 + 2730
        DFCTEEPROM(20) = (lValue \ 256) And &HFF
        DFCTEEPROM(21) = lValue And &HFF
        lValue = CPoint(dgvSetpoint(1, 1).Value.ToString) * 10 + 2730
        DFCTEEPROM(18) = (lValue \ 256) And &HFF
        DFCTEEPROM(19) = lValue And &HFF
        lValue = CPoint(dgvSetpoint(1, 2).Value.ToString) * 10 + 2730
        DFCTEEPROM(16) = (lValue \ 256) And &HFF
        DFCTEEPROM(17) = lValue And &HFF
        lValue = CPoint(dgvSetpoint(1, 3).Value.ToString) * 10 + 2730
        DFCTEEPROM(22) = (lValue \ 256) And &HFF
        DFCTEEPROM(23) = lValue And &HFF

        lValue = CPoint(txtHystLs.Text) * 10
        DFCTEEPROM(24) = lValue And &HFF
        lValue = CPoint(txtHystHs.Text) * 10
        DFCTEEPROM(25) = lValue And &HFF

        lValue = CPoint(txtDelta0s.Text) * 10
        DFCTEEPROM(26) = lValue And &HFF
        lValue = CPoint(txtDelta1s.Text) * 10
        DFCTEEPROM(27) = lValue And &HFF
        lValue = CPoint(txtDelta2s.Text) * 10
        DFCTEEPROM(28) = lValue And &HFF
        lValue = CPoint(txtDelta3s.Text) * 10
        DFCTEEPROM(29) = lValue And &HFF

        ' Cells 3 and 5 follow the same divide-by-10 rule into bytes 31 and 30.
        lValue = CLng(dgvSampling(0, 3).Value) \ 10
        DFCTEEPROM(31) = lValue And &HFF
        lValue = CLng(dgvSampling(0, 5).Value) \ 10
        DFCTEEPROM(30) = lValue And &HFF

        lValue = CPoint(txtDeltaSP.Text) * 10
        DFCTEEPROM(50) = lValue And &HFF

        ' Each of the 17 input-mapping boxes fills a byte pair at 52 + 2 * i, so the last pair,
        ' for i = 16, is 84 and 85, just below the probe byte 86.
        For i = 0 To 16
            Select Case i
                Case 0
                    sTemp = txtIBacklight.Text
                Case 1
                    sTemp = txtIDeltaSP.Text
                Case 2
                    sTemp = txtIAuto.Text
                Case 3
                    sTemp = txtIManual.Text
                Case 4
                    sTemp = txtISP1.Text
                Case 5
                    sTemp = txtISP2.Text
                Case 6
                    sTemp = txtISP3.Text
                Case 7
                    sTemp = txtISPOff.Text
                Case 8
                    sTemp = txtISPm.Text
                Case 9
                    sTemp = txtIVAuto.Text
                Case 10
                    sTemp = txtIVMan.Text
                Case 11
                    sTemp = txtIV1.Text
                Case 12
                    sTemp = txtIV2.Text
                Case 13
                    sTemp = txtIV3.Text
                Case 14
                    sTemp = txtIVOff.Text
                Case 15
                    sTemp = txtIWinter.Text
                Case 16
                    sTemp = txtISummer.Text
            End Select

            ' Accepted text is an optional "!", then "V" or "I", then a number, a dot and a second
            ' number; any other leading letters go to SetError.
            sTemp = UCase(sTemp)
            If sTemp <> "" Then
                If LeftStr(sTemp, 1) = "!" Then
                    b = True
                    If LeftStr(sTemp, 2) = "!V" Then
                        v = True
                    Else
                        v = False
                    End If

                    If LeftStr(sTemp, 2) <> "!V" And LeftStr(sTemp, 2) <> "!I" Then
                        GoTo SetError
                    End If
                    ' Drops the two-character prefix so only the number-dot-number part remains.
                    sTemp = RightStr(sTemp, Len(sTemp) - 2)
                Else
                    b = False
                    If LeftStr(sTemp, 1) = "V" Then
                        v = True
                    Else
                        v = False
                    End If
                    If LeftStr(sTemp, 1) <> "V" And LeftStr(sTemp, 1) <> "I" Then
                        GoTo SetError
                    End If
                    sTemp = RightStr(sTemp, Len(sTemp) - 1)
                End If

                'just chk it exists the "." character
                If InStr(sTemp, ".") = 0 Then
                    GoTo SetError
                End If

                ' The part before the dot must be 1 to 255; a part that CInt cannot convert also
                ' reaches SetError through On Error.
                k = CInt(LeftStr(sTemp, InStr(sTemp, ".") - 1))
                If k < 1 Or k > 255 Then
                    GoTo SetError
                End If
                ' The part after the dot must be 1 to 16 and is stored one lower, in the low four
                ' bits of the second byte.
                j = CInt(RightStr(sTemp, Len(sTemp) - InStr(sTemp, "."))) - 1 'DEC is 0.0 but I save it as 0
                If j < 0 Or j > 15 Then
                    GoTo SetError
                End If
                ' "!" adds &H10 and "V" adds &H80, so "!V3.2" stores 3 and then 1 Or 16 Or 128 =
                ' 145.
                If b = True Then    'bonus
                    j = j Or &H10
                End If
                If v = True Then    'volt
                    j = j Or &H80
                End If
            Else
                ' An empty box stores a zero pair, so clearing a mapping writes 0 and 0 rather
                ' than keeping the old bytes.
                k = 0
                j = 0
            End If
            DFCTEEPROM(52 + 2 * i) = k
            DFCTEEPROM(52 + 2 * i + 1) = j
        Next i

        Return True
SetError:
        ' Shared exit for every bad field and for any conversion error caught by On Error.
        MsgBox(LMsg(67), vbSystemModal Or vbCritical, "BDTools")
        Return False
    End Function

#Region "Project Menu"

    ''' <summary>
    ''' The form is hidden only when packing succeeds, so bad input keeps it open with the error
    ''' shown.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        If Not UpdateEeprom() Then Exit Sub

        Me.Hide()
    End Sub

    ''' <summary>
    ''' Asks the device at the typed address to identify itself and shows its version from
    ''' RxData(3): high nibble in decimal, low nibble in hex, so 26 shows as "1.A".
    ''' </summary>
    Private Sub btnID_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnID.Click

        Dim add As Byte
        Dim NoLock As IntPtr

        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If
        clsDriver.WaitPendingRx()
        ' Unlike reading and programming, the buttons stay enabled during this exchange.
        clsDriver.Locked = Handle

        MaxRetry = clsDriver.SetRetry                          'setup request

        add = Val(txtAdd.Text)

        ' For id 197 the identify code 181 is tried before 197, and in the last branch 10 before
        ' 42; the first that answers is reported.
        If TargetId = 159 Then
            If ReadID(add, 110, 159, lblStatus) Then
                lblStatus.Text = "DFCT - Ver.: " & Format(clsDriver.RxData(3) \ 16) & "." & Hex(clsDriver.RxData(3) Mod 16)
            End If
        ElseIf TargetId = 197 Then              'DF8IT
            If ReadID(add, 110, 181, lblStatus) Then
                lblStatus.Text = "DF8IT - Ver.: " & Format(clsDriver.RxData(3) \ 16) & "." & Hex(clsDriver.RxData(3) Mod 16)
            ElseIf ReadID(add, 110, 197, lblStatus) Then
                lblStatus.Text = "DF8IT - Ver.: " & Format(clsDriver.RxData(3) \ 16) & "." & Hex(clsDriver.RxData(3) Mod 16)
            End If
        ElseIf TargetId = 106 Then
            If ReadID(add, 110, 106, lblStatus) Then
                lblStatus.Text = "DFIGLASS/CT - Ver.: " & Format(clsDriver.RxData(3) \ 16) & "." & Hex(clsDriver.RxData(3) Mod 16)
            End If
        Else                                                'obsolete
            If ReadID(add, 110, 10, lblStatus) Then
                lblStatus.Text = "DF8RIT - Ver.: " & Format(clsDriver.RxData(3) \ 16) & "." & Hex(clsDriver.RxData(3) Mod 16)
            ElseIf ReadID(add, 110, 42, lblStatus) Then
                lblStatus.Text = "DF8RIT - Ver.: " & Format(clsDriver.RxData(3) \ 16) & "." & Hex(clsDriver.RxData(3) Mod 16)
            End If

        End If

        ' NoLock is never assigned, so this sets Locked back to IntPtr.Zero.
        clsDriver.Locked = NoLock

    End Sub

    ''' <summary>
    ''' Reads every array position from the device one byte at a time and then refreshes the form.
    ''' </summary>
    Private Sub btnRead_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRead.Click

        Dim NoLock As IntPtr

        Dim add As Byte
        Dim i As Integer

        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If

        ' Buttons are disabled for the transfer; every path ends at REnd, which enables them again
        ' and clears the lock.
        EnableButton(False)
        clsDriver.WaitPendingRx()
        clsDriver.Locked = Handle

        MaxRetry = clsDriver.SetRetry                          'setup request

        add = Val(txtAdd.Text)

        ' Ids 159 and 106 read position i with ReadDFINEEPROM; the others use ReadDFINXEEPROM at
        ' 768 + i. A failed read jumps to REnd, leaving earlier bytes overwritten and the form not
        ' refreshed.
        If TargetId = 159 Then
            If Not ReadID(add, 110, 159, lblStatus) Then GoTo REnd
            For i = LBound(DFCTEEPROM) To UBound(DFCTEEPROM)
                If Not ReadDFINEEPROM(add, i, lblStatus) Then GoTo REnd
                DFCTEEPROM(i) = clsDriver.RxData(3)
            Next i
        ElseIf TargetId = 197 Then          'DF8IT
            If Not ReadID(add, 110, 181, lblStatus) Then
                If Not ReadID(add, 110, 197, lblStatus) Then GoTo REnd
            End If
            For i = LBound(DFCTEEPROM) To UBound(DFCTEEPROM)
                If Not ReadDFINXEEPROM(add, 768 + i, lblStatus) Then GoTo REnd
                DFCTEEPROM(i) = clsDriver.RxData(3)
            Next i
        ElseIf TargetId = 106 Then
            If Not ReadID(add, 110, 106, lblStatus) Then GoTo REnd
            For i = LBound(DFCTEEPROM) To UBound(DFCTEEPROM)
                If Not ReadDFINEEPROM(add, i, lblStatus) Then GoTo REnd
                DFCTEEPROM(i) = clsDriver.RxData(3)
            Next i
        Else
            If Not ReadID(add, 110, 10, lblStatus) Then 'OBSOLETE
                If Not ReadID(add, 110, 42, lblStatus) Then GoTo REnd
            End If
            For i = LBound(DFCTEEPROM) To UBound(DFCTEEPROM)
                If Not ReadDFINXEEPROM(add, 768 + i, lblStatus) Then GoTo REnd
                DFCTEEPROM(i) = clsDriver.RxData(3)
            Next i
        End If

        ' Byte 0 is set to the address actually used, so the form shows the address that answered.
        DFCTEEPROM(0) = add

        UpdateForm()
        lblStatus.Text = ""

REnd:
        EnableButton(True)
        clsDriver.Locked = NoLock

    End Sub

    ''' <summary>
    ''' Packs the form, identifies the device, writes the configuration and then resets the device.
    ''' </summary>
    Private Sub btnProgram_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProgram.Click

        Dim NoLock As IntPtr

        Dim add As Byte
        Dim i As Integer

        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If

        EnableButton(False)
        clsDriver.WaitPendingRx()
        clsDriver.Locked = Handle

        MaxRetry = clsDriver.SetRetry                          'setup request

        add = Val(txtAdd.Text)

        ' Packing runs before any write, so invalid input sends nothing to the device.
        If Not UpdateEeprom() Then GoTo PEnd

        If TargetId = 159 Then
            If Not ReadID(add, 110, 159, lblStatus) Then GoTo PEnd
            ' Writes positions up to 87 only, skipping 0 and 2 to 6 and 11 to 15; for 159 that
            ' leaves 1, 7 to 10 and 16 to 87.
            For i = LBound(DFCTEEPROM) To 87
                If i = 0 Then Continue For
                If (i > 1 And i < 7) Or (i > 10 And i < 16) Then Continue For
                If Not ProgramDFINEEPROM(add, i, DFCTEEPROM(i), lblStatus) Then GoTo PEnd
            Next i
        ElseIf TargetId = 197 Then                  'DF8IT
            If Not ReadID(add, 110, 181, lblStatus) Then
                If Not ReadID(add, 110, 197, lblStatus) Then GoTo PEnd
            End If
            For i = LBound(DFCTEEPROM) To 87
                If i = 0 Then Continue For
                If (i > 1 And i < 7) Or (i > 10 And i < 16) Then Continue For
                If Not ProgramDFINXEEPROM(add, 768 + i, DFCTEEPROM(i), lblStatus) Then GoTo PEnd
            Next i
        ElseIf TargetId = 106 Then
            If Not ReadID(add, 110, 106, lblStatus) Then GoTo PEnd
            For i = LBound(DFCTEEPROM) To 87
                If i = 0 Then Continue For
                ' Variant 106 also skips bytes 8 and 9.
                If (i > 1 And i < 7) Or (i >= 8 And i <= 9) Or (i > 10 And i < 16) Then Continue For
                If Not ProgramDFINEEPROM(add, i, DFCTEEPROM(i), lblStatus) Then GoTo PEnd
            Next i
        Else                                                        'OBSOLETE
            If Not ReadID(add, 110, 10, lblStatus) Then
                If Not ReadID(add, 110, 42, lblStatus) Then GoTo PEnd
            End If
            For i = LBound(DFCTEEPROM) To 87
                If i = 0 Then Continue For
                If (i > 1 And i < 7) Or (i > 10 And i < 16) Then Continue For
                If Not ProgramDFINXEEPROM(add, 768 + i, DFCTEEPROM(i), lblStatus) Then GoTo PEnd
            Next i
        End If

        ' The reset runs only after every write has succeeded, and LMsg(2) is shown only after the
        ' reset succeeds.
        If Not ResetDFIN(add, lblStatus) Then GoTo PEnd
        lblStatus.Text = LMsg(2)

PEnd:
        EnableButton(True)
        clsDriver.Locked = NoLock

    End Sub

    ''' <summary>
    ''' Loads the array from a binary file, one element per FileGet in index order, and shows it on
    ''' the form.
    ''' </summary>
    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click

        Dim i As Integer
        Dim j As Integer
        Dim sFileName As String

        ' The file number is taken before the dialog opens; cancelling returns without opening
        ' anything.
        i = FreeFile()

        dlgOpen.Filter = LMsg(68)

        dlgOpen.FilterIndex = 1
        dlgOpen.FileName = ""

        If dlgOpen.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        sFileName = dlgOpen.FileName
        ' A copy of the current bytes lets a failed load restore the previous configuration.
        Dim bBackup As Array = DFCTEEPROM.Clone()
        FileOpen(i, sFileName, OpenMode.Binary, OpenAccess.Read)
        Try
            For j = LBound(DFCTEEPROM) To UBound(DFCTEEPROM)
                FileGet(i, DFCTEEPROM(j))
            Next j
        Catch
            ' On any read error the old contents are restored before the exception is passed on,
            ' so UpdateForm never shows a half-loaded array.
            Array.Copy(bBackup, DFCTEEPROM, bBackup.Length)
            Throw
        Finally
            ' The file is closed on both success and failure.
            FileClose(i)
        End Try
        UpdateForm()

    End Sub

#End Region

End Class
