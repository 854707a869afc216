' Marks the address map for one entry of the DFXX module list: InitID reads the entry's address
' and id, then writes that id, or a companion id, into the Inp and Out fields of Map at that
' address and the slots after it. The id chosen in the Select Case decides how many consecutive
' slots the module claims, and whether it claims inputs, outputs or both. Checked flags on the
' entry are both read and written: a slot that already holds the module's id ticks the flag, and a
' ticked flag makes the code claim the slot, so running it again over an existing Map keeps
' earlier choices. A few ids instead reconfigure other entries or fill the DFCK and DFCC tables.
Partial Public Class frmGroup
    Inherits Form

    ''' <summary>
    ''' AddedID matters only for the 229/245 pair. dfx is a Byte, so addresses run from 0 to 255,
    ''' and the upper-bound checks below keep dfx plus the widest offset written at or below 255.
    ''' </summary>
    Public Sub InitID(ByVal i As Integer, ByVal AddedID As Byte)
        Dim dfx As Byte = DFXX(i).address
        Dim ID As Byte = DFXX(i).id
        Select Case ID
            ' Single-slot input modules claim only the Inp field at their own address.
            Case 16, 24, 40, 56, 65, 113, 121, 127, 161, 181, 195, 248
                Map(dfx).Inp.ID = ID
            Case 229, 245
                ' With 229 the first check box is shown, and it is ticked only when Out already
                ' holds this entry's id. Any other AddedID stores 245 and hides and clears that
                ' box.
                If AddedID = 229 Then
                    Map(dfx).Inp.ID = 229
                    DFXX(i).CheckedVisible(1) = True
                    If Map(dfx).Out.ID = ID Then
                        DFXX(i).Checked(1) = True
                    Else
                        DFXX(i).Checked(1) = False
                    End If
                Else
                    Map(dfx).Inp.ID = 245
                    DFXX(i).CheckedVisible(1) = False
                    DFXX(i).Checked(1) = False
                End If
            Case 58
                ' A 58 slot is left alone when the slot before it belongs to a 42 module, because
                ' case 42 writes 58 into the Inp right after its own address; 213 and 197 pair the
                ' same way. For example, a 42 at address 10 puts 58 into Inp 11, so a 58 entry at
                ' 11 sees 42 at address 10 and skips.
                If dfx > 1 Then
                    If (Map(dfx - 1).Inp.ID <> 42) And (Map(dfx - 1).Out.ID <> 42) Then
                        Map(dfx).Inp.ID = 58
                    End If
                End If
            Case 213
                If dfx > 1 Then
                    If (Map(dfx - 1).Inp.ID <> 197) And (Map(dfx - 1).Out.ID <> 197) Then
                        Map(dfx).Inp.ID = 213
                    End If
                End If
            Case 136, 145, 152
                ' Two input slots; dfx <= 254 keeps dfx + 1 within 255.
                If dfx <= 254 Then
                    Map(dfx).Inp.ID = ID
                    Map(dfx + 1).Inp.ID = ID
                End If
            Case 25
                ' Claims this slot and puts 41 into the next one. The box is ticked when the slot
                ' after that, dfx + 2, already holds 41 in Inp.
                If dfx <= 253 Then
                    Map(dfx).Inp.ID = ID
                    Map(dfx + 1).Inp.ID = 41
                    If dfx <= 254 Then
                        If Map(dfx + 2).Inp.ID = 41 Then
                            DFXX(i).Checked(1) = True
                        End If
                    End If
                End If
            Case 21, 85, 165
                ' Four input slots; the limit of 252 keeps dfx + 3 at most 255.
                If dfx <= 252 Then
                    Map(dfx).Inp.ID = ID
                    Map(dfx + 1).Inp.ID = ID
                    Map(dfx + 2).Inp.ID = ID
                    Map(dfx + 3).Inp.ID = ID
                End If
            Case 69, 133, 149
                ' These four-slot modules are placed only on addresses 1, 5, 9 and so on. dfx = 5
                ' gives 4 Mod 4 = 0 and is accepted; dfx = 6 gives 1 and is ignored.
                If (dfx - 1) Mod 4 = 0 Then
                    If dfx <= 252 Then
                        Map(dfx).Inp.ID = ID
                        Map(dfx + 1).Inp.ID = ID
                        Map(dfx + 2).Inp.ID = ID
                        Map(dfx + 3).Inp.ID = ID
                    End If
                End If
            ' Output-only modules claim just the Out field.
            Case 32, 34, 36, 52, 66, 82, 137, 147
                Map(dfx).Out.ID = ID
            Case 19, 35, 51, 67, 83, 99, 163, 243
                ' The box and the map feed each other: a slot already holding this id ticks the
                ' box, and a ticked box claims the input. The output is claimed either way.
                If Map(dfx).Inp.ID = ID Then
                    DFXX(i).Checked(1) = True
                End If
                If DFXX(i).Checked(1) Then Map(dfx).Inp.ID = ID
                Map(dfx).Out.ID = ID
            Case 179        'три входа сигнал и входа
                If Map(dfx).Inp.ID = ID Then
                    DFXX(i).Checked(1) = True
                End If
                If DFXX(i).Checked(1) Then Map(dfx).Inp.ID = ID
                ' The second box tracks whether the next slot's input holds 195, and when it is
                ' ticked, 195 is written there.
                If Map(dfx + 1).Inp.ID = 195 Then
                    DFXX(i).Checked(2) = True
                End If
                If DFXX(i).Checked(2) Then Map(dfx + 1).Inp.ID = 195
                Map(dfx).Out.ID = ID
            Case 227        '4 входа сигнал и вход
                ' Same pattern over four slots: outputs dfx to dfx + 3 are always claimed, and the
                ' inputs only when the box is ticked.
                If Map(dfx).Inp.ID = ID Then
                    DFXX(i).Checked(1) = True
                End If
                If DFXX(i).Checked(1) Then
                    Map(dfx).Inp.ID = ID
                    Map(dfx + 1).Inp.ID = ID
                    Map(dfx + 2).Inp.ID = ID
                    Map(dfx + 3).Inp.ID = ID
                End If
                Map(dfx).Out.ID = ID
                Map(dfx + 1).Out.ID = ID
                Map(dfx + 2).Out.ID = ID
                Map(dfx + 3).Out.ID = ID
            Case 57, 63, 68, 117, 130, 217
                Map(dfx).Inp.ID = ID
                Map(dfx).Out.ID = ID
            Case 10
                ' Besides marking the map, these entries call Configure; 74 also starts with its
                ' first box ticked.
                Map(dfx).Inp.ID = ID
                Map(dfx).Out.ID = ID
                DFXX(i).Configure()
            Case 74
                Map(dfx).Inp.ID = ID
                Map(dfx).Out.ID = ID
                DFXX(i).Configure()
                DFXX(i).Checked(1) = True
            Case 26
                Map(dfx).Inp.ID = ID
                Map(dfx).Out.ID = ID
                ' Adding a 26 module reconfigures every entry whose id is 10; case 90 does the
                ' same for id 74.
                For i = 0 To DFXXNum - 1
                    If DFXX(i).ID = 10 Then
                        DFXX(i).Configure()
                    End If
                Next
            Case 90     'исполняем ВСё
                Map(dfx).Inp.ID = ID
                Map(dfx).Out.ID = ID
                For i = 0 To DFXXNum - 1
                    If DFXX(i).ID = 74 Then
                        DFXX(i).Configure()
                    End If
                Next
            Case 232   '8 входа Сигнал, Вход
                ' Four input slots are always claimed. When the box is ticked, or the first Out
                ' already holds this id, two output slots are claimed as well; case 191 differs
                ' only in claiming three.
                If dfx <= 252 Then
                    Map(dfx).Inp.ID = ID
                    Map(dfx + 1).Inp.ID = ID
                    Map(dfx + 2).Inp.ID = ID
                    Map(dfx + 3).Inp.ID = ID
                    If Map(dfx).Out.ID = ID Then
                        DFXX(i).Checked(1) = True
                    End If
                    If DFXX(i).Checked(1) Then
                        Map(dfx).Out.ID = ID
                        Map(dfx + 1).Out.ID = ID
                    End If
                End If
            Case 191    '16 входа Сигнал, Вход
                If dfx <= 252 Then
                    Map(dfx).Inp.ID = ID
                    Map(dfx + 1).Inp.ID = ID
                    Map(dfx + 2).Inp.ID = ID
                    Map(dfx + 3).Inp.ID = ID
                    If Map(dfx).Out.ID = ID Then
                        DFXX(i).Checked(1) = True
                    End If
                    If DFXX(i).Checked(1) Then
                        Map(dfx).Out.ID = ID
                        Map(dfx + 1).Out.ID = ID
                        Map(dfx + 2).Out.ID = ID
                    End If
                End If
            Case 159
                ' The first slot keeps the module's own id and the later slots get 153. Outputs
                ' reach dfx + 4, so 251 is the highest start that stays within 255.
                If dfx <= 251 Then         '4 входа сигнал и вход
                    Map(dfx).Inp.ID = ID          '3 входа Таймер паузы
                    Map(dfx + 1).Inp.ID = 153
                    Map(dfx).Out.ID = 159
                    Map(dfx + 1).Out.ID = 153
                    Map(dfx + 2).Out.ID = 153
                    Map(dfx + 3).Out.ID = 153
                    Map(dfx + 4).Out.ID = 153
                End If
            Case 138        'Вход в и вых д         '1 вход Задержки И
                ' Two slots with companion id 154; Unit is reset to 0 whenever this module is
                ' marked.
                If dfx <= 254 Then
                    Map(dfx).Inp.ID = ID
                    Map(dfx + 1).Inp.ID = 154
                    Map(dfx).Out.ID = 138
                    Map(dfx + 1).Out.ID = 154
                    DFXX(i).Unit = 0
                End If
            Case 106         'Вых т вход то        'вход и выход триггер
                ' Outputs run to dfx + 4 unconditionally. A 122 already in Out at dfx + 5 ticks
                ' the box, and a ticked box extends the inputs to dfx + 4 and the outputs to dfx +
                ' 6, which is why the start may be at most 249.
                If dfx <= 249 Then
                    Map(dfx).Inp.ID = ID
                    Map(dfx + 1).Inp.ID = 122
                    Map(dfx).Out.ID = 106
                    Map(dfx + 1).Out.ID = 122
                    Map(dfx + 2).Out.ID = 122
                    Map(dfx + 3).Out.ID = 122
                    Map(dfx + 4).Out.ID = 122
                    If Map(dfx + 5).Out.ID = 122 Then
                        DFXX(i).Checked(1) = True
                    End If
                    If DFXX(i).Checked(1) Then
                        Map(dfx + 2).Inp.ID = 122
                        Map(dfx + 3).Inp.ID = 122
                        Map(dfx + 4).Inp.ID = 122
                        Map(dfx + 5).Out.ID = 122
                        Map(dfx + 6).Out.ID = 122
                    End If
                End If
            Case 42    '5 входов'Вх и выход три таймера вклю,сброс,пауза
                ' Claims five output slots and writes the companion id 58 into the next input,
                ' which the 58 case checks for.
                If dfx <= 251 Then
                    Map(dfx).Inp.ID = ID
                    Map(dfx + 1).Inp.ID = 58
                    Map(dfx).Out.ID = 42
                    Map(dfx + 1).Out.ID = 58
                    Map(dfx + 2).Out.ID = 58
                    Map(dfx + 3).Out.ID = 58
                    Map(dfx + 4).Out.ID = 58
                End If
            Case 197    '5 входов'Вх и выход три таймера вклю,сброс,пауза 12 входов
                If dfx <= 251 Then
                    Map(dfx).Inp.ID = ID
                    Map(dfx + 1).Inp.ID = 213
                    Map(dfx).Out.ID = 197
                    Map(dfx + 1).Out.ID = 213
                    Map(dfx + 2).Out.ID = 213
                    Map(dfx + 3).Out.ID = 213
                    Map(dfx + 4).Out.ID = 213
                End If
            Case 89         'Вход 3 в и вых д
                ' Three input slots and four output slots, with 105 as the companion id.
                If dfx <= 252 Then
                    Map(dfx).Inp.ID = ID
                    Map(dfx + 1).Inp.ID = 105
                    Map(dfx + 2).Inp.ID = 105
                    Map(dfx).Out.ID = 89
                    Map(dfx + 1).Out.ID = 105
                    Map(dfx + 2).Out.ID = 105
                    Map(dfx + 3).Out.ID = 105
                End If
            Case 131        'Вход в и вых чм  'входы и выход т паузы
                If dfx <= 251 Then
                    Map(dfx).Inp.ID = ID
                    Map(dfx).Out.ID = 131
                End If
            Case 15
                ' Ids 15 and 95 leave Map untouched and instead fill the DFCK or DFCC table at the
                ' same address.
                DFCK(dfx).ID = 15
            Case 95
                DFCC(dfx).ID = 95
            Case 185
                ' Ten input slots, dfx to dfx + 9, so 246 is the highest start. The first output
                ' is set to 73, not 185, when the box is ticked or Out already holds 73.
                If dfx <= 246 Then
                    Map(dfx).Inp.ID = ID
                    Map(dfx + 1).Inp.ID = 185
                    Map(dfx + 2).Inp.ID = 185
                    Map(dfx + 3).Inp.ID = 185
                    Map(dfx + 4).Inp.ID = 185
                    Map(dfx + 5).Inp.ID = 185
                    Map(dfx + 6).Inp.ID = 185
                    Map(dfx + 7).Inp.ID = 185
                    Map(dfx + 8).Inp.ID = 185
                    Map(dfx + 9).Inp.ID = 185
                    If Map(dfx).Out.ID = 73 Then
                        DFXX(i).Checked(1) = True
                    End If
                    If DFXX(i).Checked(1) Then Map(dfx).Out.ID = 73
                End If
        End Select
    End Sub
End Class
