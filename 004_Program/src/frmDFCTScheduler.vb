' Reads, edits, writes and stores a 256-byte table held in DFCTEEPROM, and shows its schedule
' bytes through fourteen day controls of 12 bytes each. Each device action (ID, Read, Program)
' follows the same order: open the port if it is closed, wait for pending receive data, lock the
' driver to this form's handle, set MaxRetry, identify the device, transfer bytes, then clear the
' lock. TargetId picks which device ids are tried and which read or write routines are used. Load
' and Save move the table to and from a file, and the copy buttons duplicate one day's block into
' the next.
#Region "Imports"
Imports DXPDriver
#End Region

Public Class frmDFCTScheduler

    ''' <summary>
    ''' Defaults to 159, which selects the ReadID/ReadDFINEEPROM path; SetTargetId should be set
    ''' before the form is activated, because the title is renamed from it.
    ''' </summary>
    Private TargetId As Byte = 159

#Region "Buton Enable/Diable"
    ''' <summary>
    ''' Disables or re-enables every action button at once, so that no other action can start while
    ''' a read or program transfer is running.
    ''' </summary>
    Private Sub EnableButton(ByVal b As Boolean)
        btnRead.Enabled = b
        btnProgram.Enabled = b
        btnID.Enabled = b
        btnLoad.Enabled = b
        btnSave.Enabled = b
        btnLog.Enabled = b
        btnClose.Enabled = b
    End Sub
#End Region

    Public WriteOnly Property SetTargetId() As Byte
        Set(ByVal value As Byte)
            TargetId = value
        End Set
    End Property

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnID.Click
        Dim Command As Byte

        If clsDriver.PortOpen = False Then
            clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then Exit Sub
        End If

        clsDriver.WaitPendingRx()

        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry
        Command = DFCTEEPROM(0)
        If TargetId = 159 Then
            ' The version byte is RxData(3), split into nibbles: high nibble in decimal, low
            ' nibble in hex. For example, 26 (0x1A) gives 26 \ 16 = 1 and 26 Mod 16 = 10, so the
            ' label shows "1.A".
            If ReadID(Command, 110, 159, lblStatus) Then lblStatus.Text = "DFCT - Ver.: " + Format(clsDriver.RxData(3) \ 16, "") + "." + Hex(clsDriver.RxData(3) Mod 16)
        ElseIf TargetId = 197 Then
            If ReadID(Command, 110, 181, lblStatus) Then
                lblStatus.Text = "DF8IT - Ver.: " + Format(clsDriver.RxData(3) \ 16, "") + "." + Hex(clsDriver.RxData(3) Mod 16)
            ElseIf ReadID(Command, 110, 197, lblStatus) Then
                lblStatus.Text = "DF8IT - Ver.: " + Format(clsDriver.RxData(3) \ 16, "") + "." + Hex(clsDriver.RxData(3) Mod 16)
            End If
        ElseIf TargetId = 106 Then
            If ReadID(Command, 110, 106, lblStatus) Then lblStatus.Text = "DFIGLASS/CT - Ver.: " + Format(clsDriver.RxData(3) \ 16, "") + "." + Hex(clsDriver.RxData(3) Mod 16)
        Else
            If ReadID(Command, 110, 10, lblStatus) Then
                lblStatus.Text = "DF8RIT - Ver.: " + Format(clsDriver.RxData(3) \ 16, "") + "." + Hex(clsDriver.RxData(3) Mod 16)
            ElseIf ReadID(Command, 110, 42, lblStatus) Then
                lblStatus.Text = "DF8RIT - Ver.: " + Format(clsDriver.RxData(3) \ 16, "") + "." + Hex(clsDriver.RxData(3) Mod 16)
            End If
        End If

        clsDriver.Locked = Nothing
    End Sub

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        Dim Command As Byte
        Dim iLoop As Integer

        If clsDriver.PortOpen = False Then
            clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then Exit Sub
        End If

        EnableButton(False)

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry
        Command = DFCTEEPROM(0)
        ' A snapshot of the whole table, so that a failed read part-way can restore it rather than
        ' leave a mix of old and device bytes.
        Dim Saved As Array = DirectCast(DFCTEEPROM.Clone(), Array)

        If TargetId = 159 Then
            If Not ReadID(Command, 110, 159, lblStatus) Then GoTo Finish
            For iLoop = LBound(DFCTEEPROM) To UBound(DFCTEEPROM)
                If Not ReadDFINEEPROM(Command, iLoop, lblStatus) Then GoTo Finish
                DFCTEEPROM(iLoop) = clsDriver.RxData(3)
            Next
        ElseIf TargetId = 106 Then
            If Not ReadID(Command, 110, 106, lblStatus) Then GoTo Finish
            For iLoop = LBound(DFCTEEPROM) To UBound(DFCTEEPROM)
                If Not ReadDFINEEPROM(Command, iLoop, lblStatus) Then GoTo Finish
                DFCTEEPROM(iLoop) = clsDriver.RxData(3)
            Next
        Else
            If Not ReadID(Command, 110, 10, lblStatus) Then
                If Not ReadID(Command, 110, 42, lblStatus) Then
                    If Not ReadID(Command, 110, 181, lblStatus) Then
                        If Not ReadID(Command, 110, 197, lblStatus) Then GoTo Finish
                    End If
                End If
            End If

            For iLoop = LBound(DFCTEEPROM) To UBound(DFCTEEPROM)
                ' Here the device address is offset by &H300, so table index 88 is read from
                ' address &H358.
                If Not ReadDFINXEEPROM(Command, &H300 + iLoop, lblStatus) Then GoTo Finish
                DFCTEEPROM(iLoop) = clsDriver.RxData(3)
            Next
        End If

        ' The loop has overwritten index 0 with a device byte, so it is put back to Command, the
        ' value taken from the table before the read.
        DFCTEEPROM(0) = Command
        ' Clearing the snapshot marks success, so the restore at Finish is skipped and the freshly
        ' read table is kept.
        Saved = Nothing

        UpdateTable()
        lblStatus.Text = ""

