<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDFMBCCfg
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnID = New System.Windows.Forms.Button
        Me.btnRead = New System.Windows.Forms.Button
        Me.btnProgram = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.txtValue = New System.Windows.Forms.TextBox
        Me.txtAdd = New System.Windows.Forms.TextBox
        Me.lblAdd = New System.Windows.Forms.Label
        Me.dgvIV = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmbUnit = New System.Windows.Forms.ComboBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.cmbBaud = New System.Windows.Forms.ComboBox
        Me.grpParity = New System.Windows.Forms.GroupBox
        Me.optOdd = New System.Windows.Forms.RadioButton
        Me.optEven = New System.Windows.Forms.RadioButton
        Me.optNone = New System.Windows.Forms.RadioButton
        Me.grpStopbit = New System.Windows.Forms.GroupBox
        Me.opt2Stop = New System.Windows.Forms.RadioButton
        Me.opt1Stop = New System.Windows.Forms.RadioButton
        Me.grpRS485 = New System.Windows.Forms.GroupBox
        Me.txtRTUAddress = New System.Windows.Forms.TextBox
        Me.lblRTUAddress = New System.Windows.Forms.Label
        Me.txtPoll = New System.Windows.Forms.TextBox
        Me.lblPoll = New System.Windows.Forms.Label
        Me.lblBaudrate = New System.Windows.Forms.Label
        Me.lblModel = New System.Windows.Forms.Label
        Me.btnClear = New System.Windows.Forms.Button
        CType(Me.dgvIV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpParity.SuspendLayout()
        Me.grpStopbit.SuspendLayout()
        Me.grpRS485.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnID
        '
        Me.btnID.Location = New System.Drawing.Point(409, 59)
        Me.btnID.Name = "btnID"
        Me.btnID.Size = New System.Drawing.Size(75, 25)
        Me.btnID.TabIndex = 22
        Me.btnID.Text = "&ID && Ver."
        Me.btnID.UseVisualStyleBackColor = True
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(409, 9)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(75, 25)
        Me.btnRead.TabIndex = 20
        Me.btnRead.Text = "&Read"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnProgram
        '
        Me.btnProgram.Location = New System.Drawing.Point(409, 34)
        Me.btnProgram.Name = "btnProgram"
        Me.btnProgram.Size = New System.Drawing.Size(75, 25)
        Me.btnProgram.TabIndex = 21
        Me.btnProgram.Text = "&Program"
        Me.btnProgram.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(410, 440)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 23
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'txtValue
        '
        Me.txtValue.BackColor = System.Drawing.Color.Yellow
        Me.txtValue.Location = New System.Drawing.Point(114, 113)
        Me.txtValue.MaxLength = 8
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(25, 20)
        Me.txtValue.TabIndex = 24
        Me.txtValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtValue.Visible = False
        '
        'txtAdd
        '
        Me.txtAdd.Location = New System.Drawing.Point(112, 38)
        Me.txtAdd.MaxLength = 3
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.Size = New System.Drawing.Size(37, 20)
        Me.txtAdd.TabIndex = 26
        Me.txtAdd.Text = "1"
        '
        'lblAdd
        '
        Me.lblAdd.AutoSize = True
        Me.lblAdd.Location = New System.Drawing.Point(11, 42)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(86, 13)
        Me.lblAdd.TabIndex = 25
        Me.lblAdd.Text = "Module Address:"
        '
        'dgvIV
        '
        Me.dgvIV.AllowUserToAddRows = False
        Me.dgvIV.AllowUserToDeleteRows = False
        Me.dgvIV.AllowUserToResizeColumns = False
        Me.dgvIV.AllowUserToResizeRows = False
        Me.dgvIV.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvIV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvIV.ColumnHeadersHeight = 25
        Me.dgvIV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvIV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvIV.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvIV.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvIV.Location = New System.Drawing.Point(7, 67)
        Me.dgvIV.MultiSelect = False
        Me.dgvIV.Name = "dgvIV"
        Me.dgvIV.RowHeadersWidth = 150
        Me.dgvIV.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvIV.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvIV.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvIV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvIV.ShowCellErrors = False
        Me.dgvIV.ShowEditingIcon = False
        Me.dgvIV.ShowRowErrors = False
        Me.dgvIV.Size = New System.Drawing.Size(391, 351)
        Me.dgvIV.TabIndex = 27
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column1.HeaderText = "Unit 1"
        Me.Column1.MaxInputLength = 2
        Me.Column1.Name = "Column1"
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 60
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column2.HeaderText = "Unit 2"
        Me.Column2.MaxInputLength = 2
        Me.Column2.Name = "Column2"
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 60
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column3.HeaderText = "Unit 3"
        Me.Column3.MaxInputLength = 2
        Me.Column3.Name = "Column3"
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Width = 60
        '
        'Column4
        '
        Me.Column4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column4.HeaderText = "Unit 4"
        Me.Column4.MaxInputLength = 2
        Me.Column4.Name = "Column4"
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Width = 60
        '
        'cmbUnit
        '
        Me.cmbUnit.FormattingEnabled = True
        Me.cmbUnit.Location = New System.Drawing.Point(260, 38)
        Me.cmbUnit.Name = "cmbUnit"
        Me.cmbUnit.Size = New System.Drawing.Size(139, 21)
        Me.cmbUnit.TabIndex = 28
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Location = New System.Drawing.Point(10, 9)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(389, 20)
        Me.lblStatus.TabIndex = 30
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbBaud
        '
        Me.cmbBaud.FormattingEnabled = True
        Me.cmbBaud.Location = New System.Drawing.Point(11, 77)
        Me.cmbBaud.Name = "cmbBaud"
        Me.cmbBaud.Size = New System.Drawing.Size(72, 21)
        Me.cmbBaud.TabIndex = 31
        '
        'grpParity
        '
        Me.grpParity.Controls.Add(Me.optOdd)
        Me.grpParity.Controls.Add(Me.optEven)
        Me.grpParity.Controls.Add(Me.optNone)
        Me.grpParity.Location = New System.Drawing.Point(7, 105)
        Me.grpParity.Name = "grpParity"
        Me.grpParity.Size = New System.Drawing.Size(77, 81)
        Me.grpParity.TabIndex = 32
        Me.grpParity.TabStop = False
        Me.grpParity.Text = "Parity"
        '
        'optOdd
        '
        Me.optOdd.AutoSize = True
        Me.optOdd.Location = New System.Drawing.Point(9, 52)
        Me.optOdd.Name = "optOdd"
        Me.optOdd.Size = New System.Drawing.Size(45, 17)
        Me.optOdd.TabIndex = 0
        Me.optOdd.Text = "Odd"
        Me.optOdd.UseVisualStyleBackColor = True
        '
        'optEven
        '
        Me.optEven.AutoSize = True
        Me.optEven.Location = New System.Drawing.Point(9, 34)
        Me.optEven.Name = "optEven"
        Me.optEven.Size = New System.Drawing.Size(50, 17)
        Me.optEven.TabIndex = 0
        Me.optEven.Text = "Even"
        Me.optEven.UseVisualStyleBackColor = True
        '
        'optNone
        '
        Me.optNone.AutoSize = True
        Me.optNone.Checked = True
        Me.optNone.Location = New System.Drawing.Point(9, 16)
        Me.optNone.Name = "optNone"
        Me.optNone.Size = New System.Drawing.Size(51, 17)
        Me.optNone.TabIndex = 0
        Me.optNone.TabStop = True
        Me.optNone.Text = "None"
        Me.optNone.UseVisualStyleBackColor = True
        '
        'grpStopbit
        '
        Me.grpStopbit.Controls.Add(Me.opt2Stop)
        Me.grpStopbit.Controls.Add(Me.opt1Stop)
        Me.grpStopbit.Location = New System.Drawing.Point(9, 185)
        Me.grpStopbit.Name = "grpStopbit"
        Me.grpStopbit.Size = New System.Drawing.Size(77, 59)
        Me.grpStopbit.TabIndex = 32
        Me.grpStopbit.TabStop = False
        Me.grpStopbit.Text = "Stopbits"
        '
        'opt2Stop
        '
        Me.opt2Stop.AutoSize = True
        Me.opt2Stop.Location = New System.Drawing.Point(9, 33)
        Me.opt2Stop.Name = "opt2Stop"
        Me.opt2Stop.Size = New System.Drawing.Size(31, 17)
        Me.opt2Stop.TabIndex = 0
        Me.opt2Stop.Text = "2"
        Me.opt2Stop.UseVisualStyleBackColor = True
        '
        'opt1Stop
        '
        Me.opt1Stop.AutoSize = True
        Me.opt1Stop.Checked = True
        Me.opt1Stop.Location = New System.Drawing.Point(9, 15)
        Me.opt1Stop.Name = "opt1Stop"
        Me.opt1Stop.Size = New System.Drawing.Size(31, 17)
        Me.opt1Stop.TabIndex = 0
        Me.opt1Stop.TabStop = True
        Me.opt1Stop.Text = "1"
        Me.opt1Stop.UseVisualStyleBackColor = True
        '
        'grpRS485
        '
        Me.grpRS485.Controls.Add(Me.txtRTUAddress)
        Me.grpRS485.Controls.Add(Me.lblRTUAddress)
        Me.grpRS485.Controls.Add(Me.txtPoll)
        Me.grpRS485.Controls.Add(Me.lblPoll)
        Me.grpRS485.Controls.Add(Me.lblBaudrate)
        Me.grpRS485.Controls.Add(Me.cmbBaud)
        Me.grpRS485.Controls.Add(Me.grpStopbit)
        Me.grpRS485.Controls.Add(Me.grpParity)
        Me.grpRS485.Location = New System.Drawing.Point(403, 134)
        Me.grpRS485.Name = "grpRS485"
        Me.grpRS485.Size = New System.Drawing.Size(90, 295)
        Me.grpRS485.TabIndex = 1
        Me.grpRS485.TabStop = False
        Me.grpRS485.Text = "MODBUS"
        '
        'txtRTUAddress
        '
        Me.txtRTUAddress.Location = New System.Drawing.Point(25, 35)
        Me.txtRTUAddress.MaxLength = 3
        Me.txtRTUAddress.Name = "txtRTUAddress"
        Me.txtRTUAddress.Size = New System.Drawing.Size(37, 20)
        Me.txtRTUAddress.TabIndex = 35
        Me.txtRTUAddress.Text = "1"
        Me.txtRTUAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRTUAddress
        '
        Me.lblRTUAddress.AutoSize = True
        Me.lblRTUAddress.Location = New System.Drawing.Point(11, 16)
        Me.lblRTUAddress.Name = "lblRTUAddress"
        Me.lblRTUAddress.Size = New System.Drawing.Size(48, 13)
        Me.lblRTUAddress.TabIndex = 34
        Me.lblRTUAddress.Text = "Address:"
        '
        'txtPoll
        '
        Me.txtPoll.Location = New System.Drawing.Point(26, 267)
        Me.txtPoll.MaxLength = 4
        Me.txtPoll.Name = "txtPoll"
        Me.txtPoll.Size = New System.Drawing.Size(37, 20)
        Me.txtPoll.TabIndex = 33
        Me.txtPoll.Text = "200"
        Me.txtPoll.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPoll
        '
        Me.lblPoll.AutoSize = True
        Me.lblPoll.Location = New System.Drawing.Point(12, 248)
        Me.lblPoll.Name = "lblPoll"
        Me.lblPoll.Size = New System.Drawing.Size(72, 13)
        Me.lblPoll.TabIndex = 32
        Me.lblPoll.Text = "Polling [msec]"
        '
        'lblBaudrate
        '
        Me.lblBaudrate.AutoSize = True
        Me.lblBaudrate.Location = New System.Drawing.Point(9, 62)
        Me.lblBaudrate.Name = "lblBaudrate"
        Me.lblBaudrate.Size = New System.Drawing.Size(53, 13)
        Me.lblBaudrate.TabIndex = 31
        Me.lblBaudrate.Text = "Baudrate:"
        '
        'lblModel
        '
        Me.lblModel.AutoSize = True
        Me.lblModel.Location = New System.Drawing.Point(181, 42)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(61, 13)
        Me.lblModel.TabIndex = 31
        Me.lblModel.Text = "Unit Model:"
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(410, 105)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(75, 25)
        Me.btnClear.TabIndex = 32
        Me.btnClear.Text = "&Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'frmDFMBCCfg
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(496, 474)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.lblModel)
        Me.Controls.Add(Me.txtValue)
        Me.Controls.Add(Me.grpRS485)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.cmbUnit)
        Me.Controls.Add(Me.dgvIV)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.lblAdd)
        Me.Controls.Add(Me.btnID)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnProgram)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDFMBCCfg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DFMB-C Configuration"
        Me.TopMost = True
        CType(Me.dgvIV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpParity.ResumeLayout(False)
        Me.grpParity.PerformLayout()
        Me.grpStopbit.ResumeLayout(False)
        Me.grpStopbit.PerformLayout()
        Me.grpRS485.ResumeLayout(False)
        Me.grpRS485.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnID As System.Windows.Forms.Button
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents btnProgram As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtValue As System.Windows.Forms.TextBox
    Friend WithEvents txtAdd As System.Windows.Forms.TextBox
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents dgvIV As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmbUnit As System.Windows.Forms.ComboBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents cmbBaud As System.Windows.Forms.ComboBox
    Friend WithEvents grpParity As System.Windows.Forms.GroupBox
    Friend WithEvents optOdd As System.Windows.Forms.RadioButton
    Friend WithEvents optEven As System.Windows.Forms.RadioButton
    Friend WithEvents optNone As System.Windows.Forms.RadioButton
    Friend WithEvents grpStopbit As System.Windows.Forms.GroupBox
    Friend WithEvents opt2Stop As System.Windows.Forms.RadioButton
    Friend WithEvents opt1Stop As System.Windows.Forms.RadioButton
    Friend WithEvents grpRS485 As System.Windows.Forms.GroupBox
    Friend WithEvents lblBaudrate As System.Windows.Forms.Label
    Friend WithEvents lblModel As System.Windows.Forms.Label
    Friend WithEvents txtPoll As System.Windows.Forms.TextBox
    Friend WithEvents lblPoll As System.Windows.Forms.Label
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents txtRTUAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblRTUAddress As System.Windows.Forms.Label
End Class
