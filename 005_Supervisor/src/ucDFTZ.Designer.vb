<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDFTZ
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
      Me.shpIN1 = New Microsoft.VisualBasic.PowerPacks.OvalShape
      Me.shpIN2 = New Microsoft.VisualBasic.PowerPacks.OvalShape
      Me.shpIN8 = New Microsoft.VisualBasic.PowerPacks.OvalShape
      Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
      Me.shpIN17 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
      Me.shpBulb17 = New Microsoft.VisualBasic.PowerPacks.OvalShape
      Me.shpVIRT15 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
      Me.shpVIRT12 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
      Me.shpVIRT10 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
      Me.shpVIRT9 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
      Me.shpScale17 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
      Me.shpFrame = New Microsoft.VisualBasic.PowerPacks.RectangleShape
      Me.shpModule5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
      Me.shpModule6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
      Me.shpModule7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
      Me.shpModule8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
      Me.shpModule9 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
      Me.shpModule4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
      Me.shpModule3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
      Me.shpModule2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
      Me.shpModule1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
      Me.lblAdd2 = New System.Windows.Forms.Label
      Me.lblDesc15 = New System.Windows.Forms.Label
      Me.lblDesc12 = New System.Windows.Forms.Label
      Me.lblDesc10 = New System.Windows.Forms.Label
      Me.lblDesc9 = New System.Windows.Forms.Label
      Me.lblDesc8 = New System.Windows.Forms.Label
      Me.lblDesc2 = New System.Windows.Forms.Label
      Me.lblDesc1 = New System.Windows.Forms.Label
      Me.lblName = New System.Windows.Forms.Label
      Me.lblAdd1 = New System.Windows.Forms.Label
      Me.lblDesc17 = New System.Windows.Forms.Label
      Me.lblOut1 = New System.Windows.Forms.Label
      Me.lblIn1 = New System.Windows.Forms.Label
      Me.lblDesc20 = New System.Windows.Forms.Label
      Me.lblDesc19 = New System.Windows.Forms.Label
      Me.lblDesc18 = New System.Windows.Forms.Label
      Me.lblOut2 = New System.Windows.Forms.Label
      Me.lblOut3 = New System.Windows.Forms.Label
      Me.lblAdd3 = New System.Windows.Forms.Label
      Me.txtOut = New System.Windows.Forms.TextBox
      Me.txtIn = New System.Windows.Forms.TextBox
      Me.lblIn2 = New System.Windows.Forms.Label
      Me.lblDesc22 = New System.Windows.Forms.Label
      Me.SuspendLayout()
      '
      'shpIN1
      '
      Me.shpIN1.AccessibleDescription = "1"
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
      'shpIN2
      '
      Me.shpIN2.AccessibleDescription = "2"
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
      'shpIN8
      '
      Me.shpIN8.AccessibleDescription = "8"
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
      'ShapeContainer1
      '
      Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
      Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
      Me.ShapeContainer1.Name = "ShapeContainer1"
      Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpIN17, Me.shpBulb17, Me.shpVIRT15, Me.shpVIRT12, Me.shpVIRT10, Me.shpVIRT9, Me.shpIN8, Me.shpIN2, Me.shpIN1, Me.shpScale17, Me.shpFrame, Me.shpModule5, Me.shpModule6, Me.shpModule7, Me.shpModule8, Me.shpModule9, Me.shpModule4, Me.shpModule3, Me.shpModule2, Me.shpModule1})
      Me.ShapeContainer1.Size = New System.Drawing.Size(480, 200)
      Me.ShapeContainer1.TabIndex = 0
      Me.ShapeContainer1.TabStop = False
      '
      'shpIN17
      '
      Me.shpIN17.BackColor = System.Drawing.Color.Green
      Me.shpIN17.FillColor = System.Drawing.Color.Aqua
      Me.shpIN17.FillGradientColor = System.Drawing.SystemColors.ControlText
      Me.shpIN17.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Horizontal
      Me.shpIN17.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
      Me.shpIN17.Location = New System.Drawing.Point(256, 92)
      Me.shpIN17.Name = "shpIN17"
      Me.shpIN17.Size = New System.Drawing.Size(9, 48)
      Me.shpIN17.Tag = "T"
      '
      'shpBulb17
      '
      Me.shpBulb17.BackColor = System.Drawing.Color.Lime
      Me.shpBulb17.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
      Me.shpBulb17.FillColor = System.Drawing.Color.Aqua
      Me.shpBulb17.FillGradientColor = System.Drawing.Color.Black
      Me.shpBulb17.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Horizontal
      Me.shpBulb17.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
      Me.shpBulb17.Location = New System.Drawing.Point(252, 138)
      Me.shpBulb17.Name = "shpBulb17"
      Me.shpBulb17.Size = New System.Drawing.Size(16, 16)
      Me.shpBulb17.Tag = "T"
      '
      'shpVIRT15
      '
      Me.shpVIRT15.AccessibleDescription = "15"
      Me.shpVIRT15.BackColor = System.Drawing.Color.Green
      Me.shpVIRT15.CornerRadius = 1
      Me.shpVIRT15.FillGradientColor = System.Drawing.Color.Lime
      Me.shpVIRT15.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
      Me.shpVIRT15.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
      Me.shpVIRT15.Location = New System.Drawing.Point(132, 125)
      Me.shpVIRT15.Name = "shpVIRT15"
      Me.shpVIRT15.Size = New System.Drawing.Size(16, 16)
      Me.shpVIRT15.Tag = "I/O15"
      '
      'shpVIRT12
      '
      Me.shpVIRT12.AccessibleDescription = "12"
      Me.shpVIRT12.BackColor = System.Drawing.Color.Green
      Me.shpVIRT12.CornerRadius = 1
      Me.shpVIRT12.FillGradientColor = System.Drawing.Color.Lime
      Me.shpVIRT12.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
      Me.shpVIRT12.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
      Me.shpVIRT12.Location = New System.Drawing.Point(132, 76)
      Me.shpVIRT12.Name = "shpVIRT12"
      Me.shpVIRT12.Size = New System.Drawing.Size(16, 16)
      Me.shpVIRT12.Tag = "I/O12"
      '
      'shpVIRT10
      '
      Me.shpVIRT10.AccessibleDescription = "10"
      Me.shpVIRT10.BackColor = System.Drawing.Color.Green
      Me.shpVIRT10.CornerRadius = 1
      Me.shpVIRT10.FillGradientColor = System.Drawing.Color.Lime
      Me.shpVIRT10.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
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
      Me.shpVIRT9.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
      Me.shpVIRT9.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
      Me.shpVIRT9.Location = New System.Drawing.Point(132, 28)
      Me.shpVIRT9.Name = "shpVIRT9"
      Me.shpVIRT9.Size = New System.Drawing.Size(16, 16)
      Me.shpVIRT9.Tag = "I/O9"
      '
      'shpScale17
      '
      Me.shpScale17.BackColor = System.Drawing.Color.Green
      Me.shpScale17.FillColor = System.Drawing.Color.MediumBlue
      Me.shpScale17.FillGradientColor = System.Drawing.SystemColors.ControlText
      Me.shpScale17.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Horizontal
      Me.shpScale17.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
      Me.shpScale17.Location = New System.Drawing.Point(256, 60)
      Me.shpScale17.Name = "shpScale17"
      Me.shpScale17.Size = New System.Drawing.Size(9, 80)
      Me.shpScale17.Tag = "T"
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
      'shpModule5
      '
      Me.shpModule5.BackColor = System.Drawing.Color.Green
      Me.shpModule5.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
      Me.shpModule5.BorderColor = System.Drawing.Color.ForestGreen
      Me.shpModule5.BorderWidth = 2
      Me.shpModule5.Location = New System.Drawing.Point(360, 0)
      Me.shpModule5.Name = "shpModule5"
      Me.shpModule5.Size = New System.Drawing.Size(120, 70)
      '
      'shpModule6
      '
      Me.shpModule6.BackColor = System.Drawing.Color.Green
      Me.shpModule6.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
      Me.shpModule6.BorderColor = System.Drawing.Color.ForestGreen
      Me.shpModule6.BorderWidth = 2
      Me.shpModule6.Location = New System.Drawing.Point(360, 70)
      Me.shpModule6.Name = "shpModule6"
      Me.shpModule6.Size = New System.Drawing.Size(120, 60)
      '
      'shpModule7
      '
      Me.shpModule7.BackColor = System.Drawing.Color.Green
      Me.shpModule7.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
      Me.shpModule7.BorderColor = System.Drawing.Color.ForestGreen
      Me.shpModule7.BorderWidth = 2
      Me.shpModule7.Location = New System.Drawing.Point(360, 130)
      Me.shpModule7.Name = "shpModule7"
      Me.shpModule7.Size = New System.Drawing.Size(120, 70)
      '
      'shpModule8
      '
      Me.shpModule8.BackColor = System.Drawing.Color.Green
      Me.shpModule8.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
      Me.shpModule8.BorderColor = System.Drawing.Color.ForestGreen
      Me.shpModule8.BorderWidth = 2
      Me.shpModule8.Location = New System.Drawing.Point(240, 0)
      Me.shpModule8.Name = "shpModule8"
      Me.shpModule8.Size = New System.Drawing.Size(120, 160)
      '
      'shpModule9
      '
      Me.shpModule9.BackColor = System.Drawing.Color.Green
      Me.shpModule9.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
      Me.shpModule9.BorderColor = System.Drawing.Color.ForestGreen
      Me.shpModule9.BorderWidth = 2
      Me.shpModule9.Location = New System.Drawing.Point(240, 160)
      Me.shpModule9.Name = "shpModule9"
      Me.shpModule9.Size = New System.Drawing.Size(120, 40)
      '
      'shpModule4
      '
      Me.shpModule4.BackColor = System.Drawing.Color.Green
      Me.shpModule4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
      Me.shpModule4.BorderColor = System.Drawing.Color.ForestGreen
      Me.shpModule4.BorderWidth = 2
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
      'lblAdd2
      '
      Me.lblAdd2.BackColor = System.Drawing.Color.White
      Me.lblAdd2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
      Me.lblAdd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblAdd2.ForeColor = System.Drawing.SystemColors.ControlDark
      Me.lblAdd2.Location = New System.Drawing.Point(244, 4)
      Me.lblAdd2.Name = "lblAdd2"
      Me.lblAdd2.Size = New System.Drawing.Size(112, 16)
      Me.lblAdd2.TabIndex = 66
      Me.lblAdd2.Text = "2 - 3"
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
      Me.lblDesc15.TabIndex = 64
      Me.lblDesc15.Text = "Summer"
      Me.lblDesc15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'lblDesc12
      '
      Me.lblDesc12.BackColor = System.Drawing.Color.LightGray
      Me.lblDesc12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
      Me.lblDesc12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblDesc12.Location = New System.Drawing.Point(162, 76)
      Me.lblDesc12.Name = "lblDesc12"
      Me.lblDesc12.Size = New System.Drawing.Size(74, 14)
      Me.lblDesc12.TabIndex = 61
      Me.lblDesc12.Text = "OFF"
      Me.lblDesc12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'lblDesc10
      '
      Me.lblDesc10.BackColor = System.Drawing.Color.LightGray
      Me.lblDesc10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
      Me.lblDesc10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblDesc10.Location = New System.Drawing.Point(162, 44)
      Me.lblDesc10.Name = "lblDesc10"
      Me.lblDesc10.Size = New System.Drawing.Size(74, 14)
      Me.lblDesc10.TabIndex = 59
      Me.lblDesc10.Text = "SP = ECO"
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
      Me.lblDesc9.TabIndex = 58
      Me.lblDesc9.Text = "SP = COMF"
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
      Me.lblDesc8.TabIndex = 57
      Me.lblDesc8.Text = "Probe Fail"
      Me.lblDesc8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'lblDesc2
      '
      Me.lblDesc2.BackColor = System.Drawing.Color.LightGray
      Me.lblDesc2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
      Me.lblDesc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblDesc2.Location = New System.Drawing.Point(42, 44)
      Me.lblDesc2.Name = "lblDesc2"
      Me.lblDesc2.Size = New System.Drawing.Size(74, 14)
      Me.lblDesc2.TabIndex = 51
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
      Me.lblDesc1.TabIndex = 50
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
      Me.lblName.TabIndex = 49
      Me.lblName.Text = "DFTZ"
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
      Me.lblAdd1.TabIndex = 48
      Me.lblAdd1.Text = "1"
      Me.lblAdd1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'lblDesc17
      '
      Me.lblDesc17.BackColor = System.Drawing.Color.LightGray
      Me.lblDesc17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
      Me.lblDesc17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblDesc17.Location = New System.Drawing.Point(282, 40)
      Me.lblDesc17.Name = "lblDesc17"
      Me.lblDesc17.Size = New System.Drawing.Size(74, 14)
      Me.lblDesc17.TabIndex = 67
      Me.lblDesc17.Text = "°C T AMB"
      Me.lblDesc17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'lblOut1
      '
      Me.lblOut1.AccessibleDescription = "1"
      Me.lblOut1.AccessibleName = "OUT"
      Me.lblOut1.BackColor = System.Drawing.Color.White
      Me.lblOut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblOut1.ForeColor = System.Drawing.Color.Black
      Me.lblOut1.Location = New System.Drawing.Point(364, 39)
      Me.lblOut1.Name = "lblOut1"
      Me.lblOut1.Size = New System.Drawing.Size(32, 14)
      Me.lblOut1.TabIndex = 68
      Me.lblOut1.Tag = "SP COMF"
      Me.lblOut1.Text = "0.0"
      Me.lblOut1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      '
      'lblIn1
      '
      Me.lblIn1.AccessibleDescription = "1"
      Me.lblIn1.AccessibleName = "IN"
      Me.lblIn1.BackColor = System.Drawing.Color.White
      Me.lblIn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblIn1.ForeColor = System.Drawing.Color.Black
      Me.lblIn1.Location = New System.Drawing.Point(244, 40)
      Me.lblIn1.Name = "lblIn1"
      Me.lblIn1.Size = New System.Drawing.Size(32, 14)
      Me.lblIn1.TabIndex = 69
      Me.lblIn1.Tag = "T AMB"
      Me.lblIn1.Text = "0.0"
      Me.lblIn1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      '
      'lblDesc20
      '
      Me.lblDesc20.BackColor = System.Drawing.Color.LightGray
      Me.lblDesc20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
      Me.lblDesc20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblDesc20.Location = New System.Drawing.Point(402, 148)
      Me.lblDesc20.Name = "lblDesc20"
      Me.lblDesc20.Size = New System.Drawing.Size(74, 14)
      Me.lblDesc20.TabIndex = 72
      Me.lblDesc20.Text = "°C  SP LIMIT"
      Me.lblDesc20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'lblDesc19
      '
      Me.lblDesc19.BackColor = System.Drawing.Color.LightGray
      Me.lblDesc19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
      Me.lblDesc19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblDesc19.Location = New System.Drawing.Point(402, 94)
      Me.lblDesc19.Name = "lblDesc19"
      Me.lblDesc19.Size = New System.Drawing.Size(74, 14)
      Me.lblDesc19.TabIndex = 71
      Me.lblDesc19.Text = "°C  SP ECO"
      Me.lblDesc19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'lblDesc18
      '
      Me.lblDesc18.BackColor = System.Drawing.Color.LightGray
      Me.lblDesc18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
      Me.lblDesc18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblDesc18.Location = New System.Drawing.Point(402, 39)
      Me.lblDesc18.Name = "lblDesc18"
      Me.lblDesc18.Size = New System.Drawing.Size(74, 14)
      Me.lblDesc18.TabIndex = 70
      Me.lblDesc18.Text = "°C  SP COMF "
      Me.lblDesc18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'lblOut2
      '
      Me.lblOut2.AccessibleDescription = "2"
      Me.lblOut2.AccessibleName = "OUT"
      Me.lblOut2.BackColor = System.Drawing.Color.White
      Me.lblOut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblOut2.ForeColor = System.Drawing.Color.Black
      Me.lblOut2.Location = New System.Drawing.Point(364, 94)
      Me.lblOut2.Name = "lblOut2"
      Me.lblOut2.Size = New System.Drawing.Size(32, 14)
      Me.lblOut2.TabIndex = 74
      Me.lblOut2.Tag = "SP ECO"
      Me.lblOut2.Text = "0.0"
      Me.lblOut2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      '
      'lblOut3
      '
      Me.lblOut3.AccessibleDescription = "3"
      Me.lblOut3.AccessibleName = "OUT"
      Me.lblOut3.BackColor = System.Drawing.Color.White
      Me.lblOut3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblOut3.ForeColor = System.Drawing.Color.Black
      Me.lblOut3.Location = New System.Drawing.Point(364, 148)
      Me.lblOut3.Name = "lblOut3"
      Me.lblOut3.Size = New System.Drawing.Size(32, 14)
      Me.lblOut3.TabIndex = 75
      Me.lblOut3.Tag = "SP FROST"
      Me.lblOut3.Text = "0.0"
      Me.lblOut3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
      Me.lblAdd3.TabIndex = 77
      Me.lblAdd3.Text = "2 - 4"
      Me.lblAdd3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'txtOut
      '
      Me.txtOut.BackColor = System.Drawing.Color.Yellow
      Me.txtOut.Location = New System.Drawing.Point(291, 63)
      Me.txtOut.Name = "txtOut"
      Me.txtOut.Size = New System.Drawing.Size(52, 20)
      Me.txtOut.TabIndex = 84
      Me.txtOut.Visible = False
      '
      'txtIn
      '
      Me.txtIn.BackColor = System.Drawing.Color.Yellow
      Me.txtIn.Location = New System.Drawing.Point(291, 93)
      Me.txtIn.Name = "txtIn"
      Me.txtIn.Size = New System.Drawing.Size(52, 20)
      Me.txtIn.TabIndex = 85
      Me.txtIn.Visible = False
      '
      'lblIn2
      '
      Me.lblIn2.AccessibleDescription = "2"
      Me.lblIn2.AccessibleName = "IN"
      Me.lblIn2.BackColor = System.Drawing.Color.White
      Me.lblIn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblIn2.ForeColor = System.Drawing.Color.Black
      Me.lblIn2.Location = New System.Drawing.Point(244, 165)
      Me.lblIn2.Name = "lblIn2"
      Me.lblIn2.Size = New System.Drawing.Size(32, 14)
      Me.lblIn2.TabIndex = 78
      Me.lblIn2.Tag = "SP CURR"
      Me.lblIn2.Text = "0.0"
      Me.lblIn2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      '
      'lblDesc22
      '
      Me.lblDesc22.BackColor = System.Drawing.Color.LightGray
      Me.lblDesc22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
      Me.lblDesc22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblDesc22.Location = New System.Drawing.Point(282, 165)
      Me.lblDesc22.Name = "lblDesc22"
      Me.lblDesc22.Size = New System.Drawing.Size(74, 14)
      Me.lblDesc22.TabIndex = 79
      Me.lblDesc22.Tag = "SP CURR"
      Me.lblDesc22.Text = "°C SP CURR"
      Me.lblDesc22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'ucDFTZ
      '
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
      Me.Controls.Add(Me.txtIn)
      Me.Controls.Add(Me.txtOut)
      Me.Controls.Add(Me.lblAdd3)
      Me.Controls.Add(Me.lblOut3)
      Me.Controls.Add(Me.lblOut2)
      Me.Controls.Add(Me.lblDesc22)
      Me.Controls.Add(Me.lblDesc20)
      Me.Controls.Add(Me.lblDesc19)
      Me.Controls.Add(Me.lblDesc18)
      Me.Controls.Add(Me.lblIn2)
      Me.Controls.Add(Me.lblIn1)
      Me.Controls.Add(Me.lblOut1)
      Me.Controls.Add(Me.lblDesc17)
      Me.Controls.Add(Me.lblAdd2)
      Me.Controls.Add(Me.lblDesc15)
      Me.Controls.Add(Me.lblDesc12)
      Me.Controls.Add(Me.lblDesc10)
      Me.Controls.Add(Me.lblDesc9)
      Me.Controls.Add(Me.lblDesc8)
      Me.Controls.Add(Me.lblDesc2)
      Me.Controls.Add(Me.lblDesc1)
      Me.Controls.Add(Me.lblName)
      Me.Controls.Add(Me.lblAdd1)
      Me.Controls.Add(Me.ShapeContainer1)
      Me.Name = "ucDFTZ"
      Me.Size = New System.Drawing.Size(480, 200)
      Me.ResumeLayout(False)
      Me.PerformLayout()

  End Sub
    Friend WithEvents shpIN1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN8 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lblAdd2 As System.Windows.Forms.Label
    Friend WithEvents lblDesc15 As System.Windows.Forms.Label
    Friend WithEvents lblDesc12 As System.Windows.Forms.Label
    Friend WithEvents lblDesc10 As System.Windows.Forms.Label
    Friend WithEvents lblDesc9 As System.Windows.Forms.Label
    Friend WithEvents lblDesc8 As System.Windows.Forms.Label
    Friend WithEvents lblDesc2 As System.Windows.Forms.Label
    Friend WithEvents lblDesc1 As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblAdd1 As System.Windows.Forms.Label
    Friend WithEvents shpVIRT12 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT10 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT9 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT15 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpIN17 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpBulb17 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpScale17 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblDesc17 As System.Windows.Forms.Label
    Friend WithEvents lblOut1 As System.Windows.Forms.Label
    Friend WithEvents lblIn1 As System.Windows.Forms.Label
    Friend WithEvents lblDesc20 As System.Windows.Forms.Label
    Friend WithEvents lblDesc19 As System.Windows.Forms.Label
    Friend WithEvents lblDesc18 As System.Windows.Forms.Label
    Friend WithEvents lblOut2 As System.Windows.Forms.Label
    Friend WithEvents lblOut3 As System.Windows.Forms.Label
    Friend WithEvents lblAdd3 As System.Windows.Forms.Label
    Friend WithEvents txtOut As System.Windows.Forms.TextBox
    Friend WithEvents shpModule3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule8 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule9 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpFrame As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents txtIn As System.Windows.Forms.TextBox
    Friend WithEvents lblIn2 As System.Windows.Forms.Label
    Friend WithEvents lblDesc22 As System.Windows.Forms.Label

End Class
