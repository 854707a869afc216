Partial Class frmDFDALI64Cfg
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnOn31 As System.Windows.Forms.Button
    Friend WithEvents txtNewAdd19 As System.Windows.Forms.TextBox
    Friend WithEvents btnOn25 As System.Windows.Forms.Button
    Friend WithEvents chkMap19 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMap28 As System.Windows.Forms.CheckBox
    Friend WithEvents lblRemap19 As System.Windows.Forms.Label
    Friend WithEvents btnOff25 As System.Windows.Forms.Button
    Friend WithEvents btnOff19 As System.Windows.Forms.Button
    Friend WithEvents txtOldAdd30 As System.Windows.Forms.TextBox
    Friend WithEvents txtOldAdd19 As System.Windows.Forms.TextBox
    Friend WithEvents txtOldAdd25 As System.Windows.Forms.TextBox
    Friend WithEvents txtOldAdd21 As System.Windows.Forms.TextBox
    Friend WithEvents txtOldAdd28 As System.Windows.Forms.TextBox
    Friend WithEvents btnOff21 As System.Windows.Forms.Button
    Friend WithEvents lblRemap26 As System.Windows.Forms.Label
    Friend WithEvents lblRemap22 As System.Windows.Forms.Label
    Friend WithEvents btnOff30 As System.Windows.Forms.Button
    Friend WithEvents btnOn21 As System.Windows.Forms.Button
    Friend WithEvents txtNewAdd26 As System.Windows.Forms.TextBox
    Friend WithEvents txtNewAdd22 As System.Windows.Forms.TextBox
    Friend WithEvents chkMap29 As System.Windows.Forms.CheckBox
    Friend WithEvents lblRemap21 As System.Windows.Forms.Label
    Friend WithEvents btnOn26 As System.Windows.Forms.Button
    Friend WithEvents txtNewAdd21 As System.Windows.Forms.TextBox
    Friend WithEvents chkMap30 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMap22 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMap26 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMap21 As System.Windows.Forms.CheckBox
    Friend WithEvents txtNewAdd29 As System.Windows.Forms.TextBox
    Friend WithEvents btnOff22 As System.Windows.Forms.Button
    Friend WithEvents btnOff26 As System.Windows.Forms.Button
    Friend WithEvents txtOldAdd20 As System.Windows.Forms.TextBox
    Friend WithEvents lblRemap29 As System.Windows.Forms.Label
    Friend WithEvents txtOldAdd22 As System.Windows.Forms.TextBox
    Friend WithEvents txtOldAdd26 As System.Windows.Forms.TextBox
    Friend WithEvents chkMap20 As System.Windows.Forms.CheckBox
    Friend WithEvents txtNewAdd30 As System.Windows.Forms.TextBox
    Friend WithEvents btnOn23 As System.Windows.Forms.Button
    Friend WithEvents btnOn27 As System.Windows.Forms.Button
    Friend WithEvents txtNewAdd20 As System.Windows.Forms.TextBox
    Friend WithEvents txtNewAdd27 As System.Windows.Forms.TextBox
    Friend WithEvents txtNewAdd23 As System.Windows.Forms.TextBox
    Friend WithEvents lblRemap30 As System.Windows.Forms.Label
    Friend WithEvents lblRemap20 As System.Windows.Forms.Label
    Friend WithEvents chkMap27 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMap23 As System.Windows.Forms.CheckBox
    Friend WithEvents btnOff29 As System.Windows.Forms.Button
    Friend WithEvents btnOn20 As System.Windows.Forms.Button
    Friend WithEvents lblRemap27 As System.Windows.Forms.Label

End Class
