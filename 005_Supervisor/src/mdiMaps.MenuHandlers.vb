' Menu, toolbar and form-event handlers of the MDI parent that create, open and save frmGroup
' child windows and project files, and rebuild the maps either from compiled equations or from the
' field. A project file is a plain text list of group file paths, one per line: OpenProject reads
' each listed file and passes its text to a new group's Build, while SaveProject writes back the
' Title of every open group and nothing else. The handlers share state kept outside this file,
' such as ProjectTitle, DFXXZoom, LabelVisible, UserAbort, the Map array and the clsSupervisor
' editor form. Form visibility drives the poll and status timers, and FormClosing hides the form
' rather than closing it, so polling stops only once every child has been closed.
Imports LorvoNia
Imports DXPDriver

Partial Public Class mdiMaps
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a ready-made test group for one module id. NewGroup creates the window, and the new
    ''' group is then read back as ActiveMdiChild, so everything after that runs only when a
    ''' frmGroup is active. Entry 0 receives the device id, the label and a numbered prompt text for
    ''' each operator step, and companion modules are added for a few ids.
    ''' </summary>
    Public Sub OpenTestGroup(ByVal id As Byte, ByVal s As String)
        Dim grp As frmGroup

        Call NewGroup("TEST " & s)
        grp = ActiveMdiChild
        If Not (grp Is Nothing) Then
            ' Address 1 gets module 1 here, and the tested id is added at the same address after
            ' the prompts are set; id 113 also gets module 15 there in between.
            Call grp.AddModule(1, 1)
            Call grp.SetDutID(0, id)
            Call grp.SetLabel(0, "TEST " & s)
            ' Each case sets the step prompts (numbered 1 to 5) for entry 0, and steps left unset
            ' stay empty. For example, ids 24, 40 and 136 share steps 1, 2 and 4 and leave step 3
            ' unset. Any id not listed falls to the default two-step prompt.
            Select Case id
                Case 161
                    Call grp.SetDescription(0, 1, "Premere il pulsante di prog. sul modulo" & vbCrLf & "Premere il pulsante '1'")
                    Call grp.SetDescription(0, 2, "Premere il pulsante '2'" & vbCrLf & "Acquisire un trasmettitore")
                    Call grp.SetDescription(0, 3, "Premere il pulsante sul modulo (fine acquis.)" & vbCrLf & "Premere il pulsante '3'")
                Case 24, 40, 136
                    Call grp.SetDescription(0, 1, "Premere il pulsante di prog. sul modulo" & vbCrLf & "Premere il pulsante '1'")
                    Call grp.SetDescription(0, 2, "Premere il pulsante '2'")
                    Call grp.SetDescription(0, 4, "Azzeramento calibrazione (Shift+Click)")
                Case 159
                    Call grp.SetDescription(0, 1, "Premere il pulsante di prog. sul modulo" & vbCrLf & "Premere il pulsante '1'")
                    Call grp.SetDescription(0, 2, "Premere il pulsante '2'")
                    Call grp.SetDescription(0, 3, "Premere il pulsante '3'")
                    Call grp.SetDescription(0, 4, "Azzeramento calibrazione (Shift+Click)")
                Case 138
                    Call grp.SetDescription(0, 1, "Premere il pulsante di prog. sul modulo" & vbCrLf & "Premere il pulsante '1'")
                    Call grp.SetDescription(0, 2, "Premere il pulsante '2'")
                    Call grp.SetDescription(0, 3, "Premere il pulsante '3'")
                Case 106
                    Call grp.SetDescription(0, 1, "Premere il pulsante di prog. sul modulo" & vbCrLf & "Premere il pulsante '1'")
                    Call grp.SetDescription(0, 2, "Premere il pulsante '2'")
                    ' SetOption(0) is called for ids 106 and 217 only.
                    Call grp.SetOption(0)
                Case 89
                    Call grp.SetDescription(0, 1, "Premere il pulsante di prog. sul modulo" & vbCrLf & "Premere il pulsante '1'")
                    Call grp.SetDescription(0, 2, "Premere il pulsante '2'")
                    Call grp.SetDescription(0, 3, "Impostare 0°C" & vbCrLf & "Premere il pulsante '3'")
                    Call grp.SetDescription(0, 4, "Impostare 40°C" & vbCrLf & "Premere il pulsante '4'")
                    Call grp.SetDescription(0, 5, "Premere il pulsante '5'")
                Case 15
                    Call grp.SetDescription(0, 1, "Premere il pulsante '1' (prog. data e ora)")
                    Call grp.SetDescription(0, 2, "Premere il pulsante '2' (prog. ora)")
                Case 113
                    Call grp.SetDescription(0, 1, "Premere il pulsante '1' (prog. data e ora)")
                    Call grp.SetDescription(0, 2, "Premere il pulsante di prog. sul modulo" & vbCrLf & "Premere il pulsante '2'")
                    Call grp.SetDescription(0, 3, "Premere il pulsante '3' (test memoria est.)")
                    Call grp.SetDescription(0, 4, "Premere il pulsante '4' (azz. memoria est.)")
                    Call grp.AddModule(1, 15)
                Case 131
                    Call grp.SetDescription(0, 1, "Premere il pulsante di prog. sul modulo" & vbCrLf & "Premere il pulsante '1'")
                    Call grp.SetDescription(0, 2, "Premere il pulsante '2' (abilitaz. IN 5)")
                    Call grp.SetDescription(0, 3, "Premere il pulsante '3' (disabilitaz. IN 5)")
                    Call grp.SetDescription(0, 4, "Premere il pulsante '4' (azz. memoria)")
                Case 232
                    Call grp.SetDescription(0, 1, "Premere il pulsante di prog. sul modulo" & vbCrLf & "Premere il pulsante '1'")
                    Call grp.SetDescription(0, 2, "Premere il pulsante '2'")
                    Call grp.SetDescription(0, 3, "Premere il pulsante '3'")
                Case 143
                    Call grp.SetDescription(0, 1, "Collegare al bus una tensione nota e verificarne il valore" & vbCrLf)
                    Call grp.SetDescription(0, 2, "Inserire il valore nominale in Volt" & vbCrLf & "Premere il pulsante '2'")
                    Call grp.SetDescription(0, 3, "Premere tasti su DFPRO e verificarne il funzionamento")
                Case 185
                    Call grp.SetDescription(0, 1, "Premere il pulsante di prog. sul modulo" & vbCrLf & "Premere il pulsante '1'")
                    Call grp.SetDescription(0, 2, "Premere il pulsante '2' (azz. energia)")
                    Call grp.SetDescription(0, 3, "Premere il pulsante '3' (azz. memoria)")
                Case 217
                    Call grp.SetDescription(0, 1, "Premere il pulsante di prog. sul modulo" & vbCrLf & "Premere il pulsante '1'")
                    Call grp.SetDescription(0, 2, "Premere il pulsante '2'" & vbCrLf & "Per abilitare la sezione temperatura")
                    Call grp.SetDescription(0, 3, "Premere il pulsante '3'")
                    Call grp.SetOption(0)
                Case 10, 181
                    Call grp.SetDescription(0, 1, "Premere il pulsante di prog. sul modulo" & vbCrLf & "Premere il pulsante '1'")
                    Call grp.SetDescription(0, 2, "Impostare simulatore su 25°" & vbCrLf & "Premere il pulsante '2' (calibraz.)")
                    Call grp.SetDescription(0, 3, "Premere il pulsante '3'")
                    Call grp.SetDescription(0, 4, "Premere il pulsante '4'")
                Case 240
                    Call grp.SetDescription(0, 1, "Premere il pulsante 1 per DFH")
                    Call grp.SetDescription(0, 2, "Premere il pulsante 2 per impostare ora")
                    Call grp.SetDescription(0, 3, "Premere il pulsante 3 per DFAPP")
                Case 25
                    Call grp.SetDescription(0, 1, "Premere il pulsante di prog. sul modulo" & vbCrLf & "Premere il pulsante '1'")
                    Call grp.SetDescription(0, 2, "Inserire valore di riferimento" & vbCrLf & "Premere il pulsante '2' (calibraz.)")
                    Call grp.SetDescription(0, 3, "Premere il pulsante '3' (azz. memoria)")
                    ' SetText(0) is called for id 25 only, whose step 2 asks for a reference value
                    ' to be entered.
                    Call grp.SetText(0)
                Case Else
                    Call grp.SetDescription(0, 1, "Premere il pulsante di prog. sul modulo" & vbCrLf & "Premere il pulsante '1'")
                    Call grp.SetDescription(0, 2, "Premere il pulsante '2'")
            End Select

            ' The tested id always goes at address 1. The second Select adds companion modules at
            ' other addresses: id 121 fills addresses 1 to 4 with itself, and id 10 puts module 42
            ' at address 6, leaving addresses 2 to 5 without added modules.
            Call grp.AddModule(1, id)
            Select Case id
                Case 217 'DFV
                    Call grp.AddModule(2, 56)
                Case 121 'DFCM
                    Call grp.AddModule(2, id)
                    Call grp.AddModule(3, id)
                    Call grp.AddModule(4, id)
                Case 229 'DFPID
                    Call grp.AddModule(2, 245)
                    Call grp.AddModule(3, 245)
                    Call grp.AddModule(4, 245)
                Case 10 'DFNCxy
                    Call grp.AddModule(6, 42)
                Case 181 'DFNCT60
                    Call grp.AddModule(2, 197)
                Case 240 'DFH
                    Call grp.AddModule(1, 65)
                    Call grp.AddModule(1, 66)
                    Call grp.AddModule(1, 15)
            End Select

            ' Width is fitted only once all modules are present. IsModified is cleared so the
            ' generated group does not count as unsaved, which would otherwise make
            ' mdiMaps_FormClosing keep the form open.
            Call grp.AdjustWidth(False)
            grp.IsModified = False
        End If
    End Sub
    ''' <summary>
    ''' Asks for a project file and opens one group per listed path. Lines whose file does not exist
    ''' are skipped without a message. Each existing file is read whole, the reader is closed, and
    ''' the text is passed to Build on a new group that is already shown.
    ''' </summary>
    Public Sub OpenProject()
        Dim file_name As String
        Dim buffer As String
        Dim rd As IO.StreamReader
        Dim ts As IO.StreamReader

        dlgOpen.Filter = LMsg(5)
        dlgOpen.FilterIndex = 1
        dlgOpen.FileName = ""
        If dlgOpen.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Dim f As New IO.FileInfo(dlgOpen.FileName)
            If Not f.Exists Then Exit Sub
            ' ProjectTitle is set before any group is read, so a later SaveProject writes back to
            ' this same file without prompting.
            ProjectTitle = dlgOpen.FileName
            rd = New IO.StreamReader(ProjectTitle)
            Try
            ' ReadLine returns Nothing at end of stream; that ends the loop after the last path
            ' has been handled.
            Do
                file_name = rd.ReadLine
                If file_name IsNot Nothing Then
                    Dim ft As New IO.FileInfo(file_name)
                    If ft.Exists Then
                        ts = New IO.StreamReader(file_name)
                        Try
                            buffer = ts.ReadToEnd
                        Finally
                            ts.Close()
                        End Try
                        Dim group As New frmGroup()

                        group.MdiParent = Me
                        group.Title = file_name
                        group.Show()
                        Call group.Build(buffer)
                        ' These globals are overwritten by each group in turn, so the values from
                        ' the last group listed in the file are the ones that remain.
                        LabelVisible = group.SetLabelVisible
                        DFXXZoom = group.ZoomLevel
                        ' Cleared after Build, so a freshly loaded group starts as unmodified.
                        group.IsModified = False
                    End If
                End If
            Loop Until file_name Is Nothing
            Finally
                ' The project reader is closed even when reading or building a group throws.
                rd.Close()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Writes only the list of open group paths; the group contents must already have been saved,
    ''' as the Save Project handlers do first. The dialog appears when no project path is known or
    ''' SaveAs is True. If the dialog is cancelled, ProjectTitle is unchanged and nothing is
    ''' written.
    ''' </summary>
    Public Sub SaveProject(Optional ByVal SaveAs As Boolean = False)
        Dim buffer As String
        Dim w As IO.StreamWriter
        Dim frm As frmGroup

        If (ProjectTitle = "") Or SaveAs Then
            dlgSave.Filter = LMsg(5)
            dlgSave.FilterIndex = 1
            dlgSave.DefaultExt = ".PRJ"
            If dlgSave.ShowDialog <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            ProjectTitle = dlgSave.FileName
        End If

        buffer = ""
        For Each s As Form In Me.MdiChildren
            If TypeOf s Is frmGroup Then
                frm = s
                ' Each title is followed by CR LF, so groups titled A and B give "A" CR LF "B" CR
                ' LF. OpenProject's ReadLine splits this text back into the same two paths.
                buffer = buffer & frm.Title & vbCr & vbLf
            End If
        Next

        ' StreamWriter replaces any existing file at this path rather than appending to it.
        w = New IO.StreamWriter(ProjectTitle)
        w.Write(buffer)
        w.Close()
    End Sub
    ''' <summary>
    ''' Asks every group child to refresh its descriptions; children of any other form type are
    ''' skipped.
    ''' </summary>
    Public Sub UpdateDescriptions()
        Dim s As Form

        For Each s In Me.MdiChildren
            If TypeOf s Is frmGroup Then
                Call CType(s, frmGroup).SetDescriptions()
            End If
        Next
    End Sub
    Private Sub mdiMaps_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call SetLanguage("Supervisor", Me, mnuSupervisor, tbSupervisor, Nothing, sbStatus, tltSupervisor)
        Call SetLanguage("Supervisor", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        ' The mnuCollaudo menu is shown only when EndOfLineTesting is set at load time.
        If EndOfLineTesting Then
            mnuCollaudo.Visible = True
        Else
            mnuCollaudo.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Polling and status timers run only while the form is visible, and FormClosing hides the form
    ''' instead of closing it, so hiding is what stops them.
    ''' </summary>
    Private Sub mdiMaps_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            tmrPoll.Enabled = True
            tmrStatus.Enabled = True
        Else
            tmrPoll.Enabled = False
            tmrStatus.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' The close is always cancelled: the form is hidden instead once no children remain. The poll
    ''' timer is stopped first so it does not fire while groups are being checked and closed.
    ''' </summary>
    Private Sub mdiMaps_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tmrPoll.Enabled = False
        e.Cancel = True

        UserAbort = True
        ' If any group still has unsaved changes, no group is closed, polling resumes and the form
        ' stays open.
        For Each s As Form In Me.MdiChildren
            If TypeOf s Is frmGroup Then
                If CType(s, frmGroup).IsModified Then
                    tmrPoll.Enabled = True
                    Exit Sub
                End If
            End If
        Next

        For Each s As Form In Me.MdiChildren
            If TypeOf s Is frmGroup Then
                CType(s, frmGroup).IsModified = False
                CType(s, frmGroup).Close()
            End If
        Next

        ' UBound gives -1 for an empty MdiChildren array. If any child is left open, including a
        ' form that is not a frmGroup, the form stays visible and polling restarts.
        If UBound(MdiChildren) = -1 Then
            Me.Hide()
        Else
            tmrPoll.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' The new group takes its default title from LMsg(1).
    ''' </summary>
    Private Sub smnuVisioNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNew.Click, smnuVisioNew.Click
        Call NewGroup(LMsg(1))
    End Sub
    Private Sub smnuVisioOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOpen.Click, smnuVisioOpen.Click
        Call OpenGroup()
    End Sub
    ''' <summary>
    ''' Save acts only when the active child is a group, and passes False where Save As passes True.
    ''' </summary>
    Private Sub smnuVisioSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click, smnuVisioSave.Click
        If TypeOf ActiveMdiChild Is frmGroup Then
            Dim grp As frmGroup = ActiveMdiChild
            If Not (grp Is Nothing) Then Call SaveGroup(grp, False)
        End If
    End Sub
    Private Sub smnuVisioSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuVisioSaveAs.Click
        If TypeOf ActiveMdiChild Is frmGroup Then
            Dim grp As frmGroup = ActiveMdiChild
            If Not (grp Is Nothing) Then Call SaveGroup(grp, True)
        End If
    End Sub
    Private Sub smnuVisioNewProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuVisioNewProject.Click
        Dim rc As MsgBoxResult
        ' UBound >= 0 means at least one child. Open groups are closed after a prompt, before the
        ' project path is cleared.
        If UBound(Me.MdiChildren) >= 0 Then
            rc = MsgBox(LMsg(6), MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.SystemModal, "BDTools")
            If rc = MsgBoxResult.Cancel Then Exit Sub
            ' After the prompt is confirmed, group windows are closed here without this handler
            ' checking IsModified.
            For Each f As Form In Me.MdiChildren
                If TypeOf f Is frmGroup Then f.Close()
            Next
        End If

        ' An empty ProjectTitle makes the next SaveProject ask for a path.
        ProjectTitle = ""
    End Sub
    ''' <summary>
    ''' Same prompt and closing as New Project, then OpenProject. If the file dialog is then
    ''' cancelled, the groups stay closed and ProjectTitle keeps its previous value.
    ''' </summary>
    Private Sub smnuVisioOpenProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuVisioOpenProject.Click, tsbOpenProject.Click
        Dim rc As MsgBoxResult
        If UBound(Me.MdiChildren) >= 0 Then
            rc = MsgBox(LMsg(6), MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.SystemModal, "BDTools")
            If rc = MsgBoxResult.Cancel Then Exit Sub
            For Each f As Form In Me.MdiChildren
                If TypeOf f Is frmGroup Then f.Close()
            Next
        End If

        Call OpenProject()
    End Sub
    ''' <summary>
    ''' Every group is saved first. The first SaveGroup that returns False stops the handler, so no
    ''' project file is written with that group unsaved.
    ''' </summary>
    Private Sub smnuVisioSaveProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuVisioSaveProject.Click, tsbSaveProject.Click
        For Each s As Form In Me.MdiChildren
            If TypeOf s Is frmGroup Then
                If Not SaveGroup(s, False) Then Exit Sub
            End If
        Next

        Call SaveProject()
    End Sub
    ''' <summary>
    ''' Groups are saved to their current paths (False), and only the project file itself gets the
    ''' Save As dialog.
    ''' </summary>
    Private Sub smnuVisioSaveProjectAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuVisioSaveProjectAs.Click
        For Each s As Form In Me.MdiChildren
            If TypeOf s Is frmGroup Then
                If Not SaveGroup(s, False) Then Exit Sub
            End If
        Next

        Call SaveProject(True)
    End Sub
    ''' <summary>
    ''' Shows the module editor with the combo enabled and reads back the chosen id and address; id
    ''' 0 adds nothing. For some ids, Map input or output IDs at the chosen address and the
    ''' following ones are filled before the modules are added to the active group. Example: id 10
    ''' at address 8 with S1 and CT checked adds 10 at 8, 26 at 9 and 42 at 13.
    ''' </summary>
    Private Sub smnuVisioAddModule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuVisioAddModule.Click, tsbAddModule.Click
        Dim id As Byte
        Dim add As Byte
        Dim i As Integer

        clsSupervisor.frmEd.CmbEnabled = True
        Call clsSupervisor.ShowEditor()
        id = clsSupervisor.frmEd.ModuleId
        If id <> 0 Then
            If TypeOf ActiveMdiChild Is frmGroup Then
                Dim grp As frmGroup = ActiveMdiChild
                If Not (grp Is Nothing) Then
                    add = clsSupervisor.frmEd.ModuleAdd
                    Select Case clsSupervisor.frmEd.ModuleId
                        Case 25
                            If clsSupervisor.frmEd.chkSmart.Checked Then
                                ' With chkSmart checked and address 4, output IDs at 4, 5 and 6
                                ' become 25, 41 and 41, and input ID at 6 becomes 41.
                                Map(add + 2).Inp.ID = 41
                                Map(add + 0).Out.ID = id
                                Map(add + 1).Out.ID = 41
                                Map(add + 2).Out.ID = 41
                            End If
                            Call grp.AddModule(add, clsSupervisor.frmEd.ModuleId)
                        Case 227, 163, 19, 243, 51, 67, 83, 35, 99
                            If clsSupervisor.frmEd.chkIn.Checked Then Map(add).Inp.ID = id
                            Call grp.AddModule(add, id)
                        Case 185
                            If clsSupervisor.frmEd.chkOut.Checked Then Map(add).Out.ID = id
                            Call grp.AddModule(add, id)
                        Case 232
                            If clsSupervisor.frmEd.chkOut.Checked Then
                                Map(add + 0).Out.ID = id
                                Map(add + 1).Out.ID = id
                            End If
                            Call grp.AddModule(add, id)
                        Case 191
                            If clsSupervisor.frmEd.chkOut.Checked Then
                                Map(add + 0).Out.ID = id
                                Map(add + 1).Out.ID = id
                                Map(add + 2).Out.ID = id
                            End If
                            Call grp.AddModule(add, id)
                        Case 74 'DFINP90
                            Call grp.AddModule(add, id)
                            ' add is a Byte, but add + 1 is computed as an Integer, so CByte
                            ' raises OverflowException when the sum passes 255, as with add 255.
                            If clsSupervisor.frmEd.chkS1.Checked Then Call grp.AddModule(CByte(add + 1), 90)
                            If clsSupervisor.frmEd.chkS2.Checked Then Call grp.AddModule(CByte(add + 2), 90)
                        Case 10 'DFNC41
                            Call grp.AddModule(add, id)
                            If clsSupervisor.frmEd.chkS1.Checked Then Call grp.AddModule(CByte(add + 1), 26)
                            If clsSupervisor.frmEd.chkS2.Checked Then Call grp.AddModule(CByte(add + 2), 26)
                            If clsSupervisor.frmEd.chkS3.Checked Then Call grp.AddModule(CByte(add + 3), 26)
                            If clsSupervisor.frmEd.chkS4.Checked Then Call grp.AddModule(CByte(add + 4), 26)
                            If clsSupervisor.frmEd.chkT.Checked Then Call grp.AddModule(CByte(add + 6), 58)
                            If clsSupervisor.frmEd.chkCT.Checked Then Call grp.AddModule(CByte(add + 5), 42)
                        Case 121 'DFCM
                            Call grp.AddModule(add, id)
                            ' ModuleOptI is a count including the first module, so 3 at address 10
                            ' places 121 at 10, 11 and 12. A value of 1 or less adds only the
                            ' first module.
                            For i = 1 To clsSupervisor.frmEd.ModuleOptI - 1
                                Call grp.AddModule(CByte(add + i), 121)
                            Next
                            ' With chkOut checked, module 137 is also added at the base address
                            ' after the 121 modules.
                            If clsSupervisor.frmEd.chkOut.Checked Then Call grp.AddModule(add, 137)
                        Case 229 'DFPID
                            If clsSupervisor.frmEd.chkOut.Checked Then Map(add).Out.ID = id
                            Call grp.AddModule(add, 229)
                            For i = 1 To clsSupervisor.frmEd.ModuleOptI - 1
                                Call grp.AddModule(CByte(add + i), 245)
                            Next
                        Case 179 'DFTHC
                            If clsSupervisor.frmEd.chkIn.Checked Then
                                Map(add + 0).Inp.ID = id
                                ' Address add + 1 may get input ID 195 here, but no module is
                                ' added there by this case.
                                If clsSupervisor.frmEd.ModuleOptI >= 2 Then Map(add + 1).Inp.ID = 195
                            End If
                            Call grp.AddModule(add, id)
                            ' With ModuleOptI 4 at address 20, addresses 22 and 23 get input ID
                            ' 179 whatever chkIn says, and module 195 is added at each of them.
                            For c As Integer = 2 To clsSupervisor.frmEd.ModuleOptI - 1
                                Map(add + c).Inp.ID = id
                                Call grp.AddModule(CByte(add + c), 195)
                            Next
                        Case Else
                            Call grp.AddModule(add, id)
                    End Select
                End If
            End If
        End If
    End Sub
    Private Sub smnuVisioPasteModule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuVisioPasteModule.Click, tsbPasteModule.Click
        If TypeOf ActiveMdiChild Is frmGroup Then
            Dim grp As frmGroup = ActiveMdiChild
            ' Pastes DFXXCopy into the active group only.
            If Not (grp Is Nothing) Then Call grp.PasteModule(DFXXCopy)
        End If
    End Sub
    Private Sub smnuVisioExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuVisioExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' The maps are cleared before compiling, so a compile error leaves them empty. The Build steps
    ''' run in the same order as in both From Field handlers.
    ''' </summary>
    Private Sub smnuToolsFromEquation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuToolsFromEquation.Click, tsbFromEquations.Click
        Call ClearMaps()
        Call clsSupervisor.RaiseCompile()
        If clsCompiler.CompilerError() = 0 Then
            Call MapFromEqu()
            Call BuildMixed()
            Call BuildInputs()
            Call BuildOutputs()
            Call BuildDFCX()
        Else
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' If the port is closed, the driver dialog is shown, and the handler stops when the port is
    ''' still closed afterwards. Groups are closed before the maps are cleared and rebuilt.
    ''' </summary>
    Private Sub smnuToolsFromFieldFast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuToolsFromFieldFast.Click, tsbFromFieldFast.Click
        If Not clsDriver.PortOpen Then
            Call clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If

        For Each c As Form In Me.MdiChildren
            If TypeOf c Is frmGroup Then CType(c, frmGroup).Close()
        Next

        Call ClearMaps()
        Call clsCompiler.InitData()
        Call MapFromField(0)
        Call BuildMixed()
        Call BuildInputs()
        Call BuildOutputs()
        Call BuildDFCX()
    End Sub
    Private Sub smnuToolsFromField_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuToolsFromField.Click, tsbFromField.Click
        If Not clsDriver.PortOpen Then
            Call clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If

        For Each c As Form In Me.MdiChildren
            If TypeOf c Is frmGroup Then CType(c, frmGroup).Close()
        Next

        Call ClearMaps()
        Call clsCompiler.InitData()
        Call MapFromField(1)
        Call BuildMixed()
        Call BuildInputs()
        Call BuildOutputs()
        Call BuildDFCX()
        Call clsSupervisor.RaiseDecompile()
    End Sub
    ''' <summary>
    ''' Each click creates a new monitor form, rather than reusing an open one.
    ''' </summary>
    Private Sub smnuToolsDFCCMonitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuToolsDFCCMonitor.Click
        Dim fDFCC As New frmDFCC

        Call ShowForm(fDFCC, "Supervisor")
    End Sub
    Private Sub smnuToolsDataMonitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuToolsDataMonitor.Click
        Dim fMonitor As New frmMonitor

        Call ShowForm(fMonitor, "Supervisor")
    End Sub
    Private Sub smnuWindowsCascade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuWindowsCascade.Click, tsbCascade.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub
    ''' <summary>
    ''' Stacks groups in Normal state from the top, at full client width, in MdiChildren order. With
    ''' heights 200 and 150, the tops are 0 and 200. Minimized or maximized groups are skipped and
    ''' take no space.
    ''' </summary>
    Private Sub smnuWindowsTileHorizontal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuWindowsTileHorizontal.Click, tsbTileHorizontal.Click
        Dim top As Integer = 0

        For Each f As Form In Me.MdiChildren
            If TypeOf f Is frmGroup Then
                If f.WindowState = FormWindowState.Normal Then
                    f.Top = top
                    f.Left = 0
                    f.Width = Me.ClientRectangle.Width
                    top = top + f.Height
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Only groups in Normal state are refitted, using the same AdjustWidth(False) call that
    ''' OpenTestGroup makes.
    ''' </summary>
    Private Sub smnuWindowsFitHorizontal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuWindowsFitHorizontal.Click, tsbFitHorizontal.Click
        For Each f As Form In Me.MdiChildren
            If TypeOf f Is frmGroup Then
                If CType(f, frmGroup).WindowState = FormWindowState.Normal Then
                    CType(f, frmGroup).AdjustWidth(False)
                End If
            End If
        Next
    End Sub
    Private Sub smnuWindowsCloseAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuWindowsCloseAll.Click
        For Each f As Form In Me.MdiChildren
            If TypeOf f Is frmGroup Then f.Close()
        Next
    End Sub

    Private Sub smnuWindowsArrangeIcons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuWindowsArrangeIcons.Click
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub
    ''' <summary>
    ''' DFXXZoom is capped at 3: at 2, a click raises it to 3, and every later click returns at
    ''' once. Each group is zoomed, and Normal-state groups are restacked from the top without any
    ''' change to their width.
    ''' </summary>
    Private Sub smnuZoomIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuZoomIn.Click, tsbZoomIn.Click
        Dim top As Integer

        If DFXXZoom >= 3 Then Exit Sub
        DFXXZoom = DFXXZoom + 1
        top = 0
        For Each f As Form In Me.MdiChildren
            If TypeOf f Is frmGroup Then
                CType(f, frmGroup).ZoomIn()
                If f.WindowState = FormWindowState.Normal Then
                    f.Top = top
                    f.Left = 0
                    top = top + f.Height
                End If
            End If
        Next

    End Sub
End Class
