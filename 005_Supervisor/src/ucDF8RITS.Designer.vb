<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDF8RITS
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
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpFrame = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpOUT1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpScale1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.lblAdd = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblDesc1 = New System.Windows.Forms.Label()
        Me.lblOut1 = New System.Windows.Forms.Label()
        Me.txtOut = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpFrame, Me.shpOUT1, Me.shpScale1, Me.shpModule})
        Me.ShapeContainer1.Size = New System.Drawing.Size(120, 200)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'shpFrame
        '
        Me.shpFrame.BackColor = System.Drawing.Color.Transparent
        Me.shpFrame.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpFrame.BorderColor = System.Drawing.Color.Lime
        Me.shpFrame.BorderWidth = 2
        Me.shpFrame.Enabled = False
        Me.shpFrame.Location = New System.Drawing.Point(0, 0)
        Me.shpFrame.Name = "shpFrame"
        Me.shpFrame.Size = New System.Drawing.Size(120, 200)
        '
        'shpOUT1
        '
        Me.shpOUT1.BackColor = System.Drawing.Color.Green
        Me.shpOUT1.FillColor = System.Drawing.Color.DimGray
        Me.shpOUT1.FillGradientColor = System.Drawing.SystemColors.ControlText
        Me.shpOUT1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Percent75
        Me.shpOUT1.Location = New System.Drawing.Point(4, 68)
        Me.shpOUT1.Name = "shpOUT1"
        Me.shpOUT1.Size = New System.Drawing.Size(31, 34)
        Me.shpOUT1.Tag = "OUT1"
        '
        'shpScale1
        '
        Me.shpScale1.BackColor = System.Drawing.Color.Green
        Me.shpScale1.FillColor = System.Drawing.Color.SkyBlue
        Me.shpScale1.FillGradientColor = System.Drawing.Color.LightSkyBlue
        Me.shpScale1.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.ForwardDiagonal
        Me.shpScale1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpScale1.Location = New System.Drawing.Point(4, 68)
        Me.shpScale1.Name = "shpScale1"
        Me.shpScale1.Size = New System.Drawing.Size(31, 100)
        Me.shpScale1.Tag = "OUT1"
        '
        'shpModule
        '
        Me.shpModule.BackColor = System.Drawing.Color.Green
        Me.shpModule.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule.BorderWidth = 2
        Me.shpModule.Location = New System.Drawing.Point(0, 0)
        Me.shpModule.Name = "shpModule"
        Me.shpModule.Size = New System.Drawing.Size(120, 200)
        '
        'lblAdd
        '
        Me.lblAdd.BackColor = System.Drawing.Color.White
        Me.lblAdd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd.Location = New System.Drawing.Point(4, 4)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(112, 16)
        Me.lblAdd.TabIndex = 1
        Me.lblAdd.Text = "1"
        Me.lblAdd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.White
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(4, 180)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(112, 16)
        Me.lblName.TabIndex = 2
        Me.lblName.Text = "DF8RIT"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDesc1
        '
        Me.lblDesc1.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc1.Location = New System.Drawing.Point(40, 40)
        Me.lblDesc1.Name = "lblDesc1"
        Me.lblDesc1.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc1.TabIndex = 3
        Me.lblDesc1.Text = "OUT1"
        Me.lblDesc1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOut1
        '
        Me.lblOut1.BackColor = System.Drawing.Color.White
        Me.lblOut1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOut1.ForeColor = System.Drawing.Color.Black
        Me.lblOut1.Location = New System.Drawing.Point(4, 40)
        Me.lblOut1.Name = "lblOut1"
        Me.lblOut1.Size = New System.Drawing.Size(32, 14)
        Me.lblOut1.TabIndex = 4
        Me.lblOut1.Tag = "OUT1"
        Me.lblOut1.Text = "100%"
        Me.lblOut1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOut
        '
        Me.txtOut.BackColor = System.Drawing.Color.Yellow
        Me.txtOut.Location = New System.Drawing.Point(55, 66)
        Me.txtOut.Name = "txtOut"
        Me.txtOut.Size = New System.Drawing.Size(52, 20)
        Me.txtOut.TabIndex = 5
        Me.txtOut.Visible = False
        '
        'ucDF8RITS
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.txtOut)
        Me.Controls.Add(Me.lblAdd)
        Me.Controls.Add(Me.lblOut1)
        Me.Controls.Add(Me.lblDesc1)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "ucDF8RITS"
        Me.Size = New System.Drawing.Size(120, 200)
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblDesc1 As System.Windows.Forms.Label
    Friend WithEvents shpScale1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblOut1 As System.Windows.Forms.Label
    Friend WithEvents txtOut As System.Windows.Forms.TextBox
    Friend WithEvents shpModule As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpFrame As Microsoft.VisualBasic.PowerPacks.RectangleShape

End Class
