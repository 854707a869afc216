Partial Class frmDFCTCfg
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDFCTCfg))
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle
        Me.txtAdd = New System.Windows.Forms.TextBox
        Me.lblAdd = New System.Windows.Forms.Label
        Me.grpType = New System.Windows.Forms.GroupBox
        Me.optModulation = New System.Windows.Forms.RadioButton
        Me.optONOFF = New System.Windows.Forms.RadioButton
        Me.txtValue = New System.Windows.Forms.TextBox
        Me.grpSeason = New System.Windows.Forms.GroupBox
        Me.optSummer = New System.Windows.Forms.RadioButton
        Me.optWinter = New System.Windows.Forms.RadioButton
        Me.grpSetpoint = New System.Windows.Forms.GroupBox
        Me.dgvSetpoint = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnID = New System.Windows.Forms.Button
        Me.btnRead = New System.Windows.Forms.Button
        Me.btnProgram = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblStatus = New System.Windows.Forms.Label
        Me.grpHysteresis = New System.Windows.Forms.GroupBox
        Me.txtHystHs = New System.Windows.Forms.TextBox
        Me.txtHystHw = New System.Windows.Forms.TextBox
        Me.txtHystLs = New System.Windows.Forms.TextBox
        Me.txtHystLw = New System.Windows.Forms.TextBox
        Me.pctSummerHysteresis = New System.Windows.Forms.PictureBox
        Me.pctWinterHysteresis = New System.Windows.Forms.PictureBox
        Me.pctHysteresisSIcon = New System.Windows.Forms.PictureBox
        Me.pctHysteresisWIcon = New System.Windows.Forms.PictureBox
        Me.grpSampling = New System.Windows.Forms.GroupBox
        Me.dgvSampling = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grpFanCoil = New System.Windows.Forms.GroupBox
        Me.chkNoFan1 = New System.Windows.Forms.CheckBox
        Me.txtDelta3s = New System.Windows.Forms.TextBox
        Me.txtDelta0w = New System.Windows.Forms.TextBox
        Me.txtDelta2s = New System.Windows.Forms.TextBox
        Me.txtDelta1w = New System.Windows.Forms.TextBox
        Me.txtDelta1s = New System.Windows.Forms.TextBox
        Me.txtDelta2w = New System.Windows.Forms.TextBox
        Me.txtDelta0s = New System.Windows.Forms.TextBox
        Me.txtDelta3w = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.pctDeltaIcon = New System.Windows.Forms.PictureBox
        Me.pctDeltaWIcon = New System.Windows.Forms.PictureBox
        Me.pctDeltaSIcon = New System.Windows.Forms.PictureBox
        Me.txtIAuto = New System.Windows.Forms.TextBox
        Me.txtIManual = New System.Windows.Forms.TextBox
        Me.txtIVAuto = New System.Windows.Forms.TextBox
        Me.txtIVMan = New System.Windows.Forms.TextBox
        Me.txtIV1 = New System.Windows.Forms.TextBox
        Me.txtIV2 = New System.Windows.Forms.TextBox
        Me.txtIV3 = New System.Windows.Forms.TextBox
        Me.txtIVOff = New System.Windows.Forms.TextBox
        Me.txtISP1 = New System.Windows.Forms.TextBox
        Me.txtISP2 = New System.Windows.Forms.TextBox
        Me.grpInput = New System.Windows.Forms.GroupBox
        Me.txtDeltaSP = New System.Windows.Forms.TextBox
        Me.lblIDeltaSP = New System.Windows.Forms.Label
        Me.txtIDeltaSP = New System.Windows.Forms.TextBox
        Me.txtISPm = New System.Windows.Forms.TextBox
        Me.lblISPm = New System.Windows.Forms.Label
        Me.txtISPOff = New System.Windows.Forms.TextBox
        Me.lblISPOff = New System.Windows.Forms.Label
        Me.txtISP3 = New System.Windows.Forms.TextBox
        Me.txtISummer = New System.Windows.Forms.TextBox
        Me.lblISummer = New System.Windows.Forms.Label
        Me.lblIV3 = New System.Windows.Forms.Label
        Me.lblISP3 = New System.Windows.Forms.Label
        Me.lblIVOff = New System.Windows.Forms.Label
        Me.lblIWinter = New System.Windows.Forms.Label
        Me.lblIVMan = New System.Windows.Forms.Label
        Me.lblIV2 = New System.Windows.Forms.Label
        Me.lblISP2 = New System.Windows.Forms.Label
        Me.lblIMan = New System.Windows.Forms.Label
        Me.lblIVAuto = New System.Windows.Forms.Label
        Me.lblIV1 = New System.Windows.Forms.Label
        Me.lblISP1 = New System.Windows.Forms.Label
        Me.lblIAuto = New System.Windows.Forms.Label
        Me.txtIWinter = New System.Windows.Forms.TextBox
        Me.btnDefault = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnLoad = New System.Windows.Forms.Button
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog
        Me.btnScheduler = New System.Windows.Forms.Button
        Me.chkExtProbe = New System.Windows.Forms.CheckBox
        Me.txtExtProbe = New System.Windows.Forms.TextBox
        Me.chkRegulation = New System.Windows.Forms.CheckBox
        Me.grpConfiguration = New System.Windows.Forms.GroupBox
        Me.chkTemperature = New System.Windows.Forms.CheckBox
        Me.txtIBacklight = New System.Windows.Forms.TextBox
        Me.lblBacklight = New System.Windows.Forms.Label
        Me.grpType.SuspendLayout()
        Me.grpSeason.SuspendLayout()
        Me.grpSetpoint.SuspendLayout()
        CType(Me.dgvSetpoint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHysteresis.SuspendLayout()
        CType(Me.pctSummerHysteresis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctWinterHysteresis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctHysteresisSIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctHysteresisWIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSampling.SuspendLayout()
        CType(Me.dgvSampling, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFanCoil.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctDeltaIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctDeltaWIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctDeltaSIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpInput.SuspendLayout()
        Me.grpConfiguration.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtAdd
        '
        Me.txtAdd.Location = New System.Drawing.Point(111, 8)
        Me.txtAdd.MaxLength = 3
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.Size = New System.Drawing.Size(37, 20)
        Me.txtAdd.TabIndex = 2
        Me.txtAdd.Text = "1"
        '
        'lblAdd
        '
        Me.lblAdd.AutoSize = True
        Me.lblAdd.Location = New System.Drawing.Point(10, 12)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(86, 13)
        Me.lblAdd.TabIndex = 1
        Me.lblAdd.Text = "Module Address:"
        '
        'grpType
        '
        Me.grpType.Controls.Add(Me.optModulation)
        Me.grpType.Controls.Add(Me.optONOFF)
        Me.grpType.Location = New System.Drawing.Point(6, 34)
        Me.grpType.Name = "grpType"
        Me.grpType.Size = New System.Drawing.Size(96, 54)
        Me.grpType.TabIndex = 5
        Me.grpType.TabStop = False
        Me.grpType.Text = "Type"
        '
        'optModulation
        '
        Me.optModulation.AutoSize = True
        Me.optModulation.Location = New System.Drawing.Point(10, 32)
        Me.optModulation.Name = "optModulation"
        Me.optModulation.Size = New System.Drawing.Size(77, 17)
        Me.optModulation.TabIndex = 1
        Me.optModulation.TabStop = True
        Me.optModulation.Text = "Modulation"
        Me.optModulation.UseVisualStyleBackColor = True
        '
        'optONOFF
        '
        Me.optONOFF.AutoSize = True
        Me.optONOFF.Checked = True
        Me.optONOFF.Location = New System.Drawing.Point(10, 15)
        Me.optONOFF.Name = "optONOFF"
        Me.optONOFF.Size = New System.Drawing.Size(72, 17)
        Me.optONOFF.TabIndex = 0
        Me.optONOFF.TabStop = True
        Me.optONOFF.Text = "ON / OFF"
        Me.optONOFF.UseVisualStyleBackColor = True
        '
        'txtValue
        '
        Me.txtValue.BackColor = System.Drawing.Color.Yellow
        Me.txtValue.Location = New System.Drawing.Point(71, 2)
        Me.txtValue.MaxLength = 8
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(25, 20)
        Me.txtValue.TabIndex = 0
        Me.txtValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtValue.Visible = False
        '
        'grpSeason
        '
        Me.grpSeason.Controls.Add(Me.optSummer)
        Me.grpSeason.Controls.Add(Me.optWinter)
        Me.grpSeason.Location = New System.Drawing.Point(108, 34)
        Me.grpSeason.Name = "grpSeason"
        Me.grpSeason.Size = New System.Drawing.Size(84, 54)
        Me.grpSeason.TabIndex = 6
        Me.grpSeason.TabStop = False
        Me.grpSeason.Text = "Season"
        '
        'optSummer
        '
        Me.optSummer.AutoSize = True
        Me.optSummer.Location = New System.Drawing.Point(10, 32)
        Me.optSummer.Name = "optSummer"
        Me.optSummer.Size = New System.Drawing.Size(63, 17)
        Me.optSummer.TabIndex = 1
        Me.optSummer.TabStop = True
        Me.optSummer.Text = "Summer"
        Me.optSummer.UseVisualStyleBackColor = True
        '
        'optWinter
        '
        Me.optWinter.AutoSize = True
        Me.optWinter.Checked = True
        Me.optWinter.Location = New System.Drawing.Point(10, 15)
        Me.optWinter.Name = "optWinter"
        Me.optWinter.Size = New System.Drawing.Size(56, 17)
        Me.optWinter.TabIndex = 0
        Me.optWinter.TabStop = True
        Me.optWinter.Text = "Winter"
        Me.optWinter.UseVisualStyleBackColor = True
        '
        'grpSetpoint
        '
        Me.grpSetpoint.Controls.Add(Me.dgvSetpoint)
        Me.grpSetpoint.Location = New System.Drawing.Point(6, 87)
        Me.grpSetpoint.Name = "grpSetpoint"
        Me.grpSetpoint.Size = New System.Drawing.Size(345, 156)
        Me.grpSetpoint.TabIndex = 7
        Me.grpSetpoint.TabStop = False
        Me.grpSetpoint.Text = "Set Point"
        '
        'dgvSetpoint
        '
        Me.dgvSetpoint.AllowUserToAddRows = False
        Me.dgvSetpoint.AllowUserToDeleteRows = False
        Me.dgvSetpoint.AllowUserToResizeColumns = False
        Me.dgvSetpoint.AllowUserToResizeRows = False
        Me.dgvSetpoint.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSetpoint.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvSetpoint.ColumnHeadersHeight = 25
        Me.dgvSetpoint.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvSetpoint.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSetpoint.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvSetpoint.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvSetpoint.Location = New System.Drawing.Point(7, 14)
        Me.dgvSetpoint.MultiSelect = False
        Me.dgvSetpoint.Name = "dgvSetpoint"
        Me.dgvSetpoint.RowHeadersWidth = 150
        Me.dgvSetpoint.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSetpoint.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvSetpoint.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvSetpoint.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvSetpoint.ShowCellErrors = False
        Me.dgvSetpoint.ShowEditingIcon = False
        Me.dgvSetpoint.ShowRowErrors = False
        Me.dgvSetpoint.Size = New System.Drawing.Size(331, 136)
        Me.dgvSetpoint.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column1.HeaderText = "Winter"
        Me.Column1.MaxInputLength = 2
        Me.Column1.Name = "Column1"
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 60
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column2.HeaderText = "Summer"
        Me.Column2.MaxInputLength = 2
        Me.Column2.Name = "Column2"
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 60
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column3.HeaderText = ""
        Me.Column3.MaxInputLength = 2
        Me.Column3.Name = "Column3"
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Width = 60
        '
        'btnID
        '
        Me.btnID.Location = New System.Drawing.Point(606, 60)
        Me.btnID.Name = "btnID"
        Me.btnID.Size = New System.Drawing.Size(75, 25)
        Me.btnID.TabIndex = 14
        Me.btnID.Text = "&ID && Ver."
        Me.btnID.UseVisualStyleBackColor = True
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(606, 10)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(75, 25)
        Me.btnRead.TabIndex = 12
        Me.btnRead.Text = "&Read"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnProgram
        '
        Me.btnProgram.Location = New System.Drawing.Point(606, 35)
        Me.btnProgram.Name = "btnProgram"
        Me.btnProgram.Size = New System.Drawing.Size(75, 25)
        Me.btnProgram.TabIndex = 13
        Me.btnProgram.Text = "&Program"
        Me.btnProgram.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(606, 197)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 19
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Location = New System.Drawing.Point(10, 531)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(671, 19)
        Me.lblStatus.TabIndex = 20
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpHysteresis
        '
        Me.grpHysteresis.Controls.Add(Me.txtHystHs)
        Me.grpHysteresis.Controls.Add(Me.txtHystHw)
        Me.grpHysteresis.Controls.Add(Me.txtHystLs)
        Me.grpHysteresis.Controls.Add(Me.txtHystLw)
        Me.grpHysteresis.Controls.Add(Me.pctSummerHysteresis)
        Me.grpHysteresis.Controls.Add(Me.pctWinterHysteresis)
        Me.grpHysteresis.Controls.Add(Me.pctHysteresisSIcon)
        Me.grpHysteresis.Controls.Add(Me.pctHysteresisWIcon)
        Me.grpHysteresis.Location = New System.Drawing.Point(358, 2)
        Me.grpHysteresis.Name = "grpHysteresis"
        Me.grpHysteresis.Size = New System.Drawing.Size(242, 221)
        Me.grpHysteresis.TabIndex = 10
        Me.grpHysteresis.TabStop = False
        Me.grpHysteresis.Text = "Hysteresis for ON / OFF mode"
        '
        'txtHystHs
        '
        Me.txtHystHs.Location = New System.Drawing.Point(153, 190)
        Me.txtHystHs.Name = "txtHystHs"
        Me.txtHystHs.Size = New System.Drawing.Size(36, 20)
        Me.txtHystHs.TabIndex = 3
        Me.txtHystHs.Text = "+0.5"
        '
        'txtHystHw
        '
        Me.txtHystHw.Location = New System.Drawing.Point(153, 91)
        Me.txtHystHw.Name = "txtHystHw"
        Me.txtHystHw.Size = New System.Drawing.Size(36, 20)
        Me.txtHystHw.TabIndex = 1
        Me.txtHystHw.Text = "+0.5"
        '
        'txtHystLs
        '
        Me.txtHystLs.Location = New System.Drawing.Point(63, 190)
        Me.txtHystLs.Name = "txtHystLs"
        Me.txtHystLs.Size = New System.Drawing.Size(36, 20)
        Me.txtHystLs.TabIndex = 2
        Me.txtHystLs.Text = "-0.5"
        '
        'txtHystLw
        '
        Me.txtHystLw.Location = New System.Drawing.Point(63, 91)
        Me.txtHystLw.Name = "txtHystLw"
        Me.txtHystLw.Size = New System.Drawing.Size(36, 20)
        Me.txtHystLw.TabIndex = 0
        Me.txtHystLw.Text = "-0.5"
        '
        'pctSummerHysteresis
        '
        Me.pctSummerHysteresis.Image = CType(resources.GetObject("pctSummerHysteresis.Image"), System.Drawing.Image)
        Me.pctSummerHysteresis.Location = New System.Drawing.Point(31, 114)
        Me.pctSummerHysteresis.Name = "pctSummerHysteresis"
        Me.pctSummerHysteresis.Size = New System.Drawing.Size(200, 100)
        Me.pctSummerHysteresis.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctSummerHysteresis.TabIndex = 0
        Me.pctSummerHysteresis.TabStop = False
        '
        'pctWinterHysteresis
        '
        Me.pctWinterHysteresis.Image = CType(resources.GetObject("pctWinterHysteresis.Image"), System.Drawing.Image)
        Me.pctWinterHysteresis.Location = New System.Drawing.Point(31, 15)
        Me.pctWinterHysteresis.Name = "pctWinterHysteresis"
        Me.pctWinterHysteresis.Size = New System.Drawing.Size(200, 100)
        Me.pctWinterHysteresis.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctWinterHysteresis.TabIndex = 0
        Me.pctWinterHysteresis.TabStop = False
        '
        'pctHysteresisSIcon
        '
        Me.pctHysteresisSIcon.Image = CType(resources.GetObject("pctHysteresisSIcon.Image"), System.Drawing.Image)
        Me.pctHysteresisSIcon.Location = New System.Drawing.Point(5, 114)
        Me.pctHysteresisSIcon.Name = "pctHysteresisSIcon"
        Me.pctHysteresisSIcon.Size = New System.Drawing.Size(32, 32)
        Me.pctHysteresisSIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctHysteresisSIcon.TabIndex = 2
        Me.pctHysteresisSIcon.TabStop = False
        '
        'pctHysteresisWIcon
        '
        Me.pctHysteresisWIcon.Image = CType(resources.GetObject("pctHysteresisWIcon.Image"), System.Drawing.Image)
        Me.pctHysteresisWIcon.Location = New System.Drawing.Point(5, 15)
        Me.pctHysteresisWIcon.Name = "pctHysteresisWIcon"
        Me.pctHysteresisWIcon.Size = New System.Drawing.Size(32, 32)
        Me.pctHysteresisWIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctHysteresisWIcon.TabIndex = 2
        Me.pctHysteresisWIcon.TabStop = False
        '
        'grpSampling
        '
        Me.grpSampling.Controls.Add(Me.dgvSampling)
        Me.grpSampling.Location = New System.Drawing.Point(6, 374)
        Me.grpSampling.Name = "grpSampling"
        Me.grpSampling.Size = New System.Drawing.Size(345, 155)
        Me.grpSampling.TabIndex = 9
        Me.grpSampling.TabStop = False
        Me.grpSampling.Text = "Sampling and Regulations"
        '
        'dgvSampling
        '
        Me.dgvSampling.AllowUserToAddRows = False
        Me.dgvSampling.AllowUserToDeleteRows = False
        Me.dgvSampling.AllowUserToResizeColumns = False
        Me.dgvSampling.AllowUserToResizeRows = False
        Me.dgvSampling.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSampling.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvSampling.ColumnHeadersHeight = 25
        Me.dgvSampling.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvSampling.ColumnHeadersVisible = False
        Me.dgvSampling.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSampling.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvSampling.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvSampling.Location = New System.Drawing.Point(8, 15)
        Me.dgvSampling.MultiSelect = False
        Me.dgvSampling.Name = "dgvSampling"
        Me.dgvSampling.RowHeadersWidth = 210
        Me.dgvSampling.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSampling.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvSampling.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvSampling.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvSampling.ShowCellErrors = False
        Me.dgvSampling.ShowEditingIcon = False
        Me.dgvSampling.ShowRowErrors = False
        Me.dgvSampling.Size = New System.Drawing.Size(330, 135)
        Me.dgvSampling.TabIndex = 0
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn2.HeaderText = "Value"
        Me.DataGridViewTextBoxColumn2.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 60
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn3.HeaderText = "u.m."
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 60
        '
        'grpFanCoil
        '
        Me.grpFanCoil.Controls.Add(Me.chkNoFan1)
        Me.grpFanCoil.Controls.Add(Me.txtDelta3s)
        Me.grpFanCoil.Controls.Add(Me.txtDelta0w)
        Me.grpFanCoil.Controls.Add(Me.txtDelta2s)
        Me.grpFanCoil.Controls.Add(Me.txtDelta1w)
        Me.grpFanCoil.Controls.Add(Me.txtDelta1s)
        Me.grpFanCoil.Controls.Add(Me.txtDelta2w)
        Me.grpFanCoil.Controls.Add(Me.txtDelta0s)
        Me.grpFanCoil.Controls.Add(Me.txtDelta3w)
        Me.grpFanCoil.Controls.Add(Me.PictureBox1)
        Me.grpFanCoil.Controls.Add(Me.pctDeltaIcon)
        Me.grpFanCoil.Controls.Add(Me.pctDeltaWIcon)
        Me.grpFanCoil.Controls.Add(Me.pctDeltaSIcon)
        Me.grpFanCoil.Location = New System.Drawing.Point(358, 222)
        Me.grpFanCoil.Name = "grpFanCoil"
        Me.grpFanCoil.Size = New System.Drawing.Size(323, 304)
        Me.grpFanCoil.TabIndex = 11
        Me.grpFanCoil.TabStop = False
        Me.grpFanCoil.Text = "Delta for Fan Coil"
        '
        'chkNoFan1
        '
        Me.chkNoFan1.AutoSize = True
        Me.chkNoFan1.Location = New System.Drawing.Point(40, 285)
        Me.chkNoFan1.Name = "chkNoFan1"
        Me.chkNoFan1.Size = New System.Drawing.Size(103, 17)
        Me.chkNoFan1.TabIndex = 8
        Me.chkNoFan1.Text = "Indipendent Fan"
        Me.chkNoFan1.UseVisualStyleBackColor = True
        '
        'txtDelta3s
        '
        Me.txtDelta3s.Location = New System.Drawing.Point(235, 258)
        Me.txtDelta3s.Name = "txtDelta3s"
        Me.txtDelta3s.Size = New System.Drawing.Size(36, 20)
        Me.txtDelta3s.TabIndex = 7
        Me.txtDelta3s.Text = "+1.5"
        '
        'txtDelta0w
        '
        Me.txtDelta0w.Location = New System.Drawing.Point(234, 124)
        Me.txtDelta0w.Name = "txtDelta0w"
        Me.txtDelta0w.Size = New System.Drawing.Size(36, 20)
        Me.txtDelta0w.TabIndex = 3
        Me.txtDelta0w.Text = "+0.5"
        '
        'txtDelta2s
        '
        Me.txtDelta2s.Location = New System.Drawing.Point(193, 258)
        Me.txtDelta2s.Name = "txtDelta2s"
        Me.txtDelta2s.Size = New System.Drawing.Size(36, 20)
        Me.txtDelta2s.TabIndex = 6
        Me.txtDelta2s.Text = "+1.0"
        '
        'txtDelta1w
        '
        Me.txtDelta1w.Location = New System.Drawing.Point(154, 124)
        Me.txtDelta1w.Name = "txtDelta1w"
        Me.txtDelta1w.Size = New System.Drawing.Size(36, 20)
        Me.txtDelta1w.TabIndex = 2
        Me.txtDelta1w.Text = "-0.5"
        '
        'txtDelta1s
        '
        Me.txtDelta1s.Location = New System.Drawing.Point(152, 258)
        Me.txtDelta1s.Name = "txtDelta1s"
        Me.txtDelta1s.Size = New System.Drawing.Size(36, 20)
        Me.txtDelta1s.TabIndex = 5
        Me.txtDelta1s.Text = "+0.5"
        '
        'txtDelta2w
        '
        Me.txtDelta2w.Location = New System.Drawing.Point(104, 124)
        Me.txtDelta2w.Name = "txtDelta2w"
        Me.txtDelta2w.Size = New System.Drawing.Size(36, 20)
        Me.txtDelta2w.TabIndex = 1
        Me.txtDelta2w.Text = "-1.0"
        '
        'txtDelta0s
        '
        Me.txtDelta0s.Location = New System.Drawing.Point(60, 258)
        Me.txtDelta0s.Name = "txtDelta0s"
        Me.txtDelta0s.Size = New System.Drawing.Size(36, 20)
        Me.txtDelta0s.TabIndex = 4
        Me.txtDelta0s.Text = "-0.5"
        '
        'txtDelta3w
        '
        Me.txtDelta3w.Location = New System.Drawing.Point(59, 124)
        Me.txtDelta3w.Name = "txtDelta3w"
        Me.txtDelta3w.Size = New System.Drawing.Size(36, 20)
        Me.txtDelta3w.TabIndex = 0
        Me.txtDelta3w.Text = "-1.5"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(40, 148)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(255, 134)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'pctDeltaIcon
        '
        Me.pctDeltaIcon.Image = CType(resources.GetObject("pctDeltaIcon.Image"), System.Drawing.Image)
        Me.pctDeltaIcon.Location = New System.Drawing.Point(40, 15)
        Me.pctDeltaIcon.Name = "pctDeltaIcon"
        Me.pctDeltaIcon.Size = New System.Drawing.Size(255, 134)
        Me.pctDeltaIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctDeltaIcon.TabIndex = 0
        Me.pctDeltaIcon.TabStop = False
        '
        'pctDeltaWIcon
        '
        Me.pctDeltaWIcon.Image = CType(resources.GetObject("pctDeltaWIcon.Image"), System.Drawing.Image)
        Me.pctDeltaWIcon.Location = New System.Drawing.Point(5, 15)
        Me.pctDeltaWIcon.Name = "pctDeltaWIcon"
        Me.pctDeltaWIcon.Size = New System.Drawing.Size(32, 32)
        Me.pctDeltaWIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctDeltaWIcon.TabIndex = 2
        Me.pctDeltaWIcon.TabStop = False
        '
        'pctDeltaSIcon
        '
        Me.pctDeltaSIcon.Image = CType(resources.GetObject("pctDeltaSIcon.Image"), System.Drawing.Image)
        Me.pctDeltaSIcon.Location = New System.Drawing.Point(5, 148)
        Me.pctDeltaSIcon.Name = "pctDeltaSIcon"
        Me.pctDeltaSIcon.Size = New System.Drawing.Size(32, 32)
        Me.pctDeltaSIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pctDeltaSIcon.TabIndex = 2
        Me.pctDeltaSIcon.TabStop = False
        '
        'txtIAuto
        '
        Me.txtIAuto.Location = New System.Drawing.Point(37, 14)
        Me.txtIAuto.MaxLength = 7
        Me.txtIAuto.Name = "txtIAuto"
        Me.txtIAuto.Size = New System.Drawing.Size(45, 20)
        Me.txtIAuto.TabIndex = 1
        '
        'txtIManual
        '
        Me.txtIManual.Location = New System.Drawing.Point(37, 33)
        Me.txtIManual.MaxLength = 7
        Me.txtIManual.Name = "txtIManual"
        Me.txtIManual.Size = New System.Drawing.Size(45, 20)
        Me.txtIManual.TabIndex = 3
        '
        'txtIVAuto
        '
        Me.txtIVAuto.Location = New System.Drawing.Point(214, 14)
        Me.txtIVAuto.MaxLength = 7
        Me.txtIVAuto.Name = "txtIVAuto"
        Me.txtIVAuto.Size = New System.Drawing.Size(45, 20)
        Me.txtIVAuto.TabIndex = 15
        '
        'txtIVMan
        '
        Me.txtIVMan.Location = New System.Drawing.Point(214, 33)
        Me.txtIVMan.MaxLength = 7
        Me.txtIVMan.Name = "txtIVMan"
        Me.txtIVMan.Size = New System.Drawing.Size(45, 20)
        Me.txtIVMan.TabIndex = 17
        '
        'txtIV1
        '
        Me.txtIV1.Location = New System.Drawing.Point(295, 14)
        Me.txtIV1.MaxLength = 7
        Me.txtIV1.Name = "txtIV1"
        Me.txtIV1.Size = New System.Drawing.Size(45, 20)
        Me.txtIV1.TabIndex = 23
        '
        'txtIV2
        '
        Me.txtIV2.Location = New System.Drawing.Point(295, 33)
        Me.txtIV2.MaxLength = 7
        Me.txtIV2.Name = "txtIV2"
        Me.txtIV2.Size = New System.Drawing.Size(45, 20)
        Me.txtIV2.TabIndex = 25
        '
        'txtIV3
        '
        Me.txtIV3.Location = New System.Drawing.Point(295, 52)
        Me.txtIV3.MaxLength = 7
        Me.txtIV3.Name = "txtIV3"
        Me.txtIV3.Size = New System.Drawing.Size(45, 20)
        Me.txtIV3.TabIndex = 27
        '
        'txtIVOff
        '
        Me.txtIVOff.Location = New System.Drawing.Point(295, 71)
        Me.txtIVOff.MaxLength = 7
        Me.txtIVOff.Name = "txtIVOff"
        Me.txtIVOff.Size = New System.Drawing.Size(45, 20)
        Me.txtIVOff.TabIndex = 29
        '
        'txtISP1
        '
        Me.txtISP1.Location = New System.Drawing.Point(119, 11)
        Me.txtISP1.MaxLength = 7
        Me.txtISP1.Name = "txtISP1"
        Me.txtISP1.Size = New System.Drawing.Size(45, 20)
        Me.txtISP1.TabIndex = 5
        '
        'txtISP2
        '
        Me.txtISP2.Location = New System.Drawing.Point(119, 30)
        Me.txtISP2.MaxLength = 7
        Me.txtISP2.Name = "txtISP2"
        Me.txtISP2.Size = New System.Drawing.Size(45, 20)
        Me.txtISP2.TabIndex = 7
        '
        'grpInput
        '
        Me.grpInput.Controls.Add(Me.txtIBacklight)
        Me.grpInput.Controls.Add(Me.lblBacklight)
        Me.grpInput.Controls.Add(Me.txtDeltaSP)
        Me.grpInput.Controls.Add(Me.lblIDeltaSP)
        Me.grpInput.Controls.Add(Me.txtIDeltaSP)
        Me.grpInput.Controls.Add(Me.txtISPm)
        Me.grpInput.Controls.Add(Me.lblISPm)
        Me.grpInput.Controls.Add(Me.txtISPOff)
        Me.grpInput.Controls.Add(Me.lblISPOff)
        Me.grpInput.Controls.Add(Me.txtISP3)
        Me.grpInput.Controls.Add(Me.txtIVOff)
        Me.grpInput.Controls.Add(Me.txtIV3)
        Me.grpInput.Controls.Add(Me.txtIV2)
        Me.grpInput.Controls.Add(Me.txtIVMan)
        Me.grpInput.Controls.Add(Me.txtIV1)
        Me.grpInput.Controls.Add(Me.txtIVAuto)
        Me.grpInput.Controls.Add(Me.txtISP2)
        Me.grpInput.Controls.Add(Me.txtISummer)
        Me.grpInput.Controls.Add(Me.txtIManual)
        Me.grpInput.Controls.Add(Me.txtISP1)
        Me.grpInput.Controls.Add(Me.lblISummer)
        Me.grpInput.Controls.Add(Me.lblIV3)
        Me.grpInput.Controls.Add(Me.lblISP3)
        Me.grpInput.Controls.Add(Me.lblIVOff)
        Me.grpInput.Controls.Add(Me.lblIWinter)
        Me.grpInput.Controls.Add(Me.lblIVMan)
        Me.grpInput.Controls.Add(Me.lblIV2)
        Me.grpInput.Controls.Add(Me.lblISP2)
        Me.grpInput.Controls.Add(Me.lblIMan)
        Me.grpInput.Controls.Add(Me.lblIVAuto)
        Me.grpInput.Controls.Add(Me.lblIV1)
        Me.grpInput.Controls.Add(Me.lblISP1)
        Me.grpInput.Controls.Add(Me.lblIAuto)
        Me.grpInput.Controls.Add(Me.txtIWinter)
        Me.grpInput.Controls.Add(Me.txtIAuto)
        Me.grpInput.Location = New System.Drawing.Point(6, 243)
        Me.grpInput.Name = "grpInput"
        Me.grpInput.Size = New System.Drawing.Size(345, 130)
        Me.grpInput.TabIndex = 8
        Me.grpInput.TabStop = False
        Me.grpInput.Text = "Recall by I/V"
        '
        'txtDeltaSP
        '
        Me.txtDeltaSP.Location = New System.Drawing.Point(167, 106)
        Me.txtDeltaSP.Name = "txtDeltaSP"
        Me.txtDeltaSP.Size = New System.Drawing.Size(36, 20)
        Me.txtDeltaSP.TabIndex = 32
        Me.txtDeltaSP.Text = "0.0"
        '
        'lblIDeltaSP
        '
        Me.lblIDeltaSP.AutoSize = True
        Me.lblIDeltaSP.Location = New System.Drawing.Point(65, 109)
        Me.lblIDeltaSP.Name = "lblIDeltaSP"
        Me.lblIDeltaSP.Size = New System.Drawing.Size(49, 13)
        Me.lblIDeltaSP.TabIndex = 31
        Me.lblIDeltaSP.Text = "DeltaSP:"
        '
        'txtIDeltaSP
        '
        Me.txtIDeltaSP.Location = New System.Drawing.Point(119, 106)
        Me.txtIDeltaSP.MaxLength = 7
        Me.txtIDeltaSP.Name = "txtIDeltaSP"
        Me.txtIDeltaSP.Size = New System.Drawing.Size(45, 20)
        Me.txtIDeltaSP.TabIndex = 30
        '
        'txtISPm
        '
        Me.txtISPm.Location = New System.Drawing.Point(119, 87)
        Me.txtISPm.MaxLength = 7
        Me.txtISPm.Name = "txtISPm"
        Me.txtISPm.Size = New System.Drawing.Size(45, 20)
        Me.txtISPm.TabIndex = 13
        '
        'lblISPm
        '
        Me.lblISPm.AutoSize = True
        Me.lblISPm.Location = New System.Drawing.Point(72, 90)
        Me.lblISPm.Name = "lblISPm"
        Me.lblISPm.Size = New System.Drawing.Size(45, 13)
        Me.lblISPm.TabIndex = 12
        Me.lblISPm.Text = "SPMan:"
        '
        'txtISPOff
        '
        Me.txtISPOff.Location = New System.Drawing.Point(119, 68)
        Me.txtISPOff.MaxLength = 7
        Me.txtISPOff.Name = "txtISPOff"
        Me.txtISPOff.Size = New System.Drawing.Size(45, 20)
        Me.txtISPOff.TabIndex = 11
        '
        'lblISPOff
        '
        Me.lblISPOff.AutoSize = True
        Me.lblISPOff.Location = New System.Drawing.Point(79, 71)
        Me.lblISPOff.Name = "lblISPOff"
        Me.lblISPOff.Size = New System.Drawing.Size(38, 13)
        Me.lblISPOff.TabIndex = 10
        Me.lblISPOff.Text = "SPOff:"
        '
        'txtISP3
        '
        Me.txtISP3.Location = New System.Drawing.Point(119, 49)
        Me.txtISP3.MaxLength = 7
        Me.txtISP3.Name = "txtISP3"
        Me.txtISP3.Size = New System.Drawing.Size(45, 20)
        Me.txtISP3.TabIndex = 9
        '
        'txtISummer
        '
        Me.txtISummer.Location = New System.Drawing.Point(214, 87)
        Me.txtISummer.MaxLength = 7
        Me.txtISummer.Name = "txtISummer"
        Me.txtISummer.Size = New System.Drawing.Size(45, 20)
        Me.txtISummer.TabIndex = 21
        '
        'lblISummer
        '
        Me.lblISummer.AutoSize = True
        Me.lblISummer.Location = New System.Drawing.Point(165, 90)
        Me.lblISummer.Name = "lblISummer"
        Me.lblISummer.Size = New System.Drawing.Size(48, 13)
        Me.lblISummer.TabIndex = 20
        Me.lblISummer.Text = "Summer:"
        '
        'lblIV3
        '
        Me.lblIV3.AutoSize = True
        Me.lblIV3.Location = New System.Drawing.Point(270, 55)
        Me.lblIV3.Name = "lblIV3"
        Me.lblIV3.Size = New System.Drawing.Size(23, 13)
        Me.lblIV3.TabIndex = 26
        Me.lblIV3.Text = "V3:"
        '
        'lblISP3
        '
        Me.lblISP3.AutoSize = True
        Me.lblISP3.Location = New System.Drawing.Point(87, 53)
        Me.lblISP3.Name = "lblISP3"
        Me.lblISP3.Size = New System.Drawing.Size(30, 13)
        Me.lblISP3.TabIndex = 8
        Me.lblISP3.Text = "SP3:"
        '
        'lblIVOff
        '
        Me.lblIVOff.AutoSize = True
        Me.lblIVOff.Location = New System.Drawing.Point(262, 74)
        Me.lblIVOff.Name = "lblIVOff"
        Me.lblIVOff.Size = New System.Drawing.Size(31, 13)
        Me.lblIVOff.TabIndex = 28
        Me.lblIVOff.Text = "VOff:"
        '
        'lblIWinter
        '
        Me.lblIWinter.AutoSize = True
        Me.lblIWinter.Location = New System.Drawing.Point(167, 71)
        Me.lblIWinter.Name = "lblIWinter"
        Me.lblIWinter.Size = New System.Drawing.Size(41, 13)
        Me.lblIWinter.TabIndex = 18
        Me.lblIWinter.Text = "Winter:"
        '
        'lblIVMan
        '
        Me.lblIVMan.AutoSize = True
        Me.lblIVMan.Location = New System.Drawing.Point(171, 41)
        Me.lblIVMan.Name = "lblIVMan"
        Me.lblIVMan.Size = New System.Drawing.Size(41, 13)
        Me.lblIVMan.TabIndex = 16
        Me.lblIVMan.Text = "V Man:"
        '
        'lblIV2
        '
        Me.lblIV2.AutoSize = True
        Me.lblIV2.Location = New System.Drawing.Point(270, 36)
        Me.lblIV2.Name = "lblIV2"
        Me.lblIV2.Size = New System.Drawing.Size(23, 13)
        Me.lblIV2.TabIndex = 24
        Me.lblIV2.Text = "V2:"
        '
        'lblISP2
        '
        Me.lblISP2.AutoSize = True
        Me.lblISP2.Location = New System.Drawing.Point(87, 32)
        Me.lblISP2.Name = "lblISP2"
        Me.lblISP2.Size = New System.Drawing.Size(30, 13)
        Me.lblISP2.TabIndex = 6
        Me.lblISP2.Text = "SP2:"
        '
        'lblIMan
        '
        Me.lblIMan.AutoSize = True
        Me.lblIMan.Location = New System.Drawing.Point(4, 36)
        Me.lblIMan.Name = "lblIMan"
        Me.lblIMan.Size = New System.Drawing.Size(31, 13)
        Me.lblIMan.TabIndex = 2
        Me.lblIMan.Text = "Man:"
        '
        'lblIVAuto
        '
        Me.lblIVAuto.AutoSize = True
        Me.lblIVAuto.Location = New System.Drawing.Point(170, 17)
        Me.lblIVAuto.Name = "lblIVAuto"
        Me.lblIVAuto.Size = New System.Drawing.Size(42, 13)
        Me.lblIVAuto.TabIndex = 14
        Me.lblIVAuto.Text = "V Auto:"
        '
        'lblIV1
        '
        Me.lblIV1.AutoSize = True
        Me.lblIV1.Location = New System.Drawing.Point(270, 17)
        Me.lblIV1.Name = "lblIV1"
        Me.lblIV1.Size = New System.Drawing.Size(23, 13)
        Me.lblIV1.TabIndex = 22
        Me.lblIV1.Text = "V1:"
        '
        'lblISP1
        '
        Me.lblISP1.AutoSize = True
        Me.lblISP1.Location = New System.Drawing.Point(87, 13)
        Me.lblISP1.Name = "lblISP1"
        Me.lblISP1.Size = New System.Drawing.Size(30, 13)
        Me.lblISP1.TabIndex = 4
        Me.lblISP1.Text = "SP1:"
        '
        'lblIAuto
        '
        Me.lblIAuto.AutoSize = True
        Me.lblIAuto.Location = New System.Drawing.Point(3, 16)
        Me.lblIAuto.Name = "lblIAuto"
        Me.lblIAuto.Size = New System.Drawing.Size(32, 13)
        Me.lblIAuto.TabIndex = 0
        Me.lblIAuto.Text = "Auto:"
        '
        'txtIWinter
        '
        Me.txtIWinter.Location = New System.Drawing.Point(214, 68)
        Me.txtIWinter.MaxLength = 7
        Me.txtIWinter.Name = "txtIWinter"
        Me.txtIWinter.Size = New System.Drawing.Size(45, 20)
        Me.txtIWinter.TabIndex = 19
        '
        'btnDefault
        '
        Me.btnDefault.Location = New System.Drawing.Point(606, 166)
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.Size = New System.Drawing.Size(75, 25)
        Me.btnDefault.TabIndex = 18
        Me.btnDefault.Text = "&Default"
        Me.btnDefault.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(606, 113)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 25)
        Me.btnSave.TabIndex = 16
        Me.btnSave.Text = "&To File"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnLoad
        '
        Me.btnLoad.Location = New System.Drawing.Point(606, 88)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(75, 25)
        Me.btnLoad.TabIndex = 15
        Me.btnLoad.Text = "&From File"
        Me.btnLoad.UseVisualStyleBackColor = True
        '
        'dlgOpen
        '
        Me.dlgOpen.FileName = "OpenFileDialog1"
        '
        'btnScheduler
        '
        Me.btnScheduler.Location = New System.Drawing.Point(606, 141)
        Me.btnScheduler.Name = "btnScheduler"
        Me.btnScheduler.Size = New System.Drawing.Size(75, 25)
        Me.btnScheduler.TabIndex = 17
        Me.btnScheduler.Text = "&Scheduler"
        Me.btnScheduler.UseVisualStyleBackColor = True
        '
        'chkExtProbe
        '
        Me.chkExtProbe.AutoSize = True
        Me.chkExtProbe.Location = New System.Drawing.Point(8, 18)
        Me.chkExtProbe.Name = "chkExtProbe"
        Me.chkExtProbe.Size = New System.Drawing.Size(78, 17)
        Me.chkExtProbe.TabIndex = 3
        Me.chkExtProbe.Text = "Ext. Probe:"
        Me.chkExtProbe.UseVisualStyleBackColor = True
        '
        'txtExtProbe
        '
        Me.txtExtProbe.Enabled = False
        Me.txtExtProbe.Location = New System.Drawing.Point(107, 16)
        Me.txtExtProbe.MaxLength = 3
        Me.txtExtProbe.Name = "txtExtProbe"
        Me.txtExtProbe.Size = New System.Drawing.Size(37, 20)
        Me.txtExtProbe.TabIndex = 4
        Me.txtExtProbe.Text = "1"
        '
        'chkRegulation
        '
        Me.chkRegulation.AutoSize = True
        Me.chkRegulation.Checked = True
        Me.chkRegulation.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRegulation.Location = New System.Drawing.Point(8, 62)
        Me.chkRegulation.Name = "chkRegulation"
        Me.chkRegulation.Size = New System.Drawing.Size(113, 17)
        Me.chkRegulation.TabIndex = 21
        Me.chkRegulation.Text = "Enable Regulation"
        Me.chkRegulation.UseVisualStyleBackColor = True
        '
        'grpConfiguration
        '
        Me.grpConfiguration.Controls.Add(Me.chkTemperature)
        Me.grpConfiguration.Controls.Add(Me.chkRegulation)
        Me.grpConfiguration.Controls.Add(Me.txtExtProbe)
        Me.grpConfiguration.Controls.Add(Me.chkExtProbe)
        Me.grpConfiguration.Location = New System.Drawing.Point(197, 2)
        Me.grpConfiguration.Name = "grpConfiguration"
        Me.grpConfiguration.Size = New System.Drawing.Size(153, 86)
        Me.grpConfiguration.TabIndex = 22
        Me.grpConfiguration.TabStop = False
        Me.grpConfiguration.Text = "Configuration"
        '
        'chkTemperature
        '
        Me.chkTemperature.AutoSize = True
        Me.chkTemperature.Checked = True
        Me.chkTemperature.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTemperature.Location = New System.Drawing.Point(8, 40)
        Me.chkTemperature.Name = "chkTemperature"
        Me.chkTemperature.Size = New System.Drawing.Size(122, 17)
        Me.chkTemperature.TabIndex = 22
        Me.chkTemperature.Text = "Enable Temperature"
        Me.chkTemperature.UseVisualStyleBackColor = True
        '
        'txtIBacklight
        '
        Me.txtIBacklight.Location = New System.Drawing.Point(295, 106)
        Me.txtIBacklight.MaxLength = 7
        Me.txtIBacklight.Name = "txtIBacklight"
        Me.txtIBacklight.Size = New System.Drawing.Size(45, 20)
        Me.txtIBacklight.TabIndex = 34
        '
        'lblBacklight
        '
        Me.lblBacklight.AutoSize = True
        Me.lblBacklight.Location = New System.Drawing.Point(242, 109)
        Me.lblBacklight.Name = "lblBacklight"
        Me.lblBacklight.Size = New System.Drawing.Size(54, 13)
        Me.lblBacklight.TabIndex = 33
        Me.lblBacklight.Text = "Backlight:"
        '
        'frmDFCTCfg
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(685, 556)
        Me.Controls.Add(Me.grpConfiguration)
        Me.Controls.Add(Me.txtValue)
        Me.Controls.Add(Me.btnScheduler)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnLoad)
        Me.Controls.Add(Me.btnDefault)
        Me.Controls.Add(Me.grpInput)
        Me.Controls.Add(Me.grpFanCoil)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.grpHysteresis)
        Me.Controls.Add(Me.btnID)
        Me.Controls.Add(Me.grpSampling)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnProgram)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.grpSetpoint)
        Me.Controls.Add(Me.grpSeason)
        Me.Controls.Add(Me.grpType)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.lblAdd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDFCTCfg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DFCT CONFIGURATION"
        Me.TopMost = True
        Me.grpType.ResumeLayout(False)
        Me.grpType.PerformLayout()
        Me.grpSeason.ResumeLayout(False)
        Me.grpSeason.PerformLayout()
        Me.grpSetpoint.ResumeLayout(False)
        CType(Me.dgvSetpoint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHysteresis.ResumeLayout(False)
        Me.grpHysteresis.PerformLayout()
        CType(Me.pctSummerHysteresis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctWinterHysteresis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctHysteresisSIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctHysteresisWIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSampling.ResumeLayout(False)
        CType(Me.dgvSampling, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFanCoil.ResumeLayout(False)
        Me.grpFanCoil.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctDeltaIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctDeltaWIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctDeltaSIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpInput.ResumeLayout(False)
        Me.grpInput.PerformLayout()
        Me.grpConfiguration.ResumeLayout(False)
        Me.grpConfiguration.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
