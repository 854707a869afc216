Imports Program

''' <summary>
''' The Program menu's configuration forms through clsProgram against the DXPDriver stand-in's
''' sample bus: read a module, change a field, program it, read it back.
''' </summary>
Public Class ProgramTests

    ' Each test starts from the forms as the program first shows them: the shared instances keep what
    ' another test left in them.
    Public Sub New()
        ' xUnit creates a new instance of the test class for each test, so these four forms are
        ' replaced before every test; every other form on clsProgram stays a shared instance that
        ' keeps whatever an earlier test left in it.
        clsProgram.frmCT = New frmDFCTCfg
        clsProgram.frmANA = New frmDFANACfg
        clsProgram.frmANAM = New frmDFANAMCfg
        clsProgram.frmDALI64 = New frmDFDALI64Cfg
    End Sub

    ''' <summary>
    ''' This is the status text that RoundTrip expects after a successful Program click; forms that
    ''' leave the status empty instead go through RoundTripTo with "".
    ''' </summary>
    Private Const DONE As String = "Programming done"

    ''' <summary>
    ''' Find with True searches the whole control tree, including panels, tabs and group boxes, and
    ''' the first match is taken; a name that is not there makes Find return an empty array, so
    ''' indexing it throws.
    ''' </summary>
    Friend Shared Function Ctl(ByVal f As Form, ByVal name As String) As Control
        Return f.Controls.Find(name, True)(0)
    End Function

    ''' <summary>
    ''' PerformClick runs the button's Click handlers as a user click would; the cast throws if the
    ''' named control is not a Button.
    ''' </summary>
    Friend Shared Sub Click(ByVal f As Form, ByVal name As String)
        CType(Ctl(f, name), Button).PerformClick()
    End Sub

    ''' <summary>
    ''' Every form driven here reports the outcome of Read and Program in a label named lblStatus,
    ''' so the tests assert on its text.
    ''' </summary>
    Friend Shared Function Status(ByVal f As Form) As String
        Return Ctl(f, "lblStatus").Text
    End Function

    ' A field is a TextBox (text) or a CheckBox / RadioButton ("1" = checked).
    Private Shared Sub SetField(ByVal f As Form, ByVal name As String, ByVal value As String)
        Dim c As Control = Ctl(f, name)
        ' CheckBox is tested before RadioButton; any other control takes the value as text. For
        ' either kind of box, any value other than "1" unchecks it.
        If TypeOf c Is CheckBox Then
            CType(c, CheckBox).Checked = (value = "1")
        ElseIf TypeOf c Is RadioButton Then
            CType(c, RadioButton).Checked = (value = "1")
        Else
            c.Text = value
        End If
    End Sub

    ''' <summary>
    ''' This is the inverse of SetField, returning "1" or "0" for check and radio boxes, so
    ''' RoundTrip can compare every field as a plain string.
    ''' </summary>
    Private Shared Function GetField(ByVal f As Form, ByVal name As String) As String
        Dim c As Control = Ctl(f, name)
        If TypeOf c Is CheckBox Then Return If(CType(c, CheckBox).Checked, "1", "0")
        If TypeOf c Is RadioButton Then Return If(CType(c, RadioButton).Checked, "1", "0")
        Return c.Text
    End Function

    ' Runs one of the form's own event handlers, as its Handles clause would.
    Friend Shared Sub Handler(ByVal f As Object, ByVal name As String, ByVal ParamArray args() As Object)
        ' The binding flags also find private handlers. GetMethod throws if the form has two
        ' methods with that name and returns Nothing if it has none, and args must match the
        ' handler's parameters in number and type.
        f.GetType().GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(f, args)
    End Sub

    ' Clicks the form's button, answers the message box it asks with the button named answer and
    ' returns the message.
    Friend Shared Function ClickAnswering(ByVal f As Form, ByVal button As String, ByVal answer As String) As String
        Dim msg As String = Nothing
        ' Click blocks inside the message box's modal loop, so the answer can only come from a
        ' timer whose Tick runs in that loop; it polls every 100 ms until the box is up.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' Each tick looks for an open form whose type is named
                               ' MessageBoxForm and that holds a button whose text, without the &
                               ' access-key marker, equals answer; until one appears, the tick
                               ' does nothing and the timer keeps running.
                               For Each m As Form In Application.OpenForms
                                   If m.GetType().Name = "MessageBoxForm" Then
                                       For Each b As Control In m.Controls
                                           If TypeOf b Is Button AndAlso b.Text.Replace("&", "") = answer Then
                                               ' The timer is stopped first so that a later tick
                                               ' cannot answer a second box the handler might open.
                                               t.Stop()
                                               ' The message is read from the box's non-public
                                               ' msgbox_text field before the click closes it; if
                                               ' no matching box ever appears, the function returns
                                               ' Nothing.
                                               msg = CStr(m.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(m))
                                               CType(b, Button).PerformClick()
                                               Return
                                           End If
                                       Next
                                   End If
                               Next
                           End Sub
        ' The timer must be started before Click, because Click does not return until the box has
        ' been answered; Dispose then stops any timer that never found a box.
        t.Start()
        Click(f, button)
        t.Dispose()
        Return msg
    End Function

    ' Answers the form's next file dialog with path, from a timer that runs inside the dialog's
    ' modal loop (the dialog of Mono's Windows Forms), then clicks the form's button.
    Friend Shared Sub ClickWithFile(ByVal f As Form, ByVal button As String, ByVal dialog As String, ByVal path As String)
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic
        Dim pi As Reflection.PropertyInfo = f.GetType().GetProperty(dialog, flags)
        ' The form may expose the dialog as a property or as a field, so the property is tried
        ' first; if neither exists, GetField returns Nothing and the call to GetValue throws.
        Dim dlg As FileDialog = CType(If(pi IsNot Nothing, pi.GetValue(f, Nothing), f.GetType().GetField(dialog, flags).GetValue(f)), FileDialog)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' The dialog's inner form is read from its non-public form field on
                               ' each tick; until that form exists and is visible, the tick
                               ' returns and polling goes on.
                               Dim fld As Form = CType(GetType(FileDialog).GetField("form", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(dlg), Form)
                               If fld Is Nothing OrElse Not fld.Visible Then Return
                               t.Stop()
                               ' The path is typed into the dialog's file-name box and its
                               ' open/save button is pressed, so the form's handler receives the
                               ' path as if a user had chosen it.
                               CType(GetType(FileDialog).GetField("fileNameComboBox", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(dlg), ComboBox).Text = path
                               CType(GetType(FileDialog).GetField("openSaveButton", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(dlg), Button).PerformClick()
                           End Sub
        t.Start()
        ' The button's handler opens the dialog modally, and the timer started above fills it in
        ' from inside that modal loop.
        Click(f, button)
        t.Dispose()
    End Sub

    Private Shared Function TempFile(ByVal ext As String) As String
        ' A GUID in "N" format (no dashes) gives each call its own name in the temp folder, so
        ' tests never share a file; the tests that create these files delete them.
        Return IO.Path.Combine(IO.Path.GetTempPath(), "prog7-" & Guid.NewGuid().ToString("N") & ext)
    End Function

    ' Reads the module at add, sets each field, programs, clears the fields, reads again and
    ' checks that every field came back.
    Private Shared Sub RoundTrip(ByVal f As Form, ByVal add As String, ByVal ParamArray fields() As String)
        ' This is RoundTripTo with the usual "Programming done" result.
        RoundTripTo(DONE, f, add, fields)
    End Sub

    ' The same, for forms that end programming with an empty status (done) text.
    Private Shared Sub RoundTripTo(ByVal done As String, ByVal f As Form, ByVal add As String, ByVal ParamArray fields() As String)
        ' fields is a flat list of triples: control name, value to program, value to set before
        ' reading back. For example, "txtNum", "3", "0" programs 3, sets the box to 0, and then
        ' expects 3 after the second Read.
        Ctl(f, "txtAdd").Text = add
        Click(f, "btnRead")
        ' An empty status after Read means the module answered and its fields were loaded.
        Assert.Equal("", Status(f))
        ' Step 3 walks the triples; a list whose length is not a multiple of three makes i + 1 or
        ' i + 2 run past its end.
        For i As Integer = 0 To fields.Length - 1 Step 3
            SetField(f, fields(i), fields(i + 1))
        Next
        Click(f, "btnProgram")
        Assert.Equal(done, Status(f))
        ' The controls are changed to a different value before reading again, so a match can only
        ' come from the module and not from text left in the box.
        For i As Integer = 0 To fields.Length - 1 Step 3
            SetField(f, fields(i), fields(i + 2))
        Next
        Click(f, "btnRead")
        For i As Integer = 0 To fields.Length - 1 Step 3
            ' The failure message names the form, the field and the value read, so a failing
            ' triple is easy to pick out.
            Assert.True(fields(i + 1) = GetField(f, fields(i)), f.Name & "." & fields(i) & ": " & GetField(f, fields(i)))
        Next
    End Sub

    <Fact>
    Public Sub DFIR_ReadChangeProgramReadBack()
        clsProgram.ShowDFIR()
        RoundTrip(clsProgram.frmIR, "44", "txtNum", "3", "0", "txtCode", "5", "1")
        clsProgram.frmIR.Hide()
    End Sub

    <Fact>
    Public Sub Dimmers_DM_DI_DIM_4DV_ReadChangeProgramReadBack()
        clsProgram.ShowDFDM()
        ' An empty third value clears a text box, and "0" unchecks the info box before the
        ' read-back.
        RoundTrip(clsProgram.frmDM, "85", "txtMax", "80", "", "txtMin", "10", "", "chkInfo", "1", "0")
        clsProgram.ShowDFDI()
        RoundTrip(clsProgram.frmDI, "88", "txtRamp", "4", "", "optCapacitive", "1", "0")
        clsProgram.ShowDFDIM()
        RoundTrip(clsProgram.frmDIM, "86", "txtOneTouch", "3", "", "txtCurve", "2", "")
        clsProgram.ShowDF4DV()
        RoundTrip(clsProgram.frm4DV, "81", "txtMax3", "70", "", "txtMin4", "8", "")
        ' The forms are only hidden, so the shared instances keep the values read here for later
        ' tests.
        For Each f As Form In New Form() {clsProgram.frmDM, clsProgram.frmDI, clsProgram.frmDIM, clsProgram.frm4DV}
            f.Hide()
        Next
    End Sub

    <Fact>
    Public Sub Probes_TA_AI_AM2_IGLASS_RHT_METEO_ReadChangeProgramReadBack()
        clsProgram.ShowDFTA()
        RoundTrip(clsProgram.frmTA, "95", "txtOffset", "1.5", "")
        clsProgram.ShowDFAI()
        RoundTrip(clsProgram.frmAI, "23", "opt5V2", "1", "0")
        clsProgram.ShowDFAM2()
        RoundTrip(clsProgram.frmAM2, "25", "optCH2PT100", "1", "0")
        clsProgram.ShowDFIGLASS()
        ' One call checks two fields: the buzzer radio button and a negative offset.
        RoundTrip(clsProgram.frmIGLASS, "13", "optBuzzerOFF", "1", "0", "txtOffset", "-1.0", "")
        ' A panel before version 3 whose poll word has the startup bit (2048) gets register 3 bit &H40.
        ' The bus file holds only that panel; the driver dialog's OK loads it, and the sample bus after.
        Dim bus As String = TempFile(".bus")
        IO.File.WriteAllLines(bus, New String() {"13 IN &HD9 &H21", "13 OUT &HD9 &H21 &H0800"})
        ' reload sets DXPDRIVER_BUS to the given path (Nothing removes the variable), then opens
        ' the driver dialog and presses its AcceptButton from a timer inside that dialog's modal
        ' loop; the dialog is found by a title starting with "DXPDriver".
        Dim reload As Action(Of String) = Sub(p)
                                               Environment.SetEnvironmentVariable("DXPDRIVER_BUS", p)
                                               Dim t As New Timer With {.Interval = 100}
                                               AddHandler t.Tick, Sub()
                                                                      For Each d As Form In Application.OpenForms
                                                                          If d.Text.StartsWith("DXPDriver") Then t.Stop() : CType(d.AcceptButton, Button).PerformClick() : Return
                                                                      Next
                                                                  End Sub
                                               t.Start()
                                               DXPDriver.clsDriver.ShowDriver()
                                               t.Dispose()
                                           End Sub
        reload(bus)
        ' With only panel 13 on the bus, Program runs against that panel as the file describes it.
        Click(clsProgram.frmIGLASS, "btnProgram")
        Assert.Equal(DONE, Status(clsProgram.frmIGLASS))
        ' Register 3 of module 13 is read directly over the bus while the one-panel bus is still
        ' loaded; the assert comes after the sample bus and the temp file are restored.
        DXPDriver.clsDriver.Transmit(&H60, 13, 3, 0)
        DXPDriver.clsDriver.Process()
        reload(Nothing)
        IO.File.Delete(bus)
        Assert.Equal(&H40, CInt(DXPDriver.clsDriver.RxData(3)))
        ' A blank address (the box left empty, then Alt+R) reads no module and releases the lock.
        Ctl(clsProgram.frmIGLASS, "txtAdd").Text = ""
        Click(clsProgram.frmIGLASS, "btnRead")
        ' Locked back at IntPtr.Zero shows the blank-address Read left no driver lock behind.
        Assert.Equal(IntPtr.Zero, DXPDriver.clsDriver.Locked)
        clsProgram.ShowDFIGLASSCT()
        RoundTrip(clsProgram.frmIGLASSCT, "16", "txtThreshold1", "25.0", "", "optBuzzerON", "1", "0")
        clsProgram.ShowDFRHT()
        RoundTrip(clsProgram.frmRHT, "64", "txtThreshold2", "30.0", "", "txtCorrection", "2.0", "")
        clsProgram.ShowDFMETEO()
        RoundTrip(clsProgram.frmMETEO, "27", "txtTemperatureSet", "21.0", "", "chkWindSpeed", "1", "0")
        For Each f As Form In New Form() {clsProgram.frmTA, clsProgram.frmAI, clsProgram.frmAM2, clsProgram.frmIGLASS, clsProgram.frmIGLASSCT, clsProgram.frmRHT, clsProgram.frmMETEO}
            f.Hide()
        Next
    End Sub

    <Fact>
    Public Sub Motors_TP_8RIT_ReadChangeProgramReadBack()
        clsProgram.ShowDFTP()
        RoundTrip(clsProgram.frmTP, "78", "txtOpenM1", "12.5", "", "txtCloseM2", "20.0", "")
        ' A blank address (the box left empty, then Alt+R) reads no module and releases the lock.
        Ctl(clsProgram.frmTP, "txtAdd").Text = ""
        Click(clsProgram.frmTP, "btnRead")
        Assert.Equal(IntPtr.Zero, DXPDriver.clsDriver.Locked)
        ' The form is opened with argument 10 and then round-trips the module at 75.
        clsProgram.ShowDF8RIT(10)
        RoundTrip(clsProgram.frmRIT, "75", "chkM3", "1", "0", "txtOpenM3", "15.0", "")
        clsProgram.frmTP.Hide()
        clsProgram.frmRIT.Hide()
    End Sub

    <Fact>
    Public Sub LightSensors_LS10_LS20_ReadChangeProgramReadBack_Default()
        clsProgram.ShowDFLS10()
        Dim f As Form = clsProgram.frmLS10
        RoundTrip(f, "131", "txtDelay", "120", "", "chkPIR", "1", "0")
        ' btnDefault overwrites the 120 that was just read back with the form's default of 360.
        Click(f, "btnDefault")
        Assert.Equal("360", GetField(f, "txtDelay"))
        ' A DFLS of version 2 or later belongs to the DFLS20 form.
        Ctl(f, "txtAdd").Text = "32"
        Click(f, "btnRead")
        Assert.Equal("Incompatible version at address 32", Status(f))
        f.Hide()
        clsProgram.ShowDFLS20()
        ' The same module at 32 that the DFLS10 form turned away round-trips through the DFLS20
        ' form.
        RoundTrip(clsProgram.frmLS20, "32", "txtKi", "0.500", "", "chkOutput", "1", "0")
        clsProgram.frmLS20.Hide()
    End Sub

    <Fact>
    Public Sub DFCCII_ReadChangeProgramReadBack_SaveLoadRoundTrip()
        clsProgram.ShowDFCCII()
        Dim f As Form = clsProgram.frmCC2
        RoundTrip(f, "97", "txtTOff", "30", "", "txtTh1", "1500", "", "txtLoad2", "Oven", "")
        Dim file As String = TempFile(".CC")
        ' Save writes the fields as they stand after the read-back; they are then changed so that
        ' Load must bring 1500 and "Oven" back from the file.
        ClickWithFile(f, "btnSave", "dlgSave", file)
        Assert.True(IO.File.Exists(file))
        SetField(f, "txtTh1", "0")
        SetField(f, "txtLoad2", "")
        ClickWithFile(f, "btnLoad", "dlgOpen", file)
        Assert.Equal("1500", GetField(f, "txtTh1"))
        Assert.Equal("Oven", GetField(f, "txtLoad2"))
        IO.File.Delete(file)
        f.Hide()
    End Sub

    <Fact>
    Public Sub DFTZ_GridEditIsClamped_ProgramDefaultReadBack()
        clsProgram.ShowDFTZ()
        Dim f As Form = clsProgram.frmTZ
        Dim grid As DataGridView = CType(Ctl(f, "dgvSetpoint"), DataGridView)
        Ctl(f, "txtAdd").Text = "60"
        Click(f, "btnRead")
        Assert.Equal("", Status(f))
        ' A winter setpoint typed above 35.5 is stored as 35.5.
        Handler(f, "dgvSetPoint_CellDoubleClick", grid, New DataGridViewCellEventArgs(0, 0))
        Ctl(f, "txtValue").Text = "40"
        Handler(f, "txtValue_KeyPress", Ctl(f, "txtValue"), New KeyPressEventArgs(ChrW(13)))
        Assert.Equal("35.5", grid(0, 0).Value.ToString)
        SetField(f, "txtHystHw", "0.8")
        Click(f, "btnProgram")
        Assert.Equal(DONE, Status(f))
        ' btnDefault puts 22.0 in the cell, so the 35.5 seen after the next Read must be the
        ' clamped value stored in the module.
        Click(f, "btnDefault")
        Assert.Equal("22.0", grid(0, 0).Value.ToString)
        Click(f, "btnRead")
        Assert.Equal("35.5", grid(0, 0).Value.ToString)
        Assert.Equal("0.8", GetField(f, "txtHystHw"))
        f.Hide()
    End Sub

    <Fact>
    Public Sub DFCT_ReadChangeProgramReadBack_SaveLoadRoundTrip_Log()
        ' 159 is the same value the log form gets below as &H9F.
        clsProgram.ShowDFCT(159)
        Dim f As Form = clsProgram.frmCT
        RoundTrip(f, "55", "txtHystHw", "1.5", "", "txtDelta2w", "3.0", "")
        Dim file As String = TempFile(".dck")
        ClickWithFile(f, "btnSave", "dlgSave", file)
        ' btnDefault moves txtHystHw away from 1.5, so the Load that follows has something to
        ' restore.
        Click(f, "btnDefault")
        Assert.NotEqual("1.5", GetField(f, "txtHystHw"))
        ClickWithFile(f, "btnLoad", "dlgOpen", file)
        Assert.Equal("1.5", GetField(f, "txtHystHw"))
        Assert.Equal("3.0", GetField(f, "txtDelta2w"))
        IO.File.Delete(file)
        ' An input with no address before the dot is refused, not programmed with the address of
        ' the input before it.
        SetField(f, "txtIAuto", "I5.2")
        ' txtIAuto is valid and only txtIManual lacks its address; the "Wrong value" box and a
        ' status other than done show that the form refused to program.
        SetField(f, "txtIManual", "I.3")
        Assert.Equal("Wrong value", ClickAnswering(f, "btnProgram", "OK"))
        Assert.NotEqual(DONE, Status(f))
        f.Hide()
        ' The temperature log reads the same module (the scheduler opens it modally).
        Dim lg As New frmDFCTLog
        lg.SetTargetId = &H9F
        lg.Show()
        Click(lg, "btnRead")
        Assert.Equal("", Status(lg))
        lg.Hide()
    End Sub

    <Fact>
    Public Sub DFCK3_EditDayProgramClearReadBack_SaveLoadRoundTrip()
        clsProgram.ShowDFCK3()
        Dim f As Form = clsProgram.frmCK3
        Dim grid As DataGridView = CType(Ctl(f, "dgvDFCK"), DataGridView)
        Ctl(f, "txtAdd").Text = "126"
        Click(f, "btnRead")
        Assert.Equal("", Status(f))
        ' Monday's first period starts at 07:59 (minutes above 59 are cut to 59), and its stop
        ' time is raised to the start.
        Handler(f, "dgvDFCK_CellDoubleClick", grid, New DataGridViewCellEventArgs(0, 0))
        Ctl(f, "txtValue").Text = "7"
        ' The first Enter commits hour 7 to column 0, and the edit moves to column 1, so the
        ' second value, 75, is cut to 59 there, and the stop time in column 3 becomes 07.
        Handler(f, "txtValue_KeyPress", Ctl(f, "txtValue"), New KeyPressEventArgs(ChrW(13)))
        Ctl(f, "txtValue").Text = "75"
        Handler(f, "txtValue_KeyPress", Ctl(f, "txtValue"), New KeyPressEventArgs(ChrW(13)))
        Assert.Equal("07", grid(0, 0).Value)
        Assert.Equal("59", grid(1, 0).Value)
        Assert.Equal("07", grid(3, 0).Value)
        CType(Ctl(f, "optMondayOn"), RadioButton).PerformClick()
        Click(f, "btnProgram")
        Assert.Equal(DONE, Status(f))
        ' btnClear zeroes the grid and resets Monday to Auto, so the 07 and On seen after Read
        ' come from the module.
        Click(f, "btnClear")
        Assert.Equal("00", grid(0, 0).Value)
        Assert.Equal("1", GetField(f, "optMondayAuto"))
        Click(f, "btnRead")
        Assert.Equal("07", grid(0, 0).Value)
        Assert.Equal("1", GetField(f, "optMondayOn"))
        Dim file As String = TempFile(".dck")
        ClickWithFile(f, "btnSave", "dlgSave", file)
        ' The form is cleared before Load so the restored values can only come from the saved
        ' file.
        Click(f, "btnClear")
        ClickWithFile(f, "btnLoad", "dlgOpen", file)
        Assert.Equal("07", grid(0, 0).Value)
        Assert.Equal("1", GetField(f, "optMondayOn"))
        IO.File.Delete(file)
        f.Hide()
    End Sub

    <Fact>
    Public Sub DFMBC_ReadChangeProgramClearReadBack()
        clsProgram.ShowDFMBC()
        Dim f As Form = clsProgram.frmMBC
        Dim grid As DataGridView = CType(Ctl(f, "dgvIV"), DataGridView)
        Ctl(f, "txtAdd").Text = "68"
        Click(f, "btnRead")
        Assert.Equal("", Status(f))
        SetField(f, "txtPoll", "500")
        SetField(f, "txtRTUAddress", "12")
        ' Column 0 holds a number in row 0 and an input expression in row 1; the expression is
        ' typed in lower case and comes back from the module as "!V12.4".
        grid(0, 0).Value = "5"
        grid(0, 1).Value = "!v12.4"
        Click(f, "btnProgram")
        Assert.Equal(DONE, Status(f))
        ' btnClear sets the poll time to its default of 200 and empties the expression cell before
        ' the read-back.
        Click(f, "btnClear")
        Assert.Equal("200", GetField(f, "txtPoll"))
        Assert.Equal("", grid(0, 1).Value)
        Click(f, "btnRead")
        Assert.Equal("500", GetField(f, "txtPoll"))
        Assert.Equal("12", GetField(f, "txtRTUAddress"))
        Assert.Equal("5", grid(0, 0).Value.ToString)
        Assert.Equal("!V12.4", grid(0, 1).Value.ToString)
        ' A poll time past the top is held at 2560 and programmed as the top step.
        SetField(f, "txtPoll", "3010")
        ' The LostFocus handler clamps 3010 to 2560, and the Program and Read that follow show
        ' 2560 survives in the module.
        Handler(f, "txtPoll_LostFocus", Ctl(f, "txtPoll"), EventArgs.Empty)
        Assert.Equal("2560", GetField(f, "txtPoll"))
        Click(f, "btnProgram")
        Click(f, "btnRead")
        Assert.Equal("2560", GetField(f, "txtPoll"))
        f.Hide()
    End Sub

    ' Empties the slots, puts list entry item into slot, programs, empties again and reads back.
    Private Shared Function AssignSlot(ByVal f As Form, ByVal add As String, ByVal item As Integer, ByVal slot As Integer) As String
        ' Controls are found by slot number, as btnAdd3 and txtMemorize3 for slot 3. btnDefault
        ' empties every slot first, so only the chosen slot is programmed with a value, and it is
        ' empty again before the final Read.
        Ctl(f, "txtAdd").Text = add
        Click(f, "btnDefault")
        Dim lst As ListBox = CType(Ctl(f, "lstDefault"), ListBox)
        lst.SelectedIndex = item
        ' btnAddN copies the selected list entry's text into txtMemorizeN, as the assert checks.
        Click(f, "btnAdd" & slot)
        Assert.Equal(CStr(lst.SelectedItem), GetField(f, "txtMemorize" & slot))
        Click(f, "btnProgram")
        Assert.Equal(DONE, Status(f))
        Click(f, "btnDefault")
        Assert.Equal("", GetField(f, "txtMemorize" & slot))
        Click(f, "btnRead")
        Return GetField(f, "txtMemorize" & slot)
    End Function

    <Fact>
    Public Sub DFANA_DFANAM_AssignProgramReadBack_SaveLoadRoundTrip()
        clsProgram.ShowDFANA()
        Dim f As Form = clsProgram.frmANA
        ' List entry 13 in slot 3 of the module at 107 reads back as "Frequency"; Save and Load
        ' are then checked against that same slot.
        Assert.Equal("Frequency", AssignSlot(f, "107", 13, 3))
        Dim file As String = TempFile(".ANA")
        ClickWithFile(f, "btnSave", "dlgSave", file)
        Click(f, "btnDefault")
        ClickWithFile(f, "btnLoad", "dlgOpen", file)
        Assert.Equal("Frequency", GetField(f, "txtMemorize3"))
        IO.File.Delete(file)
        f.Hide()
        clsProgram.ShowDFANAM()
        Dim lst As ListBox = CType(Ctl(clsProgram.frmANAM, "lstDefault"), ListBox)
        ' For the DFANAM, the expected text is taken from list entry 5 itself rather than written
        ' out.
        Assert.Equal(CStr(lst.Items(5)), AssignSlot(clsProgram.frmANAM, "109", 5, 7))
        clsProgram.frmANAM.Hide()
    End Sub

    <Fact>
    Public Sub DALI_DALI64_ReadChangeProgramReadBack()
        clsProgram.ShowDFDALI()
        ' Both DALI forms end Program with an empty status, so RoundTripTo gets "".
        RoundTripTo("", clsProgram.frmDALI, "92", "chkAddress", "1", "0", "chkReg", "1", "0")
        clsProgram.frmDALI.Hide()
        clsProgram.ShowDFDALI64()
        RoundTripTo("", clsProgram.frmDALI64, "93", "chkAddress", "1", "0", "chkAddress1", "1", "0", "chkReg", "1", "0")
        ' Load takes a file shorter than the one Save writes: what it holds, the other cells empty.
        Dim file As String = TempFile(".dali")
        ' The three bytes 1, 0, 1 load as X, empty and X in cells 0 to 2 of row 0; cell (1, 0),
        ' set to X beforehand, is emptied, and (5, 3), beyond the file, is left empty.
        IO.File.WriteAllBytes(file, New Byte() {1, 0, 1})
        For Each f As Form In New Form() {clsProgram.frmDALI, clsProgram.frmDALI64}
            f.Show()
            Dim grid As DataGridView = CType(Ctl(f, "dgvGroup"), DataGridView)
            Dim tabs As TabControl = CType(Ctl(f, "tpgGroups").Parent, TabControl)
            ' The groups tab is selected so its grid is shown while it is edited and loaded; the
            ' first tab is selected again afterwards.
            tabs.SelectedTab = CType(Ctl(f, "tpgGroups"), TabPage)
            grid(1, 0).Value = "X" : grid(5, 3).Value = "X"
            ClickWithFile(f, "btnLoad", "dlgOpen", file)
            Assert.Equal(New Object() {"X", "", "X", ""}, New Object() {grid(0, 0).Value, grid(1, 0).Value, grid(2, 0).Value, grid(5, 3).Value})
            tabs.SelectedIndex = 0
            f.Hide()
        Next
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub DFWRX_ReadProgramAcquire_DeleteTransmitterReadBack()
        ' Transmitter 2 of the DFWRX holds the code 04 03 02 01.
        For i As Integer = 0 To 3
            ' The four writes put 1, 2, 3 and 4 in bytes 20 to 23 of module 43; read low byte
            ' first, they give 1 + 2·256 + 3·65536 + 4·16777216 = 67305985, the value shown in
            ' grid(5, 1).
            DXPDriver.clsDriver.Transmit(&H66, 43, CByte(20 + i), CByte(i + 1))
            DXPDriver.clsDriver.Process()
        Next
        clsProgram.ShowDFWRX()
        Dim f As Form = clsProgram.frmWRX
        Dim grid As DataGridView = CType(Ctl(f, "dgvMemory"), DataGridView)
        Ctl(f, "txtAdd").Text = "43"
        Click(f, "btnRead")
        Assert.Equal("67305985", grid(5, 1).Value)
        Click(f, "btnProgram")
        Assert.Equal(DONE, Status(f))
        Click(f, "btnAcquire")
        Assert.Equal("", Status(f))
        ' Clicking btnDelete2 asks for confirmation; it is answered Yes, and the status then
        ' reports that programming is done.
        Assert.Equal("This channel of the DFWRX will be cleared. Continue?", ClickAnswering(f, "btnDelete2", "Yes"))
        Assert.Equal(DONE, Status(f))
        ' An "x" placed in the cell must be replaced by the empty code the module now holds.
        grid(5, 1).Value = "x"
        Click(f, "btnRead")
        Assert.Equal("", grid(5, 1).Value)
        ' Closed with its button, the form stops polling at the next tick and hides.
        Click(f, "btnClose")
        Dim t As Integer = Environment.TickCount
        ' DoEvents pumps messages so the form's polling timer can tick and hide it; the loop gives
        ' up after 5000 ms of TickCount.
        Do While f.Visible And Environment.TickCount - t < 5000
            Application.DoEvents()
        Loop
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub WrongAddressOrField_ShowsFormsOwnMessage()
        clsProgram.ShowDFIR()
        Dim f As Form = clsProgram.frmIR
        Ctl(f, "txtAdd").Text = "200"
        Click(f, "btnRead")
        Assert.Equal("No answer from module 200", Status(f))
        ' A module of another type at the address is refused.
        Ctl(f, "txtAdd").Text = "85"
        Click(f, "btnProgram")
        Assert.Equal("Incompatible module at address 85", Status(f))
        f.Hide()
        ' A recall input that is not I or V address.point is refused before anything is sent.
        clsProgram.ShowDFTZ()
        Ctl(clsProgram.frmTZ, "txtAdd").Text = "200"
        ' The address is 200, where nothing answers, so a status other than "No answer from module
        ' 200" shows the bad input stopped Program before anything was sent.
        SetField(clsProgram.frmTZ, "txtISP1", "X5.1")
        Assert.Equal("Wrong value", ClickAnswering(clsProgram.frmTZ, "btnProgram", "OK"))
        Assert.NotEqual("No answer from module 200", Status(clsProgram.frmTZ))
        ' The field is emptied again because frmTZ is a shared instance that later tests reuse.
        SetField(clsProgram.frmTZ, "txtISP1", "")
        clsProgram.frmTZ.Hide()
    End Sub

    <Fact>
    Public Sub AddressBox_IsClampedAndNamesTheAddressesItCovers()
        clsProgram.ShowDFANAM()
        Dim f As Form = clsProgram.frmANAM
        Dim txt As Control = Ctl(f, "txtAdd")
        txt.Text = "300"
        ' The LostFocus handler clamps the typed 300 to 255.
        Handler(f, "txtAdd_LostFocus", txt, EventArgs.Empty)
        Assert.Equal("255", txt.Text)
        txt.Text = "251"
        Handler(f, "txtAdd_LostFocus", txt, EventArgs.Empty)
        ' From 251, the group titles show the addresses the form covers: 251 to 254 in the first
        ' group, 255 in the second, and the third lies past the top.
        Assert.Equal("Addresses 251 - 254", Ctl(f, "grpAddress0").Text)
        Assert.Equal("Address 255", Ctl(f, "grpAddress1").Text)
        Assert.Equal("Addresses over 255", Ctl(f, "grpAddress2").Text)
        ' The box goes back to 1 so the shared form does not keep 251.
        txt.Text = "1"
        Handler(f, "txtAdd_LostFocus", txt, EventArgs.Empty)
        f.Hide()
    End Sub

    <Fact>
    Public Sub Address_GivesAModuleInLearnModeOrAtAnOldAddressANewAddress()
        Dim f As New frmAddress
        f.Show()
        ' With chkModify cleared, no old address is given, and the output module is given address
        ' 140.
        SetField(f, "chkModify", "0")
        SetField(f, "optDFOUT", "1")
        Ctl(f, "txtNew").Text = "140"
        Click(f, "btnProgram")
        Assert.Equal(DONE, Status(f))
        f.Close()
        ' The DF4R now answers its output ID request at the new address.
        DXPDriver.clsDriver.Transmit(&H6F, 140, &H33, &H33)
        DXPDriver.clsDriver.Process()
        Assert.Equal(&H42, CInt(DXPDriver.clsDriver.RxData(2)))
        ' An input module moved from an old address to a new one answers at the new one.
        f = New frmAddress
        f.Show()
        ' With chkModify set, txtOld names the input module's current address, 111, and txtNew
        ' names its new one.
        SetField(f, "chkModify", "1")
        SetField(f, "optDFIN", "1")
        Ctl(f, "txtOld").Text = "111"
        Ctl(f, "txtNew").Text = "150"
        Click(f, "btnProgram")
        Assert.Equal(DONE, Status(f))
        f.Close()
        DXPDriver.clsDriver.Transmit(&H6E, 150, &H33, &H33)
        DXPDriver.clsDriver.Process()
        Assert.Equal(&H10, CInt(DXPDriver.clsDriver.RxData(2)))
        ' Back to its old address, as the sample bus has it for the other tests.
        f = New frmAddress
        f.Show()
        SetField(f, "chkModify", "1")
        SetField(f, "optDFIN", "1")
        ' The move is reversed from 150 to 111; this last Program is not asserted.
        Ctl(f, "txtOld").Text = "150"
        Ctl(f, "txtNew").Text = "111"
        Click(f, "btnProgram")
        f.Close()
    End Sub

End Class
