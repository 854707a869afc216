Partial Class mdiMaps
    Inherits System.Windows.Forms.Form

    Friend WithEvents smnuCollaudoDF4RP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDF4RPI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFTP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFTPI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFTR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDimmer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFDM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFDT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFDV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFDI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFDI2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFDI2B As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoTemperatura As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoSensori As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoGateway As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFTA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFTE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFCT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFRHT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFLUX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFDALI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFPRO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoControlloCarichi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFART As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFANA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFTZ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFIGLASS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDF4DV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFCC2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCollaudoMisti As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDF8RIT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoPasso5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFAPP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDF4RI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDF8IT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFLS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFDIM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFDALI64 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFIGLASSCT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFANAM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFAM2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents smnuCollaudoDFMBC As System.Windows.Forms.ToolStripMenuItem
End Class
