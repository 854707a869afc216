''' <summary>
''' Runs find, replace and replace-all on the main window's editor box, frmIDE.rtbEditor, taking the
''' search text, the replacement and the case option from this dialog. Find starts after the current
''' selection and asks modEditor.FindNext for the next match. Replace swaps the selection only when
''' it equals the search text and then finds again, so repeated clicks walk through the matches.
''' Replace All goes through the text from the start with RichTextBox.Find and, if anything changed,
''' recolours the whole text through frmIDE.rtbColor before reporting the count. On activation the
''' dialog hides frmFind and stays on top.
''' </summary>
Public Class frmReplace

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Hidden, not closed, so the texts are kept.
        Me.Hide()
    End Sub

    Private Sub btnFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Dim RTB As RichTextBox = frmIDE.rtbEditor

        If RTB.SelectionLength <> 0 Then
            ' Starting past the selection keeps the match already selected from being found again.
            RTB.SelectionStart = RTB.SelectionStart + RTB.SelectionLength
        End If

        If modEditor.FindNext(RTB, txtFind.Text, chkCase.Checked) = -1 Then
            Me.Hide()
            MsgBox(LMsg(LMsgNum.LMSG_TEXTNOTFOUND), MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, LMsg(LMsgNum.LMSG_FIND))
            Me.Show()
        End If
    End Sub

    ''' <summary>
    ''' Replaces the selection when it is the text searched for, then finds the next one.
    ''' </summary>
    Private Sub btnReplace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReplace.Click
        Dim RTB As RichTextBox = frmIDE.rtbEditor

        ' The comparison ignores case unless chkCase is ticked, and an empty search text never
        ' replaces anything.
        If txtFind.Text <> "" And String.Compare(RTB.SelectedText, txtFind.Text, Not chkCase.Checked) = 0 Then
            RTB.SelectedText = txtReplace.Text
            ColorizeCurrentLine(RTB, frmIDE.rtbColor)
        End If
        btnFind_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Replaces every match from the start of the text, recolours it and tells how many were made.
    ''' </summary>
    Private Sub btnReplaceAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReplaceAll.Click
        Dim RTB As RichTextBox = frmIDE.rtbEditor
        Dim Options As RichTextBoxFinds = RichTextBoxFinds.None
        Dim Count, Pos As Integer

        If txtFind.Text = "" Then Exit Sub
        If chkCase.Checked Then Options = RichTextBoxFinds.MatchCase

        Pos = RTB.Find(txtFind.Text, 0, Options)
        Do While Pos >= 0
            RTB.Select(Pos, Len(txtFind.Text))
            RTB.SelectedText = txtReplace.Text
            Count += 1
            ' Resuming after the inserted text keeps a replacement that contains the search text
            ' from matching again: replacing "a" with "ab" at position 0 resumes at 2.
            Pos += Len(txtReplace.Text)
            If Pos >= RTB.TextLength Then Exit Do
            Pos = RTB.Find(txtFind.Text, Pos, Options)
        Loop

        If Count > 0 Then
            frmIDE.rtbColor.Text = RTB.Text
            Colorize(frmIDE.rtbColor)
            PutColored(RTB, frmIDE.rtbColor, True)
        End If

        Me.Hide()
        If Count = 1 Then
            MsgBox(Count & " " & LMsg(LMsgNum.LMSG_SUBSTITUTION), MsgBoxStyle.Information Or MsgBoxStyle.SystemModal, Text)
        Else
            MsgBox(Count & " " & LMsg(LMsgNum.LMSG_SUBSTITUTIONS), MsgBoxStyle.Information Or MsgBoxStyle.SystemModal, Text)
        End If
        Me.Show()
    End Sub

    Private Sub frmReplace_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        frmFind.Hide()
        Me.TopMost = True
        Me.txtFind.SelectAll()
        Me.txtFind.Focus()
    End Sub

    Private Sub frmReplace_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call modLanguage.SetLanguage("BDTools", Me, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

End Class
