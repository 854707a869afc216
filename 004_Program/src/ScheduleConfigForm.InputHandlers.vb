' Handles typing, focus and option clicks on the schedule form, writing each edit straight into
' the DFCKXEEPROM byte image and then redrawing. Block, taken from the selected tab, selects a
' 256-byte region of that image. Grid time rows, the 16-byte description at offset 240 and the
' per-day bits at offsets 238 and 239 all sit inside that region. The txtValue editor steps from
' cell to cell on Enter and stores each row as four bytes. Every edit path ends with UpdateGraph,
' and the day handlers also call UpdateMode.
Partial Public Class ScheduleConfigForm

    Inherits System.Windows.Forms.Form

    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents btnProgram As System.Windows.Forms.Button
    Friend WithEvents txtValue As System.Windows.Forms.TextBox
    Friend WithEvents dgvDFCK As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' Grid cell currently edited by txtValue; the Enter handler advances it and ShowEditTextBox
    ''' moves the editor there.
    ''' </summary>
    Dim EditRow As Integer
    Dim EditCol As Integer

    ''' <summary>
    ''' One-based block number; every DFCKXEEPROM offset in this file starts at (Block - 1) * 256.
    ''' </summary>
    Dim Block As Integer

#Region "Edit Control"
    Private Sub txtValue_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValue.KeyPress
        Dim loc As Integer

        ' When InputDigit returns True the handler exits without setting Handled, so the key
        ' reaches the box; any other key except Enter is swallowed at the end.
        If InputDigit(Asc(e.KeyChar)) Then Exit Sub

        If Asc(e.KeyChar) = CInt(Keys.Enter) Then

            ' Columns 0 and 3 hold hours and 1 and 4 hold minutes, and only the upper bound is
            ' clamped; column 2 is never edited.
            Select Case EditCol
                Case 0, 3
                    If Val(txtValue.Text) > 24 Then txtValue.Text = "24"
                Case 1, 4
                    If Val(txtValue.Text) > 59 Then txtValue.Text = "59"
            End Select

            ' Left-pads to two characters, so "7" is stored as "07".
            dgvDFCK(EditCol, EditRow).Value = RightStr("00" & txtValue.Text, 2)

            ' Keeps the end time no earlier than the start. If the end hour is lower, the start
            ' hour is copied; if the hours match, the end minute is raised to the start minute, so
            ' 08:30 to 08:15 becomes 08:30 to 08:30.
            If Val(dgvDFCK(3, EditRow).Value) < Val(dgvDFCK(0, EditRow).Value) Then
                dgvDFCK(3, EditRow).Value = dgvDFCK(0, EditRow).Value
            End If
            If Val(dgvDFCK(3, EditRow).Value) = Val(dgvDFCK(0, EditRow).Value) Then
                If Val(dgvDFCK(4, EditRow).Value) <= Val(dgvDFCK(1, EditRow).Value) Then
                    dgvDFCK(4, EditRow).Value = dgvDFCK(1, EditRow).Value
                End If
            End If

            'save data
            loc = ((Block - 1) * 256) + ((EditRow \ 4) * 32) + (4 * (EditRow And 3))
            ' loc packs rows four to a 32-byte group, four bytes each. For example, Block 2 row 5
            ' gives 256 + 32 + 4 = 292, holding start hour, start minute, end hour and end minute
            ' from columns 0, 1, 3 and 4.
            DFCKXEEPROM(loc + 0) = CByte(dgvDFCK(0, EditRow).Value)
            DFCKXEEPROM(loc + 1) = CByte(dgvDFCK(1, EditRow).Value)
            DFCKXEEPROM(loc + 2) = CByte(dgvDFCK(3, EditRow).Value)
            DFCKXEEPROM(loc + 3) = CByte(dgvDFCK(4, EditRow).Value)

            'update Graph

            UpdateGraph()


            ' Moves to the next editable column, skipping 2. Past the last column it wraps to the
            ' next row; after the last row focus goes to btnProgram and the editor is not shown
            ' again.
            If EditCol < dgvDFCK.ColumnCount - 2 Then
                EditCol += 1
                If EditCol = 2 Then EditCol += 1
            ElseIf EditRow < dgvDFCK.RowCount - 1 Then
                EditRow += 1
                EditCol = 0
            Else
                btnProgram.Focus()
                e.Handled = True
                Exit Sub
            End If

            ShowEditTextBox()
        End If

        e.Handled = True
    End Sub

    Private Sub txtValue_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValue.LostFocus
        txtValue.Visible = False
    End Sub

    ''' <summary>
    ''' Selecting all on entry lets typing replace the old value.
    ''' </summary>
    Private Sub txtBoxes_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtID.Enter, txtDescription.Enter

        Dim pt As TextBox

        pt = sender
        pt.SelectAll()

    End Sub

    Private Sub txtAdd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdd.KeyPress

        If InputDigit(Asc(e.KeyChar)) Then Exit Sub

        ' Enter chains focus from txtAdd to txtID and then to btnRead.
        If Asc(e.KeyChar) = CInt(Keys.Enter) Then txtID.Focus()

        e.Handled = True

    End Sub

    Private Sub txtID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtID.KeyPress
        Dim pt As TextBox

        pt = sender

        If InputDigit(Asc(e.KeyChar)) Then Exit Sub

        If Asc(e.KeyChar) = CInt(Keys.Enter) Then btnRead.Focus()

        e.Handled = True
    End Sub

    Private Sub txtBoxes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtID.MouseDown, txtDescription.MouseDown
        Dim pt As TextBox

        pt = sender
        pt.SelectAll()

    End Sub


    Private Sub txtDescription_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.LostFocus
        ' Pads with spaces, then cuts to 16 characters; each character code becomes one byte at
        ' offsets 240 to 255 of the block.
        Dim pt As String = LeftStr(txtDescription.Text & "                ", 16)

        For n As Integer = 0 To 15
            DFCKXEEPROM(((Block - 1) * 256) + 240 + n) = CByte(Asc(MidStr(pt, n + 1, 1)))
        Next
    End Sub

    Private Sub txtAdd_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.LostFocus
        Dim pt As TextBox

        pt = sender

        ' The value is kept within 1 to 255 but is not stored here.
        If Val(pt.Text) < 1 Then pt.Text = "1"
        If Val(pt.Text) > 255 Then pt.Text = "255"

    End Sub

    Private Sub txtID_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtID.LostFocus
        Dim pt As TextBox

        pt = sender

        If Val(pt.Text) < 1 Then pt.Text = "1"
        If Val(pt.Text) > 9 Then pt.Text = "9"

        ' The ID, clamped to 1 to 9, is stored at a fixed index rather than a block offset.
        DFCKEEPROM(1) = Val(pt.Text)
    End Sub

