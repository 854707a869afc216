' Holds the control fields of a Windows Forms dialog: two sets of radio buttons, text boxes with
' their labels, panels, a group box, a combo box, two buttons and a timer. Each field is declared
' WithEvents, so any method marked Handles on one of them is attached when the field is assigned
' and detached when the field is reassigned or cleared. With Option Strict Off, code in this class
' may use implicit narrowing conversions and late binding on these controls.
Option Strict Off
Option Explicit On
Partial Public Class frmMessage
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' These fields only name the buttons; radio buttons act as one exclusive choice only among
	''' those placed in the same container.
	''' </summary>
	Friend WithEvents opt65 As System.Windows.Forms.RadioButton
	Friend WithEvents opt70 As System.Windows.Forms.RadioButton
	Friend WithEvents opt71 As System.Windows.Forms.RadioButton
	Friend WithEvents opt72 As System.Windows.Forms.RadioButton
	Friend WithEvents opt73 As System.Windows.Forms.RadioButton
	Friend WithEvents opt74 As System.Windows.Forms.RadioButton
	Friend WithEvents opt75 As System.Windows.Forms.RadioButton
	Friend WithEvents optF0 As System.Windows.Forms.RadioButton
	Friend WithEvents optF3 As System.Windows.Forms.RadioButton
	Friend WithEvents optFE As System.Windows.Forms.RadioButton
	Friend WithEvents optFF As System.Windows.Forms.RadioButton
	Friend WithEvents grpMessage As System.Windows.Forms.GroupBox
	Friend WithEvents lblMessage As System.Windows.Forms.Label
	Friend WithEvents lblAck As System.Windows.Forms.Label
	Friend WithEvents txtMessage As System.Windows.Forms.TextBox
	Friend WithEvents txtAck As System.Windows.Forms.TextBox
	Friend WithEvents lblAddress As System.Windows.Forms.Label
	Friend WithEvents txtAddress As System.Windows.Forms.TextBox
	Friend WithEvents lblMemAddress As System.Windows.Forms.Label
	Friend WithEvents txtMemAddress As System.Windows.Forms.TextBox
	Friend WithEvents lblMemData As System.Windows.Forms.Label
	Friend WithEvents txtMemData As System.Windows.Forms.TextBox
	Friend WithEvents btnClose As System.Windows.Forms.Button
	''' <summary>
	''' Each press raises Click, which reaches any method declared with Handles btnSend.Click or
	''' Handles btnClose.Click.
	''' </summary>
	Friend WithEvents btnSend As System.Windows.Forms.Button
	Friend WithEvents pnlData As System.Windows.Forms.Panel
	Friend WithEvents pnlMessage As System.Windows.Forms.Panel
	Friend WithEvents txtDD As System.Windows.Forms.TextBox
	Friend WithEvents txtMN As System.Windows.Forms.TextBox
	Friend WithEvents txtHH As System.Windows.Forms.TextBox
	Friend WithEvents txtYY As System.Windows.Forms.TextBox
	Friend WithEvents txtMM As System.Windows.Forms.TextBox
	Friend WithEvents lblHH As System.Windows.Forms.Label
	Friend WithEvents lblYY As System.Windows.Forms.Label
	Friend WithEvents lblDD As System.Windows.Forms.Label
	Friend WithEvents cmbDOW As System.Windows.Forms.ComboBox
	Friend WithEvents pnlTime As System.Windows.Forms.Panel
	Friend WithEvents pnlDate As System.Windows.Forms.Panel
	Friend WithEvents lblTime As System.Windows.Forms.Label
	Friend WithEvents lblDate As System.Windows.Forms.Label
	Friend WithEvents lblStatus As System.Windows.Forms.Label
	Friend WithEvents pnlCode As System.Windows.Forms.Panel
	Friend WithEvents optDXP84 As System.Windows.Forms.RadioButton
	Friend WithEvents optDXP83 As System.Windows.Forms.RadioButton
	Friend WithEvents optDXP82 As System.Windows.Forms.RadioButton
	Friend WithEvents optDXP81 As System.Windows.Forms.RadioButton
	Friend WithEvents optDXP80 As System.Windows.Forms.RadioButton
	Friend WithEvents optDXP85 As System.Windows.Forms.RadioButton
	''' <summary>
	''' A System.Windows.Forms.Timer raises Tick on the UI thread, so a Tick handler may read and
	''' write these controls without marshalling; it fires only while Enabled is true.
	''' </summary>
	Friend WithEvents tmrRepeat As System.Windows.Forms.Timer
End Class
