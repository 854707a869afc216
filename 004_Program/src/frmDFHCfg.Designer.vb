Partial Class frmDFHCfg
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnProgram = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.dgvConf = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog()
        Me.grpType = New System.Windows.Forms.GroupBox()
        Me.lblDFMBC = New System.Windows.Forms.Label()
        Me.lblDFAM2 = New System.Windows.Forms.Label()
        Me.lblDFANAM = New System.Windows.Forms.Label()
        Me.lblDFDALI64 = New System.Windows.Forms.Label()
        Me.lblDFDIM = New System.Windows.Forms.Label()
        Me.lblDFWRX = New System.Windows.Forms.Label()
        Me.lblDFTGLASS = New System.Windows.Forms.Label()
        Me.lblDFLS = New System.Windows.Forms.Label()
        Me.lblDF8ITT = New System.Windows.Forms.Label()
        Me.lblDF8IT = New System.Windows.Forms.Label()
        Me.lblDF4RIS = New System.Windows.Forms.Label()
        Me.lblDF4RI = New System.Windows.Forms.Label()
        Me.lblDFCC2 = New System.Windows.Forms.Label()
        Me.lblDF4DV = New System.Windows.Forms.Label()
        Me.lblDF8RITS = New System.Windows.Forms.Label()
        Me.lblDF8RIT = New System.Windows.Forms.Label()
        Me.lblDF8RITT = New System.Windows.Forms.Label()
        Me.lblDFTZ = New System.Windows.Forms.Label()
        Me.lblDFDT = New System.Windows.Forms.Label()
        Me.lblDFRHT = New System.Windows.Forms.Label()
        Me.lblDFANA = New System.Windows.Forms.Label()
        Me.lblDFIGlass = New System.Windows.Forms.Label()
        Me.lblDF8IL = New System.Windows.Forms.Label()
        Me.lblDFCP = New System.Windows.Forms.Label()
        Me.lblDFCT = New System.Windows.Forms.Label()
        Me.lblDF4IV = New System.Windows.Forms.Label()
        Me.lblDF4IL = New System.Windows.Forms.Label()
        Me.lblBRIDGE88 = New System.Windows.Forms.Label()
        Me.lblDFART = New System.Windows.Forms.Label()
        Me.lblDFTPI = New System.Windows.Forms.Label()
        Me.lblDFAI = New System.Windows.Forms.Label()
        Me.lblDFLUX = New System.Windows.Forms.Label()
        Me.lblDF4RPI = New System.Windows.Forms.Label()
        Me.lblDF8I = New System.Windows.Forms.Label()
        Me.lblDFNONE = New System.Windows.Forms.Label()
        Me.lblDFAOUT16 = New System.Windows.Forms.Label()
        Me.lblDFDALI = New System.Windows.Forms.Label()
        Me.lblDFDMX = New System.Windows.Forms.Label()
        Me.lblDFDM = New System.Windows.Forms.Label()
        Me.lblDFIR = New System.Windows.Forms.Label()
        Me.lblDFMETEO = New System.Windows.Forms.Label()
        Me.lblDFAIN16 = New System.Windows.Forms.Label()
        Me.lblDFDOUT16 = New System.Windows.Forms.Label()
        Me.lblDFDV = New System.Windows.Forms.Label()
        Me.lblDF4RP = New System.Windows.Forms.Label()
        Me.lblDFTAE = New System.Windows.Forms.Label()
        Me.lblDFGSM3 = New System.Windows.Forms.Label()
        Me.lblDFGSM = New System.Windows.Forms.Label()
        Me.lblDFDIN16 = New System.Windows.Forms.Label()
        Me.lblDFTR = New System.Windows.Forms.Label()
        Me.lblDFDI2 = New System.Windows.Forms.Label()
        Me.lblDF2R = New System.Windows.Forms.Label()
        Me.lblDFTAN = New System.Windows.Forms.Label()
        Me.lblARCS = New System.Windows.Forms.Label()
        Me.lblDFCK3 = New System.Windows.Forms.Label()
        Me.lblDFTP = New System.Windows.Forms.Label()
        Me.lblDFDI = New System.Windows.Forms.Label()
        Me.lblDF4R = New System.Windows.Forms.Label()
        Me.lblDF4I = New System.Windows.Forms.Label()
        Me.txtDFRS = New System.Windows.Forms.TextBox()
        Me.lblDFRS = New System.Windows.Forms.Label()
        Me.txtDFWEB = New System.Windows.Forms.TextBox()
        Me.lblDFWEB = New System.Windows.Forms.Label()
        Me.txtDFTOUCH2 = New System.Windows.Forms.TextBox()
        Me.txtDFTOUCH = New System.Windows.Forms.TextBox()
        Me.txtDFAPP = New System.Windows.Forms.TextBox()
        Me.lblDFTOUCH = New System.Windows.Forms.Label()
        Me.lblDFAPP = New System.Windows.Forms.Label()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnToEqu = New System.Windows.Forms.Button()
        Me.btnFromEqu = New System.Windows.Forms.Button()
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog()
        Me.btnRead = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.grpSpecial = New System.Windows.Forms.GroupBox()
        Me.txtDFCK = New System.Windows.Forms.TextBox()
        Me.txtDFCC = New System.Windows.Forms.TextBox()
        Me.lblDFCK = New System.Windows.Forms.Label()
        Me.lblDFCC = New System.Windows.Forms.Label()
        CType(Me.dgvConf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpType.SuspendLayout()
        Me.grpSpecial.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnProgram
        '
        Me.btnProgram.Location = New System.Drawing.Point(343, 504)
        Me.btnProgram.Name = "btnProgram"
        Me.btnProgram.Size = New System.Drawing.Size(77, 25)
        Me.btnProgram.TabIndex = 0
        Me.btnProgram.Text = "&Program"
        Me.btnProgram.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(598, 533)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(77, 25)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'dgvConf
        '
        Me.dgvConf.AllowUserToAddRows = False
        Me.dgvConf.AllowUserToDeleteRows = False
        Me.dgvConf.AllowUserToResizeColumns = False
        Me.dgvConf.AllowUserToResizeRows = False
        Me.dgvConf.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle41.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle41.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvConf.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle41
        Me.dgvConf.ColumnHeadersHeight = 25
        Me.dgvConf.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvConf.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle42.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle42.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle42.SelectionBackColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle42.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle42.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvConf.DefaultCellStyle = DataGridViewCellStyle42
        Me.dgvConf.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvConf.Location = New System.Drawing.Point(3, 2)
        Me.dgvConf.MultiSelect = False
        Me.dgvConf.Name = "dgvConf"
        Me.dgvConf.RowHeadersWidth = 60
        Me.dgvConf.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle43.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvConf.RowsDefaultCellStyle = DataGridViewCellStyle43
        Me.dgvConf.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvConf.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvConf.ShowCellErrors = False
        Me.dgvConf.ShowEditingIcon = False
        Me.dgvConf.ShowRowErrors = False
        Me.dgvConf.Size = New System.Drawing.Size(257, 526)
        Me.dgvConf.TabIndex = 6
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column1.HeaderText = "Input"
        Me.Column1.MaxInputLength = 2
        Me.Column1.Name = "Column1"
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 90
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column2.HeaderText = "Output"
        Me.Column2.MaxInputLength = 2
        Me.Column2.Name = "Column2"
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 90
        '
        'dlgOpen
        '
        Me.dlgOpen.FileName = "dlgOpen"
        '
        'grpType
        '
        Me.grpType.Controls.Add(Me.lblDFMBC)
        Me.grpType.Controls.Add(Me.lblDFAM2)
        Me.grpType.Controls.Add(Me.lblDFANAM)
        Me.grpType.Controls.Add(Me.lblDFDALI64)
        Me.grpType.Controls.Add(Me.lblDFDIM)
        Me.grpType.Controls.Add(Me.lblDFWRX)
        Me.grpType.Controls.Add(Me.lblDFTGLASS)
        Me.grpType.Controls.Add(Me.lblDFLS)
        Me.grpType.Controls.Add(Me.lblDF8ITT)
        Me.grpType.Controls.Add(Me.lblDF8IT)
        Me.grpType.Controls.Add(Me.lblDF4RIS)
        Me.grpType.Controls.Add(Me.lblDF4RI)
        Me.grpType.Controls.Add(Me.lblDFCC2)
        Me.grpType.Controls.Add(Me.lblDF4DV)
        Me.grpType.Controls.Add(Me.lblDF8RITS)
        Me.grpType.Controls.Add(Me.lblDF8RIT)
        Me.grpType.Controls.Add(Me.lblDF8RITT)
        Me.grpType.Controls.Add(Me.lblDFTZ)
        Me.grpType.Controls.Add(Me.lblDFDT)
        Me.grpType.Controls.Add(Me.lblDFRHT)
        Me.grpType.Controls.Add(Me.lblDFANA)
        Me.grpType.Controls.Add(Me.lblDFIGlass)
        Me.grpType.Controls.Add(Me.lblDF8IL)
        Me.grpType.Controls.Add(Me.lblDFCP)
        Me.grpType.Controls.Add(Me.lblDFCT)
        Me.grpType.Controls.Add(Me.lblDF4IV)
        Me.grpType.Controls.Add(Me.lblDF4IL)
        Me.grpType.Controls.Add(Me.lblBRIDGE88)
        Me.grpType.Controls.Add(Me.lblDFART)
        Me.grpType.Controls.Add(Me.lblDFTPI)
        Me.grpType.Controls.Add(Me.lblDFAI)
        Me.grpType.Controls.Add(Me.lblDFLUX)
        Me.grpType.Controls.Add(Me.lblDF4RPI)
        Me.grpType.Controls.Add(Me.lblDF8I)
        Me.grpType.Controls.Add(Me.lblDFNONE)
        Me.grpType.Controls.Add(Me.lblDFAOUT16)
        Me.grpType.Controls.Add(Me.lblDFDALI)
        Me.grpType.Controls.Add(Me.lblDFDMX)
        Me.grpType.Controls.Add(Me.lblDFDM)
        Me.grpType.Controls.Add(Me.lblDFIR)
        Me.grpType.Controls.Add(Me.lblDFMETEO)
        Me.grpType.Controls.Add(Me.lblDFAIN16)
        Me.grpType.Controls.Add(Me.lblDFDOUT16)
        Me.grpType.Controls.Add(Me.lblDFDV)
        Me.grpType.Controls.Add(Me.lblDF4RP)
        Me.grpType.Controls.Add(Me.lblDFTAE)
        Me.grpType.Controls.Add(Me.lblDFGSM3)
        Me.grpType.Controls.Add(Me.lblDFGSM)
        Me.grpType.Controls.Add(Me.lblDFDIN16)
        Me.grpType.Controls.Add(Me.lblDFTR)
        Me.grpType.Controls.Add(Me.lblDFDI2)
        Me.grpType.Controls.Add(Me.lblDF2R)
        Me.grpType.Controls.Add(Me.lblDFTAN)
        Me.grpType.Controls.Add(Me.lblARCS)
        Me.grpType.Controls.Add(Me.lblDFCK3)
        Me.grpType.Controls.Add(Me.lblDFTP)
        Me.grpType.Controls.Add(Me.lblDFDI)
        Me.grpType.Controls.Add(Me.lblDF4R)
        Me.grpType.Controls.Add(Me.lblDF4I)
        Me.grpType.Location = New System.Drawing.Point(264, 8)
        Me.grpType.Name = "grpType"
        Me.grpType.Size = New System.Drawing.Size(235, 488)
        Me.grpType.TabIndex = 7
        Me.grpType.TabStop = False
        Me.grpType.Text = "Module Type"
        '
        'lblDFMBC
        '
        Me.lblDFMBC.AutoSize = True
        Me.lblDFMBC.ForeColor = System.Drawing.Color.Silver
        Me.lblDFMBC.Location = New System.Drawing.Point(10, 454)
        Me.lblDFMBC.Name = "lblDFMBC"
        Me.lblDFMBC.Size = New System.Drawing.Size(50, 13)
        Me.lblDFMBC.TabIndex = 65
        Me.lblDFMBC.Tag = "138"
        Me.lblDFMBC.Text = "DFMB_C"
        '
        'lblDFAM2
        '
        Me.lblDFAM2.AutoSize = True
        Me.lblDFAM2.ForeColor = System.Drawing.Color.Silver
        Me.lblDFAM2.Location = New System.Drawing.Point(80, 236)
        Me.lblDFAM2.Name = "lblDFAM2"
        Me.lblDFAM2.Size = New System.Drawing.Size(43, 13)
        Me.lblDFAM2.TabIndex = 64
        Me.lblDFAM2.Tag = "152"
        Me.lblDFAM2.Text = "DFAM2"
        '
        'lblDFANAM
        '
        Me.lblDFANAM.AutoSize = True
        Me.lblDFANAM.ForeColor = System.Drawing.Color.Silver
        Me.lblDFANAM.Location = New System.Drawing.Point(80, 382)
        Me.lblDFANAM.Name = "lblDFANAM"
        Me.lblDFANAM.Size = New System.Drawing.Size(55, 13)
        Me.lblDFANAM.TabIndex = 63
        Me.lblDFANAM.Tag = "229"
        Me.lblDFANAM.Text = "DFANA-M"
        '
        'lblDFDALI64
        '
        Me.lblDFDALI64.AutoSize = True
        Me.lblDFDALI64.ForeColor = System.Drawing.Color.Silver
        Me.lblDFDALI64.Location = New System.Drawing.Point(150, 328)
        Me.lblDFDALI64.Name = "lblDFDALI64"
        Me.lblDFDALI64.Size = New System.Drawing.Size(57, 13)
        Me.lblDFDALI64.TabIndex = 62
        Me.lblDFDALI64.Tag = "179"
        Me.lblDFDALI64.Text = "DFDALI64"
        '
        'lblDFDIM
        '
        Me.lblDFDIM.AutoSize = True
        Me.lblDFDIM.ForeColor = System.Drawing.Color.Silver
        Me.lblDFDIM.Location = New System.Drawing.Point(150, 184)
        Me.lblDFDIM.Name = "lblDFDIM"
        Me.lblDFDIM.Size = New System.Drawing.Size(41, 13)
        Me.lblDFDIM.TabIndex = 61
        Me.lblDFDIM.Tag = "99"
        Me.lblDFDIM.Text = "DFDIM"
        '
        'lblDFWRX
        '
        Me.lblDFWRX.AutoSize = True
        Me.lblDFWRX.ForeColor = System.Drawing.Color.Silver
        Me.lblDFWRX.Location = New System.Drawing.Point(10, 94)
        Me.lblDFWRX.Name = "lblDFWRX"
        Me.lblDFWRX.Size = New System.Drawing.Size(47, 13)
        Me.lblDFWRX.TabIndex = 60
        Me.lblDFWRX.Tag = "161"
        Me.lblDFWRX.Text = "DFWRX"
        '
        'lblDFTGLASS
        '
        Me.lblDFTGLASS.AutoSize = True
        Me.lblDFTGLASS.ForeColor = System.Drawing.Color.Silver
        Me.lblDFTGLASS.Location = New System.Drawing.Point(10, 336)
        Me.lblDFTGLASS.Name = "lblDFTGLASS"
        Me.lblDFTGLASS.Size = New System.Drawing.Size(71, 13)
        Me.lblDFTGLASS.TabIndex = 54
        Me.lblDFTGLASS.Tag = "56"
        Me.lblDFTGLASS.Text = "DFIGLASS/T"
        '
        'lblDFLS
        '
        Me.lblDFLS.AutoSize = True
        Me.lblDFLS.ForeColor = System.Drawing.Color.Silver
        Me.lblDFLS.Location = New System.Drawing.Point(80, 292)
        Me.lblDFLS.Name = "lblDFLS"
        Me.lblDFLS.Size = New System.Drawing.Size(34, 13)
        Me.lblDFLS.TabIndex = 53
        Me.lblDFLS.Tag = "25"
        Me.lblDFLS.Text = "DFLS"
        '
        'lblDF8ITT
        '
        Me.lblDF8ITT.AutoSize = True
        Me.lblDF8ITT.ForeColor = System.Drawing.Color.Silver
        Me.lblDF8ITT.Location = New System.Drawing.Point(10, 382)
        Me.lblDF8ITT.Name = "lblDF8ITT"
        Me.lblDF8ITT.Size = New System.Drawing.Size(60, 13)
        Me.lblDF8ITT.TabIndex = 52
        Me.lblDF8ITT.Tag = "197"
        Me.lblDF8ITT.Text = "DF8IT (CT)"
        '
        'lblDF8IT
        '
        Me.lblDF8IT.AutoSize = True
        Me.lblDF8IT.ForeColor = System.Drawing.Color.Silver
        Me.lblDF8IT.Location = New System.Drawing.Point(10, 58)
        Me.lblDF8IT.Name = "lblDF8IT"
        Me.lblDF8IT.Size = New System.Drawing.Size(37, 13)
        Me.lblDF8IT.TabIndex = 51
        Me.lblDF8IT.Tag = "181"
        Me.lblDF8IT.Text = "DF8IT"
        '
        'lblDF4RIS
        '
        Me.lblDF4RIS.AutoSize = True
        Me.lblDF4RIS.ForeColor = System.Drawing.Color.Silver
        Me.lblDF4RIS.Location = New System.Drawing.Point(149, 75)
        Me.lblDF4RIS.Name = "lblDF4RIS"
        Me.lblDF4RIS.Size = New System.Drawing.Size(61, 13)
        Me.lblDF4RIS.TabIndex = 50
        Me.lblDF4RIS.Tag = "90"
        Me.lblDF4RIS.Text = "DF4RI (TP)"
        '
        'lblDF4RI
        '
        Me.lblDF4RI.AutoSize = True
        Me.lblDF4RI.ForeColor = System.Drawing.Color.Silver
        Me.lblDF4RI.Location = New System.Drawing.Point(80, 76)
        Me.lblDF4RI.Name = "lblDF4RI"
        Me.lblDF4RI.Size = New System.Drawing.Size(38, 13)
        Me.lblDF4RI.TabIndex = 49
        Me.lblDF4RI.Tag = "74"
        Me.lblDF4RI.Text = "DF4RI"
        '
        'lblDFCC2
        '
        Me.lblDFCC2.AutoSize = True
        Me.lblDFCC2.ForeColor = System.Drawing.Color.Silver
        Me.lblDFCC2.Location = New System.Drawing.Point(80, 400)
        Me.lblDFCC2.Name = "lblDFCC2"
        Me.lblDFCC2.Size = New System.Drawing.Size(41, 13)
        Me.lblDFCC2.TabIndex = 48
        Me.lblDFCC2.Tag = "185"
        Me.lblDFCC2.Text = "DFCC2"
        '
        'lblDF4DV
        '
        Me.lblDF4DV.AutoSize = True
        Me.lblDF4DV.ForeColor = System.Drawing.Color.Silver
        Me.lblDF4DV.Location = New System.Drawing.Point(150, 274)
        Me.lblDF4DV.Name = "lblDF4DV"
        Me.lblDF4DV.Size = New System.Drawing.Size(42, 13)
        Me.lblDF4DV.TabIndex = 47
        Me.lblDF4DV.Tag = "227"
        Me.lblDF4DV.Text = "DF4DV"
        '
        'lblDF8RITS
        '
        Me.lblDF8RITS.AutoSize = True
        Me.lblDF8RITS.ForeColor = System.Drawing.Color.Silver
        Me.lblDF8RITS.Location = New System.Drawing.Point(150, 94)
        Me.lblDF8RITS.Name = "lblDF8RITS"
        Me.lblDF8RITS.Size = New System.Drawing.Size(68, 13)
        Me.lblDF8RITS.TabIndex = 46
        Me.lblDF8RITS.Tag = "26"
        Me.lblDF8RITS.Text = "DF8RIT (TP)"
        '
        'lblDF8RIT
        '
        Me.lblDF8RIT.AutoSize = True
        Me.lblDF8RIT.ForeColor = System.Drawing.Color.Silver
        Me.lblDF8RIT.Location = New System.Drawing.Point(80, 94)
        Me.lblDF8RIT.Name = "lblDF8RIT"
        Me.lblDF8RIT.Size = New System.Drawing.Size(45, 13)
        Me.lblDF8RIT.TabIndex = 45
        Me.lblDF8RIT.Tag = "10"
        Me.lblDF8RIT.Text = "DF8RIT"
        '
        'lblDF8RITT
        '
        Me.lblDF8RITT.AutoSize = True
        Me.lblDF8RITT.ForeColor = System.Drawing.Color.Silver
        Me.lblDF8RITT.Location = New System.Drawing.Point(10, 400)
        Me.lblDF8RITT.Name = "lblDF8RITT"
        Me.lblDF8RITT.Size = New System.Drawing.Size(68, 13)
        Me.lblDF8RITT.TabIndex = 44
        Me.lblDF8RITT.Tag = "42"
        Me.lblDF8RITT.Text = "DF8RIT (CT)"
        '
        'lblDFTZ
        '
        Me.lblDFTZ.AutoSize = True
        Me.lblDFTZ.ForeColor = System.Drawing.Color.Silver
        Me.lblDFTZ.Location = New System.Drawing.Point(10, 436)
        Me.lblDFTZ.Name = "lblDFTZ"
        Me.lblDFTZ.Size = New System.Drawing.Size(35, 13)
        Me.lblDFTZ.TabIndex = 43
        Me.lblDFTZ.Tag = "89"
        Me.lblDFTZ.Text = "DFTZ"
        '
        'lblDFDT
        '
        Me.lblDFDT.AutoSize = True
        Me.lblDFDT.ForeColor = System.Drawing.Color.Silver
        Me.lblDFDT.Location = New System.Drawing.Point(150, 202)
        Me.lblDFDT.Name = "lblDFDT"
        Me.lblDFDT.Size = New System.Drawing.Size(36, 13)
        Me.lblDFDT.TabIndex = 42
        Me.lblDFDT.Tag = "35"
        Me.lblDFDT.Text = "DFDT"
        '
        'lblDFRHT
        '
        Me.lblDFRHT.AutoSize = True
        Me.lblDFRHT.ForeColor = System.Drawing.Color.Silver
        Me.lblDFRHT.Location = New System.Drawing.Point(10, 418)
        Me.lblDFRHT.Name = "lblDFRHT"
        Me.lblDFRHT.Size = New System.Drawing.Size(44, 13)
        Me.lblDFRHT.TabIndex = 41
        Me.lblDFRHT.Tag = "232"
        Me.lblDFRHT.Text = "DFRHT"
        '
        'lblDFANA
        '
        Me.lblDFANA.AutoSize = True
        Me.lblDFANA.ForeColor = System.Drawing.Color.Silver
        Me.lblDFANA.Location = New System.Drawing.Point(80, 364)
        Me.lblDFANA.Name = "lblDFANA"
        Me.lblDFANA.Size = New System.Drawing.Size(43, 13)
        Me.lblDFANA.TabIndex = 40
        Me.lblDFANA.Tag = "121"
        Me.lblDFANA.Text = "DFANA"
        '
        'lblDFIGlass
        '
        Me.lblDFIGlass.AutoSize = True
        Me.lblDFIGlass.ForeColor = System.Drawing.Color.Silver
        Me.lblDFIGlass.Location = New System.Drawing.Point(10, 166)
        Me.lblDFIGlass.Name = "lblDFIGlass"
        Me.lblDFIGlass.Size = New System.Drawing.Size(59, 13)
        Me.lblDFIGlass.TabIndex = 39
        Me.lblDFIGlass.Tag = "217"
        Me.lblDFIGlass.Text = "DFIGLASS"
        '
        'lblDF8IL
        '
        Me.lblDF8IL.AutoSize = True
        Me.lblDF8IL.ForeColor = System.Drawing.Color.Silver
        Me.lblDF8IL.Location = New System.Drawing.Point(10, 236)
        Me.lblDF8IL.Name = "lblDF8IL"
        Me.lblDF8IL.Size = New System.Drawing.Size(36, 13)
        Me.lblDF8IL.TabIndex = 20
        Me.lblDF8IL.Tag = "133"
        Me.lblDF8IL.Text = "DF8IL"
        '
        'lblDFCP
        '
        Me.lblDFCP.AutoSize = True
        Me.lblDFCP.ForeColor = System.Drawing.Color.Silver
        Me.lblDFCP.Location = New System.Drawing.Point(10, 274)
        Me.lblDFCP.Name = "lblDFCP"
        Me.lblDFCP.Size = New System.Drawing.Size(35, 13)
        Me.lblDFCP.TabIndex = 17
        Me.lblDFCP.Tag = "127"
        Me.lblDFCP.Text = "DFCP"
        '
        'lblDFCT
        '
        Me.lblDFCT.AutoSize = True
        Me.lblDFCT.ForeColor = System.Drawing.Color.Silver
        Me.lblDFCT.Location = New System.Drawing.Point(10, 364)
        Me.lblDFCT.Name = "lblDFCT"
        Me.lblDFCT.Size = New System.Drawing.Size(35, 13)
        Me.lblDFCT.TabIndex = 22
        Me.lblDFCT.Tag = "159"
        Me.lblDFCT.Text = "DFCT"
        '
        'lblDF4IV
        '
        Me.lblDF4IV.AutoSize = True
        Me.lblDF4IV.ForeColor = System.Drawing.Color.Silver
        Me.lblDF4IV.Location = New System.Drawing.Point(10, 220)
        Me.lblDF4IV.Name = "lblDF4IV"
        Me.lblDF4IV.Size = New System.Drawing.Size(42, 13)
        Me.lblDF4IV.TabIndex = 19
        Me.lblDF4IV.Tag = "69"
        Me.lblDF4IV.Text = "DF4I/V"
        '
        'lblDF4IL
        '
        Me.lblDF4IL.AutoSize = True
        Me.lblDF4IL.ForeColor = System.Drawing.Color.Silver
        Me.lblDF4IL.Location = New System.Drawing.Point(10, 202)
        Me.lblDF4IL.Name = "lblDF4IL"
        Me.lblDF4IL.Size = New System.Drawing.Size(36, 13)
        Me.lblDF4IL.TabIndex = 16
        Me.lblDF4IL.Tag = "117"
        Me.lblDF4IL.Text = "DF4IL"
        '
        'lblBRIDGE88
        '
        Me.lblBRIDGE88.AutoSize = True
        Me.lblBRIDGE88.ForeColor = System.Drawing.Color.Silver
        Me.lblBRIDGE88.Location = New System.Drawing.Point(10, 254)
        Me.lblBRIDGE88.Name = "lblBRIDGE88"
        Me.lblBRIDGE88.Size = New System.Drawing.Size(60, 13)
        Me.lblBRIDGE88.TabIndex = 21
        Me.lblBRIDGE88.Tag = "149"
        Me.lblBRIDGE88.Text = "BRIDGE88"
        '
        'lblDFART
        '
        Me.lblDFART.AutoSize = True
        Me.lblDFART.ForeColor = System.Drawing.Color.Silver
        Me.lblDFART.Location = New System.Drawing.Point(80, 202)
        Me.lblDFART.Name = "lblDFART"
        Me.lblDFART.Size = New System.Drawing.Size(43, 13)
        Me.lblDFART.TabIndex = 18
        Me.lblDFART.Tag = "131"
        Me.lblDFART.Text = "DFART"
        '
        'lblDFTPI
        '
        Me.lblDFTPI.AutoSize = True
        Me.lblDFTPI.ForeColor = System.Drawing.Color.Silver
        Me.lblDFTPI.Location = New System.Drawing.Point(150, 130)
        Me.lblDFTPI.Name = "lblDFTPI"
        Me.lblDFTPI.Size = New System.Drawing.Size(43, 13)
        Me.lblDFTPI.TabIndex = 15
        Me.lblDFTPI.Tag = "68"
        Me.lblDFTPI.Text = "DFTP/I"
        '
        'lblDFAI
        '
        Me.lblDFAI.AutoSize = True
        Me.lblDFAI.ForeColor = System.Drawing.Color.Silver
        Me.lblDFAI.Location = New System.Drawing.Point(80, 220)
        Me.lblDFAI.Name = "lblDFAI"
        Me.lblDFAI.Size = New System.Drawing.Size(31, 13)
        Me.lblDFAI.TabIndex = 9
        Me.lblDFAI.Tag = "136"
        Me.lblDFAI.Text = "DFAI"
        '
        'lblDFLUX
        '
        Me.lblDFLUX.AutoSize = True
        Me.lblDFLUX.ForeColor = System.Drawing.Color.Silver
        Me.lblDFLUX.Location = New System.Drawing.Point(80, 274)
        Me.lblDFLUX.Name = "lblDFLUX"
        Me.lblDFLUX.Size = New System.Drawing.Size(42, 13)
        Me.lblDFLUX.TabIndex = 4
        Me.lblDFLUX.Tag = "248"
        Me.lblDFLUX.Text = "DFLUX"
        '
        'lblDF4RPI
        '
        Me.lblDF4RPI.AutoSize = True
        Me.lblDF4RPI.ForeColor = System.Drawing.Color.Silver
        Me.lblDF4RPI.Location = New System.Drawing.Point(150, 58)
        Me.lblDF4RPI.Name = "lblDF4RPI"
        Me.lblDF4RPI.Size = New System.Drawing.Size(50, 13)
        Me.lblDF4RPI.TabIndex = 14
        Me.lblDF4RPI.Tag = "130"
        Me.lblDF4RPI.Text = "DF4RP/I"
        '
        'lblDF8I
        '
        Me.lblDF8I.AutoSize = True
        Me.lblDF8I.ForeColor = System.Drawing.Color.Silver
        Me.lblDF8I.Location = New System.Drawing.Point(10, 40)
        Me.lblDF8I.Name = "lblDF8I"
        Me.lblDF8I.Size = New System.Drawing.Size(30, 13)
        Me.lblDF8I.TabIndex = 8
        Me.lblDF8I.Tag = "145"
        Me.lblDF8I.Text = "DF8I"
        '
        'lblDFNONE
        '
        Me.lblDFNONE.AutoSize = True
        Me.lblDFNONE.ForeColor = System.Drawing.Color.Black
        Me.lblDFNONE.Location = New System.Drawing.Point(150, 437)
        Me.lblDFNONE.Name = "lblDFNONE"
        Me.lblDFNONE.Size = New System.Drawing.Size(27, 13)
        Me.lblDFNONE.TabIndex = 35
        Me.lblDFNONE.Tag = "0"
        Me.lblDFNONE.Text = "DF -"
        '
        'lblDFAOUT16
        '
        Me.lblDFAOUT16.AutoSize = True
        Me.lblDFAOUT16.ForeColor = System.Drawing.Color.Silver
        Me.lblDFAOUT16.Location = New System.Drawing.Point(150, 418)
        Me.lblDFAOUT16.Name = "lblDFAOUT16"
        Me.lblDFAOUT16.Size = New System.Drawing.Size(66, 13)
        Me.lblDFAOUT16.TabIndex = 34
        Me.lblDFAOUT16.Tag = "64"
        Me.lblDFAOUT16.Text = "DFAOUT 16"
        '
        'lblDFDALI
        '
        Me.lblDFDALI.AutoSize = True
        Me.lblDFDALI.ForeColor = System.Drawing.Color.Silver
        Me.lblDFDALI.Location = New System.Drawing.Point(150, 310)
        Me.lblDFDALI.Name = "lblDFDALI"
        Me.lblDFDALI.Size = New System.Drawing.Size(45, 13)
        Me.lblDFDALI.TabIndex = 30
        Me.lblDFDALI.Tag = "163"
        Me.lblDFDALI.Text = "DFDALI"
        '
        'lblDFDMX
        '
        Me.lblDFDMX.AutoSize = True
        Me.lblDFDMX.ForeColor = System.Drawing.Color.Silver
        Me.lblDFDMX.Location = New System.Drawing.Point(150, 292)
        Me.lblDFDMX.Name = "lblDFDMX"
        Me.lblDFDMX.Size = New System.Drawing.Size(45, 13)
        Me.lblDFDMX.TabIndex = 30
        Me.lblDFDMX.Tag = "147"
        Me.lblDFDMX.Text = "DFDMX"
        '
        'lblDFDM
        '
        Me.lblDFDM.AutoSize = True
        Me.lblDFDM.ForeColor = System.Drawing.Color.Silver
        Me.lblDFDM.Location = New System.Drawing.Point(150, 166)
        Me.lblDFDM.Name = "lblDFDM"
        Me.lblDFDM.Size = New System.Drawing.Size(38, 13)
        Me.lblDFDM.TabIndex = 26
        Me.lblDFDM.Tag = "19"
        Me.lblDFDM.Text = "DFDM"
        '
        'lblDFIR
        '
        Me.lblDFIR.AutoSize = True
        Me.lblDFIR.ForeColor = System.Drawing.Color.Silver
        Me.lblDFIR.Location = New System.Drawing.Point(10, 76)
        Me.lblDFIR.Name = "lblDFIR"
        Me.lblDFIR.Size = New System.Drawing.Size(32, 13)
        Me.lblDFIR.TabIndex = 3
        Me.lblDFIR.Tag = "21"
        Me.lblDFIR.Text = "DFIR"
        '
        'lblDFMETEO
        '
        Me.lblDFMETEO.AutoSize = True
        Me.lblDFMETEO.ForeColor = System.Drawing.Color.Silver
        Me.lblDFMETEO.Location = New System.Drawing.Point(80, 310)
        Me.lblDFMETEO.Name = "lblDFMETEO"
        Me.lblDFMETEO.Size = New System.Drawing.Size(59, 13)
        Me.lblDFMETEO.TabIndex = 13
        Me.lblDFMETEO.Tag = "191"
        Me.lblDFMETEO.Text = "DFMETEO"
        '
        'lblDFAIN16
        '
        Me.lblDFAIN16.AutoSize = True
        Me.lblDFAIN16.ForeColor = System.Drawing.Color.Silver
        Me.lblDFAIN16.Location = New System.Drawing.Point(150, 382)
        Me.lblDFAIN16.Name = "lblDFAIN16"
        Me.lblDFAIN16.Size = New System.Drawing.Size(54, 13)
        Me.lblDFAIN16.TabIndex = 7
        Me.lblDFAIN16.Tag = "48"
        Me.lblDFAIN16.Text = "DFAIN 16"
        '
        'lblDFDOUT16
        '
        Me.lblDFDOUT16.AutoSize = True
        Me.lblDFDOUT16.ForeColor = System.Drawing.Color.Silver
        Me.lblDFDOUT16.Location = New System.Drawing.Point(150, 400)
        Me.lblDFDOUT16.Name = "lblDFDOUT16"
        Me.lblDFDOUT16.Size = New System.Drawing.Size(67, 13)
        Me.lblDFDOUT16.TabIndex = 33
        Me.lblDFDOUT16.Tag = "32"
        Me.lblDFDOUT16.Text = "DFDOUT 16"
        '
        'lblDFDV
        '
        Me.lblDFDV.AutoSize = True
        Me.lblDFDV.ForeColor = System.Drawing.Color.Silver
        Me.lblDFDV.Location = New System.Drawing.Point(150, 256)
        Me.lblDFDV.Name = "lblDFDV"
        Me.lblDFDV.Size = New System.Drawing.Size(36, 13)
        Me.lblDFDV.TabIndex = 29
        Me.lblDFDV.Tag = "243"
        Me.lblDFDV.Text = "DFDV"
        '
        'lblDF4RP
        '
        Me.lblDF4RP.AutoSize = True
        Me.lblDF4RP.ForeColor = System.Drawing.Color.Silver
        Me.lblDF4RP.Location = New System.Drawing.Point(80, 58)
        Me.lblDF4RP.Name = "lblDF4RP"
        Me.lblDF4RP.Size = New System.Drawing.Size(42, 13)
        Me.lblDF4RP.TabIndex = 25
        Me.lblDF4RP.Tag = "82"
        Me.lblDF4RP.Text = "DF4RP"
        '
        'lblDFTAE
        '
        Me.lblDFTAE.AutoSize = True
        Me.lblDFTAE.ForeColor = System.Drawing.Color.Silver
        Me.lblDFTAE.Location = New System.Drawing.Point(10, 318)
        Me.lblDFTAE.Name = "lblDFTAE"
        Me.lblDFTAE.Size = New System.Drawing.Size(47, 13)
        Me.lblDFTAE.TabIndex = 2
        Me.lblDFTAE.Tag = "40"
        Me.lblDFTAE.Text = "DFTA/E"
        '
        'lblDFGSM3
        '
        Me.lblDFGSM3.AutoSize = True
        Me.lblDFGSM3.ForeColor = System.Drawing.Color.Silver
        Me.lblDFGSM3.Location = New System.Drawing.Point(10, 130)
        Me.lblDFGSM3.Name = "lblDFGSM3"
        Me.lblDFGSM3.Size = New System.Drawing.Size(54, 13)
        Me.lblDFGSM3.TabIndex = 12
        Me.lblDFGSM3.Tag = "165"
        Me.lblDFGSM3.Text = "DFGSM 3"
        '
        'lblDFGSM
        '
        Me.lblDFGSM.AutoSize = True
        Me.lblDFGSM.ForeColor = System.Drawing.Color.Silver
        Me.lblDFGSM.Location = New System.Drawing.Point(10, 112)
        Me.lblDFGSM.Name = "lblDFGSM"
        Me.lblDFGSM.Size = New System.Drawing.Size(45, 13)
        Me.lblDFGSM.TabIndex = 11
        Me.lblDFGSM.Tag = "85"
        Me.lblDFGSM.Text = "DFGSM"
        '
        'lblDFDIN16
        '
        Me.lblDFDIN16.AutoSize = True
        Me.lblDFDIN16.ForeColor = System.Drawing.Color.Silver
        Me.lblDFDIN16.Location = New System.Drawing.Point(150, 364)
        Me.lblDFDIN16.Name = "lblDFDIN16"
        Me.lblDFDIN16.Size = New System.Drawing.Size(55, 13)
        Me.lblDFDIN16.TabIndex = 6
        Me.lblDFDIN16.Tag = "16"
        Me.lblDFDIN16.Text = "DFDIN 16"
        '
        'lblDFTR
        '
        Me.lblDFTR.AutoSize = True
        Me.lblDFTR.ForeColor = System.Drawing.Color.Silver
        Me.lblDFTR.Location = New System.Drawing.Point(80, 148)
        Me.lblDFTR.Name = "lblDFTR"
        Me.lblDFTR.Size = New System.Drawing.Size(36, 13)
        Me.lblDFTR.TabIndex = 32
        Me.lblDFTR.Tag = "52"
        Me.lblDFTR.Text = "DFTR"
        '
        'lblDFDI2
        '
        Me.lblDFDI2.AutoSize = True
        Me.lblDFDI2.ForeColor = System.Drawing.Color.Silver
        Me.lblDFDI2.Location = New System.Drawing.Point(150, 238)
        Me.lblDFDI2.Name = "lblDFDI2"
        Me.lblDFDI2.Size = New System.Drawing.Size(38, 13)
        Me.lblDFDI2.TabIndex = 28
        Me.lblDFDI2.Tag = "67"
        Me.lblDFDI2.Text = "DFDI2"
        '
        'lblDF2R
        '
        Me.lblDF2R.AutoSize = True
        Me.lblDF2R.ForeColor = System.Drawing.Color.Silver
        Me.lblDF2R.Location = New System.Drawing.Point(80, 40)
        Me.lblDF2R.Name = "lblDF2R"
        Me.lblDF2R.Size = New System.Drawing.Size(35, 13)
        Me.lblDF2R.TabIndex = 24
        Me.lblDF2R.Tag = "34"
        Me.lblDF2R.Text = "DF2R"
        '
        'lblDFTAN
        '
        Me.lblDFTAN.AutoSize = True
        Me.lblDFTAN.ForeColor = System.Drawing.Color.Silver
        Me.lblDFTAN.Location = New System.Drawing.Point(10, 300)
        Me.lblDFTAN.Name = "lblDFTAN"
        Me.lblDFTAN.Size = New System.Drawing.Size(48, 13)
        Me.lblDFTAN.TabIndex = 1
        Me.lblDFTAN.Tag = "24"
        Me.lblDFTAN.Text = "DFTA/N"
        '
        'lblARCS
        '
        Me.lblARCS.AutoSize = True
        Me.lblARCS.ForeColor = System.Drawing.Color.Silver
        Me.lblARCS.Location = New System.Drawing.Point(80, 184)
        Me.lblARCS.Name = "lblARCS"
        Me.lblARCS.Size = New System.Drawing.Size(47, 13)
        Me.lblARCS.TabIndex = 10
        Me.lblARCS.Tag = "129"
        Me.lblARCS.Text = "ARCS-D"
        '
        'lblDFCK3
        '
        Me.lblDFCK3.AutoSize = True
        Me.lblDFCK3.ForeColor = System.Drawing.Color.Silver
        Me.lblDFCK3.Location = New System.Drawing.Point(10, 148)
        Me.lblDFCK3.Name = "lblDFCK3"
        Me.lblDFCK3.Size = New System.Drawing.Size(44, 13)
        Me.lblDFCK3.TabIndex = 5
        Me.lblDFCK3.Tag = "113"
        Me.lblDFCK3.Text = "DFCK 3"
        '
        'lblDFTP
        '
        Me.lblDFTP.AutoSize = True
        Me.lblDFTP.ForeColor = System.Drawing.Color.Silver
        Me.lblDFTP.Location = New System.Drawing.Point(80, 130)
        Me.lblDFTP.Name = "lblDFTP"
        Me.lblDFTP.Size = New System.Drawing.Size(35, 13)
        Me.lblDFTP.TabIndex = 31
        Me.lblDFTP.Tag = "36"
        Me.lblDFTP.Text = "DFTP"
        '
        'lblDFDI
        '
        Me.lblDFDI.AutoSize = True
        Me.lblDFDI.ForeColor = System.Drawing.Color.Silver
        Me.lblDFDI.Location = New System.Drawing.Point(150, 220)
        Me.lblDFDI.Name = "lblDFDI"
        Me.lblDFDI.Size = New System.Drawing.Size(32, 13)
        Me.lblDFDI.TabIndex = 27
        Me.lblDFDI.Tag = "51"
        Me.lblDFDI.Text = "DFDI"
        '
        'lblDF4R
        '
        Me.lblDF4R.AutoSize = True
        Me.lblDF4R.ForeColor = System.Drawing.Color.Silver
        Me.lblDF4R.Location = New System.Drawing.Point(80, 22)
        Me.lblDF4R.Name = "lblDF4R"
        Me.lblDF4R.Size = New System.Drawing.Size(35, 13)
        Me.lblDF4R.TabIndex = 23
        Me.lblDF4R.Tag = "66"
        Me.lblDF4R.Text = "DF4R"
        '
        'lblDF4I
        '
        Me.lblDF4I.AutoSize = True
        Me.lblDF4I.ForeColor = System.Drawing.Color.Silver
        Me.lblDF4I.Location = New System.Drawing.Point(10, 22)
        Me.lblDF4I.Name = "lblDF4I"
        Me.lblDF4I.Size = New System.Drawing.Size(30, 13)
        Me.lblDF4I.TabIndex = 0
        Me.lblDF4I.Tag = "65"
        Me.lblDF4I.Text = "DF4I"
        '
        'txtDFRS
        '
        Me.txtDFRS.Location = New System.Drawing.Point(102, 18)
        Me.txtDFRS.MaxLength = 2
        Me.txtDFRS.Name = "txtDFRS"
        Me.txtDFRS.Size = New System.Drawing.Size(56, 20)
        Me.txtDFRS.TabIndex = 62
        Me.txtDFRS.Text = "0"
        '
        'lblDFRS
        '
        Me.lblDFRS.AutoSize = True
        Me.lblDFRS.ForeColor = System.Drawing.Color.Black
        Me.lblDFRS.Location = New System.Drawing.Point(12, 22)
        Me.lblDFRS.Name = "lblDFRS"
        Me.lblDFRS.Size = New System.Drawing.Size(83, 13)
        Me.lblDFRS.TabIndex = 61
        Me.lblDFRS.Text = "DFRS / DFUSB"
        '
        'txtDFWEB
        '
        Me.txtDFWEB.Location = New System.Drawing.Point(102, 81)
        Me.txtDFWEB.MaxLength = 2
        Me.txtDFWEB.Name = "txtDFWEB"
        Me.txtDFWEB.Size = New System.Drawing.Size(56, 20)
        Me.txtDFWEB.TabIndex = 59
        Me.txtDFWEB.Text = "0"
        '
        'lblDFWEB
        '
        Me.lblDFWEB.AutoSize = True
        Me.lblDFWEB.ForeColor = System.Drawing.Color.Black
        Me.lblDFWEB.Location = New System.Drawing.Point(12, 84)
        Me.lblDFWEB.Name = "lblDFWEB"
        Me.lblDFWEB.Size = New System.Drawing.Size(46, 13)
        Me.lblDFWEB.TabIndex = 57
        Me.lblDFWEB.Text = "DFWEB"
        '
        'txtDFTOUCH2
        '
        Me.txtDFTOUCH2.Location = New System.Drawing.Point(131, 60)
        Me.txtDFTOUCH2.MaxLength = 2
        Me.txtDFTOUCH2.Name = "txtDFTOUCH2"
        Me.txtDFTOUCH2.Size = New System.Drawing.Size(27, 20)
        Me.txtDFTOUCH2.TabIndex = 56
        Me.txtDFTOUCH2.Text = "0"
        '
        'txtDFTOUCH
        '
        Me.txtDFTOUCH.Location = New System.Drawing.Point(102, 60)
        Me.txtDFTOUCH.MaxLength = 2
        Me.txtDFTOUCH.Name = "txtDFTOUCH"
        Me.txtDFTOUCH.Size = New System.Drawing.Size(27, 20)
        Me.txtDFTOUCH.TabIndex = 56
        Me.txtDFTOUCH.Text = "0"
        '
        'txtDFAPP
        '
        Me.txtDFAPP.Location = New System.Drawing.Point(102, 39)
        Me.txtDFAPP.MaxLength = 2
        Me.txtDFAPP.Name = "txtDFAPP"
        Me.txtDFAPP.Size = New System.Drawing.Size(56, 20)
        Me.txtDFAPP.TabIndex = 56
        Me.txtDFAPP.Text = "0"
        '
        'lblDFTOUCH
        '
        Me.lblDFTOUCH.AutoSize = True
        Me.lblDFTOUCH.ForeColor = System.Drawing.Color.Black
        Me.lblDFTOUCH.Location = New System.Drawing.Point(12, 64)
        Me.lblDFTOUCH.Name = "lblDFTOUCH"
        Me.lblDFTOUCH.Size = New System.Drawing.Size(82, 13)
        Me.lblDFTOUCH.TabIndex = 55
        Me.lblDFTOUCH.Text = "DFTOUCH1 / 2"
        '
        'lblDFAPP
        '
        Me.lblDFAPP.AutoSize = True
        Me.lblDFAPP.ForeColor = System.Drawing.Color.Black
        Me.lblDFAPP.Location = New System.Drawing.Point(12, 43)
        Me.lblDFAPP.Name = "lblDFAPP"
        Me.lblDFAPP.Size = New System.Drawing.Size(75, 13)
        Me.lblDFAPP.TabIndex = 23
        Me.lblDFAPP.Text = "DFAPP / DFH"
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(597, 504)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(77, 25)
        Me.btnClear.TabIndex = 3
        Me.btnClear.Text = "&Clear All"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnToEqu
        '
        Me.btnToEqu.Location = New System.Drawing.Point(518, 504)
        Me.btnToEqu.Name = "btnToEqu"
        Me.btnToEqu.Size = New System.Drawing.Size(77, 25)
        Me.btnToEqu.TabIndex = 5
        Me.btnToEqu.Text = "&To Equ"
        Me.btnToEqu.UseVisualStyleBackColor = True
        '
        'btnFromEqu
        '
        Me.btnFromEqu.Location = New System.Drawing.Point(437, 504)
        Me.btnFromEqu.Name = "btnFromEqu"
        Me.btnFromEqu.Size = New System.Drawing.Size(77, 25)
        Me.btnFromEqu.TabIndex = 4
        Me.btnFromEqu.Text = "&From Equ"
        Me.btnFromEqu.UseVisualStyleBackColor = True
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(262, 504)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(77, 25)
        Me.btnRead.TabIndex = 8
        Me.btnRead.Text = "&Read"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Location = New System.Drawing.Point(4, 535)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(592, 20)
        Me.lblStatus.TabIndex = 9
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpSpecial
        '
        Me.grpSpecial.Controls.Add(Me.txtDFRS)
        Me.grpSpecial.Controls.Add(Me.lblDFRS)
        Me.grpSpecial.Controls.Add(Me.lblDFAPP)
        Me.grpSpecial.Controls.Add(Me.lblDFTOUCH)
        Me.grpSpecial.Controls.Add(Me.txtDFCK)
        Me.grpSpecial.Controls.Add(Me.txtDFCC)
        Me.grpSpecial.Controls.Add(Me.txtDFWEB)
        Me.grpSpecial.Controls.Add(Me.lblDFCK)
        Me.grpSpecial.Controls.Add(Me.lblDFCC)
        Me.grpSpecial.Controls.Add(Me.txtDFAPP)
        Me.grpSpecial.Controls.Add(Me.lblDFWEB)
        Me.grpSpecial.Controls.Add(Me.txtDFTOUCH)
        Me.grpSpecial.Controls.Add(Me.txtDFTOUCH2)
        Me.grpSpecial.Location = New System.Drawing.Point(504, 8)
        Me.grpSpecial.Name = "grpSpecial"
        Me.grpSpecial.Size = New System.Drawing.Size(172, 488)
        Me.grpSpecial.TabIndex = 10
        Me.grpSpecial.TabStop = False
        Me.grpSpecial.Text = "Special Modules"
        '
        'txtDFCK
        '
        Me.txtDFCK.Location = New System.Drawing.Point(102, 102)
        Me.txtDFCK.MaxLength = 2
        Me.txtDFCK.Name = "txtDFCK"
        Me.txtDFCK.Size = New System.Drawing.Size(56, 20)
        Me.txtDFCK.TabIndex = 59
        Me.txtDFCK.Text = "0"
        '
        'txtDFCC
        '
        Me.txtDFCC.Location = New System.Drawing.Point(102, 123)
        Me.txtDFCC.MaxLength = 2
        Me.txtDFCC.Name = "txtDFCC"
        Me.txtDFCC.Size = New System.Drawing.Size(56, 20)
        Me.txtDFCC.TabIndex = 59
        Me.txtDFCC.Text = "0"
        '
        'lblDFCK
        '
        Me.lblDFCK.AutoSize = True
        Me.lblDFCK.ForeColor = System.Drawing.Color.Black
        Me.lblDFCK.Location = New System.Drawing.Point(12, 105)
        Me.lblDFCK.Name = "lblDFCK"
        Me.lblDFCK.Size = New System.Drawing.Size(58, 13)
        Me.lblDFCK.TabIndex = 57
        Me.lblDFCK.Text = "DFCK1 / 2"
        '
        'lblDFCC
        '
        Me.lblDFCC.AutoSize = True
        Me.lblDFCC.ForeColor = System.Drawing.Color.Black
        Me.lblDFCC.Location = New System.Drawing.Point(12, 126)
        Me.lblDFCC.Name = "lblDFCC"
        Me.lblDFCC.Size = New System.Drawing.Size(35, 13)
        Me.lblDFCC.TabIndex = 57
        Me.lblDFCC.Text = "DFCC"
        '
        'frmDFHCfg
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(679, 558)
        Me.Controls.Add(Me.grpSpecial)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.grpType)
        Me.Controls.Add(Me.dgvConf)
        Me.Controls.Add(Me.btnFromEqu)
        Me.Controls.Add(Me.btnToEqu)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnProgram)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDFHCfg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DFH CONFIGURATION"
        Me.TopMost = True
        CType(Me.dgvConf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpType.ResumeLayout(False)
        Me.grpType.PerformLayout()
        Me.grpSpecial.ResumeLayout(False)
        Me.grpSpecial.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
