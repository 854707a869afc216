''' <summary>
''' Rewrites an equation string in place, based on the keyword it contains. PreProcess stores the
''' string's length in the module field EquLen. It then hands the string to at most one of the
''' TIMER, OSC or CLOCK rewriters, checked in that order, so an equation holding two keywords gets
''' only the first one's rewrite. TimerPreProcess and OscPreProcess read EquLen for the tail length,
''' so it must be set before they run. Failures return False, mostly after WriteError.
''' </summary>
Module modPreProcess

''' <summary>
''' Length of the equation being rewritten, shared by the routines below. TimerPreProcess refreshes
''' it after each rewrite.
''' </summary>
Dim EquLen As Integer

Public Function PreProcess(ByRef Equation As String) As Boolean

   EquLen = Len(Equation)

   'preprocess TIMER
   If InStr(Equation, "TIMER") <> 0 Then
      Return TimerPreProcess(Equation)
   End If

   'preprocess OSC
   If InStr(Equation, "OSC") <> 0 Then
      Return OscPreProcess(Equation)
   End If
   
   'preprocess CLOCK
   If InStr(Equation, "CLOCK") <> 0 Then
      Return ClockPreProcess(Equation)
   End If
   
   ' With no keyword found, the equation is left unchanged and counts as success.
   Return True
End Function

Public Function TimerPreProcess(ByRef Equation As String) As Boolean
   Dim pos1 As Integer, pos2 As Integer, pos3 As Integer, pos4 As Integer
   Dim OrData As String
   Dim itime1 As Long, itime2 As Long

   pos1 = 1
   
   ' A missing '(' or ')' returns False without writing an error.
   pos1 = InStr(pos1, Equation, "(")
   If pos1 Then
      pos2 = InStr(pos1, Equation, ")")
      If pos2 Then
         OrData = MidStr(Equation, pos1, pos2 - pos1)
         Do
            pos3 = InStr(OrData, ",")
            pos4 = InStr(pos3 + 1, OrData, ",")
            ' Each parenthesised group needs at least two commas. The text up to the first comma
            ' is kept, and the two fields after it are rewritten.
            If (pos3 = 0) Or (pos4 = 0) Then
               WriteError(Errors(38))
               Return False
            End If
            ' A third comma is rejected, and the error reports up to five characters starting at
            ' the first comma.
            If InStr(pos4 + 1, OrData, ",") Then
               WriteError(Errors(14) & MidStr(OrData, pos3, Minimum(5, Len(OrData) - pos3)))
               Return False
            End If
            'freq in 100 ns time steps
            itime2 = 5 * (Val(MidStr(OrData, pos3 + 1, pos4 - pos3 - 1))) - 0.4
            'on time in 100 ns time steps
            itime1 = 5 * (Val(MidStr(OrData, pos4 + 1, pos2 - pos4 - 1))) - 0.4
            ' Each field is scaled by 5 and reduced by 0.4 before the Long assignment rounds it.
            ' For example, 10 gives 49.6, which is stored as 50. The two values replace the old
            ' fields between the first comma and ')'.
            Equation = LeftStr(Equation, pos1 + pos3 - 1) & Format(itime2, "") & "," & Format(itime1, "") & RightStr(Equation, EquLen - pos2 + 1)
            ' The rewrite changes the length, so EquLen is refreshed before the next group's tail
            ' is cut.
            EquLen = Len(Equation)
            ' Searching from one past the old '(' finds the next group. The loop ends, returning
            ' True, when no further '(' or ')' exists.
            pos1 = InStr(pos1 + 1, Equation, "(")
            If pos1 = 0 Then Exit Do
            pos2 = InStr(pos1, Equation, ")")
            If pos2 = 0 Then Exit Do
            OrData = MidStr(Equation, pos1, pos2 - pos1)
         Loop
      Else
         Return False
      End If
   Else
      Return False
   End If
   Return True
End Function

Public Function OscPreProcess(ByRef Equation As String) As Boolean
   Dim pos1 As Integer, pos2 As Integer, pos3 As Integer, pos4 As Integer
   Dim OrData As String
   Dim itime1 As Long, itime2 As Long

   pos1 = 1
   
   pos1 = InStr(pos1, Equation, "(")
   If pos1 Then
      pos2 = InStr(pos1, Equation, ")")
      If pos2 Then
         OrData = MidStr(Equation, pos1, pos2 - pos1)
         ' Only the first parenthesised group is rewritten. Its first field runs from the '(' to
         ' the single comma, and its second from that comma to ')'.
         pos3 = InStr(OrData, "(")
         pos4 = InStr(OrData, ",")
         If (pos3 = 0) Or (pos4 = 0) Then
            WriteError(Errors(38))
            Return False
         Else
            ' A second comma is an error here, because only two fields are accepted.
            If InStr(pos4 + 1, OrData, ",") Then
               WriteError(Errors(14) & MidStr(OrData, pos3, Minimum(5, Len(OrData) - pos3)))
               Return False
            Else
               'freq in 100 ns time steps
               itime2 = 5 * (Val(MidStr(OrData, pos3 + 1, pos4 - pos3 - 1))) - 0.4
               'on time in 100 ns time steps
               itime1 = 5 * (Val(MidStr(OrData, pos4 + 1, pos2 - pos4 - 1))) - 0.4
               ' Uses the same scaling as TIMER. EquLen is not refreshed because no later group is
               ' processed.
               Equation = LeftStr(Equation, pos1 + pos3 - 1) & Format(itime2, "") & "," & Format(itime1, "") & RightStr(Equation, EquLen - pos2 + 1)
            End If
         End If
      Else
         Return False
      End If
   Else
      Return False
   End If
   Return True
End Function

Public Function ClockPreProcess(ByRef Equation As String) As Boolean
   ' days is reused for four tables of seven names, and each name is replaced by its index, 1 to
   ' 7.
   Dim days(7) As String, li As Integer, pos As Integer
   Dim ExitLoop As Boolean
   
   'days in italian with 3 chars from LUN to DOM
   days(1) = "LUN"
   days(2) = "MAR"
   days(3) = "MER"
   days(4) = "GIO"
   days(5) = "VEN"
   days(6) = "SAB"
   days(7) = "DOM"
      
   ' Three-letter names are replaced before two-letter ones, so that MAR becomes 2 rather than its
   ' MA prefix becoming 2 and leaving R.
   For li = 1 To 7
      Do
         ' Searching from the start each time catches every occurrence. The inserted digit cannot
         ' match a name, so the loop ends.
         pos = InStr(Equation, days(li))
         ExitLoop = pos = 0
         If Not (ExitLoop) Then
            ' Keeps the text before the match, inserts the digit, and keeps the Len-pos-2
            ' characters after the three matched letters. For example, "X LUN Y" (length 7, pos 3)
            ' becomes "X 1 Y".
            Equation = LeftStr(Equation, pos - 1) & Format(li, "") & RightStr(Equation, Len(Equation) - pos - 2)
         End If
      Loop Until ExitLoop = True
   Next li
         
   'days in english with 3 chars from MON to SUN
   days(1) = "MON"
   days(2) = "TUE"
   days(3) = "WED"
   days(4) = "THU"
   days(5) = "FRI"
   days(6) = "SAT"
   days(7) = "SUN"
   For li = 1 To 7
      Do
         pos = InStr(Equation, days(li))
         ExitLoop = pos = 0
         If Not (ExitLoop) Then
            Equation = LeftStr(Equation, pos - 1) & Format(li, "") & RightStr(Equation, Len(Equation) - pos - 2)
         End If
      Loop Until ExitLoop = True
   Next li
         
   'days in italian with 2 chars from LUN to DOM
   days(1) = "LU"
   days(2) = "MA"
   days(3) = "ME"
   days(4) = "GI"
   days(5) = "VE"
   days(6) = "SA"
   days(7) = "DO"
   For li = 1 To 7
      Do
         pos = InStr(Equation, days(li))
         ExitLoop = pos = 0
         If Not (ExitLoop) Then
            ' Two-letter names keep Len-pos-1 tail characters, so only the two matched letters are
            ' removed.
            Equation = LeftStr(Equation, pos - 1) & Format(li, "") & RightStr(Equation, Len(Equation) - pos - 1)
         End If
      Loop Until ExitLoop = True
   Next li
   
   'days in english with 2 chars from MON to SUN
   days(1) = "MO"
   days(2) = "TU"
   days(3) = "WE"
   days(4) = "TH"
   days(5) = "FR"
   ' The Italian pass has already replaced SA with the same index 6, so this entry finds nothing
   ' left.
   days(6) = "SA"
   days(7) = "SU"
   For li = 1 To 7
      Do
         pos = InStr(Equation, days(li))
         ExitLoop = pos = 0
         If Not (ExitLoop) Then
            Equation = LeftStr(Equation, pos - 1) & Format(li, "") & RightStr(Equation, Len(Equation) - pos - 1)
         End If
      Loop Until ExitLoop = True
   Next li
   ' Always succeeds, and unrecognised text is left as it is.
   Return True

End Function
End Module
