<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDFWRXCfg
	Inherits System.Windows.Forms.Form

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
		Me.components = New System.ComponentModel.Container()
		Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDFWRXCfg))
		Me.txtAdd = New System.Windows.Forms.TextBox()
		Me.lblAdd = New System.Windows.Forms.Label()
		Me.lblStatus = New System.Windows.Forms.Label()
		Me.btnRead = New System.Windows.Forms.Button()
		Me.btnProgram = New System.Windows.Forms.Button()
		Me.btnClose = New System.Windows.Forms.Button()
		Me.dgvMemory = New System.Windows.Forms.DataGridView()
		Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.dgvMemoryHeader = New System.Windows.Forms.DataGridView()
		Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.dgvLastHeader = New System.Windows.Forms.DataGridView()
		Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.dgvLast = New System.Windows.Forms.DataGridView()
		Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.btnDelete1 = New System.Windows.Forms.Button()
		Me.btnDelete2 = New System.Windows.Forms.Button()
		Me.btnDelete3 = New System.Windows.Forms.Button()
		Me.btnDelete4 = New System.Windows.Forms.Button()
		Me.pnlLED = New System.Windows.Forms.Panel()
		Me.lblLED = New System.Windows.Forms.Label()
		Me.lblFail = New System.Windows.Forms.Label()
		Me.lblBattery = New System.Windows.Forms.Label()
		Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
		Me.shpBattery4 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
		Me.shpFail4 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
		Me.shpIN16 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
		Me.shpIN15 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
		Me.shpIN14 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
		Me.shpIN13 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
		Me.shpBattery3 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
		Me.shpFail3 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
		Me.shpIN12 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
		Me.shpIN11 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
		Me.shpIN10 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
		Me.shpIN9 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
		Me.shpBattery2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
		Me.shpFail2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
		Me.shpIN8 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
		Me.shpIN7 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
		Me.shpIN6 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
		Me.shpIN5 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
		Me.shpBattery1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
		Me.shpFail1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
		Me.shpIN4 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
		Me.shpIN3 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
		Me.shpIN2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
		Me.shpIN1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
		Me.lblTotal = New System.Windows.Forms.Label()
		Me.lblValid = New System.Windows.Forms.Label()
		Me.lblNum = New System.Windows.Forms.Label()
		Me.txtNum = New System.Windows.Forms.TextBox()
		Me.tmrPoll = New System.Windows.Forms.Timer(Me.components)
		Me.lblAcq = New System.Windows.Forms.Label()
		Me.btnID = New System.Windows.Forms.Button()
		Me.btnReset = New System.Windows.Forms.Button()
		Me.btnAcquire = New System.Windows.Forms.Button()
		Me.btnClear = New System.Windows.Forms.Button()
		CType(Me.dgvMemory, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dgvMemoryHeader, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dgvLastHeader, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dgvLast, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnlLED.SuspendLayout()
		Me.SuspendLayout()
		'
		'txtAdd
		'
		Me.txtAdd.Location = New System.Drawing.Point(130, 46)
		Me.txtAdd.MaxLength = 3
		Me.txtAdd.Name = "txtAdd"
		Me.txtAdd.Size = New System.Drawing.Size(44, 20)
		Me.txtAdd.TabIndex = 4
		Me.txtAdd.Text = "0"
		'
		'lblAdd
		'
		Me.lblAdd.AutoSize = True
		Me.lblAdd.Location = New System.Drawing.Point(20, 48)
		Me.lblAdd.Name = "lblAdd"
		Me.lblAdd.Size = New System.Drawing.Size(86, 13)
		Me.lblAdd.TabIndex = 3
		Me.lblAdd.Text = "Module Address:"
		'
		'lblStatus
		'
		Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblStatus.Location = New System.Drawing.Point(10, 10)
		Me.lblStatus.Name = "lblStatus"
		Me.lblStatus.Size = New System.Drawing.Size(394, 20)
		Me.lblStatus.TabIndex = 1
		Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'btnRead
		'
		Me.btnRead.Location = New System.Drawing.Point(537, 8)
		Me.btnRead.Name = "btnRead"
		Me.btnRead.Size = New System.Drawing.Size(75, 25)
		Me.btnRead.TabIndex = 21
		Me.btnRead.Text = "&Read"
		Me.btnRead.UseVisualStyleBackColor = True
		'
		'btnProgram
		'
		Me.btnProgram.Location = New System.Drawing.Point(537, 34)
		Me.btnProgram.Name = "btnProgram"
		Me.btnProgram.Size = New System.Drawing.Size(75, 25)
		Me.btnProgram.TabIndex = 22
		Me.btnProgram.Text = "&Program"
		Me.btnProgram.UseVisualStyleBackColor = True
		'
		'btnClose
		'
		Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnClose.Location = New System.Drawing.Point(536, 170)
		Me.btnClose.Name = "btnClose"
		Me.btnClose.Size = New System.Drawing.Size(75, 25)
		Me.btnClose.TabIndex = 27
		Me.btnClose.Text = "&Close"
		Me.btnClose.UseVisualStyleBackColor = True
		'
		'dgvMemory
		'
		Me.dgvMemory.AllowUserToAddRows = False
		Me.dgvMemory.AllowUserToDeleteRows = False
		Me.dgvMemory.AllowUserToResizeColumns = False
		Me.dgvMemory.AllowUserToResizeRows = False
		Me.dgvMemory.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.dgvMemory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
		Me.dgvMemory.ColumnHeadersVisible = False
		Me.dgvMemory.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column9})
		DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Window
		DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvMemory.DefaultCellStyle = DataGridViewCellStyle21
		Me.dgvMemory.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
		Me.dgvMemory.Location = New System.Drawing.Point(9, 101)
		Me.dgvMemory.MultiSelect = False
		Me.dgvMemory.Name = "dgvMemory"
		Me.dgvMemory.RowHeadersVisible = False
		Me.dgvMemory.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvMemory.RowsDefaultCellStyle = DataGridViewCellStyle22
		Me.dgvMemory.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.dgvMemory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
		Me.dgvMemory.ShowCellErrors = False
		Me.dgvMemory.ShowEditingIcon = False
		Me.dgvMemory.ShowRowErrors = False
		Me.dgvMemory.Size = New System.Drawing.Size(308, 100)
		Me.dgvMemory.TabIndex = 8
		Me.dgvMemory.TabStop = False
		'
		'Column1
		'
		Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Me.Column1.HeaderText = "00"
		Me.Column1.MaxInputLength = 2
		Me.Column1.Name = "Column1"
		Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'Column2
		'
		Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Me.Column2.HeaderText = "01"
		Me.Column2.MaxInputLength = 2
		Me.Column2.Name = "Column2"
		Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.Column2.Width = 25
		'
		'Column3
		'
		Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Me.Column3.HeaderText = "02"
		Me.Column3.MaxInputLength = 2
		Me.Column3.Name = "Column3"
		Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.Column3.Width = 25
		'
		'Column4
		'
		Me.Column4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Me.Column4.HeaderText = "03"
		Me.Column4.Name = "Column4"
		Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.Column4.Width = 25
		'
		'Column5
		'
		Me.Column5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Me.Column5.HeaderText = "04"
		Me.Column5.Name = "Column5"
		Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.Column5.Width = 25
		'
		'Column9
		'
		Me.Column9.HeaderText = "05"
		Me.Column9.Name = "Column9"
		Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'dgvMemoryHeader
		'
		Me.dgvMemoryHeader.AllowUserToAddRows = False
		Me.dgvMemoryHeader.AllowUserToDeleteRows = False
		Me.dgvMemoryHeader.AllowUserToResizeColumns = False
		Me.dgvMemoryHeader.AllowUserToResizeRows = False
		Me.dgvMemoryHeader.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.dgvMemoryHeader.ColumnHeadersHeight = 25
		Me.dgvMemoryHeader.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
		Me.dgvMemoryHeader.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.Column8})
		Me.dgvMemoryHeader.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
		Me.dgvMemoryHeader.Location = New System.Drawing.Point(9, 77)
		Me.dgvMemoryHeader.MultiSelect = False
		Me.dgvMemoryHeader.Name = "dgvMemoryHeader"
		Me.dgvMemoryHeader.RowHeadersVisible = False
		Me.dgvMemoryHeader.RowHeadersWidth = 100
		Me.dgvMemoryHeader.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvMemoryHeader.RowsDefaultCellStyle = DataGridViewCellStyle23
		Me.dgvMemoryHeader.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.dgvMemoryHeader.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
		Me.dgvMemoryHeader.ShowCellErrors = False
		Me.dgvMemoryHeader.ShowEditingIcon = False
		Me.dgvMemoryHeader.ShowRowErrors = False
		Me.dgvMemoryHeader.Size = New System.Drawing.Size(300, 24)
		Me.dgvMemoryHeader.TabIndex = 7
		Me.dgvMemoryHeader.TabStop = False
		'
		'DataGridViewTextBoxColumn1
		'
		Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Me.DataGridViewTextBoxColumn1.HeaderText = "00"
		Me.DataGridViewTextBoxColumn1.MaxInputLength = 2
		Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
		Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'DataGridViewTextBoxColumn2
		'
		Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Me.DataGridViewTextBoxColumn2.HeaderText = "01"
		Me.DataGridViewTextBoxColumn2.MaxInputLength = 2
		Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
		Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'Column8
		'
		Me.Column8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Me.Column8.HeaderText = "02"
		Me.Column8.Name = "Column8"
		Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'dgvLastHeader
		'
		Me.dgvLastHeader.AllowUserToAddRows = False
		Me.dgvLastHeader.AllowUserToDeleteRows = False
		Me.dgvLastHeader.AllowUserToResizeColumns = False
		Me.dgvLastHeader.AllowUserToResizeRows = False
		Me.dgvLastHeader.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.dgvLastHeader.ColumnHeadersHeight = 25
		Me.dgvLastHeader.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
		Me.dgvLastHeader.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.Column6})
		Me.dgvLastHeader.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
		Me.dgvLastHeader.Location = New System.Drawing.Point(8, 206)
		Me.dgvLastHeader.MultiSelect = False
		Me.dgvLastHeader.Name = "dgvLastHeader"
		Me.dgvLastHeader.RowHeadersVisible = False
		Me.dgvLastHeader.RowHeadersWidth = 30
		Me.dgvLastHeader.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvLastHeader.RowsDefaultCellStyle = DataGridViewCellStyle24
		Me.dgvLastHeader.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.dgvLastHeader.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
		Me.dgvLastHeader.ShowCellErrors = False
		Me.dgvLastHeader.ShowEditingIcon = False
		Me.dgvLastHeader.ShowRowErrors = False
		Me.dgvLastHeader.Size = New System.Drawing.Size(302, 24)
		Me.dgvLastHeader.TabIndex = 17
		Me.dgvLastHeader.TabStop = False
		'
		'DataGridViewTextBoxColumn3
		'
		Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Me.DataGridViewTextBoxColumn3.HeaderText = "00"
		Me.DataGridViewTextBoxColumn3.MaxInputLength = 2
		Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
		Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'DataGridViewTextBoxColumn4
		'
		Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Me.DataGridViewTextBoxColumn4.HeaderText = "01"
		Me.DataGridViewTextBoxColumn4.MaxInputLength = 2
		Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
		Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'Column6
		'
		Me.Column6.HeaderText = "02"
		Me.Column6.Name = "Column6"
		Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'dgvLast
		'
		Me.dgvLast.AllowUserToAddRows = False
		Me.dgvLast.AllowUserToDeleteRows = False
		Me.dgvLast.AllowUserToResizeColumns = False
		Me.dgvLast.AllowUserToResizeRows = False
		Me.dgvLast.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.dgvLast.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
		Me.dgvLast.ColumnHeadersVisible = False
		Me.dgvLast.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.Column7})
		DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Window
		DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvLast.DefaultCellStyle = DataGridViewCellStyle25
		Me.dgvLast.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
		Me.dgvLast.Location = New System.Drawing.Point(8, 230)
		Me.dgvLast.MultiSelect = False
		Me.dgvLast.Name = "dgvLast"
		Me.dgvLast.RowHeadersVisible = False
		Me.dgvLast.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvLast.RowsDefaultCellStyle = DataGridViewCellStyle26
		Me.dgvLast.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.dgvLast.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
		Me.dgvLast.ShowCellErrors = False
		Me.dgvLast.ShowEditingIcon = False
		Me.dgvLast.ShowRowErrors = False
		Me.dgvLast.Size = New System.Drawing.Size(303, 49)
		Me.dgvLast.TabIndex = 18
		Me.dgvLast.TabStop = False
		'
		'DataGridViewTextBoxColumn5
		'
		Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Me.DataGridViewTextBoxColumn5.HeaderText = "00"
		Me.DataGridViewTextBoxColumn5.MaxInputLength = 2
		Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
		Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'DataGridViewTextBoxColumn6
		'
		Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Me.DataGridViewTextBoxColumn6.HeaderText = "01"
		Me.DataGridViewTextBoxColumn6.MaxInputLength = 2
		Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
		Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.DataGridViewTextBoxColumn6.Width = 25
		'
		'DataGridViewTextBoxColumn7
		'
		Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
		Me.DataGridViewTextBoxColumn7.HeaderText = "02"
		Me.DataGridViewTextBoxColumn7.MaxInputLength = 2
		Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
		Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.DataGridViewTextBoxColumn7.Width = 25
		'
		'DataGridViewTextBoxColumn8
		'
		Me.DataGridViewTextBoxColumn8.HeaderText = "03"
		Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
		Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.DataGridViewTextBoxColumn8.Width = 25
		'
		'DataGridViewTextBoxColumn9
		'
		Me.DataGridViewTextBoxColumn9.HeaderText = "04"
		Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
		Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.DataGridViewTextBoxColumn9.Width = 25
		'
		'Column7
		'
		Me.Column7.HeaderText = "05"
		Me.Column7.Name = "Column7"
		Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'btnDelete1
		'
		Me.btnDelete1.Image = CType(resources.GetObject("btnDelete1.Image"), System.Drawing.Image)
		Me.btnDelete1.Location = New System.Drawing.Point(310, 103)
		Me.btnDelete1.Name = "btnDelete1"
		Me.btnDelete1.Size = New System.Drawing.Size(27, 23)
		Me.btnDelete1.TabIndex = 9
		Me.btnDelete1.Tag = "1"
		Me.btnDelete1.UseVisualStyleBackColor = True
		'
		'btnDelete2
		'
		Me.btnDelete2.Image = CType(resources.GetObject("btnDelete2.Image"), System.Drawing.Image)
		Me.btnDelete2.Location = New System.Drawing.Point(310, 125)
		Me.btnDelete2.Name = "btnDelete2"
		Me.btnDelete2.Size = New System.Drawing.Size(27, 23)
		Me.btnDelete2.TabIndex = 10
		Me.btnDelete2.Tag = "2"
		Me.btnDelete2.UseVisualStyleBackColor = True
		'
		'btnDelete3
		'
		Me.btnDelete3.Image = CType(resources.GetObject("btnDelete3.Image"), System.Drawing.Image)
		Me.btnDelete3.Location = New System.Drawing.Point(310, 147)
		Me.btnDelete3.Name = "btnDelete3"
		Me.btnDelete3.Size = New System.Drawing.Size(27, 23)
		Me.btnDelete3.TabIndex = 11
		Me.btnDelete3.Tag = "3"
		Me.btnDelete3.UseVisualStyleBackColor = True
		'
		'btnDelete4
		'
		Me.btnDelete4.Image = CType(resources.GetObject("btnDelete4.Image"), System.Drawing.Image)
		Me.btnDelete4.Location = New System.Drawing.Point(310, 169)
		Me.btnDelete4.Name = "btnDelete4"
		Me.btnDelete4.Size = New System.Drawing.Size(27, 23)
		Me.btnDelete4.TabIndex = 12
		Me.btnDelete4.Tag = "4"
		Me.btnDelete4.UseVisualStyleBackColor = True
		'
		'pnlLED
		'
		Me.pnlLED.Controls.Add(Me.lblLED)
		Me.pnlLED.Controls.Add(Me.lblFail)
		Me.pnlLED.Controls.Add(Me.lblBattery)
		Me.pnlLED.Controls.Add(Me.ShapeContainer1)
		Me.pnlLED.Location = New System.Drawing.Point(340, 75)
		Me.pnlLED.Name = "pnlLED"
		Me.pnlLED.Size = New System.Drawing.Size(192, 120)
		Me.pnlLED.TabIndex = 13
		'
		'lblLED
		'
		Me.lblLED.Location = New System.Drawing.Point(5, 10)
		Me.lblLED.Name = "lblLED"
		Me.lblLED.Size = New System.Drawing.Size(80, 13)
		Me.lblLED.TabIndex = 14
		Me.lblLED.Text = "State"
		Me.lblLED.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblFail
		'
		Me.lblFail.Location = New System.Drawing.Point(96, 10)
		Me.lblFail.Name = "lblFail"
		Me.lblFail.Size = New System.Drawing.Size(46, 13)
		Me.lblFail.TabIndex = 15
		Me.lblFail.Text = "Fail"
		Me.lblFail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblBattery
		'
		Me.lblBattery.Location = New System.Drawing.Point(144, 10)
		Me.lblBattery.Name = "lblBattery"
		Me.lblBattery.Size = New System.Drawing.Size(44, 13)
		Me.lblBattery.TabIndex = 16
		Me.lblBattery.Text = "Battery"
		Me.lblBattery.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'ShapeContainer1
		'
		Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
		Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
		Me.ShapeContainer1.Name = "ShapeContainer1"
		Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpBattery4, Me.shpFail4, Me.shpIN16, Me.shpIN15, Me.shpIN14, Me.shpIN13, Me.shpBattery3, Me.shpFail3, Me.shpIN12, Me.shpIN11, Me.shpIN10, Me.shpIN9, Me.shpBattery2, Me.shpFail2, Me.shpIN8, Me.shpIN7, Me.shpIN6, Me.shpIN5, Me.shpBattery1, Me.shpFail1, Me.shpIN4, Me.shpIN3, Me.shpIN2, Me.shpIN1})
		Me.ShapeContainer1.Size = New System.Drawing.Size(192, 120)
		Me.ShapeContainer1.TabIndex = 0
		Me.ShapeContainer1.TabStop = False
		'
		'shpBattery4
		'
		Me.shpBattery4.BackColor = System.Drawing.Color.Lime
		Me.shpBattery4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpBattery4.FillColor = System.Drawing.Color.Black
		Me.shpBattery4.FillGradientColor = System.Drawing.Color.Lime
		Me.shpBattery4.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpBattery4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpBattery4.Location = New System.Drawing.Point(158, 97)
		Me.shpBattery4.Name = "shpBattery4"
		Me.shpBattery4.Size = New System.Drawing.Size(16, 16)
		Me.shpBattery4.Tag = "IN4"
		'
		'shpFail4
		'
		Me.shpFail4.BackColor = System.Drawing.Color.Lime
		Me.shpFail4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpFail4.FillColor = System.Drawing.Color.Black
		Me.shpFail4.FillGradientColor = System.Drawing.Color.Lime
		Me.shpFail4.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpFail4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpFail4.Location = New System.Drawing.Point(112, 97)
		Me.shpFail4.Name = "shpFail4"
		Me.shpFail4.Size = New System.Drawing.Size(16, 16)
		Me.shpFail4.Tag = "IN4"
		'
		'shpIN16
		'
		Me.shpIN16.BackColor = System.Drawing.Color.Lime
		Me.shpIN16.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpIN16.FillColor = System.Drawing.Color.Black
		Me.shpIN16.FillGradientColor = System.Drawing.Color.Lime
		Me.shpIN16.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpIN16.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpIN16.Location = New System.Drawing.Point(66, 97)
		Me.shpIN16.Name = "shpIN16"
		Me.shpIN16.Size = New System.Drawing.Size(16, 16)
		Me.shpIN16.Tag = "IN4"
		'
		'shpIN15
		'
		Me.shpIN15.BackColor = System.Drawing.Color.Lime
		Me.shpIN15.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpIN15.FillColor = System.Drawing.Color.Black
		Me.shpIN15.FillGradientColor = System.Drawing.Color.Lime
		Me.shpIN15.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpIN15.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpIN15.Location = New System.Drawing.Point(46, 97)
		Me.shpIN15.Name = "shpIN15"
		Me.shpIN15.Size = New System.Drawing.Size(16, 16)
		Me.shpIN15.Tag = "IN3"
		'
		'shpIN14
		'
		Me.shpIN14.BackColor = System.Drawing.Color.Lime
		Me.shpIN14.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpIN14.FillColor = System.Drawing.Color.Black
		Me.shpIN14.FillGradientColor = System.Drawing.Color.Lime
		Me.shpIN14.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpIN14.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpIN14.Location = New System.Drawing.Point(26, 97)
		Me.shpIN14.Name = "shpIN14"
		Me.shpIN14.Size = New System.Drawing.Size(16, 16)
		Me.shpIN14.Tag = "IN2"
		'
		'shpIN13
		'
		Me.shpIN13.BackColor = System.Drawing.Color.Lime
		Me.shpIN13.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpIN13.FillColor = System.Drawing.Color.Black
		Me.shpIN13.FillGradientColor = System.Drawing.Color.Lime
		Me.shpIN13.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpIN13.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpIN13.Location = New System.Drawing.Point(6, 97)
		Me.shpIN13.Name = "shpIN13"
		Me.shpIN13.Size = New System.Drawing.Size(16, 16)
		Me.shpIN13.Tag = "IN1"
		'
		'shpBattery3
		'
		Me.shpBattery3.BackColor = System.Drawing.Color.Lime
		Me.shpBattery3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpBattery3.FillColor = System.Drawing.Color.Black
		Me.shpBattery3.FillGradientColor = System.Drawing.Color.Lime
		Me.shpBattery3.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpBattery3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpBattery3.Location = New System.Drawing.Point(158, 75)
		Me.shpBattery3.Name = "shpBattery3"
		Me.shpBattery3.Size = New System.Drawing.Size(16, 16)
		Me.shpBattery3.Tag = "IN4"
		'
		'shpFail3
		'
		Me.shpFail3.BackColor = System.Drawing.Color.Lime
		Me.shpFail3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpFail3.FillColor = System.Drawing.Color.Black
		Me.shpFail3.FillGradientColor = System.Drawing.Color.Lime
		Me.shpFail3.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpFail3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpFail3.Location = New System.Drawing.Point(112, 75)
		Me.shpFail3.Name = "shpFail3"
		Me.shpFail3.Size = New System.Drawing.Size(16, 16)
		Me.shpFail3.Tag = "IN4"
		'
		'shpIN12
		'
		Me.shpIN12.BackColor = System.Drawing.Color.Lime
		Me.shpIN12.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpIN12.FillColor = System.Drawing.Color.Black
		Me.shpIN12.FillGradientColor = System.Drawing.Color.Lime
		Me.shpIN12.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpIN12.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpIN12.Location = New System.Drawing.Point(66, 75)
		Me.shpIN12.Name = "shpIN12"
		Me.shpIN12.Size = New System.Drawing.Size(16, 16)
		Me.shpIN12.Tag = "IN4"
		'
		'shpIN11
		'
		Me.shpIN11.BackColor = System.Drawing.Color.Lime
		Me.shpIN11.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpIN11.FillColor = System.Drawing.Color.Black
		Me.shpIN11.FillGradientColor = System.Drawing.Color.Lime
		Me.shpIN11.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpIN11.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpIN11.Location = New System.Drawing.Point(46, 75)
		Me.shpIN11.Name = "shpIN11"
		Me.shpIN11.Size = New System.Drawing.Size(16, 16)
		Me.shpIN11.Tag = "IN3"
		'
		'shpIN10
		'
		Me.shpIN10.BackColor = System.Drawing.Color.Lime
		Me.shpIN10.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpIN10.FillColor = System.Drawing.Color.Black
		Me.shpIN10.FillGradientColor = System.Drawing.Color.Lime
		Me.shpIN10.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpIN10.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpIN10.Location = New System.Drawing.Point(26, 75)
		Me.shpIN10.Name = "shpIN10"
		Me.shpIN10.Size = New System.Drawing.Size(16, 16)
		Me.shpIN10.Tag = "IN2"
		'
		'shpIN9
		'
		Me.shpIN9.BackColor = System.Drawing.Color.Lime
		Me.shpIN9.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpIN9.FillColor = System.Drawing.Color.Black
		Me.shpIN9.FillGradientColor = System.Drawing.Color.Lime
		Me.shpIN9.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpIN9.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpIN9.Location = New System.Drawing.Point(6, 75)
		Me.shpIN9.Name = "shpIN9"
		Me.shpIN9.Size = New System.Drawing.Size(16, 16)
		Me.shpIN9.Tag = "IN1"
		'
		'shpBattery2
		'
		Me.shpBattery2.BackColor = System.Drawing.Color.Lime
		Me.shpBattery2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpBattery2.FillColor = System.Drawing.Color.Black
		Me.shpBattery2.FillGradientColor = System.Drawing.Color.Lime
		Me.shpBattery2.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpBattery2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpBattery2.Location = New System.Drawing.Point(158, 53)
		Me.shpBattery2.Name = "shpBattery2"
		Me.shpBattery2.Size = New System.Drawing.Size(16, 16)
		Me.shpBattery2.Tag = "IN4"
		'
		'shpFail2
		'
		Me.shpFail2.BackColor = System.Drawing.Color.Lime
		Me.shpFail2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpFail2.FillColor = System.Drawing.Color.Black
		Me.shpFail2.FillGradientColor = System.Drawing.Color.Lime
		Me.shpFail2.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpFail2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpFail2.Location = New System.Drawing.Point(112, 53)
		Me.shpFail2.Name = "shpFail2"
		Me.shpFail2.Size = New System.Drawing.Size(16, 16)
		Me.shpFail2.Tag = "IN4"
		'
		'shpIN8
		'
		Me.shpIN8.BackColor = System.Drawing.Color.Lime
		Me.shpIN8.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpIN8.FillColor = System.Drawing.Color.Black
		Me.shpIN8.FillGradientColor = System.Drawing.Color.Lime
		Me.shpIN8.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpIN8.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpIN8.Location = New System.Drawing.Point(66, 53)
		Me.shpIN8.Name = "shpIN8"
		Me.shpIN8.Size = New System.Drawing.Size(16, 16)
		Me.shpIN8.Tag = "IN4"
		'
		'shpIN7
		'
		Me.shpIN7.BackColor = System.Drawing.Color.Lime
		Me.shpIN7.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpIN7.FillColor = System.Drawing.Color.Black
		Me.shpIN7.FillGradientColor = System.Drawing.Color.Lime
		Me.shpIN7.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpIN7.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpIN7.Location = New System.Drawing.Point(46, 53)
		Me.shpIN7.Name = "shpIN7"
		Me.shpIN7.Size = New System.Drawing.Size(16, 16)
		Me.shpIN7.Tag = "IN3"
		'
		'shpIN6
		'
		Me.shpIN6.BackColor = System.Drawing.Color.Lime
		Me.shpIN6.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpIN6.FillColor = System.Drawing.Color.Black
		Me.shpIN6.FillGradientColor = System.Drawing.Color.Lime
		Me.shpIN6.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpIN6.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpIN6.Location = New System.Drawing.Point(26, 53)
		Me.shpIN6.Name = "shpIN6"
		Me.shpIN6.Size = New System.Drawing.Size(16, 16)
		Me.shpIN6.Tag = "IN2"
		'
		'shpIN5
		'
		Me.shpIN5.BackColor = System.Drawing.Color.Lime
		Me.shpIN5.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpIN5.FillColor = System.Drawing.Color.Black
		Me.shpIN5.FillGradientColor = System.Drawing.Color.Lime
		Me.shpIN5.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpIN5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpIN5.Location = New System.Drawing.Point(6, 53)
		Me.shpIN5.Name = "shpIN5"
		Me.shpIN5.Size = New System.Drawing.Size(16, 16)
		Me.shpIN5.Tag = "IN1"
		'
		'shpBattery1
		'
		Me.shpBattery1.BackColor = System.Drawing.Color.Lime
		Me.shpBattery1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpBattery1.FillColor = System.Drawing.Color.Black
		Me.shpBattery1.FillGradientColor = System.Drawing.Color.Lime
		Me.shpBattery1.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpBattery1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpBattery1.Location = New System.Drawing.Point(158, 31)
		Me.shpBattery1.Name = "shpBattery1"
		Me.shpBattery1.Size = New System.Drawing.Size(16, 16)
		Me.shpBattery1.Tag = "IN4"
		'
		'shpFail1
		'
		Me.shpFail1.BackColor = System.Drawing.Color.Lime
		Me.shpFail1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpFail1.FillColor = System.Drawing.Color.Black
		Me.shpFail1.FillGradientColor = System.Drawing.Color.Lime
		Me.shpFail1.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpFail1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpFail1.Location = New System.Drawing.Point(112, 31)
		Me.shpFail1.Name = "shpFail1"
		Me.shpFail1.Size = New System.Drawing.Size(16, 16)
		Me.shpFail1.Tag = "IN4"
		'
		'shpIN4
		'
		Me.shpIN4.BackColor = System.Drawing.Color.Lime
		Me.shpIN4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.shpIN4.FillColor = System.Drawing.Color.Black
		Me.shpIN4.FillGradientColor = System.Drawing.Color.Lime
		Me.shpIN4.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Central
		Me.shpIN4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.shpIN4.Location = New System.Drawing.Point(66, 31)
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
		Me.shpIN3.Location = New System.Drawing.Point(46, 31)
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
		Me.shpIN2.Location = New System.Drawing.Point(26, 31)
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
		Me.shpIN1.Location = New System.Drawing.Point(6, 31)
		Me.shpIN1.Name = "shpIN1"
		Me.shpIN1.Size = New System.Drawing.Size(16, 16)
		Me.shpIN1.Tag = "IN1"
		'
		'lblTotal
		'
		Me.lblTotal.AutoSize = True
		Me.lblTotal.Location = New System.Drawing.Point(313, 238)
		Me.lblTotal.Name = "lblTotal"
		Me.lblTotal.Size = New System.Drawing.Size(31, 13)
		Me.lblTotal.TabIndex = 19
		Me.lblTotal.Text = "Total"
		'
		'lblValid
		'
		Me.lblValid.AutoSize = True
		Me.lblValid.Location = New System.Drawing.Point(313, 259)
		Me.lblValid.Name = "lblValid"
		Me.lblValid.Size = New System.Drawing.Size(35, 13)
		Me.lblValid.TabIndex = 20
		Me.lblValid.Text = "Valids"
		'
		'lblNum
		'
		Me.lblNum.AutoSize = True
		Me.lblNum.Location = New System.Drawing.Point(192, 48)
		Me.lblNum.Name = "lblNum"
		Me.lblNum.Size = New System.Drawing.Size(99, 13)
		Me.lblNum.TabIndex = 5
		Me.lblNum.Text = "No. of Transmitters:"
		Me.lblNum.Visible = False
		'
		'txtNum
		'
		Me.txtNum.Location = New System.Drawing.Point(313, 46)
		Me.txtNum.MaxLength = 3
		Me.txtNum.Name = "txtNum"
		Me.txtNum.Size = New System.Drawing.Size(44, 20)
		Me.txtNum.TabIndex = 6
		Me.txtNum.Text = "1"
		Me.txtNum.Visible = False
		'
		'tmrPoll
		'
		'
		'lblAcq
		'
		Me.lblAcq.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblAcq.Location = New System.Drawing.Point(407, 10)
		Me.lblAcq.Name = "lblAcq"
		Me.lblAcq.Size = New System.Drawing.Size(121, 20)
		Me.lblAcq.TabIndex = 2
		Me.lblAcq.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'btnID
		'
		Me.btnID.Location = New System.Drawing.Point(537, 60)
		Me.btnID.Name = "btnID"
		Me.btnID.Size = New System.Drawing.Size(75, 25)
		Me.btnID.TabIndex = 23
		Me.btnID.Text = "&ID && Ver."
		Me.btnID.UseVisualStyleBackColor = True
		'
		'btnReset
		'
		Me.btnReset.Location = New System.Drawing.Point(536, 141)
		Me.btnReset.Name = "btnReset"
		Me.btnReset.Size = New System.Drawing.Size(75, 25)
		Me.btnReset.TabIndex = 26
		Me.btnReset.Text = "Re&set"
		Me.btnReset.UseVisualStyleBackColor = True
		'
		'btnAcquire
		'
		Me.btnAcquire.Location = New System.Drawing.Point(536, 115)
		Me.btnAcquire.Name = "btnAcquire"
		Me.btnAcquire.Size = New System.Drawing.Size(75, 25)
		Me.btnAcquire.TabIndex = 25
		Me.btnAcquire.Text = "Ac&quire"
		Me.btnAcquire.UseVisualStyleBackColor = True
		'
		'btnClear
		'
		Me.btnClear.Location = New System.Drawing.Point(536, 89)
		Me.btnClear.Name = "btnClear"
		Me.btnClear.Size = New System.Drawing.Size(75, 25)
		Me.btnClear.TabIndex = 24
		Me.btnClear.Text = "C&lear"
		Me.btnClear.UseVisualStyleBackColor = True
		'
		'frmDFWRXCfg
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.CancelButton = Me.btnClose
		Me.ClientSize = New System.Drawing.Size(615, 284)
		Me.Controls.Add(Me.btnClear)
		Me.Controls.Add(Me.btnAcquire)
		Me.Controls.Add(Me.btnReset)
		Me.Controls.Add(Me.btnID)
		Me.Controls.Add(Me.lblAcq)
		Me.Controls.Add(Me.lblValid)
		Me.Controls.Add(Me.lblTotal)
		Me.Controls.Add(Me.pnlLED)
		Me.Controls.Add(Me.btnDelete4)
		Me.Controls.Add(Me.btnDelete3)
		Me.Controls.Add(Me.btnDelete2)
		Me.Controls.Add(Me.btnDelete1)
		Me.Controls.Add(Me.dgvLastHeader)
		Me.Controls.Add(Me.dgvMemoryHeader)
		Me.Controls.Add(Me.dgvLast)
		Me.Controls.Add(Me.dgvMemory)
		Me.Controls.Add(Me.txtNum)
		Me.Controls.Add(Me.txtAdd)
		Me.Controls.Add(Me.lblNum)
		Me.Controls.Add(Me.lblAdd)
		Me.Controls.Add(Me.lblStatus)
		Me.Controls.Add(Me.btnRead)
		Me.Controls.Add(Me.btnProgram)
		Me.Controls.Add(Me.btnClose)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmDFWRXCfg"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "DFWRX CONFIGURATION"
		Me.TopMost = True
		CType(Me.dgvMemory, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dgvMemoryHeader, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dgvLastHeader, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dgvLast, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnlLED.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents txtAdd As System.Windows.Forms.TextBox
	Friend WithEvents lblAdd As System.Windows.Forms.Label
	Friend WithEvents lblStatus As System.Windows.Forms.Label
	Friend WithEvents btnRead As System.Windows.Forms.Button
	Friend WithEvents btnProgram As System.Windows.Forms.Button
	Friend WithEvents btnClose As System.Windows.Forms.Button
	Friend WithEvents dgvMemory As System.Windows.Forms.DataGridView
	Friend WithEvents dgvMemoryHeader As System.Windows.Forms.DataGridView
	Friend WithEvents dgvLastHeader As System.Windows.Forms.DataGridView
	Friend WithEvents dgvLast As System.Windows.Forms.DataGridView
	Friend WithEvents btnDelete1 As System.Windows.Forms.Button
	Friend WithEvents btnDelete2 As System.Windows.Forms.Button
	Friend WithEvents btnDelete3 As System.Windows.Forms.Button
	Friend WithEvents btnDelete4 As System.Windows.Forms.Button
	Friend WithEvents pnlLED As System.Windows.Forms.Panel
	Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
	Friend WithEvents shpIN1 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpFail1 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpIN4 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpIN3 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpIN2 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpBattery4 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpFail4 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpIN16 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpIN15 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpIN14 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpIN13 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpBattery3 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpFail3 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpIN12 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpIN11 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpIN10 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpIN9 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpBattery2 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpFail2 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpIN8 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpIN7 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpIN6 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpIN5 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents shpBattery1 As Microsoft.VisualBasic.PowerPacks.OvalShape
	Friend WithEvents lblLED As System.Windows.Forms.Label
	Friend WithEvents lblFail As System.Windows.Forms.Label
	Friend WithEvents lblBattery As System.Windows.Forms.Label
	Friend WithEvents lblTotal As System.Windows.Forms.Label
	Friend WithEvents lblValid As System.Windows.Forms.Label
	Friend WithEvents lblNum As System.Windows.Forms.Label
	Friend WithEvents txtNum As System.Windows.Forms.TextBox
	Friend WithEvents tmrPoll As System.Windows.Forms.Timer
	Friend WithEvents lblAcq As System.Windows.Forms.Label
	Friend WithEvents btnID As System.Windows.Forms.Button
	Friend WithEvents btnReset As System.Windows.Forms.Button
	Friend WithEvents btnAcquire As System.Windows.Forms.Button
	Friend WithEvents btnClear As System.Windows.Forms.Button
	Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
