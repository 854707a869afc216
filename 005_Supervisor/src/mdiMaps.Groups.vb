' Keeps the module map and the DFCK and DFCC tables in step with replies from the driver, and
' builds, opens and saves the MDI group windows that show them. UpdateMaps decodes the last reply
' against the current PollAddress and writes status, fail counts and values into Map, DFCK and
' DFCC. It then passes each change to every open frmGroup child through UpdateDiagnostic and
' UpdateStatus. The Build methods scan the same tables to fill a new group, which is shown only if
' at least one module was added. OpenGroup and SaveGroup move a group's Description text to and
' from a file, and the group's Title serves as the file path.
Imports DXPDriver

Partial Public Class mdiMaps
    Inherits System.Windows.Forms.Form

    '//  Get the new data
    Public Sub UpdateMaps()
        ' Byte 0 of the reply selects the decoding. Zero means a diagnostic answer, whose meaning
        ' depends on which address range PollAddress was polling. Any other value is a reply code
        ' that carries its own address in byte 1.
        Dim ModuleReply As Byte = clsDriver.RxData(0)
        Dim Address1 As Byte
        Dim Address2 As Byte
        Dim DataDiagnostic As Byte
        Dim Address As Integer
        Dim Value As Integer

        If ModuleReply = &H0 Then
            DataDiagnostic = clsDriver.RxData(3)
            ' &HF0 is counted as a failure of the polled module. &HFF leaves every table
            ' untouched.
            If DataDiagnostic = &HF0 Then
                ' PollAddress ranges: 0-255 is the input side of Map, 256-511 the output side of
                ' the same entries, 512-527 the DFCK slots and 528-590 the DFCC slots.
                If PollAddress < 256 Then
                    '//  DXI0
                    '========================================================================
                    Address = PollAddress

                    If Map(Address).Inp.ID <> &H0 Then
                        ' Fail counts up to 4 and then stops. The groups are told only on the step
                        ' from 3 to 4, so a module must miss four polls in a row before its
                        ' diagnostic is sent, and later misses send nothing more.
                        If Map(Address).Inp.Fail < 3 Then
                            '//  Update number of fail on this module
                            Map(Address).Inp.Fail += 1
                        ElseIf Map(Address).Inp.Fail = 3 Then
                            '//  Update number of fail on this module
                            Map(Address).Inp.Fail += 1
                            '//  Update diagnostic on all groups
                            For Each X As frmGroup In Me.MdiChildren
                                X.UpdateDiagnostic(Address, &H0, 0)
                            Next
                        End If
                    End If

                ElseIf PollAddress < 512 Then
                    '//  DXU0
                    '========================================================================
                    Address = PollAddress - 256

                    ' Same fail counting as the input side, applied to Out and reported to the
                    ' groups with kind &H1.
                    If Map(Address).Out.ID <> &H0 Then
                        If Map(Address).Out.Fail < 3 Then
                            '//  Update number of fail on this module
                            Map(Address).Out.Fail += 1
                        ElseIf Map(Address).Out.Fail = 3 Then
                            '//  Update number of fail on this module
                            Map(Address).Out.Fail += 1
                            '//  Update diagnostic on all groups
                            For Each X As frmGroup In Me.MdiChildren
                                X.UpdateDiagnostic(Address, &H1, 0)
                            Next
                        End If
                    End If

                ElseIf PollAddress < 528 Then
                    '//  DFCX
                    '========================================================================
                    Address = ((PollAddress - 512) \ 2) + 1
                    '//  Update diagnostic on all groups
                    For Each X As frmGroup In Me.MdiChildren
                        ' Each DFCK slot spans two poll addresses: 512 and 513 give slot 1, and
                        ' 526 and 527 give slot 8. No fail count is kept here, so every failed
                        ' poll reports diagnostic &H3 at once.
                        X.UpdateDiagnostic(Address, &H3, &H3)
                    Next

                ElseIf PollAddress < &H24F Then  '591
                    '//  DFCC
                    '========================================================================
                    Address = ((PollAddress - 528) \ 7) + 1
                    '//  Update diagnostic on all groups
                    For Each X As frmGroup In Me.MdiChildren
                        ' Each DFCC slot spans seven poll addresses, one per stored value: 528-534
                        ' give slot 1 and 584-590 give slot 9.
                        X.UpdateDiagnostic(Address, &H4, &H3)
                    Next
                End If
            ElseIf DataDiagnostic = &HFF Then
                '//  System OK
            End If
        Else
            Address1 = clsDriver.RxData(1)
            Address2 = clsDriver.RxData(2)
            DataDiagnostic = clsDriver.RxData(3)

            ' Byte 2 is the high byte and byte 3 the low byte. For example, &H12 and &H34 give
            ' &H1234 = 4660.
            Value = &H100 * CInt(Address2) + DataDiagnostic

            Select Case ModuleReply
                Case &HB0
                    '//  Update Inputs status
                    If Map(Address1).Inp.ID <> &H0 Then
                        ' A good reply sets any fail count back to 0 and sends the groups a
                        ' diagnostic of 0. The groups are refreshed only when the count or the
                        ' status actually changes.
                        If Map(Address1).Inp.Fail <> &H0 Then
                            Map(Address1).Inp.Fail = 0

                            '//  Update fail number on all groups
                            For Each X As frmGroup In Me.MdiChildren
                                X.UpdateDiagnostic(Address1, &H0, 0)
                            Next
                        End If

                        If Map(Address1).Inp.Status <> Value Then
                            Map(Address1).Inp.Status = Value

                            '//  Update status on all groups
                            For Each X As frmGroup In Me.MdiChildren
                                X.UpdateStatus(Address1, &H0, 0)
                            Next
                        End If
                    End If

                Case &HB1
                    '//  Output Cpl' dei canali di OUT (Relè/Uscite)
                    If Map(Address1).Out.ID <> &H0 Then
                        ' Output counterpart of the &HB0 case: it uses Out and kind &H1.
                        If Map(Address1).Out.Fail <> &H0 Then
                            Map(Address1).Out.Fail = 0

                            '//  Update fail number on all groups
                            For Each X As frmGroup In Me.MdiChildren
                                X.UpdateDiagnostic(Address1, &H1, 0)
                            Next
                        End If

                        If Map(Address1).Out.Status <> Value Then
                            Map(Address1).Out.Status = Value

                            '//  Update status on all groups
                            For Each X As frmGroup In Me.MdiChildren
                                X.UpdateStatus(Address1, &H1, 0)
                            Next
                        End If
                    End If

                Case &HEA
                    '//  Dove siamo con le programmazioni delle DFCK (1-8)
                    If IsIndexInArray(DFCK, (Address1 \ &H10) - 2) Then
                        For Each X As frmGroup In Me.MdiChildren
                            X.UpdateDiagnostic(((Address1 \ &H10) - 2), &H3, &H0)
                        Next

                        If DFCK((Address1 \ &H10) - 2).MinuteOfTheWeek <> Value Then
                            DFCK((Address1 \ &H10) - 2).MinuteOfTheWeek = Value

                            '//  Update status on all groups
                            For Each X As frmGroup In Me.MdiChildren
                                X.UpdateStatus(((Address1 \ &H10) - 2), &H3, &H0)
                            Next
                        End If
                    End If

                Case &HE8
                    ' Same slot decoding and diagnostic report as &HEA, but the value is stored as
                    ' DayOfTheCentury.
                    If IsIndexInArray(DFCK, (Address1 \ &H10) - 2) Then
                        For Each X As frmGroup In Me.MdiChildren
                            X.UpdateDiagnostic(((Address1 \ &H10) - 2), &H3, &H0)
                        Next

                        If DFCK((Address1 \ &H10) - 2).DayOfTheCentury <> Value Then
                            DFCK((Address1 \ &H10) - 2).DayOfTheCentury = Value

                            For Each X As frmGroup In Me.MdiChildren
                                X.UpdateStatus(((Address1 \ &H10) - 2), &H3, &H0)
                            Next
                        End If
                    End If

                Case &HB3
                    '//  Validitï¿œ del canale ed valore da DFCC 01 - 07
                    If (PollAddress >= &H210 And PollAddress < &H24F) Then
                        ' This applies only while a DFCC address is being polled, because the
                        ' target field comes from PollAddress and not from the reply. The slot is
                        ' the high nibble of byte 1 minus 4, so &H53 gives slot 1. Byte values
                        ' below &H53 are ignored.
                        If Address1 >= &H53 AndAlso IsIndexInArray(DFCC, (Address1 \ &H10) - 4) Then
                                ' The offset within the seven-address block picks the field. For
                                ' example, PollAddress &H212 gives 2 Mod 7 = 2, so QPower is
                                ' written.
                                Select Case (PollAddress - &H210) Mod 7
                                    Case 0
                                        DFCC((Address1 \ &H10) - 4).Loads = Value
                                    Case 1
                                        DFCC((Address1 \ &H10) - 4).PPower = Value
                                    Case 2
                                        DFCC((Address1 \ &H10) - 4).QPower = Value
                                    Case 3
                                        DFCC((Address1 \ &H10) - 4).APower = Value
                                    Case 4
                                        DFCC((Address1 \ &H10) - 4).CosFI = Value
                                    Case 5
                                        DFCC((Address1 \ &H10) - 4).MeanPPower = Value
                                    Case 6
                                        DFCC((Address1 \ &H10) - 4).MeanQPower = Value
                                End Select

                            For Each X As frmGroup In Me.MdiChildren
                                X.UpdateDiagnostic(((Address1 \ &H10) - 4), &H4, &H0)

                                ' The third argument passes the field number, 1 to 7. Unlike the
                                ' other cases, the store and the refresh happen even when the
                                ' value has not changed.
                                X.UpdateStatus(((Address1 \ &H10) - 4), &H4, (PollAddress - &H210) Mod 7 + 1)
                            Next
                        End If
                    End If

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Checks Index against the bounds of the first dimension, so slot numbers decoded from a reply
    ''' cannot index outside DFCK or DFCC.
    ''' </summary>
    Private Shared Function IsIndexInArray(ByVal Values As System.Array, ByVal Index As Integer) As Boolean
        Return Index >= Values.GetLowerBound(0) AndAlso Index <= Values.GetUpperBound(0)
    End Function

    '//  Maps builder
    Public Sub BuildInputs()
        '//  Create a new Group
        Dim grp As New frmGroup
        Dim Address As Integer

        '//  Set group properties
        grp.MdiParent = Me
        ' Built groups get the LMsg(1) title. SaveGroup treats that title as not yet saved and
        ' always asks for a file name.
        grp.Title = Supervisor.LMsg(1)
        grp.SetLabelVisible = LabelVisible
        grp.ZoomLevel = DFXXZoom
        grp.SetHeight()

        Address = 1
        ' Scans Map addresses 1 to 255. The test runs after the body, so an address pushed past
        ' 255 by a skip ends the loop before Map is read with it.
        Do
            If Map(Address).Inp.ID <> &H0 Then
                ' Modules with these input IDs never appear in the input group.
                If Map(Address).Inp.ID = &H45 Then GoTo EndFor
                If Map(Address).Inp.ID = &H85 Then GoTo EndFor
                If Map(Address).Inp.ID = &H95 Then GoTo EndFor
                If Map(Address).Inp.ID = &H9F Then GoTo EndFor
                If Map(Address).Inp.ID = &H99 Then GoTo EndFor
                If Map(Address).Inp.ID = &H8A Then GoTo EndFor
                If Map(Address).Inp.ID = &H9A Then GoTo EndFor
                If Map(Address).Inp.ID = &H6A Then GoTo EndFor
                If Map(Address).Inp.ID = &H7A Then GoTo EndFor
                If Map(Address).Inp.ID = &H59 Then GoTo EndFor
                If Map(Address).Inp.ID = &H69 Then GoTo EndFor
                If Map(Address).Inp.ID = &HA3 Then GoTo EndFor
                If Map(Address).Inp.ID = &HB3 Then GoTo EndFor
                If Map(Address).Inp.ID = &HC3 Then GoTo EndFor

                '//  Check integrity
                If Map(Address).Inp.ID <> Map(Address).Out.ID Then
                    '//  Add module to group
                    grp.AddModule(Address, Map(Address).Inp.ID)
                    grp.UpdateStatus(Address, &H0, &H0)

                    ' Modules that take more than one address skip their extra addresses. Together
                    ' with the EndFor step, &H91 moves on by 2, &H55 by 4 and &HB9 by 10; for
                    ' example, &HB9 at address 20 makes 30 the next address checked.
                    Select Case Map(Address).Inp.ID

                        Case &H91, _
                             &H88, _
                             &H98: Address += 1

                        Case &H55, _
                             &HA5, _
                             &H15, _
                             &HBF, _
                             &HE8: Address += 2 + 1

                        Case &HB9: Address += 8 + 1

                        Case &H2A, _
                             &HC5: Address += 1

                    End Select

                Else
                    '//  DFXX (but not DFXX-Z)?
                    Select Case Map(Address).Inp.ID

                        ' This branch handles entries whose input and output IDs match. Only &HE8,
                        ' &HBF and &HB9 are added; &HE3 and &HD3 jump straight to EndFor, and &H2A
                        ' and &HC5 are stepped over without being added.
                        Case &HE3, _
                             &HD3: GoTo EndFor

                        Case &HE8, _
                             &HBF
                            '//  Add module to Group
                            grp.AddModule(Address, Map(Address).Inp.ID)
                            grp.UpdateStatus(Address, &H0, &H0)
                            Address += 2 + 1

                        Case &HB9
                            '//  Add module to Group
                            grp.AddModule(Address, Map(Address).Inp.ID)
                            grp.UpdateStatus(Address, &H0, &H0)
                            Address += 8 + 1

                        Case &H2A, _
                             &HC5: Address += 1

                    End Select
                End If
            End If
