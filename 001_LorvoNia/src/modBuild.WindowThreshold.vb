' Compiles one text equation per output point into a byte sequence in OInfo(OAdd, OPun).Equation,
' written through PutInEqu at the module-wide Index counter, which EESize caps at 256 bytes.
' BuildWindow handles window and logic lines, and BuildThreshold handles comparison lines. Each
' builder rejects an output point that already has an equation or usage flag, sets its IDCode and
' TOut, and records the points it touches in UsedOut, UsedInp and VInfo, and the feeding input
' modules through PutInMap. AddDummyToggle appends one more OR-ed term to an equation built
' earlier. SetType and CheckDeclaration then read the codes and flags the builders left, reconcile
' IDCode with DFOUTType and warn about points on undeclared modules; failures are reported through
' WriteError and give False.
Partial Module modBuild
    'Add dummy information ---------------------------------------------------
    Function AddDummyToggle(ByRef OInfo As modPublic.t_EEMAP) As Boolean
        ' Appends a fixed term after the current end (EquLen) and ORs it to the previous term. The
        ' first byte decides the layout, since a zero there is how the extended header written by
        ' BuildWindow and BuildThreshold begins.
        Dim Pos As Integer
        Pos = OInfo.EquLen
        ' Plain layout: terms are two bytes with the operator in the second byte, so for a term
        ' without window parameters &H10, the code BuildWindow writes for "|" in plain notation,
        ' goes into the last byte. For example, with EquLen 4, bytes 4 and 5 are written and
        ' EquLen becomes 6.
        If OInfo.Equation(0) <> 0 Then
            OInfo.Equation(Pos - 1) = OInfo.Equation(Pos - 1) Or &H10
            OInfo.Equation(Pos + 0) = 0
            OInfo.Equation(Pos + 1) = &H60
            OInfo.EquLen = OInfo.EquLen + 2
            ' Index is advanced by the same amount as EquLen, and the limit test below compares
            ' Index, not EquLen, against EESize.
            Index = Index + 2
        Else
            ' Extended layout: terms are three bytes with the operator in the middle, so &H40,
            ' BuildWindow's extended "|" code, goes into the byte two before the end, and three
            ' bytes are appended.
            OInfo.Equation(Pos - 2) = OInfo.Equation(Pos - 2) Or &H40
            OInfo.Equation(Pos + 0) = 0
            OInfo.Equation(Pos + 1) = 0
            OInfo.Equation(Pos + 2) = &H60
            OInfo.EquLen = OInfo.EquLen + 3
            Index = Index + 3
        End If
        ' False signals that the equation reached the EESize limit left by the builders; the bytes
        ' are written either way.
        If Index >= EESize Then
            Return False
        Else
            Return True
        End If
    End Function

    'Build windows ------------------------------------------------------------
    Function BuildWindow(ByVal Equ As String) As Boolean
        Dim CurChar, TempChar As String
        Dim OrPos, AndPos As Integer
        Dim Chk As Integer
        Dim Chk2 As Boolean
        Dim WindType As Byte
        Dim TempNum, TempIndex As Integer
        On Error GoTo l1
        ' Index restarts at 0 for each equation; it is module-level, and AddDummyToggle also
        ' advances it.
        Index = 0
        If MidStr(Equ, 1, 1) <> "O" Then
            WriteError(Errors(16), True) : Return False
        Else
            EESize = 256
            ' After the leading "O" is dropped, GetID is relied on to set OAdd and OPun, which
            ' address every later OInfo, UsedOut and ExtendedNotation access.
            Equ = RightStr(Equ, Len(Equ) - 1)
            GetID(ExtractID(Equ), OAdd, OPun, False)
        End If
        ' An output point may be defined only once: a non-zero EquLen and a UsedOut flag from an
        ' earlier line both give error 17 with the point id.
        If (OInfo(OAdd, OPun).EquLen <> 0) Then
            WriteError(Errors(17) & Format(OAdd) & "." & Format(OPun), True) : Return False
        End If
        If UsedOut(OAdd, OPun) Then
            WriteError(Errors(17) & Format(OAdd) & "." & Format(OPun), True) : Return False
        End If
        ' Chk holds the position of "=" and serves both to find a timeout just before it and as
        ' the first cut of the term loop.
        Chk = InStr(Equ, "=")
        If Chk = 0 Then
            WriteError(Errors(18), True) : Return False
        End If
        'set type of output
        If DFOUTType(OAdd) = 10 Then
            OInfo(OAdd, OPun).IDCode = &HA
            Select Case OPun
                Case 1
                    DFINType(OAdd + 1) = &H1A
                    DFOUTType(OAdd + 1) = &H1A
                Case 3
                    DFINType(OAdd + 2) = &H1A
                    DFOUTType(OAdd + 2) = &H1A
                Case 5
                    DFINType(OAdd + 3) = &H1A
                    DFOUTType(OAdd + 3) = &H1A
                Case 7
                    DFINType(OAdd + 4) = &H1A
                    DFOUTType(OAdd + 4) = &H1A
            End Select
        ElseIf DFOUTType(OAdd) = &H4A Then
            OInfo(OAdd, OPun).IDCode = &H4A
            Select Case OPun
                Case 1
                    DFINType(OAdd + 1) = &H5A
                    DFOUTType(OAdd + 1) = &H5A
                Case 3
                    DFINType(OAdd + 2) = &H5A
                    DFOUTType(OAdd + 2) = &H5A
            End Select
        Else
            OInfo(OAdd, OPun).IDCode = &H24
        End If
        ' The default TOut is 60. When the character just before "=" is ")", the value ExtractTO
        ' takes from the left side replaces it, and Val turns non-numeric text into 0.
        OInfo(OAdd, OPun).TOut = 60
        If MidStr(Equ, Chk - 1, 1) = ")" Then
            TempNum = Val(ExtractTO(LeftStr(Equ, Chk - 1)))
            OInfo(OAdd, OPun).TOut = TempNum
        End If
        UsedOut(OAdd, OPun) = True

        'check for calculated windows
        Chk2 = False
        ' Any "G(" anywhere in the line switches the whole equation to extended notation, with a
        ' 0, &H84 header and three-byte terms; a flag already set for this point has the same
        ' effect.
        If InStr(Equ, "G(") <> 0 Then ExtendedNotation(OAdd, OPun) = True
        If ExtendedNotation(OAdd, OPun) Then PutInEqu(OAdd, OPun, Index, 0) : PutInEqu(OAdd, OPun, Index + 1, &H84) : Index = Index + 2

        ' There is one pass per term, and WindType, which collects the prefix bits, is reset for
        ' every term.
        Do
            WindType = 0
            ' Reads prefix letters until the input letter. Each pass first cuts Chk characters:
            ' the first pass cuts through "=", later passes through the operator, "HP" cuts two,
            ' and "H(12)" cuts through the ")".
            Do
                Equ = RightStr(Equ, Len(Equ) - Chk)
                Chk = 1
                OrPos = InStr(Equ, "|")
                AndPos = InStr(Equ, "&")
                CurChar = MidStr(Equ, Chk, 1)
                If CurChar = "H" Then
                    WindType = &HA8
                ElseIf CurChar = "G" Then
                    WindType = &HB0
                    Chk2 = False
                    WindType = WindType Or &H40
                    TempIndex = 0
                    ' G takes a number from 0 to 100 into TempNum, sets the parameter bit &H40 and
                    ' jumps to the closing parenthesis. WindType &HF0 and that TempNum reach the
                    ' term only when the input letter follows directly, because a later H, O or C
                    ' overwrites WindType and zeroes TempNum.
                    TempNum = Fix(Val_(MidStr(Equ, Chk + 2, 4)))
                    If TempNum < 0 Or TempNum > 100 Then
                        WriteError(Errors(25), True) : Return False
                    End If
                    Chk = InStr(Equ, ")")
                    If Chk = 0 Then
                        WriteError(Errors(14) & MidStr(Equ, Chk, Minimum(5, Len(Equ) - Chk)), True) : Return False
                    End If
                    Continue Do
                ElseIf CurChar = "O" Then
                    WindType = &H80
                ElseIf CurChar = "C" Then
                    WindType = &HA0
                Else : Exit Do
                End If
                Chk2 = False
                TempNum = 0
                TempIndex = 0
                ' P and "(n)" both set the parameter bit &H40. P stores &HFF as the first
                ' parameter and "(n)" stores n (0 to 255) as the second, and both may appear
                ' together: "HP(3)" gives TempNum &HFF and TempIndex 3.
                If MidStr(Equ, Chk + 1, 1) = "P" Then WindType = WindType Or &H40 : TempNum = &HFF : Chk = Chk + 1
                If MidStr(Equ, Chk + 1, 1) = "(" Then
                    WindType = WindType Or &H40
                    TempIndex = Fix(Val_(MidStr(Equ, Chk + 2, 4)))
                    If TempIndex < 0 Or TempIndex > &HFF Then
                        WriteError(Errors(26), True) : Return False
                    End If
                    Chk = InStr(Equ, ")")
                    If Chk = 0 Then
                        WriteError(Errors(14) & MidStr(Equ, Chk, Minimum(5, Len(Equ) - Chk)), True) : Return False
                    End If
                End If
            Loop
            ' In a negated term the id starts two characters in, and the negation bit is &H10 in
            ' extended form or &H4 in plain form.
            If CurChar = "!" Then
                If WindType = 0 Then Chk2 = True
                GetID(ExtractID(RightStr(Equ, Len(Equ) - 2)), IAdd, IPun, False)
                ' A "V" input marks the point virtual unless the input module's type is &H4A.
                If MidStr(Equ, Chk + 1, 1) = "V" And DFINType(IAdd) <> &H4A Then VInfo(IAdd, IPun) = True
                PutInMap(OAdd, OPun, IAdd)
                ' Extended terms are the address, then IPun - 1 with flags, then WindType. Plain
                ' terms pack IPun - 1 and WindType into one byte, so IAdd 2 and IPun 3 with an H
                ' prefix give 2, &HAA.
                If ExtendedNotation(OAdd, OPun) Then PutInEqu(OAdd, OPun, Index, IAdd) : PutInEqu(OAdd, OPun, Index + 1, (IPun - 1) Or &H10) : PutInEqu(OAdd, OPun, Index + 2, WindType) Else PutInEqu(OAdd, OPun, Index, IAdd) : PutInEqu(OAdd, OPun, Index + 1, (IPun - 1) Or &H4 Or WindType)
            ElseIf (CurChar = "I" Or CurChar = "V") Then
                If WindType = 0 Then Chk2 = True
                GetID(ExtractID(RightStr(Equ, Len(Equ) - 1)), IAdd, IPun, False)
                If MidStr(Equ, Chk, 1) = "V" And DFINType(IAdd) <> &H4A Then VInfo(IAdd, IPun) = True
                PutInMap(OAdd, OPun, IAdd)
                If ExtendedNotation(OAdd, OPun) Then PutInEqu(OAdd, OPun, Index, IAdd) : PutInEqu(OAdd, OPun, Index + 1, IPun - 1) : PutInEqu(OAdd, OPun, Index + 2, WindType) Else PutInEqu(OAdd, OPun, Index, IAdd) : PutInEqu(OAdd, OPun, Index + 1, (IPun - 1) Or WindType)
            Else
                WriteError(Errors(14) & MidStr(Equ, Chk, Minimum(5, Len(Equ) - Chk)), True) : Return False
            End If
            ' UsedInp is indexed by IPun as read, while the equation stores IPun - 1.
            UsedInp(IAdd, IPun) = True
            ' AndPos and OrPos are the first "&" and "|" anywhere in the rest of the line, so the
            ' nearer one is the operator after this term, and neither means this is the last term.
            ' A term without a window prefix must therefore be followed by "&"; as a last or OR-ed
            ' term it gives error 31.
            If AndPos = 0 And OrPos = 0 Then
                If Chk2 Then WriteError(Errors(31), True) : Return False
            Else
                ' The operator code goes to the term's second byte position: &H20 or &H40 in
                ' extended form, &H8 or &H10 in plain form.
                If AndPos <> 0 And (AndPos < OrPos Or OrPos = 0) Then
                    If ExtendedNotation(OAdd, OPun) Then
                        PutInEqu(OAdd, OPun, Index + 1, &H20)
                    Else : PutInEqu(OAdd, OPun, Index + 1, &H8)
                    End If
                End If
                If OrPos <> 0 And (OrPos < AndPos Or AndPos = 0) Then
                    If Chk2 Then
                        WriteError(Errors(31), True) : Return False
                    Else
                        If ExtendedNotation(OAdd, OPun) Then
                            PutInEqu(OAdd, OPun, Index + 1, &H40)
                        Else : PutInEqu(OAdd, OPun, Index + 1, &H10)
                        End If
                    End If
                End If
            End If
            ' Terms with parameters get TempNum and then TempIndex after their base bytes, so a
            ' term takes 2 or 4 bytes in plain form and 3 or 5 bytes in extended form.
            If (WindType And &H40) <> 0 Then
                If ExtendedNotation(OAdd, OPun) Then
                    PutInEqu(OAdd, OPun, Index + 3, TempNum)
                    PutInEqu(OAdd, OPun, Index + 4, TempIndex)
                Else
                    PutInEqu(OAdd, OPun, Index + 2, TempNum)
                    PutInEqu(OAdd, OPun, Index + 3, TempIndex)
                End If
                Index = Index + 2
            End If
            If ExtendedNotation(OAdd, OPun) Then Index = Index + 3 Else Index = Index + 2
            ' Skips the id characters (I, V, !, digits and dot) so that Chk ends on the operator,
            ' which the next pass cuts off together with the term; reaching the end of the line
            ' ends the equation.
            Do
                Chk = Chk + 1
                TempChar = MidStr(Equ, Chk, 1)
            Loop While (TempChar Like "[IV!0-9.]") And Chk < Len(Equ)
            If Chk >= Len(Equ) Then Exit Do
            ' The limit is tested after each term that has a successor.
            If Index >= EESize Then
                WriteError(Errors(21) & Format(OAdd) & "." & Format(OPun), True) : Return False
            End If
        Loop
        ' EquLen is written only on success, so an early error return leaves it 0 while UsedOut is
        ' already set.
        OInfo(OAdd, OPun).EquLen = Index
        Return True
