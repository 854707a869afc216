' Edits the input and output module tables of a configuration grid. ConfInp and ConfOut hold one
' type code per address, and DFName and DFWeight turn each code into a display name and a weight.
' Load fills the lookup tables before drawing the grid. Table data comes from the equation
' compiler, from two device EEPROM blocks, or from mouse edits, and can go back to the compiler or
' be written to the device. UpdateModuleCount totals the weights only when TargetId is &HF1, which
' also hides the read and program buttons.
Imports LorvoNia
Imports DXPDriver

Partial Public Class frmDFHCfg
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#Region "DF Declarations"
    ''' <summary>
    ''' Builds 256-entry lookup tables indexed by type code. Every code starts as "-" with weight 0,
    ''' so any code not listed below, including 0 for an empty address, shows "-" and adds nothing
    ''' to the count. Several codes share a name (89 and 105 both give "DFTZ"), and some named codes
    ''' get no weight here, so they keep 0.
    ''' </summary>
    Private Sub InitModules()
        Dim i As Integer

        For i = 0 To 255
            DFName(i) = "-"
            DFWeight(i) = 0
        Next i

        DFName(&H41) = "DF4I"
        DFName(24) = "DFTA/N"
        DFName(40) = "DFTA/E"
        DFName(&H38) = "DFIGLASS/T"
        DFName(21) = "DFIR"
        DFName(&HA1) = "DFWRX"
        DFName(&HF8) = "DFLUX"
        DFName(113) = "DFCK 3"
        DFName(121) = "DFANA"
        DFName(&HE5) = "DFANA-M"
        DFName(16) = "DFDIN 16"
        DFName(48) = "DFAIN 16"
        DFName(&H91) = "DF8I"
        DFName(&H88) = "DFAI"
        DFName(152) = "DFAM2"
        DFName(&H81) = "ARCS-D"
        DFName(&H55) = "DFGSM"
        DFName(165) = "DFGSM 3"
        DFName(&HE8) = "DFRHT"
        DFName(&H59) = "DFTZ"
        DFName(105) = "DFTZ"
        DFName(&HBF) = "DFMETEO"
        DFName(&H82) = "DF4RP/I"
        DFName(10) = "DF8RIT"
        DFName(26) = "DF8RIT (TP)"
        DFName(42) = "DF8RIT (CT)"
        DFName(58) = "DF8RIT (CT)"
        DFName(74) = "DF4RI"
        DFName(90) = "DF4RI (TP)"
        DFName(&H44) = "DFTP/I"
        DFName(&H75) = "DF4IL"
        DFName(&HD9) = "DFIGLASS"
        DFName(&H7F) = "DFCP"
        DFName(&H8A) = "DFMB-C"
        DFName(&H9A) = "DFMB-C"
        DFName(&H83) = "DFART"
        DFName(69) = "DF4I/V"
        DFName(&H85) = "DF8IL"
        DFName(149) = "BRIDGE88"
        DFName(159) = "DFCT"
        DFName(153) = "DFCT"
        DFName(25) = "DFLS"
        DFName(41) = "DFLS"
        DFName(&HB5) = "DF8IT"
        DFName(&HC5) = "DF8IT (CT)"
        DFName(&HD5) = "DF8IT (CT)"
        DFName(66) = "DF4R"
        DFName(34) = "DF2R"
        DFName(82) = "DF4RP"
        DFName(19) = "DFDM"
        DFName(99) = "DFDIM"
        DFName(35) = "DFDT"
        DFName(51) = "DFDI"
        DFName(67) = "DFDI2"
        DFName(&HF3) = "DFDV"
        DFName(&HE3) = "DF4DV"
        DFName(211) = "DF4DV"
        DFName(&H93) = "DFDMX"
        DFName(&HA3) = "DFDALI"
        DFName(&HB3) = "DFDALI64"
        DFName(36) = "DFTP"
        DFName(52) = "DFTR"
        DFName(137) = "DFANA"
        DFName(&HB9) = "DFCC2"
        DFName(73) = "DFCC2"
        DFName(32) = "DFDOUT 16"
        DFName(64) = "DFAOUT 16"

        DFWeight(&H41) = 1
        DFWeight(24) = 1
        DFWeight(40) = 1
        DFWeight(&H15) = 1
        DFWeight(&HA1) = 2
        DFWeight(&HF8) = 1
        DFWeight(113) = 1
        DFWeight(&H79) = 2
        DFWeight(&HE5) = 1
        DFWeight(&H91) = 1
        DFWeight(&H88) = 1
        DFWeight(&H98) = 1
        DFWeight(&H81) = 1
        DFWeight(&H55) = 0
        DFWeight(165) = 0
        DFWeight(&HE8) = 2
        DFWeight(&H59) = 2
        DFWeight(&HBF) = 4
        DFWeight(&H82) = 1
        DFWeight(10) = 2
        DFWeight(&H4A) = 1
        DFWeight(&H44) = 2
        DFWeight(&H75) = 1
        DFWeight(&HD9) = 3
        DFWeight(&H83) = 1
        DFWeight(&H45) = 1
        DFWeight(&H85) = 3
        DFWeight(149) = 1
        DFWeight(159) = 1
        DFWeight(25) = 3
        DFWeight(&HB5) = 1
        DFWeight(&H8A) = 1
        DFWeight(66) = 1
        DFWeight(34) = 1
        DFWeight(82) = 1
        DFWeight(19) = 1
        DFWeight(&H63) = 1
        DFWeight(35) = 1
        DFWeight(51) = 1
        DFWeight(67) = 1
        DFWeight(&HF3) = 2
        DFWeight(&HE3) = 2
        DFWeight(&H93) = 4
        DFWeight(&HA3) = 2
        DFWeight(&HB3) = 2
        DFWeight(36) = 1
        DFWeight(52) = 1
        DFWeight(&HB9) = 5
    End Sub

    ''' <summary>
    ''' Grid row r shows address r + 1, so index 0 of each table never appears in the grid.
    ''' </summary>
    Private Sub UpdateForm()
        Dim i As Integer

        For i = 1 To 255
            dgvConf(0, i - 1).Value = DFName(ConfInp(i))
            dgvConf(1, i - 1).Value = DFName(ConfOut(i))
        Next i

        ' After SetCellBackground returns a row index, i is set one past it and Next adds one
        ' more. For example, a return of 4 at address 3 sets i to 5, and the next address checked
        ' is 6, so the rows in between are not processed again.
        For i = 1 To 255
            If ConfInp(i) <> 0 Then
                i = SetCellBackground(i - 1, 0, ConfInp(i)) + 1
            End If
        Next i

        For i = 1 To 255
            If ConfOut(i) <> 0 Then
                i = SetCellBackground(i - 1, 1, ConfOut(i)) + 1
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Exits while the form is hidden, so counts are only computed for a shown form.
    ''' </summary>
    Private Sub UpdateModuleCount()
        Dim i As Integer
        Dim Weight As Integer = 0

        If Me.Visible = False Then
            Exit Sub
        End If

        For i = 1 To 255
            ' Only addresses with a non-zero code and a white cell count, so cells given another
            ' background by SetCellBackground are left out. The code must also appear in the Case
            ' list, so other weighted codes are not summed.
            If ((ConfInp(i) <> 0) And (dgvConf(0, i - 1).Style.BackColor = Color.White)) Then
                Select Case ConfInp(i)
                    Case &H41, &H18, &H28, &H15, &HA1, &HF8, &H71, &H79, &HE5, &H91, &H88, &H98, &H81, &H19, _
                         &HE8, &H59, &H55, &HA5, &HBF, &H75, &HD9, &H7F, &HB5, &HA, &H4A, &H44, &H45, &H85, _
                         &H95, &H9F, &H8A, &HB9
                        Weight += DFWeight(ConfInp(i))
                End Select
            End If
            If ((ConfOut(i) <> 0) And (dgvConf(1, i - 1).Style.BackColor = Color.White)) Then
                Select Case ConfOut(i)
                    Case &H42, &H22, &H52, &H13, &H63, &H23, &H33, &H43, &HF3, &H93, &H24, &H34, &HA3, &HB3, _
                         &H83, &HE3
                        Weight += DFWeight(ConfOut(i))
                End Select
            End If
        Next i

        ' Val takes the leading number in each box and gives 0 for text that is not a number. Each
        ' result is multiplied by that box's fixed factor.
        Weight += 1 * CInt(Val(txtDFRS.Text))
        Weight += 20 * CInt(Val(txtDFAPP.Text))
        Weight += 8 * CInt(Val(txtDFTOUCH.Text))
        Weight += 18 * CInt(Val(txtDFTOUCH2.Text))
        Weight += 15 * CInt(Val(txtDFWEB.Text))
        Weight += 1 * CInt(Val(txtDFCK.Text))
        Weight += 3 * CInt(Val(txtDFCC.Text))

        ' (Weight + 49) \ 50 is whole-number division rounded up. A weight of 50 gives 1, 51 gives
        ' 2 and 0 gives 0. The raw weight follows in brackets.
        lblStatus.Text = LMsg(195) & Format((Weight + 49) \ 50) & " (" & Format(Weight) & ")"
    End Sub
