' Fans one status change out to every entry of DFXX that covers it. UpdateStatus scans all DFXXNum
' entries, and t picks the source of the value: 0 reads Map(a).Inp.Status, 1 reads
' Map(a).Out.Status, 3 reads two values of DFCK(a), and 4 reads the DFCC(a) field chosen by c.
' Each entry's ID decides whether it matches on Address exactly or on a run of addresses starting
' at Address, and for some IDs a Checked flag must also be set. Each matching entry gets the value
' through its own UpdateStatus, together with a source tag and t.
Imports System
Imports Microsoft.VisualBasic.PowerPacks
Imports Microsoft.VisualBasic.PowerPacks.Vs
Imports System.Drawing
Imports System.IO.Ports
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Environment
Imports System.Net.Sockets
Imports System.Convert
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Math

Partial Public Class frmGroup
    Inherits Form

#Region "Updates"

    ''' <summary>
    ''' a is the address that changed and t the source kind. Any t other than 0, 1, 3 or 4 updates
    ''' nothing. c is read only when t is 4, and there its default of 0 also sends nothing.
    ''' </summary>
    Public Sub UpdateStatus(ByVal a As Byte, ByVal t As Integer, Optional ByVal c As Byte = 0)

        Dim N As Integer

        ' The loop does not stop at a match: several entries can cover the same address, and each
        ' of them is updated.
        For N = 0 To DFXXNum - 1
            If (t = 0) Then
                Select Case DFXX(N).ID
                    ' IDs listed here accept only their own address.
                    Case &H41, &HA1, &H7F, &H71, &H18, _
                         &H28, &H38, &HF8, &H75, &H82, _
                          &H44, &H3F, &H83, &HD9, &H39, &H10, &H79, &HB5, &HA, _
                           &H1A, &H4A, &H5A, &HC3, &HE5, &HF5
                        If DFXX(N).Address = a Then DFXX(N).UpdateStatus(Map(a).Inp.Status, a, t)
                    Case &H13, &H33, &H63, &H43, &H53, &H23, &HF3, &HA3
                        If DFXX(N).Checked(1) = True Then
                            If DFXX(N).Address = a Then DFXX(N).UpdateStatus(Map(a).Inp.Status, a, t)
                        End If
                    Case &HB3
                        If DFXX(N).Checked(1) = True Then
                            If DFXX(N).Address = a Then DFXX(N).UpdateStatus(Map(a).Inp.Status, a, t)
                        End If
                        If DFXX(N).Checked(2) = True Then
                            ' Checked(2) lets an entry also take the status of the next address.
                            ' With Address 9, a = 10 reaches it, and it is sent address 10 with
                            ' that address's input status.
                            If DFXX(N).Address = (a - 1) Then DFXX(N).UpdateStatus(Map(a).Inp.Status, a, t)
                        End If
                    Case &HE3
                        If DFXX(N).Checked(1) = True Then
                            ' The range test covers four addresses from Address, so Address 20
                            ' matches a = 20 to 23.
                            If a >= DFXX(N).Address And a < (DFXX(N).Address + 4) Then DFXX(N).UpdateStatus(Map(a).Inp.Status, a, t)
                        End If
                    Case &H91, &H88, &H98, &H9F, &H99, &H8A, &H9A, &H2A, _
                        &H3A, &HC5, &HD5
                        If a >= DFXX(N).Address And a < (DFXX(N).Address + 2) Then DFXX(N).UpdateStatus(Map(a).Inp.Status, a, t)
                    Case &H19, &H29
                        If a >= DFXX(N).Address And a < (DFXX(N).Address + 2) Then DFXX(N).UpdateStatus(Map(a).Inp.Status, a, t)
                        If DFXX(N).Checked(1) = True Then
                            ' IDs &H19 and &H29 always take Address and Address+1. The third
                            ' address, Address+2, is added only when Checked(1) is set.
                            If a = (DFXX(N).Address + 2) Then DFXX(N).UpdateStatus(Map(a).Inp.Status, a, t)
                        End If
                    Case &H6A, &H7A
                        If a >= DFXX(N).Address And a < (DFXX(N).Address + 5) Then DFXX(N).UpdateStatus(Map(a).Inp.Status, a, t)
                    Case &H59, &H69
                        If a >= DFXX(N).Address And a < (DFXX(N).Address + 3) Then DFXX(N).UpdateStatus(Map(a).Inp.Status, a, t)
                    Case &H55, &HA5, &H15, &H45, &H85, &H95, &HBF, &HE8
                        If a >= DFXX(N).Address And a < (DFXX(N).Address + 4) Then DFXX(N).UpdateStatus(Map(a).Inp.Status, a, t)
                    Case &HB9
                        ' Unlike the other ranges, this test uses <=, so ten addresses match, from
                        ' Address to Address+9.
                        If a >= DFXX(N).Address And a <= (DFXX(N).Address + 9) Then DFXX(N).UpdateStatus(Map(a).Inp.Status, a, t)
                End Select
            ElseIf (t = 1) Then
                Select Case DFXX(N).ID
                    Case &H22, &H42, &H52, &H13, &H23, &H33, &H63, &H43, &H53, &HF3, _
                         &H24, &H34, &H93, &H75, &H82, &H44, &H3F, &HA3, &HB3, &H83, _
                          &HD9, &H39, &H20, &H89, &HA, &H1A, &H4A, &H5A
                        ' In the output branch, the same ID can have a different width than it has
                        ' for inputs. For example, &H6A spans five input addresses but seven
                        ' output addresses.
                        If DFXX(N).Address = a Then DFXX(N).UpdateStatus(Map(a).Out.Status, a, t)
                    Case &H49, &HB9, &HE5
                        If DFXX(N).Checked(1) = True Then
                            If DFXX(N).Address = a Then DFXX(N).UpdateStatus(Map(a).Out.Status, a, t)
                        End If
                    Case &HE3
                        If a >= DFXX(N).Address And a < (DFXX(N).Address + 4) Then DFXX(N).UpdateStatus(Map(a).Out.Status, a, t)
                    Case &HE8
                        If DFXX(N).Checked(1) = True Then
                            If a >= DFXX(N).Address And a < (DFXX(N).Address + 2) Then DFXX(N).UpdateStatus(Map(a).Out.Status, a, t)
                        End If
                    Case &HBF
                        If a >= DFXX(N).Address And a < (DFXX(N).Address + 3) Then DFXX(N).UpdateStatus(Map(a).Out.Status, a, t)
                    Case &H59, &H69
                        If a >= DFXX(N).Address And a < (DFXX(N).Address + 4) Then DFXX(N).UpdateStatus(Map(a).Out.Status, a, t)
                    Case &H9F, &H99, &H8A, &H9A, &H2A, &H3A, &HC5, &HD5
                        If a >= DFXX(N).Address And a < (DFXX(N).Address + 5) Then DFXX(N).UpdateStatus(Map(a).Out.Status, a, t)
                    Case &H19, &H29
                        If DFXX(N).Checked(1) = True Then
                            If a >= DFXX(N).Address And a < (DFXX(N).Address + 3) Then DFXX(N).UpdateStatus(Map(a).Out.Status, a, t)
                        End If
                    Case &H6A, &H7A
                        If a >= DFXX(N).Address And a < (DFXX(N).Address + 7) Then DFXX(N).UpdateStatus(Map(a).Out.Status, a, t)
                End Select
            ElseIf (t = 3) Then
                Select Case DFXX(N).ID
                    Case &HF
                        If DFXX(N).Address = a Then
                            ' Each matching entry gets two calls. Each call puts a different fixed
                            ' byte in the slot that other branches fill with the address. CUShort
                            ' raises an OverflowException if a value falls outside 0 to 65535.
                            DFXX(N).UpdateStatus(CUShort(DFCK(a).MinuteOfTheWeek), CByte(&HEA), 3)
                            DFXX(N).UpdateStatus(CUShort(DFCK(a).DayOfTheCentury), CByte(&HE8), 3)
                        End If
                End Select
            ElseIf (t = 4) Then
                Select Case DFXX(N).ID
                    Case &H5F
                        If DFXX(N).Address = a Then
                            ' c picks the single DFCC(a) value that is sent, and the same c is
                            ' passed as the second argument. Values outside 1 to 7 send nothing.
                            Select Case (c)
                                Case 1
                                    DFXX(N).UpdateStatus(CUShort(DFCC(a).Loads), 1, 4)
                                Case 2
                                    DFXX(N).UpdateStatus(CUShort(DFCC(a).PPower), 2, 4)
                                Case 3
                                    DFXX(N).UpdateStatus(CUShort(DFCC(a).QPower), 3, 4)
                                Case 4
                                    DFXX(N).UpdateStatus(CUShort(DFCC(a).APower), 4, 4)
                                Case 5
                                    DFXX(N).UpdateStatus(CUShort(DFCC(a).CosFI), 5, 4)
                                Case 6
                                    DFXX(N).UpdateStatus(CUShort(DFCC(a).MeanPPower), 6, 4)
                                Case 7
                                    DFXX(N).UpdateStatus(CUShort(DFCC(a).MeanQPower), 7, 4)
                            End Select
                        End If
                End Select
            End If
        Next

    End Sub

#End Region

End Class
