Partial Class ucDFIGLASSCT
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents shpVIRT4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblDesc17 As System.Windows.Forms.Label
    Friend WithEvents lblOut1 As System.Windows.Forms.Label
    Friend WithEvents lblIn1 As System.Windows.Forms.Label
    Friend WithEvents lblDesc25 As System.Windows.Forms.Label
    Friend WithEvents lblDesc24 As System.Windows.Forms.Label
    Friend WithEvents lblDesc23 As System.Windows.Forms.Label
    Friend WithEvents lblDesc22 As System.Windows.Forms.Label
    Friend WithEvents lblOut2 As System.Windows.Forms.Label
    Friend WithEvents lblOut3 As System.Windows.Forms.Label
    Friend WithEvents lblOut4 As System.Windows.Forms.Label
    Friend WithEvents lblAdd3 As System.Windows.Forms.Label
    Friend WithEvents txtOut As System.Windows.Forms.TextBox
    Friend WithEvents shpModule3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule10 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule8 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule9 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpFrame As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOut16 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblDesc16 As System.Windows.Forms.Label
    Friend WithEvents lblDesc27 As System.Windows.Forms.Label
    Friend WithEvents lblDesc26 As System.Windows.Forms.Label
    Friend WithEvents lblOut6 As System.Windows.Forms.Label
    Friend WithEvents lblOut5 As System.Windows.Forms.Label
    Friend WithEvents lblIn3 As System.Windows.Forms.Label
    Friend WithEvents lblDesc19 As System.Windows.Forms.Label
    Friend WithEvents lblIn2 As System.Windows.Forms.Label
    Friend WithEvents shpIN18 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN17 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents lblDesc18 As System.Windows.Forms.Label
    Friend WithEvents lblDesc21 As System.Windows.Forms.Label
    Friend WithEvents lblDesc20 As System.Windows.Forms.Label
End Class
