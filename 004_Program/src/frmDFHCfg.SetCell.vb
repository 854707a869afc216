' Maps clicks on a two-column grid (dgvConf) onto two parallel arrays: ConfInp for column 0 and
' ConfOut for column 1, where grid row r is array position r + 1. A label click stores the chosen
' module ID in DFSelected. SetCell then checks that ID against bounds and neighbouring slots,
' writes the head slot plus any extra slots the module spans, and calls SetCellBackground only if
' the write actually landed. SetCellBackground paints head cells White and spanned or locked cells
' LightGray, and SetCell ignores clicks on LightGray cells. The numeric text boxes accept only
' keys that InputDigit allows, and each change refreshes the module count.
Partial Public Class frmDFHCfg
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Places DFSelected at grid cell (r, c): c = 0 edits ConfInp and any other c edits ConfOut.
    ''' Each ID has its own placement rule. When a rule rejects the click nothing is written, and
    ''' because of the check at the end nothing is repainted either. Example: with DFSelected = 232
    ''' and r = 10, DPos is 11, and positions 11 to 14 of ConfInp are filled if 12, 13 and 14 were
    ''' zero.
    ''' </summary>
    Public Sub SetCell(ByVal r As Integer, ByVal c As Integer)

        ' Arrays are addressed from 1, so row 0 is slot 1. The upper bounds in the cases below
        ' (DPos < 255, < 253, < 252, < 246) keep the last slot a module spans at 255 or below;
        ' e.g. 232 at DPos 252 reaches 255.
        Dim DPos As Integer = r + 1

        If c = 0 Then

            ' LightGray marks a slot that a placed module spans or locks, so the click is ignored
            ' before any array is touched.
            If dgvConf.Item(0, r).Style.BackColor = Color.LightGray Then Exit Sub

            Select Case DFSelected
                Case 0 'empty
                    ' ID 0 empties the slot through ClearCell. The final check then repaints the
                    ' cell with id 0, which SetCellBackground turns White.
                    ClearCell(r, c)
                ' These single-slot IDs are written without checks and overwrite whatever the
                ' input slot held.
                Case 16, 24, 40, 48, 56, 65, 113, 121, 229, 248
                    ConfInp(DPos) = DFSelected
                Case 181
                    ' ID 181 is refused on positions 251 upward.
                    If DPos < 251 Then ConfInp(DPos) = DFSelected
                Case 163
                    ' IDs 163 and 131 are accepted on the input side only where the output slot at
                    ' the same position already holds the same ID, so the output has to be set
                    ' first.
                    If ConfOut(DPos) = 163 Then ConfInp(DPos) = DFSelected
                Case 179
                    ' ID 179 is accepted if the output here is 179, or if the previous position's
                    ' output is 179 while this one's is not. Example: ConfOut(4) = 179 and
                    ' ConfOut(5) = 0 lets a click on row 4 (DPos 5) place 179.
                    If ConfOut(DPos) = 179 Then ConfInp(DPos) = DFSelected
                    If DPos > 1 Then
                        If ConfOut(DPos - 1) = 179 Then If ConfOut(DPos) <> 179 Then ConfInp(DPos) = DFSelected
                    End If
                Case 131
                    If ConfOut(DPos) = 131 Then ConfInp(DPos) = DFSelected
                Case 129, 136, 145, 152 'DF2R, DFDI2, DFTP2, DFTR2
                    ' Two-slot modules: the next input slot must be empty, and both slots get the
                    ' same ID. The head's own slot is not tested and is simply overwritten.
                    If DPos < 255 Then
                        If ConfInp(DPos + 1) = 0 Then
                            ConfInp(DPos) = DFSelected
                            ConfInp(DPos + 1) = DFSelected
                        End If
                    End If
                Case 25 'DF4DP
                    ' Same two-slot rule, but the second slot is tagged 41 instead of repeating
                    ' 25.
                    If DPos < 255 Then
                        If ConfInp(DPos + 1) = 0 Then
                            ConfInp(DPos) = DFSelected
                            ConfInp(DPos + 1) = 41
                        End If
                    End If
                Case 232 'DFSHop, DF4CHOP
                    ' Four-slot module: the three following input slots must be zero, and all four
                    ' receive 232.
                    If DPos < 253 Then
                        If (ConfInp(DPos + 1) = 0 And ConfInp(DPos + 2) = 0 And ConfInp(DPos + 3) = 0) Then
                            ConfInp(DPos) = DFSelected
                            ConfInp(DPos + 1) = DFSelected
                            ConfInp(DPos + 2) = DFSelected
                            ConfInp(DPos + 3) = DFSelected
                        End If
                    End If
                Case 89 'DF2DP4
                    ' Spans three input slots and four output slots. The head keeps 89 and the
                    ' followers are tagged 105. All four output slots, including the head's own,
                    ' must be zero beforehand.
                    If DPos < 252 Then
                        If (ConfInp(DPos + 1) = 0 And ConfInp(DPos + 2) = 0) Then
                            If (ConfOut(DPos + 0) = 0 And ConfOut(DPos + 1) = 0 And ConfOut(DPos + 2) = 0 And ConfOut(DPos + 3) = 0) Then
                                ConfInp(DPos) = DFSelected
                                ConfInp(DPos + 1) = 105
                                ConfInp(DPos + 2) = 105

                                ConfOut(DPos) = DFSelected
                                ConfOut(DPos + 1) = 105
                                ConfOut(DPos + 2) = 105
                                ConfOut(DPos + 3) = 105
                            End If
                        End If
                    End If
                Case 21, 85, 161, 165, 191 'DFICOL, DFIRAW,DFIRTHR, DFSHT, DF4SR
                    ' Same four-slot input pattern as ID 232, shared by five IDs.
                    If DPos < 253 Then
                        If (ConfInp(DPos + 1) = 0 And ConfInp(DPos + 2) = 0 And ConfInp(DPos + 3) = 0) Then
                            ConfInp(DPos) = DFSelected
                            ConfInp(DPos + 1) = DFSelected
                            ConfInp(DPos + 2) = DFSelected
                            ConfInp(DPos + 3) = DFSelected
                        End If
                    End If

                Case 10, 26, 68, 74, 90, 117, 127, 130, 217
                    ' Occupies both columns of one position, so both slots must be empty, and the
                    ' pair is written together.
                    If (ConfOut(DPos) = 0 And ConfInp(DPos) = 0) Then
                        ConfInp(DPos) = DFSelected
                        ConfOut(DPos) = DFSelected
                    End If
                Case 69, 133, 149
                    ' Fills four positions in both columns with the same ID. The seven other slots
                    ' must be zero; the head input slot itself is not tested.
                    If DPos < 253 Then
                        ' Only DPos 1, 5, 9 and so on pass this test, i.e. rows 0, 4, 8. Example:
                        ' r = 4 gives DPos 5 and remainder 0, while r = 5 gives remainder 1 and is
                        ' refused.
                        If (DPos - 1) Mod 4 = 0 Then
                            If (ConfInp(DPos + 1) = 0 And ConfInp(DPos + 2) = 0 And ConfInp(DPos + 3) = 0 And ConfOut(DPos + 0) = 0 And ConfOut(DPos + 1) = 0 And ConfOut(DPos + 2) = 0 And ConfOut(DPos + 3) = 0) Then
                                ConfInp(DPos) = DFSelected
                                ConfInp(DPos + 1) = DFSelected
                                ConfInp(DPos + 2) = DFSelected
                                ConfInp(DPos + 3) = DFSelected
                                ConfOut(DPos) = DFSelected
                                ConfOut(DPos + 1) = DFSelected
                                ConfOut(DPos + 2) = DFSelected
                                ConfOut(DPos + 3) = DFSelected
                            End If
                        End If
                    End If
                Case 159 'sBlkWr2
                    ' AndAlso short-circuits, so the bound DPos < 252 is tested before any higher
                    ' index is read. The block fills two input slots and five output slots, with
                    ' every follower tagged 153.
                    If (DPos < 252 AndAlso _
                       ConfInp(DPos + 1) = 0 AndAlso _
                       ConfOut(DPos + 0) = 0 AndAlso _
                       ConfOut(DPos + 1) = 0 AndAlso _
                       ConfOut(DPos + 2) = 0 AndAlso _
                       ConfOut(DPos + 3) = 0 AndAlso _
                       ConfOut(DPos + 4) = 0 _
                       ) Then

                        ConfInp(DPos) = DFSelected
                        ConfInp(DPos + 1) = 153

                        ConfOut(DPos) = DFSelected
                        ConfOut(DPos + 1) = 153
                        ConfOut(DPos + 2) = 153
                        ConfOut(DPos + 3) = 153
                        ConfOut(DPos + 4) = 153

                    End If
                Case 138 'sBlkRd2
                    ' Two slots in each column, with the followers tagged 154. DPos < 255 keeps
                    ' DPos + 1 in range.
                    If (DPos < 255 AndAlso _
                        ConfInp(DPos + 1) = 0 AndAlso _
                        ConfOut(DPos + 0) = 0 AndAlso _
                        ConfOut(DPos + 1) = 0 _
                       ) Then

                        ConfInp(DPos) = DFSelected
                        ConfInp(DPos + 1) = 154

                        ConfOut(DPos) = DFSelected
                        ConfOut(DPos + 1) = 154

                    End If

                Case 42 'sBlkWr4
                    If (DPos < 252 AndAlso _
                       ConfInp(DPos + 1) = 0 AndAlso _
                       ConfOut(DPos + 0) = 0 AndAlso _
                       ConfOut(DPos + 1) = 0 AndAlso _
                       ConfOut(DPos + 2) = 0 AndAlso _
                       ConfOut(DPos + 3) = 0 AndAlso _
                       ConfOut(DPos + 4) = 0 _
                       ) Then
                        ' Besides the free slots, the input five positions earlier must hold 10.
                        ' For example, DPos 12 needs ConfInp(7) = 10. DPos > 5 keeps that index at
                        ' 1 or more.
                        If (DPos > 5 AndAlso ConfInp(DPos - 5) = 10) Then

                            ConfInp(DPos) = DFSelected
                            ConfInp(DPos + 1) = 58

                            ConfOut(DPos) = DFSelected
                            ConfOut(DPos + 1) = 58
                            ConfOut(DPos + 2) = 58
                            ConfOut(DPos + 3) = 58
                            ConfOut(DPos + 4) = 58

                        End If
                    End If
                Case 197 'sBlkRd4
                    If (DPos < 252 AndAlso _
                       ConfInp(DPos + 1) = 0 AndAlso _
                       ConfOut(DPos + 0) = 0 AndAlso _
                       ConfOut(DPos + 1) = 0 AndAlso _
                       ConfOut(DPos + 2) = 0 AndAlso _
                       ConfOut(DPos + 3) = 0 AndAlso _
                       ConfOut(DPos + 4) = 0 _
                       ) Then
                        ' Accepted only straight after a 181 in the input column; for example,
                        ' DPos 20 needs ConfInp(19) = 181. Followers are tagged 213.
                        If (DPos > 1 AndAlso ConfInp(DPos - 1) = 181) Then

                            ConfInp(DPos) = DFSelected
                            ConfInp(DPos + 1) = 213

                            ConfOut(DPos) = DFSelected
                            ConfOut(DPos + 1) = 213
                            ConfOut(DPos + 2) = 213
                            ConfOut(DPos + 3) = 213
                            ConfOut(DPos + 4) = 213

                        End If
                    End If

                Case 19, 35, 51, 67, 99, 243 'DACP, DACPRV, DACPASRV, DACPDSRV
                    ' These IDs also appear in the output list below, and on the input side they
                    ' are written without any checks.
                    ConfInp(DPos) = DFSelected

                Case 227 'DFDO
                    If DPos < 253 Then
                        ' Only the head input slot is tested for zero. The three following input
                        ' slots and all four output slots are overwritten, with the followers set
                        ' to 211.
                        If ConfInp(DPos) = 0 Then
                            ConfInp(DPos) = DFSelected
                            ConfInp(DPos + 1) = 211
                            ConfInp(DPos + 2) = 211
                            ConfInp(DPos + 3) = 211

                            ConfOut(DPos) = DFSelected
                            ConfOut(DPos + 1) = 211
                            ConfOut(DPos + 2) = 211
                            ConfOut(DPos + 3) = 211
                        End If
                    End If
                Case 185 'DIVVVVVVVV
                    ' Ten-slot input module: positions DPos + 1 to DPos + 9 must be free, and all
                    ' ten are set to 185. DPos < 246 keeps the last one at 254 or below.
                    If (DPos < 246 AndAlso _
                        ConfInp(DPos + 1) = 0 AndAlso _
                        ConfInp(DPos + 2) = 0 AndAlso _
                        ConfInp(DPos + 3) = 0 AndAlso _
                        ConfInp(DPos + 4) = 0 AndAlso _
                        ConfInp(DPos + 5) = 0 AndAlso _
                        ConfInp(DPos + 6) = 0 AndAlso _
                        ConfInp(DPos + 7) = 0 AndAlso _
                        ConfInp(DPos + 8) = 0 AndAlso _
                        ConfInp(DPos + 9) = 0 _
                       ) Then

                        ConfInp(DPos) = DFSelected
                        ConfInp(DPos + 1) = DFSelected
                        ConfInp(DPos + 2) = DFSelected
                        ConfInp(DPos + 3) = DFSelected
                        ConfInp(DPos + 4) = DFSelected
                        ConfInp(DPos + 5) = DFSelected
                        ConfInp(DPos + 6) = DFSelected
                        ConfInp(DPos + 7) = DFSelected
                        ConfInp(DPos + 8) = DFSelected
                        ConfInp(DPos + 9) = DFSelected

                    End If
            End Select
        Else  'less than 3 cells

            ' Output column: the same LightGray guard, here checked on column 1.
            If dgvConf.Item(1, r).Style.BackColor = Color.LightGray Then Exit Sub

            Select Case DFSelected
                ' Single-slot output IDs, including 0 for clearing, are written without checks. No
                ' ClearCell call is made on the output side.
                Case 0, 66, 34, 82, 19, 99, 35, 51, 67, 243, 147, 36, 52, 163, 179, 131, 32, 64
                    ConfOut(DPos) = DFSelected
                Case 121
                    ' 121 and 229 need the input slot at the same position to hold the same ID
                    ' first.
                    If ConfInp(DPos) = DFSelected Then ConfOut(DPos) = DFSelected
                Case 229
                    If ConfInp(DPos) = DFSelected Then ConfOut(DPos) = DFSelected
                Case 227 'DFDO
                    ' The output side does not test for emptiness. It stamps the head with 227 and
                    ' the next three output slots with 211.
                    If DPos < 253 Then
                        ConfOut(DPos) = DFSelected
                        ConfOut(DPos + 1) = 211
                        ConfOut(DPos + 2) = 211
                        ConfOut(DPos + 3) = 211
                    End If
                Case 232 'DFSHop, DF4CHOP
                    If (DPos > 1 AndAlso DPos < 253) Then
                        ' The input side must already hold four 232s starting here, and its head
                        ' cell must be White, which rules out rows that are LightGray followers of
                        ' an earlier 232 block. Only two output slots are written.
                        If (ConfInp(DPos + 0) = 232 And ConfInp(DPos + 1) = 232 And ConfInp(DPos + 2) = 232 And ConfInp(DPos + 3) = 232 And dgvConf.Item(0, r).Style.BackColor = Color.White) Then
                            ConfOut(DPos + 0) = 232
                            ConfOut(DPos + 1) = 232
                        End If
                    End If
                Case 191 'DF4SR
                    If (DPos > 1 AndAlso DPos < 253) Then
                        ' Same input test as for 232. Three output slots are written, but only
                        ' when the two after the head are still zero.
                        If (ConfInp(DPos + 0) = 191 And ConfInp(DPos + 1) = 191 And ConfInp(DPos + 2) = 191 And ConfInp(DPos + 3) = 191 And dgvConf.Item(0, r).Style.BackColor = Color.White) Then
                            ''lets see if we are not facing a double 4SR module command
                            If (ConfOut(DPos + 1) = 0 And ConfOut(DPos + 2) = 0) Then
                                ConfOut(DPos + 0) = 191
                                ConfOut(DPos + 1) = 191
                                ConfOut(DPos + 2) = 191
                            End If
                        End If
                    End If
                Case 185 'DIVVVVVVVV
                    ' Output 185 is allowed only beside the White input head of a placed 185
                    ' block, for one slot only. SetCellBackground then greys that output cell.
                    If (ConfInp(DPos) = 185 And dgvConf.Item(0, r).Style.BackColor = Color.White) Then
                        ConfOut(DPos) = DFSelected
                    End If
            End Select

        End If

        ' Repaints only when clearing, or when the clicked slot now holds the selected ID, so
        ' refused placements leave the colours untouched. Example: a 25 clicked where the next
        ' input slot is taken writes nothing, so unless the slot already held 25, no painting
        ' happens.
        If DFSelected = 0 OrElse (c = 0 AndAlso ConfInp(DPos) = DFSelected) OrElse (c <> 0 AndAlso ConfOut(DPos) = DFSelected) Then
            SetCellBackground(r, c, DFSelected)
        End If

        ' After a grid edit the module count is refreshed only when TargetId is 241. The text
        ' boxes below refresh it on every change regardless of TargetId.
        If TargetId = 241 Then UpdateModuleCount()

    End Sub
    ''' <summary>
    ''' Paints the cells a module covers and returns a row index from r upward, taken from the case
    ''' that ran, or r when that case has no Return. Head cells become White so they stay clickable,
    ''' and spanned cells become LightGray, which SetCell treats as blocked. Example: id 232 in
    ''' column 0 at r = 10 paints row 10 White and rows 11 to 13 LightGray, then returns 13.
    ''' </summary>
    Public Function SetCellBackground(ByVal r As Integer, ByVal c As Integer, ByVal id As Byte) As Integer
        ' DPos is used here only for the alignment test of IDs 69, 133 and 149, which has to agree
        ' with the one in SetCell.
        Dim DPos As Integer = r + 1
        If c = 0 Then
            Select Case id

                ' One-slot IDs reset only their own head cell to White, so the colours of
                ' neighbouring rows are kept.
                Case 0, 16, 24, 40, 48, 65, 113, 121, 131, 163, 181, 229, 248
                    dgvConf.Item(0, r + 0).Style.BackColor = Color.White

                ' 179 stays editable only when the output at this position is also 179; otherwise
                ' the input cell is locked grey.
                Case 179
                    If ConfOut(DPos) = 179 Then
                        dgvConf.Item(0, r + 0).Style.BackColor = Color.White
                    Else
                        dgvConf.Item(0, r + 0).Style.BackColor = Color.LightGray
                    End If

                ' 56 locks its own input cell straight away, so it cannot be clicked again in
                ' column 0.
                Case 56 ' - DFDAY
                    dgvConf.Item(0, r + 0).Style.BackColor = Color.LightGray

                ' Two-slot IDs, matching the SetCell cases that fill DPos and DPos + 1.
                Case 25, 129, 136, 145, 152
                    dgvConf.Item(0, r + 0).Style.BackColor = Color.White
                    dgvConf.Item(0, r + 1).Style.BackColor = Color.LightGray
                    Return r + 1

                Case 232 'DFSHop, DF4CHOP
                    dgvConf.Item(0, r + 0).Style.BackColor = Color.White
                    dgvConf.Item(0, r + 1).Style.BackColor = Color.LightGray
                    dgvConf.Item(0, r + 2).Style.BackColor = Color.LightGray
                    dgvConf.Item(0, r + 3).Style.BackColor = Color.LightGray
                    Return r + 3

                ' The whole output block, head included, is greyed, so no output edit can start on
                ' those rows, while the input head stays White.
                Case 89 'DF2DP4
                    dgvConf.Item(0, r + 0).Style.BackColor = Color.White
                    dgvConf.Item(0, r + 1).Style.BackColor = Color.LightGray
                    dgvConf.Item(0, r + 2).Style.BackColor = Color.LightGray

                    dgvConf.Item(1, r + 0).Style.BackColor = Color.LightGray
                    dgvConf.Item(1, r + 1).Style.BackColor = Color.LightGray
                    dgvConf.Item(1, r + 2).Style.BackColor = Color.LightGray
                    dgvConf.Item(1, r + 3).Style.BackColor = Color.LightGray

                Case 21, 85, 161, 165, 191 '  DFICOL DFIRAW DFIRTHR DFSHT DF4SR
                    dgvConf.Item(0, r + 0).Style.BackColor = Color.White
                    dgvConf.Item(0, r + 1).Style.BackColor = Color.LightGray
                    dgvConf.Item(0, r + 2).Style.BackColor = Color.LightGray
                    dgvConf.Item(0, r + 3).Style.BackColor = Color.LightGray
                    Return r + 3

                ' These one-position modules grey the output cell of their row to block output
                ' edits there. 26 and 90 below lock both cells.
                Case 10, 68, 74, 117, 127, 130, 217
                    dgvConf.Item(0, r).Style.BackColor = Color.White
                    dgvConf.Item(1, r).Style.BackColor = Color.LightGray

                Case 26, 90
                    dgvConf.Item(0, r).Style.BackColor = Color.LightGray
                    dgvConf.Item(1, r).Style.BackColor = Color.LightGray

                Case 69, 133, 149
                    ' Painted only on aligned rows, using the same rule as SetCell. A misaligned r
                    ' paints nothing and returns r.
                    If (DPos - 1) Mod 4 = 0 Then
                        dgvConf.Item(0, r + 0).Style.BackColor = Color.White
                        dgvConf.Item(0, r + 1).Style.BackColor = Color.LightGray
                        dgvConf.Item(0, r + 2).Style.BackColor = Color.LightGray
                        dgvConf.Item(0, r + 3).Style.BackColor = Color.LightGray

                        dgvConf.Item(1, r + 0).Style.BackColor = Color.LightGray
                        dgvConf.Item(1, r + 1).Style.BackColor = Color.LightGray
                        dgvConf.Item(1, r + 2).Style.BackColor = Color.LightGray
                        dgvConf.Item(1, r + 3).Style.BackColor = Color.LightGray
                        Return r + 3
                    End If

                Case 159
                    ' Two input rows and five output rows, mirroring the slots SetCell fills for
                    ' 159. The returned index follows the input column.
                    dgvConf.Item(0, r + 0).Style.BackColor = Color.White
                    dgvConf.Item(0, r + 1).Style.BackColor = Color.LightGray

                    dgvConf.Item(1, r + 0).Style.BackColor = Color.LightGray
                    dgvConf.Item(1, r + 1).Style.BackColor = Color.LightGray
                    dgvConf.Item(1, r + 2).Style.BackColor = Color.LightGray
                    dgvConf.Item(1, r + 3).Style.BackColor = Color.LightGray
                    dgvConf.Item(1, r + 4).Style.BackColor = Color.LightGray

                    Return r + 1

                Case 138
                    dgvConf.Item(0, r + 0).Style.BackColor = Color.White
                    dgvConf.Item(0, r + 1).Style.BackColor = Color.LightGray

                    dgvConf.Item(1, r + 0).Style.BackColor = Color.LightGray
                    dgvConf.Item(1, r + 1).Style.BackColor = Color.LightGray
                    Return r + 1

                Case 42, 197
                    ' Unlike 159, the input head is greyed too, so 42 and 197 cannot be clicked
                    ' again in column 0.
                    dgvConf.Item(0, r + 0).Style.BackColor = Color.LightGray
                    dgvConf.Item(0, r + 1).Style.BackColor = Color.LightGray

                    dgvConf.Item(1, r + 0).Style.BackColor = Color.LightGray
                    dgvConf.Item(1, r + 1).Style.BackColor = Color.LightGray
                    dgvConf.Item(1, r + 2).Style.BackColor = Color.LightGray
                    dgvConf.Item(1, r + 3).Style.BackColor = Color.LightGray
                    dgvConf.Item(1, r + 4).Style.BackColor = Color.LightGray
                    Return r + 1

                Case 19, 35, 51, 67, 99, 243  'DACP, DACPRV, DACPASRV, DACPDSRV
                    ' Input-side cells for IDs that are also valid output IDs; only the head cell
                    ' changes.
                    dgvConf.Item(0, r + 0).Style.BackColor = Color.White

                Case 227
                    dgvConf.Item(0, r + 0).Style.BackColor = Color.White
                    dgvConf.Item(0, r + 1).Style.BackColor = Color.LightGray
                    dgvConf.Item(0, r + 2).Style.BackColor = Color.LightGray
                    dgvConf.Item(0, r + 3).Style.BackColor = Color.LightGray
                    Return r + 3

                Case 185          'DIVVVVVVVV
                    dgvConf.Item(0, r + 0).Style.BackColor = Color.White
                    dgvConf.Item(0, r + 1).Style.BackColor = Color.LightGray
                    dgvConf.Item(0, r + 2).Style.BackColor = Color.LightGray
                    dgvConf.Item(0, r + 3).Style.BackColor = Color.LightGray
                    dgvConf.Item(0, r + 4).Style.BackColor = Color.LightGray
                    dgvConf.Item(0, r + 5).Style.BackColor = Color.LightGray
                    dgvConf.Item(0, r + 6).Style.BackColor = Color.LightGray
                    dgvConf.Item(0, r + 7).Style.BackColor = Color.LightGray
                    dgvConf.Item(0, r + 8).Style.BackColor = Color.LightGray
                    dgvConf.Item(0, r + 9).Style.BackColor = Color.LightGray
                    Return r + 9
            End Select
        Else  'less than 3 cells
            Select Case id
                ' In the output column, each one-slot ID resets only its own cell to White. This
                ' includes 121 and 229, whose input match SetCell has already checked.
                Case 0, 66, 34, 82, 19, 99, 35, 51, 67, 243, 147, 36, 52, 163, 179, 121, 229, 131, 32, 64
                    dgvConf.Item(1, r + 0).Style.BackColor = Color.White
                Case 227 'DFDO
                    dgvConf.Item(1, r + 0).Style.BackColor = Color.White
                    dgvConf.Item(1, r + 1).Style.BackColor = Color.LightGray
                    dgvConf.Item(1, r + 2).Style.BackColor = Color.LightGray
                    dgvConf.Item(1, r + 3).Style.BackColor = Color.LightGray
                    Return r + 3
                Case 191 '  DF4SR
                    ' Three output rows for 191, matching the three ConfOut slots SetCell writes,
                    ' so it returns r + 2.
                    dgvConf.Item(1, r + 0).Style.BackColor = Color.White
                    dgvConf.Item(1, r + 1).Style.BackColor = Color.LightGray
                    dgvConf.Item(1, r + 2).Style.BackColor = Color.LightGray
                    Return r + 2
                Case 232 'DFSHop, DF4CHOP
                    ' Two output rows for 232, matching the two ConfOut slots SetCell writes.
                    dgvConf.Item(1, r + 0).Style.BackColor = Color.White
                    dgvConf.Item(1, r + 1).Style.BackColor = Color.LightGray
                    Return r + 1
                Case 185 'DIVVVVVVVV
                    ' 185 greys its own output cell, which blocks further output clicks at that
                    ' row.
                    dgvConf.Item(1, r + 0).Style.BackColor = Color.LightGray
            End Select
        End If
        ' IDs without a case, and cases with no Return, end here with the clicked row.
        Return r

    End Function

    ''' <summary>
    ''' All module labels share this handler, and each label's Tag holds its ID. Every label in
    ''' grpType is dimmed to Silver and then the clicked one is turned Black, so the current choice
    ''' is the one shown in black.
    ''' </summary>
    Private Sub lblDFXXX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDF4I.Click, lblDFTPI.Click, lblDFAI.Click, lblDFLUX.Click, lblDF4RPI.Click, lblDF8I.Click, lblDFIR.Click, lblDFMETEO.Click, lblDFAIN16.Click, lblDFTAE.Click, lblDFGSM.Click, lblDFDIN16.Click, lblDFTAN.Click, lblARCS.Click, lblDFCK3.Click, lblDF8IL.Click, lblDFCP.Click, lblDFCT.Click, lblDF4IV.Click, lblDF4IL.Click, lblBRIDGE88.Click, lblDFART.Click, lblDFAOUT16.Click, lblDFDMX.Click, lblDFDM.Click, lblDFDOUT16.Click, lblDFDV.Click, lblDF4RP.Click, lblDFTR.Click, lblDFDI2.Click, lblDF2R.Click, lblDFTP.Click, lblDFDI.Click, lblDF4R.Click, lblDFGSM3.Click, lblDFNONE.Click, lblDFDALI.Click, lblDFANA.Click, lblDFIGlass.Click, lblDFDT.Click, lblDFRHT.Click, lblDFTZ.Click, lblDF8RITT.Click, lblDF8RITS.Click, lblDF8RIT.Click, lblDFCC2.Click, lblDF4DV.Click, lblDF4RI.Click, lblDF4RIS.Click, lblDF8IT.Click, lblDFLS.Click, lblDF8ITT.Click, lblDFTGLASS.Click, lblDFWRX.Click, lblDFDIM.Click, lblDFDALI64.Click, lblDFANAM.Click, lblDFAM2.Click, lblDFMBC.Click

        Dim ctl As Control

        For Each ctl In grpType.Controls
            If TypeOf ctl Is Label Then
                ctl.ForeColor = Color.Silver
            End If
        Next

        CType(sender, Label).ForeColor = Color.Black
        ' A Tag string that is not a number from 0 to 255 makes CByte throw. The stored value is
        ' the ID that later SetCell calls place.
        DFSelected = CByte(CType(sender, Label).Tag)

    End Sub

    ''' <summary>
    ''' Selecting all on entry lets the next keystroke replace the number instead of adding to it.
    ''' </summary>
    Private Sub txtBoxes_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDFCK.Enter, txtDFRS.Enter, txtDFTOUCH.Enter, txtDFAPP.Enter, txtDFWEB.Enter, txtDFTOUCH2.Enter, txtDFCC.Enter
        Dim txt As TextBox = sender
        txt.SelectAll()
    End Sub
    Private Sub txtBoxes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDFCK.KeyPress, txtDFRS.KeyPress, txtDFTOUCH.KeyPress, txtDFAPP.KeyPress, txtDFWEB.KeyPress, txtDFTOUCH2.KeyPress, txtDFCC.KeyPress
        Dim txt As TextBox = sender

        ' Asc passes the key's character code. Keys that InputDigit rejects are swallowed by
        ' setting Handled, and accepted keys go through unchanged.
        If InputDigit(Asc(e.KeyChar)) Then
        Else
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' Runs on every edit, including the refill in LostFocus, so the module count follows the boxes
    ''' as they are typed.
    ''' </summary>
    Private Sub txtBoxes_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDFCK.TextChanged, txtDFRS.TextChanged, txtDFTOUCH.TextChanged, txtDFAPP.TextChanged, txtDFWEB.TextChanged, txtDFTOUCH2.TextChanged, txtDFCC.TextChanged

        UpdateModuleCount()

    End Sub

    ''' <summary>
    ''' Repeats the select-all when the box is clicked with the mouse.
    ''' </summary>
    Private Sub txtBoxes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtDFCK.MouseDown, txtDFRS.MouseDown, txtDFTOUCH.MouseDown, txtDFAPP.MouseDown, txtDFWEB.MouseDown, txtDFTOUCH2.MouseDown, txtDFCC.MouseDown
        Dim txt As TextBox = sender
        txt.SelectAll()
    End Sub
    Private Sub txtBoxes_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDFCK.LostFocus, txtDFRS.LostFocus, txtDFTOUCH.LostFocus, txtDFAPP.LostFocus, txtDFWEB.LostFocus, txtDFTOUCH2.LostFocus, txtDFCC.LostFocus

        Dim txt As TextBox = sender

        ' An emptied box is refilled with 0 when it loses focus, which raises TextChanged and so
        ' recounts the modules.
        If txt.Text = "" Then txt.Text = "0"

    End Sub

End Class
