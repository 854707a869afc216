Partial Class ucDFGSM3
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents shpIN8 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN7 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN6 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN3 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN9 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN10 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN11 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN12 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN13 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN14 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN15 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN5 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN4 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents shpIN16 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents lblDesc15 As System.Windows.Forms.Label
    Friend WithEvents lblDesc14 As System.Windows.Forms.Label
    Friend WithEvents lblDesc13 As System.Windows.Forms.Label
    Friend WithEvents lblDesc12 As System.Windows.Forms.Label
    Friend WithEvents lblDesc11 As System.Windows.Forms.Label
    Friend WithEvents lblDesc10 As System.Windows.Forms.Label
    Friend WithEvents lblDesc9 As System.Windows.Forms.Label
    Friend WithEvents lblDesc8 As System.Windows.Forms.Label
    Friend WithEvents lblDesc7 As System.Windows.Forms.Label
    Friend WithEvents lblDesc6 As System.Windows.Forms.Label
    Friend WithEvents lblDesc5 As System.Windows.Forms.Label
    Friend WithEvents lblDesc4 As System.Windows.Forms.Label
    Friend WithEvents lblDesc3 As System.Windows.Forms.Label
    Friend WithEvents lblDesc2 As System.Windows.Forms.Label
    Friend WithEvents lblDesc1 As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblAdd1 As System.Windows.Forms.Label
    Friend WithEvents lblDesc16 As System.Windows.Forms.Label
    Friend WithEvents lblAdd2 As System.Windows.Forms.Label
    Friend WithEvents lblAdd3 As System.Windows.Forms.Label
End Class
