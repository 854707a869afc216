<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddress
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
        Me.lblNew = New System.Windows.Forms.Label
        Me.lblOld = New System.Windows.Forms.Label
        Me.txtNew = New System.Windows.Forms.TextBox
        Me.txtOld = New System.Windows.Forms.TextBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnProgram = New System.Windows.Forms.Button
        Me.optDFIN = New System.Windows.Forms.RadioButton
        Me.optDFOUT = New System.Windows.Forms.RadioButton
        Me.optDFCL = New System.Windows.Forms.RadioButton
        Me.optDFCK = New System.Windows.Forms.RadioButton
        Me.optDFCC = New System.Windows.Forms.RadioButton
        Me.chkModify = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Location = New System.Drawing.Point(16, 14)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(296, 20)
        Me.lblStatus.TabIndex = 0
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNew
        '
        Me.lblNew.AutoSize = True
        Me.lblNew.Location = New System.Drawing.Point(18, 80)
        Me.lblNew.Name = "lblNew"
        Me.lblNew.Size = New System.Drawing.Size(73, 13)
        Me.lblNew.TabIndex = 3
        Me.lblNew.Text = "New Address:"
        '
        'lblOld
        '
        Me.lblOld.AutoSize = True
        Me.lblOld.Location = New System.Drawing.Point(18, 50)
        Me.lblOld.Name = "lblOld"
        Me.lblOld.Size = New System.Drawing.Size(67, 13)
        Me.lblOld.TabIndex = 1
        Me.lblOld.Text = "Old Address:"
        '
        'txtNew
        '
        Me.txtNew.Location = New System.Drawing.Point(130, 78)
        Me.txtNew.MaxLength = 3
        Me.txtNew.Name = "txtNew"
        Me.txtNew.Size = New System.Drawing.Size(44, 20)
        Me.txtNew.TabIndex = 4
        Me.txtNew.Text = "1"
        '
        'txtOld
        '
        Me.txtOld.Enabled = False
        Me.txtOld.Location = New System.Drawing.Point(130, 48)
        Me.txtOld.MaxLength = 3
        Me.txtOld.Name = "txtOld"
        Me.txtOld.Size = New System.Drawing.Size(44, 20)
        Me.txtOld.TabIndex = 2
        Me.txtOld.Text = "1"
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(114, 130)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 12
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnProgram
        '
        Me.btnProgram.Location = New System.Drawing.Point(28, 130)
        Me.btnProgram.Name = "btnProgram"
        Me.btnProgram.Size = New System.Drawing.Size(75, 25)
        Me.btnProgram.TabIndex = 11
        Me.btnProgram.Text = "&Program"
        Me.btnProgram.UseVisualStyleBackColor = True
        '
        'optDFIN
        '
        Me.optDFIN.AutoSize = True
        Me.optDFIN.Enabled = False
        Me.optDFIN.Location = New System.Drawing.Point(208, 74)
        Me.optDFIN.Name = "optDFIN"
        Me.optDFIN.Size = New System.Drawing.Size(85, 17)
        Me.optDFIN.TabIndex = 6
        Me.optDFIN.TabStop = True
        Me.optDFIN.Text = "Input (1-255)"
        Me.optDFIN.UseVisualStyleBackColor = True
        '
        'optDFOUT
        '
        Me.optDFOUT.AutoSize = True
        Me.optDFOUT.Enabled = False
        Me.optDFOUT.Location = New System.Drawing.Point(208, 94)
        Me.optDFOUT.Name = "optDFOUT"
        Me.optDFOUT.Size = New System.Drawing.Size(93, 17)
        Me.optDFOUT.TabIndex = 7
        Me.optDFOUT.TabStop = True
        Me.optDFOUT.Text = "Output (1-255)"
        Me.optDFOUT.UseVisualStyleBackColor = True
        '
        'optDFCL
        '
        Me.optDFCL.AutoSize = True
        Me.optDFCL.Enabled = False
        Me.optDFCL.Location = New System.Drawing.Point(208, 114)
        Me.optDFCL.Name = "optDFCL"
        Me.optDFCL.Size = New System.Drawing.Size(82, 17)
        Me.optDFCL.TabIndex = 8
        Me.optDFCL.TabStop = True
        Me.optDFCL.Text = "DFCL (1-15)"
        Me.optDFCL.UseVisualStyleBackColor = True
        '
        'optDFCK
        '
        Me.optDFCK.AutoSize = True
        Me.optDFCK.Enabled = False
        Me.optDFCK.Location = New System.Drawing.Point(208, 133)
        Me.optDFCK.Name = "optDFCK"
        Me.optDFCK.Size = New System.Drawing.Size(77, 17)
        Me.optDFCK.TabIndex = 9
        Me.optDFCK.TabStop = True
        Me.optDFCK.Text = "DFCK (1-8)"
        Me.optDFCK.UseVisualStyleBackColor = True
        '
        'optDFCC
        '
        Me.optDFCC.AutoSize = True
        Me.optDFCC.Location = New System.Drawing.Point(208, 152)
        Me.optDFCC.Name = "optDFCC"
        Me.optDFCC.Size = New System.Drawing.Size(77, 17)
        Me.optDFCC.TabIndex = 10
        Me.optDFCC.TabStop = True
        Me.optDFCC.Text = "DFCC (1-9)"
        Me.optDFCC.UseVisualStyleBackColor = True
        '
        'chkModify
        '
        Me.chkModify.AutoSize = True
        Me.chkModify.Location = New System.Drawing.Point(180, 48)
        Me.chkModify.Name = "chkModify"
        Me.chkModify.Size = New System.Drawing.Size(98, 17)
        Me.chkModify.TabIndex = 5
        Me.chkModify.Text = "Modify Address"
        Me.chkModify.UseVisualStyleBackColor = True
        '
        'frmAddress
        '
        Me.AcceptButton = Me.btnProgram
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(325, 180)
        Me.Controls.Add(Me.chkModify)
        Me.Controls.Add(Me.optDFCC)
        Me.Controls.Add(Me.optDFCK)
        Me.Controls.Add(Me.optDFCL)
        Me.Controls.Add(Me.optDFOUT)
        Me.Controls.Add(Me.optDFIN)
        Me.Controls.Add(Me.btnProgram)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtOld)
        Me.Controls.Add(Me.txtNew)
        Me.Controls.Add(Me.lblOld)
        Me.Controls.Add(Me.lblNew)
        Me.Controls.Add(Me.lblStatus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddress"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ADDRESS SETTING"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblNew As System.Windows.Forms.Label
    Friend WithEvents lblOld As System.Windows.Forms.Label
    Friend WithEvents txtNew As System.Windows.Forms.TextBox
    Friend WithEvents txtOld As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnProgram As System.Windows.Forms.Button
    Friend WithEvents optDFIN As System.Windows.Forms.RadioButton
    Friend WithEvents optDFOUT As System.Windows.Forms.RadioButton
    Friend WithEvents optDFCL As System.Windows.Forms.RadioButton
    Friend WithEvents optDFCK As System.Windows.Forms.RadioButton
    Friend WithEvents optDFCC As System.Windows.Forms.RadioButton
    Friend WithEvents chkModify As System.Windows.Forms.CheckBox
End Class
