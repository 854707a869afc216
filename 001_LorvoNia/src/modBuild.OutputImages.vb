Partial Module modBuild
    ''' <summary>
    ''' Fills row i of DFOUTEEPROM from outputs 1-6, 12 and 14 of OInfo(i, ...). Returns True only
    ''' when the image ends below EESize and uses at most 32 distinct dependency values.
    ''' </summary>
    Function FillEEPROM6(ByVal i As Integer) As Boolean
        Dim DEPPos(16) As Byte
        Dim TSb(16) As Byte
        Dim EndSb(16) As Byte
        Dim temp, p, k As Integer

        Dim DEParray(255) As Boolean

        ' With On Error Resume Next, a statement that raises an error is skipped and the next one
        ' runs, so the function goes on instead of stopping at that statement.
        On Error Resume Next
        'the EEsize var now represents the last location, make size larger
        'to account for larger dependency arrays
        EESize = 255

        ' EESize is not local, so the 255 set above stays in effect after return. The whole row is
        ' cleared so slots of undefined outputs read as zero.
        For temp = LBound(DFOUTEEPROM, 2) To UBound(DFOUTEEPROM, 2)
            DFOUTEEPROM(i, temp) = 0
        Next temp

        For temp = LBound(DEParray) To UBound(DEParray)
            DEParray(temp) = False
        Next temp

        ' These three tables map outputs 1-6, 12 and 14 to their header slots; every other index
        ' holds 0.
        DEPPos(1) = &H18
        DEPPos(2) = &H19
        DEPPos(3) = &H1A
        DEPPos(4) = &H1B
        DEPPos(5) = &H1C
        DEPPos(6) = &H1D
        DEPPos(12) = &H1E
        DEPPos(14) = &H1F

        TSb(1) = &H10
        TSb(2) = &H11
        TSb(3) = &H12
        TSb(4) = &H13
        TSb(5) = &H14
        TSb(6) = &H15
        TSb(12) = &H16
        TSb(14) = &H17

        EndSb(1) = &H6
        EndSb(2) = &H7
        EndSb(3) = &H8
        EndSb(4) = &H9
        EndSb(5) = &HA
        EndSb(6) = &HB
        EndSb(12) = &HC
        EndSb(14) = &HD

        'store port 1 address
        DFOUTEEPROM(i, 0) = i

        'lower byte of clock times for the outputs
        DFOUTEEPROM(i, 4) = CType(OInfo(i, 1).ClkTim And 255, Byte) Or CType(OInfo(i, 2).ClkTim And 255, Byte) Or CType(OInfo(i, 3).ClkTim And 255, Byte) Or CType(OInfo(i, 4).ClkTim And 255, Byte) Or CType(OInfo(i, 5).ClkTim And 255, Byte) Or CType(OInfo(i, 6).ClkTim And 255, Byte) Or CType(OInfo(i, 12).ClkTim And 255, Byte) Or CType(OInfo(i, 14).ClkTim And 255, Byte)
        'higher byte of clock times for the outputs
        DFOUTEEPROM(i, 5) = CType((OInfo(i, 1).ClkTim And &HFF00) \ &H100, Byte) Or CType((OInfo(i, 2).ClkTim And &HFF00) \ &H100, Byte) Or CType((OInfo(i, 3).ClkTim And &HFF00) \ &H100, Byte) Or CType((OInfo(i, 4).ClkTim And &HFF00) \ &H100, Byte) Or CType((OInfo(i, 5).ClkTim And &HFF00) \ &H100, Byte) Or CType((OInfo(i, 6).ClkTim And &HFF00) \ &H100, Byte) Or CType((OInfo(i, 12).ClkTim And &HFF00) \ &H100, Byte) Or CType((OInfo(i, 14).ClkTim And &HFF00) \ &H100, Byte)
        ' Data begins at &H20, just past the header tables: timeouts &H06-&H0D, equation starts
        ' &H10-&H17, dependency pointers &H18-&H1F. Bytes 4 and 5 above OR the low and high bytes
        ' of all eight clock times together, e.g. &H0102 and &H0010 give &H12 and &H01.
        k = &H20
        'store outputs in memory
        For p = 1 To 16
            'if an output is defined...write it
            If OInfo(i, p).EquLen Then
                'warning for outputs greater than 6 on Sl/HVL...
                If p > 6 Then
                    ' On type 217, outputs 12 and 14 are accepted with a warning. Any other output
                    ' above 6 ends the build at Bad, which reports the output number p rather than
                    ' i.
                    If DFOUTType(i) = 217 Then
                        If p = 14 Then
                            WriteWarning(Warnings(8), True)
                        ElseIf p = 12 Then
                            WriteWarning(Warnings(10), True)
                        Else
                            GoTo Bad
                        End If
                    ElseIf p <> 12 And p <> 14 Then
                        GoTo Bad
                    End If
                End If
                'if ID code isn't the same write it
                If OInfo(i, p).IDCode Then DFOUTEEPROM(i, 14) = OInfo(i, p).IDCode
                'store dependency Pointer
                DFOUTEEPROM(i, DEPPos(p)) = k
                DFOUTEEPROM(i, EndSb(p)) = OInfo(i, p).TOut
                'copy dependency array
                temp = k
                ' The first Dep entry is always copied, then copying goes on while the next entry
                ' is non-zero. With k = &H20 and Dep = {3, 7, 0}, bytes &H20-&H22 become 3, 7, 0
                ' and TSb gets &H23, where the equation starts. Each copied value marks its
                ' DEParray slot, including slot 0 when Dep(0) is 0.
                Do
                    DFOUTEEPROM(i, k) = OInfo(i, p).Dep(k - temp)
                    If DEParray(OInfo(i, p).Dep(k - temp)) = False Then DEParray(OInfo(i, p).Dep(k - temp)) = True
                    'increment global dependency pointer
                    k += 1S
                Loop While OInfo(i, p).Dep(k - temp) <> 0
                'jump past/store end of array byte
                DFOUTEEPROM(i, k) = 0
                DFOUTEEPROM(i, TSb(p)) = k + 1S
                k += 1S

                'copy the output structure to memory
                For temp = 0 To OInfo(i, p).EquLen - 1
                    'the data can not be greater than 1024 bytes-- if the
                    '255th is reached yet there's space in the chip, resize arrays
                    If k >= EESize Then GoTo NoEESize
                    ' The size test runs before each equation byte, so no equation byte goes above
                    ' index 254. Dependency bytes get no test of their own; only the test after
                    ' the output loop bounds them.
                    DFOUTEEPROM(i, k) = OInfo(i, p).Equation(temp)
                    k += 1S
                Next
            End If
        Next p

        'if it's already past the buffer space(5), we know it's too big 
        If k >= EESize Then GoTo NoEESize
        'track changes in the dependency array
        p = 0
        ' DEParray holds one flag per distinct dependency value, so p counts distinct values
        ' across all outputs, not list lengths. A value shared by several outputs counts once.
        For temp = LBound(DEParray) To UBound(DEParray)
            If DEParray(temp) = True Then p += 1
        Next temp
        'none of the chips read-ahead regions can be greater than 32 bytes
        If p > 32 Then GoTo ReadAheadTooBig

        ' Only this path returns True; every error label writes its message and exits with the
        ' default False.
        FillEEPROM6 = True
        Exit Function

