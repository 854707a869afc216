' A WinForms user control drives a bench for one device on an I2C bus, and the DutID set by the
' host decides what each of the Step1 to Step5 buttons does: program, configure, calibrate or
' clear that device. Each bus exchange follows one pattern through clsDriver. The code sets Locked
' to Me.Handle, sends a command, checks DataAvailable, calls Process and tests Ack, writes the
' outcome to lblAdd, then writes Locked back. Calibration steps enable tmrPoll, whose Tick gathers
' readings into the shared Samples array over several ticks and then writes the result. For some
' IDs the same timer shows a live value in lblOption, and a tick returns early while Locked is
' non-zero.
Imports DXPDriver

Public Class ucTest
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Bus address of this slot, default 1; RequestID sends to it, while ProgramEEPROM, ReadRAM and
    ''' the reset helpers send to the fixed address byte 1.
    ''' </summary>
    Private DFXXAddress As Byte = 1
    ''' <summary>
    ''' Device type code set through DUT_ID; the Step methods, ClearEEPROM, ClearCalibration,
    ''' btnID_Click and tmrPoll_Tick all branch on it.
    ''' </summary>
    Private DutID As Byte
    ''' <summary>
    ''' Paired breakpoints filled in New, T(k) being the temperature for voltage v(k); v has to stay
    ''' ascending because tmrPoll_Tick takes the first v above the reading as the upper end of the
    ''' segment.
    ''' </summary>
    Private T(15) As Single
    Private v(15) As Single
    ''' <summary>
    ''' Last bus value read by the &amp;H8F branch of tmrPoll_Tick; ConfigureDFPRO divides by it, so
    ''' a tick for &amp;H8F has to run before that step.
    ''' </summary>
    Private VBus As Integer
    ''' <summary>
    ''' Count of calibration samples taken so far; each calibrate method resets it to 0 before
    ''' enabling tmrPoll.
    ''' </summary>
    Private SampleCounter As Integer
    ''' <summary>
    ''' Indices 1 to 30 hold readings keyed by SampleCounter; in the &amp;H59 calibration index 0 is
    ''' first the running sum and then the stored result.
    ''' </summary>
    Private Samples(32) As Integer
    ''' <summary>
    ''' First of the two EEPROM cells the &amp;H59 calibration writes; CaliBrateDFTZ sets it to 2 or
    ''' 4.
    ''' </summary>
    Private EEAdd As Byte

    ''' <summary>
    ''' Besides the designer setup, loads the 16 breakpoints used by tmrPoll_Tick to turn the
    ''' reading of DUT &amp;H33 and &amp;H43 into a temperature.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Temperature / voltage table
        T(0) = 0
        v(0) = 0.47
        T(1) = 40
        v(1) = 1.9
        T(2) = 45
        v(2) = 2.13
        T(3) = 50
        v(3) = 2.37
        T(4) = 55
        v(4) = 2.6
        T(5) = 60
        v(5) = 2.82
        T(6) = 65
        v(6) = 3.03
        T(7) = 70
        v(7) = 3.23
        T(8) = 75
        v(8) = 3.41
        T(9) = 80
        v(9) = 3.58
        T(10) = 85
        v(10) = 3.74
        T(11) = 90
        v(11) = 3.88
        T(12) = 95
        v(12) = 4
        T(13) = 100
        v(13) = 4.11
        T(14) = 105
        v(14) = 4.21
        ' The last breakpoint lies far from the previous one, so readings between 4.21 and 4.72
        ' interpolate over the whole 105 to 150 span.
        T(15) = 150
        v(15) = 4.72
    End Sub

    ''' <summary>
    ''' A zero c goes through DXPWhois; any other c is sent as the command to DFXXAddress with both
    ''' data bytes &amp;H33. On an acked reply lblAdd shows the module name, the ID byte RxData(2)
    ''' in hex and the firmware byte RxData(3) as high nibble, dot, low nibble, so &amp;H31 shows as
    ''' "3.1". The result is True only for an acked reply. Step1 reads RxData(3) again after a True
    ''' result.
    ''' </summary>
    Private Function RequestID(ByVal c As Byte) As Boolean
        ' LockHandle is never assigned, so it holds IntPtr.Zero. Writing it back to
        ' clsDriver.Locked at the end frees the engine, and tmrPoll_Tick treats zero as free; the
        ' same pattern recurs in the methods below.
        Dim LockHandle As IntPtr
        Dim Ok As Boolean

        ' Lock the I2C engine
        Ok = False
        clsDriver.Locked = Me.Handle
        If (c = 0) Then clsDriver.DXPWhois() Else clsDriver.Transmit(c, Me.DFXXAddress, &H33, &H33)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack Then
                ' "\ 16 And 15" parses as (x \ 16) And 15, giving the high nibble, while "And 15"
                ' alone gives the low nibble.
                lblAdd.Text = GetModuleNameFromID(clsDriver.RxData(2)) + " (ID = " + RightStr("00" + Hex(clsDriver.RxData(2)), 2) + ") - " + _
                              "Fw: " + Hex(clsDriver.RxData(3) \ 16 And 15) + "." + Hex(clsDriver.RxData(3) And 15)
                Ok = True
            Else
                lblAdd.Text = clsDriver.AckErrorDescription
            End If
        Else
            lblAdd.Text = "Nessuna risposta da interfaccia."
        End If
        ' Unlock the I2C engine
        clsDriver.Locked = LockHandle
        RequestID = Ok
    End Function

    ''' <summary>
    ''' Sends the fixed command &amp;HF0 to address &amp;H33 with data 1 and &amp;HFE, so the
    ''' DFXXAddress field plays no part. It reports on lblAdd and returns nothing, so callers such
    ''' as Step1 carry on whatever the outcome.
    ''' </summary>
    Private Sub ProgramAddress()
        Dim LockHandle As IntPtr

        ' Lock the I2C engine
        clsDriver.Locked = Me.Handle
        ' Send message
        clsDriver.Transmit(&HF0, &H33, 1, &HFE)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack Then
                lblAdd.Text = "Programmazione completata."
            Else
                lblAdd.Text = clsDriver.AckErrorDescription
            End If
        Else
            lblAdd.Text = "Nessuna risposta da interfaccia."
        End If
        ' Unlock the I2C engine
        clsDriver.Locked = LockHandle
    End Sub

    ''' <summary>
    ''' Writes byte d to cell i with command c at address 1; callers use &amp;H66 or &amp;H67 for c,
    ''' depending on the device type. It returns True only on an ack, and callers stop a sequence at
    ''' the first False via GoTo UnlockEngine, leaving later cells unwritten. It also ends by
    ''' writing IntPtr.Zero to clsDriver.Locked, so a lock the caller took is released after the
    ''' call.
    ''' </summary>
    Private Function ProgramEEPROM(ByVal c As Byte, ByVal i As Integer, ByVal d As Byte) As Boolean
        Dim LockHandle As IntPtr

        ProgramEEPROM = False

        ' Lock the I2C engine
        clsDriver.Locked = Me.Handle
        ' Output status message
        lblAdd.Text = "Programmazione memoria " + Format(i, "")
        ' Send message
        clsDriver.Transmit(c, &H1, i, d)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack Then
                ProgramEEPROM = True
            Else
                lblAdd.Text = clsDriver.AckErrorDescription
            End If
        Else
            lblAdd.Text = "Nessuna risposta da interfaccia."
        End If
        ' Unlock the I2C engine
        clsDriver.Locked = LockHandle
    End Function

    ''' <summary>
    ''' Writes one byte to a 16-bit extended address in two acked exchanges. The &amp;H46 exchange
    ''' carries the low then high address byte, and the &amp;H47 exchange repeats the low byte with
    ''' the data. Example: i = &amp;H306 sends &amp;H06,&amp;H03 and then &amp;H06,d. If the first
    ''' exchange fails the second is skipped and the result stays False.
    ''' </summary>
    Private Function ProgramXEEPROM(ByVal i As Integer, ByVal d As Byte) As Boolean
        Dim LockHandle As IntPtr
        ProgramXEEPROM = False

        ' Lock the I2C engine
        clsDriver.Locked = Me.Handle
        ' Output status message
        lblAdd.Text = "Programmazione memoria " + Format(i, "")
        ' Send message
        clsDriver.Transmit(&H46, &H1, CByte(i And 255), CByte((i And 65280) \ 256))
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            ' The Then branch is empty: an ack just falls through to the data write.
            If clsDriver.Ack Then
            Else
                lblAdd.Text = clsDriver.AckErrorDescription
                GoTo UnlockEngine
            End If
        Else
            lblAdd.Text = "Nessuna risposta da interfaccia."
            GoTo UnlockEngine
        End If
        clsDriver.Transmit(&H47, &H1, CByte(i And 255), d)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack Then
                ProgramXEEPROM = True
            Else
                lblAdd.Text = clsDriver.AckErrorDescription
            End If
        Else
            lblAdd.Text = "Nessuna risposta da interfaccia."
        End If
UnlockEngine:
        ' Unlock the I2C engine
        clsDriver.Locked = LockHandle
    End Function

    ''' <summary>
    ''' Sends command c with the address split low byte then high byte, as the first exchange of
    ''' ProgramXEEPROM does. On an ack it copies RxData(3) into d. TestDFCKXEEPROM passes &amp;H46,
    ''' the same opening command a write uses. When False is returned, d keeps its previous value.
    ''' </summary>
    Private Function ReadXEEPROM(ByVal c As Byte, ByVal i As Integer, ByRef d As Byte) As Boolean
        Dim LockHandle As IntPtr

        ReadXEEPROM = False

        ' Lock the I2C engine
        clsDriver.Locked = Me.Handle
        ' Output status message
        lblAdd.Text = "Lettura memoria " + Format(i, "")
        ' Send message
        clsDriver.Transmit(c, &H1, CByte(i And 255), CByte((i And 65280) \ 256))
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack Then
                d = clsDriver.RxData(3)
                ReadXEEPROM = True
            Else
                lblAdd.Text = clsDriver.AckErrorDescription
            End If
        Else
            lblAdd.Text = "Nessuna risposta da interfaccia."
        End If
        ' Unlock the I2C engine
        clsDriver.Locked = LockHandle
    End Function

    ''' <summary>
    ''' Reads one RAM byte. Only the low byte of i is sent, with &amp;H30 as the last byte, so
    ''' &amp;H1DB would go out as &amp;HDB. Failures leave lblAdd unchanged and d as it was.
    ''' </summary>
    Private Function ReadRAM(ByVal c As Byte, ByVal i As Integer, ByRef d As Byte) As Boolean
        Dim LockHandle As IntPtr

        ReadRAM = False

        ' Lock the I2C engine
        clsDriver.Locked = Me.Handle
        ' Send message
        clsDriver.Transmit(c, &H1, CByte(i And 255), &H30)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack Then
                d = clsDriver.RxData(3)
                ReadRAM = True
            End If
        End If
        ' Unlock the I2C engine
        clsDriver.Locked = LockHandle
    End Function

    ''' <summary>
    ''' Like ReadRAM but the last byte is the high part i \ 256, so &amp;H19F goes out as
    ''' &amp;H9F,&amp;H01. That part is not masked, so i has to stay below 65536 or CByte raises an
    ''' overflow.
    ''' </summary>
    Private Function ReadRAM18(ByVal c As Byte, ByVal i As Integer, ByRef d As Byte) As Boolean
        Dim LockHandle As IntPtr

        ReadRAM18 = False

        ' Lock the I2C engine
        clsDriver.Locked = Me.Handle
        ' Send message
        clsDriver.Transmit(c, &H1, CByte(i And 255), CByte(i \ 256))
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack Then
                d = clsDriver.RxData(3)
                ReadRAM18 = True
            End If
        End If
        ' Unlock the I2C engine
        clsDriver.Locked = LockHandle
    End Function

    ''' <summary>
    ''' Passes a, i and n to DXPPRead and returns True on an ack. The reply bytes are not copied
    ''' here; tmrPoll_Tick reads them from clsDriver.RxData right after the call.
    ''' </summary>
    Private Function ReadRAMDXPP(ByVal a As Byte, ByVal i As Integer, ByVal n As Byte) As Boolean
        Dim LockHandle As IntPtr

        ReadRAMDXPP = False
        ' Lock the I2C engine
        clsDriver.Locked = Me.Handle
        ' Send message
        clsDriver.DXPPRead(a, i, n)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack Then
                ReadRAMDXPP = True
            End If
        End If
        ' Unlock the I2C engine
        clsDriver.Locked = LockHandle
    End Function

    ''' <summary>
    ''' Generic exchange with any command and address. On a missing or failed reply the function
    ''' value keeps its default False. After a True result, tmrPoll_Tick reads the reply bytes
    ''' RxData(2) and RxData(3).
    ''' </summary>
    Private Function SendMessage(ByVal c As Byte, ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte) As Boolean
        Dim LockHandle As IntPtr

        ' Lock the I2C engine
        clsDriver.Locked = Me.Handle
        ' Send message
        clsDriver.Transmit(c, a, dh, dl)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack Then
                SendMessage = True
            Else
                lblAdd.Text = clsDriver.AckErrorDescription
            End If
        Else
            lblAdd.Text = "Nessuna risposta da interfaccia."
        End If
        ' Unlock the I2C engine
        clsDriver.Locked = LockHandle
    End Function

    ''' <summary>
    ''' Resets the configuration cells for the device type in DutID. Each case picks the bank
    ''' command (&amp;H66 or &amp;H67) and a cell range, and some first write 0 to cell 15. Cells
    ''' that keep their value are skipped, cell 14 in most cases, and every case ends by writing 0
    ''' to cell 0. The first failed write jumps to UnlockEngine without the success text. A DutID
    ''' that matches no case writes nothing yet still shows the success text.
    ''' </summary>
    Private Sub ClearEEPROM()
        Dim LockHandle As IntPtr
        Dim i As Integer

        ' Lock the I2C engine
        clsDriver.Locked = Me.Handle

        ' DutID values in this method are decimal while Step1 to Step5 use hex, so 65 here is &H41
        ' and 10 is &HA.
        Select Case DutID
            Case 65, 145, 181
                ' Disable all toggle rockers
                If Not ProgramEEPROM(&H66, 15, &H0) Then GoTo UnlockEngine
                ' Enable I/O Ports
                For i = 1 To 255
                    If Not i = 14 Then
                        If Not ProgramEEPROM(&H66, i, &H0) Then GoTo UnlockEngine
                    End If
                Next i
                ' Enable EEPROM
                If Not ProgramEEPROM(&H66, 0, &H0) Then GoTo UnlockEngine
            ' 248 (&HF8): no cell 15 write, and the loop starts at 2, so cell 1 is left as it is.
            Case 248
                ' Enable I/O Ports
                For i = 2 To 255
                    If Not i = 14 Then
                        If Not ProgramEEPROM(&H66, i, &H0) Then GoTo UnlockEngine
                    End If
                Next i
                ' Enable EEPROM
                If Not ProgramEEPROM(&H66, 0, &H0) Then GoTo UnlockEngine
            ' 25 (&H19): only cells 20 to 255 are cleared, and cell 14 is not in that range.
            Case 25
                ' Enable single rocker
                For i = 20 To 255
                    If Not ProgramEEPROM(&H66, i, &H0) Then GoTo UnlockEngine
                Next i
                ' Enable EEPROM
                If Not ProgramEEPROM(&H66, 0, &H0) Then GoTo UnlockEngine
            ' 24 and 40 (&H18, &H28): cells 16 to 255, so cells 1 to 15 keep their values.
            Case 24, 40
                ' Enable soft keys
                For i = 16 To 255
                    If Not ProgramEEPROM(&H66, i, &H0) Then GoTo UnlockEngine
                Next i
                ' Enable EEPROM
                If Not ProgramEEPROM(&H66, 0, &H0) Then GoTo UnlockEngine
            Case 136
                ' Disable all Rockers
                For i = 1 To 255
                    ' 136 (&H88): cell 1 plus cells 16 to 255; cells 2 to 15 are kept.
                    If (i = 1 Or i > 15) Then
                        If Not ProgramEEPROM(&H66, i, &H0) Then GoTo UnlockEngine
                    End If
                Next i
                ' Enable EEPROM
                If Not ProgramEEPROM(&H66, 0, &H0) Then GoTo UnlockEngine
            ' Same sequence as the 65 group, but through bank command &H67.
            Case 34, 36, 52, 66, 68, 69, 82, 117, 130, 133, 147, 163, 179
                ' Disable all toggle rockers
                If Not ProgramEEPROM(&H67, 15, &H0) Then GoTo UnlockEngine
                ' Enable I/O Ports
                For i = 1 To 255
                    If Not i = 14 Then
                        If Not ProgramEEPROM(&H67, i, &H0) Then GoTo UnlockEngine
                    End If
                Next i
                ' Enable EEPROM
                If Not ProgramEEPROM(&H67, 0, &H0) Then GoTo UnlockEngine
            ' 57 and 217 (&H39, &HD9): cells 1 and 3 get &HF and &HC0 before the loop, and the
            ' loop skips them so those values survive. The two SendMessage results are not
            ' checked, so a failure there does not stop the sequence.
            Case 57, 217
                ' Disable all toggle rockers
                If Not ProgramEEPROM(&H67, 15, &H0) Then GoTo UnlockEngine
                If Not ProgramEEPROM(&H67, 1, &HF) Then GoTo UnlockEngine
                If Not ProgramEEPROM(&H67, 3, &HC0) Then GoTo UnlockEngine
                ' Enable I/O Ports
                For i = 1 To 255
                    If Not i = 14 And Not i = 1 And Not i = 3 Then
                        If Not ProgramEEPROM(&H67, i, &H0) Then GoTo UnlockEngine
                    End If
                Next i
                SendMessage(&H12, &H1, &HFF, &H0)
                SendMessage(&H13, &H1, &HFF, &H60)
                ' Enable EEPROM
                If Not ProgramEEPROM(&H67, 0, &H0) Then GoTo UnlockEngine
            ' Cells 7, 11, 13 and 14 keep their values.
            Case 19, 35, 51, 67, 243
                ' Disable all toggle rockers
                If Not ProgramEEPROM(&H67, 15, &H0) Then GoTo UnlockEngine
                ' Enable I/O Ports
                For i = 1 To 255
                    If Not i = 14 And Not i = 7 And Not i = 13 And Not i = 11 Then
                        If Not ProgramEEPROM(&H67, i, &H0) Then GoTo UnlockEngine
                    End If
                Next i
                ' Enable EEPROM
                If Not ProgramEEPROM(&H67, 0, &H0) Then GoTo UnlockEngine
            ' 99 (&H63) also keeps cells 2, 6 and 8.
            Case 99
                ' Disable all toggle rockers
                If Not ProgramEEPROM(&H67, 15, &H0) Then GoTo UnlockEngine
                ' Enable I/O Ports
                For i = 1 To 255
                    If Not i = 14 And Not i = 7 And Not i = 13 And Not i = 11 And _
                       Not i = 2 And Not i = 6 And Not i = 8 Then
                        If Not ProgramEEPROM(&H67, i, &H0) Then GoTo UnlockEngine
                    End If
                Next i
                ' Enable EEPROM
                If Not ProgramEEPROM(&H67, 0, &H0) Then GoTo UnlockEngine
            ' 83 (&H53) keeps cells 2, 6, 7, 11, 13 and 14, so unlike 99 it clears cell 8.
            Case 83
                ' Disable all toggle rockers
                If Not ProgramEEPROM(&H67, 15, &H0) Then GoTo UnlockEngine
                ' Enable I/O Ports
                For i = 1 To 255
                    If Not i = 14 And Not i = 2 And Not i = 6 And _
                       Not i = 7 And Not i = 13 And Not i = 11 Then
                        If Not ProgramEEPROM(&H67, i, &H0) Then GoTo UnlockEngine
                    End If
                Next i
                ' Enable EEPROM
                If Not ProgramEEPROM(&H67, 0, &H0) Then GoTo UnlockEngine
            Case 227
                ' Disable all toggle rockers
                If Not ProgramEEPROM(&H67, 15, &H0) Then GoTo UnlockEngine
                ' Enable I/O Ports
                For i = 1 To 255
                    ' The test reduces to cells 1 to 19 without 14, because i < 20 already implies
                    ' i < 31.
                    If Not i = 14 And i < 20 And i < 31 Then
                        If Not ProgramEEPROM(&H67, i, &H0) Then GoTo UnlockEngine
                    End If
                Next i
                ' Enable EEPROM
                If Not ProgramEEPROM(&H67, 0, &H0) Then GoTo UnlockEngine
            ' 21 (&H15): the loop starts at 3, so cells 1 and 2 are untouched.
            Case 21
                ' Disable all toggle rockers
                If Not ProgramEEPROM(&H66, 15, &H0) Then GoTo UnlockEngine
                ' Enable I/O Ports
                For i = 3 To 255
                    If Not i = 14 Then
                        If Not ProgramEEPROM(&H66, i, &H0) Then GoTo UnlockEngine
                    End If
                Next i
                ' Enable EEPROM
                If Not ProgramEEPROM(&H66, 0, &H0) Then GoTo UnlockEngine
            ' 161 (&HA1): cells 1 to 255 except 14, with no cell 15 write first.
            Case 161
                ' Disable I/O Ports
                For i = 1 To 255
                    If Not i = 14 Then
                        If Not ProgramEEPROM(&H66, i, &H0) Then GoTo UnlockEngine
                    End If
                Next i
                ' Enable EEPROM
                If Not ProgramEEPROM(&H66, 0, &H0) Then GoTo UnlockEngine
            ' 106 and 159 (&H6A, &H9F): only cells 52 to 255.
            Case 106, 159
                ' Clear trigger
                For i = 52 To 255
                    If Not ProgramEEPROM(&H66, i, &H0) Then GoTo UnlockEngine
                Next i
                ' Enable EEPROM
                If Not ProgramEEPROM(&H66, 0, &H0) Then GoTo UnlockEngine
            ' 138 (&H8A): the empty branches skip cells 7 and 14, and the loop starts at 2, so the
            ' i = 1 test is not reached.
            Case 138
                ' Disable key ports
                For i = 2 To 255
                    If i = 1 Then
                    ElseIf i = 7 Then
                    ElseIf i = 14 Then
                    Else
                        If Not ProgramEEPROM(&H66, i, &H0) Then GoTo UnlockEngine
                    End If
                Next i
                ' Enable EEPROM
                If Not ProgramEEPROM(&H66, 0, &H0) Then GoTo UnlockEngine
            ' 89 (&H59): cell 10 is set to 10 with its result unchecked, then cells 50 to 255 are
            ' cleared.
            Case 89
                ProgramEEPROM(&H66, 10, 10)
                ' Clear trigger
                For i = 50 To 255
                    If Not ProgramEEPROM(&H66, i, &H0) Then GoTo UnlockEngine
                Next i
                ' Enable EEPROM
                If Not ProgramEEPROM(&H66, 0, &H0) Then GoTo UnlockEngine
            ' 232 (&HE8): cells 10 to 255 except 14.
            Case 232
                ' Clear trigger
                For i = 10 To 255
                    If Not i = 14 Then
                        If Not ProgramEEPROM(&H66, i, &H0) Then GoTo UnlockEngine
                    End If
                Next i
                ' Enable EEPROM
                If Not ProgramEEPROM(&H66, 0, &H0) Then GoTo UnlockEngine
            ' 131 (&H83): cells 3 to 255 except 14.
            Case 131
                ' Disable I/O ports
                For i = 3 To 255
                    If Not i = 14 Then
                        If Not ProgramEEPROM(&H66, i, &H0) Then GoTo UnlockEngine
                    End If
                Next i
                ' Enable EEPROM
                If Not ProgramEEPROM(&H66, 0, &H0) Then GoTo UnlockEngine
            ' 229 (&HE5): cells 1 to 15 except 14 become 0 and cells 16 to 63 become &HFF; nothing
            ' above 63 is written.
            Case 229
                ' Clear trigger
                For i = 1 To 15
                    If Not i = 14 Then
                        If Not ProgramEEPROM(&H66, i, &H0) Then GoTo UnlockEngine
                    End If
                Next i
                For i = 16 To 63
                    If Not ProgramEEPROM(&H66, i, &HFF) Then GoTo UnlockEngine
                Next i
                ' Enable EEPROM
                If Not ProgramEEPROM(&H66, 0, &H0) Then GoTo UnlockEngine
            ' 185 (&HB9): the empty branches keep cells 2, 3, 9 and 14 to 19; the rest of 1 to 255
            ' is zeroed.
            Case 185
                ' Disable I/O Ports
                For i = 1 To 255
                    If i >= 2 And i <= 3 Then
                    ElseIf i = 9 Then
                    ElseIf i >= 14 And i <= 15 Then
                    ElseIf i >= 16 And i <= 19 Then
                    Else
                        If Not ProgramEEPROM(&H66, i, &H0) Then GoTo UnlockEngine
                    End If
                Next i
                ' Enable EEPROM
                If Not ProgramEEPROM(&H66, 0, &H0) Then GoTo UnlockEngine
            ' 10 and 74 (&HA, &H4A): cells 1 to 255 except 14 are zeroed first, then cells 1, 6
            ' and 8 get non-zero values. The loop therefore has to stay before those writes.
            Case 10, 74
                ' Disable IR rockers
                If Not ProgramEEPROM(&H67, 15, &H0) Then GoTo UnlockEngine
                ' Disable IR transmitting channels
                For i = 1 To 255
                    If Not (i = 14) Then
                        If Not ProgramEEPROM(&H67, i, &H0) Then GoTo UnlockEngine
                    End If
                Next i
                ' Enable IR transmitter
                If Not ProgramEEPROM(&H67, 1, &H8F) Then GoTo UnlockEngine
                ' Enable PLL
                If Not ProgramEEPROM(&H67, 6, &H3C) Then GoTo UnlockEngine
                ' Enable PLL
                If Not ProgramEEPROM(&H67, 8, &H3C) Then GoTo UnlockEngine
                ' For &HA alone, cells 10 and 12 and extended cell 769 (&H301) are also written.
                ' Step1 sets that extended cell to &HC0 for this ID, and here it gets 0.
                If DutID = &HA Then
                    ' Enable PLL
                    If Not ProgramEEPROM(&H67, 10, &H3C) Then GoTo UnlockEngine
                    ' Enable PLL
                    If Not ProgramEEPROM(&H67, 12, &H3C) Then GoTo UnlockEngine
                    ' Enable circuit
                    If Not ProgramXEEPROM(768 + 1, &H0) Then GoTo UnlockEngine
                End If
                ' Enable EEPROM
                If Not ProgramEEPROM(&H67, &H0, &H0) Then GoTo UnlockEngine
        End Select

        ' Reached after a case completes, or directly when no case matched.
        lblAdd.Text = "Azzeramento memoria eseguito."

UnlockEngine:
        ' Unlock the I2C engine
        clsDriver.Locked = LockHandle

    End Sub

    ''' <summary>
    ''' Writes d to bank &amp;H66 cell 3; for DUT &amp;H83, Step2 passes 1 and Step3 passes 0. The
    ''' result is ignored, and writing IntPtr.Zero directly has the same effect as the LockHandle
    ''' pattern.
    ''' </summary>
    Private Sub ConfigureDFART(ByVal d As Byte)

        ' Lock the I2C engine
        clsDriver.Locked = Me.Handle
        ProgramEEPROM(&H66, 3, d)
        ' Unlock the I2C engine
        clsDriver.Locked = IntPtr.Zero

    End Sub

    ''' <summary>
    ''' Fills cells 2 to 255 with 255, then sets cell 1, writes cell 2 back to 0, sets the pairs in
    ''' cells 16 to 23 and writes cell 0 last. Cell 2 is written twice, so the fill loop has to come
    ''' first. No success text is set, so lblAdd keeps the last ProgramEEPROM status.
    ''' </summary>
    Private Sub ConfigureDFANA()
        Dim LockHandle As IntPtr
        Dim i As Integer

        ' Lock the I2C engine
        clsDriver.Locked = Me.Handle

        ' Disable EEPROM
        For i = 2 To 255
            If Not ProgramEEPROM(&H66, i, 255) Then GoTo UnlockEngine
        Next i
        If Not ProgramEEPROM(&H66, 1, &H4) Then GoTo UnlockEngine
        ' Enable external analog input
        If Not ProgramEEPROM(&H66, 2, &H0) Then GoTo UnlockEngine
        ' Threshold value
        If Not ProgramEEPROM(&H66, 16, &H9E) Then GoTo UnlockEngine
        If Not ProgramEEPROM(&H66, 17, &H0) Then GoTo UnlockEngine
        If Not ProgramEEPROM(&H66, 18, &H64) Then GoTo UnlockEngine
        If Not ProgramEEPROM(&H66, 19, &H0) Then GoTo UnlockEngine
        If Not ProgramEEPROM(&H66, 20, &H66) Then GoTo UnlockEngine
        If Not ProgramEEPROM(&H66, 21, &H0) Then GoTo UnlockEngine
        If Not ProgramEEPROM(&H66, 22, &H68) Then GoTo UnlockEngine
        If Not ProgramEEPROM(&H66, 23, &H0) Then GoTo UnlockEngine

        ' Enable EEPROM
        If Not ProgramEEPROM(&H66, 0, &H0) Then GoTo UnlockEngine

UnlockEngine:
        ' Unlock the I2C engine
        clsDriver.Locked = LockHandle
    End Sub

    ''' <summary>
    ''' Sets cells 2 and 1, the pairs in cells 16 to 23, fills cells 24 to 63 with 255 and writes
    ''' cell 1 again with &amp;H4 at the end. Cell 0 is not written, and cells above 63 are left as
    ''' they are.
    ''' </summary>
    Private Sub ConfigureDFANAM()
        Dim LockHandle As IntPtr
        Dim i As Integer

        ' Lock the I2C engine
        clsDriver.Locked = Me.Handle

        ' Disable transmitter
        If Not ProgramEEPROM(&H66, 2, &H0) Then GoTo UnlockEngine
        ' Enable internal analog input
        If Not ProgramEEPROM(&H66, 1, &H0) Then GoTo UnlockEngine
        ' Threshold value
        If Not ProgramEEPROM(&H66, 16, &H86) Then GoTo UnlockEngine
        If Not ProgramEEPROM(&H66, 17, &H61) Then GoTo UnlockEngine
        If Not ProgramEEPROM(&H66, 18, &H0) Then GoTo UnlockEngine
        If Not ProgramEEPROM(&H66, 19, &H11) Then GoTo UnlockEngine
        If Not ProgramEEPROM(&H66, 20, &H2) Then GoTo UnlockEngine
        If Not ProgramEEPROM(&H66, 21, &H11) Then GoTo UnlockEngine
        If Not ProgramEEPROM(&H66, 22, &H4) Then GoTo UnlockEngine
        If Not ProgramEEPROM(&H66, 23, &H11) Then GoTo UnlockEngine
        ' Disable EEPROM
        For i = 24 To 63
            If Not ProgramEEPROM(&H66, i, 255) Then GoTo UnlockEngine
        Next i
        ' Enable EEPROM
        If Not ProgramEEPROM(&H66, 1, &H4) Then GoTo UnlockEngine

        lblAdd.Text = "Programmazione completata."

