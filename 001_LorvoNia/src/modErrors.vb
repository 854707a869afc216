''' <summary>
''' Appends numbered error and warning messages to the shared CompilerOutput text and increments the
''' ErrorCounter or WarningCounter global. Each message is built from LMsg texts. When
''' Application.ProductName differs from the tested name, the message is prefixed with Section and
''' the line number is shifted back by DCPIDEOffset. When ShowEqu is set, the tab-indented EquLine
''' follows each message.
''' </summary>
Module modErrors

Public Sub WriteError(ByVal ErrorText As String, Optional ByVal ShowLine As Boolean = True)
   ErrorCounter = ErrorCounter + 1
   ' The line-number form is used only when ShowLine is set and LineCounter is nonzero. A zero
   ' counter falls back to the plain message.
   If ShowLine And (LineCounter <> 0) Then
      If Application.ProductName = "BDTools" Then
         CompilerOutput = CompilerOutput & LMsg(LMsgNum.LMSG_LINEERROR) & "(" & Format(LineCounter, "") & ") - " & LMsg(LMsgNum.LMSG_MSGERROR) & ErrorText & vbCrLf
      Else
         ' Example: LineCounter 25 with DCPIDEOffset 5 prints (20) after the Section name.
         CompilerOutput = CompilerOutput & Section & " " & LMsg(LMsgNum.LMSG_LINEERROR) & "(" & Format(LineCounter - DCPIDEOffset, "") & ") - " & LMsg(LMsgNum.LMSG_MSGERROR) & ErrorText & vbCrLf
      End If
   Else
      If Application.ProductName = "BDTools" Then
         CompilerOutput = CompilerOutput & LMsg(LMsgNum.LMSG_MSGERROR) & ErrorText & vbCrLf
      Else
         CompilerOutput = CompilerOutput & Section & " " & LMsg(LMsgNum.LMSG_MSGERROR) & ErrorText & vbCrLf
      End If
   End If
   If ShowEqu Then
      CompilerOutput = CompilerOutput & vbTab & EquLine & vbCrLf
   End If
End Sub


Public Sub WriteWarning(ByVal s As String, Optional ByVal ShowLineNumber As Boolean = True)
   WarningCounter = WarningCounter + 1
   ' LineCounter is not checked here, so a zero counter still prints a line number.
   If ShowLineNumber Then
      If Application.ProductName = "BDTools" Then
         CompilerOutput = CompilerOutput & LMsg(LMsgNum.LMSG_LINEWARNING) & "(" & Format(LineCounter, "") & ") - " & LMsg(LMsgNum.LMSG_WARNING) & s & vbCrLf
      Else
         CompilerOutput = CompilerOutput & Section & " " & LMsg(LMsgNum.LMSG_LINEWARNING) & "(" & Format(LineCounter - DCPIDEOffset, "") & ") - " & LMsg(LMsgNum.LMSG_WARNING) & s & vbCrLf
      End If
   Else
      If Application.ProductName = "BDTools" Then
         CompilerOutput = CompilerOutput & LMsg(LMsgNum.LMSG_WARNING) & s & vbCrLf
      Else
         CompilerOutput = CompilerOutput & Section & " " & LMsg(LMsgNum.LMSG_WARNING) & s & vbCrLf
      End If
   End If
   If ShowEqu Then
      CompilerOutput = CompilerOutput & vbTab & EquLine & vbCrLf
   End If
End Sub
End Module
