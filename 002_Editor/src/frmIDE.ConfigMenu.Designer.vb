Imports System.ComponentModel
Partial Class frmIDE
    Inherits System.Windows.Forms.Form

    Friend WithEvents tsbResources As System.Windows.Forms.ToolStripButton
    Friend WithEvents tabKeywords As System.Windows.Forms.TabControl
    Friend WithEvents tabEquations As System.Windows.Forms.TabPage
    Friend WithEvents tabConfiguration As System.Windows.Forms.TabPage
    Friend WithEvents lstConfiguration As System.Windows.Forms.ListBox
    Friend WithEvents smnuCompileDefine As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbDefines As System.Windows.Forms.ToolStripButton
    Friend WithEvents smnuListPopupInsert As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuListPopupUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuListPopupDown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents acmIDE As AutocompleteMenuNS.AutocompleteMenu
    Friend WithEvents smnuOptionsAutocomplete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuHelpDFLS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuHelpMixed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuHelpDF8IT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuHelpDF4RI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuHelpDF8RIT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuHelpDF4RPI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuTestDiscovery As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuPopupConvertToDEFINE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuConfiguration As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuProgInput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuProgDFIR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuProgDFWRX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuProgDFAI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuProgDFiGLASS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuProgMixed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuProgDF4RI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuProgDF8RIT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuProgDF8RITO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuProgDF8RITT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuProgOutput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuProgDFTP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuProgDFTPI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuProgDFTR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuProgDimmer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuProgDFDIM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuProgDFDM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuProgDFDT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuProgDFDI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuProgDFDI2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuProgDFDI2B As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuProgDFDV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuProgDF4DV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuProgTemperature As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuProgDFTA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuProgDFTE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DFCTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
