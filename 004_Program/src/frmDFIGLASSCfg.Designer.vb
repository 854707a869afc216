<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDFIGLASSCfg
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
        Me.optBuzzerON = New System.Windows.Forms.RadioButton
        Me.optBuzzerBus = New System.Windows.Forms.RadioButton
        Me.lblAdd = New System.Windows.Forms.Label
        Me.txtAdd = New System.Windows.Forms.TextBox
        Me.btnID = New System.Windows.Forms.Button
        Me.lblStatus = New System.Windows.Forms.Label
        Me.btnRead = New System.Windows.Forms.Button
        Me.btnProgram = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.grpBuzzer = New System.Windows.Forms.GroupBox
        Me.optBuzzerOFF = New System.Windows.Forms.RadioButton
        Me.grpBacklight = New System.Windows.Forms.GroupBox
        Me.optBacklightBus = New System.Windows.Forms.RadioButton
        Me.optBacklightOFF = New System.Windows.Forms.RadioButton
        Me.optBacklightON = New System.Windows.Forms.RadioButton
        Me.grpDFIGLASS3 = New System.Windows.Forms.GroupBox
        Me.lblPWM1 = New System.Windows.Forms.Label
        Me.lblPWM0 = New System.Windows.Forms.Label
        Me.sldPWM1 = New System.Windows.Forms.TrackBar
        Me.sldPWM0 = New System.Windows.Forms.TrackBar
        Me.lblPWM = New System.Windows.Forms.Label
        Me.lblOffset = New System.Windows.Forms.Label
        Me.txtOffset = New System.Windows.Forms.TextBox
        Me.chkTemperature = New System.Windows.Forms.CheckBox
        Me.grpBuzzer.SuspendLayout()
        Me.grpBacklight.SuspendLayout()
        Me.grpDFIGLASS3.SuspendLayout()
        CType(Me.sldPWM1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sldPWM0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'optBuzzerON
        '
        Me.optBuzzerON.AutoSize = True
        Me.optBuzzerON.Location = New System.Drawing.Point(15, 38)
        Me.optBuzzerON.Name = "optBuzzerON"
        Me.optBuzzerON.Size = New System.Drawing.Size(100, 17)
        Me.optBuzzerON.TabIndex = 1
        Me.optBuzzerON.Text = "Always Enabled"
        Me.optBuzzerON.UseVisualStyleBackColor = True
        '
        'optBuzzerBus
        '
        Me.optBuzzerBus.AutoSize = True
        Me.optBuzzerBus.Location = New System.Drawing.Point(15, 56)
        Me.optBuzzerBus.Name = "optBuzzerBus"
        Me.optBuzzerBus.Size = New System.Drawing.Size(106, 17)
        Me.optBuzzerBus.TabIndex = 2
        Me.optBuzzerBus.Text = "Controlled by bus"
        Me.optBuzzerBus.UseVisualStyleBackColor = True
        '
        'lblAdd
        '
        Me.lblAdd.AutoSize = True
        Me.lblAdd.Location = New System.Drawing.Point(68, 47)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(86, 13)
        Me.lblAdd.TabIndex = 1
        Me.lblAdd.Text = "Module Address:"
        '
        'txtAdd
        '
        Me.txtAdd.Location = New System.Drawing.Point(190, 45)
        Me.txtAdd.MaxLength = 3
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.Size = New System.Drawing.Size(44, 20)
        Me.txtAdd.TabIndex = 2
        Me.txtAdd.Text = "1"
        '
        'btnID
        '
        Me.btnID.Location = New System.Drawing.Point(289, 64)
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
        Me.lblStatus.Size = New System.Drawing.Size(271, 20)
        Me.lblStatus.TabIndex = 0
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(289, 8)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(75, 25)
        Me.btnRead.TabIndex = 5
        Me.btnRead.Text = "&Read"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnProgram
        '
        Me.btnProgram.Location = New System.Drawing.Point(289, 36)
        Me.btnProgram.Name = "btnProgram"
        Me.btnProgram.Size = New System.Drawing.Size(75, 25)
        Me.btnProgram.TabIndex = 6
        Me.btnProgram.Text = "&Program"
        Me.btnProgram.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(289, 129)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'grpBuzzer
        '
        Me.grpBuzzer.Controls.Add(Me.optBuzzerBus)
        Me.grpBuzzer.Controls.Add(Me.optBuzzerOFF)
        Me.grpBuzzer.Controls.Add(Me.optBuzzerON)
        Me.grpBuzzer.Location = New System.Drawing.Point(12, 70)
        Me.grpBuzzer.Name = "grpBuzzer"
        Me.grpBuzzer.Size = New System.Drawing.Size(130, 86)
        Me.grpBuzzer.TabIndex = 3
        Me.grpBuzzer.TabStop = False
        Me.grpBuzzer.Text = "Buzzer"
        '
        'optBuzzerOFF
        '
        Me.optBuzzerOFF.AutoSize = True
        Me.optBuzzerOFF.Checked = True
        Me.optBuzzerOFF.Location = New System.Drawing.Point(15, 20)
        Me.optBuzzerOFF.Name = "optBuzzerOFF"
        Me.optBuzzerOFF.Size = New System.Drawing.Size(102, 17)
        Me.optBuzzerOFF.TabIndex = 0
        Me.optBuzzerOFF.TabStop = True
        Me.optBuzzerOFF.Text = "Always Disabled"
        Me.optBuzzerOFF.UseVisualStyleBackColor = True
        '
        'grpBacklight
        '
        Me.grpBacklight.Controls.Add(Me.optBacklightBus)
        Me.grpBacklight.Controls.Add(Me.optBacklightOFF)
        Me.grpBacklight.Controls.Add(Me.optBacklightON)
        Me.grpBacklight.Location = New System.Drawing.Point(150, 70)
        Me.grpBacklight.Name = "grpBacklight"
        Me.grpBacklight.Size = New System.Drawing.Size(133, 86)
        Me.grpBacklight.TabIndex = 4
        Me.grpBacklight.TabStop = False
        Me.grpBacklight.Text = "Backlight"
        '
        'optBacklightBus
        '
        Me.optBacklightBus.AutoSize = True
        Me.optBacklightBus.Location = New System.Drawing.Point(15, 56)
        Me.optBacklightBus.Name = "optBacklightBus"
        Me.optBacklightBus.Size = New System.Drawing.Size(106, 17)
        Me.optBacklightBus.TabIndex = 2
        Me.optBacklightBus.Text = "Controlled by bus"
        Me.optBacklightBus.UseVisualStyleBackColor = True
        '
        'optBacklightOFF
        '
        Me.optBacklightOFF.AutoSize = True
        Me.optBacklightOFF.Checked = True
        Me.optBacklightOFF.Location = New System.Drawing.Point(15, 20)
        Me.optBacklightOFF.Name = "optBacklightOFF"
        Me.optBacklightOFF.Size = New System.Drawing.Size(102, 17)
        Me.optBacklightOFF.TabIndex = 0
        Me.optBacklightOFF.TabStop = True
        Me.optBacklightOFF.Text = "Always Disabled"
        Me.optBacklightOFF.UseVisualStyleBackColor = True
        '
        'optBacklightON
        '
        Me.optBacklightON.AutoSize = True
        Me.optBacklightON.Location = New System.Drawing.Point(15, 38)
        Me.optBacklightON.Name = "optBacklightON"
        Me.optBacklightON.Size = New System.Drawing.Size(100, 17)
        Me.optBacklightON.TabIndex = 1
        Me.optBacklightON.Text = "Always Enabled"
        Me.optBacklightON.UseVisualStyleBackColor = True
        '
        'grpDFIGLASS3
        '
        Me.grpDFIGLASS3.Controls.Add(Me.lblPWM1)
        Me.grpDFIGLASS3.Controls.Add(Me.lblPWM0)
        Me.grpDFIGLASS3.Controls.Add(Me.sldPWM1)
        Me.grpDFIGLASS3.Controls.Add(Me.sldPWM0)
        Me.grpDFIGLASS3.Controls.Add(Me.lblPWM)
        Me.grpDFIGLASS3.Controls.Add(Me.lblOffset)
        Me.grpDFIGLASS3.Controls.Add(Me.txtOffset)
        Me.grpDFIGLASS3.Controls.Add(Me.chkTemperature)
        Me.grpDFIGLASS3.Location = New System.Drawing.Point(13, 159)
        Me.grpDFIGLASS3.Name = "grpDFIGLASS3"
        Me.grpDFIGLASS3.Size = New System.Drawing.Size(350, 123)
        Me.grpDFIGLASS3.TabIndex = 9
        Me.grpDFIGLASS3.TabStop = False
        Me.grpDFIGLASS3.Text = "Version 3"
        '
        'lblPWM1
        '
        Me.lblPWM1.Location = New System.Drawing.Point(40, 92)
        Me.lblPWM1.Name = "lblPWM1"
        Me.lblPWM1.Size = New System.Drawing.Size(72, 13)
        Me.lblPWM1.TabIndex = 11
        Me.lblPWM1.Text = "Notte:"
        Me.lblPWM1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPWM0
        '
        Me.lblPWM0.Location = New System.Drawing.Point(40, 51)
        Me.lblPWM0.Name = "lblPWM0"
        Me.lblPWM0.Size = New System.Drawing.Size(72, 13)
        Me.lblPWM0.TabIndex = 10
        Me.lblPWM0.Text = "Giorno:"
        Me.lblPWM0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'sldPWM1
        '
        Me.sldPWM1.LargeChange = 10
        Me.sldPWM1.Location = New System.Drawing.Point(119, 77)
        Me.sldPWM1.Maximum = MAXPWM
        Me.sldPWM1.Name = "sldPWM1"
        Me.sldPWM1.Size = New System.Drawing.Size(MAXPWM, 45)
        Me.sldPWM1.TabIndex = 9
        Me.sldPWM1.TickFrequency = 50
        Me.sldPWM1.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.sldPWM1.Value = 50
        '
        'sldPWM0
        '
        Me.sldPWM0.LargeChange = 10
        Me.sldPWM0.Location = New System.Drawing.Point(119, 38)
        Me.sldPWM0.Maximum = MAXPWM
        Me.sldPWM0.Name = "sldPWM0"
        Me.sldPWM0.Size = New System.Drawing.Size(MAXPWM, 45)
        Me.sldPWM0.TabIndex = 8
        Me.sldPWM0.TickFrequency = 50
        Me.sldPWM0.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.sldPWM0.Value = MAXPWM
        '
        'lblPWM
        '
        Me.lblPWM.AutoSize = True
        Me.lblPWM.Location = New System.Drawing.Point(8, 71)
        Me.lblPWM.Name = "lblPWM"
        Me.lblPWM.Size = New System.Drawing.Size(54, 13)
        Me.lblPWM.TabIndex = 7
        Me.lblPWM.Text = "Backlight:"
        '
        'lblOffset
        '
        Me.lblOffset.Location = New System.Drawing.Point(195, 21)
        Me.lblOffset.Name = "lblOffset"
        Me.lblOffset.Size = New System.Drawing.Size(66, 13)
        Me.lblOffset.TabIndex = 7
        Me.lblOffset.Text = "Offset:"
        Me.lblOffset.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOffset
        '
        Me.txtOffset.Location = New System.Drawing.Point(264, 18)
        Me.txtOffset.MaxLength = 5
        Me.txtOffset.Name = "txtOffset"
        Me.txtOffset.Size = New System.Drawing.Size(44, 20)
        Me.txtOffset.TabIndex = 6
        Me.txtOffset.Text = "0"
        '
        'chkTemperature
        '
        Me.chkTemperature.AutoSize = True
        Me.chkTemperature.Location = New System.Drawing.Point(9, 19)
        Me.chkTemperature.Name = "chkTemperature"
        Me.chkTemperature.Size = New System.Drawing.Size(153, 17)
        Me.chkTemperature.TabIndex = 0
        Me.chkTemperature.Text = "Enable Temperature Probe"
        Me.chkTemperature.UseVisualStyleBackColor = True
        '
        'frmDFIGLASSCfg
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(370, 287)
        Me.Controls.Add(Me.grpDFIGLASS3)
        Me.Controls.Add(Me.grpBacklight)
        Me.Controls.Add(Me.grpBuzzer)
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
        Me.Name = "frmDFIGLASSCfg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DFIGLASS CONFIGURATION"
        Me.TopMost = True
        Me.grpBuzzer.ResumeLayout(False)
        Me.grpBuzzer.PerformLayout()
        Me.grpBacklight.ResumeLayout(False)
        Me.grpBacklight.PerformLayout()
        Me.grpDFIGLASS3.ResumeLayout(False)
        Me.grpDFIGLASS3.PerformLayout()
        CType(Me.sldPWM1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sldPWM0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents optBuzzerON As System.Windows.Forms.RadioButton
    Friend WithEvents optBuzzerBus As System.Windows.Forms.RadioButton
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents txtAdd As System.Windows.Forms.TextBox
    Friend WithEvents btnID As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents btnProgram As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents grpBuzzer As System.Windows.Forms.GroupBox
    Friend WithEvents optBuzzerOFF As System.Windows.Forms.RadioButton
    Friend WithEvents grpBacklight As System.Windows.Forms.GroupBox
    Friend WithEvents optBacklightBus As System.Windows.Forms.RadioButton
    Friend WithEvents optBacklightOFF As System.Windows.Forms.RadioButton
    Friend WithEvents optBacklightON As System.Windows.Forms.RadioButton
    Friend WithEvents grpDFIGLASS3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkTemperature As System.Windows.Forms.CheckBox
    Friend WithEvents txtOffset As System.Windows.Forms.TextBox
    Friend WithEvents sldPWM0 As System.Windows.Forms.TrackBar
    Friend WithEvents lblPWM As System.Windows.Forms.Label
    Friend WithEvents lblOffset As System.Windows.Forms.Label
    Friend WithEvents lblPWM1 As System.Windows.Forms.Label
    Friend WithEvents lblPWM0 As System.Windows.Forms.Label
    Friend WithEvents sldPWM1 As System.Windows.Forms.TrackBar
End Class
