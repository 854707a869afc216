Partial Public Class mdiMaps
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mdiMaps))
        Me.mnuSupervisor = New System.Windows.Forms.MenuStrip
        Me.mnuMaps = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuVisioNew = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuVisioOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuVisioSave = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuVisioSaveAs = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.smnuVisioNewProject = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuVisioOpenProject = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuVisioSaveProject = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuVisioSaveProjectAs = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.smnuVisioAddModule = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuVisioPasteModule = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.smnuVisioDFCK = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuVisioDFCC = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuVisioDFTS = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.smnuVisioExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuComm = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCommEnable = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCommDisable = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuZoom = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuZoomIn = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuZoomOut = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.smnuZoomShowLabels = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuZoomHideLabels = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTools = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuToolsFromEquation = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuToolsFromField = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuToolsFromFieldFast = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.smnuToolsOutputOFF = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator
        Me.smnuToolsDFCCMonitor = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuToolsDataMonitor = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWindows = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuWindowsCascade = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuWindowsTileHorizontal = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuWindowsFitHorizontal = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuWindowsCloseAll = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuWindowsArrangeIcons = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCollaudo = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoIngressi = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDF4I = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDF8I = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDF4IL = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDF4IV = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDF8IL = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFIGLASS = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFIR = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFWRX = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFAI = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFAM2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCollaudoMisti = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDF8IT = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDF4RI = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDF8RIT = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoUscite = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDF2R = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDF4R = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDF4RP = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDF4RPI = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFTP = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFTPI = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFTR = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDimmer = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFDIM = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFDM = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFDT = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFDV = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFDI = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFDI2 = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFDI2B = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDF4DV = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoTemperatura = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFTA = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFTE = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFCT = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFIGLASSCT = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFTZ = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFMBC = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoSensori = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFRHT = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFLUX = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFLS = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFCK = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFCKI = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFCKII = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFCKIII = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoControlloCarichi = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFCC2 = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFANAM = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFANA = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoGateway = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFDALI = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFDALI64 = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFART = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoInterfacce = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFPRO = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoDFAPP = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.smnuCollaudoPasso1 = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoPasso2 = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoPasso3 = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoPasso4 = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuCollaudoPasso5 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.smnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.tbSupervisor = New System.Windows.Forms.ToolStrip
        Me.tsbNew = New System.Windows.Forms.ToolStripButton
        Me.tsbOpen = New System.Windows.Forms.ToolStripButton
        Me.tsbSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbOpenProject = New System.Windows.Forms.ToolStripButton
        Me.tsbSaveProject = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbAddModule = New System.Windows.Forms.ToolStripButton
        Me.tsbPasteModule = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbZoomIn = New System.Windows.Forms.ToolStripButton
        Me.tsbZoomOut = New System.Windows.Forms.ToolStripButton
        Me.tsbShowLabels = New System.Windows.Forms.ToolStripButton
        Me.tsbHideLabels = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbFromEquations = New System.Windows.Forms.ToolStripButton
        Me.tsbFromField = New System.Windows.Forms.ToolStripButton
        Me.tsbFromFieldFast = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbCommEnable = New System.Windows.Forms.ToolStripButton
        Me.tsbCommDisable = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbCascade = New System.Windows.Forms.ToolStripButton
        Me.tsbTileHorizontal = New System.Windows.Forms.ToolStripButton
        Me.tsbFitHorizontal = New System.Windows.Forms.ToolStripButton
        Me.sbStatus = New System.Windows.Forms.StatusStrip
        Me.sbCom = New System.Windows.Forms.ToolStripStatusLabel
        Me.tltSupervisor = New System.Windows.Forms.ToolTip(Me.components)
        Me.tmrPoll = New System.Windows.Forms.Timer(Me.components)
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.tmrStatus = New System.Windows.Forms.Timer(Me.components)
        Me.mnuSupervisor.SuspendLayout()
        Me.tbSupervisor.SuspendLayout()
        Me.sbStatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuSupervisor
        '
        Me.mnuSupervisor.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMaps, Me.mnuComm, Me.mnuZoom, Me.mnuTools, Me.mnuWindows, Me.mnuCollaudo, Me.mnuHelp})
        Me.mnuSupervisor.Location = New System.Drawing.Point(0, 0)
        Me.mnuSupervisor.MdiWindowListItem = Me.mnuWindows
        Me.mnuSupervisor.Name = "mnuSupervisor"
        Me.mnuSupervisor.Size = New System.Drawing.Size(632, 24)
        Me.mnuSupervisor.TabIndex = 5
        Me.mnuSupervisor.Text = "MenuStrip"
        '
        'mnuMaps
        '
        Me.mnuMaps.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuVisioNew, Me.smnuVisioOpen, Me.smnuVisioSave, Me.smnuVisioSaveAs, Me.ToolStripSeparator3, Me.smnuVisioNewProject, Me.smnuVisioOpenProject, Me.smnuVisioSaveProject, Me.smnuVisioSaveProjectAs, Me.ToolStripSeparator4, Me.smnuVisioAddModule, Me.smnuVisioPasteModule, Me.ToolStripSeparator5, Me.smnuVisioDFCK, Me.smnuVisioDFCC, Me.smnuVisioDFTS, Me.ToolStripMenuItem3, Me.smnuVisioExit})
        Me.mnuMaps.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.mnuMaps.Name = "mnuMaps"
        Me.mnuMaps.Size = New System.Drawing.Size(48, 20)
        Me.mnuMaps.Text = "&Maps"
        '
        'smnuVisioNew
        '
        Me.smnuVisioNew.Image = CType(resources.GetObject("smnuVisioNew.Image"), System.Drawing.Image)
        Me.smnuVisioNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.smnuVisioNew.Name = "smnuVisioNew"
        Me.smnuVisioNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.smnuVisioNew.Size = New System.Drawing.Size(252, 22)
        Me.smnuVisioNew.Text = "&New Group"
        '
        'smnuVisioOpen
        '
        Me.smnuVisioOpen.Image = CType(resources.GetObject("smnuVisioOpen.Image"), System.Drawing.Image)
        Me.smnuVisioOpen.ImageTransparentColor = System.Drawing.Color.Black
        Me.smnuVisioOpen.Name = "smnuVisioOpen"
        Me.smnuVisioOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.smnuVisioOpen.Size = New System.Drawing.Size(252, 22)
        Me.smnuVisioOpen.Text = "&Open Group"
        '
        'smnuVisioSave
        '
        Me.smnuVisioSave.Image = CType(resources.GetObject("smnuVisioSave.Image"), System.Drawing.Image)
        Me.smnuVisioSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.smnuVisioSave.Name = "smnuVisioSave"
        Me.smnuVisioSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.smnuVisioSave.Size = New System.Drawing.Size(252, 22)
        Me.smnuVisioSave.Text = "&Save Group"
        '
        'smnuVisioSaveAs
        '
        Me.smnuVisioSaveAs.Name = "smnuVisioSaveAs"
        Me.smnuVisioSaveAs.Size = New System.Drawing.Size(252, 22)
        Me.smnuVisioSaveAs.Text = "Save Group &As"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(249, 6)
        '
        'smnuVisioNewProject
        '
        Me.smnuVisioNewProject.Name = "smnuVisioNewProject"
        Me.smnuVisioNewProject.Size = New System.Drawing.Size(252, 22)
        Me.smnuVisioNewProject.Text = "New Project"
        '
        'smnuVisioOpenProject
        '
        Me.smnuVisioOpenProject.Image = CType(resources.GetObject("smnuVisioOpenProject.Image"), System.Drawing.Image)
        Me.smnuVisioOpenProject.Name = "smnuVisioOpenProject"
        Me.smnuVisioOpenProject.Size = New System.Drawing.Size(252, 22)
        Me.smnuVisioOpenProject.Text = "Open Project"
        '
        'smnuVisioSaveProject
        '
        Me.smnuVisioSaveProject.Image = CType(resources.GetObject("smnuVisioSaveProject.Image"), System.Drawing.Image)
        Me.smnuVisioSaveProject.Name = "smnuVisioSaveProject"
        Me.smnuVisioSaveProject.Size = New System.Drawing.Size(252, 22)
        Me.smnuVisioSaveProject.Text = "Save Project"
        '
        'smnuVisioSaveProjectAs
        '
        Me.smnuVisioSaveProjectAs.Name = "smnuVisioSaveProjectAs"
        Me.smnuVisioSaveProjectAs.Size = New System.Drawing.Size(252, 22)
        Me.smnuVisioSaveProjectAs.Text = "Save Project As"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(249, 6)
        '
        'smnuVisioAddModule
        '
        Me.smnuVisioAddModule.Image = CType(resources.GetObject("smnuVisioAddModule.Image"), System.Drawing.Image)
        Me.smnuVisioAddModule.Name = "smnuVisioAddModule"
        Me.smnuVisioAddModule.Size = New System.Drawing.Size(252, 22)
        Me.smnuVisioAddModule.Text = "Add Module To Current Group"
        '
        'smnuVisioPasteModule
        '
        Me.smnuVisioPasteModule.Image = CType(resources.GetObject("smnuVisioPasteModule.Image"), System.Drawing.Image)
        Me.smnuVisioPasteModule.Name = "smnuVisioPasteModule"
        Me.smnuVisioPasteModule.Size = New System.Drawing.Size(252, 22)
        Me.smnuVisioPasteModule.Text = "Paste Module Into Current  Group"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(249, 6)
        '
        'smnuVisioDFCK
        '
        Me.smnuVisioDFCK.Enabled = False
        Me.smnuVisioDFCK.ImageTransparentColor = System.Drawing.Color.Black
        Me.smnuVisioDFCK.Name = "smnuVisioDFCK"
        Me.smnuVisioDFCK.Size = New System.Drawing.Size(252, 22)
        Me.smnuVisioDFCK.Text = "DFC&K"
        '
        'smnuVisioDFCC
        '
        Me.smnuVisioDFCC.Enabled = False
        Me.smnuVisioDFCC.ImageTransparentColor = System.Drawing.Color.Black
        Me.smnuVisioDFCC.Name = "smnuVisioDFCC"
        Me.smnuVisioDFCC.Size = New System.Drawing.Size(252, 22)
        Me.smnuVisioDFCC.Text = "DFC&C"
        '
        'smnuVisioDFTS
        '
        Me.smnuVisioDFTS.Enabled = False
        Me.smnuVisioDFTS.Name = "smnuVisioDFTS"
        Me.smnuVisioDFTS.Size = New System.Drawing.Size(252, 22)
        Me.smnuVisioDFTS.Text = "DFT&S"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(249, 6)
        '
        'smnuVisioExit
        '
        Me.smnuVisioExit.Name = "smnuVisioExit"
        Me.smnuVisioExit.Size = New System.Drawing.Size(252, 22)
        Me.smnuVisioExit.Text = "E&xit"
        '
        'mnuComm
        '
        Me.mnuComm.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuCommEnable, Me.smnuCommDisable})
        Me.mnuComm.Name = "mnuComm"
        Me.mnuComm.Size = New System.Drawing.Size(106, 20)
        Me.mnuComm.Text = "Communication"
        '
        'smnuCommEnable
        '
        Me.smnuCommEnable.Image = CType(resources.GetObject("smnuCommEnable.Image"), System.Drawing.Image)
        Me.smnuCommEnable.Name = "smnuCommEnable"
        Me.smnuCommEnable.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.smnuCommEnable.Size = New System.Drawing.Size(246, 22)
        Me.smnuCommEnable.Text = "Enable Communication"
        '
        'smnuCommDisable
        '
        Me.smnuCommDisable.Image = CType(resources.GetObject("smnuCommDisable.Image"), System.Drawing.Image)
        Me.smnuCommDisable.Name = "smnuCommDisable"
        Me.smnuCommDisable.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F8), System.Windows.Forms.Keys)
        Me.smnuCommDisable.Size = New System.Drawing.Size(246, 22)
        Me.smnuCommDisable.Text = "Disable Cmmunication"
        '
        'mnuZoom
        '
        Me.mnuZoom.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuZoomIn, Me.smnuZoomOut, Me.ToolStripMenuItem2, Me.smnuZoomShowLabels, Me.smnuZoomHideLabels})
        Me.mnuZoom.Name = "mnuZoom"
        Me.mnuZoom.Size = New System.Drawing.Size(51, 20)
        Me.mnuZoom.Text = "&Zoom"
        '
        'smnuZoomIn
        '
        Me.smnuZoomIn.Image = CType(resources.GetObject("smnuZoomIn.Image"), System.Drawing.Image)
        Me.smnuZoomIn.ImageTransparentColor = System.Drawing.Color.Black
        Me.smnuZoomIn.Name = "smnuZoomIn"
        Me.smnuZoomIn.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.smnuZoomIn.Size = New System.Drawing.Size(148, 22)
        Me.smnuZoomIn.Text = "Zoom &In"
        '
        'smnuZoomOut
        '
        Me.smnuZoomOut.Image = CType(resources.GetObject("smnuZoomOut.Image"), System.Drawing.Image)
        Me.smnuZoomOut.ImageTransparentColor = System.Drawing.Color.Black
        Me.smnuZoomOut.Name = "smnuZoomOut"
        Me.smnuZoomOut.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.smnuZoomOut.Size = New System.Drawing.Size(148, 22)
        Me.smnuZoomOut.Text = "Zoom &Out"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(145, 6)
        '
        'smnuZoomShowLabels
        '
        Me.smnuZoomShowLabels.Image = CType(resources.GetObject("smnuZoomShowLabels.Image"), System.Drawing.Image)
        Me.smnuZoomShowLabels.Name = "smnuZoomShowLabels"
        Me.smnuZoomShowLabels.Size = New System.Drawing.Size(148, 22)
        Me.smnuZoomShowLabels.Text = "&Show Labels"
        '
        'smnuZoomHideLabels
        '
        Me.smnuZoomHideLabels.Image = CType(resources.GetObject("smnuZoomHideLabels.Image"), System.Drawing.Image)
        Me.smnuZoomHideLabels.Name = "smnuZoomHideLabels"
        Me.smnuZoomHideLabels.Size = New System.Drawing.Size(148, 22)
        Me.smnuZoomHideLabels.Text = "&Hide Labels"
        '
        'mnuTools
        '
        Me.mnuTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuToolsFromEquation, Me.smnuToolsFromField, Me.smnuToolsFromFieldFast, Me.ToolStripMenuItem1, Me.smnuToolsOutputOFF, Me.ToolStripMenuItem5, Me.smnuToolsDFCCMonitor, Me.smnuToolsDataMonitor})
        Me.mnuTools.Name = "mnuTools"
        Me.mnuTools.Size = New System.Drawing.Size(48, 20)
        Me.mnuTools.Text = "&Tools"
        '
        'smnuToolsFromEquation
        '
        Me.smnuToolsFromEquation.Image = CType(resources.GetObject("smnuToolsFromEquation.Image"), System.Drawing.Image)
        Me.smnuToolsFromEquation.Name = "smnuToolsFromEquation"
        Me.smnuToolsFromEquation.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.smnuToolsFromEquation.Size = New System.Drawing.Size(243, 22)
        Me.smnuToolsFromEquation.Text = "Maps From &Equations"
        '
        'smnuToolsFromField
        '
        Me.smnuToolsFromField.Image = CType(resources.GetObject("smnuToolsFromField.Image"), System.Drawing.Image)
        Me.smnuToolsFromField.Name = "smnuToolsFromField"
        Me.smnuToolsFromField.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.smnuToolsFromField.Size = New System.Drawing.Size(243, 22)
        Me.smnuToolsFromField.Text = "Maps From &Field (complete)"
        '
        'smnuToolsFromFieldFast
        '
        Me.smnuToolsFromFieldFast.Image = CType(resources.GetObject("smnuToolsFromFieldFast.Image"), System.Drawing.Image)
        Me.smnuToolsFromFieldFast.Name = "smnuToolsFromFieldFast"
        Me.smnuToolsFromFieldFast.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.smnuToolsFromFieldFast.Size = New System.Drawing.Size(243, 22)
        Me.smnuToolsFromFieldFast.Text = "Maps From Field (fast)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(240, 6)
        '
        'smnuToolsOutputOFF
        '
        Me.smnuToolsOutputOFF.Enabled = False
        Me.smnuToolsOutputOFF.Name = "smnuToolsOutputOFF"
        Me.smnuToolsOutputOFF.Size = New System.Drawing.Size(243, 22)
        Me.smnuToolsOutputOFF.Text = "&Switch Output OFF"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(240, 6)
        '
        'smnuToolsDFCCMonitor
        '
        Me.smnuToolsDFCCMonitor.Name = "smnuToolsDFCCMonitor"
        Me.smnuToolsDFCCMonitor.Size = New System.Drawing.Size(243, 22)
        Me.smnuToolsDFCCMonitor.Text = "DFCC Monitor"
        '
        'smnuToolsDataMonitor
        '
        Me.smnuToolsDataMonitor.Name = "smnuToolsDataMonitor"
        Me.smnuToolsDataMonitor.Size = New System.Drawing.Size(243, 22)
        Me.smnuToolsDataMonitor.Text = "Data Monitor"
        '
        'mnuWindows
        '
        Me.mnuWindows.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuWindowsCascade, Me.smnuWindowsTileHorizontal, Me.smnuWindowsFitHorizontal, Me.smnuWindowsCloseAll, Me.smnuWindowsArrangeIcons})
        Me.mnuWindows.Name = "mnuWindows"
        Me.mnuWindows.Size = New System.Drawing.Size(68, 20)
        Me.mnuWindows.Text = "&Windows"
        '
        'smnuWindowsCascade
        '
        Me.smnuWindowsCascade.Image = CType(resources.GetObject("smnuWindowsCascade.Image"), System.Drawing.Image)
        Me.smnuWindowsCascade.Name = "smnuWindowsCascade"
        Me.smnuWindowsCascade.Size = New System.Drawing.Size(151, 22)
        Me.smnuWindowsCascade.Text = "&Cascade"
        '
        'smnuWindowsTileHorizontal
        '
        Me.smnuWindowsTileHorizontal.Image = CType(resources.GetObject("smnuWindowsTileHorizontal.Image"), System.Drawing.Image)
        Me.smnuWindowsTileHorizontal.Name = "smnuWindowsTileHorizontal"
        Me.smnuWindowsTileHorizontal.Size = New System.Drawing.Size(151, 22)
        Me.smnuWindowsTileHorizontal.Text = "Tile &Horizontal"
        '
        'smnuWindowsFitHorizontal
        '
        Me.smnuWindowsFitHorizontal.Image = CType(resources.GetObject("smnuWindowsFitHorizontal.Image"), System.Drawing.Image)
        Me.smnuWindowsFitHorizontal.Name = "smnuWindowsFitHorizontal"
        Me.smnuWindowsFitHorizontal.Size = New System.Drawing.Size(151, 22)
        Me.smnuWindowsFitHorizontal.Text = "Fit Horizontal"
        '
        'smnuWindowsCloseAll
        '
        Me.smnuWindowsCloseAll.Name = "smnuWindowsCloseAll"
        Me.smnuWindowsCloseAll.Size = New System.Drawing.Size(151, 22)
        Me.smnuWindowsCloseAll.Text = "C&lose All"
        '
        'smnuWindowsArrangeIcons
        '
        Me.smnuWindowsArrangeIcons.Name = "smnuWindowsArrangeIcons"
        Me.smnuWindowsArrangeIcons.Size = New System.Drawing.Size(151, 22)
        Me.smnuWindowsArrangeIcons.Text = "&Arrange Icons"
        '
        'mnuCollaudo
        '
        Me.mnuCollaudo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuCollaudoIngressi, Me.mnuCollaudoMisti, Me.smnuCollaudoUscite, Me.smnuCollaudoDimmer, Me.smnuCollaudoTemperatura, Me.smnuCollaudoSensori, Me.smnuCollaudoDFCK, Me.smnuCollaudoControlloCarichi, Me.smnuCollaudoGateway, Me.smnuCollaudoInterfacce, Me.ToolStripMenuItem4, Me.smnuCollaudoPasso1, Me.smnuCollaudoPasso2, Me.smnuCollaudoPasso3, Me.smnuCollaudoPasso4, Me.smnuCollaudoPasso5})
        Me.mnuCollaudo.Name = "mnuCollaudo"
        Me.mnuCollaudo.Size = New System.Drawing.Size(67, 20)
        Me.mnuCollaudo.Text = "Collaudo"
        Me.mnuCollaudo.Visible = False
        '
        'smnuCollaudoIngressi
        '
        Me.smnuCollaudoIngressi.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuCollaudoDF4I, Me.smnuCollaudoDF8I, Me.smnuCollaudoDF4IL, Me.smnuCollaudoDF4IV, Me.smnuCollaudoDF8IL, Me.smnuCollaudoDFIGLASS, Me.smnuCollaudoDFIR, Me.smnuCollaudoDFWRX, Me.smnuCollaudoDFAI, Me.smnuCollaudoDFAM2})
        Me.smnuCollaudoIngressi.Name = "smnuCollaudoIngressi"
        Me.smnuCollaudoIngressi.Size = New System.Drawing.Size(220, 22)
        Me.smnuCollaudoIngressi.Text = "Moduli di Ingresso"
        '
        'smnuCollaudoDF4I
        '
        Me.smnuCollaudoDF4I.Name = "smnuCollaudoDF4I"
        Me.smnuCollaudoDF4I.Size = New System.Drawing.Size(125, 22)
        Me.smnuCollaudoDF4I.Text = "DF4I"
        '
        'smnuCollaudoDF8I
        '
        Me.smnuCollaudoDF8I.Name = "smnuCollaudoDF8I"
        Me.smnuCollaudoDF8I.Size = New System.Drawing.Size(125, 22)
        Me.smnuCollaudoDF8I.Text = "DF8I"
        '
        'smnuCollaudoDF4IL
        '
        Me.smnuCollaudoDF4IL.Name = "smnuCollaudoDF4IL"
        Me.smnuCollaudoDF4IL.Size = New System.Drawing.Size(125, 22)
        Me.smnuCollaudoDF4IL.Text = "DF4IL"
        '
        'smnuCollaudoDF4IV
        '
        Me.smnuCollaudoDF4IV.Name = "smnuCollaudoDF4IV"
        Me.smnuCollaudoDF4IV.Size = New System.Drawing.Size(125, 22)
        Me.smnuCollaudoDF4IV.Text = "DF4I/V"
        '
        'smnuCollaudoDF8IL
        '
        Me.smnuCollaudoDF8IL.Name = "smnuCollaudoDF8IL"
        Me.smnuCollaudoDF8IL.Size = New System.Drawing.Size(125, 22)
        Me.smnuCollaudoDF8IL.Text = "DF8IL"
        '
        'smnuCollaudoDFIGLASS
        '
        Me.smnuCollaudoDFIGLASS.Name = "smnuCollaudoDFIGLASS"
        Me.smnuCollaudoDFIGLASS.Size = New System.Drawing.Size(125, 22)
        Me.smnuCollaudoDFIGLASS.Text = "DFIGLASS"
        '
        'smnuCollaudoDFIR
        '
        Me.smnuCollaudoDFIR.Name = "smnuCollaudoDFIR"
        Me.smnuCollaudoDFIR.Size = New System.Drawing.Size(125, 22)
        Me.smnuCollaudoDFIR.Text = "DFIR"
        '
        'smnuCollaudoDFWRX
        '
        Me.smnuCollaudoDFWRX.Name = "smnuCollaudoDFWRX"
        Me.smnuCollaudoDFWRX.Size = New System.Drawing.Size(125, 22)
        Me.smnuCollaudoDFWRX.Text = "DFWRX"
        '
        'smnuCollaudoDFAI
        '
        Me.smnuCollaudoDFAI.Name = "smnuCollaudoDFAI"
        Me.smnuCollaudoDFAI.Size = New System.Drawing.Size(125, 22)
        Me.smnuCollaudoDFAI.Text = "DFAI"
        '
        'smnuCollaudoDFAM2
        '
        Me.smnuCollaudoDFAM2.Name = "smnuCollaudoDFAM2"
        Me.smnuCollaudoDFAM2.Size = New System.Drawing.Size(125, 22)
        Me.smnuCollaudoDFAM2.Text = "DFAM2"
        '
        'mnuCollaudoMisti
        '
        Me.mnuCollaudoMisti.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuCollaudoDF8IT, Me.smnuCollaudoDF4RI, Me.smnuCollaudoDF8RIT})
        Me.mnuCollaudoMisti.Name = "mnuCollaudoMisti"
        Me.mnuCollaudoMisti.Size = New System.Drawing.Size(220, 22)
        Me.mnuCollaudoMisti.Text = "Moduli Misti"
        '
        'smnuCollaudoDF8IT
        '
        Me.smnuCollaudoDF8IT.Name = "smnuCollaudoDF8IT"
        Me.smnuCollaudoDF8IT.Size = New System.Drawing.Size(111, 22)
        Me.smnuCollaudoDF8IT.Text = "DF8IT"
        '
        'smnuCollaudoDF4RI
        '
        Me.smnuCollaudoDF4RI.Name = "smnuCollaudoDF4RI"
        Me.smnuCollaudoDF4RI.Size = New System.Drawing.Size(111, 22)
        Me.smnuCollaudoDF4RI.Text = "DF4RI"
        '
        'smnuCollaudoDF8RIT
        '
        Me.smnuCollaudoDF8RIT.Name = "smnuCollaudoDF8RIT"
        Me.smnuCollaudoDF8RIT.Size = New System.Drawing.Size(111, 22)
        Me.smnuCollaudoDF8RIT.Text = "DF8RIT"
        '
        'smnuCollaudoUscite
        '
        Me.smnuCollaudoUscite.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuCollaudoDF2R, Me.smnuCollaudoDF4R, Me.smnuCollaudoDF4RP, Me.smnuCollaudoDF4RPI, Me.smnuCollaudoDFTP, Me.smnuCollaudoDFTPI, Me.smnuCollaudoDFTR})
        Me.smnuCollaudoUscite.Name = "smnuCollaudoUscite"
        Me.smnuCollaudoUscite.Size = New System.Drawing.Size(220, 22)
        Me.smnuCollaudoUscite.Text = "Moduli di Uscita"
        '
        'smnuCollaudoDF2R
        '
        Me.smnuCollaudoDF2R.Name = "smnuCollaudoDF2R"
        Me.smnuCollaudoDF2R.Size = New System.Drawing.Size(116, 22)
        Me.smnuCollaudoDF2R.Text = "DF2R"
        '
        'smnuCollaudoDF4R
        '
        Me.smnuCollaudoDF4R.Name = "smnuCollaudoDF4R"
        Me.smnuCollaudoDF4R.Size = New System.Drawing.Size(116, 22)
        Me.smnuCollaudoDF4R.Text = "DF4R"
        '
        'smnuCollaudoDF4RP
        '
        Me.smnuCollaudoDF4RP.Name = "smnuCollaudoDF4RP"
        Me.smnuCollaudoDF4RP.Size = New System.Drawing.Size(116, 22)
        Me.smnuCollaudoDF4RP.Text = "DF4RP"
        '
        'smnuCollaudoDF4RPI
        '
        Me.smnuCollaudoDF4RPI.Name = "smnuCollaudoDF4RPI"
        Me.smnuCollaudoDF4RPI.Size = New System.Drawing.Size(116, 22)
        Me.smnuCollaudoDF4RPI.Text = "DF4RP/I"
        '
        'smnuCollaudoDFTP
        '
        Me.smnuCollaudoDFTP.Name = "smnuCollaudoDFTP"
        Me.smnuCollaudoDFTP.Size = New System.Drawing.Size(116, 22)
        Me.smnuCollaudoDFTP.Text = "DFTP"
        '
        'smnuCollaudoDFTPI
        '
        Me.smnuCollaudoDFTPI.Name = "smnuCollaudoDFTPI"
        Me.smnuCollaudoDFTPI.Size = New System.Drawing.Size(116, 22)
        Me.smnuCollaudoDFTPI.Text = "DFTP/I"
        '
        'smnuCollaudoDFTR
        '
        Me.smnuCollaudoDFTR.Name = "smnuCollaudoDFTR"
        Me.smnuCollaudoDFTR.Size = New System.Drawing.Size(116, 22)
        Me.smnuCollaudoDFTR.Text = "DFTR"
        '
        'smnuCollaudoDimmer
        '
        Me.smnuCollaudoDimmer.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuCollaudoDFDIM, Me.smnuCollaudoDFDM, Me.smnuCollaudoDFDT, Me.smnuCollaudoDFDV, Me.smnuCollaudoDFDI, Me.smnuCollaudoDFDI2, Me.smnuCollaudoDFDI2B, Me.smnuCollaudoDF4DV})
        Me.smnuCollaudoDimmer.Name = "smnuCollaudoDimmer"
        Me.smnuCollaudoDimmer.Size = New System.Drawing.Size(220, 22)
        Me.smnuCollaudoDimmer.Text = "Dimmer"
        '
        'smnuCollaudoDFDIM
        '
        Me.smnuCollaudoDFDIM.Name = "smnuCollaudoDFDIM"
        Me.smnuCollaudoDFDIM.Size = New System.Drawing.Size(112, 22)
        Me.smnuCollaudoDFDIM.Text = "DFDIM"
        '
        'smnuCollaudoDFDM
        '
        Me.smnuCollaudoDFDM.Name = "smnuCollaudoDFDM"
        Me.smnuCollaudoDFDM.Size = New System.Drawing.Size(112, 22)
        Me.smnuCollaudoDFDM.Text = "DFDM"
        '
        'smnuCollaudoDFDT
        '
        Me.smnuCollaudoDFDT.Name = "smnuCollaudoDFDT"
        Me.smnuCollaudoDFDT.Size = New System.Drawing.Size(112, 22)
        Me.smnuCollaudoDFDT.Text = "DFDT"
        '
        'smnuCollaudoDFDV
        '
        Me.smnuCollaudoDFDV.Name = "smnuCollaudoDFDV"
        Me.smnuCollaudoDFDV.Size = New System.Drawing.Size(112, 22)
        Me.smnuCollaudoDFDV.Text = "DFDV"
        '
        'smnuCollaudoDFDI
        '
        Me.smnuCollaudoDFDI.Name = "smnuCollaudoDFDI"
        Me.smnuCollaudoDFDI.Size = New System.Drawing.Size(112, 22)
        Me.smnuCollaudoDFDI.Text = "DFDI"
        '
        'smnuCollaudoDFDI2
        '
        Me.smnuCollaudoDFDI2.Name = "smnuCollaudoDFDI2"
        Me.smnuCollaudoDFDI2.Size = New System.Drawing.Size(112, 22)
        Me.smnuCollaudoDFDI2.Text = "DFDI2"
        '
        'smnuCollaudoDFDI2B
        '
        Me.smnuCollaudoDFDI2B.Name = "smnuCollaudoDFDI2B"
        Me.smnuCollaudoDFDI2B.Size = New System.Drawing.Size(112, 22)
        Me.smnuCollaudoDFDI2B.Text = "DFDI2B"
        '
        'smnuCollaudoDF4DV
        '
        Me.smnuCollaudoDF4DV.Name = "smnuCollaudoDF4DV"
        Me.smnuCollaudoDF4DV.Size = New System.Drawing.Size(112, 22)
        Me.smnuCollaudoDF4DV.Text = "DF4DV"
        '
        'smnuCollaudoTemperatura
        '
        Me.smnuCollaudoTemperatura.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuCollaudoDFTA, Me.smnuCollaudoDFTE, Me.smnuCollaudoDFCT, Me.smnuCollaudoDFIGLASSCT, Me.smnuCollaudoDFTZ, Me.smnuCollaudoDFMBC})
        Me.smnuCollaudoTemperatura.Name = "smnuCollaudoTemperatura"
        Me.smnuCollaudoTemperatura.Size = New System.Drawing.Size(220, 22)
        Me.smnuCollaudoTemperatura.Text = "Temperatura"
        '
        'smnuCollaudoDFTA
        '
        Me.smnuCollaudoDFTA.Name = "smnuCollaudoDFTA"
        Me.smnuCollaudoDFTA.Size = New System.Drawing.Size(152, 22)
        Me.smnuCollaudoDFTA.Text = "DFTA"
        '
        'smnuCollaudoDFTE
        '
        Me.smnuCollaudoDFTE.Name = "smnuCollaudoDFTE"
        Me.smnuCollaudoDFTE.Size = New System.Drawing.Size(152, 22)
        Me.smnuCollaudoDFTE.Text = "DFTE"
        '
        'smnuCollaudoDFCT
        '
        Me.smnuCollaudoDFCT.Name = "smnuCollaudoDFCT"
        Me.smnuCollaudoDFCT.Size = New System.Drawing.Size(152, 22)
        Me.smnuCollaudoDFCT.Text = "DFCT"
        '
        'smnuCollaudoDFIGLASSCT
        '
        Me.smnuCollaudoDFIGLASSCT.Name = "smnuCollaudoDFIGLASSCT"
        Me.smnuCollaudoDFIGLASSCT.Size = New System.Drawing.Size(152, 22)
        Me.smnuCollaudoDFIGLASSCT.Text = "DFIGLASS/CT"
        '
        'smnuCollaudoDFTZ
        '
        Me.smnuCollaudoDFTZ.Name = "smnuCollaudoDFTZ"
        Me.smnuCollaudoDFTZ.Size = New System.Drawing.Size(152, 22)
        Me.smnuCollaudoDFTZ.Text = "DFTZ"
        '
        'smnuCollaudoDFMBC
        '
        Me.smnuCollaudoDFMBC.Name = "smnuCollaudoDFMBC"
        Me.smnuCollaudoDFMBC.Size = New System.Drawing.Size(152, 22)
        Me.smnuCollaudoDFMBC.Text = "DFMB-C"
        '
        'smnuCollaudoSensori
        '
        Me.smnuCollaudoSensori.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuCollaudoDFRHT, Me.smnuCollaudoDFLUX, Me.smnuCollaudoDFLS})
        Me.smnuCollaudoSensori.Name = "smnuCollaudoSensori"
        Me.smnuCollaudoSensori.Size = New System.Drawing.Size(220, 22)
        Me.smnuCollaudoSensori.Text = "Sensori"
        '
        'smnuCollaudoDFRHT
        '
        Me.smnuCollaudoDFRHT.Name = "smnuCollaudoDFRHT"
        Me.smnuCollaudoDFRHT.Size = New System.Drawing.Size(111, 22)
        Me.smnuCollaudoDFRHT.Text = "DFRHT"
        '
        'smnuCollaudoDFLUX
        '
        Me.smnuCollaudoDFLUX.Name = "smnuCollaudoDFLUX"
        Me.smnuCollaudoDFLUX.Size = New System.Drawing.Size(111, 22)
        Me.smnuCollaudoDFLUX.Text = "DFLUX"
        '
        'smnuCollaudoDFLS
        '
        Me.smnuCollaudoDFLS.Name = "smnuCollaudoDFLS"
        Me.smnuCollaudoDFLS.Size = New System.Drawing.Size(111, 22)
        Me.smnuCollaudoDFLS.Text = "DFLS"
        '
        'smnuCollaudoDFCK
        '
        Me.smnuCollaudoDFCK.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuCollaudoDFCKI, Me.smnuCollaudoDFCKII, Me.smnuCollaudoDFCKIII})
        Me.smnuCollaudoDFCK.Name = "smnuCollaudoDFCK"
        Me.smnuCollaudoDFCK.Size = New System.Drawing.Size(220, 22)
        Me.smnuCollaudoDFCK.Text = "Orologio"
        '
        'smnuCollaudoDFCKI
        '
        Me.smnuCollaudoDFCKI.Name = "smnuCollaudoDFCKI"
        Me.smnuCollaudoDFCKI.Size = New System.Drawing.Size(115, 22)
        Me.smnuCollaudoDFCKI.Text = "DFCK I"
        '
        'smnuCollaudoDFCKII
        '
        Me.smnuCollaudoDFCKII.Name = "smnuCollaudoDFCKII"
        Me.smnuCollaudoDFCKII.Size = New System.Drawing.Size(115, 22)
        Me.smnuCollaudoDFCKII.Text = "DFCK II"
        '
        'smnuCollaudoDFCKIII
        '
        Me.smnuCollaudoDFCKIII.Name = "smnuCollaudoDFCKIII"
        Me.smnuCollaudoDFCKIII.Size = New System.Drawing.Size(115, 22)
        Me.smnuCollaudoDFCKIII.Text = "DFCK III"
        '
        'smnuCollaudoControlloCarichi
        '
        Me.smnuCollaudoControlloCarichi.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuCollaudoDFCC2, Me.smnuCollaudoDFANAM, Me.smnuCollaudoDFANA})
        Me.smnuCollaudoControlloCarichi.Name = "smnuCollaudoControlloCarichi"
        Me.smnuCollaudoControlloCarichi.Size = New System.Drawing.Size(220, 22)
        Me.smnuCollaudoControlloCarichi.Text = "Gestione Energia"
        '
        'smnuCollaudoDFCC2
        '
        Me.smnuCollaudoDFCC2.Name = "smnuCollaudoDFCC2"
        Me.smnuCollaudoDFCC2.Size = New System.Drawing.Size(129, 22)
        Me.smnuCollaudoDFCC2.Text = "DFCC II"
        '
        'smnuCollaudoDFANAM
        '
        Me.smnuCollaudoDFANAM.Name = "smnuCollaudoDFANAM"
        Me.smnuCollaudoDFANAM.Size = New System.Drawing.Size(129, 22)
        Me.smnuCollaudoDFANAM.Text = "DFANA-M"
        '
        'smnuCollaudoDFANA
        '
        Me.smnuCollaudoDFANA.Name = "smnuCollaudoDFANA"
        Me.smnuCollaudoDFANA.Size = New System.Drawing.Size(129, 22)
        Me.smnuCollaudoDFANA.Text = "DFANA"
        '
        'smnuCollaudoGateway
        '
        Me.smnuCollaudoGateway.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuCollaudoDFDALI, Me.smnuCollaudoDFDALI64, Me.smnuCollaudoDFART})
        Me.smnuCollaudoGateway.Name = "smnuCollaudoGateway"
        Me.smnuCollaudoGateway.Size = New System.Drawing.Size(220, 22)
        Me.smnuCollaudoGateway.Text = "Interfacce per illuminazione"
        '
        'smnuCollaudoDFDALI
        '
        Me.smnuCollaudoDFDALI.Name = "smnuCollaudoDFDALI"
        Me.smnuCollaudoDFDALI.Size = New System.Drawing.Size(125, 22)
        Me.smnuCollaudoDFDALI.Text = "DFDALI"
        '
        'smnuCollaudoDFDALI64
        '
        Me.smnuCollaudoDFDALI64.Name = "smnuCollaudoDFDALI64"
        Me.smnuCollaudoDFDALI64.Size = New System.Drawing.Size(125, 22)
        Me.smnuCollaudoDFDALI64.Text = "DFDALI64"
        '
        'smnuCollaudoDFART
        '
        Me.smnuCollaudoDFART.Name = "smnuCollaudoDFART"
        Me.smnuCollaudoDFART.Size = New System.Drawing.Size(125, 22)
        Me.smnuCollaudoDFART.Text = "DFART"
        Me.smnuCollaudoDFART.Visible = False
        '
        'smnuCollaudoInterfacce
        '
        Me.smnuCollaudoInterfacce.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuCollaudoDFPRO, Me.smnuCollaudoDFAPP})
        Me.smnuCollaudoInterfacce.Name = "smnuCollaudoInterfacce"
        Me.smnuCollaudoInterfacce.Size = New System.Drawing.Size(220, 22)
        Me.smnuCollaudoInterfacce.Text = "Interfacce"
        '
        'smnuCollaudoDFPRO
        '
        Me.smnuCollaudoDFPRO.Name = "smnuCollaudoDFPRO"
        Me.smnuCollaudoDFPRO.Size = New System.Drawing.Size(138, 22)
        Me.smnuCollaudoDFPRO.Text = "DFPRO"
        '
        'smnuCollaudoDFAPP
        '
        Me.smnuCollaudoDFAPP.Name = "smnuCollaudoDFAPP"
        Me.smnuCollaudoDFAPP.Size = New System.Drawing.Size(138, 22)
        Me.smnuCollaudoDFAPP.Text = "DFAPP/DFH"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(217, 6)
        '
        'smnuCollaudoPasso1
        '
        Me.smnuCollaudoPasso1.Name = "smnuCollaudoPasso1"
        Me.smnuCollaudoPasso1.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.smnuCollaudoPasso1.Size = New System.Drawing.Size(220, 22)
        Me.smnuCollaudoPasso1.Text = "Passo 1"
        '
        'smnuCollaudoPasso2
        '
        Me.smnuCollaudoPasso2.Name = "smnuCollaudoPasso2"
        Me.smnuCollaudoPasso2.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.smnuCollaudoPasso2.Size = New System.Drawing.Size(220, 22)
        Me.smnuCollaudoPasso2.Text = "Passo 2"
        '
        'smnuCollaudoPasso3
        '
        Me.smnuCollaudoPasso3.Name = "smnuCollaudoPasso3"
        Me.smnuCollaudoPasso3.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.smnuCollaudoPasso3.Size = New System.Drawing.Size(220, 22)
        Me.smnuCollaudoPasso3.Text = "Passo 3"
        '
        'smnuCollaudoPasso4
        '
        Me.smnuCollaudoPasso4.Name = "smnuCollaudoPasso4"
        Me.smnuCollaudoPasso4.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.smnuCollaudoPasso4.Size = New System.Drawing.Size(220, 22)
        Me.smnuCollaudoPasso4.Text = "Passo 4"
        '
        'smnuCollaudoPasso5
        '
        Me.smnuCollaudoPasso5.Name = "smnuCollaudoPasso5"
        Me.smnuCollaudoPasso5.ShortcutKeyDisplayString = "Ctrl+F9"
        Me.smnuCollaudoPasso5.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F9), System.Windows.Forms.Keys)
        Me.smnuCollaudoPasso5.Size = New System.Drawing.Size(220, 22)
        Me.smnuCollaudoPasso5.Text = "Passo 5"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuHelpAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(44, 20)
        Me.mnuHelp.Text = "Help"
        '
        'smnuHelpAbout
        '
        Me.smnuHelpAbout.Name = "smnuHelpAbout"
        Me.smnuHelpAbout.Size = New System.Drawing.Size(152, 22)
        Me.smnuHelpAbout.Text = "About..."
        '
        'tbSupervisor
        '
        Me.tbSupervisor.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbNew, Me.tsbOpen, Me.tsbSave, Me.ToolStripSeparator1, Me.tsbOpenProject, Me.tsbSaveProject, Me.ToolStripSeparator6, Me.tsbAddModule, Me.tsbPasteModule, Me.ToolStripSeparator7, Me.tsbZoomIn, Me.tsbZoomOut, Me.tsbShowLabels, Me.tsbHideLabels, Me.ToolStripSeparator2, Me.tsbFromEquations, Me.tsbFromField, Me.tsbFromFieldFast, Me.ToolStripSeparator8, Me.tsbCommEnable, Me.tsbCommDisable, Me.ToolStripSeparator9, Me.tsbCascade, Me.tsbTileHorizontal, Me.tsbFitHorizontal})
        Me.tbSupervisor.Location = New System.Drawing.Point(0, 24)
        Me.tbSupervisor.Name = "tbSupervisor"
        Me.tbSupervisor.Size = New System.Drawing.Size(632, 25)
        Me.tbSupervisor.TabIndex = 6
        Me.tbSupervisor.Text = "ToolStrip"
        '
        'tsbNew
        '
        Me.tsbNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbNew.Image = CType(resources.GetObject("tsbNew.Image"), System.Drawing.Image)
        Me.tsbNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsbNew.Name = "tsbNew"
        Me.tsbNew.Size = New System.Drawing.Size(23, 22)
        Me.tsbNew.Text = "New"
        '
        'tsbOpen
        '
        Me.tsbOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbOpen.Image = CType(resources.GetObject("tsbOpen.Image"), System.Drawing.Image)
        Me.tsbOpen.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsbOpen.Name = "tsbOpen"
        Me.tsbOpen.Size = New System.Drawing.Size(23, 22)
        Me.tsbOpen.Text = "Open"
        '
        'tsbSave
        '
        Me.tsbSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSave.Image = CType(resources.GetObject("tsbSave.Image"), System.Drawing.Image)
        Me.tsbSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Size = New System.Drawing.Size(23, 22)
        Me.tsbSave.Text = "Save"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbOpenProject
        '
        Me.tsbOpenProject.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbOpenProject.Image = CType(resources.GetObject("tsbOpenProject.Image"), System.Drawing.Image)
        Me.tsbOpenProject.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbOpenProject.Name = "tsbOpenProject"
        Me.tsbOpenProject.Size = New System.Drawing.Size(23, 22)
        Me.tsbOpenProject.Text = "ToolStripButton1"
        '
        'tsbSaveProject
        '
        Me.tsbSaveProject.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSaveProject.Image = CType(resources.GetObject("tsbSaveProject.Image"), System.Drawing.Image)
        Me.tsbSaveProject.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSaveProject.Name = "tsbSaveProject"
        Me.tsbSaveProject.Size = New System.Drawing.Size(23, 22)
        Me.tsbSaveProject.Text = "ToolStripButton2"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'tsbAddModule
        '
        Me.tsbAddModule.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAddModule.Image = CType(resources.GetObject("tsbAddModule.Image"), System.Drawing.Image)
        Me.tsbAddModule.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAddModule.Name = "tsbAddModule"
        Me.tsbAddModule.Size = New System.Drawing.Size(23, 22)
        Me.tsbAddModule.Text = "ToolStripButton3"
        '
        'tsbPasteModule
        '
        Me.tsbPasteModule.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPasteModule.Image = CType(resources.GetObject("tsbPasteModule.Image"), System.Drawing.Image)
        Me.tsbPasteModule.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPasteModule.Name = "tsbPasteModule"
        Me.tsbPasteModule.Size = New System.Drawing.Size(23, 22)
        Me.tsbPasteModule.Text = "ToolStripButton1"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'tsbZoomIn
        '
        Me.tsbZoomIn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbZoomIn.Image = CType(resources.GetObject("tsbZoomIn.Image"), System.Drawing.Image)
        Me.tsbZoomIn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbZoomIn.Name = "tsbZoomIn"
        Me.tsbZoomIn.Size = New System.Drawing.Size(23, 22)
        Me.tsbZoomIn.Text = "ToolStripButton1"
        '
        'tsbZoomOut
        '
        Me.tsbZoomOut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbZoomOut.Image = CType(resources.GetObject("tsbZoomOut.Image"), System.Drawing.Image)
        Me.tsbZoomOut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbZoomOut.Name = "tsbZoomOut"
        Me.tsbZoomOut.Size = New System.Drawing.Size(23, 22)
        Me.tsbZoomOut.Text = "ToolStripButton2"
        '
        'tsbShowLabels
        '
        Me.tsbShowLabels.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbShowLabels.Image = CType(resources.GetObject("tsbShowLabels.Image"), System.Drawing.Image)
        Me.tsbShowLabels.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbShowLabels.Name = "tsbShowLabels"
        Me.tsbShowLabels.Size = New System.Drawing.Size(23, 22)
        Me.tsbShowLabels.Text = "ToolStripButton3"
        '
        'tsbHideLabels
        '
        Me.tsbHideLabels.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbHideLabels.Image = CType(resources.GetObject("tsbHideLabels.Image"), System.Drawing.Image)
        Me.tsbHideLabels.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbHideLabels.Name = "tsbHideLabels"
        Me.tsbHideLabels.Size = New System.Drawing.Size(23, 22)
        Me.tsbHideLabels.Text = "ToolStripButton4"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tsbFromEquations
        '
        Me.tsbFromEquations.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFromEquations.Image = CType(resources.GetObject("tsbFromEquations.Image"), System.Drawing.Image)
        Me.tsbFromEquations.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFromEquations.Name = "tsbFromEquations"
        Me.tsbFromEquations.Size = New System.Drawing.Size(23, 22)
        Me.tsbFromEquations.Text = "ToolStripButton1"
        '
        'tsbFromField
        '
        Me.tsbFromField.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFromField.Image = CType(resources.GetObject("tsbFromField.Image"), System.Drawing.Image)
        Me.tsbFromField.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFromField.Name = "tsbFromField"
        Me.tsbFromField.Size = New System.Drawing.Size(23, 22)
        Me.tsbFromField.Text = "ToolStripButton2"
        '
        'tsbFromFieldFast
        '
        Me.tsbFromFieldFast.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFromFieldFast.Image = CType(resources.GetObject("tsbFromFieldFast.Image"), System.Drawing.Image)
        Me.tsbFromFieldFast.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFromFieldFast.Name = "tsbFromFieldFast"
        Me.tsbFromFieldFast.Size = New System.Drawing.Size(23, 22)
        Me.tsbFromFieldFast.Text = "ToolStripButton3"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'tsbCommEnable
        '
        Me.tsbCommEnable.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCommEnable.Image = CType(resources.GetObject("tsbCommEnable.Image"), System.Drawing.Image)
        Me.tsbCommEnable.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCommEnable.Name = "tsbCommEnable"
        Me.tsbCommEnable.Size = New System.Drawing.Size(23, 22)
        Me.tsbCommEnable.Text = "ToolStripButton1"
        '
        'tsbCommDisable
        '
        Me.tsbCommDisable.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCommDisable.Image = CType(resources.GetObject("tsbCommDisable.Image"), System.Drawing.Image)
        Me.tsbCommDisable.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCommDisable.Name = "tsbCommDisable"
        Me.tsbCommDisable.Size = New System.Drawing.Size(23, 22)
        Me.tsbCommDisable.Text = "ToolStripButton1"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'tsbCascade
        '
        Me.tsbCascade.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCascade.Image = CType(resources.GetObject("tsbCascade.Image"), System.Drawing.Image)
        Me.tsbCascade.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCascade.Name = "tsbCascade"
        Me.tsbCascade.Size = New System.Drawing.Size(23, 22)
        Me.tsbCascade.Text = "ToolStripButton2"
        '
        'tsbTileHorizontal
        '
        Me.tsbTileHorizontal.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbTileHorizontal.Image = CType(resources.GetObject("tsbTileHorizontal.Image"), System.Drawing.Image)
        Me.tsbTileHorizontal.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbTileHorizontal.Name = "tsbTileHorizontal"
        Me.tsbTileHorizontal.Size = New System.Drawing.Size(23, 22)
        Me.tsbTileHorizontal.Text = "ToolStripButton3"
        '
        'tsbFitHorizontal
        '
        Me.tsbFitHorizontal.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFitHorizontal.Image = CType(resources.GetObject("tsbFitHorizontal.Image"), System.Drawing.Image)
        Me.tsbFitHorizontal.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFitHorizontal.Name = "tsbFitHorizontal"
        Me.tsbFitHorizontal.Size = New System.Drawing.Size(23, 22)
        Me.tsbFitHorizontal.Text = "ToolStripButton1"
        '
        'sbStatus
        '
        Me.sbStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.sbCom})
        Me.sbStatus.Location = New System.Drawing.Point(0, 431)
        Me.sbStatus.Name = "sbStatus"
        Me.sbStatus.ShowItemToolTips = True
        Me.sbStatus.Size = New System.Drawing.Size(632, 22)
        Me.sbStatus.TabIndex = 7
        Me.sbStatus.Text = "StatusStrip"
        '
        'sbCom
        '
        Me.sbCom.AutoSize = False
        Me.sbCom.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.sbCom.Name = "sbCom"
        Me.sbCom.Size = New System.Drawing.Size(300, 17)
        Me.sbCom.Text = "-"
        '
        'tmrPoll
        '
        Me.tmrPoll.Enabled = True
        Me.tmrPoll.Interval = 20
        '
        'dlgOpen
        '
        Me.dlgOpen.FileName = "OpenFileDialog1"
        '
        'mdiMaps
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(632, 453)
        Me.Controls.Add(Me.tbSupervisor)
        Me.Controls.Add(Me.mnuSupervisor)
        Me.Controls.Add(Me.sbStatus)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.mnuSupervisor
        Me.Name = "mdiMaps"
        Me.Text = "BDVisio"
        Me.mnuSupervisor.ResumeLayout(False)
        Me.mnuSupervisor.PerformLayout()
        Me.tbSupervisor.ResumeLayout(False)
        Me.tbSupervisor.PerformLayout()
        Me.sbStatus.ResumeLayout(False)
        Me.sbStatus.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
