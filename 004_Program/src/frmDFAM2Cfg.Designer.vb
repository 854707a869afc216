<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDFAM2Cfg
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
        Me.optCH1Volt = New System.Windows.Forms.RadioButton()
        Me.optCH1Amp = New System.Windows.Forms.RadioButton()
        Me.lblAdd = New System.Windows.Forms.Label()
        Me.txtAdd = New System.Windows.Forms.TextBox()
        Me.btnID = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.btnRead = New System.Windows.Forms.Button()
        Me.btnProgram = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.grpCH1 = New System.Windows.Forms.GroupBox()
        Me.cmbCH1AZero0 = New System.Windows.Forms.ComboBox()
        Me.cmbCH1VZero0 = New System.Windows.Forms.ComboBox()
        Me.grpOffset1 = New System.Windows.Forms.GroupBox()
        Me.txtOffset1 = New System.Windows.Forms.TextBox()
        Me.lblCH1FS = New System.Windows.Forms.Label()
        Me.lblCH1Zero = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtCH1NTCZero = New System.Windows.Forms.TextBox()
        Me.txtCH1PT1000Zero = New System.Windows.Forms.TextBox()
        Me.txtCH1NTCFS = New System.Windows.Forms.TextBox()
        Me.txtCH1PT100Zero = New System.Windows.Forms.TextBox()
        Me.txtCH1PT1000FS = New System.Windows.Forms.TextBox()
        Me.txtCH1PT100FS = New System.Windows.Forms.TextBox()
        Me.txtCH1AZero4 = New System.Windows.Forms.TextBox()
        Me.txtCH1AFS4 = New System.Windows.Forms.TextBox()
        Me.txtCH1AFS0 = New System.Windows.Forms.TextBox()
        Me.txtCH1VFS1 = New System.Windows.Forms.TextBox()
        Me.txtCH1VZero1 = New System.Windows.Forms.TextBox()
        Me.txtCH1VFS0 = New System.Windows.Forms.TextBox()
        Me.optCH1NTC = New System.Windows.Forms.RadioButton()
        Me.optCH1PT1000 = New System.Windows.Forms.RadioButton()
        Me.optCH1PT100 = New System.Windows.Forms.RadioButton()
        Me.optCH1OFF = New System.Windows.Forms.RadioButton()
        Me.grpCH2 = New System.Windows.Forms.GroupBox()
        Me.cmbCH2AZero0 = New System.Windows.Forms.ComboBox()
        Me.cmbCH2VZero0 = New System.Windows.Forms.ComboBox()
        Me.grpOffset2 = New System.Windows.Forms.GroupBox()
        Me.txtOffset2 = New System.Windows.Forms.TextBox()
        Me.lblCH2FS = New System.Windows.Forms.Label()
        Me.lblCH2Zero = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtCH2NTCZero = New System.Windows.Forms.TextBox()
        Me.txtCH2PT1000Zero = New System.Windows.Forms.TextBox()
        Me.txtCH2NTCFS = New System.Windows.Forms.TextBox()
        Me.txtCH2PT100Zero = New System.Windows.Forms.TextBox()
        Me.txtCH2PT1000FS = New System.Windows.Forms.TextBox()
        Me.txtCH2PT100FS = New System.Windows.Forms.TextBox()
        Me.txtCH2AZero4 = New System.Windows.Forms.TextBox()
        Me.txtCH2AFS4 = New System.Windows.Forms.TextBox()
        Me.txtCH2AFS0 = New System.Windows.Forms.TextBox()
        Me.txtCH2VFS1 = New System.Windows.Forms.TextBox()
        Me.txtCH2VFS0 = New System.Windows.Forms.TextBox()
        Me.txtCH2VZero1 = New System.Windows.Forms.TextBox()
        Me.optCH2NTC = New System.Windows.Forms.RadioButton()
        Me.optCH2PT1000 = New System.Windows.Forms.RadioButton()
        Me.optCH2PT100 = New System.Windows.Forms.RadioButton()
        Me.optCH2Amp = New System.Windows.Forms.RadioButton()
        Me.optCH2OFF = New System.Windows.Forms.RadioButton()
        Me.optCH2Volt = New System.Windows.Forms.RadioButton()
        Me.grpSamples = New System.Windows.Forms.GroupBox()
        Me.opt8 = New System.Windows.Forms.RadioButton()
        Me.opt4 = New System.Windows.Forms.RadioButton()
        Me.opt2 = New System.Windows.Forms.RadioButton()
        Me.opt1 = New System.Windows.Forms.RadioButton()
        Me.grpCH1.SuspendLayout()
        Me.grpOffset1.SuspendLayout()
        Me.grpCH2.SuspendLayout()
        Me.grpOffset2.SuspendLayout()
        Me.grpSamples.SuspendLayout()
        Me.SuspendLayout()
        '
        'optCH1Volt
        '
        Me.optCH1Volt.AutoSize = True
        Me.optCH1Volt.Checked = True
        Me.optCH1Volt.Location = New System.Drawing.Point(27, 43)
        Me.optCH1Volt.Name = "optCH1Volt"
        Me.optCH1Volt.Size = New System.Drawing.Size(61, 17)
        Me.optCH1Volt.TabIndex = 3
        Me.optCH1Volt.TabStop = True
        Me.optCH1Volt.Text = "Voltage"
        Me.optCH1Volt.UseVisualStyleBackColor = True
        '
        'optCH1Amp
        '
        Me.optCH1Amp.AutoSize = True
        Me.optCH1Amp.Location = New System.Drawing.Point(27, 89)
        Me.optCH1Amp.Name = "optCH1Amp"
        Me.optCH1Amp.Size = New System.Drawing.Size(59, 17)
        Me.optCH1Amp.TabIndex = 10
        Me.optCH1Amp.Text = "Current"
        Me.optCH1Amp.UseVisualStyleBackColor = True
        '
        'lblAdd
        '
        Me.lblAdd.AutoSize = True
        Me.lblAdd.Location = New System.Drawing.Point(20, 48)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(86, 13)
        Me.lblAdd.TabIndex = 1
        Me.lblAdd.Text = "Module Address:"
        '
        'txtAdd
        '
        Me.txtAdd.Location = New System.Drawing.Point(142, 46)
        Me.txtAdd.MaxLength = 3
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.Size = New System.Drawing.Size(44, 20)
        Me.txtAdd.TabIndex = 2
        Me.txtAdd.Text = "1"
        '
        'btnID
        '
        Me.btnID.Location = New System.Drawing.Point(410, 66)
        Me.btnID.Name = "btnID"
        Me.btnID.Size = New System.Drawing.Size(75, 25)
        Me.btnID.TabIndex = 7
        Me.btnID.Text = "&ID && Ver."
        Me.btnID.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Location = New System.Drawing.Point(10, 10)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(389, 20)
        Me.lblStatus.TabIndex = 0
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(410, 10)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(75, 25)
        Me.btnRead.TabIndex = 5
        Me.btnRead.Text = "&Read"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnProgram
        '
        Me.btnProgram.Location = New System.Drawing.Point(410, 38)
        Me.btnProgram.Name = "btnProgram"
        Me.btnProgram.Size = New System.Drawing.Size(75, 25)
        Me.btnProgram.TabIndex = 6
        Me.btnProgram.Text = "&Program"
        Me.btnProgram.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(410, 94)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'grpCH1
        '
        Me.grpCH1.Controls.Add(Me.cmbCH1AZero0)
        Me.grpCH1.Controls.Add(Me.cmbCH1VZero0)
        Me.grpCH1.Controls.Add(Me.grpOffset1)
        Me.grpCH1.Controls.Add(Me.lblCH1FS)
        Me.grpCH1.Controls.Add(Me.lblCH1Zero)
        Me.grpCH1.Controls.Add(Me.Label8)
        Me.grpCH1.Controls.Add(Me.Label7)
        Me.grpCH1.Controls.Add(Me.Label6)
        Me.grpCH1.Controls.Add(Me.Label5)
        Me.grpCH1.Controls.Add(Me.txtCH1NTCZero)
        Me.grpCH1.Controls.Add(Me.txtCH1PT1000Zero)
        Me.grpCH1.Controls.Add(Me.txtCH1NTCFS)
        Me.grpCH1.Controls.Add(Me.txtCH1PT100Zero)
        Me.grpCH1.Controls.Add(Me.txtCH1PT1000FS)
        Me.grpCH1.Controls.Add(Me.txtCH1PT100FS)
        Me.grpCH1.Controls.Add(Me.txtCH1AZero4)
        Me.grpCH1.Controls.Add(Me.txtCH1AFS4)
        Me.grpCH1.Controls.Add(Me.txtCH1AFS0)
        Me.grpCH1.Controls.Add(Me.txtCH1VFS1)
        Me.grpCH1.Controls.Add(Me.txtCH1VZero1)
        Me.grpCH1.Controls.Add(Me.txtCH1VFS0)
        Me.grpCH1.Controls.Add(Me.optCH1NTC)
        Me.grpCH1.Controls.Add(Me.optCH1PT1000)
        Me.grpCH1.Controls.Add(Me.optCH1PT100)
        Me.grpCH1.Controls.Add(Me.optCH1Amp)
        Me.grpCH1.Controls.Add(Me.optCH1OFF)
        Me.grpCH1.Controls.Add(Me.optCH1Volt)
        Me.grpCH1.Location = New System.Drawing.Point(24, 70)
        Me.grpCH1.Name = "grpCH1"
        Me.grpCH1.Size = New System.Drawing.Size(375, 210)
        Me.grpCH1.TabIndex = 3
        Me.grpCH1.TabStop = False
        Me.grpCH1.Text = "Channel 1"
        '
        'cmbCH1AZero0
        '
        Me.cmbCH1AZero0.FormattingEnabled = True
        Me.cmbCH1AZero0.Items.AddRange(New Object() {"0", "20"})
        Me.cmbCH1AZero0.Location = New System.Drawing.Point(148, 88)
        Me.cmbCH1AZero0.Name = "cmbCH1AZero0"
        Me.cmbCH1AZero0.Size = New System.Drawing.Size(50, 21)
        Me.cmbCH1AZero0.TabIndex = 28
        '
        'cmbCH1VZero0
        '
        Me.cmbCH1VZero0.FormattingEnabled = True
        Me.cmbCH1VZero0.Items.AddRange(New Object() {"0", "20"})
        Me.cmbCH1VZero0.Location = New System.Drawing.Point(148, 42)
        Me.cmbCH1VZero0.Name = "cmbCH1VZero0"
        Me.cmbCH1VZero0.Size = New System.Drawing.Size(50, 21)
        Me.cmbCH1VZero0.TabIndex = 27
        '
        'grpOffset1
        '
        Me.grpOffset1.Controls.Add(Me.txtOffset1)
        Me.grpOffset1.Location = New System.Drawing.Point(308, 130)
        Me.grpOffset1.Name = "grpOffset1"
        Me.grpOffset1.Size = New System.Drawing.Size(61, 70)
        Me.grpOffset1.TabIndex = 26
        Me.grpOffset1.TabStop = False
        Me.grpOffset1.Text = "Offset°C"
        '
        'txtOffset1
        '
        Me.txtOffset1.Location = New System.Drawing.Point(5, 25)
        Me.txtOffset1.Name = "txtOffset1"
        Me.txtOffset1.Size = New System.Drawing.Size(50, 20)
        Me.txtOffset1.TabIndex = 25
        Me.txtOffset1.Text = "0.0"
        '
        'lblCH1FS
        '
        Me.lblCH1FS.AutoSize = True
        Me.lblCH1FS.Location = New System.Drawing.Point(249, 22)
        Me.lblCH1FS.Name = "lblCH1FS"
        Me.lblCH1FS.Size = New System.Drawing.Size(51, 13)
        Me.lblCH1FS.TabIndex = 2
        Me.lblCH1FS.Text = "Full-scale"
        '
        'lblCH1Zero
        '
        Me.lblCH1Zero.AutoSize = True
        Me.lblCH1Zero.Location = New System.Drawing.Point(157, 22)
        Me.lblCH1Zero.Name = "lblCH1Zero"
        Me.lblCH1Zero.Size = New System.Drawing.Size(29, 13)
        Me.lblCH1Zero.TabIndex = 1
        Me.lblCH1Zero.Text = "Zero"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(308, 91)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(22, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "mA"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(204, 91)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "mA"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(307, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "V"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(204, 45)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "V"
        '
        'txtCH1NTCZero
        '
        Me.txtCH1NTCZero.Location = New System.Drawing.Point(148, 180)
        Me.txtCH1NTCZero.Name = "txtCH1NTCZero"
        Me.txtCH1NTCZero.Size = New System.Drawing.Size(50, 20)
        Me.txtCH1NTCZero.TabIndex = 24
        Me.txtCH1NTCZero.Text = "-20.0"
        '
        'txtCH1PT1000Zero
        '
        Me.txtCH1PT1000Zero.Location = New System.Drawing.Point(148, 157)
        Me.txtCH1PT1000Zero.Name = "txtCH1PT1000Zero"
        Me.txtCH1PT1000Zero.Size = New System.Drawing.Size(50, 20)
        Me.txtCH1PT1000Zero.TabIndex = 21
        Me.txtCH1PT1000Zero.Text = "-50.0"
        '
        'txtCH1NTCFS
        '
        Me.txtCH1NTCFS.Location = New System.Drawing.Point(252, 180)
        Me.txtCH1NTCFS.Name = "txtCH1NTCFS"
        Me.txtCH1NTCFS.Size = New System.Drawing.Size(50, 20)
        Me.txtCH1NTCFS.TabIndex = 25
        Me.txtCH1NTCFS.Text = "100.0"
        '
        'txtCH1PT100Zero
        '
        Me.txtCH1PT100Zero.Location = New System.Drawing.Point(148, 134)
        Me.txtCH1PT100Zero.Name = "txtCH1PT100Zero"
        Me.txtCH1PT100Zero.Size = New System.Drawing.Size(50, 20)
        Me.txtCH1PT100Zero.TabIndex = 18
        Me.txtCH1PT100Zero.Text = "-50.0"
        '
        'txtCH1PT1000FS
        '
        Me.txtCH1PT1000FS.Location = New System.Drawing.Point(252, 157)
        Me.txtCH1PT1000FS.Name = "txtCH1PT1000FS"
        Me.txtCH1PT1000FS.Size = New System.Drawing.Size(50, 20)
        Me.txtCH1PT1000FS.TabIndex = 22
        Me.txtCH1PT1000FS.Text = "200.0"
        '
        'txtCH1PT100FS
        '
        Me.txtCH1PT100FS.Location = New System.Drawing.Point(252, 134)
        Me.txtCH1PT100FS.Name = "txtCH1PT100FS"
        Me.txtCH1PT100FS.Size = New System.Drawing.Size(50, 20)
        Me.txtCH1PT100FS.TabIndex = 19
        Me.txtCH1PT100FS.Text = "200.0"
        '
        'txtCH1AZero4
        '
        Me.txtCH1AZero4.Location = New System.Drawing.Point(148, 111)
        Me.txtCH1AZero4.Name = "txtCH1AZero4"
        Me.txtCH1AZero4.Size = New System.Drawing.Size(50, 20)
        Me.txtCH1AZero4.TabIndex = 15
        Me.txtCH1AZero4.Text = "0"
        '
        'txtCH1AFS4
        '
        Me.txtCH1AFS4.Location = New System.Drawing.Point(252, 111)
        Me.txtCH1AFS4.Name = "txtCH1AFS4"
        Me.txtCH1AFS4.Size = New System.Drawing.Size(50, 20)
        Me.txtCH1AFS4.TabIndex = 16
        Me.txtCH1AFS4.Text = "2000"
        '
        'txtCH1AFS0
        '
        Me.txtCH1AFS0.Location = New System.Drawing.Point(252, 88)
        Me.txtCH1AFS0.Name = "txtCH1AFS0"
        Me.txtCH1AFS0.Size = New System.Drawing.Size(50, 20)
        Me.txtCH1AFS0.TabIndex = 13
        Me.txtCH1AFS0.Text = "20"
        '
        'txtCH1VFS1
        '
        Me.txtCH1VFS1.Location = New System.Drawing.Point(252, 65)
        Me.txtCH1VFS1.Name = "txtCH1VFS1"
        Me.txtCH1VFS1.Size = New System.Drawing.Size(50, 20)
        Me.txtCH1VFS1.TabIndex = 9
        Me.txtCH1VFS1.Text = "10000"
        '
        'txtCH1VZero1
        '
        Me.txtCH1VZero1.Location = New System.Drawing.Point(148, 65)
        Me.txtCH1VZero1.Name = "txtCH1VZero1"
        Me.txtCH1VZero1.Size = New System.Drawing.Size(50, 20)
        Me.txtCH1VZero1.TabIndex = 8
        Me.txtCH1VZero1.Text = "0"
        '
        'txtCH1VFS0
        '
        Me.txtCH1VFS0.Location = New System.Drawing.Point(252, 42)
        Me.txtCH1VFS0.Name = "txtCH1VFS0"
        Me.txtCH1VFS0.Size = New System.Drawing.Size(50, 20)
        Me.txtCH1VFS0.TabIndex = 6
        Me.txtCH1VFS0.Text = "10"
        '
        'optCH1NTC
        '
        Me.optCH1NTC.AutoSize = True
        Me.optCH1NTC.Location = New System.Drawing.Point(27, 181)
        Me.optCH1NTC.Name = "optCH1NTC"
        Me.optCH1NTC.Size = New System.Drawing.Size(47, 17)
        Me.optCH1NTC.TabIndex = 23
        Me.optCH1NTC.Text = "NTC"
        Me.optCH1NTC.UseVisualStyleBackColor = True
        '
        'optCH1PT1000
        '
        Me.optCH1PT1000.AutoSize = True
        Me.optCH1PT1000.Location = New System.Drawing.Point(27, 158)
        Me.optCH1PT1000.Name = "optCH1PT1000"
        Me.optCH1PT1000.Size = New System.Drawing.Size(63, 17)
        Me.optCH1PT1000.TabIndex = 20
        Me.optCH1PT1000.Text = "PT1000"
        Me.optCH1PT1000.UseVisualStyleBackColor = True
        '
        'optCH1PT100
        '
        Me.optCH1PT100.AutoSize = True
        Me.optCH1PT100.Location = New System.Drawing.Point(27, 135)
        Me.optCH1PT100.Name = "optCH1PT100"
        Me.optCH1PT100.Size = New System.Drawing.Size(57, 17)
        Me.optCH1PT100.TabIndex = 17
        Me.optCH1PT100.Text = "PT100"
        Me.optCH1PT100.UseVisualStyleBackColor = True
        '
        'optCH1OFF
        '
        Me.optCH1OFF.AutoSize = True
        Me.optCH1OFF.Location = New System.Drawing.Point(27, 20)
        Me.optCH1OFF.Name = "optCH1OFF"
        Me.optCH1OFF.Size = New System.Drawing.Size(66, 17)
        Me.optCH1OFF.TabIndex = 0
        Me.optCH1OFF.Text = "Disabled"
        Me.optCH1OFF.UseVisualStyleBackColor = True
        Me.optCH1OFF.Visible = False
        '
        'grpCH2
        '
        Me.grpCH2.Controls.Add(Me.cmbCH2AZero0)
        Me.grpCH2.Controls.Add(Me.cmbCH2VZero0)
        Me.grpCH2.Controls.Add(Me.grpOffset2)
        Me.grpCH2.Controls.Add(Me.lblCH2FS)
        Me.grpCH2.Controls.Add(Me.lblCH2Zero)
        Me.grpCH2.Controls.Add(Me.Label13)
        Me.grpCH2.Controls.Add(Me.Label14)
        Me.grpCH2.Controls.Add(Me.Label15)
        Me.grpCH2.Controls.Add(Me.Label16)
        Me.grpCH2.Controls.Add(Me.txtCH2NTCZero)
        Me.grpCH2.Controls.Add(Me.txtCH2PT1000Zero)
        Me.grpCH2.Controls.Add(Me.txtCH2NTCFS)
        Me.grpCH2.Controls.Add(Me.txtCH2PT100Zero)
        Me.grpCH2.Controls.Add(Me.txtCH2PT1000FS)
        Me.grpCH2.Controls.Add(Me.txtCH2PT100FS)
        Me.grpCH2.Controls.Add(Me.txtCH2AZero4)
        Me.grpCH2.Controls.Add(Me.txtCH2AFS4)
        Me.grpCH2.Controls.Add(Me.txtCH2AFS0)
        Me.grpCH2.Controls.Add(Me.txtCH2VFS1)
        Me.grpCH2.Controls.Add(Me.txtCH2VFS0)
        Me.grpCH2.Controls.Add(Me.txtCH2VZero1)
        Me.grpCH2.Controls.Add(Me.optCH2NTC)
        Me.grpCH2.Controls.Add(Me.optCH2PT1000)
        Me.grpCH2.Controls.Add(Me.optCH2PT100)
        Me.grpCH2.Controls.Add(Me.optCH2Amp)
        Me.grpCH2.Controls.Add(Me.optCH2OFF)
        Me.grpCH2.Controls.Add(Me.optCH2Volt)
        Me.grpCH2.Location = New System.Drawing.Point(24, 286)
        Me.grpCH2.Name = "grpCH2"
        Me.grpCH2.Size = New System.Drawing.Size(375, 210)
        Me.grpCH2.TabIndex = 4
        Me.grpCH2.TabStop = False
        Me.grpCH2.Text = "Channel 2"
        '
        'cmbCH2AZero0
        '
        Me.cmbCH2AZero0.FormattingEnabled = True
        Me.cmbCH2AZero0.Items.AddRange(New Object() {"0", "20"})
        Me.cmbCH2AZero0.Location = New System.Drawing.Point(148, 88)
        Me.cmbCH2AZero0.Name = "cmbCH2AZero0"
        Me.cmbCH2AZero0.Size = New System.Drawing.Size(50, 21)
        Me.cmbCH2AZero0.TabIndex = 30
        '
        'cmbCH2VZero0
        '
        Me.cmbCH2VZero0.FormattingEnabled = True
        Me.cmbCH2VZero0.Items.AddRange(New Object() {"0", "20"})
        Me.cmbCH2VZero0.Location = New System.Drawing.Point(148, 42)
        Me.cmbCH2VZero0.Name = "cmbCH2VZero0"
        Me.cmbCH2VZero0.Size = New System.Drawing.Size(50, 21)
        Me.cmbCH2VZero0.TabIndex = 29
        '
        'grpOffset2
        '
        Me.grpOffset2.Controls.Add(Me.txtOffset2)
        Me.grpOffset2.Location = New System.Drawing.Point(308, 130)
        Me.grpOffset2.Name = "grpOffset2"
        Me.grpOffset2.Size = New System.Drawing.Size(61, 70)
        Me.grpOffset2.TabIndex = 27
        Me.grpOffset2.TabStop = False
        Me.grpOffset2.Text = "Offset°C"
        '
        'txtOffset2
        '
        Me.txtOffset2.Location = New System.Drawing.Point(5, 25)
        Me.txtOffset2.Name = "txtOffset2"
        Me.txtOffset2.Size = New System.Drawing.Size(50, 20)
        Me.txtOffset2.TabIndex = 25
        Me.txtOffset2.Text = "0.0"
        '
        'lblCH2FS
        '
        Me.lblCH2FS.AutoSize = True
        Me.lblCH2FS.Location = New System.Drawing.Point(249, 22)
        Me.lblCH2FS.Name = "lblCH2FS"
        Me.lblCH2FS.Size = New System.Drawing.Size(51, 13)
        Me.lblCH2FS.TabIndex = 2
        Me.lblCH2FS.Text = "Full-scale"
        '
        'lblCH2Zero
        '
        Me.lblCH2Zero.AutoSize = True
        Me.lblCH2Zero.Location = New System.Drawing.Point(157, 22)
        Me.lblCH2Zero.Name = "lblCH2Zero"
        Me.lblCH2Zero.Size = New System.Drawing.Size(29, 13)
        Me.lblCH2Zero.TabIndex = 1
        Me.lblCH2Zero.Text = "Zero"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(308, 91)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(22, 13)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "mA"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(204, 91)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(22, 13)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "mA"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(308, 45)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(14, 13)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "V"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(201, 45)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(14, 13)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "V"
        '
        'txtCH2NTCZero
        '
        Me.txtCH2NTCZero.Location = New System.Drawing.Point(148, 180)
        Me.txtCH2NTCZero.Name = "txtCH2NTCZero"
        Me.txtCH2NTCZero.Size = New System.Drawing.Size(50, 20)
        Me.txtCH2NTCZero.TabIndex = 24
        Me.txtCH2NTCZero.Text = "-20.0"
        '
        'txtCH2PT1000Zero
        '
        Me.txtCH2PT1000Zero.Location = New System.Drawing.Point(148, 157)
        Me.txtCH2PT1000Zero.Name = "txtCH2PT1000Zero"
        Me.txtCH2PT1000Zero.Size = New System.Drawing.Size(50, 20)
        Me.txtCH2PT1000Zero.TabIndex = 21
        Me.txtCH2PT1000Zero.Text = "-50.0"
        '
        'txtCH2NTCFS
        '
        Me.txtCH2NTCFS.Location = New System.Drawing.Point(252, 180)
        Me.txtCH2NTCFS.Name = "txtCH2NTCFS"
        Me.txtCH2NTCFS.Size = New System.Drawing.Size(50, 20)
        Me.txtCH2NTCFS.TabIndex = 25
        Me.txtCH2NTCFS.Text = "100.0"
        '
        'txtCH2PT100Zero
        '
        Me.txtCH2PT100Zero.Location = New System.Drawing.Point(148, 134)
        Me.txtCH2PT100Zero.Name = "txtCH2PT100Zero"
        Me.txtCH2PT100Zero.Size = New System.Drawing.Size(50, 20)
        Me.txtCH2PT100Zero.TabIndex = 18
        Me.txtCH2PT100Zero.Text = "-50.0"
        '
        'txtCH2PT1000FS
        '
        Me.txtCH2PT1000FS.Location = New System.Drawing.Point(252, 157)
        Me.txtCH2PT1000FS.Name = "txtCH2PT1000FS"
        Me.txtCH2PT1000FS.Size = New System.Drawing.Size(50, 20)
        Me.txtCH2PT1000FS.TabIndex = 22
        Me.txtCH2PT1000FS.Text = "200.0"
        '
        'txtCH2PT100FS
        '
        Me.txtCH2PT100FS.Location = New System.Drawing.Point(252, 134)
        Me.txtCH2PT100FS.Name = "txtCH2PT100FS"
        Me.txtCH2PT100FS.Size = New System.Drawing.Size(50, 20)
        Me.txtCH2PT100FS.TabIndex = 19
        Me.txtCH2PT100FS.Text = "200.0"
        '
        'txtCH2AZero4
        '
        Me.txtCH2AZero4.Location = New System.Drawing.Point(148, 111)
        Me.txtCH2AZero4.Name = "txtCH2AZero4"
        Me.txtCH2AZero4.Size = New System.Drawing.Size(50, 20)
        Me.txtCH2AZero4.TabIndex = 15
        Me.txtCH2AZero4.Text = "0"
        '
        'txtCH2AFS4
        '
        Me.txtCH2AFS4.Location = New System.Drawing.Point(252, 111)
        Me.txtCH2AFS4.Name = "txtCH2AFS4"
        Me.txtCH2AFS4.Size = New System.Drawing.Size(50, 20)
        Me.txtCH2AFS4.TabIndex = 16
        Me.txtCH2AFS4.Text = "2000"
        '
        'txtCH2AFS0
        '
        Me.txtCH2AFS0.Location = New System.Drawing.Point(252, 88)
        Me.txtCH2AFS0.Name = "txtCH2AFS0"
        Me.txtCH2AFS0.Size = New System.Drawing.Size(50, 20)
        Me.txtCH2AFS0.TabIndex = 13
        Me.txtCH2AFS0.Text = "20"
        '
        'txtCH2VFS1
        '
        Me.txtCH2VFS1.Location = New System.Drawing.Point(252, 65)
        Me.txtCH2VFS1.Name = "txtCH2VFS1"
        Me.txtCH2VFS1.Size = New System.Drawing.Size(50, 20)
        Me.txtCH2VFS1.TabIndex = 9
        Me.txtCH2VFS1.Text = "10000"
        '
        'txtCH2VFS0
        '
        Me.txtCH2VFS0.Location = New System.Drawing.Point(252, 42)
        Me.txtCH2VFS0.Name = "txtCH2VFS0"
        Me.txtCH2VFS0.Size = New System.Drawing.Size(50, 20)
        Me.txtCH2VFS0.TabIndex = 6
        Me.txtCH2VFS0.Text = "10"
        '
        'txtCH2VZero1
        '
        Me.txtCH2VZero1.Location = New System.Drawing.Point(148, 65)
        Me.txtCH2VZero1.Name = "txtCH2VZero1"
        Me.txtCH2VZero1.Size = New System.Drawing.Size(50, 20)
        Me.txtCH2VZero1.TabIndex = 8
        Me.txtCH2VZero1.Text = "0"
        '
        'optCH2NTC
        '
        Me.optCH2NTC.AutoSize = True
        Me.optCH2NTC.Location = New System.Drawing.Point(27, 181)
        Me.optCH2NTC.Name = "optCH2NTC"
        Me.optCH2NTC.Size = New System.Drawing.Size(47, 17)
        Me.optCH2NTC.TabIndex = 23
        Me.optCH2NTC.Text = "NTC"
        Me.optCH2NTC.UseVisualStyleBackColor = True
        '
        'optCH2PT1000
        '
        Me.optCH2PT1000.AutoSize = True
        Me.optCH2PT1000.Location = New System.Drawing.Point(27, 158)
        Me.optCH2PT1000.Name = "optCH2PT1000"
        Me.optCH2PT1000.Size = New System.Drawing.Size(63, 17)
        Me.optCH2PT1000.TabIndex = 20
        Me.optCH2PT1000.Text = "PT1000"
        Me.optCH2PT1000.UseVisualStyleBackColor = True
        '
        'optCH2PT100
        '
        Me.optCH2PT100.AutoSize = True
        Me.optCH2PT100.Location = New System.Drawing.Point(27, 135)
        Me.optCH2PT100.Name = "optCH2PT100"
        Me.optCH2PT100.Size = New System.Drawing.Size(57, 17)
        Me.optCH2PT100.TabIndex = 17
        Me.optCH2PT100.Text = "PT100"
        Me.optCH2PT100.UseVisualStyleBackColor = True
        '
        'optCH2Amp
        '
        Me.optCH2Amp.AutoSize = True
        Me.optCH2Amp.Location = New System.Drawing.Point(27, 89)
        Me.optCH2Amp.Name = "optCH2Amp"
        Me.optCH2Amp.Size = New System.Drawing.Size(59, 17)
        Me.optCH2Amp.TabIndex = 10
        Me.optCH2Amp.Text = "Current"
        Me.optCH2Amp.UseVisualStyleBackColor = True
        '
        'optCH2OFF
        '
        Me.optCH2OFF.AutoSize = True
        Me.optCH2OFF.Location = New System.Drawing.Point(27, 20)
        Me.optCH2OFF.Name = "optCH2OFF"
        Me.optCH2OFF.Size = New System.Drawing.Size(66, 17)
        Me.optCH2OFF.TabIndex = 0
        Me.optCH2OFF.Text = "Disabled"
        Me.optCH2OFF.UseVisualStyleBackColor = True
        Me.optCH2OFF.Visible = False
        '
        'optCH2Volt
        '
        Me.optCH2Volt.AutoSize = True
        Me.optCH2Volt.Checked = True
        Me.optCH2Volt.Location = New System.Drawing.Point(27, 43)
        Me.optCH2Volt.Name = "optCH2Volt"
        Me.optCH2Volt.Size = New System.Drawing.Size(61, 17)
        Me.optCH2Volt.TabIndex = 3
        Me.optCH2Volt.TabStop = True
        Me.optCH2Volt.Text = "Voltage"
        Me.optCH2Volt.UseVisualStyleBackColor = True
        '
        'grpSamples
        '
        Me.grpSamples.Controls.Add(Me.opt8)
        Me.grpSamples.Controls.Add(Me.opt4)
        Me.grpSamples.Controls.Add(Me.opt2)
        Me.grpSamples.Controls.Add(Me.opt1)
        Me.grpSamples.Location = New System.Drawing.Point(410, 161)
        Me.grpSamples.Name = "grpSamples"
        Me.grpSamples.Size = New System.Drawing.Size(75, 119)
        Me.grpSamples.TabIndex = 9
        Me.grpSamples.TabStop = False
        Me.grpSamples.Text = "Average"
        Me.grpSamples.Visible = False
        '
        'opt8
        '
        Me.opt8.AutoSize = True
        Me.opt8.Checked = True
        Me.opt8.Location = New System.Drawing.Point(13, 85)
        Me.opt8.Name = "opt8"
        Me.opt8.Size = New System.Drawing.Size(31, 17)
        Me.opt8.TabIndex = 3
        Me.opt8.TabStop = True
        Me.opt8.Text = "8"
        Me.opt8.UseVisualStyleBackColor = True
        '
        'opt4
        '
        Me.opt4.AutoSize = True
        Me.opt4.Location = New System.Drawing.Point(13, 62)
        Me.opt4.Name = "opt4"
        Me.opt4.Size = New System.Drawing.Size(31, 17)
        Me.opt4.TabIndex = 2
        Me.opt4.Text = "4"
        Me.opt4.UseVisualStyleBackColor = True
        '
        'opt2
        '
        Me.opt2.AutoSize = True
        Me.opt2.Location = New System.Drawing.Point(13, 39)
        Me.opt2.Name = "opt2"
        Me.opt2.Size = New System.Drawing.Size(31, 17)
        Me.opt2.TabIndex = 1
        Me.opt2.Text = "2"
        Me.opt2.UseVisualStyleBackColor = True
        '
        'opt1
        '
        Me.opt1.AutoSize = True
        Me.opt1.Location = New System.Drawing.Point(13, 16)
        Me.opt1.Name = "opt1"
        Me.opt1.Size = New System.Drawing.Size(31, 17)
        Me.opt1.TabIndex = 0
        Me.opt1.Text = "1"
        Me.opt1.UseVisualStyleBackColor = True
        '
        'frmDFAM2Cfg
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(492, 510)
        Me.Controls.Add(Me.grpSamples)
        Me.Controls.Add(Me.grpCH2)
        Me.Controls.Add(Me.grpCH1)
        Me.Controls.Add(Me.btnID)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnProgram)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.lblAdd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDFAM2Cfg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DFAM2 CONFIGURATION"
        Me.TopMost = True
        Me.grpCH1.ResumeLayout(False)
        Me.grpCH1.PerformLayout()
        Me.grpOffset1.ResumeLayout(False)
        Me.grpOffset1.PerformLayout()
        Me.grpCH2.ResumeLayout(False)
        Me.grpCH2.PerformLayout()
        Me.grpOffset2.ResumeLayout(False)
        Me.grpOffset2.PerformLayout()
        Me.grpSamples.ResumeLayout(False)
        Me.grpSamples.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents optCH1Volt As System.Windows.Forms.RadioButton
    Friend WithEvents optCH1Amp As System.Windows.Forms.RadioButton
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents txtAdd As System.Windows.Forms.TextBox
    Friend WithEvents btnID As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents btnProgram As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents grpCH1 As System.Windows.Forms.GroupBox
    Friend WithEvents optCH1OFF As System.Windows.Forms.RadioButton
    Friend WithEvents grpCH2 As System.Windows.Forms.GroupBox
    Friend WithEvents optCH2Amp As System.Windows.Forms.RadioButton
    Friend WithEvents optCH2OFF As System.Windows.Forms.RadioButton
    Friend WithEvents optCH2Volt As System.Windows.Forms.RadioButton
    Friend WithEvents optCH1PT100 As System.Windows.Forms.RadioButton
    Friend WithEvents optCH1NTC As System.Windows.Forms.RadioButton
    Friend WithEvents optCH1PT1000 As System.Windows.Forms.RadioButton
    Friend WithEvents optCH2NTC As System.Windows.Forms.RadioButton
    Friend WithEvents optCH2PT1000 As System.Windows.Forms.RadioButton
    Friend WithEvents optCH2PT100 As System.Windows.Forms.RadioButton
    Friend WithEvents txtCH1VFS0 As System.Windows.Forms.TextBox
    Friend WithEvents txtCH1NTCZero As System.Windows.Forms.TextBox
    Friend WithEvents txtCH1PT1000Zero As System.Windows.Forms.TextBox
    Friend WithEvents txtCH1NTCFS As System.Windows.Forms.TextBox
    Friend WithEvents txtCH1PT100Zero As System.Windows.Forms.TextBox
    Friend WithEvents txtCH1PT1000FS As System.Windows.Forms.TextBox
    Friend WithEvents txtCH1PT100FS As System.Windows.Forms.TextBox
    Friend WithEvents txtCH1AFS0 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCH2NTCZero As System.Windows.Forms.TextBox
    Friend WithEvents txtCH2PT1000Zero As System.Windows.Forms.TextBox
    Friend WithEvents txtCH2NTCFS As System.Windows.Forms.TextBox
    Friend WithEvents txtCH2PT100Zero As System.Windows.Forms.TextBox
    Friend WithEvents txtCH2PT1000FS As System.Windows.Forms.TextBox
    Friend WithEvents txtCH2PT100FS As System.Windows.Forms.TextBox
    Friend WithEvents txtCH2AFS0 As System.Windows.Forms.TextBox
    Friend WithEvents txtCH2VFS0 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblCH1FS As System.Windows.Forms.Label
    Friend WithEvents lblCH1Zero As System.Windows.Forms.Label
    Friend WithEvents lblCH2FS As System.Windows.Forms.Label
    Friend WithEvents lblCH2Zero As System.Windows.Forms.Label
    Friend WithEvents txtCH1VFS1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCH1VZero1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCH1AZero4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCH1AFS4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCH2VFS1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCH2VZero1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCH2AZero4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCH2AFS4 As System.Windows.Forms.TextBox
    Friend WithEvents grpSamples As System.Windows.Forms.GroupBox
    Friend WithEvents opt8 As System.Windows.Forms.RadioButton
    Friend WithEvents opt4 As System.Windows.Forms.RadioButton
    Friend WithEvents opt2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt1 As System.Windows.Forms.RadioButton
    Friend WithEvents grpOffset1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtOffset1 As System.Windows.Forms.TextBox
    Friend WithEvents grpOffset2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtOffset2 As System.Windows.Forms.TextBox
    Friend WithEvents cmbCH1AZero0 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCH1VZero0 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCH2AZero0 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCH2VZero0 As System.Windows.Forms.ComboBox
End Class