' Any runtime error during the parse, such as an out-of-range array index, ends here with error
' 22.
l1:
        WriteError(Errors(22), True)
        Return False
    End Function

    'Build threshold subschematic -----------------------------------------------
    Function BuildThreshold(ByVal Equ As String) As Boolean
        ' Parses "O<id>=" or "V<id>=" followed by terms of the form
        ' "[A]I<n><op><threshold>[,<second>]" joined by & or |, where op is one of ==, !=, >=, <=,
        ' > and <. TempNum plays the cut role that Chk has in BuildWindow. A non-empty right side
        ' is always stored in extended notation, with a 0, &H87 header and six-byte terms.
        Dim CurChar, TempChar As String
        Dim ThresVal, TempVal As Long
        Dim TempNum As Integer
        Dim OrPos, AndPos As Integer
        Dim WindType As Byte
        Dim IsVirtual As Boolean
        On Error GoTo l1
        Index = 0
        EESize = 256
        ' "V" makes the output a virtual point, whose IDCode depends on the module type, and VInfo
        ' marks it so that CheckDeclaration treats it as virtual.
        If MidStr(Equ, 1, 1) = "O" Then
            IsVirtual = False
        ElseIf MidStr(Equ, 1, 1) = "V" Then
            IsVirtual = True
        Else : WriteError(Errors(16), True) : Return False
        End If
        Equ = RightStr(Equ, Len(Equ) - 1)
        GetID(ExtractID(Equ), OAdd, OPun, False)
        If OInfo(OAdd, OPun).EquLen <> 0 Then
            WriteError(Errors(17) & Format(OAdd) & "." & Format(OPun), True) : Return False
        ElseIf UsedOut(OAdd, OPun) Then
            WriteError(Errors(17) & Format(OAdd) & "." & Format(OPun), True) : Return False
        End If
        TempNum = InStr(Equ, "=")
        If TempNum = 0 Then WriteError(Errors(18), True) : Return False
        If IsVirtual Then
            ' On &H4A modules only points 5 to 8 may be virtual. On other modules, those where
            ' (OAdd - 1) Mod 4 is 0, such as 1, 5 and 9, reject virtual points.
            If DFOUTType(OAdd) = &H4A Then
                If (OPun) < 5 Or OPun > 8 Then WriteError(Errors(16), True) : Return False
                OInfo(OAdd, OPun).IDCode = &H4A : OInfo(OAdd, OPun).TOut = 0
            Else
                If (OAdd - 1) Mod 4 = 0 Then WriteError(Errors(16), True) : Return False
                OInfo(OAdd, OPun).IDCode = &H45 : OInfo(OAdd, OPun).TOut = 0
            End If
            VInfo(OAdd, OPun) = True
        Else
            ' Real outputs get &H22 for points below 3 and &H42 from point 3 up, and TOut is 0 in
            ' every case.
            If (OPun) < 3 Then OInfo(OAdd, OPun).IDCode = &H22 : OInfo(OAdd, OPun).TOut = 0 Else OInfo(OAdd, OPun).IDCode = &H42 : OInfo(OAdd, OPun).TOut = 0
        End If
        UsedOut(OAdd, OPun) = True
        ' When "=" is the last character, the equation is just two zero bytes and the map entry
        ' uses 0.
        If TempNum = Len(Equ) Then
            PutInMap(OAdd, OPun, 0)
            PutInEqu(OAdd, OPun, Index, &H0)
            PutInEqu(OAdd, OPun, Index + 1, &H0)
            Index = Index + 2
        Else
            ExtendedNotation(OAdd, OPun) = True
            PutInEqu(OAdd, OPun, Index, &H0) : PutInEqu(OAdd, OPun, Index + 1, &H87) : Index = Index + 2
            Do
                WindType = 0
