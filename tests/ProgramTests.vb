Imports Program

''' <summary>
''' The Program menu's configuration forms through clsProgram against the DXPDriver stand-in's
''' sample bus: read a module, change a field, program it, read it back.
''' </summary>
Public Class ProgramTests

    Private Const DONE As String = "Programming done"

    Private Shared Function Ctl(ByVal f As Form, ByVal name As String) As Control
        Return f.Controls.Find(name, True)(0)
    End Function

    Private Shared Sub Click(ByVal f As Form, ByVal name As String)
        CType(Ctl(f, name), Button).PerformClick()
    End Sub

    Private Shared Function Status(ByVal f As Form) As String
        Return Ctl(f, "lblStatus").Text
    End Function

    ' A field is a TextBox (text) or a CheckBox / RadioButton ("1" = checked).
    Private Shared Sub SetField(ByVal f As Form, ByVal name As String, ByVal value As String)
        Dim c As Control = Ctl(f, name)
        If TypeOf c Is CheckBox Then
            CType(c, CheckBox).Checked = (value = "1")
        ElseIf TypeOf c Is RadioButton Then
            CType(c, RadioButton).Checked = (value = "1")
        Else
            c.Text = value
        End If
    End Sub

    Private Shared Function GetField(ByVal f As Form, ByVal name As String) As String
        Dim c As Control = Ctl(f, name)
        If TypeOf c Is CheckBox Then Return If(CType(c, CheckBox).Checked, "1", "0")
        If TypeOf c Is RadioButton Then Return If(CType(c, RadioButton).Checked, "1", "0")
        Return c.Text
    End Function

    ' Reads the module at add, sets each field, programs, clears the fields, reads again and
    ' checks that every field came back.
    Private Shared Sub RoundTrip(ByVal f As Form, ByVal add As String, ByVal ParamArray fields() As String)
        Ctl(f, "txtAdd").Text = add
        Click(f, "btnRead")
        Assert.Equal("", Status(f))
        For i As Integer = 0 To fields.Length - 1 Step 3
            SetField(f, fields(i), fields(i + 1))
        Next
        Click(f, "btnProgram")
        Assert.Equal(DONE, Status(f))
        For i As Integer = 0 To fields.Length - 1 Step 3
            SetField(f, fields(i), fields(i + 2))
        Next
        Click(f, "btnRead")
        For i As Integer = 0 To fields.Length - 1 Step 3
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
        RoundTrip(clsProgram.frmDM, "85", "txtMax", "80", "", "txtMin", "10", "", "chkInfo", "1", "0")
        clsProgram.ShowDFDI()
        RoundTrip(clsProgram.frmDI, "88", "txtRamp", "4", "", "optCapacitive", "1", "0")
        clsProgram.ShowDFDIM()
        RoundTrip(clsProgram.frmDIM, "86", "txtOneTouch", "3", "", "txtCurve", "2", "")
        clsProgram.ShowDF4DV()
        RoundTrip(clsProgram.frm4DV, "81", "txtMax3", "70", "", "txtMin4", "8", "")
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
        RoundTrip(clsProgram.frmIGLASS, "13", "optBuzzerOFF", "1", "0", "txtOffset", "-1.0", "")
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
        Click(f, "btnDefault")
        Assert.Equal("360", GetField(f, "txtDelay"))
        ' A DFLS of version 2 or later belongs to the DFLS20 form.
        Ctl(f, "txtAdd").Text = "32"
        Click(f, "btnRead")
        Assert.Equal("Incompatible version at address 32", Status(f))
        f.Hide()
        clsProgram.ShowDFLS20()
        RoundTrip(clsProgram.frmLS20, "33", "txtKi", "0.500", "", "chkOutput", "1", "0")
        clsProgram.frmLS20.Hide()
    End Sub

    <Fact>
    Public Sub WrongOrEmptyAddress_ShowsFormsOwnMessage()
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
    End Sub

    <Fact>
    Public Sub Address_GivesModuleInLearnModeANewAddress()
        Dim f As New frmAddress
        f.Show()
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
    End Sub

End Class
