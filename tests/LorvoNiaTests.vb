Imports System.IO
Imports System.Threading.Tasks
Imports LorvoNia

' Jobs of 001_LorvoNia through clsCompiler, as the Editor calls it. The compiler keeps global
' state, so all tests sit in one class (xunit runs them one after another).
' Under a test host Application.ProductName is not "BDTools", so WriteError prefixes each line
' with its section ("[ME] Line(3) - Error: ..."); the checks look only at the part both forms share.
Public Class LorvoNiaTests

    ''' <summary>
    ''' The shared project text has three modules plus a virtual group, two defines, and one
    ''' equation of each kind: plain, timer, clock, dimmer with parameters, and virtual. It ends
    ''' with a [CONF] section. Several tests compile it, so editing it shifts their expected images
    ''' for modules 2, 5 and 9 and the resource lines.
    ''' </summary>
    Private Const Source As String =
        "DF4I = ( I1 )" & vbCrLf &
        "DF4R = ( O2 )" & vbCrLf &
        "DFDM = ( O5 )" & vbCrLf &
        "DF4I/V = ( I9, V10, V11, V12 )" & vbCrLf &
        "#DEFINE LAMP O2.1 // lamp" & vbCrLf &
        "#DEFINE KEY I1.1" & vbCrLf &
        "LAMP = KEY | I1.2" & vbCrLf &
        "O2.2 = I1.3 & !I1.4" & vbCrLf &
        "O2.3 = TIMER( I1.1 , 1.0 , 2.0 )" & vbCrLf &
        "O2.4 = CLOCK( MON:08:00, FRI:17:30 )" & vbCrLf &
        "O5.1(5,10,200) = UI1.1 | DI1.2 | P(50,3)I1.3" & vbCrLf &
        "V10.1 = I1.1 & I1.2" & vbCrLf &
        "[CONF]" & vbCrLf &
        "PUBLICV=(13,16,4)" & vbCrLf

    ''' <summary>
    ''' Each compile gets its own uniquely named .equ file in the temp folder, so runs never read
    ''' each other's text; the files are left on disk.
    ''' </summary>
    Private Shared Function WriteSource(text As String) As String
        Dim f As String = Path.Combine(Path.GetTempPath(), "lorvo-" & Guid.NewGuid().ToString("N") & ".equ")
        File.WriteAllText(f, text)
        Return f
    End Function

    <Fact>
    Public Sub CompileFillsImagesAndReport()
        ' Compile returns the report text that the following checks search.
        Dim log As String = clsCompiler.Compile(WriteSource(Source), False)
        Assert.Equal(0, clsCompiler.CompilerError())
        ' The report's error-count line is the text LMsg(6) followed by the count, here 0.
        Assert.Contains(modLanguage.LMsg(6) & "0", log)
        ' Plain/timer/clock on the relay module, the dimmer with its (Ramp,Min,Max), the virtual group.
        Assert.Equal(&H42, clsCompiler.DFOUTMemory(2, 14))
        ' Uses And, not AndAlso, so both bytes are read and either being zero fails the check.
        Assert.True(clsCompiler.DFOUTMemory(2, 1) <> 0 And clsCompiler.DFOUTMemory(2, 4) <> 0)
        ' The source gives Ramp 5, Min 10, Max 200. These land as byte 7 = 10, byte 11 = 5 and
        ' byte 13 = 200, so the byte order is not the source order.
        Assert.Equal(New Byte() {&H13, 10, 5, 200}, New Byte() {clsCompiler.DFOUTMemory(5, 14), clsCompiler.DFOUTMemory(5, 7), clsCompiler.DFOUTMemory(5, 11), clsCompiler.DFOUTMemory(5, 13)})
        Assert.Equal(&H45, clsCompiler.DFOUTMemory(9, 14))
        Dim res As String = clsCompiler.GetResources()
        ' The O2 line lists points 1 to 4, used by the LAMP, O2.2, timer and clock equations.
        Assert.Contains(" O2  : 1, 2, 3, 4", res)
        ' Each virtual module is listed once.
        Dim v As String = res.Substring(res.IndexOf(modLanguage.LMsg(17)))
        ' Splitting the text from the virtual section header (LMsg(17)) onward at " V10 " gives
        ' n+1 pieces for n occurrences, so a single listing yields 1.
        Assert.Equal(1, v.Split(New String() {" V10 "}, StringSplitOptions.None).Length - 1)
        ' SAT and SUN give the image of SAB and DOM; a continued line before [MACRO] compiles
        ' without the header.
        Dim img(255) As Byte
        ' This compile is the reference for the SAB/DOM spelling. Module 2 is copied byte by byte
        ' because the next compile overwrites the global image.
        clsCompiler.Compile(WriteSource("DF4I = ( I1 )" & vbCrLf & "DF4R = ( O2 )" & vbCrLf & "O2.1 = CLOCK( SAB:08:00, DOM:17:30 )" & vbCrLf & "O2.2 = I1.1" & vbCrLf), False)
        For i As Integer = 0 To 255 : img(i) = clsCompiler.DFOUTMemory(2, i) : Next
        ' The trailing backslash continues O2.2 onto the [MACRO] header line. The test expects no
        ' error and an image identical to the reference.
        clsCompiler.Compile(WriteSource("DF4I = ( I1 )" & vbCrLf & "DF4R = ( O2 )" & vbCrLf & "O2.1 = CLOCK( SAT:08:00, SUN:17:30 )" & vbCrLf & "O2.2 = I1.1 \" & vbCrLf & "[MACRO]" & vbCrLf & "some text" & vbCrLf), False)
        Assert.Equal(0, clsCompiler.CompilerError())
        For i As Integer = 0 To 255
            ' The message names the byte index, so a failure shows where the images differ.
            Assert.True(img(i) = clsCompiler.DFOUTMemory(2, i), "O2 byte " & i)
        Next
    End Sub

    <Fact>
    Public Sub WrongLineGivesErrorWithLineNumber()
        ' A language without a table falls back to the English texts.
        clsCompiler.ChangeLanguage(0)
        Try
            Dim log As String = clsCompiler.Compile(WriteSource("DF4I = ( I1 )" & vbCrLf & "DF4R = ( O2 )" & vbCrLf & "O2.1 = I1.1 && I1.2" & vbCrLf & "O2.2 = I300.1" & vbCrLf), False)
            Assert.Equal(2, clsCompiler.CompilerError())
            Assert.Contains("Line(3) - Error: Syntax error near: ", log)
            ' The out-of-range address follows the message text Errors(3).
            Assert.Contains("Line(4) - Error: " & modLanguage.Errors(3) & "300", log)
            ' With errors, byte 0 of module 2 stays zero; this is the same byte the round-trip
            ' test uses to detect a used module.
            Assert.Equal(0, clsCompiler.DFOUTMemory(2, 0))
        Finally
            ' The language is global, so it goes back to 1 even when an assertion fails; other
            ' tests compare against those texts.
            clsCompiler.ChangeLanguage(1)
        End Try
    End Sub

    <Fact>
    Public Sub RelayOutputPastEightIsAnError()
        ' A DF8RIT image holds outputs 1 to 8 only.
        clsCompiler.Compile(WriteSource("DF4I = ( I20 )" & vbCrLf & "DF8RIT = ( I1, O1 )" & vbCrLf & "O1.1 = I20.1" & vbCrLf & "O1.9 = I20.2" & vbCrLf), False)
        ' Only O1.9 is refused and O1.1 compiles, so the count is exactly 1.
        Assert.Equal(1, clsCompiler.CompilerError())
    End Sub

    <Fact>
    Public Sub DecompiledImagesCompileToTheSameImages()
        clsCompiler.Compile(WriteSource(Source), False)
        Dim used As New List(Of Integer)
        ' The images and type tables are snapshotted because InitData clears the global state.
        Dim img(255, 255) As Byte, outT(255) As Byte, inT(255) As Byte
        For a As Integer = 1 To 255
            outT(a) = clsCompiler.OUTType(a) : inT(a) = clsCompiler.INType(a)
            ' A module counts as used when its byte 0 is nonzero; the shared source gives modules
            ' 2, 5 and 9.
            If clsCompiler.DFOUTMemory(a, 0) <> 0 Then used.Add(a)
            For i As Integer = 0 To 255
                img(a, i) = clsCompiler.DFOUTMemory(a, i)
            Next
        Next
        Assert.Equal(New Integer() {2, 5, 9}, used.ToArray())
        ' As read back from the modules: types, images, FillInfo per module, then Decompile.
        clsCompiler.InitData()
        For a As Integer = 1 To 255
            ' Types return for every address, unused ones included, before any image is restored.
            clsCompiler.OUTType(a) = outT(a) : clsCompiler.INType(a) = inT(a)
        Next
        For Each a As Integer In used
            For i As Integer = 0 To 255
                clsCompiler.DFOUTMemory(a, i) = img(a, i)
            Next
            ' FillInfo runs per module only after that module's image is back in place.
            clsCompiler.FillInfo(a)
        Next
        Dim text As String = clsCompiler.Decompile()
        Assert.Contains("V10.1 = I1.1 & I1.2", text)
        Assert.Contains("O5.1(5,10,200)= UI1.1", text)
        clsCompiler.Compile(WriteSource(text), False)
        Assert.Equal(0, clsCompiler.CompilerError())
        For Each a As Integer In used
            For i As Integer = 0 To 255
                Assert.True(img(a, i) = clsCompiler.DFOUTMemory(a, i), "O" & a & " byte " & i)
            Next
        Next
    End Sub

    <Fact>
    Public Sub DecompileDeclaresRelayModulesCloseTogether()
        ' DF8RITs six and nine addresses apart are each declared, and the scans end.
        clsCompiler.Compile(WriteSource("DF4I = ( I20 )" & vbCrLf & "DF8RIT = ( I1, O1 )" & vbCrLf & "DF8RIT = ( I7, O7 )" & vbCrLf & "DF8RIT = ( I16, O16 )" & vbCrLf & "O1.1 = I20.1" & vbCrLf), False)
        Assert.Equal(0, clsCompiler.CompilerError())
        Dim t As Task(Of String) = Task.Run(Function() clsCompiler.Decompile())
        Assert.True(t.Wait(10000), "Decompile does not finish")
        ' The three declarations must appear in address order 1, 7, 16, each on its own line.
        Assert.Contains("DF8RIT = ( I1, O1 )" & vbCrLf & "DF8RIT = ( I7, O7 )" & vbCrLf & "DF8RIT = ( I16, O16 )" & vbCrLf, t.Result)
    End Sub

    <Fact>
    Public Sub DefinesConvertBothWaysAndFormat()
        Dim f As String = WriteSource(Source)
        ' BuildDefineList reads the file's #DEFINE lines; CompileEquation and the conversions
        ' below depend on that list.
        Assert.True(clsCompiler.BuildDefineList(f))
        clsCompiler.CompileEquation("LAMP = KEY | I1.2", f)
        Assert.Equal(0, clsCompiler.CompilerError())
        ' LAMP and KEY become O2.1 and I1.1, and all spaces are dropped.
        Assert.Equal("O2.1=I1.1|I1.2", clsCompiler.ConvertFromDefine("LAMP = KEY | I1.2"))
        Assert.Equal("LAMP=KEY|I1.2", clsCompiler.ConvertToDefine("O2.1 = I1.1 | I1.2"))
        ' The prefix starts each line, and the break comes after the operator with a trailing
        ' backslash. The next line is indented 7 spaces, the length of "LAMP = ".
        Assert.Equal("//LAMP = KEY | \" & vbCrLf & "//       I1.2", clsCompiler.FormatEquation("LAMP=KEY|I1.2", "//"))
    End Sub

    <Fact>
    Public Sub SetLanguageSetsTheTextsATableNames()
        Dim dir As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Language")
        Directory.CreateDirectory(dir)
        ' ";" starts a comment and "\n" becomes a line break. Only the first "=" splits a line, so
        ' "Two=2" stays in the text, and the trailing space of "Hello " is kept.
        File.WriteAllText(Path.Combine(dir, "LorvoTest.eng.txt"), "; test table" & vbLf & "frmT.Text=Title" & vbLf & "frmT.lblA=One\nTwo=2" & vbLf & "frmT.mnuC=Menu" & vbLf & "LMsg.1=Hello ")
        Dim frm As New Form With {.Name = "frmT", .Text = "x"}
        Dim lbl As New Label With {.Name = "lblA", .Text = "a"}
        ' btnB has no table entry, so its text must stay "b".
        Dim btn As New Button With {.Name = "btnB", .Text = "b"}
        Dim mnu As New MenuStrip With {.Name = "mnu"}
        Dim pnl As New Panel
        mnu.Items.Add(New ToolStripMenuItem("m") With {.Name = "mnuC"})
        ' The label sits inside a panel, so SetLanguage has to reach nested controls; the menu
        ' item is reached through the MenuStrip argument.
        pnl.Controls.Add(lbl)
        frm.Controls.AddRange(New Control() {pnl, btn, mnu})
        modLanguage.Language = 0
        Try
            modLanguage.SetLanguage("LorvoTest", frm, mnu, Nothing, Nothing, Nothing, Nothing)
        Finally
            ' Language is global, so it returns to 1 even if SetLanguage throws.
            modLanguage.Language = 1
        End Try
        Assert.Equal(New String() {"Title", "One" & vbCrLf & "Two=2", "b", "Menu"}, New String() {frm.Text, lbl.Text, btn.Text, mnu.Items(0).Text})
        ' SectionMsg looks up a key from the same table by section name.
        Assert.Equal("Hello ", modLanguage.SectionMsg("LorvoTest", "LMsg.1"))
        frm.Dispose()
    End Sub

End Class
