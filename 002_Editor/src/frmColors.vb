''' <summary>
''' Lets the user view and change the shared UserColor palette: each sample label shows one palette
''' entry, and clicking it opens the color dialog, stores the choice in UserColor and redraws the
''' samples. Choices go into UserColor at once. Only OK applies them to the IDE editor by recoloring
''' its text, Default reloads them through InitColors, and Cancel just closes the form.
''' </summary>
Public Class frmColors
#Region "Form Events"

    Private Sub frmColors_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Samples are painted before SetLanguage runs, so they show the current palette as soon as
        ' the form opens.
        RefreshSamples()
        SetLanguage("BDTools", Me, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

#End Region

    Private Sub RefreshSamples()
        ' The Background and Foreground labels both use Fore, drawn on a panel filled with Back,
        ' so together they preview plain editor text.
        Me.pnlSample.BackColor = UserColor.Back
        Me.lblSampleBackground.ForeColor = UserColor.Fore
        Me.lblSampleForeground.ForeColor = UserColor.Fore
        Me.lblSampleOutput.ForeColor = UserColor.O
        Me.lblSampleInput.ForeColor = UserColor.I
        Me.lblSampleVField.ForeColor = UserColor.VField
        Me.lblSampleVirtual.ForeColor = UserColor.V
        Me.lblSampleComment.ForeColor = UserColor.Comment
        Me.lblSampleDefine.ForeColor = UserColor.Define
        Me.lblSampleKeyword.ForeColor = UserColor.Keyword

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefault.Click
        ' InitColors resets UserColor itself, so the samples must be repainted afterwards to
        ' match.
        InitColors()
        RefreshSamples()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        frmIDE.rtbEditor.BackColor = UserColor.Back
        ' The editor text is copied into rtbColor, colored there, and then passed with the editor
        ' to PutColored, so highlighting is redone with the new palette.
        frmIDE.rtbColor.Text = frmIDE.rtbEditor.Text
        Colorize(frmIDE.rtbColor)
        PutColored(frmIDE.rtbEditor, frmIDE.rtbColor, True)
        frmIDE.SetColors()
        Me.Close()
    End Sub

    Private Sub lblSample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSampleBackground.Click, lblSampleComment.Click, lblSampleDefine.Click, lblSampleForeground.Click, lblSampleInput.Click, lblSampleKeyword.Click, lblSampleOutput.Click, lblSampleVField.Click, lblSampleVirtual.Click
        ' Cancelling the dialog leaves every palette entry and sample unchanged.
        If dlgColor.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        ' One handler serves all nine labels, so the sender's Name picks which UserColor entry
        ' gets the chosen color.
        Select Case DirectCast(sender, Label).Name
            Case Me.lblSampleBackground.Name
                UserColor.Back = dlgColor.Color
            Case Me.lblSampleForeground.Name
                UserColor.Fore = dlgColor.Color
            Case Me.lblSampleOutput.Name
                UserColor.O = dlgColor.Color
            Case Me.lblSampleInput.Name
                UserColor.I = dlgColor.Color
            Case Me.lblSampleVField.Name
                UserColor.VField = dlgColor.Color
            Case Me.lblSampleVirtual.Name
                UserColor.V = dlgColor.Color
            Case Me.lblSampleComment.Name
                UserColor.Comment = dlgColor.Color
            Case Me.lblSampleDefine.Name
                UserColor.Define = dlgColor.Color
            Case Me.lblSampleKeyword.Name
                UserColor.Keyword = dlgColor.Color
        End Select
        RefreshSamples()
    End Sub
End Class
