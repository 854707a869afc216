<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDFCCCfg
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
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgvDFCCHeader = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvDFCC = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnRead = New System.Windows.Forms.Button
        Me.btnProgram = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.txtSequenceSelect = New System.Windows.Forms.TextBox
        Me.txtDelayTh1 = New System.Windows.Forms.TextBox
        Me.txtDelayTh2 = New System.Windows.Forms.TextBox
        Me.txtTh1 = New System.Windows.Forms.TextBox
        Me.txtTh2 = New System.Windows.Forms.TextBox
        Me.txtFilter = New System.Windows.Forms.TextBox
        Me.lblSequenceSelect = New System.Windows.Forms.Label
        Me.lblDelayTh = New System.Windows.Forms.Label
        Me.lblTh = New System.Windows.Forms.Label
        Me.lblFilter = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.txtValue = New System.Windows.Forms.TextBox
        Me.txtAdd = New System.Windows.Forms.TextBox
        Me.lblAdd = New System.Windows.Forms.Label
        Me.btnReadEqu = New System.Windows.Forms.Button
        Me.btnWriteEqu = New System.Windows.Forms.Button
        Me.lblSequence1 = New System.Windows.Forms.Label
        Me.lblSequence2 = New System.Windows.Forms.Label
        CType(Me.dgvDFCCHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvDFCC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvDFCCHeader
        '
        Me.dgvDFCCHeader.AllowUserToAddRows = False
        Me.dgvDFCCHeader.AllowUserToDeleteRows = False
        Me.dgvDFCCHeader.AllowUserToResizeColumns = False
        Me.dgvDFCCHeader.AllowUserToResizeRows = False
        Me.dgvDFCCHeader.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDFCCHeader.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.dgvDFCCHeader.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvDFCCHeader.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7})
        Me.dgvDFCCHeader.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvDFCCHeader.Location = New System.Drawing.Point(10, 10)
        Me.dgvDFCCHeader.Name = "dgvDFCCHeader"
        Me.dgvDFCCHeader.ReadOnly = True
        Me.dgvDFCCHeader.RowHeadersVisible = False
        Me.dgvDFCCHeader.Size = New System.Drawing.Size(521, 23)
        Me.dgvDFCCHeader.TabIndex = 0
        '
        'Column1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column1.HeaderText = "Description"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column2.HeaderText = "Load"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 60
        '
        'Column3
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column3.HeaderText = "ON Min"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Width = 80
        '
        'Column4
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column4.HeaderText = "OFF Min"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Width = 80
        '
        'Column5
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column5.HeaderText = "OFF Max"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Width = 80
        '
        'Column6
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column6.HeaderText = "Command"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.Width = 60
        '
        'Column7
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column7.HeaderText = "Sequence"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column7.Width = 60
        '
        'dgvDFCC
        '
        Me.dgvDFCC.AllowUserToAddRows = False
        Me.dgvDFCC.AllowUserToDeleteRows = False
        Me.dgvDFCC.AllowUserToResizeColumns = False
        Me.dgvDFCC.AllowUserToResizeRows = False
        Me.dgvDFCC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvDFCC.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvDFCC.ColumnHeadersVisible = False
        Me.dgvDFCC.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.Column8})
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDFCC.DefaultCellStyle = DataGridViewCellStyle30
        Me.dgvDFCC.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvDFCC.Location = New System.Drawing.Point(10, 32)
        Me.dgvDFCC.MultiSelect = False
        Me.dgvDFCC.Name = "dgvDFCC"
        Me.dgvDFCC.ReadOnly = True
        Me.dgvDFCC.RowHeadersVisible = False
        Me.dgvDFCC.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvDFCC.RowsDefaultCellStyle = DataGridViewCellStyle31
        Me.dgvDFCC.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvDFCC.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvDFCC.ShowCellErrors = False
        Me.dgvDFCC.ShowEditingIcon = False
        Me.dgvDFCC.ShowRowErrors = False
        Me.dgvDFCC.Size = New System.Drawing.Size(521, 177)
        Me.dgvDFCC.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn1.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn2.HeaderText = "Load"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 60
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn3.HeaderText = "ON Min"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn4.HeaderText = "OFF Min"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn5.HeaderText = "OFF Max"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn6.HeaderText = "Command"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 60
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn7.HeaderText = "Sequence1"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 30
        '
        'Column8
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle15
        Me.Column8.HeaderText = "Sequence2"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column8.Width = 30
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(538, 38)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(75, 25)
        Me.btnRead.TabIndex = 16
        Me.btnRead.Text = "&Read"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnProgram
        '
        Me.btnProgram.Location = New System.Drawing.Point(538, 64)
        Me.btnProgram.Name = "btnProgram"
        Me.btnProgram.Size = New System.Drawing.Size(75, 25)
        Me.btnProgram.TabIndex = 17
        Me.btnProgram.Text = "&Program"
        Me.btnProgram.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(537, 185)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 20
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'txtSequenceSelect
        '
        Me.txtSequenceSelect.Location = New System.Drawing.Point(410, 208)
        Me.txtSequenceSelect.Name = "txtSequenceSelect"
        Me.txtSequenceSelect.Size = New System.Drawing.Size(61, 20)
        Me.txtSequenceSelect.TabIndex = 3
        Me.txtSequenceSelect.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDelayTh1
        '
        Me.txtDelayTh1.Location = New System.Drawing.Point(462, 227)
        Me.txtDelayTh1.MaxLength = 5
        Me.txtDelayTh1.Name = "txtDelayTh1"
        Me.txtDelayTh1.Size = New System.Drawing.Size(39, 20)
        Me.txtDelayTh1.TabIndex = 7
        Me.txtDelayTh1.Text = "0"
        Me.txtDelayTh1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDelayTh2
        '
        Me.txtDelayTh2.Location = New System.Drawing.Point(500, 227)
        Me.txtDelayTh2.MaxLength = 5
        Me.txtDelayTh2.Name = "txtDelayTh2"
        Me.txtDelayTh2.Size = New System.Drawing.Size(39, 20)
        Me.txtDelayTh2.TabIndex = 8
        Me.txtDelayTh2.Text = "0"
        Me.txtDelayTh2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTh1
        '
        Me.txtTh1.Location = New System.Drawing.Point(462, 246)
        Me.txtTh1.MaxLength = 5
        Me.txtTh1.Name = "txtTh1"
        Me.txtTh1.Size = New System.Drawing.Size(39, 20)
        Me.txtTh1.TabIndex = 10
        Me.txtTh1.Text = "65535"
        Me.txtTh1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTh1.Visible = False
        '
        'txtTh2
        '
        Me.txtTh2.Location = New System.Drawing.Point(500, 246)
        Me.txtTh2.MaxLength = 5
        Me.txtTh2.Name = "txtTh2"
        Me.txtTh2.Size = New System.Drawing.Size(39, 20)
        Me.txtTh2.TabIndex = 11
        Me.txtTh2.Text = "65535"
        Me.txtTh2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTh2.Visible = False
        '
        'txtFilter
        '
        Me.txtFilter.Location = New System.Drawing.Point(462, 265)
        Me.txtFilter.MaxLength = 3
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.Size = New System.Drawing.Size(77, 20)
        Me.txtFilter.TabIndex = 13
        Me.txtFilter.Text = "8"
        Me.txtFilter.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSequenceSelect
        '
        Me.lblSequenceSelect.Location = New System.Drawing.Point(116, 211)
        Me.lblSequenceSelect.Name = "lblSequenceSelect"
        Me.lblSequenceSelect.Size = New System.Drawing.Size(291, 14)
        Me.lblSequenceSelect.TabIndex = 2
        Me.lblSequenceSelect.Text = "Input for Selecting Sequence and Thresholds:"
        Me.lblSequenceSelect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDelayTh
        '
        Me.lblDelayTh.Location = New System.Drawing.Point(224, 230)
        Me.lblDelayTh.Name = "lblDelayTh"
        Me.lblDelayTh.Size = New System.Drawing.Size(236, 14)
        Me.lblDelayTh.TabIndex = 6
        Me.lblDelayTh.Text = "Thresholds for Delayed Disconnection (Watt) :"
        Me.lblDelayTh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTh
        '
        Me.lblTh.Location = New System.Drawing.Point(224, 249)
        Me.lblTh.Name = "lblTh"
        Me.lblTh.Size = New System.Drawing.Size(236, 14)
        Me.lblTh.TabIndex = 9
        Me.lblTh.Text = "Thresholds for Immediate Disconnection (Watt) :"
        Me.lblTh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTh.Visible = False
        '
        'lblFilter
        '
        Me.lblFilter.Location = New System.Drawing.Point(224, 268)
        Me.lblFilter.Name = "lblFilter"
        Me.lblFilter.Size = New System.Drawing.Size(236, 14)
        Me.lblFilter.TabIndex = 12
        Me.lblFilter.Text = "Sensibility (1=Max, 255=Min):"
        Me.lblFilter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Location = New System.Drawing.Point(10, 264)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(193, 20)
        Me.lblStatus.TabIndex = 21
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtValue
        '
        Me.txtValue.BackColor = System.Drawing.Color.Yellow
        Me.txtValue.Location = New System.Drawing.Point(24, 42)
        Me.txtValue.MaxLength = 2
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(25, 20)
        Me.txtValue.TabIndex = 22
        Me.txtValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtValue.Visible = False
        '
        'txtAdd
        '
        Me.txtAdd.Location = New System.Drawing.Point(577, 12)
        Me.txtAdd.MaxLength = 1
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.Size = New System.Drawing.Size(20, 20)
        Me.txtAdd.TabIndex = 15
        Me.txtAdd.Text = "1"
        '
        'lblAdd
        '
        Me.lblAdd.AutoSize = True
        Me.lblAdd.Location = New System.Drawing.Point(554, 14)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(21, 13)
        Me.lblAdd.TabIndex = 14
        Me.lblAdd.Text = "ID:"
        '
        'btnReadEqu
        '
        Me.btnReadEqu.Location = New System.Drawing.Point(538, 112)
        Me.btnReadEqu.Name = "btnReadEqu"
        Me.btnReadEqu.Size = New System.Drawing.Size(75, 25)
        Me.btnReadEqu.TabIndex = 18
        Me.btnReadEqu.Text = "&From Equ"
        Me.btnReadEqu.UseVisualStyleBackColor = True
        '
        'btnWriteEqu
        '
        Me.btnWriteEqu.Location = New System.Drawing.Point(538, 138)
        Me.btnWriteEqu.Name = "btnWriteEqu"
        Me.btnWriteEqu.Size = New System.Drawing.Size(75, 25)
        Me.btnWriteEqu.TabIndex = 19
        Me.btnWriteEqu.Text = "&To Equ"
        Me.btnWriteEqu.UseVisualStyleBackColor = True
        '
        'lblSequence1
        '
        Me.lblSequence1.AutoSize = True
        Me.lblSequence1.Location = New System.Drawing.Point(478, 211)
        Me.lblSequence1.Name = "lblSequence1"
        Me.lblSequence1.Size = New System.Drawing.Size(17, 13)
        Me.lblSequence1.TabIndex = 4
        Me.lblSequence1.Text = "'0'"
        '
        'lblSequence2
        '
        Me.lblSequence2.AutoSize = True
        Me.lblSequence2.Location = New System.Drawing.Point(510, 211)
        Me.lblSequence2.Name = "lblSequence2"
        Me.lblSequence2.Size = New System.Drawing.Size(17, 13)
        Me.lblSequence2.TabIndex = 5
        Me.lblSequence2.Text = "'1'"
        '
        'frmDFCCCfg
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(616, 290)
        Me.Controls.Add(Me.lblSequence2)
        Me.Controls.Add(Me.lblSequence1)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.lblAdd)
        Me.Controls.Add(Me.txtValue)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblFilter)
        Me.Controls.Add(Me.lblTh)
        Me.Controls.Add(Me.lblDelayTh)
        Me.Controls.Add(Me.lblSequenceSelect)
        Me.Controls.Add(Me.txtTh2)
        Me.Controls.Add(Me.txtFilter)
        Me.Controls.Add(Me.txtTh1)
        Me.Controls.Add(Me.txtDelayTh2)
        Me.Controls.Add(Me.txtDelayTh1)
        Me.Controls.Add(Me.txtSequenceSelect)
        Me.Controls.Add(Me.btnWriteEqu)
        Me.Controls.Add(Me.btnReadEqu)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnProgram)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.dgvDFCC)
        Me.Controls.Add(Me.dgvDFCCHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDFCCCfg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DFCC CONFIGURATION"
        Me.TopMost = True
        CType(Me.dgvDFCCHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvDFCC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvDFCCHeader As System.Windows.Forms.DataGridView
    Friend WithEvents dgvDFCC As System.Windows.Forms.DataGridView
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents btnProgram As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtSequenceSelect As System.Windows.Forms.TextBox
    Friend WithEvents txtDelayTh1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDelayTh2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTh1 As System.Windows.Forms.TextBox
    Friend WithEvents txtTh2 As System.Windows.Forms.TextBox
    Friend WithEvents txtFilter As System.Windows.Forms.TextBox
    Friend WithEvents lblSequenceSelect As System.Windows.Forms.Label
    Friend WithEvents lblDelayTh As System.Windows.Forms.Label
    Friend WithEvents lblTh As System.Windows.Forms.Label
    Friend WithEvents lblFilter As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents txtValue As System.Windows.Forms.TextBox
    Friend WithEvents txtAdd As System.Windows.Forms.TextBox
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents btnReadEqu As System.Windows.Forms.Button
    Friend WithEvents btnWriteEqu As System.Windows.Forms.Button
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblSequence1 As System.Windows.Forms.Label
    Friend WithEvents lblSequence2 As System.Windows.Forms.Label
End Class
