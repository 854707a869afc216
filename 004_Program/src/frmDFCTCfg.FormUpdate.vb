' Edits and displays a device configuration held in the byte array DFCTEEPROM. DefaultValues fills
' the array with default values. UpdateForm decodes the array into the form's option buttons,
' check boxes, text boxes and the dgvSetpoint and dgvSampling grids, so it must run after the
' array changes for the form to reflect it. ShowEditTextBox lays txtValue over the grid cell
' chosen by EditCol and EditRow for in-place editing, and EnableButton switches the command
' buttons together.
Partial Public Class frmDFCTCfg
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets all eight command buttons to the same state: False locks them and True restores them.
    ''' </summary>
    Private Sub EnableButton(ByVal b As Boolean)
        btnRead.Enabled = b
        btnProgram.Enabled = b
        btnID.Enabled = b
        btnLoad.Enabled = b
        btnSave.Enabled = b
        btnScheduler.Enabled = b
        btnDefault.Enabled = b
        btnClose.Enabled = b
    End Sub

    ''' <summary>
    ''' x and y are added as the grid's origin in the coordinates txtValue uses.
    ''' </summary>
    Private Sub ShowEditTextBox(ByRef dgv As DataGridView, ByVal x As Integer, ByVal y As Integer)
        With dgv
            Dim curW As Integer = 0

            ' Up to level
            If .ColumnHeadersVisible Then
                ' The vertical offset assumes every row has row 0's height, so with 22-pixel rows
                ' and EditRow 3 the box sits 66 pixels below the headers.
                txtValue.Top = y + .ColumnHeadersHeight + .Rows(0).Height * EditRow   ' Add Y + col headers
            Else
                txtValue.Top = y + .Rows(0).Height * EditRow    ' Add Y
            End If

            ' Left as column
            For i As Integer = 0 To EditCol - 1
                curW += .Columns(i).Width
            Next
            If .RowHeadersVisible Then
                txtValue.Left = x + .RowHeadersWidth + curW     ' Add X + row headers
            Else
                txtValue.Left = x + curW    ' Add X
            End If

            ' Set dimension
            txtValue.Size = .Item(EditCol, EditRow).Size
            txtValue.Text = .Item(EditCol, EditRow).Value.ToString
            txtValue.Visible = True
            txtValue.BringToFront()

            ' Select
            txtValue.SelectAll()
            txtValue.Focus()
        End With
    End Sub

    Private Sub DefaultValues()
        Dim t As Integer

        ' Targets &H9F and &H6A default to configuration byte 0. Other targets get &HC0, which
        ' sets bits &H40 and &H80, and UpdateForm shows these as chkTemperature and chkRegulation
        ' checked.
        If (TargetId = &H9FUS) Or (TargetId = &H6AUS) Then
            DFCTEEPROM(1) = &H0
        Else
            DFCTEEPROM(1) = &HC0
        End If
        DFCTEEPROM(7) = 0       ' Sampling
        DFCTEEPROM(10) = 10     ' Delta t

        ' Temperatures are stored high byte first at the lower index, so 2930 gives 11 and 114,
        ' and UpdateForm shows (2930 - 2730) / 10 = 20.0.
        t = 2930 : DFCTEEPROM(36) = t \ 256 And &HFF : DFCTEEPROM(37) = t And &HFF   ' Day
        t = 2920 : DFCTEEPROM(34) = t \ 256 And &HFF : DFCTEEPROM(35) = t And &HFF   ' Night
        t = 2910 : DFCTEEPROM(32) = t \ 256 And &HFF : DFCTEEPROM(33) = t And &HFF   ' Stby
        t = 2940 : DFCTEEPROM(38) = t \ 256 And &HFF : DFCTEEPROM(39) = t And &HFF   ' Winter
        t = 2790 : DFCTEEPROM(48) = t \ 256 And &HFF : DFCTEEPROM(49) = t And &HFF   ' Summer

        ' Signed tenths are stored in one byte: &HFB is 251, which UpdateForm reads as 25.1 - 25.6
        ' = -0.5.
        DFCTEEPROM(40) = &HFB       ' Hyst L Day
        DFCTEEPROM(41) = 0.5 * 10   ' Hyst H Day

        ' Decoded the same way, these give &HF1 -1.5, &HF6 -1.0, &HFB -0.5 and &H5 0.5.
        DFCTEEPROM(45) = &HF1
        DFCTEEPROM(44) = &HF6
        DFCTEEPROM(43) = &HFB
        DFCTEEPROM(42) = &H5    ' Delta 0 -> 3

        DFCTEEPROM(46) = 6       ' Hyst increase round 
        ' 60 appears in dgvSampling as 600 because UpdateForm multiplies bytes 46, 47, 30 and 31
        ' by 10.
        DFCTEEPROM(47) = 30 * 2       ' Hyst increase round w

        t = 2980 : DFCTEEPROM(20) = t \ 256 And &HFF : DFCTEEPROM(21) = t And &HFF  ' Week
        t = 2970 : DFCTEEPROM(18) = t \ 256 And &HFF : DFCTEEPROM(19) = t And &HFF  ' Holiday
        t = 2960 : DFCTEEPROM(16) = t \ 256 And &HFF : DFCTEEPROM(17) = t And &HFF  ' Fault
        t = 2990 : DFCTEEPROM(22) = t \ 256 And &HFF : DFCTEEPROM(23) = t And &HFF  ' 0-10V

        DFCTEEPROM(24) = &HFB         ' Hyst L Day
        DFCTEEPROM(25) = 0.5 * 10     ' Hyst H Day
        DFCTEEPROM(26) = &HFB
        DFCTEEPROM(27) = 0.5 * 10
        DFCTEEPROM(28) = 1 * 10
        DFCTEEPROM(29) = 1.5 * 10

        DFCTEEPROM(30) = 6       ' Hyst increase round 
        DFCTEEPROM(31) = 30 * 2       ' Hyst increase round w

        ' Set Default to Input-Output
        For t = 0 To 16
            DFCTEEPROM(52 + 2 * t) = 0        ' I/O A
            DFCTEEPROM(52 + 2 * t + 1) = 0     ' Open circuit
        Next

        DFCTEEPROM(86) = 0    ' Ext. probe

    End Sub


    Private Sub UpdateForm()

        Dim t As Integer, v As Double, m As Integer
        Dim tb As TextBox = txtIAuto

        ' Any statement that throws is skipped, so the rest of the form still fills.
        On Error Resume Next

        ' A-Ant address
        txtAdd.Text = Format(DFCTEEPROM(0), "")

        ' Configuration
        If (DFCTEEPROM(1) And &H1) = 0 Then
            optONOFF.Checked = True
        Else
            optModulation.Checked = True
        End If
        If (DFCTEEPROM(1) And &H2) = 0 Then
            optWinter.Checked = True
        Else
            optSummer.Checked = True
        End If
        ' With the probe bit clear, the probe text shows 1 instead of byte 86.
        If (DFCTEEPROM(1) And &H4) = 0 Then
            chkExtProbe.Checked = False
            txtExtProbe.Text = 1
        Else
            chkExtProbe.Checked = True
            txtExtProbe.Text = Format(DFCTEEPROM(86), "")
        End If
        If (DFCTEEPROM(1) And &H20) = 0 Then
            chkNoFan1.Checked = False
        Else
            chkNoFan1.Checked = True
        End If

        ' For these two targets the temperature and regulation boxes stay unchecked whatever bits
        ' &H40 and &H80 hold.
        If (TargetId = &H9FUS) Or (TargetId = &H6AUS) Then
            chkTemperature.Checked = False
            chkRegulation.Checked = False
        Else
            If (DFCTEEPROM(1) And &H40) = 0 Then
                chkTemperature.Checked = False
            Else
                chkTemperature.Checked = True
            End If
            If (DFCTEEPROM(1) And &H80) = 0 Then
                chkRegulation.Checked = False
            Else
                chkRegulation.Checked = True
            End If
        End If

        ' Setpoint
        v = ((DFCTEEPROM(36) * 256& + DFCTEEPROM(37)) - 2730) / 10
        dgvSetpoint.Item(0, 0).Value = Format(v, "0.0")
        v = ((DFCTEEPROM(34) * 256& + DFCTEEPROM(35)) - 2730) / 10
        dgvSetpoint.Item(0, 1).Value = Format(v, "0.0")
        v = ((DFCTEEPROM(32) * 256& + DFCTEEPROM(33)) - 2730) / 10
        dgvSetpoint.Item(0, 2).Value = Format(v, "0.0")
        v = ((DFCTEEPROM(38) * 256& + DFCTEEPROM(39)) - 2730) / 10
        dgvSetpoint.Item(0, 3).Value = Format(v, "0.0")
        v = ((DFCTEEPROM(48) * 256& + DFCTEEPROM(49)) - 2730) / 10
        dgvSetpoint.Item(0, 4).Value = Format(v, "0.0")

        ' A byte above 127 gives more than 12.7, and subtracting 25.6 makes it negative: 251
        ' becomes -0.5, while 5 stays 0.5.
        v = DFCTEEPROM(40) / 10
        If v > 12.7 Then v -= 25.6
        txtHystLw.Text = Format(v, "0.0")
        v = DFCTEEPROM(41) / 10
        If v > 12.7 Then v -= 25.6
        txtHystHw.Text = Format(v, "0.0")
        v = DFCTEEPROM(42) / 10
        If v > 12.7 Then v -= 25.6
        txtDelta0w.Text = Format(v, "0.0")
        v = DFCTEEPROM(43) / 10
        If v > 12.7 Then v -= 25.6
        txtDelta1w.Text = Format(v, "0.0")
        v = DFCTEEPROM(44) / 10
        If v > 12.7 Then v -= 25.6
        txtDelta2w.Text = Format(v, "0.0")
        v = DFCTEEPROM(45) / 10
        If v > 12.7 Then v -= 25.6
        txtDelta3w.Text = Format(v, "0.0")

        ' The second grid column holds the week, holiday, fault and 0-10V setpoints from bytes 16
        ' to 23.
        v = ((DFCTEEPROM(20) * 256& + DFCTEEPROM(21)) - 2730) / 10
        dgvSetpoint.Item(1, 0).Value = Format(v, "0.0")
        v = ((DFCTEEPROM(18) * 256& + DFCTEEPROM(19)) - 2730) / 10
        dgvSetpoint.Item(1, 1).Value = Format(v, "0.0")
        v = ((DFCTEEPROM(16) * 256& + DFCTEEPROM(17)) - 2730) / 10
        dgvSetpoint.Item(1, 2).Value = Format(v, "0.0")
        v = ((DFCTEEPROM(22) * 256& + DFCTEEPROM(23)) - 2730) / 10
        dgvSetpoint.Item(1, 3).Value = Format(v, "0.0")

        ' The second set of hysteresis and delta bytes, 24 to 29, uses the same signed decoding.
        v = DFCTEEPROM(24) / 10
        If v > 12.7 Then v -= 25.6
        txtHystLs.Text = Format(v, "0.0")
        v = DFCTEEPROM(25) / 10
        If v > 12.7 Then v -= 25.6
        txtHystHs.Text = Format(v, "0.0")
        v = DFCTEEPROM(26) / 10
        If v > 12.7 Then v -= 25.6
        txtDelta0s.Text = Format(v, "0.0")
        v = DFCTEEPROM(27) / 10
        If v > 12.7 Then v -= 25.6
        txtDelta1s.Text = Format(v, "0.0")
        v = DFCTEEPROM(28) / 10
        If v > 12.7 Then v -= 25.6
        txtDelta2s.Text = Format(v, "0.0")
        v = DFCTEEPROM(29) / 10
        If v > 12.7 Then v -= 25.6
        txtDelta3s.Text = Format(v, "0.0")

        ' Sampling
        v = DFCTEEPROM(7) / 10
        If v > 12.7 Then v -= 25.6
        dgvSampling.Item(0, 0).Value = Format(v, "0.0")
        t = DFCTEEPROM(10)
        dgvSampling.Item(0, 1).Value = Format(t, "")
        t = DFCTEEPROM(47) * 10
        dgvSampling.Item(0, 2).Value = Format(t, "")
        t = DFCTEEPROM(31) * 10
        dgvSampling.Item(0, 3).Value = Format(t, "")
        t = DFCTEEPROM(46) * 10
        dgvSampling.Item(0, 4).Value = Format(t, "")
        t = DFCTEEPROM(30)
        dgvSampling.Item(0, 5).Value = Format(t * 10, "")

        v = DFCTEEPROM(50) / 10
        If v > 12.7 Then v -= 25.6
        txtDeltaSP.Text = Format(v, "0.0")

        ' Index i picks the text box, and the order of the cases follows the byte pairs that
        ' DefaultValues clears from byte 52 on.
        For i As Integer = 0 To 16
            t = DFCTEEPROM(52 + 2 * i)                 ' Input/Output
            Select Case i
                Case 0 : tb = txtIBacklight
                Case 1 : tb = txtIDeltaSP
                Case 2 : tb = txtIAuto
                Case 3 : tb = txtIManual
                Case 4 : tb = txtISP1
                Case 5 : tb = txtISP2
                Case 6 : tb = txtISP3
                Case 7 : tb = txtISPOff
                Case 8 : tb = txtISPm
                Case 9 : tb = txtIVAuto
                Case 10 : tb = txtIVMan
                Case 11 : tb = txtIV1
                Case 12 : tb = txtIV2
                Case 13 : tb = txtIV3
                Case 14 : tb = txtIVOff
                Case 15 : tb = txtIWinter
                Case 16 : tb = txtISummer
            End Select

            If t <> 0 Then
                m = DFCTEEPROM(52 + 2 * i + 1)               ' Mode

                ' In the mode byte, &H80 picks V over I, &H10 adds the "!" prefix, and the low
                ' nibble plus one follows the dot. For example, t = 3 and m = &H92 give "!V3.3".
                If m And &H80 Then         ' Voltage
                    If m And &H10 Then         ' High Impedence
                        tb.Text = "!V" & Format(t, "") & "." & Format((m And &HF) + 1, "")
                    Else
                        tb.Text = "V" & Format(t, "") & "." & Format((m And &HF) + 1, "")
                    End If
                Else        ' Current
                    If m And &H10 Then         ' High Impedence
                        tb.Text = "!I" & Format(t, "") & "." & Format((m And &HF) + 1, "")
                    Else
                        tb.Text = "I" & Format(t, "") & "." & Format((m And &HF) + 1, "")
                    End If
                End If
            Else
                ' A zero first byte shows as an empty box, which clears any text left from an
                ' earlier call.
                tb.Text = ""
            End If
        Next

    End Sub

End Class
