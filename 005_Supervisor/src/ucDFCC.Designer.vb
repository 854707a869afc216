<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDFCC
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
        Me.shpModule = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.shpIN8 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN7 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN6 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN5 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN4 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN3 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN2 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpIN1 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.lblAdd = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblNameP = New System.Windows.Forms.Label
        Me.lblNameQ = New System.Windows.Forms.Label
        Me.lblNameA = New System.Windows.Forms.Label
        Me.lblNameFi = New System.Windows.Forms.Label
        Me.lblNamePm = New System.Windows.Forms.Label
        Me.lblNameQm = New System.Windows.Forms.Label
        Me.lblUmP = New System.Windows.Forms.Label
        Me.lblUmQ = New System.Windows.Forms.Label
        Me.lblUmA = New System.Windows.Forms.Label
        Me.lblUmPm = New System.Windows.Forms.Label
        Me.lblUmQm = New System.Windows.Forms.Label
        Me.lblP = New System.Windows.Forms.Label
        Me.lblQ = New System.Windows.Forms.Label
        Me.lblA = New System.Windows.Forms.Label
        Me.lblFi = New System.Windows.Forms.Label
        Me.lblPm = New System.Windows.Forms.Label
        Me.lblQm = New System.Windows.Forms.Label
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
        Me.shpModule.Size = New System.Drawing.Size(120, 200)
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpIN8, Me.shpIN7, Me.shpIN6, Me.shpIN5, Me.shpIN4, Me.shpIN3, Me.shpIN2, Me.shpIN1, Me.shpModule})
        Me.ShapeContainer1.Size = New System.Drawing.Size(120, 200)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'shpIN8
        '
        Me.shpIN8.BackColor = System.Drawing.Color.Lime
        Me.shpIN8.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN8.FillColor = System.Drawing.Color.Black
        Me.shpIN8.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN8.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN8.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN8.Location = New System.Drawing.Point(100, 152)
        Me.shpIN8.Name = "shpIN8"
        Me.shpIN8.Size = New System.Drawing.Size(12, 12)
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
        Me.shpIN7.Location = New System.Drawing.Point(87, 152)
        Me.shpIN7.Name = "shpIN7"
        Me.shpIN7.Size = New System.Drawing.Size(12, 12)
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
        Me.shpIN6.Location = New System.Drawing.Point(74, 152)
        Me.shpIN6.Name = "shpIN6"
        Me.shpIN6.Size = New System.Drawing.Size(12, 12)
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
        Me.shpIN5.Location = New System.Drawing.Point(61, 152)
        Me.shpIN5.Name = "shpIN5"
        Me.shpIN5.Size = New System.Drawing.Size(12, 12)
        Me.shpIN5.Tag = "IN5"
        '
        'shpIN4
        '
        Me.shpIN4.BackColor = System.Drawing.Color.Lime
        Me.shpIN4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN4.FillColor = System.Drawing.Color.Black
        Me.shpIN4.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN4.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN4.Location = New System.Drawing.Point(48, 152)
        Me.shpIN4.Name = "shpIN4"
        Me.shpIN4.Size = New System.Drawing.Size(12, 12)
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
        Me.shpIN3.Location = New System.Drawing.Point(35, 152)
        Me.shpIN3.Name = "shpIN3"
        Me.shpIN3.Size = New System.Drawing.Size(12, 12)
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
        Me.shpIN2.Location = New System.Drawing.Point(22, 152)
        Me.shpIN2.Name = "shpIN2"
        Me.shpIN2.Size = New System.Drawing.Size(12, 12)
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
        Me.shpIN1.Location = New System.Drawing.Point(9, 152)
        Me.shpIN1.Name = "shpIN1"
        Me.shpIN1.Size = New System.Drawing.Size(12, 12)
        Me.shpIN1.Tag = "IN1"
        '
        'lblAdd
        '
        Me.lblAdd.BackColor = System.Drawing.Color.White
        Me.lblAdd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd.Location = New System.Drawing.Point(4, 4)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(112, 16)
        Me.lblAdd.TabIndex = 5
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
        Me.lblName.Size = New System.Drawing.Size(112, 16)
        Me.lblName.TabIndex = 6
        Me.lblName.Text = "DFCC"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNameP
        '
        Me.lblNameP.BackColor = System.Drawing.Color.LightGray
        Me.lblNameP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNameP.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNameP.ForeColor = System.Drawing.Color.Black
        Me.lblNameP.Location = New System.Drawing.Point(5, 40)
        Me.lblNameP.Name = "lblNameP"
        Me.lblNameP.Size = New System.Drawing.Size(32, 14)
        Me.lblNameP.TabIndex = 11
        Me.lblNameP.Text = "P:"
        Me.lblNameP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNameQ
        '
        Me.lblNameQ.BackColor = System.Drawing.Color.LightGray
        Me.lblNameQ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNameQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNameQ.ForeColor = System.Drawing.Color.Black
        Me.lblNameQ.Location = New System.Drawing.Point(5, 57)
        Me.lblNameQ.Name = "lblNameQ"
        Me.lblNameQ.Size = New System.Drawing.Size(32, 14)
        Me.lblNameQ.TabIndex = 12
        Me.lblNameQ.Text = "Q:"
        Me.lblNameQ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNameA
        '
        Me.lblNameA.BackColor = System.Drawing.Color.LightGray
        Me.lblNameA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNameA.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNameA.ForeColor = System.Drawing.Color.Black
        Me.lblNameA.Location = New System.Drawing.Point(5, 74)
        Me.lblNameA.Name = "lblNameA"
        Me.lblNameA.Size = New System.Drawing.Size(32, 14)
        Me.lblNameA.TabIndex = 13
        Me.lblNameA.Text = "A:"
        Me.lblNameA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNameFi
        '
        Me.lblNameFi.BackColor = System.Drawing.Color.LightGray
        Me.lblNameFi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNameFi.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNameFi.ForeColor = System.Drawing.Color.Black
        Me.lblNameFi.Location = New System.Drawing.Point(5, 91)
        Me.lblNameFi.Name = "lblNameFi"
        Me.lblNameFi.Size = New System.Drawing.Size(32, 14)
        Me.lblNameFi.TabIndex = 14
        Me.lblNameFi.Text = "CosFi"
        Me.lblNameFi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNamePm
        '
        Me.lblNamePm.BackColor = System.Drawing.Color.LightGray
        Me.lblNamePm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNamePm.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNamePm.ForeColor = System.Drawing.Color.Black
        Me.lblNamePm.Location = New System.Drawing.Point(5, 108)
        Me.lblNamePm.Name = "lblNamePm"
        Me.lblNamePm.Size = New System.Drawing.Size(32, 14)
        Me.lblNamePm.TabIndex = 15
        Me.lblNamePm.Text = "Pm:"
        Me.lblNamePm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNameQm
        '
        Me.lblNameQm.BackColor = System.Drawing.Color.LightGray
        Me.lblNameQm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNameQm.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNameQm.ForeColor = System.Drawing.Color.Black
        Me.lblNameQm.Location = New System.Drawing.Point(5, 125)
        Me.lblNameQm.Name = "lblNameQm"
        Me.lblNameQm.Size = New System.Drawing.Size(32, 14)
        Me.lblNameQm.TabIndex = 16
        Me.lblNameQm.Text = "Qm:"
        Me.lblNameQm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUmP
        '
        Me.lblUmP.BackColor = System.Drawing.Color.LightGray
        Me.lblUmP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUmP.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUmP.ForeColor = System.Drawing.Color.Black
        Me.lblUmP.Location = New System.Drawing.Point(83, 40)
        Me.lblUmP.Name = "lblUmP"
        Me.lblUmP.Size = New System.Drawing.Size(32, 14)
        Me.lblUmP.TabIndex = 17
        Me.lblUmP.Text = "W"
        Me.lblUmP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUmQ
        '
        Me.lblUmQ.BackColor = System.Drawing.Color.LightGray
        Me.lblUmQ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUmQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUmQ.ForeColor = System.Drawing.Color.Black
        Me.lblUmQ.Location = New System.Drawing.Point(83, 57)
        Me.lblUmQ.Name = "lblUmQ"
        Me.lblUmQ.Size = New System.Drawing.Size(32, 14)
        Me.lblUmQ.TabIndex = 17
        Me.lblUmQ.Text = "VAR"
        Me.lblUmQ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUmA
        '
        Me.lblUmA.BackColor = System.Drawing.Color.LightGray
        Me.lblUmA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUmA.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUmA.ForeColor = System.Drawing.Color.Black
        Me.lblUmA.Location = New System.Drawing.Point(83, 74)
        Me.lblUmA.Name = "lblUmA"
        Me.lblUmA.Size = New System.Drawing.Size(32, 14)
        Me.lblUmA.TabIndex = 17
        Me.lblUmA.Text = "VA"
        Me.lblUmA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUmPm
        '
        Me.lblUmPm.BackColor = System.Drawing.Color.LightGray
        Me.lblUmPm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUmPm.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUmPm.ForeColor = System.Drawing.Color.Black
        Me.lblUmPm.Location = New System.Drawing.Point(83, 108)
        Me.lblUmPm.Name = "lblUmPm"
        Me.lblUmPm.Size = New System.Drawing.Size(32, 14)
        Me.lblUmPm.TabIndex = 17
        Me.lblUmPm.Text = "W"
        Me.lblUmPm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUmQm
        '
        Me.lblUmQm.BackColor = System.Drawing.Color.LightGray
        Me.lblUmQm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUmQm.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUmQm.ForeColor = System.Drawing.Color.Black
        Me.lblUmQm.Location = New System.Drawing.Point(83, 125)
        Me.lblUmQm.Name = "lblUmQm"
        Me.lblUmQm.Size = New System.Drawing.Size(32, 14)
        Me.lblUmQm.TabIndex = 17
        Me.lblUmQm.Text = "VAR"
        Me.lblUmQm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblP
        '
        Me.lblP.BackColor = System.Drawing.Color.White
        Me.lblP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblP.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP.ForeColor = System.Drawing.Color.Black
        Me.lblP.Location = New System.Drawing.Point(38, 40)
        Me.lblP.Name = "lblP"
        Me.lblP.Size = New System.Drawing.Size(44, 14)
        Me.lblP.TabIndex = 17
        Me.lblP.Text = "0"
        Me.lblP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblQ
        '
        Me.lblQ.BackColor = System.Drawing.Color.White
        Me.lblQ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQ.ForeColor = System.Drawing.Color.Black
        Me.lblQ.Location = New System.Drawing.Point(38, 57)
        Me.lblQ.Name = "lblQ"
        Me.lblQ.Size = New System.Drawing.Size(44, 14)
        Me.lblQ.TabIndex = 17
        Me.lblQ.Text = "0"
        Me.lblQ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblA
        '
        Me.lblA.BackColor = System.Drawing.Color.White
        Me.lblA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblA.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA.ForeColor = System.Drawing.Color.Black
        Me.lblA.Location = New System.Drawing.Point(38, 74)
        Me.lblA.Name = "lblA"
        Me.lblA.Size = New System.Drawing.Size(44, 14)
        Me.lblA.TabIndex = 17
        Me.lblA.Text = "0"
        Me.lblA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFi
        '
        Me.lblFi.BackColor = System.Drawing.Color.White
        Me.lblFi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFi.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFi.ForeColor = System.Drawing.Color.Black
        Me.lblFi.Location = New System.Drawing.Point(38, 91)
        Me.lblFi.Name = "lblFi"
        Me.lblFi.Size = New System.Drawing.Size(44, 14)
        Me.lblFi.TabIndex = 17
        Me.lblFi.Text = "0"
        Me.lblFi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPm
        '
        Me.lblPm.BackColor = System.Drawing.Color.White
        Me.lblPm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPm.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPm.ForeColor = System.Drawing.Color.Black
        Me.lblPm.Location = New System.Drawing.Point(38, 108)
        Me.lblPm.Name = "lblPm"
        Me.lblPm.Size = New System.Drawing.Size(44, 14)
        Me.lblPm.TabIndex = 17
        Me.lblPm.Text = "0"
        Me.lblPm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblQm
        '
        Me.lblQm.BackColor = System.Drawing.Color.White
        Me.lblQm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblQm.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQm.ForeColor = System.Drawing.Color.Black
        Me.lblQm.Location = New System.Drawing.Point(38, 125)
        Me.lblQm.Name = "lblQm"
        Me.lblQm.Size = New System.Drawing.Size(44, 14)
        Me.lblQm.TabIndex = 17
        Me.lblQm.Text = "0"
        Me.lblQm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucDFCC
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.lblNameQm)
        Me.Controls.Add(Me.lblNamePm)
        Me.Controls.Add(Me.lblNameFi)
        Me.Controls.Add(Me.lblNameA)
        Me.Controls.Add(Me.lblNameQ)
        Me.Controls.Add(Me.lblNameP)
        Me.Controls.Add(Me.lblQm)
        Me.Controls.Add(Me.lblPm)
        Me.Controls.Add(Me.lblFi)
        Me.Controls.Add(Me.lblA)
        Me.Controls.Add(Me.lblQ)
        Me.Controls.Add(Me.lblP)
        Me.Controls.Add(Me.lblUmQm)
        Me.Controls.Add(Me.lblUmPm)
        Me.Controls.Add(Me.lblUmA)
        Me.Controls.Add(Me.lblUmQ)
        Me.Controls.Add(Me.lblUmP)
        Me.Controls.Add(Me.lblAdd)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "ucDFCC"
        Me.Size = New System.Drawing.Size(120, 200)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents shpModule As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblNameP As System.Windows.Forms.Label
    Friend WithEvents lblNameQ As System.Windows.Forms.Label
    Friend WithEvents lblNameA As System.Windows.Forms.Label
    Friend WithEvents lblNameFi As System.Windows.Forms.Label
    Friend WithEvents lblNamePm As System.Windows.Forms.Label
    Friend WithEvents lblNameQm As System.Windows.Forms.Label
    Friend WithEvents lblUmP As System.Windows.Forms.Label
    Friend WithEvents lblUmQ As System.Windows.Forms.Label
    Friend WithEvents lblUmA As System.Windows.Forms.Label
    Friend WithEvents lblUmPm As System.Windows.Forms.Label
    Friend WithEvents lblUmQm As System.Windows.Forms.Label
    Friend WithEvents lblP As System.Windows.Forms.Label
    Friend WithEvents lblQ As System.Windows.Forms.Label
    Friend WithEvents lblA As System.Windows.Forms.Label
    Friend WithEvents lblFi As System.Windows.Forms.Label
    Friend WithEvents lblPm As System.Windows.Forms.Label
    Friend WithEvents lblQm As System.Windows.Forms.Label
    Friend WithEvents shpIN1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN7 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN6 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN5 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN4 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN3 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN8 As Microsoft.VisualBasic.PowerPacks.OvalShape

End Class
