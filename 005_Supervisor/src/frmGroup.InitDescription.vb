' Fills the numbered Description labels of a late-bound object with names for the points of one
' entry in a numbered table, choosing the layout from a numeric ID code. Each label normally comes
' from LorvoNia.clsCompiler.UserDefine(slot, column, kind). If that is empty, the label falls back
' to a generated name such as IN, OUT, VIRT or LED plus an index, or to a localized text from
' modLanguage.LMsg. Some layouts read the next one to six table slots after a, and guard a so the
' highest slot read stays at 255. Option Strict Off lets NewDFXX be passed as Object and its
' Description member be resolved at run time.
Option Strict Off
Option Explicit On
Partial Public Class frmGroup
    Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' NewDFXX must expose an indexed Description property that is writable up to the highest index
	''' the chosen branch uses, which is 64 for ID 165. Otherwise the late-bound assignment throws
	''' at run time. a is the table slot whose user-defined names are read, and ID picks the layout.
	''' An ID that matches no Case leaves every label as it was, and so does an ID whose guard on a
	''' fails. The third argument of UserDefine is 0 in branches whose fallback is IN, 1 where it is
	''' OUT or LED, and 2 where it is VIRT.
	''' </summary>
	Public Sub InitDescription(ByVal NewDFXX As Object, ByVal a As Byte, ByVal ID As Byte)
		' Shared loop counter. It is never assigned in branches that have no loop, so there it
		' keeps its default of 0 when used.
		Dim i As Integer
		Select Case ID
			' Four input labels taken from columns 1 to 4 of slot a. Each empty entry is replaced
			' by IN plus the formatted column index.
			Case 65, 161
				For i = 1 To 4
					If LorvoNia.clsCompiler.UserDefine(a, i, 0) <> "" Then
						NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a, i, 0)
					Else
						NewDFXX.Description(i) = "IN" & Format(i, "")
					End If
				Next 
			' Same pattern as the four-input case, but for 15 input columns.
			Case 113
				For i = 1 To 15
					If LorvoNia.clsCompiler.UserDefine(a, i, 0) <> "" Then
						NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a, i, 0)
					Else
						NewDFXX.Description(i) = "IN" & Format(i, "")
					End If
				Next 
			' Same pattern for 16 input columns, so Description(1) to Description(16) are all
			' written.
			Case 16
				For i = 1 To 16
					If LorvoNia.clsCompiler.UserDefine(a, i, 0) <> "" Then
						NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a, i, 0)
					Else
						NewDFXX.Description(i) = "IN" & Format(i, "")
					End If
				Next 
			' Only the first input label is named here, falling back to the literal IN1.
			Case 24, 40, 56, 195, 248
				If LorvoNia.clsCompiler.UserDefine(a, 1, 0) <> "" Then
					NewDFXX.Description(1) = LorvoNia.clsCompiler.UserDefine(a, 1, 0)
				Else
					NewDFXX.Description(1) = "IN1"
				End If
			Case 58
				' Requires a > 1 so that Map(a - 1) refers to a real preceding slot. If the
				' previous slot's input or output ID is 42, the label is left untouched. The
				' branch for ID 42 below also reads slot a + 1 itself when it fills its own
				' labels.
				If a > 1 Then
					If modPublic.Map(a - 1).Inp.ID <> 42 And modPublic.Map(a - 1).Out.ID <> 42 Then
						If LorvoNia.clsCompiler.UserDefine(a, 1, 0) <> "" Then
							NewDFXX.Description(1) = LorvoNia.clsCompiler.UserDefine(a, 1, 0)
						Else
							NewDFXX.Description(1) = "IN1"
						End If
					End If
				End If
			Case 213
				' Same rule as ID 58, but the preceding slot is checked against ID 197, which is
				' also handled by the ID 42 branch and likewise reads slot a + 1.
				If a > 1 Then
					If modPublic.Map(a - 1).Inp.ID <> 197 And modPublic.Map(a - 1).Out.ID <> 197 Then
						If LorvoNia.clsCompiler.UserDefine(a, 1, 0) <> "" Then
							NewDFXX.Description(1) = LorvoNia.clsCompiler.UserDefine(a, 1, 0)
						Else
							NewDFXX.Description(1) = "IN1"
						End If
					End If
				End If
			Case 127
				' Uses kind 2 of UserDefine, with VIRT plus the index as the fallback for each of
				' the four labels.
				For i = 1 To 4
					If LorvoNia.clsCompiler.UserDefine(a, i, 2) <> "" Then
						NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a, i, 2)
					Else
						NewDFXX.Description(i) = "VIRT" & Format(i, "")
					End If
				Next 
			Case 136, 152
				'limitato al numero di elementi trovati nella table matrix
				If a <= 254 Then
					If LorvoNia.clsCompiler.UserDefine(a, 1, 0) <> "" Then
						NewDFXX.Description(1) = LorvoNia.clsCompiler.UserDefine(a, 1, 0)
					Else
						NewDFXX.Description(1) = "IN1"
					End If
					If LorvoNia.clsCompiler.UserDefine(a + 1, 1, 0) <> "" Then
						NewDFXX.Description(2) = LorvoNia.clsCompiler.UserDefine(a + 1, 1, 0)
					Else
						NewDFXX.Description(2) = "IN1"
					End If
				End If
			Case 145
				'limitato al numero di elementi trovati nella table matrix
				If a <= 254 Then
					' Two blocks of four labels. Description(i) comes from slot a and
					' Description(4 + i) from slot a + 1, and the fallback numbering restarts in
					' the second block. For example, Description(6) is UserDefine(a + 1, 2, 0) or
					' IN2.
					For i = 1 To 4
						If LorvoNia.clsCompiler.UserDefine(a, i, 0) <> "" Then
							NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a, i, 0)
						Else
							NewDFXX.Description(i) = "IN" & Format(i, "")
						End If
						If LorvoNia.clsCompiler.UserDefine(a + 1, i, 0) <> "" Then
							NewDFXX.Description(4 + i) = LorvoNia.clsCompiler.UserDefine(a + 1, i, 0)
						Else
							NewDFXX.Description(4 + i) = "IN" & Format(i, "")
						End If
					Next 
				End If
			Case 25 'Input logic defined
				'limitato al numero di elementi trovati nella table matrix
				If a <= 254 Then
					For i = 1 To 2
						If LorvoNia.clsCompiler.UserDefine(a, i, 0) <> "" Then
							NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a, i, 0)
						Else
							NewDFXX.Description(i) = "IN" & Format(i, "")
						End If
					Next 
					If LorvoNia.clsCompiler.UserDefine(a, 3, 0) <> "" Then
						NewDFXX.Description(3) = LorvoNia.clsCompiler.UserDefine(a, 3, 0)
					Else
						NewDFXX.Description(3) = modLanguage.LMsg(83)
					End If
					If LorvoNia.clsCompiler.UserDefine(a, 4, 0) <> "" Then
						NewDFXX.Description(4) = LorvoNia.clsCompiler.UserDefine(a, 4, 0)
					Else
						NewDFXX.Description(4) = modLanguage.LMsg(84)
					End If
					If LorvoNia.clsCompiler.UserDefine(a + 1, 1, 0) <> "" Then
						NewDFXX.Description(5) = LorvoNia.clsCompiler.UserDefine(a + 1, 1, 0)
					Else
						NewDFXX.Description(5) = modLanguage.LMsg(85)
					End If
					If LorvoNia.clsCompiler.UserDefine(a, 1, 1) <> "" Then
						NewDFXX.Description(7) = LorvoNia.clsCompiler.UserDefine(a, 1, 1)
					Else
						NewDFXX.Description(7) = modLanguage.LMsg(87)
					End If
					If LorvoNia.clsCompiler.UserDefine(a, 2, 1) <> "" Then
						NewDFXX.Description(8) = LorvoNia.clsCompiler.UserDefine(a, 2, 1)
					Else
						NewDFXX.Description(8) = modLanguage.LMsg(88)
					End If
					If LorvoNia.clsCompiler.UserDefine(a, 3, 1) <> "" Then
						NewDFXX.Description(9) = LorvoNia.clsCompiler.UserDefine(a, 3, 1)
					Else
						NewDFXX.Description(9) = modLanguage.LMsg(89)
					End If
					If LorvoNia.clsCompiler.UserDefine(a, 4, 1) <> "" Then
						NewDFXX.Description(10) = LorvoNia.clsCompiler.UserDefine(a, 4, 1)
					Else
						NewDFXX.Description(10) = modLanguage.LMsg(84)
					End If
					If LorvoNia.clsCompiler.UserDefine(a + 1, 1, 1) <> "" Then
						NewDFXX.Description(11) = LorvoNia.clsCompiler.UserDefine(a + 1, 1, 1)
					Else
						NewDFXX.Description(11) = modLanguage.LMsg(90)
					End If
					' Labels 6 and 12 read slot a + 2, so they are written only when a <= 253. For
					' a = 254 they keep whatever they held before.
					If a <= 253 Then
						If LorvoNia.clsCompiler.UserDefine(a + 2, 1, 0) <> "" Then
							NewDFXX.Description(6) = LorvoNia.clsCompiler.UserDefine(a + 2, 1, 0)
						Else
							NewDFXX.Description(6) = modLanguage.LMsg(86)
						End If
						If LorvoNia.clsCompiler.UserDefine(a + 2, 1, 1) <> "" Then
							NewDFXX.Description(12) = LorvoNia.clsCompiler.UserDefine(a + 2, 1, 1)
						Else
							NewDFXX.Description(12) = modLanguage.LMsg(91)
						End If
					End If
				End If
			Case 21, 85 'Input with address
				'limitato al numero di elementi trovati nella table matrix
				If a <= 252 Then
					For i = 1 To 4
						If LorvoNia.clsCompiler.UserDefine(a, i, 0) <> "" Then
							NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a, i, 0)
						Else
							NewDFXX.Description(i) = "IN" & Format(i, "")
						End If
						If LorvoNia.clsCompiler.UserDefine(a + 1, i, 0) <> "" Then
							NewDFXX.Description(4 + i) = LorvoNia.clsCompiler.UserDefine(a + 1, i, 0)
						Else
							NewDFXX.Description(4 + i) = "IN" & Format(i, "")
						End If
						If LorvoNia.clsCompiler.UserDefine(a + 2, i, 0) <> "" Then
							NewDFXX.Description(8 + i) = LorvoNia.clsCompiler.UserDefine(a + 2, i, 0)
						Else
							NewDFXX.Description(8 + i) = "IN" & Format(i, "")
						End If
						If LorvoNia.clsCompiler.UserDefine(a + 3, i, 0) <> "" Then
							NewDFXX.Description(12 + i) = LorvoNia.clsCompiler.UserDefine(a + 3, i, 0)
						Else
							NewDFXX.Description(12 + i) = "IN" & Format(i, "")
						End If
					Next 
				End If
			Case 165 'Input One logic16
				'limitato al numero di elementi trovati nella table matrix
				If a <= 252 Then
					For i = 1 To 16
						If LorvoNia.clsCompiler.UserDefine(a, i, 0) <> "" Then
							NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a, i, 0)
						Else
							NewDFXX.Description(i) = "IN" & Format(i, "")
						End If
						If LorvoNia.clsCompiler.UserDefine(a + 1, i, 0) <> "" Then
							NewDFXX.Description(16 + i) = LorvoNia.clsCompiler.UserDefine(a + 1, i, 0)
						Else
							NewDFXX.Description(16 + i) = "IN" & Format(i, "")
						End If
						If LorvoNia.clsCompiler.UserDefine(a + 2, i, 0) <> "" Then
							NewDFXX.Description(32 + i) = LorvoNia.clsCompiler.UserDefine(a + 2, i, 0)
						Else
							NewDFXX.Description(32 + i) = "IN" & Format(i, "")
						End If
						If LorvoNia.clsCompiler.UserDefine(a + 3, i, 0) <> "" Then
							NewDFXX.Description(48 + i) = LorvoNia.clsCompiler.UserDefine(a + 3, i, 0)
						Else
							NewDFXX.Description(48 + i) = "IN" & Format(i, "")
						End If
					Next 
				End If
			Case 69
				' Passes only when a is 1, 5, 9 and so on, the first slot of each group of four.
				' For example, a = 5 gives 4 Mod 4 = 0 and proceeds, while a = 6 gives 1 and
				' leaves the labels untouched.
				If (a - 1) Mod 4 = 0 Then
					'limitato al numero di elementi trovati nella table matrix
					If a <= 252 Then
						' Slot a supplies four input names. Slots a + 1 to a + 3 supply kind-2
						' names with VIRT fallbacks, placed at offsets 4, 8 and 12.
						For i = 1 To 4
							If LorvoNia.clsCompiler.UserDefine(a, i, 0) <> "" Then
								NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a, i, 0)
							Else
								NewDFXX.Description(i) = "IN" & Format(i, "")
							End If
							If LorvoNia.clsCompiler.UserDefine(a + 1, i, 2) <> "" Then
								NewDFXX.Description(4 + i) = LorvoNia.clsCompiler.UserDefine(a + 1, i, 2)
							Else
								NewDFXX.Description(4 + i) = "VIRT" & Format(i, "")
							End If
							If LorvoNia.clsCompiler.UserDefine(a + 2, i, 2) <> "" Then
								NewDFXX.Description(8 + i) = LorvoNia.clsCompiler.UserDefine(a + 2, i, 2)
							Else
								NewDFXX.Description(8 + i) = "VIRT" & Format(i, "")
							End If
							If LorvoNia.clsCompiler.UserDefine(a + 3, i, 2) <> "" Then
								NewDFXX.Description(12 + i) = LorvoNia.clsCompiler.UserDefine(a + 3, i, 2)
							Else
								NewDFXX.Description(12 + i) = "VIRT" & Format(i, "")
							End If
						Next 
					End If
				End If
			Case 133, 149
				' Same group-of-four rule as ID 69, but slots a and a + 1 give inputs and only
				' slots a + 2 and a + 3 give VIRT names.
				If (a - 1) Mod 4 = 0 Then
					'limitato al numero di elementi trovati nella table matrix
					If a <= 252 Then
						For i = 1 To 4
							If LorvoNia.clsCompiler.UserDefine(a, i, 0) <> "" Then
								NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a, i, 0)
							Else
								NewDFXX.Description(i) = "IN" & Format(i, "")
							End If
							If LorvoNia.clsCompiler.UserDefine(a + 1, i, 0) <> "" Then
								NewDFXX.Description(4 + i) = LorvoNia.clsCompiler.UserDefine(a + 1, i, 0)
							Else
								NewDFXX.Description(4 + i) = "IN" & Format(i, "")
							End If
							If LorvoNia.clsCompiler.UserDefine(a + 2, i, 2) <> "" Then
								NewDFXX.Description(8 + i) = LorvoNia.clsCompiler.UserDefine(a + 2, i, 2)
							Else
								NewDFXX.Description(8 + i) = "VIRT" & Format(i, "")
							End If
							If LorvoNia.clsCompiler.UserDefine(a + 3, i, 2) <> "" Then
								NewDFXX.Description(12 + i) = LorvoNia.clsCompiler.UserDefine(a + 3, i, 2)
							Else
								NewDFXX.Description(12 + i) = "VIRT" & Format(i, "")
							End If
						Next 
					End If
				End If
			Case 32
				' Sixteen output labels from kind 1 of slot a, each falling back to OUT plus the
				' index.
				For i = 1 To 16
					If LorvoNia.clsCompiler.UserDefine(a, i, 1) <> "" Then
						NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a, i, 1)
					Else
						NewDFXX.Description(i) = "OUT" & Format(i, "")
					End If
				Next 
			Case 34, 36, 52
				' Two output labels from kind 1 of slot a.
				For i = 1 To 2
					If LorvoNia.clsCompiler.UserDefine(a, i, 1) <> "" Then
						NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a, i, 1)
					Else
						NewDFXX.Description(i) = "OUT" & Format(i, "")
					End If
				Next 
			Case 66, 82
				' Four output labels from kind 1 of slot a.
				For i = 1 To 4
					If LorvoNia.clsCompiler.UserDefine(a, i, 1) <> "" Then
						NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a, i, 1)
					Else
						NewDFXX.Description(i) = "OUT" & Format(i, "")
					End If
				Next 
			Case 19, 35, 51, 67, 83
				' Label 1 is the user output name. Labels 2 to 5 are always overwritten with
				' localized texts 65 to 68, with no user override.
				If LorvoNia.clsCompiler.UserDefine(a, 1, 1) <> "" Then
					NewDFXX.Description(1) = LorvoNia.clsCompiler.UserDefine(a, 1, 1)
				Else
					NewDFXX.Description(1) = "OUT" & Format(i, "")
				End If
				NewDFXX.Description(2) = modLanguage.LMsg(65)
				NewDFXX.Description(3) = modLanguage.LMsg(66)
				NewDFXX.Description(4) = modLanguage.LMsg(67)
				NewDFXX.Description(5) = modLanguage.LMsg(68)
			Case 99
				' Label 1 is the user output name. Labels 5 to 10 get fixed localized texts, and
				' labels 2 to 4 are not written.
				If LorvoNia.clsCompiler.UserDefine(a, 1, 1) <> "" Then
					NewDFXX.Description(1) = LorvoNia.clsCompiler.UserDefine(a, 1, 1)
				Else
					NewDFXX.Description(1) = "OUT" & Format(i, "")
				End If
				NewDFXX.Description(5) = modLanguage.LMsg(92)
				NewDFXX.Description(6) = modLanguage.LMsg(93)
				NewDFXX.Description(7) = modLanguage.LMsg(94)
				NewDFXX.Description(8) = modLanguage.LMsg(95)
				NewDFXX.Description(9) = modLanguage.LMsg(66)
				NewDFXX.Description(10) = modLanguage.LMsg(67)
			Case 243
				' Two user output names fill labels 1 and 2. The localized texts 65 to 68 then go
				' to labels 6, 3, 4 and 5 in that order.
				For i = 1 To 2
					If LorvoNia.clsCompiler.UserDefine(a, i, 1) <> "" Then
						NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a, i, 1)
					Else
						NewDFXX.Description(i) = "OUT" & Format(i, "")
					End If
				Next 
				NewDFXX.Description(6) = modLanguage.LMsg(65)
				NewDFXX.Description(3) = modLanguage.LMsg(66)
				NewDFXX.Description(4) = modLanguage.LMsg(67)
				NewDFXX.Description(5) = modLanguage.LMsg(68)
			Case 227
				' Four groups of five labels, starting at 1, 6, 11 and 16. Each group is the user
				' output name from the matching column of slot a followed by localized texts 65
				' and 66. Positions 4, 5, 9, 10, 14 and 15 are not written.
				If LorvoNia.clsCompiler.UserDefine(a, 1, 1) <> "" Then
					NewDFXX.Description(1) = LorvoNia.clsCompiler.UserDefine(a, 1, 1)
				Else
					NewDFXX.Description(1) = "OUT" & Format(i, "")
				End If
				NewDFXX.Description(2) = modLanguage.LMsg(65)
				NewDFXX.Description(3) = modLanguage.LMsg(66)
				If LorvoNia.clsCompiler.UserDefine(a, 6, 1) <> "" Then
					NewDFXX.Description(6) = LorvoNia.clsCompiler.UserDefine(a, 6, 1)
				Else
					NewDFXX.Description(6) = "OUT" & Format(i, "")
				End If
				NewDFXX.Description(7) = modLanguage.LMsg(65)
				NewDFXX.Description(8) = modLanguage.LMsg(66)
				If LorvoNia.clsCompiler.UserDefine(a, 11, 1) <> "" Then
					NewDFXX.Description(11) = LorvoNia.clsCompiler.UserDefine(a, 11, 1)
				Else
					NewDFXX.Description(11) = "OUT" & Format(i, "")
				End If
				NewDFXX.Description(12) = modLanguage.LMsg(65)
				NewDFXX.Description(13) = modLanguage.LMsg(66)
				If LorvoNia.clsCompiler.UserDefine(a, 16, 1) <> "" Then
					NewDFXX.Description(16) = LorvoNia.clsCompiler.UserDefine(a, 16, 1)
				Else
					NewDFXX.Description(16) = "OUT" & Format(i, "")
				End If
				NewDFXX.Description(17) = modLanguage.LMsg(65)
				NewDFXX.Description(18) = modLanguage.LMsg(66)
			Case 63, 117, 130 'Input Logic
				' Four inputs in labels 1 to 4, then four outputs from the same slot shifted to
				' labels 5 to 8. The OUT fallback restarts at 1.
				For i = 1 To 4
					If LorvoNia.clsCompiler.UserDefine(a, i, 0) <> "" Then
						NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a, i, 0)
					Else
						NewDFXX.Description(i) = "IN" & Format(i, "")
					End If
				Next 
				For i = 1 To 4
					If LorvoNia.clsCompiler.UserDefine(a, i, 1) <> "" Then
						NewDFXX.Description(i + 4) = LorvoNia.clsCompiler.UserDefine(a, i, 1)
					Else
						NewDFXX.Description(i + 4) = "OUT" & Format(i, "")
					End If
				Next 
			Case 68 'Input Logic
				' Same as the previous layout, but with only two outputs, in labels 5 and 6.
				For i = 1 To 4
					If LorvoNia.clsCompiler.UserDefine(a, i, 0) <> "" Then
						NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a, i, 0)
					Else
						NewDFXX.Description(i) = "IN" & Format(i, "")
					End If
				Next 
				For i = 1 To 2
					If LorvoNia.clsCompiler.UserDefine(a, i, 1) <> "" Then
						NewDFXX.Description(i + 4) = LorvoNia.clsCompiler.UserDefine(a, i, 1)
					Else
						NewDFXX.Description(i + 4) = "OUT" & Format(i, "")
					End If
				Next 
			Case 57, 217
				' Six inputs fill labels 1 to 6. Columns 7 and 8 of kind 1 become labels 7 and 8,
				' with fixed English fallbacks.
				For i = 1 To 6
					If LorvoNia.clsCompiler.UserDefine(a, i, 0) <> "" Then
						NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a, i, 0)
					Else
						NewDFXX.Description(i) = "IN" & Format(i, "")
					End If
				Next 
				If LorvoNia.clsCompiler.UserDefine(a, 7, 1) <> "" Then
					NewDFXX.Description(7) = LorvoNia.clsCompiler.UserDefine(a, 7, 1)
				Else
					NewDFXX.Description(7) = "MULTI TOUCH"
				End If
				If LorvoNia.clsCompiler.UserDefine(a, 8, 1) <> "" Then
					NewDFXX.Description(8) = LorvoNia.clsCompiler.UserDefine(a, 8, 1)
				Else
					NewDFXX.Description(8) = "PROXIMITY"
				End If
				' Six kind-1 names become labels 9 to 14, with LED plus the index as the fallback.
				For i = 1 To 6
					If LorvoNia.clsCompiler.UserDefine(a, i, 1) <> "" Then
						NewDFXX.Description(i + 8) = LorvoNia.clsCompiler.UserDefine(a, i, 1)
					Else
						NewDFXX.Description(i + 8) = "LED" & Format(i, "")
					End If
				Next 
				' Label 15 and labels 16 to 18 take kind-1 columns 11 and 13 to 15, written only
				' when non-empty. Otherwise they keep their previous contents.
				If LorvoNia.clsCompiler.UserDefine(a, 11, 1) <> "" Then
					NewDFXX.Description(15) = LorvoNia.clsCompiler.UserDefine(a, 11, 1)
				End If
				For i = 13 To 15
					If LorvoNia.clsCompiler.UserDefine(a, i, 1) <> "" Then
						NewDFXX.Description(i + 3) = LorvoNia.clsCompiler.UserDefine(a, i, 1)
					End If
				Next 
			Case 181
				' Eight input labels from slot a.
				For i = 1 To 8
					If LorvoNia.clsCompiler.UserDefine(a, i, 0) <> "" Then
						NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a, i, 0)
					Else
						NewDFXX.Description(i) = "IN" & Format(i, "")
					End If
				Next 
			Case 10
				' Eight inputs in labels 1 to 8, then eight outputs in labels 9 to 16, whose OUT
				' fallback restarts at 1.
				For i = 1 To 8
					If LorvoNia.clsCompiler.UserDefine(a, i, 0) <> "" Then
						NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a, i, 0)
					Else
						NewDFXX.Description(i) = "IN" & Format(i, "")
					End If
				Next 
				For i = 1 To 8
					If LorvoNia.clsCompiler.UserDefine(a, i, 1) <> "" Then
						NewDFXX.Description(i + 8) = LorvoNia.clsCompiler.UserDefine(a, i, 1)
					Else
						NewDFXX.Description(i + 8) = "OUT" & Format(i, "")
					End If
				Next 
			Case 74
				For i = 1 To 4
					If LorvoNia.clsCompiler.UserDefine(a, i, 0) <> "" Then
						NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a, i, 0)
					Else
						NewDFXX.Description(i) = "IN" & Format(i, "")
					End If
				Next 
				For i = 1 To 4
					If LorvoNia.clsCompiler.UserDefine(a, i, 1) <> "" Then
						NewDFXX.Description(i + 4) = LorvoNia.clsCompiler.UserDefine(a, i, 1)
					Else
						NewDFXX.Description(i + 4) = "OUT" & Format(i, "")
					End If
				Next 
				' Kind-2 columns 5 to 8 land in labels 9 to 12. Because the loop index is 5 to 8,
				' the VIRT fallbacks are numbered 5 to 8, not 1 to 4.
				For i = 5 To 8
					If LorvoNia.clsCompiler.UserDefine(a, i, 2) <> "" Then
						NewDFXX.Description(i + 4) = LorvoNia.clsCompiler.UserDefine(a, i, 2)
					Else
						NewDFXX.Description(i + 4) = "VIRT" & Format(i, "")
					End If
				Next 
			Case 26, 90
				' Only the first output label is set.
				If LorvoNia.clsCompiler.UserDefine(a, 1, 1) <> "" Then
					NewDFXX.Description(1) = LorvoNia.clsCompiler.UserDefine(a, 1, 1)
				Else
					NewDFXX.Description(1) = "OUT" & Format(i, "")
				End If
			Case 147
				' Localized defaults are written first and then replaced by any non-empty user
				' output name. The result is the same as the check-then-fallback pattern used
				' elsewhere.
				NewDFXX.Description(1) = modLanguage.LMsg(47)
				NewDFXX.Description(2) = modLanguage.LMsg(48)
				For i = 1 To 2
					If LorvoNia.clsCompiler.UserDefine(a, i, 1) <> "" Then
						NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a, i, 1)
					End If
				Next 
			Case 232
				'limitato al numero di elementi trovati nella table matrix
				If a <= 252 Then
					NewDFXX.Description(5) = modLanguage.LMsg(61)
					NewDFXX.Description(6) = modLanguage.LMsg(62)
					If LorvoNia.clsCompiler.UserDefine(a + 3, 1, 0) <> "" Then
						NewDFXX.Description(5) = LorvoNia.clsCompiler.UserDefine(a + 3, 1, 0)
					End If
					If LorvoNia.clsCompiler.UserDefine(a + 3, 2, 0) <> "" Then
						NewDFXX.Description(6) = LorvoNia.clsCompiler.UserDefine(a + 3, 2, 0)
					End If
					NewDFXX.Description(13) = modLanguage.LMsg(63)
					NewDFXX.Description(14) = modLanguage.LMsg(64)
					If LorvoNia.clsCompiler.UserDefine(a + 0, 1, 1) <> "" Then
						NewDFXX.Description(13) = LorvoNia.clsCompiler.UserDefine(a + 0, 1, 1)
					End If
					If LorvoNia.clsCompiler.UserDefine(a + 1, 1, 1) <> "" Then
						NewDFXX.Description(14) = LorvoNia.clsCompiler.UserDefine(a + 1, 1, 1)
					End If
				End If
			Case 191
				'limitato al numero di elementi trovati nella table matrix
				If a <= 252 Then
					NewDFXX.Description(1) = modLanguage.LMsg(49)
					NewDFXX.Description(2) = modLanguage.LMsg(50)
					NewDFXX.Description(3) = modLanguage.LMsg(51)
					For i = 1 To 3
						' Labels 1 to 3 come from column 1 of slots a, a + 1 and a + 2, so each
						' slot contributes one name.
						If LorvoNia.clsCompiler.UserDefine(a + i - 1, 1, 0) <> "" Then
							NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a + i - 1, 1, 0)
						End If
					Next 
					NewDFXX.Description(5) = modLanguage.LMsg(52)
					NewDFXX.Description(6) = modLanguage.LMsg(53)
					NewDFXX.Description(7) = modLanguage.LMsg(54)
					NewDFXX.Description(8) = modLanguage.LMsg(55)
					NewDFXX.Description(9) = modLanguage.LMsg(56)
					NewDFXX.Description(10) = modLanguage.LMsg(57)
					NewDFXX.Description(11) = modLanguage.LMsg(58)
					NewDFXX.Description(12) = modLanguage.LMsg(59)
					For i = 1 To 8
						' Labels 5 to 12 come from the eight kind-0 columns of slot a + 3.
						If LorvoNia.clsCompiler.UserDefine(a + 3, i, 0) <> "" Then
							NewDFXX.Description(i + 4) = LorvoNia.clsCompiler.UserDefine(a + 3, i, 0)
						End If
					Next 
					NewDFXX.Description(13) = modLanguage.LMsg(49)
					NewDFXX.Description(14) = modLanguage.LMsg(50)
					NewDFXX.Description(15) = modLanguage.LMsg(51)
					For i = 1 To 3
						' Labels 13 to 15 take the first output name of slots a + 1 to a + 3.
						' Labels 4 and 16 are never written in this branch.
						If LorvoNia.clsCompiler.UserDefine(a + i, 1, 1) <> "" Then
							NewDFXX.Description(i + 12) = LorvoNia.clsCompiler.UserDefine(a + i, 1, 1)
						End If
					Next 
				End If
			Case 42, 159, 197
				'limitato al numero di elementi trovati nella table matrix
				If a <= 251 Then
					NewDFXX.Description(1) = modLanguage.LMsg(27)
					NewDFXX.Description(2) = modLanguage.LMsg(28)
					NewDFXX.Description(3) = modLanguage.LMsg(29)
					NewDFXX.Description(4) = modLanguage.LMsg(30)
					NewDFXX.Description(5) = modLanguage.LMsg(31)
					NewDFXX.Description(6) = modLanguage.LMsg(32)
					NewDFXX.Description(7) = modLanguage.LMsg(33)
					NewDFXX.Description(8) = modLanguage.LMsg(34)
					NewDFXX.Description(9) = modLanguage.LMsg(35)
					NewDFXX.Description(10) = modLanguage.LMsg(36)
					NewDFXX.Description(11) = modLanguage.LMsg(37)
					NewDFXX.Description(12) = modLanguage.LMsg(38)
					NewDFXX.Description(13) = modLanguage.LMsg(39)
					NewDFXX.Description(14) = modLanguage.LMsg(40)
					NewDFXX.Description(15) = modLanguage.LMsg(41)
					' Fifteen kind-0 names from slot a replace the defaults in labels 1 to 15.
					' Label 16 is not written.
					For i = 1 To 15
						If LorvoNia.clsCompiler.UserDefine(a, i, 0) <> "" Then
							NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a, i, 0)
						End If
					Next 
					NewDFXX.Description(17) = modLanguage.LMsg(42)
					' Label 17 takes the first input name of slot a + 1.
					If LorvoNia.clsCompiler.UserDefine(a + 1, 1, 0) <> "" Then
						NewDFXX.Description(17) = LorvoNia.clsCompiler.UserDefine(a + 1, 1, 0)
					End If
					NewDFXX.Description(18) = modLanguage.LMsg(43)
					NewDFXX.Description(19) = modLanguage.LMsg(44)
					NewDFXX.Description(20) = modLanguage.LMsg(45)
					NewDFXX.Description(21) = modLanguage.LMsg(46)
					For i = 1 To 4
						' Writes labels 19 to 22 from the first output name of slots a + 1 to a +
						' 4. For example, i = 2 sets Description(20) from UserDefine(a + 2, 1, 1)
						' when that entry is non-empty.
						If LorvoNia.clsCompiler.UserDefine(a + i, 1, 1) <> "" Then
							NewDFXX.Description(18 + i) = LorvoNia.clsCompiler.UserDefine(a + i, 1, 1)
						End If
					Next 
				End If
			Case 138 'UDC17
				'limitato al numero di elementi trovati nella table matrix
				If a <= 254 Then
					NewDFXX.Description(1) = modLanguage.LMsg(96)
					NewDFXX.Description(2) = modLanguage.LMsg(97)
					NewDFXX.Description(3) = modLanguage.LMsg(98)
					NewDFXX.Description(4) = modLanguage.LMsg(99)
					NewDFXX.Description(5) = modLanguage.LMsg(100)
					NewDFXX.Description(6) = modLanguage.LMsg(101)
					NewDFXX.Description(7) = modLanguage.LMsg(102)
					NewDFXX.Description(8) = modLanguage.LMsg(103)
					NewDFXX.Description(9) = modLanguage.LMsg(104)
					NewDFXX.Description(10) = modLanguage.LMsg(105)
					NewDFXX.Description(11) = modLanguage.LMsg(106)
					NewDFXX.Description(12) = modLanguage.LMsg(107)
					NewDFXX.Description(13) = modLanguage.LMsg(108)
					NewDFXX.Description(14) = modLanguage.LMsg(109)
					NewDFXX.Description(15) = modLanguage.LMsg(110)
					NewDFXX.Description(16) = modLanguage.LMsg(111)
					For i = 1 To 16
						If LorvoNia.clsCompiler.UserDefine(a, i, 0) <> "" Then
							NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a, i, 0)
						End If
					Next 
					NewDFXX.Description(17) = modLanguage.LMsg(112)
					If LorvoNia.clsCompiler.UserDefine(a + 1, 1, 0) <> "" Then
						NewDFXX.Description(17) = LorvoNia.clsCompiler.UserDefine(a + 1, 1, 0)
					End If
					NewDFXX.Description(18) = modLanguage.LMsg(113)
					' Label 18 takes the output name of slot a + 1, while label 17 takes its input
					' name.
					If LorvoNia.clsCompiler.UserDefine(a + 1, 1, 1) <> "" Then
						NewDFXX.Description(18) = LorvoNia.clsCompiler.UserDefine(a + 1, 1, 1)
					End If
				End If
			Case 106 'UDC16
				'limitato al numero di elementi trovati nella table matrix
				If a <= 249 Then
					NewDFXX.Description(1) = modLanguage.LMsg(27)
					NewDFXX.Description(2) = modLanguage.LMsg(28)
					NewDFXX.Description(3) = modLanguage.LMsg(29)
					NewDFXX.Description(4) = modLanguage.LMsg(30)
					NewDFXX.Description(5) = modLanguage.LMsg(31)
					NewDFXX.Description(6) = modLanguage.LMsg(32)
					NewDFXX.Description(7) = modLanguage.LMsg(33)
					NewDFXX.Description(8) = modLanguage.LMsg(34)
					NewDFXX.Description(9) = modLanguage.LMsg(35)
					NewDFXX.Description(10) = modLanguage.LMsg(36)
					NewDFXX.Description(11) = modLanguage.LMsg(37)
					NewDFXX.Description(12) = modLanguage.LMsg(38)
					NewDFXX.Description(13) = modLanguage.LMsg(39)
					NewDFXX.Description(14) = modLanguage.LMsg(40)
					NewDFXX.Description(15) = modLanguage.LMsg(41)
					For i = 1 To 15
						If LorvoNia.clsCompiler.UserDefine(a, i, 0) <> "" Then
							NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a, i, 0)
						End If
					Next 
					NewDFXX.Description(17) = modLanguage.LMsg(42)
					If LorvoNia.clsCompiler.UserDefine(a + 1, 1, 0) <> "" Then
						NewDFXX.Description(17) = LorvoNia.clsCompiler.UserDefine(a + 1, 1, 0)
					End If
					NewDFXX.Description(20) = modLanguage.LMsg(61)
					NewDFXX.Description(21) = modLanguage.LMsg(62)
					' Labels 20 and 21 take the first input name of slots a + 3 and a + 4.
					If LorvoNia.clsCompiler.UserDefine(a + 3, 1, 0) <> "" Then
						NewDFXX.Description(20) = LorvoNia.clsCompiler.UserDefine(a + 3, 1, 0)
					End If
					If LorvoNia.clsCompiler.UserDefine(a + 4, 1, 0) <> "" Then
						NewDFXX.Description(21) = LorvoNia.clsCompiler.UserDefine(a + 4, 1, 0)
					End If
					NewDFXX.Description(22) = modLanguage.LMsg(43)
					NewDFXX.Description(23) = modLanguage.LMsg(44)
					NewDFXX.Description(24) = modLanguage.LMsg(45)
					NewDFXX.Description(25) = modLanguage.LMsg(46)
					NewDFXX.Description(26) = modLanguage.LMsg(63)
					NewDFXX.Description(27) = modLanguage.LMsg(64)
					For i = 1 To 6
						' Labels 22 to 27 take the first output name of slots a + 1 to a + 6, each
						' replacing its localized default. For example, Description(24) is
						' UserDefine(a + 3, 1, 1) or LMsg(45).
						If LorvoNia.clsCompiler.UserDefine(a + i, 1, 1) <> "" Then
							NewDFXX.Description(21 + i) = LorvoNia.clsCompiler.UserDefine(a + i, 1, 1)
						End If
					Next 
				End If
			Case 89 'UCD13
				'limitato al numero di elementi trovati nella table matrix
				If a <= 252 Then
					NewDFXX.Description(1) = modLanguage.LMsg(69)
					NewDFXX.Description(2) = modLanguage.LMsg(70)
					' Only some label positions are used here: 1, 2, 8 to 10, 12, 15, 17 and 18 to
					' 22. The columns read from slot a match the label numbers.
					For i = 1 To 2
						If LorvoNia.clsCompiler.UserDefine(a, i, 0) <> "" Then
							NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a, i, 0)
						End If
					Next 
					NewDFXX.Description(8) = modLanguage.LMsg(71)
					NewDFXX.Description(9) = modLanguage.LMsg(72)
					NewDFXX.Description(10) = modLanguage.LMsg(73)
					For i = 1 To 3
						' Columns 8 to 10 of slot a map directly to labels 8 to 10.
						If LorvoNia.clsCompiler.UserDefine(a, 7 + i, 0) <> "" Then
							NewDFXX.Description(7 + i) = LorvoNia.clsCompiler.UserDefine(a, 7 + i, 0)
						End If
					Next 
					NewDFXX.Description(12) = modLanguage.LMsg(74)
					If LorvoNia.clsCompiler.UserDefine(a, 12, 0) <> "" Then
						NewDFXX.Description(12) = LorvoNia.clsCompiler.UserDefine(a, 12, 0)
					End If
					NewDFXX.Description(15) = modLanguage.LMsg(75)
					If LorvoNia.clsCompiler.UserDefine(a, 15, 0) <> "" Then
						NewDFXX.Description(15) = LorvoNia.clsCompiler.UserDefine(a, 15, 0)
					End If
					NewDFXX.Description(17) = modLanguage.LMsg(76)
					' Labels 17 and 22 take the first input name of slots a + 1 and a + 2.
					If LorvoNia.clsCompiler.UserDefine(a + 1, 1, 0) <> "" Then
						NewDFXX.Description(17) = LorvoNia.clsCompiler.UserDefine(a + 1, 1, 0)
					End If
					NewDFXX.Description(22) = modLanguage.LMsg(80)
					If LorvoNia.clsCompiler.UserDefine(a + 2, 1, 0) <> "" Then
						NewDFXX.Description(22) = LorvoNia.clsCompiler.UserDefine(a + 2, 1, 0)
					End If
					NewDFXX.Description(18) = modLanguage.LMsg(77)
					NewDFXX.Description(19) = modLanguage.LMsg(78)
					NewDFXX.Description(20) = modLanguage.LMsg(79)
					For i = 1 To 3
						' Labels 18 to 20 take the first output name of slots a + 1 to a + 3,
						' replacing localized texts 77 to 79.
						If LorvoNia.clsCompiler.UserDefine(a + i, 1, 1) <> "" Then
							NewDFXX.Description(17 + i) = LorvoNia.clsCompiler.UserDefine(a + i, 1, 1)
						End If
					Next 
				End If
			Case 229, 245
				' There are no fallbacks here, so each label is changed only when the user entry
				' is non-empty. Label 2 reads output column 1 and label 3 reads output column 3.
				If LorvoNia.clsCompiler.UserDefine(a, 1, 0) <> "" Then
					NewDFXX.Description(1) = LorvoNia.clsCompiler.UserDefine(a, 1, 0)
				End If
				If LorvoNia.clsCompiler.UserDefine(a, 1, 1) <> "" Then
					NewDFXX.Description(2) = LorvoNia.clsCompiler.UserDefine(a, 1, 1)
				End If
				If LorvoNia.clsCompiler.UserDefine(a, 3, 1) <> "" Then
					NewDFXX.Description(3) = LorvoNia.clsCompiler.UserDefine(a, 3, 1)
				End If
			Case 131 'Input read only matrix
				'limitato al numero di elementi trovati nella table matrix
				If a <= 254 Then
					' Ten input names from slot a, with no fallbacks. Empty entries leave the
					' existing labels unchanged.
					For i = 1 To 10
						If LorvoNia.clsCompiler.UserDefine(a, i, 0) <> "" Then
							NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a, i, 0)
						End If
					Next 
				End If
			Case 15, 95 'Input OneCounter
			Case 185 'Input MultiCounter
				'limitato al numero di elementi trovati nella table matrix
				If a <= 246 Then
					For i = 1 To 8
						If LorvoNia.clsCompiler.UserDefine(a, i, 0) <> "" Then
							NewDFXX.Description(i) = LorvoNia.clsCompiler.UserDefine(a, i, 0)
						Else
							NewDFXX.Description(i) = "IN" & Format(i, "")
						End If
						If LorvoNia.clsCompiler.UserDefine(a, i, 1) <> "" Then
							NewDFXX.Description(8 + i) = LorvoNia.clsCompiler.UserDefine(a, i, 1)
						Else
							NewDFXX.Description(8 + i) = "OUT" & Format(i, "")
						End If
					Next 
				End If
		End Select
	End Sub
End Class
