Imports System.Math
Imports System.Diagnostics.Debug
Imports DXPDriver


Partial Public Class frmDFDALI64Cfg
    Inherits System.Windows.Forms.Form

    Private Sub btn132_Click(sender As System.Object, e As System.EventArgs) Handles btn132.Click
        dgvGroup.FirstDisplayedScrollingColumnIndex = 0
        is3364 = False
    End Sub

    Private Sub btn3364_Click(sender As System.Object, e As System.EventArgs) Handles btn3364.Click
        dgvGroup.FirstDisplayedScrollingColumnIndex = 33
        is3364 = True
    End Sub

    ''' <summary>
    ''' Sets Destination and ByteH for the broadcast, group or single option. Returns False when
    ''' the group or single box holds no number; with no option checked both keep their values.
    ''' </summary>
    Private Function SetDestination() As Boolean
        Try
            If optBroadcast.Checked Then
                Destination = 0
                ByteH = BROADCAST
            ElseIf optGroup.Checked Then
                Destination = (CInt((txtGroup.Text)) - 1) + CMD_GROUP1
                ByteH = CMD_NOP + 2 * CInt((txtGroup.Text)) - 1
            ElseIf optSingle.Checked Then
                Destination = (CInt(txtSingle.Text) - 1) + 1
                ByteH = 2 * CInt(txtSingle.Text) - 1
            End If
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Asks for confirmation and checks the module with ReadID. If chkMin is checked, it sends
    ''' command 137 straight to Destination. Otherwise it stores the level in four frames: 163 on
    ''' CMD_GENERICH, the level as CMD_GENERICL_ONCE, ByteH on CMD_GENERICH, and the store code as
    ''' CMD_GENERICL_TWICE.
    ''' </summary>
    Private Sub btnMin_Click(sender As System.Object, e As System.EventArgs) Handles btnMin.Click
        Dim Ans As Integer

        ' When the port is closed, the driver window is shown once. If the port is still closed
        ' after it, nothing is sent.
        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If
        Ans = MsgBox(LMsg(85), MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, Me.Text)
        If Ans <> vbYes Then
            Exit Sub
        End If
        ' Blocks until the driver reports it is no longer busy, so the ReadID below does not
        ' overlap a transfer already in progress.
        While clsDriver.Busy

        End While
        lblStatus.Text = ""
        ' A failed ReadID leaves before the wait cursor is set, so there is nothing to restore on
        ' this path.
        If Not ReadID(ModuleAddress, 111, 179, lblStatus) Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        lblStatus.Text = LMsg(182)
        WaitFor(250)
        ' SetDestination fills Destination and ByteH, which the frames below use. It must run
        ' after the confirmation and before any of them.
        If Not SetDestination() Then GoTo Err
        If chkMin.Checked Then
            If Not SetDFOUT(16, ModuleAddress, Destination, 137) Then GoTo Err
        Else
            If Not SetDFOUT(16, ModuleAddress, CMD_GENERICH, 163) Then GoTo Err
            WaitFor(250)
            ' A level of 0 is sent as 0. Any other level is passed to Rescale after subtracting
            ' one, so a box holding 50 sends Rescale(49).
            If Val(txtMin.Text) = 0 Then
                ByteL = 0
            Else
                ByteL = Rescale(Val(txtMin.Text) - 1) 'valor em escala quântica
            End If
            If Not SetDFOUT(16, ModuleAddress, CMD_GENERICL_ONCE, CByte(ByteL)) Then GoTo Err
            WaitFor(250)
            ' ByteH selects the target set by SetDestination: broadcast, a group, or a single
            ' address.
            If Not SetDFOUT(16, ModuleAddress, CMD_GENERICH, CByte(ByteH)) Then GoTo Err
            WaitFor(250)
            ByteL = STORE_DTR_MIN_LEVEL
            If Not SetDFOUT(16, ModuleAddress, CMD_GENERICL_TWICE, CByte(ByteL)) Then GoTo Err
            ' The longer pause after the final frame gives the module time to store the value
            ' before the form accepts another command.
            WaitFor(1000)
        End If
        WaitFor(250)
