<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDFLS20Cfg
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
        Me.lblStatus = New System.Windows.Forms.Label
        Me.txtAdd = New System.Windows.Forms.TextBox
        Me.lblAdd = New System.Windows.Forms.Label
        Me.btnID = New System.Windows.Forms.Button
        Me.btnRead = New System.Windows.Forms.Button
        Me.btnProgram = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnDefault = New System.Windows.Forms.Button
        Me.chkPIR = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkNC2 = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkNC1 = New System.Windows.Forms.CheckBox
        Me.lblUMDelay = New System.Windows.Forms.Label
        Me.txtDelay = New System.Windows.Forms.TextBox
        Me.lblDelay = New System.Windows.Forms.Label
        Me.chkOutput = New System.Windows.Forms.CheckBox
        Me.grpParam = New System.Windows.Forms.GroupBox
        Me.lblDeadZoneZero = New System.Windows.Forms.Label
        Me.txtDeadZoneZero = New System.Windows.Forms.TextBox
        Me.lblUMTs = New System.Windows.Forms.Label
        Me.lblTpid = New System.Windows.Forms.Label
        Me.lblDeadZone = New System.Windows.Forms.Label
        Me.lblKiFineZone = New System.Windows.Forms.Label
        Me.txtTpid = New System.Windows.Forms.TextBox
        Me.lblKiFine = New System.Windows.Forms.Label
        Me.txtDeadZone = New System.Windows.Forms.TextBox
        Me.lblKi = New System.Windows.Forms.Label
        Me.txtKiFineZone = New System.Windows.Forms.TextBox
        Me.txtKiFine = New System.Windows.Forms.TextBox
        Me.txtKi = New System.Windows.Forms.TextBox
        Me.grpInput = New System.Windows.Forms.GroupBox
        Me.grpParam.SuspendLayout()
        Me.grpInput.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Location = New System.Drawing.Point(12, 9)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(246, 20)
        Me.lblStatus.TabIndex = 0
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAdd
        '
        Me.txtAdd.Location = New System.Drawing.Point(122, 39)
        Me.txtAdd.MaxLength = 3
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.Size = New System.Drawing.Size(38, 20)
        Me.txtAdd.TabIndex = 2
        Me.txtAdd.Text = "1"
        '
        'lblAdd
        '
        Me.lblAdd.Location = New System.Drawing.Point(12, 41)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(108, 13)
        Me.lblAdd.TabIndex = 1
        Me.lblAdd.Text = "Module Address:"
        Me.lblAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnID
        '
        Me.btnID.Location = New System.Drawing.Point(271, 71)
        Me.btnID.Name = "btnID"
        Me.btnID.Size = New System.Drawing.Size(75, 25)
        Me.btnID.TabIndex = 8
        Me.btnID.Text = "&ID && Ver."
        Me.btnID.UseVisualStyleBackColor = True
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(271, 15)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(75, 25)
        Me.btnRead.TabIndex = 6
        Me.btnRead.Text = "&Read"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnProgram
        '
        Me.btnProgram.Location = New System.Drawing.Point(271, 43)
        Me.btnProgram.Name = "btnProgram"
        Me.btnProgram.Size = New System.Drawing.Size(75, 25)
        Me.btnProgram.TabIndex = 7
        Me.btnProgram.Text = "&Program"
        Me.btnProgram.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(271, 156)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 10
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnDefault
        '
        Me.btnDefault.Location = New System.Drawing.Point(271, 114)
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.Size = New System.Drawing.Size(75, 25)
        Me.btnDefault.TabIndex = 9
        Me.btnDefault.Text = "&Default"
        Me.btnDefault.UseVisualStyleBackColor = True
        '
        'chkPIR
        '
        Me.chkPIR.AutoSize = True
        Me.chkPIR.Location = New System.Drawing.Point(185, 77)
        Me.chkPIR.Name = "chkPIR"
        Me.chkPIR.Size = New System.Drawing.Size(40, 17)
        Me.chkPIR.TabIndex = 7
        Me.chkPIR.Text = "SP"
        Me.chkPIR.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(20, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 20)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "IN2"
        '
        'chkNC2
        '
        Me.chkNC2.AutoSize = True
        Me.chkNC2.Location = New System.Drawing.Point(60, 77)
        Me.chkNC2.Name = "chkNC2"
        Me.chkNC2.Size = New System.Drawing.Size(101, 17)
        Me.chkNC2.TabIndex = 6
        Me.chkNC2.Text = "Normally Closed"
        Me.chkNC2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "IN1"
        '
        'chkNC1
        '
        Me.chkNC1.AutoSize = True
        Me.chkNC1.Location = New System.Drawing.Point(60, 54)
        Me.chkNC1.Name = "chkNC1"
        Me.chkNC1.Size = New System.Drawing.Size(101, 17)
        Me.chkNC1.TabIndex = 4
        Me.chkNC1.Text = "Normally Closed"
        Me.chkNC1.UseVisualStyleBackColor = True
        '
        'lblUMDelay
        '
        Me.lblUMDelay.Location = New System.Drawing.Point(216, 21)
        Me.lblUMDelay.Name = "lblUMDelay"
        Me.lblUMDelay.Size = New System.Drawing.Size(26, 20)
        Me.lblUMDelay.TabIndex = 2
        Me.lblUMDelay.Text = "sec"
        '
        'txtDelay
        '
        Me.txtDelay.Location = New System.Drawing.Point(160, 19)
        Me.txtDelay.MaxLength = 4
        Me.txtDelay.Name = "txtDelay"
        Me.txtDelay.Size = New System.Drawing.Size(50, 20)
        Me.txtDelay.TabIndex = 1
        Me.txtDelay.Text = "360"
        '
        'lblDelay
        '
        Me.lblDelay.Location = New System.Drawing.Point(20, 22)
        Me.lblDelay.Name = "lblDelay"
        Me.lblDelay.Size = New System.Drawing.Size(45, 20)
        Me.lblDelay.TabIndex = 0
        Me.lblDelay.Text = "Delay"
        '
        'chkOutput
        '
        Me.chkOutput.AutoSize = True
        Me.chkOutput.Checked = True
        Me.chkOutput.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOutput.Location = New System.Drawing.Point(70, 68)
        Me.chkOutput.Name = "chkOutput"
        Me.chkOutput.Size = New System.Drawing.Size(53, 17)
        Me.chkOutput.TabIndex = 3
        Me.chkOutput.Text = "&Smart"
        Me.chkOutput.UseVisualStyleBackColor = True
        '
        'grpParam
        '
        Me.grpParam.Controls.Add(Me.lblDeadZoneZero)
        Me.grpParam.Controls.Add(Me.txtDeadZoneZero)
        Me.grpParam.Controls.Add(Me.lblUMTs)
        Me.grpParam.Controls.Add(Me.lblTpid)
        Me.grpParam.Controls.Add(Me.lblDeadZone)
        Me.grpParam.Controls.Add(Me.lblKiFineZone)
        Me.grpParam.Controls.Add(Me.txtTpid)
        Me.grpParam.Controls.Add(Me.lblKiFine)
        Me.grpParam.Controls.Add(Me.txtDeadZone)
        Me.grpParam.Controls.Add(Me.lblKi)
        Me.grpParam.Controls.Add(Me.txtKiFineZone)
        Me.grpParam.Controls.Add(Me.txtKiFine)
        Me.grpParam.Controls.Add(Me.txtKi)
        Me.grpParam.Location = New System.Drawing.Point(12, 90)
        Me.grpParam.Name = "grpParam"
        Me.grpParam.Size = New System.Drawing.Size(245, 160)
        Me.grpParam.TabIndex = 4
        Me.grpParam.TabStop = False
        Me.grpParam.Text = "Regulation Parameters"
        '
        'lblDeadZoneZero
        '
        Me.lblDeadZoneZero.Location = New System.Drawing.Point(20, 106)
        Me.lblDeadZoneZero.Name = "lblDeadZoneZero"
        Me.lblDeadZoneZero.Size = New System.Drawing.Size(135, 14)
        Me.lblDeadZoneZero.TabIndex = 8
        Me.lblDeadZoneZero.Text = "Dead Band at Zero (DBZ)"
        '
        'txtDeadZoneZero
        '
        Me.txtDeadZoneZero.Location = New System.Drawing.Point(160, 103)
        Me.txtDeadZoneZero.Name = "txtDeadZoneZero"
        Me.txtDeadZoneZero.Size = New System.Drawing.Size(50, 20)
        Me.txtDeadZoneZero.TabIndex = 9
        Me.txtDeadZoneZero.Text = "40"
        '
        'lblUMTs
        '
        Me.lblUMTs.Location = New System.Drawing.Point(216, 127)
        Me.lblUMTs.Name = "lblUMTs"
        Me.lblUMTs.Size = New System.Drawing.Size(26, 17)
        Me.lblUMTs.TabIndex = 12
        Me.lblUMTs.Text = "sec"
        '
        'lblTpid
        '
        Me.lblTpid.Location = New System.Drawing.Point(20, 128)
        Me.lblTpid.Name = "lblTpid"
        Me.lblTpid.Size = New System.Drawing.Size(135, 14)
        Me.lblTpid.TabIndex = 10
        Me.lblTpid.Text = "Ts PID"
        '
        'lblDeadZone
        '
        Me.lblDeadZone.Location = New System.Drawing.Point(20, 85)
        Me.lblDeadZone.Name = "lblDeadZone"
        Me.lblDeadZone.Size = New System.Drawing.Size(135, 14)
        Me.lblDeadZone.TabIndex = 6
        Me.lblDeadZone.Text = "Dead Band (DB)"
        '
        'lblKiFineZone
        '
        Me.lblKiFineZone.Location = New System.Drawing.Point(20, 64)
        Me.lblKiFineZone.Name = "lblKiFineZone"
        Me.lblKiFineZone.Size = New System.Drawing.Size(135, 14)
        Me.lblKiFineZone.TabIndex = 4
        Me.lblKiFineZone.Text = "Ki Fine Zone Width"
        '
        'txtTpid
        '
        Me.txtTpid.Location = New System.Drawing.Point(160, 125)
        Me.txtTpid.Name = "txtTpid"
        Me.txtTpid.Size = New System.Drawing.Size(50, 20)
        Me.txtTpid.TabIndex = 11
        Me.txtTpid.Text = "2"
        '
        'lblKiFine
        '
        Me.lblKiFine.Location = New System.Drawing.Point(20, 43)
        Me.lblKiFine.Name = "lblKiFine"
        Me.lblKiFine.Size = New System.Drawing.Size(135, 14)
        Me.lblKiFine.TabIndex = 2
        Me.lblKiFine.Text = "Ki Fine"
        '
        'txtDeadZone
        '
        Me.txtDeadZone.Location = New System.Drawing.Point(160, 82)
        Me.txtDeadZone.Name = "txtDeadZone"
        Me.txtDeadZone.Size = New System.Drawing.Size(50, 20)
        Me.txtDeadZone.TabIndex = 7
        Me.txtDeadZone.Text = "4"
        '
        'lblKi
        '
        Me.lblKi.Location = New System.Drawing.Point(20, 22)
        Me.lblKi.Name = "lblKi"
        Me.lblKi.Size = New System.Drawing.Size(135, 14)
        Me.lblKi.TabIndex = 0
        Me.lblKi.Text = "Ki"
        '
        'txtKiFineZone
        '
        Me.txtKiFineZone.Location = New System.Drawing.Point(160, 61)
        Me.txtKiFineZone.Name = "txtKiFineZone"
        Me.txtKiFineZone.Size = New System.Drawing.Size(50, 20)
        Me.txtKiFineZone.TabIndex = 5
        Me.txtKiFineZone.Text = "40"
        '
        'txtKiFine
        '
        Me.txtKiFine.Location = New System.Drawing.Point(160, 40)
        Me.txtKiFine.Name = "txtKiFine"
        Me.txtKiFine.Size = New System.Drawing.Size(50, 20)
        Me.txtKiFine.TabIndex = 3
        Me.txtKiFine.Text = "0.015"
        '
        'txtKi
        '
        Me.txtKi.Location = New System.Drawing.Point(160, 19)
        Me.txtKi.Name = "txtKi"
        Me.txtKi.Size = New System.Drawing.Size(50, 20)
        Me.txtKi.TabIndex = 1
        Me.txtKi.Text = "0.039"
        '
        'grpInput
        '
        Me.grpInput.Controls.Add(Me.txtDelay)
        Me.grpInput.Controls.Add(Me.lblDelay)
        Me.grpInput.Controls.Add(Me.lblUMDelay)
        Me.grpInput.Controls.Add(Me.chkPIR)
        Me.grpInput.Controls.Add(Me.chkNC1)
        Me.grpInput.Controls.Add(Me.Label2)
        Me.grpInput.Controls.Add(Me.Label1)
        Me.grpInput.Controls.Add(Me.chkNC2)
        Me.grpInput.Location = New System.Drawing.Point(11, 256)
        Me.grpInput.Name = "grpInput"
        Me.grpInput.Size = New System.Drawing.Size(245, 110)
        Me.grpInput.TabIndex = 5
        Me.grpInput.TabStop = False
        Me.grpInput.Text = "Inputs Settings"
        '
        'frmDFLS20Cfg
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(351, 370)
        Me.Controls.Add(Me.grpInput)
        Me.Controls.Add(Me.grpParam)
        Me.Controls.Add(Me.chkOutput)
        Me.Controls.Add(Me.btnDefault)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnID)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnProgram)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.lblAdd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDFLS20Cfg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DFLS CONFIGURATION"
        Me.TopMost = True
        Me.grpParam.ResumeLayout(False)
        Me.grpParam.PerformLayout()
        Me.grpInput.ResumeLayout(False)
        Me.grpInput.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents txtAdd As System.Windows.Forms.TextBox
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents btnID As System.Windows.Forms.Button
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents btnProgram As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnDefault As System.Windows.Forms.Button
    Friend WithEvents chkPIR As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkNC2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkNC1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblUMDelay As System.Windows.Forms.Label
    Friend WithEvents txtDelay As System.Windows.Forms.TextBox
    Friend WithEvents lblDelay As System.Windows.Forms.Label
    Friend WithEvents chkOutput As System.Windows.Forms.CheckBox
    Friend WithEvents grpParam As System.Windows.Forms.GroupBox
    Friend WithEvents lblUMTs As System.Windows.Forms.Label
    Friend WithEvents lblTpid As System.Windows.Forms.Label
    Friend WithEvents lblDeadZone As System.Windows.Forms.Label
    Friend WithEvents lblKiFineZone As System.Windows.Forms.Label
    Friend WithEvents txtTpid As System.Windows.Forms.TextBox
    Friend WithEvents lblKiFine As System.Windows.Forms.Label
    Friend WithEvents txtDeadZone As System.Windows.Forms.TextBox
    Friend WithEvents lblKi As System.Windows.Forms.Label
    Friend WithEvents txtKiFineZone As System.Windows.Forms.TextBox
    Friend WithEvents txtKiFine As System.Windows.Forms.TextBox
    Friend WithEvents txtKi As System.Windows.Forms.TextBox
    Friend WithEvents grpInput As System.Windows.Forms.GroupBox
    Friend WithEvents lblDeadZoneZero As System.Windows.Forms.Label
    Friend WithEvents txtDeadZoneZero As System.Windows.Forms.TextBox
End Class
