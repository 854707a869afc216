Imports DXPDriver
Imports LorvoNia

''' <summary>
''' Writes the images of the last compile to the modules on the bus, one module after the other,
''' and logs each step in rtbProgram. ShowProgram opens it modally and the user starts the run with
''' Program; AutoProgram shows it and calls ProgramAll itself.
''' </summary>
Public Class frmProgram

    ''' <summary>Set by Stop; ProgramAll checks it between bytes and between modules.</summary>
    Public UserAbort As Boolean

    Private Sub EnableButton(ByVal b As Boolean)
        btnProgram.Enabled = b
        btnClose.Enabled = b
        btnStop.Enabled = Not b
    End Sub

    Private Sub Log(ByVal s As String)
        rtbProgram.AppendText(s & vbCrLf)
        rtbProgram.ScrollToCaret()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Programs every output module the compiler filled (byte 0 holds its own address), then every
    ''' DFCC and DFCK with a compiled image. ErrorCounter counts the modules that failed.
    ''' </summary>
    Public Sub ProgramAll()
        Dim a, n As Integer

        rtbProgram.Clear()
        lblStatus.Text = ""
        ErrorCounter = 0
        EnableButton(False)

        If clsCompiler.CompilerError() <> 0 Then
            Log(LMsg(LMsgNum.LMSG_COMPILEERROR))
            ErrorCounter += 1
            GoTo Done
        End If

        n = 0
        For a = 1 To 255
            If clsCompiler.DFOUTMemory(a, 0) = a And clsCompiler.DFOUTMemory(a, 14) <> 0 Then
                n += 1
                If Not ProgramDFOUT(a) Then ErrorCounter += 1
                If UserAbort Then GoTo Stopped
            End If
        Next

        ' DFCC n has an image to write when one of its eight channels has a load.
        For a = 1 To 9
            If HasImage(a) Then
                n += 1
                If Not ProgramDFCC(a) Then ErrorCounter += 1
                If UserAbort Then GoTo Stopped
            End If
        Next

        ' DFCK n has an image to write when one of its twenty entries names an output. DFCL, DFCT
        ' and DFTZ images are never filled by a compile.
        For a = 1 To 8
            If HasDFCKImage(a) Then
                n += 1
                If Not ProgramDFCK(a) Then ErrorCounter += 1
                If UserAbort Then GoTo Stopped
            End If
        Next

        If n = 0 Then
            Log(LMsg(LMsgNum.LMSG_NOEQUATION))
        ElseIf ErrorCounter = 0 Then
            Log(LMsg(LMsgNum.LMSG_PROGRAMMINGDONE))
        End If
        GoTo Done

Stopped:
        Log(LMsg(LMsgNum.LMSG_PROGRAMMINGSTOPPED))