' The success path and the error path both end here, so the cursor and status label are always
' reset once the wait cursor has been set.
ExitSub:
        Me.Cursor = Cursors.Default
        lblStatus.Text = ""
        Exit Sub
' Any failed step, including an empty destination box, shows one error message and then jumps to
' the shared cleanup.
Err:    MsgBox(LMsg(88), MsgBoxStyle.SystemModal + MsgBoxStyle.Critical, Me.Text)
        GoTo ExitSub
    End Sub

    ''' <summary>
    ''' Follows the same steps as btnMin_Click, using chkMax, direct command 138, txtMax and
    ''' STORE_DTR_MAX_LEVEL.
    ''' </summary>
    Private Sub btnMax_Click(sender As System.Object, e As System.EventArgs) Handles btnMax.Click
        Dim Ans As Integer

        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If
        Ans = MsgBox(LMsg(85), MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, Me.Text)
        If Ans <> vbYes Then
            Exit Sub
        End If
        While clsDriver.Busy

        End While
        lblStatus.Text = ""
        If Not ReadID(ModuleAddress, 111, 179, lblStatus) Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        lblStatus.Text = LMsg(182)
        WaitFor(250)
        If Not SetDestination() Then GoTo Err
        If chkMax.Checked Then
            If Not SetDFOUT(16, ModuleAddress, Destination, 138) Then GoTo Err
        Else
            If Not SetDFOUT(16, ModuleAddress, CMD_GENERICH, 163) Then GoTo Err
            WaitFor(250)
            If Val(txtMax.Text) = 0 Then
                ByteL = 0
            Else
                ByteL = Rescale(Val(txtMax.Text) - 1) 'valor em escala quântica
            End If
            If Not SetDFOUT(16, ModuleAddress, CMD_GENERICL_ONCE, CByte(ByteL)) Then GoTo Err
            WaitFor(250)
            If Not SetDFOUT(16, ModuleAddress, CMD_GENERICH, CByte(ByteH)) Then GoTo Err
            WaitFor(250)
            ByteL = STORE_DTR_MAX_LEVEL
            If Not SetDFOUT(16, ModuleAddress, CMD_GENERICL_TWICE, CByte(ByteL)) Then GoTo Err
            WaitFor(1000)
        End If
ExitSub:
        Me.Cursor = Cursors.Default
        lblStatus.Text = ""
        Exit Sub
Err:    MsgBox(LMsg(88), MsgBoxStyle.SystemModal + MsgBoxStyle.Critical, Me.Text)
        GoTo ExitSub
    End Sub

    ''' <summary>
    ''' Has no checkbox shortcut, so it always runs the four-frame store sequence, with
    ''' STORE_DTR_SYSTEM_FAILURE as the final code.
    ''' </summary>
    Private Sub btnBusF_Click(sender As System.Object, e As System.EventArgs) Handles btnBusF.Click
        Dim Ans As Integer

        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If
        Ans = MsgBox(LMsg(85), MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, Me.Text)
        If Ans <> vbYes Then
            Exit Sub
        End If
        While clsDriver.Busy

        End While
        lblStatus.Text = ""
        If Not ReadID(ModuleAddress, 111, 179, lblStatus) Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        lblStatus.Text = LMsg(182)
        WaitFor(250)
        If Not SetDestination() Then GoTo Err
        If Not SetDFOUT(16, ModuleAddress, CMD_GENERICH, 163) Then GoTo Err
        WaitFor(250)
        ' 0 is sent as 0 and 101 as BROADCAST. Values in between go through Rescale after
        ' subtracting one, so 1 sends Rescale(0).
        If Val(txtBusF.Text) = 0 Then
            ByteL = 0
        ElseIf Val(txtBusF.Text) = 101 Then
            ByteL = BROADCAST
        Else
            ByteL = Rescale(Val(txtBusF.Text) - 1) 'valor em escala quântica
        End If
        If Not SetDFOUT(16, ModuleAddress, CMD_GENERICL_ONCE, CByte(ByteL)) Then GoTo Err
        WaitFor(250)
        If Not SetDFOUT(16, ModuleAddress, CMD_GENERICH, CByte(ByteH)) Then GoTo Err
        WaitFor(250)
        ByteL = STORE_DTR_SYSTEM_FAILURE
        If Not SetDFOUT(16, ModuleAddress, CMD_GENERICL_TWICE, CByte(ByteL)) Then GoTo Err
        WaitFor(1000)
