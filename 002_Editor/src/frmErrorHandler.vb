''' <summary>
''' Displays error text in rtbError and offers four actions: Quit and Continue both just close the
''' form, Copy puts the text on the clipboard, and Report opens the default mail handler with a
''' prepared message. Report copies the same text to the clipboard first, so the user can paste it
''' into the mail body.
''' </summary>
Public Class frmErrorHandler

    Private Sub btnQuit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQuit.Click

        Me.Close()

    End Sub

    Private Sub btnContinue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnContinue.Click

        Me.Close()

    End Sub

    Private Sub btnCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopy.Click

        My.Computer.Clipboard.SetText(Me.rtbError.Text)

    End Sub

    Private Sub btnReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReport.Click

        Dim oProcess As New System.Diagnostics.Process()
        Dim mailto As String

        ' The mail body only carries LMSG_PASTEERROR, so the report goes to the clipboard first for the
        ' user to paste.
        Call My.Computer.Clipboard.SetText(Me.rtbError.Text)

        mailto = "mailto:support@helpdesk.example"
        ' The form caption becomes part of the mail subject, so set it to describe the error
        ' before showing the dialog.
        mailto = mailto & "?subject=BDTools: " & Me.Text
        ' %0A is an encoded line break, which puts the paste prompt on its own line in the body.
        mailto = mailto & "&body=%0A" & LMsg(LMsgNum.LMSG_PASTEERROR) & "%0A"

        oProcess.StartInfo.FileName = mailto
        ' Shell execution hands the mailto URI to the registered mail client rather than starting
        ' it as a program file.
        oProcess.StartInfo.UseShellExecute = True
        oProcess.StartInfo.RedirectStandardOutput = False
        oProcess.Start()
        ' Disposing frees only this Process object; the mail client it launched keeps running.
        oProcess.Dispose()

    End Sub

End Class
