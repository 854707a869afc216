Imports System.IO
Imports System.Reflection

''' <summary>
''' The Editor (frmIDE) driven through its own menus and handlers. Each test works on the
''' thread's default frmIDE, as modFiles and modSyntaxColor do, shown so that its Load has run.
''' </summary>
Public Class EditorTests

    Private Shared Function IDE() As Editor.frmIDE
        Dim f As Editor.frmIDE = Editor.My.MyProject.Forms.frmIDE
        If Not f.Visible Then f.Show()
        f.rtbEditor.ReadOnly = False
        f.rtbEditor.Modified = False
        Return f
    End Function

    Private Shared Sub Handler(ByVal f As Editor.frmIDE, ByVal name As String, ByVal sender As Object)
        GetType(Editor.frmIDE).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, New Object() {sender, EventArgs.Empty})
    End Sub

    Private Shared Function TempFile(ByVal text As String) As String
        Dim p As String = Path.Combine(Path.GetTempPath(), "edt" & Guid.NewGuid.ToString("N").Substring(0, 8) & ".EQU")
        File.WriteAllText(p, text)
        Return p
    End Function

    ' E1 / E14: Save keeps a .bak of the previous file and writes CRLF; the file heads the recent
    ' list; New clears the editor; the recent item opens the file again with its defines.
    <Fact>
    Public Sub FilesSaveNewAndRecent()
        Dim f As Editor.frmIDE = IDE()
        Dim p As String = TempFile("old")

        f.smnuFileNew.PerformClick()
        f.rtbEditor.Text = "DEFINE LAMP O1" & vbLf & "LAMP = I2"
        Editor.modPublic.EQUFileName = p
        f.smnuFileSave.PerformClick()

        Assert.Equal("DEFINE LAMP O1" & vbCrLf & "LAMP = I2", File.ReadAllText(p))
        Assert.Equal("old", File.ReadAllText(Path.ChangeExtension(p, ".bak")))
        Assert.False(f.rtbEditor.Modified)
        Assert.Equal(p, Editor.modPublic.UserRecentFile(0))
        Assert.Equal("&1: " & p, f.ssmnuFileRecent1.Text)

        f.smnuFileNew.PerformClick()
        Assert.Equal("", f.rtbEditor.Text)
        Assert.Equal("UNTITLED.EQU", Editor.modPublic.EQUFileName)
        Assert.Equal(0, f.lstDefine.Items.Count)

        f.ssmnuFileRecent1.PerformClick()
        Assert.Equal(p, Editor.modPublic.EQUFileName)
        Assert.Contains("LAMP = I2", f.rtbEditor.Text)
        Assert.Equal("LAMP", f.lstDefine.Items(0).ToString)
        Assert.False(f.rtbEditor.Modified)
    End Sub

    ' The recent list: a file already listed moves to the top, a new one pushes the last out.
    <Fact>
    Public Sub RecentListOrder()
        IDE()
        Dim r() As String = Editor.modPublic.UserRecentFile
        r(0) = "A" : r(1) = "B" : r(2) = "C" : r(3) = "D"
        Editor.modPublic.EQUFileName = "c"
        Editor.modFiles.UpdateFileList()
        Assert.Equal(New String() {"c", "A", "B", "D"}, r.Take(4).ToArray())
        Editor.modPublic.EQUFileName = "E"
        Editor.modFiles.UpdateFileList()
        Assert.Equal(New String() {"E", "c", "A", "B"}, r.Take(4).ToArray())
    End Sub

    ' E10: the settings written on close are read back at start.
    <Fact>
    Public Sub IniRoundTrip()
        Dim f As Editor.frmIDE = IDE()
        Editor.modPublic.UserFont.Name = "Courier New"
        Editor.modPublic.UserFont.Size = 11.25
        Editor.modPublic.UserColor.Comment = Color.FromArgb(255, 1, 2, 3)
        Editor.modPublic.UserPosition.Width = 640
        Editor.modPublic.UserRecentFile(2) = "x.EQU"
        Editor.modPublic.UserAutoCenabled = False
        Dim com As String = DXPDriver.clsDriver.ComSettings
        DXPDriver.clsDriver.ComSettings = "COM7:9600,N,8,1"
        Editor.modFiles.SaveINIFile()

        Editor.modPublic.UserFont.Size = 20
        Editor.modPublic.UserColor.Comment = Color.Red
        Editor.modPublic.UserPosition.Width = 1
        Editor.modPublic.UserRecentFile(2) = ""
        Editor.modPublic.UserAutoCenabled = True
        Editor.modPublic.UserCOMSettings = ""
        Editor.modFiles.LoadINIFile()

        Assert.Equal(11.25F, Editor.modPublic.UserFont.Size)
        Assert.Equal(Color.FromArgb(255, 1, 2, 3).ToArgb, Editor.modPublic.UserColor.Comment.ToArgb)
        Assert.Equal(640, Editor.modPublic.UserPosition.Width)
        Assert.Equal("x.EQU", Editor.modPublic.UserRecentFile(2))
        Assert.False(Editor.modPublic.UserAutoCenabled)
        Assert.Equal("COM7:9600,N,8,1", Editor.modPublic.UserCOMSettings)
        File.Delete(Path.Combine(Path.GetDirectoryName(GetType(Editor.frmIDE).Assembly.Location), "LorbeTro.ini"))
        Editor.modPublic.UserAutoCenabled = True
        DXPDriver.clsDriver.ComSettings = com
    End Sub

    ' E3: Comment / Uncomment and TAB / UnTAB work on every line of the selection and no other, and
    ' the text is coloured (inputs in the input colour); Undo and Redo go one step per click.
    <Fact>
    Public Sub EditingBlocksAndColour()
        Dim f As Editor.frmIDE = IDE()
        f.smnuFileNew.PerformClick()
        f.rtbEditor.Text = "O1 = I2" & vbLf & "O3 = I4"
        f.smnuEditSelectAll.PerformClick()
        f.smnuEditComment.PerformClick()
        Assert.Equal("//O1 = I2" & vbLf & "//O3 = I4", f.rtbEditor.Text)
        f.smnuEditSelectAll.PerformClick()
        f.smnuEditUncomment.PerformClick()
        Assert.Equal("O1 = I2" & vbLf & "O3 = I4", f.rtbEditor.Text)

        f.smnuEditSelectAll.PerformClick()
        Editor.modSyntaxColor.TABBlock(f.rtbEditor, f.rtbColor)
        Assert.Equal(vbTab & "O1 = I2" & vbLf & vbTab & "O3 = I4", f.rtbEditor.Text)
        f.smnuEditSelectAll.PerformClick()
        Editor.modSyntaxColor.UnTABBlock(f.rtbEditor, f.rtbColor)
        Assert.Equal("O1 = I2" & vbLf & "O3 = I4", f.rtbEditor.Text)

        f.rtbEditor.Select(5, 2)
        Assert.Equal("I2", f.rtbEditor.SelectedText)
        Assert.Equal(Editor.modPublic.UserColor.I.ToArgb, f.rtbEditor.SelectionColor.ToArgb)

        ' Comment and TAB on two lines leave the third line as it was, Uncomment and UnTAB on three
        ' lines the fourth.
        For Each m As String In {"//", vbTab}
            f.rtbEditor.Text = "O1" & vbLf & "O3" & vbLf & "O5" & vbLf & "O7"
            f.rtbEditor.Select(3, 5)
            ' Enter recolours the caret line first and must leave the selection as it was.
            Editor.modSyntaxColor.ColorizeCurrentLine(f.rtbEditor, f.rtbColor)
            Assert.Equal("O3" & vbLf & "O5", f.rtbEditor.SelectedText)
            If m = vbTab Then Editor.modSyntaxColor.TABBlock(f.rtbEditor, f.rtbColor) Else f.smnuEditComment.PerformClick()
            Assert.Equal("O1" & vbLf & m & "O3" & vbLf & m & "O5" & vbLf & "O7", f.rtbEditor.Text)
            f.rtbEditor.Text = m & "O1" & vbLf & m & "O3" & vbLf & m & "O5" & vbLf & m & "O7" & vbLf & m & "O9"
            f.rtbEditor.Select(Len(m) + 3, 3 * Len(m) + 8)
            If m = vbTab Then Editor.modSyntaxColor.UnTABBlock(f.rtbEditor, f.rtbColor) Else f.smnuEditUncomment.PerformClick()
            Assert.Equal(m & "O1" & vbLf & "O3" & vbLf & "O5" & vbLf & "O7" & vbLf & m & "O9", f.rtbEditor.Text)
            ' With the caret on the first line and nothing selected, Uncomment and UnTAB take that line.
            f.rtbEditor.Text = m & "O1" & vbLf & m & "O3"
            f.rtbEditor.Select(0, 0)
            If m = vbTab Then Editor.modSyntaxColor.UnTABBlock(f.rtbEditor, f.rtbColor) Else f.smnuEditUncomment.PerformClick()
            Assert.Equal("O1" & vbLf & m & "O3", f.rtbEditor.Text)
        Next

        ' One Undo after a paste inside the text, and one after a block Comment, gives back the text
        ' before it; Redo gives the changed text again.
        f.rtbEditor.Modified = False
        f.smnuFileNew.PerformClick()
        f.rtbEditor.SelectedText = "O1 = I2" & vbLf & "O5 = I6"
        f.rtbEditor.Select(8, 0)
        Clipboard.SetText("O3 = I4" & vbLf)
        f.smnuEditPaste.PerformClick()
        Dim sPasted As String = "O1 = I2" & vbLf & "O3 = I4" & vbLf & "O5 = I6"
        f.rtbEditor.Select(8, 9)
        f.smnuEditComment.PerformClick()
        Assert.Equal("O1 = I2" & vbLf & "//O3 = I4" & vbLf & "//O5 = I6", f.rtbEditor.Text)
        f.smnuEditUndo.PerformClick()
        Assert.Equal(sPasted, f.rtbEditor.Text)
        f.smnuEditUndo.PerformClick()
        Assert.Equal("O1 = I2" & vbLf & "O5 = I6", f.rtbEditor.Text)
        f.smnuEditRedo.PerformClick()
        Assert.Equal(sPasted, f.rtbEditor.Text)
        f.rtbEditor.Select(5, 2)
        Assert.Equal(Editor.modPublic.UserColor.I.ToArgb, f.rtbEditor.SelectionColor.ToArgb)
        f.smnuEditRedo.PerformClick()
        Assert.Equal("O1 = I2" & vbLf & "//O3 = I4" & vbLf & "//O5 = I6", f.rtbEditor.Text)
    End Sub

    ' E4: Find next selects the next match; Replace replaces the match and moves to the next.
    <Fact>
    Public Sub FindAndReplace()
        Dim f As Editor.frmIDE = IDE()
        f.smnuFileNew.PerformClick()
        f.rtbEditor.Text = "O1 = I2" & vbLf & "O3 = I2"
        f.rtbEditor.Select(0, 0)
        Editor.My.MyProject.Forms.frmFind.txtFind.Text = "I2"
        f.smnuEditFindNext.PerformClick()
        Assert.Equal(5, f.rtbEditor.SelectionStart)
        Assert.Equal("I2", f.rtbEditor.SelectedText)

        Dim r As Editor.frmReplace = Editor.My.MyProject.Forms.frmReplace
        r.txtFind.Text = "I2"
        r.txtReplace.Text = "I9"
        r.Show()
        r.btnReplace.PerformClick()
        Assert.Equal("O1 = I9" & vbLf & "O3 = I2", f.rtbEditor.Text)
        Assert.Equal(13, f.rtbEditor.SelectionStart)
        r.Hide()
        Editor.My.MyProject.Forms.frmFind.Hide()
    End Sub

    ' E5 / E6: a double-clicked keyword inserts its template at the end; a define of the list is
    ' inserted at the caret; CreateDefineList takes the names of DEFINE and #DEFINE lines.
    <Fact>
    Public Sub KeywordsAndDefines()
        Dim f As Editor.frmIDE = IDE()
        f.smnuFileNew.PerformClick()
        f.rtbEditor.Text = "O1 = I2"
        f.tabKeywords.SelectedIndex = 0
        f.lstEquations.SelectedItem = "TIMER"
        Handler(f, "lstKeywords_DoubleClick", f.lstEquations)
        Assert.Equal("O1 = I2" & "O = TIMER( I, Te, Td)      // Te,Td in sec" & vbLf, f.rtbEditor.Text)

        f.CreateDefineList("DEFINE LAMP O1 // hall" & vbCrLf & "#define" & vbTab & "FAN O2" & vbCrLf & "O1 = I2")
        Assert.Equal(New String() {"LAMP", "FAN"}, f.lstDefine.Items.Cast(Of String).ToArray())
        f.lstDefine.SelectedIndex = 0
        f.smnuListPopupDown.PerformClick()
        Assert.Equal(1, f.lstDefine.SelectedIndex)
        f.smnuListPopupUp.PerformClick()
        Assert.Equal(0, f.lstDefine.SelectedIndex)
        f.rtbEditor.Select(0, 0)
        f.smnuListPopupInsert.PerformClick()
        Assert.StartsWith("LAMPO1 = I2", f.rtbEditor.Text)
    End Sub

    ' E6: Convert from DEFINE adds, below the equation under the caret, the same equation with
    ' the defines replaced by their addresses.
    <Fact>
    Public Sub ConvertFromDefine()
        Dim f As Editor.frmIDE = IDE()
        f.smnuFileNew.PerformClick()
        f.rtbEditor.Text = "DEFINE LAMP O1.1" & vbLf & "DEFINE KEY I2.1" & vbLf & "LAMP = KEY" & vbLf
        f.rtbEditor.Select(f.rtbEditor.GetFirstCharIndexFromLine(2) + 2, 0)
        f.smnuPopupConvertFromDEFINE.PerformClick()
        Assert.StartsWith("DEFINE LAMP O1.1" & vbLf & "DEFINE KEY I2.1" & vbLf & "LAMP = KEY" & vbLf, f.rtbEditor.Text)
        Assert.Contains("O1.1 = I2.1", f.rtbEditor.Text)
        f.rtbEditor.Modified = False
    End Sub

    ' E7 / E8: Compile shows the result pane with the result and the resources; an error line
    ' double-clicked selects its line in the editor; Decompile brings the program back coloured
    ' (blank lines and the line after a comment too), unsaved.
    <Fact>
    Public Sub CompileAndDecompile()
        Dim f As Editor.frmIDE = IDE()
        Dim p As String = TempFile("DF4I = ( I1 )" & vbCrLf & "DF4RP = ( O73 )" & vbCrLf & "O73.1 = I1.1 | I1.2" & vbCrLf & "O73.2 = I1.3 & !I1.4" & vbCrLf)
        f.smnuFileNew.PerformClick()
        f.ssmnuFileRecent1.Text = "&1: " & p
        f.ssmnuFileRecent1.PerformClick()
        If Not f.splEditor.Panel2Collapsed Then f.smnuCompileResult.PerformClick()

        f.Compile(False)
        Assert.False(f.splEditor.Panel2Collapsed)
        Assert.True(LorvoNia.clsCompiler.CompilerError = 0, f.rtbCompiler.Text)
        Assert.NotEqual("", f.rtbCompiler.Text)
        Assert.NotEqual("", f.rtbResources.Text)

        f.smnuCompileDecompile.PerformClick()
        Assert.Equal("UNTITLED.EQU", Editor.modPublic.EQUFileName)
        Assert.Contains("O73.2 = I1.3 & !I1.4" & vbLf & vbLf & "O73.1", f.rtbEditor.Text)
        f.rtbEditor.Select(f.rtbEditor.Text.IndexOf("O73.2"), 1)
        Assert.Equal(Editor.modPublic.UserColor.O.ToArgb, f.rtbEditor.SelectionColor.ToArgb)
        Assert.True(f.rtbEditor.Modified)
        f.rtbEditor.Modified = False

        f.rtbEditor.Text = "O1 = I2" & vbLf & "O3 = I4"
        f.rtbCompiler.Text = "Line(2) - Error: x"
        f.rtbCompiler.Select(3, 0)
        Handler(f, "rtbCompiler_DoubleClick", f.rtbCompiler)
        Assert.Equal("O3 = I4", f.rtbEditor.SelectedText)
    End Sub

    ' E9: the show/hide menus toggle their panes and texts; Autocomplete toggles its setting.
    <Fact>
    Public Sub OptionsAndPanes()
        Dim f As Editor.frmIDE = IDE()
        Dim shown As Boolean = f.tabKeywords.Visible
        f.smnuCompileKeyword.PerformClick()
        Assert.NotEqual(shown, f.tabKeywords.Visible)
        f.smnuCompileKeyword.PerformClick()
        Assert.Equal(shown, f.tabKeywords.Visible)
        Assert.Equal(Editor.modLanguage.LMsg(Editor.modPublic.LMsgNum.LMSG_HIDE_HINTS), f.smnuCompileKeyword.Text)

        Dim defines As Boolean = f.lstDefine.Visible
        f.tsbDefines.PerformClick()
        Assert.NotEqual(defines, f.lstDefine.Visible)
        f.tsbDefines.PerformClick()

        Dim auto As Boolean = Editor.modPublic.UserAutoCenabled
        f.smnuOptionsAutocomplete.PerformClick()
        Assert.NotEqual(auto, Editor.modPublic.UserAutoCenabled)
        Assert.Equal(Editor.modPublic.UserAutoCenabled, f.smnuOptionsAutocomplete.Checked)
        f.smnuOptionsAutocomplete.PerformClick()

        Editor.modPublic.UserFont.Size = 12
        f.SetFont()
        Assert.Equal(12.0F, f.rtbEditor.Font.Size)
    End Sub

    ' E9: with Autocomplete on, the Editor hands its menu the equation keywords (all but DALI, not in
    ' the Keyword table); TIM and Tab on the menu's first entry insert TIMERPR, which
    ' acmIDE_Selected colours as a keyword.
    <Fact>
    Public Sub AutocompleteKeyword()
        Dim f As Editor.frmIDE = IDE()
        If Not f.smnuOptionsAutocomplete.Checked Then f.smnuOptionsAutocomplete.PerformClick()
        Assert.Equal({"DALI"}, f.lstEquations.Items.Cast(Of String).Except(Editor.modPublic.AutoCompleteList))
        f.smnuFileNew.PerformClick()
        f.rtbEditor.Text = "O1 = TIM"
        f.rtbEditor.Select(8, 0)
        Dim key = Sub(name As String, k As Keys) GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.rtbEditor, New Object() {New KeyEventArgs(k)})
        key("OnKeyUp", Keys.M)
        key("OnKeyDown", Keys.Tab)
        Assert.Equal("O1 = TIMERPR", f.rtbEditor.Text)
        f.rtbEditor.Select(5, 7)
        Assert.Equal(Editor.modPublic.UserColor.Keyword.ToArgb, f.rtbEditor.SelectionColor.ToArgb)
    End Sub

    ' E11: Disable switches the driver off, the status bar and the saved setting follow it.
    <Fact>
    Public Sub CommunicationDisable()
        Dim f As Editor.frmIDE = IDE()
        Dim com As String = DXPDriver.clsDriver.ComSettings
        DXPDriver.clsDriver.ComSettings = "COM2:9600,N,8,1"
        DXPDriver.clsDriver.RemoteIPEnabled = True
        f.smnuCommDisable.PerformClick()
        Assert.Equal("", DXPDriver.clsDriver.ComSettings)
        Assert.False(DXPDriver.clsDriver.RemoteIPEnabled)
        Assert.Equal("", f.Settings)
        Handler(f, "tmrStatus_Tick", Nothing)
        Assert.Equal(Editor.modLanguage.LMsg(Editor.modPublic.LMsgNum.LMSG_CONNECTION_CLOSED), f.sbCom.Text)
        Assert.Equal(Editor.modLanguage.LMsg(Editor.modPublic.LMsgNum.LMSG_INSERT), f.sbINS.Text)
        DXPDriver.clsDriver.ComSettings = com
    End Sub

    ' E13: an unhandled error shows the Editor's error report (frmErrorHandler); Continue goes on.
    <Fact>
    Public Sub UnhandledErrorShowsReport()
        Dim f As Editor.frmIDE = IDE()
        Dim report As String = ""
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               For Each frm As Form In Application.OpenForms
                                   If TypeOf frm Is Editor.frmErrorHandler Then
                                       report = CType(frm, Editor.frmErrorHandler).rtbError.Text
                                       CType(frm, Editor.frmErrorHandler).btnContinue.PerformClick()
                                       t.Stop()
                                       Exit For
                                   ElseIf frm.Modal Then
                                       frm.Close()
                                       t.Stop()
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Application.OnThreadException(New InvalidOperationException("boom"))
        t.Stop()
        Assert.StartsWith("Unhandled Exception: boom", report)
        Assert.True(f.Visible)
    End Sub

    ' E2: printing goes over as many pages as the text needs, and starts again for each print.
    <Fact>
    Public Sub PrintPages()
        Dim f As Editor.frmIDE = IDE()
        Dim pages As Integer
        Dim bmp As New Bitmap(850, 1100)
        Dim e As New Printing.PrintPageEventArgs(Graphics.FromImage(bmp), New Rectangle(50, 50, 750, 1000), New Rectangle(0, 0, 850, 1100), Nothing)
        GetType(Editor.frmIDE).GetField("PrintOutput", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, String.Join(vbCrLf, Enumerable.Repeat("O1 = I2", 300)))
        For Each run As Integer In {1, 2}
            GetType(Editor.frmIDE).GetMethod("prnDocument_BeginPrint", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, New Object() {f.prnDocument, New Printing.PrintEventArgs})
            pages = 0
            Do
                pages += 1
                GetType(Editor.frmIDE).GetMethod("prnDocument_PrintPage", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, New Object() {f.prnDocument, e})
            Loop While e.HasMorePages And pages < 100
            Assert.InRange(pages, 2, 99)
        Next
    End Sub

End Class
