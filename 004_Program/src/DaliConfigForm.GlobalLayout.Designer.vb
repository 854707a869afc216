Partial Class DaliConfigForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnOff36.Size = New System.Drawing.Size(22, 22)
        Me.btnOff36.TabIndex = 17
        Me.btnOff36.Tag = "36"
        Me.btnOff36.Text = "0"
        Me.btnOff36.UseVisualStyleBackColor = True
        '
        'btnOff35
        '
        Me.btnOff35.Location = New System.Drawing.Point(192, 8)
        Me.btnOff35.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff35.Name = "btnOff35"
        Me.btnOff35.Size = New System.Drawing.Size(22, 22)
        Me.btnOff35.TabIndex = 17
        Me.btnOff35.Tag = "35"
        Me.btnOff35.Text = "0"
        Me.btnOff35.UseVisualStyleBackColor = True
        '
        'btnOff34
        '
        Me.btnOff34.Location = New System.Drawing.Point(170, 8)
        Me.btnOff34.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff34.Name = "btnOff34"
        Me.btnOff34.Size = New System.Drawing.Size(22, 22)
        Me.btnOff34.TabIndex = 17
        Me.btnOff34.Tag = "34"
        Me.btnOff34.Text = "0"
        Me.btnOff34.UseVisualStyleBackColor = True
        '
        'btnOff33
        '
        Me.btnOff33.Location = New System.Drawing.Point(148, 8)
        Me.btnOff33.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff33.Name = "btnOff33"
        Me.btnOff33.Size = New System.Drawing.Size(22, 22)
        Me.btnOff33.TabIndex = 17
        Me.btnOff33.Tag = "33"
        Me.btnOff33.Text = "0"
        Me.btnOff33.UseVisualStyleBackColor = True
        '
        'btnOff32
        '
        Me.btnOff32.Location = New System.Drawing.Point(126, 8)
        Me.btnOff32.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff32.Name = "btnOff32"
        Me.btnOff32.Size = New System.Drawing.Size(22, 22)
        Me.btnOff32.TabIndex = 17
        Me.btnOff32.Tag = "32"
        Me.btnOff32.Text = "0"
        Me.btnOff32.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(462, 413)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 16
        Me.btnSave.Tag = "2"
        Me.btnSave.Text = "&To File"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnLoad
        '
        Me.btnLoad.Location = New System.Drawing.Point(381, 413)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(75, 23)
        Me.btnLoad.TabIndex = 16
        Me.btnLoad.Tag = "2"
        Me.btnLoad.Text = "&From File"
        Me.btnLoad.UseVisualStyleBackColor = True
        '
        'btnDeSelectGrp
        '
        Me.btnDeSelectGrp.Location = New System.Drawing.Point(148, 413)
        Me.btnDeSelectGrp.Name = "btnDeSelectGrp"
        Me.btnDeSelectGrp.Size = New System.Drawing.Size(75, 23)
        Me.btnDeSelectGrp.TabIndex = 16
        Me.btnDeSelectGrp.Tag = "2"
        Me.btnDeSelectGrp.Text = "&Deselect"
        Me.btnDeSelectGrp.UseVisualStyleBackColor = True
        '
        'dgvGroup
        '
        Me.dgvGroup.AllowUserToAddRows = False
        Me.dgvGroup.AllowUserToDeleteRows = False
        Me.dgvGroup.AllowUserToResizeColumns = False
        Me.dgvGroup.AllowUserToResizeRows = False
        Me.dgvGroup.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvGroup.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvGroup.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvGroup.Location = New System.Drawing.Point(84, 55)
        Me.dgvGroup.MultiSelect = False
        Me.dgvGroup.Name = "dgvGroup"
        Me.dgvGroup.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvGroup.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvGroup.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvGroup.ShowCellErrors = False
        Me.dgvGroup.ShowCellToolTips = False
        Me.dgvGroup.ShowEditingIcon = False
        Me.dgvGroup.ShowRowErrors = False
        Me.dgvGroup.Size = New System.Drawing.Size(745, 343)
        Me.dgvGroup.StandardTab = True
        Me.dgvGroup.TabIndex = 15
        '
        'btnAllOn1
        '
        Me.btnAllOn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAllOn1.Location = New System.Drawing.Point(4, 36)
        Me.btnAllOn1.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAllOn1.Name = "btnAllOn1"
        Me.btnAllOn1.Size = New System.Drawing.Size(30, 30)
        Me.btnAllOn1.TabIndex = 14
        Me.btnAllOn1.Text = "|"
        Me.btnAllOn1.UseVisualStyleBackColor = True
        '
        'btnAllOff1
        '
        Me.btnAllOff1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAllOff1.Location = New System.Drawing.Point(4, 4)
        Me.btnAllOff1.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAllOff1.Name = "btnAllOff1"
        Me.btnAllOff1.Size = New System.Drawing.Size(30, 30)
        Me.btnAllOff1.TabIndex = 13
        Me.btnAllOff1.Text = "0"
        Me.btnAllOff1.UseVisualStyleBackColor = True
        '
        'btnSend2
        '
        Me.btnSend2.Location = New System.Drawing.Point(801, 413)
        Me.btnSend2.Name = "btnSend2"
        Me.btnSend2.Size = New System.Drawing.Size(75, 23)
        Me.btnSend2.TabIndex = 11
        Me.btnSend2.Tag = "2"
        Me.btnSend2.Text = "&Start"
        Me.btnSend2.UseVisualStyleBackColor = True
        '
        'tpgGlobal
        '
        Me.tpgGlobal.Controls.Add(Me.lblLastValue)
        Me.tpgGlobal.Controls.Add(Me.Label2)
        Me.tpgGlobal.Controls.Add(Me.Label1)
        Me.tpgGlobal.Controls.Add(Me.btnPowerOn)
        Me.tpgGlobal.Controls.Add(Me.btnM15)
        Me.tpgGlobal.Controls.Add(Me.txtPowerOn)
        Me.tpgGlobal.Controls.Add(Me.lblPowerOn)
        Me.tpgGlobal.Controls.Add(Me.btnM14)
        Me.tpgGlobal.Controls.Add(Me.btnM13)
        Me.tpgGlobal.Controls.Add(Me.btnM12)
        Me.tpgGlobal.Controls.Add(Me.btnM11)
        Me.tpgGlobal.Controls.Add(Me.btnM10)
        Me.tpgGlobal.Controls.Add(Me.btnM9)
        Me.tpgGlobal.Controls.Add(Me.btnM8)
        Me.tpgGlobal.Controls.Add(Me.btnM7)
        Me.tpgGlobal.Controls.Add(Me.btnM6)
        Me.tpgGlobal.Controls.Add(Me.btnM5)
        Me.tpgGlobal.Controls.Add(Me.btnM4)
        Me.tpgGlobal.Controls.Add(Me.btnM3)
        Me.tpgGlobal.Controls.Add(Me.btnM2)
        Me.tpgGlobal.Controls.Add(Me.btnM1)
        Me.tpgGlobal.Controls.Add(Me.btnM0)
        Me.tpgGlobal.Controls.Add(Me.btnRamp)
        Me.tpgGlobal.Controls.Add(Me.btnBusF)
        Me.tpgGlobal.Controls.Add(Me.btnMax)
        Me.tpgGlobal.Controls.Add(Me.btnMin)
        Me.tpgGlobal.Controls.Add(Me.grpDestination)
        Me.tpgGlobal.Controls.Add(Me.cmbRamp)
        Me.tpgGlobal.Controls.Add(Me.chkMax)
        Me.tpgGlobal.Controls.Add(Me.chkMin)
        Me.tpgGlobal.Controls.Add(Me.txtBusF)
        Me.tpgGlobal.Controls.Add(Me.txtMax)
        Me.tpgGlobal.Controls.Add(Me.lblRamp)
        Me.tpgGlobal.Controls.Add(Me.lblBusF)
        Me.tpgGlobal.Controls.Add(Me.txtMin)
        Me.tpgGlobal.Controls.Add(Me.lblMax)
        Me.tpgGlobal.Controls.Add(Me.lblMin)
        Me.tpgGlobal.Controls.Add(Me.btnMemory15)
        Me.tpgGlobal.Controls.Add(Me.btnMemory14)
        Me.tpgGlobal.Controls.Add(Me.btnMemory13)
        Me.tpgGlobal.Controls.Add(Me.btnMemory12)
        Me.tpgGlobal.Controls.Add(Me.btnMemory11)
        Me.tpgGlobal.Controls.Add(Me.btnMemory10)
        Me.tpgGlobal.Controls.Add(Me.btnMemory9)
        Me.tpgGlobal.Controls.Add(Me.btnMemory8)
        Me.tpgGlobal.Controls.Add(Me.btnMemory7)
        Me.tpgGlobal.Controls.Add(Me.btnMemory6)
        Me.tpgGlobal.Controls.Add(Me.btnMemory5)
        Me.tpgGlobal.Controls.Add(Me.btnMemory4)
        Me.tpgGlobal.Controls.Add(Me.btnMemory3)
        Me.tpgGlobal.Controls.Add(Me.btnMemory2)
        Me.tpgGlobal.Controls.Add(Me.btnMemory1)
        Me.tpgGlobal.Controls.Add(Me.btnMemory0)
        Me.tpgGlobal.Controls.Add(Me.btnPreset)
        Me.tpgGlobal.Controls.Add(Me.txtMemory15)
        Me.tpgGlobal.Controls.Add(Me.lblMemory15)
        Me.tpgGlobal.Controls.Add(Me.txtMemory14)
        Me.tpgGlobal.Controls.Add(Me.lblMemory14)
        Me.tpgGlobal.Controls.Add(Me.txtMemory13)
        Me.tpgGlobal.Controls.Add(Me.lblMemory13)
        Me.tpgGlobal.Controls.Add(Me.txtMemory12)
        Me.tpgGlobal.Controls.Add(Me.lblMemory12)
        Me.tpgGlobal.Controls.Add(Me.txtMemory11)
        Me.tpgGlobal.Controls.Add(Me.lblMemory11)
        Me.tpgGlobal.Controls.Add(Me.txtMemory10)
        Me.tpgGlobal.Controls.Add(Me.lblMemory10)
        Me.tpgGlobal.Controls.Add(Me.txtMemory9)
        Me.tpgGlobal.Controls.Add(Me.lblMemory9)
        Me.tpgGlobal.Controls.Add(Me.txtMemory8)
        Me.tpgGlobal.Controls.Add(Me.lblMemory8)
        Me.tpgGlobal.Controls.Add(Me.txtMemory7)
        Me.tpgGlobal.Controls.Add(Me.lblMemory7)
        Me.tpgGlobal.Controls.Add(Me.txtMemory6)
        Me.tpgGlobal.Controls.Add(Me.lblMemory6)
        Me.tpgGlobal.Controls.Add(Me.txtMemory5)
        Me.tpgGlobal.Controls.Add(Me.lblMemory5)
        Me.tpgGlobal.Controls.Add(Me.txtMemory4)
        Me.tpgGlobal.Controls.Add(Me.lblMemory4)
        Me.tpgGlobal.Controls.Add(Me.txtMemory3)
        Me.tpgGlobal.Controls.Add(Me.lblMemory3)
        Me.tpgGlobal.Controls.Add(Me.txtMemory2)
        Me.tpgGlobal.Controls.Add(Me.lblMemory2)
        Me.tpgGlobal.Controls.Add(Me.txtMemory1)
        Me.tpgGlobal.Controls.Add(Me.lblMemory1)
        Me.tpgGlobal.Controls.Add(Me.txtMemory0)
        Me.tpgGlobal.Controls.Add(Me.lblMemory0)
        Me.tpgGlobal.Controls.Add(Me.txtPreset)
        Me.tpgGlobal.Controls.Add(Me.lblPreset)
        Me.tpgGlobal.Location = New System.Drawing.Point(4, 22)
        Me.tpgGlobal.Name = "tpgGlobal"
        Me.tpgGlobal.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgGlobal.Size = New System.Drawing.Size(882, 442)
        Me.tpgGlobal.TabIndex = 3
        Me.tpgGlobal.Text = "Global Setting"
        Me.tpgGlobal.UseVisualStyleBackColor = True
        '
        'lblLastValue
        '
        Me.lblLastValue.AutoSize = True
        Me.lblLastValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastValue.Location = New System.Drawing.Point(48, 313)
        Me.lblLastValue.Margin = New System.Windows.Forms.Padding(1)
        Me.lblLastValue.Name = "lblLastValue"
        Me.lblLastValue.Size = New System.Drawing.Size(105, 13)
        Me.lblLastValue.TabIndex = 172
        Me.lblLastValue.Text = "( * ) 101 = Last value"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(133, 265)
        Me.Label2.Margin = New System.Windows.Forms.Padding(1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 24)
        Me.Label2.TabIndex = 171
        Me.Label2.Text = "*"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(133, 175)
        Me.Label1.Margin = New System.Windows.Forms.Padding(1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 24)
        Me.Label1.TabIndex = 170
        Me.Label1.Text = "*"
        '
        'btnPowerOn
        '
        Me.btnPowerOn.Location = New System.Drawing.Point(197, 266)
        Me.btnPowerOn.Name = "btnPowerOn"
        Me.btnPowerOn.Size = New System.Drawing.Size(79, 23)
        Me.btnPowerOn.TabIndex = 102
        Me.btnPowerOn.Text = "Store"
        Me.btnPowerOn.UseVisualStyleBackColor = True
        '
        'btnM15
        '
        Me.btnM15.Location = New System.Drawing.Point(484, 381)
        Me.btnM15.Name = "btnM15"
        Me.btnM15.Size = New System.Drawing.Size(79, 22)
        Me.btnM15.TabIndex = 169
        Me.btnM15.Tag = "15"
        Me.btnM15.Text = "Store"
        Me.btnM15.UseVisualStyleBackColor = True
        '
        'txtPowerOn
        '
        Me.txtPowerOn.Location = New System.Drawing.Point(91, 268)
        Me.txtPowerOn.Margin = New System.Windows.Forms.Padding(1)
        Me.txtPowerOn.Name = "txtPowerOn"
        Me.txtPowerOn.Size = New System.Drawing.Size(40, 20)
        Me.txtPowerOn.TabIndex = 101
        Me.txtPowerOn.Text = "100"
        '
        'lblPowerOn
        '
        Me.lblPowerOn.AutoSize = True
        Me.lblPowerOn.Location = New System.Drawing.Point(49, 271)
        Me.lblPowerOn.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPowerOn.Name = "lblPowerOn"
        Me.lblPowerOn.Size = New System.Drawing.Size(45, 13)
        Me.lblPowerOn.TabIndex = 100
        Me.lblPowerOn.Text = "Pwr On:"
        '
        'btnM14
        '
        Me.btnM14.Location = New System.Drawing.Point(484, 359)
        Me.btnM14.Name = "btnM14"
        Me.btnM14.Size = New System.Drawing.Size(79, 22)
        Me.btnM14.TabIndex = 165
        Me.btnM14.Tag = "14"
        Me.btnM14.Text = "Store"
        Me.btnM14.UseVisualStyleBackColor = True
        '
        'btnM13
        '
        Me.btnM13.Location = New System.Drawing.Point(484, 337)
        Me.btnM13.Name = "btnM13"
        Me.btnM13.Size = New System.Drawing.Size(79, 22)
        Me.btnM13.TabIndex = 161
        Me.btnM13.Tag = "13"
        Me.btnM13.Text = "Store"
        Me.btnM13.UseVisualStyleBackColor = True
        '
        'btnM12
        '
        Me.btnM12.Location = New System.Drawing.Point(484, 315)
        Me.btnM12.Name = "btnM12"
        Me.btnM12.Size = New System.Drawing.Size(79, 22)
        Me.btnM12.TabIndex = 157
        Me.btnM12.Tag = "12"
        Me.btnM12.Text = "Store"
        Me.btnM12.UseVisualStyleBackColor = True
        '
        'btnM11
        '
        Me.btnM11.Location = New System.Drawing.Point(484, 293)
        Me.btnM11.Name = "btnM11"
        Me.btnM11.Size = New System.Drawing.Size(79, 22)
        Me.btnM11.TabIndex = 153
        Me.btnM11.Tag = "11"
        Me.btnM11.Text = "Store"
        Me.btnM11.UseVisualStyleBackColor = True
        '
        'btnM10
        '
        Me.btnM10.Location = New System.Drawing.Point(484, 271)
        Me.btnM10.Name = "btnM10"
        Me.btnM10.Size = New System.Drawing.Size(79, 22)
        Me.btnM10.TabIndex = 149
        Me.btnM10.Tag = "10"
        Me.btnM10.Text = "Store"
        Me.btnM10.UseVisualStyleBackColor = True
        '
        'btnM9
        '
        Me.btnM9.Location = New System.Drawing.Point(484, 249)
        Me.btnM9.Name = "btnM9"
        Me.btnM9.Size = New System.Drawing.Size(79, 22)
        Me.btnM9.TabIndex = 145
        Me.btnM9.Tag = "9"
        Me.btnM9.Text = "Store"
        Me.btnM9.UseVisualStyleBackColor = True
        '
        'btnM8
        '
        Me.btnM8.Location = New System.Drawing.Point(484, 227)
        Me.btnM8.Name = "btnM8"
        Me.btnM8.Size = New System.Drawing.Size(79, 22)
        Me.btnM8.TabIndex = 141
        Me.btnM8.Tag = "8"
        Me.btnM8.Text = "Store"
        Me.btnM8.UseVisualStyleBackColor = True
        '
        'btnM7
        '
        Me.btnM7.Location = New System.Drawing.Point(484, 205)
        Me.btnM7.Name = "btnM7"
        Me.btnM7.Size = New System.Drawing.Size(79, 22)
        Me.btnM7.TabIndex = 137
        Me.btnM7.Tag = "7"
        Me.btnM7.Text = "Store"
        Me.btnM7.UseVisualStyleBackColor = True
        '
        'btnM6
        '
        Me.btnM6.Location = New System.Drawing.Point(484, 183)
        Me.btnM6.Name = "btnM6"
        Me.btnM6.Size = New System.Drawing.Size(79, 22)
        Me.btnM6.TabIndex = 133
        Me.btnM6.Tag = "6"
        Me.btnM6.Text = "Store"
        Me.btnM6.UseVisualStyleBackColor = True
        '
        'btnM5
        '
        Me.btnM5.Location = New System.Drawing.Point(484, 161)
        Me.btnM5.Name = "btnM5"
        Me.btnM5.Size = New System.Drawing.Size(79, 22)
        Me.btnM5.TabIndex = 129
        Me.btnM5.Tag = "5"
        Me.btnM5.Text = "Store"
        Me.btnM5.UseVisualStyleBackColor = True
        '
        'btnM4
        '
        Me.btnM4.Location = New System.Drawing.Point(484, 139)
        Me.btnM4.Name = "btnM4"
        Me.btnM4.Size = New System.Drawing.Size(79, 22)
        Me.btnM4.TabIndex = 125
        Me.btnM4.Tag = "4"
        Me.btnM4.Text = "Store"
        Me.btnM4.UseVisualStyleBackColor = True
        '
        'btnM3
        '
        Me.btnM3.Location = New System.Drawing.Point(484, 117)
        Me.btnM3.Name = "btnM3"
        Me.btnM3.Size = New System.Drawing.Size(79, 22)
        Me.btnM3.TabIndex = 121
        Me.btnM3.Tag = "3"
        Me.btnM3.Text = "Store"
        Me.btnM3.UseVisualStyleBackColor = True
        '
        'btnM2
        '
        Me.btnM2.Location = New System.Drawing.Point(484, 95)
        Me.btnM2.Name = "btnM2"
        Me.btnM2.Size = New System.Drawing.Size(79, 22)
        Me.btnM2.TabIndex = 117
        Me.btnM2.Tag = "2"
        Me.btnM2.Text = "Store"
        Me.btnM2.UseVisualStyleBackColor = True
        '
        'btnM1
        '
        Me.btnM1.Location = New System.Drawing.Point(484, 73)
        Me.btnM1.Name = "btnM1"
        Me.btnM1.Size = New System.Drawing.Size(79, 22)
        Me.btnM1.TabIndex = 113
        Me.btnM1.Tag = "1"
        Me.btnM1.Text = "Store"
        Me.btnM1.UseVisualStyleBackColor = True
        '
        'btnM0
        '
        Me.btnM0.Location = New System.Drawing.Point(484, 51)
        Me.btnM0.Name = "btnM0"
        Me.btnM0.Size = New System.Drawing.Size(79, 22)
        Me.btnM0.TabIndex = 109
        Me.btnM0.Tag = "0"
        Me.btnM0.Text = "Store"
        Me.btnM0.UseVisualStyleBackColor = True
        '
        'btnRamp
        '
        Me.btnRamp.Location = New System.Drawing.Point(197, 217)
        Me.btnRamp.Name = "btnRamp"
        Me.btnRamp.Size = New System.Drawing.Size(79, 23)
        Me.btnRamp.TabIndex = 99
        Me.btnRamp.Text = "Store"
        Me.btnRamp.UseVisualStyleBackColor = True
        '
        'btnBusF
        '
        Me.btnBusF.Location = New System.Drawing.Point(197, 176)
        Me.btnBusF.Name = "btnBusF"
        Me.btnBusF.Size = New System.Drawing.Size(79, 23)
        Me.btnBusF.TabIndex = 96
        Me.btnBusF.Text = "Store"
        Me.btnBusF.UseVisualStyleBackColor = True
        '
        'btnMax
        '
        Me.btnMax.Location = New System.Drawing.Point(197, 154)
        Me.btnMax.Name = "btnMax"
        Me.btnMax.Size = New System.Drawing.Size(79, 23)
        Me.btnMax.TabIndex = 93
        Me.btnMax.Text = "Store"
        Me.btnMax.UseVisualStyleBackColor = True
        '
        'btnMin
        '
        Me.btnMin.Location = New System.Drawing.Point(197, 132)
        Me.btnMin.Name = "btnMin"
        Me.btnMin.Size = New System.Drawing.Size(79, 23)
        Me.btnMin.TabIndex = 89
        Me.btnMin.Text = "Store"
        Me.btnMin.UseVisualStyleBackColor = True
        '
        'grpDestination
        '
        Me.grpDestination.Controls.Add(Me.txtSingle)
        Me.grpDestination.Controls.Add(Me.txtGroup)
        Me.grpDestination.Controls.Add(Me.optSingle)
        Me.grpDestination.Controls.Add(Me.optGroup)
        Me.grpDestination.Controls.Add(Me.optBroadcast)
        Me.grpDestination.Location = New System.Drawing.Point(46, 13)
        Me.grpDestination.Name = "grpDestination"
        Me.grpDestination.Size = New System.Drawing.Size(239, 100)
        Me.grpDestination.TabIndex = 85
        Me.grpDestination.TabStop = False
        Me.grpDestination.Text = "Destination"
        '
        'txtSingle
        '
        Me.txtSingle.Location = New System.Drawing.Point(83, 64)
        Me.txtSingle.MaxLength = 2
        Me.txtSingle.Name = "txtSingle"
        Me.txtSingle.Size = New System.Drawing.Size(30, 20)
        Me.txtSingle.TabIndex = 4
        Me.txtSingle.Text = "1"
        Me.txtSingle.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGroup
        '
        Me.txtGroup.Location = New System.Drawing.Point(83, 41)
        Me.txtGroup.MaxLength = 2
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.Size = New System.Drawing.Size(30, 20)
        Me.txtGroup.TabIndex = 2
        Me.txtGroup.Text = "1"
        Me.txtGroup.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'optSingle
        '
        Me.optSingle.AutoSize = True
        Me.optSingle.Location = New System.Drawing.Point(6, 65)
        Me.optSingle.Name = "optSingle"
        Me.optSingle.Size = New System.Drawing.Size(54, 17)
        Me.optSingle.TabIndex = 3
        Me.optSingle.Text = "Single"
        Me.optSingle.UseVisualStyleBackColor = True
        '
        'optGroup
        '
        Me.optGroup.AutoSize = True
        Me.optGroup.Location = New System.Drawing.Point(6, 42)
        Me.optGroup.Name = "optGroup"
        Me.optGroup.Size = New System.Drawing.Size(54, 17)
        Me.optGroup.TabIndex = 1
        Me.optGroup.Text = "Group"
        Me.optGroup.UseVisualStyleBackColor = True
        '
        'optBroadcast
        '
        Me.optBroadcast.AutoSize = True
        Me.optBroadcast.Checked = True
        Me.optBroadcast.Location = New System.Drawing.Point(6, 19)
        Me.optBroadcast.Name = "optBroadcast"
        Me.optBroadcast.Size = New System.Drawing.Size(73, 17)
        Me.optBroadcast.TabIndex = 0
        Me.optBroadcast.TabStop = True
        Me.optBroadcast.Text = "Broadcast"
        Me.optBroadcast.UseVisualStyleBackColor = True
        '
        'cmbRamp
        '
        Me.cmbRamp.FormattingEnabled = True
        Me.cmbRamp.Location = New System.Drawing.Point(91, 219)
        Me.cmbRamp.Name = "cmbRamp"
        Me.cmbRamp.Size = New System.Drawing.Size(98, 21)
        Me.cmbRamp.TabIndex = 98
        Me.cmbRamp.Text = "0 sec."
        '
        'chkMax
        '
        Me.chkMax.AutoSize = True
        Me.chkMax.Checked = True
        Me.chkMax.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMax.Location = New System.Drawing.Point(135, 158)
        Me.chkMax.Name = "chkMax"
        Me.chkMax.Size = New System.Drawing.Size(54, 17)
        Me.chkMax.TabIndex = 92
        Me.chkMax.Text = "Rese&t"
        Me.chkMax.UseVisualStyleBackColor = True
        '
        'chkMin
        '
        Me.chkMin.AutoSize = True
        Me.chkMin.Checked = True
        Me.chkMin.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMin.Location = New System.Drawing.Point(135, 136)
        Me.chkMin.Name = "chkMin"
        Me.chkMin.Size = New System.Drawing.Size(54, 17)
        Me.chkMin.TabIndex = 88
        Me.chkMin.Text = "Re&set"
        Me.chkMin.UseVisualStyleBackColor = True
        '
        'txtBusF
        '
        Me.txtBusF.Location = New System.Drawing.Point(91, 178)
        Me.txtBusF.Margin = New System.Windows.Forms.Padding(1)
        Me.txtBusF.Name = "txtBusF"
        Me.txtBusF.Size = New System.Drawing.Size(40, 20)
        Me.txtBusF.TabIndex = 95
        Me.txtBusF.Text = "100"
        '
        'txtMax
        '
        Me.txtMax.Location = New System.Drawing.Point(91, 156)
        Me.txtMax.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMax.Name = "txtMax"
        Me.txtMax.Size = New System.Drawing.Size(40, 20)
        Me.txtMax.TabIndex = 91
        Me.txtMax.Text = "100"
        '
        'lblRamp
        '
        Me.lblRamp.AutoSize = True
        Me.lblRamp.Location = New System.Drawing.Point(49, 222)
        Me.lblRamp.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRamp.Name = "lblRamp"
        Me.lblRamp.Size = New System.Drawing.Size(38, 13)
        Me.lblRamp.TabIndex = 97
        Me.lblRamp.Text = "Ramp:"
        '
        'lblBusF
        '
        Me.lblBusF.AutoSize = True
        Me.lblBusF.Location = New System.Drawing.Point(49, 181)
        Me.lblBusF.Margin = New System.Windows.Forms.Padding(1)
        Me.lblBusF.Name = "lblBusF"
        Me.lblBusF.Size = New System.Drawing.Size(44, 13)
        Me.lblBusF.TabIndex = 94
        Me.lblBusF.Text = "BUS F.:"
        '
        'txtMin
        '
        Me.txtMin.Location = New System.Drawing.Point(91, 134)
        Me.txtMin.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMin.Name = "txtMin"
        Me.txtMin.Size = New System.Drawing.Size(40, 20)
        Me.txtMin.TabIndex = 87
        Me.txtMin.Text = "1"
        '
        'lblMax
        '
        Me.lblMax.AutoSize = True
        Me.lblMax.Location = New System.Drawing.Point(49, 159)
        Me.lblMax.Margin = New System.Windows.Forms.Padding(1)
        Me.lblMax.Name = "lblMax"
        Me.lblMax.Size = New System.Drawing.Size(33, 13)
        Me.lblMax.TabIndex = 90
        Me.lblMax.Text = "MAX:"
        '
        'lblMin
        '
        Me.lblMin.AutoSize = True
        Me.lblMin.Location = New System.Drawing.Point(49, 137)
        Me.lblMin.Margin = New System.Windows.Forms.Padding(1)
        Me.lblMin.Name = "lblMin"
        Me.lblMin.Size = New System.Drawing.Size(30, 13)
        Me.lblMin.TabIndex = 86
        Me.lblMin.Text = "MIN:"
        '
        'btnMemory15
        '
        Me.btnMemory15.Location = New System.Drawing.Point(458, 381)
        Me.btnMemory15.Margin = New System.Windows.Forms.Padding(1)
        Me.btnMemory15.Name = "btnMemory15"
        Me.btnMemory15.Size = New System.Drawing.Size(22, 22)
        Me.btnMemory15.TabIndex = 168
        Me.btnMemory15.Tag = "15"
        Me.btnMemory15.UseVisualStyleBackColor = True
        '
        'btnMemory14
        '
        Me.btnMemory14.Location = New System.Drawing.Point(458, 359)
        Me.btnMemory14.Margin = New System.Windows.Forms.Padding(1)
        Me.btnMemory14.Name = "btnMemory14"
        Me.btnMemory14.Size = New System.Drawing.Size(22, 22)
        Me.btnMemory14.TabIndex = 164
        Me.btnMemory14.Tag = "14"
        Me.btnMemory14.UseVisualStyleBackColor = True
        '
        'btnMemory13
        '
        Me.btnMemory13.Location = New System.Drawing.Point(458, 337)
        Me.btnMemory13.Margin = New System.Windows.Forms.Padding(1)
        Me.btnMemory13.Name = "btnMemory13"
        Me.btnMemory13.Size = New System.Drawing.Size(22, 22)
        Me.btnMemory13.TabIndex = 160
        Me.btnMemory13.Tag = "13"
        Me.btnMemory13.UseVisualStyleBackColor = True
        '
        'btnMemory12
        '
        Me.btnMemory12.Location = New System.Drawing.Point(458, 315)
        Me.btnMemory12.Margin = New System.Windows.Forms.Padding(1)
        Me.btnMemory12.Name = "btnMemory12"
        Me.btnMemory12.Size = New System.Drawing.Size(22, 22)
        Me.btnMemory12.TabIndex = 156
        Me.btnMemory12.Tag = "12"
        Me.btnMemory12.UseVisualStyleBackColor = True
        '
        'btnMemory11
        '
        Me.btnMemory11.Location = New System.Drawing.Point(458, 293)
        Me.btnMemory11.Margin = New System.Windows.Forms.Padding(1)
        Me.btnMemory11.Name = "btnMemory11"
        Me.btnMemory11.Size = New System.Drawing.Size(22, 22)
        Me.btnMemory11.TabIndex = 152
        Me.btnMemory11.Tag = "11"
        Me.btnMemory11.UseVisualStyleBackColor = True
        '
        'btnMemory10
        '
        Me.btnMemory10.Location = New System.Drawing.Point(458, 271)
        Me.btnMemory10.Margin = New System.Windows.Forms.Padding(1)
        Me.btnMemory10.Name = "btnMemory10"
        Me.btnMemory10.Size = New System.Drawing.Size(22, 22)
        Me.btnMemory10.TabIndex = 148
        Me.btnMemory10.Tag = "10"
        Me.btnMemory10.UseVisualStyleBackColor = True
        '
        'btnMemory9
        '
        Me.btnMemory9.Location = New System.Drawing.Point(458, 249)
        Me.btnMemory9.Margin = New System.Windows.Forms.Padding(1)
        Me.btnMemory9.Name = "btnMemory9"
        Me.btnMemory9.Size = New System.Drawing.Size(22, 22)
        Me.btnMemory9.TabIndex = 144
        Me.btnMemory9.Tag = "9"
        Me.btnMemory9.UseVisualStyleBackColor = True
        '
        'btnMemory8
        '
        Me.btnMemory8.Location = New System.Drawing.Point(458, 227)
        Me.btnMemory8.Margin = New System.Windows.Forms.Padding(1)
        Me.btnMemory8.Name = "btnMemory8"
        Me.btnMemory8.Size = New System.Drawing.Size(22, 22)
        Me.btnMemory8.TabIndex = 140
        Me.btnMemory8.Tag = "8"
        Me.btnMemory8.UseVisualStyleBackColor = True
        '
        'btnMemory7
        '
        Me.btnMemory7.Location = New System.Drawing.Point(458, 205)
        Me.btnMemory7.Margin = New System.Windows.Forms.Padding(1)
        Me.btnMemory7.Name = "btnMemory7"
        Me.btnMemory7.Size = New System.Drawing.Size(22, 22)
        Me.btnMemory7.TabIndex = 136
        Me.btnMemory7.Tag = "7"
        Me.btnMemory7.UseVisualStyleBackColor = True
        '
        'btnMemory6
        '
        Me.btnMemory6.Location = New System.Drawing.Point(458, 183)
        Me.btnMemory6.Margin = New System.Windows.Forms.Padding(1)
        Me.btnMemory6.Name = "btnMemory6"
        Me.btnMemory6.Size = New System.Drawing.Size(22, 22)
        Me.btnMemory6.TabIndex = 132
        Me.btnMemory6.Tag = "6"
        Me.btnMemory6.UseVisualStyleBackColor = True
        '
        'btnMemory5
        '
        Me.btnMemory5.Location = New System.Drawing.Point(458, 161)
        Me.btnMemory5.Margin = New System.Windows.Forms.Padding(1)
        Me.btnMemory5.Name = "btnMemory5"
        Me.btnMemory5.Size = New System.Drawing.Size(22, 22)
        Me.btnMemory5.TabIndex = 128
        Me.btnMemory5.Tag = "5"
        Me.btnMemory5.UseVisualStyleBackColor = True
        '
        'btnMemory4
        '
        Me.btnMemory4.Location = New System.Drawing.Point(458, 139)
        Me.btnMemory4.Margin = New System.Windows.Forms.Padding(1)
        Me.btnMemory4.Name = "btnMemory4"
        Me.btnMemory4.Size = New System.Drawing.Size(22, 22)
        Me.btnMemory4.TabIndex = 124
        Me.btnMemory4.Tag = "4"
        Me.btnMemory4.UseVisualStyleBackColor = True
        '
        'btnMemory3
        '
        Me.btnMemory3.Location = New System.Drawing.Point(458, 117)
        Me.btnMemory3.Margin = New System.Windows.Forms.Padding(1)
        Me.btnMemory3.Name = "btnMemory3"
        Me.btnMemory3.Size = New System.Drawing.Size(22, 22)
        Me.btnMemory3.TabIndex = 120
        Me.btnMemory3.Tag = "3"
        Me.btnMemory3.UseVisualStyleBackColor = True
        '
        'btnMemory2
        '
        Me.btnMemory2.Location = New System.Drawing.Point(458, 95)
        Me.btnMemory2.Margin = New System.Windows.Forms.Padding(1)
        Me.btnMemory2.Name = "btnMemory2"
        Me.btnMemory2.Size = New System.Drawing.Size(22, 22)
        Me.btnMemory2.TabIndex = 116
        Me.btnMemory2.Tag = "2"
        Me.btnMemory2.UseVisualStyleBackColor = True
        '
        'btnMemory1
        '
        Me.btnMemory1.Location = New System.Drawing.Point(458, 73)
        Me.btnMemory1.Margin = New System.Windows.Forms.Padding(1)
        Me.btnMemory1.Name = "btnMemory1"
        Me.btnMemory1.Size = New System.Drawing.Size(22, 22)
        Me.btnMemory1.TabIndex = 112
        Me.btnMemory1.Tag = "1"
        Me.btnMemory1.UseVisualStyleBackColor = True
        '
        'btnMemory0
        '
        Me.btnMemory0.Location = New System.Drawing.Point(458, 51)
        Me.btnMemory0.Margin = New System.Windows.Forms.Padding(1)
        Me.btnMemory0.Name = "btnMemory0"
        Me.btnMemory0.Size = New System.Drawing.Size(22, 22)
        Me.btnMemory0.TabIndex = 108
        Me.btnMemory0.Tag = "0"
        Me.btnMemory0.UseVisualStyleBackColor = True
        '
        'btnPreset
        '
        Me.btnPreset.Location = New System.Drawing.Point(458, 13)
        Me.btnPreset.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPreset.Name = "btnPreset"
        Me.btnPreset.Size = New System.Drawing.Size(22, 22)
        Me.btnPreset.TabIndex = 105
        Me.btnPreset.UseVisualStyleBackColor = True
        '
        'txtMemory15
        '
        Me.txtMemory15.Location = New System.Drawing.Point(416, 383)
        Me.txtMemory15.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemory15.Name = "txtMemory15"
        Me.txtMemory15.Size = New System.Drawing.Size(40, 20)
        Me.txtMemory15.TabIndex = 167
        Me.txtMemory15.Tag = "15"
        Me.txtMemory15.Text = "100"
        '
        'lblMemory15
        '
        Me.lblMemory15.AutoSize = True
        Me.lblMemory15.Location = New System.Drawing.Point(374, 386)
        Me.lblMemory15.Margin = New System.Windows.Forms.Padding(1)
        Me.lblMemory15.Name = "lblMemory15"
        Me.lblMemory15.Size = New System.Drawing.Size(31, 13)
        Me.lblMemory15.TabIndex = 166
        Me.lblMemory15.Text = "M16:"
        '
        'txtMemory14
        '
        Me.txtMemory14.Location = New System.Drawing.Point(416, 361)
        Me.txtMemory14.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemory14.Name = "txtMemory14"
        Me.txtMemory14.Size = New System.Drawing.Size(40, 20)
        Me.txtMemory14.TabIndex = 163
        Me.txtMemory14.Tag = "14"
        Me.txtMemory14.Text = "100"
        '
        'lblMemory14
        '
        Me.lblMemory14.AutoSize = True
        Me.lblMemory14.Location = New System.Drawing.Point(374, 364)
        Me.lblMemory14.Margin = New System.Windows.Forms.Padding(1)
        Me.lblMemory14.Name = "lblMemory14"
        Me.lblMemory14.Size = New System.Drawing.Size(31, 13)
        Me.lblMemory14.TabIndex = 162
        Me.lblMemory14.Text = "M15:"
        '
        'txtMemory13
        '
        Me.txtMemory13.Location = New System.Drawing.Point(416, 339)
        Me.txtMemory13.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemory13.Name = "txtMemory13"
        Me.txtMemory13.Size = New System.Drawing.Size(40, 20)
        Me.txtMemory13.TabIndex = 159
        Me.txtMemory13.Tag = "13"
        Me.txtMemory13.Text = "100"
        '
        'lblMemory13
        '
        Me.lblMemory13.AutoSize = True
        Me.lblMemory13.Location = New System.Drawing.Point(374, 342)
        Me.lblMemory13.Margin = New System.Windows.Forms.Padding(1)
        Me.lblMemory13.Name = "lblMemory13"
        Me.lblMemory13.Size = New System.Drawing.Size(31, 13)
        Me.lblMemory13.TabIndex = 158
        Me.lblMemory13.Text = "M14:"
        '
        'txtMemory12
        '
        Me.txtMemory12.Location = New System.Drawing.Point(416, 317)
        Me.txtMemory12.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemory12.Name = "txtMemory12"
        Me.txtMemory12.Size = New System.Drawing.Size(40, 20)
        Me.txtMemory12.TabIndex = 155
        Me.txtMemory12.Tag = "12"
        Me.txtMemory12.Text = "100"
        '
        'lblMemory12
        '
        Me.lblMemory12.AutoSize = True
        Me.lblMemory12.Location = New System.Drawing.Point(374, 320)
        Me.lblMemory12.Margin = New System.Windows.Forms.Padding(1)
        Me.lblMemory12.Name = "lblMemory12"
        Me.lblMemory12.Size = New System.Drawing.Size(31, 13)
        Me.lblMemory12.TabIndex = 154
        Me.lblMemory12.Text = "M13:"
        '
        'txtMemory11
        '
        Me.txtMemory11.Location = New System.Drawing.Point(416, 295)
        Me.txtMemory11.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemory11.Name = "txtMemory11"
        Me.txtMemory11.Size = New System.Drawing.Size(40, 20)
        Me.txtMemory11.TabIndex = 151
        Me.txtMemory11.Tag = "11"
        Me.txtMemory11.Text = "100"
        '
        'lblMemory11
        '
        Me.lblMemory11.AutoSize = True
        Me.lblMemory11.Location = New System.Drawing.Point(374, 298)
        Me.lblMemory11.Margin = New System.Windows.Forms.Padding(1)
        Me.lblMemory11.Name = "lblMemory11"
        Me.lblMemory11.Size = New System.Drawing.Size(31, 13)
        Me.lblMemory11.TabIndex = 150
        Me.lblMemory11.Text = "M12:"
        '
        'txtMemory10
        '
        Me.txtMemory10.Location = New System.Drawing.Point(416, 273)
        Me.txtMemory10.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemory10.Name = "txtMemory10"
        Me.txtMemory10.Size = New System.Drawing.Size(40, 20)
        Me.txtMemory10.TabIndex = 147
        Me.txtMemory10.Tag = "10"
        Me.txtMemory10.Text = "100"
        '
        'lblMemory10
        '
        Me.lblMemory10.AutoSize = True
        Me.lblMemory10.Location = New System.Drawing.Point(374, 276)
        Me.lblMemory10.Margin = New System.Windows.Forms.Padding(1)
        Me.lblMemory10.Name = "lblMemory10"
        Me.lblMemory10.Size = New System.Drawing.Size(31, 13)
        Me.lblMemory10.TabIndex = 146
        Me.lblMemory10.Text = "M11:"
        '
        'txtMemory9
        '
        Me.txtMemory9.Location = New System.Drawing.Point(416, 251)
        Me.txtMemory9.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemory9.Name = "txtMemory9"
        Me.txtMemory9.Size = New System.Drawing.Size(40, 20)
        Me.txtMemory9.TabIndex = 143
        Me.txtMemory9.Tag = "9"
        Me.txtMemory9.Text = "100"
        '
        'lblMemory9
        '
        Me.lblMemory9.AutoSize = True
        Me.lblMemory9.Location = New System.Drawing.Point(374, 254)
        Me.lblMemory9.Margin = New System.Windows.Forms.Padding(1)
        Me.lblMemory9.Name = "lblMemory9"
        Me.lblMemory9.Size = New System.Drawing.Size(31, 13)
        Me.lblMemory9.TabIndex = 142
        Me.lblMemory9.Text = "M10:"
        '
        'txtMemory8
        '
        Me.txtMemory8.Location = New System.Drawing.Point(416, 229)
        Me.txtMemory8.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemory8.Name = "txtMemory8"
        Me.txtMemory8.Size = New System.Drawing.Size(40, 20)
        Me.txtMemory8.TabIndex = 139
        Me.txtMemory8.Tag = "8"
        Me.txtMemory8.Text = "100"
        '
        'lblMemory8
        '
        Me.lblMemory8.AutoSize = True
        Me.lblMemory8.Location = New System.Drawing.Point(374, 232)
        Me.lblMemory8.Margin = New System.Windows.Forms.Padding(1)
        Me.lblMemory8.Name = "lblMemory8"
        Me.lblMemory8.Size = New System.Drawing.Size(25, 13)
        Me.lblMemory8.TabIndex = 138
        Me.lblMemory8.Text = "M9:"
        '
        'txtMemory7
        '
        Me.txtMemory7.Location = New System.Drawing.Point(416, 207)
        Me.txtMemory7.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemory7.Name = "txtMemory7"
        Me.txtMemory7.Size = New System.Drawing.Size(40, 20)
        Me.txtMemory7.TabIndex = 135
        Me.txtMemory7.Tag = "7"
        Me.txtMemory7.Text = "90"
        '
        'lblMemory7
        '
        Me.lblMemory7.AutoSize = True
        Me.lblMemory7.Location = New System.Drawing.Point(374, 210)
        Me.lblMemory7.Margin = New System.Windows.Forms.Padding(1)
        Me.lblMemory7.Name = "lblMemory7"
        Me.lblMemory7.Size = New System.Drawing.Size(25, 13)
        Me.lblMemory7.TabIndex = 134
        Me.lblMemory7.Text = "M8:"
        '
        'txtMemory6
        '
        Me.txtMemory6.Location = New System.Drawing.Point(416, 185)
        Me.txtMemory6.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemory6.Name = "txtMemory6"
        Me.txtMemory6.Size = New System.Drawing.Size(40, 20)
        Me.txtMemory6.TabIndex = 131
        Me.txtMemory6.Tag = "6"
        Me.txtMemory6.Text = "80"
        '
        'lblMemory6
        '
        Me.lblMemory6.AutoSize = True
        Me.lblMemory6.Location = New System.Drawing.Point(374, 188)
        Me.lblMemory6.Margin = New System.Windows.Forms.Padding(1)
        Me.lblMemory6.Name = "lblMemory6"
        Me.lblMemory6.Size = New System.Drawing.Size(25, 13)
        Me.lblMemory6.TabIndex = 130
        Me.lblMemory6.Text = "M7:"
        '
        'txtMemory5
        '
        Me.txtMemory5.Location = New System.Drawing.Point(416, 163)
        Me.txtMemory5.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemory5.Name = "txtMemory5"
        Me.txtMemory5.Size = New System.Drawing.Size(40, 20)
        Me.txtMemory5.TabIndex = 127
        Me.txtMemory5.Tag = "5"
        Me.txtMemory5.Text = "70"
        '
        'lblMemory5
        '
        Me.lblMemory5.AutoSize = True
        Me.lblMemory5.Location = New System.Drawing.Point(374, 166)
        Me.lblMemory5.Margin = New System.Windows.Forms.Padding(1)
        Me.lblMemory5.Name = "lblMemory5"
        Me.lblMemory5.Size = New System.Drawing.Size(25, 13)
        Me.lblMemory5.TabIndex = 126
        Me.lblMemory5.Text = "M6:"
        '
        'txtMemory4
        '
        Me.txtMemory4.Location = New System.Drawing.Point(416, 141)
        Me.txtMemory4.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemory4.Name = "txtMemory4"
        Me.txtMemory4.Size = New System.Drawing.Size(40, 20)
        Me.txtMemory4.TabIndex = 123
        Me.txtMemory4.Tag = "4"
        Me.txtMemory4.Text = "60"
        '
        'lblMemory4
        '
        Me.lblMemory4.AutoSize = True
        Me.lblMemory4.Location = New System.Drawing.Point(374, 144)
        Me.lblMemory4.Margin = New System.Windows.Forms.Padding(1)
        Me.lblMemory4.Name = "lblMemory4"
        Me.lblMemory4.Size = New System.Drawing.Size(25, 13)
        Me.lblMemory4.TabIndex = 122
        Me.lblMemory4.Text = "M5:"
        '
        'txtMemory3
        '
        Me.txtMemory3.Location = New System.Drawing.Point(416, 119)
        Me.txtMemory3.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemory3.Name = "txtMemory3"
        Me.txtMemory3.Size = New System.Drawing.Size(40, 20)
        Me.txtMemory3.TabIndex = 119
        Me.txtMemory3.Tag = "3"
        Me.txtMemory3.Text = "50"
        '
        'lblMemory3
        '
        Me.lblMemory3.AutoSize = True
        Me.lblMemory3.Location = New System.Drawing.Point(374, 122)
        Me.lblMemory3.Margin = New System.Windows.Forms.Padding(1)
        Me.lblMemory3.Name = "lblMemory3"
        Me.lblMemory3.Size = New System.Drawing.Size(25, 13)
        Me.lblMemory3.TabIndex = 118
        Me.lblMemory3.Text = "M4:"
        '
        'txtMemory2
        '
        Me.txtMemory2.Location = New System.Drawing.Point(416, 97)
        Me.txtMemory2.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemory2.Name = "txtMemory2"
        Me.txtMemory2.Size = New System.Drawing.Size(40, 20)
        Me.txtMemory2.TabIndex = 115
        Me.txtMemory2.Tag = "2"
        Me.txtMemory2.Text = "40"
        '
        'lblMemory2
        '
        Me.lblMemory2.AutoSize = True
        Me.lblMemory2.Location = New System.Drawing.Point(374, 100)
        Me.lblMemory2.Margin = New System.Windows.Forms.Padding(1)
        Me.lblMemory2.Name = "lblMemory2"
        Me.lblMemory2.Size = New System.Drawing.Size(25, 13)
        Me.lblMemory2.TabIndex = 114
        Me.lblMemory2.Text = "M3:"
        '
        'txtMemory1
        '
        Me.txtMemory1.Location = New System.Drawing.Point(416, 75)
    End Sub
    
End Class
