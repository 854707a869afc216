Partial Class ucDFIGLASSCT
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.shpIN1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN8 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpFrame = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpIN18 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN17 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpOut16 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT13 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT15 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT14 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT12 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT11 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT10 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT9 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule10 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule9 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule12 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule11 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.lblAdd2 = New System.Windows.Forms.Label()
        Me.lblDesc15 = New System.Windows.Forms.Label()
        Me.lblDesc14 = New System.Windows.Forms.Label()
        Me.lblDesc13 = New System.Windows.Forms.Label()
        Me.lblDesc12 = New System.Windows.Forms.Label()
        Me.lblDesc11 = New System.Windows.Forms.Label()
        Me.lblDesc10 = New System.Windows.Forms.Label()
        Me.lblDesc9 = New System.Windows.Forms.Label()
        Me.lblDesc8 = New System.Windows.Forms.Label()
        Me.lblDesc7 = New System.Windows.Forms.Label()
        Me.lblDesc6 = New System.Windows.Forms.Label()
        Me.lblDesc5 = New System.Windows.Forms.Label()
        Me.lblDesc4 = New System.Windows.Forms.Label()
        Me.lblDesc3 = New System.Windows.Forms.Label()
        Me.lblDesc2 = New System.Windows.Forms.Label()
        Me.lblDesc1 = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblAdd1 = New System.Windows.Forms.Label()
        Me.lblDesc17 = New System.Windows.Forms.Label()
        Me.lblOut1 = New System.Windows.Forms.Label()
        Me.lblIn1 = New System.Windows.Forms.Label()
        Me.lblDesc25 = New System.Windows.Forms.Label()
        Me.lblDesc24 = New System.Windows.Forms.Label()
        Me.lblDesc23 = New System.Windows.Forms.Label()
        Me.lblDesc22 = New System.Windows.Forms.Label()
        Me.lblOut2 = New System.Windows.Forms.Label()
        Me.lblOut3 = New System.Windows.Forms.Label()
        Me.lblOut4 = New System.Windows.Forms.Label()
        Me.lblAdd3 = New System.Windows.Forms.Label()
        Me.txtOut = New System.Windows.Forms.TextBox()
        Me.lblDesc16 = New System.Windows.Forms.Label()
        Me.lblDesc27 = New System.Windows.Forms.Label()
        Me.lblDesc26 = New System.Windows.Forms.Label()
        Me.lblOut6 = New System.Windows.Forms.Label()
        Me.lblOut5 = New System.Windows.Forms.Label()
        Me.lblIn3 = New System.Windows.Forms.Label()
        Me.lblDesc19 = New System.Windows.Forms.Label()
        Me.lblIn2 = New System.Windows.Forms.Label()
        Me.lblDesc18 = New System.Windows.Forms.Label()
        Me.lblDesc21 = New System.Windows.Forms.Label()
        Me.lblDesc20 = New System.Windows.Forms.Label()
        Me.chkRHT = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'shpIN1
        '
        Me.shpIN1.AccessibleDescription = "1"
        Me.shpIN1.BackColor = System.Drawing.Color.Lime
        Me.shpIN1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN1.FillColor = System.Drawing.Color.Black
        Me.shpIN1.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN1.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.BackwardDiagonal
        Me.shpIN1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN1.Location = New System.Drawing.Point(12, 28)
        Me.shpIN1.Name = "shpIN1"
        Me.shpIN1.Size = New System.Drawing.Size(16, 16)
        Me.shpIN1.Tag = "IN1"
        '
        'shpIN2
        '
        Me.shpIN2.AccessibleDescription = "2"
        Me.shpIN2.BackColor = System.Drawing.Color.Lime
        Me.shpIN2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN2.FillColor = System.Drawing.Color.Black
        Me.shpIN2.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN2.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.BackwardDiagonal
        Me.shpIN2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN2.Location = New System.Drawing.Point(12, 44)
        Me.shpIN2.Name = "shpIN2"
        Me.shpIN2.Size = New System.Drawing.Size(16, 16)
        Me.shpIN2.Tag = "IN2"
        '
        'shpIN8
        '
        Me.shpIN8.AccessibleDescription = "8"
        Me.shpIN8.BackColor = System.Drawing.Color.Lime
        Me.shpIN8.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN8.FillColor = System.Drawing.Color.Black
        Me.shpIN8.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN8.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.BackwardDiagonal
        Me.shpIN8.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN8.Location = New System.Drawing.Point(12, 140)
        Me.shpIN8.Name = "shpIN8"
        Me.shpIN8.Size = New System.Drawing.Size(16, 16)
        Me.shpIN8.Tag = "IN8"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpIN18, Me.shpIN17, Me.shpOut16, Me.shpVIRT4, Me.shpVIRT3, Me.shpVIRT13, Me.shpVIRT15, Me.shpVIRT14, Me.shpVIRT12, Me.shpVIRT11, Me.shpVIRT10, Me.shpVIRT9, Me.shpVIRT7, Me.shpVIRT6, Me.shpVIRT5, Me.shpIN8, Me.shpIN2, Me.shpIN1, Me.shpFrame, Me.shpModule2, Me.shpModule1, Me.shpModule10, Me.shpModule7, Me.shpModule8, Me.shpModule9, Me.shpModule3, Me.shpModule12, Me.shpModule11, Me.shpModule6, Me.shpModule5, Me.shpModule4})
        Me.ShapeContainer1.Size = New System.Drawing.Size(480, 200)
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
        Me.shpFrame.Size = New System.Drawing.Size(480, 200)
        '
        'shpIN18
        '
        Me.shpIN18.AccessibleDescription = "18"
        Me.shpIN18.BackColor = System.Drawing.Color.Lime
        Me.shpIN18.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN18.FillColor = System.Drawing.Color.Black
        Me.shpIN18.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN18.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.BackwardDiagonal
        Me.shpIN18.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN18.Location = New System.Drawing.Point(371, 100)
        Me.shpIN18.Name = "shpIN18"
        Me.shpIN18.Size = New System.Drawing.Size(16, 16)
        Me.shpIN18.Tag = "PT2"
        Me.shpIN18.Visible = False
        '
        'shpIN17
        '
        Me.shpIN17.AccessibleDescription = "17"
        Me.shpIN17.BackColor = System.Drawing.Color.Lime
        Me.shpIN17.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN17.FillColor = System.Drawing.Color.Black
        Me.shpIN17.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN17.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.BackwardDiagonal
        Me.shpIN17.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN17.Location = New System.Drawing.Point(371, 85)
        Me.shpIN17.Name = "shpIN17"
        Me.shpIN17.Size = New System.Drawing.Size(16, 16)
        Me.shpIN17.Tag = "PT1"
        Me.shpIN17.Visible = False
        '
        'shpOut16
        '
        Me.shpOut16.AccessibleDescription = "16"
        Me.shpOut16.BackColor = System.Drawing.Color.Green
        Me.shpOut16.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOut16.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.BackwardDiagonal
        Me.shpOut16.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOut16.Location = New System.Drawing.Point(132, 140)
        Me.shpOut16.Name = "shpOut16"
        Me.shpOut16.Size = New System.Drawing.Size(16, 16)
        Me.shpOut16.Tag = "OUT16"
        '
        'shpVIRT4
        '
        Me.shpVIRT4.AccessibleDescription = "4"
        Me.shpVIRT4.BackColor = System.Drawing.Color.Green
        Me.shpVIRT4.CornerRadius = 1
        Me.shpVIRT4.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT4.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.BackwardDiagonal
        Me.shpVIRT4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT4.Location = New System.Drawing.Point(12, 76)
        Me.shpVIRT4.Name = "shpVIRT4"
        Me.shpVIRT4.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT4.Tag = "I/O4"
        '
        'shpVIRT3
        '
        Me.shpVIRT3.AccessibleDescription = "3"
        Me.shpVIRT3.BackColor = System.Drawing.Color.Green
        Me.shpVIRT3.CornerRadius = 1
        Me.shpVIRT3.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT3.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.BackwardDiagonal
        Me.shpVIRT3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT3.Location = New System.Drawing.Point(12, 60)
        Me.shpVIRT3.Name = "shpVIRT3"
        Me.shpVIRT3.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT3.Tag = "I/O3"
        '
        'shpVIRT13
        '
        Me.shpVIRT13.AccessibleDescription = "13"
        Me.shpVIRT13.BackColor = System.Drawing.Color.Green
        Me.shpVIRT13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.shpVIRT13.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpVIRT13.CornerRadius = 1
        Me.shpVIRT13.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT13.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.BackwardDiagonal
        Me.shpVIRT13.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT13.Location = New System.Drawing.Point(132, 92)
        Me.shpVIRT13.Name = "shpVIRT13"
        Me.shpVIRT13.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT13.Tag = "I/O13"
        '
        'shpVIRT15
        '
        Me.shpVIRT15.AccessibleDescription = "15"
        Me.shpVIRT15.BackColor = System.Drawing.Color.Green
        Me.shpVIRT15.CornerRadius = 1
        Me.shpVIRT15.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT15.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.BackwardDiagonal
        Me.shpVIRT15.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT15.Location = New System.Drawing.Point(132, 124)
        Me.shpVIRT15.Name = "shpVIRT15"
        Me.shpVIRT15.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT15.Tag = "I/O15"
        '
        'shpVIRT14
        '
        Me.shpVIRT14.AccessibleDescription = "14"
        Me.shpVIRT14.BackColor = System.Drawing.Color.Green
        Me.shpVIRT14.CornerRadius = 1
        Me.shpVIRT14.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT14.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.BackwardDiagonal
        Me.shpVIRT14.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT14.Location = New System.Drawing.Point(132, 108)
        Me.shpVIRT14.Name = "shpVIRT14"
        Me.shpVIRT14.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT14.Tag = "I/O14"
        '
        'shpVIRT12
        '
        Me.shpVIRT12.AccessibleDescription = "12"
        Me.shpVIRT12.BackColor = System.Drawing.Color.Green
        Me.shpVIRT12.CornerRadius = 1
        Me.shpVIRT12.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT12.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.BackwardDiagonal
        Me.shpVIRT12.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT12.Location = New System.Drawing.Point(132, 76)
        Me.shpVIRT12.Name = "shpVIRT12"
        Me.shpVIRT12.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT12.Tag = "I/O12"
        '
        'shpVIRT11
        '
        Me.shpVIRT11.AccessibleDescription = "11"
        Me.shpVIRT11.BackColor = System.Drawing.Color.Green
        Me.shpVIRT11.CornerRadius = 1
        Me.shpVIRT11.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT11.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.BackwardDiagonal
        Me.shpVIRT11.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT11.Location = New System.Drawing.Point(132, 60)
        Me.shpVIRT11.Name = "shpVIRT11"
        Me.shpVIRT11.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT11.Tag = "I/O11"
        '
        'shpVIRT10
        '
        Me.shpVIRT10.AccessibleDescription = "10"
        Me.shpVIRT10.BackColor = System.Drawing.Color.Green
        Me.shpVIRT10.CornerRadius = 1
        Me.shpVIRT10.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT10.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.BackwardDiagonal
        Me.shpVIRT10.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT10.Location = New System.Drawing.Point(132, 44)
        Me.shpVIRT10.Name = "shpVIRT10"
        Me.shpVIRT10.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT10.Tag = "I/O10"
        '
        'shpVIRT9
        '
        Me.shpVIRT9.AccessibleDescription = "9"
        Me.shpVIRT9.BackColor = System.Drawing.Color.Green
        Me.shpVIRT9.CornerRadius = 1
        Me.shpVIRT9.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT9.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.BackwardDiagonal
        Me.shpVIRT9.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT9.Location = New System.Drawing.Point(132, 28)
        Me.shpVIRT9.Name = "shpVIRT9"
        Me.shpVIRT9.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT9.Tag = "I/O9"
        '
        'shpVIRT7
        '
        Me.shpVIRT7.AccessibleDescription = "7"
        Me.shpVIRT7.BackColor = System.Drawing.Color.Green
        Me.shpVIRT7.CornerRadius = 1
        Me.shpVIRT7.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT7.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.BackwardDiagonal
        Me.shpVIRT7.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT7.Location = New System.Drawing.Point(12, 124)
        Me.shpVIRT7.Name = "shpVIRT7"
        Me.shpVIRT7.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT7.Tag = "I/O7"
        '
        'shpVIRT6
        '
        Me.shpVIRT6.AccessibleDescription = "6"
        Me.shpVIRT6.BackColor = System.Drawing.Color.Green
        Me.shpVIRT6.CornerRadius = 1
        Me.shpVIRT6.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT6.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.BackwardDiagonal
        Me.shpVIRT6.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT6.Location = New System.Drawing.Point(12, 108)
        Me.shpVIRT6.Name = "shpVIRT6"
        Me.shpVIRT6.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT6.Tag = "I/O6"
        '
        'shpVIRT5
        '
        Me.shpVIRT5.AccessibleDescription = "5"
        Me.shpVIRT5.BackColor = System.Drawing.Color.Green
        Me.shpVIRT5.CornerRadius = 1
        Me.shpVIRT5.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT5.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.BackwardDiagonal
        Me.shpVIRT5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT5.Location = New System.Drawing.Point(12, 92)
        Me.shpVIRT5.Name = "shpVIRT2"
        Me.shpVIRT5.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT5.Tag = "I/O5"
        '
        'shpModule10
        '
        Me.shpModule10.BackColor = System.Drawing.Color.Green
        Me.shpModule10.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule10.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule10.BorderWidth = 2
        Me.shpModule10.Location = New System.Drawing.Point(240, 146)
        Me.shpModule10.Name = "shpModule10"
        Me.shpModule10.Size = New System.Drawing.Size(120, 54)
        '
        'shpModule7
        '
        Me.shpModule7.BackColor = System.Drawing.Color.Green
        Me.shpModule7.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule7.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule7.BorderWidth = 2
        Me.shpModule7.Location = New System.Drawing.Point(240, 56)
        Me.shpModule7.Name = "shpModule5"
        Me.shpModule7.Size = New System.Drawing.Size(120, 30)
        '
        'shpModule8
        '
        Me.shpModule8.BackColor = System.Drawing.Color.Green
        Me.shpModule8.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule8.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule8.BorderWidth = 2
        Me.shpModule8.Location = New System.Drawing.Point(240, 86)
        Me.shpModule8.Name = "shpModule8"
        Me.shpModule8.Size = New System.Drawing.Size(120, 30)
        '
        'shpModule9
        '
        Me.shpModule9.BackColor = System.Drawing.Color.Green
        Me.shpModule9.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule9.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule9.BorderWidth = 2
        Me.shpModule9.Location = New System.Drawing.Point(240, 116)
        Me.shpModule9.Name = "shpModule7"
        Me.shpModule9.Size = New System.Drawing.Size(120, 30)
        '
        'shpModule3
        '
        Me.shpModule3.BackColor = System.Drawing.Color.Green
        Me.shpModule3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule3.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule3.BorderWidth = 2
        Me.shpModule3.Location = New System.Drawing.Point(240, 0)
        Me.shpModule3.Name = "shpModule3"
        Me.shpModule3.Size = New System.Drawing.Size(120, 55)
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
        'shpModule12
        '
        Me.shpModule12.BackColor = System.Drawing.Color.Green
        Me.shpModule12.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule12.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule12.BorderWidth = 2
        Me.shpModule12.Location = New System.Drawing.Point(360, 146)
        Me.shpModule12.Name = "shpModule12"
        Me.shpModule12.Size = New System.Drawing.Size(120, 54)
        Me.shpModule12.Visible = False
        '
        'shpModule11
        '
        Me.shpModule11.BackColor = System.Drawing.Color.Green
        Me.shpModule11.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule11.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule11.BorderWidth = 2
        Me.shpModule11.Location = New System.Drawing.Point(360, 122)
        Me.shpModule11.Name = "shpModule11"
        Me.shpModule11.Size = New System.Drawing.Size(120, 24)
        Me.shpModule11.Visible = False
        '
        'shpModule6
        '
        Me.shpModule6.BackColor = System.Drawing.Color.Green
        Me.shpModule6.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule6.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule6.BorderWidth = 2
        Me.shpModule6.Location = New System.Drawing.Point(360, 80)
        Me.shpModule6.Name = "shpModule6"
        Me.shpModule6.Size = New System.Drawing.Size(120, 42)
        Me.shpModule6.Visible = False
        '
        'shpModule5
        '
        Me.shpModule5.BackColor = System.Drawing.Color.Green
        Me.shpModule5.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule5.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule5.BorderWidth = 2
        Me.shpModule5.Location = New System.Drawing.Point(360, 56)
        Me.shpModule5.Name = "shpModule5"
        Me.shpModule5.Size = New System.Drawing.Size(120, 24)
        Me.shpModule5.Visible = False
        '
        'shpModule4
        '
        Me.shpModule4.BackColor = System.Drawing.Color.Green
        Me.shpModule4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule4.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule4.BorderWidth = 2
        Me.shpModule4.Location = New System.Drawing.Point(360, 0)
        Me.shpModule4.Name = "RectangleShape3"
        Me.shpModule4.Size = New System.Drawing.Size(120, 55)
        Me.shpModule4.Visible = False
        '
        'lblAdd2
        '
        Me.lblAdd2.BackColor = System.Drawing.Color.White
        Me.lblAdd2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd2.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblAdd2.Location = New System.Drawing.Point(244, 4)
        Me.lblAdd2.Name = "lblAdd2"
        Me.lblAdd2.Size = New System.Drawing.Size(112, 16)
        Me.lblAdd2.TabIndex = 17
        Me.lblAdd2.Text = "2 - 5"
        Me.lblAdd2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDesc15
        '
        Me.lblDesc15.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc15.Location = New System.Drawing.Point(162, 124)
        Me.lblDesc15.Name = "lblDesc15"
        Me.lblDesc15.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc15.TabIndex = 15
        Me.lblDesc15.Text = "Winter/Summer"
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
        Me.lblDesc14.TabIndex = 14
        Me.lblDesc14.Text = "Auto/Man"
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
        Me.lblDesc13.TabIndex = 13
        Me.lblDesc13.Text = "SP = SP Man"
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
        Me.lblDesc12.TabIndex = 12
        Me.lblDesc12.Text = "OFF"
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
        Me.lblDesc11.TabIndex = 11
        Me.lblDesc11.Text = "SP = SP3"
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
        Me.lblDesc10.TabIndex = 10
        Me.lblDesc10.Text = "SP = SP2"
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
        Me.lblDesc9.TabIndex = 9
        Me.lblDesc9.Text = "SP = SP1"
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
        Me.lblDesc8.TabIndex = 8
        Me.lblDesc8.Text = "Probe Fail"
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
        Me.lblDesc7.TabIndex = 7
        Me.lblDesc7.Text = "Fan MAN"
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
        Me.lblDesc6.TabIndex = 6
        Me.lblDesc6.Text = "Fan OFF"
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
        Me.lblDesc5.TabIndex = 5
        Me.lblDesc5.Text = "Fan MAX"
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
        Me.lblDesc4.TabIndex = 4
        Me.lblDesc4.Text = "Fan MED"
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
        Me.lblDesc3.TabIndex = 3
        Me.lblDesc3.Text = "Fan MIN"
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
        Me.lblDesc2.TabIndex = 2
        Me.lblDesc2.Text = "Cooling"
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
        Me.lblDesc1.TabIndex = 1
        Me.lblDesc1.Text = "Heating"
        Me.lblDesc1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.White
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(4, 180)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(472, 16)
        Me.lblName.TabIndex = 40
        Me.lblName.Text = "DFIGLASS/CT"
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
        Me.lblAdd1.TabIndex = 0
        Me.lblAdd1.Text = "1"
        Me.lblAdd1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDesc17
        '
        Me.lblDesc17.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc17.Location = New System.Drawing.Point(282, 32)
        Me.lblDesc17.Name = "lblDesc17"
        Me.lblDesc17.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc17.TabIndex = 19
        Me.lblDesc17.Text = "°C"
        Me.lblDesc17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOut1
        '
        Me.lblOut1.AccessibleDescription = "1"
        Me.lblOut1.AccessibleName = "OUT"
        Me.lblOut1.BackColor = System.Drawing.Color.White
        Me.lblOut1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOut1.ForeColor = System.Drawing.Color.Black
        Me.lblOut1.Location = New System.Drawing.Point(244, 60)
        Me.lblOut1.Name = "lblOut1"
        Me.lblOut1.Size = New System.Drawing.Size(32, 14)
        Me.lblOut1.TabIndex = 27
        Me.lblOut1.Tag = "SP1"
        Me.lblOut1.Text = "0.0"
        Me.lblOut1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblIn1
        '
        Me.lblIn1.AccessibleDescription = "1"
        Me.lblIn1.AccessibleName = "IN"
        Me.lblIn1.BackColor = System.Drawing.Color.White
        Me.lblIn1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblIn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIn1.ForeColor = System.Drawing.Color.Black
        Me.lblIn1.Location = New System.Drawing.Point(244, 32)
        Me.lblIn1.Name = "lblIn1"
        Me.lblIn1.Size = New System.Drawing.Size(32, 14)
        Me.lblIn1.TabIndex = 18
        Me.lblIn1.Tag = "T"
        Me.lblIn1.Text = "0.0"
        Me.lblIn1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDesc25
        '
        Me.lblDesc25.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc25.Location = New System.Drawing.Point(282, 153)
        Me.lblDesc25.Name = "lblDesc25"
        Me.lblDesc25.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc25.TabIndex = 34
        Me.lblDesc25.Text = "°C  SP Man"
        Me.lblDesc25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc24
        '
        Me.lblDesc24.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc24.Location = New System.Drawing.Point(282, 126)
        Me.lblDesc24.Name = "lblDesc24"
        Me.lblDesc24.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc24.TabIndex = 32
        Me.lblDesc24.Text = "°C  SP3"
        Me.lblDesc24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc23
        '
        Me.lblDesc23.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc23.Location = New System.Drawing.Point(282, 93)
        Me.lblDesc23.Name = "lblDesc23"
        Me.lblDesc23.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc23.TabIndex = 30
        Me.lblDesc23.Text = "°C  SP2 "
        Me.lblDesc23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc22
        '
        Me.lblDesc22.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc22.Location = New System.Drawing.Point(282, 60)
        Me.lblDesc22.Name = "lblDesc22"
        Me.lblDesc22.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc22.TabIndex = 28
        Me.lblDesc22.Text = "°C  SP1 "
        Me.lblDesc22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOut2
        '
        Me.lblOut2.AccessibleDescription = "2"
        Me.lblOut2.AccessibleName = "OUT"
        Me.lblOut2.BackColor = System.Drawing.Color.White
        Me.lblOut2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOut2.ForeColor = System.Drawing.Color.Black
        Me.lblOut2.Location = New System.Drawing.Point(244, 92)
        Me.lblOut2.Name = "lblOut2"
        Me.lblOut2.Size = New System.Drawing.Size(32, 14)
        Me.lblOut2.TabIndex = 29
        Me.lblOut2.Tag = "SP2"
        Me.lblOut2.Text = "0.0"
        Me.lblOut2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOut3
        '
        Me.lblOut3.AccessibleDescription = "3"
        Me.lblOut3.AccessibleName = "OUT"
        Me.lblOut3.BackColor = System.Drawing.Color.White
        Me.lblOut3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOut3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOut3.ForeColor = System.Drawing.Color.Black
        Me.lblOut3.Location = New System.Drawing.Point(244, 125)
        Me.lblOut3.Name = "lblOut3"
        Me.lblOut3.Size = New System.Drawing.Size(32, 14)
        Me.lblOut3.TabIndex = 31
        Me.lblOut3.Tag = "SP3"
        Me.lblOut3.Text = "0.0"
        Me.lblOut3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOut4
        '
        Me.lblOut4.AccessibleDescription = "4"
        Me.lblOut4.AccessibleName = "OUT"
        Me.lblOut4.BackColor = System.Drawing.Color.White
        Me.lblOut4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOut4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOut4.ForeColor = System.Drawing.Color.Black
        Me.lblOut4.Location = New System.Drawing.Point(244, 152)
        Me.lblOut4.Name = "lblOut4"
        Me.lblOut4.Size = New System.Drawing.Size(32, 14)
        Me.lblOut4.TabIndex = 33
        Me.lblOut4.Tag = "SPm"
        Me.lblOut4.Text = "0.0"
        Me.lblOut4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAdd3
        '
        Me.lblAdd3.BackColor = System.Drawing.Color.White
        Me.lblAdd3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdd3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd3.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblAdd3.Location = New System.Drawing.Point(364, 4)
        Me.lblAdd3.Name = "lblAdd3"
        Me.lblAdd3.Size = New System.Drawing.Size(112, 16)
        Me.lblAdd3.TabIndex = 26
        Me.lblAdd3.Text = "2 - 7"
        Me.lblAdd3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtOut
        '
        Me.txtOut.BackColor = System.Drawing.Color.Yellow
        Me.txtOut.Location = New System.Drawing.Point(151, 158)
        Me.txtOut.Name = "txtOut"
        Me.txtOut.Size = New System.Drawing.Size(52, 20)
        Me.txtOut.TabIndex = 42
        Me.txtOut.Visible = False
        '
        'lblDesc16
        '
        Me.lblDesc16.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc16.Location = New System.Drawing.Point(162, 140)
        Me.lblDesc16.Name = "lblDesc16"
        Me.lblDesc16.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc16.TabIndex = 16
        Me.lblDesc16.Text = "NIGHT BACKL"
        Me.lblDesc16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc27
        '
        Me.lblDesc27.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc27.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc27.Location = New System.Drawing.Point(402, 155)
        Me.lblDesc27.Name = "lblDesc27"
        Me.lblDesc27.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc27.TabIndex = 38
        Me.lblDesc27.Text = "Safety"
        Me.lblDesc27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc27.Visible = False
        '
        'lblDesc26
        '
        Me.lblDesc26.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc26.Location = New System.Drawing.Point(402, 126)
        Me.lblDesc26.Name = "lblDesc26"
        Me.lblDesc26.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc26.TabIndex = 36
        Me.lblDesc26.Text = "Threshold"
        Me.lblDesc26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc26.Visible = False
        '
        'lblOut6
        '
        Me.lblOut6.AccessibleDescription = "6"
        Me.lblOut6.AccessibleName = "OUT"
        Me.lblOut6.BackColor = System.Drawing.Color.White
        Me.lblOut6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOut6.ForeColor = System.Drawing.Color.Black
        Me.lblOut6.Location = New System.Drawing.Point(364, 155)
        Me.lblOut6.Name = "lblOut6"
        Me.lblOut6.Size = New System.Drawing.Size(32, 14)
        Me.lblOut6.TabIndex = 37
        Me.lblOut6.Tag = "TH 2"
        Me.lblOut6.Text = "0.0"
        Me.lblOut6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblOut6.Visible = False
        '
        'lblOut5
        '
        Me.lblOut5.AccessibleDescription = "5"
        Me.lblOut5.AccessibleName = "OUT"
        Me.lblOut5.BackColor = System.Drawing.Color.White
        Me.lblOut5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOut5.ForeColor = System.Drawing.Color.Black
        Me.lblOut5.Location = New System.Drawing.Point(364, 125)
        Me.lblOut5.Name = "lblOut5"
        Me.lblOut5.Size = New System.Drawing.Size(32, 14)
        Me.lblOut5.TabIndex = 35
        Me.lblOut5.Tag = "TH 1"
        Me.lblOut5.Text = "0.0"
        Me.lblOut5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblOut5.Visible = False
        '
        'lblIn3
        '
        Me.lblIn3.AccessibleDescription = "2"
        Me.lblIn3.AccessibleName = "IN"
        Me.lblIn3.BackColor = System.Drawing.Color.White
        Me.lblIn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIn3.ForeColor = System.Drawing.Color.Black
        Me.lblIn3.Location = New System.Drawing.Point(364, 60)
        Me.lblIn3.Name = "lblIn3"
        Me.lblIn3.Size = New System.Drawing.Size(32, 14)
        Me.lblIn3.TabIndex = 22
        Me.lblIn3.Tag = "Dew Point"
        Me.lblIn3.Text = "0.0"
        Me.lblIn3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblIn3.Visible = False
        '
        'lblDesc19
        '
        Me.lblDesc19.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc19.Location = New System.Drawing.Point(402, 60)
        Me.lblDesc19.Name = "lblDesc19"
        Me.lblDesc19.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc19.TabIndex = 23
        Me.lblDesc19.Text = "°C"
        Me.lblDesc19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc19.Visible = False
        '
        'lblIn2
        '
        Me.lblIn2.AccessibleDescription = "1"
        Me.lblIn2.AccessibleName = "IN"
        Me.lblIn2.BackColor = System.Drawing.Color.White
        Me.lblIn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIn2.ForeColor = System.Drawing.Color.Black
        Me.lblIn2.Location = New System.Drawing.Point(364, 32)
        Me.lblIn2.Name = "lblIn2"
        Me.lblIn2.Size = New System.Drawing.Size(32, 14)
        Me.lblIn2.TabIndex = 20
        Me.lblIn2.Tag = "H"
        Me.lblIn2.Text = "0.0"
        Me.lblIn2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblIn2.Visible = False
        '
        'lblDesc18
        '
        Me.lblDesc18.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc18.Location = New System.Drawing.Point(402, 32)
        Me.lblDesc18.Name = "lblDesc18"
        Me.lblDesc18.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc18.TabIndex = 21
        Me.lblDesc18.Text = "%RH"
        Me.lblDesc18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc18.Visible = False
        '
        'lblDesc21
        '
        Me.lblDesc21.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc21.Location = New System.Drawing.Point(402, 102)
        Me.lblDesc21.Name = "lblDesc21"
        Me.lblDesc21.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc21.TabIndex = 25
        Me.lblDesc21.Text = "Freeze Stop"
        Me.lblDesc21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc21.Visible = False
        '
        'lblDesc20
        '
        Me.lblDesc20.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc20.Location = New System.Drawing.Point(402, 86)
        Me.lblDesc20.Name = "lblDesc20"
        Me.lblDesc20.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc20.TabIndex = 24
        Me.lblDesc20.Text = "Dehum."
        Me.lblDesc20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc20.Visible = False
        '
        'chkRHT
        '
        Me.chkRHT.BackColor = System.Drawing.Color.White
        Me.chkRHT.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRHT.Location = New System.Drawing.Point(7, 182)
        Me.chkRHT.Name = "chkRHT"
        Me.chkRHT.Size = New System.Drawing.Size(80, 14)
        Me.chkRHT.TabIndex = 41
        Me.chkRHT.Text = "Humidity"
        Me.chkRHT.UseVisualStyleBackColor = False
        '
        'ucDFIGLASSCT
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.txtOut)
        Me.Controls.Add(Me.chkRHT)
        Me.Controls.Add(Me.lblDesc21)
        Me.Controls.Add(Me.lblDesc20)
        Me.Controls.Add(Me.lblDesc18)
        Me.Controls.Add(Me.lblIn3)
        Me.Controls.Add(Me.lblDesc19)
        Me.Controls.Add(Me.lblIn2)
        Me.Controls.Add(Me.lblDesc27)
        Me.Controls.Add(Me.lblDesc26)
        Me.Controls.Add(Me.lblOut6)
        Me.Controls.Add(Me.lblOut5)
        Me.Controls.Add(Me.lblDesc16)
        Me.Controls.Add(Me.lblAdd3)
        Me.Controls.Add(Me.lblOut4)
        Me.Controls.Add(Me.lblOut3)
        Me.Controls.Add(Me.lblOut2)
        Me.Controls.Add(Me.lblDesc25)
        Me.Controls.Add(Me.lblDesc24)
        Me.Controls.Add(Me.lblDesc23)
        Me.Controls.Add(Me.lblDesc22)
        Me.Controls.Add(Me.lblIn1)
        Me.Controls.Add(Me.lblOut1)
        Me.Controls.Add(Me.lblDesc17)
        Me.Controls.Add(Me.lblAdd2)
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
        Me.Name = "ucDFIGLASSCT"
        Me.Size = New System.Drawing.Size(480, 200)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
