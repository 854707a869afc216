''' <summary>
''' Shared hub that keeps one long-lived instance of each programming, read and device configuration
''' window, opens them through ShowForm or ShowDialogForm, and relays equation, result, resource and
''' define notifications through shared events. The programming, read, import and address windows
''' run with DXPDriver.clsDriver.Locked set to their handle, and it is cleared once ShowDialogForm
''' returns. AutoProgram runs the programming window's ProgramAll directly without a dialog.
''' Afterwards, ProgramResult and ProgramError read back its output text and the error counter.
''' Language, Testing, EndOfLineTesting, MaxRetry and ErrorCounter are outer values that the members
''' here set or read.
''' </summary>
Public Class clsProgram
#Region "Events"

    ''' <summary>
    ''' Events can only be raised from inside the declaring class, so the Raise methods below let
    ''' other code fire them. Because the events are Shared, every subscriber hears every raise.
    ''' </summary>
    Public Shared Event InsertEqu(ByVal equ As String)
    Public Shared Event ShowResult(ByVal s As String)
    Public Shared Event ShowResources(ByVal s As String)
    Public Shared Event DecompileEqu()
    Public Shared Event CompileEqu(ByVal ShowResult As Boolean)
    Public Shared Event UpdateDefinesList(ByVal s As String)
#End Region

#Region "Frmae Definition"
    ''' <summary>
    ''' These instances are created when the class is first used and are reused, so each Show call
    ''' brings back the same form with the state it had before.
    ''' </summary>
    Public Shared frmPrg As New frmProgram
    Public Shared frmRd As New frmRead

    Public Shared frmRdDFAPP As New frmReadDFAPP

    Public Shared frmIR As New frmDFIRCfg
    Public Shared frmDM As New frmDFDMCfg
    Public Shared frmDIM As New frmDFDIMCfg

    Public Shared frm4DV As New frmDF4DVCfg

    Public Shared frmDI As New frmDFDICfg
    Public Shared frmTA As New frmDFTACfg
    Public Shared frmAI As New frmDFAICfg

    Public Shared frmWRX As New frmDFWRXCfg
    Public Shared frmMETEO As New frmDFMETEOCfg
    Public Shared frmLS10 As New DflsConfigForm
    Public Shared frmLS20 As New frmDFLS20Cfg
    Public Shared frmCK3 As New ScheduleConfigForm
    Public Shared frmCT As New frmDFCTCfg
    Public Shared frmCTSch As New frmDFCTScheduler
    Public Shared frmCTLog As New frmDFCTLog
    Public Shared frmTZ As New frmDFTZCfg
    Public Shared frmDMX As New frmDFDMXCfg
    Public Shared frmCC As New frmDFCCCfg
    Public Shared frmCC2 As New frmDFCC2Cfg
    Public Shared frmDALI As New DaliConfigForm
    Public Shared frmDALI64 As New frmDFDALI64Cfg
    Public Shared frmRHT As New frmDFRHTCfg
    Public Shared frmTP As New frmDFTPCfg
    Public Shared frmRIT As New frmDF8RITCfg
    Public Shared frmANA As New frmDFANACfg
    Public Shared frmANAM As New frmDFANAMCfg
    Public Shared frmAM2 As New frmDFAM2Cfg
    Public Shared frmART As New DfartConfigForm
    Public Shared frmIGLASS As New frmDFIGLASSCfg
    Public Shared frmIGLASSCT As New frmDFIGLASSCTCfg
    Public Shared frmTS As New frmDFTSCfg

    Public Shared frmDFApp As New frmDFAPPCfg
    Public Shared frmDFH As New frmDFHCfg

    Public Shared frmMBC As New frmDFMBCCfg

