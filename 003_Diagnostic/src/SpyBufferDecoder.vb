' Turns the bytes captured in SpyBuffer into one colored text line per recognized frame in the
' given RichTextBox. The scan looks for the header bytes 55 83 and reads the four bytes after it.
' It prints those bytes in hex after a running frame number. Then it picks a label, a color and
' sometimes a decoded number from the first of the four (b2). Checkboxes on frm decide, per group
' of frame kinds, whether a line is written at all. Repeats and LastRepeat carry state from a
' self-polling frame to the empty frames after it, so the order of frames in the buffer changes
' what is printed.
Option Explicit On

Module SpyBufferDecoder
    ''' <summary>
    ''' Clears rtbSpy and rebuilds it from the whole buffer on every call; frm is only read for its
    ''' filter checkboxes.
    ''' </summary>
    Public Sub DecodeVPWMTBE(ByRef frm As frmSpy, ByRef rtbSpy As System.Windows.Forms.RichTextBox)
        Dim m As Integer
        ' d, t and m are handed to DecodeDate and DecodeTime and printed afterwards as two-digit
        ' fields; the two calls pass them in a different order.
        Dim d, t As Integer
        Dim FrameNo As Integer
        ' b0 and b1 hold the header, b2 selects the frame kind, and b2 through b5 are printed in
        ' hex on every written line.
        Dim b0, b1, b2, b3, b4, b5 As Byte
        ' Value starts as the byte at i+3 (the same byte as b3); only the F0/F3 case replaces it
        ' with the byte at i+4.
        Dim Value As Byte
        Dim c As Color 'color
        Dim strTmp As String

        ' Most frame kinds other than self-polling and empty frames set it back to 0, after which
        ' the next empty frame shows 1 unless LastRepeat is still set.
        Dim Repeats As Integer = -1 ' -1: no repeat, > 0 nunmber of repeat
        ' True when the last self-polling frame had a nonzero low nibble; the next empty frame
        ' then prints the count without adding to it, and clears the flag.
        Dim LastRepeat As Boolean = False

        ' With On Error Resume Next, a runtime error in any statement, such as a SpyBuffer read
        ' out of range, is passed over and the next statement runs, so the decode does not stop.
        On Error Resume Next
        rtbSpy.Text = ""
        ' Paired with ResumeLayout after the loop, so layout is held off while each line is
        ' appended.
        rtbSpy.SuspendLayout()

        ' The numbering restarts at 0 on each call because the box is rebuilt from scratch.
        FrameNo = 0
        ' The last start index is Index - 7, so a frame read at i can reach i + 6 and still stay
        ' at or below Index - 1.
        For i As Integer = 0 To Index - 7
            ' Header start
            b0 = SpyBuffer(i + 0)
            ' Only a 55 followed by 83 starts a frame; any other byte is stepped over one at a
            ' time.
            If b0 = &H55 Then
                b1 = SpyBuffer(i + 1)
                If b1 = &H83 Then
                    b2 = SpyBuffer(i + 2)
                    b3 = SpyBuffer(i + 3)
                    b4 = SpyBuffer(i + 4)
                    b5 = SpyBuffer(i + 5)
                    Value = SpyBuffer(i + 3)


                    ' Builds the line prefix: the frame number right-aligned in five characters,
                    ' then b2..b5 as two-digit uppercase hex. Example: frame 7 with bytes 23 21 00
                    ' 00 gives "    7 - 23 21 00 00".
                    strTmp = modCommon.RightStr("     " + Format$(FrameNo), 5) + " - " + modCommon.RightStr("00" + Hex(b2), 2) + " " + modCommon.RightStr("00" + Hex(b3), 2) + " " + modCommon.RightStr("00" + Hex(b4), 2) + " " + modCommon.RightStr("00" + Hex(b5), 2)
                    ' Counts every header found, including frames hidden later by a checkbox, so
                    ' hidden frames leave gaps in the numbering.
                    FrameNo = FrameNo + 1

                    ' b2 selects the label and color; most cases first check their checkbox and
                    ' jump to NextFrame, writing nothing, when it is cleared.
                    Select Case b2
                        Case &H0
                            ' An all-zero payload is the "no message" line; a 00 kind with any
                            ' other payload becomes Unknown and is written whatever the checkboxes
                            ' say.
                            If (b3 = &H0 And b4 = &H0 And b5 = 0) Then
                                If frm.chkDFCPNone.Checked = False Then GoTo NextFrame
                                c = Color.Gray
                                ' Once a self-polling frame has set Repeats (it is no longer -1),
                                ' each empty frame shows a running count.
                                If Repeats <> -1 Then
                                    ' Example: self-polling Value 0x20 sets Repeats to 2 and
                                    ' LastRepeat to False, so the following empty frames show 3, 4
                                    ' and so on. Value 0x21 sets Repeats to 3 and LastRepeat to
                                    ' True, so the first empty frame still shows 3 and the next
                                    ' shows 4.
                                    If LastRepeat = False Then Repeats = Repeats + 1
                                    LastRepeat = False
                                    strTmp = strTmp & LMsg(LMsgNum.LMSG_NOMESSAGE) & " (" & Format(Repeats) & ")"
                                Else
                                    strTmp = strTmp & LMsg(LMsgNum.LMSG_NOMESSAGE)
                                End If
                                ' The count wraps: once it reaches 16 it is printed and then reset
                                ' to 0, so the next empty frame shows 1.
                                If Repeats >= 16 Then Repeats = 0
                            Else
                                c = Color.Black
                                strTmp = strTmp & LMsg(LMsgNum.LMSG_UNKNOWN)
                            End If
                        Case &H10, &H12, &H13
                            If frm.chkDFCPCommand.Checked = False Then GoTo NextFrame
                            c = Color.DarkGreen
                            ' Command, input variation, ID and reset kinds print Value, the byte
                            ' at i+3, in decimal.
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_COMMAND) & Format(Value)
                        Case &H20
                            If frm.chkDFCPTX3.Checked = False Then GoTo NextFrame
                            c = Color.Red
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_INPUTVARIATON) & Format(Value)
                        Case &H23
                            If frm.chkDFCPSelfPolling.Checked = False Then GoTo NextFrame
                            ' Repeats is Value divided by 16 and rounded up, for Value 1 and more.
                            ' The second number is 1250 plus 250 for each step of (Value - 1) Mod
                            ' 16. Example: Value 20 gives (19 \ 16) + 1 = 2 and 1250 + 250 * 3 =
                            ' 2000, printed as "20 (2 - 2000)".
                            Repeats = ((Value - 1) \ 16) + 1
                            c = Color.Blue
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_SELFPOLLING) & Format(Value) & " (" & Format(Repeats) & " - " & Format(1250 + 250 * (((Value - 1)) Mod 16)) & ")"
                            ' LastRepeat is True unless Value is a multiple of 16; for 20 (0x14)
                            ' it is True.
                            If (Value And &HF) <> 0 Then LastRepeat = True Else LastRepeat = False
                        Case &H2E
                            If frm.chkDFCPClock.Checked = False Then GoTo NextFrame
                            c = Color.Black
                            ' DecodeDate gets the bytes at i+4 and i+5 along with d, t and m;
                            ' whatever those three hold afterwards is printed as two-digit fields
                            ' joined by slashes, in the order d/t/m.
                            DecodeDate(SpyBuffer(i + 4), SpyBuffer(i + 5), d, t, m)
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_DATE) & RightStr("00" + Format(d), 2) & "/" & RightStr("00" + Format(t), 2) & "/" & RightStr("00" + Format(m), 2)
                        Case &H2F
                            If frm.chkDFCPClock.Checked = False Then GoTo NextFrame
                            c = Color.Black
                            ' Takes the same two bytes but passes the variables in the order d, m,
                            ' t; d then picks the weekday name, and m and t follow as two-digit
                            ' fields after colons.
                            DecodeTime(SpyBuffer(i + 4), SpyBuffer(i + 5), d, m, t)
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_TIME)
                            ' A d outside 0 to 6 adds no weekday name, so the label runs straight
                            ' into the colon-separated fields.
                            Select Case d
                                Case 0
                                    strTmp = strTmp & LMsg(LMsgNum.LMSG_MONDAY)
                                Case 1
                                    strTmp = strTmp & LMsg(LMsgNum.LMSG_TUESDAY)
                                Case 2
                                    strTmp = strTmp & LMsg(LMsgNum.LMSG_WEDNESDAY)
                                Case 3
                                    strTmp = strTmp & LMsg(LMsgNum.LMSG_THURSDAY)
                                Case 4
                                    strTmp = strTmp & LMsg(LMsgNum.LMSG_FRIDAY)
                                Case 5
                                    strTmp = strTmp & LMsg(LMsgNum.LMSG_SATURDAY)
                                Case 6
                                    strTmp = strTmp & LMsg(LMsgNum.LMSG_SUNDAY)
                            End Select
                            strTmp = strTmp & ":" & RightStr("00" + Format(m), 2) & ":" & RightStr("00" + Format(t), 2)
                        Case &H30
                            If frm.chkDFCPPolling.Checked = False Then GoTo NextFrame
                            ' Polling in and polling out reset the empty-frame count to 0; DFCC
                            ' polling (0x33) leaves it unchanged.
                            Repeats = 0
                            c = Color.Magenta
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_POLLINGIN) & Format(Value)
                        Case &H31
                            If frm.chkDFCPPolling.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.Magenta
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_POLLINGOUT) & Format(Value)
                        Case &H33
                            If frm.chkDFCPPolling.Checked = False Then GoTo NextFrame
                            c = Color.Magenta
                            ' Shows the high nibble minus 4, masked to 0 to 15. Example: Value
                            ' 0x53 gives 5 - 4 = 1, and Value 0x33 gives -1 And 15 = 15.
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_POLLINGDFCC) & Format(((Value \ 16) - 4) And 15)
                        Case &H42
                            If frm.chkDFCPMemory.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.DarkBlue
                            ' Same scheme with an offset of 2: Value 0x23 gives 0, and Value 0x13
                            ' gives -1 And 15 = 15.
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_DFCKXMEMORYREAD) & Format(((Value \ 16) - 2) And 15)
                        Case &H45
                            If frm.chkDFCPMemory.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.DarkBlue
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_DFCKXMEMORYWRITE) & Format(((Value \ 16) - 2) And 15)
                        Case &H46
                            If frm.chkDFCPMemory.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.DarkBlue
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_INXMEMORYREAD) & Format(Value)
                        Case &H47
                            If frm.chkDFCPMemory.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.DarkBlue
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_INXMEMORYWRITE) & Format(Value)
                        Case &H48
                            If frm.chkDFCPMemory.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.DarkBlue
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_OUTXMEMORYREAD) & Format(Value)
                        Case &H49
                            If frm.chkDFCPMemory.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.DarkBlue
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_OUTXMEMORYWRITE) & Format(Value)
                        Case &H4C
                            If frm.chkDFCPMemory.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.DarkBlue
                            ' No offset here: only the high nibble is shown, so Value 0x5A gives
                            ' 5.
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_DFCLXMEMORYREAD) & Format(((Value \ 16) And 15))
                        Case &H4D
                            If frm.chkDFCPMemory.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.DarkBlue
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_DFCLXMEMORYWRITE) & Format(((Value \ 16) And 15))
                        Case &H50, &H60
                            If frm.chkDFCPMemory.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.DarkBlue
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_INMEMORYREAD) & Format(Value)
                        Case &H51, &H61
                            If frm.chkDFCPMemory.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.DarkBlue
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_OUTMEMORYREAD) & Format(Value)
                        Case &H52, &H62
                            If frm.chkDFCPMemory.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.DarkBlue
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_DFCKMEMORYREAD) & Format(((Value \ 16) - 2) And 15)
                        Case &H53, &H63
                            If frm.chkDFCPMemory.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.DarkBlue
                            ' b3 equals Value here. 0x33 is the DFSC form with no number. 0x53
                            ' through 0xD3 inclusive show the high nibble minus 4, which is 1 to
                            ' 9. Any other byte turns the line black and labels it Unknown.
                            Select Case b3
                                Case &H33
                                    strTmp = strTmp & LMsg(LMsgNum.LMSG_DFSCMEMORYREAD)
                                Case &H53 To &HD3
                                    strTmp = strTmp & LMsg(LMsgNum.LMSG_DFCCMEMORYREAD) & Format(((Value \ 16) - 4) And 15)
                                Case Else
                                    c = Color.Black
                                    strTmp = strTmp & LMsg(LMsgNum.LMSG_UNKNOWN)
                            End Select
                        Case &H54, &H64
                            If frm.chkDFCPMemory.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.DarkBlue
                            Select Case b3
                                Case &H33
                                    strTmp = strTmp & LMsg(LMsgNum.LMSG_DFSCMEMORYWRITE)
                                Case &H53 To &HD3
                                    strTmp = strTmp & LMsg(LMsgNum.LMSG_DFCCMEMORYWRITE) & Format(((Value \ 16) - 4) And 15)
                                Case Else
                                    c = Color.Black
                                    strTmp = strTmp & LMsg(LMsgNum.LMSG_UNKNOWN)
                            End Select
                        Case &H55, &H65
                            If frm.chkDFCPMemory.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.DarkBlue
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_DFCKMEMORYWRITE) & Format(((Value \ 16) - 2) And 15)
                        Case &H56, &H58, &H66
                            If frm.chkDFCPMemory.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.DarkBlue
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_INMEMORYWRITE) & Format(Value)
                        Case &H57, &H59, &H67
                            If frm.chkDFCPMemory.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.DarkBlue
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_OUTMEMORYWRITE) & Format(Value)
                        Case &H5A
                            If frm.chkDFCPMemory.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.DarkBlue
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_INRAM18MEMORYREAD) & Format(Value)
                        Case &H5B
                            If frm.chkDFCPMemory.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.DarkBlue
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_INRAM18MEMORYWRITE) & Format(Value)
                        Case &H5E
                            If frm.chkDFCPMemory.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.DarkBlue
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_OUTRAM18MEMORYREAD) & Format(Value)
                        Case &H5F
                            If frm.chkDFCPMemory.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.DarkBlue
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_OUTRAM18MEMORYWRITE) & Format(Value)
                        Case &H68
                            If frm.chkDFCPClock.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.Red
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_DATEREAD)
                        Case &H69
                            If frm.chkDFCPClock.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.Red
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_DATEWRITE)
                        Case &H6A
                            If frm.chkDFCPClock.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.Red
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_TIMEREAD)
                        Case &H6B
                            If frm.chkDFCPClock.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.Red
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_TIMEWRITE)
                        Case &H5C, &H6C
                            If frm.chkDFCPMemory.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.DarkBlue
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_DFCLMEMORYREAD) & Format(((Value \ 16)) And 15)
                        Case &H5D, &H6D
                            If frm.chkDFCPMemory.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.DarkBlue
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_DFCLMEMORYWRITE) & Format(((Value \ 16)) And 15)
                        Case &H6E
                            If frm.chkDFCPID.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.Cyan
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_INID) & Format(Value)
                        Case &H6F
                            If frm.chkDFCPID.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.Cyan
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_OUTID) & Format(Value)
                        Case &H70
                            If frm.chkDFCPBoot.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.DarkBlue
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_INBOOT)
                        Case &H71
                            If frm.chkDFCPBoot.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.DarkBlue
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_OUTBOOT)
                        Case &H72
                            If frm.chkDFCPBoot.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.DarkBlue
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_DFCKBOOT) & Format(((Value \ 16) - 2) And 15)
                        Case &H73
                            If frm.chkDFCPBoot.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.DarkBlue
                            Select Case b3
                                Case &H33
                                    strTmp = strTmp & LMsg(LMsgNum.LMSG_DFSCBOOT)
                                Case &H53 To &HD3
                                    strTmp = strTmp & LMsg(LMsgNum.LMSG_DFCCBOOT) & Format(((Value \ 16) - 4) And 15)
                                Case Else
                                    c = Color.Black
                                    strTmp = strTmp & LMsg(LMsgNum.LMSG_UNKNOWN)
                            End Select
                        Case &H74
                            If frm.chkDFCPBoot.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.DarkBlue
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_DFCLBOOT) & Format(((Value \ 16)) And 15)
                        ' Acknowledge frames leave Repeats unchanged, so an acknowledge between
                        ' empty frames does not restart their count.
                        Case &HB0, &HB1, &HB3, &HC2, &HC6, &HC8, &HCC, &HD0, &HD1, &HD2, &HD3, &HDA, &HDC, &HDE, &HE0, &HE1, &HE2, &HE3, &HE8, &HEA, &HEC, &HEE, &HEF
                            If frm.chkDFCPAcknowledge.Checked = False Then GoTo NextFrame
                            c = Color.Black
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_ACKNOWLEDGE)
                        Case &HF0, &HF3
                            If frm.chkDFCPProgram.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.Brown
                            ' Address programming is the only kind that prints the byte at i+4
                            ' instead of the one at i+3.
                            Value = SpyBuffer(i + 4)
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_ADDRESSPROGRAMMMING) & Format(Value)
                        ' The serial number and address reset kinds (F8, F9, FA, FC) have no
                        ' checkbox and are always written.
                        Case &HF8
                            Repeats = 0
                            c = Color.Orange
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_SERIALNUMBERDRQ)
                        Case &HF9
                            Repeats = 0
                            c = Color.DarkGray
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_SERIALNUMBERACK)
                        Case &HFA
                            Repeats = 0
                            c = Color.Brown
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_SERIALNUMBERSET)
                        Case &HFC
                            Repeats = 0
                            c = Color.Red
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_ADDRESSRESET)
                        Case &HFE
                            If frm.chkDFCPReset.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.Yellow
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_INRESET) & Format(Value)
                        Case &HFF
                            If frm.chkDFCPReset.Checked = False Then GoTo NextFrame
                            Repeats = 0
                            c = Color.Yellow
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_OUTRESET) & Format(Value)
                        ' Kinds not matched above are always written and restart the empty-frame
                        ' count.
                        Case Else
                            Repeats = 0
                            c = Color.Black
                            strTmp = strTmp & LMsg(LMsgNum.LMSG_UNKNOWN)
                    End Select

                    ' Moving the caret to the end before setting SelectionColor makes the color
                    ' apply only to the text inserted next; assigning SelectedText then appends
                    ' the line at that point.
                    rtbSpy.SelectionStart = rtbSpy.TextLength
                    rtbSpy.SelectionColor = c
                    rtbSpy.SelectedText = strTmp & vbCrLf

                    ' Go to next frame
                    i = i + 6
                End If
            End If
' For a written frame, the i + 6 above plus Next moves i past the seven frame bytes; a frame
' hidden by its checkbox jumps here directly, so the scan resumes at i + 1.
NextFrame:
        Next

        ' Ends the layout suspension taken before the loop.
        rtbSpy.ResumeLayout()

    End Sub

End Module
