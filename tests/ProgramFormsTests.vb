Imports System.IO
Imports LorvoNia
Imports Program
Imports DXPDriver

''' <summary>
''' The Program menu's own jobs (Program, Read, DFTS, DFDMX, DFCT scheduler, Import DF-APP) through
''' clsProgram's forms, against the DXPDriver stand-in's sample bus (DF4I at 1, DF2R at 71, DF4RP at
''' 73, DFCT at 55, DFDMX at 91, a DXPP device at 0).
''' </summary>
Public Class ProgramFormsTests

    Private Const Source As String =
        "DF4I = ( I1 )" & vbCrLf &
        "DF4RP = ( O73 )" & vbCrLf &
        "O73.1 = I1.1 | I1.2" & vbCrLf &
        "O73.2 = I1.3 & !I1.4" & vbCrLf

    Private Shared Function Msg(n As Integer) As String
        Return LorvoNia.modLanguage.SectionMsg("Program", "LMsg." & n)
    End Function

    Private Shared Function Compile(text As String) As String
        Dim f As String = Path.Combine(Path.GetTempPath(), "prog8-" & Guid.NewGuid().ToString("N") & ".equ")
        File.WriteAllText(f, text)
        Return clsCompiler.Compile(f, False)
    End Function

    Private Shared Function Image(a As Integer) As Byte()
        Dim b(255) As Byte
        For i As Integer = 0 To 255
            b(i) = clsCompiler.DFOUTMemory(a, i)
        Next
        Return b
    End Function

    Private Shared Function Ctl(Of T As Control)(f As Form, name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The module's EEPROM byte as the bus answers it (read IN &amp;H60 / OUT &amp;H61).</summary>
    Private Shared Function BusByte(c As Byte, a As Byte, i As Byte) As Byte
        clsDriver.Transmit(c, a, i, &H33)
        clsDriver.DataAvailable()
        clsDriver.Process()
        Return clsDriver.RxData(3)
    End Function

    Private Decompiled As String
    Private Sub OnDecompile()
        Decompiled = clsCompiler.Decompile()
    End Sub

    <Fact>
    Public Sub ProgramWritesEachModuleAndReadBringsTheProgramBack()
        ' The CLOCK equation lands in O72's image; the DFCK line in the clock module's memory.
        Compile(Source & "DF4R = ( O72 )" & vbCrLf & "O72.4 = CLOCK( MON:08:00, FRI:17:30 )" & vbCrLf & "DFCK1.1 = (WORKDAYS) , (WEEKENDS) , O72.3" & vbCrLf)
        Assert.Equal(0, clsCompiler.CompilerError())
        Dim before As Byte() = Image(73)
        clsProgram.AutoProgram()
        Assert.Equal(0, clsProgram.ProgramError())
        Assert.Contains(Msg(50), clsProgram.ProgramResult())
        Assert.Equal(CByte(&HA5), BusByte(&H61, 73, 15))
        Assert.Equal(before(16), BusByte(&H61, 73, 16))

        Decompiled = Nothing
        AddHandler clsProgram.DecompileEqu, AddressOf OnDecompile
        Try
            clsProgram.frmRd.Show()
            clsProgram.frmRd.ReadAll()
        Finally
            RemoveHandler clsProgram.DecompileEqu, AddressOf OnDecompile
            clsProgram.frmRd.Hide()
        End Try
        ' The read-back holds the whole sample bus and compiles as it stands; the module's
        ' declaration and its equations, which follow its header, compile to the image that was
        ' programmed.
        Assert.Contains("DF4RP = ( O73 )", Decompiled)
        Assert.Contains("O72.4 = CLOCK(", Decompiled)
        Assert.Contains("DFCK1.1 = (WORKDAYS) , (WEEKENDS) , O72.3", Decompiled)
        Compile(Decompiled)
        Assert.Equal(0, clsCompiler.CompilerError())
        ' The clock's image keeps its type byte (15) at 14: its states start at 16.
        Assert.Equal(15, CInt(clsCompiler.DFCKMemory(1, 14)))
        Dim equ As String = Decompiled.Substring(Decompiled.IndexOf("// Output module O73"))
        equ = equ.Substring(equ.IndexOf(vbCrLf, equ.IndexOf(vbCrLf) + 2) + 2)
        If equ.Contains("////") Then equ = equ.Substring(0, equ.IndexOf("////"))
        Compile("DF4I = ( I1 )" & vbCrLf & "DF4RP = ( O73 )" & vbCrLf & equ)
        Assert.Equal(0, clsCompiler.CompilerError())
        Assert.Equal(before, Image(73))
    End Sub

    <Fact>
    Public Sub ProgramLogsAWrongModuleAndACompileErrorAsFailures()
        ' O71 is a DF2R on the bus, not a DF4R: its ID check fails and nothing is written.
        Compile("DF4I = ( I1 )" & vbCrLf & "DF4R = ( O71 )" & vbCrLf & "O71.1 = I1.1" & vbCrLf)
        Assert.Equal(0, clsCompiler.CompilerError())
        clsProgram.AutoProgram()
        Assert.Equal(1, clsProgram.ProgramError())
        Assert.Contains(Msg(47) & "71", clsProgram.ProgramResult())
        Assert.Contains(Msg(51), clsProgram.ProgramResult())

        Compile("DF4I = ( I1 )" & vbCrLf & "O73.1 = I1.1 &" & vbCrLf)
        Assert.NotEqual(0, clsCompiler.CompilerError())
        clsProgram.AutoProgram()
        Assert.Equal(1, clsProgram.ProgramError())
        Assert.Contains(Msg(65), clsProgram.ProgramResult())
    End Sub

    Private Inserted As String
    Private Sub OnInsert(equ As String)
        Inserted &= equ
    End Sub

    <Fact>
    Public Sub DFTSListsItsPointsInsertsItsLineAndProgramsThem()
        Dim dir As String = Path.GetDirectoryName(GetType(clsProgram).Assembly.Location)
        File.WriteAllText(dir & "\BDTools.Tmp", Source & "DFTS = ( I1 )" & vbCrLf)
        Inserted = ""
        AddHandler clsProgram.InsertEqu, AddressOf OnInsert
        Try
            clsProgram.ShowDFTS()
            Dim f As Form = clsProgram.frmTS
            Ctl(Of Button)(f, "btnReadEqu").PerformClick()
            Dim inputs As CheckedListBox = Ctl(Of CheckedListBox)(f, "clbInputs")
            Dim outputs As CheckedListBox = Ctl(Of CheckedListBox)(f, "clbOutputs")
            Assert.Equal("I1", inputs.Items(0).ToString())
            Assert.True(inputs.GetItemChecked(0))
            Assert.Equal("O73", outputs.Items(0).ToString())
            outputs.SetItemChecked(0, True)
            Ctl(Of Button)(f, "btnWriteEqu").PerformClick()
            Assert.Equal("DFTS = ( I1, O73 )" & vbCrLf, Inserted)

            Ctl(Of Button)(f, "btnProgram").PerformClick()
            inputs.SetItemChecked(0, False)
            outputs.SetItemChecked(0, False)
            Ctl(Of Button)(f, "btnRead").PerformClick()
            Assert.True(inputs.GetItemChecked(0))
            Assert.True(outputs.GetItemChecked(0))
            f.Hide()
        Finally
            RemoveHandler clsProgram.InsertEqu, AddressOf OnInsert
        End Try
    End Sub

    <Fact>
    Public Sub DFDMXReadsChangesAndProgramsChannels()
        clsProgram.ShowDFDMX()
        Dim f As Form = clsProgram.frmDMX
        Ctl(Of TextBox)(f, "txtAdd").Text = "91"
        Ctl(Of Button)(f, "btnRead").PerformClick()
        Dim ch3 As ucSlider = Ctl(Of ucSlider)(f, "sld3")
        ch3.Value = 100
        Ctl(Of Button)(f, "btnProgram").PerformClick()
        Assert.Equal(Msg(2), Ctl(Of Label)(f, "lblStatus").Text)
        ' Channel 3 is byte 16 + 2 of the module.
        Assert.Equal(CByte(100), BusByte(&H61, 91, 18))
        ch3.Value = 0
        Ctl(Of Button)(f, "btnRead").PerformClick()
        Assert.Equal(100, ch3.Value)
        f.Hide()
    End Sub

    <Fact>
    Public Sub DFCTSchedulerEditsADayAndProgramsIt()
        ' The DFCT form reads the module (the sample bus has one at 55); the scheduler then takes
        ' the module address from the memory read, byte 0.
        clsProgram.ShowDFCT(&H9F)
        Ctl(Of TextBox)(clsProgram.frmCT, "txtAdd").Text = "55"
        Ctl(Of Button)(clsProgram.frmCT, "btnRead").PerformClick()
        clsProgram.frmCT.Hide()
        Dim f As Form = clsProgram.frmCTSch
        f.Show()
        Dim tue As ucDFCTDay = Ctl(Of ucDFCTDay)(f, "ucTueW")
        ' Tuesday winter, slot 5 (02:30): byte 88 + 12 + 1, bits 2-3.
        tue.Level(5) = 2
        Ctl(Of Button)(f, "btnProgram").PerformClick()
        Assert.Equal(Msg(2), Ctl(Of Label)(f, "lblStatus").Text)
        Assert.Equal(8, BusByte(&H60, 55, 101) And &HC)
        tue.Level(5) = 0
        Ctl(Of Button)(f, "btnRead").PerformClick()
        Assert.Equal(CByte(2), tue.Level(5))
        f.Hide()
        ' The DFCT form's Scheduler button shows a new scheduler modally; its title-bar X only hides
        ' it, and the DFCT form must be usable again.
        clsProgram.frmCT.Show()
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               Application.OpenForms.OfType(Of frmDFCTScheduler)().First(Function(o) o.Visible).Close()
                           End Sub
        t.Start()
        Ctl(Of Button)(clsProgram.frmCT, "btnScheduler").PerformClick()
        t.Dispose()
        Assert.True(clsProgram.frmCT.Enabled)
        clsProgram.frmCT.Hide()
    End Sub

    Private Defines As New List(Of String)
    Private Compiled As Integer
    Private Sub OnDefine(s As String)
        Defines.Add(s)
    End Sub
    Private Sub OnCompile(show As Boolean)
        Compiled += 1
    End Sub

    <Fact>
    Public Sub ImportDFAPPBuildsDeclarationsAndEquationsAndNeedsTheDFAPPInterface()
        Dim head As String = "<?xml version=""1.0"" encoding=""UTF-8""?>" & vbCrLf &
            "<!DOCTYPE plist PUBLIC ""-//Apple//DTD PLIST 1.0//EN"" ""http://www.apple.com/DTDs/PropertyList-1.0.dtd"">" & vbCrLf &
            "<plist version=""1.0""><array>"
        Dim mods As String = Path.Combine(Path.GetTempPath(), "prog8-modules.plist")
        Dim equs As String = Path.Combine(Path.GetTempPath(), "prog8-equations.plist")
        File.WriteAllText(mods, head &
            "<dict><key>address</key><integer>1</integer><key>in</key><integer>65</integer><key>out</key><integer>0</integer></dict>" &
            "<dict><key>address</key><integer>72</integer><key>in</key><integer>0</integer><key>out</key><integer>66</integer></dict>" &
            "</array></plist>")
        File.WriteAllText(equs, head &
            "<dict><key>define</key><string>LAMP</string><key>value</key><string>O72.1</string><key>comment</key><string>hall</string></dict>" &
            "<dict><key>equation</key><string>LAMP = I1.1</string></dict>" &
            "</array></plist>")

        ' The import window is modal: the user's clicks run from a timer inside its loop. Its Close
        ' button only hides it, and the window under it (the Editor here) must be usable again.
        Dim editor As New Form
        editor.Show()
        Dim f As Form = clsProgram.frmRdDFAPP
        Dim interfaceBefore As String = clsDriver.DFInterface
        clsDriver.DFInterface = "DFRS"
        Dim status As String = Nothing
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               Ctl(Of Button)(f, "btnImport").PerformClick()
                               status = Ctl(Of Label)(f, "lblStatus").Text
                               Ctl(Of Button)(f, "btnClose").PerformClick()
                           End Sub
        t.Start()
        clsProgram.ShowImportDFAPP()
        t.Dispose()
        Assert.True(editor.Enabled)
        editor.Dispose()
        Assert.Equal(Msg(193), status)
        clsDriver.DFInterface = interfaceBefore

        Decompiled = Nothing : Inserted = "" : Defines.Clear() : Compiled = 0
        AddHandler clsProgram.DecompileEqu, AddressOf OnDecompile
        AddHandler clsProgram.InsertEqu, AddressOf OnInsert
        AddHandler clsProgram.UpdateDefinesList, AddressOf OnDefine
        AddHandler clsProgram.CompileEqu, AddressOf OnCompile
        Try
            Assert.True(clsProgram.frmRdDFAPP.Import(mods, equs))
        Finally
            RemoveHandler clsProgram.DecompileEqu, AddressOf OnDecompile
            RemoveHandler clsProgram.InsertEqu, AddressOf OnInsert
            RemoveHandler clsProgram.UpdateDefinesList, AddressOf OnDefine
            RemoveHandler clsProgram.CompileEqu, AddressOf OnCompile
            f.Hide()
        End Try
        Assert.Contains("DF4I = ( I1 )", Decompiled)
        Assert.Contains("DF4R = ( O72 )", Decompiled)
        Assert.Equal("#DEFINE LAMP O72.1 // hall" & vbCrLf & "LAMP = I1.1" & vbCrLf, Inserted)
        Assert.Equal(New String() {"LAMP"}, Defines.ToArray())
        Assert.Equal(1, Compiled)
        ' What the Editor then holds compiles.
        Compile(Decompiled & Inserted)
        Assert.Equal(0, clsCompiler.CompilerError())

        Assert.False(clsProgram.frmRdDFAPP.Import(mods, equs & ".missing"))
    End Sub

End Class
