' Checks one equipment declaration string against a list of known equipment names and records
' which input and output addresses it occupies. BuildDFXX first maps the name found in the string
' to a numeric type code, plus up to three secondary codes. It then reads the parenthesised
' parameter list, counts its I, O and V entries, and claims slots in the shared DFINType and
' DFOUTType tables. A slot already holding a different code raises an already-used error, so
' declarations processed earlier constrain later ones. Failures are reported through WriteError
' with a message from Errors and a False result.
Partial Module modBuild

    ''' <summary>
    ''' Returns True for a recognised declaration whose addresses and parameter counts fit its type,
    ''' and False when the name is unknown or any check fails. Every False path except the unknown
    ''' name also writes an error message.
    ''' </summary>
    Public Function BuildDFXX(ByVal Equ As String) As Boolean
        '     Exit The routine in Case of a Build error
        On Error GoTo BuildError

        ' nbI is the main type code written into the tables for the block's base slot and, for
        ' simple types, for every slot it claims.
        Dim nbI As Byte
        Dim I As Integer
        Dim J As Integer
        ' K is a character position in Equ, reused by the counting loops and by the list walks.
        Dim K As Integer
        ' n, IO and nV count the letters I, O and V after the opening parenthesis, and each Case
        ' compares them with the counts its type requires.
        Dim n As Integer ' Number of valid I params
        Dim IO As Integer ' Number of valid O params
        Dim nV As Integer ' Number of valid V params

        ' nb1, nb2 and nb3 stay 0 unless the matched name sets them; multi-word types store them
        ' in the secondary slots after the base.
        Dim nb1 As Byte
        Dim nb2 As Byte
        Dim nb3 As Byte

        ' Defines the sizes And ranges

        If InStr(Equ, "DFDIN16") <> 0 Then
            nbI = 16
        ElseIf InStr(Equ, "DFAIN16") <> 0 Then
            nbI = 48
        ElseIf InStr(Equ, "DFDOUT16") <> 0 Then
            nbI = 32
        ElseIf InStr(Equ, "DFAOUT16") <> 0 Then
            nbI = 64
        ElseIf InStr(Equ, "DF4I/V") <> 0 Then
            nbI = 69
        ElseIf InStr(Equ, "DF4IV") <> 0 Then
            nbI = 69
        ElseIf InStr(Equ, "DF4IL") <> 0 Then
            nbI = 117
        ElseIf InStr(Equ, "DF4I") <> 0 Then
            nbI = 65
        ElseIf InStr(Equ, "DF16I") <> 0 Then
            nbI = 97
        ElseIf InStr(Equ, "ARCS-D") <> 0 Then
            nbI = 129 '%10000001
        ElseIf InStr(Equ, "DFIR") <> 0 Then
            nbI = 21
        ElseIf InStr(Equ, "DFWRX") <> 0 Then
            nbI = 161
        ElseIf InStr(Equ, "DF8IT") <> 0 Then
            ' DF8IT sets three codes: nbI for the base slot and nb1, nb2 for the slots after it,
            ' which Case 181 uses below.
            nbI = 181
            nb1 = 197
            nb2 = 213
        ElseIf InStr(Equ, "DF8IL") <> 0 Then
            nbI = 133
        ElseIf InStr(Equ, "DF8I") <> 0 Then
            nbI = 145
        ElseIf InStr(Equ, "DFBR88") <> 0 Then
            nbI = 149
        ElseIf InStr(Equ, "DFTA") <> 0 Then
            nbI = 24
        ElseIf InStr(Equ, "DFIGLASS/T") <> 0 Then
            nbI = 56
        ElseIf InStr(Equ, "DFTE") <> 0 Then
            nbI = 40
        ElseIf InStr(Equ, "DFAI") <> 0 Then
            nbI = 136
        ElseIf InStr(Equ, "DFAM2") <> 0 Then
            nbI = 152
        ElseIf InStr(Equ, "DFLUX") <> 0 Then
            nbI = 248
        ElseIf InStr(Equ, "DFSUN") <> 0 Then
            nbI = 248
        ElseIf InStr(Equ, "DF2R") <> 0 Then
            nbI = 34
        ElseIf InStr(Equ, "DF4RPR/I") <> 0 Then
            nbI = 130
        ElseIf InStr(Equ, "DF4RP/I") <> 0 Then
            nbI = 130
        ElseIf InStr(Equ, "DF4RP") <> 0 Then
            nbI = 82
        ElseIf InStr(Equ, "DF4RI") <> 0 Then
            nbI = 74
            nb1 = 90
        ElseIf InStr(Equ, "DF4R") <> 0 Then
            nbI = 66
        ElseIf InStr(Equ, "DFTP/I") <> 0 Then
            nbI = 68
        ElseIf InStr(Equ, "DFTP") <> 0 Then
            nbI = 36
        ElseIf InStr(Equ, "DFTR") <> 0 Then
            nbI = 52
        ElseIf InStr(Equ, "DFIGLASS/CT") <> 0 Then
            nbI = 106
            nb1 = 122
        ElseIf InStr(Equ, "DFIGLASS") <> 0 Then
            nbI = 217
        ElseIf InStr(Equ, "DFCAP6") <> 0 Then
            nbI = 57
        ElseIf InStr(Equ, "DF8RIT") <> 0 Then
            ' DF8RIT is the only name that sets all four codes, and Case 10 spreads them over
            ' inputs up to I1+6 and outputs up to I1+9.
            nbI = 10
            nb1 = 26
            nb2 = 42
            nb3 = 58
        ElseIf InStr(Equ, "DFDMX") <> 0 Then
            nbI = 147
        ElseIf InStr(Equ, "DFDALI64") <> 0 Then
            nbI = 179
            nb1 = 195
        ElseIf InStr(Equ, "DFDALI") <> 0 Then
            nbI = 163
        ElseIf InStr(Equ, "DFDM") <> 0 Then
            nbI = 19
        ElseIf InStr(Equ, "DFDT") <> 0 Then
            nbI = 35
        ElseIf InStr(Equ, "DFDI2B") <> 0 Then
            nbI = 83
        ElseIf InStr(Equ, "DFDI2") <> 0 Then
            nbI = 67
        ElseIf InStr(Equ, "DFDIM") <> 0 Then
            nbI = 99
        ElseIf InStr(Equ, "DFDI") <> 0 Then
            nbI = 51
        ElseIf InStr(Equ, "DFDV") <> 0 Then
            nbI = 243
        ElseIf InStr(Equ, "DF4DV") <> 0 Then
            ' DF4DV does not contain DFDV as a substring, so testing DFDV first still lets DF4DV
            ' reach its own branch with codes 227 and 211.
            nbI = 227
            nb1 = 211
        ElseIf InStr(Equ, "DFGSM3") <> 0 Then
            nbI = 165
        ElseIf InStr(Equ, "DFGSM") <> 0 Then
            nbI = 85
        ElseIf InStr(Equ, "DFART") <> 0 Then
            nbI = 131
        ElseIf InStr(Equ, "DFCL") <> 0 Then
            nbI = 63
        ElseIf InStr(Equ, "DFCK3") <> 0 Then
            nbI = 113
        ElseIf InStr(Equ, "DFCC2") <> 0 Then
            nbI = 185
            nb1 = 73
        ElseIf InStr(Equ, "DFCP") <> 0 Then
            nbI = 127
        ElseIf InStr(Equ, "DFCT") <> 0 Then
            nbI = 159
            nb1 = 153
        ElseIf InStr(Equ, "DFMB-C") <> 0 Then
            nbI = 138
            nb1 = 154
        ElseIf InStr(Equ, "DFTZ") <> 0 Then
            nbI = 89
            nb1 = 105
        ElseIf InStr(Equ, "DFLS") <> 0 Then
            nbI = 25
            nb1 = 41
        ElseIf InStr(Equ, "DFRHT") <> 0 Then
            nbI = 232
        ElseIf InStr(Equ, "DFMETEO") <> 0 Then
            nbI = 191
        ElseIf InStr(Equ, "DFANA-M") <> 0 Then
            nbI = 229
            nb1 = 245
        ElseIf InStr(Equ, "DFANA") <> 0 Then
            nbI = 121
            nb1 = 137
        Else
            ' An unknown name returns False without calling WriteError and without touching either
            ' table.
            Return False
        End If

        ' Setting the result here means every later Exit Function returns True; only the labelled
        ' error paths turn it back to False.
        BuildDFXX = True

        ' Identifies the first input or output used

        If Len(Equ) > 7 Then
            ' Each of the three loops counts one letter after the first "(": K steps one past the
            ' last hit and InStr searches again until it returns 0. For "DF2R(O3)" the O loop
            ' finds one hit, so IO = 1, while n and nV stay 0.
            n = 0
            K = InStr(Equ, "(")
            Do
                K = K + 1
                K = InStr(K, Equ, "I")
                If K <> 0 Then n = n + 1
            Loop Until K = 0
            IO = 0
            K = InStr(Equ, "(")
            Do
                K = K + 1
                K = InStr(K, Equ, "O")
                If K <> 0 Then IO = IO + 1
            Loop Until K = 0
            nV = 0
            K = InStr(Equ, "(")
            Do
                K = K + 1
                K = InStr(K, Equ, "V")
                If K <> 0 Then nV = nV + 1
            Loop Until K = 0
            ' K now points at the letter of the first parameter, one past the "(", and the address
            ' is read from the characters that follow it.
            K = InStr(Equ, "(") + 1

            ' Fix truncates toward zero, and CInt turns the result into the address index used for
            ' both tables.
            I = CInt(Fix(Val_(MidStr(Equ, K + 1, 4))))
            Dim I1 As Integer
            I1 = I
            ' Generates the addr Is And sends them back to the calling prog

            Select Case nbI

                Case 16, 24, 40, 48, 56, 65, 113, 248 ' Input or Output

                    If DFINType(I) <> 0 And DFINType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFINType(I) = nbI
                    If n = 1 And IO = 0 And nV = 0 Then Exit Function
                    ' Any other mix of parameters falls through to ParError, with DFINType(I1)
                    ' already written by then.
                    GoTo ParError

                Case 129, 136, 145, 152 '2 words

                    ' Two consecutive inputs, I1 and I1+1, are claimed with the same code.
                    For J = 0 To 1
                        If DFINType(I + J) <> 0 And DFINType(I + J) <> nbI Then GoTo ErrorAlreadyUsed Else DFINType(I + J) = nbI
                    Next
                    ' The walk visits each list entry: the first pass reads the entry at K, then K
                    ' moves just past the next comma. When no comma remains InStr returns 0, K
                    ' becomes 1 and the loop stops, so a list without commas is checked once.
                    Do
                        I = CInt(Fix(Val_(MidStr(Equ, K + 1, 4))))
                        ' Every listed address must lie in I1..I1+1. With base 7, an entry I9
                        ' jumps to ErrorAddrOutOfRange and reports 9.
                        If (I < I1 Or I > I1 + 1) Then GoTo ErrorAddrOutOfRange
                        K = InStr(K + 1, Equ, ",") + 1
                    Loop Until K <= 1
                    If n = 2 And IO = 0 And nV = 0 Then Exit Function
                    GoTo ParError

                Case 85, 165 ' 4 words

                    For J = 0 To 3
                        If DFINType(I + J) <> 0 And DFINType(I + J) <> nbI Then GoTo ErrorAlreadyUsed Else DFINType(I + J) = nbI
                    Next
                    Do
                        I = CInt(Fix(Val_(MidStr(Equ, K + 1, 4))))
                        If (I < I1 Or I > I1 + 3) Then GoTo ErrorAddrOutOfRange
                        K = InStr(K + 1, Equ, ",") + 1
                    Loop Until K <= 1

                    If n = 4 And IO = 0 And nV = 0 Then Exit Function
                    GoTo ParError

                Case 161 ' Analog I (4)

                    For J = 0 To 3
                        If InStr(Equ, "I" & Format(I + J, "")) = 0 Then
                        Else
                            If DFINType(I + J) <> 0 And DFINType(I + J) <> nbI Then GoTo ErrorAlreadyUsed Else DFINType(I + J) = nbI
                        End If
                    Next
                    Do
                        I = CInt(Fix(Val_(MidStr(Equ, K + 1, 4))))
                        ' Here the range test applies only to entries whose letter is I; other
                        ' letters are left to the count checks below.
                        If ((I < I1 Or I > I1 + 3) And MidStr(Equ, K, 1) = "I") Then GoTo ErrorAddrOutOfRange
                        K = InStr(K + 1, Equ, ",") + 1
                    Loop Until K <= 1
                    If n > 4 Then GoTo ParError
                    If IO <> 0 Then GoTo ParError
                    If nV <> 0 Then GoTo ParError
                    Exit Function

                Case 21 ' Analog I (32)

                    ' The scheme of Case 161 is applied across a 32-slot window: each named input
                    ' from I1 to I1+31 is claimed. Here the range test below applies to every
                    ' entry regardless of its letter.
                    For J = 0 To 31
                        If InStr(Equ, "I" & Format(I + J, "")) = 0 Then
                        Else
                            If DFINType(I + J) <> 0 And DFINType(I + J) <> nbI Then GoTo ErrorAlreadyUsed Else DFINType(I + J) = nbI
                        End If
                    Next
                    Do
                        I = CInt(Fix(Val_(MidStr(Equ, K + 1, 4))))
                        If (I < I1 Or I > I1 + 31) Then GoTo ErrorAddrOutOfRange
                        K = InStr(K + 1, Equ, ",") + 1
                    Loop Until K <= 1
                    If n > 32 Then GoTo ParError
                    If IO <> 0 Then GoTo ParError
                    If nV <> 0 Then GoTo ParError
                    Exit Function

                Case 181 ' DF8I (discrete double) (Input) 3 pts

                    ' Input I1 takes nbI; I1+1 takes nb1 and I1+2 takes nb2 when named. Named
                    ' outputs take nb1 at I1+1 and nb2 at I1+2..I1+6. For DF8IT with base 4 and
                    ' all inputs named, DFINType(5) becomes 197 and DFINType(6) becomes 213.
                    If DFINType(I) <> 0 And DFINType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFINType(I) = nbI
                    If InStr(Equ, "I" & Format(I + 1, "")) <> 0 Then
                        If DFINType(I + 1) <> 0 And DFINType(I + 1) <> nb1 Then GoTo ErrorAlreadyUsed Else DFINType(I + 1) = nb1
                    End If
                    If InStr(Equ, "I" & Format(I + 2, "")) <> 0 Then
                        If DFINType(I + 2) <> 0 And DFINType(I + 2) <> nb2 Then GoTo ErrorAlreadyUsed Else DFINType(I + 2) = nb2
                    End If
                    If InStr(Equ, "O" & Format(I + 1, "")) <> 0 Then
                        If DFOUTType(I + 1) <> 0 And DFOUTType(I + 1) <> nb1 Then GoTo ErrorAlreadyUsed Else DFOUTType(I + 1) = nb1
                    End If
                    For J = 2 To 6
                        If InStr(Equ, "O" & Format(I + J, "")) <> 0 Then
                            If DFOUTType(I + J) <> 0 And DFOUTType(I + J) <> nb2 Then GoTo ErrorAlreadyUsed Else DFOUTType(I + J) = nb2
                        End If
                    Next
                    Do
                        I = CInt(Fix(Val_(MidStr(Equ, K + 1, 4))))
                        ' Inputs must lie in I1..I1+2 and outputs in I1+1..I1+5; the letter before
                        ' each number selects which window applies.
                        If (I < I1 Or I > I1 + 2) And MidStr(Equ, K, 1) = "I" Then GoTo ErrorAddrOutOfRange
                        If (I < I1 + 1 Or I > I1 + 5) And MidStr(Equ, K, 1) = "O" Then GoTo ErrorAddrOutOfRange
                        K = InStr(K + 1, Equ, ",") + 1
                    Loop Until K <= 1

                    If n > 3 Then GoTo ParError
                    ' A lone input allows no outputs, and once input I1+1 holds nb1 exactly five
                    ' outputs are required. The nb1 test reads the table after the claims above,
                    ' so it sees this declaration's claim or an earlier one with the same code.
                    If (n = 1 And IO <> 0) Or (DFINType(I1 + 1) = nb1 And IO <> 5) Then GoTo ParError
                    If nV <> 0 Then GoTo ParError
                    Exit Function

                Case 69 ' DF4I/V (count)

                    ' The base address must be one more than a multiple of 4. Base 5 passes (5 Mod
                    ' 4 = 1) and claims inputs 5..8 and outputs 6..8, while base 6 goes straight
                    ' to ErrorAddrOutOfRange.
                    If (I Mod 4 = 1) Then
                        For J = 0 To 3
                            If DFINType(I + J) <> 0 And DFINType(I + J) <> nbI Then GoTo ErrorAlreadyUsed Else DFINType(I + J) = nbI
                        Next
                        For J = 1 To 3
                            If DFOUTType(I + J) <> 0 And DFOUTType(I + J) <> nbI Then GoTo ErrorAlreadyUsed Else DFOUTType(I + J) = nbI
                        Next
                    Else
                        GoTo ErrorAddrOutOfRange
                    End If
                    Do
                        I = CInt(Fix(Val_(MidStr(Equ, K + 1, 4))))
                        If (I < I1 Or I > I1 + 3) Then GoTo ErrorAddrOutOfRange
                        K = InStr(K + 1, Equ, ",") + 1
                    Loop Until K <= 1
                    If n <> 1 Then GoTo ParError
                    If IO <> 0 Then GoTo ParError
                    If nV <> 3 Then GoTo ParError
                    Exit Function

                Case 133, 149 ' DF4I/V (count)

                    ' The base Mod 4 must be 1 or 2. Base 6 (6 Mod 4 = 2) claims inputs 6..9 and
                    ' outputs 8 and 9, while base 7 or 8 is rejected.
                    If (I Mod 4 = 1) Or (I Mod 4 = 2) Then
                        For J = 0 To 3
                            If DFINType(I + J) <> 0 And DFINType(I + J) <> nbI Then GoTo ErrorAlreadyUsed Else DFINType(I + J) = nbI
                        Next
                        For J = 2 To 3
                            If DFOUTType(I + J) <> 0 And DFOUTType(I + J) <> nbI Then GoTo ErrorAlreadyUsed Else DFOUTType(I + J) = nbI
                        Next
                    Else
                        GoTo ErrorAddrOutOfRange
                    End If
                    Do
                        I = CInt(Fix(Val_(MidStr(Equ, K + 1, 4))))
                        If (I < I1 Or I > I1 + 3) Then GoTo ErrorAddrOutOfRange
                        K = InStr(K + 1, Equ, ",") + 1
                    Loop Until K <= 1
                    If n <> 2 Then GoTo ParError
                    If IO <> 0 Then GoTo ParError
                    If nV <> 2 Then GoTo ParError
                    Exit Function

                Case 127 ' DF4I/V (Latched)

                    ' The input and output slots at the base are both claimed, and no list walk is
                    ' made. The list must be exactly one V parameter, so the base address comes
                    ' from that V entry.
                    If DFINType(I) <> 0 And DFINType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFINType(I) = nbI
                    If DFOUTType(I) <> 0 And DFOUTType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFOUTType(I) = nbI

                    If n <> 0 Then GoTo ParError
                    If IO <> 0 Then GoTo ParError
                    If nV <> 1 Then GoTo ParError
                    Exit Function

                Case 217, 117, 63, 68, 130, 131 ' I / O / 1 word

                    If DFINType(I) <> 0 And DFINType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFINType(I) = nbI
                    If DFOUTType(I) <> 0 And DFOUTType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFOUTType(I) = nbI
                    Do
                        I = CInt(Fix(Val_(MidStr(Equ, K + 1, 4))))
                        If I <> I1 Then GoTo ErrorAddrOutOfRange
                        K = InStr(K + 1, Equ, ",") + 1
                    Loop Until K <= 1
                    If n = 1 And IO = 1 And nV = 0 Then Exit Function
                    GoTo ParError

                Case 19, 35, 51, 67, 83, 99, 163, 243 ' 1 word

                    If MidStr(Equ, K, 1) = "I" Then
                        If DFINType(I) <> 0 And DFINType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFINType(I) = nbI
                    End If
                    If DFOUTType(I) <> 0 And DFOUTType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFOUTType(I) = nbI
                    Do
                        I = CInt(Fix(Val_(MidStr(Equ, K + 1, 4))))
                        If I <> I1 Then GoTo ErrorAddrOutOfRange
                        K = InStr(K + 1, Equ, ",") + 1
                    Loop Until K <= 1
                    If n > 1 Then GoTo ParError
                    If IO = 1 And nV = 0 Then Exit Function
                    GoTo ParError

                Case 179 ' I / O / 2 words

                    ' When the list starts with I, the base input takes nbI. Each following
                    ' address I1+1, I1+2 and so on takes nb1 while its text is found from position
                    ' K on. The first missing address ends the run, which stops at I1+17 at most.
                    If MidStr(Equ, K, 1) = "I" Then
                        If DFINType(I) <> 0 And DFINType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFINType(I) = nbI
                        For J = 1 To 17
                            If InStr(K, Equ, "I" & Format(I + J, "")) <> 0 Then
                                If DFINType(I + J) <> 0 And DFINType(I + J) <> nb1 Then GoTo ErrorAlreadyUsed Else DFINType(I + J) = nb1
                            Else
                                Exit For
                            End If
                        Next
                    End If
                    If DFOUTType(I) <> 0 And DFOUTType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFOUTType(I) = nbI
                    Do
                        I = CInt(Fix(Val_(MidStr(Equ, K + 1, 4))))
                        ' All entries, inputs and the output alike, must lie in I1..I1+18.
                        If (I < I1 Or I > I1 + 18) Then GoTo ErrorAddrOutOfRange
                        K = InStr(K + 1, Equ, ",") + 1
                    Loop Until K <= 1
                    If n > 18 Then GoTo ParError
                    If IO = 1 And nV = 0 Then Exit Function
                    GoTo ParError

                Case 159 ' DFDOUT16 I / O / 2 words

                    ' Two inputs and five outputs are claimed; base slots take nbI and the rest
                    ' take nb1. For DFCT with base 10, inputs 10 and 11 hold 159 and 153, output
                    ' 10 holds 159 and outputs 11 to 14 hold 153.
                    If DFINType(I) <> 0 And DFINType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFINType(I) = nbI
                    If DFINType(I + 1) <> 0 And DFINType(I + 1) <> nb1 Then GoTo ErrorAlreadyUsed Else DFINType(I + 1) = nb1
                    If DFOUTType(I) <> 0 And DFOUTType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFOUTType(I) = nbI
                    For J = 1 To 4
                        If DFOUTType(I + J) <> 0 And DFOUTType(I + J) <> nb1 Then GoTo ErrorAlreadyUsed Else DFOUTType(I + J) = nb1
                    Next
                    Do
                        I = CInt(Fix(Val_(MidStr(Equ, K + 1, 4))))
                        ' Inputs are limited to I1..I1+1 and outputs to I1..I1+4, matching the
                        ' slots claimed above.
                        If (I < I1 Or I > I1 + 1) And MidStr(Equ, K, 1) = "I" Then GoTo ErrorAddrOutOfRange
                        If (I < I1 Or I > I1 + 4) And MidStr(Equ, K, 1) = "O" Then GoTo ErrorAddrOutOfRange
                        K = InStr(K + 1, Equ, ",") + 1
                    Loop Until K <= 1
                    If n <> 2 Then GoTo ParError
                    If IO <> 5 Then GoTo ParError
                    If nV <> 0 Then GoTo ParError
                    Exit Function

                Case 138 ' I / O / 2 words

                    ' Two inputs and two outputs share the same two addresses, the base with nbI
                    ' and the next with nb1.
                    If DFINType(I) <> 0 And DFINType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFINType(I) = nbI
                    If DFINType(I + 1) <> 0 And DFINType(I + 1) <> nb1 Then GoTo ErrorAlreadyUsed Else DFINType(I + 1) = nb1
                    If DFOUTType(I) <> 0 And DFOUTType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFOUTType(I) = nbI
                    If DFOUTType(I + 1) <> 0 And DFOUTType(I + 1) <> nb1 Then GoTo ErrorAlreadyUsed Else DFOUTType(I + 1) = nb1
                    Do
                        I = CInt(Fix(Val_(MidStr(Equ, K + 1, 4))))
                        If (I < I1 Or I > I1 + 1) And MidStr(Equ, K, 1) = "I" Then GoTo ErrorAddrOutOfRange
                        If (I < I1 Or I > I1 + 1) And MidStr(Equ, K, 1) = "O" Then GoTo ErrorAddrOutOfRange
                        K = InStr(K + 1, Equ, ",") + 1
                    Loop Until K <= 1
                    If n <> 2 Then GoTo ParError
                    If IO <> 2 Then GoTo ParError
                    If nV <> 0 Then GoTo ParError
                    Exit Function

                Case 106 ' I / O / 2 words + Serial

                    ' The base layout is two inputs and five outputs. Five inputs add I1+2..I1+4,
                    ' and seven outputs add I1+5..I1+6, all with nb1.
                    If DFINType(I) <> 0 And DFINType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFINType(I) = nbI
                    If DFINType(I + 1) <> 0 And DFINType(I + 1) <> nb1 Then GoTo ErrorAlreadyUsed Else DFINType(I + 1) = nb1
                    If n = 5 Then
                        For J = 1 To 3
                            If DFINType(I + J + 1) <> 0 And DFINType(I + J + 1) <> nb1 Then GoTo ErrorAlreadyUsed Else DFINType(I + J + 1) = nb1
                        Next J
                    End If
                    If DFOUTType(I) <> 0 And DFOUTType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFOUTType(I) = nbI
                    For J = 1 To 4
                        If DFOUTType(I + J) <> 0 And DFOUTType(I + J) <> nb1 Then GoTo ErrorAlreadyUsed Else DFOUTType(I + J) = nb1
                    Next J
                    If IO = 7 Then
                        For J = 1 To 2
                            If DFOUTType(I + J + 4) <> 0 And DFOUTType(I + J + 4) <> nb1 Then GoTo ErrorAlreadyUsed Else DFOUTType(I + J + 4) = nb1
                        Next J
                    End If
                    Do
                        I = CInt(Fix(Val_(MidStr(Equ, K + 1, 4))))
                        If (I < I1 Or I > I1 + 5) And MidStr(Equ, K, 1) = "I" Then GoTo ErrorAddrOutOfRange
                        If (I < I1 Or I > I1 + 6) And MidStr(Equ, K, 1) = "O" Then GoTo ErrorAddrOutOfRange
                        K = InStr(K + 1, Equ, ",") + 1
                    Loop Until K <= 1
                    If n <> 2 And n <> 5 Then GoTo ParError
                    If n = 2 And IO <> 5 Then GoTo ParError
                    If IO <> 5 And IO <> 7 Then GoTo ParError
                    If IO = 5 And n <> 2 Then GoTo ParError
                    If nV <> 0 Then GoTo ParError

                    Exit Function

                Case 89 ' DF4IV I / O / 2 words

                    ' The base input and output take nbI; inputs I1+1..I1+2 and outputs I1+1..I1+3
                    ' take nb1, giving three inputs and four outputs.
                    If DFINType(I) <> 0 And DFINType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFINType(I) = nbI
                    If DFOUTType(I) <> 0 And DFOUTType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFOUTType(I) = nbI
                    For J = 1 To 2
                        If DFINType(I + J) <> 0 And DFINType(I + J) <> nb1 Then GoTo ErrorAlreadyUsed Else DFINType(I + J) = nb1
                    Next
                    For J = 1 To 3
                        If DFOUTType(I + J) <> 0 And DFOUTType(I + J) <> nb1 Then GoTo ErrorAlreadyUsed Else DFOUTType(I + J) = nb1
                    Next
                    Do
                        I = CInt(Fix(Val_(MidStr(Equ, K + 1, 4))))

                        If (I < I1 Or I > I1 + 2) And MidStr(Equ, K, 1) = "I" Then GoTo ErrorAddrOutOfRange
                        If (I < I1 Or I > I1 + 3) And MidStr(Equ, K, 1) = "O" Then GoTo ErrorAddrOutOfRange

                        K = InStr(K + 1, Equ, ",") + 1
                    Loop Until K <= 1

                    If n <> 3 Then GoTo ParError
                    If IO <> 4 Then GoTo ParError
                    If nV <> 0 Then GoTo ParError
                    Exit Function

                Case 232 ' DFIGLASS/INP (4 words I / 2 words O)

                    ' Four inputs are always claimed; outputs I1 and I1+1 are claimed only when
                    ' named in Equ.
                    For J = 0 To 3
                        If DFINType(I + J) <> 0 And DFINType(I + J) <> nbI Then GoTo ErrorAlreadyUsed Else DFINType(I + J) = nbI
                    Next
                    For J = 0 To 1
                        If InStr(Equ, "O" & Format(I + J, "")) <> 0 Then
                            If DFOUTType(I + J) <> 0 And DFOUTType(I + J) <> nbI Then GoTo ErrorAlreadyUsed Else DFOUTType(I + J) = nbI
                        End If
                    Next
                    Do
                        I = CInt(Fix(Val_(MidStr(Equ, K + 1, 4))))

                        If (I < I1 Or I > I1 + 3) And MidStr(Equ, K, 1) = "I" Then GoTo ErrorAddrOutOfRange
                        If (I < I1 Or I > I1 + 1) And MidStr(Equ, K, 1) = "O" Then GoTo ErrorAddrOutOfRange

                        K = InStr(K + 1, Equ, ",") + 1
                    Loop Until K <= 1

                    If n <> 4 Then GoTo ParError
                    If IO <> 0 And IO <> 2 Then GoTo ParError
                    If nV <> 0 Then GoTo ParError
                    Exit Function

                Case 191 ' DF4IT

                    ' Four inputs are always claimed, and up to three named outputs, I1..I1+2, are
                    ' claimed with nbI.
                    For J = 0 To 3
                        If DFINType(I + J) <> 0 And DFINType(I + J) <> nbI Then GoTo ErrorAlreadyUsed Else DFINType(I + J) = nbI
                    Next
                    For J = 0 To 2
                        If InStr(Equ, "O" & Format(I + J, "")) <> 0 Then
                            If DFOUTType(I + J) <> 0 And DFOUTType(I + J) <> nbI Then GoTo ErrorAlreadyUsed Else DFOUTType(I + J) = nbI
                        End If
                    Next
                    Do
                        I = CInt(Fix(Val_(MidStr(Equ, K + 1, 4))))

                        If (I < I1 Or I > I1 + 3) And MidStr(Equ, K, 1) = "I" Then GoTo ErrorAddrOutOfRange
                        If (I < I1 Or I > I1 + 2) And MidStr(Equ, K, 1) = "O" Then GoTo ErrorAddrOutOfRange

                        K = InStr(K + 1, Equ, ",") + 1
                    Loop Until K <= 1

                    If n <> 4 Then GoTo ParError
                    ' The outputs must be all three or none.
                    If IO <> 0 And IO <> 3 Then GoTo ParError
                    If nV <> 0 Then GoTo ParError
                    Exit Function

                Case 227 ' DFIGLASS (1 I word + 3 O words)

                    ' The four outputs I1..I1+3 are always claimed, the base with nbI and the rest
                    ' with nb1. Inputs at the same addresses are claimed only when named.
                    If DFOUTType(I) <> 0 And DFOUTType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFOUTType(I) = nbI
                    For J = 1 To 3
                        If DFOUTType(I + J) <> 0 And DFOUTType(I + J) <> nb1 Then GoTo ErrorAlreadyUsed Else DFOUTType(I + J) = nb1
                    Next
                    If InStr(Equ, "I" & Format(I, "")) <> 0 Then
                        If DFINType(I) <> 0 And DFINType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFINType(I) = nbI
                    End If
                    For J = 1 To 3
                        If InStr(Equ, "I" & Format(I + J, "")) <> 0 Then
                            If DFINType(I + J) <> 0 And DFINType(I + J) <> nb1 Then GoTo ErrorAlreadyUsed Else DFINType(I + J) = nb1
                        End If
                    Next
                    Do
                        I = CInt(Fix(Val_(MidStr(Equ, K + 1, 4))))

                        If (I < I1 Or I > I1 + 3) And MidStr(Equ, K, 1) = "I" Then GoTo ErrorAddrOutOfRange
                        If (I < I1 Or I > I1 + 3) And MidStr(Equ, K, 1) = "O" Then GoTo ErrorAddrOutOfRange

                        K = InStr(K + 1, Equ, ",") + 1
                    Loop Until K <= 1

                    ' Four O parameters are required, with either no inputs or all four. With n =
                    ' 0, the base address comes from the first O entry.
                    If n <> 0 And n <> 4 Then GoTo ParError
                    If IO <> 4 Then GoTo ParError
                    If nV <> 0 Then GoTo ParError
                    Exit Function

                Case 10 ' DF8RI

                    ' The base input and output take nbI. Named slots after it take nb1 for
                    ' I1+1..I1+4, nb2 for input and output I1+5, and nb3 for input I1+6 and
                    ' outputs I1+6..I1+9. With DF8RIT's codes and base 20, a named O27 is set to
                    ' 58.
                    If DFINType(I) <> 0 And DFINType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFINType(I) = nbI
                    If DFOUTType(I) <> 0 And DFOUTType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFOUTType(I) = nbI
                    For J = 1 To 4
                        If InStr(Equ, "O" & Format(I + J, "")) <> 0 Then
                            If DFOUTType(I + J) <> 0 And DFOUTType(I + J) <> nb1 Then GoTo ErrorAlreadyUsed Else DFOUTType(I + J) = nb1
                        End If
                        If InStr(Equ, "I" & Format(I + J, "")) <> 0 Then
                            If DFINType(I + J) <> 0 And DFINType(I + J) <> nb1 Then GoTo ErrorAlreadyUsed Else DFINType(I + J) = nb1
                        End If
                    Next
                    If InStr(Equ, "I" & Format(I + 5, "")) <> 0 Then
                        If DFINType(I + 5) <> 0 And DFINType(I + 5) <> nb2 Then GoTo ErrorAlreadyUsed Else DFINType(I + 5) = nb2
                    End If
                    If InStr(Equ, "I" & Format(I + 6, "")) <> 0 Then
                        If DFINType(I + 6) <> 0 And DFINType(I + 6) <> nb3 Then GoTo ErrorAlreadyUsed Else DFINType(I + 6) = nb3
                    End If
                    If InStr(Equ, "O" & Format(I + 5, "")) <> 0 Then
                        If DFOUTType(I + 5) <> 0 And DFOUTType(I + 5) <> nb2 Then GoTo ErrorAlreadyUsed Else DFOUTType(I + 5) = nb2
                    End If
                    For J = 6 To 9
                        If InStr(Equ, "O" & Format(I + J, "")) <> 0 Then
                            If DFOUTType(I + J) <> 0 And DFOUTType(I + J) <> nb3 Then GoTo ErrorAlreadyUsed Else DFOUTType(I + J) = nb3
                        End If
                    Next
                    Do
                        I = CInt(Fix(Val_(MidStr(Equ, K + 1, 4))))

                        ' Inputs must stay within I1..I1+6 and outputs within I1..I1+9.
                        If (I < I1 Or I > I1 + 6) And MidStr(Equ, K, 1) = "I" Then GoTo ErrorAddrOutOfRange
                        If (I < I1 Or I > I1 + 9) And MidStr(Equ, K, 1) = "O" Then GoTo ErrorAddrOutOfRange

                        K = InStr(K + 1, Equ, ",") + 1
                    Loop Until K <= 1

                    If n > 7 Then GoTo ParError
                    If IO < 1 Or IO > 10 Then GoTo ParError
                    If nV <> 0 Then GoTo ParError
                    Exit Function

                Case 74 ' DFR2 is O only

                    ' The base output is always claimed. The base input and slots I1+1..I1+2 are
                    ' claimed only when named, the latter with nb1.
                    If DFOUTType(I) <> 0 And DFOUTType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFOUTType(I) = nbI
                    If InStr(Equ, "I" & Format(I, "")) <> 0 Then
                        If DFINType(I) <> 0 And DFINType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFINType(I) = nbI
                    End If
                    For J = 1 To 2
                        If InStr(Equ, "O" & Format(I + J, "")) <> 0 Then
                            If DFOUTType(I + J) <> 0 And DFOUTType(I + J) <> nb1 Then GoTo ErrorAlreadyUsed Else DFOUTType(I + J) = nb1
                        End If
                        If InStr(Equ, "I" & Format(I + J, "")) <> 0 Then
                            If DFINType(I + J) <> 0 And DFINType(I + J) <> nb1 Then GoTo ErrorAlreadyUsed Else DFINType(I + J) = nb1
                        End If
                    Next
                    Do
                        I = CInt(Fix(Val_(MidStr(Equ, K + 1, 4))))

                        If (I < I1 Or I > I1 + 2) And MidStr(Equ, K, 1) = "I" Then GoTo ErrorAddrOutOfRange
                        If (I < I1 Or I > I1 + 2) And MidStr(Equ, K, 1) = "O" Then GoTo ErrorAddrOutOfRange

                        K = InStr(K + 1, Equ, ",") + 1
                    Loop Until K <= 1

                    ' One to three outputs are required. When any input is given, the number of
                    ' inputs must equal the number of outputs, as in I5,O5,I6,O6.
                    If n > 3 Then GoTo ParError
                    If n <> 0 And n <> IO Then GoTo ParError
                    If IO < 1 Or IO > 3 Then GoTo ParError
                    If nV <> 0 Then GoTo ParError
                    Exit Function

                Case 185 ' DF10RH is I only

                    ' Ten consecutive inputs are always claimed with nbI; the output at the base
                    ' is claimed only when named, with nb1.
                    For J = 0 To 9
                        If DFINType(I + J) <> 0 And DFINType(I + J) <> nbI Then GoTo ErrorAlreadyUsed Else DFINType(I + J) = nbI
                    Next
                    If InStr(Equ, "O" & Format(I, "")) <> 0 Then
                        If DFOUTType(I) <> 0 And DFOUTType(I) <> nb1 Then GoTo ErrorAlreadyUsed Else DFOUTType(I) = nb1
                    End If
                    Do
                        I = CInt(Fix(Val_(MidStr(Equ, K + 1, 4))))

                        ' Inputs stay in I1..I1+9, and the only allowed output address is I1
                        ' itself.
                        If (I < I1 Or I > I1 + 9) And MidStr(Equ, K, 1) = "I" Then GoTo ErrorAddrOutOfRange
                        If I <> I1 And MidStr(Equ, K, 1) = "O" Then GoTo ErrorAddrOutOfRange

                        K = InStr(K + 1, Equ, ",") + 1
                    Loop Until K <= 1

                    If n <> 10 Then GoTo ParError
                    If IO > 1 Then GoTo ParError
                    If nV <> 0 Then GoTo ParError
                    Exit Function

                Case 121 '  DF25RH is I only

                    ' Each of the twenty inputs I1..I1+19 is claimed only when named, all with
                    ' nbI, and a named output at I1 takes nb1.
                    For J = 0 To 19
                        If InStr(Equ, "I" & Format(I + J, "")) <> 0 Then
                            If DFINType(I + J) <> 0 And DFINType(I + J) <> nbI Then GoTo ErrorAlreadyUsed Else DFINType(I + J) = nbI
                        End If
                    Next
                    If InStr(Equ, "O" & Format(I, "")) <> 0 Then
                        If DFOUTType(I) <> 0 And DFOUTType(I) <> nb1 Then GoTo ErrorAlreadyUsed Else DFOUTType(I) = nb1
                    End If
                    Do
                        I = CInt(Fix(Val_(MidStr(Equ, K + 1, 4))))

                        If (I < I1 Or I > I1 + 19) And MidStr(Equ, K, 1) = "I" Then GoTo ErrorAddrOutOfRange
                        If I <> I1 And MidStr(Equ, K, 1) = "O" Then GoTo ErrorAddrOutOfRange

                        K = InStr(K + 1, Equ, ",") + 1
                    Loop Until K <= 1

                    If n < 1 Or n > 20 Then GoTo ParError
                    If IO > 1 Then GoTo ParError
                    If nV <> 0 Then GoTo ParError
                    Exit Function

                Case 229 ' DFRH25

                    ' A named base input takes nbI and named inputs after it take nb1, while a
                    ' named base output takes nbI.
                    If InStr(Equ, "I" & Format(I, "")) <> 0 Then
                        If DFINType(I) <> 0 And DFINType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFINType(I) = nbI
                    End If
                    For J = 1 To 19
                        If InStr(Equ, "I" & Format(I + J, "")) <> 0 Then
                            If DFINType(I + J) <> 0 And DFINType(I + J) <> nb1 Then GoTo ErrorAlreadyUsed Else DFINType(I + J) = nb1
                        End If
                    Next
                    If InStr(Equ, "O" & Format(I, "")) <> 0 Then
                        If DFOUTType(I) <> 0 And DFOUTType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFOUTType(I) = nbI
                    End If
                    Do
                        I = CInt(Fix(Val_(MidStr(Equ, K + 1, 4))))

                        If (I < I1 Or I > I1 + 19) And MidStr(Equ, K, 1) = "I" Then GoTo ErrorAddrOutOfRange
                        If I <> I1 And MidStr(Equ, K, 1) = "O" Then GoTo ErrorAddrOutOfRange

                        K = InStr(K + 1, Equ, ",") + 1
                    Loop Until K <= 1

                    If n < 1 Or n > 20 Then GoTo ParError
                    If IO > 1 Then GoTo ParError
                    If nV <> 0 Then GoTo ParError
                    Exit Function

                ' Output-only types claim just output I1 and need a single O parameter, with no
                ' address walk. For "DF2R(O3)", nbI 34 lands in DFOUTType(3).
                Case 32, 34, 36, 52, 64, 66, 82, 147 ' DFDT/O-1 / DFPC-2 / DFLS

                    If DFOUTType(I) <> 0 And DFOUTType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFOUTType(I) = nbI
                    If n = 0 And IO = 1 And nV = 0 Then Exit Function
                    GoTo ParError

                Case 25 ' DFST-2 DFSW RL

                    ' The base input is always claimed. The base output and slots I1+1..I1+2 are
                    ' claimed only when named, the latter with nb1.
                    If DFINType(I) <> 0 And DFINType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFINType(I) = nbI
                    If InStr(Equ, "O" & Format(I, "")) <> 0 Then
                        If DFOUTType(I) <> 0 And DFOUTType(I) <> nbI Then GoTo ErrorAlreadyUsed Else DFOUTType(I) = nbI
                    End If
                    For J = 1 To 2
                        If InStr(Equ, "I" & Format(I + J, "")) <> 0 Then
                            If DFINType(I + J) <> 0 And DFINType(I + J) <> nb1 Then GoTo ErrorAlreadyUsed Else DFINType(I + J) = nb1
                        End If
                        If InStr(Equ, "O" & Format(I + J, "")) <> 0 Then
                            If DFOUTType(I + J) <> 0 And DFOUTType(I + J) <> nb1 Then GoTo ErrorAlreadyUsed Else DFOUTType(I + J) = nb1
                        End If
                    Next
                    Do
                        I = CInt(Fix(Val_(MidStr(Equ, K + 1, 4))))

                        If (I < I1 Or I > I1 + 2) And MidStr(Equ, K, 1) = "I" Then GoTo ErrorAddrOutOfRange
                        If (I < I1 Or I > I1 + 2) And MidStr(Equ, K, 1) = "O" Then GoTo ErrorAddrOutOfRange
                        K = InStr(K + 1, Equ, ",") + 1
                    Loop Until K <= 1

                    ' Valid lists are two inputs without outputs, or three inputs with three
                    ' outputs. Fewer than two inputs, or two inputs with any output, raise
                    ' ParCountError; the other mismatches raise ParError.
                    If n >= 2 Then
                        If n > 3 Then GoTo ParError
                        If n = 3 And IO <> 3 Then GoTo ParError
                        If (IO <> 0 And n <> 3) Then GoTo ParCountError
                        If (IO <> 0 And IO <> 3) Then GoTo ParError
                        If nV <> 0 Then GoTo ParError
                        Exit Function
                    Else
                        GoTo ParCountError
                    End If

            End Select

        End If

        ' This is reached for short strings and for codes without a matching Case, and the result
        ' stays True.
        Exit Function

ErrorAlreadyUsed:
        WriteError(Errors(86) & Format(I, ""), True)
        Return False

ErrorAddrOutOfRange:
        WriteError(Errors(64) & Format(I, ""), True)
        Return False

' Only Case 25 jumps here, for too few inputs or for inputs and outputs in the wrong proportion.
ParCountError:
        WriteError(Errors(74), True)
        Return False

' All other parameter-count mismatches end here. Any slots claimed earlier in the Case remain
' written in the tables.
ParError:
        WriteError(Errors(100), True)
        Return False

' The runtime error is not raised again; the caller sees only False and the message logged from
' Errors(22).
BuildError:
        WriteError(Errors(22), True)
        Return False

    End Function

End Module
