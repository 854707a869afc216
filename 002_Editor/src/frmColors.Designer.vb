<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmColors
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
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnDefault = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblSampleBackground = New System.Windows.Forms.Label()
        Me.lblSampleForeground = New System.Windows.Forms.Label()
        Me.lblSampleInput = New System.Windows.Forms.Label()
        Me.lblSampleOutput = New System.Windows.Forms.Label()
        Me.lblSampleVirtual = New System.Windows.Forms.Label()
        Me.lblSampleVField = New System.Windows.Forms.Label()
        Me.lblSampleDefine = New System.Windows.Forms.Label()
        Me.lblSampleComment = New System.Windows.Forms.Label()
        Me.pnlSample = New System.Windows.Forms.Panel()
        Me.lblSampleKeyword = New System.Windows.Forms.Label()
        Me.dlgColor = New System.Windows.Forms.ColorDialog()
        Me.pnlSample.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(273, 12)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 25)
        Me.btnOK.TabIndex = 11
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnDefault
        '
        Me.btnDefault.Location = New System.Drawing.Point(273, 58)
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.Size = New System.Drawing.Size(75, 25)
        Me.btnDefault.TabIndex = 12
        Me.btnDefault.Text = "Default"
        Me.btnDefault.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(273, 212)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.TabIndex = 13
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblSampleBackground
        '
        Me.lblSampleBackground.BackColor = System.Drawing.Color.Transparent
        Me.lblSampleBackground.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSampleBackground.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSampleBackground.Location = New System.Drawing.Point(1, 0)
        Me.lblSampleBackground.Margin = New System.Windows.Forms.Padding(1)
        Me.lblSampleBackground.Name = "lblSampleBackground"
        Me.lblSampleBackground.Size = New System.Drawing.Size(234, 23)
        Me.lblSampleBackground.TabIndex = 2
        Me.lblSampleBackground.Text = "Background"
        '
        'lblSampleForeground
        '
        Me.lblSampleForeground.BackColor = System.Drawing.Color.Transparent
        Me.lblSampleForeground.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSampleForeground.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSampleForeground.Location = New System.Drawing.Point(1, 25)
        Me.lblSampleForeground.Margin = New System.Windows.Forms.Padding(1)
        Me.lblSampleForeground.Name = "lblSampleForeground"
        Me.lblSampleForeground.Size = New System.Drawing.Size(234, 23)
        Me.lblSampleForeground.TabIndex = 3
        Me.lblSampleForeground.Text = "Foreground"
        '
        'lblSampleInput
        '
        Me.lblSampleInput.BackColor = System.Drawing.Color.Transparent
        Me.lblSampleInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSampleInput.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSampleInput.Location = New System.Drawing.Point(1, 50)
        Me.lblSampleInput.Margin = New System.Windows.Forms.Padding(1)
        Me.lblSampleInput.Name = "lblSampleInput"
        Me.lblSampleInput.Size = New System.Drawing.Size(234, 23)
        Me.lblSampleInput.TabIndex = 4
        Me.lblSampleInput.Text = "Input"
        '
        'lblSampleOutput
        '
        Me.lblSampleOutput.BackColor = System.Drawing.Color.Transparent
        Me.lblSampleOutput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSampleOutput.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSampleOutput.Location = New System.Drawing.Point(1, 75)
        Me.lblSampleOutput.Margin = New System.Windows.Forms.Padding(1)
        Me.lblSampleOutput.Name = "lblSampleOutput"
        Me.lblSampleOutput.Size = New System.Drawing.Size(234, 23)
        Me.lblSampleOutput.TabIndex = 5
        Me.lblSampleOutput.Text = "Output"
        '
        'lblSampleVirtual
        '
        Me.lblSampleVirtual.BackColor = System.Drawing.Color.Transparent
        Me.lblSampleVirtual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSampleVirtual.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSampleVirtual.Location = New System.Drawing.Point(1, 100)
        Me.lblSampleVirtual.Margin = New System.Windows.Forms.Padding(1)
        Me.lblSampleVirtual.Name = "lblSampleVirtual"
        Me.lblSampleVirtual.Size = New System.Drawing.Size(234, 23)
        Me.lblSampleVirtual.TabIndex = 6
        Me.lblSampleVirtual.Text = "Virtual"
        '
        'lblSampleVField
        '
        Me.lblSampleVField.BackColor = System.Drawing.Color.Transparent
        Me.lblSampleVField.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSampleVField.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSampleVField.Location = New System.Drawing.Point(1, 125)
        Me.lblSampleVField.Margin = New System.Windows.Forms.Padding(1)
        Me.lblSampleVField.Name = "lblSampleVField"
        Me.lblSampleVField.Size = New System.Drawing.Size(234, 23)
        Me.lblSampleVField.TabIndex = 7
        Me.lblSampleVField.Text = "V from Field"
        '
        'lblSampleDefine
        '
        Me.lblSampleDefine.BackColor = System.Drawing.Color.Transparent
        Me.lblSampleDefine.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSampleDefine.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSampleDefine.Location = New System.Drawing.Point(1, 150)
        Me.lblSampleDefine.Margin = New System.Windows.Forms.Padding(1)
        Me.lblSampleDefine.Name = "lblSampleDefine"
        Me.lblSampleDefine.Size = New System.Drawing.Size(234, 23)
        Me.lblSampleDefine.TabIndex = 8
        Me.lblSampleDefine.Text = "Define"
        '
        'lblSampleComment
        '
        Me.lblSampleComment.BackColor = System.Drawing.Color.Transparent
        Me.lblSampleComment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSampleComment.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSampleComment.Location = New System.Drawing.Point(1, 175)
        Me.lblSampleComment.Margin = New System.Windows.Forms.Padding(1)
        Me.lblSampleComment.Name = "lblSampleComment"
        Me.lblSampleComment.Size = New System.Drawing.Size(234, 23)
        Me.lblSampleComment.TabIndex = 9
        Me.lblSampleComment.Text = "Comment"
        '
        'pnlSample
        '
        Me.pnlSample.BackColor = System.Drawing.SystemColors.Control
        Me.pnlSample.Controls.Add(Me.lblSampleKeyword)
        Me.pnlSample.Controls.Add(Me.lblSampleBackground)
        Me.pnlSample.Controls.Add(Me.lblSampleForeground)
        Me.pnlSample.Controls.Add(Me.lblSampleComment)
        Me.pnlSample.Controls.Add(Me.lblSampleInput)
        Me.pnlSample.Controls.Add(Me.lblSampleDefine)
        Me.pnlSample.Controls.Add(Me.lblSampleOutput)
        Me.pnlSample.Controls.Add(Me.lblSampleVField)
        Me.pnlSample.Controls.Add(Me.lblSampleVirtual)
        Me.pnlSample.Location = New System.Drawing.Point(12, 12)
        Me.pnlSample.Name = "pnlSample"
        Me.pnlSample.Size = New System.Drawing.Size(237, 223)
        Me.pnlSample.TabIndex = 1
        '
        'lblSampleKeyword
        '
        Me.lblSampleKeyword.BackColor = System.Drawing.Color.Transparent
        Me.lblSampleKeyword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSampleKeyword.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSampleKeyword.Location = New System.Drawing.Point(1, 200)
        Me.lblSampleKeyword.Margin = New System.Windows.Forms.Padding(1)
        Me.lblSampleKeyword.Name = "lblSampleKeyword"
        Me.lblSampleKeyword.Size = New System.Drawing.Size(234, 23)
        Me.lblSampleKeyword.TabIndex = 10
        Me.lblSampleKeyword.Text = "Keyword"
        '
        'frmColors
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(362, 251)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnDefault)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.pnlSample)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmColors"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "COLORS"
        Me.pnlSample.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnDefault As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblSampleBackground As System.Windows.Forms.Label
    Friend WithEvents lblSampleForeground As System.Windows.Forms.Label
    Friend WithEvents lblSampleInput As System.Windows.Forms.Label
    Friend WithEvents lblSampleOutput As System.Windows.Forms.Label
    Friend WithEvents lblSampleVirtual As System.Windows.Forms.Label
    Friend WithEvents lblSampleVField As System.Windows.Forms.Label
    Friend WithEvents lblSampleDefine As System.Windows.Forms.Label
    Friend WithEvents lblSampleComment As System.Windows.Forms.Label
    Friend WithEvents pnlSample As System.Windows.Forms.Panel
    Friend WithEvents lblSampleKeyword As System.Windows.Forms.Label
    Friend WithEvents dlgColor As System.Windows.Forms.ColorDialog
End Class
