Imports Program
Imports Tests.ProgramTests

''' <summary>
''' The Program menu's configuration forms not covered by ProgramTests (DFH/DFPW, DF-APP, DFCC, DFART,
''' the DFANA-M preset and the DFDALI64 equation) through clsProgram against the DXPDriver stand-in's
''' sample bus and the project's compiler: read, change, program, read back, to and from the
''' equation, and the rules the forms rest on.
''' </summary>
Public Class ProgramConfigTests

    ' Each test starts from the forms as the program first shows them: the shared instances keep what
    ' another test left in them.
    Public Sub New()
        clsProgram.frmANAM = New frmDFANAMCfg
        clsProgram.frmDALI64 = New frmDFDALI64Cfg
    End Sub

    Private Shared Function Mouse(ByVal b As MouseButtons, ByVal col As Integer, ByVal row As Integer) As DataGridViewCellMouseEventArgs
        Return New DataGridViewCellMouseEventArgs(col, row, 0, 0, New MouseEventArgs(b, 1, 0, 0, 0))
    End Function

    ' Edits a grid cell as the user does: double click, type, Enter.
    Private Shared Sub EditCell(ByVal f As Form, ByVal grid As String, ByVal col As Integer, ByVal row As Integer, ByVal value As String)
        Handler(f, grid & "_CellDoubleClick", Ctl(f, grid), New DataGridViewCellEventArgs(col, row))
        Ctl(f, "txtValue").Text = value
        Handler(f, "txtValue_KeyPress", Ctl(f, "txtValue"), New KeyPressEventArgs(ChrW(13)))
    End Sub

    ' The Editor's side of the Compile/Decompile events: its text is compiled into the project, and
    ' the project is decompiled into its text.
    Private Shared EditorText As String
    Private Shared ReadOnly EditorFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "prog7b-" & Guid.NewGuid().ToString("N") & ".equ")

    Private Shared Sub EditorCompile(ByVal showResult As Boolean)
        IO.File.WriteAllText(EditorFile, EditorText)
        LorvoNia.clsCompiler.Compile(EditorFile, False)
    End Sub

    Private Shared Sub EditorDecompile()
        EditorText = LorvoNia.clsCompiler.Decompile()
    End Sub

    Private Shared Sub EditorEvents(ByVal attach As Boolean)
        If attach Then
            AddHandler clsProgram.CompileEqu, AddressOf EditorCompile
            AddHandler clsProgram.DecompileEqu, AddressOf EditorDecompile
        Else
            RemoveHandler clsProgram.CompileEqu, AddressOf EditorCompile
            RemoveHandler clsProgram.DecompileEqu, AddressOf EditorDecompile
            IO.File.Delete(EditorFile)
        End If
    End Sub

    <Fact>
    Public Sub DFH_PlaceModulesProgramClearReadBack_DFPWCountsUnits()
        clsProgram.ShowDFH(&HE0)
        Dim f As Form = clsProgram.frmDFH
        Dim grid As DataGridView = CType(Ctl(f, "dgvConf"), DataGridView)
        Click(f, "btnClear")
        ' Pick DF4I and DF4R from the palette and place them at address 5 (input and output).
        Handler(f, "lblDFXXX_Click", Ctl(f, "lblDF4I"), EventArgs.Empty)
        Handler(f, "dgvConf_CellMouseUp", grid, Mouse(MouseButtons.Left, 0, 4))
        Handler(f, "lblDFXXX_Click", Ctl(f, "lblDF4R"), EventArgs.Empty)
        Handler(f, "dgvConf_CellMouseUp", grid, Mouse(MouseButtons.Left, 1, 4))
        Click(f, "btnProgram")
        Assert.Equal("", Status(f))
        Click(f, "btnClear")
        Assert.Equal("-", grid(0, 4).Value)
        Click(f, "btnRead")
        Assert.Equal("DF4I", grid(0, 4).Value)
        Assert.Equal("DF4R", grid(1, 4).Value)
        ' A right click clears the cell.
        Handler(f, "dgvConf_CellMouseUp", grid, Mouse(MouseButtons.Right, 1, 4))
        Assert.Equal("-", grid(1, 4).Value)
        ' The map from the project's declarations, and back into them.
        EditorText = "DF4I = ( I1 )" & vbCrLf & "DF4R = ( O72 )" & vbCrLf
        EditorEvents(True)
        Try
            Click(f, "btnFromEqu")
            Assert.Equal(0, LorvoNia.clsCompiler.CompilerError())
            Assert.Equal("DF4I", grid(0, 0).Value)
            Assert.Equal("DF4R", grid(1, 71).Value)
            Assert.Equal("-", grid(0, 4).Value)
            Handler(f, "lblDFXXX_Click", Ctl(f, "lblDF2R"), EventArgs.Empty)
            Handler(f, "dgvConf_CellMouseUp", grid, Mouse(MouseButtons.Left, 1, 70))
            Click(f, "btnToEqu")
            Assert.Contains("DF2R = ( O71 )", EditorText)
            Assert.Contains("DF4R = ( O72 )", EditorText)
        Finally
            EditorEvents(False)
        End Try
        ' DFPW 2: no memory access; the map (three modules of weight 1) and the counts (20 a DF-APP)
        ' give the power units, 50 a unit rounded up.
        clsProgram.ShowDFH(&HF1)
        Assert.False(Ctl(f, "btnProgram").Visible)
        Ctl(f, "txtDFAPP").Text = "2"
        Assert.EndsWith("1 (43)", Status(f))
        Ctl(f, "txtDFAPP").Text = "3"
        Assert.EndsWith("2 (63)", Status(f))
        ' Closing only hides the shared form, so the menu can show it again.
        f.Close()
        clsProgram.ShowDFH(&HE0)
        Assert.True(Ctl(f, "btnProgram").Visible)
        f.Hide()
    End Sub

    <Fact>
    Public Sub DFAPP_ProgramsAddressMaskGatewayAndPort_ValuesClamped()
        clsProgram.ShowDFAPP()
        Dim f As Form = clsProgram.frmDFApp
        Dim ifc As String = DXPDriver.clsDriver.DFInterface
        ' Only through the DF-APP interface with remote IP.
        DXPDriver.clsDriver.DFInterface = "DFH"
        Assert.Equal("Select the DF-APP interface with remote IP enabled first", ClickAnswering(f, "btnProgram", "OK"))
        DXPDriver.clsDriver.DFInterface = "DFAPP"
        DXPDriver.clsDriver.RemoteIPEnabled = True
        Try
            ' An octet above 255 and a port above 65535 are clamped when the box is left.
            Ctl(f, "txtIP3").Text = "300"
            Handler(f, "txtIP_LostFocus", Ctl(f, "txtIP3"), EventArgs.Empty)
            Assert.Equal("255", Ctl(f, "txtIP3").Text)
            Ctl(f, "txtIPPort").Text = "70000"
            Handler(f, "txtIPPort_LostFocus", Ctl(f, "txtIPPort"), EventArgs.Empty)
            Assert.Equal("65535", Ctl(f, "txtIPPort").Text)
            ' The port goes out high byte first, at indexes 13 and 14.
            Ctl(f, "txtIP3").Text = "77"
            Ctl(f, "txtIPPort").Text = "4660"
            DXPDriver.clsDriver.FlushRxBuffer()
            DXPDriver.clsDriver.QueueSpy(True)
            Click(f, "btnProgram")
            DXPDriver.clsDriver.QueueSpy(False)
            Assert.Equal("Programming done", Status(f))
            Dim sent As String = BitConverter.ToString(DXPDriver.clsDriver.RxMessage)
            Assert.Contains("01-00-04-4D", sent)
            Assert.Contains("01-00-0D-12", sent)
            Assert.Contains("01-00-0E-34", sent)
        Finally
            DXPDriver.clsDriver.DFInterface = ifc
            DXPDriver.clsDriver.RemoteIPEnabled = False
            f.Hide()
        End Try
    End Sub

    <Fact>
    Public Sub DFCC_ReadChangeProgramReadBack_ToAndFromEquation()
        clsProgram.ShowDFCC()
        Dim f As Form = clsProgram.frmCC
        Dim grid As DataGridView = CType(Ctl(f, "dgvDFCC"), DataGridView)
        Ctl(f, "txtAdd").Text = "1"
        Click(f, "btnRead")
        Assert.Equal("", Status(f))
        EditCell(f, "dgvDFCC", 0, 0, "PUMP")
        EditCell(f, "dgvDFCC", 1, 0, "v12.3")
        EditCell(f, "dgvDFCC", 4, 0, "300") ' a byte: kept at 255
        EditCell(f, "dgvDFCC", 5, 0, "V7.2") ' a V command keeps bit 7 in the module
        Ctl(f, "txtDelayTh1").Text = "1500"
        Click(f, "btnProgram")
        Assert.Equal("Programming done", Status(f))
        grid(1, 0).Value = ""
        Ctl(f, "txtDelayTh1").Text = "0"
        Click(f, "btnRead")
        Assert.Equal("V12.3", grid(1, 0).Value)
        Assert.Equal("255", grid(4, 0).Value)
        Assert.Equal("1500", Ctl(f, "txtDelayTh1").Text)
        Assert.Equal("V7.2", grid(5, 0).Value)
        grid(5, 0).Value = ""
        ' A load that is not V or O address.point is refused with the row named.
        grid(1, 2).Value = "X5.1"
        Assert.Equal("Wrong load point (V or O, address 1-255, point 1-4) in row 3", ClickAnswering(f, "btnProgram", "OK"))
        grid(1, 2).Value = ""
        ' To the equation and back through the compiler.
        Dim equ As String = ""
        Dim h As clsProgram.InsertEquEventHandler = Sub(s As String) equ &= s
        AddHandler clsProgram.InsertEqu, h
        Click(f, "btnWriteEqu")
        RemoveHandler clsProgram.InsertEqu, h
        Assert.Contains("DFCC1.1 = (PUMP    ), V12.3, 0, 0, 255, P1" & vbCrLf, equ)
        Assert.Contains("DFCC1.W = 1500, ", equ)
        ' The Editor saves its text there before the form compiles it (My.Application.Info.DirectoryPath).
        Dim tmp As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(clsProgram).Assembly.Location), "BDTools.Tmp")
        IO.File.WriteAllText(tmp, equ)
        grid(1, 0).Value = ""
        Ctl(f, "txtDelayTh1").Text = "0"
        Click(f, "btnReadEqu")
        IO.File.Delete(tmp)
        Assert.Equal("V12.3", grid(1, 0).Value)
        Assert.Equal("1500", Ctl(f, "txtDelayTh1").Text)
        f.Hide()
    End Sub

    <Fact>
    Public Sub DFANAM_ID_DFCC2PresetProgramsReadBack()
        clsProgram.ShowDFANAM()
        Dim f As Form = clsProgram.frmANAM
        Dim lst As ListBox = CType(Ctl(f, "lstDefault"), ListBox)
        Ctl(f, "txtAdd").Text = "109"
        Click(f, "btnID")
        Assert.Equal("DFANA-M - Ver.: 4.1", Status(f))
        ' The DFCC2 preset fills slots 0-8 with the readings a DFCC2 takes (list entries 14 ... 42).
        Click(f, "btnDFCC2")
        Assert.Equal("Hz", Ctl(f, "txtMemorize0").Text)
        Click(f, "btnProgram")
        Assert.Equal("Programming done", Status(f))
        Click(f, "btnDefault")
        Click(f, "btnRead")
        Assert.Equal(CStr(lst.Items(14)), Ctl(f, "txtMemorize0").Text)
        Assert.Equal(CStr(lst.Items(4)), Ctl(f, "txtMemorize1").Text)
        Assert.Equal(CStr(lst.Items(42)), Ctl(f, "txtMemorize8").Text)
        Assert.Equal("", Ctl(f, "txtMemorize9").Text)
        f.Hide()
    End Sub

    <Fact>
    Public Sub DFART_MapCommandBuildAndFlash_SaveLoadRoundTrip()
        clsProgram.ShowDFART()
        Dim f As Form = clsProgram.frmART
        Dim cmds As ListBox = CType(Ctl(f, "lstCommands"), ListBox)
        ' Input 3.2 sends the controller's second command; the next free point is offered.
        Ctl(f, "txtCmdAdd").Text = "3"
        Ctl(f, "txtCmdPoint").Text = "2"
        CType(Ctl(f, "lstCmdOn"), ListBox).SelectedIndex = 1
        Handler(f, "lstCmdOn_DoubleClick", Ctl(f, "lstCmdOn"), EventArgs.Empty)
        Dim n As Integer = cmds.Items.Count
        Assert.StartsWith("   3.2  >> ", CStr(cmds.Items(n - 1)))
        Assert.Equal("3", Ctl(f, "txtCmdAdd").Text)
        Assert.NotEqual("2", Ctl(f, "txtCmdPoint").Text)
        Ctl(f, "txtAdd").Text = "70"
        Click(f, "btnID")
        Assert.Equal("DFART - Ver.: 4.1", Status(f))
        ' Program builds the image, puts the module in boot mode, writes the flash and waits for
        ' the module to answer again.
        Click(f, "btnProgram")
        Assert.Equal("Flash programmed and verified", Status(f))
        ' An address whose zones pass 255 is refused before anything is sent.
        Ctl(f, "txtAdd").Text = "255"
        Click(f, "btnProgram")
        Assert.StartsWith("Too many addresses: ", Status(f))
        ' Save, add one more input, save that too, then load the first project back.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "prog7b-" & Guid.NewGuid().ToString("N") & ".art")
        ClickWithFile(f, "btnSave", "dlgSave", file)
        Handler(f, "lstCmdOn_DoubleClick", Ctl(f, "lstCmdOn"), EventArgs.Empty)
        Assert.True(cmds.Items.Count > n)
        ClickWithFile(f, "btnSave", "dlgSave", file & "2.art")
        ClickWithFile(f, "btnLoad", "dlgOpen", file)
        Assert.Equal(n, cmds.Items.Count)
        Assert.StartsWith("   3.2  >> ", CStr(cmds.Items(n - 1)))
        ' Saved again, so closing the form asks nothing.
        ClickWithFile(f, "btnSave", "dlgSave", file & "3.art")
        For Each x As String In New String() {file, file & "2.art", file & "3.art"}
            IO.File.Delete(x)
        Next
        f.Hide()
    End Sub

    <Fact>
    Public Sub DFDALI64_ToEquationAndBack_WrongInputShowsMessage()
        clsProgram.ShowDFDALI64()
        Dim f As Form = clsProgram.frmDALI64
        Dim iv As DataGridView = CType(Ctl(f, "dgvIV"), DataGridView)
        ' The project declares the DFDALI64 at 93 and a DF4I at 5.
        EditorText = "DF4I = ( I5 )" & vbCrLf & "DFDALI64 = ( O93 )" & vbCrLf
        EditorEvents(True)
        Try
            EditorCompile(False)
            Assert.Equal(0, LorvoNia.clsCompiler.CompilerError())
            Ctl(f, "txtAdd").Text = "93"
            Click(f, "btnRead")
            Assert.Equal("", Status(f))
            ' On the IV page, input 5.2 sets group 3 to level 50.
            Dim page As TabPage = CType(Ctl(f, "tpgIV"), TabPage)
            Dim tabs As TabControl = CType(page.Parent, TabControl)
            Dim shown As Integer = tabs.SelectedIndex
            tabs.SelectedTab = page
            iv(0, 0).Value = "5.2" : iv(1, 0).Value = "M" : iv(2, 0).Value = "3" : iv(3, 0).Value = "50"
            Click(f, "btnToEqu")
            Assert.Contains("DALI93.3 = M(50)I5.2", EditorText)
            iv(0, 0).Value = "" : iv(1, 0).Value = "" : iv(2, 0).Value = "" : iv(3, 0).Value = ""
            Click(f, "btnFromEqu")
            Assert.Equal(0, LorvoNia.clsCompiler.CompilerError())
            Assert.Equal("5.2", iv(0, 0).Value)
            Assert.Equal("M", iv(1, 0).Value)
            Assert.Equal("3", iv(2, 0).Value)
            Assert.Equal("50", iv(3, 0).Value)
            ' An input without its point is refused with the form's message; the text is kept.
            iv(0, 0).Value = "5"
            EditorText = ""
            Click(f, "btnToEqu")
            Assert.Equal("", EditorText)
            Assert.Equal("Missing point", Status(f))
            iv(0, 0).Value = ""
            tabs.SelectedIndex = shown
            ' A blank address reads no module; the lock goes back to its owner, or is released by a poll.
            Ctl(f, "txtAdd").Text = ""
            DXPDriver.clsDriver.Locked = New IntPtr(1)
            Click(f, "btnID")
            Assert.Equal(New IntPtr(1), DXPDriver.clsDriver.Locked)
            Assert.Equal("No answer from module 0", Status(f))
            Handler(f, "tmrPoll_Tick", f, EventArgs.Empty)
            Assert.Equal(IntPtr.Zero, DXPDriver.clsDriver.Locked)
            Ctl(f, "txtAdd").Text = "93"
        Finally
            EditorEvents(False)
        End Try
        f.Hide()
    End Sub

End Class
