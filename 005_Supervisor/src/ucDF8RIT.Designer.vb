<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDF8RIT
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
        Me.shpIN4 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN3 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN2 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN1 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpOUT1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpOUT2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpOUT3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpOUT4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpOUT5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpOUT6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.shpOUT8S = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpOUT7S = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpOUT6S = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpOUT5S = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpOUT4S = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpOUT3S = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpOUT1S = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpOUT2S = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpOUT8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpOUT7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpIN8 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN7 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN6 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN5 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpFrame = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpModule1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpModule2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.lblDesc22 = New System.Windows.Forms.Label
        Me.lblDesc21 = New System.Windows.Forms.Label
        Me.lblDesc20 = New System.Windows.Forms.Label
        Me.lblDesc19 = New System.Windows.Forms.Label
        Me.lblDesc18 = New System.Windows.Forms.Label
        Me.lblDesc17 = New System.Windows.Forms.Label
        Me.lblDesc6 = New System.Windows.Forms.Label
        Me.lblDesc5 = New System.Windows.Forms.Label
        Me.lblDesc4 = New System.Windows.Forms.Label
        Me.lblDesc3 = New System.Windows.Forms.Label
        Me.lblDesc2 = New System.Windows.Forms.Label
        Me.lblDesc1 = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblAdd = New System.Windows.Forms.Label
        Me.lblDesc7 = New System.Windows.Forms.Label
        Me.lblDesc8 = New System.Windows.Forms.Label
        Me.lblDesc23 = New System.Windows.Forms.Label
        Me.lblDesc24 = New System.Windows.Forms.Label
        Me.SuspendLayout()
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
        'shpOUT1
        '
        Me.shpOUT1.AccessibleDescription = "1"
        Me.shpOUT1.BackColor = System.Drawing.Color.Green
        Me.shpOUT1.CornerRadius = 3
        Me.shpOUT1.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT1.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT1.Location = New System.Drawing.Point(132, 28)
        Me.shpOUT1.Name = "shpOUT1"
        Me.shpOUT1.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT1.Tag = "OUT1"
        '
        'shpOUT2
        '
        Me.shpOUT2.AccessibleDescription = "2"
        Me.shpOUT2.BackColor = System.Drawing.Color.Green
        Me.shpOUT2.CornerRadius = 3
        Me.shpOUT2.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT2.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT2.Location = New System.Drawing.Point(132, 44)
        Me.shpOUT2.Name = "shpOUT2"
        Me.shpOUT2.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT2.Tag = "OUT2"
        '
        'shpOUT3
        '
        Me.shpOUT3.AccessibleDescription = "3"
        Me.shpOUT3.BackColor = System.Drawing.Color.Green
        Me.shpOUT3.CornerRadius = 3
        Me.shpOUT3.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT3.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT3.Location = New System.Drawing.Point(132, 60)
        Me.shpOUT3.Name = "shpVIRT3"
        Me.shpOUT3.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT3.Tag = "OUT3"
        '
        'shpOUT4
        '
        Me.shpOUT4.AccessibleDescription = "4"
        Me.shpOUT4.BackColor = System.Drawing.Color.Green
        Me.shpOUT4.CornerRadius = 3
        Me.shpOUT4.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT4.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT4.Location = New System.Drawing.Point(132, 76)
        Me.shpOUT4.Name = "shpOUT4"
        Me.shpOUT4.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT4.Tag = "OUT4"
        '
        'shpOUT5
        '
        Me.shpOUT5.AccessibleDescription = "5"
        Me.shpOUT5.BackColor = System.Drawing.Color.Green
        Me.shpOUT5.CornerRadius = 3
        Me.shpOUT5.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT5.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT5.Location = New System.Drawing.Point(132, 92)
        Me.shpOUT5.Name = "shpOUT5"
        Me.shpOUT5.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT5.Tag = "OUT5"
        '
        'shpOUT6
        '
        Me.shpOUT6.AccessibleDescription = "6"
        Me.shpOUT6.BackColor = System.Drawing.Color.Green
        Me.shpOUT6.CornerRadius = 3
        Me.shpOUT6.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT6.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT6.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT6.Location = New System.Drawing.Point(132, 108)
        Me.shpOUT6.Name = "shpOUT6"
        Me.shpOUT6.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT6.Tag = "OUT6"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpOUT8S, Me.shpOUT7S, Me.shpOUT6S, Me.shpOUT5S, Me.shpOUT4S, Me.shpOUT3S, Me.shpOUT1S, Me.shpOUT2S, Me.shpOUT8, Me.shpOUT7, Me.shpIN8, Me.shpIN7, Me.shpIN6, Me.shpIN5, Me.shpOUT6, Me.shpOUT5, Me.shpOUT4, Me.shpOUT3, Me.shpOUT2, Me.shpOUT1, Me.shpIN1, Me.shpIN2, Me.shpIN3, Me.shpIN4, Me.shpFrame, Me.shpModule1, Me.shpModule2})
        Me.ShapeContainer1.Size = New System.Drawing.Size(240, 200)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'shpOUT8S
        '
        Me.shpOUT8S.AccessibleDescription = "8"
        Me.shpOUT8S.BackColor = System.Drawing.Color.DimGray
        Me.shpOUT8S.FillColor = System.Drawing.Color.DimGray
        Me.shpOUT8S.FillGradientColor = System.Drawing.Color.LightSkyBlue
        Me.shpOUT8S.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.shpOUT8S.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT8S.Location = New System.Drawing.Point(132, 140)
        Me.shpOUT8S.Name = "shpOUT8S"
        Me.shpOUT8S.Size = New System.Drawing.Size(16, 12)
        Me.shpOUT8S.Tag = "OUT7"
        Me.shpOUT8S.Visible = False
        '
        'shpOUT7S
        '
        Me.shpOUT7S.AccessibleDescription = "7"
        Me.shpOUT7S.AccessibleName = ""
        Me.shpOUT7S.BackColor = System.Drawing.Color.DimGray
        Me.shpOUT7S.FillColor = System.Drawing.Color.DimGray
        Me.shpOUT7S.FillGradientColor = System.Drawing.Color.LightSkyBlue
        Me.shpOUT7S.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.shpOUT7S.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT7S.Location = New System.Drawing.Point(132, 128)
        Me.shpOUT7S.Name = "shpOUT7S"
        Me.shpOUT7S.Size = New System.Drawing.Size(16, 12)
        Me.shpOUT7S.Tag = "OUT7"
        Me.shpOUT7S.Visible = False
        '
        'shpOUT6S
        '
        Me.shpOUT6S.AccessibleDescription = "6"
        Me.shpOUT6S.BackColor = System.Drawing.Color.DimGray
        Me.shpOUT6S.FillColor = System.Drawing.Color.DimGray
        Me.shpOUT6S.FillGradientColor = System.Drawing.Color.LightSkyBlue
        Me.shpOUT6S.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.shpOUT6S.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT6S.Location = New System.Drawing.Point(132, 108)
        Me.shpOUT6S.Name = "shpOUT6S"
        Me.shpOUT6S.Size = New System.Drawing.Size(16, 12)
        Me.shpOUT6S.Tag = "OUT5"
        Me.shpOUT6S.Visible = False
        '
        'shpOUT5S
        '
        Me.shpOUT5S.AccessibleDescription = "5"
        Me.shpOUT5S.AccessibleName = ""
        Me.shpOUT5S.BackColor = System.Drawing.Color.DimGray
        Me.shpOUT5S.FillColor = System.Drawing.Color.DimGray
        Me.shpOUT5S.FillGradientColor = System.Drawing.Color.LightSkyBlue
        Me.shpOUT5S.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.shpOUT5S.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT5S.Location = New System.Drawing.Point(132, 96)
        Me.shpOUT5S.Name = "RectangleShape1"
        Me.shpOUT5S.Size = New System.Drawing.Size(16, 12)
        Me.shpOUT5S.Tag = "OUT5"
        Me.shpOUT5S.Visible = False
        '
        'shpOUT4S
        '
        Me.shpOUT4S.AccessibleDescription = "4"
        Me.shpOUT4S.BackColor = System.Drawing.Color.DimGray
        Me.shpOUT4S.FillColor = System.Drawing.Color.DimGray
        Me.shpOUT4S.FillGradientColor = System.Drawing.Color.LightSkyBlue
        Me.shpOUT4S.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.shpOUT4S.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT4S.Location = New System.Drawing.Point(132, 76)
        Me.shpOUT4S.Name = "shpOUT4S"
        Me.shpOUT4S.Size = New System.Drawing.Size(16, 12)
        Me.shpOUT4S.Tag = "OUT3"
        Me.shpOUT4S.Visible = False
        '
        'shpOUT3S
        '
        Me.shpOUT3S.AccessibleDescription = "3"
        Me.shpOUT3S.AccessibleName = ""
        Me.shpOUT3S.BackColor = System.Drawing.Color.DimGray
        Me.shpOUT3S.FillColor = System.Drawing.Color.DimGray
        Me.shpOUT3S.FillGradientColor = System.Drawing.Color.LightSkyBlue
        Me.shpOUT3S.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.shpOUT3S.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT3S.Location = New System.Drawing.Point(132, 64)
        Me.shpOUT3S.Name = "shpOUT3S"
        Me.shpOUT3S.Size = New System.Drawing.Size(16, 12)
        Me.shpOUT3S.Tag = "OUT3"
        Me.shpOUT3S.Visible = False
        '
        'shpOUT1S
        '
        Me.shpOUT1S.AccessibleDescription = "1"
        Me.shpOUT1S.AccessibleName = ""
        Me.shpOUT1S.BackColor = System.Drawing.Color.DimGray
        Me.shpOUT1S.FillColor = System.Drawing.Color.DimGray
        Me.shpOUT1S.FillGradientColor = System.Drawing.Color.LightSkyBlue
        Me.shpOUT1S.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.shpOUT1S.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT1S.Location = New System.Drawing.Point(132, 32)
        Me.shpOUT1S.Name = "RectangleShape2"
        Me.shpOUT1S.Size = New System.Drawing.Size(16, 12)
        Me.shpOUT1S.Tag = "OUT1"
        Me.shpOUT1S.Visible = False
        '
        'shpOUT2S
        '
        Me.shpOUT2S.AccessibleDescription = "2"
        Me.shpOUT2S.AccessibleName = ""
        Me.shpOUT2S.BackColor = System.Drawing.Color.DimGray
        Me.shpOUT2S.FillColor = System.Drawing.Color.DimGray
        Me.shpOUT2S.FillGradientColor = System.Drawing.Color.LightSkyBlue
        Me.shpOUT2S.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.shpOUT2S.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT2S.Location = New System.Drawing.Point(132, 44)
        Me.shpOUT2S.Name = "shpOUT2S"
        Me.shpOUT2S.Size = New System.Drawing.Size(16, 12)
        Me.shpOUT2S.Tag = "OUT1"
        Me.shpOUT2S.Visible = False
        '
        'shpOUT8
        '
        Me.shpOUT8.AccessibleDescription = "8"
        Me.shpOUT8.BackColor = System.Drawing.Color.Green
        Me.shpOUT8.CornerRadius = 3
        Me.shpOUT8.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT8.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT8.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT8.Location = New System.Drawing.Point(132, 140)
        Me.shpOUT8.Name = "shpOUT8"
        Me.shpOUT8.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT8.Tag = "OUT8"
        '
        'shpOUT7
        '
        Me.shpOUT7.AccessibleDescription = "7"
        Me.shpOUT7.BackColor = System.Drawing.Color.Green
        Me.shpOUT7.CornerRadius = 3
        Me.shpOUT7.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT7.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT7.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT7.Location = New System.Drawing.Point(132, 124)
        Me.shpOUT7.Name = "shpOUT7"
        Me.shpOUT7.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT7.Tag = "OUT7"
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
        'lblDesc22
        '
        Me.lblDesc22.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc22.Location = New System.Drawing.Point(162, 108)
        Me.lblDesc22.Name = "lblDesc22"
        Me.lblDesc22.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc22.TabIndex = 44
        Me.lblDesc22.Text = "OUT6"
        Me.lblDesc22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc21
        '
        Me.lblDesc21.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc21.Location = New System.Drawing.Point(162, 92)
        Me.lblDesc21.Name = "lblDesc21"
        Me.lblDesc21.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc21.TabIndex = 43
        Me.lblDesc21.Text = "OUT5"
        Me.lblDesc21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc20
        '
        Me.lblDesc20.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc20.Location = New System.Drawing.Point(162, 76)
        Me.lblDesc20.Name = "lblDesc20"
        Me.lblDesc20.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc20.TabIndex = 42
        Me.lblDesc20.Text = "OUT4"
        Me.lblDesc20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc19
        '
        Me.lblDesc19.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc19.Location = New System.Drawing.Point(162, 60)
        Me.lblDesc19.Name = "lblDesc19"
        Me.lblDesc19.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc19.TabIndex = 41
        Me.lblDesc19.Text = "OUT3"
        Me.lblDesc19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc18
        '
        Me.lblDesc18.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc18.Location = New System.Drawing.Point(162, 44)
        Me.lblDesc18.Name = "lblDesc18"
        Me.lblDesc18.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc18.TabIndex = 40
        Me.lblDesc18.Text = "OUT2"
        Me.lblDesc18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc17
        '
        Me.lblDesc17.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc17.Location = New System.Drawing.Point(162, 28)
        Me.lblDesc17.Name = "lblDesc17"
        Me.lblDesc17.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc17.TabIndex = 39
        Me.lblDesc17.Text = "OUT1"
        Me.lblDesc17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc6
        '
        Me.lblDesc6.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc6.Location = New System.Drawing.Point(42, 108)
        Me.lblDesc6.Name = "lblDesc6"
        Me.lblDesc6.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc6.TabIndex = 36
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
        Me.lblDesc5.TabIndex = 35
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
        Me.lblDesc4.TabIndex = 34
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
        Me.lblDesc3.TabIndex = 33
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
        Me.lblDesc2.TabIndex = 32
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
        Me.lblDesc1.TabIndex = 31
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
        Me.lblName.TabIndex = 30
        Me.lblName.Text = "DF8RIT"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAdd
        '
        Me.lblAdd.BackColor = System.Drawing.Color.White
        Me.lblAdd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd.Location = New System.Drawing.Point(4, 4)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(232, 16)
        Me.lblAdd.TabIndex = 29
        Me.lblAdd.Text = "1"
        Me.lblAdd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDesc7
        '
        Me.lblDesc7.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc7.Location = New System.Drawing.Point(42, 124)
        Me.lblDesc7.Name = "lblDesc7"
        Me.lblDesc7.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc7.TabIndex = 48
        Me.lblDesc7.Text = "IN7"
        Me.lblDesc7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc8
        '
        Me.lblDesc8.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc8.Location = New System.Drawing.Point(42, 140)
        Me.lblDesc8.Name = "lblDesc8"
        Me.lblDesc8.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc8.TabIndex = 49
        Me.lblDesc8.Text = "IN8"
        Me.lblDesc8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc23
        '
        Me.lblDesc23.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc23.Location = New System.Drawing.Point(162, 124)
        Me.lblDesc23.Name = "lblDesc23"
        Me.lblDesc23.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc23.TabIndex = 50
        Me.lblDesc23.Text = "OUT7"
        Me.lblDesc23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc24
        '
        Me.lblDesc24.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc24.Location = New System.Drawing.Point(162, 140)
        Me.lblDesc24.Name = "lblDesc24"
        Me.lblDesc24.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc24.TabIndex = 51
        Me.lblDesc24.Text = "OUT8"
        Me.lblDesc24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucDF8RIT
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.lblDesc24)
        Me.Controls.Add(Me.lblDesc23)
        Me.Controls.Add(Me.lblDesc8)
        Me.Controls.Add(Me.lblDesc7)
        Me.Controls.Add(Me.lblDesc22)
        Me.Controls.Add(Me.lblDesc21)
        Me.Controls.Add(Me.lblDesc20)
        Me.Controls.Add(Me.lblDesc19)
        Me.Controls.Add(Me.lblDesc18)
        Me.Controls.Add(Me.lblDesc17)
        Me.Controls.Add(Me.lblDesc6)
        Me.Controls.Add(Me.lblDesc5)
        Me.Controls.Add(Me.lblDesc4)
        Me.Controls.Add(Me.lblDesc3)
        Me.Controls.Add(Me.lblDesc2)
        Me.Controls.Add(Me.lblDesc1)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblAdd)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "ucDF8RIT"
        Me.Size = New System.Drawing.Size(240, 200)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents shpIN4 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN3 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpOUT1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents shpIN6 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN5 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents lblDesc22 As System.Windows.Forms.Label
    Friend WithEvents lblDesc21 As System.Windows.Forms.Label
    Friend WithEvents lblDesc20 As System.Windows.Forms.Label
    Friend WithEvents lblDesc19 As System.Windows.Forms.Label
    Friend WithEvents lblDesc18 As System.Windows.Forms.Label
    Friend WithEvents lblDesc17 As System.Windows.Forms.Label
    Friend WithEvents lblDesc6 As System.Windows.Forms.Label
    Friend WithEvents lblDesc5 As System.Windows.Forms.Label
    Friend WithEvents lblDesc4 As System.Windows.Forms.Label
    Friend WithEvents lblDesc3 As System.Windows.Forms.Label
    Friend WithEvents lblDesc2 As System.Windows.Forms.Label
    Friend WithEvents lblDesc1 As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents shpModule1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpFrame As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpIN8 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN7 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents lblDesc7 As System.Windows.Forms.Label
    Friend WithEvents lblDesc8 As System.Windows.Forms.Label
    Friend WithEvents shpOUT7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT8 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblDesc23 As System.Windows.Forms.Label
    Friend WithEvents lblDesc24 As System.Windows.Forms.Label
    Friend WithEvents shpOUT1S As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT2S As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT4S As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT3S As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT8S As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT7S As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT6S As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT5S As Microsoft.VisualBasic.PowerPacks.RectangleShape

End Class
