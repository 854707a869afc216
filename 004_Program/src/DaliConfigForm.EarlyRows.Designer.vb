Partial Class DaliConfigForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtNewAdd11 As System.Windows.Forms.TextBox
    Friend WithEvents lblRemap14 As System.Windows.Forms.Label
    Friend WithEvents chkMap11 As System.Windows.Forms.CheckBox
    Friend WithEvents btnOff13 As System.Windows.Forms.Button
    Friend WithEvents lblRemap11 As System.Windows.Forms.Label
    Friend WithEvents txtOldAdd13 As System.Windows.Forms.TextBox
    Friend WithEvents btnOff11 As System.Windows.Forms.Button
    Friend WithEvents txtOldAdd11 As System.Windows.Forms.TextBox
    Friend WithEvents txtOldAdd7 As System.Windows.Forms.TextBox
    Friend WithEvents btnOn6 As System.Windows.Forms.Button
    Friend WithEvents btnOff7 As System.Windows.Forms.Button
    Friend WithEvents btnOff4 As System.Windows.Forms.Button
    Friend WithEvents lblRemap7 As System.Windows.Forms.Label
    Friend WithEvents btnOn4 As System.Windows.Forms.Button
    Friend WithEvents chkMap7 As System.Windows.Forms.CheckBox
    Friend WithEvents lblRemap4 As System.Windows.Forms.Label
    Friend WithEvents txtNewAdd7 As System.Windows.Forms.TextBox
    Friend WithEvents txtNewAdd4 As System.Windows.Forms.TextBox
    Friend WithEvents btnOn7 As System.Windows.Forms.Button
    Friend WithEvents chkMap4 As System.Windows.Forms.CheckBox
    Friend WithEvents txtOldAdd6 As System.Windows.Forms.TextBox
    Friend WithEvents txtOldAdd4 As System.Windows.Forms.TextBox
    Friend WithEvents btnOff6 As System.Windows.Forms.Button
    Friend WithEvents chkMap5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMap6 As System.Windows.Forms.CheckBox
    Friend WithEvents txtNewAdd5 As System.Windows.Forms.TextBox
    Friend WithEvents lblRemap5 As System.Windows.Forms.Label
    Friend WithEvents txtNewAdd6 As System.Windows.Forms.TextBox
    Friend WithEvents btnOn5 As System.Windows.Forms.Button
    Friend WithEvents lblRemap6 As System.Windows.Forms.Label
    Friend WithEvents btnOff5 As System.Windows.Forms.Button
    Friend WithEvents txtOldAdd5 As System.Windows.Forms.TextBox
    Friend WithEvents txtNewAdd32 As System.Windows.Forms.TextBox
    Friend WithEvents btnOff64 As System.Windows.Forms.Button
    Friend WithEvents btnOn64 As System.Windows.Forms.Button
    Friend WithEvents lblRemap32 As System.Windows.Forms.Label
    Friend WithEvents chkMap32 As System.Windows.Forms.CheckBox
    Friend WithEvents txtOldAdd32 As System.Windows.Forms.TextBox
    Friend WithEvents chk33 As System.Windows.Forms.CheckBox
    Friend WithEvents btnAllOn0 As System.Windows.Forms.Button
    Friend WithEvents btnAllOff0 As System.Windows.Forms.Button
    Friend WithEvents btnSend2 As System.Windows.Forms.Button
    Friend WithEvents dgvGroup As System.Windows.Forms.DataGridView
    Friend WithEvents btnAllOn1 As System.Windows.Forms.Button
    Friend WithEvents btnAllOff1 As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents btnDeSelectGrp As System.Windows.Forms.Button
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog

End Class
