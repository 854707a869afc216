' Discovers the modules on the bus and turns both the read-back data and the compiled memory
' images into the per-address Map of input and output IDs. MapFromField drives the scan. It probes
' each DFIN and DFOUT address with ReadID, checks each DFCK with ReadTime and each DFCC with
' ReadEEPROM, and in full mode copies module memories byte by byte into clsCompiler arrays through
' ReadEEPROM. ReadID, ReadEEPROM and ReadTime share one pattern: send a telegram, process the
' reply, and resend until MaxRetry sends have failed. When the scan ends or is cancelled,
' MapFromField calls MapFromEqu, which rebuilds Map from the clsCompiler tables, with later passes
' overwriting earlier ones.
Imports DXPDriver
Imports LorvoNia

Partial Public Class mdiMaps
    Inherits Form

    ''' <summary>
    ''' Probes address a with request IDReq and returns True once a reply is acknowledged, leaving
    ''' the reply in clsDriver.RxData for the caller. The counter is never reset between resends, so
    ''' at most MaxRetry telegrams go out, and still one if MaxRetry is 0 or 1. A user abort is
    ''' checked after each send and ends the probe with False.
    ''' </summary>
    Public Function ReadID(ByVal a As Byte, ByVal IDReq As Byte) As Boolean
        Dim TimeOutTries As Integer
StartID:
        'Read Modul Status
        TimeOutTries = 0
TX:
        clsDriver.Transmit(IDReq, a, &H33, &H33)
        'Wait for response
        If UserAbort = True Then Return False
        If clsDriver.DataAvailable Then
            'One byte available
            clsDriver.Process()
            If clsDriver.Ack Then
                Return True
            Else
                TimeOutTries = TimeOutTries + 1
                If TimeOutTries < MaxRetry Then GoTo TX
            End If
        Else
            TimeOutTries = TimeOutTries + 1
            If TimeOutTries < MaxRetry Then GoTo TX
        End If
        Return False
    End Function
    ''' <summary>
    ''' Reads byte i of a module's memory; msg picks the memory kind and how unit a is encoded in
    ''' the address byte. It succeeds only if the reply is acknowledged and its first data byte is
    ''' non-zero, and the data byte itself is then in RxData(3). An acknowledged reply with a zero
    ''' first byte returns False at once without a resend, and UserAbort is not checked here.
    ''' </summary>
    Public Function ReadEEPROM(ByVal msg As Byte, ByVal a As Byte, ByVal i As Integer) As Boolean
        Dim TimeOutTries As Integer
StartMem:
        TimeOutTries = 0
TX:
        Select Case msg
            Case &H62
                ' Unit a plus 2 becomes the high nibble with low nibble 3, e.g. a=1 gives &H33 and
                ' a=8 gives &HA3; the And &HF wraps a from 14 upward back to 0.
                clsDriver.Transmit(&H62, (((a + 2) And &HF) * 16) Or &H3, i, &H33)
            Case &H61 'PW
                ' The address byte is the raw unit number, as used for DFOUT addresses 1 to 255.
                clsDriver.Transmit(&H61, a, i, &H33)
            Case &H6C
                ' Unit a becomes the high nibble with low nibble 3, e.g. a=1 gives &H13 and a=15
                ' gives &HF3.
                clsDriver.Transmit(&H6C, (((a) And &HF) * 16) Or &H3, i, &H33)
            Case &H63
                ' Unit a is stepped by 16 from &H53, e.g. a=1 gives &H53 and a=9 gives &HD3.
                clsDriver.Transmit(&H63, (&H53 + 16 * (a - 1)), i, &H33)
            Case &H42
                ' Command &H42 packs the unit into the high nibble and bits 8 and up of the offset
                ' into the low nibble, then sends the low byte separately. For example, a=1 and
                ' i=300 give &H31 and &H2C, so offsets up to 320 can be reached.
                clsDriver.Transmit(&H42, (((a + 2) And &HF) * 16) Or (i \ 256), (i And &HFF), &H33)
            ' Unknown commands fail without sending anything.
            Case Else
                Return False
        End Select
        'Wait for response
        'Now Wait for Ack
        If clsDriver.DataAvailable Then
            'One byte available
            clsDriver.Process()
            If clsDriver.Ack Then
                ' A zero first byte counts as a failed read, and callers end their read loop on
                ' any failure.
                If Not clsDriver.RxData(0) = 0 Then
                    Return True
                End If
            Else
                TimeOutTries = TimeOutTries + 1
                If TimeOutTries < MaxRetry Then GoTo TX
            End If
        Else
            TimeOutTries = TimeOutTries + 1
            If TimeOutTries < MaxRetry Then GoTo TX
        End If
        Return False
    End Function
    ''' <summary>
    ''' Checks whether DFCK unit a answers, using the same resend and abort rules as ReadID. The
    ''' unit is encoded as 16*(a-1)+&amp;H33, e.g. a=1 gives &amp;H33 and a=8 gives &amp;HA3.
    ''' </summary>
    Public Function ReadTime(ByVal a As Byte) As Boolean
        Dim TimeOutTries As Integer
