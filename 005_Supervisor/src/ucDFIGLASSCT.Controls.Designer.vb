Partial Class ucDFIGLASSCT
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents shpIN1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN8 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lblAdd2 As System.Windows.Forms.Label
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
    Friend WithEvents shpVIRT7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT12 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT11 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT10 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT9 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT15 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT14 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT13 As Microsoft.VisualBasic.PowerPacks.RectangleShape
End Class
