<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDF4DVCfg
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
        Me.txtMin1 = New System.Windows.Forms.TextBox
        Me.lblMin = New System.Windows.Forms.Label
        Me.txtRamp1 = New System.Windows.Forms.TextBox
        Me.lblRamp = New System.Windows.Forms.Label
        Me.txtOneTouch1 = New System.Windows.Forms.TextBox
        Me.lblOneTouch = New System.Windows.Forms.Label
        Me.txtMax1 = New System.Windows.Forms.TextBox
        Me.lblMax = New System.Windows.Forms.Label
        Me.btnID = New System.Windows.Forms.Button
        Me.lblStatus = New System.Windows.Forms.Label
        Me.btnRead = New System.Windows.Forms.Button
        Me.btnProgram = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.chkInfo = New System.Windows.Forms.CheckBox
        Me.chkRealTime = New System.Windows.Forms.CheckBox
        Me.chkInput = New System.Windows.Forms.CheckBox
        Me.txtOneTouch2 = New System.Windows.Forms.TextBox
        Me.txtMax2 = New System.Windows.Forms.TextBox
        Me.txtMin2 = New System.Windows.Forms.TextBox
        Me.txtRamp2 = New System.Windows.Forms.TextBox
        Me.txtOneTouch3 = New System.Windows.Forms.TextBox
        Me.txtMax3 = New System.Windows.Forms.TextBox
        Me.txtMin3 = New System.Windows.Forms.TextBox
        Me.txtRamp3 = New System.Windows.Forms.TextBox
        Me.txtOneTouch4 = New System.Windows.Forms.TextBox
        Me.txtMax4 = New System.Windows.Forms.TextBox
        Me.txtMin4 = New System.Windows.Forms.TextBox
        Me.txtRamp4 = New System.Windows.Forms.TextBox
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
        'txtMin1
        '
        Me.txtMin1.Location = New System.Drawing.Point(202, 151)
        Me.txtMin1.MaxLength = 3
        Me.txtMin1.Name = "txtMin1"
        Me.txtMin1.Size = New System.Drawing.Size(28, 20)
        Me.txtMin1.TabIndex = 9
        Me.txtMin1.Text = "5"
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
        'txtRamp1
        '
        Me.txtRamp1.Location = New System.Drawing.Point(202, 129)
        Me.txtRamp1.MaxLength = 3
        Me.txtRamp1.Name = "txtRamp1"
        Me.txtRamp1.Size = New System.Drawing.Size(28, 20)
        Me.txtRamp1.TabIndex = 4
        Me.txtRamp1.Text = "2"
        '
        'lblRamp
        '
        Me.lblRamp.AutoSize = True
        Me.lblRamp.Location = New System.Drawing.Point(20, 131)
        Me.lblRamp.Name = "lblRamp"
        Me.lblRamp.Size = New System.Drawing.Size(38, 13)
        Me.lblRamp.TabIndex = 3
        Me.lblRamp.Text = "Ramp:"
        '
        'txtOneTouch1
        '
        Me.txtOneTouch1.Location = New System.Drawing.Point(202, 195)
        Me.txtOneTouch1.MaxLength = 3
        Me.txtOneTouch1.Name = "txtOneTouch1"
        Me.txtOneTouch1.Size = New System.Drawing.Size(28, 20)
        Me.txtOneTouch1.TabIndex = 19
        Me.txtOneTouch1.Text = "0"
        '
        'lblOneTouch
        '
        Me.lblOneTouch.AutoSize = True
        Me.lblOneTouch.Location = New System.Drawing.Point(20, 197)
        Me.lblOneTouch.Name = "lblOneTouch"
        Me.lblOneTouch.Size = New System.Drawing.Size(151, 13)
        Me.lblOneTouch.TabIndex = 18
        Me.lblOneTouch.Text = "One Touch On Level (0=Last):"
        '
        'txtMax1
        '
        Me.txtMax1.Location = New System.Drawing.Point(202, 173)
        Me.txtMax1.MaxLength = 3
        Me.txtMax1.Name = "txtMax1"
        Me.txtMax1.Size = New System.Drawing.Size(28, 20)
        Me.txtMax1.TabIndex = 14
        Me.txtMax1.Text = "100"
        '
        'lblMax
        '
        Me.lblMax.AutoSize = True
        Me.lblMax.Location = New System.Drawing.Point(20, 175)
        Me.lblMax.Name = "lblMax"
        Me.lblMax.Size = New System.Drawing.Size(54, 13)
        Me.lblMax.TabIndex = 13
        Me.lblMax.Text = "Maximum:"
        '
        'btnID
        '
        Me.btnID.Location = New System.Drawing.Point(222, 67)
        Me.btnID.Name = "btnID"
        Me.btnID.Size = New System.Drawing.Size(76, 25)
        Me.btnID.TabIndex = 28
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
        Me.btnRead.Location = New System.Drawing.Point(222, 11)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(76, 25)
        Me.btnRead.TabIndex = 26
        Me.btnRead.Text = "&Read"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnProgram
        '
        Me.btnProgram.Location = New System.Drawing.Point(222, 39)
        Me.btnProgram.Name = "btnProgram"
        Me.btnProgram.Size = New System.Drawing.Size(76, 25)
        Me.btnProgram.TabIndex = 27
        Me.btnProgram.Text = "&Program"
        Me.btnProgram.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(222, 95)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(76, 25)
        Me.btnClose.TabIndex = 29
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'chkInfo
        '
        Me.chkInfo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkInfo.Location = New System.Drawing.Point(20, 220)
        Me.chkInfo.Name = "chkInfo"
        Me.chkInfo.Size = New System.Drawing.Size(248, 17)
        Me.chkInfo.TabIndex = 23
        Me.chkInfo.Text = "Include Info Bits in Status"
        Me.chkInfo.UseVisualStyleBackColor = True
        '
        'chkRealTime
        '
        Me.chkRealTime.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRealTime.Location = New System.Drawing.Point(20, 238)
        Me.chkRealTime.Name = "chkRealTime"
        Me.chkRealTime.Size = New System.Drawing.Size(248, 17)
        Me.chkRealTime.TabIndex = 24
        Me.chkRealTime.Text = "Real Time Status"
        Me.chkRealTime.UseVisualStyleBackColor = True
        '
        'chkInput
        '
        Me.chkInput.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkInput.Location = New System.Drawing.Point(20, 256)
        Me.chkInput.Name = "chkInput"
        Me.chkInput.Size = New System.Drawing.Size(248, 17)
        Me.chkInput.TabIndex = 25
        Me.chkInput.Text = "Input Address"
        Me.chkInput.UseVisualStyleBackColor = True
        '
        'txtOneTouch2
        '
        Me.txtOneTouch2.Location = New System.Drawing.Point(231, 195)
        Me.txtOneTouch2.MaxLength = 3
        Me.txtOneTouch2.Name = "txtOneTouch2"
        Me.txtOneTouch2.Size = New System.Drawing.Size(28, 20)
        Me.txtOneTouch2.TabIndex = 20
        Me.txtOneTouch2.Text = "0"
        '
        'txtMax2
        '
        Me.txtMax2.Location = New System.Drawing.Point(231, 173)
        Me.txtMax2.MaxLength = 3
        Me.txtMax2.Name = "txtMax2"
        Me.txtMax2.Size = New System.Drawing.Size(28, 20)
        Me.txtMax2.TabIndex = 15
        Me.txtMax2.Text = "100"
        '
        'txtMin2
        '
        Me.txtMin2.Location = New System.Drawing.Point(231, 151)
        Me.txtMin2.MaxLength = 3
        Me.txtMin2.Name = "txtMin2"
        Me.txtMin2.Size = New System.Drawing.Size(28, 20)
        Me.txtMin2.TabIndex = 10
        Me.txtMin2.Text = "5"
        '
        'txtRamp2
        '
        Me.txtRamp2.Location = New System.Drawing.Point(231, 129)
        Me.txtRamp2.MaxLength = 3
        Me.txtRamp2.Name = "txtRamp2"
        Me.txtRamp2.Size = New System.Drawing.Size(28, 20)
        Me.txtRamp2.TabIndex = 5
        Me.txtRamp2.Text = "2"
        '
        'txtOneTouch3
        '
        Me.txtOneTouch3.Location = New System.Drawing.Point(260, 195)
        Me.txtOneTouch3.MaxLength = 3
        Me.txtOneTouch3.Name = "txtOneTouch3"
        Me.txtOneTouch3.Size = New System.Drawing.Size(28, 20)
        Me.txtOneTouch3.TabIndex = 21
        Me.txtOneTouch3.Text = "0"
        '
        'txtMax3
        '
        Me.txtMax3.Location = New System.Drawing.Point(260, 173)
        Me.txtMax3.MaxLength = 3
        Me.txtMax3.Name = "txtMax3"
        Me.txtMax3.Size = New System.Drawing.Size(28, 20)
        Me.txtMax3.TabIndex = 16
        Me.txtMax3.Text = "100"
        '
        'txtMin3
        '
        Me.txtMin3.Location = New System.Drawing.Point(260, 151)
        Me.txtMin3.MaxLength = 3
        Me.txtMin3.Name = "txtMin3"
        Me.txtMin3.Size = New System.Drawing.Size(28, 20)
        Me.txtMin3.TabIndex = 11
        Me.txtMin3.Text = "5"
        '
        'txtRamp3
        '
        Me.txtRamp3.Location = New System.Drawing.Point(260, 129)
        Me.txtRamp3.MaxLength = 3
        Me.txtRamp3.Name = "txtRamp3"
        Me.txtRamp3.Size = New System.Drawing.Size(28, 20)
        Me.txtRamp3.TabIndex = 6
        Me.txtRamp3.Text = "2"
        '
        'txtOneTouch4
        '
        Me.txtOneTouch4.Location = New System.Drawing.Point(289, 195)
        Me.txtOneTouch4.MaxLength = 3
        Me.txtOneTouch4.Name = "txtOneTouch4"
        Me.txtOneTouch4.Size = New System.Drawing.Size(28, 20)
        Me.txtOneTouch4.TabIndex = 22
        Me.txtOneTouch4.Text = "0"
        '
        'txtMax4
        '
        Me.txtMax4.Location = New System.Drawing.Point(289, 173)
        Me.txtMax4.MaxLength = 3
        Me.txtMax4.Name = "txtMax4"
        Me.txtMax4.Size = New System.Drawing.Size(28, 20)
        Me.txtMax4.TabIndex = 17
        Me.txtMax4.Text = "100"
        '
        'txtMin4
        '
        Me.txtMin4.Location = New System.Drawing.Point(289, 151)
        Me.txtMin4.MaxLength = 3
        Me.txtMin4.Name = "txtMin4"
        Me.txtMin4.Size = New System.Drawing.Size(28, 20)
        Me.txtMin4.TabIndex = 12
        Me.txtMin4.Text = "5"
        '
        'txtRamp4
        '
        Me.txtRamp4.Location = New System.Drawing.Point(289, 129)
        Me.txtRamp4.MaxLength = 3
        Me.txtRamp4.Name = "txtRamp4"
        Me.txtRamp4.Size = New System.Drawing.Size(28, 20)
        Me.txtRamp4.TabIndex = 7
        Me.txtRamp4.Text = "2"
        '
        'frmDF4DVCfg
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(321, 284)
        Me.Controls.Add(Me.txtOneTouch4)
        Me.Controls.Add(Me.txtMax4)
        Me.Controls.Add(Me.txtMin4)
        Me.Controls.Add(Me.txtRamp4)
        Me.Controls.Add(Me.txtOneTouch3)
        Me.Controls.Add(Me.txtMax3)
        Me.Controls.Add(Me.txtMin3)
        Me.Controls.Add(Me.txtRamp3)
        Me.Controls.Add(Me.txtOneTouch2)
        Me.Controls.Add(Me.txtMax2)
        Me.Controls.Add(Me.txtMin2)
        Me.Controls.Add(Me.txtRamp2)
        Me.Controls.Add(Me.chkInput)
        Me.Controls.Add(Me.chkRealTime)
        Me.Controls.Add(Me.chkInfo)
        Me.Controls.Add(Me.btnID)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnProgram)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtOneTouch1)
        Me.Controls.Add(Me.lblOneTouch)
        Me.Controls.Add(Me.txtMax1)
        Me.Controls.Add(Me.lblMax)
        Me.Controls.Add(Me.txtMin1)
        Me.Controls.Add(Me.lblMin)
        Me.Controls.Add(Me.txtRamp1)
        Me.Controls.Add(Me.lblRamp)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.lblAdd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDF4DVCfg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DF4DV CONFIGURATION"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtAdd As System.Windows.Forms.TextBox
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents txtMin1 As System.Windows.Forms.TextBox
    Friend WithEvents lblMin As System.Windows.Forms.Label
    Friend WithEvents txtRamp1 As System.Windows.Forms.TextBox
    Friend WithEvents lblRamp As System.Windows.Forms.Label
    Friend WithEvents txtOneTouch1 As System.Windows.Forms.TextBox
    Friend WithEvents lblOneTouch As System.Windows.Forms.Label
    Friend WithEvents txtMax1 As System.Windows.Forms.TextBox
    Friend WithEvents lblMax As System.Windows.Forms.Label
    Friend WithEvents btnID As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents btnProgram As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents chkInfo As System.Windows.Forms.CheckBox
    Friend WithEvents chkRealTime As System.Windows.Forms.CheckBox
    Friend WithEvents chkInput As System.Windows.Forms.CheckBox
    Friend WithEvents txtOneTouch2 As System.Windows.Forms.TextBox
    Friend WithEvents txtMax2 As System.Windows.Forms.TextBox
    Friend WithEvents txtMin2 As System.Windows.Forms.TextBox
    Friend WithEvents txtRamp2 As System.Windows.Forms.TextBox
    Friend WithEvents txtOneTouch3 As System.Windows.Forms.TextBox
    Friend WithEvents txtMax3 As System.Windows.Forms.TextBox
    Friend WithEvents txtMin3 As System.Windows.Forms.TextBox
    Friend WithEvents txtRamp3 As System.Windows.Forms.TextBox
    Friend WithEvents txtOneTouch4 As System.Windows.Forms.TextBox
    Friend WithEvents txtMax4 As System.Windows.Forms.TextBox
    Friend WithEvents txtMin4 As System.Windows.Forms.TextBox
    Friend WithEvents txtRamp4 As System.Windows.Forms.TextBox
End Class
