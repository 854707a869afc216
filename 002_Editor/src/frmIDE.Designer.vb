Partial Class frmIDE
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIDE))
        Me.mnuMain = New System.Windows.Forms.MenuStrip()
        Me.tbEditor = New System.Windows.Forms.ToolStrip()
        Me.sbStatus = New System.Windows.Forms.StatusStrip()
        Me.splEditor = New System.Windows.Forms.SplitContainer()
        Me.splResources = New System.Windows.Forms.SplitContainer()
        Me.rtbEditor = New System.Windows.Forms.RichTextBox()
        Me.rtbCompiler = New System.Windows.Forms.RichTextBox()
        Me.rtbResources = New System.Windows.Forms.RichTextBox()
        Me.rtbColor = New System.Windows.Forms.RichTextBox()
        Me.tabKeywords = New System.Windows.Forms.TabControl()
        Me.tabEquations = New System.Windows.Forms.TabPage()
        Me.tabConfiguration = New System.Windows.Forms.TabPage()
        Me.lstEquations = New System.Windows.Forms.ListBox()
        Me.lstConfiguration = New System.Windows.Forms.ListBox()
        Me.lstDefine = New System.Windows.Forms.ListBox()
        Me.dlgFont = New System.Windows.Forms.FontDialog()
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog()
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog()
        Me.prnPreview = New System.Windows.Forms.PrintPreviewDialog()
        Me.prnPageDialog = New System.Windows.Forms.PageSetupDialog()
        Me.prnDocument = New System.Drawing.Printing.PrintDocument()
        Me.mnuPopup = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuListPopup = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tmrStatus = New System.Windows.Forms.Timer(Me.components)
        Me.tltIDE = New System.Windows.Forms.ToolTip(Me.components)
        Me.acmIDE = New AutocompleteMenuNS.AutocompleteMenu()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuFileNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuFileOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator0 = New System.Windows.Forms.ToolStripSeparator()
        Me.smnuFileSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuFileSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.smnuFilePrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuFilePrintSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.smnuFileRecent = New System.Windows.Forms.ToolStripMenuItem()
        Me.ssmnuFileRecent1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ssmnuFileRecent2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ssmnuFileRecent3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ssmnuFileRecent4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator()
        Me.smnuFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuEditUndo = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuEditRedo = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.smnuEditCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuEditCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuEditPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.smnuEditSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.smnuEditFind = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuEditFindNext = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuEditReplace = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.smnuEditComment = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuEditUncomment = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuOptionsLanguage = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuOptionsFont = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuOptionsColors = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuOptionsAutocomplete = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCompile = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuCompileCompile = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuCompileDecompile = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.smnuCompileResult = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuCompileResources = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuCompileKeyword = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuCompileDefine = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuComm = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuCommEnable = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuCommDisable = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProg = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgAddress = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgProgram = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgRead = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.smnuProgDFAPPConf = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuConfiguration = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgInput = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFIR = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFWRX = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFAI = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFAM2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFiGLASS = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgOutput = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFTP = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFTPI = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFTR = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgMixed = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDF4RI = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDF8RIT = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDF8RITO = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDF8RITT = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDF8IT = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFIGLASSCT = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFIGLASSCTT = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFIGLASSCTH = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFIGLASSCTC = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDimmer = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFDM = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFDT = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFDV = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFDI = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFDI2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFDI2B = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFDIM = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDF4DV = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgTemperature = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFTA = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFTE = New System.Windows.Forms.ToolStripMenuItem()
        Me.DFCTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFCTT = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFCTO = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFTZ = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgSensor = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFRHT = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFMETEO = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFLS10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFLS20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFANA = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFANAM = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgClock = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFCKI = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFCKII = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFCKIII = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFCL = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgLoad = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFCCI = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFCCII = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgGateway = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFDMX = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFDALI = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFDALI64 = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFMBC = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFART = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgInterfaces = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFAPP = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFH = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFTS = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgPower = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuProgDFPW = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTest = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuTestMemory = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuTestSpy = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuTestSend = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuTestLogger = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuTestDiscovery = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuTestMonitor = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSupervisor = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuSupervisorSystemMaps = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDatasheet = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpInterface = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFRS = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFTS = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFSC = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFPRO = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDPRO = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFUSB = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpPowerSupply = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFPW = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFPW2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpInputs = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDF4I = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDF4IL = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDF8I = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDF8IL = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFIR = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFWRX = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFAI = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFIGLASS = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpOutputs = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDF2R = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDF4R = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDF4RP = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFTP = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFTPI = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFTR = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpMixed = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDF8IT = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDF4RI = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDF8RIT = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDF4RPI = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFIGLASSCTT = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDimmers = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFDM = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFDT = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFDV = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFDI = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFDI2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFDI2V8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDF4DV = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpGateways = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFDMX = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFDALI = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFDALI64 = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFMBC = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFANA = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFANAM = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpTemperature = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFTA = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFCT = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFTZ = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFRHT = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpClock = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFCK = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFCK2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFCK3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFCL = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpGSM = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFGSM = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFGSM2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFGSM3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpSensors = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFLUX = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFSUN = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFMETEO = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpMETEO = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFLS = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpLoads = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFCC = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpDFCC2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.smnuHelpRelease = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuHelpApp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.smnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuPopupUndo = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuPopupRedo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.smnuPopupCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuPopupCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuPopupPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.smnuPopupComment = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuPopupUncomment = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator()
        Me.smnuPopupConvertFromDEFINE = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuPopupConvertToDEFINE = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuListPopupInsert = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator()
        Me.smnuListPopupUp = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuListPopupDown = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.smnuListPopupFind = New System.Windows.Forms.ToolStripMenuItem()
        Me.smnuListPopupCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbNew = New System.Windows.Forms.ToolStripButton()
        Me.tsbOpen = New System.Windows.Forms.ToolStripButton()
        Me.tsbSave = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbCut = New System.Windows.Forms.ToolStripButton()
        Me.tsbCopy = New System.Windows.Forms.ToolStripButton()
        Me.tsbPaste = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbUndo = New System.Windows.Forms.ToolStripButton()
        Me.tsbRedo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbFind = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbCompile = New System.Windows.Forms.ToolStripButton()
        Me.tsbDecompile = New System.Windows.Forms.ToolStripButton()
        Me.tsbResults = New System.Windows.Forms.ToolStripButton()
        Me.tsbResources = New System.Windows.Forms.ToolStripButton()
        Me.tsbKeywords = New System.Windows.Forms.ToolStripButton()
        Me.tsbDefines = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbFont = New System.Windows.Forms.ToolStripButton()
        Me.tsbColors = New System.Windows.Forms.ToolStripButton()
        Me.tsbLanguage = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbCommEnable = New System.Windows.Forms.ToolStripButton()
        Me.tsbCommDisable = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbProgAddress = New System.Windows.Forms.ToolStripButton()
        Me.tsbProgProgram = New System.Windows.Forms.ToolStripButton()
        Me.tsbProgRead = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSpy = New System.Windows.Forms.ToolStripButton()
        Me.tsbMemory = New System.Windows.Forms.ToolStripButton()
        Me.tsbSend = New System.Windows.Forms.ToolStripButton()
        Me.tsbLogger = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbApp = New System.Windows.Forms.ToolStripButton()
        Me.tslUSB = New System.Windows.Forms.ToolStripLabel()
        Me.sbCom = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sbUSB = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sbLine = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sbINS = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sbBytes = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sbClock = New System.Windows.Forms.ToolStripStatusLabel()
        Me.mnuMain.SuspendLayout()
        Me.tbEditor.SuspendLayout()
        Me.sbStatus.SuspendLayout()
        Me.mnuPopup.SuspendLayout()
        Me.mnuListPopup.SuspendLayout()
        CType(Me.splEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splEditor.Panel1.SuspendLayout()
        Me.splEditor.Panel2.SuspendLayout()
        Me.splEditor.SuspendLayout()
        CType(Me.splResources, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splResources.Panel1.SuspendLayout()
        Me.splResources.Panel2.SuspendLayout()
        Me.splResources.SuspendLayout()
        Me.tabKeywords.SuspendLayout()
        Me.tabEquations.SuspendLayout()
        Me.tabConfiguration.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuEdit, Me.mnuOptions, Me.mnuCompile, Me.mnuComm, Me.mnuProg, Me.mnuTest, Me.mnuSupervisor, Me.mnuHelp})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(1000, 24)
        Me.mnuMain.TabIndex = 0
        '
        'tbEditor
        '
        Me.tbEditor.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbNew, Me.tsbOpen, Me.tsbSave, Me.toolStripSeparator6, Me.tsbCut, Me.tsbCopy, Me.tsbPaste, Me.toolStripSeparator7, Me.tsbUndo, Me.tsbRedo, Me.ToolStripSeparator10, Me.tsbFind, Me.ToolStripSeparator9, Me.tsbCompile, Me.tsbDecompile, Me.tsbResults, Me.tsbResources, Me.tsbKeywords, Me.tsbDefines, Me.ToolStripSeparator11, Me.tsbFont, Me.tsbColors, Me.tsbLanguage, Me.ToolStripSeparator5, Me.tsbCommEnable, Me.tsbCommDisable, Me.ToolStripSeparator12, Me.tsbProgAddress, Me.tsbProgProgram, Me.tsbProgRead, Me.ToolStripSeparator13, Me.tsbSpy, Me.tsbMemory, Me.tsbSend, Me.tsbLogger, Me.ToolStripSeparator15, Me.tsbApp, Me.tslUSB})
        Me.tbEditor.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.tbEditor.Location = New System.Drawing.Point(0, 24)
        Me.tbEditor.Name = "tbEditor"
        Me.tbEditor.Size = New System.Drawing.Size(1000, 25)
        Me.tbEditor.TabIndex = 1
        '
        'sbStatus
        '
        Me.sbStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.sbCom, Me.sbUSB, Me.sbLine, Me.sbINS, Me.sbBytes, Me.sbClock})
        Me.sbStatus.Location = New System.Drawing.Point(0, 678)
        Me.sbStatus.Name = "sbStatus"
        Me.sbStatus.Size = New System.Drawing.Size(1000, 22)
        Me.sbStatus.TabIndex = 3
        '
        'mnuPopup
        '
        Me.mnuPopup.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuPopupUndo, Me.smnuPopupRedo, Me.ToolStripMenuItem2, Me.smnuPopupCut, Me.smnuPopupCopy, Me.smnuPopupPaste, Me.ToolStripMenuItem3, Me.smnuPopupComment, Me.smnuPopupUncomment, Me.ToolStripMenuItem10, Me.smnuPopupConvertFromDEFINE, Me.smnuPopupConvertToDEFINE})
        Me.mnuPopup.Name = "mnuPopup"
        Me.mnuPopup.Size = New System.Drawing.Size(190, 220)
        '
        'mnuListPopup
        '
        Me.mnuListPopup.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuListPopupInsert, Me.ToolStripMenuItem11, Me.smnuListPopupUp, Me.smnuListPopupDown, Me.ToolStripSeparator14, Me.smnuListPopupFind, Me.smnuListPopupCopy})
        Me.mnuListPopup.Name = "mnuListPopup"
        Me.mnuListPopup.Size = New System.Drawing.Size(120, 130)
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuFileNew, Me.smnuFileOpen, Me.toolStripSeparator0, Me.smnuFileSave, Me.smnuFileSaveAs, Me.toolStripSeparator1, Me.smnuFilePrint, Me.smnuFilePrintSetup, Me.toolStripSeparator2, Me.smnuFileRecent, Me.ToolStripMenuItem9, Me.smnuFileExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Text = "&File"
        '
        'smnuFileNew
        '
        Me.smnuFileNew.Name = "smnuFileNew"
        Me.smnuFileNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.smnuFileNew.Text = "&New"
        '
        'smnuFileOpen
        '
        Me.smnuFileOpen.Name = "smnuFileOpen"
        Me.smnuFileOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.smnuFileOpen.Text = "&Open..."
        '
        'toolStripSeparator0
        '
        Me.toolStripSeparator0.Name = "toolStripSeparator0"
        '
        'smnuFileSave
        '
        Me.smnuFileSave.Name = "smnuFileSave"
        Me.smnuFileSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.smnuFileSave.Text = "&Save"
        '
        'smnuFileSaveAs
        '
        Me.smnuFileSaveAs.Name = "smnuFileSaveAs"
        Me.smnuFileSaveAs.Text = "Save &as..."
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        '
        'smnuFilePrint
        '
        Me.smnuFilePrint.Name = "smnuFilePrint"
        Me.smnuFilePrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.smnuFilePrint.Text = "&Print..."
        '
        'smnuFilePrintSetup
        '
        Me.smnuFilePrintSetup.Name = "smnuFilePrintSetup"
        Me.smnuFilePrintSetup.Text = "Print set&up..."
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        '
        'smnuFileRecent
        '
        Me.smnuFileRecent.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ssmnuFileRecent1, Me.ssmnuFileRecent2, Me.ssmnuFileRecent3, Me.ssmnuFileRecent4})
        Me.smnuFileRecent.Name = "smnuFileRecent"
        Me.smnuFileRecent.Text = "&Recent files"
        '
        'ssmnuFileRecent1
        '
        Me.ssmnuFileRecent1.Name = "ssmnuFileRecent1"
        Me.ssmnuFileRecent1.Text = "&1: "
        '
        'ssmnuFileRecent2
        '
        Me.ssmnuFileRecent2.Name = "ssmnuFileRecent2"
        Me.ssmnuFileRecent2.Text = "&2: "
        '
        'ssmnuFileRecent3
        '
        Me.ssmnuFileRecent3.Name = "ssmnuFileRecent3"
        Me.ssmnuFileRecent3.Text = "&3: "
        '
        'ssmnuFileRecent4
        '
        Me.ssmnuFileRecent4.Name = "ssmnuFileRecent4"
        Me.ssmnuFileRecent4.Text = "&4: "
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        '
        'smnuFileExit
        '
        Me.smnuFileExit.Name = "smnuFileExit"
        Me.smnuFileExit.Text = "E&xit"
        '
        'mnuEdit
        '
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuEditUndo, Me.smnuEditRedo, Me.toolStripSeparator3, Me.smnuEditCut, Me.smnuEditCopy, Me.smnuEditPaste, Me.toolStripSeparator4, Me.smnuEditSelectAll, Me.ToolStripMenuItem1, Me.smnuEditFind, Me.smnuEditFindNext, Me.smnuEditReplace, Me.ToolStripMenuItem4, Me.smnuEditComment, Me.smnuEditUncomment})
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Text = "&Edit"
        '
        'smnuEditUndo
        '
        Me.smnuEditUndo.Name = "smnuEditUndo"
        Me.smnuEditUndo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.smnuEditUndo.Text = "&Undo"
        '
        'smnuEditRedo
        '
        Me.smnuEditRedo.Name = "smnuEditRedo"
        Me.smnuEditRedo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.smnuEditRedo.Text = "&Redo"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        '
        'smnuEditCut
        '
        Me.smnuEditCut.Name = "smnuEditCut"
        Me.smnuEditCut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.smnuEditCut.Text = "Cu&t"
        '
        'smnuEditCopy
        '
        Me.smnuEditCopy.Name = "smnuEditCopy"
        Me.smnuEditCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.smnuEditCopy.Text = "&Copy"
        '
        'smnuEditPaste
        '
        Me.smnuEditPaste.Name = "smnuEditPaste"
        Me.smnuEditPaste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.smnuEditPaste.Text = "&Paste"
        '
        'toolStripSeparator4
        '
        Me.toolStripSeparator4.Name = "toolStripSeparator4"
        '
        'smnuEditSelectAll
        '
        Me.smnuEditSelectAll.Name = "smnuEditSelectAll"
        Me.smnuEditSelectAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.smnuEditSelectAll.Text = "Select &all"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        '
        'smnuEditFind
        '
        Me.smnuEditFind.Name = "smnuEditFind"
        Me.smnuEditFind.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.smnuEditFind.Text = "&Find..."
        '
        'smnuEditFindNext
        '
        Me.smnuEditFindNext.Name = "smnuEditFindNext"
        Me.smnuEditFindNext.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.smnuEditFindNext.Text = "Find &next"
        '
        'smnuEditReplace
        '
        Me.smnuEditReplace.Name = "smnuEditReplace"
        Me.smnuEditReplace.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.smnuEditReplace.Text = "R&eplace..."
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        '
        'smnuEditComment
        '
        Me.smnuEditComment.Name = "smnuEditComment"
        Me.smnuEditComment.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.smnuEditComment.Text = "C&omment"
        '
        'smnuEditUncomment
        '
        Me.smnuEditUncomment.Name = "smnuEditUncomment"
        Me.smnuEditUncomment.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.smnuEditUncomment.Text = "U&ncomment"
        '
        'mnuOptions
        '
        Me.mnuOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuOptionsLanguage, Me.smnuOptionsFont, Me.smnuOptionsColors, Me.smnuOptionsAutocomplete})
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.Text = "&Options"
        '
        'smnuOptionsLanguage
        '
        Me.smnuOptionsLanguage.Name = "smnuOptionsLanguage"
        Me.smnuOptionsLanguage.Text = "&Language..."
        '
        'smnuOptionsFont
        '
        Me.smnuOptionsFont.Name = "smnuOptionsFont"
        Me.smnuOptionsFont.Text = "&Font..."
        '
        'smnuOptionsColors
        '
        Me.smnuOptionsColors.Name = "smnuOptionsColors"
        Me.smnuOptionsColors.Text = "&Colors..."
        '
        'smnuOptionsAutocomplete
        '
        Me.smnuOptionsAutocomplete.Checked = True
        Me.smnuOptionsAutocomplete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.smnuOptionsAutocomplete.Name = "smnuOptionsAutocomplete"
        Me.smnuOptionsAutocomplete.Text = "&Autocomplete"
        '
        'mnuCompile
        '
        Me.mnuCompile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuCompileCompile, Me.smnuCompileDecompile, Me.toolStripSeparator8, Me.smnuCompileResult, Me.smnuCompileResources, Me.smnuCompileKeyword, Me.smnuCompileDefine})
        Me.mnuCompile.Name = "mnuCompile"
        Me.mnuCompile.Text = "&Compile"
        '
        'smnuCompileCompile
        '
        Me.smnuCompileCompile.Name = "smnuCompileCompile"
        Me.smnuCompileCompile.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.smnuCompileCompile.Text = "&Compile"
        '
        'smnuCompileDecompile
        '
        Me.smnuCompileDecompile.Name = "smnuCompileDecompile"
        Me.smnuCompileDecompile.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.smnuCompileDecompile.Text = "&Decompile"
        '
        'toolStripSeparator8
        '
        Me.toolStripSeparator8.Name = "toolStripSeparator8"
        '
        'smnuCompileResult
        '
        Me.smnuCompileResult.Name = "smnuCompileResult"
        Me.smnuCompileResult.Text = "Show compile result"
        '
        'smnuCompileResources
        '
        Me.smnuCompileResources.Name = "smnuCompileResources"
        Me.smnuCompileResources.Text = "Hide resources"
        '
        'smnuCompileKeyword
        '
        Me.smnuCompileKeyword.Name = "smnuCompileKeyword"
        Me.smnuCompileKeyword.Text = "Hide keywords"
        '
        'smnuCompileDefine
        '
        Me.smnuCompileDefine.Name = "smnuCompileDefine"
        Me.smnuCompileDefine.Text = "Hide define list"
        '
        'mnuComm
        '
        Me.mnuComm.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuCommEnable, Me.smnuCommDisable})
        Me.mnuComm.Name = "mnuComm"
        Me.mnuComm.Text = "Co&mmunication"
        '
        'smnuCommEnable
        '
        Me.smnuCommEnable.Name = "smnuCommEnable"
        Me.smnuCommEnable.Text = "&Enable..."
        '
        'smnuCommDisable
        '
        Me.smnuCommDisable.Name = "smnuCommDisable"
        Me.smnuCommDisable.Text = "&Disable"
        '
        'mnuProg
        '
        Me.mnuProg.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuProgAddress, Me.smnuProgProgram, Me.smnuProgRead, Me.ToolStripMenuItem8, Me.smnuProgDFAPPConf, Me.ToolStripMenuItem7, Me.mnuConfiguration})
        Me.mnuProg.Name = "mnuProg"
        Me.mnuProg.Text = "&Program"
        '
        'smnuProgAddress
        '
        Me.smnuProgAddress.Name = "smnuProgAddress"
        Me.smnuProgAddress.Text = "&Address..."
        '
        'smnuProgProgram
        '
        Me.smnuProgProgram.Name = "smnuProgProgram"
        Me.smnuProgProgram.Text = "&Program..."
        '
        'smnuProgRead
        '
        Me.smnuProgRead.Name = "smnuProgRead"
        Me.smnuProgRead.Text = "&Read..."
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        '
        'smnuProgDFAPPConf
        '
        Me.smnuProgDFAPPConf.Name = "smnuProgDFAPPConf"
        Me.smnuProgDFAPPConf.Text = "&Import from DFAPP..."
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        '
        'mnuConfiguration
        '
        Me.mnuConfiguration.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuProgInput, Me.smnuProgOutput, Me.smnuProgMixed, Me.smnuProgDimmer, Me.smnuProgTemperature, Me.smnuProgSensor, Me.smnuProgClock, Me.smnuProgLoad, Me.smnuProgGateway, Me.smnuProgInterfaces, Me.smnuProgPower})
        Me.mnuConfiguration.Name = "mnuConfiguration"
        Me.mnuConfiguration.Text = "&Configuration"
        '
        'smnuProgInput
        '
        Me.smnuProgInput.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuProgDFIR, Me.smnuProgDFWRX, Me.smnuProgDFAI, Me.smnuProgDFAM2, Me.smnuProgDFiGLASS})
        Me.smnuProgInput.Name = "smnuProgInput"
        Me.smnuProgInput.Text = "Inputs"
        '
        'smnuProgDFIR
        '
        Me.smnuProgDFIR.Name = "smnuProgDFIR"
        Me.smnuProgDFIR.Text = "DFIR"
        '
        'smnuProgDFWRX
        '
        Me.smnuProgDFWRX.Name = "smnuProgDFWRX"
        Me.smnuProgDFWRX.Text = "DFWRX"
        '
        'smnuProgDFAI
        '
        Me.smnuProgDFAI.Name = "smnuProgDFAI"
        Me.smnuProgDFAI.Text = "DFAI"
        '
        'smnuProgDFAM2
        '
        Me.smnuProgDFAM2.Name = "smnuProgDFAM2"
        Me.smnuProgDFAM2.Text = "DFAM2"
        '
        'smnuProgDFiGLASS
        '
        Me.smnuProgDFiGLASS.Name = "smnuProgDFiGLASS"
        Me.smnuProgDFiGLASS.Text = "DFIGLASS"
        '
        'smnuProgOutput
        '
        Me.smnuProgOutput.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuProgDFTP, Me.smnuProgDFTPI, Me.smnuProgDFTR})
        Me.smnuProgOutput.Name = "smnuProgOutput"
        Me.smnuProgOutput.Text = "Outputs"
        '
        'smnuProgDFTP
        '
        Me.smnuProgDFTP.Name = "smnuProgDFTP"
        Me.smnuProgDFTP.Text = "DFTP"
        '
        'smnuProgDFTPI
        '
        Me.smnuProgDFTPI.Name = "smnuProgDFTPI"
        Me.smnuProgDFTPI.Text = "DFTP/I"
        '
        'smnuProgDFTR
        '
        Me.smnuProgDFTR.Name = "smnuProgDFTR"
        Me.smnuProgDFTR.Text = "DFTR"
        '
        'smnuProgMixed
        '
        Me.smnuProgMixed.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuProgDF4RI, Me.smnuProgDF8RIT, Me.smnuProgDF8IT, Me.smnuProgDFIGLASSCT})
        Me.smnuProgMixed.Name = "smnuProgMixed"
        Me.smnuProgMixed.Text = "Mixed"
        '
        'smnuProgDF4RI
        '
        Me.smnuProgDF4RI.Name = "smnuProgDF4RI"
        Me.smnuProgDF4RI.Text = "DF4RI"
        '
        'smnuProgDF8RIT
        '
        Me.smnuProgDF8RIT.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuProgDF8RITO, Me.smnuProgDF8RITT})
        Me.smnuProgDF8RIT.Name = "smnuProgDF8RIT"
        Me.smnuProgDF8RIT.Text = "DF8RIT"
        '
        'smnuProgDF8RITO
        '
        Me.smnuProgDF8RITO.Name = "smnuProgDF8RITO"
        Me.smnuProgDF8RITO.Text = "DF8RIT Outputs"
        '
        'smnuProgDF8RITT
        '
        Me.smnuProgDF8RITT.Name = "smnuProgDF8RITT"
        Me.smnuProgDF8RITT.Text = "DF8RIT Thermostat"
        '
        'smnuProgDF8IT
        '
        Me.smnuProgDF8IT.Name = "smnuProgDF8IT"
        Me.smnuProgDF8IT.Text = "DF8IT"
        '
        'smnuProgDFIGLASSCT
        '
        Me.smnuProgDFIGLASSCT.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuProgDFIGLASSCTT, Me.smnuProgDFIGLASSCTH, Me.smnuProgDFIGLASSCTC})
        Me.smnuProgDFIGLASSCT.Name = "smnuProgDFIGLASSCT"
        Me.smnuProgDFIGLASSCT.Text = "DFIGLASS/CT"
        '
        'smnuProgDFIGLASSCTT
        '
        Me.smnuProgDFIGLASSCTT.Name = "smnuProgDFIGLASSCTT"
        Me.smnuProgDFIGLASSCTT.Text = "Thermostat"
        '
        'smnuProgDFIGLASSCTH
        '
        Me.smnuProgDFIGLASSCTH.Name = "smnuProgDFIGLASSCTH"
        Me.smnuProgDFIGLASSCTH.Text = "Humidity"
        '
        'smnuProgDFIGLASSCTC
        '
        Me.smnuProgDFIGLASSCTC.Name = "smnuProgDFIGLASSCTC"
        Me.smnuProgDFIGLASSCTC.Text = "Configuration"
        '
        'smnuProgDimmer
        '
        Me.smnuProgDimmer.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuProgDFDM, Me.smnuProgDFDT, Me.smnuProgDFDV, Me.smnuProgDFDI, Me.smnuProgDFDI2, Me.smnuProgDFDI2B, Me.smnuProgDFDIM, Me.smnuProgDF4DV})
        Me.smnuProgDimmer.Name = "smnuProgDimmer"
        Me.smnuProgDimmer.Text = "Dimmers"
        '
        'smnuProgDFDM
        '
        Me.smnuProgDFDM.Name = "smnuProgDFDM"
        Me.smnuProgDFDM.Text = "DFDM"
        '
        'smnuProgDFDT
        '
        Me.smnuProgDFDT.Name = "smnuProgDFDT"
        Me.smnuProgDFDT.Text = "DFDT"
        '
        'smnuProgDFDV
        '
        Me.smnuProgDFDV.Name = "smnuProgDFDV"
        Me.smnuProgDFDV.Text = "DFDV"
        '
        'smnuProgDFDI
        '
        Me.smnuProgDFDI.Name = "smnuProgDFDI"
        Me.smnuProgDFDI.Text = "DFDI"
        '
        'smnuProgDFDI2
        '
        Me.smnuProgDFDI2.Name = "smnuProgDFDI2"
        Me.smnuProgDFDI2.Text = "DFDI2"
        '
        'smnuProgDFDI2B
        '
        Me.smnuProgDFDI2B.Name = "smnuProgDFDI2B"
        Me.smnuProgDFDI2B.Text = "DFDI2B"
        '
        'smnuProgDFDIM
        '
        Me.smnuProgDFDIM.Name = "smnuProgDFDIM"
        Me.smnuProgDFDIM.Text = "DFDIM"
        '
        'smnuProgDF4DV
        '
        Me.smnuProgDF4DV.Name = "smnuProgDF4DV"
        Me.smnuProgDF4DV.Text = "DF4DV"
        '
        'smnuProgTemperature
        '
        Me.smnuProgTemperature.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuProgDFTA, Me.smnuProgDFTE, Me.DFCTToolStripMenuItem, Me.smnuProgDFTZ})
        Me.smnuProgTemperature.Name = "smnuProgTemperature"
        Me.smnuProgTemperature.Text = "Temperature"
        '
        'smnuProgDFTA
        '
        Me.smnuProgDFTA.Name = "smnuProgDFTA"
        Me.smnuProgDFTA.Text = "DFTA"
        '
        'smnuProgDFTE
        '
        Me.smnuProgDFTE.Name = "smnuProgDFTE"
        Me.smnuProgDFTE.Text = "DFTE"
        '
        'DFCTToolStripMenuItem
        '
        Me.DFCTToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuProgDFCTT, Me.smnuProgDFCTO})
        Me.DFCTToolStripMenuItem.Name = "DFCTToolStripMenuItem"
        Me.DFCTToolStripMenuItem.Text = "DFCT"
        '
        'smnuProgDFCTT
        '
        Me.smnuProgDFCTT.Name = "smnuProgDFCTT"
        Me.smnuProgDFCTT.Text = "DFCT Thermostat"
        '
        'smnuProgDFCTO
        '
        Me.smnuProgDFCTO.Name = "smnuProgDFCTO"
        Me.smnuProgDFCTO.Text = "DFCT Outputs"
        '
        'smnuProgDFTZ
        '
        Me.smnuProgDFTZ.Name = "smnuProgDFTZ"
        Me.smnuProgDFTZ.Text = "DFTZ"
        '
        'smnuProgSensor
        '
        Me.smnuProgSensor.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuProgDFRHT, Me.smnuProgDFMETEO, Me.smnuProgDFLS10, Me.smnuProgDFLS20, Me.smnuProgDFANA, Me.smnuProgDFANAM})
        Me.smnuProgSensor.Name = "smnuProgSensor"
        Me.smnuProgSensor.Text = "Sensors"
        '
        'smnuProgDFRHT
        '
        Me.smnuProgDFRHT.Name = "smnuProgDFRHT"
        Me.smnuProgDFRHT.Text = "DFRHT"
        '
        'smnuProgDFMETEO
        '
        Me.smnuProgDFMETEO.Name = "smnuProgDFMETEO"
        Me.smnuProgDFMETEO.Text = "DFMETEO"
        '
        'smnuProgDFLS10
        '
        Me.smnuProgDFLS10.Name = "smnuProgDFLS10"
        Me.smnuProgDFLS10.Text = "DFLS10"
        '
        'smnuProgDFLS20
        '
        Me.smnuProgDFLS20.Name = "smnuProgDFLS20"
        Me.smnuProgDFLS20.Text = "DFLS20"
        '
        'smnuProgDFANA
        '
        Me.smnuProgDFANA.Name = "smnuProgDFANA"
        Me.smnuProgDFANA.Text = "DFANA"
        '
        'smnuProgDFANAM
        '
        Me.smnuProgDFANAM.Name = "smnuProgDFANAM"
        Me.smnuProgDFANAM.Text = "DFANA-M"
        '
        'smnuProgClock
        '
        Me.smnuProgClock.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuProgDFCKI, Me.smnuProgDFCKII, Me.smnuProgDFCKIII, Me.smnuProgDFCL})
        Me.smnuProgClock.Name = "smnuProgClock"
        Me.smnuProgClock.Text = "Clocks"
        '
        'smnuProgDFCKI
        '
        Me.smnuProgDFCKI.Enabled = False
        Me.smnuProgDFCKI.Name = "smnuProgDFCKI"
        Me.smnuProgDFCKI.Text = "DFCK"
        '
        'smnuProgDFCKII
        '
        Me.smnuProgDFCKII.Enabled = False
        Me.smnuProgDFCKII.Name = "smnuProgDFCKII"
        Me.smnuProgDFCKII.Text = "DFCK2"
        '
        'smnuProgDFCKIII
        '
        Me.smnuProgDFCKIII.Name = "smnuProgDFCKIII"
        Me.smnuProgDFCKIII.Text = "DFCK3"
        '
        'smnuProgDFCL
        '
        Me.smnuProgDFCL.Enabled = False
        Me.smnuProgDFCL.Name = "smnuProgDFCL"
        Me.smnuProgDFCL.Text = "DFCL"
        '
        'smnuProgLoad
        '
        Me.smnuProgLoad.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuProgDFCCI, Me.smnuProgDFCCII})
        Me.smnuProgLoad.Name = "smnuProgLoad"
        Me.smnuProgLoad.Text = "Loads"
        '
        'smnuProgDFCCI
        '
        Me.smnuProgDFCCI.Name = "smnuProgDFCCI"
        Me.smnuProgDFCCI.Text = "DFCC"
        '
        'smnuProgDFCCII
        '
        Me.smnuProgDFCCII.Name = "smnuProgDFCCII"
        Me.smnuProgDFCCII.Text = "DFCC2"
        '
        'smnuProgGateway
        '
        Me.smnuProgGateway.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuProgDFDMX, Me.smnuProgDFDALI, Me.smnuProgDFDALI64, Me.smnuProgDFMBC, Me.smnuProgDFART})
        Me.smnuProgGateway.Name = "smnuProgGateway"
        Me.smnuProgGateway.Text = "Gateways"
        '
        'smnuProgDFDMX
        '
        Me.smnuProgDFDMX.Name = "smnuProgDFDMX"
        Me.smnuProgDFDMX.Text = "DFDMX"
        '
        'smnuProgDFDALI
        '
        Me.smnuProgDFDALI.Name = "smnuProgDFDALI"
        Me.smnuProgDFDALI.Text = "DFDALI"
        '
        'smnuProgDFDALI64
        '
        Me.smnuProgDFDALI64.Name = "smnuProgDFDALI64"
        Me.smnuProgDFDALI64.Text = "DFDALI64"
        '
        'smnuProgDFMBC
        '
        Me.smnuProgDFMBC.Name = "smnuProgDFMBC"
        Me.smnuProgDFMBC.Text = "DFMB-C"
        '
        'smnuProgDFART
        '
        Me.smnuProgDFART.Name = "smnuProgDFART"
        Me.smnuProgDFART.Text = "DFART"
        '
        'smnuProgInterfaces
        '
        Me.smnuProgInterfaces.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuProgDFAPP, Me.smnuProgDFH, Me.smnuProgDFTS})
        Me.smnuProgInterfaces.Name = "smnuProgInterfaces"
        Me.smnuProgInterfaces.Text = "Interfaces"
        '
        'smnuProgDFAPP
        '
        Me.smnuProgDFAPP.Name = "smnuProgDFAPP"
        Me.smnuProgDFAPP.Text = "DFAPP"
        '
        'smnuProgDFH
        '
        Me.smnuProgDFH.Name = "smnuProgDFH"
        Me.smnuProgDFH.Text = "DFH"
        '
        'smnuProgDFTS
        '
        Me.smnuProgDFTS.Name = "smnuProgDFTS"
        Me.smnuProgDFTS.Text = "DFTS"
        '
        'smnuProgPower
        '
        Me.smnuProgPower.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuProgDFPW})
        Me.smnuProgPower.Name = "smnuProgPower"
        Me.smnuProgPower.Text = "Power supplies"
        '
        'smnuProgDFPW
        '
        Me.smnuProgDFPW.Name = "smnuProgDFPW"
        Me.smnuProgDFPW.Text = "DFPW"
        '
        'mnuTest
        '
        Me.mnuTest.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuTestMemory, Me.smnuTestSpy, Me.smnuTestSend, Me.smnuTestLogger, Me.smnuTestDiscovery, Me.smnuTestMonitor})
        Me.mnuTest.Name = "mnuTest"
        Me.mnuTest.Text = "&Test"
        '
        'smnuTestMemory
        '
        Me.smnuTestMemory.Name = "smnuTestMemory"
        Me.smnuTestMemory.Text = "&Memory..."
        '
        'smnuTestSpy
        '
        Me.smnuTestSpy.Name = "smnuTestSpy"
        Me.smnuTestSpy.Text = "&Spy..."
        '
        'smnuTestSend
        '
        Me.smnuTestSend.Name = "smnuTestSend"
        Me.smnuTestSend.Text = "Se&nd..."
        '
        'smnuTestLogger
        '
        Me.smnuTestLogger.Name = "smnuTestLogger"
        Me.smnuTestLogger.Text = "&Logger..."
        '
        'smnuTestDiscovery
        '
        Me.smnuTestDiscovery.Name = "smnuTestDiscovery"
        Me.smnuTestDiscovery.Text = "&Discovery..."
        '
        'smnuTestMonitor
        '
        Me.smnuTestMonitor.Enabled = False
        Me.smnuTestMonitor.Name = "smnuTestMonitor"
        Me.smnuTestMonitor.Text = "M&onitor..."
        '
        'mnuSupervisor
        '
        Me.mnuSupervisor.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuSupervisorSystemMaps})
        Me.mnuSupervisor.Name = "mnuSupervisor"
        Me.mnuSupervisor.Text = "&Supervisor"
        '
        'smnuSupervisorSystemMaps
        '
        Me.smnuSupervisorSystemMaps.Name = "smnuSupervisorSystemMaps"
        Me.smnuSupervisorSystemMaps.Text = "System &maps..."
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuHelpDatasheet, Me.ToolStripMenuItem5, Me.smnuHelpRelease, Me.smnuHelpApp, Me.ToolStripMenuItem6, Me.smnuHelpAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Text = "&Help"
        '
        'smnuHelpDatasheet
        '
        Me.smnuHelpDatasheet.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuHelpInterface, Me.smnuHelpPowerSupply, Me.smnuHelpInputs, Me.smnuHelpOutputs, Me.smnuHelpMixed, Me.smnuHelpDimmers, Me.smnuHelpGateways, Me.smnuHelpTemperature, Me.smnuHelpClock, Me.smnuHelpGSM, Me.smnuHelpSensors, Me.smnuHelpLoads})
        Me.smnuHelpDatasheet.Name = "smnuHelpDatasheet"
        Me.smnuHelpDatasheet.Text = "&Datasheets"
        '
        'smnuHelpInterface
        '
        Me.smnuHelpInterface.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuHelpDFRS, Me.smnuHelpDFTS, Me.smnuHelpDFSC, Me.smnuHelpDFPRO, Me.smnuHelpDPRO, Me.smnuHelpDFUSB})
        Me.smnuHelpInterface.Name = "smnuHelpInterface"
        Me.smnuHelpInterface.Text = "Interfaces"
        '
        'smnuHelpDFRS
        '
        Me.smnuHelpDFRS.Name = "smnuHelpDFRS"
        Me.smnuHelpDFRS.Text = "DFRS"
        '
        'smnuHelpDFTS
        '
        Me.smnuHelpDFTS.Name = "smnuHelpDFTS"
        Me.smnuHelpDFTS.Text = "DFTS"
        '
        'smnuHelpDFSC
        '
        Me.smnuHelpDFSC.Name = "smnuHelpDFSC"
        Me.smnuHelpDFSC.Text = "DFSC"
        '
        'smnuHelpDFPRO
        '
        Me.smnuHelpDFPRO.Name = "smnuHelpDFPRO"
        Me.smnuHelpDFPRO.Text = "DFPRO"
        '
        'smnuHelpDPRO
        '
        Me.smnuHelpDPRO.Name = "smnuHelpDPRO"
        Me.smnuHelpDPRO.Text = "DPRO"
        '
        'smnuHelpDFUSB
        '
        Me.smnuHelpDFUSB.Name = "smnuHelpDFUSB"
        Me.smnuHelpDFUSB.Text = "DFUSB"
        '
        'smnuHelpPowerSupply
        '
        Me.smnuHelpPowerSupply.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuHelpDFPW, Me.smnuHelpDFPW2})
        Me.smnuHelpPowerSupply.Name = "smnuHelpPowerSupply"
        Me.smnuHelpPowerSupply.Text = "Power supplies"
        '
        'smnuHelpDFPW
        '
        Me.smnuHelpDFPW.Name = "smnuHelpDFPW"
        Me.smnuHelpDFPW.Text = "DFPW"
        '
        'smnuHelpDFPW2
        '
        Me.smnuHelpDFPW2.Name = "smnuHelpDFPW2"
        Me.smnuHelpDFPW2.Text = "DFPW2"
        '
        'smnuHelpInputs
        '
        Me.smnuHelpInputs.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuHelpDF4I, Me.smnuHelpDF4IL, Me.smnuHelpDF8I, Me.smnuHelpDF8IL, Me.smnuHelpDFIR, Me.smnuHelpDFWRX, Me.smnuHelpDFAI, Me.smnuHelpDFIGLASS})
        Me.smnuHelpInputs.Name = "smnuHelpInputs"
        Me.smnuHelpInputs.Text = "Inputs"
        '
        'smnuHelpDF4I
        '
        Me.smnuHelpDF4I.Name = "smnuHelpDF4I"
        Me.smnuHelpDF4I.Text = "DF4I"
        '
        'smnuHelpDF4IL
        '
        Me.smnuHelpDF4IL.Name = "smnuHelpDF4IL"
        Me.smnuHelpDF4IL.Text = "DF4IL"
        '
        'smnuHelpDF8I
        '
        Me.smnuHelpDF8I.Name = "smnuHelpDF8I"
        Me.smnuHelpDF8I.Text = "DF8I"
        '
        'smnuHelpDF8IL
        '
        Me.smnuHelpDF8IL.Name = "smnuHelpDF8IL"
        Me.smnuHelpDF8IL.Text = "DF8IL"
        '
        'smnuHelpDFIR
        '
        Me.smnuHelpDFIR.Name = "smnuHelpDFIR"
        Me.smnuHelpDFIR.Text = "DFIR"
        '
        'smnuHelpDFWRX
        '
        Me.smnuHelpDFWRX.Name = "smnuHelpDFWRX"
        Me.smnuHelpDFWRX.Text = "DFWRX"
        '
        'smnuHelpDFAI
        '
        Me.smnuHelpDFAI.Name = "smnuHelpDFAI"
        Me.smnuHelpDFAI.Text = "DFAI"
        '
        'smnuHelpDFIGLASS
        '
        Me.smnuHelpDFIGLASS.Name = "smnuHelpDFIGLASS"
        Me.smnuHelpDFIGLASS.Text = "DFIGLASS"
        '
        'smnuHelpOutputs
        '
        Me.smnuHelpOutputs.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuHelpDF2R, Me.smnuHelpDF4R, Me.smnuHelpDF4RP, Me.smnuHelpDFTP, Me.smnuHelpDFTPI, Me.smnuHelpDFTR})
        Me.smnuHelpOutputs.Name = "smnuHelpOutputs"
        Me.smnuHelpOutputs.Text = "Outputs"
        '
        'smnuHelpDF2R
        '
        Me.smnuHelpDF2R.Name = "smnuHelpDF2R"
        Me.smnuHelpDF2R.Text = "DF2R"
        '
        'smnuHelpDF4R
        '
        Me.smnuHelpDF4R.Name = "smnuHelpDF4R"
        Me.smnuHelpDF4R.Text = "DF4R"
        '
        'smnuHelpDF4RP
        '
        Me.smnuHelpDF4RP.Name = "smnuHelpDF4RP"
        Me.smnuHelpDF4RP.Text = "DF4RP"
        '
        'smnuHelpDFTP
        '
        Me.smnuHelpDFTP.Name = "smnuHelpDFTP"
        Me.smnuHelpDFTP.Text = "DFTP"
        '
        'smnuHelpDFTPI
        '
        Me.smnuHelpDFTPI.Name = "smnuHelpDFTPI"
        Me.smnuHelpDFTPI.Text = "DFTPI"
        '
        'smnuHelpDFTR
        '
        Me.smnuHelpDFTR.Name = "smnuHelpDFTR"
        Me.smnuHelpDFTR.Text = "DFTR"
        '
        'smnuHelpMixed
        '
        Me.smnuHelpMixed.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuHelpDF8IT, Me.smnuHelpDF4RI, Me.smnuHelpDF8RIT, Me.smnuHelpDF4RPI, Me.smnuHelpDFIGLASSCTT})
        Me.smnuHelpMixed.Name = "smnuHelpMixed"
        Me.smnuHelpMixed.Text = "Mixed"
        '
        'smnuHelpDF8IT
        '
        Me.smnuHelpDF8IT.Name = "smnuHelpDF8IT"
        Me.smnuHelpDF8IT.Text = "DF8IT"
        '
        'smnuHelpDF4RI
        '
        Me.smnuHelpDF4RI.Name = "smnuHelpDF4RI"
        Me.smnuHelpDF4RI.Text = "DF4RI"
        '
        'smnuHelpDF8RIT
        '
        Me.smnuHelpDF8RIT.Name = "smnuHelpDF8RIT"
        Me.smnuHelpDF8RIT.Text = "DF8RIT"
        '
        'smnuHelpDF4RPI
        '
        Me.smnuHelpDF4RPI.Name = "smnuHelpDF4RPI"
        Me.smnuHelpDF4RPI.Text = "DF4RPI"
        '
        'smnuHelpDFIGLASSCTT
        '
        Me.smnuHelpDFIGLASSCTT.Name = "smnuHelpDFIGLASSCTT"
        Me.smnuHelpDFIGLASSCTT.Text = "DFIGLASSCTT"
        '
        'smnuHelpDimmers
        '
        Me.smnuHelpDimmers.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuHelpDFDM, Me.smnuHelpDFDT, Me.smnuHelpDFDV, Me.smnuHelpDFDI, Me.smnuHelpDFDI2, Me.smnuHelpDFDI2V8, Me.smnuHelpDF4DV})
        Me.smnuHelpDimmers.Name = "smnuHelpDimmers"
        Me.smnuHelpDimmers.Text = "Dimmers"
        '
        'smnuHelpDFDM
        '
        Me.smnuHelpDFDM.Name = "smnuHelpDFDM"
        Me.smnuHelpDFDM.Text = "DFDM"
        '
        'smnuHelpDFDT
        '
        Me.smnuHelpDFDT.Name = "smnuHelpDFDT"
        Me.smnuHelpDFDT.Text = "DFDT"
        '
        'smnuHelpDFDV
        '
        Me.smnuHelpDFDV.Name = "smnuHelpDFDV"
        Me.smnuHelpDFDV.Text = "DFDV"
        '
        'smnuHelpDFDI
        '
        Me.smnuHelpDFDI.Name = "smnuHelpDFDI"
        Me.smnuHelpDFDI.Text = "DFDI"
        '
        'smnuHelpDFDI2
        '
        Me.smnuHelpDFDI2.Name = "smnuHelpDFDI2"
        Me.smnuHelpDFDI2.Text = "DFDI2"
        '
        'smnuHelpDFDI2V8
        '
        Me.smnuHelpDFDI2V8.Name = "smnuHelpDFDI2V8"
        Me.smnuHelpDFDI2V8.Text = "DFDI2V8"
        '
        'smnuHelpDF4DV
        '
        Me.smnuHelpDF4DV.Name = "smnuHelpDF4DV"
        Me.smnuHelpDF4DV.Text = "DF4DV"
        '
        'smnuHelpGateways
        '
        Me.smnuHelpGateways.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuHelpDFDMX, Me.smnuHelpDFDALI, Me.smnuHelpDFDALI64, Me.smnuHelpDFMBC, Me.smnuHelpDFANA, Me.smnuHelpDFANAM})
        Me.smnuHelpGateways.Name = "smnuHelpGateways"
        Me.smnuHelpGateways.Text = "Gateways"
        '
        'smnuHelpDFDMX
        '
        Me.smnuHelpDFDMX.Name = "smnuHelpDFDMX"
        Me.smnuHelpDFDMX.Text = "DFDMX"
        '
        'smnuHelpDFDALI
        '
        Me.smnuHelpDFDALI.Name = "smnuHelpDFDALI"
        Me.smnuHelpDFDALI.Text = "DFDALI"
        '
        'smnuHelpDFDALI64
        '
        Me.smnuHelpDFDALI64.Name = "smnuHelpDFDALI64"
        Me.smnuHelpDFDALI64.Text = "DFDALI64"
        '
        'smnuHelpDFMBC
        '
        Me.smnuHelpDFMBC.Name = "smnuHelpDFMBC"
        Me.smnuHelpDFMBC.Text = "DFMBC"
        '
        'smnuHelpDFANA
        '
        Me.smnuHelpDFANA.Name = "smnuHelpDFANA"
        Me.smnuHelpDFANA.Text = "DFANA"
        '
        'smnuHelpDFANAM
        '
        Me.smnuHelpDFANAM.Name = "smnuHelpDFANAM"
        Me.smnuHelpDFANAM.Text = "DFANAM"
        '
        'smnuHelpTemperature
        '
        Me.smnuHelpTemperature.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuHelpDFTA, Me.smnuHelpDFCT, Me.smnuHelpDFTZ, Me.smnuHelpDFRHT})
        Me.smnuHelpTemperature.Name = "smnuHelpTemperature"
        Me.smnuHelpTemperature.Text = "Temperature"
        '
        'smnuHelpDFTA
        '
        Me.smnuHelpDFTA.Name = "smnuHelpDFTA"
        Me.smnuHelpDFTA.Text = "DFTA"
        '
        'smnuHelpDFCT
        '
        Me.smnuHelpDFCT.Name = "smnuHelpDFCT"
        Me.smnuHelpDFCT.Text = "DFCT"
        '
        'smnuHelpDFTZ
        '
        Me.smnuHelpDFTZ.Name = "smnuHelpDFTZ"
        Me.smnuHelpDFTZ.Text = "DFTZ"
        '
        'smnuHelpDFRHT
        '
        Me.smnuHelpDFRHT.Name = "smnuHelpDFRHT"
        Me.smnuHelpDFRHT.Text = "DFRHT"
        '
        'smnuHelpClock
        '
        Me.smnuHelpClock.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuHelpDFCK, Me.smnuHelpDFCK2, Me.smnuHelpDFCK3, Me.smnuHelpDFCL})
        Me.smnuHelpClock.Name = "smnuHelpClock"
        Me.smnuHelpClock.Text = "Clocks"
        '
        'smnuHelpDFCK
        '
        Me.smnuHelpDFCK.Name = "smnuHelpDFCK"
        Me.smnuHelpDFCK.Text = "DFCK"
        '
        'smnuHelpDFCK2
        '
        Me.smnuHelpDFCK2.Name = "smnuHelpDFCK2"
        Me.smnuHelpDFCK2.Text = "DFCK2"
        '
        'smnuHelpDFCK3
        '
        Me.smnuHelpDFCK3.Name = "smnuHelpDFCK3"
        Me.smnuHelpDFCK3.Text = "DFCK3"
        '
        'smnuHelpDFCL
        '
        Me.smnuHelpDFCL.Name = "smnuHelpDFCL"
        Me.smnuHelpDFCL.Text = "DFCL"
        '
        'smnuHelpGSM
        '
        Me.smnuHelpGSM.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuHelpDFGSM, Me.smnuHelpDFGSM2, Me.smnuHelpDFGSM3})
        Me.smnuHelpGSM.Name = "smnuHelpGSM"
        Me.smnuHelpGSM.Text = "GSM"
        '
        'smnuHelpDFGSM
        '
        Me.smnuHelpDFGSM.Name = "smnuHelpDFGSM"
        Me.smnuHelpDFGSM.Text = "DFGSM"
        '
        'smnuHelpDFGSM2
        '
        Me.smnuHelpDFGSM2.Name = "smnuHelpDFGSM2"
        Me.smnuHelpDFGSM2.Text = "DFGSM2"
        '
        'smnuHelpDFGSM3
        '
        Me.smnuHelpDFGSM3.Name = "smnuHelpDFGSM3"
        Me.smnuHelpDFGSM3.Text = "DFGSM3"
        '
        'smnuHelpSensors
        '
        Me.smnuHelpSensors.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuHelpDFLUX, Me.smnuHelpDFSUN, Me.smnuHelpDFMETEO, Me.smnuHelpMETEO, Me.smnuHelpDFLS})
        Me.smnuHelpSensors.Name = "smnuHelpSensors"
        Me.smnuHelpSensors.Text = "Sensors"
        '
        'smnuHelpDFLUX
        '
        Me.smnuHelpDFLUX.Name = "smnuHelpDFLUX"
        Me.smnuHelpDFLUX.Text = "DFLUX"
        '
        'smnuHelpDFSUN
        '
        Me.smnuHelpDFSUN.Name = "smnuHelpDFSUN"
        Me.smnuHelpDFSUN.Text = "DFSUN"
        '
        'smnuHelpDFMETEO
        '
        Me.smnuHelpDFMETEO.Name = "smnuHelpDFMETEO"
        Me.smnuHelpDFMETEO.Text = "DFMETEO"
        '
        'smnuHelpMETEO
        '
        Me.smnuHelpMETEO.Name = "smnuHelpMETEO"
        Me.smnuHelpMETEO.Text = "METEO"
        '
        'smnuHelpDFLS
        '
        Me.smnuHelpDFLS.Name = "smnuHelpDFLS"
        Me.smnuHelpDFLS.Text = "DFLS"
        '
        'smnuHelpLoads
        '
        Me.smnuHelpLoads.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuHelpDFCC, Me.smnuHelpDFCC2})
        Me.smnuHelpLoads.Name = "smnuHelpLoads"
        Me.smnuHelpLoads.Text = "Loads"
        '
        'smnuHelpDFCC
        '
        Me.smnuHelpDFCC.Name = "smnuHelpDFCC"
        Me.smnuHelpDFCC.Text = "DFCC"
        '
        'smnuHelpDFCC2
        '
        Me.smnuHelpDFCC2.Name = "smnuHelpDFCC2"
        Me.smnuHelpDFCC2.Text = "DFCC2"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        '
        'smnuHelpRelease
        '
        Me.smnuHelpRelease.Name = "smnuHelpRelease"
        Me.smnuHelpRelease.Text = "&Release notes"
        '
        'smnuHelpApp
        '
        Me.smnuHelpApp.Name = "smnuHelpApp"
        Me.smnuHelpApp.Text = "Mobile &app"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        '
        'smnuHelpAbout
        '
        Me.smnuHelpAbout.Name = "smnuHelpAbout"
        Me.smnuHelpAbout.Text = "&About..."
        '
        'smnuPopupUndo
        '
        Me.smnuPopupUndo.Name = "smnuPopupUndo"
        Me.smnuPopupUndo.Text = "&Undo"
        '
        'smnuPopupRedo
        '
        Me.smnuPopupRedo.Name = "smnuPopupRedo"
        Me.smnuPopupRedo.Text = "&Redo"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        '
        'smnuPopupCut
        '
        Me.smnuPopupCut.Name = "smnuPopupCut"
        Me.smnuPopupCut.Text = "Cu&t"
        '
        'smnuPopupCopy
        '
        Me.smnuPopupCopy.Name = "smnuPopupCopy"
        Me.smnuPopupCopy.Text = "&Copy"
        '
        'smnuPopupPaste
        '
        Me.smnuPopupPaste.Name = "smnuPopupPaste"
        Me.smnuPopupPaste.Text = "&Paste"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        '
        'smnuPopupComment
        '
        Me.smnuPopupComment.Name = "smnuPopupComment"
        Me.smnuPopupComment.Text = "C&omment"
        '
        'smnuPopupUncomment
        '
        Me.smnuPopupUncomment.Name = "smnuPopupUncomment"
        Me.smnuPopupUncomment.Text = "U&ncomment"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        '
        'smnuPopupConvertFromDEFINE
        '
        Me.smnuPopupConvertFromDEFINE.Name = "smnuPopupConvertFromDEFINE"
        Me.smnuPopupConvertFromDEFINE.Text = "Convert &from DEFINE"
        '
        'smnuPopupConvertToDEFINE
        '
        Me.smnuPopupConvertToDEFINE.Name = "smnuPopupConvertToDEFINE"
        Me.smnuPopupConvertToDEFINE.Text = "Convert &to DEFINE"
        '
        'smnuListPopupInsert
        '
        Me.smnuListPopupInsert.Name = "smnuListPopupInsert"
        Me.smnuListPopupInsert.Text = "&Insert"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        '
        'smnuListPopupUp
        '
        Me.smnuListPopupUp.Name = "smnuListPopupUp"
        Me.smnuListPopupUp.Text = "&Up"
        '
        'smnuListPopupDown
        '
        Me.smnuListPopupDown.Name = "smnuListPopupDown"
        Me.smnuListPopupDown.Text = "&Down"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        '
        'smnuListPopupFind
        '
        Me.smnuListPopupFind.Name = "smnuListPopupFind"
        Me.smnuListPopupFind.Text = "&Find"
        '
        'smnuListPopupCopy
        '
        Me.smnuListPopupCopy.Name = "smnuListPopupCopy"
        Me.smnuListPopupCopy.Text = "&Copy"
        '
        'tsbNew
        '
        Me.tsbNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbNew.Name = "tsbNew"
        Me.tsbNew.Text = "New"
        Me.tsbNew.ToolTipText = "New"
        '
        'tsbOpen
        '
        Me.tsbOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbOpen.Name = "tsbOpen"
        Me.tsbOpen.Text = "Open"
        Me.tsbOpen.ToolTipText = "Open"
        '
        'tsbSave
        '
        Me.tsbSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Text = "Save"
        Me.tsbSave.ToolTipText = "Save"
        '
        'toolStripSeparator6
        '
        Me.toolStripSeparator6.Name = "toolStripSeparator6"
        '
        'tsbCut
        '
        Me.tsbCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbCut.Name = "tsbCut"
        Me.tsbCut.Text = "Cut"
        Me.tsbCut.ToolTipText = "Cut"
        '
        'tsbCopy
        '
        Me.tsbCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbCopy.Name = "tsbCopy"
        Me.tsbCopy.Text = "Copy"
        Me.tsbCopy.ToolTipText = "Copy"
        '
        'tsbPaste
        '
        Me.tsbPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbPaste.Name = "tsbPaste"
        Me.tsbPaste.Text = "Paste"
        Me.tsbPaste.ToolTipText = "Paste"
        '
        'toolStripSeparator7
        '
        Me.toolStripSeparator7.Name = "toolStripSeparator7"
        '
        'tsbUndo
        '
        Me.tsbUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbUndo.Name = "tsbUndo"
        Me.tsbUndo.Text = "Undo"
        Me.tsbUndo.ToolTipText = "Undo"
        '
        'tsbRedo
        '
        Me.tsbRedo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbRedo.Name = "tsbRedo"
        Me.tsbRedo.Text = "Redo"
        Me.tsbRedo.ToolTipText = "Redo"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        '
        'tsbFind
        '
        Me.tsbFind.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbFind.Name = "tsbFind"
        Me.tsbFind.Text = "Find"
        Me.tsbFind.ToolTipText = "Find"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        '
        'tsbCompile
        '
        Me.tsbCompile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbCompile.Name = "tsbCompile"
        Me.tsbCompile.Text = "Compile"
        Me.tsbCompile.ToolTipText = "Compile"
        '
        'tsbDecompile
        '
        Me.tsbDecompile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbDecompile.Name = "tsbDecompile"
        Me.tsbDecompile.Text = "Decompile"
        Me.tsbDecompile.ToolTipText = "Decompile"
        '
        'tsbResults
        '
        Me.tsbResults.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbResults.Name = "tsbResults"
        Me.tsbResults.Text = "Result"
        Me.tsbResults.ToolTipText = "Result"
        '
        'tsbResources
        '
        Me.tsbResources.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbResources.Name = "tsbResources"
        Me.tsbResources.Text = "Resources"
        Me.tsbResources.ToolTipText = "Resources"
        '
        'tsbKeywords
        '
        Me.tsbKeywords.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbKeywords.Name = "tsbKeywords"
        Me.tsbKeywords.Text = "Keywords"
        Me.tsbKeywords.ToolTipText = "Keywords"
        '
        'tsbDefines
        '
        Me.tsbDefines.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbDefines.Name = "tsbDefines"
        Me.tsbDefines.Text = "Defines"
        Me.tsbDefines.ToolTipText = "Defines"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        '
        'tsbFont
        '
        Me.tsbFont.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbFont.Name = "tsbFont"
        Me.tsbFont.Text = "Font"
        Me.tsbFont.ToolTipText = "Font"
        '
        'tsbColors
        '
        Me.tsbColors.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbColors.Name = "tsbColors"
        Me.tsbColors.Text = "Colors"
        Me.tsbColors.ToolTipText = "Colors"
        '
        'tsbLanguage
        '
        Me.tsbLanguage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbLanguage.Name = "tsbLanguage"
        Me.tsbLanguage.Text = "Language"
        Me.tsbLanguage.ToolTipText = "Language"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'tsbCommEnable
        '
        Me.tsbCommEnable.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbCommEnable.Name = "tsbCommEnable"
        Me.tsbCommEnable.Text = "Comm on"
        Me.tsbCommEnable.ToolTipText = "Comm on"
        '
        'tsbCommDisable
        '
        Me.tsbCommDisable.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbCommDisable.Name = "tsbCommDisable"
        Me.tsbCommDisable.Text = "Comm off"
        Me.tsbCommDisable.ToolTipText = "Comm off"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        '
        'tsbProgAddress
        '
        Me.tsbProgAddress.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbProgAddress.Name = "tsbProgAddress"
        Me.tsbProgAddress.Text = "Address"
        Me.tsbProgAddress.ToolTipText = "Address"
        '
        'tsbProgProgram
        '
        Me.tsbProgProgram.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbProgProgram.Name = "tsbProgProgram"
        Me.tsbProgProgram.Text = "Program"
        Me.tsbProgProgram.ToolTipText = "Program"
        '
        'tsbProgRead
        '
        Me.tsbProgRead.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbProgRead.Name = "tsbProgRead"
        Me.tsbProgRead.Text = "Read"
        Me.tsbProgRead.ToolTipText = "Read"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        '
        'tsbSpy
        '
        Me.tsbSpy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbSpy.Name = "tsbSpy"
        Me.tsbSpy.Text = "Spy"
        Me.tsbSpy.ToolTipText = "Spy"
        '
        'tsbMemory
        '
        Me.tsbMemory.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbMemory.Name = "tsbMemory"
        Me.tsbMemory.Text = "Memory"
        Me.tsbMemory.ToolTipText = "Memory"
        '
        'tsbSend
        '
        Me.tsbSend.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbSend.Name = "tsbSend"
        Me.tsbSend.Text = "Send"
        Me.tsbSend.ToolTipText = "Send"
        '
        'tsbLogger
        '
        Me.tsbLogger.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbLogger.Name = "tsbLogger"
        Me.tsbLogger.Text = "Logger"
        Me.tsbLogger.ToolTipText = "Logger"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        '
        'tsbApp
        '
        Me.tsbApp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbApp.Name = "tsbApp"
        Me.tsbApp.Text = "App"
        Me.tsbApp.ToolTipText = "App"
        '
        'tslUSB
        '
        Me.tslUSB.Name = "tslUSB"
        Me.tslUSB.Text = ""
        '
        'sbCom
        '
        Me.sbCom.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.sbCom.Name = "sbCom"
        Me.sbCom.Text = "COM"
        Me.sbCom.Spring = True
        Me.sbCom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'sbUSB
        '
        Me.sbUSB.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.sbUSB.Name = "sbUSB"
        Me.sbUSB.Text = "USB"
        '
        'sbLine
        '
        Me.sbLine.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.sbLine.Name = "sbLine"
        Me.sbLine.Text = "Line"
        '
        'sbINS
        '
        Me.sbINS.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.sbINS.Name = "sbINS"
        Me.sbINS.Text = "INS"
        '
        'sbBytes
        '
        Me.sbBytes.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.sbBytes.Name = "sbBytes"
        Me.sbBytes.Text = "0"
        '
        'sbClock
        '
        Me.sbClock.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.sbClock.Name = "sbClock"
        Me.sbClock.Text = "00:00"
        '
        'splEditor
        '
        Me.splEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splEditor.Location = New System.Drawing.Point(0, 49)
        Me.splEditor.Name = "splEditor"
        Me.splEditor.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splEditor.Panel1
        '
        Me.splEditor.Panel1.Controls.Add(Me.rtbEditor)
        Me.splEditor.Panel1.Controls.Add(Me.lstDefine)
        Me.splEditor.Panel1.Controls.Add(Me.tabKeywords)
        '
        'splEditor.Panel2
        '
        Me.splEditor.Panel2.Controls.Add(Me.splResources)
        Me.splEditor.Panel2Collapsed = True
        Me.splEditor.Size = New System.Drawing.Size(1000, 629)
        Me.splEditor.SplitterDistance = 450
        Me.splEditor.TabIndex = 2
        '
        'splResources
        '
        Me.splResources.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splResources.Location = New System.Drawing.Point(0, 0)
        Me.splResources.Name = "splResources"
        '
        'splResources.Panel1
        '
        Me.splResources.Panel1.Controls.Add(Me.rtbCompiler)
        '
        'splResources.Panel2
        '
        Me.splResources.Panel2.Controls.Add(Me.rtbResources)
        Me.splResources.Size = New System.Drawing.Size(1000, 175)
        Me.splResources.SplitterDistance = 650
        Me.splResources.TabIndex = 0
        '
        'rtbEditor
        '
        Me.rtbEditor.AcceptsTab = True
        Me.rtbEditor.AllowDrop = True
        Me.rtbEditor.ContextMenuStrip = Me.mnuPopup
        Me.rtbEditor.DetectUrls = False
        Me.rtbEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbEditor.HideSelection = False
        Me.rtbEditor.Location = New System.Drawing.Point(160, 0)
        Me.rtbEditor.Name = "rtbEditor"
        Me.rtbEditor.Size = New System.Drawing.Size(680, 629)
        Me.rtbEditor.TabIndex = 0
        Me.rtbEditor.Text = ""
        Me.rtbEditor.WordWrap = False
        '
        'lstDefine
        '
        Me.lstDefine.ContextMenuStrip = Me.mnuListPopup
        Me.lstDefine.Dock = System.Windows.Forms.DockStyle.Right
        Me.lstDefine.IntegralHeight = False
        Me.lstDefine.Location = New System.Drawing.Point(840, 0)
        Me.lstDefine.Name = "lstDefine"
        Me.lstDefine.Size = New System.Drawing.Size(160, 629)
        Me.lstDefine.TabIndex = 2
        '
        'tabKeywords
        '
        Me.tabKeywords.Controls.Add(Me.tabEquations)
        Me.tabKeywords.Controls.Add(Me.tabConfiguration)
        Me.tabKeywords.Dock = System.Windows.Forms.DockStyle.Left
        Me.tabKeywords.Location = New System.Drawing.Point(0, 0)
        Me.tabKeywords.Name = "tabKeywords"
        Me.tabKeywords.SelectedIndex = 0
        Me.tabKeywords.Size = New System.Drawing.Size(160, 629)
        Me.tabKeywords.TabIndex = 1
        '
        'tabEquations
        '
        Me.tabEquations.Controls.Add(Me.lstEquations)
        Me.tabEquations.Location = New System.Drawing.Point(4, 22)
        Me.tabEquations.Name = "tabEquations"
        Me.tabEquations.Size = New System.Drawing.Size(152, 603)
        Me.tabEquations.TabIndex = 0
        Me.tabEquations.Text = "Equations"
        Me.tabEquations.UseVisualStyleBackColor = True
        '
        'lstEquations
        '
        Me.lstEquations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstEquations.IntegralHeight = False
        Me.lstEquations.Location = New System.Drawing.Point(0, 0)
        Me.lstEquations.Name = "lstEquations"
        Me.lstEquations.Size = New System.Drawing.Size(152, 603)
        Me.lstEquations.TabIndex = 0
        '
        'tabConfiguration
        '
        Me.tabConfiguration.Controls.Add(Me.lstConfiguration)
        Me.tabConfiguration.Location = New System.Drawing.Point(4, 22)
        Me.tabConfiguration.Name = "tabConfiguration"
        Me.tabConfiguration.Size = New System.Drawing.Size(152, 603)
        Me.tabConfiguration.TabIndex = 1
        Me.tabConfiguration.Text = "Modules"
        Me.tabConfiguration.UseVisualStyleBackColor = True
        '
        'lstConfiguration
        '
        Me.lstConfiguration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstConfiguration.IntegralHeight = False
        Me.lstConfiguration.Location = New System.Drawing.Point(0, 0)
        Me.lstConfiguration.Name = "lstConfiguration"
        Me.lstConfiguration.Size = New System.Drawing.Size(152, 603)
        Me.lstConfiguration.TabIndex = 0
        '
        'rtbCompiler
        '
        Me.rtbCompiler.DetectUrls = False
        Me.rtbCompiler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbCompiler.Location = New System.Drawing.Point(0, 0)
        Me.rtbCompiler.Name = "rtbCompiler"
        Me.rtbCompiler.ReadOnly = True
        Me.rtbCompiler.Size = New System.Drawing.Size(650, 175)
        Me.rtbCompiler.TabIndex = 0
        Me.rtbCompiler.Text = ""
        Me.rtbCompiler.WordWrap = False
        '
        'rtbResources
        '
        Me.rtbResources.DetectUrls = False
        Me.rtbResources.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbResources.Location = New System.Drawing.Point(0, 0)
        Me.rtbResources.Name = "rtbResources"
        Me.rtbResources.ReadOnly = True
        Me.rtbResources.Size = New System.Drawing.Size(346, 175)
        Me.rtbResources.TabIndex = 0
        Me.rtbResources.Text = ""
        Me.rtbResources.WordWrap = False
        '
        'rtbColor
        '
        Me.rtbColor.DetectUrls = False
        Me.rtbColor.Location = New System.Drawing.Point(0, 0)
        Me.rtbColor.Name = "rtbColor"
        Me.rtbColor.Size = New System.Drawing.Size(100, 100)
        Me.rtbColor.TabIndex = 4
        Me.rtbColor.TabStop = False
        Me.rtbColor.Text = ""
        Me.rtbColor.Visible = False
        Me.rtbColor.WordWrap = False
        '
        'prnDocument
        '
        Me.prnDocument.DocumentName = "BDTools"
        '
        'prnPreview
        '
        Me.prnPreview.ClientSize = New System.Drawing.Size(600, 700)
        Me.prnPreview.Document = Me.prnDocument
        Me.prnPreview.Name = "prnPreview"
        '
        'prnPageDialog
        '
        Me.prnPageDialog.Document = Me.prnDocument
        '
        'dlgOpen
        '
        Me.dlgOpen.DefaultExt = "EQU"
        '
        'dlgSave
        '
        Me.dlgSave.DefaultExt = "EQU"
        '
        'tmrStatus
        '
        Me.tmrStatus.Enabled = True
        Me.tmrStatus.Interval = 1000
        '
        'frmIDE
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.splEditor)
        Me.Controls.Add(Me.rtbColor)
        Me.Controls.Add(Me.sbStatus)
        Me.Controls.Add(Me.tbEditor)
        Me.Controls.Add(Me.mnuMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.mnuMain
        Me.Name = "frmIDE"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BDTools"
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.tbEditor.ResumeLayout(False)
        Me.tbEditor.PerformLayout()
        Me.sbStatus.ResumeLayout(False)
        Me.sbStatus.PerformLayout()
        Me.mnuPopup.ResumeLayout(False)
        Me.mnuListPopup.ResumeLayout(False)
        Me.splEditor.Panel1.ResumeLayout(False)
        Me.splEditor.Panel2.ResumeLayout(False)
        CType(Me.splEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splEditor.ResumeLayout(False)
        Me.splResources.Panel1.ResumeLayout(False)
        Me.splResources.Panel2.ResumeLayout(False)
        CType(Me.splResources, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splResources.ResumeLayout(False)
        Me.tabEquations.ResumeLayout(False)
        Me.tabConfiguration.ResumeLayout(False)
        Me.tabKeywords.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuFileNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuFileOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator0 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents smnuFileSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuFileSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents smnuFilePrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuFilePrintSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents smnuFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuEditUndo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuEditRedo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents smnuEditCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuEditCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuEditPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents smnuEditSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuOptionsFont As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuOptionsLanguage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dlgFont As System.Windows.Forms.FontDialog
    Friend WithEvents sbStatus As System.Windows.Forms.StatusStrip
    Friend WithEvents tbEditor As System.Windows.Forms.ToolStrip
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents tsbNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbCut As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPaste As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents smnuOptionsColors As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents splResources As System.Windows.Forms.SplitContainer
    Friend WithEvents splEditor As System.Windows.Forms.SplitContainer
    Friend WithEvents rtbColor As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbEditor As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCompiler As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbResources As System.Windows.Forms.RichTextBox
    Friend WithEvents mnuCompile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCompileCompile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCompileDecompile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents smnuCompileResult As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCompileResources As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sbClock As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents sbINS As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents sbLine As System.Windows.Forms.ToolStripStatusLabel

End Class
