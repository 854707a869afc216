' Compiles timer and oscillator equations for one output into a byte sequence, and returns False
' after reporting any problem through WriteError. Both functions strip the leading O or V marker
' and resolve the output ID into OAdd and OPun. They reject an output that already has an equation
' or is marked used, and claim the first free slot in TimerInfo for the output's timer base. They
' then emit bytes with PutInEqu, at offsets that differ between extended and restricted notation
' as chosen by ExtendedNotation. Both rely on variables declared outside these functions (Ptr,
' Index, EESize, OAdd, OPun, IAdd, IPun and the OInfo, UsedOut, UsedInp, VInfo and TimerInfo
' tables), so each call overwrites the cursor state left by the previous one.
Option Strict Off
Option Explicit On

Partial Module modBuild


    ''' <summary>
    ''' Returns True after writing the equation and storing its length in EquLen. Problems with
    ''' parsing, values or timer allocation return False, and no step here undoes the timer slot,
    ''' UsedOut flag or bytes already written before the error.
    ''' </summary>
    Function BuildTimer(ByVal Equ As String) As Boolean

        Dim NextChar As String
        Dim SValBit As Boolean
        ' PreVal is True while inputs are being read before the timer token of the current block.
        ' It must be True before an & and False before a | or at the end of the text.
        Dim PreVal As Boolean
        Dim TNum As Byte
        Dim Val16 As Long
        Dim T As Integer
        ' TOffset holds the 1-based position of the first T, or 0 once the timer token has been
        ' read.
        Dim TOffset As Integer
        Dim TBase As Integer
        Dim Equals As Integer
        Dim Pipe As Integer
        Dim amp As Integer

        ' Any run-time error, such as an array index out of range from a bad ID, jumps to GenErr
        ' and returns False with error 22.
        On Error GoTo GenErr

        ' Each equation starts at offset 0 and may use fewer than &H100 (256) bytes; NextEntry
        ' checks this against Index.
        Ptr = 0
        EESize = &H100

        'Check the output address and substitute SetVal
        If MidStr(Equ, 1, 1) = "O" Then
            SValBit = False
        ElseIf MidStr(Equ, 1, 1) = "V" Then
            SValBit = True
        Else
            WriteError(Errors(16), True)
            Return False
        End If

        'Remove Output definition
        Equ = RightStr(Equ, Len(Equ) - 1)

        'Convert ID to address and punctuation
        GetID(ExtractID(Equ), OAdd, OPun, False)
        ' An output may carry only one equation. A nonzero EquLen or a set UsedOut flag both give
        ' error 17, naming the output as OAdd.OPun.
        If OInfo(OAdd, OPun).EquLen <> 0 Then
            WriteError(Errors(17) & Format(OAdd) & "." & Format(OPun), True)
            Return False
        ElseIf UsedOut(OAdd, OPun) Then
            WriteError(Errors(17) & Format(OAdd) & "." & Format(OPun), True)
            Return False
        End If

        ' InStr is 1-based, so 0 means the equation has no "=".
        Equals = InStr(Equ, "=") ' Get position of start of equation

        If Equals = 0 Then
            WriteError(Errors(18), True)
            Return False
        End If

        'Set the ClkTim variable
        If OPun = 14 Then
            ' Punctuation 14 maps to bit 7 and 12 to bit 6; any other OPun sets bit OPun-1, so
            ' OPun 3 ORs in 4. Bits already set are kept.
            OInfo(OAdd, OPun).ClkTim = OInfo(OAdd, OPun).ClkTim Or &H80
        ElseIf OPun = 12 Then
            OInfo(OAdd, OPun).ClkTim = OInfo(OAdd, OPun).ClkTim Or &H40
        Else
            OInfo(OAdd, OPun).ClkTim = OInfo(OAdd, OPun).ClkTim Or CInt(2 ^ (OPun - 1))
        End If

        ' Inputs are always tested with Equals at 1, so any TOffset above 1 sets PreVal until the
        ' T case resets TOffset to 0.
        TOffset = InStr(Equ, "T")

        'Find a free timer
        If SValBit Then
            ' Value outputs round OAdd down to the first address of its group of four. OAdd 7
            ' gives (6 And &HFFFC) + 1 = 5, so outputs 5 to 8 draw from the same timer slots.
            TBase = ((OAdd - 1) And &HFFFC) + 1
        Else
            TBase = OAdd
        End If
        ' The first slot that is False is taken. If none is free, the loop ends with T one past
        ' UBound, which the next test catches as error 55.
        For T = LBound(TimerInfo, 2) To UBound(TimerInfo, 2)
            If TimerInfo(TBase, T) = False Then
                TNum = T
                Exit For
            End If
        Next T

        If T > UBound(TimerInfo, 2) Then
            WriteError(Errors(55) & Format(OAdd), True)
            Return False
        End If

        TimerInfo(TBase, TNum) = True ' Mark this timer as unavailable

        If SValBit Then
            ' Output type 74 accepts only punctuations 5 to 8. Other value outputs are refused at
            ' the first address of each group (1, 5, 9...), where (OAdd-1) Mod 4 is 0.
            If DFOUTType(OAdd) = 74 Then
                If (OPun < 5) Or (OPun > 8) Then
                    WriteError(Errors(16), True)
                    Return False
                Else
                    OInfo(OAdd, OPun).IDCode = 74
                    OInfo(OAdd, OPun).TOut = 0
                End If
            Else
                If (OAdd - 1) Mod 4 = 0 Then
                    WriteError(Errors(16), True)
                    Return False
                Else
                    OInfo(OAdd, OPun).IDCode = 69
                    OInfo(OAdd, OPun).TOut = 0
                End If
            End If
            VInfo(OAdd, OPun) = True
        Else
            If OPun < 3 Then
                OInfo(OAdd, OPun).IDCode = 34
                OInfo(OAdd, OPun).TOut = 0
            Else
                OInfo(OAdd, OPun).IDCode = 66
                OInfo(OAdd, OPun).TOut = 0
            End If
        End If
        ' Once this flag is set, a second equation for the same output fails the check above.
        UsedOut(OAdd, OPun) = True ' Mark output address punctuation as used

        'put the output address and the SVal byte in the equation file
        PreVal = False
        ' The extended header is 0 and &H85, then Ptr moves to byte 2, which holds TNum in bits
        ' 5-7 plus &H10 (TNum 2 gives &H50). Bytes 3-6 are kept for the two values, so inputs
        ' start at Index 7. The restricted header is 0 and &H10, with the values at bytes 2-5 and
        ' inputs from Index 6.
        If ExtendedNotation(OAdd, OPun) Then
            'extended notation
            PutInEqu(OAdd, OPun, Ptr, &H0)
            PutInEqu(OAdd, OPun, Ptr + 1, &H85)
            Ptr += 2
            PutInEqu(OAdd, OPun, Ptr, (TNum * &H20) Or &H10)
            Index = Ptr + 5
        Else
            'restricted notation
            PutInEqu(OAdd, OPun, Ptr, &H0)
            PutInEqu(OAdd, OPun, Ptr + 1, &H10)
            Index = Ptr + 6
        End If
        ' Each pass strips Equ through position Equals, so the token to decode is always at
        ' position 1. Pipe and amp are positions in this shortened text.
        Do
            Equ = RightStr(Equ, Len(Equ) - Equals)
            Equals = 1
            Pipe = InStr(Equ, "|")
            amp = InStr(Equ, "&")

            Select Case MidStr(Equ, Equals, 1)

                Case "!" ' Found value inversion flag

                    If TOffset > Equals Then PreVal = True
                    ' If a timer value placed in the middle of the equation, flag bit in equation

                    GetID(ExtractID(RightStr(Equ, Len(Equ) - 2)), IAdd, IPun, False)

                    If MidStr(Equ, Equals + 1, 1) = "V" And DFINType(IAdd) <> 74 Then
                        ' Flag input as a timer value
                        VInfo(IAdd, IPun) = True
                    End If

                    PutInMap(OAdd, OPun, IAdd) ' Store path in path map

                    ' Each input takes two bytes at Index: the input address, then IPun-1. In
                    ' extended notation &H10 is ORed in to mark the inversion.
                    If ExtendedNotation(OAdd, OPun) Then
                        'extended notation
                        PutInEqu(OAdd, OPun, Index, IAdd)
                        PutInEqu(OAdd, OPun, Index + 1, (IPun - 1) Or &H10)
                    Else
                        'restricted notation
                        PutInEqu(OAdd, OPun, Index, IAdd)
                        PutInEqu(OAdd, OPun, Index + 1, (IPun - 1) Or &H4)
                        PutInEqu(OAdd, OPun, Index + 1, &H20 * TNum)
                    End If
                ' Same as the inverted case, except the ID starts right after the letter.
                Case "I", "V"
                    If TOffset > Equals Then PreVal = True

                    GetID(ExtractID(RightStr(Equ, Len(Equ) - 1)), IAdd, IPun, False)

                    If MidStr(Equ, Equals, 1) = "V" And DFINType(IAdd) <> 74 Then
                        VInfo(IAdd, IPun) = True
                    End If

                    PutInMap(OAdd, OPun, IAdd)

                    If ExtendedNotation(OAdd, OPun) Then
                        'extended notation
                        PutInEqu(OAdd, OPun, Index, IAdd)
                        PutInEqu(OAdd, OPun, Index + 1, IPun - 1)
                    Else
                        'restricted notation
                        PutInEqu(OAdd, OPun, Index, IAdd)
                        PutInEqu(OAdd, OPun, Index + 1, IPun - 1)
                        PutInEqu(OAdd, OPun, Index + 1, &H20 * TNum)
                    End If

                Case "T"
                    ' Found a timer value
                    If InStr(Equ, "(") = 0 Then
                        ' A timer token needs a "(" somewhere in the remaining text; otherwise
                        ' error 14 quotes up to five characters from the current position.
                        WriteError(Errors(14) & MidStr(Equ, Equals, Minimum(5, Len(Equ) - Equals)), True)
                        Return False
                    End If
                    ' Inputs inside the parentheses follow the timer, so they must not set PreVal.
                    TOffset = 0
                    PreVal = False

                    ' A P at position 6 of the token sets the header mode byte to &H2, and an R at
                    ' position 7 then sets it to &H3. In extended notation that byte is at Ptr; in
                    ' restricted notation it is Ptr+1.
                    If MidStr(Equ, 6, 1) = "P" Then

                        If ExtendedNotation(OAdd, OPun) Then
                            'extended notation
                            PutInEqu(OAdd, OPun, Ptr, &H2)
                        Else
                            'restricted notation
                            PutInEqu(OAdd, OPun, Ptr + 1, &H2)
                        End If

                        If MidStr(Equ, 7, 1) = "R" Then
                            If ExtendedNotation(OAdd, OPun) Then
                                'extended notation
                                PutInEqu(OAdd, OPun, Ptr, &H3)
                            Else
                                'restricted notation
                                PutInEqu(OAdd, OPun, Ptr + 1, &H3)
                            End If
                        End If
                    End If


                    ' NextEntry loops back, so the next pass strips through the "(" and decodes
                    ' the first input inside it.
                    Equals = InStr(Equ, "(")
                    GoTo NextEntry

                ' A leading comma means the value pair follows directly.
                Case ","
                    GoTo GetValues
                Case Else
                    WriteError(Errors(14) & MidStr(Equ, Equals, Minimum(5, Len(Equ) - Equals)), True)
                    Return False
            End Select

            UsedInp(IAdd, IPun) = True ' Mark input as used

            ' Operators are judged by whichever of & and | comes first in the rest of the text.
            ' With neither left, an input still before the timer gives error 29.
            If amp = 0 And Pipe = 0 Then
                If PreVal Then
                    WriteError(Errors(29), True)
                    Return False
                End If
            Else
                ' An & needs its input before the timer (PreVal True), else error 43. The AND flag
                ' &H20, or &H8 in restricted notation, goes into the second byte of this entry.
                If amp <> 0 And (amp < Pipe Or Pipe = 0) Then
                    'and this entry with the next
                    If Not PreVal Then
                        WriteError(Errors(43), True)
                        Return False
                    End If
                    If ExtendedNotation(OAdd, OPun) Then
                        'extended notation
                        PutInEqu(OAdd, OPun, Index + 1, &H20)
                    Else
                        'restricted notation
                        PutInEqu(OAdd, OPun, Index + 1, &H8)
                    End If
                End If
                ' A | before the timer gives error 29. The OR flag &H40, or &H10 in restricted
                ' notation, is written only when the | lies no later than the first comma, so a |
                ' that chains the next block is not flagged here.
                If Pipe <> 0 And (Pipe < amp Or amp = 0) Then
                    If PreVal Then
                        WriteError(Errors(29), True)
                        Return False
                    End If
                    If Pipe <= InStr(Equ, ",") Then
                        If ExtendedNotation(OAdd, OPun) Then
                            'extended notation
                            PutInEqu(OAdd, OPun, Index + 1, &H40)
                        Else
                            'restricted notation
                            PutInEqu(OAdd, OPun, Index + 1, &H10)
                        End If
                    End If
                End If
            End If

            ' Each input entry takes two bytes.
            Index += 2

            ' Skip to the end of the input
            Do
                Equals += 1
                ' Scanning stops at the first character outside I, V, !, digits and dots, or at
                ' the last character. That character decides the next step: "," leads to the
                ' values, ")" ends the entry, and anything else starts another input.
                NextChar = MidStr(Equ, Equals, 1)
            Loop While NextChar Like "[IV!0-9.]" And Equals < Len(Equ)

            If NextChar = "," Then GoTo GetValues
            If NextChar = ")" Then GoTo EndOfEntry
            GoTo NextEntry

' Reads up to six characters after the comma as the first value; anything above 65535 gives error
' 19.
GetValues:
            ' Get the 16-bit value
            Val16 = Fix(Val_(MidStr(Equ, Equals + 1, 6)))
            If Val16 > 65535 Then
                WriteError(Errors(19), True)
                Return False
            End If
            ' Values are stored high byte first, so 1000 is written as 3 (1000 \ 256) and then 232
            ' (1000 Mod 256). Extended offsets are one lower than restricted ones because Ptr
            ' already points at byte 2 there.
            If ExtendedNotation(OAdd, OPun) Then
                'extended notation
                PutInEqu(OAdd, OPun, Ptr + 1, Val16 \ &H100S)
                PutInEqu(OAdd, OPun, Ptr + 2, Val16 Mod &H100S)
            Else
                'restricted notation
                PutInEqu(OAdd, OPun, Ptr + 2, Val16 \ &H100S)
                PutInEqu(OAdd, OPun, Ptr + 3, Val16 Mod &H100S)
            End If

            Equals = InStr(Equals + 1, Equ, ",")

            Val16 = Fix(Val_(MidStr(Equ, Equals + 1, 6)))

            If Val16 > 65535 Then
                WriteError(Errors(19), True)
                Return False
            End If

            If ExtendedNotation(OAdd, OPun) Then
                'extended notation
                PutInEqu(OAdd, OPun, Ptr + 3, Val16 \ &H100S)
                PutInEqu(OAdd, OPun, Ptr + 4, Val16 Mod &H100S)
            Else
                'restricted notation
                PutInEqu(OAdd, OPun, Ptr + 4, Val16 \ &H100S)
                PutInEqu(OAdd, OPun, Ptr + 5, Val16 Mod &H100S)
            End If

            ' Equals is left just after the ")", where either the end of the text or a | chaining
            ' another block is expected.
            Equals = InStr(Equals, Equ, ")") + 1

EndOfEntry:
            ' Equals at or past the last character ends the text. Any other character there must
            ' be |, else error 20.
            If Equals >= Len(Equ) Then
                ' We reached the end of the equation
                Exit Do
            End If

            If MidStr(Equ, Equals, 1) <> "|" Then
                WriteError(Errors(20), True)
                Return False
            End If

            'or this entry with the next
            If ExtendedNotation(OAdd, OPun) Then
                'extended notation
                PutInEqu(OAdd, OPun, Ptr, &H4)
            Else
                'restricted notation
                PutInEqu(OAdd, OPun, Ptr + 1, &H4)
            End If
            ' &H4 is written into the finished block's mode byte while Ptr still points at it. The
            ' chained block then gets a fresh TOffset and a new free slot from the same TBase.
            TOffset = InStr(Equ, "T")

            'Find a free timer
            For T = LBound(TimerInfo, 2) To UBound(TimerInfo, 2)
                If TimerInfo(TBase, T) = False Then
                    TNum = T
                    Exit For
                End If
            Next T

            If T > UBound(TimerInfo, 2) Then
                WriteError(Errors(55) & Format(OAdd), True)
                Return False
            End If

            TimerInfo(TBase, TNum) = True

            ' The new block starts at the current Index. For example, an extended first block with
            ' two inputs ends at Index 11, so the next header byte is byte 11 and its inputs start
            ' at 16. Chained blocks carry no 0 and &H85 prefix.
            Ptr = Index

            If ExtendedNotation(OAdd, OPun) Then
                'extended notation
                Index = Ptr + 5
                PutInEqu(OAdd, OPun, Ptr, (TNum * &H20) Or &H10)
            Else
                'restricted notation
                Index = Ptr + 6
                PutInEqu(OAdd, OPun, Ptr, &H0)
                PutInEqu(OAdd, OPun, Ptr + 1, &H10)
            End If

NextEntry:
            ' Make sure equation is not too large
            If Index >= EESize Then
                ' This check runs once per pass, before the next token's bytes are written.
                WriteError(Errors(21) & Format(OAdd) & "." & Format(OPun), True)
                Return False
            End If
        Loop

        ' A nonzero EquLen stops a later equation from being built for this output.
        OInfo(OAdd, OPun).EquLen = Index

        Return True

GenErr:
        WriteError(Errors(22), True)
        Return False

    End Function

    ''' <summary>
    ''' Builds an oscillator for a V output. It runs the same output checks and timer allocation as
    ''' a value timer, then writes a header and two nonzero 16-bit values, for an EquLen of 9 in
    ''' extended notation and 8 in restricted. Errors are reported through WriteError and return
    ''' False.
    ''' </summary>
    Function BuildOsc(ByVal Equ As String) As Boolean

        Dim T As Integer
        Dim TBase As Integer
        Dim TNum As Byte
        Dim Val16 As Long
        Dim Equals As Integer

        On Error GoTo GenErr

        ' Only value outputs can be oscillators; anything else gives error 16.
        If MidStr(Equ, 1, 1) <> "V" Then
            WriteError(Errors(16), True)
            Return False
        End If

        EESize = &H100 ' Set EEPROM size

        ' The oscillator equation is written from offset 0.
        Ptr = 0
        If Ptr + 8 >= EESize Then GoTo TooBig

        'Remove Output definition
        Equ = RightStr(Equ, Len(Equ) - 1)

        'Convert ID to address and punctuation
        GetID(ExtractID(Equ), OAdd, OPun, False)
        If OInfo(OAdd, OPun).EquLen <> 0 Then
            WriteError(Errors(17) & Format(OAdd) & "." & Format(OPun), True)
            Return False
        ElseIf UsedOut(OAdd, OPun) Then
            WriteError(Errors(17) & Format(OAdd) & "." & Format(OPun), True)
            Return False
        End If

        ' Get position of start of equation

        Equals = InStr(Equ, "=")
        If Equals = 0 Then
            WriteError(Errors(18), True)
            Return False
        End If

        ' Set the ClkTim variable for oscillator instruction
        OInfo(OAdd, OPun).ClkTim = OInfo(OAdd, OPun).ClkTim Or CInt(2 ^ (OPun - 1)) Or CInt(2 ^ (8 + OPun - 1))

        ' Find a free timer
        TBase = ((OAdd - 1) And &HFFFC) + 1 ' (1, 5, 9 ...)
        ' The oscillator sets both bit OPun-1 and bit 8+OPun-1 of ClkTim, so OPun 3 ORs in 4 and
        ' 1024. It always takes its slot from the group base, as a value timer does.
        For T = LBound(TimerInfo, 2) To UBound(TimerInfo, 2)
            If TimerInfo(TBase, T) = False Then
                TNum = T
                Exit For
            End If
        Next T

        If T > UBound(TimerInfo, 2) Then
            WriteError(Errors(55) & Format(OAdd), True)
            Return False
        End If

        TimerInfo(TBase, TNum) = True ' Mark this timer as unavailable

        ' Type 74 allows only punctuations 5 to 8; other outputs are refused at the first address
        ' of each group of four.
        If DFOUTType(OAdd) = 74 Then
            If (OPun < 5) Or (OPun > 8) Then
                WriteError(Errors(16), True)
                Return False
            Else
                OInfo(OAdd, OPun).IDCode = 74
                OInfo(OAdd, OPun).TOut = 0
            End If
        Else
            If (OAdd - 1) Mod 4 = 0 Then
                WriteError(Errors(16), True)
                Return False
            Else
                OInfo(OAdd, OPun).IDCode = 69
                OInfo(OAdd, OPun).TOut = 0
            End If
        End If
        UsedOut(OAdd, OPun) = True ' Mark output address punctuation as used
        VInfo(OAdd, OPun) = True

        ' Put the output address and the SOSC byte into the equation file

        Equals = InStr(Equ, "(")
        ' The extended header is 0, &H85, then &H11 with TNum in bits 5-7 (TNum 1 gives &H31). The
        ' restricted header is just 0 and &H11; its TNum goes in the last byte instead.
        If ExtendedNotation(OAdd, OPun) Then
            'extended notation
            PutInEqu(OAdd, OPun, 0, &H0)
            PutInEqu(OAdd, OPun, 1, &H85)
            PutInEqu(OAdd, OPun, 2, &H11 Or (TNum * &H20))
        Else
            'restricted notation
            PutInEqu(OAdd, OPun, 0, &H0)
            PutInEqu(OAdd, OPun, 1, &H11)
        End If

        ' Get the 16-bit mark limit
        Val16 = Fix(Val_(MidStr(Equ, Equals + 1, 6)))
        ' Both values must be from 1 to 65535; zero or anything larger jumps to BadMark with error
        ' 60.
        If Val16 > 65535 Or Val16 = 0 Then GoTo BadMark

        If ExtendedNotation(OAdd, OPun) Then
            'extended notation
            PutInEqu(OAdd, OPun, 3, Val16 \ &H100S)
            PutInEqu(OAdd, OPun, 4, Val16 Mod &H100S)
        Else
            'restricted notation
            PutInEqu(OAdd, OPun, 2, Val16 \ &H100S)
            PutInEqu(OAdd, OPun, 3, Val16 Mod &H100S)
        End If

        Equals = InStr(Equals + 1, Equ, ",")

        Val16 = Fix(Val_(MidStr(Equ, Equals + 1, 6)))
        If Val16 > 65535 Or Val16 = 0 Then GoTo BadMark

        ' The extended equation ends with two zero bytes, for a length of 9. The restricted one
        ' ends with 0 and TNum times &H20, for a length of 8.
        If ExtendedNotation(OAdd, OPun) Then
            'extended notation
            PutInEqu(OAdd, OPun, 5, Val16 \ &H100S)
            PutInEqu(OAdd, OPun, 6, Val16 Mod &H100S)
            PutInEqu(OAdd, OPun, 7, &H0)
            PutInEqu(OAdd, OPun, 8, &H0)
            OInfo(OAdd, OPun).EquLen = 9
        Else
            'restricted notation
            PutInEqu(OAdd, OPun, 4, Val16 \ &H100S)
            PutInEqu(OAdd, OPun, 5, Val16 Mod &H100S)
            PutInEqu(OAdd, OPun, 6, &H0)
            PutInEqu(OAdd, OPun, 7, &H20 * CInt(TNum))
            OInfo(OAdd, OPun).EquLen = 8
        End If

        Return True

TooBig:
        WriteError(Errors(21) & Format(OAdd) & "." & Format(OPun), True)
        Return False

GenErr:
        WriteError(Errors(22), True)
        Return False

BadMark:
        WriteError(Errors(60), True)
        Return False

    End Function

End Module
