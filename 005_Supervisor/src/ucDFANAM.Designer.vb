<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDFANAM
    Inherits System.Windows.Forms.UserControl

    'Form overrides dispose to clean up the component list.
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
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.shpOUT2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpOUT1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpModule2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpModule1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.lblIn1 = New System.Windows.Forms.Label
        Me.lblDesc1 = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblAdd = New System.Windows.Forms.Label
        Me.lblDesc3 = New System.Windows.Forms.Label
        Me.lblDesc2 = New System.Windows.Forms.Label
        Me.chkOut = New System.Windows.Forms.CheckBox
        Me.shpFrame = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpFrame, Me.shpOUT2, Me.shpOUT1, Me.shpModule2, Me.shpModule1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(120, 200)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'shpOUT2
        '
        Me.shpOUT2.AccessibleDescription = "2"
        Me.shpOUT2.AccessibleName = ""
        Me.shpOUT2.BackColor = System.Drawing.Color.Green
        Me.shpOUT2.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT2.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT2.Location = New System.Drawing.Point(12, 140)
        Me.shpOUT2.Name = "shpOUT2"
        Me.shpOUT2.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT2.Tag = "OUT2"
        Me.shpOUT2.Visible = False
        '
        'shpOUT1
        '
        Me.shpOUT1.AccessibleDescription = "1"
        Me.shpOUT1.AccessibleName = ""
        Me.shpOUT1.BackColor = System.Drawing.Color.Green
        Me.shpOUT1.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT1.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT1.Location = New System.Drawing.Point(12, 124)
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
        Me.shpModule2.Location = New System.Drawing.Point(0, 100)
        Me.shpModule2.Name = "shpModule2"
        Me.shpModule2.Size = New System.Drawing.Size(120, 100)
        Me.shpModule2.Visible = False
        '
        'shpModule1
        '
        Me.shpModule1.BackColor = System.Drawing.Color.Green
        Me.shpModule1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule1.BorderColor = System.Drawing.Color.Green
        Me.shpModule1.BorderWidth = 2
        Me.shpModule1.Location = New System.Drawing.Point(0, 0)
        Me.shpModule1.Name = "shpModule1"
        Me.shpModule1.Size = New System.Drawing.Size(120, 200)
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
        Me.lblIn1.TabIndex = 11
        Me.lblIn1.Tag = "IN1"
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
        Me.lblDesc1.TabIndex = 30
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
        Me.lblName.Size = New System.Drawing.Size(112, 16)
        Me.lblName.TabIndex = 29
        Me.lblName.Text = "DFANA-M"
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
        Me.lblAdd.TabIndex = 28
        Me.lblAdd.Text = "1"
        Me.lblAdd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDesc3
        '
        Me.lblDesc3.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc3.Location = New System.Drawing.Point(42, 140)
        Me.lblDesc3.Name = "lblDesc3"
        Me.lblDesc3.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc3.TabIndex = 32
        Me.lblDesc3.Text = "OUT2"
        Me.lblDesc3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc3.Visible = False
        '
        'lblDesc2
        '
        Me.lblDesc2.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc2.Location = New System.Drawing.Point(42, 124)
        Me.lblDesc2.Name = "lblDesc2"
        Me.lblDesc2.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc2.TabIndex = 31
        Me.lblDesc2.Text = "OUT1"
        Me.lblDesc2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc2.Visible = False
        '
        'chkOut
        '
        Me.chkOut.BackColor = System.Drawing.Color.White
        Me.chkOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOut.Location = New System.Drawing.Point(6, 182)
        Me.chkOut.Name = "chkOut"
        Me.chkOut.Size = New System.Drawing.Size(27, 14)
        Me.chkOut.TabIndex = 312
        Me.chkOut.Text = "O"
        Me.chkOut.UseVisualStyleBackColor = False
        '
        'shpFrame
        '
        Me.shpFrame.BorderColor = System.Drawing.Color.Lime
        Me.shpFrame.BorderWidth = 2
        Me.shpFrame.Cursor = System.Windows.Forms.Cursors.Default
        Me.shpFrame.Enabled = False
        Me.shpFrame.Location = New System.Drawing.Point(0, 0)
        Me.shpFrame.Name = "shpFrame"
        Me.shpFrame.Size = New System.Drawing.Size(120, 200)
        '
        'ucDFANAM
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.chkOut)
        Me.Controls.Add(Me.lblDesc3)
        Me.Controls.Add(Me.lblDesc2)
        Me.Controls.Add(Me.lblDesc1)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblAdd)
        Me.Controls.Add(Me.lblIn1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "ucDFANAM"
        Me.Size = New System.Drawing.Size(120, 200)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lblIn1 As System.Windows.Forms.Label
    Friend WithEvents shpModule1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblDesc1 As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents shpOUT2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblDesc3 As System.Windows.Forms.Label
    Friend WithEvents lblDesc2 As System.Windows.Forms.Label
    Friend WithEvents shpModule2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents chkOut As System.Windows.Forms.CheckBox
    Friend WithEvents shpFrame As Microsoft.VisualBasic.PowerPacks.RectangleShape

End Class