' An "A" at the start of a term jumps back here and is cut as a one-character prefix.
loop6:
                Equ = RightStr(Equ, Len(Equ) - TempNum)
                TempNum = 1
                OrPos = InStr(Equ, "|")
                AndPos = InStr(Equ, "&")
                CurChar = MidStr(Equ, TempNum, 1)
                If CurChar = "A" Then
                    GoTo loop6
                ElseIf CurChar = "I" Then
                    GetID(ExtractID(RightStr(Equ, Len(Equ) - 1)), IAdd, IPun, False)
                    ' An input module with no declared type is given &H88, and usage is flagged on
                    ' point 1 whatever point the term names.
                    If DFINType(IAdd) = 0 Then DFINType(IAdd) = &H88
                    PutInMap(OAdd, OPun, IAdd)
                    PutInEqu(OAdd, OPun, Index, IAdd)
                    UsedInp(IAdd, 1) = True
                    ' The id is taken as digits only, so TempNum ends on the first comparison
                    ' character.
                    Do
                        TempNum = TempNum + 1
                        TempChar = MidStr(Equ, TempNum, 1)
                    Loop While (TempChar Like "[0-9]") And TempNum < Len(Equ)
                    CurChar = MidStr(Equ, TempNum, 2)
                    ' Two-character operators are tried first so that ">=" is not read as ">".
                    If CurChar = "==" Then
                        PutInEqu(OAdd, OPun, Index + 1, &H80)
                        TempNum = TempNum + 2
                    ElseIf CurChar = "!=" Then
                        PutInEqu(OAdd, OPun, Index + 1, &H4)
                        TempNum = TempNum + 2
                    ElseIf CurChar = ">=" Then
                        PutInEqu(OAdd, OPun, Index + 1, &H2)
                        TempNum = TempNum + 2
                    ElseIf CurChar = "<=" Then
                        PutInEqu(OAdd, OPun, Index + 1, &H8)
                        TempNum = TempNum + 2
                    Else
                        CurChar = MidStr(Equ, TempNum, 1)
                        If CurChar = ">" Then
                            PutInEqu(OAdd, OPun, Index + 1, &H1)
                            TempNum = TempNum + 1
                        ElseIf CurChar = "<" Then
                            PutInEqu(OAdd, OPun, Index + 1, &H10)
                            TempNum = TempNum + 1
                        Else
                            WriteError(Errors(99), True) : Return False
                        End If
                    End If
                    ' Val_ reads up to six characters of the threshold, and the digit scan then
                    ' stops at ",", an operator or the end.
                    ThresVal = Fix(Val_(MidStr(Equ, TempNum, 6)))
                    Do
                        TempNum = TempNum + 1
                        TempChar = MidStr(Equ, TempNum, 1)
                    Loop While (TempChar Like "[0-9]") And TempNum < Len(Equ)
                    ' An optional ",<n>" gives a second value; otherwise the second value is 0.
                    If (MidStr(Equ, TempNum, 1)) = "," Then
                        TempVal = Fix(Val_(MidStr(Equ, TempNum + 1, 6)))
                    Else
                        TempVal = 0
                    End If
                    ' Both values are stored high byte first in two bytes each, so 1000 becomes 3
                    ' and 232 (3 * 256 + 232).
                    PutInEqu(OAdd, OPun, Index + 2, ThresVal \ &H100)
                    PutInEqu(OAdd, OPun, Index + 3, ThresVal Mod &H100)
                    PutInEqu(OAdd, OPun, Index + 4, TempVal \ &H100)
                    PutInEqu(OAdd, OPun, Index + 5, TempVal Mod &H100)
                    ' The operator code goes to the same byte position as the comparison code, and
                    ' TempNum is set to the operator position so that the next pass cuts through
                    ' it; with no operator left, TempNum = Len ends the loop.
                    If AndPos <> 0 And (AndPos < OrPos Or OrPos = 0) Then
                        PutInEqu(OAdd, OPun, Index + 1, &H20)
                        TempNum = AndPos
                    ElseIf OrPos <> 0 And (OrPos < AndPos Or AndPos = 0) Then
                        PutInEqu(OAdd, OPun, Index + 1, &H40)
                        TempNum = OrPos
                    Else
                        TempNum = Len(Equ)
                    End If
                    ' Each term takes six bytes: the address, the codes, two threshold bytes and
                    ' two second-value bytes.
                    Index = Index + 6
                    If TempNum >= Len(Equ) Then Exit Do
                Else
                    WriteError(Errors(14) & MidStr(Equ, TempNum, Minimum(5, Len(Equ) - TempNum)), True) : Return False
                End If
                If Index >= EESize Then
                    WriteError(Errors(21) & Format(OAdd) & "." & Format(OPun), True) : Return False
                End If
            Loop
        End If
        OInfo(OAdd, OPun).EquLen = Index
        Return True
