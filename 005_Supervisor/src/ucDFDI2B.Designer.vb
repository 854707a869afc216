<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDFDI2B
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
        Me.txtOut = New System.Windows.Forms.TextBox()
        Me.lblAdd = New System.Windows.Forms.Label()
        Me.lblOut1 = New System.Windows.Forms.Label()
        Me.lblDesc1 = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.shpModule2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpOUT1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpScale1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpFrame = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpIN15 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN14 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN13 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpModule1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.lblDesc2 = New System.Windows.Forms.Label()
        Me.lblIn1 = New System.Windows.Forms.Label()
        Me.lblDesc5 = New System.Windows.Forms.Label()
        Me.lblDesc4 = New System.Windows.Forms.Label()
        Me.lblDesc3 = New System.Windows.Forms.Label()
        Me.chkIn = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'txtOut
        '
        Me.txtOut.BackColor = System.Drawing.Color.Yellow
        Me.txtOut.Location = New System.Drawing.Point(175, 66)
        Me.txtOut.Name = "txtOut"
        Me.txtOut.Size = New System.Drawing.Size(52, 20)
        Me.txtOut.TabIndex = 15
        Me.txtOut.Visible = False
        '
        'lblAdd
        '
        Me.lblAdd.BackColor = System.Drawing.Color.White
        Me.lblAdd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd.Location = New System.Drawing.Point(4, 4)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(232, 16)
        Me.lblAdd.TabIndex = 11
        Me.lblAdd.Text = "1"
        Me.lblAdd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOut1
        '
        Me.lblOut1.BackColor = System.Drawing.Color.White
        Me.lblOut1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOut1.ForeColor = System.Drawing.Color.Black
        Me.lblOut1.Location = New System.Drawing.Point(124, 40)
        Me.lblOut1.Name = "lblOut1"
        Me.lblOut1.Size = New System.Drawing.Size(32, 14)
        Me.lblOut1.TabIndex = 14
        Me.lblOut1.Tag = "OUT1"
        Me.lblOut1.Text = "100%"
        Me.lblOut1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDesc1
        '
        Me.lblDesc1.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc1.Location = New System.Drawing.Point(162, 40)
        Me.lblDesc1.Name = "lblDesc1"
        Me.lblDesc1.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc1.TabIndex = 13
        Me.lblDesc1.Text = "OUT1"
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
        Me.lblName.TabIndex = 12
        Me.lblName.Text = "DFDI2B"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'shpModule2
        '
        Me.shpModule2.BackColor = System.Drawing.Color.Green
        Me.shpModule2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule2.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule2.BorderWidth = 2
        Me.shpModule2.Location = New System.Drawing.Point(120, 0)
        Me.shpModule2.Name = "shpModule"
        Me.shpModule2.Size = New System.Drawing.Size(120, 200)
        '
        'shpOUT1
        '
        Me.shpOUT1.BackColor = System.Drawing.Color.Green
        Me.shpOUT1.FillColor = System.Drawing.Color.Yellow
        Me.shpOUT1.FillGradientColor = System.Drawing.SystemColors.ControlText
        Me.shpOUT1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT1.Location = New System.Drawing.Point(134, 100)
        Me.shpOUT1.Name = "shpOUT1"
        Me.shpOUT1.Size = New System.Drawing.Size(11, 68)
        Me.shpOUT1.Tag = "OUT1"
        '
        'shpScale1
        '
        Me.shpScale1.BackColor = System.Drawing.Color.Green
        Me.shpScale1.FillColor = System.Drawing.Color.DarkGoldenrod
        Me.shpScale1.FillGradientColor = System.Drawing.SystemColors.ControlText
        Me.shpScale1.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.shpScale1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpScale1.Location = New System.Drawing.Point(130, 68)
        Me.shpScale1.Name = "shpScale1"
        Me.shpScale1.Size = New System.Drawing.Size(19, 100)
        Me.shpScale1.Tag = "OUT1"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpFrame, Me.shpIN15, Me.shpIN14, Me.shpIN13, Me.shpOUT1, Me.shpScale1, Me.shpModule2, Me.shpModule1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(240, 200)
        Me.ShapeContainer1.TabIndex = 16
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
        Me.shpFrame.Size = New System.Drawing.Size(240, 200)
        '
        'shpIN15
        '
        Me.shpIN15.AccessibleDescription = ""
        Me.shpIN15.BackColor = System.Drawing.Color.Lime
        Me.shpIN15.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN15.FillColor = System.Drawing.Color.Black
        Me.shpIN15.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN15.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN15.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN15.Location = New System.Drawing.Point(12, 128)
        Me.shpIN15.Name = "shpIN15"
        Me.shpIN15.Size = New System.Drawing.Size(16, 16)
        Me.shpIN15.Tag = "IN15"
        Me.shpIN15.Visible = False
        '
        'shpIN14
        '
        Me.shpIN14.AccessibleDescription = ""
        Me.shpIN14.BackColor = System.Drawing.Color.Lime
        Me.shpIN14.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN14.FillColor = System.Drawing.Color.Black
        Me.shpIN14.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN14.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN14.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN14.Location = New System.Drawing.Point(12, 112)
        Me.shpIN14.Name = "shpIN14"
        Me.shpIN14.Size = New System.Drawing.Size(16, 16)
        Me.shpIN14.Tag = "IN14"
        Me.shpIN14.Visible = False
        '
        'shpIN13
        '
        Me.shpIN13.AccessibleDescription = ""
        Me.shpIN13.BackColor = System.Drawing.Color.Lime
        Me.shpIN13.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN13.FillColor = System.Drawing.Color.Black
        Me.shpIN13.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN13.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN13.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN13.Location = New System.Drawing.Point(12, 96)
        Me.shpIN13.Name = "shpIN13"
        Me.shpIN13.Size = New System.Drawing.Size(16, 16)
        Me.shpIN13.Tag = "IN13"
        Me.shpIN13.Visible = False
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
        Me.shpModule1.Visible = False
        '
        'lblDesc2
        '
        Me.lblDesc2.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc2.Location = New System.Drawing.Point(42, 40)
        Me.lblDesc2.Name = "lblDesc2"
        Me.lblDesc2.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc2.TabIndex = 277
        Me.lblDesc2.Text = "IN1"
        Me.lblDesc2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc2.Visible = False
        '
        'lblIn1
        '
        Me.lblIn1.AccessibleName = "OUT1"
        Me.lblIn1.BackColor = System.Drawing.Color.White
        Me.lblIn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIn1.ForeColor = System.Drawing.Color.Black
        Me.lblIn1.Location = New System.Drawing.Point(4, 40)
        Me.lblIn1.Name = "lblIn1"
        Me.lblIn1.Size = New System.Drawing.Size(32, 14)
        Me.lblIn1.TabIndex = 276
        Me.lblIn1.Tag = "1"
        Me.lblIn1.Text = "0"
        Me.lblIn1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblIn1.Visible = False
        '
        'lblDesc5
        '
        Me.lblDesc5.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc5.Location = New System.Drawing.Point(42, 128)
        Me.lblDesc5.Name = "lblDesc5"
        Me.lblDesc5.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc5.TabIndex = 275
        Me.lblDesc5.Text = "Protection"
        Me.lblDesc5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc5.Visible = False
        '
        'lblDesc4
        '
        Me.lblDesc4.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc4.Location = New System.Drawing.Point(42, 112)
        Me.lblDesc4.Name = "lblDesc4"
        Me.lblDesc4.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc4.TabIndex = 274
        Me.lblDesc4.Text = "Auto Regulation"
        Me.lblDesc4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc4.Visible = False
        '
        'lblDesc3
        '
        Me.lblDesc3.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc3.Location = New System.Drawing.Point(42, 96)
        Me.lblDesc3.Name = "lblDesc3"
        Me.lblDesc3.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc3.TabIndex = 273
        Me.lblDesc3.Text = "Lamp On"
        Me.lblDesc3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc3.Visible = False
        '
        'chkIn
        '
        Me.chkIn.BackColor = System.Drawing.Color.White
        Me.chkIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIn.Location = New System.Drawing.Point(8, 6)
        Me.chkIn.Name = "chkIn"
        Me.chkIn.Size = New System.Drawing.Size(34, 14)
        Me.chkIn.TabIndex = 278
        Me.chkIn.Text = "IN"
        Me.chkIn.UseVisualStyleBackColor = False
        '
        'ucDFDI2B
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.chkIn)
        Me.Controls.Add(Me.lblDesc2)
        Me.Controls.Add(Me.lblIn1)
        Me.Controls.Add(Me.lblDesc5)
        Me.Controls.Add(Me.lblDesc4)
        Me.Controls.Add(Me.lblDesc3)
        Me.Controls.Add(Me.txtOut)
        Me.Controls.Add(Me.lblAdd)
        Me.Controls.Add(Me.lblOut1)
        Me.Controls.Add(Me.lblDesc1)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "ucDFDI2B"
        Me.Size = New System.Drawing.Size(240, 200)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtOut As System.Windows.Forms.TextBox
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents lblOut1 As System.Windows.Forms.Label
    Friend WithEvents lblDesc1 As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents shpModule2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpScale1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lblDesc2 As System.Windows.Forms.Label
    Friend WithEvents lblIn1 As System.Windows.Forms.Label
    Friend WithEvents lblDesc5 As System.Windows.Forms.Label
    Friend WithEvents lblDesc4 As System.Windows.Forms.Label
    Friend WithEvents lblDesc3 As System.Windows.Forms.Label
    Friend WithEvents shpIN15 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN14 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN13 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents chkIn As System.Windows.Forms.CheckBox
    Friend WithEvents shpModule1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpFrame As Microsoft.VisualBasic.PowerPacks.RectangleShape

End Class
