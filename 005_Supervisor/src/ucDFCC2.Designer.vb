<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDFCC2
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
        Me.shpIN1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN3 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN4 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN5 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN6 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN7 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN8 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpFrame = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpOUT10 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpOUT9 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpOUT8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpOUT7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpOUT6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpOUT5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpOUT4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpOUT3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpOUT2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpOUT1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.lblDescEnergy = New System.Windows.Forms.Label()
        Me.lblDescFi = New System.Windows.Forms.Label()
        Me.lblDescA = New System.Windows.Forms.Label()
        Me.lblDescQ = New System.Windows.Forms.Label()
        Me.lblDescP = New System.Windows.Forms.Label()
        Me.lblWh = New System.Windows.Forms.Label()
        Me.lblkWh = New System.Windows.Forms.Label()
        Me.lblFi = New System.Windows.Forms.Label()
        Me.lblA = New System.Windows.Forms.Label()
        Me.lblP = New System.Windows.Forms.Label()
        Me.lblDescUmkWh = New System.Windows.Forms.Label()
        Me.lblDescUmWh = New System.Windows.Forms.Label()
        Me.lblDescUmA = New System.Windows.Forms.Label()
        Me.lblDescUmQ = New System.Windows.Forms.Label()
        Me.lblDescUmP = New System.Windows.Forms.Label()
        Me.lblQ = New System.Windows.Forms.Label()
        Me.lblDescI = New System.Windows.Forms.Label()
        Me.lblDescV = New System.Windows.Forms.Label()
        Me.lblI = New System.Windows.Forms.Label()
        Me.lblV = New System.Windows.Forms.Label()
        Me.lblDescUmI = New System.Windows.Forms.Label()
        Me.lblDescUmV = New System.Windows.Forms.Label()
        Me.lblDesc12 = New System.Windows.Forms.Label()
        Me.lblDesc11 = New System.Windows.Forms.Label()
        Me.lblDesc10 = New System.Windows.Forms.Label()
        Me.lblDesc9 = New System.Windows.Forms.Label()
        Me.lblDesc16 = New System.Windows.Forms.Label()
        Me.lblDesc15 = New System.Windows.Forms.Label()
        Me.lblDesc14 = New System.Windows.Forms.Label()
        Me.lblDesc13 = New System.Windows.Forms.Label()
        Me.lblDesc18 = New System.Windows.Forms.Label()
        Me.lblDesc17 = New System.Windows.Forms.Label()
        Me.lblAdd2 = New System.Windows.Forms.Label()
        Me.chkOut = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'lblDesc8
        '
        Me.lblDesc8.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc8.Location = New System.Drawing.Point(42, 140)
        Me.lblDesc8.Name = "lblDesc8"
        Me.lblDesc8.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc8.TabIndex = 10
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
        Me.lblDesc7.TabIndex = 9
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
        Me.lblDesc6.TabIndex = 8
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
        Me.lblDesc5.TabIndex = 7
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
        Me.lblDesc4.TabIndex = 6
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
        Me.lblDesc3.TabIndex = 5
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
        Me.lblDesc2.TabIndex = 4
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
        Me.lblDesc1.TabIndex = 3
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
        Me.lblName.Size = New System.Drawing.Size(352, 16)
        Me.lblName.TabIndex = 28
        Me.lblName.Text = "DFCC II"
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
        Me.lblAdd1.TabIndex = 1
        Me.lblAdd1.Text = "1 - 10"
        Me.lblAdd1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpFrame, Me.shpOUT10, Me.shpOUT9, Me.shpOUT8, Me.shpOUT7, Me.shpOUT6, Me.shpOUT5, Me.shpOUT4, Me.shpOUT3, Me.shpOUT2, Me.shpOUT1, Me.shpIN8, Me.shpIN7, Me.shpIN6, Me.shpIN5, Me.shpIN4, Me.shpIN3, Me.shpIN2, Me.shpIN1, Me.shpModule2, Me.shpModule3, Me.shpModule1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(360, 200)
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
        Me.shpFrame.Size = New System.Drawing.Size(360, 200)
        '
        'shpOUT10
        '
        Me.shpOUT10.AccessibleDescription = "10"
        Me.shpOUT10.BackColor = System.Drawing.Color.Green
        Me.shpOUT10.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT10.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT10.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT10.Location = New System.Drawing.Point(252, 158)
        Me.shpOUT10.Name = "shpOUT10"
        Me.shpOUT10.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT10.Tag = "BUZZER"
        Me.shpOUT10.Visible = False
        '
        'shpOUT9
        '
        Me.shpOUT9.AccessibleDescription = "9"
        Me.shpOUT9.BackColor = System.Drawing.Color.Green
        Me.shpOUT9.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT9.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT9.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT9.Location = New System.Drawing.Point(132, 158)
        Me.shpOUT9.Name = "shpOUT9"
        Me.shpOUT9.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT9.Tag = "RESET kWh"
        Me.shpOUT9.Visible = False
        '
        'shpOUT8
        '
        Me.shpOUT8.AccessibleDescription = "8"
        Me.shpOUT8.BackColor = System.Drawing.Color.Green
        Me.shpOUT8.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT8.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT8.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT8.Location = New System.Drawing.Point(252, 140)
        Me.shpOUT8.Name = "shpOUT8"
        Me.shpOUT8.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT8.Tag = "OUT8"
        Me.shpOUT8.Visible = False
        '
        'shpOUT7
        '
        Me.shpOUT7.AccessibleDescription = "7"
        Me.shpOUT7.BackColor = System.Drawing.Color.Green
        Me.shpOUT7.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT7.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT7.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT7.Location = New System.Drawing.Point(252, 124)
        Me.shpOUT7.Name = "shpOUT7"
        Me.shpOUT7.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT7.Tag = "OUT7"
        Me.shpOUT7.Visible = False
        '
        'shpOUT6
        '
        Me.shpOUT6.AccessibleDescription = "6"
        Me.shpOUT6.BackColor = System.Drawing.Color.Green
        Me.shpOUT6.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT6.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT6.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT6.Location = New System.Drawing.Point(252, 108)
        Me.shpOUT6.Name = "RectangleShape2"
        Me.shpOUT6.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT6.Tag = "OUT6"
        Me.shpOUT6.Visible = False
        '
        'shpOUT5
        '
        Me.shpOUT5.AccessibleDescription = "5"
        Me.shpOUT5.BackColor = System.Drawing.Color.Green
        Me.shpOUT5.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT5.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT5.Location = New System.Drawing.Point(252, 92)
        Me.shpOUT5.Name = "shpOUT5"
        Me.shpOUT5.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT5.Tag = "OUT5"
        Me.shpOUT5.Visible = False
        '
        'shpOUT4
        '
        Me.shpOUT4.AccessibleDescription = "4"
        Me.shpOUT4.BackColor = System.Drawing.Color.Green
        Me.shpOUT4.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT4.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT4.Location = New System.Drawing.Point(252, 76)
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
        Me.shpOUT3.Location = New System.Drawing.Point(252, 60)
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
        Me.shpOUT2.Location = New System.Drawing.Point(252, 44)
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
        Me.shpOUT1.Location = New System.Drawing.Point(252, 28)
        Me.shpOUT1.Name = "shpOUT1"
        Me.shpOUT1.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT1.Tag = "OUT1"
        Me.shpOUT1.Visible = False
        '
        'shpModule2
        '
        Me.shpModule2.BackColor = System.Drawing.Color.Green
        Me.shpModule2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule2.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule2.BorderWidth = 2
        Me.shpModule2.FillColor = System.Drawing.Color.Green
        Me.shpModule2.Location = New System.Drawing.Point(240, 0)
        Me.shpModule2.Name = "shpModule2"
        Me.shpModule2.Size = New System.Drawing.Size(120, 200)
        Me.shpModule2.Visible = False
        '
        'shpModule3
        '
        Me.shpModule3.BackColor = System.Drawing.Color.Green
        Me.shpModule3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule3.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule3.BorderWidth = 2
        Me.shpModule3.FillColor = System.Drawing.Color.Green
        Me.shpModule3.Location = New System.Drawing.Point(120, 156)
        Me.shpModule3.Name = "shpModule3"
        Me.shpModule3.Size = New System.Drawing.Size(120, 44)
        Me.shpModule3.Visible = False
        '
        'shpModule1
        '
        Me.shpModule1.BackColor = System.Drawing.Color.Green
        Me.shpModule1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule1.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule1.BorderWidth = 2
        Me.shpModule1.FillColor = System.Drawing.Color.Green
        Me.shpModule1.Location = New System.Drawing.Point(0, 0)
        Me.shpModule1.Name = "shpModule1"
        Me.shpModule1.Size = New System.Drawing.Size(240, 200)
        '
        'lblDescEnergy
        '
        Me.lblDescEnergy.BackColor = System.Drawing.Color.LightGray
        Me.lblDescEnergy.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescEnergy.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescEnergy.ForeColor = System.Drawing.Color.Black
        Me.lblDescEnergy.Location = New System.Drawing.Point(122, 124)
        Me.lblDescEnergy.Name = "lblDescEnergy"
        Me.lblDescEnergy.Size = New System.Drawing.Size(32, 30)
        Me.lblDescEnergy.TabIndex = 17
        Me.lblDescEnergy.Text = "kWh:"
        Me.lblDescEnergy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDescFi
        '
        Me.lblDescFi.BackColor = System.Drawing.Color.LightGray
        Me.lblDescFi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescFi.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescFi.ForeColor = System.Drawing.Color.Black
        Me.lblDescFi.Location = New System.Drawing.Point(122, 108)
        Me.lblDescFi.Name = "lblDescFi"
        Me.lblDescFi.Size = New System.Drawing.Size(32, 14)
        Me.lblDescFi.TabIndex = 16
        Me.lblDescFi.Text = "PF:"
        Me.lblDescFi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDescA
        '
        Me.lblDescA.BackColor = System.Drawing.Color.LightGray
        Me.lblDescA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescA.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescA.ForeColor = System.Drawing.Color.Black
        Me.lblDescA.Location = New System.Drawing.Point(122, 76)
        Me.lblDescA.Name = "lblDescA"
        Me.lblDescA.Size = New System.Drawing.Size(32, 14)
        Me.lblDescA.TabIndex = 15
        Me.lblDescA.Text = "S:"
        Me.lblDescA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDescQ
        '
        Me.lblDescQ.BackColor = System.Drawing.Color.LightGray
        Me.lblDescQ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescQ.ForeColor = System.Drawing.Color.Black
        Me.lblDescQ.Location = New System.Drawing.Point(121, 92)
        Me.lblDescQ.Name = "lblDescQ"
        Me.lblDescQ.Size = New System.Drawing.Size(32, 14)
        Me.lblDescQ.TabIndex = 14
        Me.lblDescQ.Text = "Q:"
        Me.lblDescQ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDescP
        '
        Me.lblDescP.BackColor = System.Drawing.Color.LightGray
        Me.lblDescP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescP.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescP.ForeColor = System.Drawing.Color.Black
        Me.lblDescP.Location = New System.Drawing.Point(122, 60)
        Me.lblDescP.Name = "lblDescP"
        Me.lblDescP.Size = New System.Drawing.Size(32, 14)
        Me.lblDescP.TabIndex = 13
        Me.lblDescP.Text = "P:"
        Me.lblDescP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWh
        '
        Me.lblWh.BackColor = System.Drawing.Color.White
        Me.lblWh.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblWh.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWh.ForeColor = System.Drawing.Color.Black
        Me.lblWh.Location = New System.Drawing.Point(155, 140)
        Me.lblWh.Name = "lblWh"
        Me.lblWh.Size = New System.Drawing.Size(44, 14)
        Me.lblWh.TabIndex = 25
        Me.lblWh.Tag = "Wh"
        Me.lblWh.Text = "0"
        Me.lblWh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblkWh
        '
        Me.lblkWh.BackColor = System.Drawing.Color.White
        Me.lblkWh.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblkWh.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblkWh.ForeColor = System.Drawing.Color.Black
        Me.lblkWh.Location = New System.Drawing.Point(155, 124)
        Me.lblkWh.Name = "lblkWh"
        Me.lblkWh.Size = New System.Drawing.Size(44, 14)
        Me.lblkWh.TabIndex = 23
        Me.lblkWh.Tag = "kWh"
        Me.lblkWh.Text = "0"
        Me.lblkWh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFi
        '
        Me.lblFi.BackColor = System.Drawing.Color.White
        Me.lblFi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFi.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFi.ForeColor = System.Drawing.Color.Black
        Me.lblFi.Location = New System.Drawing.Point(155, 108)
        Me.lblFi.Name = "lblFi"
        Me.lblFi.Size = New System.Drawing.Size(44, 14)
        Me.lblFi.TabIndex = 24
        Me.lblFi.Tag = "CosFI"
        Me.lblFi.Text = "0"
        Me.lblFi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblA
        '
        Me.lblA.BackColor = System.Drawing.Color.White
        Me.lblA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblA.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA.ForeColor = System.Drawing.Color.Black
        Me.lblA.Location = New System.Drawing.Point(155, 76)
        Me.lblA.Name = "lblA"
        Me.lblA.Size = New System.Drawing.Size(44, 14)
        Me.lblA.TabIndex = 22
        Me.lblA.Tag = "A"
        Me.lblA.Text = "0"
        Me.lblA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblP
        '
        Me.lblP.BackColor = System.Drawing.Color.White
        Me.lblP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblP.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP.ForeColor = System.Drawing.Color.Black
        Me.lblP.Location = New System.Drawing.Point(155, 60)
        Me.lblP.Name = "lblP"
        Me.lblP.Size = New System.Drawing.Size(44, 14)
        Me.lblP.TabIndex = 20
        Me.lblP.Tag = "P"
        Me.lblP.Text = "0"
        Me.lblP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDescUmkWh
        '
        Me.lblDescUmkWh.BackColor = System.Drawing.Color.LightGray
        Me.lblDescUmkWh.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescUmkWh.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescUmkWh.ForeColor = System.Drawing.Color.Black
        Me.lblDescUmkWh.Location = New System.Drawing.Point(200, 124)
        Me.lblDescUmkWh.Name = "lblDescUmkWh"
        Me.lblDescUmkWh.Size = New System.Drawing.Size(32, 14)
        Me.lblDescUmkWh.TabIndex = 31
        Me.lblDescUmkWh.Text = "kWh"
        Me.lblDescUmkWh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDescUmWh
        '
        Me.lblDescUmWh.BackColor = System.Drawing.Color.LightGray
        Me.lblDescUmWh.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescUmWh.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescUmWh.ForeColor = System.Drawing.Color.Black
        Me.lblDescUmWh.Location = New System.Drawing.Point(200, 140)
        Me.lblDescUmWh.Name = "lblDescUmWh"
        Me.lblDescUmWh.Size = New System.Drawing.Size(32, 14)
        Me.lblDescUmWh.TabIndex = 32
        Me.lblDescUmWh.Text = "Wh"
        Me.lblDescUmWh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDescUmA
        '
        Me.lblDescUmA.BackColor = System.Drawing.Color.LightGray
        Me.lblDescUmA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescUmA.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescUmA.ForeColor = System.Drawing.Color.Black
        Me.lblDescUmA.Location = New System.Drawing.Point(200, 76)
        Me.lblDescUmA.Name = "lblDescUmA"
        Me.lblDescUmA.Size = New System.Drawing.Size(32, 14)
        Me.lblDescUmA.TabIndex = 30
        Me.lblDescUmA.Text = "VA"
        Me.lblDescUmA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDescUmQ
        '
        Me.lblDescUmQ.BackColor = System.Drawing.Color.LightGray
        Me.lblDescUmQ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescUmQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescUmQ.ForeColor = System.Drawing.Color.Black
        Me.lblDescUmQ.Location = New System.Drawing.Point(200, 92)
        Me.lblDescUmQ.Name = "lblDescUmQ"
        Me.lblDescUmQ.Size = New System.Drawing.Size(32, 14)
        Me.lblDescUmQ.TabIndex = 29
        Me.lblDescUmQ.Text = "VAR"
        Me.lblDescUmQ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDescUmP
        '
        Me.lblDescUmP.BackColor = System.Drawing.Color.LightGray
        Me.lblDescUmP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescUmP.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescUmP.ForeColor = System.Drawing.Color.Black
        Me.lblDescUmP.Location = New System.Drawing.Point(200, 60)
        Me.lblDescUmP.Name = "lblDescUmP"
        Me.lblDescUmP.Size = New System.Drawing.Size(32, 14)
        Me.lblDescUmP.TabIndex = 28
        Me.lblDescUmP.Text = "W"
        Me.lblDescUmP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblQ
        '
        Me.lblQ.BackColor = System.Drawing.Color.White
        Me.lblQ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQ.ForeColor = System.Drawing.Color.Black
        Me.lblQ.Location = New System.Drawing.Point(155, 92)
        Me.lblQ.Name = "lblQ"
        Me.lblQ.Size = New System.Drawing.Size(44, 14)
        Me.lblQ.TabIndex = 21
        Me.lblQ.Tag = "Q"
        Me.lblQ.Text = "0"
        Me.lblQ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDescI
        '
        Me.lblDescI.BackColor = System.Drawing.Color.LightGray
        Me.lblDescI.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescI.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescI.ForeColor = System.Drawing.Color.Black
        Me.lblDescI.Location = New System.Drawing.Point(122, 44)
        Me.lblDescI.Name = "lblDescI"
        Me.lblDescI.Size = New System.Drawing.Size(32, 14)
        Me.lblDescI.TabIndex = 12
        Me.lblDescI.Text = "Irms:"
        Me.lblDescI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDescV
        '
        Me.lblDescV.BackColor = System.Drawing.Color.LightGray
        Me.lblDescV.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescV.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescV.ForeColor = System.Drawing.Color.Black
        Me.lblDescV.Location = New System.Drawing.Point(122, 28)
        Me.lblDescV.Name = "lblDescV"
        Me.lblDescV.Size = New System.Drawing.Size(32, 14)
        Me.lblDescV.TabIndex = 11
        Me.lblDescV.Text = "Vrms:"
        Me.lblDescV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblI
        '
        Me.lblI.BackColor = System.Drawing.Color.White
        Me.lblI.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblI.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblI.ForeColor = System.Drawing.Color.Black
        Me.lblI.Location = New System.Drawing.Point(155, 44)
        Me.lblI.Name = "lblI"
        Me.lblI.Size = New System.Drawing.Size(44, 14)
        Me.lblI.TabIndex = 19
        Me.lblI.Tag = "Irms"
        Me.lblI.Text = "0"
        Me.lblI.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblV
        '
        Me.lblV.BackColor = System.Drawing.Color.White
        Me.lblV.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblV.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblV.ForeColor = System.Drawing.Color.Black
        Me.lblV.Location = New System.Drawing.Point(155, 28)
        Me.lblV.Name = "lblV"
        Me.lblV.Size = New System.Drawing.Size(44, 14)
        Me.lblV.TabIndex = 18
        Me.lblV.Tag = "Vrms"
        Me.lblV.Text = "0"
        Me.lblV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDescUmI
        '
        Me.lblDescUmI.BackColor = System.Drawing.Color.LightGray
        Me.lblDescUmI.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescUmI.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescUmI.ForeColor = System.Drawing.Color.Black
        Me.lblDescUmI.Location = New System.Drawing.Point(200, 44)
        Me.lblDescUmI.Name = "lblDescUmI"
        Me.lblDescUmI.Size = New System.Drawing.Size(32, 14)
        Me.lblDescUmI.TabIndex = 27
        Me.lblDescUmI.Text = "A"
        Me.lblDescUmI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDescUmV
        '
        Me.lblDescUmV.BackColor = System.Drawing.Color.LightGray
        Me.lblDescUmV.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescUmV.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescUmV.ForeColor = System.Drawing.Color.Black
        Me.lblDescUmV.Location = New System.Drawing.Point(200, 28)
        Me.lblDescUmV.Name = "lblDescUmV"
        Me.lblDescUmV.Size = New System.Drawing.Size(32, 14)
        Me.lblDescUmV.TabIndex = 26
        Me.lblDescUmV.Text = "V"
        Me.lblDescUmV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc12
        '
        Me.lblDesc12.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc12.Location = New System.Drawing.Point(282, 76)
        Me.lblDesc12.Name = "lblDesc12"
        Me.lblDesc12.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc12.TabIndex = 37
        Me.lblDesc12.Text = "OUT4"
        Me.lblDesc12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc12.Visible = False
        '
        'lblDesc11
        '
        Me.lblDesc11.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc11.Location = New System.Drawing.Point(282, 60)
        Me.lblDesc11.Name = "lblDesc11"
        Me.lblDesc11.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc11.TabIndex = 36
        Me.lblDesc11.Text = "OUT3"
        Me.lblDesc11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc11.Visible = False
        '
        'lblDesc10
        '
        Me.lblDesc10.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc10.Location = New System.Drawing.Point(282, 44)
        Me.lblDesc10.Name = "lblDesc10"
        Me.lblDesc10.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc10.TabIndex = 35
        Me.lblDesc10.Text = "OUT2"
        Me.lblDesc10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc10.Visible = False
        '
        'lblDesc9
        '
        Me.lblDesc9.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc9.Location = New System.Drawing.Point(282, 28)
        Me.lblDesc9.Name = "lblDesc9"
        Me.lblDesc9.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc9.TabIndex = 34
        Me.lblDesc9.Text = "OUT1"
        Me.lblDesc9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc9.Visible = False
        '
        'lblDesc16
        '
        Me.lblDesc16.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc16.Location = New System.Drawing.Point(282, 140)
        Me.lblDesc16.Name = "lblDesc16"
        Me.lblDesc16.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc16.TabIndex = 41
        Me.lblDesc16.Text = "OUT8"
        Me.lblDesc16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc16.Visible = False
        '
        'lblDesc15
        '
        Me.lblDesc15.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc15.Location = New System.Drawing.Point(282, 124)
        Me.lblDesc15.Name = "lblDesc15"
        Me.lblDesc15.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc15.TabIndex = 40
        Me.lblDesc15.Text = "OUT7"
        Me.lblDesc15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc15.Visible = False
        '
        'lblDesc14
        '
        Me.lblDesc14.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc14.Location = New System.Drawing.Point(282, 108)
        Me.lblDesc14.Name = "lblDesc14"
        Me.lblDesc14.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc14.TabIndex = 39
        Me.lblDesc14.Text = "OUT6"
        Me.lblDesc14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc14.Visible = False
        '
        'lblDesc13
        '
        Me.lblDesc13.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc13.Location = New System.Drawing.Point(282, 92)
        Me.lblDesc13.Name = "lblDesc13"
        Me.lblDesc13.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc13.TabIndex = 38
        Me.lblDesc13.Text = "OUT5"
        Me.lblDesc13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc13.Visible = False
        '
        'lblDesc18
        '
        Me.lblDesc18.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc18.Location = New System.Drawing.Point(282, 161)
        Me.lblDesc18.Name = "lblDesc18"
        Me.lblDesc18.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc18.TabIndex = 42
        Me.lblDesc18.Text = "BUZZER"
        Me.lblDesc18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc18.Visible = False
        '
        'lblDesc17
        '
        Me.lblDesc17.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc17.Location = New System.Drawing.Point(158, 160)
        Me.lblDesc17.Name = "lblDesc17"
        Me.lblDesc17.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc17.TabIndex = 33
        Me.lblDesc17.Text = "RESET kWh"
        Me.lblDesc17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc17.Visible = False
        '
        'lblAdd2
        '
        Me.lblAdd2.BackColor = System.Drawing.Color.White
        Me.lblAdd2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd2.Location = New System.Drawing.Point(244, 4)
        Me.lblAdd2.Name = "lblAdd2"
        Me.lblAdd2.Size = New System.Drawing.Size(112, 16)
        Me.lblAdd2.TabIndex = 2
        Me.lblAdd2.Text = "1"
        Me.lblAdd2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkOut
        '
        Me.chkOut.BackColor = System.Drawing.Color.White
        Me.chkOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOut.Location = New System.Drawing.Point(7, 182)
        Me.chkOut.Name = "chkOut"
        Me.chkOut.Size = New System.Drawing.Size(46, 14)
        Me.chkOut.TabIndex = 44
        Me.chkOut.Text = "OUT"
        Me.chkOut.UseVisualStyleBackColor = False
        '
        'ucDFCC2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Controls.Add(Me.chkOut)
        Me.Controls.Add(Me.lblAdd2)
        Me.Controls.Add(Me.lblDesc18)
        Me.Controls.Add(Me.lblDesc17)
        Me.Controls.Add(Me.lblDesc16)
        Me.Controls.Add(Me.lblDesc15)
        Me.Controls.Add(Me.lblDesc14)
        Me.Controls.Add(Me.lblDesc13)
        Me.Controls.Add(Me.lblDesc12)
        Me.Controls.Add(Me.lblDesc11)
        Me.Controls.Add(Me.lblDesc10)
        Me.Controls.Add(Me.lblDesc9)
        Me.Controls.Add(Me.lblDescI)
        Me.Controls.Add(Me.lblDescV)
        Me.Controls.Add(Me.lblI)
        Me.Controls.Add(Me.lblV)
        Me.Controls.Add(Me.lblDescUmI)
        Me.Controls.Add(Me.lblDescUmV)
        Me.Controls.Add(Me.lblQ)
        Me.Controls.Add(Me.lblDescEnergy)
        Me.Controls.Add(Me.lblDescFi)
        Me.Controls.Add(Me.lblDescA)
        Me.Controls.Add(Me.lblDescQ)
        Me.Controls.Add(Me.lblDescP)
        Me.Controls.Add(Me.lblWh)
        Me.Controls.Add(Me.lblkWh)
        Me.Controls.Add(Me.lblFi)
        Me.Controls.Add(Me.lblA)
        Me.Controls.Add(Me.lblP)
        Me.Controls.Add(Me.lblDescUmkWh)
        Me.Controls.Add(Me.lblDescUmWh)
        Me.Controls.Add(Me.lblDescUmA)
        Me.Controls.Add(Me.lblDescUmQ)
        Me.Controls.Add(Me.lblDescUmP)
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
        Me.Name = "ucDFCC2"
        Me.Size = New System.Drawing.Size(360, 200)
        Me.ResumeLayout(False)

    End Sub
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
    Friend WithEvents shpIN1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN3 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN4 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN5 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN6 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN7 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN8 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lblDescEnergy As System.Windows.Forms.Label
    Friend WithEvents lblDescFi As System.Windows.Forms.Label
    Friend WithEvents lblDescA As System.Windows.Forms.Label
    Friend WithEvents lblDescQ As System.Windows.Forms.Label
    Friend WithEvents lblDescP As System.Windows.Forms.Label
    Friend WithEvents lblWh As System.Windows.Forms.Label
    Friend WithEvents lblkWh As System.Windows.Forms.Label
    Friend WithEvents lblFi As System.Windows.Forms.Label
    Friend WithEvents lblA As System.Windows.Forms.Label
    Friend WithEvents lblP As System.Windows.Forms.Label
    Friend WithEvents lblDescUmkWh As System.Windows.Forms.Label
    Friend WithEvents lblDescUmWh As System.Windows.Forms.Label
    Friend WithEvents lblDescUmA As System.Windows.Forms.Label
    Friend WithEvents lblDescUmQ As System.Windows.Forms.Label
    Friend WithEvents lblDescUmP As System.Windows.Forms.Label
    Friend WithEvents lblQ As System.Windows.Forms.Label
    Friend WithEvents lblDescI As System.Windows.Forms.Label
    Friend WithEvents lblDescV As System.Windows.Forms.Label
    Friend WithEvents lblI As System.Windows.Forms.Label
    Friend WithEvents lblV As System.Windows.Forms.Label
    Friend WithEvents lblDescUmI As System.Windows.Forms.Label
    Friend WithEvents lblDescUmV As System.Windows.Forms.Label
    Friend WithEvents shpOUT10 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT9 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT8 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblDesc12 As System.Windows.Forms.Label
    Friend WithEvents lblDesc11 As System.Windows.Forms.Label
    Friend WithEvents lblDesc10 As System.Windows.Forms.Label
    Friend WithEvents lblDesc9 As System.Windows.Forms.Label
    Friend WithEvents lblDesc16 As System.Windows.Forms.Label
    Friend WithEvents lblDesc15 As System.Windows.Forms.Label
    Friend WithEvents lblDesc14 As System.Windows.Forms.Label
    Friend WithEvents lblDesc13 As System.Windows.Forms.Label
    Friend WithEvents lblDesc18 As System.Windows.Forms.Label
    Friend WithEvents lblDesc17 As System.Windows.Forms.Label
    Friend WithEvents lblAdd2 As System.Windows.Forms.Label
    Friend WithEvents chkOut As System.Windows.Forms.CheckBox
    Friend WithEvents shpFrame As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
End Class
