' Routes one diagnostic report for address a to each board in the DFXX list whose ID and address
' window cover it. The loop visits boards 0 to DFXXNum - 1. The value of t picks the report kind:
' t = 0 sends Map(a).Inp.Fail, t = 1 sends Map(a).Out.Fail, and t = 3 and t = 4 pass the caller's
' f through. Within each kind, the board's ID decides how many consecutive addresses from its base
' Address it answers to, and for some IDs Checked flags switch parts of that window on. Any other
' t value updates no board, and one call can update several boards whose windows overlap.
Partial Public Class frmGroup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' f is read only by the t = 3 and t = 4 branches, so callers sending input or output reports
    ''' can leave it at its default of 0.
    ''' </summary>
    Public Sub UpdateDiagnostic(ByVal a As Byte, ByVal t As Integer, Optional ByVal f As Byte = 0)
        Dim i As Integer = 0
        Dim temp As Byte
        'board address
        For i = 0 To Me.DFXXNum - 1

            ' The cached base address is compared directly in the t = 1, 3 and 4 branches; the t =
            ' 0 branch reads Address again, which gives the same value.
            temp = Me.DFXX(i).Address

            If t = 0 Then
                ' ID is held as Object, so each comparison below is resolved at run time. An ID
                ' missing from every list of the current t branch leaves that board untouched.
                Dim tmpByte As Object = Me.DFXX(i).ID
                ' Boards in this group answer only their own base address, so Map(a) is read only
                ' when a matches exactly.
                If (tmpByte = &H41 Or tmpByte = &HA1 Or tmpByte = &H7F Or tmpByte = &H71 Or tmpByte = &H18 Or tmpByte = &H28 Or tmpByte = &H38 Or tmpByte = &HF8 Or tmpByte = &H75 Or tmpByte = &H82 Or tmpByte = &H44 Or tmpByte = &H3F Or tmpByte = &H83 Or tmpByte = &HD9 Or tmpByte = &H39 Or tmpByte = &H10 Or tmpByte = &H79 Or tmpByte = &HB5 Or tmpByte = &HA Or tmpByte = &H1A Or tmpByte = &H4A Or tmpByte = &H5A Or tmpByte = &HC3 Or tmpByte = &HE5 Or tmpByte = &HF5) Then
                    If Me.DFXX(i).Address = a Then
                        Me.DFXX(i).SetDiagnostic(Map(a).Inp.Fail, a, t)
                    End If
                ElseIf (tmpByte = &H13 Or tmpByte = &H33 Or tmpByte = &H63 Or tmpByte = &H43 Or tmpByte = &H53 Or tmpByte = &H23 Or tmpByte = &HF3 Or tmpByte = &HA3) Then
                    ' These IDs also match only the base address, but only while Checked(1) is
                    ' set; otherwise the board ignores input reports.
                    If Me.DFXX(i).Checked(1) Then
                        'last address
                        If Me.DFXX(i).Address = a Then
                            Me.DFXX(i).SetDiagnostic(Map(a).Inp.Fail, a, t)
                        End If
                    End If
                ElseIf tmpByte = &HB3 Then
                    If Me.DFXX(i).Checked(1) Then
                        'last address
                        If Me.DFXX(i).Address = a Then
                            Me.DFXX(i).SetDiagnostic(Map(a).Inp.Fail, a, t)
                        End If
                    End If
                    ' Checked(2) extends the board to the next address: a board at Address 10
                    ' answers a = 11 because 11 - 1 = 10. With both flags set it answers 10 and
                    ' 11.
                    If Me.DFXX(i).Checked(2) Then
                        'current address
                        If Me.DFXX(i).Address = (a - 1) Then
                            Me.DFXX(i).SetDiagnostic(Map(a).Inp.Fail, a, t)
                        End If
                    End If
                ElseIf tmpByte = &HE3 Then
                    ' This is a four-address window that applies only while Checked(1) is set: a
                    ' board at Address 10 covers a = 10 to 13.
                    If Me.DFXX(i).Checked(1) Then
                        'current address
                        If (a >= Me.DFXX(i).Address And a < (Me.DFXX(i).Address + 4)) Then
                            Me.DFXX(i).SetDiagnostic(Map(a).Inp.Fail, a, t)
                        End If
                    End If
                ElseIf (tmpByte = &H91 Or tmpByte = &H88 Or tmpByte = &H98 Or tmpByte = &H9F Or tmpByte = &H99 Or tmpByte = &H8A Or tmpByte = &H9A Or tmpByte = &H2A Or tmpByte = &H3A Or tmpByte = &HC5 Or tmpByte = &HD5) Then
                    ' These boards always take the two addresses starting at their base, with no
                    ' flag check.
                    If (a >= Me.DFXX(i).Address And a < (Me.DFXX(i).Address + 2)) Then
                        Me.DFXX(i).SetDiagnostic(Map(a).Inp.Fail, a, t)
                    End If
                ElseIf (tmpByte = &H19 Or tmpByte = &H29) Then
                    If (a >= Me.DFXX(i).Address And a < (Me.DFXX(i).Address + 2)) Then
                        Me.DFXX(i).SetDiagnostic(Map(a).Inp.Fail, a, t)
                        'first address
                    End If
                    ' The third address, Address + 2, counts only with Checked(1): a board at 10
                    ' always answers 10 and 11, and answers 12 only when the flag is set.
                    If Me.DFXX(i).Checked(1) Then
                        If (a = (Me.DFXX(i).Address + 2)) Then
                            Me.DFXX(i).SetDiagnostic(Map(a).Inp.Fail, a, t)
                        End If
                    End If

                ElseIf (tmpByte = &H6A Or tmpByte = &H7A) Then
                    ' Five addresses: a board at 10 covers 10 to 14.
                    If (a >= Me.DFXX(i).Address And a < (Me.DFXX(i).Address + 5)) Then
                        Me.DFXX(i).SetDiagnostic(Map(a).Inp.Fail, a, t)
                    End If
                ElseIf (tmpByte = &H59 Or tmpByte = &H69) Then
                    If (a >= Me.DFXX(i).Address And a < (Me.DFXX(i).Address + 3)) Then
                        Me.DFXX(i).SetDiagnostic(Map(a).Inp.Fail, a, t)
                    End If
                ElseIf (tmpByte = &H55 Or tmpByte = &HA5 Or tmpByte = &H15 Or tmpByte = &H45 Or tmpByte = &H85 Or tmpByte = &H95 Or tmpByte = &HBF Or tmpByte = &HE8) Then
                    If (a >= Me.DFXX(i).Address And a < (Me.DFXX(i).Address + 4)) Then
                        Me.DFXX(i).SetDiagnostic(Map(a).Inp.Fail, a, t)
                    End If
                ElseIf tmpByte = &HB9 Then
                    ' This check uses <= rather than <, so the window holds ten addresses: a board
                    ' at 10 covers 10 to 19.
                    If (a >= Me.DFXX(i).Address And a <= (Me.DFXX(i).Address + 9)) Then
                        Me.DFXX(i).SetDiagnostic(Map(a).Inp.Fail, a, t)
                    End If
                End If

            ElseIf t = 1 Then

                Dim tmpByte As Object = Me.DFXX(i).ID

                ' In output reports these boards answer only their exact base address; several IDs
                ' here also appear in the input lists with different windows.
                If (tmpByte = &H22 Or tmpByte = &H42 Or tmpByte = &H52 Or tmpByte = &H13 Or tmpByte = &H23 Or tmpByte = &H33 Or tmpByte = &H63 Or tmpByte = &H43 Or tmpByte = &H53 Or tmpByte = &HF3 Or tmpByte = &H24 Or tmpByte = &H34 Or tmpByte = &H93 Or tmpByte = &H75 Or tmpByte = &H82 Or tmpByte = &H44 Or tmpByte = &H3F Or tmpByte = &HA3 Or tmpByte = &HB3 Or tmpByte = &H83 Or tmpByte = &HD9 Or tmpByte = &H39 Or tmpByte = &H20 Or tmpByte = &H89 Or tmpByte = &HA Or tmpByte = &H1A Or tmpByte = &H4A Or tmpByte = &H5A) Then
                    If temp = a Then
                        Me.DFXX(i).SetDiagnostic(Map(a).Out.Fail, a, t)
                    End If
                ElseIf (tmpByte = &H49 Or tmpByte = &HB9 Or tmpByte = &HE5 Or tmpByte = &HF5) Then
                    ' These boards answer output reports only at their base address and only while
                    ' Checked(1) is set.
                    If Me.DFXX(i).Checked(1) Then
                        'first address
                        If a = Me.DFXX(i).Address Then
                            Me.DFXX(i).SetDiagnostic(Map(a).Out.Fail, a, t)
                        End If
                    End If
                ElseIf tmpByte = &HE3 Then
                    If (a >= Me.DFXX(i).Address And a < (Me.DFXX(i).Address + 4)) Then
                        Me.DFXX(i).SetDiagnostic(Map(a).Out.Fail, a, t)
                    End If
                ElseIf tmpByte = &HE8 Then
                    If (a >= Me.DFXX(i).Address And a < (Me.DFXX(i).Address + 2)) Then
                        Me.DFXX(i).SetDiagnostic(Map(a).Out.Fail, a, t)
                    End If
                ElseIf tmpByte = &HBF Then
                    If (a >= Me.DFXX(i).Address And a < (Me.DFXX(i).Address + 3)) Then
                        Me.DFXX(i).SetDiagnostic(Map(a).Out.Fail, a, t)
                    End If
                ElseIf (tmpByte = &H69 Or tmpByte = &H59) Then
                    ' The output window differs from the input one for the same IDs: four
                    ' addresses here against three in the t = 0 branch.
                    If (a >= Me.DFXX(i).Address And a < (Me.DFXX(i).Address + 4)) Then
                        Me.DFXX(i).SetDiagnostic(Map(a).Out.Fail, a, t)
                    End If
                ElseIf (tmpByte = &H9F Or tmpByte = &H99 Or tmpByte = &H8A Or tmpByte = &H9A Or tmpByte = &H2A Or tmpByte = &H3A Or tmpByte = &HC5 Or tmpByte = &HD5) Then
                    If (a >= Me.DFXX(i).Address And a < (Me.DFXX(i).Address + 5)) Then
                        Me.DFXX(i).SetDiagnostic(Map(a).Out.Fail, a, t)
                    End If

                ElseIf (tmpByte = &H19 Or tmpByte = &H29) Then
                    If Me.DFXX(i).Checked(1) Then
                        ' Checked(1) gates the whole three-address output window, whereas the
                        ' input branch for these IDs always covers the first two.
                        If (a >= Me.DFXX(i).Address And a < (Me.DFXX(i).Address + 3)) Then
                            Me.DFXX(i).SetDiagnostic(Map(a).Out.Fail, a, t)
                        End If
                    End If
                ElseIf (tmpByte = &H6A Or tmpByte = &H7A) Then
                    ' Seven addresses: a board at 10 covers 10 to 16.
                    If (a >= Me.DFXX(i).Address And a < (Me.DFXX(i).Address + 7)) Then
                        Me.DFXX(i).SetDiagnostic(Map(a).Out.Fail, a, t)
                    End If
                End If
            ElseIf t = 3 Then
                Dim tmpByte As Object = Me.DFXX(i).ID
                ' Only boards with this single ID take t = 3 reports, at their exact base address,
                ' and the state comes from f rather than from Map.
                If tmpByte = &HF Then
                    If temp = a Then
                        Me.DFXX(i).SetDiagnostic(f, a, t)
                    End If
                End If
            ElseIf t = 4 Then
                Dim tmpByte As Object = Me.DFXX(i).ID
                ' t = 4 works like t = 3 but targets a different single ID.
                If tmpByte = &H5F Then
                    If temp = a Then
                        Me.DFXX(i).SetDiagnostic(f, a, t)
                    End If
                End If
            End If
        Next i
    End Sub
End Class
