Imports DXPDriver
Imports LorvoNia
Imports System.Xml

''' <summary>
''' Imports the configuration the DF-APP keeps as two property lists (plist XML). The modules
''' plist is an array of dicts, one a module: address, in (input type id, 0 for none) and out
''' (output type id). The equations plist is an array of dicts, each either an equation
''' (equation, comment) or a define (define, value, comment). The modules become the Editor's
''' declarations through the decompile, then the defines and equations are inserted and the
''' program compiled.
''' </summary>
Public Class frmReadDFAPP

    Private Sub EnableButton(ByVal b As Boolean)
        btnModules.Enabled = b
        btnEquations.Enabled = b
        btnImport.Enabled = b
        btnClose.Enabled = b
    End Sub

    ''' <summary>
    ''' The dicts of the array at the top of a plist, each as key and value text (true and false
    ''' for the Boolean elements). The DTD the file names is not fetched.
    ''' </summary>
    Private Function ReadPlist(ByVal FileName As String) As List(Of Dictionary(Of String, String))
        Dim items As New List(Of Dictionary(Of String, String))
        Dim settings As New XmlReaderSettings
        Dim doc As New XmlDocument
        Dim key As String

        settings.DtdProcessing = DtdProcessing.Ignore
        settings.XmlResolver = Nothing
        Using r As XmlReader = XmlReader.Create(FileName, settings)
            doc.Load(r)
        End Using

        For Each dict As XmlNode In doc.SelectNodes("/plist/array/dict")
            Dim d As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            key = ""
            For Each n As XmlNode In dict.ChildNodes
                If n.NodeType <> XmlNodeType.Element Then Continue For
                If n.Name = "key" Then
                    key = n.InnerText
                ElseIf key <> "" Then
                    If n.Name = "true" Or n.Name = "false" Then d(key) = n.Name Else d(key) = n.InnerText
                    key = ""
                End If
            Next
            items.Add(d)
        Next
        Return items
    End Function

    Private Function Item(ByVal d As Dictionary(Of String, String), ByVal key As String) As String
        If d.ContainsKey(key) Then Return Trim(d(key))
        Return ""
    End Function

    ''' <summary>
    ''' Reads both plists and hands the result to the Editor: the declarations through the
    ''' decompile of the module types, then each define (also to the define list) and each
    ''' equation, then a compile. False, with the reason in lblStatus, when a file cannot be read.
    ''' </summary>
    Public Function Import(ByVal ModulesFile As String, ByVal EquationsFile As String) As Boolean
        Dim modules, equations As List(Of Dictionary(Of String, String))
        Dim a As Integer
        Dim S, Equ As String

        EnableButton(False)
        Try
            lblStatus.Text = LMsg(LMsgNum.LMSG_READMODULESPLIST)
            Application.DoEvents()
            modules = ReadPlist(ModulesFile)

            lblStatus.Text = LMsg(LMsgNum.LMSG_BUILDMODULES)
            Application.DoEvents()
            frmRead.ClearImages()
            For Each m As Dictionary(Of String, String) In modules
                a = CInt(Val(Item(m, "address")))
                If a < 1 Or a > 255 Then Continue For
                clsCompiler.INType(a) = CByte(Val(Item(m, "in")))
                clsCompiler.OUTType(a) = CByte(Val(Item(m, "out")))
                clsCompiler.DFOUTMemory(a, 14) = clsCompiler.OUTType(a)
            Next
            clsProgram.RaiseDecompile()

            lblStatus.Text = LMsg(LMsgNum.LMSG_READEQUATIONSPLIST)
            Application.DoEvents()
            equations = ReadPlist(EquationsFile)

            lblStatus.Text = LMsg(LMsgNum.LMSG_BUILDEQUATIONS)
            Application.DoEvents()
            S = ""
            For Each q As Dictionary(Of String, String) In equations
                If Item(q, "define") <> "" Then
                    Equ = "#DEFINE " & Item(q, "define") & " " & Item(q, "value")
                    clsProgram.RaiseUpdateDefines(Item(q, "define"))
                ElseIf Item(q, "equation") <> "" Then
                    Equ = Item(q, "equation")
                Else
                    Continue For
                End If
                If Item(q, "comment") <> "" Then Equ &= " // " & Item(q, "comment")
                S &= Equ & vbCrLf
            Next
            If S <> "" Then clsProgram.RaiseInsertEqu(S)
            clsProgram.RaiseCompile(False)

            lblStatus.Text = LMsg(LMsgNum.LMSG_PROGRAMMINGDONE)
            Return True
        Catch ex As Exception
            lblStatus.Text = ex.Message
            Return False
        Finally
            EnableButton(True)
        End Try
    End Function

    Private Sub btnModules_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModules.Click, btnEquations.Click
        dlgOpen.Filter = LMsg(LMsgNum.LMSG_PLISTFILE)
        dlgOpen.FilterIndex = 1
        dlgOpen.FileName = ""
        If dlgOpen.ShowDialog <> DialogResult.OK Then Exit Sub
        If sender Is btnModules Then txtModules.Text = dlgOpen.FileName Else txtEquations.Text = dlgOpen.FileName
    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        ' The configuration belongs to a DF-APP, so the interface must be one with its IP set.
        If Not (clsDriver.DFInterface = "DFAPP" And clsDriver.RemoteIPEnabled) Then
            lblStatus.Text = LMsg(LMsgNum.LMSG_DFAPPERROR)
            Exit Sub
        End If
        ' The Editor's program is replaced.
        If MsgBox(LMsg(LMsgNum.LMSG_OVERWRITE) & vbCrLf & LMsg(LMsgNum.LMSG_CONTINUE), MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.SystemModal, "BDTools") <> MsgBoxResult.Yes Then Exit Sub

        clsDriver.Locked = Me.Handle
        Import(txtModules.Text, txtEquations.Text)
        clsDriver.Locked = Nothing
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Hide()
    End Sub

    Private Sub frmReadDFAPP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' When the user closes it, hiding instead of closing keeps the shared instance for the next
        ' opening.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

End Class
