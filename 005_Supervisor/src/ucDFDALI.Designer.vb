<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDFDALI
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
		Me.components = New System.ComponentModel.Container
		Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
		Me.shpFrame = New Microsoft.VisualBasic.PowerPacks.RectangleShape
		Me.shpIN7 = New Microsoft.VisualBasic.PowerPacks.OvalShape
		Me.shpIN6 = New Microsoft.VisualBasic.PowerPacks.OvalShape
		Me.shpIN5 = New Microsoft.VisualBasic.PowerPacks.OvalShape
		Me.shpIN4 = New Microsoft.VisualBasic.PowerPacks.OvalShape
		Me.shpIN3 = New Microsoft.VisualBasic.PowerPacks.OvalShape
		Me.shpIN2 = New Microsoft.VisualBasic.PowerPacks.OvalShape
		Me.shpIN1 = New Microsoft.VisualBasic.PowerPacks.OvalShape
		Me.shpModule2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
		Me.shpModule1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
		Me.lblDesc6 = New System.Windows.Forms.Label
		Me.lblDesc5 = New System.Windows.Forms.Label
		Me.lblDesc4 = New System.Windows.Forms.Label
		Me.lblDesc3 = New System.Windows.Forms.Label
		Me.lblDesc2 = New System.Windows.Forms.Label
		Me.lblDesc1 = New System.Windows.Forms.Label
		Me.lblName = New System.Windows.Forms.Label
		Me.lblAdd = New System.Windows.Forms.Label
		Me.chkIn = New System.Windows.Forms.CheckBox
		Me.lblIn1 = New System.Windows.Forms.Label
		Me.txtOut = New System.Windows.Forms.TextBox
		Me.lblDesc26 = New System.Windows.Forms.Label
		Me.lblOut2 = New System.Windows.Forms.Label
		Me.mnuPopup = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.smnuPopupHex = New System.Windows.Forms.ToolStripMenuItem
		Me.lblDesc25 = New System.Windows.Forms.Label
		Me.lblOut1 = New System.Windows.Forms.Label
		Me.lblDecHex = New System.Windows.Forms.Label
		Me.lblDesc7 = New System.Windows.Forms.Label
		Me.mnuPopup.SuspendLayout()
		Me.SuspendLayout()
		'
		'ShapeContainer1
		'
		Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
		Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
		Me.ShapeContainer1.Name = "ShapeContainer1"
		Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpFrame, Me.shpIN7, Me.shpIN6, Me.shpIN5, Me.shpIN4, Me.shpIN3, Me.shpIN2, Me.shpIN1, Me.shpModule2, Me.shpModule1})
		Me.ShapeContainer1.Size = New System.Drawing.Size(240, 200)
		Me.ShapeContainer1.TabIndex = 0
		Me.ShapeContainer1.TabStop = False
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
		'shpIN7
		'
		Me.shpIN7.AccessibleDescription = "10"
		Me.shpIN7.BackColor = System.Drawing.Color.Lime
		Me.shpIN7.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpIN7.FillColor = System.Drawing.Color.Black
		Me.shpIN7.FillGradientColor = System.Drawing.Color.Lime
		Me.shpIN7.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpIN7.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpIN7.Location = New System.Drawing.Point(12, 28)
		Me.shpIN7.Name = "shpIN7"
		Me.shpIN7.Size = New System.Drawing.Size(16, 16)
		Me.shpIN7.Tag = "IN1.10"
		Me.shpIN7.Visible = False
		'
		'shpIN6
		'
		Me.shpIN6.AccessibleDescription = "16"
		Me.shpIN6.BackColor = System.Drawing.Color.Lime
		Me.shpIN6.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpIN6.FillColor = System.Drawing.Color.Black
		Me.shpIN6.FillGradientColor = System.Drawing.Color.Lime
		Me.shpIN6.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpIN6.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpIN6.Location = New System.Drawing.Point(12, 124)
		Me.shpIN6.Name = "shpIN6"
		Me.shpIN6.Size = New System.Drawing.Size(16, 16)
		Me.shpIN6.Tag = "IN1.16"
		Me.shpIN6.Visible = False
		'
		'shpIN5
		'
		Me.shpIN5.AccessibleDescription = "15"
		Me.shpIN5.BackColor = System.Drawing.Color.Lime
		Me.shpIN5.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpIN5.FillColor = System.Drawing.Color.Black
		Me.shpIN5.FillGradientColor = System.Drawing.Color.Lime
		Me.shpIN5.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpIN5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpIN5.Location = New System.Drawing.Point(12, 108)
		Me.shpIN5.Name = "shpIN5"
		Me.shpIN5.Size = New System.Drawing.Size(16, 16)
		Me.shpIN5.Tag = "IN1.15"
		Me.shpIN5.Visible = False
		'
		'shpIN4
		'
		Me.shpIN4.AccessibleDescription = "14"
		Me.shpIN4.BackColor = System.Drawing.Color.Lime
		Me.shpIN4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpIN4.FillColor = System.Drawing.Color.Black
		Me.shpIN4.FillGradientColor = System.Drawing.Color.Lime
		Me.shpIN4.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpIN4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpIN4.Location = New System.Drawing.Point(12, 92)
		Me.shpIN4.Name = "shpIN4"
		Me.shpIN4.Size = New System.Drawing.Size(16, 16)
		Me.shpIN4.Tag = "IN1.14"
		Me.shpIN4.Visible = False
		'
		'shpIN3
		'
		Me.shpIN3.AccessibleDescription = "13"
		Me.shpIN3.BackColor = System.Drawing.Color.Lime
		Me.shpIN3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpIN3.FillColor = System.Drawing.Color.Black
		Me.shpIN3.FillGradientColor = System.Drawing.Color.Lime
		Me.shpIN3.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpIN3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpIN3.Location = New System.Drawing.Point(12, 76)
		Me.shpIN3.Name = "shpIN3"
		Me.shpIN3.Size = New System.Drawing.Size(16, 16)
		Me.shpIN3.Tag = "IN1.13"
		Me.shpIN3.Visible = False
		'
		'shpIN2
		'
		Me.shpIN2.AccessibleDescription = "12"
		Me.shpIN2.BackColor = System.Drawing.Color.Lime
		Me.shpIN2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpIN2.FillColor = System.Drawing.Color.Black
		Me.shpIN2.FillGradientColor = System.Drawing.Color.Lime
		Me.shpIN2.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpIN2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpIN2.Location = New System.Drawing.Point(12, 60)
		Me.shpIN2.Name = "shpIN2"
		Me.shpIN2.Size = New System.Drawing.Size(16, 16)
		Me.shpIN2.Tag = "IN1.12"
		Me.shpIN2.Visible = False
		'
		'shpIN1
		'
		Me.shpIN1.AccessibleDescription = "11"
		Me.shpIN1.BackColor = System.Drawing.Color.Lime
		Me.shpIN1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpIN1.FillColor = System.Drawing.Color.Black
		Me.shpIN1.FillGradientColor = System.Drawing.Color.Lime
		Me.shpIN1.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpIN1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpIN1.Location = New System.Drawing.Point(12, 44)
		Me.shpIN1.Name = "shpIN1"
		Me.shpIN1.Size = New System.Drawing.Size(16, 16)
		Me.shpIN1.Tag = "IN1.11"
		Me.shpIN1.Visible = False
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
		'lblDesc6
		'
		Me.lblDesc6.BackColor = System.Drawing.Color.LightGray
		Me.lblDesc6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblDesc6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDesc6.Location = New System.Drawing.Point(42, 124)
		Me.lblDesc6.Name = "lblDesc6"
		Me.lblDesc6.Size = New System.Drawing.Size(74, 14)
		Me.lblDesc6.TabIndex = 239
		Me.lblDesc6.Text = "Short Circuit"
		Me.lblDesc6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblDesc6.Visible = False
		'
		'lblDesc5
		'
		Me.lblDesc5.BackColor = System.Drawing.Color.LightGray
		Me.lblDesc5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblDesc5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDesc5.Location = New System.Drawing.Point(42, 108)
		Me.lblDesc5.Name = "lblDesc5"
		Me.lblDesc5.Size = New System.Drawing.Size(74, 14)
		Me.lblDesc5.TabIndex = 238
		Me.lblDesc5.Text = "NO Load"
		Me.lblDesc5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblDesc5.Visible = False
		'
		'lblDesc4
		'
		Me.lblDesc4.BackColor = System.Drawing.Color.LightGray
		Me.lblDesc4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblDesc4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDesc4.Location = New System.Drawing.Point(42, 92)
		Me.lblDesc4.Name = "lblDesc4"
		Me.lblDesc4.Size = New System.Drawing.Size(74, 14)
		Me.lblDesc4.TabIndex = 237
		Me.lblDesc4.Text = "LAMP Fail"
		Me.lblDesc4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblDesc4.Visible = False
		'
		'lblDesc3
		'
		Me.lblDesc3.BackColor = System.Drawing.Color.LightGray
		Me.lblDesc3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblDesc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDesc3.Location = New System.Drawing.Point(42, 76)
		Me.lblDesc3.Name = "lblDesc3"
		Me.lblDesc3.Size = New System.Drawing.Size(74, 14)
		Me.lblDesc3.TabIndex = 236
		Me.lblDesc3.Text = "BTN"
		Me.lblDesc3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblDesc3.Visible = False
		'
		'lblDesc2
		'
		Me.lblDesc2.BackColor = System.Drawing.Color.LightGray
		Me.lblDesc2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblDesc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDesc2.Location = New System.Drawing.Point(42, 60)
		Me.lblDesc2.Name = "lblDesc2"
		Me.lblDesc2.Size = New System.Drawing.Size(74, 14)
		Me.lblDesc2.TabIndex = 235
		Me.lblDesc2.Text = "DALI PW Fail"
		Me.lblDesc2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblDesc2.Visible = False
		'
		'lblDesc1
		'
		Me.lblDesc1.BackColor = System.Drawing.Color.LightGray
		Me.lblDesc1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblDesc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDesc1.Location = New System.Drawing.Point(42, 44)
		Me.lblDesc1.Name = "lblDesc1"
		Me.lblDesc1.Size = New System.Drawing.Size(74, 14)
		Me.lblDesc1.TabIndex = 234
		Me.lblDesc1.Text = "NO Polling"
		Me.lblDesc1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblDesc1.Visible = False
		'
		'lblName
		'
		Me.lblName.BackColor = System.Drawing.Color.White
		Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblName.Location = New System.Drawing.Point(4, 180)
		Me.lblName.Name = "lblName"
		Me.lblName.Size = New System.Drawing.Size(232, 16)
		Me.lblName.TabIndex = 233
		Me.lblName.Text = "DFDALI"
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
		Me.lblAdd.TabIndex = 232
		Me.lblAdd.Text = "1"
		Me.lblAdd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'chkIn
		'
		Me.chkIn.BackColor = System.Drawing.Color.White
		Me.chkIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkIn.Location = New System.Drawing.Point(8, 6)
		Me.chkIn.Name = "chkIn"
		Me.chkIn.Size = New System.Drawing.Size(34, 14)
		Me.chkIn.TabIndex = 266
		Me.chkIn.Text = "IN"
		Me.chkIn.UseVisualStyleBackColor = False
		'
		'lblIn1
		'
		Me.lblIn1.AccessibleName = "IN1"
		Me.lblIn1.BackColor = System.Drawing.Color.White
		Me.lblIn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblIn1.ForeColor = System.Drawing.Color.Black
		Me.lblIn1.Location = New System.Drawing.Point(4, 156)
		Me.lblIn1.Name = "lblIn1"
		Me.lblIn1.Size = New System.Drawing.Size(32, 14)
		Me.lblIn1.TabIndex = 267
		Me.lblIn1.Tag = "1"
		Me.lblIn1.Text = "0"
		Me.lblIn1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.lblIn1.Visible = False
		'
		'txtOut
		'
		Me.txtOut.BackColor = System.Drawing.Color.Yellow
		Me.txtOut.Location = New System.Drawing.Point(162, 150)
		Me.txtOut.MaxLength = 3
		Me.txtOut.Name = "txtOut"
		Me.txtOut.Size = New System.Drawing.Size(52, 20)
		Me.txtOut.TabIndex = 275
		Me.txtOut.Visible = False
		'
		'lblDesc26
		'
		Me.lblDesc26.BackColor = System.Drawing.Color.LightGray
		Me.lblDesc26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblDesc26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDesc26.Location = New System.Drawing.Point(162, 39)
		Me.lblDesc26.Name = "lblDesc26"
		Me.lblDesc26.Size = New System.Drawing.Size(74, 14)
		Me.lblDesc26.TabIndex = 274
		Me.lblDesc26.Text = "Function"
		Me.lblDesc26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblOut2
		'
		Me.lblOut2.AccessibleDescription = "2"
		Me.lblOut2.AccessibleName = "OUT1"
		Me.lblOut2.BackColor = System.Drawing.Color.White
		Me.lblOut2.ContextMenuStrip = Me.mnuPopup
		Me.lblOut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblOut2.ForeColor = System.Drawing.Color.Black
		Me.lblOut2.Location = New System.Drawing.Point(124, 39)
		Me.lblOut2.Name = "lblOut2"
		Me.lblOut2.Size = New System.Drawing.Size(32, 14)
		Me.lblOut2.TabIndex = 273
		Me.lblOut2.Tag = "1"
		Me.lblOut2.Text = "0"
		Me.lblOut2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'mnuPopup
		'
		Me.mnuPopup.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smnuPopupHex})
		Me.mnuPopup.Name = "mnuPopup"
		Me.mnuPopup.ShowCheckMargin = True
		Me.mnuPopup.ShowImageMargin = False
		Me.mnuPopup.Size = New System.Drawing.Size(143, 26)
		'
		'smnuPopupHex
		'
		Me.smnuPopupHex.Name = "smnuPopupHex"
		Me.smnuPopupHex.Size = New System.Drawing.Size(142, 22)
		Me.smnuPopupHex.Text = "Hexadecimal"
		'
		'lblDesc25
		'
		Me.lblDesc25.BackColor = System.Drawing.Color.LightGray
		Me.lblDesc25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblDesc25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDesc25.Location = New System.Drawing.Point(162, 23)
		Me.lblDesc25.Name = "lblDesc25"
		Me.lblDesc25.Size = New System.Drawing.Size(74, 14)
		Me.lblDesc25.TabIndex = 272
		Me.lblDesc25.Text = "Destination"
		Me.lblDesc25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblOut1
		'
		Me.lblOut1.AccessibleDescription = "1"
		Me.lblOut1.AccessibleName = "OUT1"
		Me.lblOut1.BackColor = System.Drawing.Color.White
		Me.lblOut1.ContextMenuStrip = Me.mnuPopup
		Me.lblOut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblOut1.ForeColor = System.Drawing.Color.Black
		Me.lblOut1.Location = New System.Drawing.Point(124, 23)
		Me.lblOut1.Name = "lblOut1"
		Me.lblOut1.Size = New System.Drawing.Size(32, 14)
		Me.lblOut1.TabIndex = 271
		Me.lblOut1.Tag = "1"
		Me.lblOut1.Text = "0"
		Me.lblOut1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblDecHex
		'
		Me.lblDecHex.BackColor = System.Drawing.SystemColors.Control
		Me.lblDecHex.ContextMenuStrip = Me.mnuPopup
		Me.lblDecHex.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDecHex.Location = New System.Drawing.Point(124, 165)
		Me.lblDecHex.Name = "lblDecHex"
		Me.lblDecHex.Size = New System.Drawing.Size(32, 14)
		Me.lblDecHex.TabIndex = 290
		Me.lblDecHex.Text = "DEC"
		Me.lblDecHex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblDesc7
		'
		Me.lblDesc7.BackColor = System.Drawing.Color.LightGray
		Me.lblDesc7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblDesc7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDesc7.Location = New System.Drawing.Point(42, 28)
		Me.lblDesc7.Name = "lblDesc7"
		Me.lblDesc7.Size = New System.Drawing.Size(74, 14)
		Me.lblDesc7.TabIndex = 291
		Me.lblDesc7.Text = "Variation"
		Me.lblDesc7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblDesc7.Visible = False
		'
		'ucDFDALI
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.Controls.Add(Me.lblDesc7)
		Me.Controls.Add(Me.lblDecHex)
		Me.Controls.Add(Me.txtOut)
		Me.Controls.Add(Me.lblDesc26)
		Me.Controls.Add(Me.lblOut2)
		Me.Controls.Add(Me.lblDesc25)
		Me.Controls.Add(Me.lblOut1)
		Me.Controls.Add(Me.lblIn1)
		Me.Controls.Add(Me.chkIn)
		Me.Controls.Add(Me.lblDesc6)
		Me.Controls.Add(Me.lblDesc5)
		Me.Controls.Add(Me.lblDesc4)
		Me.Controls.Add(Me.lblDesc3)
		Me.Controls.Add(Me.lblDesc2)
		Me.Controls.Add(Me.lblDesc1)
		Me.Controls.Add(Me.lblName)
		Me.Controls.Add(Me.lblAdd)
		Me.Controls.Add(Me.ShapeContainer1)
		Me.Name = "ucDFDALI"
		Me.Size = New System.Drawing.Size(240, 200)
		Me.mnuPopup.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
	Friend WithEvents lblDesc6 As System.Windows.Forms.Label
	Friend WithEvents lblDesc5 As System.Windows.Forms.Label
	Friend WithEvents lblDesc4 As System.Windows.Forms.Label
	Friend WithEvents lblDesc3 As System.Windows.Forms.Label
	Friend WithEvents lblDesc2 As System.Windows.Forms.Label
	Friend WithEvents lblDesc1 As System.Windows.Forms.Label
	Friend WithEvents lblName As System.Windows.Forms.Label
	Friend WithEvents lblAdd As System.Windows.Forms.Label
	Friend WithEvents shpIN6 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpIN5 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpIN4 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpIN3 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpIN2 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpIN1 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpModule2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Friend WithEvents chkIn As System.Windows.Forms.CheckBox
	Friend WithEvents lblIn1 As System.Windows.Forms.Label
	Friend WithEvents txtOut As System.Windows.Forms.TextBox
	Friend WithEvents lblDesc26 As System.Windows.Forms.Label
	Friend WithEvents lblOut2 As System.Windows.Forms.Label
	Friend WithEvents lblDesc25 As System.Windows.Forms.Label
	Friend WithEvents lblOut1 As System.Windows.Forms.Label
	Friend WithEvents mnuPopup As System.Windows.Forms.ContextMenuStrip
	Friend WithEvents smnuPopupHex As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents lblDecHex As System.Windows.Forms.Label
	Friend WithEvents shpModule1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Friend WithEvents shpFrame As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Friend WithEvents shpIN7 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents lblDesc7 As System.Windows.Forms.Label

End Class
