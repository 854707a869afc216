<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDFTSCfg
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
        Me.lblInputs = New System.Windows.Forms.Label
        Me.clbInputs = New System.Windows.Forms.CheckedListBox
        Me.lblOutputs = New System.Windows.Forms.Label
        Me.clbOutputs = New System.Windows.Forms.CheckedListBox
        Me.btnRead = New System.Windows.Forms.Button
        Me.btnProgram = New System.Windows.Forms.Button
        Me.btnReset = New System.Windows.Forms.Button
        Me.btnReadEqu = New System.Windows.Forms.Button
        Me.btnWriteEqu = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblStatus = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblInputs
        '
        Me.lblInputs.AutoSize = True
        Me.lblInputs.Location = New System.Drawing.Point(5, 5)
        Me.lblInputs.Name = "lblInputs"
        Me.lblInputs.Size = New System.Drawing.Size(120, 13)
        Me.lblInputs.TabIndex = 0
        Me.lblInputs.Text = "Inputs"
        '
        'clbInputs
        '
        Me.clbInputs.CheckOnClick = True
        Me.clbInputs.FormattingEnabled = True
        Me.clbInputs.Location = New System.Drawing.Point(5, 20)
        Me.clbInputs.Name = "clbInputs"
        Me.clbInputs.Size = New System.Drawing.Size(120, 260)
        Me.clbInputs.TabIndex = 1
        '
        'lblOutputs
        '
        Me.lblOutputs.AutoSize = True
        Me.lblOutputs.Location = New System.Drawing.Point(130, 5)
        Me.lblOutputs.Name = "lblOutputs"
        Me.lblOutputs.Size = New System.Drawing.Size(120, 13)
        Me.lblOutputs.TabIndex = 2
        Me.lblOutputs.Text = "Outputs"
        '
        'clbOutputs
        '
        Me.clbOutputs.CheckOnClick = True
        Me.clbOutputs.FormattingEnabled = True
        Me.clbOutputs.Location = New System.Drawing.Point(130, 20)
        Me.clbOutputs.Name = "clbOutputs"
        Me.clbOutputs.Size = New System.Drawing.Size(120, 260)
        Me.clbOutputs.TabIndex = 3
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(255, 20)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(75, 25)
        Me.btnRead.TabIndex = 4
        Me.btnRead.Text = "&Read"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnProgram
        '
        Me.btnProgram.Location = New System.Drawing.Point(255, 45)
        Me.btnProgram.Name = "btnProgram"
        Me.btnProgram.Size = New System.Drawing.Size(75, 25)
        Me.btnProgram.TabIndex = 5
        Me.btnProgram.Text = "&Program"
        Me.btnProgram.UseVisualStyleBackColor = True
        '
        'btnReset
        '
        Me.btnReset.Location = New System.Drawing.Point(255, 70)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(75, 25)
        Me.btnReset.TabIndex = 6
        Me.btnReset.Text = "R&eset"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'btnReadEqu
        '
        Me.btnReadEqu.Location = New System.Drawing.Point(255, 105)
        Me.btnReadEqu.Name = "btnReadEqu"
        Me.btnReadEqu.Size = New System.Drawing.Size(75, 25)
        Me.btnReadEqu.TabIndex = 7
        Me.btnReadEqu.Text = "&From Equ"
        Me.btnReadEqu.UseVisualStyleBackColor = True
        '
        'btnWriteEqu
        '
        Me.btnWriteEqu.Location = New System.Drawing.Point(255, 130)
        Me.btnWriteEqu.Name = "btnWriteEqu"
        Me.btnWriteEqu.Size = New System.Drawing.Size(75, 25)
        Me.btnWriteEqu.TabIndex = 8
        Me.btnWriteEqu.Text = "&To Equ"
        Me.btnWriteEqu.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(255, 255)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatus.Location = New System.Drawing.Point(5, 285)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(325, 19)
        Me.lblStatus.TabIndex = 10
        '
        'frmDFTSCfg
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(335, 309)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnWriteEqu)
        Me.Controls.Add(Me.btnReadEqu)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.btnProgram)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.clbOutputs)
        Me.Controls.Add(Me.lblOutputs)
        Me.Controls.Add(Me.clbInputs)
        Me.Controls.Add(Me.lblInputs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDFTSCfg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DFTS"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblInputs As System.Windows.Forms.Label
    Friend WithEvents clbInputs As System.Windows.Forms.CheckedListBox
    Friend WithEvents lblOutputs As System.Windows.Forms.Label
    Friend WithEvents clbOutputs As System.Windows.Forms.CheckedListBox
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents btnProgram As System.Windows.Forms.Button
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents btnReadEqu As System.Windows.Forms.Button
    Friend WithEvents btnWriteEqu As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
End Class
