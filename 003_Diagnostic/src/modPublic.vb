' Builds four-byte module commands (c, a, dh, dl) for several module kinds and sends them with a
' bounded retry loop, writing failure text to a caller's Label. The read and write helpers differ
' only in the command byte and in how a and i are packed into the address and data bytes. The TS
' and H helpers call dedicated routines instead of Transmit. Every sending path does the same
' steps: send, test DataAvailable, call Process, test Ack. MaxRetry therefore has to be set before
' any call. The time and date helpers convert between a 16-bit packed value and separate calendar
' fields.
Imports DXPDriver.clsDriver

Module modPublic
Public Const DXP_HEADER As Byte = &H55
Public Const DXP_BUSSPY As Byte = &H83
''' <summary>
''' The array bounds run from 0 to MAXLEN inclusive, so it holds 0x20001 bytes; MAXLEN is a
''' constant, so it can be used here before its declaration.
''' </summary>
Public SpyBuffer(MAXLEN) As Byte   '128K
Public Const MAXLEN As Long = &H20000
Public TestActive As Boolean
Public Index As Integer
''' <summary>
''' The values are numbered explicitly and run without gaps from LMSG_FIRST = 0 to LMSG_LAST = 81,
''' so an entry inserted in the middle means renumbering every later one by hand.
''' </summary>
Public Enum LMsgNum
    LMSG_FIRST = 0
    LMSG_NOACKFROMINTERFACE = 1
    LMSG_READINGMODULE = 2
    LMSG_NOMESSAGE = 3
    LMSG_COMMAND = 4
    LMSG_COMMAND8 = 5
    LMSG_COMMAN16 = 6
    LMSG_INPUTVARIATON = 7
    LMSG_SELFPOLLING = 8
    LMSG_TIME = 9
    LMSG_DATE = 10
    LMSG_POLLINGIN = 11
    LMSG_POLLINGOUT = 12
    LMSG_POLLINGDFCC = 13
    LMSG_DFCKXMEMORYREAD = 14
    LMSG_DFCKXMEMORYWRITE = 15
    LMSG_INXMEMORYREAD = 16
    LMSG_INXMEMORYWRITE = 17
    LMSG_OUTXMEMORYREAD = 18
    LMSG_OUTXMEMORYWRITE = 19
    LMSG_DFCLXMEMORYREAD = 20
    LMSG_DFCLXMEMORYWRITE = 21
    LMSG_INRAMMEMORYREAD = 22
    LMSG_OUTRAMMEMORYREAD = 23
    LMSG_DFCKRAMMEMORYREAD = 24
    LMSG_DFCCRAMMEMORYREAD = 25
    LMSG_DFCCRAMMEMORYWRITE = 26
    LMSG_DFCKRAMMEMORYWRITE = 27
    LMSG_INRAMLMEMORYWRITE = 28
    LMSG_OUTRAMLMEMORYWRITE = 29
    LMSG_INRAMHMEMORYWRITE = 30
    LMSG_OUTRAMHMEMORYWRITE = 31
    LMSG_INRAM18MEMORYREAD = 32
    LMSG_INRAM18MEMORYWRITE = 33
    LMSG_DFCLRAMMEMORYREAD = 34
    LMSG_DFCLRAMMEMORYWRITE = 35
    LMSG_OUTRAM18MEMORYREAD = 36
    LMSG_OUTRAM18MEMORYWRITE = 37
    LMSG_INMEMORYREAD = 38
    LMSG_OUTMEMORYREAD = 39
    LMSG_DFCKMEMORYREAD = 40
    LMSG_DFSCMEMORYREAD = 41
    LMSG_DFCCMEMORYREAD = 42
    LMSG_DFCCMEMORYWRITE = 43
    LMSG_DFSCMEMORYWRITE = 44
    LMSG_DFCKMEMORYWRITE = 45
    LMSG_INMEMORYWRITE = 46
    LMSG_OUTMEMORYWRITE = 47
    LMSG_DATEREAD = 48
    LMSG_DATEWRITE = 49
    LMSG_TIMEREAD = 50
    LMSG_TIMEWRITE = 51
    LMSG_DFCLMEMORYREAD = 52
    LMSG_DFCLMEMORYWRITE = 53
    LMSG_INID = 54
    LMSG_OUTID = 55
    LMSG_INBOOT = 56
    LMSG_OUTBOOT = 57
    LMSG_DFCKBOOT = 58
    LMSG_DFSCBOOT = 59
    LMSG_DFCCBOOT = 60
    LMSG_DFCLBOOT = 61
    LMSG_ACKNOWLEDGE = 62
    LMSG_ADDRESSPROGRAMMMING = 63
    LMSG_DFCCADDRESSPROGRAMMMING = 64
    LMSG_INRESET = 65
    LMSG_OUTRESET = 66
    LMSG_UNKNOWN = 67
    LMSG_MONDAY = 68
    LMSG_TUESDAY = 69
    LMSG_WEDNESDAY = 70
    LMSG_THURSDAY = 71
    LMSG_FRIDAY = 72
    LMSG_SATURDAY = 73
    LMSG_SUNDAY = 74
    LMSG_WRITINGMODULE = 75
    LMSG_RESETTINGMODULE = 76
    LMSG_SERIALNUMBERDRQ = 77
    LMSG_SERIALNUMBERACK = 78
    LMSG_SERIALNUMBERSET = 79
    LMSG_ADDRESSRESET = 80
    LMSG_LAST = 81
