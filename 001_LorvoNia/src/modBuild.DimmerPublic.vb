Partial Module modBuild

    'Build dimmer --------------------------------------------------------------
    ''' <summary>
    ''' Compiles one dimmer equation (the inverse of DecompileDimmer), after DimmerSyntaxCheck has
    ''' passed it. Compact terms are two bytes: input, then point - 1 with M_NOT, M_AND/M_OR and
    ''' the type M_UP, M_DOWN, M_MONO or M_PRESET. The extended layout, used for points above 4
    ''' and for A(...), starts with 0,&H83 and has three-byte terms: input, point - 1 with MEX_NOT
    ''' and MEX_AND/MEX_OR, then the type MEX_*. P(a[,b]) adds the bytes b, a; A(v,b1,b2[,k,r])AIn
    ''' adds v high, v low, b1, b2, k, r. "Oa.p(Ramp,Min,Max)=" sets the output's parameters.
    ''' </summary>
    Function BuildDimmer(ByVal Equ As String) As Boolean
        Dim St As String
        Dim Pos As Integer
        Dim Ext As Boolean
        Dim Typ As Byte
        Dim Neg As Boolean
        Dim Size As Integer
        Dim Fields() As String
        Dim PVal(1) As Integer
        Dim AVal(4) As Integer
        Dim AFlag As Byte
        Dim k As Integer

        On Error GoTo ErrHandler

        Index = 0
        EESize = 256

        If MidStr(Equ, 1, 1) <> "O" Then
            WriteError(Errors(16), True) : Return False
        End If
        Equ = RightStr(Equ, Len(Equ) - 1)
        GetID(ExtractID(Equ), OAdd, OPun, False)

        If OInfo(OAdd, OPun).EquLen <> 0 Or UsedOut(OAdd, OPun) Then
            WriteError(Errors(17) & Format(OAdd) & "." & Format(OPun), True) : Return False
        End If
        Pos = InStr(Equ, "=")
        If Pos = 0 Then
            WriteError(Errors(18), True) : Return False
        End If

        ' A declared dimmer module keeps its own code; SetType checks the others.
        Select Case DFOUTType(OAdd)
            Case &H13, &H23, &H33, &H43, &H53, &H63, &HE3, &HD3, &HF3
                OInfo(OAdd, OPun).IDCode = DFOUTType(OAdd)
            Case Else
                OInfo(OAdd, OPun).IDCode = &H13
        End Select
        OInfo(OAdd, OPun).TOut = 0
        ' (Ramp,Min,Max) before "=".
        If MidStr(Equ, Pos - 1, 1) = ")" Then
            Fields = Split(ExtractTO(LeftStr(Equ, Pos - 1)), ",")
            OInfo(OAdd, OPun).Ramp = Fix(Val_(Fields(0)))
            If UBound(Fields) >= 1 Then OInfo(OAdd, OPun).Min = Fix(Val_(Fields(1)))
            If UBound(Fields) >= 2 Then OInfo(OAdd, OPun).Max = Fix(Val_(Fields(2)))
        End If
        UsedOut(OAdd, OPun) = True

        Ext = ExtendedNotation(OAdd, OPun) Or InStr(Equ, "A(") <> 0
        If Ext Then
            ExtendedNotation(OAdd, OPun) = True
            PutInEqu(OAdd, OPun, Index, 0) : PutInEqu(OAdd, OPun, Index + 1, &H83) : Index = Index + 2
            Size = 3
        Else
            Size = 2
        End If

        Equ = RightStr(Equ, Len(Equ) - Pos)
        Pos = 1
        Do
            Typ = 0
            Neg = False
            St = MidStr(Equ, Pos, 1)
            Select Case St
                Case "U"
                    Typ = IIf(Ext, MEX_UP, M_UP) : Pos = Pos + 1
                Case "D"
                    Typ = IIf(Ext, MEX_DOWN, M_DOWN) : Pos = Pos + 1
                Case "M"
                    Typ = IIf(Ext, MEX_MONO, M_MONO) : Pos = Pos + 1
                Case "P"
                    Typ = IIf(Ext, MEX_PRESET, M_PRESET)
                    Fields = Split(ExtractTO(MidStr(Equ, Pos, Len(Equ))), ",")
                    PVal(0) = Fix(Val_(Fields(0)))
                    PVal(1) = 0
                    If UBound(Fields) >= 1 Then PVal(1) = Fix(Val_(Fields(1)))
                    If (PVal(0) > 100) And (PVal(0) <> 255) And (PVal(0) <> 124) And (PVal(0) <> 221) And (PVal(0) <> 222) And (PVal(0) <> 223) Then
                        WriteError(Errors(25), True) : Return False
                    End If
                    Pos = InStr(Pos, Equ, ")") + 1
                Case "A"
                    Typ = MEX_AUTOREG
                    AFlag = 0
                    Fields = Split(ExtractTO(MidStr(Equ, Pos, Len(Equ))), ",")
                    AVal(3) = DEFAULT_KAUTOREG
                    AVal(4) = DEFAULT_RAMPAUTOREG
                    For k = 0 To Minimum(UBound(Fields), 4)
                        ' An AI reference in one of the first three fields sets bit k.
                        If LeftStr(Fields(k), 2) = "AI" Then
                            If k < 3 Then AFlag = AFlag Or CByte(2 ^ k)
                            Fields(k) = MidStr(Fields(k), 3, Len(Fields(k)))
                        End If
                        AVal(k) = Fix(Val_(Fields(k)))
                    Next
                    ' ")AIn" names the analog input the regulation follows.
                    Pos = InStr(Pos, Equ, ")") + 1
                    If MidStr(Equ, Pos, 2) <> "AI" Then GoTo ErrorInEqu
                    Pos = Pos + 1
            End Select

            If Typ = MEX_AUTOREG And St = "A" Then
                IAdd = Fix(Val_(MidStr(Equ, Pos + 1, 4)))
                PutInMap(OAdd, OPun, IAdd)
                PutInEqu(OAdd, OPun, Index, IAdd)
                PutInEqu(OAdd, OPun, Index + 2, Typ Or AFlag)
                UsedInp(IAdd, 1) = True
            Else
                St = MidStr(Equ, Pos, 1)
                If St = "!" Then
                    Neg = True
                    Pos = Pos + 1
                    St = MidStr(Equ, Pos, 1)
                End If
                If St <> "I" And St <> "V" Then GoTo ErrorInEqu
                GetID(ExtractID(MidStr(Equ, Pos + 1, Len(Equ))), IAdd, IPun, False)
                If St = "V" And DFINType(IAdd) <> &H4A Then VInfo(IAdd, IPun) = True
                PutInMap(OAdd, OPun, IAdd)
                PutInEqu(OAdd, OPun, Index, IAdd)
                If Ext Then
                    PutInEqu(OAdd, OPun, Index + 1, (IPun - 1) Or IIf(Neg, MEX_NOT, 0))
                    PutInEqu(OAdd, OPun, Index + 2, Typ)
                Else
                    PutInEqu(OAdd, OPun, Index + 1, (IPun - 1) Or IIf(Neg, M_NOT, 0) Or Typ)
                End If
                UsedInp(IAdd, IPun) = True
            End If

            ' Past the input number to the operator, if any.
            Do While MidStr(Equ, Pos + 1, 1) Like "[0-9.]"
                Pos = Pos + 1
            Loop
            Pos = Pos + 1
            St = MidStr(Equ, Pos, 1)
            If St = "&" Then
                PutInEqu(OAdd, OPun, Index + 1, IIf(Ext, MEX_AND, M_AND))
            ElseIf St = "|" Then
                PutInEqu(OAdd, OPun, Index + 1, IIf(Ext, MEX_OR, M_OR))
            ElseIf St <> "" Then
                GoTo ErrorInEqu
            End If

            If Typ = IIf(Ext, MEX_PRESET, M_PRESET) Then
                PutInEqu(OAdd, OPun, Index + Size, PVal(1))
                PutInEqu(OAdd, OPun, Index + Size + 1, PVal(0))
                Index = Index + 2
            ElseIf Ext And Typ = MEX_AUTOREG Then
                PutInEqu(OAdd, OPun, Index + Size, AVal(0) \ 256)
                PutInEqu(OAdd, OPun, Index + Size + 1, AVal(0) And &HFF)
                For k = 1 To 4
                    PutInEqu(OAdd, OPun, Index + Size + 1 + k, AVal(k))
                Next
                Index = Index + 6
            End If
            Index = Index + Size

            If St = "" Then Exit Do
            Pos = Pos + 1
            If Index >= EESize Then
                WriteError(Errors(21) & Format(OAdd) & "." & Format(OPun), True) : Return False
            End If
        Loop

        OInfo(OAdd, OPun).EquLen = Index
        Return True

ErrorInEqu:
        WriteError(Errors(14) & MidStr(Equ, Pos, Minimum(5, Len(Equ) - Pos)), True)
        Return False
' Any runtime error in the parse, such as a value above 255, is reported as Errors(22).
ErrHandler:
        WriteError(Errors(22), True)
        Return False
    End Function

    'Build public V ------------------------------------------------------------
    ''' <summary>
    ''' PUBLICV=(start,stop,mode) from the [CONF] section, checked by PUBLICVSyntaxCheck: the
    ''' range of public virtual modules and their channel mode (4 or 16).
    ''' </summary>
    Function BuildPublicV(ByVal Equ As String) As Boolean
        Dim Fields() As String
        Fields = Split(ExtractTO(Equ), ",")
        If UBound(Fields) < 2 Then
            WriteError(Errors(105), True) : Return False
        End If
        VStartAdd = Fix(Val_(Fields(0)))
        VStopAdd = Fix(Val_(Fields(1)))
        VPublicMode = Fix(Val_(Fields(2)))
        Return True
    End Function

End Module
