<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScheduleConfigForm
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

    Public Sub New()
        InitializeComponent()
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblAdd = New System.Windows.Forms.Label
        Me.txtAdd = New System.Windows.Forms.TextBox
        Me.btnID = New System.Windows.Forms.Button
        Me.lblID = New System.Windows.Forms.Label
        Me.txtID = New System.Windows.Forms.TextBox
        Me.lblDescription = New System.Windows.Forms.Label
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.chkAll = New System.Windows.Forms.CheckBox
        Me.tabBlock = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.TabPage13 = New System.Windows.Forms.TabPage
        Me.TabPage14 = New System.Windows.Forms.TabPage
        Me.TabPage15 = New System.Windows.Forms.TabPage
        Me.dgvDFCK = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.txtValue = New System.Windows.Forms.TextBox
        Me.pnlMonday = New System.Windows.Forms.Panel
        Me.lblMonday = New System.Windows.Forms.Label
        Me.optMondayAuto = New System.Windows.Forms.RadioButton
        Me.optMondayOn = New System.Windows.Forms.RadioButton
        Me.optMondayOff = New System.Windows.Forms.RadioButton
        Me.btnCopyMonday = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.shp24HMonday = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpMonday4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpMonday3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpMonday2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpMonday1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.GridLine0 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape6 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape7 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape8 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape9 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape10 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape11 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape12 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape13 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape14 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape15 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape16 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape17 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape18 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape19 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape20 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape21 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape22 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape23 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.GridLine24 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape24 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.pnlTuesday = New System.Windows.Forms.Panel
        Me.lblTuesday = New System.Windows.Forms.Label
        Me.optTuesdayAuto = New System.Windows.Forms.RadioButton
        Me.optTuesdayOn = New System.Windows.Forms.RadioButton
        Me.optTuesdayOff = New System.Windows.Forms.RadioButton
        Me.btnCopyTuesday = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.shp24HTuesday = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpTuesday4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpTuesday3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpTuesday2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpTuesday1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.LineShape26 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape27 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape28 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape29 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape30 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape31 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape32 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape33 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape34 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape35 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape36 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape37 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape38 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape39 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape40 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape41 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape42 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape43 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape44 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape45 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape46 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape47 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape48 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape49 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape50 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape51 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.pnlWednesday = New System.Windows.Forms.Panel
        Me.lblWednesday = New System.Windows.Forms.Label
        Me.optWednesdayAuto = New System.Windows.Forms.RadioButton
        Me.optWednesdayOn = New System.Windows.Forms.RadioButton
        Me.optWednesdayOff = New System.Windows.Forms.RadioButton
        Me.btnCopyWednesday = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.shp24HWednesday = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpWednesday4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpWednesday3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpWednesday2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpWednesday1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.LineShape52 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape53 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape54 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape55 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape56 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape57 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape58 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape59 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape60 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape61 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape62 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape63 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape64 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape65 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape66 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape67 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape68 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape69 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape70 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape71 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape72 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape73 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape74 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape75 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape76 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape77 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.pnlThursday = New System.Windows.Forms.Panel
        Me.lblThursday = New System.Windows.Forms.Label
        Me.optThursdayAuto = New System.Windows.Forms.RadioButton
        Me.optThursdayOn = New System.Windows.Forms.RadioButton
        Me.optThursdayOff = New System.Windows.Forms.RadioButton
        Me.btnCopyThursday = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.shp24HThursday = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpThursday4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpThursday3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpThursday2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpThursday1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.LineShape78 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape79 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape80 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape81 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape82 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape83 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape84 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape85 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape86 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape87 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape88 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape89 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape90 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape91 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape92 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape93 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape94 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape95 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape96 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape97 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape98 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape99 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape100 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape101 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape102 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape103 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.pnlFriday = New System.Windows.Forms.Panel
        Me.lblFriday = New System.Windows.Forms.Label
        Me.optFridayAuto = New System.Windows.Forms.RadioButton
        Me.optFridayOn = New System.Windows.Forms.RadioButton
        Me.optFridayOff = New System.Windows.Forms.RadioButton
        Me.btnCopyFriday = New System.Windows.Forms.Button
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.ShapeContainer5 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.shp24HFriday = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpFriday4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpFriday3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpFriday2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpFriday1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.LineShape104 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape105 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape106 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape107 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape108 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape109 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape110 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape111 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape112 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape113 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape114 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape115 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape116 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape117 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape118 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape119 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape120 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape121 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape122 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape123 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape124 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape125 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape126 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape127 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape128 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape129 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.pnlSaturday = New System.Windows.Forms.Panel
        Me.lblSaturday = New System.Windows.Forms.Label
        Me.optSaturdayAuto = New System.Windows.Forms.RadioButton
        Me.optSaturdayOn = New System.Windows.Forms.RadioButton
        Me.optSaturdayOff = New System.Windows.Forms.RadioButton
        Me.btnCopySaturday = New System.Windows.Forms.Button
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.ShapeContainer6 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.shp24HSaturday = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpSaturday4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpSaturday3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpSaturday2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpSaturday1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.LineShape130 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape131 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape132 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape133 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape134 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape135 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape136 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape137 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape138 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape139 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape140 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape141 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape142 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape143 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape144 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape145 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape146 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape147 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape148 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape149 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape150 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape151 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape152 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape153 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape154 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape155 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.pnlSunday = New System.Windows.Forms.Panel
        Me.lblSunday = New System.Windows.Forms.Label
        Me.optSundayAuto = New System.Windows.Forms.RadioButton
        Me.optSundayOn = New System.Windows.Forms.RadioButton
        Me.optSundayOff = New System.Windows.Forms.RadioButton
        Me.btnCopySunday = New System.Windows.Forms.Button
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.ShapeContainer7 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.shp24HSunday = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpSunday4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpSunday3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpSunday2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.shpSunday1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.LineShape156 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape157 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape158 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape159 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape160 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape161 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape162 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape163 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape164 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape165 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape166 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape167 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape168 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape169 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape170 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape171 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape172 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape173 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape174 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape175 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape176 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape177 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape178 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape179 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape180 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape181 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.btnRead = New System.Windows.Forms.Button
        Me.btnProgram = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnLoad = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblStatus = New System.Windows.Forms.Label
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog
        Me.tabBlock.SuspendLayout()
        CType(Me.dgvDFCK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMonday.SuspendLayout()
        Me.pnlTuesday.SuspendLayout()
        Me.pnlWednesday.SuspendLayout()
        Me.pnlThursday.SuspendLayout()
        Me.pnlFriday.SuspendLayout()
        Me.pnlSaturday.SuspendLayout()
        Me.pnlSunday.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblAdd
        '
        Me.lblAdd.AutoSize = True
        Me.lblAdd.Location = New System.Drawing.Point(12, 15)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(50, 13)
        Me.lblAdd.TabIndex = 0
        Me.lblAdd.Text = "Address"
        '
        'txtAdd
        '
        Me.txtAdd.MaxLength = 3
        Me.txtAdd.Location = New System.Drawing.Point(70, 12)
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.Size = New System.Drawing.Size(40, 20)
        Me.txtAdd.TabIndex = 1
        Me.txtAdd.Text = "1"
        '
        'btnID
        '
        Me.btnID.Location = New System.Drawing.Point(120, 10)
        Me.btnID.Name = "btnID"
        Me.btnID.Size = New System.Drawing.Size(60, 23)
        Me.btnID.TabIndex = 2
        Me.btnID.Text = "ID"
        Me.btnID.UseVisualStyleBackColor = True
        '
        'lblID
        '
        Me.lblID.AutoSize = True
        Me.lblID.Location = New System.Drawing.Point(200, 15)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(70, 13)
        Me.lblID.TabIndex = 3
        Me.lblID.Text = "Module ID"
        '
        'txtID
        '
        Me.txtID.MaxLength = 1
        Me.txtID.Location = New System.Drawing.Point(275, 12)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(30, 20)
        Me.txtID.TabIndex = 4
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Location = New System.Drawing.Point(325, 15)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(60, 13)
        Me.lblDescription.TabIndex = 5
        Me.lblDescription.Text = "Description"
        '
        'txtDescription
        '
        Me.txtDescription.MaxLength = 16
        Me.txtDescription.Location = New System.Drawing.Point(395, 12)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(150, 20)
        Me.txtDescription.TabIndex = 6
        '
        'chkAll
        '
        Me.chkAll.AutoSize = True
        Me.chkAll.Location = New System.Drawing.Point(570, 14)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(120, 17)
        Me.chkAll.TabIndex = 7
        Me.chkAll.Text = "All blocks"
        '
        'tabBlock
        '
        Me.tabBlock.Controls.Add(Me.TabPage1)
        Me.tabBlock.Controls.Add(Me.TabPage2)
        Me.tabBlock.Controls.Add(Me.TabPage3)
        Me.tabBlock.Controls.Add(Me.TabPage4)
        Me.tabBlock.Controls.Add(Me.TabPage5)
        Me.tabBlock.Controls.Add(Me.TabPage6)
        Me.tabBlock.Controls.Add(Me.TabPage7)
        Me.tabBlock.Controls.Add(Me.TabPage8)
        Me.tabBlock.Controls.Add(Me.TabPage9)
        Me.tabBlock.Controls.Add(Me.TabPage10)
        Me.tabBlock.Controls.Add(Me.TabPage11)
        Me.tabBlock.Controls.Add(Me.TabPage12)
        Me.tabBlock.Controls.Add(Me.TabPage13)
        Me.tabBlock.Controls.Add(Me.TabPage14)
        Me.tabBlock.Controls.Add(Me.TabPage15)
        Me.tabBlock.SelectedIndex = 0
        Me.tabBlock.Location = New System.Drawing.Point(12, 42)
        Me.tabBlock.Name = "tabBlock"
        Me.tabBlock.Size = New System.Drawing.Size(985, 24)
        Me.tabBlock.TabIndex = 8
        '
        'TabPage1
        '
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(977, 0)
        Me.TabPage1.TabIndex = 9
        Me.TabPage1.Text = "1"
        '
        'TabPage2
        '
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(977, 0)
        Me.TabPage2.TabIndex = 10
        Me.TabPage2.Text = "2"
        '
        'TabPage3
        '
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(977, 0)
        Me.TabPage3.TabIndex = 11
        Me.TabPage3.Text = "3"
        '
        'TabPage4
        '
        Me.TabPage4.UseVisualStyleBackColor = True
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(977, 0)
        Me.TabPage4.TabIndex = 12
        Me.TabPage4.Text = "4"
        '
        'TabPage5
        '
        Me.TabPage5.UseVisualStyleBackColor = True
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(977, 0)
        Me.TabPage5.TabIndex = 13
        Me.TabPage5.Text = "5"
        '
        'TabPage6
        '
        Me.TabPage6.UseVisualStyleBackColor = True
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(977, 0)
        Me.TabPage6.TabIndex = 14
        Me.TabPage6.Text = "6"
        '
        'TabPage7
        '
        Me.TabPage7.UseVisualStyleBackColor = True
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(977, 0)
        Me.TabPage7.TabIndex = 15
        Me.TabPage7.Text = "7"
        '
        'TabPage8
        '
        Me.TabPage8.UseVisualStyleBackColor = True
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(977, 0)
        Me.TabPage8.TabIndex = 16
        Me.TabPage8.Text = "8"
        '
        'TabPage9
        '
        Me.TabPage9.UseVisualStyleBackColor = True
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(977, 0)
        Me.TabPage9.TabIndex = 17
        Me.TabPage9.Text = "9"
        '
        'TabPage10
        '
        Me.TabPage10.UseVisualStyleBackColor = True
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(977, 0)
        Me.TabPage10.TabIndex = 18
        Me.TabPage10.Text = "10"
        '
        'TabPage11
        '
        Me.TabPage11.UseVisualStyleBackColor = True
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(977, 0)
        Me.TabPage11.TabIndex = 19
        Me.TabPage11.Text = "11"
        '
        'TabPage12
        '
        Me.TabPage12.UseVisualStyleBackColor = True
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(977, 0)
        Me.TabPage12.TabIndex = 20
        Me.TabPage12.Text = "12"
        '
        'TabPage13
        '
        Me.TabPage13.UseVisualStyleBackColor = True
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(977, 0)
        Me.TabPage13.TabIndex = 21
        Me.TabPage13.Text = "13"
        '
        'TabPage14
        '
        Me.TabPage14.UseVisualStyleBackColor = True
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(977, 0)
        Me.TabPage14.TabIndex = 22
        Me.TabPage14.Text = "14"
        '
        'TabPage15
        '
        Me.TabPage15.UseVisualStyleBackColor = True
        Me.TabPage15.Location = New System.Drawing.Point(4, 22)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Size = New System.Drawing.Size(977, 0)
        Me.TabPage15.TabIndex = 23
        Me.TabPage15.Text = "15"
        '
        'Column1
        '
        Me.Column1.HeaderText = "On"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 32
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        Me.Column2.HeaderText = ""
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 32
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column3
        '
        Me.Column3.HeaderText = ""
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 16
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column4
        '
        Me.Column4.HeaderText = "Off"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 32
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column5
        '
        Me.Column5.HeaderText = ""
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 32
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column6
        '
        Me.Column6.HeaderText = "En."
        Me.Column6.Name = "Column6"
        Me.Column6.Width = 32
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgvDFCK
        '
        Me.dgvDFCK.AllowUserToAddRows = False
        Me.dgvDFCK.AllowUserToDeleteRows = False
        Me.dgvDFCK.AllowUserToResizeColumns = False
        Me.dgvDFCK.AllowUserToResizeRows = False
        Me.dgvDFCK.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvDFCK.ColumnHeadersHeight = 20
        Me.dgvDFCK.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6})
        Me.dgvDFCK.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvDFCK.MultiSelect = False
        Me.dgvDFCK.ReadOnly = True
        Me.dgvDFCK.RowHeadersVisible = False
        Me.dgvDFCK.RowTemplate.Height = 20
        Me.dgvDFCK.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvDFCK.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvDFCK.Location = New System.Drawing.Point(12, 70)
        Me.dgvDFCK.Name = "dgvDFCK"
        Me.dgvDFCK.Size = New System.Drawing.Size(180, 583)
        Me.dgvDFCK.TabIndex = 24
        '
        'txtValue
        '
        Me.txtValue.MaxLength = 2
        Me.txtValue.Visible = False
        Me.txtValue.Location = New System.Drawing.Point(12, 70)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(32, 20)
        Me.txtValue.TabIndex = 25
        '
        'pnlMonday
        '
        Me.pnlMonday.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMonday.Controls.Add(Me.btnCopyMonday)
        Me.pnlMonday.Controls.Add(Me.optMondayOff)
        Me.pnlMonday.Controls.Add(Me.optMondayOn)
        Me.pnlMonday.Controls.Add(Me.optMondayAuto)
        Me.pnlMonday.Controls.Add(Me.lblMonday)
        Me.pnlMonday.Controls.Add(Me.Label1)
        Me.pnlMonday.Controls.Add(Me.Label2)
        Me.pnlMonday.Controls.Add(Me.Label3)
        Me.pnlMonday.Controls.Add(Me.Label4)
        Me.pnlMonday.Controls.Add(Me.Label5)
        Me.pnlMonday.Controls.Add(Me.ShapeContainer1)
        Me.pnlMonday.Location = New System.Drawing.Point(196, 90)
        Me.pnlMonday.Name = "pnlMonday"
        Me.pnlMonday.Size = New System.Drawing.Size(800, 80)
        Me.pnlMonday.TabIndex = 26
        '
        'lblMonday
        '
        Me.lblMonday.AutoSize = True
        Me.lblMonday.Location = New System.Drawing.Point(3, 3)
        Me.lblMonday.Name = "lblMonday"
        Me.lblMonday.Size = New System.Drawing.Size(80, 13)
        Me.lblMonday.TabIndex = 27
        Me.lblMonday.Text = "Monday"
        '
        'optMondayAuto
        '
        Me.optMondayAuto.Tag = "0"
        Me.optMondayAuto.Location = New System.Drawing.Point(3, 17)
        Me.optMondayAuto.Name = "optMondayAuto"
        Me.optMondayAuto.Size = New System.Drawing.Size(55, 18)
        Me.optMondayAuto.TabIndex = 28
        Me.optMondayAuto.Text = "Auto"
        '
        'optMondayOn
        '
        Me.optMondayOn.Tag = "0"
        Me.optMondayOn.Location = New System.Drawing.Point(3, 37)
        Me.optMondayOn.Name = "optMondayOn"
        Me.optMondayOn.Size = New System.Drawing.Size(55, 18)
        Me.optMondayOn.TabIndex = 29
        Me.optMondayOn.Text = "On"
        '
        'optMondayOff
        '
        Me.optMondayOff.Tag = "0"
        Me.optMondayOff.Location = New System.Drawing.Point(3, 57)
        Me.optMondayOff.Name = "optMondayOff"
        Me.optMondayOff.Size = New System.Drawing.Size(55, 18)
        Me.optMondayOff.TabIndex = 30
        Me.optMondayOff.Text = "Off"
        '
        'btnCopyMonday
        '
        Me.btnCopyMonday.Tag = "0"
        Me.btnCopyMonday.Location = New System.Drawing.Point(85, 28)
        Me.btnCopyMonday.Name = "btnCopyMonday"
        Me.btnCopyMonday.Size = New System.Drawing.Size(55, 23)
        Me.btnCopyMonday.TabIndex = 31
        Me.btnCopyMonday.Text = "Copy"
        Me.btnCopyMonday.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label1.Location = New System.Drawing.Point(154, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 13)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label2.Location = New System.Drawing.Point(304, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 13)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "6"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label3.Location = New System.Drawing.Point(454, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 13)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "12"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label4.Location = New System.Drawing.Point(604, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 13)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "18"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label5.Location = New System.Drawing.Point(754, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 13)
        Me.Label5.TabIndex = 36
        Me.Label5.Text = "24"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shp24HMonday, Me.shpMonday4, Me.shpMonday3, Me.shpMonday2, Me.shpMonday1, Me.GridLine0, Me.LineShape1, Me.LineShape2, Me.LineShape3, Me.LineShape4, Me.LineShape5, Me.LineShape6, Me.LineShape7, Me.LineShape8, Me.LineShape9, Me.LineShape10, Me.LineShape11, Me.LineShape12, Me.LineShape13, Me.LineShape14, Me.LineShape15, Me.LineShape16, Me.LineShape17, Me.LineShape18, Me.LineShape19, Me.LineShape20, Me.LineShape21, Me.LineShape22, Me.LineShape23, Me.GridLine24, Me.LineShape24})
        Me.ShapeContainer1.Size = New System.Drawing.Size(798, 78)
        Me.ShapeContainer1.TabIndex = 37
        Me.ShapeContainer1.TabStop = False
        '
        'shp24HMonday
        '
        Me.shp24HMonday.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shp24HMonday.FillColor = System.Drawing.Color.Red
        Me.shp24HMonday.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shp24HMonday.Location = New System.Drawing.Point(160, 6)
        Me.shp24HMonday.Name = "shp24HMonday"
        Me.shp24HMonday.Size = New System.Drawing.Size(600, 52)
        Me.shp24HMonday.Visible = False
        '
        'shpMonday4
        '
        Me.shpMonday4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpMonday4.FillColor = System.Drawing.Color.Red
        Me.shpMonday4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpMonday4.Location = New System.Drawing.Point(160, 45)
        Me.shpMonday4.Name = "shpMonday4"
        Me.shpMonday4.Size = New System.Drawing.Size(600, 10)
        Me.shpMonday4.Visible = False
        '
        'shpMonday3
        '
        Me.shpMonday3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpMonday3.FillColor = System.Drawing.Color.Red
        Me.shpMonday3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpMonday3.Location = New System.Drawing.Point(160, 32)
        Me.shpMonday3.Name = "shpMonday3"
        Me.shpMonday3.Size = New System.Drawing.Size(600, 10)
        Me.shpMonday3.Visible = False
        '
        'shpMonday2
        '
        Me.shpMonday2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpMonday2.FillColor = System.Drawing.Color.Red
        Me.shpMonday2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpMonday2.Location = New System.Drawing.Point(160, 19)
        Me.shpMonday2.Name = "shpMonday2"
        Me.shpMonday2.Size = New System.Drawing.Size(600, 10)
        Me.shpMonday2.Visible = False
        '
        'shpMonday1
        '
        Me.shpMonday1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpMonday1.FillColor = System.Drawing.Color.Red
        Me.shpMonday1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpMonday1.Location = New System.Drawing.Point(160, 6)
        Me.shpMonday1.Name = "shpMonday1"
        Me.shpMonday1.Size = New System.Drawing.Size(600, 10)
        Me.shpMonday1.Visible = False
        '
        'GridLine0
        '
        Me.GridLine0.BorderColor = System.Drawing.Color.Black
        Me.GridLine0.Name = "GridLine0"
        Me.GridLine0.X1 = 160
        Me.GridLine0.X2 = 160
        Me.GridLine0.Y1 = 4
        Me.GridLine0.Y2 = 60
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.Silver
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 185
        Me.LineShape1.X2 = 185
        Me.LineShape1.Y1 = 4
        Me.LineShape1.Y2 = 60
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.Color.Silver
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 210
        Me.LineShape2.X2 = 210
        Me.LineShape2.Y1 = 4
        Me.LineShape2.Y2 = 60
        '
        'LineShape3
        '
        Me.LineShape3.BorderColor = System.Drawing.Color.Silver
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 235
        Me.LineShape3.X2 = 235
        Me.LineShape3.Y1 = 4
        Me.LineShape3.Y2 = 60
        '
        'LineShape4
        '
        Me.LineShape4.BorderColor = System.Drawing.Color.Silver
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 260
        Me.LineShape4.X2 = 260
        Me.LineShape4.Y1 = 4
        Me.LineShape4.Y2 = 60
        '
        'LineShape5
        '
        Me.LineShape5.BorderColor = System.Drawing.Color.Silver
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 285
        Me.LineShape5.X2 = 285
        Me.LineShape5.Y1 = 4
        Me.LineShape5.Y2 = 60
        '
        'LineShape6
        '
        Me.LineShape6.BorderColor = System.Drawing.Color.Black
        Me.LineShape6.Name = "LineShape6"
        Me.LineShape6.X1 = 310
        Me.LineShape6.X2 = 310
        Me.LineShape6.Y1 = 4
        Me.LineShape6.Y2 = 60
        '
        'LineShape7
        '
        Me.LineShape7.BorderColor = System.Drawing.Color.Silver
        Me.LineShape7.Name = "LineShape7"
        Me.LineShape7.X1 = 335
        Me.LineShape7.X2 = 335
        Me.LineShape7.Y1 = 4
        Me.LineShape7.Y2 = 60
        '
        'LineShape8
        '
        Me.LineShape8.BorderColor = System.Drawing.Color.Silver
        Me.LineShape8.Name = "LineShape8"
        Me.LineShape8.X1 = 360
        Me.LineShape8.X2 = 360
        Me.LineShape8.Y1 = 4
        Me.LineShape8.Y2 = 60
        '
        'LineShape9
        '
        Me.LineShape9.BorderColor = System.Drawing.Color.Silver
        Me.LineShape9.Name = "LineShape9"
        Me.LineShape9.X1 = 385
        Me.LineShape9.X2 = 385
        Me.LineShape9.Y1 = 4
        Me.LineShape9.Y2 = 60
        '
        'LineShape10
        '
        Me.LineShape10.BorderColor = System.Drawing.Color.Silver
        Me.LineShape10.Name = "LineShape10"
        Me.LineShape10.X1 = 410
        Me.LineShape10.X2 = 410
        Me.LineShape10.Y1 = 4
        Me.LineShape10.Y2 = 60
        '
        'LineShape11
        '
        Me.LineShape11.BorderColor = System.Drawing.Color.Silver
        Me.LineShape11.Name = "LineShape11"
        Me.LineShape11.X1 = 435
        Me.LineShape11.X2 = 435
        Me.LineShape11.Y1 = 4
        Me.LineShape11.Y2 = 60
        '
        'LineShape12
        '
        Me.LineShape12.BorderColor = System.Drawing.Color.Black
        Me.LineShape12.Name = "LineShape12"
        Me.LineShape12.X1 = 460
        Me.LineShape12.X2 = 460
        Me.LineShape12.Y1 = 4
        Me.LineShape12.Y2 = 60
        '
        'LineShape13
        '
        Me.LineShape13.BorderColor = System.Drawing.Color.Silver
        Me.LineShape13.Name = "LineShape13"
        Me.LineShape13.X1 = 485
        Me.LineShape13.X2 = 485
        Me.LineShape13.Y1 = 4
        Me.LineShape13.Y2 = 60
        '
        'LineShape14
        '
        Me.LineShape14.BorderColor = System.Drawing.Color.Silver
        Me.LineShape14.Name = "LineShape14"
        Me.LineShape14.X1 = 510
        Me.LineShape14.X2 = 510
        Me.LineShape14.Y1 = 4
        Me.LineShape14.Y2 = 60
        '
        'LineShape15
        '
        Me.LineShape15.BorderColor = System.Drawing.Color.Silver
        Me.LineShape15.Name = "LineShape15"
        Me.LineShape15.X1 = 535
        Me.LineShape15.X2 = 535
        Me.LineShape15.Y1 = 4
        Me.LineShape15.Y2 = 60
        '
        'LineShape16
        '
        Me.LineShape16.BorderColor = System.Drawing.Color.Silver
        Me.LineShape16.Name = "LineShape16"
        Me.LineShape16.X1 = 560
        Me.LineShape16.X2 = 560
        Me.LineShape16.Y1 = 4
        Me.LineShape16.Y2 = 60
        '
        'LineShape17
        '
        Me.LineShape17.BorderColor = System.Drawing.Color.Silver
        Me.LineShape17.Name = "LineShape17"
        Me.LineShape17.X1 = 585
        Me.LineShape17.X2 = 585
        Me.LineShape17.Y1 = 4
        Me.LineShape17.Y2 = 60
        '
        'LineShape18
        '
        Me.LineShape18.BorderColor = System.Drawing.Color.Black
        Me.LineShape18.Name = "LineShape18"
        Me.LineShape18.X1 = 610
        Me.LineShape18.X2 = 610
        Me.LineShape18.Y1 = 4
        Me.LineShape18.Y2 = 60
        '
        'LineShape19
        '
        Me.LineShape19.BorderColor = System.Drawing.Color.Silver
        Me.LineShape19.Name = "LineShape19"
        Me.LineShape19.X1 = 635
        Me.LineShape19.X2 = 635
        Me.LineShape19.Y1 = 4
        Me.LineShape19.Y2 = 60
        '
        'LineShape20
        '
        Me.LineShape20.BorderColor = System.Drawing.Color.Silver
        Me.LineShape20.Name = "LineShape20"
        Me.LineShape20.X1 = 660
        Me.LineShape20.X2 = 660
        Me.LineShape20.Y1 = 4
        Me.LineShape20.Y2 = 60
        '
        'LineShape21
        '
        Me.LineShape21.BorderColor = System.Drawing.Color.Silver
        Me.LineShape21.Name = "LineShape21"
        Me.LineShape21.X1 = 685
        Me.LineShape21.X2 = 685
        Me.LineShape21.Y1 = 4
        Me.LineShape21.Y2 = 60
        '
        'LineShape22
        '
        Me.LineShape22.BorderColor = System.Drawing.Color.Silver
        Me.LineShape22.Name = "LineShape22"
        Me.LineShape22.X1 = 710
        Me.LineShape22.X2 = 710
        Me.LineShape22.Y1 = 4
        Me.LineShape22.Y2 = 60
        '
        'LineShape23
        '
        Me.LineShape23.BorderColor = System.Drawing.Color.Silver
        Me.LineShape23.Name = "LineShape23"
        Me.LineShape23.X1 = 735
        Me.LineShape23.X2 = 735
        Me.LineShape23.Y1 = 4
        Me.LineShape23.Y2 = 60
        '
        'GridLine24
        '
        Me.GridLine24.BorderColor = System.Drawing.Color.Black
        Me.GridLine24.Name = "GridLine24"
        Me.GridLine24.X1 = 760
        Me.GridLine24.X2 = 760
        Me.GridLine24.Y1 = 4
        Me.GridLine24.Y2 = 60
        '
        'LineShape24
        '
        Me.LineShape24.Name = "LineShape24"
        Me.LineShape24.X1 = 160
        Me.LineShape24.X2 = 760
        Me.LineShape24.Y1 = 60
        Me.LineShape24.Y2 = 60
        '
        'pnlTuesday
        '
        Me.pnlTuesday.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTuesday.Controls.Add(Me.btnCopyTuesday)
        Me.pnlTuesday.Controls.Add(Me.optTuesdayOff)
        Me.pnlTuesday.Controls.Add(Me.optTuesdayOn)
        Me.pnlTuesday.Controls.Add(Me.optTuesdayAuto)
        Me.pnlTuesday.Controls.Add(Me.lblTuesday)
        Me.pnlTuesday.Controls.Add(Me.Label7)
        Me.pnlTuesday.Controls.Add(Me.Label8)
        Me.pnlTuesday.Controls.Add(Me.Label9)
        Me.pnlTuesday.Controls.Add(Me.Label10)
        Me.pnlTuesday.Controls.Add(Me.Label11)
        Me.pnlTuesday.Controls.Add(Me.ShapeContainer2)
        Me.pnlTuesday.Location = New System.Drawing.Point(196, 170)
        Me.pnlTuesday.Name = "pnlTuesday"
        Me.pnlTuesday.Size = New System.Drawing.Size(800, 80)
        Me.pnlTuesday.TabIndex = 38
        '
        'lblTuesday
        '
        Me.lblTuesday.AutoSize = True
        Me.lblTuesday.Location = New System.Drawing.Point(3, 3)
        Me.lblTuesday.Name = "lblTuesday"
        Me.lblTuesday.Size = New System.Drawing.Size(80, 13)
        Me.lblTuesday.TabIndex = 39
        Me.lblTuesday.Text = "Tuesday"
        '
        'optTuesdayAuto
        '
        Me.optTuesdayAuto.Tag = "1"
        Me.optTuesdayAuto.Location = New System.Drawing.Point(3, 17)
        Me.optTuesdayAuto.Name = "optTuesdayAuto"
        Me.optTuesdayAuto.Size = New System.Drawing.Size(55, 18)
        Me.optTuesdayAuto.TabIndex = 40
        Me.optTuesdayAuto.Text = "Auto"
        '
        'optTuesdayOn
        '
        Me.optTuesdayOn.Tag = "1"
        Me.optTuesdayOn.Location = New System.Drawing.Point(3, 37)
        Me.optTuesdayOn.Name = "optTuesdayOn"
        Me.optTuesdayOn.Size = New System.Drawing.Size(55, 18)
        Me.optTuesdayOn.TabIndex = 41
        Me.optTuesdayOn.Text = "On"
        '
        'optTuesdayOff
        '
        Me.optTuesdayOff.Tag = "1"
        Me.optTuesdayOff.Location = New System.Drawing.Point(3, 57)
        Me.optTuesdayOff.Name = "optTuesdayOff"
        Me.optTuesdayOff.Size = New System.Drawing.Size(55, 18)
        Me.optTuesdayOff.TabIndex = 42
        Me.optTuesdayOff.Text = "Off"
        '
        'btnCopyTuesday
        '
        Me.btnCopyTuesday.Tag = "1"
        Me.btnCopyTuesday.Location = New System.Drawing.Point(85, 28)
        Me.btnCopyTuesday.Name = "btnCopyTuesday"
        Me.btnCopyTuesday.Size = New System.Drawing.Size(55, 23)
        Me.btnCopyTuesday.TabIndex = 43
        Me.btnCopyTuesday.Text = "Copy"
        Me.btnCopyTuesday.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label7.Location = New System.Drawing.Point(154, 62)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 13)
        Me.Label7.TabIndex = 44
        Me.Label7.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label8.Location = New System.Drawing.Point(304, 62)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 13)
        Me.Label8.TabIndex = 45
        Me.Label8.Text = "6"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label9.Location = New System.Drawing.Point(454, 62)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 13)
        Me.Label9.TabIndex = 46
        Me.Label9.Text = "12"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label10.Location = New System.Drawing.Point(604, 62)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 13)
        Me.Label10.TabIndex = 47
        Me.Label10.Text = "18"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label11.Location = New System.Drawing.Point(754, 62)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 13)
        Me.Label11.TabIndex = 48
        Me.Label11.Text = "24"
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shp24HTuesday, Me.shpTuesday4, Me.shpTuesday3, Me.shpTuesday2, Me.shpTuesday1, Me.LineShape26, Me.LineShape27, Me.LineShape28, Me.LineShape29, Me.LineShape30, Me.LineShape31, Me.LineShape32, Me.LineShape33, Me.LineShape34, Me.LineShape35, Me.LineShape36, Me.LineShape37, Me.LineShape38, Me.LineShape39, Me.LineShape40, Me.LineShape41, Me.LineShape42, Me.LineShape43, Me.LineShape44, Me.LineShape45, Me.LineShape46, Me.LineShape47, Me.LineShape48, Me.LineShape49, Me.LineShape50, Me.LineShape51})
        Me.ShapeContainer2.Size = New System.Drawing.Size(798, 78)
        Me.ShapeContainer2.TabIndex = 49
        Me.ShapeContainer2.TabStop = False
        '
        'shp24HTuesday
        '
        Me.shp24HTuesday.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shp24HTuesday.FillColor = System.Drawing.Color.Red
        Me.shp24HTuesday.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shp24HTuesday.Location = New System.Drawing.Point(160, 6)
        Me.shp24HTuesday.Name = "shp24HTuesday"
        Me.shp24HTuesday.Size = New System.Drawing.Size(600, 52)
        Me.shp24HTuesday.Visible = False
        '
        'shpTuesday4
        '
        Me.shpTuesday4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpTuesday4.FillColor = System.Drawing.Color.Red
        Me.shpTuesday4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpTuesday4.Location = New System.Drawing.Point(160, 45)
        Me.shpTuesday4.Name = "shpTuesday4"
        Me.shpTuesday4.Size = New System.Drawing.Size(600, 10)
        Me.shpTuesday4.Visible = False
        '
        'shpTuesday3
        '
        Me.shpTuesday3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpTuesday3.FillColor = System.Drawing.Color.Red
        Me.shpTuesday3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpTuesday3.Location = New System.Drawing.Point(160, 32)
        Me.shpTuesday3.Name = "shpTuesday3"
        Me.shpTuesday3.Size = New System.Drawing.Size(600, 10)
        Me.shpTuesday3.Visible = False
        '
        'shpTuesday2
        '
        Me.shpTuesday2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpTuesday2.FillColor = System.Drawing.Color.Red
        Me.shpTuesday2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpTuesday2.Location = New System.Drawing.Point(160, 19)
        Me.shpTuesday2.Name = "shpTuesday2"
        Me.shpTuesday2.Size = New System.Drawing.Size(600, 10)
        Me.shpTuesday2.Visible = False
        '
        'shpTuesday1
        '
        Me.shpTuesday1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpTuesday1.FillColor = System.Drawing.Color.Red
        Me.shpTuesday1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpTuesday1.Location = New System.Drawing.Point(160, 6)
        Me.shpTuesday1.Name = "shpTuesday1"
        Me.shpTuesday1.Size = New System.Drawing.Size(600, 10)
        Me.shpTuesday1.Visible = False
        '
        'LineShape26
        '
        Me.LineShape26.BorderColor = System.Drawing.Color.Black
        Me.LineShape26.Name = "LineShape26"
        Me.LineShape26.X1 = 160
        Me.LineShape26.X2 = 160
        Me.LineShape26.Y1 = 4
        Me.LineShape26.Y2 = 60
        '
        'LineShape27
        '
        Me.LineShape27.BorderColor = System.Drawing.Color.Silver
        Me.LineShape27.Name = "LineShape27"
        Me.LineShape27.X1 = 185
        Me.LineShape27.X2 = 185
        Me.LineShape27.Y1 = 4
        Me.LineShape27.Y2 = 60
        '
        'LineShape28
        '
        Me.LineShape28.BorderColor = System.Drawing.Color.Silver
        Me.LineShape28.Name = "LineShape28"
        Me.LineShape28.X1 = 210
        Me.LineShape28.X2 = 210
        Me.LineShape28.Y1 = 4
        Me.LineShape28.Y2 = 60
        '
        'LineShape29
        '
        Me.LineShape29.BorderColor = System.Drawing.Color.Silver
        Me.LineShape29.Name = "LineShape29"
        Me.LineShape29.X1 = 235
        Me.LineShape29.X2 = 235
        Me.LineShape29.Y1 = 4
        Me.LineShape29.Y2 = 60
        '
        'LineShape30
        '
        Me.LineShape30.BorderColor = System.Drawing.Color.Silver
        Me.LineShape30.Name = "LineShape30"
        Me.LineShape30.X1 = 260
        Me.LineShape30.X2 = 260
        Me.LineShape30.Y1 = 4
        Me.LineShape30.Y2 = 60
        '
        'LineShape31
        '
        Me.LineShape31.BorderColor = System.Drawing.Color.Silver
        Me.LineShape31.Name = "LineShape31"
        Me.LineShape31.X1 = 285
        Me.LineShape31.X2 = 285
        Me.LineShape31.Y1 = 4
        Me.LineShape31.Y2 = 60
        '
        'LineShape32
        '
        Me.LineShape32.BorderColor = System.Drawing.Color.Black
        Me.LineShape32.Name = "LineShape32"
        Me.LineShape32.X1 = 310
        Me.LineShape32.X2 = 310
        Me.LineShape32.Y1 = 4
        Me.LineShape32.Y2 = 60
        '
        'LineShape33
        '
        Me.LineShape33.BorderColor = System.Drawing.Color.Silver
        Me.LineShape33.Name = "LineShape33"
        Me.LineShape33.X1 = 335
        Me.LineShape33.X2 = 335
        Me.LineShape33.Y1 = 4
        Me.LineShape33.Y2 = 60
        '
        'LineShape34
        '
        Me.LineShape34.BorderColor = System.Drawing.Color.Silver
        Me.LineShape34.Name = "LineShape34"
        Me.LineShape34.X1 = 360
        Me.LineShape34.X2 = 360
        Me.LineShape34.Y1 = 4
        Me.LineShape34.Y2 = 60
        '
        'LineShape35
        '
        Me.LineShape35.BorderColor = System.Drawing.Color.Silver
        Me.LineShape35.Name = "LineShape35"
        Me.LineShape35.X1 = 385
        Me.LineShape35.X2 = 385
        Me.LineShape35.Y1 = 4
        Me.LineShape35.Y2 = 60
        '
        'LineShape36
        '
        Me.LineShape36.BorderColor = System.Drawing.Color.Silver
        Me.LineShape36.Name = "LineShape36"
        Me.LineShape36.X1 = 410
        Me.LineShape36.X2 = 410
        Me.LineShape36.Y1 = 4
        Me.LineShape36.Y2 = 60
        '
        'LineShape37
        '
        Me.LineShape37.BorderColor = System.Drawing.Color.Silver
        Me.LineShape37.Name = "LineShape37"
        Me.LineShape37.X1 = 435
        Me.LineShape37.X2 = 435
        Me.LineShape37.Y1 = 4
        Me.LineShape37.Y2 = 60
        '
        'LineShape38
        '
        Me.LineShape38.BorderColor = System.Drawing.Color.Black
        Me.LineShape38.Name = "LineShape38"
        Me.LineShape38.X1 = 460
        Me.LineShape38.X2 = 460
        Me.LineShape38.Y1 = 4
        Me.LineShape38.Y2 = 60
        '
        'LineShape39
        '
        Me.LineShape39.BorderColor = System.Drawing.Color.Silver
        Me.LineShape39.Name = "LineShape39"
        Me.LineShape39.X1 = 485
        Me.LineShape39.X2 = 485
        Me.LineShape39.Y1 = 4
        Me.LineShape39.Y2 = 60
        '
        'LineShape40
        '
        Me.LineShape40.BorderColor = System.Drawing.Color.Silver
        Me.LineShape40.Name = "LineShape40"
        Me.LineShape40.X1 = 510
        Me.LineShape40.X2 = 510
        Me.LineShape40.Y1 = 4
        Me.LineShape40.Y2 = 60
        '
        'LineShape41
        '
        Me.LineShape41.BorderColor = System.Drawing.Color.Silver
        Me.LineShape41.Name = "LineShape41"
        Me.LineShape41.X1 = 535
        Me.LineShape41.X2 = 535
        Me.LineShape41.Y1 = 4
        Me.LineShape41.Y2 = 60
        '
        'LineShape42
        '
        Me.LineShape42.BorderColor = System.Drawing.Color.Silver
        Me.LineShape42.Name = "LineShape42"
        Me.LineShape42.X1 = 560
        Me.LineShape42.X2 = 560
        Me.LineShape42.Y1 = 4
        Me.LineShape42.Y2 = 60
        '
        'LineShape43
        '
        Me.LineShape43.BorderColor = System.Drawing.Color.Silver
        Me.LineShape43.Name = "LineShape43"
        Me.LineShape43.X1 = 585
        Me.LineShape43.X2 = 585
        Me.LineShape43.Y1 = 4
        Me.LineShape43.Y2 = 60
        '
        'LineShape44
        '
        Me.LineShape44.BorderColor = System.Drawing.Color.Black
        Me.LineShape44.Name = "LineShape44"
        Me.LineShape44.X1 = 610
        Me.LineShape44.X2 = 610
        Me.LineShape44.Y1 = 4
        Me.LineShape44.Y2 = 60
        '
        'LineShape45
        '
        Me.LineShape45.BorderColor = System.Drawing.Color.Silver
        Me.LineShape45.Name = "LineShape45"
        Me.LineShape45.X1 = 635
        Me.LineShape45.X2 = 635
        Me.LineShape45.Y1 = 4
        Me.LineShape45.Y2 = 60
        '
        'LineShape46
        '
        Me.LineShape46.BorderColor = System.Drawing.Color.Silver
        Me.LineShape46.Name = "LineShape46"
        Me.LineShape46.X1 = 660
        Me.LineShape46.X2 = 660
        Me.LineShape46.Y1 = 4
        Me.LineShape46.Y2 = 60
        '
        'LineShape47
        '
        Me.LineShape47.BorderColor = System.Drawing.Color.Silver
        Me.LineShape47.Name = "LineShape47"
        Me.LineShape47.X1 = 685
        Me.LineShape47.X2 = 685
        Me.LineShape47.Y1 = 4
        Me.LineShape47.Y2 = 60
        '
        'LineShape48
        '
        Me.LineShape48.BorderColor = System.Drawing.Color.Silver
        Me.LineShape48.Name = "LineShape48"
        Me.LineShape48.X1 = 710
        Me.LineShape48.X2 = 710
        Me.LineShape48.Y1 = 4
        Me.LineShape48.Y2 = 60
        '
        'LineShape49
        '
        Me.LineShape49.BorderColor = System.Drawing.Color.Silver
        Me.LineShape49.Name = "LineShape49"
        Me.LineShape49.X1 = 735
        Me.LineShape49.X2 = 735
        Me.LineShape49.Y1 = 4
        Me.LineShape49.Y2 = 60
        '
        'LineShape50
        '
        Me.LineShape50.BorderColor = System.Drawing.Color.Black
        Me.LineShape50.Name = "LineShape50"
        Me.LineShape50.X1 = 760
        Me.LineShape50.X2 = 760
        Me.LineShape50.Y1 = 4
        Me.LineShape50.Y2 = 60
        '
        'LineShape51
        '
        Me.LineShape51.Name = "LineShape51"
        Me.LineShape51.X1 = 160
        Me.LineShape51.X2 = 760
        Me.LineShape51.Y1 = 60
        Me.LineShape51.Y2 = 60
        '
        'pnlWednesday
        '
        Me.pnlWednesday.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlWednesday.Controls.Add(Me.btnCopyWednesday)
        Me.pnlWednesday.Controls.Add(Me.optWednesdayOff)
        Me.pnlWednesday.Controls.Add(Me.optWednesdayOn)
        Me.pnlWednesday.Controls.Add(Me.optWednesdayAuto)
        Me.pnlWednesday.Controls.Add(Me.lblWednesday)
        Me.pnlWednesday.Controls.Add(Me.Label13)
        Me.pnlWednesday.Controls.Add(Me.Label14)
        Me.pnlWednesday.Controls.Add(Me.Label15)
        Me.pnlWednesday.Controls.Add(Me.Label16)
        Me.pnlWednesday.Controls.Add(Me.Label17)
        Me.pnlWednesday.Controls.Add(Me.ShapeContainer3)
        Me.pnlWednesday.Location = New System.Drawing.Point(196, 250)
        Me.pnlWednesday.Name = "pnlWednesday"
        Me.pnlWednesday.Size = New System.Drawing.Size(800, 80)
        Me.pnlWednesday.TabIndex = 50
        '
        'lblWednesday
        '
        Me.lblWednesday.AutoSize = True
        Me.lblWednesday.Location = New System.Drawing.Point(3, 3)
        Me.lblWednesday.Name = "lblWednesday"
        Me.lblWednesday.Size = New System.Drawing.Size(80, 13)
        Me.lblWednesday.TabIndex = 51
        Me.lblWednesday.Text = "Wednesday"
        '
        'optWednesdayAuto
        '
        Me.optWednesdayAuto.Tag = "2"
        Me.optWednesdayAuto.Location = New System.Drawing.Point(3, 17)
        Me.optWednesdayAuto.Name = "optWednesdayAuto"
        Me.optWednesdayAuto.Size = New System.Drawing.Size(55, 18)
        Me.optWednesdayAuto.TabIndex = 52
        Me.optWednesdayAuto.Text = "Auto"
        '
        'optWednesdayOn
        '
        Me.optWednesdayOn.Tag = "2"
        Me.optWednesdayOn.Location = New System.Drawing.Point(3, 37)
        Me.optWednesdayOn.Name = "optWednesdayOn"
        Me.optWednesdayOn.Size = New System.Drawing.Size(55, 18)
        Me.optWednesdayOn.TabIndex = 53
        Me.optWednesdayOn.Text = "On"
        '
        'optWednesdayOff
        '
        Me.optWednesdayOff.Tag = "2"
        Me.optWednesdayOff.Location = New System.Drawing.Point(3, 57)
        Me.optWednesdayOff.Name = "optWednesdayOff"
        Me.optWednesdayOff.Size = New System.Drawing.Size(55, 18)
        Me.optWednesdayOff.TabIndex = 54
        Me.optWednesdayOff.Text = "Off"
        '
        'btnCopyWednesday
        '
        Me.btnCopyWednesday.Tag = "2"
        Me.btnCopyWednesday.Location = New System.Drawing.Point(85, 28)
        Me.btnCopyWednesday.Name = "btnCopyWednesday"
        Me.btnCopyWednesday.Size = New System.Drawing.Size(55, 23)
        Me.btnCopyWednesday.TabIndex = 55
        Me.btnCopyWednesday.Text = "Copy"
        Me.btnCopyWednesday.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label13.Location = New System.Drawing.Point(154, 62)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(24, 13)
        Me.Label13.TabIndex = 56
        Me.Label13.Text = "0"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label14.Location = New System.Drawing.Point(304, 62)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(24, 13)
        Me.Label14.TabIndex = 57
        Me.Label14.Text = "6"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label15.Location = New System.Drawing.Point(454, 62)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(24, 13)
        Me.Label15.TabIndex = 58
        Me.Label15.Text = "12"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label16.Location = New System.Drawing.Point(604, 62)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(24, 13)
        Me.Label16.TabIndex = 59
        Me.Label16.Text = "18"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label17.Location = New System.Drawing.Point(754, 62)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(24, 13)
        Me.Label17.TabIndex = 60
        Me.Label17.Text = "24"
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shp24HWednesday, Me.shpWednesday4, Me.shpWednesday3, Me.shpWednesday2, Me.shpWednesday1, Me.LineShape52, Me.LineShape53, Me.LineShape54, Me.LineShape55, Me.LineShape56, Me.LineShape57, Me.LineShape58, Me.LineShape59, Me.LineShape60, Me.LineShape61, Me.LineShape62, Me.LineShape63, Me.LineShape64, Me.LineShape65, Me.LineShape66, Me.LineShape67, Me.LineShape68, Me.LineShape69, Me.LineShape70, Me.LineShape71, Me.LineShape72, Me.LineShape73, Me.LineShape74, Me.LineShape75, Me.LineShape76, Me.LineShape77})
        Me.ShapeContainer3.Size = New System.Drawing.Size(798, 78)
        Me.ShapeContainer3.TabIndex = 61
        Me.ShapeContainer3.TabStop = False
        '
        'shp24HWednesday
        '
        Me.shp24HWednesday.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shp24HWednesday.FillColor = System.Drawing.Color.Red
        Me.shp24HWednesday.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shp24HWednesday.Location = New System.Drawing.Point(160, 6)
        Me.shp24HWednesday.Name = "shp24HWednesday"
        Me.shp24HWednesday.Size = New System.Drawing.Size(600, 52)
        Me.shp24HWednesday.Visible = False
        '
        'shpWednesday4
        '
        Me.shpWednesday4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpWednesday4.FillColor = System.Drawing.Color.Red
        Me.shpWednesday4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpWednesday4.Location = New System.Drawing.Point(160, 45)
        Me.shpWednesday4.Name = "shpWednesday4"
        Me.shpWednesday4.Size = New System.Drawing.Size(600, 10)
        Me.shpWednesday4.Visible = False
        '
        'shpWednesday3
        '
        Me.shpWednesday3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpWednesday3.FillColor = System.Drawing.Color.Red
        Me.shpWednesday3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpWednesday3.Location = New System.Drawing.Point(160, 32)
        Me.shpWednesday3.Name = "shpWednesday3"
        Me.shpWednesday3.Size = New System.Drawing.Size(600, 10)
        Me.shpWednesday3.Visible = False
        '
        'shpWednesday2
        '
        Me.shpWednesday2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpWednesday2.FillColor = System.Drawing.Color.Red
        Me.shpWednesday2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpWednesday2.Location = New System.Drawing.Point(160, 19)
        Me.shpWednesday2.Name = "shpWednesday2"
        Me.shpWednesday2.Size = New System.Drawing.Size(600, 10)
        Me.shpWednesday2.Visible = False
        '
        'shpWednesday1
        '
        Me.shpWednesday1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpWednesday1.FillColor = System.Drawing.Color.Red
        Me.shpWednesday1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpWednesday1.Location = New System.Drawing.Point(160, 6)
        Me.shpWednesday1.Name = "shpWednesday1"
        Me.shpWednesday1.Size = New System.Drawing.Size(600, 10)
        Me.shpWednesday1.Visible = False
        '
        'LineShape52
        '
        Me.LineShape52.BorderColor = System.Drawing.Color.Black
        Me.LineShape52.Name = "LineShape52"
        Me.LineShape52.X1 = 160
        Me.LineShape52.X2 = 160
        Me.LineShape52.Y1 = 4
        Me.LineShape52.Y2 = 60
        '
        'LineShape53
        '
        Me.LineShape53.BorderColor = System.Drawing.Color.Silver
        Me.LineShape53.Name = "LineShape53"
        Me.LineShape53.X1 = 185
        Me.LineShape53.X2 = 185
        Me.LineShape53.Y1 = 4
        Me.LineShape53.Y2 = 60
        '
        'LineShape54
        '
        Me.LineShape54.BorderColor = System.Drawing.Color.Silver
        Me.LineShape54.Name = "LineShape54"
        Me.LineShape54.X1 = 210
        Me.LineShape54.X2 = 210
        Me.LineShape54.Y1 = 4
        Me.LineShape54.Y2 = 60
        '
        'LineShape55
        '
        Me.LineShape55.BorderColor = System.Drawing.Color.Silver
        Me.LineShape55.Name = "LineShape55"
        Me.LineShape55.X1 = 235
        Me.LineShape55.X2 = 235
        Me.LineShape55.Y1 = 4
        Me.LineShape55.Y2 = 60
        '
        'LineShape56
        '
        Me.LineShape56.BorderColor = System.Drawing.Color.Silver
        Me.LineShape56.Name = "LineShape56"
        Me.LineShape56.X1 = 260
        Me.LineShape56.X2 = 260
        Me.LineShape56.Y1 = 4
        Me.LineShape56.Y2 = 60
        '
        'LineShape57
        '
        Me.LineShape57.BorderColor = System.Drawing.Color.Silver
        Me.LineShape57.Name = "LineShape57"
        Me.LineShape57.X1 = 285
        Me.LineShape57.X2 = 285
        Me.LineShape57.Y1 = 4
        Me.LineShape57.Y2 = 60
        '
        'LineShape58
        '
        Me.LineShape58.BorderColor = System.Drawing.Color.Black
        Me.LineShape58.Name = "LineShape58"
        Me.LineShape58.X1 = 310
        Me.LineShape58.X2 = 310
        Me.LineShape58.Y1 = 4
        Me.LineShape58.Y2 = 60
        '
        'LineShape59
        '
        Me.LineShape59.BorderColor = System.Drawing.Color.Silver
        Me.LineShape59.Name = "LineShape59"
        Me.LineShape59.X1 = 335
        Me.LineShape59.X2 = 335
        Me.LineShape59.Y1 = 4
        Me.LineShape59.Y2 = 60
        '
        'LineShape60
        '
        Me.LineShape60.BorderColor = System.Drawing.Color.Silver
        Me.LineShape60.Name = "LineShape60"
        Me.LineShape60.X1 = 360
        Me.LineShape60.X2 = 360
        Me.LineShape60.Y1 = 4
        Me.LineShape60.Y2 = 60
        '
        'LineShape61
        '
        Me.LineShape61.BorderColor = System.Drawing.Color.Silver
        Me.LineShape61.Name = "LineShape61"
        Me.LineShape61.X1 = 385
        Me.LineShape61.X2 = 385
        Me.LineShape61.Y1 = 4
        Me.LineShape61.Y2 = 60
        '
        'LineShape62
        '
        Me.LineShape62.BorderColor = System.Drawing.Color.Silver
        Me.LineShape62.Name = "LineShape62"
        Me.LineShape62.X1 = 410
        Me.LineShape62.X2 = 410
        Me.LineShape62.Y1 = 4
        Me.LineShape62.Y2 = 60
        '
        'LineShape63
        '
        Me.LineShape63.BorderColor = System.Drawing.Color.Silver
        Me.LineShape63.Name = "LineShape63"
        Me.LineShape63.X1 = 435
        Me.LineShape63.X2 = 435
        Me.LineShape63.Y1 = 4
        Me.LineShape63.Y2 = 60
        '
        'LineShape64
        '
        Me.LineShape64.BorderColor = System.Drawing.Color.Black
        Me.LineShape64.Name = "LineShape64"
        Me.LineShape64.X1 = 460
        Me.LineShape64.X2 = 460
        Me.LineShape64.Y1 = 4
        Me.LineShape64.Y2 = 60
        '
        'LineShape65
        '
        Me.LineShape65.BorderColor = System.Drawing.Color.Silver
        Me.LineShape65.Name = "LineShape65"
        Me.LineShape65.X1 = 485
        Me.LineShape65.X2 = 485
        Me.LineShape65.Y1 = 4
        Me.LineShape65.Y2 = 60
        '
        'LineShape66
        '
        Me.LineShape66.BorderColor = System.Drawing.Color.Silver
        Me.LineShape66.Name = "LineShape66"
        Me.LineShape66.X1 = 510
        Me.LineShape66.X2 = 510
        Me.LineShape66.Y1 = 4
        Me.LineShape66.Y2 = 60
        '
        'LineShape67
        '
        Me.LineShape67.BorderColor = System.Drawing.Color.Silver
        Me.LineShape67.Name = "LineShape67"
        Me.LineShape67.X1 = 535
        Me.LineShape67.X2 = 535
        Me.LineShape67.Y1 = 4
        Me.LineShape67.Y2 = 60
        '
        'LineShape68
        '
        Me.LineShape68.BorderColor = System.Drawing.Color.Silver
        Me.LineShape68.Name = "LineShape68"
        Me.LineShape68.X1 = 560
        Me.LineShape68.X2 = 560
        Me.LineShape68.Y1 = 4
        Me.LineShape68.Y2 = 60
        '
        'LineShape69
        '
        Me.LineShape69.BorderColor = System.Drawing.Color.Silver
        Me.LineShape69.Name = "LineShape69"
        Me.LineShape69.X1 = 585
        Me.LineShape69.X2 = 585
        Me.LineShape69.Y1 = 4
        Me.LineShape69.Y2 = 60
        '
        'LineShape70
        '
        Me.LineShape70.BorderColor = System.Drawing.Color.Black
        Me.LineShape70.Name = "LineShape70"
        Me.LineShape70.X1 = 610
        Me.LineShape70.X2 = 610
        Me.LineShape70.Y1 = 4
        Me.LineShape70.Y2 = 60
        '
        'LineShape71
        '
        Me.LineShape71.BorderColor = System.Drawing.Color.Silver
        Me.LineShape71.Name = "LineShape71"
        Me.LineShape71.X1 = 635
        Me.LineShape71.X2 = 635
        Me.LineShape71.Y1 = 4
        Me.LineShape71.Y2 = 60
        '
        'LineShape72
        '
        Me.LineShape72.BorderColor = System.Drawing.Color.Silver
        Me.LineShape72.Name = "LineShape72"
        Me.LineShape72.X1 = 660
        Me.LineShape72.X2 = 660
        Me.LineShape72.Y1 = 4
        Me.LineShape72.Y2 = 60
        '
        'LineShape73
        '
        Me.LineShape73.BorderColor = System.Drawing.Color.Silver
        Me.LineShape73.Name = "LineShape73"
        Me.LineShape73.X1 = 685
        Me.LineShape73.X2 = 685
        Me.LineShape73.Y1 = 4
        Me.LineShape73.Y2 = 60
        '
        'LineShape74
        '
        Me.LineShape74.BorderColor = System.Drawing.Color.Silver
        Me.LineShape74.Name = "LineShape74"
        Me.LineShape74.X1 = 710
        Me.LineShape74.X2 = 710
        Me.LineShape74.Y1 = 4
        Me.LineShape74.Y2 = 60
        '
        'LineShape75
        '
        Me.LineShape75.BorderColor = System.Drawing.Color.Silver
        Me.LineShape75.Name = "LineShape75"
        Me.LineShape75.X1 = 735
        Me.LineShape75.X2 = 735
        Me.LineShape75.Y1 = 4
        Me.LineShape75.Y2 = 60
        '
        'LineShape76
        '
        Me.LineShape76.BorderColor = System.Drawing.Color.Black
        Me.LineShape76.Name = "LineShape76"
        Me.LineShape76.X1 = 760
        Me.LineShape76.X2 = 760
        Me.LineShape76.Y1 = 4
        Me.LineShape76.Y2 = 60
        '
        'LineShape77
        '
        Me.LineShape77.Name = "LineShape77"
        Me.LineShape77.X1 = 160
        Me.LineShape77.X2 = 760
        Me.LineShape77.Y1 = 60
        Me.LineShape77.Y2 = 60
        '
        'pnlThursday
        '
        Me.pnlThursday.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlThursday.Controls.Add(Me.btnCopyThursday)
        Me.pnlThursday.Controls.Add(Me.optThursdayOff)
        Me.pnlThursday.Controls.Add(Me.optThursdayOn)
        Me.pnlThursday.Controls.Add(Me.optThursdayAuto)
        Me.pnlThursday.Controls.Add(Me.lblThursday)
        Me.pnlThursday.Controls.Add(Me.Label19)
        Me.pnlThursday.Controls.Add(Me.Label20)
        Me.pnlThursday.Controls.Add(Me.Label21)
        Me.pnlThursday.Controls.Add(Me.Label22)
        Me.pnlThursday.Controls.Add(Me.Label23)
        Me.pnlThursday.Controls.Add(Me.ShapeContainer4)
        Me.pnlThursday.Location = New System.Drawing.Point(196, 330)
        Me.pnlThursday.Name = "pnlThursday"
        Me.pnlThursday.Size = New System.Drawing.Size(800, 80)
        Me.pnlThursday.TabIndex = 62
        '
        'lblThursday
        '
        Me.lblThursday.AutoSize = True
        Me.lblThursday.Location = New System.Drawing.Point(3, 3)
        Me.lblThursday.Name = "lblThursday"
        Me.lblThursday.Size = New System.Drawing.Size(80, 13)
        Me.lblThursday.TabIndex = 63
        Me.lblThursday.Text = "Thursday"
        '
        'optThursdayAuto
        '
        Me.optThursdayAuto.Tag = "3"
        Me.optThursdayAuto.Location = New System.Drawing.Point(3, 17)
        Me.optThursdayAuto.Name = "optThursdayAuto"
        Me.optThursdayAuto.Size = New System.Drawing.Size(55, 18)
        Me.optThursdayAuto.TabIndex = 64
        Me.optThursdayAuto.Text = "Auto"
        '
        'optThursdayOn
        '
        Me.optThursdayOn.Tag = "3"
        Me.optThursdayOn.Location = New System.Drawing.Point(3, 37)
        Me.optThursdayOn.Name = "optThursdayOn"
        Me.optThursdayOn.Size = New System.Drawing.Size(55, 18)
        Me.optThursdayOn.TabIndex = 65
        Me.optThursdayOn.Text = "On"
        '
        'optThursdayOff
        '
        Me.optThursdayOff.Tag = "3"
        Me.optThursdayOff.Location = New System.Drawing.Point(3, 57)
        Me.optThursdayOff.Name = "optThursdayOff"
        Me.optThursdayOff.Size = New System.Drawing.Size(55, 18)
        Me.optThursdayOff.TabIndex = 66
        Me.optThursdayOff.Text = "Off"
        '
        'btnCopyThursday
        '
        Me.btnCopyThursday.Tag = "3"
        Me.btnCopyThursday.Location = New System.Drawing.Point(85, 28)
        Me.btnCopyThursday.Name = "btnCopyThursday"
        Me.btnCopyThursday.Size = New System.Drawing.Size(55, 23)
        Me.btnCopyThursday.TabIndex = 67
        Me.btnCopyThursday.Text = "Copy"
        Me.btnCopyThursday.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label19.Location = New System.Drawing.Point(154, 62)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(24, 13)
        Me.Label19.TabIndex = 68
        Me.Label19.Text = "0"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label20.Location = New System.Drawing.Point(304, 62)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(24, 13)
        Me.Label20.TabIndex = 69
        Me.Label20.Text = "6"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label21.Location = New System.Drawing.Point(454, 62)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(24, 13)
        Me.Label21.TabIndex = 70
        Me.Label21.Text = "12"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label22.Location = New System.Drawing.Point(604, 62)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(24, 13)
        Me.Label22.TabIndex = 71
        Me.Label22.Text = "18"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label23.Location = New System.Drawing.Point(754, 62)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(24, 13)
        Me.Label23.TabIndex = 72
        Me.Label23.Text = "24"
        '
        'ShapeContainer4
        '
        Me.ShapeContainer4.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shp24HThursday, Me.shpThursday4, Me.shpThursday3, Me.shpThursday2, Me.shpThursday1, Me.LineShape78, Me.LineShape79, Me.LineShape80, Me.LineShape81, Me.LineShape82, Me.LineShape83, Me.LineShape84, Me.LineShape85, Me.LineShape86, Me.LineShape87, Me.LineShape88, Me.LineShape89, Me.LineShape90, Me.LineShape91, Me.LineShape92, Me.LineShape93, Me.LineShape94, Me.LineShape95, Me.LineShape96, Me.LineShape97, Me.LineShape98, Me.LineShape99, Me.LineShape100, Me.LineShape101, Me.LineShape102, Me.LineShape103})
        Me.ShapeContainer4.Size = New System.Drawing.Size(798, 78)
        Me.ShapeContainer4.TabIndex = 73
        Me.ShapeContainer4.TabStop = False
        '
        'shp24HThursday
        '
        Me.shp24HThursday.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shp24HThursday.FillColor = System.Drawing.Color.Red
        Me.shp24HThursday.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shp24HThursday.Location = New System.Drawing.Point(160, 6)
        Me.shp24HThursday.Name = "shp24HThursday"
        Me.shp24HThursday.Size = New System.Drawing.Size(600, 52)
        Me.shp24HThursday.Visible = False
        '
        'shpThursday4
        '
        Me.shpThursday4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpThursday4.FillColor = System.Drawing.Color.Red
        Me.shpThursday4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpThursday4.Location = New System.Drawing.Point(160, 45)
        Me.shpThursday4.Name = "shpThursday4"
        Me.shpThursday4.Size = New System.Drawing.Size(600, 10)
        Me.shpThursday4.Visible = False
        '
        'shpThursday3
        '
        Me.shpThursday3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpThursday3.FillColor = System.Drawing.Color.Red
        Me.shpThursday3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpThursday3.Location = New System.Drawing.Point(160, 32)
        Me.shpThursday3.Name = "shpThursday3"
        Me.shpThursday3.Size = New System.Drawing.Size(600, 10)
        Me.shpThursday3.Visible = False
        '
        'shpThursday2
        '
        Me.shpThursday2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpThursday2.FillColor = System.Drawing.Color.Red
        Me.shpThursday2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpThursday2.Location = New System.Drawing.Point(160, 19)
        Me.shpThursday2.Name = "shpThursday2"
        Me.shpThursday2.Size = New System.Drawing.Size(600, 10)
        Me.shpThursday2.Visible = False
        '
        'shpThursday1
        '
        Me.shpThursday1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpThursday1.FillColor = System.Drawing.Color.Red
        Me.shpThursday1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpThursday1.Location = New System.Drawing.Point(160, 6)
        Me.shpThursday1.Name = "shpThursday1"
        Me.shpThursday1.Size = New System.Drawing.Size(600, 10)
        Me.shpThursday1.Visible = False
        '
        'LineShape78
        '
        Me.LineShape78.BorderColor = System.Drawing.Color.Black
        Me.LineShape78.Name = "LineShape78"
        Me.LineShape78.X1 = 160
        Me.LineShape78.X2 = 160
        Me.LineShape78.Y1 = 4
        Me.LineShape78.Y2 = 60
        '
        'LineShape79
        '
        Me.LineShape79.BorderColor = System.Drawing.Color.Silver
        Me.LineShape79.Name = "LineShape79"
        Me.LineShape79.X1 = 185
        Me.LineShape79.X2 = 185
        Me.LineShape79.Y1 = 4
        Me.LineShape79.Y2 = 60
        '
        'LineShape80
        '
        Me.LineShape80.BorderColor = System.Drawing.Color.Silver
        Me.LineShape80.Name = "LineShape80"
        Me.LineShape80.X1 = 210
        Me.LineShape80.X2 = 210
        Me.LineShape80.Y1 = 4
        Me.LineShape80.Y2 = 60
        '
        'LineShape81
        '
        Me.LineShape81.BorderColor = System.Drawing.Color.Silver
        Me.LineShape81.Name = "LineShape81"
        Me.LineShape81.X1 = 235
        Me.LineShape81.X2 = 235
        Me.LineShape81.Y1 = 4
        Me.LineShape81.Y2 = 60
        '
        'LineShape82
        '
        Me.LineShape82.BorderColor = System.Drawing.Color.Silver
        Me.LineShape82.Name = "LineShape82"
        Me.LineShape82.X1 = 260
        Me.LineShape82.X2 = 260
        Me.LineShape82.Y1 = 4
        Me.LineShape82.Y2 = 60
        '
        'LineShape83
        '
        Me.LineShape83.BorderColor = System.Drawing.Color.Silver
        Me.LineShape83.Name = "LineShape83"
        Me.LineShape83.X1 = 285
        Me.LineShape83.X2 = 285
        Me.LineShape83.Y1 = 4
        Me.LineShape83.Y2 = 60
        '
        'LineShape84
        '
        Me.LineShape84.BorderColor = System.Drawing.Color.Black
        Me.LineShape84.Name = "LineShape84"
        Me.LineShape84.X1 = 310
        Me.LineShape84.X2 = 310
        Me.LineShape84.Y1 = 4
        Me.LineShape84.Y2 = 60
        '
        'LineShape85
        '
        Me.LineShape85.BorderColor = System.Drawing.Color.Silver
        Me.LineShape85.Name = "LineShape85"
        Me.LineShape85.X1 = 335
        Me.LineShape85.X2 = 335
        Me.LineShape85.Y1 = 4
        Me.LineShape85.Y2 = 60
        '
        'LineShape86
        '
        Me.LineShape86.BorderColor = System.Drawing.Color.Silver
        Me.LineShape86.Name = "LineShape86"
        Me.LineShape86.X1 = 360
        Me.LineShape86.X2 = 360
        Me.LineShape86.Y1 = 4
        Me.LineShape86.Y2 = 60
        '
        'LineShape87
        '
        Me.LineShape87.BorderColor = System.Drawing.Color.Silver
        Me.LineShape87.Name = "LineShape87"
        Me.LineShape87.X1 = 385
        Me.LineShape87.X2 = 385
        Me.LineShape87.Y1 = 4
        Me.LineShape87.Y2 = 60
        '
        'LineShape88
        '
        Me.LineShape88.BorderColor = System.Drawing.Color.Silver
        Me.LineShape88.Name = "LineShape88"
        Me.LineShape88.X1 = 410
        Me.LineShape88.X2 = 410
        Me.LineShape88.Y1 = 4
        Me.LineShape88.Y2 = 60
        '
        'LineShape89
        '
        Me.LineShape89.BorderColor = System.Drawing.Color.Silver
        Me.LineShape89.Name = "LineShape89"
        Me.LineShape89.X1 = 435
        Me.LineShape89.X2 = 435
        Me.LineShape89.Y1 = 4
        Me.LineShape89.Y2 = 60
        '
        'LineShape90
        '
        Me.LineShape90.BorderColor = System.Drawing.Color.Black
        Me.LineShape90.Name = "LineShape90"
        Me.LineShape90.X1 = 460
        Me.LineShape90.X2 = 460
        Me.LineShape90.Y1 = 4
        Me.LineShape90.Y2 = 60
        '
        'LineShape91
        '
        Me.LineShape91.BorderColor = System.Drawing.Color.Silver
        Me.LineShape91.Name = "LineShape91"
        Me.LineShape91.X1 = 485
        Me.LineShape91.X2 = 485
        Me.LineShape91.Y1 = 4
        Me.LineShape91.Y2 = 60
        '
        'LineShape92
        '
        Me.LineShape92.BorderColor = System.Drawing.Color.Silver
        Me.LineShape92.Name = "LineShape92"
        Me.LineShape92.X1 = 510
        Me.LineShape92.X2 = 510
        Me.LineShape92.Y1 = 4
        Me.LineShape92.Y2 = 60
        '
        'LineShape93
        '
        Me.LineShape93.BorderColor = System.Drawing.Color.Silver
        Me.LineShape93.Name = "LineShape93"
        Me.LineShape93.X1 = 535
        Me.LineShape93.X2 = 535
        Me.LineShape93.Y1 = 4
        Me.LineShape93.Y2 = 60
        '
        'LineShape94
        '
        Me.LineShape94.BorderColor = System.Drawing.Color.Silver
        Me.LineShape94.Name = "LineShape94"
        Me.LineShape94.X1 = 560
        Me.LineShape94.X2 = 560
        Me.LineShape94.Y1 = 4
        Me.LineShape94.Y2 = 60
        '
        'LineShape95
        '
        Me.LineShape95.BorderColor = System.Drawing.Color.Silver
        Me.LineShape95.Name = "LineShape95"
        Me.LineShape95.X1 = 585
        Me.LineShape95.X2 = 585
        Me.LineShape95.Y1 = 4
        Me.LineShape95.Y2 = 60
        '
        'LineShape96
        '
        Me.LineShape96.BorderColor = System.Drawing.Color.Black
        Me.LineShape96.Name = "LineShape96"
        Me.LineShape96.X1 = 610
        Me.LineShape96.X2 = 610
        Me.LineShape96.Y1 = 4
        Me.LineShape96.Y2 = 60
        '
        'LineShape97
        '
        Me.LineShape97.BorderColor = System.Drawing.Color.Silver
        Me.LineShape97.Name = "LineShape97"
        Me.LineShape97.X1 = 635
        Me.LineShape97.X2 = 635
        Me.LineShape97.Y1 = 4
        Me.LineShape97.Y2 = 60
        '
        'LineShape98
        '
        Me.LineShape98.BorderColor = System.Drawing.Color.Silver
        Me.LineShape98.Name = "LineShape98"
        Me.LineShape98.X1 = 660
        Me.LineShape98.X2 = 660
        Me.LineShape98.Y1 = 4
        Me.LineShape98.Y2 = 60
        '
        'LineShape99
        '
        Me.LineShape99.BorderColor = System.Drawing.Color.Silver
        Me.LineShape99.Name = "LineShape99"
        Me.LineShape99.X1 = 685
        Me.LineShape99.X2 = 685
        Me.LineShape99.Y1 = 4
        Me.LineShape99.Y2 = 60
        '
        'LineShape100
        '
        Me.LineShape100.BorderColor = System.Drawing.Color.Silver
        Me.LineShape100.Name = "LineShape100"
        Me.LineShape100.X1 = 710
        Me.LineShape100.X2 = 710
        Me.LineShape100.Y1 = 4
        Me.LineShape100.Y2 = 60
        '
        'LineShape101
        '
        Me.LineShape101.BorderColor = System.Drawing.Color.Silver
        Me.LineShape101.Name = "LineShape101"
        Me.LineShape101.X1 = 735
        Me.LineShape101.X2 = 735
        Me.LineShape101.Y1 = 4
        Me.LineShape101.Y2 = 60
        '
        'LineShape102
        '
        Me.LineShape102.BorderColor = System.Drawing.Color.Black
        Me.LineShape102.Name = "LineShape102"
        Me.LineShape102.X1 = 760
        Me.LineShape102.X2 = 760
        Me.LineShape102.Y1 = 4
        Me.LineShape102.Y2 = 60
        '
        'LineShape103
        '
        Me.LineShape103.Name = "LineShape103"
        Me.LineShape103.X1 = 160
        Me.LineShape103.X2 = 760
        Me.LineShape103.Y1 = 60
        Me.LineShape103.Y2 = 60
        '
        'pnlFriday
        '
        Me.pnlFriday.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlFriday.Controls.Add(Me.btnCopyFriday)
        Me.pnlFriday.Controls.Add(Me.optFridayOff)
        Me.pnlFriday.Controls.Add(Me.optFridayOn)
        Me.pnlFriday.Controls.Add(Me.optFridayAuto)
        Me.pnlFriday.Controls.Add(Me.lblFriday)
        Me.pnlFriday.Controls.Add(Me.Label25)
        Me.pnlFriday.Controls.Add(Me.Label26)
        Me.pnlFriday.Controls.Add(Me.Label27)
        Me.pnlFriday.Controls.Add(Me.Label28)
        Me.pnlFriday.Controls.Add(Me.Label29)
        Me.pnlFriday.Controls.Add(Me.ShapeContainer5)
        Me.pnlFriday.Location = New System.Drawing.Point(196, 410)
        Me.pnlFriday.Name = "pnlFriday"
        Me.pnlFriday.Size = New System.Drawing.Size(800, 80)
        Me.pnlFriday.TabIndex = 74
        '
        'lblFriday
        '
        Me.lblFriday.AutoSize = True
        Me.lblFriday.Location = New System.Drawing.Point(3, 3)
        Me.lblFriday.Name = "lblFriday"
        Me.lblFriday.Size = New System.Drawing.Size(80, 13)
        Me.lblFriday.TabIndex = 75
        Me.lblFriday.Text = "Friday"
        '
        'optFridayAuto
        '
        Me.optFridayAuto.Tag = "4"
        Me.optFridayAuto.Location = New System.Drawing.Point(3, 17)
        Me.optFridayAuto.Name = "optFridayAuto"
        Me.optFridayAuto.Size = New System.Drawing.Size(55, 18)
        Me.optFridayAuto.TabIndex = 76
        Me.optFridayAuto.Text = "Auto"
        '
        'optFridayOn
        '
        Me.optFridayOn.Tag = "4"
        Me.optFridayOn.Location = New System.Drawing.Point(3, 37)
        Me.optFridayOn.Name = "optFridayOn"
        Me.optFridayOn.Size = New System.Drawing.Size(55, 18)
        Me.optFridayOn.TabIndex = 77
        Me.optFridayOn.Text = "On"
        '
        'optFridayOff
        '
        Me.optFridayOff.Tag = "4"
        Me.optFridayOff.Location = New System.Drawing.Point(3, 57)
        Me.optFridayOff.Name = "optFridayOff"
        Me.optFridayOff.Size = New System.Drawing.Size(55, 18)
        Me.optFridayOff.TabIndex = 78
        Me.optFridayOff.Text = "Off"
        '
        'btnCopyFriday
        '
        Me.btnCopyFriday.Tag = "4"
        Me.btnCopyFriday.Location = New System.Drawing.Point(85, 28)
        Me.btnCopyFriday.Name = "btnCopyFriday"
        Me.btnCopyFriday.Size = New System.Drawing.Size(55, 23)
        Me.btnCopyFriday.TabIndex = 79
        Me.btnCopyFriday.Text = "Copy"
        Me.btnCopyFriday.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label25.Location = New System.Drawing.Point(154, 62)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(24, 13)
        Me.Label25.TabIndex = 80
        Me.Label25.Text = "0"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label26.Location = New System.Drawing.Point(304, 62)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(24, 13)
        Me.Label26.TabIndex = 81
        Me.Label26.Text = "6"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label27.Location = New System.Drawing.Point(454, 62)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(24, 13)
        Me.Label27.TabIndex = 82
        Me.Label27.Text = "12"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label28.Location = New System.Drawing.Point(604, 62)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(24, 13)
        Me.Label28.TabIndex = 83
        Me.Label28.Text = "18"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label29.Location = New System.Drawing.Point(754, 62)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(24, 13)
        Me.Label29.TabIndex = 84
        Me.Label29.Text = "24"
        '
        'ShapeContainer5
        '
        Me.ShapeContainer5.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer5.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer5.Name = "ShapeContainer5"
        Me.ShapeContainer5.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shp24HFriday, Me.shpFriday4, Me.shpFriday3, Me.shpFriday2, Me.shpFriday1, Me.LineShape104, Me.LineShape105, Me.LineShape106, Me.LineShape107, Me.LineShape108, Me.LineShape109, Me.LineShape110, Me.LineShape111, Me.LineShape112, Me.LineShape113, Me.LineShape114, Me.LineShape115, Me.LineShape116, Me.LineShape117, Me.LineShape118, Me.LineShape119, Me.LineShape120, Me.LineShape121, Me.LineShape122, Me.LineShape123, Me.LineShape124, Me.LineShape125, Me.LineShape126, Me.LineShape127, Me.LineShape128, Me.LineShape129})
        Me.ShapeContainer5.Size = New System.Drawing.Size(798, 78)
        Me.ShapeContainer5.TabIndex = 85
        Me.ShapeContainer5.TabStop = False
        '
        'shp24HFriday
        '
        Me.shp24HFriday.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shp24HFriday.FillColor = System.Drawing.Color.Red
        Me.shp24HFriday.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shp24HFriday.Location = New System.Drawing.Point(160, 6)
        Me.shp24HFriday.Name = "shp24HFriday"
        Me.shp24HFriday.Size = New System.Drawing.Size(600, 52)
        Me.shp24HFriday.Visible = False
        '
        'shpFriday4
        '
        Me.shpFriday4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpFriday4.FillColor = System.Drawing.Color.Red
        Me.shpFriday4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpFriday4.Location = New System.Drawing.Point(160, 45)
        Me.shpFriday4.Name = "shpFriday4"
        Me.shpFriday4.Size = New System.Drawing.Size(600, 10)
        Me.shpFriday4.Visible = False
        '
        'shpFriday3
        '
        Me.shpFriday3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpFriday3.FillColor = System.Drawing.Color.Red
        Me.shpFriday3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpFriday3.Location = New System.Drawing.Point(160, 32)
        Me.shpFriday3.Name = "shpFriday3"
        Me.shpFriday3.Size = New System.Drawing.Size(600, 10)
        Me.shpFriday3.Visible = False
        '
        'shpFriday2
        '
        Me.shpFriday2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpFriday2.FillColor = System.Drawing.Color.Red
        Me.shpFriday2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpFriday2.Location = New System.Drawing.Point(160, 19)
        Me.shpFriday2.Name = "shpFriday2"
        Me.shpFriday2.Size = New System.Drawing.Size(600, 10)
        Me.shpFriday2.Visible = False
        '
        'shpFriday1
        '
        Me.shpFriday1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpFriday1.FillColor = System.Drawing.Color.Red
        Me.shpFriday1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpFriday1.Location = New System.Drawing.Point(160, 6)
        Me.shpFriday1.Name = "shpFriday1"
        Me.shpFriday1.Size = New System.Drawing.Size(600, 10)
        Me.shpFriday1.Visible = False
        '
        'LineShape104
        '
        Me.LineShape104.BorderColor = System.Drawing.Color.Black
        Me.LineShape104.Name = "LineShape104"
        Me.LineShape104.X1 = 160
        Me.LineShape104.X2 = 160
        Me.LineShape104.Y1 = 4
        Me.LineShape104.Y2 = 60
        '
        'LineShape105
        '
        Me.LineShape105.BorderColor = System.Drawing.Color.Silver
        Me.LineShape105.Name = "LineShape105"
        Me.LineShape105.X1 = 185
        Me.LineShape105.X2 = 185
        Me.LineShape105.Y1 = 4
        Me.LineShape105.Y2 = 60
        '
        'LineShape106
        '
        Me.LineShape106.BorderColor = System.Drawing.Color.Silver
        Me.LineShape106.Name = "LineShape106"
        Me.LineShape106.X1 = 210
        Me.LineShape106.X2 = 210
        Me.LineShape106.Y1 = 4
        Me.LineShape106.Y2 = 60
        '
        'LineShape107
        '
        Me.LineShape107.BorderColor = System.Drawing.Color.Silver
        Me.LineShape107.Name = "LineShape107"
        Me.LineShape107.X1 = 235
        Me.LineShape107.X2 = 235
        Me.LineShape107.Y1 = 4
        Me.LineShape107.Y2 = 60
        '
        'LineShape108
        '
        Me.LineShape108.BorderColor = System.Drawing.Color.Silver
        Me.LineShape108.Name = "LineShape108"
        Me.LineShape108.X1 = 260
        Me.LineShape108.X2 = 260
        Me.LineShape108.Y1 = 4
        Me.LineShape108.Y2 = 60
        '
        'LineShape109
        '
        Me.LineShape109.BorderColor = System.Drawing.Color.Silver
        Me.LineShape109.Name = "LineShape109"
        Me.LineShape109.X1 = 285
        Me.LineShape109.X2 = 285
        Me.LineShape109.Y1 = 4
        Me.LineShape109.Y2 = 60
        '
        'LineShape110
        '
        Me.LineShape110.BorderColor = System.Drawing.Color.Black
        Me.LineShape110.Name = "LineShape110"
        Me.LineShape110.X1 = 310
        Me.LineShape110.X2 = 310
        Me.LineShape110.Y1 = 4
        Me.LineShape110.Y2 = 60
        '
        'LineShape111
        '
        Me.LineShape111.BorderColor = System.Drawing.Color.Silver
        Me.LineShape111.Name = "LineShape111"
        Me.LineShape111.X1 = 335
        Me.LineShape111.X2 = 335
        Me.LineShape111.Y1 = 4
        Me.LineShape111.Y2 = 60
        '
        'LineShape112
        '
        Me.LineShape112.BorderColor = System.Drawing.Color.Silver
        Me.LineShape112.Name = "LineShape112"
        Me.LineShape112.X1 = 360
        Me.LineShape112.X2 = 360
        Me.LineShape112.Y1 = 4
        Me.LineShape112.Y2 = 60
        '
        'LineShape113
        '
        Me.LineShape113.BorderColor = System.Drawing.Color.Silver
        Me.LineShape113.Name = "LineShape113"
        Me.LineShape113.X1 = 385
        Me.LineShape113.X2 = 385
        Me.LineShape113.Y1 = 4
        Me.LineShape113.Y2 = 60
        '
        'LineShape114
        '
        Me.LineShape114.BorderColor = System.Drawing.Color.Silver
        Me.LineShape114.Name = "LineShape114"
        Me.LineShape114.X1 = 410
        Me.LineShape114.X2 = 410
        Me.LineShape114.Y1 = 4
        Me.LineShape114.Y2 = 60
        '
        'LineShape115
        '
        Me.LineShape115.BorderColor = System.Drawing.Color.Silver
        Me.LineShape115.Name = "LineShape115"
        Me.LineShape115.X1 = 435
        Me.LineShape115.X2 = 435
        Me.LineShape115.Y1 = 4
        Me.LineShape115.Y2 = 60
        '
        'LineShape116
        '
        Me.LineShape116.BorderColor = System.Drawing.Color.Black
        Me.LineShape116.Name = "LineShape116"
        Me.LineShape116.X1 = 460
        Me.LineShape116.X2 = 460
        Me.LineShape116.Y1 = 4
        Me.LineShape116.Y2 = 60
        '
        'LineShape117
        '
        Me.LineShape117.BorderColor = System.Drawing.Color.Silver
        Me.LineShape117.Name = "LineShape117"
        Me.LineShape117.X1 = 485
        Me.LineShape117.X2 = 485
        Me.LineShape117.Y1 = 4
        Me.LineShape117.Y2 = 60
        '
        'LineShape118
        '
        Me.LineShape118.BorderColor = System.Drawing.Color.Silver
        Me.LineShape118.Name = "LineShape118"
        Me.LineShape118.X1 = 510
        Me.LineShape118.X2 = 510
        Me.LineShape118.Y1 = 4
        Me.LineShape118.Y2 = 60
        '
        'LineShape119
        '
        Me.LineShape119.BorderColor = System.Drawing.Color.Silver
        Me.LineShape119.Name = "LineShape119"
        Me.LineShape119.X1 = 535
        Me.LineShape119.X2 = 535
        Me.LineShape119.Y1 = 4
        Me.LineShape119.Y2 = 60
        '
        'LineShape120
        '
        Me.LineShape120.BorderColor = System.Drawing.Color.Silver
        Me.LineShape120.Name = "LineShape120"
        Me.LineShape120.X1 = 560
        Me.LineShape120.X2 = 560
        Me.LineShape120.Y1 = 4
        Me.LineShape120.Y2 = 60
        '
        'LineShape121
        '
        Me.LineShape121.BorderColor = System.Drawing.Color.Silver
        Me.LineShape121.Name = "LineShape121"
        Me.LineShape121.X1 = 585
        Me.LineShape121.X2 = 585
        Me.LineShape121.Y1 = 4
        Me.LineShape121.Y2 = 60
        '
        'LineShape122
        '
        Me.LineShape122.BorderColor = System.Drawing.Color.Black
        Me.LineShape122.Name = "LineShape122"
        Me.LineShape122.X1 = 610
        Me.LineShape122.X2 = 610
        Me.LineShape122.Y1 = 4
        Me.LineShape122.Y2 = 60
        '
        'LineShape123
        '
        Me.LineShape123.BorderColor = System.Drawing.Color.Silver
        Me.LineShape123.Name = "LineShape123"
        Me.LineShape123.X1 = 635
        Me.LineShape123.X2 = 635
        Me.LineShape123.Y1 = 4
        Me.LineShape123.Y2 = 60
        '
        'LineShape124
        '
        Me.LineShape124.BorderColor = System.Drawing.Color.Silver
        Me.LineShape124.Name = "LineShape124"
        Me.LineShape124.X1 = 660
        Me.LineShape124.X2 = 660
        Me.LineShape124.Y1 = 4
        Me.LineShape124.Y2 = 60
        '
        'LineShape125
        '
        Me.LineShape125.BorderColor = System.Drawing.Color.Silver
        Me.LineShape125.Name = "LineShape125"
        Me.LineShape125.X1 = 685
        Me.LineShape125.X2 = 685
        Me.LineShape125.Y1 = 4
        Me.LineShape125.Y2 = 60
        '
        'LineShape126
        '
        Me.LineShape126.BorderColor = System.Drawing.Color.Silver
        Me.LineShape126.Name = "LineShape126"
        Me.LineShape126.X1 = 710
        Me.LineShape126.X2 = 710
        Me.LineShape126.Y1 = 4
        Me.LineShape126.Y2 = 60
        '
        'LineShape127
        '
        Me.LineShape127.BorderColor = System.Drawing.Color.Silver
        Me.LineShape127.Name = "LineShape127"
        Me.LineShape127.X1 = 735
        Me.LineShape127.X2 = 735
        Me.LineShape127.Y1 = 4
        Me.LineShape127.Y2 = 60
        '
        'LineShape128
        '
        Me.LineShape128.BorderColor = System.Drawing.Color.Black
        Me.LineShape128.Name = "LineShape128"
        Me.LineShape128.X1 = 760
        Me.LineShape128.X2 = 760
        Me.LineShape128.Y1 = 4
        Me.LineShape128.Y2 = 60
        '
        'LineShape129
        '
        Me.LineShape129.Name = "LineShape129"
        Me.LineShape129.X1 = 160
        Me.LineShape129.X2 = 760
        Me.LineShape129.Y1 = 60
        Me.LineShape129.Y2 = 60
        '
        'pnlSaturday
        '
        Me.pnlSaturday.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSaturday.Controls.Add(Me.btnCopySaturday)
        Me.pnlSaturday.Controls.Add(Me.optSaturdayOff)
        Me.pnlSaturday.Controls.Add(Me.optSaturdayOn)
        Me.pnlSaturday.Controls.Add(Me.optSaturdayAuto)
        Me.pnlSaturday.Controls.Add(Me.lblSaturday)
        Me.pnlSaturday.Controls.Add(Me.Label31)
        Me.pnlSaturday.Controls.Add(Me.Label32)
        Me.pnlSaturday.Controls.Add(Me.Label33)
        Me.pnlSaturday.Controls.Add(Me.Label34)
        Me.pnlSaturday.Controls.Add(Me.Label35)
        Me.pnlSaturday.Controls.Add(Me.ShapeContainer6)
        Me.pnlSaturday.Location = New System.Drawing.Point(196, 490)
        Me.pnlSaturday.Name = "pnlSaturday"
        Me.pnlSaturday.Size = New System.Drawing.Size(800, 80)
        Me.pnlSaturday.TabIndex = 86
        '
        'lblSaturday
        '
        Me.lblSaturday.AutoSize = True
        Me.lblSaturday.Location = New System.Drawing.Point(3, 3)
        Me.lblSaturday.Name = "lblSaturday"
        Me.lblSaturday.Size = New System.Drawing.Size(80, 13)
        Me.lblSaturday.TabIndex = 87
        Me.lblSaturday.Text = "Saturday"
        '
        'optSaturdayAuto
        '
        Me.optSaturdayAuto.Tag = "5"
        Me.optSaturdayAuto.Location = New System.Drawing.Point(3, 17)
        Me.optSaturdayAuto.Name = "optSaturdayAuto"
        Me.optSaturdayAuto.Size = New System.Drawing.Size(55, 18)
        Me.optSaturdayAuto.TabIndex = 88
        Me.optSaturdayAuto.Text = "Auto"
        '
        'optSaturdayOn
        '
        Me.optSaturdayOn.Tag = "5"
        Me.optSaturdayOn.Location = New System.Drawing.Point(3, 37)
        Me.optSaturdayOn.Name = "optSaturdayOn"
        Me.optSaturdayOn.Size = New System.Drawing.Size(55, 18)
        Me.optSaturdayOn.TabIndex = 89
        Me.optSaturdayOn.Text = "On"
        '
        'optSaturdayOff
        '
        Me.optSaturdayOff.Tag = "5"
        Me.optSaturdayOff.Location = New System.Drawing.Point(3, 57)
        Me.optSaturdayOff.Name = "optSaturdayOff"
        Me.optSaturdayOff.Size = New System.Drawing.Size(55, 18)
        Me.optSaturdayOff.TabIndex = 90
        Me.optSaturdayOff.Text = "Off"
        '
        'btnCopySaturday
        '
        Me.btnCopySaturday.Tag = "5"
        Me.btnCopySaturday.Location = New System.Drawing.Point(85, 28)
        Me.btnCopySaturday.Name = "btnCopySaturday"
        Me.btnCopySaturday.Size = New System.Drawing.Size(55, 23)
        Me.btnCopySaturday.TabIndex = 91
        Me.btnCopySaturday.Text = "Copy"
        Me.btnCopySaturday.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label31.Location = New System.Drawing.Point(154, 62)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(24, 13)
        Me.Label31.TabIndex = 92
        Me.Label31.Text = "0"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label32.Location = New System.Drawing.Point(304, 62)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(24, 13)
        Me.Label32.TabIndex = 93
        Me.Label32.Text = "6"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label33.Location = New System.Drawing.Point(454, 62)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(24, 13)
        Me.Label33.TabIndex = 94
        Me.Label33.Text = "12"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label34.Location = New System.Drawing.Point(604, 62)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(24, 13)
        Me.Label34.TabIndex = 95
        Me.Label34.Text = "18"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label35.Location = New System.Drawing.Point(754, 62)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(24, 13)
        Me.Label35.TabIndex = 96
        Me.Label35.Text = "24"
        '
        'ShapeContainer6
        '
        Me.ShapeContainer6.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer6.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer6.Name = "ShapeContainer6"
        Me.ShapeContainer6.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shp24HSaturday, Me.shpSaturday4, Me.shpSaturday3, Me.shpSaturday2, Me.shpSaturday1, Me.LineShape130, Me.LineShape131, Me.LineShape132, Me.LineShape133, Me.LineShape134, Me.LineShape135, Me.LineShape136, Me.LineShape137, Me.LineShape138, Me.LineShape139, Me.LineShape140, Me.LineShape141, Me.LineShape142, Me.LineShape143, Me.LineShape144, Me.LineShape145, Me.LineShape146, Me.LineShape147, Me.LineShape148, Me.LineShape149, Me.LineShape150, Me.LineShape151, Me.LineShape152, Me.LineShape153, Me.LineShape154, Me.LineShape155})
        Me.ShapeContainer6.Size = New System.Drawing.Size(798, 78)
        Me.ShapeContainer6.TabIndex = 97
        Me.ShapeContainer6.TabStop = False
        '
        'shp24HSaturday
        '
        Me.shp24HSaturday.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shp24HSaturday.FillColor = System.Drawing.Color.Red
        Me.shp24HSaturday.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shp24HSaturday.Location = New System.Drawing.Point(160, 6)
        Me.shp24HSaturday.Name = "shp24HSaturday"
        Me.shp24HSaturday.Size = New System.Drawing.Size(600, 52)
        Me.shp24HSaturday.Visible = False
        '
        'shpSaturday4
        '
        Me.shpSaturday4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpSaturday4.FillColor = System.Drawing.Color.Red
        Me.shpSaturday4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpSaturday4.Location = New System.Drawing.Point(160, 45)
        Me.shpSaturday4.Name = "shpSaturday4"
        Me.shpSaturday4.Size = New System.Drawing.Size(600, 10)
        Me.shpSaturday4.Visible = False
        '
        'shpSaturday3
        '
        Me.shpSaturday3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpSaturday3.FillColor = System.Drawing.Color.Red
        Me.shpSaturday3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpSaturday3.Location = New System.Drawing.Point(160, 32)
        Me.shpSaturday3.Name = "shpSaturday3"
        Me.shpSaturday3.Size = New System.Drawing.Size(600, 10)
        Me.shpSaturday3.Visible = False
        '
        'shpSaturday2
        '
        Me.shpSaturday2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpSaturday2.FillColor = System.Drawing.Color.Red
        Me.shpSaturday2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpSaturday2.Location = New System.Drawing.Point(160, 19)
        Me.shpSaturday2.Name = "shpSaturday2"
        Me.shpSaturday2.Size = New System.Drawing.Size(600, 10)
        Me.shpSaturday2.Visible = False
        '
        'shpSaturday1
        '
        Me.shpSaturday1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpSaturday1.FillColor = System.Drawing.Color.Red
        Me.shpSaturday1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpSaturday1.Location = New System.Drawing.Point(160, 6)
        Me.shpSaturday1.Name = "shpSaturday1"
        Me.shpSaturday1.Size = New System.Drawing.Size(600, 10)
        Me.shpSaturday1.Visible = False
        '
        'LineShape130
        '
        Me.LineShape130.BorderColor = System.Drawing.Color.Black
        Me.LineShape130.Name = "LineShape130"
        Me.LineShape130.X1 = 160
        Me.LineShape130.X2 = 160
        Me.LineShape130.Y1 = 4
        Me.LineShape130.Y2 = 60
        '
        'LineShape131
        '
        Me.LineShape131.BorderColor = System.Drawing.Color.Silver
        Me.LineShape131.Name = "LineShape131"
        Me.LineShape131.X1 = 185
        Me.LineShape131.X2 = 185
        Me.LineShape131.Y1 = 4
        Me.LineShape131.Y2 = 60
        '
        'LineShape132
        '
        Me.LineShape132.BorderColor = System.Drawing.Color.Silver
        Me.LineShape132.Name = "LineShape132"
        Me.LineShape132.X1 = 210
        Me.LineShape132.X2 = 210
        Me.LineShape132.Y1 = 4
        Me.LineShape132.Y2 = 60
        '
        'LineShape133
        '
        Me.LineShape133.BorderColor = System.Drawing.Color.Silver
        Me.LineShape133.Name = "LineShape133"
        Me.LineShape133.X1 = 235
        Me.LineShape133.X2 = 235
        Me.LineShape133.Y1 = 4
        Me.LineShape133.Y2 = 60
        '
        'LineShape134
        '
        Me.LineShape134.BorderColor = System.Drawing.Color.Silver
        Me.LineShape134.Name = "LineShape134"
        Me.LineShape134.X1 = 260
        Me.LineShape134.X2 = 260
        Me.LineShape134.Y1 = 4
        Me.LineShape134.Y2 = 60
        '
        'LineShape135
        '
        Me.LineShape135.BorderColor = System.Drawing.Color.Silver
        Me.LineShape135.Name = "LineShape135"
        Me.LineShape135.X1 = 285
        Me.LineShape135.X2 = 285
        Me.LineShape135.Y1 = 4
        Me.LineShape135.Y2 = 60
        '
        'LineShape136
        '
        Me.LineShape136.BorderColor = System.Drawing.Color.Black
        Me.LineShape136.Name = "LineShape136"
        Me.LineShape136.X1 = 310
        Me.LineShape136.X2 = 310
        Me.LineShape136.Y1 = 4
        Me.LineShape136.Y2 = 60
        '
        'LineShape137
        '
        Me.LineShape137.BorderColor = System.Drawing.Color.Silver
        Me.LineShape137.Name = "LineShape137"
        Me.LineShape137.X1 = 335
        Me.LineShape137.X2 = 335
        Me.LineShape137.Y1 = 4
        Me.LineShape137.Y2 = 60
        '
        'LineShape138
        '
        Me.LineShape138.BorderColor = System.Drawing.Color.Silver
        Me.LineShape138.Name = "LineShape138"
        Me.LineShape138.X1 = 360
        Me.LineShape138.X2 = 360
        Me.LineShape138.Y1 = 4
        Me.LineShape138.Y2 = 60
        '
        'LineShape139
        '
        Me.LineShape139.BorderColor = System.Drawing.Color.Silver
        Me.LineShape139.Name = "LineShape139"
        Me.LineShape139.X1 = 385
        Me.LineShape139.X2 = 385
        Me.LineShape139.Y1 = 4
        Me.LineShape139.Y2 = 60
        '
        'LineShape140
        '
        Me.LineShape140.BorderColor = System.Drawing.Color.Silver
        Me.LineShape140.Name = "LineShape140"
        Me.LineShape140.X1 = 410
        Me.LineShape140.X2 = 410
        Me.LineShape140.Y1 = 4
        Me.LineShape140.Y2 = 60
        '
        'LineShape141
        '
        Me.LineShape141.BorderColor = System.Drawing.Color.Silver
        Me.LineShape141.Name = "LineShape141"
        Me.LineShape141.X1 = 435
        Me.LineShape141.X2 = 435
        Me.LineShape141.Y1 = 4
        Me.LineShape141.Y2 = 60
        '
        'LineShape142
        '
        Me.LineShape142.BorderColor = System.Drawing.Color.Black
        Me.LineShape142.Name = "LineShape142"
        Me.LineShape142.X1 = 460
        Me.LineShape142.X2 = 460
        Me.LineShape142.Y1 = 4
        Me.LineShape142.Y2 = 60
        '
        'LineShape143
        '
        Me.LineShape143.BorderColor = System.Drawing.Color.Silver
        Me.LineShape143.Name = "LineShape143"
        Me.LineShape143.X1 = 485
        Me.LineShape143.X2 = 485
        Me.LineShape143.Y1 = 4
        Me.LineShape143.Y2 = 60
        '
        'LineShape144
        '
        Me.LineShape144.BorderColor = System.Drawing.Color.Silver
        Me.LineShape144.Name = "LineShape144"
        Me.LineShape144.X1 = 510
        Me.LineShape144.X2 = 510
        Me.LineShape144.Y1 = 4
        Me.LineShape144.Y2 = 60
        '
        'LineShape145
        '
        Me.LineShape145.BorderColor = System.Drawing.Color.Silver
        Me.LineShape145.Name = "LineShape145"
        Me.LineShape145.X1 = 535
        Me.LineShape145.X2 = 535
        Me.LineShape145.Y1 = 4
        Me.LineShape145.Y2 = 60
        '
        'LineShape146
        '
        Me.LineShape146.BorderColor = System.Drawing.Color.Silver
        Me.LineShape146.Name = "LineShape146"
        Me.LineShape146.X1 = 560
        Me.LineShape146.X2 = 560
        Me.LineShape146.Y1 = 4
        Me.LineShape146.Y2 = 60
        '
        'LineShape147
        '
        Me.LineShape147.BorderColor = System.Drawing.Color.Silver
        Me.LineShape147.Name = "LineShape147"
        Me.LineShape147.X1 = 585
        Me.LineShape147.X2 = 585
        Me.LineShape147.Y1 = 4
        Me.LineShape147.Y2 = 60
        '
        'LineShape148
        '
        Me.LineShape148.BorderColor = System.Drawing.Color.Black
        Me.LineShape148.Name = "LineShape148"
        Me.LineShape148.X1 = 610
        Me.LineShape148.X2 = 610
        Me.LineShape148.Y1 = 4
        Me.LineShape148.Y2 = 60
        '
        'LineShape149
        '
        Me.LineShape149.BorderColor = System.Drawing.Color.Silver
        Me.LineShape149.Name = "LineShape149"
        Me.LineShape149.X1 = 635
        Me.LineShape149.X2 = 635
        Me.LineShape149.Y1 = 4
        Me.LineShape149.Y2 = 60
        '
        'LineShape150
        '
        Me.LineShape150.BorderColor = System.Drawing.Color.Silver
        Me.LineShape150.Name = "LineShape150"
        Me.LineShape150.X1 = 660
        Me.LineShape150.X2 = 660
        Me.LineShape150.Y1 = 4
        Me.LineShape150.Y2 = 60
        '
        'LineShape151
        '
        Me.LineShape151.BorderColor = System.Drawing.Color.Silver
        Me.LineShape151.Name = "LineShape151"
        Me.LineShape151.X1 = 685
        Me.LineShape151.X2 = 685
        Me.LineShape151.Y1 = 4
        Me.LineShape151.Y2 = 60
        '
        'LineShape152
        '
        Me.LineShape152.BorderColor = System.Drawing.Color.Silver
        Me.LineShape152.Name = "LineShape152"
        Me.LineShape152.X1 = 710
        Me.LineShape152.X2 = 710
        Me.LineShape152.Y1 = 4
        Me.LineShape152.Y2 = 60
        '
        'LineShape153
        '
        Me.LineShape153.BorderColor = System.Drawing.Color.Silver
        Me.LineShape153.Name = "LineShape153"
        Me.LineShape153.X1 = 735
        Me.LineShape153.X2 = 735
        Me.LineShape153.Y1 = 4
        Me.LineShape153.Y2 = 60
        '
        'LineShape154
        '
        Me.LineShape154.BorderColor = System.Drawing.Color.Black
        Me.LineShape154.Name = "LineShape154"
        Me.LineShape154.X1 = 760
        Me.LineShape154.X2 = 760
        Me.LineShape154.Y1 = 4
        Me.LineShape154.Y2 = 60
        '
        'LineShape155
        '
        Me.LineShape155.Name = "LineShape155"
        Me.LineShape155.X1 = 160
        Me.LineShape155.X2 = 760
        Me.LineShape155.Y1 = 60
        Me.LineShape155.Y2 = 60
        '
        'pnlSunday
        '
        Me.pnlSunday.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSunday.Controls.Add(Me.btnCopySunday)
        Me.pnlSunday.Controls.Add(Me.optSundayOff)
        Me.pnlSunday.Controls.Add(Me.optSundayOn)
        Me.pnlSunday.Controls.Add(Me.optSundayAuto)
        Me.pnlSunday.Controls.Add(Me.lblSunday)
        Me.pnlSunday.Controls.Add(Me.Label37)
        Me.pnlSunday.Controls.Add(Me.Label38)
        Me.pnlSunday.Controls.Add(Me.Label39)
        Me.pnlSunday.Controls.Add(Me.Label40)
        Me.pnlSunday.Controls.Add(Me.Label41)
        Me.pnlSunday.Controls.Add(Me.ShapeContainer7)
        Me.pnlSunday.Location = New System.Drawing.Point(196, 570)
        Me.pnlSunday.Name = "pnlSunday"
        Me.pnlSunday.Size = New System.Drawing.Size(800, 80)
        Me.pnlSunday.TabIndex = 98
        '
        'lblSunday
        '
        Me.lblSunday.AutoSize = True
        Me.lblSunday.Location = New System.Drawing.Point(3, 3)
        Me.lblSunday.Name = "lblSunday"
        Me.lblSunday.Size = New System.Drawing.Size(80, 13)
        Me.lblSunday.TabIndex = 99
        Me.lblSunday.Text = "Sunday"
        '
        'optSundayAuto
        '
        Me.optSundayAuto.Tag = "6"
        Me.optSundayAuto.Location = New System.Drawing.Point(3, 17)
        Me.optSundayAuto.Name = "optSundayAuto"
        Me.optSundayAuto.Size = New System.Drawing.Size(55, 18)
        Me.optSundayAuto.TabIndex = 100
        Me.optSundayAuto.Text = "Auto"
        '
        'optSundayOn
        '
        Me.optSundayOn.Tag = "6"
        Me.optSundayOn.Location = New System.Drawing.Point(3, 37)
        Me.optSundayOn.Name = "optSundayOn"
        Me.optSundayOn.Size = New System.Drawing.Size(55, 18)
        Me.optSundayOn.TabIndex = 101
        Me.optSundayOn.Text = "On"
        '
        'optSundayOff
        '
        Me.optSundayOff.Tag = "6"
        Me.optSundayOff.Location = New System.Drawing.Point(3, 57)
        Me.optSundayOff.Name = "optSundayOff"
        Me.optSundayOff.Size = New System.Drawing.Size(55, 18)
        Me.optSundayOff.TabIndex = 102
        Me.optSundayOff.Text = "Off"
        '
        'btnCopySunday
        '
        Me.btnCopySunday.Tag = "6"
        Me.btnCopySunday.Location = New System.Drawing.Point(85, 28)
        Me.btnCopySunday.Name = "btnCopySunday"
        Me.btnCopySunday.Size = New System.Drawing.Size(55, 23)
        Me.btnCopySunday.TabIndex = 103
        Me.btnCopySunday.Text = "Copy"
        Me.btnCopySunday.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label37.Location = New System.Drawing.Point(154, 62)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(24, 13)
        Me.Label37.TabIndex = 104
        Me.Label37.Text = "0"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label38.Location = New System.Drawing.Point(304, 62)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(24, 13)
        Me.Label38.TabIndex = 105
        Me.Label38.Text = "6"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label39.Location = New System.Drawing.Point(454, 62)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(24, 13)
        Me.Label39.TabIndex = 106
        Me.Label39.Text = "12"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label40.Location = New System.Drawing.Point(604, 62)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(24, 13)
        Me.Label40.TabIndex = 107
        Me.Label40.Text = "18"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Label41.Location = New System.Drawing.Point(754, 62)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(24, 13)
        Me.Label41.TabIndex = 108
        Me.Label41.Text = "24"
        '
        'ShapeContainer7
        '
        Me.ShapeContainer7.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer7.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer7.Name = "ShapeContainer7"
        Me.ShapeContainer7.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shp24HSunday, Me.shpSunday4, Me.shpSunday3, Me.shpSunday2, Me.shpSunday1, Me.LineShape156, Me.LineShape157, Me.LineShape158, Me.LineShape159, Me.LineShape160, Me.LineShape161, Me.LineShape162, Me.LineShape163, Me.LineShape164, Me.LineShape165, Me.LineShape166, Me.LineShape167, Me.LineShape168, Me.LineShape169, Me.LineShape170, Me.LineShape171, Me.LineShape172, Me.LineShape173, Me.LineShape174, Me.LineShape175, Me.LineShape176, Me.LineShape177, Me.LineShape178, Me.LineShape179, Me.LineShape180, Me.LineShape181})
        Me.ShapeContainer7.Size = New System.Drawing.Size(798, 78)
        Me.ShapeContainer7.TabIndex = 109
        Me.ShapeContainer7.TabStop = False
        '
        'shp24HSunday
        '
        Me.shp24HSunday.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shp24HSunday.FillColor = System.Drawing.Color.Red
        Me.shp24HSunday.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shp24HSunday.Location = New System.Drawing.Point(160, 6)
        Me.shp24HSunday.Name = "shp24HSunday"
        Me.shp24HSunday.Size = New System.Drawing.Size(600, 52)
        Me.shp24HSunday.Visible = False
        '
        'shpSunday4
        '
        Me.shpSunday4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpSunday4.FillColor = System.Drawing.Color.Red
        Me.shpSunday4.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpSunday4.Location = New System.Drawing.Point(160, 45)
        Me.shpSunday4.Name = "shpSunday4"
        Me.shpSunday4.Size = New System.Drawing.Size(600, 10)
        Me.shpSunday4.Visible = False
        '
        'shpSunday3
        '
        Me.shpSunday3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpSunday3.FillColor = System.Drawing.Color.Red
        Me.shpSunday3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpSunday3.Location = New System.Drawing.Point(160, 32)
        Me.shpSunday3.Name = "shpSunday3"
        Me.shpSunday3.Size = New System.Drawing.Size(600, 10)
        Me.shpSunday3.Visible = False
        '
        'shpSunday2
        '
        Me.shpSunday2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpSunday2.FillColor = System.Drawing.Color.Red
        Me.shpSunday2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpSunday2.Location = New System.Drawing.Point(160, 19)
        Me.shpSunday2.Name = "shpSunday2"
        Me.shpSunday2.Size = New System.Drawing.Size(600, 10)
        Me.shpSunday2.Visible = False
        '
        'shpSunday1
        '
        Me.shpSunday1.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.shpSunday1.FillColor = System.Drawing.Color.Red
        Me.shpSunday1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpSunday1.Location = New System.Drawing.Point(160, 6)
        Me.shpSunday1.Name = "shpSunday1"
        Me.shpSunday1.Size = New System.Drawing.Size(600, 10)
        Me.shpSunday1.Visible = False
        '
        'LineShape156
        '
        Me.LineShape156.BorderColor = System.Drawing.Color.Black
        Me.LineShape156.Name = "LineShape156"
        Me.LineShape156.X1 = 160
        Me.LineShape156.X2 = 160
        Me.LineShape156.Y1 = 4
        Me.LineShape156.Y2 = 60
        '
        'LineShape157
        '
        Me.LineShape157.BorderColor = System.Drawing.Color.Silver
        Me.LineShape157.Name = "LineShape157"
        Me.LineShape157.X1 = 185
        Me.LineShape157.X2 = 185
        Me.LineShape157.Y1 = 4
        Me.LineShape157.Y2 = 60
        '
        'LineShape158
        '
        Me.LineShape158.BorderColor = System.Drawing.Color.Silver
        Me.LineShape158.Name = "LineShape158"
        Me.LineShape158.X1 = 210
        Me.LineShape158.X2 = 210
        Me.LineShape158.Y1 = 4
        Me.LineShape158.Y2 = 60
        '
        'LineShape159
        '
        Me.LineShape159.BorderColor = System.Drawing.Color.Silver
        Me.LineShape159.Name = "LineShape159"
        Me.LineShape159.X1 = 235
        Me.LineShape159.X2 = 235
        Me.LineShape159.Y1 = 4
        Me.LineShape159.Y2 = 60
        '
        'LineShape160
        '
        Me.LineShape160.BorderColor = System.Drawing.Color.Silver
        Me.LineShape160.Name = "LineShape160"
        Me.LineShape160.X1 = 260
        Me.LineShape160.X2 = 260
        Me.LineShape160.Y1 = 4
        Me.LineShape160.Y2 = 60
        '
        'LineShape161
        '
        Me.LineShape161.BorderColor = System.Drawing.Color.Silver
        Me.LineShape161.Name = "LineShape161"
        Me.LineShape161.X1 = 285
        Me.LineShape161.X2 = 285
        Me.LineShape161.Y1 = 4
        Me.LineShape161.Y2 = 60
        '
        'LineShape162
        '
        Me.LineShape162.BorderColor = System.Drawing.Color.Black
        Me.LineShape162.Name = "LineShape162"
        Me.LineShape162.X1 = 310
        Me.LineShape162.X2 = 310
        Me.LineShape162.Y1 = 4
        Me.LineShape162.Y2 = 60
        '
        'LineShape163
        '
        Me.LineShape163.BorderColor = System.Drawing.Color.Silver
        Me.LineShape163.Name = "LineShape163"
        Me.LineShape163.X1 = 335
        Me.LineShape163.X2 = 335
        Me.LineShape163.Y1 = 4
        Me.LineShape163.Y2 = 60
        '
        'LineShape164
        '
        Me.LineShape164.BorderColor = System.Drawing.Color.Silver
        Me.LineShape164.Name = "LineShape164"
        Me.LineShape164.X1 = 360
        Me.LineShape164.X2 = 360
        Me.LineShape164.Y1 = 4
        Me.LineShape164.Y2 = 60
        '
        'LineShape165
        '
        Me.LineShape165.BorderColor = System.Drawing.Color.Silver
        Me.LineShape165.Name = "LineShape165"
        Me.LineShape165.X1 = 385
        Me.LineShape165.X2 = 385
        Me.LineShape165.Y1 = 4
        Me.LineShape165.Y2 = 60
        '
        'LineShape166
        '
        Me.LineShape166.BorderColor = System.Drawing.Color.Silver
        Me.LineShape166.Name = "LineShape166"
        Me.LineShape166.X1 = 410
        Me.LineShape166.X2 = 410
        Me.LineShape166.Y1 = 4
        Me.LineShape166.Y2 = 60
        '
        'LineShape167
        '
        Me.LineShape167.BorderColor = System.Drawing.Color.Silver
        Me.LineShape167.Name = "LineShape167"
        Me.LineShape167.X1 = 435
        Me.LineShape167.X2 = 435
        Me.LineShape167.Y1 = 4
        Me.LineShape167.Y2 = 60
        '
        'LineShape168
        '
        Me.LineShape168.BorderColor = System.Drawing.Color.Black
        Me.LineShape168.Name = "LineShape168"
        Me.LineShape168.X1 = 460
        Me.LineShape168.X2 = 460
        Me.LineShape168.Y1 = 4
        Me.LineShape168.Y2 = 60
        '
        'LineShape169
        '
        Me.LineShape169.BorderColor = System.Drawing.Color.Silver
        Me.LineShape169.Name = "LineShape169"
        Me.LineShape169.X1 = 485
        Me.LineShape169.X2 = 485
        Me.LineShape169.Y1 = 4
        Me.LineShape169.Y2 = 60
        '
        'LineShape170
        '
        Me.LineShape170.BorderColor = System.Drawing.Color.Silver
        Me.LineShape170.Name = "LineShape170"
        Me.LineShape170.X1 = 510
        Me.LineShape170.X2 = 510
        Me.LineShape170.Y1 = 4
        Me.LineShape170.Y2 = 60
        '
        'LineShape171
        '
        Me.LineShape171.BorderColor = System.Drawing.Color.Silver
        Me.LineShape171.Name = "LineShape171"
        Me.LineShape171.X1 = 535
        Me.LineShape171.X2 = 535
        Me.LineShape171.Y1 = 4
        Me.LineShape171.Y2 = 60
        '
        'LineShape172
        '
        Me.LineShape172.BorderColor = System.Drawing.Color.Silver
        Me.LineShape172.Name = "LineShape172"
        Me.LineShape172.X1 = 560
        Me.LineShape172.X2 = 560
        Me.LineShape172.Y1 = 4
        Me.LineShape172.Y2 = 60
        '
        'LineShape173
        '
        Me.LineShape173.BorderColor = System.Drawing.Color.Silver
        Me.LineShape173.Name = "LineShape173"
        Me.LineShape173.X1 = 585
        Me.LineShape173.X2 = 585
        Me.LineShape173.Y1 = 4
        Me.LineShape173.Y2 = 60
        '
        'LineShape174
        '
        Me.LineShape174.BorderColor = System.Drawing.Color.Black
        Me.LineShape174.Name = "LineShape174"
        Me.LineShape174.X1 = 610
        Me.LineShape174.X2 = 610
        Me.LineShape174.Y1 = 4
        Me.LineShape174.Y2 = 60
        '
        'LineShape175
        '
        Me.LineShape175.BorderColor = System.Drawing.Color.Silver
        Me.LineShape175.Name = "LineShape175"
        Me.LineShape175.X1 = 635
        Me.LineShape175.X2 = 635
        Me.LineShape175.Y1 = 4
        Me.LineShape175.Y2 = 60
        '
        'LineShape176
        '
        Me.LineShape176.BorderColor = System.Drawing.Color.Silver
        Me.LineShape176.Name = "LineShape176"
        Me.LineShape176.X1 = 660
        Me.LineShape176.X2 = 660
        Me.LineShape176.Y1 = 4
        Me.LineShape176.Y2 = 60
        '
        'LineShape177
        '
        Me.LineShape177.BorderColor = System.Drawing.Color.Silver
        Me.LineShape177.Name = "LineShape177"
        Me.LineShape177.X1 = 685
        Me.LineShape177.X2 = 685
        Me.LineShape177.Y1 = 4
        Me.LineShape177.Y2 = 60
        '
        'LineShape178
        '
        Me.LineShape178.BorderColor = System.Drawing.Color.Silver
        Me.LineShape178.Name = "LineShape178"
        Me.LineShape178.X1 = 710
        Me.LineShape178.X2 = 710
        Me.LineShape178.Y1 = 4
        Me.LineShape178.Y2 = 60
        '
        'LineShape179
        '
        Me.LineShape179.BorderColor = System.Drawing.Color.Silver
        Me.LineShape179.Name = "LineShape179"
        Me.LineShape179.X1 = 735
        Me.LineShape179.X2 = 735
        Me.LineShape179.Y1 = 4
        Me.LineShape179.Y2 = 60
        '
        'LineShape180
        '
        Me.LineShape180.BorderColor = System.Drawing.Color.Black
        Me.LineShape180.Name = "LineShape180"
        Me.LineShape180.X1 = 760
        Me.LineShape180.X2 = 760
        Me.LineShape180.Y1 = 4
        Me.LineShape180.Y2 = 60
        '
        'LineShape181
        '
        Me.LineShape181.Name = "LineShape181"
        Me.LineShape181.X1 = 160
        Me.LineShape181.X2 = 760
        Me.LineShape181.Y1 = 60
        Me.LineShape181.Y2 = 60
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(12, 662)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(80, 25)
        Me.btnRead.TabIndex = 110
        Me.btnRead.Text = "Read"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnProgram
        '
        Me.btnProgram.Location = New System.Drawing.Point(102, 662)
        Me.btnProgram.Name = "btnProgram"
        Me.btnProgram.Size = New System.Drawing.Size(80, 25)
        Me.btnProgram.TabIndex = 111
        Me.btnProgram.Text = "Program"
        Me.btnProgram.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(192, 662)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(80, 25)
        Me.btnClear.TabIndex = 112
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnLoad
        '
        Me.btnLoad.Location = New System.Drawing.Point(282, 662)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(80, 25)
        Me.btnLoad.TabIndex = 113
        Me.btnLoad.Text = "Load"
        Me.btnLoad.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(372, 662)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(80, 25)
        Me.btnSave.TabIndex = 114
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(916, 662)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 25)
        Me.btnClose.TabIndex = 115
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Location = New System.Drawing.Point(12, 694)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(985, 18)
        Me.lblStatus.TabIndex = 116
        '
        'dlgOpen
        '
        Me.dlgOpen.DefaultExt = "dck"
        '
        'dlgSave
        '
        Me.dlgSave.DefaultExt = "dck"
        '
        'ScheduleConfigForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 722)
        Me.Controls.Add(Me.lblAdd)
        Me.Controls.Add(Me.txtAdd)
        Me.Controls.Add(Me.btnID)
        Me.Controls.Add(Me.lblID)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.chkAll)
        Me.Controls.Add(Me.txtValue)
        Me.Controls.Add(Me.dgvDFCK)
        Me.Controls.Add(Me.pnlMonday)
        Me.Controls.Add(Me.pnlTuesday)
        Me.Controls.Add(Me.pnlWednesday)
        Me.Controls.Add(Me.pnlThursday)
        Me.Controls.Add(Me.pnlFriday)
        Me.Controls.Add(Me.pnlSaturday)
        Me.Controls.Add(Me.pnlSunday)
        Me.Controls.Add(Me.tabBlock)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnProgram)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnLoad)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblStatus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "ScheduleConfigForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DFCK III"
        Me.tabBlock.ResumeLayout(False)
        CType(Me.dgvDFCK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMonday.ResumeLayout(False)
        Me.pnlMonday.PerformLayout()
        Me.pnlTuesday.ResumeLayout(False)
        Me.pnlTuesday.PerformLayout()
        Me.pnlWednesday.ResumeLayout(False)
        Me.pnlWednesday.PerformLayout()
        Me.pnlThursday.ResumeLayout(False)
        Me.pnlThursday.PerformLayout()
        Me.pnlFriday.ResumeLayout(False)
        Me.pnlFriday.PerformLayout()
        Me.pnlSaturday.ResumeLayout(False)
        Me.pnlSaturday.PerformLayout()
        Me.pnlSunday.ResumeLayout(False)
        Me.pnlSunday.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlMonday As System.Windows.Forms.Panel
    Friend WithEvents btnCopyMonday As System.Windows.Forms.Button
    Friend WithEvents optMondayAuto As System.Windows.Forms.RadioButton
    Friend WithEvents optMondayOn As System.Windows.Forms.RadioButton
    Friend WithEvents optMondayOff As System.Windows.Forms.RadioButton
    Friend WithEvents lblMonday As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents shpMonday4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpMonday3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpMonday2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpMonday1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shp24HMonday As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents pnlTuesday As System.Windows.Forms.Panel
    Friend WithEvents btnCopyTuesday As System.Windows.Forms.Button
    Friend WithEvents optTuesdayAuto As System.Windows.Forms.RadioButton
    Friend WithEvents optTuesdayOn As System.Windows.Forms.RadioButton
    Friend WithEvents optTuesdayOff As System.Windows.Forms.RadioButton
    Friend WithEvents lblTuesday As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents shpTuesday4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpTuesday3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpTuesday2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents GridLine0 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape6 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape7 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape8 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape9 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape10 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape11 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape12 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape13 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape14 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape15 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape16 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape17 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape18 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape19 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape20 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape21 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape22 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape23 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents GridLine24 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape24 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents txtAdd As System.Windows.Forms.TextBox
    Friend WithEvents lblAdd As System.Windows.Forms.Label
End Class
