Partial Module modBuild
    Private Ptr As Integer
    Private Index As Integer
    Private OAdd As Integer
    Private OPun As Integer
    Private IAdd As Integer
    Private IPun As Integer

    ''' <summary>
    ''' Picks exactly one builder by testing the string in a fixed order. InStr returns 0 when the
    ''' text is absent, so the first test that finds its text wins. Order matters because the later
    ''' tests look for single letters: "TIMER" also contains T and M, and "DALI" contains D, so
    ''' those keyword tests must stay ahead of the dimmer and toggle tests. Strings matching nothing
    ''' fall back to BuildToggleLogic, and the result is whatever the chosen builder returns.
    ''' </summary>
    Public Function BuildBIN(ByVal Equation As String) As Boolean
        ' A string containing DFCK3=, or DFCC together with DFCC=, DFCC2= or DFCC2+, skips those
        ' clock branches. If LeftStr gives DF or AR, it goes to BuildDFXX instead.
        If InStr(Equation, "TIMER") <> 0 Then
            'timer
            BuildBIN = BuildTimer(Equation)
        ElseIf InStr(Equation, "OSC") <> 0 Then
            'oscillator
            BuildBIN = BuildOsc(Equation)
        ElseIf InStr(Equation, "CLOCK") <> 0 Then
            'clocks
            BuildBIN = BuildClock(Equation)
        ElseIf InStr(Equation, "DFCK") <> 0 And InStr(Equation, "DFCK3=") = 0 Then
            'clock equation
            BuildBIN = BuildDFCK(Equation)
        ElseIf InStr(Equation, "DFTS") <> 0 Then
            'dual clock equation
            BuildBIN = BuildDFTS(Equation)
        ElseIf InStr(Equation, "DFSC") <> 0 Then
            'char clock equation
            BuildBIN = BuildDFSC(Equation)
        ElseIf InStr(Equation, "DFCC") <> 0 And InStr(Equation, "DFCC2=") = 0 And InStr(Equation, "DFCC2+") = 0 And InStr(Equation, "DFCC=") = 0 Then
            'char clock messages
            BuildBIN = BuildDFCC(Equation)
        ElseIf LeftStr(Equation, 2) = "DF" Or LeftStr(Equation, 2) = "AR" Then
            'private message
            BuildBIN = BuildDFXX(Equation)
        ElseIf InStr(Equation, "DALI") <> 0 Then
            'dali message
            BuildBIN = BuildDALI64(Equation)
        ElseIf InStr(Equation, "U") <> 0 Or InStr(Equation, "D") <> 0 Or InStr(Equation, "M") <> 0 Or InStr(Equation, "A(") <> 0 Or InStr(Equation, "|P") <> 0 Or InStr(Equation, "&P") <> 0 Or InStr(Equation, "=P") <> 0 Then
            'dimmer
            BuildBIN = BuildDimmer(Equation)
        ElseIf InStr(Equation, "T") <> 0 Then
            'toggle logic
            BuildBIN = BuildToggleLogic(Equation)
        ElseIf InStr(Equation, "C") <> 0 Or InStr(Equation, "O(") <> 0 Or InStr(Equation, "OI") <> 0 Or InStr(Equation, "O!") <> 0 Or InStr(Equation, "|G") <> 0 Or InStr(Equation, "&G") <> 0 Or InStr(Equation, "=G") <> 0 Then
            'Window
            BuildBIN = BuildWindow(Equation)
        ElseIf InStr(Equation, ">") <> 0 Or InStr(Equation, "<") <> 0 Or InStr(Equation, "!=") <> 0 Or InStr(Equation, "==") <> 0 Then
            'Threshold
            BuildBIN = BuildThreshold(Equation)
        Else
            'Default
            BuildBIN = BuildToggleLogic(Equation)
        End If
    End Function

    ''' <summary>
    ''' Narrower dispatch that only separates private prefixes (DF, AR) from the public prefix PU.
    ''' </summary>
    Public Function BuildBINDFCP(ByVal Equation As String) As Boolean
        If LeftStr(Equation, 2) = "DF" Or LeftStr(Equation, 2) = "AR" Then
            'private message
            BuildBINDFCP = BuildDFXX(Equation)
        ElseIf LeftStr(Equation, 2) = "PU" Then
            'public message
            BuildBINDFCP = BuildPublicV(Equation)
        Else
            ' Any other prefix builds nothing and still reports success, so the caller sees the
            ' same result as a built message.
            BuildBINDFCP = True
        End If
    End Function

    ''' <summary>
    ''' The first pass fills one image per output row, and the second pass only validates. The
    ''' function returns False at the first problem. When a fill routine fails, it returns False,
    ''' the default, without writing an error of its own.
    ''' </summary>
    Public Function BuildEEPROM() As Boolean
        Dim J As Integer, I As Integer, BT As Integer

        ' Only the first column J with a nonzero EquLen decides the row's type, because of the
        ' Exit For below.
        For I = LBound(OInfo, 1) To UBound(OInfo, 1)
            ' BT is the first row of the group of four holding I, counting from 1. For I = 7, (6
            ' And &HFFFC) = 4, so BT = 5 and the group is rows 5 to 8.
            BT = ((I - 1) And &HFFFC) + 1
            For J = LBound(OInfo, 2) To UBound(OInfo, 2)
                If OInfo(I, J).EquLen Then
                    If VType(OInfo(I, J).IDCode, 0) Then
                        'analog output
                        If OInfo(BT, J).IDCode Then
                            ' An analog output requires the group's first row to have no ID code
                            ' in the same column; the error names that first row.
                            WriteError(Errors(16) & ": O" & Format(BT), True)
                            BuildEEPROM = False
                            Exit Function
                        End If
                        If Not FillEEPROMV(I) Then
                            Exit Function
                        End If
                        I = ((I - 1) And &HFFFC) + 4
                    ElseIf OInfo(I, J).IDCode = &HB3 Then
                        If Not FillEEPROMDALI64(I) Then
                            Exit Function
                        End If
                    ElseIf OInfo(I, J).IDCode = &HD9 Or OInfo(I, J).IDCode = &H39 Then
                        If Not FillEEPROM6(I) Then
                            Exit Function
                        End If
                    ElseIf OInfo(I, J).IDCode = &HA Or OInfo(I, J).IDCode = &H4A Then
                        If Not FillEEPROMRIT(I) Then
                            Exit Function
                        End If
                    ElseIf OInfo(I, J).IDCode = &HE3 Then
                        'Buffered 4byte
                        If Not FillEEPROM4DV(I) Then
                            Exit Function
                        End If
                        I = I + 3
                    ElseIf OInfo(I, J).IDCode = &HD3 Then
                        'dali message copy
                        If DFOUTType(I - 1) = &HE3 Then
                            If Not FillEEPROM4DV(I - 1) Then Exit Function
                            I = I + 3
                        ElseIf DFOUTType(I - 2) = &HE3 Then
                            If Not FillEEPROM4DV(I - 2) Then Exit Function
                            I = I + 2
                        ElseIf DFOUTType(I - 3) = &HE3 Then
                            If Not FillEEPROM4DV(I - 3) Then Exit Function
                            I = I + 1
                        End If
                    Else
                        ' All remaining ID codes use the general four-column layout.
                        If Not FillEEPROM(I) Then
                            Exit Function
                        End If
                    End If
                    ' Leaving the column loop ensures each row is filled at most once.
                    Exit For
                End If
            Next
        Next
        ' Clock and char clock data are filled only after every output row has its image.
        Call FillDFCK()
        Call FillDFCC()
        ' The second pass checks every column that has an equation, not just the first, and writes
        ' no image bytes.
        For I = LBound(OInfo, 1) To UBound(OInfo, 1)
            BT = ((I - 1) And &HFFFC) + 1
            For J = LBound(OInfo, 2) To UBound(OInfo, 2)
                If OInfo(I, J).EquLen Then
                    If VType(OInfo(I, J).IDCode, 0) Then
                        ' An analog equation requires VInfo to be set for its own row and column.
                        If Not VInfo(I, J) Then
                            WriteError(Errors(22), True)
                            BuildEEPROM = False
                            Exit Function
                        End If
                    Else
                        ' For a non-analog equation, rows BT+1 to BT+3 are checked, and the < 256
                        ' guard keeps those indexes below 256. A row whose DFINType is &H7F or
                        ' &H4A is exempt. Any other row with VInfo set in the same column is a
                        ' conflict; the error names the output and that row.
                        If BT + 1 < 256 Then
                            If Not (DFINType(BT + 1) = &H7F Or DFINType(BT + 1) = &H4A) And VInfo(BT + 1, J) Then
                                WriteError(Errors(65) & "O" & Format(I) & " - V" & Format(BT + 1), True)
                                BuildEEPROM = False
                                Exit Function
                            End If
                        End If
                        If BT + 2 < 256 Then
                            If Not (DFINType(BT + 2) = &H7F Or DFINType(BT + 2) = &H4A) And VInfo(BT + 2, J) Then
                                WriteError(Errors(65) & "O" & Format(I) & " - V" & Format(BT + 2), True)
                                BuildEEPROM = False
                                Exit Function
                            End If
                        End If
                        If BT + 3 < 256 Then
                            If Not (DFINType(BT + 3) = &H7F Or DFINType(BT + 3) = &H4A) And VInfo(BT + 3, J) Then
                                WriteError(Errors(65) & "O" & Format(I) & " - V" & Format(BT + 3), True)
                                BuildEEPROM = False
                                Exit Function
                            End If
                        End If
                    End If
                End If
            Next
        Next
        BuildEEPROM = True
    End Function

    ''' <summary>
    ''' Builds the general image for output I. Header bytes are: 0 holds I; 1 to 4 hold where each
    ''' column's equation bytes start; 5 to 8 hold where its dependency list starts; 10 holds clock
    ''' timing; 11 to 13 hold the timeouts of columns 1 to 3; 14 holds the ID code. Data starts at
    ''' &amp;H10.
    ''' </summary>
    Public Function FillEEPROM(ByVal I As Integer) As Boolean
        Dim J As Integer, EEPROMPtr As Integer, DepCount As Integer
        Dim EPFull As Boolean
        Dim EPtr(255) As Boolean

        ' With Resume Next, any runtime error, such as an out-of-range index or a failed CByte,
        ' skips that statement and execution continues. Only the conditions tested below lead to a
        ' False result.
        On Error Resume Next
        ' EESize is shared state; reaching offset 255 counts as full.
        EESize = 255

        For EEPROMPtr = LBound(DFOUTEEPROM, 2) To UBound(DFOUTEEPROM, 2)  'Clear out current output
            DFOUTEEPROM(I, EEPROMPtr) = 0
        Next EEPROMPtr

        For EEPROMPtr = LBound(EPtr) To UBound(EPtr)
            EPtr(EEPROMPtr) = False
        Next EEPROMPtr

        ' Only columns 1 to 4 have header slots, so an equation in column 5 or above fails.
        ' EEPROMPtr then holds that column number, which the error reports.
        For EEPROMPtr = 5 To UBound(OInfo, 2)
            If OInfo(I, EEPROMPtr).EquLen Then GoTo BadClockIDCode
        Next EEPROMPtr
        DFOUTEEPROM(I, 0) = CByte(I)
        ' Byte 10 merges all four columns: bits 0 to 3 of each ClkTim, plus bits 8 to 11 shifted
        ' down to bits 4 to 7, all ORed together. ClkTim = &H0203 alone gives &H03 Or &H20 = &H23.
        DFOUTEEPROM(I, 10) = CByte(OInfo(I, 1).ClkTim And &HF) Or CByte(OInfo(I, 2).ClkTim And &HF) Or CByte(OInfo(I, 3).ClkTim And &HF) Or CByte(OInfo(I, 4).ClkTim And &HF) Or CByte((OInfo(I, 1).ClkTim And &HF00) \ 16) Or CByte((OInfo(I, 2).ClkTim And &HF00) \ 16) Or CByte((OInfo(I, 3).ClkTim And &HF00) \ 16) Or CByte((OInfo(I, 4).ClkTim And &HF00) \ 16)
        EEPROMPtr = &H10
        EPFull = False

        If OInfo(I, 1).EquLen Then
            ' The extended-notation warning is given once, for the lowest flagged column. Later
            ' columns repeat the test only when every earlier column was false.
            If ExtendedNotation(I, 1) Then WriteWarning(Warnings(7) & Format(I) & " - Ver < 6.0", False)
            If OInfo(I, 1).IDCode Then DFOUTEEPROM(I, &HE) = OInfo(I, 1).IDCode
            DFOUTEEPROM(I, 5) = CByte(EEPROMPtr)
            DFOUTEEPROM(I, &HB) = OInfo(I, 1).TOut
            ' For this set of ID codes, column 1 stores Min in byte 7, Max in byte 13, and Ramp in
            ' byte 11 in place of its timeout. If column 3 has an equation, its offset and timeout
            ' later overwrite bytes 7 and 13.
            If OInfo(I, 1).IDCode = 19 Or OInfo(I, 1).IDCode = 35 Or OInfo(I, 1).IDCode = 51 Or OInfo(I, 1).IDCode = 99 Or OInfo(I, 1).IDCode = 67 Or OInfo(I, 1).IDCode = &H53 Or OInfo(I, 1).IDCode = &HF3 Then
                DFOUTEEPROM(I, 7) = OInfo(I, 1).Min
                DFOUTEEPROM(I, &HD) = OInfo(I, 1).Max
                DFOUTEEPROM(I, &HB) = OInfo(I, 1).Ramp
            End If
            J = EEPROMPtr
            ' Copies Dep until the next entry is zero, so Dep(0) is always copied, and then writes
            ' a 0 terminator. With Dep = {3, 7, 0} at offset 16, bytes 16 to 18 become 3, 7, 0,
            ' and the equation starts at 19, which is stored in byte 1.
            Do
                ' The warning for images reaching &H40 fires at most once per call, because EPFull
                ' guards it.
                If EEPROMPtr >= &H40 And EPFull = False Then WriteWarning(Warnings(4) & Format(I) & " - Ver < 4.0", False) : EPFull = True
                DFOUTEEPROM(I, EEPROMPtr) = OInfo(I, 1).Dep(EEPROMPtr - J)
                ' EPtr marks each distinct dependency value across all columns; the marks are
                ' counted into DepCount at the end.
                If Not EPtr(OInfo(I, 1).Dep(EEPROMPtr - J)) Then EPtr(OInfo(I, 1).Dep(EEPROMPtr - J)) = True
                EEPROMPtr = EEPROMPtr + 1
            Loop While OInfo(I, 1).Dep(EEPROMPtr - J) <> 0
            DFOUTEEPROM(I, EEPROMPtr) = 0
            EEPROMPtr = EEPROMPtr + 1
            DFOUTEEPROM(I, 1) = CByte(EEPROMPtr)
            For J = 0 To OInfo(I, 1).EquLen - 1
                If EEPROMPtr >= &H40 And EPFull = False Then WriteWarning(Warnings(4) & Format(I) & " - Ver < 4.0", False) : EPFull = True
                ' Equation bytes must stay below EESize; the first byte that would not fit ends
                ' the call as full.
                If EEPROMPtr < EESize Then
                    DFOUTEEPROM(I, EEPROMPtr) = OInfo(I, 1).Equation(J)
                    EEPROMPtr = EEPROMPtr + 1
                Else
                    GoTo FullEEPROM
                End If
            Next J
        End If

        If OInfo(I, 2).EquLen Then
            If ExtendedNotation(I, 1) = False And ExtendedNotation(I, 2) Then WriteWarning(Warnings(7) & Format(I) & " - Ver < 6.0", False)
            ' Column 2 must share the low four bits of column 1's ID code unless one of two pairs
            ' applies. &H24 with &H22 becomes &H34 in both columns. A listed column 1 code with
            ' &H22 becomes &HF3; for example, 19 (&H13) and &H22 differ in their low bits, 3
            ' versus 2, so both turn into &HF3. These rewrites change the shared OInfo entries as
            ' well as byte 14.
            If OInfo(I, 1).IDCode <> 0 And OInfo(I, 2).IDCode <> 0 Then
                If OInfo(I, 1).IDCode <> OInfo(I, 2).IDCode Then
                    If (OInfo(I, 1).IDCode And &HF) <> (OInfo(I, 2).IDCode And &HF) Then
                        If OInfo(I, 1).IDCode = &H24 And OInfo(I, 2).IDCode = &H22 Then
                            OInfo(I, 1).IDCode = &H34
                            OInfo(I, 2).IDCode = &H34
                            DFOUTEEPROM(I, &HE) = &H34
                        ElseIf (OInfo(I, 1).IDCode = 19 Or OInfo(I, 1).IDCode = 35 Or OInfo(I, 1).IDCode = 51 Or OInfo(I, 1).IDCode = 99 Or OInfo(I, 1).IDCode = 67 Or OInfo(I, 1).IDCode = &H53) And OInfo(I, 2).IDCode = &H22 Then
                            OInfo(I, 1).IDCode = &HF3
                            OInfo(I, 2).IDCode = &HF3
                            DFOUTEEPROM(I, &HE) = &HF3
                        Else
                            GoTo WrongDFCK
                        End If
                    End If
                End If
            End If
            ' Byte 14 takes the ID of the last nonzero column, so later columns override earlier
            ' ones.
            If OInfo(I, 2).IDCode Then DFOUTEEPROM(I, &HE) = OInfo(I, 2).IDCode
            DFOUTEEPROM(I, 6) = CByte(EEPROMPtr)
            DFOUTEEPROM(I, &HC) = OInfo(I, 2).TOut
            J = EEPROMPtr
            Do
                If EEPROMPtr >= &H40 And EPFull = False Then WriteWarning(Warnings(4) & Format(I) & " - Ver < 4.0", False) : EPFull = True
                DFOUTEEPROM(I, EEPROMPtr) = OInfo(I, 2).Dep(EEPROMPtr - J)
                If Not EPtr(OInfo(I, 2).Dep(EEPROMPtr - J)) Then EPtr(OInfo(I, 2).Dep(EEPROMPtr - J)) = True
                EEPROMPtr = EEPROMPtr + 1
            Loop While OInfo(I, 2).Dep(EEPROMPtr - J) <> 0
            DFOUTEEPROM(I, EEPROMPtr) = 0
            EEPROMPtr = EEPROMPtr + 1
            DFOUTEEPROM(I, 2) = CByte(EEPROMPtr)
            For J = 0 To OInfo(I, 2).EquLen - 1
                If EEPROMPtr >= &H40 And EPFull = False Then WriteWarning(Warnings(4) & Format(I) & " - Ver < 4.0", False) : EPFull = True
                If EEPROMPtr < EESize Then
                    DFOUTEEPROM(I, EEPROMPtr) = OInfo(I, 2).Equation(J)
                    EEPROMPtr = EEPROMPtr + 1
                Else
                    GoTo FullEEPROM
                End If
            Next J
        End If

        If OInfo(I, 3).EquLen Then
            If ExtendedNotation(I, 1) = False And ExtendedNotation(I, 2) = False And ExtendedNotation(I, 3) Then WriteWarning(Warnings(7) & Format(I) & " - Ver < 6.0", False)
            ' Columns 3 and 4 get no merging: any nonzero earlier ID whose low four bits differ is
            ' an error.
            If OInfo(I, 1).IDCode <> 0 And OInfo(I, 3).IDCode <> 0 Then
                If (OInfo(I, 1).IDCode And &HF) <> (OInfo(I, 3).IDCode And &HF) Then GoTo WrongDFCK
            End If
            If OInfo(I, 2).IDCode <> 0 And OInfo(I, 3).IDCode <> 0 Then
                If (OInfo(I, 2).IDCode And &HF) <> (OInfo(I, 3).IDCode And &HF) Then GoTo WrongDFCK
            End If
            If OInfo(I, 3).IDCode Then DFOUTEEPROM(I, &HE) = OInfo(I, 3).IDCode
            DFOUTEEPROM(I, 7) = CByte(EEPROMPtr)
            DFOUTEEPROM(I, &HD) = OInfo(I, 3).TOut
            J = EEPROMPtr
            Do
                If EEPROMPtr >= &H40 And EPFull = False Then WriteWarning(Warnings(4) & Format(I) & " - Ver < 4.0", False) : EPFull = True
                DFOUTEEPROM(I, EEPROMPtr) = OInfo(I, 3).Dep(EEPROMPtr - J)
                If Not EPtr(OInfo(I, 3).Dep(EEPROMPtr - J)) Then EPtr(OInfo(I, 3).Dep(EEPROMPtr - J)) = True
                EEPROMPtr = EEPROMPtr + 1
            Loop While OInfo(I, 3).Dep(EEPROMPtr - J) <> 0
            DFOUTEEPROM(I, EEPROMPtr) = 0
            EEPROMPtr = EEPROMPtr + 1
            DFOUTEEPROM(I, 3) = CByte(EEPROMPtr)
            For J = 0 To OInfo(I, 3).EquLen - 1
                If EEPROMPtr >= &H40 And EPFull = False Then WriteWarning(Warnings(4) & Format(I) & " - Ver < 4.0", False) : EPFull = True
                If EEPROMPtr < EESize Then
                    DFOUTEEPROM(I, EEPROMPtr) = OInfo(I, 3).Equation(J)
                    EEPROMPtr = EEPROMPtr + 1
                Else
                    GoTo FullEEPROM
                End If
            Next J
        End If

        If OInfo(I, 4).EquLen Then
            If ExtendedNotation(I, 1) = False And ExtendedNotation(I, 2) = False And ExtendedNotation(I, 3) = False And ExtendedNotation(I, 4) Then WriteWarning(Warnings(7) & Format(I) & " - Ver < 6.0", False)
            If OInfo(I, 1).IDCode <> 0 And OInfo(I, 4).IDCode <> 0 Then
                If (OInfo(I, 1).IDCode And &HF) <> (OInfo(I, 4).IDCode And &HF) Then GoTo WrongDFCK
            End If
            If OInfo(I, 2).IDCode <> 0 And OInfo(I, 4).IDCode <> 0 Then
                If (OInfo(I, 2).IDCode And &HF) <> (OInfo(I, 4).IDCode And &HF) Then GoTo WrongDFCK
            End If
            If OInfo(I, 3).IDCode <> 0 And OInfo(I, 4).IDCode <> 0 Then
                If (OInfo(I, 3).IDCode And &HF) <> (OInfo(I, 4).IDCode And &HF) Then GoTo WrongDFCK
            End If
            If OInfo(I, 4).IDCode Then DFOUTEEPROM(I, &HE) = OInfo(I, 4).IDCode
            ' Column 4 gets an offset in byte 8 but no timeout byte.
            DFOUTEEPROM(I, 8) = CByte(EEPROMPtr)
            J = EEPROMPtr
            Do
                DFOUTEEPROM(I, EEPROMPtr) = OInfo(I, 4).Dep(EEPROMPtr - J)
                If EEPROMPtr >= &H40 And EPFull = False Then WriteWarning(Warnings(4) & Format(I) & " - Ver < 4.0", False) : EPFull = True
                If Not EPtr(OInfo(I, 4).Dep(EEPROMPtr - J)) Then EPtr(OInfo(I, 4).Dep(EEPROMPtr - J)) = True
                EEPROMPtr = EEPROMPtr + 1
            Loop While OInfo(I, 4).Dep(EEPROMPtr - J) <> 0
            DFOUTEEPROM(I, EEPROMPtr) = 0
            EEPROMPtr = EEPROMPtr + 1
            DFOUTEEPROM(I, 4) = CByte(EEPROMPtr)
            For J = 0 To OInfo(I, 4).EquLen - 1
                If EEPROMPtr >= &H40 And EPFull = False Then WriteWarning(Warnings(4) & Format(I) & " - Ver < 4.0", False) : EPFull = True
                If EEPROMPtr < EESize Then
                    DFOUTEEPROM(I, EEPROMPtr) = OInfo(I, 4).Equation(J)
                    EEPROMPtr = EEPROMPtr + 1
                Else
                    GoTo FullEEPROM
                End If
            Next J
        End If
        ' The equation copy can end exactly at EESize, and that still counts as full here.
        If EEPROMPtr >= EESize Then GoTo FullEEPROM
        DepCount = 0
        For EEPROMPtr = LBound(EPtr) To UBound(EPtr)
            If EPtr(EEPROMPtr) Then DepCount = DepCount + 1
        Next EEPROMPtr
        ' For these ID codes byte 9 is set to &HE4. For &HF3, byte 8 is set to &HE4 instead,
        ' overwriting column 4's dependency offset.
        If DFOUTEEPROM(I, 14) = 19 Or DFOUTEEPROM(I, 14) = 35 Or DFOUTEEPROM(I, 14) = 51 Or DFOUTEEPROM(I, 14) = 99 Or DFOUTEEPROM(I, 14) = &H53 Then
            DFOUTEEPROM(I, 9) = &HE4
        ElseIf DFOUTEEPROM(I, 14) = &HF3 Then
            DFOUTEEPROM(I, 8) = &HE4
        End If
        ' Up to 16 distinct dependency values pass silently, and 17 to 32 pass with a version
        ' warning. More than 32 fail, with the same error in both remaining branches.
        If DepCount <= &H10 * 2 Then
            If DepCount > &H10 Then WriteWarning(Warnings(5) & Format(I) & " - Ver < 4.0", True)
            FillEEPROM = True
        ElseIf DepCount <= &H10 * 3 Then
            WriteError(Errors(87) & Format(I), True)
            FillEEPROM = False
            Exit Function
        Else
            WriteError(Errors(87) & Format(I), True)
            FillEEPROM = False
            Exit Function
        End If
        Exit Function

' Each exit label writes one error naming the output, or the column for a bad clock column, and
' returns False.
FullEEPROM:
        WriteError(Errors(27) & Format(I), True)
        FillEEPROM = False
        Exit Function

WrongDFCK:
        WriteError(Errors(28) & Format(I), True)
        FillEEPROM = False
        Exit Function

BadClockIDCode:
        WriteError(Errors(1) & Format(EEPROMPtr), True)
        FillEEPROM = False
        Exit Function
    End Function

End Module
