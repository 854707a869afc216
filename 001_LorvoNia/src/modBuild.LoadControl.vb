' Parses one configuration line for a DFCC unit into module-level tables. BuildDFCC drops a
' four-character prefix, takes the unit from an optional "n." prefix, then branches on the next
' character. "W" fills four MaxWatt limits, "P" records a unit-wide input point, and anything else
' is a slot digit whose description, output, timings, priority and optional input go into
' DFCCInfo. Points are resolved by GetID into the non-local IAdd/IPun or OAdd/OPun and marked in
' UsedInp/UsedOut, so later lines can detect reuse. On success it sets DFCCEqu and returns True;
' otherwise it writes an error and returns False.
Option Strict Off
Option Explicit On

Partial Module modBuild
    
    Function BuildDFCC(ByVal Equ As String) As Boolean
        ' Any runtime error, such as CByte overflowing on a value above 255, lands on DFCCError
        ' and reports Errors(22).
        On Error GoTo DFCCError
        Dim CIVar As Boolean
        Dim Posi As Integer
        Dim PosE As Integer

        Dim DescText As String
        Dim Unit As Integer
        Dim Slot As Integer
        Dim Carac As Integer

        ' Drops the first four characters so that parsing starts at the unit or keyword.
        Equ = RightStr(Equ, Len(Equ) - 4)
        ' Only a single character followed by a dot puts InStr at 2. For example, "3.W=..."
        ' selects unit 3, and any other line uses unit 1.
        Posi = InStr(Equ, ".") + 1
        If Posi <> 3 Then
            Unit = 1
            Posi = 1
        Else
            ' Val_ of the two characters "3." gives unit 3; stripping two characters leaves the
            ' keyword at position 1.
            Unit = Fix(Val_(MidStr(Equ, 1, 2)))
            Equ = RightStr(Equ, Len(Equ) - 2)
        End If
        If MidStr(Equ, 1, 1) = "W" Then
            Posi = InStr(Equ, "=")
            PosE = InStr(Posi + 1, Equ, ",")
            If Not (Posi = 0 Or PosE = 0) Then
                ' Each limit is the text between the current separator and the next comma. For
                ' "W=10,20,30,40", the first read is from position 3 up to the first comma.
                MaxWatt(Unit, 1) = Fix(Val_(MidStr(Equ, Posi + 1, PosE - Posi)))
                Posi = PosE
                PosE = InStr(Posi + 1, Equ, ",")
                If Posi = 0 Or PosE = 0 Then GoTo BuildSError
                MaxWatt(Unit, 2) = Fix(Val_(MidStr(Equ, Posi + 1, PosE - Posi)))
                Posi = PosE
                PosE = InStr(Posi + 1, Equ, ",")
                If Posi = 0 Or PosE = 0 Then GoTo BuildSError
                MaxWatt(Unit, 3) = Fix(Val_(MidStr(Equ, Posi + 1, PosE - Posi)))
                Posi = PosE
                PosE = Len(Equ)
                ' The fourth limit has no trailing comma, so it runs from after the third comma to
                ' the end of the line.
                If Posi = 0 Or Posi > PosE Then GoTo BuildSError
                MaxWatt(Unit, 4) = Fix(Val_(MidStr(Equ, Posi + 1, PosE - Posi)))
            Else
                GoTo BuildSError
            End If
        ElseIf MidStr(Equ, 1, 1) = "P" Then
            Posi = InStr(Equ, "=")
            ' Everything up to and including "=" is removed, so an optional "V" flag is now the
            ' first character.
            Equ = RightStr(Equ, Len(Equ) - Posi)
            If MidStr(Equ, 1, 1) = "V" Then
                CIVar = True
            Else
                CIVar = False
            End If
            Equ = RightStr(Equ, Len(Equ) - 1)
            GetID(ExtractID(Equ), IAdd, IPun, False)
            If CIVar = True And DFINType(IAdd) <> 74 Then VInfo(IAdd, IPun) = True

            DFCCPAdd(Unit) = CByte(IAdd)
            ' A "V" flag is stored as the high bit of the zero-based point. IPun 5 gives 4 Or 128
            ' = 132, while without "V" it gives 4.
            If CIVar = True Then DFCCPPun(Unit) = CByte(IPun - 1 Or 128) Else DFCCPPun(Unit) = CByte(IPun - 1)
            UsedInp(IAdd, IPun) = True
        Else
            Slot = Fix(Val_(MidStr(Equ, 1, 1)))
            ' A slot whose output address is already non-zero was defined by an earlier line, so a
            ' second definition is rejected.
            If DFCCInfo(Unit, Slot).OAdd <> 0 Then
                WriteError(Errors(79) & Format(Slot, ""), True)
                BuildDFCC = False
                Exit Function
            End If
            ' A remainder of exactly two characters skips all slot parsing, yet the function still
            ' reports success.
            If Len(Equ) <> 2 Then
                Posi = InStr(Equ, "(")
                PosE = InStr(Equ, ")")
                If Posi = 0 Or PosE = 0 Then
                    WriteError(Errors(58), True)
                    BuildDFCC = False
                    Exit Function
                End If
                DescText = MidStr(Equ, Posi + 1, PosE - Posi - 1)
                If Len(DescText) > 8 Then WriteWarning(Warnings(1) & DescText, True)
                ' Pads or cuts the description to exactly eight characters. Longer text has
                ' already produced a warning.
                DescText = LeftStr(DescText & "        ", 8)
                DFCCInfo(Unit, Slot).Desc = DescText
                ' Removes the text through ")" plus one more character, leaving the output's
                ' optional "V" first.
                Equ = RightStr(Equ, Len(Equ) - PosE - 1)
                If MidStr(Equ, 1, 1) = "V" Then
                    CIVar = True
                Else
                    CIVar = False
                End If
                Equ = RightStr(Equ, Len(Equ) - 1)
                GetID(ExtractID(Equ), OAdd, OPun, False)
                If CIVar = True And DFOUTType(OAdd) <> 74 Then VInfo(OAdd, OPun) = True

                DFCCInfo(Unit, Slot).OAdd = CByte(OAdd)
                If CIVar = True Then DFCCInfo(Unit, Slot).OPun = CByte(OPun - 1 Or 128) Else DFCCInfo(Unit, Slot).OPun = CByte(OPun - 1)
                ' Rejects an output point that an earlier line already claimed.
                If UsedOut(OAdd, OPun) = True Then
                    WriteError(Errors(17) & Format(OAdd, "") & "." & Format(OPun, ""), True)
                    BuildDFCC = False
                    Exit Function
                End If
                UsedOut(OAdd, OPun) = True
                Posi = InStr(Equ, ",")
                If Posi = 0 Then GoTo BuildSError
                ' Each timing value is read from up to four characters after its comma and must
                ' fit in a byte.
                Carac = Fix(Val_(MidStr(Equ, Posi + 1, 4)))
                DFCCInfo(Unit, Slot).TMinON = CByte(Carac)
                Posi = InStr(Posi + 1, Equ, ",")
                If Posi = 0 Then GoTo BuildSError
                Carac = Fix(Val_(MidStr(Equ, Posi + 1, 4)))
                DFCCInfo(Unit, Slot).TMinOFF = CByte(Carac)
                Posi = InStr(Posi + 1, Equ, ",")
                If Posi = 0 Then GoTo BuildSError
                Carac = Fix(Val_(MidStr(Equ, Posi + 1, 4)))
                DFCCInfo(Unit, Slot).TMaxOFF = CByte(Carac)
                ' The priority is the single digit after ",P", searched from the start of the
                ' remaining text.
                Posi = InStr(Equ, ",P")
                If Posi = 0 Then GoTo BuildSError
                Carac = Fix(Val_(MidStr(Equ, Posi + 2, 1)))
                DFCCInfo(Unit, Slot).Prio = CByte(Carac)
                Posi = InStr(Posi + 1, Equ, ",")
                ' Without a comma after the priority, the slot has no input and its input fields
                ' are zeroed.
                If Posi = 0 Then
                    DFCCInfo(Unit, Slot).IAdd = 0
                    DFCCInfo(Unit, Slot).IPun = 0
                    GoTo SendOK
                End If
                Equ = RightStr(Equ, Len(Equ) - Posi)
                If MidStr(Equ, 1, 1) = "V" Then
                    CIVar = True
                Else
                    CIVar = False
                End If
                Equ = RightStr(Equ, Len(Equ) - 1)
                GetID(ExtractID(Equ), IAdd, IPun, False)
                If CIVar = True And DFINType(IAdd) <> 74 Then VInfo(IAdd, IPun) = True

                DFCCInfo(Unit, Slot).IAdd = CByte(IAdd)
                If CIVar = True Then DFCCInfo(Unit, Slot).IPun = CByte(IPun - 1 Or 128) Else DFCCInfo(Unit, Slot).IPun = CByte(IPun - 1)
                UsedInp(IAdd, IPun) = True
            End If
        End If
SendOK:
        ' DFCCEqu marks that at least one DFCC line was built successfully.
        DFCCEqu = True
        BuildDFCC = True
        Exit Function

BuildSError:
        ' Missing separators or "=" land here and report Errors(80).
        WriteError(Errors(80), True)
        BuildDFCC = False
        Exit Function
DFCCError:
        WriteError(Errors(22), True)
        BuildDFCC = False
    End Function

End Module
