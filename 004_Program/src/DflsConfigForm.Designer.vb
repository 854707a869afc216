<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DflsConfigForm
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
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtDelay = New System.Windows.Forms.TextBox
        Me.lblDelay = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Location = New System.Drawing.Point(12, 9)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(190, 20)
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
        Me.btnID.Location = New System.Drawing.Point(208, 67)
        Me.btnID.Name = "btnID"
        Me.btnID.Size = New System.Drawing.Size(75, 25)
        Me.btnID.TabIndex = 13
        Me.btnID.Text = "&ID && Ver."
        Me.btnID.UseVisualStyleBackColor = True
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(208, 11)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(75, 25)
        Me.btnRead.TabIndex = 11
        Me.btnRead.Text = "&Read"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnProgram
        '
        Me.btnProgram.Location = New System.Drawing.Point(208, 39)
        Me.btnProgram.Name = "btnProgram"
        Me.btnProgram.Size = New System.Drawing.Size(75, 25)
        Me.btnProgram.TabIndex = 12
        Me.btnProgram.Text = "&Program"
        Me.btnProgram.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(208, 152)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 15
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnDefault
        '
        Me.btnDefault.Location = New System.Drawing.Point(208, 110)
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.Size = New System.Drawing.Size(75, 25)
        Me.btnDefault.TabIndex = 14
        Me.btnDefault.Text = "&Default"
        Me.btnDefault.UseVisualStyleBackColor = True
        '
        'chkPIR
        '
        Me.chkPIR.AutoSize = True
        Me.chkPIR.Location = New System.Drawing.Point(54, 168)
        Me.chkPIR.Name = "chkPIR"
        Me.chkPIR.Size = New System.Drawing.Size(44, 17)
        Me.chkPIR.TabIndex = 10
        Me.chkPIR.Text = "PIR"
        Me.chkPIR.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 157)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 20)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "IN2"
        '
        'chkNC2
        '
        Me.chkNC2.AutoSize = True
        Me.chkNC2.Location = New System.Drawing.Point(54, 145)
        Me.chkNC2.Name = "chkNC2"
        Me.chkNC2.Size = New System.Drawing.Size(101, 17)
        Me.chkNC2.TabIndex = 9
        Me.chkNC2.Text = "Normally Closed"
        Me.chkNC2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 110)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 20)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "IN1"
        '
        'chkNC1
        '
        Me.chkNC1.AutoSize = True
        Me.chkNC1.Location = New System.Drawing.Point(54, 109)
        Me.chkNC1.Name = "chkNC1"
        Me.chkNC1.Size = New System.Drawing.Size(101, 17)
        Me.chkNC1.TabIndex = 7
        Me.chkNC1.Text = "Normally Closed"
        Me.chkNC1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(123, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 20)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "sec"
        '
        'txtDelay
        '
        Me.txtDelay.Location = New System.Drawing.Point(64, 77)
        Me.txtDelay.MaxLength = 4
        Me.txtDelay.Name = "txtDelay"
        Me.txtDelay.Size = New System.Drawing.Size(50, 20)
        Me.txtDelay.TabIndex = 4
        Me.txtDelay.Text = "360"
        '
        'lblDelay
        '
        Me.lblDelay.Location = New System.Drawing.Point(12, 80)
        Me.lblDelay.Name = "lblDelay"
        Me.lblDelay.Size = New System.Drawing.Size(45, 20)
        Me.lblDelay.TabIndex = 3
        Me.lblDelay.Text = "Delay"
        '
        'DflsConfigForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(292, 193)
        Me.Controls.Add(Me.chkPIR)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.chkNC2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkNC1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtDelay)
        Me.Controls.Add(Me.lblDelay)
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
        Me.Name = "DflsConfigForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DFLS CONFIGURATION"
        Me.TopMost = True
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
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtDelay As System.Windows.Forms.TextBox
    Friend WithEvents lblDelay As System.Windows.Forms.Label
End Class