End Enum

''' <summary>
''' MaxRetry is the total number of send attempts each sending function makes: with 3 a message goes
''' out three times before failure is reported, and 0 or 1 both give a single attempt.
''' </summary>
Public MaxRetry As Integer
Public Retry As Integer

'PROCEDURE SENDDXP
'Envoi d'un message DXP et attend la confirmation
'et affiche un message en cas de no ack en envoyant le premier ligne d'erreur de la description
Public Function SendDXP(ByVal dxp As Byte, ByVal c As Byte, ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte, ByRef lblStatus As System.Windows.Forms.Label) As Boolean
    ' The local Retry hides the module-level Retry, so each call counts from zero and the public
    ' field is never changed here.
    Dim Retry As Integer

    Retry = 0
    ' Each pass re-sends the whole message, and both a reply that is not an acknowledge and no
    ' reply at all count as failed attempts. Only after the last attempt is the label set:
    ' AckErrorDescription for a negative reply, or the LMSG_NOACKFROMINTERFACE text when nothing
    ' arrived. Exit Do then leaves the loop and the function returns False.
    Do
        SendGeneric(dxp, c, a, dh, dl)
        If DataAvailable Then
            Process()
            If Ack Then
                Return True
            End If
            Retry = Retry + 1
            If Retry < MaxRetry Then Continue Do
            ' A Nothing label is accepted here; the message is then just not shown.
            If lblStatus Is Nothing = False Then lblStatus.Text = AckErrorDescription
        Else
            Retry = Retry + 1
            If Retry < MaxRetry Then Continue Do
            If lblStatus Is Nothing = False Then lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
        End If
        Exit Do
    Loop

    Return False

End Function
'read msg and display error if no ack from interface after retry
Public Function SendToModule(ByVal c As Byte, ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte, ByRef lblStatus As Label) As Boolean
    ' Same retry scheme as SendDXP, but it sends through Transmit with no dxp byte; lblStatus must
    ' not be Nothing, since Text is assigned on final failure without a check.
    Dim retry As Integer

    retry = 0
    Do
        Transmit(c, a, dh, dl)
        If DataAvailable Then
            Process()
            If Ack Then
                Return True
            End If
            retry = retry + 1
            If retry < MaxRetry Then Continue Do
            lblStatus.Text = AckErrorDescription
        Else
            retry = retry + 1
            If retry < MaxRetry Then Continue Do
            lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
        End If
        Exit Do
    Loop
    Return False
End Function

