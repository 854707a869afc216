Partial Class frmDFDALI64Cfg
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'chkMap41
        '
        Me.chkMap41.UseVisualStyleBackColor = True
        '
        'txtNewAdd55
        '
        Me.txtNewAdd55.Location = New System.Drawing.Point(794, 193)
        Me.txtNewAdd55.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd55.MaxLength = 2
        Me.txtNewAdd55.Name = "txtNewAdd55"
        Me.txtNewAdd55.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd55.TabIndex = 578
        Me.txtNewAdd55.Tag = "55"
        Me.txtNewAdd55.Text = "56"
        Me.txtNewAdd55.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRemap44
        '
        Me.lblRemap44.AutoSize = True
        Me.lblRemap44.Location = New System.Drawing.Point(565, 317)
        Me.lblRemap44.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap44.Name = "lblRemap44"
        Me.lblRemap44.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap44.TabIndex = 533
        Me.lblRemap44.Text = "----->"
        '
        'lblRemap62
        '
        Me.lblRemap62.AutoSize = True
        Me.lblRemap62.Location = New System.Drawing.Point(764, 365)
        Me.lblRemap62.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap62.Name = "lblRemap62"
        Me.lblRemap62.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap62.TabIndex = 399
        Me.lblRemap62.Text = "----->"
        '
        'txtOldAdd40
        '
        Me.txtOldAdd40.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd40.Location = New System.Drawing.Point(539, 217)
        Me.txtOldAdd40.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd40.MaxLength = 2
        Me.txtOldAdd40.Name = "txtOldAdd40"
        Me.txtOldAdd40.ReadOnly = True
        Me.txtOldAdd40.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd40.TabIndex = 499
        Me.txtOldAdd40.Tag = "40"
        Me.txtOldAdd40.Text = "41"
        Me.txtOldAdd40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRemap52
        '
        Me.lblRemap52.AutoSize = True
        Me.lblRemap52.Location = New System.Drawing.Point(764, 125)
        Me.lblRemap52.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap52.Name = "lblRemap52"
        Me.lblRemap52.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap52.TabIndex = 562
        Me.lblRemap52.Text = "----->"
        '
        'chkMap47
        '
        Me.chkMap47.AutoSize = True
        Me.chkMap47.Location = New System.Drawing.Point(623, 389)
        Me.chkMap47.Name = "chkMap47"
        Me.chkMap47.Size = New System.Drawing.Size(15, 14)
        Me.chkMap47.TabIndex = 539
        Me.chkMap47.Tag = "47"
        Me.chkMap47.UseVisualStyleBackColor = True
        '
        'chkMap59
        '
        Me.chkMap59.AutoSize = True
        Me.chkMap59.Location = New System.Drawing.Point(822, 293)
        Me.chkMap59.Name = "chkMap59"
        Me.chkMap59.Size = New System.Drawing.Size(15, 14)
        Me.chkMap59.TabIndex = 430
        Me.chkMap59.Tag = "59"
        Me.chkMap59.UseVisualStyleBackColor = True
        '
        'chkMap40
        '
        Me.chkMap40.AutoSize = True
        Me.chkMap40.Location = New System.Drawing.Point(623, 221)
        Me.chkMap40.Name = "chkMap40"
        Me.chkMap40.Size = New System.Drawing.Size(15, 14)
        Me.chkMap40.TabIndex = 502
        Me.chkMap40.Tag = "40"
        Me.chkMap40.UseVisualStyleBackColor = True
        '
        'chkMap55
        '
        Me.chkMap55.AutoSize = True
        Me.chkMap55.Location = New System.Drawing.Point(822, 197)
        Me.chkMap55.Name = "chkMap55"
        Me.chkMap55.Size = New System.Drawing.Size(15, 14)
        Me.chkMap55.TabIndex = 579
        Me.chkMap55.Tag = "55"
        Me.chkMap55.UseVisualStyleBackColor = True
        '
        'btnOn44
        '
        Me.btnOn44.Location = New System.Drawing.Point(515, 312)
        Me.btnOn44.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn44.Name = "btnOn44"
        Me.btnOn44.Size = New System.Drawing.Size(22, 22)
        Me.btnOn44.TabIndex = 519
        Me.btnOn44.Tag = "44"
        Me.btnOn44.Text = "|"
        Me.btnOn44.UseVisualStyleBackColor = True
        '
        'btnOff61
        '
        Me.btnOff61.Location = New System.Drawing.Point(690, 336)
        Me.btnOff61.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff61.Name = "btnOff61"
        Me.btnOff61.Size = New System.Drawing.Size(22, 22)
        Me.btnOff61.TabIndex = 436
        Me.btnOff61.Tag = "61"
        Me.btnOff61.Text = "0"
        Me.btnOff61.UseVisualStyleBackColor = True
        '
        'txtNewAdd40
        '
        Me.txtNewAdd40.Location = New System.Drawing.Point(595, 217)
        Me.txtNewAdd40.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd40.MaxLength = 2
        Me.txtNewAdd40.Name = "txtNewAdd40"
        Me.txtNewAdd40.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd40.TabIndex = 501
        Me.txtNewAdd40.Tag = "40"
        Me.txtNewAdd40.Text = "41"
        Me.txtNewAdd40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOn52
        '
        Me.btnOn52.Location = New System.Drawing.Point(714, 120)
        Me.btnOn52.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn52.Name = "btnOn52"
        Me.btnOn52.Size = New System.Drawing.Size(22, 22)
        Me.btnOn52.TabIndex = 560
        Me.btnOn52.Tag = "52"
        Me.btnOn52.Text = "|"
        Me.btnOn52.UseVisualStyleBackColor = True
        '
        'lblRemap47
        '
        Me.lblRemap47.AutoSize = True
        Me.lblRemap47.Location = New System.Drawing.Point(565, 389)
        Me.lblRemap47.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap47.Name = "lblRemap47"
        Me.lblRemap47.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap47.TabIndex = 538
        Me.lblRemap47.Text = "----->"
        '
        'lblRemap59
        '
        Me.lblRemap59.AutoSize = True
        Me.lblRemap59.Location = New System.Drawing.Point(764, 293)
        Me.lblRemap59.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap59.Name = "lblRemap59"
        Me.lblRemap59.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap59.TabIndex = 427
        Me.lblRemap59.Text = "----->"
        '
        'lblRemap40
        '
        Me.lblRemap40.AutoSize = True
        Me.lblRemap40.Location = New System.Drawing.Point(565, 221)
        Me.lblRemap40.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap40.Name = "lblRemap40"
        Me.lblRemap40.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap40.TabIndex = 500
        Me.lblRemap40.Text = "----->"
        '
        'lblRemap55
        '
        Me.lblRemap55.AutoSize = True
        Me.lblRemap55.Location = New System.Drawing.Point(764, 197)
        Me.lblRemap55.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap55.Name = "lblRemap55"
        Me.lblRemap55.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap55.TabIndex = 577
        Me.lblRemap55.Text = "----->"
        '
        'btnOff44
        '
        Me.btnOff44.Location = New System.Drawing.Point(491, 312)
        Me.btnOff44.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff44.Name = "btnOff44"
        Me.btnOff44.Size = New System.Drawing.Size(22, 22)
        Me.btnOff44.TabIndex = 518
        Me.btnOff44.Tag = "44"
        Me.btnOff44.Text = "0"
        Me.btnOff44.UseVisualStyleBackColor = True
        '
        'txtOldAdd61
        '
        Me.txtOldAdd61.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd61.Location = New System.Drawing.Point(738, 337)
        Me.txtOldAdd61.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd61.MaxLength = 2
        Me.txtOldAdd61.Name = "txtOldAdd61"
        Me.txtOldAdd61.ReadOnly = True
        Me.txtOldAdd61.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd61.TabIndex = 407
        Me.txtOldAdd61.Tag = "61"
        Me.txtOldAdd61.Text = "62"
        Me.txtOldAdd61.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOn40
        '
        Me.btnOn40.Location = New System.Drawing.Point(515, 216)
        Me.btnOn40.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn40.Name = "btnOn40"
        Me.btnOn40.Size = New System.Drawing.Size(22, 22)
        Me.btnOn40.TabIndex = 498
        Me.btnOn40.Tag = "40"
        Me.btnOn40.Text = "|"
        Me.btnOn40.UseVisualStyleBackColor = True
        '
        'btnOff52
        '
        Me.btnOff52.Location = New System.Drawing.Point(690, 120)
        Me.btnOff52.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff52.Name = "btnOff52"
        Me.btnOff52.Size = New System.Drawing.Size(22, 22)
        Me.btnOff52.TabIndex = 559
        Me.btnOff52.Tag = "52"
        Me.btnOff52.Text = "0"
        Me.btnOff52.UseVisualStyleBackColor = True
        '
        'btnOff47
        '
        Me.btnOff47.Location = New System.Drawing.Point(491, 384)
        Me.btnOff47.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff47.Name = "btnOff47"
        Me.btnOff47.Size = New System.Drawing.Size(22, 22)
        Me.btnOff47.TabIndex = 535
        Me.btnOff47.Tag = "47"
        Me.btnOff47.Text = "0"
        Me.btnOff47.UseVisualStyleBackColor = True
        '
        'btnOff59
        '
        Me.btnOff59.Location = New System.Drawing.Point(690, 288)
        Me.btnOff59.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff59.Name = "btnOff59"
        Me.btnOff59.Size = New System.Drawing.Size(22, 22)
        Me.btnOff59.TabIndex = 424
        Me.btnOff59.Tag = "59"
        Me.btnOff59.Text = "0"
        Me.btnOff59.UseVisualStyleBackColor = True
        '
        'btnOff40
        '
        Me.btnOff40.Location = New System.Drawing.Point(491, 216)
        Me.btnOff40.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff40.Name = "btnOff40"
        Me.btnOff40.Size = New System.Drawing.Size(22, 22)
        Me.btnOff40.TabIndex = 497
        Me.btnOff40.Tag = "40"
        Me.btnOff40.Text = "0"
        Me.btnOff40.UseVisualStyleBackColor = True
        '
        'btnOff55
        '
        Me.btnOff55.Location = New System.Drawing.Point(690, 192)
        Me.btnOff55.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff55.Name = "btnOff55"
        Me.btnOff55.Size = New System.Drawing.Size(22, 22)
        Me.btnOff55.TabIndex = 575
        Me.btnOff55.Tag = "55"
        Me.btnOff55.Text = "0"
        Me.btnOff55.UseVisualStyleBackColor = True
        '
        'btnOn46
        '
        Me.btnOn46.Location = New System.Drawing.Point(515, 360)
        Me.btnOn46.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn46.Name = "btnOn46"
        Me.btnOn46.Size = New System.Drawing.Size(22, 22)
        Me.btnOn46.TabIndex = 525
        Me.btnOn46.Tag = "46"
        Me.btnOn46.Text = "|"
        Me.btnOn46.UseVisualStyleBackColor = True
        '
        'txtOldAdd59
        '
        Me.txtOldAdd59.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd59.Location = New System.Drawing.Point(738, 289)
        Me.txtOldAdd59.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd59.MaxLength = 2
        Me.txtOldAdd59.Name = "txtOldAdd59"
        Me.txtOldAdd59.ReadOnly = True
        Me.txtOldAdd59.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd59.TabIndex = 428
        Me.txtOldAdd59.Tag = "59"
        Me.txtOldAdd59.Text = "60"
        Me.txtOldAdd59.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOn45
        '
        Me.btnOn45.Location = New System.Drawing.Point(515, 336)
        Me.btnOn45.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn45.Name = "btnOn45"
        Me.btnOn45.Size = New System.Drawing.Size(22, 22)
        Me.btnOn45.TabIndex = 391
        Me.btnOn45.Tag = "45"
        Me.btnOn45.Text = "|"
        Me.btnOn45.UseVisualStyleBackColor = True
        '
        'btnOn54
        '
        Me.btnOn54.Location = New System.Drawing.Point(714, 168)
        Me.btnOn54.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn54.Name = "btnOn54"
        Me.btnOn54.Size = New System.Drawing.Size(22, 22)
        Me.btnOn54.TabIndex = 396
        Me.btnOn54.Tag = "54"
        Me.btnOn54.Text = "|"
        Me.btnOn54.UseVisualStyleBackColor = True
        '
        'txtOldAdd47
        '
        Me.txtOldAdd47.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd47.Location = New System.Drawing.Point(539, 385)
        Me.txtOldAdd47.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd47.MaxLength = 2
        Me.txtOldAdd47.Name = "txtOldAdd47"
        Me.txtOldAdd47.ReadOnly = True
        Me.txtOldAdd47.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd47.TabIndex = 413
        Me.txtOldAdd47.Tag = "47"
        Me.txtOldAdd47.Text = "48"
        Me.txtOldAdd47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOldAdd55
        '
        Me.txtOldAdd55.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd55.Location = New System.Drawing.Point(738, 193)
        Me.txtOldAdd55.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd55.MaxLength = 2
        Me.txtOldAdd55.Name = "txtOldAdd55"
        Me.txtOldAdd55.ReadOnly = True
        Me.txtOldAdd55.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd55.TabIndex = 415
        Me.txtOldAdd55.Tag = "55"
        Me.txtOldAdd55.Text = "56"
        Me.txtOldAdd55.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnAllOn0
        '
        Me.btnAllOn0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAllOn0.Location = New System.Drawing.Point(4, 36)
        Me.btnAllOn0.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAllOn0.Name = "btnAllOn0"
        Me.btnAllOn0.Size = New System.Drawing.Size(30, 30)
        Me.btnAllOn0.TabIndex = 12
        Me.btnAllOn0.Text = "|"
        Me.btnAllOn0.UseVisualStyleBackColor = True
        '
        'btnAllOff0
        '
        Me.btnAllOff0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAllOff0.Location = New System.Drawing.Point(4, 4)
        Me.btnAllOff0.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAllOff0.Name = "btnAllOff0"
        Me.btnAllOff0.Size = New System.Drawing.Size(30, 30)
        Me.btnAllOff0.TabIndex = 12
        Me.btnAllOff0.Text = "0"
        Me.btnAllOff0.UseVisualStyleBackColor = True
        '
        'txtOldAdd31
        '
        Me.txtOldAdd31.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd31.Location = New System.Drawing.Point(300, 385)
        Me.txtOldAdd31.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd31.MaxLength = 2
        Me.txtOldAdd31.Name = "txtOldAdd31"
        Me.txtOldAdd31.ReadOnly = True
        Me.txtOldAdd31.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd31.TabIndex = 11
        Me.txtOldAdd31.Tag = "31"
        Me.txtOldAdd31.Text = "32"
        Me.txtOldAdd31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNewAdd28
        '
        Me.txtNewAdd28.Location = New System.Drawing.Point(356, 313)
        Me.txtNewAdd28.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd28.MaxLength = 2
        Me.txtNewAdd28.Name = "txtNewAdd28"
        Me.txtNewAdd28.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd28.TabIndex = 3
        Me.txtNewAdd28.Tag = "28"
        Me.txtNewAdd28.Text = "29"
        Me.txtNewAdd28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOn29
        '
        Me.btnOn29.Location = New System.Drawing.Point(276, 336)
        Me.btnOn29.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn29.Name = "btnOn29"
        Me.btnOn29.Size = New System.Drawing.Size(22, 22)
        Me.btnOn29.TabIndex = 1
        Me.btnOn29.Tag = "29"
        Me.btnOn29.Text = "|"
        Me.btnOn29.UseVisualStyleBackColor = True
        '
        'btnOff16
        '
        Me.btnOff16.Location = New System.Drawing.Point(252, 24)
        Me.btnOff16.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff16.Name = "btnOff16"
        Me.btnOff16.Size = New System.Drawing.Size(22, 22)
        Me.btnOff16.TabIndex = 0
        Me.btnOff16.Tag = "16"
        Me.btnOff16.Text = "0"
        Me.btnOff16.UseVisualStyleBackColor = True
        '
        'btnOn30
        '
        Me.btnOn30.Location = New System.Drawing.Point(276, 360)
        Me.btnOn30.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn30.Name = "btnOn30"
        Me.btnOn30.Size = New System.Drawing.Size(22, 22)
        Me.btnOn30.TabIndex = 1
        Me.btnOn30.Tag = "30"
        Me.btnOn30.Text = "|"
        Me.btnOn30.UseVisualStyleBackColor = True
        '
        'btnOn16
        '
        Me.btnOn16.Location = New System.Drawing.Point(276, 24)
        Me.btnOn16.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn16.Name = "btnOn16"
        Me.btnOn16.Size = New System.Drawing.Size(22, 22)
        Me.btnOn16.TabIndex = 1
        Me.btnOn16.Tag = "16"
        Me.btnOn16.Text = "|"
        Me.btnOn16.UseVisualStyleBackColor = True
        '
        'btnOff24
        '
        Me.btnOff24.Location = New System.Drawing.Point(252, 216)
        Me.btnOff24.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff24.Name = "btnOff24"
        Me.btnOff24.Size = New System.Drawing.Size(22, 22)
        Me.btnOff24.TabIndex = 0
        Me.btnOff24.Tag = "24"
        Me.btnOff24.Text = "0"
        Me.btnOff24.UseVisualStyleBackColor = True
        '
        'lblRemap16
        '
        Me.lblRemap16.AutoSize = True
        Me.lblRemap16.Location = New System.Drawing.Point(326, 29)
        Me.lblRemap16.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap16.Name = "lblRemap16"
        Me.lblRemap16.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap16.TabIndex = 2
        Me.lblRemap16.Text = "----->"
        '
        'btnOff31
        '
        Me.btnOff31.Location = New System.Drawing.Point(252, 384)
        Me.btnOff31.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff31.Name = "btnOff31"
        Me.btnOff31.Size = New System.Drawing.Size(22, 22)
        Me.btnOff31.TabIndex = 0
        Me.btnOff31.Tag = "31"
        Me.btnOff31.Text = "0"
        Me.btnOff31.UseVisualStyleBackColor = True
        '
        'txtNewAdd16
        '
        Me.txtNewAdd16.Location = New System.Drawing.Point(356, 25)
        Me.txtNewAdd16.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd16.MaxLength = 2
        Me.txtNewAdd16.Name = "txtNewAdd16"
        Me.txtNewAdd16.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd16.TabIndex = 3
        Me.txtNewAdd16.Tag = "16"
        Me.txtNewAdd16.Text = "17"
        Me.txtNewAdd16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOn24
        '
        Me.btnOn24.Location = New System.Drawing.Point(276, 216)
        Me.btnOn24.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn24.Name = "btnOn24"
        Me.btnOn24.Size = New System.Drawing.Size(22, 22)
        Me.btnOn24.TabIndex = 1
        Me.btnOn24.Tag = "24"
        Me.btnOn24.Text = "|"
        Me.btnOn24.UseVisualStyleBackColor = True
        '
        'chkMap16
        '
        Me.chkMap16.AutoSize = True
        Me.chkMap16.Location = New System.Drawing.Point(384, 29)
        Me.chkMap16.Name = "chkMap16"
        Me.chkMap16.Size = New System.Drawing.Size(15, 14)
        Me.chkMap16.TabIndex = 4
        Me.chkMap16.Tag = "16"
        Me.chkMap16.UseVisualStyleBackColor = True
        '
        'btnOff28
        '
        Me.btnOff28.Location = New System.Drawing.Point(252, 312)
        Me.btnOff28.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff28.Name = "btnOff28"
        Me.btnOff28.Size = New System.Drawing.Size(22, 22)
        Me.btnOff28.TabIndex = 0
        Me.btnOff28.Tag = "28"
        Me.btnOff28.Text = "0"
        Me.btnOff28.UseVisualStyleBackColor = True
        '
        'txtOldAdd16
        '
        Me.txtOldAdd16.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd16.Location = New System.Drawing.Point(300, 25)
        Me.txtOldAdd16.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd16.MaxLength = 2
        Me.txtOldAdd16.Name = "txtOldAdd16"
        Me.txtOldAdd16.ReadOnly = True
        Me.txtOldAdd16.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd16.TabIndex = 11
        Me.txtOldAdd16.Tag = "16"
        Me.txtOldAdd16.Text = "17"
        Me.txtOldAdd16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRemap24
        '
        Me.lblRemap24.AutoSize = True
        Me.lblRemap24.Location = New System.Drawing.Point(326, 221)
        Me.lblRemap24.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap24.Name = "lblRemap24"
        Me.lblRemap24.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap24.TabIndex = 2
        Me.lblRemap24.Text = "----->"
        '
        'chkMap17
        '
        Me.chkMap17.AutoSize = True
        Me.chkMap17.Location = New System.Drawing.Point(384, 53)
        Me.chkMap17.Name = "chkMap17"
        Me.chkMap17.Size = New System.Drawing.Size(15, 14)
        Me.chkMap17.TabIndex = 4
        Me.chkMap17.Tag = "17"
        Me.chkMap17.UseVisualStyleBackColor = True
        '
        'lblRemap31
        '
        Me.lblRemap31.AutoSize = True
        Me.lblRemap31.Location = New System.Drawing.Point(326, 389)
        Me.lblRemap31.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap31.Name = "lblRemap31"
        Me.lblRemap31.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap31.TabIndex = 2
        Me.lblRemap31.Text = "----->"
        '
        'txtNewAdd17
        '
        Me.txtNewAdd17.Location = New System.Drawing.Point(356, 49)
        Me.txtNewAdd17.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd17.MaxLength = 2
        Me.txtNewAdd17.Name = "txtNewAdd17"
        Me.txtNewAdd17.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd17.TabIndex = 3
        Me.txtNewAdd17.Tag = "17"
        Me.txtNewAdd17.Text = "18"
        Me.txtNewAdd17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNewAdd24
        '
        Me.txtNewAdd24.Location = New System.Drawing.Point(356, 217)
        Me.txtNewAdd24.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd24.MaxLength = 2
        Me.txtNewAdd24.Name = "txtNewAdd24"
        Me.txtNewAdd24.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd24.TabIndex = 3
        Me.txtNewAdd24.Tag = "24"
        Me.txtNewAdd24.Text = "25"
        Me.txtNewAdd24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRemap17
        '
        Me.lblRemap17.AutoSize = True
        Me.lblRemap17.Location = New System.Drawing.Point(326, 53)
        Me.lblRemap17.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap17.Name = "lblRemap17"
        Me.lblRemap17.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap17.TabIndex = 2
        Me.lblRemap17.Text = "----->"
        '
        'btnOn28
        '
        Me.btnOn28.Location = New System.Drawing.Point(276, 312)
        Me.btnOn28.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn28.Name = "btnOn28"
        Me.btnOn28.Size = New System.Drawing.Size(22, 22)
        Me.btnOn28.TabIndex = 1
        Me.btnOn28.Tag = "28"
        Me.btnOn28.Text = "|"
        Me.btnOn28.UseVisualStyleBackColor = True
        '
        'btnOn17
        '
        Me.btnOn17.Location = New System.Drawing.Point(276, 48)
        Me.btnOn17.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn17.Name = "btnOn17"
        Me.btnOn17.Size = New System.Drawing.Size(22, 22)
        Me.btnOn17.TabIndex = 1
        Me.btnOn17.Tag = "17"
        Me.btnOn17.Text = "|"
        Me.btnOn17.UseVisualStyleBackColor = True
        '
        'chkMap24
        '
        Me.chkMap24.AutoSize = True
        Me.chkMap24.Location = New System.Drawing.Point(384, 221)
        Me.chkMap24.Name = "chkMap24"
        Me.chkMap24.Size = New System.Drawing.Size(15, 14)
        Me.chkMap24.TabIndex = 4
        Me.chkMap24.Tag = "24"
        Me.chkMap24.UseVisualStyleBackColor = True
        '
        'btnOff17
        '
        Me.btnOff17.Location = New System.Drawing.Point(252, 48)
        Me.btnOff17.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff17.Name = "btnOff17"
        Me.btnOff17.Size = New System.Drawing.Size(22, 22)
        Me.btnOff17.TabIndex = 0
        Me.btnOff17.Tag = "17"
        Me.btnOff17.Text = "0"
        Me.btnOff17.UseVisualStyleBackColor = True
        '
        'chkMap31
        '
        Me.chkMap31.AutoSize = True
        Me.chkMap31.Location = New System.Drawing.Point(384, 389)
        Me.chkMap31.Name = "chkMap31"
        Me.chkMap31.Size = New System.Drawing.Size(15, 14)
        Me.chkMap31.TabIndex = 4
        Me.chkMap31.Tag = "31"
        Me.chkMap31.UseVisualStyleBackColor = True
        '
        'txtOldAdd17
        '
        Me.txtOldAdd17.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd17.Location = New System.Drawing.Point(300, 49)
        Me.txtOldAdd17.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd17.MaxLength = 2
        Me.txtOldAdd17.Name = "txtOldAdd17"
        Me.txtOldAdd17.ReadOnly = True
        Me.txtOldAdd17.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd17.TabIndex = 11
        Me.txtOldAdd17.Tag = "17"
        Me.txtOldAdd17.Text = "18"
        Me.txtOldAdd17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOldAdd24
        '
        Me.txtOldAdd24.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd24.Location = New System.Drawing.Point(300, 217)
        Me.txtOldAdd24.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd24.MaxLength = 2
        Me.txtOldAdd24.Name = "txtOldAdd24"
        Me.txtOldAdd24.ReadOnly = True
        Me.txtOldAdd24.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd24.TabIndex = 11
        Me.txtOldAdd24.Tag = "24"
        Me.txtOldAdd24.Text = "25"
        Me.txtOldAdd24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRemap18
        '
        Me.lblRemap18.AutoSize = True
        Me.lblRemap18.Location = New System.Drawing.Point(326, 77)
        Me.lblRemap18.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap18.Name = "lblRemap18"
        Me.lblRemap18.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap18.TabIndex = 2
        Me.lblRemap18.Text = "----->"
        '
        'lblRemap28
        '
        Me.lblRemap28.AutoSize = True
        Me.lblRemap28.Location = New System.Drawing.Point(326, 317)
        Me.lblRemap28.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap28.Name = "lblRemap28"
        Me.lblRemap28.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap28.TabIndex = 2
        Me.lblRemap28.Text = "----->"
        '
        'txtNewAdd18
        '
        Me.txtNewAdd18.Location = New System.Drawing.Point(356, 73)
        Me.txtNewAdd18.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd18.MaxLength = 2
        Me.txtNewAdd18.Name = "txtNewAdd18"
        Me.txtNewAdd18.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd18.TabIndex = 3
        Me.txtNewAdd18.Tag = "18"
        Me.txtNewAdd18.Text = "19"
        Me.txtNewAdd18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkMap25
        '
        Me.chkMap25.AutoSize = True
        Me.chkMap25.Location = New System.Drawing.Point(384, 245)
        Me.chkMap25.Name = "chkMap25"
        Me.chkMap25.Size = New System.Drawing.Size(15, 14)
        Me.chkMap25.TabIndex = 4
        Me.chkMap25.Tag = "25"
        Me.chkMap25.UseVisualStyleBackColor = True
        '
        'btnOn18
        '
        Me.btnOn18.Location = New System.Drawing.Point(276, 72)
        Me.btnOn18.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn18.Name = "btnOn18"
        Me.btnOn18.Size = New System.Drawing.Size(22, 22)
        Me.btnOn18.TabIndex = 1
        Me.btnOn18.Tag = "18"
        Me.btnOn18.Text = "|"
        Me.btnOn18.UseVisualStyleBackColor = True
        '
        'txtNewAdd31
        '
        Me.txtNewAdd31.Location = New System.Drawing.Point(356, 385)
        Me.txtNewAdd31.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd31.MaxLength = 2
        Me.txtNewAdd31.Name = "txtNewAdd31"
        Me.txtNewAdd31.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd31.TabIndex = 3
        Me.txtNewAdd31.Tag = "31"
        Me.txtNewAdd31.Text = "32"
        Me.txtNewAdd31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkMap18
        '
        Me.chkMap18.AutoSize = True
        Me.chkMap18.Location = New System.Drawing.Point(384, 77)
        Me.chkMap18.Name = "chkMap18"
        Me.chkMap18.Size = New System.Drawing.Size(15, 14)
        Me.chkMap18.TabIndex = 4
        Me.chkMap18.Tag = "18"
        Me.chkMap18.UseVisualStyleBackColor = True
        '
        'txtNewAdd25
        '
        Me.txtNewAdd25.Location = New System.Drawing.Point(356, 241)
        Me.txtNewAdd25.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd25.MaxLength = 2
        Me.txtNewAdd25.Name = "txtNewAdd25"
        Me.txtNewAdd25.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd25.TabIndex = 3
        Me.txtNewAdd25.Tag = "25"
        Me.txtNewAdd25.Text = "26"
        Me.txtNewAdd25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOff18
        '
        Me.btnOff18.Location = New System.Drawing.Point(252, 72)
        Me.btnOff18.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff18.Name = "btnOff18"
        Me.btnOff18.Size = New System.Drawing.Size(22, 22)
        Me.btnOff18.TabIndex = 0
        Me.btnOff18.Tag = "18"
        Me.btnOff18.Text = "0"
        Me.btnOff18.UseVisualStyleBackColor = True
        '
        'txtOldAdd18
        '
        Me.txtOldAdd18.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd18.Location = New System.Drawing.Point(300, 73)
        Me.txtOldAdd18.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd18.MaxLength = 2
        Me.txtOldAdd18.Name = "txtOldAdd18"
        Me.txtOldAdd18.ReadOnly = True
        Me.txtOldAdd18.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd18.TabIndex = 11
        Me.txtOldAdd18.Tag = "18"
        Me.txtOldAdd18.Text = "19"
        Me.txtOldAdd18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRemap25
        '
        Me.lblRemap25.AutoSize = True
        Me.lblRemap25.Location = New System.Drawing.Point(326, 245)
        Me.lblRemap25.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap25.Name = "lblRemap25"
        Me.lblRemap25.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap25.TabIndex = 2
        Me.lblRemap25.Text = "----->"
        '
        'btnOn19
        '
        Me.btnOn19.Location = New System.Drawing.Point(276, 96)
        Me.btnOn19.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn19.Name = "btnOn19"
        Me.btnOn19.Size = New System.Drawing.Size(22, 22)
        Me.btnOn19.TabIndex = 1
        Me.btnOn19.Tag = "19"
        Me.btnOn19.Text = "|"
        Me.btnOn19.UseVisualStyleBackColor = True
        '
        'btnOn31
        '
        Me.btnOn31.Location = New System.Drawing.Point(276, 384)
        Me.btnOn31.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn31.Name = "btnOn31"
        Me.btnOn31.Size = New System.Drawing.Size(22, 22)
        Me.btnOn31.TabIndex = 1
        Me.btnOn31.Tag = "31"
        Me.btnOn31.Text = "|"
        Me.btnOn31.UseVisualStyleBackColor = True
        '
        'txtNewAdd19
        '
        Me.txtNewAdd19.Location = New System.Drawing.Point(356, 97)
        Me.txtNewAdd19.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd19.MaxLength = 2
        Me.txtNewAdd19.Name = "txtNewAdd19"
        Me.txtNewAdd19.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd19.TabIndex = 3
        Me.txtNewAdd19.Tag = "19"
        Me.txtNewAdd19.Text = "20"
        Me.txtNewAdd19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOn25
        '
        Me.btnOn25.Location = New System.Drawing.Point(276, 240)
        Me.btnOn25.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn25.Name = "btnOn25"
        Me.btnOn25.Size = New System.Drawing.Size(22, 22)
        Me.btnOn25.TabIndex = 1
        Me.btnOn25.Tag = "25"
        Me.btnOn25.Text = "|"
        Me.btnOn25.UseVisualStyleBackColor = True
        '
        'chkMap19
        '
        Me.chkMap19.AutoSize = True
        Me.chkMap19.Location = New System.Drawing.Point(384, 101)
        Me.chkMap19.Name = "chkMap19"
        Me.chkMap19.Size = New System.Drawing.Size(15, 14)
        Me.chkMap19.TabIndex = 4
        Me.chkMap19.Tag = "19"
        Me.chkMap19.UseVisualStyleBackColor = True
        '
        'chkMap28
        '
        Me.chkMap28.AutoSize = True
        Me.chkMap28.Location = New System.Drawing.Point(384, 317)
        Me.chkMap28.Name = "chkMap28"
        Me.chkMap28.Size = New System.Drawing.Size(15, 14)
        Me.chkMap28.TabIndex = 4
        Me.chkMap28.Tag = "28"
        Me.chkMap28.UseVisualStyleBackColor = True
        '
        'lblRemap19
        '
        Me.lblRemap19.AutoSize = True
        Me.lblRemap19.Location = New System.Drawing.Point(326, 101)
        Me.lblRemap19.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap19.Name = "lblRemap19"
        Me.lblRemap19.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap19.TabIndex = 2
        Me.lblRemap19.Text = "----->"
        '
        'btnOff25
        '
        Me.btnOff25.Location = New System.Drawing.Point(252, 240)
        Me.btnOff25.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff25.Name = "btnOff25"
        Me.btnOff25.Size = New System.Drawing.Size(22, 22)
        Me.btnOff25.TabIndex = 0
        Me.btnOff25.Tag = "25"
        Me.btnOff25.Text = "0"
        Me.btnOff25.UseVisualStyleBackColor = True
        '
        'btnOff19
        '
        Me.btnOff19.Location = New System.Drawing.Point(252, 96)
        Me.btnOff19.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff19.Name = "btnOff19"
        Me.btnOff19.Size = New System.Drawing.Size(22, 22)
        Me.btnOff19.TabIndex = 0
        Me.btnOff19.Tag = "19"
        Me.btnOff19.Text = "0"
        Me.btnOff19.UseVisualStyleBackColor = True
        '
        'txtOldAdd30
        '
        Me.txtOldAdd30.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd30.Location = New System.Drawing.Point(300, 361)
        Me.txtOldAdd30.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd30.MaxLength = 2
        Me.txtOldAdd30.Name = "txtOldAdd30"
        Me.txtOldAdd30.ReadOnly = True
        Me.txtOldAdd30.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd30.TabIndex = 11
        Me.txtOldAdd30.Tag = "30"
        Me.txtOldAdd30.Text = "31"
        Me.txtOldAdd30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOldAdd19
        '
        Me.txtOldAdd19.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd19.Location = New System.Drawing.Point(300, 97)
        Me.txtOldAdd19.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd19.MaxLength = 2
        Me.txtOldAdd19.Name = "txtOldAdd19"
        Me.txtOldAdd19.ReadOnly = True
        Me.txtOldAdd19.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd19.TabIndex = 11
        Me.txtOldAdd19.Tag = "19"
        Me.txtOldAdd19.Text = "20"
        Me.txtOldAdd19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOldAdd25
        '
        Me.txtOldAdd25.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd25.Location = New System.Drawing.Point(300, 241)
        Me.txtOldAdd25.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd25.MaxLength = 2
        Me.txtOldAdd25.Name = "txtOldAdd25"
        Me.txtOldAdd25.ReadOnly = True
        Me.txtOldAdd25.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd25.TabIndex = 11
        Me.txtOldAdd25.Tag = "25"
        Me.txtOldAdd25.Text = "26"
        Me.txtOldAdd25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOldAdd21
        '
        Me.txtOldAdd21.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd21.Location = New System.Drawing.Point(300, 145)
        Me.txtOldAdd21.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd21.MaxLength = 2
        Me.txtOldAdd21.Name = "txtOldAdd21"
        Me.txtOldAdd21.ReadOnly = True
        Me.txtOldAdd21.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd21.TabIndex = 11
        Me.txtOldAdd21.Tag = "21"
        Me.txtOldAdd21.Text = "22"
        Me.txtOldAdd21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOldAdd28
        '
        Me.txtOldAdd28.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd28.Location = New System.Drawing.Point(300, 313)
        Me.txtOldAdd28.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd28.MaxLength = 2
        Me.txtOldAdd28.Name = "txtOldAdd28"
        Me.txtOldAdd28.ReadOnly = True
        Me.txtOldAdd28.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd28.TabIndex = 11
        Me.txtOldAdd28.Tag = "28"
        Me.txtOldAdd28.Text = "29"
        Me.txtOldAdd28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOff21
        '
        Me.btnOff21.Location = New System.Drawing.Point(252, 144)
        Me.btnOff21.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff21.Name = "btnOff21"
        Me.btnOff21.Size = New System.Drawing.Size(22, 22)
        Me.btnOff21.TabIndex = 0
        Me.btnOff21.Tag = "21"
        Me.btnOff21.Text = "0"
        Me.btnOff21.UseVisualStyleBackColor = True
        '
        'lblRemap26
        '
        Me.lblRemap26.AutoSize = True
        Me.lblRemap26.Location = New System.Drawing.Point(326, 269)
        Me.lblRemap26.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap26.Name = "lblRemap26"
        Me.lblRemap26.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap26.TabIndex = 2
        Me.lblRemap26.Text = "----->"
        '
        'lblRemap22
        '
        Me.lblRemap22.AutoSize = True
        Me.lblRemap22.Location = New System.Drawing.Point(326, 173)
        Me.lblRemap22.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap22.Name = "lblRemap22"
        Me.lblRemap22.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap22.TabIndex = 2
        Me.lblRemap22.Text = "----->"
        '
        'btnOff30
        '
        Me.btnOff30.Location = New System.Drawing.Point(252, 360)
        Me.btnOff30.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff30.Name = "btnOff30"
        Me.btnOff30.Size = New System.Drawing.Size(22, 22)
        Me.btnOff30.TabIndex = 0
        Me.btnOff30.Tag = "30"
        Me.btnOff30.Text = "0"
        Me.btnOff30.UseVisualStyleBackColor = True
        '
        'btnOn21
        '
        Me.btnOn21.Location = New System.Drawing.Point(276, 144)
        Me.btnOn21.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn21.Name = "btnOn21"
        Me.btnOn21.Size = New System.Drawing.Size(22, 22)
        Me.btnOn21.TabIndex = 1
        Me.btnOn21.Tag = "21"
        Me.btnOn21.Text = "|"
        Me.btnOn21.UseVisualStyleBackColor = True
        '
        'txtNewAdd26
        '
        Me.txtNewAdd26.Location = New System.Drawing.Point(356, 265)
        Me.txtNewAdd26.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd26.MaxLength = 2
        Me.txtNewAdd26.Name = "txtNewAdd26"
        Me.txtNewAdd26.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd26.TabIndex = 3
        Me.txtNewAdd26.Tag = "26"
        Me.txtNewAdd26.Text = "27"
        Me.txtNewAdd26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNewAdd22
        '
        Me.txtNewAdd22.Location = New System.Drawing.Point(356, 169)
        Me.txtNewAdd22.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd22.MaxLength = 2
        Me.txtNewAdd22.Name = "txtNewAdd22"
        Me.txtNewAdd22.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd22.TabIndex = 3
        Me.txtNewAdd22.Tag = "22"
        Me.txtNewAdd22.Text = "23"
        Me.txtNewAdd22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkMap29
        '
        Me.chkMap29.AutoSize = True
        Me.chkMap29.Location = New System.Drawing.Point(384, 341)
        Me.chkMap29.Name = "chkMap29"
        Me.chkMap29.Size = New System.Drawing.Size(15, 14)
        Me.chkMap29.TabIndex = 4
        Me.chkMap29.Tag = "29"
        Me.chkMap29.UseVisualStyleBackColor = True
        '
        'lblRemap21
        '
        Me.lblRemap21.AutoSize = True
        Me.lblRemap21.Location = New System.Drawing.Point(326, 149)
        Me.lblRemap21.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap21.Name = "lblRemap21"
        Me.lblRemap21.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap21.TabIndex = 2
        Me.lblRemap21.Text = "----->"
        '
        'btnOn26
        '
        Me.btnOn26.Location = New System.Drawing.Point(276, 264)
        Me.btnOn26.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn26.Name = "btnOn26"
        Me.btnOn26.Size = New System.Drawing.Size(22, 22)
        Me.btnOn26.TabIndex = 1
        Me.btnOn26.Tag = "26"
        Me.btnOn26.Text = "|"
        Me.btnOn26.UseVisualStyleBackColor = True
        '
        'txtNewAdd21
        '
        Me.txtNewAdd21.Location = New System.Drawing.Point(356, 145)
        Me.txtNewAdd21.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd21.MaxLength = 2
        Me.txtNewAdd21.Name = "txtNewAdd21"
        Me.txtNewAdd21.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd21.TabIndex = 3
        Me.txtNewAdd21.Tag = "21"
        Me.txtNewAdd21.Text = "22"
        Me.txtNewAdd21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkMap30
        '
        Me.chkMap30.AutoSize = True
        Me.chkMap30.Location = New System.Drawing.Point(384, 365)
        Me.chkMap30.Name = "chkMap30"
        Me.chkMap30.Size = New System.Drawing.Size(15, 14)
        Me.chkMap30.TabIndex = 4
        Me.chkMap30.Tag = "30"
        Me.chkMap30.UseVisualStyleBackColor = True
        '
        'chkMap22
        '
        Me.chkMap22.AutoSize = True
        Me.chkMap22.Location = New System.Drawing.Point(384, 173)
        Me.chkMap22.Name = "chkMap22"
        Me.chkMap22.Size = New System.Drawing.Size(15, 14)
        Me.chkMap22.TabIndex = 4
        Me.chkMap22.Tag = "22"
        Me.chkMap22.UseVisualStyleBackColor = True
        '
        'chkMap26
        '
        Me.chkMap26.AutoSize = True
        Me.chkMap26.Location = New System.Drawing.Point(384, 269)
        Me.chkMap26.Name = "chkMap26"
        Me.chkMap26.Size = New System.Drawing.Size(15, 14)
        Me.chkMap26.TabIndex = 4
        Me.chkMap26.Tag = "26"
        Me.chkMap26.UseVisualStyleBackColor = True
        '
        'chkMap21
        '
        Me.chkMap21.AutoSize = True
        Me.chkMap21.Location = New System.Drawing.Point(384, 149)
        Me.chkMap21.Name = "chkMap21"
        Me.chkMap21.Size = New System.Drawing.Size(15, 14)
        Me.chkMap21.TabIndex = 4
        Me.chkMap21.Tag = "21"
        Me.chkMap21.UseVisualStyleBackColor = True
        '
        'txtNewAdd29
        '
        Me.txtNewAdd29.Location = New System.Drawing.Point(356, 337)
        Me.txtNewAdd29.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd29.MaxLength = 2
        Me.txtNewAdd29.Name = "txtNewAdd29"
        Me.txtNewAdd29.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd29.TabIndex = 3
        Me.txtNewAdd29.Tag = "29"
        Me.txtNewAdd29.Text = "30"
        Me.txtNewAdd29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOff22
        '
        Me.btnOff22.Location = New System.Drawing.Point(252, 168)
        Me.btnOff22.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff22.Name = "btnOff22"
    End Sub

End Class
