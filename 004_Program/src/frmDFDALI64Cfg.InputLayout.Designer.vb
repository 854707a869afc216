Partial Class frmDFDALI64Cfg
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDFDALI64Cfg))
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tpgInput.Controls.Add(Me.btnRemove12)
        Me.tpgInput.Controls.Add(Me.txtMemorize14)
        Me.tpgInput.Controls.Add(Me.btnAdd12)
        Me.tpgInput.Controls.Add(Me.txtMemorize13)
        Me.tpgInput.Controls.Add(Me.btnRemove15)
        Me.tpgInput.Controls.Add(Me.btnAdd15)
        Me.tpgInput.Controls.Add(Me.btnAdd14)
        Me.tpgInput.Controls.Add(Me.btnAdd13)
        Me.tpgInput.Controls.Add(Me.txtMemorize12)
        Me.tpgInput.Controls.Add(Me.btnRemove10)
        Me.tpgInput.Controls.Add(Me.txtMemorize11)
        Me.tpgInput.Controls.Add(Me.btnRemove9)
        Me.tpgInput.Controls.Add(Me.btnRemove8)
        Me.tpgInput.Controls.Add(Me.txtMemorize10)
        Me.tpgInput.Controls.Add(Me.btnAdd8)
        Me.tpgInput.Controls.Add(Me.txtMemorize9)
        Me.tpgInput.Controls.Add(Me.btnRemove11)
        Me.tpgInput.Controls.Add(Me.btnAdd11)
        Me.tpgInput.Controls.Add(Me.btnAdd10)
        Me.tpgInput.Controls.Add(Me.btnAdd9)
        Me.tpgInput.Controls.Add(Me.txtMemorize8)
        Me.tpgInput.Controls.Add(Me.btnRemove6)
        Me.tpgInput.Controls.Add(Me.txtMemorize7)
        Me.tpgInput.Controls.Add(Me.btnRemove5)
        Me.tpgInput.Controls.Add(Me.btnRemove4)
        Me.tpgInput.Controls.Add(Me.txtMemorize6)
        Me.tpgInput.Controls.Add(Me.btnAdd4)
        Me.tpgInput.Controls.Add(Me.txtMemorize5)
        Me.tpgInput.Controls.Add(Me.btnRemove7)
        Me.tpgInput.Controls.Add(Me.btnAdd7)
        Me.tpgInput.Controls.Add(Me.btnAdd6)
        Me.tpgInput.Controls.Add(Me.btnAdd5)
        Me.tpgInput.Controls.Add(Me.txtMemorize4)
        Me.tpgInput.Controls.Add(Me.btnRemove2)
        Me.tpgInput.Controls.Add(Me.txtMemorize3)
        Me.tpgInput.Controls.Add(Me.btnRemove1)
        Me.tpgInput.Controls.Add(Me.btnRemove0)
        Me.tpgInput.Controls.Add(Me.txtMemorize2)
        Me.tpgInput.Controls.Add(Me.btnAdd0)
        Me.tpgInput.Controls.Add(Me.txtMemorize1)
        Me.tpgInput.Controls.Add(Me.btnRemove3)
        Me.tpgInput.Controls.Add(Me.btnAdd3)
        Me.tpgInput.Controls.Add(Me.btnAdd2)
        Me.tpgInput.Controls.Add(Me.btnAdd1)
        Me.tpgInput.Controls.Add(Me.txtMemorize0)
        Me.tpgInput.Controls.Add(Me.lstDefault)
        Me.tpgInput.Location = New System.Drawing.Point(4, 22)
        Me.tpgInput.Name = "tpgInput"
        Me.tpgInput.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgInput.Size = New System.Drawing.Size(882, 442)
        Me.tpgInput.TabIndex = 6
        Me.tpgInput.Text = "Levels"
        Me.tpgInput.UseVisualStyleBackColor = True
        '
        'lblLevel3
        '
        Me.lblLevel3.AutoSize = True
        Me.lblLevel3.Location = New System.Drawing.Point(480, 332)
        Me.lblLevel3.Name = "lblLevel3"
        Me.lblLevel3.Size = New System.Drawing.Size(92, 13)
        Me.lblLevel3.TabIndex = 113
        Me.lblLevel3.Text = "Addresses 15 - 18"
        '
        'lblLevel2
        '
        Me.lblLevel2.AutoSize = True
        Me.lblLevel2.Location = New System.Drawing.Point(480, 223)
        Me.lblLevel2.Name = "lblLevel2"
        Me.lblLevel2.Size = New System.Drawing.Size(92, 13)
        Me.lblLevel2.TabIndex = 112
        Me.lblLevel2.Text = "Addresses 11 - 14"
        '
        'lblLevel1
        '
        Me.lblLevel1.AutoSize = True
        Me.lblLevel1.Location = New System.Drawing.Point(480, 112)
        Me.lblLevel1.Name = "lblLevel1"
        Me.lblLevel1.Size = New System.Drawing.Size(86, 13)
        Me.lblLevel1.TabIndex = 111
        Me.lblLevel1.Text = "Addresses 7 - 10"
        '
        'lblLevel0
        '
        Me.lblLevel0.AutoSize = True
        Me.lblLevel0.Location = New System.Drawing.Point(480, 5)
        Me.lblLevel0.Name = "lblLevel0"
        Me.lblLevel0.Size = New System.Drawing.Size(80, 13)
        Me.lblLevel0.TabIndex = 110
        Me.lblLevel0.Text = "Addresses 3 - 6"
        '
        'btnDefaultI
        '
        Me.btnDefaultI.Location = New System.Drawing.Point(23, 413)
        Me.btnDefaultI.Name = "btnDefaultI"
        Me.btnDefaultI.Size = New System.Drawing.Size(75, 23)
        Me.btnDefaultI.TabIndex = 109
        Me.btnDefaultI.Tag = ""
        Me.btnDefaultI.Text = "&Default"
        Me.btnDefaultI.UseVisualStyleBackColor = True
        '
        'btnSend7
        '
        Me.btnSend7.Location = New System.Drawing.Point(801, 384)
        Me.btnSend7.Name = "btnSend7"
        Me.btnSend7.Size = New System.Drawing.Size(75, 23)
        Me.btnSend7.TabIndex = 108
        Me.btnSend7.Tag = "7"
        Me.btnSend7.Text = "&Start Read."
        Me.btnSend7.UseVisualStyleBackColor = True
        '
        'btnSend6
        '
        Me.btnSend6.Location = New System.Drawing.Point(801, 413)
        Me.btnSend6.Name = "btnSend6"
        Me.btnSend6.Size = New System.Drawing.Size(75, 23)
        Me.btnSend6.TabIndex = 107
        Me.btnSend6.Tag = "6"
        Me.btnSend6.Text = "&Start Prog."
        Me.btnSend6.UseVisualStyleBackColor = True
        '
        'btnRemove14
        '
        Me.btnRemove14.Image = CType(resources.GetObject("btnRemove14.Image"), System.Drawing.Image)
        Me.btnRemove14.Location = New System.Drawing.Point(603, 388)
        Me.btnRemove14.Name = "btnRemove14"
        Me.btnRemove14.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove14.TabIndex = 104
        Me.btnRemove14.TabStop = False
        Me.btnRemove14.Tag = "14"
        Me.btnRemove14.UseVisualStyleBackColor = True
        '
        'txtMemorize15
        '
        Me.txtMemorize15.Location = New System.Drawing.Point(453, 412)
        Me.txtMemorize15.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize15.Name = "txtMemorize15"
        Me.txtMemorize15.Size = New System.Drawing.Size(140, 20)
        Me.txtMemorize15.TabIndex = 98
        Me.txtMemorize15.TabStop = False
        Me.txtMemorize15.Tag = "15"
        '
        'btnRemove13
        '
        Me.btnRemove13.Image = CType(resources.GetObject("btnRemove13.Image"), System.Drawing.Image)
        Me.btnRemove13.Location = New System.Drawing.Point(603, 365)
        Me.btnRemove13.Name = "btnRemove13"
        Me.btnRemove13.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove13.TabIndex = 102
        Me.btnRemove13.TabStop = False
        Me.btnRemove13.Tag = "13"
        Me.btnRemove13.UseVisualStyleBackColor = True
        '
        'btnRemove12
        '
        Me.btnRemove12.Image = CType(resources.GetObject("btnRemove12.Image"), System.Drawing.Image)
        Me.btnRemove12.Location = New System.Drawing.Point(603, 342)
        Me.btnRemove12.Name = "btnRemove12"
        Me.btnRemove12.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove12.TabIndex = 100
        Me.btnRemove12.TabStop = False
        Me.btnRemove12.Tag = "12"
        Me.btnRemove12.UseVisualStyleBackColor = True
        '
        'txtMemorize14
        '
        Me.txtMemorize14.Location = New System.Drawing.Point(453, 390)
        Me.txtMemorize14.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize14.Name = "txtMemorize14"
        Me.txtMemorize14.Size = New System.Drawing.Size(140, 20)
        Me.txtMemorize14.TabIndex = 97
        Me.txtMemorize14.TabStop = False
        Me.txtMemorize14.Tag = "14"
        '
        'btnAdd12
        '
        Me.btnAdd12.Image = CType(resources.GetObject("btnAdd12.Image"), System.Drawing.Image)
        Me.btnAdd12.Location = New System.Drawing.Point(418, 342)
        Me.btnAdd12.Name = "btnAdd12"
        Me.btnAdd12.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd12.TabIndex = 99
        Me.btnAdd12.TabStop = False
        Me.btnAdd12.Tag = "12"
        Me.btnAdd12.UseVisualStyleBackColor = True
        '
        'txtMemorize13
        '
        Me.txtMemorize13.Location = New System.Drawing.Point(453, 368)
        Me.txtMemorize13.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize13.Name = "txtMemorize13"
        Me.txtMemorize13.Size = New System.Drawing.Size(140, 20)
        Me.txtMemorize13.TabIndex = 96
        Me.txtMemorize13.TabStop = False
        Me.txtMemorize13.Tag = "13"
        '
        'btnRemove15
        '
        Me.btnRemove15.Image = CType(resources.GetObject("btnRemove15.Image"), System.Drawing.Image)
        Me.btnRemove15.Location = New System.Drawing.Point(603, 411)
        Me.btnRemove15.Name = "btnRemove15"
        Me.btnRemove15.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove15.TabIndex = 106
        Me.btnRemove15.TabStop = False
        Me.btnRemove15.Tag = "15"
        Me.btnRemove15.UseVisualStyleBackColor = True
        '
        'btnAdd15
        '
        Me.btnAdd15.Image = CType(resources.GetObject("btnAdd15.Image"), System.Drawing.Image)
        Me.btnAdd15.Location = New System.Drawing.Point(418, 411)
        Me.btnAdd15.Name = "btnAdd15"
        Me.btnAdd15.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd15.TabIndex = 105
        Me.btnAdd15.TabStop = False
        Me.btnAdd15.Tag = "15"
        Me.btnAdd15.UseVisualStyleBackColor = True
        '
        'btnAdd14
        '
        Me.btnAdd14.Image = CType(resources.GetObject("btnAdd14.Image"), System.Drawing.Image)
        Me.btnAdd14.Location = New System.Drawing.Point(418, 388)
        Me.btnAdd14.Name = "btnAdd14"
        Me.btnAdd14.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd14.TabIndex = 103
        Me.btnAdd14.TabStop = False
        Me.btnAdd14.Tag = "14"
        Me.btnAdd14.UseVisualStyleBackColor = True
        '
        'btnAdd13
        '
        Me.btnAdd13.Image = CType(resources.GetObject("btnAdd13.Image"), System.Drawing.Image)
        Me.btnAdd13.Location = New System.Drawing.Point(418, 365)
        Me.btnAdd13.Name = "btnAdd13"
        Me.btnAdd13.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd13.TabIndex = 101
        Me.btnAdd13.TabStop = False
        Me.btnAdd13.Tag = "13"
        Me.btnAdd13.UseVisualStyleBackColor = True
        '
        'txtMemorize12
        '
        Me.txtMemorize12.Location = New System.Drawing.Point(453, 346)
        Me.txtMemorize12.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize12.Name = "txtMemorize12"
        Me.txtMemorize12.Size = New System.Drawing.Size(140, 20)
        Me.txtMemorize12.TabIndex = 95
        Me.txtMemorize12.TabStop = False
        Me.txtMemorize12.Tag = "12"
        '
        'btnRemove10
        '
        Me.btnRemove10.Image = CType(resources.GetObject("btnRemove10.Image"), System.Drawing.Image)
        Me.btnRemove10.Location = New System.Drawing.Point(603, 281)
        Me.btnRemove10.Name = "btnRemove10"
        Me.btnRemove10.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove10.TabIndex = 92
        Me.btnRemove10.TabStop = False
        Me.btnRemove10.Tag = "10"
        Me.btnRemove10.UseVisualStyleBackColor = True
        '
        'txtMemorize11
        '
        Me.txtMemorize11.Location = New System.Drawing.Point(453, 303)
        Me.txtMemorize11.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize11.Name = "txtMemorize11"
        Me.txtMemorize11.Size = New System.Drawing.Size(140, 20)
        Me.txtMemorize11.TabIndex = 86
        Me.txtMemorize11.TabStop = False
        Me.txtMemorize11.Tag = "11"
        '
        'btnRemove9
        '
        Me.btnRemove9.Image = CType(resources.GetObject("btnRemove9.Image"), System.Drawing.Image)
        Me.btnRemove9.Location = New System.Drawing.Point(603, 258)
        Me.btnRemove9.Name = "btnRemove9"
        Me.btnRemove9.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove9.TabIndex = 90
        Me.btnRemove9.TabStop = False
        Me.btnRemove9.Tag = "9"
        Me.btnRemove9.UseVisualStyleBackColor = True
        '
        'btnRemove8
        '
        Me.btnRemove8.Image = CType(resources.GetObject("btnRemove8.Image"), System.Drawing.Image)
        Me.btnRemove8.Location = New System.Drawing.Point(603, 235)
        Me.btnRemove8.Name = "btnRemove8"
        Me.btnRemove8.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove8.TabIndex = 88
        Me.btnRemove8.TabStop = False
        Me.btnRemove8.Tag = "8"
        Me.btnRemove8.UseVisualStyleBackColor = True
        '
        'txtMemorize10
        '
        Me.txtMemorize10.Location = New System.Drawing.Point(453, 281)
        Me.txtMemorize10.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize10.Name = "txtMemorize10"
        Me.txtMemorize10.Size = New System.Drawing.Size(140, 20)
        Me.txtMemorize10.TabIndex = 85
        Me.txtMemorize10.TabStop = False
        Me.txtMemorize10.Tag = "10"
        '
        'btnAdd8
        '
        Me.btnAdd8.Image = CType(resources.GetObject("btnAdd8.Image"), System.Drawing.Image)
        Me.btnAdd8.Location = New System.Drawing.Point(418, 235)
        Me.btnAdd8.Name = "btnAdd8"
        Me.btnAdd8.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd8.TabIndex = 87
        Me.btnAdd8.TabStop = False
        Me.btnAdd8.Tag = "8"
        Me.btnAdd8.UseVisualStyleBackColor = True
        '
        'txtMemorize9
        '
        Me.txtMemorize9.Location = New System.Drawing.Point(453, 259)
        Me.txtMemorize9.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize9.Name = "txtMemorize9"
        Me.txtMemorize9.Size = New System.Drawing.Size(140, 20)
        Me.txtMemorize9.TabIndex = 84
        Me.txtMemorize9.TabStop = False
        Me.txtMemorize9.Tag = "9"
        '
        'btnRemove11
        '
        Me.btnRemove11.Image = CType(resources.GetObject("btnRemove11.Image"), System.Drawing.Image)
        Me.btnRemove11.Location = New System.Drawing.Point(603, 304)
        Me.btnRemove11.Name = "btnRemove11"
        Me.btnRemove11.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove11.TabIndex = 94
        Me.btnRemove11.TabStop = False
        Me.btnRemove11.Tag = "11"
        Me.btnRemove11.UseVisualStyleBackColor = True
        '
        'btnAdd11
        '
        Me.btnAdd11.Image = CType(resources.GetObject("btnAdd11.Image"), System.Drawing.Image)
        Me.btnAdd11.Location = New System.Drawing.Point(418, 304)
        Me.btnAdd11.Name = "btnAdd11"
        Me.btnAdd11.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd11.TabIndex = 93
        Me.btnAdd11.TabStop = False
        Me.btnAdd11.Tag = "11"
        Me.btnAdd11.UseVisualStyleBackColor = True
        '
        'btnAdd10
        '
        Me.btnAdd10.Image = CType(resources.GetObject("btnAdd10.Image"), System.Drawing.Image)
        Me.btnAdd10.Location = New System.Drawing.Point(418, 281)
        Me.btnAdd10.Name = "btnAdd10"
        Me.btnAdd10.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd10.TabIndex = 91
        Me.btnAdd10.TabStop = False
        Me.btnAdd10.Tag = "10"
        Me.btnAdd10.UseVisualStyleBackColor = True
        '
        'btnAdd9
        '
        Me.btnAdd9.Image = CType(resources.GetObject("btnAdd9.Image"), System.Drawing.Image)
        Me.btnAdd9.Location = New System.Drawing.Point(418, 258)
        Me.btnAdd9.Name = "btnAdd9"
        Me.btnAdd9.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd9.TabIndex = 89
        Me.btnAdd9.TabStop = False
        Me.btnAdd9.Tag = "9"
        Me.btnAdd9.UseVisualStyleBackColor = True
        '
        'txtMemorize8
        '
        Me.txtMemorize8.Location = New System.Drawing.Point(453, 237)
        Me.txtMemorize8.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize8.Name = "txtMemorize8"
        Me.txtMemorize8.Size = New System.Drawing.Size(140, 20)
        Me.txtMemorize8.TabIndex = 83
        Me.txtMemorize8.TabStop = False
        Me.txtMemorize8.Tag = "8"
        '
        'btnRemove6
        '
        Me.btnRemove6.Image = CType(resources.GetObject("btnRemove6.Image"), System.Drawing.Image)
        Me.btnRemove6.Location = New System.Drawing.Point(603, 168)
        Me.btnRemove6.Name = "btnRemove6"
        Me.btnRemove6.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove6.TabIndex = 80
        Me.btnRemove6.TabStop = False
        Me.btnRemove6.Tag = "6"
        Me.btnRemove6.UseVisualStyleBackColor = True
        '
        'txtMemorize7
        '
        Me.txtMemorize7.Location = New System.Drawing.Point(453, 192)
        Me.txtMemorize7.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize7.Name = "txtMemorize7"
        Me.txtMemorize7.Size = New System.Drawing.Size(140, 20)
        Me.txtMemorize7.TabIndex = 74
        Me.txtMemorize7.TabStop = False
        Me.txtMemorize7.Tag = "7"
        '
        'btnRemove5
        '
        Me.btnRemove5.Image = CType(resources.GetObject("btnRemove5.Image"), System.Drawing.Image)
        Me.btnRemove5.Location = New System.Drawing.Point(603, 145)
        Me.btnRemove5.Name = "btnRemove5"
        Me.btnRemove5.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove5.TabIndex = 78
        Me.btnRemove5.TabStop = False
        Me.btnRemove5.Tag = "5"
        Me.btnRemove5.UseVisualStyleBackColor = True
        '
        'btnRemove4
        '
        Me.btnRemove4.Image = CType(resources.GetObject("btnRemove4.Image"), System.Drawing.Image)
        Me.btnRemove4.Location = New System.Drawing.Point(603, 122)
        Me.btnRemove4.Name = "btnRemove4"
        Me.btnRemove4.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove4.TabIndex = 76
        Me.btnRemove4.TabStop = False
        Me.btnRemove4.Tag = "4"
        Me.btnRemove4.UseVisualStyleBackColor = True
        '
        'txtMemorize6
        '
        Me.txtMemorize6.Location = New System.Drawing.Point(453, 170)
        Me.txtMemorize6.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize6.Name = "txtMemorize6"
        Me.txtMemorize6.Size = New System.Drawing.Size(140, 20)
        Me.txtMemorize6.TabIndex = 73
        Me.txtMemorize6.TabStop = False
        Me.txtMemorize6.Tag = "6"
        '
        'btnAdd4
        '
        Me.btnAdd4.Image = CType(resources.GetObject("btnAdd4.Image"), System.Drawing.Image)
        Me.btnAdd4.Location = New System.Drawing.Point(418, 124)
        Me.btnAdd4.Name = "btnAdd4"
        Me.btnAdd4.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd4.TabIndex = 75
        Me.btnAdd4.TabStop = False
        Me.btnAdd4.Tag = "4"
        Me.btnAdd4.UseVisualStyleBackColor = True
        '
        'txtMemorize5
        '
        Me.txtMemorize5.Location = New System.Drawing.Point(453, 148)
        Me.txtMemorize5.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize5.Name = "txtMemorize5"
        Me.txtMemorize5.Size = New System.Drawing.Size(140, 20)
        Me.txtMemorize5.TabIndex = 72
        Me.txtMemorize5.TabStop = False
        Me.txtMemorize5.Tag = "5"
        '
        'btnRemove7
        '
        Me.btnRemove7.Image = CType(resources.GetObject("btnRemove7.Image"), System.Drawing.Image)
        Me.btnRemove7.Location = New System.Drawing.Point(603, 191)
        Me.btnRemove7.Name = "btnRemove7"
        Me.btnRemove7.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove7.TabIndex = 82
        Me.btnRemove7.TabStop = False
        Me.btnRemove7.Tag = "7"
        Me.btnRemove7.UseVisualStyleBackColor = True
        '
        'btnAdd7
        '
        Me.btnAdd7.Image = CType(resources.GetObject("btnAdd7.Image"), System.Drawing.Image)
        Me.btnAdd7.Location = New System.Drawing.Point(418, 193)
        Me.btnAdd7.Name = "btnAdd7"
        Me.btnAdd7.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd7.TabIndex = 81
        Me.btnAdd7.TabStop = False
        Me.btnAdd7.Tag = "7"
        Me.btnAdd7.UseVisualStyleBackColor = True
        '
        'btnAdd6
        '
        Me.btnAdd6.Image = CType(resources.GetObject("btnAdd6.Image"), System.Drawing.Image)
        Me.btnAdd6.Location = New System.Drawing.Point(418, 170)
        Me.btnAdd6.Name = "btnAdd6"
        Me.btnAdd6.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd6.TabIndex = 79
        Me.btnAdd6.TabStop = False
        Me.btnAdd6.Tag = "6"
        Me.btnAdd6.UseVisualStyleBackColor = True
        '
        'btnAdd5
        '
        Me.btnAdd5.Image = CType(resources.GetObject("btnAdd5.Image"), System.Drawing.Image)
        Me.btnAdd5.Location = New System.Drawing.Point(418, 147)
        Me.btnAdd5.Name = "btnAdd5"
        Me.btnAdd5.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd5.TabIndex = 77
        Me.btnAdd5.TabStop = False
        Me.btnAdd5.Tag = "5"
        Me.btnAdd5.UseVisualStyleBackColor = True
        '
        'txtMemorize4
        '
        Me.txtMemorize4.Location = New System.Drawing.Point(453, 126)
        Me.txtMemorize4.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize4.Name = "txtMemorize4"
        Me.txtMemorize4.Size = New System.Drawing.Size(140, 20)
        Me.txtMemorize4.TabIndex = 71
        Me.txtMemorize4.TabStop = False
        Me.txtMemorize4.Tag = "4"
        '
        'btnRemove2
        '
        Me.btnRemove2.Image = CType(resources.GetObject("btnRemove2.Image"), System.Drawing.Image)
        Me.btnRemove2.Location = New System.Drawing.Point(604, 63)
        Me.btnRemove2.Margin = New System.Windows.Forms.Padding(0)
        Me.btnRemove2.Name = "btnRemove2"
        Me.btnRemove2.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove2.TabIndex = 68
        Me.btnRemove2.TabStop = False
        Me.btnRemove2.Tag = "2"
        Me.btnRemove2.UseVisualStyleBackColor = True
        '
        'txtMemorize3
        '
        Me.txtMemorize3.Location = New System.Drawing.Point(453, 85)
        Me.txtMemorize3.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize3.Name = "txtMemorize3"
        Me.txtMemorize3.Size = New System.Drawing.Size(140, 20)
        Me.txtMemorize3.TabIndex = 62
        Me.txtMemorize3.TabStop = False
        Me.txtMemorize3.Tag = "3"
        '
        'btnRemove1
        '
        Me.btnRemove1.Image = CType(resources.GetObject("btnRemove1.Image"), System.Drawing.Image)
        Me.btnRemove1.Location = New System.Drawing.Point(604, 40)
        Me.btnRemove1.Margin = New System.Windows.Forms.Padding(0)
        Me.btnRemove1.Name = "btnRemove1"
        Me.btnRemove1.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove1.TabIndex = 66
        Me.btnRemove1.TabStop = False
        Me.btnRemove1.Tag = "1"
        Me.btnRemove1.UseVisualStyleBackColor = True
        '
        'btnRemove0
        '
        Me.btnRemove0.Image = CType(resources.GetObject("btnRemove0.Image"), System.Drawing.Image)
        Me.btnRemove0.Location = New System.Drawing.Point(604, 17)
        Me.btnRemove0.Margin = New System.Windows.Forms.Padding(0)
        Me.btnRemove0.Name = "btnRemove0"
        Me.btnRemove0.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove0.TabIndex = 64
        Me.btnRemove0.TabStop = False
        Me.btnRemove0.Tag = "0"
        Me.btnRemove0.UseVisualStyleBackColor = True
        '
        'txtMemorize2
        '
        Me.txtMemorize2.Location = New System.Drawing.Point(453, 63)
        Me.txtMemorize2.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize2.Name = "txtMemorize2"
        Me.txtMemorize2.Size = New System.Drawing.Size(140, 20)
        Me.txtMemorize2.TabIndex = 61
        Me.txtMemorize2.TabStop = False
        Me.txtMemorize2.Tag = "2"
        '
        'btnAdd0
        '
        Me.btnAdd0.Image = CType(resources.GetObject("btnAdd0.Image"), System.Drawing.Image)
        Me.btnAdd0.Location = New System.Drawing.Point(418, 17)
        Me.btnAdd0.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAdd0.Name = "btnAdd0"
        Me.btnAdd0.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd0.TabIndex = 63
        Me.btnAdd0.TabStop = False
        Me.btnAdd0.Tag = "0"
        Me.btnAdd0.UseVisualStyleBackColor = True
        '
        'txtMemorize1
        '
        Me.txtMemorize1.Location = New System.Drawing.Point(453, 41)
        Me.txtMemorize1.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize1.Name = "txtMemorize1"
        Me.txtMemorize1.Size = New System.Drawing.Size(140, 20)
        Me.txtMemorize1.TabIndex = 60
        Me.txtMemorize1.TabStop = False
        Me.txtMemorize1.Tag = "1"
        '
        'btnRemove3
        '
        Me.btnRemove3.Image = CType(resources.GetObject("btnRemove3.Image"), System.Drawing.Image)
        Me.btnRemove3.Location = New System.Drawing.Point(604, 86)
        Me.btnRemove3.Margin = New System.Windows.Forms.Padding(0)
        Me.btnRemove3.Name = "btnRemove3"
        Me.btnRemove3.Size = New System.Drawing.Size(23, 23)
        Me.btnRemove3.TabIndex = 70
        Me.btnRemove3.TabStop = False
        Me.btnRemove3.Tag = "3"
        Me.btnRemove3.UseVisualStyleBackColor = True
        '
        'btnAdd3
        '
        Me.btnAdd3.Image = CType(resources.GetObject("btnAdd3.Image"), System.Drawing.Image)
        Me.btnAdd3.Location = New System.Drawing.Point(418, 86)
        Me.btnAdd3.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAdd3.Name = "btnAdd3"
        Me.btnAdd3.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd3.TabIndex = 69
        Me.btnAdd3.TabStop = False
        Me.btnAdd3.Tag = "3"
        Me.btnAdd3.UseVisualStyleBackColor = True
        '
        'btnAdd2
        '
        Me.btnAdd2.Image = CType(resources.GetObject("btnAdd2.Image"), System.Drawing.Image)
        Me.btnAdd2.Location = New System.Drawing.Point(418, 63)
        Me.btnAdd2.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAdd2.Name = "btnAdd2"
        Me.btnAdd2.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd2.TabIndex = 67
        Me.btnAdd2.TabStop = False
        Me.btnAdd2.Tag = "2"
        Me.btnAdd2.UseVisualStyleBackColor = True
        '
        'btnAdd1
        '
        Me.btnAdd1.Image = CType(resources.GetObject("btnAdd1.Image"), System.Drawing.Image)
        Me.btnAdd1.Location = New System.Drawing.Point(418, 40)
        Me.btnAdd1.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAdd1.Name = "btnAdd1"
        Me.btnAdd1.Size = New System.Drawing.Size(23, 23)
        Me.btnAdd1.TabIndex = 65
        Me.btnAdd1.TabStop = False
        Me.btnAdd1.Tag = "1"
        Me.btnAdd1.UseVisualStyleBackColor = True
        '
        'txtMemorize0
        '
        Me.txtMemorize0.Location = New System.Drawing.Point(453, 19)
        Me.txtMemorize0.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMemorize0.Name = "txtMemorize0"
        Me.txtMemorize0.Size = New System.Drawing.Size(140, 20)
        Me.txtMemorize0.TabIndex = 59
        Me.txtMemorize0.TabStop = False
        Me.txtMemorize0.Tag = "0"
        '
        'lstDefault
        '
        Me.lstDefault.FormattingEnabled = True
        Me.lstDefault.Location = New System.Drawing.Point(282, 19)
        Me.lstDefault.Name = "lstDefault"
        Me.lstDefault.Size = New System.Drawing.Size(119, 407)
        Me.lstDefault.TabIndex = 58
        Me.lstDefault.TabStop = False
        '
        'tpgReg
        '
        Me.tpgReg.Controls.Add(Me.btnDefaultReg)
        Me.tpgReg.Controls.Add(Me.txtReg)
        Me.tpgReg.Controls.Add(Me.dgvReg)
        Me.tpgReg.Controls.Add(Me.btnSend9)
        Me.tpgReg.Controls.Add(Me.btnSend8)
        Me.tpgReg.Location = New System.Drawing.Point(4, 22)
        Me.tpgReg.Name = "tpgReg"
        Me.tpgReg.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgReg.Size = New System.Drawing.Size(882, 442)
        Me.tpgReg.TabIndex = 7
        Me.tpgReg.Text = "Regulation"
        Me.tpgReg.UseVisualStyleBackColor = True
        '
        'btnDefaultReg
        '
        Me.btnDefaultReg.Location = New System.Drawing.Point(23, 413)
        Me.btnDefaultReg.Name = "btnDefaultReg"
        Me.btnDefaultReg.Size = New System.Drawing.Size(75, 23)
        Me.btnDefaultReg.TabIndex = 24
        Me.btnDefaultReg.Tag = ""
        Me.btnDefaultReg.Text = "&Default"
        Me.btnDefaultReg.UseVisualStyleBackColor = True
        '
        'txtReg
        '
        Me.txtReg.BackColor = System.Drawing.Color.Yellow
        Me.txtReg.Location = New System.Drawing.Point(419, 211)
        Me.txtReg.MaxLength = 8
        Me.txtReg.Name = "txtReg"
        Me.txtReg.Size = New System.Drawing.Size(44, 20)
        Me.txtReg.TabIndex = 23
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
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvReg.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.dgvReg.ColumnHeadersHeight = 25
        Me.dgvReg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvReg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn8})
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvReg.DefaultCellStyle = DataGridViewCellStyle24
        Me.dgvReg.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvReg.Location = New System.Drawing.Point(311, 3)
        Me.dgvReg.MultiSelect = False
        Me.dgvReg.Name = "dgvReg"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvReg.RowHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.dgvReg.RowHeadersWidth = 40
        Me.dgvReg.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvReg.RowsDefaultCellStyle = DataGridViewCellStyle26
        Me.dgvReg.RowTemplate.Height = 20
        Me.dgvReg.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvReg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvReg.ShowCellErrors = False
        Me.dgvReg.ShowEditingIcon = False
        Me.dgvReg.ShowRowErrors = False
        Me.dgvReg.Size = New System.Drawing.Size(241, 377)
        Me.dgvReg.TabIndex = 22
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn2.HeaderText = "Sensor Address"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn8.HeaderText = "Minimum Value"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btnSend9
        '
        Me.btnSend9.Location = New System.Drawing.Point(801, 384)
        Me.btnSend9.Name = "btnSend9"
        Me.btnSend9.Size = New System.Drawing.Size(75, 23)
        Me.btnSend9.TabIndex = 21
        Me.btnSend9.Tag = "9"
        Me.btnSend9.Text = "&Start Read."
        Me.btnSend9.UseVisualStyleBackColor = True
        '
        'btnSend8
        '
        Me.btnSend8.Location = New System.Drawing.Point(801, 413)
        Me.btnSend8.Name = "btnSend8"
        Me.btnSend8.Size = New System.Drawing.Size(75, 23)
        Me.btnSend8.TabIndex = 20
        Me.btnSend8.Tag = "8"
        Me.btnSend8.Text = "&Start Prog."
        Me.btnSend8.UseVisualStyleBackColor = True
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
        'chkAddress1
        '
        Me.chkAddress1.AutoSize = True
        Me.chkAddress1.Enabled = False
        Me.chkAddress1.Location = New System.Drawing.Point(675, 2)
        Me.chkAddress1.Name = "chkAddress1"
        Me.chkAddress1.Size = New System.Drawing.Size(109, 17)
        Me.chkAddress1.TabIndex = 10
        Me.chkAddress1.Text = "&Input Address + 1"
        Me.chkAddress1.UseVisualStyleBackColor = True
        '
        'chkReg
        '
        Me.chkReg.AutoSize = True
        Me.chkReg.Enabled = False
        Me.chkReg.Location = New System.Drawing.Point(675, 21)
        Me.chkReg.Name = "chkReg"
        Me.chkReg.Size = New System.Drawing.Size(110, 17)
        Me.chkReg.TabIndex = 12
        Me.chkReg.Text = "&Regulation Status"
        Me.chkReg.UseVisualStyleBackColor = True
        '
        'frmDFDALI64Cfg
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(914, 566)
        Me.Controls.Add(Me.chkReg)
        Me.Controls.Add(Me.chkAddress1)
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
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDFDALI64Cfg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DALI64 Configuration"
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
        Me.tpgInput.ResumeLayout(False)
        Me.tpgInput.PerformLayout()
        Me.tpgReg.ResumeLayout(False)
        Me.tpgReg.PerformLayout()
        CType(Me.dgvReg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
