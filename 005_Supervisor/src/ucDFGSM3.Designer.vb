Partial Class ucDFGSM3
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.shpIN8 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN7 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN6 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN3 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN2 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN1 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN9 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN10 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN11 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN12 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN13 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN14 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN15 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN5 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN4 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.shpIN57 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN58 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN59 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN60 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN61 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN62 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN63 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN64 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN56 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN55 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN54 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN53 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN52 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN51 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN50 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN49 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN41 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN42 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN43 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN44 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN45 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN46 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN47 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN48 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN40 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN39 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN38 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN37 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN36 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN35 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN34 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN33 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN25 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN26 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN27 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN28 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN29 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN30 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN31 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN32 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN24 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN23 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN22 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN21 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN20 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN19 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN18 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN17 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN16 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpFrame = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpModule4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpModule3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpModule2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpModule1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.lblDesc15 = New System.Windows.Forms.Label
        Me.lblDesc14 = New System.Windows.Forms.Label
        Me.lblDesc13 = New System.Windows.Forms.Label
        Me.lblDesc12 = New System.Windows.Forms.Label
        Me.lblDesc11 = New System.Windows.Forms.Label
        Me.lblDesc10 = New System.Windows.Forms.Label
        Me.lblDesc9 = New System.Windows.Forms.Label
        Me.lblDesc8 = New System.Windows.Forms.Label
        Me.lblDesc7 = New System.Windows.Forms.Label
        Me.lblDesc6 = New System.Windows.Forms.Label
        Me.lblDesc5 = New System.Windows.Forms.Label
        Me.lblDesc4 = New System.Windows.Forms.Label
        Me.lblDesc3 = New System.Windows.Forms.Label
        Me.lblDesc2 = New System.Windows.Forms.Label
        Me.lblDesc1 = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblAdd1 = New System.Windows.Forms.Label
        Me.lblDesc16 = New System.Windows.Forms.Label
        Me.lblAdd2 = New System.Windows.Forms.Label
        Me.lblAdd3 = New System.Windows.Forms.Label
        Me.lblAdd4 = New System.Windows.Forms.Label
        Me.lblDesc32 = New System.Windows.Forms.Label
        Me.lblDesc31 = New System.Windows.Forms.Label
        Me.lblDesc30 = New System.Windows.Forms.Label
        Me.lblDesc29 = New System.Windows.Forms.Label
        Me.lblDesc28 = New System.Windows.Forms.Label
        Me.lblDesc27 = New System.Windows.Forms.Label
        Me.lblDesc26 = New System.Windows.Forms.Label
        Me.lblDesc25 = New System.Windows.Forms.Label
        Me.lblDesc24 = New System.Windows.Forms.Label
        Me.lblDesc23 = New System.Windows.Forms.Label
        Me.lblDesc22 = New System.Windows.Forms.Label
        Me.lblDesc21 = New System.Windows.Forms.Label
        Me.lblDesc20 = New System.Windows.Forms.Label
        Me.lblDesc19 = New System.Windows.Forms.Label
        Me.lblDesc18 = New System.Windows.Forms.Label
        Me.lblDesc17 = New System.Windows.Forms.Label
        Me.lblDesc48 = New System.Windows.Forms.Label
        Me.lblDesc47 = New System.Windows.Forms.Label
        Me.lblDesc46 = New System.Windows.Forms.Label
        Me.lblDesc45 = New System.Windows.Forms.Label
        Me.lblDesc44 = New System.Windows.Forms.Label
        Me.lblDesc43 = New System.Windows.Forms.Label
        Me.lblDesc42 = New System.Windows.Forms.Label
        Me.lblDesc41 = New System.Windows.Forms.Label
        Me.lblDesc40 = New System.Windows.Forms.Label
        Me.lblDesc39 = New System.Windows.Forms.Label
        Me.lblDesc38 = New System.Windows.Forms.Label
        Me.lblDesc37 = New System.Windows.Forms.Label
        Me.lblDesc36 = New System.Windows.Forms.Label
        Me.lblDesc35 = New System.Windows.Forms.Label
        Me.lblDesc34 = New System.Windows.Forms.Label
        Me.lblDesc33 = New System.Windows.Forms.Label
        Me.lblDesc64 = New System.Windows.Forms.Label
        Me.lblDesc63 = New System.Windows.Forms.Label
        Me.lblDesc62 = New System.Windows.Forms.Label
        Me.lblDesc61 = New System.Windows.Forms.Label
        Me.lblDesc60 = New System.Windows.Forms.Label
        Me.lblDesc59 = New System.Windows.Forms.Label
        Me.lblDesc58 = New System.Windows.Forms.Label
        Me.lblDesc57 = New System.Windows.Forms.Label
        Me.lblDesc56 = New System.Windows.Forms.Label
        Me.lblDesc55 = New System.Windows.Forms.Label
        Me.lblDesc54 = New System.Windows.Forms.Label
        Me.lblDesc53 = New System.Windows.Forms.Label
        Me.lblDesc52 = New System.Windows.Forms.Label
        Me.lblDesc51 = New System.Windows.Forms.Label
        Me.lblDesc50 = New System.Windows.Forms.Label
        Me.lblDesc49 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'shpIN8
        '
        Me.shpIN8.BackColor = System.Drawing.Color.Lime
        Me.shpIN8.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN8.FillColor = System.Drawing.Color.Black
        Me.shpIN8.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN8.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN8.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN8.Location = New System.Drawing.Point(12, 140)
        Me.shpIN8.Name = "shpIN8"
        Me.shpIN8.Size = New System.Drawing.Size(16, 16)
        Me.shpIN8.Tag = "IN8"
        '
        'shpIN7
        '
        Me.shpIN7.BackColor = System.Drawing.Color.Lime
        Me.shpIN7.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN7.FillColor = System.Drawing.Color.Black
        Me.shpIN7.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN7.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN7.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN7.Location = New System.Drawing.Point(12, 124)
        Me.shpIN7.Name = "shpIN7"
        Me.shpIN7.Size = New System.Drawing.Size(16, 16)
        Me.shpIN7.Tag = "IN7"
        '
        'shpIN6
        '
        Me.shpIN6.BackColor = System.Drawing.Color.Lime
        Me.shpIN6.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN6.FillColor = System.Drawing.Color.Black
        Me.shpIN6.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN6.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN6.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN6.Location = New System.Drawing.Point(12, 108)
        Me.shpIN6.Name = "shpIN6"
        Me.shpIN6.Size = New System.Drawing.Size(16, 16)
        Me.shpIN6.Tag = "IN6"
        '
        'shpIN3
        '
        Me.shpIN3.BackColor = System.Drawing.Color.Lime
        Me.shpIN3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN3.FillColor = System.Drawing.Color.Black
        Me.shpIN3.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN3.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN3.Location = New System.Drawing.Point(12, 60)
        Me.shpIN3.Name = "shpIN3"
        Me.shpIN3.Size = New System.Drawing.Size(16, 16)
        Me.shpIN3.Tag = "IN3"
        '
        'shpIN2
        '
        Me.shpIN2.BackColor = System.Drawing.Color.Lime
        Me.shpIN2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN2.FillColor = System.Drawing.Color.Black
        Me.shpIN2.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN2.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN2.Location = New System.Drawing.Point(12, 44)
        Me.shpIN2.Name = "shpIN2"
        Me.shpIN2.Size = New System.Drawing.Size(16, 16)
        Me.shpIN2.Tag = "IN2"
        '
        'shpIN1
        '
        Me.shpIN1.BackColor = System.Drawing.Color.Lime
        Me.shpIN1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN1.FillColor = System.Drawing.Color.Black
        Me.shpIN1.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN1.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN1.Location = New System.Drawing.Point(12, 28)
        Me.shpIN1.Name = "shpIN1"
        Me.shpIN1.Size = New System.Drawing.Size(16, 16)
        Me.shpIN1.Tag = "IN1"
        '
        'shpIN9
        '
        Me.shpIN9.BackColor = System.Drawing.Color.Lime
        Me.shpIN9.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN9.FillColor = System.Drawing.Color.Black
        Me.shpIN9.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN9.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN9.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN9.Location = New System.Drawing.Point(132, 28)
        Me.shpIN9.Name = "shpIN9"
        Me.shpIN9.Size = New System.Drawing.Size(16, 16)
        Me.shpIN9.Tag = "IN9"
        '
        'shpIN10
        '
        Me.shpIN10.BackColor = System.Drawing.Color.Lime
        Me.shpIN10.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN10.FillColor = System.Drawing.Color.Black
        Me.shpIN10.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN10.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN10.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN10.Location = New System.Drawing.Point(132, 44)
        Me.shpIN10.Name = "shpIN10"
        Me.shpIN10.Size = New System.Drawing.Size(16, 16)
        Me.shpIN10.Tag = "IN10"
        '
        'shpIN11
        '
        Me.shpIN11.BackColor = System.Drawing.Color.Lime
        Me.shpIN11.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN11.FillColor = System.Drawing.Color.Black
        Me.shpIN11.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN11.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN11.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN11.Location = New System.Drawing.Point(132, 60)
        Me.shpIN11.Name = "shpIN11"
        Me.shpIN11.Size = New System.Drawing.Size(16, 16)
        Me.shpIN11.Tag = "IN11"
        '
        'shpIN12
        '
        Me.shpIN12.BackColor = System.Drawing.Color.Lime
        Me.shpIN12.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN12.FillColor = System.Drawing.Color.Black
        Me.shpIN12.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN12.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN12.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN12.Location = New System.Drawing.Point(132, 76)
        Me.shpIN12.Name = "shpIN12"
        Me.shpIN12.Size = New System.Drawing.Size(16, 16)
        Me.shpIN12.Tag = "IN12"
        '
        'shpIN13
        '
        Me.shpIN13.BackColor = System.Drawing.Color.Lime
        Me.shpIN13.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN13.FillColor = System.Drawing.Color.Black
        Me.shpIN13.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN13.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN13.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN13.Location = New System.Drawing.Point(132, 92)
        Me.shpIN13.Name = "shpIN13"
        Me.shpIN13.Size = New System.Drawing.Size(16, 16)
        Me.shpIN13.Tag = "IN13"
        '
        'shpIN14
        '
        Me.shpIN14.BackColor = System.Drawing.Color.Lime
        Me.shpIN14.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN14.FillColor = System.Drawing.Color.Black
        Me.shpIN14.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN14.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN14.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN14.Location = New System.Drawing.Point(132, 108)
        Me.shpIN14.Name = "shpIN14"
        Me.shpIN14.Size = New System.Drawing.Size(16, 16)
        Me.shpIN14.Tag = "IN14"
        '
        'shpIN15
        '
        Me.shpIN15.BackColor = System.Drawing.Color.Lime
        Me.shpIN15.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN15.FillColor = System.Drawing.Color.Black
        Me.shpIN15.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN15.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN15.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN15.Location = New System.Drawing.Point(132, 124)
        Me.shpIN15.Name = "shpIN15"
        Me.shpIN15.Size = New System.Drawing.Size(16, 16)
        Me.shpIN15.Tag = "IN15"
        '
        'shpIN5
        '
        Me.shpIN5.BackColor = System.Drawing.Color.Lime
        Me.shpIN5.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN5.FillColor = System.Drawing.Color.Black
        Me.shpIN5.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN5.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN5.Location = New System.Drawing.Point(12, 92)
        Me.shpIN5.Name = "shpIN5"
        Me.shpIN5.Size = New System.Drawing.Size(16, 16)
        Me.shpIN5.Tag = "IN5"
        '
        'shpIN4
        '
        Me.shpIN4.BackColor = System.Drawing.Color.Lime
        Me.shpIN4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN4.FillColor = System.Drawing.Color.Black
        Me.shpIN4.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN4.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN4.Location = New System.Drawing.Point(12, 76)
        Me.shpIN4.Name = "shpIN4"
        Me.shpIN4.Size = New System.Drawing.Size(16, 16)
        Me.shpIN4.Tag = "IN4"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpIN57, Me.shpIN58, Me.shpIN59, Me.shpIN60, Me.shpIN61, Me.shpIN62, Me.shpIN63, Me.shpIN64, Me.shpIN56, Me.shpIN55, Me.shpIN54, Me.shpIN53, Me.shpIN52, Me.shpIN51, Me.shpIN50, Me.shpIN49, Me.shpIN41, Me.shpIN42, Me.shpIN43, Me.shpIN44, Me.shpIN45, Me.shpIN46, Me.shpIN47, Me.shpIN48, Me.shpIN40, Me.shpIN39, Me.shpIN38, Me.shpIN37, Me.shpIN36, Me.shpIN35, Me.shpIN34, Me.shpIN33, Me.shpIN25, Me.shpIN26, Me.shpIN27, Me.shpIN28, Me.shpIN29, Me.shpIN30, Me.shpIN31, Me.shpIN32, Me.shpIN24, Me.shpIN23, Me.shpIN22, Me.shpIN21, Me.shpIN20, Me.shpIN19, Me.shpIN18, Me.shpIN17, Me.shpIN16, Me.shpIN4, Me.shpIN5, Me.shpIN15, Me.shpIN14, Me.shpIN13, Me.shpIN12, Me.shpIN11, Me.shpIN10, Me.shpIN9, Me.shpIN1, Me.shpIN2, Me.shpIN3, Me.shpIN6, Me.shpIN7, Me.shpIN8, Me.shpFrame, Me.shpModule4, Me.shpModule3, Me.shpModule2, Me.shpModule1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(960, 200)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'shpIN57
        '
        Me.shpIN57.BackColor = System.Drawing.Color.Lime
        Me.shpIN57.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN57.FillColor = System.Drawing.Color.Black
        Me.shpIN57.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN57.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN57.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN57.Location = New System.Drawing.Point(852, 28)
        Me.shpIN57.Name = "shpIN57"
        Me.shpIN57.Size = New System.Drawing.Size(16, 16)
        Me.shpIN57.Tag = "IN9"
        '
        'shpIN58
        '
        Me.shpIN58.BackColor = System.Drawing.Color.Lime
        Me.shpIN58.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN58.FillColor = System.Drawing.Color.Black
        Me.shpIN58.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN58.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN58.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN58.Location = New System.Drawing.Point(852, 44)
        Me.shpIN58.Name = "shpIN58"
        Me.shpIN58.Size = New System.Drawing.Size(16, 16)
        Me.shpIN58.Tag = "IN10"
        '
        'shpIN59
        '
        Me.shpIN59.BackColor = System.Drawing.Color.Lime
        Me.shpIN59.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN59.FillColor = System.Drawing.Color.Black
        Me.shpIN59.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN59.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN59.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN59.Location = New System.Drawing.Point(852, 60)
        Me.shpIN59.Name = "shpIN59"
        Me.shpIN59.Size = New System.Drawing.Size(16, 16)
        Me.shpIN59.Tag = "IN11"
        '
        'shpIN60
        '
        Me.shpIN60.BackColor = System.Drawing.Color.Lime
        Me.shpIN60.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN60.FillColor = System.Drawing.Color.Black
        Me.shpIN60.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN60.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN60.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN60.Location = New System.Drawing.Point(852, 76)
        Me.shpIN60.Name = "shpIN60"
        Me.shpIN60.Size = New System.Drawing.Size(16, 16)
        Me.shpIN60.Tag = "IN12"
        '
        'shpIN61
        '
        Me.shpIN61.BackColor = System.Drawing.Color.Lime
        Me.shpIN61.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN61.FillColor = System.Drawing.Color.Black
        Me.shpIN61.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN61.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN61.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN61.Location = New System.Drawing.Point(852, 92)
        Me.shpIN61.Name = "shpIN61"
        Me.shpIN61.Size = New System.Drawing.Size(16, 16)
        Me.shpIN61.Tag = "IN13"
        '
        'shpIN62
        '
        Me.shpIN62.BackColor = System.Drawing.Color.Lime
        Me.shpIN62.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN62.FillColor = System.Drawing.Color.Black
        Me.shpIN62.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN62.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN62.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN62.Location = New System.Drawing.Point(852, 108)
        Me.shpIN62.Name = "shpIN62"
        Me.shpIN62.Size = New System.Drawing.Size(16, 16)
        Me.shpIN62.Tag = "IN14"
        '
        'shpIN63
        '
        Me.shpIN63.BackColor = System.Drawing.Color.Lime
        Me.shpIN63.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN63.FillColor = System.Drawing.Color.Black
        Me.shpIN63.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN63.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN63.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN63.Location = New System.Drawing.Point(852, 124)
        Me.shpIN63.Name = "shpIN63"
        Me.shpIN63.Size = New System.Drawing.Size(16, 16)
        Me.shpIN63.Tag = "IN15"
        '
        'shpIN64
        '
        Me.shpIN64.BackColor = System.Drawing.Color.Lime
        Me.shpIN64.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN64.FillColor = System.Drawing.Color.Black
        Me.shpIN64.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN64.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN64.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN64.Location = New System.Drawing.Point(852, 140)
        Me.shpIN64.Name = "shpIN64"
        Me.shpIN64.Size = New System.Drawing.Size(16, 16)
        Me.shpIN64.Tag = "IN16"
        '
        'shpIN56
        '
        Me.shpIN56.BackColor = System.Drawing.Color.Lime
        Me.shpIN56.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN56.FillColor = System.Drawing.Color.Black
        Me.shpIN56.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN56.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN56.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN56.Location = New System.Drawing.Point(732, 140)
        Me.shpIN56.Name = "shpIN56"
        Me.shpIN56.Size = New System.Drawing.Size(16, 16)
        Me.shpIN56.Tag = "IN8"
        '
        'shpIN55
        '
        Me.shpIN55.BackColor = System.Drawing.Color.Lime
        Me.shpIN55.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN55.FillColor = System.Drawing.Color.Black
        Me.shpIN55.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN55.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN55.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN55.Location = New System.Drawing.Point(732, 124)
        Me.shpIN55.Name = "shpIN55"
        Me.shpIN55.Size = New System.Drawing.Size(16, 16)
        Me.shpIN55.Tag = "IN7"
        '
        'shpIN54
        '
        Me.shpIN54.BackColor = System.Drawing.Color.Lime
        Me.shpIN54.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN54.FillColor = System.Drawing.Color.Black
        Me.shpIN54.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN54.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN54.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN54.Location = New System.Drawing.Point(732, 108)
        Me.shpIN54.Name = "shpIN54"
        Me.shpIN54.Size = New System.Drawing.Size(16, 16)
        Me.shpIN54.Tag = "IN6"
        '
        'shpIN53
        '
        Me.shpIN53.BackColor = System.Drawing.Color.Lime
        Me.shpIN53.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN53.FillColor = System.Drawing.Color.Black
        Me.shpIN53.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN53.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN53.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN53.Location = New System.Drawing.Point(732, 92)
        Me.shpIN53.Name = "shpIN53"
        Me.shpIN53.Size = New System.Drawing.Size(16, 16)
        Me.shpIN53.Tag = "IN5"
        '
        'shpIN52
        '
        Me.shpIN52.BackColor = System.Drawing.Color.Lime
        Me.shpIN52.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN52.FillColor = System.Drawing.Color.Black
        Me.shpIN52.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN52.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN52.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN52.Location = New System.Drawing.Point(732, 76)
        Me.shpIN52.Name = "shpIN52"
        Me.shpIN52.Size = New System.Drawing.Size(16, 16)
        Me.shpIN52.Tag = "IN4"
        '
        'shpIN51
        '
        Me.shpIN51.BackColor = System.Drawing.Color.Lime
        Me.shpIN51.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN51.FillColor = System.Drawing.Color.Black
        Me.shpIN51.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN51.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN51.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN51.Location = New System.Drawing.Point(732, 60)
        Me.shpIN51.Name = "shpIN51"
        Me.shpIN51.Size = New System.Drawing.Size(16, 16)
        Me.shpIN51.Tag = "IN3"
        '
        'shpIN50
        '
        Me.shpIN50.BackColor = System.Drawing.Color.Lime
        Me.shpIN50.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN50.FillColor = System.Drawing.Color.Black
        Me.shpIN50.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN50.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN50.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN50.Location = New System.Drawing.Point(732, 44)
        Me.shpIN50.Name = "shpIN50"
        Me.shpIN50.Size = New System.Drawing.Size(16, 16)
        Me.shpIN50.Tag = "IN2"
        '
        'shpIN49
        '
        Me.shpIN49.BackColor = System.Drawing.Color.Lime
        Me.shpIN49.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN49.FillColor = System.Drawing.Color.Black
        Me.shpIN49.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN49.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN49.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN49.Location = New System.Drawing.Point(732, 28)
        Me.shpIN49.Name = "shpIN49"
        Me.shpIN49.Size = New System.Drawing.Size(16, 16)
        Me.shpIN49.Tag = "IN1"
        '
        'shpIN41
        '
        Me.shpIN41.BackColor = System.Drawing.Color.Lime
        Me.shpIN41.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN41.FillColor = System.Drawing.Color.Black
        Me.shpIN41.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN41.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN41.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN41.Location = New System.Drawing.Point(612, 28)
        Me.shpIN41.Name = "shpIN41"
        Me.shpIN41.Size = New System.Drawing.Size(16, 16)
        Me.shpIN41.Tag = "IN9"
        '
        'shpIN42
        '
        Me.shpIN42.BackColor = System.Drawing.Color.Lime
        Me.shpIN42.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN42.FillColor = System.Drawing.Color.Black
        Me.shpIN42.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN42.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN42.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN42.Location = New System.Drawing.Point(612, 44)
        Me.shpIN42.Name = "shpIN42"
        Me.shpIN42.Size = New System.Drawing.Size(16, 16)
        Me.shpIN42.Tag = "IN10"
        '
        'shpIN43
        '
        Me.shpIN43.BackColor = System.Drawing.Color.Lime
        Me.shpIN43.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN43.FillColor = System.Drawing.Color.Black
        Me.shpIN43.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN43.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN43.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN43.Location = New System.Drawing.Point(612, 60)
        Me.shpIN43.Name = "shpIN43"
        Me.shpIN43.Size = New System.Drawing.Size(16, 16)
        Me.shpIN43.Tag = "IN11"
        '
        'shpIN44
        '
        Me.shpIN44.BackColor = System.Drawing.Color.Lime
        Me.shpIN44.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN44.FillColor = System.Drawing.Color.Black
        Me.shpIN44.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN44.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN44.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN44.Location = New System.Drawing.Point(612, 76)
        Me.shpIN44.Name = "shpIN44"
        Me.shpIN44.Size = New System.Drawing.Size(16, 16)
        Me.shpIN44.Tag = "IN12"
        '
        'shpIN45
        '
        Me.shpIN45.BackColor = System.Drawing.Color.Lime
        Me.shpIN45.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN45.FillColor = System.Drawing.Color.Black
        Me.shpIN45.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN45.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN45.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN45.Location = New System.Drawing.Point(612, 92)
        Me.shpIN45.Name = "shpIN45"
        Me.shpIN45.Size = New System.Drawing.Size(16, 16)
        Me.shpIN45.Tag = "IN13"
        '
        'shpIN46
        '
        Me.shpIN46.BackColor = System.Drawing.Color.Lime
        Me.shpIN46.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN46.FillColor = System.Drawing.Color.Black
        Me.shpIN46.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN46.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN46.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN46.Location = New System.Drawing.Point(612, 108)
        Me.shpIN46.Name = "shpIN46"
        Me.shpIN46.Size = New System.Drawing.Size(16, 16)
        Me.shpIN46.Tag = "IN14"
        '
        'shpIN47
        '
        Me.shpIN47.BackColor = System.Drawing.Color.Lime
        Me.shpIN47.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN47.FillColor = System.Drawing.Color.Black
        Me.shpIN47.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN47.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN47.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN47.Location = New System.Drawing.Point(612, 124)
        Me.shpIN47.Name = "shpIN47"
        Me.shpIN47.Size = New System.Drawing.Size(16, 16)
        Me.shpIN47.Tag = "IN15"
        '
        'shpIN48
        '
        Me.shpIN48.BackColor = System.Drawing.Color.Lime
        Me.shpIN48.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN48.FillColor = System.Drawing.Color.Black
        Me.shpIN48.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN48.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN48.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN48.Location = New System.Drawing.Point(612, 140)
        Me.shpIN48.Name = "shpIN48"
        Me.shpIN48.Size = New System.Drawing.Size(16, 16)
        Me.shpIN48.Tag = "IN16"
        '
        'shpIN40
        '
        Me.shpIN40.BackColor = System.Drawing.Color.Lime
        Me.shpIN40.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN40.FillColor = System.Drawing.Color.Black
        Me.shpIN40.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN40.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN40.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN40.Location = New System.Drawing.Point(492, 140)
        Me.shpIN40.Name = "shpIN40"
        Me.shpIN40.Size = New System.Drawing.Size(16, 16)
        Me.shpIN40.Tag = "IN8"
        '
        'shpIN39
        '
        Me.shpIN39.BackColor = System.Drawing.Color.Lime
        Me.shpIN39.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN39.FillColor = System.Drawing.Color.Black
        Me.shpIN39.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN39.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN39.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN39.Location = New System.Drawing.Point(492, 124)
        Me.shpIN39.Name = "shpIN39"
        Me.shpIN39.Size = New System.Drawing.Size(16, 16)
        Me.shpIN39.Tag = "IN7"
        '
        'shpIN38
        '
        Me.shpIN38.BackColor = System.Drawing.Color.Lime
        Me.shpIN38.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN38.FillColor = System.Drawing.Color.Black
        Me.shpIN38.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN38.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN38.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN38.Location = New System.Drawing.Point(492, 108)
        Me.shpIN38.Name = "shpIN38"
        Me.shpIN38.Size = New System.Drawing.Size(16, 16)
        Me.shpIN38.Tag = "IN6"
        '
        'shpIN37
        '
        Me.shpIN37.BackColor = System.Drawing.Color.Lime
        Me.shpIN37.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN37.FillColor = System.Drawing.Color.Black
        Me.shpIN37.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN37.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN37.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN37.Location = New System.Drawing.Point(492, 92)
        Me.shpIN37.Name = "shpIN37"
        Me.shpIN37.Size = New System.Drawing.Size(16, 16)
        Me.shpIN37.Tag = "IN5"
        '
        'shpIN36
        '
        Me.shpIN36.BackColor = System.Drawing.Color.Lime
        Me.shpIN36.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN36.FillColor = System.Drawing.Color.Black
        Me.shpIN36.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN36.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN36.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN36.Location = New System.Drawing.Point(492, 76)
        Me.shpIN36.Name = "shpIN36"
        Me.shpIN36.Size = New System.Drawing.Size(16, 16)
        Me.shpIN36.Tag = "IN4"
        '
        'shpIN35
        '
        Me.shpIN35.BackColor = System.Drawing.Color.Lime
        Me.shpIN35.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN35.FillColor = System.Drawing.Color.Black
        Me.shpIN35.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN35.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN35.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN35.Location = New System.Drawing.Point(492, 60)
        Me.shpIN35.Name = "shpIN35"
        Me.shpIN35.Size = New System.Drawing.Size(16, 16)
        Me.shpIN35.Tag = "IN3"
        '
        'shpIN34
        '
        Me.shpIN34.BackColor = System.Drawing.Color.Lime
        Me.shpIN34.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN34.FillColor = System.Drawing.Color.Black
        Me.shpIN34.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN34.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN34.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN34.Location = New System.Drawing.Point(492, 44)
        Me.shpIN34.Name = "shpIN34"
        Me.shpIN34.Size = New System.Drawing.Size(16, 16)
        Me.shpIN34.Tag = "IN2"
        '
        'shpIN33
        '
        Me.shpIN33.BackColor = System.Drawing.Color.Lime
        Me.shpIN33.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN33.FillColor = System.Drawing.Color.Black
        Me.shpIN33.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN33.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN33.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN33.Location = New System.Drawing.Point(492, 28)
        Me.shpIN33.Name = "shpIN33"
        Me.shpIN33.Size = New System.Drawing.Size(16, 16)
        Me.shpIN33.Tag = "IN1"
        '
        'shpIN25
        '
        Me.shpIN25.BackColor = System.Drawing.Color.Lime
        Me.shpIN25.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN25.FillColor = System.Drawing.Color.Black
        Me.shpIN25.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN25.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN25.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN25.Location = New System.Drawing.Point(372, 28)
        Me.shpIN25.Name = "shpIN25"
        Me.shpIN25.Size = New System.Drawing.Size(16, 16)
        Me.shpIN25.Tag = "IN9"
        '
        'shpIN26
        '
        Me.shpIN26.BackColor = System.Drawing.Color.Lime
        Me.shpIN26.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN26.FillColor = System.Drawing.Color.Black
        Me.shpIN26.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN26.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN26.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN26.Location = New System.Drawing.Point(372, 44)
        Me.shpIN26.Name = "shpIN26"
        Me.shpIN26.Size = New System.Drawing.Size(16, 16)
        Me.shpIN26.Tag = "IN10"
        '
        'shpIN27
        '
        Me.shpIN27.BackColor = System.Drawing.Color.Lime
        Me.shpIN27.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN27.FillColor = System.Drawing.Color.Black
        Me.shpIN27.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN27.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN27.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN27.Location = New System.Drawing.Point(372, 60)
        Me.shpIN27.Name = "shpIN27"
        Me.shpIN27.Size = New System.Drawing.Size(16, 16)
        Me.shpIN27.Tag = "IN11"
        '
        'shpIN28
        '
        Me.shpIN28.BackColor = System.Drawing.Color.Lime
        Me.shpIN28.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN28.FillColor = System.Drawing.Color.Black
        Me.shpIN28.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN28.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN28.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN28.Location = New System.Drawing.Point(372, 76)
        Me.shpIN28.Name = "OvalShape13"
        Me.shpIN28.Size = New System.Drawing.Size(16, 16)
        Me.shpIN28.Tag = "IN12"
        '
        'shpIN29
        '
        Me.shpIN29.BackColor = System.Drawing.Color.Lime
        Me.shpIN29.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN29.FillColor = System.Drawing.Color.Black
        Me.shpIN29.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN29.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN29.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN29.Location = New System.Drawing.Point(372, 92)
        Me.shpIN29.Name = "shpIN29"
        Me.shpIN29.Size = New System.Drawing.Size(16, 16)
        Me.shpIN29.Tag = "IN13"
        '
        'shpIN30
        '
        Me.shpIN30.BackColor = System.Drawing.Color.Lime
        Me.shpIN30.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN30.FillColor = System.Drawing.Color.Black
        Me.shpIN30.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN30.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN30.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN30.Location = New System.Drawing.Point(372, 108)
        Me.shpIN30.Name = "shpIN30"
        Me.shpIN30.Size = New System.Drawing.Size(16, 16)
        Me.shpIN30.Tag = "IN14"
        '
        'shpIN31
        '
        Me.shpIN31.BackColor = System.Drawing.Color.Lime
        Me.shpIN31.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN31.FillColor = System.Drawing.Color.Black
        Me.shpIN31.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN31.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN31.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN31.Location = New System.Drawing.Point(372, 124)
        Me.shpIN31.Name = "shpIN31"
        Me.shpIN31.Size = New System.Drawing.Size(16, 16)
        Me.shpIN31.Tag = "IN15"
        '
        'shpIN32
        '
        Me.shpIN32.BackColor = System.Drawing.Color.Lime
        Me.shpIN32.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN32.FillColor = System.Drawing.Color.Black
        Me.shpIN32.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN32.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN32.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN32.Location = New System.Drawing.Point(372, 140)
        Me.shpIN32.Name = "shpIN32"
        Me.shpIN32.Size = New System.Drawing.Size(16, 16)
        Me.shpIN32.Tag = "IN16"
        '
        'shpIN24
        '
        Me.shpIN24.BackColor = System.Drawing.Color.Lime
        Me.shpIN24.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN24.FillColor = System.Drawing.Color.Black
        Me.shpIN24.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN24.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN24.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN24.Location = New System.Drawing.Point(252, 140)
        Me.shpIN24.Name = "shpIN24"
        Me.shpIN24.Size = New System.Drawing.Size(16, 16)
        Me.shpIN24.Tag = "IN8"
        '
        'shpIN23
        '
        Me.shpIN23.BackColor = System.Drawing.Color.Lime
        Me.shpIN23.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN23.FillColor = System.Drawing.Color.Black
        Me.shpIN23.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN23.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN23.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN23.Location = New System.Drawing.Point(252, 124)
        Me.shpIN23.Name = "shpIN23"
        Me.shpIN23.Size = New System.Drawing.Size(16, 16)
        Me.shpIN23.Tag = "IN7"
        '
        'shpIN22
        '
        Me.shpIN22.BackColor = System.Drawing.Color.Lime
        Me.shpIN22.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN22.FillColor = System.Drawing.Color.Black
        Me.shpIN22.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN22.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN22.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN22.Location = New System.Drawing.Point(252, 108)
        Me.shpIN22.Name = "shpIN22"
        Me.shpIN22.Size = New System.Drawing.Size(16, 16)
        Me.shpIN22.Tag = "IN6"
        '
        'shpIN21
        '
        Me.shpIN21.BackColor = System.Drawing.Color.Lime
        Me.shpIN21.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN21.FillColor = System.Drawing.Color.Black
        Me.shpIN21.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN21.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN21.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN21.Location = New System.Drawing.Point(252, 92)
        Me.shpIN21.Name = "shpIN21"
        Me.shpIN21.Size = New System.Drawing.Size(16, 16)
        Me.shpIN21.Tag = "IN5"
        '
        'shpIN20
        '
        Me.shpIN20.BackColor = System.Drawing.Color.Lime
        Me.shpIN20.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN20.FillColor = System.Drawing.Color.Black
        Me.shpIN20.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN20.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN20.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN20.Location = New System.Drawing.Point(252, 76)
        Me.shpIN20.Name = "shpIN20"
        Me.shpIN20.Size = New System.Drawing.Size(16, 16)
        Me.shpIN20.Tag = "IN4"
        '
        'shpIN19
        '
        Me.shpIN19.BackColor = System.Drawing.Color.Lime
        Me.shpIN19.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN19.FillColor = System.Drawing.Color.Black
        Me.shpIN19.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN19.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN19.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN19.Location = New System.Drawing.Point(252, 60)
        Me.shpIN19.Name = "shpIN19"
        Me.shpIN19.Size = New System.Drawing.Size(16, 16)
        Me.shpIN19.Tag = "IN3"
        '
        'shpIN18
        '
        Me.shpIN18.BackColor = System.Drawing.Color.Lime
        Me.shpIN18.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN18.FillColor = System.Drawing.Color.Black
        Me.shpIN18.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN18.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN18.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN18.Location = New System.Drawing.Point(252, 44)
        Me.shpIN18.Name = "shpIN18"
        Me.shpIN18.Size = New System.Drawing.Size(16, 16)
        Me.shpIN18.Tag = "IN2"
        '
        'shpIN17
        '
        Me.shpIN17.BackColor = System.Drawing.Color.Lime
        Me.shpIN17.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN17.FillColor = System.Drawing.Color.Black
        Me.shpIN17.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN17.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN17.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN17.Location = New System.Drawing.Point(252, 28)
        Me.shpIN17.Name = "shpIN17"
        Me.shpIN17.Size = New System.Drawing.Size(16, 16)
        Me.shpIN17.Tag = "IN1"
        '
        'shpIN16
        '
        Me.shpIN16.BackColor = System.Drawing.Color.Lime
        Me.shpIN16.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN16.FillColor = System.Drawing.Color.Black
        Me.shpIN16.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN16.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN16.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN16.Location = New System.Drawing.Point(132, 140)
        Me.shpIN16.Name = "shpIN16"
        Me.shpIN16.Size = New System.Drawing.Size(16, 16)
        Me.shpIN16.Tag = "IN16"
        '
        'shpFrame
        '
        Me.shpFrame.BorderColor = System.Drawing.Color.Lime
        Me.shpFrame.BorderWidth = 2
        Me.shpFrame.Cursor = System.Windows.Forms.Cursors.Default
        Me.shpFrame.Enabled = False
        Me.shpFrame.Location = New System.Drawing.Point(0, 0)
        Me.shpFrame.Name = "shpFrame"
        Me.shpFrame.Size = New System.Drawing.Size(960, 200)
        '
        'shpModule4
        '
        Me.shpModule4.BackColor = System.Drawing.Color.Green
        Me.shpModule4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule4.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule4.BorderWidth = 2
        Me.shpModule4.Location = New System.Drawing.Point(720, 0)
        Me.shpModule4.Name = "shpModule4"
        Me.shpModule4.Size = New System.Drawing.Size(240, 200)
        '
        'shpModule3
        '
        Me.shpModule3.BackColor = System.Drawing.Color.Green
        Me.shpModule3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule3.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule3.BorderWidth = 2
        Me.shpModule3.Location = New System.Drawing.Point(480, 0)
        Me.shpModule3.Name = "shpModule3"
        Me.shpModule3.Size = New System.Drawing.Size(240, 200)
        '
        'shpModule2
        '
        Me.shpModule2.BackColor = System.Drawing.Color.Green
        Me.shpModule2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule2.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule2.BorderWidth = 2
        Me.shpModule2.Location = New System.Drawing.Point(240, 0)
        Me.shpModule2.Name = "shpModule2"
        Me.shpModule2.Size = New System.Drawing.Size(240, 200)
        '
        'shpModule1
        '
        Me.shpModule1.BackColor = System.Drawing.Color.Green
        Me.shpModule1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule1.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule1.BorderWidth = 2
        Me.shpModule1.Location = New System.Drawing.Point(0, 0)
        Me.shpModule1.Name = "shpModule1"
        Me.shpModule1.Size = New System.Drawing.Size(240, 200)
        '
        'lblDesc15
        '
        Me.lblDesc15.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc15.Location = New System.Drawing.Point(162, 124)
        Me.lblDesc15.Name = "lblDesc15"
        Me.lblDesc15.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc15.TabIndex = 50
        Me.lblDesc15.Text = "IN15"
        Me.lblDesc15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc14
        '
        Me.lblDesc14.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc14.Location = New System.Drawing.Point(162, 108)
        Me.lblDesc14.Name = "lblDesc14"
        Me.lblDesc14.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc14.TabIndex = 49
        Me.lblDesc14.Text = "IN14"
        Me.lblDesc14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc13
        '
        Me.lblDesc13.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc13.Location = New System.Drawing.Point(162, 92)
        Me.lblDesc13.Name = "lblDesc13"
        Me.lblDesc13.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc13.TabIndex = 48
        Me.lblDesc13.Text = "IN13"
        Me.lblDesc13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc12
        '
        Me.lblDesc12.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc12.Location = New System.Drawing.Point(162, 76)
        Me.lblDesc12.Name = "lblDesc12"
        Me.lblDesc12.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc12.TabIndex = 47
        Me.lblDesc12.Text = "IN12"
        Me.lblDesc12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc11
        '
        Me.lblDesc11.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc11.Location = New System.Drawing.Point(162, 60)
        Me.lblDesc11.Name = "lblDesc11"
        Me.lblDesc11.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc11.TabIndex = 46
        Me.lblDesc11.Text = "IN11"
        Me.lblDesc11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc10
        '
        Me.lblDesc10.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc10.Location = New System.Drawing.Point(162, 44)
        Me.lblDesc10.Name = "lblDesc10"
        Me.lblDesc10.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc10.TabIndex = 45
        Me.lblDesc10.Text = "IN10"
        Me.lblDesc10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc9
        '
        Me.lblDesc9.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc9.Location = New System.Drawing.Point(162, 28)
        Me.lblDesc9.Name = "lblDesc9"
        Me.lblDesc9.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc9.TabIndex = 44
        Me.lblDesc9.Text = "IN9"
        Me.lblDesc9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc8
        '
        Me.lblDesc8.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc8.Location = New System.Drawing.Point(42, 140)
        Me.lblDesc8.Name = "lblDesc8"
        Me.lblDesc8.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc8.TabIndex = 43
        Me.lblDesc8.Text = "IN8"
        Me.lblDesc8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc7
        '
        Me.lblDesc7.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc7.Location = New System.Drawing.Point(42, 124)
        Me.lblDesc7.Name = "lblDesc7"
        Me.lblDesc7.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc7.TabIndex = 42
        Me.lblDesc7.Text = "IN7"
        Me.lblDesc7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc6
        '
        Me.lblDesc6.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc6.Location = New System.Drawing.Point(42, 108)
        Me.lblDesc6.Name = "lblDesc6"
        Me.lblDesc6.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc6.TabIndex = 41
        Me.lblDesc6.Text = "IN6"
        Me.lblDesc6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc5
        '
        Me.lblDesc5.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc5.Location = New System.Drawing.Point(42, 92)
        Me.lblDesc5.Name = "lblDesc5"
        Me.lblDesc5.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc5.TabIndex = 40
        Me.lblDesc5.Text = "IN5"
        Me.lblDesc5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc4
        '
        Me.lblDesc4.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc4.Location = New System.Drawing.Point(42, 76)
        Me.lblDesc4.Name = "lblDesc4"
        Me.lblDesc4.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc4.TabIndex = 39
        Me.lblDesc4.Text = "IN4"
        Me.lblDesc4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc3
        '
        Me.lblDesc3.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc3.Location = New System.Drawing.Point(42, 60)
        Me.lblDesc3.Name = "lblDesc3"
        Me.lblDesc3.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc3.TabIndex = 38
        Me.lblDesc3.Text = "IN3"
        Me.lblDesc3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc2
        '
        Me.lblDesc2.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc2.Location = New System.Drawing.Point(42, 44)
        Me.lblDesc2.Name = "lblDesc2"
        Me.lblDesc2.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc2.TabIndex = 37
        Me.lblDesc2.Text = "IN2"
        Me.lblDesc2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc1
        '
        Me.lblDesc1.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc1.Location = New System.Drawing.Point(42, 28)
        Me.lblDesc1.Name = "lblDesc1"
        Me.lblDesc1.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc1.TabIndex = 36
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
        Me.lblName.Size = New System.Drawing.Size(952, 16)
        Me.lblName.TabIndex = 35
        Me.lblName.Text = "DFGSM III"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAdd1
        '
        Me.lblAdd1.BackColor = System.Drawing.Color.White
        Me.lblAdd1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd1.Location = New System.Drawing.Point(4, 4)
        Me.lblAdd1.Name = "lblAdd1"
        Me.lblAdd1.Size = New System.Drawing.Size(232, 16)
        Me.lblAdd1.TabIndex = 34
        Me.lblAdd1.Text = "1"
        Me.lblAdd1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDesc16
        '
        Me.lblDesc16.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc16.Location = New System.Drawing.Point(162, 140)
        Me.lblDesc16.Name = "lblDesc16"
        Me.lblDesc16.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc16.TabIndex = 51
        Me.lblDesc16.Text = "IN16"
        Me.lblDesc16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAdd2
        '
        Me.lblAdd2.BackColor = System.Drawing.Color.White
        Me.lblAdd2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd2.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblAdd2.Location = New System.Drawing.Point(244, 4)
        Me.lblAdd2.Name = "lblAdd2"
        Me.lblAdd2.Size = New System.Drawing.Size(232, 16)
        Me.lblAdd2.TabIndex = 52
        Me.lblAdd2.Text = "2"
        Me.lblAdd2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAdd3
        '
        Me.lblAdd3.BackColor = System.Drawing.Color.White
        Me.lblAdd3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdd3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd3.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblAdd3.Location = New System.Drawing.Point(484, 4)
        Me.lblAdd3.Name = "lblAdd3"
        Me.lblAdd3.Size = New System.Drawing.Size(232, 16)
        Me.lblAdd3.TabIndex = 53
        Me.lblAdd3.Text = "3"
        Me.lblAdd3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAdd4
        '
        Me.lblAdd4.BackColor = System.Drawing.Color.White
        Me.lblAdd4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdd4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd4.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblAdd4.Location = New System.Drawing.Point(724, 4)
        Me.lblAdd4.Name = "lblAdd4"
        Me.lblAdd4.Size = New System.Drawing.Size(232, 16)
        Me.lblAdd4.TabIndex = 54
        Me.lblAdd4.Text = "4"
        Me.lblAdd4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDesc32
        '
        Me.lblDesc32.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc32.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc32.Location = New System.Drawing.Point(402, 140)
        Me.lblDesc32.Name = "lblDesc32"
        Me.lblDesc32.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc32.TabIndex = 70
        Me.lblDesc32.Text = "IN16"
        Me.lblDesc32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc31
        '
        Me.lblDesc31.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc31.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc31.Location = New System.Drawing.Point(402, 124)
        Me.lblDesc31.Name = "lblDesc31"
        Me.lblDesc31.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc31.TabIndex = 69
        Me.lblDesc31.Text = "IN15"
        Me.lblDesc31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc30
        '
        Me.lblDesc30.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc30.Location = New System.Drawing.Point(402, 108)
        Me.lblDesc30.Name = "lblDesc30"
        Me.lblDesc30.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc30.TabIndex = 68
        Me.lblDesc30.Text = "IN14"
        Me.lblDesc30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc29
        '
        Me.lblDesc29.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc29.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc29.Location = New System.Drawing.Point(402, 92)
        Me.lblDesc29.Name = "lblDesc29"
        Me.lblDesc29.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc29.TabIndex = 67
        Me.lblDesc29.Text = "IN13"
        Me.lblDesc29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc28
        '
        Me.lblDesc28.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc28.Location = New System.Drawing.Point(402, 76)
        Me.lblDesc28.Name = "lblDesc28"
        Me.lblDesc28.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc28.TabIndex = 66
        Me.lblDesc28.Text = "IN12"
        Me.lblDesc28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc27
        '
        Me.lblDesc27.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc27.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc27.Location = New System.Drawing.Point(402, 60)
        Me.lblDesc27.Name = "lblDesc27"
        Me.lblDesc27.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc27.TabIndex = 65
        Me.lblDesc27.Text = "IN11"
        Me.lblDesc27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc26
        '
        Me.lblDesc26.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc26.Location = New System.Drawing.Point(402, 44)
        Me.lblDesc26.Name = "lblDesc26"
        Me.lblDesc26.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc26.TabIndex = 64
        Me.lblDesc26.Text = "IN10"
        Me.lblDesc26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc25
        '
        Me.lblDesc25.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc25.Location = New System.Drawing.Point(402, 28)
        Me.lblDesc25.Name = "lblDesc25"
        Me.lblDesc25.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc25.TabIndex = 63
        Me.lblDesc25.Text = "IN9"
        Me.lblDesc25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc24
        '
        Me.lblDesc24.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc24.Location = New System.Drawing.Point(282, 140)
        Me.lblDesc24.Name = "lblDesc24"
        Me.lblDesc24.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc24.TabIndex = 62
        Me.lblDesc24.Text = "IN8"
        Me.lblDesc24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc23
        '
        Me.lblDesc23.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc23.Location = New System.Drawing.Point(282, 124)
        Me.lblDesc23.Name = "lblDesc23"
        Me.lblDesc23.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc23.TabIndex = 61
        Me.lblDesc23.Text = "IN7"
        Me.lblDesc23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc22
        '
        Me.lblDesc22.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc22.Location = New System.Drawing.Point(282, 108)
        Me.lblDesc22.Name = "lblDesc22"
        Me.lblDesc22.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc22.TabIndex = 60
        Me.lblDesc22.Text = "IN6"
        Me.lblDesc22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc21
        '
        Me.lblDesc21.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc21.Location = New System.Drawing.Point(282, 92)
        Me.lblDesc21.Name = "lblDesc21"
        Me.lblDesc21.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc21.TabIndex = 59
        Me.lblDesc21.Text = "IN5"
        Me.lblDesc21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc20
        '
        Me.lblDesc20.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc20.Location = New System.Drawing.Point(282, 76)
        Me.lblDesc20.Name = "lblDesc20"
        Me.lblDesc20.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc20.TabIndex = 58
        Me.lblDesc20.Text = "IN4"
        Me.lblDesc20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc19
        '
        Me.lblDesc19.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc19.Location = New System.Drawing.Point(282, 60)
        Me.lblDesc19.Name = "lblDesc19"
        Me.lblDesc19.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc19.TabIndex = 57
        Me.lblDesc19.Text = "IN3"
        Me.lblDesc19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc18
        '
        Me.lblDesc18.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc18.Location = New System.Drawing.Point(282, 44)
        Me.lblDesc18.Name = "lblDesc18"
        Me.lblDesc18.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc18.TabIndex = 56
        Me.lblDesc18.Text = "IN2"
        Me.lblDesc18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc17
        '
        Me.lblDesc17.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc17.Location = New System.Drawing.Point(282, 28)
        Me.lblDesc17.Name = "lblDesc17"
        Me.lblDesc17.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc17.TabIndex = 55
        Me.lblDesc17.Text = "IN1"
        Me.lblDesc17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc48
        '
        Me.lblDesc48.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc48.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc48.Location = New System.Drawing.Point(642, 140)
        Me.lblDesc48.Name = "lblDesc48"
        Me.lblDesc48.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc48.TabIndex = 86
        Me.lblDesc48.Text = "IN16"
        Me.lblDesc48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc47
        '
        Me.lblDesc47.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc47.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc47.Location = New System.Drawing.Point(642, 124)
        Me.lblDesc47.Name = "lblDesc47"
        Me.lblDesc47.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc47.TabIndex = 85
        Me.lblDesc47.Text = "IN15"
        Me.lblDesc47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc46
        '
        Me.lblDesc46.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc46.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc46.Location = New System.Drawing.Point(642, 108)
        Me.lblDesc46.Name = "lblDesc46"
        Me.lblDesc46.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc46.TabIndex = 84
        Me.lblDesc46.Text = "IN14"
        Me.lblDesc46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc45
        '
        Me.lblDesc45.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc45.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc45.Location = New System.Drawing.Point(642, 92)
        Me.lblDesc45.Name = "lblDesc45"
        Me.lblDesc45.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc45.TabIndex = 83
        Me.lblDesc45.Text = "IN13"
        Me.lblDesc45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc44
        '
        Me.lblDesc44.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc44.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc44.Location = New System.Drawing.Point(642, 76)
        Me.lblDesc44.Name = "lblDesc44"
        Me.lblDesc44.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc44.TabIndex = 82
        Me.lblDesc44.Text = "IN12"
        Me.lblDesc44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc43
        '
        Me.lblDesc43.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc43.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc43.Location = New System.Drawing.Point(642, 60)
        Me.lblDesc43.Name = "lblDesc43"
        Me.lblDesc43.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc43.TabIndex = 81
        Me.lblDesc43.Text = "IN11"
        Me.lblDesc43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc42
        '
        Me.lblDesc42.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc42.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc42.Location = New System.Drawing.Point(642, 44)
        Me.lblDesc42.Name = "lblDesc42"
        Me.lblDesc42.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc42.TabIndex = 80
        Me.lblDesc42.Text = "IN10"
        Me.lblDesc42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc41
        '
        Me.lblDesc41.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc41.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc41.Location = New System.Drawing.Point(642, 28)
        Me.lblDesc41.Name = "lblDesc41"
        Me.lblDesc41.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc41.TabIndex = 79
        Me.lblDesc41.Text = "IN9"
        Me.lblDesc41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc40
        '
        Me.lblDesc40.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc40.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc40.Location = New System.Drawing.Point(522, 140)
        Me.lblDesc40.Name = "lblDesc40"
        Me.lblDesc40.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc40.TabIndex = 78
        Me.lblDesc40.Text = "IN8"
        Me.lblDesc40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc39
        '
        Me.lblDesc39.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc39.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc39.Location = New System.Drawing.Point(522, 124)
        Me.lblDesc39.Name = "lblDesc39"
        Me.lblDesc39.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc39.TabIndex = 77
        Me.lblDesc39.Text = "IN7"
        Me.lblDesc39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc38
        '
        Me.lblDesc38.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc38.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc38.Location = New System.Drawing.Point(522, 108)
        Me.lblDesc38.Name = "lblDesc38"
        Me.lblDesc38.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc38.TabIndex = 76
        Me.lblDesc38.Text = "IN6"
        Me.lblDesc38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc37
        '
        Me.lblDesc37.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc37.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc37.Location = New System.Drawing.Point(522, 92)
        Me.lblDesc37.Name = "lblDesc37"
        Me.lblDesc37.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc37.TabIndex = 75
        Me.lblDesc37.Text = "IN5"
        Me.lblDesc37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc36
        '
        Me.lblDesc36.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc36.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc36.Location = New System.Drawing.Point(522, 76)
        Me.lblDesc36.Name = "lblDesc36"
        Me.lblDesc36.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc36.TabIndex = 74
        Me.lblDesc36.Text = "IN4"
        Me.lblDesc36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc35
        '
        Me.lblDesc35.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc35.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc35.Location = New System.Drawing.Point(522, 60)
        Me.lblDesc35.Name = "lblDesc35"
        Me.lblDesc35.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc35.TabIndex = 73
        Me.lblDesc35.Text = "IN3"
        Me.lblDesc35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc34
        '
        Me.lblDesc34.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc34.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc34.Location = New System.Drawing.Point(522, 44)
        Me.lblDesc34.Name = "lblDesc34"
        Me.lblDesc34.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc34.TabIndex = 72
        Me.lblDesc34.Text = "IN2"
        Me.lblDesc34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc33
        '
        Me.lblDesc33.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc33.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc33.Location = New System.Drawing.Point(522, 28)
        Me.lblDesc33.Name = "lblDesc33"
        Me.lblDesc33.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc33.TabIndex = 71
        Me.lblDesc33.Text = "IN1"
        Me.lblDesc33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc64
        '
        Me.lblDesc64.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc64.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc64.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc64.Location = New System.Drawing.Point(882, 140)
        Me.lblDesc64.Name = "lblDesc64"
        Me.lblDesc64.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc64.TabIndex = 102
        Me.lblDesc64.Text = "IN16"
        Me.lblDesc64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc63
        '
        Me.lblDesc63.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc63.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc63.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc63.Location = New System.Drawing.Point(882, 124)
        Me.lblDesc63.Name = "lblDesc63"
        Me.lblDesc63.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc63.TabIndex = 101
        Me.lblDesc63.Text = "IN15"
        Me.lblDesc63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc62
        '
        Me.lblDesc62.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc62.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc62.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc62.Location = New System.Drawing.Point(882, 108)
        Me.lblDesc62.Name = "lblDesc62"
        Me.lblDesc62.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc62.TabIndex = 100
        Me.lblDesc62.Text = "IN14"
        Me.lblDesc62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc61
        '
        Me.lblDesc61.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc61.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc61.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc61.Location = New System.Drawing.Point(882, 92)
        Me.lblDesc61.Name = "lblDesc61"
        Me.lblDesc61.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc61.TabIndex = 99
        Me.lblDesc61.Text = "IN13"
        Me.lblDesc61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc60
        '
        Me.lblDesc60.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc60.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc60.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc60.Location = New System.Drawing.Point(882, 76)
        Me.lblDesc60.Name = "lblDesc60"
        Me.lblDesc60.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc60.TabIndex = 98
        Me.lblDesc60.Text = "IN12"
        Me.lblDesc60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc59
        '
        Me.lblDesc59.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc59.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc59.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc59.Location = New System.Drawing.Point(882, 60)
        Me.lblDesc59.Name = "lblDesc59"
        Me.lblDesc59.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc59.TabIndex = 97
        Me.lblDesc59.Text = "IN11"
        Me.lblDesc59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc58
        '
        Me.lblDesc58.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc58.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc58.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc58.Location = New System.Drawing.Point(882, 44)
        Me.lblDesc58.Name = "lblDesc58"
        Me.lblDesc58.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc58.TabIndex = 96
        Me.lblDesc58.Text = "IN10"
        Me.lblDesc58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc57
        '
        Me.lblDesc57.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc57.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc57.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc57.Location = New System.Drawing.Point(882, 28)
        Me.lblDesc57.Name = "lblDesc57"
        Me.lblDesc57.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc57.TabIndex = 95
        Me.lblDesc57.Text = "IN9"
        Me.lblDesc57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc56
        '
        Me.lblDesc56.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc56.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc56.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc56.Location = New System.Drawing.Point(762, 140)
        Me.lblDesc56.Name = "lblDesc56"
        Me.lblDesc56.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc56.TabIndex = 94
        Me.lblDesc56.Text = "IN8"
        Me.lblDesc56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc55
        '
        Me.lblDesc55.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc55.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc55.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc55.Location = New System.Drawing.Point(762, 124)
        Me.lblDesc55.Name = "lblDesc55"
        Me.lblDesc55.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc55.TabIndex = 93
        Me.lblDesc55.Text = "IN7"
        Me.lblDesc55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc54
        '
        Me.lblDesc54.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc54.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc54.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc54.Location = New System.Drawing.Point(762, 108)
        Me.lblDesc54.Name = "lblDesc54"
        Me.lblDesc54.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc54.TabIndex = 92
        Me.lblDesc54.Text = "IN6"
        Me.lblDesc54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc53
        '
        Me.lblDesc53.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc53.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc53.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc53.Location = New System.Drawing.Point(762, 92)
        Me.lblDesc53.Name = "lblDesc53"
        Me.lblDesc53.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc53.TabIndex = 91
        Me.lblDesc53.Text = "IN5"
        Me.lblDesc53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc52
        '
        Me.lblDesc52.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc52.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc52.Location = New System.Drawing.Point(762, 76)
        Me.lblDesc52.Name = "lblDesc52"
        Me.lblDesc52.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc52.TabIndex = 90
        Me.lblDesc52.Text = "IN4"
        Me.lblDesc52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc51
        '
        Me.lblDesc51.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc51.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc51.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc51.Location = New System.Drawing.Point(762, 60)
        Me.lblDesc51.Name = "lblDesc51"
        Me.lblDesc51.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc51.TabIndex = 89
        Me.lblDesc51.Text = "IN3"
        Me.lblDesc51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc50
        '
        Me.lblDesc50.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc50.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc50.Location = New System.Drawing.Point(762, 44)
        Me.lblDesc50.Name = "lblDesc50"
        Me.lblDesc50.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc50.TabIndex = 88
        Me.lblDesc50.Text = "IN2"
        Me.lblDesc50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc49
        '
        Me.lblDesc49.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc49.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc49.Location = New System.Drawing.Point(762, 28)
        Me.lblDesc49.Name = "lblDesc49"
        Me.lblDesc49.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc49.TabIndex = 87
        Me.lblDesc49.Text = "IN1"
        Me.lblDesc49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucDFGSM3
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.lblDesc64)
        Me.Controls.Add(Me.lblDesc63)
        Me.Controls.Add(Me.lblDesc62)
        Me.Controls.Add(Me.lblDesc61)
        Me.Controls.Add(Me.lblDesc60)
        Me.Controls.Add(Me.lblDesc59)
        Me.Controls.Add(Me.lblDesc58)
        Me.Controls.Add(Me.lblDesc57)
        Me.Controls.Add(Me.lblDesc56)
        Me.Controls.Add(Me.lblDesc55)
        Me.Controls.Add(Me.lblDesc54)
        Me.Controls.Add(Me.lblDesc53)
        Me.Controls.Add(Me.lblDesc52)
        Me.Controls.Add(Me.lblDesc51)
        Me.Controls.Add(Me.lblDesc50)
        Me.Controls.Add(Me.lblDesc49)
        Me.Controls.Add(Me.lblDesc48)
        Me.Controls.Add(Me.lblDesc47)
        Me.Controls.Add(Me.lblDesc46)
        Me.Controls.Add(Me.lblDesc45)
        Me.Controls.Add(Me.lblDesc44)
        Me.Controls.Add(Me.lblDesc43)
        Me.Controls.Add(Me.lblDesc42)
        Me.Controls.Add(Me.lblDesc41)
        Me.Controls.Add(Me.lblDesc40)
        Me.Controls.Add(Me.lblDesc39)
        Me.Controls.Add(Me.lblDesc38)
        Me.Controls.Add(Me.lblDesc37)
        Me.Controls.Add(Me.lblDesc36)
        Me.Controls.Add(Me.lblDesc35)
        Me.Controls.Add(Me.lblDesc34)
        Me.Controls.Add(Me.lblDesc33)
        Me.Controls.Add(Me.lblDesc32)
        Me.Controls.Add(Me.lblDesc31)
        Me.Controls.Add(Me.lblDesc30)
        Me.Controls.Add(Me.lblDesc29)
        Me.Controls.Add(Me.lblDesc28)
        Me.Controls.Add(Me.lblDesc27)
        Me.Controls.Add(Me.lblDesc26)
        Me.Controls.Add(Me.lblDesc25)
        Me.Controls.Add(Me.lblDesc24)
        Me.Controls.Add(Me.lblDesc23)
        Me.Controls.Add(Me.lblDesc22)
        Me.Controls.Add(Me.lblDesc21)
        Me.Controls.Add(Me.lblDesc20)
        Me.Controls.Add(Me.lblDesc19)
        Me.Controls.Add(Me.lblDesc18)
        Me.Controls.Add(Me.lblDesc17)
        Me.Controls.Add(Me.lblAdd4)
        Me.Controls.Add(Me.lblAdd3)
        Me.Controls.Add(Me.lblAdd2)
        Me.Controls.Add(Me.lblDesc16)
        Me.Controls.Add(Me.lblDesc15)
        Me.Controls.Add(Me.lblDesc14)
        Me.Controls.Add(Me.lblDesc13)
        Me.Controls.Add(Me.lblDesc12)
        Me.Controls.Add(Me.lblDesc11)
        Me.Controls.Add(Me.lblDesc10)
        Me.Controls.Add(Me.lblDesc9)
        Me.Controls.Add(Me.lblDesc8)
        Me.Controls.Add(Me.lblDesc7)
        Me.Controls.Add(Me.lblDesc6)
        Me.Controls.Add(Me.lblDesc5)
        Me.Controls.Add(Me.lblDesc4)
        Me.Controls.Add(Me.lblDesc3)
        Me.Controls.Add(Me.lblDesc2)
        Me.Controls.Add(Me.lblDesc1)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblAdd1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "ucDFGSM3"
        Me.Size = New System.Drawing.Size(960, 200)
        Me.ResumeLayout(False)

    End Sub
End Class
