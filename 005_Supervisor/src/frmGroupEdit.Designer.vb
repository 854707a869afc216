<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGroupEdit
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
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.txtAddressIn = New System.Windows.Forms.TextBox()
        Me.txtAddressOut = New System.Windows.Forms.TextBox()
        Me.lblInput = New System.Windows.Forms.Label()
        Me.lblOutput = New System.Windows.Forms.Label()
        Me.cmbMODxx = New System.Windows.Forms.ComboBox()
        Me.grpOption = New System.Windows.Forms.GroupBox()
        Me.chkSmart = New System.Windows.Forms.CheckBox()
        Me.chkCT = New System.Windows.Forms.CheckBox()
        Me.chkT = New System.Windows.Forms.CheckBox()
        Me.chkS4 = New System.Windows.Forms.CheckBox()
        Me.chkS3 = New System.Windows.Forms.CheckBox()
        Me.chkS2 = New System.Windows.Forms.CheckBox()
        Me.chkS1 = New System.Windows.Forms.CheckBox()
        Me.txtOptI = New System.Windows.Forms.TextBox()
        Me.txtOptO = New System.Windows.Forms.TextBox()
        Me.lblBase = New System.Windows.Forms.Label()
        Me.lblNum = New System.Windows.Forms.Label()
        Me.chkIn = New System.Windows.Forms.CheckBox()
        Me.chkOut = New System.Windows.Forms.CheckBox()
        Me.grpOption.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(333, 112)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.TabIndex = 13
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(333, 84)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 25)
        Me.btnOK.TabIndex = 12
        Me.btnOK.Text = "&Ok"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'txtAddressIn
        '
        Me.txtAddressIn.Location = New System.Drawing.Point(272, 20)
        Me.txtAddressIn.MaxLength = 3
        Me.txtAddressIn.Name = "txtAddressIn"
        Me.txtAddressIn.Size = New System.Drawing.Size(40, 20)
        Me.txtAddressIn.TabIndex = 4
        Me.txtAddressIn.Text = "1"
        '
        'txtAddressOut
        '
        Me.txtAddressOut.Location = New System.Drawing.Point(272, 43)
        Me.txtAddressOut.MaxLength = 3
        Me.txtAddressOut.Name = "txtAddressOut"
        Me.txtAddressOut.Size = New System.Drawing.Size(40, 20)
        Me.txtAddressOut.TabIndex = 6
        Me.txtAddressOut.Text = "1"
        '
        'lblInput
        '
        Me.lblInput.Location = New System.Drawing.Point(206, 23)
        Me.lblInput.Name = "lblInput"
        Me.lblInput.Size = New System.Drawing.Size(60, 13)
        Me.lblInput.TabIndex = 3
        Me.lblInput.Text = "Input"
        Me.lblInput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOutput
        '
        Me.lblOutput.Location = New System.Drawing.Point(206, 46)
        Me.lblOutput.Name = "lblOutput"
        Me.lblOutput.Size = New System.Drawing.Size(60, 13)
        Me.lblOutput.TabIndex = 5
        Me.lblOutput.Text = "Output"
        Me.lblOutput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbMODxx
        '
        Me.cmbMODxx.FormattingEnabled = True
        Me.cmbMODxx.Location = New System.Drawing.Point(24, 30)
        Me.cmbMODxx.Name = "cmbMODxx"
        Me.cmbMODxx.Size = New System.Drawing.Size(156, 21)
        Me.cmbMODxx.Sorted = True
        Me.cmbMODxx.TabIndex = 0
        '
        'grpOption
        '
        Me.grpOption.Controls.Add(Me.chkSmart)
        Me.grpOption.Controls.Add(Me.chkCT)
        Me.grpOption.Controls.Add(Me.chkT)
        Me.grpOption.Controls.Add(Me.chkS4)
        Me.grpOption.Controls.Add(Me.chkS3)
        Me.grpOption.Controls.Add(Me.chkS2)
        Me.grpOption.Controls.Add(Me.chkS1)
        Me.grpOption.Location = New System.Drawing.Point(24, 76)
        Me.grpOption.Name = "grpOption"
        Me.grpOption.Size = New System.Drawing.Size(287, 61)
        Me.grpOption.TabIndex = 11
        Me.grpOption.TabStop = False
        '
        'chkSmart
        '
        Me.chkSmart.AutoSize = True
        Me.chkSmart.Location = New System.Drawing.Point(150, 38)
        Me.chkSmart.Name = "chkSmart"
        Me.chkSmart.Size = New System.Drawing.Size(53, 17)
        Me.chkSmart.TabIndex = 6
        Me.chkSmart.Text = "Smart"
        Me.chkSmart.UseVisualStyleBackColor = True
        '
        'chkCT
        '
        Me.chkCT.AutoSize = True
        Me.chkCT.Location = New System.Drawing.Point(80, 38)
        Me.chkCT.Name = "chkCT"
        Me.chkCT.Size = New System.Drawing.Size(40, 17)
        Me.chkCT.TabIndex = 5
        Me.chkCT.Text = "CT"
        Me.chkCT.UseVisualStyleBackColor = True
        '
        'chkT
        '
        Me.chkT.AutoSize = True
        Me.chkT.Location = New System.Drawing.Point(10, 38)
        Me.chkT.Name = "chkT"
        Me.chkT.Size = New System.Drawing.Size(33, 17)
        Me.chkT.TabIndex = 4
        Me.chkT.Text = "T"
        Me.chkT.UseVisualStyleBackColor = True
        '
        'chkS4
        '
        Me.chkS4.AutoSize = True
        Me.chkS4.Location = New System.Drawing.Point(220, 12)
        Me.chkS4.Name = "chkS4"
        Me.chkS4.Size = New System.Drawing.Size(33, 17)
        Me.chkS4.TabIndex = 3
        Me.chkS4.Text = "S"
        Me.chkS4.UseVisualStyleBackColor = True
        '
        'chkS3
        '
        Me.chkS3.AutoSize = True
        Me.chkS3.Location = New System.Drawing.Point(150, 12)
        Me.chkS3.Name = "chkS3"
        Me.chkS3.Size = New System.Drawing.Size(33, 17)
        Me.chkS3.TabIndex = 2
        Me.chkS3.Text = "S"
        Me.chkS3.UseVisualStyleBackColor = True
        '
        'chkS2
        '
        Me.chkS2.AutoSize = True
        Me.chkS2.Location = New System.Drawing.Point(80, 12)
        Me.chkS2.Name = "chkS2"
        Me.chkS2.Size = New System.Drawing.Size(33, 17)
        Me.chkS2.TabIndex = 1
        Me.chkS2.Text = "S"
        Me.chkS2.UseVisualStyleBackColor = True
        '
        'chkS1
        '
        Me.chkS1.AutoSize = True
        Me.chkS1.Location = New System.Drawing.Point(10, 12)
        Me.chkS1.Name = "chkS1"
        Me.chkS1.Size = New System.Drawing.Size(33, 17)
        Me.chkS1.TabIndex = 0
        Me.chkS1.Text = "S"
        Me.chkS1.UseVisualStyleBackColor = True
        '
        'txtOptI
        '
        Me.txtOptI.Location = New System.Drawing.Point(336, 20)
        Me.txtOptI.MaxLength = 3
        Me.txtOptI.Name = "txtOptI"
        Me.txtOptI.Size = New System.Drawing.Size(40, 20)
        Me.txtOptI.TabIndex = 7
        Me.txtOptI.Text = "1"
        '
        'txtOptO
        '
        Me.txtOptO.Location = New System.Drawing.Point(336, 43)
        Me.txtOptO.MaxLength = 3
        Me.txtOptO.Name = "txtOptO"
        Me.txtOptO.Size = New System.Drawing.Size(40, 20)
        Me.txtOptO.TabIndex = 9
        Me.txtOptO.Text = "1"
        '
        'lblBase
        '
        Me.lblBase.Location = New System.Drawing.Point(269, 4)
        Me.lblBase.Name = "lblBase"
        Me.lblBase.Size = New System.Drawing.Size(60, 13)
        Me.lblBase.TabIndex = 1
        Me.lblBase.Text = "Base Add."
        Me.lblBase.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNum
        '
        Me.lblNum.Location = New System.Drawing.Point(333, 4)
        Me.lblNum.Name = "lblNum"
        Me.lblNum.Size = New System.Drawing.Size(60, 13)
        Me.lblNum.TabIndex = 2
        Me.lblNum.Text = "Num. Add."
        Me.lblNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkIn
        '
        Me.chkIn.AutoSize = True
        Me.chkIn.Location = New System.Drawing.Point(382, 22)
        Me.chkIn.Name = "chkIn"
        Me.chkIn.Size = New System.Drawing.Size(35, 17)
        Me.chkIn.TabIndex = 8
        Me.chkIn.Text = "In"
        Me.chkIn.UseVisualStyleBackColor = True
        '
        'chkOut
        '
        Me.chkOut.AutoSize = True
        Me.chkOut.Location = New System.Drawing.Point(382, 45)
        Me.chkOut.Name = "chkOut"
        Me.chkOut.Size = New System.Drawing.Size(43, 17)
        Me.chkOut.TabIndex = 10
        Me.chkOut.Text = "Out"
        Me.chkOut.UseVisualStyleBackColor = True
        '
        'frmGroupEdit
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(424, 151)
        Me.Controls.Add(Me.chkOut)
        Me.Controls.Add(Me.chkIn)
        Me.Controls.Add(Me.lblNum)
        Me.Controls.Add(Me.lblBase)
        Me.Controls.Add(Me.txtOptO)
        Me.Controls.Add(Me.txtOptI)
        Me.Controls.Add(Me.grpOption)
        Me.Controls.Add(Me.cmbMODxx)
        Me.Controls.Add(Me.lblOutput)
        Me.Controls.Add(Me.lblInput)
        Me.Controls.Add(Me.txtAddressOut)
        Me.Controls.Add(Me.txtAddressIn)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmGroupEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Module"
        Me.grpOption.ResumeLayout(False)
        Me.grpOption.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents txtAddressIn As System.Windows.Forms.TextBox
    Friend WithEvents txtAddressOut As System.Windows.Forms.TextBox
    Friend WithEvents lblInput As System.Windows.Forms.Label
    Friend WithEvents lblOutput As System.Windows.Forms.Label
    Friend WithEvents grpOption As System.Windows.Forms.GroupBox
    Friend WithEvents chkS2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkS1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtOptI As System.Windows.Forms.TextBox
    Friend WithEvents chkS4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkS3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCT As System.Windows.Forms.CheckBox
    Friend WithEvents chkT As System.Windows.Forms.CheckBox
    Friend WithEvents cmbMODxx As System.Windows.Forms.ComboBox
    Friend WithEvents txtOptO As System.Windows.Forms.TextBox
    Friend WithEvents lblBase As System.Windows.Forms.Label
    Friend WithEvents lblNum As System.Windows.Forms.Label
    Friend WithEvents chkSmart As System.Windows.Forms.CheckBox
    Friend WithEvents chkIn As System.Windows.Forms.CheckBox
    Friend WithEvents chkOut As System.Windows.Forms.CheckBox
End Class
