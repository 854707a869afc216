Partial Public Class frmDFDALI64Cfg
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code"

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.btnOff22.Size = New System.Drawing.Size(22, 22)
        Me.btnOff22.TabIndex = 0
        Me.btnOff22.Tag = "22"
        Me.btnOff22.Text = "0"
        Me.btnOff22.UseVisualStyleBackColor = True
        '
        'btnOff26
        '
        Me.btnOff26.Location = New System.Drawing.Point(252, 264)
        Me.btnOff26.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff26.Name = "btnOff26"
        Me.btnOff26.Size = New System.Drawing.Size(22, 22)
        Me.btnOff26.TabIndex = 0
        Me.btnOff26.Tag = "26"
        Me.btnOff26.Text = "0"
        Me.btnOff26.UseVisualStyleBackColor = True
        '
        'txtOldAdd20
        '
        Me.txtOldAdd20.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd20.Location = New System.Drawing.Point(300, 121)
        Me.txtOldAdd20.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd20.MaxLength = 2
        Me.txtOldAdd20.Name = "txtOldAdd20"
        Me.txtOldAdd20.ReadOnly = True
        Me.txtOldAdd20.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd20.TabIndex = 11
        Me.txtOldAdd20.Tag = "20"
        Me.txtOldAdd20.Text = "21"
        Me.txtOldAdd20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRemap29
        '
        Me.lblRemap29.AutoSize = True
        Me.lblRemap29.Location = New System.Drawing.Point(326, 341)
        Me.lblRemap29.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap29.Name = "lblRemap29"
        Me.lblRemap29.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap29.TabIndex = 2
        Me.lblRemap29.Text = "----->"
        '
        'txtOldAdd22
        '
        Me.txtOldAdd22.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd22.Location = New System.Drawing.Point(300, 169)
        Me.txtOldAdd22.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd22.MaxLength = 2
        Me.txtOldAdd22.Name = "txtOldAdd22"
        Me.txtOldAdd22.ReadOnly = True
        Me.txtOldAdd22.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd22.TabIndex = 11
        Me.txtOldAdd22.Tag = "22"
        Me.txtOldAdd22.Text = "23"
        Me.txtOldAdd22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOldAdd26
        '
        Me.txtOldAdd26.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd26.Location = New System.Drawing.Point(300, 265)
        Me.txtOldAdd26.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd26.MaxLength = 2
        Me.txtOldAdd26.Name = "txtOldAdd26"
        Me.txtOldAdd26.ReadOnly = True
        Me.txtOldAdd26.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd26.TabIndex = 11
        Me.txtOldAdd26.Tag = "26"
        Me.txtOldAdd26.Text = "27"
        Me.txtOldAdd26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkMap20
        '
        Me.chkMap20.AutoSize = True
        Me.chkMap20.Location = New System.Drawing.Point(384, 125)
        Me.chkMap20.Name = "chkMap20"
        Me.chkMap20.Size = New System.Drawing.Size(15, 14)
        Me.chkMap20.TabIndex = 4
        Me.chkMap20.Tag = "20"
        Me.chkMap20.UseVisualStyleBackColor = True
        '
        'txtNewAdd30
        '
        Me.txtNewAdd30.Location = New System.Drawing.Point(356, 361)
        Me.txtNewAdd30.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd30.MaxLength = 2
        Me.txtNewAdd30.Name = "txtNewAdd30"
        Me.txtNewAdd30.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd30.TabIndex = 3
        Me.txtNewAdd30.Tag = "30"
        Me.txtNewAdd30.Text = "31"
        Me.txtNewAdd30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOn23
        '
        Me.btnOn23.Location = New System.Drawing.Point(276, 192)
        Me.btnOn23.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn23.Name = "btnOn23"
        Me.btnOn23.Size = New System.Drawing.Size(22, 22)
        Me.btnOn23.TabIndex = 1
        Me.btnOn23.Tag = "23"
        Me.btnOn23.Text = "|"
        Me.btnOn23.UseVisualStyleBackColor = True
        '
        'btnOn27
        '
        Me.btnOn27.Location = New System.Drawing.Point(276, 288)
        Me.btnOn27.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn27.Name = "btnOn27"
        Me.btnOn27.Size = New System.Drawing.Size(22, 22)
        Me.btnOn27.TabIndex = 1
        Me.btnOn27.Tag = "27"
        Me.btnOn27.Text = "|"
        Me.btnOn27.UseVisualStyleBackColor = True
        '
        'txtNewAdd20
        '
        Me.txtNewAdd20.Location = New System.Drawing.Point(356, 121)
        Me.txtNewAdd20.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd20.MaxLength = 2
        Me.txtNewAdd20.Name = "txtNewAdd20"
        Me.txtNewAdd20.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd20.TabIndex = 3
        Me.txtNewAdd20.Tag = "20"
        Me.txtNewAdd20.Text = "21"
        Me.txtNewAdd20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNewAdd27
        '
        Me.txtNewAdd27.Location = New System.Drawing.Point(356, 289)
        Me.txtNewAdd27.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd27.MaxLength = 2
        Me.txtNewAdd27.Name = "txtNewAdd27"
        Me.txtNewAdd27.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd27.TabIndex = 3
        Me.txtNewAdd27.Tag = "27"
        Me.txtNewAdd27.Text = "28"
        Me.txtNewAdd27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNewAdd23
        '
        Me.txtNewAdd23.Location = New System.Drawing.Point(356, 193)
        Me.txtNewAdd23.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd23.MaxLength = 2
        Me.txtNewAdd23.Name = "txtNewAdd23"
        Me.txtNewAdd23.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd23.TabIndex = 3
        Me.txtNewAdd23.Tag = "23"
        Me.txtNewAdd23.Text = "24"
        Me.txtNewAdd23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRemap30
        '
        Me.lblRemap30.AutoSize = True
        Me.lblRemap30.Location = New System.Drawing.Point(326, 365)
        Me.lblRemap30.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap30.Name = "lblRemap30"
        Me.lblRemap30.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap30.TabIndex = 2
        Me.lblRemap30.Text = "----->"
        '
        'lblRemap20
        '
        Me.lblRemap20.AutoSize = True
        Me.lblRemap20.Location = New System.Drawing.Point(326, 125)
        Me.lblRemap20.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap20.Name = "lblRemap20"
        Me.lblRemap20.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap20.TabIndex = 2
        Me.lblRemap20.Text = "----->"
        '
        'chkMap27
        '
        Me.chkMap27.AutoSize = True
        Me.chkMap27.Location = New System.Drawing.Point(384, 293)
        Me.chkMap27.Name = "chkMap27"
        Me.chkMap27.Size = New System.Drawing.Size(15, 14)
        Me.chkMap27.TabIndex = 4
        Me.chkMap27.Tag = "27"
        Me.chkMap27.UseVisualStyleBackColor = True
        '
        'chkMap23
        '
        Me.chkMap23.AutoSize = True
        Me.chkMap23.Location = New System.Drawing.Point(384, 197)
        Me.chkMap23.Name = "chkMap23"
        Me.chkMap23.Size = New System.Drawing.Size(15, 14)
        Me.chkMap23.TabIndex = 4
        Me.chkMap23.Tag = "23"
        Me.chkMap23.UseVisualStyleBackColor = True
        '
        'btnOff29
        '
        Me.btnOff29.Location = New System.Drawing.Point(252, 336)
        Me.btnOff29.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff29.Name = "btnOff29"
        Me.btnOff29.Size = New System.Drawing.Size(22, 22)
        Me.btnOff29.TabIndex = 0
        Me.btnOff29.Tag = "29"
        Me.btnOff29.Text = "0"
        Me.btnOff29.UseVisualStyleBackColor = True
        '
        'btnOn20
        '
        Me.btnOn20.Location = New System.Drawing.Point(276, 120)
        Me.btnOn20.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn20.Name = "btnOn20"
        Me.btnOn20.Size = New System.Drawing.Size(22, 22)
        Me.btnOn20.TabIndex = 1
        Me.btnOn20.Tag = "20"
        Me.btnOn20.Text = "|"
        Me.btnOn20.UseVisualStyleBackColor = True
        '
        'lblRemap27
        '
        Me.lblRemap27.AutoSize = True
        Me.lblRemap27.Location = New System.Drawing.Point(326, 293)
        Me.lblRemap27.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap27.Name = "lblRemap27"
        Me.lblRemap27.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap27.TabIndex = 2
        Me.lblRemap27.Text = "----->"
        '
        'lblRemap23
        '
        Me.lblRemap23.AutoSize = True
        Me.lblRemap23.Location = New System.Drawing.Point(326, 197)
        Me.lblRemap23.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap23.Name = "lblRemap23"
        Me.lblRemap23.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap23.TabIndex = 2
        Me.lblRemap23.Text = "----->"
        '
        'txtOldAdd29
        '
        Me.txtOldAdd29.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd29.Location = New System.Drawing.Point(300, 337)
        Me.txtOldAdd29.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd29.MaxLength = 2
        Me.txtOldAdd29.Name = "txtOldAdd29"
        Me.txtOldAdd29.ReadOnly = True
        Me.txtOldAdd29.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd29.TabIndex = 11
        Me.txtOldAdd29.Tag = "29"
        Me.txtOldAdd29.Text = "30"
        Me.txtOldAdd29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOff20
        '
        Me.btnOff20.Location = New System.Drawing.Point(252, 120)
        Me.btnOff20.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff20.Name = "btnOff20"
        Me.btnOff20.Size = New System.Drawing.Size(22, 22)
        Me.btnOff20.TabIndex = 0
        Me.btnOff20.Tag = "20"
        Me.btnOff20.Text = "0"
        Me.btnOff20.UseVisualStyleBackColor = True
        '
        'btnOff27
        '
        Me.btnOff27.Location = New System.Drawing.Point(252, 288)
        Me.btnOff27.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff27.Name = "btnOff27"
        Me.btnOff27.Size = New System.Drawing.Size(22, 22)
        Me.btnOff27.TabIndex = 0
        Me.btnOff27.Tag = "27"
        Me.btnOff27.Text = "0"
        Me.btnOff27.UseVisualStyleBackColor = True
        '
        'btnOff23
        '
        Me.btnOff23.Location = New System.Drawing.Point(252, 192)
        Me.btnOff23.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff23.Name = "btnOff23"
        Me.btnOff23.Size = New System.Drawing.Size(22, 22)
        Me.btnOff23.TabIndex = 0
        Me.btnOff23.Tag = "23"
        Me.btnOff23.Text = "0"
        Me.btnOff23.UseVisualStyleBackColor = True
        '
        'txtOldAdd27
        '
        Me.txtOldAdd27.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd27.Location = New System.Drawing.Point(300, 289)
        Me.txtOldAdd27.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd27.MaxLength = 2
        Me.txtOldAdd27.Name = "txtOldAdd27"
        Me.txtOldAdd27.ReadOnly = True
        Me.txtOldAdd27.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd27.TabIndex = 11
        Me.txtOldAdd27.Tag = "27"
        Me.txtOldAdd27.Text = "28"
        Me.txtOldAdd27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOn22
        '
        Me.btnOn22.Location = New System.Drawing.Point(276, 168)
        Me.btnOn22.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn22.Name = "btnOn22"
        Me.btnOn22.Size = New System.Drawing.Size(22, 22)
        Me.btnOn22.TabIndex = 1
        Me.btnOn22.Tag = "22"
        Me.btnOn22.Text = "|"
        Me.btnOn22.UseVisualStyleBackColor = True
        '
        'txtOldAdd23
        '
        Me.txtOldAdd23.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd23.Location = New System.Drawing.Point(300, 193)
        Me.txtOldAdd23.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd23.MaxLength = 2
        Me.txtOldAdd23.Name = "txtOldAdd23"
        Me.txtOldAdd23.ReadOnly = True
        Me.txtOldAdd23.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd23.TabIndex = 11
        Me.txtOldAdd23.Tag = "23"
        Me.txtOldAdd23.Text = "24"
        Me.txtOldAdd23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOldAdd15
        '
        Me.txtOldAdd15.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd15.Location = New System.Drawing.Point(101, 385)
        Me.txtOldAdd15.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd15.MaxLength = 2
        Me.txtOldAdd15.Name = "txtOldAdd15"
        Me.txtOldAdd15.ReadOnly = True
        Me.txtOldAdd15.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd15.TabIndex = 11
        Me.txtOldAdd15.Tag = "15"
        Me.txtOldAdd15.Text = "16"
        Me.txtOldAdd15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOn13
        '
        Me.btnOn13.Location = New System.Drawing.Point(77, 336)
        Me.btnOn13.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn13.Name = "btnOn13"
        Me.btnOn13.Size = New System.Drawing.Size(22, 22)
        Me.btnOn13.TabIndex = 1
        Me.btnOn13.Tag = "13"
        Me.btnOn13.Text = "|"
        Me.btnOn13.UseVisualStyleBackColor = True
        '
        'btnOn14
        '
        Me.btnOn14.Location = New System.Drawing.Point(77, 360)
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
        Me.btnOff8.Location = New System.Drawing.Point(53, 216)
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
        Me.btnOff15.Location = New System.Drawing.Point(53, 384)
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
        Me.btnOn8.Location = New System.Drawing.Point(77, 216)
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
        Me.btnOff12.Location = New System.Drawing.Point(53, 312)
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
        Me.lblRemap8.Location = New System.Drawing.Point(127, 221)
        Me.lblRemap8.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap8.Name = "lblRemap8"
        Me.lblRemap8.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap8.TabIndex = 2
        Me.lblRemap8.Text = "----->"
        '
        'lblRemap15
        '
        Me.lblRemap15.AutoSize = True
        Me.lblRemap15.Location = New System.Drawing.Point(127, 389)
        Me.lblRemap15.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap15.Name = "lblRemap15"
        Me.lblRemap15.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap15.TabIndex = 2
        Me.lblRemap15.Text = "----->"
        '
        'txtNewAdd8
        '
        Me.txtNewAdd8.Location = New System.Drawing.Point(157, 217)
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
        Me.btnOn12.Location = New System.Drawing.Point(77, 312)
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
        Me.chkMap8.Location = New System.Drawing.Point(185, 221)
        Me.chkMap8.Name = "chkMap8"
        Me.chkMap8.Size = New System.Drawing.Size(15, 14)
        Me.chkMap8.TabIndex = 4
        Me.chkMap8.Tag = "8"
        Me.chkMap8.UseVisualStyleBackColor = True
        '
        'chkMap15
        '
        Me.chkMap15.AutoSize = True
        Me.chkMap15.Location = New System.Drawing.Point(185, 389)
        Me.chkMap15.Name = "chkMap15"
        Me.chkMap15.Size = New System.Drawing.Size(15, 14)
        Me.chkMap15.TabIndex = 4
        Me.chkMap15.Tag = "15"
        Me.chkMap15.UseVisualStyleBackColor = True
        '
        'txtOldAdd8
        '
        Me.txtOldAdd8.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd8.Location = New System.Drawing.Point(101, 217)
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
        Me.lblRemap12.Location = New System.Drawing.Point(127, 317)
        Me.lblRemap12.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap12.Name = "lblRemap12"
        Me.lblRemap12.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap12.TabIndex = 2
        Me.lblRemap12.Text = "----->"
        '
        'chkMap9
        '
        Me.chkMap9.AutoSize = True
        Me.chkMap9.Location = New System.Drawing.Point(185, 245)
        Me.chkMap9.Name = "chkMap9"
        Me.chkMap9.Size = New System.Drawing.Size(15, 14)
        Me.chkMap9.TabIndex = 4
        Me.chkMap9.Tag = "9"
        Me.chkMap9.UseVisualStyleBackColor = True
        '
        'txtNewAdd15
        '
        Me.txtNewAdd15.Location = New System.Drawing.Point(157, 385)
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
        Me.txtNewAdd9.Location = New System.Drawing.Point(157, 241)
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
        Me.txtNewAdd12.Location = New System.Drawing.Point(157, 313)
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
        Me.lblRemap9.Location = New System.Drawing.Point(127, 245)
        Me.lblRemap9.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap9.Name = "lblRemap9"
        Me.lblRemap9.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap9.TabIndex = 2
        Me.lblRemap9.Text = "----->"
        '
        'btnOn15
        '
        Me.btnOn15.Location = New System.Drawing.Point(77, 384)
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
        Me.btnOn9.Location = New System.Drawing.Point(77, 240)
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
        Me.chkMap12.Location = New System.Drawing.Point(185, 317)
        Me.chkMap12.Name = "chkMap12"
        Me.chkMap12.Size = New System.Drawing.Size(15, 14)
        Me.chkMap12.TabIndex = 4
        Me.chkMap12.Tag = "12"
        Me.chkMap12.UseVisualStyleBackColor = True
        '
        'btnOff9
        '
        Me.btnOff9.Location = New System.Drawing.Point(53, 240)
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
        Me.txtOldAdd14.Location = New System.Drawing.Point(101, 361)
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
        Me.txtOldAdd9.Location = New System.Drawing.Point(101, 241)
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
        Me.txtOldAdd12.Location = New System.Drawing.Point(101, 313)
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
        Me.lblRemap10.Location = New System.Drawing.Point(127, 269)
        Me.lblRemap10.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap10.Name = "lblRemap10"
        Me.lblRemap10.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap10.TabIndex = 2
        Me.lblRemap10.Text = "----->"
        '
        'btnOff14
        '
        Me.btnOff14.Location = New System.Drawing.Point(53, 360)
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
        Me.txtNewAdd10.Location = New System.Drawing.Point(157, 265)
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
        Me.chkMap13.Location = New System.Drawing.Point(185, 341)
        Me.chkMap13.Name = "chkMap13"
        Me.chkMap13.Size = New System.Drawing.Size(15, 14)
        Me.chkMap13.TabIndex = 4
        Me.chkMap13.Tag = "13"
        Me.chkMap13.UseVisualStyleBackColor = True
        '
        'btnOn10
        '
        Me.btnOn10.Location = New System.Drawing.Point(77, 264)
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
        Me.chkMap14.Location = New System.Drawing.Point(185, 365)
        Me.chkMap14.Name = "chkMap14"
        Me.chkMap14.Size = New System.Drawing.Size(15, 14)
        Me.chkMap14.TabIndex = 4
        Me.chkMap14.Tag = "14"
        Me.chkMap14.UseVisualStyleBackColor = True
        '
        'chkMap10
        '
        Me.chkMap10.AutoSize = True
        Me.chkMap10.Location = New System.Drawing.Point(185, 269)
        Me.chkMap10.Name = "chkMap10"
        Me.chkMap10.Size = New System.Drawing.Size(15, 14)
        Me.chkMap10.TabIndex = 4
        Me.chkMap10.Tag = "10"
        Me.chkMap10.UseVisualStyleBackColor = True
        '
        'txtNewAdd13
        '
        Me.txtNewAdd13.Location = New System.Drawing.Point(157, 337)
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
        Me.btnOff10.Location = New System.Drawing.Point(53, 264)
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
        Me.lblRemap13.Location = New System.Drawing.Point(127, 341)
        Me.lblRemap13.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap13.Name = "lblRemap13"
        Me.lblRemap13.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap13.TabIndex = 2
        Me.lblRemap13.Text = "----->"
        '
        'txtOldAdd10
        '
        Me.txtOldAdd10.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd10.Location = New System.Drawing.Point(101, 265)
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
        Me.txtNewAdd14.Location = New System.Drawing.Point(157, 361)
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
        Me.btnOn11.Location = New System.Drawing.Point(77, 288)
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
        Me.txtNewAdd11.Location = New System.Drawing.Point(157, 289)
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
        Me.lblRemap14.Location = New System.Drawing.Point(127, 365)
        Me.lblRemap14.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap14.Name = "lblRemap14"
        Me.lblRemap14.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap14.TabIndex = 2
        Me.lblRemap14.Text = "----->"
        '
        'chkMap11
        '
        Me.chkMap11.AutoSize = True
        Me.chkMap11.Location = New System.Drawing.Point(185, 293)
        Me.chkMap11.Name = "chkMap11"
        Me.chkMap11.Size = New System.Drawing.Size(15, 14)
        Me.chkMap11.TabIndex = 4
        Me.chkMap11.Tag = "11"
        Me.chkMap11.UseVisualStyleBackColor = True
        '
        'btnOff13
        '
        Me.btnOff13.Location = New System.Drawing.Point(53, 336)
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
        Me.lblRemap11.Location = New System.Drawing.Point(127, 293)
        Me.lblRemap11.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap11.Name = "lblRemap11"
        Me.lblRemap11.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap11.TabIndex = 2
        Me.lblRemap11.Text = "----->"
        '
        'txtOldAdd13
        '
        Me.txtOldAdd13.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd13.Location = New System.Drawing.Point(101, 337)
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
        Me.btnOff11.Location = New System.Drawing.Point(53, 288)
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
        Me.txtOldAdd11.Location = New System.Drawing.Point(101, 289)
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
        Me.txtOldAdd7.Location = New System.Drawing.Point(101, 193)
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
        Me.btnOn6.Location = New System.Drawing.Point(77, 168)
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
        Me.btnOff7.Location = New System.Drawing.Point(53, 192)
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
        Me.btnOff4.Location = New System.Drawing.Point(53, 120)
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
        Me.lblRemap7.Location = New System.Drawing.Point(127, 197)
        Me.lblRemap7.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap7.Name = "lblRemap7"
        Me.lblRemap7.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap7.TabIndex = 2
        Me.lblRemap7.Text = "----->"
        '
        'btnOn4
        '
        Me.btnOn4.Location = New System.Drawing.Point(77, 120)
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
        Me.chkMap7.Location = New System.Drawing.Point(185, 197)
        Me.chkMap7.Name = "chkMap7"
        Me.chkMap7.Size = New System.Drawing.Size(15, 14)
        Me.chkMap7.TabIndex = 4
        Me.chkMap7.Tag = "7"
        Me.chkMap7.UseVisualStyleBackColor = True
        '
        'lblRemap4
        '
        Me.lblRemap4.AutoSize = True
        Me.lblRemap4.Location = New System.Drawing.Point(127, 125)
        Me.lblRemap4.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap4.Name = "lblRemap4"
        Me.lblRemap4.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap4.TabIndex = 2
        Me.lblRemap4.Text = "----->"
        '
        'txtNewAdd7
        '
        Me.txtNewAdd7.Location = New System.Drawing.Point(157, 193)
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
        Me.txtNewAdd4.Location = New System.Drawing.Point(157, 121)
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
        Me.btnOn7.Location = New System.Drawing.Point(77, 192)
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
        Me.chkMap4.Location = New System.Drawing.Point(185, 125)
        Me.chkMap4.Name = "chkMap4"
        Me.chkMap4.Size = New System.Drawing.Size(15, 14)
        Me.chkMap4.TabIndex = 4
        Me.chkMap4.Tag = "4"
        Me.chkMap4.UseVisualStyleBackColor = True
        '
        'txtOldAdd6
        '
        Me.txtOldAdd6.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd6.Location = New System.Drawing.Point(101, 169)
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
        Me.txtOldAdd4.Location = New System.Drawing.Point(101, 121)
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
        Me.btnOff6.Location = New System.Drawing.Point(53, 168)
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
        Me.chkMap5.Location = New System.Drawing.Point(185, 149)
        Me.chkMap5.Name = "chkMap5"
        Me.chkMap5.Size = New System.Drawing.Size(15, 14)
        Me.chkMap5.TabIndex = 4
        Me.chkMap5.Tag = "5"
        Me.chkMap5.UseVisualStyleBackColor = True
        '
        'chkMap6
        '
        Me.chkMap6.AutoSize = True
        Me.chkMap6.Location = New System.Drawing.Point(185, 173)
        Me.chkMap6.Name = "chkMap6"
        Me.chkMap6.Size = New System.Drawing.Size(15, 14)
        Me.chkMap6.TabIndex = 4
        Me.chkMap6.Tag = "6"
        Me.chkMap6.UseVisualStyleBackColor = True
        '
        'txtNewAdd5
        '
        Me.txtNewAdd5.Location = New System.Drawing.Point(157, 145)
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
        Me.lblRemap5.Location = New System.Drawing.Point(127, 149)
        Me.lblRemap5.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap5.Name = "lblRemap5"
        Me.lblRemap5.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap5.TabIndex = 2
        Me.lblRemap5.Text = "----->"
        '
        'txtNewAdd6
        '
        Me.txtNewAdd6.Location = New System.Drawing.Point(157, 169)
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
        Me.btnOn5.Location = New System.Drawing.Point(77, 144)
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
        Me.lblRemap6.Location = New System.Drawing.Point(127, 173)
        Me.lblRemap6.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap6.Name = "lblRemap6"
        Me.lblRemap6.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap6.TabIndex = 2
        Me.lblRemap6.Text = "----->"
        '
        'btnOff5
        '
        Me.btnOff5.Location = New System.Drawing.Point(53, 144)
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
        Me.txtOldAdd5.Location = New System.Drawing.Point(101, 145)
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
        Me.txtOldAdd3.Location = New System.Drawing.Point(101, 97)
        Me.txtOldAdd3.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd3.MaxLength = 2
        Me.txtOldAdd3.Name = "txtOldAdd3"
        Me.txtOldAdd3.ReadOnly = True
    End Sub

#End Region
End Class
