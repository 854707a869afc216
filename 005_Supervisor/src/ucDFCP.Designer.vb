<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDFCP
    Inherits UserControl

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
        Me.shpVIRT16 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT15 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT14 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT13 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT12 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT11 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT10 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT9 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpVIRT1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblAdd = New System.Windows.Forms.Label()
        Me.lblDesc4 = New System.Windows.Forms.Label()
        Me.lblDesc3 = New System.Windows.Forms.Label()
        Me.lblDesc2 = New System.Windows.Forms.Label()
        Me.lblDesc1 = New System.Windows.Forms.Label()
        Me.lblDesc8 = New System.Windows.Forms.Label()
        Me.lblDesc7 = New System.Windows.Forms.Label()
        Me.lblDesc6 = New System.Windows.Forms.Label()
        Me.lblDesc5 = New System.Windows.Forms.Label()
        Me.lblDesc12 = New System.Windows.Forms.Label()
        Me.lblDesc11 = New System.Windows.Forms.Label()
        Me.lblDesc10 = New System.Windows.Forms.Label()
        Me.lblDesc9 = New System.Windows.Forms.Label()
        Me.lblDesc16 = New System.Windows.Forms.Label()
        Me.lblDesc15 = New System.Windows.Forms.Label()
        Me.lblDesc14 = New System.Windows.Forms.Label()
        Me.lblDesc13 = New System.Windows.Forms.Label()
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
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpVIRT16, Me.shpVIRT15, Me.shpVIRT14, Me.shpVIRT13, Me.shpVIRT12, Me.shpVIRT11, Me.shpVIRT10, Me.shpVIRT9, Me.shpVIRT8, Me.shpVIRT7, Me.shpVIRT6, Me.shpVIRT5, Me.shpVIRT4, Me.shpVIRT3, Me.shpVIRT2, Me.shpVIRT1, Me.shpModule})
        Me.ShapeContainer1.Size = New System.Drawing.Size(240, 200)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'shpVIRT16
        '
        Me.shpVIRT16.AccessibleDescription = "16"
        Me.shpVIRT16.BackColor = System.Drawing.Color.Green
        Me.shpVIRT16.CornerRadius = 3
        Me.shpVIRT16.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT16.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpVIRT16.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT16.Location = New System.Drawing.Point(132, 140)
        Me.shpVIRT16.Name = "shpVIRT16"
        Me.shpVIRT16.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT16.Tag = "VIRT16"
        '
        'shpVIRT15
        '
        Me.shpVIRT15.AccessibleDescription = "15"
        Me.shpVIRT15.BackColor = System.Drawing.Color.Green
        Me.shpVIRT15.CornerRadius = 3
        Me.shpVIRT15.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT15.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpVIRT15.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT15.Location = New System.Drawing.Point(132, 124)
        Me.shpVIRT15.Name = "shpVIRT15"
        Me.shpVIRT15.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT15.Tag = "VIRT15"
        '
        'shpVIRT14
        '
        Me.shpVIRT14.AccessibleDescription = "14"
        Me.shpVIRT14.BackColor = System.Drawing.Color.Green
        Me.shpVIRT14.CornerRadius = 3
        Me.shpVIRT14.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT14.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpVIRT14.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT14.Location = New System.Drawing.Point(132, 108)
        Me.shpVIRT14.Name = "shpVIRT14"
        Me.shpVIRT14.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT14.Tag = "VIRT14"
        '
        'shpVIRT13
        '
        Me.shpVIRT13.AccessibleDescription = "13"
        Me.shpVIRT13.BackColor = System.Drawing.Color.Green
        Me.shpVIRT13.CornerRadius = 3
        Me.shpVIRT13.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT13.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpVIRT13.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT13.Location = New System.Drawing.Point(132, 92)
        Me.shpVIRT13.Name = "shpVIRT13"
        Me.shpVIRT13.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT13.Tag = "VIRT13"
        '
        'shpVIRT12
        '
        Me.shpVIRT12.AccessibleDescription = "12"
        Me.shpVIRT12.BackColor = System.Drawing.Color.Green
        Me.shpVIRT12.CornerRadius = 3
        Me.shpVIRT12.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT12.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpVIRT12.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT12.Location = New System.Drawing.Point(132, 76)
        Me.shpVIRT12.Name = "shpVIRT12"
        Me.shpVIRT12.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT12.Tag = "VIRT12"
        '
        'shpVIRT11
        '
        Me.shpVIRT11.AccessibleDescription = "11"
        Me.shpVIRT11.BackColor = System.Drawing.Color.Green
        Me.shpVIRT11.CornerRadius = 3
        Me.shpVIRT11.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT11.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpVIRT11.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT11.Location = New System.Drawing.Point(132, 60)
        Me.shpVIRT11.Name = "shpVIRT11"
        Me.shpVIRT11.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT11.Tag = "VIRT11"
        '
        'shpVIRT10
        '
        Me.shpVIRT10.AccessibleDescription = "10"
        Me.shpVIRT10.BackColor = System.Drawing.Color.Green
        Me.shpVIRT10.CornerRadius = 3
        Me.shpVIRT10.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT10.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpVIRT10.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT10.Location = New System.Drawing.Point(132, 44)
        Me.shpVIRT10.Name = "shpVIRT10"
        Me.shpVIRT10.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT10.Tag = "VIRT10"
        '
        'shpVIRT9
        '
        Me.shpVIRT9.AccessibleDescription = "9"
        Me.shpVIRT9.BackColor = System.Drawing.Color.Green
        Me.shpVIRT9.CornerRadius = 3
        Me.shpVIRT9.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT9.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpVIRT9.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT9.Location = New System.Drawing.Point(132, 28)
        Me.shpVIRT9.Name = "shpVIRT9"
        Me.shpVIRT9.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT9.Tag = "VIRT9"
        '
        'shpVIRT8
        '
        Me.shpVIRT8.AccessibleDescription = "8"
        Me.shpVIRT8.BackColor = System.Drawing.Color.Green
        Me.shpVIRT8.CornerRadius = 3
        Me.shpVIRT8.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT8.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpVIRT8.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT8.Location = New System.Drawing.Point(12, 140)
        Me.shpVIRT8.Name = "shpVIRT8"
        Me.shpVIRT8.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT8.Tag = "VIRT8"
        '
        'shpVIRT7
        '
        Me.shpVIRT7.AccessibleDescription = "7"
        Me.shpVIRT7.BackColor = System.Drawing.Color.Green
        Me.shpVIRT7.CornerRadius = 3
        Me.shpVIRT7.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT7.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpVIRT7.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT7.Location = New System.Drawing.Point(12, 124)
        Me.shpVIRT7.Name = "shpVIRT7"
        Me.shpVIRT7.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT7.Tag = "VIRT7"
        '
        'shpVIRT6
        '
        Me.shpVIRT6.AccessibleDescription = "6"
        Me.shpVIRT6.BackColor = System.Drawing.Color.Green
        Me.shpVIRT6.CornerRadius = 3
        Me.shpVIRT6.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT6.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpVIRT6.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT6.Location = New System.Drawing.Point(12, 108)
        Me.shpVIRT6.Name = "shpVIRT6"
        Me.shpVIRT6.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT6.Tag = "VIRT6"
        '
        'shpVIRT5
        '
        Me.shpVIRT5.AccessibleDescription = "5"
        Me.shpVIRT5.BackColor = System.Drawing.Color.Green
        Me.shpVIRT5.CornerRadius = 3
        Me.shpVIRT5.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT5.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpVIRT5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT5.Location = New System.Drawing.Point(12, 92)
        Me.shpVIRT5.Name = "shpVIRT5"
        Me.shpVIRT5.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT5.Tag = "VIRT5"
        '
        'shpVIRT4
        '
        Me.shpVIRT4.AccessibleDescription = "4"
        Me.shpVIRT4.BackColor = System.Drawing.Color.Green
        Me.shpVIRT4.CornerRadius = 3
        Me.shpVIRT4.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT4.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpVIRT4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT4.Location = New System.Drawing.Point(12, 76)
        Me.shpVIRT4.Name = "shpVIRT4"
        Me.shpVIRT4.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT4.Tag = "VIRT4"
        '
        'shpVIRT3
        '
        Me.shpVIRT3.AccessibleDescription = "3"
        Me.shpVIRT3.BackColor = System.Drawing.Color.Green
        Me.shpVIRT3.CornerRadius = 3
        Me.shpVIRT3.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT3.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpVIRT3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT3.Location = New System.Drawing.Point(12, 60)
        Me.shpVIRT3.Name = "shpVIRT3"
        Me.shpVIRT3.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT3.Tag = "VIRT3"
        '
        'shpVIRT2
        '
        Me.shpVIRT2.AccessibleDescription = "2"
        Me.shpVIRT2.BackColor = System.Drawing.Color.Green
        Me.shpVIRT2.CornerRadius = 3
        Me.shpVIRT2.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT2.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpVIRT2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT2.Location = New System.Drawing.Point(12, 44)
        Me.shpVIRT2.Name = "shpVIRT2"
        Me.shpVIRT2.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT2.Tag = "VIRT2"
        '
        'shpVIRT1
        '
        Me.shpVIRT1.AccessibleDescription = "1"
        Me.shpVIRT1.BackColor = System.Drawing.Color.Green
        Me.shpVIRT1.CornerRadius = 3
        Me.shpVIRT1.FillGradientColor = System.Drawing.Color.Lime
        Me.shpVIRT1.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpVIRT1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpVIRT1.Location = New System.Drawing.Point(12, 28)
        Me.shpVIRT1.Name = "shpVIRT1"
        Me.shpVIRT1.Size = New System.Drawing.Size(16, 16)
        Me.shpVIRT1.Tag = "VIRT1"
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.White
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(4, 180)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(232, 16)
        Me.lblName.TabIndex = 4
        Me.lblName.Text = "DFCP"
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
        Me.lblAdd.TabIndex = 3
        Me.lblAdd.Text = "1"
        Me.lblAdd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDesc4
        '
        Me.lblDesc4.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc4.Location = New System.Drawing.Point(42, 76)
        Me.lblDesc4.Name = "lblDesc4"
        Me.lblDesc4.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc4.TabIndex = 21
        Me.lblDesc4.Text = "VIRT4"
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
        Me.lblDesc3.TabIndex = 20
        Me.lblDesc3.Text = "VIRT3"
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
        Me.lblDesc2.TabIndex = 19
        Me.lblDesc2.Text = "VIRT2"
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
        Me.lblDesc1.TabIndex = 18
        Me.lblDesc1.Text = "VIRT1"
        Me.lblDesc1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc8
        '
        Me.lblDesc8.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc8.Location = New System.Drawing.Point(42, 140)
        Me.lblDesc8.Name = "lblDesc8"
        Me.lblDesc8.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc8.TabIndex = 25
        Me.lblDesc8.Text = "VIRT8"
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
        Me.lblDesc7.TabIndex = 24
        Me.lblDesc7.Text = "VIRT7"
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
        Me.lblDesc6.TabIndex = 23
        Me.lblDesc6.Text = "VIRT6"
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
        Me.lblDesc5.TabIndex = 22
        Me.lblDesc5.Text = "VIRT5"
        Me.lblDesc5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc12
        '
        Me.lblDesc12.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc12.Location = New System.Drawing.Point(162, 76)
        Me.lblDesc12.Name = "lblDesc12"
        Me.lblDesc12.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc12.TabIndex = 29
        Me.lblDesc12.Text = "VIRT12"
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
        Me.lblDesc11.TabIndex = 28
        Me.lblDesc11.Text = "VIRT11"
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
        Me.lblDesc10.TabIndex = 27
        Me.lblDesc10.Text = "VIRT10"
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
        Me.lblDesc9.TabIndex = 26
        Me.lblDesc9.Text = "VIRT9"
        Me.lblDesc9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc16
        '
        Me.lblDesc16.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc16.Location = New System.Drawing.Point(162, 140)
        Me.lblDesc16.Name = "lblDesc16"
        Me.lblDesc16.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc16.TabIndex = 33
        Me.lblDesc16.Text = "VIRT16"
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
        Me.lblDesc15.TabIndex = 32
        Me.lblDesc15.Text = "VIRT15"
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
        Me.lblDesc14.TabIndex = 31
        Me.lblDesc14.Text = "VIRT14"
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
        Me.lblDesc13.TabIndex = 30
        Me.lblDesc13.Text = "VIRT13"
        Me.lblDesc13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkType
        '
        Me.chkType.AutoSize = True
        Me.chkType.BackColor = System.Drawing.Color.LightGray
        Me.chkType.Checked = True
        Me.chkType.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkType.Location = New System.Drawing.Point(162, 158)
        Me.chkType.Name = "chkType"
        Me.chkType.Size = New System.Drawing.Size(69, 17)
        Me.chkType.TabIndex = 282
        Me.chkType.Text = "4 / 16 bit"
        Me.chkType.UseVisualStyleBackColor = False
        '
        'ucDFCP
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.chkType)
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
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblAdd)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "ucDFCP"
        Me.Size = New System.Drawing.Size(240, 200)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents shpModule As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents lblDesc4 As System.Windows.Forms.Label
    Friend WithEvents lblDesc3 As System.Windows.Forms.Label
    Friend WithEvents lblDesc2 As System.Windows.Forms.Label
    Friend WithEvents lblDesc1 As System.Windows.Forms.Label
    Friend WithEvents shpVIRT4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT8 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT12 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT11 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT10 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT9 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblDesc8 As System.Windows.Forms.Label
    Friend WithEvents lblDesc7 As System.Windows.Forms.Label
    Friend WithEvents lblDesc6 As System.Windows.Forms.Label
    Friend WithEvents lblDesc5 As System.Windows.Forms.Label
    Friend WithEvents lblDesc12 As System.Windows.Forms.Label
    Friend WithEvents lblDesc11 As System.Windows.Forms.Label
    Friend WithEvents lblDesc10 As System.Windows.Forms.Label
    Friend WithEvents lblDesc9 As System.Windows.Forms.Label
    Friend WithEvents lblDesc16 As System.Windows.Forms.Label
    Friend WithEvents lblDesc15 As System.Windows.Forms.Label
    Friend WithEvents lblDesc14 As System.Windows.Forms.Label
    Friend WithEvents lblDesc13 As System.Windows.Forms.Label
    Friend WithEvents shpVIRT16 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT15 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT14 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpVIRT13 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents chkType As System.Windows.Forms.CheckBox
End Class
