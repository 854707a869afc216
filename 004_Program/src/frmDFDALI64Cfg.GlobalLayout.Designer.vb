Partial Class frmDFDALI64Cfg
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnOn40g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn40g.Name = "btnOn40g"
        Me.btnOn40g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn40g.TabIndex = 18
        Me.btnOn40g.Tag = "40"
        Me.btnOn40g.Text = "|"
        Me.btnOn40g.UseVisualStyleBackColor = True
        Me.btnOn39g.Location = New System.Drawing.Point(280, 30)
        Me.btnOn39g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn39g.Name = "btnOn39g"
        Me.btnOn39g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn39g.TabIndex = 18
        Me.btnOn39g.Tag = "39"
        Me.btnOn39g.Text = "|"
        Me.btnOn39g.UseVisualStyleBackColor = True
        Me.btnOn38g.Location = New System.Drawing.Point(258, 30)
        Me.btnOn38g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn38g.Name = "btnOn38g"
        Me.btnOn38g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn38g.TabIndex = 18
        Me.btnOn38g.Tag = "38"
        Me.btnOn38g.Text = "|"
        Me.btnOn38g.UseVisualStyleBackColor = True
        Me.btnOn37g.Location = New System.Drawing.Point(236, 30)
        Me.btnOn37g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn37g.Name = "btnOn37g"
        Me.btnOn37g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn37g.TabIndex = 18
        Me.btnOn37g.Tag = "37"
        Me.btnOn37g.Text = "|"
        Me.btnOn37g.UseVisualStyleBackColor = True
        Me.btnOn36g.Location = New System.Drawing.Point(214, 30)
        Me.btnOn36g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn36g.Name = "btnOn36g"
        Me.btnOn36g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn36g.TabIndex = 18
        Me.btnOn36g.Tag = "36"
        Me.btnOn36g.Text = "|"
        Me.btnOn36g.UseVisualStyleBackColor = True
        Me.btnOn35g.Location = New System.Drawing.Point(192, 30)
        Me.btnOn35g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn35g.Name = "btnOn35g"
        Me.btnOn35g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn35g.TabIndex = 18
        Me.btnOn35g.Tag = "35"
        Me.btnOn35g.Text = "|"
        Me.btnOn35g.UseVisualStyleBackColor = True
        Me.btnOn34g.Location = New System.Drawing.Point(170, 30)
        Me.btnOn34g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn34g.Name = "btnOn34g"
        Me.btnOn34g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn34g.TabIndex = 18
        Me.btnOn34g.Tag = "34"
        Me.btnOn34g.Text = "|"
        Me.btnOn34g.UseVisualStyleBackColor = True
        Me.btnOn33g.Location = New System.Drawing.Point(148, 30)
        Me.btnOn33g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn33g.Name = "btnOn33g"
        Me.btnOn33g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn33g.TabIndex = 18
        Me.btnOn33g.Tag = "33"
        Me.btnOn33g.Text = "|"
        Me.btnOn33g.UseVisualStyleBackColor = True
        Me.btnOn32g.Location = New System.Drawing.Point(126, 30)
        Me.btnOn32g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn32g.Name = "btnOn32g"
        Me.btnOn32g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn32g.TabIndex = 18
        Me.btnOn32g.Tag = "32"
        Me.btnOn32g.Text = "|"
        Me.btnOn32g.UseVisualStyleBackColor = True
        Me.btnOff63g.Location = New System.Drawing.Point(808, 8)
        Me.btnOff63g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff63g.Name = "btnOff63g"
        Me.btnOff63g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff63g.TabIndex = 17
        Me.btnOff63g.Tag = "63"
        Me.btnOff63g.Text = "0"
        Me.btnOff63g.UseVisualStyleBackColor = True
        Me.btnOff62g.Location = New System.Drawing.Point(786, 8)
        Me.btnOff62g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff62g.Name = "btnOff62g"
        Me.btnOff62g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff62g.TabIndex = 17
        Me.btnOff62g.Tag = "62"
        Me.btnOff62g.Text = "0"
        Me.btnOff62g.UseVisualStyleBackColor = True
        Me.btnOff61g.Location = New System.Drawing.Point(764, 8)
        Me.btnOff61g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff61g.Name = "btnOff61g"
        Me.btnOff61g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff61g.TabIndex = 17
        Me.btnOff61g.Tag = "61"
        Me.btnOff61g.Text = "0"
        Me.btnOff61g.UseVisualStyleBackColor = True
        Me.btnOff60g.Location = New System.Drawing.Point(742, 8)
        Me.btnOff60g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff60g.Name = "btnOff60g"
        Me.btnOff60g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff60g.TabIndex = 17
        Me.btnOff60g.Tag = "60"
        Me.btnOff60g.Text = "0"
        Me.btnOff60g.UseVisualStyleBackColor = True
        Me.btnOff59g.Location = New System.Drawing.Point(720, 8)
        Me.btnOff59g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff59g.Name = "btnOff59g"
        Me.btnOff59g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff59g.TabIndex = 17
        Me.btnOff59g.Tag = "59"
        Me.btnOff59g.Text = "0"
        Me.btnOff59g.UseVisualStyleBackColor = True
        Me.btnOff58g.Location = New System.Drawing.Point(698, 8)
        Me.btnOff58g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff58g.Name = "btnOff58g"
        Me.btnOff58g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff58g.TabIndex = 17
        Me.btnOff58g.Tag = "58"
        Me.btnOff58g.Text = "0"
        Me.btnOff58g.UseVisualStyleBackColor = True
        Me.btnOff57g.Location = New System.Drawing.Point(676, 8)
        Me.btnOff57g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff57g.Name = "btnOff57g"
        Me.btnOff57g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff57g.TabIndex = 17
        Me.btnOff57g.Tag = "57"
        Me.btnOff57g.Text = "0"
        Me.btnOff57g.UseVisualStyleBackColor = True
        Me.btnOff56g.Location = New System.Drawing.Point(654, 8)
        Me.btnOff56g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff56g.Name = "btnOff56g"
        Me.btnOff56g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff56g.TabIndex = 17
        Me.btnOff56g.Tag = "56"
        Me.btnOff56g.Text = "0"
        Me.btnOff56g.UseVisualStyleBackColor = True
        Me.btnOff55g.Location = New System.Drawing.Point(632, 8)
        Me.btnOff55g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff55g.Name = "btnOff55g"
        Me.btnOff55g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff55g.TabIndex = 17
        Me.btnOff55g.Tag = "55"
        Me.btnOff55g.Text = "0"
        Me.btnOff55g.UseVisualStyleBackColor = True
        Me.btnOff54g.Location = New System.Drawing.Point(610, 8)
        Me.btnOff54g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff54g.Name = "btnOff54g"
        Me.btnOff54g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff54g.TabIndex = 17
        Me.btnOff54g.Tag = "54"
        Me.btnOff54g.Text = "0"
        Me.btnOff54g.UseVisualStyleBackColor = True
        Me.btnOff53g.Location = New System.Drawing.Point(588, 8)
        Me.btnOff53g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff53g.Name = "btnOff53g"
        Me.btnOff53g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff53g.TabIndex = 17
        Me.btnOff53g.Tag = "53"
        Me.btnOff53g.Text = "0"
        Me.btnOff53g.UseVisualStyleBackColor = True
        Me.btnOff52g.Location = New System.Drawing.Point(566, 8)
        Me.btnOff52g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff52g.Name = "btnOff52g"
        Me.btnOff52g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff52g.TabIndex = 17
        Me.btnOff52g.Tag = "52"
        Me.btnOff52g.Text = "0"
        Me.btnOff52g.UseVisualStyleBackColor = True
        Me.btnOff51g.Location = New System.Drawing.Point(544, 8)
        Me.btnOff51g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff51g.Name = "btnOff51g"
        Me.btnOff51g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff51g.TabIndex = 17
        Me.btnOff51g.Tag = "51"
        Me.btnOff51g.Text = "0"
        Me.btnOff51g.UseVisualStyleBackColor = True
        Me.btnOff50g.Location = New System.Drawing.Point(522, 8)
        Me.btnOff50g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff50g.Name = "btnOff50g"
        Me.btnOff50g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff50g.TabIndex = 17
        Me.btnOff50g.Tag = "50"
        Me.btnOff50g.Text = "0"
        Me.btnOff50g.UseVisualStyleBackColor = True
        Me.btnOff49g.Location = New System.Drawing.Point(500, 8)
        Me.btnOff49g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff49g.Name = "btnOff49g"
        Me.btnOff49g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff49g.TabIndex = 17
        Me.btnOff49g.Tag = "49"
        Me.btnOff49g.Text = "0"
        Me.btnOff49g.UseVisualStyleBackColor = True
        Me.btnOff48g.Location = New System.Drawing.Point(478, 8)
        Me.btnOff48g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff48g.Name = "btnOff48g"
        Me.btnOff48g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff48g.TabIndex = 17
        Me.btnOff48g.Tag = "48"
        Me.btnOff48g.Text = "0"
        Me.btnOff48g.UseVisualStyleBackColor = True
        Me.btnOff47g.Location = New System.Drawing.Point(456, 8)
        Me.btnOff47g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff47g.Name = "btnOff47g"
        Me.btnOff47g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff47g.TabIndex = 17
        Me.btnOff47g.Tag = "47"
        Me.btnOff47g.Text = "0"
        Me.btnOff47g.UseVisualStyleBackColor = True
        Me.btnOff46g.Location = New System.Drawing.Point(434, 8)
        Me.btnOff46g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff46g.Name = "btnOff46g"
        Me.btnOff46g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff46g.TabIndex = 17
        Me.btnOff46g.Tag = "46"
        Me.btnOff46g.Text = "0"
        Me.btnOff46g.UseVisualStyleBackColor = True
        Me.btnOff45g.Location = New System.Drawing.Point(412, 8)
        Me.btnOff45g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff45g.Name = "btnOff45g"
        Me.btnOff45g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff45g.TabIndex = 17
        Me.btnOff45g.Tag = "45"
        Me.btnOff45g.Text = "0"
        Me.btnOff45g.UseVisualStyleBackColor = True
        Me.btnOff44g.Location = New System.Drawing.Point(390, 8)
        Me.btnOff44g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff44g.Name = "btnOff44g"
        Me.btnOff44g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff44g.TabIndex = 17
        Me.btnOff44g.Tag = "44"
        Me.btnOff44g.Text = "0"
        Me.btnOff44g.UseVisualStyleBackColor = True
        Me.btnOff43g.Location = New System.Drawing.Point(368, 8)
        Me.btnOff43g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff43g.Name = "btnOff43g"
        Me.btnOff43g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff43g.TabIndex = 17
        Me.btnOff43g.Tag = "43"
        Me.btnOff43g.Text = "0"
        Me.btnOff43g.UseVisualStyleBackColor = True
        Me.btnOff42g.Location = New System.Drawing.Point(346, 8)
        Me.btnOff42g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff42g.Name = "btnOff42g"
        Me.btnOff42g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff42g.TabIndex = 17
        Me.btnOff42g.Tag = "42"
        Me.btnOff42g.Text = "0"
        Me.btnOff42g.UseVisualStyleBackColor = True
        Me.btnOff41g.Location = New System.Drawing.Point(324, 8)
        Me.btnOff41g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff41g.Name = "btnOff41g"
        Me.btnOff41g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff41g.TabIndex = 17
        Me.btnOff41g.Tag = "41"
        Me.btnOff41g.Text = "0"
        Me.btnOff41g.UseVisualStyleBackColor = True
        Me.btnOff40g.Location = New System.Drawing.Point(302, 8)
        Me.btnOff40g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff40g.Name = "btnOff40g"
        Me.btnOff40g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff40g.TabIndex = 17
        Me.btnOff40g.Tag = "40"
        Me.btnOff40g.Text = "0"
        Me.btnOff40g.UseVisualStyleBackColor = True
        Me.btnOff39g.Location = New System.Drawing.Point(280, 8)
        Me.btnOff39g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff39g.Name = "btnOff39g"
        Me.btnOff39g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff39g.TabIndex = 17
        Me.btnOff39g.Tag = "39"
        Me.btnOff39g.Text = "0"
        Me.btnOff39g.UseVisualStyleBackColor = True
        Me.btnOff38g.Location = New System.Drawing.Point(258, 8)
        Me.btnOff38g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff38g.Name = "btnOff38g"
        Me.btnOff38g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff38g.TabIndex = 17
        Me.btnOff38g.Tag = "38"
        Me.btnOff38g.Text = "0"
        Me.btnOff38g.UseVisualStyleBackColor = True
        Me.btnOff37g.Location = New System.Drawing.Point(236, 8)
        Me.btnOff37g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff37g.Name = "btnOff37g"
        Me.btnOff37g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff37g.TabIndex = 17
        Me.btnOff37g.Tag = "37"
        Me.btnOff37g.Text = "0"
        Me.btnOff37g.UseVisualStyleBackColor = True
        Me.btnOff36g.Location = New System.Drawing.Point(214, 8)
        Me.btnOff36g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff36g.Name = "btnOff36g"
        Me.btnOff36g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff36g.TabIndex = 17
        Me.btnOff36g.Tag = "36"
        Me.btnOff36g.Text = "0"
        Me.btnOff36g.UseVisualStyleBackColor = True
        Me.btnOff35g.Location = New System.Drawing.Point(192, 8)
        Me.btnOff35g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff35g.Name = "btnOff35g"
        Me.btnOff35g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff35g.TabIndex = 17
        Me.btnOff35g.Tag = "35"
        Me.btnOff35g.Text = "0"
        Me.btnOff35g.UseVisualStyleBackColor = True
        Me.btnOff34g.Location = New System.Drawing.Point(170, 8)
        Me.btnOff34g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff34g.Name = "btnOff34g"
        Me.btnOff34g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff34g.TabIndex = 17
        Me.btnOff34g.Tag = "34"
        Me.btnOff34g.Text = "0"
        Me.btnOff34g.UseVisualStyleBackColor = True
        Me.btnOff33g.Location = New System.Drawing.Point(148, 8)
        Me.btnOff33g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff33g.Name = "btnOff33g"
        Me.btnOff33g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff33g.TabIndex = 17
        Me.btnOff33g.Tag = "33"
        Me.btnOff33g.Text = "0"
        Me.btnOff33g.UseVisualStyleBackColor = True
        Me.btnOff32g.Location = New System.Drawing.Point(126, 8)
        Me.btnOff32g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOff32g.Name = "btnOff32g"
        Me.btnOff32g.Size = New System.Drawing.Size(22, 22)
        Me.btnOff32g.TabIndex = 17
        Me.btnOff32g.Tag = "32"
        Me.btnOff32g.Text = "0"
        Me.btnOff32g.UseVisualStyleBackColor = True
        Me.btnSave.Location = New System.Drawing.Point(462, 413)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 16
        Me.btnSave.Tag = "2"
        Me.btnSave.Text = "&To File"
        Me.btnSave.UseVisualStyleBackColor = True
        Me.btnLoad.Location = New System.Drawing.Point(381, 413)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(75, 23)
        Me.btnLoad.TabIndex = 16
        Me.btnLoad.Tag = "2"
        Me.btnLoad.Text = "&From File"
        Me.btnLoad.UseVisualStyleBackColor = True
        Me.btnDeSelectGrp.Location = New System.Drawing.Point(148, 413)
        Me.btnDeSelectGrp.Name = "btnDeSelectGrp"
        Me.btnDeSelectGrp.Size = New System.Drawing.Size(75, 23)
        Me.btnDeSelectGrp.TabIndex = 16
        Me.btnDeSelectGrp.Tag = "2"
        Me.btnDeSelectGrp.Text = "&Deselect"
        Me.btnDeSelectGrp.UseVisualStyleBackColor = True
        Me.dgvGroup.AllowUserToAddRows = False
        Me.dgvGroup.AllowUserToDeleteRows = False
        Me.dgvGroup.AllowUserToResizeColumns = False
        Me.dgvGroup.AllowUserToResizeRows = False
        Me.dgvGroup.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvGroup.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvGroup.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvGroup.Location = New System.Drawing.Point(84, 55)
        Me.dgvGroup.MultiSelect = False
        Me.dgvGroup.Name = "dgvGroup"
        Me.dgvGroup.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvGroup.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvGroup.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvGroup.ShowCellErrors = False
        Me.dgvGroup.ShowCellToolTips = False
        Me.dgvGroup.ShowEditingIcon = False
        Me.dgvGroup.ShowRowErrors = False
        Me.dgvGroup.Size = New System.Drawing.Size(745, 343)
        Me.dgvGroup.StandardTab = True
        Me.dgvGroup.TabIndex = 15
        Me.btnAllOn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAllOn1.Location = New System.Drawing.Point(4, 36)
        Me.btnAllOn1.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAllOn1.Name = "btnAllOn1"
        Me.btnAllOn1.Size = New System.Drawing.Size(30, 30)
        Me.btnAllOn1.TabIndex = 14
        Me.btnAllOn1.Text = "|"
        Me.btnAllOn1.UseVisualStyleBackColor = True
        Me.btnAllOff1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAllOff1.Location = New System.Drawing.Point(4, 4)
        Me.btnAllOff1.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAllOff1.Name = "btnAllOff1"
        Me.btnAllOff1.Size = New System.Drawing.Size(30, 30)
        Me.btnAllOff1.TabIndex = 13
        Me.btnAllOff1.Text = "0"
        Me.btnAllOff1.UseVisualStyleBackColor = True
        Me.btnSend2.Location = New System.Drawing.Point(801, 413)
        Me.btnSend2.Name = "btnSend2"
        Me.btnSend2.Size = New System.Drawing.Size(75, 23)
        Me.btnSend2.TabIndex = 11
        Me.btnSend2.Tag = "2"
        Me.btnSend2.Text = "&Start Prog"
        Me.btnSend2.UseVisualStyleBackColor = True
        Me.tpgGlobal.Controls.Add(Me.lblLastValue)
        Me.tpgGlobal.Controls.Add(Me.Label2)
        Me.tpgGlobal.Controls.Add(Me.Label1)
        Me.tpgGlobal.Controls.Add(Me.btnPowerOn)
        Me.tpgGlobal.Controls.Add(Me.btnM15)
        Me.tpgGlobal.Controls.Add(Me.txtPowerOn)
        Me.tpgGlobal.Controls.Add(Me.lblPowerOn)
        Me.tpgGlobal.Controls.Add(Me.btnM14)
        Me.tpgGlobal.Controls.Add(Me.btnM13)
        Me.tpgGlobal.Controls.Add(Me.btnM12)
        Me.tpgGlobal.Controls.Add(Me.btnM11)
        Me.tpgGlobal.Controls.Add(Me.btnM10)
        Me.tpgGlobal.Controls.Add(Me.btnM9)
        Me.tpgGlobal.Controls.Add(Me.btnM8)
        Me.tpgGlobal.Controls.Add(Me.btnM7)
        Me.tpgGlobal.Controls.Add(Me.btnM6)
        Me.tpgGlobal.Controls.Add(Me.btnM5)
        Me.tpgGlobal.Controls.Add(Me.btnM4)
        Me.tpgGlobal.Controls.Add(Me.btnM3)
        Me.tpgGlobal.Controls.Add(Me.btnM2)
        Me.tpgGlobal.Controls.Add(Me.btnM1)
        Me.tpgGlobal.Controls.Add(Me.btnM0)
        Me.tpgGlobal.Controls.Add(Me.btnRamp)
        Me.tpgGlobal.Controls.Add(Me.btnBusF)
        Me.tpgGlobal.Controls.Add(Me.btnMax)
        Me.tpgGlobal.Controls.Add(Me.btnMin)
        Me.tpgGlobal.Controls.Add(Me.grpDestination)
        Me.tpgGlobal.Controls.Add(Me.cmbRamp)
        Me.tpgGlobal.Controls.Add(Me.chkMax)
        Me.tpgGlobal.Controls.Add(Me.chkMin)
        Me.tpgGlobal.Controls.Add(Me.txtBusF)
        Me.tpgGlobal.Controls.Add(Me.txtMax)
        Me.tpgGlobal.Controls.Add(Me.lblRamp)
        Me.tpgGlobal.Controls.Add(Me.lblBusF)
        Me.tpgGlobal.Controls.Add(Me.txtMin)
        Me.tpgGlobal.Controls.Add(Me.lblMax)
        Me.tpgGlobal.Controls.Add(Me.lblMin)
        Me.tpgGlobal.Controls.Add(Me.btnMemory15)
        Me.tpgGlobal.Controls.Add(Me.btnMemory14)
        Me.tpgGlobal.Controls.Add(Me.btnMemory13)
        Me.tpgGlobal.Controls.Add(Me.btnMemory12)
        Me.tpgGlobal.Controls.Add(Me.btnMemory11)
        Me.tpgGlobal.Controls.Add(Me.btnMemory10)
        Me.tpgGlobal.Controls.Add(Me.btnMemory9)
        Me.tpgGlobal.Controls.Add(Me.btnMemory8)
        Me.tpgGlobal.Controls.Add(Me.btnMemory7)
        Me.tpgGlobal.Controls.Add(Me.btnMemory6)
        Me.tpgGlobal.Controls.Add(Me.btnMemory5)
        Me.tpgGlobal.Controls.Add(Me.btnMemory4)
        Me.tpgGlobal.Controls.Add(Me.btnMemory3)
        Me.tpgGlobal.Controls.Add(Me.btnMemory2)
        Me.tpgGlobal.Controls.Add(Me.btnMemory1)
        Me.tpgGlobal.Controls.Add(Me.btnMemory0)
        Me.tpgGlobal.Controls.Add(Me.btnPreset)
        Me.tpgGlobal.Controls.Add(Me.txtMemory15)
        Me.tpgGlobal.Controls.Add(Me.lblMemory15)
        Me.tpgGlobal.Controls.Add(Me.txtMemory14)
        Me.tpgGlobal.Controls.Add(Me.lblMemory14)
        Me.tpgGlobal.Controls.Add(Me.txtMemory13)
        Me.tpgGlobal.Controls.Add(Me.lblMemory13)
        Me.tpgGlobal.Controls.Add(Me.txtMemory12)
        Me.tpgGlobal.Controls.Add(Me.lblMemory12)
        Me.tpgGlobal.Controls.Add(Me.txtMemory11)
        Me.tpgGlobal.Controls.Add(Me.lblMemory11)
        Me.tpgGlobal.Controls.Add(Me.txtMemory10)
        Me.tpgGlobal.Controls.Add(Me.lblMemory10)
        Me.tpgGlobal.Controls.Add(Me.txtMemory9)
        Me.tpgGlobal.Controls.Add(Me.lblMemory9)
        Me.tpgGlobal.Controls.Add(Me.txtMemory8)
        Me.tpgGlobal.Controls.Add(Me.lblMemory8)
        Me.tpgGlobal.Controls.Add(Me.txtMemory7)
        Me.tpgGlobal.Controls.Add(Me.lblMemory7)
        Me.tpgGlobal.Controls.Add(Me.txtMemory6)
        Me.tpgGlobal.Controls.Add(Me.lblMemory6)
        Me.tpgGlobal.Controls.Add(Me.txtMemory5)
        Me.tpgGlobal.Controls.Add(Me.lblMemory5)
        Me.tpgGlobal.Controls.Add(Me.txtMemory4)
        Me.tpgGlobal.Controls.Add(Me.lblMemory4)
        Me.tpgGlobal.Controls.Add(Me.txtMemory3)
        Me.tpgGlobal.Controls.Add(Me.lblMemory3)
        Me.tpgGlobal.Controls.Add(Me.txtMemory2)
        Me.tpgGlobal.Controls.Add(Me.lblMemory2)
        Me.tpgGlobal.Controls.Add(Me.txtMemory1)
        Me.tpgGlobal.Controls.Add(Me.lblMemory1)
        Me.tpgGlobal.Controls.Add(Me.txtMemory0)
        Me.tpgGlobal.Controls.Add(Me.lblMemory0)
        Me.tpgGlobal.Controls.Add(Me.txtPreset)
        Me.tpgGlobal.Controls.Add(Me.lblPreset)
        Me.tpgGlobal.Location = New System.Drawing.Point(4, 22)
        Me.tpgGlobal.Name = "tpgGlobal"
        Me.tpgGlobal.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgGlobal.Size = New System.Drawing.Size(882, 442)
        Me.tpgGlobal.TabIndex = 3
        Me.tpgGlobal.Text = "Global Setting"
        Me.tpgGlobal.UseVisualStyleBackColor = True
        Me.lblLastValue.AutoSize = True
        Me.lblLastValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastValue.Location = New System.Drawing.Point(48, 313)
        Me.lblLastValue.Margin = New System.Windows.Forms.Padding(1)
        Me.lblLastValue.Name = "lblLastValue"
        Me.lblLastValue.Size = New System.Drawing.Size(105, 13)
        Me.lblLastValue.TabIndex = 172
        Me.lblLastValue.Text = "( * ) 101 = Last value"
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(133, 265)
        Me.Label2.Margin = New System.Windows.Forms.Padding(1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 24)
        Me.Label2.TabIndex = 171
        Me.Label2.Text = "*"
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(133, 175)
        Me.Label1.Margin = New System.Windows.Forms.Padding(1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 24)
        Me.Label1.TabIndex = 170
        Me.Label1.Text = "*"
        Me.btnPowerOn.Location = New System.Drawing.Point(197, 266)
        Me.btnPowerOn.Name = "btnPowerOn"
        Me.btnPowerOn.Size = New System.Drawing.Size(79, 23)
        Me.btnPowerOn.TabIndex = 102
        Me.btnPowerOn.Text = "Store"
        Me.btnPowerOn.UseVisualStyleBackColor = True
        Me.btnM15.Location = New System.Drawing.Point(484, 381)
        Me.btnM15.Name = "btnM15"
        Me.btnM15.Size = New System.Drawing.Size(79, 22)
        Me.btnM15.TabIndex = 169
        Me.btnM15.Tag = "15"
        Me.btnM15.Text = "Store"
        Me.btnM15.UseVisualStyleBackColor = True
        Me.txtPowerOn.Location = New System.Drawing.Point(91, 268)
        Me.txtPowerOn.Margin = New System.Windows.Forms.Padding(1)
        Me.txtPowerOn.Name = "txtPowerOn"
        Me.txtPowerOn.Size = New System.Drawing.Size(40, 20)
        Me.txtPowerOn.TabIndex = 101
        Me.txtPowerOn.Text = "100"
        Me.lblPowerOn.AutoSize = True
        Me.lblPowerOn.Location = New System.Drawing.Point(49, 271)
        Me.lblPowerOn.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPowerOn.Name = "lblPowerOn"
        Me.lblPowerOn.Size = New System.Drawing.Size(45, 13)
        Me.lblPowerOn.TabIndex = 100
        Me.lblPowerOn.Text = "Pwr On:"
        Me.btnM14.Location = New System.Drawing.Point(484, 359)
        Me.btnM14.Name = "btnM14"
        Me.btnM14.Size = New System.Drawing.Size(79, 22)
        Me.btnM14.TabIndex = 165
        Me.btnM14.Tag = "14"
        Me.btnM14.Text = "Store"
        Me.btnM14.UseVisualStyleBackColor = True
        Me.btnM13.Location = New System.Drawing.Point(484, 337)
        Me.btnM13.Name = "btnM13"
        Me.btnM13.Size = New System.Drawing.Size(79, 22)
        Me.btnM13.TabIndex = 161
        Me.btnM13.Tag = "13"
        Me.btnM13.Text = "Store"
        Me.btnM13.UseVisualStyleBackColor = True
        Me.btnM12.Location = New System.Drawing.Point(484, 315)
        Me.btnM12.Name = "btnM12"
        Me.btnM12.Size = New System.Drawing.Size(79, 22)
        Me.btnM12.TabIndex = 157
        Me.btnM12.Tag = "12"
        Me.btnM12.Text = "Store"
        Me.btnM12.UseVisualStyleBackColor = True
        Me.btnM11.Location = New System.Drawing.Point(484, 293)
        Me.btnM11.Name = "btnM11"
        Me.btnM11.Size = New System.Drawing.Size(79, 22)
        Me.btnM11.TabIndex = 153
        Me.btnM11.Tag = "11"
        Me.btnM11.Text = "Store"
        Me.btnM11.UseVisualStyleBackColor = True
        Me.btnM10.Location = New System.Drawing.Point(484, 271)
        Me.btnM10.Name = "btnM10"
        Me.btnM10.Size = New System.Drawing.Size(79, 22)
        Me.btnM10.TabIndex = 149
        Me.btnM10.Tag = "10"
        Me.btnM10.Text = "Store"
        Me.btnM10.UseVisualStyleBackColor = True
        Me.btnM9.Location = New System.Drawing.Point(484, 249)
        Me.btnM9.Name = "btnM9"
        Me.btnM9.Size = New System.Drawing.Size(79, 22)
        Me.btnM9.TabIndex = 145
        Me.btnM9.Tag = "9"
        Me.btnM9.Text = "Store"
        Me.btnM9.UseVisualStyleBackColor = True
        Me.btnM8.Location = New System.Drawing.Point(484, 227)
        Me.btnM8.Name = "btnM8"
        Me.btnM8.Size = New System.Drawing.Size(79, 22)
        Me.btnM8.TabIndex = 141
        Me.btnM8.Tag = "8"
        Me.btnM8.Text = "Store"
        Me.btnM8.UseVisualStyleBackColor = True
        Me.btnM7.Location = New System.Drawing.Point(484, 205)
        Me.btnM7.Name = "btnM7"
        Me.btnM7.Size = New System.Drawing.Size(79, 22)
        Me.btnM7.TabIndex = 137
        Me.btnM7.Tag = "7"
        Me.btnM7.Text = "Store"
        Me.btnM7.UseVisualStyleBackColor = True
        Me.btnM6.Location = New System.Drawing.Point(484, 183)
        Me.btnM6.Name = "btnM6"
        Me.btnM6.Size = New System.Drawing.Size(79, 22)
        Me.btnM6.TabIndex = 133
        Me.btnM6.Tag = "6"
        Me.btnM6.Text = "Store"
        Me.btnM6.UseVisualStyleBackColor = True
        Me.btnM5.Location = New System.Drawing.Point(484, 161)
        Me.btnM5.Name = "btnM5"
        Me.btnM5.Size = New System.Drawing.Size(79, 22)
        Me.btnM5.TabIndex = 129
        Me.btnM5.Tag = "5"
        Me.btnM5.Text = "Store"
        Me.btnM5.UseVisualStyleBackColor = True
        Me.btnM4.Location = New System.Drawing.Point(484, 139)
        Me.btnM4.Name = "btnM4"
        Me.btnM4.Size = New System.Drawing.Size(79, 22)
        Me.btnM4.TabIndex = 125
        Me.btnM4.Tag = "4"
        Me.btnM4.Text = "Store"
        Me.btnM4.UseVisualStyleBackColor = True
        Me.btnM3.Location = New System.Drawing.Point(484, 117)
        Me.btnM3.Name = "btnM3"
        Me.btnM3.Size = New System.Drawing.Size(79, 22)
        Me.btnM3.TabIndex = 121
        Me.btnM3.Tag = "3"
        Me.btnM3.Text = "Store"
        Me.btnM3.UseVisualStyleBackColor = True
        Me.btnM2.Location = New System.Drawing.Point(484, 95)
        Me.btnM2.Name = "btnM2"
        Me.btnM2.Size = New System.Drawing.Size(79, 22)
        Me.btnM2.TabIndex = 117
        Me.btnM2.Tag = "2"
        Me.btnM2.Text = "Store"
        Me.btnM2.UseVisualStyleBackColor = True
        Me.btnM1.Location = New System.Drawing.Point(484, 73)
        Me.btnM1.Name = "btnM1"
        Me.btnM1.Size = New System.Drawing.Size(79, 22)
        Me.btnM1.TabIndex = 113
        Me.btnM1.Tag = "1"
        Me.btnM1.Text = "Store"
        Me.btnM1.UseVisualStyleBackColor = True
        Me.btnM0.Location = New System.Drawing.Point(484, 51)
        Me.btnM0.Name = "btnM0"
        Me.btnM0.Size = New System.Drawing.Size(79, 22)
        Me.btnM0.TabIndex = 109
        Me.btnM0.Tag = "0"
        Me.btnM0.Text = "Store"
        Me.btnM0.UseVisualStyleBackColor = True
        Me.btnRamp.Location = New System.Drawing.Point(197, 217)
        Me.btnRamp.Name = "btnRamp"
        Me.btnRamp.Size = New System.Drawing.Size(79, 23)
        Me.btnRamp.TabIndex = 99
        Me.btnRamp.Text = "Store"
        Me.btnRamp.UseVisualStyleBackColor = True
        Me.btnBusF.Location = New System.Drawing.Point(197, 176)
        Me.btnBusF.Name = "btnBusF"
        Me.btnBusF.Size = New System.Drawing.Size(79, 23)
        Me.btnBusF.TabIndex = 96
        Me.btnBusF.Text = "Store"
        Me.btnBusF.UseVisualStyleBackColor = True
        Me.btnMax.Location = New System.Drawing.Point(197, 154)
        Me.btnMax.Name = "btnMax"
        Me.btnMax.Size = New System.Drawing.Size(79, 23)
        Me.btnMax.TabIndex = 93
        Me.btnMax.Text = "Store"
        Me.btnMax.UseVisualStyleBackColor = True
        Me.btnMin.Location = New System.Drawing.Point(197, 132)
        Me.btnMin.Name = "btnMin"
        Me.btnMin.Size = New System.Drawing.Size(79, 23)
        Me.btnMin.TabIndex = 89
        Me.btnMin.Text = "Store"
        Me.btnMin.UseVisualStyleBackColor = True
        Me.grpDestination.Controls.Add(Me.txtSingle)
        Me.grpDestination.Controls.Add(Me.txtGroup)
        Me.grpDestination.Controls.Add(Me.optSingle)
        Me.grpDestination.Controls.Add(Me.optGroup)
        Me.grpDestination.Controls.Add(Me.optBroadcast)
        Me.grpDestination.Location = New System.Drawing.Point(46, 13)
        Me.grpDestination.Name = "grpDestination"
        Me.grpDestination.Size = New System.Drawing.Size(239, 100)
        Me.grpDestination.TabIndex = 85
        Me.grpDestination.TabStop = False
        Me.grpDestination.Text = "Destination"
        Me.txtSingle.Location = New System.Drawing.Point(83, 64)
        Me.txtSingle.MaxLength = 2
        Me.txtSingle.Name = "txtSingle"
        Me.txtSingle.Size = New System.Drawing.Size(30, 20)
        Me.txtSingle.TabIndex = 4
        Me.txtSingle.Text = "1"
        Me.txtSingle.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtGroup.Location = New System.Drawing.Point(83, 41)
        Me.txtGroup.MaxLength = 2
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.Size = New System.Drawing.Size(30, 20)
        Me.txtGroup.TabIndex = 2
        Me.txtGroup.Text = "1"
        Me.txtGroup.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.optSingle.AutoSize = True
        Me.optSingle.Location = New System.Drawing.Point(6, 65)
        Me.optSingle.Name = "optSingle"
        Me.optSingle.Size = New System.Drawing.Size(54, 17)
        Me.optSingle.TabIndex = 3
        Me.optSingle.Text = "Single"
        Me.optSingle.UseVisualStyleBackColor = True
        Me.optGroup.AutoSize = True
        Me.optGroup.Location = New System.Drawing.Point(6, 42)
        Me.optGroup.Name = "optGroup"
        Me.optGroup.Size = New System.Drawing.Size(54, 17)
        Me.optGroup.TabIndex = 1
        Me.optGroup.Text = "Group"
        Me.optGroup.UseVisualStyleBackColor = True
        Me.optBroadcast.AutoSize = True
        Me.optBroadcast.Checked = True
        Me.optBroadcast.Location = New System.Drawing.Point(6, 19)
        Me.optBroadcast.Name = "optBroadcast"
        Me.optBroadcast.Size = New System.Drawing.Size(73, 17)
        Me.optBroadcast.TabIndex = 0
        Me.optBroadcast.TabStop = True
        Me.optBroadcast.Text = "Broadcast"
        Me.optBroadcast.UseVisualStyleBackColor = True
        Me.cmbRamp.FormattingEnabled = True
        Me.cmbRamp.Location = New System.Drawing.Point(91, 219)
        Me.cmbRamp.Name = "cmbRamp"
        Me.cmbRamp.Size = New System.Drawing.Size(98, 21)
        Me.cmbRamp.TabIndex = 98
        Me.cmbRamp.Text = "0 sec."
        Me.chkMax.AutoSize = True
        Me.chkMax.Checked = True
        Me.chkMax.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMax.Location = New System.Drawing.Point(135, 158)
        Me.chkMax.Name = "chkMax"
        Me.chkMax.Size = New System.Drawing.Size(54, 17)
        Me.chkMax.TabIndex = 92
        Me.chkMax.Text = "Rese&t"
        Me.chkMax.UseVisualStyleBackColor = True
        Me.chkMin.AutoSize = True
        Me.chkMin.Checked = True
        Me.chkMin.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMin.Location = New System.Drawing.Point(135, 136)
        Me.chkMin.Name = "chkMin"
        Me.chkMin.Size = New System.Drawing.Size(54, 17)
        Me.chkMin.TabIndex = 88
        Me.chkMin.Text = "Re&set"
        Me.chkMin.UseVisualStyleBackColor = True
        Me.txtBusF.Location = New System.Drawing.Point(91, 178)
        Me.txtBusF.Margin = New System.Windows.Forms.Padding(1)
        Me.txtBusF.Name = "txtBusF"
        Me.txtBusF.Size = New System.Drawing.Size(40, 20)
        Me.txtBusF.TabIndex = 95
        Me.txtBusF.Text = "100"
        Me.txtMax.Location = New System.Drawing.Point(91, 156)
        Me.txtMax.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMax.Name = "txtMax"
        Me.txtMax.Size = New System.Drawing.Size(40, 20)
        Me.txtMax.TabIndex = 91
        Me.txtMax.Text = "100"
        Me.lblRamp.AutoSize = True
        Me.lblRamp.Location = New System.Drawing.Point(49, 222)
        Me.lblRamp.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRamp.Name = "lblRamp"
        Me.lblRamp.Size = New System.Drawing.Size(38, 13)
        Me.lblRamp.TabIndex = 97
        Me.lblRamp.Text = "Ramp:"
        Me.lblBusF.AutoSize = True
        Me.lblBusF.Location = New System.Drawing.Point(49, 181)
        Me.lblBusF.Margin = New System.Windows.Forms.Padding(1)
        Me.lblBusF.Name = "lblBusF"
        Me.lblBusF.Size = New System.Drawing.Size(44, 13)
        Me.lblBusF.TabIndex = 94
        Me.lblBusF.Text = "BUS F.:"
        Me.txtMin.Location = New System.Drawing.Point(91, 134)
        Me.txtMin.Margin = New System.Windows.Forms.Padding(1)
        Me.txtMin.Name = "txtMin"
        Me.txtMin.Size = New System.Drawing.Size(40, 20)
        Me.txtMin.TabIndex = 87
        Me.txtMin.Text = "1"
        Me.lblMax.AutoSize = True
        Me.lblMax.Location = New System.Drawing.Point(49, 159)
        Me.lblMax.Margin = New System.Windows.Forms.Padding(1)
        Me.lblMax.Name = "lblMax"
        Me.lblMax.Size = New System.Drawing.Size(33, 13)
        Me.lblMax.TabIndex = 90
        Me.lblMax.Text = "MAX:"
        Me.lblMin.AutoSize = True
        Me.lblMin.Location = New System.Drawing.Point(49, 137)
        Me.lblMin.Margin = New System.Windows.Forms.Padding(1)
        Me.lblMin.Name = "lblMin"
        Me.lblMin.Size = New System.Drawing.Size(30, 13)
        Me.lblMin.TabIndex = 86
        Me.lblMin.Text = "MIN:"
        Me.btnMemory15.Location = New System.Drawing.Point(458, 381)
        Me.btnMemory15.Margin = New System.Windows.Forms.Padding(1)
        Me.btnMemory15.Name = "btnMemory15"
        Me.btnMemory15.Size = New System.Drawing.Size(22, 22)
        Me.btnMemory15.TabIndex = 168
        Me.btnMemory15.Tag = "15"
        Me.btnMemory15.UseVisualStyleBackColor = True
        Me.btnMemory14.Location = New System.Drawing.Point(458, 359)
        Me.btnMemory14.Margin = New System.Windows.Forms.Padding(1)
        Me.btnMemory14.Name = "btnMemory14"
        Me.btnMemory14.Size = New System.Drawing.Size(22, 22)
        Me.btnMemory14.TabIndex = 164
        Me.btnMemory14.Tag = "14"
        Me.btnMemory14.UseVisualStyleBackColor = True
        Me.btnMemory13.Location = New System.Drawing.Point(458, 337)
        Me.btnMemory13.Margin = New System.Windows.Forms.Padding(1)
        Me.btnMemory13.Name = "btnMemory13"
        Me.btnMemory13.Size = New System.Drawing.Size(22, 22)
        Me.btnMemory13.TabIndex = 160
        Me.btnMemory13.Tag = "13"
        Me.btnMemory13.UseVisualStyleBackColor = True
        Me.btnMemory12.Location = New System.Drawing.Point(458, 315)
        Me.btnMemory12.Margin = New System.Windows.Forms.Padding(1)
        Me.btnMemory12.Name = "btnMemory12"
        Me.btnMemory12.Size = New System.Drawing.Size(22, 22)
        Me.btnMemory12.TabIndex = 156
        Me.btnMemory12.Tag = "12"
        Me.btnMemory12.UseVisualStyleBackColor = True
        Me.btnMemory11.Location = New System.Drawing.Point(458, 293)
        Me.btnMemory11.Margin = New System.Windows.Forms.Padding(1)
        Me.btnMemory11.Name = "btnMemory11"
        Me.btnMemory11.Size = New System.Drawing.Size(22, 22)
        Me.btnMemory11.TabIndex = 152
        Me.btnMemory11.Tag = "11"
        Me.btnMemory11.UseVisualStyleBackColor = True
        Me.btnMemory10.Location = New System.Drawing.Point(458, 271)
        Me.btnMemory10.Margin = New System.Windows.Forms.Padding(1)
        Me.btnMemory10.Name = "btnMemory10"
        Me.btnMemory10.Size = New System.Drawing.Size(22, 22)
        Me.btnMemory10.TabIndex = 148
        Me.btnMemory10.Tag = "10"
        Me.btnMemory10.UseVisualStyleBackColor = True
        Me.btnMemory9.Location = New System.Drawing.Point(458, 249)
        Me.btnMemory9.Margin = New System.Windows.Forms.Padding(1)
        Me.btnMemory9.Name = "btnMemory9"
    End Sub

End Class
