Imports System.IO
Imports System.Runtime.InteropServices

Imports LorvoNia
Imports DXPDriver
Imports Program
Imports Supervisor
Imports Diagnostic

Partial Public Class frmIDE
    Inherits System.Windows.Forms.Form

#Region "FILE - RECENT - EXIT Menu"

    ''' <summary>
    ''' Starts an empty document by clearing the editor, both result panes and every define list,
    ''' but only after AskForSaving returns True. KeepUndo is called after Clear, so the undo state
    ''' it records is the empty editor.
    ''' </summary>
    Private Sub smnuFileNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuFileNew.Click, tsbNew.Click
        If AskForSaving(rtbEditor, EQUFileName) Then
            ' ReadOnly has to be reset because the release-notes handler leaves the editor
            ' read-only. Without this line, a new document created after viewing the notes could
            ' not be edited.
            rtbEditor.ReadOnly = False
            rtbEditor.Clear()
            KeepUndo(rtbEditor, True)
            rtbCompiler.Clear()
            rtbResources.Clear()

            'Svuota liste dei define ed equ
            defList.Clear()
            ' Clearing DataSource first makes the list box drop its old binding. ToArray then
            ' binds a snapshot, so later changes to defList do not appear until the list is bound
            ' again.
            lstDefine.DataSource = Nothing
            lstDefine.DataSource = defList.ToArray
            EQUFileName = "UNTITLED.EQU"

            ' The compiler's define list and the supervisor descriptions are reset too, so nothing
            ' from the previous document survives into the new one.
            clsCompiler.ClearDefineList()
            clsSupervisor.SetDescriptions()
        End If
    End Sub

    ''' <summary>
    ''' Follows the same sequence as New, except that OpenEQUFile loads the chosen file into
    ''' rtbEditor and uses rtbColor as its colorizing buffer.
    ''' </summary>
    Private Sub smnuFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuFileOpen.Click, tsbOpen.Click
        If AskForSaving(rtbEditor, EQUFileName) Then
            rtbEditor.ReadOnly = False
            OpenEQUFile(rtbEditor, rtbColor)
            rtbCompiler.Clear()
            rtbResources.Clear()
            clsCompiler.ClearDefineList()
            clsSupervisor.SetDescriptions()
        End If
    End Sub

    Private Sub smnuFileSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuFileSave.Click, tsbSave.Click
        ' Save and its toolbar button share this handler, and all of the saving logic lives in
        ' SaveEQUFile.
        SaveEQUFile(rtbEditor)
    End Sub

    Private Sub smnuFileSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuFileSaveAs.Click
        ' This is the only difference from Save: the name is first reset to "UNTITLED.EQU", the
        ' same name New gives a document that has no file.
        EQUFileName = "UNTITLED.EQU"
        SaveEQUFile(rtbEditor)
    End Sub

    Private Sub smnuFilePrintSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuFilePrintSetup.Click
        ' The page dialog is loaded from prnDocument's current settings, so it opens showing what
        ' the next print will use. EnableMetric lets margins appear in millimetres on systems that
        ' use metric units.
        prnPageDialog.PrinterSettings = prnDocument.PrinterSettings
        prnPageDialog.PageSettings = prnDocument.DefaultPageSettings
        prnPageDialog.EnableMetric = True

        ' Page settings are copied back into prnDocument's defaults only on OK, so Cancel leaves
        ' the document unchanged.
        If prnPageDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            prnPageDialog.PrinterSettings = prnDocument.PrinterSettings
            prnDocument.DefaultPageSettings = prnPageDialog.PageSettings
        End If
    End Sub

    Private Sub smnuFilePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuFilePrint.Click
        Try
            ' Chooses the text to print from whichever box has focus, and uses its selection when
            ' one exists. rtbEditor is the fallback whenever neither result pane is focused. For
            ' example, if rtbResources has focus and nothing is selected, its whole text is
            ' printed. PrintOutput is filled before prnDocument is handed to the preview.
            If rtbCompiler.Focused Then
                If rtbCompiler.SelectionLength <> 0 Then
                    PrintOutput = rtbCompiler.SelectedText
                Else
                    PrintOutput = rtbCompiler.Text()
                End If
            ElseIf rtbResources.Focused Then
                If rtbResources.SelectionLength <> 0 Then
                    PrintOutput = rtbResources.SelectedText
                Else
                    PrintOutput = rtbResources.Text()
                End If
            Else
                If rtbEditor.SelectionLength <> 0 Then
                    PrintOutput = rtbEditor.SelectedText
                Else
                    PrintOutput = rtbEditor.Text()
                End If
            End If

            prnPreview.Document = prnDocument
            prnPreview.ShowDialog()
        Catch ex As Exception
            ' Any exception raised while picking the text or showing the preview ends here with
            ' the generic print-error message.
            MsgBox(LMsg(LMsgNum.LMSG_PRINTERROR), MsgBoxStyle.SystemModal, Text)
        End Try
    End Sub

    Private Sub ssmnuFileRecent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ssmnuFileRecent1.Click, _
        ssmnuFileRecent2.Click, ssmnuFileRecent3.Click, ssmnuFileRecent4.Click
        ' The four recent-file items share one handler. Each item's text carries a four-character
        ' prefix in front of the path, which RightStr removes. For example, an item text of 20
        ' characters yields its last 16 as the file path.
        If AskForSaving(rtbEditor, EQUFileName) Then
            rtbEditor.ReadOnly = False
            OpenRecentFile(rtbEditor, rtbColor, RightStr(CType(sender, ToolStripItem).Text, Len(CType(sender, ToolStripItem).Text) - 4))
            rtbCompiler.Clear()
            rtbResources.Clear()
        End If
    End Sub

    Private Sub smnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuFileExit.Click
        ' Close goes through the form's normal closing events instead of ending the program
        ' directly.
        Close()
    End Sub

#End Region

#Region "EDIT Menu"

    Private Sub smnuEditFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFind.Click, smnuEditFind.Click
        ' The search box is pre-filled with the editor's selection when there is one. frmFind is
        ' shown modeless, so the user can keep working in the editor.
        If rtbEditor.SelectedText <> "" Then
            frmFind.txtFind.Text = rtbEditor.SelectedText
        End If
        frmFind.Show()
    End Sub

    Private Sub smnuEditFindNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuEditFindNext.Click
        ' Moves the caret past the current selection so that the search starts after it and does
        ' not find the same match again. For example, with a selection at 10 of length 5, the
        ' search begins at 15.
        If rtbEditor.SelectionLength <> 0 Then
            rtbEditor.SelectionStart = rtbEditor.SelectionStart + rtbEditor.SelectionLength
        End If

        ' When there is no search text yet, the Find window is opened instead of searching.
        If frmFind.txtFind.Text = "" Then
            frmFind.Show()
        Else
            'Cerco il testo nell'RTB
            Cursor.Current = Cursors.WaitCursor
            ' FindNext returns -1 when the text is not found. The cursor is restored before the
            ' message box so that the box does not appear under a wait cursor, and it is restored
            ' again on the found path.
            If FindNext(rtbEditor, frmFind.txtFind.Text, frmFind.chkCase.Checked) = -1 Then
                Cursor.Current = Cursors.Default
                MsgBox(LMsg(LMsgNum.LMSG_TEXTNOTFOUND), MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, LMsg(LMsgNum.LMSG_FIND))
            End If
            Cursor.Current = Cursors.Default
        End If
    End Sub

    Private Sub smnuEditReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuEditReplace.Click
        ' Works like Find: the selection seeds frmReplace's search field, and the window opens
        ' modeless.
        If rtbEditor.SelectedText <> "" Then
            frmReplace.txtFind.Text = rtbEditor.SelectedText
        End If
        frmReplace.Show()
    End Sub

    Private Sub smnuEditUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuEditUndo.Click, _
        tsbUndo.Click, smnuPopupUndo.Click
        ' Undo and Redo are each shared by the menu, the toolbar and the popup menu, and they act
        ' only on rtbEditor.
        Undo(rtbEditor)
    End Sub

    Private Sub smnuEditRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuEditRedo.Click, _
        tsbRedo.Click, smnuPopupRedo.Click
        Redo(rtbEditor)
    End Sub

    Private Sub smnuEditSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuEditSelectAll.Click
        rtbEditor.Select(0, rtbEditor.TextLength)
    End Sub

    Private Sub smnuEditComment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuEditComment.Click, _
        smnuPopupComment.Click
        ' Comment and Uncomment receive rtbColor so that the lines they change can be recolored.
        CommentBlock(rtbEditor, rtbColor)
    End Sub

    Private Sub smnuEditUncomment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuEditUncomment.Click, _
        smnuPopupUncomment.Click
        UncommentBlock(rtbEditor, rtbColor)
    End Sub

    Private Sub smnuEditCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuEditCut.Click, _
        tsbCut.Click, smnuPopupCut.Click
        ' The empty Then branch means nothing happens when there is no selection.
        ' Clipboard.SetText throws on an empty string, so this test must come before it.
        If rtbEditor.SelectedText = "" Then
        Else
            My.Computer.Clipboard.SetText(rtbEditor.SelectedText)
            ' Deleting the selection can join text from two lines, so the current line is
            ' recolored afterwards.
            rtbEditor.SelectedText = ""
            ColorizeCurrentLine(rtbEditor, rtbColor)
        End If
    End Sub

    Private Sub smnuEditCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuEditCopy.Click, _
        tsbCopy.Click, smnuPopupCopy.Click
        ' Uses the same empty-selection guard as Cut, because Clipboard.SetText rejects an empty
        ' string.
        If rtbEditor.SelectedText = "" Then
        Else
            My.Computer.Clipboard.SetText(rtbEditor.SelectedText)
        End If
    End Sub

    Private Sub smnuEditPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuEditPaste.Click, tsbPaste.Click, smnuPopupPaste.Click
        ' PasteClipboard receives rtbColor so that pasted text is colorized along with the
        ' surrounding lines.
        PasteClipboard(rtbEditor, rtbColor)
    End Sub

#End Region

#Region "OPTIONS Menu"

    Private Sub smnuOptionsLanguage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuOptionsLanguage.Click, _
        tsbLanguage.Click
        ' The language window is modal, and BringToFront afterwards returns focus to the editor
        ' form.
        frmLanguage.ShowDialog()
        BringToFront()
    End Sub

    Private Sub smnuOptionsFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuOptionsFont.Click, _
        tsbFont.Click
        ' The dialog is seeded with a new Font built from UserFont's name, size and style, so it
        ' opens on the font currently in use.
        dlgFont.Font = New Font(UserFont.Name, UserFont.Size, UserFont.Style)
        ' Cancel leaves UserFont and the editor untouched.
        If dlgFont.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
        Else
            ' The chosen font is stored in UserFont before SetFont runs, so SetFont applies the
            ' new values.
            UserFont.Name = dlgFont.Font.Name
            UserFont.Size = dlgFont.Font.Size
            UserFont.Style = dlgFont.Font.Style
            SetFont()

            'Ricolora il testo, variazione del font
            rtbColor.Text = rtbEditor.Text
            ' A font change affects all of the text, so the whole editor content is copied into
            ' rtbColor, colorized, and written back with PutColored.
            Colorize(rtbColor)
            PutColored(rtbEditor, rtbColor, True)
        End If
        BringToFront()
    End Sub

    Private Sub smnuOptionsColors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuOptionsColors.Click, _
        tsbColors.Click
        frmColors.ShowDialog()
        BringToFront()
    End Sub

    Private Sub smnuOptionsAutocomplete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuOptionsAutocomplete.Click
        ' The checkmark is flipped here by hand and mirrored in UserAutoCenabled. Passing Nothing
        ' to SetAutocompleteMenu detaches the autocomplete from rtbEditor, and passing acmIDE
        ' attaches it again.
        If smnuOptionsAutocomplete.Checked Then
            UserAutoCenabled = False
            smnuOptionsAutocomplete.Checked = False
            acmIDE.SetAutocompleteMenu(rtbEditor, Nothing)
        Else
            UserAutoCenabled = True
            smnuOptionsAutocomplete.Checked = True
            acmIDE.SetAutocompleteMenu(rtbEditor, acmIDE)
        End If
    End Sub

#End Region

#Region "COMPILE Menu"

    Private Sub smnuCompileCompile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCompileCompile.Click, tsbCompile.Click
        ' The menu item and the toolbar button both call Compile with True.
        Compile(True)
    End Sub

    Private Sub smnuCompileDecompile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCompileDecompile.Click, tsbDecompile.Click
        Decompile()
    End Sub

    Private Sub smnuCompileResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCompileResult.Click, tsbResults.Click
        ' These four handlers each forward to a ShowHide method on the form. The menu item and its
        ' toolbar button share a handler, so both always trigger the same action.
        ShowHideCompilerResult()
    End Sub

    Private Sub smnuCompileResources_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCompileResources.Click, tsbResources.Click
        ShowHideResources()
    End Sub

    Private Sub smnuCompileKeyword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCompileKeyword.Click, _
        tsbKeywords.Click
        ShowHideKeyword()
    End Sub

    Private Sub smnuCompileDefine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCompileDefine.Click, _
        tsbDefines.Click
        ShowHideDefine()
    End Sub

#End Region

#Region "COMM Menu"

    Private Sub smnuCommEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCommEnable.Click, _
        tsbCommEnable.Click, sbCom.Click
        ' sbCom shares this handler, so clicking that control opens the same driver window as the
        ' menu and toolbar.
        clsDriver.ShowDriver()
        BringToFront()
    End Sub

    Private Sub smnuCommDisable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuCommDisable.Click, _
        tsbCommDisable.Click
        ' Turns communication off by blanking ComSettings and setting RemoteIPEnabled to False,
        ' without opening any window.
        clsDriver.ComSettings = ""
        clsDriver.RemoteIPEnabled = False
    End Sub

#End Region

#Region "PROGRAM Menu"

    Private Sub smnuProgAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgAddress.Click, _
        tsbProgAddress.Click
        ' Address and Program each open a clsProgram window, then bring the editor form back to
        ' the front.
        clsProgram.ShowAddress()
        BringToFront()
    End Sub

    Private Sub smnuProgProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgProgram.Click, _
        tsbProgProgram.Click
        clsProgram.ShowProgram()
        BringToFront()
    End Sub

    Private Sub smnuProgRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgRead.Click, _
        tsbProgRead.Click
        RemoveHandler clsProgram.DecompileEqu, AddressOf Decompile
        AddHandler clsProgram.DecompileEqu, AddressOf Decompile
        clsProgram.ShowRead()
        BringToFront()
    End Sub

    Private Sub smnuProgImportFromDFAPP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFAPPConf.Click
        'Se lo compilatore inserisce gli equ nel RichTextBox specifico, quest'ultimo deve essere associato ad un file temporaneo
        SaveFile(rtbEditor, My.Application.Info.DirectoryPath & "\BDTools.Tmp")

        'Resetta gli handler a nothing per rimuovere eventuali ricorsioni
        RemoveHandler clsProgram.DecompileEqu, AddressOf Decompile
        RemoveHandler clsProgram.CompileEqu, AddressOf Compile
        RemoveHandler clsProgram.InsertEqu, AddressOf InsertEqu
        RemoveHandler clsProgram.UpdateDefinesList, AddressOf UpdateDefinesList
        AddHandler clsProgram.DecompileEqu, AddressOf Decompile
        AddHandler clsProgram.CompileEqu, AddressOf Compile
        AddHandler clsProgram.InsertEqu, AddressOf InsertEqu
        AddHandler clsProgram.UpdateDefinesList, AddressOf UpdateDefinesList

        'Mostra l'interfaccia della configurazione DF-APP
        clsProgram.ShowImportDFAPP()
        ' After ShowImportDFAPP returns, the editor text is copied into rtbColor, the define list
        ' is rebuilt from it, and the text is recolored. This keeps the list and the colors in
        ' line with whatever the editor holds at that point.
        rtbColor.Text = rtbEditor.Text()
        CreateDefineList(rtbColor.Text)
        Colorize(rtbColor)
        PutColored(rtbEditor, rtbColor, True)
        BringToFront()


    End Sub

    Private Sub smnuProgDFIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFIR.Click
        ' The simple device items below only open a clsProgram window and re-subscribe no events.
        clsProgram.ShowDFIR()
    End Sub

    ''' <summary>
    ''' DM, DT and DV share this handler, so all three open the same ShowDFDM window.
    ''' </summary>
    Private Sub smnuProgDFDM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFDM.Click, _
        smnuProgDFDT.Click, smnuProgDFDV.Click
        clsProgram.ShowDFDM()
    End Sub

    ''' <summary>
    ''' All three DI variants open the same ShowDFDI window.
    ''' </summary>
    Private Sub smnuProgDFDI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFDI.Click, _
        smnuProgDFDI2.Click, smnuProgDFDI2B.Click
        clsProgram.ShowDFDI()
    End Sub

    Private Sub smnuProgDFDIM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFDIM.Click
        clsProgram.ShowDFDIM()
    End Sub

    Private Sub smnuProgDF4DV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDF4DV.Click
        clsProgram.ShowDF4DV()
    End Sub

    Private Sub smnuProgDFTP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFTP.Click, _
        smnuProgDFTPI.Click, smnuProgDFTR.Click
        ' TP, TPI and TR share ShowDFTP.
        clsProgram.ShowDFTP()
    End Sub

    Private Sub smnuProgDFIGLASS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFiGLASS.Click
        clsProgram.ShowDFIGLASS()
    End Sub

    Private Sub smnuProgDFTA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFTA.Click, _
        smnuProgDFTE.Click, smnuProgDFCTO.Click
        ' TA, TE and CTO share ShowDFTA.
        clsProgram.ShowDFTA()
    End Sub

    Private Sub smnuProgDFAI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFAI.Click
        clsProgram.ShowDFAI()
    End Sub

    Private Sub smnuProgDFAM2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFAM2.Click
        clsProgram.ShowDFAM2()
    End Sub

    Private Sub smnuProgDFWRX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFWRX.Click
        clsProgram.ShowDFWRX()
    End Sub

    Private Sub smnuProgDFMETEO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFMETEO.Click
        clsProgram.ShowDFMETEO()
    End Sub

    Private Sub smnuProgDFLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFLS10.Click
        clsProgram.ShowDFLS10()
    End Sub

    Private Sub smnuProgDFLS20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFLS20.Click
        clsProgram.ShowDFLS20()
    End Sub

    Private Sub smnuProgDFCT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFCTT.Click
        ' Several items in this menu reuse ShowDFCT or ShowDF8RIT and differ only in the numeric
        ' first argument passed to them.
        clsProgram.ShowDFCT(&H9F, False)
    End Sub

    Private Sub smnuProgDFMBC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFMBC.Click
        clsProgram.ShowDFMBC()
    End Sub

    Private Sub smnuProgDFTZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFTZ.Click
        clsProgram.ShowDFTZ(False)
    End Sub

    Private Sub smnuProgDFDMX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFDMX.Click
        clsProgram.ShowDFDMX()
    End Sub

    Private Sub smnuProgDFDALI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFDALI.Click
        clsProgram.ShowDFDALI()
    End Sub

    Private Sub smnuProgDFDALI64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFDALI64.Click
        'Se lo compilatore inserisce gli equ nel RichTextBox specifico, quest'ultimo deve essere associato ad un file temporaneo
        SaveFile(rtbEditor, My.Application.Info.DirectoryPath & "\BDTools.Tmp")

        'Resetta gli handler a nothing per rimuovere eventuali ricorsioni
        RemoveHandler clsProgram.DecompileEqu, AddressOf Decompile
        RemoveHandler clsProgram.CompileEqu, AddressOf Compile
        AddHandler clsProgram.DecompileEqu, AddressOf Decompile
        AddHandler clsProgram.CompileEqu, AddressOf Compile

        'Mostra l'interfaccia della configurazione DF-DALI64
        clsProgram.ShowDFDALI64()
    End Sub

    Private Sub smnuProgDFART_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFART.Click
        clsProgram.ShowDFART()
    End Sub

    Private Sub smnuProgDFRHT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFRHT.Click
        clsProgram.ShowDFRHT()
    End Sub

    Private Sub smnuProgDFANA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFANA.Click
        clsProgram.ShowDFANA()
    End Sub

    Private Sub smnuProgDFANAM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFANAM.Click
        clsProgram.ShowDFANAM()
    End Sub

    Private Sub smnuProgDF8RIT_OUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDF8RITO.Click
        clsProgram.ShowDF8RIT(&HA)
    End Sub

    Private Sub smnuProgDF8RIT_T_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDF8RITT.Click
        clsProgram.ShowDFCT(&H2A, False)
    End Sub

    Private Sub smnuProgDF8IT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDF8IT.Click
        clsProgram.ShowDFCT(&HC5, False)
    End Sub

    Private Sub smnuProgDF4RI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDF4RI.Click
        clsProgram.ShowDF8RIT(&H4A)
    End Sub

    Private Sub smnuProgDFIGLASSCTT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFIGLASSCTT.Click
        clsProgram.ShowDFCT(&H6A, False)
    End Sub

    Private Sub smnuProgDFIGLASSCTH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFIGLASSCTH.Click
    End Sub

    Private Sub smnuProgDFIGLASSCTC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFIGLASSCTC.Click
        clsProgram.ShowDFIGLASSCT()
    End Sub

    Private Sub smnuProgDFTS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFTS.Click
        'Se lo compilatore inserisce gli equ nel RichTextBox specifico, quest'ultimo deve essere associato ad un file temporaneo
        SaveFile(rtbEditor, My.Application.Info.DirectoryPath & "\BDTools.Tmp")

        'Resetta gli handler a nothing per rimuovere eventuali ricorsioni
        RemoveHandler clsProgram.InsertEqu, AddressOf InsertEqu
        ' DF-TS subscribes InsertEqu, ShowResult and ShowResources. Its window can therefore
        ' insert text into the editor and write to the compile-result and resources panes through
        ' WriteCompileResult and WriteResources.
        RemoveHandler clsProgram.ShowResult, AddressOf WriteCompileResult
        RemoveHandler clsProgram.ShowResources, AddressOf WriteResources
        AddHandler clsProgram.InsertEqu, AddressOf InsertEqu
        AddHandler clsProgram.ShowResult, AddressOf WriteCompileResult
        AddHandler clsProgram.ShowResources, AddressOf WriteResources

        'Mostra l'interfaccia della configurazione DF-TS
        clsProgram.ShowDFTS()
    End Sub

    Private Sub smnuProgDFCCI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFCCI.Click
        'Se lo compilatore inserisce gli equ nel RichTextBox specifico, quest'ultimo deve essere associato ad un file temporaneo
        SaveFile(rtbEditor, My.Application.Info.DirectoryPath & "\BDTools.Tmp")

        'Resetta gli handler a nothing per rimuovere eventuali ricorsioni
        RemoveHandler clsProgram.InsertEqu, AddressOf InsertEqu
        ' DF-CC uses the same three subscriptions as DF-TS.
        RemoveHandler clsProgram.ShowResult, AddressOf WriteCompileResult
        RemoveHandler clsProgram.ShowResources, AddressOf WriteResources
        AddHandler clsProgram.InsertEqu, AddressOf InsertEqu
        AddHandler clsProgram.ShowResult, AddressOf WriteCompileResult
        AddHandler clsProgram.ShowResources, AddressOf WriteResources

        'Mostra l'interfaccia della configurazione DF-CC
        clsProgram.ShowDFCC()
    End Sub

    Private Sub smnuProgDFCCII_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFCCII.Click
        clsProgram.ShowDFCCII()
    End Sub

    Private Sub smnuProgDFCKIII_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFCKIII.Click
        clsProgram.ShowDFCK3()
    End Sub

    Private Sub smnuProgDFAPP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFAPP.Click
        clsProgram.ShowDFAPP()
    End Sub

    Private Sub smnuProgDFH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFH.Click
        'Se lo compilatore inserisce gli equ nel RichTextBox specifico, quest'ultimo deve essere associato ad un file temporaneo
        SaveFile(rtbEditor, My.Application.Info.DirectoryPath & "\BDTools.Tmp")

        'Resetta gli handler a nothing per rimuovere eventuali ricorsioni
        RemoveHandler clsProgram.DecompileEqu, AddressOf Decompile
        ' Uses the same save-and-subscribe sequence as DALI64. The DFH and DFPW items both open
        ' ShowDFH and differ only in its argument.
        RemoveHandler clsProgram.CompileEqu, AddressOf Compile
        AddHandler clsProgram.DecompileEqu, AddressOf Decompile
        AddHandler clsProgram.CompileEqu, AddressOf Compile

        clsProgram.ShowDFH(&HE0)
    End Sub

    Private Sub smnuProgDFPW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuProgDFPW.Click
        'Se lo compilatore inserisce gli equ nel RichTextBox specifico, quest'ultimo deve essere associato ad un file temporaneo
        SaveFile(rtbEditor, My.Application.Info.DirectoryPath & "\BDTools.Tmp")

        'Resetta gli handler a nothing per rimuovere eventuali ricorsioni
        RemoveHandler clsProgram.DecompileEqu, AddressOf Decompile
        ' Identical to the DFH handler except for the argument given to ShowDFH.
        RemoveHandler clsProgram.CompileEqu, AddressOf Compile
        AddHandler clsProgram.DecompileEqu, AddressOf Decompile
        AddHandler clsProgram.CompileEqu, AddressOf Compile

        clsProgram.ShowDFH(&HF1)
    End Sub

#End Region

#Region "SUPERVISOR Menu"

    Private Sub smnuSupervisorMaps_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuSupervisorSystemMaps.Click
        ' The handlers are added once: Compile's optional argument makes a new delegate each time, which RemoveHandler cannot match.
        Static Hooked As Boolean
        ' Hooked is a Static local, so its value lasts between clicks.
        If Not Hooked Then
            AddHandler clsSupervisor.Compile, AddressOf Compile
            AddHandler clsSupervisor.Decompile, AddressOf Decompile
            Hooked = True
        End If

        ' A maximized form is first restored and stretched to the full working-area height from
        ' the top, because a maximized window cannot be moved or resized.
        If WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Normal
            Me.Top = 0
            Me.Height = Screen.PrimaryScreen.WorkingArea.Height
        End If
        ' The form takes the left half of the working area using integer division. For example, a
        ' width of 1920 gives 960.
        Me.Left = 0
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width \ 2

        clsSupervisor.ShowMaps()
        ' The supervisor window is placed directly to the right of the form with the same size.
        ' This works because Left is 0, so Width is also the form's right edge. With a width of
        ' 960, the supervisor starts at x = 960.
        clsSupervisor.Move(Width, Top, Width, Height)
        clsSupervisor.ChangeLanguage(Language)
    End Sub

#End Region

#Region "HELP Menu"

    Private Sub smnuHelpDFXX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuHelpDFRS.Click, _
        smnuHelpDFTS.Click, smnuHelpDFSC.Click, smnuHelpDFPRO.Click, smnuHelpDFPW.Click, smnuHelpDFPW2.Click, _
        smnuHelpDF4I.Click, smnuHelpDF4IL.Click, smnuHelpDF8I.Click, smnuHelpDF8IL.Click, smnuHelpDFIR.Click, _
        smnuHelpDFWRX.Click, smnuHelpDFAI.Click, smnuHelpDF2R.Click, smnuHelpDF4R.Click, smnuHelpDF4RP.Click, _
        smnuHelpDFTP.Click, smnuHelpDFTPI.Click, smnuHelpDFTR.Click, smnuHelpDFDM.Click, smnuHelpDFDI.Click, _
        smnuHelpDFDV.Click, smnuHelpDFDMX.Click, smnuHelpDFTA.Click, smnuHelpDFCT.Click, smnuHelpDFCL.Click, _
        smnuHelpDFCK.Click, smnuHelpDFCK2.Click, smnuHelpDFGSM.Click, smnuHelpDFGSM2.Click, smnuHelpDFCC.Click, _
        smnuHelpDFLUX.Click, smnuHelpDFSUN.Click, smnuHelpDFMETEO.Click, smnuHelpMETEO.Click, smnuHelpDFCK3.Click, _
        smnuHelpDPRO.Click, smnuHelpDFDI2.Click, smnuHelpDFDI2V8.Click, smnuHelpDFGSM3.Click, smnuHelpDFUSB.Click, _
        smnuHelpDFDALI.Click, smnuHelpDFRHT.Click, smnuHelpDFANA.Click, smnuHelpDFIGLASS.Click, smnuHelpDFDT.Click, _
        smnuHelpDF4DV.Click, smnuHelpDFTZ.Click, smnuHelpDFCC2.Click, smnuHelpDFLS.Click, smnuHelpDF8IT.Click, _
        smnuHelpDF4RI.Click, smnuHelpDF8RIT.Click, smnuHelpDF4RPI.Click, smnuHelpDFDALI64.Click, smnuHelpDFIGLASSCTT.Click, _
        smnuHelpDFMBC.Click, smnuHelpDFANAM.Click
        ' Opens the PDF manual for the clicked help item, choosing it from a per-language folder.
        ' If the PDF association, the matching file or the file itself is missing, a message is
        ' shown and the method exits.
        Dim DFFiles(), FileName, FilePrefix As String
        Dim I As Integer

        'Variables for Shell
        Dim Proc As New Process

        'Cerca il programma associato alla tipologia di file
        Dim PDFReader As String = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\.pdf", Nothing, "")

        ' The default value of HKCR\.pdf names the program registered for PDF files. If the key is
        ' missing, GetValue returns Nothing, which VB compares as equal to "", so that case also
        ' ends in the error branch.
        If PDFReader <> "" Then
            PDFReader = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\" & PDFReader & "\shell\open\command", Nothing, "")
            ' Removes the first character and cuts the string at the next double quote, which
            ' turns a quoted command such as "C:\R\r.exe" "%1" into C:\R\r.exe.
            PDFReader = RightStr(PDFReader, Len(PDFReader) - 1)
            PDFReader = LeftStr(PDFReader, InStr(PDFReader, Chr(34)) - 1)
            ' FileName is later replaced by the PDF path itself, so with UseShellExecute the shell
            ' opens the document with its associated program.
            With Proc.StartInfo
                .UseShellExecute = True
                .WindowStyle = ProcessWindowStyle.Maximized
                .WorkingDirectory = Nothing
                .FileName = PDFReader
            End With

            'Setta il filtro per la lingua
            Select Case Language
                ' Language values 0 to 5 each select a folder under PDF, and any other value falls
                ' back to the UK folder.
                Case 0 'Italiano
                    DFFiles = Directory.GetFiles(IO.Path.Combine(My.Application.Info.DirectoryPath, "PDF", "ITA"))
                Case 1  'Inglese
                    DFFiles = Directory.GetFiles(IO.Path.Combine(My.Application.Info.DirectoryPath, "PDF", "UK"))
                Case 2  'Russo
                    DFFiles = Directory.GetFiles(IO.Path.Combine(My.Application.Info.DirectoryPath, "PDF", "RC"))
                Case 3  'Francese
                    DFFiles = Directory.GetFiles(IO.Path.Combine(My.Application.Info.DirectoryPath, "PDF", "FRA"))
                Case 4  'Tedesco
                    DFFiles = Directory.GetFiles(IO.Path.Combine(My.Application.Info.DirectoryPath, "PDF", "GER"))
                Case 5  'Spagnolo
                    DFFiles = Directory.GetFiles(IO.Path.Combine(My.Application.Info.DirectoryPath, "PDF", "ESP"))
                Case Else
                    DFFiles = Directory.GetFiles(IO.Path.Combine(My.Application.Info.DirectoryPath, "PDF", "UK"))
            End Select

            'Cerca archivio che rispetta i filtri
            FileName = ""
            ' The prefix is the menu item's text followed by an underscore. For example, an item
            ' titled ABC looks for a file whose path contains ABC_. The DPRO item is matched by
            ' its name and given a fixed prefix.
            If CType(sender, ToolStripMenuItem).Name = "smnuHelpDPRO" Then
                FilePrefix = "DPRO_"
            Else
                FilePrefix = CType(sender, ToolStripMenuItem).Text & "_"
            End If
            ' When more than one file matches, the last match in GetFiles order wins. A nonzero
            ' InStr result counts as True.
            For I = 0 To DFFiles.Length - 1
                If InStr(DFFiles(I), FilePrefix) Then
                    FileName = DFFiles(I)
                End If
            Next I

            If FileName = "" Then
                MsgBox(LMsg(LMsgNum.LMSG_PDFERROR), MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, "BDTools")
                Exit Sub
            Else
                Dim File As New FileInfo(FileName)
                ' The file is checked once more just before it is opened.
                If File.Exists = False Then
                    MsgBox(LMsg(LMsgNum.LMSG_PDFERROR), MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, "BDTools")
                    Exit Sub
                End If
                Proc.StartInfo.FileName = FileName
                ' Close and Dispose release only the Process object; the viewer keeps running, and
                ' the method does not wait for it.
                Proc.Start()
                Proc.Close()
                Proc.Dispose()
            End If
        Else
            MsgBox(LMsg(LMsgNum.LMSG_PDFERROR), MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, "BDTools")
            Exit Sub
        End If
    End Sub

    Private Sub smnuHelpRelease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuHelpRelease.Click
        Dim Path As String

        ' Loading the notes replaces the editor content, so the user is asked to save first.
        If AskForSaving(rtbEditor, EQUFileName) Then
            'Costruisce il percorso del file
            Path = IO.Path.Combine(My.Application.Info.DirectoryPath, "Language", "ReleaseNotes-")
            ' Picks the language suffix. For example, Language 3 gives ReleaseNotes-FR.txt, and
            ' any value above 5 exits without loading anything.
            Select Case Language
                Case 0
                    Path = Path & "IT.txt"
                Case 1
                    Path = Path & "UK.txt"
                Case 2
                    Path = Path & "RC.txt"
                Case 3
                    Path = Path & "FR.txt"
                Case 4
                    Path = Path & "DE.txt"
                Case 5
                    Path = Path & "ES.txt"
                Case Else
                    Exit Sub    'Notes disponibili solo per lingue occidentali
            End Select

            'Verifica la presenza del file di manuale in base alla lingua
            If New FileInfo(Path).Exists = False Then
                ' A missing localized file falls back to the UK notes, and the method exits if
                ' that file is missing too.
                Path = IO.Path.Combine(My.Application.Info.DirectoryPath, "Language", "ReleaseNotes-UK.txt")
                If New FileInfo(Path).Exists = False Then
                    Exit Sub
                End If
            End If

            'Apre e legge il file
            Dim Reader As New IO.StreamReader(Path)

            'Carica il file nell'RTB
            rtbColor.Text = Reader.ReadToEnd
            ' The notes go through the same rtbColor, Colorize and PutColored path as any loaded
            ' file.
            Colorize(rtbColor)
            PutColored(rtbEditor, rtbColor, True)
            Reader.Close()

            Dim m_Handle As New HandleRef(rtbEditor, rtbEditor.Handle)

            'Carica il nome del file
            EQUFileName = Path
            ' The editor is marked unmodified through rtbEditor.Modified after the notes are
            ' loaded.
            rtbEditor.Modified = False

            'Disabilita la modifica del testo
            rtbEditor.ReadOnly = True
            ' UpdateFileList runs after EQUFileName has been set to the notes path, so it sees the
            ' notes as the current file. The editor stays read-only until New, Open or a recent
            ' file sets ReadOnly back to False.
            UpdateFileList()
        End If
    End Sub

    Private Sub smnuHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuHelpAbout.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub smnuHelpApp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbApp.Click, smnuHelpApp.Click
        ' Italian opens the Italian store page, and every other language opens the other page in
        ' the default browser.
        Select Case Language
            Case 0  'Italiano
                Process.Start("https://apps.example/it/app/mobile-app")
            Case Else    'Inglese
                Process.Start("https://apps.example/gb/app/mobile-app")
        End Select
    End Sub

#End Region

#Region "TEST Menu"

    Private Sub smnuTestLogger_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles smnuTestLogger.Click, tsbLogger.Click
        ' The Test menu items open driver or diagnostic windows. Except for the logger, each then
        ' brings the editor form back to the front.
        clsDriver.ShowLogger()
    End Sub

    Private Sub smnuTestMemory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuTestMemory.Click, tsbMemory.Click
        clsDiagnostic.ShowMemory()
        BringToFront()
    End Sub

    Private Sub smnuTestSpy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuTestSpy.Click, tsbSpy.Click
        ' Spy and Send are shared with toolbar buttons, and Discovery has only the menu item.
        clsDiagnostic.ShowSpy()
        BringToFront()
    End Sub

    Private Sub smnuTestSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuTestSend.Click, tsbSend.Click
        clsDiagnostic.ShowMessage()
        BringToFront()
    End Sub

    Private Sub smnuTestDiscovery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuTestDiscovery.Click
        clsDiagnostic.ShowDiscovery()
        BringToFront()
    End Sub

#End Region

End Class
