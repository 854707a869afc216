' Sends the current status and fault flags of one or more Map entries, or a set of DFCK or DFCC
' values, to the device object the caller passes in. The device's ID decides how many consecutive
' entries starting at index a are sent, and whether their input side, output side or both are
' sent. Each call passes a value, an index and a channel number: 0 for an entry's input side, 1
' for its output side, 3 for DFCK values and 4 for DFCC values. NewDFXX is typed Object, so with
' Option Strict Off the UpdateStatus, SetDiagnostic and Checked calls are bound at run time, and a
' device lacking one of them fails only when that branch runs. Map, DFCK and DFCC are only read
' here.
Option Strict Off
Option Explicit On
Partial Public Class frmGroup
	Inherits System.Windows.Forms.Form
	
	'****************************************************************************
	'*** Флаги работы и состояния
	'****************************************************************************
	
	'*** Функции инициализации
	
	'*** Процедура инициализации состояний и диагностики ***
	
    Public Sub InitStatusAndDiagnostic(ByVal NewDFXX As Object, ByVal a As Byte, ByVal ID As Byte)
        ' There is no Case Else, so an ID not listed below sends nothing and returns quietly.
        ' Within each branch the Status values go through UpdateStatus and the Fail values go
        ' through SetDiagnostic, with the same index and channel for both.
        Select Case ID
            ' These IDs need only the input side of the single entry a, with no bounds check
            ' because no neighbouring index is touched.
            Case 16, 24, 40, 56, 65, 113, 121, 127, 161, 181, 195, 248
                NewDFXX.UpdateStatus(Map(a).Inp.Status, a, 0)
                NewDFXX.SetDiagnostic(Map(a).Inp.Fail, a, 0)
            ' This ID sends entry a on both sides: input as channel 0 and output as channel 1.
            Case 229
                NewDFXX.UpdateStatus(Map(a).Inp.Status, a, 0)
                NewDFXX.SetDiagnostic(Map(a).Inp.Fail, a, 0)
                NewDFXX.UpdateStatus(Map(a).Out.Status, a, 1)
                NewDFXX.SetDiagnostic(Map(a).Out.Fail, a, 1)
            ' This ID sends the same calls as the first group but is listed separately.
            Case 245
                NewDFXX.UpdateStatus(Map(a).Inp.Status, a, 0)
                NewDFXX.SetDiagnostic(Map(a).Inp.Fail, a, 0)
            ' This ID sends entry a's input only when the entry just before it does not carry ID
            ' 42 on either side.
            Case 58
                ' This keeps a - 1 at 1 or above, so the Map(a - 1) lookup stays in range. For a =
                ' 1 or a = 0 the branch sends nothing at all.
                If a > 1 Then
                    ' The Case 42 branch, when run for index a - 1, already sends the input and
                    ' output of index a, so this skips entry a in that case. For example, with a =
                    ' 10 and Map(9).Inp.ID = 42, nothing is sent here.
                    If (Map(a - 1).Inp.ID <> 42) And (Map(a - 1).Out.ID <> 42) Then
                        NewDFXX.UpdateStatus(Map(a).Inp.Status, a, 0)
                        NewDFXX.SetDiagnostic(Map(a).Inp.Fail, a, 0)
                    End If
                End If
            ' This works the same way as Case 58, but the neighbour ID tested is 197, which shares
            ' the Case 42 branch below.
            Case 213
                If a > 1 Then
                    If (Map(a - 1).Inp.ID <> 197) And (Map(a - 1).Out.ID <> 197) Then
                        NewDFXX.UpdateStatus(Map(a).Inp.Status, a, 0)
                        NewDFXX.SetDiagnostic(Map(a).Inp.Fail, a, 0)
                    End If
                End If
            ' These IDs send the inputs of two consecutive entries, a and a + 1.
            Case 136, 145, 152
                ' Since a is a Byte, the check only excludes a = 255, which keeps a + 1 at 255 or
                ' below. The addition is done as Integer, so it cannot wrap.
                If a <= 254 Then
                    NewDFXX.UpdateStatus(Map(a).Inp.Status, a, 0)
                    NewDFXX.UpdateStatus(Map(a + 1).Inp.Status, a + 1, 0)
                    NewDFXX.SetDiagnostic(Map(a).Inp.Fail, a, 0)
                    NewDFXX.SetDiagnostic(Map(a + 1).Inp.Fail, a + 1, 0)
                End If
            ' This ID always sends the inputs of entries a and a + 1. It widens to a third entry
            ' and to the output sides only when the device reports Checked(1).
            Case 25
                If a <= 254 Then
                    NewDFXX.UpdateStatus(Map(a).Inp.Status, a, 0)
                    NewDFXX.UpdateStatus(Map(a + 1).Inp.Status, a + 1, 0)
                    NewDFXX.SetDiagnostic(Map(a).Inp.Fail, a, 0)
                    NewDFXX.SetDiagnostic(Map(a + 1).Inp.Fail, a + 1, 0)
                    ' This second, tighter bound is needed because this branch also reaches a + 2.
                    ' With a = 254 only the two-entry part runs.
                    If a <= 253 Then
                        ' When Checked(1) is set, the three entries a to a + 2 are sent on the
                        ' output side as well as input a + 2.
                        If NewDFXX.Checked(1) Then
                            NewDFXX.UpdateStatus(Map(a + 2).Inp.Status, a + 2, 0)
                            NewDFXX.SetDiagnostic(Map(a + 2).Inp.Fail, a + 2, 0)
                            NewDFXX.UpdateStatus(Map(a).Out.Status, a, 1)
                            NewDFXX.UpdateStatus(Map(a + 1).Out.Status, a + 1, 1)
                            NewDFXX.UpdateStatus(Map(a + 2).Out.Status, a + 2, 1)
                            NewDFXX.SetDiagnostic(Map(a).Out.Fail, a, 1)
                            NewDFXX.SetDiagnostic(Map(a + 1).Out.Fail, a + 1, 1)
                            NewDFXX.SetDiagnostic(Map(a + 2).Out.Fail, a + 2, 1)
                        End If
                    End If
                End If
            ' These IDs send the inputs of four consecutive entries. The limit a <= 252 keeps a +
            ' 3 at 255 or below.
            Case 21, 85, 165
                If a <= 252 Then
                    NewDFXX.UpdateStatus(Map(a).Inp.Status, a, 0)
                    NewDFXX.UpdateStatus(Map(a + 1).Inp.Status, a + 1, 0)
                    NewDFXX.UpdateStatus(Map(a + 2).Inp.Status, a + 2, 0)
                    NewDFXX.UpdateStatus(Map(a + 3).Inp.Status, a + 3, 0)
                    NewDFXX.SetDiagnostic(Map(a).Inp.Fail, a, 0)
                    NewDFXX.SetDiagnostic(Map(a + 1).Inp.Fail, a + 1, 0)
                    NewDFXX.SetDiagnostic(Map(a + 2).Inp.Fail, a + 2, 0)
                    NewDFXX.SetDiagnostic(Map(a + 3).Inp.Fail, a + 3, 0)
                End If
            ' These IDs send the same four inputs, but only when the block starts on a boundary of
            ' four.
            Case 69, 133, 149
                ' (a - 1) Mod 4 = 0 accepts a = 1, 5, 9 and so on. For a = 6 the result is 1, so
                ' nothing is sent. For a = 0 the Integer result is -1 Mod 4 = -1, so nothing is
                ' sent either.
                If (((a - 1) Mod 4) = 0) AndAlso (a <= 252) Then
                    NewDFXX.UpdateStatus(Map(a).Inp.Status, a, 0)
                    NewDFXX.UpdateStatus(Map(a + 1).Inp.Status, a + 1, 0)
                    NewDFXX.UpdateStatus(Map(a + 2).Inp.Status, a + 2, 0)
                    NewDFXX.UpdateStatus(Map(a + 3).Inp.Status, a + 3, 0)
                    NewDFXX.SetDiagnostic(Map(a).Inp.Fail, a, 0)
                    NewDFXX.SetDiagnostic(Map(a + 1).Inp.Fail, a + 1, 0)
                    NewDFXX.SetDiagnostic(Map(a + 2).Inp.Fail, a + 2, 0)
                    NewDFXX.SetDiagnostic(Map(a + 3).Inp.Fail, a + 3, 0)
                End If
            ' These IDs send only the output side of entry a.
            Case 32, 34, 36, 52, 66, 82, 137, 147
                NewDFXX.UpdateStatus(Map(a).Out.Status, a, 1)
                NewDFXX.SetDiagnostic(Map(a).Out.Fail, a, 1)
            ' The output of entry a is always sent. The input is added only when the device
            ' reports Checked(1).
            Case 19, 35, 51, 67, 83, 99, 163, 243
                If NewDFXX.Checked(1) Then
                    NewDFXX.UpdateStatus(Map(a).Inp.Status, a, 0)
                    NewDFXX.SetDiagnostic(Map(a).Inp.Fail, a, 0)
                End If
                NewDFXX.UpdateStatus(Map(a).Out.Status, a, 1)
                NewDFXX.SetDiagnostic(Map(a).Out.Fail, a, 1)
            ' Checked(1) and Checked(2) each decide separately whether the input of a or of a + 1
            ' is sent. The output of a is always sent.
            Case 179
                If NewDFXX.Checked(1) Then
                    NewDFXX.UpdateStatus(Map(a).Inp.Status, a, 0)
                    NewDFXX.SetDiagnostic(Map(a).Inp.Fail, a, 0)
                End If
                If NewDFXX.Checked(2) Then
                    NewDFXX.UpdateStatus(Map(a + 1).Inp.Status, a + 1, 0)
                    NewDFXX.SetDiagnostic(Map(a + 1).Inp.Fail, a + 1, 0)
                End If
                NewDFXX.UpdateStatus(Map(a).Out.Status, a, 1)
                NewDFXX.SetDiagnostic(Map(a).Out.Fail, a, 1)
            ' Checked(1) decides whether the four inputs a to a + 3 are sent.
            Case 227
                If NewDFXX.Checked(1) Then
                    NewDFXX.UpdateStatus(Map(a).Inp.Status, a, 0)
                    NewDFXX.UpdateStatus(Map(a + 1).Inp.Status, a + 1, 0)
                    NewDFXX.UpdateStatus(Map(a + 2).Inp.Status, a + 2, 0)
                    NewDFXX.UpdateStatus(Map(a + 3).Inp.Status, a + 3, 0)
                    NewDFXX.SetDiagnostic(Map(a).Inp.Fail, a, 0)
                    NewDFXX.SetDiagnostic(Map(a + 1).Inp.Fail, a + 1, 0)
                    NewDFXX.SetDiagnostic(Map(a + 2).Inp.Fail, a + 2, 0)
                    NewDFXX.SetDiagnostic(Map(a + 3).Inp.Fail, a + 3, 0)
                End If
                ' The four outputs a to a + 3 are sent whatever Checked(1) returned.
                NewDFXX.UpdateStatus(Map(a).Out.Status, a, 1)
                NewDFXX.UpdateStatus(Map(a + 1).Out.Status, a + 1, 1)
                NewDFXX.UpdateStatus(Map(a + 2).Out.Status, a + 2, 1)
                NewDFXX.UpdateStatus(Map(a + 3).Out.Status, a + 3, 1)
                NewDFXX.SetDiagnostic(Map(a).Out.Fail, a, 1)
                NewDFXX.SetDiagnostic(Map(a + 1).Out.Fail, a + 1, 1)
                NewDFXX.SetDiagnostic(Map(a + 2).Out.Fail, a + 2, 1)
                NewDFXX.SetDiagnostic(Map(a + 3).Out.Fail, a + 3, 1)
            ' These IDs send one entry on both sides, in the order input status, output status,
            ' input fault, output fault.
            Case 10, 26, 57, 63, 68, 74, 90, 117, 130, 217
                NewDFXX.UpdateStatus(Map(a).Inp.Status, a, 0)
                NewDFXX.UpdateStatus(Map(a).Out.Status, a, 1)
                NewDFXX.SetDiagnostic(Map(a).Inp.Fail, a, 0)
                NewDFXX.SetDiagnostic(Map(a).Out.Fail, a, 1)
            ' This ID sends four inputs, a to a + 3, but only two outputs, a and a + 1. The bound
            ' a <= 252 covers a + 3.
            Case 232
                If a <= 252 Then
                    NewDFXX.UpdateStatus(Map(a).Inp.Status, a, 0)
                    NewDFXX.UpdateStatus(Map(a + 1).Inp.Status, a + 1, 0)
                    NewDFXX.UpdateStatus(Map(a + 2).Inp.Status, a + 2, 0)
                    NewDFXX.UpdateStatus(Map(a + 3).Inp.Status, a + 3, 0)
                    NewDFXX.UpdateStatus(Map(a).Out.Status, a, 1)
                    NewDFXX.UpdateStatus(Map(a + 1).Out.Status, a + 1, 1)
                    NewDFXX.SetDiagnostic(Map(a).Inp.Fail, a, 0)
                    NewDFXX.SetDiagnostic(Map(a + 1).Inp.Fail, a + 1, 0)
                    NewDFXX.SetDiagnostic(Map(a + 2).Inp.Fail, a + 2, 0)
                    NewDFXX.SetDiagnostic(Map(a + 3).Inp.Fail, a + 3, 0)
                    NewDFXX.SetDiagnostic(Map(a).Out.Fail, a, 1)
                    NewDFXX.SetDiagnostic(Map(a + 1).Out.Fail, a + 1, 1)
                End If
            ' This ID is like Case 232, except that it sends three outputs, a to a + 2.
            Case 191
                If a <= 252 Then
                    NewDFXX.UpdateStatus(Map(a).Inp.Status, a, 0)
                    NewDFXX.UpdateStatus(Map(a + 1).Inp.Status, a + 1, 0)
                    NewDFXX.UpdateStatus(Map(a + 2).Inp.Status, a + 2, 0)
                    NewDFXX.UpdateStatus(Map(a + 3).Inp.Status, a + 3, 0)
                    NewDFXX.UpdateStatus(Map(a).Out.Status, a, 1)
                    NewDFXX.UpdateStatus(Map(a + 1).Out.Status, a + 1, 1)
                    NewDFXX.UpdateStatus(Map(a + 2).Out.Status, a + 2, 1)
                    NewDFXX.SetDiagnostic(Map(a).Inp.Fail, a, 0)
                    NewDFXX.SetDiagnostic(Map(a + 1).Inp.Fail, a + 1, 0)
                    NewDFXX.SetDiagnostic(Map(a + 2).Inp.Fail, a + 2, 0)
                    NewDFXX.SetDiagnostic(Map(a + 3).Inp.Fail, a + 3, 0)
                    NewDFXX.SetDiagnostic(Map(a).Out.Fail, a, 1)
                    NewDFXX.SetDiagnostic(Map(a + 1).Out.Fail, a + 1, 1)
                    NewDFXX.SetDiagnostic(Map(a + 2).Out.Fail, a + 2, 1)
                End If
            ' These IDs send two inputs, a and a + 1, and five outputs, a to a + 4.
            Case 42, 159, 197
                ' The limit a <= 251 keeps the farthest index, a + 4, at 255. For example, a = 251
                ' reaches exactly 255.
                If a <= 251 Then
                    NewDFXX.UpdateStatus(Map(a).Inp.Status, a, 0)
                    NewDFXX.UpdateStatus(Map(a + 1).Inp.Status, a + 1, 0)
                    NewDFXX.UpdateStatus(Map(a).Out.Status, a, 1)
                    NewDFXX.UpdateStatus(Map(a + 1).Out.Status, a + 1, 1)
                    NewDFXX.UpdateStatus(Map(a + 2).Out.Status, a + 2, 1)
                    NewDFXX.UpdateStatus(Map(a + 3).Out.Status, a + 3, 1)
                    NewDFXX.UpdateStatus(Map(a + 4).Out.Status, a + 4, 1)
                    NewDFXX.SetDiagnostic(Map(a).Inp.Fail, a, 0)
                    NewDFXX.SetDiagnostic(Map(a + 1).Inp.Fail, a + 1, 0)
                    NewDFXX.SetDiagnostic(Map(a).Out.Fail, a, 1)
                    NewDFXX.SetDiagnostic(Map(a + 1).Out.Fail, a + 1, 1)
                    NewDFXX.SetDiagnostic(Map(a + 2).Out.Fail, a + 2, 1)
                    NewDFXX.SetDiagnostic(Map(a + 3).Out.Fail, a + 3, 1)
                    NewDFXX.SetDiagnostic(Map(a + 4).Out.Fail, a + 4, 1)
                End If
            ' This ID sends two entries, a and a + 1, on both sides.
            Case 138
                If a <= 254 Then
                    NewDFXX.UpdateStatus(Map(a).Inp.Status, a, 0)
                    NewDFXX.UpdateStatus(Map(a + 1).Inp.Status, a + 1, 0)
                    NewDFXX.UpdateStatus(Map(a).Out.Status, a, 1)
                    NewDFXX.UpdateStatus(Map(a + 1).Out.Status, a + 1, 1)
                    NewDFXX.SetDiagnostic(Map(a).Inp.Fail, a, 0)
                    NewDFXX.SetDiagnostic(Map(a + 1).Inp.Fail, a + 1, 0)
                    NewDFXX.SetDiagnostic(Map(a).Out.Fail, a, 1)
                    NewDFXX.SetDiagnostic(Map(a + 1).Out.Fail, a + 1, 1)
                End If
            ' This ID covers the widest range of the output-bearing IDs: five inputs, a to a + 4,
            ' and seven outputs, a to a + 6.
            Case 106
                ' The limit a <= 249 keeps a + 6, the farthest output, at 255.
                If a <= 249 Then
                    NewDFXX.UpdateStatus(Map(a).Inp.Status, a, 0)
                    NewDFXX.UpdateStatus(Map(a + 1).Inp.Status, a + 1, 0)
                    NewDFXX.UpdateStatus(Map(a + 2).Inp.Status, a + 2, 0)
                    NewDFXX.UpdateStatus(Map(a + 3).Inp.Status, a + 3, 0)
                    NewDFXX.UpdateStatus(Map(a + 4).Inp.Status, a + 4, 0)
                    NewDFXX.UpdateStatus(Map(a).Out.Status, a, 1)
                    NewDFXX.UpdateStatus(Map(a + 1).Out.Status, a + 1, 1)
                    NewDFXX.UpdateStatus(Map(a + 2).Out.Status, a + 2, 1)
                    NewDFXX.UpdateStatus(Map(a + 3).Out.Status, a + 3, 1)
                    NewDFXX.UpdateStatus(Map(a + 4).Out.Status, a + 4, 1)
                    NewDFXX.UpdateStatus(Map(a + 5).Out.Status, a + 5, 1)
                    NewDFXX.UpdateStatus(Map(a + 6).Out.Status, a + 6, 1)
                    NewDFXX.SetDiagnostic(Map(a).Inp.Fail, a, 0)
                    NewDFXX.SetDiagnostic(Map(a + 1).Inp.Fail, a + 1, 0)
                    NewDFXX.SetDiagnostic(Map(a + 2).Inp.Fail, a + 2, 0)
                    NewDFXX.SetDiagnostic(Map(a + 3).Inp.Fail, a + 3, 0)
                    NewDFXX.SetDiagnostic(Map(a + 4).Inp.Fail, a + 4, 0)
                    NewDFXX.SetDiagnostic(Map(a).Out.Fail, a, 1)
                    NewDFXX.SetDiagnostic(Map(a + 1).Out.Fail, a + 1, 1)
                    NewDFXX.SetDiagnostic(Map(a + 2).Out.Fail, a + 2, 1)
                    NewDFXX.SetDiagnostic(Map(a + 3).Out.Fail, a + 3, 1)
                    NewDFXX.SetDiagnostic(Map(a + 4).Out.Fail, a + 4, 1)
                    NewDFXX.SetDiagnostic(Map(a + 5).Out.Fail, a + 5, 1)
                    NewDFXX.SetDiagnostic(Map(a + 6).Out.Fail, a + 6, 1)
                End If
            ' This ID sends three inputs, a to a + 2, and four outputs, a to a + 3. The limit a <=
            ' 252 covers a + 3.
            Case 89
                If a <= 252 Then
                    NewDFXX.UpdateStatus(Map(a).Inp.Status, a, 0)
                    NewDFXX.UpdateStatus(Map(a + 1).Inp.Status, a + 1, 0)
                    NewDFXX.UpdateStatus(Map(a + 2).Inp.Status, a + 2, 0)
                    NewDFXX.UpdateStatus(Map(a).Out.Status, a, 1)
                    NewDFXX.UpdateStatus(Map(a + 1).Out.Status, a + 1, 1)
                    NewDFXX.UpdateStatus(Map(a + 2).Out.Status, a + 2, 1)
                    NewDFXX.UpdateStatus(Map(a + 3).Out.Status, a + 3, 1)
                    NewDFXX.SetDiagnostic(Map(a).Inp.Fail, a, 0)
                    NewDFXX.SetDiagnostic(Map(a + 1).Inp.Fail, a + 1, 0)
                    NewDFXX.SetDiagnostic(Map(a + 2).Inp.Fail, a + 2, 0)
                    NewDFXX.SetDiagnostic(Map(a).Out.Fail, a, 1)
                    NewDFXX.SetDiagnostic(Map(a + 1).Out.Fail, a + 1, 1)
                    NewDFXX.SetDiagnostic(Map(a + 2).Out.Fail, a + 2, 1)
                    NewDFXX.SetDiagnostic(Map(a + 3).Out.Fail, a + 3, 1)
                End If
            ' This ID sends one entry on both sides, like the Case 10 group, but with a range
            ' check that only excludes a = 255.
            Case 131
                If a <= 254 Then
                    NewDFXX.UpdateStatus(Map(a).Inp.Status, a, 0)
                    NewDFXX.UpdateStatus(Map(a).Out.Status, a, 1)
                    NewDFXX.SetDiagnostic(Map(a).Inp.Fail, a, 0)
                    NewDFXX.SetDiagnostic(Map(a).Out.Fail, a, 1)
                End If
            ' This ID sends no Map data. Instead it sends two DFCK(a) values on channel 3, using
            ' fixed indexes 234 and 232 in place of a.
            Case 15
                ' CUShort rounds a fractional value and raises OverflowException for a value
                ' outside 0 to 65535, so a bad DFCK value stops this call with an error.
                NewDFXX.UpdateStatus(CUShort(DFCK(a).MinuteOfTheWeek), CByte(234), 3)
                NewDFXX.UpdateStatus(CUShort(DFCK(a).DayOfTheCentury), CByte(232), 3)
            ' This ID sends seven DFCC(a) values on channel 4, one each to the fixed indexes 1 to
            ' 7. The same CUShort range rule applies.
            Case 95
                NewDFXX.UpdateStatus(CUShort(DFCC(a).Loads), 1, 4)
                NewDFXX.UpdateStatus(CUShort(DFCC(a).PPower), 2, 4)
                NewDFXX.UpdateStatus(CUShort(DFCC(a).QPower), 3, 4)
                NewDFXX.UpdateStatus(CUShort(DFCC(a).APower), 4, 4)
                NewDFXX.UpdateStatus(CUShort(DFCC(a).CosFI), 5, 4)
                NewDFXX.UpdateStatus(CUShort(DFCC(a).MeanPPower), 6, 4)
                NewDFXX.UpdateStatus(CUShort(DFCC(a).MeanQPower), 7, 4)
            ' This ID sends ten inputs, a to a + 9. The limit a <= 246 keeps a + 9 at 255.
            Case 185
                If a <= 246 Then
                    NewDFXX.UpdateStatus(Map(a).Inp.Status, a, 0)
                    NewDFXX.UpdateStatus(Map(a + 1).Inp.Status, a + 1, 0)
                    NewDFXX.UpdateStatus(Map(a + 2).Inp.Status, a + 2, 0)
                    NewDFXX.UpdateStatus(Map(a + 3).Inp.Status, a + 3, 0)
                    NewDFXX.UpdateStatus(Map(a + 4).Inp.Status, a + 4, 0)
                    NewDFXX.UpdateStatus(Map(a + 5).Inp.Status, a + 5, 0)
                    NewDFXX.UpdateStatus(Map(a + 6).Inp.Status, a + 6, 0)
                    NewDFXX.UpdateStatus(Map(a + 7).Inp.Status, a + 7, 0)
                    NewDFXX.UpdateStatus(Map(a + 8).Inp.Status, a + 8, 0)
                    NewDFXX.UpdateStatus(Map(a + 9).Inp.Status, a + 9, 0)
                    ' Of the ten entries, only entry a has its output status and its input and
                    ' output faults sent. Entries a + 1 to a + 9 get input status only.
                    NewDFXX.UpdateStatus(Map(a).Out.Status, a, 1)
                    NewDFXX.SetDiagnostic(Map(a).Inp.Fail, a, 0)
                    NewDFXX.SetDiagnostic(Map(a).Out.Fail, a, 1)
                End If
        End Select
	End Sub
	
    '****************************************************************************
End Class
