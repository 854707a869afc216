Imports Supervisor.modPublic
Imports Supervisor.modCommon

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDFLS
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.shpModule1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpIN3 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN2 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN1 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.shpOUT4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpOUT3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpOUT2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpOUT1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpIN4 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN17 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpScale17 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpFrame = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpModule4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpModule6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpModule5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpModule3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpModule2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.lblAdd2 = New System.Windows.Forms.Label
        Me.lblDesc3 = New System.Windows.Forms.Label
        Me.lblDesc2 = New System.Windows.Forms.Label
        Me.lblDesc1 = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblAdd1 = New System.Windows.Forms.Label
        Me.lblIn5 = New System.Windows.Forms.Label
        Me.lblDesc5 = New System.Windows.Forms.Label
        Me.txtOut = New System.Windows.Forms.TextBox
        Me.lblIn6 = New System.Windows.Forms.Label
        Me.lblDesc6 = New System.Windows.Forms.Label
        Me.chkOut = New System.Windows.Forms.CheckBox
        Me.lblDesc4 = New System.Windows.Forms.Label
        Me.lblDesc12 = New System.Windows.Forms.Label
        Me.lblDesc11 = New System.Windows.Forms.Label
        Me.lblDesc10 = New System.Windows.Forms.Label
        Me.lblDesc9 = New System.Windows.Forms.Label
        Me.lblOut13 = New System.Windows.Forms.Label
        Me.lblDesc13 = New System.Windows.Forms.Label
        Me.lblOut14 = New System.Windows.Forms.Label
        Me.lblDesc14 = New System.Windows.Forms.Label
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
        'shpIN3
        '
        Me.shpIN3.AccessibleDescription = "3"
        Me.shpIN3.BackColor = System.Drawing.Color.Lime
        Me.shpIN3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN3.FillColor = System.Drawing.Color.Black
        Me.shpIN3.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN3.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN3.Location = New System.Drawing.Point(12, 60)
        Me.shpIN3.Name = "shpIN3"
        Me.shpIN3.Size = New System.Drawing.Size(16, 16)
        Me.shpIN3.Tag = "PT3"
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
        Me.shpIN2.Tag = "PT2"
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
        Me.shpIN1.Tag = "PT1"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpOUT4, Me.shpOUT3, Me.shpOUT2, Me.shpOUT1, Me.shpIN4, Me.shpIN17, Me.shpScale17, Me.shpIN1, Me.shpIN2, Me.shpIN3, Me.shpFrame, Me.shpModule4, Me.shpModule1, Me.shpModule6, Me.shpModule5, Me.shpModule3, Me.shpModule2})
        Me.ShapeContainer1.Size = New System.Drawing.Size(240, 200)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'shpOUT4
        '
        Me.shpOUT4.AccessibleDescription = "4"
        Me.shpOUT4.BackColor = System.Drawing.Color.Green
        Me.shpOUT4.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT4.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT4.Location = New System.Drawing.Point(12, 154)
        Me.shpOUT4.Name = "shpOUT4"
        Me.shpOUT4.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT4.Tag = "OUT4"
        Me.shpOUT4.Visible = False
        '
        'shpOUT3
        '
        Me.shpOUT3.AccessibleDescription = "3"
        Me.shpOUT3.BackColor = System.Drawing.Color.Green
        Me.shpOUT3.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT3.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT3.Location = New System.Drawing.Point(12, 138)
        Me.shpOUT3.Name = "shpOUT3"
        Me.shpOUT3.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT3.Tag = "OUT3"
        Me.shpOUT3.Visible = False
        '
        'shpOUT2
        '
        Me.shpOUT2.AccessibleDescription = "2"
        Me.shpOUT2.BackColor = System.Drawing.Color.Green
        Me.shpOUT2.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT2.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT2.Location = New System.Drawing.Point(12, 122)
        Me.shpOUT2.Name = "shpOUT2"
        Me.shpOUT2.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT2.Tag = "OUT2"
        Me.shpOUT2.Visible = False
        '
        'shpOUT1
        '
        Me.shpOUT1.AccessibleDescription = "1"
        Me.shpOUT1.BackColor = System.Drawing.Color.Green
        Me.shpOUT1.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT1.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT1.Location = New System.Drawing.Point(12, 106)
        Me.shpOUT1.Name = "shpOUT1"
        Me.shpOUT1.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT1.Tag = "OUT1"
        Me.shpOUT1.Visible = False
        '
        'shpIN4
        '
        Me.shpIN4.AccessibleDescription = "4"
        Me.shpIN4.BackColor = System.Drawing.Color.Lime
        Me.shpIN4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN4.FillColor = System.Drawing.Color.Black
        Me.shpIN4.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN4.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN4.Location = New System.Drawing.Point(12, 76)
        Me.shpIN4.Name = "shpIN4"
        Me.shpIN4.Size = New System.Drawing.Size(16, 16)
        Me.shpIN4.Tag = "PT3"
        Me.shpIN4.Visible = False
        '
        'shpIN17
        '
        Me.shpIN17.BorderColor = System.Drawing.Color.Gold
        Me.shpIN17.FillColor = System.Drawing.Color.Gold
        Me.shpIN17.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN17.Location = New System.Drawing.Point(134, 54)
        Me.shpIN17.Name = "shpIN17"
        Me.shpIN17.Size = New System.Drawing.Size(10, 10)
        Me.shpIN17.Tag = "LUX"
        '
        'shpScale17
        '
        Me.shpScale17.FillColor = System.Drawing.Color.DarkGoldenrod
        Me.shpScale17.FillGradientColor = System.Drawing.Color.Black
        Me.shpScale17.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpScale17.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpScale17.Location = New System.Drawing.Point(124, 44)
        Me.shpScale17.Name = "shpScale17"
        Me.shpScale17.Size = New System.Drawing.Size(30, 30)
        Me.shpScale17.Tag = "LUX"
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
        'shpModule4
        '
        Me.shpModule4.BackColor = System.Drawing.Color.Green
        Me.shpModule4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule4.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule4.BorderWidth = 2
        Me.shpModule4.FillColor = System.Drawing.Color.Green
        Me.shpModule4.Location = New System.Drawing.Point(0, 100)
        Me.shpModule4.Name = "shpModule4"
        Me.shpModule4.Size = New System.Drawing.Size(120, 100)
        Me.shpModule4.Visible = False
        '
        'shpModule6
        '
        Me.shpModule6.BackColor = System.Drawing.Color.Green
        Me.shpModule6.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule6.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule6.BorderWidth = 2
        Me.shpModule6.FillColor = System.Drawing.Color.Green
        Me.shpModule6.Location = New System.Drawing.Point(120, 140)
        Me.shpModule6.Name = "shpModule6"
        Me.shpModule6.Size = New System.Drawing.Size(120, 60)
        Me.shpModule6.Visible = False
        '
        'shpModule5
        '
        Me.shpModule5.BackColor = System.Drawing.Color.Green
        Me.shpModule5.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule5.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule5.BorderWidth = 2
        Me.shpModule5.FillColor = System.Drawing.Color.Green
        Me.shpModule5.Location = New System.Drawing.Point(120, 100)
        Me.shpModule5.Name = "shpModule5"
        Me.shpModule5.Size = New System.Drawing.Size(120, 40)
        Me.shpModule5.Visible = False
        '
        'shpModule3
        '
        Me.shpModule3.BackColor = System.Drawing.Color.Green
        Me.shpModule3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule3.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule3.BorderWidth = 2
        Me.shpModule3.FillColor = System.Drawing.Color.Green
        Me.shpModule3.Location = New System.Drawing.Point(120, 76)
        Me.shpModule3.Name = "shpModule3"
        Me.shpModule3.Size = New System.Drawing.Size(120, 124)
        Me.shpModule3.Visible = False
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
        Me.lblAdd2.Text = "2-3"
        Me.lblAdd2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDesc3
        '
        Me.lblDesc3.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc3.Location = New System.Drawing.Point(42, 60)
        Me.lblDesc3.Name = "lblDesc3"
        Me.lblDesc3.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc3.TabIndex = 32
        Me.lblDesc3.Text = "PS + Delay"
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
        Me.lblDesc2.TabIndex = 31
        Me.lblDesc2.Text = "Input 2"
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
        Me.lblDesc1.TabIndex = 30
        Me.lblDesc1.Text = "Input 1"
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
        Me.lblName.TabIndex = 29
        Me.lblName.Text = "DFLS"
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
        'lblIn5
        '
        Me.lblIn5.AccessibleDescription = "1"
        Me.lblIn5.AccessibleName = "IN"
        Me.lblIn5.BackColor = System.Drawing.Color.White
        Me.lblIn5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIn5.ForeColor = System.Drawing.Color.Black
        Me.lblIn5.Location = New System.Drawing.Point(124, 28)
        Me.lblIn5.Name = "lblIn5"
        Me.lblIn5.Size = New System.Drawing.Size(32, 14)
        Me.lblIn5.TabIndex = 43
        Me.lblIn5.Tag = "2"
        Me.lblIn5.Text = "0"
        Me.lblIn5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDesc5
        '
        Me.lblDesc5.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc5.Location = New System.Drawing.Point(162, 28)
        Me.lblDesc5.Name = "lblDesc5"
        Me.lblDesc5.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc5.TabIndex = 42
        Me.lblDesc5.Text = "LUX"
        Me.lblDesc5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOut
        '
        Me.txtOut.BackColor = System.Drawing.Color.Yellow
        Me.txtOut.Location = New System.Drawing.Point(176, 49)
        Me.txtOut.Name = "txtOut"
        Me.txtOut.Size = New System.Drawing.Size(52, 20)
        Me.txtOut.TabIndex = 308
        Me.txtOut.Visible = False
        '
        'lblIn6
        '
        Me.lblIn6.AccessibleDescription = "2"
        Me.lblIn6.AccessibleName = "IN"
        Me.lblIn6.BackColor = System.Drawing.Color.White
        Me.lblIn6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIn6.ForeColor = System.Drawing.Color.Black
        Me.lblIn6.Location = New System.Drawing.Point(124, 80)
        Me.lblIn6.Name = "lblIn6"
        Me.lblIn6.Size = New System.Drawing.Size(32, 14)
        Me.lblIn6.TabIndex = 310
        Me.lblIn6.Tag = "3"
        Me.lblIn6.Text = "0"
        Me.lblIn6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblIn6.Visible = False
        '
        'lblDesc6
        '
        Me.lblDesc6.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc6.Location = New System.Drawing.Point(162, 80)
        Me.lblDesc6.Name = "lblDesc6"
        Me.lblDesc6.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc6.TabIndex = 309
        Me.lblDesc6.Tag = ""
        Me.lblDesc6.Text = "Reg. Value"
        Me.lblDesc6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc6.Visible = False
        '
        'chkOut
        '
        Me.chkOut.BackColor = System.Drawing.Color.White
        Me.chkOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOut.Location = New System.Drawing.Point(6, 182)
        Me.chkOut.Name = "chkOut"
        Me.chkOut.Size = New System.Drawing.Size(46, 14)
        Me.chkOut.TabIndex = 311
        Me.chkOut.Text = "OUT"
        Me.chkOut.UseVisualStyleBackColor = False
        '
        'lblDesc4
        '
        Me.lblDesc4.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc4.Location = New System.Drawing.Point(42, 76)
        Me.lblDesc4.Name = "lblDesc4"
        Me.lblDesc4.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc4.TabIndex = 313
        Me.lblDesc4.Text = "No ON from PS"
        Me.lblDesc4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc4.Visible = False
        '
        'lblDesc12
        '
        Me.lblDesc12.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc12.Location = New System.Drawing.Point(42, 154)
        Me.lblDesc12.Name = "lblDesc12"
        Me.lblDesc12.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc12.TabIndex = 317
        Me.lblDesc12.Text = "No ON from PS"
        Me.lblDesc12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc12.Visible = False
        '
        'lblDesc11
        '
        Me.lblDesc11.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc11.Location = New System.Drawing.Point(42, 138)
        Me.lblDesc11.Name = "lblDesc11"
        Me.lblDesc11.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc11.TabIndex = 316
        Me.lblDesc11.Text = "Presence"
        Me.lblDesc11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc11.Visible = False
        '
        'lblDesc10
        '
        Me.lblDesc10.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc10.Location = New System.Drawing.Point(42, 122)
        Me.lblDesc10.Name = "lblDesc10"
        Me.lblDesc10.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc10.TabIndex = 315
        Me.lblDesc10.Text = "Disable PS"
        Me.lblDesc10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc10.Visible = False
        '
        'lblDesc9
        '
        Me.lblDesc9.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc9.Location = New System.Drawing.Point(42, 106)
        Me.lblDesc9.Name = "lblDesc9"
        Me.lblDesc9.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc9.TabIndex = 314
        Me.lblDesc9.Text = "Reset Delay"
        Me.lblDesc9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc9.Visible = False
        '
        'lblOut13
        '
        Me.lblOut13.AccessibleDescription = "1"
        Me.lblOut13.AccessibleName = "OUT"
        Me.lblOut13.BackColor = System.Drawing.Color.White
        Me.lblOut13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOut13.ForeColor = System.Drawing.Color.Black
        Me.lblOut13.Location = New System.Drawing.Point(124, 114)
        Me.lblOut13.Name = "lblOut13"
        Me.lblOut13.Size = New System.Drawing.Size(32, 14)
        Me.lblOut13.TabIndex = 319
        Me.lblOut13.Tag = "2"
        Me.lblOut13.Text = "0"
        Me.lblOut13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblOut13.Visible = False
        '
        'lblDesc13
        '
        Me.lblDesc13.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc13.Location = New System.Drawing.Point(162, 114)
        Me.lblDesc13.Name = "lblDesc13"
        Me.lblDesc13.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc13.TabIndex = 318
        Me.lblDesc13.Text = "Setpoint"
        Me.lblDesc13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc13.Visible = False
        '
        'lblOut14
        '
        Me.lblOut14.AccessibleDescription = "2"
        Me.lblOut14.AccessibleName = "OUT"
        Me.lblOut14.BackColor = System.Drawing.Color.White
        Me.lblOut14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOut14.ForeColor = System.Drawing.Color.Black
        Me.lblOut14.Location = New System.Drawing.Point(124, 154)
        Me.lblOut14.Name = "lblOut14"
        Me.lblOut14.Size = New System.Drawing.Size(32, 14)
        Me.lblOut14.TabIndex = 321
        Me.lblOut14.Tag = "2"
        Me.lblOut14.Text = "0"
        Me.lblOut14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblOut14.Visible = False
        '
        'lblDesc14
        '
        Me.lblDesc14.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc14.Location = New System.Drawing.Point(162, 154)
        Me.lblDesc14.Name = "lblDesc14"
        Me.lblDesc14.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc14.TabIndex = 320
        Me.lblDesc14.Text = "Delay PS"
        Me.lblDesc14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc14.Visible = False
        '
        'ucDFLS
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.txtOut)
        Me.Controls.Add(Me.lblDesc12)
        Me.Controls.Add(Me.lblDesc11)
        Me.Controls.Add(Me.lblDesc10)
        Me.Controls.Add(Me.lblDesc9)
        Me.Controls.Add(Me.lblOut14)
        Me.Controls.Add(Me.lblDesc14)
        Me.Controls.Add(Me.lblOut13)
        Me.Controls.Add(Me.lblDesc13)
        Me.Controls.Add(Me.lblDesc4)
        Me.Controls.Add(Me.chkOut)
        Me.Controls.Add(Me.lblIn6)
        Me.Controls.Add(Me.lblDesc6)
        Me.Controls.Add(Me.lblIn5)
        Me.Controls.Add(Me.lblDesc5)
        Me.Controls.Add(Me.lblAdd2)
        Me.Controls.Add(Me.lblDesc3)
        Me.Controls.Add(Me.lblDesc2)
        Me.Controls.Add(Me.lblDesc1)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblAdd1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "ucDFLS"
        Me.Size = New System.Drawing.Size(240, 200)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents shpModule1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpIN3 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lblAdd2 As System.Windows.Forms.Label
    Friend WithEvents lblDesc3 As System.Windows.Forms.Label
    Friend WithEvents lblDesc2 As System.Windows.Forms.Label
    Friend WithEvents lblDesc1 As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblAdd1 As System.Windows.Forms.Label
    Friend WithEvents shpFrame As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpIN17 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpScale17 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents lblIn5 As System.Windows.Forms.Label
    Friend WithEvents lblDesc5 As System.Windows.Forms.Label
    Friend WithEvents shpModule2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents txtOut As System.Windows.Forms.TextBox
    Friend WithEvents lblIn6 As System.Windows.Forms.Label
    Friend WithEvents lblDesc6 As System.Windows.Forms.Label
    Friend WithEvents shpIN4 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents chkOut As System.Windows.Forms.CheckBox
    Friend WithEvents lblDesc4 As System.Windows.Forms.Label
    Friend WithEvents shpOUT4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblDesc12 As System.Windows.Forms.Label
    Friend WithEvents lblDesc11 As System.Windows.Forms.Label
    Friend WithEvents lblDesc10 As System.Windows.Forms.Label
    Friend WithEvents lblDesc9 As System.Windows.Forms.Label
    Friend WithEvents lblOut13 As System.Windows.Forms.Label
    Friend WithEvents lblDesc13 As System.Windows.Forms.Label
    Friend WithEvents lblOut14 As System.Windows.Forms.Label
    Friend WithEvents lblDesc14 As System.Windows.Forms.Label
    Friend WithEvents shpModule3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule6 As Microsoft.VisualBasic.PowerPacks.RectangleShape

End Class