''' <summary>
''' Copies the first four bytes of RxData into the out parameters, in the same order as the send
''' parameters c, a, dh, dl.
''' </summary>
Public Sub GetAcknowledge(ByRef c As Byte, ByRef a As Byte, ByRef dh As Byte, ByRef dl As Byte)
    c = RxData(0)
    a = RxData(1)
    dh = RxData(2)
    dl = RxData(3)
End Sub

''' <summary>
''' Example: dh 0x10, dl 0x20 give t = 4128, so DoW = 4128 \ 1440 = 2, the remainder 1248 gives HH =
''' 20 and MM = 48.
''' </summary>
Public Sub DecodeTime(ByVal dh As Byte, ByVal dl As Byte, ByRef DoW As Integer, ByRef HH As Integer, ByRef MM As Integer)
    Dim t As Integer

    ' dh becomes bits 8 to 15 and dl bits 0 to 7, so t is always in 0..65535.
    t = (CInt(dh) << 8) And &HFF00
    t = t + dl
    DoW = t \ 1440
    HH = (t Mod 1440) \ 60
    MM = (t Mod 1440) Mod 60
End Sub

''' <summary>
''' Example: DoW 3, HH 20, MM 48 gives 1440 * 2 + 1200 + 48 = 4128. DoW 0 is treated as 1, and a
''' result outside 0..65535 makes CUShort throw an OverflowException.
''' </summary>
Public Function EncodeTime(ByVal DoW As Integer, ByVal HH As Integer, ByVal MM As Integer) As UShort
    If DoW = 0 Then DoW = 1
    Return CUShort(1440 * (DoW - 1) + 60 * HH + MM)
End Function

''' <summary>
''' Each YY step is 372 = 12 * 31 and each MN step is 31. Example: dh 0x0F, dl 0xA0 give d = 4000,
''' then d - 1 = 3999 gives YY 10, remainder 279 gives MN 10, and 3999 Mod 31 = 0 gives DD 1.
''' </summary>
Public Sub DecodeDate(ByVal dh As Byte, ByVal dl As Byte, ByRef DD As Integer, ByRef MN As Integer, ByRef YY As Integer)
    Dim d As Integer

    d = (CInt(dh) << 8) And &HFF00
    d = d + (dl And &HFF)
    ' A packed value of 0 is treated as 1, so d - 1 is never negative and 0 decodes as DD 1, MN 1,
    ' YY 0.
    If d = 0 Then d = 1
    YY = (d - 1) \ 372
    MN = ((d - 1) Mod 372) \ 31 + 1
    DD = ((d - 1) Mod 31) + 1
End Sub

''' <summary>
''' Example: DD 1, MN 10, YY 10 gives 3720 + 279 + 1 = 4000, which DecodeDate turns back into the
''' same fields. MN 0 is treated as 1, but DD is used as given.
''' </summary>
Public Function EncodeDate(ByVal DD As Integer, ByVal MN As Integer, ByVal YY As Integer) As UShort
    If MN = 0 Then MN = 1
    Return CUShort(372 * YY + 31 * (MN - 1) + DD)
End Function

Public Function ReadDFINEEPROM(ByVal a As Byte, ByVal i As Byte, ByRef lblStatus As Label) As Boolean
    ' Sends command 0x60 with a unchanged, i in dh and a fixed 0x33 in dl; the result is only
    ' whether an acknowledge came back.
    Return SendToModule(&H60, a, i, &H33, lblStatus)
End Function

Public Function ReadDFINXEEPROM(ByVal a As Byte, ByVal i As Integer, ByRef lblStatus As Label) As Boolean
    ' i is split into its low byte (sent as dh) and its high byte (sent as dl): i = 0x123 sends
    ' 0x23 and 0x01. i outside 0..65535 makes CByte throw.
    Return SendToModule(&H46, a, CByte(i Mod &H100), CByte(i \ &H100), lblStatus)
End Function

