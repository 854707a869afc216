<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmErrorHandler
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnContinue = New System.Windows.Forms.Button
        Me.btnCopy = New System.Windows.Forms.Button
        Me.btnQuit = New System.Windows.Forms.Button
        Me.rtbError = New System.Windows.Forms.RichTextBox
        Me.btnReport = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnContinue
        '
        Me.btnContinue.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.btnContinue.Location = New System.Drawing.Point(470, 318)
        Me.btnContinue.Name = "btnContinue"
        Me.btnContinue.Size = New System.Drawing.Size(76, 25)
        Me.btnContinue.TabIndex = 32
        Me.btnContinue.Text = "&Continue"
        Me.btnContinue.UseVisualStyleBackColor = True
        '
        'btnCopy
        '
        Me.btnCopy.Location = New System.Drawing.Point(4, 318)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(76, 25)
        Me.btnCopy.TabIndex = 32
        Me.btnCopy.Text = "&Copy"
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'btnQuit
        '
        Me.btnQuit.DialogResult = System.Windows.Forms.DialogResult.Abort
        Me.btnQuit.Location = New System.Drawing.Point(549, 318)
        Me.btnQuit.Name = "btnQuit"
        Me.btnQuit.Size = New System.Drawing.Size(76, 25)
        Me.btnQuit.TabIndex = 32
        Me.btnQuit.Text = "&Quit"
        Me.btnQuit.UseVisualStyleBackColor = True
        '
        'rtbError
        '
        Me.rtbError.Location = New System.Drawing.Point(3, 5)
        Me.rtbError.Name = "rtbError"
        Me.rtbError.Size = New System.Drawing.Size(623, 308)
        Me.rtbError.TabIndex = 33
        Me.rtbError.Text = ""
        '
        'btnReport
        '
        Me.btnReport.Location = New System.Drawing.Point(82, 318)
        Me.btnReport.Name = "btnReport"
        Me.btnReport.Size = New System.Drawing.Size(76, 25)
        Me.btnReport.TabIndex = 34
        Me.btnReport.Text = "&Mail"
        Me.btnReport.UseVisualStyleBackColor = True
        '
        'frmErrorHandler
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(627, 346)
        Me.Controls.Add(Me.btnReport)
        Me.Controls.Add(Me.rtbError)
        Me.Controls.Add(Me.btnQuit)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.btnContinue)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmErrorHandler"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BDTOOLS ERROR"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnContinue As System.Windows.Forms.Button
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents btnQuit As System.Windows.Forms.Button
    Friend WithEvents rtbError As System.Windows.Forms.RichTextBox
    Friend WithEvents btnReport As System.Windows.Forms.Button
End Class
