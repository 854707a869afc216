Partial Public Class frmDFDALI64Cfg
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        '
        'txtNewAdd50
        '
        Me.txtNewAdd50.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd50.TabIndex = 553
        Me.txtNewAdd50.Tag = "50"
        Me.txtNewAdd50.Text = "51"
        Me.txtNewAdd50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNewAdd37
        '
        Me.txtNewAdd37.Location = New System.Drawing.Point(595, 145)
        Me.txtNewAdd37.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd37.MaxLength = 2
        Me.txtNewAdd37.Name = "txtNewAdd37"
        Me.txtNewAdd37.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd37.TabIndex = 485
        Me.txtNewAdd37.Tag = "37"
        Me.txtNewAdd37.Text = "38"
        Me.txtNewAdd37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkMap57
        '
        Me.chkMap57.AutoSize = True
        Me.chkMap57.Location = New System.Drawing.Point(822, 245)
        Me.chkMap57.Name = "chkMap57"
        Me.chkMap57.Size = New System.Drawing.Size(15, 14)
        Me.chkMap57.TabIndex = 405
        Me.chkMap57.Tag = "57"
        Me.chkMap57.UseVisualStyleBackColor = True
        '
        'chkMap38
        '
        Me.chkMap38.AutoSize = True
        Me.chkMap38.Location = New System.Drawing.Point(623, 173)
        Me.chkMap38.Name = "chkMap38"
        Me.chkMap38.Size = New System.Drawing.Size(15, 14)
        Me.chkMap38.TabIndex = 490
        Me.chkMap38.Tag = "38"
        Me.chkMap38.UseVisualStyleBackColor = True
        '
        'btnOn50
        '
        Me.btnOn50.Location = New System.Drawing.Point(714, 72)
        Me.btnOn50.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn50.Name = "btnOn50"
        Me.btnOn50.Size = New System.Drawing.Size(22, 22)
        Me.btnOn50.TabIndex = 551
        Me.btnOn50.Tag = "50"
        Me.btnOn50.Text = "|"
        Me.btnOn50.UseVisualStyleBackColor = True
        '
        'chkMap37
        '
        Me.chkMap37.AutoSize = True
        Me.chkMap37.Location = New System.Drawing.Point(623, 149)
        Me.chkMap37.Name = "chkMap37"
        Me.chkMap37.Size = New System.Drawing.Size(15, 14)
        Me.chkMap37.TabIndex = 484
        Me.chkMap37.Tag = "37"
        Me.chkMap37.UseVisualStyleBackColor = True
        '
        'txtNewAdd63
        '
        Me.txtNewAdd63.Location = New System.Drawing.Point(794, 385)
        Me.txtNewAdd63.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd63.MaxLength = 2
        Me.txtNewAdd63.Name = "txtNewAdd63"
        Me.txtNewAdd63.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd63.TabIndex = 445
        Me.txtNewAdd63.Tag = "63"
        Me.txtNewAdd63.Text = "64"
        Me.txtNewAdd63.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOff38
        '
        Me.btnOff38.Location = New System.Drawing.Point(491, 168)
        Me.btnOff38.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff38.Name = "btnOff38"
        Me.btnOff38.Size = New System.Drawing.Size(22, 22)
        Me.btnOff38.TabIndex = 486
        Me.btnOff38.Tag = "38"
        Me.btnOff38.Text = "0"
        Me.btnOff38.UseVisualStyleBackColor = True
        '
        'chkMap50
        '
        Me.chkMap50.AutoSize = True
        Me.chkMap50.Location = New System.Drawing.Point(822, 77)
        Me.chkMap50.Name = "chkMap50"
        Me.chkMap50.Size = New System.Drawing.Size(15, 14)
        Me.chkMap50.TabIndex = 554
        Me.chkMap50.Tag = "50"
        Me.chkMap50.UseVisualStyleBackColor = True
        '
        'txtOldAdd36
        '
        Me.txtOldAdd36.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd36.Location = New System.Drawing.Point(539, 121)
        Me.txtOldAdd36.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd36.MaxLength = 2
        Me.txtOldAdd36.Name = "txtOldAdd36"
        Me.txtOldAdd36.ReadOnly = True
        Me.txtOldAdd36.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd36.TabIndex = 472
        Me.txtOldAdd36.Tag = "36"
        Me.txtOldAdd36.Text = "37"
        Me.txtOldAdd36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNewAdd57
        '
        Me.txtNewAdd57.Location = New System.Drawing.Point(794, 241)
        Me.txtNewAdd57.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd57.MaxLength = 2
        Me.txtNewAdd57.Name = "txtNewAdd57"
        Me.txtNewAdd57.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd57.TabIndex = 406
        Me.txtNewAdd57.Tag = "57"
        Me.txtNewAdd57.Text = "58"
        Me.txtNewAdd57.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOldAdd38
        '
        Me.txtOldAdd38.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd38.Location = New System.Drawing.Point(539, 169)
        Me.txtOldAdd38.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd38.MaxLength = 2
        Me.txtOldAdd38.Name = "txtOldAdd38"
        Me.txtOldAdd38.ReadOnly = True
        Me.txtOldAdd38.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd38.TabIndex = 487
        Me.txtOldAdd38.Tag = "38"
        Me.txtOldAdd38.Text = "39"
        Me.txtOldAdd38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOff50
        '
        Me.btnOff50.Location = New System.Drawing.Point(690, 72)
        Me.btnOff50.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff50.Name = "btnOff50"
        Me.btnOff50.Size = New System.Drawing.Size(22, 22)
        Me.btnOff50.TabIndex = 550
        Me.btnOff50.Tag = "50"
        Me.btnOff50.Text = "0"
        Me.btnOff50.UseVisualStyleBackColor = True
        '
        'chkMap36
        '
        Me.chkMap36.AutoSize = True
        Me.chkMap36.Location = New System.Drawing.Point(623, 125)
        Me.chkMap36.Name = "chkMap36"
        Me.chkMap36.Size = New System.Drawing.Size(15, 14)
        Me.chkMap36.TabIndex = 475
        Me.chkMap36.Tag = "36"
        Me.chkMap36.UseVisualStyleBackColor = True
        '
        'txtOldAdd50
        '
        Me.txtOldAdd50.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd50.Location = New System.Drawing.Point(738, 73)
        Me.txtOldAdd50.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd50.MaxLength = 2
        Me.txtOldAdd50.Name = "txtOldAdd50"
        Me.txtOldAdd50.ReadOnly = True
        Me.txtOldAdd50.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd50.TabIndex = 409
        Me.txtOldAdd50.Tag = "50"
        Me.txtOldAdd50.Text = "51"
        Me.txtOldAdd50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOn39
        '
        Me.btnOn39.Location = New System.Drawing.Point(515, 192)
        Me.btnOn39.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn39.Name = "btnOn39"
        Me.btnOn39.Size = New System.Drawing.Size(22, 22)
        Me.btnOn39.TabIndex = 492
        Me.btnOn39.Tag = "39"
        Me.btnOn39.Text = "|"
        Me.btnOn39.UseVisualStyleBackColor = True
        '
        'lblRemap57
        '
        Me.lblRemap57.AutoSize = True
        Me.lblRemap57.Location = New System.Drawing.Point(764, 245)
        Me.lblRemap57.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap57.Name = "lblRemap57"
        Me.lblRemap57.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap57.TabIndex = 403
        Me.lblRemap57.Text = "----->"
        '
        'txtNewAdd36
        '
        Me.txtNewAdd36.Location = New System.Drawing.Point(595, 121)
        Me.txtNewAdd36.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd36.MaxLength = 2
        Me.txtNewAdd36.Name = "txtNewAdd36"
        Me.txtNewAdd36.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd36.TabIndex = 474
        Me.txtNewAdd36.Tag = "36"
        Me.txtNewAdd36.Text = "37"
        Me.txtNewAdd36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOn51
        '
        Me.btnOn51.Location = New System.Drawing.Point(714, 96)
        Me.btnOn51.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn51.Name = "btnOn51"
        Me.btnOn51.Size = New System.Drawing.Size(22, 22)
        Me.btnOn51.TabIndex = 556
        Me.btnOn51.Tag = "51"
        Me.btnOn51.Text = "|"
        Me.btnOn51.UseVisualStyleBackColor = True
        '
        'txtNewAdd39
        '
        Me.txtNewAdd39.Location = New System.Drawing.Point(595, 193)
        Me.txtNewAdd39.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd39.MaxLength = 2
        Me.txtNewAdd39.Name = "txtNewAdd39"
        Me.txtNewAdd39.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd39.TabIndex = 495
        Me.txtNewAdd39.Tag = "39"
        Me.txtNewAdd39.Text = "40"
        Me.txtNewAdd39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOn63
        '
        Me.btnOn63.Location = New System.Drawing.Point(714, 384)
        Me.btnOn63.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn63.Name = "btnOn63"
        Me.btnOn63.Size = New System.Drawing.Size(22, 22)
        Me.btnOn63.TabIndex = 394
        Me.btnOn63.Tag = "63"
        Me.btnOn63.Text = "|"
        Me.btnOn63.UseVisualStyleBackColor = True
        '
        'lblRemap36
        '
        Me.lblRemap36.AutoSize = True
        Me.lblRemap36.Location = New System.Drawing.Point(565, 125)
        Me.lblRemap36.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap36.Name = "lblRemap36"
        Me.lblRemap36.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap36.TabIndex = 473
        Me.lblRemap36.Text = "----->"
        '
        'txtNewAdd51
        '
        Me.txtNewAdd51.Location = New System.Drawing.Point(794, 97)
        Me.txtNewAdd51.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd51.MaxLength = 2
        Me.txtNewAdd51.Name = "txtNewAdd51"
        Me.txtNewAdd51.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd51.TabIndex = 558
        Me.txtNewAdd51.Tag = "51"
        Me.txtNewAdd51.Text = "52"
        Me.txtNewAdd51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkMap39
        '
        Me.chkMap39.AutoSize = True
        Me.chkMap39.Location = New System.Drawing.Point(623, 197)
        Me.chkMap39.Name = "chkMap39"
        Me.chkMap39.Size = New System.Drawing.Size(15, 14)
        Me.chkMap39.TabIndex = 496
        Me.chkMap39.Tag = "39"
        Me.chkMap39.UseVisualStyleBackColor = True
        '
        'btnOn57
        '
        Me.btnOn57.Location = New System.Drawing.Point(714, 240)
        Me.btnOn57.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn57.Name = "btnOn57"
        Me.btnOn57.Size = New System.Drawing.Size(22, 22)
        Me.btnOn57.TabIndex = 402
        Me.btnOn57.Tag = "57"
        Me.btnOn57.Text = "|"
        Me.btnOn57.UseVisualStyleBackColor = True
        '
        'btnOn36
        '
        Me.btnOn36.Location = New System.Drawing.Point(515, 120)
        Me.btnOn36.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn36.Name = "btnOn36"
        Me.btnOn36.Size = New System.Drawing.Size(22, 22)
        Me.btnOn36.TabIndex = 471
        Me.btnOn36.Tag = "36"
        Me.btnOn36.Text = "|"
        Me.btnOn36.UseVisualStyleBackColor = True
        '
        'chkMap51
        '
        Me.chkMap51.AutoSize = True
        Me.chkMap51.Location = New System.Drawing.Point(822, 101)
        Me.chkMap51.Name = "chkMap51"
        Me.chkMap51.Size = New System.Drawing.Size(15, 14)
        Me.chkMap51.TabIndex = 418
        Me.chkMap51.Tag = "51"
        Me.chkMap51.UseVisualStyleBackColor = True
        '
        'lblRemap39
        '
        Me.lblRemap39.AutoSize = True
        Me.lblRemap39.Location = New System.Drawing.Point(565, 197)
        Me.lblRemap39.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap39.Name = "lblRemap39"
        Me.lblRemap39.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap39.TabIndex = 494
        Me.lblRemap39.Text = "----->"
        '
        'chkMap60
        '
        Me.chkMap60.AutoSize = True
        Me.chkMap60.Location = New System.Drawing.Point(822, 317)
        Me.chkMap60.Name = "chkMap60"
        Me.chkMap60.Size = New System.Drawing.Size(15, 14)
        Me.chkMap60.TabIndex = 435
        Me.chkMap60.Tag = "60"
        Me.chkMap60.UseVisualStyleBackColor = True
        '
        'btnOff36
        '
        Me.btnOff36.Location = New System.Drawing.Point(491, 120)
        Me.btnOff36.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff36.Name = "btnOff36"
        Me.btnOff36.Size = New System.Drawing.Size(22, 22)
        Me.btnOff36.TabIndex = 470
        Me.btnOff36.Tag = "36"
        Me.btnOff36.Text = "0"
        Me.btnOff36.UseVisualStyleBackColor = True
        '
        'lblRemap51
        '
        Me.lblRemap51.AutoSize = True
        Me.lblRemap51.Location = New System.Drawing.Point(764, 101)
        Me.lblRemap51.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap51.Name = "lblRemap51"
        Me.lblRemap51.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap51.TabIndex = 557
        Me.lblRemap51.Text = "----->"
        '
        'btnOff39
        '
        Me.btnOff39.Location = New System.Drawing.Point(491, 192)
        Me.btnOff39.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff39.Name = "btnOff39"
        Me.btnOff39.Size = New System.Drawing.Size(22, 22)
        Me.btnOff39.TabIndex = 491
        Me.btnOff39.Tag = "39"
        Me.btnOff39.Text = "0"
        Me.btnOff39.UseVisualStyleBackColor = True
        '
        'btnOff57
        '
        Me.btnOff57.Location = New System.Drawing.Point(690, 240)
        Me.btnOff57.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff57.Name = "btnOff57"
        Me.btnOff57.Size = New System.Drawing.Size(22, 22)
        Me.btnOff57.TabIndex = 401
        Me.btnOff57.Tag = "57"
        Me.btnOff57.Text = "0"
        Me.btnOff57.UseVisualStyleBackColor = True
        '
        'btnOn38
        '
        Me.btnOn38.Location = New System.Drawing.Point(515, 168)
        Me.btnOn38.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn38.Name = "btnOn38"
        Me.btnOn38.Size = New System.Drawing.Size(22, 22)
        Me.btnOn38.TabIndex = 392
        Me.btnOn38.Tag = "38"
        Me.btnOn38.Text = "|"
        Me.btnOn38.UseVisualStyleBackColor = True
        '
        'btnOff51
        '
        Me.btnOff51.Location = New System.Drawing.Point(690, 96)
        Me.btnOff51.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff51.Name = "btnOff51"
        Me.btnOff51.Size = New System.Drawing.Size(22, 22)
        Me.btnOff51.TabIndex = 555
        Me.btnOff51.Tag = "51"
        Me.btnOff51.Text = "0"
        Me.btnOff51.UseVisualStyleBackColor = True
        '
        'txtOldAdd39
        '
        Me.txtOldAdd39.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd39.Location = New System.Drawing.Point(539, 193)
        Me.txtOldAdd39.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd39.MaxLength = 2
        Me.txtOldAdd39.Name = "txtOldAdd39"
        Me.txtOldAdd39.ReadOnly = True
        Me.txtOldAdd39.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd39.TabIndex = 493
        Me.txtOldAdd39.Tag = "39"
        Me.txtOldAdd39.Text = "40"
        Me.txtOldAdd39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOldAdd62
        '
        Me.txtOldAdd62.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd62.Location = New System.Drawing.Point(738, 361)
        Me.txtOldAdd62.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd62.MaxLength = 2
        Me.txtOldAdd62.Name = "txtOldAdd62"
        Me.txtOldAdd62.ReadOnly = True
        Me.txtOldAdd62.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd62.TabIndex = 449
        Me.txtOldAdd62.Tag = "62"
        Me.txtOldAdd62.Text = "63"
        Me.txtOldAdd62.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOldAdd43
        '
        Me.txtOldAdd43.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd43.Location = New System.Drawing.Point(539, 289)
        Me.txtOldAdd43.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd43.MaxLength = 2
        Me.txtOldAdd43.Name = "txtOldAdd43"
        Me.txtOldAdd43.ReadOnly = True
        Me.txtOldAdd43.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd43.TabIndex = 514
        Me.txtOldAdd43.Tag = "43"
        Me.txtOldAdd43.Text = "44"
        Me.txtOldAdd43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOldAdd51
        '
        Me.txtOldAdd51.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd51.Location = New System.Drawing.Point(738, 97)
        Me.txtOldAdd51.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd51.MaxLength = 2
        Me.txtOldAdd51.Name = "txtOldAdd51"
        Me.txtOldAdd51.ReadOnly = True
        Me.txtOldAdd51.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd51.TabIndex = 412
        Me.txtOldAdd51.Tag = "51"
        Me.txtOldAdd51.Text = "52"
        Me.txtOldAdd51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOff43
        '
        Me.btnOff43.Location = New System.Drawing.Point(491, 288)
        Me.btnOff43.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff43.Name = "btnOff43"
        Me.btnOff43.Size = New System.Drawing.Size(22, 22)
        Me.btnOff43.TabIndex = 513
        Me.btnOff43.Tag = "43"
        Me.btnOff43.Text = "0"
        Me.btnOff43.UseVisualStyleBackColor = True
        '
        'txtOldAdd57
        '
        Me.txtOldAdd57.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd57.Location = New System.Drawing.Point(738, 241)
        Me.txtOldAdd57.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd57.MaxLength = 2
        Me.txtOldAdd57.Name = "txtOldAdd57"
        Me.txtOldAdd57.ReadOnly = True
        Me.txtOldAdd57.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd57.TabIndex = 404
        Me.txtOldAdd57.Tag = "57"
        Me.txtOldAdd57.Text = "58"
        Me.txtOldAdd57.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOldAdd45
        '
        Me.txtOldAdd45.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd45.Location = New System.Drawing.Point(539, 337)
        Me.txtOldAdd45.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd45.MaxLength = 2
        Me.txtOldAdd45.Name = "txtOldAdd45"
        Me.txtOldAdd45.ReadOnly = True
        Me.txtOldAdd45.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd45.TabIndex = 522
        Me.txtOldAdd45.Tag = "45"
        Me.txtOldAdd45.Text = "46"
        Me.txtOldAdd45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOldAdd53
        '
        Me.txtOldAdd53.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd53.Location = New System.Drawing.Point(738, 145)
        Me.txtOldAdd53.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd53.MaxLength = 2
        Me.txtOldAdd53.Name = "txtOldAdd53"
        Me.txtOldAdd53.ReadOnly = True
        Me.txtOldAdd53.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd53.TabIndex = 567
        Me.txtOldAdd53.Tag = "53"
        Me.txtOldAdd53.Text = "54"
        Me.txtOldAdd53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRemap43
        '
        Me.lblRemap43.AutoSize = True
        Me.lblRemap43.Location = New System.Drawing.Point(565, 293)
        Me.lblRemap43.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap43.Name = "lblRemap43"
        Me.lblRemap43.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap43.TabIndex = 515
        Me.lblRemap43.Text = "----->"
        '
        'txtOldAdd60
        '
        Me.txtOldAdd60.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd60.Location = New System.Drawing.Point(738, 313)
        Me.txtOldAdd60.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd60.MaxLength = 2
        Me.txtOldAdd60.Name = "txtOldAdd60"
        Me.txtOldAdd60.ReadOnly = True
        Me.txtOldAdd60.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd60.TabIndex = 432
        Me.txtOldAdd60.Tag = "60"
        Me.txtOldAdd60.Text = "61"
        Me.txtOldAdd60.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOff45
        '
        Me.btnOff45.Location = New System.Drawing.Point(491, 336)
        Me.btnOff45.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff45.Name = "btnOff45"
        Me.btnOff45.Size = New System.Drawing.Size(22, 22)
        Me.btnOff45.TabIndex = 521
        Me.btnOff45.Tag = "45"
        Me.btnOff45.Text = "0"
        Me.btnOff45.UseVisualStyleBackColor = True
        '
        'btnOff53
        '
        Me.btnOff53.Location = New System.Drawing.Point(690, 144)
        Me.btnOff53.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff53.Name = "btnOff53"
        Me.btnOff53.Size = New System.Drawing.Size(22, 22)
        Me.btnOff53.TabIndex = 565
        Me.btnOff53.Tag = "53"
        Me.btnOff53.Text = "0"
        Me.btnOff53.UseVisualStyleBackColor = True
        '
        'chkMap43
        '
        Me.chkMap43.AutoSize = True
        Me.chkMap43.Location = New System.Drawing.Point(623, 293)
        Me.chkMap43.Name = "chkMap43"
        Me.chkMap43.Size = New System.Drawing.Size(15, 14)
        Me.chkMap43.TabIndex = 517
        Me.chkMap43.Tag = "43"
        Me.chkMap43.UseVisualStyleBackColor = True
        '
        'lblRemap58
        '
        Me.lblRemap58.AutoSize = True
        Me.lblRemap58.Location = New System.Drawing.Point(764, 269)
        Me.lblRemap58.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap58.Name = "lblRemap58"
        Me.lblRemap58.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap58.TabIndex = 426
        Me.lblRemap58.Text = "----->"
        '
        'lblRemap46
        '
        Me.lblRemap46.AutoSize = True
        Me.lblRemap46.Location = New System.Drawing.Point(565, 365)
        Me.lblRemap46.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap46.Name = "lblRemap46"
        Me.lblRemap46.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap46.TabIndex = 528
        Me.lblRemap46.Text = "----->"
        '
        'lblRemap54
        '
        Me.lblRemap54.AutoSize = True
        Me.lblRemap54.Location = New System.Drawing.Point(764, 173)
        Me.lblRemap54.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap54.Name = "lblRemap54"
        Me.lblRemap54.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap54.TabIndex = 572
        Me.lblRemap54.Text = "----->"
        '
        'txtNewAdd43
        '
        Me.txtNewAdd43.Location = New System.Drawing.Point(595, 289)
        Me.txtNewAdd43.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd43.MaxLength = 2
        Me.txtNewAdd43.Name = "txtNewAdd43"
        Me.txtNewAdd43.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd43.TabIndex = 516
        Me.txtNewAdd43.Tag = "43"
        Me.txtNewAdd43.Text = "44"
        Me.txtNewAdd43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOff62
        '
        Me.btnOff62.Location = New System.Drawing.Point(690, 360)
        Me.btnOff62.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff62.Name = "btnOff62"
        Me.btnOff62.Size = New System.Drawing.Size(22, 22)
        Me.btnOff62.TabIndex = 440
        Me.btnOff62.Tag = "62"
        Me.btnOff62.Text = "0"
        Me.btnOff62.UseVisualStyleBackColor = True
        '
        'btnOn43
        '
        Me.btnOn43.Location = New System.Drawing.Point(515, 288)
        Me.btnOn43.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn43.Name = "btnOn43"
        Me.btnOn43.Size = New System.Drawing.Size(22, 22)
        Me.btnOn43.TabIndex = 397
        Me.btnOn43.Tag = "43"
        Me.btnOn43.Text = "|"
        Me.btnOn43.UseVisualStyleBackColor = True
        '
        'txtNewAdd46
        '
        Me.txtNewAdd46.Location = New System.Drawing.Point(595, 361)
        Me.txtNewAdd46.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd46.MaxLength = 2
        Me.txtNewAdd46.Name = "txtNewAdd46"
        Me.txtNewAdd46.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd46.TabIndex = 529
        Me.txtNewAdd46.Tag = "46"
        Me.txtNewAdd46.Text = "47"
        Me.txtNewAdd46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNewAdd58
        '
        Me.txtNewAdd58.Location = New System.Drawing.Point(794, 265)
        Me.txtNewAdd58.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd58.MaxLength = 2
        Me.txtNewAdd58.Name = "txtNewAdd58"
        Me.txtNewAdd58.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd58.TabIndex = 422
        Me.txtNewAdd58.Tag = "58"
        Me.txtNewAdd58.Text = "59"
        Me.txtNewAdd58.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOldAdd42
        '
        Me.txtOldAdd42.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd42.Location = New System.Drawing.Point(539, 265)
        Me.txtOldAdd42.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd42.MaxLength = 2
        Me.txtOldAdd42.Name = "txtOldAdd42"
        Me.txtOldAdd42.ReadOnly = True
        Me.txtOldAdd42.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd42.TabIndex = 509
        Me.txtOldAdd42.Tag = "42"
        Me.txtOldAdd42.Text = "43"
        Me.txtOldAdd42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNewAdd54
        '
        Me.txtNewAdd54.Location = New System.Drawing.Point(794, 169)
        Me.txtNewAdd54.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd54.MaxLength = 2
        Me.txtNewAdd54.Name = "txtNewAdd54"
        Me.txtNewAdd54.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd54.TabIndex = 573
        Me.txtNewAdd54.Tag = "54"
        Me.txtNewAdd54.Text = "55"
        Me.txtNewAdd54.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRemap45
        '
        Me.lblRemap45.AutoSize = True
        Me.lblRemap45.Location = New System.Drawing.Point(565, 341)
        Me.lblRemap45.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap45.Name = "lblRemap45"
        Me.lblRemap45.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap45.TabIndex = 523
        Me.lblRemap45.Text = "----->"
        '
        'chkMap61
        '
        Me.chkMap61.AutoSize = True
        Me.chkMap61.Location = New System.Drawing.Point(822, 341)
        Me.chkMap61.Name = "chkMap61"
        Me.chkMap61.Size = New System.Drawing.Size(15, 14)
        Me.chkMap61.TabIndex = 439
        Me.chkMap61.Tag = "61"
        Me.chkMap61.UseVisualStyleBackColor = True
        '
        'btnOff42
        '
        Me.btnOff42.Location = New System.Drawing.Point(491, 264)
        Me.btnOff42.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff42.Name = "btnOff42"
        Me.btnOff42.Size = New System.Drawing.Size(22, 22)
        Me.btnOff42.TabIndex = 508
        Me.btnOff42.Tag = "42"
        Me.btnOff42.Text = "0"
        Me.btnOff42.UseVisualStyleBackColor = True
        '
        'lblRemap53
        '
        Me.lblRemap53.AutoSize = True
        Me.lblRemap53.Location = New System.Drawing.Point(764, 149)
        Me.lblRemap53.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap53.Name = "lblRemap53"
        Me.lblRemap53.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap53.TabIndex = 568
        Me.lblRemap53.Text = "----->"
        '
        'txtNewAdd45
        '
        Me.txtNewAdd45.Location = New System.Drawing.Point(595, 337)
        Me.txtNewAdd45.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd45.MaxLength = 2
        Me.txtNewAdd45.Name = "txtNewAdd45"
        Me.txtNewAdd45.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd45.TabIndex = 530
        Me.txtNewAdd45.Tag = "45"
        Me.txtNewAdd45.Text = "46"
        Me.txtNewAdd45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOn58
        '
        Me.btnOn58.Location = New System.Drawing.Point(714, 264)
        Me.btnOn58.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn58.Name = "btnOn58"
        Me.btnOn58.Size = New System.Drawing.Size(22, 22)
        Me.btnOn58.TabIndex = 419
        Me.btnOn58.Tag = "58"
        Me.btnOn58.Text = "|"
        Me.btnOn58.UseVisualStyleBackColor = True
        '
        'chkMap42
        '
        Me.chkMap42.AutoSize = True
        Me.chkMap42.Location = New System.Drawing.Point(623, 269)
        Me.chkMap42.Name = "chkMap42"
        Me.chkMap42.Size = New System.Drawing.Size(15, 14)
        Me.chkMap42.TabIndex = 512
        Me.chkMap42.Tag = "42"
        Me.chkMap42.UseVisualStyleBackColor = True
        '
        'txtNewAdd53
        '
        Me.txtNewAdd53.Location = New System.Drawing.Point(794, 145)
        Me.txtNewAdd53.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd53.MaxLength = 2
        Me.txtNewAdd53.Name = "txtNewAdd53"
        Me.txtNewAdd53.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd53.TabIndex = 569
        Me.txtNewAdd53.Tag = "53"
        Me.txtNewAdd53.Text = "54"
        Me.txtNewAdd53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkMap46
        '
        Me.chkMap46.AutoSize = True
        Me.chkMap46.Location = New System.Drawing.Point(623, 365)
        Me.chkMap46.Name = "chkMap46"
        Me.chkMap46.Size = New System.Drawing.Size(15, 14)
        Me.chkMap46.TabIndex = 534
        Me.chkMap46.Tag = "46"
        Me.chkMap46.UseVisualStyleBackColor = True
        '
        'chkMap62
        '
        Me.chkMap62.AutoSize = True
        Me.chkMap62.Location = New System.Drawing.Point(822, 365)
        Me.chkMap62.Name = "chkMap62"
        Me.chkMap62.Size = New System.Drawing.Size(15, 14)
        Me.chkMap62.TabIndex = 442
        Me.chkMap62.Tag = "62"
        Me.chkMap62.UseVisualStyleBackColor = True
        '
        'btnOn42
        '
        Me.btnOn42.Location = New System.Drawing.Point(515, 264)
        Me.btnOn42.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn42.Name = "btnOn42"
        Me.btnOn42.Size = New System.Drawing.Size(22, 22)
        Me.btnOn42.TabIndex = 390
        Me.btnOn42.Tag = "42"
        Me.btnOn42.Text = "|"
        Me.btnOn42.UseVisualStyleBackColor = True
        '
        'chkMap54
        '
        Me.chkMap54.AutoSize = True
        Me.chkMap54.Location = New System.Drawing.Point(822, 173)
        Me.chkMap54.Name = "chkMap54"
        Me.chkMap54.Size = New System.Drawing.Size(15, 14)
        Me.chkMap54.TabIndex = 574
        Me.chkMap54.Tag = "54"
        Me.chkMap54.UseVisualStyleBackColor = True
        '
        'chkMap45
        '
        Me.chkMap45.AutoSize = True
        Me.chkMap45.Location = New System.Drawing.Point(623, 341)
        Me.chkMap45.Name = "chkMap45"
        Me.chkMap45.Size = New System.Drawing.Size(15, 14)
        Me.chkMap45.TabIndex = 524
        Me.chkMap45.Tag = "45"
        Me.chkMap45.UseVisualStyleBackColor = True
        '
        'chkMap58
        '
        Me.chkMap58.AutoSize = True
        Me.chkMap58.Location = New System.Drawing.Point(822, 269)
        Me.chkMap58.Name = "chkMap58"
        Me.chkMap58.Size = New System.Drawing.Size(15, 14)
        Me.chkMap58.TabIndex = 423
        Me.chkMap58.Tag = "58"
        Me.chkMap58.UseVisualStyleBackColor = True
        '
        'txtNewAdd42
        '
        Me.txtNewAdd42.Location = New System.Drawing.Point(595, 265)
        Me.txtNewAdd42.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd42.MaxLength = 2
        Me.txtNewAdd42.Name = "txtNewAdd42"
        Me.txtNewAdd42.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd42.TabIndex = 511
        Me.txtNewAdd42.Tag = "42"
        Me.txtNewAdd42.Text = "43"
        Me.txtNewAdd42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkMap53
        '
        Me.chkMap53.AutoSize = True
        Me.chkMap53.Location = New System.Drawing.Point(822, 149)
        Me.chkMap53.Name = "chkMap53"
        Me.chkMap53.Size = New System.Drawing.Size(15, 14)
        Me.chkMap53.TabIndex = 417
        Me.chkMap53.Tag = "53"
        Me.chkMap53.UseVisualStyleBackColor = True
        '
        'btnOff46
        '
        Me.btnOff46.Location = New System.Drawing.Point(491, 360)
        Me.btnOff46.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff46.Name = "btnOff46"
        Me.btnOff46.Size = New System.Drawing.Size(22, 22)
        Me.btnOff46.TabIndex = 526
        Me.btnOff46.Tag = "46"
        Me.btnOff46.Text = "0"
        Me.btnOff46.UseVisualStyleBackColor = True
        '
        'txtNewAdd61
        '
        Me.txtNewAdd61.Location = New System.Drawing.Point(794, 337)
        Me.txtNewAdd61.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd61.MaxLength = 2
        Me.txtNewAdd61.Name = "txtNewAdd61"
        Me.txtNewAdd61.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd61.TabIndex = 438
        Me.txtNewAdd61.Tag = "61"
        Me.txtNewAdd61.Text = "62"
        Me.txtNewAdd61.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRemap42
        '
        Me.lblRemap42.AutoSize = True
        Me.lblRemap42.Location = New System.Drawing.Point(565, 269)
        Me.lblRemap42.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap42.Name = "lblRemap42"
        Me.lblRemap42.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap42.TabIndex = 510
        Me.lblRemap42.Text = "----->"
        '
        'btnOff54
        '
        Me.btnOff54.Location = New System.Drawing.Point(690, 168)
        Me.btnOff54.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff54.Name = "btnOff54"
        Me.btnOff54.Size = New System.Drawing.Size(22, 22)
        Me.btnOff54.TabIndex = 570
        Me.btnOff54.Tag = "54"
        Me.btnOff54.Text = "0"
        Me.btnOff54.UseVisualStyleBackColor = True
        '
        'txtOldAdd44
        '
        Me.txtOldAdd44.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd44.Location = New System.Drawing.Point(539, 313)
        Me.txtOldAdd44.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd44.MaxLength = 2
        Me.txtOldAdd44.Name = "txtOldAdd44"
        Me.txtOldAdd44.ReadOnly = True
        Me.txtOldAdd44.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd44.TabIndex = 531
        Me.txtOldAdd44.Tag = "44"
        Me.txtOldAdd44.Text = "45"
        Me.txtOldAdd44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOff58
        '
        Me.btnOff58.Location = New System.Drawing.Point(690, 264)
        Me.btnOff58.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff58.Name = "btnOff58"
        Me.btnOff58.Size = New System.Drawing.Size(22, 22)
        Me.btnOff58.TabIndex = 420
        Me.btnOff58.Tag = "58"
        Me.btnOff58.Text = "0"
        Me.btnOff58.UseVisualStyleBackColor = True
        '
        'txtOldAdd41
        '
        Me.txtOldAdd41.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd41.Location = New System.Drawing.Point(539, 241)
        Me.txtOldAdd41.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd41.MaxLength = 2
        Me.txtOldAdd41.Name = "txtOldAdd41"
        Me.txtOldAdd41.ReadOnly = True
        Me.txtOldAdd41.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd41.TabIndex = 504
        Me.txtOldAdd41.Tag = "41"
        Me.txtOldAdd41.Text = "42"
        Me.txtOldAdd41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOldAdd52
        '
        Me.txtOldAdd52.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd52.Location = New System.Drawing.Point(738, 121)
        Me.txtOldAdd52.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd52.MaxLength = 2
        Me.txtOldAdd52.Name = "txtOldAdd52"
        Me.txtOldAdd52.ReadOnly = True
        Me.txtOldAdd52.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd52.TabIndex = 561
        Me.txtOldAdd52.Tag = "52"
        Me.txtOldAdd52.Text = "53"
        Me.txtOldAdd52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOldAdd46
        '
        Me.txtOldAdd46.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd46.Location = New System.Drawing.Point(539, 361)
        Me.txtOldAdd46.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd46.MaxLength = 2
        Me.txtOldAdd46.Name = "txtOldAdd46"
        Me.txtOldAdd46.ReadOnly = True
        Me.txtOldAdd46.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd46.TabIndex = 527
        Me.txtOldAdd46.Tag = "46"
        Me.txtOldAdd46.Text = "47"
        Me.txtOldAdd46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRemap61
        '
        Me.lblRemap61.AutoSize = True
        Me.lblRemap61.Location = New System.Drawing.Point(764, 341)
        Me.lblRemap61.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap61.Name = "lblRemap61"
        Me.lblRemap61.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap61.TabIndex = 450
        Me.lblRemap61.Text = "----->"
        '
        'btnOff41
        '
        Me.btnOff41.Location = New System.Drawing.Point(491, 240)
        Me.btnOff41.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff41.Name = "btnOff41"
        Me.btnOff41.Size = New System.Drawing.Size(22, 22)
        Me.btnOff41.TabIndex = 503
        Me.btnOff41.Tag = "41"
        Me.btnOff41.Text = "0"
        Me.btnOff41.UseVisualStyleBackColor = True
        '
        'txtOldAdd54
        '
        Me.txtOldAdd54.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd54.Location = New System.Drawing.Point(738, 169)
        Me.txtOldAdd54.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd54.MaxLength = 2
        Me.txtOldAdd54.Name = "txtOldAdd54"
        Me.txtOldAdd54.ReadOnly = True
        Me.txtOldAdd54.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd54.TabIndex = 571
        Me.txtOldAdd54.Tag = "54"
        Me.txtOldAdd54.Text = "55"
        Me.txtOldAdd54.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkMap44
        '
        Me.chkMap44.AutoSize = True
        Me.chkMap44.Location = New System.Drawing.Point(623, 317)
        Me.chkMap44.Name = "chkMap44"
        Me.chkMap44.Size = New System.Drawing.Size(15, 14)
        Me.chkMap44.TabIndex = 520
        Me.chkMap44.Tag = "44"
        Me.chkMap44.UseVisualStyleBackColor = True
        '
        'txtOldAdd58
        '
        Me.txtOldAdd58.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd58.Location = New System.Drawing.Point(738, 265)
        Me.txtOldAdd58.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd58.MaxLength = 2
        Me.txtOldAdd58.Name = "txtOldAdd58"
        Me.txtOldAdd58.ReadOnly = True
        Me.txtOldAdd58.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd58.TabIndex = 421
        Me.txtOldAdd58.Tag = "58"
        Me.txtOldAdd58.Text = "59"
        Me.txtOldAdd58.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOn41
        '
        Me.btnOn41.Location = New System.Drawing.Point(515, 240)
        Me.btnOn41.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn41.Name = "btnOn41"
        Me.btnOn41.Size = New System.Drawing.Size(22, 22)
        Me.btnOn41.TabIndex = 395
        Me.btnOn41.Tag = "41"
        Me.btnOn41.Text = "|"
        Me.btnOn41.UseVisualStyleBackColor = True
        '
        'chkMap52
        '
        Me.chkMap52.AutoSize = True
        Me.chkMap52.Location = New System.Drawing.Point(822, 125)
        Me.chkMap52.Name = "chkMap52"
        Me.chkMap52.Size = New System.Drawing.Size(15, 14)
        Me.chkMap52.TabIndex = 564
        Me.chkMap52.Tag = "52"
        Me.chkMap52.UseVisualStyleBackColor = True
        '
        'btnOn47
        '
        Me.btnOn47.Location = New System.Drawing.Point(515, 384)
        Me.btnOn47.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn47.Name = "btnOn47"
        Me.btnOn47.Size = New System.Drawing.Size(22, 22)
        Me.btnOn47.TabIndex = 536
        Me.btnOn47.Tag = "47"
        Me.btnOn47.Text = "|"
        Me.btnOn47.UseVisualStyleBackColor = True
        '
        'txtNewAdd62
        '
        Me.txtNewAdd62.Location = New System.Drawing.Point(794, 361)
        Me.txtNewAdd62.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd62.MaxLength = 2
        Me.txtNewAdd62.Name = "txtNewAdd62"
        Me.txtNewAdd62.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd62.TabIndex = 448
        Me.txtNewAdd62.Tag = "62"
        Me.txtNewAdd62.Text = "63"
        Me.txtNewAdd62.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRemap41
        '
        Me.lblRemap41.AutoSize = True
        Me.lblRemap41.Location = New System.Drawing.Point(565, 245)
        Me.lblRemap41.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap41.Name = "lblRemap41"
        Me.lblRemap41.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap41.TabIndex = 505
        Me.lblRemap41.Text = "----->"
        '
        'btnOn55
        '
        Me.btnOn55.Location = New System.Drawing.Point(714, 192)
        Me.btnOn55.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn55.Name = "btnOn55"
        Me.btnOn55.Size = New System.Drawing.Size(22, 22)
        Me.btnOn55.TabIndex = 576
        Me.btnOn55.Tag = "55"
        Me.btnOn55.Text = "|"
        Me.btnOn55.UseVisualStyleBackColor = True
        '
        'txtNewAdd44
        '
        Me.txtNewAdd44.Location = New System.Drawing.Point(595, 313)
        Me.txtNewAdd44.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd44.MaxLength = 2
        Me.txtNewAdd44.Name = "txtNewAdd44"
        Me.txtNewAdd44.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd44.TabIndex = 532
        Me.txtNewAdd44.Tag = "44"
        Me.txtNewAdd44.Text = "45"
        Me.txtNewAdd44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOn59
        '
        Me.btnOn59.Location = New System.Drawing.Point(714, 288)
        Me.btnOn59.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn59.Name = "btnOn59"
        Me.btnOn59.Size = New System.Drawing.Size(22, 22)
        Me.btnOn59.TabIndex = 425
        Me.btnOn59.Tag = "59"
        Me.btnOn59.Text = "|"
        Me.btnOn59.UseVisualStyleBackColor = True
        '
        'txtNewAdd41
        '
        Me.txtNewAdd41.Location = New System.Drawing.Point(595, 241)
        Me.txtNewAdd41.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd41.MaxLength = 2
        Me.txtNewAdd41.Name = "txtNewAdd41"
        Me.txtNewAdd41.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd41.TabIndex = 507
        Me.txtNewAdd41.Tag = "41"
        Me.txtNewAdd41.Text = "42"
        Me.txtNewAdd41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNewAdd52
        '
        Me.txtNewAdd52.Location = New System.Drawing.Point(794, 121)
        Me.txtNewAdd52.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd52.MaxLength = 2
        Me.txtNewAdd52.Name = "txtNewAdd52"
        Me.txtNewAdd52.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd52.TabIndex = 563
        Me.txtNewAdd52.Tag = "52"
        Me.txtNewAdd52.Text = "53"
        Me.txtNewAdd52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNewAdd47
        '
        Me.txtNewAdd47.Location = New System.Drawing.Point(595, 385)
        Me.txtNewAdd47.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd47.MaxLength = 2
        Me.txtNewAdd47.Name = "txtNewAdd47"
        Me.txtNewAdd47.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd47.TabIndex = 537
        Me.txtNewAdd47.Tag = "47"
        Me.txtNewAdd47.Text = "48"
        Me.txtNewAdd47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNewAdd59
        '
        Me.txtNewAdd59.Location = New System.Drawing.Point(794, 289)
        Me.txtNewAdd59.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd59.MaxLength = 2
        Me.txtNewAdd59.Name = "txtNewAdd59"
        Me.txtNewAdd59.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd59.TabIndex = 429
        Me.txtNewAdd59.Tag = "59"
        Me.txtNewAdd59.Text = "60"
        Me.txtNewAdd59.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkMap41
        '
        Me.chkMap41.AutoSize = True
        Me.chkMap41.Location = New System.Drawing.Point(623, 245)
        Me.chkMap41.Name = "chkMap41"
        Me.chkMap41.Size = New System.Drawing.Size(15, 14)
        Me.chkMap41.TabIndex = 506
        Me.chkMap41.Tag = "41"
    End Sub

End Class