Finish:
        ' Reached by both success and failure. Only a failed read still has the snapshot, which
        ' then overwrites the whole table.
        If Saved IsNot Nothing Then Array.Copy(Saved, DFCTEEPROM, Saved.Length)
        EnableButton(True)
        clsDriver.Locked = Nothing
    End Sub

    Private Sub btnProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgram.Click
        Dim Command As Byte
        Dim iLoop As Integer

        If clsDriver.PortOpen = False Then
            clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then Exit Sub
        End If

        EnableButton(False)

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry
        Command = DFCTEEPROM(0)

        If TargetId = 159 Then
            If Not ReadID(Command, 110, 159, lblStatus) Then GoTo Finish
            ' Only indices 88 to 255 are written, which are the fourteen 12-byte day blocks; bytes
            ' below 88 are sent to the device only as the Command byte.
            For iLoop = 88 To 255
                If Not ProgramDFINEEPROM(Command, iLoop, DFCTEEPROM(iLoop), lblStatus) Then GoTo Finish
            Next
        ElseIf TargetId = 106 Then
            If Not ReadID(Command, 110, 106, lblStatus) Then GoTo Finish
            For iLoop = 88 To 255
                If Not ProgramDFINEEPROM(Command, iLoop, DFCTEEPROM(iLoop), lblStatus) Then GoTo Finish
            Next
        Else
            If Not ReadID(Command, 110, 10, lblStatus) Then
                If Not ReadID(Command, 110, 42, lblStatus) Then
                    If Not ReadID(Command, 110, 181, lblStatus) Then
                        If Not ReadID(Command, 110, 197, lblStatus) Then GoTo Finish
                    End If
                End If
            End If

            For iLoop = 88 To 255
                If Not ProgramDFINXEEPROM(Command, &H300 + iLoop, DFCTEEPROM(iLoop), lblStatus) Then GoTo Finish
            Next
        End If

        ' The reset runs only after every byte has been written, and the success message appears
        ' only if the reset succeeds as well.
        If Not ResetDFIN(Command, lblStatus) Then GoTo Finish
        lblStatus.Text = LMsg(2)

