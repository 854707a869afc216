<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDF4DV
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
        Me.shpOUT4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpIN61 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpScale4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpOUT3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpIN45 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpScale3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpOUT2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpScale2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpIN29 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN13 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpOUT1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpScale1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.lblAdd1 = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblDesc1 = New System.Windows.Forms.Label()
        Me.lblOut1 = New System.Windows.Forms.Label()
        Me.txtOut = New System.Windows.Forms.TextBox()
        Me.chkIn = New System.Windows.Forms.CheckBox()
        Me.lblDesc3 = New System.Windows.Forms.Label()
        Me.lblIn1 = New System.Windows.Forms.Label()
        Me.lblDesc2 = New System.Windows.Forms.Label()
        Me.lblAdd4 = New System.Windows.Forms.Label()
        Me.lblAdd3 = New System.Windows.Forms.Label()
        Me.lblAdd2 = New System.Windows.Forms.Label()
        Me.lblDesc7 = New System.Windows.Forms.Label()
        Me.lblIn2 = New System.Windows.Forms.Label()
        Me.lblDesc8 = New System.Windows.Forms.Label()
        Me.lblOut2 = New System.Windows.Forms.Label()
        Me.lblDesc6 = New System.Windows.Forms.Label()
        Me.lblDesc12 = New System.Windows.Forms.Label()
        Me.lblIn3 = New System.Windows.Forms.Label()
        Me.lblDesc13 = New System.Windows.Forms.Label()
        Me.lblOut3 = New System.Windows.Forms.Label()
        Me.lblDesc11 = New System.Windows.Forms.Label()
        Me.lblDesc17 = New System.Windows.Forms.Label()
        Me.lblIn4 = New System.Windows.Forms.Label()
        Me.lblDesc18 = New System.Windows.Forms.Label()
        Me.lblOut4 = New System.Windows.Forms.Label()
        Me.lblDesc16 = New System.Windows.Forms.Label()
        Me.shpModule5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpFrame, Me.shpOUT4, Me.shpIN61, Me.shpScale4, Me.shpOUT3, Me.shpIN45, Me.shpScale3, Me.shpOUT2, Me.shpScale2, Me.shpIN29, Me.shpIN13, Me.shpOUT1, Me.shpScale1, Me.shpModule8, Me.shpModule4, Me.shpModule7, Me.shpModule3, Me.shpModule6, Me.shpModule2, Me.shpModule5, Me.shpModule1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(480, 200)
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
        Me.shpFrame.Size = New System.Drawing.Size(480, 200)
        '
        'shpOUT4
        '
        Me.shpOUT4.BackColor = System.Drawing.Color.Green
        Me.shpOUT4.FillColor = System.Drawing.Color.Yellow
        Me.shpOUT4.FillGradientColor = System.Drawing.SystemColors.ControlText
        Me.shpOUT4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT4.Location = New System.Drawing.Point(374, 86)
        Me.shpOUT4.Name = "shpOUT4"
        Me.shpOUT4.Size = New System.Drawing.Size(11, 55)
        Me.shpOUT4.Tag = "OUT1"
        '
        'shpIN61
        '
        Me.shpIN61.AccessibleDescription = ""
        Me.shpIN61.BackColor = System.Drawing.Color.Lime
        Me.shpIN61.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN61.FillColor = System.Drawing.Color.Black
        Me.shpIN61.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN61.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN61.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN61.Location = New System.Drawing.Point(373, 154)
        Me.shpIN61.Name = "OvalShape9"
        Me.shpIN61.Size = New System.Drawing.Size(16, 16)
        Me.shpIN61.Tag = "IN13"
        Me.shpIN61.Visible = False
        '
        'shpScale4
        '
        Me.shpScale4.BackColor = System.Drawing.Color.Green
        Me.shpScale4.FillColor = System.Drawing.Color.DarkGoldenrod
        Me.shpScale4.FillGradientColor = System.Drawing.SystemColors.ControlText
        Me.shpScale4.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.shpScale4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpScale4.Location = New System.Drawing.Point(370, 66)
        Me.shpScale4.Name = "shpScale4"
        Me.shpScale4.Size = New System.Drawing.Size(19, 75)
        Me.shpScale4.Tag = "OUT1"
        '
        'shpOUT3
        '
        Me.shpOUT3.BackColor = System.Drawing.Color.Green
        Me.shpOUT3.FillColor = System.Drawing.Color.Yellow
        Me.shpOUT3.FillGradientColor = System.Drawing.SystemColors.ControlText
        Me.shpOUT3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT3.Location = New System.Drawing.Point(254, 86)
        Me.shpOUT3.Name = "shpOUT3"
        Me.shpOUT3.Size = New System.Drawing.Size(11, 55)
        Me.shpOUT3.Tag = "OUT1"
        '
        'shpIN45
        '
        Me.shpIN45.AccessibleDescription = ""
        Me.shpIN45.BackColor = System.Drawing.Color.Lime
        Me.shpIN45.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN45.FillColor = System.Drawing.Color.Black
        Me.shpIN45.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN45.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN45.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN45.Location = New System.Drawing.Point(252, 154)
        Me.shpIN45.Name = "shpIN45"
        Me.shpIN45.Size = New System.Drawing.Size(16, 16)
        Me.shpIN45.Tag = "IN13"
        Me.shpIN45.Visible = False
        '
        'shpScale3
        '
        Me.shpScale3.BackColor = System.Drawing.Color.Green
        Me.shpScale3.FillColor = System.Drawing.Color.DarkGoldenrod
        Me.shpScale3.FillGradientColor = System.Drawing.SystemColors.ControlText
        Me.shpScale3.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.shpScale3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpScale3.Location = New System.Drawing.Point(250, 66)
        Me.shpScale3.Name = "shpScale3"
        Me.shpScale3.Size = New System.Drawing.Size(19, 75)
        Me.shpScale3.Tag = "OUT1"
        '
        'shpOUT2
        '
        Me.shpOUT2.BackColor = System.Drawing.Color.Green
        Me.shpOUT2.FillColor = System.Drawing.Color.Yellow
        Me.shpOUT2.FillGradientColor = System.Drawing.SystemColors.ControlText
        Me.shpOUT2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT2.Location = New System.Drawing.Point(134, 86)
        Me.shpOUT2.Name = "shpOUT2"
        Me.shpOUT2.Size = New System.Drawing.Size(11, 55)
        Me.shpOUT2.Tag = "OUT1"
        '
        'shpScale2
        '
        Me.shpScale2.BackColor = System.Drawing.Color.Green
        Me.shpScale2.FillColor = System.Drawing.Color.DarkGoldenrod
        Me.shpScale2.FillGradientColor = System.Drawing.SystemColors.ControlText
        Me.shpScale2.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.shpScale2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpScale2.Location = New System.Drawing.Point(130, 66)
        Me.shpScale2.Name = "shpScale2"
        Me.shpScale2.Size = New System.Drawing.Size(19, 75)
        Me.shpScale2.Tag = "OUT1"
        '
        'shpIN29
        '
        Me.shpIN29.AccessibleDescription = ""
        Me.shpIN29.BackColor = System.Drawing.Color.Lime
        Me.shpIN29.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN29.FillColor = System.Drawing.Color.Black
        Me.shpIN29.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN29.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN29.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN29.Location = New System.Drawing.Point(132, 154)
        Me.shpIN29.Name = "shpIN29"
        Me.shpIN29.Size = New System.Drawing.Size(16, 16)
        Me.shpIN29.Tag = "IN13"
        Me.shpIN29.Visible = False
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
        Me.shpIN13.Location = New System.Drawing.Point(12, 154)
        Me.shpIN13.Name = "shpIN13"
        Me.shpIN13.Size = New System.Drawing.Size(16, 16)
        Me.shpIN13.Tag = "IN13"
        Me.shpIN13.Visible = False
        '
        'shpOUT1
        '
        Me.shpOUT1.BackColor = System.Drawing.Color.Green
        Me.shpOUT1.FillColor = System.Drawing.Color.Yellow
        Me.shpOUT1.FillGradientColor = System.Drawing.SystemColors.ControlText
        Me.shpOUT1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT1.Location = New System.Drawing.Point(14, 86)
        Me.shpOUT1.Name = "shpOUT1"
        Me.shpOUT1.Size = New System.Drawing.Size(11, 55)
        Me.shpOUT1.Tag = "OUT1"
        '
        'shpScale1
        '
        Me.shpScale1.BackColor = System.Drawing.Color.Green
        Me.shpScale1.FillColor = System.Drawing.Color.DarkGoldenrod
        Me.shpScale1.FillGradientColor = System.Drawing.SystemColors.ControlText
        Me.shpScale1.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.shpScale1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpScale1.Location = New System.Drawing.Point(10, 66)
        Me.shpScale1.Name = "shpScale1"
        Me.shpScale1.Size = New System.Drawing.Size(19, 75)
        Me.shpScale1.Tag = "OUT1"
        '
        'shpModule2
        '
        Me.shpModule2.BackColor = System.Drawing.Color.Green
        Me.shpModule2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule2.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule2.BorderWidth = 2
        Me.shpModule2.Cursor = System.Windows.Forms.Cursors.Default
        Me.shpModule2.Location = New System.Drawing.Point(120, 0)
        Me.shpModule2.Name = "shpModule2"
        Me.shpModule2.Size = New System.Drawing.Size(120, 200)
        '
        'shpModule4
        '
        Me.shpModule4.BackColor = System.Drawing.Color.Green
        Me.shpModule4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule4.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule4.BorderWidth = 2
        Me.shpModule4.Cursor = System.Windows.Forms.Cursors.Default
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
        Me.shpModule3.Cursor = System.Windows.Forms.Cursors.Default
        Me.shpModule3.Location = New System.Drawing.Point(240, 0)
        Me.shpModule3.Name = "shpModule3"
        Me.shpModule3.Size = New System.Drawing.Size(120, 200)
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
        'lblAdd1
        '
        Me.lblAdd1.BackColor = System.Drawing.Color.White
        Me.lblAdd1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd1.Location = New System.Drawing.Point(4, 4)
        Me.lblAdd1.Name = "lblAdd1"
        Me.lblAdd1.Size = New System.Drawing.Size(112, 16)
        Me.lblAdd1.TabIndex = 1
        Me.lblAdd1.Text = "1"
        Me.lblAdd1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.White
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(4, 180)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(472, 16)
        Me.lblName.TabIndex = 2
        Me.lblName.Text = "DF4DV"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDesc1
        '
        Me.lblDesc1.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc1.Location = New System.Drawing.Point(42, 40)
        Me.lblDesc1.Name = "lblDesc1"
        Me.lblDesc1.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc1.TabIndex = 3
        Me.lblDesc1.Text = "OUT1"
        Me.lblDesc1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOut1
        '
        Me.lblOut1.AccessibleDescription = "0"
        Me.lblOut1.BackColor = System.Drawing.Color.White
        Me.lblOut1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOut1.ForeColor = System.Drawing.Color.Black
        Me.lblOut1.Location = New System.Drawing.Point(4, 40)
        Me.lblOut1.Name = "lblOut1"
        Me.lblOut1.Size = New System.Drawing.Size(32, 14)
        Me.lblOut1.TabIndex = 4
        Me.lblOut1.Tag = "OUT1"
        Me.lblOut1.Text = "0%"
        Me.lblOut1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOut
        '
        Me.txtOut.BackColor = System.Drawing.Color.Yellow
        Me.txtOut.Location = New System.Drawing.Point(175, 66)
        Me.txtOut.Name = "txtOut"
        Me.txtOut.Size = New System.Drawing.Size(52, 20)
        Me.txtOut.TabIndex = 5
        Me.txtOut.Visible = False
        '
        'chkIn
        '
        Me.chkIn.BackColor = System.Drawing.Color.White
        Me.chkIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIn.Location = New System.Drawing.Point(8, 182)
        Me.chkIn.Name = "chkIn"
        Me.chkIn.Size = New System.Drawing.Size(34, 14)
        Me.chkIn.TabIndex = 267
        Me.chkIn.Text = "IN"
        Me.chkIn.UseVisualStyleBackColor = False
        '
        'lblDesc3
        '
        Me.lblDesc3.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc3.Location = New System.Drawing.Point(42, 156)
        Me.lblDesc3.Name = "lblDesc3"
        Me.lblDesc3.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc3.TabIndex = 268
        Me.lblDesc3.Text = "Lamp On"
        Me.lblDesc3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc3.Visible = False
        '
        'lblIn1
        '
        Me.lblIn1.AccessibleName = ""
        Me.lblIn1.BackColor = System.Drawing.Color.White
        Me.lblIn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIn1.ForeColor = System.Drawing.Color.Black
        Me.lblIn1.Location = New System.Drawing.Point(4, 24)
        Me.lblIn1.Name = "lblIn1"
        Me.lblIn1.Size = New System.Drawing.Size(32, 14)
        Me.lblIn1.TabIndex = 271
        Me.lblIn1.Tag = "1"
        Me.lblIn1.Text = "0%"
        Me.lblIn1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblIn1.Visible = False
        '
        'lblDesc2
        '
        Me.lblDesc2.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc2.Location = New System.Drawing.Point(42, 24)
        Me.lblDesc2.Name = "lblDesc2"
        Me.lblDesc2.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc2.TabIndex = 272
        Me.lblDesc2.Text = "IN1"
        Me.lblDesc2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc2.Visible = False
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
        Me.lblAdd4.TabIndex = 275
        Me.lblAdd4.Text = "4"
        Me.lblAdd4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.lblAdd3.TabIndex = 274
        Me.lblAdd3.Text = "3"
        Me.lblAdd3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.lblAdd2.TabIndex = 273
        Me.lblAdd2.Text = "2"
        Me.lblAdd2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDesc7
        '
        Me.lblDesc7.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc7.Location = New System.Drawing.Point(162, 24)
        Me.lblDesc7.Name = "lblDesc7"
        Me.lblDesc7.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc7.TabIndex = 282
        Me.lblDesc7.Text = "IN1"
        Me.lblDesc7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc7.Visible = False
        '
        'lblIn2
        '
        Me.lblIn2.AccessibleDescription = ""
        Me.lblIn2.AccessibleName = ""
        Me.lblIn2.BackColor = System.Drawing.Color.White
        Me.lblIn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIn2.ForeColor = System.Drawing.Color.Black
        Me.lblIn2.Location = New System.Drawing.Point(124, 24)
        Me.lblIn2.Name = "lblIn2"
        Me.lblIn2.Size = New System.Drawing.Size(32, 14)
        Me.lblIn2.TabIndex = 281
        Me.lblIn2.Tag = "1"
        Me.lblIn2.Text = "0%"
        Me.lblIn2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblIn2.Visible = False
        '
        'lblDesc8
        '
        Me.lblDesc8.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc8.Location = New System.Drawing.Point(162, 156)
        Me.lblDesc8.Name = "lblDesc8"
        Me.lblDesc8.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc8.TabIndex = 278
        Me.lblDesc8.Text = "Lamp On"
        Me.lblDesc8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc8.Visible = False
        '
        'lblOut2
        '
        Me.lblOut2.AccessibleDescription = "1"
        Me.lblOut2.BackColor = System.Drawing.Color.White
        Me.lblOut2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOut2.ForeColor = System.Drawing.Color.Black
        Me.lblOut2.Location = New System.Drawing.Point(124, 40)
        Me.lblOut2.Name = "lblOut2"
        Me.lblOut2.Size = New System.Drawing.Size(32, 14)
        Me.lblOut2.TabIndex = 277
        Me.lblOut2.Tag = "OUT1"
        Me.lblOut2.Text = "0%"
        Me.lblOut2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDesc6
        '
        Me.lblDesc6.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc6.Location = New System.Drawing.Point(162, 40)
        Me.lblDesc6.Name = "lblDesc6"
        Me.lblDesc6.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc6.TabIndex = 276
        Me.lblDesc6.Text = "OUT1"
        Me.lblDesc6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc12
        '
        Me.lblDesc12.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc12.Location = New System.Drawing.Point(282, 24)
        Me.lblDesc12.Name = "lblDesc12"
        Me.lblDesc12.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc12.TabIndex = 289
        Me.lblDesc12.Text = "IN1"
        Me.lblDesc12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc12.Visible = False
        '
        'lblIn3
        '
        Me.lblIn3.AccessibleDescription = "2"
        Me.lblIn3.AccessibleName = ""
        Me.lblIn3.BackColor = System.Drawing.Color.White
        Me.lblIn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIn3.ForeColor = System.Drawing.Color.Black
        Me.lblIn3.Location = New System.Drawing.Point(244, 24)
        Me.lblIn3.Name = "lblIn3"
        Me.lblIn3.Size = New System.Drawing.Size(32, 14)
        Me.lblIn3.TabIndex = 288
        Me.lblIn3.Tag = "1"
        Me.lblIn3.Text = "0%"
        Me.lblIn3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblIn3.Visible = False
        '
        'lblDesc13
        '
        Me.lblDesc13.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc13.Location = New System.Drawing.Point(282, 156)
        Me.lblDesc13.Name = "lblDesc13"
        Me.lblDesc13.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc13.TabIndex = 285
        Me.lblDesc13.Text = "Lamp On"
        Me.lblDesc13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc13.Visible = False
        '
        'lblOut3
        '
        Me.lblOut3.AccessibleDescription = "2"
        Me.lblOut3.BackColor = System.Drawing.Color.White
        Me.lblOut3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOut3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOut3.ForeColor = System.Drawing.Color.Black
        Me.lblOut3.Location = New System.Drawing.Point(244, 40)
        Me.lblOut3.Name = "lblOut3"
        Me.lblOut3.Size = New System.Drawing.Size(32, 14)
        Me.lblOut3.TabIndex = 284
        Me.lblOut3.Tag = "OUT1"
        Me.lblOut3.Text = "0%"
        Me.lblOut3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDesc11
        '
        Me.lblDesc11.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc11.Location = New System.Drawing.Point(282, 40)
        Me.lblDesc11.Name = "lblDesc11"
        Me.lblDesc11.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc11.TabIndex = 283
        Me.lblDesc11.Text = "OUT1"
        Me.lblDesc11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc17
        '
        Me.lblDesc17.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc17.Location = New System.Drawing.Point(402, 24)
        Me.lblDesc17.Name = "lblDesc17"
        Me.lblDesc17.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc17.TabIndex = 296
        Me.lblDesc17.Text = "IN1"
        Me.lblDesc17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc17.Visible = False
        '
        'lblIn4
        '
        Me.lblIn4.AccessibleName = ""
        Me.lblIn4.BackColor = System.Drawing.Color.White
        Me.lblIn4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIn4.ForeColor = System.Drawing.Color.Black
        Me.lblIn4.Location = New System.Drawing.Point(364, 24)
        Me.lblIn4.Name = "lblIn4"
        Me.lblIn4.Size = New System.Drawing.Size(32, 14)
        Me.lblIn4.TabIndex = 295
        Me.lblIn4.Tag = "1"
        Me.lblIn4.Text = "0%"
        Me.lblIn4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblIn4.Visible = False
        '
        'lblDesc18
        '
        Me.lblDesc18.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc18.Location = New System.Drawing.Point(402, 156)
        Me.lblDesc18.Name = "lblDesc18"
        Me.lblDesc18.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc18.TabIndex = 292
        Me.lblDesc18.Text = "Lamp On"
        Me.lblDesc18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc18.Visible = False
        '
        'lblOut4
        '
        Me.lblOut4.AccessibleDescription = "3"
        Me.lblOut4.BackColor = System.Drawing.Color.White
        Me.lblOut4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOut4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOut4.ForeColor = System.Drawing.Color.Black
        Me.lblOut4.Location = New System.Drawing.Point(364, 40)
        Me.lblOut4.Name = "lblOut4"
        Me.lblOut4.Size = New System.Drawing.Size(32, 14)
        Me.lblOut4.TabIndex = 291
        Me.lblOut4.Tag = "OUT1"
        Me.lblOut4.Text = "0%"
        Me.lblOut4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDesc16
        '
        Me.lblDesc16.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc16.Location = New System.Drawing.Point(402, 40)
        Me.lblDesc16.Name = "lblDesc16"
        Me.lblDesc16.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc16.TabIndex = 290
        Me.lblDesc16.Text = "OUT1"
        Me.lblDesc16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'shpModule5
        '
        Me.shpModule5.BackColor = System.Drawing.Color.Green
        Me.shpModule5.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule5.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule5.BorderWidth = 2
        Me.shpModule5.Location = New System.Drawing.Point(0, 146)
        Me.shpModule5.Name = "shpModule5"
        Me.shpModule5.Size = New System.Drawing.Size(120, 54)
        Me.shpModule5.Visible = False
        '
        'shpModule6
        '
        Me.shpModule6.BackColor = System.Drawing.Color.Green
        Me.shpModule6.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule6.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule6.BorderWidth = 2
        Me.shpModule6.Location = New System.Drawing.Point(120, 146)
        Me.shpModule6.Name = "shpModule6"
        Me.shpModule6.Size = New System.Drawing.Size(120, 54)
        Me.shpModule6.Visible = False
        '
        'shpModule7
        '
        Me.shpModule7.BackColor = System.Drawing.Color.Green
        Me.shpModule7.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule7.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule7.BorderWidth = 2
        Me.shpModule7.Location = New System.Drawing.Point(240, 146)
        Me.shpModule7.Name = "RectangleShape3"
        Me.shpModule7.Size = New System.Drawing.Size(120, 54)
        Me.shpModule7.Visible = False
        '
        'shpModule8
        '
        Me.shpModule8.BackColor = System.Drawing.Color.Green
        Me.shpModule8.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule8.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule8.BorderWidth = 2
        Me.shpModule8.Location = New System.Drawing.Point(359, 146)
        Me.shpModule8.Name = "shpModule8"
        Me.shpModule8.Size = New System.Drawing.Size(120, 54)
        Me.shpModule8.Visible = False
        '
        'ucDF4DV
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.txtOut)
        Me.Controls.Add(Me.lblDesc17)
        Me.Controls.Add(Me.lblIn4)
        Me.Controls.Add(Me.lblDesc18)
        Me.Controls.Add(Me.lblOut4)
        Me.Controls.Add(Me.lblDesc16)
        Me.Controls.Add(Me.lblDesc12)
        Me.Controls.Add(Me.lblIn3)
        Me.Controls.Add(Me.lblDesc13)
        Me.Controls.Add(Me.lblOut3)
        Me.Controls.Add(Me.lblDesc11)
        Me.Controls.Add(Me.lblDesc7)
        Me.Controls.Add(Me.lblIn2)
        Me.Controls.Add(Me.lblDesc8)
        Me.Controls.Add(Me.lblOut2)
        Me.Controls.Add(Me.lblDesc6)
        Me.Controls.Add(Me.lblAdd4)
        Me.Controls.Add(Me.lblAdd3)
        Me.Controls.Add(Me.lblAdd2)
        Me.Controls.Add(Me.lblDesc2)
        Me.Controls.Add(Me.lblIn1)
        Me.Controls.Add(Me.lblDesc3)
        Me.Controls.Add(Me.chkIn)
        Me.Controls.Add(Me.lblAdd1)
        Me.Controls.Add(Me.lblOut1)
        Me.Controls.Add(Me.lblDesc1)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "ucDF4DV"
        Me.Size = New System.Drawing.Size(480, 200)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents shpModule1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblAdd1 As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblDesc1 As System.Windows.Forms.Label
    Friend WithEvents shpScale1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblOut1 As System.Windows.Forms.Label
    Friend WithEvents txtOut As System.Windows.Forms.TextBox
    Friend WithEvents chkIn As System.Windows.Forms.CheckBox
    Friend WithEvents shpIN13 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents lblDesc3 As System.Windows.Forms.Label
    Friend WithEvents lblIn1 As System.Windows.Forms.Label
    Friend WithEvents lblDesc2 As System.Windows.Forms.Label
    Friend WithEvents shpFrame As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblAdd4 As System.Windows.Forms.Label
    Friend WithEvents lblAdd3 As System.Windows.Forms.Label
    Friend WithEvents lblAdd2 As System.Windows.Forms.Label
    Friend WithEvents shpIN29 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpOUT2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpScale2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpIN45 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpScale3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpIN61 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpScale4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblDesc7 As System.Windows.Forms.Label
    Friend WithEvents lblIn2 As System.Windows.Forms.Label
    Friend WithEvents lblDesc8 As System.Windows.Forms.Label
    Friend WithEvents lblOut2 As System.Windows.Forms.Label
    Friend WithEvents lblDesc6 As System.Windows.Forms.Label
    Friend WithEvents lblDesc12 As System.Windows.Forms.Label
    Friend WithEvents lblIn3 As System.Windows.Forms.Label
    Friend WithEvents lblDesc13 As System.Windows.Forms.Label
    Friend WithEvents lblOut3 As System.Windows.Forms.Label
    Friend WithEvents lblDesc11 As System.Windows.Forms.Label
    Friend WithEvents lblDesc17 As System.Windows.Forms.Label
    Friend WithEvents lblIn4 As System.Windows.Forms.Label
    Friend WithEvents lblDesc18 As System.Windows.Forms.Label
    Friend WithEvents lblOut4 As System.Windows.Forms.Label
    Friend WithEvents lblDesc16 As System.Windows.Forms.Label
    Friend WithEvents shpModule8 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
End Class
