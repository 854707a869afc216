' Compiles the right-hand side of DALI and toggle equations into byte records per output, and
' reorders toggle records afterwards. Both builders reset the shared Index and EESize and resolve
' the output with GetID into the shared OAdd/OPun. They reject an output that is already taken,
' then walk the text after "=" one term at a time. Each term's input is resolved into IAdd/IPun,
' the record is written with PutInEqu, UsedInp is marked and Index advances by the record size.
' The final Index becomes the output's EquLen, which SortToggle reads as the number of bytes to
' reorder. Failures go through WriteError and make the result False.
Option Strict Off
Option Explicit On
Partial Module modBuild

    '-- Build Drive Algor -----------------------------------------

    Function BuildDALI64(ByVal Equ As String) As Boolean
        ' Builds a DALI equation for an output whose type code is 179. Each term gives a 4-byte
        ' record: input address, flag byte, output point and parameter. A term may carry a U, D,
        ' M, P, R or S prefix with an optional or mandatory "(n)" parameter.
        Dim St As String
        Dim Ch As String
        Dim VanBT As Byte
        Dim TimedInput As Boolean
        Dim i As Integer
        Dim Parenthesis As Integer


        On Error GoTo ErrHandler

        ' Index is shared module state. It is the write offset for PutInEqu and ends as the
        ' equation length, so it must start at 0 for every equation.
        Index = 0

        ' Byte limit per equation. With 4-byte records, 64 terms fit before the check at the
        ' bottom of the loop rejects more.
        EESize = 256

        ' Drops the first four characters before the output ID is extracted; they are not examined
        ' here.
        Equ = RightStr(Equ, Len(Equ) - 4)

        '..Definicion del Union al cual Pertenece la Salida
        GetID(ExtractID(Equ), OAdd, OPun, True)

        ' Only outputs whose module type is 179 accept a DALI equation. An output already marked
        ' in UsedOut is rejected, so two equations never share a point.
        If DFOUTType(OAdd) <> 179 Then
            WriteError(Errors(16), True)
            BuildDALI64 = False
            Exit Function
        ElseIf UsedOut(OAdd, OPun) Then
            WriteError(Errors(17) & Format(OAdd, "") & "." & Format(OPun, ""), True)
            BuildDALI64 = False
            Exit Function
        End If

        '..Si consegue un Signo = position Parenthesis
        Parenthesis = InStr(Equ, "=")
        ' Parenthesis holds the position of "=". The first pass of the inner loop cuts the text
        ' through it, so only the right-hand side is parsed.
        If Parenthesis = 0 Then
            WriteError(Errors(18), True)
            BuildDALI64 = False
            Exit Function
        End If

        '..Poner el Codigo de la Salida
        OInfo(OAdd, OPun).IDCode = 179
        ' The output is claimed before parsing, so it stays marked as used even if a later term
        ' fails.
        UsedOut(OAdd, OPun) = True

        ' One outer pass per term. VanBT and i are cleared, so a term without a prefix or
        ' parameter writes 0 in those fields.
        Do
            VanBT = 0
            i = 0

            ' The inner loop consumes prefix letters. Each pass cuts Equ through Parenthesis and
            ' reads the new first character. After a prefix, Parenthesis points at its last
            ' character (the letter or the closing ")"), so the next pass removes it. Any
            ' non-prefix character ends the loop with St holding it.
            Do
                Equ = RightStr(Equ, Len(Equ) - Parenthesis)
                Parenthesis = 1
                St = MidStr(Equ, Parenthesis, 1)
                Select Case St
                    ' U, D and M set mode 32, 48 or 16. They take a "(n)" parameter only when "("
                    ' follows the letter directly; otherwise i stays 0.
                    Case "U", "D", "M"
                        If St = "U" Then
                            VanBT = 32
                        ElseIf St = "D" Then
                            VanBT = 48
                        Else
                            VanBT = 16
                        End If
                        'Extraer el numero de byte contador
                        If Parenthesis >= Len(Equ) Then
                            TimedInput = False
                        ElseIf MidStr(Equ, Parenthesis + 1, 1) = "(" Then
                            TimedInput = True
                        Else
                            TimedInput = False
                        End If
                        If TimedInput = True Then
                            'Extraer el numero de byte contador
                            Parenthesis = InStr(Equ, "(")
                            If Parenthesis = 0 Then
                                WriteError(Errors(14) & MidStr(Equ, Parenthesis, Minimum(5, Len(Equ) - Parenthesis)), True)
                                BuildDALI64 = False
                                Exit Function
                            End If
                            ' i is the integer part of the up to four characters after "(".
                            ' Accepted values are up to 101, plus 255; anything above is error
                            ' 110.
                            i = Fix(Val_(MidStr(Equ, Parenthesis + 1, 4)))
                            If ((i > 101) And (i <> 255)) Then
                                WriteError(Errors(110), True)
                                BuildDALI64 = False
                                Exit Function
                            End If
                            'buscar la ) que cierra el parentesis
                            Do
                                ' Walks past the digits and dots of the number. It stops at the
                                ' first other character or at the last position of the text.
                                Parenthesis = Parenthesis + 1
                                Ch = MidStr(Equ, Parenthesis, 1)
                            Loop While (Ch Like "[0-9.]") And (Parenthesis < Len(Equ))

                            ' Reaching the end means nothing closes the parameter and no input
                            ' follows, so the term is incomplete.
                            If Parenthesis >= Len(Equ) Then
                                WriteError(Errors(14) & MidStr(Equ, Parenthesis, Minimum(5, Len(Equ) - Parenthesis)), True)
                                BuildDALI64 = False
                                Exit Function
                            End If

                            ' If ")" directly follows the number, jump to NextOneDALI so the next
                            ' pass cuts through it. Otherwise Parenthesis moves to the first ")"
                            ' in the text and the Select ends with the same effect.
                            If MidStr(Equ, Parenthesis, 1) <> ")" Then
                                Parenthesis = InStr(Equ, ")")
                                If Parenthesis = 0 Then
                                    WriteError(Errors(14) & MidStr(Equ, Parenthesis, Minimum(5, Len(Equ) - Parenthesis)), True)
                                    BuildDALI64 = False
                                    Exit Function
                                End If
                            Else
                                GoTo NextOneDALI
                            End If
                        End If
                    ' P sets mode 96 and needs a parameter. Values above 100 are error 25 unless
                    ' they are 124, 221, 222, 223 or 255. A comma after the number is error 85.
                    Case "P"
                        VanBT = 96
                        Parenthesis = InStr(Equ, "(")
                        If Parenthesis = 0 Then
                            WriteError(Errors(14) & MidStr(Equ, Parenthesis, Minimum(5, Len(Equ) - Parenthesis)), True)
                            BuildDALI64 = False
                            Exit Function
                        End If
                        i = Fix(Val_(MidStr(Equ, Parenthesis + 1, 4)))
                        If (i > 100) And (i <> 255) And (i <> 124) And (i <> 221) And (i <> 222) And (i <> 223) Then
                            WriteError(Errors(25), True)
                            BuildDALI64 = False
                            Exit Function
                        End If
                        'buscar la ) que cierra el parentesis
                        Do
                            Parenthesis = Parenthesis + 1
                            Ch = MidStr(Equ, Parenthesis, 1)
                        Loop While (Ch Like "[0-9.]") And (Parenthesis < Len(Equ))

                        If Parenthesis >= Len(Equ) Then
                            WriteError(Errors(14) & MidStr(Equ, Parenthesis, Minimum(5, Len(Equ) - Parenthesis)), True)
                            BuildDALI64 = False
                            Exit Function
                        End If
                        If MidStr(Equ, Parenthesis, 1) <> ")" Then
                            If MidStr(Equ, Parenthesis, 1) = "," Then
                                WriteError(Errors(85), True)
                                BuildDALI64 = False
                                Exit Function
                            End If
                            Parenthesis = InStr(Equ, ")")
                            If Parenthesis = 0 Then
                                WriteError(Errors(14) & MidStr(Equ, Parenthesis, Minimum(5, Len(Equ) - Parenthesis)), True)
                                BuildDALI64 = False
                                Exit Function
                            End If
                        Else
                            GoTo NextOneDALI
                        End If
                    ' R sets mode 64 and needs an index from 1 to 16 (error 69 otherwise). The
                    ' index is stored zero-based, so an index of 3 is written as 2.
                    Case "R"
                        VanBT = 64
                        Parenthesis = InStr(Equ, "(")
                        If Parenthesis = 0 Then
                            WriteError(Errors(14) & MidStr(Equ, Parenthesis, Minimum(5, Len(Equ) - Parenthesis)), True)
                            BuildDALI64 = False
                            Exit Function
                        End If
                        i = Fix(Val_(MidStr(Equ, Parenthesis + 1, 4)))
                        If i < 1 Or i > 16 Then
                            WriteError(Errors(69), True)
                            BuildDALI64 = False
                            Exit Function
                        End If
                        i = i - 1
                        'buscar la ) que cierra el parentesis
                        Do
                            Parenthesis = Parenthesis + 1
                            Ch = MidStr(Equ, Parenthesis, 1)
                        Loop While (Ch Like "[0-9.]") And (Parenthesis < Len(Equ))

                        If Parenthesis >= Len(Equ) Then
                            WriteError(Errors(14) & MidStr(Equ, Parenthesis, Minimum(5, Len(Equ) - Parenthesis)), True)
                            BuildDALI64 = False
                            Exit Function
                        End If
                        If MidStr(Equ, Parenthesis, 1) <> ")" Then
                            Parenthesis = InStr(Equ, ")")
                            If Parenthesis = 0 Then
                                WriteError(Errors(14) & MidStr(Equ, Parenthesis, Minimum(5, Len(Equ) - Parenthesis)), True)
                                BuildDALI64 = False
                                Exit Function
                            End If
                        Else
                            GoTo NextOneDALI
                        End If
                    ' Same parsing as R, with mode 80.
                    Case "S"
                        VanBT = 80
                        Parenthesis = InStr(Equ, "(")
                        If Parenthesis = 0 Then
                            WriteError(Errors(14) & MidStr(Equ, Parenthesis, Minimum(5, Len(Equ) - Parenthesis)), True)
                            BuildDALI64 = False
                            Exit Function
                        End If
                        i = Fix(Val_(MidStr(Equ, Parenthesis + 1, 4)))
                        If i < 1 Or i > 16 Then
                            WriteError(Errors(69), True)
                            BuildDALI64 = False
                            Exit Function
                        End If
                        i = i - 1
                        'buscar la ) que cierra el parentesis
                        Do
                            Parenthesis = Parenthesis + 1
                            Ch = MidStr(Equ, Parenthesis, 1)
                        Loop While (Ch Like "[0-9.]") And (Parenthesis < Len(Equ))

                        If Parenthesis >= Len(Equ) Then
                            WriteError(Errors(14) & MidStr(Equ, Parenthesis, Minimum(5, Len(Equ) - Parenthesis)), True)
                            BuildDALI64 = False
                            Exit Function
                        End If
                        If MidStr(Equ, Parenthesis, 1) <> ")" Then
                            Parenthesis = InStr(Equ, ")")
                            If Parenthesis = 0 Then
                                WriteError(Errors(14) & MidStr(Equ, Parenthesis, Minimum(5, Len(Equ) - Parenthesis)), True)
                                BuildDALI64 = False
                                Exit Function
                            End If
                        Else
                            GoTo NextOneDALI
                        End If
                    Case Else
                        Exit Do
                End Select
