Option Strict Off
Option Explicit On
Partial Public Class frmDFDALI64Cfg
    Inherits System.Windows.Forms.Form
#Region "Form Designer Code"
#End Region
End Class