Done:
        lblStatus.Text = ""
        EnableButton(True)
    End Sub

    ''' <summary>
    ''' One output module: identity and version first, then the memory is disabled (byte 15 = 0),
    ''' written byte by byte (the type byte 14 is the module's own), enabled (byte 15 = &amp;HA5) and
    ''' the module reset so it reloads.
    ''' </summary>
    Private Function ProgramDFOUT(ByVal a As Byte) As Boolean
        Dim i, j, last As Integer
        Dim id, v As Byte

        id = clsCompiler.DFOUTMemory(a, 14)
        Log(LMsg(LMsgNum.LMSG_MODULEO) & Format(a) & " - " & GetModuleNameFromID(id))

        Log(LMsg(LMsgNum.LMSG_READID))
        If Not ReadID(a, &H6F, id, lblStatus) Then Return Failed()
        v = clsDriver.RxData(3)

        ' The version must carry what the image uses: extended notation from 6.0, output
        ' time-outs from 4.5, an image beyond the first 64 bytes from 4.0.
        last = 0
        For i = 16 To 255
            If clsCompiler.DFOUTMemory(a, i) <> 0 Then last = i
        Next
        For j = 1 To 4
            If clsCompiler.DFOUTInfoTOut(a, j) <> 0 And v < VTOUT_VER Then lblStatus.Text = LMsg(LMsgNum.LMSG_INCOMPATIBLEVERSION) & Format(a) & " - Ver < " & VTOUT_sVER
        Next
        If last >= &H40 And v < PIC876_VER Then lblStatus.Text = LMsg(LMsgNum.LMSG_INCOMPATIBLEVERSION) & Format(a) & " - Ver < " & PIC876_sVER
        If clsCompiler.IsExtended(a) And v < EX_VER Then lblStatus.Text = LMsg(LMsgNum.LMSG_INCOMPATIBLEVERSION) & Format(a) & " - Ver < " & EX_sVER
        If lblStatus.Text <> "" Then Return Failed()

        Log(LMsg(LMsgNum.LMSG_CLEARINGMEMORY))
        If Not ProgramDFOUTEEPROM(a, 15, 0, lblStatus) Then Return Failed()

        Log(LMsg(LMsgNum.LMSG_PROGRAMMINGMODULE) & Format(a))
        For i = 0 To 255
            If i <> 14 And i <> 15 Then
                If Not ProgramDFOUTEEPROM(a, i, clsCompiler.DFOUTMemory(a, i), lblStatus) Then Return Failed()
            End If
            If i Mod 16 = 0 Then Application.DoEvents()
            If UserAbort Then Return Failed()
        Next

        Log(LMsg(LMsgNum.LMSG_ENABLINGMEMORY))
        If Not ProgramDFOUTEEPROM(a, 15, &HA5, lblStatus) Then Return Failed()

        Log(LMsg(LMsgNum.LMSG_INITILIZINGMODULE))
        If Not ResetDFOUT(a, lblStatus) Then Return Failed()

        Log(LMsg(LMsgNum.LMSG_SUCCESS))
        lblStatus.Text = ""
        Return True
    End Function

    ''' <summary>
    ''' True when a channel of DFCC n has a load. The compiler fills the settings of every DFCC,
    ''' declared or not, so only the loads tell.
    ''' </summary>
    Private Function HasImage(ByVal n As Integer) As Boolean
        For i As Integer = 0 To 7
            If clsCompiler.DFCCMemory(n, 16 * i + 16) <> 0 Then Return True
        Next
        Return False
    End Function

    ''' <summary>Writes the image of DFCC n, byte 15 last as &amp;HA5, as frmDFCCCfg does.</summary>
    Private Function ProgramDFCC(ByVal n As Integer) As Boolean
        Dim i As Integer

        Log(LMsg(LMsgNum.LMSG_DFCC) & " " & Format(n))
        Log(LMsg(LMsgNum.LMSG_PROGRAMMINGMODULE) & Format(n))
        For i = 0 To 255
            If i <> 15 Then
                If Not ProgramDFCCEEPROM(n, i, clsCompiler.DFCCMemory(n, i), lblStatus) Then Return Failed()
            End If
            If i Mod 16 = 0 Then Application.DoEvents()
            If UserAbort Then Return Failed()
        Next

        Log(LMsg(LMsgNum.LMSG_ENABLINGMEMORY))
        If Not ProgramDFCCEEPROM(n, 15, &HA5, lblStatus) Then Return Failed()

        Log(LMsg(LMsgNum.LMSG_SUCCESS))
        lblStatus.Text = ""
        Return True
    End Function

    ''' <summary>True when an entry of DFCK n names an output (address byte at 16 + 2*i).</summary>
    Private Function HasDFCKImage(ByVal n As Integer) As Boolean
        For i As Integer = 0 To 19
            If clsCompiler.DFCKMemory(n, 16 + 2 * i) <> 0 Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Writes the image of DFCK n: its type byte 14 (&amp;HF) is checked first, as a DFCK answers no
    ''' ID request; the memory is disabled, written (byte 0, the unit's own address, and the type
    ''' byte are the module's own), the twenty 16-byte entry names go to the extended memory, and
    ''' byte 15 = &amp;HA5 last reloads the unit.
    ''' </summary>
    Private Function ProgramDFCK(ByVal n As Integer) As Boolean
        Dim i As Integer
        Dim add As Byte = ((n - 1) << 4) + &H33

        Log(LMsg(LMsgNum.LMSG_DFCK) & " " & Format(n))
        Log(LMsg(LMsgNum.LMSG_READID))
        If Not SendDFCK(&H62, add, 14, &H33) Then Return Failed()
        If clsDriver.RxData(3) <> &HF Then
            lblStatus.Text = LMsg(LMsgNum.LMSG_INCOMPATIBLEMODULE) & Format(n)
            Return Failed()
        End If

        Log(LMsg(LMsgNum.LMSG_CLEARINGMEMORY))
        If Not SendDFCK(&H65, add, 15, 0) Then Return Failed()

        Log(LMsg(LMsgNum.LMSG_PROGRAMMINGMODULE) & Format(n))
        For i = 1 To 255
            If i <> 14 And i <> 15 Then
                If Not SendDFCK(&H65, add, i, clsCompiler.DFCKMemory(n, i)) Then Return Failed()
            End If
            If i Mod 16 = 0 Then Application.DoEvents()
            If UserAbort Then Return Failed()
        Next
        For i = 0 To 16 * 20 - 1
            If Not SendDFCK(&H45, add - 3 + (i \ 256), i Mod 256, clsCompiler.DFCKXMemory(n, i)) Then Return Failed()
            If i Mod 16 = 0 Then Application.DoEvents()
            If UserAbort Then Return Failed()
        Next

        Log(LMsg(LMsgNum.LMSG_ENABLINGMEMORY))
        If Not SendDFCK(&H65, add, 15, &HA5) Then Return Failed()

        Log(LMsg(LMsgNum.LMSG_SUCCESS))
        lblStatus.Text = ""
        Return True
    End Function

    ''' <summary>One DFCK frame with the retries of ProgramDFCCEEPROM; a silent unit fails at once.</summary>
    Private Function SendDFCK(ByVal c As Byte, ByVal add As Byte, ByVal i As Byte, ByVal d As Byte) As Boolean
        Retry = 0
        Do
            clsDriver.Transmit(c, add, i, d)
            If clsDriver.DataAvailable Then
                clsDriver.Process()
                If clsDriver.Ack() Then
                    If clsDriver.RxData(0) <> 0 Then Return True
                    lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMODULE) & Format((add >> 4) - 2)
                    Return False
                End If
                Retry += 1
                If Retry < MaxRetry Then Continue Do
                lblStatus.Text = clsDriver.AckErrorDescription
            Else
                Retry += 1
                If Retry < MaxRetry Then Continue Do
                lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
            End If
            Return False
        Loop
    End Function

    ''' <summary>Logs the reason the status label holds, then the failure.</summary>
    Private Function Failed() As Boolean
        If lblStatus.Text <> "" Then Log(lblStatus.Text)
        Log(LMsg(LMsgNum.LMSG_FAILURE))
        lblStatus.Text = ""
        Return False
    End Function

    Private Sub btnProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgram.Click
        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry()
        UserAbort = False
        ProgramAll()
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        UserAbort = True
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmProgram_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A run in progress is stopped first. Shown modeless (AutoProgram), the shared instance
        ' is hidden instead of disposed, so the next opening finds it.
        UserAbort = True
        If Not Me.Modal And e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

End Class
