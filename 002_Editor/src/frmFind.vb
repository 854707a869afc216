''' <summary>
''' Searches frmIDE.rtbEditor for the text in txtFind through modEditor.FindNext, which reports a
''' miss by returning -1. Each Find starts after the current selection, so repeated clicks step from
''' match to match. When activated, the dialog hides frmReplace, reapplies the language strings,
''' stays on top and selects the search box for typing.
''' </summary>
Public Class frmFind

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Hide()

    End Sub

    Private Sub btnFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Dim RTB As RichTextBox

        RTB = frmIDE.rtbEditor

        ' Skipping past the current selection stops the same match from being found again, e.g. a
        ' match at 10 of length 4 makes the next search start at 14.
        If RTB.SelectionLength <> 0 Then
            RTB.SelectionStart = RTB.SelectionStart + RTB.SelectionLength
        End If

        If modEditor.FindNext(RTB, txtFind.Text, chkCase.Checked) = -1 Then
            Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
            ' The TopMost dialog is hidden while the not-found message is up and shown again once
            ' it is dismissed.
            Me.Hide()
            MsgBox(LMsg(LMsgNum.LMSG_TEXTNOTFOUND), MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, LMsg(LMsgNum.LMSG_FIND))
            Me.Show()
        End If

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default

    End Sub

    Private Sub frmFind_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        frmReplace.Hide()
        ' The language is applied again on every activation, as well as on load.
        Call modLanguage.SetLanguage("BDTools", Me, Nothing, Nothing, Nothing, Nothing, Nothing)
        Me.TopMost = True
        Me.txtFind.SelectAll()
        Me.txtFind.Focus()

    End Sub

    Private Sub frmFind_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call modLanguage.SetLanguage("BDTools", Me, Nothing, Nothing, Nothing, Nothing, Nothing)

    End Sub

End Class
