<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDFCTScheduler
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
        Me.btnClose = New System.Windows.Forms.Button
        Me.grpWinter = New System.Windows.Forms.GroupBox
        Me.btnCopySunW = New System.Windows.Forms.Button
        Me.btnCopySatW = New System.Windows.Forms.Button
        Me.btnCopyFriW = New System.Windows.Forms.Button
        Me.btnCopyThuW = New System.Windows.Forms.Button
        Me.btnCopyWedW = New System.Windows.Forms.Button
        Me.btnCopyTueW = New System.Windows.Forms.Button
        Me.btnCopyMonW = New System.Windows.Forms.Button
        Me.ucSunW = New Program.ucDFCTDay
        Me.ucSatW = New Program.ucDFCTDay
        Me.ucFriW = New Program.ucDFCTDay
        Me.ucThuW = New Program.ucDFCTDay
        Me.ucWedW = New Program.ucDFCTDay
        Me.ucTueW = New Program.ucDFCTDay
        Me.ucMonW = New Program.ucDFCTDay
        Me.grpSummer = New System.Windows.Forms.GroupBox
        Me.btnCopySunS = New System.Windows.Forms.Button
        Me.ucSunS = New Program.ucDFCTDay
        Me.btnCopySatS = New System.Windows.Forms.Button
        Me.ucSatS = New Program.ucDFCTDay
        Me.btnCopyFriS = New System.Windows.Forms.Button
        Me.ucFriS = New Program.ucDFCTDay
        Me.btnCopyThuS = New System.Windows.Forms.Button
        Me.ucThuS = New Program.ucDFCTDay
        Me.btnCopyWedS = New System.Windows.Forms.Button
        Me.ucWedS = New Program.ucDFCTDay
        Me.btnCopyTueS = New System.Windows.Forms.Button
        Me.ucTueS = New Program.ucDFCTDay
        Me.btnCopyMonS = New System.Windows.Forms.Button
        Me.ucMonS = New Program.ucDFCTDay
        Me.btnRead = New System.Windows.Forms.Button
        Me.btnProgram = New System.Windows.Forms.Button
        Me.lblStatus = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnLoad = New System.Windows.Forms.Button
        Me.btnID = New System.Windows.Forms.Button
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog
        Me.btnLog = New System.Windows.Forms.Button
        Me.grpWinter.SuspendLayout()
        Me.grpSummer.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(714, 440)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'grpWinter
        '
        Me.grpWinter.Controls.Add(Me.btnCopySunW)
        Me.grpWinter.Controls.Add(Me.btnCopySatW)
        Me.grpWinter.Controls.Add(Me.btnCopyFriW)
        Me.grpWinter.Controls.Add(Me.btnCopyThuW)
        Me.grpWinter.Controls.Add(Me.btnCopyWedW)
        Me.grpWinter.Controls.Add(Me.btnCopyTueW)
        Me.grpWinter.Controls.Add(Me.btnCopyMonW)
        Me.grpWinter.Controls.Add(Me.ucSunW)
        Me.grpWinter.Controls.Add(Me.ucSatW)
        Me.grpWinter.Controls.Add(Me.ucFriW)
        Me.grpWinter.Controls.Add(Me.ucThuW)
        Me.grpWinter.Controls.Add(Me.ucWedW)
        Me.grpWinter.Controls.Add(Me.ucTueW)
        Me.grpWinter.Controls.Add(Me.ucMonW)
        Me.grpWinter.Location = New System.Drawing.Point(4, 4)
        Me.grpWinter.Name = "grpWinter"
        Me.grpWinter.Size = New System.Drawing.Size(353, 438)
        Me.grpWinter.TabIndex = 0
        Me.grpWinter.TabStop = False
        Me.grpWinter.Text = "Winter"
        '
        'btnCopySunW
        '
        Me.btnCopySunW.Location = New System.Drawing.Point(10, 407)
        Me.btnCopySunW.Name = "btnCopySunW"
        Me.btnCopySunW.Size = New System.Drawing.Size(31, 22)
        Me.btnCopySunW.TabIndex = 6
        Me.btnCopySunW.Tag = "6"
        Me.btnCopySunW.Text = "="
        Me.btnCopySunW.UseVisualStyleBackColor = True
        '
        'btnCopySatW
        '
        Me.btnCopySatW.Location = New System.Drawing.Point(10, 348)
        Me.btnCopySatW.Name = "btnCopySatW"
        Me.btnCopySatW.Size = New System.Drawing.Size(31, 22)
        Me.btnCopySatW.TabIndex = 5
        Me.btnCopySatW.Tag = "5"
        Me.btnCopySatW.Text = "="
        Me.btnCopySatW.UseVisualStyleBackColor = True
        '
        'btnCopyFriW
        '
        Me.btnCopyFriW.Location = New System.Drawing.Point(10, 289)
        Me.btnCopyFriW.Name = "btnCopyFriW"
        Me.btnCopyFriW.Size = New System.Drawing.Size(31, 22)
        Me.btnCopyFriW.TabIndex = 4
        Me.btnCopyFriW.Tag = "4"
        Me.btnCopyFriW.Text = "="
        Me.btnCopyFriW.UseVisualStyleBackColor = True
        '
        'btnCopyThuW
        '
        Me.btnCopyThuW.Location = New System.Drawing.Point(10, 230)
        Me.btnCopyThuW.Name = "btnCopyThuW"
        Me.btnCopyThuW.Size = New System.Drawing.Size(31, 22)
        Me.btnCopyThuW.TabIndex = 3
        Me.btnCopyThuW.Tag = "3"
        Me.btnCopyThuW.Text = "="
        Me.btnCopyThuW.UseVisualStyleBackColor = True
        '
        'btnCopyWedW
        '
        Me.btnCopyWedW.Location = New System.Drawing.Point(10, 171)
        Me.btnCopyWedW.Name = "btnCopyWedW"
        Me.btnCopyWedW.Size = New System.Drawing.Size(31, 22)
        Me.btnCopyWedW.TabIndex = 2
        Me.btnCopyWedW.Tag = "2"
        Me.btnCopyWedW.Text = "="
        Me.btnCopyWedW.UseVisualStyleBackColor = True
        '
        'btnCopyTueW
        '
        Me.btnCopyTueW.Location = New System.Drawing.Point(10, 112)
        Me.btnCopyTueW.Name = "btnCopyTueW"
        Me.btnCopyTueW.Size = New System.Drawing.Size(31, 22)
        Me.btnCopyTueW.TabIndex = 1
        Me.btnCopyTueW.Tag = "1"
        Me.btnCopyTueW.Text = "="
        Me.btnCopyTueW.UseVisualStyleBackColor = True
        '
        'btnCopyMonW
        '
        Me.btnCopyMonW.Location = New System.Drawing.Point(10, 53)
        Me.btnCopyMonW.Name = "btnCopyMonW"
        Me.btnCopyMonW.Size = New System.Drawing.Size(31, 22)
        Me.btnCopyMonW.TabIndex = 0
        Me.btnCopyMonW.Text = "="
        Me.btnCopyMonW.UseVisualStyleBackColor = True
        '
        'ucSunW
        '
        Me.ucSunW.Index = CType(0, Byte)
        Me.ucSunW.Location = New System.Drawing.Point(6, 370)
        Me.ucSunW.Name = "ucSunW"
        Me.ucSunW.Size = New System.Drawing.Size(340, 60)
        Me.ucSunW.TabIndex = 13
        '
        'ucSatW
        '
        Me.ucSatW.Index = CType(0, Byte)
        Me.ucSatW.Location = New System.Drawing.Point(6, 311)
        Me.ucSatW.Name = "ucSatW"
        Me.ucSatW.Size = New System.Drawing.Size(340, 60)
        Me.ucSatW.TabIndex = 12
        '
        'ucFriW
        '
        Me.ucFriW.Index = CType(0, Byte)
        Me.ucFriW.Location = New System.Drawing.Point(6, 252)
        Me.ucFriW.Name = "ucFriW"
        Me.ucFriW.Size = New System.Drawing.Size(340, 60)
        Me.ucFriW.TabIndex = 11
        '
        'ucThuW
        '
        Me.ucThuW.Index = CType(0, Byte)
        Me.ucThuW.Location = New System.Drawing.Point(6, 193)
        Me.ucThuW.Name = "ucThuW"
        Me.ucThuW.Size = New System.Drawing.Size(340, 60)
        Me.ucThuW.TabIndex = 10
        '
        'ucWedW
        '
        Me.ucWedW.Index = CType(0, Byte)
        Me.ucWedW.Location = New System.Drawing.Point(6, 134)
        Me.ucWedW.Name = "ucWedW"
        Me.ucWedW.Size = New System.Drawing.Size(340, 60)
        Me.ucWedW.TabIndex = 9
        '
        'ucTueW
        '
        Me.ucTueW.Index = CType(0, Byte)
        Me.ucTueW.Location = New System.Drawing.Point(6, 75)
        Me.ucTueW.Name = "ucTueW"
        Me.ucTueW.Size = New System.Drawing.Size(340, 60)
        Me.ucTueW.TabIndex = 8
        '
        'ucMonW
        '
        Me.ucMonW.Index = CType(0, Byte)
        Me.ucMonW.Location = New System.Drawing.Point(6, 16)
        Me.ucMonW.Name = "ucMonW"
        Me.ucMonW.Size = New System.Drawing.Size(340, 60)
        Me.ucMonW.TabIndex = 7
        '
        'grpSummer
        '
        Me.grpSummer.Controls.Add(Me.btnCopySunS)
        Me.grpSummer.Controls.Add(Me.ucSunS)
        Me.grpSummer.Controls.Add(Me.btnCopySatS)
        Me.grpSummer.Controls.Add(Me.ucSatS)
        Me.grpSummer.Controls.Add(Me.btnCopyFriS)
        Me.grpSummer.Controls.Add(Me.ucFriS)
        Me.grpSummer.Controls.Add(Me.btnCopyThuS)
        Me.grpSummer.Controls.Add(Me.ucThuS)
        Me.grpSummer.Controls.Add(Me.btnCopyWedS)
        Me.grpSummer.Controls.Add(Me.ucWedS)
        Me.grpSummer.Controls.Add(Me.btnCopyTueS)
        Me.grpSummer.Controls.Add(Me.ucTueS)
        Me.grpSummer.Controls.Add(Me.btnCopyMonS)
        Me.grpSummer.Controls.Add(Me.ucMonS)
        Me.grpSummer.Location = New System.Drawing.Point(358, 4)
        Me.grpSummer.Name = "grpSummer"
        Me.grpSummer.Size = New System.Drawing.Size(353, 438)
        Me.grpSummer.TabIndex = 1
        Me.grpSummer.TabStop = False
        Me.grpSummer.Text = "Summer"
        '
        'btnCopySunS
        '
        Me.btnCopySunS.Location = New System.Drawing.Point(10, 407)
        Me.btnCopySunS.Name = "btnCopySunS"
        Me.btnCopySunS.Size = New System.Drawing.Size(31, 22)
        Me.btnCopySunS.TabIndex = 6
        Me.btnCopySunS.Tag = "13"
        Me.btnCopySunS.Text = "="
        Me.btnCopySunS.UseVisualStyleBackColor = True
        '
        'ucSunS
        '
        Me.ucSunS.Index = CType(0, Byte)
        Me.ucSunS.Location = New System.Drawing.Point(6, 370)
        Me.ucSunS.Name = "ucSunS"
        Me.ucSunS.Size = New System.Drawing.Size(340, 60)
        Me.ucSunS.TabIndex = 13
        '
        'btnCopySatS
        '
        Me.btnCopySatS.Location = New System.Drawing.Point(10, 348)
        Me.btnCopySatS.Name = "btnCopySatS"
        Me.btnCopySatS.Size = New System.Drawing.Size(31, 22)
        Me.btnCopySatS.TabIndex = 5
        Me.btnCopySatS.Tag = "12"
        Me.btnCopySatS.Text = "="
        Me.btnCopySatS.UseVisualStyleBackColor = True
        '
        'ucSatS
        '
        Me.ucSatS.Index = CType(0, Byte)
        Me.ucSatS.Location = New System.Drawing.Point(6, 311)
        Me.ucSatS.Name = "ucSatS"
        Me.ucSatS.Size = New System.Drawing.Size(340, 60)
        Me.ucSatS.TabIndex = 12
        '
        'btnCopyFriS
        '
        Me.btnCopyFriS.Location = New System.Drawing.Point(10, 289)
        Me.btnCopyFriS.Name = "btnCopyFriS"
        Me.btnCopyFriS.Size = New System.Drawing.Size(31, 22)
        Me.btnCopyFriS.TabIndex = 4
        Me.btnCopyFriS.Tag = "11"
        Me.btnCopyFriS.Text = "="
        Me.btnCopyFriS.UseVisualStyleBackColor = True
        '
        'ucFriS
        '
        Me.ucFriS.Index = CType(0, Byte)
        Me.ucFriS.Location = New System.Drawing.Point(6, 252)
        Me.ucFriS.Name = "ucFriS"
        Me.ucFriS.Size = New System.Drawing.Size(340, 60)
        Me.ucFriS.TabIndex = 11
        '
        'btnCopyThuS
        '
        Me.btnCopyThuS.Location = New System.Drawing.Point(10, 230)
        Me.btnCopyThuS.Name = "btnCopyThuS"
        Me.btnCopyThuS.Size = New System.Drawing.Size(31, 22)
        Me.btnCopyThuS.TabIndex = 3
        Me.btnCopyThuS.Tag = "10"
        Me.btnCopyThuS.Text = "="
        Me.btnCopyThuS.UseVisualStyleBackColor = True
        '
        'ucThuS
        '
        Me.ucThuS.Index = CType(0, Byte)
        Me.ucThuS.Location = New System.Drawing.Point(6, 193)
        Me.ucThuS.Name = "ucThuS"
        Me.ucThuS.Size = New System.Drawing.Size(340, 60)
        Me.ucThuS.TabIndex = 10
        '
        'btnCopyWedS
        '
        Me.btnCopyWedS.Location = New System.Drawing.Point(10, 171)
        Me.btnCopyWedS.Name = "btnCopyWedS"
        Me.btnCopyWedS.Size = New System.Drawing.Size(31, 22)
        Me.btnCopyWedS.TabIndex = 2
        Me.btnCopyWedS.Tag = "9"
        Me.btnCopyWedS.Text = "="
        Me.btnCopyWedS.UseVisualStyleBackColor = True
        '
        'ucWedS
        '
        Me.ucWedS.Index = CType(0, Byte)
        Me.ucWedS.Location = New System.Drawing.Point(6, 134)
        Me.ucWedS.Name = "ucWedS"
        Me.ucWedS.Size = New System.Drawing.Size(340, 60)
        Me.ucWedS.TabIndex = 9
        '
        'btnCopyTueS
        '
        Me.btnCopyTueS.Location = New System.Drawing.Point(10, 112)
        Me.btnCopyTueS.Name = "btnCopyTueS"
        Me.btnCopyTueS.Size = New System.Drawing.Size(31, 22)
        Me.btnCopyTueS.TabIndex = 1
        Me.btnCopyTueS.Tag = "8"
        Me.btnCopyTueS.Text = "="
        Me.btnCopyTueS.UseVisualStyleBackColor = True
        '
        'ucTueS
        '
        Me.ucTueS.Index = CType(0, Byte)
        Me.ucTueS.Location = New System.Drawing.Point(6, 75)
        Me.ucTueS.Name = "ucTueS"
        Me.ucTueS.Size = New System.Drawing.Size(340, 60)
        Me.ucTueS.TabIndex = 8
        '
        'btnCopyMonS
        '
        Me.btnCopyMonS.Location = New System.Drawing.Point(10, 53)
        Me.btnCopyMonS.Name = "btnCopyMonS"
        Me.btnCopyMonS.Size = New System.Drawing.Size(31, 22)
        Me.btnCopyMonS.TabIndex = 0
        Me.btnCopyMonS.Tag = "7"
        Me.btnCopyMonS.Text = "="
        Me.btnCopyMonS.UseVisualStyleBackColor = True
        '
        'ucMonS
        '
        Me.ucMonS.Index = CType(0, Byte)
        Me.ucMonS.Location = New System.Drawing.Point(6, 16)
        Me.ucMonS.Name = "ucMonS"
        Me.ucMonS.Size = New System.Drawing.Size(340, 60)
        Me.ucMonS.TabIndex = 7
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(714, 10)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(75, 25)
        Me.btnRead.TabIndex = 2
        Me.btnRead.Text = "&Read"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnProgram
        '
        Me.btnProgram.Location = New System.Drawing.Point(714, 35)
        Me.btnProgram.Name = "btnProgram"
        Me.btnProgram.Size = New System.Drawing.Size(75, 25)
        Me.btnProgram.TabIndex = 3
        Me.btnProgram.Text = "&Program"
        Me.btnProgram.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Location = New System.Drawing.Point(5, 445)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(704, 19)
        Me.lblStatus.TabIndex = 8
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(714, 113)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 25)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "&To File"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnLoad
        '
        Me.btnLoad.Location = New System.Drawing.Point(714, 88)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(75, 25)
        Me.btnLoad.TabIndex = 5
        Me.btnLoad.Text = "&From File"
        Me.btnLoad.UseVisualStyleBackColor = True
        '
        'btnID
        '
        Me.btnID.Location = New System.Drawing.Point(714, 60)
        Me.btnID.Name = "btnID"
        Me.btnID.Size = New System.Drawing.Size(75, 25)
        Me.btnID.TabIndex = 4
        Me.btnID.Text = "&ID && Ver."
        Me.btnID.UseVisualStyleBackColor = True
        '
        'dlgOpen
        '
        Me.dlgOpen.FileName = "OpenFileDialog1"
        '
        'btnLog
        '
        Me.btnLog.Location = New System.Drawing.Point(714, 172)
        Me.btnLog.Name = "btnLog"
        Me.btnLog.Size = New System.Drawing.Size(75, 25)
        Me.btnLog.TabIndex = 9
        Me.btnLog.Text = "Log"
        Me.btnLog.UseVisualStyleBackColor = True
        Me.btnLog.Visible = False
        '
        'frmDFCTScheduler
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(789, 466)
        Me.Controls.Add(Me.btnLog)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnLoad)
        Me.Controls.Add(Me.btnID)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnProgram)
        Me.Controls.Add(Me.grpSummer)
        Me.Controls.Add(Me.grpWinter)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDFCTScheduler"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "0"
        Me.Text = "DFCT SCHEDULER"
        Me.TopMost = True
        Me.grpWinter.ResumeLayout(False)
        Me.grpSummer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ucMonW As Program.ucDFCTDay
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents grpWinter As System.Windows.Forms.GroupBox
    Friend WithEvents ucTueW As Program.ucDFCTDay
    Friend WithEvents ucSunW As Program.ucDFCTDay
    Friend WithEvents ucSatW As Program.ucDFCTDay
    Friend WithEvents ucFriW As Program.ucDFCTDay
    Friend WithEvents ucThuW As Program.ucDFCTDay
    Friend WithEvents ucWedW As Program.ucDFCTDay
    Friend WithEvents grpSummer As System.Windows.Forms.GroupBox
    Friend WithEvents ucSunS As Program.ucDFCTDay
    Friend WithEvents ucSatS As Program.ucDFCTDay
    Friend WithEvents ucFriS As Program.ucDFCTDay
    Friend WithEvents ucThuS As Program.ucDFCTDay
    Friend WithEvents ucWedS As Program.ucDFCTDay
    Friend WithEvents ucTueS As Program.ucDFCTDay
    Friend WithEvents ucMonS As Program.ucDFCTDay
    Friend WithEvents btnCopySunW As System.Windows.Forms.Button
    Friend WithEvents btnCopySatW As System.Windows.Forms.Button
    Friend WithEvents btnCopyFriW As System.Windows.Forms.Button
    Friend WithEvents btnCopyThuW As System.Windows.Forms.Button
    Friend WithEvents btnCopyWedW As System.Windows.Forms.Button
    Friend WithEvents btnCopyTueW As System.Windows.Forms.Button
    Friend WithEvents btnCopyMonW As System.Windows.Forms.Button
    Friend WithEvents btnCopySunS As System.Windows.Forms.Button
    Friend WithEvents btnCopySatS As System.Windows.Forms.Button
    Friend WithEvents btnCopyFriS As System.Windows.Forms.Button
    Friend WithEvents btnCopyThuS As System.Windows.Forms.Button
    Friend WithEvents btnCopyWedS As System.Windows.Forms.Button
    Friend WithEvents btnCopyTueS As System.Windows.Forms.Button
    Friend WithEvents btnCopyMonS As System.Windows.Forms.Button
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents btnProgram As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents btnID As System.Windows.Forms.Button
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnLog As System.Windows.Forms.Button
End Class
