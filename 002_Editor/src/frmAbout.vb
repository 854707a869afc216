' Shows an about dialog: on load it fills labels with the version text of the application and
' several components, a timer scrolls a panel in a loop, and links and pictures pass addresses to
' the shell to open.
Imports DXPDriver, LorvoNia

Public Class frmAbout

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.Close()
    End Sub

    Private Sub tmrScroll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrScroll.Tick
        ' Moves the panel one pixel left per tick, and once it is wholly off the left edge (a
        ' 200-wide panel at Left -201) restarts it at pctMain's right edge.
        pnlScroll.Left -= 1
        If pnlScroll.Left < -pnlScroll.Width Then pnlScroll.Left = pctMain.Width
    End Sub

    Private Sub lklWebsite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lklWebsite.LinkClicked
        System.Diagnostics.Process.Start("http://www.norrabex.example")
    End Sub

    Private Sub lklEmail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lklEmail.LinkClicked
        System.Diagnostics.Process.Start("mailto:support@norrabex.example")
    End Sub

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Runs before the version labels are filled, so the values set below are the ones that
        ' remain.
        SetLanguage("BDTools", Me, Nothing, Nothing, Nothing, Nothing, Nothing)

        lblVersion.Text = "Ver. " & Application.ProductVersion
        lblDriverVersion.Text = clsDriver.Version
        lblCompilerVersion.Text = clsCompiler.Version
        lblProgramVersion.Text = Program.clsProgram.Version
        lblSupervisorVersion.Text = Supervisor.clsSupervisor.Version
        lblDiagnosticVersion.Text = Diagnostic.clsDiagnostic.Version

    End Sub

    Private Sub pctStore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctStore.Click, pctApp.Click

        ' Both pictures share this handler: a Language of 0 opens one store page, and any other
        ' value opens the other.
        Select Case Language
            Case 0
                System.Diagnostics.Process.Start("https://itunes.apple.com/it/app/iteledomino/id837192192?mt=8&uo=4")
            Case Else
                System.Diagnostics.Process.Start("https://itunes.apple.com/gb/app/iteledomino/id837192192?mt=8&uo=4")

        End Select

    End Sub
End Class
