<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDFLUX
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
        Me.shpModule = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.shpIN1 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpScale1 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.lblIn1 = New System.Windows.Forms.Label
        Me.lblDesc1 = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblAdd = New System.Windows.Forms.Label
        Me.rbt1 = New System.Windows.Forms.RadioButton
        Me.rbt2 = New System.Windows.Forms.RadioButton
        Me.rbt3 = New System.Windows.Forms.RadioButton
        Me.rbt4 = New System.Windows.Forms.RadioButton
        Me.rbt5 = New System.Windows.Forms.RadioButton
        Me.rbt7 = New System.Windows.Forms.RadioButton
        Me.rbt6 = New System.Windows.Forms.RadioButton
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
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpIN1, Me.shpScale1, Me.shpModule})
        Me.ShapeContainer1.Size = New System.Drawing.Size(120, 200)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'shpIN1
        '
        Me.shpIN1.BorderColor = System.Drawing.Color.Gold
        Me.shpIN1.FillColor = System.Drawing.Color.Gold
        Me.shpIN1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN1.Location = New System.Drawing.Point(14, 75)
        Me.shpIN1.Name = "shpIN1"
        Me.shpIN1.Size = New System.Drawing.Size(10, 10)
        Me.shpIN1.Tag = "IN1"
        '
        'shpScale1
        '
        Me.shpScale1.FillColor = System.Drawing.Color.DarkGoldenrod
        Me.shpScale1.FillGradientColor = System.Drawing.Color.Black
        Me.shpScale1.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpScale1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpScale1.Location = New System.Drawing.Point(4, 65)
        Me.shpScale1.Name = "shpScale1"
        Me.shpScale1.Size = New System.Drawing.Size(30, 30)
        Me.shpScale1.Tag = "IN1"
        '
        'lblIn1
        '
        Me.lblIn1.BackColor = System.Drawing.Color.White
        Me.lblIn1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblIn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIn1.ForeColor = System.Drawing.Color.Black
        Me.lblIn1.Location = New System.Drawing.Point(4, 40)
        Me.lblIn1.Name = "lblIn1"
        Me.lblIn1.Size = New System.Drawing.Size(32, 14)
        Me.lblIn1.TabIndex = 15
        Me.lblIn1.Tag = "LUX"
        Me.lblIn1.Text = "0"
        Me.lblIn1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDesc1
        '
        Me.lblDesc1.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc1.Location = New System.Drawing.Point(42, 40)
        Me.lblDesc1.Name = "lblDesc1"
        Me.lblDesc1.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc1.TabIndex = 14
        Me.lblDesc1.Text = "LUX"
        Me.lblDesc1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.White
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(4, 180)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(112, 16)
        Me.lblName.TabIndex = 13
        Me.lblName.Text = "DFLUX/DFSUN"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAdd
        '
        Me.lblAdd.BackColor = System.Drawing.Color.White
        Me.lblAdd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd.Location = New System.Drawing.Point(4, 4)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(112, 16)
        Me.lblAdd.TabIndex = 12
        Me.lblAdd.Text = "1"
        Me.lblAdd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbt1
        '
        Me.rbt1.BackColor = System.Drawing.Color.LightGray
        Me.rbt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt1.Location = New System.Drawing.Point(4, 101)
        Me.rbt1.Margin = New System.Windows.Forms.Padding(0)
        Me.rbt1.Name = "rbt1"
        Me.rbt1.Size = New System.Drawing.Size(53, 17)
        Me.rbt1.TabIndex = 76
        Me.rbt1.Text = "250"
        Me.rbt1.UseVisualStyleBackColor = False
        '
        'rbt2
        '
        Me.rbt2.BackColor = System.Drawing.Color.LightGray
        Me.rbt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt2.Location = New System.Drawing.Point(4, 120)
        Me.rbt2.Margin = New System.Windows.Forms.Padding(0)
        Me.rbt2.Name = "rbt2"
        Me.rbt2.Size = New System.Drawing.Size(53, 17)
        Me.rbt2.TabIndex = 76
        Me.rbt2.Text = "500"
        Me.rbt2.UseVisualStyleBackColor = False
        '
        'rbt3
        '
        Me.rbt3.BackColor = System.Drawing.Color.LightGray
        Me.rbt3.Checked = True
        Me.rbt3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt3.Location = New System.Drawing.Point(4, 139)
        Me.rbt3.Margin = New System.Windows.Forms.Padding(0)
        Me.rbt3.Name = "rbt3"
        Me.rbt3.Size = New System.Drawing.Size(53, 17)
        Me.rbt3.TabIndex = 76
        Me.rbt3.TabStop = True
        Me.rbt3.Text = "1K"
        Me.rbt3.UseVisualStyleBackColor = False
        '
        'rbt4
        '
        Me.rbt4.BackColor = System.Drawing.Color.LightGray
        Me.rbt4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt4.Location = New System.Drawing.Point(4, 158)
        Me.rbt4.Margin = New System.Windows.Forms.Padding(0)
        Me.rbt4.Name = "rbt4"
        Me.rbt4.Size = New System.Drawing.Size(53, 17)
        Me.rbt4.TabIndex = 76
        Me.rbt4.Text = "1.5K"
        Me.rbt4.UseVisualStyleBackColor = False
        '
        'rbt5
        '
        Me.rbt5.BackColor = System.Drawing.Color.LightGray
        Me.rbt5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt5.Location = New System.Drawing.Point(64, 101)
        Me.rbt5.Margin = New System.Windows.Forms.Padding(0)
        Me.rbt5.Name = "rbt5"
        Me.rbt5.Size = New System.Drawing.Size(53, 17)
        Me.rbt5.TabIndex = 76
        Me.rbt5.Text = "2K"
        Me.rbt5.UseVisualStyleBackColor = False
        '
        'rbt7
        '
        Me.rbt7.BackColor = System.Drawing.Color.LightGray
        Me.rbt7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt7.Location = New System.Drawing.Point(64, 139)
        Me.rbt7.Margin = New System.Windows.Forms.Padding(0)
        Me.rbt7.Name = "rbt7"
        Me.rbt7.Size = New System.Drawing.Size(53, 17)
        Me.rbt7.TabIndex = 76
        Me.rbt7.Text = "100K"
        Me.rbt7.UseVisualStyleBackColor = False
        '
        'rbt6
        '
        Me.rbt6.BackColor = System.Drawing.Color.LightGray
        Me.rbt6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt6.Location = New System.Drawing.Point(64, 120)
        Me.rbt6.Margin = New System.Windows.Forms.Padding(0)
        Me.rbt6.Name = "rbt6"
        Me.rbt6.Size = New System.Drawing.Size(53, 17)
        Me.rbt6.TabIndex = 76
        Me.rbt6.Text = "20K"
        Me.rbt6.UseVisualStyleBackColor = False
        '
        'ucDFLUX
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.rbt6)
        Me.Controls.Add(Me.rbt7)
        Me.Controls.Add(Me.rbt5)
        Me.Controls.Add(Me.rbt4)
        Me.Controls.Add(Me.rbt3)
        Me.Controls.Add(Me.rbt2)
        Me.Controls.Add(Me.rbt1)
        Me.Controls.Add(Me.lblIn1)
        Me.Controls.Add(Me.lblDesc1)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblAdd)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "ucDFLUX"
        Me.Size = New System.Drawing.Size(120, 200)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents shpModule As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents shpIN1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpScale1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents lblIn1 As System.Windows.Forms.Label
    Friend WithEvents lblDesc1 As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents rbt1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbt2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbt3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbt4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbt5 As System.Windows.Forms.RadioButton
    Friend WithEvents rbt7 As System.Windows.Forms.RadioButton
    Friend WithEvents rbt6 As System.Windows.Forms.RadioButton

End Class