' This single step is shared by every path, including the GoTo skips.
EndFor:     Address += 1
        Loop Until Address > &HFF

        '//  Show New Group
        If grp.DFXXNum > 0 Then
            ' A group with no modules is closed instead of shown.
            grp.Show()
        Else
            grp.Close()
        End If
    End Sub

    Public Sub BuildOutputs()
        '//  Create a new Group
        Dim grp As New frmGroup
        Dim Address As Integer

        '//  Set group properties
        grp.MdiParent = Me
        grp.Title = Supervisor.LMsg(1)
        grp.SetLabelVisible = LabelVisible
        grp.ZoomLevel = DFXXZoom
        grp.SetHeight()

        Address = 1
        Do
            ' Same address scan as BuildInputs, with its own list of output IDs to leave out.
            If Map(Address).Out.ID <> &H0 Then
                If Map(Address).Out.ID = &H9F Then GoTo EndFor
                If Map(Address).Out.ID = &H99 Then GoTo EndFor
                If Map(Address).Out.ID = &H8A Then GoTo EndFor
                If Map(Address).Out.ID = &H9A Then GoTo EndFor
                If Map(Address).Out.ID = &H6A Then GoTo EndFor
                If Map(Address).Out.ID = &H7A Then GoTo EndFor
                If Map(Address).Out.ID = &H59 Then GoTo EndFor
                If Map(Address).Out.ID = &H69 Then GoTo EndFor
                If Map(Address).Out.ID = &HD5 Then GoTo EndFor
                If Map(Address).Out.ID = &H3A Then GoTo EndFor
                If Map(Address).Out.ID = &H19 Then GoTo EndFor
                If Map(Address).Out.ID = &H29 Then GoTo EndFor

                '//  Check integrity
                If Map(Address).Inp.ID <> Map(Address).Out.ID Then
                    '//  Add module to group
                    grp.AddModule(Address, Map(Address).Out.ID)
                    ' Only modules whose output ID differs from their input ID are added. Entries
                    ' with matching IDs are not added here.
                    grp.UpdateStatus(Address, &H1, &H0)

                    Select Case Map(Address).Out.ID
                        Case &HE3
                            ' &HE3 takes four addresses: 3 are added here and 1 more at EndFor.
                            Address += 3
                    End Select
                End If
            End If