Public Function ReadDFINRAM16(ByVal a As Byte, ByVal i As Integer, ByRef lblStatus As Label) As Boolean
    ' Setting bits 12 and 13 and clearing bits 14 and 15 forces the index into 0x3000..0x3FFF:
    ' 0x0123 and 0xC123 both become 0x3123.
    i = i Or &H3000
    i = i And &H3FFF
    Return SendToModule(&H50, a, CByte(i Mod &H100), CByte(i \ &H100), lblStatus)
End Function

Public Function ReadDFINRAM18(ByVal a As Byte, ByVal i As Integer, ByRef lblStatus As Label) As Boolean
    Return SendToModule(&H5A, a, CByte(i Mod &H100), CByte(i \ &H100), lblStatus)
End Function

Public Function ReadDFOUTEEPROM(ByVal a As Byte, ByVal i As Byte, ByRef lblStatus As Label) As Boolean
    Return SendToModule(&H61, a, i, &H33, lblStatus)
End Function

Public Function ReadDFOUTXEEPROM(ByVal a As Byte, ByVal i As Integer, ByRef lblStatus As Label) As Boolean
    Return SendToModule(&H48, a, CByte(i Mod &H100), CByte(i \ &H100), lblStatus)

End Function

Public Function ReadDFOUTRAM16(ByVal a As Byte, ByVal i As Integer, ByRef lblStatus As Label) As Boolean
    i = i Or &H3000
    ' This mask differs from the one in ReadDFINRAM16 because it also clears bits 10 and 11:
    ' 0x0C45 becomes 0x3C45 after the Or, then 0x3045.
    i = i And &H33FF
    Return SendToModule(&H51, a, CByte(i Mod &H100), CByte(i \ &H100), lblStatus)
End Function

Public Function ReadDFOUTRAM18(ByVal a As Byte, ByVal i As Integer, ByRef lblStatus As Label) As Boolean
    Return SendToModule(&H5E, a, CByte(i Mod &H100), CByte(i \ &H100), lblStatus)
End Function

Public Function ReadDFCKEEPROM(ByVal a As Byte, ByVal i As Byte, ByRef lblStatus As Label) As Boolean
    ' The address byte is (a - 1) * 16 + 0x33, so a = 1 gives 0x33 and a = 2 gives 0x43. Any a
    ' above 13 exceeds 255 and CByte throws.
    Return SendToModule(&H62, CByte(((a - 1) << 4) + &H33), i, &H33, lblStatus)
End Function

Public Function ReadDFCKXEEPROM(ByVal a As Byte, ByVal i As Integer, ByRef lblStatus As Label) As Boolean
    ' Bits 8 to 11 of i go into the low nibble of the address byte and bits 12 and up are dropped.
    ' Example: a = 2, i = 0x123 gives address 0x10 + 0x30 + 1 = 0x41 and dh 0x23.
    Return SendToModule(&H42, CByte(((a - 1) << 4) + &H30 + ((i \ &H100) And &HF)), CByte(i Mod &H100), &H33, lblStatus)
End Function

Public Function ReadDFCKRAM16(ByVal a As Byte, ByVal i As Integer, ByRef lblStatus As Label) As Boolean
    Return SendToModule(&H52, CByte(((a - 1) << 4) + &H30 + ((i \ &H100) And &HF)), CByte(i Mod &H100), &H33, lblStatus)
End Function

Public Function ReadDFCLEEPROM(ByVal a As Byte, ByVal i As Byte, ByRef lblStatus As Label) As Boolean
    ' Here a is not reduced by one: a = 2 gives 0x23, and a must stay at 15 or below for the byte
    ' to fit.
    Return SendToModule(&H6C, CByte((CInt(a) << 4) + &H3), i, &H33, lblStatus)
End Function

Public Function ReadDFCLXEEPROM(ByVal a As Byte, ByVal i As Integer, ByRef lblStatus As Label) As Boolean
    Return SendToModule(&H4C, CByte((CInt(a) << 4) + ((i \ &H100) And &HF)), CByte(i Mod &H100), &H33, lblStatus)
