<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWait
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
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

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblID = New System.Windows.Forms.Label()
        Me.pbWait = New System.Windows.Forms.ProgressBar()
        Me.pbModule = New System.Windows.Forms.ProgressBar()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblWait = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblID
        '
        Me.lblID.Location = New System.Drawing.Point(109, 12)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(214, 14)
        Me.lblID.TabIndex = 1
        Me.lblID.Text = "ID"
        Me.lblID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbWait
        '
        Me.pbWait.ForeColor = System.Drawing.Color.Red
        Me.pbWait.Location = New System.Drawing.Point(13, 36)
        Me.pbWait.Name = "pbWait"
        Me.pbWait.Size = New System.Drawing.Size(406, 18)
        Me.pbWait.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pbWait.TabIndex = 2
        Me.pbWait.Value = 50
        '
        'pbModule
        '
        Me.pbModule.Location = New System.Drawing.Point(13, 57)
        Me.pbModule.Name = "pbModule"
        Me.pbModule.Size = New System.Drawing.Size(406, 19)
        Me.pbModule.TabIndex = 3
        Me.pbModule.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(348, 7)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(72, 22)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        Me.btnCancel.Visible = False
        '
        'lblWait
        '
        Me.lblWait.AutoSize = True
        Me.lblWait.Location = New System.Drawing.Point(14, 13)
        Me.lblWait.Name = "lblWait"
        Me.lblWait.Size = New System.Drawing.Size(72, 13)
        Me.lblWait.TabIndex = 0
        Me.lblWait.Text = "Wait please..."
        '
        'frmWait
        '
        Me.AcceptButton = Me.btnCancel
        Me.AccessibleDescription = "READ FIELD"
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(433, 88)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblWait)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.pbModule)
        Me.Controls.Add(Me.pbWait)
        Me.Controls.Add(Me.lblID)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmWait"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents pbWait As System.Windows.Forms.ProgressBar
    Friend WithEvents pbModule As System.Windows.Forms.ProgressBar
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblWait As System.Windows.Forms.Label
End Class
