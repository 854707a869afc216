<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDFART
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
        Me.shpIN1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN3 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN4 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN5 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN6 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpModule1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.shpIN9 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpIN10 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpOUT1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpScale1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpModule2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpFrame = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.lblDesc6 = New System.Windows.Forms.Label()
        Me.lblDesc5 = New System.Windows.Forms.Label()
        Me.lblDesc4 = New System.Windows.Forms.Label()
        Me.lblDesc3 = New System.Windows.Forms.Label()
        Me.lblDesc2 = New System.Windows.Forms.Label()
        Me.lblDesc1 = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblAdd1 = New System.Windows.Forms.Label()
        Me.txtOut = New System.Windows.Forms.TextBox()
        Me.lblOut1 = New System.Windows.Forms.Label()
        Me.lblDesc9 = New System.Windows.Forms.Label()
        Me.lblDesc10 = New System.Windows.Forms.Label()
        Me.chkIn = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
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
        Me.shpIN1.Tag = "SRC1"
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
        Me.shpIN2.Tag = "SRC2"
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
        Me.shpIN3.Tag = "SRC3"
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
        Me.shpIN4.Tag = "SRC4"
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
        Me.shpIN5.Tag = "ON / OFF"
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
        Me.shpIN6.Tag = "MUTE"
        '
        'shpModule1
        '
        Me.shpModule1.BackColor = System.Drawing.Color.Green
        Me.shpModule1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule1.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule1.BorderWidth = 2
        Me.shpModule1.Location = New System.Drawing.Point(0, 0)
        Me.shpModule1.Name = "shpModule1"
        Me.shpModule1.Size = New System.Drawing.Size(120, 200)
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpIN9, Me.shpIN10, Me.shpOUT1, Me.shpScale1, Me.shpModule2, Me.shpIN6, Me.shpIN5, Me.shpIN4, Me.shpIN3, Me.shpIN2, Me.shpIN1, Me.shpModule1, Me.shpFrame})
        Me.ShapeContainer1.Size = New System.Drawing.Size(160, 200)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'shpIN9
        '
        Me.shpIN9.BackColor = System.Drawing.Color.Lime
        Me.shpIN9.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN9.Cursor = System.Windows.Forms.Cursors.Default
        Me.shpIN9.FillColor = System.Drawing.Color.Black
        Me.shpIN9.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN9.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN9.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN9.Location = New System.Drawing.Point(12, 130)
        Me.shpIN9.Name = "shpIN9"
        Me.shpIN9.Size = New System.Drawing.Size(16, 16)
        Me.shpIN9.Tag = "ON / OFF"
        '
        'shpIN10
        '
        Me.shpIN10.BackColor = System.Drawing.Color.Lime
        Me.shpIN10.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpIN10.Cursor = System.Windows.Forms.Cursors.Default
        Me.shpIN10.FillColor = System.Drawing.Color.Black
        Me.shpIN10.FillGradientColor = System.Drawing.Color.Lime
        Me.shpIN10.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpIN10.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpIN10.Location = New System.Drawing.Point(12, 146)
        Me.shpIN10.Name = "shpIN10"
        Me.shpIN10.Size = New System.Drawing.Size(16, 16)
        Me.shpIN10.Tag = "MUTE"
        '
        'shpOUT1
        '
        Me.shpOUT1.AccessibleDescription = "0"
        Me.shpOUT1.BackColor = System.Drawing.Color.Green
        Me.shpOUT1.FillColor = System.Drawing.Color.Lime
        Me.shpOUT1.FillGradientColor = System.Drawing.SystemColors.ControlText
        Me.shpOUT1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT1.Location = New System.Drawing.Point(134, 100)
        Me.shpOUT1.Name = "shpOUT1"
        Me.shpOUT1.Size = New System.Drawing.Size(11, 68)
        Me.shpOUT1.Tag = "VOL1"
        '
        'shpScale1
        '
        Me.shpScale1.AccessibleDescription = "0"
        Me.shpScale1.BackColor = System.Drawing.Color.Green
        Me.shpScale1.FillColor = System.Drawing.Color.LimeGreen
        Me.shpScale1.FillGradientColor = System.Drawing.SystemColors.ControlText
        Me.shpScale1.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.shpScale1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpScale1.Location = New System.Drawing.Point(130, 90)
        Me.shpScale1.Name = "shpScale1"
        Me.shpScale1.Size = New System.Drawing.Size(19, 78)
        Me.shpScale1.Tag = "VOL1"
        '
        'shpModule2
        '
        Me.shpModule2.BackColor = System.Drawing.Color.Green
        Me.shpModule2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule2.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule2.BorderWidth = 2
        Me.shpModule2.Location = New System.Drawing.Point(120, 0)
        Me.shpModule2.Name = "shpModule2"
        Me.shpModule2.Size = New System.Drawing.Size(40, 200)
        '
        'shpFrame
        '
        Me.shpFrame.BorderColor = System.Drawing.Color.Lime
        Me.shpFrame.BorderWidth = 2
        Me.shpFrame.Cursor = System.Windows.Forms.Cursors.Default
        Me.shpFrame.Enabled = False
        Me.shpFrame.Location = New System.Drawing.Point(0, 0)
        Me.shpFrame.Name = "shpFrame"
        Me.shpFrame.Size = New System.Drawing.Size(160, 200)
        '
        'lblDesc6
        '
        Me.lblDesc6.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc6.Location = New System.Drawing.Point(42, 108)
        Me.lblDesc6.Name = "lblDesc6"
        Me.lblDesc6.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc6.TabIndex = 32
        Me.lblDesc6.Text = "SOURCE 6"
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
        Me.lblDesc5.TabIndex = 31
        Me.lblDesc5.Text = "SOURCE 5"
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
        Me.lblDesc4.TabIndex = 30
        Me.lblDesc4.Text = "SOURCE 4"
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
        Me.lblDesc3.TabIndex = 29
        Me.lblDesc3.Text = "SOURCE 3"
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
        Me.lblDesc2.TabIndex = 28
        Me.lblDesc2.Text = "SOURCE 2"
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
        Me.lblDesc1.TabIndex = 27
        Me.lblDesc1.Text = "SOURCE 1"
        Me.lblDesc1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.White
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(4, 180)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(152, 16)
        Me.lblName.TabIndex = 26
        Me.lblName.Text = "DFART"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAdd1
        '
        Me.lblAdd1.BackColor = System.Drawing.Color.White
        Me.lblAdd1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd1.Location = New System.Drawing.Point(4, 4)
        Me.lblAdd1.Name = "lblAdd1"
        Me.lblAdd1.Size = New System.Drawing.Size(152, 16)
        Me.lblAdd1.TabIndex = 25
        Me.lblAdd1.Text = "1"
        Me.lblAdd1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtOut
        '
        Me.txtOut.BackColor = System.Drawing.Color.Yellow
        Me.txtOut.Location = New System.Drawing.Point(123, 62)
        Me.txtOut.Name = "txtOut"
        Me.txtOut.Size = New System.Drawing.Size(35, 20)
        Me.txtOut.TabIndex = 48
        Me.txtOut.Visible = False
        '
        'lblOut1
        '
        Me.lblOut1.AccessibleDescription = "0"
        Me.lblOut1.BackColor = System.Drawing.Color.White
        Me.lblOut1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOut1.ForeColor = System.Drawing.Color.Black
        Me.lblOut1.Location = New System.Drawing.Point(124, 40)
        Me.lblOut1.Name = "lblOut1"
        Me.lblOut1.Size = New System.Drawing.Size(32, 14)
        Me.lblOut1.TabIndex = 47
        Me.lblOut1.Tag = "VOL1"
        Me.lblOut1.Text = "0"
        Me.lblOut1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDesc9
        '
        Me.lblDesc9.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc9.Location = New System.Drawing.Point(42, 130)
        Me.lblDesc9.Name = "lblDesc9"
        Me.lblDesc9.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc9.TabIndex = 31
        Me.lblDesc9.Text = "ON / OFF"
        Me.lblDesc9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc10
        '
        Me.lblDesc10.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc10.Location = New System.Drawing.Point(42, 146)
        Me.lblDesc10.Name = "lblDesc10"
        Me.lblDesc10.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc10.TabIndex = 32
        Me.lblDesc10.Text = "MUTE"
        Me.lblDesc10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkIn
        '
        Me.chkIn.BackColor = System.Drawing.Color.White
        Me.chkIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIn.Location = New System.Drawing.Point(8, 182)
        Me.chkIn.Name = "chkIn"
        Me.chkIn.Size = New System.Drawing.Size(14, 14)
        Me.chkIn.TabIndex = 52
        Me.chkIn.UseVisualStyleBackColor = False
        '
        'ucDFART
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Controls.Add(Me.chkIn)
        Me.Controls.Add(Me.lblDesc10)
        Me.Controls.Add(Me.lblDesc9)
        Me.Controls.Add(Me.txtOut)
        Me.Controls.Add(Me.lblOut1)
        Me.Controls.Add(Me.lblDesc6)
        Me.Controls.Add(Me.lblDesc5)
        Me.Controls.Add(Me.lblDesc4)
        Me.Controls.Add(Me.lblDesc3)
        Me.Controls.Add(Me.lblDesc2)
        Me.Controls.Add(Me.lblDesc1)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblAdd1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "ucDFART"
        Me.Size = New System.Drawing.Size(160, 200)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents shpIN1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN3 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN4 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN5 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN6 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpModule1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lblDesc6 As Label
    Friend WithEvents lblDesc5 As Label
    Friend WithEvents lblDesc4 As Label
    Friend WithEvents lblDesc3 As Label
    Friend WithEvents lblDesc2 As Label
    Friend WithEvents lblDesc1 As Label
    Friend WithEvents lblName As Label
    Friend WithEvents lblAdd1 As Label
    Friend WithEvents shpOUT1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpScale1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents txtOut As TextBox
    Friend WithEvents lblOut1 As Label
    Friend WithEvents shpFrame As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpIN9 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN10 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents lblDesc9 As Label
    Friend WithEvents lblDesc10 As Label
    Friend WithEvents chkIn As CheckBox
End Class
