Partial Class frmDFDALI64Cfg
    Inherits System.Windows.Forms.Form

    Friend WithEvents chkMin As System.Windows.Forms.CheckBox
    Friend WithEvents txtBusF As System.Windows.Forms.TextBox
    Friend WithEvents txtMax As System.Windows.Forms.TextBox
    Friend WithEvents lblRamp As System.Windows.Forms.Label
    Friend WithEvents lblBusF As System.Windows.Forms.Label
    Friend WithEvents txtMin As System.Windows.Forms.TextBox
    Friend WithEvents lblMax As System.Windows.Forms.Label
    Friend WithEvents lblMin As System.Windows.Forms.Label
    Friend WithEvents btnMemory15 As System.Windows.Forms.Button
    Friend WithEvents btnMemory14 As System.Windows.Forms.Button
    Friend WithEvents btnMemory13 As System.Windows.Forms.Button
    Friend WithEvents btnMemory12 As System.Windows.Forms.Button
    Friend WithEvents btnMemory11 As System.Windows.Forms.Button
    Friend WithEvents btnMemory10 As System.Windows.Forms.Button
    Friend WithEvents btnMemory9 As System.Windows.Forms.Button
    Friend WithEvents btnMemory8 As System.Windows.Forms.Button
    Friend WithEvents btnMemory7 As System.Windows.Forms.Button
    Friend WithEvents btnMemory6 As System.Windows.Forms.Button
    Friend WithEvents btnMemory5 As System.Windows.Forms.Button
    Friend WithEvents btnMemory4 As System.Windows.Forms.Button
    Friend WithEvents btnMemory3 As System.Windows.Forms.Button
    Friend WithEvents btnMemory2 As System.Windows.Forms.Button
    Friend WithEvents btnMemory1 As System.Windows.Forms.Button
    Friend WithEvents btnMemory0 As System.Windows.Forms.Button
    Friend WithEvents btnPreset As System.Windows.Forms.Button
    Friend WithEvents txtMemory15 As System.Windows.Forms.TextBox
    Friend WithEvents lblMemory15 As System.Windows.Forms.Label
    Friend WithEvents txtMemory14 As System.Windows.Forms.TextBox
    Friend WithEvents lblMemory14 As System.Windows.Forms.Label
    Friend WithEvents txtMemory13 As System.Windows.Forms.TextBox
    Friend WithEvents lblMemory13 As System.Windows.Forms.Label
    Friend WithEvents txtMemory12 As System.Windows.Forms.TextBox
    Friend WithEvents lblMemory12 As System.Windows.Forms.Label
    Friend WithEvents txtMemory11 As System.Windows.Forms.TextBox
    Friend WithEvents lblMemory11 As System.Windows.Forms.Label
    Friend WithEvents txtMemory10 As System.Windows.Forms.TextBox
    Friend WithEvents lblMemory10 As System.Windows.Forms.Label
    Friend WithEvents txtMemory9 As System.Windows.Forms.TextBox
    Friend WithEvents lblMemory9 As System.Windows.Forms.Label
    Friend WithEvents txtMemory8 As System.Windows.Forms.TextBox
    Friend WithEvents lblMemory8 As System.Windows.Forms.Label
    Friend WithEvents txtMemory7 As System.Windows.Forms.TextBox
End Class
