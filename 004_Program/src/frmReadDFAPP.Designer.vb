<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReadDFAPP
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
        Me.lblModules = New System.Windows.Forms.Label
        Me.txtModules = New System.Windows.Forms.TextBox
        Me.btnModules = New System.Windows.Forms.Button
        Me.lblEquations = New System.Windows.Forms.Label
        Me.txtEquations = New System.Windows.Forms.TextBox
        Me.btnEquations = New System.Windows.Forms.Button
        Me.btnImport = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblStatus = New System.Windows.Forms.Label
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'lblModules
        '
        Me.lblModules.AutoSize = True
        Me.lblModules.Location = New System.Drawing.Point(5, 8)
        Me.lblModules.Name = "lblModules"
        Me.lblModules.Size = New System.Drawing.Size(90, 13)
        Me.lblModules.TabIndex = 0
        Me.lblModules.Text = "Modules"
        '
        'txtModules
        '
        Me.txtModules.Location = New System.Drawing.Point(100, 5)
        Me.txtModules.Name = "txtModules"
        Me.txtModules.Size = New System.Drawing.Size(260, 20)
        Me.txtModules.TabIndex = 1
        Me.txtModules.Text = ""
        '
        'btnModules
        '
        Me.btnModules.Location = New System.Drawing.Point(365, 3)
        Me.btnModules.Name = "btnModules"
        Me.btnModules.Size = New System.Drawing.Size(30, 23)
        Me.btnModules.TabIndex = 2
        Me.btnModules.Text = "..."
        Me.btnModules.UseVisualStyleBackColor = True
        '
        'lblEquations
        '
        Me.lblEquations.AutoSize = True
        Me.lblEquations.Location = New System.Drawing.Point(5, 36)
        Me.lblEquations.Name = "lblEquations"
        Me.lblEquations.Size = New System.Drawing.Size(90, 13)
        Me.lblEquations.TabIndex = 3
        Me.lblEquations.Text = "Equations"
        '
        'txtEquations
        '
        Me.txtEquations.Location = New System.Drawing.Point(100, 33)
        Me.txtEquations.Name = "txtEquations"
        Me.txtEquations.Size = New System.Drawing.Size(260, 20)
        Me.txtEquations.TabIndex = 4
        Me.txtEquations.Text = ""
        '
        'btnEquations
        '
        Me.btnEquations.Location = New System.Drawing.Point(365, 31)
        Me.btnEquations.Name = "btnEquations"
        Me.btnEquations.Size = New System.Drawing.Size(30, 23)
        Me.btnEquations.TabIndex = 5
        Me.btnEquations.Text = "..."
        Me.btnEquations.UseVisualStyleBackColor = True
        '
        'btnImport
        '
        Me.btnImport.Location = New System.Drawing.Point(240, 62)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(75, 25)
        Me.btnImport.TabIndex = 6
        Me.btnImport.Text = "&Import"
        Me.btnImport.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(320, 62)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatus.Location = New System.Drawing.Point(5, 92)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(390, 19)
        Me.lblStatus.TabIndex = 8
        '
        'frmReadDFAPP
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(400, 116)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnImport)
        Me.Controls.Add(Me.btnEquations)
        Me.Controls.Add(Me.txtEquations)
        Me.Controls.Add(Me.lblEquations)
        Me.Controls.Add(Me.btnModules)
        Me.Controls.Add(Me.txtModules)
        Me.Controls.Add(Me.lblModules)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReadDFAPP"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IMPORT DF-APP CONFIGURATION"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblModules As System.Windows.Forms.Label
    Friend WithEvents txtModules As System.Windows.Forms.TextBox
    Friend WithEvents btnModules As System.Windows.Forms.Button
    Friend WithEvents lblEquations As System.Windows.Forms.Label
    Friend WithEvents txtEquations As System.Windows.Forms.TextBox
    Friend WithEvents btnEquations As System.Windows.Forms.Button
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
End Class
