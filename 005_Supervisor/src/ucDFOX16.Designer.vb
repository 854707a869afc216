<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDFOX16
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
        Me.shpModule = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpOUT16 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpOUT15 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpOUT14 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpOUT13 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpOUT12 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpOUT11 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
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
        Me.lblDesc8 = New System.Windows.Forms.Label()
        Me.lblDesc7 = New System.Windows.Forms.Label()
        Me.lblDesc6 = New System.Windows.Forms.Label()
        Me.lblDesc5 = New System.Windows.Forms.Label()
        Me.lblDesc4 = New System.Windows.Forms.Label()
        Me.lblDesc3 = New System.Windows.Forms.Label()
        Me.lblDesc2 = New System.Windows.Forms.Label()
        Me.lblDesc1 = New System.Windows.Forms.Label()
        Me.lblAdd = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblDesc16 = New System.Windows.Forms.Label()
        Me.lblDesc15 = New System.Windows.Forms.Label()
        Me.lblDesc14 = New System.Windows.Forms.Label()
        Me.lblDesc13 = New System.Windows.Forms.Label()
        Me.lblDesc12 = New System.Windows.Forms.Label()
        Me.lblDesc11 = New System.Windows.Forms.Label()
        Me.lblDesc10 = New System.Windows.Forms.Label()
        Me.lblDesc9 = New System.Windows.Forms.Label()
        Me.txtOut = New System.Windows.Forms.TextBox()
        Me.lblOut = New System.Windows.Forms.Label()
        Me.chkType = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'shpModule
        '
        Me.shpModule.BackColor = System.Drawing.Color.Green
        Me.shpModule.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule.BorderColor = System.Drawing.Color.Lime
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
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpOUT16, Me.shpOUT15, Me.shpOUT14, Me.shpOUT13, Me.shpOUT12, Me.shpOUT11, Me.shpOUT10, Me.shpOUT9, Me.shpOUT8, Me.shpOUT7, Me.shpOUT6, Me.shpOUT5, Me.shpOUT4, Me.shpOUT3, Me.shpOUT2, Me.shpOUT1, Me.shpModule})
        Me.ShapeContainer1.Size = New System.Drawing.Size(240, 200)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'shpOUT16
        '
        Me.shpOUT16.AccessibleDescription = "16"
        Me.shpOUT16.BackColor = System.Drawing.Color.Green
        Me.shpOUT16.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT16.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT16.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT16.Location = New System.Drawing.Point(132, 140)
        Me.shpOUT16.Name = "shpOUT16"
        Me.shpOUT16.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT16.Tag = "OUT16"
        '
        'shpOUT15
        '
        Me.shpOUT15.AccessibleDescription = "15"
        Me.shpOUT15.AccessibleName = ""
        Me.shpOUT15.BackColor = System.Drawing.Color.Green
        Me.shpOUT15.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT15.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT15.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT15.Location = New System.Drawing.Point(132, 124)
        Me.shpOUT15.Name = "shpOUT15"
        Me.shpOUT15.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT15.Tag = "OUT15"
        '
        'shpOUT14
        '
        Me.shpOUT14.AccessibleDescription = "14"
        Me.shpOUT14.AccessibleName = ""
        Me.shpOUT14.BackColor = System.Drawing.Color.Green
        Me.shpOUT14.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT14.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT14.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT14.Location = New System.Drawing.Point(132, 108)
        Me.shpOUT14.Name = "shpOUT14"
        Me.shpOUT14.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT14.Tag = "OUT14"
        '
        'shpOUT13
        '
        Me.shpOUT13.AccessibleDescription = "13"
        Me.shpOUT13.AccessibleName = ""
        Me.shpOUT13.BackColor = System.Drawing.Color.Green
        Me.shpOUT13.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT13.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT13.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT13.Location = New System.Drawing.Point(132, 92)
        Me.shpOUT13.Name = "shpOUT13"
        Me.shpOUT13.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT13.Tag = "OUT13"
        '
        'shpOUT12
        '
        Me.shpOUT12.AccessibleDescription = "12"
        Me.shpOUT12.BackColor = System.Drawing.Color.Green
        Me.shpOUT12.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT12.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT12.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT12.Location = New System.Drawing.Point(132, 76)
        Me.shpOUT12.Name = "shpOUT12"
        Me.shpOUT12.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT12.Tag = "OUT12"
        '
        'shpOUT11
        '
        Me.shpOUT11.AccessibleDescription = "11"
        Me.shpOUT11.AccessibleName = ""
        Me.shpOUT11.BackColor = System.Drawing.Color.Green
        Me.shpOUT11.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT11.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT11.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT11.Location = New System.Drawing.Point(132, 60)
        Me.shpOUT11.Name = "shpOUT11"
        Me.shpOUT11.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT11.Tag = "OUT11"
        '
        'shpOUT10
        '
        Me.shpOUT10.AccessibleDescription = "10"
        Me.shpOUT10.AccessibleName = ""
        Me.shpOUT10.BackColor = System.Drawing.Color.Green
        Me.shpOUT10.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT10.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT10.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT10.Location = New System.Drawing.Point(132, 44)
        Me.shpOUT10.Name = "shpOUT10"
        Me.shpOUT10.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT10.Tag = "OUT10"
        '
        'shpOUT9
        '
        Me.shpOUT9.AccessibleDescription = "9"
        Me.shpOUT9.AccessibleName = ""
        Me.shpOUT9.BackColor = System.Drawing.Color.Green
        Me.shpOUT9.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT9.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT9.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT9.Location = New System.Drawing.Point(132, 28)
        Me.shpOUT9.Name = "shpOUT9"
        Me.shpOUT9.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT9.Tag = "OUT9"
        '
        'shpOUT8
        '
        Me.shpOUT8.AccessibleDescription = "8"
        Me.shpOUT8.BackColor = System.Drawing.Color.Green
        Me.shpOUT8.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT8.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT8.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT8.Location = New System.Drawing.Point(12, 140)
        Me.shpOUT8.Name = "shpOUT8"
        Me.shpOUT8.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT8.Tag = "OUT8"
        '
        'shpOUT7
        '
        Me.shpOUT7.AccessibleDescription = "7"
        Me.shpOUT7.AccessibleName = ""
        Me.shpOUT7.BackColor = System.Drawing.Color.Green
        Me.shpOUT7.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT7.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT7.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT7.Location = New System.Drawing.Point(12, 124)
        Me.shpOUT7.Name = "shpOUT7"
        Me.shpOUT7.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT7.Tag = "OUT7"
        '
        'shpOUT6
        '
        Me.shpOUT6.AccessibleDescription = "6"
        Me.shpOUT6.AccessibleName = ""
        Me.shpOUT6.BackColor = System.Drawing.Color.Green
        Me.shpOUT6.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT6.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT6.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT6.Location = New System.Drawing.Point(12, 108)
        Me.shpOUT6.Name = "shpOUT6"
        Me.shpOUT6.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT6.Tag = "OUT6"
        '
        'shpOUT5
        '
        Me.shpOUT5.AccessibleDescription = "5"
        Me.shpOUT5.AccessibleName = ""
        Me.shpOUT5.BackColor = System.Drawing.Color.Green
        Me.shpOUT5.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT5.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT5.Location = New System.Drawing.Point(12, 92)
        Me.shpOUT5.Name = "shpOUT5"
        Me.shpOUT5.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT5.Tag = "OUT5"
        '
        'shpOUT4
        '
        Me.shpOUT4.AccessibleDescription = "4"
        Me.shpOUT4.BackColor = System.Drawing.Color.Green
        Me.shpOUT4.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT4.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT4.Location = New System.Drawing.Point(12, 76)
        Me.shpOUT4.Name = "shpOUT4"
        Me.shpOUT4.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT4.Tag = "OUT4"
        '
        'shpOUT3
        '
        Me.shpOUT3.AccessibleDescription = "3"
        Me.shpOUT3.AccessibleName = ""
        Me.shpOUT3.BackColor = System.Drawing.Color.Green
        Me.shpOUT3.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT3.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT3.Location = New System.Drawing.Point(12, 60)
        Me.shpOUT3.Name = "shpOUT3"
        Me.shpOUT3.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT3.Tag = "OUT3"
        '
        'shpOUT2
        '
        Me.shpOUT2.AccessibleDescription = "2"
        Me.shpOUT2.AccessibleName = ""
        Me.shpOUT2.BackColor = System.Drawing.Color.Green
        Me.shpOUT2.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT2.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT2.Location = New System.Drawing.Point(12, 44)
        Me.shpOUT2.Name = "shpOUT2"
        Me.shpOUT2.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT2.Tag = "OUT2"
        '
        'shpOUT1
        '
        Me.shpOUT1.AccessibleDescription = "1"
        Me.shpOUT1.AccessibleName = ""
        Me.shpOUT1.BackColor = System.Drawing.Color.Green
        Me.shpOUT1.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT1.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT1.Location = New System.Drawing.Point(12, 28)
        Me.shpOUT1.Name = "shpOUT1"
        Me.shpOUT1.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT1.Tag = "OUT1"
        '
        'lblDesc8
        '
        Me.lblDesc8.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc8.Location = New System.Drawing.Point(42, 140)
        Me.lblDesc8.Name = "lblDesc8"
        Me.lblDesc8.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc8.TabIndex = 33
        Me.lblDesc8.Text = "OUT8"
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
        Me.lblDesc7.TabIndex = 32
        Me.lblDesc7.Text = "OUT7"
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
        Me.lblDesc6.TabIndex = 31
        Me.lblDesc6.Text = "OUT6"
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
        Me.lblDesc5.TabIndex = 30
        Me.lblDesc5.Text = "OUT5"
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
        Me.lblDesc4.TabIndex = 29
        Me.lblDesc4.Text = "OUT4"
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
        Me.lblDesc3.TabIndex = 28
        Me.lblDesc3.Text = "OUT3"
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
        Me.lblDesc2.TabIndex = 27
        Me.lblDesc2.Text = "OUT2"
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
        Me.lblDesc1.TabIndex = 26
        Me.lblDesc1.Text = "OUT1"
        Me.lblDesc1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAdd
        '
        Me.lblAdd.BackColor = System.Drawing.Color.White
        Me.lblAdd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd.Location = New System.Drawing.Point(4, 4)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(232, 16)
        Me.lblAdd.TabIndex = 25
        Me.lblAdd.Text = "1"
        Me.lblAdd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.White
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(4, 180)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(232, 16)
        Me.lblName.TabIndex = 24
        Me.lblName.Text = "DFOX16"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDesc16
        '
        Me.lblDesc16.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc16.Location = New System.Drawing.Point(162, 140)
        Me.lblDesc16.Name = "lblDesc16"
        Me.lblDesc16.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc16.TabIndex = 41
        Me.lblDesc16.Text = "OUT16"
        Me.lblDesc16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc15
        '
        Me.lblDesc15.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc15.Location = New System.Drawing.Point(162, 124)
        Me.lblDesc15.Name = "lblDesc15"
        Me.lblDesc15.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc15.TabIndex = 40
        Me.lblDesc15.Text = "OUT15"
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
        Me.lblDesc14.TabIndex = 39
        Me.lblDesc14.Text = "OUT14"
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
        Me.lblDesc13.TabIndex = 38
        Me.lblDesc13.Text = "OUT13"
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
        Me.lblDesc12.TabIndex = 37
        Me.lblDesc12.Text = "OUT12"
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
        Me.lblDesc11.TabIndex = 36
        Me.lblDesc11.Text = "OUT11"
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
        Me.lblDesc10.TabIndex = 35
        Me.lblDesc10.Text = "OUT10"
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
        Me.lblDesc9.TabIndex = 34
        Me.lblDesc9.Text = "OUT9"
        Me.lblDesc9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOut
        '
        Me.txtOut.BackColor = System.Drawing.Color.Yellow
        Me.txtOut.Location = New System.Drawing.Point(65, 157)
        Me.txtOut.Name = "txtOut"
        Me.txtOut.Size = New System.Drawing.Size(52, 20)
        Me.txtOut.TabIndex = 274
        Me.txtOut.Visible = False
        '
        'lblOut
        '
        Me.lblOut.AccessibleName = ""
        Me.lblOut.BackColor = System.Drawing.Color.White
        Me.lblOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOut.ForeColor = System.Drawing.Color.Black
        Me.lblOut.Location = New System.Drawing.Point(10, 160)
        Me.lblOut.Name = "lblOut"
        Me.lblOut.Size = New System.Drawing.Size(32, 14)
        Me.lblOut.TabIndex = 273
        Me.lblOut.Tag = "1"
        Me.lblOut.Text = "65535"
        Me.lblOut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkType
        '
        Me.chkType.AutoSize = True
        Me.chkType.BackColor = System.Drawing.Color.LightGray
        Me.chkType.Location = New System.Drawing.Point(133, 160)
        Me.chkType.Name = "chkType"
        Me.chkType.Size = New System.Drawing.Size(69, 17)
        Me.chkType.TabIndex = 281
        Me.chkType.Text = "4 / 16 bit"
        Me.chkType.UseVisualStyleBackColor = False
        '
        'ucDFOX16
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.chkType)
        Me.Controls.Add(Me.txtOut)
        Me.Controls.Add(Me.lblOut)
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
        Me.Controls.Add(Me.lblAdd)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "ucDFOX16"
        Me.Size = New System.Drawing.Size(240, 200)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents shpModule As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lblDesc8 As System.Windows.Forms.Label
    Friend WithEvents lblDesc7 As System.Windows.Forms.Label
    Friend WithEvents lblDesc6 As System.Windows.Forms.Label
    Friend WithEvents lblDesc5 As System.Windows.Forms.Label
    Friend WithEvents lblDesc4 As System.Windows.Forms.Label
    Friend WithEvents lblDesc3 As System.Windows.Forms.Label
    Friend WithEvents lblDesc2 As System.Windows.Forms.Label
    Friend WithEvents lblDesc1 As System.Windows.Forms.Label
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents shpOUT8 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblDesc16 As System.Windows.Forms.Label
    Friend WithEvents lblDesc15 As System.Windows.Forms.Label
    Friend WithEvents lblDesc14 As System.Windows.Forms.Label
    Friend WithEvents lblDesc13 As System.Windows.Forms.Label
    Friend WithEvents lblDesc12 As System.Windows.Forms.Label
    Friend WithEvents lblDesc11 As System.Windows.Forms.Label
    Friend WithEvents lblDesc10 As System.Windows.Forms.Label
    Friend WithEvents lblDesc9 As System.Windows.Forms.Label
    Friend WithEvents shpOUT16 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT15 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT14 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT13 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT12 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT11 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT10 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT9 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents txtOut As System.Windows.Forms.TextBox
    Friend WithEvents lblOut As System.Windows.Forms.Label
    Friend WithEvents chkType As System.Windows.Forms.CheckBox

End Class
