Partial Class frmDFCTCfg
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtAdd As System.Windows.Forms.TextBox
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents grpType As System.Windows.Forms.GroupBox
    Friend WithEvents optModulation As System.Windows.Forms.RadioButton
    Friend WithEvents optONOFF As System.Windows.Forms.RadioButton
    Friend WithEvents grpSeason As System.Windows.Forms.GroupBox
    Friend WithEvents optSummer As System.Windows.Forms.RadioButton
    Friend WithEvents optWinter As System.Windows.Forms.RadioButton
    Friend WithEvents grpSetpoint As System.Windows.Forms.GroupBox
    Friend WithEvents dgvSetpoint As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnID As System.Windows.Forms.Button
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents btnProgram As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents grpHysteresis As System.Windows.Forms.GroupBox
    Friend WithEvents pctWinterHysteresis As System.Windows.Forms.PictureBox
    Friend WithEvents pctHysteresisWIcon As System.Windows.Forms.PictureBox
    Friend WithEvents txtHystHs As System.Windows.Forms.TextBox
    Friend WithEvents txtHystHw As System.Windows.Forms.TextBox
    Friend WithEvents txtHystLs As System.Windows.Forms.TextBox
    Friend WithEvents txtHystLw As System.Windows.Forms.TextBox
    Friend WithEvents pctSummerHysteresis As System.Windows.Forms.PictureBox
    Friend WithEvents pctHysteresisSIcon As System.Windows.Forms.PictureBox
    Friend WithEvents grpSampling As System.Windows.Forms.GroupBox
    Friend WithEvents dgvSampling As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grpFanCoil As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pctDeltaIcon As System.Windows.Forms.PictureBox
    Friend WithEvents pctDeltaWIcon As System.Windows.Forms.PictureBox
    Friend WithEvents pctDeltaSIcon As System.Windows.Forms.PictureBox
    Friend WithEvents txtDelta3s As System.Windows.Forms.TextBox
    Friend WithEvents txtDelta0w As System.Windows.Forms.TextBox
    Friend WithEvents txtDelta2s As System.Windows.Forms.TextBox
    Friend WithEvents txtDelta1w As System.Windows.Forms.TextBox
    Friend WithEvents txtDelta1s As System.Windows.Forms.TextBox
    Friend WithEvents txtDelta2w As System.Windows.Forms.TextBox
    Friend WithEvents txtDelta0s As System.Windows.Forms.TextBox
    Friend WithEvents txtDelta3w As System.Windows.Forms.TextBox
End Class
