Partial Class frmDFDALI64Cfg
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        Me.tpgMapping.Controls.Add(Me.txtOldAdd36)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd57)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd38)
        Me.tpgMapping.Controls.Add(Me.btnOff50)
        Me.tpgMapping.Controls.Add(Me.chkMap36)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd50)
        Me.tpgMapping.Controls.Add(Me.btnOn39)
        Me.tpgMapping.Controls.Add(Me.lblRemap57)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd36)
        Me.tpgMapping.Controls.Add(Me.btnOn51)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd39)
        Me.tpgMapping.Controls.Add(Me.btnOn63)
        Me.tpgMapping.Controls.Add(Me.lblRemap36)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd51)
        Me.tpgMapping.Controls.Add(Me.chkMap39)
        Me.tpgMapping.Controls.Add(Me.btnOn57)
        Me.tpgMapping.Controls.Add(Me.btnOn36)
        Me.tpgMapping.Controls.Add(Me.chkMap51)
        Me.tpgMapping.Controls.Add(Me.lblRemap39)
        Me.tpgMapping.Controls.Add(Me.chkMap60)
        Me.tpgMapping.Controls.Add(Me.btnOff36)
        Me.tpgMapping.Controls.Add(Me.lblRemap51)
        Me.tpgMapping.Controls.Add(Me.btnOff39)
        Me.tpgMapping.Controls.Add(Me.btnOff57)
        Me.tpgMapping.Controls.Add(Me.btnOn38)
        Me.tpgMapping.Controls.Add(Me.btnOff51)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd39)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd62)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd43)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd51)
        Me.tpgMapping.Controls.Add(Me.btnOff43)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd57)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd45)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd53)
        Me.tpgMapping.Controls.Add(Me.lblRemap43)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd60)
        Me.tpgMapping.Controls.Add(Me.btnOff45)
        Me.tpgMapping.Controls.Add(Me.btnOff53)
        Me.tpgMapping.Controls.Add(Me.chkMap43)
        Me.tpgMapping.Controls.Add(Me.lblRemap58)
        Me.tpgMapping.Controls.Add(Me.lblRemap46)
        Me.tpgMapping.Controls.Add(Me.lblRemap54)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd43)
        Me.tpgMapping.Controls.Add(Me.btnOff62)
        Me.tpgMapping.Controls.Add(Me.btnOn43)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd46)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd58)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd42)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd54)
        Me.tpgMapping.Controls.Add(Me.lblRemap45)
        Me.tpgMapping.Controls.Add(Me.chkMap61)
        Me.tpgMapping.Controls.Add(Me.btnOff42)
        Me.tpgMapping.Controls.Add(Me.lblRemap53)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd45)
        Me.tpgMapping.Controls.Add(Me.btnOn58)
        Me.tpgMapping.Controls.Add(Me.chkMap42)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd53)
        Me.tpgMapping.Controls.Add(Me.chkMap46)
        Me.tpgMapping.Controls.Add(Me.chkMap62)
        Me.tpgMapping.Controls.Add(Me.btnOn42)
        Me.tpgMapping.Controls.Add(Me.chkMap54)
        Me.tpgMapping.Controls.Add(Me.chkMap45)
        Me.tpgMapping.Controls.Add(Me.chkMap58)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd42)
        Me.tpgMapping.Controls.Add(Me.chkMap53)
        Me.tpgMapping.Controls.Add(Me.btnOff46)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd61)
        Me.tpgMapping.Controls.Add(Me.lblRemap42)
        Me.tpgMapping.Controls.Add(Me.btnOff54)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd44)
        Me.tpgMapping.Controls.Add(Me.btnOff58)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd41)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd52)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd46)
        Me.tpgMapping.Controls.Add(Me.lblRemap61)
        Me.tpgMapping.Controls.Add(Me.btnOff41)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd54)
        Me.tpgMapping.Controls.Add(Me.chkMap44)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd58)
        Me.tpgMapping.Controls.Add(Me.btnOn41)
        Me.tpgMapping.Controls.Add(Me.chkMap52)
        Me.tpgMapping.Controls.Add(Me.btnOn47)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd62)
        Me.tpgMapping.Controls.Add(Me.lblRemap41)
        Me.tpgMapping.Controls.Add(Me.btnOn55)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd44)
        Me.tpgMapping.Controls.Add(Me.btnOn59)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd41)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd52)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd47)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd59)
        Me.tpgMapping.Controls.Add(Me.chkMap41)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd55)
        Me.tpgMapping.Controls.Add(Me.lblRemap44)
        Me.tpgMapping.Controls.Add(Me.lblRemap62)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd40)
        Me.tpgMapping.Controls.Add(Me.lblRemap52)
        Me.tpgMapping.Controls.Add(Me.chkMap47)
        Me.tpgMapping.Controls.Add(Me.chkMap59)
        Me.tpgMapping.Controls.Add(Me.chkMap40)
        Me.tpgMapping.Controls.Add(Me.chkMap55)
        Me.tpgMapping.Controls.Add(Me.btnOn44)
        Me.tpgMapping.Controls.Add(Me.btnOff61)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd40)
        Me.tpgMapping.Controls.Add(Me.btnOn52)
        Me.tpgMapping.Controls.Add(Me.lblRemap47)
        Me.tpgMapping.Controls.Add(Me.lblRemap59)
        Me.tpgMapping.Controls.Add(Me.lblRemap40)
        Me.tpgMapping.Controls.Add(Me.lblRemap55)
        Me.tpgMapping.Controls.Add(Me.btnOff44)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd61)
        Me.tpgMapping.Controls.Add(Me.btnOn40)
        Me.tpgMapping.Controls.Add(Me.btnOff52)
        Me.tpgMapping.Controls.Add(Me.btnOff47)
        Me.tpgMapping.Controls.Add(Me.btnOff59)
        Me.tpgMapping.Controls.Add(Me.btnOff40)
        Me.tpgMapping.Controls.Add(Me.btnOff55)
        Me.tpgMapping.Controls.Add(Me.btnOn46)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd59)
        Me.tpgMapping.Controls.Add(Me.btnOn45)
        Me.tpgMapping.Controls.Add(Me.btnOn54)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd47)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd55)
        Me.tpgMapping.Controls.Add(Me.btnAllOn0)
        Me.tpgMapping.Controls.Add(Me.btnAllOff0)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd31)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd28)
        Me.tpgMapping.Controls.Add(Me.btnOn29)
        Me.tpgMapping.Controls.Add(Me.btnOff16)
        Me.tpgMapping.Controls.Add(Me.btnOn30)
        Me.tpgMapping.Controls.Add(Me.btnOn16)
        Me.tpgMapping.Controls.Add(Me.btnOff24)
        Me.tpgMapping.Controls.Add(Me.lblRemap16)
        Me.tpgMapping.Controls.Add(Me.btnOff31)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd16)
        Me.tpgMapping.Controls.Add(Me.btnOn24)
        Me.tpgMapping.Controls.Add(Me.chkMap16)
        Me.tpgMapping.Controls.Add(Me.btnOff28)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd16)
        Me.tpgMapping.Controls.Add(Me.lblRemap24)
        Me.tpgMapping.Controls.Add(Me.chkMap17)
        Me.tpgMapping.Controls.Add(Me.lblRemap31)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd17)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd24)
        Me.tpgMapping.Controls.Add(Me.lblRemap17)
        Me.tpgMapping.Controls.Add(Me.btnOn28)
        Me.tpgMapping.Controls.Add(Me.btnOn17)
        Me.tpgMapping.Controls.Add(Me.chkMap24)
        Me.tpgMapping.Controls.Add(Me.btnOff17)
        Me.tpgMapping.Controls.Add(Me.chkMap31)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd17)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd24)
        Me.tpgMapping.Controls.Add(Me.lblRemap18)
        Me.tpgMapping.Controls.Add(Me.lblRemap28)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd18)
        Me.tpgMapping.Controls.Add(Me.chkMap25)
        Me.tpgMapping.Controls.Add(Me.btnOn18)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd31)
        Me.tpgMapping.Controls.Add(Me.chkMap18)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd25)
        Me.tpgMapping.Controls.Add(Me.btnOff18)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd18)
        Me.tpgMapping.Controls.Add(Me.lblRemap25)
        Me.tpgMapping.Controls.Add(Me.btnOn19)
        Me.tpgMapping.Controls.Add(Me.btnOn31)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd19)
        Me.tpgMapping.Controls.Add(Me.btnOn25)
        Me.tpgMapping.Controls.Add(Me.chkMap19)
        Me.tpgMapping.Controls.Add(Me.chkMap28)
        Me.tpgMapping.Controls.Add(Me.lblRemap19)
        Me.tpgMapping.Controls.Add(Me.btnOff25)
        Me.tpgMapping.Controls.Add(Me.btnOff19)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd30)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd19)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd25)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd21)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd28)
        Me.tpgMapping.Controls.Add(Me.btnOff21)
        Me.tpgMapping.Controls.Add(Me.lblRemap26)
        Me.tpgMapping.Controls.Add(Me.lblRemap22)
        Me.tpgMapping.Controls.Add(Me.btnOff30)
        Me.tpgMapping.Controls.Add(Me.btnOn21)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd26)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd22)
        Me.tpgMapping.Controls.Add(Me.chkMap29)
        Me.tpgMapping.Controls.Add(Me.lblRemap21)
        Me.tpgMapping.Controls.Add(Me.btnOn26)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd21)
        Me.tpgMapping.Controls.Add(Me.chkMap30)
        Me.tpgMapping.Controls.Add(Me.chkMap22)
        Me.tpgMapping.Controls.Add(Me.chkMap26)
        Me.tpgMapping.Controls.Add(Me.chkMap21)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd29)
        Me.tpgMapping.Controls.Add(Me.btnOff22)
        Me.tpgMapping.Controls.Add(Me.btnOff26)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd20)
        Me.tpgMapping.Controls.Add(Me.lblRemap29)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd22)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd26)
        Me.tpgMapping.Controls.Add(Me.chkMap20)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd30)
        Me.tpgMapping.Controls.Add(Me.btnOn23)
        Me.tpgMapping.Controls.Add(Me.btnOn27)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd20)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd27)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd23)
        Me.tpgMapping.Controls.Add(Me.lblRemap30)
        Me.tpgMapping.Controls.Add(Me.lblRemap20)
        Me.tpgMapping.Controls.Add(Me.chkMap27)
        Me.tpgMapping.Controls.Add(Me.chkMap23)
        Me.tpgMapping.Controls.Add(Me.btnOff29)
        Me.tpgMapping.Controls.Add(Me.btnOn20)
        Me.tpgMapping.Controls.Add(Me.lblRemap27)
        Me.tpgMapping.Controls.Add(Me.lblRemap23)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd29)
        Me.tpgMapping.Controls.Add(Me.btnOff20)
        Me.tpgMapping.Controls.Add(Me.btnOff27)
        Me.tpgMapping.Controls.Add(Me.btnOff23)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd27)
        Me.tpgMapping.Controls.Add(Me.btnOn22)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd23)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd15)
        Me.tpgMapping.Controls.Add(Me.btnOn13)
        Me.tpgMapping.Controls.Add(Me.btnOn14)
        Me.tpgMapping.Controls.Add(Me.btnOff8)
        Me.tpgMapping.Controls.Add(Me.btnOff15)
        Me.tpgMapping.Controls.Add(Me.btnOn8)
        Me.tpgMapping.Controls.Add(Me.btnOff12)
        Me.tpgMapping.Controls.Add(Me.lblRemap8)
        Me.tpgMapping.Controls.Add(Me.lblRemap15)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd8)
        Me.tpgMapping.Controls.Add(Me.btnOn12)
        Me.tpgMapping.Controls.Add(Me.chkMap8)
        Me.tpgMapping.Controls.Add(Me.chkMap15)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd8)
        Me.tpgMapping.Controls.Add(Me.lblRemap12)
        Me.tpgMapping.Controls.Add(Me.chkMap9)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd15)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd9)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd12)
        Me.tpgMapping.Controls.Add(Me.lblRemap9)
        Me.tpgMapping.Controls.Add(Me.btnOn15)
        Me.tpgMapping.Controls.Add(Me.btnOn9)
        Me.tpgMapping.Controls.Add(Me.chkMap12)
        Me.tpgMapping.Controls.Add(Me.btnOff9)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd14)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd9)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd12)
        Me.tpgMapping.Controls.Add(Me.lblRemap10)
        Me.tpgMapping.Controls.Add(Me.btnOff14)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd10)
        Me.tpgMapping.Controls.Add(Me.chkMap13)
        Me.tpgMapping.Controls.Add(Me.btnOn10)
        Me.tpgMapping.Controls.Add(Me.chkMap14)
        Me.tpgMapping.Controls.Add(Me.chkMap10)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd13)
        Me.tpgMapping.Controls.Add(Me.btnOff10)
        Me.tpgMapping.Controls.Add(Me.lblRemap13)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd10)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd14)
        Me.tpgMapping.Controls.Add(Me.btnOn11)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd11)
        Me.tpgMapping.Controls.Add(Me.lblRemap14)
        Me.tpgMapping.Controls.Add(Me.chkMap11)
        Me.tpgMapping.Controls.Add(Me.btnOff13)
        Me.tpgMapping.Controls.Add(Me.lblRemap11)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd13)
        Me.tpgMapping.Controls.Add(Me.btnOff11)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd11)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd7)
        Me.tpgMapping.Controls.Add(Me.btnOn6)
        Me.tpgMapping.Controls.Add(Me.btnOff7)
        Me.tpgMapping.Controls.Add(Me.btnOff4)
        Me.tpgMapping.Controls.Add(Me.lblRemap7)
        Me.tpgMapping.Controls.Add(Me.btnOn4)
        Me.tpgMapping.Controls.Add(Me.chkMap7)
        Me.tpgMapping.Controls.Add(Me.lblRemap4)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd7)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd4)
        Me.tpgMapping.Controls.Add(Me.btnOn7)
        Me.tpgMapping.Controls.Add(Me.chkMap4)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd6)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd4)
        Me.tpgMapping.Controls.Add(Me.btnOff6)
        Me.tpgMapping.Controls.Add(Me.chkMap5)
        Me.tpgMapping.Controls.Add(Me.chkMap6)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd5)
        Me.tpgMapping.Controls.Add(Me.lblRemap5)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd6)
        Me.tpgMapping.Controls.Add(Me.btnOn5)
        Me.tpgMapping.Controls.Add(Me.lblRemap6)
        Me.tpgMapping.Controls.Add(Me.btnOff5)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd5)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd3)
        Me.tpgMapping.Controls.Add(Me.btnOff3)
        Me.tpgMapping.Controls.Add(Me.lblRemap3)
        Me.tpgMapping.Controls.Add(Me.chkMap3)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd3)
        Me.tpgMapping.Controls.Add(Me.btnOn3)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd2)
        Me.tpgMapping.Controls.Add(Me.btnOff2)
        Me.tpgMapping.Controls.Add(Me.chkMap2)
        Me.tpgMapping.Controls.Add(Me.btnOn2)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd2)
        Me.tpgMapping.Controls.Add(Me.lblRemap2)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd1)
        Me.tpgMapping.Controls.Add(Me.btnOff1)
        Me.tpgMapping.Controls.Add(Me.btnOn1)
        Me.tpgMapping.Controls.Add(Me.lblRemap1)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd1)
        Me.tpgMapping.Controls.Add(Me.chkMap1)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd0)
        Me.tpgMapping.Controls.Add(Me.btnSend1)
        Me.tpgMapping.Controls.Add(Me.btnReset)
        Me.tpgMapping.Controls.Add(Me.btnSelect)
        Me.tpgMapping.Controls.Add(Me.btnDeSelect)
        Me.tpgMapping.Controls.Add(Me.chkMap0)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd0)
        Me.tpgMapping.Controls.Add(Me.lblRemap0)
        Me.tpgMapping.Controls.Add(Me.btnOn0)
        Me.tpgMapping.Controls.Add(Me.btnOff0)
        Me.tpgMapping.Controls.Add(Me.ShapeContainer2)
        Me.tpgMapping.Location = New System.Drawing.Point(4, 22)
        Me.tpgMapping.Name = "tpgMapping"
        Me.tpgMapping.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgMapping.Size = New System.Drawing.Size(882, 442)
        Me.tpgMapping.TabIndex = 1
        Me.tpgMapping.Text = "Mapping"
        Me.tpgMapping.UseVisualStyleBackColor = True
        '
        'btnOn53
        '
        Me.btnOn53.Location = New System.Drawing.Point(714, 144)
        Me.btnOn53.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn53.Name = "btnOn53"
        Me.btnOn53.Size = New System.Drawing.Size(22, 22)
        Me.btnOn53.TabIndex = 566
        Me.btnOn53.Tag = "53"
        Me.btnOn53.Text = "|"
        Me.btnOn53.UseVisualStyleBackColor = True
        '
        'btnOff32
        '
        Me.btnOff32.Location = New System.Drawing.Point(491, 24)
        Me.btnOff32.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff32.Name = "btnOff32"
        Me.btnOff32.Size = New System.Drawing.Size(22, 22)
        Me.btnOff32.TabIndex = 452
        Me.btnOff32.Tag = "32"
        Me.btnOff32.Text = "0"
        Me.btnOff32.UseVisualStyleBackColor = True
        '
        'txtOldAdd63
        '
        Me.txtOldAdd63.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd63.Location = New System.Drawing.Point(738, 385)
        Me.txtOldAdd63.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd63.MaxLength = 2
        Me.txtOldAdd63.Name = "txtOldAdd63"
        Me.txtOldAdd63.ReadOnly = True
        Me.txtOldAdd63.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd63.TabIndex = 444
        Me.txtOldAdd63.Tag = "63"
        Me.txtOldAdd63.Text = "64"
        Me.txtOldAdd63.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOn32
        '
        Me.btnOn32.Location = New System.Drawing.Point(515, 24)
        Me.btnOn32.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn32.Name = "btnOn32"
        Me.btnOn32.Size = New System.Drawing.Size(22, 22)
        Me.btnOn32.TabIndex = 453
        Me.btnOn32.Tag = "32"
        Me.btnOn32.Text = "|"
        Me.btnOn32.UseVisualStyleBackColor = True
        '
        'txtNewAdd60
        '
        Me.txtNewAdd60.Location = New System.Drawing.Point(794, 313)
        Me.txtNewAdd60.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd60.MaxLength = 2
        Me.txtNewAdd60.Name = "txtNewAdd60"
        Me.txtNewAdd60.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd60.TabIndex = 434
        Me.txtNewAdd60.Tag = "60"
        Me.txtNewAdd60.Text = "61"
        Me.txtNewAdd60.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRemap32
        '
        Me.lblRemap32.AutoSize = True
        Me.lblRemap32.Location = New System.Drawing.Point(565, 29)
        Me.lblRemap32.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap32.Name = "lblRemap32"
        Me.lblRemap32.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap32.TabIndex = 480
        Me.lblRemap32.Text = "----->"
        '
        'btnOn61
        '
        Me.btnOn61.Location = New System.Drawing.Point(714, 336)
        Me.btnOn61.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn61.Name = "btnOn61"
        Me.btnOn61.Size = New System.Drawing.Size(22, 22)
        Me.btnOn61.TabIndex = 437
        Me.btnOn61.Tag = "61"
        Me.btnOn61.Text = "|"
        Me.btnOn61.UseVisualStyleBackColor = True
        '
        'txtNewAdd32
        '
        Me.txtNewAdd32.Location = New System.Drawing.Point(595, 25)
        Me.txtNewAdd32.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd32.MaxLength = 2
        Me.txtNewAdd32.Name = "txtNewAdd32"
        Me.txtNewAdd32.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd32.TabIndex = 454
        Me.txtNewAdd32.Tag = "32"
        Me.txtNewAdd32.Text = "33"
        Me.txtNewAdd32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOff48
        '
        Me.btnOff48.Location = New System.Drawing.Point(690, 24)
        Me.btnOff48.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff48.Name = "btnOff48"
        Me.btnOff48.Size = New System.Drawing.Size(22, 22)
        Me.btnOff48.TabIndex = 540
        Me.btnOff48.Tag = "48"
        Me.btnOff48.Text = "0"
        Me.btnOff48.UseVisualStyleBackColor = True
        '
        'chkMap32
        '
        Me.chkMap32.AutoSize = True
        Me.chkMap32.Location = New System.Drawing.Point(623, 29)
        Me.chkMap32.Name = "chkMap32"
        Me.chkMap32.Size = New System.Drawing.Size(15, 14)
        Me.chkMap32.TabIndex = 455
        Me.chkMap32.Tag = "32"
        Me.chkMap32.UseVisualStyleBackColor = True
        '
        'btnOn62
        '
        Me.btnOn62.Location = New System.Drawing.Point(714, 360)
        Me.btnOn62.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn62.Name = "btnOn62"
        Me.btnOn62.Size = New System.Drawing.Size(22, 22)
        Me.btnOn62.TabIndex = 441
        Me.btnOn62.Tag = "62"
        Me.btnOn62.Text = "|"
        Me.btnOn62.UseVisualStyleBackColor = True
        '
        'txtOldAdd32
        '
        Me.txtOldAdd32.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd32.Location = New System.Drawing.Point(539, 25)
        Me.txtOldAdd32.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd32.MaxLength = 2
        Me.txtOldAdd32.Name = "txtOldAdd32"
        Me.txtOldAdd32.ReadOnly = True
        Me.txtOldAdd32.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd32.TabIndex = 414
        Me.txtOldAdd32.Tag = "32"
        Me.txtOldAdd32.Text = "33"
        Me.txtOldAdd32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOn48
        '
        Me.btnOn48.Location = New System.Drawing.Point(714, 24)
        Me.btnOn48.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn48.Name = "btnOn48"
        Me.btnOn48.Size = New System.Drawing.Size(22, 22)
        Me.btnOn48.TabIndex = 541
        Me.btnOn48.Tag = "48"
        Me.btnOn48.Text = "|"
        Me.btnOn48.UseVisualStyleBackColor = True
        '
        'chkMap33
        '
        Me.chkMap33.AutoSize = True
        Me.chkMap33.Location = New System.Drawing.Point(623, 53)
        Me.chkMap33.Name = "chkMap33"
        Me.chkMap33.Size = New System.Drawing.Size(15, 14)
        Me.chkMap33.TabIndex = 460
        Me.chkMap33.Tag = "33"
        Me.chkMap33.UseVisualStyleBackColor = True
        '
        'btnOff56
        '
        Me.btnOff56.Location = New System.Drawing.Point(690, 216)
        Me.btnOff56.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff56.Name = "btnOff56"
        Me.btnOff56.Size = New System.Drawing.Size(22, 22)
        Me.btnOff56.TabIndex = 580
        Me.btnOff56.Tag = "56"
        Me.btnOff56.Text = "0"
        Me.btnOff56.UseVisualStyleBackColor = True
        '
        'txtNewAdd33
        '
        Me.txtNewAdd33.Location = New System.Drawing.Point(595, 49)
        Me.txtNewAdd33.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd33.MaxLength = 2
        Me.txtNewAdd33.Name = "txtNewAdd33"
        Me.txtNewAdd33.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd33.TabIndex = 459
        Me.txtNewAdd33.Tag = "33"
        Me.txtNewAdd33.Text = "34"
        Me.txtNewAdd33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRemap48
        '
        Me.lblRemap48.AutoSize = True
        Me.lblRemap48.Location = New System.Drawing.Point(764, 29)
        Me.lblRemap48.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap48.Name = "lblRemap48"
        Me.lblRemap48.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap48.TabIndex = 542
        Me.lblRemap48.Text = "----->"
        '
        'lblRemap33
        '
        Me.lblRemap33.AutoSize = True
        Me.lblRemap33.Location = New System.Drawing.Point(565, 53)
        Me.lblRemap33.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap33.Name = "lblRemap33"
        Me.lblRemap33.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap33.TabIndex = 458
        Me.lblRemap33.Text = "----->"
        '
        'btnOff63
        '
        Me.btnOff63.Location = New System.Drawing.Point(690, 384)
        Me.btnOff63.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff63.Name = "btnOff63"
        Me.btnOff63.Size = New System.Drawing.Size(22, 22)
        Me.btnOff63.TabIndex = 443
        Me.btnOff63.Tag = "63"
        Me.btnOff63.Text = "0"
        Me.btnOff63.UseVisualStyleBackColor = True
        '
        'btnOn33
        '
        Me.btnOn33.Location = New System.Drawing.Point(515, 48)
        Me.btnOn33.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn33.Name = "btnOn33"
        Me.btnOn33.Size = New System.Drawing.Size(22, 22)
        Me.btnOn33.TabIndex = 457
        Me.btnOn33.Tag = "33"
        Me.btnOn33.Text = "|"
        Me.btnOn33.UseVisualStyleBackColor = True
        '
        'txtNewAdd48
        '
        Me.txtNewAdd48.Location = New System.Drawing.Point(794, 25)
        Me.txtNewAdd48.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd48.MaxLength = 2
        Me.txtNewAdd48.Name = "txtNewAdd48"
        Me.txtNewAdd48.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd48.TabIndex = 543
        Me.txtNewAdd48.Tag = "48"
        Me.txtNewAdd48.Text = "49"
        Me.txtNewAdd48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOff33
        '
        Me.btnOff33.Location = New System.Drawing.Point(491, 48)
        Me.btnOff33.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff33.Name = "btnOff33"
        Me.btnOff33.Size = New System.Drawing.Size(22, 22)
        Me.btnOff33.TabIndex = 456
        Me.btnOff33.Tag = "33"
        Me.btnOff33.Text = "0"
        Me.btnOff33.UseVisualStyleBackColor = True
        '
        'btnOn56
        '
        Me.btnOn56.Location = New System.Drawing.Point(714, 216)
        Me.btnOn56.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn56.Name = "btnOn56"
        Me.btnOn56.Size = New System.Drawing.Size(22, 22)
        Me.btnOn56.TabIndex = 416
        Me.btnOn56.Tag = "56"
        Me.btnOn56.Text = "|"
        Me.btnOn56.UseVisualStyleBackColor = True
        '
        'txtOldAdd33
        '
        Me.txtOldAdd33.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd33.Location = New System.Drawing.Point(539, 49)
        Me.txtOldAdd33.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd33.MaxLength = 2
        Me.txtOldAdd33.Name = "txtOldAdd33"
        Me.txtOldAdd33.ReadOnly = True
        Me.txtOldAdd33.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd33.TabIndex = 479
        Me.txtOldAdd33.Tag = "33"
        Me.txtOldAdd33.Text = "34"
        Me.txtOldAdd33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkMap48
        '
        Me.chkMap48.AutoSize = True
        Me.chkMap48.Location = New System.Drawing.Point(822, 29)
        Me.chkMap48.Name = "chkMap48"
        Me.chkMap48.Size = New System.Drawing.Size(15, 14)
        Me.chkMap48.TabIndex = 544
        Me.chkMap48.Tag = "48"
        Me.chkMap48.UseVisualStyleBackColor = True
        '
        'lblRemap34
        '
        Me.lblRemap34.AutoSize = True
        Me.lblRemap34.Location = New System.Drawing.Point(565, 77)
        Me.lblRemap34.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap34.Name = "lblRemap34"
        Me.lblRemap34.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap34.TabIndex = 463
        Me.lblRemap34.Text = "----->"
        '
        'btnOff60
        '
        Me.btnOff60.Location = New System.Drawing.Point(690, 312)
        Me.btnOff60.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff60.Name = "btnOff60"
        Me.btnOff60.Size = New System.Drawing.Size(22, 22)
        Me.btnOff60.TabIndex = 431
        Me.btnOff60.Tag = "60"
        Me.btnOff60.Text = "0"
        Me.btnOff60.UseVisualStyleBackColor = True
        '
        'txtNewAdd34
        '
        Me.txtNewAdd34.Location = New System.Drawing.Point(595, 73)
        Me.txtNewAdd34.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd34.MaxLength = 2
        Me.txtNewAdd34.Name = "txtNewAdd34"
        Me.txtNewAdd34.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd34.TabIndex = 464
        Me.txtNewAdd34.Tag = "34"
        Me.txtNewAdd34.Text = "35"
        Me.txtNewAdd34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOldAdd48
        '
        Me.txtOldAdd48.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd48.Location = New System.Drawing.Point(738, 25)
        Me.txtOldAdd48.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd48.MaxLength = 2
        Me.txtOldAdd48.Name = "txtOldAdd48"
        Me.txtOldAdd48.ReadOnly = True
        Me.txtOldAdd48.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd48.TabIndex = 408
        Me.txtOldAdd48.Tag = "48"
        Me.txtOldAdd48.Text = "49"
        Me.txtOldAdd48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOn34
        '
        Me.btnOn34.Location = New System.Drawing.Point(515, 72)
        Me.btnOn34.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn34.Name = "btnOn34"
        Me.btnOn34.Size = New System.Drawing.Size(22, 22)
        Me.btnOn34.TabIndex = 462
        Me.btnOn34.Tag = "34"
        Me.btnOn34.Text = "|"
        Me.btnOn34.UseVisualStyleBackColor = True
        '
        'lblRemap56
        '
        Me.lblRemap56.AutoSize = True
        Me.lblRemap56.Location = New System.Drawing.Point(764, 221)
        Me.lblRemap56.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap56.Name = "lblRemap56"
        Me.lblRemap56.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap56.TabIndex = 389
        Me.lblRemap56.Text = "----->"
        '
        'chkMap34
        '
        Me.chkMap34.AutoSize = True
        Me.chkMap34.Location = New System.Drawing.Point(623, 77)
        Me.chkMap34.Name = "chkMap34"
        Me.chkMap34.Size = New System.Drawing.Size(15, 14)
        Me.chkMap34.TabIndex = 465
        Me.chkMap34.Tag = "34"
        Me.chkMap34.UseVisualStyleBackColor = True
        '
        'chkMap49
        '
        Me.chkMap49.AutoSize = True
        Me.chkMap49.Location = New System.Drawing.Point(822, 53)
        Me.chkMap49.Name = "chkMap49"
        Me.chkMap49.Size = New System.Drawing.Size(15, 14)
        Me.chkMap49.TabIndex = 549
        Me.chkMap49.Tag = "49"
        Me.chkMap49.UseVisualStyleBackColor = True
        '
        'btnOff34
        '
        Me.btnOff34.Location = New System.Drawing.Point(491, 72)
        Me.btnOff34.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff34.Name = "btnOff34"
        Me.btnOff34.Size = New System.Drawing.Size(22, 22)
        Me.btnOff34.TabIndex = 461
        Me.btnOff34.Tag = "34"
        Me.btnOff34.Text = "0"
        Me.btnOff34.UseVisualStyleBackColor = True
        '
        'lblRemap63
        '
        Me.lblRemap63.AutoSize = True
        Me.lblRemap63.Location = New System.Drawing.Point(764, 389)
        Me.lblRemap63.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap63.Name = "lblRemap63"
        Me.lblRemap63.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap63.TabIndex = 447
        Me.lblRemap63.Text = "----->"
        '
        'txtOldAdd34
        '
        Me.txtOldAdd34.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd34.Location = New System.Drawing.Point(539, 73)
        Me.txtOldAdd34.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd34.MaxLength = 2
        Me.txtOldAdd34.Name = "txtOldAdd34"
        Me.txtOldAdd34.ReadOnly = True
        Me.txtOldAdd34.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd34.TabIndex = 478
        Me.txtOldAdd34.Tag = "34"
        Me.txtOldAdd34.Text = "35"
        Me.txtOldAdd34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNewAdd49
        '
        Me.txtNewAdd49.Location = New System.Drawing.Point(794, 49)
        Me.txtNewAdd49.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd49.MaxLength = 2
        Me.txtNewAdd49.Name = "txtNewAdd49"
        Me.txtNewAdd49.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd49.TabIndex = 548
        Me.txtNewAdd49.Tag = "49"
        Me.txtNewAdd49.Text = "50"
        Me.txtNewAdd49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOn35
        '
        Me.btnOn35.Location = New System.Drawing.Point(515, 96)
        Me.btnOn35.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn35.Name = "btnOn35"
        Me.btnOn35.Size = New System.Drawing.Size(22, 22)
        Me.btnOn35.TabIndex = 467
        Me.btnOn35.Tag = "35"
        Me.btnOn35.Text = "|"
        Me.btnOn35.UseVisualStyleBackColor = True
        '
        'txtNewAdd56
        '
        Me.txtNewAdd56.Location = New System.Drawing.Point(794, 217)
        Me.txtNewAdd56.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd56.MaxLength = 2
        Me.txtNewAdd56.Name = "txtNewAdd56"
        Me.txtNewAdd56.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd56.TabIndex = 398
        Me.txtNewAdd56.Tag = "56"
        Me.txtNewAdd56.Text = "57"
        Me.txtNewAdd56.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNewAdd35
        '
        Me.txtNewAdd35.Location = New System.Drawing.Point(595, 97)
        Me.txtNewAdd35.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd35.MaxLength = 2
        Me.txtNewAdd35.Name = "txtNewAdd35"
        Me.txtNewAdd35.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd35.TabIndex = 469
        Me.txtNewAdd35.Tag = "35"
        Me.txtNewAdd35.Text = "36"
        Me.txtNewAdd35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRemap49
        '
        Me.lblRemap49.AutoSize = True
        Me.lblRemap49.Location = New System.Drawing.Point(764, 53)
        Me.lblRemap49.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap49.Name = "lblRemap49"
        Me.lblRemap49.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap49.TabIndex = 547
        Me.lblRemap49.Text = "----->"
        '
        'chkMap35
        '
        Me.chkMap35.AutoSize = True
        Me.chkMap35.Location = New System.Drawing.Point(623, 101)
        Me.chkMap35.Name = "chkMap35"
        Me.chkMap35.Size = New System.Drawing.Size(15, 14)
        Me.chkMap35.TabIndex = 476
        Me.chkMap35.Tag = "35"
        Me.chkMap35.UseVisualStyleBackColor = True
        '
        'btnOn60
        '
        Me.btnOn60.Location = New System.Drawing.Point(714, 312)
        Me.btnOn60.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn60.Name = "btnOn60"
        Me.btnOn60.Size = New System.Drawing.Size(22, 22)
        Me.btnOn60.TabIndex = 451
        Me.btnOn60.Tag = "60"
        Me.btnOn60.Text = "|"
        Me.btnOn60.UseVisualStyleBackColor = True
        '
        'lblRemap35
        '
        Me.lblRemap35.AutoSize = True
        Me.lblRemap35.Location = New System.Drawing.Point(565, 101)
        Me.lblRemap35.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap35.Name = "lblRemap35"
        Me.lblRemap35.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap35.TabIndex = 468
        Me.lblRemap35.Text = "----->"
        '
        'btnOn49
        '
        Me.btnOn49.Location = New System.Drawing.Point(714, 48)
        Me.btnOn49.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn49.Name = "btnOn49"
        Me.btnOn49.Size = New System.Drawing.Size(22, 22)
        Me.btnOn49.TabIndex = 546
        Me.btnOn49.Tag = "49"
        Me.btnOn49.Text = "|"
        Me.btnOn49.UseVisualStyleBackColor = True
        '
        'btnOff35
        '
        Me.btnOff35.Location = New System.Drawing.Point(491, 96)
        Me.btnOff35.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff35.Name = "btnOff35"
        Me.btnOff35.Size = New System.Drawing.Size(22, 22)
        Me.btnOff35.TabIndex = 466
        Me.btnOff35.Tag = "35"
        Me.btnOff35.Text = "0"
        Me.btnOff35.UseVisualStyleBackColor = True
        '
        'chkMap56
        '
        Me.chkMap56.AutoSize = True
        Me.chkMap56.Location = New System.Drawing.Point(822, 221)
        Me.chkMap56.Name = "chkMap56"
        Me.chkMap56.Size = New System.Drawing.Size(15, 14)
        Me.chkMap56.TabIndex = 411
        Me.chkMap56.Tag = "56"
        Me.chkMap56.UseVisualStyleBackColor = True
        '
        'txtOldAdd35
        '
        Me.txtOldAdd35.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd35.Location = New System.Drawing.Point(539, 97)
        Me.txtOldAdd35.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd35.MaxLength = 2
        Me.txtOldAdd35.Name = "txtOldAdd35"
        Me.txtOldAdd35.ReadOnly = True
        Me.txtOldAdd35.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd35.TabIndex = 477
        Me.txtOldAdd35.Tag = "35"
        Me.txtOldAdd35.Text = "36"
        Me.txtOldAdd35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOff49
        '
        Me.btnOff49.Location = New System.Drawing.Point(690, 48)
        Me.btnOff49.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff49.Name = "btnOff49"
        Me.btnOff49.Size = New System.Drawing.Size(22, 22)
        Me.btnOff49.TabIndex = 545
        Me.btnOff49.Tag = "49"
        Me.btnOff49.Text = "0"
        Me.btnOff49.UseVisualStyleBackColor = True
        '
        'txtOldAdd37
        '
        Me.txtOldAdd37.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd37.Location = New System.Drawing.Point(539, 145)
        Me.txtOldAdd37.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd37.MaxLength = 2
        Me.txtOldAdd37.Name = "txtOldAdd37"
        Me.txtOldAdd37.ReadOnly = True
        Me.txtOldAdd37.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd37.TabIndex = 482
        Me.txtOldAdd37.Tag = "37"
        Me.txtOldAdd37.Text = "38"
        Me.txtOldAdd37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkMap63
        '
        Me.chkMap63.AutoSize = True
        Me.chkMap63.Location = New System.Drawing.Point(822, 389)
        Me.chkMap63.Name = "chkMap63"
        Me.chkMap63.Size = New System.Drawing.Size(15, 14)
        Me.chkMap63.TabIndex = 446
        Me.chkMap63.Tag = "63"
        Me.chkMap63.UseVisualStyleBackColor = True
        '
        'btnOff37
        '
        Me.btnOff37.Location = New System.Drawing.Point(491, 144)
        Me.btnOff37.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff37.Name = "btnOff37"
        Me.btnOff37.Size = New System.Drawing.Size(22, 22)
        Me.btnOff37.TabIndex = 481
        Me.btnOff37.Tag = "37"
        Me.btnOff37.Text = "0"
        Me.btnOff37.UseVisualStyleBackColor = True
        '
        'txtOldAdd49
        '
        Me.txtOldAdd49.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd49.Location = New System.Drawing.Point(738, 49)
        Me.txtOldAdd49.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd49.MaxLength = 2
        Me.txtOldAdd49.Name = "txtOldAdd49"
        Me.txtOldAdd49.ReadOnly = True
        Me.txtOldAdd49.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd49.TabIndex = 410
        Me.txtOldAdd49.Tag = "49"
        Me.txtOldAdd49.Text = "50"
        Me.txtOldAdd49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRemap38
        '
        Me.lblRemap38.AutoSize = True
        Me.lblRemap38.Location = New System.Drawing.Point(565, 173)
        Me.lblRemap38.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap38.Name = "lblRemap38"
        Me.lblRemap38.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap38.TabIndex = 488
        Me.lblRemap38.Text = "----->"
        '
        'txtOldAdd56
        '
        Me.txtOldAdd56.BackColor = System.Drawing.SystemColors.Control
        Me.txtOldAdd56.Location = New System.Drawing.Point(738, 217)
        Me.txtOldAdd56.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOldAdd56.MaxLength = 2
        Me.txtOldAdd56.Name = "txtOldAdd56"
        Me.txtOldAdd56.ReadOnly = True
        Me.txtOldAdd56.Size = New System.Drawing.Size(24, 20)
        Me.txtOldAdd56.TabIndex = 400
        Me.txtOldAdd56.Tag = "56"
        Me.txtOldAdd56.Text = "57"
        Me.txtOldAdd56.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOn37
        '
        Me.btnOn37.Location = New System.Drawing.Point(515, 144)
        Me.btnOn37.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn37.Name = "btnOn37"
        Me.btnOn37.Size = New System.Drawing.Size(22, 22)
        Me.btnOn37.TabIndex = 393
        Me.btnOn37.Tag = "37"
        Me.btnOn37.Text = "|"
        Me.btnOn37.UseVisualStyleBackColor = True
        '
        'lblRemap50
        '
        Me.lblRemap50.AutoSize = True
        Me.lblRemap50.Location = New System.Drawing.Point(764, 77)
        Me.lblRemap50.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap50.Name = "lblRemap50"
        Me.lblRemap50.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap50.TabIndex = 552
        Me.lblRemap50.Text = "----->"
        '
        'txtNewAdd38
        '
        Me.txtNewAdd38.Location = New System.Drawing.Point(595, 169)
        Me.txtNewAdd38.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd38.MaxLength = 2
        Me.txtNewAdd38.Name = "txtNewAdd38"
        Me.txtNewAdd38.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd38.TabIndex = 489
        Me.txtNewAdd38.Tag = "38"
        Me.txtNewAdd38.Text = "39"
        Me.txtNewAdd38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRemap60
        '
        Me.lblRemap60.AutoSize = True
        Me.lblRemap60.Location = New System.Drawing.Point(764, 317)
        Me.lblRemap60.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap60.Name = "lblRemap60"
        Me.lblRemap60.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap60.TabIndex = 433
        Me.lblRemap60.Text = "----->"
        '
        'lblRemap37
        '
        Me.lblRemap37.AutoSize = True
        Me.lblRemap37.Location = New System.Drawing.Point(565, 149)
        Me.lblRemap37.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRemap37.Name = "lblRemap37"
        Me.lblRemap37.Size = New System.Drawing.Size(28, 13)
        Me.lblRemap37.TabIndex = 483
        Me.lblRemap37.Text = "----->"
        '
        'txtNewAdd50
        '
        Me.txtNewAdd50.Location = New System.Drawing.Point(794, 73)
        Me.txtNewAdd50.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd50.MaxLength = 2
        Me.txtNewAdd50.Name = "txtNewAdd50"
    End Sub

End Class
