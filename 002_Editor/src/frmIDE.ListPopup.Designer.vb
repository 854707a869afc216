Partial Class frmIDE
    Inherits System.Windows.Forms.Form

    Friend WithEvents smnuTestMonitor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuTestSend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuTestLogger As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sbCom As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents mnuSupervisor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuSupervisorSystemMaps As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuFileRecent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ssmnuFileRecent1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ssmnuFileRecent2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ssmnuFileRecent3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ssmnuFileRecent4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tltIDE As System.Windows.Forms.ToolTip
    Friend WithEvents tsbSpy As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbMemory As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbLogger As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSend As System.Windows.Forms.ToolStripButton
    Friend WithEvents lstDefine As System.Windows.Forms.ListBox
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuListPopup As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents smnuListPopupFind As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuListPopupCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuHelpDFCK3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuHelpDPRO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tslUSB As System.Windows.Forms.ToolStripLabel
    Friend WithEvents smnuPopupConvertFromDEFINE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuHelpDFDI2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuHelpDFDI2V8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuHelpDFGSM3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuHelpDFUSB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuHelpDFDALI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuHelpDFRHT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuHelpDFANA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuHelpDFIGLASS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuHelpDFDT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuHelpDF4DV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuHelpDFTZ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuHelpDFCC2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbApp As System.Windows.Forms.ToolStripButton
    Friend WithEvents smnuHelpApp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sbUSB As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lstEquations As System.Windows.Forms.ListBox
    Friend WithEvents smnuCompileKeyword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbKeywords As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbResults As System.Windows.Forms.ToolStripButton

End Class
