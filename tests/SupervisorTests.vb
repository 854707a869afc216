Imports System.IO
Imports System.Reflection
Imports Supervisor
Imports DXPDriver

' Supervisor (005): the jobs of Supervisor > System maps, through clsSupervisor, mdiMaps, frmGroup
' and the module controls, against the DXPDriver stand-in's sample bus (DXPDriver.bus).
<Collection("WinForms")>
Public Class SupervisorTests
  Implements IDisposable

  ' The maps poll the bus while shown: hidden after each test, they leave the bus to the other parts' tests.
  Public Sub Dispose() Implements IDisposable.Dispose
    Maps.Hide()
  End Sub

  Private ReadOnly Property Maps As mdiMaps
    Get
      Return clsSupervisor.frmMAPS
    End Get
  End Property

  ' A menu or toolbar item of the maps window, found by name as the user sees it.
  Private Function Item(ByVal name As String) As ToolStripItem
    For Each c As Control In Maps.Controls
      If TypeOf c Is ToolStrip Then
        Dim r As ToolStripItem = FindItem(CType(c, ToolStrip).Items, name)
        If r IsNot Nothing Then Return r
      End If
    Next
    Return Nothing
  End Function
  Private Function FindItem(ByVal items As ToolStripItemCollection, ByVal name As String) As ToolStripItem
    For Each i As ToolStripItem In items
      If i.Name = name Then Return i
      If TypeOf i Is ToolStripDropDownItem Then
        Dim r As ToolStripItem = FindItem(CType(i, ToolStripDropDownItem).DropDownItems, name)
        If r IsNot Nothing Then Return r
      End If
    Next
    Return Nothing
  End Function

  ' Calls a control's own (private) event handler, as a click or key press would.
  Private Shared Sub Raise(ByVal target As Object, ByVal handler As String, ByVal sender As Object, ByVal e As EventArgs)
    target.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, New Object() {sender, e})
  End Sub
  Private Shared Function Field(ByVal target As Object, ByVal name As String) As Object
    Dim t As Type = target.GetType()
    Dim p As PropertyInfo = t.GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
    If p IsNot Nothing Then Return p.GetValue(target, Nothing)
    Return t.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(target)
  End Function

  ' Answers every message box (the operator's click) while it lives, counting them.
  Private Class MsgBoxAnswer
    Implements IDisposable
    Public Count As Integer
    Public Caption As String
    Private ReadOnly tmr As New Timer With {.Interval = 50}
    Public Sub New(ByVal answer As DialogResult)
      AddHandler tmr.Tick, Sub()
                             For Each f As Form In Application.OpenForms
                               If f.Modal AndAlso f.GetType().Name.Contains("MessageBox") AndAlso f.DialogResult = DialogResult.None Then
                                 Count += 1
                                 Caption = f.Text
                                 f.DialogResult = answer
                                 Exit For
                               End If
                             Next
                           End Sub
      tmr.Start()
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
      tmr.Dispose()
    End Sub
  End Class

  Private Shared Sub Pump(Optional ByVal ms As Integer = 50)
    Dim t As Integer = Environment.TickCount
    Do
      Application.DoEvents()
      Threading.Thread.Sleep(1)
    Loop While Environment.TickCount - t < ms
  End Sub

  ' Shows the maps with no group open and empty tables, as the Editor's menu does.
  Private Function Fresh() As mdiMaps
    clsSupervisor.ShowMaps()
    For Each f As Form In Maps.MdiChildren
      CType(f, frmGroup).IsModified = False
      f.Close()
    Next
    GetType(mdiMaps).Assembly.GetType("Supervisor.modMap").GetMethod("ClearMaps").Invoke(Nothing, Nothing)
    DXPDriver.clsDriver.ComSettings = "COM1:115200,N,8,1"
    Pump()
    Return Maps
  End Function

  Private Function Groups() As List(Of frmGroup)
    Dim l As New List(Of frmGroup)
    For Each f As Form In Maps.MdiChildren
      l.Add(CType(f, frmGroup))
    Next
    Return l
  End Function

  Private Shared Function FindModule(ByVal grp As frmGroup, ByVal id As Byte, ByVal a As Byte) As Object
    For i As Integer = 0 To grp.DFXXNum - 1
      If grp.DFXX(i).ID = id AndAlso grp.DFXX(i).Address = a Then Return grp.DFXX(i)
    Next
    Return Nothing
  End Function

  ' S0: a DFTZ setpoint out of the word's range is sent clamped (6280 and -273 degrees) instead of
  ' throwing; a DFLS refuses its outputs while another module holds one of their addresses.
  <Fact>
  Public Sub ModuleOutputs_SetpointClampedAndSlotsKept()
    Fresh()
    Maps.NewGroup("New Group")
    Dim grp As frmGroup = Groups(0)
    grp.AddModule(60, 89)
    grp.AddModule(32, 25)
    Dim tz As Object = grp.DFXX(0), ls As Object = grp.DFXX(1)
    Raise(tz, "lblOut_DoubleClick", Field(tz, "lblOut1"), EventArgs.Empty)
    Dim box As TextBox = Field(tz, "txtOut")
    DXPDriver.clsDriver.FlushRxBuffer()
    DXPDriver.clsDriver.QueueSpy(True)
    box.Text = "7000"
    Raise(tz, "txtOut_KeyPress", box, New KeyPressEventArgs(ChrW(13)))
    box.Text = "-300"
    Raise(tz, "txtOut_KeyPress", box, New KeyPressEventArgs(ChrW(13)))
    DXPDriver.clsDriver.QueueSpy(False)
    Dim sent As String = BitConverter.ToString(DXPDriver.clsDriver.RxMessage)
    Assert.Contains("10-3D-FF-FA", sent)
    Assert.Contains("10-3D-00-00", sent)

    modPublic.Map(33).Out.ID = &H42
    CType(Field(ls, "chkOut"), CheckBox).Checked = True
    Assert.False(CType(Field(ls, "chkOut"), CheckBox).Checked)
    Assert.Equal(CByte(&H42), modPublic.Map(33).Out.ID)
    Assert.Equal(CByte(0), modPublic.Map(32).Out.ID)
    grp.IsModified = False
  End Sub

  ' S1: a new group is saved to its file and read back by Build; the maps refuse to close while a
  ' group is changed, and close (hide) once it is not; a project lists its groups' files.
  <Fact>
  Public Sub Groups_NewSaveOpenProject_CloseAsksToSave()
    Fresh()
    Item("smnuVisioNew").PerformClick()
    Assert.Equal(1, Groups.Count)
    Dim grp As frmGroup = Groups(0)
    Assert.Equal("New Group", grp.Title)
    grp.AddModule(72, 66)
    grp.SetLabel(0, "Hall")
    grp.SetDescription(0, 2, "Stairs")
    Dim file As String = Path.Combine(Path.GetTempPath(), "super_" & Guid.NewGuid.ToString("N") & ".GRP")
    grp.Title = file
    Assert.True(Maps.SaveGroup(grp, False))
    Assert.False(grp.IsModified)
    Dim text As String = IO.File.ReadAllText(file)
    Assert.Contains("[DF4R]" & vbCrLf & "Address=72" & vbCrLf & "Name=Hall" & vbCrLf & "LabelNumber=4", text)

    Dim back As New frmGroup
    back.MdiParent = Maps
    back.Show()
    back.Build(text)
    Assert.Equal(1, back.DFXXNum)
    Assert.Equal(CByte(66), back.DFXX(0).ID)
    Assert.Equal(CByte(72), back.DFXX(0).Address)
    Assert.Equal("Hall", back.DFXX(0).Label)
    Assert.Equal("Stairs", back.DFXX(0).Description(2))

    Dim prj As String = Path.ChangeExtension(file, ".PRJ")
    Maps.GetType().GetField("ProjectTitle", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(Maps, prj)
    back.Title = file
    Maps.SaveProject()
    Assert.Equal(file & vbCrLf & file & vbCrLf, IO.File.ReadAllText(prj))

    ' Closing asks to save the changed group: Cancel keeps everything open, No closes unsaved.
    back.IsModified = True
    Using asked As New MsgBoxAnswer(DialogResult.Cancel)
      clsSupervisor.Close()
      Assert.Equal(1, asked.Count)
      Assert.Equal("BDTools", asked.Caption)
    End Using
    Assert.True(Maps.Visible)
    Assert.Equal(2, Groups.Count)
    Assert.True(back.IsModified)
    Using asked As New MsgBoxAnswer(DialogResult.No)
      clsSupervisor.Close()
      Pump()
      Assert.Equal(1, asked.Count)
    End Using
    Assert.False(Maps.Visible)
    Assert.Equal(0, Groups.Count)
    IO.File.Delete(file) : IO.File.Delete(prj)
  End Sub

  ' S2: add through frmGroupEdit (the toolbar button), paste a copy, change its address, edit a
  ' label, delete it.
  <Fact>
  Public Sub Modules_AddPasteChangeAddressEditLabelDelete()
    Fresh()
    Maps.NewGroup("New Group")
    Dim grp As frmGroup = Groups(0)
    grp.Activate()
    Pump()
    ' The user picks DF4R at address 72 in the module dialog and presses OK.
    Dim tmr As New Timer With {.Interval = 50}
    AddHandler tmr.Tick, Sub()
                           tmr.Stop()
                           clsSupervisor.frmEd.SetModule("DF4R")
                           clsSupervisor.frmEd.InitForm()
                           clsSupervisor.frmEd.ModuleAdd = 72
                           CType(Field(clsSupervisor.frmEd, "btnOK"), Button).PerformClick()
                         End Sub
    tmr.Start()
    Item("tsbAddModule").PerformClick()
    Assert.Equal(1, grp.DFXXNum)
    Assert.Equal(CByte(66), grp.DFXX(0).ID)
    Assert.Equal(CByte(72), grp.DFXX(0).Address)
    Assert.Equal(CByte(66), modPublic.Map(72).Out.ID)

    mdiMaps.DFXXCopy = grp.DFXX(0)
    grp.DFXX(0).Label = "Kitchen"
    Item("smnuVisioPasteModule").PerformClick()
    Assert.Equal(2, grp.DFXXNum)
    Assert.Equal("Kitchen", grp.DFXX(1).Label)
    Assert.Equal(grp.DFXX(0).Width, grp.DFXX(1).Left)

    ' Shift+click on the address label opens the edit box; Enter takes the new address.
    Dim m As Object = grp.DFXX(1)
    Raise(m, "lblDesc_DoubleClick", Field(m, "lblAdd"), EventArgs.Empty)
    Dim txt As TextBox = Field(grp, "txtGroup")
    Assert.True(txt.Visible)
    txt.Text = "73"
    Raise(grp, "txtGroup_KeyPress", txt, New KeyPressEventArgs(ChrW(13)))
    Assert.Equal(CByte(73), grp.DFXX(1).Address)
    Assert.Equal(CByte(66), modPublic.Map(73).Out.ID)

    ' Double-click on a channel label, type, Enter: the label changes and the group is modified.
    grp.IsModified = False
    Raise(m, "lblDesc_DoubleClick", Field(m, "lblDesc3"), EventArgs.Empty)
    txt.Text = "Fan"
    Raise(grp, "txtGroup_KeyPress", txt, New KeyPressEventArgs(ChrW(13)))
    Assert.Equal("Fan", grp.DFXX(1).Description(3))
    Assert.True(grp.IsModified)

    ' Delete (after the confirmation): the module goes, the rest moves up, its address leaves polling.
    grp.SubModule(1)
    clsSupervisor.UpdatePollingList()
    Assert.Equal(1, grp.DFXXNum)
    Assert.Equal(CByte(0), modPublic.Map(73).Out.ID)
    Assert.Equal(CByte(66), modPublic.Map(72).Out.ID)
  End Sub

  ' S3: Tools > From equation compiles the Editor's program (the Compile event) and builds maps.
  <Fact>
  Public Sub FromEquation_BuildsMapsFromCompiledProgram()
    Fresh()
    Dim equ As String = Path.Combine(Path.GetTempPath(), "super_" & Guid.NewGuid.ToString("N") & ".EQU")
    IO.File.WriteAllText(equ, "DF4I = ( I1 )" & vbCrLf & "DF4R = ( O72 )" & vbCrLf & "O72.1 = I1.1" & vbCrLf)
    Dim compiled As Boolean
    Dim h As clsSupervisor.CompileEventHandler = Sub()
                                                   LorvoNia.clsCompiler.Compile(equ)
                                                   compiled = True
                                                 End Sub
    AddHandler clsSupervisor.Compile, h
    Try
      Item("smnuToolsFromEquation").PerformClick()
    Finally
      RemoveHandler clsSupervisor.Compile, h
      IO.File.Delete(equ)
    End Try
    Assert.True(compiled)
    Assert.Equal(0, LorvoNia.clsCompiler.CompilerError())
    Assert.Equal(CByte(&H41), modPublic.Map(1).Inp.ID)
    Assert.Equal(CByte(&H42), modPublic.Map(72).Out.ID)
    Dim found As Integer
    For Each g As frmGroup In Groups()
      If FindModule(g, &H41, 1) IsNot Nothing Then found += 1
      If FindModule(g, &H42, 72) IsNot Nothing Then found += 1
    Next
    Assert.Equal(2, found)

    ' A DFRHT added to the map takes the names of its points when the program that defines them
    ' is compiled (the Editor's Compile then sets the descriptions).
    Dim grp As frmGroup = Groups(0)
    grp.AddModule(10, 232)
    Dim rht As Object = grp.DFXX(grp.DFXXNum - 1)
    IO.File.WriteAllText(equ, "DF4I = ( I1 )" & vbCrLf & "DEFINE DRY I13.1" & vbCrLf & "DEFINE ICE I13.2" & vbCrLf & "DEFINE SETP O11.1" & vbCrLf & "O72.1 = I1.1" & vbCrLf)
    Try
      LorvoNia.clsCompiler.Compile(equ)
    Finally
      IO.File.Delete(equ)
    End Try
    clsSupervisor.SetDescriptions()
    Assert.Equal("DRY", rht.Description(5))
    Assert.Equal("ICE", rht.Description(6))
    Assert.Equal("SETP", rht.Description(14))
    ' Opening the map names the same slots.
    grp.InitDescription(rht, 10, 232)
    Assert.Equal("ICE", rht.Description(6))
    grp.IsModified = False
  End Sub

  ' S4: Tools > From field (fast) scans the sample bus; From field (full) also reads the memories
  ' and hands the program to the Editor (the Decompile event).
  <Fact>
  Public Sub FromField_FastAndFull_ScanTheBus()
    Fresh()
    Item("smnuToolsFromFieldFast").PerformClick()
    Assert.Equal(CByte(&H41), modPublic.Map(1).Inp.ID)
    Assert.Equal(CByte(&H42), modPublic.Map(72).Out.ID)
    Assert.Equal(CByte(&HF), modPublic.DFCK(1).ID)
    Assert.Equal(CByte(&H5F), modPublic.DFCC(1).ID)
    Dim dfck As Boolean, df4r As Boolean
    For Each g As frmGroup In Groups()
      If FindModule(g, &HF, 1) IsNot Nothing Then dfck = True
      If FindModule(g, &H42, 72) IsNot Nothing Then df4r = True
    Next
    Assert.True(dfck And df4r)

    ' The scan closes the groups built before; each new, unsaved group asks to be saved (No).
    Dim built As Integer = Groups.Count
    Dim decompiled As Boolean
    Dim h As clsSupervisor.DecompileEventHandler = Sub() decompiled = True
    AddHandler clsSupervisor.Decompile, h
    Using asked As New MsgBoxAnswer(DialogResult.No)
      Item("smnuToolsFromField").PerformClick()
      Assert.Equal(built, asked.Count)
    End Using
    RemoveHandler clsSupervisor.Decompile, h
    Assert.True(decompiled)
    Assert.Equal(CByte(72), LorvoNia.clsCompiler.DFOUTMemory(72, 0))
    Assert.Equal(CByte(&H42), LorvoNia.clsCompiler.DFOUTMemory(72, 14))
    Assert.Equal(CByte(0), modPublic.Map(15).Out.ID) ' the DFCKs' memory names no output
    Assert.False(modPublic.StopPolling)
    ' The DFDM output at 85 right after the four-address DF4DV (81-84) is read too.
    Assert.Equal(CByte(&H13), LorvoNia.clsCompiler.OUTType(85))
  End Sub

  Private Sub PollUntil(ByVal done As Func(Of Boolean))
    Dim t As Integer = Environment.TickCount
    Do Until done() OrElse Environment.TickCount - t > 5000
      Pump(20)
    Loop
  End Sub

  ' S5: polling shows the inputs of DF4I 1 (1 and 3 on in the sample bus); a click on a DF4R
  ' output switches it on the bus and the control shows it; the DFCK control sets the time.
  <Fact>
  Public Sub Polling_ShowsStates_ClickSwitchesOutput_DFCKSetsTime()
    Fresh()
    Maps.NewGroup("New Group")
    Dim grp As frmGroup = Groups(0)
    grp.AddModule(1, &H41)
    grp.AddModule(72, &H42)
    grp.AddModule(1, &HF)
    Dim df4i As Object = grp.DFXX(0), df4r As Object = grp.DFXX(1), ck As Object = grp.DFXX(2)
    clsSupervisor.Enabled = True
    PollUntil(Function() modPublic.Map(1).Inp.Status = 5)
    Assert.Equal(Color.Red, CType(Field(df4i, "shpIN1"), Object).FillGradientColor)
    Assert.Equal(Color.Lime, CType(Field(df4i, "shpIN2"), Object).FillGradientColor)
    Assert.Equal(Color.Red, CType(Field(df4i, "shpIN3"), Object).FillGradientColor)

    Dim out2 As Object = Field(df4r, "shpOUT2")
    Raise(df4r, "shpOUT_MouseDown", out2, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
    PollUntil(Function() (modPublic.Map(72).Out.Status And 2) <> 0)
    Assert.Equal(Color.Red, out2.FillGradientColor)
    Raise(df4r, "shpOUT_MouseDown", out2, New MouseEventArgs(MouseButtons.Right, 1, 1, 1, 0))
    PollUntil(Function() (modPublic.Map(72).Out.Status And 2) = 0)
    Assert.Equal(Color.Lime, out2.FillGradientColor)

    ' Double-click the hour, type 7, Enter: the clock module takes 07:mm and the poll shows it.
    Dim hh As Label = Field(ck, "lblHH")
    Raise(ck, "lblTime_DoubleClick", hh, EventArgs.Empty)
    Dim box As TextBox = Field(ck, "txtOut")
    box.Text = "7"
    Raise(ck, "txtOut_KeyPress", box, New KeyPressEventArgs(ChrW(13)))
    PollUntil(Function() (modPublic.DFCK(1).MinuteOfTheWeek Mod 1440) \ 60 = 7)
    Assert.Equal(7, (modPublic.DFCK(1).MinuteOfTheWeek Mod 1440) \ 60)
    Assert.Equal("07", hh.Text)
    grp.IsModified = False
  End Sub

  ' A DFCT setpoint typed above the range (7000 degrees) is sent as the top raw value, and the
  ' write gives the driver back to the screen that held it before.
  <Fact>
  Public Sub Setpoint_AboveRange_SendsTheLimit_KeepsTheDriverLock()
    Fresh()
    Maps.NewGroup("New Group")
    Dim grp As frmGroup = Groups(0)
    grp.AddModule(55, &H9F)
    Dim ct As Object = grp.DFXX(0)
    Raise(ct, "lblOut_DoubleClick", Field(ct, "lblOut1"), EventArgs.Empty)
    Dim box As TextBox = Field(ct, "txtOut")
    box.Text = "7000"
    clsDriver.Locked = Maps.Handle
    Try
      Raise(ct, "txtOut_KeyPress", box, New KeyPressEventArgs(ChrW(13)))
      Assert.Equal(Maps.Handle, clsDriver.Locked)
    Finally
      clsDriver.Locked = IntPtr.Zero
    End Try
    clsDriver.Transmit(&H31, 56, &H33, &H33)
    clsDriver.Process()
    Assert.Equal(CByte(&HFF), clsDriver.RxData(2))
    Assert.Equal(CByte(&HFF), clsDriver.RxData(3))
    clsDriver.Transmit(&H10, 56, 0, 0) : clsDriver.Process()
    grp.IsModified = False
  End Sub

  ' Ticking a DFCC2's output while a DF4R holds that output slot is refused and leaves the DF4R's
  ' claim and fail count in the map.
  <Fact>
  Public Sub OutputTick_SlotOfAnotherModule_KeepsItsClaim()
    Fresh()
    Maps.NewGroup("New Group")
    Dim grp As frmGroup = Groups(0)
    grp.AddModule(200, &H42)
    grp.AddModule(200, 185)
    Dim cc As Object = grp.DFXX(1)
    modPublic.Map(200).Out.Fail = 2
    cc.Checked(1) = True
    Assert.False(cc.Checked(1))
    Assert.Equal(CByte(&H42), modPublic.Map(200).Out.ID)
    Assert.Equal(CByte(2), modPublic.Map(200).Out.Fail)
    grp.IsModified = False
  End Sub

  ' S6: zoom doubles the modules, labels off narrows them, windows tile, Comm disable closes the
  ' port and the poll stops.
  <Fact>
  Public Sub ZoomLabelsWindowsComm()
    Fresh()
    Maps.NewGroup("New Group")
    Maps.NewGroup("New Group")
    Dim g1 As frmGroup = Groups(0), g2 As frmGroup = Groups(1)
    g1.AddModule(72, &H42)
    Dim w As Integer = g1.DFXX(0).Width
    Item("smnuZoomIn").PerformClick()
    Assert.Equal(2 * w, g1.DFXX(0).Width)
    Item("smnuZoomOut").PerformClick()
    Assert.Equal(w, g1.DFXX(0).Width)
    Item("smnuZoomHideLabels").PerformClick()
    Assert.True(g1.DFXX(0).Width < w)
    Assert.False(g1.LabelVisible)
    Item("smnuZoomShowLabels").PerformClick()
    Assert.Equal(w, g1.DFXX(0).Width)
    Item("smnuWindowsTileHorizontal").PerformClick()
    Assert.Equal(0, Math.Min(g1.Top, g2.Top))
    Assert.Equal(Math.Min(g1.Top, g2.Top) + If(g1.Top < g2.Top, g1.Height, g2.Height), Math.Max(g1.Top, g2.Top))
    ' In a narrowed window, dragging the scroll bar's thumb fully to the right shows the last of
    ' many modules.
    g1.Width = 120
    For a As Integer = 73 To 192
      g1.AddModule(CByte(a), &H42)
    Next
    Dim scr As Object = Field(g1, "scrGroup"), thumb As Object = Field(scr, "pctCursor")
    Raise(scr, "pctCursor_MouseDown", thumb, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    Raise(scr, "pctCursor_MouseMove", thumb, New MouseEventArgs(MouseButtons.Left, 0, 5000, 0, 0))
    Raise(scr, "pctCursor_MouseUp", thumb, New MouseEventArgs(MouseButtons.Left, 1, 5000, 0, 0))
    Assert.Equal(120, scr.Value)
    Assert.Equal(-g1.DFXX(120).Left, Field(g1, "pnlGroup").Left)
    Item("smnuCommDisable").PerformClick()
    Assert.False(DXPDriver.clsDriver.PortOpen)
    DXPDriver.clsDriver.ComSettings = "COM1:115200,N,8,1"
    Assert.True(DXPDriver.clsDriver.PortOpen)
    g1.IsModified = False : g2.IsModified = False
  End Sub

  ' S7: Tools > DFCC Monitor and Data Monitor list what the poll has stored.
  <Fact>
  Public Sub Monitors_ShowPolledValues()
    Fresh()
    modPublic.Map(72).Out.ID = &H42
    modPublic.Map(72).Out.Status = &H13
    modPublic.DFCC(1).ID = &H5F
    modPublic.DFCC(1).PPower = 1234
    Item("smnuToolsDFCCMonitor").PerformClick()
    Item("smnuToolsDataMonitor").PerformClick()
    Dim cc As frmDFCC = Nothing, mon As frmMonitor = Nothing
    For Each f As Form In Application.OpenForms
      If TypeOf f Is frmDFCC Then cc = f
      If TypeOf f Is frmMonitor Then mon = f
    Next
    Assert.NotNull(cc) : Assert.NotNull(mon)
    Assert.False(cc.IsMdiChild)
    Dim row As ListViewItem = CType(Field(cc, "lvDFCC"), ListView).Items(0)
    Assert.Equal("1", row.SubItems(0).Text)
    Assert.Equal("1234", row.SubItems(2).Text)
    Dim found As ListViewItem = Nothing
    For Each r As ListViewItem In CType(Field(mon, "lvMonitor"), ListView).Items
      If r.Text = "72" Then found = r
    Next
    Assert.Equal("DF4R", found.SubItems(4).Text)
    Assert.Equal("13", found.SubItems(5).Text)
    cc.Close() : mon.Close()
  End Sub

  ' S8: an end-of-line test group holds the test module (with the device id) and the device.
  <Fact>
  Public Sub EndOfLineTest_GroupHoldsTesterAndDevice()
    Fresh()
    clsSupervisor.EndOfLineTestMode = True
    Try
      ' The test menu is there only when the flag is set as the maps window loads.
      Using m As New mdiMaps
        m.Show()
        Assert.True(FindItem(m.MainMenuStrip.Items, "mnuCollaudo").Available)
        m.Hide()
      End Using
      Item("smnuCollaudoDF4R").PerformClick()
      Dim grp As frmGroup = Nothing
      For Each g As frmGroup In Groups()
        If g.Title.StartsWith("TEST ") Then grp = g
      Next
      Assert.NotNull(grp)
      Assert.IsType(Of ucTest)(grp.DFXX(0))
      Assert.Equal(CByte(&H42), CType(grp.DFXX(0), ucTest).DUT_ID)
      Assert.Equal(CByte(&H42), grp.DFXX(1).ID)
      Assert.False(grp.IsModified)
    Finally
      clsSupervisor.EndOfLineTestMode = False
    End Try
  End Sub

  ' Group file rules: positions, zoom, label visibility (255 = shown), modules in order with name,
  ' labels up to LabelNumber; an unknown module adds nothing.
  <Fact>
  Public Sub GroupFile_ParseRules()
    Fresh()
    Dim grp As New frmGroup
    grp.MdiParent = Maps
    grp.Show()
    grp.Build("Left=10" & vbCrLf & "Top=20" & vbCrLf & "Width=300" & vbCrLf & "Height=200" & vbCrLf & "Zoom=1" & vbCrLf & "LabelVisible=0" & vbCrLf &
              "[DF4I]" & vbCrLf & "Address=1" & vbCrLf & "Name=Entry" & vbCrLf & "LabelNumber=4" & vbCrLf & "Label1=Door" & vbCrLf & "Label4=Bell" & vbCrLf &
              "[NOSUCH]" & vbCrLf & "Address=5" & vbCrLf &
              "[DF2R]" & vbCrLf & "Address=71" & vbCrLf & "Name=Pump" & vbCrLf & "LabelNumber=1" & vbCrLf & "Label1=Main" & vbCrLf & "Label2=Never" & vbCrLf)
    Assert.Equal(10, grp.Left)
    Assert.Equal(20, grp.Top)
    Assert.False(grp.LabelVisible)
    Assert.Equal(2, grp.DFXXNum)
    Assert.Equal(CByte(&H41), grp.DFXX(0).ID)
    Assert.Equal("Entry", grp.DFXX(0).Label)
    Assert.Equal("Door", grp.DFXX(0).Description(1))
    Assert.Equal("Bell", grp.DFXX(0).Description(4))
    Assert.Equal(CByte(&H22), grp.DFXX(1).ID)
    Assert.Equal(CByte(71), grp.DFXX(1).Address)
    Assert.Equal("Pump", grp.DFXX(1).Label)
    Assert.Equal("Main", grp.DFXX(1).Description(1))
    Assert.Equal("OUT2", grp.DFXX(1).Description(2))
    Assert.Contains("LabelVisible=0" & vbCrLf, grp.Description)
    ' Sub-modules (a DF8RIT's 42, a DFANA-M's 245) are saved under names of their own and reopen as themselves.
    grp.AddModule(114, 42)
    grp.AddModule(110, 245)
    Dim again As New frmGroup With {.MdiParent = Maps}
    again.Show()
    again.Build(grp.Description)
    Assert.Equal(CByte(42), again.DFXX(2).ID)
    Assert.Equal(CByte(245), again.DFXX(3).ID)
    again.IsModified = False
    again.Close()
    grp.IsModified = False
    grp.Close()
    ' A last line with no line break keeps its last character.
    Dim last As New frmGroup With {.MdiParent = Maps}
    last.Show()
    last.Build("[DF4I]" & vbCrLf & "Address=1" & vbCrLf & "LabelNumber=1" & vbCrLf & "Label1=Door")
    Assert.Equal("Door", last.DFXX(0).Description(1))
    last.IsModified = False
    last.Close()
  End Sub

  ' Poll replies: B0/B1 store the status (high, low) and refresh the control; an unanswered poll
  ' (00 .. F0) counts failures and marks the module after the fourth; EA/E8 are a DFCK's time and
  ' date; B3 fills the DFCC field chosen by the poll index.
  <Fact>
  Public Sub PollReplies_AreDecoded()
    Fresh()
    Maps.NewGroup("New Group")
    Dim grp As frmGroup = Groups(0)
    grp.AddModule(72, &H42)
    Dim shp As Object = Field(grp.DFXX(0), "shpModule")
    Dim reply = Sub(a As Integer, b0 As Byte, b1 As Byte, b2 As Byte, b3 As Byte)
                  clsSupervisor.PollAddress = a
                  clsDriver.RxData(0) = b0 : clsDriver.RxData(1) = b1 : clsDriver.RxData(2) = b2 : clsDriver.RxData(3) = b3
                  clsSupervisor.UpdateMaps()
                End Sub
    reply(256 + 72, &HB1, 72, &H1, &H4)
    Assert.Equal(CUShort(&H104), modPublic.Map(72).Out.Status)
    Assert.Equal(Color.Red, Field(grp.DFXX(0), "shpOUT3").FillGradientColor)
    For n As Integer = 1 To 3
      reply(256 + 72, 0, 0, 0, &HF0)
    Next
    Assert.Equal(CByte(3), modPublic.Map(72).Out.Fail)
    Assert.Equal(Color.Green, shp.BackColor)
    reply(256 + 72, 0, 0, 0, &HF0)
    Assert.Equal(CByte(4), modPublic.Map(72).Out.Fail)
    Assert.Equal(Color.Red, shp.BackColor)
    reply(256 + 72, &HB1, 72, 0, 0)
    Assert.Equal(CByte(0), modPublic.Map(72).Out.Fail)
    Assert.Equal(Color.Green, shp.BackColor)
    ' B0 for an address no group polls is ignored.
    reply(5, &HB0, 5, 0, 1)
    Assert.Equal(CUShort(0), modPublic.Map(5).Inp.Status)
    ' An output fault at the last address of a DFCT (five outputs) or a DFTZ (four) marks that
    ' output; a ticked DFCC2's output fault marks its outputs.
    grp.AddModule(150, &H9F)
    grp.AddModule(160, &H59)
    grp.AddModule(200, 185)
    grp.DFXX(3).Checked(1) = True
    For n As Integer = 1 To 4
      reply(256 + 154, 0, 0, 0, &HF0)
      reply(256 + 163, 0, 0, 0, &HF0)
      reply(256 + 200, 0, 0, 0, &HF0)
    Next
    Assert.Equal(Color.Red, Field(grp.DFXX(1), "shpModule8").BackColor)
    Assert.Equal(Color.Red, Field(grp.DFXX(2), "shpModule7").BackColor)
    Assert.Equal(Color.Red, Field(grp.DFXX(3), "shpModule2").BackColor)

    ' The clock and meter values are kept even with no group open (the monitors read them).
    grp.IsModified = False
    grp.Close()
    modPublic.DFCK(2).ID = &HF
    reply(514, &HEA, &H43, &H10, &H20)
    reply(515, &HE8, &H43, &H23, &H28)
    Assert.Equal(&H1020, modPublic.DFCK(2).MinuteOfTheWeek)
    Assert.Equal(&H2328, modPublic.DFCK(2).DayOfTheCentury)
    modPublic.DFCC(9).ID = &H5F
    reply(528 + 8 * 7 + 2, &HB3, &HD3, &H1, &H2)
    Assert.Equal(&H102, modPublic.DFCC(9).QPower)
  End Sub
End Class
