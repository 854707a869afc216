<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemory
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblMemory = New System.Windows.Forms.Label
        Me.cmbMemory = New System.Windows.Forms.ComboBox
        Me.lblAddress = New System.Windows.Forms.Label
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.lblStart = New System.Windows.Forms.Label
        Me.txtStart = New System.Windows.Forms.TextBox
        Me.lblLength = New System.Windows.Forms.Label
        Me.txtLength = New System.Windows.Forms.TextBox
        Me.dgvMemory = New System.Windows.Forms.DataGridView
        Me.btnRead = New System.Windows.Forms.Button
        Me.btnWrite = New System.Windows.Forms.Button
        Me.btnReset = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblStatus = New System.Windows.Forms.Label
        CType(Me.dgvMemory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblMemory
        '
        Me.lblMemory.Location = New System.Drawing.Point(8, 12)
        Me.lblMemory.Name = "lblMemory"
        Me.lblMemory.Size = New System.Drawing.Size(60, 17)
        Me.lblMemory.Text = "Memory:"
        '
        'cmbMemory
        '
        Me.cmbMemory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMemory.Items.AddRange(New Object() {"DFIN EEPROM", "DFIN X-EEPROM", "DFIN RAM", "DFIN RAM18", "DFOUT EEPROM", "DFOUT X-EEPROM", "DFOUT RAM", "DFOUT RAM18", "DFCK EEPROM", "DFCK X-EEPROM", "DFCK RAM", "DFCL EEPROM", "DFCL X-EEPROM", "DFCC EEPROM", "DFCC RAM", "DFTS RAM", "DFH RAM"})
        Me.cmbMemory.Location = New System.Drawing.Point(70, 9)
        Me.cmbMemory.Name = "cmbMemory"
        Me.cmbMemory.Size = New System.Drawing.Size(130, 21)
        Me.cmbMemory.TabIndex = 0
        '
        'lblAddress
        '
        Me.lblAddress.Location = New System.Drawing.Point(210, 12)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(55, 17)
        Me.lblAddress.Text = "Address:"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(266, 9)
        Me.txtAddress.MaxLength = 3
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(36, 20)
        Me.txtAddress.TabIndex = 1
        Me.txtAddress.Text = "1"
        '
        'lblStart
        '
        Me.lblStart.Location = New System.Drawing.Point(312, 12)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Size = New System.Drawing.Size(50, 17)
        Me.lblStart.Text = "Start:"
        '
        'txtStart
        '
        Me.txtStart.Location = New System.Drawing.Point(362, 9)
        Me.txtStart.MaxLength = 6
        Me.txtStart.Name = "txtStart"
        Me.txtStart.Size = New System.Drawing.Size(50, 20)
        Me.txtStart.TabIndex = 2
        Me.txtStart.Text = "0"
        '
        'lblLength
        '
        Me.lblLength.Location = New System.Drawing.Point(420, 12)
        Me.lblLength.Name = "lblLength"
        Me.lblLength.Size = New System.Drawing.Size(50, 17)
        Me.lblLength.Text = "Bytes:"
        '
        'txtLength
        '
        Me.txtLength.Location = New System.Drawing.Point(470, 9)
        Me.txtLength.MaxLength = 4
        Me.txtLength.Name = "txtLength"
        Me.txtLength.Size = New System.Drawing.Size(40, 20)
        Me.txtLength.TabIndex = 3
        Me.txtLength.Text = "16"
        '
        'dgvMemory
        '
        Me.dgvMemory.AllowUserToAddRows = False
        Me.dgvMemory.AllowUserToDeleteRows = False
        Me.dgvMemory.AllowUserToResizeRows = False
        Me.dgvMemory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMemory.Location = New System.Drawing.Point(8, 38)
        Me.dgvMemory.Name = "dgvMemory"
        Me.dgvMemory.RowHeadersWidth = 70
        Me.dgvMemory.Size = New System.Drawing.Size(530, 260)
        Me.dgvMemory.TabIndex = 4
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(8, 306)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(75, 23)
        Me.btnRead.TabIndex = 5
        Me.btnRead.Text = "Read"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnWrite
        '
        Me.btnWrite.Enabled = False
        Me.btnWrite.Location = New System.Drawing.Point(89, 306)
        Me.btnWrite.Name = "btnWrite"
        Me.btnWrite.Size = New System.Drawing.Size(75, 23)
        Me.btnWrite.TabIndex = 6
        Me.btnWrite.Text = "Write"
        Me.btnWrite.UseVisualStyleBackColor = True
        '
        'btnReset
        '
        Me.btnReset.Location = New System.Drawing.Point(170, 306)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(75, 23)
        Me.btnReset.TabIndex = 7
        Me.btnReset.Text = "Reset"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(463, 306)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(8, 336)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(530, 17)
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMemory
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(546, 358)
        Me.Controls.Add(Me.lblMemory)
        Me.Controls.Add(Me.cmbMemory)
        Me.Controls.Add(Me.lblAddress)
        Me.Controls.Add(Me.txtAddress)
        Me.Controls.Add(Me.lblStart)
        Me.Controls.Add(Me.txtStart)
        Me.Controls.Add(Me.lblLength)
        Me.Controls.Add(Me.txtLength)
        Me.Controls.Add(Me.dgvMemory)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnWrite)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblStatus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMemory"
        Me.Text = "MEMORY"
        CType(Me.dgvMemory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMemory As System.Windows.Forms.Label
    Friend WithEvents cmbMemory As System.Windows.Forms.ComboBox
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblStart As System.Windows.Forms.Label
    Friend WithEvents txtStart As System.Windows.Forms.TextBox
    Friend WithEvents lblLength As System.Windows.Forms.Label
    Friend WithEvents txtLength As System.Windows.Forms.TextBox
    Friend WithEvents dgvMemory As System.Windows.Forms.DataGridView
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents btnWrite As System.Windows.Forms.Button
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
End Class
