<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDFPRO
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucDFPRO))
        Me.shpModule = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.shpKey10 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpKey23 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpKey2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpKey21 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpKey1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpKey0 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpKey20 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpKey18 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpKey14 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpKey7 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpKey12 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpKey8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpKey17 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpKey22 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpKey16 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpKey19 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpKey15 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpKey3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpKey4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpKey5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpKey6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.lblADBattery = New System.Windows.Forms.Label
        Me.lblADBus = New System.Windows.Forms.Label
        Me.lblVBus = New System.Windows.Forms.Label
        Me.lblADBusPeak = New System.Windows.Forms.Label
        Me.lblVBattery = New System.Windows.Forms.Label
        Me.pnlVUMeter = New System.Windows.Forms.Panel
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.linNeedle = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lblBus = New System.Windows.Forms.Label
        Me.lblBattery = New System.Windows.Forms.Label
        Me.lblVIn = New System.Windows.Forms.Label
        Me.txtVIn = New System.Windows.Forms.TextBox
        Me.pnlVUMeter.SuspendLayout()
        Me.SuspendLayout()
        '
        'shpModule
        '
        Me.shpModule.BackColor = System.Drawing.Color.LightGray
        Me.shpModule.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule.BorderColor = System.Drawing.Color.Black
        Me.shpModule.BorderWidth = 2
        Me.shpModule.Location = New System.Drawing.Point(0, 0)
        Me.shpModule.Name = "shpModule"
        Me.shpModule.Size = New System.Drawing.Size(240, 200)
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpKey10, Me.shpKey23, Me.shpKey2, Me.shpKey21, Me.shpKey1, Me.shpKey0, Me.shpKey20, Me.shpKey18, Me.shpKey14, Me.shpKey7, Me.shpKey12, Me.shpKey8, Me.shpKey17, Me.shpKey22, Me.shpKey16, Me.shpKey19, Me.shpKey15, Me.shpKey3, Me.shpKey4, Me.shpKey5, Me.shpKey6, Me.RectangleShape1, Me.shpModule})
        Me.ShapeContainer1.Size = New System.Drawing.Size(240, 200)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'shpKey10
        '
        Me.shpKey10.AccessibleDescription = "10"
        Me.shpKey10.BackColor = System.Drawing.Color.Blue
        Me.shpKey10.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpKey10.BorderColor = System.Drawing.Color.Blue
        Me.shpKey10.Location = New System.Drawing.Point(54, 62)
        Me.shpKey10.Name = "shpKey10"
        Me.shpKey10.Size = New System.Drawing.Size(20, 20)
        '
        'shpKey23
        '
        Me.shpKey23.AccessibleDescription = "23"
        Me.shpKey23.BackColor = System.Drawing.Color.LightGray
        Me.shpKey23.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpKey23.BorderColor = System.Drawing.Color.LightGray
        Me.shpKey23.Location = New System.Drawing.Point(48, 56)
        Me.shpKey23.Name = "shpKey23"
        Me.shpKey23.Size = New System.Drawing.Size(32, 32)
        '
        'shpKey2
        '
        Me.shpKey2.AccessibleDescription = "2"
        Me.shpKey2.AccessibleName = ""
        Me.shpKey2.BackColor = System.Drawing.Color.Blue
        Me.shpKey2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpKey2.BorderColor = System.Drawing.Color.Blue
        Me.shpKey2.CornerRadius = 2
        Me.shpKey2.Cursor = System.Windows.Forms.Cursors.Default
        Me.shpKey2.Location = New System.Drawing.Point(82, 172)
        Me.shpKey2.Name = "shpKey2"
        Me.shpKey2.Size = New System.Drawing.Size(24, 16)
        Me.shpKey2.Tag = ""
        '
        'shpKey21
        '
        Me.shpKey21.AccessibleDescription = "21"
        Me.shpKey21.AccessibleName = ""
        Me.shpKey21.BackColor = System.Drawing.Color.Blue
        Me.shpKey21.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpKey21.BorderColor = System.Drawing.Color.Blue
        Me.shpKey21.CornerRadius = 2
        Me.shpKey21.Cursor = System.Windows.Forms.Cursors.Default
        Me.shpKey21.Location = New System.Drawing.Point(52, 172)
        Me.shpKey21.Name = "shpKey21"
        Me.shpKey21.Size = New System.Drawing.Size(24, 16)
        Me.shpKey21.Tag = ""
        '
        'shpKey1
        '
        Me.shpKey1.AccessibleDescription = "1"
        Me.shpKey1.AccessibleName = ""
        Me.shpKey1.BackColor = System.Drawing.Color.Blue
        Me.shpKey1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpKey1.BorderColor = System.Drawing.Color.Blue
        Me.shpKey1.CornerRadius = 2
        Me.shpKey1.Cursor = System.Windows.Forms.Cursors.Default
        Me.shpKey1.Location = New System.Drawing.Point(82, 152)
        Me.shpKey1.Name = "shpKey1"
        Me.shpKey1.Size = New System.Drawing.Size(24, 16)
        Me.shpKey1.Tag = ""
        '
        'shpKey0
        '
        Me.shpKey0.AccessibleDescription = "0"
        Me.shpKey0.AccessibleName = ""
        Me.shpKey0.BackColor = System.Drawing.Color.Blue
        Me.shpKey0.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpKey0.BorderColor = System.Drawing.Color.Blue
        Me.shpKey0.CornerRadius = 2
        Me.shpKey0.Cursor = System.Windows.Forms.Cursors.Default
        Me.shpKey0.Location = New System.Drawing.Point(82, 132)
        Me.shpKey0.Name = "shpKey0"
        Me.shpKey0.Size = New System.Drawing.Size(24, 16)
        Me.shpKey0.Tag = ""
        '
        'shpKey20
        '
        Me.shpKey20.AccessibleDescription = "20"
        Me.shpKey20.AccessibleName = ""
        Me.shpKey20.BackColor = System.Drawing.Color.Blue
        Me.shpKey20.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpKey20.BorderColor = System.Drawing.Color.Blue
        Me.shpKey20.CornerRadius = 2
        Me.shpKey20.Cursor = System.Windows.Forms.Cursors.Default
        Me.shpKey20.Location = New System.Drawing.Point(82, 112)
        Me.shpKey20.Name = "shpKey20"
        Me.shpKey20.Size = New System.Drawing.Size(24, 16)
        Me.shpKey20.Tag = ""
        '
        'shpKey18
        '
        Me.shpKey18.AccessibleDescription = "18"
        Me.shpKey18.AccessibleName = ""
        Me.shpKey18.BackColor = System.Drawing.Color.Blue
        Me.shpKey18.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpKey18.BorderColor = System.Drawing.Color.Blue
        Me.shpKey18.CornerRadius = 2
        Me.shpKey18.Cursor = System.Windows.Forms.Cursors.Default
        Me.shpKey18.Location = New System.Drawing.Point(52, 112)
        Me.shpKey18.Name = "shpKey18"
        Me.shpKey18.Size = New System.Drawing.Size(24, 16)
        Me.shpKey18.Tag = ""
        '
        'shpKey14
        '
        Me.shpKey14.AccessibleDescription = "14"
        Me.shpKey14.AccessibleName = ""
        Me.shpKey14.BackColor = System.Drawing.Color.Blue
        Me.shpKey14.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpKey14.BorderColor = System.Drawing.Color.Blue
        Me.shpKey14.CornerRadius = 2
        Me.shpKey14.Cursor = System.Windows.Forms.Cursors.Default
        Me.shpKey14.Location = New System.Drawing.Point(22, 112)
        Me.shpKey14.Name = "shpKey14"
        Me.shpKey14.Size = New System.Drawing.Size(24, 16)
        Me.shpKey14.Tag = ""
        '
        'shpKey7
        '
        Me.shpKey7.AccessibleDescription = "7"
        Me.shpKey7.BackColor = System.Drawing.Color.Blue
        Me.shpKey7.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpKey7.BorderColor = System.Drawing.Color.Blue
        Me.shpKey7.FillColor = System.Drawing.Color.Blue
        Me.shpKey7.FillGradientColor = System.Drawing.Color.Blue
        Me.shpKey7.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Horizontal
        Me.shpKey7.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpKey7.Location = New System.Drawing.Point(34, 42)
        Me.shpKey7.Name = "shpKey7"
        Me.shpKey7.Size = New System.Drawing.Size(60, 60)
        '
        'shpKey12
        '
        Me.shpKey12.AccessibleDescription = "12"
        Me.shpKey12.AccessibleName = ""
        Me.shpKey12.BackColor = System.Drawing.Color.Blue
        Me.shpKey12.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpKey12.BorderColor = System.Drawing.Color.Blue
        Me.shpKey12.CornerRadius = 2
        Me.shpKey12.Location = New System.Drawing.Point(98, 65)
        Me.shpKey12.Name = "shpKey12"
        Me.shpKey12.Size = New System.Drawing.Size(24, 16)
        Me.shpKey12.Tag = ""
        '
        'shpKey8
        '
        Me.shpKey8.AccessibleDescription = "8"
        Me.shpKey8.AccessibleName = ""
        Me.shpKey8.BackColor = System.Drawing.Color.Blue
        Me.shpKey8.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpKey8.BorderColor = System.Drawing.Color.Blue
        Me.shpKey8.CornerRadius = 2
        Me.shpKey8.Location = New System.Drawing.Point(6, 65)
        Me.shpKey8.Name = "shpKey8"
        Me.shpKey8.Size = New System.Drawing.Size(24, 16)
        Me.shpKey8.Tag = ""
        '
        'shpKey17
        '
        Me.shpKey17.AccessibleDescription = "17"
        Me.shpKey17.AccessibleName = ""
        Me.shpKey17.BackColor = System.Drawing.Color.Blue
        Me.shpKey17.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpKey17.BorderColor = System.Drawing.Color.Blue
        Me.shpKey17.CornerRadius = 2
        Me.shpKey17.Location = New System.Drawing.Point(22, 172)
        Me.shpKey17.Name = "shpKey17"
        Me.shpKey17.Size = New System.Drawing.Size(24, 16)
        Me.shpKey17.Tag = ""
        '
        'shpKey22
        '
        Me.shpKey22.AccessibleDescription = "22"
        Me.shpKey22.AccessibleName = ""
        Me.shpKey22.BackColor = System.Drawing.Color.Blue
        Me.shpKey22.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpKey22.BorderColor = System.Drawing.Color.Blue
        Me.shpKey22.CornerRadius = 2
        Me.shpKey22.Location = New System.Drawing.Point(52, 152)
        Me.shpKey22.Name = "shpKey22"
        Me.shpKey22.Size = New System.Drawing.Size(24, 16)
        Me.shpKey22.Tag = ""
        '
        'shpKey16
        '
        Me.shpKey16.AccessibleDescription = "16"
        Me.shpKey16.AccessibleName = ""
        Me.shpKey16.BackColor = System.Drawing.Color.Blue
        Me.shpKey16.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpKey16.BorderColor = System.Drawing.Color.Blue
        Me.shpKey16.CornerRadius = 2
        Me.shpKey16.Location = New System.Drawing.Point(22, 152)
        Me.shpKey16.Name = "shpKey16"
        Me.shpKey16.Size = New System.Drawing.Size(24, 16)
        Me.shpKey16.Tag = ""
        '
        'shpKey19
        '
        Me.shpKey19.AccessibleDescription = "19"
        Me.shpKey19.AccessibleName = ""
        Me.shpKey19.BackColor = System.Drawing.Color.Blue
        Me.shpKey19.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpKey19.BorderColor = System.Drawing.Color.Blue
        Me.shpKey19.CornerRadius = 2
        Me.shpKey19.Location = New System.Drawing.Point(52, 132)
        Me.shpKey19.Name = "RectangleShape8"
        Me.shpKey19.Size = New System.Drawing.Size(24, 16)
        Me.shpKey19.Tag = ""
        '
        'shpKey15
        '
        Me.shpKey15.AccessibleDescription = "15"
        Me.shpKey15.AccessibleName = ""
        Me.shpKey15.BackColor = System.Drawing.Color.Blue
        Me.shpKey15.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpKey15.BorderColor = System.Drawing.Color.Blue
        Me.shpKey15.CornerRadius = 2
        Me.shpKey15.Location = New System.Drawing.Point(22, 132)
        Me.shpKey15.Name = "shpKey15"
        Me.shpKey15.Size = New System.Drawing.Size(24, 16)
        Me.shpKey15.Tag = ""
        '
        'shpKey3
        '
        Me.shpKey3.AccessibleDescription = "3"
        Me.shpKey3.AccessibleName = ""
        Me.shpKey3.BackColor = System.Drawing.Color.Blue
        Me.shpKey3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpKey3.BorderColor = System.Drawing.Color.Blue
        Me.shpKey3.CornerRadius = 2
        Me.shpKey3.Location = New System.Drawing.Point(99, 16)
        Me.shpKey3.Name = "shpKey3"
        Me.shpKey3.Size = New System.Drawing.Size(24, 16)
        Me.shpKey3.Tag = ""
        '
        'shpKey4
        '
        Me.shpKey4.AccessibleDescription = "4"
        Me.shpKey4.AccessibleName = ""
        Me.shpKey4.BackColor = System.Drawing.Color.Blue
        Me.shpKey4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpKey4.BorderColor = System.Drawing.Color.Blue
        Me.shpKey4.CornerRadius = 2
        Me.shpKey4.Location = New System.Drawing.Point(68, 16)
        Me.shpKey4.Name = "shpKey4"
        Me.shpKey4.Size = New System.Drawing.Size(24, 16)
        Me.shpKey4.Tag = ""
        '
        'shpKey5
        '
        Me.shpKey5.AccessibleDescription = "5"
        Me.shpKey5.AccessibleName = ""
        Me.shpKey5.BackColor = System.Drawing.Color.Blue
        Me.shpKey5.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpKey5.BorderColor = System.Drawing.Color.Blue
        Me.shpKey5.CornerRadius = 2
        Me.shpKey5.Location = New System.Drawing.Point(37, 16)
        Me.shpKey5.Name = "shpKey5"
        Me.shpKey5.Size = New System.Drawing.Size(24, 16)
        Me.shpKey5.Tag = ""
        '
        'shpKey6
        '
        Me.shpKey6.AccessibleDescription = "6"
        Me.shpKey6.AccessibleName = ""
        Me.shpKey6.BackColor = System.Drawing.Color.Blue
        Me.shpKey6.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpKey6.BorderColor = System.Drawing.Color.Blue
        Me.shpKey6.CornerRadius = 2
        Me.shpKey6.Location = New System.Drawing.Point(6, 16)
        Me.shpKey6.Name = "shpKey6"
        Me.shpKey6.Size = New System.Drawing.Size(24, 16)
        Me.shpKey6.Tag = ""
        '
        'RectangleShape1
        '
        Me.RectangleShape1.BorderWidth = 3
        Me.RectangleShape1.Location = New System.Drawing.Point(0, 0)
        Me.RectangleShape1.Name = "RectangleShape1"
        Me.RectangleShape1.Size = New System.Drawing.Size(129, 199)
        '
        'lblADBattery
        '
        Me.lblADBattery.AutoSize = True
        Me.lblADBattery.BackColor = System.Drawing.Color.LightGray
        Me.lblADBattery.Location = New System.Drawing.Point(200, 20)
        Me.lblADBattery.Name = "lblADBattery"
        Me.lblADBattery.Size = New System.Drawing.Size(22, 13)
        Me.lblADBattery.TabIndex = 1
        Me.lblADBattery.Text = "0.0"
        Me.lblADBattery.Visible = False
        '
        'lblADBus
        '
        Me.lblADBus.AutoSize = True
        Me.lblADBus.BackColor = System.Drawing.Color.LightGray
        Me.lblADBus.Location = New System.Drawing.Point(150, 20)
        Me.lblADBus.Name = "lblADBus"
        Me.lblADBus.Size = New System.Drawing.Size(22, 13)
        Me.lblADBus.TabIndex = 2
        Me.lblADBus.Text = "0.0"
        Me.lblADBus.Visible = False
        '
        'lblVBus
        '
        Me.lblVBus.AutoSize = True
        Me.lblVBus.BackColor = System.Drawing.Color.LightGray
        Me.lblVBus.Location = New System.Drawing.Point(198, 115)
        Me.lblVBus.Name = "lblVBus"
        Me.lblVBus.Size = New System.Drawing.Size(34, 13)
        Me.lblVBus.TabIndex = 3
        Me.lblVBus.Text = "0.000"
        '
        'lblADBusPeak
        '
        Me.lblADBusPeak.AutoSize = True
        Me.lblADBusPeak.BackColor = System.Drawing.Color.LightGray
        Me.lblADBusPeak.Location = New System.Drawing.Point(150, 36)
        Me.lblADBusPeak.Name = "lblADBusPeak"
        Me.lblADBusPeak.Size = New System.Drawing.Size(22, 13)
        Me.lblADBusPeak.TabIndex = 4
        Me.lblADBusPeak.Text = "0.0"
        Me.lblADBusPeak.Visible = False
        '
        'lblVBattery
        '
        Me.lblVBattery.AutoSize = True
        Me.lblVBattery.BackColor = System.Drawing.Color.LightGray
        Me.lblVBattery.Location = New System.Drawing.Point(198, 95)
        Me.lblVBattery.Name = "lblVBattery"
        Me.lblVBattery.Size = New System.Drawing.Size(34, 13)
        Me.lblVBattery.TabIndex = 5
        Me.lblVBattery.Text = "0.000"
        '
        'pnlVUMeter
        '
        Me.pnlVUMeter.BackgroundImage = CType(resources.GetObject("pnlVUMeter.BackgroundImage"), System.Drawing.Image)
        Me.pnlVUMeter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlVUMeter.Controls.Add(Me.ShapeContainer2)
        Me.pnlVUMeter.Location = New System.Drawing.Point(134, 138)
        Me.pnlVUMeter.Name = "pnlVUMeter"
        Me.pnlVUMeter.Size = New System.Drawing.Size(101, 51)
        Me.pnlVUMeter.TabIndex = 7
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.linNeedle})
        Me.ShapeContainer2.Size = New System.Drawing.Size(101, 51)
        Me.ShapeContainer2.TabIndex = 0
        Me.ShapeContainer2.TabStop = False
        '
        'linNeedle
        '
        Me.linNeedle.BorderWidth = 3
        Me.linNeedle.Name = "linNeedle"
        Me.linNeedle.X1 = 5
        Me.linNeedle.X2 = 50
        Me.linNeedle.Y1 = 25
        Me.linNeedle.Y2 = 55
        '
        'lblBus
        '
        Me.lblBus.AutoSize = True
        Me.lblBus.BackColor = System.Drawing.Color.LightGray
        Me.lblBus.Location = New System.Drawing.Point(133, 115)
        Me.lblBus.Name = "lblBus"
        Me.lblBus.Size = New System.Drawing.Size(35, 13)
        Me.lblBus.TabIndex = 8
        Me.lblBus.Text = "V Bus"
        '
        'lblBattery
        '
        Me.lblBattery.AutoSize = True
        Me.lblBattery.BackColor = System.Drawing.Color.LightGray
        Me.lblBattery.Location = New System.Drawing.Point(133, 95)
        Me.lblBattery.Name = "lblBattery"
        Me.lblBattery.Size = New System.Drawing.Size(50, 13)
        Me.lblBattery.TabIndex = 9
        Me.lblBattery.Text = "V Battery"
        '
        'lblVIn
        '
        Me.lblVIn.AutoSize = True
        Me.lblVIn.BackColor = System.Drawing.Color.LightGray
        Me.lblVIn.Location = New System.Drawing.Point(133, 55)
        Me.lblVIn.Name = "lblVIn"
        Me.lblVIn.Size = New System.Drawing.Size(26, 13)
        Me.lblVIn.TabIndex = 8
        Me.lblVIn.Text = "V In"
        '
        'txtVIn
        '
        Me.txtVIn.Location = New System.Drawing.Point(187, 52)
        Me.txtVIn.Name = "txtVIn"
        Me.txtVIn.Size = New System.Drawing.Size(44, 20)
        Me.txtVIn.TabIndex = 10
        Me.txtVIn.Text = "18"
        Me.txtVIn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ucDFPRO
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.txtVIn)
        Me.Controls.Add(Me.lblVIn)
        Me.Controls.Add(Me.lblBattery)
        Me.Controls.Add(Me.lblBus)
        Me.Controls.Add(Me.pnlVUMeter)
        Me.Controls.Add(Me.lblVBattery)
        Me.Controls.Add(Me.lblADBusPeak)
        Me.Controls.Add(Me.lblVBus)
        Me.Controls.Add(Me.lblADBus)
        Me.Controls.Add(Me.lblADBattery)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "ucDFPRO"
        Me.Size = New System.Drawing.Size(240, 200)
        Me.pnlVUMeter.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents shpModule As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents shpKey6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpKey7 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpKey12 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpKey8 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpKey17 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpKey22 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpKey16 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpKey19 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpKey15 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpKey3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpKey4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpKey5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpKey2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpKey21 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpKey1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpKey0 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpKey20 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpKey18 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpKey14 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpKey10 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpKey23 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents lblADBattery As System.Windows.Forms.Label
    Friend WithEvents lblADBus As System.Windows.Forms.Label
    Friend WithEvents lblVBus As System.Windows.Forms.Label
    Friend WithEvents lblADBusPeak As System.Windows.Forms.Label
    Friend WithEvents lblVBattery As System.Windows.Forms.Label
    Friend WithEvents pnlVUMeter As System.Windows.Forms.Panel
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents linNeedle As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lblBus As System.Windows.Forms.Label
    Friend WithEvents lblBattery As System.Windows.Forms.Label
    Friend WithEvents lblVIn As System.Windows.Forms.Label
    Friend WithEvents txtVIn As System.Windows.Forms.TextBox
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape

End Class
