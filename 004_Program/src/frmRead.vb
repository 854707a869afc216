Imports DXPDriver
Imports LorvoNia

''' <summary>
''' Scans the bus for input and output modules, reads the memory of each output module into the
''' compiler and raises the decompile, so the Editor shows the program the modules hold. The scan
''' follows the Supervisor's map from field.
''' </summary>
Public Class frmRead

    ''' <summary>Set by Stop; ReadAll checks it after every address.</summary>
    Public UserAbort As Boolean

    Private Sub EnableButton(ByVal b As Boolean)
        btnRead.Enabled = b
        btnClose.Enabled = b
        btnStop.Enabled = Not b
    End Sub

    Private Sub Log(ByVal s As String)
        rtbRead.AppendText(s & vbCrLf)
        rtbRead.ScrollToCaret()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Asks address a for its identity with &amp;H6E (input side) or &amp;H6F (output side). True
    ''' when a module answered; its type is then in RxData(2) and its version in RxData(3). With a
    ''' DFCK memory read (&amp;H62, &amp;H42) dh is the offset and RxData(3) the byte.
    ''' </summary>
    Private Function ScanID(ByVal c As Byte, ByVal a As Byte, Optional ByVal dh As Byte = &H33) As Boolean
        Retry = 0
        Do
            clsDriver.Transmit(c, a, dh, &H33)
            If clsDriver.DataAvailable Then
                clsDriver.Process()
                If clsDriver.Ack() Then Return clsDriver.RxData(0) <> 0
            End If
            Retry += 1
        Loop While Retry < MaxRetry
        lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
        Return False
    End Function

    ''' <summary>
    ''' Clears the compiler's module tables and memory images, so a decompile shows only what is
    ''' put there afterwards.
    ''' </summary>
    Friend Shared Sub ClearImages()
        Dim a, j As Integer
        clsCompiler.InitData()
        For a = 0 To 255
            clsCompiler.INType(a) = 0
            clsCompiler.OUTType(a) = 0
            For j = 0 To 255
                clsCompiler.DFOUTMemory(a, j) = 0
            Next
        Next
        For a = 0 To 9
            For j = 0 To 255
                clsCompiler.DFCKMemory(a, j) = 0
            Next
        Next
        For a = 0 To 10
            For j = 0 To 255
                clsCompiler.DFCCMemory(a, j) = 0
            Next
        Next
        For j = 0 To 255
            clsCompiler.DFSCMemory(j) = 0
        Next
    End Sub

    ''' <summary>
    ''' Clears the compiler's tables, reads the bus into them and raises the decompile. A stop
    ''' leaves the Editor untouched.
    ''' </summary>
    Public Sub ReadAll()
        Dim a, j, n As Integer
        Dim d, v As Byte

        rtbRead.Clear()
        lblStatus.Text = ""
        EnableButton(False)

        ClearImages()

        pbRead.Value = 0
        For a = 1 To 255
            If ScanID(&H6E, a) Then
                d = clsDriver.RxData(2)
                clsCompiler.INType(a) = d
                Log(LMsg(LMsgNum.LMSG_MODULEI) & GetModuleInfoFromID(a, d, clsDriver.RxData(3)))
                ' A four-address input module answers on each address of its group; the scan goes
                ' on after the group.
                If d = &H45 Or d = &H85 Or d = &H95 Then a = ((a - 1) And &HFFFC) + 4
            End If
            pbRead.Value = (pbRead.Maximum * a) \ 510
            If UserAbort Then GoTo Stopped
        Next

        For a = 1 To 255
            If ScanID(&H6F, a) Then
                d = clsDriver.RxData(2)
                v = clsDriver.RxData(3)
                clsCompiler.OUTType(a) = d
                Log(LMsg(LMsgNum.LMSG_MODULEO) & GetModuleInfoFromID(a, d, v))
                ' These types hold no equations: only their type is kept.
                If d = &H3F Or d = &H9F Or d = &H99 Or d = &H8A Or d = &H9A Or d = &H6A Or d = &H7A Or d = &H83 Or d = &H59 Or d = &H69 Or d = &H19 Or d = &H29 Or d = &H93 Or d = &HE8 Or d = &HBF Or d = &H89 Or d = &HE5 Or d = &H49 Then
                    clsCompiler.DFOUTMemory(a, 14) = d
                ElseIf Not (clsCompiler.IsVType(d) And (a - 1) Mod 4 <> 0) Then
                    Select Case d
                        Case &H22, &H42, &H52, &H82, &H75, &H13, &H23, &H33, &H63, &H43, &H53, &H24, &H44, &H34, &HF3
                            ' Versions below 4.0 hold 64 bytes.
                            If v < &H40 Then n = 64 Else n = 256
                        Case Else
                            n = 256
                    End Select
                    Log(LMsg(LMsgNum.LMSG_READINGMODULE) & Format(a))
                    For j = 0 To n - 1
                        If Not ReadDFOUTEEPROM(a, j, lblStatus) Then
                            Log(lblStatus.Text)
                            Log(LMsg(LMsgNum.LMSG_READFAILURE) & Format(a))
                            Exit For
                        End If
                        clsCompiler.DFOUTMemory(a, j) = clsDriver.RxData(3)
                        If j Mod 16 = 0 Then Application.DoEvents()
                        If UserAbort Then GoTo Stopped
                    Next
                    ' The type reported by the module wins over the stored byte.
                    clsCompiler.DFOUTMemory(a, 14) = d
                    clsCompiler.FillInfo(a)
                    For j = 1 To 4
                        clsCompiler.DFOUTInfoVersion(a, j) = v
                    Next
                End If
            End If
            pbRead.Value = (pbRead.Maximum * (255 + a)) \ 510
            If UserAbort Then GoTo Stopped
        Next

        ' DFCK units, as the Supervisor's map from field reads them: the main memory, then the
        ' twenty 16-byte entry names of the extended memory.
        For a = 1 To 8
            d = ((a - 1) << 4) + &H33
            If ScanID(&H62, d) Then
                Log(LMsg(LMsgNum.LMSG_READINGMODULE) & LMsg(LMsgNum.LMSG_DFCK) & " " & Format(a))
                For j = 0 To 255
                    If Not ScanID(&H62, d, j) Then Exit For
                    clsCompiler.DFCKMemory(a, j) = clsDriver.RxData(3)
                Next
                If clsCompiler.DFCKMemory(a, 3) <> 0 And clsCompiler.DFCKMemory(a, 14) <> &H71 Then
                    For j = 0 To 16 * 20 - 1
                        If Not ScanID(&H42, d - 3 + (j \ 256), j Mod 256) Then Exit For
                        clsCompiler.DFCKXMemory(a, j) = clsDriver.RxData(3)
                    Next
                End If
            End If
            If UserAbort Then GoTo Stopped
        Next

        lblStatus.Text = ""
        Log(LMsg(LMsgNum.LMSG_READCOMPLETE))
        EnableButton(True)
        clsProgram.RaiseDecompile()
        Exit Sub

Stopped:
        Log(LMsg(LMsgNum.LMSG_READINGSTOPPED))
        lblStatus.Text = ""
        EnableButton(True)
    End Sub

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry()
        UserAbort = False
        ReadAll()
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        UserAbort = True
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmRead_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UserAbort = True
    End Sub

End Class
