Partial Public Class frmDFHCfg
    Inherits System.Windows.Forms.Form

End Class
