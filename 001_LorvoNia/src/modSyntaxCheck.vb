''' <summary>
''' Validates one equation string and returns True if it passes, writing a message through
''' WriteError when a check fails. SyntaxCheck, or SyntaxCheckDFCP for the DF, AR and PU forms,
''' stores the length in EquLen and hands the string to one family, chosen by keyword and character
''' tests in a fixed order. Each family runs its stages in turn and stops at the first that fails: a
''' character whitelist through CheckChars, number ranges through the Chk helpers, neighbour rules
''' through CheckSequence, and for some families a rule over each "|"-separated term of the right
''' side. Most stages bound their scans by EquLen, so a dispatcher must run first; the number checks
''' also update ExtendedNotation and DFINType.
''' </summary>
Module modSyntaxCheck

''' <summary>
''' Length of the equation given to the last SyntaxCheck or SyntaxCheckDFCP call; OSCCheckNumbers
''' also resets it. CheckChars, every CheckOperators stage and the character-scanning CheckNumbers
''' loops run to this value rather than to the length of their own argument. Each CheckTerm function
''' declares a local of the same name instead.
''' </summary>
Dim EquLen As Integer

''' <summary>
''' Picks exactly one family per equation: the first matching test wins, so the order of the tests
''' is part of the grammar. Multi-letter keywords are tested first because their letters would
''' otherwise trip the single-letter tests further down. The family's verdict is returned unchanged.
''' </summary>
Function SyntaxCheck(ByVal Equation As String) As Boolean
EquLen = Len(Equation)

' Cleared on every call so that a True left by LogicCheckTerm describes only this equation.
ToggleWithoutT = False

If EquLen = 0 Then Return True 'Blank equations are ok
'All Tests are performed here ...

If InStr(Equation, "TIMER") <> 0 Then Return TimerSyntaxCheck(Equation)
' Together with TIMER above, these keyword tests come before the single-letter tests. TIMER
' contains T and M, while OSC and CLOCK contain C, so if they came later such equations would be
' sent to the dimmer, toggle or window checks.
If InStr(Equation, "OSC") <> 0 Then Return OscSyntaxCheck(Equation)
If InStr(Equation, "CLOCK") <> 0 Then Return ClockSyntaxCheck(Equation)
' DFCK3= is excluded here so that it falls through to the DF prefix test below, whose DFXX list
' names DFCK3= explicitly.
If InStr(Equation, "DFCK") <> 0 And InStr(Equation, "DFCK3=") = 0 Then Return DFCKSyntaxCheck(Equation)
If InStr(Equation, "DFTS") <> 0 Then Return DFTSSyntaxCheck(Equation)
If InStr(Equation, "DFSC") <> 0 Then Return DFSCSyntaxCheck(Equation)
' Likewise DFCC2=, DFCC2+ and DFCC= skip DFCCSyntaxCheck and reach DFXXSyntaxCheck, which lists
' DFCC2=, DFCC2+O= and DFCC=.
If InStr(Equation, "DFCC") <> 0 And InStr(Equation, "DFCC2=") = 0 And InStr(Equation, "DFCC2+") = 0 And InStr(Equation, "DFCC=") = 0 Then Return DFCCSyntaxCheck(Equation)
' Only the first two characters are tested, so any DF or AR form not claimed by a keyword test
' above lands in DFXXSyntaxCheck, which rejects names missing from its list.
If LeftStr(Equation, 2) = "DF" Or LeftStr(Equation, 2) = "AR" Then Return DFXXSyntaxCheck(Equation)
' Must run before the dimmer test below, because the D in DALI would otherwise send every DALI
' equation there.
If LeftStr(Equation, 4) = "DALI" Then Return DALISyntaxCheck(Equation)

' U, D and M count anywhere, but P counts only right after "|", "&" or "=", and A only as "A(".
' This lets the window check's OP and CP and the threshold check's AI fall through to their own
' families.
If InStr(Equation, "U") <> 0 Or InStr(Equation, "D") <> 0 Or InStr(Equation, "M") <> 0 Or InStr(Equation, "A(") <> 0 Or InStr(Equation, "|P") <> 0 Or InStr(Equation, "&P") <> 0 Or InStr(Equation, "=P") <> 0 Then Return DimmerSyntaxCheck(Equation)
' Reached only when no dimmer marker is present; for example "O1.1=TI2.1" goes to
' ToggleSyntaxCheck.
If InStr(Equation, "T") <> 0 Then Return ToggleSyntaxCheck(Equation)
If InStr(Equation, "C") <> 0 Or InStr(Equation, "O(") <> 0 Or InStr(Equation, "OI") <> 0 Or InStr(Equation, "O!") <> 0 Or InStr(Equation, "|G") <> 0 Or InStr(Equation, "&G") <> 0 Or InStr(Equation, "=G") <> 0 Then Return WindowSyntaxCheck(Equation)
' Comparison equations such as "O1.1=AI3>100" land here, and whatever is left is checked as plain
' logic.
If InStr(Equation, ">") <> 0 Or InStr(Equation, "<") <> 0 Or InStr(Equation, "!=") <> 0 Or InStr(Equation, "==") <> 0 Then Return ThresholdSyntaxCheck(Equation)
Return LogicSyntaxCheck(Equation)

End Function

''' <summary>
''' Narrower dispatcher: only DF/AR and PU prefixes are checked, and any other non-blank string is
''' accepted without checks. Unlike SyntaxCheck, it leaves ToggleWithoutT untouched.
''' </summary>
Function SyntaxCheckDFCP(ByVal Equation As String) As Boolean
EquLen = Len(Equation)
If EquLen = 0 Then Return True 'Blank equations are ok
If LeftStr(Equation, 2) = "DF" Or LeftStr(Equation, 2) = "AR" Then Return DFXXSyntaxCheck(Equation)
If LeftStr(Equation, 2) = "PU" Then Return PUBLICVSyntaxCheck(Equation)
Return True
End Function





''' <summary>
''' Runs three stages in fixed order. Each stage writes its own message, so the first failing stage
''' decides what the user sees.
''' </summary>
Function TimerSyntaxCheck(ByVal Equ As String) As Boolean
If TimerCheckChars(Equ) = True Then
If TimerCheckNumbers(Equ) = True Then
If TimerCheckOperators(Equ) = True Then
Return True
End If
End If
End If
Return False
End Function


Function TimerCheckChars(ByVal Equ As String) As Boolean
' The leading "!" makes the bracket a negated class. CheckChars fails on the first character not
' listed, which here means anything other than the TIMER letters, O, V, I, P, digits and the
' punctuation shown.
Return CheckChars(Equ, "[!OV=I0-9|&!TIMERP.,()]")
End Function

''' <summary>
''' Walks the whole equation. An O, or a V before "=", sets Num and Decimal_Place. These are passed
''' to ChkI and ChkV for every later variable, so they can tag ExtendedNotation against that output.
''' </summary>
Function TimerCheckNumbers(ByVal Equ As String) As Boolean
Dim i As Integer

Dim Num As Integer
Dim Decimal_Place As Integer
Dim pointer As Integer

Num = 0 'Initialise number to zero

For i = 1 To EquLen

Select Case MidStr(Equ, i, 1)
Case "O"
If ChkO(Equ, i, 1, 16) = False Then Return False
' For "O12.3=..." the four characters after O are "12.3" and the two after the first dot are "3=",
' parsed to Num 12 and Decimal_Place 3. The dot used is the first in the whole equation, which
' belongs to this output only when the output comes first.
Num = Fix(Val_(MidStr(Equ, i + 1, 4)))
Decimal_Place = Fix(Val_(MidStr(Equ, InStr(Equ, ".") + 1, 2)))
Case "I"

If MidStr(Equ, i + 1, 1) <> "M" Then 'Exclude IM variable

If ChkI(Equ, i, Num, Decimal_Place) = False Then Return False
End If

Case "V"
' Only a V left of "=" defines the target; a V on the right is checked against the current target.
' With no "=" at all, InStr returns 0, so no V counts as a target.
If i < InStr(Equ, "=") Then
Num = Fix(Val_(MidStr(Equ, i + 1, 4)))
Decimal_Place = Fix(Val_(MidStr(Equ, InStr(Equ, ".") + 1, 2)))
End If
If ChkV(Equ, i, Num, Decimal_Place) = False Then Return False
End Select
Next

Return True

End Function

''' <summary>
''' Rejects an equation that does not end in ")" with its own message, then checks each character's
''' left and right neighbours. For "O1.1=TIMER(I2.1)", T follows "=" and precedes I, R follows E and
''' precedes "(", and "(" follows R and precedes I, so every rule holds.
''' </summary>
Function TimerCheckOperators(ByVal Equ As String) As Boolean
Dim i As Integer
Dim CurChar, Allowed, NotAllowed As String
i = EquLen

If MidStr(Equ, i, 1) Like "[!)]" Then
WriteError(Errors(29), True)
Return False
End If

' Starts at 2 so every tested character has a left neighbour; the first character is never tested
' here.
For i = 2 To EquLen
CurChar = MidStr(Equ, i, 1)

Select Case CurChar
Case "="
If CheckSequence(Equ, i, "1234567890", "IV!T") = False Then GoTo Alert
Case "!"
If CheckSequence(Equ, i, "&|=(", "IV") = False Then GoTo Alert

Case "&"
If CheckSequence(Equ, i, "1234567890", "IV!T") = False Then GoTo Alert

Case "|"
If CheckSequence(Equ, i, "1234567890)", "IV!T") = False Then GoTo Alert

Case "."
If CheckSequence(Equ, i, "1234567890", "1234567890") = False Then GoTo Alert

Case "T"
If CheckSequence(Equ, i, "&|=", "I") = False Then GoTo Alert

Case "I"
If CheckSequence(Equ, i, "(!&|=T", "1234567890M") = False Then GoTo Alert

Case "M"
If CheckSequence(Equ, i, "I", "E") = False Then GoTo Alert

Case "E"
If CheckSequence(Equ, i, "M", "R") = False Then GoTo Alert

Case "R"
If CheckSequence(Equ, i, "PE", "P(") = False Then GoTo Alert

Case "P"
If CheckSequence(Equ, i, "R", "R(") = False Then GoTo Alert

Case "("
If CheckSequence(Equ, i, "PR", "IV!") = False Then GoTo Alert

Case ")"
' A closing bracket must close a number and may only be followed by an OR.
If CheckSequence(Equ, i, "1234567890", "|") = False Then GoTo Alert

Case ","
If CheckSequence(Equ, i, "1234567890", "1234567890") = False Then GoTo Alert

End Select
Next

Return True


' Reports the fragment that starts at the failing position, so the message shows where the rule
' broke.
Alert:
WriteError(Errors(14) & MidStr(Equ, i, Minimum(5, Len(Equ) - i)), True)
Return False
End Function

''' <summary>
''' The same three-stage chain as the timer check, applied to the OSC form.
''' </summary>
Function OscSyntaxCheck(ByVal Equ As String) As Boolean
If OscCheckChars(Equ) = True Then
If OSCCheckNumbers(Equ) = True Then
If OSCCheckOperators(Equ) = True Then
Return True
End If
End If
End If
Return False
End Function


Function OscCheckChars(ByVal Equ As String) As Boolean
Return CheckChars(Equ, "[!V=0-9OSC.,()]")
End Function

''' <summary>
''' Checks only an equation that starts with V. Num comes from the four characters after "=",
''' Decimal_Place from the characters after the first dot, and the V at position 1 is validated with
''' ChkV against them.
''' </summary>
Function OSCCheckNumbers(ByVal Equ As String) As Boolean
Dim Num As Integer
Dim Decimal_Place As Integer

