''' <summary>
''' Fills the version label from the application's product version on load.
''' </summary>
Public NotInheritable Class frmSplash

    Private Sub frmSplash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblVersion.Text = "Ver. " & Application.ProductVersion
    End Sub

End Class
