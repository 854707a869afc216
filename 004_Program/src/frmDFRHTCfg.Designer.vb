<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDFRHTCfg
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
        Me.btnID = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.btnRead = New System.Windows.Forms.Button()
        Me.btnProgram = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.txtAdd = New System.Windows.Forms.TextBox()
        Me.lblAdd = New System.Windows.Forms.Label()
        Me.grpThreshold = New System.Windows.Forms.GroupBox()
        Me.txtHysteresis2 = New System.Windows.Forms.TextBox()
        Me.lblHysteresis2 = New System.Windows.Forms.Label()
        Me.txtThreshold2 = New System.Windows.Forms.TextBox()
        Me.txtHysteresis1 = New System.Windows.Forms.TextBox()
        Me.txtThreshold1 = New System.Windows.Forms.TextBox()
        Me.lblThreshold2 = New System.Windows.Forms.Label()
        Me.lblHysteresis1 = New System.Windows.Forms.Label()
        Me.lblThreshold1 = New System.Windows.Forms.Label()
        Me.grpCorrection = New System.Windows.Forms.GroupBox()
        Me.txtCorrection = New System.Windows.Forms.TextBox()
        Me.lblCorrection = New System.Windows.Forms.Label()
        Me.chkOutput = New System.Windows.Forms.CheckBox()
        Me.lblOutputs = New System.Windows.Forms.Label()
        Me.btnDefault = New System.Windows.Forms.Button()
        Me.grpThreshold.SuspendLayout()
        Me.grpCorrection.SuspendLayout()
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
        'grpThreshold
        '
        Me.grpThreshold.Controls.Add(Me.txtHysteresis2)
        Me.grpThreshold.Controls.Add(Me.lblHysteresis2)
        Me.grpThreshold.Controls.Add(Me.txtThreshold2)
        Me.grpThreshold.Controls.Add(Me.txtHysteresis1)
        Me.grpThreshold.Controls.Add(Me.txtThreshold1)
        Me.grpThreshold.Controls.Add(Me.lblThreshold2)
        Me.grpThreshold.Controls.Add(Me.lblHysteresis1)
        Me.grpThreshold.Controls.Add(Me.lblThreshold1)
        Me.grpThreshold.Location = New System.Drawing.Point(13, 93)
        Me.grpThreshold.Name = "grpThreshold"
        Me.grpThreshold.Size = New System.Drawing.Size(182, 109)
        Me.grpThreshold.TabIndex = 5
        Me.grpThreshold.TabStop = False
        Me.grpThreshold.Text = "Dew Point Thresholds"
        '
        'txtHysteresis2
        '
        Me.txtHysteresis2.Location = New System.Drawing.Point(121, 81)
        Me.txtHysteresis2.MaxLength = 4
        Me.txtHysteresis2.Name = "txtHysteresis2"
        Me.txtHysteresis2.Size = New System.Drawing.Size(44, 20)
        Me.txtHysteresis2.TabIndex = 7
        Me.txtHysteresis2.Text = "1,0"
        '
        'lblHysteresis2
        '
        Me.lblHysteresis2.AutoSize = True
        Me.lblHysteresis2.Location = New System.Drawing.Point(11, 83)
        Me.lblHysteresis2.Name = "lblHysteresis2"
        Me.lblHysteresis2.Size = New System.Drawing.Size(87, 13)
        Me.lblHysteresis2.TabIndex = 6
        Me.lblHysteresis2.Text = "Hysteresis 2: (°C)"
        '
        'txtThreshold2
        '
        Me.txtThreshold2.Location = New System.Drawing.Point(121, 59)
        Me.txtThreshold2.MaxLength = 4
        Me.txtThreshold2.Name = "txtThreshold2"
        Me.txtThreshold2.Size = New System.Drawing.Size(44, 20)
        Me.txtThreshold2.TabIndex = 5
        Me.txtThreshold2.Text = "18,0"
        '
        'txtHysteresis1
        '
        Me.txtHysteresis1.Location = New System.Drawing.Point(121, 37)
        Me.txtHysteresis1.MaxLength = 4
        Me.txtHysteresis1.Name = "txtHysteresis1"
        Me.txtHysteresis1.Size = New System.Drawing.Size(44, 20)
        Me.txtHysteresis1.TabIndex = 3
        Me.txtHysteresis1.Text = "1,0"
        '
        'txtThreshold1
        '
        Me.txtThreshold1.Location = New System.Drawing.Point(121, 15)
        Me.txtThreshold1.MaxLength = 4
        Me.txtThreshold1.Name = "txtThreshold1"
        Me.txtThreshold1.Size = New System.Drawing.Size(44, 20)
        Me.txtThreshold1.TabIndex = 1
        Me.txtThreshold1.Text = "14,0"
        '
        'lblThreshold2
        '
        Me.lblThreshold2.AutoSize = True
        Me.lblThreshold2.Location = New System.Drawing.Point(11, 61)
        Me.lblThreshold2.Name = "lblThreshold2"
        Me.lblThreshold2.Size = New System.Drawing.Size(86, 13)
        Me.lblThreshold2.TabIndex = 4
        Me.lblThreshold2.Text = "Threshold 2: (°C)"
        '
        'lblHysteresis1
        '
        Me.lblHysteresis1.AutoSize = True
        Me.lblHysteresis1.Location = New System.Drawing.Point(11, 39)
        Me.lblHysteresis1.Name = "lblHysteresis1"
        Me.lblHysteresis1.Size = New System.Drawing.Size(87, 13)
        Me.lblHysteresis1.TabIndex = 2
        Me.lblHysteresis1.Text = "Hysteresis 1: (°C)"
        '
        'lblThreshold1
        '
        Me.lblThreshold1.AutoSize = True
        Me.lblThreshold1.Location = New System.Drawing.Point(11, 17)
        Me.lblThreshold1.Name = "lblThreshold1"
        Me.lblThreshold1.Size = New System.Drawing.Size(86, 13)
        Me.lblThreshold1.TabIndex = 0
        Me.lblThreshold1.Text = "Threshold 1: (°C)"
        '
        'grpCorrection
        '
        Me.grpCorrection.Controls.Add(Me.txtCorrection)
        Me.grpCorrection.Controls.Add(Me.lblCorrection)
        Me.grpCorrection.Location = New System.Drawing.Point(13, 208)
        Me.grpCorrection.Name = "grpCorrection"
        Me.grpCorrection.Size = New System.Drawing.Size(270, 46)
        Me.grpCorrection.TabIndex = 6
        Me.grpCorrection.TabStop = False
        Me.grpCorrection.Text = "Temp Correction"
        '
        'txtCorrection
        '
        Me.txtCorrection.Location = New System.Drawing.Point(121, 15)
        Me.txtCorrection.MaxLength = 5
        Me.txtCorrection.Name = "txtCorrection"
        Me.txtCorrection.Size = New System.Drawing.Size(44, 20)
        Me.txtCorrection.TabIndex = 1
        Me.txtCorrection.Text = "0,0"
        '
        'lblCorrection
        '
        Me.lblCorrection.AutoSize = True
        Me.lblCorrection.Location = New System.Drawing.Point(11, 17)
        Me.lblCorrection.Name = "lblCorrection"
        Me.lblCorrection.Size = New System.Drawing.Size(58, 13)
        Me.lblCorrection.TabIndex = 0
        Me.lblCorrection.Text = "Offset (°C):"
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
        'frmDFRHTCfg
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(292, 263)
        Me.Controls.Add(Me.chkOutput)
        Me.Controls.Add(Me.grpCorrection)
        Me.Controls.Add(Me.grpThreshold)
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
        Me.Name = "frmDFRHTCfg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DFRHT CONFIGURATION"
        Me.TopMost = True
        Me.grpThreshold.ResumeLayout(False)
        Me.grpThreshold.PerformLayout()
        Me.grpCorrection.ResumeLayout(False)
        Me.grpCorrection.PerformLayout()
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
    Friend WithEvents grpThreshold As System.Windows.Forms.GroupBox
    Friend WithEvents txtThreshold2 As System.Windows.Forms.TextBox
    Friend WithEvents txtHysteresis1 As System.Windows.Forms.TextBox
    Friend WithEvents txtThreshold1 As System.Windows.Forms.TextBox
    Friend WithEvents lblThreshold2 As System.Windows.Forms.Label
    Friend WithEvents lblHysteresis1 As System.Windows.Forms.Label
    Friend WithEvents lblThreshold1 As System.Windows.Forms.Label
    Friend WithEvents grpCorrection As System.Windows.Forms.GroupBox
    Friend WithEvents txtCorrection As System.Windows.Forms.TextBox
    Friend WithEvents lblCorrection As System.Windows.Forms.Label
    Friend WithEvents chkOutput As System.Windows.Forms.CheckBox
    Friend WithEvents lblOutputs As System.Windows.Forms.Label
    Friend WithEvents btnDefault As System.Windows.Forms.Button
    Friend WithEvents txtHysteresis2 As System.Windows.Forms.TextBox
    Friend WithEvents lblHysteresis2 As System.Windows.Forms.Label
End Class
