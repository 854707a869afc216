<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDFAICfg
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
        Me.grpIn1 = New System.Windows.Forms.GroupBox
        Me.opt10V1 = New System.Windows.Forms.RadioButton
        Me.opt5V1 = New System.Windows.Forms.RadioButton
        Me.grpIn2 = New System.Windows.Forms.GroupBox
        Me.opt10V2 = New System.Windows.Forms.RadioButton
        Me.opt5V2 = New System.Windows.Forms.RadioButton
        Me.btnID = New System.Windows.Forms.Button
        Me.lblStatus = New System.Windows.Forms.Label
        Me.btnRead = New System.Windows.Forms.Button
        Me.btnProgram = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.grpIn1.SuspendLayout()
        Me.grpIn2.SuspendLayout()
        Me.SuspendLayout()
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
        'lblAdd
        '
        Me.lblAdd.AutoSize = True
        Me.lblAdd.Location = New System.Drawing.Point(20, 48)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(86, 13)
        Me.lblAdd.TabIndex = 1
        Me.lblAdd.Text = "Module Address:"
        '
        'grpIn1
        '
        Me.grpIn1.Controls.Add(Me.opt10V1)
        Me.grpIn1.Controls.Add(Me.opt5V1)
        Me.grpIn1.Location = New System.Drawing.Point(22, 71)
        Me.grpIn1.Name = "grpIn1"
        Me.grpIn1.Size = New System.Drawing.Size(81, 53)
        Me.grpIn1.TabIndex = 3
        Me.grpIn1.TabStop = False
        Me.grpIn1.Text = "Input 1"
        '
        'opt10V1
        '
        Me.opt10V1.AutoSize = True
        Me.opt10V1.Checked = True
        Me.opt10V1.Location = New System.Drawing.Point(12, 32)
        Me.opt10V1.Name = "opt10V1"
        Me.opt10V1.Size = New System.Drawing.Size(56, 17)
        Me.opt10V1.TabIndex = 1
        Me.opt10V1.TabStop = True
        Me.opt10V1.Text = "0÷10V"
        Me.opt10V1.UseVisualStyleBackColor = True
        '
        'opt5V1
        '
        Me.opt5V1.AutoSize = True
        Me.opt5V1.Location = New System.Drawing.Point(12, 16)
        Me.opt5V1.Name = "opt5V1"
        Me.opt5V1.Size = New System.Drawing.Size(50, 17)
        Me.opt5V1.TabIndex = 0
        Me.opt5V1.Text = "0÷5V"
        Me.opt5V1.UseVisualStyleBackColor = True
        '
        'grpIn2
        '
        Me.grpIn2.Controls.Add(Me.opt10V2)
        Me.grpIn2.Controls.Add(Me.opt5V2)
        Me.grpIn2.Location = New System.Drawing.Point(106, 71)
        Me.grpIn2.Name = "grpIn2"
        Me.grpIn2.Size = New System.Drawing.Size(81, 53)
        Me.grpIn2.TabIndex = 4
        Me.grpIn2.TabStop = False
        Me.grpIn2.Text = "Input 2"
        '
        'opt10V2
        '
        Me.opt10V2.AutoSize = True
        Me.opt10V2.Checked = True
        Me.opt10V2.Location = New System.Drawing.Point(12, 32)
        Me.opt10V2.Name = "opt10V2"
        Me.opt10V2.Size = New System.Drawing.Size(56, 17)
        Me.opt10V2.TabIndex = 1
        Me.opt10V2.TabStop = True
        Me.opt10V2.Text = "0÷10V"
        Me.opt10V2.UseVisualStyleBackColor = True
        '
        'opt5V2
        '
        Me.opt5V2.AutoSize = True
        Me.opt5V2.Location = New System.Drawing.Point(12, 16)
        Me.opt5V2.Name = "opt5V2"
        Me.opt5V2.Size = New System.Drawing.Size(50, 17)
        Me.opt5V2.TabIndex = 0
        Me.opt5V2.Text = "0÷5V"
        Me.opt5V2.UseVisualStyleBackColor = True
        '
        'btnID
        '
        Me.btnID.Location = New System.Drawing.Point(209, 67)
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
        Me.lblStatus.Size = New System.Drawing.Size(193, 20)
        Me.lblStatus.TabIndex = 0
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(209, 11)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(75, 25)
        Me.btnRead.TabIndex = 5
        Me.btnRead.Text = "&Read"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnProgram
        '
        Me.btnProgram.Location = New System.Drawing.Point(209, 39)
        Me.btnProgram.Name = "btnProgram"
        Me.btnProgram.Size = New System.Drawing.Size(75, 25)
        Me.btnProgram.TabIndex = 6
        Me.btnProgram.Text = "&Program"
        Me.btnProgram.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(209, 95)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmDFAICfg
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(288, 126)
        Me.Controls.Add(Me.btnID)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnProgram)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.grpIn2)
        Me.Controls.Add(Me.grpIn1)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.lblAdd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDFAICfg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DFAI CONFIGURATION"
        Me.TopMost = True
        Me.grpIn1.ResumeLayout(False)
        Me.grpIn1.PerformLayout()
        Me.grpIn2.ResumeLayout(False)
        Me.grpIn2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtAdd As System.Windows.Forms.TextBox
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents grpIn1 As System.Windows.Forms.GroupBox
    Friend WithEvents opt10V1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt5V1 As System.Windows.Forms.RadioButton
    Friend WithEvents grpIn2 As System.Windows.Forms.GroupBox
    Friend WithEvents opt10V2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt5V2 As System.Windows.Forms.RadioButton
    Friend WithEvents btnID As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents btnProgram As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