NextOneDALI:
            Loop

            ' Negated input: the reference starts after "!" and the I/V letter, so two characters
            ' are cut, and the letter to test for V is at Parenthesis + 1. Bit 128 of the flag
            ' byte marks the negation.
            If St = "!" Then
                GetID(ExtractID(RightStr(Equ, Len(Equ) - 2)), IAdd, IPun, False)
                ' A V reference marks the input virtual in VInfo, unless the input module type is
                ' 74.
                If (MidStr(Equ, Parenthesis + 1, 1) = "V") And (DFINType(IAdd) <> 74) Then
                    VInfo(IAdd, IPun) = True
                End If
                ' Example: mode U (32) on input point 3, negated, gives a flag byte of 2 Or 128 Or
                ' 32 = 162.
                PutInEqu(OAdd, OPun, Index, IAdd)
                PutInEqu(OAdd, OPun, Index + 1, (IPun - 1) Or 128 Or VanBT)
                PutInEqu(OAdd, OPun, Index + 2, OPun)
                PutInEqu(OAdd, OPun, Index + 3, i)

            ElseIf St = "I" OrElse St = "V" Then
                If VanBT = 0 Then
                    WriteError(Errors(109), True)
                    BuildDALI64 = False
                    Exit Function
                End If

                ' Only the I/V letter precedes the reference here, so one character is cut.
                GetID(ExtractID(RightStr(Equ, Len(Equ) - 1)), IAdd, IPun, False)
                If (MidStr(Equ, Parenthesis, 1) = "V") And (DFINType(IAdd) <> 74) Then
                    VInfo(IAdd, IPun) = True
                End If
                PutInEqu(OAdd, OPun, Index, IAdd)
                PutInEqu(OAdd, OPun, Index + 1, (IPun - 1) Or VanBT)
                PutInEqu(OAdd, OPun, Index + 2, OPun)
                PutInEqu(OAdd, OPun, Index + 3, i)
            Else
                ' Neither "!" nor I/V: reports an excerpt from the current position.
                GoTo ErrBuildDALI
            End If

            ' Records that this input point is referenced by an equation.
            UsedInp(IAdd, IPun) = True

            Index = Index + 4

            ' Skips the reference (I, V, "!", digits and dots) from the term's first character. It
            ' stops on the separator before the next term, which the next outer pass cuts through.
            ' The separator itself is not stored.
            Do
                Parenthesis = Parenthesis + 1
                Ch = MidStr(Equ, Parenthesis, 1)
            Loop While (Ch Like "[IV!0-9.]") And (Parenthesis < Len(Equ))

            ' Nothing follows the reference, so the equation is complete.
            If Parenthesis >= Len(Equ) Then
                Exit Do
            End If


            ' The check runs after writing, so a full table fails only when another term follows.
            ' After 64 records Index is 256, and a 65th term gives error 21.
            If Index >= EESize Then
                WriteError(Errors(21) & Format(OAdd, "") & "." & Format(OPun, ""), True)
                BuildDALI64 = False
                Exit Function
            End If

        Loop

        ' Byte count of the equation: four per term.
        OInfo(OAdd, OPun).EquLen = Index 'Total nuevo de macros

        BuildDALI64 = True

        Exit Function

