Partial Class DaliConfigForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it with the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'btnOn14
        '
        Me.btnOn14.Location = New System.Drawing.Point(276, 360)
        Me.btnOn14.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn14.Name = "btnOn14"
        Me.btnOn14.Size = New System.Drawing.Size(22, 22)
        Me.btnOn14.TabIndex = 1
        Me.btnOn14.Tag = "14"
        Me.btnOn14.Text = "|"
        Me.btnOn14.UseVisualStyleBackColor = True
        '
        'btnOff8
        '
        Me.btnOff8.Location = New System.Drawing.Point(252, 216)
        Me.btnOff8.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff8.Name = "btnOff8"
        Me.btnOff8.Size = New System.Drawing.Size(22, 22)
        Me.btnOff8.TabIndex = 0
        Me.btnOff8.Tag = "8"
        Me.btnOff8.Text = "0"
        Me.btnOff8.UseVisualStyleBackColor = True
        '
        'btnOff15
        '
        Me.btnOff15.Location = New System.Drawing.Point(252, 384)
        Me.btnOff15.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff15.Name = "btnOff15"
        Me.btnOff15.Size = New System.Drawing.Size(22, 22)
        Me.btnOff15.TabIndex = 0
        Me.btnOff15.Tag = "15"
        Me.btnOff15.Text = "0"
        Me.btnOff15.UseVisualStyleBackColor = True
        '
        'btnOn8
        '
        Me.btnOn8.Location = New System.Drawing.Point(276, 216)
        Me.btnOn8.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn8.Name = "btnOn8"
        Me.btnOn8.Size = New System.Drawing.Size(22, 22)
        Me.btnOn8.TabIndex = 1
        Me.btnOn8.Tag = "8"
        Me.btnOn8.Text = "|"
        Me.btnOn8.UseVisualStyleBackColor = True
        '
        'btnOff12
        '
        Me.btnOff12.Location = New System.Drawing.Point(252, 312)
        Me.btnOff12.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff12.Name = "btnOff12"
        Me.btnOff12.Size = New System.Drawing.Size(22, 22)
        Me.btnOff12.TabIndex = 0
        Me.btnOff12.Tag = "12"
        Me.btnOff12.Text = "0"
        Me.btnOff12.UseVisualStyleBackColor = True
        '
        'lblRemap8
        '
        Me.lblRemap8.AutoSize = True
        Me.lblRemap8.Location = New System.Drawing.Point(326, 221)
        Me.lblRemap8.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap8.Name = "lblRemap8"
        Me.lblRemap8.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap8.TabIndex = 2
        Me.lblRemap8.Text = "----->"
        '
        'lblRemap15
        '
        Me.lblRemap15.AutoSize = True
        Me.lblRemap15.Location = New System.Drawing.Point(326, 389)
        Me.lblRemap15.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap15.Name = "lblRemap15"
        Me.lblRemap15.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap15.TabIndex = 2
        Me.lblRemap15.Text = "----->"
        '
        'txtNewAdd8
        '
        Me.txtNewAdd8.Location = New System.Drawing.Point(356, 217)
        Me.txtNewAdd8.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd8.MaxLength = 2
        Me.txtNewAdd8.Name = "txtNewAdd8"
        Me.txtNewAdd8.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd8.TabIndex = 3
        Me.txtNewAdd8.Tag = "8"
        Me.txtNewAdd8.Text = "9"
        Me.txtNewAdd8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOn12
        '
        Me.btnOn12.Location = New System.Drawing.Point(276, 312)
        Me.btnOn12.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn12.Name = "btnOn12"
        Me.btnOn12.Size = New System.Drawing.Size(22, 22)
        Me.btnOn12.TabIndex = 1
        Me.btnOn12.Tag = "12"
        Me.btnOn12.Text = "|"
        Me.btnOn12.UseVisualStyleBackColor = True
        '
        'chkMap8
        '
        Me.chkMap8.AutoSize = True
        Me.chkMap8.Location = New System.Drawing.Point(384, 221)
        Me.chkMap8.Name = "chkMap8"
        Me.chkMap8.Size = New System.Drawing.Size(15, 14)
        Me.chkMap8.TabIndex = 4
        Me.chkMap8.Tag = "8"
        Me.chkMap8.UseVisualStyleBackColor = True
        '
        'chkMap15
        '
        Me.chkMap15.AutoSize = True
        Me.chkMap15.Location = New System.Drawing.Point(384, 389)
        Me.chkMap15.Name = "chkMap15"
        Me.chkMap15.Size = New System.Drawing.Size(15, 14)
        Me.chkMap15.TabIndex = 4
        Me.chkMap15.Tag = "15"
        Me.chkMap15.UseVisualStyleBackColor = True
        '
        'txtOldAdd8
        '
        Me.txtOldAdd8.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd8.Location = New System.Drawing.Point(300, 217)
        Me.txtOldAdd8.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd8.MaxLength = 2
        Me.txtOldAdd8.Name = "txtOldAdd8"
        Me.txtOldAdd8.ReadOnly = True
        Me.txtOldAdd8.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd8.TabIndex = 11
        Me.txtOldAdd8.Tag = "8"
        Me.txtOldAdd8.Text = "9"
        Me.txtOldAdd8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRemap12
        '
        Me.lblRemap12.AutoSize = True
        Me.lblRemap12.Location = New System.Drawing.Point(326, 317)
        Me.lblRemap12.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap12.Name = "lblRemap12"
        Me.lblRemap12.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap12.TabIndex = 2
        Me.lblRemap12.Text = "----->"
        '
        'chkMap9
        '
        Me.chkMap9.AutoSize = True
        Me.chkMap9.Location = New System.Drawing.Point(384, 245)
        Me.chkMap9.Name = "chkMap9"
        Me.chkMap9.Size = New System.Drawing.Size(15, 14)
        Me.chkMap9.TabIndex = 4
        Me.chkMap9.Tag = "9"
        Me.chkMap9.UseVisualStyleBackColor = True
        '
        'txtNewAdd15
        '
        Me.txtNewAdd15.Location = New System.Drawing.Point(356, 385)
        Me.txtNewAdd15.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd15.MaxLength = 2
        Me.txtNewAdd15.Name = "txtNewAdd15"
        Me.txtNewAdd15.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd15.TabIndex = 3
        Me.txtNewAdd15.Tag = "15"
        Me.txtNewAdd15.Text = "16"
        Me.txtNewAdd15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNewAdd9
        '
        Me.txtNewAdd9.Location = New System.Drawing.Point(356, 241)
        Me.txtNewAdd9.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd9.MaxLength = 2
        Me.txtNewAdd9.Name = "txtNewAdd9"
        Me.txtNewAdd9.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd9.TabIndex = 3
        Me.txtNewAdd9.Tag = "9"
        Me.txtNewAdd9.Text = "10"
        Me.txtNewAdd9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNewAdd12
        '
        Me.txtNewAdd12.Location = New System.Drawing.Point(356, 313)
        Me.txtNewAdd12.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd12.MaxLength = 2
        Me.txtNewAdd12.Name = "txtNewAdd12"
        Me.txtNewAdd12.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd12.TabIndex = 3
        Me.txtNewAdd12.Tag = "12"
        Me.txtNewAdd12.Text = "13"
        Me.txtNewAdd12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRemap9
        '
        Me.lblRemap9.AutoSize = True
        Me.lblRemap9.Location = New System.Drawing.Point(326, 245)
        Me.lblRemap9.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap9.Name = "lblRemap9"
        Me.lblRemap9.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap9.TabIndex = 2
        Me.lblRemap9.Text = "----->"
        '
        'btnOn15
        '
        Me.btnOn15.Location = New System.Drawing.Point(276, 384)
        Me.btnOn15.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn15.Name = "btnOn15"
        Me.btnOn15.Size = New System.Drawing.Size(22, 22)
        Me.btnOn15.TabIndex = 1
        Me.btnOn15.Tag = "15"
        Me.btnOn15.Text = "|"
        Me.btnOn15.UseVisualStyleBackColor = True
        '
        'btnOn9
        '
        Me.btnOn9.Location = New System.Drawing.Point(276, 240)
        Me.btnOn9.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn9.Name = "btnOn9"
        Me.btnOn9.Size = New System.Drawing.Size(22, 22)
        Me.btnOn9.TabIndex = 1
        Me.btnOn9.Tag = "9"
        Me.btnOn9.Text = "|"
        Me.btnOn9.UseVisualStyleBackColor = True
        '
        'chkMap12
        '
        Me.chkMap12.AutoSize = True
        Me.chkMap12.Location = New System.Drawing.Point(384, 317)
        Me.chkMap12.Name = "chkMap12"
        Me.chkMap12.Size = New System.Drawing.Size(15, 14)
        Me.chkMap12.TabIndex = 4
        Me.chkMap12.Tag = "12"
        Me.chkMap12.UseVisualStyleBackColor = True
        '
        'btnOff9
        '
        Me.btnOff9.Location = New System.Drawing.Point(252, 240)
        Me.btnOff9.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff9.Name = "btnOff9"
        Me.btnOff9.Size = New System.Drawing.Size(22, 22)
        Me.btnOff9.TabIndex = 0
        Me.btnOff9.Tag = "9"
        Me.btnOff9.Text = "0"
        Me.btnOff9.UseVisualStyleBackColor = True
        '
        'txtOldAdd14
        '
        Me.txtOldAdd14.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd14.Location = New System.Drawing.Point(300, 361)
        Me.txtOldAdd14.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd14.MaxLength = 2
        Me.txtOldAdd14.Name = "txtOldAdd14"
        Me.txtOldAdd14.ReadOnly = True
        Me.txtOldAdd14.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd14.TabIndex = 11
        Me.txtOldAdd14.Tag = "14"
        Me.txtOldAdd14.Text = "15"
        Me.txtOldAdd14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOldAdd9
        '
        Me.txtOldAdd9.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd9.Location = New System.Drawing.Point(300, 241)
        Me.txtOldAdd9.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd9.MaxLength = 2
        Me.txtOldAdd9.Name = "txtOldAdd9"
        Me.txtOldAdd9.ReadOnly = True
        Me.txtOldAdd9.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd9.TabIndex = 11
        Me.txtOldAdd9.Tag = "9"
        Me.txtOldAdd9.Text = "10"
        Me.txtOldAdd9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOldAdd12
        '
        Me.txtOldAdd12.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd12.Location = New System.Drawing.Point(300, 313)
        Me.txtOldAdd12.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd12.MaxLength = 2
        Me.txtOldAdd12.Name = "txtOldAdd12"
        Me.txtOldAdd12.ReadOnly = True
        Me.txtOldAdd12.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd12.TabIndex = 11
        Me.txtOldAdd12.Tag = "12"
        Me.txtOldAdd12.Text = "13"
        Me.txtOldAdd12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRemap10
        '
        Me.lblRemap10.AutoSize = True
        Me.lblRemap10.Location = New System.Drawing.Point(326, 269)
        Me.lblRemap10.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap10.Name = "lblRemap10"
        Me.lblRemap10.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap10.TabIndex = 2
        Me.lblRemap10.Text = "----->"
        '
        'btnOff14
        '
        Me.btnOff14.Location = New System.Drawing.Point(252, 360)
        Me.btnOff14.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff14.Name = "btnOff14"
        Me.btnOff14.Size = New System.Drawing.Size(22, 22)
        Me.btnOff14.TabIndex = 0
        Me.btnOff14.Tag = "14"
        Me.btnOff14.Text = "0"
        Me.btnOff14.UseVisualStyleBackColor = True
        '
        'txtNewAdd10
        '
        Me.txtNewAdd10.Location = New System.Drawing.Point(356, 265)
        Me.txtNewAdd10.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd10.MaxLength = 2
        Me.txtNewAdd10.Name = "txtNewAdd10"
        Me.txtNewAdd10.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd10.TabIndex = 3
        Me.txtNewAdd10.Tag = "10"
        Me.txtNewAdd10.Text = "11"
        Me.txtNewAdd10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkMap13
        '
        Me.chkMap13.AutoSize = True
        Me.chkMap13.Location = New System.Drawing.Point(384, 341)
        Me.chkMap13.Name = "chkMap13"
        Me.chkMap13.Size = New System.Drawing.Size(15, 14)
        Me.chkMap13.TabIndex = 4
        Me.chkMap13.Tag = "13"
        Me.chkMap13.UseVisualStyleBackColor = True
        '
        'btnOn10
        '
        Me.btnOn10.Location = New System.Drawing.Point(276, 264)
        Me.btnOn10.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn10.Name = "btnOn10"
        Me.btnOn10.Size = New System.Drawing.Size(22, 22)
        Me.btnOn10.TabIndex = 1
        Me.btnOn10.Tag = "10"
        Me.btnOn10.Text = "|"
        Me.btnOn10.UseVisualStyleBackColor = True
        '
        'chkMap14
        '
        Me.chkMap14.AutoSize = True
        Me.chkMap14.Location = New System.Drawing.Point(384, 365)
        Me.chkMap14.Name = "chkMap14"
        Me.chkMap14.Size = New System.Drawing.Size(15, 14)
        Me.chkMap14.TabIndex = 4
        Me.chkMap14.Tag = "14"
        Me.chkMap14.UseVisualStyleBackColor = True
        '
        'chkMap10
        '
        Me.chkMap10.AutoSize = True
        Me.chkMap10.Location = New System.Drawing.Point(384, 269)
        Me.chkMap10.Name = "chkMap10"
        Me.chkMap10.Size = New System.Drawing.Size(15, 14)
        Me.chkMap10.TabIndex = 4
        Me.chkMap10.Tag = "10"
        Me.chkMap10.UseVisualStyleBackColor = True
        '
        'txtNewAdd13
        '
        Me.txtNewAdd13.Location = New System.Drawing.Point(356, 337)
        Me.txtNewAdd13.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd13.MaxLength = 2
        Me.txtNewAdd13.Name = "txtNewAdd13"
        Me.txtNewAdd13.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd13.TabIndex = 3
        Me.txtNewAdd13.Tag = "13"
        Me.txtNewAdd13.Text = "14"
        Me.txtNewAdd13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOff10
        '
        Me.btnOff10.Location = New System.Drawing.Point(252, 264)
        Me.btnOff10.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff10.Name = "btnOff10"
        Me.btnOff10.Size = New System.Drawing.Size(22, 22)
        Me.btnOff10.TabIndex = 0
        Me.btnOff10.Tag = "10"
        Me.btnOff10.Text = "0"
        Me.btnOff10.UseVisualStyleBackColor = True
        '
        'lblRemap13
        '
        Me.lblRemap13.AutoSize = True
        Me.lblRemap13.Location = New System.Drawing.Point(326, 341)
        Me.lblRemap13.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap13.Name = "lblRemap13"
        Me.lblRemap13.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap13.TabIndex = 2
        Me.lblRemap13.Text = "----->"
        '
        'txtOldAdd10
        '
        Me.txtOldAdd10.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd10.Location = New System.Drawing.Point(300, 265)
        Me.txtOldAdd10.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd10.MaxLength = 2
        Me.txtOldAdd10.Name = "txtOldAdd10"
        Me.txtOldAdd10.ReadOnly = True
        Me.txtOldAdd10.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd10.TabIndex = 11
        Me.txtOldAdd10.Tag = "10"
        Me.txtOldAdd10.Text = "11"
        Me.txtOldAdd10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNewAdd14
        '
        Me.txtNewAdd14.Location = New System.Drawing.Point(356, 361)
        Me.txtNewAdd14.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd14.MaxLength = 2
        Me.txtNewAdd14.Name = "txtNewAdd14"
        Me.txtNewAdd14.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd14.TabIndex = 3
        Me.txtNewAdd14.Tag = "14"
        Me.txtNewAdd14.Text = "15"
        Me.txtNewAdd14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOn11
        '
        Me.btnOn11.Location = New System.Drawing.Point(276, 288)
        Me.btnOn11.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn11.Name = "btnOn11"
        Me.btnOn11.Size = New System.Drawing.Size(22, 22)
        Me.btnOn11.TabIndex = 1
        Me.btnOn11.Tag = "11"
        Me.btnOn11.Text = "|"
        Me.btnOn11.UseVisualStyleBackColor = True
        '
        'txtNewAdd11
        '
        Me.txtNewAdd11.Location = New System.Drawing.Point(356, 289)
        Me.txtNewAdd11.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd11.MaxLength = 2
        Me.txtNewAdd11.Name = "txtNewAdd11"
        Me.txtNewAdd11.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd11.TabIndex = 3
        Me.txtNewAdd11.Tag = "11"
        Me.txtNewAdd11.Text = "12"
        Me.txtNewAdd11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRemap14
        '
        Me.lblRemap14.AutoSize = True
        Me.lblRemap14.Location = New System.Drawing.Point(326, 365)
        Me.lblRemap14.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap14.Name = "lblRemap14"
        Me.lblRemap14.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap14.TabIndex = 2
        Me.lblRemap14.Text = "----->"
        '
        'chkMap11
        '
        Me.chkMap11.AutoSize = True
        Me.chkMap11.Location = New System.Drawing.Point(384, 293)
        Me.chkMap11.Name = "chkMap11"
        Me.chkMap11.Size = New System.Drawing.Size(15, 14)
        Me.chkMap11.TabIndex = 4
        Me.chkMap11.Tag = "11"
        Me.chkMap11.UseVisualStyleBackColor = True
        '
        'btnOff13
        '
        Me.btnOff13.Location = New System.Drawing.Point(252, 336)
        Me.btnOff13.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff13.Name = "btnOff13"
        Me.btnOff13.Size = New System.Drawing.Size(22, 22)
        Me.btnOff13.TabIndex = 0
        Me.btnOff13.Tag = "13"
        Me.btnOff13.Text = "0"
        Me.btnOff13.UseVisualStyleBackColor = True
        '
        'lblRemap11
        '
        Me.lblRemap11.AutoSize = True
        Me.lblRemap11.Location = New System.Drawing.Point(326, 293)
        Me.lblRemap11.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap11.Name = "lblRemap11"
        Me.lblRemap11.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap11.TabIndex = 2
        Me.lblRemap11.Text = "----->"
        '
        'txtOldAdd13
        '
        Me.txtOldAdd13.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd13.Location = New System.Drawing.Point(300, 337)
        Me.txtOldAdd13.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd13.MaxLength = 2
        Me.txtOldAdd13.Name = "txtOldAdd13"
        Me.txtOldAdd13.ReadOnly = True
        Me.txtOldAdd13.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd13.TabIndex = 11
        Me.txtOldAdd13.Tag = "13"
        Me.txtOldAdd13.Text = "14"
        Me.txtOldAdd13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOff11
        '
        Me.btnOff11.Location = New System.Drawing.Point(252, 288)
        Me.btnOff11.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff11.Name = "btnOff11"
        Me.btnOff11.Size = New System.Drawing.Size(22, 22)
        Me.btnOff11.TabIndex = 0
        Me.btnOff11.Tag = "11"
        Me.btnOff11.Text = "0"
        Me.btnOff11.UseVisualStyleBackColor = True
        '
        'txtOldAdd11
        '
        Me.txtOldAdd11.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd11.Location = New System.Drawing.Point(300, 289)
        Me.txtOldAdd11.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd11.MaxLength = 2
        Me.txtOldAdd11.Name = "txtOldAdd11"
        Me.txtOldAdd11.ReadOnly = True
        Me.txtOldAdd11.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd11.TabIndex = 11
        Me.txtOldAdd11.Tag = "11"
        Me.txtOldAdd11.Text = "12"
        Me.txtOldAdd11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOldAdd7
        '
        Me.txtOldAdd7.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd7.Location = New System.Drawing.Point(300, 193)
        Me.txtOldAdd7.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd7.MaxLength = 2
        Me.txtOldAdd7.Name = "txtOldAdd7"
        Me.txtOldAdd7.ReadOnly = True
        Me.txtOldAdd7.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd7.TabIndex = 11
        Me.txtOldAdd7.Tag = "7"
        Me.txtOldAdd7.Text = "8"
        Me.txtOldAdd7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOn6
        '
        Me.btnOn6.Location = New System.Drawing.Point(276, 168)
        Me.btnOn6.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn6.Name = "btnOn6"
        Me.btnOn6.Size = New System.Drawing.Size(22, 22)
        Me.btnOn6.TabIndex = 1
        Me.btnOn6.Tag = "6"
        Me.btnOn6.Text = "|"
        Me.btnOn6.UseVisualStyleBackColor = True
        '
        'btnOff7
        '
        Me.btnOff7.Location = New System.Drawing.Point(252, 192)
        Me.btnOff7.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff7.Name = "btnOff7"
        Me.btnOff7.Size = New System.Drawing.Size(22, 22)
        Me.btnOff7.TabIndex = 0
        Me.btnOff7.Tag = "7"
        Me.btnOff7.Text = "0"
        Me.btnOff7.UseVisualStyleBackColor = True
        '
        'btnOff4
        '
        Me.btnOff4.Location = New System.Drawing.Point(252, 120)
        Me.btnOff4.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff4.Name = "btnOff4"
        Me.btnOff4.Size = New System.Drawing.Size(22, 22)
        Me.btnOff4.TabIndex = 0
        Me.btnOff4.Tag = "4"
        Me.btnOff4.Text = "0"
        Me.btnOff4.UseVisualStyleBackColor = True
        '
        'lblRemap7
        '
        Me.lblRemap7.AutoSize = True
        Me.lblRemap7.Location = New System.Drawing.Point(326, 197)
        Me.lblRemap7.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap7.Name = "lblRemap7"
        Me.lblRemap7.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap7.TabIndex = 2
        Me.lblRemap7.Text = "----->"
        '
        'btnOn4
        '
        Me.btnOn4.Location = New System.Drawing.Point(276, 120)
        Me.btnOn4.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn4.Name = "btnOn4"
        Me.btnOn4.Size = New System.Drawing.Size(22, 22)
        Me.btnOn4.TabIndex = 1
        Me.btnOn4.Tag = "4"
        Me.btnOn4.Text = "|"
        Me.btnOn4.UseVisualStyleBackColor = True
        '
        'chkMap7
        '
        Me.chkMap7.AutoSize = True
        Me.chkMap7.Location = New System.Drawing.Point(384, 197)
        Me.chkMap7.Name = "chkMap7"
        Me.chkMap7.Size = New System.Drawing.Size(15, 14)
        Me.chkMap7.TabIndex = 4
        Me.chkMap7.Tag = "7"
        Me.chkMap7.UseVisualStyleBackColor = True
        '
        'lblRemap4
        '
        Me.lblRemap4.AutoSize = True
        Me.lblRemap4.Location = New System.Drawing.Point(326, 125)
        Me.lblRemap4.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap4.Name = "lblRemap4"
        Me.lblRemap4.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap4.TabIndex = 2
        Me.lblRemap4.Text = "----->"
        '
        'txtNewAdd7
        '
        Me.txtNewAdd7.Location = New System.Drawing.Point(356, 193)
        Me.txtNewAdd7.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd7.MaxLength = 2
        Me.txtNewAdd7.Name = "txtNewAdd7"
        Me.txtNewAdd7.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd7.TabIndex = 3
        Me.txtNewAdd7.Tag = "7"
        Me.txtNewAdd7.Text = "8"
        Me.txtNewAdd7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNewAdd4
        '
        Me.txtNewAdd4.Location = New System.Drawing.Point(356, 121)
        Me.txtNewAdd4.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd4.MaxLength = 2
        Me.txtNewAdd4.Name = "txtNewAdd4"
        Me.txtNewAdd4.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd4.TabIndex = 3
        Me.txtNewAdd4.Tag = "4"
        Me.txtNewAdd4.Text = "5"
        Me.txtNewAdd4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOn7
        '
        Me.btnOn7.Location = New System.Drawing.Point(276, 192)
        Me.btnOn7.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn7.Name = "btnOn7"
        Me.btnOn7.Size = New System.Drawing.Size(22, 22)
        Me.btnOn7.TabIndex = 1
        Me.btnOn7.Tag = "7"
        Me.btnOn7.Text = "|"
        Me.btnOn7.UseVisualStyleBackColor = True
        '
        'chkMap4
        '
        Me.chkMap4.AutoSize = True
        Me.chkMap4.Location = New System.Drawing.Point(384, 125)
        Me.chkMap4.Name = "chkMap4"
        Me.chkMap4.Size = New System.Drawing.Size(15, 14)
        Me.chkMap4.TabIndex = 4
        Me.chkMap4.Tag = "4"
        Me.chkMap4.UseVisualStyleBackColor = True
        '
        'txtOldAdd6
        '
        Me.txtOldAdd6.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd6.Location = New System.Drawing.Point(300, 169)
        Me.txtOldAdd6.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd6.MaxLength = 2
        Me.txtOldAdd6.Name = "txtOldAdd6"
        Me.txtOldAdd6.ReadOnly = True
        Me.txtOldAdd6.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd6.TabIndex = 11
        Me.txtOldAdd6.Tag = "6"
        Me.txtOldAdd6.Text = "7"
        Me.txtOldAdd6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOldAdd4
        '
        Me.txtOldAdd4.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd4.Location = New System.Drawing.Point(300, 121)
        Me.txtOldAdd4.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd4.MaxLength = 2
        Me.txtOldAdd4.Name = "txtOldAdd4"
        Me.txtOldAdd4.ReadOnly = True
        Me.txtOldAdd4.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd4.TabIndex = 11
        Me.txtOldAdd4.Tag = "4"
        Me.txtOldAdd4.Text = "5"
        Me.txtOldAdd4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOff6
        '
        Me.btnOff6.Location = New System.Drawing.Point(252, 168)
        Me.btnOff6.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff6.Name = "btnOff6"
        Me.btnOff6.Size = New System.Drawing.Size(22, 22)
        Me.btnOff6.TabIndex = 0
        Me.btnOff6.Tag = "6"
        Me.btnOff6.Text = "0"
        Me.btnOff6.UseVisualStyleBackColor = True
        '
        'chkMap5
        '
        Me.chkMap5.AutoSize = True
        Me.chkMap5.Location = New System.Drawing.Point(384, 149)
        Me.chkMap5.Name = "chkMap5"
        Me.chkMap5.Size = New System.Drawing.Size(15, 14)
        Me.chkMap5.TabIndex = 4
        Me.chkMap5.Tag = "5"
        Me.chkMap5.UseVisualStyleBackColor = True
        '
        'chkMap6
        '
        Me.chkMap6.AutoSize = True
        Me.chkMap6.Location = New System.Drawing.Point(384, 173)
        Me.chkMap6.Name = "chkMap6"
        Me.chkMap6.Size = New System.Drawing.Size(15, 14)
        Me.chkMap6.TabIndex = 4
        Me.chkMap6.Tag = "6"
        Me.chkMap6.UseVisualStyleBackColor = True
        '
        'txtNewAdd5
        '
        Me.txtNewAdd5.Location = New System.Drawing.Point(356, 145)
        Me.txtNewAdd5.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd5.MaxLength = 2
        Me.txtNewAdd5.Name = "txtNewAdd5"
        Me.txtNewAdd5.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd5.TabIndex = 3
        Me.txtNewAdd5.Tag = "5"
        Me.txtNewAdd5.Text = "6"
        Me.txtNewAdd5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRemap5
        '
        Me.lblRemap5.AutoSize = True
        Me.lblRemap5.Location = New System.Drawing.Point(326, 149)
        Me.lblRemap5.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap5.Name = "lblRemap5"
        Me.lblRemap5.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap5.TabIndex = 2
        Me.lblRemap5.Text = "----->"
        '
        'txtNewAdd6
        '
        Me.txtNewAdd6.Location = New System.Drawing.Point(356, 169)
        Me.txtNewAdd6.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd6.MaxLength = 2
        Me.txtNewAdd6.Name = "txtNewAdd6"
        Me.txtNewAdd6.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd6.TabIndex = 3
        Me.txtNewAdd6.Tag = "6"
        Me.txtNewAdd6.Text = "7"
        Me.txtNewAdd6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOn5
        '
        Me.btnOn5.Location = New System.Drawing.Point(276, 144)
        Me.btnOn5.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn5.Name = "btnOn5"
        Me.btnOn5.Size = New System.Drawing.Size(22, 22)
        Me.btnOn5.TabIndex = 1
        Me.btnOn5.Tag = "5"
        Me.btnOn5.Text = "|"
        Me.btnOn5.UseVisualStyleBackColor = True
        '
        'lblRemap6
        '
        Me.lblRemap6.AutoSize = True
        Me.lblRemap6.Location = New System.Drawing.Point(326, 173)
        Me.lblRemap6.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap6.Name = "lblRemap6"
        Me.lblRemap6.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap6.TabIndex = 2
        Me.lblRemap6.Text = "----->"
        '
        'btnOff5
        '
        Me.btnOff5.Location = New System.Drawing.Point(252, 144)
        Me.btnOff5.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff5.Name = "btnOff5"
        Me.btnOff5.Size = New System.Drawing.Size(22, 22)
        Me.btnOff5.TabIndex = 0
        Me.btnOff5.Tag = "5"
        Me.btnOff5.Text = "0"
        Me.btnOff5.UseVisualStyleBackColor = True
        '
        'txtOldAdd5
        '
        Me.txtOldAdd5.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd5.Location = New System.Drawing.Point(300, 145)
        Me.txtOldAdd5.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd5.MaxLength = 2
        Me.txtOldAdd5.Name = "txtOldAdd5"
        Me.txtOldAdd5.ReadOnly = True
        Me.txtOldAdd5.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd5.TabIndex = 11
        Me.txtOldAdd5.Tag = "5"
        Me.txtOldAdd5.Text = "6"
        Me.txtOldAdd5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOldAdd3
        '
        Me.txtOldAdd3.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd3.Location = New System.Drawing.Point(300, 97)
        Me.txtOldAdd3.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd3.MaxLength = 2
        Me.txtOldAdd3.Name = "txtOldAdd3"
        Me.txtOldAdd3.ReadOnly = True
        Me.txtOldAdd3.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd3.TabIndex = 11
        Me.txtOldAdd3.Tag = "3"
        Me.txtOldAdd3.Text = "4"
        Me.txtOldAdd3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOff3
        '
        Me.btnOff3.Location = New System.Drawing.Point(252, 96)
        Me.btnOff3.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff3.Name = "btnOff3"
        Me.btnOff3.Size = New System.Drawing.Size(22, 22)
        Me.btnOff3.TabIndex = 0
        Me.btnOff3.Tag = "3"
        Me.btnOff3.Text = "0"
        Me.btnOff3.UseVisualStyleBackColor = True
        '
        'lblRemap3
        '
        Me.lblRemap3.AutoSize = True
        Me.lblRemap3.Location = New System.Drawing.Point(326, 101)
        Me.lblRemap3.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap3.Name = "lblRemap3"
        Me.lblRemap3.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap3.TabIndex = 2
        Me.lblRemap3.Text = "----->"
        '
        'chkMap3
        '
        Me.chkMap3.AutoSize = True
        Me.chkMap3.Location = New System.Drawing.Point(384, 101)
        Me.chkMap3.Name = "chkMap3"
        Me.chkMap3.Size = New System.Drawing.Size(15, 14)
        Me.chkMap3.TabIndex = 4
        Me.chkMap3.Tag = "3"
        Me.chkMap3.UseVisualStyleBackColor = True
        '
        'txtNewAdd3
        '
        Me.txtNewAdd3.Location = New System.Drawing.Point(356, 97)
        Me.txtNewAdd3.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd3.MaxLength = 2
        Me.txtNewAdd3.Name = "txtNewAdd3"
        Me.txtNewAdd3.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd3.TabIndex = 3
        Me.txtNewAdd3.Tag = "3"
        Me.txtNewAdd3.Text = "4"
        Me.txtNewAdd3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOn3
        '
        Me.btnOn3.Location = New System.Drawing.Point(276, 96)
        Me.btnOn3.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn3.Name = "btnOn3"
        Me.btnOn3.Size = New System.Drawing.Size(22, 22)
        Me.btnOn3.TabIndex = 1
        Me.btnOn3.Tag = "3"
        Me.btnOn3.Text = "|"
        Me.btnOn3.UseVisualStyleBackColor = True
        '
        'txtOldAdd2
        '
        Me.txtOldAdd2.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd2.Location = New System.Drawing.Point(300, 73)
        Me.txtOldAdd2.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd2.MaxLength = 2
        Me.txtOldAdd2.Name = "txtOldAdd2"
        Me.txtOldAdd2.ReadOnly = True
        Me.txtOldAdd2.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd2.TabIndex = 11
        Me.txtOldAdd2.Tag = "2"
        Me.txtOldAdd2.Text = "3"
        Me.txtOldAdd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOff2
        '
        Me.btnOff2.Location = New System.Drawing.Point(252, 72)
        Me.btnOff2.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff2.Name = "btnOff2"
        Me.btnOff2.Size = New System.Drawing.Size(22, 22)
        Me.btnOff2.TabIndex = 0
        Me.btnOff2.Tag = "2"
        Me.btnOff2.Text = "0"
        Me.btnOff2.UseVisualStyleBackColor = True
        '
        'chkMap2
        '
        Me.chkMap2.AutoSize = True
        Me.chkMap2.Location = New System.Drawing.Point(384, 77)
        Me.chkMap2.Name = "chkMap2"
        Me.chkMap2.Size = New System.Drawing.Size(15, 14)
        Me.chkMap2.TabIndex = 4
        Me.chkMap2.Tag = "2"
        Me.chkMap2.UseVisualStyleBackColor = True
        '
        'btnOn2
        '
        Me.btnOn2.Location = New System.Drawing.Point(276, 72)
        Me.btnOn2.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn2.Name = "btnOn2"
        Me.btnOn2.Size = New System.Drawing.Size(22, 22)
        Me.btnOn2.TabIndex = 1
        Me.btnOn2.Tag = "2"
        Me.btnOn2.Text = "|"
        Me.btnOn2.UseVisualStyleBackColor = True
        '
        'txtNewAdd2
        '
        Me.txtNewAdd2.Location = New System.Drawing.Point(356, 73)
        Me.txtNewAdd2.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd2.MaxLength = 2
        Me.txtNewAdd2.Name = "txtNewAdd2"
        Me.txtNewAdd2.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd2.TabIndex = 3
        Me.txtNewAdd2.Tag = "2"
        Me.txtNewAdd2.Text = "3"
        Me.txtNewAdd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRemap2
        '
        Me.lblRemap2.AutoSize = True
        Me.lblRemap2.Location = New System.Drawing.Point(326, 77)
        Me.lblRemap2.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap2.Name = "lblRemap2"
        Me.lblRemap2.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap2.TabIndex = 2
        Me.lblRemap2.Text = "----->"
        '
        'txtOldAdd1
        '
        Me.txtOldAdd1.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd1.Location = New System.Drawing.Point(300, 49)
        Me.txtOldAdd1.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd1.MaxLength = 2
        Me.txtOldAdd1.Name = "txtOldAdd1"
        Me.txtOldAdd1.ReadOnly = True
        Me.txtOldAdd1.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd1.TabIndex = 11
        Me.txtOldAdd1.Tag = "1"
        Me.txtOldAdd1.Text = "2"
        Me.txtOldAdd1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOff1
        '
        Me.btnOff1.Location = New System.Drawing.Point(252, 48)
        Me.btnOff1.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff1.Name = "btnOff1"
        Me.btnOff1.Size = New System.Drawing.Size(22, 22)
        Me.btnOff1.TabIndex = 0
        Me.btnOff1.Tag = "1"
        Me.btnOff1.Text = "0"
        Me.btnOff1.UseVisualStyleBackColor = True
        '
        'btnOn1
        '
        Me.btnOn1.Location = New System.Drawing.Point(276, 48)
        Me.btnOn1.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn1.Name = "btnOn1"
        Me.btnOn1.Size = New System.Drawing.Size(22, 22)
        Me.btnOn1.TabIndex = 1
        Me.btnOn1.Tag = "1"
        Me.btnOn1.Text = "|"
        Me.btnOn1.UseVisualStyleBackColor = True
        '
        'lblRemap1
        '
        Me.lblRemap1.AutoSize = True
        Me.lblRemap1.Location = New System.Drawing.Point(326, 53)
        Me.lblRemap1.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap1.Name = "lblRemap1"
        Me.lblRemap1.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap1.TabIndex = 2
        Me.lblRemap1.Text = "----->"
        '
        'txtNewAdd1
        '
        Me.txtNewAdd1.Location = New System.Drawing.Point(356, 49)
        Me.txtNewAdd1.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd1.MaxLength = 2
        Me.txtNewAdd1.Name = "txtNewAdd1"
        Me.txtNewAdd1.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd1.TabIndex = 3
        Me.txtNewAdd1.Tag = "1"
        Me.txtNewAdd1.Text = "2"
        Me.txtNewAdd1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkMap1
        '
        Me.chkMap1.AutoSize = True
        Me.chkMap1.Location = New System.Drawing.Point(384, 53)
        Me.chkMap1.Name = "chkMap1"
        Me.chkMap1.Size = New System.Drawing.Size(15, 14)
        Me.chkMap1.TabIndex = 4
        Me.chkMap1.Tag = "1"
        Me.chkMap1.UseVisualStyleBackColor = True
        '
        'txtOldAdd0
        '
        Me.txtOldAdd0.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd0.Location = New System.Drawing.Point(300, 25)
        Me.txtOldAdd0.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd0.MaxLength = 2
        Me.txtOldAdd0.Name = "txtOldAdd0"
        Me.txtOldAdd0.ReadOnly = True
        Me.txtOldAdd0.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd0.TabIndex = 11
        Me.txtOldAdd0.Tag = "0"
        Me.txtOldAdd0.Text = "1"
        Me.txtOldAdd0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnSend1
        '
        Me.btnSend1.Location = New System.Drawing.Point(801, 413)
        Me.btnSend1.Name = "btnSend1"
        Me.btnSend1.Size = New System.Drawing.Size(75, 23)
        Me.btnSend1.TabIndex = 10
        Me.btnSend1.Tag = "1"
        Me.btnSend1.Text = "&Start"
        Me.btnSend1.UseVisualStyleBackColor = True
        '
        'btnReset
        '
        Me.btnReset.Location = New System.Drawing.Point(518, 413)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(75, 23)
        Me.btnReset.TabIndex = 9
        Me.btnReset.Text = "&Reset"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'btnSelect
        '
        Me.btnSelect.Location = New System.Drawing.Point(437, 413)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(75, 23)
        Me.btnSelect.TabIndex = 8
        Me.btnSelect.Text = "S&elect"
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'btnDeSelect
        '
        Me.btnDeSelect.Location = New System.Drawing.Point(356, 413)
        Me.btnDeSelect.Name = "btnDeSelect"
        Me.btnDeSelect.Size = New System.Drawing.Size(75, 23)
        Me.btnDeSelect.TabIndex = 7
        Me.btnDeSelect.Text = "&Deselect"
        Me.btnDeSelect.UseVisualStyleBackColor = True
        '
        'btnRecover
        '
        Me.btnRecover.Location = New System.Drawing.Point(6, 413)
        Me.btnRecover.Name = "btnRecover"
        Me.btnRecover.Size = New System.Drawing.Size(75, 23)
        Me.btnRecover.TabIndex = 6
        Me.btnRecover.Text = "&Recover"
        Me.btnRecover.UseVisualStyleBackColor = True
        '
        'chkMap0
        '
        Me.chkMap0.AutoSize = True
        Me.chkMap0.Location = New System.Drawing.Point(384, 29)
        Me.chkMap0.Name = "chkMap0"
        Me.chkMap0.Size = New System.Drawing.Size(15, 14)
        Me.chkMap0.TabIndex = 4
        Me.chkMap0.Tag = "0"
        Me.chkMap0.UseVisualStyleBackColor = True
        '
        'txtNewAdd0
        '
        Me.txtNewAdd0.Location = New System.Drawing.Point(356, 25)
        Me.txtNewAdd0.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd0.MaxLength = 2
        Me.txtNewAdd0.Name = "txtNewAdd0"
        Me.txtNewAdd0.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd0.TabIndex = 3
        Me.txtNewAdd0.Tag = "0"
        Me.txtNewAdd0.Text = "1"
        Me.txtNewAdd0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRemap0
        '
        Me.lblRemap0.AutoSize = True
        Me.lblRemap0.Location = New System.Drawing.Point(326, 29)
        Me.lblRemap0.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap0.Name = "lblRemap0"
        Me.lblRemap0.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap0.TabIndex = 2
        Me.lblRemap0.Text = "----->"
        '
        'btnOn0
        '
        Me.btnOn0.Location = New System.Drawing.Point(276, 24)
        Me.btnOn0.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn0.Name = "btnOn0"
        Me.btnOn0.Size = New System.Drawing.Size(22, 22)
        Me.btnOn0.TabIndex = 1
        Me.btnOn0.Tag = "0"
        Me.btnOn0.Text = "|"
        Me.btnOn0.UseVisualStyleBackColor = True
        '
        'btnOff0
        '
        Me.btnOff0.Location = New System.Drawing.Point(252, 24)
        Me.btnOff0.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff0.Name = "btnOff0"
        Me.btnOff0.Size = New System.Drawing.Size(22, 22)
        Me.btnOff0.TabIndex = 0
        Me.btnOff0.Tag = "0"
        Me.btnOff0.Text = "0"
        Me.btnOff0.UseVisualStyleBackColor = True
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 3)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.linMap})
        Me.ShapeContainer2.Size = New System.Drawing.Size(876, 436)
        Me.ShapeContainer2.TabIndex = 5
        Me.ShapeContainer2.TabStop = False
        '
        'linMap
        '
        Me.linMap.Name = "linMap"
        Me.linMap.X1 = 441
        Me.linMap.X2 = 441
        Me.linMap.Y1 = 33
        Me.linMap.Y2 = 400
        '
        'tpgGroups
        '
        Me.tpgGroups.Controls.Add(Me.lblGroups)
        Me.tpgGroups.Controls.Add(Me.lblBallast)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn15)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff15)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn14)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff14)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn13)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff13)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn12)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff12)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn11)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff11)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn10)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff10)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn9)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff9)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn8)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff8)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn7)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff7)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn6)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff6)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn5)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff5)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn4)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff4)
    End Sub

End Class
