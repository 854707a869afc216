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
        IO.File.WriteAllText(IO.Path.Combine(New Microsoft.VisualBasic.ApplicationServices.ApplicationBase().Info.DirectoryPath, "BDTools.Tmp"), equ)
        grid(1, 0).Value = ""
        Ctl(f, "txtDelayTh1").Text = "0"
        Click(f, "btnReadEqu")
        Assert.Equal("V12.3", grid(1, 0).Value)
        Assert.Equal("1500", Ctl(f, "txtDelayTh1").Text)
        f.Hide()
    End Sub

End Class
