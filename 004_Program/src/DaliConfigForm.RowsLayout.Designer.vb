Option Strict Off
Option Explicit On

Partial Public Class DaliConfigForm
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
		Me.lblRemap32.AutoSize = True
		Me.lblRemap32.Location = New System.Drawing.Point(786, 369)
		Me.lblRemap32.Margin = New System.Windows.Forms.Padding(1)
		Me.lblRemap32.Name = "lblRemap32"
		Me.lblRemap32.Size = New System.Drawing.Size(28, 13)
		Me.lblRemap32.TabIndex = 2
		Me.lblRemap32.Text = "----->"
		Me.lblRemap32.Visible = False
		'
		'chkMap32
		'
		Me.chkMap32.AutoSize = True
		Me.chkMap32.Location = New System.Drawing.Point(844, 369)
		Me.chkMap32.Name = "chkMap32"
		Me.chkMap32.Size = New System.Drawing.Size(15, 14)
		Me.chkMap32.TabIndex = 4
		Me.chkMap32.Tag = "32"
		Me.chkMap32.UseVisualStyleBackColor = True
		Me.chkMap32.Visible = False
		'
		'txtOldAdd32
		'
		Me.txtOldAdd32.BackColor = System.Drawing.SystemColors.Window
		Me.txtOldAdd32.Location = New System.Drawing.Point(760, 365)
		Me.txtOldAdd32.Margin = New System.Windows.Forms.Padding(1)
		Me.txtOldAdd32.MaxLength = 2
		Me.txtOldAdd32.Name = "txtOldAdd32"
		Me.txtOldAdd32.Size = New System.Drawing.Size(24, 20)
		Me.txtOldAdd32.TabIndex = 11
		Me.txtOldAdd32.Tag = "32"
		Me.txtOldAdd32.Text = "1"
		Me.txtOldAdd32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtOldAdd32.Visible = False
		'
		'txtOldAdd31
		'
		Me.txtOldAdd31.BackColor = System.Drawing.SystemColors.Control
		Me.txtOldAdd31.Location = New System.Drawing.Point(539, 385)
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
		Me.txtNewAdd28.Location = New System.Drawing.Point(595, 313)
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
		Me.btnOn29.Location = New System.Drawing.Point(515, 336)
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
		Me.btnOff16.Location = New System.Drawing.Point(491, 24)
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
		Me.btnOn30.Location = New System.Drawing.Point(515, 360)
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
		Me.btnOn16.Location = New System.Drawing.Point(515, 24)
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
		Me.btnOff24.Location = New System.Drawing.Point(491, 216)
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
		Me.lblRemap16.Location = New System.Drawing.Point(565, 29)
		Me.lblRemap16.Margin = New System.Windows.Forms.Padding(1)
		Me.lblRemap16.Name = "lblRemap16"
		Me.lblRemap16.Size = New System.Drawing.Size(28, 13)
		Me.lblRemap16.TabIndex = 2
		Me.lblRemap16.Text = "----->"
		'
		'btnOff31
		'
		Me.btnOff31.Location = New System.Drawing.Point(491, 384)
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
		Me.txtNewAdd16.Location = New System.Drawing.Point(595, 25)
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
		Me.btnOn24.Location = New System.Drawing.Point(515, 216)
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
		Me.chkMap16.Location = New System.Drawing.Point(623, 29)
		Me.chkMap16.Name = "chkMap16"
		Me.chkMap16.Size = New System.Drawing.Size(15, 14)
		Me.chkMap16.TabIndex = 4
		Me.chkMap16.Tag = "16"
		Me.chkMap16.UseVisualStyleBackColor = True
		'
		'btnOff28
		'
		Me.btnOff28.Location = New System.Drawing.Point(491, 312)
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
		Me.txtOldAdd16.Location = New System.Drawing.Point(539, 25)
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
		Me.lblRemap24.Location = New System.Drawing.Point(565, 221)
		Me.lblRemap24.Margin = New System.Windows.Forms.Padding(1)
		Me.lblRemap24.Name = "lblRemap24"
		Me.lblRemap24.Size = New System.Drawing.Size(28, 13)
		Me.lblRemap24.TabIndex = 2
		Me.lblRemap24.Text = "----->"
		'
		'chkMap17
		'
		Me.chkMap17.AutoSize = True
		Me.chkMap17.Location = New System.Drawing.Point(623, 53)
		Me.chkMap17.Name = "chkMap17"
		Me.chkMap17.Size = New System.Drawing.Size(15, 14)
		Me.chkMap17.TabIndex = 4
		Me.chkMap17.Tag = "17"
		Me.chkMap17.UseVisualStyleBackColor = True
		'
		'lblRemap31
		'
		Me.lblRemap31.AutoSize = True
		Me.lblRemap31.Location = New System.Drawing.Point(565, 389)
		Me.lblRemap31.Margin = New System.Windows.Forms.Padding(1)
		Me.lblRemap31.Name = "lblRemap31"
		Me.lblRemap31.Size = New System.Drawing.Size(28, 13)
		Me.lblRemap31.TabIndex = 2
		Me.lblRemap31.Text = "----->"
		'
		'txtNewAdd17
		'
		Me.txtNewAdd17.Location = New System.Drawing.Point(595, 49)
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
		Me.txtNewAdd24.Location = New System.Drawing.Point(595, 217)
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
		Me.lblRemap17.Location = New System.Drawing.Point(565, 53)
		Me.lblRemap17.Margin = New System.Windows.Forms.Padding(1)
		Me.lblRemap17.Name = "lblRemap17"
		Me.lblRemap17.Size = New System.Drawing.Size(28, 13)
		Me.lblRemap17.TabIndex = 2
		Me.lblRemap17.Text = "----->"
		'
		'btnOn28
		'
		Me.btnOn28.Location = New System.Drawing.Point(515, 312)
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
		Me.btnOn17.Location = New System.Drawing.Point(515, 48)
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
		Me.chkMap24.Location = New System.Drawing.Point(623, 221)
		Me.chkMap24.Name = "chkMap24"
		Me.chkMap24.Size = New System.Drawing.Size(15, 14)
		Me.chkMap24.TabIndex = 4
		Me.chkMap24.Tag = "24"
		Me.chkMap24.UseVisualStyleBackColor = True
		'
		'btnOff17
		'
		Me.btnOff17.Location = New System.Drawing.Point(491, 48)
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
		Me.chkMap31.Location = New System.Drawing.Point(623, 389)
		Me.chkMap31.Name = "chkMap31"
		Me.chkMap31.Size = New System.Drawing.Size(15, 14)
		Me.chkMap31.TabIndex = 4
		Me.chkMap31.Tag = "31"
		Me.chkMap31.UseVisualStyleBackColor = True
		'
		'txtOldAdd17
		'
		Me.txtOldAdd17.BackColor = System.Drawing.SystemColors.Control
		Me.txtOldAdd17.Location = New System.Drawing.Point(539, 49)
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
		Me.txtOldAdd24.Location = New System.Drawing.Point(539, 217)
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
		Me.lblRemap18.Location = New System.Drawing.Point(565, 77)
		Me.lblRemap18.Margin = New System.Windows.Forms.Padding(1)
		Me.lblRemap18.Name = "lblRemap18"
		Me.lblRemap18.Size = New System.Drawing.Size(28, 13)
		Me.lblRemap18.TabIndex = 2
		Me.lblRemap18.Text = "----->"
		'
		'lblRemap28
		'
		Me.lblRemap28.AutoSize = True
		Me.lblRemap28.Location = New System.Drawing.Point(565, 317)
		Me.lblRemap28.Margin = New System.Windows.Forms.Padding(1)
		Me.lblRemap28.Name = "lblRemap28"
		Me.lblRemap28.Size = New System.Drawing.Size(28, 13)
		Me.lblRemap28.TabIndex = 2
		Me.lblRemap28.Text = "----->"
		'
		'txtNewAdd18
		'
		Me.txtNewAdd18.Location = New System.Drawing.Point(595, 73)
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
		Me.chkMap25.Location = New System.Drawing.Point(623, 245)
		Me.chkMap25.Name = "chkMap25"
		Me.chkMap25.Size = New System.Drawing.Size(15, 14)
		Me.chkMap25.TabIndex = 4
		Me.chkMap25.Tag = "25"
		Me.chkMap25.UseVisualStyleBackColor = True
		'
		'btnOn18
		'
		Me.btnOn18.Location = New System.Drawing.Point(515, 72)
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
		Me.txtNewAdd31.Location = New System.Drawing.Point(595, 385)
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
		Me.chkMap18.Location = New System.Drawing.Point(623, 77)
		Me.chkMap18.Name = "chkMap18"
		Me.chkMap18.Size = New System.Drawing.Size(15, 14)
		Me.chkMap18.TabIndex = 4
		Me.chkMap18.Tag = "18"
		Me.chkMap18.UseVisualStyleBackColor = True
		'
		'txtNewAdd25
		'
		Me.txtNewAdd25.Location = New System.Drawing.Point(595, 241)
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
		Me.btnOff18.Location = New System.Drawing.Point(491, 72)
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
		Me.txtOldAdd18.Location = New System.Drawing.Point(539, 73)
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
		Me.lblRemap25.Location = New System.Drawing.Point(565, 245)
		Me.lblRemap25.Margin = New System.Windows.Forms.Padding(1)
		Me.lblRemap25.Name = "lblRemap25"
		Me.lblRemap25.Size = New System.Drawing.Size(28, 13)
		Me.lblRemap25.TabIndex = 2
		Me.lblRemap25.Text = "----->"
		'
		'btnOn19
		'
		Me.btnOn19.Location = New System.Drawing.Point(515, 96)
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
		Me.btnOn31.Location = New System.Drawing.Point(515, 384)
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
		Me.txtNewAdd19.Location = New System.Drawing.Point(595, 97)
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
		Me.btnOn25.Location = New System.Drawing.Point(515, 240)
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
		Me.chkMap19.Location = New System.Drawing.Point(623, 101)
		Me.chkMap19.Name = "chkMap19"
		Me.chkMap19.Size = New System.Drawing.Size(15, 14)
		Me.chkMap19.TabIndex = 4
		Me.chkMap19.Tag = "19"
		Me.chkMap19.UseVisualStyleBackColor = True
		'
		'chkMap28
		'
		Me.chkMap28.AutoSize = True
		Me.chkMap28.Location = New System.Drawing.Point(623, 317)
		Me.chkMap28.Name = "chkMap28"
		Me.chkMap28.Size = New System.Drawing.Size(15, 14)
		Me.chkMap28.TabIndex = 4
		Me.chkMap28.Tag = "28"
		Me.chkMap28.UseVisualStyleBackColor = True
		'
		'lblRemap19
		'
		Me.lblRemap19.AutoSize = True
		Me.lblRemap19.Location = New System.Drawing.Point(565, 101)
		Me.lblRemap19.Margin = New System.Windows.Forms.Padding(1)
		Me.lblRemap19.Name = "lblRemap19"
		Me.lblRemap19.Size = New System.Drawing.Size(28, 13)
		Me.lblRemap19.TabIndex = 2
		Me.lblRemap19.Text = "----->"
		'
		'btnOff25
		'
		Me.btnOff25.Location = New System.Drawing.Point(491, 240)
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
		Me.btnOff19.Location = New System.Drawing.Point(491, 96)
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
		Me.txtOldAdd30.Location = New System.Drawing.Point(539, 361)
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
		Me.txtOldAdd19.Location = New System.Drawing.Point(539, 97)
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
		Me.txtOldAdd25.Location = New System.Drawing.Point(539, 241)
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
		Me.txtOldAdd21.Location = New System.Drawing.Point(539, 145)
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
		Me.txtOldAdd28.Location = New System.Drawing.Point(539, 313)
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
		Me.btnOff21.Location = New System.Drawing.Point(491, 144)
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
		Me.lblRemap26.Location = New System.Drawing.Point(565, 269)
		Me.lblRemap26.Margin = New System.Windows.Forms.Padding(1)
		Me.lblRemap26.Name = "lblRemap26"
		Me.lblRemap26.Size = New System.Drawing.Size(28, 13)
		Me.lblRemap26.TabIndex = 2
		Me.lblRemap26.Text = "----->"
		'
		'lblRemap22
		'
		Me.lblRemap22.AutoSize = True
		Me.lblRemap22.Location = New System.Drawing.Point(565, 173)
		Me.lblRemap22.Margin = New System.Windows.Forms.Padding(1)
		Me.lblRemap22.Name = "lblRemap22"
		Me.lblRemap22.Size = New System.Drawing.Size(28, 13)
		Me.lblRemap22.TabIndex = 2
		Me.lblRemap22.Text = "----->"
		'
		'btnOff30
		'
		Me.btnOff30.Location = New System.Drawing.Point(491, 360)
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
		Me.btnOn21.Location = New System.Drawing.Point(515, 144)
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
		Me.txtNewAdd26.Location = New System.Drawing.Point(595, 265)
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
		Me.txtNewAdd22.Location = New System.Drawing.Point(595, 169)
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
		Me.chkMap29.Location = New System.Drawing.Point(623, 341)
		Me.chkMap29.Name = "chkMap29"
		Me.chkMap29.Size = New System.Drawing.Size(15, 14)
		Me.chkMap29.TabIndex = 4
		Me.chkMap29.Tag = "29"
		Me.chkMap29.UseVisualStyleBackColor = True
		'
		'lblRemap21
		'
		Me.lblRemap21.AutoSize = True
		Me.lblRemap21.Location = New System.Drawing.Point(565, 149)
		Me.lblRemap21.Margin = New System.Windows.Forms.Padding(1)
		Me.lblRemap21.Name = "lblRemap21"
		Me.lblRemap21.Size = New System.Drawing.Size(28, 13)
		Me.lblRemap21.TabIndex = 2
		Me.lblRemap21.Text = "----->"
		'
		'btnOn26
		'
		Me.btnOn26.Location = New System.Drawing.Point(515, 264)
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
		Me.txtNewAdd21.Location = New System.Drawing.Point(595, 145)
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
		Me.chkMap30.Location = New System.Drawing.Point(623, 365)
		Me.chkMap30.Name = "chkMap30"
		Me.chkMap30.Size = New System.Drawing.Size(15, 14)
		Me.chkMap30.TabIndex = 4
		Me.chkMap30.Tag = "30"
		Me.chkMap30.UseVisualStyleBackColor = True
		'
		'chkMap22
		'
		Me.chkMap22.AutoSize = True
		Me.chkMap22.Location = New System.Drawing.Point(623, 173)
		Me.chkMap22.Name = "chkMap22"
		Me.chkMap22.Size = New System.Drawing.Size(15, 14)
		Me.chkMap22.TabIndex = 4
		Me.chkMap22.Tag = "22"
		Me.chkMap22.UseVisualStyleBackColor = True
		'
		'chkMap26
		'
		Me.chkMap26.AutoSize = True
		Me.chkMap26.Location = New System.Drawing.Point(623, 269)
		Me.chkMap26.Name = "chkMap26"
		Me.chkMap26.Size = New System.Drawing.Size(15, 14)
		Me.chkMap26.TabIndex = 4
		Me.chkMap26.Tag = "26"
		Me.chkMap26.UseVisualStyleBackColor = True
		'
		'chkMap21
		'
		Me.chkMap21.AutoSize = True
		Me.chkMap21.Location = New System.Drawing.Point(623, 149)
		Me.chkMap21.Name = "chkMap21"
		Me.chkMap21.Size = New System.Drawing.Size(15, 14)
		Me.chkMap21.TabIndex = 4
		Me.chkMap21.Tag = "21"
		Me.chkMap21.UseVisualStyleBackColor = True
		'
		'txtNewAdd29
		'
		Me.txtNewAdd29.Location = New System.Drawing.Point(595, 337)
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
		Me.btnOff22.Location = New System.Drawing.Point(491, 168)
		Me.btnOff22.Margin = New System.Windows.Forms.Padding(1)
		Me.btnOff22.Name = "btnOff22"
		Me.btnOff22.Size = New System.Drawing.Size(22, 22)
		Me.btnOff22.TabIndex = 0
		Me.btnOff22.Tag = "22"
		Me.btnOff22.Text = "0"
		Me.btnOff22.UseVisualStyleBackColor = True
		'
		'btnOff26
		'
		Me.btnOff26.Location = New System.Drawing.Point(491, 264)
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
		Me.txtOldAdd20.Location = New System.Drawing.Point(539, 121)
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
		Me.lblRemap29.Location = New System.Drawing.Point(565, 341)
		Me.lblRemap29.Margin = New System.Windows.Forms.Padding(1)
		Me.lblRemap29.Name = "lblRemap29"
		Me.lblRemap29.Size = New System.Drawing.Size(28, 13)
		Me.lblRemap29.TabIndex = 2
		Me.lblRemap29.Text = "----->"
		'
		'txtOldAdd22
		'
		Me.txtOldAdd22.BackColor = System.Drawing.SystemColors.Control
		Me.txtOldAdd22.Location = New System.Drawing.Point(539, 169)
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
		Me.txtOldAdd26.Location = New System.Drawing.Point(539, 265)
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
		Me.chkMap20.Location = New System.Drawing.Point(623, 125)
		Me.chkMap20.Name = "chkMap20"
		Me.chkMap20.Size = New System.Drawing.Size(15, 14)
		Me.chkMap20.TabIndex = 4
		Me.chkMap20.Tag = "20"
		Me.chkMap20.UseVisualStyleBackColor = True
		'
		'txtNewAdd30
		'
		Me.txtNewAdd30.Location = New System.Drawing.Point(595, 361)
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
		Me.btnOn23.Location = New System.Drawing.Point(515, 192)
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
		Me.btnOn27.Location = New System.Drawing.Point(515, 288)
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
		Me.txtNewAdd20.Location = New System.Drawing.Point(595, 121)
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
		Me.txtNewAdd27.Location = New System.Drawing.Point(595, 289)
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
		Me.txtNewAdd23.Location = New System.Drawing.Point(595, 193)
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
		Me.lblRemap30.Location = New System.Drawing.Point(565, 365)
		Me.lblRemap30.Margin = New System.Windows.Forms.Padding(1)
		Me.lblRemap30.Name = "lblRemap30"
		Me.lblRemap30.Size = New System.Drawing.Size(28, 13)
		Me.lblRemap30.TabIndex = 2
		Me.lblRemap30.Text = "----->"
		'
		'lblRemap20
		'
		Me.lblRemap20.AutoSize = True
		Me.lblRemap20.Location = New System.Drawing.Point(565, 125)
		Me.lblRemap20.Margin = New System.Windows.Forms.Padding(1)
		Me.lblRemap20.Name = "lblRemap20"
		Me.lblRemap20.Size = New System.Drawing.Size(28, 13)
		Me.lblRemap20.TabIndex = 2
		Me.lblRemap20.Text = "----->"
		'
		'chkMap27
		'
		Me.chkMap27.AutoSize = True
		Me.chkMap27.Location = New System.Drawing.Point(623, 293)
		Me.chkMap27.Name = "chkMap27"
		Me.chkMap27.Size = New System.Drawing.Size(15, 14)
		Me.chkMap27.TabIndex = 4
		Me.chkMap27.Tag = "27"
		Me.chkMap27.UseVisualStyleBackColor = True
		'
		'chkMap23
		'
		Me.chkMap23.AutoSize = True
		Me.chkMap23.Location = New System.Drawing.Point(623, 197)
		Me.chkMap23.Name = "chkMap23"
		Me.chkMap23.Size = New System.Drawing.Size(15, 14)
		Me.chkMap23.TabIndex = 4
		Me.chkMap23.Tag = "23"
		Me.chkMap23.UseVisualStyleBackColor = True
		'
		'btnOff29
		'
		Me.btnOff29.Location = New System.Drawing.Point(491, 336)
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
		Me.btnOn20.Location = New System.Drawing.Point(515, 120)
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
		Me.lblRemap27.Location = New System.Drawing.Point(565, 293)
		Me.lblRemap27.Margin = New System.Windows.Forms.Padding(1)
		Me.lblRemap27.Name = "lblRemap27"
		Me.lblRemap27.Size = New System.Drawing.Size(28, 13)
		Me.lblRemap27.TabIndex = 2
		Me.lblRemap27.Text = "----->"
		'
		'lblRemap23
		'
		Me.lblRemap23.AutoSize = True
		Me.lblRemap23.Location = New System.Drawing.Point(565, 197)
		Me.lblRemap23.Margin = New System.Windows.Forms.Padding(1)
		Me.lblRemap23.Name = "lblRemap23"
		Me.lblRemap23.Size = New System.Drawing.Size(28, 13)
		Me.lblRemap23.TabIndex = 2
		Me.lblRemap23.Text = "----->"
		'
		'txtOldAdd29
		'
		Me.txtOldAdd29.BackColor = System.Drawing.SystemColors.Control
		Me.txtOldAdd29.Location = New System.Drawing.Point(539, 337)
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
		Me.btnOff20.Location = New System.Drawing.Point(491, 120)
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
		Me.btnOff27.Location = New System.Drawing.Point(491, 288)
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
		Me.btnOff23.Location = New System.Drawing.Point(491, 192)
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
		Me.txtOldAdd27.Location = New System.Drawing.Point(539, 289)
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
		Me.btnOn22.Location = New System.Drawing.Point(515, 168)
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
		Me.txtOldAdd23.Location = New System.Drawing.Point(539, 193)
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
		Me.txtOldAdd15.Location = New System.Drawing.Point(300, 385)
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
		Me.btnOn13.Location = New System.Drawing.Point(276, 336)
		Me.btnOn13.Margin = New System.Windows.Forms.Padding(1)
		Me.btnOn13.Name = "btnOn13"
		Me.btnOn13.Size = New System.Drawing.Size(22, 22)
		Me.btnOn13.TabIndex = 1
		Me.btnOn13.Tag = "13"
		Me.btnOn13.Text = "|"
		Me.btnOn13.UseVisualStyleBackColor = True
		'
	End Sub
#End Region 
End Class
