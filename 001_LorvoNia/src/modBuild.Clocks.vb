Option Strict Off
Option Explicit On
Partial Module modBuild
	
    Public Function BuildClock(ByVal Equ As String) As Boolean
        ' build a clock equation

        Dim I, J, K As Integer
        Dim C As String
        Dim Extend, V As Boolean
        Dim I1 As Integer
        On Error GoTo ErrorHandler

        Ptr = 0

        If MidStr(Equ, 1, 1) = "O" Then
            V = False
            EESize = 256
        ElseIf MidStr(Equ, 1, 1) = "V" Then
            V = True
            EESize = 256
        Else
            WriteError(Errors(16), True)
            Return False
        End If
        Equ = RightStr(Equ, Len(Equ) - 1)

        'Get the output
        GetID(ExtractID(Equ), OAdd, OPun, False)
        If OInfo(OAdd, OPun).EquLen <> 0 Then
            WriteError(Errors(17) & Format(OAdd) & "." & Format(OPun), True)
            Return False
        ElseIf UsedOut(OAdd, OPun) Then
            WriteError(Errors(17) & Format(OAdd) & "." & Format(OPun), True)
            Return False
        End If
        I = InStr(Equ, "=") 'search for the = sign in Equation
        If I = 0 Then
            WriteError(Errors(18), True)
            Return False
        End If

        If V Then
            If DFOUTType(OAdd) = 74 Then 'if we are an opa board
                If (OPun < 5) Or (OPun > 8) Then
                    WriteError(Errors(16), True)
                    Return False
                End If
                OInfo(OAdd, OPun).IDCode = 74
                OInfo(OAdd, OPun).TOut = 0
            Else
                If (OAdd - 1) Mod 4 = 0 Then
                    WriteError(Errors(16), True)
                    Return False
                End If
                OInfo(OAdd, OPun).IDCode = 69
                OInfo(OAdd, OPun).TOut = 0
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

        If ExtendedNotation(OAdd, OPun) Then
            PutInEqu(OAdd, OPun, Ptr, 0)
            PutInEqu(OAdd, OPun, Ptr + 1, 134)
            Ptr = Ptr + 2
            PutInEqu(OAdd, OPun, Ptr, 32)
            Index = Ptr + 5
        Else
            PutInEqu(OAdd, OPun, Ptr, 0)
            PutInEqu(OAdd, OPun, Ptr + 1, 32)
            Index = Ptr + 6
        End If

        If OPun = 14 Then
            OInfo(OAdd, OPun).ClkTim = OInfo(OAdd, OPun).ClkTim Or 32768
        ElseIf OPun = 12 Then
            OInfo(OAdd, OPun).ClkTim = OInfo(OAdd, OPun).ClkTim Or 16384
        Else
            OInfo(OAdd, OPun).ClkTim = OInfo(OAdd, OPun).ClkTim Or CInt(2 ^ (8 + OPun - 1))
        End If

        UsedOut(OAdd, OPun) = True

        Do
            Equ = RightStr(Equ, Len(Equ) - I)
            I = 1
            Select Case MidStr(Equ, I, 1)
                Case "!", "I", "V"
                    If MidStr(Equ, I, 1) = "!" Then   'output! compliment input node
                        GetID(ExtractID(RightStr(Equ, Len(Equ) - 2)), IAdd, IPun, False)
                        If MidStr(Equ, I + 1, 1) = "V" And DFINType(IAdd) <> (&H4AS) Then
                            VInfo(IAdd, IPun) = True
                        End If
                        PutInMap(OAdd, OPun, IAdd)

                        If ExtendedNotation(OAdd, OPun) Then
                            PutInEqu(OAdd, OPun, Index, IAdd)
                            PutInEqu(OAdd, OPun, Index + 1, (IPun - 1) Or 16)
                        Else
                            PutInEqu(OAdd, OPun, Index, IAdd)
                            PutInEqu(OAdd, OPun, Index + 1, (IPun - 1) Or 4)
                        End If
                    Else						' input node
                        GetID(ExtractID(RightStr(Equ, Len(Equ) - 1)), IAdd, IPun, False)
                        If MidStr(Equ, I, 1) = "V" And DFINType(IAdd) <> (&H4AS) Then
                            VInfo(IAdd, IPun) = True
                        End If
                        PutInMap(OAdd, OPun, IAdd)
                        PutInEqu(OAdd, OPun, Index, IAdd)
                        PutInEqu(OAdd, OPun, Index + 1, IPun - 1)
                    End If
                    UsedInp(IAdd, IPun) = True

                    Index = Index + 2
                    Do
                        I = I + 1
                        C = MidStr(Equ, I, 1)
                    Loop While C Like "[IV!0-9.]" And I < Len(Equ)
                    If C = "&" Then
                        If MidStr(Equ, I + 1, 1) = "C" Then 'check for a continue function
                            I = I + 5
                        Else
                            If ExtendedNotation(OAdd, OPun) Then
                                PutInEqu(OAdd, OPun, Index - 1, 32)
                            Else
                                PutInEqu(OAdd, OPun, Index - 1, 8)
                            End If
                        End If
                    End If
                    If C = "|" Then
                        WriteError(Errors(24), True)
                        Return False
                    End If
                Case "C"							 'Is continuous?
                    I = I + 4
                Case "("							 'rising edge
                    K = Fix(Val_(MidStr(Equ, I + 1, 3)))

                    I = InStr(I, Equ, ":") 'find the following : sym
                    J = Fix(Val_(MidStr(Equ, I + 1, 3)))

                    I1 = InStr(I, Equ, ",") 'find the following , sym
                    I = InStr(I + 1, Equ, ":") 'find the following : sym

                    If I1 > I Then
                        I1 = Fix(Val_(MidStr(Equ, I + 1, 3)))
                        If ExtendedNotation(OAdd, OPun) Then
                            PutInEqu(OAdd, OPun, Ptr, 1)
                        Else
                            PutInEqu(OAdd, OPun, Ptr + 1, 1)
                        End If
                        I = InStr(I, Equ, ",") - 1
                        Extend = True
                    Else
                        I = I1 - 1
                        I1 = J
                        J = K
                        K = 1
                        Extend = False
                    End If

                    I1 = (K - 1) * 24 * 60 + J * 60 + I1
                    If ExtendedNotation(OAdd, OPun) Then
                        PutInEqu(OAdd, OPun, Ptr + 1, I1 \ 256)
                        PutInEqu(OAdd, OPun, Ptr + 2, I1 Mod 256)
                    Else
                        PutInEqu(OAdd, OPun, Ptr + 2, I1 \ 256)
                        PutInEqu(OAdd, OPun, Ptr + 3, I1 Mod 256)
                    End If
                Case ","							 'falling edge
                    K = Fix(Val_(MidStr(Equ, I + 1, 3)))

                    I = InStr(I, Equ, ":") 'find the following : sym
                    J = Fix(Val_(MidStr(Equ, I + 1, 3)))

                    I1 = InStr(I, Equ, ")") 'find the following ) sym
                    I = InStr(I + 1, Equ, ":") 'find the following : sym

                    If Extend Then
                        If (I = 0) Or (I1 < I) Then
                            WriteError(Errors(23), True)
                            Return False
                        End If
                        I1 = Fix(Val_(MidStr(Equ, I + 1, 3)))
                    Else
                        If (I <> 0) And (I < I1) Then
                            WriteError(Errors(23), True)
                            Return False
                        End If
                        I1 = J
                        J = K
                        K = 1
                    End If

                    I1 = (K - 1) * 24 * 60 + J * 60 + I1

                    If ExtendedNotation(OAdd, OPun) Then
                        PutInEqu(OAdd, OPun, Ptr + 3, I1 \ 256)
                        PutInEqu(OAdd, OPun, Ptr + 4, I1 Mod 256)
                    Else
                        PutInEqu(OAdd, OPun, Ptr + 4, I1 \ 256)
                        PutInEqu(OAdd, OPun, Ptr + 5, I1 Mod 256)
                    End If

                    I = InStr(Equ, "|")
                    If I <> 0 Then
                        If ExtendedNotation(OAdd, OPun) Then
                            PutInEqu(OAdd, OPun, Ptr, 4)
                        Else
                            PutInEqu(OAdd, OPun, Ptr + 1, 4)
                        End If
                    Else
                        Index = Index + 2
                    End If

                    If I = 0 Then Exit Do
                    Ptr = Index

                    If ExtendedNotation(OAdd, OPun) Then
                        Index = Ptr + 5
                        PutInEqu(OAdd, OPun, Ptr, 16 * 2)
                    Else
                        Index = Ptr + 6
                        PutInEqu(OAdd, OPun, Ptr, 0)
                        PutInEqu(OAdd, OPun, Ptr + 1, 16 * 2)
                    End If

                Case Else
                    WriteError(Errors(14) & MidStr(Equ, I, Minimum(5, Len(Equ) - I)), True)
                    Return False
            End Select
            If Index >= EESize Then
                WriteError(Errors(21) & Format(OAdd) & "." & Format(OPun), True)
                Return False
            End If
        Loop
        If ExtendedNotation(OAdd, OPun) Then
            OInfo(OAdd, OPun).EquLen = Index - 2
        Else
            OInfo(OAdd, OPun).EquLen = Index
        End If

        BuildClock = True
        Exit Function