Finish:
        EnableButton(True)
        clsDriver.Locked = Nothing
    End Sub

    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        Dim iFNum As Integer = FreeFile()
        Dim FName As String
        Dim iLoop As Integer

        dlgOpen.Filter = LMsg(68)
        dlgOpen.FilterIndex = 1
        dlgOpen.FileName = ""
        If dlgOpen.ShowDialog <> DialogResult.OK Then Exit Sub
        FName = dlgOpen.FileName
        FileOpen(iFNum, FName, OpenMode.Binary, OpenAccess.Read)
        ' Reads one byte per table entry, in order from the start of the file, so a saved file is
        ' expected to hold the table bytes in the same order.
        For iLoop = LBound(DFCTEEPROM) To UBound(DFCTEEPROM)
            FileGet(iFNum, DFCTEEPROM(iLoop))
        Next
        FileClose(iFNum)

        UpdateTable()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim iFNum As Integer = FreeFile()
        Dim FName As String

        dlgSave.Filter = LMsg(68)
        dlgSave.FilterIndex = 1
        dlgSave.DefaultExt = ".dck"
        If dlgSave.ShowDialog <> DialogResult.OK Then Exit Sub
        FName = dlgSave.FileName
        FileOpen(iFNum, FName, OpenMode.Binary, OpenAccess.ReadWrite)
        ' Writes the whole array in one call, in index order, which matches the byte-by-byte order
        ' that Load reads back.
        FilePut(iFNum, DFCTEEPROM)
        FileClose(iFNum)
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopySatW.Click, btnCopySunW.Click, btnCopyFriW.Click, _
    btnCopyThuW.Click, btnCopyWedW.Click, btnCopyTueW.Click, btnCopyMonW.Click, btnCopySatS.Click, btnCopySunS.Click, btnCopyFriS.Click, _
    btnCopyThuS.Click, btnCopyWedS.Click, btnCopyTueS.Click, btnCopyMonS.Click
        ' The button's Tag holds the source block number: 0 to 6 for the first set of days,
        ' starting at 88, and 7 to 13 for the second set, starting at 172.
        Dim IncDay As Integer = CInt(DirectCast(sender, Button).Tag)
        Dim lLoop As Integer

        Select Case IncDay
            ' Copies the block to the next day in the same set. For example, Tag 2 copies bytes
            ' 112..123 onto 124..135.
            Case 0 To 5
                For lLoop = 0 To 11
                    DFCTEEPROM((88 + ((IncDay + 1) * 12)) + lLoop) = DFCTEEPROM((88 + ((IncDay + 0) * 12)) + lLoop)
                Next lLoop
            ' The last day of the first set (bytes 160..171) wraps around onto its first day
            ' (bytes 88..99).
            Case 6
                For lLoop = 0 To 11
                    DFCTEEPROM(88 + lLoop) = DFCTEEPROM((88 + ((IncDay + 0) * 12)) + lLoop)
                Next lLoop
            ' Same rule for the second set. For example, Tag 8 copies 184..195 onto 196..207.
            Case 7 To 12
                For lLoop = 0 To 11
                    DFCTEEPROM((172 + ((IncDay - 7 + 1) * 12)) + lLoop) = DFCTEEPROM((172 + ((IncDay - 7 + 0) * 12)) + lLoop)
                Next lLoop
            ' The last day of the second set (bytes 244..255) wraps around onto its first day
            ' (bytes 172..183).
            Case 13
                For lLoop = 0 To 11
                    DFCTEEPROM(172 + lLoop) = DFCTEEPROM((172 + ((IncDay - 7 + 0) * 12)) + lLoop)
                Next lLoop
        End Select

        UpdateTable()
    End Sub

    Private Sub btnLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLog.Click
        Dim frm As New frmDFCTLog

        ' The log form receives this form's target id before it is shown through ShowDialogForm,
        ' and the table is redrawn afterwards.
        frm.SetTargetId = TargetId
        ShowDialogForm(frm, "Program")

        UpdateTable()
    End Sub

    Private Sub frmDFCTScheduler_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Only ids 42, 197 and 106 rename the title. Once "DFCT" has been replaced it no longer
        ' appears, so later activations leave the title unchanged.
        If TargetId = 42 Then
            Me.Text = Me.Text.Replace("DFCT", "DF8RIT")
        ElseIf TargetId = 197 Then
            Me.Text = Me.Text.Replace("DFCT", "DF8IT")
        ElseIf TargetId = 106 Then
            Me.Text = Me.Text.Replace("DFCT", "DFIGLASS/CT")
        End If
    End Sub

    Private Sub frmDFCTScheduler_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' A user close only hides the form, so the instance and its TargetId and table view are
        ' kept for reuse; other close reasons, such as application exit, close the form normally.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub frmDFCTScheduler_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Index ties each day control to its 12-byte block, in the same 0 to 13 numbering as the
        ' copy buttons' Tag values.
        ucMonW.Index = 0
        ucTueW.Index = 1
        ucWedW.Index = 2
        ucThuW.Index = 3
        ucFriW.Index = 4
        ucSatW.Index = 5
        ucSunW.Index = 6
        ucMonS.Index = 7
        ucTueS.Index = 8
        ucWedS.Index = 9
        ucThuS.Index = 10
        ucFriS.Index = 11
        ucSatS.Index = 12
        ucSunS.Index = 13

        ' Both sets of day controls share the same seven day names, taken from LMsg 69 to 75.
        ucMonW.DayName = LMsg(69)
        ucTueW.DayName = LMsg(70)
        ucWedW.DayName = LMsg(71)
        ucThuW.DayName = LMsg(72)
        ucFriW.DayName = LMsg(73)
        ucSatW.DayName = LMsg(74)
        ucSunW.DayName = LMsg(75)
        ucMonS.DayName = LMsg(69)
        ucTueS.DayName = LMsg(70)
        ucWedS.DayName = LMsg(71)
        ucThuS.DayName = LMsg(72)
        ucFriS.DayName = LMsg(73)
        ucSatS.DayName = LMsg(74)
        ucSunS.DayName = LMsg(75)

        UpdateTable()
    End Sub

    Private Sub UpdateTable()
        ' Each day control draws its own 12 bytes of DFCTEEPROM, so repainting them shows the table.
        For Each uc As ucDFCTDay In New ucDFCTDay() {ucMonW, ucTueW, ucWedW, ucThuW, ucFriW, ucSatW, ucSunW, _
                                                      ucMonS, ucTueS, ucWedS, ucThuS, ucFriS, ucSatS, ucSunS}
            uc.Refresh()
        Next
    End Sub
End Class
