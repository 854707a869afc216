<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucSlider
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblValue = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.linSlider = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.shpSlider = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.lblChannel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblValue
        '
        Me.lblValue.BackColor = System.Drawing.Color.Gainsboro
        Me.lblValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblValue.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.lblValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValue.ForeColor = System.Drawing.Color.Black
        Me.lblValue.Location = New System.Drawing.Point(3, 51)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.lblValue.Size = New System.Drawing.Size(23, 15)
        Me.lblValue.TabIndex = 4
        Me.lblValue.Text = "0"
        Me.lblValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.linSlider, Me.shpSlider})
        Me.ShapeContainer1.Size = New System.Drawing.Size(30, 72)
        Me.ShapeContainer1.TabIndex = 2
        Me.ShapeContainer1.TabStop = False
        '
        'linSlider
        '
        Me.linSlider.BorderWidth = 2
        Me.linSlider.Name = "linSlider"
        Me.linSlider.X1 = 14
        Me.linSlider.X2 = 14
        Me.linSlider.Y1 = 22
        Me.linSlider.Y2 = 64
        '
        'shpSlider
        '
        Me.shpSlider.BorderColor = System.Drawing.Color.Gray
        Me.shpSlider.FillColor = System.Drawing.Color.Black
        Me.shpSlider.FillGradientColor = System.Drawing.Color.White
        Me.shpSlider.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpSlider.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpSlider.Location = New System.Drawing.Point(0, 0)
        Me.shpSlider.Name = "shpSlider"
        Me.shpSlider.Size = New System.Drawing.Size(28, 72)
        '
        'lblChannel
        '
        Me.lblChannel.BackColor = System.Drawing.Color.Gainsboro
        Me.lblChannel.ForeColor = System.Drawing.Color.Black
        Me.lblChannel.Location = New System.Drawing.Point(3, 3)
        Me.lblChannel.Name = "lblChannel"
        Me.lblChannel.Size = New System.Drawing.Size(23, 13)
        Me.lblChannel.TabIndex = 3
        Me.lblChannel.Text = "1"
        Me.lblChannel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ucSlider
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.lblValue)
        Me.Controls.Add(Me.lblChannel)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "ucSlider"
        Me.Size = New System.Drawing.Size(30, 72)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents shpSlider As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents linSlider As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lblChannel As System.Windows.Forms.Label
    Friend WithEvents lblValue As System.Windows.Forms.Label

End Class