' Recomputes EquLen from its own argument, which gives the same value SyntaxCheck stored for this
' string.
EquLen = Len(Equ)

Select Case MidStr(Equ, 1, 1)
Case "V"

Num = Fix(Val_(MidStr(Equ, InStr(Equ, "=") + 1, 4)))
Decimal_Place = Fix(Val_(MidStr(Equ, InStr(Equ, ".") + 1, 2)))
If ChkV(Equ, 1, Num, Decimal_Place) = False Then Return False
End Select
Return True
End Function

Function OSCCheckOperators(ByVal Equ As String) As Boolean
Dim i As Integer
Dim CurChar, Allowed, NotAllowed As String
i = EquLen

' Unlike the timer check, a missing final ")" goes to the generic fragment message.
If MidStr(Equ, i, 1) Like "[!)]" Then GoTo Alert

For i = 2 To EquLen
CurChar = MidStr(Equ, i, 1)

Select Case CurChar
' The neighbour rules spell out a chain: "=" then O, O then S, S then C, C then "(", and "(" then
' a digit. In "V3.1=OSC(10,20)" every link matches.
Case "="
If CheckSequence(Equ, i, "1234567890", "O") = False Then GoTo Alert

Case "."
If CheckSequence(Equ, i, "1234567890", "1234567890") = False Then GoTo Alert              'Decimal point must follow a number

Case "O"
If CheckSequence(Equ, i, "=", "1234567890S") = False Then GoTo Alert

Case "S"
If CheckSequence(Equ, i, "O", "C") = False Then GoTo Alert

Case "C"
If CheckSequence(Equ, i, "S", "(") = False Then GoTo Alert

Case "("
If CheckSequence(Equ, i, "C", "1234567890") = False Then GoTo Alert

Case ")"
If CheckSequence(Equ, i, "1234567890", "") = False Then GoTo Alert

Case ","
If CheckSequence(Equ, i, "1234567890", "1234567890") = False Then GoTo Alert

End Select
Next

Return True

Alert:
WriteError(Errors(14) & MidStr(Equ, i, Minimum(5, Len(Equ) - i)), True)
Return False

End Function


''' <summary>
''' Three-stage chain for the CLOCK form.
''' </summary>
Function ClockSyntaxCheck(ByVal Equ As String) As Boolean
If ClockCheckChars(Equ) = True Then
If ClockCheckNumbers(Equ) = True Then
If ClockCheckOperators(Equ) = True Then
Return True
End If
End If
End If
Return False
End Function


Function ClockCheckChars(ByVal Equ As String) As Boolean
' Adds ":" to the whitelist for times; L, C and K come from the keyword itself.
Return CheckChars(Equ, "[!OV=I0-9|&!CLOCK.:,()]")
End Function

''' <summary>
''' O counts as the output only at position 1, so the O inside CLOCK is never read as a number. Each
''' "(" and "," starts a time field checked by chkC; in "O1.1=CLOCK(8:00,17:30)" the fields are
''' "8:00" and "17:30".
''' </summary>
Function ClockCheckNumbers(ByVal Equ As String) As Boolean
Dim Num As Integer
Dim Decimal_Place As Integer
Dim i As Integer
Dim CurChar As String

Num = 0 'Initialise number to zero

For i = 1 To EquLen

CurChar = MidStr(Equ, i, 1)

Select Case CurChar
Case "O"
If i = 1 Then
If ChkO(Equ, i, 1, 16) = False Then Return False
Num = Fix(Val_(MidStr(Equ, i + 1, 4)))
Decimal_Place = Fix(Val_(MidStr(Equ, InStr(Equ, ".") + 1, 2)))
End If

Case "I"
If ChkI(Equ, i, Num, Decimal_Place) = False Then Return False

Case "V"
If i < InStr(Equ, "=") Then
Num = Fix(Val_(MidStr(Equ, i + 1, 4)))
Decimal_Place = Fix(Val_(MidStr(Equ, InStr(Equ, ".") + 1, 2)))
End If
If ChkV(Equ, i, Num, Decimal_Place) = False Then Return False

Case "(", ","
If chkC(Equ, i) = False Then Return False

End Select
Next

Return True
End Function

Function ClockCheckOperators(ByVal Equ As String) As Boolean
Dim i As Integer
Dim CurChar, Allowed, NotAllowed As String
i = EquLen

' A missing final ")" has its own message here.
If MidStr(Equ, i, 1) Like "[!)]" Then
WriteError(Errors(34), True)
Return False
End If

For i = 2 To EquLen
CurChar = MidStr(Equ, i, 1)

Select Case CurChar
Case "="
If CheckSequence(Equ, i, "1234567890", "IV!C") = False Then GoTo Alert

Case "!"
If CheckSequence(Equ, i, "&|=", "IV") = False Then GoTo Alert

Case "&"
If CheckSequence(Equ, i, "1234567890", "IV!C") = False Then GoTo Alert

Case "|"
If CheckSequence(Equ, i, "1234567890)", "IV!C") = False Then GoTo Alert

Case "."
If CheckSequence(Equ, i, "1234567890", "1234567890") = False Then GoTo Alert

Case "C"
' C either opens CLOCK after an operator or "=", or ends CLOC after O. The next character must
' then be L or K.
If CheckSequence(Equ, i, "&|=O", "LK") = False Then GoTo Alert

Case "L"
If CheckSequence(Equ, i, "C", "O") = False Then GoTo Alert

' The O inside CLOCK sits between L and C, although a digit after it would also pass.
Case "O"
If CheckSequence(Equ, i, "L", "C1234567890") = False Then GoTo Alert

Case "K"
If CheckSequence(Equ, i, "C", "(") = False Then GoTo Alert

Case "("
If CheckSequence(Equ, i, "K", "1234567890") = False Then GoTo Alert

Case ")"
If CheckSequence(Equ, i, "1234567890", "|") = False Then GoTo Alert

' Hours and minutes must have digits on both sides of the colon.
Case ":"
If CheckSequence(Equ, i, "1234567890", "1234567890") = False Then GoTo Alert

Case "-"
If CheckSequence(Equ, i, "1234567890", "1234567890") = False Then GoTo Alert

End Select
Next

Return True


Alert:
WriteError(Errors(14) & MidStr(Equ, i, Minimum(5, Len(Equ) - i)), True)
Return False
End Function

''' <summary>
''' Three-stage chain for DFCK; the character stage accepts every string.
''' </summary>
Function DFCKSyntaxCheck(ByVal Equ As String) As Boolean
If DFCKCheckChars(Equ) = True Then
If DFCKCheckNumbers(Equ) = True Then
If DFCKCheckOperators(Equ) = True Then
Return True
End If
End If
End If
Return False
End Function


Function DFCKCheckChars(ByVal Equ As String) As Boolean
Return True
End Function

''' <summary>
''' Reads a header made of DFCK, an optional number and dot, and a number, then checks the field
''' after the second comma. The first dot decides the layout: Pointer becomes 7 only when the dot is
''' at position 6.
''' </summary>
Function DFCKCheckNumbers(ByVal Equ As String) As Boolean
Dim Pointer As Integer
Dim CurChar As String

Pointer = InStr(Equ, ".") + 1

If Pointer <> 7 Then  'This is a DFCK command with an equation
    ' Without a dot at 6, six characters or fewer need no further checks, and the range test below
    ' reads the two characters at position 5.
    If Len(Equ) <= 6 Then Return True
    Pointer = 5
Else
    ' With a dot at 6, a string of eight characters or fewer is a bare definition and passes.
    If Len(Equ) <= 8 Then Return True
    ' For "DFCK2.5=(...", the two characters at 5 are "2.", which must read 1 to 8; the two at 7
    ' are "5=", which the next test requires to be 1 to 20.
    If Val_(MidStr(Equ, 5, 2)) < 1 Or Val_(MidStr(Equ, 5, 2)) > 8 Then GoTo Alert10
End If

If Val_(MidStr(Equ, Pointer, 2)) < 1 Or Val_(MidStr(Equ, Pointer, 2)) > 20 Then GoTo Alert9

Pointer = InStr(Equ, ",")
' If there is no first comma, the search restarts at 1 and also finds none, so both cases report
' the missing comma.
Pointer = InStr(Pointer + 1, Equ, ",")
If Pointer = 0 Then GoTo Alert12


Pointer = Pointer + 1
CurChar = MidStr(Equ, Pointer, 1)
' The field after the second comma must be an output with suffix 1 to 4 or a V variable. Anything
' else gets the relay-equation message.
Select Case CurChar
Case "O"
If ChkO(Equ, Pointer, 1, 4) = False Then Return False
Case "V"
If ChkV(Equ, Pointer, 0, 0) = False Then Return False
Case Else 'Relay Equations
GoTo Alert11
End Select
Return True

Alert9:
WriteError(Errors(56), True)
Return False

Alert10:
WriteError(Errors(84), True)
Return False

Alert11:
WriteError(Errors(15), True)
Return False

Alert12:
WriteError(Errors(57), True)
Return False

End Function

''' <summary>
''' Skips definitions of eight characters or fewer. Otherwise it requires a final digit, "=(" and
''' two commas, then checks commas and dots from the second comma onward.
''' </summary>
Function DFCKCheckOperators(ByVal Equ As String) As Boolean
Dim i As Integer
Dim CurChar, Allowed, NotAllowed As String
i = EquLen

If i <= 8 Then Return True

If MidStr(Equ, i, 1) Like "[!1234567890]" Then GoTo Alert

i = InStr(Equ, "=")
If i = 0 Then GoTo Alert13

If MidStr(Equ, i + 1, 1) <> "(" Then GoTo Alert

i = InStr(Equ, ",")
If i = 0 Then GoTo Alert12
i = InStr(i + 1, Equ, ",")
If i = 0 Then GoTo Alert12

' The loop reuses i, so it starts at the second comma.
For i = i To EquLen
CurChar = MidStr(Equ, i, 1)
Select Case CurChar
Case ","
If CheckSequence(Equ, i, "]", "OV(") = False Then GoTo Alert

Case "."
If CheckSequence(Equ, i, "1234567890", "1234567890") = False Then GoTo Alert

End Select
Next

Return True

Alert:
WriteError(Errors(14) & MidStr(Equ, i, Minimum(5, Len(Equ) - i)), True)
Return False

Alert12:
WriteError(Errors(80), True)
Return False
Alert13:
WriteError(Errors(18), True)
Return False
End Function

''' <summary>
''' The character stage sees the string without its first seven characters; for "DFTS=(I3,O4)" that
''' is "3,O4)", which the whitelist admits.
''' </summary>
Function DFTSSyntaxCheck(ByVal Equ As String) As Boolean
If DFTSCheckChars(RightStr(Equ, Len(Equ) - 7)) = True Then
    If DFTSCheckNumbers(Equ) = True Then
        If DFTSCheckOperators(Equ) = True Then
            Return True
        End If
    End If
End If
Return False
End Function


Function DFTSCheckChars(ByVal Equ As String) As Boolean
Return CheckChars(Equ, "[!IVO0-9,)]")
End Function

