<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDFTZCfg
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDFTZCfg))
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Me.txtAdd = New System.Windows.Forms.TextBox
		Me.lblAdd = New System.Windows.Forms.Label
		Me.grpSeason = New System.Windows.Forms.GroupBox
		Me.optSummer = New System.Windows.Forms.RadioButton
		Me.optWinter = New System.Windows.Forms.RadioButton
		Me.grpSetpoint = New System.Windows.Forms.GroupBox
		Me.dgvSetpoint = New System.Windows.Forms.DataGridView
		Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.txtValue = New System.Windows.Forms.TextBox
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
		Me.txtISP1 = New System.Windows.Forms.TextBox
		Me.txtISP2 = New System.Windows.Forms.TextBox
		Me.grpInput = New System.Windows.Forms.GroupBox
		Me.txtISPOff = New System.Windows.Forms.TextBox
		Me.txtISummer = New System.Windows.Forms.TextBox
		Me.lblISummer = New System.Windows.Forms.Label
		Me.lblISPOff = New System.Windows.Forms.Label
		Me.lblIWinter = New System.Windows.Forms.Label
		Me.lblISP2 = New System.Windows.Forms.Label
		Me.lblISP1 = New System.Windows.Forms.Label
		Me.txtIWinter = New System.Windows.Forms.TextBox
		Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
		Me.dlgSave = New System.Windows.Forms.SaveFileDialog
		Me.btnDefault = New System.Windows.Forms.Button
		Me.txtExtProbe = New System.Windows.Forms.TextBox
		Me.chkExtProbe = New System.Windows.Forms.CheckBox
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
		Me.grpInput.SuspendLayout()
		Me.SuspendLayout()
		'
		'txtAdd
		'
		Me.txtAdd.Location = New System.Drawing.Point(102, 8)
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
		'grpSeason
		'
		Me.grpSeason.Controls.Add(Me.optSummer)
		Me.grpSeason.Controls.Add(Me.optWinter)
		Me.grpSeason.Location = New System.Drawing.Point(253, 2)
		Me.grpSeason.Name = "grpSeason"
		Me.grpSeason.Size = New System.Drawing.Size(98, 60)
		Me.grpSeason.TabIndex = 5
		Me.grpSeason.TabStop = False
		Me.grpSeason.Text = "Season"
		'
		'optSummer
		'
		Me.optSummer.AutoSize = True
		Me.optSummer.Location = New System.Drawing.Point(10, 34)
		Me.optSummer.Name = "optSummer"
		Me.optSummer.Size = New System.Drawing.Size(63, 17)
		Me.optSummer.TabIndex = 1
		Me.optSummer.Text = "Summer"
		Me.optSummer.UseVisualStyleBackColor = True
		'
		'optWinter
		'
		Me.optWinter.AutoSize = True
		Me.optWinter.Checked = True
		Me.optWinter.Location = New System.Drawing.Point(10, 17)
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
		Me.grpSetpoint.Location = New System.Drawing.Point(6, 63)
		Me.grpSetpoint.Name = "grpSetpoint"
		Me.grpSetpoint.Size = New System.Drawing.Size(345, 143)
		Me.grpSetpoint.TabIndex = 6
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
		DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
		DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvSetpoint.DefaultCellStyle = DataGridViewCellStyle4
		Me.dgvSetpoint.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
		Me.dgvSetpoint.Location = New System.Drawing.Point(7, 16)
		Me.dgvSetpoint.MultiSelect = False
		Me.dgvSetpoint.Name = "dgvSetpoint"
		Me.dgvSetpoint.RowHeadersWidth = 150
		Me.dgvSetpoint.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvSetpoint.RowsDefaultCellStyle = DataGridViewCellStyle6
		Me.dgvSetpoint.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.dgvSetpoint.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
		Me.dgvSetpoint.ShowCellErrors = False
		Me.dgvSetpoint.ShowEditingIcon = False
		Me.dgvSetpoint.ShowRowErrors = False
		Me.dgvSetpoint.Size = New System.Drawing.Size(331, 90)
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
		'txtValue
		'
		Me.txtValue.BackColor = System.Drawing.Color.Yellow
		Me.txtValue.Location = New System.Drawing.Point(219, 35)
		Me.txtValue.MaxLength = 8
		Me.txtValue.Name = "txtValue"
		Me.txtValue.Size = New System.Drawing.Size(25, 20)
		Me.txtValue.TabIndex = 0
		Me.txtValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtValue.Visible = False
		'
		'btnID
		'
		Me.btnID.Location = New System.Drawing.Point(606, 60)
		Me.btnID.Name = "btnID"
		Me.btnID.Size = New System.Drawing.Size(75, 25)
		Me.btnID.TabIndex = 12
		Me.btnID.Text = "&ID && Ver."
		Me.btnID.UseVisualStyleBackColor = True
		'
		'btnRead
		'
		Me.btnRead.Location = New System.Drawing.Point(606, 10)
		Me.btnRead.Name = "btnRead"
		Me.btnRead.Size = New System.Drawing.Size(75, 25)
		Me.btnRead.TabIndex = 10
		Me.btnRead.Text = "&Read"
		Me.btnRead.UseVisualStyleBackColor = True
		'
		'btnProgram
		'
		Me.btnProgram.Location = New System.Drawing.Point(606, 35)
		Me.btnProgram.Name = "btnProgram"
		Me.btnProgram.Size = New System.Drawing.Size(75, 25)
		Me.btnProgram.TabIndex = 11
		Me.btnProgram.Text = "&Program"
		Me.btnProgram.UseVisualStyleBackColor = True
		'
		'btnClose
		'
		Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnClose.Location = New System.Drawing.Point(606, 197)
		Me.btnClose.Name = "btnClose"
		Me.btnClose.Size = New System.Drawing.Size(75, 25)
		Me.btnClose.TabIndex = 14
		Me.btnClose.Text = "&Close"
		Me.btnClose.UseVisualStyleBackColor = True
		'
		'lblStatus
		'
		Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblStatus.Location = New System.Drawing.Point(6, 317)
		Me.lblStatus.Name = "lblStatus"
		Me.lblStatus.Size = New System.Drawing.Size(675, 19)
		Me.lblStatus.TabIndex = 15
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
		Me.grpHysteresis.TabIndex = 8
		Me.grpHysteresis.TabStop = False
		Me.grpHysteresis.Text = "Hysteresis"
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
		Me.grpSampling.Location = New System.Drawing.Point(357, 224)
		Me.grpSampling.Name = "grpSampling"
		Me.grpSampling.Size = New System.Drawing.Size(324, 90)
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
		DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.dgvSampling.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
		Me.dgvSampling.ColumnHeadersHeight = 25
		Me.dgvSampling.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
		Me.dgvSampling.ColumnHeadersVisible = False
		Me.dgvSampling.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
		DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
		DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvSampling.DefaultCellStyle = DataGridViewCellStyle3
		Me.dgvSampling.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
		Me.dgvSampling.Location = New System.Drawing.Point(8, 16)
		Me.dgvSampling.MultiSelect = False
		Me.dgvSampling.Name = "dgvSampling"
		Me.dgvSampling.RowHeadersWidth = 150
		Me.dgvSampling.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvSampling.RowsDefaultCellStyle = DataGridViewCellStyle5
		Me.dgvSampling.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.dgvSampling.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
		Me.dgvSampling.ShowCellErrors = False
		Me.dgvSampling.ShowEditingIcon = False
		Me.dgvSampling.ShowRowErrors = False
		Me.dgvSampling.Size = New System.Drawing.Size(310, 50)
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
		'txtISP1
		'
		Me.txtISP1.Location = New System.Drawing.Point(94, 19)
		Me.txtISP1.MaxLength = 7
		Me.txtISP1.Name = "txtISP1"
		Me.txtISP1.Size = New System.Drawing.Size(45, 20)
		Me.txtISP1.TabIndex = 5
		'
		'txtISP2
		'
		Me.txtISP2.Location = New System.Drawing.Point(94, 38)
		Me.txtISP2.MaxLength = 7
		Me.txtISP2.Name = "txtISP2"
		Me.txtISP2.Size = New System.Drawing.Size(45, 20)
		Me.txtISP2.TabIndex = 7
		'
		'grpInput
		'
		Me.grpInput.Controls.Add(Me.txtISPOff)
		Me.grpInput.Controls.Add(Me.txtISP2)
		Me.grpInput.Controls.Add(Me.txtISummer)
		Me.grpInput.Controls.Add(Me.txtISP1)
		Me.grpInput.Controls.Add(Me.lblISummer)
		Me.grpInput.Controls.Add(Me.lblISPOff)
		Me.grpInput.Controls.Add(Me.lblIWinter)
		Me.grpInput.Controls.Add(Me.lblISP2)
		Me.grpInput.Controls.Add(Me.lblISP1)
		Me.grpInput.Controls.Add(Me.txtIWinter)
		Me.grpInput.Location = New System.Drawing.Point(6, 212)
		Me.grpInput.Name = "grpInput"
		Me.grpInput.Size = New System.Drawing.Size(345, 102)
		Me.grpInput.TabIndex = 7
		Me.grpInput.TabStop = False
		Me.grpInput.Text = "Recall by I/V"
		'
		'txtISPOff
		'
		Me.txtISPOff.Location = New System.Drawing.Point(94, 69)
		Me.txtISPOff.MaxLength = 7
		Me.txtISPOff.Name = "txtISPOff"
		Me.txtISPOff.Size = New System.Drawing.Size(45, 20)
		Me.txtISPOff.TabIndex = 11
		'
		'txtISummer
		'
		Me.txtISummer.Location = New System.Drawing.Point(250, 36)
		Me.txtISummer.MaxLength = 7
		Me.txtISummer.Name = "txtISummer"
		Me.txtISummer.Size = New System.Drawing.Size(45, 20)
		Me.txtISummer.TabIndex = 21
		'
		'lblISummer
		'
		Me.lblISummer.AutoSize = True
		Me.lblISummer.Location = New System.Drawing.Point(200, 39)
		Me.lblISummer.Name = "lblISummer"
		Me.lblISummer.Size = New System.Drawing.Size(48, 13)
		Me.lblISummer.TabIndex = 20
		Me.lblISummer.Text = "Summer:"
		'
		'lblISPOff
		'
		Me.lblISPOff.AutoSize = True
		Me.lblISPOff.Location = New System.Drawing.Point(37, 72)
		Me.lblISPOff.Name = "lblISPOff"
		Me.lblISPOff.Size = New System.Drawing.Size(24, 13)
		Me.lblISPOff.TabIndex = 10
		Me.lblISPOff.Text = "Off:"
		'
		'lblIWinter
		'
		Me.lblIWinter.AutoSize = True
		Me.lblIWinter.Location = New System.Drawing.Point(200, 20)
		Me.lblIWinter.Name = "lblIWinter"
		Me.lblIWinter.Size = New System.Drawing.Size(41, 13)
		Me.lblIWinter.TabIndex = 18
		Me.lblIWinter.Text = "Winter:"
		'
		'lblISP2
		'
		Me.lblISP2.AutoSize = True
		Me.lblISP2.Location = New System.Drawing.Point(37, 41)
		Me.lblISP2.Name = "lblISP2"
		Me.lblISP2.Size = New System.Drawing.Size(54, 13)
		Me.lblISP2.TabIndex = 6
		Me.lblISP2.Text = "Economy:"
		'
		'lblISP1
		'
		Me.lblISP1.AutoSize = True
		Me.lblISP1.Location = New System.Drawing.Point(37, 21)
		Me.lblISP1.Name = "lblISP1"
		Me.lblISP1.Size = New System.Drawing.Size(46, 13)
		Me.lblISP1.TabIndex = 4
		Me.lblISP1.Text = "Comfort:"
		'
		'txtIWinter
		'
		Me.txtIWinter.Location = New System.Drawing.Point(250, 17)
		Me.txtIWinter.MaxLength = 7
		Me.txtIWinter.Name = "txtIWinter"
		Me.txtIWinter.Size = New System.Drawing.Size(45, 20)
		Me.txtIWinter.TabIndex = 19
		'
		'dlgOpen
		'
		Me.dlgOpen.FileName = "OpenFileDialog1"
		'
		'btnDefault
		'
		Me.btnDefault.Location = New System.Drawing.Point(606, 88)
		Me.btnDefault.Name = "btnDefault"
		Me.btnDefault.Size = New System.Drawing.Size(75, 25)
		Me.btnDefault.TabIndex = 13
		Me.btnDefault.Text = "&Default"
		Me.btnDefault.UseVisualStyleBackColor = True
		'
		'txtExtProbe
		'
		Me.txtExtProbe.Enabled = False
		Me.txtExtProbe.Location = New System.Drawing.Point(102, 33)
		Me.txtExtProbe.MaxLength = 3
		Me.txtExtProbe.Name = "txtExtProbe"
		Me.txtExtProbe.Size = New System.Drawing.Size(37, 20)
		Me.txtExtProbe.TabIndex = 4
		Me.txtExtProbe.Text = "1"
		'
		'chkExtProbe
		'
		Me.chkExtProbe.AutoSize = True
		Me.chkExtProbe.Location = New System.Drawing.Point(11, 36)
		Me.chkExtProbe.Name = "chkExtProbe"
		Me.chkExtProbe.Size = New System.Drawing.Size(78, 17)
		Me.chkExtProbe.TabIndex = 3
		Me.chkExtProbe.Text = "Ext. Probe:"
		Me.chkExtProbe.UseVisualStyleBackColor = True
		'
		'frmDFTZCfg
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.CancelButton = Me.btnClose
		Me.ClientSize = New System.Drawing.Size(685, 340)
		Me.Controls.Add(Me.txtExtProbe)
		Me.Controls.Add(Me.chkExtProbe)
		Me.Controls.Add(Me.btnDefault)
		Me.Controls.Add(Me.txtValue)
		Me.Controls.Add(Me.grpInput)
		Me.Controls.Add(Me.lblStatus)
		Me.Controls.Add(Me.grpHysteresis)
		Me.Controls.Add(Me.btnID)
		Me.Controls.Add(Me.grpSampling)
		Me.Controls.Add(Me.btnRead)
		Me.Controls.Add(Me.btnProgram)
		Me.Controls.Add(Me.btnClose)
		Me.Controls.Add(Me.grpSetpoint)
		Me.Controls.Add(Me.grpSeason)
		Me.Controls.Add(Me.txtAdd)
		Me.Controls.Add(Me.lblAdd)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmDFTZCfg"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "DFTZ CONFIGURATION"
		Me.TopMost = True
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
		Me.grpInput.ResumeLayout(False)
		Me.grpInput.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents txtAdd As System.Windows.Forms.TextBox
	Friend WithEvents lblAdd As System.Windows.Forms.Label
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
    Friend WithEvents txtISP1 As System.Windows.Forms.TextBox
    Friend WithEvents txtISP2 As System.Windows.Forms.TextBox
	Friend WithEvents grpInput As System.Windows.Forms.GroupBox
	Friend WithEvents txtISPOff As System.Windows.Forms.TextBox
    Friend WithEvents txtISummer As System.Windows.Forms.TextBox
    Friend WithEvents txtIWinter As System.Windows.Forms.TextBox
    Friend WithEvents lblISummer As System.Windows.Forms.Label
    Friend WithEvents lblISPOff As System.Windows.Forms.Label
    Friend WithEvents lblIWinter As System.Windows.Forms.Label
    Friend WithEvents lblISP2 As System.Windows.Forms.Label
    Friend WithEvents lblISP1 As System.Windows.Forms.Label
	Friend WithEvents txtValue As System.Windows.Forms.TextBox
	Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
	Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
	Friend WithEvents btnDefault As System.Windows.Forms.Button
	Friend WithEvents txtExtProbe As System.Windows.Forms.TextBox
	Friend WithEvents chkExtProbe As System.Windows.Forms.CheckBox
End Class
