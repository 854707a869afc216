''' <summary>
''' Lets the user identify a device at the address typed in txtAdd, read its EEPROM settings into
''' the form's text boxes and check boxes, and write them back followed by a reset, all through the
''' shared DXPDriver.clsDriver. Each button handler follows the same order: make sure the port is
''' open (showing the driver dialog once if not), wait for pending reception, store the form's
''' handle in Locked, load MaxRetry from SetRetry, probe the device with ReadID, and finally set
''' Locked back. Read and program walk the same EEPROM addresses in the same order, and the
''' LostFocus handlers clamp each box to its range so the Byte conversions fit.
''' </summary>
Public Class frmDF4DVCfg
    ''' <summary>
    ''' Device address parsed from txtAdd at the start of every button handler; it is not carried
    ''' over between clicks.
    ''' </summary>
    Dim IDCode As Byte
    '*******************************************************************************************************************
    '*******************************************************************************************************************
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Hide()
    End Sub
    '*******************************************************************************************************************
    '*******************************************************************************************************************
    Private Sub btnID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnID.Click
        ' LockValue is never assigned, so it keeps IntPtr.Zero, and that is the value Locked
        ' receives when the handler ends.
        Dim LockValue As IntPtr

        ' If the port is closed the driver dialog is shown once; the handler gives up if the port
        ' is still closed afterwards, before Locked is touched.
        If Not DXPDriver.clsDriver.PortOpen Then
            DXPDriver.clsDriver.ShowDriver()
            If Not DXPDriver.clsDriver.PortOpen Then
                Exit Sub
            End If
        End If
        ' Pending reception is awaited before the form's handle goes into Locked, and MaxRetry is
        ' loaded from the driver before any request is sent.
        DXPDriver.clsDriver.WaitPendingRx()
        DXPDriver.clsDriver.Locked = Me.Handle
        MaxRetry = DXPDriver.clsDriver.SetRetry

        ' Val reads the leading number of the text; the txtAdd LostFocus handler keeps it between
        ' 1 and 255, so CByte fits.
        IDCode = CByte(Val(txtAdd.Text))
        ' Two ID codes are tried, &HE3 first and then &HD3. On a reply, RxData(3) is shown as
        ' version "high nibble.low nibble": for a byte of &H2A, (&H20)/16 gives 2 and the low
        ' nibble gives Hex "A", so the text reads "2.A".
        If ReadID(IDCode, &H6F, &HE3, lblStatus) Then
            lblStatus.Text = "DF4DV " & "- Ver.: " & Format(CInt((DXPDriver.clsDriver.RxData(3) And &HF0) / 16), "") & "." & Hex(DXPDriver.clsDriver.RxData(3) And &HF)
        ElseIf ReadID(IDCode, &H6F, &HD3, lblStatus) Then
            ' Same version formatting as above, used when only the &HD3 probe answers.
            lblStatus.Text = "DF4DV " & "- Ver.: " & Format(CInt((DXPDriver.clsDriver.RxData(3) And &HF0) / 16), "") & "." & Hex(DXPDriver.clsDriver.RxData(3) And &HF)
        End If
        ' Reached whether or not either probe answered.
        DXPDriver.clsDriver.Locked = LockValue
    End Sub
    '*******************************************************************************************************************
    '*******************************************************************************************************************
    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        Dim LockValue As IntPtr

        If Not DXPDriver.clsDriver.PortOpen Then
            DXPDriver.clsDriver.ShowDriver()
            If Not DXPDriver.clsDriver.PortOpen Then
                Exit Sub
            End If
        End If

        ' Every field is cleared first, so a read that stops early leaves blanks instead of values
        ' from an earlier device.
        txtRamp1.Text = ""
        txtRamp2.Text = ""
        txtRamp3.Text = ""
        txtRamp4.Text = ""
        txtMin1.Text = ""
        txtMin2.Text = ""
        txtMin3.Text = ""
        txtMin4.Text = ""
        txtMax1.Text = ""
        txtMax2.Text = ""
        txtMax3.Text = ""
        txtMax4.Text = ""
        txtOneTouch1.Text = ""
        txtOneTouch2.Text = ""
        txtOneTouch3.Text = ""
        txtOneTouch4.Text = ""
        chkInfo.Checked = False
        chkRealTime.Checked = False
        chkInput.Checked = False

        DXPDriver.clsDriver.WaitPendingRx()
        DXPDriver.clsDriver.Locked = Me.Handle
        MaxRetry = DXPDriver.clsDriver.SetRetry
        'Read ID/version
        IDCode = CByte(Val(txtAdd.Text))
        ' If neither ID code answers, nothing is read; the status label keeps whatever ReadID
        ' wrote.
        If Not ReadID(IDCode, &H6F, &HE3, lblStatus) Then
            If Not ReadID(IDCode, &H6F, &HD3, lblStatus) Then
                GoTo EndRD
            End If
        End If
        'ramp
        If Not ReadDFOUTEEPROM(IDCode, 20, lblStatus) Then GoTo EndRD
        ' Addresses 20–23 hold the four ramps, 24–27 the minimums, 28–31 the maximums, 16–19 the
        ' one-touch values and 13 the option bits. A stored 0 is shown as a default, here 2 for
        ' ramp. The first failed read jumps to EndRD, so boxes filled before it keep their values
        ' and later ones stay blank.
        If DXPDriver.clsDriver.RxData(3) = 0 Then txtRamp1.Text = "2" Else txtRamp1.Text = Format(DXPDriver.clsDriver.RxData(3), "")
        If Not ReadDFOUTEEPROM(IDCode, 21, lblStatus) Then GoTo EndRD
        If DXPDriver.clsDriver.RxData(3) = 0 Then txtRamp2.Text = "2" Else txtRamp2.Text = Format(DXPDriver.clsDriver.RxData(3), "")
        If Not ReadDFOUTEEPROM(IDCode, 22, lblStatus) Then GoTo EndRD
        If DXPDriver.clsDriver.RxData(3) = 0 Then txtRamp3.Text = "2" Else txtRamp3.Text = Format(DXPDriver.clsDriver.RxData(3), "")
        If Not ReadDFOUTEEPROM(IDCode, 23, lblStatus) Then GoTo EndRD
        If DXPDriver.clsDriver.RxData(3) = 0 Then txtRamp4.Text = "2" Else txtRamp4.Text = Format(DXPDriver.clsDriver.RxData(3), "")
        'min
        If Not ReadDFOUTEEPROM(IDCode, 24, lblStatus) Then GoTo EndRD
        ' A stored 0 minimum is shown as 5, the lowest value txtMinMax_LostFocus allows.
        If DXPDriver.clsDriver.RxData(3) = 0 Then txtMin1.Text = "5" Else txtMin1.Text = Format(DXPDriver.clsDriver.RxData(3), "")
        If Not ReadDFOUTEEPROM(IDCode, 25, lblStatus) Then GoTo EndRD
        If DXPDriver.clsDriver.RxData(3) = 0 Then txtMin2.Text = "5" Else txtMin2.Text = Format(DXPDriver.clsDriver.RxData(3), "")
        If Not ReadDFOUTEEPROM(IDCode, 26, lblStatus) Then GoTo EndRD
        If DXPDriver.clsDriver.RxData(3) = 0 Then txtMin3.Text = "5" Else txtMin3.Text = Format(DXPDriver.clsDriver.RxData(3), "")
        If Not ReadDFOUTEEPROM(IDCode, 27, lblStatus) Then GoTo EndRD
        If DXPDriver.clsDriver.RxData(3) = 0 Then txtMin4.Text = "5" Else txtMin4.Text = Format(DXPDriver.clsDriver.RxData(3), "")
        'max
        If Not ReadDFOUTEEPROM(IDCode, 28, lblStatus) Then GoTo EndRD
        ' A stored 0 maximum is shown as 100, the highest value txtMinMax_LostFocus allows.
        If DXPDriver.clsDriver.RxData(3) = 0 Then txtMax1.Text = "100" Else txtMax1.Text = Format(DXPDriver.clsDriver.RxData(3), "")
        If Not ReadDFOUTEEPROM(IDCode, 29, lblStatus) Then GoTo EndRD
        If DXPDriver.clsDriver.RxData(3) = 0 Then txtMax2.Text = "100" Else txtMax2.Text = Format(DXPDriver.clsDriver.RxData(3), "")
        If Not ReadDFOUTEEPROM(IDCode, 30, lblStatus) Then GoTo EndRD
        If DXPDriver.clsDriver.RxData(3) = 0 Then txtMax3.Text = "100" Else txtMax3.Text = Format(DXPDriver.clsDriver.RxData(3), "")
        If Not ReadDFOUTEEPROM(IDCode, 31, lblStatus) Then GoTo EndRD
        If DXPDriver.clsDriver.RxData(3) = 0 Then txtMax4.Text = "100" Else txtMax4.Text = Format(DXPDriver.clsDriver.RxData(3), "")
        'one touch
        If Not ReadDFOUTEEPROM(IDCode, 16, lblStatus) Then GoTo EndRD
        ' One-touch values get no default; 0 is shown as 0, which txtOneTouch_LostFocus lets
        ' stand.
        txtOneTouch1.Text = Format(DXPDriver.clsDriver.RxData(3), "")
        If Not ReadDFOUTEEPROM(IDCode, 17, lblStatus) Then GoTo EndRD
        txtOneTouch2.Text = Format(DXPDriver.clsDriver.RxData(3), "")
        If Not ReadDFOUTEEPROM(IDCode, 18, lblStatus) Then GoTo EndRD
        txtOneTouch3.Text = Format(DXPDriver.clsDriver.RxData(3), "")
        If Not ReadDFOUTEEPROM(IDCode, 19, lblStatus) Then GoTo EndRD
        txtOneTouch4.Text = Format(DXPDriver.clsDriver.RxData(3), "")
        'info
        If Not ReadDFOUTEEPROM(IDCode, 13, lblStatus) Then GoTo EndRD
        ' Only bits &H2, &H8 and &H80 of address 13 are shown. For a byte of &H8A all three boxes
        ' are checked; for &H02 only chkInfo is.
        If (DXPDriver.clsDriver.RxData(3) And &H2) = 0 Then chkInfo.Checked = False Else chkInfo.Checked = True
        If (DXPDriver.clsDriver.RxData(3) And &H8) = 0 Then chkRealTime.Checked = False Else chkRealTime.Checked = True
        If (DXPDriver.clsDriver.RxData(3) And &H80) = 0 Then chkInput.Checked = False Else chkInput.Checked = True

        ' The status text is cleared only when every read succeeded.
        lblStatus.Text = ""
' Both success and every failed step end here, so Locked is always reset once it was set.
EndRD:
        DXPDriver.clsDriver.Locked = LockValue
    End Sub
    '*******************************************************************************************************************
    '*******************************************************************************************************************
    Private Sub btnProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgram.Click
        Dim LockValue As IntPtr
        Dim I As Integer
        Dim Data2 As Byte

        If Not DXPDriver.clsDriver.PortOpen Then
            DXPDriver.clsDriver.ShowDriver()
            If Not DXPDriver.clsDriver.PortOpen Then
                Exit Sub
            End If
        End If
        I = 0
        DXPDriver.clsDriver.WaitPendingRx()
        DXPDriver.clsDriver.Locked = Me.Handle
        MaxRetry = DXPDriver.clsDriver.SetRetry
        IDCode = CByte(Val(txtAdd.Text))

        ' The device must answer one of the two ID codes before anything is written.
        If Not ReadID(CByte(IDCode + I), &H6F, &HE3, lblStatus) Then
            If Not ReadID(CByte(IDCode + I), &H6F, &HD3, lblStatus) Then
                GoTo EndPGM
            End If
        End If
        ' CByte on box text throws InvalidCastException for text that is not a number, such as an
        ' empty box. The message goes to lblStatus and control falls through to EndPGM. Writes
        ' already made are not undone.
        Try
        'Ramp
        If Not ProgramDFOUTEEPROM(CByte(IDCode + I), 20, CByte(txtRamp1.Text), lblStatus) Then GoTo EndPGM
        If Not ProgramDFOUTEEPROM(CByte(IDCode + I), 21, CByte(txtRamp2.Text), lblStatus) Then GoTo EndPGM
        If Not ProgramDFOUTEEPROM(CByte(IDCode + I), 22, CByte(txtRamp3.Text), lblStatus) Then GoTo EndPGM
        If Not ProgramDFOUTEEPROM(CByte(IDCode + I), 23, CByte(txtRamp4.Text), lblStatus) Then GoTo EndPGM
        'Min
        If Not ProgramDFOUTEEPROM(CByte(IDCode + I), 24, CByte(txtMin1.Text), lblStatus) Then GoTo EndPGM
        If Not ProgramDFOUTEEPROM(CByte(IDCode + I), 25, CByte(txtMin2.Text), lblStatus) Then GoTo EndPGM
        If Not ProgramDFOUTEEPROM(CByte(IDCode + I), 26, CByte(txtMin3.Text), lblStatus) Then GoTo EndPGM
        If Not ProgramDFOUTEEPROM(CByte(IDCode + I), 27, CByte(txtMin4.Text), lblStatus) Then GoTo EndPGM
        'Max
        If Not ProgramDFOUTEEPROM(CByte(IDCode + I), 28, CByte(txtMax1.Text), lblStatus) Then GoTo EndPGM
        If Not ProgramDFOUTEEPROM(CByte(IDCode + I), 29, CByte(txtMax2.Text), lblStatus) Then GoTo EndPGM
        If Not ProgramDFOUTEEPROM(CByte(IDCode + I), 30, CByte(txtMax3.Text), lblStatus) Then GoTo EndPGM
        If Not ProgramDFOUTEEPROM(CByte(IDCode + I), 31, CByte(txtMax4.Text), lblStatus) Then GoTo EndPGM
        'ot
        If Not ProgramDFOUTEEPROM(CByte(IDCode + I), 16, CByte(txtOneTouch1.Text), lblStatus) Then GoTo EndPGM
        If Not ProgramDFOUTEEPROM(CByte(IDCode + I), 17, CByte(txtOneTouch2.Text), lblStatus) Then GoTo EndPGM
        If Not ProgramDFOUTEEPROM(CByte(IDCode + I), 18, CByte(txtOneTouch3.Text), lblStatus) Then GoTo EndPGM
        If Not ProgramDFOUTEEPROM(CByte(IDCode + I), 19, CByte(txtOneTouch4.Text), lblStatus) Then GoTo EndPGM
        'Info
        Data2 = 0
        If chkInfo.Checked Then Data2 = Data2 Or &H2
        If chkRealTime.Checked Then Data2 = Data2 Or &H8
        If chkInput.Checked Then Data2 = Data2 Or &H80
        If Not ProgramDFOUTEEPROM(CByte(IDCode + I), 13, Data2, lblStatus) Then GoTo EndPGM
        'reset
        If Not ResetDFOUT(CByte(IDCode + I), lblStatus) Then GoTo EndPGM
        I = I + 1
        lblStatus.Text = LMsg(2)
        Catch ex As InvalidCastException
            lblStatus.Text = ex.Message
        End Try
' Reached on success, on any failed step and after a caught cast error, so Locked is reset on each
' of these paths.
EndPGM:
        DXPDriver.clsDriver.Locked = LockValue
    End Sub
    '*******************************************************************************************************************
    '*******************************************************************************************************************
    Private Sub frmDFDMCfg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A close by the user, from the Close button or the window's close box, becomes a hide, so
        ' the form is not disposed then. Other closes go ahead.
        If e.CloseReason = System.Windows.Forms.CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub
    '*******************************************************************************************************************
    '*******************************************************************************************************************
    Private Sub txtBoxes_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRamp1.Enter, txtRamp2.Enter, txtRamp3.Enter, txtRamp4.Enter, txtMin1.Enter, txtMin2.Enter, txtMin3.Enter, txtMin4.Enter, txtMax1.Enter, txtMax2.Enter, txtMax3.Enter, txtMax4.Enter, txtOneTouch1.Enter, txtOneTouch2.Enter, txtOneTouch3.Enter, txtOneTouch4.Enter, txtAdd.Enter
        ' Selecting the whole text on entry means typing replaces the old value instead of adding
        ' to it.
        Dim mybox As TextBox
        mybox = DirectCast(sender, TextBox)
        mybox.SelectAll()
    End Sub
    '*******************************************************************************************************************
    '*******************************************************************************************************************
    Private Sub txtBoxes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRamp1.KeyPress, txtRamp2.KeyPress, txtRamp3.KeyPress, txtRamp4.KeyPress, txtMin1.KeyPress, txtMin2.KeyPress, txtMin3.KeyPress, txtMin4.KeyPress, txtMax1.KeyPress, txtMax2.KeyPress, txtMax3.KeyPress, txtMax4.KeyPress, txtOneTouch1.KeyPress, txtOneTouch2.KeyPress, txtOneTouch3.KeyPress, txtOneTouch4.KeyPress, txtAdd.KeyPress
        Dim mybox As TextBox
        Dim txtName As String
        mybox = DirectCast(sender, TextBox)
        ' When InputDigit returns True the handler leaves before e.Handled is set, so the key
        ' reaches the box; any other key is swallowed at the end.
        If InputDigit(Asc(e.KeyChar)) Then Exit Sub

        ' Enter (code 13) moves focus down a fixed chain: address, ramps 1–4, minimums 1–4,
        ' maximums 1–4, one-touch 1–4, then the Program button. Leaving a box this way also fires
        ' its LostFocus clamp.
        If Asc(e.KeyChar) = 13 Then
            txtName = mybox.Name
            Select Case txtName
                Case "txtAdd"
                    txtRamp1.Focus()
                Case "txtRamp1"
                    txtRamp2.Focus()
                Case "txtRamp2"
                    txtRamp3.Focus()
                Case "txtRamp3"
                    txtRamp4.Focus()
                Case "txtRamp4"
                    txtMin1.Focus()
                Case "txtMin1"
                    txtMin2.Focus()
                Case "txtMin2"
                    txtMin3.Focus()
                Case "txtMin3"
                    txtMin4.Focus()
                Case "txtMin4"
                    txtMax1.Focus()
                Case "txtMax1"
                    txtMax2.Focus()
                Case "txtMax2"
                    txtMax3.Focus()
                Case "txtMax3"
                    txtMax4.Focus()
                Case "txtMax4"
                    txtOneTouch1.Focus()
                Case "txtOneTouch1"
                    txtOneTouch2.Focus()
                Case "txtOneTouch2"
                    txtOneTouch3.Focus()
                Case "txtOneTouch3"
                    txtOneTouch4.Focus()
                Case "txtOneTouch4"
                    btnProgram.Focus()
            End Select
        End If
        ' Set for every key that gets this far, Enter included, so none of them is typed into the
        ' box.
        e.Handled = True
    End Sub
    '*******************************************************************************************************************
    '*******************************************************************************************************************
    Private Sub txtBoxes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtRamp1.MouseDown, txtRamp2.MouseDown, txtRamp3.MouseDown, txtRamp4.MouseDown, txtMin1.MouseDown, txtMin2.MouseDown, txtMin3.MouseDown, txtMin4.MouseDown, txtMax1.MouseDown, txtMax2.MouseDown, txtMax3.MouseDown, txtMax4.MouseDown, txtOneTouch1.MouseDown, txtOneTouch2.MouseDown, txtOneTouch3.MouseDown, txtOneTouch4.MouseDown, txtAdd.MouseDown
        Dim mybox As TextBox

        mybox = DirectCast(sender, TextBox)
        ' Selects the whole text on a mouse press as well, matching the Enter handler.
        mybox.SelectAll()
    End Sub
    '*******************************************************************************************************************
    '*******************************************************************************************************************
    Private Sub txtBoxes_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.LostFocus
        Dim mybox As TextBox

        mybox = DirectCast(sender, TextBox)
        ' Keeps the address between 1 and 255: text Val cannot read gives 0 and becomes "1", and
        ' "300" becomes "255".
        If Val(mybox.Text) < 1 Then mybox.Text = "1"
        If Val(mybox.Text) > &HFF Then mybox.Text = "255"
    End Sub
    '*******************************************************************************************************************
    '*******************************************************************************************************************
    Private Sub txtRamp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRamp1.LostFocus, txtRamp2.LostFocus, txtRamp3.LostFocus, txtRamp4.LostFocus
        Dim mybox As TextBox

        mybox = DirectCast(sender, TextBox)
        ' Ramps are held between 1 and 200, so CByte in btnProgram_Click cannot overflow on them.
        If Val(mybox.Text) < 1 Then mybox.Text = "1"
        If Val(mybox.Text) > 200 Then mybox.Text = "200"
    End Sub
    '*******************************************************************************************************************
    '*******************************************************************************************************************
    Private Sub txtMinMax_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMin1.LostFocus, txtMin2.LostFocus, txtMin3.LostFocus, txtMin4.LostFocus, txtMax1.LostFocus, txtMax2.LostFocus, txtMax3.LostFocus, txtMax4.LostFocus
        Dim mybox As TextBox

        mybox = DirectCast(sender, TextBox)
        ' Minimum and maximum boxes share one range, 5 to 100.
        If Val(mybox.Text) < 5 Then mybox.Text = "5"
        If Val(mybox.Text) > 100 Then mybox.Text = "100"
    End Sub
    '*******************************************************************************************************************
    '*******************************************************************************************************************
    Private Sub txtOneTouch_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOneTouch1.LostFocus, txtOneTouch2.LostFocus, txtOneTouch3.LostFocus, txtOneTouch4.LostFocus
        Dim mybox As TextBox

        mybox = DirectCast(sender, TextBox)
        ' All four one-touch boxes are checked against channel 1's minimum and maximum only, and 0
        ' is let stand. With txtMin1 = 10 and txtMax1 = 80: 7 becomes 10, 0 stays 0, and 95
        ' becomes 80.
        If (Val(mybox.Text) < Val(txtMin1.Text)) And (Val(mybox.Text) <> 0) Then mybox.Text = txtMin1.Text
        ' Runs after the minimum check. A value raised to txtMin1 is still lowered to txtMax1 if
        ' the minimum box holds the larger number.
        If Val(mybox.Text) > Val(txtMax1.Text) Then mybox.Text = txtMax1.Text
    End Sub
    '*******************************************************************************************************************
    '*******************************************************************************************************************
End Class