ErrorHandler: 
        WriteError(Errors(22), True)
        BuildClock = False
        Exit Function

    End Function

    Public Function BuildDFCK(ByVal Equ As String) As Boolean
        ' build a DFClk

        On Error GoTo ErrorHandler

        Dim J, I, K, L As Integer
        Dim B As Boolean
        Dim Desc As String

        Equ = RightStr(Equ, Len(Equ) - 4)

        J = InStr(Equ, ".") + 1
        If J = 3 Then
            I = Fix(Val_(MidStr(Equ, 1, 2)))
            If Len(Equ) = 4 Then
                BuildDFCK = True
                Exit Function
            End If
        Else
            I = 1
            J = 1
            If Len(Equ) = 2 Then
                BuildDFCK = True
                Exit Function
            End If
        End If

        K = Fix(Val_(MidStr(Equ, J, 2)))

        If DFCKInfo(I, K).Out <> 0 Then
            WriteError(Errors(59) & Format(K), True)
            Exit Function
        End If

        J = InStr(Equ, "(")
        L = InStr(Equ, ")")

        If (J = 0) Or (L = 0) Then
            WriteError(Errors(58), True)
            Exit Function
        End If

        Desc = MidStr(Equ, J + 1, L - J - 1)
        If Len(Desc) > 8 Then
            WriteWarning(Warnings(1) & Desc, True)
        End If
        Desc = LeftStr(Desc & "        ", 8)
        DFCKInfo(I, K).Desc1 = Desc

        J = InStr(J + 1, Equ, "(")
        L = InStr(L + 1, Equ, ")")

        If (J = 0) Or (L = 0) Then
            WriteError(Errors(58), True)
            Exit Function
        End If

        Desc = MidStr(Equ, J + 1, L - J - 1)
        If Len(Desc) > 8 Then
            WriteWarning(Warnings(1) & Desc, True)
        End If
        Desc = LeftStr(Desc & "        ", 8)
        DFCKInfo(I, K).Desc2 = Desc

        Equ = RightStr(Equ, Len(Equ) - L - 1)

        If MidStr(Equ, 1, 1) = "V" Then
            B = True
        Else
            B = False
        End If

        Equ = RightStr(Equ, Len(Equ) - 1)

        GetID(ExtractID(Equ), OAdd, OPun, False)

        If B Then
            If DFOUTType(OAdd) <> &H4AS Then
                VInfo(OAdd, OPun) = True
            End If
            DFCKInfo(I, K).Out = OAdd
            DFCKInfo(I, K).Pun = (OPun - 1) Or 128
        Else
            DFCKInfo(I, K).Out = OAdd
            DFCKInfo(I, K).Pun = (OPun - 1)
        End If

        UsedOutDFSC(OAdd, OPun) = True

        BuildDFCK = True
        Exit Function

