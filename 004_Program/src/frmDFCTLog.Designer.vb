<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDFCTLog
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
        Me.btnRead = New System.Windows.Forms.Button
        Me.lblStatus = New System.Windows.Forms.Label
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.linTime21 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.linTime15 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.linTime9 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.linTime3 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.shpBar = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.optMonday = New System.Windows.Forms.RadioButton
        Me.optTuesday = New System.Windows.Forms.RadioButton
        Me.optWednesday = New System.Windows.Forms.RadioButton
        Me.optThursday = New System.Windows.Forms.RadioButton
        Me.optFriday = New System.Windows.Forms.RadioButton
        Me.optSaturday = New System.Windows.Forms.RadioButton
        Me.optSunday = New System.Windows.Forms.RadioButton
        Me.chkSeason = New System.Windows.Forms.CheckBox
        Me.grpProgram = New System.Windows.Forms.GroupBox
        Me.grpDay = New System.Windows.Forms.GroupBox
        Me.optYesterday = New System.Windows.Forms.RadioButton
        Me.optToday = New System.Windows.Forms.RadioButton
        Me.lblMin = New System.Windows.Forms.Label
        Me.lblMax = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.grpProgram.SuspendLayout()
        Me.grpDay.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(472, 230)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(4, 230)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(75, 25)
        Me.btnRead.TabIndex = 9
        Me.btnRead.Text = "&Read"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Location = New System.Drawing.Point(82, 234)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(385, 19)
        Me.lblStatus.TabIndex = 10
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.linTime21, Me.linTime15, Me.linTime9, Me.linTime3, Me.shpBar})
        Me.ShapeContainer1.Size = New System.Drawing.Size(550, 257)
        Me.ShapeContainer1.TabIndex = 11
        Me.ShapeContainer1.TabStop = False
        '
        'linTime21
        '
        Me.linTime21.BorderWidth = 3
        Me.linTime21.Cursor = System.Windows.Forms.Cursors.Default
        Me.linTime21.Name = "linTime21"
        Me.linTime21.X1 = 366
        Me.linTime21.X2 = 366
        Me.linTime21.Y1 = 212
        Me.linTime21.Y2 = 221
        '
        'linTime15
        '
        Me.linTime15.BorderWidth = 3
        Me.linTime15.Cursor = System.Windows.Forms.Cursors.Default
        Me.linTime15.Name = "linTime15"
        Me.linTime15.X1 = 270
        Me.linTime15.X2 = 270
        Me.linTime15.Y1 = 212
        Me.linTime15.Y2 = 221
        '
        'linTime9
        '
        Me.linTime9.BorderWidth = 3
        Me.linTime9.Cursor = System.Windows.Forms.Cursors.Default
        Me.linTime9.Name = "linTime9"
        Me.linTime9.X1 = 174
        Me.linTime9.X2 = 174
        Me.linTime9.Y1 = 212
        Me.linTime9.Y2 = 221
        '
        'linTime3
        '
        Me.linTime3.BorderWidth = 3
        Me.linTime3.Cursor = System.Windows.Forms.Cursors.Default
        Me.linTime3.Name = "linTime3"
        Me.linTime3.X1 = 78
        Me.linTime3.X2 = 78
        Me.linTime3.Y1 = 212
        Me.linTime3.Y2 = 221
        '
        'shpBar
        '
        Me.shpBar.BackColor = System.Drawing.Color.SkyBlue
        Me.shpBar.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpBar.BorderColor = System.Drawing.Color.Blue
        Me.shpBar.Location = New System.Drawing.Point(30, 10)
        Me.shpBar.Name = "shpBar"
        Me.shpBar.Size = New System.Drawing.Size(12, 200)
        Me.shpBar.Visible = False
        '
        'optMonday
        '
        Me.optMonday.AutoSize = True
        Me.optMonday.Checked = True
        Me.optMonday.Location = New System.Drawing.Point(12, 17)
        Me.optMonday.Name = "optMonday"
        Me.optMonday.Size = New System.Drawing.Size(63, 17)
        Me.optMonday.TabIndex = 12
        Me.optMonday.TabStop = True
        Me.optMonday.Tag = "0"
        Me.optMonday.Text = "Monday"
        Me.optMonday.UseVisualStyleBackColor = True
        '
        'optTuesday
        '
        Me.optTuesday.AutoSize = True
        Me.optTuesday.Location = New System.Drawing.Point(12, 33)
        Me.optTuesday.Name = "optTuesday"
        Me.optTuesday.Size = New System.Drawing.Size(66, 17)
        Me.optTuesday.TabIndex = 12
        Me.optTuesday.Tag = "1"
        Me.optTuesday.Text = "Tuesday"
        Me.optTuesday.UseVisualStyleBackColor = True
        '
        'optWednesday
        '
        Me.optWednesday.AutoSize = True
        Me.optWednesday.Location = New System.Drawing.Point(12, 49)
        Me.optWednesday.Name = "optWednesday"
        Me.optWednesday.Size = New System.Drawing.Size(82, 17)
        Me.optWednesday.TabIndex = 12
        Me.optWednesday.Tag = "2"
        Me.optWednesday.Text = "Wednesday"
        Me.optWednesday.UseVisualStyleBackColor = True
        '
        'optThursday
        '
        Me.optThursday.AutoSize = True
        Me.optThursday.Location = New System.Drawing.Point(12, 65)
        Me.optThursday.Name = "optThursday"
        Me.optThursday.Size = New System.Drawing.Size(69, 17)
        Me.optThursday.TabIndex = 12
        Me.optThursday.Tag = "3"
        Me.optThursday.Text = "Thursday"
        Me.optThursday.UseVisualStyleBackColor = True
        '
        'optFriday
        '
        Me.optFriday.AutoSize = True
        Me.optFriday.Location = New System.Drawing.Point(12, 81)
        Me.optFriday.Name = "optFriday"
        Me.optFriday.Size = New System.Drawing.Size(53, 17)
        Me.optFriday.TabIndex = 12
        Me.optFriday.Tag = "4"
        Me.optFriday.Text = "Friday"
        Me.optFriday.UseVisualStyleBackColor = True
        '
        'optSaturday
        '
        Me.optSaturday.AutoSize = True
        Me.optSaturday.Location = New System.Drawing.Point(12, 97)
        Me.optSaturday.Name = "optSaturday"
        Me.optSaturday.Size = New System.Drawing.Size(67, 17)
        Me.optSaturday.TabIndex = 12
        Me.optSaturday.Tag = "5"
        Me.optSaturday.Text = "Saturday"
        Me.optSaturday.UseVisualStyleBackColor = True
        '
        'optSunday
        '
        Me.optSunday.AutoSize = True
        Me.optSunday.Location = New System.Drawing.Point(12, 113)
        Me.optSunday.Name = "optSunday"
        Me.optSunday.Size = New System.Drawing.Size(61, 17)
        Me.optSunday.TabIndex = 12
        Me.optSunday.Tag = "6"
        Me.optSunday.Text = "Sunday"
        Me.optSunday.UseVisualStyleBackColor = True
        '
        'chkSeason
        '
        Me.chkSeason.AutoSize = True
        Me.chkSeason.Location = New System.Drawing.Point(12, 134)
        Me.chkSeason.Name = "chkSeason"
        Me.chkSeason.Size = New System.Drawing.Size(100, 17)
        Me.chkSeason.TabIndex = 13
        Me.chkSeason.Text = "Winter/Summer"
        Me.chkSeason.UseVisualStyleBackColor = True
        '
        'grpProgram
        '
        Me.grpProgram.Controls.Add(Me.optMonday)
        Me.grpProgram.Controls.Add(Me.chkSeason)
        Me.grpProgram.Controls.Add(Me.optTuesday)
        Me.grpProgram.Controls.Add(Me.optSunday)
        Me.grpProgram.Controls.Add(Me.optWednesday)
        Me.grpProgram.Controls.Add(Me.optSaturday)
        Me.grpProgram.Controls.Add(Me.optThursday)
        Me.grpProgram.Controls.Add(Me.optFriday)
        Me.grpProgram.Location = New System.Drawing.Point(420, 0)
        Me.grpProgram.Name = "grpProgram"
        Me.grpProgram.Size = New System.Drawing.Size(127, 154)
        Me.grpProgram.TabIndex = 14
        Me.grpProgram.TabStop = False
        '
        'grpDay
        '
        Me.grpDay.Controls.Add(Me.optYesterday)
        Me.grpDay.Controls.Add(Me.optToday)
        Me.grpDay.Location = New System.Drawing.Point(420, 157)
        Me.grpDay.Name = "grpDay"
        Me.grpDay.Size = New System.Drawing.Size(127, 53)
        Me.grpDay.TabIndex = 15
        Me.grpDay.TabStop = False
        '
        'optYesterday
        '
        Me.optYesterday.AutoSize = True
        Me.optYesterday.Checked = True
        Me.optYesterday.Location = New System.Drawing.Point(12, 14)
        Me.optYesterday.Name = "optYesterday"
        Me.optYesterday.Size = New System.Drawing.Size(72, 17)
        Me.optYesterday.TabIndex = 12
        Me.optYesterday.TabStop = True
        Me.optYesterday.Tag = "0"
        Me.optYesterday.Text = "Yesterday"
        Me.optYesterday.UseVisualStyleBackColor = True
        '
        'optToday
        '
        Me.optToday.AutoSize = True
        Me.optToday.Location = New System.Drawing.Point(12, 30)
        Me.optToday.Name = "optToday"
        Me.optToday.Size = New System.Drawing.Size(55, 17)
        Me.optToday.TabIndex = 12
        Me.optToday.Tag = "1"
        Me.optToday.Text = "Today"
        Me.optToday.UseVisualStyleBackColor = True
        '
        'lblMin
        '
        Me.lblMin.AutoSize = True
        Me.lblMin.Location = New System.Drawing.Point(0, 203)
        Me.lblMin.Name = "lblMin"
        Me.lblMin.Size = New System.Drawing.Size(28, 13)
        Me.lblMin.TabIndex = 16
        Me.lblMin.Text = "10.0"
        '
        'lblMax
        '
        Me.lblMax.AutoSize = True
        Me.lblMax.Location = New System.Drawing.Point(0, 2)
        Me.lblMax.Name = "lblMax"
        Me.lblMax.Size = New System.Drawing.Size(28, 13)
        Me.lblMax.TabIndex = 16
        Me.lblMax.Text = "35.0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(403, 213)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(19, 13)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "24"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(311, 213)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 13)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "18"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(213, 213)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(19, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "12"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(120, 213)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "6"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(25, 213)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "0"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmDFCTLog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(550, 257)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblMax)
        Me.Controls.Add(Me.lblMin)
        Me.Controls.Add(Me.grpDay)
        Me.Controls.Add(Me.grpProgram)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDFCTLog"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DFCT Log"
        Me.TopMost = True
        Me.grpProgram.ResumeLayout(False)
        Me.grpProgram.PerformLayout()
        Me.grpDay.ResumeLayout(False)
        Me.grpDay.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents shpBar As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents optMonday As System.Windows.Forms.RadioButton
    Friend WithEvents optTuesday As System.Windows.Forms.RadioButton
    Friend WithEvents optWednesday As System.Windows.Forms.RadioButton
    Friend WithEvents optThursday As System.Windows.Forms.RadioButton
    Friend WithEvents optFriday As System.Windows.Forms.RadioButton
    Friend WithEvents optSaturday As System.Windows.Forms.RadioButton
    Friend WithEvents optSunday As System.Windows.Forms.RadioButton
    Friend WithEvents chkSeason As System.Windows.Forms.CheckBox
    Friend WithEvents grpProgram As System.Windows.Forms.GroupBox
    Friend WithEvents grpDay As System.Windows.Forms.GroupBox
    Friend WithEvents optYesterday As System.Windows.Forms.RadioButton
    Friend WithEvents optToday As System.Windows.Forms.RadioButton
    Friend WithEvents lblMin As System.Windows.Forms.Label
    Friend WithEvents lblMax As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents linTime21 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents linTime15 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents linTime9 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents linTime3 As Microsoft.VisualBasic.PowerPacks.LineShape
End Class
