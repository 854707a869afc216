<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDFMETEOCfg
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
        Me.btnID = New System.Windows.Forms.Button
        Me.lblStatus = New System.Windows.Forms.Label
        Me.btnRead = New System.Windows.Forms.Button
        Me.btnProgram = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.txtAdd = New System.Windows.Forms.TextBox
        Me.lblAdd = New System.Windows.Forms.Label
        Me.grpTimes = New System.Windows.Forms.GroupBox
        Me.txtWindSpeedTime = New System.Windows.Forms.TextBox
        Me.txtBrightnessTime = New System.Windows.Forms.TextBox
        Me.txtTemperatureTime = New System.Windows.Forms.TextBox
        Me.lblWindSpeedTime = New System.Windows.Forms.Label
        Me.lblBrightnessTime = New System.Windows.Forms.Label
        Me.lblTemperatureTime = New System.Windows.Forms.Label
        Me.grpSetpoints = New System.Windows.Forms.GroupBox
        Me.chkWindSpeed = New System.Windows.Forms.CheckBox
        Me.chkBrightness = New System.Windows.Forms.CheckBox
        Me.chkTemperature = New System.Windows.Forms.CheckBox
        Me.txtWindSpeedSet = New System.Windows.Forms.TextBox
        Me.txtBrightnessSet = New System.Windows.Forms.TextBox
        Me.txtTemperatureSet = New System.Windows.Forms.TextBox
        Me.lblWindSpeedSet = New System.Windows.Forms.Label
        Me.lblBrightnessSet = New System.Windows.Forms.Label
        Me.lblTemperatureSet = New System.Windows.Forms.Label
        Me.chkOutput = New System.Windows.Forms.CheckBox
        Me.lblOutputs = New System.Windows.Forms.Label
        Me.btnDefault = New System.Windows.Forms.Button
        Me.grpTimes.SuspendLayout()
        Me.grpSetpoints.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnID
        '
        Me.btnID.Location = New System.Drawing.Point(208, 67)
        Me.btnID.Name = "btnID"
        Me.btnID.Size = New System.Drawing.Size(75, 25)
        Me.btnID.TabIndex = 9
        Me.btnID.Text = "&ID && Ver."
        Me.btnID.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Location = New System.Drawing.Point(9, 10)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(193, 20)
        Me.lblStatus.TabIndex = 0
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(208, 11)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(75, 25)
        Me.btnRead.TabIndex = 7
        Me.btnRead.Text = "&Read"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnProgram
        '
        Me.btnProgram.Location = New System.Drawing.Point(208, 39)
        Me.btnProgram.Name = "btnProgram"
        Me.btnProgram.Size = New System.Drawing.Size(75, 25)
        Me.btnProgram.TabIndex = 8
        Me.btnProgram.Text = "&Program"
        Me.btnProgram.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(208, 152)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 11
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'txtAdd
        '
        Me.txtAdd.Location = New System.Drawing.Point(134, 46)
        Me.txtAdd.MaxLength = 3
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.Size = New System.Drawing.Size(44, 20)
        Me.txtAdd.TabIndex = 2
        Me.txtAdd.Text = "1"
        '
        'lblAdd
        '
        Me.lblAdd.AutoSize = True
        Me.lblAdd.Location = New System.Drawing.Point(19, 48)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(86, 13)
        Me.lblAdd.TabIndex = 1
        Me.lblAdd.Text = "Module Address:"
        '
        'grpTimes
        '
        Me.grpTimes.Controls.Add(Me.txtWindSpeedTime)
        Me.grpTimes.Controls.Add(Me.txtBrightnessTime)
        Me.grpTimes.Controls.Add(Me.txtTemperatureTime)
        Me.grpTimes.Controls.Add(Me.lblWindSpeedTime)
        Me.grpTimes.Controls.Add(Me.lblBrightnessTime)
        Me.grpTimes.Controls.Add(Me.lblTemperatureTime)
        Me.grpTimes.Location = New System.Drawing.Point(13, 93)
        Me.grpTimes.Name = "grpTimes"
        Me.grpTimes.Size = New System.Drawing.Size(182, 88)
        Me.grpTimes.TabIndex = 5
        Me.grpTimes.TabStop = False
        Me.grpTimes.Text = "Masking Times"
        '
        'txtWindSpeedTime
        '
        Me.txtWindSpeedTime.Location = New System.Drawing.Point(121, 59)
        Me.txtWindSpeedTime.MaxLength = 3
        Me.txtWindSpeedTime.Name = "txtWindSpeedTime"
        Me.txtWindSpeedTime.Size = New System.Drawing.Size(44, 20)
        Me.txtWindSpeedTime.TabIndex = 5
        Me.txtWindSpeedTime.Text = "60"
        '
        'txtBrightnessTime
        '
        Me.txtBrightnessTime.Location = New System.Drawing.Point(121, 37)
        Me.txtBrightnessTime.MaxLength = 3
        Me.txtBrightnessTime.Name = "txtBrightnessTime"
        Me.txtBrightnessTime.Size = New System.Drawing.Size(44, 20)
        Me.txtBrightnessTime.TabIndex = 3
        Me.txtBrightnessTime.Text = "15"
        '
        'txtTemperatureTime
        '
        Me.txtTemperatureTime.Location = New System.Drawing.Point(121, 15)
        Me.txtTemperatureTime.MaxLength = 3
        Me.txtTemperatureTime.Name = "txtTemperatureTime"
        Me.txtTemperatureTime.Size = New System.Drawing.Size(44, 20)
        Me.txtTemperatureTime.TabIndex = 1
        Me.txtTemperatureTime.Text = "0"
        '
        'lblWindSpeedTime
        '
        Me.lblWindSpeedTime.AutoSize = True
        Me.lblWindSpeedTime.Location = New System.Drawing.Point(11, 61)
        Me.lblWindSpeedTime.Name = "lblWindSpeedTime"
        Me.lblWindSpeedTime.Size = New System.Drawing.Size(69, 13)
        Me.lblWindSpeedTime.TabIndex = 4
        Me.lblWindSpeedTime.Text = "Wind Speed:"
        '
        'lblBrightnessTime
        '
        Me.lblBrightnessTime.AutoSize = True
        Me.lblBrightnessTime.Location = New System.Drawing.Point(11, 39)
        Me.lblBrightnessTime.Name = "lblBrightnessTime"
        Me.lblBrightnessTime.Size = New System.Drawing.Size(59, 13)
        Me.lblBrightnessTime.TabIndex = 2
        Me.lblBrightnessTime.Text = "Brightness:"
        '
        'lblTemperatureTime
        '
        Me.lblTemperatureTime.AutoSize = True
        Me.lblTemperatureTime.Location = New System.Drawing.Point(11, 17)
        Me.lblTemperatureTime.Name = "lblTemperatureTime"
        Me.lblTemperatureTime.Size = New System.Drawing.Size(70, 13)
        Me.lblTemperatureTime.TabIndex = 0
        Me.lblTemperatureTime.Text = "Temperature:"
        '
        'grpSetpoints
        '
        Me.grpSetpoints.Controls.Add(Me.chkWindSpeed)
        Me.grpSetpoints.Controls.Add(Me.chkBrightness)
        Me.grpSetpoints.Controls.Add(Me.chkTemperature)
        Me.grpSetpoints.Controls.Add(Me.txtWindSpeedSet)
        Me.grpSetpoints.Controls.Add(Me.txtBrightnessSet)
        Me.grpSetpoints.Controls.Add(Me.txtTemperatureSet)
        Me.grpSetpoints.Controls.Add(Me.lblWindSpeedSet)
        Me.grpSetpoints.Controls.Add(Me.lblBrightnessSet)
        Me.grpSetpoints.Controls.Add(Me.lblTemperatureSet)
        Me.grpSetpoints.Location = New System.Drawing.Point(13, 183)
        Me.grpSetpoints.Name = "grpSetpoints"
        Me.grpSetpoints.Size = New System.Drawing.Size(270, 88)
        Me.grpSetpoints.TabIndex = 6
        Me.grpSetpoints.TabStop = False
        Me.grpSetpoints.Text = "Setpoints"
        '
        'chkWindSpeed
        '
        Me.chkWindSpeed.AutoSize = True
        Me.chkWindSpeed.Location = New System.Drawing.Point(186, 62)
        Me.chkWindSpeed.Name = "chkWindSpeed"
        Me.chkWindSpeed.Size = New System.Drawing.Size(51, 17)
        Me.chkWindSpeed.TabIndex = 8
        Me.chkWindSpeed.Text = "Fixed"
        Me.chkWindSpeed.UseVisualStyleBackColor = True
        '
        'chkBrightness
        '
        Me.chkBrightness.AutoSize = True
        Me.chkBrightness.Location = New System.Drawing.Point(186, 40)
        Me.chkBrightness.Name = "chkBrightness"
        Me.chkBrightness.Size = New System.Drawing.Size(51, 17)
        Me.chkBrightness.TabIndex = 5
        Me.chkBrightness.Text = "Fixed"
        Me.chkBrightness.UseVisualStyleBackColor = True
        '
        'chkTemperature
        '
        Me.chkTemperature.AutoSize = True
        Me.chkTemperature.Location = New System.Drawing.Point(186, 18)
        Me.chkTemperature.Name = "chkTemperature"
        Me.chkTemperature.Size = New System.Drawing.Size(51, 17)
        Me.chkTemperature.TabIndex = 2
        Me.chkTemperature.Text = "Fixed"
        Me.chkTemperature.UseVisualStyleBackColor = True
        '
        'txtWindSpeedSet
        '
        Me.txtWindSpeedSet.Location = New System.Drawing.Point(121, 59)
        Me.txtWindSpeedSet.MaxLength = 6
        Me.txtWindSpeedSet.Name = "txtWindSpeedSet"
        Me.txtWindSpeedSet.Size = New System.Drawing.Size(44, 20)
        Me.txtWindSpeedSet.TabIndex = 7
        Me.txtWindSpeedSet.Text = "60"
        '
        'txtBrightnessSet
        '
        Me.txtBrightnessSet.Location = New System.Drawing.Point(121, 37)
        Me.txtBrightnessSet.MaxLength = 5
        Me.txtBrightnessSet.Name = "txtBrightnessSet"
        Me.txtBrightnessSet.Size = New System.Drawing.Size(44, 20)
        Me.txtBrightnessSet.TabIndex = 4
        Me.txtBrightnessSet.Text = "15"
        '
        'txtTemperatureSet
        '
        Me.txtTemperatureSet.Location = New System.Drawing.Point(121, 15)
        Me.txtTemperatureSet.MaxLength = 7
        Me.txtTemperatureSet.Name = "txtTemperatureSet"
        Me.txtTemperatureSet.Size = New System.Drawing.Size(44, 20)
        Me.txtTemperatureSet.TabIndex = 1
        Me.txtTemperatureSet.Text = "0"
        '
        'lblWindSpeedSet
        '
        Me.lblWindSpeedSet.AutoSize = True
        Me.lblWindSpeedSet.Location = New System.Drawing.Point(11, 61)
        Me.lblWindSpeedSet.Name = "lblWindSpeedSet"
        Me.lblWindSpeedSet.Size = New System.Drawing.Size(69, 13)
        Me.lblWindSpeedSet.TabIndex = 6
        Me.lblWindSpeedSet.Text = "Wind Speed:"
        '
        'lblBrightnessSet
        '
        Me.lblBrightnessSet.AutoSize = True
        Me.lblBrightnessSet.Location = New System.Drawing.Point(11, 39)
        Me.lblBrightnessSet.Name = "lblBrightnessSet"
        Me.lblBrightnessSet.Size = New System.Drawing.Size(59, 13)
        Me.lblBrightnessSet.TabIndex = 3
        Me.lblBrightnessSet.Text = "Brightness:"
        '
        'lblTemperatureSet
        '
        Me.lblTemperatureSet.AutoSize = True
        Me.lblTemperatureSet.Location = New System.Drawing.Point(11, 17)
        Me.lblTemperatureSet.Name = "lblTemperatureSet"
        Me.lblTemperatureSet.Size = New System.Drawing.Size(70, 13)
        Me.lblTemperatureSet.TabIndex = 0
        Me.lblTemperatureSet.Text = "Temperature:"
        '
        'chkOutput
        '
        Me.chkOutput.AutoSize = True
        Me.chkOutput.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOutput.Location = New System.Drawing.Point(155, 71)
        Me.chkOutput.Name = "chkOutput"
        Me.chkOutput.Size = New System.Drawing.Size(15, 14)
        Me.chkOutput.TabIndex = 4
        Me.chkOutput.UseVisualStyleBackColor = True
        '
        'lblOutputs
        '
        Me.lblOutputs.AutoSize = True
        Me.lblOutputs.Location = New System.Drawing.Point(19, 70)
        Me.lblOutputs.Name = "lblOutputs"
        Me.lblOutputs.Size = New System.Drawing.Size(94, 13)
        Me.lblOutputs.TabIndex = 3
        Me.lblOutputs.Text = "Output Addresses:"
        '
        'btnDefault
        '
        Me.btnDefault.Location = New System.Drawing.Point(208, 110)
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.Size = New System.Drawing.Size(75, 25)
        Me.btnDefault.TabIndex = 10
        Me.btnDefault.Text = "&Default"
        Me.btnDefault.UseVisualStyleBackColor = True
        '
        'frmDFMETEOCfg
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(292, 278)
        Me.Controls.Add(Me.chkOutput)
        Me.Controls.Add(Me.grpSetpoints)
        Me.Controls.Add(Me.grpTimes)
        Me.Controls.Add(Me.btnDefault)
        Me.Controls.Add(Me.btnID)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnProgram)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.lblOutputs)
        Me.Controls.Add(Me.lblAdd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDFMETEOCfg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DFMETEO CONFIGURATION"
        Me.TopMost = True
        Me.grpTimes.ResumeLayout(False)
        Me.grpTimes.PerformLayout()
        Me.grpSetpoints.ResumeLayout(False)
        Me.grpSetpoints.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnID As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents btnProgram As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtAdd As System.Windows.Forms.TextBox
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents grpTimes As System.Windows.Forms.GroupBox
    Friend WithEvents txtWindSpeedTime As System.Windows.Forms.TextBox
    Friend WithEvents txtBrightnessTime As System.Windows.Forms.TextBox
    Friend WithEvents txtTemperatureTime As System.Windows.Forms.TextBox
    Friend WithEvents lblWindSpeedTime As System.Windows.Forms.Label
    Friend WithEvents lblBrightnessTime As System.Windows.Forms.Label
    Friend WithEvents lblTemperatureTime As System.Windows.Forms.Label
    Friend WithEvents grpSetpoints As System.Windows.Forms.GroupBox
    Friend WithEvents txtWindSpeedSet As System.Windows.Forms.TextBox
    Friend WithEvents txtBrightnessSet As System.Windows.Forms.TextBox
    Friend WithEvents txtTemperatureSet As System.Windows.Forms.TextBox
    Friend WithEvents lblWindSpeedSet As System.Windows.Forms.Label
    Friend WithEvents lblBrightnessSet As System.Windows.Forms.Label
    Friend WithEvents lblTemperatureSet As System.Windows.Forms.Label
    Friend WithEvents chkOutput As System.Windows.Forms.CheckBox
    Friend WithEvents chkWindSpeed As System.Windows.Forms.CheckBox
    Friend WithEvents chkBrightness As System.Windows.Forms.CheckBox
    Friend WithEvents chkTemperature As System.Windows.Forms.CheckBox
    Friend WithEvents lblOutputs As System.Windows.Forms.Label
    Friend WithEvents btnDefault As System.Windows.Forms.Button
End Class
