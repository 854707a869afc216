Imports DXPDriver
Imports LorvoNia

''' <summary>
''' DFTS configuration: which input and output points the DFTS watches. From Equ compiles the
''' Editor's program and lists its points with the ones its DFTS line names checked; To Equ
''' inserts the DFTS line for the checked points. Read, Program and Reset work on the module's
''' configuration block: 32 bytes of input flags then 32 bytes of output flags, one bit a point
''' (point i in bit i Mod 8 of byte i \ 8).
''' </summary>
Public Class frmDFTSCfg

    ''' <summary>DXPP address of the configuration block and its length in bytes.</summary>
    Private Const DFTSADDCFG As Integer = 0
    Private Const DFTSCFGLEN As Byte = 32

    Private ICfg(255) As Boolean
    Private OCfg(255) As Boolean

    Private Sub EnableButton(ByVal b As Boolean)
        btnRead.Enabled = b
        btnProgram.Enabled = b
        btnReset.Enabled = b
        btnReadEqu.Enabled = b
        btnWriteEqu.Enabled = b
        btnClose.Enabled = b
    End Sub

    ''' <summary>
    ''' Lists every declared input and output module, and every point already set, checked as
    ''' ICfg and OCfg say.
    ''' </summary>
    Private Sub UpdateForm()
        Dim i As Integer
        clbInputs.Items.Clear()
        clbOutputs.Items.Clear()
        For i = 1 To 255
            If clsCompiler.INType(i) <> 0 Or ICfg(i) Then clbInputs.Items.Add("I" & Format(i), ICfg(i))
            If clsCompiler.OUTType(i) <> 0 Or OCfg(i) Then clbOutputs.Items.Add("O" & Format(i), OCfg(i))
        Next
    End Sub

    ''' <summary>Takes the checks of both lists into ICfg and OCfg.</summary>
    Private Sub UpdateCfg()
        Dim i As Integer
        For i = 0 To 255
            ICfg(i) = False
            OCfg(i) = False
        Next
        For i = 0 To clbInputs.Items.Count - 1
            ICfg(CInt(Mid(clbInputs.Items(i).ToString, 2))) = clbInputs.GetItemChecked(i)
        Next
        For i = 0 To clbOutputs.Items.Count - 1
            OCfg(CInt(Mid(clbOutputs.Items(i).ToString, 2))) = clbOutputs.GetItemChecked(i)
        Next
    End Sub

    Private Sub btnReadEqu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadEqu.Click
        Dim i As Integer, S As String

        ' The Editor saved its text to BDTools.Tmp before showing this form.
        S = clsCompiler.Compile(My.Application.Info.DirectoryPath & "\BDTools.Tmp", False)
        clsProgram.RaiseShowResult(S)
        clsProgram.RaiseShowResources(clsCompiler.GetResources())

        If clsCompiler.CompilerError() = 0 Then
            For i = 0 To 255
                ICfg(i) = clsCompiler.DFTSInfoICfg(i)
                OCfg(i) = clsCompiler.DFTSInfoOCfg(i)
            Next
            UpdateForm()
            lblStatus.Text = ""
        Else
            lblStatus.Text = LMsg(LMsgNum.LMSG_COMPILEERROR)
        End If
    End Sub

    Private Sub btnWriteEqu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteEqu.Click
        Dim i As Integer, S As String = ""

        UpdateCfg()
        ' A line looks like DFTS = ( I1, I5, O5 ); with nothing checked it is DFTS = ().
        For i = 1 To 255
            If ICfg(i) Then S &= ", I" & Format(i)
        Next
        For i = 1 To 255
            If OCfg(i) Then S &= ", O" & Format(i)
        Next
        If S <> "" Then S = "DFTS = ( " & Mid(S, 3) & " )" Else S = "DFTS = ()"

        clsProgram.RaiseInsertEqu(S & vbCrLf)
    End Sub

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        Dim i, j As Integer

        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If

        EnableButton(False)
        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle

        ' A failed read leaves the lists as they were.
        If Not ReadDFTSEEPROM(0, DFTSADDCFG, DFTSCFGLEN, lblStatus) Then GoTo L01
        For i = 0 To DFTSCFGLEN - 1
            For j = 0 To 7
                ICfg(8 * i + j) = (clsDriver.RxData(i) And (1 << j)) <> 0
            Next
        Next
        If Not ReadDFTSEEPROM(0, DFTSADDCFG + DFTSCFGLEN, DFTSCFGLEN, lblStatus) Then GoTo L01
        For i = 0 To DFTSCFGLEN - 1
            For j = 0 To 7
                OCfg(8 * i + j) = (clsDriver.RxData(i) And (1 << j)) <> 0
            Next
        Next
        UpdateForm()
        lblStatus.Text = ""

L01:
        EnableButton(True)
        clsDriver.Locked = Nothing
    End Sub

    Private Sub btnProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgram.Click
        Dim i, j As Integer
        Dim d(DFTSCFGLEN - 1) As Byte

        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If

        EnableButton(False)
        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle

        UpdateCfg()
        For i = 0 To DFTSCFGLEN - 1
            d(i) = 0
            For j = 0 To 7
                If ICfg(8 * i + j) Then d(i) = d(i) Or (1 << j)
            Next
        Next
        If Not ProgramDFTSEEPROM(0, DFTSADDCFG, DFTSCFGLEN, d, lblStatus) Then GoTo L01
        For i = 0 To DFTSCFGLEN - 1
            d(i) = 0
            For j = 0 To 7
                If OCfg(8 * i + j) Then d(i) = d(i) Or (1 << j)
            Next
        Next
        If Not ProgramDFTSEEPROM(0, DFTSADDCFG + DFTSCFGLEN, DFTSCFGLEN, d, lblStatus) Then GoTo L01

        lblStatus.Text = LMsg(LMsgNum.LMSG_PROGRAMMINGDONE)

L01:
        EnableButton(True)
        clsDriver.Locked = Nothing
    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        ResetDFTS(0, lblStatus)
        clsDriver.Locked = Nothing
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Hide()
    End Sub

    Private Sub frmDFTSCfg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' When the user closes it, hiding instead of closing keeps the form for the next opening.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub frmDFTSCfg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateForm()
    End Sub

End Class