StartTime:
        'Read Time
        TimeOutTries = 0
TX:
        clsDriver.Transmit(&H6A, 16 * (a - 1) + &H33, &H33, &H33)
        'Wait for response
        If UserAbort = True Then Return False
        If clsDriver.DataAvailable Then
            'One byte available
            clsDriver.Process()
            If clsDriver.Ack Then
                Return True
            Else
                TimeOutTries = TimeOutTries + 1
                If TimeOutTries < MaxRetry Then GoTo TX
            End If
        Else
            TimeOutTries = TimeOutTries + 1
            If TimeOutTries < MaxRetry Then GoTo TX
        End If
        Return False
    End Function
    ''' <summary>
    ''' Rebuilds Map input and output IDs from the compiled tables in clsCompiler, in a fixed order
    ''' where each later pass can overwrite earlier ones: DFCK and DFCC link entries first, then
    ''' DFOUT info, dependency and V-info, and finally the INType and OUTType read from the field.
    ''' Map entries are only assigned here, never cleared, so an ID from an earlier run stays unless
    ''' overwritten. An address byte of 0 means an empty slot and is skipped.
    ''' </summary>
    Public Sub MapFromEqu()
        Dim L, VL As Byte
        Dim i, j As Integer
        Dim Di, DL As Integer
        Dim m As Integer

        For i = 1 To 8
            ' Units whose byte 14 is 113 (&H71) are skipped, and a unit is used only when byte 0
            ' plus 1 equals its own number, e.g. unit 3 needs byte 0 = 2.
            If clsCompiler.DFCKMemory(i, 14) = 113 Then
            ElseIf i = clsCompiler.DFCKMemory(i, 0) + 1 Then

                If i = 1 Then
                    ' Unit 1 with byte 3 equal to 0 keeps its entries in bytes 8 to 15 instead of
                    ' 16 to 55; MapFromField likewise reads no extended memory for it.
                    If clsCompiler.DFCKMemory(i, 3) = &H0 Then
                        'SteuerSpeicher FCK 1
                        For Di = 8 To 14 Step 2
                            ' Entries are address/flag byte pairs. A non-zero address is marked as
                            ' output &H42, and bit 7 of the flag byte also marks it as input &H45.
                            If Not clsCompiler.DFCKMemory(i, Di) = &H0 Then
                                Map(clsCompiler.DFCKMemory(i, Di)).Out.ID = &H42
                                If Not (clsCompiler.DFCKMemory(i, Di + 1) And &H80) = &H0 Then Map(clsCompiler.DFCKMemory(i, Di)).Inp.ID = &H45
                            End If
                        Next Di
                        GoTo Fertig
                    End If
                End If
                ' Twenty pairs at offsets 16 to 55, same layout as above.
                For Di = 16 To 55 Step 2
                    If Not clsCompiler.DFCKMemory(i, Di) = &H0 Then
                        Map(clsCompiler.DFCKMemory(i, Di)).Out.ID = &H42
                        If Not (clsCompiler.DFCKMemory(i, Di + 1) And &H80) = &H0 Then Map(clsCompiler.DFCKMemory(i, Di)).Inp.ID = &H45
                    End If
                Next Di
Fertig:
            End If
        Next i
        'Cleanup
        For j = 1 To 9
            For Di = 0 To 7
                ' Each of the 8 sixteen-byte blocks from offset 16 holds an output pair at its
                ' start (16, 32, ... 128) and an input pair six bytes later (22, 38, ... 134).
                DL = 16 + 16 * Di
                If Not clsCompiler.DFCCMemory(j, DL) = &H0 Then
                    Map(clsCompiler.DFCCMemory(j, DL)).Out.ID = &H42
                    If Not (clsCompiler.DFCCMemory(j, DL + 1) And &H80) = &H0 Then Map(clsCompiler.DFCCMemory(j, DL)).Inp.ID = &H45
                End If
                DL = 22 + 16 * Di
                If Not clsCompiler.DFCCMemory(j, DL) = &H0 Then
                    ' Inputs become &H45 when bit 7 of the flag is set, else &H41.
                    If Not (clsCompiler.DFCCMemory(j, DL + 1) And &H80) = &H0 Then
                        Map(clsCompiler.DFCCMemory(j, DL)).Inp.ID = &H45
                    Else
                        Map(clsCompiler.DFCCMemory(j, DL)).Inp.ID = &H41
                    End If
                End If
            Next Di
            ' Bytes 11 and 12 hold one more input pair outside the blocks.
            DL = 11
            If Not clsCompiler.DFCCMemory(j, DL) = &H0 Then
                If Not (clsCompiler.DFCCMemory(j, DL + 1) And &H80) = &H0 Then
                    Map(clsCompiler.DFCCMemory(j, DL)).Inp.ID = &H45
                Else
                    Map(clsCompiler.DFCCMemory(j, DL)).Inp.ID = &H41
                End If
            End If
        Next j
        'DFINFO
        For i = 1 To 255
            For j = 1 To 16
                L = clsCompiler.DFOUTInfoID(i, j)
                If L = &H0 Then Continue For
                Select Case L
                    Case &H45
                        ' &H45 applies to an aligned group of four addresses, and only when i is
                        ' not the first of its group. For example, i=6 masks (5 And &HFFFC)=4 and
                        ' sets 5 to 8, while i=5 sets nothing.
                        If Not (i - 1) Mod 4 = &H0 Then
                            Map(((i - 1) And &HFFFC) + 1).Inp.ID = L
                            Map(((i - 1) And &HFFFC) + 2).Inp.ID = L
                            Map(((i - 1) And &HFFFC) + 3).Inp.ID = L
                            Map(((i - 1) And &HFFFC) + 4).Inp.ID = L
                            Map(((i - 1) And &HFFFC) + 1).Out.ID = L
                            Map(((i - 1) And &HFFFC) + 2).Out.ID = L
                            Map(((i - 1) And &HFFFC) + 3).Out.ID = L
                            Map(((i - 1) And &HFFFC) + 4).Out.ID = L
                        End If
                    Case &H85, &H95 'Analog?
                        ' &H85 and &H95 fill the group only from its third or fourth address; e.g.
                        ' i=7 sets 5 to 8, while i=6 sets nothing.
                        If ((i - 1) Mod 4) > 1 Then
                            Map(((i - 1) And &HFFFC) + 1).Inp.ID = L
                            Map(((i - 1) And &HFFFC) + 2).Inp.ID = L
                            Map(((i - 1) And &HFFFC) + 3).Inp.ID = L
                            Map(((i - 1) And &HFFFC) + 4).Inp.ID = L
                            Map(((i - 1) And &HFFFC) + 1).Out.ID = L
                            Map(((i - 1) And &HFFFC) + 2).Out.ID = L
                            Map(((i - 1) And &HFFFC) + 3).Out.ID = L
                            Map(((i - 1) And &HFFFC) + 4).Out.ID = L
                        End If
                    ' &HE3 takes four output addresses: i gets &HE3 and the next three get &HD3.
                    Case &HE3 'W24
                        Map(i).Out.ID = L
                        Map(i + 1).Out.ID = &HD3
                        Map(i + 2).Out.ID = &HD3
                        Map(i + 3).Out.ID = &HD3
                    Case Else
                        ' &HD3 entries are not written on their own, so they only appear as the
                        ' tail of an &HE3 block.
                        If L = &HD3 Then GoTo Wuerg 'Bloed! da kommt was mit einem Adressslot durcheinander
                        Map(i).Out.ID = L
                End Select
Wuerg:
            Next j
        Next i
        'DFIVINFO
        For i = 1 To 255
            For j = 1 To 4
                m = 0
                ' Each dependency list ends at the first 0 or after 256 entries. Dependent
                ' addresses get input &H41 only if they have no input ID yet, so they never
                ' override earlier passes.
                Do
                    VL = clsCompiler.DFOUTInfoDep(i, j, m)
                    If VL = &H0 Then Exit Do
                    If Map(VL).Inp.ID = &H0 Then Map(VL).Inp.ID = &H41
                    m = m + 1
                Loop Until m = 256
            Next j
            For j = 1 To 4
                ' Any set V-info flag marks address i as &H45 on both sides.
                If clsCompiler.DFVInfo(i, j) Then
                    Map(i).Inp.ID = &H45
                    Map(i).Out.ID = &H45
                End If
            Next j
        Next i

        'INTYPE/OUTTYPE
        For i = 1 To 255
            ' Types read from the field come last and therefore win over everything derived above;
            ' a type of 0 leaves the entry as it is.
            If Not clsCompiler.INType(i) = &H0 Then Map(i).Inp.ID = clsCompiler.INType(i)
            If Not clsCompiler.OUTType(i) = &H0 Then
                L = clsCompiler.OUTType(i)
                Select Case L
                    Case &HE3 'W24
                        Map(i).Out.ID = L
                        Map(i + 1).Out.ID = &HD3
                        Map(i + 2).Out.ID = &HD3
                        Map(i + 3).Out.ID = &HD3
                    Case &HD3
                        Map(i).Out.ID = L
                    Case Else
                        Map(i).Out.ID = L
                End Select
            End If
        Next i

    End Sub
    ''' <summary>
    ''' Scans the bus and fills clsCompiler and Map; Mode 1 also copies module memories, while any
    ''' other value only detects modules. Polling is stopped and the driver is locked to the wait
    ''' form for the whole scan. Every exit, including cancel via UserAbort, passes through
    ''' FehlerNE, which releases both and calls MapFromEqu. With On Error Resume Next, a runtime
    ''' error does not stop the scan; execution continues with the next statement.
    ''' </summary>
    Public Sub MapFromField(ByVal Mode As Integer)
        'Mode: 0=Nur Module
        '      1=alles
        On Error Resume Next
        StopPolling = True
        Dim m0 As frmWait 'Wird angezeigt, während die Module abklären
        Dim i As Byte
        Dim msgbyte, n, j As Integer
        m0 = New frmWait
        m0.Show()
        m0.pbWait.Value = 0
        m0.btnCancel.Visible = True
        m0.Refresh()
        UserAbort = False
        clsDriver.Locked = m0.Handle
        ' The read functions compare their resend count with this limit.
        MaxRetry = clsDriver.SetRetry

        'Read All modulestates