EndFor:     Address += 1
        Loop Until Address > &HFF

        If grp.DFXXNum > 0 Then
            '//  Show New Group
            grp.Show()
        Else
            grp.Close()
        End If
    End Sub

    Public Sub BuildMixed()
        Dim grp As New frmGroup
        Dim Address As Integer
        Dim AdjustedAddress As Integer

        '//  Set group properties
        grp.MdiParent = Me
        grp.Title = Supervisor.LMsg(1)
        grp.SetLabelVisible = LabelVisible
        grp.ZoomLevel = DFXXZoom
        grp.SetHeight()

        Address = 1
        Do
            If Map(Address).Inp.ID <> &H0 Then
                ' Only entries with the same ID on both sides are treated as mixed modules, plus
                ' &HC3 whatever its output ID.
                If Map(Address).Inp.ID = Map(Address).Out.ID Or Map(Address).Inp.ID = &HC3 Then
                    '//  DFXX modules
                    Select Case Map(Address).Inp.ID
                        Case &HBF, _
                             &HE8, _
                             &HB9: GoTo EndFor

                        Case &H45, _
                             &H85, _
                             &H95
                            ' These IDs sit in blocks of four addresses starting at 1, 5, 9 and so
                            ' on, and the module is added at the first address of its block. For
                            ' example, for address 6, (6 - 1) Mod 4 = 1, so ((6 - 1) And &HFFFC) +
                            ' 1 = 5. For address 5, the remainder is 0, so 5 is kept.
                            AdjustedAddress = If(((Address - 1) Mod 4) <> 0, ((Address - 1) And &HFFFC) + 1, Address)

                        Case Else
                            AdjustedAddress = Address

                    End Select

                    '//  Add module to group
                    grp.AddModule(AdjustedAddress, Map(AdjustedAddress).Inp.ID)
                    grp.UpdateStatus(AdjustedAddress, &H0, &H0)

                    Select Case Map(Address).Inp.ID

                        Case &H45, _
                             &H85, _
                             &H95
                            ' Jumps to the last address of the block so that EndFor lands on the
                            ' next block. For example, address 6 gives 4 + 4 = 8, and the scan
                            ' resumes at 9.
                            Address = ((Address - 1) And &HFFFC) + 4

                        Case &HE3, _
                             &HBF, _
                             &HE8
                            Address += 3

                        Case &H59
                            Address += 2

                        Case &H9F, _
                             &H2A, _
                             &HC5, _
                             &H6A
                            Address += 1

                        Case &H8A
                            Address += 1

                    End Select
                End If
            End If