#End Region

#End Region

#Region "Properties"
    ''' <summary>
    ''' &amp;HF1 switches the form to the mode without device access: the title becomes DFPW2, the
    ''' read and program buttons are hidden and grpSpecial is shown. Any other value restores the
    ''' DFH layout.
    ''' </summary>
    Public WriteOnly Property SetTargetId() As Byte
        Set(ByVal Value As Byte)
            TargetId = Value
            If TargetId = &HF1 Then
                Me.Text = Me.Text.Replace("DFH", "DFPW2")
                btnProgram.Visible = False
                btnRead.Visible = False
                grpSpecial.Visible = True
            Else
                Me.Text = Me.Text.Replace("DFPW2", "DFH")
                btnProgram.Visible = True
                btnRead.Visible = True
                grpSpecial.Visible = False
            End If

            lblStatus.Text = ""
        End Set
    End Property
#End Region

#Region "Events"
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Only a close started by the user is turned into a hide, so the same instance and its tables
    ''' survive for the next Show. Other close reasons still close the form.
    ''' </summary>
    Private Sub frmDFHCfg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Index 0 is cleared as well. Every row then shows DFName(0), which InitModules set to "-",
    ''' and all backgrounds go back to white, the state UpdateModuleCount counts.
    ''' </summary>
    Private Sub btnClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Dim i As Integer

        For i = 0 To 255
            ConfInp(i) = 0
            ConfOut(i) = 0
        Next i

        With dgvConf
            For i = 0 To .RowCount - 1
                .Item(0, i).Value = DFName(ConfInp(i + 1))
                .Item(0, i).Style.BackColor = Color.White
                .Item(1, i).Value = DFName(ConfOut(i + 1))
                .Item(1, i).Style.BackColor = Color.White
            Next i
        End With

        txtDFRS.Text = "0"
        txtDFAPP.Text = "0"
        txtDFTOUCH.Text = "0"
        txtDFTOUCH2.Text = "0"
        txtDFWEB.Text = "0"
        txtDFCK.Text = "0"
        txtDFCC.Text = "0"

        If TargetId = &HF1 Then     ' DFPW 2
            UpdateModuleCount()
        End If
    End Sub

    Private Sub btnFromEqu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFromEqu.Click
        Dim i As Integer

        On Error Resume Next

        ' Clearing first means a failed compile leaves an empty configuration, not the previous
        ' one.
        btnClearAll_Click(Nothing, Nothing)

        ' The compiler fills INType and OUTType. They are copied only when CompilerError is 0
        ' after the call.
        clsProgram.RaiseCompile(False)
        ' Check
        If (clsCompiler.CompilerError = 0) Then

            For i = 0 To 255
                ConfInp(i) = clsCompiler.INType(i)
                ConfOut(i) = clsCompiler.OUTType(i)
            Next i

            UpdateForm()
            If TargetId = &HF1 Then     ' DFPW 2
                UpdateModuleCount()
            End If
        Else
            MsgBox(LMsg(65), MsgBoxStyle.SystemModal Or MsgBoxStyle.Critical, "BDTools")
            If TargetId = &HF1 Then     ' DFPW 2
                lblStatus.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies all 256 entries of both tables, index 0 included, into the compiler arrays before
    ''' asking it to rebuild the equations from them.
    ''' </summary>
    Private Sub btnToEqu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToEqu.Click
        Dim i As Integer

        For i = 0 To 255
            clsCompiler.INType(i) = ConfInp(i)
            clsCompiler.OUTType(i) = ConfOut(i)
        Next i

        clsProgram.RaiseDecompile()
    End Sub

#Region "EEPROM Commands"
    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        Dim i As Integer
        Dim PrevLock As IntPtr

        ' If no port is open, the driver dialog is shown once. The read is abandoned if the port
        ' is still closed afterwards.
        If clsDriver.PortOpen = False Then
            clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then
                Exit Sub
            End If
        End If
        ' Pending receive data is drained before the form takes the driver lock. The previous lock
        ' holder is saved and restored at Weiter on both the success and failure paths.
        clsDriver.WaitPendingRx()
        PrevLock = clsDriver.Locked
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry()

        Cursor.Current = Cursors.WaitCursor

        ' The received bytes start at RxData(1), so address i comes from RxData(i + 1). A value of
        ' &HFF is stored as 0, meaning empty. If a read fails, control jumps to Weiter without
        ' refreshing the grid.
        If (ReadDFHEEPROM(&HD000, 0, lblStatus) = False) Then
            GoTo Weiter
        End If

        For i = 0 To 255
            ConfInp(i) = clsDriver.RxData(i + 1)
            If ConfInp(i) = &HFF Then
                ConfInp(i) = 0
            End If
        Next i

        If (ReadDFHEEPROM(&HD100, 0, lblStatus) = False) Then
            GoTo Weiter
        End If

        For i = 0 To 255
            ConfOut(i) = clsDriver.RxData(i + 1)
            If ConfOut(i) = &HFF Then
                ConfOut(i) = 0
            End If

            ' Undoes the zeroing done in btnProgram_Click. When (i - 1) Mod 4 = 0 (addresses 1, 5,
            ' 9 …), input codes &H45, &H85 and &H95 are copied into the output slot. When it is 1
            ' (addresses 2, 6 …), only &H85 and &H95 are copied. For i = 0, VB gives -1 Mod 4 =
            ' -1, so neither branch runs.
            If (i - 1) Mod 4 = 0 Then
                If (ConfInp(i) = &H45) Or (ConfInp(i) = &H85) Or (ConfInp(i) = &H95) Then
                    ConfOut(i) = ConfInp(i)
                End If
            ElseIf (i - 1) Mod 4 = 1 Then
                If (ConfInp(i) = &H85) Or (ConfInp(i) = &H95) Then
                    ConfOut(i) = ConfInp(i)
                End If
            End If
        Next i

        UpdateForm()

        lblStatus.Text = ""

Weiter:
        Cursor.Current = Cursors.Default
        clsDriver.Locked = PrevLock
    End Sub

    Private Sub btnProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgram.Click
        Dim i As Integer
        Dim j As Integer
        Dim PrevLock As IntPtr

        Dim Data(63) As Byte

        If clsDriver.PortOpen = False Then
            clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then
                Exit Sub
            End If
        End If
        clsDriver.WaitPendingRx()
        PrevLock = clsDriver.Locked
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry()

        Cursor.Current = Cursors.WaitCursor

        ' Writes each table as four 64-byte blocks at base + 0, 64, 128 and 192. Any failed block
        ' stops the whole sequence, so later blocks and the restart are skipped.
        For i = 0 To 255 Step 64
            For j = 0 To 63
                Data(j) = ConfInp(i + j)
            Next j
            If (WriteDFHEEPROM(&HD000 + i, 64, Data, lblStatus) = False) Then
                GoTo Weiter
            End If
        Next

        For i = 0 To 255 Step 64
            For j = 0 To 63
                Data(j) = ConfOut(i + j)
                ' Output slots that only mirror their input module are stored as 0. The same Mod 4
                ' test and code list are used as in btnRead_Click, which puts these values back on
                ' read.
                If (((i + j) - 1) Mod 4 = 0) Then
                    If (Data(j) = &H45 Or Data(j) = &H85 Or Data(j) = &H95) Then
                        Data(j) = 0
                    End If
                ElseIf (((i + j) - 1) Mod 4 = 1) Then
                    If (Data(j) = &H85 Or Data(j) = &H95) Then
                        Data(j) = 0
                    End If
                End If
            Next j
            If (WriteDFHEEPROM(&HD100 + i, 64, Data, lblStatus) = False) Then
                GoTo Weiter
            End If
        Next

        ' Reached only when all eight block writes succeeded.
        clsDriver.RestartHSYCO()

        lblStatus.Text = ""

Weiter:
        Cursor.Current = Cursors.Default
        clsDriver.Locked = PrevLock
    End Sub
#End Region

    Private Sub frmDFHCfg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim Padding As New Padding(0, 3, 0, 3)

        ' The name table must be filled before the grid cells are drawn from it.
        InitModules()

        With dgvConf
            ' There are 255 rows for addresses 1 to 255, and each row header shows its 1-based
            ' address.
            .RowCount = 255
            .RowHeadersDefaultCellStyle.Padding = Padding
            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            For i = 0 To .RowCount - 1
                .Rows(i).HeaderCell.Value = Format(i + 1)

                .Item(&H0, i).Value = DFName(ConfInp(i + 1))
                .Item(&H1, i).Value = DFName(ConfOut(i + 1))
            Next i
        End With

        If TargetId = &HF1 Then     ' DFPW 2
            Me.Text = Me.Text.Replace("DFH", "DFPW2")
        Else
            Me.Text = Me.Text.Replace("DFPW2", "DFH")
        End If
    End Sub

    Private Sub dgvConf_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvConf.CellMouseUp
        Dim i, r, c As Integer

        r = e.RowIndex
        c = e.ColumnIndex
        ' Clicks on a row or column header give a negative index and are ignored.
        If (r < 0) Or (c < 0) Then
            Exit Sub
        End If

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' A left click with Ctrl held changes nothing, but the rows below are still refreshed.
            If ((Control.ModifierKeys And Keys.Control) = Keys.Control) Then
                ' nop
            Else
                If CanSetCell(r, c) Then
                    SetCell(r, c)
                End If
            End If
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            ClearCell(r, c)
        End If

        ' Redraws the clicked row and up to nine after it, stopping at the last row, so changes
        ' SetCell or ClearCell made to later addresses become visible. Only empty addresses are
        ' reset to white, and the selection colour is set to the cell colour so a selected cell
        ' keeps its background.
        For i = r To r + 9
            If i >= dgvConf.RowCount Then
                Exit For
            End If

            dgvConf(0, i).Value = DFName(ConfInp(i + 1))
            If ConfInp(i + 1) = 0 Then
                dgvConf(0, i).Style.BackColor = Color.White
            End If
            dgvConf(0, i).Style.SelectionBackColor = dgvConf(0, i).Style.BackColor

            dgvConf(1, i).Value = DFName(ConfOut(i + 1))
            If ConfOut(i + 1) = 0 Then
                dgvConf(1, i).Style.BackColor = Color.White
            End If
            dgvConf(1, i).Style.SelectionBackColor = dgvConf(1, i).Style.BackColor
        Next i
    End Sub
#End Region

End Class