''' <summary>
''' From "(" and then from each comma, ChkA is called one past the delimiter, so it reads the number
''' after the letter. For "DFTS=(I3,O4)" it reads 3 and then 4, each of which must be 1 to 255. The
''' loop ends when no further comma is found.
''' </summary>
Function DFTSCheckNumbers(ByVal Equ As String) As Boolean
Dim Pointer As Integer

If Len(Equ) <= 7 Then Return True
Pointer = InStr(Equ, "(")
Do
    If ChkA(Equ, Pointer + 1) = False Then Return False
    Pointer = InStr(Pointer + 1, Equ, ",")
Loop While Pointer <> 0
Return True
End Function

''' <summary>
''' The empty lists "DFTS=" and "DFTS=()" pass at once. Otherwise the string must end in ")" and
''' have "=" at 5 and "(" at 6, and every comma must follow "(" or a digit and precede I, O or V.
''' </summary>
Function DFTSCheckOperators(ByVal Equ As String) As Boolean
Dim i As Integer
Dim CurChar, Allowed, NotAllowed As String

If Equ = "DFTS=" Then Return True
If Equ = "DFTS=()" Then Return True

i = EquLen
If MidStr(Equ, i, 1) <> ")" Then GoTo Alert
i = 5
If MidStr(Equ, i, 1) <> "=" Then GoTo Alert
If MidStr(Equ, i + 1, 1) <> "(" Then GoTo Alert

For i = i To EquLen
CurChar = MidStr(Equ, i, 1)
Select Case CurChar
Case ","
If CheckSequence(Equ, i, "(1234567890", "IOV") = False Then GoTo Alert
End Select
Next

Return True

Alert:
WriteError(Errors(14) & MidStr(Equ, i, Minimum(5, Len(Equ) - i)), True)
Return False
End Function

''' <summary>
''' Three-stage chain for DFSC; the character stage accepts every string.
''' </summary>
Function DFSCSyntaxCheck(ByVal Equ As String) As Boolean
If DFSCCheckChars(Equ) = True Then
If DFSCCheckNumbers(Equ) = True Then
If DFSCCheckOperators(Equ) = True Then
Return True
End If
End If
End If
Return False
End Function


Function DFSCCheckChars(ByVal Equ As String) As Boolean
Return True
End Function

''' <summary>
''' Walks each entry: number, dot, one-digit suffix, comparison, stage letter and number, then two
''' single-letter flags. For "DFSC=(12.3&gt;A5,L,N)", ChkI reads 12 with suffix 3, the stage check
''' lands on A with 5, L and N pass, and the loop stops at ")".
''' </summary>
Function DFSCCheckNumbers(ByVal Equ As String) As Boolean

Dim pointer As Integer
Dim a As String


If Len(Equ) <= 7 Then Return True 'DFSC with no brackets OK
pointer = InStr(Equ, "(")
Do
If ChkI(Equ, pointer, 0, 0) = False Then Return False
' Three characters past the dot is the stage letter, which assumes one suffix digit and one
' comparison character between them.
pointer = InStr(pointer, Equ, ".") + 3

If ChkS(Equ, pointer) = False Then Return False 'Stage must follow I number
pointer = InStr(pointer + 1, Equ, ",")
a = MidStr(Equ, pointer + 1, 1)
' The first flag after the stage must be L or P and the second N or Y; any other letter reports
' the fragment at pointer.
If a <> "L" And a <> "P" Then GoTo Alert1
pointer = InStr(pointer + 1, Equ, ",")
a = MidStr(Equ, pointer + 1, 1)
If a <> "N" And a <> "Y" Then GoTo Alert1
' The loop ends when the character after the second flag is ")".
pointer = pointer + 1
Loop While MidStr(Equ, pointer + 1, 1) <> ")"

Return True

Alert1:
WriteError(Errors(14) & MidStr(Equ, pointer, Minimum(5, Len(Equ) - pointer)), True)
Return False

End Function

''' <summary>
''' Uses the same framing as DFTS. Inside, the neighbour rules require a dot to be followed by 1 to
''' 4 and a comparison to sit between that digit and a stage letter, and they fix which flag letters
''' may stand around commas.
''' </summary>
Function DFSCCheckOperators(ByVal Equ As String) As Boolean
Dim i As Integer
Dim CurChar, Allowed, NotAllowed As String

If Equ = "DFSC=" Then Return True
If Equ = "DFSC=()" Then Return True

i = EquLen
If MidStr(Equ, i, 1) <> ")" Then GoTo Alert
i = 5
If MidStr(Equ, i, 1) <> "=" Then GoTo Alert
If MidStr(Equ, i + 1, 1) <> "(" Then GoTo Alert

For i = i To EquLen
CurChar = MidStr(Equ, i, 1)
Select Case CurChar
Case "."
If CheckSequence(Equ, i, "1234567890", "1234") = False Then GoTo Alert
Case ">"
If CheckSequence(Equ, i, "1234", "ABCDEFGHILMNOP") = False Then GoTo Alert
Case "<"
If CheckSequence(Equ, i, "1234", "ABCDEFGHILMNOP") = False Then GoTo Alert
Case ","
If CheckSequence(Equ, i, "1234567890FNLP", "LPNY") = False Then GoTo Alert
Case "O"
If CheckSequence(Equ, i, "><1234567890", "123456789NF") = False Then GoTo Alert
Case "F"
If CheckSequence(Equ, i, "><OF", "123456789F,") = False Then GoTo Alert


Case "N"
If CheckSequence(Equ, i, "><O,", "123456789,)") = False Then GoTo Alert

Case "Y"
If CheckSequence(Equ, i, ",", "123456789)") = False Then GoTo Alert

Case "L"
If CheckSequence(Equ, i, "><,", "123456789,") = False Then GoTo Alert

Case "P"
If CheckSequence(Equ, i, "><,", "123456789,") = False Then GoTo Alert

End Select
Next

Return True

Alert:
WriteError(Errors(14) & MidStr(Equ, i, Minimum(5, Len(Equ) - i)), True)
Return False
End Function

''' <summary>
''' Three-stage chain for DFCC; the character stage accepts every string.
''' </summary>
Function DFCCSyntaxCheck(ByVal Equ As String) As Boolean
If DFCCCheckChars(Equ) = True Then
If DFCCCheckNumbers(Equ) = True Then
If DFCCCheckOperators(Equ) = True Then
Return True
End If
End If
End If
Return False
End Function



Function DFCCCheckChars(ByVal Equ As String) As Boolean
Return True
End Function

''' <summary>
''' Strips the header, then checks one of three layouts chosen by the first remaining character: W,
''' P, or a plain counter definition.
''' </summary>
Function DFCCCheckNumbers(ByVal Equ As String) As Boolean

Dim pointer As Integer
Dim Pointer2 As Integer
Dim CurChar As String

If Len(Equ) <= 8 Then Return True ' Counter definition only Pointer = 7

' Without a dot the four letters DFCC are dropped; with a dot, everything up to and including it.
' So "DFCC1.W=..." and "DFCCW=..." both become "W=...".
pointer = InStr(Equ, ".")

If pointer = 0 Then 'Counter definition only Pointer = 6
Equ = RightStr(Equ, Len(Equ) - 4)
Else
Equ = RightStr(Equ, Len(Equ) - pointer)
End If

' The four comma-separated values after "=" must each be at most 65535. For "W=100,200,300,400"
' the slices read are "100,", "200,", "300," and, up to the end, "400". A missing separator also
' reports Errors(81).
If MidStr(Equ, 1, 1) = "W" Then 'Add up high bytes from preset value
    pointer = InStr(Equ, "=")
    Pointer2 = InStr(pointer + 1, Equ, ",")
    If pointer = 0 Or Pointer2 = 0 Then GoTo Alert
    If Val_(MidStr(Equ, pointer + 1, Pointer2 - pointer)) > 65535 Then GoTo Alert
    
    pointer = Pointer2
    Pointer2 = InStr(pointer + 1, Equ, ",")
    If pointer = 0 Or Pointer2 = 0 Then GoTo Alert
    If Val_(MidStr(Equ, pointer + 1, Pointer2 - pointer)) > 65535 Then GoTo Alert
    
    pointer = Pointer2
    Pointer2 = InStr(pointer + 1, Equ, ",")
    If pointer = 0 Or Pointer2 = 0 Then GoTo Alert
    If Val_(MidStr(Equ, pointer + 1, Pointer2 - pointer)) > 65535 Then GoTo Alert
    
    pointer = Pointer2
    Pointer2 = Len(Equ)
    If pointer = 0 Or pointer >= Pointer2 Then GoTo Alert
    If Val_(MidStr(Equ, pointer + 1, Pointer2 - pointer)) > 65535 Then GoTo Alert
    
Else
If MidStr(Equ, 1, 1) = "P" Then 'Preset brings Preset low byte only
pointer = InStr(Equ, "=") + 1
CurChar = MidStr(Equ, pointer, 1)
Select Case CurChar
Case "I"
If ChkI(Equ, pointer, 0, 0) = False Then Return False
Case "V"
If ChkV(Equ, pointer, 0, 0) = False Then Return False
Case Else
GoTo Alert5

End Select
Else
'Normal definition with no Preset

If Val_(MidStr(Equ, 1, 2)) < 1 Or Val_(MidStr(Equ, 1, 2)) > 8 Then GoTo Alert10

' The counter number in the first two characters must be 1 to 8, so "3=" reads 3. The first comma
' must then be followed by an output with suffix 1 to 4 or a V variable.
pointer = InStr(Equ, ",")
If pointer = 0 Then GoTo Alert2
pointer = pointer + 1
CurChar = MidStr(Equ, pointer, 1)
Select Case CurChar
Case "O"
If ChkO(Equ, pointer, 1, 4) = False Then Return False
Case "V"
If ChkV(Equ, pointer, 0, 0) = False Then Return False
Case Else 'Relay Equations
GoTo Alert1
End Select

pointer = InStr(pointer + 1, Equ, ",")
' Each of the next three comma fields must be at most 255.
If Val_(MidStr(Equ, pointer + 1, 4)) > 255 Then GoTo Alert3
pointer = InStr(pointer + 1, Equ, ",")
If Val_(MidStr(Equ, pointer + 1, 4)) > 255 Then GoTo Alert3
pointer = InStr(pointer + 1, Equ, ",")
If Val_(MidStr(Equ, pointer + 1, 4)) > 255 Then GoTo Alert3

pointer = InStr(pointer + 1, Equ, ",")
If pointer <> 0 Then pointer = InStr(pointer + 1, Equ, ",")
pointer = pointer + 1
CurChar = MidStr(Equ, pointer, 1)
Select Case CurChar
Case "I"
If ChkI(Equ, pointer, 0, 0) = False Then Return False
Case "V"
If ChkV(Equ, pointer, 0, 0) = False Then Return False
End Select
End If

End If

Return True

Alert10:
WriteError(Errors(78), True)
Return False

Alert2:
WriteError(Errors(57), True)
Return False

Alert1:
WriteError(Errors(15), True)
Return False

Alert3:
WriteError(Errors(77), True)
Return False

Alert5:
WriteError(Errors(73), True)
Return False

Alert:
WriteError(Errors(81), True)
Return False

End Function

''' <summary>
''' Definitions of eight characters or fewer pass; otherwise the last character must be a digit.
''' </summary>
Function DFCCCheckOperators(ByVal Equ As String) As Boolean
Dim i As Integer
Dim CurChar, Allowed, NotAllowed As String

i = EquLen
If i <= 8 Then Return True 'DFCC with no equation OK

If MidStr(Equ, i, 1) Like "[!1234567890]" Then GoTo Alert

' "=" is expected at 6 unless a dot sits there, in which case it is expected at 8, as in "DFCC3=("
' versus "DFCC1.2=(".
If MidStr(Equ, 6, 1) <> "." Then
i = 6
Else
i = 8
End If

If MidStr(Equ, i, 1) <> "=" Then GoTo Alert

' Once "=" is found, the W and P forms end the check here, because DFCCCheckNumbers covers their
' values.
If MidStr(Equ, i - 1, 1) = "W" Then Return True 'Weighted Sum commands ok with these brackets
If MidStr(Equ, i - 1, 1) = "P" Then Return True