NoEESize:
        WriteError(Errors(27) & Format(i), True)
        Exit Function

ReadAheadTooBig:
        WriteError(Errors(87) & Format(i), True)
        Exit Function

' Reports p, the output number that failed the type check.
Bad:
        WriteError(Errors(1) & Format(p), True)
    End Function
    ''' <summary>
    ''' Builds a quad-decode image for ports i to i+3, each using only output 1. All pointers, times
    ''' and data go into row i; rows i+1 to i+3 get only byte 0 and, on success, byte 14.
    ''' </summary>
    Function FillEEPROM4DV(ByVal i As Integer) As Boolean
        Dim p, temp, k As Integer
        Dim DEParray(255) As Boolean

        On Error Resume Next
        'the EEsize var now represents the last location, make size larger
        'to account for larger dependency arrays
        EESize = 255S


        For temp = LBound(DFOUTEEPROM, 2) To UBound(DFOUTEEPROM, 2)
            DFOUTEEPROM(i, temp) = 0
        Next temp

        For temp = LBound(DEParray) To UBound(DEParray)
            DEParray(temp) = False
        Next temp

        'i'   is the base address of this 6-port decode, and the '4-port
        'decode(s)' would be next in consecutive order. Used to prevent overwrite
        'of previous structures.
        'Thus, if there are ports with EquLen > 0 that are not the base address
        'or one of the first 4 ports, error
        'to QCK/DV programmers, only use outputs 1-4, these really are 1-4.
        'other outputs are for QCK/DV bidirectional burners only.
        For temp = 5 To UBound(OInfo, 2)
            ' Only row i is checked. An output 5 or higher defined there stops the build, and
            ' temp, the first such output, is reported.
            If OInfo(i, temp).EquLen <> 0 Then GoTo ProblemWithDecode
        Next temp
        'store port 1 address for ports i, i+1, i+2, i+3
        DFOUTEEPROM(i, 0) = i
        ' Byte 0 of all four rows points back to base row i.
        DFOUTEEPROM(i + 1S, 0) = i
        DFOUTEEPROM(i + 2S, 0) = i
        DFOUTEEPROM(i + 3S, 0) = i

        'make defaults for port of RIDs
        DFOUTEEPROM(i, 9) = &HE4S
        ' Per-port defaults, one column per port n (0-3): &HE4 at 9+n, 5 at 24+n, 100 at 28+n and
        ' 2 at 20+n. A defined port overwrites its Min, Max and Ramp bytes; bytes 9-12 are not
        ' changed again.
        DFOUTEEPROM(i, 24) = 5
        DFOUTEEPROM(i, 28) = 100
        DFOUTEEPROM(i, 20) = 2S

        DFOUTEEPROM(i, 10) = &HE4S
        DFOUTEEPROM(i, 25) = 5
        DFOUTEEPROM(i, 29) = 100
        DFOUTEEPROM(i, 21) = 2S

        DFOUTEEPROM(i, 11) = &HE4S
        DFOUTEEPROM(i, 26) = 5
        DFOUTEEPROM(i, 30) = 100
        DFOUTEEPROM(i, 22) = 2S

        DFOUTEEPROM(i, 12) = &HE4S
        DFOUTEEPROM(i, 27) = 5
        DFOUTEEPROM(i, 31) = 100
        DFOUTEEPROM(i, 23) = 2S

        'obviously must be the same for all 4
        k = &H20

        'if p1 of i is defined, write it first
        If OInfo(i, 1).EquLen Then
            'dependency array address
            DFOUTEEPROM(i, 5) = k
            'store min, max and ramp times
            DFOUTEEPROM(i, 24) = OInfo(i, 1).Min
            DFOUTEEPROM(i, 28) = OInfo(i, 1).Max
            DFOUTEEPROM(i, 20) = OInfo(i, 1).Ramp
            'copy dependency array
            temp = k
            Do
                DFOUTEEPROM(i, k) = OInfo(i, 1).Dep(k - temp)
                If DEParray(OInfo(i, 1).Dep(k - temp)) = False Then DEParray(OInfo(i, 1).Dep(k - temp)) = True
                k += 1S
            Loop While OInfo(i, 1).Dep(k - temp) <> 0
            'jump past/store end of array byte
            DFOUTEEPROM(i, k) = 0
            k += 1S
            'store equation address
            DFOUTEEPROM(i, 1) = k
            ' Port n's equation start goes in byte n and its dependency pointer in byte 4+n, so
            ' bytes 1-8 form the pointer table.
            For temp = 0 To OInfo(i, 1).EquLen - 1
                'the data can not be greater than 1024 bytes-- if the
                '255th is reached yet there's space in the chip, resize arrays
                If k >= EESize Then GoTo Problem
                DFOUTEEPROM(i, k) = OInfo(i, 1).Equation(temp)
                k += 1S
            Next temp
        End If

        'p2 of i, --needs to be port IDcode 211H
        If OInfo(i + 1S, 1).EquLen Then
            ' Ports 2-4 must carry IDCode &HD3 or the build stops at BadID; port 1 has no ID
            ' check. Because a passing code is non-zero, the next line always sets row i byte 14
            ' to &HE3.
            If OInfo(i + 1S, 1).IDCode <> &HD3S Then GoTo BadID
            'if ID code isn't the same write it
            If OInfo(i + 1S, 1).IDCode Then DFOUTEEPROM(i, 14) = &HE3S

            'store dependency Pointer and set up rest of values
            DFOUTEEPROM(i, 6) = k
            DFOUTEEPROM(i, 25) = OInfo(i + 1S, 1).Min
            DFOUTEEPROM(i, 29) = OInfo(i + 1S, 1).Max
            DFOUTEEPROM(i, 21) = OInfo(i + 1S, 1).Ramp
            'copy dependency array
            temp = k
            Do
                DFOUTEEPROM(i, k) = OInfo(i + 1S, 1).Dep(k - temp)
                If DEParray(OInfo(i + 1S, 1).Dep(k - temp)) = False Then DEParray(OInfo(i + 1S, 1).Dep(k - temp)) = True
                k += 1S
            Loop While OInfo(i + 1S, 1).Dep(k - temp) <> 0
            'jump past/store end of array byte
            DFOUTEEPROM(i, k) = 0
            k += 1S
            'copy the output structure to memory
            DFOUTEEPROM(i, 2) = k
            For temp = 0 To OInfo(i + 1S, 1).EquLen - 1
                'the data can not be greater than 1024 bytes-- if the
                '255th is reached yet there's 'space in the chip, resize  arrays
                If k >= EESize Then GoTo Problem
                DFOUTEEPROM(i, k) = OInfo(i + 1S, 1).Equation(temp)
                k += 1S
            Next temp
        End If
        'p3
        If OInfo(i + 2S, 1).EquLen Then
            If OInfo(i + 2S, 1).IDCode <> &HD3S Then GoTo BadID
            'if ID code isn't the same write it
            If OInfo(i + 2S, 1).IDCode Then DFOUTEEPROM(i, 14) = &HE3S

            'store dependency Pointer and set up rest of values
            DFOUTEEPROM(i, 7) = k
            DFOUTEEPROM(i, 26) = OInfo(i + 2S, 1).Min
            DFOUTEEPROM(i, 30) = OInfo(i + 2S, 1).Max
            DFOUTEEPROM(i, 22) = OInfo(i + 2S, 1).Ramp
            'copy dependency array
            temp = k
            Do
                DFOUTEEPROM(i, k) = OInfo(i + 2S, 1).Dep(k - temp)
                If DEParray(OInfo(i + 2S, 1).Dep(k - temp)) = False Then DEParray(OInfo(i + 2S, 1).Dep(k - temp)) = True
                k += 1S
            Loop While OInfo(i + 2S, 1).Dep(k - temp) <> 0
            'jump past/store end of array byte
            DFOUTEEPROM(i, k) = 0
            k += 1S
            'copy the output structure to memory
            DFOUTEEPROM(i, 3) = k
            For temp = 0 To OInfo(i + 2S, 1).EquLen - 1
                'the data can not be greater than 1024 bytes-- if the
                '255th is reached yet there's 'space in the chip, resize  arrays
                If k >= EESize Then GoTo Problem
                DFOUTEEPROM(i, k) = OInfo(i + 2S, 1).Equation(temp)
                k += 1S
            Next temp
        End If
        'p4
        If OInfo(i + 3S, 1).EquLen Then
            If OInfo(i + 3S, 1).IDCode <> &HD3S Then GoTo BadID
            'if ID code isn't the same write it
            If OInfo(i + 3S, 1).IDCode Then DFOUTEEPROM(i, 14) = &HE3S

            'store dependency Pointer and set up rest of values
            DFOUTEEPROM(i, 8) = k
            DFOUTEEPROM(i, 27) = OInfo(i + 3S, 1).Min
            DFOUTEEPROM(i, 31) = OInfo(i + 3S, 1).Max
            DFOUTEEPROM(i, 23) = OInfo(i + 3S, 1).Ramp
            'copy dependency array
            temp = k
            Do
                DFOUTEEPROM(i, k) = OInfo(i + 3S, 1).Dep(k - temp)
                If DEParray(OInfo(i + 3S, 1).Dep(k - temp)) = False Then DEParray(OInfo(i + 3S, 1).Dep(k - temp)) = True
                k += 1S
            Loop While OInfo(i + 3S, 1).Dep(k - temp) <> 0
            'jump past/store end of array byte
            DFOUTEEPROM(i, k) = 0
            k += 1S
            'copy the output structure to memory
            DFOUTEEPROM(i, 4) = k
            For temp = 0 To OInfo(i + 3S, 1).EquLen - 1
                'the data can not be greater than 1024 bytes-- if the
                '255th is reached yet there's 'space in the chip, resize  arrays
                If k >= EESize Then GoTo Problem
                DFOUTEEPROM(i, k) = OInfo(i + 3S, 1).Equation(temp)
                k += 1S
            Next temp
        End If

        'if EEPROM size hasn't been exceeded yet
        If k < EESize Then
            'track changes in the dependency array
            p = 0
            For temp = LBound(DEParray) To UBound(DEParray)
                If DEParray(temp) = True Then p += 1
            Next temp
            'none of the chips read-ahead regions can be greater than 32 bytes
            If p > &H20 Then GoTo ReadAheadTooBig
            'set ID codes
            DFOUTEEPROM(i + 0S, 14) = &HE3S
            ' ID codes are written only on the success path: &HE3 in the base row and &HD3 in the
            ' other three.
            DFOUTEEPROM(i + 1S, 14) = &HD3S
            DFOUTEEPROM(i + 2S, 14) = &HD3S
            DFOUTEEPROM(i + 3S, 14) = &HD3S
            FillEEPROM4DV = True
            Exit Function
        End If