ErrorHandler: 
        WriteError(Errors(22), True)

    End Function

    Public Function BuildDFTS(ByVal Equ As String) As Boolean
        ' build Valnolio Switch

        On Error GoTo ErrorHandler

        Dim I As Integer
        Dim T As Integer

        If Len(Equ) > 7 Then
            'Build the fixed equation
            I = InStr(Equ, "(")
            Do
                I = I + 1
                T = Fix(Val_(MidStr(Equ, I + 1, 4)))
                If MidStr(Equ, I, 1) = "I" Then
                    DFTSInfo.ICfg(T) = True
                ElseIf MidStr(Equ, I, 1) = "O" Then
                    DFTSInfo.OCfg(T) = True
                Else
                    If (T - 1) Mod 4 = 0 Then
                        WriteError(Errors(44) & Format(T), True)
                        Exit Function
                    End If
                    DFTSInfo.ICfg(T) = True
                    DFTSInfo.OCfg(T) = True
                End If
                I = InStr(I + 1, Equ, ",")
                If I = 0 Then
                    Exit Do
                End If
            Loop
        End If

        BuildDFTS = True
        Exit Function

ErrorHandler: 
        WriteError(Errors(22), True)
        Exit Function

    End Function

    Public Function BuildDFSC(ByVal Equ As String) As Boolean
        ' build Valnolio Security
        Dim B, C As Integer

        Dim Cmd As Byte
        Dim CmdChr As String
        Dim Val_Renamed As String

        Dim CMDS(15) As String
		Dim I, J, N As Integer
		Dim VALS(15) As String
		On Error GoTo ErrorHandler

		CMDS(0) = "M" 'do not change this ordered list
		CMDS(1) = "E"
		CMDS(2) = "C"
		CMDS(3) = "K"
		CMDS(4) = "O"
		CMDS(5) = "G"
		CMDS(6) = "A"
		CMDS(7) = "I"
		CMDS(8) = "N"
		CMDS(9) = "F"
		CMDS(10) = "D"
		CMDS(11) = "L"
		CMDS(12) = "P"
		CMDS(13) = "H"
		CMDS(14) = "B"
		CMDS(15) = "J"

		VALS(0) = "13"
		VALS(1) = "5"
		VALS(2) = "3"
		VALS(3) = "11"
		VALS(4) = "15"
		VALS(5) = "7"
		VALS(6) = "1"
		VALS(7) = "9"
		VALS(8) = "14"
		VALS(9) = "6"
		VALS(10) = "4"
		VALS(11) = "12"
		VALS(12) = "16"
		VALS(13) = "8"
		VALS(14) = "2"
		VALS(15) = "10"

		For I = LBound(DFSCEEPROM) To UBound(DFSCEEPROM)
			DFSCEEPROM(I) = 0
		Next I

		If Len(Equ) > 7 Then
			I = 0
			J = InStr(Equ, "(")
			If J <> 0 Then
				Do 'compile the code

					Equ = RightStr(Equ, Len(Equ) - J) '1 character past the leading (
					GetID(ExtractID(Equ), B, C, False)
					Cmd = CByte((C - 1) And 3)
					J = InStr(Equ, ".") + 2				  'J is start of permissions
					If MidStr(Equ, J, 1) = "<" Then 'Check for Input, Output
						Cmd = Cmd Or 32
						UsedOutDFSC(B, C) = True
					Else
						UsedInp(B, C) = True
					End If

					J = J + 1

					CmdChr = MidStr(Equ, J, 1)
					J = J + 1
					Val_Renamed = MidStr(Equ, J, 1)
					J = J + 1
					If MidStr(Equ, J, 1) <> "O" And MidStr(Equ, J, 1) <> "," Then
						Val_Renamed = Val_Renamed & MidStr(Equ, J, 1)
						J = J + 1
					End If
					If MidStr(Equ, J, 1) <> "," Then
						If (Cmd And 32) = 0 Then
							WriteWarning(Warnings(2), True)
						End If
						J = J + 1
						If MidStr(Equ, J, 1) = "N" Then
							Cmd = Cmd Or 64
						End If
						J = InStr(J + 1, Equ, ",")
					Else
						If (Cmd And 32) <> 0 Then
							WriteError(Errors(71), True)
							Exit Function
						End If
					End If
					If MidStr(Equ, J + 1, 1) = "P" Then
						Cmd = Cmd Or 16
					End If
					J = InStr(J + 1, Equ, ",")
					If MidStr(Equ, J + 1, 1) = "Y" Then
						If (Cmd And 32) = 0 Then
							Cmd = Cmd Or 8
						Else
							WriteWarning(Warnings(3), True)
						End If
					End If
					J = J + 1

					DFSCEEPROM(16 + I) = B 'put the next three quartets into the array
					For N = LBound(CMDS) To UBound(CMDS)
						If CMDS(N) = CmdChr Then
							DFSCEEPROM(96 + I) = N * 16
						End If
					Next N

					For N = LBound(VALS) To UBound(VALS)
						If VALS(N) = Val_Renamed Then
							DFSCEEPROM(96 + I) = DFSCEEPROM(96 + I) + N
						End If
					Next N

					DFSCEEPROM(176 + I) = Cmd
					For N = 0 To I - 1
						If (Cmd And 32) = 0 Then
							If (DFSCEEPROM(N + 16) = B) AndAlso (((DFSCEEPROM(N + 176) Xor Cmd) And (32 Or 2 Or 1)) = 0) Then
								WriteError(Errors(67), True)
								Exit Function
							End If
						Else
							If (DFSCEEPROM(96 + N) = DFSCEEPROM(96 + I)) AndAlso (((DFSCEEPROM(N + 176) Xor Cmd) And (32 Or 64)) = 0) Then
								WriteError(Errors(67), True)
								Exit Function
							End If
						End If
					Next N

					I = I + 1
					If I >= 80 Then
						WriteError(Errors(70), True)
						Exit Function
					End If

				Loop Until MidStr(Equ, J + 1, 1) = ")"
			End If
		End If
		DFSCEqu = True
		BuildDFSC = True
		Exit Function
ErrorHandler: 
		WriteError(Errors(22), True)

	End Function
End Module
