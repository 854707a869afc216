' Turns the choices made on a message form into a message for the DXP driver and sends it. Each
' type radio button shows the matching input panels, sets the memory fields and rebuilds the
' message from the two hex characters at the end of its own name, while the optDXP8x buttons only
' set MsgCode. Text boxes accept only the keystrokes their digit filter allows and select their
' whole content on entry. On leaving, the date, time and address boxes clamp their value, and
' every handled box then rebuilds the message with MsgType. Sending splits the eight hex digits of
' txtMessage into four bytes and runs SendDXP and the acknowledgement between WaitPendingRx, a
' lock on this form's handle and an unlock. A repeat timer moves the day and time on by one minute
' and sends again through the same click handler.
Partial Public Class frmMessage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The type handlers from here through optFF share one pattern: ShowPanels picks the visible
    ''' input panels (the inline comments name them), EnableMemory gets one of three argument sets,
    ''' and BuildMessage gets the type number. They differ only in those arguments. A new type needs
    ''' a radio button whose name ends in its two hex digits, plus a handler like this one with its
    ''' own flags.
    ''' </summary>
    Private Sub opt50_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt50.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(True, False, 0)
        ' MidStr(Name, 4, 2) takes the two characters after "opt", and Val reads them as hex
        ' because of the &H prefix: opt5A gives "&H5A", which is 90. No Checked test is made, so
        ' this also runs for a button being cleared. The panels and message end up as set by
        ' whichever handler runs last.
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt51_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt51.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(True, False, 0)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt52_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt52.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(True, False, 0)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt53_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt53.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(True, False, 0)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt54_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt54.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        ' Types 54 to 59, 5B, 5D, 5F, 64 to 67 and 6D pass (True, True, 2) to EnableMemory. Types
        ' 50 to 53, 5A, 5C, 5E, 60 to 63 and 6C pass (True, False, 0). Every other type passes
        ' (False, False, 0).
        EnableMemory(True, True, 2)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt55_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt55.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(True, True, 2)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt56_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt56.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(True, True, 2)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt57_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt57.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(True, True, 2)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt58_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt58.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(True, True, 2)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt59_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt59.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(True, True, 2)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt5A_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt5A.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(True, False, 0)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt5B_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt5B.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(True, True, 2)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt5C_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt5C.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(True, False, 0)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt5D_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt5D.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(True, True, 2)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt5E_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt5E.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(True, False, 0)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt5F_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt5F.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(True, True, 2)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt60_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt60.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(True, False, 0)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt61_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt61.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(True, False, 0)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt62_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt62.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(True, False, 0)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt63_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt63.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(True, False, 0)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt64_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt64.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(True, True, 2)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt65_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt65.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(True, True, 2)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt66_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt66.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(True, True, 2)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt67_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt67.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(True, True, 2)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt68_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt68.CheckedChanged
        ' Types 68 and 69 are the only ones that set the third ShowPanels flag, named input in the
        ' inline comment, and they pass (False, False, 0) to EnableMemory.
        ShowPanels(True, False, True, False) ' address, input
        EnableMemory(False, False, 0)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt69_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt69.CheckedChanged
        ShowPanels(True, False, True, False) ' address, input
        EnableMemory(False, False, 0)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt6A_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt6A.CheckedChanged
        ' Types 6A and 6B are the only ones that set the second ShowPanels flag, named timer in
        ' the inline comment.
        ShowPanels(True, True, False, False) ' address, timer
        EnableMemory(False, False, 0)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt6B_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt6B.CheckedChanged
        ShowPanels(True, True, False, False) ' address, timer
        EnableMemory(False, False, 0)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt6C_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt6C.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(True, False, 0)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt6D_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt6D.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(True, True, 2)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt6E_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt6E.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        ' From 6E through FF every type shows only the first panel and passes (False, False, 0) to
        ' EnableMemory. The name still supplies the number, so optFE gives &HFE, which is 254.
        EnableMemory(False, False, 0)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt6F_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt6F.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(False, False, 0)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt70_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt70.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(False, False, 0)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt71_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt71.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(False, False, 0)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt72_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt72.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(False, False, 0)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt73_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt73.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(False, False, 0)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt74_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt74.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(False, False, 0)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub opt75_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt75.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(False, False, 0)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub optF0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optF0.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(False, False, 0)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub optF3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optF3.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(False, False, 0)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub optFE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optFE.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(False, False, 0)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub optFF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optFF.CheckedChanged
        ShowPanels(True, False, False, False) ' no parameters
        EnableMemory(False, False, 0)
        BuildMessage(Val("&H" & MidStr(CType(sender, RadioButton).Name, 4, 2)))
    End Sub
    Private Sub optDXP80_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDXP80.CheckedChanged
        ' Unlike the type handlers, these test Checked, because CheckedChanged is raised both for
        ' the button being checked and for the one being cleared. Without the test, the cleared
        ' button could overwrite MsgCode. They only set the code that btnSend_Click passes to
        ' SendDXP and do not rebuild the message.
        If optDXP80.Checked Then MsgCode = &H80
    End Sub
    Private Sub optDXP81_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDXP81.CheckedChanged
        If optDXP81.Checked Then MsgCode = &H81
    End Sub
    Private Sub optDXP82_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDXP82.CheckedChanged
        If optDXP82.Checked Then MsgCode = &H82
    End Sub
    Private Sub optDXP83_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDXP83.CheckedChanged
        If optDXP83.Checked Then MsgCode = &H83
    End Sub
    Private Sub optDXP84_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDXP84.CheckedChanged
        If optDXP84.Checked Then MsgCode = &H84
    End Sub
    Private Sub optDXP85_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDXP85.CheckedChanged
        If optDXP85.Checked Then MsgCode = &H85
    End Sub
    ''' <summary>
    ''' Enter and MouseDown both select all the text, so typing replaces the old value whether the
    ''' box was reached by Tab or by a click.
    ''' </summary>
    Private Sub txt_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMessage.Enter, txtAck.Enter, txtAddress.Enter, txtMemAddress.Enter, txtMemData.Enter, txtDD.Enter, txtMN.Enter, txtHH.Enter, txtYY.Enter, txtMM.Enter
        Dim T As TextBox = CType(sender, TextBox)
        T.SelectAll() ' select all when gaining focus
    End Sub
    Private Sub txt_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtMessage.MouseDown, txtAck.MouseDown, txtAddress.MouseDown, txtMemAddress.MouseDown, txtMemData.MouseDown, txtDD.MouseDown, txtMN.MouseDown, txtHH.MouseDown, txtYY.MouseDown, txtMM.MouseDown
        Dim T As TextBox = CType(sender, TextBox)
        T.SelectAll() ' select all when mouse is clicked
    End Sub
    ''' <summary>
    ''' Decimal boxes: a keystroke is swallowed by setting Handled when InputDigit rejects its
    ''' character code. The empty Then branch lets accepted keys through unchanged. txtAck gets no
    ''' key filter from either handler.
    ''' </summary>
    Private Sub txtDec_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAddress.KeyPress, txtMemAddress.KeyPress, txtDD.KeyPress, txtMN.KeyPress, txtHH.KeyPress, txtYY.KeyPress, txtMM.KeyPress
        If InputDigit(Asc(e.KeyChar)) Then
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Hex boxes: characters that InputHexDigit rejects are swallowed the same way. btnSend_Click
    ''' later reads txtMessage as two-digit hex pairs.
    ''' </summary>
    Private Sub txtHex_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMessage.KeyPress, txtMemData.KeyPress
        If InputHexDigit(Asc(e.KeyChar)) Then
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The address is kept between 1 and 255. Val reads empty or non-numeric text as 0, so such
    ''' input becomes "1", and 300 becomes "255". The message is then rebuilt with the current
    ''' MsgType.
    ''' </summary>
    Private Sub txtAddress_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAddress.LostFocus
        If Val(txtAddress.Text) < 1 Then txtAddress.Text = "1"
        If Val(txtAddress.Text) > 255 Then txtAddress.Text = "255"
        BuildMessage(MsgType) ' address just changed
    End Sub
    ''' <summary>
    ''' Memory address and data are not range-checked here; leaving either box only rebuilds the
    ''' message.
    ''' </summary>
    Private Sub txtMemory_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMemAddress.LostFocus, txtMemData.LostFocus
        BuildMessage(MsgType) ' memory location changed
    End Sub
    Private Sub txtHH_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHH.LostFocus
        ' Only the upper bound is enforced, so 30 becomes "23", while an empty box reads as 0 and
        ' is left as it is.
        If Val(txtHH.Text) > 23 Then txtHH.Text = "23"
        BuildMessage(MsgType) ' hours just changed
    End Sub
    Private Sub txtMM_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMM.LostFocus
        ' Same rule for minutes: 75 becomes "59", and nothing below 0 can be typed through the
        ' digit filter.
        If Val(txtMM.Text) > 59 Then txtMM.Text = "59"
        BuildMessage(MsgType) ' minutes just changed
    End Sub
    Private Sub txtDD_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDD.LostFocus
        ' Only values above 31 are cut, so a day of 0 is not raised to 1.
        If Val(txtDD.Text) > 31 Then txtDD.Text = "31"
        BuildMessage(MsgType) ' date just changed
    End Sub
    Private Sub txtMN_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMN.LostFocus
        ' Only values above 12 are cut, so month 0 passes through unchanged.
        If Val(txtMN.Text) > 12 Then txtMN.Text = "12"
        BuildMessage(MsgType) ' month just changed
    End Sub
    ''' <summary>
    ''' The year gets no range check on leaving, and the message is only rebuilt.
    ''' </summary>
    Private Sub txtYY_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtYY.LostFocus
        BuildMessage(MsgType) ' year just changed
    End Sub
    ''' <summary>
    ''' This also fires when tmrRepeat_Tick sets SelectedIndex to a different day, so the message is
    ''' rebuilt then too.
    ''' </summary>
    Private Sub cmbDOW_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDOW.SelectedIndexChanged
        BuildMessage(MsgType) ' day of week just changed
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' The order matters. Pending receives are waited out before the driver is locked to this
    ''' form's handle, and the retry count from SetRetry is stored in MaxRetry before sending. Only
    ''' a send that SendDXP reports as done goes on to GetAcknowledge and ShowAcknowledge. The lock
    ''' is cleared and the cursor restored on both paths. lblStatus is emptied first and passed to
    ''' SendDXP. Neither argument is used, which lets tmrRepeat_Tick call this with Nothing.
    ''' </summary>
    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        ' Param0 to Param3 are the four two-digit hex pairs of txtMessage, Param0 being the
        ' leftmost pair.
        Dim Param0, Param1, Param2, Param3 As Byte

        ' wait
        Cursor.Current = Cursors.WaitCursor

        ' extract functional code and parameters
        txtMessage.Text = RightStr("00000000" & txtMessage.Text, 8)
        ' The box is first left-padded with zeros to eight characters and written back, so "1A2B"
        ' becomes "00001A2B". That gives Param0 = 0, Param1 = 0, Param2 = &H1A and Param3 = &H2B.
        ' Longer text keeps only its rightmost eight characters. Each pair is converted with the
        ' &H prefix, so a pair of hex digits always fits a Byte (00 to FF).
        Param0 = CType("&H" & MidStr(txtMessage.Text, 1, 2), Byte)
        Param1 = CType("&H" & MidStr(txtMessage.Text, 3, 2), Byte)
        Param2 = CType("&H" & MidStr(txtMessage.Text, 5, 2), Byte)
        Param3 = CType("&H" & MidStr(txtMessage.Text, 7, 2), Byte)

        ' clear message status
        lblStatus.Text = ""

        ' wait for any pending receives
        DXPDriver.clsDriver.WaitPendingRx()

        ' lock
        DXPDriver.clsDriver.Locked = Me.Handle

        ' get retry
        MaxRetry = DXPDriver.clsDriver.SetRetry()

        ' send the message
        If SendDXP(MsgCode, Param0, Param1, Param2, Param3, lblStatus) Then

            ' wait for acknowledge
            GetAcknowledge(Param0, Param1, Param2, Param3)

            ' show acknowledged codes
            ShowAcknowledge(Param0, Param1, Param2, Param3)
        End If

        ' unlock
        DXPDriver.clsDriver.Locked = Nothing

        ' finish
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' The repeat timer runs only while the box is ticked; unticking it stops further automatic
    ''' sends.
    ''' </summary>
    Private Sub chkEnableRepeat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnableRepeat.CheckedChanged
        tmrRepeat.Enabled = chkEnableRepeat.Checked
    End Sub
    ''' <summary>
    ''' On each tick the driver is checked first, and the tick is skipped while Busy is set.
    ''' Otherwise the shown day and time move on by one minute, and the message is rebuilt and sent,
    ''' so repeated sends step through the week minute by minute.
    ''' </summary>
    Private Sub tmrRepeat_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRepeat.Tick
        Dim DOW, HH, MM As Integer
        ' T holds what EncodeTime builds from SelectedIndex + 1 and the hour and minute text. The
        ' +1 step and the wrap below treat it as a count of minutes within the week.
        Dim T As UInt16

        ' busy?
        If DXPDriver.clsDriver.Busy Then Exit Sub

        ' retrieve current settings
        T = EncodeTime(cmbDOW.SelectedIndex + 1, txtHH.Text, txtMM.Text)

        ' increment minute
        T = T + 1
        ' A week has 7 * 24 * 60 = 10080 minutes, so T wraps after the last one: 10079 + 1 =
        ' 10080, which becomes 0.
        If T >= 7 * 24 * 60 Then T = 0
        ' DecodeTime gets T as a high and a low byte: for 10079, T \ 256 = 39 and T And 255 = 95,
        ' since 39 * 256 + 95 = 10079. The DOW it fills goes straight into SelectedIndex, whereas
        ' EncodeTime was given SelectedIndex + 1, so the two calls must agree on that offset.
        DecodeTime(T \ 256, T And 255, DOW, HH, MM)

        ' send
        cmbDOW.SelectedIndex = DOW
        ' Hour and minute are shown as two digits, so 7 becomes "07".
        txtHH.Text = RightStr("00" & Format(HH, ""), 2)
        txtMM.Text = RightStr("00" & Format(MM, ""), 2)
        ' Setting Text in code does not raise the LostFocus handlers that rebuild typed changes.
        ' The message is therefore rebuilt here before btnSend_Click is called directly.
        BuildMessage(MsgType)

        ' send the message to DXP
        btnSend_Click(Nothing, Nothing)
    End Sub

End Class