' Any runtime error during the parse ends here with error 22.
l1:     WriteError(Errors(22), True)
        Return False
    End Function

    'set type -----------------------------------------------------------------
    Function SetType() As Boolean
        ' Runs over built equations. For each output slot that has an IDCode on a module with a
        ' declared output type, it checks the code against that type and, if compatible, replaces
        ' IDCode with the module type. The function stops at the first incompatible slot with
        ' error 91 naming the module, and slots visited before it keep their replaced codes.
        Dim i, j As Integer
        For i = LBound(OInfo, 1) To UBound(OInfo, 1)
            For j = LBound(OInfo, 2) To UBound(OInfo, 2)
                If OInfo(i, j).IDCode <> 0 Then
                    If DFOUTType(i) <> 0 Then
                        If OInfo(i, j).IDCode <> DFOUTType(i) Then
                            ' For the &H13 family (&H13, &H23, &H33, &H43, &H53 and &H63), the
                            ' slot code must be in the same family.
                            If DFOUTType(i) = &H13 Or DFOUTType(i) = &H23 Or DFOUTType(i) = &H33 Or DFOUTType(i) = &H63 Or DFOUTType(i) = &H43 Or DFOUTType(i) = &H53 Then
                                If OInfo(i, j).IDCode <> &H13 And OInfo(i, j).IDCode <> &H23 And OInfo(i, j).IDCode <> &H33 And OInfo(i, j).IDCode <> &H63 And OInfo(i, j).IDCode <> &H43 And OInfo(i, j).IDCode <> &H53 Then
                                    WriteError(Errors(91) & ": O/V " & Format(i) & " - " & GetModuleNameFromID(DFOUTType(i)), True) : Return False
                                End If
                            ElseIf DFOUTType(i) = &HF3 Then
                                If OInfo(i, j).IDCode <> &HF3 Then
                                    If OInfo(i, j).IDCode = &H22 Then
                                        If j <> 2 Then
                                            WriteError(Errors(91) & ": O/V " & Format(i) & " - " & GetModuleNameFromID(DFOUTType(i)), True) : Return False
                                        End If
                                    ElseIf OInfo(i, j).IDCode = &H13 Or OInfo(i, j).IDCode = &H23 Or OInfo(i, j).IDCode = &H33 Or OInfo(i, j).IDCode = &H63 Or OInfo(i, j).IDCode = &H43 Or OInfo(i, j).IDCode = &H53 Or OInfo(i, j).IDCode = &HE3 Then
                                        If j <> 1 Then
                                            WriteError(Errors(91) & ": O/V " & Format(i) & " - " & GetModuleNameFromID(DFOUTType(i)), True) : Return False
                                        End If
                                    End If
                                End If
                            ElseIf DFOUTType(i) = &H24 Or DFOUTType(i) = &H44 Then
                                If OInfo(i, j).IDCode <> &H24 And OInfo(i, j).IDCode <> &H44 Then
                                    WriteError(Errors(91) & ": O/V " & Format(i) & " - " & GetModuleNameFromID(DFOUTType(i)), True) : Return False
                                End If
                            ElseIf DFOUTType(i) = &H34 Then
                                If OInfo(i, j).IDCode <> &H34 Then
                                    If OInfo(i, j).IDCode = &H22 Then
                                        If j <> 2 Then
                                            WriteError(Errors(91) & ": O/V " & Format(i) & " - " & GetModuleNameFromID(DFOUTType(i)), True) : Return False
                                        End If
                                    ElseIf OInfo(i, j).IDCode = &H24 Or OInfo(i, j).IDCode = &H44 Then
                                        If j <> 1 Then
                                            WriteError(Errors(91) & ": O/V " & Format(i) & " - " & GetModuleNameFromID(DFOUTType(i)), True) : Return False
                                        End If
                                    End If
                                End If
                            ElseIf (DFOUTType(i) = &H22 Or DFOUTType(i) = &H42 Or DFOUTType(i) = &H52 Or DFOUTType(i) = &H82 Or DFOUTType(i) = &H45 Or DFOUTType(i) = &H95 Or DFOUTType(i) = &H75 Or DFOUTType(i) = &H85 Or DFOUTType(i) = &HD9 Or DFOUTType(i) = &H39) Then
                                If (OInfo(i, j).IDCode = &H24 Or OInfo(i, j).IDCode = &H44 Or OInfo(i, j).IDCode = &H34 Or OInfo(i, j).IDCode = &H13 Or OInfo(i, j).IDCode = &H23 Or OInfo(i, j).IDCode = &H33 Or OInfo(i, j).IDCode = &H43 Or OInfo(i, j).IDCode = &H53 Or OInfo(i, j).IDCode = &H63 Or OInfo(i, j).IDCode = &HF3 Or OInfo(i, j).IDCode = &HE3) Then
                                    WriteError(Errors(91) & ": O/V " & Format(i) & " - " & GetModuleNameFromID(DFOUTType(i)), True) : Return False
                                End If
                            ElseIf DFOUTType(i) = &HA Or DFOUTType(i) = &H4A Then
                                If (OInfo(i, j).IDCode = &H13 Or OInfo(i, j).IDCode = &H23 Or OInfo(i, j).IDCode = &H33 Or OInfo(i, j).IDCode = &H43 Or OInfo(i, j).IDCode = &H53 Or OInfo(i, j).IDCode = &H63 Or OInfo(i, j).IDCode = &HF3 Or OInfo(i, j).IDCode = &HE3) Then
                                    WriteError(Errors(91) & ": O/V " & Format(i) & " - " & GetModuleNameFromID(DFOUTType(i)), True) : Return False
                                End If
                            End If
                        End If
                        ' Matching codes, codes that pass the checks and module types with no rule
                        ' here all end up with the module's type.
                        OInfo(i, j).IDCode = DFOUTType(i)
                    End If
                End If
            Next
        Next
        Return True
    End Function

    'check declaration --------------------------------------------------------
    Sub CheckDeclaration()
        ' Warning-only pass with no result: it warns about points in use on modules whose type
        ' table entry is 0, and the first two loops skip points marked virtual in VInfo.
        Dim i, j As Integer
        For i = LBound(UsedInp, 1) To UBound(UsedInp, 1)
            For j = LBound(UsedInp, 2) To UBound(UsedInp, 2)
                ' An input is flagged when it is used, has no input type and is not virtual. Exit
                ' For leaves only the inner loop, so each module warns at most once and the scan
                ' moves on to the next module.
                If (UsedInp(i, j) And DFINType(i) = 0 And VInfo(i, j) = False) Then WriteWarning(Warnings(9) & "I" & Format(i), False) : Exit For
            Next
        Next
        For i = LBound(UsedOut, 1) To UBound(UsedOut, 1)
            For j = LBound(UsedOut, 2) To UBound(UsedOut, 2)
                ' An output counts as used through any of UsedOut, UsedOutDFSC or UsedOutDFCK.
                If ((UsedOut(i, j) Or UsedOutDFSC(i, j) Or UsedOutDFCK(i, j)) And DFOUTType(i) = 0 And VInfo(i, j) = False) Then WriteWarning(Warnings(9) & "O" & Format(i), False) : Exit For
            Next
        Next
        For i = LBound(VInfo, 1) To UBound(VInfo, 1)
            ' Every point of each module is checked, with at most one warning per module.
            For j = LBound(VInfo, 2) To UBound(VInfo, 2)
                ' Virtual points are reported here when their module has no input type, even
                ' though the two loops above skip them.
                If (VInfo(i, j) And DFINType(i) = 0) Then WriteWarning(Warnings(9) & "V" & Format(i), False) : Exit For
            Next
        Next
    End Sub
End Module
