' Copies user-entered text from clsCompiler.UserDefine into the numbered Description slots of the
' object passed in. The ID byte picks which lines, points and third index are read and which slot
' each value lands in. Several IDs read consecutive lines starting at a, so those cases first cap
' a to keep the highest line read at 255 or below. The form's Map array is read for two IDs. Slots
' are only written, never cleared, so text from an earlier call survives wherever the new source
' is empty.
Imports LorvoNia

Partial Public Class frmGroup
    Inherits Form

#Region "Methods - Public - UpdateDescription"

    ''' <summary>
    ''' NewDFXX is typed Object, so each Description(n) assignment is resolved late, at run time.
    ''' The target must expose an indexed Description that accepts every slot number the chosen case
    ''' writes, or the call fails. a is always the first UserDefine index (the line), the point
    ''' number is second, and 0, 1 or 2 is third.
    ''' </summary>
    Sub UpdateDescription(ByVal NewDFXX As Object, ByVal a As Byte, ByVal ID As Byte)
        ' A - RELAY NO.
        Dim u As Integer

        ' There is no Case Else, so an ID not listed here leaves NewDFXX untouched.
        Select Case ID
            ' Points 1 to 4 of line a under third index 0 go to slots 1 to 4.
            Case 65, 161   ' PROFILE CHANGE CASE
                For u = 1 To 4
                    ' A slot is written only when the text is non-empty, so a point without user
                    ' text keeps whatever the target already held. The same read-then-assign
                    ' pattern repeats in every case below.
                    If clsCompiler.UserDefine(a, u, 0) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a, u, 0)
                    End If
                Next

            ' Points 1 to 15 fill slots 1 to 15; slot 16 is not written.
            Case 113
                For u = 1 To 15
                    If clsCompiler.UserDefine(a, u, 0) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a, u, 0)
                    End If
                Next

            ' All 16 points of line a fill slots 1 to 16.
            Case 16
                For u = 1 To 16
                    If clsCompiler.UserDefine(a, u, 0) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a, u, 0)
                    End If
                Next

            ' Only point 1 of line a under third index 0 is copied, into slot 1.
            Case 24, 40, 56, 195, 248
                If clsCompiler.UserDefine(a, 1, 0) <> "" Then
                    NewDFXX.Description(1) = clsCompiler.UserDefine(a, 1, 0)
                End If

            Case 58  ' SINGLE LV
                ' a > 1 keeps the index a - 1 at 1 or above; with a = 1 nothing is written.
                If a > 1 Then
                    ' The branch is skipped when the line before a has ID 42 on its Inp or Out
                    ' side. ID 42 belongs to the case further down that also reads the lines after
                    ' its own line.
                    If (Map(a - 1).Inp.ID <> 42) And (Map(a - 1).Out.ID <> 42) Then
                        If clsCompiler.UserDefine(a, 1, 0) <> "" Then
                            NewDFXX.Description(1) = clsCompiler.UserDefine(a, 1, 0)
                        End If
                    End If
                End If

            Case 213
                If a > 1 Then
                    ' Same check as for ID 58, but against ID 197, which belongs to the same later
                    ' case as ID 42.
                    If (Map(a - 1).Inp.ID <> 197) And (Map(a - 1).Out.ID <> 197) Then
                        If clsCompiler.UserDefine(a, 1, 0) <> "" Then
                            NewDFXX.Description(1) = clsCompiler.UserDefine(a, 1, 0)
                        End If
                    End If
                End If


            ' Same four-point copy as above, but it reads third index 2.
            Case 127
                For u = 1 To 4
                    If clsCompiler.UserDefine(a, u, 2) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a, u, 2)
                    End If
                Next
            Case 136, 152
                ' The cap keeps a + 1 within 255; with a = 255 nothing is written, not even slot
                ' 1.
                If a > 254 Then Exit Select
                If clsCompiler.UserDefine(a, 1, 0) <> "" Then
                    NewDFXX.Description(1) = clsCompiler.UserDefine(a, 1, 0)
                End If
                ' Point 1 of the next line fills slot 2, so the two slots come from two
                ' consecutive lines.
                If clsCompiler.UserDefine(a + 1, 1, 0) <> "" Then
                    NewDFXX.Description(2) = clsCompiler.UserDefine(a + 1, 1, 0)
                End If


            Case 145  ' DELAY
                ' The cap keeps a + 1, the highest line read, within 255.
                If a > 254 Then Exit Select
                For u = 1 To 4
                    If clsCompiler.UserDefine(a, u, 0) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a, u, 0)
                    End If
                    ' Line a fills slots 1 to 4 and line a + 1 fills slots 5 to 8. For example, u
                    ' = 3 puts point 3 of line a + 1 into slot 7.
                    If clsCompiler.UserDefine(a + 1, u, 0) <> "" Then
                        NewDFXX.Description(4 + u) = clsCompiler.UserDefine(a + 1, u, 0)
                    End If
                Next

            Case 25  ' OR
                If a > 254 Then Exit Select
                ' Points 1 to 4 of line a go to slots 1 to 4 under third index 0 and to slots 7 to
                ' 10 under third index 1. Point 1 of line a + 1 goes to slots 5 and 11, and point
                ' 1 of line a + 2 goes to slots 6 and 12.
                For u = 1 To 4
                    If clsCompiler.UserDefine(a, u, 0) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a, u, 0)
                    End If
                    If clsCompiler.UserDefine(a, u, 1) <> "" Then
                        NewDFXX.Description(u + 6) = clsCompiler.UserDefine(a, u, 1)
                    End If
                Next

                If clsCompiler.UserDefine(a + 1, 1, 0) <> "" Then
                    NewDFXX.Description(5) = clsCompiler.UserDefine(a + 1, 1, 0)
                End If

                If clsCompiler.UserDefine(a + 1, 1, 1) <> "" Then
                    NewDFXX.Description(11) = clsCompiler.UserDefine(a + 1, 1, 1)
                End If

                ' This second cap comes after the a + 1 reads. So a = 254 still fills slots 1 to 5
                ' and 7 to 11, but leaves slots 6 and 12 as they were.
                If a > 253 Then Exit Select
                If clsCompiler.UserDefine(a + 2, 1, 0) <> "" Then
                    NewDFXX.Description(6) = clsCompiler.UserDefine(a + 2, 1, 0)
                End If
                If clsCompiler.UserDefine(a + 2, 1, 1) <> "" Then
                    NewDFXX.Description(12) = clsCompiler.UserDefine(a + 2, 1, 1)
                End If


            Case 21, 85  ' LEVEL DEPENDENT
                ' a + 3 is the highest line read, so a is capped at 252.
                If a > 252 Then Exit Select
                ' Point u of line a + k lands in slot 4k + u, giving slots 1 to 16. For example,
                ' point 3 of line a + 2 goes to slot 11.
                For u = 1 To 4
                    If clsCompiler.UserDefine(a, u, 0) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a, u, 0)
                    End If

                    If clsCompiler.UserDefine(a + 1, u, 0) <> "" Then
                        NewDFXX.Description(4 + u) = clsCompiler.UserDefine(a + 1, u, 0)
                    End If

                    If clsCompiler.UserDefine(a + 2, u, 0) <> "" Then
                        NewDFXX.Description(8 + u) = clsCompiler.UserDefine(a + 2, u, 0)
                    End If

                    If clsCompiler.UserDefine(a + 3, u, 0) <> "" Then
                        NewDFXX.Description(12 + u) = clsCompiler.UserDefine(a + 3, u, 0)
                    End If
                Next

            Case 165  ' LEVEL DEPENDENT 2
                If a > 252 Then Exit Select
                ' Same layout widened to 16 points per line: slot 16k + u, giving slots 1 to 64.
                ' For example, point 16 of line a + 3 goes to slot 64.
                For u = 1 To 16
                    If clsCompiler.UserDefine(a, u, 0) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a, u, 0)
                    End If

                    If clsCompiler.UserDefine(a + 1, u, 0) <> "" Then
                        NewDFXX.Description(16 + u) = clsCompiler.UserDefine(a + 1, u, 0)
                    End If

                    If clsCompiler.UserDefine(a + 2, u, 0) <> "" Then
                        NewDFXX.Description(32 + u) = clsCompiler.UserDefine(a + 2, u, 0)
                    End If

                    If clsCompiler.UserDefine(a + 3, u, 0) <> "" Then
                        NewDFXX.Description(48 + u) = clsCompiler.UserDefine(a + 3, u, 0)
                    End If
                Next

            Case 69   ' L/D RIGHT
                If ((a - 1) Mod 4) <> 0 Then Exit Select
                If a > 252 Then Exit Select
                For u = 1 To 4
                    If clsCompiler.UserDefine(a, u, 0) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a, u, 0)
                    End If

                    ' Line a reads third index 0, but lines a + 1 to a + 3 read third index 2. The
                    ' slots follow the 4k + u layout.
                    If clsCompiler.UserDefine(a + 1, u, 2) <> "" Then
                        NewDFXX.Description(4 + u) = clsCompiler.UserDefine(a + 1, u, 2)
                    End If

                    If clsCompiler.UserDefine(a + 2, u, 2) <> "" Then
                        NewDFXX.Description(8 + u) = clsCompiler.UserDefine(a + 2, u, 2)
                    End If

                    If clsCompiler.UserDefine(a + 3, u, 2) <> "" Then
                        NewDFXX.Description(12 + u) = clsCompiler.UserDefine(a + 3, u, 2)
                    End If
                Next

                ' TO FLOW TIME
            Case 133, 149
                ' Same alignment rule and cap as the ID 69 case.
                If ((a - 1) Mod 4) <> 0 Then Exit Select
                If a > 252 Then Exit Select
                For u = 1 To 4
                    If clsCompiler.UserDefine(a, u, 0) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a, u, 0)
                    End If

                    If clsCompiler.UserDefine(a + 1, u, 0) <> "" Then
                        NewDFXX.Description(4 + u) = clsCompiler.UserDefine(a + 1, u, 0)
                    End If

                    ' Lines a and a + 1 use third index 0, while lines a + 2 and a + 3 use third
                    ' index 2.
                    If clsCompiler.UserDefine(a + 2, u, 2) <> "" Then
                        NewDFXX.Description(8 + u) = clsCompiler.UserDefine(a + 2, u, 2)
                    End If

                    If clsCompiler.UserDefine(a + 3, u, 2) <> "" Then
                        NewDFXX.Description(12 + u) = clsCompiler.UserDefine(a + 3, u, 2)
                    End If
                Next


            Case 32  ' VOLUME
                ' The 16 points of line a under third index 1 fill slots 1 to 16.
                For u = 1 To 16
                    If clsCompiler.UserDefine(a, u, 1) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a, u, 1)
                    End If
                Next

            Case 34, 36, 52 ' TRACKING SPEAKER
                ' Only points 1 and 2 under third index 1 are copied, into slots 1 and 2.
                For u = 1 To 2
                    If clsCompiler.UserDefine(a, u, 1) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a, u, 1)
                    End If
                Next

            Case 66, 82 ' TRACKING ALL
                For u = 1 To 4
                    If clsCompiler.UserDefine(a, u, 1) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a, u, 1)
                    End If
                Next

            Case 19, 35, 51, 67, 83, 99
                ' Point 1 under third index 1 is the only value read.
                If clsCompiler.UserDefine(a, 1, 1) <> "" Then
                    NewDFXX.Description(1) = clsCompiler.UserDefine(a, 1, 1)
                End If


            Case 243  ' PROGRAM PLAY
                For u = 1 To 2
                    If clsCompiler.UserDefine(a, u, 1) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a, u, 1)
                    End If
                Next

            Case 227
                ' Only points 1, 6, 11 and 16 under third index 1 are copied, each into the slot
                ' with the same number. The slots in between keep their old text.
                If clsCompiler.UserDefine(a, 1, 1) <> "" Then
                    NewDFXX.Description(1) = clsCompiler.UserDefine(a, 1, 1)
                End If
                If clsCompiler.UserDefine(a, 6, 1) <> "" Then
                    NewDFXX.Description(6) = clsCompiler.UserDefine(a, 6, 1)
                End If
                If clsCompiler.UserDefine(a, 11, 1) <> "" Then
                    NewDFXX.Description(11) = clsCompiler.UserDefine(a, 11, 1)
                End If

                If clsCompiler.UserDefine(a, 16, 1) <> "" Then
                    NewDFXX.Description(16) = clsCompiler.UserDefine(a, 16, 1)
                End If

            Case 63, 117, 130 ' SCENE 
                ' Third index 0 fills slots 1 to 4, and the next loop puts third index 1 into
                ' slots 5 to 8.
                For u = 1 To 4
                    If clsCompiler.UserDefine(a, u, 0) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a, u, 0)
                    End If
                Next
                For u = 1 To 4
                    If clsCompiler.UserDefine(a, u, 1) <> "" Then
                        NewDFXX.Description(u + 4) = clsCompiler.UserDefine(a, u, 1)
                    End If
                Next

            Case 68  ' ROOM TIMER
                For u = 1 To 4
                    If clsCompiler.UserDefine(a, u, 0) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a, u, 0)
                    End If
                Next
                ' After the four third-index-0 points, only points 1 and 2 under third index 1
                ' follow, into slots 5 and 6.
                For u = 1 To 2
                    If clsCompiler.UserDefine(a, u, 1) <> "" Then
                        NewDFXX.Description(u + 4) = clsCompiler.UserDefine(a, u, 1)
                    End If
                Next

            Case 57, 217  ' TMATOR
                ' Slots are packed without gaps. Points 1 to 6 under third index 0 go to slots 1
                ' to 6 and point 15 goes to slot 7. Points 1 to 6 under third index 1 go to slots
                ' 8 to 13, point 11 to slot 14, and points 13 to 15 to slots 15 to 17.
                For u = 1 To 6
                    If clsCompiler.UserDefine(a, u, 0) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a, u, 0)
                    End If
                Next u

                If (clsCompiler.UserDefine(a, 15, 0) <> "") Then
                    NewDFXX.Description(7) = clsCompiler.UserDefine(a, 15, 0)
                End If

                For u = 1 To 6
                    If clsCompiler.UserDefine(a, u, 1) <> "" Then
                        NewDFXX.Description(u + 7) = clsCompiler.UserDefine(a, u, 1)
                    End If
                Next u

                If (clsCompiler.UserDefine(a, 11, 1) <> "") Then
                    NewDFXX.Description(14) = clsCompiler.UserDefine(a, 11, 1)
                End If

                ' The offset u + 2 maps point 13 to slot 15 and point 15 to slot 17.
                For u = 13 To 15
                    If clsCompiler.UserDefine(a, u, 1) <> "" Then
                        NewDFXX.Description(u + 2) = clsCompiler.UserDefine(a, u, 1)
                    End If
                Next
            Case 181  ' CTRL BUTTON
                ' Points 1 to 8 under third index 0 fill slots 1 to 8.
                For u = 1 To 8
                    If clsCompiler.UserDefine(a, u, 0) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a, u, 0)
                    End If
                Next
            Case 10  ' Group ID
                ' Slots 1 to 8 come from third index 0 and slots 9 to 16 from third index 1, both
                ' for points 1 to 8.
                For u = 1 To 8
                    If clsCompiler.UserDefine(a, u, 0) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a, u, 0)
                    End If
                Next

                For u = 1 To 8
                    If clsCompiler.UserDefine(a, u, 1) <> "" Then
                        NewDFXX.Description(u + 8) = clsCompiler.UserDefine(a, u, 1)
                    End If
                Next

                ' AVR
            Case 74
                ' Points 1 to 4 under third index 0 and 1 fill slots 1 to 8. Points 5 to 8 under
                ' third index 2 fill slots 9 to 12 through u + 4.
                For u = 1 To 4
                    If clsCompiler.UserDefine(a, u, 0) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a, u, 0)
                    End If
                Next

                For u = 1 To 4
                    If clsCompiler.UserDefine(a, u, 1) <> "" Then
                        NewDFXX.Description(u + 4) = clsCompiler.UserDefine(a, u, 1)
                    End If
                Next

                For u = 5 To 8
                    If clsCompiler.UserDefine(a, u, 2) <> "" Then
                        NewDFXX.Description(u + 4) = clsCompiler.UserDefine(a, u, 2)
                    End If
                Next

            Case 26, 90 ' RELAY INTERLOCK
                ' Point 1 under third index 1 goes to slot 1.
                If clsCompiler.UserDefine(a, 1, 1) <> "" Then
                    NewDFXX.Description(1) = clsCompiler.UserDefine(a, 1, 1)
                End If

            Case 147
                For u = 1 To 2
                    If clsCompiler.UserDefine(a, u, 1) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a, u, 1)
                    End If
                Next

            Case 232
                ' The cap matches line a + 3 as the highest line read. Slots 1 to 4 and 7 to 12
                ' are not written in this case.
                If a > 252 Then Exit Select
                ' Points 1 and 2 of line a + 3 go to slots 5 and 6.
                For u = 1 To 2
                    If clsCompiler.UserDefine(a + 3, u, 0) <> "" Then
                        NewDFXX.Description(u + 4) = clsCompiler.UserDefine(a + 3, u, 0)
                    End If
                Next

                ' Output point 1 of lines a and a + 1 goes to slots 13 and 14.
                For u = 1 To 2
                    If clsCompiler.UserDefine(a + u - 1, 1, 1) <> "" Then
                        NewDFXX.Description(u + 12) = clsCompiler.UserDefine(a + u - 1, 1, 1)
                    End If
                Next

            Case 191 ' AV ROUTER 4
                ' The cap keeps a + 3, the highest line read, within 255.
                If a > 252 Then Exit Select
                ' Point 1 of lines a, a + 1 and a + 2 goes to slots 1 to 3.
                For u = 1 To 3
                    If clsCompiler.UserDefine(a + u - 1, 1, 0) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a + u - 1, 1, 0)
                    End If
                Next

                ' Points 1 to 8 of line a + 3 fill slots 5 to 12, leaving slot 4 unchanged.
                For u = 1 To 8
                    If clsCompiler.UserDefine(a + 3, u, 0) <> "" Then
                        NewDFXX.Description(u + 4) = clsCompiler.UserDefine(a + 3, u, 0)
                    End If
                Next

                ' Point 1 under third index 1 of lines a + 1 to a + 3 fills slots 13 to 15; slot
                ' 16 is not written.
                For u = 1 To 3
                    If clsCompiler.UserDefine(a + u, 1, 1) <> "" Then
                        NewDFXX.Description(u + 12) = clsCompiler.UserDefine(a + u, 1, 1)
                    End If
                Next


            Case 42, 159, 197 ' AUDIO ROUTER AUDIO
                ' The highest line read is a + 4, hence the cap at 251.
                If a > 251 Then Exit Select
                ' Points 1 to 15 of line a go to slots 1 to 15. Slots 16 and 18 are never written
                ' in this case.
                For u = 1 To 15
                    If clsCompiler.UserDefine(a, u, 0) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a, u, 0)
                    End If
                Next

                If clsCompiler.UserDefine(a + 1, 1, 0) <> "" Then
                    NewDFXX.Description(17) = clsCompiler.UserDefine(a + 1, 1, 0)
                End If

                ' Point 1 under third index 1 of lines a + 1 to a + 4 fills slots 19 to 22. For
                ' example, u = 4 reads line a + 4 into slot 22.
                For u = 1 To 4
                    If clsCompiler.UserDefine(a + u, 1, 1) <> "" Then
                        NewDFXX.Description(u + 18) = clsCompiler.UserDefine(a + u, 1, 1)
                    End If
                Next
            Case 138 ' VIDEO ROUTER 1
                ' The cap keeps a + 1, the highest line read, within 255.
                If a > 254 Then Exit Select
                For u = 1 To 16
                    If clsCompiler.UserDefine(a, u, 0) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a, u, 0)
                    End If
                Next

                ' Slots 17 and 18 take point 1 of line a + 1 under third index 0 and 1
                ' respectively.
                If clsCompiler.UserDefine(a + 1, 1, 0) <> "" Then
                    NewDFXX.Description(17) = clsCompiler.UserDefine(a + 1, 1, 0)
                End If

                If clsCompiler.UserDefine(a + 1, 1, 1) <> "" Then
                    NewDFXX.Description(18) = clsCompiler.UserDefine(a + 1, 1, 1)
                End If
            Case 106 ' VIDEO ROUTER 2
                ' The last loop reads up to line a + 6, hence the cap at 249.
                If a > 249 Then Exit Select
                For u = 1 To 15
                    If clsCompiler.UserDefine(a, u, 0) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a, u, 0)
                    End If
                Next

                If clsCompiler.UserDefine(a + 1, 1, 0) <> "" Then
                    NewDFXX.Description(17) = clsCompiler.UserDefine(a + 1, 1, 0)
                End If

                ' Slot 18 and point 1 of line a + 2 under third index 0 are skipped in this case.
                If clsCompiler.UserDefine(a + 3, 1, 0) <> "" Then
                    NewDFXX.Description(20) = clsCompiler.UserDefine(a + 3, 1, 0)
                End If

                If clsCompiler.UserDefine(a + 4, 1, 0) <> "" Then
                    NewDFXX.Description(21) = clsCompiler.UserDefine(a + 4, 1, 0)
                End If

                ' This loop fills slots 19 to 24 and runs after the single reads above. When their
                ' text is non-empty, point 1 of lines a + 2 and a + 3 under third index 1 replaces
                ' slots 20 and 21, which were just set from lines a + 3 and a + 4.
                For u = 1 To 6
                    If clsCompiler.UserDefine(a + u, 1, 1) <> "" Then
                        NewDFXX.Description(u + 18) = clsCompiler.UserDefine(a + u, 1, 1)
                    End If
                Next

            Case 89    ' DVX SWITCH MATRIX
                ' The cap keeps a + 3, the highest line read, within 255.
                If a > 252 Then Exit Select

                ' For line a, the slot number equals the point number: points 1, 2, 8 to 10, 12
                ' and 15 are copied.
                For u = 1 To 2
                    If clsCompiler.UserDefine(a, u, 0) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a, u, 0)
                    End If
                Next

                For u = 1 To 3
                    If clsCompiler.UserDefine(a, u + 7, 0) <> "" Then
                        NewDFXX.Description(u + 7) = clsCompiler.UserDefine(a, u + 7, 0)
                    End If
                Next

                If clsCompiler.UserDefine(a, 12, 0) <> "" Then
                    NewDFXX.Description(12) = clsCompiler.UserDefine(a, 12, 0)
                End If

                If clsCompiler.UserDefine(a, 15, 0) <> "" Then
                    NewDFXX.Description(15) = clsCompiler.UserDefine(a, 15, 0)
                End If

                ' Slot 17 comes from line a + 1 and slot 22 from line a + 2. The loop below fills
                ' slots 18 to 20 from point 1 under third index 1 of lines a + 1 to a + 3.
                If clsCompiler.UserDefine(a + 1, 1, 0) <> "" Then
                    NewDFXX.Description(17) = clsCompiler.UserDefine(a + 1, 1, 0)
                End If

                If clsCompiler.UserDefine(a + 2, 1, 0) <> "" Then
                    NewDFXX.Description(22) = clsCompiler.UserDefine(a + 2, 1, 0)
                End If

                For u = 1 To 3
                    If clsCompiler.UserDefine(a + u, 1, 1) <> "" Then
                        NewDFXX.Description(u + 17) = clsCompiler.UserDefine(a + u, 1, 1)
                    End If
                Next


                ' OVERRIDE AUDIO
            Case 229, 245 ' OVERRIDE
                ' Three slots come from line a. Point 1 under third index 0 goes to slot 1, point
                ' 1 under third index 1 to slot 2, and point 3 under third index 1 to slot 3.
                If clsCompiler.UserDefine(a, 1, 0) <> "" Then
                    NewDFXX.Description(1) = clsCompiler.UserDefine(a, 1, 0)
                End If

                If clsCompiler.UserDefine(a, 1, 1) <> "" Then
                    NewDFXX.Description(2) = clsCompiler.UserDefine(a, 1, 1)
                End If

                If clsCompiler.UserDefine(a, 3, 1) <> "" Then
                    NewDFXX.Description(3) = clsCompiler.UserDefine(a, 3, 1)
                End If

                ' TEXT COMMAND
            Case 131
                If a > 254 Then Exit Select
                ' Points 1 to 10 of line a fill slots 1 to 10.
                For u = 1 To 10
                    If clsCompiler.UserDefine(a, u, 0) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a, u, 0)
                    End If
                Next

            ' Listed explicitly but behaves the same as an unlisted ID: nothing is written.
            Case 15, 95
                Exit Select
                ' BARCO PROJECTOR
            Case 185
                If a > 246 Then Exit Select
                ' Each pass writes point u under third index 0 to slot u and under third index 1
                ' to slot u + 8, filling slots 1 to 16.
                For u = 1 To 8
                    If clsCompiler.UserDefine(a, u, 0) <> "" Then
                        NewDFXX.Description(u) = clsCompiler.UserDefine(a, u, 0)
                    End If

                    If clsCompiler.UserDefine(a, u, 1) <> "" Then
                        NewDFXX.Description(u + 8) = clsCompiler.UserDefine(a, u, 1)
                    End If
                Next
        End Select

    End Sub


#End Region

End Class
