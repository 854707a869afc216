Partial Class frmDFDALI64Cfg
    Inherits System.Windows.Forms.Form

    Friend WithEvents pnlCommand As System.Windows.Forms.Panel
    Friend WithEvents optCmdSave As System.Windows.Forms.RadioButton
    Friend WithEvents optCmdUp As System.Windows.Forms.RadioButton
    Friend WithEvents optCmdRecall As System.Windows.Forms.RadioButton
    Friend WithEvents optCmdMono As System.Windows.Forms.RadioButton
    Friend WithEvents optCmdDown As System.Windows.Forms.RadioButton
    Friend WithEvents optCmdNone As System.Windows.Forms.RadioButton
    Friend WithEvents btnSend4 As System.Windows.Forms.Button
    Friend WithEvents btnSend5 As System.Windows.Forms.Button
    Friend WithEvents btnDefault As System.Windows.Forms.Button
    Friend WithEvents optCmdOff As System.Windows.Forms.RadioButton
    Friend WithEvents optCmdP As System.Windows.Forms.RadioButton
    Friend WithEvents btnSaveIV As System.Windows.Forms.Button
    Friend WithEvents btnLoadIV As System.Windows.Forms.Button
    Friend WithEvents chkAddress1 As System.Windows.Forms.CheckBox
    Friend WithEvents btnPowerOn As System.Windows.Forms.Button
    Friend WithEvents btnM15 As System.Windows.Forms.Button
    Friend WithEvents txtPowerOn As System.Windows.Forms.TextBox
    Friend WithEvents lblPowerOn As System.Windows.Forms.Label
    Friend WithEvents btnM14 As System.Windows.Forms.Button
    Friend WithEvents btnM13 As System.Windows.Forms.Button
    Friend WithEvents btnM12 As System.Windows.Forms.Button
    Friend WithEvents btnM11 As System.Windows.Forms.Button
    Friend WithEvents btnM10 As System.Windows.Forms.Button
    Friend WithEvents btnM9 As System.Windows.Forms.Button
    Friend WithEvents btnM8 As System.Windows.Forms.Button
    Friend WithEvents btnM7 As System.Windows.Forms.Button
    Friend WithEvents btnM6 As System.Windows.Forms.Button
    Friend WithEvents btnM5 As System.Windows.Forms.Button
    Friend WithEvents btnM4 As System.Windows.Forms.Button
    Friend WithEvents btnM3 As System.Windows.Forms.Button
    Friend WithEvents btnM2 As System.Windows.Forms.Button
    Friend WithEvents btnM1 As System.Windows.Forms.Button
    Friend WithEvents btnM0 As System.Windows.Forms.Button
    Friend WithEvents btnRamp As System.Windows.Forms.Button
    Friend WithEvents btnBusF As System.Windows.Forms.Button
    Friend WithEvents btnMax As System.Windows.Forms.Button
    Friend WithEvents btnMin As System.Windows.Forms.Button
    Friend WithEvents grpDestination As System.Windows.Forms.GroupBox
    Friend WithEvents txtSingle As System.Windows.Forms.TextBox
    Friend WithEvents txtGroup As System.Windows.Forms.TextBox
    Friend WithEvents optSingle As System.Windows.Forms.RadioButton
    Friend WithEvents optGroup As System.Windows.Forms.RadioButton
    Friend WithEvents optBroadcast As System.Windows.Forms.RadioButton
    Friend WithEvents cmbRamp As System.Windows.Forms.ComboBox
    Friend WithEvents chkMax As System.Windows.Forms.CheckBox

End Class