If MidStr(Equ, i + 1, 1) <> "(" Then GoTo Alert

i = InStr(Equ, ",")
If i = 0 Then GoTo Alert11

' Starts at the first comma.
For i = i To EquLen
CurChar = MidStr(Equ, i, 1)
Select Case CurChar
Case ","
If CheckSequence(Equ, i, "]", "OVIP(1234567890") = False Then GoTo Alert
Case "."
If CheckSequence(Equ, i, "1234567890", "1234567890") = False Then GoTo Alert
Case "O"
If CheckSequence(Equ, i, ",", "1234567890") = False Then GoTo Alert
Case "I"
If CheckSequence(Equ, i, ",", "1234567890") = False Then GoTo Alert
Case "P"
If CheckSequence(Equ, i, ",", "12345678") = False Then GoTo Alert
End Select
Next
Return True

Alert:
WriteError(Errors(14) & MidStr(Equ, i, Minimum(5, Len(Equ) - i)), True)
Return False

Alert11:
WriteError(Errors(80), True)
Return False
End Function

''' <summary>
''' Accepts only equations that name one of the listed devices anywhere in the string. A match runs
''' the three stages, and the operator stage's verdict is returned directly.
''' </summary>
Function DFXXSyntaxCheck(ByVal Equ As String) As Boolean
If InStr(Equ, "DFDIN16") <> 0 Or InStr(Equ, "DFAIN16") <> 0 _
 Or InStr(Equ, "DFDOUT16") <> 0 Or InStr(Equ, "DFAOUT16") <> 0 Or InStr(Equ, "DF4I") <> 0 Or InStr(Equ, "DF16I") <> 0 Or InStr(Equ, "DF4IV") <> 0 Or InStr(Equ, "DF4I/V") <> 0 _
 Or InStr(Equ, "DFIR") <> 0 Or InStr(Equ, "DFWRX") <> 0 Or InStr(Equ, "DF8IL") <> 0 Or InStr(Equ, "DF8I") <> 0 _
 Or InStr(Equ, "DFBR88") <> 0 Or InStr(Equ, "ARCS-D") <> 0 Or InStr(Equ, "DFART") <> 0 Or InStr(Equ, "DFTA") <> 0 Or InStr(Equ, "DFTE") <> 0 Or InStr(Equ, "DFAI") <> 0 Or InStr(Equ, "DFAM2") <> 0 Or InStr(Equ, "DFLUX") <> 0 Or InStr(Equ, "DFSUN") <> 0 Or InStr(Equ, "DFLS") <> 0 _
 Or InStr(Equ, "DFGSM") <> 0 Or InStr(Equ, "DFGSM3") <> 0 Or InStr(Equ, "DF2R") <> 0 Or InStr(Equ, "DF4R") <> 0 Or InStr(Equ, "DFTP/I") <> 0 Or InStr(Equ, "DFTP") <> 0 Or InStr(Equ, "DFTR") <> 0 _
 Or InStr(Equ, "DFDM") <> 0 Or InStr(Equ, "DFDT") <> 0 Or InStr(Equ, "DFDI") <> 0 Or InStr(Equ, "DFDI2") <> 0 Or InStr(Equ, "DFDV") <> 0 Or InStr(Equ, "DF4DV") <> 0 Or InStr(Equ, "DFCP") <> 0 Or InStr(Equ, "DFIGLASS") <> 0 _
 Or InStr(Equ, "DFCAP6") <> 0 Or InStr(Equ, "DFCT") <> 0 Or InStr(Equ, "DFMB-C") <> 0 Or InStr(Equ, "DFTZ") <> 0 Or InStr(Equ, "DF8RIT") <> 0 Or InStr(Equ, "DF8IT") <> 0 Or InStr(Equ, "DF4RI") <> 0 _
 Or InStr(Equ, "DFDMX") <> 0 Or InStr(Equ, "DFDALI") <> 0 Or InStr(Equ, "DFRHT") <> 0 Or InStr(Equ, "DFMETEO") <> 0 Or InStr(Equ, "DFSPI/I") <> 0 Or InStr(Equ, "DFSPI/O") <> 0 Or InStr(Equ, "DFCK3=") <> 0 _
 Or InStr(Equ, "DFANA=") <> 0 Or InStr(Equ, "DFANA/O=") <> 0 Or InStr(Equ, "DFANA-M=") <> 0 Or InStr(Equ, "DFCC2=") <> 0 Or InStr(Equ, "DFCC2+O=") <> 0 Or InStr(Equ, "DFCC=") <> 0 Or InStr(Equ, "DFCL") <> 0 Then
' Only the text after the first "(" is whitelisted. With no "(", InStr gives 0, so the full length
' is passed.
If DFXXCheckChars(RightStr(Equ, Len(Equ) - InStr(Equ, "("))) = True Then
If DFXXCheckNumbers(Equ) = True Then
Return DFXXCheckOperators(Equ)
End If
End If
End If
' Reached when no name matched or when the character or number stage failed, so those failures add
' this message to their own.
WriteError(Errors(14) & LeftStr(Equ, Minimum(5, Len(Equ))), True)
Return False
End Function

Function DFXXCheckChars(ByVal Equ As String) As Boolean
Return CheckChars(Equ, "[!0-9,IOV)]")
End Function

''' <summary>
''' Each field after "(" and after each comma must start with I, O or V, followed by a number from 1
''' to 255 read by ChkA. For "DF4R=(O3,V9)" the letters O and V pass and the numbers read are 3 and
''' 9.
''' </summary>
Function DFXXCheckNumbers(ByVal Equ As String) As Boolean
Dim pointer As Integer
If Len(Equ) <= 7 Then Return True 'DF calls with no parameters are OK
pointer = InStr(Equ, "(")
Do
pointer = pointer + 1
' A wrong letter returns False without a message here; DFXXSyntaxCheck then writes its fallback
' message.
If MidStr(Equ, pointer, 1) Like "[!IOV]" Then Return False
If ChkA(Equ, pointer) = False Then Return False
pointer = InStr(pointer + 1, Equ, ",")
Loop While pointer <> 0

Return True

End Function

Function DFXXCheckOperators(ByVal Equ As String) As Boolean
Dim i As Integer
Dim CurChar, Allowed, NotAllowed As String
' Seven characters or fewer, such as a bare device name, need no brackets.
If EquLen <= 7 Then Return True

i = EquLen
If MidStr(Equ, i, 1) <> ")" Then GoTo Alert2
i = InStr(Equ, "(")
' With no "(", i is set to 1 so the message shows the start of the equation.
If i = 0 Then ' No brackets indicates no equation
i = 1
GoTo Alert2
End If
For i = i To EquLen
CurChar = MidStr(Equ, i, 1)
Select Case CurChar
Case ","
If CheckSequence(Equ, i, "(1234567890", "IOV") = False Then GoTo Alert2
End Select
Next

Return True

Alert2:
WriteError(Errors(14) & MidStr(Equ, i, Minimum(5, Len(Equ) - i)), True)
Return False
End Function

''' <summary>
''' Runs four stages; the last decides which dimmer commands may share a term.
''' </summary>
Function DimmerSyntaxCheck(ByVal Equ As String) As Boolean
If DimmerCheckChars(Equ) = True Then
If DimmerCheckNumbers(Equ) = True Then
If DimmerCheckOperators(Equ) = True Then
If DimmerCheckTerm(Equ) = True Then
    Return True
End If
End If
End If
End If

Return False
End Function

Function DimmerCheckChars(ByVal Equ As String) As Boolean
' The whitelist adds U, D, M, P and A for the dimmer commands.
Return CheckChars(Equ, "[!O=IV0-9|&!UDMPA.(,)]")
End Function

''' <summary>
''' Tracks the current output in Num and Decimal_Place. After "A(", inputs go through ChkAI, which
''' checks only the number, until the next "|" switches bracket mode off.
''' </summary>
Function DimmerCheckNumbers(ByVal Equ As String) As Boolean
Dim Num As Integer
Dim Decimal_Place As Integer
Dim i As Integer
Dim InBracket As Boolean
Dim CurChar As String

Num = 0 'Initialise number to zero
InBracket = False


For i = 1 To EquLen


CurChar = MidStr(Equ, i, 1)

Select Case CurChar
Case "O"
' Num is read before ChkO runs, and the suffix range is 1 to 1, so only ".1" outputs pass.
Num = Fix(Val_(MidStr(Equ, i + 1, 4)))
Decimal_Place = Fix(Val_(MidStr(Equ, InStr(Equ, ".") + 1, 2)))
If ChkO(Equ, i, 1, 1) = False Then Return False

Case "I"
If InBracket = True Then 'Use Auto Inc Local Number
If ChkAI(Equ, i, Num, Decimal_Place) = False Then Return False
Else
If ChkI(Equ, i, Num, Decimal_Place) = False Then Return False
End If


Case "V"
If i < InStr(Equ, "=") Then
Num = Fix(Val_(MidStr(Equ, i + 1, 4)))
Decimal_Place = Fix(Val_(MidStr(Equ, InStr(Equ, ".") + 1, 2)))
End If
If ChkV(Equ, i, Num, Decimal_Place) = False Then Return False

Case "("
' "P(" takes a value checked by ChkP; "A(" takes three fields checked by ChkAUTO and switches
' bracket mode on.
If MidStr(Equ, i - 1, 1) = "P" Then
If ChkP(Equ, i) = False Then Return False
ElseIf MidStr(Equ, i - 1, 1) = "A" Then
If ChkAUTO(Equ, i) = False Then Return False
InBracket = True
End If

Case "|"
InBracket = False
End Select
Next
Return True

End Function

Function DimmerCheckOperators(ByVal Equ As String) As Boolean
Dim i As Integer
Dim CurChar, Allowed, NotAllowed As String
i = EquLen

' Dimmer equations must end with a digit.
If MidStr(Equ, i, 1) Like "[!1234567890]" Then GoTo Alert

For i = 2 To EquLen
CurChar = MidStr(Equ, i, 1)

Select Case CurChar
Case "="
If CheckSequence(Equ, i, "1234567890)", "IV!UDMP") = False Then GoTo Alert
Case "U"
If CheckSequence(Equ, i, "&|=", "IV!") = False Then GoTo Alert
Case "D"
If CheckSequence(Equ, i, "&|=", "IV!") = False Then GoTo Alert
Case "M"
If CheckSequence(Equ, i, "&|=", "IV!") = False Then GoTo Alert
Case "P"
If CheckSequence(Equ, i, "&|=", "(") = False Then GoTo Alert
Case "A"
' A may follow an operator, "(", "," or ")", and must be followed by "(" or I.
If CheckSequence(Equ, i, "&|(,)", "(I") = False Then GoTo Alert
Case "!"
If CheckSequence(Equ, i, "&|UDM)=", "IV") = False Then GoTo Alert
Case "I"
If CheckSequence(Equ, i, "UDMA)!&|=(", "1234567890") = False Then GoTo Alert
Case "&"
If CheckSequence(Equ, i, "1234567890", "IV!UDMPA") = False Then GoTo Alert
Case "|"
If CheckSequence(Equ, i, "1234567890", "IV!UDMPA") = False Then GoTo Alert
Case "."
If CheckSequence(Equ, i, "1234567890", "1234567890") = False Then GoTo Alert

Case ","
If CheckSequence(Equ, i, "1234567890", "1234567890A") = False Then GoTo Alert
Case "("
If CheckSequence(Equ, i, "PA1234567890", "1234567890A") = False Then GoTo Alert
Case ")"
If CheckSequence(Equ, i, "1234567890", "!AIV=") = False Then GoTo Alert
End Select
Next

Return True