ErrBuildDALI:
        WriteError(Errors(14) & MidStr(Equ, Parenthesis, Minimum(5, Len(Equ) - Parenthesis)), True)
        BuildDALI64 = False
        Exit Function

' The result is set True only just before Exit Function, so a runtime error returns False after
' message 22.
ErrHandler:
        WriteError(Errors(22), True)

    End Function

    '-- Toggle Logic ----------------------------------------------

    Function BuildToggleLogic(ByVal Equ As String) As Boolean
        ' Builds a toggle equation for an output "O..." or a virtual output "V...". Terms have
        ' optional S, R or T prefixes and are joined by "&" or "|". Each term becomes a 2-byte
        ' record; with extended notation there is a 2-byte header, and records are 3 bytes when
        ' prefixes occur. IDCode and TOut are set from the output kind and an optional timeout
        ' before "=". SortToggle and AddDummyToggle may then rewrite the records.
        Dim St As String
        Dim Ch As String
        Dim i As Integer
        Dim WBegin As Boolean
        Dim [WEnd] As Boolean
        Dim WOneChange As Boolean
        Dim ZToPC As Boolean
        Dim Parenthesis As Integer
        Dim VanBT As Byte
        Dim IsVirtual As Boolean
        Dim j As Integer
        Dim m As Integer

        On Error GoTo ErrHandler

        ' Same shared Index and EESize reset as in BuildDALI64.
        Index = 0

        EESize = 256

        ' The first character chooses a real (O) or virtual (V) output; anything else is error 16.
        If MidStr(Equ, 1, 1) = "O" Then
            IsVirtual = False
        ElseIf MidStr(Equ, 1, 1) = "V" Then
            IsVirtual = True
        Else
            GoTo ErrTL
        End If

        Equ = RightStr(Equ, Len(Equ) - 1)

        GetID(ExtractID(Equ), OAdd, OPun, False)

        ' An output that already holds equation bytes, or is marked used, cannot take a second
        ' equation.
        If OInfo(OAdd, OPun).EquLen <> 0 Then
            WriteError(Errors(17) & Format(OAdd, "") & "." & Format(OPun, ""), True)
            BuildToggleLogic = False
            Exit Function
        ElseIf UsedOut(OAdd, OPun) Then
            WriteError(Errors(17) & Format(OAdd, "") & "." & Format(OPun, ""), True)
            BuildToggleLogic = False
            Exit Function
        End If

        Parenthesis = InStr(Equ, "=")

        If Parenthesis = 0 Then
            WriteError(Errors(18), True)
            BuildToggleLogic = False
            Exit Function
        End If

        If IsVirtual Then

            ' On a type-74 module, a virtual output must use points 5 to 8. On other modules,
            ' addresses 1, 5, 9 and so on, where (OAdd - 1) Mod 4 = 0, are refused, and the code
            ' becomes 69.
            If DFOUTType(OAdd) = 74 Then
                If (OPun < 5) Or (OPun > 8) Then
                    GoTo ErrTL
                End If
                OInfo(OAdd, OPun).IDCode = 74
                OInfo(OAdd, OPun).TOut = (0)
            Else
                If (OAdd - 1) Mod 4 = 0 Then
                    GoTo ErrTL
                End If
                OInfo(OAdd, OPun).IDCode = 69
                OInfo(OAdd, OPun).TOut = (0)
            End If
            VInfo(OAdd, OPun) = True
        Else
            ' Real outputs: points below 3 get code 34, the others 66.
            If OPun < 3 Then
                OInfo(OAdd, OPun).IDCode = 34
                OInfo(OAdd, OPun).TOut = (0)
            Else
                OInfo(OAdd, OPun).IDCode = 66
                OInfo(OAdd, OPun).TOut = (0)
            End If
        End If

        UsedOut(OAdd, OPun) = True
        ' Nothing after "=": writes a 2-byte empty record and takes the module type as IDCode when
        ' it is non-zero. It then goes straight to storing the length, with WOneChange still
        ' False.
        If Parenthesis = Len(Equ) Then
            If DFOUTType(OAdd) Then OInfo(OAdd, OPun).IDCode = DFOUTType(OAdd)
            OInfo(OAdd, OPun).TOut = (0)
            PutInMap(OAdd, OPun, (0))
            PutInEqu(OAdd, OPun, Index, (0))
            PutInEqu(OAdd, OPun, Index + 1, (0))
            Index = Index + 2
            GoTo ZToPCTAV
        End If

        ' A ")" just before "=" closes a timeout, whose value from ExtractTO goes to TOut. Virtual
        ' outputs also get a warning. For real outputs on modules not of type 217, 10 or 74, a
        ' non-zero timeout on point 4 is error 54.
        If MidStr(Equ, Parenthesis - 1, 1) = ")" Then
            If IsVirtual Then
                i = Val(ExtractTO(LeftStr(Equ, Parenthesis - 1)))
                OInfo(OAdd, OPun).TOut = (i)
                WriteWarning(Warnings(6) & "4.5", True)
            Else
                i = Val(ExtractTO(LeftStr(Equ, Parenthesis - 1)))
                If (DFOUTType(OAdd) <> 217) And (DFOUTType(OAdd) <> 10) And (DFOUTType(OAdd) <> 74) Then
                    If (i <> 0) And (OPun = 4) Then
                        WriteError(Errors(54), True)
                        BuildToggleLogic = False
                        Exit Function
                    End If
                End If
                OInfo(OAdd, OPun).TOut = (i)
            End If
        End If

        ' The flags come from substring searches over the whole text. WOneChange is set when a T
        ' prefix precedes an input reference, WBegin for S or R prefixes. They decide the record
        ' size and whether sorting runs.
        WOneChange = False
        WBegin = False
        [WEnd] = False
        ZToPC = False
        If InStr(Equ, "TI") Then WOneChange = True
        If InStr(Equ, "T!I") Then WOneChange = True
        If InStr(Equ, "TV") Then WOneChange = True
        If InStr(Equ, "T!V") Then WOneChange = True

        If InStr(Equ, "SI") Then WBegin = True
        If InStr(Equ, "S!I") Then WBegin = True
        If InStr(Equ, "SV") Then WBegin = True
        If InStr(Equ, "S!V") Then WBegin = True
        If InStr(Equ, "RI") Then WBegin = True
        If InStr(Equ, "R!I") Then WBegin = True
        If InStr(Equ, "RV") Then WBegin = True
        If InStr(Equ, "R!V") Then WBegin = True

        ' The extended header is 0, then 130 when prefixes make records 3 bytes, else 129. The
        ' leading 0 is what SortToggle uses to choose the extended layout.
        If ExtendedNotation(OAdd, OPun) Then
            PutInEqu(OAdd, OPun, Index, 0)
            If WBegin Or WOneChange Then
                PutInEqu(OAdd, OPun, Index + 1, 130)
            Else
                PutInEqu(OAdd, OPun, Index + 1, 129)
            End If
            Index = Index + 2
        End If

        ' One outer pass per term. VanBT is cleared, so an unprefixed term gets mode 0.
        Do
            VanBT = 0

            Do
                ' Cuts through the previous position ("=" on the first pass, then a prefix letter
                ' or the separator). j and m are the positions of the first "|" and "&" in the
                ' remaining text, used below to find the operator after this term.
                Equ = RightStr(Equ, Len(Equ) - Parenthesis)
                Parenthesis = 1 'Para que no pase por la variable
                j = InStr(Equ, "|")
                m = InStr(Equ, "&")
                St = MidStr(Equ, Parenthesis, 1)
                ' S, R and T give mode 64, 32 and 96, and a later letter overrides an earlier one.
                ' ZToPC is cleared for prefixed terms and set below for unprefixed ones, so it
                ' always describes the current term.
                If St = "S" Then
                    VanBT = 64
                    ZToPC = False
                ElseIf St = "R" Then
                    VanBT = 32
                    ZToPC = False
                ElseIf St = "T" Then
                    VanBT = 96
                    ZToPC = False
                Else
                    Exit Do
                End If
            Loop

            If St = "!" Then
                If VanBT = 0 Then ZToPC = True
                ' Negation is bit 16 of the flag byte in extended layout and bit 4 in compact
                ' layout. In extended layout with prefixes, the mode goes into a third byte; in
                ' compact layout it is merged into the flag byte.
                GetID(ExtractID(RightStr(Equ, Len(Equ) - 2)), IAdd, IPun, False)
                If (MidStr(Equ, Parenthesis + 1, 1) = "V") And (DFINType(IAdd) <> 74) Then
                    VInfo(IAdd, IPun) = True
                End If
                PutInMap(OAdd, OPun, IAdd)
                If ExtendedNotation(OAdd, OPun) Then
                    PutInEqu(OAdd, OPun, Index, IAdd)
                    PutInEqu(OAdd, OPun, Index + 1, IPun - 1 Or 16)
                    If WBegin Or WOneChange Then PutInEqu(OAdd, OPun, Index + 2, VanBT)
                Else
                    PutInEqu(OAdd, OPun, Index, IAdd)
                    PutInEqu(OAdd, OPun, Index + 1, (IPun - 1) Or 4 Or VanBT)
                End If

            ElseIf St = "I" OrElse St = "V" Then
                If VanBT = 0 Then ZToPC = True
                ' Plain input: same records without the negation bit. Example in compact layout: R
                ' on point 2 gives a flag byte of 1 Or 32 = 33.
                GetID(ExtractID(RightStr(Equ, Len(Equ) - 1)), IAdd, IPun, False)
                If (MidStr(Equ, Parenthesis, 1) = "V") And (DFINType(IAdd) <> 74) Then
                    VInfo(IAdd, IPun) = True
                End If
                PutInMap(OAdd, OPun, IAdd)
                If ExtendedNotation(OAdd, OPun) Then
                    PutInEqu(OAdd, OPun, Index, IAdd)
                    PutInEqu(OAdd, OPun, Index + 1, (IPun - 1))
                    If WBegin Or WOneChange Then PutInEqu(OAdd, OPun, Index + 2, VanBT)
                Else
                    PutInEqu(OAdd, OPun, Index, IAdd)
                    PutInEqu(OAdd, OPun, Index + 1, (IPun - 1) Or VanBT)
                End If
            Else
                GoTo ErrorInEqu
            End If
            UsedInp(IAdd, IPun) = True

            ' No operator remains, so this is the last term. An unprefixed last term sets WEnd.
            If m = 0 And j = 0 Then
                If ZToPC Then [WEnd] = True
            Else

                ' "&" is the nearer operator. AND goes to the term's flag byte as 32 in extended
                ' layout or 8 in compact layout, and the mode byte is written again.
                If m <> 0 And (j > m Or j = 0) Then
                    If ExtendedNotation(OAdd, OPun) Then
                        PutInEqu(OAdd, OPun, Index + 1, 32)
                        If WBegin Or WOneChange Then PutInEqu(OAdd, OPun, Index + 2, VanBT)
                    Else
                        PutInEqu(OAdd, OPun, Index + 1, 8)
                    End If
                End If

                ' "|" is the nearer operator. OR goes to the flag byte as 64 or 16, and an
                ' unprefixed term before "|" also sets WEnd.
                If j <> 0 And (m > j Or m = 0) Then
                    If ZToPC Then [WEnd] = True
                    If ExtendedNotation(OAdd, OPun) Then
                        PutInEqu(OAdd, OPun, Index + 1, 64)
                        If WBegin Or WOneChange Then PutInEqu(OAdd, OPun, Index + 2, VanBT)
                    Else
                        PutInEqu(OAdd, OPun, Index + 1, 16)
                    End If
                End If

            End If

            ' An unprefixed term at the end of the equation or of an OR group is error 33 once the
            ' equation contains a T prefix.
            If [WEnd] And WOneChange Then GoTo ErrTL2

            ' Advances by the record size: 3 bytes in extended layout with prefixes, otherwise 2.
            If ExtendedNotation(OAdd, OPun) Then
                If WBegin Or WOneChange Then
                    Index = Index + 3
                Else
                    Index = Index + 2
                End If
            Else
                Index = Index + 2
            End If

            ' Skips the input reference, as in BuildDALI64, to reach the separator of the next
            ' term.
            Do
                Parenthesis = Parenthesis + 1
                Ch = MidStr(Equ, Parenthesis, 1)
            Loop While (Ch Like "[IV!0-9.]") And (Parenthesis < Len(Equ))

            If Parenthesis >= Len(Equ) Then
                Exit Do
            End If


            ' Same overflow rule as the DALI builder: 128 compact records fill 256 bytes, and a
            ' further term is error 21.
            If Index >= EESize Then
                WriteError(Errors(21) & Format(OAdd, "") & "." & Format(OPun, ""), True)
                BuildToggleLogic = False
                Exit Function
            End If

        Loop

