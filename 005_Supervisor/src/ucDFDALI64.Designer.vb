Partial Class ucDFDALI64
    Inherits System.Windows.Forms.UserControl

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla all'interno dell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.shpIN32 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN31 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN30 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN29 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN28 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN27 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN26 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN25 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN24 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN23 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN22 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN21 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN20 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN19 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN18 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN17 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN7 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN6 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN5 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN4 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN3 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN2 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN1 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpFrame = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpModule3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpModule2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpModule1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.lblDesc6 = New System.Windows.Forms.Label
        Me.lblDesc5 = New System.Windows.Forms.Label
        Me.lblDesc4 = New System.Windows.Forms.Label
        Me.lblDesc3 = New System.Windows.Forms.Label
        Me.lblDesc2 = New System.Windows.Forms.Label
        Me.lblDesc1 = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblAdd1 = New System.Windows.Forms.Label
        Me.chkIn1 = New System.Windows.Forms.CheckBox
        Me.lblIn1 = New System.Windows.Forms.Label
        Me.txtOut = New System.Windows.Forms.TextBox
        Me.lblDesc16 = New System.Windows.Forms.Label
        Me.lblOut2 = New System.Windows.Forms.Label
        Me.mnuPopup = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.smnuPopupHex = New System.Windows.Forms.ToolStripMenuItem
        Me.lblDesc15 = New System.Windows.Forms.Label
        Me.lblOut1 = New System.Windows.Forms.Label
        Me.lblDecHex = New System.Windows.Forms.Label
        Me.lblDesc7 = New System.Windows.Forms.Label
        Me.lblAdd2 = New System.Windows.Forms.Label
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
        Me.chkIn2 = New System.Windows.Forms.CheckBox
        Me.mnuPopup.SuspendLayout()
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpIN32, Me.shpIN31, Me.shpIN30, Me.shpIN29, Me.shpIN28, Me.shpIN27, Me.shpIN26, Me.shpIN25, Me.shpIN24, Me.shpIN23, Me.shpIN22, Me.shpIN21, Me.shpIN20, Me.shpIN19, Me.shpIN18, Me.shpIN17, Me.shpIN7, Me.shpIN6, Me.shpIN5, Me.shpIN4, Me.shpIN3, Me.shpIN2, Me.shpIN1, Me.shpFrame, Me.shpModule3, Me.shpModule2, Me.shpModule1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(480, 200)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'shpIN32
        '
        Me.shpIN32.AccessibleDescription = "16"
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
        Me.shpIN32.Visible = False
        '
        'shpIN31
        '
        Me.shpIN31.AccessibleDescription = "15"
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
        Me.shpIN31.Visible = False
        '
        'shpIN30
        '
        Me.shpIN30.AccessibleDescription = "14"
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
        Me.shpIN30.Visible = False
        '
        'shpIN29
        '
        Me.shpIN29.AccessibleDescription = "13"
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
        Me.shpIN29.Visible = False
        '
        'shpIN28
        '
        Me.shpIN28.AccessibleDescription = "12"
        Me.shpIN28.BackColor = System.Drawing.Color.Lime
        Me.shpIN28.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN28.FillColor = System.Drawing.Color.Black
        Me.shpIN28.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN28.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN28.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN28.Location = New System.Drawing.Point(372, 76)
        Me.shpIN28.Name = "shpIN28"
        Me.shpIN28.Size = New System.Drawing.Size(16, 16)
        Me.shpIN28.Tag = "IN12"
        Me.shpIN28.Visible = False
        '
        'shpIN27
        '
        Me.shpIN27.AccessibleDescription = "11"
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
        Me.shpIN27.Visible = False
        '
        'shpIN26
        '
        Me.shpIN26.AccessibleDescription = "10"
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
        Me.shpIN26.Visible = False
        '
        'shpIN25
        '
        Me.shpIN25.AccessibleDescription = "9"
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
        Me.shpIN25.Visible = False
        '
        'shpIN24
        '
        Me.shpIN24.AccessibleDescription = "8"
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
        Me.shpIN24.Visible = False
        '
        'shpIN23
        '
        Me.shpIN23.AccessibleDescription = "7"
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
        Me.shpIN23.Visible = False
        '
        'shpIN22
        '
        Me.shpIN22.AccessibleDescription = "6"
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
        Me.shpIN22.Visible = False
        '
        'shpIN21
        '
        Me.shpIN21.AccessibleDescription = "5"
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
        Me.shpIN21.Visible = False
        '
        'shpIN20
        '
        Me.shpIN20.AccessibleDescription = "4"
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
        Me.shpIN20.Visible = False
        '
        'shpIN19
        '
        Me.shpIN19.AccessibleDescription = "3"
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
        Me.shpIN19.Visible = False
        '
        'shpIN18
        '
        Me.shpIN18.AccessibleDescription = "2"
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
        Me.shpIN18.Visible = False
        '
        'shpIN17
        '
        Me.shpIN17.AccessibleDescription = "1"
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
        Me.shpIN17.Visible = False
        '
        'shpIN7
        '
        Me.shpIN7.AccessibleDescription = "10"
        Me.shpIN7.BackColor = System.Drawing.Color.Lime
        Me.shpIN7.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN7.FillColor = System.Drawing.Color.Black
        Me.shpIN7.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN7.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN7.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN7.Location = New System.Drawing.Point(12, 28)
        Me.shpIN7.Name = "shpIN7"
        Me.shpIN7.Size = New System.Drawing.Size(16, 16)
        Me.shpIN7.Tag = "IN1.10"
        Me.shpIN7.Visible = False
        '
        'shpIN6
        '
        Me.shpIN6.AccessibleDescription = "16"
        Me.shpIN6.BackColor = System.Drawing.Color.Lime
        Me.shpIN6.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN6.FillColor = System.Drawing.Color.Black
        Me.shpIN6.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN6.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN6.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN6.Location = New System.Drawing.Point(12, 124)
        Me.shpIN6.Name = "shpIN6"
        Me.shpIN6.Size = New System.Drawing.Size(16, 16)
        Me.shpIN6.Tag = "IN1.16"
        Me.shpIN6.Visible = False
        '
        'shpIN5
        '
        Me.shpIN5.AccessibleDescription = "15"
        Me.shpIN5.BackColor = System.Drawing.Color.Lime
        Me.shpIN5.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN5.FillColor = System.Drawing.Color.Black
        Me.shpIN5.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN5.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN5.Location = New System.Drawing.Point(12, 108)
        Me.shpIN5.Name = "shpIN5"
        Me.shpIN5.Size = New System.Drawing.Size(16, 16)
        Me.shpIN5.Tag = "IN1.15"
        Me.shpIN5.Visible = False
        '
        'shpIN4
        '
        Me.shpIN4.AccessibleDescription = "14"
        Me.shpIN4.BackColor = System.Drawing.Color.Lime
        Me.shpIN4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN4.FillColor = System.Drawing.Color.Black
        Me.shpIN4.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN4.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN4.Location = New System.Drawing.Point(12, 92)
        Me.shpIN4.Name = "shpIN4"
        Me.shpIN4.Size = New System.Drawing.Size(16, 16)
        Me.shpIN4.Tag = "IN1.14"
        Me.shpIN4.Visible = False
        '
        'shpIN3
        '
        Me.shpIN3.AccessibleDescription = "13"
        Me.shpIN3.BackColor = System.Drawing.Color.Lime
        Me.shpIN3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN3.FillColor = System.Drawing.Color.Black
        Me.shpIN3.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN3.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN3.Location = New System.Drawing.Point(12, 76)
        Me.shpIN3.Name = "shpIN3"
        Me.shpIN3.Size = New System.Drawing.Size(16, 16)
        Me.shpIN3.Tag = "IN1.13"
        Me.shpIN3.Visible = False
        '
        'shpIN2
        '
        Me.shpIN2.AccessibleDescription = "12"
        Me.shpIN2.BackColor = System.Drawing.Color.Lime
        Me.shpIN2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN2.FillColor = System.Drawing.Color.Black
        Me.shpIN2.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN2.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN2.Location = New System.Drawing.Point(12, 60)
        Me.shpIN2.Name = "shpIN2"
        Me.shpIN2.Size = New System.Drawing.Size(16, 16)
        Me.shpIN2.Tag = "IN1.12"
        Me.shpIN2.Visible = False
        '
        'shpIN1
        '
        Me.shpIN1.AccessibleDescription = "11"
        Me.shpIN1.BackColor = System.Drawing.Color.Lime
        Me.shpIN1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN1.FillColor = System.Drawing.Color.Black
        Me.shpIN1.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN1.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN1.Location = New System.Drawing.Point(12, 44)
        Me.shpIN1.Name = "shpIN1"
        Me.shpIN1.Size = New System.Drawing.Size(16, 16)
        Me.shpIN1.Tag = "IN1.11"
        Me.shpIN1.Visible = False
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
        'shpModule3
        '
        Me.shpModule3.BackColor = System.Drawing.Color.Green
        Me.shpModule3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule3.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule3.BorderWidth = 2
        Me.shpModule3.Location = New System.Drawing.Point(240, 0)
        Me.shpModule3.Name = "shpModule3"
        Me.shpModule3.Size = New System.Drawing.Size(240, 200)
        Me.shpModule3.Visible = False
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
        Me.shpModule1.Visible = False
        '
        'lblDesc6
        '
        Me.lblDesc6.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc6.Location = New System.Drawing.Point(42, 124)
        Me.lblDesc6.Name = "lblDesc6"
        Me.lblDesc6.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc6.TabIndex = 239
        Me.lblDesc6.Text = "Short Circuit"
        Me.lblDesc6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc6.Visible = False
        '
        'lblDesc5
        '
        Me.lblDesc5.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc5.Location = New System.Drawing.Point(42, 108)
        Me.lblDesc5.Name = "lblDesc5"
        Me.lblDesc5.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc5.TabIndex = 238
        Me.lblDesc5.Text = "NO Load"
        Me.lblDesc5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc5.Visible = False
        '
        'lblDesc4
        '
        Me.lblDesc4.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc4.Location = New System.Drawing.Point(42, 92)
        Me.lblDesc4.Name = "lblDesc4"
        Me.lblDesc4.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc4.TabIndex = 237
        Me.lblDesc4.Text = "LAMP Fail"
        Me.lblDesc4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc4.Visible = False
        '
        'lblDesc3
        '
        Me.lblDesc3.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc3.Location = New System.Drawing.Point(42, 76)
        Me.lblDesc3.Name = "lblDesc3"
        Me.lblDesc3.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc3.TabIndex = 236
        Me.lblDesc3.Text = "BTN"
        Me.lblDesc3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc3.Visible = False
        '
        'lblDesc2
        '
        Me.lblDesc2.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc2.Location = New System.Drawing.Point(42, 60)
        Me.lblDesc2.Name = "lblDesc2"
        Me.lblDesc2.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc2.TabIndex = 235
        Me.lblDesc2.Text = "DALI PW Fail"
        Me.lblDesc2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc2.Visible = False
        '
        'lblDesc1
        '
        Me.lblDesc1.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc1.Location = New System.Drawing.Point(42, 44)
        Me.lblDesc1.Name = "lblDesc1"
        Me.lblDesc1.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc1.TabIndex = 234
        Me.lblDesc1.Text = "NO Polling"
        Me.lblDesc1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc1.Visible = False
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.White
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(4, 180)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(472, 16)
        Me.lblName.TabIndex = 233
        Me.lblName.Text = "DFDALI64"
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
        Me.lblAdd1.TabIndex = 232
        Me.lblAdd1.Text = "1"
        Me.lblAdd1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkIn1
        '
        Me.chkIn1.BackColor = System.Drawing.Color.White
        Me.chkIn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIn1.Location = New System.Drawing.Point(8, 6)
        Me.chkIn1.Name = "chkIn1"
        Me.chkIn1.Size = New System.Drawing.Size(34, 14)
        Me.chkIn1.TabIndex = 266
        Me.chkIn1.Text = "IN"
        Me.chkIn1.UseVisualStyleBackColor = False
        '
        'lblIn1
        '
        Me.lblIn1.AccessibleName = "IN1"
        Me.lblIn1.BackColor = System.Drawing.Color.White
        Me.lblIn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIn1.ForeColor = System.Drawing.Color.Black
        Me.lblIn1.Location = New System.Drawing.Point(4, 156)
        Me.lblIn1.Name = "lblIn1"
        Me.lblIn1.Size = New System.Drawing.Size(32, 14)
        Me.lblIn1.TabIndex = 267
        Me.lblIn1.Tag = "1"
        Me.lblIn1.Text = "0"
        Me.lblIn1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblIn1.Visible = False
        '
        'txtOut
        '
        Me.txtOut.BackColor = System.Drawing.Color.Yellow
        Me.txtOut.Location = New System.Drawing.Point(162, 150)
        Me.txtOut.MaxLength = 3
        Me.txtOut.Name = "txtOut"
        Me.txtOut.Size = New System.Drawing.Size(52, 20)
        Me.txtOut.TabIndex = 275
        Me.txtOut.Visible = False
        '
        'lblDesc16
        '
        Me.lblDesc16.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc16.Location = New System.Drawing.Point(162, 39)
        Me.lblDesc16.Name = "lblDesc16"
        Me.lblDesc16.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc16.TabIndex = 274
        Me.lblDesc16.Text = "Function"
        Me.lblDesc16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOut2
        '
        Me.lblOut2.AccessibleDescription = "2"
        Me.lblOut2.AccessibleName = "OUT1"
        Me.lblOut2.BackColor = System.Drawing.Color.White
        Me.lblOut2.ContextMenuStrip = Me.mnuPopup
        Me.lblOut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOut2.ForeColor = System.Drawing.Color.Black
        Me.lblOut2.Location = New System.Drawing.Point(124, 39)
        Me.lblOut2.Name = "lblOut2"
        Me.lblOut2.Size = New System.Drawing.Size(32, 14)
        Me.lblOut2.TabIndex = 273
        Me.lblOut2.Tag = "1"
        Me.lblOut2.Text = "0"
        Me.lblOut2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mnuPopup
        '
        Me.mnuPopup.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuPopupHex})
        Me.mnuPopup.Name = "mnuPopup"
        Me.mnuPopup.ShowCheckMargin = True
        Me.mnuPopup.ShowImageMargin = False
        Me.mnuPopup.Size = New System.Drawing.Size(143, 26)
        '
        'smnuPopupHex
        '
        Me.smnuPopupHex.Name = "smnuPopupHex"
        Me.smnuPopupHex.Size = New System.Drawing.Size(142, 22)
        Me.smnuPopupHex.Text = "Hexadecimal"
        '
        'lblDesc15
        '
        Me.lblDesc15.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc15.Location = New System.Drawing.Point(162, 23)
        Me.lblDesc15.Name = "lblDesc15"
        Me.lblDesc15.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc15.TabIndex = 272
        Me.lblDesc15.Text = "Destination"
        Me.lblDesc15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOut1
        '
        Me.lblOut1.AccessibleDescription = "1"
        Me.lblOut1.AccessibleName = "OUT1"
        Me.lblOut1.BackColor = System.Drawing.Color.White
        Me.lblOut1.ContextMenuStrip = Me.mnuPopup
        Me.lblOut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOut1.ForeColor = System.Drawing.Color.Black
        Me.lblOut1.Location = New System.Drawing.Point(124, 23)
        Me.lblOut1.Name = "lblOut1"
        Me.lblOut1.Size = New System.Drawing.Size(32, 14)
        Me.lblOut1.TabIndex = 271
        Me.lblOut1.Tag = "1"
        Me.lblOut1.Text = "0"
        Me.lblOut1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDecHex
        '
        Me.lblDecHex.ContextMenuStrip = Me.mnuPopup
        Me.lblDecHex.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDecHex.Location = New System.Drawing.Point(124, 165)
        Me.lblDecHex.Name = "lblDecHex"
        Me.lblDecHex.Size = New System.Drawing.Size(32, 14)
        Me.lblDecHex.TabIndex = 290
        Me.lblDecHex.Text = "DEC"
        Me.lblDecHex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDesc7
        '
        Me.lblDesc7.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc7.Location = New System.Drawing.Point(42, 28)
        Me.lblDesc7.Name = "lblDesc7"
        Me.lblDesc7.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc7.TabIndex = 291
        Me.lblDesc7.Text = "Lamp ON"
        Me.lblDesc7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc7.Visible = False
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
        Me.lblAdd2.TabIndex = 292
        Me.lblAdd2.Text = "2"
        Me.lblAdd2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDesc32
        '
        Me.lblDesc32.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc32.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc32.Location = New System.Drawing.Point(402, 140)
        Me.lblDesc32.Name = "lblDesc32"
        Me.lblDesc32.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc32.TabIndex = 308
        Me.lblDesc32.Text = "Lamp ON G16"
        Me.lblDesc32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc32.Visible = False
        '
        'lblDesc31
        '
        Me.lblDesc31.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc31.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc31.Location = New System.Drawing.Point(402, 124)
        Me.lblDesc31.Name = "lblDesc31"
        Me.lblDesc31.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc31.TabIndex = 307
        Me.lblDesc31.Text = "Lamp ON G15"
        Me.lblDesc31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc31.Visible = False
        '
        'lblDesc30
        '
        Me.lblDesc30.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc30.Location = New System.Drawing.Point(402, 108)
        Me.lblDesc30.Name = "lblDesc30"
        Me.lblDesc30.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc30.TabIndex = 306
        Me.lblDesc30.Text = "Lamp ON G14"
        Me.lblDesc30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc30.Visible = False
        '
        'lblDesc29
        '
        Me.lblDesc29.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc29.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc29.Location = New System.Drawing.Point(402, 92)
        Me.lblDesc29.Name = "lblDesc29"
        Me.lblDesc29.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc29.TabIndex = 305
        Me.lblDesc29.Text = "Lamp ON G13"
        Me.lblDesc29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc29.Visible = False
        '
        'lblDesc28
        '
        Me.lblDesc28.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc28.Location = New System.Drawing.Point(402, 76)
        Me.lblDesc28.Name = "lblDesc28"
        Me.lblDesc28.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc28.TabIndex = 304
        Me.lblDesc28.Text = "Lamp ON G12"
        Me.lblDesc28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc28.Visible = False
        '
        'lblDesc27
        '
        Me.lblDesc27.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc27.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc27.Location = New System.Drawing.Point(402, 60)
        Me.lblDesc27.Name = "lblDesc27"
        Me.lblDesc27.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc27.TabIndex = 303
        Me.lblDesc27.Text = "Lamp ON G11"
        Me.lblDesc27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc27.Visible = False
        '
        'lblDesc26
        '
        Me.lblDesc26.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc26.Location = New System.Drawing.Point(402, 44)
        Me.lblDesc26.Name = "lblDesc26"
        Me.lblDesc26.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc26.TabIndex = 302
        Me.lblDesc26.Text = "Lamp ON G10"
        Me.lblDesc26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc26.Visible = False
        '
        'lblDesc25
        '
        Me.lblDesc25.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc25.Location = New System.Drawing.Point(402, 28)
        Me.lblDesc25.Name = "lblDesc25"
        Me.lblDesc25.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc25.TabIndex = 301
        Me.lblDesc25.Text = "Lamp ON G9"
        Me.lblDesc25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc25.Visible = False
        '
        'lblDesc24
        '
        Me.lblDesc24.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc24.Location = New System.Drawing.Point(282, 140)
        Me.lblDesc24.Name = "lblDesc24"
        Me.lblDesc24.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc24.TabIndex = 300
        Me.lblDesc24.Text = "Lamp ON G8"
        Me.lblDesc24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc24.Visible = False
        '
        'lblDesc23
        '
        Me.lblDesc23.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc23.Location = New System.Drawing.Point(282, 124)
        Me.lblDesc23.Name = "lblDesc23"
        Me.lblDesc23.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc23.TabIndex = 299
        Me.lblDesc23.Text = "Lamp ON G7"
        Me.lblDesc23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc23.Visible = False
        '
        'lblDesc22
        '
        Me.lblDesc22.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc22.Location = New System.Drawing.Point(282, 108)
        Me.lblDesc22.Name = "lblDesc22"
        Me.lblDesc22.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc22.TabIndex = 298
        Me.lblDesc22.Text = "Lamp ON G6"
        Me.lblDesc22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc22.Visible = False
        '
        'lblDesc21
        '
        Me.lblDesc21.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc21.Location = New System.Drawing.Point(282, 92)
        Me.lblDesc21.Name = "lblDesc21"
        Me.lblDesc21.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc21.TabIndex = 297
        Me.lblDesc21.Text = "Lamp ON G5"
        Me.lblDesc21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc21.Visible = False
        '
        'lblDesc20
        '
        Me.lblDesc20.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc20.Location = New System.Drawing.Point(282, 76)
        Me.lblDesc20.Name = "lblDesc20"
        Me.lblDesc20.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc20.TabIndex = 296
        Me.lblDesc20.Text = "Lamp ON G4"
        Me.lblDesc20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc20.Visible = False
        '
        'lblDesc19
        '
        Me.lblDesc19.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc19.Location = New System.Drawing.Point(282, 60)
        Me.lblDesc19.Name = "lblDesc19"
        Me.lblDesc19.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc19.TabIndex = 295
        Me.lblDesc19.Text = "Lamp ON G3"
        Me.lblDesc19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc19.Visible = False
        '
        'lblDesc18
        '
        Me.lblDesc18.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc18.Location = New System.Drawing.Point(282, 44)
        Me.lblDesc18.Name = "lblDesc18"
        Me.lblDesc18.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc18.TabIndex = 294
        Me.lblDesc18.Text = "Lamp ON G2"
        Me.lblDesc18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc18.Visible = False
        '
        'lblDesc17
        '
        Me.lblDesc17.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc17.Location = New System.Drawing.Point(282, 28)
        Me.lblDesc17.Name = "lblDesc17"
        Me.lblDesc17.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc17.TabIndex = 293
        Me.lblDesc17.Text = "Lamp ON G1"
        Me.lblDesc17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc17.Visible = False
        '
        'chkIn2
        '
        Me.chkIn2.BackColor = System.Drawing.Color.White
        Me.chkIn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIn2.Location = New System.Drawing.Point(8, 182)
        Me.chkIn2.Name = "chkIn2"
        Me.chkIn2.Size = New System.Drawing.Size(45, 14)
        Me.chkIn2.TabIndex = 309
        Me.chkIn2.Text = "IN+1"
        Me.chkIn2.UseVisualStyleBackColor = False
        '
        'ucDFDALI64
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.chkIn2)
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
        Me.Controls.Add(Me.lblAdd2)
        Me.Controls.Add(Me.lblDesc7)
        Me.Controls.Add(Me.lblDecHex)
        Me.Controls.Add(Me.txtOut)
        Me.Controls.Add(Me.lblDesc16)
        Me.Controls.Add(Me.lblOut2)
        Me.Controls.Add(Me.lblDesc15)
        Me.Controls.Add(Me.lblOut1)
        Me.Controls.Add(Me.lblIn1)
        Me.Controls.Add(Me.chkIn1)
        Me.Controls.Add(Me.lblDesc6)
        Me.Controls.Add(Me.lblDesc5)
        Me.Controls.Add(Me.lblDesc4)
        Me.Controls.Add(Me.lblDesc3)
        Me.Controls.Add(Me.lblDesc2)
        Me.Controls.Add(Me.lblDesc1)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblAdd1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "ucDFDALI64"
        Me.Size = New System.Drawing.Size(480, 200)
        Me.mnuPopup.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