Alert:
WriteError(Errors(14) & MidStr(Equ, i, Minimum(5, Len(Equ) - i)), True)
Return False
End Function

''' <summary>
''' Splits the right side at each "|". Each term may hold at most one of U, D, M, P or "A(", with
''' none repeated. After that, U and D must either both appear somewhere in the equation or both be
''' absent.
''' </summary>
Function DimmerCheckTerm(ByVal Equ As String) As Boolean
Dim i As Integer
Dim Pointer As Integer
Dim OrPntr As Integer
Dim EquLen As Integer
Dim u, d, m, p, a, term As String

EquLen = Len(Equ)
Pointer = InStr(1, Equ, "=")
If Pointer = 0 Then Return True
OrPntr = InStr(Pointer, Equ, "|")
If OrPntr = 0 Then OrPntr = EquLen
' The first term starts at "=" and stops before the "|"; later terms start after it. The last term
' ends at EquLen, which drops the final character. For "O1.1=UI2.1|DI3.1" the terms are "=UI2.1"
' and "DI3.", so U and D never meet in one term.
term = MidStr(Equ, Pointer, OrPntr - Pointer)

Do
'Detects illegal combinations of the UDMPA characters
'Checks that none of those characters is repeated
i = InStr(term, "U")
If i <> 0 Then
    ' Each letter is compared only with the letters after it in the list, which covers every pair
    ' once.
    If InStr(term, "D") <> 0 Or InStr(term, "M") <> 0 Or InStr(term, "P") <> 0 Or InStr(term, "A(") <> 0 Then GoTo Alert
    If InStr(i + 1, term, "U") <> 0 Then GoTo Alert
End If
 
i = InStr(term, "D")
If i <> 0 Then
    If InStr(term, "M") <> 0 Or InStr(term, "P") <> 0 Or InStr(term, "A(") <> 0 Then GoTo Alert
    If InStr(i + 1, term, "D") <> 0 Then GoTo Alert
End If
 
i = InStr(term, "M")
If i <> 0 Then
    If InStr(term, "P") <> 0 Or InStr(term, "A(") <> 0 Then GoTo Alert
    If InStr(i + 1, term, "M") <> 0 Then GoTo Alert
End If

i = InStr(term, "P")
If i <> 0 Then
    If InStr(term, "A(") <> 0 Then GoTo Alert
    If InStr(i + 1, term, "P") <> 0 Then GoTo Alert
End If

i = InStr(term, "A(")
If i <> 0 Then
    If InStr(i + 1, term, "A(") <> 0 Then GoTo Alert
End If


' The term that ends at EquLen is the last one.
If OrPntr >= EquLen Then Exit Do
Pointer = OrPntr + 1
OrPntr = InStr(Pointer, Equ, "|")
If OrPntr = 0 Then OrPntr = EquLen
term = MidStr(Equ, Pointer, OrPntr - Pointer)
Loop

' In the example above, U and D both appear, so this pair check passes; "O1.1=UI2.1" on its own
' would fail here.
If InStr(Equ, "U") <> 0 And InStr(Equ, "D") = 0 Then GoTo Alert1
If InStr(Equ, "D") <> 0 And InStr(Equ, "U") = 0 Then GoTo Alert1
Return True

Alert:
WriteError(Errors(36), True)
Return False
Alert1:
WriteError(Errors(41), True)
Return False
End Function

''' <summary>
''' Runs the same four stages as the dimmer check, for equations that begin with DALI.
''' </summary>
Function DALISyntaxCheck(ByVal Equ As String) As Boolean
If DALICheckChars(Equ) = True Then
If DALICheckNumbers(Equ) = True Then
If DALICheckOperators(Equ) = True Then
If DALICheckTerm(Equ) = True Then
    Return True
End If
End If
End If
End If

Return False
End Function

Function DALICheckChars(ByVal Equ As String) As Boolean
Return CheckChars(Equ, "[!DALI=V0-9|!UMPSR.(,)]")
End Function

Function DALICheckNumbers(ByVal Equ As String) As Boolean
Dim Num As Integer
Dim Decimal_Place As Integer
Dim i As Integer
Dim InBracket As Boolean
Dim CurChar As String
Num = 0 'Initialise number to zero
InBracket = False

' Scanning begins at 5 so the letters of DALI are not read as variables.
For i = 5 To EquLen


CurChar = MidStr(Equ, i, 1)

Select Case i
Case 5
Num = Fix(Val_(MidStr(Equ, i, 4)))
Decimal_Place = Fix(Val_(MidStr(Equ, InStr(Equ, ".") + 1, 2)))
If ChkO(Equ, i - 1, 0, 16) = False Then Return False
End Select

Select Case CurChar
Case "I"
If InBracket = True Then 'Use Auto Inc Local Number
If ChkAI(Equ, i, Num, Decimal_Place) = False Then Return False
Else
If ChkI(Equ, i, Num, Decimal_Place) = False Then Return False
End If

Case "V"
If i < InStr(Equ, "=") Then
Num = Fix(Val_(MidStr(Equ, i + 1, 4)))
Decimal_Place = Fix(Val_(MidStr(Equ, InStr(Equ, ".") + 1, 2)))
End If
If ChkV(Equ, i, Num, Decimal_Place) = False Then Return False

Case "("
' Only "P(" carries a checked value; a "(" after any other letter is not checked here.
If MidStr(Equ, i - 1, 1) = "P" Then
If ChkP(Equ, i) = False Then Return False
End If

Case "|"
InBracket = False

End Select
Next
Return True


End Function

Function DALICheckOperators(ByVal Equ As String) As Boolean
Dim i As Integer
Dim CurChar, Allowed, NotAllowed As String
i = EquLen

If MidStr(Equ, i, 1) Like "[!1234567890]" Then GoTo Alert

' Also starts at 5 to skip the keyword.
For i = 5 To EquLen

CurChar = MidStr(Equ, i, 1)

Select Case CurChar
Case "="
If CheckSequence(Equ, i, "1234567890)", "IV!UDMPSR") = False Then GoTo Alert
Case "U"
If CheckSequence(Equ, i, "|=", "IV!(") = False Then GoTo Alert
Case "D"
If CheckSequence(Equ, i, "|=", "IV!(") = False Then GoTo Alert
Case "M"
If CheckSequence(Equ, i, "|=", "IV!(") = False Then GoTo Alert
Case "P", "S", "R" 'Address, Threshold and Relay
If CheckSequence(Equ, i, "|=", "(") = False Then GoTo Alert
Case "!"
If CheckSequence(Equ, i, "|UDM)=", "IV") = False Then GoTo Alert
Case "I"
If CheckSequence(Equ, i, "UDM)!&|=(", "1234567890") = False Then GoTo Alert
Case "|"
If CheckSequence(Equ, i, "1234567890", "IV!UDMPSR") = False Then GoTo Alert
Case "."
If CheckSequence(Equ, i, "1234567890", "1234567890") = False Then GoTo Alert

Case ","
If CheckSequence(Equ, i, "1234567890", "1234567890") = False Then GoTo Alert
Case "("
If CheckSequence(Equ, i, "MUDPSR1234567890", "1234567890") = False Then GoTo Alert
Case ")"
If CheckSequence(Equ, i, "1234567890", "!IV=") = False Then GoTo Alert
End Select
Next
Return True
Alert:
WriteError(Errors(14) & MidStr(Equ, i, Minimum(5, Len(Equ) - i)), True)
Return False
End Function

''' <summary>
''' Applies the same term rule as the dimmer, over U, D, M, P, S and R.
''' </summary>
Function DALICheckTerm(ByVal Equ As String) As Boolean
Dim i As Integer
Dim Pointer As Integer
Dim OrPntr As Integer
Dim EquLen As Integer
Dim u, d, m, p, a, term As String

EquLen = Len(Equ)
Pointer = InStr(1, Equ, "=")
If Pointer = 0 Then Return True
OrPntr = InStr(Pointer, Equ, "|")
If OrPntr = 0 Then OrPntr = EquLen
term = MidStr(Equ, Pointer, OrPntr - Pointer)


Do
'Detects illegal combinations of the UDMPSR characters
'Checks that none of those characters is repeated
i = InStr(term, "U")
If i <> 0 Then
    If InStr(term, "D") <> 0 Or InStr(term, "M") <> 0 Or InStr(term, "P") <> 0 Or InStr(term, "S") <> 0 Or InStr(term, "R") <> 0 Then GoTo Alert
    If InStr(i + 1, term, "U") <> 0 Then GoTo Alert
End If
 
i = InStr(term, "D")
If i <> 0 Then
    If InStr(term, "M") <> 0 Or InStr(term, "P") <> 0 Or InStr(term, "S") <> 0 Or InStr(term, "R") <> 0 Then GoTo Alert
    If InStr(i + 1, term, "D") <> 0 Then GoTo Alert
End If
 
i = InStr(term, "M")
If i <> 0 Then
    If InStr(term, "P") <> 0 Or InStr(term, "S") <> 0 Or InStr(term, "R") <> 0 Then GoTo Alert
    If InStr(i + 1, term, "M") <> 0 Then GoTo Alert
End If

i = InStr(term, "P")
If i <> 0 Then
    If InStr(term, "S") <> 0 Or InStr(term, "R") <> 0 Then GoTo Alert
    If InStr(i + 1, term, "P") <> 0 Then GoTo Alert
End If

i = InStr(term, "S")
If i <> 0 Then
    If InStr(term, "R") <> 0 Then GoTo Alert
    If InStr(i + 1, term, "S") <> 0 Then GoTo Alert
End If

i = InStr(term, "R")
If i <> 0 Then
    If InStr(i + 1, term, "R") <> 0 Then GoTo Alert
End If


If OrPntr >= EquLen Then Exit Do
Pointer = OrPntr + 1
OrPntr = InStr(Pointer, Equ, "|")
If OrPntr = 0 Then OrPntr = EquLen
term = MidStr(Equ, Pointer, OrPntr - Pointer)
Loop

' Searches for D from position 2 so the D of DALI does not count.
If InStr(Equ, "U") <> 0 And InStr(2, Equ, "D") = 0 Then GoTo Alert1
If InStr(2, Equ, "D") <> 0 And InStr(Equ, "U") = 0 Then GoTo Alert1
Return True

Alert:
WriteError(Errors(36), True)
Return False
Alert1:
WriteError(Errors(41), True)
Return False
End Function

''' <summary>
''' Runs four stages; the last keeps T, S and R from sharing a term.
''' </summary>
Function ToggleSyntaxCheck(ByVal Equ As String) As Boolean
If ToggleCheckChars(Equ) = True Then
If ToggleCheckNumbers(Equ) = True Then
If ToggleCheckOperators(Equ) = True Then
If ToggleCheckTerm(Equ) = True Then
    Return True
End If
End If
End If
End If

Return False
End Function


Function ToggleCheckChars(ByVal Equ As String) As Boolean
Return CheckChars(Equ, "[!OV()=I0-9|&!TRS.]")
End Function

Function ToggleCheckNumbers(ByVal Equ As String) As Boolean
On Error Resume Next 'Stops the slow exchange of errors during syntax check
Dim Num As Integer
Dim Decimal_Place As Integer
Dim i As Integer
Dim CurChar As String

Num = 0 'Initialise number to zero

For i = 1 To EquLen
CurChar = MidStr(Equ, i, 1)
Select Case CurChar
Case "O"
If ChkO(Equ, i, 1, 16) = False Then Return False
Num = Fix(Val_(MidStr(Equ, i + 1, 4)))
Decimal_Place = Fix(Val_(MidStr(Equ, InStr(Equ, ".") + 1, 2)))


Case "I"
If ChkI(Equ, i, Num, Decimal_Place) = False Then Return False