intReadNext:

        ' For DFH and WEBCON interfaces, StopHSYCO is sent again whenever more than 30000
        ' TickCount units have passed since the last one; the same check is repeated before each
        ' probe in the passes below.
        If clsDriver.DFInterface = "DFH" Or clsDriver.DFInterface = "WEBCON" Then
            If TickCount() - THSYCO > 30000 Then
                clsDriver.StopHSYCO()
                THSYCO = TickCount()
            End If
        End If

        For msgbyte = 1 To 255
            If clsDriver.DFInterface = "DFH" Or clsDriver.DFInterface = "WEBCON" Then
                If TickCount() - THSYCO > 30000 Then
                    clsDriver.StopHSYCO()
                    THSYCO = TickCount()
                End If
            End If
            'Show progress
            m0.lblID.Text = "DFIN - " & Format(msgbyte, "")
            ' Request &H6E returns the DFIN type in RxData(2); modules that do not answer leave
            ' their INType and Map entries untouched.
            If ReadID(msgbyte, &H6E) Then
                Dim d As Byte
                d = clsDriver.RxData(2)
                clsCompiler.INType(msgbyte) = d
                Select Case d
                    Case &H45
                        ' Grouped types fill all four addresses of their aligned group as in
                        ' MapFromEqu, then move msgbyte to the group's last address so Next
                        ' continues at the following group. For example, a hit at 6 fills 5 to 8
                        ' and the scan resumes at 9.
                        If Not (msgbyte - 1) Mod 4 = &H0 Then
                            Map(((msgbyte - 1) And &HFFFC) + 1).Inp.ID = d
                            Map(((msgbyte - 1) And &HFFFC) + 2).Inp.ID = d
                            Map(((msgbyte - 1) And &HFFFC) + 3).Inp.ID = d
                            Map(((msgbyte - 1) And &HFFFC) + 4).Inp.ID = d
                            Map(((msgbyte - 1) And &HFFFC) + 1).Out.ID = d
                            Map(((msgbyte - 1) And &HFFFC) + 2).Out.ID = d
                            Map(((msgbyte - 1) And &HFFFC) + 3).Out.ID = d
                            Map(((msgbyte - 1) And &HFFFC) + 4).Out.ID = d
                            msgbyte = ((msgbyte - 1) And &HFFFC) + 4
                        End If
                    Case &H85, &H95 'Analog?
                        If ((msgbyte - 1) Mod 4) > 1 Then
                            Map(((msgbyte - 1) And &HFFFC) + 1).Inp.ID = d
                            Map(((msgbyte - 1) And &HFFFC) + 2).Inp.ID = d
                            Map(((msgbyte - 1) And &HFFFC) + 3).Inp.ID = d
                            Map(((msgbyte - 1) And &HFFFC) + 4).Inp.ID = d
                            Map(((msgbyte - 1) And &HFFFC) + 1).Out.ID = d
                            Map(((msgbyte - 1) And &HFFFC) + 2).Out.ID = d
                            Map(((msgbyte - 1) And &HFFFC) + 3).Out.ID = d
                            Map(((msgbyte - 1) And &HFFFC) + 4).Out.ID = d
                            msgbyte = ((msgbyte - 1) And &HFFFC) + 4
                        End If
                    Case Else
                        Map(msgbyte).Inp.ID = d
                End Select
            End If
            'Fortschritt anzeigen
            m0.pbWait.Value = (m0.pbModule.Maximum * msgbyte) \ 511
            If UserAbort Then GoTo FehlerNE
        Next msgbyte

        For msgbyte = 1 To 255
            If clsDriver.DFInterface = "DFH" Or clsDriver.DFInterface = "WEBCON" Then
                If TickCount() - THSYCO > 30000 Then
                    clsDriver.StopHSYCO()
                    THSYCO = TickCount()
                End If
            End If
            'Show progress
            m0.lblID.Text = "DFOUT - " & Format(msgbyte, "")

            ' Request &H6F returns the DFOUT type in RxData(2) and its version in RxData(3).
            If ReadID(msgbyte, &H6F) Then
                Dim d, v As Byte
                'Module gefunden, Info abholen
                d = clsDriver.RxData(2) 'Byte 3 des RX Telegramms
                v = clsDriver.RxData(3) 'Versionsnummer
                clsCompiler.OUTType(msgbyte) = d
                ' For these types only the type byte is recorded in memory byte 14; no memory is
                ' read, FillInfo is not called and no version is stored.
                If d = &H3F Or d = &H9F Or d = &H99 Or d = &H8A Or d = &H9A Or d = &H6A Or d = &H7A Or d = &H83 Or d = &H59 Or d = &H69 Or d = &H19 Or d = &H29 Or d = &H93 Or d = &HE8 Or d = &HBF Or d = &H89 Or d = &HE5 Or d = &H49 Then
                    clsCompiler.DFOUTMemory(msgbyte, 14) = d
                Else
                    ' A V-type answering at an address that is not first in its group of four is
                    ' skipped; its version entries are set when the group's first address is
                    ' processed below.
                    If clsCompiler.IsVType(d) And Not (msgbyte - 1) Mod 4 = &H0 Then GoTo Skipit
                    'Read EEprom
                    'fortschntt anzeigen
                    m0.lblID.Text = GetModuleInfoFromID(msgbyte, d, v)
                    If Mode = 1 Then
                        m0.pbModule.Value = 0
                        m0.pbModule.Visible = True
                        'Find MaxRead
                        Select Case d
                            ' Byte count to read is 64 for the listed types with a version below
                            ' &H40 and 256 otherwise; e.g. type &H22 at version &H30 reads bytes 0
                            ' to 63.
                            Case &H45, &H85, &H95, &HD9, &H39, &HE3, &HA, &H4A
                                n = 256
                            Case &H22, &H42, &H52, &H82, &H75, &H13, &H23, &H33, &H63, &H43, &H53, &H24, &H44, &H34, &HF3
                                If v < &H40 Then n = 64 Else n = 256
                            Case Else
                                n = 256
                        End Select
                        For j = 0 To n - 1
