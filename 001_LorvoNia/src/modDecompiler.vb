Partial Module modDecompiler

    Const SEP_LINE As String = "////////////////////////////////////////////////////////////"

    ''' <summary>
    ''' Start of the current term's header in timer and clock records; when a term's chain bit is
    ''' set the next header begins where Index stopped, so Ptr is moved to Index.
    ''' </summary>
    Dim Ptr As Integer
    ''' <summary>
    ''' Read position inside the equation byte array, shared by every byte-walking function; each
    ''' one sets it on entry (0, 2 or 7) rather than relying on a previous value.
    ''' </summary>
    Dim Index As Integer
    ''' <summary>
    ''' Bytes of the operand being read: HI is the module address printed after I, and LO (plus MI
    ''' in three-byte records) carries the negation bit, the channel and the operator bits.
    ''' </summary>
    Dim HI, MI, LO As Byte

    ''' <summary>
    ''' Builds the whole listing in a fixed order: declarations, DFCK blocks, DFCC blocks, the DFSC
    ''' table, then per address a framed header followed by that address's equations. Addresses are
    ''' walked upward and outputs downward, so one address's equations appear from the highest
    ''' output number to output 1. The result goes through ReplaceIwithV once more, so VInfo marks
    ''' set while later equations were processed also reach earlier lines.
    ''' </summary>
    Function DecompileAll() As String
        Dim s As String = ""
        Dim i, j As Integer
        ' A marks that this address already has its header; B marks that a header naming a whole
        ' group of four addresses was written, which suppresses the headers of that group's
        ' remaining addresses.
        Dim A As Boolean
        Dim B As Boolean

        s += DecompileDFXXEqu()

        ' A zero in column 3 of a DFCKEEPROM row selects the four-entry layout stored inside
        ' DFCKEEPROM itself; any other value selects the twenty-entry layout whose labels live in
        ' DFCKXEEPROM.
        For i = LBound(DFCKEEPROM) To UBound(DFCKEEPROM) - 1
            If DFCKEEPROM(i, 3) = 0 Then
                s += DecompileDFCKEqu(i, False)
            Else
                s += DecompileDFCKEqu(i, True)
            End If
        Next

        For i = LBound(DFCCEEPROM) To UBound(DFCCEEPROM) - 1
            s += DecompileDFCCEqu(i)
        Next

        s += DecompileDFSCEqu()

        For i = LBound(OInfo) To UBound(OInfo)
            A = False

            ' B is cleared at the first address of each group of four (1, 5, 9, ...), so a group
            ' header covers only the addresses of its own group.
            If i Mod 4 = 1 Then B = False

            For j = UBound(OInfo, 2) To LBound(OInfo, 2) Step -1
                ' Only outputs with equation bytes produce text; an address with no populated
                ' output gets neither a header nor lines.
                If OInfo(i, j).EquLen > 0 Then
                    If (Not A) And (Not B) Then
                        Dim Code, Version As Byte
                        Code = OInfo(i, j).IDCode
                        Version = OInfo(i, j).IDVersion
                        s += SEP_LINE & vbCrLf
                        Select Case Code
                            Case 69
                                ' Precedence makes this ((i - 1) And &HFC) + 2, the group's second
                                ' address. For i = 7, 6 And &HFC = 4, so the header names
                                ' addresses 6, 7 and 8. Code 69 (&H45) names three addresses of
                                ' the group and sets B so they get no further header.
                                s += LMsg(LMsgNum.LMSG_COMMENT) & LMsg(LMsgNum.LMSG_MODULEV) & Format((i - 1 And &HFC) + 2, "") & ": " & id(Code, Version) & vbCrLf
                                s += LMsg(LMsgNum.LMSG_COMMENT) & LMsg(LMsgNum.LMSG_MODULEV) & Format((i - 1 And &HFC) + 3, "") & ": " & id(Code, Version) & vbCrLf
                                s += LMsg(LMsgNum.LMSG_COMMENT) & LMsg(LMsgNum.LMSG_MODULEV) & Format((i - 1 And &HFC) + 4, "") & ": " & id(Code, Version) & vbCrLf
                                B = True
                            Case 133, 149
                                ' Codes 133 and 149 (&H85, &H95) name only the third and fourth
                                ' addresses of the group, e.g. 7 and 8 for any i from 5 to 8, the
                                ' same positions ReplaceIwithV turns into V for these codes.
                                s += LMsg(LMsgNum.LMSG_COMMENT) & LMsg(LMsgNum.LMSG_MODULEV) & Format((i - 1 And &HFC) + 3, "") & ": " & id(Code, Version) & vbCrLf
                                s += LMsg(LMsgNum.LMSG_COMMENT) & LMsg(LMsgNum.LMSG_MODULEV) & Format((i - 1 And &HFC) + 4, "") & ": " & id(Code, Version) & vbCrLf
                                B = True
                            ' Codes with a single-address header; the list mixes decimal and hex
                            ' forms, e.g. &HA is 10 and &HB3 is 179.
                            Case 34, 66, 117, 82, 130, 19, 35, 51, 99, 67, 83, 243, 227, 36, 68, 52, 217, 57, &HA, &H4A, &HB3
                                s += LMsg(LMsgNum.LMSG_COMMENT) & LMsg(LMsgNum.LMSG_MODULEO) & Format(i, "") & ": " & id(Code, Version) & vbCrLf
                            Case 211
                                ' Code 211 (&HD3) has no case of its own in id, so the header
                                ' borrows the label of &HE3 with this address's version.
                                s += LMsg(LMsgNum.LMSG_COMMENT) & LMsg(LMsgNum.LMSG_MODULEO) & Format(i, "") & ": " & id(&HE3, Version) & vbCrLf
                            Case 159
                                s += LMsg(LMsgNum.LMSG_COMMENT) & LMsg(LMsgNum.LMSG_MODULEO) & Format((i + 0), "") & ": " & id(Code, Version) & vbCrLf
                                s += LMsg(LMsgNum.LMSG_COMMENT) & LMsg(LMsgNum.LMSG_MODULEO) & Format((i + 1), "") & ": " & id(Code, Version) & vbCrLf
                                s += LMsg(LMsgNum.LMSG_COMMENT) & LMsg(LMsgNum.LMSG_MODULEO) & Format((i + 2), "") & ": " & id(Code, Version) & vbCrLf
                                s += LMsg(LMsgNum.LMSG_COMMENT) & LMsg(LMsgNum.LMSG_MODULEO) & Format((i + 3), "") & ": " & id(Code, Version) & vbCrLf
                                s += LMsg(LMsgNum.LMSG_COMMENT) & LMsg(LMsgNum.LMSG_MODULEO) & Format((i + 4), "") & ": " & id(Code, Version) & vbCrLf
                            Case 138
                                ' Code 138 (&H8A) heads two addresses, like the DFMB-C
                                ' declaration.
                                s += LMsg(LMsgNum.LMSG_COMMENT) & LMsg(LMsgNum.LMSG_MODULEO) & Format((i + 0), "") & ": " & id(Code, Version) & vbCrLf
                                s += LMsg(LMsgNum.LMSG_COMMENT) & LMsg(LMsgNum.LMSG_MODULEO) & Format((i + 1), "") & ": " & id(Code, Version) & vbCrLf
                            Case 89
                                ' Code 89 (&H59) heads four addresses, the outputs the DFTZ
                                ' declaration may list.
                                s += LMsg(LMsgNum.LMSG_COMMENT) & LMsg(LMsgNum.LMSG_MODULEO) & Format((i + 0), "") & ": " & id(Code, Version) & vbCrLf
                                s += LMsg(LMsgNum.LMSG_COMMENT) & LMsg(LMsgNum.LMSG_MODULEO) & Format((i + 1), "") & ": " & id(Code, Version) & vbCrLf
                                s += LMsg(LMsgNum.LMSG_COMMENT) & LMsg(LMsgNum.LMSG_MODULEO) & Format((i + 2), "") & ": " & id(Code, Version) & vbCrLf
                                s += LMsg(LMsgNum.LMSG_COMMENT) & LMsg(LMsgNum.LMSG_MODULEO) & Format((i + 3), "") & ": " & id(Code, Version) & vbCrLf
                            Case Else
                                ' Codes not listed still get a header with the address but no
                                ' module name.
                                s += LMsg(LMsgNum.LMSG_COMMENT) & LMsg(LMsgNum.LMSG_MODULEO) & Format(i, "") & vbCrLf
                        End Select
                        s += SEP_LINE & vbCrLf
                        ' Set after the first populated output so later outputs of the same
                        ' address reuse the header.
                        A = True
                    End If

                    Dim t As String
                    ' j is passed on because codes &H34 and &HF3 use a different renderer for
                    ' output 1 than for their other outputs.
                    t = DecompileDFOUTEqu(OInfo(i, j).Equation, OInfo(i, j).IDCode, j)

                    Dim o As String
                    ' The target name is V for outputs VType accepts, DALI for DALI64 modules and
                    ' O otherwise, followed by address.output, e.g. O12.3.
                    If VType(OInfo(i, j).IDCode, j) Then
                        o = "V" & Format(i, "") & "." & Format(j, "")
                    ElseIf OInfo(i, j).IDCode = &HB3 Then
                        o = "DALI" & Format(i, "") & "." & Format(j, "")
                    Else
                        o = "O" & Format(i, "") & "." & Format(j, "")
                    End If
                    ' Parameters are shown when a timeout is set, when the ramp is neither 0 nor
                    ' 2, or for modules that always carry them (&H24, &H44, and &H34 on output 1).
                    If (OInfo(i, j).TOut <> 0) Or ((OInfo(i, j).Ramp <> 0) And (OInfo(i, j).Ramp <> 2)) Or (OInfo(i, j).IDCode = &H24) _
                        Or (OInfo(i, j).IDCode = &H44) Or ((OInfo(i, j).IDCode = &H34) And (j = 1)) Then
                        ' And binds tighter than Or, so the j = 1 test at the end of this
                        ' condition applies to &HF3 only; the other dimmer codes take this branch
                        ' on any output.
                        If (OInfo(i, j).IDCode = &H13) Or (OInfo(i, j).IDCode = &H23) Or (OInfo(i, j).IDCode = &H33) Or (OInfo(i, j).IDCode = &H43) _
                            Or (OInfo(i, j).IDCode = &H53) Or (OInfo(i, j).IDCode = &H63) Or (OInfo(i, j).IDCode = &HE3) Or (OInfo(i, j).IDCode = &HF3 _
                            And (j = 1)) Then
                            ' Dimmer-type targets print ramp, minimum and maximum, e.g. ramp 3,
                            ' min 10, max 200 gives O4.1(3,10,200)= followed by the expression.
                            t = o & "(" & Format(OInfo(i, j).Ramp) & "," & Format(OInfo(i, j).Min) & "," & Format(OInfo(i, j).Max) & ")= " & t
                        ElseIf OInfo(i, j).IDCode = &HD3 Then
                            ' &HD3 is printed with the same ramp, minimum and maximum triple as
                            ' the dimmer codes above.
                            t = o & "(" & Format(OInfo(i, j).Ramp) & "," & Format(OInfo(i, j).Min) & "," & Format(OInfo(i, j).Max) & ")= " & t
                        Else
                            ' Everything else prints the timeout only, e.g. TOut 30 on an &H22
                            ' output at address 5 gives O5.1(30)= before the expression.
                            t = o & "(" & Format(OInfo(i, j).TOut) & ")= " & t
                        End If
                    Else
                        ' With no parameters the line reads like O5.1 = I3.1.
                        t = o & " = " & t
                    End If
                    ' The renderers already end their text with a line break, so this extra one
                    ' leaves an empty line after each equation.
                    t += vbNewLine
                    s += ReplaceTabs(t)
                End If
            Next

        Next
        Return ReplaceIwithV(s)
    End Function

    ''' <summary>
    ''' Emits one declaration per module found in the type tables, the input table first and then
    ''' the output table. Multi-address modules list every address they cover and move i past them;
    ''' because Next adds one more, i = i + n skips exactly n following addresses. Types with no
    ''' case fall through silently, which is how the secondary addresses of DFLS, DF8RIT and similar
    ''' modules avoid a line of their own.
    ''' </summary>
    Function DecompileDFXXEqu() As String
        Dim s As String = ""
        Dim i, j As Integer

        For i = LBound(DFINType) To UBound(DFINType)
            If DFINType(i) <> 0 Then
                Select Case DFINType(i)
                    Case &H41
                        s += "DF4I = ( I" & Format(i, "") & " )" & vbCrLf
                    Case &H18
                        s += "DFTA = ( I" & Format(i, "") & " )" & vbCrLf
                    Case &H38
                        s += "DFIGLASS/T = ( I" & Format(i, "") & " )" & vbCrLf
                    Case &H28
                        s += "DFTE = ( I" & Format(i, "") & " )" & vbCrLf
                    Case &HF8
                        s += "DFLUX = ( I" & Format(i, "") & " )" & vbCrLf
                    Case &H91, &H88, &H98 '// DF8I, DFAI, DFAM2
                        Dim [type] As Byte = DFINType(i)
                        If [type] = &H91 Then
                            s += "DF8I = ( I" & Format(i + 0, "") & ", I" & Format(i + 1, "") & " )" & vbCrLf
                        ElseIf [type] = &H88 Then
                            s += "DFAI = ( I" & Format(i + 0, "") & ", I" & Format(i + 1, "") & " )" & vbCrLf
                        ElseIf [type] = &H98 Then
                            s += "DFAM2 = ( I" & Format(i + 0, "") & ", I" & Format(i + 1, "") & " )" & vbCrLf
                        End If
                        ' Example: &H91 at address 9 prints I9, I10; i becomes 10 and Next moves
                        ' on to 11, so address 10 is not read again.
                        i = CByte(i + 1)
                    Case &H19
                        s += "DFLS = ( I" & Format(i, "")

                        ' DFLS adds up to two following addresses whose type is &H29 but does not
                        ' advance i; those addresses reach Case Else later and print nothing.
                        For j = i + 1 To i + 2
                            If DFINType(j) = &H29 Then s += ", I" & Format(j, "")
                        Next

                        ' The three outputs are listed only when the output table carries &H19 at
                        ' the same address.
                        If DFOUTType(i) = &H19 Then
                            s += ", O" & Format(i, "")
                            s += ", O" & Format(i + 1, "")
                            s += ", O" & Format(i + 2, "")
                        End If

                        s += " )" & vbCrLf
                    Case &H61
                        s += "DF16I = ( I" & Format(i + 0, "") & ", I" & Format(i + 1, "") & ", I" & Format(i + 2, "") & ", I" & Format(i + 3, "") & " )" & vbCrLf
                        i = CByte(i + 3)
                    Case &HB5
                        s += "DF8IT = ( I" & Format(i, "")
                        ' The longer DF8IT form with two more inputs and five outputs is used only
                        ' when the next input address has type &HC5.
                        If DFINType(i + 1) = &HC5 Then
                            s += ", I" & Format(i + 1, "")
                            s += ", I" & Format(i + 2, "")
                            s += ", O" & Format(i + 1, "")
                            s += ", O" & Format(i + 2, "")
                            s += ", O" & Format(i + 3, "")
                            s += ", O" & Format(i + 4, "")
                            s += ", O" & Format(i + 5, "")
                        End If
                        s += " )" & vbCrLf
                    Case &H81
                        s += "ARCS-D = ( I" & Format(i + 0, "") & ", I" & Format(i + 1, "") & " )" & vbCrLf
                        i = CByte(i + 1)
                    Case &H71
                        s += "DFCK3 = ( I" & Format(i, "") & " )" & vbCrLf
                    Case &H55
                        s += "DFGSM = ( I" & Format(i + 0, "") & ", I" & Format(i + 1, "") & ", I" & Format(i + 2, "") & ", I" & Format(i + 3, "") & " )" & vbCrLf
                        i = CByte(i + 3)
                    Case &HA5
                        s += "DFGSM3 = ( I" & Format(i + 0, "") & ", I" & Format(i + 1, "") & ", I" & Format(i + 2, "") & ", I" & Format(i + 3, "") & " )" & vbCrLf
                        i = CByte(i + 3)
                    Case &HB9
                        ' DFCC2 always declares ten inputs, i to i + 9, and its first output only
                        ' when the output table holds &HB9 or &H49 there.
                        s += "DFCC2 = ( I" & Format(i + 0, "") & ", I" & Format(i + 1, "") & ", I" & Format(i + 2, "") & ", I" & Format(i + 3, "") & ", I" & Format(i + 4, "") & ", I" & Format(i + 5, "") & ", I" & Format(i + 6, "") & ", I" & Format(i + 7, "") & ", I" & Format(i + 8, "") & ", I" & Format(i + 9, "")
                        If (DFOUTType(i + 0) = &HB9) Or (DFOUTType(i + 0) = &H49) Then s += ", O" & Format(i + 0, "")
                        s += " )" & vbCrLf
                        i = CByte(i + 9)
                    Case &HE8
                        ' DFRHT and DFMETEO test each possible output address separately, so the
                        ' line shows just the outputs the output table types as belonging to the
                        ' module.
                        s += "DFRHT = ( I" & Format(i + 0, "") & ", I" & Format(i + 1, "") & ", I" & Format(i + 2, "") & ", I" & Format(i + 3, "")
                        If DFOUTType(i + 0) = &HE8 Then s += ", O" & Format(i + 0, "")
                        If DFOUTType(i + 1) = &HE8 Then s += ", O" & Format(i + 1, "")
                        s += " )" & vbCrLf
                        i = CByte(i + 3)
                    Case &HBF
                        s += "DFMETEO = ( I" & Format(i + 0, "") & ", I" & Format(i + 1, "") & ", I" & Format(i + 2, "") & ", I" & Format(i + 3, "")
                        If DFOUTType(i + 0) = &HBF Then s += ", O" & Format(i + 0, "")
                        If DFOUTType(i + 1) = &HBF Then s += ", O" & Format(i + 1, "")
                        If DFOUTType(i + 2) = &HBF Then s += ", O" & Format(i + 2, "")
                        s += " )" & vbCrLf
                        i = CByte(i + 3)

                    Case &H15
                        s += "DFIR = ( I" & Format(i + 0, "") & ", I" & Format(i + 1, "") & ", I" & Format(i + 2, "") & ", I" & Format(i + 3, "") & " )" & vbCrLf
                        i = CByte(i + 3)
                    Case &HA1
                        s += "DFWRX = ( I" & Format(i, "") & " )" & vbCrLf
                    Case &H79
                        s += "DFANA = ( I" & Format(i, "")
                        If DFOUTType(i + 0) = &H89 Then s += ", O" & Format(i + 0, "")
                        s += " )" & vbCrLf
                    Case &HE5
                        s += "DFANA-M = ( I" & Format(i, "")
                        ' Collects following inputs of type &HF5 until the first address of
                        ' another type, at most 19; e.g. &HE5 at 20 with &HF5 at 21 and 22 lists
                        ' I20, I21, I22. i is not advanced, so those addresses later hit Case
                        ' Else.
                        For j = 1 To 19
                            If DFINType(i + j) = &HF5 Then s += ", I" & Format(i + j, "") Else Exit For
                        Next
                        If DFOUTType(i + 0) = &HE5 Then s += ", O" & Format(i + 0, "")
                        s += " )" & vbCrLf
                    Case &H10
                        s += "DFDIN16 = ( I" & Format(i, "") & " )" & vbCrLf
                    Case &H30
                        s += "DFAIN16 = ( I" & Format(i, "") & " )" & vbCrLf
                    Case Else
                End Select
            End If
        Next

        ' The output table is scanned on its own; modules that also own an input at the same
        ' address show an I, O pair, found by comparing DFINType with DFOUTType.
        For i = LBound(DFOUTType) To UBound(DFOUTType)
            If DFOUTType(i) <> 0 Then
                Select Case DFOUTType(i)
                    Case &H22
                        s += "DF2R = ( O" & Format(i, "") & " )" & vbCrLf
                    Case &H42
                        s += "DF4R = ( O" & Format(i, "") & " )" & vbCrLf
                    Case &H52
                        s += "DF4RP = ( O" & Format(i, "") & " )" & vbCrLf
                    Case &H13
                        ' When the input table holds the same code, the module also has an input
                        ' here and both are declared; otherwise only the output.
                        If DFINType(i) = DFOUTType(i) Then
                            s += "DFDM = ( I" & Format(i, "") & ", O" & Format(i, "") & " )" & vbCrLf
                        Else
                            s += "DFDM = ( O" & Format(i, "") & " )" & vbCrLf
                        End If
                    Case &H63
                        If DFINType(i) = DFOUTType(i) Then
                            s += "DFDIM = ( I" & Format(i, "") & ", O" & Format(i, "") & " )" & vbCrLf
                        Else
                            s += "DFDIM = ( O" & Format(i, "") & " )" & vbCrLf
                        End If
                    Case &H23
                        If DFINType(i) = DFOUTType(i) Then
                            s += "DFDT = ( I" & Format(i, "") & ", O" & Format(i, "") & " )" & vbCrLf
                        Else
                            ' The &H23 code is declared as DFDT in the I, O form and as DFDY in
                            ' the output-only form.
                            s += "DFDY = ( O" & Format(i, "") & " )" & vbCrLf
                        End If
                    Case &H33
                        If DFINType(i) = DFOUTType(i) Then
                            s += "DFDI = ( I" & Format(i, "") & ", O" & Format(i, "") & " )" & vbCrLf
                        Else
                            s += "DFDI = ( O" & Format(i, "") & " )" & vbCrLf
                        End If
                    Case &H43
                        If DFINType(i) = DFOUTType(i) Then
                            s += "DFDI2 = ( I" & Format(i, "") & ", O" & Format(i, "") & " )" & vbCrLf
                        Else
                            s += "DFDI2 = ( O" & Format(i, "") & " )" & vbCrLf
                        End If
                    Case &H53
                        If DFINType(i) = DFOUTType(i) Then
                            s += "DFDI2B = ( I" & Format(i, "") & ", O" & Format(i, "") & " )" & vbCrLf
                        Else
                            s += "DFDI2B = ( O" & Format(i, "") & " )" & vbCrLf
                        End If
                    Case &H93
                        s += "DFDMX = ( O" & Format(i, "") & " )" & vbCrLf
                    Case &HA3
                        If DFINType(i) = DFOUTType(i) Then
                            s += "DFDALI = ( I" & Format(i, "") & ", O" & Format(i, "") & " )" & vbCrLf
                        Else
                            s += "DFDALI = ( O" & Format(i, "") & " )" & vbCrLf
                        End If
                    Case &HB3
                        s += "DFDALI64 = ( "
                        ' The DALI64 declaration starts with its own input when typed the same,
                        ' then takes up to 17 following &HC3 inputs; the i + j < &H100 test ends
                        ' the scan before index 256.
                        If DFINType(i) = DFOUTType(i) Then s += "I" & Format(i, "") & ", "
                        For j = 1 To 17
                            If (i + j < &H100) AndAlso (DFINType(i + j) = &HC3) Then
                                s += "I" & Format(i + j, "") & ", "
                            Else
                                Exit For
                            End If
                        Next
                        s += "O" & Format(i, "") & " )" & vbCrLf
                    Case &H24
                        s += "DFTP = ( O" & Format(i, "") & " )" & vbCrLf
                    Case &H34
                        s += "DFTR = ( O" & Format(i, "") & " )" & vbCrLf
                    Case &HF3
                        If DFINType(i) = DFOUTType(i) Then
                            s += "DFDV = ( I" & Format(i, "") & ", O" & Format(i, "") & " )" & vbCrLf
                        Else
                            s += "DFDV = ( O" & Format(i, "") & " )" & vbCrLf
                        End If
                    Case &HE3
                        s += "DF4DV = ( "
                        If DFINType(i) = DFOUTType(i) Then
                            ' DF4DV covers four addresses; the four inputs are listed only when
                            ' the first address also carries the input code, and i then skips the
                            ' three others.
                            s += "I" & Format(i + 0, "") & ", I" & Format(i + 1, "") & ", I" & Format(i + 2, "") & ", I" & Format(i + 3, "") & ", "
                        End If
                        s += "O" & Format(i + 0, "") & ", O" & Format(i + 1, "") & ", O" & Format(i + 2, "") & ", O" & Format(i + 3, "") & " )" & vbCrLf
                        i = CByte(i + 3)
                    Case &H75
                        s += "DF4IL = ( I" & Format(i, "") & ", O" & Format(i, "") & " )" & vbCrLf
                    Case &H82
                        s += "DF4RP/I = ( I" & Format(i, "") & ", O" & Format(i, "") & " )" & vbCrLf
                    Case &H44
                        s += "DFTP/I = ( I" & Format(i, "") & ", O" & Format(i, "") & " )" & vbCrLf
                    Case &H3F
                        s += "DFCL = ( I" & Format(i, "") & ", O" & Format(i, "") & " )" & vbCrLf
                    Case &H83
                        s += "DFART = ( I" & Format(i, "") & ", O" & Format(i, "") & " )" & vbCrLf
                    Case &H7F
                        s += "DFCP = ( V" & Format(i, "") & " )" & vbCrLf
                    Case &H45
                        ' Realigns i to the first address of its group of four; precedence makes
                        ' this ((i - 1) And &HFFFC) + 1, e.g. i = 7 gives 5. The declaration lists
                        ' I5 and V6 to V8, and i = 8 makes the loop resume at 9.
                        i = CByte(i - 1 And &HFFFC) + 1
                        s += "DF4I/V = ( I" & Format(i + 0, "") & ", V" & Format(i + 1, "") & ", V" & Format(i + 2, "") & ", V" & Format(i + 3, "") & " )" & vbCrLf
                        i = CByte(i + 3)
                    Case &H85, &H95
                        i = CByte(i - 1 And &HFFFC) + 1
                        ' DF8IL and the &H95 code keep two real inputs and two virtual ones, the
                        ' same third and fourth group positions ReplaceIwithV rewrites for these
                        ' codes.
                        s += "DF8IL = ( I" & Format(i + 0, "") & ", I" & Format(i + 1, "") & ", V" & Format(i + 2, "") & ", V" & Format(i + 3, "") & " )" & vbCrLf
                        i = CByte(i + 3)
                    Case &H39, &HD9
                        s += "DFIGLASS = ( I" & Format(i, "") & ", O" & Format(i, "") & " )" & vbCrLf
                    Case &H59
                        ' DFTZ declares three inputs; its first output is typed &H59 and up to
                        ' three more are typed &H69. i advances by only 2, so address i + 3 is
                        ' visited again, but its &H69 type has no case.
                        s += "DFTZ = ( I" & Format(i + 0, "") & ", I" & Format(i + 1, "") & ", I" & Format(i + 2, "")
                        If DFOUTType(i + 0) = &H59 Then s += ", O" & Format(i + 0, "")
                        If DFOUTType(i + 1) = &H69 Then s += ", O" & Format(i + 1, "")
                        If DFOUTType(i + 2) = &H69 Then s += ", O" & Format(i + 2, "")
                        If DFOUTType(i + 3) = &H69 Then s += ", O" & Format(i + 3, "")
                        s += " )" & vbCrLf
                        i = CByte(i + 2)
                    Case &H9F
                        ' DFCT always claims two inputs and five outputs; i + 4 skips the four
                        ' extra output addresses.
                        s += "DFCT = ( I" & Format(i + 0, "") & ", I" & Format(i + 1, "") & ", O" & Format(i + 0, "") & ", O" & Format(i + 1, "") & ", O" & Format(i + 2, "") & ", O" & Format(i + 3, "") & ", O" & Format(i + 4, "") & " )" & vbCrLf
                        i = CByte(i + 4)
                    Case &H8A
                        s += "DFMB-C = ( I" & Format(i + 0, "") & ", I" & Format(i + 1, "") & ", O" & Format(i + 0, "") & ", O" & Format(i + 1, "") & " )" & vbCrLf
                        ' DFMB-C spans two addresses (as the compiler claims them), so the scan
                        ' resumes at i + 2.
                        i = CByte(i + 1)
                    Case &H6A
                        s += "DFIGLASS/CT = ( I" & Format(i + 0, "") & ", I" & Format(i + 1, "")
                        ' An &H7A output at i + 5 marks the long DFIGLASS/CT form with three more
                        ' inputs and two more outputs; i then skips 6 addresses instead of 4.
                        If (DFOUTType(i + 5) = &H7A) Then s += ", I" & Format(i + 2, "") & ", I" & Format(i + 3, "") & ", I" & Format(i + 4, "")
                        s += ", O" & Format(i + 0, "") & ", O" & Format(i + 1, "") & ", O" & Format(i + 2, "") & ", O" & Format(i + 3, "") & ", O" & Format(i + 4, "")
                        If (DFOUTType(i + 5) = &H7A) Then
                            s += ", O" & Format(i + 5, "") & ", O" & Format(i + 6, "")
                            i = CByte(i + 6)
                        Else
                            i = CByte(i + 4)
                        End If
                        s += " )" & vbCrLf

                    Case &H20
                        s += "DFDOUT16 = ( O" & Format(i, "") & " )" & vbCrLf
                    Case &H40
                        s += "DFAOUT16 = ( O" & Format(i, "") & " )" & vbCrLf

                    Case &HA
                        ' DF8RIT gathers inputs from the next six addresses: &H1A types at i + 1
                        ' to i + 4, an &H2A at i + 5, and &H3A types once i + 5 is &H2A. Meeting
                        ' another &HA before i + 5 sets j to i + 4, so the next pass looks at i +
                        ' 5, e.g. &HA at 10 and 12 jumps from 12 straight to 15. The j > 255 test
                        ' ends the scan after address 255.
                        s += "DF8RIT = ( I" & Format(i, "")
                        For j = i + 1 To i + 6
                            If j > 255 Then Exit For
                            If (j < (i + 5)) And DFINType(j) = &H1A Then
                                s += ", I" & Format(j, "")
                            ElseIf (j = (i + 5)) And DFINType(j) = &H2A Then
                                s += ", I" & Format(j, "")
                            ElseIf (DFINType(i + 5) = &H2A) And (DFINType(j) = &H3A) Then
                                s += ", I" & Format(j, "")
                            ElseIf (DFINType(j) = &HA) And (j < (i + 5)) Then
                                j = i + 4
                            End If
                        Next
                        s += ", O" & Format(i, "")
                        ' Outputs are gathered by the same rules as the inputs, but over nine
                        ' following addresses.
                        For j = i + 1 To i + 9
                            If j > 255 Then Exit For
                            If (j < (i + 5)) And DFOUTType(j) = &H1A Then
                                s += ", O" & Format(j, "")
                            ElseIf (j = (i + 5)) And DFOUTType(j) = &H2A Then
                                s += ", O" & Format(j, "")
                            ElseIf (DFOUTType(i + 5) = &H2A) And (DFOUTType(j) = &H3A) Then
                                s += ", O" & Format(j, "")
                            ElseIf (DFOUTType(j) = &HA) And (j < (i + 5)) Then
                                j = i + 4
                            End If
                        Next
                        s += " )" & vbCrLf
                    Case &H4A
                        ' When the input table also holds &H4A the line opens with that input and
                        ' any &H5A inputs at i + 1 and i + 2; a second &H4A ends the scan by
                        ' setting j to its last value. The output part opens the line itself when
                        ' no input did.
                        If DFINType(i) = &H4A Then s += "DF4RI = ( I" & Format(i, "")
                        For j = (i + 1) To (i + 2)
                            If j > 255 Then Exit For
                            If DFINType(j) = &H5A Then
                                s += ", I" & Format(j, "")
                            ElseIf DFINType(j) = &H4A Then
                                j = i + 2
                            End If
                        Next
                        If DFINType(i) <> &H4A Then
                            s += "DF4RI = ( O" & Format(i, "")
                        Else
                            s += ", O" & Format(i, "")
                        End If
                        For j = (i + 1) To (i + 2)
                            If j > 255 Then Exit For
                            If DFOUTType(j) = &H5A Then
                                s += ", O" & Format(j, "")
                            ElseIf DFOUTType(j) = &H4A Then
                                j = i + 2
                            End If
                        Next
                        s += " )" & vbCrLf
                    Case Else
                End Select
            End If
        Next

        Return s
    End Function

    ''' <summary>
    ''' Turns one output's equation bytes into text. A zero first byte means Info(1) is a type byte:
    ''' &amp;H81 to &amp;H87 name the renderer directly, and without the high bit the upper nibble
    ''' picks timer (&amp;H1x) or clock (&amp;H2x), any other nibble leaving the result empty.
    ''' Otherwise, or for an unknown high-bit value, the renderer is chosen from the module code id
    ''' and, for &amp;H34 and &amp;HF3, from the output index j.
    ''' </summary>
    Function DecompileDFOUTEqu(ByVal Info() As Byte, ByVal id As Byte, ByVal j As Integer) As String
        Dim s As String = ""
        Dim Done As Boolean = False

        If (Info(0) = 0) Then
            Done = True
            ' Byte And Integer yields a number; any nonzero result counts as True here.
            If (Info(1) And &H80) Then
                Select Case Info(1)
                    Case &H81, &H82 '// Logic
                        s = DecompileToggleLogic(Info)
                    Case &H83 '// Dimmer
                        s = DecompileDimmer(Info)
                    Case &H84 '// Window
                        s = DecompileWindow(Info)
                    Case &H85 '// Timer
                        s = DecompileTimer(Info)
                    Case &H86 '// Clock
                        s = DecompileClock(Info)
                    Case &H87 '// Threshold
                        s = DecompileThreshold(Info)
                    Case Else
                        Done = False
                End Select
            Else
                Select Case Info(1) And &HF0
                    Case &H10
                        s = DecompileTimer(Info)
                    Case &H20
                        s = DecompileClock(Info)
                End Select
            End If
        End If

        If Not Done Then
            If (id = &H22) Or (id = &H42) Or (id = &H52) Or (id = &H82) Or (id = &H75) Or (id = &HD9) Or (id = &H39) Or VType(id, 0) Then
                s = DecompileToggleLogic(Info)
            ElseIf (id = &H13) Or (id = &H23) Or (id = &H63) Or (id = &H33) Or (id = &H43) Or (id = &H53) Or (id = &HE3) Or (id = &HD3) Then
                s = DecompileDimmer(Info)
            ElseIf (id = &HB3) Then
                s = DecompileDALI64(Info) ' DALI64
            ElseIf (id = &H24) Or (id = &H44) Then
                s = DecompileWindow(Info)
            ElseIf (id = &H34) Then
                If j = 1 Then
                    s = DecompileWindow(Info)
                Else
                    s = DecompileToggleLogic(Info)
                End If
            ElseIf (id = &HF3) Then
                If j = 1 Then
                    s = DecompileDimmer(Info)
                Else
                    s = DecompileToggleLogic(Info)
                End If
            ElseIf (id = 10) Or (id = 74) Then
                s = DecompileWindow(Info)
                If (InStr(s, "OI") = 0) And (InStr(s, "O!I") = 0) And (InStr(s, "OV") = 0) And (InStr(s, "O!V") = 0) And (InStr(s, "OP") = 0) And (InStr(s, "O(") = 0) Then s = DecompileToggleLogic(Info)
            End If
        End If
        ' Each equation passes through ReplaceIwithV here, which also sets VInfo marks used by
        ' later lines and the final pass.
        Return ReplaceIwithV(s)
    End Function

    ''' <summary>
    ''' Writes the DFCK entries of row a. With t set, up to twenty entries are read: target address
    ''' at byte 16 + 2i, flags at 17 + 2i, and two 8-byte labels in DFCKXEEPROM at 16i and 16i + 8.
    ''' Without t, up to four entries use address 8 + 2i, flags 9 + 2i and labels at 16 + 16i and 24
    ''' + 16i of DFCKEEPROM itself. A row typed &amp;H71 at byte 14 yields nothing.
    ''' </summary>
    Function DecompileDFCKEqu(ByVal a As Integer, ByVal t As Boolean) As String
        Dim i As Integer
        Dim j As Integer
        Dim v As Byte
        Dim k, x As String
        Dim s As String = ""

        If DFCKEEPROM(a, 14) = &H71 Then Return ""

        If t Then
            For i = 0 To 19
                ' An entry counts only when its address byte is nonzero; zero marks an unused
                ' slot.
                If DFCKEEPROM(a, 16 + 2 * i) Then
                    k = ""
                    x = ""
                    For j = 0 To 7
                        v = DFCKXEEPROM(a, 0 + 16 * i + j)
                        ' Only printable ASCII (32 to 126) is kept, so padding bytes simply vanish
                        ' from the label.
                        If (v >= 32) And (v <= 126) Then k += Chr(v)
                        v = DFCKXEEPROM(a, 8 + 16 * i + j)
                        If (v >= 32) And (v <= 126) Then x += Chr(v)
                    Next
                    s += "DFCK" & Format(a, "") & "." & Format(i + 1, "") & " = (" & k & ") , (" & x & ") , "
                    ' Flag bit 7 chooses V over O and the low two bits hold the channel minus one,
                    ' e.g. address 12 with flags &H81 prints V12.2.
                    If (DFCKEEPROM(a, 16 + 2 * i + 1) And &H80) Then
                        s += "V"
                    Else
                        s += "O"
                    End If
                    s += Format(DFCKEEPROM(a, 16 + 2 * i), "") & "." & Format((DFCKEEPROM(a, 16 + 2 * i + 1) And &H3) + 1, "") & vbCrLf
                End If
            Next
        Else
            For i = 0 To 3
                If DFCKEEPROM(a, 8 + 2 * i) Then
                    k = ""
                    x = ""
                    For j = 0 To 7
                        v = DFCKEEPROM(a, 16 + 16 * i + j)
                        If (v >= 32) And (v <= 126) Then k += Chr(v)
                        v = DFCKEEPROM(a, 24 + 16 * i + j)
                        If (v >= 32) And (v <= 126) Then x += Chr(v)
                    Next
                    ' Entries of the four-entry layout are numbered DFCK1 to DFCK4, without the
                    ' row number that the twenty-entry layout includes.
                    s += "DFCK" & Format(i + 1, "") & " = (" & k & ") , (" & x & ") , "
                    If (DFCKEEPROM(a, 9 + 2 * i) And &H80) Then
                        s += "V"
                    Else
                        s += "O"
                    End If
                    s += Format(DFCKEEPROM(a, 8 + 2 * i), "") & "." & Format((DFCKEEPROM(a, 9 + 2 * i) And &H3) + 1, "") & vbCrLf
                End If
            Next
        End If

        ' A blank line follows the block only when at least one entry was written.
        If s <> "" Then
            Return s & vbCrLf
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Writes the DFCC entries of row a: eight 16-byte slots from byte 16, each with target address
    ''' and flags, three numeric parameters, a P value, an optional second target at +6 and +7 and
    ''' an 8-byte label at +8. A W line with four 16-bit values and an optional P reference follow.
    ''' A row typed &amp;HB9 at byte 14 yields nothing.
    ''' </summary>
    Function DecompileDFCCEqu(ByVal a As Integer) As String
        Dim j As Integer
        Dim v As Byte
        Dim k As String
        Dim s As String = ""

        If (DFCCEEPROM(a, 14) = &HB9) Then Return ""

        s = ""

        For i = 0 To 7
            ' Slot i is in use when its first byte, the target address, is nonzero.
            If DFCCEEPROM(a, 16 + 16 * i) Then
                k = ""

                For j = 0 To 7
                    v = DFCCEEPROM(a, 24 + 16 * i + j)
                    If (v >= 32) And (v <= 126) Then k += Chr(v)
                Next

                s += "DFCC" & Format(a, "") & "." & Format(i + 1, "") & " = (" & k & "), "
                If (DFCCEEPROM(a, 16 + 16 * i + 1) And &H80) Then
                    s += "V"
                Else
                    s += "O"
                End If
                s += Format(DFCCEEPROM(a, 16 + 16 * i), "") & "." & Format((DFCCEEPROM(a, 16 + 16 * i + 1) And &H3) + 1, "")
                ' Bytes +2, +3 and +4 are printed as plain numbers and byte +5 with a P prefix,
                ' e.g. 5, 0, 60 and 2 give , 5, 0, 60, P2.
                s += ", " & Format(DFCCEEPROM(a, 18 + 16 * i), "")
                s += ", " & Format(DFCCEEPROM(a, 19 + 16 * i), "")
                s += ", " & Format(DFCCEEPROM(a, 20 + 16 * i), "")
                s += ", P" & Format(DFCCEEPROM(a, 21 + 16 * i), "")
                ' The second target is printed only when its address byte is nonzero, with the
                ' same V/O and channel coding as the first.
                If DFCCEEPROM(a, 22 + 16 * i) Then
                    s += ", "
                    If (DFCCEEPROM(a, 22 + 16 * i + 1) And &H80) Then
                        s += "V"
                    Else
                        s += "O"
                    End If
                    s += Format(DFCCEEPROM(a, 22 + 16 * i), "") & "." & Format((DFCCEEPROM(a, 22 + 16 * i + 1) And &H3) + 1, "")
                End If
                s += vbCrLf
            End If

        Next

        If s <> "" Then
            ' Each W value is a big-endian pair from bytes 3/4, 5/6, 7/8 and 9/10, widened with
            ' CLng before multiplying; bytes 1 and 44 give 1 * 256 + 44 = 300. The line appears
            ' only when some slot produced text.
            s = s & "DFCC" & Format(a, "") & ".W = " & Format(CLng(DFCCEEPROM(a, 3)) * 256 + (DFCCEEPROM(a, 4) And &HFF), "") & ", " & Format(CLng(DFCCEEPROM(a, 5)) * 256 + (DFCCEEPROM(a, 6) And &HFF), "") & ", " & Format(CLng(DFCCEEPROM(a, 7)) * 256 + (DFCCEEPROM(a, 8) And &HFF), "") & ", " & Format(CLng(DFCCEEPROM(a, 9)) * 256 + (DFCCEEPROM(a, 10) And &HFF), "") & vbCrLf
        End If

        If DFCCEEPROM(a, 11) Then
            s = s & "DFCC" & Format(a, "") & ".P = "
            If (DFCCEEPROM(a, 12) And &H80) Then
                s += "V"
            Else
                s += "I"
            End If
            s += Format(DFCCEEPROM(a, 11), "") & "." & Format((DFCCEEPROM(a, 12) And &H3) + 1, "")
        End If

        If s <> "" Then
            Return s & vbNewLine
        Else
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Writes the DFSC table as one continued statement: each nonzero address byte in positions 16
    ''' to 89 becomes a line, with its condition byte 80 positions later and its flag byte 160
    ''' positions later. Name and Num translate the condition byte, high nibble to a letter and low
    ''' nibble to a number. Nothing is returned when no position is used.
    ''' </summary>
    Function DecompileDFSCEqu() As String
        Dim i As Integer
        Dim A As Boolean
        Dim Name(15) As String
        Dim Num(15) As String
        ' Every line, this opening included, ends in a backslash continuation, so the table stays
        ' one statement up to the closing parenthesis.
        Dim t As String = "DFSC = ( \" & vbCrLf

        A = False
        Name(0) = "M"
        Name(1) = "E"
        Name(2) = "C"
        Name(3) = "K"
        Name(4) = "O"
        Name(5) = "G"
        Name(6) = "A"
        Name(7) = "I"
        Name(8) = "N"
        Name(9) = "F"
        Name(10) = "D"
        Name(11) = "L"
        Name(12) = "P"
        Name(13) = "H"
        Name(14) = "B"
        Name(15) = "J"

        Num(0) = "13"
        Num(1) = "5"
        Num(2) = "3"
        Num(3) = "11"
        Num(4) = "15"
        Num(5) = "7"
        Num(6) = "1"
        Num(7) = "9"
        Num(8) = "14"
        Num(9) = "6"
        Num(10) = "4"
        Num(11) = "12"
        Num(12) = "16"
        Num(13) = "8"
        Num(14) = "2"
        Num(15) = "10"

        For i = 16 To 89
            If DFSCEEPROM(i) Then
                A = True
                Dim j, k As Byte
                j = DFSCEEPROM(i + 80)
                k = DFSCEEPROM(i + 160)
                t += "       "
                t = t & Format(DFSCEEPROM(i), "") & "."
                ' The low two flag bits give the channel minus one; bit &H20 selects < with an
                ' ON/OFF state from bit &H40, otherwise > with a blank state; bit &H10 chooses P
                ' or L and bit &H8 Y or N.
                t = t & Format((k And &H3) + 1, "") & " "
                If (k And &H20) Then
                    t += "< "
                Else
                    t += "> "
                End If
                ' Example: condition byte &H21 gives Name(2) = C and Num(1) = 5, and LeftStr pads
                ' 5 to three characters, so the line shows C5 followed by two spaces.
                t += Name((j \ &H10) And &HF)
                t += LeftStr(Num(j And &HF) & "   ", 3)
                If (k And &H20) Then
                    If (k And &H40) Then
                        t += "ON ,"
                    Else
                        t += "OFF,"
                    End If
                Else
                    t += "   ,"
                End If
                If (k And &H10) Then
                    t += "P,"
                Else
                    t += "L,"
                End If
                If (k And &H8) Then
                    t += "Y \"
                Else
                    t += "N \"
                End If
                t += vbNewLine
            End If
        Next
        t += ")" & vbCrLf
        If A Then Return t & vbCrLf Else Return ""
    End Function

    ''' <summary>
    ''' Renders timer equations; On Error Resume Next skips a failing statement, so a read past the
    ''' array end does not stop the function. When EquBin(1) is not &amp;H85 the term header sits at
    ''' Ptr = 0 (mode byte at +1, two 16-bit times at +2 to +5, operands from +6, two bytes each);
    ''' with &amp;H85 it starts at Ptr = 2 (mode at +0, times at +1 to +4, operands from Index 7).
    ''' Chain bit &amp;H4 in the mode byte starts another term after the last operand.
    ''' </summary>
    Function DecompileTimer(ByVal EquBin() As Byte) As String
        On Error Resume Next
        Dim s As String = ""
        Dim bs As String = ""
        Dim Time1, Time2 As String

        Ptr = 0

        If EquBin(1) <> &H85 Then
            Index = 6

            ' Mode 1 is an oscillator that reads no operands and just prints its two times.
            If (EquBin(Ptr + 1) And &H3) = 1 Then
                bs += "OSC( "
                ' Times are stored in steps of 0.2, so a stored 50 prints as 10. Replacing the
                ' comma gives a dot even where the locale's decimal separator is a comma.
                Time1 = Format(((EquBin(Ptr + 2) * 256 + EquBin(Ptr + 3)) * 0.2), "")
                Time2 = Format(((EquBin(Ptr + 4) * 256 + EquBin(Ptr + 5)) * 0.2), "")
                Time1 = Time1.Replace(",", ".")
                Time2 = Time2.Replace(",", ".")
                bs = bs & Time1 & " , " & Time2 & " )"
            Else
                Do
                    HI = EquBin(Index)
                    LO = EquBin(Index + 1)
                    Index += 2

                    ' The TIMER opening is written once per term, at the first operand whose
                    ' operator bits are none (last operand) or OR; mode 2 adds P and mode 3 PR to
                    ' the name.
                    Select Case LO And &H18
                        Case &H0, &H10
                            If Not (InStr(bs, "TIMER") > 0) Then
                                bs += "TIMER"
                                If (EquBin(Ptr + 1) And &H3) = 2 Then bs += "P"
                                If (EquBin(Ptr + 1) And &H3) = 3 Then bs += "PR"
                                bs += "( "
                            End If

                        Case Else
                    End Select

                    ' Legacy LO layout: bit &H4 negates, the low two bits give the channel minus
                    ' one and bits &H18 the operator (&H10 OR, &H08 AND, &H18 invalid, 0 last
                    ' operand).
                    If (LO And &H4) = &H4 Then
                        bs += "!I"
                    Else
                        bs += "I"
                    End If

                    bs = bs & Format(HI, "") & "."
                    bs += Format((LO And &H3) + 1, "")

                    Select Case LO And &H18
                        Case &H10
                            bs += " | "
                        Case &H8
                            bs += " & "
                        Case &H18
                            Return LMsg(LMsgNum.LMSG_DECOMPILERROR)
                        Case Else
                            ' On the last operand the times are appended with one decimal, e.g.
                            ' stored 0 and 25 give , 0.0 , 5.0 ).
                            Time1 = Format(((EquBin(Ptr + 2) * 256 + EquBin(Ptr + 3)) * 0.2), "0.0")
                            Time2 = Format(((EquBin(Ptr + 4) * 256 + EquBin(Ptr + 5)) * 0.2), "0.0")
                            Time1 = Time1.Replace(",", ".")
                            Time2 = Time2.Replace(",", ".")
                            bs = bs & " , " & Time1 & " , " & Time2 & " )"

                            ' With the chain bit set, the finished term ends in an OR continuation
                            ' and the next term's header begins right after the last operand, its
                            ' operands six bytes further on.
                            If (EquBin(Ptr + 1) And &H4) <> 0 Then
                                s = s & bs & " | \" & vbCrLf & Space(8)
                                Ptr = Index
                                Index = Ptr + 6
                                bs = ""
                            Else
                                Exit Do
                            End If
                    End Select

                Loop
            End If
        Else
            Ptr = 2
            Index = 7

            If (EquBin(Ptr) And &H3) = 1 Then
                bs += "OSC( "
                Time1 = Format(((EquBin(Ptr + 1) * 256 + EquBin(Ptr + 2)) * 0.2), "")
                Time2 = Format(((EquBin(Ptr + 3) * 256 + EquBin(Ptr + 4)) * 0.2), "")
                Time1 = Time1.Replace(",", ".")
                Time2 = Time2.Replace(",", ".")
                bs = bs & Time1 & " , " & Time2 & " )"
            Else
                Do
                    HI = EquBin(Index)
                    LO = EquBin(Index + 1)
                    Index += 2

                    ' Extended LO layout: bit &H10 negates, the low nibble is the channel minus
                    ' one (up to 16 channels) and bits &H60 give the operator (&H40 OR, &H20 AND,
                    ' &H60 invalid, 0 last operand).
                    Select Case LO And &H60
                        Case &H0, &H40
                            If Not (InStr(bs, "TIMER") > 0) Then
                                bs += "TIMER"
                                If (EquBin(Ptr) And &H3) = 2 Then bs += "P"
                                If (EquBin(Ptr) And &H3) = 3 Then bs += "PR"
                                bs += "( "
                            End If

                        Case Else
                    End Select

                    If (LO And &H10) = &H10 Then
                        bs += "!I"
                    Else
                        bs += "I"
                    End If

                    bs = bs & Format(HI, "") & "."
                    bs += Format((LO And &HF) + 1, "")

                    Select Case LO And &H60
                        Case &H40
                            bs += " | "
                        Case &H20
                            bs += " & "
                        Case &H60
                            Return LMsg(LMsgNum.LMSG_DECOMPILERROR)
                        Case Else
                            Time1 = Format(((EquBin(Ptr + 1) * 256 + EquBin(Ptr + 2)) * 0.2), "0.0")
                            Time2 = Format(((EquBin(Ptr + 3) * 256 + EquBin(Ptr + 4)) * 0.2), "0.0")
                            Time1 = Time1.Replace(",", ".")
                            Time2 = Time2.Replace(",", ".")
                            bs = bs & " , " & Time1 & " , " & Time2 & " )"

                            If (EquBin(Ptr) And &H4) <> 0 Then
                                s = s & bs & " | \" & vbCrLf & Space(8)
                                Ptr = Index
                                ' In this layout the header is five bytes, so the next term's
                                ' operands start at Ptr + 5.
                                Index = Ptr + 5
                                bs = ""
                            Else
                                Exit Do
                            End If
                    End Select

                Loop
            End If
        End If

        s = s & bs & vbCrLf
        Return s
    End Function

    Function DecompileClock(ByVal EquBin() As Byte) As String
        Dim s As String = ""
        Dim time As Long
        Dim bs As String = ""

        Ptr = 0

        If EquBin(1) <> &H86 Then
            Index = 6
            Do
                HI = EquBin(Index)
                LO = EquBin(Index + 1)
                ' A zero address means the term has no input condition and goes straight to the
                ' CLOCK part.
                If (HI = 0) Then
                Else
                    Index = Index + 2

                    If (LO And &H4) = &H4 Then
                        bs += "!I"
                    Else
                        bs += "I"
                    End If

                    bs = bs & Format(HI, "") & "."
                    bs += Format((LO And &H3) + 1, "")
                    ' Inputs may only be joined by AND: &H08 reads the next operand before any
                    ' CLOCK text, no operator closes the chain with & before CLOCK, and OR or the
                    ' invalid code returns the error message.
                    Select Case LO And &H18
                        Case &H10
                            s = LMsg(LMsgNum.LMSG_DECOMPILERROR)
                            Return s
                        Case &H8
                            bs += " & "
                            Continue Do
                        Case &H18
                            s = LMsg(LMsgNum.LMSG_DECOMPILERROR)
                            Return s
                        Case Else
                            bs += " & "
                    End Select
                End If

                bs += "CLOCK( "

                Dim DoW1, DoW2 As Long
                time = (EquBin(Ptr + 2) * 256 + EquBin(Ptr + 3))
                If (EquBin(Ptr + 1) And &H1) = &H1 Then
                    ' Example: time 1530 gives day 1 + 1530 \ 1440 = 2 (Tuesday) and 1530 Mod 1440
                    ' = 90 minutes, printed as 01:30. A day outside 1 to 7 prints no name, but the
                    ' colon is still added.
                    DoW1 = 1 + time \ 1440
                    If (DoW1 <= 7) And (DoW1 >= 1) Then
                        Select Case DoW1
                            Case 1 : bs += LMsg(LMsgNum.LMSG_MON)
                            Case 2 : bs += LMsg(LMsgNum.LMSG_TUE)
                            Case 3 : bs += LMsg(LMsgNum.LMSG_WED)
                            Case 4 : bs += LMsg(LMsgNum.LMSG_THU)
                            Case 5 : bs += LMsg(LMsgNum.LMSG_FRI)
                            Case 6 : bs += LMsg(LMsgNum.LMSG_SAT)
                            Case 7 : bs += LMsg(LMsgNum.LMSG_SUN)
                        End Select
                    End If
                    bs += ":"
                End If
                bs += RightStr("00" & Format((time Mod 1440) \ 60, ""), 2) & ":"
                bs += RightStr("00" & Format(time Mod 60, ""), 2) & ", "

                time = (EquBin(Ptr + 4) * 256 + EquBin(Ptr + 5))
                If (EquBin(Ptr + 1) And &H1) = &H1 Then
                    DoW2 = 1 + time \ 1440
                    If (DoW2 <= 7) And (DoW2 >= 1) Then
                        Select Case DoW2
                            Case 1 : bs += LMsg(LMsgNum.LMSG_MON)
                            Case 2 : bs += LMsg(LMsgNum.LMSG_TUE)
                            Case 3 : bs += LMsg(LMsgNum.LMSG_WED)
                            Case 4 : bs += LMsg(LMsgNum.LMSG_THU)
                            Case 5 : bs += LMsg(LMsgNum.LMSG_FRI)
                            Case 6 : bs += LMsg(LMsgNum.LMSG_SAT)
                            Case 7 : bs += LMsg(LMsgNum.LMSG_SUN)
                        End Select
                    End If
                    bs += ":"
                End If
                bs += RightStr("00" & Format((time Mod 1440) \ 60, ""), 2) & ":"
                bs += RightStr("00" & Format(time Mod 60, ""), 2) & " )"

                ' A set chain bit continues with another CLOCK term joined by OR, its header at
                ' the current Index.
                If (EquBin(Ptr + 1) And &H4) Then
                    s += bs & " | \" & vbCrLf & Space(8)
                    Ptr = Index
                    Index = Ptr + 6
                    bs = ""
                Else
                    Exit Do
                End If
            Loop
        Else
            Ptr = 2
            Index = 7
            Do
                HI = EquBin(Index)
                LO = EquBin(Index + 1)
                If (HI = 0) Then
                Else
                    Index = Index + 2

                    If (LO And &H10) = &H10 Then
                        bs += "!I"
                    Else
                        bs += "I"
                    End If

                    bs = bs & Format(HI, "") & "."
                    bs += Format((LO And &HF) + 1, "")
                    Select Case LO And &H60
                        Case &H40
                            s = LMsg(LMsgNum.LMSG_DECOMPILERROR)
                            Return s
                        Case &H20
                            bs += " & "
                            Continue Do
                        Case &H60
                            s = LMsg(LMsgNum.LMSG_DECOMPILERROR)
                            Return s
                        Case Else
                            bs += " & "
                    End Select
                End If

                bs += "CLOCK( "

                Dim DoW1, DoW2 As Long
                ' Extended header: mode byte at Ptr, start time at Ptr + 1 and + 2, end time at
                ' Ptr + 3 and + 4.
                time = (EquBin(Ptr + 1) * 256 + EquBin(Ptr + 2))
                If (EquBin(Ptr) And &H1) = &H1 Then
                    DoW1 = 1 + time \ 1440
                    If (DoW1 <= 7) And (DoW1 >= 1) Then
                        Select Case DoW1
                            Case 1 : bs += LMsg(LMsgNum.LMSG_MON)
                            Case 2 : bs += LMsg(LMsgNum.LMSG_TUE)
                            Case 3 : bs += LMsg(LMsgNum.LMSG_WED)
                            Case 4 : bs += LMsg(LMsgNum.LMSG_THU)
                            Case 5 : bs += LMsg(LMsgNum.LMSG_FRI)
                            Case 6 : bs += LMsg(LMsgNum.LMSG_SAT)
                            Case 7 : bs += LMsg(LMsgNum.LMSG_SUN)
                        End Select
                    End If
                    bs += ":"
                End If
                bs += RightStr("00" & Format((time Mod 1440) \ 60, ""), 2) & ":"
                bs += RightStr("00" & Format(time Mod 60, ""), 2) & ", "

                time = (EquBin(Ptr + 3) * 256 + EquBin(Ptr + 4))
                If (EquBin(Ptr) And &H1) = &H1 Then
                    DoW2 = 1 + time \ 1440
                    If (DoW2 <= 7) And (DoW2 >= 1) Then
                        Select Case DoW2
                            Case 1 : bs += LMsg(LMsgNum.LMSG_MON)
                            Case 2 : bs += LMsg(LMsgNum.LMSG_TUE)
                            Case 3 : bs += LMsg(LMsgNum.LMSG_WED)
                            Case 4 : bs += LMsg(LMsgNum.LMSG_THU)
                            Case 5 : bs += LMsg(LMsgNum.LMSG_FRI)
                            Case 6 : bs += LMsg(LMsgNum.LMSG_SAT)
                            Case 7 : bs += LMsg(LMsgNum.LMSG_SUN)
                        End Select
                    End If
                    bs += ":"
                End If
                bs += RightStr("00" & Format((time Mod 1440) \ 60, ""), 2) & ":"
                bs += RightStr("00" & Format(time Mod 60, ""), 2) & " )"

                If (EquBin(Ptr) And &H4) Then
                    s += bs & " | \" & vbCrLf & Space(8)
                    Ptr = Index
                    Index = Ptr + 5
                    bs = ""
                Else
                    Exit Do
                End If
            Loop
        End If

        s += bs & vbCrLf

        Return s

    End Function

    ''' <summary>
    ''' Renders threshold comparisons on analog inputs, one six-byte record per comparison from byte
    ''' 2: input number, flag byte, a 16-bit value held in Delay and a second 16-bit value held in
    ''' LOut. The lowest set flag among &amp;H1, &amp;H2, &amp;H4, &amp;H8 and &amp;H10 picks &gt;,
    ''' &gt;=, !=, &lt;= or &lt;, and no flag gives ==. Example: 3, &amp;H02, 0, 100, 0, 0 gives AI3
    ''' &gt;= 100.
    ''' </summary>
    Function DecompileThreshold(ByVal EquBin() As Byte) As String
        Dim s As String = ""
        Dim Delay As Long
        Dim LOut As Long
        Dim t As String = ""
        Dim Lop As Byte

        Index = 2

        Do

            HI = EquBin(Index)
            LO = EquBin(Index + 1)

            t += "AI" & Format(HI, "")

            If (LO And &H1) Then
                t += " > "
            ElseIf (LO And &H2) Then
                t += " >= "
            ElseIf (LO And &H4) Then
                t += " != "
            ElseIf (LO And &H8) Then
                t += " <= "
            ElseIf (LO And &H10) Then
                t += " < "
            Else
                t += " == "
            End If

            Delay = (EquBin(Index + 2) * 256 + EquBin(Index + 3))
            LOut = (EquBin(Index + 4) * 256 + EquBin(Index + 5))

            t += Format(Delay, "")

            ' The second value is shown after a comma only when it is nonzero.
            If LOut <> 0 Then t = t & "," & Format(LOut, "")

            ' Bits &H60 join records: &H20 is AND on the same line, &H40 OR on a continued line,
            ' &H60 invalid and 0 marks the last record.
            Lop = LO And &H60
            If Lop = &H20 Then
                t += " & "
            ElseIf Lop = &H40 Then
                s = s & t & " | \" & vbCrLf & Space(8)
                t = ""
            ElseIf Lop = &H60 Then
                Return LMsg(LMsgNum.LMSG_DECOMPILERROR)
            Else
                Exit Do
            End If

            Index += 6
        Loop

        s += t & vbCrLf

        Return s

    End Function

    ''' <summary>
    ''' Renders switching logic. A nonzero first byte means two-byte operands from byte 0, with LO
    ''' bits &amp;HE0 adding an S, R or T prefix. A zero first byte means operands from byte 2 with
    ''' negation, channel and operator in MI; with EquBin(1) = &amp;H81 they are two bytes without
    ''' prefixes, otherwise three bytes with the prefix bits in LO.
    ''' </summary>
    Function DecompileToggleLogic(ByVal EquBin() As Byte) As String
        Dim s As String = ""
        Dim Lop As Byte
        Dim End1 As Boolean

        If EquBin(0) <> 0 Then

            Index = 0

            Do
                HI = EquBin(Index)
                LO = EquBin(Index + 1)
                Index += 2

                If (LO And &HE0) = &H40 Then s += "S"
                If (LO And &HE0) = &H20 Then s += "R"
                ' &H60 with address 0 ends the equation; the last 14 characters, the OR
                ' continuation space-bar-space-backslash (4), CRLF (2) and eight spaces, are cut
                ' away.
                If (LO And &HE0) = &H60 Then
                    If HI = 0 Then
                        s = LeftStr(s, Len(s) - 14)
                        Exit Do
                    Else
                        s += "T"
                    End If
                End If

                If (LO And &H4) = &H4 Then
                    s += "!I"
                Else
                    s += "I"
                End If

                s = s & Format(HI, "") & "."
                s += Format((LO And &H3) + 1, "")

                ' Legacy operator bits in LO: &H10 OR with continuation, &H08 AND, &H18 invalid, 0
                ' last operand.
                Lop = LO And &H18

                If Lop = &H10 Then
                    s += " | \" & vbCrLf & Space(8)
                ElseIf Lop = &H8 Then
                    s += " & "
                ElseIf Lop = &H18 Then
                    Return LMsg(LMsgNum.LMSG_DECOMPILERROR)
                Else
                    Exit Do
                End If

            Loop

        Else

            ' True for every type byte other than &H81, selecting the three-byte operand layout.
            End1 = EquBin(1) <> &H81
            Index = 2

            Do

                HI = EquBin(Index)
                MI = EquBin(Index + 1)
                LO = EquBin(Index + 2)

                If End1 Then
                    Index += 3
                    If (LO And &HE0) = &H40 Then
                        s += "S"
                    ElseIf (LO And &HE0) = &H20 Then
                        s += "R"
                    ElseIf (LO And &HE0) = &H60 Then
                        If HI = 0 Then
                            s = LeftStr(s, Len(s) - 14)
                            Exit Do
                        Else
                            s += "T"
                        End If
                    End If
                Else
                    Index += 2
                End If

                If (MI And &H10) = &H10 Then
                    s += "!I"
                Else
                    s += "I"
                End If

                s = s & Format(HI, "") & "."
                s += Format((MI And &HF) + 1, "")

                ' Operator bits in MI: &H40 OR, &H20 AND, &H60 invalid, 0 last operand.
                Lop = MI And &H60

                If Lop = &H40 Then
                    s += " | \" & vbCrLf & Space(8)
                ElseIf Lop = &H20 Then
                    s += " & "
                ElseIf Lop = &H60 Then
                    Return LMsg(LMsgNum.LMSG_DECOMPILERROR)
                Else
                    Exit Do
                End If


            Loop

        End If

        Return s + vbCrLf

    End Function

    ''' <summary>
    ''' Renders dimmer equations. The legacy form (nonzero first byte) reads two-byte operands with
    ''' an up, down, memory or preset prefix from LO bits &amp;HE0; the extended form reads
    ''' three-byte operands from byte 2 and adds an analog A( ) term. Preset and analog terms take
    ''' extra parameter bytes right after the operand, which is why Index moves by more than the
    ''' operand size for them.
    ''' </summary>
    Function DecompileDimmer(ByVal EquBin() As Byte) As String
        Dim s As String = ""
        Dim Lop As Byte

        If EquBin(0) <> 0 Then

            Index = 0

            Do
                HI = EquBin(Index)
                LO = EquBin(Index + 1)
                Index += 2

                If (LO And &HE0) = &HC0 Then s += "U"
                If (LO And &HE0) = &HA0 Then s += "D"
                If (LO And &HE0) = &H80 Then s += "M"
                If (LO And &HE0) = &HE0 Then
                    ' Preset reads two bytes after the operand and prints the second first: bytes
                    ' 0, 50 give P(50) and bytes 3, 50 give P(50,3).
                    s = s & "P(" & Format(EquBin(Index + 1), "")
                    If EquBin(Index) = 0 Then
                        s += ")"
                    Else
                        s = s & "," & Format(EquBin(Index), "") & ")"
                    End If
                    Index += 2
                End If

                If (LO And &H4) = &H4 Then
                    s += "!I"
                Else
                    s += "I"
                End If

                s = s & Format(HI, "") & "."
                s += Format((LO And &H3) + 1, "")

                Lop = LO And &H18

                If Lop = &H10 Then
                    s += " | \" & vbCrLf & Space(8)
                ElseIf Lop = &H8 Then
                    s += " & "
                ElseIf Lop = &H18 Then
                    Return LMsg(LMsgNum.LMSG_DECOMPILERROR)
                Else
                    Exit Do
                End If

            Loop

        Else
            Index = 2

            Do
                HI = EquBin(Index)
                MI = EquBin(Index + 1)
                LO = EquBin(Index + 2)

                Index += 3

                If (LO And &HE0) = &H40 Then s += "U"
                If (LO And &HE0) = &H20 Then s += "D"
                If (LO And &HE0) = &H80 Then s += "M"
                ' Analog term: a 16-bit value and two single bytes follow, and LO bits &H1, &H2
                ' and &H4 mark each of them as an AI reference instead of a number.
                If (LO And &HE0) = &HA0 Then s += "A("

                If (LO And &HE0) = &H60 Then
                    s = s & "P(" & Format(EquBin(Index + 1), "")
                    If EquBin(Index) = 0 Then
                        s += ")"
                    Else
                        s = s & "," & Format(EquBin(Index), "") & ")"
                    End If
                    Index += 2
                End If

                If (LO And &HE0) = &HA0 Then
                    If (LO And &H1) Then s += "AI"
                    s = s & Format((EquBin(Index + 0) * 256 + EquBin(Index + 1)), "") & ", "
                    If (LO And &H2) Then s += "AI"
                    s = s & Format(EquBin(Index + 2), "") & ", "
                    If (LO And &H4) Then s += "AI"
                    s += Format(EquBin(Index + 3), "")

                    ' The last two bytes are shown only when they differ from the pair 8, 30,
                    ' which prints nothing.
                    If (EquBin(Index + 4) <> 8) Or (EquBin(Index + 5) <> 30) Then
                        s = s & ", " & Format(EquBin(Index + 4), "") & ", " & Format(EquBin(Index + 5), "")
                    End If

                    s += ")AI"
                    s += Format(HI, "")

                    Index += 6
                Else
                    If (MI And &H10) = &H10 Then
                        s += "!I"
                    Else
                        s += "I"
                    End If
                    s = s & Format(HI, "") & "."
                    s += Format((MI And &HF) + 1, "")

                End If

                Lop = MI And &H60

                If Lop = &H40 Then
                    s += " | \" & vbCrLf & Space(8)
                ElseIf Lop = &H20 Then
                    s += " & "
                ElseIf Lop = &H60 Then
                    Return LMsg(LMsgNum.LMSG_DECOMPILERROR)
                Else
                    Exit Do
                End If

            Loop

        End If

        Return s + vbCrLf

    End Function

    ''' <summary>
    ''' Renders DALI64 equations, four bytes per entry (address, flags, output index, value) until
    ''' an entry with address 0. Flag bits &amp;H70 choose U, D or M with an optional value, P with
    ''' a value, or S and R with value plus one; bit &amp;H80 negates and the low nibble is the
    ''' channel minus one. Entries are joined by OR continuations; byte 2 is not printed but is the
    ''' output index EEPROMDALI64toInfo groups them by. Example: 5, &amp;H22, 3, 10 gives U(10)I5.3.
    ''' </summary>
    Function DecompileDALI64(ByVal EquBin() As Byte) As String
        Dim s As String = ""

        Index = 0

        Do
            HI = EquBin(Index)

            If HI Then
                If Index <> 0 Then s += " | \" & vbCrLf & Space(8)

                LO = EquBin(Index + 1)

                If (LO And &H70) = &H20 Then
                    s += "U"
                    If EquBin(Index + 3) <> 0 Then s = s & "(" & Format(EquBin(Index + 3), "") & ")"
                End If

                If (LO And &H70) = &H30 Then
                    s += "D"
                    If EquBin(Index + 3) <> 0 Then s = s & "(" & Format(EquBin(Index + 3), "") & ")"
                End If

                If (LO And &H70) = &H10 Then
                    s += "M"
                    If EquBin(Index + 3) <> 0 Then s = s & "(" & Format(EquBin(Index + 3), "") & ")"
                End If

                If (LO And &H70) = &H60 Then s = s & "P(" & Format(EquBin(Index + 3), "") & ")"

                If (LO And &H70) = &H50 Then s = s & "S(" & Format(EquBin(Index + 3) + 1, "") & ")"
                If (LO And &H70) = &H40 Then s = s & "R(" & Format(EquBin(Index + 3) + 1, "") & ")"

                If (LO And &H80) = &H80 Then
                    s += "!I"
                Else
                    s += "I"
                End If

                s = s & Format(HI, "") & "."
                s += Format((LO And &HF) + 1, "")

                Index += 4
            Else
                Exit Do
            End If
        Loop

        Return s + vbCrLf

    End Function

    ''' <summary>
    ''' Renders window equations. Legacy two-byte operands carry a prefix in LO bits &amp;HE0: O for
    ''' previous, C or H for closest, and O or C with two extra bytes for an object reference whose
    ''' first byte &amp;HFF adds P and whose second is printed in parentheses. The extended form
    ''' starts at byte 2 with three-byte operands and adds G with a parameter.
    ''' </summary>
    Function DecompileWindow(ByVal EquBin() As Byte) As String
        Dim s As String = ""
        Dim Lop As Byte
        Dim Lop2 As Byte

        If EquBin(0) <> 0 Then

            Index = 0

            Do
                HI = EquBin(Index)
                LO = EquBin(Index + 1)

                Index += 2

                Select Case LO And &HE0
                    Case &H80 '// Previous
                        s += "O"
                    Case &HA0 '// Closest
                        If LO And &H8 Then
                            s += "H"
                        Else
                            s += "C"
                        End If
                    Case &HC0 '// Object
                        s += "O"
                        If EquBin(Index + 0) = &HFF Then s += "P"
                        s = s & "(" & Format(EquBin(Index + 1), "") & ")"
                        Index += 2
                    Case &HE0 '// Object Invert
                        s += "C"
                        If EquBin(Index + 0) = &HFF Then s += "P"
                        s = s & "(" & Format(EquBin(Index + 1), "") & ")"
                        Index += 2
                End Select

                If (LO And &H4) = &H4 Then
                    s += "!I"
                Else
                    s += "I"
                End If

                s = s & Format(HI, "") & "."
                s += Format((LO And &H3) + 1, "")

                Lop = LO And &H18

                ' For the closest prefix bit &H08 is also the H selector, so there only bit &H10
                ' means OR: &H18 continues with H, &H08 ends with H. Other prefixes treat &H08 as
                ' AND and &H18 as invalid.
                If Lop = &H10 Then
                    s += " | \" & vbCrLf & Space(8)
                ElseIf Lop = &H8 Then
                    If (LO And &HE0) = &HA0 Then
                        Exit Do
                    Else
                        s += " & "
                    End If
                ElseIf Lop = &H18 Then
                    If (LO And &HE0) = &HA0 Then
                        s += " | \" & vbCrLf & Space(8)
                    Else
                        Return LMsg(LMsgNum.LMSG_DECOMPILERROR)
                    End If
                Else
                    Exit Do
                End If

            Loop

        Else

            Index = 2

            Do
                HI = EquBin(Index)
                MI = EquBin(Index + 1)
                LO = EquBin(Index + 2)

                Index += 3

                Select Case LO And &HF8
                    Case &H80 '// Previous
                        s += "O"
                    Case &HA0 '// Closest
                        s += "C"
                    Case &HA8 '// FindClosest
                        s += "H"
                    ' G reads two extra bytes but prints only the first.
                    Case &HF0 '// GetClosest
                        s += "G"
                        s = s & "(" & Format(EquBin(Index + 0), "") & ")"
                        Index += 2
                    Case &HC0 '// Object
                        s += "O"
                        If EquBin(Index + 0) = &HFF Then s += "P"
                        s = s & "(" & Format(EquBin(Index + 1), "") & ")"
                        Index += 2
                    Case &HE0 '// Object
                        s += "C"
                        If EquBin(Index + 0) = &HFF Then s += "P"
                        s = s & "(" & Format(EquBin(Index + 1), "") & ")"
                        Index += 2
                End Select

                ' MI bit &H10 negates, its low nibble is the channel minus one and bits &H60 give
                ' OR, AND, invalid or last operand.
                If MI And &H10 Then
                    s += "!I"
                Else
                    s += "I"
                End If

                s = s & Format(HI, "") & "."
                s += Format((MI And &HF) + 1, "")

                Lop2 = MI And &H60

                If Lop2 = &H40 Then
                    s += " | \" & vbCrLf & Space(8)
                ElseIf Lop2 = &H20 Then
                    s += " & "
                ElseIf Lop2 = &H60 Then
                    Return LMsg(LMsgNum.LMSG_DECOMPILERROR)
                Else
                    Exit Do
                End If

            Loop

        End If

        Return s + vbCrLf
    End Function

    ''' <summary>
    ''' Routes one output row of DFOUTEEPROM into OInfo by the module code at byte 14: virtual
    ''' groups, four-output dimmers, eight-slot layouts and DALI64 have their own loaders, and every
    ''' other code uses EEPROMtoInfo.
    ''' </summary>
    Public Sub EEPROMtoOInfo(ByVal a As Integer)
        Select Case (DFOUTEEPROM(a, 14))
            Case &H45, &H85, &H95
                EEPROMVtoInfo(a)
            Case &H22, &H42, &H75, &H52, &H82, &H13, &H23, &H33, &H63, &H43, &H53, &HF3, &H24, &H44, &H34
                EEPROMtoInfo(a)
            Case &HE3
                EEPROM4DVtoInfo(a)
            Case &HD9, &H39, &HA, &H4A
                EEPROM8toInfo(a)
            Case &HB3
                EEPROMDALI64toInfo(a)
            Case Else
                EEPROMtoInfo(a)
        End Select
    End Sub

    ''' <summary>
    ''' Unpacks a row in the basic layout. Every output of the row is first cleared and tagged with
    ''' the row's code; then output j + 1 takes its equation start from byte 1 + j and its
    ''' dependency start from byte 5 + j. nout is 1 for two-output codes, 3 for four outputs and 0
    ''' for single-output dimmers.
    ''' </summary>
    Public Sub EEPROMtoInfo(ByVal a As Integer)
        Dim c, i, b, shift, nout, j As Integer
        For i = LBound(OInfo, 2) To UBound(OInfo, 2)
            ' ReDim 256 gives 257 elements, indices 0 to 256, so a full equation or dependency
            ' list from any start fits.
            ReDim OInfo(a, i).Dep(256)
            ReDim OInfo(a, i).Equation(256)
            OInfo(a, i).EquLen = 0
            OInfo(a, i).ClkTim = 0
            OInfo(a, i).TOut = 0
            OInfo(a, i).Ramp = 0
            OInfo(a, i).Min = 0
            OInfo(a, i).Max = 0
            OInfo(a, i).IDCode = DFOUTEEPROM(a, 14)
            OInfo(a, i).IDVersion = 0
        Next
        Select Case DFOUTEEPROM(a, 14)
            Case &H22, &HF3, &H24, &H44, &H34
                shift = 0 : nout = 1
            Case &H42, &H52, &H82, &H75, &HE3
                shift = 0 : nout = 3
            Case &H13, &H23, &H33, &H63, &H43, &H53
                shift = 0 : nout = 0
            Case Else
                shift = 0 : nout = 3
        End Select
        For j = shift To nout
            c = DFOUTEEPROM(a, 1 + j)
            b = DFOUTEEPROM(a, 5 + j)
            i = 0
            If b <> 0 Then
                Do
                    ' Copies at least the first dependency byte, then continues until a zero byte
                    ' or the end of the image; the zero itself is not stored.
                    OInfo(a, 1 + j).Dep(i) = DFOUTEEPROM(a, b)
                    i += 1
                    b += 1
                Loop While (b < 256) AndAlso (DFOUTEEPROM(a, b) <> 0)
            End If
            If c <> 0 Then
                ' Only outputs 1 to 3 have a timeout byte (11 to 13); output 1 also takes its
                ' minimum from byte 7 and maximum from byte 13, and its ramp comes from byte 11,
                ' the same byte as its timeout.
                If j < 3 Then OInfo(a, 1 + j).TOut = DFOUTEEPROM(a, 11 + j)
                If j = 0 Then OInfo(a, 1).Min = DFOUTEEPROM(a, 7)
                If j = 0 Then OInfo(a, 1).Max = DFOUTEEPROM(a, 13)
                If j = 0 Then OInfo(a, 1).Ramp = DFOUTEEPROM(a, 11)
                ' An equation runs from its start to the end of the image, so EquLen is 256 - c,
                ' e.g. 56 bytes for a start at 200; the renderers stop at their own end markers.
                OInfo(a, 1 + j).EquLen = (256 - c)
                For i = c To 255
                    OInfo(a, 1 + j).Equation(i - c) = DFOUTEEPROM(a, i)
                Next i
            End If
        Next j
    End Sub

    ''' <summary>
    ''' Loads a virtual module group (codes &H45, &H85, &H95), the inverse of FillEEPROMV: the
    ''' image of the group's first address holds rows 1..3, output n of row c with its equation
    ''' start at &H10 + 4c + n - 1, its dependency list at &H20 + 4c + n - 1 and its timeout at
    ''' 10, &H10 or &H20 (+ n - 1) for c = 1, 2, 3.
    ''' </summary>
    Public Sub EEPROMVtoInfo(ByVal a As Integer)
        Dim c, i, b, e, n, j As Integer
        ' Aligns a to the group's first address, e.g. 7 becomes (6 And &HFFFC) + 1 = 5; only that
        ' address's image is read.
        a = ((a - 1) And &HFFFC) + 1
        ' All four rows of the group are cleared and tagged with the base row's code, and the loop
        ' below fills only rows a + 1 to a + 3, so row a keeps no equations.
        For c = 0 To 3
            For i = LBound(OInfo, 2) To UBound(OInfo, 2)
                ReDim OInfo(a + c, i).Dep(256)
                ReDim OInfo(a + c, i).Equation(256)
                OInfo(a + c, i).EquLen = 0
                OInfo(a + c, i).ClkTim = 0
                OInfo(a + c, i).TOut = 0
                OInfo(a + c, i).Ramp = 0
                OInfo(a + c, i).Min = 0
                OInfo(a + c, i).Max = 0
                OInfo(a + c, i).IDCode = DFOUTEEPROM(a, 14)
                OInfo(a + c, i).IDVersion = 0
            Next
        Next
        For c = 1 To 3
            For n = 1 To 4
                ' Example: row c = 2, output n = 3 takes its equation start from &H10 + 8 + 2 =
                ' &H1A and its dependency start from &H2A.
                e = DFOUTEEPROM(a, &H10 + 4 * c + n - 1)
                b = DFOUTEEPROM(a, &H20 + 4 * c + n - 1)
                j = 0
                If b <> 0 Then
                    Do
                        OInfo(a + c, n).Dep(j) = DFOUTEEPROM(a, b)
                        j += 1
                        b += 1
                    Loop While (b < 256) AndAlso (DFOUTEEPROM(a, b) <> 0)
                End If
                If e <> 0 Then
                    Select Case c
                        Case 1 : OInfo(a + c, n).TOut = DFOUTEEPROM(a, 10 + n - 1)
                        Case 2 : OInfo(a + c, n).TOut = DFOUTEEPROM(a, &H10 + n - 1)
                        Case 3 : OInfo(a + c, n).TOut = DFOUTEEPROM(a, &H20 + n - 1)
                    End Select
                    OInfo(a + c, n).EquLen = (256 - e)
                    For i = e To 255
                        OInfo(a + c, n).Equation(i - e) = DFOUTEEPROM(a, i)
                    Next i
                End If
            Next n
        Next c
    End Sub

    ''' <summary>
    ''' Unpacks the eight-slot layout: output j + 1 takes its equation start from byte 16 + j,
    ''' dependency start from 24 + j and timeout from 6 + j. Codes &amp;HD9 and &amp;H39 use six
    ''' slots, &amp;HA and &amp;H4A eight; any other code leaves the cleared row as it is.
    ''' </summary>
    Public Sub EEPROM8toInfo(ByVal a As Integer)
        Dim c, i, b, nout, j As Integer
        For i = LBound(OInfo, 2) To UBound(OInfo, 2)
            ReDim OInfo(a, i).Dep(256)
            ReDim OInfo(a, i).Equation(256)
            OInfo(a, i).EquLen = 0
            OInfo(a, i).ClkTim = 0
            OInfo(a, i).TOut = 0
            OInfo(a, i).Ramp = 0
            OInfo(a, i).Min = 0
            OInfo(a, i).Max = 0
            OInfo(a, i).IDCode = DFOUTEEPROM(a, 14)
            OInfo(a, i).IDVersion = 0
        Next
        Select Case DFOUTEEPROM(a, 14)
            Case &HD9, &H39
                nout = 5
            Case &HA, &H4A
                nout = 7
            Case Else
                Exit Sub
        End Select
        For j = 0 To nout
            c = DFOUTEEPROM(a, 16 + j)
            b = DFOUTEEPROM(a, 24 + j)
            i = 0
            If b <> 0 Then
                Do
                    OInfo(a, 1 + j).Dep(i) = DFOUTEEPROM(a, b)
                    i += 1
                    b += 1
                Loop While (b < 256) AndAlso (DFOUTEEPROM(a, b) <> 0)
            End If
            If c <> 0 Then
                OInfo(a, 1 + j).TOut = DFOUTEEPROM(a, 6 + j)
                OInfo(a, 1 + j).EquLen = (256 - c)
                For i = c To 255
                    OInfo(a, 1 + j).Equation(i - c) = DFOUTEEPROM(a, i)
                Next i
            End If
        Next j
        ' Code &H39 uses the two remaining slots for outputs 12 and 14, with starts at 22 and 23,
        ' dependencies at 30 and 31 and timeouts at 12 and 13.
        If DFOUTEEPROM(a, 14) = &H39 Then
            c = DFOUTEEPROM(a, 22)
            b = DFOUTEEPROM(a, 30)
            i = 0
            If b <> 0 Then
                Do
                    OInfo(a, 12).Dep(i) = DFOUTEEPROM(a, b)
                    i += 1
                    b += 1
                Loop While (b < 256) AndAlso (DFOUTEEPROM(a, b) <> 0)
            End If
            If c <> 0 Then
                OInfo(a, 12).TOut = DFOUTEEPROM(a, 12)
                OInfo(a, 12).EquLen = (256 - c)
                For i = c To 255
                    OInfo(a, 12).Equation(i - c) = DFOUTEEPROM(a, i)
                Next i
            End If

            c = DFOUTEEPROM(a, 23)
            b = DFOUTEEPROM(a, 31)
            i = 0
            If b <> 0 Then
                Do
                    OInfo(a, 14).Dep(i) = DFOUTEEPROM(a, b)
                    i += 1
                    b += 1
                Loop While (b < 256) AndAlso (DFOUTEEPROM(a, b) <> 0)
            End If
            If c <> 0 Then
                OInfo(a, 14).TOut = DFOUTEEPROM(a, 13)
                OInfo(a, 14).EquLen = (256 - c)
                For i = c To 255
                    OInfo(a, 14).Equation(i - c) = DFOUTEEPROM(a, i)
                Next i
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unpacks a four-output &amp;HE3 row: equation and dependency starts at 1 + j and 5 + j as in
    ''' EEPROMtoInfo, but each output has its own ramp, minimum and maximum at 20 + j, 24 + j and 28
    ''' + j and no timeout.
    ''' </summary>
    Public Sub EEPROM4DVtoInfo(ByVal a As Integer)
        Dim c, i, b, shift, nout, j As Integer
        For i = LBound(OInfo, 2) To UBound(OInfo, 2)
            ReDim OInfo(a, i).Dep(256)
            ReDim OInfo(a, i).Equation(256)
            OInfo(a, i).EquLen = 0
            OInfo(a, i).ClkTim = 0
            OInfo(a, i).TOut = 0
            OInfo(a, i).Ramp = 0
            OInfo(a, i).Min = 0
            OInfo(a, i).Max = 0
            OInfo(a, i).IDCode = DFOUTEEPROM(a, 14)
            OInfo(a, i).IDVersion = 0
        Next
        Select Case DFOUTEEPROM(a, 14)
            Case &HE3
                shift = 0 : nout = 3
            Case Else
                Exit Sub
        End Select
        For j = shift To nout
            c = DFOUTEEPROM(a, 1 + j)
            b = DFOUTEEPROM(a, 5 + j)
            i = 0
            If b <> 0 Then
                Do
                    OInfo(a, 1 + j).Dep(i) = DFOUTEEPROM(a, b)
                    i += 1
                    b += 1
                Loop While (b < 256) AndAlso (DFOUTEEPROM(a, b) <> 0)
            End If
            If c <> 0 Then
                OInfo(a, 1 + j).Min = DFOUTEEPROM(a, 24 + j)
                OInfo(a, 1 + j).Max = DFOUTEEPROM(a, 28 + j)
                OInfo(a, 1 + j).Ramp = DFOUTEEPROM(a, 20 + j)
                OInfo(a, 1 + j).EquLen = (256 - c)
                For i = c To 255
                    OInfo(a, 1 + j).Equation(i - c) = DFOUTEEPROM(a, i)
                Next i
            End If
        Next j
    End Sub

    ''' <summary>
    ''' Unpacks a DALI64 row of four-byte entries from byte 16; an entry counts when its first byte
    ''' is nonzero. The low five bits of its third byte name the output, and entries for outputs up
    ''' to 16 are appended to that output's equation in image order, EquLen growing by 4 each time.
    ''' Example: an entry at 40 with byte 42 = &amp;H23 goes to output 3.
    ''' </summary>
    Public Sub EEPROMDALI64toInfo(ByVal a As Integer)
        Dim i, k As Integer
        For i = LBound(OInfo, 2) To UBound(OInfo, 2)
            ReDim OInfo(a, i).Dep(256)
            ReDim OInfo(a, i).Equation(256)
            OInfo(a, i).EquLen = 0
            OInfo(a, i).ClkTim = 0
            OInfo(a, i).TOut = 0
            OInfo(a, i).Ramp = 0
            OInfo(a, i).Min = 0
            OInfo(a, i).Max = 0
            OInfo(a, i).IDCode = DFOUTEEPROM(a, 14)
            OInfo(a, i).IDVersion = 0
        Next
        For i = 16 To 255 Step 4
            If DFOUTEEPROM(a, i) Then
                k = DFOUTEEPROM(a, i + 2) And &H1F
                If k <= 16 Then
                    OInfo(a, k).Equation(OInfo(a, k).EquLen + 0) = DFOUTEEPROM(a, i + 0)
                    OInfo(a, k).Equation(OInfo(a, k).EquLen + 1) = DFOUTEEPROM(a, i + 1)
                    OInfo(a, k).Equation(OInfo(a, k).EquLen + 2) = DFOUTEEPROM(a, i + 2)
                    OInfo(a, k).Equation(OInfo(a, k).EquLen + 3) = DFOUTEEPROM(a, i + 3)
                    OInfo(a, k).EquLen += 4
                End If
            End If
        Next
    End Sub

    Function ReplaceIwithV(ByVal s As String) As String
        On Error Resume Next
        Dim i, j, p As Integer
        Dim str1, str2 As String

        For i = LBound(OInfo) To UBound(OInfo)
            For j = UBound(OInfo, 2) To LBound(OInfo, 2) Step -1
                If ((OInfo(i, j).IDCode = &H45) And (((i - 1) Mod 4) <> 0)) Or ((OInfo(i, j).IDCode = &H85) And ((i - 1) Mod 4 > 1)) Or ((OInfo(i, j).IDCode = &H95) And ((i - 1) Mod 4 > 1)) Or ((OInfo(i, j).IDCode = &H4A) And (j >= 5) And (j <= 8)) Then
                    str1 = "I" & Format(i, "") & "." & Format(j, "")
                    str2 = "V" & Format(i, "") & "." & Format(j, "")
                    Do
                        p = InStr(s, str1)
                        If p Then
                            ' The search and replacement strings have the same length, so the
                            ' splice just swaps them: in O I5.2 x with p = 3, two characters are
                            ' kept on the left, V5.2 is inserted and 8 - 3 - 4 + 1 = 2 characters
                            ' are kept on the right.
                            s = LeftStr(s, p - 1) & str2 & RightStr(s, Len(s) - p - Len(str2) + 1)
                            VInfo(i, j) = True
                        End If
                    Loop While p <> 0
                    str1 = "O" & Format(i, "") & "." & Format(j, "")
                    Do
                        p = InStr(s, str1)
                        If p Then
                            s = LeftStr(s, p - 1) & str2 & RightStr(s, Len(s) - p - Len(str2) + 1)
                            VInfo(i, j) = True
                        End If
                    Loop While p <> 0
                End If
            Next j
        Next i

        ' For groups of four whose first address is not &H4A, a mark on any of the second to
        ' fourth addresses marks the third and fourth for that output number.
        For i = 1 To 249 Step 4
            If DFOUTType(i) <> &H4A Then
                For j = LBound(VInfo, 2) To UBound(VInfo, 2)
                    If VInfo(i + 1, j) Or VInfo(i + 2, j) Or VInfo(i + 3, j) Then
                        VInfo(i + 2, j) = True
                        VInfo(i + 3, j) = True
                    End If
                Next
            End If
        Next

        For i = 1 To 255
            If DFOUTType(i) = &H4A Then
                VInfo(i, 5) = True
                VInfo(i, 6) = True
                VInfo(i, 7) = True
                VInfo(i, 8) = True
            End If
        Next

        ' Addresses and outputs are walked downward, so I5.16 is handled before the pattern I5.1,
        ' which matches the start of I5.16, is searched.
        For i = 255 To 1 Step -1
            For j = 16 To 1 Step -1
                str2 = "V" & Format(i, "") & "." & Format(j, "")
                p = InStr(s, str2)
                If (p <> 0) Or (VInfo(i, j)) Then
                    str1 = "I" & Format(i, "") & "." & Format(j, "")
                    Do
                        p = InStr(s, str1)
                        If p Then
                            s = LeftStr(s, p - 1) & str2 & RightStr(s, Len(s) - p - Len(str2) + 1)
                        End If
                    Loop While p <> 0
                    str1 = "O" & Format(i, "") & "." & Format(j, "")
                    Do
                        p = InStr(s, str1)
                        If p Then
                            s = LeftStr(s, p - 1) & str2 & RightStr(s, Len(s) - p - Len(str2) + 1)
                        End If
                    Loop While p <> 0
                End If
            Next
        Next
        Return s
    End Function

    ''' <summary>
    ''' Returns the module's label from LMsg followed by its version as high nibble dot low nibble,
    ''' e.g. version &amp;H23 prints 2.3. Code &amp;HF with version 0 prints 1.x/2.x. &amp;H43 and
    ''' &amp;H53 share the &amp;H33 label, and codes without a case, such as &amp;HD3, give the
    ''' unknown label with code and version as two hex digits each, e.g. code &amp;H7 version
    ''' &amp;H12 gives 0712.
    ''' </summary>
    Public Function id(ByVal IDCode As Byte, ByVal IDVersion As Byte) As String
        Dim s As String
        Select Case IDCode
            Case &H41
                s = LMsg(LMsgNum.LMSG_DF4I) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H91
                s = LMsg(LMsgNum.LMSG_DF8I) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H61
                s = LMsg(LMsgNum.LMSG_DF16I) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H81
                s = LMsg(LMsgNum.LMSG_ARCS) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H18
                s = LMsg(LMsgNum.LMSG_DFTA) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H38
                s = LMsg(LMsgNum.LMSG_DFTGLASS) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")

            Case &H28
                s = LMsg(LMsgNum.LMSG_DFTE) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H88
                s = LMsg(LMsgNum.LMSG_DFAI) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H98
                s = LMsg(LMsgNum.LMSG_DFAM2) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &HF8
                s = LMsg(LMsgNum.LMSG_DFLUX) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H19, &H29
                s = LMsg(LMsgNum.LMSG_DFLS) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H15
                s = LMsg(LMsgNum.LMSG_DFIR) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &HA1
                s = LMsg(LMsgNum.LMSG_DFWRX) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H22
                s = LMsg(LMsgNum.LMSG_DF2R) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H42
                s = LMsg(LMsgNum.LMSG_DF4R) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H52
                s = LMsg(LMsgNum.LMSG_DF4RP) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H82
                s = LMsg(LMsgNum.LMSG_DF4RPI) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H75
                s = LMsg(LMsgNum.LMSG_DF4IL) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H45
                s = LMsg(LMsgNum.LMSG_DF4IV) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H85
                s = LMsg(LMsgNum.LMSG_DF8IL) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H95
                s = LMsg(LMsgNum.LMSG_DFBR88) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")

            Case &HD9
                s = LMsg(LMsgNum.LMSG_DFIGLASS) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H39
                s = LMsg(LMsgNum.LMSG_DFCAP6) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &HB5
                s = LMsg(LMsgNum.LMSG_DF8IT) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &HA
                s = LMsg(LMsgNum.LMSG_DF8RIT) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H4A
                s = LMsg(LMsgNum.LMSG_DF4RI) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")

            Case &H13
                s = LMsg(LMsgNum.LMSG_DFDM) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H63
                s = LMsg(LMsgNum.LMSG_DFDIM) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H23
                s = LMsg(LMsgNum.LMSG_DFDT) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H33
                s = LMsg(LMsgNum.LMSG_DFDI) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H43
                s = LMsg(LMsgNum.LMSG_DFDI) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H53
                s = LMsg(LMsgNum.LMSG_DFDI) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")

            Case &H83
                s = LMsg(LMsgNum.LMSG_DFART) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H24
                s = LMsg(LMsgNum.LMSG_DFTP) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H44
                s = LMsg(LMsgNum.LMSG_DFTPI) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H34
                s = LMsg(LMsgNum.LMSG_DFTR) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &HF3
                s = LMsg(LMsgNum.LMSG_DFDV) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &HE3
                s = LMsg(LMsgNum.LMSG_DF4DV) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &HF
                If IDVersion = 0 Then
                    s = LMsg(LMsgNum.LMSG_DFCK) & "1.x/2.x"
                Else
                    s = LMsg(LMsgNum.LMSG_DFCK) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
                End If
            Case &H71
                s = LMsg(LMsgNum.LMSG_DFCK) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &HB9
                s = LMsg(LMsgNum.LMSG_DFCC2I) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H49
                s = LMsg(LMsgNum.LMSG_DFCC2O) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H4F
                s = LMsg(LMsgNum.LMSG_DFSC) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H3F
                s = LMsg(LMsgNum.LMSG_DFCL) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H5F
                s = LMsg(LMsgNum.LMSG_DFCC) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H55
                s = LMsg(LMsgNum.LMSG_DFGSM) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H93
                s = LMsg(LMsgNum.LMSG_DMX) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &HA3
                s = LMsg(LMsgNum.LMSG_DALI) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &HB3
                s = LMsg(LMsgNum.LMSG_DALI64) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &HE8
                s = LMsg(LMsgNum.LMSG_DFRHT) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &HBF
                s = LMsg(LMsgNum.LMSG_DFMETEO) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H99, &H9F
                s = LMsg(LMsgNum.LMSG_DFCT) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H8A, &H9A
                s = LMsg(LMsgNum.LMSG_DFMBC) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H59, &H69
                s = LMsg(LMsgNum.LMSG_DFTZ) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H79
                s = LMsg(LMsgNum.LMSG_DFANAI) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &H89
                s = LMsg(LMsgNum.LMSG_DFANAO) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")
            Case &HE5, &HF5
                s = LMsg(LMsgNum.LMSG_DFANAM) & Format(CInt(IDVersion \ 16), "") & "." & Format(CInt(IDVersion Mod 16), "")

            Case Else
                s = LMsg(LMsgNum.LMSG_UNKNOWN) & RightStr("00" & Hex(IDCode), 2) & RightStr("00" & Hex(IDVersion), 2)
        End Select
        Return s
    End Function

End Module
