' Edits the configuration image of a DFCC2 module held in the shared byte array DFCC2EEPROM,
' moving it between the form's text boxes, the device (through clsDriver) and disk files.
' UpdateEEPROM packs the boxes into the array and UpdateForm unpacks the array into the boxes, so
' each device or file operation calls one of them on its side of the transfer. The array layout is
' byte 0 address, byte 1 flag bit, bytes 2 and 3 the two time values, bytes 16 to 19 two 16-bit
' thresholds high byte first, and from 128 on eight 16-byte text slots. Read and Program check the
' port, lock the driver to this form, confirm the module ID, and then walk the array one byte per
' driver call.
Option Compare Binary
Option Explicit On
Option Strict Off
Imports DXPDriver

Public Class frmDFCC2Cfg
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Disables the four buttons during a device transfer, so neither a second transfer nor a close
    ''' can start mid-sequence; Load and Save are not covered.
    ''' </summary>
    Private Sub EnableButton(ByVal b As Boolean)
        btnRead.Enabled = b
        btnProgram.Enabled = b
        btnID.Enabled = b
        btnClose.Enabled = b
    End Sub

    ''' <summary>
    ''' Always returns True; a non-numeric box, or a value over 255 in the byte fields, makes CByte
    ''' raise instead, which the Program handler's On Error Resume Next then steps past.
    ''' </summary>
    Private Function UpdateEEPROM() As Boolean
        'This function updates EEPROM data after reading text boxes in form.

        Dim Ctrl As System.Windows.Forms.Control
        Dim P As Integer
        Dim I As Integer
        Dim s As String

        ' Only bit 0 of byte 1 carries the checkbox; UpdateForm tests the same bit.
        If chkAddress.Checked Then
            DFCC2EEPROM(1) = 1
        Else
            DFCC2EEPROM(1) = 0
        End If

        'Module Address
        DFCC2EEPROM(0) = CByte(Me.txtAdd.Text)

        'Toff
        DFCC2EEPROM(2) = CByte(Me.txtTOff.Text)

        'ToffMin
        DFCC2EEPROM(3) = CByte(Me.txtTOffMin.Text)

        'Thresholds
        DFCC2EEPROM(16) = (CInt(Me.txtTh1.Text) \ 256) And &HFF
        ' High byte then low byte, e.g. 1000 gives 1000 \ 256 = 3 in byte 16 and 1000 And 255 =
        ' 232 in byte 17.
        DFCC2EEPROM(17) = (CInt(Me.txtTh1.Text)) And &HFF
        DFCC2EEPROM(18) = (CInt(Me.txtTh2.Text) \ 256) And &HFF
        DFCC2EEPROM(19) = (CInt(Me.txtTh2.Text)) And &HFF


        ' Each txtLoadN box is found by name among the form's top-level controls and owns the
        ' 16-byte slot starting at 128 + 16 * (N - 1).
        For I = 1 To 8
            s = "txtLoad" & Format(I)
            For Each Ctrl In Me.Controls
                If TypeOf Ctrl Is System.Windows.Forms.TextBox Then
                    If Ctrl.Name = s Then
                        For P = 1 To Len(Ctrl.Text)
                            ' For txtLoad2 the first character goes to 128 + 16 + 0 = 144.
                            DFCC2EEPROM(128 + 16 * (I - 1) + P - 1) = Asc(MidStr(Ctrl.Text, P, 1))
                        Next P
                        ' Zero-fills the rest of the slot so a shorter name clears characters left
                        ' from an earlier one.
                        For P = Len(Ctrl.Text) + 1 To 16
                            DFCC2EEPROM(128 + 16 * (I - 1) + P - 1) = CByte(0)
                        Next P
                        Exit For
                    End If
                End If
            Next Ctrl
        Next I

        UpdateEEPROM = True

    End Function

    ''' <summary>
    ''' Reverses UpdateEEPROM field by field; txtAdd is not touched, so byte 0 from a read or file
    ''' does not replace the address typed in the box.
    ''' </summary>
    Private Sub UpdateForm()
        'This subroutine updates the text boxes after reading the EEPROM
        Dim Ctrl As System.Windows.Forms.Control
        Dim I As Integer
        Dim J As Integer
        Dim C As Byte
        Dim s As String

        If (DFCC2EEPROM(1) And 1) <> 0 Then
            chkAddress.Checked = True
        Else
            chkAddress.Checked = False
        End If
        'Toff
        txtTOff.Text = Format(DFCC2EEPROM(2))

        'ToffMin
        txtTOffMin.Text = Format(DFCC2EEPROM(3))

        'Thresholds
        txtTh1.Text = Format(CLng(DFCC2EEPROM(16)) * 256 + (DFCC2EEPROM(17) And &HFFS))
        ' Rebuilds the 16-bit value, e.g. bytes 3 and 232 give 3 * 256 + 232 = 1000.
        txtTh2.Text = Format(CLng(DFCC2EEPROM(18)) * 256 + (DFCC2EEPROM(19) And &HFFS))
        For I = 1 To 8
            s = "txtLoad" & Format(I)
            For Each Ctrl In Me.Controls
                If TypeOf Ctrl Is System.Windows.Forms.TextBox Then
                    If Ctrl.Name = s Then
                        Ctrl.Text = ""
                        For J = 0 To 15
                            ' A slot's text ends at its first zero byte or after 16 characters.
                            C = DFCC2EEPROM(128 + 16 * (I - 1) + J)
                            If C = 0 Then Exit For
                            Ctrl.Text = Ctrl.Text & Chr(C)
                        Next J
                        Exit For
                    End If
                End If
            Next Ctrl
        Next I
    End Sub

    ''' <summary>
    ''' Keeps the array in step with the boxes before hiding, so a later Save or reopen sees the
    ''' edited values.
    ''' </summary>
    Private Sub btnClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnClose.Click
        UpdateEEPROM()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Any failing ID check or byte read jumps to Done, leaving the array partly updated and the
    ''' boxes unrefreshed; On Error Resume Next makes runtime errors fall through to the next
    ''' statement.
    ''' </summary>
    Private Sub btnRead_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnRead.Click
        Dim SaveLocked As IntPtr
        Dim I As Integer
        Dim ADD As Byte

        On Error Resume Next

        ' A closed port opens the driver dialog; if the port is still closed afterwards the
        ' handler quits before touching the buttons or the lock.
        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If

        EnableButton(False)

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry()

        ' Option Strict Off lets the box text convert implicitly to a Byte here.
        ADD = Me.txtAdd.Text

        If Not ReadID(Me.txtAdd.Text, CByte(110), CByte(185), Me.lblStatus) Then GoTo Done

        ' Bytes 0 to 19 and then 128 to the array's end are read; each reply byte is taken from
        ' RxData(3).
        For I = 0 To 19
            If Not ReadDFINEEPROM(ADD, CByte(I), Me.lblStatus) Then GoTo Done
            DFCC2EEPROM(I) = clsDriver.get_RxData(3)
        Next I
        ' The upper bound follows the array's current size, which a longer loaded file can
        ' enlarge.
        For I = 128 To UBound(DFCC2EEPROM)
            If Not ReadDFINEEPROM(ADD, CByte(I), Me.lblStatus) Then GoTo Done
            DFCC2EEPROM(I) = clsDriver.get_RxData(3)
        Next I

        Me.lblStatus.Text = ""
        Call UpdateForm()

Done:
        EnableButton(True)
        ' Locked is set back to SaveLocked, which holds the default IntPtr because nothing assigns
        ' it.
        clsDriver.Locked = SaveLocked

    End Sub

    ''' <summary>
    ''' Pushes the boxes into the array, confirms the ID, then writes 0 to byte 15, the settings
    ''' bytes, 165 to byte 15, and finally the text slots; byte 0 itself is not written.
    ''' </summary>
    Private Sub btnProgram_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnProgram.Click
        Dim SaveLocked As IntPtr
        Dim I As Integer
        Dim Addr As Byte

        On Error Resume Next

        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If

        EnableButton(False)

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry()

        Addr = Me.txtAdd.Text

        If Not UpdateEEPROM() Then GoTo Done

        If Not ReadID(Me.txtAdd.Text, CByte(110), CByte(185), Me.lblStatus) Then GoTo Done

        If Not ProgramDFINEEPROM(Addr, 15, CByte(0), Me.lblStatus) Then GoTo Done

        If Not ProgramDFINEEPROM(Addr, 1, DFCC2EEPROM(1), Me.lblStatus) Then GoTo Done
        If Not ProgramDFINEEPROM(Addr, 2, DFCC2EEPROM(2), Me.lblStatus) Then GoTo Done
        If Not ProgramDFINEEPROM(Addr, 3, DFCC2EEPROM(3), Me.lblStatus) Then GoTo Done
        If Not ProgramDFINEEPROM(Addr, 16, DFCC2EEPROM(16), Me.lblStatus) Then GoTo Done
        If Not ProgramDFINEEPROM(Addr, 17, DFCC2EEPROM(17), Me.lblStatus) Then GoTo Done
        If Not ProgramDFINEEPROM(Addr, 18, DFCC2EEPROM(18), Me.lblStatus) Then GoTo Done
        If Not ProgramDFINEEPROM(Addr, 19, DFCC2EEPROM(19), Me.lblStatus) Then GoTo Done

        'Confirm EEPROM load
        If Not ProgramDFINEEPROM(Addr, 15, CByte(165), Me.lblStatus) Then GoTo Done

        For I = 128 To UBound(DFCC2EEPROM)
            If Not ProgramDFINEEPROM(Addr, I, DFCC2EEPROM(I), Me.lblStatus) Then GoTo Done
        Next I

        ' LMsg(2) is shown only after every write has succeeded.
        Me.lblStatus.Text = LMsg(2)

Done:
        EnableButton(True)
        clsDriver.Locked = SaveLocked

    End Sub

    ''' <summary>
    ''' Unlike Read and Program, this handler neither disables the buttons nor sets On Error.
    ''' </summary>
    Private Sub btnID_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnID.Click
        Dim SaveLocked As IntPtr

        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry()

        ' Val tolerates non-numeric text, giving 0 rather than raising.
        If ReadID(Val(Me.txtAdd.Text), CByte(110), CByte(185), Me.lblStatus) Then
            ' Reply byte 26 displays as 26 \ 16 = 1 and Hex(26 Mod 16) = "A", giving "1.A".
            Me.lblStatus.Text = "DFCC2 - Ver.: " & Format(clsDriver.get_RxData(3) \ 16) & "." & Hex(clsDriver.get_RxData(3) Mod 16)
        End If

        clsDriver.Locked = SaveLocked

    End Sub

    Private Sub btnLoad_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnLoad.Click

        dlgOpen.Filter = LMsg(184)
        dlgOpen.FilterIndex = 1
        dlgOpen.FileName = ""
        If dlgOpen.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If dlgOpen.FileName = "" Then Exit Sub
            ' Open and read errors are not caught in this handler.
            Dim fs As New System.IO.FileStream(dlgOpen.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Dim r As New System.IO.BinaryReader(fs)
            ' The array takes the file's length when the file is at least as long as the array, so
            ' the Read and Program loops run to the end of whatever was loaded. A shorter file only
            ' replaces the leading bytes and the array keeps its size.
            Dim data() As Byte = r.ReadBytes(fs.Length)
            r.Close()
            If data.Length < DFCC2EEPROM.Length Then
                Array.Copy(data, DFCC2EEPROM, data.Length)
            Else
                DFCC2EEPROM = data
            End If
            ' Refreshes the boxes from the loaded bytes; txtAdd keeps its current text.
            UpdateForm()
        End If

    End Sub

    ''' <summary>
    ''' Writes the whole array, so bytes no box maps to (4 to 15, 20 to 127) keep whatever the last
    ''' read or load left there.
    ''' </summary>
    Private Sub btnSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnSave.Click

        dlgSave.Filter = LMsg(184)
        dlgSave.FilterIndex = 1
        dlgSave.DefaultExt = ".CC"
        If dlgSave.ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso dlgSave.FileName <> "" Then
            Try
                ' The array is refreshed from the boxes before writing, so the file matches the
                ' form. Write errors are shown to the user.
                UpdateEEPROM()
                System.IO.File.WriteAllBytes(dlgSave.FileName, DFCC2EEPROM)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Pushes the designer's box values into the array and shows them back, so array and boxes
    ''' agree before any transfer.
    ''' </summary>
    Private Sub frmDFCC2Cfg_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Call UpdateEEPROM()
        Call UpdateForm()
    End Sub

    Private Sub frmDFCC2Cfg_FormClosing(ByVal eventSender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' A user close hides the form and keeps its instance and contents; closes for other
        ' reasons go ahead.
        If e.CloseReason = System.Windows.Forms.CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Selecting the whole text on entry or click makes typing replace the value.
    ''' </summary>
    Private Sub txtBoxes_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAdd.Enter, txtLoad1.Enter, txtLoad2.Enter, txtLoad3.Enter, txtLoad4.Enter, txtLoad5.Enter, txtLoad6.Enter, txtLoad7.Enter, txtLoad8.Enter, txtTOff.Enter, txtTOffMin.Enter, txtTh1.Enter, txtTh2.Enter
        Dim eventSender2 As System.Windows.Forms.TextBox
        eventSender2 = CType(eventSender, System.Windows.Forms.TextBox)
        eventSender2.SelectAll()
    End Sub

    ''' <summary>
    ''' Keys that InputDigit accepts pass through; every other key, Enter included, is suppressed,
    ''' and Enter also moves focus along the fixed chain ending at btnProgram.
    ''' </summary>
    Private Sub txtBoxes_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtAdd.KeyPress, txtTh1.KeyPress, txtTh2.KeyPress, txtTOff.KeyPress, txtTOffMin.KeyPress
        Dim eventSender2 As System.Windows.Forms.TextBox
        eventSender2 = CType(eventSender, System.Windows.Forms.TextBox)
        If InputDigit(Asc(eventArgs.KeyChar)) Then
            ' ok
        Else
            If Asc(eventArgs.KeyChar) = 13 Then
                Select Case eventSender2.Name
                    Case "txtAdd"
                        txtLoad1.Focus()
                    Case "txtTOff"
                        txtTOffMin.Focus()
                    Case "txtTOffMin"
                        txtTh1.Focus()
                    Case "txtTh1"
                        txtTh2.Focus()
                    Case "txtTh2"
                        btnProgram.Focus()
                End Select
            End If
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Name boxes accept any character; Enter advances through txtLoad1 to txtLoad8 and then to
    ''' txtTOff.
    ''' </summary>
    Private Sub txtLoad_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtLoad1.KeyPress, txtLoad2.KeyPress, txtLoad3.KeyPress, txtLoad4.KeyPress, txtLoad5.KeyPress, txtLoad6.KeyPress, txtLoad7.KeyPress, txtLoad8.KeyPress
        Dim eventSender2 As System.Windows.Forms.TextBox
        eventSender2 = CType(eventSender, System.Windows.Forms.TextBox)
        If Asc(eventArgs.KeyChar) = 13 Then
            Select Case eventSender2.Name
                Case "txtLoad1"
                    txtLoad2.Focus()
                Case "txtLoad2"
                    txtLoad3.Focus()
                Case "txtLoad3"
                    txtLoad4.Focus()
                Case "txtLoad4"
                    txtLoad5.Focus()
                Case "txtLoad5"
                    txtLoad6.Focus()
                Case "txtLoad6"
                    txtLoad7.Focus()
                Case "txtLoad7"
                    txtLoad8.Focus()
                Case "txtLoad8"
                    txtTOff.Focus()
            End Select
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtBoxes_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtAdd.MouseDown, txtLoad1.MouseDown, txtLoad2.MouseDown, txtLoad3.MouseDown, txtLoad4.MouseDown, txtLoad5.MouseDown, txtLoad6.MouseDown, txtLoad7.MouseDown, txtLoad8.MouseDown, txtTOff.MouseDown, txtTOffMin.MouseDown, txtTh1.MouseDown, txtTh2.MouseDown
        Dim eventSender2 As System.Windows.Forms.TextBox
        eventSender2 = CType(eventSender, System.Windows.Forms.TextBox)
        eventSender2.SelectAll()
    End Sub

    ''' <summary>
    ''' Clamps the address to 1 to 246; empty or non-numeric text has Val 0 and becomes "1".
    ''' </summary>
    Private Sub txtAdd_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAdd.LostFocus
        Dim eventSender2 As System.Windows.Forms.TextBox
        eventSender2 = CType(eventSender, System.Windows.Forms.TextBox)
        ' The clamp runs only when focus leaves, so a button that reads the box before that sees
        ' the unclamped text.
        If Val(eventSender2.Text) < 1 Then
            eventSender2.Text = "1"
        End If
        If Val(eventSender2.Text) > 246 Then
            eventSender2.Text = "246"
        End If
    End Sub

    ''' <summary>
    ''' Clamps to 1 to 30, inside the Byte range that CByte needs in UpdateEEPROM.
    ''' </summary>
    Private Sub txtTOff_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTOff.LostFocus
        Dim eventSender2 As System.Windows.Forms.TextBox
        eventSender2 = CType(eventSender, System.Windows.Forms.TextBox)
        If Val(eventSender2.Text) < 1 Then
            eventSender2.Text = "1"
        End If
        If Val(eventSender2.Text) > 30 Then
            eventSender2.Text = "30"
        End If
    End Sub
    ''' <summary>
    ''' Clamps to 10 to 30; the lower bound is 10, not 1 as for txtTOff.
    ''' </summary>
    Private Sub txtTOffMin_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTOffMin.LostFocus
        Dim eventSender2 As System.Windows.Forms.TextBox
        eventSender2 = CType(eventSender, System.Windows.Forms.TextBox)
        If Val(eventSender2.Text) < 10 Then
            eventSender2.Text = "10"
        End If
        If Val(eventSender2.Text) > 30 Then
            eventSender2.Text = "30"
        End If
    End Sub


    ''' <summary>
    ''' Clamps both thresholds to 1 to 12000, which fits the two bytes each is stored in.
    ''' </summary>
    Private Sub txtTh_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTh1.LostFocus, txtTh2.LostFocus
        Dim eventSender2 As System.Windows.Forms.TextBox
        eventSender2 = CType(eventSender, System.Windows.Forms.TextBox)
        If Val(eventSender2.Text) < 1 Then
            eventSender2.Text = "1"
        End If
        If Val(eventSender2.Text) > 12000 Then
            eventSender2.Text = "12000"
        End If
    End Sub

End Class
