Imports Supervisor.modMap
Imports Supervisor.modLanguage
Imports System.Reflection

Public Class clsSupervisor
    Public Shared Event Compile()
    Public Shared Event Decompile()

    Public Shared Sub RaiseCompile()
        RaiseEvent Compile()
    End Sub

    Public Shared Sub RaiseDecompile()
        RaiseEvent Decompile()
    End Sub

    Public Shared ReadOnly Property Version() As String
        Get
            Dim asm As Assembly = Assembly.Load("Supervisor")
            Dim AN As AssemblyName = asm.GetName
            Return AN.Version.ToString
        End Get
    End Property
    Public Shared Property Enabled() As Boolean
        Get
            Return frmMAPS.tmrPoll.Enabled
        End Get
        Set(ByVal value As Boolean)
            frmMAPS.tmrPoll.Enabled = value
        End Set
    End Property
    Public Shared Property PollAddress() As Integer
        Get
            Return frmMAPS.PollAddress
        End Get
        Set(ByVal value As Integer)
            frmMAPS.PollAddress = value
        End Set
    End Property

    Public Shared Property Visible() As Boolean
        Get
            Return frmMAPS.Visible()
        End Get
        Set(ByVal value As Boolean)
            frmMAPS.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' Closing, TestMode, PrototypeMode and EndOfLineTestMode only write flags in modPublic and
    ''' have no getters, so the current values cannot be read back through this class.
    ''' </summary>
    Public Shared WriteOnly Property Closing() As Boolean
        Set(ByVal value As Boolean)
            modPublic.Leaving = value
        End Set
    End Property

    Public Shared WriteOnly Property TestMode() As Boolean
        Set(ByVal value As Boolean)
            modPublic.Testing = value
        End Set
    End Property

    Public Shared WriteOnly Property PrototypeMode() As Boolean
        Set(ByVal value As Boolean)
            modPublic.Prototype = value
        End Set
    End Property

    Public Shared WriteOnly Property EndOfLineTestMode() As Boolean
        Set(ByVal value As Boolean)
            modPublic.EndOfLineTesting = value
        End Set
    End Property

    Public Shared ReadOnly Property Description(ByVal i As Integer) As String
        Get
            Return LMsg(i)
        End Get
    End Property

    Public Shared Sub ShowMaps()
        ShowForm(frmMAPS, "")
    End Sub

    Public Shared Sub UpdateMaps()
        frmMAPS.UpdateMaps()
    End Sub

    Public Shared Sub Close()
        frmMAPS.Close()
    End Sub

    ''' <summary>
    ''' Language is assigned before both SetLanguage calls, so they run with the new value. The
    ''' first call passes the window with its menu, toolbar, status bar and tooltip, and the second
    ''' passes no controls.
    ''' </summary>
    Public Shared Sub ChangeLanguage(ByVal l As Byte)
        Language = l

        SetLanguage("Supervisor", frmMAPS, frmMAPS.mnuSupervisor, frmMAPS.tbSupervisor, Nothing, frmMAPS.sbStatus, frmMAPS.tltSupervisor)

        SetLanguage("Supervisor", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Public Shared Sub Move(ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer)
        ' Move map in left hand side
        With frmMAPS
            .Left = x
            .Top = y
            .Width = w
            .Height = h
        End With
    End Sub

    ''' <summary>
    ''' Each MDI child is taken as a frmGroup. The loop exits at the first child whose indexer
    ''' returns True for this address and kind, which skips ClearMap, so the map entry is cleared
    ''' only when no group returns True.
    ''' </summary>
    Public Shared Sub RemoveModuleFromPolling(ByVal a As Byte, ByVal t As Integer)
        'Remove modul from Supervision Form
        For Each Map As frmGroup In frmMAPS.MdiChildren
            If Map(a, t) Then Exit Sub
        Next
        'Remove modul from internal map array
        ClearMap(a, t)
    End Sub

    ''' <summary>
    ''' t chooses which entry receives the ID: 0 sets the input side of Map(a), 1 the output side, 2
    ''' both sides, 3 sets DFCK(a) and 4 sets DFCC(a). Any other value changes nothing.
    ''' </summary>
    Public Shared Sub AddModuleToPolling(ByVal a As Byte, ByVal t As Integer, ByVal id As Byte)
        If t = 0 Then
            Map(a).Inp.ID = id
        ElseIf t = 1 Then
            Map(a).Out.ID = id
        ElseIf t = 2 Then
            Map(a).Inp.ID = id
            Map(a).Out.ID = id
        ElseIf t = 3 Then
            DFCK(a).ID = id
        ElseIf t = 4 Then
            DFCC(a).ID = id
        End If
    End Sub

    ''' <summary>
    ''' Kinds 0 and 1 are swept over addresses 1 to 255, kind 3 over 1 to 8 and kind 4 over 1 to 9,
    ''' while kind 2 is not swept on its own. The Integer address narrows into the Byte parameter,
    ''' which holds values up to 255.
    ''' </summary>
    Public Shared Sub UpdatePollingList()
        For address As Integer = 1 To 255
            RemoveModuleFromPolling(address, 0)
            RemoveModuleFromPolling(address, 1)
        Next
        For address As Integer = 1 To 8
            RemoveModuleFromPolling(address, 3)
        Next
        For address As Integer = 1 To 9
            RemoveModuleFromPolling(address, 4)
        Next
    End Sub

    Public Shared Sub SaveGroup(ByVal map As frmGroup)
        frmMAPS.SaveGroup(map, False)
    End Sub

    Public Shared Sub SetDescriptions()
        frmMAPS.UpdateDescriptions()
    End Sub
    Public Shared Sub ShowEditor()
        ShowDialogForm(frmEd, "Supervisor")
    End Sub

    ''' <summary>
    ''' Created when the class's shared fields are initialized, so every member above works on this
    ''' same window instance.
    ''' </summary>
    Public Shared frmMAPS As New mdiMaps

    ''' <summary>
    ''' Single shared editor instance that ShowEditor passes to ShowDialogForm under the name
    ''' "Supervisor".
    ''' </summary>
    Public Shared frmEd As New frmGroupEdit
End Class
