' Builds EEPROM byte images for several device types in module-level arrays, turning per-output
' and per-channel settings (OInfo, DFCKInfo, DFCCInfo, MaxWatt and related arrays) into fixed byte
' layouts. Each routine first zeroes the rows it builds, so any byte it does not set afterwards
' reads as 0. FillEEPROMRIT and FillEEPROMDALI64 build one row chosen by the caller, and return
' False after calling WriteError when the data would not fit. FillDFCK and FillDFCC rebuild every
' row at once. The finished images stay in the shared arrays for other code to write out.
Option Strict Off
Option Explicit On

Partial Module modBuild
	
    ''' <summary>
    ''' Lays out row i as a pointer header in bytes 0 to 31, then a packed data area from byte 32.
    ''' Example: output 1 has Dep = 5, 7, 0 and EquLen 3. Byte 24 gets 32 and bytes 32 to 34 get 5,
    ''' 7, 0. Byte 16 gets 35, the equation fills bytes 35 to 37, and the next output starts at 38.
    ''' Returns True only when everything fits and no more than 32 distinct dependency values are
    ''' used.
    ''' </summary>
    Function FillEEPROMRIT(ByVal i As Integer) As Boolean
        ' Marks each dependency value seen across all outputs, so distinct values can be counted
        ' after the layout.
        Dim DEPInUse(255) As Boolean
        Dim ADEPIAdd(8) As Byte
        Dim DEPLenAdd(16) As Byte
        Dim CTOutAdd(8) As Byte
        Dim IInput As Integer
        Dim Index2 As Integer
        Dim EEIndex As Integer
        Dim EEIndex2 As Integer
        Dim NumDEP As Integer
        Dim OutIndex As Integer

        On Error GoTo ErrHandler

        ' EESize is shared module state; setting it here makes the overflow tests below use 255 as
        ' the limit.
        EESize = 255

        For EEIndex = LBound(DFOUTEEPROM, 2) To UBound(DFOUTEEPROM, 2)
            DFOUTEEPROM(i, EEIndex) = 0
        Next EEIndex

        For EEIndex = LBound(DEPInUse) To UBound(DEPInUse)
            DEPInUse(EEIndex) = False
        Next EEIndex

        ' Header slot tables, with element 0 unused: ADEPIAdd gives where each output's dependency
        ' list starts (bytes 24 to 31), DEPLenAdd where its equation starts (16 to 23), and
        ' CTOutAdd where its TOut value goes (6 to 13).
        ADEPIAdd(1) = 24
        ADEPIAdd(2) = 25
        ADEPIAdd(3) = 26
        ADEPIAdd(4) = 27
        ADEPIAdd(5) = 28
        ADEPIAdd(6) = 29
        ADEPIAdd(7) = 30
        ADEPIAdd(8) = 31

        DEPLenAdd(1) = 16
        DEPLenAdd(2) = 17
        DEPLenAdd(3) = 18
        DEPLenAdd(4) = 19
        DEPLenAdd(5) = 20
        DEPLenAdd(6) = 21
        DEPLenAdd(7) = 22
        DEPLenAdd(8) = 23

        CTOutAdd(1) = 6
        CTOutAdd(2) = 7
        CTOutAdd(3) = 8
        CTOutAdd(4) = 9
        CTOutAdd(5) = 10
        CTOutAdd(6) = 11
        CTOutAdd(7) = 12
        CTOutAdd(8) = 13

        DFOUTEEPROM(i, 0) = CByte(i)

        '3 combined clock
        DFOUTEEPROM(i, 4) = (OInfo(i, 1).ClkTim And &HFF) Or (OInfo(i, 2).ClkTim And &HFF) Or (OInfo(i, 3).ClkTim And &HFF) Or (OInfo(i, 4).ClkTim And &HFF) Or (OInfo(i, 5).ClkTim And &HFF) Or (OInfo(i, 6).ClkTim And &HFF) Or (OInfo(i, 7).ClkTim And &HFF) Or (OInfo(i, 8).ClkTim And &HFF)
        ' Bytes 4 and 5 hold the OR of the low and high bytes of the eight ClkTim values. Outputs
        ' with different clock settings merge their bits rather than one overriding another.
        DFOUTEEPROM(i, 5) = ((OInfo(i, 1).ClkTim And &HFF00) \ 256) Or ((OInfo(i, 2).ClkTim And &HFF00) \ 256) Or ((OInfo(i, 3).ClkTim And &HFF00) \ 256) Or ((OInfo(i, 4).ClkTim And &HFF00) \ 256) Or ((OInfo(i, 5).ClkTim And &HFF00) \ 256) Or ((OInfo(i, 6).ClkTim And &HFF00) \ 256) Or ((OInfo(i, 7).ClkTim And &HFF00) \ 256) Or ((OInfo(i, 8).ClkTim And &HFF00) \ 256)

        EEIndex = 32 'First 32 bytes are reserved for I/O's and Dependents
        ' Outputs with EquLen 0 are skipped and take no data space, and the data area fills in
        ' output order. Byte 14 ends up holding the IDCode of the last output whose IDCode is
        ' nonzero.
        For OutIndex = 1 To 16
            If OInfo(i, OutIndex).EquLen Then
                If OInfo(i, OutIndex).IDCode Then
                    DFOUTEEPROM(i, 14) = OInfo(i, OutIndex).IDCode
                End If
                DFOUTEEPROM(i, ADEPIAdd(OutIndex)) = CByte(EEIndex)
                DFOUTEEPROM(i, CTOutAdd(OutIndex)) = OInfo(i, OutIndex).TOut
                Index2 = EEIndex
                ' Writes Dep(0) before any test, then continues while the next entry is nonzero,
                ' so every list has at least one entry and is closed by the zero written after the
                ' loop.
                Do
                    DFOUTEEPROM(i, EEIndex) = OInfo(i, OutIndex).Dep(EEIndex - Index2)
                    If Not DEPInUse(CInt(OInfo(i, OutIndex).Dep(EEIndex - Index2))) Then
                        DEPInUse(CInt(OInfo(i, OutIndex).Dep(EEIndex - Index2))) = True
                    End If
                    EEIndex = EEIndex + 1
                Loop While OInfo(i, OutIndex).Dep(EEIndex - Index2)
                DFOUTEEPROM(i, EEIndex) = 0
                EEIndex = EEIndex + 1
                DFOUTEEPROM(i, DEPLenAdd(OutIndex)) = CByte(EEIndex)
                For IInput = 0 To OInfo(i, OutIndex).EquLen - 1
                    ' Checked before each equation byte, so equation data never goes past byte
                    ' 254.
                    If EEIndex >= EESize Then
                        WriteError(Errors(27) & Format(i, ""), True)
                        Exit Function
                    End If
                    DFOUTEEPROM(i, EEIndex) = OInfo(i, OutIndex).Equation(IInput)
                    EEIndex = EEIndex + 1
                Next IInput
            End If
        Next OutIndex

        ' Rejects the row when the data area reached byte 255, which includes an equation whose
        ' last byte landed exactly at 254.
        If EEIndex >= EESize Then
            WriteError(Errors(27) & Format(i, ""), True)
            Exit Function
        End If

        NumDEP = 0
        For Index2 = LBound(DEPInUse) To UBound(DEPInUse)
            If DEPInUse(Index2) Then
                NumDEP = NumDEP + 1
            End If
        Next Index2

        ' A value counts once however many outputs depend on it; more than 32 distinct values
        ' rejects the row.
        If NumDEP > 32 Then
            WriteError(Errors(87) & Format(i, ""), True)
            Exit Function
        End If

        FillEEPROMRIT = True
        Exit Function

ErrHandler: 
        ' Reports whatever Index2 held when the runtime error was raised, not the row number i.
        WriteError(Errors(1) & Format(Index2, ""), True)
        Exit Function

    End Function

    ''' <summary>
    ''' Copies every output's equation back to back from byte 16, with no per-output pointers or
    ''' separators. Under On Error Resume Next a failing statement is skipped rather than ending the
    ''' build, so the result is True unless the overflow check fires.
    ''' </summary>
    Function FillEEPROMDALI64(ByVal i As Integer) As Boolean
        'Fills the output ("DFOUTEEPROM") EEPROM structure, which temporarily holds
        'the EEPROM image. The Output array is then written into EEPROM memory.
        Dim DEPInUse(255) As Boolean
        Dim IIndex As Integer
        Dim Index2 As Integer
        Dim EEIndex As Integer
        Dim EEIndex2 As Integer
        Dim DID As Byte

        On Error Resume Next

        EESize = 255

        For EEIndex = LBound(DFOUTEEPROM, 2) To UBound(DFOUTEEPROM, 2)
            DFOUTEEPROM(i, EEIndex) = 0
        Next EEIndex
        DFOUTEEPROM(i, 0) = CByte(i) 'EEPROM Address of Input
        ' Bit 0 of byte 1 is set when input i has type &HB3, and bit 1 is set only when input i+1
        ' also has that type.
        If DFINType(i) = &HB3S Then
            DFOUTEEPROM(i, 1) = DFOUTEEPROM(i, 1) Or 1
            If DFINType(i + 1) = &HB3S Then DFOUTEEPROM(i, 1) = DFOUTEEPROM(i, 1) Or 2
        End If
        EEIndex2 = &H10S 'First 16 Bytes are reserved for I/O types
        'Output Dependency code for each relay output
        For Index2 = LBound(OInfo, 2) To UBound(OInfo, 2)
            If OInfo(i, Index2).EquLen Then
                ' Byte 14 is set to &HB3 as soon as any output has an equation.
                DFOUTEEPROM(i, 14) = &HB3S
                For IIndex = 0 To OInfo(i, Index2).EquLen - 1
                    ' Uses > rather than >=, so byte 255 itself can receive equation data.
                    If EEIndex2 > EESize Then
                        WriteError(Errors(27) & Format(i, ""), True)
                        Exit Function
                    End If
                    DFOUTEEPROM(i, EEIndex2) = OInfo(i, Index2).Equation(IIndex)
                    EEIndex2 = EEIndex2 + 1
                Next IIndex
            End If
        Next Index2

        FillEEPROMDALI64 = True
        Exit Function

    End Function

    Function FillDFCK() As Boolean
        Dim Index As Integer
        Dim Index2 As Integer
        Dim Index3 As Integer
        Dim DFCKLen As Integer
        Dim EEIndex As Integer
        Dim String1 As String

        ' DFCK1x selects a compact layout in row 1 only. Bytes 8 to 15 hold Out and Pun pairs for
        ' four entries. From byte 16, each entry has a 16-byte name block: eight characters of
        ' Desc1, then eight of Desc2 (entry 2 at 32 and 40, and so on). Only bytes 0 to 15 are
        ' cleared first.
        If DFCK1x Then
            For EEIndex = LBound(DFCKEEPROM, 2) To 15
                DFCKEEPROM(1, EEIndex) = 0
            Next EEIndex

            DFCKEEPROM(1, 1) = (0)
            DFCKEEPROM(1, 2) = (0)
            DFCKEEPROM(1, 3) = (0)
            DFCKEEPROM(1, 4) = (0)
            DFCKEEPROM(1, 5) = (0)
            DFCKEEPROM(1, 6) = (0)
            DFCKEEPROM(1, 7) = (0)

            DFCKEEPROM(1, 8) = (DFCKInfo(1, 1).Out)
            DFCKEEPROM(1, 9) = (DFCKInfo(1, 1).Pun)
            DFCKEEPROM(1, 10) = (DFCKInfo(1, 2).Out)
            DFCKEEPROM(1, 11) = (DFCKInfo(1, 2).Pun)
            DFCKEEPROM(1, 12) = (DFCKInfo(1, 3).Out)
            DFCKEEPROM(1, 13) = (DFCKInfo(1, 3).Pun)
            DFCKEEPROM(1, 14) = (DFCKInfo(1, 4).Out)
            DFCKEEPROM(1, 15) = (DFCKInfo(1, 4).Pun)

            ' Reads exactly eight characters from every description, one per position, regardless
            ' of the string's length.
            For Index = 1 To 8
                DFCKEEPROM(1, 16 + Index - 1) = CByte(Asc(MidStr(DFCKInfo(1, 1).Desc1, Index, 1)))
                DFCKEEPROM(1, 32 + Index - 1) = CByte(Asc(MidStr(DFCKInfo(1, 2).Desc1, Index, 1)))
                DFCKEEPROM(1, 48 + Index - 1) = CByte(Asc(MidStr(DFCKInfo(1, 3).Desc1, Index, 1)))
                DFCKEEPROM(1, 64 + Index - 1) = CByte(Asc(MidStr(DFCKInfo(1, 4).Desc1, Index, 1)))

                DFCKEEPROM(1, 24 + Index - 1) = CByte(Asc(MidStr(DFCKInfo(1, 1).Desc2, Index, 1)))
                DFCKEEPROM(1, 40 + Index - 1) = CByte(Asc(MidStr(DFCKInfo(1, 2).Desc2, Index, 1)))
                DFCKEEPROM(1, 56 + Index - 1) = CByte(Asc(MidStr(DFCKInfo(1, 3).Desc2, Index, 1)))
                DFCKEEPROM(1, 72 + Index - 1) = CByte(Asc(MidStr(DFCKInfo(1, 4).Desc2, Index, 1)))
            Next Index
        Else

            ' Otherwise every row gets the full layout: set points in bytes 2 to 12, state
            ' parameters in 14 and 15, and Out/Pun pairs from 16. It also gets a zeroed fault
            ' summary at 60 to 79, twenty state offsets at 80 to 119, and state names in the
            ' separate DFCKXEEPROM array.
            For Index = LBound(DFCKEEPROM) To UBound(DFCKEEPROM)
                For EEIndex = LBound(DFCKEEPROM, 2) To UBound(DFCKEEPROM, 2)
                    DFCKEEPROM(Index, EEIndex) = 0
                Next EEIndex

                DFCKEEPROM(Index, 2) = (0) 'SetPoint Low Saturation 048 = 1.648V
                DFCKEEPROM(Index, 3) = (48) '
                DFCKEEPROM(Index, 4) = (15)

                DFCKEEPROM(Index, 6) = (0) 'SetPoint Hi Saturation 2.5V
                DFCKEEPROM(Index, 7) = (3) '
                DFCKEEPROM(Index, 8) = (37)

                DFCKEEPROM(Index, 9) = (2 And &HFF) 'SetPoint Hi RAM 3.7V Previously 2.5
                DFCKEEPROM(Index, 10) = (16 And &HFF) '
                DFCKEEPROM(Index, 11) = (37 And &HFF)

                DFCKEEPROM(Index, 12) = &H3S 'SetPoint Hi RW 3.35V

                DFCKEEPROM(Index, 14) = (15) 'State Parameters: Run Temp Maint Aux RAM on Power on
                DFCKEEPROM(Index, 15) = (0)

                For Index2 = 1 To UBound(DFCKInfo, 2)
                    DFCKEEPROM(Index, 16 + 2 * (Index2 - 1)) = (DFCKInfo(Index, Index2).Out)
                    DFCKEEPROM(Index, 16 + 2 * (Index2 - 1) + 1) = (DFCKInfo(Index, Index2).Pun)
                Next Index2

                'Fault Summary
                For Index2 = 60 To 79
                    DFCKEEPROM(Index, Index2) = 0
                Next Index2
                'States
                For Index2 = 80 To 119 Step 2
                    ' Multiplication is done before the integer division, so each step of 2 adds
                    ' 84. The pair at 82 gives 404, stored high byte first as 1 and 148. The last
                    ' pair, at 118, gives 1916, stored as 7 and 124.
                    EEIndex = 320 + 84 * (Index2 - 80) \ 2
                    DFCKEEPROM(Index, Index2) = (EEIndex \ 256)
                    DFCKEEPROM(Index, Index2 + 1) = (EEIndex And &HFF)
                Next Index2
                'State Names
                For Index2 = 1 To 20
                    ' Each state owns 16 bytes of DFCKXEEPROM, with Desc1 from offset 0 and Desc2
                    ' from offset 8. The copy length comes from Len, and DFCKXEEPROM is not
                    ' cleared here, so a short name overwrites only its own characters.
                    DFCKLen = Len(DFCKInfo(Index, Index2).Desc1)
                    For EEIndex = 1 To DFCKLen
                        DFCKXEEPROM(Index, 16 * (Index2 - 1) + EEIndex - 1) = CByte(Asc(MidStr(DFCKInfo(Index, Index2).Desc1, EEIndex, 1)))
                    Next EEIndex

                    DFCKLen = Len(DFCKInfo(Index, Index2).Desc2)
                    For EEIndex = 1 To DFCKLen
                        DFCKXEEPROM(Index, 16 * (Index2 - 1) + 8 + EEIndex - 1) = CByte(Asc(MidStr(DFCKInfo(Index, Index2).Desc2, EEIndex, 1)))
                    Next EEIndex
                Next Index2
            Next Index
        End If

        FillDFCK = True

    End Function

    ''' <summary>
    ''' Builds each row as a 16-byte header, then eight 16-byte relay blocks starting at byte 16,
    ''' with the row number in the last byte.
    ''' </summary>
    Function FillDFCC() As Boolean
        Dim Index As Integer
        Dim Index2 As Integer
        Dim EEIndex As Integer
        Dim DFCCLen As Integer
        Dim String1 As String
        Dim Pos As Integer

        For Index = LBound(DFCCEEPROM) To UBound(DFCCEEPROM)
            For EEIndex = LBound(DFCCEEPROM, 2) To UBound(DFCCEEPROM, 2)
                DFCCEEPROM(Index, EEIndex) = 0
            Next EEIndex

            DFCCEEPROM(Index, 0) = 8
            DFCCEEPROM(Index, 1) = 3
            DFCCEEPROM(Index, 2) = 2

            ' Power limits are stored high byte first; 1000 gives 3 and 232. Bytes 5, 6, 9 and 10
            ' are fixed at 255.
            DFCCEEPROM(Index, 3) = CByte(MaxWatt(Index, 1) \ 256 And &HFF)
            DFCCEEPROM(Index, 4) = CByte(MaxWatt(Index, 1) And &HFF)

            DFCCEEPROM(Index, 5) = 255
            DFCCEEPROM(Index, 6) = 255
            DFCCEEPROM(Index, 7) = CByte(MaxWatt(Index, 2) \ 256 And &HFF)
            DFCCEEPROM(Index, 8) = CByte(MaxWatt(Index, 2) And &HFF)

            DFCCEEPROM(Index, 9) = 255
            DFCCEEPROM(Index, 10) = 255

            DFCCEEPROM(Index, 11) = CByte(DFCCPAdd(Index))
            DFCCEEPROM(Index, 12) = CByte(DFCCPPun(Index))
            DFCCEEPROM(Index, 14) = &H5FS

            'Relays
            For Index2 = 1 To 8
                ' Within each relay block: offsets 0 and 1 hold the output address and Pun, and 2
                ' to 4 hold the three timing values. Offset 5 holds the priority, 6 and 7 the
                ' input address and Pun, and the name starts at 8.
                DFCCEEPROM(Index, 16 + 16 * (Index2 - 1)) = CByte(DFCCInfo(Index, Index2).OAdd)
                DFCCEEPROM(Index, 16 + 16 * (Index2 - 1) + 1) = CByte(DFCCInfo(Index, Index2).OPun)
                DFCCEEPROM(Index, 18 + 16 * (Index2 - 1)) = CByte(DFCCInfo(Index, Index2).TMinON)
                DFCCEEPROM(Index, 19 + 16 * (Index2 - 1)) = CByte(DFCCInfo(Index, Index2).TMinOFF)
                DFCCEEPROM(Index, 20 + 16 * (Index2 - 1)) = CByte(DFCCInfo(Index, Index2).TMaxOFF)
                DFCCEEPROM(Index, 21 + 16 * (Index2 - 1)) = CByte(DFCCInfo(Index, Index2).Prio)
                DFCCEEPROM(Index, 22 + 16 * (Index2 - 1)) = CByte(DFCCInfo(Index, Index2).IAdd)
                DFCCEEPROM(Index, 22 + 16 * (Index2 - 1) + 1) = CByte(DFCCInfo(Index, Index2).IPun)

                'State Names
                DFCCLen = Len(DFCCInfo(Index, Index2).Desc)
                ' A name of up to eight characters stays inside its own relay block.
                For EEIndex = 1 To DFCCLen
                    DFCCEEPROM(Index, 24 + 16 * (Index2 - 1) + EEIndex - 1) = CByte(Asc(MidStr(DFCCInfo(Index, Index2).Desc, EEIndex, 1)))
                Next EEIndex
            Next Index2

            ' A relay whose priority byte is still 0 gets its own number, 1 to 8, as a default
            ' priority.
            For Index2 = 0 To 7
                If DFCCEEPROM(Index, 21 + 16 * Index2) = 0 Then DFCCEEPROM(Index, 21 + 16 * Index2) = CByte(Index2 + 1)
            Next Index2

            ' Byte 255 of each row repeats the row index.
            DFCCEEPROM(Index, 255) = CByte(Index)
        Next Index

        FillDFCC = True
    End Function
End Module
