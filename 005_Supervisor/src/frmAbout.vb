Public Class frmAbout

#Region "BUTTON EVENT PROCEDURES"

    ' Close the form

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        ' Escape also lands here, as btnOk is the CancelButton; Close is still needed when the
        ' form is shown modeless.
        Me.Close()

    End Sub

#End Region

#Region "MISCELLANEOUS EVENT PROCEDURES"

    ' Scroll the announcement bar

    Private Sub tmrScroll_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrScroll.Tick

        ' Move the panel one pixel to the left

        pnlScroll.Left -= 1

        ' When the panel reaches the left of the main panel,
        ' make it then appear on the right

        If pnlScroll.Left < (0 - pnlScroll.Width) Then pnlScroll.Left = pctMain.Width

    End Sub

#End Region

#Region "LINK EVENT PROCEDURES"

    ' If the user clicks the website link, open it
    ' in the default browser

    Private Sub lklWebsite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lklWebsite.LinkClicked

        ' The scheme lets the shell open the default browser; the link text carries none.
        System.Diagnostics.Process.Start("http://www.vendor.example")

    End Sub

    ' If the user clicks the email link, open an email application

    Private Sub lklEmail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lklEmail.LinkClicked

        ' The mailto scheme hands the address to the registered mail client.
        System.Diagnostics.Process.Start("mailto:support@vendor.example")

    End Sub

#End Region

    ''' <summary>
    ''' Version labels are set after the language pass, replacing the designer placeholders "Ver.
    ''' *.*.*.*".
    ''' </summary>
    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set object language
        modLanguage.SetLanguage("BDTools", Me, Nothing, Nothing, Nothing, Nothing, Nothing)
        'Assembly Version
        Me.lblVersion.Text = "Ver. " & Application.ProductVersion
        'Additional DLL Version
        Me.lblDriverVersion.Text = DXPDriver.clsDriver.Version
        Me.lblCompilerVersion.Text = LorvoNia.clsCompiler.Version
        Me.lblSupervisorVersion.Text = clsSupervisor.Version
    End Sub
End Class
