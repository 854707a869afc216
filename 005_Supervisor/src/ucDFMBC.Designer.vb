<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDFMBC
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpVIRT1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpIN16 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN17 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpBulb17 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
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
        Me.shpScale17 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpFrame = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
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
        Me.lblDesc18 = New System.Windows.Forms.Label()
        Me.txtOut = New System.Windows.Forms.TextBox()
        Me.lblDesc16 = New System.Windows.Forms.Label()
        Me.cmbUnit = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpVIRT1, Me.shpVIRT2, Me.shpVIRT8, Me.shpIN16, Me.shpIN17, Me.shpBulb17, Me.shpVIRT4, Me.shpVIRT3, Me.shpVIRT13, Me.shpVIRT15, Me.shpVIRT14, Me.shpVIRT12, Me.shpVIRT11, Me.shpVIRT10, Me.shpVIRT9, Me.shpVIRT7, Me.shpVIRT6, Me.shpVIRT5, Me.shpScale17, Me.shpFrame, Me.shpModule2, Me.shpModule1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(360, 200)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'shpVIRT1
        '
        Me.shpVIRT1.AccessibleDescription = "1"
        Me.shpVIRT1.BackColor = System.Drawing.Color.Green
        Me.shpVIRT1.CornerRadius = 1
        Me.shpVIRT1.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT1.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpVIRT1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT1.Location = New System.Drawing.Point(12, 28)
        Me.shpVIRT1.Name = "shpVIRT1"
        Me.shpVIRT1.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT1.Tag = "I/O1"
        '
        'shpVIRT2
        '
        Me.shpVIRT2.AccessibleDescription = "2"
        Me.shpVIRT2.BackColor = System.Drawing.Color.Green
        Me.shpVIRT2.CornerRadius = 1
        Me.shpVIRT2.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT2.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpVIRT2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT2.Location = New System.Drawing.Point(12, 44)
        Me.shpVIRT2.Name = "shpVIRT2"
        Me.shpVIRT2.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT2.Tag = "I/O2"
        '
        'shpVIRT8
        '
        Me.shpVIRT8.AccessibleDescription = "8"
        Me.shpVIRT8.BackColor = System.Drawing.Color.Green
        Me.shpVIRT8.CornerRadius = 1
        Me.shpVIRT8.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT8.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpVIRT8.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT8.Location = New System.Drawing.Point(12, 140)
        Me.shpVIRT8.Name = "shpVIRT8"
        Me.shpVIRT8.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT8.Tag = "I/O8"
        '
        'shpIN16
        '
        Me.shpIN16.AccessibleDescription = "8"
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
        'shpVIRT4
        '
        Me.shpVIRT4.AccessibleDescription = "4"
        Me.shpVIRT4.BackColor = System.Drawing.Color.Green
        Me.shpVIRT4.CornerRadius = 1
        Me.shpVIRT4.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT4.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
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
        Me.shpVIRT3.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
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
        Me.shpVIRT13.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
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
        Me.shpVIRT15.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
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
        Me.shpVIRT14.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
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
        Me.shpVIRT12.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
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
        Me.shpVIRT11.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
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
        'shpVIRT7
        '
        Me.shpVIRT7.AccessibleDescription = "7"
        Me.shpVIRT7.BackColor = System.Drawing.Color.Green
        Me.shpVIRT7.CornerRadius = 1
        Me.shpVIRT7.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT7.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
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
        Me.shpVIRT6.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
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
        Me.shpVIRT5.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpVIRT5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT5.Location = New System.Drawing.Point(12, 92)
        Me.shpVIRT5.Name = "shpVIRT2"
        Me.shpVIRT5.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT5.Tag = "I/O5"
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
        Me.shpFrame.Size = New System.Drawing.Size(360, 200)
        '
        'shpModule2
        '
        Me.shpModule2.BackColor = System.Drawing.Color.Green
        Me.shpModule2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule2.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule2.BorderWidth = 2
        Me.shpModule2.Location = New System.Drawing.Point(240, 0)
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
        Me.shpModule1.Size = New System.Drawing.Size(240, 200)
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
        Me.lblAdd2.Text = "2"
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
        Me.lblDesc15.Text = "Swing"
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
        Me.lblDesc14.TabIndex = 63
        Me.lblDesc14.Text = "Position 4"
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
        Me.lblDesc13.TabIndex = 62
        Me.lblDesc13.Text = "Position 3"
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
        Me.lblDesc12.TabIndex = 61
        Me.lblDesc12.Text = "Position 2"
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
        Me.lblDesc11.TabIndex = 60
        Me.lblDesc11.Text = "Position 1"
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
        Me.lblDesc10.TabIndex = 59
        Me.lblDesc10.Text = "Dehumid"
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
        Me.lblDesc9.Text = "Ventilation"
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
        Me.lblDesc8.Text = "Cool"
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
        Me.lblDesc7.TabIndex = 56
        Me.lblDesc7.Text = "Heat"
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
        Me.lblDesc6.TabIndex = 55
        Me.lblDesc6.Text = "Auto"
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
        Me.lblDesc5.TabIndex = 54
        Me.lblDesc5.Text = "Fan 4"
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
        Me.lblDesc4.TabIndex = 53
        Me.lblDesc4.Text = "Fan 3"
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
        Me.lblDesc3.TabIndex = 52
        Me.lblDesc3.Text = "Fan 2"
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
        Me.lblDesc2.TabIndex = 51
        Me.lblDesc2.Text = "Fan 1"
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
        Me.lblDesc1.Text = "On/Off"
        Me.lblDesc1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.White
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(4, 180)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(352, 16)
        Me.lblName.TabIndex = 49
        Me.lblName.Text = "DFMB-C"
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
        Me.lblDesc17.Location = New System.Drawing.Point(282, 32)
        Me.lblDesc17.Name = "lblDesc17"
        Me.lblDesc17.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc17.TabIndex = 67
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
        Me.lblOut1.Location = New System.Drawing.Point(245, 160)
        Me.lblOut1.Name = "lblOut1"
        Me.lblOut1.Size = New System.Drawing.Size(32, 14)
        Me.lblOut1.TabIndex = 68
        Me.lblOut1.Tag = "SP"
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
        Me.lblIn1.TabIndex = 69
        Me.lblIn1.Tag = "T"
        Me.lblIn1.Text = "0.0"
        Me.lblIn1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDesc18
        '
        Me.lblDesc18.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc18.Location = New System.Drawing.Point(282, 160)
        Me.lblDesc18.Name = "lblDesc18"
        Me.lblDesc18.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc18.TabIndex = 70
        Me.lblDesc18.Text = "°C  SP"
        Me.lblDesc18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOut
        '
        Me.txtOut.BackColor = System.Drawing.Color.Yellow
        Me.txtOut.Location = New System.Drawing.Point(291, 63)
        Me.txtOut.Name = "txtOut"
        Me.txtOut.Size = New System.Drawing.Size(52, 20)
        Me.txtOut.TabIndex = 78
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
        Me.lblDesc16.TabIndex = 79
        Me.lblDesc16.Text = "Probe Fail"
        Me.lblDesc16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbUnit
        '
        Me.cmbUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUnit.FormattingEnabled = True
        Me.cmbUnit.Location = New System.Drawing.Point(4, 177)
        Me.cmbUnit.Name = "cmbUnit"
        Me.cmbUnit.Size = New System.Drawing.Size(112, 21)
        Me.cmbUnit.TabIndex = 80
        '
        'ucDFMBC
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.cmbUnit)
        Me.Controls.Add(Me.lblDesc16)
        Me.Controls.Add(Me.txtOut)
        Me.Controls.Add(Me.lblDesc18)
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
        Me.Name = "ucDFMBC"
        Me.Size = New System.Drawing.Size(360, 200)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lblAdd2 As System.Windows.Forms.Label
    Friend WithEvents lblDesc15 As System.Windows.Forms.Label
    Friend WithEvents lblDesc14 As System.Windows.Forms.Label
    Friend WithEvents lblDesc13 As System.Windows.Forms.Label
    Friend WithEvents lblDesc12 As System.Windows.Forms.Label
    Friend WithEvents lblDesc11 As System.Windows.Forms.Label
    Friend WithEvents lblDesc10 As System.Windows.Forms.Label
    Friend WithEvents lblDesc9 As System.Windows.Forms.Label
    Friend WithEvents lblDesc8 As System.Windows.Forms.Label
    Friend WithEvents lblDesc7 As System.Windows.Forms.Label
    Friend WithEvents lblDesc6 As System.Windows.Forms.Label
    Friend WithEvents lblDesc5 As System.Windows.Forms.Label
    Friend WithEvents lblDesc4 As System.Windows.Forms.Label
    Friend WithEvents lblDesc3 As System.Windows.Forms.Label
    Friend WithEvents lblDesc2 As System.Windows.Forms.Label
    Friend WithEvents lblDesc1 As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblAdd1 As System.Windows.Forms.Label
    Friend WithEvents shpVIRT7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT12 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT11 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT10 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT9 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT15 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT14 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT13 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpIN17 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpBulb17 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpScale17 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblDesc17 As System.Windows.Forms.Label
    Friend WithEvents lblOut1 As System.Windows.Forms.Label
    Friend WithEvents lblIn1 As System.Windows.Forms.Label
    Friend WithEvents lblDesc18 As System.Windows.Forms.Label
    Friend WithEvents txtOut As System.Windows.Forms.TextBox
    Friend WithEvents shpModule2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpFrame As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpIN16 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents lblDesc16 As System.Windows.Forms.Label
    Friend WithEvents shpVIRT1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT8 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents cmbUnit As System.Windows.Forms.ComboBox

End Class
