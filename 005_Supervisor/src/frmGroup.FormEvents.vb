' Manages the group window's closing, sizing, scrolling and in-place editing. On close it may
' prompt to save, then walks the module list and removes from supervisor polling the addresses and
' channels that each module's ID calls for. Load sets the height, Resize keeps the scroll bar as
' wide as the client area and undoes maximizing, and the scroll bar shifts the panel so the chosen
' module's left edge sits at the view's origin. One shared text box edits either a label's caption
' or, for labels whose name starts with "lblAdd", the address of the module whose handle equals
' ChangeHandle. Caption edits set Modified, and a completed close clears it.
#Region "Option Statements"
Option Explicit On
#End Region
Partial Public Class frmGroup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The save prompt runs only when Modified is set and the close comes from the user or the
    ''' parent MDI form. For any other close reason the prompt is skipped. If AskForSaving returns
    ''' False, the close is cancelled before any module leaves polling, so the group stays fully
    ''' polled.
    ''' </summary>
    Private Sub frmGroup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Modified Then
            If e.CloseReason = System.Windows.Forms.CloseReason.UserClosing Or e.CloseReason = System.Windows.Forms.CloseReason.MdiFormClosing Then
                If AskForSaving(Me, FileName) = False Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        End If

        For I As Integer = DFXXNum - 1 To 0 Step -1 ' Remove supervised modules from polling by type.
            ' Address and ID are read before SubModule(I) runs, so the Select below uses the
            ' values the entry had before that call. CByte raises OverflowException for any value
            ' above 255.
            Dim Add As Byte = CByte(DFXX(I).Address)
            Dim ID As Byte = CByte(DFXX(I).ID)
            SubModule(I)
            Select Case ID
                ' These IDs occupy one address and lose only channel 0 there. IDs matched by no
                ' Case are not removed from polling at all.
                Case 16, 24, 40, 56, 65, 97, 113, 121, 129, 161, 181, 195, 248
                    clsSupervisor.RemoveModuleFromPolling(Add, 0)
                ' Channel 0 is always removed. Channel 1 is removed only when Map(Add).Out.ID is
                ' 229, so for a 245 the result depends on the map's output side.
                Case 229, 245
                    clsSupervisor.RemoveModuleFromPolling(Add, 0)
                    If Map(Add).Out.ID = 229 Then clsSupervisor.RemoveModuleFromPolling(Add, 1)
                Case 58
                    ' A 58 leaves polling only when the address just below it holds no 42 on
                    ' either its input or output side. At address 0 nothing is removed.
                    If Add > 0 Then If (Map(Add - 1).Inp.ID <> 42) And (Map(Add - 1).Out.ID <> 42) Then clsSupervisor.RemoveModuleFromPolling(Add, 0)
                Case 213
                    ' This follows the same rule as ID 58, but tests the neighbour at Add - 1 for
                    ' 197 instead of 42. The nested single-line If keeps Map(Add - 1) from being
                    ' read when Add is 0.
                    If Add > 0 Then If (Map(Add - 1).Inp.ID <> 197) And (Map(Add - 1).Out.ID <> 197) Then clsSupervisor.RemoveModuleFromPolling(Add, 0)
                Case 136, 145, 152
                    clsSupervisor.RemoveModuleFromPolling(Add, 0)
                    ' Add + 1 is computed as Integer, so at Add = 255 CByte(256) throws
                    ' OverflowException. The same limit applies wherever Add + n is used below.
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 1), 0)
                Case 25
                    clsSupervisor.RemoveModuleFromPolling(Add, 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 1), 0)
                    ' When Checked(1) is set, removal extends to a third address, Add + 2, and to
                    ' channel 1 on all three addresses.
                    If DFXX(I).Checked(1) Then
                        clsSupervisor.RemoveModuleFromPolling(CByte(Add + 2), 0)
                        clsSupervisor.RemoveModuleFromPolling(Add, 1)
                        clsSupervisor.RemoveModuleFromPolling(CByte(Add + 1), 1)
                        clsSupervisor.RemoveModuleFromPolling(CByte(Add + 2), 1)
                    End If
                ' Four consecutive addresses, from Add to Add + 3, lose channel 0 only.
                Case 21, 85, 165
                    clsSupervisor.RemoveModuleFromPolling(Add, 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 1), 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 2), 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 3), 0)
                ' Only channel 1 at Add is removed; channel 0 stays polled.
                Case 32, 34, 36, 52, 66, 82, 137, 147
                    clsSupervisor.RemoveModuleFromPolling(Add, 1)
                Case 19, 35, 51, 67, 83, 99, 163, 243
                    ' Channel 1 is always removed, and channel 0 only when Checked(1) is set.
                    If DFXX(I).Checked(1) Then clsSupervisor.RemoveModuleFromPolling(Add, 0)
                    clsSupervisor.RemoveModuleFromPolling(Add, 1)
                Case 179
                    ' Checked(1) controls channel 0 at Add and Checked(2) controls channel 0 at
                    ' Add + 1. Channel 1 at Add is removed unconditionally.
                    If DFXX(I).Checked(1) Then clsSupervisor.RemoveModuleFromPolling(Add, 0)
                    If DFXX(I).Checked(2) Then clsSupervisor.RemoveModuleFromPolling(CByte(Add + 1), 0)
                    clsSupervisor.RemoveModuleFromPolling(Add, 1)
                Case 227
                    ' Channel 1 on Add through Add + 3 is always removed. Channel 0 on those four
                    ' addresses is removed only when Checked(1) is set.
                    If DFXX(I).Checked(1) Then
                        clsSupervisor.RemoveModuleFromPolling(Add, 0)
                        clsSupervisor.RemoveModuleFromPolling(CByte(Add + 1), 0)
                        clsSupervisor.RemoveModuleFromPolling(CByte(Add + 2), 0)
                        clsSupervisor.RemoveModuleFromPolling(CByte(Add + 3), 0)
                    End If
                    clsSupervisor.RemoveModuleFromPolling(Add, 1)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 1), 1)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 2), 1)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 3), 1)
                ' Both channels at the single address Add are removed.
                Case 10, 26, 57, 63, 68, 74, 90, 117, 127, 130, 217
                    clsSupervisor.RemoveModuleFromPolling(Add, 0)
                    clsSupervisor.RemoveModuleFromPolling(Add, 1)
                ' Four addresses lose both channels, eight removals in total.
                Case 69, 133, 149
                    clsSupervisor.RemoveModuleFromPolling(Add, 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 1), 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 2), 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 3), 0)
                    clsSupervisor.RemoveModuleFromPolling(Add, 1)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 1), 1)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 2), 1)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 3), 1)
                ' Here channel 0 covers four addresses but channel 1 covers only two.
                Case 232
                    clsSupervisor.RemoveModuleFromPolling(Add, 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 1), 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 2), 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 3), 0)
                    clsSupervisor.RemoveModuleFromPolling(Add, 1)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 1), 1)
                ' Channel 0 spans four addresses and channel 1 spans three.
                Case 191
                    clsSupervisor.RemoveModuleFromPolling(Add, 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 1), 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 2), 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 3), 0)
                    clsSupervisor.RemoveModuleFromPolling(Add, 1)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 1), 1)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 2), 1)
                ' These are the IDs that the 58 and 213 cases test at the address below them. Each
                ' removes channel 0 from two addresses and channel 1 from five, Add through Add +
                ' 4.
                Case 42, 159, 197
                    clsSupervisor.RemoveModuleFromPolling(Add, 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 1), 0)
                    clsSupervisor.RemoveModuleFromPolling(Add, 1)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 1), 1)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 2), 1)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 3), 1)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 4), 1)
                ' Channel 0 spans five addresses and channel 1 spans seven, so Add above 249
                ' overflows CByte.
                Case 138
                    clsSupervisor.RemoveModuleFromPolling(Add, 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 1), 0)
                    clsSupervisor.RemoveModuleFromPolling(Add, 1)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 1), 1)
                Case 106
                    clsSupervisor.RemoveModuleFromPolling(Add, 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 1), 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 2), 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 3), 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 4), 0)
                    clsSupervisor.RemoveModuleFromPolling(Add, 1)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 1), 1)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 2), 1)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 3), 1)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 4), 1)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 5), 1)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 6), 1)
                ' Channel 0 spans three addresses and channel 1 spans four.
                Case 89
                    clsSupervisor.RemoveModuleFromPolling(Add, 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 1), 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 2), 0)
                    clsSupervisor.RemoveModuleFromPolling(Add, 1)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 1), 1)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 2), 1)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 3), 1)
                Case 131
                    clsSupervisor.RemoveModuleFromPolling(Add, 0)
                    clsSupervisor.RemoveModuleFromPolling(Add, 1)
                Case 15
                    ' ID 15 removes channel value 3 at Add, and ID 95 below removes channel value
                    ' 4.
                    clsSupervisor.RemoveModuleFromPolling(Add, 3)
                Case 95
                    clsSupervisor.RemoveModuleFromPolling(Add, 4)
                Case 185
                    ' Channel 0 is removed on ten addresses, Add through Add + 9, so any Add above
                    ' 246 overflows CByte. Channel 1 is removed only at Add.
                    clsSupervisor.RemoveModuleFromPolling(Add, 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 1), 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 2), 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 3), 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 4), 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 5), 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 6), 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 7), 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 8), 0)
                    clsSupervisor.RemoveModuleFromPolling(CByte(Add + 9), 0)
                    clsSupervisor.RemoveModuleFromPolling(Add, 1)
            End Select
        Next
        ' Cleared only after every module has been processed, because an earlier cancel exits
        ' before this line.
        Modified = False
    End Sub
    Private Sub frmGroup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The height is set only here; Resize changes the width and window state but not the
        ' height.
        SetHeight()
    End Sub
    Private Sub frmGroup_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' A minimized form returns early, so its collapsed client width is never applied to the
        ' scroll bar.
        If WindowState = FormWindowState.Minimized Then Exit Sub
        ' Setting Normal keeps the form from staying maximized.
        If WindowState = FormWindowState.Maximized Then WindowState = FormWindowState.Normal
        ' The scroll bar is kept one pixel narrower than the client area.
        scrGroup.Width = ClientRectangle.Width - 1
    End Sub
    ''' <summary>
    ''' Value is used directly as an index into DFXX, so an empty list or an out-of-range value
    ''' returns before indexing. For example, Value 2 with DFXX(2).Left = 480 sets pnlGroup.Left to
    ''' -480, bringing the third module to the left edge.
    ''' </summary>
    Private Sub scrGroup_ValueChanged(ByVal sender As System.Object) Handles scrGroup.ValueChanged
        If DFXXNum = 0 Then Exit Sub
        If scrGroup.Value > scrGroup.Maximum Then Exit Sub
        If scrGroup.Value < scrGroup.Minimum Then Exit Sub
        pnlGroup.Left = CInt(-DFXX(scrGroup.Value).Left)
    End Sub
    Private Sub txtGroup_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGroup.KeyPress
        ' Escape hides the box without applying anything, and Enter applies the text.
        If Asc(e.KeyChar) = System.Windows.Forms.Keys.Escape Then
            txtGroup.Visible = False
            e.Handled = True
        ElseIf Asc(e.KeyChar) = System.Windows.Forms.Keys.Enter Then
            ' A label whose name starts with "lblAdd" edits a module address; any other label
            ' edits its caption.
            If LeftStr(lblEdit.Name, 6) = "lblAdd" Then
                For I As Integer = 0 To DFXXNum - 1
                    ' The module being re-addressed is found by matching its handle against
                    ' ChangeHandle.
                    If CType(DFXX(I).Handle, IntPtr) = ChangeHandle Then
                        Select Case DFXX(I).ID
                            Case CByte(15)
                                ' ID 15 accepts addresses 1 to 8. Val reads leading digits, so
                                ' "5x" gives 5, while non-numeric text gives 0 and is rejected. If
                                ' ChangeAddress fails, the box stays open and the key is left
                                ' unhandled.
                                If Val(txtGroup.Text) > 0 And Val(txtGroup.Text) < 9 Then If ChangeAddress(CByte(Val(txtGroup.Text))) Then txtGroup.Visible = False : e.Handled = True
                            Case CByte(95)
                                ' ID 95 accepts addresses 1 to 9.
                                If Val(txtGroup.Text) > 0 And Val(txtGroup.Text) < 10 Then If ChangeAddress(CByte(Val(txtGroup.Text))) Then txtGroup.Visible = False : e.Handled = True
                            Case Else
                                ' All other IDs accept 1 to 255, and the upper bound keeps the
                                ' CByte call from overflowing.
                                If Val(txtGroup.Text) > 0 And Val(txtGroup.Text) < 256 Then
                                    If ChangeAddress(CByte(Val(txtGroup.Text))) Then
                                        txtGroup.Visible = False
                                        e.Handled = True
                                        ' After a 26 changes address, every module with ID 10 is
                                        ' reconfigured; after a 90, every 74 is reconfigured.
                                        Select Case DFXX(I).ID
                                            Case CByte(26)
                                                For J As Integer = 0 To DFXXNum - 1
                                                    If DFXX(J).ID = CByte(10) Then DFXX(J).Configure()
                                                Next
                                            Case CByte(90)
                                                For J As Integer = 0 To DFXXNum - 1
                                                    If DFXX(J).ID = CByte(74) Then DFXX(J).Configure()
                                                Next
                                        End Select
                                    End If
                                End If
                        End Select
                    End If
                Next
            Else
                ' A caption edit sets Modified, which makes the next user close prompt to save.
                lblEdit.Text = txtGroup.Text
                Modified = True
                txtGroup.Visible = False
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub txtGroup_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGroup.LostFocus
        ' Losing focus hides the box and discards the typed text, because nothing is copied to
        ' lblEdit here.
        txtGroup.Visible = False
    End Sub
End Class