ZToPCTAV:
        ' Reached after the last term and from the empty-equation shortcut.
        OInfo(OAdd, OPun).EquLen = Index 'Total nuevo de macros

        ' Records are reordered when a T prefix was seen or ToggleWithoutT is set. That flag also
        ' requires AddDummyToggle to succeed, or error 21 is reported.
        If WOneChange Or ToggleWithoutT Then SortToggle(OInfo(OAdd, OPun))

        If ToggleWithoutT Then
            If Not AddDummyToggle(OInfo(OAdd, OPun)) Then
                GoTo ErrorAdress
            End If
        End If

        BuildToggleLogic = True
        Exit Function

' Error exits: each writes its message and returns False.
ErrTL:
        WriteError(Errors(16), True)
        BuildToggleLogic = False
        Exit Function
ErrTL2:
        WriteError(Errors(33), True)
        BuildToggleLogic = False
        Exit Function
ErrorAdress:
        WriteError(Errors(21) & Format(OAdd, "") & "." & Format(OPun, ""), True)
        BuildToggleLogic = False
        Exit Function
ErrorInEqu:
        WriteError(Errors(14) & MidStr(Equ, Parenthesis, Minimum(5, Len(Equ) - Parenthesis)), True)
        BuildToggleLogic = False
        Exit Function