ExitSub:
        Me.Cursor = Cursors.Default
        lblStatus.Text = ""
        Exit Sub
Err:    MsgBox(LMsg(88), MsgBoxStyle.SystemModal + MsgBoxStyle.Critical, Me.Text)
        GoTo ExitSub
    End Sub

    ''' <summary>
    ''' Unlike the other command handlers, this one first reloads ModuleAddress from the txtAdd
    ''' text.
    ''' </summary>
    Private Sub btnRamp_Click(sender As System.Object, e As System.EventArgs) Handles btnRamp.Click
        Dim Ans As Integer

        ModuleAddress = CByte(txtAdd.Text)
        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If
        Ans = MsgBox(LMsg(85), MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, Me.Text)
        If Ans <> vbYes Then
            Exit Sub
        End If
        While clsDriver.Busy

        End While
        lblStatus.Text = ""
        If Not ReadID(ModuleAddress, 111, 179, lblStatus) Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        lblStatus.Text = LMsg(182)
        WaitFor(250)
        If Not SetDestination() Then GoTo Err
        If Not SetDFOUT(16, ModuleAddress, CMD_GENERICH, 163) Then GoTo Err
        WaitFor(250)
        ' The fade byte comes from the FadeTime table at the index selected in cmbRamp, not from a
        ' typed level.
        ByteL = FadeTime(cmbRamp.SelectedIndex)
        If Not SetDFOUT(16, ModuleAddress, CMD_GENERICL_ONCE, CByte(ByteL)) Then GoTo Err
        WaitFor(250)
        If Not SetDFOUT(16, ModuleAddress, CMD_GENERICH, CByte(ByteH)) Then GoTo Err
        WaitFor(250)
        ByteL = STORE_DTR_FADE_TIME
        If Not SetDFOUT(16, ModuleAddress, CMD_GENERICL_TWICE, CByte(ByteL)) Then GoTo Err
        WaitFor(1000)
ExitSub:
        Me.Cursor = Cursors.Default
        lblStatus.Text = ""
        Exit Sub
Err:    MsgBox(LMsg(88), MsgBoxStyle.SystemModal + MsgBoxStyle.Critical, Me.Text)
        GoTo ExitSub
    End Sub

    ''' <summary>
    ''' Follows the same steps as btnBusF_Click, with the 0 / 101 / Rescale mapping, reading
    ''' txtPowerOn and storing with STORE_DTR_POWERON_LEVEL.
    ''' </summary>
    Private Sub btnPowerOn_Click(sender As System.Object, e As System.EventArgs) Handles btnPowerOn.Click
        Dim Ans As Integer

        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If
        Ans = MsgBox(LMsg(85), MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, Me.Text)
        If Ans <> vbYes Then
            Exit Sub
        End If
        While clsDriver.Busy

        End While
        lblStatus.Text = ""
        If Not ReadID(ModuleAddress, 111, 179, lblStatus) Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        lblStatus.Text = LMsg(182)
        WaitFor(250)
        If Not SetDestination() Then GoTo Err
        If Not SetDFOUT(16, ModuleAddress, CMD_GENERICH, 163) Then GoTo Err
        WaitFor(250)
        If Val(txtPowerOn.Text) = 0 Then
            ByteL = 0
        ElseIf Val(txtPowerOn.Text) = 101 Then
            ByteL = BROADCAST
        Else
            ByteL = Rescale(Val(txtPowerOn.Text) - 1) 'valor em escala quântica
        End If
        If Not SetDFOUT(16, ModuleAddress, CMD_GENERICL_ONCE, CByte(ByteL)) Then GoTo Err
        WaitFor(250)
        If Not SetDFOUT(16, ModuleAddress, CMD_GENERICH, CByte(ByteH)) Then GoTo Err
        WaitFor(250)
        ByteL = STORE_DTR_POWERON_LEVEL
        If Not SetDFOUT(16, ModuleAddress, CMD_GENERICL_TWICE, CByte(ByteL)) Then GoTo Err
        WaitFor(1000)
