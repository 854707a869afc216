Partial Class ucDFGSM3
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents lblDesc62 As System.Windows.Forms.Label
    Friend WithEvents lblDesc61 As System.Windows.Forms.Label
    Friend WithEvents lblDesc60 As System.Windows.Forms.Label
    Friend WithEvents lblDesc59 As System.Windows.Forms.Label
    Friend WithEvents lblDesc58 As System.Windows.Forms.Label
    Friend WithEvents lblDesc57 As System.Windows.Forms.Label
    Friend WithEvents lblDesc56 As System.Windows.Forms.Label
    Friend WithEvents lblDesc55 As System.Windows.Forms.Label
    Friend WithEvents lblDesc54 As System.Windows.Forms.Label
    Friend WithEvents lblDesc53 As System.Windows.Forms.Label
    Friend WithEvents lblDesc52 As System.Windows.Forms.Label
    Friend WithEvents lblDesc51 As System.Windows.Forms.Label
    Friend WithEvents lblDesc50 As System.Windows.Forms.Label
    Friend WithEvents lblDesc49 As System.Windows.Forms.Label
    Friend WithEvents shpIN25 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN26 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN27 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN28 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN29 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN30 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN31 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN32 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN24 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN23 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN22 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN21 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN20 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN19 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN18 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN17 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN57 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN58 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN59 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN60 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN61 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN62 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN63 As Microsoft.VisualBasic.PowerPacks.OvalShape
End Class