EndFor:     Address += 1
        Loop Until Address > &HFF

        If grp.DFXXNum > 0 Then
            '//  Show New Group
            grp.Show()
        Else
            grp.Close()
        End If
    End Sub

    Public Sub BuildDFCX()
        Dim grp As New frmGroup
        Dim Iter As Integer

        '//  Set group properties
        grp.MdiParent = Me
        grp.Title = Supervisor.LMsg(1)
        grp.SetLabelVisible = LabelVisible
        grp.ZoomLevel = DFXXZoom
        grp.SetHeight()

        ' DFCK slots 1 to 8 and DFCC slots 1 to 9 share one group, told apart by kinds &H3 and
        ' &H4. These bounds match the slot counts decoded in UpdateMaps.
        For Iter = 1 To 8
            If DFCK(Iter).ID <> &H0 Then
                grp.AddModule(Iter, DFCK(Iter).ID)
                grp.UpdateStatus(Iter, &H3, &H0)
            End If
        Next

        '//  DFCC in puntamento
        '----------------------
        For Iter = 1 To 9
            If DFCC(Iter).ID <> &H0 Then
                grp.AddModule(Iter, DFCC(Iter).ID)
                grp.UpdateStatus(Iter, &H4, &H0)
            End If
        Next

        '//  Check if DFCX exist's
        '----------------------
        If grp.DFXXNum > 0 Then
            '//  Show New Group
            grp.Show()
        Else
            grp.Close()
        End If
    End Sub

    '//  Create New Group
    Public Sub NewGroup(ByVal t As String)
        ' Unlike the built groups, this one gets no SetHeight call and no modules. Its title is
        ' also the path SaveGroup writes to, unless it equals LMsg(1).
        Dim grp As New frmGroup

        grp.MdiParent = Me
        grp.Title = t
        grp.ZoomLevel = DFXXZoom
        grp.SetLabelVisible = LabelVisible
        grp.Show()
    End Sub

    '//  Open A Group
    Public Sub OpenGroup()
        Dim Descr As String
        Dim grp As frmGroup

        dlgOpen.Filter = Supervisor.LMsg(4)
        dlgOpen.FilterIndex = 1
        dlgOpen.FileName = ""
        If (dlgOpen.ShowDialog = Windows.Forms.DialogResult.OK) Then
            Dim objfile As New System.IO.FileInfo(dlgOpen.FileName)

            ' A missing file ends the method silently, and no group is created.
            If objfile.Exists = False Then
                Exit Sub
            End If

            Dim Stream As New System.IO.StreamReader(dlgOpen.FileName)
            ' The whole file text is the group description that is later handed to Build.
            Descr = Stream.ReadToEnd
            Stream.Close()

            'create a new instance of the child form 
            grp = New frmGroup
            'make it a child of this MDI form before showing it 
            grp.MdiParent = Me

            ' The title holds the full path, so a later SaveGroup writes back to the same file
            ' without a dialog.
            grp.Title = dlgOpen.FileName
            grp.Show()
            grp.Build(Descr)
            ' Cleared after Build so that a just-loaded group starts as unmodified.
            grp.IsModified = False
        End If
    End Sub

    '//  Salva un gruppo
    Public Function SaveGroup(ByRef grp As frmGroup, Optional ByVal SaveAs As Boolean = False) As Boolean
        ' A title equal to LMsg(1) means the group has no file yet. Either that or SaveAs brings
        ' up the dialog.
        If grp.Title = Supervisor.LMsg(1) Or SaveAs Then
            dlgSave.Filter = Supervisor.LMsg(4)
            dlgSave.FilterIndex = 1
            dlgSave.DefaultExt = ".GRP"

            If dlgSave.ShowDialog <> Windows.Forms.DialogResult.OK Then
                ' Cancelling returns False, with nothing written and the title unchanged.
                Return False
            End If

            grp.Title = dlgSave.FileName
        End If

        ' StreamWriter with only a path overwrites any existing file at the title path.
        Dim Stream As New System.IO.StreamWriter(grp.Title)
        Stream.Write(grp.Description)
        Stream.Close()

        ' This is reached only after the write, so an IsModified of False means the file holds the
        ' current Description.
        grp.IsModified = False

        Return True
    End Function
End Class
