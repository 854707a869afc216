' Displays one 256-byte block of the DFCKXEEPROM buffer as a weekly schedule, where the block is
' chosen by the 1-based Block (block 1 is offsets 0 to 255, block 2 is 256 to 511). A grid cell
' can be edited through the overlaid txtValue box. UpdateTimes, UpdateMode and UpdateDesc all read
' the same block layout: bytes 0 to 223 hold seven 32-byte day areas with four 4-byte time entries
' each, bytes 224 to 230 hold one enable mask per day, bytes 238 and 239 hold the on and forced
' masks, and bytes 240 to 255 hold the description. These methods index dgvDFCK rows 0 to 27,
' where row i*4+j holds entry j of day i. Block, EditRow and EditCol are not assigned here and
' must be set before the methods that use them run.
Partial Public Class ScheduleConfigForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents LineShape162 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape163 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape164 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape165 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape166 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape167 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape168 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape169 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape170 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape171 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape172 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape173 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape174 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape175 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape176 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape177 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape178 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape179 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape180 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape181 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents chkAll As System.Windows.Forms.CheckBox
    Friend WithEvents tabBlock As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnID As System.Windows.Forms.Button
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewCheckBoxColumn

    ''' <summary>
    ''' Sets all seven action buttons to the same Enabled state in one call; a button not listed
    ''' here keeps its current state.
    ''' </summary>
    Private Sub EnableButton(ByVal b As Boolean)
        btnRead.Enabled = b
        btnProgram.Enabled = b
        btnID.Enabled = b
        btnClear.Enabled = b
        btnLoad.Enabled = b
        btnSave.Enabled = b
        btnClose.Enabled = b

    End Sub

    Private Sub ShowEditTextBox()
        Dim w As Integer = 0
        With dgvDFCK
            ' The top edge adds EditRow whole rows to the grid's top, using row 0's height for
            ' every row, so the box lines up only while all rows share one height.
            txtValue.Top = .Top + .Rows(0).Height * EditRow
            ' The left offset is the sum of the widths of all columns left of EditCol; with
            ' EditCol 2 and widths 40 and 50 the box sits 90 pixels right of the grid's left edge,
            ' and with EditCol 0 the loop does not run and the offset is 0.
            For i As Integer = 0 To EditCol - 1
                w += .Columns(i).Width
            Next
            txtValue.Left = .Left + w
            txtValue.Size = .Item(EditCol, EditRow).Size
            ' The cell's current text is copied in, then selected and focused, so typing replaces
            ' the existing value.
            txtValue.Text = .Item(EditCol, EditRow).Value.ToString
            txtValue.Visible = True
            txtValue.BringToFront()
            txtValue.SelectAll()
            txtValue.Focus()
        End With
    End Sub

    Private Sub UpdateID()
        ' Shows byte 1 of DFCKEEPROM, a different buffer from DFCKXEEPROM, as a number; the empty
        ' format string gives its default text.
        txtID.Text = Format(DFCKEEPROM(1), "")
    End Sub

    Private Sub UpdateDesc()
        Dim desc As String = ""
        Dim c As Byte
        ' Reads the last 16 bytes of the block; for Block 3 these are offsets 752 to 767.
        For i As Integer = 0 To 16 - 1
            c = DFCKXEEPROM((Block - 1) * 256 + 240 + i)
            ' Only printable ASCII from space to tilde is kept. Other bytes, such as zero padding,
            ' are dropped rather than replaced, so the text can be shorter than 16 characters and
            ' the remaining characters close up.
            If c >= 32 And c <= 126 Then
                desc += Chr(c)
            End If
        Next
        txtDescription.Text = desc
    End Sub

    Private Sub UpdateTimes()
        Dim idx, addr As Integer
        Dim outOfRange As Boolean
        ' i is the day index (0 to 6) and j the entry within the day (0 to 3); each day owns 32
        ' bytes but only its first 16 are read here. Example: Block 2, i 1, j 2 gives addr
        ' 256+32+8 = 296 and grid row 6.
        For i As Integer = 0 To 6
            For j As Integer = 0 To 4 - 1
                idx = i * 4 + j
                addr = (Block - 1) * 256 + i * 32 + 4 * j
                ' An hour above 24 is written back as 0 into DFCKXEEPROM itself, so displaying the
                ' block also changes the buffer; 24 is accepted.
                outOfRange = DFCKXEEPROM(addr + 0) > 24
                If outOfRange Then
                    DFCKXEEPROM(addr + 0) = 0
                End If
                ' The byte is prefixed with "00" and passed to RightStr with length 2; for
                ' example, 7 becomes "007" before that call.
                dgvDFCK.Item(0, idx).Value = RightStr("00" & Format(DFCKXEEPROM(addr + 0), ""), 2)
                ' A minute above 59 is likewise reset to 0 in the buffer.
                outOfRange = DFCKXEEPROM(addr + 1) > 59
                If outOfRange Then
                    DFCKXEEPROM(addr + 1) = 0
                End If
                dgvDFCK.Item(1, idx).Value = RightStr("00" & Format(DFCKXEEPROM(addr + 1), ""), 2)
                outOfRange = DFCKXEEPROM(addr + 2) > 24
                If outOfRange Then
                    DFCKXEEPROM(addr + 2) = 0
                End If
                ' The second hour and minute pair goes to grid columns 3 and 4; column 2 is not
                ' written here.
                dgvDFCK.Item(3, idx).Value = RightStr("00" & Format(DFCKXEEPROM(addr + 2), ""), 2)
                outOfRange = DFCKXEEPROM(addr + 3) > 59
                If outOfRange Then
                    DFCKXEEPROM(addr + 3) = 0
                End If
                dgvDFCK.Item(4, idx).Value = RightStr("00" & Format(DFCKXEEPROM(addr + 3), ""), 2)
            Next
        Next

    End Sub

    Private Sub UpdateMode()

        ' The Select Case below picks the current day's three radio buttons, so the same bit tests
        ' serve every day.
        Dim rb0, rb1, rb2 As RadioButton
        rb0 = optMondayOff
        rb1 = optMondayOn
        rb2 = optMondayAuto

        For i As Integer = 0 To 6
            Select Case i
                Case 0
                    rb0 = optMondayOff
                    rb1 = optMondayOn
                    rb2 = optMondayAuto
                Case 1
                    rb0 = optTuesdayOff
                    rb1 = optTuesdayOn
                    rb2 = optTuesdayAuto
                Case 2
                    rb0 = optWednesdayOff
                    rb1 = optWednesdayOn
                    rb2 = optWednesdayAuto
                Case 3
                    rb0 = optThursdayOff
                    rb1 = optThursdayOn
                    rb2 = optThursdayAuto
                Case 4
                    rb0 = optFridayOff
                    rb1 = optFridayOn
                    rb2 = optFridayAuto
                Case 5
                    rb0 = optSaturdayOff
                    rb1 = optSaturdayOn
                    rb2 = optSaturdayAuto
                Case 6
                    rb0 = optSundayOff
                    rb1 = optSundayOn
                    rb2 = optSundayAuto
            End Select
            ' Bit i of byte 239 marks the day as forced. If it is set, bit i of byte 238 picks On
            ' when set and Off when clear; if it is clear, the day is Auto and byte 238 is
            ' ignored. Example: byte 239 = 5 and byte 238 = 4 give Monday Off, Tuesday Auto,
            ' Wednesday On. The largest mask, 2^6 = 64, fits in a Byte.
            If (DFCKXEEPROM((Block - 1) * 256 + 239) And CByte(Math.Pow(2, i))) <> 0 Then
                If (DFCKXEEPROM((Block - 1) * 256 + 238) And CByte(Math.Pow(2, i))) = 0 Then
                    rb0.Checked = True
                Else
                    rb1.Checked = True
                End If
            Else
                rb2.Checked = True
            End If
            ' Byte 224+i holds one enable bit per entry of day i; bits 0 to 3 set the column 5
            ' checkbox of rows i*4 to i*4+3, and bits 4 to 7 are not read. Example: byte 226 = 9
            ' ticks Wednesday's rows 8 and 11 and clears rows 9 and 10.
            For j As Integer = 0 To 3
                Dim idx As Integer
                idx = i * 4 + j
                If (DFCKXEEPROM((Block - 1) * 256 + 224 + i) And CByte(Math.Pow(2, j))) <> 0 Then
                    dgvDFCK.Item(5, idx).Value = True
                Else
                    dgvDFCK.Item(5, idx).Value = False
                End If
            Next
        Next

    End Sub

End Class
