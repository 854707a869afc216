Partial Class frmDFDALI64Cfg
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()

        'txtOldAdd3
        '
        Me.txtOldAdd3.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd3.TabIndex = 11
        Me.txtOldAdd3.Tag = "3"
        Me.txtOldAdd3.Text = "4"
        Me.txtOldAdd3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOff3
        '
        Me.btnOff3.Location = New System.Drawing.Point(53, 96)
        Me.btnOff3.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff3.Name = "btnOff3"
        Me.btnOff3.Size = New System.Drawing.Size(22, 22)
        Me.btnOff3.TabIndex = 0
        Me.btnOff3.Tag = "3"
        Me.btnOff3.Text = "0"
        Me.btnOff3.UseVisualStyleBackColor = True
        '
        'lblRemap3
        '
        Me.lblRemap3.AutoSize = True
        Me.lblRemap3.Location = New System.Drawing.Point(127, 101)
        Me.lblRemap3.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap3.Name = "lblRemap3"
        Me.lblRemap3.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap3.TabIndex = 2
        Me.lblRemap3.Text = "----->"
        '
        'chkMap3
        '
        Me.chkMap3.AutoSize = True
        Me.chkMap3.Location = New System.Drawing.Point(185, 101)
        Me.chkMap3.Name = "chkMap3"
        Me.chkMap3.Size = New System.Drawing.Size(15, 14)
        Me.chkMap3.TabIndex = 4
        Me.chkMap3.Tag = "3"
        Me.chkMap3.UseVisualStyleBackColor = True
        '
        'txtNewAdd3
        '
        Me.txtNewAdd3.Location = New System.Drawing.Point(157, 97)
        Me.txtNewAdd3.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd3.MaxLength = 2
        Me.txtNewAdd3.Name = "txtNewAdd3"
        Me.txtNewAdd3.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd3.TabIndex = 3
        Me.txtNewAdd3.Tag = "3"
        Me.txtNewAdd3.Text = "4"
        Me.txtNewAdd3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOn3
        '
        Me.btnOn3.Location = New System.Drawing.Point(77, 96)
        Me.btnOn3.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn3.Name = "btnOn3"
        Me.btnOn3.Size = New System.Drawing.Size(22, 22)
        Me.btnOn3.TabIndex = 1
        Me.btnOn3.Tag = "3"
        Me.btnOn3.Text = "|"
        Me.btnOn3.UseVisualStyleBackColor = True
        '
        'txtOldAdd2
        '
        Me.txtOldAdd2.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd2.Location = New System.Drawing.Point(101, 73)
        Me.txtOldAdd2.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd2.MaxLength = 2
        Me.txtOldAdd2.Name = "txtOldAdd2"
        Me.txtOldAdd2.ReadOnly = True
        Me.txtOldAdd2.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd2.TabIndex = 11
        Me.txtOldAdd2.Tag = "2"
        Me.txtOldAdd2.Text = "3"
        Me.txtOldAdd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOff2
        '
        Me.btnOff2.Location = New System.Drawing.Point(53, 72)
        Me.btnOff2.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff2.Name = "btnOff2"
        Me.btnOff2.Size = New System.Drawing.Size(22, 22)
        Me.btnOff2.TabIndex = 0
        Me.btnOff2.Tag = "2"
        Me.btnOff2.Text = "0"
        Me.btnOff2.UseVisualStyleBackColor = True
        '
        'chkMap2
        '
        Me.chkMap2.AutoSize = True
        Me.chkMap2.Location = New System.Drawing.Point(185, 77)
        Me.chkMap2.Name = "chkMap2"
        Me.chkMap2.Size = New System.Drawing.Size(15, 14)
        Me.chkMap2.TabIndex = 4
        Me.chkMap2.Tag = "2"
        Me.chkMap2.UseVisualStyleBackColor = True
        '
        'btnOn2
        '
        Me.btnOn2.Location = New System.Drawing.Point(77, 72)
        Me.btnOn2.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn2.Name = "btnOn2"
        Me.btnOn2.Size = New System.Drawing.Size(22, 22)
        Me.btnOn2.TabIndex = 1
        Me.btnOn2.Tag = "2"
        Me.btnOn2.Text = "|"
        Me.btnOn2.UseVisualStyleBackColor = True
        '
        'txtNewAdd2
        '
        Me.txtNewAdd2.Location = New System.Drawing.Point(157, 73)
        Me.txtNewAdd2.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd2.MaxLength = 2
        Me.txtNewAdd2.Name = "txtNewAdd2"
        Me.txtNewAdd2.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd2.TabIndex = 3
        Me.txtNewAdd2.Tag = "2"
        Me.txtNewAdd2.Text = "3"
        Me.txtNewAdd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRemap2
        '
        Me.lblRemap2.AutoSize = True
        Me.lblRemap2.Location = New System.Drawing.Point(127, 77)
        Me.lblRemap2.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap2.Name = "lblRemap2"
        Me.lblRemap2.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap2.TabIndex = 2
        Me.lblRemap2.Text = "----->"
        '
        'txtOldAdd1
        '
        Me.txtOldAdd1.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd1.Location = New System.Drawing.Point(101, 49)
        Me.txtOldAdd1.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd1.MaxLength = 2
        Me.txtOldAdd1.Name = "txtOldAdd1"
        Me.txtOldAdd1.ReadOnly = True
        Me.txtOldAdd1.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd1.TabIndex = 11
        Me.txtOldAdd1.Tag = "1"
        Me.txtOldAdd1.Text = "2"
        Me.txtOldAdd1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOff1
        '
        Me.btnOff1.Location = New System.Drawing.Point(53, 48)
        Me.btnOff1.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff1.Name = "btnOff1"
        Me.btnOff1.Size = New System.Drawing.Size(22, 22)
        Me.btnOff1.TabIndex = 0
        Me.btnOff1.Tag = "1"
        Me.btnOff1.Text = "0"
        Me.btnOff1.UseVisualStyleBackColor = True
        '
        'btnOn1
        '
        Me.btnOn1.Location = New System.Drawing.Point(77, 48)
        Me.btnOn1.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn1.Name = "btnOn1"
        Me.btnOn1.Size = New System.Drawing.Size(22, 22)
        Me.btnOn1.TabIndex = 1
        Me.btnOn1.Tag = "1"
        Me.btnOn1.Text = "|"
        Me.btnOn1.UseVisualStyleBackColor = True
        '
        'lblRemap1
        '
        Me.lblRemap1.AutoSize = True
        Me.lblRemap1.Location = New System.Drawing.Point(127, 53)
        Me.lblRemap1.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap1.Name = "lblRemap1"
        Me.lblRemap1.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap1.TabIndex = 2
        Me.lblRemap1.Text = "----->"
        '
        'txtNewAdd1
        '
        Me.txtNewAdd1.Location = New System.Drawing.Point(157, 49)
        Me.txtNewAdd1.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd1.MaxLength = 2
        Me.txtNewAdd1.Name = "txtNewAdd1"
        Me.txtNewAdd1.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd1.TabIndex = 3
        Me.txtNewAdd1.Tag = "1"
        Me.txtNewAdd1.Text = "2"
        Me.txtNewAdd1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkMap1
        '
        Me.chkMap1.AutoSize = True
        Me.chkMap1.Location = New System.Drawing.Point(185, 53)
        Me.chkMap1.Name = "chkMap1"
        Me.chkMap1.Size = New System.Drawing.Size(15, 14)
        Me.chkMap1.TabIndex = 4
        Me.chkMap1.Tag = "1"
        Me.chkMap1.UseVisualStyleBackColor = True
        '
        'txtOldAdd0
        '
        Me.txtOldAdd0.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd0.Location = New System.Drawing.Point(101, 25)
        Me.txtOldAdd0.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd0.MaxLength = 2
        Me.txtOldAdd0.Name = "txtOldAdd0"
        Me.txtOldAdd0.ReadOnly = True
        Me.txtOldAdd0.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd0.TabIndex = 11
        Me.txtOldAdd0.Tag = "0"
        Me.txtOldAdd0.Text = "1"
        Me.txtOldAdd0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnSend1
        '
        Me.btnSend1.Location = New System.Drawing.Point(801, 413)
        Me.btnSend1.Name = "btnSend1"
        Me.btnSend1.Size = New System.Drawing.Size(75, 23)
        Me.btnSend1.TabIndex = 10
        Me.btnSend1.Tag = "1"
        Me.btnSend1.Text = "&Start"
        Me.btnSend1.UseVisualStyleBackColor = True
        '
        'btnReset
        '
        Me.btnReset.Location = New System.Drawing.Point(518, 413)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(75, 23)
        Me.btnReset.TabIndex = 9
        Me.btnReset.Text = "&Reset"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'btnSelect
        '
        Me.btnSelect.Location = New System.Drawing.Point(437, 413)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(75, 23)
        Me.btnSelect.TabIndex = 8
        Me.btnSelect.Text = "S&elect"
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'btnDeSelect
        '
        Me.btnDeSelect.Location = New System.Drawing.Point(356, 413)
        Me.btnDeSelect.Name = "btnDeSelect"
        Me.btnDeSelect.Size = New System.Drawing.Size(75, 23)
        Me.btnDeSelect.TabIndex = 7
        Me.btnDeSelect.Text = "&Deselect"
        Me.btnDeSelect.UseVisualStyleBackColor = True
        '
        'chkMap0
        '
        Me.chkMap0.AutoSize = True
        Me.chkMap0.Location = New System.Drawing.Point(185, 29)
        Me.chkMap0.Name = "chkMap0"
        Me.chkMap0.Size = New System.Drawing.Size(15, 14)
        Me.chkMap0.TabIndex = 4
        Me.chkMap0.Tag = "0"
        Me.chkMap0.UseVisualStyleBackColor = True
        '
        'txtNewAdd0
        '
        Me.txtNewAdd0.Location = New System.Drawing.Point(157, 25)
        Me.txtNewAdd0.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd0.MaxLength = 2
        Me.txtNewAdd0.Name = "txtNewAdd0"
        Me.txtNewAdd0.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd0.TabIndex = 3
        Me.txtNewAdd0.Tag = "0"
        Me.txtNewAdd0.Text = "1"
        Me.txtNewAdd0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRemap0
        '
        Me.lblRemap0.AutoSize = True
        Me.lblRemap0.Location = New System.Drawing.Point(127, 29)
        Me.lblRemap0.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap0.Name = "lblRemap0"
        Me.lblRemap0.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap0.TabIndex = 2
        Me.lblRemap0.Text = "----->"
        '
        'btnOn0
        '
        Me.btnOn0.Location = New System.Drawing.Point(77, 24)
        Me.btnOn0.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn0.Name = "btnOn0"
        Me.btnOn0.Size = New System.Drawing.Size(22, 22)
        Me.btnOn0.TabIndex = 1
        Me.btnOn0.Tag = "0"
        Me.btnOn0.Text = "|"
        Me.btnOn0.UseVisualStyleBackColor = True
        '
        'btnOff0
        '
        Me.btnOff0.Location = New System.Drawing.Point(53, 24)
        Me.btnOff0.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff0.Name = "btnOff0"
        Me.btnOff0.Size = New System.Drawing.Size(22, 22)
        Me.btnOff0.TabIndex = 0
        Me.btnOff0.Tag = "0"
        Me.btnOff0.Text = "0"
        Me.btnOff0.UseVisualStyleBackColor = True
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 3)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.linMap})
        Me.ShapeContainer2.Size = New System.Drawing.Size(876, 436)
        Me.ShapeContainer2.TabIndex = 5
        Me.ShapeContainer2.TabStop = False
        '
        'linMap
        '
        Me.linMap.Name = "linMap"
        Me.linMap.X1 = 441
        Me.linMap.X2 = 441
        Me.linMap.Y1 = 33
        Me.linMap.Y2 = 400
        '
        'tpgGroups
        '
        Me.tpgGroups.Controls.Add(Me.btnSend3)
        Me.tpgGroups.Controls.Add(Me.btnMemorize)
        Me.tpgGroups.Controls.Add(Me.btn3364)
        Me.tpgGroups.Controls.Add(Me.btn132)
        Me.tpgGroups.Controls.Add(Me.lblGroups)
        Me.tpgGroups.Controls.Add(Me.lblBallast)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn15)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff15)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn14)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff14)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn13)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff13)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn12)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff12)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn11)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff11)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn10)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff10)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn9)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff9)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn8)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff8)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn7)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff7)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn6)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff6)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn5)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff5)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn4)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff4)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn3)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff3)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn2)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff2)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn1)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff1)
        Me.tpgGroups.Controls.Add(Me.btnGrpOn0)
        Me.tpgGroups.Controls.Add(Me.btnGrpOff0)
        Me.tpgGroups.Controls.Add(Me.btnOn63g)
        Me.tpgGroups.Controls.Add(Me.btnOn62g)
        Me.tpgGroups.Controls.Add(Me.btnOn61g)
        Me.tpgGroups.Controls.Add(Me.btnOn60g)
        Me.tpgGroups.Controls.Add(Me.btnOn59g)
        Me.tpgGroups.Controls.Add(Me.btnOn58g)
        Me.tpgGroups.Controls.Add(Me.btnOn57g)
        Me.tpgGroups.Controls.Add(Me.btnOn56g)
        Me.tpgGroups.Controls.Add(Me.btnOn55g)
        Me.tpgGroups.Controls.Add(Me.btnOn54g)
        Me.tpgGroups.Controls.Add(Me.btnOn53g)
        Me.tpgGroups.Controls.Add(Me.btnOn52g)
        Me.tpgGroups.Controls.Add(Me.btnOn51g)
        Me.tpgGroups.Controls.Add(Me.btnOn50g)
        Me.tpgGroups.Controls.Add(Me.btnOn49g)
        Me.tpgGroups.Controls.Add(Me.btnOn48g)
        Me.tpgGroups.Controls.Add(Me.btnOn47g)
        Me.tpgGroups.Controls.Add(Me.btnOn46g)
        Me.tpgGroups.Controls.Add(Me.btnOn45g)
        Me.tpgGroups.Controls.Add(Me.btnOn44g)
        Me.tpgGroups.Controls.Add(Me.btnOn43g)
        Me.tpgGroups.Controls.Add(Me.btnOn42g)
        Me.tpgGroups.Controls.Add(Me.btnOn41g)
        Me.tpgGroups.Controls.Add(Me.btnOn40g)
        Me.tpgGroups.Controls.Add(Me.btnOn39g)
        Me.tpgGroups.Controls.Add(Me.btnOn38g)
        Me.tpgGroups.Controls.Add(Me.btnOn37g)
        Me.tpgGroups.Controls.Add(Me.btnOn36g)
        Me.tpgGroups.Controls.Add(Me.btnOn35g)
        Me.tpgGroups.Controls.Add(Me.btnOn34g)
        Me.tpgGroups.Controls.Add(Me.btnOn33g)
        Me.tpgGroups.Controls.Add(Me.btnOn32g)
        Me.tpgGroups.Controls.Add(Me.btnOff63g)
        Me.tpgGroups.Controls.Add(Me.btnOff62g)
        Me.tpgGroups.Controls.Add(Me.btnOff61g)
        Me.tpgGroups.Controls.Add(Me.btnOff60g)
        Me.tpgGroups.Controls.Add(Me.btnOff59g)
        Me.tpgGroups.Controls.Add(Me.btnOff58g)
        Me.tpgGroups.Controls.Add(Me.btnOff57g)
        Me.tpgGroups.Controls.Add(Me.btnOff56g)
        Me.tpgGroups.Controls.Add(Me.btnOff55g)
        Me.tpgGroups.Controls.Add(Me.btnOff54g)
        Me.tpgGroups.Controls.Add(Me.btnOff53g)
        Me.tpgGroups.Controls.Add(Me.btnOff52g)
        Me.tpgGroups.Controls.Add(Me.btnOff51g)
        Me.tpgGroups.Controls.Add(Me.btnOff50g)
        Me.tpgGroups.Controls.Add(Me.btnOff49g)
        Me.tpgGroups.Controls.Add(Me.btnOff48g)
        Me.tpgGroups.Controls.Add(Me.btnOff47g)
        Me.tpgGroups.Controls.Add(Me.btnOff46g)
        Me.tpgGroups.Controls.Add(Me.btnOff45g)
        Me.tpgGroups.Controls.Add(Me.btnOff44g)
        Me.tpgGroups.Controls.Add(Me.btnOff43g)
        Me.tpgGroups.Controls.Add(Me.btnOff42g)
        Me.tpgGroups.Controls.Add(Me.btnOff41g)
        Me.tpgGroups.Controls.Add(Me.btnOff40g)
        Me.tpgGroups.Controls.Add(Me.btnOff39g)
        Me.tpgGroups.Controls.Add(Me.btnOff38g)
        Me.tpgGroups.Controls.Add(Me.btnOff37g)
        Me.tpgGroups.Controls.Add(Me.btnOff36g)
        Me.tpgGroups.Controls.Add(Me.btnOff35g)
        Me.tpgGroups.Controls.Add(Me.btnOff34g)
        Me.tpgGroups.Controls.Add(Me.btnOff33g)
        Me.tpgGroups.Controls.Add(Me.btnOff32g)
        Me.tpgGroups.Controls.Add(Me.btnSave)
        Me.tpgGroups.Controls.Add(Me.btnLoad)
        Me.tpgGroups.Controls.Add(Me.btnDeSelectGrp)
        Me.tpgGroups.Controls.Add(Me.dgvGroup)
        Me.tpgGroups.Controls.Add(Me.btnAllOn1)
        Me.tpgGroups.Controls.Add(Me.btnAllOff1)
        Me.tpgGroups.Controls.Add(Me.btnSend2)
        Me.tpgGroups.Location = New System.Drawing.Point(4, 22)
        Me.tpgGroups.Name = "tpgGroups"
        Me.tpgGroups.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgGroups.Size = New System.Drawing.Size(882, 442)
        Me.tpgGroups.TabIndex = 2
        Me.tpgGroups.Text = "Groups"
        Me.tpgGroups.UseVisualStyleBackColor = True
        '
        'btnSend3
        '
        Me.btnSend3.Location = New System.Drawing.Point(14, 413)
        Me.btnSend3.Name = "btnSend3"
        Me.btnSend3.Size = New System.Drawing.Size(75, 23)
        Me.btnSend3.TabIndex = 28
        Me.btnSend3.Tag = "3"
        Me.btnSend3.Text = "&Start Read"
        Me.btnSend3.UseVisualStyleBackColor = True
        '
        'btnMemorize
        '
        Me.btnMemorize.Location = New System.Drawing.Point(271, 413)
        Me.btnMemorize.Name = "btnMemorize"
        Me.btnMemorize.Size = New System.Drawing.Size(75, 23)
        Me.btnMemorize.TabIndex = 27
        Me.btnMemorize.Text = "&Memo"
        Me.btnMemorize.UseVisualStyleBackColor = True
        Me.btnMemorize.Visible = False
        '
        'btn3364
        '
        Me.btn3364.Location = New System.Drawing.Point(691, 413)
        Me.btn3364.Name = "btn3364"
        Me.btn3364.Size = New System.Drawing.Size(75, 23)
        Me.btn3364.TabIndex = 26
        Me.btn3364.Text = "33 - 64"
        Me.btn3364.UseVisualStyleBackColor = True
        '
        'btn132
        '
        Me.btn132.Location = New System.Drawing.Point(610, 413)
        Me.btn132.Name = "btn132"
        Me.btn132.Size = New System.Drawing.Size(75, 23)
        Me.btn132.TabIndex = 25
        Me.btn132.Text = "1 - 32"
        Me.btn132.UseVisualStyleBackColor = True
        '
        'lblGroups
        '
        Me.lblGroups.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroups.Location = New System.Drawing.Point(10, 171)
        Me.lblGroups.Name = "lblGroups"
        Me.lblGroups.Size = New System.Drawing.Size(20, 141)
        Me.lblGroups.TabIndex = 22
        Me.lblGroups.Text = "Groups"
        '
        'lblBallast
        '
        Me.lblBallast.AutoSize = True
        Me.lblBallast.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBallast.Location = New System.Drawing.Point(57, 19)
        Me.lblBallast.Name = "lblBallast"
        Me.lblBallast.Size = New System.Drawing.Size(64, 20)
        Me.lblBallast.TabIndex = 21
        Me.lblBallast.Text = "Ballast"
        '
        'btnGrpOn15
        '
        Me.btnGrpOn15.Location = New System.Drawing.Point(61, 378)
        Me.btnGrpOn15.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn15.Name = "btnGrpOn15"
        Me.btnGrpOn15.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn15.TabIndex = 20
        Me.btnGrpOn15.Tag = "15"
        Me.btnGrpOn15.Text = "|"
        Me.btnGrpOn15.UseVisualStyleBackColor = True
        '
        'btnGrpOff15
        '
        Me.btnGrpOff15.Location = New System.Drawing.Point(41, 378)
        Me.btnGrpOff15.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff15.Name = "btnGrpOff15"
        Me.btnGrpOff15.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff15.TabIndex = 19
        Me.btnGrpOff15.Tag = "15"
        Me.btnGrpOff15.Text = "0"
        Me.btnGrpOff15.UseVisualStyleBackColor = True
        '
        'btnGrpOn14
        '
        Me.btnGrpOn14.Location = New System.Drawing.Point(61, 358)
        Me.btnGrpOn14.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn14.Name = "btnGrpOn14"
        Me.btnGrpOn14.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn14.TabIndex = 20
        Me.btnGrpOn14.Tag = "14"
        Me.btnGrpOn14.Text = "|"
        Me.btnGrpOn14.UseVisualStyleBackColor = True
        '
        'btnGrpOff14
        '
        Me.btnGrpOff14.Location = New System.Drawing.Point(41, 358)
        Me.btnGrpOff14.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff14.Name = "btnGrpOff14"
        Me.btnGrpOff14.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff14.TabIndex = 19
        Me.btnGrpOff14.Tag = "14"
        Me.btnGrpOff14.Text = "0"
        Me.btnGrpOff14.UseVisualStyleBackColor = True
        '
        'btnGrpOn13
        '
        Me.btnGrpOn13.Location = New System.Drawing.Point(61, 338)
        Me.btnGrpOn13.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn13.Name = "btnGrpOn13"
        Me.btnGrpOn13.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn13.TabIndex = 20
        Me.btnGrpOn13.Tag = "13"
        Me.btnGrpOn13.Text = "|"
        Me.btnGrpOn13.UseVisualStyleBackColor = True
        '
        'btnGrpOff13
        '
        Me.btnGrpOff13.Location = New System.Drawing.Point(41, 338)
        Me.btnGrpOff13.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff13.Name = "btnGrpOff13"
        Me.btnGrpOff13.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff13.TabIndex = 19
        Me.btnGrpOff13.Tag = "13"
        Me.btnGrpOff13.Text = "0"
        Me.btnGrpOff13.UseVisualStyleBackColor = True
        '
        'btnGrpOn12
        '
        Me.btnGrpOn12.Location = New System.Drawing.Point(61, 318)
        Me.btnGrpOn12.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn12.Name = "btnGrpOn12"
        Me.btnGrpOn12.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn12.TabIndex = 20
        Me.btnGrpOn12.Tag = "12"
        Me.btnGrpOn12.Text = "|"
        Me.btnGrpOn12.UseVisualStyleBackColor = True
        '
        'btnGrpOff12
        '
        Me.btnGrpOff12.Location = New System.Drawing.Point(41, 318)
        Me.btnGrpOff12.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff12.Name = "btnGrpOff12"
        Me.btnGrpOff12.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff12.TabIndex = 19
        Me.btnGrpOff12.Tag = "12"
        Me.btnGrpOff12.Text = "0"
        Me.btnGrpOff12.UseVisualStyleBackColor = True
        '
        'btnGrpOn11
        '
        Me.btnGrpOn11.Location = New System.Drawing.Point(61, 298)
        Me.btnGrpOn11.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn11.Name = "btnGrpOn11"
        Me.btnGrpOn11.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn11.TabIndex = 20
        Me.btnGrpOn11.Tag = "11"
        Me.btnGrpOn11.Text = "|"
        Me.btnGrpOn11.UseVisualStyleBackColor = True
        '
        'btnGrpOff11
        '
        Me.btnGrpOff11.Location = New System.Drawing.Point(41, 298)
        Me.btnGrpOff11.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff11.Name = "btnGrpOff11"
        Me.btnGrpOff11.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff11.TabIndex = 19
        Me.btnGrpOff11.Tag = "11"
        Me.btnGrpOff11.Text = "0"
        Me.btnGrpOff11.UseVisualStyleBackColor = True
        '
        'btnGrpOn10
        '
        Me.btnGrpOn10.Location = New System.Drawing.Point(61, 278)
        Me.btnGrpOn10.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn10.Name = "btnGrpOn10"
        Me.btnGrpOn10.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn10.TabIndex = 20
        Me.btnGrpOn10.Tag = "10"
        Me.btnGrpOn10.Text = "|"
        Me.btnGrpOn10.UseVisualStyleBackColor = True
        '
        'btnGrpOff10
        '
        Me.btnGrpOff10.Location = New System.Drawing.Point(41, 278)
        Me.btnGrpOff10.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff10.Name = "btnGrpOff10"
        Me.btnGrpOff10.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff10.TabIndex = 19
        Me.btnGrpOff10.Tag = "10"
        Me.btnGrpOff10.Text = "0"
        Me.btnGrpOff10.UseVisualStyleBackColor = True
        '
        'btnGrpOn9
        '
        Me.btnGrpOn9.Location = New System.Drawing.Point(61, 258)
        Me.btnGrpOn9.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn9.Name = "btnGrpOn9"
        Me.btnGrpOn9.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn9.TabIndex = 20
        Me.btnGrpOn9.Tag = "9"
        Me.btnGrpOn9.Text = "|"
        Me.btnGrpOn9.UseVisualStyleBackColor = True
        '
        'btnGrpOff9
        '
        Me.btnGrpOff9.Location = New System.Drawing.Point(41, 258)
        Me.btnGrpOff9.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff9.Name = "btnGrpOff9"
        Me.btnGrpOff9.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff9.TabIndex = 19
        Me.btnGrpOff9.Tag = "9"
        Me.btnGrpOff9.Text = "0"
        Me.btnGrpOff9.UseVisualStyleBackColor = True
        '
        'btnGrpOn8
        '
        Me.btnGrpOn8.Location = New System.Drawing.Point(61, 238)
        Me.btnGrpOn8.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn8.Name = "btnGrpOn8"
        Me.btnGrpOn8.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn8.TabIndex = 20
        Me.btnGrpOn8.Tag = "8"
        Me.btnGrpOn8.Text = "|"
        Me.btnGrpOn8.UseVisualStyleBackColor = True
        '
        'btnGrpOff8
        '
        Me.btnGrpOff8.Location = New System.Drawing.Point(41, 238)
        Me.btnGrpOff8.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff8.Name = "btnGrpOff8"
        Me.btnGrpOff8.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff8.TabIndex = 19
        Me.btnGrpOff8.Tag = "8"
        Me.btnGrpOff8.Text = "0"
        Me.btnGrpOff8.UseVisualStyleBackColor = True
        '
        'btnGrpOn7
        '
        Me.btnGrpOn7.Location = New System.Drawing.Point(61, 218)
        Me.btnGrpOn7.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn7.Name = "btnGrpOn7"
        Me.btnGrpOn7.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn7.TabIndex = 20
        Me.btnGrpOn7.Tag = "7"
        Me.btnGrpOn7.Text = "|"
        Me.btnGrpOn7.UseVisualStyleBackColor = True
        '
        'btnGrpOff7
        '
        Me.btnGrpOff7.Location = New System.Drawing.Point(41, 218)
        Me.btnGrpOff7.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff7.Name = "btnGrpOff7"
        Me.btnGrpOff7.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff7.TabIndex = 19
        Me.btnGrpOff7.Tag = "7"
        Me.btnGrpOff7.Text = "0"
        Me.btnGrpOff7.UseVisualStyleBackColor = True
        '
        'btnGrpOn6
        '
        Me.btnGrpOn6.Location = New System.Drawing.Point(61, 198)
        Me.btnGrpOn6.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn6.Name = "btnGrpOn6"
        Me.btnGrpOn6.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn6.TabIndex = 20
        Me.btnGrpOn6.Tag = "6"
        Me.btnGrpOn6.Text = "|"
        Me.btnGrpOn6.UseVisualStyleBackColor = True
        '
        'btnGrpOff6
        '
        Me.btnGrpOff6.Location = New System.Drawing.Point(41, 198)
        Me.btnGrpOff6.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff6.Name = "btnGrpOff6"
        Me.btnGrpOff6.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff6.TabIndex = 19
        Me.btnGrpOff6.Tag = "6"
        Me.btnGrpOff6.Text = "0"
        Me.btnGrpOff6.UseVisualStyleBackColor = True
        '
        'btnGrpOn5
        '
        Me.btnGrpOn5.Location = New System.Drawing.Point(61, 178)
        Me.btnGrpOn5.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn5.Name = "btnGrpOn5"
        Me.btnGrpOn5.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn5.TabIndex = 20
        Me.btnGrpOn5.Tag = "5"
        Me.btnGrpOn5.Text = "|"
        Me.btnGrpOn5.UseVisualStyleBackColor = True
        '
        'btnGrpOff5
        '
        Me.btnGrpOff5.Location = New System.Drawing.Point(41, 178)
        Me.btnGrpOff5.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff5.Name = "btnGrpOff5"
        Me.btnGrpOff5.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff5.TabIndex = 19
        Me.btnGrpOff5.Tag = "5"
        Me.btnGrpOff5.Text = "0"
        Me.btnGrpOff5.UseVisualStyleBackColor = True
        '
        'btnGrpOn4
        '
        Me.btnGrpOn4.Location = New System.Drawing.Point(61, 158)
        Me.btnGrpOn4.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn4.Name = "btnGrpOn4"
        Me.btnGrpOn4.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn4.TabIndex = 20
        Me.btnGrpOn4.Tag = "4"
        Me.btnGrpOn4.Text = "|"
        Me.btnGrpOn4.UseVisualStyleBackColor = True
        '
        'btnGrpOff4
        '
        Me.btnGrpOff4.Location = New System.Drawing.Point(41, 158)
        Me.btnGrpOff4.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff4.Name = "btnGrpOff4"
        Me.btnGrpOff4.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff4.TabIndex = 19
        Me.btnGrpOff4.Tag = "4"
        Me.btnGrpOff4.Text = "0"
        Me.btnGrpOff4.UseVisualStyleBackColor = True
        '
        'btnGrpOn3
        '
        Me.btnGrpOn3.Location = New System.Drawing.Point(61, 138)
        Me.btnGrpOn3.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn3.Name = "btnGrpOn3"
        Me.btnGrpOn3.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn3.TabIndex = 20
        Me.btnGrpOn3.Tag = "3"
        Me.btnGrpOn3.Text = "|"
        Me.btnGrpOn3.UseVisualStyleBackColor = True
        '
        'btnGrpOff3
        '
        Me.btnGrpOff3.Location = New System.Drawing.Point(41, 138)
        Me.btnGrpOff3.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff3.Name = "btnGrpOff3"
        Me.btnGrpOff3.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff3.TabIndex = 19
        Me.btnGrpOff3.Tag = "3"
        Me.btnGrpOff3.Text = "0"
        Me.btnGrpOff3.UseVisualStyleBackColor = True
        '
        'btnGrpOn2
        '
        Me.btnGrpOn2.Location = New System.Drawing.Point(61, 118)
        Me.btnGrpOn2.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn2.Name = "btnGrpOn2"
        Me.btnGrpOn2.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn2.TabIndex = 20
        Me.btnGrpOn2.Tag = "2"
        Me.btnGrpOn2.Text = "|"
        Me.btnGrpOn2.UseVisualStyleBackColor = True
        '
        'btnGrpOff2
        '
        Me.btnGrpOff2.Location = New System.Drawing.Point(41, 118)
        Me.btnGrpOff2.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff2.Name = "btnGrpOff2"
        Me.btnGrpOff2.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff2.TabIndex = 19
        Me.btnGrpOff2.Tag = "2"
        Me.btnGrpOff2.Text = "0"
        Me.btnGrpOff2.UseVisualStyleBackColor = True
        '
        'btnGrpOn1
        '
        Me.btnGrpOn1.Location = New System.Drawing.Point(61, 98)
        Me.btnGrpOn1.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn1.Name = "btnGrpOn1"
        Me.btnGrpOn1.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn1.TabIndex = 20
        Me.btnGrpOn1.Tag = "1"
        Me.btnGrpOn1.Text = "|"
        Me.btnGrpOn1.UseVisualStyleBackColor = True
        '
        'btnGrpOff1
        '
        Me.btnGrpOff1.Location = New System.Drawing.Point(41, 98)
        Me.btnGrpOff1.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff1.Name = "btnGrpOff1"
        Me.btnGrpOff1.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff1.TabIndex = 19
        Me.btnGrpOff1.Tag = "1"
        Me.btnGrpOff1.Text = "0"
        Me.btnGrpOff1.UseVisualStyleBackColor = True
        '
        'btnGrpOn0
        '
        Me.btnGrpOn0.Location = New System.Drawing.Point(61, 78)
        Me.btnGrpOn0.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOn0.Name = "btnGrpOn0"
        Me.btnGrpOn0.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOn0.TabIndex = 20
        Me.btnGrpOn0.Tag = "0"
        Me.btnGrpOn0.Text = "|"
        Me.btnGrpOn0.UseVisualStyleBackColor = True
        '
        'btnGrpOff0
        '
        Me.btnGrpOff0.Location = New System.Drawing.Point(41, 78)
        Me.btnGrpOff0.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGrpOff0.Name = "btnGrpOff0"
        Me.btnGrpOff0.Size = New System.Drawing.Size(20, 20)
        Me.btnGrpOff0.TabIndex = 19
        Me.btnGrpOff0.Tag = "0"
        Me.btnGrpOff0.Text = "0"
        Me.btnGrpOff0.UseVisualStyleBackColor = True
        '
        'btnOn63g
        '
        Me.btnOn63g.Location = New System.Drawing.Point(808, 30)
        Me.btnOn63g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn63g.Name = "btnOn63g"
        Me.btnOn63g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn63g.TabIndex = 18
        Me.btnOn63g.Tag = "63"
        Me.btnOn63g.Text = "|"
        Me.btnOn63g.UseVisualStyleBackColor = True
        '
        'btnOn62g
        '
        Me.btnOn62g.Location = New System.Drawing.Point(786, 30)
        Me.btnOn62g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn62g.Name = "btnOn62g"
        Me.btnOn62g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn62g.TabIndex = 18
        Me.btnOn62g.Tag = "62"
        Me.btnOn62g.Text = "|"
        Me.btnOn62g.UseVisualStyleBackColor = True
        '
        'btnOn61g
        '
        Me.btnOn61g.Location = New System.Drawing.Point(764, 30)
        Me.btnOn61g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn61g.Name = "btnOn61g"
        Me.btnOn61g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn61g.TabIndex = 18
        Me.btnOn61g.Tag = "61"
        Me.btnOn61g.Text = "|"
        Me.btnOn61g.UseVisualStyleBackColor = True
        '
        'btnOn60g
        '
        Me.btnOn60g.Location = New System.Drawing.Point(742, 30)
        Me.btnOn60g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn60g.Name = "btnOn60g"
        Me.btnOn60g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn60g.TabIndex = 18
        Me.btnOn60g.Tag = "60"
        Me.btnOn60g.Text = "|"
        Me.btnOn60g.UseVisualStyleBackColor = True
        '
        'btnOn59g
        '
        Me.btnOn59g.Location = New System.Drawing.Point(720, 30)
        Me.btnOn59g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn59g.Name = "btnOn59g"
        Me.btnOn59g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn59g.TabIndex = 18
        Me.btnOn59g.Tag = "59"
        Me.btnOn59g.Text = "|"
        Me.btnOn59g.UseVisualStyleBackColor = True
        '
        'btnOn58g
        '
        Me.btnOn58g.Location = New System.Drawing.Point(698, 30)
        Me.btnOn58g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn58g.Name = "btnOn58g"
        Me.btnOn58g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn58g.TabIndex = 18
        Me.btnOn58g.Tag = "58"
        Me.btnOn58g.Text = "|"
        Me.btnOn58g.UseVisualStyleBackColor = True
        '
        'btnOn57g
        '
        Me.btnOn57g.Location = New System.Drawing.Point(676, 30)
        Me.btnOn57g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn57g.Name = "btnOn57g"
        Me.btnOn57g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn57g.TabIndex = 18
        Me.btnOn57g.Tag = "57"
        Me.btnOn57g.Text = "|"
        Me.btnOn57g.UseVisualStyleBackColor = True
        '
        'btnOn56g
        '
        Me.btnOn56g.Location = New System.Drawing.Point(654, 30)
        Me.btnOn56g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn56g.Name = "btnOn56g"
        Me.btnOn56g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn56g.TabIndex = 18
        Me.btnOn56g.Tag = "56"
        Me.btnOn56g.Text = "|"
        Me.btnOn56g.UseVisualStyleBackColor = True
        '
        'btnOn55g
        '
        Me.btnOn55g.Location = New System.Drawing.Point(632, 30)
        Me.btnOn55g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn55g.Name = "btnOn55g"
        Me.btnOn55g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn55g.TabIndex = 18
        Me.btnOn55g.Tag = "55"
        Me.btnOn55g.Text = "|"
        Me.btnOn55g.UseVisualStyleBackColor = True
        '
        'btnOn54g
        '
        Me.btnOn54g.Location = New System.Drawing.Point(610, 30)
        Me.btnOn54g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn54g.Name = "btnOn54g"
        Me.btnOn54g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn54g.TabIndex = 18
        Me.btnOn54g.Tag = "54"
        Me.btnOn54g.Text = "|"
        Me.btnOn54g.UseVisualStyleBackColor = True
        '
        'btnOn53g
        '
        Me.btnOn53g.Location = New System.Drawing.Point(588, 30)
        Me.btnOn53g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn53g.Name = "btnOn53g"
        Me.btnOn53g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn53g.TabIndex = 18
        Me.btnOn53g.Tag = "53"
        Me.btnOn53g.Text = "|"
        Me.btnOn53g.UseVisualStyleBackColor = True
        '
        'btnOn52g
        '
        Me.btnOn52g.Location = New System.Drawing.Point(566, 30)
        Me.btnOn52g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn52g.Name = "btnOn52g"
        Me.btnOn52g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn52g.TabIndex = 18
        Me.btnOn52g.Tag = "52"
        Me.btnOn52g.Text = "|"
        Me.btnOn52g.UseVisualStyleBackColor = True
        '
        'btnOn51g
        '
        Me.btnOn51g.Location = New System.Drawing.Point(544, 30)
        Me.btnOn51g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn51g.Name = "btnOn51g"
        Me.btnOn51g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn51g.TabIndex = 18
        Me.btnOn51g.Tag = "51"
        Me.btnOn51g.Text = "|"
        Me.btnOn51g.UseVisualStyleBackColor = True
        '
        'btnOn50g
        '
        Me.btnOn50g.Location = New System.Drawing.Point(522, 30)
        Me.btnOn50g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn50g.Name = "btnOn50g"
        Me.btnOn50g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn50g.TabIndex = 18
        Me.btnOn50g.Tag = "50"
        Me.btnOn50g.Text = "|"
        Me.btnOn50g.UseVisualStyleBackColor = True
        '
        'btnOn49g
        '
        Me.btnOn49g.Location = New System.Drawing.Point(500, 30)
        Me.btnOn49g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn49g.Name = "btnOn49g"
        Me.btnOn49g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn49g.TabIndex = 18
        Me.btnOn49g.Tag = "49"
        Me.btnOn49g.Text = "|"
        Me.btnOn49g.UseVisualStyleBackColor = True
        '
        'btnOn48g
        '
        Me.btnOn48g.Location = New System.Drawing.Point(478, 30)
        Me.btnOn48g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn48g.Name = "btnOn48g"
        Me.btnOn48g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn48g.TabIndex = 18
        Me.btnOn48g.Tag = "48"
        Me.btnOn48g.Text = "|"
        Me.btnOn48g.UseVisualStyleBackColor = True
        '
        'btnOn47g
        '
        Me.btnOn47g.Location = New System.Drawing.Point(456, 30)
        Me.btnOn47g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn47g.Name = "btnOn47g"
        Me.btnOn47g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn47g.TabIndex = 18
        Me.btnOn47g.Tag = "47"
        Me.btnOn47g.Text = "|"
        Me.btnOn47g.UseVisualStyleBackColor = True
        '
        'btnOn46g
        '
        Me.btnOn46g.Location = New System.Drawing.Point(434, 30)
        Me.btnOn46g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn46g.Name = "btnOn46g"
        Me.btnOn46g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn46g.TabIndex = 18
        Me.btnOn46g.Tag = "46"
        Me.btnOn46g.Text = "|"
        Me.btnOn46g.UseVisualStyleBackColor = True
        '
        'btnOn45g
        '
        Me.btnOn45g.Location = New System.Drawing.Point(412, 30)
        Me.btnOn45g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn45g.Name = "btnOn45g"
        Me.btnOn45g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn45g.TabIndex = 18
        Me.btnOn45g.Tag = "45"
        Me.btnOn45g.Text = "|"
        Me.btnOn45g.UseVisualStyleBackColor = True
        '
        'btnOn44g
        '
        Me.btnOn44g.Location = New System.Drawing.Point(390, 30)
        Me.btnOn44g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn44g.Name = "btnOn44g"
        Me.btnOn44g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn44g.TabIndex = 18
        Me.btnOn44g.Tag = "44"
        Me.btnOn44g.Text = "|"
        Me.btnOn44g.UseVisualStyleBackColor = True
        '
        'btnOn43g
        '
        Me.btnOn43g.Location = New System.Drawing.Point(368, 30)
        Me.btnOn43g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn43g.Name = "btnOn43g"
        Me.btnOn43g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn43g.TabIndex = 18
        Me.btnOn43g.Tag = "43"
        Me.btnOn43g.Text = "|"
        Me.btnOn43g.UseVisualStyleBackColor = True
        '
        'btnOn42g
        '
        Me.btnOn42g.Location = New System.Drawing.Point(346, 30)
        Me.btnOn42g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn42g.Name = "btnOn42g"
        Me.btnOn42g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn42g.TabIndex = 18
        Me.btnOn42g.Tag = "42"
        Me.btnOn42g.Text = "|"
        Me.btnOn42g.UseVisualStyleBackColor = True
        '
        'btnOn41g
        '
        Me.btnOn41g.Location = New System.Drawing.Point(324, 30)
        Me.btnOn41g.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOn41g.Name = "btnOn41g"
        Me.btnOn41g.Size = New System.Drawing.Size(22, 22)
        Me.btnOn41g.TabIndex = 18
        Me.btnOn41g.Tag = "41"
        Me.btnOn41g.Text = "|"
        Me.btnOn41g.UseVisualStyleBackColor = True
        '
        'btnOn40g
        '
        Me.btnOn40g.Location = New System.Drawing.Point(302, 30)
    End Sub

End Class