' Reached by jumps from the equation copies and also by falling out of the If above when k reached
' EESize.
Problem:
        WriteError(Errors(27) & Format(i), True)
        Exit Function
ReadAheadTooBig:
        WriteError(Errors(87) & Format(i), True)
        Exit Function
BadID:
        WriteError(Errors(28) & Format(i), True)
        Exit Function
ProblemWithDecode:
        ' Reports temp, the output number found by the check near the top, not i.
        WriteError(Errors(1) & Format(temp), True)
    End Function
    ''' <summary>
    ''' The body is compiled only when Comp = 0; otherwise the function returns False without
    ''' touching the buffer.
    ''' </summary>
    Function FillEEPROMV(ByVal i As Integer) As Boolean
#If Comp = 0 Then
        Dim c, p As Integer
        Dim DEParray(255) As Boolean

        On Error Resume Next
        'the EEsize var now represents the last location, make size larger
        'to account for larger dependency arrays
        EESize = 255S

        'make 4 port address is 4 port boundary
        i = ((i - 1S) And 65532) + 1S

        ' i is already aligned to the first row of its group of four: ((7 - 1) And 65532) + 1 = 5,
        ' so an input of 7 works on rows 5-8.
        For p = LBound(DFOUTEEPROM, 2) To UBound(DFOUTEEPROM, 2)
            DFOUTEEPROM(i, p) = 0
        Next p

        For p = LBound(DEParray) To UBound(DEParray)
            DEParray(p) = False
        Next p

        'copy output defs for EN-V style to the buffer.
        'normally, on the EN-V's first octal address, p1-4 of o1
        'would start at 5, then p1-4 of o2 would start at 9...ect.
        'However, to preserve the start addreses of the 4
        'quad-decodes. the starting byte address for RIDs must be the same
        'as the boundaries of the quad decodes.
        'To do this, on the first address of the i to i+3 theRIDs
        'will start at 5, then the next at decode boundry+4, etc.
        DFOUTEEPROM(i, 0) = i

        'clock times for o1 to 4 ports 1,
        '##### | end dep |  end eq |  start |
        '0000    0000       0000   |   0000
        'therefore LSB of i+4 equals start of each port
        'MSB of i+4 equals end of dep and end eqn of each port
        For c = 0 To 3
            ' Byte 5+c packs the clock times of outputs 1-4 of row i+c. Bits 0-3 stay in the low
            ' nibble and bits 8-11 move down to the high nibble, so ClkTim &H0203 gives &H03 Or
            ' (&H0200 \ &H10) = &H23. The four outputs are ORed into the same byte.
            DFOUTEEPROM(i, (5 + c)) = CType((OInfo(i + c, 1).ClkTim And &HFS), Byte) Or CType((OInfo(i + c, 2).ClkTim And &HFS), Byte) Or CType((OInfo(i + c, 3).ClkTim And &HFS), Byte) Or CType((OInfo(i + c, 4).ClkTim And &HFS), Byte) Or CType((OInfo(i + c, 1).ClkTim And &HF00S) \ &H10S, Byte) Or CType((OInfo(i + c, 2).ClkTim And &HF00S) \ &H10S, Byte) Or CType((OInfo(i + c, 3).ClkTim And &HF00S) \ &H10S, Byte) Or CType((OInfo(i + c, 4).ClkTim And &HF00S) \ &H10S, Byte)
        Next c

        'temp1 will be the start of either the dependency array or equation
        'array depending on output defined, temp2 is a counter
        Dim temp1, temp2 As Integer
        'originally temp1 starts at 4 bytes for i+ each sub-decode.
        temp1 = &H30S
        ' temp2 serves both as the start of the dependency list being copied and as the equation
        ' index.
        temp2 = 0

        'for each possible output def
        'if not null
        For c = 1 To 3
            ' Outputs are copied only for rows i+1 to i+3; row i contributes its clock nibbles
            ' alone. For row c and output n, the dependency pointer sits at &H20 + 4c + n - 1 and
            ' the equation start at &H10 + 4c + n - 1. So c = 3, output 4 lands at &H2F, and data
            ' begins at &H30.
            If OInfo(i + c, 1).EquLen Then
                'if one of the outputs have extended notation for p1
                If ExtendedNotation(i + c, 1) Then
                    'Should not be set if this is to be only driven with an EN-V programmer
                    WriteWarning(Warnings(7) & Format(i) & " - Ver < 6.0", False)
                End If

                ' Byte 14 of row i keeps the last non-zero IDCode met, in row order then output
                ' order.
                If OInfo(i + c, 1).IDCode Then DFOUTEEPROM(i, 14) = OInfo(i + c, 1).IDCode
                'store time out value
                If c = 1 Then
                    ' Timeouts sit at 10-13, &H10-&H13 and &H20-&H23 for c = 1, 2, 3. The last two
                    ' ranges are the pointer slots a c = 0 row would use, which stay free because
                    ' c starts at 1.
                    DFOUTEEPROM(i, 10) = OInfo(i + c, 1).TOut
                ElseIf c = 2 Then
                    DFOUTEEPROM(i, 16) = OInfo(i + c, 1).TOut
                Else
                    DFOUTEEPROM(i, &H20) = OInfo(i + c, 1).TOut
                End If

                'store dependency Pointer
                DFOUTEEPROM(i, (&H20S + 4S * c)) = temp1
                'copy dependency array
                temp2 = temp1
                Do
                    DFOUTEEPROM(i, temp1) = OInfo(i + c, 1).Dep(temp1 - temp2)
                    If DEParray(OInfo(i + c, 1).Dep(temp1 - temp2)) = False Then DEParray(OInfo(i + c, 1).Dep(temp1 - temp2)) = True
                    'increment global dependency pointer
                    temp1 += 1S
                Loop While OInfo(i + c, 1).Dep(temp1 - temp2) <> 0
                'jump past/store end of array byte
                DFOUTEEPROM(i, temp1) = 0
                'set output structure start
                DFOUTEEPROM(i, (&H10S + 4S * c)) = temp1 + 1S
                temp1 += 1S

                'copy the output structure to memory
                For temp2 = 0 To OInfo(i + c, 1).EquLen - 1
                    'the data can not be greater than 1024 bytes-- if the
                    '255th is reached yet there's space in the chip,
                    'resize arrays
                    If temp1 >= EESize Then GoTo NoEESize
                    DFOUTEEPROM(i, temp1) = OInfo(i + c, 1).Equation(temp2)
                    temp1 = temp1 + 1S
                Next temp2
                'if dependency pointer copy is less than the 500th byte
                If temp1 >= EESize Then GoTo NoEESize
            End If
            If temp1 >= EESize Then GoTo NoEESize

            If OInfo(i + c, 2).EquLen Then
                'if one of the outputs have extended notation but p1
                If (Not ExtendedNotation(i + c, 1) And ExtendedNotation(i + c, 2)) Then
                    'Should not be set if this is to be only driven with an EN-V programmer
                    WriteWarning(Warnings(7) & Format(i) & " - Ver < 6.0", False)
                End If

                If OInfo(i + c, 2).IDCode Then DFOUTEEPROM(i, 14) = OInfo(i + c, 2).IDCode
                'store time out value
                If c = 1 Then
                    DFOUTEEPROM(i, 11) = OInfo(i + c, 2).TOut
                ElseIf c = 2 Then
                    DFOUTEEPROM(i, &H11) = OInfo(i + c, 2).TOut
                Else
                    DFOUTEEPROM(i, &H21) = OInfo(i + c, 2).TOut
                End If
                'store dependency Pointer
                DFOUTEEPROM(i, &H21S + 4S * c) = temp1
                'copy dependency array
                temp2 = temp1
                Do
                    DFOUTEEPROM(i, temp1) = OInfo(i + c, 2).Dep(temp1 - temp2)
                    If DEParray(OInfo(i + c, 2).Dep(temp1 - temp2)) = False Then DEParray(OInfo(i + c, 2).Dep(temp1 - temp2)) = True
                    'increment global dependency pointer
                    temp1 += 1S
                Loop While OInfo(i + c, 2).Dep(temp1 - temp2) <> 0
                'jump past/store end of array byte
                DFOUTEEPROM(i, temp1) = 0
                'set output structure start
                DFOUTEEPROM(i, &H11S + 4S * c) = temp1 + 1S
                temp1 += 1S

                'copy the output structure to memory
                For temp2 = 0 To OInfo(i + c, 2).EquLen - 1
                    'the data can not be greater than 1024 bytes-- if the
                    '255th is reached yet there's space in the chip,
                    'resize arrays
                    If temp1 >= EESize Then GoTo NoEESize
                    DFOUTEEPROM(i, temp1) = OInfo(i + c, 2).Equation(temp2)
                    temp1 = temp1 + 1S
                Next temp2
                'if dependency pointer copy is less than the 500th byte
                If temp1 >= EESize Then GoTo NoEESize
            End If

            If OInfo(i + c, 3).EquLen Then
                'if one of the outputs have extended notation but p1 or p2
                If (Not ExtendedNotation(i + c, 1) And Not ExtendedNotation(i + c, 2) And ExtendedNotation(i + c, 3)) Then
                    'Should not be set if this is to be only driven with an EN-V programmer
                    WriteWarning(Warnings(7) & Format(i) & " - Ver < 6.0", False)
                End If
                If OInfo(i + c, 3).IDCode Then DFOUTEEPROM(i, 14) = OInfo(i + c, 3).IDCode
                'store time out value
                If c = 1 Then
                    DFOUTEEPROM(i, 12) = OInfo(i + c, 3).TOut
                ElseIf c = 2 Then
                    DFOUTEEPROM(i, &H12) = OInfo(i + c, 3).TOut
                Else
                    DFOUTEEPROM(i, &H22) = OInfo(i + c, 3).TOut
                End If
                'store dependency Pointer
                DFOUTEEPROM(i, &H22S + 4S * c) = temp1
                'copy dependency array
                temp2 = temp1
                Do
                    DFOUTEEPROM(i, temp1) = OInfo(i + c, 3).Dep(temp1 - temp2)
                    If DEParray(OInfo(i + c, 3).Dep(temp1 - temp2)) = False Then DEParray(OInfo(i + c, 3).Dep(temp1 - temp2)) = True
                    'increment global dependency pointer
                    temp1 += 1S
                Loop While OInfo(i + c, 3).Dep(temp1 - temp2) <> 0
                'jump past/store end of array byte
                DFOUTEEPROM(i, temp1) = 0
                'set output structure start
                DFOUTEEPROM(i, &H12S + 4S * c) = temp1 + 1S
                temp1 += 1S

                'copy the output structure to memory
                For temp2 = 0 To OInfo(i + c, 3).EquLen - 1
                    'the data can not be greater than 1024 bytes-- if the
                    '255th is reached yet there's space in the chip,
                    'resize arrays
                    If temp1 >= EESize Then GoTo NoEESize
                    DFOUTEEPROM(i, temp1) = OInfo(i + c, 3).Equation(temp2)
                    temp1 = temp1 + 1S
                Next temp2
                'if dependency pointer copy is less than the 500th byte
                If temp1 >= EESize Then GoTo NoEESize
            End If

            If OInfo(i + c, 4).EquLen Then
                'if one of the outputs have extended notation
                If (Not ExtendedNotation(i + c, 1) And Not ExtendedNotation(i + c, 2) And Not ExtendedNotation(i + c, 3) And ExtendedNotation(i + c, 4)) Then
                    'Should not be set if this is to be only driven with an EN-V programmer
                    WriteWarning(Warnings(7) & Format(i) & " - Ver < 6.0", False)
                End If
                If OInfo(i + c, 4).IDCode Then DFOUTEEPROM(i, 14) = OInfo(i + c, 4).IDCode
                'store time out value
                If c = 1 Then
                    DFOUTEEPROM(i, 13) = OInfo(i + c, 4).TOut
                ElseIf c = 2 Then
                    DFOUTEEPROM(i, &H13) = OInfo(i + c, 4).TOut
                Else
                    DFOUTEEPROM(i, &H23) = OInfo(i + c, 4).TOut
                End If
                'store dependency Pointer
                DFOUTEEPROM(i, &H23S + 4S * c) = temp1
                'copy dependency array
                temp2 = temp1
                Do
                    DFOUTEEPROM(i, temp1) = OInfo(i + c, 4).Dep(temp1 - temp2)
                    If DEParray(OInfo(i + c, 4).Dep(temp1 - temp2)) = False Then DEParray(OInfo(i + c, 4).Dep(temp1 - temp2)) = True
                    'increment global dependency pointer
                    temp1 += 1S
                Loop While OInfo(i + c, 4).Dep(temp1 - temp2) <> 0
                'jump past/store end of array byte
                DFOUTEEPROM(i, temp1) = 0
                'set output structure start
                DFOUTEEPROM(i, &H13S + 4S * c) = temp1 + 1S
                temp1 += 1S

                'copy the output structure to memory
                For temp2 = 0 To OInfo(i + c, 4).EquLen - 1
                    'the data can not be greater than 1024 bytes-- if the
                    '255th is reached yet there's space in the chip,
                    'resize arrays
                    If temp1 >= EESize Then GoTo NoEESize
                    DFOUTEEPROM(i, temp1) = OInfo(i + c, 4).Equation(temp2)
                    temp1 = temp1 + 1S
                Next temp2
                'if dependency pointer copy is less than the 500th byte
                If temp1 >= EESize Then GoTo NoEESize
            End If
        Next c

        If temp1 < EESize Then
            'track changes in the dependency array
            p = 0
            For temp2 = LBound(DEParray) To UBound(DEParray)
                If DEParray(temp2) = True Then p += 1
            Next temp2
            'none of the chips read-ahead regions can be greater than 32 bytes
            If p > &H20S Then GoTo ReadAheadTooBig
            ' More than 32 distinct dependency values is an error; 17 to 32 still builds but
            ' warns.
            If p > &H10S Then WriteWarning(Warnings(5) & Format(i) & " - Ver < 4.0", True)
            FillEEPROMV = True
            Exit Function
        Else
            GoTo NoEESize
        End If

NoEESize:
        ' The message names the whole group, e.g. "5-8".
        WriteError(Errors(27) & Format(i) & "-" & Format(i + 3), True)
        Exit Function

ReadAheadTooBig:
        WriteError(Errors(87) & Format(i) & "-" & Format(i + 3), True)
        Exit Function
#End If
    End Function
End Module
