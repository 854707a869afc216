' Compiles a sectioned equation source file into the shared module-level tables that the syntax
' checkers and build routines fill, and produces text reports from those tables. CompileFile is
' the main path. InitMaps clears every table, and GetDefines reads the whole file once to collect
' defines and label data. A second read then joins continued lines, cleans them with CompactLine
' and RemoveStuff, expands defines with SubstDefine and hands each statement to the checkers and
' builders. CompileEqu runs the same chain for one extra equation on top of a file's DF
' statements. Section, LineCounter, Definitions and CompilerOutput are shared by all routines, so
' the passes depend on running in this order.
Imports System.IO

Module modCompiler
    ''' <summary>
    ''' Compiles the named file and returns CompilerOutput. The output begins with the compiling
    ''' message and ends with the error and warning totals when the define pass succeeds. Compiled
    ''' results stay in the module-level tables.
    ''' </summary>
    Public Function CompileFile(ByVal FileName As String, ByVal FilterDFCP As Boolean) As String
        Dim Line As String
        Dim tmp As String
        Dim DefRef As New FileInfo(FileName)
        Dim Res As Boolean
        Dim Sr As StreamReader

        ' CompilerOutput is a module-level buffer; assigning to it here rather than appending
        ' discards the text of any earlier compile.
        CompilerOutput = LMsg(LMsgNum.LMSG_COMPILING) + FileName + vbCrLf
        If DefRef.Exists = True Then
            ' Tables are cleared before the define pass so results of a previous compile do not
            ' carry over into this one.
            Call InitMaps()
            ' Lines before the first section header belong to [ME].
            Section = "[ME]"
            ErrorCounter = 0
            WarningCounter = 0
            ' The first pass fills Definitions and Labels from the whole file before any statement
            ' is expanded, so a define can be used on lines above its declaration. When it fails,
            ' it has already called WriteError, and the compile stops with no totals.
            Res = GetDefines(FileName)
            If Res = True Then
                Sr = New StreamReader(FileName)
                ' GetDefines leaves Section at the last header it read; the compile pass starts in [ME].
                Section = "[ME]"
                LineCounter = 0
                ' DCPIDEOffset holds the line number of the most recent section header; it
                ' restarts at 0 and is updated whenever a header is seen.
                DCPIDEOffset = 0
                Do
                    tmp = ""
                    Line = Sr.ReadLine
                    LineCounter = LineCounter + 1
                    ' Headers are found with InStr anywhere on the line, not only at its start,
                    ' and the first name matched in this chain wins. No header test exists for
                    ' [ME]; it is only the starting section.
                    If InStr(Line, "[MACRO]") <> 0 Then
                        Section = "[MACRO]"
                        DCPIDEOffset = LineCounter
                    ElseIf InStr(Line, "[CONF]") <> 0 Then
                        Section = "[CONF]"
                        DCPIDEOffset = LineCounter
                    ElseIf InStr(Line, "[SCRIPT]") <> 0 Then
                        Section = "[SCRIPT]"
                        DCPIDEOffset = LineCounter
                    ElseIf InStr(Line, "[BDTOOLS]") <> 0 Then
                        Section = "[BDTOOLS]"
                        DCPIDEOffset = LineCounter
                    ElseIf InStr(Line, "[EQUATION]") <> 0 Then
                        Section = "[EQUATION]"
                        DCPIDEOffset = LineCounter
                    End If
                    ' Only [ME], [BDTOOLS] and [CONF] statements are compiled. Continue Do skips
                    ' the rest of the body but still runs the end-of-stream test of the Loop
                    ' Until.
                    If Section <> "[ME]" And Section <> "[BDTOOLS]" And Section <> "[CONF]" Then
                        Continue Do
                    End If
                    ' CompactLine upper-cases the line, strips comments and most spaces, and turns
                    ' an empty result into a lone backslash. Blank and comment-only lines
                    ' therefore enter the continuation loop below and merge into the next line.
                    Line = CompactLine(Line)
                    ' A trailing backslash marks a continued line. Each piece minus its backslash
                    ' is collected in tmp, and the next line is read with the same header tracking
                    ' as the outer loop. Example: 'O1.1=A|\' followed by 'B' gives 'O1.1=A|B'. At
                    ' end of file the last piece keeps its backslash, which RemoveStuff later
                    ' drops.
                    Do While RightStr(Line, 1) = "\"
                        tmp = tmp + LeftStr(Line, Len(Line) - 1)
                        If Sr.EndOfStream = True Then Exit Do
                        Line = Sr.ReadLine
                        LineCounter = LineCounter + 1
                        If InStr(Line, "[MACRO]") <> 0 Then
                            Section = "[MACRO]"
                            DCPIDEOffset = LineCounter
                        ElseIf InStr(Line, "[CONF]") <> 0 Then
                            Section = "[CONF]"
                            DCPIDEOffset = LineCounter
                        ElseIf InStr(Line, "[SCRIPT]") <> 0 Then
                            Section = "[SCRIPT]"
                            DCPIDEOffset = LineCounter
                        ElseIf InStr(Line, "[BDTOOLS]") <> 0 Then
                            Section = "[BDTOOLS]"
                            DCPIDEOffset = LineCounter
                        ElseIf InStr(Line, "[EQUATION]") <> 0 Then
                            Section = "[EQUATION]"
                            DCPIDEOffset = LineCounter
                        End If
                        ' A header of a section that is not compiled ends the pieces and is
                        ' dropped itself, so the pieces are compiled as at end of file.
                        If Section <> "[ME]" And Section <> "[BDTOOLS]" And Section <> "[CONF]" Then
                            Line = ""
                            Exit Do
                        End If
                        Line = CompactLine(Line)
                    Loop
                    Line = tmp + Line
                    ' RemoveStuff removes the remaining spaces and backslashes; the result is
                    ' upper-cased before any test.
                    Dim RplStr = UCase(RemoveStuff(Line))
                    ' Skips empty results, lines starting with '#', define lines already handled
                    ' by GetDefines, and any statement of four characters or fewer.
                    If RplStr <> "" And LeftStr(RplStr, 1) <> "#" And (Len(RplStr) > 4 AndAlso UCase(MidStr(RplStr, 1, 5)) <> "DEFIN") Then
                        ' SubstDefine rewrites RplStr in place. Define texts may bring spaces
                        ' back, so RemoveStuff runs a second time.
                        Res = SubstDefine(RplStr)
                        If Res = True Then
                            RplStr = UCase(RemoveStuff(RplStr))
                            Res = PreProcess(RplStr)
                            If Res = True Then
                                ' EquLine keeps the statement being processed in module state for
                                ' the routines called next.
                                EquLine = RplStr
                                ' [CONF] statements use their own checker and builder; [ME] and
                                ' [BDTOOLS] share SyntaxCheck and BuildBIN.
                                If Section = "[CONF]" Then
                                    Res = SyntaxCheckDFCP(RplStr)
                                    If Res = True Then
                                        Call BuildBINDFCP(RplStr)
                                    End If
                                Else
                                    Res = SyntaxCheck(RplStr)
                                    If Res = True Then
                                        Call BuildBIN(RplStr)
                                    End If
                                End If
                            End If
                        End If
                    End If
                Loop Until Sr.EndOfStream = True
                Sr.Close()
                ' ShowEqu is saved, held False while the final passes run, then restored, so those
                ' passes see False while the caller's setting survives.
                Res = ShowEqu
                ShowEqu = False
                Call SetType()
                Call CheckDeclaration()
                ' The EEPROM image is built only when no error was counted during the whole
                ' compile, including SetType and CheckDeclaration just above.
                If ErrorCounter = 0 Then Call BuildEEPROM()
                ShowEqu = Res

                ' Format with an empty pattern gives the plain decimal number.
                CompilerOutput = CompilerOutput + LMsg(LMsgNum.LMSG_TOTALERRORS) + Format(ErrorCounter, "") + vbCrLf
                CompilerOutput = CompilerOutput + LMsg(LMsgNum.LMSG_TOTALWARNINGS) + Format(WarningCounter, "") + vbCrLf
            End If
        Else
            ' A missing file skips both passes and the totals.
            Call WriteError(LMsg(LMsgNum.LMSG_FILEERROR), False)
        End If

        CompileFile = CompilerOutput
    End Function

    ''' <summary>
    ''' Compiles the single equation Equ against the statements of the file filename. GetDefines is
    ''' not called here, so expanding Equ relies on whatever Definitions holds from an earlier
    ''' GetDefines call.
    ''' </summary>
    Public Function CompileEqu(ByVal Equ As String, ByVal filename As String) As String
        Dim Line As String
        Dim tmp As String
        Dim DefRef As New FileInfo(filename)
        Dim RplStr As String
        Dim Res As Boolean
        Dim Sr As StreamReader

        ' Starts from an empty buffer, unlike CompileFile, and clears all tables even when the
        ' file turns out to be missing.
        CompilerOutput = ""
        Call InitMaps()
        ErrorCounter = 0
        WarningCounter = 0

        If DefRef.Exists = True Then
            Sr = New StreamReader(filename)
            LineCounter = 0
            ' Loads the file's statements first. Continuation and blank lines are joined as in
            ' CompileFile, but section headers are not tracked and defines are not expanded.
            Do
                tmp = ""
                Line = Sr.ReadLine
                LineCounter = LineCounter + 1
                Line = CompactLine(Line)
                Do While RightStr(Line, 1) = "\"
                    tmp = tmp + LeftStr(Line, Len(Line) - 1)
                    If Sr.EndOfStream = True Then Exit Do
                    Line = Sr.ReadLine
                    LineCounter = LineCounter + 1
                    Line = CompactLine(Line)
                Loop
                Line = tmp + Line
                RplStr = UCase(RemoveStuff(Line))
                ' From the file, only statements longer than four characters that begin with DF
                ' are checked and built; every other line is ignored.
                If Len(RplStr) > 4 AndAlso UCase(LeftStr(RplStr, 2)) = "DF" Then
                    RplStr = UCase(RemoveStuff(RplStr))
                    Res = SyntaxCheck(RplStr)
                    If Res = True Then
                        Call BuildBIN(RplStr)
                    End If
                End If
            Loop Until Sr.EndOfStream = True
            Sr.Close()
        End If

        ' Equ is passed ByVal, so the caller's string is unchanged. The equation goes through the
        ' full CompileFile chain: compacting, define expansion, a second cleanup, PreProcess, then
        ' check and build. It is built last, on top of the file's DF statements.
        Equ = CompactLine(Equ)
        RplStr = UCase(RemoveStuff(Equ))
        Res = SubstDefine(RplStr)
        If Res = True Then
            RplStr = UCase(RemoveStuff(RplStr))
            Res = PreProcess(RplStr)
            If Res = True Then
                Res = SyntaxCheck(RplStr)
                If Res = True Then
                    Call BuildBIN(RplStr)
                End If
            End If
        End If
        ' This path runs SetType but not CheckDeclaration before the EEPROM build.
        Call SetType()
        If ErrorCounter = 0 Then Call BuildEEPROM()

        CompileEqu = CompilerOutput
    End Function

    ''' <summary>
    ''' Resets every module-level table the compiler fills, reallocates the per-entry arrays and
    ''' rebuilds DFXXName, so each compile starts from a known state. Each loop takes its range from
    ''' the array's own bounds.
    ''' </summary>
    Public Sub InitMaps()
        For IDX1 As Integer = LBound(OInfo, 1) To UBound(OInfo, 1)
            For IDX2 As Integer = LBound(OInfo, 2) To UBound(OInfo, 2)
                ' ReDim with 256 gives 257 slots, indices 0 to 256, and discards the previous
                ' contents.
                ReDim OInfo(IDX1, IDX2).Dep(256)
                ReDim OInfo(IDX1, IDX2).Equation(256)
                OInfo(IDX1, IDX2).EquLen = 0
                OInfo(IDX1, IDX2).ClkTim = 0
                OInfo(IDX1, IDX2).IDCode = 0
                OInfo(IDX1, IDX2).TOut = 0
                OInfo(IDX1, IDX2).Ramp = 0
                OInfo(IDX1, IDX2).Min = 0
                OInfo(IDX1, IDX2).Max = 0
            Next IDX2
        Next IDX1

        For IDX1 As Integer = LBound(VInfo, 1) To UBound(VInfo, 1)
            For IDX2 As Integer = LBound(VInfo, 2) To UBound(VInfo, 2)
                VInfo(IDX1, IDX2) = False
            Next IDX2
        Next IDX1

        For IDX1 As Integer = LBound(DFCKInfo, 1) To UBound(DFCKInfo, 1)
            For IDX2 As Integer = LBound(DFCKInfo, 2) To UBound(DFCKInfo, 2)
                DFCKInfo(IDX1, IDX2).Out = 0
                DFCKInfo(IDX1, IDX2).Pun = 0
                DFCKInfo(IDX1, IDX2).Desc1 = ""
                DFCKInfo(IDX1, IDX2).Desc2 = ""
            Next IDX2
        Next IDX1

        For IDX1 As Integer = LBound(DFCLInfo, 1) To UBound(DFCLInfo, 1)
            For IDX2 As Integer = LBound(DFCLInfo, 2) To UBound(DFCLInfo, 2)
                ' EventIn and EventPun get eight slots each, 0 to 7, which the inner loop then
                ' zeroes.
                ReDim DFCLInfo(IDX1, IDX2).EventIn(7)
                ReDim DFCLInfo(IDX1, IDX2).EventPun(7)
                For IDX3 As Integer = LBound(DFCLInfo(IDX1, IDX2).EventIn, 1) To UBound(DFCLInfo(IDX1, IDX2).EventIn, 1)
                    DFCLInfo(IDX1, IDX2).EventIn(IDX3) = 0
                    DFCLInfo(IDX1, IDX2).EventPun(IDX3) = 0
                Next IDX3
                DFCLInfo(IDX1, IDX2).Inp = 0
                DFCLInfo(IDX1, IDX2).Out = 0
                DFCLInfo(IDX1, IDX2).Pun = 0
                DFCLInfo(IDX1, IDX2).Desc = ""
                DFCLInfo(IDX1, IDX2).POut = 0
                DFCLInfo(IDX1, IDX2).PPun = 0
                DFCLInfo(IDX1, IDX2).AOut = 0
                DFCLInfo(IDX1, IDX2).APun = 0
            Next IDX2
        Next IDX1

        For IDX1 As Integer = LBound(DFCCInfo, 1) To UBound(DFCCInfo, 1)
            For IDX2 As Integer = LBound(DFCCInfo, 2) To UBound(DFCCInfo, 2)
                DFCCInfo(IDX1, IDX2).OAdd = 0
                DFCCInfo(IDX1, IDX2).OPun = 0
                DFCCInfo(IDX1, IDX2).TMinON = 0
                DFCCInfo(IDX1, IDX2).TMinOFF = 0
                DFCCInfo(IDX1, IDX2).TMaxOFF = 0
                DFCCInfo(IDX1, IDX2).IAdd = 0
                DFCCInfo(IDX1, IDX2).IPun = 0
                DFCCInfo(IDX1, IDX2).Desc = ""
            Next IDX2
        Next IDX1

        ' Both configuration arrays get 256 flags, 0 to 255, all set to False.
        ReDim DFTSInfo.ICfg(255), DFTSInfo.OCfg(255)
        For IDX1 As Integer = LBound(DFTSInfo.ICfg, 1) To UBound(DFTSInfo.ICfg, 1)
            DFTSInfo.ICfg(IDX1) = False
            DFTSInfo.OCfg(IDX1) = False
        Next IDX1

        For IDX1 As Integer = LBound(DFOUTEEPROM, 1) To UBound(DFOUTEEPROM, 1)
            For IDX2 As Integer = LBound(DFOUTEEPROM, 2) To UBound(DFOUTEEPROM, 2)
                DFOUTEEPROM(IDX1, IDX2) = 0
            Next IDX2
        Next IDX1

        ' DFOUTType is cleared using DFINType's bounds, so the two arrays are expected to share
        ' one range.
        For IDX1 As Integer = LBound(DFINType, 1) To UBound(DFINType, 1)
            DFINType(IDX1) = 0
            DFOUTType(IDX1) = 0
        Next IDX1

        ' With DFCK1x set, only row 1 of DFCKEEPROM from its lower column bound to 15 is cleared,
        ' and other cells keep their values. Otherwise the whole table is zeroed.
        If DFCK1x = True Then
            For IDX2 As Integer = LBound(DFCKEEPROM, 2) To 15
                DFCKEEPROM(1, IDX2) = 0
            Next IDX2
        Else
            For IDX1 As Integer = LBound(DFCKEEPROM, 1) To UBound(DFCKEEPROM, 1)
                For IDX2 As Integer = LBound(DFCKEEPROM, 2) To UBound(DFCKEEPROM, 2)
                    DFCKEEPROM(IDX1, IDX2) = 0
                Next IDX2
            Next IDX1
        End If

        For IDX1 As Integer = LBound(DFCCEEPROM, 1) To UBound(DFCCEEPROM, 1)
            For IDX2 As Integer = LBound(DFCCEEPROM, 2) To UBound(DFCCEEPROM, 2)
                DFCCEEPROM(IDX1, IDX2) = 0
            Next IDX2
        Next IDX1

        For IDX1 As Integer = LBound(DFCTEEPROM, 1) To UBound(DFCTEEPROM, 1)
            DFCTEEPROM(IDX1) = 0
        Next IDX1

        For IDX1 As Integer = LBound(DFTZEEPROM, 1) To UBound(DFTZEEPROM, 1)
            DFTZEEPROM(IDX1) = 0
        Next IDX1

        For IDX1 As Integer = LBound(DFSCEEPROM, 1) To UBound(DFSCEEPROM, 1)
            DFSCEEPROM(IDX1) = 0
        Next IDX1

        For IDX1 As Integer = LBound(TimerInfo, 1) To UBound(TimerInfo, 1)
            For IDX2 As Integer = LBound(TimerInfo, 2) To UBound(TimerInfo, 2)
                TimerInfo(IDX1, IDX2) = False
            Next IDX2
        Next IDX1

        For IDX1 As Integer = LBound(ExtendedNotation, 1) To UBound(ExtendedNotation, 1)
            For IDX2 As Integer = LBound(ExtendedNotation, 2) To UBound(ExtendedNotation, 2)
                ExtendedNotation(IDX1, IDX2) = False
            Next IDX2
        Next IDX1

        ' Per-compile flags start False.
        DFCKEqu = False
        DFCLEqu = False
        DFSCEqu = False
        DFCCEqu = False
        DFTSEqu = False

        For IDX1 As Integer = LBound(UsedInp, 1) To UBound(UsedInp, 1)
            For IDX2 As Integer = LBound(UsedInp, 2) To UBound(UsedInp, 2)
                UsedInp(IDX1, IDX2) = False
            Next IDX2
        Next IDX1

        ' UsedOutDFSC and UsedOutDFCK are cleared with UsedOut's bounds, so all three are expected
        ' to share one shape.
        For IDX1 As Integer = LBound(UsedOut, 1) To UBound(UsedOut, 1)
            For IDX2 As Integer = LBound(UsedOut, 2) To UBound(UsedOut, 2)
                UsedOut(IDX1, IDX2) = False
                UsedOutDFSC(IDX1, IDX2) = False
                UsedOutDFCK(IDX1, IDX2) = False
            Next IDX2
        Next IDX1

        ' DFXXName maps a type code to the name UpdateResources prints. Codes not assigned below
        ' stay empty, and several codes share one name.
        For IDX1 As Integer = LBound(DFXXName, 1) To UBound(DFXXName, 1)
            DFXXName(IDX1) = ""
        Next IDX1

        DFXXName(&H10) = "DFDIN16"
        DFXXName(&H30) = "DFAIN16"
        DFXXName(&H20) = "DFDOUT16"
        DFXXName(&H40) = "DFAOUNT16"
        DFXXName(&H41) = "DF4I"
        DFXXName(&H61) = "DF16I"
        DFXXName(&H45) = "DF4I/V"
        DFXXName(&H15) = "DFIR"
        DFXXName(&HA1) = "DFWRX"
        DFXXName(&H85) = "DF8IL"
        DFXXName(&H91) = "DF8I"
        DFXXName(&H95) = "DFBR88"
        DFXXName(&H81) = "ARCS-D"
        DFXXName(&H18) = "DFTA"
        DFXXName(&H38) = "DFIGLASS/T"
        DFXXName(&H28) = "DFTE"
        DFXXName(&H88) = "DFAI"
        DFXXName(&HF8) = "DFLUX"
        DFXXName(&H19) = "DFLS"
        DFXXName(&H29) = "DFLS"
        DFXXName(&H55) = "DFGSM"
        DFXXName(&HA5) = "DFGSM3"
        DFXXName(&H22) = "DF2R"
        DFXXName(&H42) = "DF4R"
        DFXXName(&H52) = "DF4RP"
        DFXXName(&H82) = "DF4RP/I"
        DFXXName(&H75) = "DF4IL"
        DFXXName(&H44) = "DFTP/I"
        DFXXName(&H24) = "DFTP"
        DFXXName(&H34) = "DFTR"
        DFXXName(&H13) = "DFDM"
        DFXXName(&H23) = "DFDT"
        DFXXName(&H33) = "DFDI"
        DFXXName(&H43) = "DFDI2"
        DFXXName(&H53) = "DFDI2B"
        DFXXName(&H63) = "DFDIM"
        DFXXName(&HE3) = "DF4DV"
        DFXXName(&HD3) = "DF4DV"
        DFXXName(&HF3) = "DFDV"
        DFXXName(&H83) = "DFART"
        DFXXName(&H7F) = "DFCP"
        DFXXName(&H9F) = "DFCT"
        DFXXName(&H99) = "DFCT"
        DFXXName(&H59) = "DFTZ"
        DFXXName(&H69) = "DFTZ"
        DFXXName(&H3F) = "DFCL"
        DFXXName(&HE8) = "DFRHT"
        DFXXName(&HBF) = "DFMETEO"
        DFXXName(&H93) = "DFDMX"
        DFXXName(&H71) = "DFCK3"
        DFXXName(&HB9) = "DFCC2/I"
        DFXXName(&H49) = "DFCC2/O"
        DFXXName(&HA3) = "DFDALI"
        DFXXName(&HB3) = "DFDALI64"
        DFXXName(&H79) = "DFANA/I"
        DFXXName(&H89) = "DFANA/O"
        DFXXName(&HD9) = "DFIGLASS"
        DFXXName(&H6A) = "DFIGLASS/CT"
        DFXXName(&H7A) = "DFIGLASS/CT"
        DFXXName(&H39) = "DFCAP6"
        DFXXName(&HA) = "DF8RIT"
        DFXXName(&H1A) = "DF8RIT"
        DFXXName(&H2A) = "DF8RIT"
        DFXXName(&H3A) = "DF8RIT"
        DFXXName(&HB5) = "DF8IT"
        DFXXName(&HC5) = "DF8IT"
        DFXXName(&HD5) = "DF8IT"
        DFXXName(&H4A) = "DF4RI"
        DFXXName(&H5A) = "DF4RI"
    End Sub

    ''' <summary>
    ''' Reads a source file once and collects every define into Definitions, sorted by key length
    ''' with the longest first. For I, O and V targets it also records the key, trailing comment and
    ''' current group in Labels. With ParseAll False, the first malformed or conflicting define, or
    ''' one past the limit, reports an error and returns False. With ParseAll True such lines are
    ''' skipped and reading goes on, except at the limit, where reading stops. The shared Section
    ''' and DCPIDEOffset move as headers pass.
    ''' </summary>
    Public Function GetDefines(ByVal FileName As String, Optional ByVal ParseAll As Boolean = False) As Boolean
        Dim CmntLine As String
        Dim Comment As String
        Dim Key As String
        Dim Value As String
        Dim Sl As Integer
        Dim Group As String
        Dim n As Integer
        Dim Idx3 As Integer
        Dim Sr As StreamReader
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        'Open file for reading
        Sr = New StreamReader(FileName)

        'Clear Defines info
        For i = LBound(Definitions) To UBound(Definitions)
            Definitions(i).ID = ""
            Definitions(i).Text = ""
        Next

        'Clear Labels info
        For IDX1 As Integer = LBound(Labels, 1) To UBound(Labels, 1)
            For IDX2 As Integer = LBound(Labels, 2) To UBound(Labels, 2)
                Labels(IDX1, IDX2).Inp.Define = ""
                Labels(IDX1, IDX2).Inp.Comment = ""
                Labels(IDX1, IDX2).Inp.Group = ""
                Labels(IDX1, IDX2).Out.Define = ""
                Labels(IDX1, IDX2).Out.Comment = ""
                Labels(IDX1, IDX2).Out.Group = ""
                Labels(IDX1, IDX2).Virt.Define = ""
                Labels(IDX1, IDX2).Virt.Comment = ""
                Labels(IDX1, IDX2).Virt.Group = ""
            Next
        Next

        Group = ""
        ' Line counting restarts at 1 for this read.
        LineCounter = 0 : DCPIDEOffset = 0
        k = 0
        ' DefineCounter stays 0 until the file has been read completely. An abort leaves it at 0
        ' even though Definitions may already hold entries.
        DefineCounter = k
        Do
            CmntLine = Sr.ReadLine
            LineCounter = LineCounter + 1
            If InStr(CmntLine, "[MACRO]") <> 0 Then
                Section = "[MACRO]"
                DCPIDEOffset = LineCounter
            ElseIf InStr(CmntLine, "[CONF]") <> 0 Then
                Section = "[CONF]"
                DCPIDEOffset = LineCounter
            ElseIf InStr(CmntLine, "[SCRIPT]") <> 0 Then
                Section = "[SCRIPT]"
                DCPIDEOffset = LineCounter
            ElseIf InStr(CmntLine, "[BDTOOLS]") <> 0 Then
                Section = "[BDTOOLS]"
                DCPIDEOffset = LineCounter
            ElseIf InStr(CmntLine, "[EQUATION]") <> 0 Then
                Section = "[EQUATION]"
                DCPIDEOffset = LineCounter
            End If

            If MidStr(CmntLine, 1, 4) = "//* " Then
                Labels(0, 0).Inp.Group = RightStr(CmntLine, Len(CmntLine) - 4)
            End If
            If MidStr(CmntLine, 1, 4) = "//+ " Then
                Group = RightStr(CmntLine, Len(CmntLine) - 4)
            End If
            If MidStr(CmntLine, 1, 4) = "//- " Then
                Group = ""
            End If

            ' Define lines must start in the first column. The keyword test is case-insensitive
            ' and looks only at the first six or seven characters.
            If UCase(MidStr(CmntLine, 1, 7)) = "#DEFINE" Or UCase(MidStr(CmntLine, 1, 6)) = "DEFINE" Then
                EquLine = CmntLine
                Sl = InStr(CmntLine, "//")
                If Sl <> 0 Then
                    ' The comment is the text after '//' minus one more character. Example:
                    ' 'DEFINE K I1.2 // lamp' has length 21 and '//' at 15, so 21 - 15 - 2 = 4
                    ' characters give 'lamp', and the define part keeps the first 14 characters.
                    Comment = RightStr(CmntLine, Len(CmntLine) - Sl - 2)
                    CmntLine = LeftStr(CmntLine, Sl - 1)
                Else
                    Comment = ""
                End If
                ' Tabs become spaces so that the key and value can be split on the first space.
                Do
                    Sl = InStr(CmntLine, vbTab)
                    If Sl <> 0 Then Mid(CmntLine, Sl, 1) = " "
                Loop Until Sl = 0
                If UCase(MidStr(CmntLine, 1, 7)) = "#DEFINE" Then
                    Key = Trim(RightStr(CmntLine, Len(CmntLine) - 7))
                Else
                    Key = Trim(RightStr(CmntLine, Len(CmntLine) - 6))
                End If
                ' The key runs up to the first space after the keyword, and everything after it,
                ' trimmed, is the value, which may itself contain spaces. Example: 'DEFINE  K
                ' I1.2' gives key K and value I1.2.
                Sl = InStr(Key, " ")
                If Sl = 0 Then
                    If ParseAll = True Then
                        Continue Do
                    Else
                        WriteError(Errors(47), True)
                        GoTo abort
                    End If
                End If
                Value = Trim(RightStr(Key, Len(Key) - Sl))
                Key = LeftStr(Key, Sl - 1)
                If Key = "" Then
                    If ParseAll = True Then
                        Continue Do
                    Else
                        WriteError(Errors(48), True)
                        GoTo abort
                    End If
                End If
                If Value = "" Then
                    If ParseAll = True Then
                        Continue Do
                    Else
                        WriteError(Errors(47), True)
                        GoTo abort
                    End If
                End If
                ' At most 10000 defines are stored. In ParseAll mode, reaching the cap ends
                ' reading instead of skipping the line.
                If k >= 10000 Then
                    If ParseAll = True Then
                        Exit Do
                    Else
                        WriteError(Errors(21), True)
                        GoTo abort
                    End If
                End If
                ' A key repeated with a different value, compared case-insensitively, is an error.
                ' A key repeated with the same value passes and is stored again as another entry.
                For i = 0 To k - 1
                    If UCase(Definitions(i).ID) = UCase(Key) And UCase(Definitions(i).Text) <> UCase(Value) Then
                        If ParseAll = True Then
                            Continue Do
                        Else
                            WriteError(Errors(52) + Key, True)
                            GoTo abort
                        End If
                    End If
                Next
                ' Insertion keeps Definitions sorted by key length, longest first: entries from
                ' the first shorter key onward shift up one slot. If no key is shorter, the loop
                ' ends with i = k and the key is appended. SubstDefine replaces plain substrings
                ' in table order, so with keys LAMP and LAMP2 the longer one is replaced whole,
                ' and LAMP cannot match inside it and leave a stray 2.
                For i = 0 To k - 1
                    If Len(Definitions(i).ID) < Len(Key) Then
                        For j = k To i + 1 Step -1
                            Definitions(j).ID = Definitions(j - 1).ID
                            Definitions(j).Text = Definitions(j - 1).Text
                        Next
                        Exit For
                    End If
                Next
                Definitions(i).ID = Key
                Definitions(i).Text = Value
                ' Values starting with I, O or V are parsed by ExtractID and GetID into two
                ' indices. Only indices inside the bounds of Labels are recorded; other values
                ' remain plain text macros.
                If UCase(LeftStr(Value, 1)) = "I" Then
                    Call GetID(ExtractID(RightStr(UCase(Value), Len(Value) - 1)), n, Idx3, False)
                    If n >= LBound(Labels, 1) And n <= UBound(Labels, 1) And Idx3 >= LBound(Labels, 2) And Idx3 <= UBound(Labels, 2) Then
                        Labels(n, Idx3).Inp.Define = Key
                        Labels(n, Idx3).Inp.Comment = Comment
                        Labels(n, Idx3).Inp.Group = Group
                    End If
                ElseIf UCase(LeftStr(Value, 1)) = "O" Then
                    Call GetID(ExtractID(RightStr(UCase(Value), Len(Value) - 1)), n, Idx3, False)
                    If n >= LBound(Labels, 1) And n <= UBound(Labels, 1) And Idx3 >= LBound(Labels, 2) And Idx3 <= UBound(Labels, 2) Then
                        Labels(n, Idx3).Out.Define = Key
                        Labels(n, Idx3).Out.Comment = Comment
                        Labels(n, Idx3).Out.Group = Group
                    End If
                ElseIf UCase(LeftStr(Value, 1)) = "V" Then
                    Call GetID(ExtractID(RightStr(UCase(Value), Len(Value) - 1)), n, Idx3, False)
                    If n >= LBound(Labels, 1) And n <= UBound(Labels, 1) And Idx3 >= LBound(Labels, 2) And Idx3 <= UBound(Labels, 2) Then
                        Labels(n, Idx3).Virt.Define = Key
                        Labels(n, Idx3).Virt.Comment = Comment
                        Labels(n, Idx3).Virt.Group = Group
                    End If
                End If
                k = k + 1
            Else
                ' Lines that are not defines are ignored in both modes.
                If ParseAll = True Then
                    Continue Do
                End If
            End If
        Loop Until Sr.EndOfStream = True
        Sr.Close()
        ' The count is published only after a complete read.
        DefineCounter = k
        Return True
' Every error path closes the reader before returning False.
abort:
        Sr.Close()
        Return False
    End Function

    ''' <summary>
    ''' Writes ID and Text into Definitions slot n. For texts starting with I, O or V it also links
    ''' the ID to the matching Labels entry. Unlike GetDefines, it sets only the Define field and
    ''' leaves the label's comment and group untouched.
    ''' </summary>
    Public Sub SetDefines(ByVal n As Integer, ByVal ID As String, ByVal Text As String)
        Dim k As Integer = 0
        Dim ni As Integer
        Dim nJ As Integer
        Dim DefCount As Integer
        Dim i As Integer
        Dim j As Integer

        For i = k To DefCount - 1
            If UCase(Definitions(i).ID) = UCase(ID) And UCase(Definitions(i).Text) <> UCase(Text) Then
                Exit Sub
            End If
        Next
        For i = k To DefCount - 1
            If Len(Definitions(i).ID) < Len(ID) Then
                For j = DefCount To i + 1 Step -1
                    Definitions(j).ID = Definitions(j - 1).ID
                    Definitions(j).Text = Definitions(j - 1).Text
                Next
                Exit For
            End If
        Next
        Definitions(n).ID = ID
        Definitions(n).Text = Text
        If UCase(LeftStr(Text, 1)) = "I" Then
            Call GetID(ExtractID(RightStr(UCase(Text), Len(Text) - 1)), ni, nJ, False)
            If ni >= LBound(Labels, 1) And ni <= UBound(Labels, 1) And nJ >= LBound(Labels, 2) And nJ <= UBound(Labels, 2) Then
                Labels(ni, nJ).Inp.Define = ID
            End If
        ElseIf UCase(LeftStr(Text, 1)) = "O" Then
            Call GetID(ExtractID(RightStr(UCase(Text), Len(Text) - 1)), ni, nJ, False)
            If ni >= LBound(Labels, 1) And ni <= UBound(Labels, 1) And nJ >= LBound(Labels, 2) And nJ <= UBound(Labels, 2) Then
                Labels(ni, nJ).Out.Define = ID
            End If
        ElseIf UCase(LeftStr(Text, 1)) = "V" Then
            Call GetID(ExtractID(RightStr(UCase(Text), Len(Text) - 1)), ni, nJ, False)
            If ni >= LBound(Labels, 1) And ni <= UBound(Labels, 1) And nJ >= LBound(Labels, 2) And nJ <= UBound(Labels, 2) Then
                Labels(ni, nJ).Virt.Define = ID
            End If
        End If
    End Sub

    ''' <summary>
    ''' Normalises one raw line: upper-cases it, drops comments and tabs, and removes spaces,
    ''' returning a lone backslash when nothing is left. Runtime errors inside are passed over
    ''' through On Error Resume Next.
    ''' </summary>
    Public Function CompactLine(ByVal Line As String) As String
        Dim Pos As Integer
        Dim k As Integer

        On Error Resume Next
        Line = UCase(Line)
        ' A '//' comment is cut up to and including the next line feed, and any text after it is
        ' kept; without a line feed the rest of the line is dropped. The search repeats until no
        ' '//' remains.
        Pos = InStr(Line, "//")
        Do While Pos <> 0
            k = InStr(Pos, Line, vbLf)
            If k <> 0 Then
                Line = LeftStr(Line, Pos - 1) + RightStr(Line, Len(Line) - k)
            Else
                Line = LeftStr(Line, Pos - 1)
            End If
            Pos = InStr(Line, "//")
        Loop
        Do
            Pos = InStr(Line, vbTab)
            If Pos <> 0 Then
                Line = LeftStr(Line, Pos - 1) + RightStr(Line, Len(Line) - Pos)
            End If
        Loop Until Pos = 0

        ' Spaces are removed one at a time. For DFCK lines other than DFCK3=, and DFCC lines other
        ' than DFCC2= and DFCC2+, removal stops at the first space found after the first '(', and
        ' that space and all later ones are kept. Example: 'DFCK 1 (A B)' becomes 'DFCK1(A B)'.
        ' Such a line with no '(' keeps every space, since any space lies past position 0.
        Do
            Pos = InStr(Line, " ")
            If LeftStr(Line, 4) = "DFCK" Then
                If LeftStr(Line, 6) <> "DFCK3=" Then
                    If Pos > InStr(Line, "(") Then
                        Exit Do
                    End If
                End If
            End If
            If LeftStr(Line, 4) = "DFCC" Then
                If LeftStr(Line, 6) <> "DFCC2=" Then
                    If LeftStr(Line, 6) <> "DFCC2+" Then
                        If Pos > InStr(Line, "(") Then
                            Exit Do
                        End If
                    End If
                End If
            End If
            If Pos <> 0 Then
                Line = LeftStr(Line, Pos - 1) + RightStr(Line, Len(Line) - Pos)
            End If
        Loop Until Pos = 0

        ' The backslash lets callers treat an empty line as a continuation and join it with the
        ' next line.
        If Line = "" Then Line = "\"

        Return Line
    End Function

    ''' <summary>
    ''' Produces the final compact statement. It removes '//' comments, then keeps each character
    ''' that compares greater than a space, except backslashes. Spaces survive only inside
    ''' parentheses: the first or second pair on DFCK lines other than DFCK3=, the first pair on
    ''' DFCL lines, and the first pair on DFCC lines other than DFCC=, DFCC2= and DFCC2+. Unlike
    ''' CompactLine, these keywords are found anywhere on the line.
    ''' </summary>
    Public Function RemoveStuff(ByVal Line As String) As String
        Dim j As String
        Dim i As Integer
        Dim Len_Line As Integer
        Dim Pos As Integer
        Dim ColStr As String

        On Error Resume Next

        ColStr = ""
        i = 1

        Do
            ' Here a comment ends at a carriage return, which is removed with it; CompactLine uses
            ' the line feed instead.
            Pos = InStr(Line, "//")
            If Pos <> 0 Then
                Len_Line = InStr(Pos, Line, vbCr)
                If Len_Line = 0 Then Len_Line = Len(Line)
                Line = LeftStr(Line, Pos - 1) + RightStr(Line, Len(Line) - Len_Line)
            End If
        Loop Until Pos = 0

        Len_Line = Len(Line)

        Do
            j = MidStr(Line, i, 1)
            ' Example: 'DFCL(A B) = C' keeps the space at position 7, inside the first pair, and
            ' drops those around '=', giving 'DFCL(A B)=C'.
            If j > " " And j <> "\" Then
                ColStr = ColStr + j
            Else
                If j = " " Then
                    If InStr(Line, "DFCK") <> 0 Then
                        If InStr(Line, "DFCK3=") = 0 Then
                            If i > InStr(Line, "(") And i < InStr(Line, ")") Then
                                ColStr = ColStr + j
                            ElseIf i > InStr(InStr(Line, "(") + 1, Line, "(") And i < InStr(InStr(Line, ")") + 1, Line, ")") Then
                                ColStr = ColStr + j
                            End If
                        End If
                    End If
                    If InStr(Line, "DFCL") <> 0 Then
                        If i > InStr(Line, "(") And i < InStr(Line, ")") Then
                            ColStr = ColStr + j
                        End If
                    End If
                    If InStr(Line, "DFCC") <> 0 Then
                        If InStr(Line, "DFCC=") = 0 Then
                            If InStr(Line, "DFCC2=") = 0 Then
                                If InStr(Line, "DFCC2+") = 0 Then
                                    If i > InStr(Line, "(") And i < InStr(Line, ")") Then
                                        ColStr = ColStr + j
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            i = i + 1
        Loop Until i > Len_Line

        RemoveStuff = ColStr
    End Function

    ''' <summary>
    ''' Expands defines in place by plain substring replacement. Whole passes repeat until one pass
    ''' changes nothing, so a define whose text names another define is expanded fully. The table is
    ''' scanned from index 0 up to the first empty ID, which relies on GetDefines keeping entries
    ''' packed with the longest keys first. Every path returns True.
    ''' </summary>
    Public Function SubstDefine(ByRef Equation As String) As Boolean
        Dim i As Integer
        Dim Key As String
        Dim Pos As Integer
        Dim Res As Boolean

        On Error Resume Next

        If Equation = "" Then Return True

        Do
            Res = False
            For i = LBound(Definitions) To UBound(Definitions)
                If Definitions(i).ID = "" Then Exit For
                Key = UCase(Definitions(i).ID)
                ' Keys that are plain numbers are left alone, so defines do not rewrite numeric
                ' literals. Only such keys survive the Val and Format round trip: '10' is skipped,
                ' while '010' comes back as '10', does not match, and is substituted.
                If Format(Val(Key), "") = Key Then Continue For
                Do While InStr(Equation, Key)
                    Pos = InStr(Equation, Key)
                    ' Each occurrence is replaced with the upper-cased define text, even inside
                    ' longer words. Equation is expected to be upper-case already; both callers
                    ' pass RemoveStuff output through UCase.
                    Equation = LeftStr(Equation, Pos - 1) + UCase(Definitions(i).Text) + RightStr(Equation, Len(Equation) - Pos + 1 - Len(Key))
                    Res = True
                Loop
            Next
        Loop While Res

        Return True
    End Function

    ''' <summary>
    ''' Works in the opposite direction to SubstDefine: it replaces each occurrence of a define's
    ''' text with its key, scanning up to the first empty text and repeating passes until nothing
    ''' changes. A match followed by '.' or a digit is skipped, and the search resumes one character
    ''' later. Example: with text I1.2 for key LAMP, 'I1.2&amp;I1.20' becomes 'LAMP&amp;I1.20'. The
    ''' key is inserted as stored, not upper-cased.
    ''' </summary>
    Public Function SubstIO(ByRef Equation As String) As Boolean
        Dim i As Integer
        Dim Key As String
        Dim Pos As Integer
        Dim k As Integer
        Dim Res As Boolean
        Dim Start As Integer

        On Error Resume Next

        If Equation = "" Then Return True

        Do
            Res = False
            For i = LBound(Definitions) To UBound(Definitions)
                If Definitions(i).Text = "" Then Exit For
                Key = UCase(Definitions(i).Text)
                Start = 1
                Do While InStr(Start, Equation, Key)
                    Pos = InStr(Start, Equation, Key)
                    k = Pos + Len(Key)
                    If k <= Len(Equation) Then
                        If MidStr(Equation, k, 1) = "." Then Start = Pos + 1 : Continue Do
                        If MidStr(Equation, k, 1) Like "[0-9]" Then Start = Pos + 1 : Continue Do
                    End If
                    Equation = LeftStr(Equation, Pos - 1) + Definitions(i).ID + RightStr(Equation, Len(Equation) - Pos + 1 - Len(Key))
                    Res = True
                Loop
            Next
        Loop While Res

        Return True
    End Function

    ''' <summary>
    ''' Builds a plain-text report in three sections, inputs, outputs and virtual points, from the
    ''' usage tables, DFINType, DFOUTType and DFXXName. Each address from 1 up gets at most one row
    ''' per section. A row holds the module name padded to 12 characters, a prefix chosen by type
    ''' code, the address padded to 3, the state of slot 1, and then the later slots as their number
    ''' or '-'. Index 0 of both dimensions is skipped.
    ''' </summary>
    Public Function UpdateResources() As String
        Dim IdxA As Integer
        Dim IdxB As Integer
        Dim IdxC As Integer
        Dim Res As String

        Res = ""
        Res = Res + "//////////////////////////////////////////////////////////////////////" + vbCrLf
        Res = Res + "// " + LMsg(LMsgNum.LMSG_USEDINPUT) + vbCrLf
        Res = Res + "//////////////////////////////////////////////////////////////////////" + vbCrLf

        For IdxA = LBound(UsedInp, 1) To UBound(UsedInp, 1)
            If IdxA = 0 Then Continue For
            For IdxB = LBound(UsedInp, 2) To UBound(UsedInp, 2)
                If IdxB = 0 Then Continue For
                ' A row is printed when any slot of the address is marked used or a type is
                ' recorded for it. The Exit For at the end stops the slot scan, so the row appears
                ' once.
                If UsedInp(IdxA, IdxB) Or DFINType(IdxA) <> 0 Then
                    Res = Res + " " + DFXXName(DFINType(IdxA)) + Space(12 - Len(DFXXName(DFINType(IdxA))))
                    ' Types in this list print an AI prefix. The address just after one whose
                    ' input type is &H59 and output type is &H69 is also AI, whatever its own
                    ' type.
                    If DFINType(IdxA) = &H18 Or _
                      DFINType(IdxA) = &H28 Or _
                      DFINType(IdxA) = &H38 Or _
                      DFINType(IdxA) = &H30 Or _
                      DFINType(IdxA) = &HF8 Or _
                      DFINType(IdxA) = &H29 Or _
                      DFINType(IdxA) = &H88 Or _
                      DFINType(IdxA) = &H99 Or _
                      (DFINType(IdxA - 1) = &H59 And DFOUTType(IdxA - 1) = &H69) Or _
                      DFINType(IdxA) = &H99 Or _
                      DFINType(IdxA) = &HC5 Or _
                      DFINType(IdxA) = &HD5 Or _
                      DFINType(IdxA) = &H1A Or _
                      DFINType(IdxA) = &H2A Or _
                      DFINType(IdxA) = &H3A Or _
                      DFINType(IdxA) = &H5A Or _
                      DFINType(IdxA) = &H79 Or _
                      DFINType(IdxA) = &HE5 Or _
                      DFINType(IdxA) = &H69 Then
                        Res = Res + "AI" + Format(IdxA, "") + Space(3 - Len(Format(IdxA, ""))) + ": "
                    ElseIf (DFINType(IdxA) = &H45 And Not IdxA Mod 4 = 1) Or _
                           (DFINType(IdxA) = &H85 And (IdxA Mod 4 = 3 Or IdxA Mod 4 = 0)) Or _
                           (DFINType(IdxA) = &H95 And (IdxA Mod 4 = 3 Or IdxA Mod 4 = 0)) Or _
                           DFINType(IdxA) = &H7F Then
                        Res = Res + " V" + Format(IdxA, "") + Space(3 - Len(Format(IdxA, ""))) + ": "
                    ElseIf DFINType(IdxA) = &HB9 Then
                        If (IdxA > 1) AndAlso (DFINType(IdxA - 1) = DFINType(IdxA)) Then
                            Res = Res + "AI" + Format(IdxA, "") + Space(3 - Len(Format(IdxA, ""))) + ": "
                        Else
                            Res = Res + " I" + Format(IdxA, "") + Space(3 - Len(Format(IdxA, ""))) + ": "
                        End If
                    ElseIf DFINType(IdxA) = &HE8 Or _
                           DFINType(IdxA) = &HBF Then
                        If (IdxA < 255) AndAlso (DFINType(IdxA + 1) = DFINType(IdxA)) Then
                            Res = Res + "AI" + Format(IdxA, "") + Space(3 - Len(Format(IdxA, ""))) + ": "
                        Else
                            Res = Res + " I" + Format(IdxA, "") + Space(3 - Len(Format(IdxA, ""))) + ": "
                        End If
                    ElseIf DFINType(IdxA) = &H7A Then
                        If IdxA > 4 AndAlso DFINType(IdxA - 4) = &H6A Then
                            Res = Res + " I" + Format(IdxA, "") + Space(3 - Len(Format(IdxA, ""))) + ": "
                        Else
                            Res = Res + "AI" + Format(IdxA, "") + Space(3 - Len(Format(IdxA, ""))) + ": "
                        End If
                    Else
                        Res = Res + " I" + Format(IdxA, "") + Space(3 - Len(Format(IdxA, ""))) + ": "
                    End If
                    ' Slot 1 prints as '1' or '-'; later slots print their number, cut to two
                    ' digits.
                    If UsedInp(IdxA, 1) = True Then
                        Res = Res + "1"
                    Else
                        Res = Res + "-"
                    End If

                    For IdxC = LBound(UsedInp, 2) + 2 To UBound(UsedInp, 2)
                        If IdxC > 1 And (DFINType(IdxA) = &H30 Or _
                                         DFINType(IdxA) = &H18 Or _
                                         DFINType(IdxA) = &H38 Or _
                                         DFINType(IdxA) = &H28 Or _
                                         DFINType(IdxA) = &H88 Or _
                                         DFINType(IdxA) = &HF8 Or _
                                         DFINType(IdxA) = &H29 Or _
                                         DFINType(IdxA) = &H99 Or _
                                         DFINType(IdxA) = &HC5 Or _
                                         DFINType(IdxA) = &HD5 Or _
                                         DFINType(IdxA) = &H1A Or _
                                         DFINType(IdxA) = &H2A Or _
                                         DFINType(IdxA) = &H3A Or _
                                         DFINType(IdxA) = &H5A Or _
                                         DFINType(IdxA) = &H79 Or _
                                         DFINType(IdxA) = &H69) Then Exit For
                        If DFINType(IdxA) = &HB9 Then
                            If (IdxA > 1) AndAlso (DFINType(IdxA - 1) = DFINType(IdxA)) Then Exit For
                        ElseIf DFINType(IdxA) = &H7A Then
                            If IdxA > 4 AndAlso DFINType(IdxA - 4) = &H6A Then
                            Else
                                Exit For
                            End If
                        End If
                        If IdxC > 1 And (DFINType(IdxA) = &HE8 Or _
                                         DFINType(IdxA) = &HBF) AndAlso _
                                        (IdxA < 255) AndAlso (DFINType(IdxA + 1) = DFINType(IdxA)) Then Exit For
                        If IdxC > 4 And (DFINType(IdxA) = &H41 Or _
                                         DFINType(IdxA) = &H45 Or _
                                         DFINType(IdxA) = &H85 Or _
                                         DFINType(IdxA) = &H75 Or _
                                         DFINType(IdxA) = &H81 Or _
                                         DFINType(IdxA) = &H3F Or _
                                         DFINType(IdxA) = &HA1 Or _
                                         DFINType(IdxA) = &H91 Or _
                                         DFINType(IdxA) = &H95 Or _
                                         DFINType(IdxA) = &H82 Or _
                                         DFINType(IdxA) = &H44 Or _
                                         DFINType(IdxA) = &H15) Then Exit For
                        If IdxC > 8 And DFINType(IdxA) = &HB9 Then Exit For
                        If UsedInp(IdxA, IdxC) = True Then
                            Res = Res + ", " + LeftStr(Format(IdxC, ""), 2)
                        Else
                            Res = Res + ", -"
                        End If
                    Next
                    Res = Res + vbCrLf
                    Exit For
                End If
            Next
        Next

        Res = Res + "//////////////////////////////////////////////////////////////////////" + vbCrLf
        Res = Res + "// " + LMsg(LMsgNum.LMSG_USEDOUTPUT) + vbCrLf
        Res = Res + "//////////////////////////////////////////////////////////////////////" + vbCrLf

        For IdxA = LBound(UsedOut, 1) To UBound(UsedOut, 1)
            If IdxA = 0 Then Continue For
            For IdxB = LBound(UsedOut, 2) To UBound(UsedOut, 2)
                If IdxB = 0 Then Continue For
                ' A slot counts as used if any of UsedOut, UsedOutDFSC or UsedOutDFCK marks it.
                If UsedOut(IdxA, IdxB) Or UsedOutDFSC(IdxA, IdxB) Or UsedOutDFCK(IdxA, IdxB) Or DFOUTType(IdxA) <> 0 Then
                    Res = Res + " " + DFXXName(DFOUTType(IdxA)) + Space(12 - Len(DFXXName(DFOUTType(IdxA))))
                    ' Listed types print AO. &H45, &H85, &H95 and &H7F follow the same V rules as
                    ' inputs, and everything else prints O.
                    If DFOUTType(IdxA) = &H33 Or _
                       DFOUTType(IdxA) = &H43 Or _
                       DFOUTType(IdxA) = &H53 Or _
                       DFOUTType(IdxA) = &H13 Or _
                       DFOUTType(IdxA) = &H63 Or _
                       DFOUTType(IdxA) = &H23 Or _
                       DFOUTType(IdxA) = &HF3 Or _
                       DFOUTType(IdxA) = &HE3 Or _
                       DFOUTType(IdxA) = &HD3 Or _
                       DFOUTType(IdxA) = &H99 Or _
                       DFOUTType(IdxA) = &H7A Or _
                       DFOUTType(IdxA) = &H1A Or _
                       DFOUTType(IdxA) = &H3A Or _
                       DFOUTType(IdxA) = &H5A Or _
                       DFOUTType(IdxA) = &H69 And (DFINType(IdxA - 1) = &H59) Or _
                       DFOUTType(IdxA) = &H93 Or _
                       DFOUTType(IdxA) = &HA3 Or _
                       DFOUTType(IdxA) = &HB3 Or _
                       DFOUTType(IdxA) = &H69 Or _
                       DFOUTType(IdxA) = &HE8 Or _
                       DFOUTType(IdxA) = &HBF Or _
                       DFOUTType(IdxA) = &H83 Then
                        Res = Res + "AO" + Format(IdxA, "") + Space(3 - Len(Format(IdxA, ""))) + ": "
                    ElseIf (DFOUTType(IdxA) = &H45 And Not IdxA Mod 4 = 1) Or _
                           (DFOUTType(IdxA) = &H85 And (IdxA Mod 4 = 3 Or IdxA Mod 4 = 0)) Or _
                           (DFOUTType(IdxA) = &H95 And (IdxA Mod 4 = 3 Or IdxA Mod 4 = 0)) Or _
                           DFOUTType(IdxA) = &H7F Then
                        Res = Res + " V" + Format(IdxA, "") + Space(3 - Len(Format(IdxA, ""))) + ": "
                    Else
                        Res = Res + " O" + Format(IdxA, "") + Space(3 - Len(Format(IdxA, ""))) + ": "
                    End If
                    If UsedOut(IdxA, 1) Or UsedOutDFSC(IdxA, 1) Or UsedOutDFCK(IdxA, 1) Then
                        Res = Res + "1"
                    Else
                        Res = Res + "-"
                    End If

                    For IdxC = LBound(UsedOut, 2) + 2 To UBound(UsedOut, 2)
                        ' Output widths: the first list shows only slot 1, the next list two
                        ' slots, then four, then eight. Any other type runs to the upper bound of
                        ' UsedOut.
                        If IdxC > 1 And (DFOUTType(IdxA) = &H40 Or _
                                         DFOUTType(IdxA) = &H13 Or _
                                         DFOUTType(IdxA) = &H33 Or _
                                         DFOUTType(IdxA) = &H63 Or _
                                         DFOUTType(IdxA) = &H43 Or _
                                         DFOUTType(IdxA) = &H53 Or _
                                         DFOUTType(IdxA) = &H23 Or _
                                         DFOUTType(IdxA) = &HE3 Or _
                                         DFOUTType(IdxA) = &HD3 Or _
                                         DFOUTType(IdxA) = &H1A Or _
                                         DFOUTType(IdxA) = &H3A Or _
                                         DFOUTType(IdxA) = &H5A Or _
                                         DFOUTType(IdxA) = &H99 Or _
                                         DFOUTType(IdxA) = &H7A Or _
                                         DFOUTType(IdxA) = &H93 Or _
                                         DFOUTType(IdxA) = &HA3 Or _
                                         DFOUTType(IdxA) = &HB3 Or _
                                         DFOUTType(IdxA) = &H69 Or _
                                         DFOUTType(IdxA) = &HE8 Or _
                                         DFOUTType(IdxA) = &HBF Or _
                                         DFOUTType(IdxA) = &H83) Then Exit For
                        If IdxC > 2 And (DFOUTType(IdxA) = &H22 Or _
                                         DFOUTType(IdxA) = &HF3 Or _
                                         DFOUTType(IdxA) = &H34 Or _
                                         DFOUTType(IdxA) = &H24 Or _
                                         DFOUTType(IdxA) = &H44) Then Exit For
                        If IdxC > 4 And (DFOUTType(IdxA) = &H42 Or _
                                         DFOUTType(IdxA) = &H52 Or _
                                         DFOUTType(IdxA) = &H82 Or _
                                         DFOUTType(IdxA) = &H75 Or _
                                         DFOUTType(IdxA) = &H45 Or _
                                         DFOUTType(IdxA) = &H95 Or _
                                         DFOUTType(IdxA) = &H85 Or _
                                         DFOUTType(IdxA) = &H3F) Then Exit For
                        If IdxC > 8 And (DFOUTType(IdxA) = &HA Or _
                                         DFOUTType(IdxA) = &H4A Or _
                                         DFOUTType(IdxA) = &H49) Then Exit For
                        If UsedOut(IdxA, IdxC) Or UsedOutDFSC(IdxA, IdxC) Or UsedOutDFCK(IdxA, IdxC) Then
                            Res = Res + ", " + LeftStr(Format(IdxC, ""), 2)
                        Else
                            Res = Res + ", -"
                        End If
                    Next
                    Res = Res + vbCrLf
                    Exit For
                End If
            Next
        Next

        Res = Res + "//////////////////////////////////////////////////////////////////////" + vbCrLf
        Res = Res + "// " + LMsg(LMsgNum.LMSG_USEDVIRTUAL) + vbCrLf
        Res = Res + "//////////////////////////////////////////////////////////////////////" + vbCrLf

        ' The virtual section walks VInfo but labels rows with the input type. It also lists
        ' addresses of type &H45, &H85, &H95 or &H7F even without a VInfo flag.
        For IdxA = LBound(VInfo, 1) To UBound(VInfo, 1)
            If IdxA = 0 Then Continue For
            For IdxB = LBound(VInfo, 2) To UBound(VInfo, 2)
                If VInfo(IdxA, IdxB) Or DFINType(IdxA) = &H45 Or _
                                        DFINType(IdxA) = &H85 Or _
                                        DFINType(IdxA) = &H95 Or _
                                        DFINType(IdxA) = &H7F Then
                    If DFINType(IdxA) = &H45 And IdxA Mod 4 = 1 Or _
                       DFINType(IdxA) = &H85 And (IdxA Mod 4 = 1 Or IdxA Mod 4 = 2) Or _
                       DFINType(IdxA) = &H95 And (IdxA Mod 4 = 1 Or IdxA Mod 4 = 2) Or _
                       DFINType(IdxA) = &H4A Then
                        Continue For
                    End If
                    Res = Res + " " + DFXXName(DFINType(IdxA)) + Space(12 - Len(DFXXName(DFINType(IdxA))))
                    Res = Res + " V" + Format(IdxA, "") + Space(3 - Len(Format(IdxA, ""))) + ": "
                    ' A virtual slot is used if any input or output table marks it. Rows for &H45,
                    ' &H85 and &H95 stop after slot 4.
                    If UsedInp(IdxA, 1) Or UsedOut(IdxA, 1) Or UsedOutDFSC(IdxA, 1) Or UsedOutDFCK(IdxA, 1) Then
                        Res = Res + "1"
                    Else
                        Res = Res + "-"
                    End If
                    For IdxC = LBound(UsedInp, 2) + 2 To UBound(UsedInp, 2)
                        If IdxC = 0 Then Continue For
                        If IdxC > 4 And (DFINType(IdxA) = &H45 Or _
                                         DFINType(IdxA) = &H85 Or _
                                         DFINType(IdxA) = &H95) Then Exit For
                        If UsedInp(IdxA, IdxC) Or UsedOut(IdxA, IdxC) Or UsedOutDFSC(IdxA, IdxC) Or UsedOutDFCK(IdxA, IdxC) Then
                            Res = Res + ", " + LeftStr(Format(IdxC, ""), 2)
                        Else
                            Res = Res + ", -"
                        End If
                    Next
                    Res = Res + vbCrLf
                    Exit For
                End If
            Next
        Next

        Return Res
    End Function

    ''' <summary>
    ''' Formats a compact equation for display. It puts spaces around the first '=' and around every
    ''' '&amp;', and after each '|' it breaks the line with ' \' and a newline, indenting the next
    ''' part under the first operand. Comment is a prefix written before the first line and each
    ''' continuation line. Without an '=', only the prefix is added.
    ''' </summary>
    Public Function AlignEquation(ByVal Equ As String, ByVal Comment As String) As String
        Dim Pos As Integer
        Dim Pos1 As Integer
        Dim Pos2 As Integer

        Pos = InStr(Equ, "=")
        If Pos <> 0 Then
            ' When a space is inserted before '=', Pos moves so it still points at the '='; the
            ' continuation indent depends on it.
            If MidStr(Equ, Pos - 1, 1) <> " " Then
                Equ = LeftStr(Equ, Pos - 1) + " " + RightStr(Equ, Len(Equ) - Pos + 1)
                Pos = Pos + 1
            End If
            If MidStr(Equ, Pos + 1, 1) <> " " Then
                Equ = LeftStr(Equ, Pos) + " " + RightStr(Equ, Len(Equ) - Pos)
            End If
            Pos2 = InStr(Equ, "&")
            Do While Pos2 <> 0
                If MidStr(Equ, Pos2 - 1, 1) <> " " Then
                    Equ = LeftStr(Equ, Pos2 - 1) + " " + RightStr(Equ, Len(Equ) - Pos2 + 1)
                    Pos2 = Pos2 + 1
                End If
                If MidStr(Equ, Pos2 + 1, 1) <> " " Then
                    Equ = LeftStr(Equ, Pos2) + " " + RightStr(Equ, Len(Equ) - Pos2)
                End If
                ' The search restarts after the current '&', whose position was moved right if a
                ' space was inserted before it.
                Pos2 = InStr(Pos2 + 1, Equ, "&")
            Loop
            Pos1 = InStr(Equ, "|")
            Do While Pos1 <> 0
                If MidStr(Equ, Pos1 - 1, 1) <> " " Then
                    Equ = LeftStr(Equ, Pos1 - 1) + " " + RightStr(Equ, Len(Equ) - Pos1 + 1)
                    Pos1 = Pos1 + 1
                End If
                ' Example: 'O1.1=A|B' with an empty prefix becomes 'O1.1 = A | \', then a newline
                ' and seven spaces before 'B', so B sits in column 8 under A. A space already
                ' present after '|' stays and moves that operand one column right.
                Equ = LeftStr(Equ, Pos1) + " \" + vbCrLf + Comment + Space(Pos + 1) + RightStr(Equ, Len(Equ) - Pos1)
                Pos1 = InStr(Pos1 + 1, Equ, "|")
            Loop
        End If

        Return Comment + Equ
    End Function
End Module
