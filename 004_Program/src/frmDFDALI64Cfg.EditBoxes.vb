' Overlays an edit TextBox on the grid cell at EditCol and EditRow, which must already be set, by
' computing the cell's pixel position, matching its size, copying its value and focusing it with
' the text selected; each method serves one grid.
Partial Public Class frmDFDALI64Cfg
    Inherits System.Windows.Forms.Form

    Private Sub ShowEditTextBox()
        Dim nOffset As Integer = 0
        Dim i As Integer
        With dgvStatus
            ' Assumes every row is as tall as row 0; no header height is added here.
            txtValue.Top = .Top + .Rows(0).Height * EditRow
            ' Sums the widths of the columns before EditCol; for example, widths 60 and 80 with
            ' EditCol 2 give 140.
            For i = 0 To EditCol - 1 : nOffset = nOffset + .Columns(i).Width : Next
            txtValue.Left = .Left + nOffset
            txtValue.Size = .Item(EditCol, EditRow).Size
            txtValue.Text = .Item(EditCol, EditRow).Value
            txtValue.Visible = True
            txtValue.BringToFront()
            txtValue.SelectAll()
            txtValue.Focus()
        End With
    End Sub
    Private Sub ShowEditIVTextBox(ByRef dgv As DataGridView, ByVal x As Integer, ByVal y As Integer)
        Dim nOffset As Integer = 0
        Dim i As Integer
        With dgv
            ' The position is taken from the caller's x and y rather than from the grid's own
            ' location.
            txtIV.Top = y + .ColumnHeadersHeight + .Rows(0).Height * EditRow
            For i = 0 To EditCol - 1 : nOffset = nOffset + .Columns(i).Width : Next
            ' The row header width shifts cells right only when the headers are shown.
            If .RowHeadersVisible = True Then
                txtIV.Left = x + .RowHeadersWidth() + nOffset
            Else
                txtIV.Left = x + nOffset
            End If
            txtIV.Size = .Item(EditCol, EditRow).Size
            txtIV.Text = .Item(EditCol, EditRow).Value.ToString
            txtIV.Visible = True
            txtIV.BringToFront()
            txtIV.SelectAll()
            txtIV.Focus()
        End With
    End Sub
    Private Sub ShowEditRegTextBox()
        Dim nOffset As Integer = 0
        Dim i As Integer
        With dgvReg
            txtReg.Top = .Top + .ColumnHeadersHeight + .Rows(0).Height * EditRow
            For i = 0 To EditCol - 1 : nOffset = nOffset + .Columns(i).Width : Next
            txtReg.Left = .Left + nOffset + .RowHeadersWidth()
            txtReg.Size = .Item(EditCol, EditRow).Size
            txtReg.Text = .Item(EditCol, EditRow).Value.ToString
            txtReg.Visible = True
            txtReg.BringToFront()
            txtReg.SelectAll()
            txtReg.Focus()
        End With
    End Sub

End Class