Case "V"
If i < InStr(Equ, "=") Then
Num = Fix(Val_(MidStr(Equ, i + 1, 4)))
Decimal_Place = Fix(Val_(MidStr(Equ, InStr(Equ, ".") + 1, 2)))
End If
If ChkV(Equ, i, Num, Decimal_Place) = False Then Return False

Case "("
' A bracketed value must be 0 to 255.
If ChkTO(Equ, i) = False Then Return False
End Select
Next
Return True
End Function

Function ToggleCheckOperators(ByVal Equ As String) As Boolean
Dim i As Integer
Dim CurChar, Allowed, NotAllowed As String
i = EquLen

' Toggle equations must end with a digit.
If MidStr(Equ, i, 1) Like "[!1234567890]" Then GoTo Alert

For i = 2 To EquLen
CurChar = MidStr(Equ, i, 1)

Select Case CurChar
Case "="
' "=" may follow ")" as well as a digit.
If CheckSequence(Equ, i, ")1234567890", "IV!RST") = False Then GoTo Alert
Case "R"
If CheckSequence(Equ, i, "&|=", "IV!") = False Then GoTo Alert
Case "S"
If CheckSequence(Equ, i, "&|=", "IV!") = False Then GoTo Alert
Case "T"
If CheckSequence(Equ, i, "&|=", "IV!") = False Then GoTo Alert
Case "!"
If CheckSequence(Equ, i, "&|RST=", "IV") = False Then GoTo Alert
Case "I"
If CheckSequence(Equ, i, "RST!&|=", "1234567890") = False Then GoTo Alert
Case "&"
If CheckSequence(Equ, i, "1234567890", "IV!RST") = False Then GoTo Alert
Case "|"
If CheckSequence(Equ, i, "1234567890", "IV!RST") = False Then GoTo Alert
Case "."
If CheckSequence(Equ, i, "1234567890", "1234567890") = False Then GoTo Alert

End Select

Next

Return True

Alert:
WriteError(Errors(14) & MidStr(Equ, i, Minimum(5, Len(Equ) - i)), True)
Return False
End Function

''' <summary>
''' Each "|"-separated term may hold at most one of T, S or R, with none repeated. So
''' "O1.1=TI2.1&amp;SI3.1" fails while "O1.1=TI2.1|SI3.1" passes. LogicCheckTerm also calls this to
''' decide ToggleWithoutT.
''' </summary>
Function ToggleCheckTerm(ByVal Equ As String) As Boolean
Dim Pointer As Integer
Dim OrPntr As Integer
Dim EquLen As Integer
Dim term As String
Dim i As Integer

EquLen = Len(Equ)
Pointer = InStr(1, Equ, "=")
If Pointer = 0 Then Return True
OrPntr = InStr(Pointer, Equ, "|")
If OrPntr = 0 Then OrPntr = EquLen
term = MidStr(Equ, Pointer, OrPntr - Pointer)
Do
'Detects illegal combinations of the RST characters
i = InStr(term, "T")
If i <> 0 Then
    If InStr(term, "R") <> 0 Or InStr(term, "S") <> 0 Then GoTo Alert
    If InStr(i + 1, term, "T") <> 0 Then GoTo Alert
End If


i = InStr(term, "S")
If i <> 0 Then
    If InStr(term, "R") <> 0 Then GoTo Alert
    If InStr(i + 1, term, "S") <> 0 Then GoTo Alert
End If


i = InStr(term, "R")
If i <> 0 Then
    If InStr(i + 1, term, "R") <> 0 Then GoTo Alert
End If

If OrPntr >= EquLen Then Exit Do
Pointer = OrPntr + 1
OrPntr = InStr(Pointer, Equ, "|")
If OrPntr = 0 Then OrPntr = EquLen
term = MidStr(Equ, Pointer, OrPntr - Pointer)
Loop

Return True

Alert:
WriteError(Errors(35), True)
Return False
End Function

''' <summary>
''' Runs four stages for window equations; the last pairs the O and C commands.
''' </summary>
Function WindowSyntaxCheck(ByVal Equ As String) As Boolean
If WindowCheckChars(Equ) = True Then
If WindowCheckNumbers(Equ) = True Then
If WindowCheckOperators(Equ) = True Then
If WindowCheckTerm(Equ) = True Then
    Return True
End If
End If
End If
End If

Return False
End Function

Function WindowCheckChars(ByVal Equ As String) As Boolean
Return CheckChars(Equ, "[!O=IV0-9|&!HCPG.,()]")
End Function

''' <summary>
''' Only an O at position 1 is the output; later O letters are commands. Its number and suffix set
''' Num and Decimal_Place.
''' </summary>
Function WindowCheckNumbers(ByVal Equ As String) As Boolean

Dim Num As Integer
Dim Decimal_Place As Integer
Dim i As Integer
Dim CurChar As String

Num = 0 'Initialise number to zero
For i = 1 To EquLen


CurChar = MidStr(Equ, i, 1)

Select Case CurChar
Case "O"
If i = 1 Then
Num = Fix(Val_(MidStr(Equ, i + 1, 4)))
Decimal_Place = Fix(Val_(MidStr(Equ, InStr(Equ, ".") + 1, 2)))
If Num >= 1 And Num <= 255 Then
' For output numbers 1 to 255, DFOUTType sets the suffix limit: 7 for value 10, 3 for value 74,
' and 2 otherwise. For 10 and 74 the suffix must also be odd, so 3 passes and 2 fails with
' Errors(1) followed by that value.
Select Case DFOUTType(Num)
Case 10
    If ChkO(Equ, i, 1, 7) = False Then Return False
    If (Decimal_Place And 1) = 0 Then GoTo Alert1
Case 74 '4rly button detects 8
    If ChkO(Equ, i, 1, 3) = False Then Return False
    If (Decimal_Place And 1) = 0 Then GoTo Alert1 'Check LSB is active
Case Else
    If ChkO(Equ, i, 1, 2) = False Then Return False
End Select
Else
' Output numbers outside 1 to 255 still go through ChkO, which reports the range error.
If ChkO(Equ, i, 1, 2) = False Then Return False
End If
End If

Case "I"
If ChkI(Equ, i, Num, Decimal_Place) = False Then Return False

Case "V"
If i < InStr(Equ, "=") Then
Num = Fix(Val_(MidStr(Equ, i + 1, 4)))
Decimal_Place = Fix(Val_(MidStr(Equ, InStr(Equ, ".") + 1, 2)))
End If
If ChkV(Equ, i, Num, Decimal_Place) = False Then Return False


Case "("
' After G, the bracket value is checked by ChkP. Any other "(" and every "," take a value from 0
' to 255 through ChkD.
If MidStr(Equ, i - 1, 1) = "G" Then
If ChkP(Equ, i) = False Then Return False
Else
If ChkD(Equ, i) = False Then Return False
End If

Case ","
If ChkD(Equ, i) = False Then Return False

End Select
Next
Return True

Alert1:
WriteError(Errors(1) & Format(Decimal_Place), True)
Return False

End Function

Function WindowCheckOperators(ByVal Equ As String) As Boolean
Dim i As Integer
Dim CurChar, Allowed, NotAllowed As String
i = EquLen

If MidStr(Equ, i, 1) Like "[!1234567890]" Then GoTo Alert

For i = 2 To EquLen
CurChar = MidStr(Equ, i, 1)

Select Case CurChar
Case "="
If CheckSequence(Equ, i, ")1234567890", "IV!OCHG") = False Then GoTo Alert
Case "O"
If CheckSequence(Equ, i, "&|=", "PIV!") = False Then GoTo Alert
Case "C"
If CheckSequence(Equ, i, "&|=", "PIV!") = False Then GoTo Alert
Case "H"
If CheckSequence(Equ, i, "&|=", "IV!") = False Then GoTo Alert
Case "P"
' P sits after O or C and before a variable, "!" or "(".
If CheckSequence(Equ, i, "OC", "IV!(") = False Then GoTo Alert
Case "G"
If CheckSequence(Equ, i, "&|=", "(") = False Then GoTo Alert
Case "!"
If CheckSequence(Equ, i, "&|OCHPG)=", "IV") = False Then GoTo Alert
Case "I"
If CheckSequence(Equ, i, "OCHPG)!&|=", "1234567890") = False Then GoTo Alert
Case "&"
If CheckSequence(Equ, i, "1234567890", "IV!OCHG") = False Then GoTo Alert
Case "|"
If CheckSequence(Equ, i, "1234567890", "IV!OCHG") = False Then GoTo Alert
Case "."
If CheckSequence(Equ, i, "1234567890", "1234567890") = False Then GoTo Alert

Case ","
If CheckSequence(Equ, i, "1234567890", "1234567890") = False Then GoTo Alert
Case "("
If CheckSequence(Equ, i, "1234567890PG", "1234567890") = False Then GoTo Alert
Case ")"
If CheckSequence(Equ, i, "1234567890", "!IV=") = False Then GoTo Alert
End Select
Next

Return True

Alert:
WriteError(Errors(14) & MidStr(Equ, i, Minimum(5, Len(Equ) - i)), True)
Return False
End Function


''' <summary>
''' Each term may hold at most one of O or C, neither repeated. Across the whole equation, an O
''' after position 1 and a C must either both appear or both be absent.
''' </summary>
Function WindowCheckTerm(ByVal Equ As String) As Boolean
Dim Pointer As Integer
Dim OrPntr As Integer
Dim EquLen As Integer
Dim term As String
Dim i As Integer

EquLen = Len(Equ)
Pointer = InStr(1, Equ, "=")
If Pointer = 0 Then Return True
OrPntr = InStr(Pointer, Equ, "|")
If OrPntr = 0 Then OrPntr = EquLen
term = MidStr(Equ, Pointer, OrPntr - Pointer)
Do
'Detects illegal combinations of the O and C characters
i = InStr(term, "O")
If i <> 0 Then
    If InStr(term, "C") <> 0 Then GoTo Alert
    If InStr(i + 1, term, "O") <> 0 Then GoTo Alert
End If

i = InStr(term, "C")
If i <> 0 Then
    If InStr(i + 1, term, "C") <> 0 Then GoTo Alert
End If

If OrPntr >= EquLen Then Exit Do
Pointer = OrPntr + 1
OrPntr = InStr(Pointer, Equ, "|")
If OrPntr = 0 Then OrPntr = EquLen
term = MidStr(Equ, Pointer, OrPntr - Pointer)
Loop

' Starting at 2 skips the output's own O.
If InStr(2, Equ, "O") <> 0 And InStr(Equ, "C") = 0 Then GoTo Alert1
If InStr(Equ, "C") <> 0 And InStr(2, Equ, "O") = 0 Then GoTo Alert1
Return True

Alert:
WriteError(Errors(37), True)
Return False
Alert1:
WriteError(Errors(42), True)
Return False
End Function

''' <summary>
''' Runs three stages for comparison equations; there is no term stage.
''' </summary>
Function ThresholdSyntaxCheck(ByVal Equ As String) As Boolean
If ThresholdCheckChars(Equ) = True Then
If ThresholdCheckNumbers(Equ) = True Then
If ThresholdCheckOperators(Equ) = True Then
    Return True
End If
End If
End If

Return False
End Function

Function ThresholdCheckChars(ByVal Equ As String) As Boolean
Return CheckChars(Equ, "[!OV=AI0-9|&><!.,]")
End Function

''' <summary>
''' Inputs here go through ChkAI, which checks that the number is 1 to 255 and checks no suffix.
''' </summary>
Function ThresholdCheckNumbers(ByVal Equ As String) As Boolean
Dim Num As Integer
Dim Decimal_Place As Integer
Dim i As Integer
Dim CurChar As String