ExitSub:
        Me.Cursor = Cursors.Default
        lblStatus.Text = ""
        Exit Sub
Err:    MsgBox(LMsg(88), MsgBoxStyle.SystemModal + MsgBoxStyle.Critical, Me.Text)
        GoTo ExitSub
    End Sub

    ''' <summary>
    ''' One handler serves all sixteen memory buttons. The button that raised the event decides
    ''' which text box is read and which store code is sent.
    ''' </summary>
    Private Sub btnM_Click(sender As System.Object, e As System.EventArgs) Handles _
        btnM0.Click, btnM1.Click, btnM2.Click, btnM3.Click, _
        btnM4.Click, btnM5.Click, btnM6.Click, btnM7.Click, btnM8.Click, btnM9.Click, _
        btnM10.Click, btnM11.Click, btnM12.Click, btnM13.Click, btnM14.Click, btnM15.Click
        Dim Ans As Integer

        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If
        Ans = MsgBox(LMsg(85), MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, Me.Text)
        If Ans <> vbYes Then
            Exit Sub
        End If
        While clsDriver.Busy

        End While
        lblStatus.Text = ""
        If Not ReadID(ModuleAddress, 111, 179, lblStatus) Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        lblStatus.Text = LMsg(182)
        WaitFor(250)
        If Not SetDestination() Then GoTo Err
        If Not SetDFOUT(16, ModuleAddress, CMD_GENERICH, 163) Then GoTo Err
        WaitFor(250)
        Dim txtMemory As TextBox = Nothing
        ' Matches the sender's name against each button to pick the text box with the same index.
        ' For example, btnM7 reads txtMemory7.
        Select Case CType(sender, Button).Name
            Case btnM0.Name
                txtMemory = txtMemory0
            Case btnM1.Name
                txtMemory = txtMemory1
            Case btnM2.Name
                txtMemory = txtMemory2
            Case btnM3.Name
                txtMemory = txtMemory3
            Case btnM4.Name
                txtMemory = txtMemory4
            Case btnM5.Name
                txtMemory = txtMemory5
            Case btnM6.Name
                txtMemory = txtMemory6
            Case btnM7.Name
                txtMemory = txtMemory7
            Case btnM8.Name
                txtMemory = txtMemory8
            Case btnM9.Name
                txtMemory = txtMemory9
            Case btnM10.Name
                txtMemory = txtMemory10
            Case btnM11.Name
                txtMemory = txtMemory11
            Case btnM12.Name
                txtMemory = txtMemory12
            Case btnM13.Name
                txtMemory = txtMemory13
            Case btnM14.Name
                txtMemory = txtMemory14
            Case btnM15.Name
                txtMemory = txtMemory15
        End Select
        ' Uses the same mapping as the bus-failure and power-on levels: 0 stays 0, 101 becomes
        ' BROADCAST, and other values go through Rescale(v - 1).
        If Val(txtMemory.Text) = 0 Then
            ByteL = 0
        ElseIf Val(txtMemory.Text) = 101 Then
            ByteL = BROADCAST
        Else
            ByteL = Rescale(Val(txtMemory.Text) - 1)
        End If
        If Not SetDFOUT(16, ModuleAddress, CMD_GENERICL_ONCE, CByte(ByteL)) Then GoTo Err
        WaitFor(250)
        If Not SetDFOUT(16, ModuleAddress, CMD_GENERICH, CByte(ByteH)) Then GoTo Err
        WaitFor(250)
        ' The store code is STORE_DTR_SCENE plus the button's Tag read as a number. A Tag of 5
        ' gives STORE_DTR_SCENE + 5.
        ByteL = STORE_DTR_SCENE + CInt(CType(sender, Button).Tag)
        If Not SetDFOUT(16, ModuleAddress, CMD_GENERICL_TWICE, CByte(ByteL)) Then GoTo Err
        WaitFor(1000)
ExitSub:
        Me.Cursor = Cursors.Default
        lblStatus.Text = ""
        Exit Sub
