<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDFCC2Cfg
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
        Me.btnRead = New System.Windows.Forms.Button()
        Me.btnProgram = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.txtTOffMin = New System.Windows.Forms.TextBox()
        Me.txtTOff = New System.Windows.Forms.TextBox()
        Me.txtTh1 = New System.Windows.Forms.TextBox()
        Me.txtTh2 = New System.Windows.Forms.TextBox()
        Me.lblTh1 = New System.Windows.Forms.Label()
        Me.lblTh2 = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.txtAdd = New System.Windows.Forms.TextBox()
        Me.lblAdd = New System.Windows.Forms.Label()
        Me.btnID = New System.Windows.Forms.Button()
        Me.chkAddress = New System.Windows.Forms.CheckBox()
        Me.lblToff = New System.Windows.Forms.Label()
        Me.lblToffMin = New System.Windows.Forms.Label()
        Me.btnLoad = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog()
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog()
        Me.txtLoad1 = New System.Windows.Forms.TextBox()
        Me.txtLoad2 = New System.Windows.Forms.TextBox()
        Me.txtLoad3 = New System.Windows.Forms.TextBox()
        Me.txtLoad4 = New System.Windows.Forms.TextBox()
        Me.txtLoad5 = New System.Windows.Forms.TextBox()
        Me.txtLoad6 = New System.Windows.Forms.TextBox()
        Me.txtLoad7 = New System.Windows.Forms.TextBox()
        Me.txtLoad8 = New System.Windows.Forms.TextBox()
        Me.lblLoad1 = New System.Windows.Forms.Label()
        Me.lblLoad2 = New System.Windows.Forms.Label()
        Me.lblLoad3 = New System.Windows.Forms.Label()
        Me.lblLoad4 = New System.Windows.Forms.Label()
        Me.lblLoad5 = New System.Windows.Forms.Label()
        Me.lblLoad6 = New System.Windows.Forms.Label()
        Me.lblLoad7 = New System.Windows.Forms.Label()
        Me.lblLoad8 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(305, 3)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(75, 25)
        Me.btnRead.TabIndex = 27
        Me.btnRead.Text = "&Read"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnProgram
        '
        Me.btnProgram.Location = New System.Drawing.Point(305, 28)
        Me.btnProgram.Name = "btnProgram"
        Me.btnProgram.Size = New System.Drawing.Size(75, 25)
        Me.btnProgram.TabIndex = 28
        Me.btnProgram.Text = "&Program"
        Me.btnProgram.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(306, 317)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 32
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'txtTOffMin
        '
        Me.txtTOffMin.Location = New System.Drawing.Point(253, 247)
        Me.txtTOffMin.MaxLength = 2
        Me.txtTOffMin.Name = "txtTOffMin"
        Me.txtTOffMin.Size = New System.Drawing.Size(39, 20)
        Me.txtTOffMin.TabIndex = 22
        Me.txtTOffMin.Text = "10"
        Me.txtTOffMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTOff
        '
        Me.txtTOff.Location = New System.Drawing.Point(253, 225)
        Me.txtTOff.MaxLength = 2
        Me.txtTOff.Name = "txtTOff"
        Me.txtTOff.Size = New System.Drawing.Size(39, 20)
        Me.txtTOff.TabIndex = 20
        Me.txtTOff.Text = "4"
        Me.txtTOff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTh1
        '
        Me.txtTh1.Location = New System.Drawing.Point(253, 271)
        Me.txtTh1.MaxLength = 5
        Me.txtTh1.Name = "txtTh1"
        Me.txtTh1.Size = New System.Drawing.Size(39, 20)
        Me.txtTh1.TabIndex = 24
        Me.txtTh1.Text = "3300"
        Me.txtTh1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTh2
        '
        Me.txtTh2.Location = New System.Drawing.Point(253, 293)
        Me.txtTh2.MaxLength = 5
        Me.txtTh2.Name = "txtTh2"
        Me.txtTh2.Size = New System.Drawing.Size(39, 20)
        Me.txtTh2.TabIndex = 26
        Me.txtTh2.Text = "4000"
        Me.txtTh2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTh1
        '
        Me.lblTh1.Location = New System.Drawing.Point(14, 274)
        Me.lblTh1.Name = "lblTh1"
        Me.lblTh1.Size = New System.Drawing.Size(236, 14)
        Me.lblTh1.TabIndex = 23
        Me.lblTh1.Text = "Thresholds for Normal Disconnection (Watt) :"
        Me.lblTh1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTh2
        '
        Me.lblTh2.Location = New System.Drawing.Point(14, 295)
        Me.lblTh2.Name = "lblTh2"
        Me.lblTh2.Size = New System.Drawing.Size(236, 14)
        Me.lblTh2.TabIndex = 25
        Me.lblTh2.Text = "Thresholds for Immediate Disconnection (Watt) :"
        Me.lblTh2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Location = New System.Drawing.Point(10, 319)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(284, 20)
        Me.lblStatus.TabIndex = 33
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAdd
        '
        Me.txtAdd.Location = New System.Drawing.Point(114, 10)
        Me.txtAdd.MaxLength = 3
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.Size = New System.Drawing.Size(31, 20)
        Me.txtAdd.TabIndex = 1
        Me.txtAdd.Text = "1"
        '
        'lblAdd
        '
        Me.lblAdd.AutoSize = True
        Me.lblAdd.Location = New System.Drawing.Point(9, 14)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(86, 13)
        Me.lblAdd.TabIndex = 0
        Me.lblAdd.Text = "Module Address:"
        '
        'btnID
        '
        Me.btnID.Location = New System.Drawing.Point(306, 100)
        Me.btnID.Name = "btnID"
        Me.btnID.Size = New System.Drawing.Size(75, 25)
        Me.btnID.TabIndex = 29
        Me.btnID.Text = "&ID && Ver."
        Me.btnID.UseVisualStyleBackColor = True
        '
        'chkAddress
        '
        Me.chkAddress.AutoSize = True
        Me.chkAddress.Checked = True
        Me.chkAddress.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAddress.Location = New System.Drawing.Point(167, 13)
        Me.chkAddress.Name = "chkAddress"
        Me.chkAddress.Size = New System.Drawing.Size(99, 17)
        Me.chkAddress.TabIndex = 2
        Me.chkAddress.Text = "&Output Address"
        Me.chkAddress.UseVisualStyleBackColor = True
        '
        'lblToff
        '
        Me.lblToff.Location = New System.Drawing.Point(13, 228)
        Me.lblToff.Name = "lblToff"
        Me.lblToff.Size = New System.Drawing.Size(236, 14)
        Me.lblToff.TabIndex = 19
        Me.lblToff.Text = "Toff ( 1-30 min):"
        Me.lblToff.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblToffMin
        '
        Me.lblToffMin.Location = New System.Drawing.Point(14, 250)
        Me.lblToffMin.Name = "lblToffMin"
        Me.lblToffMin.Size = New System.Drawing.Size(236, 14)
        Me.lblToffMin.TabIndex = 21
        Me.lblToffMin.Text = "Toff Min ( 10-30 sec):"
        Me.lblToffMin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnLoad
        '
        Me.btnLoad.Location = New System.Drawing.Point(306, 162)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(75, 25)
        Me.btnLoad.TabIndex = 30
        Me.btnLoad.Text = "&From File"
        Me.btnLoad.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(306, 187)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 25)
        Me.btnSave.TabIndex = 31
        Me.btnSave.Text = "&To File"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'dlgOpen
        '
        Me.dlgOpen.FileName = "OpenFileDialog1"
        '
        'txtLoad1
        '
        Me.txtLoad1.Location = New System.Drawing.Point(114, 50)
        Me.txtLoad1.MaxLength = 16
        Me.txtLoad1.Name = "txtLoad1"
        Me.txtLoad1.Size = New System.Drawing.Size(177, 20)
        Me.txtLoad1.TabIndex = 4
        '
        'txtLoad2
        '
        Me.txtLoad2.Location = New System.Drawing.Point(114, 70)
        Me.txtLoad2.MaxLength = 16
        Me.txtLoad2.Name = "txtLoad2"
        Me.txtLoad2.Size = New System.Drawing.Size(177, 20)
        Me.txtLoad2.TabIndex = 6
        '
        'txtLoad3
        '
        Me.txtLoad3.Location = New System.Drawing.Point(114, 90)
        Me.txtLoad3.MaxLength = 16
        Me.txtLoad3.Name = "txtLoad3"
        Me.txtLoad3.Size = New System.Drawing.Size(177, 20)
        Me.txtLoad3.TabIndex = 8
        '
        'txtLoad4
        '
        Me.txtLoad4.Location = New System.Drawing.Point(114, 110)
        Me.txtLoad4.MaxLength = 16
        Me.txtLoad4.Name = "txtLoad4"
        Me.txtLoad4.Size = New System.Drawing.Size(177, 20)
        Me.txtLoad4.TabIndex = 10
        '
        'txtLoad5
        '
        Me.txtLoad5.Location = New System.Drawing.Point(114, 130)
        Me.txtLoad5.MaxLength = 16
        Me.txtLoad5.Name = "txtLoad5"
        Me.txtLoad5.Size = New System.Drawing.Size(177, 20)
        Me.txtLoad5.TabIndex = 12
        '
        'txtLoad6
        '
        Me.txtLoad6.Location = New System.Drawing.Point(114, 150)
        Me.txtLoad6.MaxLength = 16
        Me.txtLoad6.Name = "txtLoad6"
        Me.txtLoad6.Size = New System.Drawing.Size(177, 20)
        Me.txtLoad6.TabIndex = 14
        '
        'txtLoad7
        '
        Me.txtLoad7.Location = New System.Drawing.Point(114, 170)
        Me.txtLoad7.MaxLength = 16
        Me.txtLoad7.Name = "txtLoad7"
        Me.txtLoad7.Size = New System.Drawing.Size(177, 20)
        Me.txtLoad7.TabIndex = 16
        '
        'txtLoad8
        '
        Me.txtLoad8.Location = New System.Drawing.Point(114, 190)
        Me.txtLoad8.MaxLength = 16
        Me.txtLoad8.Name = "txtLoad8"
        Me.txtLoad8.Size = New System.Drawing.Size(177, 20)
        Me.txtLoad8.TabIndex = 18
        '
        'lblLoad1
        '
        Me.lblLoad1.Location = New System.Drawing.Point(11, 52)
        Me.lblLoad1.Name = "lblLoad1"
        Me.lblLoad1.Size = New System.Drawing.Size(83, 14)
        Me.lblLoad1.TabIndex = 3
        Me.lblLoad1.Text = "Load 1:"
        Me.lblLoad1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLoad2
        '
        Me.lblLoad2.Location = New System.Drawing.Point(10, 72)
        Me.lblLoad2.Name = "lblLoad2"
        Me.lblLoad2.Size = New System.Drawing.Size(83, 14)
        Me.lblLoad2.TabIndex = 5
        Me.lblLoad2.Text = "Load 2:"
        Me.lblLoad2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLoad3
        '
        Me.lblLoad3.Location = New System.Drawing.Point(10, 92)
        Me.lblLoad3.Name = "lblLoad3"
        Me.lblLoad3.Size = New System.Drawing.Size(83, 14)
        Me.lblLoad3.TabIndex = 7
        Me.lblLoad3.Text = "Load 3:"
        Me.lblLoad3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLoad4
        '
        Me.lblLoad4.Location = New System.Drawing.Point(10, 112)
        Me.lblLoad4.Name = "lblLoad4"
        Me.lblLoad4.Size = New System.Drawing.Size(83, 14)
        Me.lblLoad4.TabIndex = 9
        Me.lblLoad4.Text = "Load 4:"
        Me.lblLoad4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLoad5
        '
        Me.lblLoad5.Location = New System.Drawing.Point(10, 132)
        Me.lblLoad5.Name = "lblLoad5"
        Me.lblLoad5.Size = New System.Drawing.Size(83, 14)
        Me.lblLoad5.TabIndex = 11
        Me.lblLoad5.Text = "Load 5:"
        Me.lblLoad5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLoad6
        '
        Me.lblLoad6.Location = New System.Drawing.Point(10, 152)
        Me.lblLoad6.Name = "lblLoad6"
        Me.lblLoad6.Size = New System.Drawing.Size(83, 14)
        Me.lblLoad6.TabIndex = 13
        Me.lblLoad6.Text = "Load 6:"
        Me.lblLoad6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLoad7
        '
        Me.lblLoad7.Location = New System.Drawing.Point(10, 172)
        Me.lblLoad7.Name = "lblLoad7"
        Me.lblLoad7.Size = New System.Drawing.Size(83, 14)
        Me.lblLoad7.TabIndex = 15
        Me.lblLoad7.Text = "Load 7:"
        Me.lblLoad7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLoad8
        '
        Me.lblLoad8.Location = New System.Drawing.Point(10, 192)
        Me.lblLoad8.Name = "lblLoad8"
        Me.lblLoad8.Size = New System.Drawing.Size(83, 14)
        Me.lblLoad8.TabIndex = 17
        Me.lblLoad8.Text = "Load 8:"
        Me.lblLoad8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmDFCC2Cfg
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(385, 347)
        Me.Controls.Add(Me.txtLoad8)
        Me.Controls.Add(Me.txtLoad7)
        Me.Controls.Add(Me.txtLoad6)
        Me.Controls.Add(Me.txtLoad5)
        Me.Controls.Add(Me.txtLoad4)
        Me.Controls.Add(Me.txtLoad3)
        Me.Controls.Add(Me.txtLoad2)
        Me.Controls.Add(Me.txtLoad1)
        Me.Controls.Add(Me.btnLoad)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.chkAddress)
        Me.Controls.Add(Me.btnID)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.lblAdd)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblTh2)
        Me.Controls.Add(Me.lblLoad8)
        Me.Controls.Add(Me.lblLoad7)
        Me.Controls.Add(Me.lblLoad6)
        Me.Controls.Add(Me.lblLoad5)
        Me.Controls.Add(Me.lblLoad4)
        Me.Controls.Add(Me.lblLoad3)
        Me.Controls.Add(Me.lblLoad2)
        Me.Controls.Add(Me.lblLoad1)
        Me.Controls.Add(Me.lblToff)
        Me.Controls.Add(Me.lblToffMin)
        Me.Controls.Add(Me.lblTh1)
        Me.Controls.Add(Me.txtTh2)
        Me.Controls.Add(Me.txtTh1)
        Me.Controls.Add(Me.txtTOff)
        Me.Controls.Add(Me.txtTOffMin)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnProgram)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDFCC2Cfg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DFCC II CONFIGURATION"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents btnProgram As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtTOffMin As System.Windows.Forms.TextBox
    Friend WithEvents txtTOff As System.Windows.Forms.TextBox
    Friend WithEvents txtTh1 As System.Windows.Forms.TextBox
    Friend WithEvents txtTh2 As System.Windows.Forms.TextBox
    Friend WithEvents lblTh1 As System.Windows.Forms.Label
    Friend WithEvents lblTh2 As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents txtAdd As System.Windows.Forms.TextBox
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents btnID As System.Windows.Forms.Button
    Friend WithEvents chkAddress As System.Windows.Forms.CheckBox
    Friend WithEvents lblToff As System.Windows.Forms.Label
    Friend WithEvents lblToffMin As System.Windows.Forms.Label
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents txtLoad1 As System.Windows.Forms.TextBox
    Friend WithEvents txtLoad2 As System.Windows.Forms.TextBox
    Friend WithEvents txtLoad3 As System.Windows.Forms.TextBox
    Friend WithEvents txtLoad4 As System.Windows.Forms.TextBox
    Friend WithEvents txtLoad5 As System.Windows.Forms.TextBox
    Friend WithEvents txtLoad6 As System.Windows.Forms.TextBox
    Friend WithEvents txtLoad7 As System.Windows.Forms.TextBox
    Friend WithEvents txtLoad8 As System.Windows.Forms.TextBox
    Friend WithEvents lblLoad1 As System.Windows.Forms.Label
    Friend WithEvents lblLoad2 As System.Windows.Forms.Label
    Friend WithEvents lblLoad3 As System.Windows.Forms.Label
    Friend WithEvents lblLoad4 As System.Windows.Forms.Label
    Friend WithEvents lblLoad5 As System.Windows.Forms.Label
    Friend WithEvents lblLoad6 As System.Windows.Forms.Label
    Friend WithEvents lblLoad7 As System.Windows.Forms.Label
    Friend WithEvents lblLoad8 As System.Windows.Forms.Label
End Class