' A runtime error returns False after message 22.
ErrHandler:
        WriteError(Errors(22), True)

    End Function

    '-- SORT TOGGLES ----------------------------------------------------------

    Sub SortToggle(ByRef OInfo As t_EEMAP)
        ' Reorders one toggle equation in place so groups with a smaller mode code come first. A
        ' group is a prefixed record plus the unprefixed records before it. When a later group has
        ' a smaller mode, it moves in front of the current group with its OR bit set, and the
        ' current group goes to the end. The scan then restarts. The routine returns when a full
        ' scan moves nothing, or when it reaches a prefixed record with no operator bits.
        Dim TempEqu As t_EEMAP
        Dim St1 As Byte, St2 As Byte
        Dim ActT As Integer, TempT As Integer
        Dim TempM As Integer
        Dim ActT1 As Integer, ActT2 As Integer
        Dim TempT1 As Integer, TempT2 As Integer
        Dim Ind As Integer
        Dim k As Integer, l As Integer
        Dim J As Integer

        ' With On Error Resume Next, a failing statement is skipped and the loops carry on.
        On Error Resume Next
        ' TempEqu is scratch space of 257 bytes; only the first J bytes are copied back.
        ReDim TempEqu.Dep(256)
        ReDim TempEqu.Equation(256)


        J = OInfo.EquLen

        ' A non-zero first byte selects the compact layout. The extended layout starts with the 0
        ' header byte, and its records start at offset 2.
        If OInfo.Equation(0) Then
            Do
                Do
                    ActT = 0 : TempM = 0
                    ' Compact scan: 2-byte records with mode bits 32/64 (mask 96) and operator
                    ' bits 8/16 (mask 24) in the second byte. TempM marks where the current group
                    ' begins.
                    For ActT = 0 To J - 1 Step 2
                        If OInfo.Equation(ActT + 1) And 96 Then
                            ActT1 = ActT + 1
                            St1 = OInfo.Equation(ActT1)
                            ' A prefixed record without operator bits is the final term, so
                            ' nothing after it is reordered.
                            If (St1 And 24) = 0 Then Exit Sub
                            TempT = ActT + 2
                            For Ind = TempT To J - 1 Step 2
                                If OInfo.Equation(Ind + 1) And 96 Then
                                    TempT1 = Ind + 1
                                    St2 = OInfo.Equation(TempT1)
                                    ' Example: records [a1, 64 Or 16 Or p1] [a2, 32 Or p2]. 64 >
                                    ' 32, so the result is [a2, 32 Or 16 Or p2] [a1, 64 Or p1].
                                    ' The restarted scan sees 32 before 64 and stops at the last
                                    ' record, which has no operator bits.
                                    If (St1 And 96) > (St2 And 96) Then
                                        For k = 0 To TempM - 1
                                            TempEqu.Equation(k) = OInfo.Equation(k)
                                        Next
                                        ' Copies the later group, from TempT through its flag byte
                                        ' TempT1, right after the unchanged bytes before TempM,
                                        ' then sets its OR bit.
                                        For k = 0 To TempT1 - TempT
                                            TempEqu.Equation(TempM + k) = OInfo.Equation(TempT + k)
                                        Next
                                        l = TempM + TempT1 - TempT
                                        TempEqu.Equation(l) = (TempEqu.Equation(l) Or 16)
                                        l = l + 1
                                        ' Copies the records after the current group that lie
                                        ' outside the moved block, adding the OR bit to each
                                        ' prefixed one.
                                        For k = ActT1 + 1 To J - 1 Step 2
                                            If ((k < TempT) Or (k > TempT1)) Then
                                                TempEqu.Equation(l) = OInfo.Equation(k)
                                                TempEqu.Equation(l + 1) = OInfo.Equation(k + 1)
                                                If TempEqu.Equation(l + 1) And 96 Then TempEqu.Equation(l + 1) = (TempEqu.Equation(l + 1) Or 16)
                                                l = l + 2
                                            End If
                                        Next
                                        ' Appends the current group, from TempM through its flag
                                        ' byte, then clears bit 16 (And 239) on the final byte so
                                        ' the new last record has no OR.
                                        For k = 0 To ActT1 - TempM
                                            TempEqu.Equation(l) = OInfo.Equation(TempM + k)
                                            l = l + 1
                                        Next
                                        TempEqu.Equation(l - 1) = (TempEqu.Equation(l - 1) And 239)
                                        For k = 0 To J - 1
                                            OInfo.Equation(k) = TempEqu.Equation(k)
                                        Next
                                        ' Restarts the scan on the rewritten bytes.
                                        GoTo ContinueNTOG
                                    Else
                                        ' These two are in order, so the next block to compare
                                        ' starts after this group.
                                        TempT = TempT1 + 1
                                    End If
                                End If
                            Next
                            ' The next group starts right after the current prefixed record.
                            TempM = ActT1 + 1
                        End If
                    Next
                    ' A full scan without a move ends the sort.
                    Exit Sub
