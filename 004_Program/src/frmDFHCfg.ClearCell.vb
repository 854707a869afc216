' Implements the editing rules for a two-column configuration grid, where grid row r maps to slot
' r + 1 of the parallel ConfInp and ConfOut arrays. CanSetCell decides whether the code in
' DFSelected may be placed in a row's input cell (column 0) or output cell (column 1). To allow
' it, the extra slots a multi-slot code needs must be free and in range, or a required companion
' code must sit in a nearby slot. ClearCell undoes such placements by zeroing the start slot and
' every following or paired slot the code occupies. A white cell marks where an entry starts, and
' a light gray cell can never be set directly.
Imports DXPDriver

Partial Public Class frmDFHCfg
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Column c selects the input (0) or output column, and the cell's back colour picks the rule
    ''' set. Only the two arrays are changed here, never the grid.
    ''' </summary>
    Public Sub ClearCell(ByVal r As Integer, ByVal c As Integer)

        Dim i As Integer
        Dim j As Integer

        ' The arrays are addressed from 1, so row 0 works on slot 1.
        i = r + 1
        If c = 0 Then
            ' A white input cell starts an entry, so clearing it removes every input slot, and for
            ' some codes the output slots, that the entry spans.
            If dgvConf(0, r).Style.BackColor = Color.White Then
                Select Case ConfInp(i)
                    ' These codes occupy one input slot and nothing else. Any value not listed in
                    ' this Select leaves both arrays untouched.
                    Case 0, 16, 19, 24, 35, 40, 48, 51, 65, 67, 99, 113, 131, 163, 243, 248
                        ConfInp(i) = 0
                    ' Code 121 may also sit in the same row's output, and that output is cleared
                    ' only when it holds the same code.
                    Case 121
                        ConfInp(i) = 0
                        If ConfOut(i) = 121 Then ConfOut(i) = 0
                    Case 229
                        ConfInp(i) = 0
                        If ConfOut(i) = 229 Then ConfOut(i) = 0
                    ' For 179, the next row's input is cleared only when this row's output is 179
                    ' and the next row holds an input 179 without an output 179. ConfOut(i) itself
                    ' is kept, and i < 255 keeps the look-ahead at slot 255 or below.
                    Case 179
                        ConfInp(i) = 0
                        If ConfOut(i) = 179 Then
                            If i < 255 Then
                                If ConfInp(i + 1) = 179 Then
                                    If ConfOut(i + 1) <> 179 Then
                                        ConfInp(i + 1) = 0
                                    End If
                                End If
                            End If
                        End If
                    ' Code 227 spans input slots i to i + 3.
                    Case 227
                        ConfInp(i) = 0
                        ConfInp(i + 1) = 0 ' remove all blocks
                        ConfInp(i + 2) = 0
                        ConfInp(i + 3) = 0
                    ' These codes take two input slots, the pair CanSetCell reserves by requiring
                    ' ConfInp(i + 1) to be 0.
                    Case 25, 129, 136, 145, 152
                        ConfInp(i) = 0
                        ConfInp(i + 1) = 0 ' remove all blocks
                    ' Code 232 spans four input slots. Its two output slots go too, because
                    ' CanSetCell allows a 232 output only over four 232 inputs.
                    Case 232
                        ConfInp(i) = 0
                        ConfInp(i + 1) = 0
                        ConfInp(i + 2) = 0 ' remove all blocks
                        ConfInp(i + 3) = 0
                        If ConfOut(i) = 232 Then
                            ConfOut(i) = 0
                            ConfOut(i + 1) = 0
                        End If
                    ' Code 89 owns three input and four output slots, exactly those CanSetCell
                    ' requires to be free before placing it.
                    Case 89
                        ConfInp(i) = 0
                        ConfInp(i + 1) = 0
                        ConfInp(i + 2) = 0
                        ConfOut(i) = 0
                        ConfOut(i + 1) = 0
                        ConfOut(i + 2) = 0
                        ConfOut(i + 3) = 0
                    Case 21, 85, 161, 165
                        ConfInp(i) = 0
                        ConfInp(i + 1) = 0
                        ConfInp(i + 2) = 0 ' remove all blocks
                        ConfInp(i + 3) = 0
                    ' Code 191 spans four input slots, plus three output slots when the output on
                    ' this row is also 191.
                    Case 191
                        ConfInp(i) = 0
                        ConfInp(i + 1) = 0
                        ConfInp(i + 2) = 0 ' remove all blocks
                        ConfInp(i + 3) = 0
                        If ConfOut(i) = 191 Then
                            ConfOut(i) = 0
                            ConfOut(i + 1) = 0
                            ConfOut(i + 2) = 0
                        End If
                    ' Code 185 reserves ten input slots, i to i + 9. CanSetCell keeps i below 246,
                    ' so the last of them is at most slot 254.
                    Case 185
                        ConfInp(i) = 0
                        ConfInp(i + 1) = 0 ' remove all blocks
                        ConfInp(i + 2) = 0
                        ConfInp(i + 3) = 0
                        ConfInp(i + 4) = 0
                        ConfInp(i + 5) = 0
                        ConfInp(i + 6) = 0
                        ConfInp(i + 7) = 0
                        ConfInp(i + 8) = 0
                        ConfInp(i + 9) = 0
                        If ConfOut(i) = 185 Then
                            ConfOut(i) = 0
                        End If
                    ' These codes occupy the input and output slot of the same row, so both are
                    ' cleared.
                    Case 68, 117, 127, 130
                        ConfInp(i) = 0
                        ConfOut(i) = 0
                    ' CanSetCell allows 56 only directly after 217, so that companion in the next
                    ' row is removed with it.
                    Case 217
                        ConfInp(i) = 0
                        If ConfInp(i + 1) = 56 Then
                            ConfInp(i + 1) = 0
                        End If
                        ConfOut(i) = 0
                    ' Code 10 can be followed by up to four rows of 26 and, five rows on, an
                    ' optional 42 block. Example: with i = 20 and inputs 26, 26, 0 at slots 21 to
                    ' 23, slots 21 and 22 are cleared and the loop stops at 23. If slot 25 then
                    ' holds 42, inputs 25 and 26 and outputs 25 to 29 are cleared.
                    Case 10
                        ConfInp(i) = 0
                        ConfOut(i) = 0
                        ' The scan stops at the first slot that is not 26, so 26 values beyond a
                        ' gap are kept.
                        For j = 1 To 4
                            If i + j < 256 Then
                                If ConfInp(i + j) = 26 Then
                                    ConfInp(i + j) = 0
                                    ConfOut(i + j) = 0
                                Else
                                    Exit For
                                End If
                            End If
                        Next j
                        ' The 42 block is only looked for while i + 5 is below 252, the same limit
                        ' CanSetCell puts on the slot where 42 is placed.
                        If i + 5 < 252 Then
                            If ConfInp(i + 5) = 42 Then
                                ConfInp(i + 5) = 0
                                ConfInp(i + 6) = 0
                                ConfOut(i + 5) = 0
                                ConfOut(i + 6) = 0
                                ConfOut(i + 7) = 0
                                ConfOut(i + 8) = 0
                                ConfOut(i + 9) = 0
                            End If
                        End If
                    ' CanSetCell allows 197 only right after 181, so a 197 block in the next row
                    ' goes too. That block covers two input and five output slots.
                    Case 181
                        ConfInp(i) = 0
                        If (i + 1) < 252 Then
                            If ConfInp(i + 1) = 197 Then
                                ConfInp(i + 1) = 0
                                ConfInp(i + 2) = 0
                                ConfOut(i + 1) = 0
                                ConfOut(i + 2) = 0
                                ConfOut(i + 3) = 0
                                ConfOut(i + 4) = 0
                                ConfOut(i + 5) = 0
                            End If
                        End If
                    ' Code 74 can be followed by one or two rows of 90, and as with code 10 the
                    ' scan stops at the first slot that is not 90.
                    Case 74
                        ConfInp(i) = 0
                        ConfOut(i) = 0
                        For j = 1 To 2
                            If (i + j) < 256 Then
                                If ConfInp(i + j) = 90 Then
                                    ConfInp(i + j) = 0
                                    ConfOut(i + j) = 0
                                Else
                                    Exit For
                                End If
                            End If
                        Next j
                    ' These codes take four input and four output slots, and CanSetCell only lets
                    ' them start on slots 1, 5, 9 and so on.
                    Case 69, 133, 149
                        ConfInp(i) = 0
                        ConfInp(i + 1) = 0
                        ConfInp(i + 2) = 0 ' remove all blocks
                        ConfInp(i + 3) = 0
                        ConfOut(i) = 0
                        ConfOut(i + 1) = 0
                        ConfOut(i + 2) = 0
                        ConfOut(i + 3) = 0
                    ' Code 159 takes two input and five output slots, the same ones CanSetCell
                    ' requires to be free.
                    Case 159
                        ConfInp(i) = 0
                        ConfInp(i + 1) = 0
                        ConfOut(i) = 0
                        ConfOut(i + 1) = 0
                        ConfOut(i + 2) = 0
                        ConfOut(i + 3) = 0
                        ConfOut(i + 4) = 0
                    ' Code 138 takes two input and two output slots.
                    Case 138
                        ConfInp(i) = 0
                        ConfInp(i + 1) = 0
                        ConfOut(i) = 0
                        ConfOut(i + 1) = 0
                End Select
            Else
                ' A non-white input cell holds a follower of another entry, so only the follower's
                ' own slots are cleared and the entry that started it stays.
                Select Case ConfInp(i)
                    Case 56
                        ConfInp(i) = 0
                    Case 26
                        ConfInp(i) = 0
                        ConfOut(i) = 0
                    ' These are the same two input and five output slots removed when their 10 or
                    ' 181 start is cleared.
                    Case 42, 197
                        ConfInp(i) = 0
                        ConfInp(i + 1) = 0
                        ConfOut(i) = 0
                        ConfOut(i + 1) = 0
                        ConfOut(i + 2) = 0
                        ConfOut(i + 3) = 0
                        ConfOut(i + 4) = 0
                    Case 90
                        ConfInp(i) = 0
                        ConfOut(i) = 0
                End Select
            End If
        Else
            ' In the output column, a white cell means the output entry starts on this row.
            If dgvConf(1, r).Style.BackColor = Color.White Then
                Select Case ConfOut(i)
                    ' One-slot output codes, cleared without touching the input.
                    Case 0, 66, 34, 82, 147, 36, 52, 32, 64
                        ConfOut(i) = 0
                    ' CanSetCell accepts these codes as inputs only under an equal output, so the
                    ' dependent input cannot outlive it.
                    Case 19, 99, 35, 51, 67, 243
                        If ConfInp(i) = ConfOut(i) Then
                            ConfInp(i) = 0 ' clear the output, also remove the input if it matches
                        End If
                        ConfOut(i) = 0
                    Case 163
                        ConfOut(i) = 0
                        If ConfInp(i) = 163 Then
                            ConfInp(i) = 0
                        End If
                    Case 179
                        ConfOut(i) = 0
                        If ConfInp(i) = 179 Then
                            ConfInp(i) = 0
                        End If
                        ' As in the input column, a following 179 input is cleared only when its
                        ' own output is not 179.
                        If i < 255 Then
                            If ConfInp(i + 1) = 179 Then
                                If (ConfOut(i + 1) <> 179) Then
                                    ConfInp(i + 1) = 0
                                End If
                            End If
                        End If
                    Case 121
                        ConfOut(i) = 0
                        If ConfInp(i) = 121 Then
                            ConfInp(i) = 0
                        End If
                    Case 229
                        ConfOut(i) = 0
                        If ConfInp(i) = 229 Then
                            ConfInp(i) = 0
                        End If
                    Case 131
                        ConfOut(i) = 0
                        If ConfInp(i) = 131 Then
                            ConfInp(i) = 0
                        End If
                    ' The 191 output spans this slot and the two after it, while the four input
                    ' slots stay in place.
                    Case 191
                        ConfOut(i) = 0
                        ConfOut(i + 1) = 0
                        ConfOut(i + 2) = 0
                    Case 232
                        ConfOut(i) = 0
                        ConfOut(i + 1) = 0
                    ' The 227 output spans four slots, and the four input slots go too only when
                    ' this row's input is also 227.
                    Case 227
                        ConfOut(i) = 0
                        ConfOut(i + 1) = 0
                        ConfOut(i + 2) = 0
                        ConfOut(i + 3) = 0
                        If ConfInp(i) = 227 Then
                            ConfInp(i) = 0
                            ConfInp(i + 1) = 0 ' remove all blocks
                            ConfInp(i + 2) = 0
                            ConfInp(i + 3) = 0
                        End If
                End Select
            Else
                ' In a non-white output cell, only 185 is cleared and other values are left as
                ' they are.
                Select Case ConfOut(i)
                    Case 185
                        ConfOut(i) = 0
                End Select
            End If
        End If
        ' Runs after every branch above, including when nothing matched and nothing was cleared.
        If TargetId = 241 Then ' MCP
            UpdateModuleCount()
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when DFSelected may be written to row r, column c, and every path that
    ''' does not return early falls through to False. The bounds tests keep each offset slot read,
    ''' such as i + 9 for 185 or i - 5 for 42, between 1 and 255.
    ''' </summary>
    Public Function CanSetCell(ByVal r As Integer, ByVal c As Integer) As Boolean
        Dim i As Integer
        i = r + 1 ' memory location
        If c = 0 Then
            ' Input cell
            If dgvConf(0, r).Style.BackColor = Color.LightGray Then Return False
            Select Case DFSelected
                Case 0, 16, 24, 40, 48, 65, 113, 121, 131, 163, 179, 229, 248
                    Return True
                ' Code 56 is valid only directly after a 217 input, the pairing ClearCell undoes
                ' together.
                Case 56
                    If i > 1 Then
                        If ConfInp(i - 1) = 217 Then
                            Return True
                        End If
                    End If
                Case 25, 129, 136, 145, 152
                    If i < 255 Then
                        If ConfInp(i + 1) = 0 Then Return True
                    End If
                ' Code 232 needs the next three input slots free, and i < 253 keeps i + 3 at 255
                ' or below.
                Case 232
                    If i < 253 Then
                        If ConfInp(i + 1) = 0 And _
                           ConfInp(i + 2) = 0 And _
                           ConfInp(i + 3) = 0 Then Return True
                    End If
                ' Code 89 needs two further input slots and four output slots free, with i < 252
                ' keeping i + 3 in range.
                Case 89
                    If i < 252 Then
                        If ConfInp(i + 1) = 0 And _
                           ConfInp(i + 2) = 0 Then
                            If ConfOut(i + 0) = 0 And _
                               ConfOut(i + 1) = 0 And _
                               ConfOut(i + 2) = 0 And _
                               ConfOut(i + 3) = 0 Then Return True
                        End If
                    End If
                Case 21, 85, 161, 165
                    If i < 253 Then
                        If ConfInp(i + 1) = 0 And _
                           ConfInp(i + 2) = 0 And _
                           ConfInp(i + 3) = 0 Then Return True
                    End If
                Case 191
                    If i < 253 Then
                        If ConfInp(i + 1) = 0 And _
                           ConfInp(i + 2) = 0 And _
                           ConfInp(i + 3) = 0 Then Return True
                    End If
                ' These codes need both slots of this row empty.
                Case 68, 117, 127, 130, 217
                    If ConfOut(i) = 0 And ConfInp(i) = 0 Then Return True
                ' Only its own input must be free, and i < 251 matches the i < 252 limit a 197
                ' block in the next row must meet.
                Case 181
                    If i < 251 Then
                        If ConfInp(i) = 0 Then Return True
                    End If
                ' With i at most 246, the furthest follower of 10, the 42 block's last output at i
                ' + 9, stays at 255 or below.
                Case 10
                    If i < 247 Then
                        If ConfOut(i) = 0 And ConfInp(i) = 0 Then Return True
                    End If
                ' Code 26 must sit one to four rows after an output of 10. The branches shorten
                ' the look-back near the top so no index drops below 1; for example, at i = 3 only
                ' slots 2 and 1 are checked.
                Case 26
                    If i > 4 AndAlso (ConfOut(i - 1) = 10 Or _
                                      ConfOut(i - 2) = 10 Or _
                                      ConfOut(i - 3) = 10 Or _
                                      ConfOut(i - 4) = 10) Then
                        If ConfOut(i) = 0 And ConfInp(i) = 0 Then Return True
                    ElseIf i > 3 AndAlso (ConfOut(i - 1) = 10 Or _
                                          ConfOut(i - 2) = 10 Or _
                                          ConfOut(i - 3) = 10) Then
                        If ConfOut(i) = 0 And ConfInp(i) = 0 Then Return True
                    ElseIf i > 2 AndAlso (ConfOut(i - 1) = 10 Or _
                                          ConfOut(i - 2) = 10) Then
                        If ConfOut(i) = 0 And ConfInp(i) = 0 Then Return True
                    ElseIf i > 1 AndAlso ConfOut(i - 1) = 10 Then
                        If ConfOut(i) = 0 And ConfInp(i) = 0 Then Return True
                    End If
                Case 74
                    ' Limiting i to 253 leaves slots i + 1 and i + 2 for the two 90 rows that may
                    ' follow.
                    If i < 254 Then
                        If ConfOut(i) = 0 And ConfInp(i) = 0 Then Return True
                    End If
                ' Code 90 must be one or two rows after an output of 74, mirroring the two-slot
                ' scan ClearCell does from 74.
                Case 90
                    If i > 2 AndAlso (ConfOut(i - 1) = 74 Or _
                                      ConfOut(i - 2) = 74) Then
                        If ConfOut(i) = 0 And ConfInp(i) = 0 Then Return True
                    ElseIf i > 1 AndAlso ConfOut(i - 1) = 74 Then
                        If ConfOut(i) = 0 And ConfInp(i) = 0 Then Return True
                    End If
                ' (i - 1) Mod 4 = 0 holds for i = 1, 5, 9 and so on, that is rows 0, 4 and 8. Only
                ' the three following output slots are checked, not this row's own slots.
                Case 69, 133, 149
                    If i < 253 Then
                        If (i - 1) Mod 4 = 0 Then
                            If ConfOut(i + 1) = 0 And _
                               ConfOut(i + 2) = 0 And _
                               ConfOut(i + 3) = 0 Then Return True
                        End If
                    End If
                Case 159
                    If i < 252 AndAlso _
                       ConfInp(i + 1) = 0 AndAlso _
                       ConfOut(i + 0) = 0 AndAlso _
                       ConfOut(i + 1) = 0 AndAlso _
                       ConfOut(i + 2) = 0 AndAlso _
                       ConfOut(i + 3) = 0 AndAlso _
                       ConfOut(i + 4) = 0 Then Return True
                Case 138
                    If i < 255 AndAlso _
                       ConfInp(i + 1) = 0 AndAlso _
                       ConfOut(i + 0) = 0 AndAlso _
                       ConfOut(i + 1) = 0 Then Return True
                ' Code 197 needs the same free slots as 42 and must follow a 181 input in the row
                ' above.
                Case 197
                    If i < 252 AndAlso _
                       ConfInp(i + 1) = 0 AndAlso _
                       ConfOut(i + 0) = 0 AndAlso _
                       ConfOut(i + 1) = 0 AndAlso _
                       ConfOut(i + 2) = 0 AndAlso _
                       ConfOut(i + 3) = 0 AndAlso _
                       ConfOut(i + 4) = 0 Then
                        If i > 1 AndAlso ConfInp(i - 1) = 181 Then Return True
                    End If
                ' Code 42 must sit five rows after a 10 input, the same offset ClearCell checks at
                ' i + 5.
                Case 42
                    If i < 252 AndAlso _
                       ConfInp(i + 1) = 0 AndAlso _
                       ConfOut(i + 0) = 0 AndAlso _
                       ConfOut(i + 1) = 0 AndAlso _
                       ConfOut(i + 2) = 0 AndAlso _
                       ConfOut(i + 3) = 0 AndAlso _
                       ConfOut(i + 4) = 0 Then
                        If i > 5 AndAlso ConfInp(i - 5) = 10 Then Return True
                    End If
                ' These codes are accepted as an input only when the same row's output already
                ' holds the same code.
                Case 19, 35, 51, 67, 99, 227, 243
                    If ConfOut(i) = DFSelected Then
                        Return True
                    End If
                ' Code 185 needs the nine input slots after it free.
                Case 185
                    If i < 246 AndAlso _
                       ConfInp(i + 1) = 0 AndAlso _
                       ConfInp(i + 2) = 0 AndAlso _
                       ConfInp(i + 3) = 0 AndAlso _
                       ConfInp(i + 4) = 0 AndAlso _
                       ConfInp(i + 5) = 0 AndAlso _
                       ConfInp(i + 6) = 0 AndAlso _
                       ConfInp(i + 7) = 0 AndAlso _
                       ConfInp(i + 8) = 0 AndAlso _
                       ConfInp(i + 9) = 0 Then Return True
            End Select
        Else
            ' Output cell
            If dgvConf(1, r).Style.BackColor = Color.LightGray Then Return False
            Select Case DFSelected
                Case 0, 66, 34, 82, 19, 99, 35, 51, 67, 243, 147, 36, 52, 163, 179, 131, 32, 64
                    Return True
                ' A 121 output requires the same code already in this row's input.
                Case 121
                    If ConfInp(i) = 121 Then
                        Return True
                    End If
                Case 229
                    If ConfInp(i) = 229 Then
                        Return True
                    End If
                ' A 227 output needs the next three output slots free.
                Case 227
                    If i < 253 Then
                        If ConfOut(i + 1) = 0 And _
                           ConfOut(i + 2) = 0 And _
                           ConfOut(i + 3) = 0 Then Return True
                    End If
                ' A 232 output needs its four input slots already holding 232 from a white start
                ' cell, and i > 1 excludes the first slot.
                Case 232
                    If i > 1 And i < 253 Then
                        If ConfInp(i + 0) = 232 And _
                           ConfInp(i + 1) = 232 And _
                           ConfInp(i + 2) = 232 And _
                           ConfInp(i + 3) = 232 And _
                           dgvConf(0, r).Style.BackColor = Color.White Then Return True
                    End If
                ' A 191 output also needs its four 191 inputs, plus the two output slots after it
                ' free; ClearCell removes all three output slots together.
                Case 191
                    If i > 1 And i < 253 Then
                        If ConfInp(i + 0) = 191 And _
                           ConfInp(i + 1) = 191 And _
                           ConfInp(i + 2) = 191 And _
                           ConfInp(i + 3) = 191 And _
                           dgvConf(0, r).Style.BackColor = Color.White Then
                            If ConfOut(i + 1) = 0 _
                           And ConfOut(i + 2) = 0 Then
                                Return True
                            End If
                        End If
                    End If
                ' A 185 output only needs a 185 input starting on this same row.
                Case 185
                    If ConfInp(i) = 185 AndAlso dgvConf(0, r).Style.BackColor = Color.White Then
                        Return True
                    End If
            End Select
        End If
        ' Reached by any code not listed or whose conditions failed.
        Return False

    End Function

End Class
