Partial Class DaliConfigForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DaliConfigForm))
        '
        'txtMemory1
        '
        Me.txtMemory1.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemory1.Name = "txtMemory1"
        Me.txtMemory1.Size = New System.Drawing.Size(40, 20)
        Me.txtMemory1.TabIndex = 111
        Me.txtMemory1.Tag = "1"
        Me.txtMemory1.Text = "30"
        '
        'lblMemory1
        '
        Me.lblMemory1.AutoSize = True
        Me.lblMemory1.Location = New System.Drawing.Point(374, 78)
        Me.lblMemory1.Margin = New System.Windows.Forms.Padding(1)
        Me.lblMemory1.Name = "lblMemory1"
        Me.lblMemory1.Size = New System.Drawing.Size(25, 13)
        Me.lblMemory1.TabIndex = 110
        Me.lblMemory1.Text = "M2:"
        '
        'txtMemory0
        '
        Me.txtMemory0.Location = New System.Drawing.Point(416, 53)
        Me.txtMemory0.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemory0.Name = "txtMemory0"
        Me.txtMemory0.Size = New System.Drawing.Size(40, 20)
        Me.txtMemory0.TabIndex = 107
        Me.txtMemory0.Tag = "0"
        Me.txtMemory0.Text = "20"
        '
        'lblMemory0
        '
        Me.lblMemory0.AutoSize = True
        Me.lblMemory0.Location = New System.Drawing.Point(374, 56)
        Me.lblMemory0.Margin = New System.Windows.Forms.Padding(1)
        Me.lblMemory0.Name = "lblMemory0"
        Me.lblMemory0.Size = New System.Drawing.Size(25, 13)
        Me.lblMemory0.TabIndex = 106
        Me.lblMemory0.Text = "M1:"
        '
        'txtPreset
        '
        Me.txtPreset.Location = New System.Drawing.Point(416, 15)
        Me.txtPreset.Margin = New System.Windows.Forms.Padding(1)
        Me.txtPreset.Name = "txtPreset"
        Me.txtPreset.Size = New System.Drawing.Size(40, 20)
        Me.txtPreset.TabIndex = 104
        Me.txtPreset.Text = "0"
        '
        'lblPreset
        '
        Me.lblPreset.AutoSize = True
        Me.lblPreset.Location = New System.Drawing.Point(374, 18)
        Me.lblPreset.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPreset.Name = "lblPreset"
        Me.lblPreset.Size = New System.Drawing.Size(40, 13)
        Me.lblPreset.TabIndex = 103
        Me.lblPreset.Text = "Preset:"
        '
        'tpgStatus
        '
        Me.tpgStatus.Controls.Add(Me.txtValue)
        Me.tpgStatus.Controls.Add(Me.dgvStatusHeader)
        Me.tpgStatus.Controls.Add(Me.dgvStatus)
        Me.tpgStatus.Controls.Add(Me.grpPolling)
        Me.tpgStatus.Controls.Add(Me.btnSnapshot)
        Me.tpgStatus.Controls.Add(Me.btnReproduce)
        Me.tpgStatus.Location = New System.Drawing.Point(4, 22)
        Me.tpgStatus.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.tpgStatus.Name = "tpgStatus"
        Me.tpgStatus.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgStatus.Size = New System.Drawing.Size(882, 442)
        Me.tpgStatus.TabIndex = 4
        Me.tpgStatus.Text = "Status"
        Me.tpgStatus.UseVisualStyleBackColor = True
        '
        'txtValue
        '
        Me.txtValue.BackColor = System.Drawing.Color.Yellow
        Me.txtValue.Location = New System.Drawing.Point(356, 103)
        Me.txtValue.MaxLength = 3
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(25, 20)
        Me.txtValue.TabIndex = 70
        Me.txtValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtValue.Visible = False
        '
        'dgvStatusHeader
        '
        Me.dgvStatusHeader.AllowUserToAddRows = False
        Me.dgvStatusHeader.AllowUserToDeleteRows = False
        Me.dgvStatusHeader.AllowUserToResizeColumns = False
        Me.dgvStatusHeader.AllowUserToResizeRows = False
        Me.dgvStatusHeader.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvStatusHeader.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.dgvStatusHeader.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvStatusHeader.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.dgvStatusHeader.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvStatusHeader.EnableHeadersVisualStyles = False
        Me.dgvStatusHeader.Location = New System.Drawing.Point(348, 52)
        Me.dgvStatusHeader.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.dgvStatusHeader.MultiSelect = False
        Me.dgvStatusHeader.Name = "dgvStatusHeader"
        Me.dgvStatusHeader.ReadOnly = True
        Me.dgvStatusHeader.RowHeadersVisible = False
        Me.dgvStatusHeader.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvStatusHeader.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvStatusHeader.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvStatusHeader.ShowCellErrors = False
        Me.dgvStatusHeader.ShowCellToolTips = False
        Me.dgvStatusHeader.ShowEditingIcon = False
        Me.dgvStatusHeader.ShowRowErrors = False
        Me.dgvStatusHeader.Size = New System.Drawing.Size(161, 23)
        Me.dgvStatusHeader.TabIndex = 22
        '
        'Column1
        '
        Me.Column1.HeaderText = "Channel 1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 160
        '
        'dgvStatus
        '
        Me.dgvStatus.AllowUserToAddRows = False
        Me.dgvStatus.AllowUserToDeleteRows = False
        Me.dgvStatus.AllowUserToResizeColumns = False
        Me.dgvStatus.AllowUserToResizeRows = False
        Me.dgvStatus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvStatus.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvStatus.ColumnHeadersVisible = False
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvStatus.DefaultCellStyle = DataGridViewCellStyle27
        Me.dgvStatus.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvStatus.Location = New System.Drawing.Point(348, 75)
        Me.dgvStatus.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.dgvStatus.MultiSelect = False
        Me.dgvStatus.Name = "dgvStatus"
        Me.dgvStatus.RowHeadersVisible = False
        Me.dgvStatus.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvStatus.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvStatus.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvStatus.ShowCellErrors = False
        Me.dgvStatus.ShowCellToolTips = False
        Me.dgvStatus.ShowEditingIcon = False
        Me.dgvStatus.ShowRowErrors = False
        Me.dgvStatus.Size = New System.Drawing.Size(161, 301)
        Me.dgvStatus.StandardTab = True
        Me.dgvStatus.TabIndex = 21
        '
        'grpPolling
        '
        Me.grpPolling.Controls.Add(Me.btnPollOn0)
        Me.grpPolling.Controls.Add(Me.btnPollOff0)
        Me.grpPolling.Location = New System.Drawing.Point(348, 6)
        Me.grpPolling.Name = "grpPolling"
        Me.grpPolling.Size = New System.Drawing.Size(161, 40)
        Me.grpPolling.TabIndex = 20
        Me.grpPolling.TabStop = False
        Me.grpPolling.Text = "Disable/Enable polling"
        '
        'btnPollOn0
        '
        Me.btnPollOn0.Location = New System.Drawing.Point(80, 15)
        Me.btnPollOn0.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPollOn0.Name = "btnPollOn0"
        Me.btnPollOn0.Size = New System.Drawing.Size(22, 22)
        Me.btnPollOn0.TabIndex = 20
        Me.btnPollOn0.Tag = "0"
        Me.btnPollOn0.Text = "|"
        Me.btnPollOn0.UseVisualStyleBackColor = True
        '
        'btnPollOff0
        '
        Me.btnPollOff0.Location = New System.Drawing.Point(58, 15)
        Me.btnPollOff0.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPollOff0.Name = "btnPollOff0"
        Me.btnPollOff0.Size = New System.Drawing.Size(22, 22)
        Me.btnPollOff0.TabIndex = 19
        Me.btnPollOff0.Tag = "0"
        Me.btnPollOff0.Text = "0"
        Me.btnPollOff0.UseVisualStyleBackColor = True
        '
        'btnSnapshot
        '
        Me.btnSnapshot.Location = New System.Drawing.Point(432, 413)
        Me.btnSnapshot.Name = "btnSnapshot"
        Me.btnSnapshot.Size = New System.Drawing.Size(100, 23)
        Me.btnSnapshot.TabIndex = 18
        Me.btnSnapshot.Tag = "2"
        Me.btnSnapshot.Text = "&Snapshot to File"
        Me.btnSnapshot.UseVisualStyleBackColor = True
        '
        'btnReproduce
        '
        Me.btnReproduce.Location = New System.Drawing.Point(326, 413)
        Me.btnReproduce.Name = "btnReproduce"
        Me.btnReproduce.Size = New System.Drawing.Size(100, 23)
        Me.btnReproduce.TabIndex = 17
        Me.btnReproduce.Tag = "2"
        Me.btnReproduce.Text = "&Restore from File"
        Me.btnReproduce.UseVisualStyleBackColor = True
        '
        'tpgIV
        '
        Me.tpgIV.Controls.Add(Me.btnSaveIV)
        Me.tpgIV.Controls.Add(Me.btnLoadIV)
        Me.tpgIV.Controls.Add(Me.btnDefault)
        Me.tpgIV.Controls.Add(Me.btnSend5)
        Me.tpgIV.Controls.Add(Me.btnSend4)
        Me.tpgIV.Controls.Add(Me.pnlCommand)
        Me.tpgIV.Controls.Add(Me.txtIV)
        Me.tpgIV.Controls.Add(Me.dgvIV)
        Me.tpgIV.Location = New System.Drawing.Point(4, 22)
        Me.tpgIV.Name = "tpgIV"
        Me.tpgIV.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgIV.Size = New System.Drawing.Size(882, 442)
        Me.tpgIV.TabIndex = 5
        Me.tpgIV.Text = "I/V Table"
        Me.tpgIV.UseVisualStyleBackColor = True
        '
        'btnSaveIV
        '
        Me.btnSaveIV.Location = New System.Drawing.Point(462, 413)
        Me.btnSaveIV.Name = "btnSaveIV"
        Me.btnSaveIV.Size = New System.Drawing.Size(75, 25)
        Me.btnSaveIV.TabIndex = 20
        Me.btnSaveIV.Text = "&To File"
        Me.btnSaveIV.UseVisualStyleBackColor = True
        '
        'btnLoadIV
        '
        Me.btnLoadIV.Location = New System.Drawing.Point(381, 413)
        Me.btnLoadIV.Name = "btnLoadIV"
        Me.btnLoadIV.Size = New System.Drawing.Size(75, 25)
        Me.btnLoadIV.TabIndex = 19
        Me.btnLoadIV.Text = "&From File"
        Me.btnLoadIV.UseVisualStyleBackColor = True
        '
        'btnDefault
        '
        Me.btnDefault.Location = New System.Drawing.Point(23, 413)
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.Size = New System.Drawing.Size(75, 23)
        Me.btnDefault.TabIndex = 18
        Me.btnDefault.Tag = ""
        Me.btnDefault.Text = "&Default"
        Me.btnDefault.UseVisualStyleBackColor = True
        '
        'btnSend5
        '
        Me.btnSend5.Location = New System.Drawing.Point(801, 384)
        Me.btnSend5.Name = "btnSend5"
        Me.btnSend5.Size = New System.Drawing.Size(75, 23)
        Me.btnSend5.TabIndex = 17
        Me.btnSend5.Tag = "5"
        Me.btnSend5.Text = "&Start Read."
        Me.btnSend5.UseVisualStyleBackColor = True
        '
        'btnSend4
        '
        Me.btnSend4.Location = New System.Drawing.Point(801, 413)
        Me.btnSend4.Name = "btnSend4"
        Me.btnSend4.Size = New System.Drawing.Size(75, 23)
        Me.btnSend4.TabIndex = 16
        Me.btnSend4.Tag = "4"
        Me.btnSend4.Text = "&Start Prog."
        Me.btnSend4.UseVisualStyleBackColor = True
        '
        'pnlCommand
        '
        Me.pnlCommand.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlCommand.Controls.Add(Me.optCmdOff)
        Me.pnlCommand.Controls.Add(Me.optCmdOn)
        Me.pnlCommand.Controls.Add(Me.optCmdSave)
        Me.pnlCommand.Controls.Add(Me.optCmdUp)
        Me.pnlCommand.Controls.Add(Me.optCmdRecall)
        Me.pnlCommand.Controls.Add(Me.optCmdMono)
        Me.pnlCommand.Controls.Add(Me.optCmdDown)
        Me.pnlCommand.Controls.Add(Me.optCmdNone)
        Me.pnlCommand.Location = New System.Drawing.Point(768, 169)
        Me.pnlCommand.Name = "pnlCommand"
        Me.pnlCommand.Size = New System.Drawing.Size(108, 141)
        Me.pnlCommand.TabIndex = 15
        Me.pnlCommand.Visible = False
        '
        'optCmdOff
        '
        Me.optCmdOff.AccessibleDescription = "OFF"
        Me.optCmdOff.Location = New System.Drawing.Point(3, 120)
        Me.optCmdOff.Name = "optCmdOff"
        Me.optCmdOff.Size = New System.Drawing.Size(98, 17)
        Me.optCmdOff.TabIndex = 7
        Me.optCmdOff.Text = "(OFF) Reg. Off"
        Me.optCmdOff.UseVisualStyleBackColor = True
        '
        'optCmdOn
        '
        Me.optCmdOn.AccessibleDescription = "ON"
        Me.optCmdOn.AutoSize = True
        Me.optCmdOn.Location = New System.Drawing.Point(3, 104)
        Me.optCmdOn.Name = "optCmdOn"
        Me.optCmdOn.Size = New System.Drawing.Size(90, 17)
        Me.optCmdOn.TabIndex = 6
        Me.optCmdOn.Text = "(ON) Reg. On"
        Me.optCmdOn.UseVisualStyleBackColor = True
        '
        'optCmdSave
        '
        Me.optCmdSave.AccessibleDescription = "S"
        Me.optCmdSave.AutoSize = True
        Me.optCmdSave.Checked = True
        Me.optCmdSave.Location = New System.Drawing.Point(3, 88)
        Me.optCmdSave.Name = "optCmdSave"
        Me.optCmdSave.Size = New System.Drawing.Size(66, 17)
        Me.optCmdSave.TabIndex = 5
        Me.optCmdSave.TabStop = True
        Me.optCmdSave.Text = "(S) Save"
        Me.optCmdSave.UseVisualStyleBackColor = True
        '
        'optCmdUp
        '
        Me.optCmdUp.AccessibleDescription = "U"
        Me.optCmdUp.AutoSize = True
        Me.optCmdUp.Location = New System.Drawing.Point(3, 37)
        Me.optCmdUp.Name = "optCmdUp"
        Me.optCmdUp.Size = New System.Drawing.Size(56, 17)
        Me.optCmdUp.TabIndex = 2
        Me.optCmdUp.Text = "(U) Up"
        Me.optCmdUp.UseVisualStyleBackColor = True
        '
        'optCmdRecall
        '
        Me.optCmdRecall.AccessibleDescription = "R"
        Me.optCmdRecall.AutoSize = True
        Me.optCmdRecall.Location = New System.Drawing.Point(3, 71)
        Me.optCmdRecall.Name = "optCmdRecall"
        Me.optCmdRecall.Size = New System.Drawing.Size(72, 17)
        Me.optCmdRecall.TabIndex = 4
        Me.optCmdRecall.Text = "(R) Recall"
        Me.optCmdRecall.UseVisualStyleBackColor = True
        '
        'optCmdMono
        '
        Me.optCmdMono.AccessibleDescription = "M"
        Me.optCmdMono.AutoSize = True
        Me.optCmdMono.Location = New System.Drawing.Point(3, 20)
        Me.optCmdMono.Name = "optCmdMono"
        Me.optCmdMono.Size = New System.Drawing.Size(70, 17)
        Me.optCmdMono.TabIndex = 1
        Me.optCmdMono.Text = "(M) Mono"
        Me.optCmdMono.UseVisualStyleBackColor = True
        '
        'optCmdDown
        '
        Me.optCmdDown.AccessibleDescription = "D"
        Me.optCmdDown.AutoSize = True
        Me.optCmdDown.Location = New System.Drawing.Point(3, 54)
        Me.optCmdDown.Name = "optCmdDown"
        Me.optCmdDown.Size = New System.Drawing.Size(70, 17)
        Me.optCmdDown.TabIndex = 3
        Me.optCmdDown.Text = "(D) Down"
        Me.optCmdDown.UseVisualStyleBackColor = True
        '
        'optCmdNone
        '
        Me.optCmdNone.AccessibleDescription = "-"
        Me.optCmdNone.AutoSize = True
        Me.optCmdNone.Checked = True
        Me.optCmdNone.Location = New System.Drawing.Point(3, 3)
        Me.optCmdNone.Name = "optCmdNone"
        Me.optCmdNone.Size = New System.Drawing.Size(28, 17)
        Me.optCmdNone.TabIndex = 0
        Me.optCmdNone.TabStop = True
        Me.optCmdNone.Text = "-"
        Me.optCmdNone.UseVisualStyleBackColor = True
        '
        'txtIV
        '
        Me.txtIV.BackColor = System.Drawing.Color.Yellow
        Me.txtIV.Location = New System.Drawing.Point(419, 211)
        Me.txtIV.MaxLength = 8
        Me.txtIV.Name = "txtIV"
        Me.txtIV.Size = New System.Drawing.Size(44, 20)
        Me.txtIV.TabIndex = 14
        Me.txtIV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIV.Visible = False
        '
        'dgvIV
        '
        Me.dgvIV.AllowUserToAddRows = False
        Me.dgvIV.AllowUserToDeleteRows = False
        Me.dgvIV.AllowUserToResizeColumns = False
        Me.dgvIV.AllowUserToResizeRows = False
        Me.dgvIV.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvIV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.dgvIV.ColumnHeadersHeight = 25
        Me.dgvIV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvIV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.Column2, Me.Column3, Me.Column16, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column17, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column18, Me.Column12, Me.Column13, Me.Column14, Me.Column15, Me.Column19})
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvIV.DefaultCellStyle = DataGridViewCellStyle29
        Me.dgvIV.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvIV.Location = New System.Drawing.Point(129, 3)
        Me.dgvIV.MultiSelect = False
        Me.dgvIV.Name = "dgvIV"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvIV.RowHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.dgvIV.RowHeadersVisible = False
        Me.dgvIV.RowHeadersWidth = 150
        Me.dgvIV.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvIV.RowsDefaultCellStyle = DataGridViewCellStyle31
        Me.dgvIV.RowTemplate.Height = 20
        Me.dgvIV.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvIV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvIV.ShowCellErrors = False
        Me.dgvIV.ShowEditingIcon = False
        Me.dgvIV.ShowRowErrors = False
        Me.dgvIV.Size = New System.Drawing.Size(617, 363)
        Me.dgvIV.TabIndex = 3
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn1.HeaderText = "Input"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 60
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle33
        Me.Column2.HeaderText = "Cmd"
        Me.Column2.Name = "Column2"
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 30
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle34
        Me.Column3.HeaderText = "B/G"
        Me.Column3.Name = "Column3"
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Width = 30
        '
        'Column16
        '
        Me.Column16.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column16.DefaultCellStyle = DataGridViewCellStyle35
        Me.Column16.HeaderText = "S"
        Me.Column16.Name = "Column16"
        Me.Column16.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column16.Width = 30
        '
        'Column4
        '
        Me.Column4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column4.HeaderText = ""
        Me.Column4.Name = "Column4"
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Width = 5
        '
        'Column5
        '
        Me.Column5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle36
        Me.Column5.HeaderText = "Input"
        Me.Column5.Name = "Column5"
        Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Width = 60
        '
        'Column6
        '
        Me.Column6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column6.HeaderText = "Cmd"
        Me.Column6.Name = "Column6"
        Me.Column6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.Width = 30
        '
        'Column7
        '
        Me.Column7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column7.HeaderText = "B/G"
        Me.Column7.Name = "Column7"
        Me.Column7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column7.Width = 30
        '
        'Column17
        '
        Me.Column17.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column17.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column17.HeaderText = "S"
        Me.Column17.Name = "Column17"
        Me.Column17.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column17.Width = 30
        '
        'Column8
        '
        Me.Column8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column8.HeaderText = ""
        Me.Column8.Name = "Column8"
        Me.Column8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column8.Width = 5
        '
        'Column9
        '
        Me.Column9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column9.HeaderText = "Input"
        Me.Column9.Name = "Column9"
        Me.Column9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column9.Width = 60
        '
        'Column10
        '
        Me.Column10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column10.HeaderText = "Cmd"
        Me.Column10.Name = "Column10"
        Me.Column10.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column10.Width = 30
        '
        'Column11
        '
        Me.Column11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column11.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column11.HeaderText = "B/G"
        Me.Column11.Name = "Column11"
        Me.Column11.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column11.Width = 30
        '
        'Column18
        '
        Me.Column18.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column18.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column18.HeaderText = "S"
        Me.Column18.Name = "Column18"
        Me.Column18.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column18.Width = 30
        '
        'Column12
        '
        Me.Column12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column12.HeaderText = ""
        Me.Column12.Name = "Column12"
        Me.Column12.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column12.Width = 5
        '
        'Column13
        '
        Me.Column13.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column13.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column13.HeaderText = "Input"
        Me.Column13.Name = "Column13"
        Me.Column13.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column13.Width = 60
        '
        'Column14
        '
        Me.Column14.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column14.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column14.HeaderText = "Cmd"
        Me.Column14.Name = "Column14"
        Me.Column14.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column14.Width = 30
        '
        'Column15
        '
        Me.Column15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column15.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column15.HeaderText = "B/G"
        Me.Column15.Name = "Column15"
        Me.Column15.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column15.Width = 30
        '
        'Column19
        '
        Me.Column19.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column19.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column19.HeaderText = "S"
        Me.Column19.Name = "Column19"
        Me.Column19.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column19.Width = 30
        '
        'tpgReg
        '
        Me.tpgReg.Controls.Add(Me.btnSaveReg)
        Me.tpgReg.Controls.Add(Me.btnLoadReg)
        Me.tpgReg.Controls.Add(Me.btnDefaultReg)
        Me.tpgReg.Controls.Add(Me.txtReg)
        Me.tpgReg.Controls.Add(Me.dgvReg)
        Me.tpgReg.Controls.Add(Me.btnSend7)
        Me.tpgReg.Controls.Add(Me.btnSend6)
        Me.tpgReg.Location = New System.Drawing.Point(4, 22)
        Me.tpgReg.Name = "tpgReg"
        Me.tpgReg.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgReg.Size = New System.Drawing.Size(882, 442)
        Me.tpgReg.TabIndex = 6
        Me.tpgReg.Text = "Regulation"
        Me.tpgReg.UseVisualStyleBackColor = True
        '
        'btnSaveReg
        '
        Me.btnSaveReg.Location = New System.Drawing.Point(462, 413)
        Me.btnSaveReg.Name = "btnSaveReg"
        Me.btnSaveReg.Size = New System.Drawing.Size(75, 25)
        Me.btnSaveReg.TabIndex = 24
        Me.btnSaveReg.Text = "&To File"
        Me.btnSaveReg.UseVisualStyleBackColor = True
        '
        'btnLoadReg
        '
        Me.btnLoadReg.Location = New System.Drawing.Point(381, 413)
        Me.btnLoadReg.Name = "btnLoadReg"
        Me.btnLoadReg.Size = New System.Drawing.Size(75, 25)
        Me.btnLoadReg.TabIndex = 23
        Me.btnLoadReg.Text = "&From File"
        Me.btnLoadReg.UseVisualStyleBackColor = True
        '
        'btnDefaultReg
        '
        Me.btnDefaultReg.Location = New System.Drawing.Point(23, 413)
        Me.btnDefaultReg.Name = "btnDefaultReg"
        Me.btnDefaultReg.Size = New System.Drawing.Size(75, 23)
        Me.btnDefaultReg.TabIndex = 22
        Me.btnDefaultReg.Tag = ""
        Me.btnDefaultReg.Text = "&Default"
        Me.btnDefaultReg.UseVisualStyleBackColor = True
        '
        'txtReg
        '
        Me.txtReg.BackColor = System.Drawing.Color.Yellow
        Me.txtReg.Location = New System.Drawing.Point(356, 86)
        Me.txtReg.MaxLength = 8
        Me.txtReg.Name = "txtReg"
        Me.txtReg.Size = New System.Drawing.Size(44, 20)
        Me.txtReg.TabIndex = 21
        Me.txtReg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtReg.Visible = False
        '
        'dgvReg
        '
        Me.dgvReg.AllowUserToAddRows = False
        Me.dgvReg.AllowUserToDeleteRows = False
        Me.dgvReg.AllowUserToResizeColumns = False
        Me.dgvReg.AllowUserToResizeRows = False
        Me.dgvReg.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvReg.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvReg.ColumnHeadersHeight = 25
        Me.dgvReg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvReg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.Column20})
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvReg.DefaultCellStyle = DataGridViewCellStyle13
        Me.dgvReg.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvReg.Location = New System.Drawing.Point(71, 3)
        Me.dgvReg.MultiSelect = False
        Me.dgvReg.Name = "dgvReg"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvReg.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvReg.RowHeadersWidth = 40
        Me.dgvReg.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvReg.RowsDefaultCellStyle = DataGridViewCellStyle15
        Me.dgvReg.RowTemplate.Height = 20
        Me.dgvReg.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvReg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvReg.ShowCellErrors = False
        Me.dgvReg.ShowEditingIcon = False
        Me.dgvReg.ShowRowErrors = False
        Me.dgvReg.Size = New System.Drawing.Size(772, 211)
        Me.dgvReg.TabIndex = 20
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn2.HeaderText = "Sensor Address"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn3.HeaderText = "Setpoint"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn4.HeaderText = "Hysteresis"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn5.HeaderText = "T. Regulation"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn6.HeaderText = "K"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn7.HeaderText = "Group Address"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn8.HeaderText = "Start Value"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column20
        '
        Me.Column20.HeaderText = "Auto"
        Me.Column20.Name = "Column20"
        Me.Column20.Width = 30
        '
        'btnSend7
        '
        Me.btnSend7.Location = New System.Drawing.Point(801, 384)
        Me.btnSend7.Name = "btnSend7"
        Me.btnSend7.Size = New System.Drawing.Size(75, 23)
        Me.btnSend7.TabIndex = 19
        Me.btnSend7.Tag = "7"
        Me.btnSend7.Text = "&Start Read."
        Me.btnSend7.UseVisualStyleBackColor = True
        '
        'btnSend6
        '
        Me.btnSend6.Location = New System.Drawing.Point(801, 413)
        Me.btnSend6.Name = "btnSend6"
        Me.btnSend6.Size = New System.Drawing.Size(75, 23)
        Me.btnSend6.TabIndex = 18
        Me.btnSend6.Tag = "6"
        Me.btnSend6.Text = "&Start Prog."
        Me.btnSend6.UseVisualStyleBackColor = True
        '
        'lblAdd
        '
        Me.lblAdd.Location = New System.Drawing.Point(104, 9)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(188, 23)
        Me.lblAdd.TabIndex = 1
        Me.lblAdd.Text = "Module Address:"
        Me.lblAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAdd
        '
        Me.txtAdd.Location = New System.Drawing.Point(298, 11)
        Me.txtAdd.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.txtAdd.MaxLength = 3
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.Size = New System.Drawing.Size(30, 20)
        Me.txtAdd.TabIndex = 0
        Me.txtAdd.Text = "1"
        Me.txtAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Location = New System.Drawing.Point(16, 534)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(388, 23)
        Me.lblStatus.TabIndex = 3
        '
        'chkAddress
        '
        Me.chkAddress.AutoSize = True
        Me.chkAddress.Location = New System.Drawing.Point(372, 12)
        Me.chkAddress.Name = "chkAddress"
        Me.chkAddress.Size = New System.Drawing.Size(91, 17)
        Me.chkAddress.TabIndex = 5
        Me.chkAddress.Text = "I&nput Address"
        Me.chkAddress.UseVisualStyleBackColor = True
        '
        'btnProgram
        '
        Me.btnProgram.Location = New System.Drawing.Point(567, 9)
        Me.btnProgram.Name = "btnProgram"
        Me.btnProgram.Size = New System.Drawing.Size(75, 23)
        Me.btnProgram.TabIndex = 6
        Me.btnProgram.Text = "&Program"
        Me.btnProgram.UseVisualStyleBackColor = True
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(486, 9)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(75, 23)
        Me.btnRead.TabIndex = 7
        Me.btnRead.Text = "&Read"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnID
        '
        Me.btnID.Location = New System.Drawing.Point(736, 530)
        Me.btnID.Name = "btnID"
        Me.btnID.Size = New System.Drawing.Size(75, 23)
        Me.btnID.TabIndex = 8
        Me.btnID.Text = "&ID && Ver."
        Me.btnID.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(817, 530)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'tmrMonitor
        '
        Me.tmrMonitor.Interval = 50
        '
        'tmrPoll
        '
        Me.tmrPoll.Interval = 2000
        '
        'dlgOpen
        '
        Me.dlgOpen.FileName = "OpenFileDialog1"
        '
        'chkReg
        '
        Me.chkReg.AutoSize = True
        Me.chkReg.Enabled = False
        Me.chkReg.Location = New System.Drawing.Point(675, 12)
        Me.chkReg.Name = "chkReg"
        Me.chkReg.Size = New System.Drawing.Size(110, 17)
        Me.chkReg.TabIndex = 10
        Me.chkReg.Text = "&Regulation Status"
        Me.chkReg.UseVisualStyleBackColor = True
        '
        'DaliConfigForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(914, 566)
        Me.Controls.Add(Me.chkReg)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnID)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnProgram)
        Me.Controls.Add(Me.chkAddress)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.lblAdd)
        Me.Controls.Add(Me.tabDALI)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DaliConfigForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DALI Configuration"
        Me.TopMost = True
        Me.tabDALI.ResumeLayout(False)
        Me.tpgAddressing.ResumeLayout(False)
        Me.tpgAddressing.PerformLayout()
        Me.tpgMapping.ResumeLayout(False)
        Me.tpgMapping.PerformLayout()
        Me.tpgGroups.ResumeLayout(False)
        Me.tpgGroups.PerformLayout()
        CType(Me.dgvGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpgGlobal.ResumeLayout(False)
        Me.tpgGlobal.PerformLayout()
        Me.grpDestination.ResumeLayout(False)
        Me.grpDestination.PerformLayout()
        Me.tpgStatus.ResumeLayout(False)
        Me.tpgStatus.PerformLayout()
        CType(Me.dgvStatusHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPolling.ResumeLayout(False)
        Me.tpgIV.ResumeLayout(False)
        Me.tpgIV.PerformLayout()
        Me.pnlCommand.ResumeLayout(False)
        Me.pnlCommand.PerformLayout()
        CType(Me.dgvIV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpgReg.ResumeLayout(False)
        Me.tpgReg.PerformLayout()
        CType(Me.dgvReg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
