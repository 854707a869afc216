<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDF4I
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
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpIN4 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN3 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpModule = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.lblAdd = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblDesc1 = New System.Windows.Forms.Label()
        Me.lblDesc2 = New System.Windows.Forms.Label()
        Me.lblDesc3 = New System.Windows.Forms.Label()
        Me.lblDesc4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpIN4, Me.shpIN3, Me.shpIN2, Me.shpIN1, Me.shpModule})
        Me.ShapeContainer1.Size = New System.Drawing.Size(120, 200)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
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
        'lblAdd
        '
        Me.lblAdd.BackColor = System.Drawing.Color.White
        Me.lblAdd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd.Location = New System.Drawing.Point(4, 4)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(112, 16)
        Me.lblAdd.TabIndex = 1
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
        Me.lblName.TabIndex = 2
        Me.lblName.Text = "DF4I"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'ucDF4I
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.lblDesc4)
        Me.Controls.Add(Me.lblDesc3)
        Me.Controls.Add(Me.lblDesc2)
        Me.Controls.Add(Me.lblDesc1)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblAdd)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "ucDF4I"
        Me.Size = New System.Drawing.Size(120, 200)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents shpModule As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblDesc1 As System.Windows.Forms.Label
    Friend WithEvents lblDesc2 As System.Windows.Forms.Label
    Friend WithEvents lblDesc3 As System.Windows.Forms.Label
    Friend WithEvents lblDesc4 As System.Windows.Forms.Label
    Friend WithEvents shpIN4 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN3 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN1 As Microsoft.VisualBasic.PowerPacks.OvalShape

End Class