UnlockEngine:
        ' Unlock the I2C engine
        clsDriver.Locked = LockHandle
    End Sub

    ''' <summary>
    ''' Writes cells 1, 2, 3, 9 and 16 to 19 in bank &amp;H66, then sets cell 15 to &amp;HA5 last,
    ''' after the other values. AcquireRockers and ProgramEquation likewise write &amp;HA5 into cell
    ''' 15.
    ''' </summary>
    Private Sub ConfigureDFCC2()
        Dim LockHandle As IntPtr

        ' Lock the I2C engine
        clsDriver.Locked = Me.Handle

        ' Enable transmission
        If Not ProgramEEPROM(&H66, 1, &H1) Then GoTo UnlockEngine
        ' Enable PLL
        If Not ProgramEEPROM(&H66, 2, &H4) Then GoTo UnlockEngine
        ' Enable transmitting power
        If Not ProgramEEPROM(&H66, 3, 10) Then GoTo UnlockEngine
        ' Enable PLL
        If Not ProgramEEPROM(&H66, 9, &H2) Then GoTo UnlockEngine
        ' Enable transmitting power
        If Not ProgramEEPROM(&H66, 16, &HB) Then GoTo UnlockEngine
        If Not ProgramEEPROM(&H66, 17, &HB8) Then GoTo UnlockEngine
        If Not ProgramEEPROM(&H66, 18, &HF) Then GoTo UnlockEngine
        If Not ProgramEEPROM(&H66, 19, &H96) Then GoTo UnlockEngine
        'Enable work frequency
        If Not ProgramEEPROM(&H66, 15, &HA5) Then GoTo UnlockEngine

        lblAdd.Text = "Programmazione completata."

UnlockEngine:
        ' Unlock the I2C engine
        clsDriver.Locked = LockHandle
    End Sub

    ''' <summary>
    ''' Writes 1 into extended cell &amp;H108 for DUT &amp;HD9. The result is unchecked, so the
    ''' lblAdd text left by ProgramXEEPROM is the only feedback.
    ''' </summary>
    Private Sub ConfigureDFIGLASS_T()
        Dim LockHandle As IntPtr

        ' Lock the I2C engine
        clsDriver.Locked = Me.Handle

        ' Store T params
        ProgramXEEPROM(&H108, 1)

        ' Unlock the I2C engine
        clsDriver.Locked = LockHandle
    End Sub

    ''' <summary>
    ''' Stores 0 in extended cell 256 when optNTC is checked and &amp;H31 otherwise; Step2 calls
    ''' this for DUT &amp;H6A before opening ShowDFCT.
    ''' </summary>
    Private Sub ConfigureDFIGLASSCT()
        Dim LockHandle As IntPtr
        ' Lock the I2C engine
        clsDriver.Locked = Me.Handle

        If optNTC.Checked Then
            ' Store T params
            ProgramXEEPROM(256, &H0)
        Else
            ' Store T params
            ProgramXEEPROM(256, &H31)
        End If

        ' Unlock the I2C engine
        clsDriver.Locked = LockHandle
    End Sub

    ''' <summary>
    ''' Three bank &amp;H66 writes of 1, to cells 8, 2 and 3 in that order, stopping at the first
    ''' failure; Step2 uses it for DUT &amp;H8A.
    ''' </summary>
    Private Sub ConfigureDFMBC()
        Dim LockHandle As IntPtr

        ' Lock the I2C engine
        clsDriver.Locked = Me.Handle

        ' Enable transmission
        If Not ProgramEEPROM(&H66, 8, 1) Then GoTo UnlockEngine
        ' Enable PLL
        If Not ProgramEEPROM(&H66, 2, &H1) Then GoTo UnlockEngine
        ' Enable transmitting power
        If Not ProgramEEPROM(&H66, 3, 1) Then GoTo UnlockEngine

        lblAdd.Text = "Programmazione memoria eseguita."

UnlockEngine:
        ' Unlock the I2C engine
        clsDriver.Locked = LockHandle
    End Sub

    ''' <summary>
    ''' Sends &amp;H13 with data 1,1 and then 1,0; the second message goes out only if the first is
    ''' acked.
    ''' </summary>
    Private Sub ResetDFCC2Energy()
        Dim LockHandle As IntPtr

        ' Lock the I2C engine
        clsDriver.Locked = Me.Handle

        ' Reset energy consumption
        If Not SendMessage(&H13, &H1, &H1, &H1) Then GoTo UnlockEngine
        If Not SendMessage(&H13, &H1, &H1, &H0) Then GoTo UnlockEngine

UnlockEngine:
        ' Unlock the I2C engine
        clsDriver.Locked = LockHandle
    End Sub

    ''' <summary>
    ''' Reads a 16-bit value at &amp;HF00006 (low byte in RxData(0)), scales it by ufModule.VSet /
    ''' VBus and writes it back low byte first. Example: reading 1000 with VSet 400 and VBus 380
    ''' gives 1052.6, which CInt turns into 1053, sent as vb(0) = 29 and vb(1) = 4. VBus comes from
    ''' the last &amp;H8F tick of tmrPoll. The write's reply is processed but its ack is not
    ''' checked.
    ''' </summary>
    Private Sub ConfigureDFPRO()
        Dim LockHandle As IntPtr
        Dim vb(1) As Byte
        Dim VCurrent As Long
        Dim ufModule As ucDFPRO = CType(CType(Me.ParentForm, frmGroup).DFXX(1), ucDFPRO)

        ' Lock the I2C engine
        clsDriver.Locked = Me.Handle

        ' Read VBulk
        clsDriver.DXPPRead(0, &HF00006, 2)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack Then
                VCurrent = CLng(clsDriver.RxData(1)) * 256 + CLng(clsDriver.RxData(0))
                ' Compute VBulk setting
                VCurrent = CInt(ufModule.VSet / VBus * VCurrent)
                ' The masks keep both parts within 0 to 255 before CByte.
                vb(1) = CByte((VCurrent And 65280) \ 256 And 255)
                vb(0) = CByte(VCurrent And 255)
                ' Write VBulk
                clsDriver.DXPPWrite(0, &HF00006, 2, vb)
                clsDriver.Process()
            End If
        End If
        ' Unlock the I2C engine
        clsDriver.Locked = LockHandle
    End Sub

    ''' <summary>
    ''' Writes 1 to cell 10, stores a in EEAdd, clears the counter and starts tmrPoll. The &amp;H59
    ''' branch of the Tick then takes 10 samples and writes the result to cells a and a+1. Step3
    ''' passes 2 and Step4 passes 4, and only the pass with 4 also sets cell 15 to &amp;HA5. No lock
    ''' is taken here; ProgramEEPROM locks for itself.
    ''' </summary>
    Private Sub CaliBrateDFTZ(ByVal a As Byte)

        ProgramEEPROM(&H66, 10, 1)
        EEAdd = a
        SampleCounter = 0
        tmrPoll.Enabled = True

    End Sub

    ''' <summary>
    ''' Zeroes extended cells &amp;H306 and &amp;H30A before sampling, then starts the 30-sample
    ''' &amp;HA/&amp;HB5 branch of the Tick, which writes &amp;H306 again at the end.
    ''' </summary>
    Private Sub CalibrateDF8RIT()

        ProgramXEEPROM(&H306, 0)
        ProgramXEEPROM(&H30A, 0)
        SampleCounter = 0
        tmrPoll.Enabled = True

    End Sub

    ''' <summary>
    ''' Writes &amp;H40 to cell 16 and starts the 30-sample &amp;H19 branch of the Tick, which later
    ''' overwrites cell 16 with the computed value. If this first write fails the timer is not
    ''' started.
    ''' </summary>
    Private Sub CalibrateDFLS()
        lblAdd.Text = "Calibrazione in corso..."

        If Not ProgramEEPROM(&H66, 16, &H40) Then
            lblAdd.Text = "Errore calibrazione"
            Exit Sub
        End If

        SampleCounter = 0
        tmrPoll.Enabled = True
    End Sub

    ''' <summary>
    ''' Zeroes bank &amp;H66 cells 1 to 255 except 14, without the final cell 0 write that
    ''' ClearEEPROM performs.
    ''' </summary>
    Private Sub ClearRockers()
        Dim LockHandle As IntPtr
        Dim i As Integer

        ' Lock the I2C engine
        clsDriver.Locked = Me.Handle

        ' Disable single rocker
        For i = 1 To 255
            If Not i = 14 Then
                If Not ProgramEEPROM(&H66, i, &H0) Then GoTo UnlockEngine
            End If
        Next i

        lblAdd.Text = "Azzeramento memoria eseguito."

UnlockEngine:
        ' Unlock the I2C engine
        clsDriver.Locked = LockHandle
    End Sub

    ''' <summary>
    ''' Handles three groups. For 24, 40 and 136 it clears cell 15 and then cells 1 to 255, cell 14
    ''' included. For 159 it clears cell 15 and cells 52 to 255. For 89 it sets cell 10 to 10 and
    ''' clears cells 67 to 255. Each group ends with cell 0 set to 0; other IDs write nothing but
    ''' still get the success text.
    ''' </summary>
    Private Sub ClearCalibration()
        Dim i As Integer
        Dim LockHandle As IntPtr
        Dim Res As Boolean

        ' Lock the I2C engine
        clsDriver.Locked = Me.Handle

        Select Case DutID
            Case 24, 40, 136
                Res = True
            Case Else
                Res = False
        End Select

        If Res Then
            If Not ProgramEEPROM(&H66, 15, &H0) Then GoTo UnlockEngine
            For i = 1 To 255
                If Not ProgramEEPROM(&H66, i, &H0) Then GoTo UnlockEngine
            Next i
            If Not ProgramEEPROM(&H66, 0, &H0) Then GoTo UnlockEngine
        Else
            Select Case DutID
                Case 159
                    Res = True
                Case Else
                    Res = False
            End Select

            If Res Then
                If Not ProgramEEPROM(&H66, 15, &H0) Then GoTo UnlockEngine
                For i = 52 To 255
                    If Not ProgramEEPROM(&H66, i, &H0) Then GoTo UnlockEngine
                Next i
                If Not ProgramEEPROM(&H66, 0, &H0) Then GoTo UnlockEngine
            Else
                Select Case DutID
                    Case 89
                        ProgramEEPROM(&H66, 10, 10)
                        For i = 67 To 255
                            If Not ProgramEEPROM(&H66, i, &H0) Then GoTo UnlockEngine
                        Next i
                        If Not ProgramEEPROM(&H66, 0, &H0) Then GoTo UnlockEngine
                End Select
            End If
        End If

        lblAdd.Text = "Azzeramento memoria eseguito."

UnlockEngine:
        ' Unlock the I2C engine
        clsDriver.Locked = LockHandle
    End Sub

    ''' <summary>
    ''' Copies the compiled table DFOUTMemory(1, 0..255) into bank &amp;H67 cells. Byte 14 of that
    ''' table decides which DFOUTInfoLen slots are checked and which cells are skipped. Cell 15 is
    ''' written 0 before the copy and &amp;HA5 after it, so it holds &amp;HA5 only when every write
    ''' succeeded. On success lblAdd holds exactly "Programmazione memoria eseguita.", which Step1
    ''' compares against.
    ''' </summary>
    Private Sub ProgramEquation()
        Dim i As Integer
        Dim LockHandle As IntPtr

        ' Abort if no equations
        If LorvoNia.clsCompiler.DFOUTMemory(1, 14) = &H45 Then
            If LorvoNia.clsCompiler.DFOUTInfoLen(1, 1) = 0 And _
               LorvoNia.clsCompiler.DFOUTInfoLen(1, 2) = 0 And _
               LorvoNia.clsCompiler.DFOUTInfoLen(1, 3) = 0 And _
               LorvoNia.clsCompiler.DFOUTInfoLen(1, 4) = 0 And _
               LorvoNia.clsCompiler.DFOUTInfoLen(2, 1) = 0 And _
               LorvoNia.clsCompiler.DFOUTInfoLen(2, 2) = 0 And _
               LorvoNia.clsCompiler.DFOUTInfoLen(2, 3) = 0 And _
               LorvoNia.clsCompiler.DFOUTInfoLen(2, 4) = 0 And _
               LorvoNia.clsCompiler.DFOUTInfoLen(3, 1) = 0 And _
               LorvoNia.clsCompiler.DFOUTInfoLen(3, 2) = 0 And _
               LorvoNia.clsCompiler.DFOUTInfoLen(3, 3) = 0 And _
                LorvoNia.clsCompiler.DFOUTInfoLen(3, 4) = 0 Then
                lblAdd.Text = "Nessuna equazione."
                Exit Sub
            End If
        ElseIf LorvoNia.clsCompiler.DFOUTMemory(1, 14) = &H85 Or _
               LorvoNia.clsCompiler.DFOUTMemory(1, 14) = &H95 Then
            If LorvoNia.clsCompiler.DFOUTInfoLen(2, 1) = 0 And _
               LorvoNia.clsCompiler.DFOUTInfoLen(2, 2) = 0 And _
               LorvoNia.clsCompiler.DFOUTInfoLen(2, 3) = 0 And _
               LorvoNia.clsCompiler.DFOUTInfoLen(2, 4) = 0 And _
               LorvoNia.clsCompiler.DFOUTInfoLen(3, 1) = 0 And _
               LorvoNia.clsCompiler.DFOUTInfoLen(3, 2) = 0 And _
               LorvoNia.clsCompiler.DFOUTInfoLen(3, 3) = 0 And _
                LorvoNia.clsCompiler.DFOUTInfoLen(3, 4) = 0 Then
                lblAdd.Text = "Nessuna equazione."
                Exit Sub
            End If
        Else
            ' Other types check only group 1.
            If LorvoNia.clsCompiler.DFOUTInfoLen(1, 1) = 0 And _
               LorvoNia.clsCompiler.DFOUTInfoLen(1, 2) = 0 And _
               LorvoNia.clsCompiler.DFOUTInfoLen(1, 3) = 0 And _
                LorvoNia.clsCompiler.DFOUTInfoLen(1, 4) = 0 Then
                lblAdd.Text = "Nessuna equazione."
                Exit Sub
            End If
        End If

        ' Lock the I2C engine
        clsDriver.Locked = Me.Handle
        ' Select configuration bank
        If Not ProgramEEPROM(&H67, 15, &H0) Then GoTo UnlockEngine
        ' Writes cells 0 to 255; a Continue For leaves the device's current value in that cell.
        For i = 0 To 255

            ' For these types, cells 3 and 4 are skipped, and 2, 6 and 8 are skipped unless the
            ' type is &HF3. Cells 7, 11 and 13 are skipped when the source byte holds 5, 2 and
            ' &H64 respectively.
            If LorvoNia.clsCompiler.DFOUTMemory(1, 14) = &H13 Or _
               LorvoNia.clsCompiler.DFOUTMemory(1, 14) = &H63 Or _
               LorvoNia.clsCompiler.DFOUTMemory(1, 14) = &H23 Or _
               LorvoNia.clsCompiler.DFOUTMemory(1, 14) = &H33 Or _
               LorvoNia.clsCompiler.DFOUTMemory(1, 14) = &H43 Or _
               LorvoNia.clsCompiler.DFOUTMemory(1, 14) = &H53 Or _
               LorvoNia.clsCompiler.DFOUTMemory(1, 14) = &HF3 Then
                If i = 4 Then
                    Continue For
                ElseIf i = 3 Then
                    Continue For
                ElseIf i = 2 Or i = 6 Or i = 8 Then
                    If Not LorvoNia.clsCompiler.DFOUTMemory(1, 14) = &HF3 Then Continue For
                ElseIf i = 7 Then
                    If LorvoNia.clsCompiler.DFOUTMemory(1, 7) = &H5 Then Continue For
                ElseIf i = 13 Then
                    If LorvoNia.clsCompiler.DFOUTMemory(1, 13) = &H64 Then Continue For
                ElseIf i = 11 Then
                    If LorvoNia.clsCompiler.DFOUTMemory(1, 11) = &H2 Then Continue For
                End If
            End If
            ' &HE3 skips cells 13 and 16 to 19, cells 20 to 23 when they hold 2, 24 to 27 when
            ' they hold 5, and 28 to 31 when they hold &H64.
            If LorvoNia.clsCompiler.DFOUTMemory(1, 14) = &HE3 Then
                If i = 13 Then
                    Continue For
                ElseIf i = 16 Then
                    Continue For
                ElseIf i = 17 Then
                    Continue For
                ElseIf i = 18 Then
                    Continue For
                ElseIf i = 19 Then
                    Continue For
                ElseIf i = 20 Then
                    If LorvoNia.clsCompiler.DFOUTMemory(1, 20) = &H2 Then Continue For
                ElseIf i = 21 Then
                    If LorvoNia.clsCompiler.DFOUTMemory(1, 21) = &H2 Then Continue For
                ElseIf i = 22 Then
                    If LorvoNia.clsCompiler.DFOUTMemory(1, 22) = &H2 Then Continue For
                ElseIf i = 23 Then
                    If LorvoNia.clsCompiler.DFOUTMemory(1, 23) = &H2 Then Continue For
                ElseIf i = 24 Then
                    If LorvoNia.clsCompiler.DFOUTMemory(1, 24) = &H5 Then Continue For
                ElseIf i = 25 Then
                    If LorvoNia.clsCompiler.DFOUTMemory(1, 25) = &H5 Then Continue For
                ElseIf i = 26 Then
                    If LorvoNia.clsCompiler.DFOUTMemory(1, 26) = &H5 Then Continue For
                ElseIf i = 27 Then
                    If LorvoNia.clsCompiler.DFOUTMemory(1, 27) = &H5 Then Continue For
                ElseIf i = 28 Then
                    If LorvoNia.clsCompiler.DFOUTMemory(1, 28) = &H64 Then Continue For
                ElseIf i = 29 Then
                    If LorvoNia.clsCompiler.DFOUTMemory(1, 29) = &H64 Then Continue For
                ElseIf i = 30 Then
                    If LorvoNia.clsCompiler.DFOUTMemory(1, 30) = &H64 Then Continue For
                ElseIf i = 31 Then
                    If LorvoNia.clsCompiler.DFOUTMemory(1, 31) = &H64 Then Continue For
                End If
            End If
            ' &H24 and &H44 skip cells 3, 4, 7, 8 and 13; &H34 below skips 3, 4 and 13.
            If LorvoNia.clsCompiler.DFOUTMemory(1, 14) = &H24 Or _
               LorvoNia.clsCompiler.DFOUTMemory(1, 14) = &H44 Then
                If i = 3 Then
                    Continue For
                ElseIf i = 4 Then
                    Continue For
                ElseIf i = 7 Then
                    Continue For
                ElseIf i = 8 Then
                    Continue For
                ElseIf i = 13 Then
                    Continue For
                End If
            End If
            If LorvoNia.clsCompiler.DFOUTMemory(1, 14) = &H34 Then
                If i = 3 Then
                    Continue For
                ElseIf i = 4 Then
                    Continue For
                ElseIf i = 13 Then
                    Continue For
                End If
            End If
            ' Cell 15 is also written here with the table's own byte, before the final &HA5.
            If Not ProgramEEPROM(&H67, i, LorvoNia.clsCompiler.DFOUTMemory(1, i)) Then GoTo UnlockEngine
        Next i

        ' Enable configuration
        If Not ProgramEEPROM(&H67, 15, &HA5) Then GoTo UnlockEngine

        lblAdd.Text = "Programmazione memoria eseguita."

