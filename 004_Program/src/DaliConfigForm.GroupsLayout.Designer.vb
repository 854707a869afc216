Partial Class DaliConfigForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.tpgGroups.Controls.Add(Me.btnGrpOn3)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff3)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn2)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff2)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn1)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff1)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn0)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff0)
        Me.tpgGroups.Controls.Add(Me.btnOn63)
        Me.tpgGroups.Controls.Add(Me.btnOn62)
        Me.tpgGroups.Controls.Add(Me.btnOn61)
        Me.tpgGroups.Controls.Add(Me.btnOn60)
        Me.tpgGroups.Controls.Add(Me.btnOn59)
        Me.tpgGroups.Controls.Add(Me.btnOn58)
        Me.tpgGroups.Controls.Add(Me.btnOn57)
        Me.tpgGroups.Controls.Add(Me.btnOn56)
        Me.tpgGroups.Controls.Add(Me.btnOn55)
        Me.tpgGroups.Controls.Add(Me.btnOn54)
        Me.tpgGroups.Controls.Add(Me.btnOn53)
        Me.tpgGroups.Controls.Add(Me.btnOn52)
        Me.tpgGroups.Controls.Add(Me.btnOn51)
        Me.tpgGroups.Controls.Add(Me.btnOn50)
        Me.tpgGroups.Controls.Add(Me.btnOn49)
        Me.tpgGroups.Controls.Add(Me.btnOn48)
        Me.tpgGroups.Controls.Add(Me.btnOn47)
        Me.tpgGroups.Controls.Add(Me.btnOn46)
        Me.tpgGroups.Controls.Add(Me.btnOn45)
        Me.tpgGroups.Controls.Add(Me.btnOn44)
        Me.tpgGroups.Controls.Add(Me.btnOn43)
        Me.tpgGroups.Controls.Add(Me.btnOn42)
        Me.tpgGroups.Controls.Add(Me.btnOn41)
        Me.tpgGroups.Controls.Add(Me.btnOn40)
        Me.tpgGroups.Controls.Add(Me.btnOn39)
        Me.tpgGroups.Controls.Add(Me.btnOn38)
        Me.tpgGroups.Controls.Add(Me.btnOn37)
        Me.tpgGroups.Controls.Add(Me.btnOn36)
        Me.tpgGroups.Controls.Add(Me.btnOn35)
        Me.tpgGroups.Controls.Add(Me.btnOn34)
        Me.tpgGroups.Controls.Add(Me.btnOn33)
        Me.tpgGroups.Controls.Add(Me.btnOn32)
        Me.tpgGroups.Controls.Add(Me.btnOff63)
        Me.tpgGroups.Controls.Add(Me.btnOff62)
        Me.tpgGroups.Controls.Add(Me.btnOff61)
        Me.tpgGroups.Controls.Add(Me.btnOff60)
        Me.tpgGroups.Controls.Add(Me.btnOff59)
        Me.tpgGroups.Controls.Add(Me.btnOff58)
        Me.tpgGroups.Controls.Add(Me.btnOff57)
        Me.tpgGroups.Controls.Add(Me.btnOff56)
        Me.tpgGroups.Controls.Add(Me.btnOff55)
        Me.tpgGroups.Controls.Add(Me.btnOff54)
        Me.tpgGroups.Controls.Add(Me.btnOff53)
        Me.tpgGroups.Controls.Add(Me.btnOff52)
        Me.tpgGroups.Controls.Add(Me.btnOff51)
        Me.tpgGroups.Controls.Add(Me.btnOff50)
        Me.tpgGroups.Controls.Add(Me.btnOff49)
        Me.tpgGroups.Controls.Add(Me.btnOff48)
        Me.tpgGroups.Controls.Add(Me.btnOff47)
        Me.tpgGroups.Controls.Add(Me.btnOff46)
        Me.tpgGroups.Controls.Add(Me.btnOff45)
        Me.tpgGroups.Controls.Add(Me.btnOff44)
        Me.tpgGroups.Controls.Add(Me.btnOff43)
        Me.tpgGroups.Controls.Add(Me.btnOff42)
        Me.tpgGroups.Controls.Add(Me.btnOff41)
        Me.tpgGroups.Controls.Add(Me.btnOff40)
        Me.tpgGroups.Controls.Add(Me.btnOff39)
        Me.tpgGroups.Controls.Add(Me.btnOff38)
        Me.tpgGroups.Controls.Add(Me.btnOff37)
        Me.tpgGroups.Controls.Add(Me.btnOff36)
        Me.tpgGroups.Controls.Add(Me.btnOff35)
        Me.tpgGroups.Controls.Add(Me.btnOff34)
        Me.tpgGroups.Controls.Add(Me.btnOff33)
        Me.tpgGroups.Controls.Add(Me.btnOff32)
        Me.tpgGroups.Controls.Add(Me.btnSave)
        Me.tpgGroups.Controls.Add(Me.btnLoad)
        Me.tpgGroups.Controls.Add(Me.btnDeSelectGrp)
        Me.tpgGroups.Controls.Add(Me.dgvGroup)
        Me.tpgGroups.Controls.Add(Me.btnAllOn1)
        Me.tpgGroups.Controls.Add(Me.btnAllOff1)
        Me.tpgGroups.Controls.Add(Me.btnSend2)
        Me.tpgGroups.Location = New System.Drawing.Point(4, 22)
        Me.tpgGroups.Name = "tpgGroups"
        Me.tpgGroups.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgGroups.Size = New System.Drawing.Size(882, 442)
        Me.tpgGroups.TabIndex = 2
        Me.tpgGroups.Text = "Groups"
        Me.tpgGroups.UseVisualStyleBackColor = True
        '
        'lblGroups
        '
        Me.lblGroups.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroups.Location = New System.Drawing.Point(10, 40)
        Me.lblGroups.Name = "lblGroups"
        Me.lblGroups.Size = New System.Drawing.Size(20, 115)
        Me.lblGroups.TabIndex = 22
        Me.lblGroups.Text = "Groups"
        '
        'lblBallast
        '
        Me.lblBallast.AutoSize = True
        Me.lblBallast.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBallast.Location = New System.Drawing.Point(57, 19)
        Me.lblBallast.Name = "lblBallast"
        Me.lblBallast.Size = New System.Drawing.Size(64, 20)
        Me.lblBallast.TabIndex = 21
        Me.lblBallast.Text = "Ballast"
        '
        'btnGrpOn15
        '
        Me.btnGrpOn15.Location = New System.Drawing.Point(61, 378)
        Me.btnGrpOn15.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn15.Name = "btnGrpOn15"
        Me.btnGrpOn15.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn15.TabIndex = 20
        Me.btnGrpOn15.Tag = "15"
        Me.btnGrpOn15.Text = "|"
        Me.btnGrpOn15.UseVisualStyleBackColor = True
        '
        'btnGrpOff15
        '
        Me.btnGrpOff15.Location = New System.Drawing.Point(41, 378)
        Me.btnGrpOff15.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff15.Name = "btnGrpOff15"
        Me.btnGrpOff15.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff15.TabIndex = 19
        Me.btnGrpOff15.Tag = "15"
        Me.btnGrpOff15.Text = "0"
        Me.btnGrpOff15.UseVisualStyleBackColor = True
        '
        'btnGrpOn14
        '
        Me.btnGrpOn14.Location = New System.Drawing.Point(61, 358)
        Me.btnGrpOn14.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn14.Name = "btnGrpOn14"
        Me.btnGrpOn14.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn14.TabIndex = 20
        Me.btnGrpOn14.Tag = "14"
        Me.btnGrpOn14.Text = "|"
        Me.btnGrpOn14.UseVisualStyleBackColor = True
        '
        'btnGrpOff14
        '
        Me.btnGrpOff14.Location = New System.Drawing.Point(41, 358)
        Me.btnGrpOff14.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff14.Name = "btnGrpOff14"
        Me.btnGrpOff14.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff14.TabIndex = 19
        Me.btnGrpOff14.Tag = "14"
        Me.btnGrpOff14.Text = "0"
        Me.btnGrpOff14.UseVisualStyleBackColor = True
        '
        'btnGrpOn13
        '
        Me.btnGrpOn13.Location = New System.Drawing.Point(61, 338)
        Me.btnGrpOn13.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn13.Name = "btnGrpOn13"
        Me.btnGrpOn13.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn13.TabIndex = 20
        Me.btnGrpOn13.Tag = "13"
        Me.btnGrpOn13.Text = "|"
        Me.btnGrpOn13.UseVisualStyleBackColor = True
        '
        'btnGrpOff13
        '
        Me.btnGrpOff13.Location = New System.Drawing.Point(41, 338)
        Me.btnGrpOff13.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff13.Name = "btnGrpOff13"
        Me.btnGrpOff13.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff13.TabIndex = 19
        Me.btnGrpOff13.Tag = "13"
        Me.btnGrpOff13.Text = "0"
        Me.btnGrpOff13.UseVisualStyleBackColor = True
        '
        'btnGrpOn12
        '
        Me.btnGrpOn12.Location = New System.Drawing.Point(61, 318)
        Me.btnGrpOn12.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn12.Name = "btnGrpOn12"
        Me.btnGrpOn12.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn12.TabIndex = 20
        Me.btnGrpOn12.Tag = "12"
        Me.btnGrpOn12.Text = "|"
        Me.btnGrpOn12.UseVisualStyleBackColor = True
        '
        'btnGrpOff12
        '
        Me.btnGrpOff12.Location = New System.Drawing.Point(41, 318)
        Me.btnGrpOff12.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff12.Name = "btnGrpOff12"
        Me.btnGrpOff12.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff12.TabIndex = 19
        Me.btnGrpOff12.Tag = "12"
        Me.btnGrpOff12.Text = "0"
        Me.btnGrpOff12.UseVisualStyleBackColor = True
        '
        'btnGrpOn11
        '
        Me.btnGrpOn11.Location = New System.Drawing.Point(61, 298)
        Me.btnGrpOn11.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn11.Name = "btnGrpOn11"
        Me.btnGrpOn11.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn11.TabIndex = 20
        Me.btnGrpOn11.Tag = "11"
        Me.btnGrpOn11.Text = "|"
        Me.btnGrpOn11.UseVisualStyleBackColor = True
        '
        'btnGrpOff11
        '
        Me.btnGrpOff11.Location = New System.Drawing.Point(41, 298)
        Me.btnGrpOff11.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff11.Name = "btnGrpOff11"
        Me.btnGrpOff11.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff11.TabIndex = 19
        Me.btnGrpOff11.Tag = "11"
        Me.btnGrpOff11.Text = "0"
        Me.btnGrpOff11.UseVisualStyleBackColor = True
        '
        'btnGrpOn10
        '
        Me.btnGrpOn10.Location = New System.Drawing.Point(61, 278)
        Me.btnGrpOn10.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn10.Name = "btnGrpOn10"
        Me.btnGrpOn10.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn10.TabIndex = 20
        Me.btnGrpOn10.Tag = "10"
        Me.btnGrpOn10.Text = "|"
        Me.btnGrpOn10.UseVisualStyleBackColor = True
        '
        'btnGrpOff10
        '
        Me.btnGrpOff10.Location = New System.Drawing.Point(41, 278)
        Me.btnGrpOff10.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff10.Name = "btnGrpOff10"
        Me.btnGrpOff10.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff10.TabIndex = 19
        Me.btnGrpOff10.Tag = "10"
        Me.btnGrpOff10.Text = "0"
        Me.btnGrpOff10.UseVisualStyleBackColor = True
        '
        'btnGrpOn9
        '
        Me.btnGrpOn9.Location = New System.Drawing.Point(61, 258)
        Me.btnGrpOn9.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn9.Name = "btnGrpOn9"
        Me.btnGrpOn9.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn9.TabIndex = 20
        Me.btnGrpOn9.Tag = "9"
        Me.btnGrpOn9.Text = "|"
        Me.btnGrpOn9.UseVisualStyleBackColor = True
        '
        'btnGrpOff9
        '
        Me.btnGrpOff9.Location = New System.Drawing.Point(41, 258)
        Me.btnGrpOff9.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff9.Name = "btnGrpOff9"
        Me.btnGrpOff9.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff9.TabIndex = 19
        Me.btnGrpOff9.Tag = "9"
        Me.btnGrpOff9.Text = "0"
        Me.btnGrpOff9.UseVisualStyleBackColor = True
        '
        'btnGrpOn8
        '
        Me.btnGrpOn8.Location = New System.Drawing.Point(61, 238)
        Me.btnGrpOn8.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn8.Name = "btnGrpOn8"
        Me.btnGrpOn8.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn8.TabIndex = 20
        Me.btnGrpOn8.Tag = "8"
        Me.btnGrpOn8.Text = "|"
        Me.btnGrpOn8.UseVisualStyleBackColor = True
        '
        'btnGrpOff8
        '
        Me.btnGrpOff8.Location = New System.Drawing.Point(41, 238)
        Me.btnGrpOff8.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff8.Name = "btnGrpOff8"
        Me.btnGrpOff8.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff8.TabIndex = 19
        Me.btnGrpOff8.Tag = "8"
        Me.btnGrpOff8.Text = "0"
        Me.btnGrpOff8.UseVisualStyleBackColor = True
        '
        'btnGrpOn7
        '
        Me.btnGrpOn7.Location = New System.Drawing.Point(61, 218)
        Me.btnGrpOn7.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn7.Name = "btnGrpOn7"
        Me.btnGrpOn7.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn7.TabIndex = 20
        Me.btnGrpOn7.Tag = "7"
        Me.btnGrpOn7.Text = "|"
        Me.btnGrpOn7.UseVisualStyleBackColor = True
        '
        'btnGrpOff7
        '
        Me.btnGrpOff7.Location = New System.Drawing.Point(41, 218)
        Me.btnGrpOff7.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff7.Name = "btnGrpOff7"
        Me.btnGrpOff7.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff7.TabIndex = 19
        Me.btnGrpOff7.Tag = "7"
        Me.btnGrpOff7.Text = "0"
        Me.btnGrpOff7.UseVisualStyleBackColor = True
        '
        'btnGrpOn6
        '
        Me.btnGrpOn6.Location = New System.Drawing.Point(61, 198)
        Me.btnGrpOn6.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn6.Name = "btnGrpOn6"
        Me.btnGrpOn6.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn6.TabIndex = 20
        Me.btnGrpOn6.Tag = "6"
        Me.btnGrpOn6.Text = "|"
        Me.btnGrpOn6.UseVisualStyleBackColor = True
        '
        'btnGrpOff6
        '
        Me.btnGrpOff6.Location = New System.Drawing.Point(41, 198)
        Me.btnGrpOff6.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff6.Name = "btnGrpOff6"
        Me.btnGrpOff6.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff6.TabIndex = 19
        Me.btnGrpOff6.Tag = "6"
        Me.btnGrpOff6.Text = "0"
        Me.btnGrpOff6.UseVisualStyleBackColor = True
        '
        'btnGrpOn5
        '
        Me.btnGrpOn5.Location = New System.Drawing.Point(61, 178)
        Me.btnGrpOn5.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn5.Name = "btnGrpOn5"
        Me.btnGrpOn5.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn5.TabIndex = 20
        Me.btnGrpOn5.Tag = "5"
        Me.btnGrpOn5.Text = "|"
        Me.btnGrpOn5.UseVisualStyleBackColor = True
        '
        'btnGrpOff5
        '
        Me.btnGrpOff5.Location = New System.Drawing.Point(41, 178)
        Me.btnGrpOff5.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff5.Name = "btnGrpOff5"
        Me.btnGrpOff5.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff5.TabIndex = 19
        Me.btnGrpOff5.Tag = "5"
        Me.btnGrpOff5.Text = "0"
        Me.btnGrpOff5.UseVisualStyleBackColor = True
        '
        'btnGrpOn4
        '
        Me.btnGrpOn4.Location = New System.Drawing.Point(61, 158)
        Me.btnGrpOn4.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn4.Name = "btnGrpOn4"
        Me.btnGrpOn4.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn4.TabIndex = 20
        Me.btnGrpOn4.Tag = "4"
        Me.btnGrpOn4.Text = "|"
        Me.btnGrpOn4.UseVisualStyleBackColor = True
        '
        'btnGrpOff4
        '
        Me.btnGrpOff4.Location = New System.Drawing.Point(41, 158)
        Me.btnGrpOff4.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff4.Name = "btnGrpOff4"
        Me.btnGrpOff4.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff4.TabIndex = 19
        Me.btnGrpOff4.Tag = "4"
        Me.btnGrpOff4.Text = "0"
        Me.btnGrpOff4.UseVisualStyleBackColor = True
        '
        'btnGrpOn3
        '
        Me.btnGrpOn3.Location = New System.Drawing.Point(61, 138)
        Me.btnGrpOn3.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn3.Name = "btnGrpOn3"
        Me.btnGrpOn3.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn3.TabIndex = 20
        Me.btnGrpOn3.Tag = "3"
        Me.btnGrpOn3.Text = "|"
        Me.btnGrpOn3.UseVisualStyleBackColor = True
        '
        'btnGrpOff3
        '
        Me.btnGrpOff3.Location = New System.Drawing.Point(41, 138)
        Me.btnGrpOff3.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff3.Name = "btnGrpOff3"
        Me.btnGrpOff3.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff3.TabIndex = 19
        Me.btnGrpOff3.Tag = "3"
        Me.btnGrpOff3.Text = "0"
        Me.btnGrpOff3.UseVisualStyleBackColor = True
        '
        'btnGrpOn2
        '
        Me.btnGrpOn2.Location = New System.Drawing.Point(61, 118)
        Me.btnGrpOn2.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn2.Name = "btnGrpOn2"
        Me.btnGrpOn2.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn2.TabIndex = 20
        Me.btnGrpOn2.Tag = "2"
        Me.btnGrpOn2.Text = "|"
        Me.btnGrpOn2.UseVisualStyleBackColor = True
        '
        'btnGrpOff2
        '
        Me.btnGrpOff2.Location = New System.Drawing.Point(41, 118)
        Me.btnGrpOff2.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff2.Name = "btnGrpOff2"
        Me.btnGrpOff2.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff2.TabIndex = 19
        Me.btnGrpOff2.Tag = "2"
        Me.btnGrpOff2.Text = "0"
        Me.btnGrpOff2.UseVisualStyleBackColor = True
        '
        'btnGrpOn1
        '
        Me.btnGrpOn1.Location = New System.Drawing.Point(61, 98)
        Me.btnGrpOn1.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn1.Name = "btnGrpOn1"
        Me.btnGrpOn1.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn1.TabIndex = 20
        Me.btnGrpOn1.Tag = "1"
        Me.btnGrpOn1.Text = "|"
        Me.btnGrpOn1.UseVisualStyleBackColor = True
        '
        'btnGrpOff1
        '
        Me.btnGrpOff1.Location = New System.Drawing.Point(41, 98)
        Me.btnGrpOff1.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff1.Name = "btnGrpOff1"
        Me.btnGrpOff1.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff1.TabIndex = 19
        Me.btnGrpOff1.Tag = "1"
        Me.btnGrpOff1.Text = "0"
        Me.btnGrpOff1.UseVisualStyleBackColor = True
        '
        'btnGrpOn0
        '
        Me.btnGrpOn0.Location = New System.Drawing.Point(61, 78)
        Me.btnGrpOn0.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn0.Name = "btnGrpOn0"
        Me.btnGrpOn0.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn0.TabIndex = 20
        Me.btnGrpOn0.Tag = "0"
        Me.btnGrpOn0.Text = "|"
        Me.btnGrpOn0.UseVisualStyleBackColor = True
        '
        'btnGrpOff0
        '
        Me.btnGrpOff0.Location = New System.Drawing.Point(41, 78)
        Me.btnGrpOff0.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff0.Name = "btnGrpOff0"
        Me.btnGrpOff0.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff0.TabIndex = 19
        Me.btnGrpOff0.Tag = "0"
        Me.btnGrpOff0.Text = "0"
        Me.btnGrpOff0.UseVisualStyleBackColor = True
        '
        'btnOn63
        '
        Me.btnOn63.Location = New System.Drawing.Point(808, 30)
        Me.btnOn63.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn63.Name = "btnOn63"
        Me.btnOn63.Size = New System.Drawing.Size(22, 22)
        Me.btnOn63.TabIndex = 18
        Me.btnOn63.Tag = "63"
        Me.btnOn63.Text = "|"
        Me.btnOn63.UseVisualStyleBackColor = True
        '
        'btnOn62
        '
        Me.btnOn62.Location = New System.Drawing.Point(786, 30)
        Me.btnOn62.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn62.Name = "btnOn62"
        Me.btnOn62.Size = New System.Drawing.Size(22, 22)
        Me.btnOn62.TabIndex = 18
        Me.btnOn62.Tag = "62"
        Me.btnOn62.Text = "|"
        Me.btnOn62.UseVisualStyleBackColor = True
        '
        'btnOn61
        '
        Me.btnOn61.Location = New System.Drawing.Point(764, 30)
        Me.btnOn61.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn61.Name = "btnOn61"
        Me.btnOn61.Size = New System.Drawing.Size(22, 22)
        Me.btnOn61.TabIndex = 18
        Me.btnOn61.Tag = "61"
        Me.btnOn61.Text = "|"
        Me.btnOn61.UseVisualStyleBackColor = True
        '
        'btnOn60
        '
        Me.btnOn60.Location = New System.Drawing.Point(742, 30)
        Me.btnOn60.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn60.Name = "btnOn60"
        Me.btnOn60.Size = New System.Drawing.Size(22, 22)
        Me.btnOn60.TabIndex = 18
        Me.btnOn60.Tag = "60"
        Me.btnOn60.Text = "|"
        Me.btnOn60.UseVisualStyleBackColor = True
        '
        'btnOn59
        '
        Me.btnOn59.Location = New System.Drawing.Point(720, 30)
        Me.btnOn59.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn59.Name = "btnOn59"
        Me.btnOn59.Size = New System.Drawing.Size(22, 22)
        Me.btnOn59.TabIndex = 18
        Me.btnOn59.Tag = "59"
        Me.btnOn59.Text = "|"
        Me.btnOn59.UseVisualStyleBackColor = True
        '
        'btnOn58
        '
        Me.btnOn58.Location = New System.Drawing.Point(698, 30)
        Me.btnOn58.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn58.Name = "btnOn58"
        Me.btnOn58.Size = New System.Drawing.Size(22, 22)
        Me.btnOn58.TabIndex = 18
        Me.btnOn58.Tag = "58"
        Me.btnOn58.Text = "|"
        Me.btnOn58.UseVisualStyleBackColor = True
        '
        'btnOn57
        '
        Me.btnOn57.Location = New System.Drawing.Point(676, 30)
        Me.btnOn57.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn57.Name = "btnOn57"
        Me.btnOn57.Size = New System.Drawing.Size(22, 22)
        Me.btnOn57.TabIndex = 18
        Me.btnOn57.Tag = "57"
        Me.btnOn57.Text = "|"
        Me.btnOn57.UseVisualStyleBackColor = True
        '
        'btnOn56
        '
        Me.btnOn56.Location = New System.Drawing.Point(654, 30)
        Me.btnOn56.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn56.Name = "btnOn56"
        Me.btnOn56.Size = New System.Drawing.Size(22, 22)
        Me.btnOn56.TabIndex = 18
        Me.btnOn56.Tag = "56"
        Me.btnOn56.Text = "|"
        Me.btnOn56.UseVisualStyleBackColor = True
        '
        'btnOn55
        '
        Me.btnOn55.Location = New System.Drawing.Point(632, 30)
        Me.btnOn55.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn55.Name = "btnOn55"
        Me.btnOn55.Size = New System.Drawing.Size(22, 22)
        Me.btnOn55.TabIndex = 18
        Me.btnOn55.Tag = "55"
        Me.btnOn55.Text = "|"
        Me.btnOn55.UseVisualStyleBackColor = True
        '
        'btnOn54
        '
        Me.btnOn54.Location = New System.Drawing.Point(610, 30)
        Me.btnOn54.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn54.Name = "btnOn54"
        Me.btnOn54.Size = New System.Drawing.Size(22, 22)
        Me.btnOn54.TabIndex = 18
        Me.btnOn54.Tag = "54"
        Me.btnOn54.Text = "|"
        Me.btnOn54.UseVisualStyleBackColor = True
        '
        'btnOn53
        '
        Me.btnOn53.Location = New System.Drawing.Point(588, 30)
        Me.btnOn53.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn53.Name = "btnOn53"
        Me.btnOn53.Size = New System.Drawing.Size(22, 22)
        Me.btnOn53.TabIndex = 18
        Me.btnOn53.Tag = "53"
        Me.btnOn53.Text = "|"
        Me.btnOn53.UseVisualStyleBackColor = True
        '
        'btnOn52
        '
        Me.btnOn52.Location = New System.Drawing.Point(566, 30)
        Me.btnOn52.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn52.Name = "btnOn52"
        Me.btnOn52.Size = New System.Drawing.Size(22, 22)
        Me.btnOn52.TabIndex = 18
        Me.btnOn52.Tag = "52"
        Me.btnOn52.Text = "|"
        Me.btnOn52.UseVisualStyleBackColor = True
        '
        'btnOn51
        '
        Me.btnOn51.Location = New System.Drawing.Point(544, 30)
        Me.btnOn51.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn51.Name = "btnOn51"
        Me.btnOn51.Size = New System.Drawing.Size(22, 22)
        Me.btnOn51.TabIndex = 18
        Me.btnOn51.Tag = "51"
        Me.btnOn51.Text = "|"
        Me.btnOn51.UseVisualStyleBackColor = True
        '
        'btnOn50
        '
        Me.btnOn50.Location = New System.Drawing.Point(522, 30)
        Me.btnOn50.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn50.Name = "btnOn50"
        Me.btnOn50.Size = New System.Drawing.Size(22, 22)
        Me.btnOn50.TabIndex = 18
        Me.btnOn50.Tag = "50"
        Me.btnOn50.Text = "|"
        Me.btnOn50.UseVisualStyleBackColor = True
        '
        'btnOn49
        '
        Me.btnOn49.Location = New System.Drawing.Point(500, 30)
        Me.btnOn49.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn49.Name = "btnOn49"
        Me.btnOn49.Size = New System.Drawing.Size(22, 22)
        Me.btnOn49.TabIndex = 18
        Me.btnOn49.Tag = "49"
        Me.btnOn49.Text = "|"
        Me.btnOn49.UseVisualStyleBackColor = True
        '
        'btnOn48
        '
        Me.btnOn48.Location = New System.Drawing.Point(478, 30)
        Me.btnOn48.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn48.Name = "btnOn48"
        Me.btnOn48.Size = New System.Drawing.Size(22, 22)
        Me.btnOn48.TabIndex = 18
        Me.btnOn48.Tag = "48"
        Me.btnOn48.Text = "|"
        Me.btnOn48.UseVisualStyleBackColor = True
        '
        'btnOn47
        '
        Me.btnOn47.Location = New System.Drawing.Point(456, 30)
        Me.btnOn47.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn47.Name = "btnOn47"
        Me.btnOn47.Size = New System.Drawing.Size(22, 22)
        Me.btnOn47.TabIndex = 18
        Me.btnOn47.Tag = "47"
        Me.btnOn47.Text = "|"
        Me.btnOn47.UseVisualStyleBackColor = True
        '
        'btnOn46
        '
        Me.btnOn46.Location = New System.Drawing.Point(434, 30)
        Me.btnOn46.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn46.Name = "btnOn46"
        Me.btnOn46.Size = New System.Drawing.Size(22, 22)
        Me.btnOn46.TabIndex = 18
        Me.btnOn46.Tag = "46"
        Me.btnOn46.Text = "|"
        Me.btnOn46.UseVisualStyleBackColor = True
        '
        'btnOn45
        '
        Me.btnOn45.Location = New System.Drawing.Point(412, 30)
        Me.btnOn45.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn45.Name = "btnOn45"
        Me.btnOn45.Size = New System.Drawing.Size(22, 22)
        Me.btnOn45.TabIndex = 18
        Me.btnOn45.Tag = "45"
        Me.btnOn45.Text = "|"
        Me.btnOn45.UseVisualStyleBackColor = True
        '
        'btnOn44
        '
        Me.btnOn44.Location = New System.Drawing.Point(390, 30)
        Me.btnOn44.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn44.Name = "btnOn44"
        Me.btnOn44.Size = New System.Drawing.Size(22, 22)
        Me.btnOn44.TabIndex = 18
        Me.btnOn44.Tag = "44"
        Me.btnOn44.Text = "|"
        Me.btnOn44.UseVisualStyleBackColor = True
        '
        'btnOn43
        '
        Me.btnOn43.Location = New System.Drawing.Point(368, 30)
        Me.btnOn43.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn43.Name = "btnOn43"
        Me.btnOn43.Size = New System.Drawing.Size(22, 22)
        Me.btnOn43.TabIndex = 18
        Me.btnOn43.Tag = "43"
        Me.btnOn43.Text = "|"
        Me.btnOn43.UseVisualStyleBackColor = True
        '
        'btnOn42
        '
        Me.btnOn42.Location = New System.Drawing.Point(346, 30)
        Me.btnOn42.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn42.Name = "btnOn42"
        Me.btnOn42.Size = New System.Drawing.Size(22, 22)
        Me.btnOn42.TabIndex = 18
        Me.btnOn42.Tag = "42"
        Me.btnOn42.Text = "|"
        Me.btnOn42.UseVisualStyleBackColor = True
        '
        'btnOn41
        '
        Me.btnOn41.Location = New System.Drawing.Point(324, 30)
        Me.btnOn41.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn41.Name = "btnOn41"
        Me.btnOn41.Size = New System.Drawing.Size(22, 22)
        Me.btnOn41.TabIndex = 18
        Me.btnOn41.Tag = "41"
        Me.btnOn41.Text = "|"
        Me.btnOn41.UseVisualStyleBackColor = True
        '
        'btnOn40
        '
        Me.btnOn40.Location = New System.Drawing.Point(302, 30)
        Me.btnOn40.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn40.Name = "btnOn40"
        Me.btnOn40.Size = New System.Drawing.Size(22, 22)
        Me.btnOn40.TabIndex = 18
        Me.btnOn40.Tag = "40"
        Me.btnOn40.Text = "|"
        Me.btnOn40.UseVisualStyleBackColor = True
        '
        'btnOn39
        '
        Me.btnOn39.Location = New System.Drawing.Point(280, 30)
        Me.btnOn39.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn39.Name = "btnOn39"
        Me.btnOn39.Size = New System.Drawing.Size(22, 22)
        Me.btnOn39.TabIndex = 18
        Me.btnOn39.Tag = "39"
        Me.btnOn39.Text = "|"
        Me.btnOn39.UseVisualStyleBackColor = True
        '
        'btnOn38
        '
        Me.btnOn38.Location = New System.Drawing.Point(258, 30)
        Me.btnOn38.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn38.Name = "btnOn38"
        Me.btnOn38.Size = New System.Drawing.Size(22, 22)
        Me.btnOn38.TabIndex = 18
        Me.btnOn38.Tag = "38"
        Me.btnOn38.Text = "|"
        Me.btnOn38.UseVisualStyleBackColor = True
        '
        'btnOn37
        '
        Me.btnOn37.Location = New System.Drawing.Point(236, 30)
        Me.btnOn37.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn37.Name = "btnOn37"
        Me.btnOn37.Size = New System.Drawing.Size(22, 22)
        Me.btnOn37.TabIndex = 18
        Me.btnOn37.Tag = "37"
        Me.btnOn37.Text = "|"
        Me.btnOn37.UseVisualStyleBackColor = True
        '
        'btnOn36
        '
        Me.btnOn36.Location = New System.Drawing.Point(214, 30)
        Me.btnOn36.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn36.Name = "btnOn36"
        Me.btnOn36.Size = New System.Drawing.Size(22, 22)
        Me.btnOn36.TabIndex = 18
        Me.btnOn36.Tag = "36"
        Me.btnOn36.Text = "|"
        Me.btnOn36.UseVisualStyleBackColor = True
        '
        'btnOn35
        '
        Me.btnOn35.Location = New System.Drawing.Point(192, 30)
        Me.btnOn35.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn35.Name = "btnOn35"
        Me.btnOn35.Size = New System.Drawing.Size(22, 22)
        Me.btnOn35.TabIndex = 18
        Me.btnOn35.Tag = "35"
        Me.btnOn35.Text = "|"
        Me.btnOn35.UseVisualStyleBackColor = True
        '
        'btnOn34
        '
        Me.btnOn34.Location = New System.Drawing.Point(170, 30)
        Me.btnOn34.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn34.Name = "btnOn34"
        Me.btnOn34.Size = New System.Drawing.Size(22, 22)
        Me.btnOn34.TabIndex = 18
        Me.btnOn34.Tag = "34"
        Me.btnOn34.Text = "|"
        Me.btnOn34.UseVisualStyleBackColor = True
        '
        'btnOn33
        '
        Me.btnOn33.Location = New System.Drawing.Point(148, 30)
        Me.btnOn33.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn33.Name = "btnOn33"
        Me.btnOn33.Size = New System.Drawing.Size(22, 22)
        Me.btnOn33.TabIndex = 18
        Me.btnOn33.Tag = "33"
        Me.btnOn33.Text = "|"
        Me.btnOn33.UseVisualStyleBackColor = True
        '
        'btnOn32
        '
        Me.btnOn32.Location = New System.Drawing.Point(126, 30)
        Me.btnOn32.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn32.Name = "btnOn32"
        Me.btnOn32.Size = New System.Drawing.Size(22, 22)
        Me.btnOn32.TabIndex = 18
        Me.btnOn32.Tag = "32"
        Me.btnOn32.Text = "|"
        Me.btnOn32.UseVisualStyleBackColor = True
        '
        'btnOff63
        '
        Me.btnOff63.Location = New System.Drawing.Point(808, 8)
        Me.btnOff63.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff63.Name = "btnOff63"
        Me.btnOff63.Size = New System.Drawing.Size(22, 22)
        Me.btnOff63.TabIndex = 17
        Me.btnOff63.Tag = "63"
        Me.btnOff63.Text = "0"
        Me.btnOff63.UseVisualStyleBackColor = True
        '
        'btnOff62
        '
        Me.btnOff62.Location = New System.Drawing.Point(786, 8)
        Me.btnOff62.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff62.Name = "btnOff62"
        Me.btnOff62.Size = New System.Drawing.Size(22, 22)
        Me.btnOff62.TabIndex = 17
        Me.btnOff62.Tag = "62"
        Me.btnOff62.Text = "0"
        Me.btnOff62.UseVisualStyleBackColor = True
        '
        'btnOff61
        '
        Me.btnOff61.Location = New System.Drawing.Point(764, 8)
        Me.btnOff61.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff61.Name = "btnOff61"
        Me.btnOff61.Size = New System.Drawing.Size(22, 22)
        Me.btnOff61.TabIndex = 17
        Me.btnOff61.Tag = "61"
        Me.btnOff61.Text = "0"
        Me.btnOff61.UseVisualStyleBackColor = True
        '
        'btnOff60
        '
        Me.btnOff60.Location = New System.Drawing.Point(742, 8)
        Me.btnOff60.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff60.Name = "btnOff60"
        Me.btnOff60.Size = New System.Drawing.Size(22, 22)
        Me.btnOff60.TabIndex = 17
        Me.btnOff60.Tag = "60"
        Me.btnOff60.Text = "0"
        Me.btnOff60.UseVisualStyleBackColor = True
        '
        'btnOff59
        '
        Me.btnOff59.Location = New System.Drawing.Point(720, 8)
        Me.btnOff59.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff59.Name = "btnOff59"
        Me.btnOff59.Size = New System.Drawing.Size(22, 22)
        Me.btnOff59.TabIndex = 17
        Me.btnOff59.Tag = "59"
        Me.btnOff59.Text = "0"
        Me.btnOff59.UseVisualStyleBackColor = True
        '
        'btnOff58
        '
        Me.btnOff58.Location = New System.Drawing.Point(698, 8)
        Me.btnOff58.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff58.Name = "btnOff58"
        Me.btnOff58.Size = New System.Drawing.Size(22, 22)
        Me.btnOff58.TabIndex = 17
        Me.btnOff58.Tag = "58"
        Me.btnOff58.Text = "0"
        Me.btnOff58.UseVisualStyleBackColor = True
        '
        'btnOff57
        '
        Me.btnOff57.Location = New System.Drawing.Point(676, 8)
        Me.btnOff57.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff57.Name = "btnOff57"
        Me.btnOff57.Size = New System.Drawing.Size(22, 22)
        Me.btnOff57.TabIndex = 17
        Me.btnOff57.Tag = "57"
        Me.btnOff57.Text = "0"
        Me.btnOff57.UseVisualStyleBackColor = True
        '
        'btnOff56
        '
        Me.btnOff56.Location = New System.Drawing.Point(654, 8)
        Me.btnOff56.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff56.Name = "btnOff56"
        Me.btnOff56.Size = New System.Drawing.Size(22, 22)
        Me.btnOff56.TabIndex = 17
        Me.btnOff56.Tag = "56"
        Me.btnOff56.Text = "0"
        Me.btnOff56.UseVisualStyleBackColor = True
        '
        'btnOff55
        '
        Me.btnOff55.Location = New System.Drawing.Point(632, 8)
        Me.btnOff55.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff55.Name = "btnOff55"
        Me.btnOff55.Size = New System.Drawing.Size(22, 22)
        Me.btnOff55.TabIndex = 17
        Me.btnOff55.Tag = "55"
        Me.btnOff55.Text = "0"
        Me.btnOff55.UseVisualStyleBackColor = True
        '
        'btnOff54
        '
        Me.btnOff54.Location = New System.Drawing.Point(610, 8)
        Me.btnOff54.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff54.Name = "btnOff54"
        Me.btnOff54.Size = New System.Drawing.Size(22, 22)
        Me.btnOff54.TabIndex = 17
        Me.btnOff54.Tag = "54"
        Me.btnOff54.Text = "0"
        Me.btnOff54.UseVisualStyleBackColor = True
        '
        'btnOff53
        '
        Me.btnOff53.Location = New System.Drawing.Point(588, 8)
        Me.btnOff53.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff53.Name = "btnOff53"
        Me.btnOff53.Size = New System.Drawing.Size(22, 22)
        Me.btnOff53.TabIndex = 17
        Me.btnOff53.Tag = "53"
        Me.btnOff53.Text = "0"
        Me.btnOff53.UseVisualStyleBackColor = True
        '
        'btnOff52
        '
        Me.btnOff52.Location = New System.Drawing.Point(566, 8)
        Me.btnOff52.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff52.Name = "btnOff52"
        Me.btnOff52.Size = New System.Drawing.Size(22, 22)
        Me.btnOff52.TabIndex = 17
        Me.btnOff52.Tag = "52"
        Me.btnOff52.Text = "0"
        Me.btnOff52.UseVisualStyleBackColor = True
        '
        'btnOff51
        '
        Me.btnOff51.Location = New System.Drawing.Point(544, 8)
        Me.btnOff51.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff51.Name = "btnOff51"
        Me.btnOff51.Size = New System.Drawing.Size(22, 22)
        Me.btnOff51.TabIndex = 17
        Me.btnOff51.Tag = "51"
        Me.btnOff51.Text = "0"
        Me.btnOff51.UseVisualStyleBackColor = True
        '
        'btnOff50
        '
        Me.btnOff50.Location = New System.Drawing.Point(522, 8)
        Me.btnOff50.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff50.Name = "btnOff50"
        Me.btnOff50.Size = New System.Drawing.Size(22, 22)
        Me.btnOff50.TabIndex = 17
        Me.btnOff50.Tag = "50"
        Me.btnOff50.Text = "0"
        Me.btnOff50.UseVisualStyleBackColor = True
        '
        'btnOff49
        '
        Me.btnOff49.Location = New System.Drawing.Point(500, 8)
        Me.btnOff49.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff49.Name = "btnOff49"
        Me.btnOff49.Size = New System.Drawing.Size(22, 22)
        Me.btnOff49.TabIndex = 17
        Me.btnOff49.Tag = "49"
        Me.btnOff49.Text = "0"
        Me.btnOff49.UseVisualStyleBackColor = True
        '
        'btnOff48
        '
        Me.btnOff48.Location = New System.Drawing.Point(478, 8)
        Me.btnOff48.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff48.Name = "btnOff48"
        Me.btnOff48.Size = New System.Drawing.Size(22, 22)
        Me.btnOff48.TabIndex = 17
        Me.btnOff48.Tag = "48"
        Me.btnOff48.Text = "0"
        Me.btnOff48.UseVisualStyleBackColor = True
        '
        'btnOff47
        '
        Me.btnOff47.Location = New System.Drawing.Point(456, 8)
        Me.btnOff47.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff47.Name = "btnOff47"
        Me.btnOff47.Size = New System.Drawing.Size(22, 22)
        Me.btnOff47.TabIndex = 17
        Me.btnOff47.Tag = "47"
        Me.btnOff47.Text = "0"
        Me.btnOff47.UseVisualStyleBackColor = True
        '
        'btnOff46
        '
        Me.btnOff46.Location = New System.Drawing.Point(434, 8)
        Me.btnOff46.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff46.Name = "btnOff46"
        Me.btnOff46.Size = New System.Drawing.Size(22, 22)
        Me.btnOff46.TabIndex = 17
        Me.btnOff46.Tag = "46"
        Me.btnOff46.Text = "0"
        Me.btnOff46.UseVisualStyleBackColor = True
        '
        'btnOff45
        '
        Me.btnOff45.Location = New System.Drawing.Point(412, 8)
        Me.btnOff45.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff45.Name = "btnOff45"
        Me.btnOff45.Size = New System.Drawing.Size(22, 22)
        Me.btnOff45.TabIndex = 17
        Me.btnOff45.Tag = "45"
        Me.btnOff45.Text = "0"
        Me.btnOff45.UseVisualStyleBackColor = True
        '
        'btnOff44
        '
        Me.btnOff44.Location = New System.Drawing.Point(390, 8)
        Me.btnOff44.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff44.Name = "btnOff44"
        Me.btnOff44.Size = New System.Drawing.Size(22, 22)
        Me.btnOff44.TabIndex = 17
        Me.btnOff44.Tag = "44"
        Me.btnOff44.Text = "0"
        Me.btnOff44.UseVisualStyleBackColor = True
        '
        'btnOff43
        '
        Me.btnOff43.Location = New System.Drawing.Point(368, 8)
        Me.btnOff43.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff43.Name = "btnOff43"
        Me.btnOff43.Size = New System.Drawing.Size(22, 22)
        Me.btnOff43.TabIndex = 17
        Me.btnOff43.Tag = "43"
        Me.btnOff43.Text = "0"
        Me.btnOff43.UseVisualStyleBackColor = True
        '
        'btnOff42
        '
        Me.btnOff42.Location = New System.Drawing.Point(346, 8)
        Me.btnOff42.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff42.Name = "btnOff42"
        Me.btnOff42.Size = New System.Drawing.Size(22, 22)
        Me.btnOff42.TabIndex = 17
        Me.btnOff42.Tag = "42"
        Me.btnOff42.Text = "0"
        Me.btnOff42.UseVisualStyleBackColor = True
        '
        'btnOff41
        '
        Me.btnOff41.Location = New System.Drawing.Point(324, 8)
        Me.btnOff41.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff41.Name = "btnOff41"
        Me.btnOff41.Size = New System.Drawing.Size(22, 22)
        Me.btnOff41.TabIndex = 17
        Me.btnOff41.Tag = "41"
        Me.btnOff41.Text = "0"
        Me.btnOff41.UseVisualStyleBackColor = True
        '
        'btnOff40
        '
        Me.btnOff40.Location = New System.Drawing.Point(302, 8)
        Me.btnOff40.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff40.Name = "btnOff40"
        Me.btnOff40.Size = New System.Drawing.Size(22, 22)
        Me.btnOff40.TabIndex = 17
        Me.btnOff40.Tag = "40"
        Me.btnOff40.Text = "0"
        Me.btnOff40.UseVisualStyleBackColor = True
        '
        'btnOff39
        '
        Me.btnOff39.Location = New System.Drawing.Point(280, 8)
        Me.btnOff39.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff39.Name = "btnOff39"
        Me.btnOff39.Size = New System.Drawing.Size(22, 22)
        Me.btnOff39.TabIndex = 17
        Me.btnOff39.Tag = "39"
        Me.btnOff39.Text = "0"
        Me.btnOff39.UseVisualStyleBackColor = True
        '
        'btnOff38
        '
        Me.btnOff38.Location = New System.Drawing.Point(258, 8)
        Me.btnOff38.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff38.Name = "btnOff38"
        Me.btnOff38.Size = New System.Drawing.Size(22, 22)
        Me.btnOff38.TabIndex = 17
        Me.btnOff38.Tag = "38"
        Me.btnOff38.Text = "0"
        Me.btnOff38.UseVisualStyleBackColor = True
        '
        'btnOff37
        '
        Me.btnOff37.Location = New System.Drawing.Point(236, 8)
        Me.btnOff37.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff37.Name = "btnOff37"
        Me.btnOff37.Size = New System.Drawing.Size(22, 22)
        Me.btnOff37.TabIndex = 17
        Me.btnOff37.Tag = "37"
        Me.btnOff37.Text = "0"
        Me.btnOff37.UseVisualStyleBackColor = True
        '
        'btnOff36
        '
        Me.btnOff36.Location = New System.Drawing.Point(214, 8)
        Me.btnOff36.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff36.Name = "btnOff36"
    End Sub

End Class
