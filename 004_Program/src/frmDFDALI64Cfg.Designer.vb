Partial Class frmDFDALI64Cfg
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.tabDALI = New System.Windows.Forms.TabControl
        Me.tpgAddressing = New System.Windows.Forms.TabPage
        Me.btnResetModule = New System.Windows.Forms.Button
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
        Me.btnOn53 = New System.Windows.Forms.Button
        Me.btnOff32 = New System.Windows.Forms.Button
        Me.txtOldAdd63 = New System.Windows.Forms.TextBox
        Me.btnOn32 = New System.Windows.Forms.Button
        Me.txtNewAdd60 = New System.Windows.Forms.TextBox
        Me.lblRemap32 = New System.Windows.Forms.Label
        Me.btnOn61 = New System.Windows.Forms.Button
        Me.txtNewAdd32 = New System.Windows.Forms.TextBox
        Me.btnOff48 = New System.Windows.Forms.Button
        Me.chkMap32 = New System.Windows.Forms.CheckBox
        Me.btnOn62 = New System.Windows.Forms.Button
        Me.txtOldAdd32 = New System.Windows.Forms.TextBox
        Me.btnOn48 = New System.Windows.Forms.Button
        Me.chkMap33 = New System.Windows.Forms.CheckBox
        Me.btnOff56 = New System.Windows.Forms.Button
        Me.txtNewAdd33 = New System.Windows.Forms.TextBox
        Me.lblRemap48 = New System.Windows.Forms.Label
        Me.lblRemap33 = New System.Windows.Forms.Label
        Me.btnOff63 = New System.Windows.Forms.Button
        Me.btnOn33 = New System.Windows.Forms.Button
        Me.txtNewAdd48 = New System.Windows.Forms.TextBox
        Me.btnOff33 = New System.Windows.Forms.Button
        Me.btnOn56 = New System.Windows.Forms.Button
        Me.txtOldAdd33 = New System.Windows.Forms.TextBox
        Me.chkMap48 = New System.Windows.Forms.CheckBox
        Me.lblRemap34 = New System.Windows.Forms.Label
        Me.btnOff60 = New System.Windows.Forms.Button
        Me.txtNewAdd34 = New System.Windows.Forms.TextBox
        Me.txtOldAdd48 = New System.Windows.Forms.TextBox
        Me.btnOn34 = New System.Windows.Forms.Button
        Me.lblRemap56 = New System.Windows.Forms.Label
        Me.chkMap34 = New System.Windows.Forms.CheckBox
        Me.chkMap49 = New System.Windows.Forms.CheckBox
        Me.btnOff34 = New System.Windows.Forms.Button
        Me.lblRemap63 = New System.Windows.Forms.Label
        Me.txtOldAdd34 = New System.Windows.Forms.TextBox
        Me.txtNewAdd49 = New System.Windows.Forms.TextBox
        Me.btnOn35 = New System.Windows.Forms.Button
        Me.txtNewAdd56 = New System.Windows.Forms.TextBox
        Me.txtNewAdd35 = New System.Windows.Forms.TextBox
        Me.lblRemap49 = New System.Windows.Forms.Label
        Me.chkMap35 = New System.Windows.Forms.CheckBox
        Me.btnOn60 = New System.Windows.Forms.Button
        Me.lblRemap35 = New System.Windows.Forms.Label
        Me.btnOn49 = New System.Windows.Forms.Button
        Me.btnOff35 = New System.Windows.Forms.Button
        Me.chkMap56 = New System.Windows.Forms.CheckBox
        Me.txtOldAdd35 = New System.Windows.Forms.TextBox
        Me.btnOff49 = New System.Windows.Forms.Button
        Me.txtOldAdd37 = New System.Windows.Forms.TextBox
        Me.chkMap63 = New System.Windows.Forms.CheckBox
        Me.btnOff37 = New System.Windows.Forms.Button
        Me.txtOldAdd49 = New System.Windows.Forms.TextBox
        Me.lblRemap38 = New System.Windows.Forms.Label
        Me.txtOldAdd56 = New System.Windows.Forms.TextBox
        Me.btnOn37 = New System.Windows.Forms.Button
        Me.lblRemap50 = New System.Windows.Forms.Label
        Me.txtNewAdd38 = New System.Windows.Forms.TextBox
        Me.lblRemap60 = New System.Windows.Forms.Label
        Me.lblRemap37 = New System.Windows.Forms.Label
        Me.txtNewAdd50 = New System.Windows.Forms.TextBox
        Me.txtNewAdd37 = New System.Windows.Forms.TextBox
        Me.chkMap57 = New System.Windows.Forms.CheckBox
        Me.chkMap38 = New System.Windows.Forms.CheckBox
        Me.btnOn50 = New System.Windows.Forms.Button
        Me.chkMap37 = New System.Windows.Forms.CheckBox
        Me.txtNewAdd63 = New System.Windows.Forms.TextBox
        Me.btnOff38 = New System.Windows.Forms.Button
        Me.chkMap50 = New System.Windows.Forms.CheckBox
        Me.txtOldAdd36 = New System.Windows.Forms.TextBox
        Me.txtNewAdd57 = New System.Windows.Forms.TextBox
        Me.txtOldAdd38 = New System.Windows.Forms.TextBox
        Me.btnOff50 = New System.Windows.Forms.Button
        Me.chkMap36 = New System.Windows.Forms.CheckBox
        Me.txtOldAdd50 = New System.Windows.Forms.TextBox
        Me.btnOn39 = New System.Windows.Forms.Button
        Me.lblRemap57 = New System.Windows.Forms.Label
        Me.txtNewAdd36 = New System.Windows.Forms.TextBox
        Me.btnOn51 = New System.Windows.Forms.Button
        Me.txtNewAdd39 = New System.Windows.Forms.TextBox
        Me.btnOn63 = New System.Windows.Forms.Button
        Me.lblRemap36 = New System.Windows.Forms.Label
        Me.txtNewAdd51 = New System.Windows.Forms.TextBox
        Me.chkMap39 = New System.Windows.Forms.CheckBox
        Me.btnOn57 = New System.Windows.Forms.Button
        Me.btnOn36 = New System.Windows.Forms.Button
        Me.chkMap51 = New System.Windows.Forms.CheckBox
        Me.lblRemap39 = New System.Windows.Forms.Label
        Me.chkMap60 = New System.Windows.Forms.CheckBox
        Me.btnOff36 = New System.Windows.Forms.Button
        Me.lblRemap51 = New System.Windows.Forms.Label
        Me.btnOff39 = New System.Windows.Forms.Button
        Me.btnOff57 = New System.Windows.Forms.Button
        Me.btnOn38 = New System.Windows.Forms.Button
        Me.btnOff51 = New System.Windows.Forms.Button
        Me.txtOldAdd39 = New System.Windows.Forms.TextBox
        Me.txtOldAdd62 = New System.Windows.Forms.TextBox
        Me.txtOldAdd43 = New System.Windows.Forms.TextBox
        Me.txtOldAdd51 = New System.Windows.Forms.TextBox
        Me.btnOff43 = New System.Windows.Forms.Button
        Me.txtOldAdd57 = New System.Windows.Forms.TextBox
        Me.txtOldAdd45 = New System.Windows.Forms.TextBox
        Me.txtOldAdd53 = New System.Windows.Forms.TextBox
        Me.lblRemap43 = New System.Windows.Forms.Label
        Me.txtOldAdd60 = New System.Windows.Forms.TextBox
        Me.btnOff45 = New System.Windows.Forms.Button
        Me.btnOff53 = New System.Windows.Forms.Button
        Me.chkMap43 = New System.Windows.Forms.CheckBox
        Me.lblRemap58 = New System.Windows.Forms.Label
        Me.lblRemap46 = New System.Windows.Forms.Label
        Me.lblRemap54 = New System.Windows.Forms.Label
        Me.txtNewAdd43 = New System.Windows.Forms.TextBox
        Me.btnOff62 = New System.Windows.Forms.Button
        Me.btnOn43 = New System.Windows.Forms.Button
        Me.txtNewAdd46 = New System.Windows.Forms.TextBox
        Me.txtNewAdd58 = New System.Windows.Forms.TextBox
        Me.txtOldAdd42 = New System.Windows.Forms.TextBox
        Me.txtNewAdd54 = New System.Windows.Forms.TextBox
        Me.lblRemap45 = New System.Windows.Forms.Label
        Me.chkMap61 = New System.Windows.Forms.CheckBox
        Me.btnOff42 = New System.Windows.Forms.Button
        Me.lblRemap53 = New System.Windows.Forms.Label
        Me.txtNewAdd45 = New System.Windows.Forms.TextBox
        Me.btnOn58 = New System.Windows.Forms.Button
        Me.chkMap42 = New System.Windows.Forms.CheckBox
        Me.txtNewAdd53 = New System.Windows.Forms.TextBox
        Me.chkMap46 = New System.Windows.Forms.CheckBox
        Me.chkMap62 = New System.Windows.Forms.CheckBox
        Me.btnOn42 = New System.Windows.Forms.Button
        Me.chkMap54 = New System.Windows.Forms.CheckBox
        Me.chkMap45 = New System.Windows.Forms.CheckBox
        Me.chkMap58 = New System.Windows.Forms.CheckBox
        Me.txtNewAdd42 = New System.Windows.Forms.TextBox
        Me.chkMap53 = New System.Windows.Forms.CheckBox
        Me.btnOff46 = New System.Windows.Forms.Button
        Me.txtNewAdd61 = New System.Windows.Forms.TextBox
        Me.lblRemap42 = New System.Windows.Forms.Label
        Me.btnOff54 = New System.Windows.Forms.Button
        Me.txtOldAdd44 = New System.Windows.Forms.TextBox
        Me.btnOff58 = New System.Windows.Forms.Button
        Me.txtOldAdd41 = New System.Windows.Forms.TextBox
        Me.txtOldAdd52 = New System.Windows.Forms.TextBox
        Me.txtOldAdd46 = New System.Windows.Forms.TextBox
        Me.lblRemap61 = New System.Windows.Forms.Label
        Me.btnOff41 = New System.Windows.Forms.Button
        Me.txtOldAdd54 = New System.Windows.Forms.TextBox
        Me.chkMap44 = New System.Windows.Forms.CheckBox
        Me.txtOldAdd58 = New System.Windows.Forms.TextBox
        Me.btnOn41 = New System.Windows.Forms.Button
        Me.chkMap52 = New System.Windows.Forms.CheckBox
        Me.btnOn47 = New System.Windows.Forms.Button
        Me.txtNewAdd62 = New System.Windows.Forms.TextBox
        Me.lblRemap41 = New System.Windows.Forms.Label
        Me.btnOn55 = New System.Windows.Forms.Button
        Me.txtNewAdd44 = New System.Windows.Forms.TextBox
        Me.btnOn59 = New System.Windows.Forms.Button
        Me.txtNewAdd41 = New System.Windows.Forms.TextBox
        Me.txtNewAdd52 = New System.Windows.Forms.TextBox
        Me.txtNewAdd47 = New System.Windows.Forms.TextBox
        Me.txtNewAdd59 = New System.Windows.Forms.TextBox
        Me.chkMap41 = New System.Windows.Forms.CheckBox
        Me.txtNewAdd55 = New System.Windows.Forms.TextBox
        Me.lblRemap44 = New System.Windows.Forms.Label
        Me.lblRemap62 = New System.Windows.Forms.Label
        Me.txtOldAdd40 = New System.Windows.Forms.TextBox
        Me.lblRemap52 = New System.Windows.Forms.Label
        Me.chkMap47 = New System.Windows.Forms.CheckBox
        Me.chkMap59 = New System.Windows.Forms.CheckBox
        Me.chkMap40 = New System.Windows.Forms.CheckBox
        Me.chkMap55 = New System.Windows.Forms.CheckBox
        Me.btnOn44 = New System.Windows.Forms.Button
        Me.btnOff61 = New System.Windows.Forms.Button
        Me.txtNewAdd40 = New System.Windows.Forms.TextBox
        Me.btnOn52 = New System.Windows.Forms.Button
        Me.lblRemap47 = New System.Windows.Forms.Label
        Me.lblRemap59 = New System.Windows.Forms.Label
        Me.lblRemap40 = New System.Windows.Forms.Label
        Me.lblRemap55 = New System.Windows.Forms.Label
        Me.btnOff44 = New System.Windows.Forms.Button
        Me.txtOldAdd61 = New System.Windows.Forms.TextBox
        Me.btnOn40 = New System.Windows.Forms.Button
        Me.btnOff52 = New System.Windows.Forms.Button
        Me.btnOff47 = New System.Windows.Forms.Button
        Me.btnOff59 = New System.Windows.Forms.Button
        Me.btnOff40 = New System.Windows.Forms.Button
        Me.btnOff55 = New System.Windows.Forms.Button
        Me.btnOn46 = New System.Windows.Forms.Button
        Me.txtOldAdd59 = New System.Windows.Forms.TextBox
        Me.btnOn45 = New System.Windows.Forms.Button
        Me.btnOn54 = New System.Windows.Forms.Button
        Me.txtOldAdd47 = New System.Windows.Forms.TextBox
        Me.txtOldAdd55 = New System.Windows.Forms.TextBox
        Me.btnAllOn0 = New System.Windows.Forms.Button
        Me.btnAllOff0 = New System.Windows.Forms.Button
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
        Me.chkMap0 = New System.Windows.Forms.CheckBox
        Me.txtNewAdd0 = New System.Windows.Forms.TextBox
        Me.lblRemap0 = New System.Windows.Forms.Label
        Me.btnOn0 = New System.Windows.Forms.Button
        Me.btnOff0 = New System.Windows.Forms.Button
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.linMap = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.tpgGroups = New System.Windows.Forms.TabPage
        Me.btnSend3 = New System.Windows.Forms.Button
        Me.btnMemorize = New System.Windows.Forms.Button
        Me.btn3364 = New System.Windows.Forms.Button
        Me.btn132 = New System.Windows.Forms.Button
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
        Me.btnOn63g = New System.Windows.Forms.Button
        Me.btnOn62g = New System.Windows.Forms.Button
        Me.btnOn61g = New System.Windows.Forms.Button
        Me.btnOn60g = New System.Windows.Forms.Button
        Me.btnOn59g = New System.Windows.Forms.Button
        Me.btnOn58g = New System.Windows.Forms.Button
        Me.btnOn57g = New System.Windows.Forms.Button
        Me.btnOn56g = New System.Windows.Forms.Button
        Me.btnOn55g = New System.Windows.Forms.Button
        Me.btnOn54g = New System.Windows.Forms.Button
        Me.btnOn53g = New System.Windows.Forms.Button
        Me.btnOn52g = New System.Windows.Forms.Button
        Me.btnOn51g = New System.Windows.Forms.Button
        Me.btnOn50g = New System.Windows.Forms.Button
        Me.btnOn49g = New System.Windows.Forms.Button
        Me.btnOn48g = New System.Windows.Forms.Button
        Me.btnOn47g = New System.Windows.Forms.Button
        Me.btnOn46g = New System.Windows.Forms.Button
        Me.btnOn45g = New System.Windows.Forms.Button
        Me.btnOn44g = New System.Windows.Forms.Button
        Me.btnOn43g = New System.Windows.Forms.Button
        Me.btnOn42g = New System.Windows.Forms.Button
        Me.btnOn41g = New System.Windows.Forms.Button
        Me.btnOn40g = New System.Windows.Forms.Button
        Me.btnOn39g = New System.Windows.Forms.Button
        Me.btnOn38g = New System.Windows.Forms.Button
        Me.btnOn37g = New System.Windows.Forms.Button
        Me.btnOn36g = New System.Windows.Forms.Button
        Me.btnOn35g = New System.Windows.Forms.Button
        Me.btnOn34g = New System.Windows.Forms.Button
        Me.btnOn33g = New System.Windows.Forms.Button
        Me.btnOn32g = New System.Windows.Forms.Button
        Me.btnOff63g = New System.Windows.Forms.Button
        Me.btnOff62g = New System.Windows.Forms.Button
        Me.btnOff61g = New System.Windows.Forms.Button
        Me.btnOff60g = New System.Windows.Forms.Button
        Me.btnOff59g = New System.Windows.Forms.Button
        Me.btnOff58g = New System.Windows.Forms.Button
        Me.btnOff57g = New System.Windows.Forms.Button
        Me.btnOff56g = New System.Windows.Forms.Button
        Me.btnOff55g = New System.Windows.Forms.Button
        Me.btnOff54g = New System.Windows.Forms.Button
        Me.btnOff53g = New System.Windows.Forms.Button
        Me.btnOff52g = New System.Windows.Forms.Button
        Me.btnOff51g = New System.Windows.Forms.Button
        Me.btnOff50g = New System.Windows.Forms.Button
        Me.btnOff49g = New System.Windows.Forms.Button
        Me.btnOff48g = New System.Windows.Forms.Button
        Me.btnOff47g = New System.Windows.Forms.Button
        Me.btnOff46g = New System.Windows.Forms.Button
        Me.btnOff45g = New System.Windows.Forms.Button
        Me.btnOff44g = New System.Windows.Forms.Button
        Me.btnOff43g = New System.Windows.Forms.Button
        Me.btnOff42g = New System.Windows.Forms.Button
        Me.btnOff41g = New System.Windows.Forms.Button
        Me.btnOff40g = New System.Windows.Forms.Button
        Me.btnOff39g = New System.Windows.Forms.Button
        Me.btnOff38g = New System.Windows.Forms.Button
        Me.btnOff37g = New System.Windows.Forms.Button
        Me.btnOff36g = New System.Windows.Forms.Button
        Me.btnOff35g = New System.Windows.Forms.Button
        Me.btnOff34g = New System.Windows.Forms.Button
        Me.btnOff33g = New System.Windows.Forms.Button
        Me.btnOff32g = New System.Windows.Forms.Button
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
        Me.btnToEqu = New System.Windows.Forms.Button
        Me.btnFromEqu = New System.Windows.Forms.Button
        Me.btnSaveIV = New System.Windows.Forms.Button
        Me.btnLoadIV = New System.Windows.Forms.Button
        Me.btnDefault = New System.Windows.Forms.Button
        Me.btnSend5 = New System.Windows.Forms.Button
        Me.btnSend4 = New System.Windows.Forms.Button
        Me.pnlCommand = New System.Windows.Forms.Panel
        Me.optCmdOff = New System.Windows.Forms.RadioButton
        Me.optCmdP = New System.Windows.Forms.RadioButton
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
        Me.tpgInput = New System.Windows.Forms.TabPage
        Me.lblLevel3 = New System.Windows.Forms.Label
        Me.lblLevel2 = New System.Windows.Forms.Label
        Me.lblLevel1 = New System.Windows.Forms.Label
        Me.lblLevel0 = New System.Windows.Forms.Label
        Me.btnDefaultI = New System.Windows.Forms.Button
        Me.btnSend7 = New System.Windows.Forms.Button
        Me.btnSend6 = New System.Windows.Forms.Button
        Me.btnRemove14 = New System.Windows.Forms.Button
        Me.txtMemorize15 = New System.Windows.Forms.TextBox
        Me.btnRemove13 = New System.Windows.Forms.Button
        Me.btnRemove12 = New System.Windows.Forms.Button
        Me.txtMemorize14 = New System.Windows.Forms.TextBox
        Me.btnAdd12 = New System.Windows.Forms.Button
        Me.txtMemorize13 = New System.Windows.Forms.TextBox
        Me.btnRemove15 = New System.Windows.Forms.Button
        Me.btnAdd15 = New System.Windows.Forms.Button
        Me.btnAdd14 = New System.Windows.Forms.Button
        Me.btnAdd13 = New System.Windows.Forms.Button
        Me.txtMemorize12 = New System.Windows.Forms.TextBox
        Me.btnRemove10 = New System.Windows.Forms.Button
        Me.txtMemorize11 = New System.Windows.Forms.TextBox
        Me.btnRemove9 = New System.Windows.Forms.Button
        Me.btnRemove8 = New System.Windows.Forms.Button
        Me.txtMemorize10 = New System.Windows.Forms.TextBox
        Me.btnAdd8 = New System.Windows.Forms.Button
        Me.txtMemorize9 = New System.Windows.Forms.TextBox
        Me.btnRemove11 = New System.Windows.Forms.Button
        Me.btnAdd11 = New System.Windows.Forms.Button
        Me.btnAdd10 = New System.Windows.Forms.Button
        Me.btnAdd9 = New System.Windows.Forms.Button
        Me.txtMemorize8 = New System.Windows.Forms.TextBox
        Me.btnRemove6 = New System.Windows.Forms.Button
        Me.txtMemorize7 = New System.Windows.Forms.TextBox
        Me.btnRemove5 = New System.Windows.Forms.Button
        Me.btnRemove4 = New System.Windows.Forms.Button
        Me.txtMemorize6 = New System.Windows.Forms.TextBox
        Me.btnAdd4 = New System.Windows.Forms.Button
        Me.txtMemorize5 = New System.Windows.Forms.TextBox
        Me.btnRemove7 = New System.Windows.Forms.Button
        Me.btnAdd7 = New System.Windows.Forms.Button
        Me.btnAdd6 = New System.Windows.Forms.Button
        Me.btnAdd5 = New System.Windows.Forms.Button
        Me.txtMemorize4 = New System.Windows.Forms.TextBox
        Me.btnRemove2 = New System.Windows.Forms.Button
        Me.txtMemorize3 = New System.Windows.Forms.TextBox
        Me.btnRemove1 = New System.Windows.Forms.Button
        Me.btnRemove0 = New System.Windows.Forms.Button
        Me.txtMemorize2 = New System.Windows.Forms.TextBox
        Me.btnAdd0 = New System.Windows.Forms.Button
        Me.txtMemorize1 = New System.Windows.Forms.TextBox
        Me.btnRemove3 = New System.Windows.Forms.Button
        Me.btnAdd3 = New System.Windows.Forms.Button
        Me.btnAdd2 = New System.Windows.Forms.Button
        Me.btnAdd1 = New System.Windows.Forms.Button
        Me.txtMemorize0 = New System.Windows.Forms.TextBox
        Me.lstDefault = New System.Windows.Forms.ListBox
        Me.tpgReg = New System.Windows.Forms.TabPage
        Me.btnDefaultReg = New System.Windows.Forms.Button
        Me.txtReg = New System.Windows.Forms.TextBox
        Me.dgvReg = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnSend9 = New System.Windows.Forms.Button
        Me.btnSend8 = New System.Windows.Forms.Button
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
        Me.chkAddress1 = New System.Windows.Forms.CheckBox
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
        Me.tpgInput.SuspendLayout()
        Me.tpgReg.SuspendLayout()
        CType(Me.dgvReg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.tabDALI.Controls.Add(Me.tpgAddressing)
        Me.tabDALI.Controls.Add(Me.tpgMapping)
        Me.tabDALI.Controls.Add(Me.tpgGroups)
        Me.tabDALI.Controls.Add(Me.tpgGlobal)
        Me.tabDALI.Controls.Add(Me.tpgStatus)
        Me.tabDALI.Controls.Add(Me.tpgIV)
        Me.tabDALI.Controls.Add(Me.tpgInput)
        Me.tabDALI.Controls.Add(Me.tpgReg)
        Me.tabDALI.Location = New System.Drawing.Point(12, 38)
        Me.tabDALI.Name = "tabDALI"
        Me.tabDALI.SelectedIndex = 0
        Me.tabDALI.Size = New System.Drawing.Size(890, 468)
        Me.tabDALI.TabIndex = 0
        Me.tpgAddressing.Controls.Add(Me.btnResetModule)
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
        Me.btnResetModule.Location = New System.Drawing.Point(30, 329)
        Me.btnResetModule.Name = "btnResetModule"
        Me.btnResetModule.Size = New System.Drawing.Size(157, 23)
        Me.btnResetModule.TabIndex = 25
        Me.btnResetModule.Text = "Reset Module"
        Me.btnResetModule.UseVisualStyleBackColor = True
        Me.lblAddress2.Location = New System.Drawing.Point(467, 214)
        Me.lblAddress2.Name = "lblAddress2"
        Me.lblAddress2.Size = New System.Drawing.Size(263, 23)
        Me.lblAddress2.TabIndex = 24
        Me.lblAddress2.Text = "Ballast Address:"
        Me.lblAddress2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAddress1.Location = New System.Drawing.Point(467, 143)
        Me.lblAddress1.Name = "lblAddress1"
        Me.lblAddress1.Size = New System.Drawing.Size(263, 23)
        Me.lblAddress1.TabIndex = 23
        Me.lblAddress1.Text = "Ballast Address:"
        Me.lblAddress1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAddress0.Location = New System.Drawing.Point(467, 58)
        Me.lblAddress0.Name = "lblAddress0"
        Me.lblAddress0.Size = New System.Drawing.Size(263, 23)
        Me.lblAddress0.TabIndex = 22
        Me.lblAddress0.Text = "Starting Address:"
        Me.lblAddress0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAddress0.Visible = False
        Me.txtBallastAdd2.Location = New System.Drawing.Point(736, 216)
        Me.txtBallastAdd2.MaxLength = 3
        Me.txtBallastAdd2.Name = "txtBallastAdd2"
        Me.txtBallastAdd2.Size = New System.Drawing.Size(38, 20)
        Me.txtBallastAdd2.TabIndex = 21
        Me.txtBallastAdd2.Text = "1"
        Me.txtBallastAdd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBallastAdd1.Location = New System.Drawing.Point(736, 145)
        Me.txtBallastAdd1.MaxLength = 3
        Me.txtBallastAdd1.Name = "txtBallastAdd1"
        Me.txtBallastAdd1.Size = New System.Drawing.Size(38, 20)
        Me.txtBallastAdd1.TabIndex = 20
        Me.txtBallastAdd1.Text = "1"
        Me.txtBallastAdd1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBallastAdd0.Location = New System.Drawing.Point(736, 60)
        Me.txtBallastAdd0.MaxLength = 3
        Me.txtBallastAdd0.Name = "txtBallastAdd0"
        Me.txtBallastAdd0.Size = New System.Drawing.Size(38, 20)
        Me.txtBallastAdd0.TabIndex = 19
        Me.txtBallastAdd0.Text = "1"
        Me.txtBallastAdd0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBallastAdd0.Visible = False
        Me.optAddress5.AutoSize = True
        Me.optAddress5.Location = New System.Drawing.Point(30, 217)
        Me.optAddress5.Name = "optAddress5"
        Me.optAddress5.Size = New System.Drawing.Size(227, 17)
        Me.optAddress5.TabIndex = 18
        Me.optAddress5.Text = "Restore default setting for specified ballast "
        Me.optAddress5.UseVisualStyleBackColor = True
        Me.optAddress4.AutoSize = True
        Me.optAddress4.Location = New System.Drawing.Point(30, 194)
        Me.optAddress4.Name = "optAddress4"
        Me.optAddress4.Size = New System.Drawing.Size(251, 17)
        Me.optAddress4.TabIndex = 17
        Me.optAddress4.Text = "Restore default setting for all connected ballasts"
        Me.optAddress4.UseVisualStyleBackColor = True
        Me.optAddress3.AutoSize = True
        Me.optAddress3.Location = New System.Drawing.Point(30, 146)
        Me.optAddress3.Name = "optAddress3"
        Me.optAddress3.Size = New System.Drawing.Size(206, 17)
        Me.optAddress3.TabIndex = 16
        Me.optAddress3.Text = "Remove address from specified ballast"
        Me.optAddress3.UseVisualStyleBackColor = True
        Me.optAddress2.AutoSize = True
        Me.optAddress2.Location = New System.Drawing.Point(30, 123)
        Me.optAddress2.Name = "optAddress2"
        Me.optAddress2.Size = New System.Drawing.Size(233, 17)
        Me.optAddress2.TabIndex = 15
        Me.optAddress2.Text = "Remove address from all connected ballasts"
        Me.optAddress2.UseVisualStyleBackColor = True
        Me.optAddress1.AutoSize = True
        Me.optAddress1.Location = New System.Drawing.Point(30, 73)
        Me.optAddress1.Name = "optAddress1"
        Me.optAddress1.Size = New System.Drawing.Size(278, 17)
        Me.optAddress1.TabIndex = 14
        Me.optAddress1.Text = "Set address for all connected ballasts without address"
        Me.optAddress1.UseVisualStyleBackColor = True
        Me.optAddress1.Visible = False
        Me.optAddress0.AutoSize = True
        Me.optAddress0.Checked = True
        Me.optAddress0.Location = New System.Drawing.Point(30, 50)
        Me.optAddress0.Name = "optAddress0"
        Me.optAddress0.Size = New System.Drawing.Size(201, 17)
        Me.optAddress0.TabIndex = 12
        Me.optAddress0.TabStop = True
        Me.optAddress0.Text = "Set address for all connected ballasts"
        Me.optAddress0.UseVisualStyleBackColor = True
        Me.optAddress0.Visible = False
        Me.btnSend0.Location = New System.Drawing.Point(801, 413)
        Me.btnSend0.Name = "btnSend0"
        Me.btnSend0.Size = New System.Drawing.Size(75, 23)
        Me.btnSend0.TabIndex = 11
        Me.btnSend0.Tag = "0"
        Me.btnSend0.Text = "&Start"
        Me.btnSend0.UseVisualStyleBackColor = True
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 3)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.linAddress4, Me.linAddress3, Me.linAddress2, Me.linAddress1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(876, 436)
        Me.ShapeContainer1.TabIndex = 13
        Me.ShapeContainer1.TabStop = False
        Me.linAddress4.Name = "linAddress4"
        Me.linAddress4.X1 = 20
        Me.linAddress4.X2 = 780
        Me.linAddress4.Y1 = 255
        Me.linAddress4.Y2 = 255
        Me.linAddress3.Name = "linAddress3"
        Me.linAddress3.X1 = 20
        Me.linAddress3.X2 = 780
        Me.linAddress3.Y1 = 175
        Me.linAddress3.Y2 = 175
        Me.linAddress2.Name = "LineShape1"
        Me.linAddress2.X1 = 20
        Me.linAddress2.X2 = 780
        Me.linAddress2.Y1 = 100
        Me.linAddress2.Y2 = 100
        Me.linAddress1.Name = "linAddress1"
        Me.linAddress1.Visible = False
        Me.linAddress1.X1 = 20
        Me.linAddress1.X2 = 780
        Me.linAddress1.Y1 = 30
        Me.linAddress1.Y2 = 30
        Me.tpgMapping.Controls.Add(Me.btnOn53)
        Me.tpgMapping.Controls.Add(Me.btnOff32)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd63)
        Me.tpgMapping.Controls.Add(Me.btnOn32)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd60)
        Me.tpgMapping.Controls.Add(Me.lblRemap32)
        Me.tpgMapping.Controls.Add(Me.btnOn61)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd32)
        Me.tpgMapping.Controls.Add(Me.btnOff48)
        Me.tpgMapping.Controls.Add(Me.chkMap32)
        Me.tpgMapping.Controls.Add(Me.btnOn62)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd32)
        Me.tpgMapping.Controls.Add(Me.btnOn48)
        Me.tpgMapping.Controls.Add(Me.chkMap33)
        Me.tpgMapping.Controls.Add(Me.btnOff56)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd33)
        Me.tpgMapping.Controls.Add(Me.lblRemap48)
        Me.tpgMapping.Controls.Add(Me.lblRemap33)
        Me.tpgMapping.Controls.Add(Me.btnOff63)
        Me.tpgMapping.Controls.Add(Me.btnOn33)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd48)
        Me.tpgMapping.Controls.Add(Me.btnOff33)
        Me.tpgMapping.Controls.Add(Me.btnOn56)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd33)
        Me.tpgMapping.Controls.Add(Me.chkMap48)
        Me.tpgMapping.Controls.Add(Me.lblRemap34)
        Me.tpgMapping.Controls.Add(Me.btnOff60)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd34)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd48)
        Me.tpgMapping.Controls.Add(Me.btnOn34)
        Me.tpgMapping.Controls.Add(Me.lblRemap56)
        Me.tpgMapping.Controls.Add(Me.chkMap34)
        Me.tpgMapping.Controls.Add(Me.chkMap49)
        Me.tpgMapping.Controls.Add(Me.btnOff34)
        Me.tpgMapping.Controls.Add(Me.lblRemap63)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd34)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd49)
        Me.tpgMapping.Controls.Add(Me.btnOn35)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd56)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd35)
        Me.tpgMapping.Controls.Add(Me.lblRemap49)
        Me.tpgMapping.Controls.Add(Me.chkMap35)
        Me.tpgMapping.Controls.Add(Me.btnOn60)
        Me.tpgMapping.Controls.Add(Me.lblRemap35)
        Me.tpgMapping.Controls.Add(Me.btnOn49)
        Me.tpgMapping.Controls.Add(Me.btnOff35)
        Me.tpgMapping.Controls.Add(Me.chkMap56)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd35)
        Me.tpgMapping.Controls.Add(Me.btnOff49)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd37)
        Me.tpgMapping.Controls.Add(Me.chkMap63)
        Me.tpgMapping.Controls.Add(Me.btnOff37)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd49)
        Me.tpgMapping.Controls.Add(Me.lblRemap38)
        Me.tpgMapping.Controls.Add(Me.txtOldAdd56)
        Me.tpgMapping.Controls.Add(Me.btnOn37)
        Me.tpgMapping.Controls.Add(Me.lblRemap50)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd38)
        Me.tpgMapping.Controls.Add(Me.lblRemap60)
        Me.tpgMapping.Controls.Add(Me.lblRemap37)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd50)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd37)
        Me.tpgMapping.Controls.Add(Me.chkMap57)
        Me.tpgMapping.Controls.Add(Me.chkMap38)
        Me.tpgMapping.Controls.Add(Me.btnOn50)
        Me.tpgMapping.Controls.Add(Me.chkMap37)
        Me.tpgMapping.Controls.Add(Me.txtNewAdd63)
        Me.tpgMapping.Controls.Add(Me.btnOff38)
        Me.tpgMapping.Controls.Add(Me.chkMap50)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
    End Sub
End Class
