<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDFAM2
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.shpFrame = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpModule1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpModule2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.lblIn1 = New System.Windows.Forms.Label
        Me.lblAdd2 = New System.Windows.Forms.Label
        Me.lblDesc2 = New System.Windows.Forms.Label
        Me.lblDesc1 = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblAdd1 = New System.Windows.Forms.Label
        Me.lblIN2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpFrame, Me.shpModule1, Me.shpModule2})
        Me.ShapeContainer1.Size = New System.Drawing.Size(240, 200)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'shpFrame
        '
        Me.shpFrame.BorderColor = System.Drawing.Color.Lime
        Me.shpFrame.BorderWidth = 2
        Me.shpFrame.Cursor = System.Windows.Forms.Cursors.Default
        Me.shpFrame.Enabled = False
        Me.shpFrame.Location = New System.Drawing.Point(0, 0)
        Me.shpFrame.Name = "shpFrame"
        Me.shpFrame.Size = New System.Drawing.Size(240, 200)
        '
        'shpModule1
        '
        Me.shpModule1.BackColor = System.Drawing.Color.Green
        Me.shpModule1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule1.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule1.BorderWidth = 2
        Me.shpModule1.Location = New System.Drawing.Point(0, 0)
        Me.shpModule1.Name = "shpModule1"
        Me.shpModule1.Size = New System.Drawing.Size(120, 200)
        '
        'shpModule2
        '
        Me.shpModule2.BackColor = System.Drawing.Color.Green
        Me.shpModule2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule2.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule2.BorderWidth = 2
        Me.shpModule2.Location = New System.Drawing.Point(120, 0)
        Me.shpModule2.Name = "shpModule2"
        Me.shpModule2.Size = New System.Drawing.Size(120, 200)
        '
        'lblIn1
        '
        Me.lblIn1.AccessibleDescription = ""
        Me.lblIn1.AccessibleName = "IN1"
        Me.lblIn1.BackColor = System.Drawing.Color.White
        Me.lblIn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIn1.ForeColor = System.Drawing.Color.Black
        Me.lblIn1.Location = New System.Drawing.Point(4, 40)
        Me.lblIn1.Name = "lblIn1"
        Me.lblIn1.Size = New System.Drawing.Size(32, 14)
        Me.lblIn1.TabIndex = 11
        Me.lblIn1.Tag = "1"
        Me.lblIn1.Text = "0"
        Me.lblIn1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAdd2
        '
        Me.lblAdd2.BackColor = System.Drawing.Color.White
        Me.lblAdd2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd2.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblAdd2.Location = New System.Drawing.Point(124, 4)
        Me.lblAdd2.Name = "lblAdd2"
        Me.lblAdd2.Size = New System.Drawing.Size(112, 16)
        Me.lblAdd2.TabIndex = 32
        Me.lblAdd2.Text = "2"
        Me.lblAdd2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDesc2
        '
        Me.lblDesc2.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc2.Location = New System.Drawing.Point(162, 40)
        Me.lblDesc2.Name = "lblDesc2"
        Me.lblDesc2.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc2.TabIndex = 31
        Me.lblDesc2.Text = "IN1"
        Me.lblDesc2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc1
        '
        Me.lblDesc1.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc1.Location = New System.Drawing.Point(42, 40)
        Me.lblDesc1.Name = "lblDesc1"
        Me.lblDesc1.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc1.TabIndex = 30
        Me.lblDesc1.Text = "IN1"
        Me.lblDesc1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.White
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(4, 180)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(232, 16)
        Me.lblName.TabIndex = 29
        Me.lblName.Text = "DFAM2"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAdd1
        '
        Me.lblAdd1.BackColor = System.Drawing.Color.White
        Me.lblAdd1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd1.Location = New System.Drawing.Point(4, 4)
        Me.lblAdd1.Name = "lblAdd1"
        Me.lblAdd1.Size = New System.Drawing.Size(112, 16)
        Me.lblAdd1.TabIndex = 28
        Me.lblAdd1.Text = "1"
        Me.lblAdd1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIN2
        '
        Me.lblIN2.AccessibleName = "IN1"
        Me.lblIN2.BackColor = System.Drawing.Color.White
        Me.lblIN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIN2.ForeColor = System.Drawing.Color.Black
        Me.lblIN2.Location = New System.Drawing.Point(124, 40)
        Me.lblIN2.Name = "lblIN2"
        Me.lblIN2.Size = New System.Drawing.Size(32, 14)
        Me.lblIN2.TabIndex = 11
        Me.lblIN2.Tag = "2"
        Me.lblIN2.Text = "0"
        Me.lblIN2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucDFAM2
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.lblIN2)
        Me.Controls.Add(Me.lblAdd2)
        Me.Controls.Add(Me.lblDesc2)
        Me.Controls.Add(Me.lblDesc1)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblAdd1)
        Me.Controls.Add(Me.lblIn1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "ucDFAM2"
        Me.Size = New System.Drawing.Size(240, 200)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lblIn1 As System.Windows.Forms.Label
    Friend WithEvents shpModule1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblAdd2 As System.Windows.Forms.Label
    Friend WithEvents lblDesc2 As System.Windows.Forms.Label
    Friend WithEvents lblDesc1 As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblAdd1 As System.Windows.Forms.Label
    Friend WithEvents shpFrame As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblIN2 As System.Windows.Forms.Label

End Class