UnlockEngine:
        ' Unlock the I2C engine
        clsDriver.Locked = LockHandle
    End Sub

    ''' <summary>
    ''' Differs from ResetDFOUT only in the command byte, &amp;HFE against &amp;HFF, both sent to
    ''' address 1 with &amp;HFF data. An ack leaves lblAdd unchanged, so the previous status text
    ''' stays.
    ''' </summary>
    Private Sub ResetDFIN()
        Dim LockHandle As IntPtr

        ' Lock the I2C engine
        clsDriver.Locked = Me.Handle
        ' Perform a reset
        clsDriver.Transmit(&HFE, &H1, &HFF, &HFF)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack Then
            Else
                lblAdd.Text = clsDriver.AckErrorDescription
            End If
        Else
            lblAdd.Text = "Nessuna risposta da interfaccia."
        End If
        ' Unlock the I2C engine
        clsDriver.Locked = LockHandle
    End Sub

    ''' <summary>
    ''' Step1 calls this after ProgramEquation, so the reset comes after the &amp;HA5 write to cell
    ''' 15.
    ''' </summary>
    Private Sub ResetDFOUT()
        Dim LockHandle As IntPtr

        ' Lock the I2C engine
        clsDriver.Locked = Me.Handle
        ' Perform a reset
        clsDriver.Transmit(&HFF, &H1, &HFF, &HFF)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack Then
            Else
                lblAdd.Text = clsDriver.AckErrorDescription
            End If
        Else
            lblAdd.Text = "Nessuna risposta da interfaccia."
        End If
        ' Unlock the I2C engine
        clsDriver.Locked = LockHandle
    End Sub

    ''' <summary>
    ''' Writes &amp;HA5 into bank &amp;H66 cell 15 with the result unchecked; Step2 runs it for DUT
    ''' &amp;HA1 after showing the acquisition text.
    ''' </summary>
    Private Sub AcquireRockers()
        Dim LockHandle As IntPtr

        ' Lock the I2C engine
        clsDriver.Locked = Me.Handle
        ' Take note of mounted rocker keys
        ProgramEEPROM(&H66, 15, &HA5)
        ' Unlock the I2C engine
        clsDriver.Locked = LockHandle
    End Sub

    ''' <summary>
    ''' Minutes since Monday 00:00, with Monday as weekday 1. Example: Wednesday 14:30 gives (3 − 1)
    ''' × 1440 + 14 × 60 + 30 = 3750, sent with command &amp;H6B to address &amp;H33 as high byte 14
    ''' and low byte 166. The largest value, Sunday 23:59, is 10079, which fits in two bytes.
    ''' </summary>
    Private Sub SetTime()
        Dim i As Integer
        Dim LockHandle As IntPtr

        ' Minutes since the start of the week
        i = ((DatePart(DateInterval.Weekday, Now, FirstDayOfWeek.Monday, FirstWeekOfYear.Jan1) - 1) * 1440) +
            (DatePart(DateInterval.Hour, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) * 60) +
            DatePart(DateInterval.Minute, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        ' Lock the I2C engine
        clsDriver.Locked = Me.Handle
        ' Set time
        clsDriver.Transmit(&H6B, &H33, CByte(i \ 256), CByte(i And 255))
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack Then
            Else
                lblAdd.Text = clsDriver.AckErrorDescription
            End If
        Else
            lblAdd.Text = "Nessuna risposta da interfaccia."
        End If
        ' Unlock the I2C engine
        clsDriver.Locked = LockHandle
    End Sub

    ''' <summary>
    ''' Packs the date as (year Mod 100) × 372 + (month − 1) × 31 + day, giving 31 slots per month
    ''' and 372 per year. The largest value, 99 × 372 + 11 × 31 + 31 = 37200, fits in the two bytes
    ''' sent with command &amp;H69.
    ''' </summary>
    Private Sub SetDate()
        Dim i As Integer
        Dim LockHandle As IntPtr

        ' Encoded date
        i = (DatePart(DateInterval.Year, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) Mod 100) * 372 +
            ((DatePart(DateInterval.Month, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - 1) * 31) +
            DatePart(DateInterval.Day, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        ' Lock the I2C engine
        clsDriver.Locked = Me.Handle
        ' Set date
        clsDriver.Transmit(&H69, &H33, CByte(i \ 256), CByte(i And 255))
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack Then
            Else
                lblAdd.Text = clsDriver.AckErrorDescription
            End If
        Else
            lblAdd.Text = "Nessuna risposta da interfaccia."
        End If
        ' Unlock the I2C engine
        clsDriver.Locked = LockHandle
    End Sub

    ''' <summary>
    ''' Writes value i to extended cells 0 to 255 and reads them back, then writes k to cell
    ''' &amp;H100 × k for k = 0 to 15 and reads those back. The second pass tests the high address
    ''' byte: cells sharing low byte 0 would otherwise all land in one cell, and page 0 would read
    ''' back 15. It stops at the first failed exchange or mismatch.
    ''' </summary>
    Private Sub TestDFCKXEEPROM()
        Dim i As Integer
        Dim b1 As Byte

        ' Program first 256 bytes, increasing values
        For i = &H0 To &HFF
            If Not ProgramXEEPROM(i, CByte(i)) Then Exit Sub
        Next i
        ' Read first 256 bytes
        For i = &H0 To &HFF
            If Not ReadXEEPROM(&H46, i, b1) Then Exit Sub
            If Not b1 = CByte(i) Then
                lblAdd.Text = "Errore memoria " + Format(i, "")
                Exit Sub
            End If
        Next i

        ' Program first byte of 16 pages, increasing values
        For i = &H0 To &HF
            ' Page 0's first byte is cell 0 again, rewritten with the same value 0.
            If Not ProgramXEEPROM(&H100 * i, CByte(i)) Then Exit Sub
        Next i
        ' Read first byte of 16 pages
        For i = &H0 To &HF
            If Not ReadXEEPROM(&H46, &H100 * i, b1) Then Exit Sub
            If Not b1 = CByte(i) Then
                lblAdd.Text = "Errore memoria " + Format(i, "")
                Exit Sub
            End If
        Next i

        lblAdd.Text = "Test memoria eseguito."
    End Sub

    ''' <summary>
    ''' For pages &amp;H000 to &amp;HE00 (p steps by &amp;H100 and stops before &amp;HF00, so 15
    ''' pages) it zeroes cells &amp;HE0 to &amp;HFF of each page, 480 writes in all. It then writes
    ''' bank &amp;H66 cell 0, and page &amp;HF00 is left as it is.
    ''' </summary>
    Private Sub ClearDFCKXEEPROM()
        Dim i, p As Integer

        ' Clear allocated variables of each page
        For p = 0 To &HEFF Step &H100
            For i = &HE0 To &HFF
                If Not ProgramXEEPROM(p + i, &H0) Then Exit Sub
            Next i
        Next p
        ' Enable EEPROM
        If Not ProgramEEPROM(&H66, 0, &H0) Then Exit Sub

        lblAdd.Text = "Azzeramento memoria eseguito."

    End Sub

    ''' <summary>
    ''' Delegates to ClearEEPROM, so the cells cleared depend on DutID.
    ''' </summary>
    Private Sub ClearDF8RITEEPROM()

        Call ClearEEPROM()

    End Sub

    ''' <summary>
    ''' First bench action per device type. &amp;HA1 only programs the address; &amp;HF and &amp;H71
    ''' set the date before the time. The equation IDs program the address and equations and then
    ''' reset. &amp;HF0 sets clsDriver.DFInterface to "DFH", which Step3 changes to "DFAPP".
    ''' &amp;H8F does nothing, and unmatched IDs get only ProgramAddress.
    ''' </summary>
    Sub Step1()
        Dim i As Integer

        Select Case DutID
            Case &HA1
                ' Program address
                ProgramAddress()

            Case &HF, &H71
                Call SetDate()
                Call SetTime()

            Case &H22, &H42, &H52, &H82, &H24, &H34, &H44, &H13, &H23, _
                 &H33, &H63, &H43, &H53, &HF3, &HE3, &H75, &H45, &H85, &H4A
                ' Program address and equations
                ProgramAddress()
                ProgramEquation()
                ResetDFOUT()

            ' Extended cell &H301 gets &HC0 and cells &H306 and &H30A are zeroed before the
            ' equations; ClearEEPROM and CalibrateDF8RIT write the same cells later.
            Case &HA
                ' Configure DF Universal Receiver
                ProgramAddress()
                ' Enable ports and rockers
                ProgramXEEPROM(&H301, &HC0)
                ' Disable temperature limit
                ProgramXEEPROM(&H306, &H0)
                ProgramXEEPROM(&H30A, &H0)
                ' Program equations
                ProgramEquation()
                ResetDFOUT()
            Case &HD9, &H39
                ProgramAddress()
                ProgramEquation()
                ' AndAlso: RequestID runs only after ProgramEquation left its success text, and
                ' the branch needs RequestID's acked reply.
                If lblAdd.Text = "Programmazione memoria eseguita." AndAlso RequestID(&H6E) Then
                    ' Program rockers number
                    ' The firmware byte from the ID reply decides which extended cell holds the
                    ' key count. RxData(3) is read only after RequestID returned an acked reply.
                    If clsDriver.RxData(3) >= &H30 Then i = 256 Else i = 282
                    ' Key-count codes are 2, 3, 4 and 6 as stated, and 132 for the square four-key
                    ' option; if no option is checked, no count is written.
                    If opt2Keys.Checked Then
                        ProgramXEEPROM(i, 2)
                    ElseIf opt3Keys.Checked Then
                        ProgramXEEPROM(i, 3)
                    ElseIf opt4Keys.Checked Then
                        ProgramXEEPROM(i, 4)
                    ElseIf opt4KeysSquare.Checked Then
                        ProgramXEEPROM(i, 132)
                    ElseIf opt6Keys.Checked Then
                        ProgramXEEPROM(i, 6)
                    End If
                    ' RequestID and ProgramEEPROM have replaced lblAdd by now, so the success text
                    ' is set again only when cell 1 is written.
                    If ProgramEEPROM(&H67, 1, &HF) Then lblAdd.Text = "Programmazione memoria eseguita."
                End If
                ResetDFOUT()
            Case &HE5
                ProgramAddress()
                ConfigureDFANAM()
            Case &HB9
                ProgramAddress()
                ConfigureDFCC2()
            Case &H8F

            Case &HF0
                clsDriver.DFInterface = "DFH"
            Case Else
                ProgramAddress()
        End Select


    End Sub

    ''' <summary>
    ''' Second action per device type, mostly configuration or opening a companion view through
    ''' Program.clsProgram; IDs not listed get ClearEEPROM.
    ''' </summary>
    Sub Step2()
        Select Case DutID
            Case &HA1
                lblAdd.Text = "Modulo in acquisizone ..."
                AcquireRockers()
            Case &H9F
                Program.clsProgram.ShowDFCT(&H9F, True)
            Case &H8A
                ConfigureDFMBC()
            Case &H6A
                ' Stores the optNTC choice in the device before ShowDFCT opens.
                ConfigureDFIGLASSCT()
                Program.clsProgram.ShowDFCT(&H6A, True)
            Case &H59
                Program.clsProgram.ShowDFTZ(True)
            Case &HE8
                Program.clsProgram.ShowDFRHT()
            Case &HF
                SetTime()
            Case &H71
                ProgramAddress()
            Case &H83
                ConfigureDFART(1)
            Case &H79
                ConfigureDFANA()
            Case &H8F
                ConfigureDFPRO()
            Case &HB9
                ResetDFCC2Energy()

            Case &HA, &HB5
                CalibrateDF8RIT()
            Case &HF0
                SetDate()
                SetTime()
            Case &H19
                CalibrateDFLS()
            Case &HD9
                ConfigureDFIGLASS_T()
            Case Else
                ClearEEPROM()

        End Select

    End Sub

    ''' <summary>
    ''' For the first group, ClearEEPROM is the final action. &amp;H59 runs the first calibration
    ''' pass into cells 2 and 3, and &amp;H71 runs the memory test. &amp;H83 writes 0 to cell 3
    ''' after Step2 wrote 1. &amp;HA and &amp;HB5 open ShowDFCT with the codes &amp;H2A and 197, not
    ''' their own IDs.
    ''' </summary>
    Sub Step3()
        Select Case DutID
            Case &HA1, &H9F, &H8A, &HE8, &HB9, &H19, &HD9, &H6A
                ClearEEPROM()
                Exit Sub
            Case &H59
                CaliBrateDFTZ(2)
            Case &H71
                TestDFCKXEEPROM()
            Case &H83
                ConfigureDFART(&H0)
            Case &HA
                Program.clsProgram.ShowDFCT(&H2A, True)
            Case &HB5
                Program.clsProgram.ShowDFCT(197, True)
            Case &HF0
                clsDriver.DFInterface = "DFAPP"
        End Select
    End Sub

    ''' <summary>
    ''' For &amp;H18, &amp;H28, &amp;H88 and &amp;H9F the calibration is cleared only while Shift is
    ''' held at click time, since ModifierKeys reads the current keyboard state. &amp;H59 runs the
    ''' second calibration pass into cells 4 and 5, together with the &amp;HA5 flag in cell 15.
    ''' </summary>
    Sub Step4()

        Select Case DutID
            Case &H18, &H28, &H88, &H9F
                If (ModifierKeys And Keys.Shift) = Keys.Shift Then
                    ClearCalibration()
                End If
            Case &H59
                CaliBrateDFTZ(4)
            Case &H71
                ClearDFCKXEEPROM()
            Case &H83, &HA, &HB5
                ClearEEPROM()
                Exit Sub
            Case &HF0

        End Select


    End Sub

    ''' <summary>
    ''' Only DUT &amp;H59 has a fifth step, ClearEEPROM after both calibration passes.
    ''' </summary>
    Sub Step5()
        Select Case DutID
            Case &H59
                ClearEEPROM()
        End Select
    End Sub


    Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            DFXXAddress = Value
        End Set
    End Property

    ''' <summary>
    ''' Default indexed property: True when a equals DFXXAddress; t is accepted but not used.
    ''' </summary>
    Default ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If a = DFXXAddress Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    ''' <summary>
    ''' Constant 1, independent of DutID.
    ''' </summary>
    ReadOnly Property ID() As Byte
        Get
            Return &H1
        End Get
    End Property

    ''' <summary>
    ''' Setting DUT_ID starts tmrPoll for the IDs that show a live value in lblOption and stops it
    ''' for the rest; calibration IDs start the timer later through their calibrate methods. It
    ''' needs to be set before the Step buttons are used, since each Step method branches on DutID.
    ''' </summary>
    Property DUT_ID() As Byte
        Get
            Return DutID
        End Get
        Set(ByVal Value As Byte)
            DutID = Value

            Select Case DutID
                Case &HA1, &H33, &H43, &H53, &H63, &H8F
                    tmrPoll.Enabled = True
                    lblOption.Visible = True
                Case Else
                    tmrPoll.Enabled = False
                    lblOption.Visible = False
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Maps to the control's Left within its parent.
    ''' </summary>
    Property Position() As Integer
        Get
            Return Me.Left
        End Get
        Set(ByVal Value As Integer)
            Me.Left = Value
        End Set
    End Property


    ''' <summary>
    ''' Also copies the text into AccessibleDescription.
    ''' </summary>
    Property Label() As String
        Get
            Return lblName.Text
        End Get
        Set(ByVal Value As String)
            lblName.Text = Value
            Me.AccessibleDescription = Value
        End Set
    End Property


    ''' <summary>
    ''' Slots 1 to 5. Setting a slot shows its label and the matching step button, so a step button
    ''' appears only once its description is set. The getter returns Nothing outside 1 to 5, and the
    ''' setter ignores such values.
    ''' </summary>
    Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1
                    Return lblDesc1.Text
                Case 2
                    Return lblDesc2.Text
                Case 3
                    Return lblDesc3.Text
                Case 4
                    Return lblDesc4.Text
                Case 5
                    Return lblDesc5.Text
                Case Else
                    Return Nothing
            End Select
        End Get
        Set(ByVal Value As String)
            Select Case i
                Case 1
                    lblDesc1.Text = Value
                    lblDesc1.Visible = True
                    btnStep1.Visible = True
                Case 2
                    lblDesc2.Text = Value
                    lblDesc2.Visible = True
                    btnStep2.Visible = True
                Case 3
                    lblDesc3.Text = Value
                    lblDesc3.Visible = True
                    btnStep3.Visible = True
                Case 4
                    lblDesc4.Text = Value
                    lblDesc4.Visible = True
                    btnStep4.Visible = True
                Case 5
                    lblDesc5.Text = Value
                    lblDesc5.Visible = True
                    btnStep5.Visible = True
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Constant 4, independent of how many descriptions are set.
    ''' </summary>
    ReadOnly Property DescriptionNum() As Integer
        Get
            Return 4
        End Get
    End Property


    ''' <summary>
    ''' Scales each PowerPacks shape in ShapeContainer1 by s; labels and buttons are not scaled
    ''' here.
    ''' </summary>
    Sub Shrink(ByVal s As SizeF)
        Dim s1 As Microsoft.VisualBasic.PowerPacks.Shape

        For Each s1 In ShapeContainer1.Shapes
            s1.Scale(s)
        Next s1

    End Sub

    ''' <summary>
    ''' Width doubles per zoom level, 2^(z − 1) × 240, so zoom 1 gives 240, 2 gives 480 and 3 gives
    ''' 960. lblAdd and lblName are narrowed by twice their Left, leaving equal margins on both
    ''' sides. The ^ result is a Double and is converted to Integer on assignment.
    ''' </summary>
    Sub ShowLabels(ByVal DFXXZoom As Integer)

        shpModule.Width = (2 ^ (DFXXZoom - 1)) * 2 * 120
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left

        Me.Width = (2 ^ (DFXXZoom - 1)) * 2 * 120

    End Sub

    Sub HideLabels(ByVal DFXXZoom As Integer)

    End Sub

    Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)
        ' NOT USED AT THE MOMENT
    End Sub

    Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)

    End Sub

    ''' <summary>
    ''' Only hides the control; it is not removed or disposed here.
    ''' </summary>
    Sub Delete()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Shows pnlDFIGlass for &amp;HD9 and pnlDFIGlassct for &amp;H6A, the IDs whose steps read
    ''' option buttons; other IDs show nothing.
    ''' </summary>
    Sub ShowOptionsPanel()
        Select Case DutID
            Case &HD9
                pnlDFIGlass.Visible = True
                pnlDFIGlass.BringToFront()
            Case &H6A
                pnlDFIGlassct.Visible = True
                pnlDFIGlassct.BringToFront()
        End Select
    End Sub

    ''' <summary>
    ''' Shows txtCalib, whose number the &amp;H19 branch of tmrPoll_Tick multiplies by 512 at the
    ''' end of calibration.
    ''' </summary>
    Sub ShowTextBox()
        txtCalib.Visible = True
        txtCalib.BringToFront()
    End Sub

    Private Sub btnStep1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStep1.Click
        Step1()
    End Sub

    Private Sub btnStep2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStep2.Click
        Step2()
    End Sub

    Private Sub btnStep3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStep3.Click
        Step3()
    End Sub

    Private Sub btnStep4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStep4.Click
        Step4()
    End Sub

    Private Sub btnStep5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStep5.Click
        Step5()
    End Sub

    ''' <summary>
    ''' IDs in the first list are queried with command &amp;H6E, those in the second with &amp;H6F
    ''' and &amp;HF0 through DXPWhois; other IDs do nothing.
    ''' </summary>
    Private Sub btnID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnID.Click
        Select Case DutID
            Case &H15, &H18, &H19, &H28, &H39, &H41, &H45, &H59, &H6A, &H71, &H75, &H79, _
                &H85, &H88, &H8A, &H91, &H9F, &HA1, &HB5, &HD9, &HE5, &HE8, &HF8
                RequestID(&H6E)
            Case &HA, &H13, &H22, &H23, &H24, &H33, &H34, &H42, &H43, &H44, _
                &H4A, &H52, &H53, &H63, &H82, &H93, &HA3, &HB3, &HE3, &HF3
                RequestID(&H6F)
            Case &HF0
                RequestID(&H0)
        End Select

    End Sub

    ''' <summary>
    ''' Does one step per tick. While clsDriver.Locked is non-zero it only sets the interval to 10
    ''' ms and returns, so it retries soon. Otherwise the interval goes back to 500 ms, and the
    ''' &amp;H8F and calibration branches lower it to 100 ms. Calibration branches take one sample
    ''' per tick and disable the timer after writing the result or on an error; unmatched IDs return
    ''' without touching the timer.
    ''' </summary>
    Private Sub tmrPoll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPoll.Tick
        Dim H, L As Byte
        Dim r, f, g As Single
        Dim i1, i2 As Integer
        Dim ufModule As ucDFPRO

        If Not clsDriver.Locked = IntPtr.Zero Then
            tmrPoll.Interval = 10
            Exit Sub
        End If

        tmrPoll.Interval = 500

        Select Case DutID
            Case &HA1
                ' L receives the byte, but the label reads RxData(3) directly, the byte ReadRAM
                ' copies into L.
                If Not ReadRAM(&H50, &HDB, L) Then Exit Sub
                lblOption.Text = "Ricezioni: " + Format(clsDriver.RxData(3), "")
            Case &H33, &H43
                If Not ReadRAM(&H51, &H3C, H) Then Exit Sub
                If Not ReadRAM(&H51, &H3D, L) Then Exit Sub
                ' Raw 10-bit reading scaled to volts. Example: H = 2 and L = 0 give 512 × 5000 /
                ' 1023 / 1000 ≈ 2.502 V.
                r = ((H * 256) + L) * 5000.0F / 1023.0F / 1000.0F
                ' Stops at the first breakpoint above r; for 2.502 V that is v(4) = 2.6, so i1 =
                ' 4.
                For i1 = LBound(v) + 1 To UBound(v)
                    If r < v(i1) Then Exit For
                Next i1
                ' When r is not below v(15) the loop ends with i1 = 16, which is clamped to the
                ' last segment and extrapolated past 4.72. Readings below 1.9 use the first
                ' segment, 0.47 to 1.9.
                If i1 >= UBound(v) Then i1 = UBound(v)
                ' Slope f and intercept g of the segment from i1 − 1 to i1. Example: segment 4
                ' gives f = 5 / 0.23 ≈ 21.74 and g ≈ 50 − 51.52 = −1.52, so 2.502 V ≈ 52.9 °C.
                f = (T(i1) - T(i1 - 1)) / (v(i1) - v(i1 - 1))
                g = T(i1 - 1) - (f * v(i1 - 1))
                r = f * r + g
                lblOption.Text = "Temperatura: " + Format(CSng(r), "0.0") + " °C"
            Case &H53
                If Not ReadRAM18(&H5E, &H19F, H) Then Exit Sub
                If Not ReadRAM18(&H5E, &H19E, L) Then Exit Sub
                ' Four linear pieces chosen by raw value. Example: 400 falls in the second piece,
                ' giving 400 / 9 − 3.77 ≈ 40.7 °C.
                r = (H * 256) + L
                If r <= 178 Then
                    r = CSng(r) / 6.4 - 13.4375
                ElseIf r <= 623 Then
                    r = CSng(r) / 9 - 3.77
                ElseIf r <= 736 Then
                    r = CSng(r) / 6.9 - 26.2
                Else
                    r = CSng(r) / 4.8 - 75
                End If
                lblOption.Text = "Temperatura: " + Format(CSng(r), "0.0") + " °C"
            Case &H63
                If Not ReadRAM(&H51, &H83, L) Then Exit Sub
                ' The byte is shown directly as whole degrees.
                lblOption.Text = "Temperatura: " + Format(CInt(L), "0") + " °C"
            Case &H8F
                ' Reads 10 bytes at &H200 as five 16-bit values, low byte first, and keeps VBus
                ' for ConfigureDFPRO. It then reads at &H198 and builds KStatus from the first
                ' three bytes, low first.
                ufModule = CType(CType(Me.ParentForm, frmGroup).DFXX(1), ucDFPRO)
                If Not ReadRAMDXPP(0, &H200, 10) Then Exit Sub
                VBus = clsDriver.RxData(1) * 256 + clsDriver.RxData(0)
                ufModule.VBus = VBus
                ufModule.ADBus = clsDriver.RxData(3) * 256 + clsDriver.RxData(2)
                ufModule.ADBusPeak = clsDriver.RxData(5) * 256 + clsDriver.RxData(4)
                ufModule.VBattery = clsDriver.RxData(7) * 256 + clsDriver.RxData(6)
                ufModule.ADBattery = clsDriver.RxData(9) * 256 + clsDriver.RxData(8)
                If Not ReadRAMDXPP(0, &H198, 4) Then Exit Sub
                ufModule.KStatus = clsDriver.RxData(2) * 65536 + clsDriver.RxData(1) * 256 + clsDriver.RxData(0)
                tmrPoll.Interval = 100
            Case &H59
                tmrPoll.Interval = 100
                ' Ten ticks take samples 1 to 10, and the eleventh tick computes and writes the
                ' result.
                If SampleCounter < 10 Then
                    SampleCounter += 1
                    lblAdd.Text = "Lettura campione " + Format(SampleCounter, "")
                    ' Read value
                    If Not ReadRAM18(&H5E, &H200, L) Then
                        lblAdd.Text = "Errore calibrazione"
                        tmrPoll.Enabled = False
                        Exit Sub
                    End If
                    If Not ReadRAM18(&H5E, &H201, H) Then
                        lblAdd.Text = "Errore calibrazione"
                        tmrPoll.Enabled = False
                        Exit Sub
                    End If
                    ' Cell &H200 is the low byte and &H201 the high byte.
                    Samples(SampleCounter) = H * 256 + L
                Else
                    Samples(0) = 0
                    For i1 = 1 To 10
                        Samples(0) = Samples(0) + Samples(i1)
                    Next i1
                    ' Example: if the ten samples sum to 3000, the average is 300 and the stored
                    ' value 1023 − 300 = 723, written as high byte 2 and low byte 211. The \
                    ' division truncates.
                    Samples(0) = 1023 - Samples(0) \ 10
                    If Not ProgramEEPROM(&H66, EEAdd + 0, CByte(Samples(0) \ 256 And 255)) Then
                        lblAdd.Text = "Errore calibrazione"
                        tmrPoll.Enabled = False
                        Exit Sub
                    End If
                    If Not ProgramEEPROM(&H66, EEAdd + 1, CByte(Samples(0) And 255)) Then
                        lblAdd.Text = "Errore calibrazione"
                        tmrPoll.Enabled = False
                        Exit Sub
                    End If
                    ' Only the pass with EEAdd = 4, from Step4, sets cell 15 to &HA5, after both
                    ' cell pairs exist.
                    If EEAdd = 4 Then
                        If Not ProgramEEPROM(&H66, &HF, &HA5) Then
                            lblAdd.Text = "Errore calibrazione"
                            tmrPoll.Enabled = False
                            Exit Sub
                        End If
                    End If
                    lblAdd.Text = "Calibrazione eseguita."
                    tmrPoll.Enabled = False
                End If
            Case &HA, &HB5
                tmrPoll.Interval = 100
                ' Thirty ticks each send SendMessage(48, 7, 51, 51) and store the reply with
                ' RxData(2) as high byte and RxData(3) as low byte.
                If SampleCounter < 30 Then
                    SampleCounter += 1
                    lblAdd.Text = "Lettura campione " + Format(SampleCounter, "")
                    ' Read value
                    If Not SendMessage(48, 7, 51, 51) Then
                        lblAdd.Text = "Errore calibrazione"
                        tmrPoll.Enabled = False
                        Exit Sub
                    End If
                    Samples(SampleCounter) = clsDriver.RxData(2) * 256 + clsDriver.RxData(3)
                Else
                    ' And binds looser than minus, so the value is (2980 − Samples(29)) And 255.
                    ' Example: 2950 gives 30, and 3000 gives −20 And 255 = 236. Only sample 29 is
                    ' used. ResetDFIN and the success text both sit on the Else side of the
                    ' single-line If.
                    If Not ProgramXEEPROM(&H306, (2980 - Samples(29) And 255)) Then lblAdd.Text = "Errore calibrazione" Else ResetDFIN() : lblAdd.Text = "Calibrazione eseguita."
                    tmrPoll.Enabled = False
                End If
            Case &H19
                tmrPoll.Interval = 100
                If SampleCounter < 30 Then
                    SampleCounter += 1
                    lblAdd.Text = "Lettura campione " + Format(SampleCounter, "")
                    ' Read value
                    If Not SendMessage(48, 2, 51, 51) Then lblAdd.Text = "Errore calibrazione" : tmrPoll.Enabled = False : Exit Sub
                    ' Same scheme with address 2; 256US keeps the product in UShort range before
                    ' CInt.
                    Samples(SampleCounter) = CInt(clsDriver.RxData(2) * 256US + clsDriver.RxData(3))
                Else
                    If Samples(29) = 0 Then
                        lblAdd.Text = "Errore calibrazione"
                    Else
                        ' Example: txtCalib "100" with Samples(29) = 400 gives 100 × 512 = 51200,
                        ' and 51200 / 400 = 128, stored in cell 16. Only the low byte is kept, and
                        ' non-numeric text makes Val return 0.
                        i1 = Val(txtCalib.Text) * 8 * 64
                        i2 = Int(i1 / Samples(29))
                        If Not ProgramEEPROM(&H66, &H10, i2 And 255) Then lblAdd.Text = "Errore calibrazione" Else ResetDFIN() : lblAdd.Text = "Calibrazione eseguita."
                    End If
                    tmrPoll.Enabled = False
                End If
            Case Else
                ' Other IDs leave the timer state as it is.
                Exit Sub
        End Select
    End Sub

End Class
