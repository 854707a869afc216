<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDF4RI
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
        Me.shpIN4 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN3 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpOUT1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpOUT2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpOUT3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpOUT4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpVIRT4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpOUT4S = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpOUT3S = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpOUT1S = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpOUT2S = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpFrame = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.lblDesc20 = New System.Windows.Forms.Label()
        Me.lblDesc19 = New System.Windows.Forms.Label()
        Me.lblDesc18 = New System.Windows.Forms.Label()
        Me.lblDesc17 = New System.Windows.Forms.Label()
        Me.lblDesc4 = New System.Windows.Forms.Label()
        Me.lblDesc3 = New System.Windows.Forms.Label()
        Me.lblDesc2 = New System.Windows.Forms.Label()
        Me.lblDesc1 = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblAdd = New System.Windows.Forms.Label()
        Me.chkIn = New System.Windows.Forms.CheckBox()
        Me.lblDesc24 = New System.Windows.Forms.Label()
        Me.lblDesc23 = New System.Windows.Forms.Label()
        Me.lblDesc22 = New System.Windows.Forms.Label()
        Me.lblDesc21 = New System.Windows.Forms.Label()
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
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpVIRT4, Me.shpVIRT3, Me.shpVIRT2, Me.shpVIRT1, Me.shpOUT4S, Me.shpOUT3S, Me.shpOUT1S, Me.shpOUT2S, Me.shpOUT4, Me.shpOUT3, Me.shpOUT2, Me.shpOUT1, Me.shpIN1, Me.shpIN2, Me.shpIN3, Me.shpIN4, Me.shpFrame, Me.shpModule1, Me.shpModule2})
        Me.ShapeContainer1.Size = New System.Drawing.Size(240, 200)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'shpVIRT4
        '
        Me.shpVIRT4.AccessibleDescription = "8"
        Me.shpVIRT4.BackColor = System.Drawing.Color.Green
        Me.shpVIRT4.CornerRadius = 3
        Me.shpVIRT4.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT4.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpVIRT4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT4.Location = New System.Drawing.Point(132, 140)
        Me.shpVIRT4.Name = "shpVIRT4"
        Me.shpVIRT4.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT4.Tag = "VIRT8"
        '
        'shpVIRT3
        '
        Me.shpVIRT3.AccessibleDescription = "7"
        Me.shpVIRT3.BackColor = System.Drawing.Color.Green
        Me.shpVIRT3.CornerRadius = 3
        Me.shpVIRT3.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT3.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpVIRT3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT3.Location = New System.Drawing.Point(132, 124)
        Me.shpVIRT3.Name = "shpVIRT3"
        Me.shpVIRT3.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT3.Tag = "VIRT7"
        '
        'shpVIRT2
        '
        Me.shpVIRT2.AccessibleDescription = "6"
        Me.shpVIRT2.BackColor = System.Drawing.Color.Green
        Me.shpVIRT2.CornerRadius = 3
        Me.shpVIRT2.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT2.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpVIRT2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT2.Location = New System.Drawing.Point(132, 108)
        Me.shpVIRT2.Name = "shpVIRT2"
        Me.shpVIRT2.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT2.Tag = "VIRT6"
        '
        'shpVIRT1
        '
        Me.shpVIRT1.AccessibleDescription = "5"
        Me.shpVIRT1.BackColor = System.Drawing.Color.Green
        Me.shpVIRT1.CornerRadius = 3
        Me.shpVIRT1.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT1.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpVIRT1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT1.Location = New System.Drawing.Point(132, 92)
        Me.shpVIRT1.Name = "shpVIRT1"
        Me.shpVIRT1.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT1.Tag = "VIRT5"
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
        Me.lblName.Text = "DF4RI"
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
        'chkIn
        '
        Me.chkIn.BackColor = System.Drawing.Color.White
        Me.chkIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIn.Location = New System.Drawing.Point(8, 6)
        Me.chkIn.Name = "chkIn"
        Me.chkIn.Size = New System.Drawing.Size(34, 14)
        Me.chkIn.TabIndex = 268
        Me.chkIn.Text = "IN"
        Me.chkIn.UseVisualStyleBackColor = False
        '
        'lblDesc24
        '
        Me.lblDesc24.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc24.Location = New System.Drawing.Point(161, 140)
        Me.lblDesc24.Name = "lblDesc24"
        Me.lblDesc24.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc24.TabIndex = 272
        Me.lblDesc24.Text = "VIRT4"
        Me.lblDesc24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc23
        '
        Me.lblDesc23.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc23.Location = New System.Drawing.Point(161, 124)
        Me.lblDesc23.Name = "lblDesc23"
        Me.lblDesc23.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc23.TabIndex = 271
        Me.lblDesc23.Text = "VIRT3"
        Me.lblDesc23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc22
        '
        Me.lblDesc22.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc22.Location = New System.Drawing.Point(161, 108)
        Me.lblDesc22.Name = "lblDesc22"
        Me.lblDesc22.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc22.TabIndex = 270
        Me.lblDesc22.Text = "VIRT2"
        Me.lblDesc22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc21
        '
        Me.lblDesc21.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc21.Location = New System.Drawing.Point(161, 92)
        Me.lblDesc21.Name = "lblDesc21"
        Me.lblDesc21.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc21.TabIndex = 269
        Me.lblDesc21.Text = "VIRT1"
        Me.lblDesc21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucDF4RI
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.lblDesc24)
        Me.Controls.Add(Me.lblDesc23)
        Me.Controls.Add(Me.lblDesc22)
        Me.Controls.Add(Me.lblDesc21)
        Me.Controls.Add(Me.chkIn)
        Me.Controls.Add(Me.lblDesc20)
        Me.Controls.Add(Me.lblDesc19)
        Me.Controls.Add(Me.lblDesc18)
        Me.Controls.Add(Me.lblDesc17)
        Me.Controls.Add(Me.lblDesc4)
        Me.Controls.Add(Me.lblDesc3)
        Me.Controls.Add(Me.lblDesc2)
        Me.Controls.Add(Me.lblDesc1)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblAdd)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "ucDF4RI"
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
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lblDesc20 As System.Windows.Forms.Label
    Friend WithEvents lblDesc19 As System.Windows.Forms.Label
    Friend WithEvents lblDesc18 As System.Windows.Forms.Label
    Friend WithEvents lblDesc17 As System.Windows.Forms.Label
    Friend WithEvents lblDesc4 As System.Windows.Forms.Label
    Friend WithEvents lblDesc3 As System.Windows.Forms.Label
    Friend WithEvents lblDesc2 As System.Windows.Forms.Label
    Friend WithEvents lblDesc1 As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents shpModule1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpFrame As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT1S As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT2S As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT4S As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT3S As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents chkIn As System.Windows.Forms.CheckBox
    Friend WithEvents shpVIRT4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblDesc24 As System.Windows.Forms.Label
    Friend WithEvents lblDesc23 As System.Windows.Forms.Label
    Friend WithEvents lblDesc22 As System.Windows.Forms.Label
    Friend WithEvents lblDesc21 As System.Windows.Forms.Label

End Class
