Partial Class DfartConfigForm
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DfartConfigForm))
		Me.lstMacro = New System.Windows.Forms.ListBox
		Me.chkInputs = New System.Windows.Forms.CheckBox
		Me.btnBuild = New System.Windows.Forms.Button
		Me.btnProgram = New System.Windows.Forms.Button
		Me.btnLoad = New System.Windows.Forms.Button
		Me.btnNew = New System.Windows.Forms.Button
		Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
		Me.dlgSave = New System.Windows.Forms.SaveFileDialog
		Me.lstFLASH = New System.Windows.Forms.ListBox
		Me.tabDFART = New System.Windows.Forms.TabControl
		Me._tabDFART_TabPage0 = New System.Windows.Forms.TabPage
		Me.fraCommands = New System.Windows.Forms.GroupBox
		Me.lblCmdSeparator = New System.Windows.Forms.Label
		Me.txtCmdAdd = New System.Windows.Forms.TextBox
		Me.lstCommands = New System.Windows.Forms.ListBox
		Me.txtCmdPoint = New System.Windows.Forms.TextBox
		Me.txtAvailable = New System.Windows.Forms.TextBox
		Me.lstCmdOff = New System.Windows.Forms.ListBox
		Me.lstCmdOn = New System.Windows.Forms.ListBox
		Me.lblCmdInput = New System.Windows.Forms.Label
		Me.tabCommands = New System.Windows.Forms.TabControl
		Me._tbCmdOn_TabPage0 = New System.Windows.Forms.TabPage
		Me._tbCmdOn_TabPage1 = New System.Windows.Forms.TabPage
		Me._tbCmdOn_TabPage2 = New System.Windows.Forms.TabPage
		Me.lblCmdOFF = New System.Windows.Forms.Label
		Me.lblAvailable = New System.Windows.Forms.Label
		Me.lblCmdTouch = New System.Windows.Forms.Label
		Me._tabDFART_TabPage1 = New System.Windows.Forms.TabPage
		Me.fraMacro = New System.Windows.Forms.GroupBox
		Me.txtName = New System.Windows.Forms.TextBox
		Me.cmbMacro = New System.Windows.Forms.ComboBox
		Me.optEdgeOFF = New System.Windows.Forms.RadioButton
		Me.lblMacro = New System.Windows.Forms.Label
		Me.btnUp = New System.Windows.Forms.Button
		Me.btnClearMacro = New System.Windows.Forms.Button
		Me.btnDown = New System.Windows.Forms.Button
		Me.lblMacMax = New System.Windows.Forms.Label
		Me.optEdgeON = New System.Windows.Forms.RadioButton
		Me.txtMacAdd = New System.Windows.Forms.TextBox
		Me.txtMacPoint = New System.Windows.Forms.TextBox
		Me.lblMacSeparator = New System.Windows.Forms.Label
		Me.lblMacInput = New System.Windows.Forms.Label
		Me.lstCmdMacro = New System.Windows.Forms.ListBox
		Me.tabMacro = New System.Windows.Forms.TabControl
		Me._tbCmdMacro_TabPage0 = New System.Windows.Forms.TabPage
		Me._tbCmdMacro_TabPage1 = New System.Windows.Forms.TabPage
		Me._tbCmdMacro_TabPage2 = New System.Windows.Forms.TabPage
		Me._tbCmdMacro_TabPage3 = New System.Windows.Forms.TabPage
		Me._tabDFART_TabPage2 = New System.Windows.Forms.TabPage
		Me.fraList = New System.Windows.Forms.GroupBox
		Me.txtList = New System.Windows.Forms.TextBox
		Me.cmbController = New System.Windows.Forms.ComboBox
		Me.btnClose = New System.Windows.Forms.Button
		Me.lstInputMap = New System.Windows.Forms.ListBox
		Me.lstPointers = New System.Windows.Forms.ListBox
		Me.lblCommands = New System.Windows.Forms.Label
		Me.lblCommandPtr = New System.Windows.Forms.Label
		Me.lblInputMap = New System.Windows.Forms.Label
		Me.btnSave = New System.Windows.Forms.Button
		Me.chkDFTouch = New System.Windows.Forms.CheckBox
		Me.txtAdd = New System.Windows.Forms.TextBox
		Me.lblAdd = New System.Windows.Forms.Label
		Me.lblStatus = New System.Windows.Forms.Label
		Me.lblController = New System.Windows.Forms.Label
		Me.btnID = New System.Windows.Forms.Button
		Me.tabDFART.SuspendLayout()
		Me._tabDFART_TabPage0.SuspendLayout()
		Me.fraCommands.SuspendLayout()
		Me.tabCommands.SuspendLayout()
		Me._tabDFART_TabPage1.SuspendLayout()
		Me.fraMacro.SuspendLayout()
		Me.tabMacro.SuspendLayout()
		Me._tabDFART_TabPage2.SuspendLayout()
		Me.fraList.SuspendLayout()
		Me.SuspendLayout()
		'
		'lstMacro
		'
		Me.lstMacro.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstMacro.ItemHeight = 15
		Me.lstMacro.Location = New System.Drawing.Point(240, 65)
		Me.lstMacro.Name = "lstMacro"
		Me.lstMacro.Size = New System.Drawing.Size(225, 454)
		Me.lstMacro.TabIndex = 12
		'
		'chkInputs
		'
		Me.chkInputs.AutoSize = True
		Me.chkInputs.Location = New System.Drawing.Point(531, 69)
		Me.chkInputs.Name = "chkInputs"
		Me.chkInputs.Size = New System.Drawing.Size(62, 17)
		Me.chkInputs.TabIndex = 7
		Me.chkInputs.Text = "Ingressi"
		Me.chkInputs.UseVisualStyleBackColor = True
		'
		'btnBuild
		'
		Me.btnBuild.Location = New System.Drawing.Point(526, 204)
		Me.btnBuild.Name = "btnBuild"
		Me.btnBuild.Size = New System.Drawing.Size(80, 25)
		Me.btnBuild.TabIndex = 3
		Me.btnBuild.Text = "Crea HEX"
		Me.btnBuild.UseVisualStyleBackColor = True
		Me.btnBuild.Visible = False
		'
		'btnProgram
		'
		Me.btnProgram.Location = New System.Drawing.Point(526, 230)
		Me.btnProgram.Name = "btnProgram"
		Me.btnProgram.Size = New System.Drawing.Size(80, 25)
		Me.btnProgram.TabIndex = 4
		Me.btnProgram.Text = "Programma"
		Me.btnProgram.UseVisualStyleBackColor = True
		'
		'btnLoad
		'
		Me.btnLoad.Location = New System.Drawing.Point(526, 142)
		Me.btnLoad.Name = "btnLoad"
		Me.btnLoad.Size = New System.Drawing.Size(80, 25)
		Me.btnLoad.TabIndex = 5
		Me.btnLoad.Text = "Carica File"
		Me.btnLoad.UseVisualStyleBackColor = True
		'
		'btnNew
		'
		Me.btnNew.Location = New System.Drawing.Point(526, 116)
		Me.btnNew.Name = "btnNew"
		Me.btnNew.Size = New System.Drawing.Size(80, 25)
		Me.btnNew.TabIndex = 2
		Me.btnNew.Text = "Nuovo"
		Me.btnNew.UseVisualStyleBackColor = True
		'
		'lstFLASH
		'
		Me.lstFLASH.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstFLASH.ItemHeight = 15
		Me.lstFLASH.Location = New System.Drawing.Point(811, 20)
		Me.lstFLASH.Name = "lstFLASH"
		Me.lstFLASH.Size = New System.Drawing.Size(101, 544)
		Me.lstFLASH.TabIndex = 15
		'
		'tabDFART
		'
		Me.tabDFART.Controls.Add(Me._tabDFART_TabPage0)
		Me.tabDFART.Controls.Add(Me._tabDFART_TabPage1)
		Me.tabDFART.Controls.Add(Me._tabDFART_TabPage2)
		Me.tabDFART.ItemSize = New System.Drawing.Size(80, 18)
		Me.tabDFART.Location = New System.Drawing.Point(4, 4)
		Me.tabDFART.Name = "tabDFART"
		Me.tabDFART.SelectedIndex = 0
		Me.tabDFART.Size = New System.Drawing.Size(520, 560)
		Me.tabDFART.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
		Me.tabDFART.TabIndex = 0
		'
		'_tabDFART_TabPage0
		'
		Me._tabDFART_TabPage0.Controls.Add(Me.fraCommands)
		Me._tabDFART_TabPage0.Location = New System.Drawing.Point(4, 22)
		Me._tabDFART_TabPage0.Name = "_tabDFART_TabPage0"
		Me._tabDFART_TabPage0.Size = New System.Drawing.Size(512, 534)
		Me._tabDFART_TabPage0.TabIndex = 0
		Me._tabDFART_TabPage0.Text = "Comandi"
		'
		'fraCommands
		'
		Me.fraCommands.Controls.Add(Me.lblCmdSeparator)
		Me.fraCommands.Controls.Add(Me.txtCmdAdd)
		Me.fraCommands.Controls.Add(Me.lstCommands)
		Me.fraCommands.Controls.Add(Me.txtCmdPoint)
		Me.fraCommands.Controls.Add(Me.txtAvailable)
		Me.fraCommands.Controls.Add(Me.lstCmdOff)
		Me.fraCommands.Controls.Add(Me.lstCmdOn)
		Me.fraCommands.Controls.Add(Me.lblCmdInput)
		Me.fraCommands.Controls.Add(Me.tabCommands)
		Me.fraCommands.Controls.Add(Me.lblCmdOFF)
		Me.fraCommands.Controls.Add(Me.lblAvailable)
		Me.fraCommands.Controls.Add(Me.lblCmdTouch)
		Me.fraCommands.Location = New System.Drawing.Point(5, 2)
		Me.fraCommands.Name = "fraCommands"
		Me.fraCommands.Padding = New System.Windows.Forms.Padding(0)
		Me.fraCommands.Size = New System.Drawing.Size(504, 526)
		Me.fraCommands.TabIndex = 0
		Me.fraCommands.TabStop = False
		'
		'lblCmdSeparator
		'
		Me.lblCmdSeparator.AutoSize = True
		Me.lblCmdSeparator.Location = New System.Drawing.Point(108, 18)
		Me.lblCmdSeparator.Name = "lblCmdSeparator"
		Me.lblCmdSeparator.Size = New System.Drawing.Size(10, 13)
		Me.lblCmdSeparator.TabIndex = 2
		Me.lblCmdSeparator.Text = "."
		'
		'txtCmdAdd
		'
		Me.txtCmdAdd.Location = New System.Drawing.Point(70, 14)
		Me.txtCmdAdd.MaxLength = 3
		Me.txtCmdAdd.Name = "txtCmdAdd"
		Me.txtCmdAdd.Size = New System.Drawing.Size(37, 20)
		Me.txtCmdAdd.TabIndex = 1
		Me.txtCmdAdd.Text = "1"
		'
		'lstCommands
		'
		Me.lstCommands.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstCommands.ItemHeight = 15
		Me.lstCommands.Location = New System.Drawing.Point(240, 65)
		Me.lstCommands.Name = "lstCommands"
		Me.lstCommands.Size = New System.Drawing.Size(225, 454)
		Me.lstCommands.TabIndex = 9
		'
		'txtCmdPoint
		'
		Me.txtCmdPoint.Location = New System.Drawing.Point(118, 14)
		Me.txtCmdPoint.MaxLength = 2
		Me.txtCmdPoint.Name = "txtCmdPoint"
		Me.txtCmdPoint.Size = New System.Drawing.Size(21, 20)
		Me.txtCmdPoint.TabIndex = 3
		Me.txtCmdPoint.Text = "1"
		'
		'txtAvailable
		'
		Me.txtAvailable.Location = New System.Drawing.Point(398, 42)
		Me.txtAvailable.MaxLength = 3
		Me.txtAvailable.Name = "txtAvailable"
		Me.txtAvailable.ReadOnly = True
		Me.txtAvailable.Size = New System.Drawing.Size(67, 20)
		Me.txtAvailable.TabIndex = Input2Index
		Me.txtAvailable.TabStop = False
		Me.txtAvailable.Text = "255"
		Me.txtAvailable.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lstCmdOff
		'
		Me.lstCmdOff.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstCmdOff.ItemHeight = 15
		Me.lstCmdOff.Location = New System.Drawing.Point(12, 485)
		Me.lstCmdOff.Name = "lstCmdOff"
		Me.lstCmdOff.Size = New System.Drawing.Size(225, 34)
		Me.lstCmdOff.TabIndex = 8
		Me.lstCmdOff.TabStop = False
		'
		'lstCmdOn
		'
		Me.lstCmdOn.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstCmdOn.ItemHeight = 15
		Me.lstCmdOn.Location = New System.Drawing.Point(12, 65)
		Me.lstCmdOn.Name = "lstCmdOn"
		Me.lstCmdOn.Size = New System.Drawing.Size(225, 379)
		Me.lstCmdOn.TabIndex = 5
		'
		'lblCmdInput
		'
		Me.lblCmdInput.AutoSize = True
		Me.lblCmdInput.Location = New System.Drawing.Point(17, 18)
		Me.lblCmdInput.Name = "lblCmdInput"
		Me.lblCmdInput.Size = New System.Drawing.Size(50, 13)
		Me.lblCmdInput.TabIndex = 0
		Me.lblCmdInput.Text = "Ingresso:"
		'
		'tabCommands
		'
		Me.tabCommands.Controls.Add(Me._tbCmdOn_TabPage0)
		Me.tabCommands.Controls.Add(Me._tbCmdOn_TabPage1)
		Me.tabCommands.Controls.Add(Me._tbCmdOn_TabPage2)
		Me.tabCommands.ItemSize = New System.Drawing.Size(50, 18)
		Me.tabCommands.Location = New System.Drawing.Point(12, 44)
		Me.tabCommands.Name = "tabCommands"
		Me.tabCommands.SelectedIndex = 0
		Me.tabCommands.Size = New System.Drawing.Size(225, 26)
		Me.tabCommands.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
		Me.tabCommands.TabIndex = 4
		'
		'_tbCmdOn_TabPage0
		'
		Me._tbCmdOn_TabPage0.Location = New System.Drawing.Point(4, 22)
		Me._tbCmdOn_TabPage0.Name = "_tbCmdOn_TabPage0"
		Me._tbCmdOn_TabPage0.Size = New System.Drawing.Size(217, 0)
		Me._tbCmdOn_TabPage0.TabIndex = 0
		Me._tbCmdOn_TabPage0.Text = "Sources"
		'
		'_tbCmdOn_TabPage1
		'
		Me._tbCmdOn_TabPage1.Location = New System.Drawing.Point(4, 22)
		Me._tbCmdOn_TabPage1.Name = "_tbCmdOn_TabPage1"
		Me._tbCmdOn_TabPage1.Size = New System.Drawing.Size(217, 0)
		Me._tbCmdOn_TabPage1.TabIndex = 1
		Me._tbCmdOn_TabPage1.Text = "Volume"
		'
		'_tbCmdOn_TabPage2
		'
		Me._tbCmdOn_TabPage2.Location = New System.Drawing.Point(4, 22)
		Me._tbCmdOn_TabPage2.Name = "_tbCmdOn_TabPage2"
		Me._tbCmdOn_TabPage2.Size = New System.Drawing.Size(217, 0)
		Me._tbCmdOn_TabPage2.TabIndex = 2
		Me._tbCmdOn_TabPage2.Text = "IR"
		'
		'lblCmdOFF
		'
		Me.lblCmdOFF.AutoSize = True
		Me.lblCmdOFF.Location = New System.Drawing.Point(12, 469)
		Me.lblCmdOFF.Name = "lblCmdOFF"
		Me.lblCmdOFF.Size = New System.Drawing.Size(109, 13)
		Me.lblCmdOFF.TabIndex = 7
		Me.lblCmdOFF.Text = "Comando ON -> OFF:"
		'
		'lblAvailable
		'
		Me.lblAvailable.AutoSize = True
		Me.lblAvailable.Location = New System.Drawing.Point(240, 46)
		Me.lblAvailable.Name = "lblAvailable"
		Me.lblAvailable.Size = New System.Drawing.Size(57, 13)
		Me.lblAvailable.TabIndex = 10
		Me.lblAvailable.Text = "Disponibili:"
		'
		'lblCmdTouch
		'
		Me.lblCmdTouch.AutoSize = True
		Me.lblCmdTouch.Location = New System.Drawing.Point(12, 453)
		Me.lblCmdTouch.Name = "lblCmdTouch"
		Me.lblCmdTouch.Size = New System.Drawing.Size(151, 13)
		Me.lblCmdTouch.TabIndex = 6
		Me.lblCmdTouch.Text = "* Comando possibile da Touch"
		'
		'_tabDFART_TabPage1
		'
		Me._tabDFART_TabPage1.Controls.Add(Me.fraMacro)
		Me._tabDFART_TabPage1.Location = New System.Drawing.Point(4, 22)
		Me._tabDFART_TabPage1.Name = "_tabDFART_TabPage1"
		Me._tabDFART_TabPage1.Size = New System.Drawing.Size(512, 534)
		Me._tabDFART_TabPage1.TabIndex = 1
		Me._tabDFART_TabPage1.Text = "Macro"
		'
		'fraMacro
		'
		Me.fraMacro.Controls.Add(Me.txtName)
		Me.fraMacro.Controls.Add(Me.cmbMacro)
		Me.fraMacro.Controls.Add(Me.optEdgeOFF)
		Me.fraMacro.Controls.Add(Me.lblMacro)
		Me.fraMacro.Controls.Add(Me.btnUp)
		Me.fraMacro.Controls.Add(Me.btnClearMacro)
		Me.fraMacro.Controls.Add(Me.btnDown)
		Me.fraMacro.Controls.Add(Me.lblMacMax)
		Me.fraMacro.Controls.Add(Me.optEdgeON)
		Me.fraMacro.Controls.Add(Me.txtMacAdd)
		Me.fraMacro.Controls.Add(Me.txtMacPoint)
		Me.fraMacro.Controls.Add(Me.lblMacSeparator)
		Me.fraMacro.Controls.Add(Me.lblMacInput)
		Me.fraMacro.Controls.Add(Me.lstCmdMacro)
		Me.fraMacro.Controls.Add(Me.lstMacro)
		Me.fraMacro.Controls.Add(Me.tabMacro)
		Me.fraMacro.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraMacro.Location = New System.Drawing.Point(4, 2)
		Me.fraMacro.Name = "fraMacro"
		Me.fraMacro.Padding = New System.Windows.Forms.Padding(0)
		Me.fraMacro.Size = New System.Drawing.Size(504, 526)
		Me.fraMacro.TabIndex = 0
		Me.fraMacro.TabStop = False
		'
		'txtName
		'
		Me.txtName.Location = New System.Drawing.Point(359, 17)
		Me.txtName.MaxLength = 16
		Me.txtName.Name = "txtName"
		Me.txtName.Size = New System.Drawing.Size(125, 20)
		Me.txtName.TabIndex = 10
		Me.txtName.Text = "1231456789012345"
		'
		'cmbMacro
		'
		Me.cmbMacro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbMacro.Location = New System.Drawing.Point(294, 16)
		Me.cmbMacro.Name = "cmbMacro"
		Me.cmbMacro.Size = New System.Drawing.Size(62, 21)
		Me.cmbMacro.TabIndex = 9
		'
		'optEdgeOFF
		'
		Me.optEdgeOFF.AutoSize = True
		Me.optEdgeOFF.Location = New System.Drawing.Point(155, 24)
		Me.optEdgeOFF.Name = "optEdgeOFF"
		Me.optEdgeOFF.Size = New System.Drawing.Size(76, 17)
		Me.optEdgeOFF.TabIndex = 5
		Me.optEdgeOFF.TabStop = True
		Me.optEdgeOFF.Text = "ON -> OFF"
		Me.optEdgeOFF.UseVisualStyleBackColor = True
		'
		'lblMacro
		'
		Me.lblMacro.AutoSize = True
		Me.lblMacro.Location = New System.Drawing.Point(243, 21)
		Me.lblMacro.Name = "lblMacro"
		Me.lblMacro.Size = New System.Drawing.Size(40, 13)
		Me.lblMacro.TabIndex = 8
		Me.lblMacro.Text = "Macro:"
		'
		'btnUp
		'
		Me.btnUp.Image = CType(resources.GetObject("btnUp.Image"), System.Drawing.Image)
		Me.btnUp.Location = New System.Drawing.Point(467, 67)
		Me.btnUp.Name = "btnUp"
		Me.btnUp.Size = New System.Drawing.Size(MAXSTRING, MAXSTRING)
		Me.btnUp.TabIndex = 13
		Me.btnUp.UseVisualStyleBackColor = True
		'
		'btnClearMacro
		'
		Me.btnClearMacro.Image = CType(resources.GetObject("btnClearMacro.Image"), System.Drawing.Image)
		Me.btnClearMacro.Location = New System.Drawing.Point(467, 140)
		Me.btnClearMacro.Name = "btnClearMacro"
		Me.btnClearMacro.Size = New System.Drawing.Size(MAXSTRING, MAXSTRING)
		Me.btnClearMacro.TabIndex = 15
		Me.btnClearMacro.UseVisualStyleBackColor = True
		'
		'btnDown
		'
		Me.btnDown.Image = CType(resources.GetObject("btnDown.Image"), System.Drawing.Image)
		Me.btnDown.Location = New System.Drawing.Point(467, 100)
		Me.btnDown.Name = "btnDown"
		Me.btnDown.Size = New System.Drawing.Size(MAXSTRING, MAXSTRING)
		Me.btnDown.TabIndex = 14
		Me.btnDown.UseVisualStyleBackColor = True
		'
		'lblMacMax
		'
		Me.lblMacMax.AutoSize = True
		Me.lblMacMax.Location = New System.Drawing.Point(242, 48)
		Me.lblMacMax.Name = "lblMacMax"
		Me.lblMacMax.Size = New System.Drawing.Size(206, 13)
		Me.lblMacMax.TabIndex = Input2Index
		Me.lblMacMax.Text = "Max 32 Comandi per Macro, Delay Esclusi"
		'
		'optEdgeON
		'
		Me.optEdgeON.AutoSize = True
		Me.optEdgeON.Checked = True
		Me.optEdgeON.Location = New System.Drawing.Point(155, 8)
		Me.optEdgeON.Name = "optEdgeON"
		Me.optEdgeON.Size = New System.Drawing.Size(76, 17)
		Me.optEdgeON.TabIndex = 4
		Me.optEdgeON.TabStop = True
		Me.optEdgeON.Text = "OFF -> ON"
		Me.optEdgeON.UseVisualStyleBackColor = True
		'
		'txtMacAdd
		'
		Me.txtMacAdd.Location = New System.Drawing.Point(70, 14)
		Me.txtMacAdd.MaxLength = 3
		Me.txtMacAdd.Name = "txtMacAdd"
		Me.txtMacAdd.Size = New System.Drawing.Size(37, 20)
		Me.txtMacAdd.TabIndex = 1
		Me.txtMacAdd.Text = "1"
		'
		'txtMacPoint
		'
		Me.txtMacPoint.Location = New System.Drawing.Point(118, 14)
		Me.txtMacPoint.MaxLength = 2
		Me.txtMacPoint.Name = "txtMacPoint"
		Me.txtMacPoint.Size = New System.Drawing.Size(21, 20)
		Me.txtMacPoint.TabIndex = 3
		Me.txtMacPoint.Text = "1"
		'
		'lblMacSeparator
		'
		Me.lblMacSeparator.AutoSize = True
		Me.lblMacSeparator.Location = New System.Drawing.Point(108, 18)
		Me.lblMacSeparator.Name = "lblMacSeparator"
		Me.lblMacSeparator.Size = New System.Drawing.Size(10, 13)
		Me.lblMacSeparator.TabIndex = 2
		Me.lblMacSeparator.Text = "."
		'
		'lblMacInput
		'
		Me.lblMacInput.AutoSize = True
		Me.lblMacInput.Location = New System.Drawing.Point(17, 18)
		Me.lblMacInput.Name = "lblMacInput"
		Me.lblMacInput.Size = New System.Drawing.Size(50, 13)
		Me.lblMacInput.TabIndex = 0
		Me.lblMacInput.Text = "Ingresso:"
		'
		'lstCmdMacro
		'
		Me.lstCmdMacro.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstCmdMacro.ItemHeight = 15
		Me.lstCmdMacro.Location = New System.Drawing.Point(12, 65)
		Me.lstCmdMacro.Name = "lstCmdMacro"
		Me.lstCmdMacro.Size = New System.Drawing.Size(225, 454)
		Me.lstCmdMacro.TabIndex = 7
		'
		'tabMacro
		'
		Me.tabMacro.Controls.Add(Me._tbCmdMacro_TabPage0)
		Me.tabMacro.Controls.Add(Me._tbCmdMacro_TabPage1)
		Me.tabMacro.Controls.Add(Me._tbCmdMacro_TabPage2)
		Me.tabMacro.Controls.Add(Me._tbCmdMacro_TabPage3)
		Me.tabMacro.ItemSize = New System.Drawing.Size(50, 18)
		Me.tabMacro.Location = New System.Drawing.Point(12, 44)
		Me.tabMacro.Name = "tabMacro"
		Me.tabMacro.SelectedIndex = 0
		Me.tabMacro.Size = New System.Drawing.Size(225, 26)
		Me.tabMacro.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
		Me.tabMacro.TabIndex = 6
		'
		'_tbCmdMacro_TabPage0
		'
		Me._tbCmdMacro_TabPage0.Location = New System.Drawing.Point(4, 22)
		Me._tbCmdMacro_TabPage0.Name = "_tbCmdMacro_TabPage0"
		Me._tbCmdMacro_TabPage0.Size = New System.Drawing.Size(217, 0)
		Me._tbCmdMacro_TabPage0.TabIndex = 0
		Me._tbCmdMacro_TabPage0.Text = "Sources"
		'
		'_tbCmdMacro_TabPage1
		'
		Me._tbCmdMacro_TabPage1.Location = New System.Drawing.Point(4, 22)
		Me._tbCmdMacro_TabPage1.Name = "_tbCmdMacro_TabPage1"
		Me._tbCmdMacro_TabPage1.Size = New System.Drawing.Size(217, 0)
		Me._tbCmdMacro_TabPage1.TabIndex = 1
		Me._tbCmdMacro_TabPage1.Text = "Volme"
		'
		'_tbCmdMacro_TabPage2
		'
		Me._tbCmdMacro_TabPage2.Location = New System.Drawing.Point(4, 22)
		Me._tbCmdMacro_TabPage2.Name = "_tbCmdMacro_TabPage2"
		Me._tbCmdMacro_TabPage2.Size = New System.Drawing.Size(217, 0)
		Me._tbCmdMacro_TabPage2.TabIndex = 2
		Me._tbCmdMacro_TabPage2.Text = "IR"
		'
		'_tbCmdMacro_TabPage3
		'
		Me._tbCmdMacro_TabPage3.Location = New System.Drawing.Point(4, 22)
		Me._tbCmdMacro_TabPage3.Name = "_tbCmdMacro_TabPage3"
		Me._tbCmdMacro_TabPage3.Size = New System.Drawing.Size(217, 0)
		Me._tbCmdMacro_TabPage3.TabIndex = 3
		Me._tbCmdMacro_TabPage3.Text = "Delays"
		'
		'_tabDFART_TabPage2
		'
		Me._tabDFART_TabPage2.Controls.Add(Me.fraList)
		Me._tabDFART_TabPage2.Location = New System.Drawing.Point(4, 22)
		Me._tabDFART_TabPage2.Name = "_tabDFART_TabPage2"
		Me._tabDFART_TabPage2.Size = New System.Drawing.Size(512, 534)
		Me._tabDFART_TabPage2.TabIndex = 2
		Me._tabDFART_TabPage2.Text = "Mappa"
		'
		'fraList
		'
		Me.fraList.Controls.Add(Me.txtList)
		Me.fraList.Location = New System.Drawing.Point(4, 2)
		Me.fraList.Name = "fraList"
		Me.fraList.Padding = New System.Windows.Forms.Padding(0)
		Me.fraList.Size = New System.Drawing.Size(504, 526)
		Me.fraList.TabIndex = 0
		Me.fraList.TabStop = False
		'
		'txtList
		'
		Me.txtList.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtList.Location = New System.Drawing.Point(6, 12)
		Me.txtList.MaxLength = 0
		Me.txtList.Multiline = True
		Me.txtList.Name = "txtList"
		Me.txtList.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtList.Size = New System.Drawing.Size(492, 512)
		Me.txtList.TabIndex = 0
		'
		'cmbController
		'
		Me.cmbController.Location = New System.Drawing.Point(524, 40)
		Me.cmbController.Name = "cmbController"
		Me.cmbController.Size = New System.Drawing.Size(82, 21)
		Me.cmbController.TabIndex = 1
		'
		'btnClose
		'
		Me.btnClose.Location = New System.Drawing.Point(526, 528)
		Me.btnClose.Name = "btnClose"
		Me.btnClose.Size = New System.Drawing.Size(80, 25)
		Me.btnClose.TabIndex = 9
		Me.btnClose.Text = "Chiudi"
		Me.btnClose.UseVisualStyleBackColor = True
		'
		'lstInputMap
		'
		Me.lstInputMap.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstInputMap.ItemHeight = 15
		Me.lstInputMap.Location = New System.Drawing.Point(611, 20)
		Me.lstInputMap.Name = "lstInputMap"
		Me.lstInputMap.Size = New System.Drawing.Size(100, 544)
		Me.lstInputMap.TabIndex = Input2Index
		'
		'lstPointers
		'
		Me.lstPointers.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstPointers.ItemHeight = 15
		Me.lstPointers.Location = New System.Drawing.Point(711, 20)
		Me.lstPointers.Name = "lstPointers"
		Me.lstPointers.Size = New System.Drawing.Size(100, 544)
		Me.lstPointers.TabIndex = 13
		'
		'lblCommands
		'
		Me.lblCommands.AutoSize = True
		Me.lblCommands.Location = New System.Drawing.Point(814, 4)
		Me.lblCommands.Name = "lblCommands"
		Me.lblCommands.Size = New System.Drawing.Size(70, 13)
		Me.lblCommands.TabIndex = 14
		Me.lblCommands.Text = "COMMANDS"
		'
		'lblCommandPtr
		'
		Me.lblCommandPtr.AutoSize = True
		Me.lblCommandPtr.Location = New System.Drawing.Point(714, 4)
		Me.lblCommandPtr.Name = "lblCommandPtr"
		Me.lblCommandPtr.Size = New System.Drawing.Size(85, 13)
		Me.lblCommandPtr.TabIndex = 12
		Me.lblCommandPtr.Text = "COMMANDPTR"
		'
		'lblInputMap
		'
		Me.lblInputMap.AutoSize = True
		Me.lblInputMap.Location = New System.Drawing.Point(614, 4)
		Me.lblInputMap.Name = "lblInputMap"
		Me.lblInputMap.Size = New System.Drawing.Size(63, 13)
		Me.lblInputMap.TabIndex = 10
		Me.lblInputMap.Text = "INPUTMAP"
		'
		'btnSave
		'
		Me.btnSave.Location = New System.Drawing.Point(526, 168)
		Me.btnSave.Name = "btnSave"
		Me.btnSave.Size = New System.Drawing.Size(80, 25)
		Me.btnSave.TabIndex = 6
		Me.btnSave.Text = "Salva File"
		Me.btnSave.UseVisualStyleBackColor = True
		'
		'chkDFTouch
		'
		Me.chkDFTouch.AutoSize = True
		Me.chkDFTouch.Location = New System.Drawing.Point(531, 87)
		Me.chkDFTouch.Name = "chkDFTouch"
		Me.chkDFTouch.Size = New System.Drawing.Size(71, 17)
		Me.chkDFTouch.TabIndex = 8
		Me.chkDFTouch.Text = "DFTouch"
		Me.chkDFTouch.UseVisualStyleBackColor = True
		'
		'txtAdd
		'
		Me.txtAdd.Location = New System.Drawing.Point(365, 3)
		Me.txtAdd.MaxLength = 3
		Me.txtAdd.Name = "txtAdd"
		Me.txtAdd.Size = New System.Drawing.Size(44, 20)
		Me.txtAdd.TabIndex = 17
		Me.txtAdd.Text = "1"
		'
		'lblAdd
		'
		Me.lblAdd.AutoSize = True
		Me.lblAdd.Location = New System.Drawing.Point(254, 5)
		Me.lblAdd.Name = "lblAdd"
		Me.lblAdd.Size = New System.Drawing.Size(86, 13)
		Me.lblAdd.TabIndex = 16
		Me.lblAdd.Text = "Module Address:"
		'
		'lblStatus
		'
		Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblStatus.Location = New System.Drawing.Point(411, 3)
		Me.lblStatus.Name = "lblStatus"
		Me.lblStatus.Size = New System.Drawing.Size(195, 20)
		Me.lblStatus.TabIndex = 18
		Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblController
		'
		Me.lblController.AutoSize = True
		Me.lblController.Location = New System.Drawing.Point(524, 25)
		Me.lblController.Name = "lblController"
		Me.lblController.Size = New System.Drawing.Size(51, 13)
		Me.lblController.TabIndex = 0
		Me.lblController.Text = "Controller"
		'
		'btnID
		'
		Me.btnID.Location = New System.Drawing.Point(526, 256)
		Me.btnID.Name = "btnID"
		Me.btnID.Size = New System.Drawing.Size(80, 25)
		Me.btnID.TabIndex = 19
		Me.btnID.Text = "&ID && Ver."
		Me.btnID.UseVisualStyleBackColor = True
		'
		'DfartConfigForm
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.ClientSize = New System.Drawing.Size(917, 568)
		Me.Controls.Add(Me.btnID)
		Me.Controls.Add(Me.lblStatus)
		Me.Controls.Add(Me.txtAdd)
		Me.Controls.Add(Me.lblAdd)
		Me.Controls.Add(Me.cmbController)
		Me.Controls.Add(Me.chkDFTouch)
		Me.Controls.Add(Me.chkInputs)
		Me.Controls.Add(Me.btnSave)
		Me.Controls.Add(Me.lblController)
		Me.Controls.Add(Me.btnBuild)
		Me.Controls.Add(Me.btnProgram)
		Me.Controls.Add(Me.btnLoad)
		Me.Controls.Add(Me.btnNew)
		Me.Controls.Add(Me.lstFLASH)
		Me.Controls.Add(Me.tabDFART)
		Me.Controls.Add(Me.btnClose)
		Me.Controls.Add(Me.lstInputMap)
		Me.Controls.Add(Me.lstPointers)
		Me.Controls.Add(Me.lblCommands)
		Me.Controls.Add(Me.lblCommandPtr)
		Me.Controls.Add(Me.lblInputMap)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(41, 130)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmDFARTCfg"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "DFART CONFIGURATION"
		Me.TopMost = True
		Me.tabDFART.ResumeLayout(False)
		Me._tabDFART_TabPage0.ResumeLayout(False)
		Me.fraCommands.ResumeLayout(False)
		Me.fraCommands.PerformLayout()
		Me.tabCommands.ResumeLayout(False)
		Me._tabDFART_TabPage1.ResumeLayout(False)
		Me.fraMacro.ResumeLayout(False)
		Me.fraMacro.PerformLayout()
		Me.tabMacro.ResumeLayout(False)
		Me._tabDFART_TabPage2.ResumeLayout(False)
		Me.fraList.ResumeLayout(False)
		Me.fraList.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
