<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDFCK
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
        Me.shpH6 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpH3 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpH12 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.shpH9 = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.linHH = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.linMM = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.shpClock = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.lblAdd = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblHH = New System.Windows.Forms.Label
        Me.lblMM = New System.Windows.Forms.Label
        Me.lblDD = New System.Windows.Forms.Label
        Me.lblMN = New System.Windows.Forms.Label
        Me.lblYY = New System.Windows.Forms.Label
        Me.lblDW = New System.Windows.Forms.Label
        Me.lblHM = New System.Windows.Forms.Label
        Me.lblDM = New System.Windows.Forms.Label
        Me.lblMY = New System.Windows.Forms.Label
        Me.txtOut = New System.Windows.Forms.TextBox
        Me.cmbOut = New System.Windows.Forms.ComboBox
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
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpH6, Me.shpH3, Me.shpH12, Me.shpH9, Me.linHH, Me.linMM, Me.shpClock, Me.shpModule})
        Me.ShapeContainer1.Size = New System.Drawing.Size(120, 200)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'shpH6
        '
        Me.shpH6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.shpH6.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpH6.BorderColor = System.Drawing.Color.Cyan
        Me.shpH6.Location = New System.Drawing.Point(58, 151)
        Me.shpH6.Name = "shpH6"
        Me.shpH6.Size = New System.Drawing.Size(3, 3)
        '
        'shpH3
        '
        Me.shpH3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.shpH3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpH3.BorderColor = System.Drawing.Color.Cyan
        Me.shpH3.Location = New System.Drawing.Point(83, 124)
        Me.shpH3.Name = "shpH3"
        Me.shpH3.Size = New System.Drawing.Size(3, 3)
        '
        'shpH12
        '
        Me.shpH12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.shpH12.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpH12.BorderColor = System.Drawing.Color.Cyan
        Me.shpH12.Location = New System.Drawing.Point(58, 95)
        Me.shpH12.Name = "shpH12"
        Me.shpH12.Size = New System.Drawing.Size(3, 3)
        '
        'shpH9
        '
        Me.shpH9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.shpH9.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpH9.BorderColor = System.Drawing.Color.Cyan
        Me.shpH9.Location = New System.Drawing.Point(29, 124)
        Me.shpH9.Name = "shpH9"
        Me.shpH9.Size = New System.Drawing.Size(3, 3)
        '
        'linHH
        '
        Me.linHH.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.linHH.BorderWidth = 3
        Me.linHH.Name = "linHH"
        Me.linHH.X1 = 39
        Me.linHH.X2 = 59
        Me.linHH.Y1 = 110
        Me.linHH.Y2 = 125
        '
        'linMM
        '
        Me.linMM.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.linMM.BorderWidth = 2
        Me.linMM.Name = "linMM"
        Me.linMM.X1 = 85
        Me.linMM.X2 = 59
        Me.linMM.Y1 = 110
        Me.linMM.Y2 = 125
        '
        'shpClock
        '
        Me.shpClock.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.shpClock.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpClock.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.shpClock.BorderWidth = 2
        Me.shpClock.Location = New System.Drawing.Point(24, 90)
        Me.shpClock.Name = "shpClock"
        Me.shpClock.Size = New System.Drawing.Size(70, 70)
        '
        'lblAdd
        '
        Me.lblAdd.BackColor = System.Drawing.Color.White
        Me.lblAdd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd.Location = New System.Drawing.Point(4, 4)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(112, 16)
        Me.lblAdd.TabIndex = 3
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
        Me.lblName.TabIndex = 4
        Me.lblName.Text = "DFCK"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHH
        '
        Me.lblHH.BackColor = System.Drawing.Color.White
        Me.lblHH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHH.ForeColor = System.Drawing.Color.Black
        Me.lblHH.Location = New System.Drawing.Point(45, 46)
        Me.lblHH.Name = "lblHH"
        Me.lblHH.Size = New System.Drawing.Size(29, 19)
        Me.lblHH.TabIndex = 5
        Me.lblHH.Tag = "1"
        Me.lblHH.Text = "00"
        Me.lblHH.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMM
        '
        Me.lblMM.BackColor = System.Drawing.Color.White
        Me.lblMM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMM.ForeColor = System.Drawing.Color.Black
        Me.lblMM.Location = New System.Drawing.Point(74, 46)
        Me.lblMM.Name = "lblMM"
        Me.lblMM.Size = New System.Drawing.Size(30, 19)
        Me.lblMM.TabIndex = 6
        Me.lblMM.Tag = "2"
        Me.lblMM.Text = "00"
        Me.lblMM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDD
        '
        Me.lblDD.BackColor = System.Drawing.Color.White
        Me.lblDD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDD.ForeColor = System.Drawing.Color.Black
        Me.lblDD.Location = New System.Drawing.Point(15, 66)
        Me.lblDD.Name = "lblDD"
        Me.lblDD.Size = New System.Drawing.Size(29, 19)
        Me.lblDD.TabIndex = 7
        Me.lblDD.Tag = "3"
        Me.lblDD.Text = "01"
        Me.lblDD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMN
        '
        Me.lblMN.BackColor = System.Drawing.Color.White
        Me.lblMN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMN.ForeColor = System.Drawing.Color.Black
        Me.lblMN.Location = New System.Drawing.Point(44, 66)
        Me.lblMN.Name = "lblMN"
        Me.lblMN.Size = New System.Drawing.Size(30, 19)
        Me.lblMN.TabIndex = 8
        Me.lblMN.Tag = "4"
        Me.lblMN.Text = "01"
        Me.lblMN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYY
        '
        Me.lblYY.BackColor = System.Drawing.Color.White
        Me.lblYY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYY.ForeColor = System.Drawing.Color.Black
        Me.lblYY.Location = New System.Drawing.Point(74, 66)
        Me.lblYY.Name = "lblYY"
        Me.lblYY.Size = New System.Drawing.Size(30, 19)
        Me.lblYY.TabIndex = 9
        Me.lblYY.Tag = "5"
        Me.lblYY.Text = "00"
        Me.lblYY.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDW
        '
        Me.lblDW.BackColor = System.Drawing.Color.White
        Me.lblDW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDW.ForeColor = System.Drawing.Color.Black
        Me.lblDW.Location = New System.Drawing.Point(15, 46)
        Me.lblDW.Name = "lblDW"
        Me.lblDW.Size = New System.Drawing.Size(32, 19)
        Me.lblDW.TabIndex = 10
        Me.lblDW.Text = "Mo"
        Me.lblDW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHM
        '
        Me.lblHM.AutoSize = True
        Me.lblHM.BackColor = System.Drawing.Color.White
        Me.lblHM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHM.ForeColor = System.Drawing.Color.Black
        Me.lblHM.Location = New System.Drawing.Point(68, 46)
        Me.lblHM.Name = "lblHM"
        Me.lblHM.Size = New System.Drawing.Size(12, 16)
        Me.lblHM.TabIndex = 11
        Me.lblHM.Text = ":"
        Me.lblHM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDM
        '
        Me.lblDM.AutoSize = True
        Me.lblDM.BackColor = System.Drawing.Color.White
        Me.lblDM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDM.ForeColor = System.Drawing.Color.Black
        Me.lblDM.Location = New System.Drawing.Point(37, 66)
        Me.lblDM.Name = "lblDM"
        Me.lblDM.Size = New System.Drawing.Size(13, 16)
        Me.lblDM.TabIndex = 12
        Me.lblDM.Text = "/"
        Me.lblDM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMY
        '
        Me.lblMY.AutoSize = True
        Me.lblMY.BackColor = System.Drawing.Color.White
        Me.lblMY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMY.ForeColor = System.Drawing.Color.Black
        Me.lblMY.Location = New System.Drawing.Point(67, 66)
        Me.lblMY.Name = "lblMY"
        Me.lblMY.Size = New System.Drawing.Size(13, 16)
        Me.lblMY.TabIndex = 13
        Me.lblMY.Text = "/"
        Me.lblMY.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtOut
        '
        Me.txtOut.BackColor = System.Drawing.Color.Yellow
        Me.txtOut.Location = New System.Drawing.Point(73, 25)
        Me.txtOut.Name = "txtOut"
        Me.txtOut.Size = New System.Drawing.Size(29, 20)
        Me.txtOut.TabIndex = 14
        Me.txtOut.Visible = False
        '
        'cmbOut
        '
        Me.cmbOut.BackColor = System.Drawing.Color.Yellow
        Me.cmbOut.FormattingEnabled = True
        Me.cmbOut.Location = New System.Drawing.Point(17, 25)
        Me.cmbOut.Name = "cmbOut"
        Me.cmbOut.Size = New System.Drawing.Size(43, 21)
        Me.cmbOut.TabIndex = 15
        Me.cmbOut.Visible = False
        '
        'ucDFCK
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.cmbOut)
        Me.Controls.Add(Me.txtOut)
        Me.Controls.Add(Me.lblMY)
        Me.Controls.Add(Me.lblDM)
        Me.Controls.Add(Me.lblHM)
        Me.Controls.Add(Me.lblMM)
        Me.Controls.Add(Me.lblDW)
        Me.Controls.Add(Me.lblYY)
        Me.Controls.Add(Me.lblMN)
        Me.Controls.Add(Me.lblDD)
        Me.Controls.Add(Me.lblHH)
        Me.Controls.Add(Me.lblAdd)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "ucDFCK"
        Me.Size = New System.Drawing.Size(120, 200)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents shpModule As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblHH As System.Windows.Forms.Label
    Friend WithEvents lblMM As System.Windows.Forms.Label
    Friend WithEvents lblDD As System.Windows.Forms.Label
    Friend WithEvents lblMN As System.Windows.Forms.Label
    Friend WithEvents lblYY As System.Windows.Forms.Label
    Friend WithEvents lblDW As System.Windows.Forms.Label
    Friend WithEvents lblHM As System.Windows.Forms.Label
    Friend WithEvents lblDM As System.Windows.Forms.Label
    Friend WithEvents lblMY As System.Windows.Forms.Label
    Friend WithEvents linHH As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents linMM As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents shpClock As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpH6 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpH3 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpH12 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpH9 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents txtOut As System.Windows.Forms.TextBox
    Friend WithEvents cmbOut As System.Windows.Forms.ComboBox

End Class