Err:    MsgBox(LMsg(88), MsgBoxStyle.SystemModal + MsgBoxStyle.Critical, Me.Text)
        GoTo ExitSub
    End Sub

    ''' <summary>
    ''' Clears 60 entries of dgvIV. Each entry spans the first four columns of a five-column block,
    ''' and the fifth column is left untouched.
    ''' </summary>
    Private Sub btnDefault_Click(sender As System.Object, e As System.EventArgs) Handles btnDefault.Click
        Dim Col As Integer
        Dim Row As Integer
        Dim LI As Integer

        For LI = 0 To (59)
            ' Entries fill a block top to bottom before moving on to the next block. Entry
            ' NROWSCMD + 2 lands in row 2 of the block that starts at column 5.
            Row = LI Mod NROWSCMD
            Col = 5 * (LI \ NROWSCMD)
            dgvIV(Col, Row).Value = ""
            dgvIV(Col + 1, Row).Value = ""
            dgvIV(Col + 2, Row).Value = ""
            dgvIV(Col + 3, Row).Value = ""
        Next LI
    End Sub

    ''' <summary>
    ''' Empties columns 0 and 1 of dgvReg for rows 0 through NROWSCMD inclusive.
    ''' </summary>
    Private Sub btnDefaultReg_Click(sender As System.Object, e As System.EventArgs) Handles btnDefaultReg.Click
        Dim Col As Integer
        Dim LI As Integer

        For Col = 0 To (NROWSCMD)
            For LI = 0 To (1)
                ' The indexer takes the column first and the row second, so the outer variable Col
                ' actually walks the rows here.
                dgvReg(LI, Col).Value = ""
            Next LI
        Next Col
    End Sub

    ''' <summary>
    ''' Reads a binary file, one element at a time, into every slot of modPublic.DFDALI64EEPROM.
    ''' UpdateTable(True) then redraws the tables from that array.
    ''' </summary>
    Private Sub btnLoadIV_Click(sender As System.Object, e As System.EventArgs) Handles btnLoadIV.Click
        Dim ArF As Integer
        Dim LX As Integer

        ArF = FreeFile()
        dlgOpen.Filter = LMsg(180)
        dlgOpen.FilterIndex = 1
        dlgOpen.FileName = ""
        If dlgOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' An OK with no file name leaves the array and the tables unchanged.
            If dlgOpen.FileName = "" Then Exit Sub
            FileOpen(ArF, dlgOpen.FileName, OpenMode.Binary, OpenAccess.Read)
            Try
                For LX = LBound(modPublic.DFDALI64EEPROM) To UBound(modPublic.DFDALI64EEPROM)
                    FileGet(ArF, modPublic.DFDALI64EEPROM(LX))
                Next LX
                UpdateTable(True)
            Finally
                FileClose(ArF)
            End Try
            lblStatus.Text = dlgOpen.FileName
        End If
    End Sub

    ''' <summary>
    ''' Fills DFDALI64EEPROM from the form with FillEEPROM, then writes the whole array to the
    ''' chosen file.
    ''' </summary>
    Private Sub btnSaveIV_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveIV.Click
        Dim ArF As Integer

        ArF = FreeFile()
        ' The name is cleared before the dialog opens, so cancelling it leaves the name empty and
        ' nothing is written.
        dlgSave.FileName = ""
        dlgSave.Filter = LMsg(180)
        dlgSave.FilterIndex = 1
        dlgSave.DefaultExt = ".TIV"

        dlgSave.ShowDialog()
        If dlgSave.FileName <> "" Then
            ' If FillEEPROM returns False, no file is opened or written, and an error message is
            ' shown instead.
            If FillEEPROM() Then
                FileOpen(ArF, dlgSave.FileName, OpenMode.Binary, OpenAccess.ReadWrite)
                ' Passing False as the dynamic-array flag writes the elements with no array
                ' descriptor. This matches the element-by-element FileGet loop in btnLoadIV_Click,
                ' so a saved file loads back into the same slots.
                FilePut(ArF, modPublic.DFDALI64EEPROM, , False)
                FileClose(ArF)
            Else
                MsgBox(LMsg(87), MsgBoxStyle.SystemModal + MsgBoxStyle.Critical, Me.Text)
            End If
        End If
    End Sub

End Class