Num = 0 'Initialise number to zero

For i = 1 To EquLen

CurChar = MidStr(Equ, i, 1)
Select Case CurChar
Case "O"
If ChkO(Equ, i, 1, 16) = False Then Return False
Num = Fix(Val_(MidStr(Equ, i + 1, 4)))
Decimal_Place = Fix(Val_(MidStr(Equ, InStr(Equ, ".") + 1, 2)))
Case "I"
If ChkAI(Equ, i, Num, Decimal_Place) = False Then Return False

Case "V"
If i < InStr(Equ, "=") Then
Num = Fix(Val_(MidStr(Equ, i + 1, 4)))
Decimal_Place = Fix(Val_(MidStr(Equ, InStr(Equ, ".") + 1, 2)))
End If
If ChkV(Equ, i, Num, Decimal_Place) = False Then Return False
End Select
Next
Return True

End Function

Function ThresholdCheckOperators(ByVal Equ As String) As Boolean
Dim i As Integer
Dim CurChar, Allowed, NotAllowed As String
i = EquLen

' The last character may be a digit or "=".
If MidStr(Equ, i, 1) Like "[!1234567890=]" Then GoTo Alert

For i = 2 To EquLen
CurChar = MidStr(Equ, i, 1)

Select Case CurChar
Case "="
If CheckSequence(Equ, i, "1234567890!=<>", "A=1234567890") = False Then GoTo Alert
Case "!"
If CheckSequence(Equ, i, "1234567890", "=") = False Then GoTo Alert
Case ">"
If CheckSequence(Equ, i, "1234567890", "=1234567890") = False Then GoTo Alert
Case "<"
If CheckSequence(Equ, i, "1234567890", "=1234567890") = False Then GoTo Alert
Case "A"
If CheckSequence(Equ, i, "&|=", "I") = False Then GoTo Alert
Case "I"
If CheckSequence(Equ, i, "A", "1234567890") = False Then GoTo Alert
Case "&"
If CheckSequence(Equ, i, "1234567890", "A") = False Then GoTo Alert
Case "|"
If CheckSequence(Equ, i, "1234567890", "A") = False Then GoTo Alert
End Select
Next

Return True

Alert:
WriteError(Errors(14) & MidStr(Equ, i, Minimum(5, Len(Equ) - i)), True)
Return False
End Function


''' <summary>
''' Runs four stages for plain logic; the term stage may flag the equation through ToggleWithoutT
''' instead of failing it.
''' </summary>
Function LogicSyntaxCheck(ByVal Equ As String) As Boolean
If LogicCheckChars(Equ) = True Then
If LogicCheckNumbers(Equ) = True Then
If LogicCheckOperators(Equ) = True Then
If LogicCheckTerm(Equ) = True Then
    Return True
End If
End If
End If
End If

Return False
End Function

Function LogicCheckChars(ByVal Equ As String) As Boolean
Return CheckChars(Equ, "[!OV=I0-9|&!RS.]")
End Function

Function LogicCheckNumbers(ByVal Equ As String) As Boolean
Dim Num As Integer
Dim Decimal_Place As Integer
Dim i As Integer
Dim CurChar As String

Num = 0 'Initialise number to zero


For i = 1 To EquLen

CurChar = MidStr(Equ, i, 1)

Select Case CurChar
Case "O"
If ChkO(Equ, i, 1, 16) = False Then Return False
Num = Fix(Val_(MidStr(Equ, i + 1, 4)))
Decimal_Place = Fix(Val_(MidStr(Equ, InStr(Equ, ".") + 1, 2)))

Case "I"
If ChkI(Equ, i, Num, Decimal_Place) = False Then Return False

Case "V"
If i < InStr(Equ, "=") Then
Num = Fix(Val_(MidStr(Equ, i + 1, 4)))
Decimal_Place = Fix(Val_(MidStr(Equ, InStr(Equ, ".") + 1, 2)))
End If
If ChkV(Equ, i, Num, Decimal_Place) = False Then Return False
End Select
Next
Return True
End Function

Function LogicCheckOperators(ByVal Equ As String) As Boolean
Dim i As Integer
Dim CurChar, Allowed, NotAllowed As String
i = EquLen

' The equation may end with a digit or "=".
If MidStr(Equ, i, 1) Like "[!1234567890=]" Then GoTo Alert

For i = 2 To EquLen
CurChar = MidStr(Equ, i, 1)

Select Case CurChar
Case "="
If CheckSequence(Equ, i, "1234567890", "IV!RS") = False Then GoTo Alert
Case "R"
If CheckSequence(Equ, i, "&|=", "IV!") = False Then GoTo Alert
Case "S"
If CheckSequence(Equ, i, "&|=", "IV!") = False Then GoTo Alert
Case "!"
If CheckSequence(Equ, i, "&|RS=", "IV") = False Then GoTo Alert
Case "I"
If CheckSequence(Equ, i, "RS!&|=", "1234567890") = False Then GoTo Alert
Case "&"
If CheckSequence(Equ, i, "1234567890", "IV!RS") = False Then GoTo Alert
Case "|"
If CheckSequence(Equ, i, "1234567890", "IV!RS") = False Then GoTo Alert
Case "."
If CheckSequence(Equ, i, "1234567890", "1234567890") = False Then GoTo Alert

End Select

Next

Return True

Alert:
WriteError(Errors(14) & MidStr(Equ, i, Minimum(5, Len(Equ) - i)), True)
Return False
End Function


Function LogicCheckTerm(ByVal Equ As String) As Boolean
Dim Pointer As Integer
Dim OrPntr As Integer
Dim EquLen As Integer
Dim term As String
Dim i, j As Integer
Dim gotS As Boolean = False

EquLen = Len(Equ)
Pointer = InStr(1, Equ, "=")
If Pointer = 0 Then Return True
OrPntr = InStr(Pointer, Equ, "|")
If OrPntr = 0 Then OrPntr = EquLen
' Terms are sliced as in DimmerCheckTerm: the "=" is included, and the "|" and the final character
' are excluded.
term = MidStr(Equ, Pointer, OrPntr - Pointer)
Do
i = InStr(term, "S")
If i <> 0 Then
    gotS = True
    If InStr(term, "R") = 0 Then GoTo Alert
End If

i = InStr(term, "R")
If i <> 0 Then
    gotS = True
    If InStr(term, "S") = 0 Then GoTo Alert
End If

If OrPntr >= EquLen Then Exit Do
Pointer = OrPntr + 1
OrPntr = InStr(Pointer, Equ, "|")
If OrPntr = 0 Then OrPntr = EquLen
term = MidStr(Equ, Pointer, OrPntr - Pointer)
Loop

' For "O1.1=SI2.1&RI2.2" the single term "=SI2.1&RI2." holds both letters, and its first I, at 3,
' follows S, so both passes succeed.
If gotS = True Then
    Pointer = InStr(1, Equ, "=")
    OrPntr = InStr(Pointer, Equ, "|")
    If OrPntr = 0 Then OrPntr = EquLen
    term = MidStr(Equ, Pointer, OrPntr - Pointer)
    Do
        i = InStr(term, "I")
        j = InStr(term, "V")
        If i = 0 Then i = j
        If i = 0 Then Exit Do
        If j < i And j <> 0 Then i = j
        If i > 1 Then
            ' Stepping back over "!" lets "S!I2.1" count as following S.
            If MidStr(term, i - 1, 1) = "!" Then i = i - 1
            If MidStr(term, i - 1, 1) <> "S" And MidStr(term, i - 1, 1) <> "R" Then
                If InStr(term, "S") = 0 Or InStr(term, "R") = 0 Then GoTo Alert1
            End If
        Else
            ' A variable at the very start of a term, as after "|", has no command before it.
            GoTo Alert1
        End If
        If OrPntr >= EquLen Then Exit Do
        Pointer = OrPntr + 1
        OrPntr = InStr(Pointer, Equ, "|")
        If OrPntr = 0 Then OrPntr = EquLen
        term = MidStr(Equ, Pointer, OrPntr - Pointer)
    Loop
End If
Return True


' Both branches return True. The only effect is that ToggleWithoutT is set when the equation also
' passes ToggleCheckTerm; when that check fails, it still writes its own message.
Alert:
If ToggleCheckTerm(Equ) = True Then
ToggleWithoutT = True
Return True
Else
Return True
End If


' Here a failed ToggleCheckTerm fails the equation, and Errors(40) follows the message that check
' writes.
Alert1:
If ToggleCheckTerm(Equ) = True Then
ToggleWithoutT = True
Return True
Else
WriteError(Errors(40), True)
Return False
End If
End Function

Function PUBLICVSyntaxCheck(ByVal Equ As String) As Boolean
If PUBLICVCheckChars(Equ) = False Then Return False
If PUBLICVCheckNumbers(Equ) = False Then Return False
Return True
End Function

''' <summary>
''' The string must begin with "PUBLICV=(" and end with ")", and from the "(" onward only digits,
''' commas and brackets may appear. The offending character is appended to the message.
''' </summary>
Function PUBLICVCheckChars(ByVal Equ As String) As Boolean

If Left(Equ, 9) <> "PUBLICV=(" Then GoTo Alert2 'Equation does not begin as PUBLICV=(
If Right(Equ, 1) <> ")" Then GoTo Alert1 'Equation does not end with a bracket
Dim i, i_, p As Integer

p = Len(Equ)
' Starts at the "(" of "=(", which the prefix test places at 9.
i = InStr(Equ, "=(") + 1

For i_ = i To p
If MidStr(Equ, i_, 1) Like "[!0-9,()]" Then
GoTo Alert
End If
Next
Return True

Alert2:
WriteError(Errors(102), True)
Return False
Alert1:
WriteError(Errors(103), True)
Return False
Alert:
WriteError(Errors(104) & MidStr(Equ, i_, 1), True)
Return False
End Function

''' <summary>
''' For "PUBLICV=(12,3,16)" the first value, 12, must be 1 to 255. The second, 3, is only located,
''' and the third, 16, must be 4 or 16. A missing comma gives Errors(105).
''' </summary>
Function PUBLICVCheckNumbers(ByVal Equ As String) As Boolean

Dim x, Pointer As Integer
Pointer = InStr(1, Equ, "(")

x = Fix(Val_(MidStr(Equ, Pointer + 1, 5)))
If x < 1 Or x > 255 Then GoTo Alert3

Pointer = InStr(Pointer, Equ, ",")
If Pointer = 0 Then GoTo Alert4
x = Fix(Val_(MidStr(Equ, Pointer + 1, 5)))

Pointer = InStr(Pointer + 1, Equ, ",")
If Pointer = 0 Then GoTo Alert4

x = Fix(Val_(MidStr(Equ, Pointer + 1, 5)))
If x <> 4 And x <> 16 Then GoTo Alert5
Return True

Alert3:
WriteError(Errors(107) & Format(x), True)
Return False
Alert4:
WriteError(Errors(105), True)
Return False
Alert5:
WriteError(Errors(106), True)
Return False

End Function
Function PUBLICVCheckOperators(ByVal Equ As String) As Boolean
Return False
End Function

''' <summary>
''' The pattern is the caller's negated class. The scan stops at the first character that matches it
''' and reports that character. It runs to EquLen, not to Len(Equ).
''' </summary>
Function CheckChars(ByVal Equ As String, ByVal AllowedChars As String) As Boolean
Dim i, j As Integer

j = EquLen
For i = 1 To j
If MidStr(Equ, i, 1) Like AllowedChars Then GoTo Alert
Next
Return True

Alert:
WriteError(Errors(13) & MidStr(Equ, i, 1), True)
Return False
End Function

