' Lets a click on a command radio button fill the IV grid cell being edited, using the shared
' EditCol and EditRow, then hides the panel and reopens the editor.
Imports System.IO.Ports
Imports System.Windows.Forms.ListView
Imports System.Xml.Serialization

Partial Public Class frmDFDALI64Cfg
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region


    Private Sub optCmd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles optCmdNone.MouseDown, optCmdMono.MouseDown, optCmdRecall.MouseDown, optCmdUp.MouseDown, optCmdDown.MouseDown, optCmdOff.MouseDown, optCmdP.MouseDown, optCmdSave.MouseDown
        dgvIV.Item(EditCol, EditRow).Value() = CType(sender, RadioButton).AccessibleDescription
        pnlCommand.Visible = False
        ' Advancing the column first makes the editor reopen on the next cell to the right.
        EditCol += 1
        ShowEditIVTextBox(dgvIV, tabDALI.Left + tpgIV.Left + dgvIV.Left, dgvIV.Top + tabDALI.Top + tpgIV.Top)
        ShowEditIVTextBox(dgvIV, dgvIV.Left, dgvIV.Top)
    End Sub


End Class
