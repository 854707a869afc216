<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDFDIM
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
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.shpOUT11 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpOUT10 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpOUT9 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpOUT12 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpFrame = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpOUT13 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpOUT14 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpOUT1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpScale1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpModule2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpModule1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.lblAdd = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblDesc1 = New System.Windows.Forms.Label
        Me.lblOut1 = New System.Windows.Forms.Label
        Me.txtOut = New System.Windows.Forms.TextBox
        Me.chkIn = New System.Windows.Forms.CheckBox
        Me.lblDesc8 = New System.Windows.Forms.Label
        Me.lblDesc10 = New System.Windows.Forms.Label
        Me.lblDesc9 = New System.Windows.Forms.Label
        Me.lblIn1 = New System.Windows.Forms.Label
        Me.lblDesc2 = New System.Windows.Forms.Label
        Me.lblDesc5 = New System.Windows.Forms.Label
        Me.lblDesc6 = New System.Windows.Forms.Label
        Me.lblDesc7 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpOUT11, Me.shpOUT10, Me.shpOUT9, Me.shpOUT12, Me.shpFrame, Me.shpOUT13, Me.shpOUT14, Me.shpOUT1, Me.shpScale1, Me.shpModule2, Me.shpModule1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(240, 200)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'shpOUT11
        '
        Me.shpOUT11.AccessibleDescription = ""
        Me.shpOUT11.BackColor = System.Drawing.Color.Lime
        Me.shpOUT11.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpOUT11.FillColor = System.Drawing.Color.Black
        Me.shpOUT11.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT11.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT11.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT11.Location = New System.Drawing.Point(12, 112)
        Me.shpOUT11.Name = "shpOUT11"
        Me.shpOUT11.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT11.Tag = "OUT11"
        '
        'shpOUT10
        '
        Me.shpOUT10.AccessibleDescription = ""
        Me.shpOUT10.BackColor = System.Drawing.Color.Lime
        Me.shpOUT10.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpOUT10.FillColor = System.Drawing.Color.Black
        Me.shpOUT10.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT10.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT10.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT10.Location = New System.Drawing.Point(12, 96)
        Me.shpOUT10.Name = "shpOUT10"
        Me.shpOUT10.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT10.Tag = "OUT10"
        '
        'shpOUT9
        '
        Me.shpOUT9.AccessibleDescription = ""
        Me.shpOUT9.BackColor = System.Drawing.Color.Lime
        Me.shpOUT9.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpOUT9.FillColor = System.Drawing.Color.Black
        Me.shpOUT9.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT9.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT9.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT9.Location = New System.Drawing.Point(12, 80)
        Me.shpOUT9.Name = "shpOUT9"
        Me.shpOUT9.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT9.Tag = "OUT9"
        '
        'shpOUT12
        '
        Me.shpOUT12.AccessibleDescription = ""
        Me.shpOUT12.BackColor = System.Drawing.Color.Lime
        Me.shpOUT12.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpOUT12.FillColor = System.Drawing.Color.Black
        Me.shpOUT12.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT12.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT12.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT12.Location = New System.Drawing.Point(12, 128)
        Me.shpOUT12.Name = "shpOUT12"
        Me.shpOUT12.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT12.Tag = "OUT12"
        '
        'shpFrame
        '
        Me.shpFrame.BackColor = System.Drawing.Color.Transparent
        Me.shpFrame.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpFrame.BorderColor = System.Drawing.Color.Lime
        Me.shpFrame.BorderWidth = 2
        Me.shpFrame.Enabled = False
        Me.shpFrame.Location = New System.Drawing.Point(0, 0)
        Me.shpFrame.Name = "shpFrame"
        Me.shpFrame.Size = New System.Drawing.Size(240, 200)
        '
        'shpOUT13
        '
        Me.shpOUT13.AccessibleDescription = ""
        Me.shpOUT13.BackColor = System.Drawing.Color.Lime
        Me.shpOUT13.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpOUT13.FillColor = System.Drawing.Color.Black
        Me.shpOUT13.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT13.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT13.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT13.Location = New System.Drawing.Point(12, 144)
        Me.shpOUT13.Name = "shpOUT13"
        Me.shpOUT13.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT13.Tag = "OUT13"
        '
        'shpOUT14
        '
        Me.shpOUT14.AccessibleDescription = ""
        Me.shpOUT14.BackColor = System.Drawing.Color.Lime
        Me.shpOUT14.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpOUT14.FillColor = System.Drawing.Color.Black
        Me.shpOUT14.FillGradientColor = System.Drawing.Color.Lime
        Me.shpOUT14.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
        Me.shpOUT14.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT14.Location = New System.Drawing.Point(12, 160)
        Me.shpOUT14.Name = "shpOUT14"
        Me.shpOUT14.Size = New System.Drawing.Size(16, 16)
        Me.shpOUT14.Tag = "OUT14"
        '
        'shpOUT1
        '
        Me.shpOUT1.BackColor = System.Drawing.Color.Green
        Me.shpOUT1.FillColor = System.Drawing.Color.Yellow
        Me.shpOUT1.FillGradientColor = System.Drawing.SystemColors.ControlText
        Me.shpOUT1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpOUT1.Location = New System.Drawing.Point(134, 100)
        Me.shpOUT1.Name = "shpOUT1"
        Me.shpOUT1.Size = New System.Drawing.Size(11, 68)
        Me.shpOUT1.Tag = "OUT1"
        '
        'shpScale1
        '
        Me.shpScale1.BackColor = System.Drawing.Color.Green
        Me.shpScale1.FillColor = System.Drawing.Color.DarkGoldenrod
        Me.shpScale1.FillGradientColor = System.Drawing.SystemColors.ControlText
        Me.shpScale1.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
        Me.shpScale1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpScale1.Location = New System.Drawing.Point(130, 68)
        Me.shpScale1.Name = "shpScale1"
        Me.shpScale1.Size = New System.Drawing.Size(19, 100)
        Me.shpScale1.Tag = "OUT1"
        '
        'shpModule2
        '
        Me.shpModule2.BackColor = System.Drawing.Color.Green
        Me.shpModule2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpModule2.BorderColor = System.Drawing.Color.ForestGreen
        Me.shpModule2.BorderWidth = 2
        Me.shpModule2.Location = New System.Drawing.Point(120, 0)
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
        Me.shpModule1.Size = New System.Drawing.Size(120, 200)
        Me.shpModule1.Visible = False
        '
        'lblAdd
        '
        Me.lblAdd.BackColor = System.Drawing.Color.White
        Me.lblAdd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd.Location = New System.Drawing.Point(4, 4)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(232, 16)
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
        Me.lblName.Size = New System.Drawing.Size(232, 16)
        Me.lblName.TabIndex = 2
        Me.lblName.Text = "DFDIM"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDesc1
        '
        Me.lblDesc1.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc1.Location = New System.Drawing.Point(162, 40)
        Me.lblDesc1.Name = "lblDesc1"
        Me.lblDesc1.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc1.TabIndex = 3
        Me.lblDesc1.Text = "OUT1"
        Me.lblDesc1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOut1
        '
        Me.lblOut1.BackColor = System.Drawing.Color.White
        Me.lblOut1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOut1.ForeColor = System.Drawing.Color.Black
        Me.lblOut1.Location = New System.Drawing.Point(124, 40)
        Me.lblOut1.Name = "lblOut1"
        Me.lblOut1.Size = New System.Drawing.Size(32, 14)
        Me.lblOut1.TabIndex = 4
        Me.lblOut1.Tag = "OUT1"
        Me.lblOut1.Text = "100%"
        Me.lblOut1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOut
        '
        Me.txtOut.BackColor = System.Drawing.Color.Yellow
        Me.txtOut.Location = New System.Drawing.Point(175, 66)
        Me.txtOut.Name = "txtOut"
        Me.txtOut.Size = New System.Drawing.Size(52, 20)
        Me.txtOut.TabIndex = 5
        Me.txtOut.Visible = False
        '
        'chkIn
        '
        Me.chkIn.BackColor = System.Drawing.Color.White
        Me.chkIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIn.Location = New System.Drawing.Point(8, 6)
        Me.chkIn.Name = "chkIn"
        Me.chkIn.Size = New System.Drawing.Size(34, 14)
        Me.chkIn.TabIndex = 267
        Me.chkIn.Text = "IN"
        Me.chkIn.UseVisualStyleBackColor = False
        '
        'lblDesc8
        '
        Me.lblDesc8.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc8.Location = New System.Drawing.Point(42, 128)
        Me.lblDesc8.Name = "lblDesc8"
        Me.lblDesc8.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc8.TabIndex = 270
        Me.lblDesc8.Text = "Open Load"
        Me.lblDesc8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc10
        '
        Me.lblDesc10.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc10.Location = New System.Drawing.Point(42, 160)
        Me.lblDesc10.Name = "lblDesc10"
        Me.lblDesc10.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc10.TabIndex = 269
        Me.lblDesc10.Text = "Auto Regulation"
        Me.lblDesc10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc9
        '
        Me.lblDesc9.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc9.Location = New System.Drawing.Point(42, 144)
        Me.lblDesc9.Name = "lblDesc9"
        Me.lblDesc9.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc9.TabIndex = 268
        Me.lblDesc9.Text = "Lamp On"
        Me.lblDesc9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblIn1
        '
        Me.lblIn1.AccessibleName = "OUT1"
        Me.lblIn1.BackColor = System.Drawing.Color.White
        Me.lblIn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIn1.ForeColor = System.Drawing.Color.Black
        Me.lblIn1.Location = New System.Drawing.Point(4, 40)
        Me.lblIn1.Name = "lblIn1"
        Me.lblIn1.Size = New System.Drawing.Size(32, 14)
        Me.lblIn1.TabIndex = 271
        Me.lblIn1.Tag = "1"
        Me.lblIn1.Text = "0"
        Me.lblIn1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblIn1.Visible = False
        '
        'lblDesc2
        '
        Me.lblDesc2.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc2.Location = New System.Drawing.Point(42, 40)
        Me.lblDesc2.Name = "lblDesc2"
        Me.lblDesc2.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc2.TabIndex = 272
        Me.lblDesc2.Text = "IN1"
        Me.lblDesc2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc2.Visible = False
        '
        'lblDesc5
        '
        Me.lblDesc5.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc5.Location = New System.Drawing.Point(42, 80)
        Me.lblDesc5.Name = "lblDesc5"
        Me.lblDesc5.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc5.TabIndex = 275
        Me.lblDesc5.Text = "Over Current"
        Me.lblDesc5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc6
        '
        Me.lblDesc6.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc6.Location = New System.Drawing.Point(42, 96)
        Me.lblDesc6.Name = "lblDesc6"
        Me.lblDesc6.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc6.TabIndex = 276
        Me.lblDesc6.Text = "Over Voltage"
        Me.lblDesc6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesc7
        '
        Me.lblDesc7.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc7.Location = New System.Drawing.Point(42, 112)
        Me.lblDesc7.Name = "lblDesc7"
        Me.lblDesc7.Size = New System.Drawing.Size(74, 14)
        Me.lblDesc7.TabIndex = 277
        Me.lblDesc7.Text = "Over Temp"
        Me.lblDesc7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucDFDIM
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.lblDesc7)
        Me.Controls.Add(Me.lblDesc6)
        Me.Controls.Add(Me.lblDesc5)
        Me.Controls.Add(Me.lblDesc2)
        Me.Controls.Add(Me.lblIn1)
        Me.Controls.Add(Me.lblDesc8)
        Me.Controls.Add(Me.lblDesc10)
        Me.Controls.Add(Me.lblDesc9)
        Me.Controls.Add(Me.chkIn)
        Me.Controls.Add(Me.txtOut)
        Me.Controls.Add(Me.lblAdd)
        Me.Controls.Add(Me.lblOut1)
        Me.Controls.Add(Me.lblDesc1)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "ucDFDIM"
        Me.Size = New System.Drawing.Size(240, 200)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents shpModule2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblDesc1 As System.Windows.Forms.Label
    Friend WithEvents shpScale1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents lblOut1 As System.Windows.Forms.Label
    Friend WithEvents txtOut As System.Windows.Forms.TextBox
    Friend WithEvents chkIn As System.Windows.Forms.CheckBox
    Friend WithEvents shpOUT12 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpOUT14 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpOUT13 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents lblDesc8 As System.Windows.Forms.Label
    Friend WithEvents lblDesc10 As System.Windows.Forms.Label
    Friend WithEvents lblDesc9 As System.Windows.Forms.Label
    Friend WithEvents lblIn1 As System.Windows.Forms.Label
    Friend WithEvents lblDesc2 As System.Windows.Forms.Label
    Friend WithEvents shpModule1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpFrame As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOUT11 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpOUT10 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpOUT9 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents lblDesc5 As System.Windows.Forms.Label
    Friend WithEvents lblDesc6 As System.Windows.Forms.Label
    Friend WithEvents lblDesc7 As System.Windows.Forms.Label

End Class