''' <summary>
''' i is the letter's position. The number is read from up to four characters after it and must be 1
''' to 255.
''' </summary>
Function ChkA(ByVal Equ As String, ByVal i As Integer) As Boolean
Dim num As Integer

num = Fix(Val_(MidStr(Equ, i + 1, 4)))
If num < 1 Or num > 255 Then GoTo Alert
Return True

Alert:
WriteError(Errors(64) & Format(num), True)
Return False
End Function


''' <summary>
''' Checks a numbered item at i: the number after it must be 1 to 255, the digits must be followed
''' by ".", and the characters after the dot must give LO to HI. For "O12.3" with i = 1, the number
''' is 12, the digit scan stops before the dot at position 4, and 3 is read as the suffix.
''' </summary>
Function ChkO(ByVal Equ As String, ByVal i As Integer, ByVal LO As Integer, ByVal HI As Integer) As Boolean

Dim num As Integer

num = Fix(Val_(MidStr(Equ, i + 1, 4)))

If num < 1 Or num > 255 Then GoTo Alert1

' i is ByVal, so advancing it here does not move the caller's position.
Do While MidStr(Equ, i + 1, 1) Like "[0-9]"
i = i + 1
Loop
If MidStr(Equ, i + 1, 1) <> "." Then GoTo Alert3

num = Fix(Val_(MidStr(Equ, i + 2, 2)))

If num < LO Or num > HI Then GoTo Alert2
Return True


Alert1:
WriteError(Errors(0) & Format(num), True)
Return False

Alert2:
WriteError(Errors(1) & Format(num), True)
Return False

Alert3:
WriteError(Errors(2), True)
Return False

End Function

''' <summary>
''' Works like ChkO with suffixes 1 to 16. A suffix above 4 marks ExtendedNotation(a, p), where a
''' and p are the caller's current output number and suffix.
''' </summary>
Function ChkI(ByVal Equ As String, ByVal i As Integer, ByVal a As Integer, ByVal p As Integer) As Boolean

Dim num As Integer

num = Fix(Val_(MidStr(Equ, i + 1, 4)))

If num < 1 Or num > 255 Then GoTo Alert1

Do While MidStr(Equ, i + 1, 1) Like "[0-9]"
i = i + 1
Loop
If MidStr(Equ, i + 1, 1) <> "." Then GoTo Alert3

num = Fix(Val_(MidStr(Equ, i + 2, 2)))

If num < 1 Or num > 16 Then GoTo Alert2
If num > 4 Then ExtendedNotation(a, p) = True

Return True

Alert1:
WriteError(Errors(3) & Format(num), True)
Return False

Alert2:
WriteError(Errors(4) & Format(num), True)
Return False

Alert3:
WriteError(Errors(2), True)
Return False
End Function


''' <summary>
''' Checks only that the number is 1 to 255, with no dot or suffix, and sets DFINType(num) to 136 if
''' it is still 0.
''' </summary>
Function ChkAI(ByVal Equ As String, ByVal i As Integer, ByVal a As Integer, ByVal p As Integer) As Boolean

Dim num As Integer

num = Fix(Val_(MidStr(Equ, i + 1, 4)))

If num < 1 Or num > 255 Then GoTo Alert1

If DFINType(num) = 0 Then DFINType(num) = 136

Do While MidStr(Equ, i + 1, 1) Like "[0-9]"
i = i + 1
Loop

Return True

Alert1:
WriteError(Errors(3) & Format(num), True)
Return False


End Function

Function ChkV(ByVal Equ As String, ByVal i As Integer, ByVal a As Integer, ByVal p As Integer) As Boolean

Dim num As Integer

num = Fix(Val_(MidStr(Equ, i + 1, 4)))

If num < 1 Or num > 255 Then GoTo Alert1

If DFINType(num) = 127 Then
    Return ChkI(Equ, i, a, p) 'Check as I variable
Else

If num < 1 Then GoTo Alert1
If num > 253 Or (num - 1) Mod 4 = 0 Then
    If DFINType(num) = 0 Then
        DFINType(num) = 127
        Return ChkI(Equ, i, a, p) 'Check as I variable
    End If
End If

Dim x As Integer = num
Do While MidStr(Equ, i + 1, 1) Like "[0-9]"
i = i + 1
Loop
If MidStr(Equ, i + 1, 1) <> "." Then GoTo Alert5

num = Fix(Val_(MidStr(Equ, i + 2, 2)))

' For type 74, the suffix must be 5 to 8 and a warning is written. Otherwise the limit is 1 to 16
' when VPublicMode is 16 and 1 to 4 otherwise. A suffix above 4 fails on the output's own number:
' with VPublicMode 16, V6.7 fails when the output number is 6.
If DFINType(x) = 74 Then
    If num < 5 Or num > 8 Then GoTo Alert4
    WriteWarning(Warnings(11), True)
    ExtendedNotation(a, p) = True
Else
    If VPublicMode = 16 Then
        If num < 1 Or num > 16 Then GoTo Alert4
    Else
        If num < 1 Or num > 4 Then GoTo Alert4
    End If
    If VPublicMode <> 16 And (num < 1 Or num > 4) Then GoTo Alert4
    If num > 4 Then
        If a = x Then GoTo Alert4
        ExtendedNotation(a, p) = True
    End If
End If
Return True
End If
Alert1:
WriteError(Errors(44) & Format(num), True)
Return False

Alert4:
WriteError(Errors(45) & Format(num), True)
Return False

Alert5:
WriteError(Errors(2), True)
Return False

End Function

''' <summary>
''' Called at "(" or ",". The time field runs from "(" to the next "," or from "," to the next ")".
''' With two colons, the first number is a day from 1 to 7. Minutes come after the colon in use and
''' must be 0 to 59; hours come before it and must be 0 to 23.
''' </summary>
Function chkC(ByVal Equ As String, ByVal i As Integer) As Boolean
Dim a, j As Integer
Dim Time As String

If MidStr(Equ, i, 1) = "(" Then
    j = InStr(i, Equ, ",")
    If j = 0 Then GoTo Alert5
Else
    j = InStr(i, Equ, ")")
    If j = 0 Then GoTo Alert5
End If

Time = MidStr(Equ, i + 1, j - i - 1)

' The field needs at least one ":"; Errors(8) covers both this case and a missing delimiter.
j = InStr(Time, ":")
If j = 0 Then GoTo Alert5

'First Check Day
i = j
j = InStr(i + 1, Time, ":")
' For "3:07:30", the day scan reads 3 before the first colon and i moves to the second colon. The
' minutes then read 30, and the backward scan stops at the first colon, so the hours read "07",
' which gives 7.
If j <> 0 Then
    i = i - 1
    ' The stop at i <= 0 keeps the backward scan inside the field.
    Do While MidStr(Time, i, 1) Like "[0-9]"
        i = i - 1
        If i <= 0 Then Exit Do
    Loop
    a = Fix(Val_(MidStr(Time, i + 1, 3)))
    If a < 1 Or a > 7 Then GoTo Alert3
    i = j
End If
a = Fix(Val_(MidStr(Time, i + 1, 3)))
If a < 0 Or a > 59 Then GoTo Alert2

i = i - 1
Do While MidStr(Time, i, 1) Like "[0-9]"
    i = i - 1
    If i <= 0 Then Exit Do
Loop

a = Fix(Val_(MidStr(Time, i + 1, 3)))

If a < 0 Or a > 23 Then GoTo Alert1

Return True

Alert1:
WriteError(Errors(6), True)
Return False
Alert2:
WriteError(Errors(7), True)
Return False
Alert3:
WriteError(Errors(5), True)
Return False
Alert5:
WriteError(Errors(8), True)
Return False

End Function


''' <summary>
''' Accepts 0 to 100 and, beyond that range, exactly 124, 221, 222, 223 and 255.
''' </summary>
Function ChkP(ByVal Equ As String, ByVal i As Integer) As Boolean
Dim a As Integer

a = Fix(Val_(MidStr(Equ, i + 1, 4)))
If a = 124 Then GoTo ChkPNext
If a = 221 Then GoTo ChkPNext
If a = 222 Then GoTo ChkPNext
If a = 223 Then GoTo ChkPNext
If a = 255 Then GoTo ChkPNext
If a < 0 Or a > 100 Then GoTo Alert1
ChkPNext:
Return True
Alert1:
WriteError(Errors(9) & Format(a), True)
Return False
End Function

Function ChkAUTO(ByVal Equ As String, ByVal i As Integer) As Boolean
Dim a As Integer
If MidStr(Equ, i + 1, 1) = "I" Then
    If ChkA(Equ, i + 1) = False Then Return False
Else
    a = Fix(Val_(MidStr(Equ, i + 1, 5)))
    If a < 0 Or a > 32767 Then GoTo Alert1
End If
i = InStr(i, Equ, ",")
If i = 0 Then
    Return False 'Equation ends here
End If

If MidStr(Equ, i + 1, 1) = "I" Then
    If ChkA(Equ, i + 1) = False Then Return False
Else
    a = Fix(Val_(MidStr(Equ, i + 1, 4)))
    If a < 0 Or a > 255 Then GoTo Alert2
End If

i = InStr(i + 1, Equ, ",")
If i = 0 Then
    Return False 'Equation ends here
End If

If MidStr(Equ, i + 1, 1) = "I" Then
    If ChkA(Equ, i + 1) = False Then Return False
Else
    a = Fix(Val_(MidStr(Equ, i + 1, 4)))
    If a < 0 Or a > 255 Then GoTo Alert3
End If

Return True

Alert1:
WriteError(Errors(94) & Format(a), True)
Return False
Alert2:
WriteError(Errors(95) & Format(a), True)
Return False
Alert3:
WriteError(Errors(96) & Format(a), True)
Return False

End Function


''' <summary>
''' At i, a stage letter from A to P must be followed by a number from 1 to 16; both are echoed in
''' the message on failure.
''' </summary>
Function ChkS(ByVal Equ As String, ByVal i As Integer) As Boolean
Dim a As Integer
a = Fix(Val_(MidStr(Equ, i + 1, 2)))
If MidStr(Equ, i, 1) Like "[!A-P]" Then GoTo Alert2
If a < 1 Or a > 16 Then GoTo Alert2
Return True
Alert2:
WriteError(Errors(69) & MidStr(Equ, i, 1) & Format(a), True)
Return False
End Function

''' <summary>
''' A plain bracket or comma value, which must be 0 to 255.
''' </summary>
Function ChkD(ByVal Equ As String, ByVal i As Integer) As Boolean
Dim a As Integer
a = Fix(Val_(MidStr(Equ, i + 1, 4)))
If a < 0 Or a > 255 Then GoTo Alert1
Return True
Alert1:
WriteError(Errors(10) & Format(a), True)
Return False
End Function

Function ChkTO(ByVal Equ As String, ByVal i As Integer) As Boolean
Dim a As Integer
a = Fix(Val_(MidStr(Equ, i + 1, 4)))
If a < 0 Or a > 255 Then GoTo Alert1
Return True
Alert1:
WriteError(Errors(12) & Format(a), True)
Return False
End Function

''' <summary>
''' Builds a negated class from each list, so a neighbour outside its list fails the test. If MidStr
''' returns an empty string beyond either end, it cannot match a one-character class, so that side
''' passes.
''' </summary>
Function CheckSequence(ByVal Equ As String, ByVal i As Integer, ByRef pAllowed As String, ByRef nAllowed As String) As Boolean
If MidStr(Equ, i - 1, 1) Like "[!" & pAllowed & "]" Then
Return False
End If
If MidStr(Equ, i + 1, 1) Like "[!" & nAllowed & "]" Then
Return False
End If
Return True
End Function

End Module
