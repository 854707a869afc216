<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucTest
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
        Me.components = New System.ComponentModel.Container()
        Me.shpModule = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblAdd = New System.Windows.Forms.Label()
        Me.btnStep1 = New System.Windows.Forms.Button()
        Me.btnStep2 = New System.Windows.Forms.Button()
        Me.btnStep3 = New System.Windows.Forms.Button()
        Me.btnStep4 = New System.Windows.Forms.Button()
        Me.btnID = New System.Windows.Forms.Button()
        Me.lblDesc1 = New System.Windows.Forms.Label()
        Me.lblDesc2 = New System.Windows.Forms.Label()
        Me.lblDesc3 = New System.Windows.Forms.Label()
        Me.lblDesc4 = New System.Windows.Forms.Label()
        Me.tmrPoll = New System.Windows.Forms.Timer(Me.components)
        Me.lblOption = New System.Windows.Forms.Label()
        Me.btnStep5 = New System.Windows.Forms.Button()
        Me.lblDesc5 = New System.Windows.Forms.Label()
        Me.pnlDFIGlass = New System.Windows.Forms.Panel()
        Me.opt6Keys = New System.Windows.Forms.RadioButton()
        Me.opt4KeysSquare = New System.Windows.Forms.RadioButton()
        Me.opt4Keys = New System.Windows.Forms.RadioButton()
        Me.opt3Keys = New System.Windows.Forms.RadioButton()
        Me.opt2Keys = New System.Windows.Forms.RadioButton()
        Me.txtCalib = New System.Windows.Forms.TextBox()
        Me.pnlDFIGlassct = New System.Windows.Forms.Panel()
        Me.optSHT31 = New System.Windows.Forms.RadioButton()
        Me.optNTC = New System.Windows.Forms.RadioButton()
        Me.pnlDFIGlass.SuspendLayout()
        Me.pnlDFIGlassct.SuspendLayout()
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
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpModule})
        Me.ShapeContainer1.Size = New System.Drawing.Size(240, 200)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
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
        Me.lblName.Text = "COLLAUDO"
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
        Me.lblAdd.Text = "Attesa Comando"
        Me.lblAdd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnStep1
        '
        Me.btnStep1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnStep1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep1.ForeColor = System.Drawing.Color.Lime
        Me.btnStep1.Location = New System.Drawing.Point(8, 28)
        Me.btnStep1.Name = "btnStep1"
        Me.btnStep1.Size = New System.Drawing.Size(29, 24)
        Me.btnStep1.TabIndex = 5
        Me.btnStep1.Text = "1"
        Me.btnStep1.UseVisualStyleBackColor = False
        Me.btnStep1.Visible = False
        '
        'btnStep2
        '
        Me.btnStep2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnStep2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep2.ForeColor = System.Drawing.Color.Lime
        Me.btnStep2.Location = New System.Drawing.Point(8, 58)
        Me.btnStep2.Name = "btnStep2"
        Me.btnStep2.Size = New System.Drawing.Size(29, 24)
        Me.btnStep2.TabIndex = 5
        Me.btnStep2.Text = "2"
        Me.btnStep2.UseVisualStyleBackColor = False
        Me.btnStep2.Visible = False
        '
        'btnStep3
        '
        Me.btnStep3.BackColor = System.Drawing.Color.ForestGreen
        Me.btnStep3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep3.ForeColor = System.Drawing.Color.Lime
        Me.btnStep3.Location = New System.Drawing.Point(8, 88)
        Me.btnStep3.Name = "btnStep3"
        Me.btnStep3.Size = New System.Drawing.Size(29, 24)
        Me.btnStep3.TabIndex = 5
        Me.btnStep3.Text = "3"
        Me.btnStep3.UseVisualStyleBackColor = False
        Me.btnStep3.Visible = False
        '
        'btnStep4
        '
        Me.btnStep4.BackColor = System.Drawing.Color.ForestGreen
        Me.btnStep4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep4.ForeColor = System.Drawing.Color.Lime
        Me.btnStep4.Location = New System.Drawing.Point(8, 118)
        Me.btnStep4.Name = "btnStep4"
        Me.btnStep4.Size = New System.Drawing.Size(29, 24)
        Me.btnStep4.TabIndex = 5
        Me.btnStep4.Text = "4"
        Me.btnStep4.UseVisualStyleBackColor = False
        Me.btnStep4.Visible = False
        '
        'btnID
        '
        Me.btnID.BackColor = System.Drawing.Color.ForestGreen
        Me.btnID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnID.ForeColor = System.Drawing.Color.Lime
        Me.btnID.Location = New System.Drawing.Point(8, 148)
        Me.btnID.Name = "btnID"
        Me.btnID.Size = New System.Drawing.Size(29, 24)
        Me.btnID.TabIndex = 5
        Me.btnID.Text = "ID"
        Me.btnID.UseVisualStyleBackColor = False
        '
        'lblDesc1
        '
        Me.lblDesc1.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc1.Location = New System.Drawing.Point(40, 27)
        Me.lblDesc1.Name = "lblDesc1"
        Me.lblDesc1.Size = New System.Drawing.Size(194, 26)
        Me.lblDesc1.TabIndex = 6
        Me.lblDesc1.Text = "Step1"
        Me.lblDesc1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc1.Visible = False
        '
        'lblDesc2
        '
        Me.lblDesc2.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc2.Location = New System.Drawing.Point(40, 57)
        Me.lblDesc2.Name = "lblDesc2"
        Me.lblDesc2.Size = New System.Drawing.Size(194, 26)
        Me.lblDesc2.TabIndex = 6
        Me.lblDesc2.Text = "Step2"
        Me.lblDesc2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc2.Visible = False
        '
        'lblDesc3
        '
        Me.lblDesc3.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc3.Location = New System.Drawing.Point(40, 87)
        Me.lblDesc3.Name = "lblDesc3"
        Me.lblDesc3.Size = New System.Drawing.Size(194, 26)
        Me.lblDesc3.TabIndex = 6
        Me.lblDesc3.Text = "Step3"
        Me.lblDesc3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc3.Visible = False
        '
        'lblDesc4
        '
        Me.lblDesc4.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc4.Location = New System.Drawing.Point(40, 117)
        Me.lblDesc4.Name = "lblDesc4"
        Me.lblDesc4.Size = New System.Drawing.Size(194, 26)
        Me.lblDesc4.TabIndex = 6
        Me.lblDesc4.Text = "Step4"
        Me.lblDesc4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc4.Visible = False
        '
        'tmrPoll
        '
        Me.tmrPoll.Interval = 500
        '
        'lblOption
        '
        Me.lblOption.BackColor = System.Drawing.Color.White
        Me.lblOption.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOption.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOption.ForeColor = System.Drawing.Color.Black
        Me.lblOption.Location = New System.Drawing.Point(47, 155)
        Me.lblOption.Name = "lblOption"
        Me.lblOption.Size = New System.Drawing.Size(178, 14)
        Me.lblOption.TabIndex = 7
        Me.lblOption.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblOption.Visible = False
        '
        'btnStep5
        '
        Me.btnStep5.BackColor = System.Drawing.Color.ForestGreen
        Me.btnStep5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep5.ForeColor = System.Drawing.Color.Lime
        Me.btnStep5.Location = New System.Drawing.Point(8, 148)
        Me.btnStep5.Name = "btnStep5"
        Me.btnStep5.Size = New System.Drawing.Size(29, 24)
        Me.btnStep5.TabIndex = 5
        Me.btnStep5.Text = "5"
        Me.btnStep5.UseVisualStyleBackColor = False
        Me.btnStep5.Visible = False
        '
        'lblDesc5
        '
        Me.lblDesc5.BackColor = System.Drawing.Color.LightGray
        Me.lblDesc5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesc5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc5.Location = New System.Drawing.Point(40, 148)
        Me.lblDesc5.Name = "lblDesc5"
        Me.lblDesc5.Size = New System.Drawing.Size(194, 26)
        Me.lblDesc5.TabIndex = 6
        Me.lblDesc5.Text = "Step5"
        Me.lblDesc5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDesc5.Visible = False
        '
        'pnlDFIGlass
        '
        Me.pnlDFIGlass.BackColor = System.Drawing.Color.Green
        Me.pnlDFIGlass.Controls.Add(Me.opt6Keys)
        Me.pnlDFIGlass.Controls.Add(Me.opt4KeysSquare)
        Me.pnlDFIGlass.Controls.Add(Me.opt4Keys)
        Me.pnlDFIGlass.Controls.Add(Me.opt3Keys)
        Me.pnlDFIGlass.Controls.Add(Me.opt2Keys)
        Me.pnlDFIGlass.Location = New System.Drawing.Point(45, 118)
        Me.pnlDFIGlass.Name = "pnlDFIGlass"
        Me.pnlDFIGlass.Size = New System.Drawing.Size(176, 59)
        Me.pnlDFIGlass.TabIndex = 8
        Me.pnlDFIGlass.Visible = False
        '
        'opt6Keys
        '
        Me.opt6Keys.AutoSize = True
        Me.opt6Keys.Checked = True
        Me.opt6Keys.ForeColor = System.Drawing.Color.Lime
        Me.opt6Keys.Location = New System.Drawing.Point(80, 20)
        Me.opt6Keys.Name = "opt6Keys"
        Me.opt6Keys.Size = New System.Drawing.Size(57, 17)
        Me.opt6Keys.TabIndex = 3
        Me.opt6Keys.TabStop = True
        Me.opt6Keys.Text = "6 Tasti"
        Me.opt6Keys.UseVisualStyleBackColor = True
        '
        'opt4KeysSquare
        '
        Me.opt4KeysSquare.AutoSize = True
        Me.opt4KeysSquare.ForeColor = System.Drawing.Color.Lime
        Me.opt4KeysSquare.Location = New System.Drawing.Point(10, 36)
        Me.opt4KeysSquare.Name = "opt4KeysSquare"
        Me.opt4KeysSquare.Size = New System.Drawing.Size(95, 17)
        Me.opt4KeysSquare.TabIndex = 2
        Me.opt4KeysSquare.Text = "4 Tasti Quadro"
        Me.opt4KeysSquare.UseVisualStyleBackColor = True
        '
        'opt4Keys
        '
        Me.opt4Keys.AutoSize = True
        Me.opt4Keys.ForeColor = System.Drawing.Color.Lime
        Me.opt4Keys.Location = New System.Drawing.Point(10, 20)
        Me.opt4Keys.Name = "opt4Keys"
        Me.opt4Keys.Size = New System.Drawing.Size(57, 17)
        Me.opt4Keys.TabIndex = 2
        Me.opt4Keys.Text = "4 Tasti"
        Me.opt4Keys.UseVisualStyleBackColor = True
        '
        'opt3Keys
        '
        Me.opt3Keys.AutoSize = True
        Me.opt3Keys.ForeColor = System.Drawing.Color.Lime
        Me.opt3Keys.Location = New System.Drawing.Point(80, 4)
        Me.opt3Keys.Name = "opt3Keys"
        Me.opt3Keys.Size = New System.Drawing.Size(57, 17)
        Me.opt3Keys.TabIndex = 1
        Me.opt3Keys.Text = "3 Tasti"
        Me.opt3Keys.UseVisualStyleBackColor = True
        '
        'opt2Keys
        '
        Me.opt2Keys.AutoSize = True
        Me.opt2Keys.ForeColor = System.Drawing.Color.Lime
        Me.opt2Keys.Location = New System.Drawing.Point(10, 4)
        Me.opt2Keys.Name = "opt2Keys"
        Me.opt2Keys.Size = New System.Drawing.Size(57, 17)
        Me.opt2Keys.TabIndex = 0
        Me.opt2Keys.Text = "2 Tasti"
        Me.opt2Keys.UseVisualStyleBackColor = True
        '
        'txtCalib
        '
        Me.txtCalib.Location = New System.Drawing.Point(193, 60)
        Me.txtCalib.MaxLength = 4
        Me.txtCalib.Name = "txtCalib"
        Me.txtCalib.Size = New System.Drawing.Size(38, 20)
        Me.txtCalib.TabIndex = 9
        Me.txtCalib.Text = "70"
        Me.txtCalib.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCalib.Visible = False
        '
        'pnlDFIGlassct
        '
        Me.pnlDFIGlassct.BackColor = System.Drawing.Color.Green
        Me.pnlDFIGlassct.Controls.Add(Me.optSHT31)
        Me.pnlDFIGlassct.Controls.Add(Me.optNTC)
        Me.pnlDFIGlassct.Location = New System.Drawing.Point(46, 87)
        Me.pnlDFIGlassct.Name = "pnlDFIGlassct"
        Me.pnlDFIGlassct.Size = New System.Drawing.Size(176, 25)
        Me.pnlDFIGlassct.TabIndex = 8
        Me.pnlDFIGlassct.Visible = False
        '
        'optSHT31
        '
        Me.optSHT31.AutoSize = True
        Me.optSHT31.Checked = True
        Me.optSHT31.ForeColor = System.Drawing.Color.Lime
        Me.optSHT31.Location = New System.Drawing.Point(80, 4)
        Me.optSHT31.Name = "optSHT31"
        Me.optSHT31.Size = New System.Drawing.Size(59, 17)
        Me.optSHT31.TabIndex = 1
        Me.optSHT31.TabStop = True
        Me.optSHT31.Text = "SHT31"
        Me.optSHT31.UseVisualStyleBackColor = True
        '
        'optNTC
        '
        Me.optNTC.AutoSize = True
        Me.optNTC.ForeColor = System.Drawing.Color.Lime
        Me.optNTC.Location = New System.Drawing.Point(10, 4)
        Me.optNTC.Name = "optNTC"
        Me.optNTC.Size = New System.Drawing.Size(47, 17)
        Me.optNTC.TabIndex = 0
        Me.optNTC.Text = "NTC"
        Me.optNTC.UseVisualStyleBackColor = True
        '
        'ucTest
        '
        Me.AccessibleDescription = "COLLAUDO"
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.pnlDFIGlassct)
        Me.Controls.Add(Me.txtCalib)
        Me.Controls.Add(Me.pnlDFIGlass)
        Me.Controls.Add(Me.lblOption)
        Me.Controls.Add(Me.lblDesc5)
        Me.Controls.Add(Me.btnStep5)
        Me.Controls.Add(Me.lblDesc4)
        Me.Controls.Add(Me.lblDesc3)
        Me.Controls.Add(Me.lblDesc2)
        Me.Controls.Add(Me.lblDesc1)
        Me.Controls.Add(Me.btnID)
        Me.Controls.Add(Me.btnStep4)
        Me.Controls.Add(Me.btnStep3)
        Me.Controls.Add(Me.btnStep2)
        Me.Controls.Add(Me.btnStep1)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblAdd)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Name = "ucTest"
        Me.Size = New System.Drawing.Size(240, 200)
        Me.pnlDFIGlass.ResumeLayout(False)
        Me.pnlDFIGlass.PerformLayout()
        Me.pnlDFIGlassct.ResumeLayout(False)
        Me.pnlDFIGlassct.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents shpModule As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents btnStep1 As System.Windows.Forms.Button
    Friend WithEvents btnStep2 As System.Windows.Forms.Button
    Friend WithEvents btnStep3 As System.Windows.Forms.Button
    Friend WithEvents btnStep4 As System.Windows.Forms.Button
    Friend WithEvents btnID As System.Windows.Forms.Button
    Friend WithEvents lblDesc1 As System.Windows.Forms.Label
    Friend WithEvents lblDesc2 As System.Windows.Forms.Label
    Friend WithEvents lblDesc3 As System.Windows.Forms.Label
    Friend WithEvents lblDesc4 As System.Windows.Forms.Label
    Friend WithEvents tmrPoll As System.Windows.Forms.Timer
    Friend WithEvents lblOption As System.Windows.Forms.Label
    Friend WithEvents btnStep5 As System.Windows.Forms.Button
    Friend WithEvents lblDesc5 As System.Windows.Forms.Label
    Friend WithEvents pnlDFIGlass As System.Windows.Forms.Panel
    Friend WithEvents opt6Keys As System.Windows.Forms.RadioButton
    Friend WithEvents opt4Keys As System.Windows.Forms.RadioButton
    Friend WithEvents opt3Keys As System.Windows.Forms.RadioButton
    Friend WithEvents opt2Keys As System.Windows.Forms.RadioButton
    Friend WithEvents txtCalib As System.Windows.Forms.TextBox
    Friend WithEvents opt4KeysSquare As System.Windows.Forms.RadioButton
    Friend WithEvents pnlDFIGlassct As System.Windows.Forms.Panel
    Friend WithEvents optSHT31 As System.Windows.Forms.RadioButton
    Friend WithEvents optNTC As System.Windows.Forms.RadioButton

End Class
