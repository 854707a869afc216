''' <summary>
''' Wait dialog that localizes its controls on load, stays topmost, and records a cancel request in
''' UserAbort.
''' </summary>
Public Class frmWait

    Private Sub frmWait_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TopMost = True
    End Sub

    Private Sub frmWait_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call SetLanguage("Supervisor", Me, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' This neither closes the form nor stops any work; it only sets UserAbort.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        '=== set UserAbort flag ===
        UserAbort = True
    End Sub
End Class