#End Region

    Public Shared ReadOnly Property Version() As String
        Get
            Dim info As System.Reflection.AssemblyName = _
                System.Reflection.Assembly.Load("Program").GetName()
            Return info.Version.ToString
        End Get
    End Property
    Public Shared Sub ChangeLanguage(ByVal l As Byte)
        ' The byte is stored without a range check.
        Language = l
    End Sub
    Public Shared WriteOnly Property Test() As Boolean
        Set(ByVal value As Boolean)
            ' WriteOnly, so callers can switch the flag but cannot read it back here.
            Testing = value
        End Set
    End Property
    Public Shared WriteOnly Property EndOfLineTestMode() As Boolean
        Set(ByVal value As Boolean)
            EndOfLineTesting = value
        End Set
    End Property
    Public Shared Sub ShowAddress()
        ' Unlike the shared windows, the address form is new on every call. Reading Handle forces
        ' the window handle to exist before it is given to the driver.
        Dim f As frmAddress = New frmAddress
        DXPDriver.clsDriver.Locked = f.Handle
        ShowDialogForm(f, "Program")
        ' Clearing the lock after the dialog returns stops the driver from staying bound to a
        ' closed window.
        DXPDriver.clsDriver.Locked = Nothing
    End Sub
    Public Shared Sub ShowDFIR()
        ShowForm(frmIR, "Program")
    End Sub
    Public Shared Sub ShowDFDM()
        ShowForm(frmDM, "Program")
    End Sub
    Public Shared Sub ShowDFDI()
        ShowForm(frmDI, "Program")
    End Sub
    Public Shared Sub ShowDFDIM()
        ShowForm(frmDIM, "Program")
    End Sub
    Public Shared Sub ShowDF4DV()
        ShowForm(frm4DV, "Program")
    End Sub
    Public Shared Sub ShowDFTA()
        ShowForm(frmTA, "Program")
    End Sub
    Public Shared Sub ShowDFAI()
        ShowForm(frmAI, "Program")
    End Sub
    Public Shared Sub ShowDFAM2()
        ShowForm(frmAM2, "Program")
    End Sub
    Public Shared Sub ShowDFTP()
        ShowForm(frmTP, "Program")
    End Sub
    Public Shared Sub ShowDF8RIT(ByVal id As Byte)
        ' The target id is set before the form is shown, so it is in place when the form appears.
        frmRIT.SetTargetId = id
        ShowForm(frmRIT, "Program")
    End Sub
    Public Shared Sub ShowDFWRX()
        ' Polling starts before the window is displayed.
        frmWRX.tmrPoll.Enabled = True
        ShowForm(frmWRX, "Program")
    End Sub
    Public Shared Sub ShowDFRHT()
        ShowForm(frmRHT, "Program")
    End Sub
    Public Shared Sub ShowDFMETEO()
        ShowForm(frmMETEO, "Program")
    End Sub
    Public Shared Sub ShowDFLS10()
        ShowForm(frmLS10, "Program")
    End Sub
    Public Shared Sub ShowDFLS20()
        ShowForm(frmLS20, "Program")
    End Sub
    Public Shared Sub ShowDFCC()
        ShowForm(frmCC, "Program")
    End Sub
    Public Shared Sub ShowDFCCII()
        ShowForm(frmCC2, "Program")
    End Sub
    Public Shared Sub ShowDFCK3()
        ShowForm(frmCK3, "Program")
    End Sub
    Public Shared Sub ShowDFCT(ByVal id As Byte, Optional ByVal ActivePrg As Boolean = False)
        frmCT.SetTargetId = id
        ShowForm(frmCT, "Program")
        ' Focus can only be moved after ShowForm has made the button visible, and it happens only
        ' when the caller asks for it.
        If ActivePrg = True Then frmCT.btnProgram.Focus()
    End Sub
    Public Shared Sub ShowDFMBC()
        ShowForm(frmMBC, "Program")
    End Sub
    Public Shared Sub ShowDFTZ(Optional ByVal ActivePrg As Boolean = False)
        ShowForm(frmTZ, "Program")
        If ActivePrg = True Then frmTZ.btnProgram.Focus()
    End Sub
    Public Shared Sub ShowDFDMX()
        ShowForm(frmDMX, "Program")
    End Sub
    Public Shared Sub ShowDFDALI()
        ShowForm(frmDALI, "Program")
    End Sub
    Public Shared Sub ShowDFDALI64()
        ShowForm(frmDALI64, "Program")
    End Sub
    Public Shared Sub ShowDFART()
        ShowForm(frmART, "Program")
    End Sub
    Public Shared Sub ShowDFIGLASS()
        ShowForm(frmIGLASS, "Program")
    End Sub
    Public Shared Sub ShowDFIGLASSCT()
        ShowForm(frmIGLASSCT, "Program")
    End Sub
    Public Shared Sub ShowDFANA()
        ShowForm(frmANA, "Program")
    End Sub
    Public Shared Sub ShowDFANAM()
        ShowForm(frmANAM, "Program")
    End Sub
    Public Shared Sub ShowDFTS()
        ShowForm(frmTS, "Program")
    End Sub
    Public Shared Sub ShowDFAPP()
        ShowForm(frmDFApp, "Program")
    End Sub
    Public Shared Sub ShowDFH(ByVal id As Byte)
        ' As with the other targeted forms, the id is assigned ahead of showing.
        frmDFH.SetTargetId = id
        ShowForm(frmDFH, "Program")
    End Sub
    Public Shared Sub ShowProgram()
        ' Same lock, show and unlock pattern as ShowAddress, but it reuses the shared frmPrg.
        DXPDriver.clsDriver.Locked = frmPrg.Handle
        ShowDialogForm(frmPrg, "Program")
        DXPDriver.clsDriver.Locked = Nothing
    End Sub
    Public Shared Sub ShowRead()
        DXPDriver.clsDriver.Locked = frmRd.Handle
        ShowDialogForm(frmRd, "Program")
        DXPDriver.clsDriver.Locked = Nothing
    End Sub
    Public Shared Sub ShowImportDFAPP()
        DXPDriver.clsDriver.Locked = frmRdDFAPP.Handle
        ShowDialogForm(frmRdDFAPP, "Program")
        DXPDriver.clsDriver.Locked = Nothing
    End Sub
    Public Shared Sub AutoProgram()
        ' Lock first, then show, then read the retry count, then clear the abort flag, then run
        ' ProgramAll. The form is unlocked and hidden only after ProgramAll returns.
        DXPDriver.clsDriver.Locked = frmPrg.Handle
        ShowForm(frmPrg, "Program")
        ' MaxRetry takes whatever value SetRetry returns, before programming begins.
        MaxRetry = DXPDriver.clsDriver.SetRetry()
        ' Clearing UserAbort keeps an abort from an earlier run from stopping this one.
        frmPrg.UserAbort = False
        frmPrg.ProgramAll()
        DXPDriver.clsDriver.Locked = Nothing
        frmPrg.Hide()
    End Sub
    Public Shared Function ProgramResult() As String
        ' Returns the text of the shared form's rich text box, so it reflects the last run left in
        ' that form.
        Return frmPrg.rtbProgram.Text
    End Function
    Public Shared Function ProgramError() As Integer
        ' Gives the counter's current value, which is meaningful after AutoProgram.
        Return ErrorCounter
    End Function
    Public Shared Sub RaiseInsertEqu(ByVal equ As String)
        RaiseEvent InsertEqu(equ)
    End Sub
    Public Shared Sub RaiseShowResult(ByVal s As String)
        RaiseEvent ShowResult(s)
    End Sub
    Public Shared Sub RaiseShowResources(ByVal s As String)
        RaiseEvent ShowResources(s)
    End Sub
    Public Shared Sub RaiseDecompile()
        RaiseEvent DecompileEqu()
    End Sub
    ''' <summary>
    ''' ShowResult defaults to False, so a plain RaiseCompile() asks subscribers to compile without
    ''' showing the result.
    ''' </summary>
    Public Shared Sub RaiseCompile(Optional ByVal ShowResult As Boolean = False)
        RaiseEvent CompileEqu(ShowResult)
    End Sub
    Public Shared Sub RaiseUpdateDefines(ByVal s As String)
        RaiseEvent UpdateDefinesList(s)
    End Sub
End Class
