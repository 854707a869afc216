''' <summary>
''' Lets the user choose one of six interface languages, by radio button or by flag picture, and
''' applies the choice at once. Each language is an index from 0 to 5 kept in modLanguage.Language.
''' On load, the radio button matching the stored index is checked. ChooseLanguage stores the new
''' index, reloads text on this form and on frmIDE, rebuilds the syntax keywords, and passes the
''' index to the external component classes.
''' </summary>
Public Class frmLanguage

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' All six option buttons share this handler, and the sender's Name selects the index. A new
    ''' language needs a matching Case here, in the picture handler and in the load handler, all
    ''' using the same number.
    ''' </summary>
    Private Sub optLanguage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optIta.Click, optEng.Click, optChi.Click, optFra.Click, optGer.Click, optSpa.Click
        Select Case CType(sender, RadioButton).Name
            Case optIta.Name
                ChooseLanguage(0)
            Case optEng.Name
                ChooseLanguage(1)
            Case optChi.Name
                ChooseLanguage(2)
            Case optFra.Name
                ChooseLanguage(3)
            Case optGer.Name
                ChooseLanguage(4)
            Case optSpa.Name
                ChooseLanguage(5)
        End Select
    End Sub

    ''' <summary>
    ''' Checking the option button keeps the visible selection in line with the flag that was
    ''' clicked.
    ''' </summary>
    Private Sub pctLanguage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctIta.Click, pctEng.Click, pctChi.Click, pctFra.Click, pctGer.Click, pctSpa.Click
        Select Case CType(sender, PictureBox).Name
            Case pctIta.Name
                optIta.Checked = True
                ChooseLanguage(0)
            Case pctEng.Name
                optEng.Checked = True
                ChooseLanguage(1)
            Case pctChi.Name
                optChi.Checked = True
                ChooseLanguage(2)
            Case pctFra.Name
                optFra.Checked = True
                ChooseLanguage(3)
            Case pctGer.Name
                optGer.Checked = True
                ChooseLanguage(4)
            Case pctSpa.Name
                optSpa.Checked = True
                ChooseLanguage(5)
        End Select
    End Sub

    ''' <summary>
    ''' If the stored index is outside 0–5, no option button is checked.
    ''' </summary>
    Private Sub frmLanguage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case modLanguage.Language
            Case 0 : optIta.Checked = True
            Case 1 : optEng.Checked = True
            Case 2 : optChi.Checked = True
            Case 3 : optFra.Checked = True
            Case 4 : optGer.Checked = True
            Case 5 : optSpa.Checked = True
        End Select

        Call SetLanguage("BDTools", Me, Nothing, Nothing, Nothing, Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' The index uses the same 0–5 numbering as the Select blocks above.
    ''' </summary>
    Private Sub ChooseLanguage(ByVal i As Byte)
        'IMPOSTO IL LINGUAGGIO
        modLanguage.Language = i

        'CARICO LA LINGUA NELLA FORM CON "Resx"
        Call SetLanguage("BDTools", Me, Nothing, Nothing, Nothing, Nothing, Nothing)
        ' frmIDE's menu, toolbar, popup, status bar and tooltip are passed so their captions are
        ' reloaded with the form.
        Call SetLanguage("BDTools", _
                         frmIDE, _
                         frmIDE.mnuMain, _
                         frmIDE.tbEditor, _
                         frmIDE.mnuPopup, _
                         frmIDE.sbStatus, _
                         frmIDE.tltIDE)

        ' mnuListPopup goes in the popup slot of a second call because the first call already used
        ' that slot for mnuPopup.
        Call SetLanguage("BDTools", frmIDE, Nothing, Nothing, frmIDE.mnuListPopup, Nothing, Nothing)
        Call SetLanguage("BDTools", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        'CARICO LE 'keywords' CON LA NUOVA LINGUA
        Call modSyntaxColor.InitKeyword()

        'CARICO LE LINGUE NEI COMPONENTI 
        '(VELOCIZZA IL TEMPO DI LOAD DEL PROGRAMMA)
        LorvoNia.clsCompiler.ChangeLanguage(modLanguage.Language)
        ' Each component receives the same 0–5 index that the form uses.
        DXPDriver.clsDriver.ChangeLanguage(modLanguage.Language)
        Program.clsProgram.ChangeLanguage(modLanguage.Language)
        Supervisor.clsSupervisor.ChangeLanguage(modLanguage.Language)
        Diagnostic.clsDiagnostic.ChangeLanguage(modLanguage.Language)
    End Sub
End Class
