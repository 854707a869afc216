Partial Class ucDFDALI64
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lblDesc6 As System.Windows.Forms.Label
    Friend WithEvents lblDesc5 As System.Windows.Forms.Label
    Friend WithEvents lblDesc4 As System.Windows.Forms.Label
    Friend WithEvents lblDesc3 As System.Windows.Forms.Label
    Friend WithEvents lblDesc2 As System.Windows.Forms.Label
    Friend WithEvents lblDesc1 As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblAdd1 As System.Windows.Forms.Label
    Friend WithEvents shpIN6 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN5 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN4 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN3 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpModule2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents chkIn1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblIn1 As System.Windows.Forms.Label
    Friend WithEvents txtOut As System.Windows.Forms.TextBox
    Friend WithEvents lblDesc16 As System.Windows.Forms.Label
    Friend WithEvents lblOut2 As System.Windows.Forms.Label
    Friend WithEvents lblDesc15 As System.Windows.Forms.Label
    Friend WithEvents lblOut1 As System.Windows.Forms.Label
    Friend WithEvents mnuPopup As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents smnuPopupHex As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblDecHex As System.Windows.Forms.Label
    Friend WithEvents shpModule1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpFrame As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpIN7 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents lblDesc7 As System.Windows.Forms.Label
    Friend WithEvents lblAdd2 As System.Windows.Forms.Label
    Friend WithEvents lblDesc32 As System.Windows.Forms.Label
    Friend WithEvents lblDesc31 As System.Windows.Forms.Label
    Friend WithEvents lblDesc30 As System.Windows.Forms.Label
    Friend WithEvents lblDesc29 As System.Windows.Forms.Label
    Friend WithEvents lblDesc28 As System.Windows.Forms.Label
    Friend WithEvents lblDesc27 As System.Windows.Forms.Label
    Friend WithEvents lblDesc26 As System.Windows.Forms.Label
End Class
