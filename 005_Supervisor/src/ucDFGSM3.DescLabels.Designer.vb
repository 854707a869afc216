Partial Class ucDFGSM3
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents lblAdd4 As System.Windows.Forms.Label
    Friend WithEvents lblDesc32 As System.Windows.Forms.Label
    Friend WithEvents lblDesc31 As System.Windows.Forms.Label
    Friend WithEvents lblDesc30 As System.Windows.Forms.Label
    Friend WithEvents lblDesc29 As System.Windows.Forms.Label
    Friend WithEvents lblDesc28 As System.Windows.Forms.Label
    Friend WithEvents lblDesc27 As System.Windows.Forms.Label
    Friend WithEvents lblDesc26 As System.Windows.Forms.Label
    Friend WithEvents lblDesc25 As System.Windows.Forms.Label
    Friend WithEvents lblDesc24 As System.Windows.Forms.Label
    Friend WithEvents lblDesc23 As System.Windows.Forms.Label
    Friend WithEvents lblDesc22 As System.Windows.Forms.Label
    Friend WithEvents lblDesc21 As System.Windows.Forms.Label
    Friend WithEvents lblDesc20 As System.Windows.Forms.Label
    Friend WithEvents lblDesc19 As System.Windows.Forms.Label
    Friend WithEvents lblDesc18 As System.Windows.Forms.Label
    Friend WithEvents lblDesc17 As System.Windows.Forms.Label
    Friend WithEvents lblDesc48 As System.Windows.Forms.Label
    Friend WithEvents lblDesc47 As System.Windows.Forms.Label
    Friend WithEvents lblDesc46 As System.Windows.Forms.Label
    Friend WithEvents lblDesc45 As System.Windows.Forms.Label
    Friend WithEvents lblDesc44 As System.Windows.Forms.Label
    Friend WithEvents lblDesc43 As System.Windows.Forms.Label
    Friend WithEvents lblDesc42 As System.Windows.Forms.Label
    Friend WithEvents lblDesc41 As System.Windows.Forms.Label
    Friend WithEvents lblDesc40 As System.Windows.Forms.Label
    Friend WithEvents lblDesc39 As System.Windows.Forms.Label
    Friend WithEvents lblDesc38 As System.Windows.Forms.Label
    Friend WithEvents lblDesc37 As System.Windows.Forms.Label
    Friend WithEvents lblDesc36 As System.Windows.Forms.Label
    Friend WithEvents lblDesc35 As System.Windows.Forms.Label
    Friend WithEvents lblDesc34 As System.Windows.Forms.Label
    Friend WithEvents lblDesc33 As System.Windows.Forms.Label
    Friend WithEvents lblDesc64 As System.Windows.Forms.Label
    Friend WithEvents lblDesc63 As System.Windows.Forms.Label
End Class
