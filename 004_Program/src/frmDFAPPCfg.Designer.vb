<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDFAPPCfg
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
        Me.pnlIP = New System.Windows.Forms.Panel
        Me.txtIPPort = New System.Windows.Forms.TextBox
        Me.txtIP3 = New System.Windows.Forms.TextBox
        Me.txtIP2 = New System.Windows.Forms.TextBox
        Me.lblIP2 = New System.Windows.Forms.Label
        Me.txtIP1 = New System.Windows.Forms.TextBox
        Me.lblIP1 = New System.Windows.Forms.Label
        Me.txtIP0 = New System.Windows.Forms.TextBox
        Me.lblIP3 = New System.Windows.Forms.Label
        Me.lblIP0 = New System.Windows.Forms.Label
        Me.pnnMask = New System.Windows.Forms.Panel
        Me.txtMask3 = New System.Windows.Forms.TextBox
        Me.txtMask2 = New System.Windows.Forms.TextBox
        Me.lblMask3 = New System.Windows.Forms.Label
        Me.txtMask1 = New System.Windows.Forms.TextBox
        Me.lblMask1 = New System.Windows.Forms.Label
        Me.txtMask0 = New System.Windows.Forms.TextBox
        Me.lblMask0 = New System.Windows.Forms.Label
        Me.pnlGateway = New System.Windows.Forms.Panel
        Me.txtGateway3 = New System.Windows.Forms.TextBox
        Me.txtGateway2 = New System.Windows.Forms.TextBox
        Me.lblGateway2 = New System.Windows.Forms.Label
        Me.txtGateway1 = New System.Windows.Forms.TextBox
        Me.lblGateway1 = New System.Windows.Forms.Label
        Me.txtGateway0 = New System.Windows.Forms.TextBox
        Me.lblGateway0 = New System.Windows.Forms.Label
        Me.lblIP = New System.Windows.Forms.Label
        Me.lblMask = New System.Windows.Forms.Label
        Me.lblGateway = New System.Windows.Forms.Label
        Me.btnProgram = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblStatus = New System.Windows.Forms.Label
        Me.pnlIP.SuspendLayout()
        Me.pnnMask.SuspendLayout()
        Me.pnlGateway.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlIP
        '
        Me.pnlIP.Controls.Add(Me.txtIPPort)
        Me.pnlIP.Controls.Add(Me.txtIP3)
        Me.pnlIP.Controls.Add(Me.txtIP2)
        Me.pnlIP.Controls.Add(Me.lblIP2)
        Me.pnlIP.Controls.Add(Me.txtIP1)
        Me.pnlIP.Controls.Add(Me.lblIP1)
        Me.pnlIP.Controls.Add(Me.txtIP0)
        Me.pnlIP.Controls.Add(Me.lblIP3)
        Me.pnlIP.Controls.Add(Me.lblIP0)
        Me.pnlIP.Location = New System.Drawing.Point(144, 44)
        Me.pnlIP.Name = "pnlIP"
        Me.pnlIP.Size = New System.Drawing.Size(205, 32)
        Me.pnlIP.TabIndex = 2
        '
        'txtIPPort
        '
        Me.txtIPPort.Location = New System.Drawing.Point(160, 6)
        Me.txtIPPort.MaxLength = 5
        Me.txtIPPort.Name = "txtIPPort"
        Me.txtIPPort.Size = New System.Drawing.Size(39, 20)
        Me.txtIPPort.TabIndex = 8
        Me.txtIPPort.Text = "1002"
        Me.txtIPPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIP3
        '
        Me.txtIP3.Location = New System.Drawing.Point(121, 6)
        Me.txtIP3.MaxLength = 3
        Me.txtIP3.Name = "txtIP3"
        Me.txtIP3.Size = New System.Drawing.Size(32, 20)
        Me.txtIP3.TabIndex = 6
        Me.txtIP3.Text = "251"
        Me.txtIP3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIP2
        '
        Me.txtIP2.Location = New System.Drawing.Point(83, 6)
        Me.txtIP2.MaxLength = 3
        Me.txtIP2.Name = "txtIP2"
        Me.txtIP2.Size = New System.Drawing.Size(32, 20)
        Me.txtIP2.TabIndex = 4
        Me.txtIP2.Text = "1"
        Me.txtIP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblIP2
        '
        Me.lblIP2.AutoSize = True
        Me.lblIP2.BackColor = System.Drawing.Color.Transparent
        Me.lblIP2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIP2.Location = New System.Drawing.Point(113, 9)
        Me.lblIP2.Name = "lblIP2"
        Me.lblIP2.Size = New System.Drawing.Size(11, 13)
        Me.lblIP2.TabIndex = 5
        Me.lblIP2.Text = "."
        Me.lblIP2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtIP1
        '
        Me.txtIP1.Location = New System.Drawing.Point(45, 6)
        Me.txtIP1.MaxLength = 3
        Me.txtIP1.Name = "txtIP1"
        Me.txtIP1.Size = New System.Drawing.Size(32, 20)
        Me.txtIP1.TabIndex = 2
        Me.txtIP1.Text = "168"
        Me.txtIP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblIP1
        '
        Me.lblIP1.AutoSize = True
        Me.lblIP1.BackColor = System.Drawing.Color.Transparent
        Me.lblIP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIP1.Location = New System.Drawing.Point(75, 9)
        Me.lblIP1.Name = "lblIP1"
        Me.lblIP1.Size = New System.Drawing.Size(11, 13)
        Me.lblIP1.TabIndex = 3
        Me.lblIP1.Text = "."
        Me.lblIP1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtIP0
        '
        Me.txtIP0.Location = New System.Drawing.Point(7, 6)
        Me.txtIP0.MaxLength = 3
        Me.txtIP0.Name = "txtIP0"
        Me.txtIP0.Size = New System.Drawing.Size(32, 20)
        Me.txtIP0.TabIndex = 0
        Me.txtIP0.Text = "192"
        Me.txtIP0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblIP3
        '
        Me.lblIP3.AutoSize = True
        Me.lblIP3.BackColor = System.Drawing.Color.Transparent
        Me.lblIP3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIP3.Location = New System.Drawing.Point(152, 9)
        Me.lblIP3.Name = "lblIP3"
        Me.lblIP3.Size = New System.Drawing.Size(11, 13)
        Me.lblIP3.TabIndex = 7
        Me.lblIP3.Text = ":"
        Me.lblIP3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIP0
        '
        Me.lblIP0.AutoSize = True
        Me.lblIP0.BackColor = System.Drawing.Color.Transparent
        Me.lblIP0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIP0.Location = New System.Drawing.Point(37, 8)
        Me.lblIP0.Name = "lblIP0"
        Me.lblIP0.Size = New System.Drawing.Size(11, 13)
        Me.lblIP0.TabIndex = 1
        Me.lblIP0.Text = "."
        Me.lblIP0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnnMask
        '
        Me.pnnMask.Controls.Add(Me.txtMask3)
        Me.pnnMask.Controls.Add(Me.txtMask2)
        Me.pnnMask.Controls.Add(Me.lblMask3)
        Me.pnnMask.Controls.Add(Me.txtMask1)
        Me.pnnMask.Controls.Add(Me.lblMask1)
        Me.pnnMask.Controls.Add(Me.txtMask0)
        Me.pnnMask.Controls.Add(Me.lblMask0)
        Me.pnnMask.Location = New System.Drawing.Point(144, 85)
        Me.pnnMask.Name = "pnnMask"
        Me.pnnMask.Size = New System.Drawing.Size(205, 32)
        Me.pnnMask.TabIndex = 4
        '
        'txtMask3
        '
        Me.txtMask3.Location = New System.Drawing.Point(121, 6)
        Me.txtMask3.MaxLength = 3
        Me.txtMask3.Name = "txtMask3"
        Me.txtMask3.Size = New System.Drawing.Size(32, 20)
        Me.txtMask3.TabIndex = 6
        Me.txtMask3.Text = "0"
        Me.txtMask3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMask2
        '
        Me.txtMask2.Location = New System.Drawing.Point(83, 6)
        Me.txtMask2.MaxLength = 3
        Me.txtMask2.Name = "txtMask2"
        Me.txtMask2.Size = New System.Drawing.Size(32, 20)
        Me.txtMask2.TabIndex = 4
        Me.txtMask2.Text = "255"
        Me.txtMask2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblMask3
        '
        Me.lblMask3.AutoSize = True
        Me.lblMask3.BackColor = System.Drawing.Color.Transparent
        Me.lblMask3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMask3.Location = New System.Drawing.Point(113, 9)
        Me.lblMask3.Name = "lblMask3"
        Me.lblMask3.Size = New System.Drawing.Size(11, 13)
        Me.lblMask3.TabIndex = 5
        Me.lblMask3.Text = "."
        Me.lblMask3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMask1
        '
        Me.txtMask1.Location = New System.Drawing.Point(45, 6)
        Me.txtMask1.MaxLength = 3
        Me.txtMask1.Name = "txtMask1"
        Me.txtMask1.Size = New System.Drawing.Size(32, 20)
        Me.txtMask1.TabIndex = 2
        Me.txtMask1.Text = "255"
        Me.txtMask1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblMask1
        '
        Me.lblMask1.AutoSize = True
        Me.lblMask1.BackColor = System.Drawing.Color.Transparent
        Me.lblMask1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMask1.Location = New System.Drawing.Point(75, 9)
        Me.lblMask1.Name = "lblMask1"
        Me.lblMask1.Size = New System.Drawing.Size(11, 13)
        Me.lblMask1.TabIndex = 3
        Me.lblMask1.Text = "."
        Me.lblMask1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMask0
        '
        Me.txtMask0.Location = New System.Drawing.Point(7, 6)
        Me.txtMask0.MaxLength = 3
        Me.txtMask0.Name = "txtMask0"
        Me.txtMask0.Size = New System.Drawing.Size(32, 20)
        Me.txtMask0.TabIndex = 0
        Me.txtMask0.Text = "255"
        Me.txtMask0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblMask0
        '
        Me.lblMask0.AutoSize = True
        Me.lblMask0.BackColor = System.Drawing.Color.Transparent
        Me.lblMask0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMask0.Location = New System.Drawing.Point(37, 8)
        Me.lblMask0.Name = "lblMask0"
        Me.lblMask0.Size = New System.Drawing.Size(11, 13)
        Me.lblMask0.TabIndex = 1
        Me.lblMask0.Text = "."
        Me.lblMask0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlGateway
        '
        Me.pnlGateway.Controls.Add(Me.txtGateway3)
        Me.pnlGateway.Controls.Add(Me.txtGateway2)
        Me.pnlGateway.Controls.Add(Me.lblGateway2)
        Me.pnlGateway.Controls.Add(Me.txtGateway1)
        Me.pnlGateway.Controls.Add(Me.lblGateway1)
        Me.pnlGateway.Controls.Add(Me.txtGateway0)
        Me.pnlGateway.Controls.Add(Me.lblGateway0)
        Me.pnlGateway.Location = New System.Drawing.Point(143, 125)
        Me.pnlGateway.Name = "pnlGateway"
        Me.pnlGateway.Size = New System.Drawing.Size(205, 32)
        Me.pnlGateway.TabIndex = 6
        '
        'txtGateway3
        '
        Me.txtGateway3.Location = New System.Drawing.Point(121, 6)
        Me.txtGateway3.MaxLength = 3
        Me.txtGateway3.Name = "txtGateway3"
        Me.txtGateway3.Size = New System.Drawing.Size(32, 20)
        Me.txtGateway3.TabIndex = 6
        Me.txtGateway3.Text = "1"
        Me.txtGateway3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGateway2
        '
        Me.txtGateway2.Location = New System.Drawing.Point(83, 6)
        Me.txtGateway2.MaxLength = 3
        Me.txtGateway2.Name = "txtGateway2"
        Me.txtGateway2.Size = New System.Drawing.Size(32, 20)
        Me.txtGateway2.TabIndex = 4
        Me.txtGateway2.Text = "1"
        Me.txtGateway2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGateway2
        '
        Me.lblGateway2.AutoSize = True
        Me.lblGateway2.BackColor = System.Drawing.Color.Transparent
        Me.lblGateway2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGateway2.Location = New System.Drawing.Point(113, 9)
        Me.lblGateway2.Name = "lblGateway2"
        Me.lblGateway2.Size = New System.Drawing.Size(11, 13)
        Me.lblGateway2.TabIndex = 5
        Me.lblGateway2.Text = "."
        Me.lblGateway2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtGateway1
        '
        Me.txtGateway1.Location = New System.Drawing.Point(45, 6)
        Me.txtGateway1.MaxLength = 3
        Me.txtGateway1.Name = "txtGateway1"
        Me.txtGateway1.Size = New System.Drawing.Size(32, 20)
        Me.txtGateway1.TabIndex = 2
        Me.txtGateway1.Text = "168"
        Me.txtGateway1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGateway1
        '
        Me.lblGateway1.AutoSize = True
        Me.lblGateway1.BackColor = System.Drawing.Color.Transparent
        Me.lblGateway1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGateway1.Location = New System.Drawing.Point(75, 9)
        Me.lblGateway1.Name = "lblGateway1"
        Me.lblGateway1.Size = New System.Drawing.Size(11, 13)
        Me.lblGateway1.TabIndex = 3
        Me.lblGateway1.Text = "."
        Me.lblGateway1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtGateway0
        '
        Me.txtGateway0.Location = New System.Drawing.Point(7, 6)
        Me.txtGateway0.MaxLength = 3
        Me.txtGateway0.Name = "txtGateway0"
        Me.txtGateway0.Size = New System.Drawing.Size(32, 20)
        Me.txtGateway0.TabIndex = 0
        Me.txtGateway0.Text = "192"
        Me.txtGateway0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGateway0
        '
        Me.lblGateway0.AutoSize = True
        Me.lblGateway0.BackColor = System.Drawing.Color.Transparent
        Me.lblGateway0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGateway0.Location = New System.Drawing.Point(37, 8)
        Me.lblGateway0.Name = "lblGateway0"
        Me.lblGateway0.Size = New System.Drawing.Size(11, 13)
        Me.lblGateway0.TabIndex = 1
        Me.lblGateway0.Text = "."
        Me.lblGateway0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIP
        '
        Me.lblIP.Location = New System.Drawing.Point(10, 51)
        Me.lblIP.Name = "lblIP"
        Me.lblIP.Size = New System.Drawing.Size(132, 13)
        Me.lblIP.TabIndex = 1
        Me.lblIP.Text = "IP Address && Port:"
        Me.lblIP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMask
        '
        Me.lblMask.Location = New System.Drawing.Point(19, 92)
        Me.lblMask.Name = "lblMask"
        Me.lblMask.Size = New System.Drawing.Size(121, 14)
        Me.lblMask.TabIndex = 3
        Me.lblMask.Text = "Subnet Mask:"
        Me.lblMask.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGateway
        '
        Me.lblGateway.Location = New System.Drawing.Point(19, 132)
        Me.lblGateway.Name = "lblGateway"
        Me.lblGateway.Size = New System.Drawing.Size(122, 16)
        Me.lblGateway.TabIndex = 5
        Me.lblGateway.Text = "Gateway:"
        Me.lblGateway.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnProgram
        '
        Me.btnProgram.Location = New System.Drawing.Point(94, 175)
        Me.btnProgram.Name = "btnProgram"
        Me.btnProgram.Size = New System.Drawing.Size(75, 25)
        Me.btnProgram.TabIndex = 7
        Me.btnProgram.Text = "&Program"
        Me.btnProgram.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(190, 175)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Location = New System.Drawing.Point(9, 8)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(341, 20)
        Me.lblStatus.TabIndex = 0
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmDFAPPCfg
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(356, 208)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnProgram)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblGateway)
        Me.Controls.Add(Me.lblMask)
        Me.Controls.Add(Me.lblIP)
        Me.Controls.Add(Me.pnlGateway)
        Me.Controls.Add(Me.pnnMask)
        Me.Controls.Add(Me.pnlIP)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDFAPPCfg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DFAPP Configuration"
        Me.pnlIP.ResumeLayout(False)
        Me.pnlIP.PerformLayout()
        Me.pnnMask.ResumeLayout(False)
        Me.pnnMask.PerformLayout()
        Me.pnlGateway.ResumeLayout(False)
        Me.pnlGateway.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlIP As System.Windows.Forms.Panel
    Friend WithEvents txtIPPort As System.Windows.Forms.TextBox
    Friend WithEvents txtIP3 As System.Windows.Forms.TextBox
    Friend WithEvents txtIP2 As System.Windows.Forms.TextBox
    Friend WithEvents lblIP2 As System.Windows.Forms.Label
    Friend WithEvents txtIP1 As System.Windows.Forms.TextBox
    Friend WithEvents lblIP1 As System.Windows.Forms.Label
    Friend WithEvents txtIP0 As System.Windows.Forms.TextBox
    Friend WithEvents lblIP3 As System.Windows.Forms.Label
    Friend WithEvents lblIP0 As System.Windows.Forms.Label
    Friend WithEvents pnnMask As System.Windows.Forms.Panel
    Friend WithEvents txtMask3 As System.Windows.Forms.TextBox
    Friend WithEvents txtMask2 As System.Windows.Forms.TextBox
    Friend WithEvents lblMask3 As System.Windows.Forms.Label
    Friend WithEvents txtMask1 As System.Windows.Forms.TextBox
    Friend WithEvents lblMask1 As System.Windows.Forms.Label
    Friend WithEvents txtMask0 As System.Windows.Forms.TextBox
    Friend WithEvents lblMask0 As System.Windows.Forms.Label
    Friend WithEvents pnlGateway As System.Windows.Forms.Panel
    Friend WithEvents txtGateway3 As System.Windows.Forms.TextBox
    Friend WithEvents txtGateway2 As System.Windows.Forms.TextBox
    Friend WithEvents lblGateway2 As System.Windows.Forms.Label
    Friend WithEvents txtGateway1 As System.Windows.Forms.TextBox
    Friend WithEvents lblGateway1 As System.Windows.Forms.Label
    Friend WithEvents txtGateway0 As System.Windows.Forms.TextBox
    Friend WithEvents lblGateway0 As System.Windows.Forms.Label
    Friend WithEvents lblIP As System.Windows.Forms.Label
    Friend WithEvents lblMask As System.Windows.Forms.Label
    Friend WithEvents lblGateway As System.Windows.Forms.Label
    Friend WithEvents btnProgram As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
End Class
