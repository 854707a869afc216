Imports Program

''' <summary>
''' The Program menu's larger configuration forms (DFH/DFPW, DF-APP, DFCK III, DFCC, DFANA, DFANAM,
''' DFART, DFDALI, DFDALI64, DFMBC) through clsProgram against the DXPDriver stand-in's sample bus:
''' read a module, change it, program it, read it back, and the rules the forms rest on.
''' </summary>
Public Class ProgramConfigTests

    Private Shared Function Ctl(ByVal f As Form, ByVal name As String) As Control
        Return f.Controls.Find(name, True)(0)
    End Function

    Private Shared Sub Click(ByVal f As Form, ByVal name As String)
        CType(Ctl(f, name), Button).PerformClick()
    End Sub

    Private Shared Function Status(ByVal f As Form) As String
        Return Ctl(f, "lblStatus").Text
    End Function

    ' Runs one of the form's own event handlers, as its Handles clause would.
    Private Shared Sub Handler(ByVal f As Object, ByVal name As String, ByVal ParamArray args() As Object)
        f.GetType().GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(f, args)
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

    ' Answers the form's next file dialog with path from a timer running inside the dialog's modal
    ' loop (Mono's FileDialog), then returns once the form's button has run.
    Private Shared Sub ClickWithFile(ByVal f As Form, ByVal button As String, ByVal dialog As String, ByVal path As String)
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic
        Dim pi As Reflection.PropertyInfo = f.GetType().GetProperty(dialog, flags)
        Dim dlg As FileDialog = CType(If(pi IsNot Nothing, pi.GetValue(f, Nothing), f.GetType().GetField(dialog, flags).GetValue(f)), FileDialog)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim dlgForm As Form = CType(GetType(FileDialog).GetField("form", flags).GetValue(dlg), Form)
                               If dlgForm Is Nothing OrElse Not dlgForm.Visible Then Return
                               t.Stop()
                               CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dlg), ComboBox).Text = path
                               CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dlg), Button).PerformClick()
                           End Sub
        t.Start()
        Click(f, button)
        t.Dispose()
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
        ' DFPW 2: no memory access; the map and the counts give the power units (50 a unit).
        clsProgram.ShowDFH(&HF1)
        Assert.False(Ctl(f, "btnProgram").Visible)
        Ctl(f, "txtDFAPP").Text = "2"
        Assert.EndsWith("1 (41)", Status(f))
        Ctl(f, "txtDFAPP").Text = "3"
        Assert.EndsWith("2 (61)", Status(f))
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
        EditCell(f, "dgvDFCC", 4, 0, "300")
        Ctl(f, "txtDelayTh1").Text = "1500"
        Click(f, "btnProgram")
        Assert.Equal("Programming done", Status(f))
        grid(1, 0).Value = ""
        Ctl(f, "txtDelayTh1").Text = "0"
        Click(f, "btnRead")
        Assert.Equal("V12.3", grid(1, 0).Value)
        Assert.Equal("255", grid(4, 0).Value)
        Assert.Equal("1500", Ctl(f, "txtDelayTh1").Text)
        ' To the equation and back through the compiler.
        Dim equ As String = ""
        Dim h As clsProgram.InsertEquEventHandler = Sub(s As String) equ &= s
        AddHandler clsProgram.InsertEqu, h
        Click(f, "btnWriteEqu")
        RemoveHandler clsProgram.InsertEqu, h
        Assert.Contains("DFCC1.1 = (PUMP    ), V12.3, 0, 0, 255, P1" & vbCrLf, equ)
        Assert.Contains("DFCC1.W = 1500, ", equ)
        ' The Editor saves its text there before the form compiles it (My.Application.Info.DirectoryPath).
        IO.File.WriteAllText(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(clsProgram).Assembly.Location), "BDTools.Tmp"), equ)
        grid(1, 0).Value = ""
        Ctl(f, "txtDelayTh1").Text = "0"
        Click(f, "btnReadEqu")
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
        ' Program builds the image, puts the module in boot mode, writes the flash and waits for
        ' the module to answer again.
        Ctl(f, "txtAdd").Text = "70"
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
        ClickWithFile(f, "btnSave", "dlgSave", file & "2")
        ClickWithFile(f, "btnLoad", "dlgOpen", file)
        Assert.Equal(n, cmds.Items.Count)
        Assert.StartsWith("   3.2  >> ", CStr(cmds.Items(n - 1)))
        ' Saved again, so closing the form asks nothing.
        ClickWithFile(f, "btnSave", "dlgSave", file)
        IO.File.Delete(file)
        IO.File.Delete(file & "2")
        f.Hide()
    End Sub

End Class