End Function

Public Function ReadDFCCEEPROM(ByVal a As Byte, ByVal i As Byte, ByRef lblStatus As Label) As Boolean
    ' The address byte is (a - 1) * 16 + 0x53, so a = 1 gives 0x53 and any a above 11 overflows
    ' the byte.
    Return SendToModule(&H63, CByte(((a - 1) << 4) + &H53), i, &H33, lblStatus)
End Function

Public Function ReadDFCCRAM16(ByVal a As Byte, ByVal i As Integer, ByRef lblStatus As Label) As Boolean
    Return SendToModule(&H53, CByte(((a - 1) << 4) + &H50 + ((i \ &H100) And &HF)), CByte(i Mod &H100), &H33, lblStatus)
End Function

Public Function ReadDFTSRAM(ByVal a As Byte, ByVal i As Integer, ByRef lblStatus As Label) As Boolean
    Dim retry As Integer

    retry = 0
    Do
        ' The retry loop repeats SendToModule's logic around DXPPRead with 0 as the third
        ' argument, so a change to the retry policy must be made in each of these copies too.
        DXPPRead(a, i, 0)
        If DataAvailable Then
            Process()
            If Ack Then
                Return True
            End If
            retry = retry + 1
            If retry < MaxRetry Then Continue Do
            lblStatus.Text = AckErrorDescription
        Else
            retry = retry + 1
            If retry < MaxRetry Then Continue Do
            lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
        End If
        Exit Do
    Loop

    Return False
End Function

Public Function ReadDFHRAM(ByVal a As Integer, ByVal i As Integer, ByRef lblStatus As Label) As Boolean
    Dim retry As Integer

    retry = 0
    Do
        ' a is an Integer here and goes to FXPRamRead without being packed into a byte.
        FXPRamRead(a, i)
        If DataAvailable Then
            Process()
            If Ack Then
                Return True
            End If
            retry = retry + 1
            If retry < MaxRetry Then Continue Do
            lblStatus.Text = AckErrorDescription
        Else
            retry = retry + 1
            If retry < MaxRetry Then Continue Do
            lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
        End If
        Exit Do
    Loop

    Return False
End Function

Public Function WriteDFINEEPROM(ByVal a As Byte, ByVal i As Byte, ByVal d As Byte, ByRef lblStatus As Label) As Boolean
    Return SendToModule(&H66, a, i, d, lblStatus)
End Function

Public Function WriteDFINXEEPROM(ByVal a As Byte, ByVal i As Integer, ByVal d As Byte, ByRef lblStatus As Label) As Boolean
    ' Writing takes two acknowledged steps: command 0x46 with the full index (the same message as
    ' ReadDFINXEEPROM), then 0x47 with the low byte and the data. If the first step fails, nothing
    ' is written.
    If SendToModule(&H46, a, CByte(i Mod &H100), CByte(i \ &H100), lblStatus) = False Then Return False
    Return SendToModule(&H47, a, CByte(i Mod &H100), d, lblStatus)
End Function

Public Function WriteDFINRAM16(ByVal a As Byte, ByVal i As Integer, ByVal d As Byte, ByRef lblStatus As Label) As Boolean
    ' Only the low byte of i is sent, so the command carries the rest: i = 0x105 sends 0x58 with
    ' 0x05, while i = 0x05 sends 0x56 with 0x05. Any i of 0x100 or more with the same low byte
    ' sends the same message.
    If i >= &H100 Then
        Return SendToModule(&H58, a, CByte(i Mod &H100), d, lblStatus)
    Else
        Return SendToModule(&H56, a, CByte(i Mod &H100), d, lblStatus)
    End If
End Function

Public Function WriteDFINRAM18(ByVal a As Byte, ByVal i As Integer, ByVal d As Byte, ByRef lblStatus As Label) As Boolean
    ' Same two-step pattern: the 0x5A message is the one ReadDFINRAM18 sends, and the 0x5B write
    ' follows only if it was acknowledged.
    If SendToModule(&H5A, a, CByte(i Mod &H100), CByte(i \ &H100), lblStatus) = False Then Return False
    Return SendToModule(&H5B, a, CByte(i Mod &H100), d, lblStatus)
