' These routines turn short identifier and call strings into numbers and display text, and record
' dependencies and equation bits in the shared OInfo table indexed by (o, p). GetID splits "a.p"
' identifiers into two integers. PutInMap and PutInEqu write into the OInfo(o, p) entry. The
' Extract functions pull pieces out of call text shaped like "name(x,y)", and ExtractID relies on
' IsID to decide where the leading identifier ends.
Option Strict Off
Option Explicit On

Partial Module modBuild
    ''' <summary>
    ''' Splits at the first dot, so "12.3" gives a=12 and p=3. Without a dot, p is 1 when the text
    ''' contains "AI" or "AO" and 0 otherwise, so "5" gives a=5 and p=0.
    ''' </summary>
    Public Sub GetID(ByVal s As String, ByRef a As Integer, ByRef p As Integer, Optional ByVal AlsoP0 As Boolean = False)
        If (InStr(s, ".") <> 0) Then
            a = Val(LeftStr(s, (InStr(s, ".") - 1)))
            s = RightStr(s, Len(s) - InStr(s, "."))
            p = Val(s)
            ' An explicit ".0" becomes p=1 unless AlsoP0 is set, which keeps 0 free to mean "no
            ' dot given".
            If (p = 0) Then
                If (Not AlsoP0) Then
                    p = 1
                End If
            End If
        Else
            a = Val(s)
            If (InStr(s, "AI") <> 0) Or (InStr(s, "AO") <> 0) Then
                p = 1 'analog
            Else
                p = 0 '0 is used as a special value, keep it
            End If
        End If
    End Sub
    ''' <summary>
    ''' Dep is treated as a zero-terminated list, so a present value is never added twice. The loop
    ''' bounds come from OInfo(1, 1), so every entry is assumed to have a Dep array of the same
    ''' size.
    ''' </summary>
    Public Sub PutInMap(ByVal o As Integer, ByVal p As Integer, ByVal a As Integer)
        Dim i As Integer
        For i = LBound(OInfo(1, 1).Dep) To UBound(OInfo(1, 1).Dep)
            If (OInfo(o, p).Dep(i) = a) Then
                Exit Sub
            ElseIf (OInfo(o, p).Dep(i) = 0) Then
                Exit For
            End If
        Next i
        ' A free slot found at the upper bound is left unwritten.
        If (i <> UBound(OInfo(o, p).Dep)) Then OInfo(o, p).Dep(i) = a
    End Sub
    Public Sub PutInEqu(ByVal o As Integer, ByVal p As Integer, ByVal i As Integer, ByVal b As Integer)
        ' ORs the bits into the existing byte so flags add up across calls; CByte throws if b is
        ' outside 0 to 255.
        OInfo(o, p).Equation(i) = OInfo(o, p).Equation(i) Or CByte(b)
    End Sub
    ''' <summary>
    ''' Collects the leading run of digits and dots, so "12.3(5)" yields "12.3".
    ''' </summary>
    Public Function ExtractID(ByVal t As String) As String
        Dim i As Integer
        ExtractID = ""
        i = 1
        Do
            If (IsID(t, i)) Then
                ExtractID = ExtractID & MidStr(t, i, 1)
            Else
                Exit Function
            End If
            i = i + 1
        Loop While (i <= Len(t))
    End Function
    Public Function ExtractP(ByVal t As String) As String
        Dim i As Integer
        ' "0" is returned when the text has no bracket.
        ExtractP = "0"
        i = InStr(t, "(")
        If i = 0 Then Exit Function
        ExtractP = Format(Val_(MidStr(t, i + 1, Len(t) - i)))
    End Function
    ''' <summary>
    ''' Returns the text between the first "(" and the first ",".
    ''' </summary>
    Public Function ExtractCON(ByVal t As String) As String
        Dim i As Integer
        Dim j As Integer
        ExtractCON = ""
        i = InStr(t, "(")
        j = InStr(t, ",")
        If i = 0 Then Exit Function
        If j = 0 Then Exit Function
        ExtractCON = MidStr(t, i + 1, j - i - 1)
        '
        i = InStr(ExtractCON, ":")
        j = InStr(i + 1, ExtractCON, ":")
        ' With two colons, a leading 1 to 7 becomes a weekday message and the text from the first
        ' colon on is kept, so "3:08:00" gives LMsg(LMSG_WED) & ":08:00". Any other leading number
        ' leaves the text unchanged.
        If j <> 0 Then
            j = Fix(Val_(ExtractCON))
            Select Case j
            Case 1
                ExtractCON = LMsg(LMsgNum.LMSG_MON) & RightStr(ExtractCON, Len(ExtractCON) - i + 1)
            Case 2
                ExtractCON = LMsg(LMsgNum.LMSG_TUE) & RightStr(ExtractCON, Len(ExtractCON) - i + 1)
            Case 3
                ExtractCON = LMsg(LMsgNum.LMSG_WED) & RightStr(ExtractCON, Len(ExtractCON) - i + 1)
            Case 4
                ExtractCON = LMsg(LMsgNum.LMSG_THU) & RightStr(ExtractCON, Len(ExtractCON) - i + 1)
            Case 5
                ExtractCON = LMsg(LMsgNum.LMSG_FRI) & RightStr(ExtractCON, Len(ExtractCON) - i + 1)
            Case 6
                ExtractCON = LMsg(LMsgNum.LMSG_SAT) & RightStr(ExtractCON, Len(ExtractCON) - i + 1)
            Case 7
                ExtractCON = LMsg(LMsgNum.LMSG_SUN) & RightStr(ExtractCON, Len(ExtractCON) - i + 1)
            End Select
        End If
    End Function
    ''' <summary>
    ''' Does the same as ExtractCON for the text between the first "," and the first ")".
    ''' </summary>
    Public Function ExtractCOFF(ByVal t As String) As String
        Dim i As Integer
        Dim j As Integer
        ExtractCOFF = ""
        i = InStr(t, ",")
        j = InStr(t, ")")
        If i = 0 Then Exit Function
        If j = 0 Then Exit Function
        ExtractCOFF = MidStr(t, i + 1, j - i - 1)
        '
        i = InStr(ExtractCOFF, ":")
        j = InStr(i + 1, ExtractCOFF, ":")
        If j <> 0 Then
            j = Fix(Val_(ExtractCOFF))
            Select Case j
            Case 1
                ExtractCOFF = LMsg(LMsgNum.LMSG_MON) & RightStr(ExtractCOFF, Len(ExtractCOFF) - i + 1)
            Case 2
                ExtractCOFF = LMsg(LMsgNum.LMSG_TUE) & RightStr(ExtractCOFF, Len(ExtractCOFF) - i + 1)
            Case 3
                ExtractCOFF = LMsg(LMsgNum.LMSG_WED) & RightStr(ExtractCOFF, Len(ExtractCOFF) - i + 1)
            Case 4
                ExtractCOFF = LMsg(LMsgNum.LMSG_THU) & RightStr(ExtractCOFF, Len(ExtractCOFF) - i + 1)
            Case 5
                ExtractCOFF = LMsg(LMsgNum.LMSG_FRI) & RightStr(ExtractCOFF, Len(ExtractCOFF) - i + 1)
            Case 6
                ExtractCOFF = LMsg(LMsgNum.LMSG_SAT) & RightStr(ExtractCOFF, Len(ExtractCOFF) - i + 1)
            Case 7
                ExtractCOFF = LMsg(LMsgNum.LMSG_SUN) & RightStr(ExtractCOFF, Len(ExtractCOFF) - i + 1)
            End Select
        End If

    End Function
    Public Function ExtractT(ByVal t As String) As String
        Dim i As Integer, j As Integer
        ExtractT = ""
        'entferne callname und "("
        j = InStr(t, "(")
        If j = 0 Then
            j = InStr(t, ",")
            If j = 0 Then Exit Function
        End If
        i = InStr(j + 1, t, ",")
        ' With no further comma, cutting to Len(t) drops the last character, so "f(21.5)" becomes
        ' "(21.5".
        If i = 0 Then i = Len(t)
        t = MidStr(t, j, i - j)
        j = 1
        i = InStr(t, ".")
        ' The dot swaps with the next digit and the value is then divided by 10, so "(21.5"
        ' becomes "(215." and then 21.5. Without a dot, "(21" gives "21.0".
        If i <> 0 Then
            Mid(t, i, 1) = MidStr(t, i + 1, 1)
            Mid(t, i + 1, 1) = "."
            ExtractT = Format(Val_(MidStr(t, j + 1, Len(t) - j)) / 10, "0.0")
        Else
            ExtractT = Format(Val_(MidStr(t, j + 1, Len(t) - j)), "0.0")
        End If
        ' Format may use a comma as the decimal separator, so it is turned back into a dot.
        i = InStr(ExtractT, ",")
        If i <> 0 Then Mid(ExtractT, i, 1) = "."
    End Function
    ''' <summary>
    ''' Returns everything between the first "(" and the first ")".
    ''' </summary>
    Public Function ExtractTO(ByVal t As String) As String
        Dim i As Integer, j As Integer
        ExtractTO = ""
        'entferne callname und "("
        i = InStr(t, "(")
        j = InStr(t, ")")
        If i = 0 Then Exit Function
        If j = 0 Then Exit Function
        ExtractTO = MidStr(t, i + 1, j - i - 1)
    End Function
    ''' <summary>
    ''' Positions are 1-based, and only digits and dots count as identifier characters.
    ''' </summary>
    Public Function IsID(ByVal t As String, ByVal i As Integer) As Boolean
        'IsId says wether the character at position i (1 style) is one of valid chars in special propositions
        If MidStr(t, i, 1) Like "[0-9.]" Then
            IsID = True
        Else
            IsID = False
        End If
    End Function

End Module
