' Compiles the file being edited and shows the results, and loads a program back from the compiler
' into the editor. Compile needs AskForSaving to return True, then writes clsCompiler's result and
' resources to their boxes and refreshes supervisor descriptions. Both writer methods style the
' text in the shared rtbColor box and then copy its RTF into the visible box, so rtbColor is
' overwritten on each call.
Imports LorvoNia
Imports Editor.modPublic

Partial Public Class frmIDE

#Region "Compile"

    ''' <summary>
    ''' ShowResult only adds the focus change and message box; compiling and writing output happen
    ''' either way.
    ''' </summary>
    Public Sub Compile(Optional ShowResult As Boolean = False)
        If AskForSaving(rtbEditor, EQUFileName) Then
            If Me.splEditor.Panel2Collapsed Then ShowHideCompilerResult()
            WriteCompileResult(clsCompiler.Compile(EQUFileName, False))
            WriteResources(clsCompiler.GetResources)
            Supervisor.clsSupervisor.SetDescriptions()
            If Not ShowResult Then Return
            Me.rtbCompiler.Focus()
            ' A CompilerError of 0 counts as success; any other value shows the failure message.
            If clsCompiler.CompilerError = 0 Then
                MsgBox(LMsg(LMsgNum.LMSG_COMPILEOK), MsgBoxStyle.Information + MsgBoxStyle.SystemModal)
            Else
                MsgBox(LMsg(LMsgNum.LMSG_COMPILEKO), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The whole text is selected so one color and font apply to all of it before the RTF is
    ''' copied.
    ''' </summary>
    Public Sub WriteCompileResult(ByVal s As String)
        Dim rtb As RichTextBox = rtbColor
        Me.rtbCompiler.Text = ""
        Me.rtbCompiler.BackColor = UserColor.Back
        rtb.Text = s
        With rtb
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
            .SelectionColor = UserColor.Fore
            .BackColor = UserColor.Back
            .SelectionFont = New Font(UserFont.Name, UserFont.Size, UserFont.Style)
            .SelectionLength = 0
        End With
        rtb = Nothing
        rtbCompiler.Rtf = rtbColor.Rtf
    End Sub

    ''' <summary>
    ''' A string already in defList is ignored; DataSource is set to Nothing first so the list box
    ''' rebinds to the new array.
    ''' </summary>
    Public Sub UpdateDefinesList(ByVal s As String)
        If Not defList.Contains(s) Then
            defList.Add(s)
            lstDefine.DataSource = Nothing
            lstDefine.DataSource = defList.ToArray
        End If
    End Sub

    ''' <summary>
    ''' Unlike WriteCompileResult, this keeps rtbColor's current font and doesn't clear the target
    ''' first.
    ''' </summary>
    Public Sub WriteResources(ByVal s As String)
        Dim rtb As RichTextBox = rtbColor
        rtbResources.BackColor = UserColor.Back
        rtb.Text = s
        With rtb
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
            .SelectionColor = UserColor.Fore
            .BackColor = UserColor.Back
            .SelectionLength = 0
        End With
        rtb = Nothing
        rtbResources.Rtf = rtbColor.Rtf
    End Sub

#End Region

#Region "Decompile"

    Public Sub Decompile()
        ' The HandleRef is no longer passed on: the modified state below is set through
        ' rtbEditor.Modified.
        Dim mh As New System.Runtime.InteropServices.HandleRef(rtbEditor, rtbEditor.Handle)
        If AskForSaving(rtbEditor, EQUFileName) Then
            ' The loaded text is no longer tied to the previously saved file.
            EQUFileName = "UNTITLED.EQU"
            rtbColor.Text = clsCompiler.Decompile()
            Colorize(rtbColor)
            PutColored(rtbEditor, rtbColor, True)
            KeepUndo(rtbEditor, True)
            ' Defines from earlier compiles are dropped and the list box is rebound empty.
            defList.Clear()
            lstDefine.DataSource = Nothing
            lstDefine.DataSource = defList.ToArray
            ' Modified = True marks the editor as modified, so the read-back
            ' program counts as unsaved even though it was loaded, not typed.
            rtbEditor.Modified = True
        End If
    End Sub

#End Region

#Region "Menu Princpal"

#End Region

End Class
