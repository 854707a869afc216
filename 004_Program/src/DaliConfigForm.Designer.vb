Partial Class DaliConfigForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.tabDALI = New System.Windows.Forms.TabControl
        Me.tpgAddressing = New System.Windows.Forms.TabPage
        Me.lblAddress2 = New System.Windows.Forms.Label
        Me.lblAddress1 = New System.Windows.Forms.Label
        Me.lblAddress0 = New System.Windows.Forms.Label
        Me.txtBallastAdd2 = New System.Windows.Forms.TextBox
        Me.txtBallastAdd1 = New System.Windows.Forms.TextBox
        Me.txtBallastAdd0 = New System.Windows.Forms.TextBox
        Me.optAddress5 = New System.Windows.Forms.RadioButton
        Me.optAddress4 = New System.Windows.Forms.RadioButton
        Me.optAddress3 = New System.Windows.Forms.RadioButton
        Me.optAddress2 = New System.Windows.Forms.RadioButton
        Me.optAddress1 = New System.Windows.Forms.RadioButton
        Me.optAddress0 = New System.Windows.Forms.RadioButton
        Me.btnSend0 = New System.Windows.Forms.Button
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.linAddress4 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.linAddress3 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.linAddress2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.linAddress1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.tpgMapping = New System.Windows.Forms.TabPage
        Me.chk33 = New System.Windows.Forms.CheckBox
        Me.btnAllOn0 = New System.Windows.Forms.Button
        Me.btnAllOff0 = New System.Windows.Forms.Button
        Me.txtNewAdd32 = New System.Windows.Forms.TextBox
        Me.btnOff64 = New System.Windows.Forms.Button
        Me.btnOn64 = New System.Windows.Forms.Button
        Me.lblRemap32 = New System.Windows.Forms.Label
        Me.chkMap32 = New System.Windows.Forms.CheckBox
        Me.txtOldAdd32 = New System.Windows.Forms.TextBox
        Me.txtOldAdd31 = New System.Windows.Forms.TextBox
        Me.txtNewAdd28 = New System.Windows.Forms.TextBox
        Me.btnOn29 = New System.Windows.Forms.Button
        Me.btnOff16 = New System.Windows.Forms.Button
        Me.btnOn30 = New System.Windows.Forms.Button
        Me.btnOn16 = New System.Windows.Forms.Button
        Me.btnOff24 = New System.Windows.Forms.Button
        Me.lblRemap16 = New System.Windows.Forms.Label
        Me.btnOff31 = New System.Windows.Forms.Button
        Me.txtNewAdd16 = New System.Windows.Forms.TextBox
        Me.btnOn24 = New System.Windows.Forms.Button
        Me.chkMap16 = New System.Windows.Forms.CheckBox
        Me.btnOff28 = New System.Windows.Forms.Button
        Me.txtOldAdd16 = New System.Windows.Forms.TextBox
        Me.lblRemap24 = New System.Windows.Forms.Label
        Me.chkMap17 = New System.Windows.Forms.CheckBox
        Me.lblRemap31 = New System.Windows.Forms.Label
        Me.txtNewAdd17 = New System.Windows.Forms.TextBox
        Me.txtNewAdd24 = New System.Windows.Forms.TextBox
        Me.lblRemap17 = New System.Windows.Forms.Label
        Me.btnOn28 = New System.Windows.Forms.Button
        Me.btnOn17 = New System.Windows.Forms.Button
        Me.chkMap24 = New System.Windows.Forms.CheckBox
        Me.btnOff17 = New System.Windows.Forms.Button
        Me.chkMap31 = New System.Windows.Forms.CheckBox
        Me.txtOldAdd17 = New System.Windows.Forms.TextBox
        Me.txtOldAdd24 = New System.Windows.Forms.TextBox
        Me.lblRemap18 = New System.Windows.Forms.Label
        Me.lblRemap28 = New System.Windows.Forms.Label
        Me.txtNewAdd18 = New System.Windows.Forms.TextBox
        Me.chkMap25 = New System.Windows.Forms.CheckBox
        Me.btnOn18 = New System.Windows.Forms.Button
        Me.txtNewAdd31 = New System.Windows.Forms.TextBox
        Me.chkMap18 = New System.Windows.Forms.CheckBox
        Me.txtNewAdd25 = New System.Windows.Forms.TextBox
        Me.btnOff18 = New System.Windows.Forms.Button
        Me.txtOldAdd18 = New System.Windows.Forms.TextBox
        Me.lblRemap25 = New System.Windows.Forms.Label
        Me.btnOn19 = New System.Windows.Forms.Button
        Me.btnOn31 = New System.Windows.Forms.Button
        Me.txtNewAdd19 = New System.Windows.Forms.TextBox
        Me.btnOn25 = New System.Windows.Forms.Button
        Me.chkMap19 = New System.Windows.Forms.CheckBox
        Me.chkMap28 = New System.Windows.Forms.CheckBox
        Me.lblRemap19 = New System.Windows.Forms.Label
        Me.btnOff25 = New System.Windows.Forms.Button
        Me.btnOff19 = New System.Windows.Forms.Button
        Me.txtOldAdd30 = New System.Windows.Forms.TextBox
        Me.txtOldAdd19 = New System.Windows.Forms.TextBox
        Me.txtOldAdd25 = New System.Windows.Forms.TextBox
        Me.txtOldAdd21 = New System.Windows.Forms.TextBox
        Me.txtOldAdd28 = New System.Windows.Forms.TextBox
        Me.btnOff21 = New System.Windows.Forms.Button
        Me.lblRemap26 = New System.Windows.Forms.Label
        Me.lblRemap22 = New System.Windows.Forms.Label
        Me.btnOff30 = New System.Windows.Forms.Button
        Me.btnOn21 = New System.Windows.Forms.Button
        Me.txtNewAdd26 = New System.Windows.Forms.TextBox
        Me.txtNewAdd22 = New System.Windows.Forms.TextBox
        Me.chkMap29 = New System.Windows.Forms.CheckBox
        Me.lblRemap21 = New System.Windows.Forms.Label
        Me.btnOn26 = New System.Windows.Forms.Button
        Me.txtNewAdd21 = New System.Windows.Forms.TextBox
        Me.chkMap30 = New System.Windows.Forms.CheckBox
        Me.chkMap22 = New System.Windows.Forms.CheckBox
        Me.chkMap26 = New System.Windows.Forms.CheckBox
        Me.chkMap21 = New System.Windows.Forms.CheckBox
        Me.txtNewAdd29 = New System.Windows.Forms.TextBox
        Me.btnOff22 = New System.Windows.Forms.Button
        Me.btnOff26 = New System.Windows.Forms.Button
        Me.txtOldAdd20 = New System.Windows.Forms.TextBox
        Me.lblRemap29 = New System.Windows.Forms.Label
        Me.txtOldAdd22 = New System.Windows.Forms.TextBox
        Me.txtOldAdd26 = New System.Windows.Forms.TextBox
        Me.chkMap20 = New System.Windows.Forms.CheckBox
        Me.txtNewAdd30 = New System.Windows.Forms.TextBox
        Me.btnOn23 = New System.Windows.Forms.Button
        Me.btnOn27 = New System.Windows.Forms.Button
        Me.txtNewAdd20 = New System.Windows.Forms.TextBox
        Me.txtNewAdd27 = New System.Windows.Forms.TextBox
        Me.txtNewAdd23 = New System.Windows.Forms.TextBox
        Me.lblRemap30 = New System.Windows.Forms.Label
        Me.lblRemap20 = New System.Windows.Forms.Label
        Me.chkMap27 = New System.Windows.Forms.CheckBox
        Me.chkMap23 = New System.Windows.Forms.CheckBox
        Me.btnOff29 = New System.Windows.Forms.Button
        Me.btnOn20 = New System.Windows.Forms.Button
        Me.lblRemap27 = New System.Windows.Forms.Label
        Me.lblRemap23 = New System.Windows.Forms.Label
        Me.txtOldAdd29 = New System.Windows.Forms.TextBox
        Me.btnOff20 = New System.Windows.Forms.Button
        Me.btnOff27 = New System.Windows.Forms.Button
        Me.btnOff23 = New System.Windows.Forms.Button
        Me.txtOldAdd27 = New System.Windows.Forms.TextBox
        Me.btnOn22 = New System.Windows.Forms.Button
        Me.txtOldAdd23 = New System.Windows.Forms.TextBox
        Me.txtOldAdd15 = New System.Windows.Forms.TextBox
        Me.btnOn13 = New System.Windows.Forms.Button
        Me.btnOn14 = New System.Windows.Forms.Button
        Me.btnOff8 = New System.Windows.Forms.Button
        Me.btnOff15 = New System.Windows.Forms.Button
        Me.btnOn8 = New System.Windows.Forms.Button
        Me.btnOff12 = New System.Windows.Forms.Button
        Me.lblRemap8 = New System.Windows.Forms.Label
        Me.lblRemap15 = New System.Windows.Forms.Label
        Me.txtNewAdd8 = New System.Windows.Forms.TextBox
        Me.btnOn12 = New System.Windows.Forms.Button
        Me.chkMap8 = New System.Windows.Forms.CheckBox
        Me.chkMap15 = New System.Windows.Forms.CheckBox
        Me.txtOldAdd8 = New System.Windows.Forms.TextBox
        Me.lblRemap12 = New System.Windows.Forms.Label
        Me.chkMap9 = New System.Windows.Forms.CheckBox
        Me.txtNewAdd15 = New System.Windows.Forms.TextBox
        Me.txtNewAdd9 = New System.Windows.Forms.TextBox
        Me.txtNewAdd12 = New System.Windows.Forms.TextBox
        Me.lblRemap9 = New System.Windows.Forms.Label
        Me.btnOn15 = New System.Windows.Forms.Button
        Me.btnOn9 = New System.Windows.Forms.Button
        Me.chkMap12 = New System.Windows.Forms.CheckBox
        Me.btnOff9 = New System.Windows.Forms.Button
        Me.txtOldAdd14 = New System.Windows.Forms.TextBox
        Me.txtOldAdd9 = New System.Windows.Forms.TextBox
        Me.txtOldAdd12 = New System.Windows.Forms.TextBox
        Me.lblRemap10 = New System.Windows.Forms.Label
        Me.btnOff14 = New System.Windows.Forms.Button
        Me.txtNewAdd10 = New System.Windows.Forms.TextBox
        Me.chkMap13 = New System.Windows.Forms.CheckBox
        Me.btnOn10 = New System.Windows.Forms.Button
        Me.chkMap14 = New System.Windows.Forms.CheckBox
        Me.chkMap10 = New System.Windows.Forms.CheckBox
        Me.txtNewAdd13 = New System.Windows.Forms.TextBox
        Me.btnOff10 = New System.Windows.Forms.Button
        Me.lblRemap13 = New System.Windows.Forms.Label
        Me.txtOldAdd10 = New System.Windows.Forms.TextBox
        Me.txtNewAdd14 = New System.Windows.Forms.TextBox
        Me.btnOn11 = New System.Windows.Forms.Button
        Me.txtNewAdd11 = New System.Windows.Forms.TextBox
        Me.lblRemap14 = New System.Windows.Forms.Label
        Me.chkMap11 = New System.Windows.Forms.CheckBox
        Me.btnOff13 = New System.Windows.Forms.Button
        Me.lblRemap11 = New System.Windows.Forms.Label
        Me.txtOldAdd13 = New System.Windows.Forms.TextBox
        Me.btnOff11 = New System.Windows.Forms.Button
        Me.txtOldAdd11 = New System.Windows.Forms.TextBox
        Me.txtOldAdd7 = New System.Windows.Forms.TextBox
        Me.btnOn6 = New System.Windows.Forms.Button
        Me.btnOff7 = New System.Windows.Forms.Button
        Me.btnOff4 = New System.Windows.Forms.Button
        Me.lblRemap7 = New System.Windows.Forms.Label
        Me.btnOn4 = New System.Windows.Forms.Button
        Me.chkMap7 = New System.Windows.Forms.CheckBox
        Me.lblRemap4 = New System.Windows.Forms.Label
        Me.txtNewAdd7 = New System.Windows.Forms.TextBox
        Me.txtNewAdd4 = New System.Windows.Forms.TextBox
        Me.btnOn7 = New System.Windows.Forms.Button
        Me.chkMap4 = New System.Windows.Forms.CheckBox
        Me.txtOldAdd6 = New System.Windows.Forms.TextBox
        Me.txtOldAdd4 = New System.Windows.Forms.TextBox
        Me.btnOff6 = New System.Windows.Forms.Button
        Me.chkMap5 = New System.Windows.Forms.CheckBox
        Me.chkMap6 = New System.Windows.Forms.CheckBox
        Me.txtNewAdd5 = New System.Windows.Forms.TextBox
        Me.lblRemap5 = New System.Windows.Forms.Label
        Me.txtNewAdd6 = New System.Windows.Forms.TextBox
        Me.btnOn5 = New System.Windows.Forms.Button
        Me.lblRemap6 = New System.Windows.Forms.Label
        Me.btnOff5 = New System.Windows.Forms.Button
        Me.txtOldAdd5 = New System.Windows.Forms.TextBox
        Me.txtOldAdd3 = New System.Windows.Forms.TextBox
        Me.btnOff3 = New System.Windows.Forms.Button
        Me.lblRemap3 = New System.Windows.Forms.Label
        Me.chkMap3 = New System.Windows.Forms.CheckBox
        Me.txtNewAdd3 = New System.Windows.Forms.TextBox
        Me.btnOn3 = New System.Windows.Forms.Button
        Me.txtOldAdd2 = New System.Windows.Forms.TextBox
        Me.btnOff2 = New System.Windows.Forms.Button
        Me.chkMap2 = New System.Windows.Forms.CheckBox
        Me.btnOn2 = New System.Windows.Forms.Button
        Me.txtNewAdd2 = New System.Windows.Forms.TextBox
        Me.lblRemap2 = New System.Windows.Forms.Label
        Me.txtOldAdd1 = New System.Windows.Forms.TextBox
        Me.btnOff1 = New System.Windows.Forms.Button
        Me.btnOn1 = New System.Windows.Forms.Button
        Me.lblRemap1 = New System.Windows.Forms.Label
        Me.txtNewAdd1 = New System.Windows.Forms.TextBox
        Me.chkMap1 = New System.Windows.Forms.CheckBox
        Me.txtOldAdd0 = New System.Windows.Forms.TextBox
        Me.btnSend1 = New System.Windows.Forms.Button
        Me.btnReset = New System.Windows.Forms.Button
        Me.btnSelect = New System.Windows.Forms.Button
        Me.btnDeSelect = New System.Windows.Forms.Button
        Me.btnRecover = New System.Windows.Forms.Button
        Me.chkMap0 = New System.Windows.Forms.CheckBox
        Me.txtNewAdd0 = New System.Windows.Forms.TextBox
        Me.lblRemap0 = New System.Windows.Forms.Label
        Me.btnOn0 = New System.Windows.Forms.Button
        Me.btnOff0 = New System.Windows.Forms.Button
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.linMap = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.tpgGroups = New System.Windows.Forms.TabPage
        Me.lblGroups = New System.Windows.Forms.Label
        Me.lblBallast = New System.Windows.Forms.Label
        Me.btnGrpOn15 = New System.Windows.Forms.Button
        Me.btnGrpOff15 = New System.Windows.Forms.Button
        Me.btnGrpOn14 = New System.Windows.Forms.Button
        Me.btnGrpOff14 = New System.Windows.Forms.Button
        Me.btnGrpOn13 = New System.Windows.Forms.Button
        Me.btnGrpOff13 = New System.Windows.Forms.Button
        Me.btnGrpOn12 = New System.Windows.Forms.Button
        Me.btnGrpOff12 = New System.Windows.Forms.Button
        Me.btnGrpOn11 = New System.Windows.Forms.Button
        Me.btnGrpOff11 = New System.Windows.Forms.Button
        Me.btnGrpOn10 = New System.Windows.Forms.Button
        Me.btnGrpOff10 = New System.Windows.Forms.Button
        Me.btnGrpOn9 = New System.Windows.Forms.Button
        Me.btnGrpOff9 = New System.Windows.Forms.Button
        Me.btnGrpOn8 = New System.Windows.Forms.Button
        Me.btnGrpOff8 = New System.Windows.Forms.Button
        Me.btnGrpOn7 = New System.Windows.Forms.Button
        Me.btnGrpOff7 = New System.Windows.Forms.Button
        Me.btnGrpOn6 = New System.Windows.Forms.Button
        Me.btnGrpOff6 = New System.Windows.Forms.Button
        Me.btnGrpOn5 = New System.Windows.Forms.Button
        Me.btnGrpOff5 = New System.Windows.Forms.Button
        Me.btnGrpOn4 = New System.Windows.Forms.Button
        Me.btnGrpOff4 = New System.Windows.Forms.Button
        Me.btnGrpOn3 = New System.Windows.Forms.Button
        Me.btnGrpOff3 = New System.Windows.Forms.Button
        Me.btnGrpOn2 = New System.Windows.Forms.Button
        Me.btnGrpOff2 = New System.Windows.Forms.Button
        Me.btnGrpOn1 = New System.Windows.Forms.Button
        Me.btnGrpOff1 = New System.Windows.Forms.Button
        Me.btnGrpOn0 = New System.Windows.Forms.Button
        Me.btnGrpOff0 = New System.Windows.Forms.Button
        Me.btnOn63 = New System.Windows.Forms.Button
        Me.btnOn62 = New System.Windows.Forms.Button
        Me.btnOn61 = New System.Windows.Forms.Button
        Me.btnOn60 = New System.Windows.Forms.Button
        Me.btnOn59 = New System.Windows.Forms.Button
        Me.btnOn58 = New System.Windows.Forms.Button
        Me.btnOn57 = New System.Windows.Forms.Button
        Me.btnOn56 = New System.Windows.Forms.Button
        Me.btnOn55 = New System.Windows.Forms.Button
        Me.btnOn54 = New System.Windows.Forms.Button
        Me.btnOn53 = New System.Windows.Forms.Button
        Me.btnOn52 = New System.Windows.Forms.Button
        Me.btnOn51 = New System.Windows.Forms.Button
        Me.btnOn50 = New System.Windows.Forms.Button
        Me.btnOn49 = New System.Windows.Forms.Button
        Me.btnOn48 = New System.Windows.Forms.Button
        Me.btnOn47 = New System.Windows.Forms.Button
        Me.btnOn46 = New System.Windows.Forms.Button
        Me.btnOn45 = New System.Windows.Forms.Button
        Me.btnOn44 = New System.Windows.Forms.Button
        Me.btnOn43 = New System.Windows.Forms.Button
        Me.btnOn42 = New System.Windows.Forms.Button
        Me.btnOn41 = New System.Windows.Forms.Button
        Me.btnOn40 = New System.Windows.Forms.Button
        Me.btnOn39 = New System.Windows.Forms.Button
        Me.btnOn38 = New System.Windows.Forms.Button
        Me.btnOn37 = New System.Windows.Forms.Button
        Me.btnOn36 = New System.Windows.Forms.Button
        Me.btnOn35 = New System.Windows.Forms.Button
        Me.btnOn34 = New System.Windows.Forms.Button
        Me.btnOn33 = New System.Windows.Forms.Button
        Me.btnOn32 = New System.Windows.Forms.Button
        Me.btnOff63 = New System.Windows.Forms.Button
        Me.btnOff62 = New System.Windows.Forms.Button
        Me.btnOff61 = New System.Windows.Forms.Button
        Me.btnOff60 = New System.Windows.Forms.Button
        Me.btnOff59 = New System.Windows.Forms.Button
        Me.btnOff58 = New System.Windows.Forms.Button
        Me.btnOff57 = New System.Windows.Forms.Button
        Me.btnOff56 = New System.Windows.Forms.Button
        Me.btnOff55 = New System.Windows.Forms.Button
        Me.btnOff54 = New System.Windows.Forms.Button
        Me.btnOff53 = New System.Windows.Forms.Button
        Me.btnOff52 = New System.Windows.Forms.Button
        Me.btnOff51 = New System.Windows.Forms.Button
        Me.btnOff50 = New System.Windows.Forms.Button
        Me.btnOff49 = New System.Windows.Forms.Button
        Me.btnOff48 = New System.Windows.Forms.Button
        Me.btnOff47 = New System.Windows.Forms.Button
        Me.btnOff46 = New System.Windows.Forms.Button
        Me.btnOff45 = New System.Windows.Forms.Button
        Me.btnOff44 = New System.Windows.Forms.Button
        Me.btnOff43 = New System.Windows.Forms.Button
        Me.btnOff42 = New System.Windows.Forms.Button
        Me.btnOff41 = New System.Windows.Forms.Button
        Me.btnOff40 = New System.Windows.Forms.Button
        Me.btnOff39 = New System.Windows.Forms.Button
        Me.btnOff38 = New System.Windows.Forms.Button
        Me.btnOff37 = New System.Windows.Forms.Button
        Me.btnOff36 = New System.Windows.Forms.Button
        Me.btnOff35 = New System.Windows.Forms.Button
        Me.btnOff34 = New System.Windows.Forms.Button
        Me.btnOff33 = New System.Windows.Forms.Button
        Me.btnOff32 = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnLoad = New System.Windows.Forms.Button
        Me.btnDeSelectGrp = New System.Windows.Forms.Button
        Me.dgvGroup = New System.Windows.Forms.DataGridView
        Me.btnAllOn1 = New System.Windows.Forms.Button
        Me.btnAllOff1 = New System.Windows.Forms.Button
        Me.btnSend2 = New System.Windows.Forms.Button
        Me.tpgGlobal = New System.Windows.Forms.TabPage
        Me.lblLastValue = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnPowerOn = New System.Windows.Forms.Button
        Me.btnM15 = New System.Windows.Forms.Button
        Me.txtPowerOn = New System.Windows.Forms.TextBox
        Me.lblPowerOn = New System.Windows.Forms.Label
        Me.btnM14 = New System.Windows.Forms.Button
        Me.btnM13 = New System.Windows.Forms.Button
        Me.btnM12 = New System.Windows.Forms.Button
        Me.btnM11 = New System.Windows.Forms.Button
        Me.btnM10 = New System.Windows.Forms.Button
        Me.btnM9 = New System.Windows.Forms.Button
        Me.btnM8 = New System.Windows.Forms.Button
        Me.btnM7 = New System.Windows.Forms.Button
        Me.btnM6 = New System.Windows.Forms.Button
        Me.btnM5 = New System.Windows.Forms.Button
        Me.btnM4 = New System.Windows.Forms.Button
        Me.btnM3 = New System.Windows.Forms.Button
        Me.btnM2 = New System.Windows.Forms.Button
        Me.btnM1 = New System.Windows.Forms.Button
        Me.btnM0 = New System.Windows.Forms.Button
        Me.btnRamp = New System.Windows.Forms.Button
        Me.btnBusF = New System.Windows.Forms.Button
        Me.btnMax = New System.Windows.Forms.Button
        Me.btnMin = New System.Windows.Forms.Button
        Me.grpDestination = New System.Windows.Forms.GroupBox
        Me.txtSingle = New System.Windows.Forms.TextBox
        Me.txtGroup = New System.Windows.Forms.TextBox
        Me.optSingle = New System.Windows.Forms.RadioButton
        Me.optGroup = New System.Windows.Forms.RadioButton
        Me.optBroadcast = New System.Windows.Forms.RadioButton
        Me.cmbRamp = New System.Windows.Forms.ComboBox
        Me.chkMax = New System.Windows.Forms.CheckBox
        Me.chkMin = New System.Windows.Forms.CheckBox
        Me.txtBusF = New System.Windows.Forms.TextBox
        Me.txtMax = New System.Windows.Forms.TextBox
        Me.lblRamp = New System.Windows.Forms.Label
        Me.lblBusF = New System.Windows.Forms.Label
        Me.txtMin = New System.Windows.Forms.TextBox
        Me.lblMax = New System.Windows.Forms.Label
        Me.lblMin = New System.Windows.Forms.Label
        Me.btnMemory15 = New System.Windows.Forms.Button
        Me.btnMemory14 = New System.Windows.Forms.Button
        Me.btnMemory13 = New System.Windows.Forms.Button
        Me.btnMemory12 = New System.Windows.Forms.Button
        Me.btnMemory11 = New System.Windows.Forms.Button
        Me.btnMemory10 = New System.Windows.Forms.Button
        Me.btnMemory9 = New System.Windows.Forms.Button
        Me.btnMemory8 = New System.Windows.Forms.Button
        Me.btnMemory7 = New System.Windows.Forms.Button
        Me.btnMemory6 = New System.Windows.Forms.Button
        Me.btnMemory5 = New System.Windows.Forms.Button
        Me.btnMemory4 = New System.Windows.Forms.Button
        Me.btnMemory3 = New System.Windows.Forms.Button
        Me.btnMemory2 = New System.Windows.Forms.Button
        Me.btnMemory1 = New System.Windows.Forms.Button
        Me.btnMemory0 = New System.Windows.Forms.Button
        Me.btnPreset = New System.Windows.Forms.Button
        Me.txtMemory15 = New System.Windows.Forms.TextBox
        Me.lblMemory15 = New System.Windows.Forms.Label
        Me.txtMemory14 = New System.Windows.Forms.TextBox
        Me.lblMemory14 = New System.Windows.Forms.Label
        Me.txtMemory13 = New System.Windows.Forms.TextBox
        Me.lblMemory13 = New System.Windows.Forms.Label
        Me.txtMemory12 = New System.Windows.Forms.TextBox
        Me.lblMemory12 = New System.Windows.Forms.Label
        Me.txtMemory11 = New System.Windows.Forms.TextBox
        Me.lblMemory11 = New System.Windows.Forms.Label
        Me.txtMemory10 = New System.Windows.Forms.TextBox
        Me.lblMemory10 = New System.Windows.Forms.Label
        Me.txtMemory9 = New System.Windows.Forms.TextBox
        Me.lblMemory9 = New System.Windows.Forms.Label
        Me.txtMemory8 = New System.Windows.Forms.TextBox
        Me.lblMemory8 = New System.Windows.Forms.Label
        Me.txtMemory7 = New System.Windows.Forms.TextBox
        Me.lblMemory7 = New System.Windows.Forms.Label
        Me.txtMemory6 = New System.Windows.Forms.TextBox
        Me.lblMemory6 = New System.Windows.Forms.Label
        Me.txtMemory5 = New System.Windows.Forms.TextBox
        Me.lblMemory5 = New System.Windows.Forms.Label
        Me.txtMemory4 = New System.Windows.Forms.TextBox
        Me.lblMemory4 = New System.Windows.Forms.Label
        Me.txtMemory3 = New System.Windows.Forms.TextBox
        Me.lblMemory3 = New System.Windows.Forms.Label
        Me.txtMemory2 = New System.Windows.Forms.TextBox
        Me.lblMemory2 = New System.Windows.Forms.Label
        Me.txtMemory1 = New System.Windows.Forms.TextBox
        Me.lblMemory1 = New System.Windows.Forms.Label
        Me.txtMemory0 = New System.Windows.Forms.TextBox
        Me.lblMemory0 = New System.Windows.Forms.Label
        Me.txtPreset = New System.Windows.Forms.TextBox
        Me.lblPreset = New System.Windows.Forms.Label
        Me.tpgStatus = New System.Windows.Forms.TabPage
        Me.txtValue = New System.Windows.Forms.TextBox
        Me.dgvStatusHeader = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvStatus = New System.Windows.Forms.DataGridView
        Me.grpPolling = New System.Windows.Forms.GroupBox
        Me.btnPollOn0 = New System.Windows.Forms.Button
        Me.btnPollOff0 = New System.Windows.Forms.Button
        Me.btnSnapshot = New System.Windows.Forms.Button
        Me.btnReproduce = New System.Windows.Forms.Button
        Me.tpgIV = New System.Windows.Forms.TabPage
        Me.btnSaveIV = New System.Windows.Forms.Button
        Me.btnLoadIV = New System.Windows.Forms.Button
        Me.btnDefault = New System.Windows.Forms.Button
        Me.btnSend5 = New System.Windows.Forms.Button
        Me.btnSend4 = New System.Windows.Forms.Button
        Me.pnlCommand = New System.Windows.Forms.Panel
        Me.optCmdOff = New System.Windows.Forms.RadioButton
        Me.optCmdOn = New System.Windows.Forms.RadioButton
        Me.optCmdSave = New System.Windows.Forms.RadioButton
        Me.optCmdUp = New System.Windows.Forms.RadioButton
        Me.optCmdRecall = New System.Windows.Forms.RadioButton
        Me.optCmdMono = New System.Windows.Forms.RadioButton
        Me.optCmdDown = New System.Windows.Forms.RadioButton
        Me.optCmdNone = New System.Windows.Forms.RadioButton
        Me.txtIV = New System.Windows.Forms.TextBox
        Me.dgvIV = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tpgReg = New System.Windows.Forms.TabPage
        Me.btnSaveReg = New System.Windows.Forms.Button
        Me.btnLoadReg = New System.Windows.Forms.Button
        Me.btnDefaultReg = New System.Windows.Forms.Button
        Me.txtReg = New System.Windows.Forms.TextBox
        Me.dgvReg = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column20 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.btnSend7 = New System.Windows.Forms.Button
        Me.btnSend6 = New System.Windows.Forms.Button
        Me.lblAdd = New System.Windows.Forms.Label
        Me.txtAdd = New System.Windows.Forms.TextBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.chkAddress = New System.Windows.Forms.CheckBox
        Me.btnProgram = New System.Windows.Forms.Button
        Me.btnRead = New System.Windows.Forms.Button
        Me.btnID = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.tmrMonitor = New System.Windows.Forms.Timer(Me.components)
        Me.tmrPoll = New System.Windows.Forms.Timer(Me.components)
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog
        Me.chkReg = New System.Windows.Forms.CheckBox
        Me.tabDALI.SuspendLayout()
        Me.tpgAddressing.SuspendLayout()
        Me.tpgMapping.SuspendLayout()
        Me.tpgGroups.SuspendLayout()
        CType(Me.dgvGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpgGlobal.SuspendLayout()
        Me.grpDestination.SuspendLayout()
        Me.tpgStatus.SuspendLayout()
        CType(Me.dgvStatusHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPolling.SuspendLayout()
        Me.tpgIV.SuspendLayout()
        Me.pnlCommand.SuspendLayout()
        CType(Me.dgvIV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpgReg.SuspendLayout()
        CType(Me.dgvReg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabDALI
        '
        Me.tabDALI.Controls.Add(Me.tpgAddressing)
        Me.tabDALI.Controls.Add(Me.tpgMapping)
        Me.tabDALI.Controls.Add(Me.tpgGroups)
        Me.tabDALI.Controls.Add(Me.tpgGlobal)
        Me.tabDALI.Controls.Add(Me.tpgStatus)
        Me.tabDALI.Controls.Add(Me.tpgIV)
        Me.tabDALI.Controls.Add(Me.tpgReg)
        Me.tabDALI.Location = New System.Drawing.Point(12, 38)
        Me.tabDALI.Name = "tabDALI"
        Me.tabDALI.SelectedIndex = 0
        Me.tabDALI.Size = New System.Drawing.Size(890, 468)
        Me.tabDALI.TabIndex = 0
        '
        'tpgAddressing
        '
        Me.tpgAddressing.Controls.Add(Me.lblAddress2)
        Me.tpgAddressing.Controls.Add(Me.lblAddress1)
        Me.tpgAddressing.Controls.Add(Me.lblAddress0)
        Me.tpgAddressing.Controls.Add(Me.txtBallastAdd2)
        Me.tpgAddressing.Controls.Add(Me.txtBallastAdd1)
        Me.tpgAddressing.Controls.Add(Me.txtBallastAdd0)
        Me.tpgAddressing.Controls.Add(Me.optAddress5)
        Me.tpgAddressing.Controls.Add(Me.optAddress4)
        Me.tpgAddressing.Controls.Add(Me.optAddress3)
        Me.tpgAddressing.Controls.Add(Me.optAddress2)
        Me.tpgAddressing.Controls.Add(Me.optAddress1)
        Me.tpgAddressing.Controls.Add(Me.optAddress0)
        Me.tpgAddressing.Controls.Add(Me.btnSend0)
        Me.tpgAddressing.Controls.Add(Me.ShapeContainer1)
        Me.tpgAddressing.Location = New System.Drawing.Point(4, 22)
        Me.tpgAddressing.Name = "tpgAddressing"
        Me.tpgAddressing.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgAddressing.Size = New System.Drawing.Size(882, 442)
        Me.tpgAddressing.TabIndex = 0
        Me.tpgAddressing.Text = "Addressing"
        Me.tpgAddressing.UseVisualStyleBackColor = True
        '
        'lblAddress2
        '
        Me.lblAddress2.Location = New System.Drawing.Point(467, 214)
        Me.lblAddress2.Name = "lblAddress2"
        Me.lblAddress2.Size = New System.Drawing.Size(263, 23)
        Me.lblAddress2.TabIndex = 24
        Me.lblAddress2.Text = "Ballast Address:"
        Me.lblAddress2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAddress1
        '
        Me.lblAddress1.Location = New System.Drawing.Point(467, 143)
        Me.lblAddress1.Name = "lblAddress1"
        Me.lblAddress1.Size = New System.Drawing.Size(263, 23)
        Me.lblAddress1.TabIndex = 23
        Me.lblAddress1.Text = "Ballast Address:"
        Me.lblAddress1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAddress0
        '
        Me.lblAddress0.Location = New System.Drawing.Point(467, 58)
        Me.lblAddress0.Name = "lblAddress0"
        Me.lblAddress0.Size = New System.Drawing.Size(263, 23)
        Me.lblAddress0.TabIndex = 22
        Me.lblAddress0.Text = "Starting Address:"
        Me.lblAddress0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBallastAdd2
        '
        Me.txtBallastAdd2.Location = New System.Drawing.Point(736, 216)
        Me.txtBallastAdd2.MaxLength = 3
        Me.txtBallastAdd2.Name = "txtBallastAdd2"
        Me.txtBallastAdd2.Size = New System.Drawing.Size(38, 20)
        Me.txtBallastAdd2.TabIndex = 21
        Me.txtBallastAdd2.Text = "1"
        Me.txtBallastAdd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBallastAdd1
        '
        Me.txtBallastAdd1.Location = New System.Drawing.Point(736, 145)
        Me.txtBallastAdd1.MaxLength = 3
        Me.txtBallastAdd1.Name = "txtBallastAdd1"
        Me.txtBallastAdd1.Size = New System.Drawing.Size(38, 20)
        Me.txtBallastAdd1.TabIndex = 20
        Me.txtBallastAdd1.Text = "1"
        Me.txtBallastAdd1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBallastAdd0
        '
        Me.txtBallastAdd0.Location = New System.Drawing.Point(736, 60)
        Me.txtBallastAdd0.MaxLength = 3
        Me.txtBallastAdd0.Name = "txtBallastAdd0"
        Me.txtBallastAdd0.Size = New System.Drawing.Size(38, 20)
        Me.txtBallastAdd0.TabIndex = 19
        Me.txtBallastAdd0.Text = "1"
        Me.txtBallastAdd0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'optAddress5
        '
        Me.optAddress5.AutoSize = True
        Me.optAddress5.Location = New System.Drawing.Point(30, 217)
        Me.optAddress5.Name = "optAddress5"
        Me.optAddress5.Size = New System.Drawing.Size(227, 17)
        Me.optAddress5.TabIndex = 18
        Me.optAddress5.Text = "Restore default setting for specified ballast "
        Me.optAddress5.UseVisualStyleBackColor = True
        '
        'optAddress4
        '
        Me.optAddress4.AutoSize = True
        Me.optAddress4.Location = New System.Drawing.Point(30, 194)
        Me.optAddress4.Name = "optAddress4"
        Me.optAddress4.Size = New System.Drawing.Size(251, 17)
        Me.optAddress4.TabIndex = 17
        Me.optAddress4.Text = "Restore default setting for all connected ballasts"
        Me.optAddress4.UseVisualStyleBackColor = True
        '
        'optAddress3
        '
        Me.optAddress3.AutoSize = True
        Me.optAddress3.Location = New System.Drawing.Point(30, 146)
        Me.optAddress3.Name = "optAddress3"
        Me.optAddress3.Size = New System.Drawing.Size(206, 17)
        Me.optAddress3.TabIndex = 16
        Me.optAddress3.Text = "Remove address from specified ballast"
        Me.optAddress3.UseVisualStyleBackColor = True
        '
        'optAddress2
        '
        Me.optAddress2.AutoSize = True
        Me.optAddress2.Location = New System.Drawing.Point(30, 123)
        Me.optAddress2.Name = "optAddress2"
        Me.optAddress2.Size = New System.Drawing.Size(233, 17)
        Me.optAddress2.TabIndex = 15
        Me.optAddress2.Text = "Remove address from all connected ballasts"
        Me.optAddress2.UseVisualStyleBackColor = True
        '
        'optAddress1
        '
        Me.optAddress1.AutoSize = True
        Me.optAddress1.Location = New System.Drawing.Point(30, 73)
        Me.optAddress1.Name = "optAddress1"
        Me.optAddress1.Size = New System.Drawing.Size(278, 17)
        Me.optAddress1.TabIndex = 14
        Me.optAddress1.Text = "Set address for all connected ballasts without address"
        Me.optAddress1.UseVisualStyleBackColor = True
        '
        'optAddress0
        '
        Me.optAddress0.AutoSize = True
        Me.optAddress0.Checked = True
        Me.optAddress0.Location = New System.Drawing.Point(30, 50)
        Me.optAddress0.Name = "optAddress0"
        Me.optAddress0.Size = New System.Drawing.Size(201, 17)
        Me.optAddress0.TabIndex = 12
        Me.optAddress0.TabStop = True
        Me.optAddress0.Text = "Set address for all connected ballasts"
        Me.optAddress0.UseVisualStyleBackColor = True
        '
        'btnSend0
        '
        Me.btnSend0.Location = New System.Drawing.Point(801, 413)
        Me.btnSend0.Name = "btnSend0"
        Me.btnSend0.Size = New System.Drawing.Size(75, 23)
        Me.btnSend0.TabIndex = 11
        Me.btnSend0.Tag = "0"
        Me.btnSend0.Text = "&Start"
        Me.btnSend0.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 3)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.linAddress4, Me.linAddress3, Me.linAddress2, Me.linAddress1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(876, 436)
        Me.ShapeContainer1.TabIndex = 13
        Me.ShapeContainer1.TabStop = False
        '
        'linAddress4
        '
        Me.linAddress4.Name = "linAddress4"
        Me.linAddress4.X1 = 20
        Me.linAddress4.X2 = 780
        Me.linAddress4.Y1 = 255
        Me.linAddress4.Y2 = 255
        '
        'linAddress3
        '
        Me.linAddress3.Name = "linAddress3"
        Me.linAddress3.X1 = 20
        Me.linAddress3.X2 = 780
        Me.linAddress3.Y1 = 175
        Me.linAddress3.Y2 = 175
        '
        'linAddress2
        '
        Me.linAddress2.Name = "LineShape1"
        Me.linAddress2.X1 = 20
        Me.linAddress2.X2 = 780
        Me.linAddress2.Y1 = 100
        Me.linAddress2.Y2 = 100
        '
        'linAddress1
        '
        Me.linAddress1.Name = "linAddress1"
        Me.linAddress1.X1 = 20
        Me.linAddress1.X2 = 780
        Me.linAddress1.Y1 = 30
        Me.linAddress1.Y2 = 30
        '
        'tpgMapping
        '
        Me.tpgMapping.Controls.Add(Me.chk33)
        Me.tpgMapping.Controls.Add(Me.btnAllOn0)
        Me.tpgMapping.Controls.Add(Me.btnAllOff0)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd32)
        Me.tpgMapping.Controls.Add(Me.btnOff64)
        Me.tpgMapping.Controls.Add(Me.btnOn64)
        Me.tpgMapping.Controls.Add(Me.lblRemap32)
        Me.tpgMapping.Controls.Add(Me.chkMap32)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd32)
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
        Me.tpgMapping.Controls.Add(Me.btnRecover)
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
        'chk33
        '
        Me.chk33.AutoSize = True
        Me.chk33.Location = New System.Drawing.Point(40, 12)
        Me.chk33.Name = "chk33"
        Me.chk33.Size = New System.Drawing.Size(53, 17)
        Me.chk33.TabIndex = 13
        Me.chk33.Text = "33-64"
        Me.chk33.UseVisualStyleBackColor = True
        Me.chk33.Visible = False
        '
        'btnAllOn0
        '
        Me.btnAllOn0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAllOn0.Location = New System.Drawing.Point(4, 36)
        Me.btnAllOn0.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAllOn0.Name = "btnAllOn0"
        Me.btnAllOn0.Size = New System.Drawing.Size(30, 30)
        Me.btnAllOn0.TabIndex = 12
        Me.btnAllOn0.Text = "|"
        Me.btnAllOn0.UseVisualStyleBackColor = True
        '
        'btnAllOff0
        '
        Me.btnAllOff0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAllOff0.Location = New System.Drawing.Point(4, 4)
        Me.btnAllOff0.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAllOff0.Name = "btnAllOff0"
        Me.btnAllOff0.Size = New System.Drawing.Size(30, 30)
        Me.btnAllOff0.TabIndex = 12
        Me.btnAllOff0.Text = "0"
        Me.btnAllOff0.UseVisualStyleBackColor = True
        '
        'txtNewAdd32
        '
        Me.txtNewAdd32.Location = New System.Drawing.Point(816, 365)
        Me.txtNewAdd32.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNewAdd32.MaxLength = 2
        Me.txtNewAdd32.Name = "txtNewAdd32"
        Me.txtNewAdd32.Size = New System.Drawing.Size(24, 20)
        Me.txtNewAdd32.TabIndex = 3
        Me.txtNewAdd32.Tag = "32"
        Me.txtNewAdd32.Text = "1"
        Me.txtNewAdd32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNewAdd32.Visible = False
        '
        'btnOff64
        '
        Me.btnOff64.Location = New System.Drawing.Point(712, 364)
        Me.btnOff64.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOff64.Name = "btnOff64"
        Me.btnOff64.Size = New System.Drawing.Size(22, 22)
        Me.btnOff64.TabIndex = 0
        Me.btnOff64.Tag = "64"
        Me.btnOff64.Text = "0"
        Me.btnOff64.UseVisualStyleBackColor = True
        Me.btnOff64.Visible = False
        '
        'btnOn64
        '
        Me.btnOn64.Location = New System.Drawing.Point(736, 364)
        Me.btnOn64.Margin = New System.Windows.Forms.Padding(1)
        Me.btnOn64.Name = "btnOn64"
        Me.btnOn64.Size = New System.Drawing.Size(22, 22)
        Me.btnOn64.TabIndex = 1
        Me.btnOn64.Tag = "64"
        Me.btnOn64.Text = "|"
        Me.btnOn64.UseVisualStyleBackColor = True
        Me.btnOn64.Visible = False
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
