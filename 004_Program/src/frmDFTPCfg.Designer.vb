<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDFTPCfg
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
        Me.txtAdd = New System.Windows.Forms.TextBox
        Me.lblAdd = New System.Windows.Forms.Label
        Me.txtOpenM1 = New System.Windows.Forms.TextBox
        Me.lblMotor1 = New System.Windows.Forms.Label
        Me.txtCloseM2 = New System.Windows.Forms.TextBox
        Me.lblMotor2 = New System.Windows.Forms.Label
        Me.btnID = New System.Windows.Forms.Button
        Me.lblStatus = New System.Windows.Forms.Label
        Me.btnRead = New System.Windows.Forms.Button
        Me.btnProgram = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.txtCloseM1 = New System.Windows.Forms.TextBox
        Me.txtOpenM2 = New System.Windows.Forms.TextBox
        Me.lblUp = New System.Windows.Forms.Label
        Me.lblDown = New System.Windows.Forms.Label
        Me.lblTime = New System.Windows.Forms.Label
        Me.optMotor = New System.Windows.Forms.RadioButton
        Me.optPosition = New System.Windows.Forms.RadioButton
        Me.chkMotor = New System.Windows.Forms.CheckBox
        Me.optRealTime = New System.Windows.Forms.RadioButton
        Me.lblTimeout = New System.Windows.Forms.Label
        Me.txtTimeoutM1 = New System.Windows.Forms.TextBox
        Me.txtTimeoutM2 = New System.Windows.Forms.TextBox
        Me.optAuto = New System.Windows.Forms.RadioButton
        Me.optManual = New System.Windows.Forms.RadioButton
        Me.grpStatus = New System.Windows.Forms.GroupBox
        Me.grpAuto = New System.Windows.Forms.GroupBox
        Me.grpStatus.SuspendLayout()
        Me.grpAuto.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtAdd
        '
        Me.txtAdd.Location = New System.Drawing.Point(142, 45)
        Me.txtAdd.MaxLength = 3
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.Size = New System.Drawing.Size(44, 20)
        Me.txtAdd.TabIndex = 2
        Me.txtAdd.Text = "1"
        '
        'lblAdd
        '
        Me.lblAdd.AutoSize = True
        Me.lblAdd.Location = New System.Drawing.Point(20, 47)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(86, 13)
        Me.lblAdd.TabIndex = 1
        Me.lblAdd.Text = "Module Address:"
        '
        'txtOpenM1
        '
        Me.txtOpenM1.Location = New System.Drawing.Point(100, 118)
        Me.txtOpenM1.MaxLength = 5
        Me.txtOpenM1.Name = "txtOpenM1"
        Me.txtOpenM1.Size = New System.Drawing.Size(44, 20)
        Me.txtOpenM1.TabIndex = 8
        Me.txtOpenM1.Text = "60.0"
        '
        'lblMotor1
        '
        Me.lblMotor1.AutoSize = True
        Me.lblMotor1.Location = New System.Drawing.Point(31, 122)
        Me.lblMotor1.Name = "lblMotor1"
        Me.lblMotor1.Size = New System.Drawing.Size(46, 13)
        Me.lblMotor1.TabIndex = 7
        Me.lblMotor1.Text = "Motor 1:"
        '
        'txtCloseM2
        '
        Me.txtCloseM2.Location = New System.Drawing.Point(150, 142)
        Me.txtCloseM2.MaxLength = 5
        Me.txtCloseM2.Name = "txtCloseM2"
        Me.txtCloseM2.Size = New System.Drawing.Size(44, 20)
        Me.txtCloseM2.TabIndex = 13
        Me.txtCloseM2.Text = "60.0"
        '
        'lblMotor2
        '
        Me.lblMotor2.AutoSize = True
        Me.lblMotor2.Location = New System.Drawing.Point(31, 145)
        Me.lblMotor2.Name = "lblMotor2"
        Me.lblMotor2.Size = New System.Drawing.Size(46, 13)
        Me.lblMotor2.TabIndex = 11
        Me.lblMotor2.Text = "Motor 2:"
        '
        'btnID
        '
        Me.btnID.Location = New System.Drawing.Point(209, 63)
        Me.btnID.Name = "btnID"
        Me.btnID.Size = New System.Drawing.Size(75, 25)
        Me.btnID.TabIndex = 21
        Me.btnID.Text = "&ID && Ver."
        Me.btnID.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Location = New System.Drawing.Point(10, 10)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(193, 20)
        Me.lblStatus.TabIndex = 0
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(209, 7)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(75, 25)
        Me.btnRead.TabIndex = 19
        Me.btnRead.Text = "&Read"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnProgram
        '
        Me.btnProgram.Location = New System.Drawing.Point(209, 35)
        Me.btnProgram.Name = "btnProgram"
        Me.btnProgram.Size = New System.Drawing.Size(75, 25)
        Me.btnProgram.TabIndex = 20
        Me.btnProgram.Text = "&Program"
        Me.btnProgram.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(209, 248)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 22
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'txtCloseM1
        '
        Me.txtCloseM1.Location = New System.Drawing.Point(150, 118)
        Me.txtCloseM1.MaxLength = 5
        Me.txtCloseM1.Name = "txtCloseM1"
        Me.txtCloseM1.Size = New System.Drawing.Size(44, 20)
        Me.txtCloseM1.TabIndex = 9
        Me.txtCloseM1.Text = "60.0"
        '
        'txtOpenM2
        '
        Me.txtOpenM2.Location = New System.Drawing.Point(100, 142)
        Me.txtOpenM2.MaxLength = 5
        Me.txtOpenM2.Name = "txtOpenM2"
        Me.txtOpenM2.Size = New System.Drawing.Size(44, 20)
        Me.txtOpenM2.TabIndex = 12
        Me.txtOpenM2.Text = "60.0"
        '
        'lblUp
        '
        Me.lblUp.Location = New System.Drawing.Point(98, 99)
        Me.lblUp.Name = "lblUp"
        Me.lblUp.Size = New System.Drawing.Size(46, 13)
        Me.lblUp.TabIndex = 4
        Me.lblUp.Text = "Open"
        Me.lblUp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDown
        '
        Me.lblDown.Location = New System.Drawing.Point(149, 99)
        Me.lblDown.Name = "lblDown"
        Me.lblDown.Size = New System.Drawing.Size(46, 13)
        Me.lblDown.TabIndex = 5
        Me.lblDown.Text = "Close"
        Me.lblDown.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.Location = New System.Drawing.Point(32, 99)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(46, 13)
        Me.lblTime.TabIndex = 3
        Me.lblTime.Text = "Timings:"
        '
        'optMotor
        '
        Me.optMotor.AutoSize = True
        Me.optMotor.Checked = True
        Me.optMotor.Location = New System.Drawing.Point(14, 17)
        Me.optMotor.Name = "optMotor"
        Me.optMotor.Size = New System.Drawing.Size(90, 17)
        Me.optMotor.TabIndex = 15
        Me.optMotor.TabStop = True
        Me.optMotor.Text = "Motors Status"
        Me.optMotor.UseVisualStyleBackColor = True
        '
        'optPosition
        '
        Me.optPosition.AutoSize = True
        Me.optPosition.Location = New System.Drawing.Point(14, 35)
        Me.optPosition.Name = "optPosition"
        Me.optPosition.Size = New System.Drawing.Size(96, 17)
        Me.optPosition.TabIndex = 16
        Me.optPosition.TabStop = True
        Me.optPosition.Text = "Target Position"
        Me.optPosition.UseVisualStyleBackColor = True
        '
        'chkMotor
        '
        Me.chkMotor.AutoSize = True
        Me.chkMotor.Location = New System.Drawing.Point(21, 76)
        Me.chkMotor.Name = "chkMotor"
        Me.chkMotor.Size = New System.Drawing.Size(99, 17)
        Me.chkMotor.TabIndex = 18
        Me.chkMotor.Text = "Include Motors "
        Me.chkMotor.UseVisualStyleBackColor = True
        '
        'optRealTime
        '
        Me.optRealTime.AutoSize = True
        Me.optRealTime.Location = New System.Drawing.Point(14, 53)
        Me.optRealTime.Name = "optRealTime"
        Me.optRealTime.Size = New System.Drawing.Size(113, 17)
        Me.optRealTime.TabIndex = 17
        Me.optRealTime.TabStop = True
        Me.optRealTime.Text = "Real Time Position"
        Me.optRealTime.UseVisualStyleBackColor = True
        '
        'lblTimeout
        '
        Me.lblTimeout.Location = New System.Drawing.Point(199, 99)
        Me.lblTimeout.Name = "lblTimeout"
        Me.lblTimeout.Size = New System.Drawing.Size(46, 13)
        Me.lblTimeout.TabIndex = 6
        Me.lblTimeout.Text = "Timeout"
        Me.lblTimeout.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTimeoutM1
        '
        Me.txtTimeoutM1.Location = New System.Drawing.Point(200, 118)
        Me.txtTimeoutM1.MaxLength = 3
        Me.txtTimeoutM1.Name = "txtTimeoutM1"
        Me.txtTimeoutM1.Size = New System.Drawing.Size(44, 20)
        Me.txtTimeoutM1.TabIndex = 10
        Me.txtTimeoutM1.Text = "60"
        '
        'txtTimeoutM2
        '
        Me.txtTimeoutM2.Location = New System.Drawing.Point(200, 142)
        Me.txtTimeoutM2.MaxLength = 3
        Me.txtTimeoutM2.Name = "txtTimeoutM2"
        Me.txtTimeoutM2.Size = New System.Drawing.Size(44, 20)
        Me.txtTimeoutM2.TabIndex = 14
        Me.txtTimeoutM2.Text = "60"
        '
        'optAuto
        '
        Me.optAuto.AutoSize = True
        Me.optAuto.Checked = True
        Me.optAuto.Location = New System.Drawing.Point(19, 17)
        Me.optAuto.Name = "optAuto"
        Me.optAuto.Size = New System.Drawing.Size(47, 17)
        Me.optAuto.TabIndex = 25
        Me.optAuto.Text = "Auto"
        Me.optAuto.UseVisualStyleBackColor = True
        '
        'optManual
        '
        Me.optManual.AutoSize = True
        Me.optManual.Location = New System.Drawing.Point(19, 38)
        Me.optManual.Name = "optManual"
        Me.optManual.Size = New System.Drawing.Size(60, 17)
        Me.optManual.TabIndex = 26
        Me.optManual.Text = "Manual"
        Me.optManual.UseVisualStyleBackColor = True
        '
        'grpStatus
        '
        Me.grpStatus.Controls.Add(Me.chkMotor)
        Me.grpStatus.Controls.Add(Me.optRealTime)
        Me.grpStatus.Controls.Add(Me.optPosition)
        Me.grpStatus.Controls.Add(Me.optMotor)
        Me.grpStatus.Location = New System.Drawing.Point(9, 166)
        Me.grpStatus.Name = "grpStatus"
        Me.grpStatus.Size = New System.Drawing.Size(156, 104)
        Me.grpStatus.TabIndex = 27
        Me.grpStatus.TabStop = False
        Me.grpStatus.Text = "Status Info"
        '
        'grpAuto
        '
        Me.grpAuto.Controls.Add(Me.optManual)
        Me.grpAuto.Controls.Add(Me.optAuto)
        Me.grpAuto.Location = New System.Drawing.Point(171, 166)
        Me.grpAuto.Name = "grpAuto"
        Me.grpAuto.Size = New System.Drawing.Size(113, 70)
        Me.grpAuto.TabIndex = 28
        Me.grpAuto.TabStop = False
        Me.grpAuto.Text = "Short command"
        '
        'frmDFTPCfg
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(292, 277)
        Me.Controls.Add(Me.grpAuto)
        Me.Controls.Add(Me.grpStatus)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnID)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnProgram)
        Me.Controls.Add(Me.txtOpenM2)
        Me.Controls.Add(Me.txtTimeoutM2)
        Me.Controls.Add(Me.txtCloseM2)
        Me.Controls.Add(Me.txtTimeoutM1)
        Me.Controls.Add(Me.lblMotor2)
        Me.Controls.Add(Me.txtCloseM1)
        Me.Controls.Add(Me.lblTimeout)
        Me.Controls.Add(Me.txtOpenM1)
        Me.Controls.Add(Me.lblDown)
        Me.Controls.Add(Me.lblUp)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.lblMotor1)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.lblAdd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDFTPCfg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DFTP CONFIGURATION"
        Me.TopMost = True
        Me.grpStatus.ResumeLayout(False)
        Me.grpStatus.PerformLayout()
        Me.grpAuto.ResumeLayout(False)
        Me.grpAuto.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtAdd As System.Windows.Forms.TextBox
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents txtOpenM1 As System.Windows.Forms.TextBox
    Friend WithEvents lblMotor1 As System.Windows.Forms.Label
    Friend WithEvents txtCloseM2 As System.Windows.Forms.TextBox
    Friend WithEvents lblMotor2 As System.Windows.Forms.Label
    Friend WithEvents btnID As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents btnProgram As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtCloseM1 As System.Windows.Forms.TextBox
    Friend WithEvents txtOpenM2 As System.Windows.Forms.TextBox
    Friend WithEvents lblUp As System.Windows.Forms.Label
    Friend WithEvents lblDown As System.Windows.Forms.Label
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents optMotor As System.Windows.Forms.RadioButton
    Friend WithEvents optPosition As System.Windows.Forms.RadioButton
    Friend WithEvents chkMotor As System.Windows.Forms.CheckBox
    Friend WithEvents optRealTime As System.Windows.Forms.RadioButton
    Friend WithEvents lblTimeout As System.Windows.Forms.Label
    Friend WithEvents txtTimeoutM1 As System.Windows.Forms.TextBox
    Friend WithEvents txtTimeoutM2 As System.Windows.Forms.TextBox
    Friend WithEvents optAuto As System.Windows.Forms.RadioButton
    Friend WithEvents optManual As System.Windows.Forms.RadioButton
    Friend WithEvents grpStatus As System.Windows.Forms.GroupBox
    Friend WithEvents grpAuto As System.Windows.Forms.GroupBox
End Class