End Function

Public Function WriteDFOUTEEPROM(ByVal a As Byte, ByVal i As Byte, ByVal d As Byte, ByRef lblStatus As Label) As Boolean
    Return SendToModule(&H67, a, i, d, lblStatus)
End Function

Public Function WriteDFOUTXEEPROM(ByVal a As Byte, ByVal i As Integer, ByVal d As Byte, ByRef lblStatus As Label) As Boolean
    ' The 0x48 message must be acknowledged before the 0x49 data write is attempted.
    If SendToModule(&H48, a, CByte(i Mod &H100), CByte(i \ &H100), lblStatus) = False Then Return False
    Return SendToModule(&H49, a, CByte(i Mod &H100), d, lblStatus)
End Function

Public Function WriteDFOUTRAM16(ByVal a As Byte, ByVal i As Integer, ByVal d As Byte, ByRef lblStatus As Label) As Boolean
    ' The command is chosen as in WriteDFINRAM16, with 0x59 for i of 0x100 or more and 0x57
    ' otherwise.
    If i >= &H100 Then
        Return SendToModule(&H59, a, CByte(i Mod &H100), d, lblStatus)
    Else
        Return SendToModule(&H57, a, CByte(i Mod &H100), d, lblStatus)
    End If
End Function

Public Function WriteDFOUTRAM18(ByVal a As Byte, ByVal i As Integer, ByVal d As Byte, ByRef lblStatus As Label) As Boolean
    ' The 0x5E message must be acknowledged before the 0x5F data write is attempted.
    If SendToModule(&H5E, a, CByte(i Mod &H100), CByte(i \ &H100), lblStatus) = False Then Return False
    Return SendToModule(&H5F, a, CByte(i Mod &H100), d, lblStatus)
End Function

Public Function WriteDFCKEEPROM(ByVal a As Byte, ByVal i As Byte, ByVal d As Byte, ByRef lblStatus As Label) As Boolean
    Return SendToModule(&H65, CByte(((a - 1) << 4) + &H33), i, d, lblStatus)
End Function

Public Function WriteDFCKXEEPROM(ByVal a As Byte, ByVal i As Integer, ByVal d As Byte, ByRef lblStatus As Label) As Boolean
    Return SendToModule(&H45, CByte(((a - 1) << 4) + &H30 + ((i \ &H100) And &HF)), CByte(i Mod &H100), d, lblStatus)
End Function

Public Function WriteDFCKRAM16(ByVal a As Byte, ByVal i As Integer, ByVal d As Byte, ByRef lblStatus As Label) As Boolean
    Return SendToModule(&H55, CByte(((a - 1) << 4) + &H30 + ((i \ &H100) And &HF)), CByte(i Mod &H100), d, lblStatus)
End Function

Public Function WriteDFCLEEPROM(ByVal a As Byte, ByVal i As Byte, ByVal d As Byte, ByRef lblStatus As Label) As Boolean
    Return SendToModule(&H6D, CByte((CInt(a) << 4) + &H3), i, d, lblStatus)
End Function

Public Function WriteDFCLXEEPROM(ByVal a As Byte, ByVal i As Integer, ByVal d As Byte, ByRef lblStatus As Label) As Boolean
    Return SendToModule(&H4D, CByte((CInt(a) << 4) + ((i \ &H100) And &HF)), CByte(i Mod &H100), d, lblStatus)
End Function

Public Function WriteDFCCEEPROM(ByVal a As Byte, ByVal i As Byte, ByVal d As Byte, ByRef lblStatus As Label) As Boolean
    Return SendToModule(&H64, CByte(((a - 1) << 4) + &H53), i, d, lblStatus)

End Function

