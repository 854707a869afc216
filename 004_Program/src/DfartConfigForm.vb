' Declares a Windows Forms dialog's controls, numeric constants and in-memory tables, along with
' its constructor and disposal. The constants lay out regions inside an 8192-entry Flash array and
' define command codes, size limits and small enumerations. The arrays sized by those limits hold
' the working data the dialog edits. The constructor must build the controls before any of them is
' used, and Dispose releases the component container before the base form.
Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DfartConfigForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These fields stay Nothing until InitializeComponent assigns them, and WithEvents lets
    ''' methods with Handles clauses bind to their events.
    ''' </summary>
    Public WithEvents chkInputs As System.Windows.Forms.CheckBox
    Public WithEvents cmbMacro As System.Windows.Forms.ComboBox
    Public WithEvents txtName As System.Windows.Forms.TextBox
    Public WithEvents lblMacMax As System.Windows.Forms.Label
    Public WithEvents lblMacro As System.Windows.Forms.Label
    Public WithEvents optEdgeOFF As System.Windows.Forms.RadioButton
    Public WithEvents optEdgeON As System.Windows.Forms.RadioButton
    Public WithEvents txtMacAdd As System.Windows.Forms.TextBox
    Public WithEvents txtMacPoint As System.Windows.Forms.TextBox
    Public WithEvents lblMacSeparator As System.Windows.Forms.Label
    Public WithEvents lblMacInput As System.Windows.Forms.Label
    Public WithEvents btnClearMacro As System.Windows.Forms.Button
    Public WithEvents btnDown As System.Windows.Forms.Button
    Public WithEvents btnUp As System.Windows.Forms.Button
    Public WithEvents lstCmdMacro As System.Windows.Forms.ListBox
    Public WithEvents lstMacro As System.Windows.Forms.ListBox
    Public WithEvents _tbCmdMacro_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents _tbCmdMacro_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents _tbCmdMacro_TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents fraMacro As System.Windows.Forms.GroupBox
    Public WithEvents fraList As System.Windows.Forms.GroupBox
    Public WithEvents tabDFART As System.Windows.Forms.TabControl
    Public WithEvents lblCommands As System.Windows.Forms.Label
    Public WithEvents lblCommandPtr As System.Windows.Forms.Label
    Public WithEvents lblInputMap As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnBuild As System.Windows.Forms.Button
    Friend WithEvents btnProgram As System.Windows.Forms.Button
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents chkDFTouch As System.Windows.Forms.CheckBox
    Friend WithEvents txtAdd As System.Windows.Forms.TextBox
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnID As System.Windows.Forms.Button
    Friend WithEvents tabMacro As System.Windows.Forms.TabControl

    ''' <summary>
    ''' These are offsets into Flash. EQU_OFFSET and IN_OFFSET share &amp;H1800 (6144), PTR_OFFSET
    ''' at &amp;H1900 (6400) leaves 256 entries after them, and STR_OFFSET at &amp;H1A00 (6656)
    ''' leaves another 256. The final span runs from 6656 through EQU_END at 8191, 1536 entries.
    ''' </summary>
    Public Const EQU_OFFSET As Short = &H1800S
    Public Const IN_OFFSET As Short = &H1800S
    Public Const PTR_OFFSET As Short = &H1900S
    Public Const STR_OFFSET As Short = &H1A00S
    Public Const EQU_END As Short = &H1FFFS

    ' Command constant
    Public Const CMD_WRITECHAR As Short = &H100S
    ''' <summary>
    ''' Counting CMD_WRITECHAR above, the command codes step by &amp;H100 from &amp;H100 to
    ''' &amp;H500, so each has a zero low byte.
    ''' </summary>
    Public Const CMD_MACRO As Short = &H200S
    Public Const CMD_DELAY As Short = &H300S
    Public Const CMD_BAUDRATE As Short = &H400S
    Public Const CMD_NOP As Short = &H500S

    ' number of commands
    Public Const MAXCMD As Integer = &HFFS
    Public Const MAXCMDINMACRO As Integer = 36
    Public Const MAXSTRING As Integer = 32
    Public Const MAXDUMMYMAP As Integer = 8
    Public Const MAXDUMMYMACRO As Integer = 10

    ' BAUDRATE CONSTANTES
    Public Const BAUDRATE_2400 As Byte = &H0S
    ''' <summary>
    ''' Baud rate selectors are consecutive from 0 to 6 in order of rising rate, so each fits the
    ''' Byte BaudRate field.
    ''' </summary>
    Public Const BAUDRATE_4800 As Byte = &H1S
    Public Const BAUDRATE_9600 As Byte = &H2S
    Public Const BAUDRATE_19200 As Byte = &H3S
    Public Const BAUDRATE_38400 As Byte = &H4S
    Public Const BAUDRATE_57600 As Byte = &H5S
    Public Const BAUDRATE_115200 As Byte = &H6S

    ' FLAG CONSTANTES
    Public Const FLG_RISING As Byte = &H0S
    Public Const FLG_FALLING As Byte = &H1S

    'Coprocessor constats
    Public Const NV_A4D As Integer = 0
    ''' <summary>
    ''' Coprocessor selectors are consecutive integers 0 through 11, continuing from NV_A4D at 0.
    ''' </summary>
    Public Const NV_E6D As Integer = 1
    Public Const NV_E6G As Integer = 2
    Public Const NV_I8D As Integer = 3
    Public Const NV_I8GMS As Integer = 4
    Public Const Route44 As Integer = 5
    Public Const Route44GMS As Integer = 6
    Public Const Route88 As Integer = 7
    Public Const Route88GMS As Integer = 8
    Public Const TimeController As Integer = 9
    Public Const TZM443 As Integer = 10
    Public Const Input2Index As Integer = 11

    ''' <summary>
    ''' Array bounds are inclusive, so MAXCMD (&amp;HFF, 255) gives Commands 4 by 256 entries and
    ''' Mappa and Doc 256 each, while Macro holds exactly MAXDUMMYMACRO entries, 0 through 9.
    ''' </summary>
    Dim Commands(3, MAXCMD) As t_COMMAND
    Dim Mappa(MAXCMD) As t_MAP
    Dim Macro(MAXDUMMYMACRO - 1) As t_MACRO
    Dim Doc(MAXCMD) As String
    Dim MacroNum As Integer
    ''' <summary>
    ''' Flash is dimensioned to EQU_END, so indices 0 through &amp;H1FFF (8192 shorts) exist and
    ''' every offset constant falls inside it.
    ''' </summary>
    Dim Flash(EQU_END) As Short
    Dim CommandsNum As Integer
    Dim AutoCommandsNum As Integer
    Dim LastIndex As Integer
    Dim BaudRate As Byte
    Dim Zones As Byte
    Dim IgnoreEvent As Boolean = False

    ''' <summary>
    ''' InitializeComponent must come first, since every control field is Nothing until it runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes MyBase.Dispose run even if releasing components throws. components is
        ' released only when disposing is True and it was created.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