intReadEEPROM:
                            ' The first failed byte ends the copy, leaving later bytes as they
                            ' were.
                            If Not ReadEEPROM(&H61, msgbyte, j) Then Exit For
                            clsCompiler.DFOUTMemory(msgbyte, j) = clsDriver.RxData(3)
                            m0.pbModule.Value = (m0.pbModule.Maximum * j) \ n
                        Next j
                    End If
                    ' Byte 14 is set to the detected type even in detect-only mode, before
                    ' FillInfo(msgbyte) is called.
                    clsCompiler.DFOUTMemory(msgbyte, 14) = d
                    clsCompiler.FillInfo(msgbyte)
                    For j = 1 To 4
                        clsCompiler.DFOUTInfoVersion(msgbyte, j) = v
                        ' V-types share one version across their four addresses.
                        If clsCompiler.IsVType(d) Then
                            clsCompiler.DFOUTInfoVersion(msgbyte + 1, j) = v
                            clsCompiler.DFOUTInfoVersion(msgbyte + 2, j) = v
                            clsCompiler.DFOUTInfoVersion(msgbyte + 3, j) = v
                        End If
                    Next j
                    ' &HE3 occupies four addresses, so all four get the version.
                    If d = &HE3 Then
                        For j = 1 To 4
                            clsCompiler.DFOUTInfoVersion(msgbyte, j) = v
                            clsCompiler.DFOUTInfoVersion(msgbyte + 1, j) = v
                            clsCompiler.DFOUTInfoVersion(msgbyte + 2, j) = v
                            clsCompiler.DFOUTInfoVersion(msgbyte + 3, j) = v
                        Next j
                        ' Together with Next, the scan resumes at msgbyte + 4. For example, 10
                        ' continues at 14.
                        msgbyte = msgbyte + 3
                    End If
                    m0.pbModule.Visible = False
                End If
            End If