Public Function WriteDFCCRAM16(ByVal a As Byte, ByVal i As Integer, ByVal d As Byte, ByRef lblStatus As Label) As Boolean
    Return SendToModule(&H54, CByte(((a - 1) << 4) + &H50 + ((i \ &H100) And &HF)), CByte(i Mod &H100), d, lblStatus)
End Function

Public Function WriteDFTSRAM(ByVal a As Byte, ByVal i As Integer, ByVal n As Byte, ByVal dd() As Byte, ByRef lblStatus As Label) As Boolean
    Dim retry As Integer

    retry = 0
    Do
        ' n and dd are passed to DXPPWrite unchanged; the retry and failure reporting match
        ' ReadDFTSRAM.
        DXPPWrite(a, i, n, dd)
        If DataAvailable Then
            Process()
            If Ack = True Then
                Return True
            End If
            retry = retry + 1
            If retry < MaxRetry Then Continue Do
            lblStatus.Text = AckErrorDescription
        Else
            retry = retry + 1
            If retry < MaxRetry Then Continue Do
            lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
        End If
        Exit Do
    Loop

    Return False
End Function

Public Function WriteDFHRAM(ByVal a As Integer, ByVal n As Byte, ByVal dd() As Byte, ByRef lblStatus As Label) As Boolean
    Dim retry As Integer

    retry = 0
    Do
        ' Same retry scheme around FXPRamWrite, with n and dd passed through unchanged.
        FXPRamWrite(a, n, dd)
        If DataAvailable Then
            Process()
            If Ack = True Then
                Return True
            End If
            retry = retry + 1
            If retry < MaxRetry Then Continue Do
            lblStatus.Text = AckErrorDescription
        Else
            retry = retry + 1
            If retry < MaxRetry Then Continue Do
            lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
        End If
        Exit Do
    Loop

    Return False
End Function

Public Function ResetDFIN(ByVal a As Byte, ByRef lblStatus As Label) As Boolean
    ' Sends 0xFE with 0xFF in both data bytes; ResetDFOUT sends the same with command 0xFF.
    Return SendToModule(&HFE, a, &HFF, &HFF, lblStatus)
End Function

Public Function ResetDFOUT(ByVal a As Byte, ByRef lblStatus As Label) As Boolean
    Return SendToModule(&HFF, a, &HFF, &HFF, lblStatus)
End Function

Public Function ResetDFCK(ByVal a As Byte, ByRef lblStatus As Label) As Boolean
    ' Sends exactly what WriteDFCKEEPROM(a, &HF, &HA5, lblStatus) would send, so it shares that
    ' function's packing and range for a.
    Return SendToModule(&H65, CByte(((a - 1) << 4) + &H33), &HF, &HA5, lblStatus)
End Function

Public Function ResetDFCL(ByVal a As Byte, ByRef lblStatus As Label) As Boolean
    ' Sends exactly what WriteDFCLEEPROM(a, &HF, &HA5, lblStatus) would send.
    Return SendToModule(&H6D, CByte((CInt(a) << 4) + &H3), &HF, &HA5, lblStatus)
End Function

Public Function ResetDFCC(ByVal a As Byte, ByRef lblStatus As Label) As Boolean
    ' Sends exactly what WriteDFCCEEPROM(a, &HF, &HA5, lblStatus) would send.
    Return SendToModule(&H64, CByte(((a - 1) << 4) + &H53), &HF, &HA5, lblStatus)
End Function

Public Function ResetDFTS(ByVal a As Byte, ByRef lblStatus As Label) As Boolean
    Dim retry As Integer

    retry = 0
    Do
        ' DXPPReset takes only a, and each attempt re-sends it under the same retry rules as the
        ' other sending functions.
        DXPPReset(a)
        If DataAvailable Then
            Process()
            If Ack = True Then
                Return True
            End If
            retry = retry + 1
            If retry < MaxRetry Then Continue Do
            lblStatus.Text = AckErrorDescription
        Else
            retry = retry + 1
            If retry < MaxRetry Then Continue Do
            lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
        End If
        Exit Do
    Loop

    Return False
End Function


End Module
