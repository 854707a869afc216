<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDFDMCfg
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
        Me.txtNum = New System.Windows.Forms.TextBox()
        Me.lblNum = New System.Windows.Forms.Label()
        Me.txtAdd = New System.Windows.Forms.TextBox()
        Me.lblAdd = New System.Windows.Forms.Label()
        Me.chkMulti = New System.Windows.Forms.CheckBox()
        Me.txtMin = New System.Windows.Forms.TextBox()
        Me.lblMin = New System.Windows.Forms.Label()
        Me.txtRamp = New System.Windows.Forms.TextBox()
        Me.lblRamp = New System.Windows.Forms.Label()
        Me.txtOneTouch = New System.Windows.Forms.TextBox()
        Me.lblOneTouch = New System.Windows.Forms.Label()
        Me.txtMax = New System.Windows.Forms.TextBox()
        Me.lblMax = New System.Windows.Forms.Label()
        Me.btnID = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.btnRead = New System.Windows.Forms.Button()
        Me.btnProgram = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.chkInfo = New System.Windows.Forms.CheckBox()
        Me.chkRealTime = New System.Windows.Forms.CheckBox()
        Me.grpTable = New System.Windows.Forms.GroupBox()
        Me.optNoTable = New System.Windows.Forms.RadioButton()
        Me.optTable = New System.Windows.Forms.RadioButton()
        Me.chkInput = New System.Windows.Forms.CheckBox()
        Me.grpTable.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtNum
        '
        Me.txtNum.Location = New System.Drawing.Point(142, 71)
        Me.txtNum.MaxLength = 3
        Me.txtNum.Name = "txtNum"
        Me.txtNum.Size = New System.Drawing.Size(44, 20)
        Me.txtNum.TabIndex = 4
        Me.txtNum.Text = "1"
        '
        'lblNum
        '
        Me.lblNum.AutoSize = True
        Me.lblNum.Location = New System.Drawing.Point(20, 73)
        Me.lblNum.Name = "lblNum"
        Me.lblNum.Size = New System.Drawing.Size(82, 13)
        Me.lblNum.TabIndex = 3
        Me.lblNum.Text = "No. of Modules:"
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
        'chkMulti
        '
        Me.chkMulti.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMulti.Location = New System.Drawing.Point(18, 99)
        Me.chkMulti.Name = "chkMulti"
        Me.chkMulti.Size = New System.Drawing.Size(170, 17)
        Me.chkMulti.TabIndex = 5
        Me.chkMulti.Text = "Enable Multi Programming"
        Me.chkMulti.UseVisualStyleBackColor = True
        '
        'txtMin
        '
        Me.txtMin.Location = New System.Drawing.Point(211, 151)
        Me.txtMin.MaxLength = 3
        Me.txtMin.Name = "txtMin"
        Me.txtMin.Size = New System.Drawing.Size(44, 20)
        Me.txtMin.TabIndex = 9
        Me.txtMin.Text = "5"
        '
        'lblMin
        '
        Me.lblMin.AutoSize = True
        Me.lblMin.Location = New System.Drawing.Point(20, 153)
        Me.lblMin.Name = "lblMin"
        Me.lblMin.Size = New System.Drawing.Size(51, 13)
        Me.lblMin.TabIndex = 8
        Me.lblMin.Text = "Minimum:"
        '
        'txtRamp
        '
        Me.txtRamp.Location = New System.Drawing.Point(211, 129)
        Me.txtRamp.MaxLength = 3
        Me.txtRamp.Name = "txtRamp"
        Me.txtRamp.Size = New System.Drawing.Size(44, 20)
        Me.txtRamp.TabIndex = 7
        Me.txtRamp.Text = "2"
        '
        'lblRamp
        '
        Me.lblRamp.AutoSize = True
        Me.lblRamp.Location = New System.Drawing.Point(20, 131)
        Me.lblRamp.Name = "lblRamp"
        Me.lblRamp.Size = New System.Drawing.Size(38, 13)
        Me.lblRamp.TabIndex = 6
        Me.lblRamp.Text = "Ramp:"
        '
        'txtOneTouch
        '
        Me.txtOneTouch.Location = New System.Drawing.Point(211, 195)
        Me.txtOneTouch.MaxLength = 3
        Me.txtOneTouch.Name = "txtOneTouch"
        Me.txtOneTouch.Size = New System.Drawing.Size(44, 20)
        Me.txtOneTouch.TabIndex = 13
        Me.txtOneTouch.Text = "0"
        '
        'lblOneTouch
        '
        Me.lblOneTouch.AutoSize = True
        Me.lblOneTouch.Location = New System.Drawing.Point(20, 197)
        Me.lblOneTouch.Name = "lblOneTouch"
        Me.lblOneTouch.Size = New System.Drawing.Size(151, 13)
        Me.lblOneTouch.TabIndex = 12
        Me.lblOneTouch.Text = "One Touch On Level (0=Last):"
        '
        'txtMax
        '
        Me.txtMax.Location = New System.Drawing.Point(211, 173)
        Me.txtMax.MaxLength = 3
        Me.txtMax.Name = "txtMax"
        Me.txtMax.Size = New System.Drawing.Size(44, 20)
        Me.txtMax.TabIndex = 11
        Me.txtMax.Text = "100"
        '
        'lblMax
        '
        Me.lblMax.AutoSize = True
        Me.lblMax.Location = New System.Drawing.Point(20, 175)
        Me.lblMax.Name = "lblMax"
        Me.lblMax.Size = New System.Drawing.Size(54, 13)
        Me.lblMax.TabIndex = 10
        Me.lblMax.Text = "Maximum:"
        '
        'btnID
        '
        Me.btnID.Location = New System.Drawing.Point(209, 67)
        Me.btnID.Name = "btnID"
        Me.btnID.Size = New System.Drawing.Size(75, 25)
        Me.btnID.TabIndex = 20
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
        Me.btnRead.TabIndex = 18
        Me.btnRead.Text = "&Read"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnProgram
        '
        Me.btnProgram.Location = New System.Drawing.Point(209, 39)
        Me.btnProgram.Name = "btnProgram"
        Me.btnProgram.Size = New System.Drawing.Size(75, 25)
        Me.btnProgram.TabIndex = 19
        Me.btnProgram.Text = "&Program"
        Me.btnProgram.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(209, 95)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 21
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'chkInfo
        '
        Me.chkInfo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkInfo.Location = New System.Drawing.Point(20, 220)
        Me.chkInfo.Name = "chkInfo"
        Me.chkInfo.Size = New System.Drawing.Size(236, 17)
        Me.chkInfo.TabIndex = 14
        Me.chkInfo.Text = "Include Info Bits in Status"
        Me.chkInfo.UseVisualStyleBackColor = True
        '
        'chkRealTime
        '
        Me.chkRealTime.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRealTime.Location = New System.Drawing.Point(20, 238)
        Me.chkRealTime.Name = "chkRealTime"
        Me.chkRealTime.Size = New System.Drawing.Size(236, 17)
        Me.chkRealTime.TabIndex = 15
        Me.chkRealTime.Text = "Real Time Status"
        Me.chkRealTime.UseVisualStyleBackColor = True
        '
        'grpTable
        '
        Me.grpTable.Controls.Add(Me.optNoTable)
        Me.grpTable.Controls.Add(Me.optTable)
        Me.grpTable.Location = New System.Drawing.Point(24, 276)
        Me.grpTable.Name = "grpTable"
        Me.grpTable.Size = New System.Drawing.Size(232, 56)
        Me.grpTable.TabIndex = 17
        Me.grpTable.TabStop = False
        '
        'optNoTable
        '
        Me.optNoTable.AutoSize = True
        Me.optNoTable.Checked = True
        Me.optNoTable.Location = New System.Drawing.Point(27, 32)
        Me.optNoTable.Name = "optNoTable"
        Me.optNoTable.Size = New System.Drawing.Size(103, 17)
        Me.optNoTable.TabIndex = 1
        Me.optNoTable.TabStop = True
        Me.optNoTable.Text = "Do not use table"
        Me.optNoTable.UseVisualStyleBackColor = True
        '
        'optTable
        '
        Me.optTable.AutoSize = True
        Me.optTable.Location = New System.Drawing.Point(27, 13)
        Me.optTable.Name = "optTable"
        Me.optTable.Size = New System.Drawing.Size(134, 17)
        Me.optTable.TabIndex = 0
        Me.optTable.Text = "Use Table (DFDT only)"
        Me.optTable.UseVisualStyleBackColor = True
        '
        'chkInput
        '
        Me.chkInput.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkInput.Location = New System.Drawing.Point(20, 256)
        Me.chkInput.Name = "chkInput"
        Me.chkInput.Size = New System.Drawing.Size(236, 17)
        Me.chkInput.TabIndex = 16
        Me.chkInput.Text = "Input Address"
        Me.chkInput.UseVisualStyleBackColor = True
        '
        'frmDFDMCfg
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(292, 339)
        Me.Controls.Add(Me.grpTable)
        Me.Controls.Add(Me.chkInput)
        Me.Controls.Add(Me.chkRealTime)
        Me.Controls.Add(Me.chkInfo)
        Me.Controls.Add(Me.btnID)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnProgram)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtOneTouch)
        Me.Controls.Add(Me.lblOneTouch)
        Me.Controls.Add(Me.txtMax)
        Me.Controls.Add(Me.lblMax)
        Me.Controls.Add(Me.txtMin)
        Me.Controls.Add(Me.lblMin)
        Me.Controls.Add(Me.txtRamp)
        Me.Controls.Add(Me.lblRamp)
        Me.Controls.Add(Me.chkMulti)
        Me.Controls.Add(Me.txtNum)
        Me.Controls.Add(Me.lblNum)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.lblAdd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDFDMCfg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DFDM/DFDT/DFDV CONFIGURATION"
        Me.TopMost = True
        Me.grpTable.ResumeLayout(False)
        Me.grpTable.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtNum As System.Windows.Forms.TextBox
    Friend WithEvents lblNum As System.Windows.Forms.Label
    Friend WithEvents txtAdd As System.Windows.Forms.TextBox
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents chkMulti As System.Windows.Forms.CheckBox
    Friend WithEvents txtMin As System.Windows.Forms.TextBox
    Friend WithEvents lblMin As System.Windows.Forms.Label
    Friend WithEvents txtRamp As System.Windows.Forms.TextBox
    Friend WithEvents lblRamp As System.Windows.Forms.Label
    Friend WithEvents txtOneTouch As System.Windows.Forms.TextBox
    Friend WithEvents lblOneTouch As System.Windows.Forms.Label
    Friend WithEvents txtMax As System.Windows.Forms.TextBox
    Friend WithEvents lblMax As System.Windows.Forms.Label
    Friend WithEvents btnID As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents btnProgram As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents chkInfo As System.Windows.Forms.CheckBox
    Friend WithEvents chkRealTime As System.Windows.Forms.CheckBox
    Friend WithEvents grpTable As System.Windows.Forms.GroupBox
    Friend WithEvents optNoTable As System.Windows.Forms.RadioButton
    Friend WithEvents optTable As System.Windows.Forms.RadioButton
    Friend WithEvents chkInput As System.Windows.Forms.CheckBox
End Class
