<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDF8RITCfg
    Inherits System.Windows.Forms.Form

    'Form replaces Dispose to clean up the component list.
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
        Me.txtAdd = New System.Windows.Forms.TextBox()
        Me.lblAdd = New System.Windows.Forms.Label()
        Me.txtOpenM1 = New System.Windows.Forms.TextBox()
        Me.lblMotor1 = New System.Windows.Forms.Label()
        Me.txtCloseM2 = New System.Windows.Forms.TextBox()
        Me.lblMotor2 = New System.Windows.Forms.Label()
        Me.btnID = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.btnRead = New System.Windows.Forms.Button()
        Me.btnProgram = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.txtCloseM1 = New System.Windows.Forms.TextBox()
        Me.txtOpenM2 = New System.Windows.Forms.TextBox()
        Me.lblUp = New System.Windows.Forms.Label()
        Me.lblDown = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.optPosition = New System.Windows.Forms.RadioButton()
        Me.optRealTime = New System.Windows.Forms.RadioButton()
        Me.lblTimeout = New System.Windows.Forms.Label()
        Me.txtTimeoutM1 = New System.Windows.Forms.TextBox()
        Me.txtTimeoutM2 = New System.Windows.Forms.TextBox()
        Me.txtOpenM3 = New System.Windows.Forms.TextBox()
        Me.txtTimeoutM3 = New System.Windows.Forms.TextBox()
        Me.txtCloseM3 = New System.Windows.Forms.TextBox()
        Me.lblMotor3 = New System.Windows.Forms.Label()
        Me.txtOpenM4 = New System.Windows.Forms.TextBox()
        Me.txtTimeoutM4 = New System.Windows.Forms.TextBox()
        Me.txtCloseM4 = New System.Windows.Forms.TextBox()
        Me.lblMotor4 = New System.Windows.Forms.Label()
        Me.chkM3 = New System.Windows.Forms.CheckBox()
        Me.chkM1 = New System.Windows.Forms.CheckBox()
        Me.chkM2 = New System.Windows.Forms.CheckBox()
        Me.chkM4 = New System.Windows.Forms.CheckBox()
        Me.lblEnable = New System.Windows.Forms.Label()
        Me.chkInput = New System.Windows.Forms.CheckBox()
        Me.lblInput = New System.Windows.Forms.Label()
        Me.txtStepM4 = New System.Windows.Forms.TextBox()
        Me.txtStepM3 = New System.Windows.Forms.TextBox()
        Me.txtStepM2 = New System.Windows.Forms.TextBox()
        Me.txtStepM1 = New System.Windows.Forms.TextBox()
        Me.lblStep = New System.Windows.Forms.Label()
        Me.grpStatus = New System.Windows.Forms.GroupBox()
        Me.grpAuto = New System.Windows.Forms.GroupBox()
        Me.optManual = New System.Windows.Forms.RadioButton()
        Me.optAuto = New System.Windows.Forms.RadioButton()
        Me.grpStatus.SuspendLayout()
        Me.grpAuto.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtAdd
        '
        Me.txtAdd.Location = New System.Drawing.Point(142, 42)
        Me.txtAdd.MaxLength = 3
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.Size = New System.Drawing.Size(44, 20)
        Me.txtAdd.TabIndex = 2
        Me.txtAdd.Text = "1"
        '
        'lblAdd
        '
        Me.lblAdd.AutoSize = True
        Me.lblAdd.Location = New System.Drawing.Point(20, 44)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(86, 13)
        Me.lblAdd.TabIndex = 1
        Me.lblAdd.Text = "Module Address:"
        '
        'txtOpenM1
        '
        Me.txtOpenM1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOpenM1.Location = New System.Drawing.Point(120, 128)
        Me.txtOpenM1.MaxLength = 5
        Me.txtOpenM1.Name = "txtOpenM1"
        Me.txtOpenM1.Size = New System.Drawing.Size(44, 20)
        Me.txtOpenM1.TabIndex = 10
        Me.txtOpenM1.Text = "60.0"
        '
        'lblMotor1
        '
        Me.lblMotor1.AutoSize = True
        Me.lblMotor1.Location = New System.Drawing.Point(18, 132)
        Me.lblMotor1.Name = "lblMotor1"
        Me.lblMotor1.Size = New System.Drawing.Size(46, 13)
        Me.lblMotor1.TabIndex = 8
        Me.lblMotor1.Text = "Motor 1:"
        '
        'txtCloseM2
        '
        Me.txtCloseM2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCloseM2.Location = New System.Drawing.Point(170, 152)
        Me.txtCloseM2.MaxLength = 5
        Me.txtCloseM2.Name = "txtCloseM2"
        Me.txtCloseM2.Size = New System.Drawing.Size(44, 20)
        Me.txtCloseM2.TabIndex = 16
        Me.txtCloseM2.Text = "60.0"
        '
        'lblMotor2
        '
        Me.lblMotor2.AutoSize = True
        Me.lblMotor2.Location = New System.Drawing.Point(18, 156)
        Me.lblMotor2.Name = "lblMotor2"
        Me.lblMotor2.Size = New System.Drawing.Size(46, 13)
        Me.lblMotor2.TabIndex = 13
        Me.lblMotor2.Text = "Motor 2:"
        '
        'btnID
        '
        Me.btnID.Location = New System.Drawing.Point(275, 63)
        Me.btnID.Name = "btnID"
        Me.btnID.Size = New System.Drawing.Size(75, 25)
        Me.btnID.TabIndex = 32
        Me.btnID.Text = "&ID && Ver."
        Me.btnID.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Location = New System.Drawing.Point(10, 10)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(254, 20)
        Me.lblStatus.TabIndex = 0
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(275, 7)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(75, 25)
        Me.btnRead.TabIndex = 30
        Me.btnRead.Text = "&Read"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnProgram
        '
        Me.btnProgram.Location = New System.Drawing.Point(275, 35)
        Me.btnProgram.Name = "btnProgram"
        Me.btnProgram.Size = New System.Drawing.Size(75, 25)
        Me.btnProgram.TabIndex = 31
        Me.btnProgram.Text = "&Program"
        Me.btnProgram.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(275, 91)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 33
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'txtCloseM1
        '
        Me.txtCloseM1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCloseM1.Location = New System.Drawing.Point(170, 128)
        Me.txtCloseM1.MaxLength = 5
        Me.txtCloseM1.Name = "txtCloseM1"
        Me.txtCloseM1.Size = New System.Drawing.Size(44, 20)
        Me.txtCloseM1.TabIndex = 11
        Me.txtCloseM1.Text = "60.0"
        '
        'txtOpenM2
        '
        Me.txtOpenM2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOpenM2.Location = New System.Drawing.Point(120, 152)
        Me.txtOpenM2.MaxLength = 5
        Me.txtOpenM2.Name = "txtOpenM2"
        Me.txtOpenM2.Size = New System.Drawing.Size(44, 20)
        Me.txtOpenM2.TabIndex = 15
        Me.txtOpenM2.Text = "60.0"
        '
        'lblUp
        '
        Me.lblUp.Location = New System.Drawing.Point(117, 109)
        Me.lblUp.Name = "lblUp"
        Me.lblUp.Size = New System.Drawing.Size(46, 13)
        Me.lblUp.TabIndex = 5
        Me.lblUp.Text = "Open"
        Me.lblUp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDown
        '
        Me.lblDown.Location = New System.Drawing.Point(168, 109)
        Me.lblDown.Name = "lblDown"
        Me.lblDown.Size = New System.Drawing.Size(46, 13)
        Me.lblDown.TabIndex = 6
        Me.lblDown.Text = "Close"
        Me.lblDown.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.Location = New System.Drawing.Point(165, 91)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(43, 13)
        Me.lblTime.TabIndex = 4
        Me.lblTime.Text = "Timings"
        '
        'optPosition
        '
        Me.optPosition.AutoSize = True
        Me.optPosition.Location = New System.Drawing.Point(7, 21)
        Me.optPosition.Name = "optPosition"
        Me.optPosition.Size = New System.Drawing.Size(96, 17)
        Me.optPosition.TabIndex = 28
        Me.optPosition.Text = "Target Position"
        Me.optPosition.UseVisualStyleBackColor = True
        '
        'optRealTime
        '
        Me.optRealTime.AutoSize = True
        Me.optRealTime.Checked = True
        Me.optRealTime.Location = New System.Drawing.Point(7, 39)
        Me.optRealTime.Name = "optRealTime"
        Me.optRealTime.Size = New System.Drawing.Size(113, 17)
        Me.optRealTime.TabIndex = 29
        Me.optRealTime.TabStop = True
        Me.optRealTime.Text = "Real Time Position"
        Me.optRealTime.UseVisualStyleBackColor = True
        '
        'lblTimeout
        '
        Me.lblTimeout.Location = New System.Drawing.Point(218, 109)
        Me.lblTimeout.Name = "lblTimeout"
        Me.lblTimeout.Size = New System.Drawing.Size(46, 13)
        Me.lblTimeout.TabIndex = 7
        Me.lblTimeout.Text = "Timeout"
        Me.lblTimeout.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTimeoutM1
        '
        Me.txtTimeoutM1.Location = New System.Drawing.Point(220, 128)
        Me.txtTimeoutM1.MaxLength = 3
        Me.txtTimeoutM1.Name = "txtTimeoutM1"
        Me.txtTimeoutM1.Size = New System.Drawing.Size(44, 20)
        Me.txtTimeoutM1.TabIndex = 12
        Me.txtTimeoutM1.Text = "60"
        '
        'txtTimeoutM2
        '
        Me.txtTimeoutM2.Location = New System.Drawing.Point(220, 152)
        Me.txtTimeoutM2.MaxLength = 3
        Me.txtTimeoutM2.Name = "txtTimeoutM2"
        Me.txtTimeoutM2.Size = New System.Drawing.Size(44, 20)
        Me.txtTimeoutM2.TabIndex = 17
        Me.txtTimeoutM2.Text = "60"
        '
        'txtOpenM3
        '
        Me.txtOpenM3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOpenM3.Location = New System.Drawing.Point(120, 176)
        Me.txtOpenM3.MaxLength = 5
        Me.txtOpenM3.Name = "txtOpenM3"
        Me.txtOpenM3.Size = New System.Drawing.Size(44, 20)
        Me.txtOpenM3.TabIndex = 20
        Me.txtOpenM3.Text = "60.0"
        '
        'txtTimeoutM3
        '
        Me.txtTimeoutM3.Location = New System.Drawing.Point(220, 176)
        Me.txtTimeoutM3.MaxLength = 3
        Me.txtTimeoutM3.Name = "txtTimeoutM3"
        Me.txtTimeoutM3.Size = New System.Drawing.Size(44, 20)
        Me.txtTimeoutM3.TabIndex = 22
        Me.txtTimeoutM3.Text = "60"
        '
        'txtCloseM3
        '
        Me.txtCloseM3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCloseM3.Location = New System.Drawing.Point(170, 176)
        Me.txtCloseM3.MaxLength = 5
        Me.txtCloseM3.Name = "txtCloseM3"
        Me.txtCloseM3.Size = New System.Drawing.Size(44, 20)
        Me.txtCloseM3.TabIndex = 21
        Me.txtCloseM3.Text = "60.0"
        '
        'lblMotor3
        '
        Me.lblMotor3.AutoSize = True
        Me.lblMotor3.Location = New System.Drawing.Point(18, 180)
        Me.lblMotor3.Name = "lblMotor3"
        Me.lblMotor3.Size = New System.Drawing.Size(46, 13)
        Me.lblMotor3.TabIndex = 18
        Me.lblMotor3.Text = "Motor 3:"
        '
        'txtOpenM4
        '
        Me.txtOpenM4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOpenM4.Location = New System.Drawing.Point(120, 200)
        Me.txtOpenM4.MaxLength = 5
        Me.txtOpenM4.Name = "txtOpenM4"
        Me.txtOpenM4.Size = New System.Drawing.Size(44, 20)
        Me.txtOpenM4.TabIndex = 25
        Me.txtOpenM4.Text = "60.0"
        '
        'txtTimeoutM4
        '
        Me.txtTimeoutM4.Location = New System.Drawing.Point(220, 200)
        Me.txtTimeoutM4.MaxLength = 3
        Me.txtTimeoutM4.Name = "txtTimeoutM4"
        Me.txtTimeoutM4.Size = New System.Drawing.Size(44, 20)
        Me.txtTimeoutM4.TabIndex = 27
        Me.txtTimeoutM4.Text = "60"
        '
        'txtCloseM4
        '
        Me.txtCloseM4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCloseM4.Location = New System.Drawing.Point(170, 200)
        Me.txtCloseM4.MaxLength = 5
        Me.txtCloseM4.Name = "txtCloseM4"
        Me.txtCloseM4.Size = New System.Drawing.Size(44, 20)
        Me.txtCloseM4.TabIndex = 26
        Me.txtCloseM4.Text = "60.0"
        '
        'lblMotor4
        '
        Me.lblMotor4.AutoSize = True
        Me.lblMotor4.Location = New System.Drawing.Point(18, 204)
        Me.lblMotor4.Name = "lblMotor4"
        Me.lblMotor4.Size = New System.Drawing.Size(46, 13)
        Me.lblMotor4.TabIndex = 23
        Me.lblMotor4.Text = "Motor 4:"
        '
        'chkM3
        '
        Me.chkM3.AutoSize = True
        Me.chkM3.Checked = True
        Me.chkM3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkM3.Location = New System.Drawing.Point(84, 180)
        Me.chkM3.Name = "chkM3"
        Me.chkM3.Size = New System.Drawing.Size(15, 14)
        Me.chkM3.TabIndex = 19
        Me.chkM3.UseVisualStyleBackColor = True
        '
        'chkM1
        '
        Me.chkM1.AutoSize = True
        Me.chkM1.Checked = True
        Me.chkM1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkM1.Location = New System.Drawing.Point(84, 132)
        Me.chkM1.Name = "chkM1"
        Me.chkM1.Size = New System.Drawing.Size(15, 14)
        Me.chkM1.TabIndex = 9
        Me.chkM1.UseVisualStyleBackColor = True
        '
        'chkM2
        '
        Me.chkM2.AutoSize = True
        Me.chkM2.Checked = True
        Me.chkM2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkM2.Location = New System.Drawing.Point(84, 156)
        Me.chkM2.Name = "chkM2"
        Me.chkM2.Size = New System.Drawing.Size(15, 14)
        Me.chkM2.TabIndex = 14
        Me.chkM2.UseVisualStyleBackColor = True
        '
        'chkM4
        '
        Me.chkM4.AutoSize = True
        Me.chkM4.Checked = True
        Me.chkM4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkM4.Location = New System.Drawing.Point(84, 204)
        Me.chkM4.Name = "chkM4"
        Me.chkM4.Size = New System.Drawing.Size(15, 14)
        Me.chkM4.TabIndex = 24
        Me.chkM4.UseVisualStyleBackColor = True
        '
        'lblEnable
        '
        Me.lblEnable.AutoSize = True
        Me.lblEnable.Location = New System.Drawing.Point(73, 93)
        Me.lblEnable.Name = "lblEnable"
        Me.lblEnable.Size = New System.Drawing.Size(40, 13)
        Me.lblEnable.TabIndex = 3
        Me.lblEnable.Text = "Enable"
        '
        'chkInput
        '
        Me.chkInput.AutoSize = True
        Me.chkInput.Checked = True
        Me.chkInput.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkInput.Location = New System.Drawing.Point(158, 70)
        Me.chkInput.Name = "chkInput"
        Me.chkInput.Size = New System.Drawing.Size(15, 14)
        Me.chkInput.TabIndex = 34
        Me.chkInput.UseVisualStyleBackColor = True
        '
        'lblInput
        '
        Me.lblInput.AutoSize = True
        Me.lblInput.Location = New System.Drawing.Point(20, 70)
        Me.lblInput.Name = "lblInput"
        Me.lblInput.Size = New System.Drawing.Size(75, 13)
        Me.lblInput.TabIndex = 35
        Me.lblInput.Text = "Input Address:"
        '
        'txtStepM4
        '
        Me.txtStepM4.Location = New System.Drawing.Point(270, 200)
        Me.txtStepM4.MaxLength = 4
        Me.txtStepM4.Name = "txtStepM4"
        Me.txtStepM4.Size = New System.Drawing.Size(44, 20)
        Me.txtStepM4.TabIndex = 40
        Me.txtStepM4.Text = "100"
        Me.txtStepM4.Visible = False
        '
        'txtStepM3
        '
        Me.txtStepM3.Location = New System.Drawing.Point(270, 176)
        Me.txtStepM3.MaxLength = 4
        Me.txtStepM3.Name = "txtStepM3"
        Me.txtStepM3.Size = New System.Drawing.Size(44, 20)
        Me.txtStepM3.TabIndex = 39
        Me.txtStepM3.Text = "100"
        Me.txtStepM3.Visible = False
        '
        'txtStepM2
        '
        Me.txtStepM2.Location = New System.Drawing.Point(270, 152)
        Me.txtStepM2.MaxLength = 4
        Me.txtStepM2.Name = "txtStepM2"
        Me.txtStepM2.Size = New System.Drawing.Size(44, 20)
        Me.txtStepM2.TabIndex = 38
        Me.txtStepM2.Text = "100"
        Me.txtStepM2.Visible = False
        '
        'txtStepM1
        '
        Me.txtStepM1.Location = New System.Drawing.Point(115, 35)
        Me.txtStepM1.MaxLength = 4
        Me.txtStepM1.Name = "txtStepM1"
        Me.txtStepM1.Size = New System.Drawing.Size(44, 20)
        Me.txtStepM1.TabIndex = 37
        Me.txtStepM1.Text = "100"
        '
        'lblStep
        '
        Me.lblStep.Location = New System.Drawing.Point(113, 16)
        Me.lblStep.Name = "lblStep"
        Me.lblStep.Size = New System.Drawing.Size(46, 13)
        Me.lblStep.TabIndex = 36
        Me.lblStep.Text = "Step"
        Me.lblStep.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpStatus
        '
        Me.grpStatus.Controls.Add(Me.optRealTime)
        Me.grpStatus.Controls.Add(Me.optPosition)
        Me.grpStatus.Location = New System.Drawing.Point(6, 225)
        Me.grpStatus.Name = "grpStatus"
        Me.grpStatus.Size = New System.Drawing.Size(156, 69)
        Me.grpStatus.TabIndex = 41
        Me.grpStatus.TabStop = False
        Me.grpStatus.Text = "Status Info"
        '
        'grpAuto
        '
        Me.grpAuto.Controls.Add(Me.optManual)
        Me.grpAuto.Controls.Add(Me.optAuto)
        Me.grpAuto.Controls.Add(Me.lblStep)
        Me.grpAuto.Controls.Add(Me.txtStepM1)
        Me.grpAuto.Location = New System.Drawing.Point(166, 225)
        Me.grpAuto.Name = "grpAuto"
        Me.grpAuto.Size = New System.Drawing.Size(185, 70)
        Me.grpAuto.TabIndex = 42
        Me.grpAuto.TabStop = False
        Me.grpAuto.Text = "Short command"
        '
        'optManual
        '
        Me.optManual.AutoSize = True
        Me.optManual.Location = New System.Drawing.Point(20, 39)
        Me.optManual.Name = "optManual"
        Me.optManual.Size = New System.Drawing.Size(60, 17)
        Me.optManual.TabIndex = 26
        Me.optManual.Text = "Manual"
        Me.optManual.UseVisualStyleBackColor = True
        '
        'optAuto
        '
        Me.optAuto.AutoSize = True
        Me.optAuto.Checked = True
        Me.optAuto.Location = New System.Drawing.Point(20, 21)
        Me.optAuto.Name = "optAuto"
        Me.optAuto.Size = New System.Drawing.Size(47, 17)
        Me.optAuto.TabIndex = 25
        Me.optAuto.TabStop = True
        Me.optAuto.Text = "Auto"
        Me.optAuto.UseVisualStyleBackColor = True
        '
        'frmDF8RITCfg
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(353, 297)
        Me.Controls.Add(Me.grpAuto)
        Me.Controls.Add(Me.grpStatus)
        Me.Controls.Add(Me.txtStepM4)
        Me.Controls.Add(Me.txtStepM3)
        Me.Controls.Add(Me.txtStepM2)
        Me.Controls.Add(Me.lblInput)
        Me.Controls.Add(Me.chkInput)
        Me.Controls.Add(Me.lblEnable)
        Me.Controls.Add(Me.chkM4)
        Me.Controls.Add(Me.chkM2)
        Me.Controls.Add(Me.chkM1)
        Me.Controls.Add(Me.chkM3)
        Me.Controls.Add(Me.txtOpenM4)
        Me.Controls.Add(Me.txtTimeoutM4)
        Me.Controls.Add(Me.txtCloseM4)
        Me.Controls.Add(Me.lblMotor4)
        Me.Controls.Add(Me.txtOpenM3)
        Me.Controls.Add(Me.txtTimeoutM3)
        Me.Controls.Add(Me.txtCloseM3)
        Me.Controls.Add(Me.lblMotor3)
        Me.Controls.Add(Me.btnID)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnProgram)
        Me.Controls.Add(Me.btnClose)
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
        Me.Name = "frmDF8RITCfg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DF8RIT CONFIGURATION"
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
    Friend WithEvents optPosition As System.Windows.Forms.RadioButton
    Friend WithEvents optRealTime As System.Windows.Forms.RadioButton
    Friend WithEvents lblTimeout As System.Windows.Forms.Label
    Friend WithEvents txtTimeoutM1 As System.Windows.Forms.TextBox
    Friend WithEvents txtTimeoutM2 As System.Windows.Forms.TextBox
    Friend WithEvents txtOpenM3 As System.Windows.Forms.TextBox
    Friend WithEvents txtTimeoutM3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCloseM3 As System.Windows.Forms.TextBox
    Friend WithEvents lblMotor3 As System.Windows.Forms.Label
    Friend WithEvents txtOpenM4 As System.Windows.Forms.TextBox
    Friend WithEvents txtTimeoutM4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCloseM4 As System.Windows.Forms.TextBox
    Friend WithEvents lblMotor4 As System.Windows.Forms.Label
    Friend WithEvents chkM3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkM1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkM2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkM4 As System.Windows.Forms.CheckBox
    Friend WithEvents lblEnable As System.Windows.Forms.Label
    Friend WithEvents chkInput As System.Windows.Forms.CheckBox
    Friend WithEvents lblInput As System.Windows.Forms.Label
    Friend WithEvents txtStepM4 As System.Windows.Forms.TextBox
    Friend WithEvents txtStepM3 As System.Windows.Forms.TextBox
    Friend WithEvents txtStepM2 As System.Windows.Forms.TextBox
    Friend WithEvents txtStepM1 As System.Windows.Forms.TextBox
    Friend WithEvents lblStep As System.Windows.Forms.Label
    Friend WithEvents grpStatus As System.Windows.Forms.GroupBox
    Friend WithEvents grpAuto As System.Windows.Forms.GroupBox
    Friend WithEvents optManual As System.Windows.Forms.RadioButton
    Friend WithEvents optAuto As System.Windows.Forms.RadioButton
End Class