Skipit:
            'Fortschritt anzeigen
            m0.pbWait.Value = (m0.pbModule.Maximum * (msgbyte + 256)) \ 511
            If UserAbort Then GoTo FehlerNE
        Next msgbyte
        'DFCK read
        m0.pbModule.Value = 0
        m0.pbModule.Visible = True
        For i = 1 To 8
            If clsDriver.DFInterface = "DFH" Or clsDriver.DFInterface = "WEBCON" Then
                If TickCount() - THSYCO > 30000 Then
                    clsDriver.StopHSYCO()
                    THSYCO = TickCount()
                End If
            End If
            'fortschntt anzeigen
            m0.lblID.Text = "DFCK - " & Format(i, "")
            'Read DFCK Time
            If Not ReadTime(i) Then Continue For
            ' A DFCK that answers ReadTime is marked present with ID &HF; one that does not is
            ' skipped entirely.
            DFCK(i).ID = &HF
            If Mode = 1 Then
                For j = 0 To 255
                    If Not ReadEEPROM(&H62, i, j) Then Exit For
                    clsCompiler.DFCKMemory(i, j) = clsDriver.RxData(3)
                    m0.pbModule.Value = (m0.pbModule.Maximum * j) \ (&H100 - 1 + &H40 * 5)
                    If UserAbort Then GoTo FehlerNE
                Next j
                'HSYCO?
                If i = 1 Then If clsCompiler.DFCKMemory(i, 3) = &H0 Then Continue For
                ' The extended memory of up to 321 bytes is read through command &H42 unless byte
                ' 14 is &H71, the same value MapFromEqu skips; unit 1 with byte 3 equal to 0 has
                ' already been passed over above.
                If Not clsCompiler.DFCKMemory(i, 14) = &H71 Then
                    For j = 0 To 320
                        If Not ReadEEPROM(&H42, i, j) Then Exit For
                        clsCompiler.DFCKXMemory(i, j) = clsDriver.RxData(3)
                        m0.pbModule.Value = (m0.pbModule.Maximum * (j + n - 1)) \ (n - 1 + &H40 * 5)
                        If UserAbort Then GoTo FehlerNE
                    Next j
                End If
            End If
        Next i
        ' DFCL memories are read only in Mode 1 and without a presence check; a unit that does not
        ' answer fails on byte 0 and is left unchanged.
        If Mode = 1 Then
            For i = 1 To 15
                If clsDriver.DFInterface = "DFH" Or clsDriver.DFInterface = "WEBCON" Then
                    If TickCount() - THSYCO > 30000 Then
                        clsDriver.StopHSYCO()
                        THSYCO = TickCount()
                    End If
                End If
                m0.lblID.Text = "DFCL - " & Format(i, "")
                For j = 0 To 255
                    If Not ReadEEPROM(&H6C, i, j) Then Exit For
                    clsCompiler.DFCLMemory(i, j) = clsDriver.RxData(3)
                    m0.pbModule.Value = (m0.pbModule.Maximum * j) \ (&HFF)
                    If UserAbort Then GoTo FehlerNE
                Next j
            Next i
        End If

        For i = 1 To 9
            If clsDriver.DFInterface = "DFH" Or clsDriver.DFInterface = "WEBCON" Then
                If TickCount() - THSYCO > 30000 Then
                    clsDriver.StopHSYCO()
                    THSYCO = TickCount()
                End If
            End If
            m0.lblID.Text = "DFCC - " & Format(i, "")

            ' Reading byte 0 doubles as the presence probe. On success the unit is marked &H5F
            ' and, in Mode 1, byte 0 is read again with the rest.
            If Not ReadEEPROM(&H63, i, 0) Then Continue For
            DFCC(i).ID = &H5F
            If Mode = 1 Then
                For j = 0 To 255
                    If Not ReadEEPROM(&H63, i, j) Then Exit For
                    clsCompiler.DFCCMemory(i, j) = clsDriver.RxData(3)
                    m0.pbModule.Value = (m0.pbModule.Maximum * j) \ (&HFF)
                    If UserAbort Then GoTo FehlerNE
                Next j
            End If
        Next i
' Reached after the last pass or on cancel; any memory read before a cancel stays in clsCompiler
' and is used by MapFromEqu.
FehlerNE:

        If clsDriver.DFInterface = "DFH" Or clsDriver.DFInterface = "WEBCON" Then
            clsDriver.StartHSYCO()
            ' Setting THSYCO to 0 makes the next interval check treat the last StopHSYCO as long
            ' past.
            THSYCO = 0
        End If
        clsDriver.Locked = Nothing
        m0.Close()
        ' MapFromEqu runs on every exit, so Map reflects both the field types and any memory read.
        MapFromEqu()
        StopPolling = False
    End Sub
End Class