ContinueNTOG:
                Loop
            Loop

        Else

            ' Extended scan: 3-byte records from offset 2 (address, flag byte, mode byte). The
            ' mode is tested in the third byte; AND/OR are 32/64 in the flag byte.
            Do
                Do
                    ActT = 2 : TempM = 2
                    For ActT = 2 To J - 1 Step 3
                        If OInfo.Equation(ActT + 2) And 96 Then
                            ActT2 = ActT + 1
                            St1 = OInfo.Equation(ActT2)
                            If (St1 And 96) = 0 Then Exit Sub
                            ActT1 = ActT + 2
                            ' St1 is reloaded with the mode byte for the comparison.
                            St1 = OInfo.Equation(ActT1)
                            TempT = ActT + 3
                            For Ind = TempT To J - 1 Step 3
                                If OInfo.Equation(Ind + 2) And 96 Then
                                    TempT1 = Ind + 1
                                    TempT2 = Ind + 2
                                    St2 = OInfo.Equation(TempT2)
                                    ' Same move as the compact branch, except OR is bit 64 on the
                                    ' flag byte, one before the mode byte. It is cleared with And
                                    ' 191 on the second-last byte written.
                                    If (St1 And 96) > (St2 And 96) Then
                                        For k = 0 To TempM - 1
                                            TempEqu.Equation(k) = OInfo.Equation(k)
                                        Next k
                                        For k = 0 To TempT2 - TempT
                                            TempEqu.Equation(TempM + k) = OInfo.Equation(TempT + k)
                                        Next k
                                        ' l lands on the moved record's flag byte, just before its
                                        ' mode byte at TempT2.
                                        l = TempM + TempT2 - TempT - 1
                                        TempEqu.Equation(l) = (TempEqu.Equation(l) Or 64)
                                        l = l + 2
                                        For k = ActT1 + 1 To J - 1 Step 3
                                            If (k < TempT) Or (k > TempT2) Then
                                                TempEqu.Equation(l) = OInfo.Equation(k)
                                                TempEqu.Equation(l + 1) = OInfo.Equation(k + 1)
                                                TempEqu.Equation(l + 2) = OInfo.Equation(k + 2)
                                                ' For prefixed records among the rest, the OR bit is
                                                ' set on the flag byte in front of the mode byte.
                                                If TempEqu.Equation(l + 2) And 96 Then TempEqu.Equation(l + 1) = (TempEqu.Equation(l + 1) Or 64)
                                                l = l + 3
                                            End If
                                        Next k
                                        For k = 0 To ActT1 - TempM
                                            TempEqu.Equation(l) = OInfo.Equation(TempM + k)
                                            l = l + 1
                                        Next k
                                        TempEqu.Equation(l - 2) = (TempEqu.Equation(l - 2) And 191)
                                        For k = 0 To J - 1
                                            OInfo.Equation(k) = TempEqu.Equation(k)
                                        Next k
                                        GoTo ContinueEXTOG
                                    Else
                                        TempT = TempT2 + 1
                                    End If
                                End If
                            Next Ind
                            TempM = ActT1 + 1
                        End If
                    Next
                    ' A full scan without a move ends the sort.
                    Exit Sub
ContinueEXTOG:
                Loop
            Loop

        End If

    End Sub

End Module