#End Region

#Region "Interface control"


    Private Sub tabBlock_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabBlock.SelectedIndexChanged
        ' Tab indexes are zero-based and Block is one-based; all views are rebuilt for the new
        ' block.
        Block = tabBlock.SelectedIndex + 1

        UpdateID()
        UpdateDesc()
        UpdateTimes()
        UpdateMode()
        UpdateGraph()
    End Sub

    Private Sub optOff_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optMondayOff.Click, optTuesdayOff.Click, optWednesdayOff.Click, optThursdayOff.Click, optFridayOff.Click, optSaturdayOff.Click, optSundayOff.Click
        Dim day As Integer

        ' Tag is the day's bit number. For day 3 the mask is 8, and 8 Xor 255 = 247 clears only
        ' that bit.
        day = CType(sender, RadioButton).Tag

        ' Off sets the day's bit in byte 239 and clears it in byte 238.
        DFCKXEEPROM((Block - 1) * 256 + 239) = DFCKXEEPROM((Block - 1) * 256 + 239) Or CByte(2 ^ day)
        DFCKXEEPROM((Block - 1) * 256 + 238) = DFCKXEEPROM((Block - 1) * 256 + 238) And (CByte(2 ^ day) Xor 255)

        UpdateMode()
        UpdateGraph()
    End Sub

    Private Sub opOn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optMondayOn.Click, optTuesdayOn.Click, optWednesdayOn.Click, optThursdayOn.Click, optFridayOn.Click, optSaturdayOn.Click, optSundayOn.Click
        Dim day As Integer

        day = CType(sender, RadioButton).Tag

        ' On sets the day's bit in both bytes.
        DFCKXEEPROM((Block - 1) * 256 + 239) = DFCKXEEPROM((Block - 1) * 256 + 239) Or CByte(2 ^ day)
        DFCKXEEPROM((Block - 1) * 256 + 238) = DFCKXEEPROM((Block - 1) * 256 + 238) Or CByte(2 ^ day)

        UpdateMode()
        UpdateGraph()
    End Sub

    Private Sub optAuto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optMondayAuto.Click, optTuesdayAuto.Click, optWednesdayAuto.Click, optThursdayAuto.Click, optFridayAuto.Click, optSaturdayAuto.Click, optSundayAuto.Click
        Dim day As Integer

        day = CType(sender, RadioButton).Tag

        ' Auto clears only the byte 239 bit and leaves byte 238 as it was.
        DFCKXEEPROM((Block - 1) * 256 + 239) = DFCKXEEPROM((Block - 1) * 256 + 239) And (CByte(2 ^ day) Xor 255)

        UpdateMode()
        UpdateGraph()
    End Sub


#End Region

End Class
