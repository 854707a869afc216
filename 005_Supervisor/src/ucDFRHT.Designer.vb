<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDFRHT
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
        Me.shpModule1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpIN6 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN5 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpBulb3 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpScale3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpBulb2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpScale2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpIN1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpScale1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpFrame = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.lblAdd2 = New System.Windows.Forms.Label()
        Me.lblDesc6 = New System.Windows.Forms.Label()
        Me.lblDesc5 = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblAdd1 = New System.Windows.Forms.Label()
        Me.lblIn1 = New System.Windows.Forms.Label()
        Me.lblDesc1 = New System.Windows.Forms.Label()
        Me.lblIn2 = New System.Windows.Forms.Label()
        Me.lblDesc2 = New System.Windows.Forms.Label()
        Me.lblAdd3 = New System.Windows.Forms.Label()
        Me.lblIn3 = New System.Windows.Forms.Label()
        Me.lblDesc3 = New System.Windows.Forms.Label()
        Me.lblAdd4 = New System.Windows.Forms.Label()
        Me.lblOut1 = New System.Windows.Forms.Label()
        Me.lblOut2 = New System.Windows.Forms.Label()
        Me.txtOut = New System.Windows.Forms.TextBox()
        Me.chkOut = New System.Windows.Forms.CheckBox()
        Me.lblDesc14 = New System.Windows.Forms.Label()
        Me.lblDesc13 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'shpModule1
        '
        Me.shpModule1.BackColor = System.Drawing.Color.Green
        Me.shpModule1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule1.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule1.BorderWidth = 2
        Me.shpModule1.FillColor = System.Drawing.Color.Green
        Me.shpModule1.Location = New System.Drawing.Point(0, 0)
        Me.shpModule1.Name = "shpModule"
        Me.shpModule1.Size = New System.Drawing.Size(120, 200)
        '
        'shpIN6
        '
        Me.shpIN6.AccessibleDescription = "2"
        Me.shpIN6.BackColor = System.Drawing.Color.Lime
        Me.shpIN6.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN6.FillColor = System.Drawing.Color.Black
        Me.shpIN6.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN6.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN6.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN6.Location = New System.Drawing.Point(372, 44)
        Me.shpIN6.Name = "shpIN6"
        Me.shpIN6.Size = New System.Drawing.Size(16, 16)
        Me.shpIN6.Tag = "PT2"
        '
        'shpIN5
        '
        Me.shpIN5.AccessibleDescription = "1"
        Me.shpIN5.BackColor = System.Drawing.Color.Lime
        Me.shpIN5.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN5.FillColor = System.Drawing.Color.Black
        Me.shpIN5.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN5.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN5.Location = New System.Drawing.Point(372, 28)
        Me.shpIN5.Name = "shpIN5"
        Me.shpIN5.Size = New System.Drawing.Size(16, 16)
        Me.shpIN5.Tag = "PT1"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpIN2, Me.shpIN3, Me.shpBulb3, Me.shpScale3, Me.shpBulb2, Me.shpScale2, Me.shpIN1, Me.shpScale1, Me.shpIN5, Me.shpIN6, Me.shpFrame, Me.shpModule6, Me.shpModule5, Me.shpModule1, Me.shpModule4, Me.shpModule3, Me.shpModule2})
        Me.ShapeContainer1.Size = New System.Drawing.Size(480, 200)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'shpBulb3
        '
        Me.shpBulb3.BackColor = System.Drawing.Color.Lime
        Me.shpBulb3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpBulb3.FillColor = System.Drawing.Color.Aqua
        Me.shpBulb3.FillGradientColor = System.Drawing.Color.Black
        Me.shpBulb3.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Horizontal
        Me.shpBulb3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpBulb3.Location = New System.Drawing.Point(252, 140)
        Me.shpBulb3.Name = "shpBulb3"
        Me.shpBulb3.Size = New System.Drawing.Size(16, 16)
        Me.shpBulb3.Tag = "T"
        '
        'shpIN3
        '
        Me.shpIN3.BackColor = System.Drawing.Color.Green
        Me.shpIN3.FillColor = System.Drawing.Color.Aqua
        Me.shpIN3.FillGradientColor = System.Drawing.SystemColors.ControlText
        Me.shpIN3.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Horizontal
        Me.shpIN3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN3.Location = New System.Drawing.Point(256, 92)
        Me.shpIN3.Name = "shpIN3"
        Me.shpIN3.Size = New System.Drawing.Size(9, 50)
        Me.shpIN3.Tag = "T"
        '
        'shpScale3
        '
        Me.shpScale3.BackColor = System.Drawing.Color.Green
        Me.shpScale3.FillColor = System.Drawing.Color.MediumBlue
        Me.shpScale3.FillGradientColor = System.Drawing.SystemColors.ControlText
        Me.shpScale3.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Horizontal
        Me.shpScale3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpScale3.Location = New System.Drawing.Point(256, 62)
        Me.shpScale3.Name = "shpScale3"
        Me.shpScale3.Size = New System.Drawing.Size(9, 80)
        Me.shpScale3.Tag = "T"
        '
        'shpBulb2
        '
        Me.shpBulb2.BackColor = System.Drawing.Color.Lime
        Me.shpBulb2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpBulb2.FillColor = System.Drawing.Color.Aqua
        Me.shpBulb2.FillGradientColor = System.Drawing.Color.Black
        Me.shpBulb2.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Horizontal
        Me.shpBulb2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpBulb2.Location = New System.Drawing.Point(132, 140)
        Me.shpBulb2.Name = "shpBulb2"
        Me.shpBulb2.Size = New System.Drawing.Size(16, 16)
        Me.shpBulb2.Tag = "T"
        '
        'shpIN2
        '
        Me.shpIN2.BackColor = System.Drawing.Color.Green
        Me.shpIN2.FillColor = System.Drawing.Color.Aqua
        Me.shpIN2.FillGradientColor = System.Drawing.SystemColors.ControlText
        Me.shpIN2.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Horizontal
        Me.shpIN2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN2.Location = New System.Drawing.Point(136, 92)
        Me.shpIN2.Name = "shpIN12"
        Me.shpIN2.Size = New System.Drawing.Size(9, 50)
        Me.shpIN2.Tag = "T"
        '
        'shpScale2
        '
        Me.shpScale2.BackColor = System.Drawing.Color.Green
        Me.shpScale2.FillColor = System.Drawing.Color.MediumBlue
        Me.shpScale2.FillGradientColor = System.Drawing.SystemColors.ControlText
        Me.shpScale2.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Horizontal
        Me.shpScale2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpScale2.Location = New System.Drawing.Point(136, 62)
        Me.shpScale2.Name = "shpScale2"
        Me.shpScale2.Size = New System.Drawing.Size(9, 80)
        Me.shpScale2.Tag = "T"
        '
        'shpIN1
        '
        Me.shpIN1.BackColor = System.Drawing.Color.Green
        Me.shpIN1.FillColor = System.Drawing.Color.LightCyan
        Me.shpIN1.FillGradientColor = System.Drawing.SystemColors.ControlText
        Me.shpIN1.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Horizontal
        Me.shpIN1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN1.Location = New System.Drawing.Point(16, 94)
        Me.shpIN1.Name = "RectangleShape1"
        Me.shpIN1.Size = New System.Drawing.Size(9, 58)
        Me.shpIN1.Tag = "RH"
        '
        'shpScale1
        '
        Me.shpScale1.BackColor = System.Drawing.Color.Green
        Me.shpScale1.FillColor = System.Drawing.Color.LightSteelBlue
        Me.shpScale1.FillGradientColor = System.Drawing.SystemColors.ControlText
        Me.shpScale1.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Horizontal
        Me.shpScale1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpScale1.Location = New System.Drawing.Point(16, 62)
        Me.shpScale1.Name = "shpScale1"
        Me.shpScale1.Size = New System.Drawing.Size(9, 88)
        Me.shpScale1.Tag = "RH"
        '
        'shpFrame
        '
        Me.shpFrame.BorderColor = System.Drawing.Color.Lime
        Me.shpFrame.BorderWidth = 2
        Me.shpFrame.Cursor = System.Windows.Forms.Cursors.Default
        Me.shpFrame.Enabled = False
        Me.shpFrame.Location = New System.Drawing.Point(0, 0)
        Me.shpFrame.Name = "shpFrame"
        Me.shpFrame.Size = New System.Drawing.Size(480, 200)
        '
        'shpModule6
        '
        Me.shpModule6.BackColor = System.Drawing.Color.Green
        Me.shpModule6.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule6.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule6.BorderWidth = 2
        Me.shpModule6.FillColor = System.Drawing.Color.Green
        Me.shpModule6.Location = New System.Drawing.Point(120, 160)
        Me.shpModule6.Name = "shpModule6"
        Me.shpModule6.Size = New System.Drawing.Size(120, 40)
        Me.shpModule6.Visible = False
        '
        'shpModule5
        '
        Me.shpModule5.BackColor = System.Drawing.Color.Green
        Me.shpModule5.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule5.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule5.BorderWidth = 2
        Me.shpModule5.FillColor = System.Drawing.Color.Green
        Me.shpModule5.Location = New System.Drawing.Point(0, 160)
        Me.shpModule5.Name = "shpModule5"
        Me.shpModule5.Size = New System.Drawing.Size(120, 40)
        Me.shpModule5.Visible = False
        '
        'shpModule4
        '
        Me.shpModule4.BackColor = System.Drawing.Color.Green
        Me.shpModule4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule4.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule4.BorderWidth = 2
        Me.shpModule4.FillColor = System.Drawing.Color.Green
        Me.shpModule4.Location = New System.Drawing.Point(360, 0)
        Me.shpModule4.Name = "shpModule4"
        Me.shpModule4.Size = New System.Drawing.Size(120, 200)
        '
        'shpModule3
        '
        Me.shpModule3.BackColor = System.Drawing.Color.Green
        Me.shpModule3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule3.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule3.BorderWidth = 2
        Me.shpModule3.FillColor = System.Drawing.Color.Green
        Me.shpModule3.Location = New System.Drawing.Point(240, 0)
        Me.shpModule3.Name = "shpModule3"
        Me.shpModule3.Size = New System.Drawing.Size(120, 200)
        '
        'shpModule2
        '
        Me.shpModule2.BackColor = System.Drawing.Color.Green
        Me.shpModule2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule2.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule2.BorderWidth = 2
        Me.shpModule2.FillColor = System.Drawing.Color.Green
        Me.shpModule2.Location = New System.Drawing.Point(120, 0)
        Me.shpModule2.Name = "shpModule2"
        Me.shpModule2.Size = New System.Drawing.Size(120, 200)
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
        Me.lblAdd2.TabIndex = 38
        Me.lblAdd2.Text = "2"
        Me.lblAdd2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDesc6
        '
        Me.lblDesc6.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc6.Location = New System.Drawing.Point(402, 44)
        Me.lblDesc6.Name = "lblDesc6"
        Me.lblDesc6.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc6.TabIndex = 31
        Me.lblDesc6.Text = "Freeze Stop"
        Me.lblDesc6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc5
        '
        Me.lblDesc5.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc5.Location = New System.Drawing.Point(402, 28)
        Me.lblDesc5.Name = "lblDesc5"
        Me.lblDesc5.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc5.TabIndex = 30
        Me.lblDesc5.Text = "Dehum."
        Me.lblDesc5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.White
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(4, 180)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(472, 16)
        Me.lblName.TabIndex = 29
        Me.lblName.Text = "DFRHT"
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
        'lblIn1
        '
        Me.lblIn1.AccessibleDescription = "0"
        Me.lblIn1.AccessibleName = "IN"
        Me.lblIn1.BackColor = System.Drawing.Color.White
        Me.lblIn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIn1.ForeColor = System.Drawing.Color.Black
        Me.lblIn1.Location = New System.Drawing.Point(4, 40)
        Me.lblIn1.Name = "lblIn1"
        Me.lblIn1.Size = New System.Drawing.Size(32, 14)
        Me.lblIn1.TabIndex = 40
        Me.lblIn1.Tag = "1"
        Me.lblIn1.Text = "0"
        Me.lblIn1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDesc1
        '
        Me.lblDesc1.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc1.Location = New System.Drawing.Point(42, 40)
        Me.lblDesc1.Name = "lblDesc1"
        Me.lblDesc1.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc1.TabIndex = 39
        Me.lblDesc1.Text = "%RH"
        Me.lblDesc1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIn2
        '
        Me.lblIn2.AccessibleDescription = "1"
        Me.lblIn2.AccessibleName = "IN"
        Me.lblIn2.BackColor = System.Drawing.Color.White
        Me.lblIn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIn2.ForeColor = System.Drawing.Color.Black
        Me.lblIn2.Location = New System.Drawing.Point(124, 40)
        Me.lblIn2.Name = "lblIn2"
        Me.lblIn2.Size = New System.Drawing.Size(32, 14)
        Me.lblIn2.TabIndex = 43
        Me.lblIn2.Tag = "2"
        Me.lblIn2.Text = "0.0"
        Me.lblIn2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDesc2
        '
        Me.lblDesc2.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc2.Location = New System.Drawing.Point(162, 40)
        Me.lblDesc2.Name = "lblDesc2"
        Me.lblDesc2.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc2.TabIndex = 42
        Me.lblDesc2.Text = "°C"
        Me.lblDesc2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAdd3
        '
        Me.lblAdd3.BackColor = System.Drawing.Color.White
        Me.lblAdd3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdd3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd3.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblAdd3.Location = New System.Drawing.Point(244, 4)
        Me.lblAdd3.Name = "lblAdd3"
        Me.lblAdd3.Size = New System.Drawing.Size(112, 16)
        Me.lblAdd3.TabIndex = 41
        Me.lblAdd3.Text = "3"
        Me.lblAdd3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIn3
        '
        Me.lblIn3.AccessibleDescription = "2"
        Me.lblIn3.AccessibleName = "IN"
        Me.lblIn3.BackColor = System.Drawing.Color.White
        Me.lblIn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIn3.ForeColor = System.Drawing.Color.Black
        Me.lblIn3.Location = New System.Drawing.Point(244, 40)
        Me.lblIn3.Name = "lblIn3"
        Me.lblIn3.Size = New System.Drawing.Size(32, 14)
        Me.lblIn3.TabIndex = 46
        Me.lblIn3.Tag = "3"
        Me.lblIn3.Text = "0.0"
        Me.lblIn3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDesc3
        '
        Me.lblDesc3.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc3.Location = New System.Drawing.Point(282, 40)
        Me.lblDesc3.Name = "lblDesc3"
        Me.lblDesc3.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc3.TabIndex = 45
        Me.lblDesc3.Text = "°C"
        Me.lblDesc3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAdd4
        '
        Me.lblAdd4.BackColor = System.Drawing.Color.White
        Me.lblAdd4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdd4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd4.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblAdd4.Location = New System.Drawing.Point(364, 4)
        Me.lblAdd4.Name = "lblAdd4"
        Me.lblAdd4.Size = New System.Drawing.Size(112, 16)
        Me.lblAdd4.TabIndex = 44
        Me.lblAdd4.Text = "4"
        Me.lblAdd4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOut1
        '
        Me.lblOut1.AccessibleDescription = "1"
        Me.lblOut1.AccessibleName = "OUT"
        Me.lblOut1.BackColor = System.Drawing.Color.White
        Me.lblOut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOut1.ForeColor = System.Drawing.Color.Black
        Me.lblOut1.Location = New System.Drawing.Point(4, 163)
        Me.lblOut1.Name = "lblOut1"
        Me.lblOut1.Size = New System.Drawing.Size(32, 14)
        Me.lblOut1.TabIndex = 47
        Me.lblOut1.Tag = "1"
        Me.lblOut1.Text = "0.0"
        Me.lblOut1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblOut1.Visible = False
        '
        'lblOut2
        '
        Me.lblOut2.AccessibleDescription = "2"
        Me.lblOut2.AccessibleName = "OUT"
        Me.lblOut2.BackColor = System.Drawing.Color.White
        Me.lblOut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOut2.ForeColor = System.Drawing.Color.Black
        Me.lblOut2.Location = New System.Drawing.Point(124, 163)
        Me.lblOut2.Name = "lblOut2"
        Me.lblOut2.Size = New System.Drawing.Size(32, 14)
        Me.lblOut2.TabIndex = 48
        Me.lblOut2.Tag = "2"
        Me.lblOut2.Text = "0.0"
        Me.lblOut2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblOut2.Visible = False
        '
        'txtOut
        '
        Me.txtOut.BackColor = System.Drawing.Color.Yellow
        Me.txtOut.Location = New System.Drawing.Point(53, 64)
        Me.txtOut.Name = "txtOut"
        Me.txtOut.Size = New System.Drawing.Size(52, 20)
        Me.txtOut.TabIndex = 50
        Me.txtOut.Visible = False
        '
        'chkOut
        '
        Me.chkOut.BackColor = System.Drawing.Color.White
        Me.chkOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOut.Location = New System.Drawing.Point(7, 182)
        Me.chkOut.Name = "chkOut"
        Me.chkOut.Size = New System.Drawing.Size(50, 14)
        Me.chkOut.TabIndex = 51
        Me.chkOut.Text = "OUT"
        Me.chkOut.UseVisualStyleBackColor = False
        '
        'lblDesc14
        '
        Me.lblDesc14.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc14.Location = New System.Drawing.Point(162, 163)
        Me.lblDesc14.Name = "lblDesc14"
        Me.lblDesc14.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc14.TabIndex = 53
        Me.lblDesc14.Text = "Safety"
        Me.lblDesc14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc14.Visible = False
        '
        'lblDesc13
        '
        Me.lblDesc13.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc13.Location = New System.Drawing.Point(42, 163)
        Me.lblDesc13.Name = "lblDesc13"
        Me.lblDesc13.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc13.TabIndex = 52
        Me.lblDesc13.Text = "Threshold"
        Me.lblDesc13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc13.Visible = False
        '
        'ucDFRHT
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.lblDesc14)
        Me.Controls.Add(Me.lblDesc13)
        Me.Controls.Add(Me.txtOut)
        Me.Controls.Add(Me.chkOut)
        Me.Controls.Add(Me.lblOut2)
        Me.Controls.Add(Me.lblOut1)
        Me.Controls.Add(Me.lblIn3)
        Me.Controls.Add(Me.lblDesc3)
        Me.Controls.Add(Me.lblAdd4)
        Me.Controls.Add(Me.lblIn2)
        Me.Controls.Add(Me.lblDesc2)
        Me.Controls.Add(Me.lblAdd3)
        Me.Controls.Add(Me.lblIn1)
        Me.Controls.Add(Me.lblDesc1)
        Me.Controls.Add(Me.lblAdd2)
        Me.Controls.Add(Me.lblDesc6)
        Me.Controls.Add(Me.lblDesc5)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblAdd1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "ucDFRHT"
        Me.Size = New System.Drawing.Size(480, 200)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents shpModule1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpIN6 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN5 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lblAdd2 As System.Windows.Forms.Label
    Friend WithEvents lblDesc6 As System.Windows.Forms.Label
    Friend WithEvents lblDesc5 As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblAdd1 As System.Windows.Forms.Label
    Friend WithEvents shpIN1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpScale1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblIn1 As System.Windows.Forms.Label
    Friend WithEvents lblDesc1 As System.Windows.Forms.Label
    Friend WithEvents lblIn2 As System.Windows.Forms.Label
    Friend WithEvents lblDesc2 As System.Windows.Forms.Label
    Friend WithEvents lblAdd3 As System.Windows.Forms.Label
    Friend WithEvents lblIn3 As System.Windows.Forms.Label
    Friend WithEvents lblDesc3 As System.Windows.Forms.Label
    Friend WithEvents lblAdd4 As System.Windows.Forms.Label
    Friend WithEvents lblOut1 As System.Windows.Forms.Label
    Friend WithEvents lblOut2 As System.Windows.Forms.Label
    Friend WithEvents txtOut As System.Windows.Forms.TextBox
    Friend WithEvents chkOut As System.Windows.Forms.CheckBox
    Friend WithEvents shpModule4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblDesc14 As System.Windows.Forms.Label
    Friend WithEvents lblDesc13 As System.Windows.Forms.Label
    Friend WithEvents shpFrame As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpIN2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpScale2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpBulb2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpBulb3 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpScale3 As Microsoft.VisualBasic.PowerPacks.RectangleShape

End Class
