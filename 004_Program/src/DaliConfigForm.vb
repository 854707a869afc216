' Declares the fields of a designer-generated Windows Forms dialog whose controls show three
' memory values, a preset and a last value, together with constants and state used when building
' DALI commands. Because the class is Partial, these declarations merge with the rest of the form
' into a single class at compile time. The text boxes and labels are Friend WithEvents, so any
' member of the class can attach handlers to them with Handles clauses. The numeric constants fall
' into groups of button indices, command codes, delays, addresses and masks, and the private
' fields hold the current row and column, destination and high and low bytes.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DaliConfigForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control pairs a TextBox with a Label of the same suffix, Memory2, Memory1, Memory0 and
    ''' Preset, so renaming one side should keep the pair matched.
    ''' </summary>
    Friend WithEvents txtMemory2 As System.Windows.Forms.TextBox
    Friend WithEvents lblMemory2 As System.Windows.Forms.Label
    Friend WithEvents txtMemory1 As System.Windows.Forms.TextBox
    Friend WithEvents lblMemory1 As System.Windows.Forms.Label
    Friend WithEvents txtMemory0 As System.Windows.Forms.TextBox
    Friend WithEvents lblMemory0 As System.Windows.Forms.Label
    Friend WithEvents txtPreset As System.Windows.Forms.TextBox
    Friend WithEvents lblPreset As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblLastValue As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

    'module constants
    Private Const DFDALIADDCFG As Integer = 1

    ''' <summary>
    ''' Button indices run 0 to 2 and then 4 to 7, with no constant here for index 3.
    ''' </summary>
    Private Const BTN_ADDRESS As Integer = 0
    Private Const BTN_MAP As Integer = 1
    Private Const BTN_GROUP As Integer = 2

    Private Const BTN_IV_WR As Integer = 4
    Private Const BTN_IV_RD As Integer = 5
    Private Const BTN_REG_WR As Integer = 6
    Private Const BTN_REG_RD As Integer = 7

    ''' <summary>
    ''' These codes run consecutively from 224 to 236 (&amp;HE0 to &amp;HEC), so each differs from
    ''' its neighbour by one.
    ''' </summary>
    Private Const CMD_SETSPECIFIEDADD = 224
    Private Const CMD_SAVEADD = 225
    Private Const CMD_SETADD = 226
    Private Const CMD_RESTOREDEFAULT = 227
    Private Const CMD_RESETADD = 228
    Private Const CMD_SAVEGROUP = 229
    Private Const CMD_SETGROUP = 230
    Private Const CMD_RESETGROUP = 231
    Private Const CMD_BYTE1 = 232
    Private Const CMD_BYTE2 = 233
    Private Const CMD_GENERICH = 234
    Private Const CMD_GENERICL_ONCE = 235
    Private Const CMD_GENERICL_TWICE = 236
    ''' <summary>
    ''' 255 is &amp;HFF, every bit set, and still fits the Byte fields Destination and
    ''' ModuleAddress.
    ''' </summary>
    Private Const BROADCAST = 255
    ''' <summary>
    ''' DALI ballasts leave the addressing state 15 minutes after it starts, so a set-address wait
    ''' ends after that many milliseconds.
    ''' </summary>
    Private Const ADDRESS_WAIT_MS = 900000
    Private Const ADDINPUTSTATUS = 128
    Private Const ADDLAMPVALUE = 256
    Private Const ADDMONITOR = 288

    Private Const DLY_MAP = 250
    Private Const DLY_GROUP = 250
    Private Const DLY_PRESET = 250
    Private Const DLY_MEMORY = 1000
    Private Const DLY_MONITOR = 250
    Private Const DLY_WARNING = 1000

    ''' <summary>
    ''' These values are written in hex, unlike the decimal command codes above, and CMD_RAMP30 to
    ''' CMD_RAMP60 run consecutively from &amp;HAA to &amp;HAD.
    ''' </summary>
    Private Const CMD_POLLOFF = &H70
    Private Const CMD_POLLON = &H71
    Private Const CMD_UP = &H7D
    Private Const CMD_DOWN = &H7E
    Private Const CMD_MONO = &H7F
    Private Const CMD_NOP = &H80
    Private Const CMD_SETMIN = &H87
    Private Const CMD_SETMAX = &H88
    Private Const CMD_RESETMIN = &H89
    Private Const CMD_RESETMAX = &H8A
    Private Const CMD_SETFAIL = &H8B
    Private Const CMD_RAMP0 = &H8C
    Private Const CMD_RAMP30 = &HAA
    Private Const CMD_RAMP40 = &HAB
    Private Const CMD_RAMP50 = &HAC
    Private Const CMD_RAMP60 = &HAD
    Private Const CMD_SAVE1 = &HB5
    Private Const CMD_RECALL1 = &HC9
    ''' <summary>
    ''' Group n has the value &amp;H80 + n, so CMD_GROUP1 is &amp;H81 and CMD_GROUP16 is &amp;H90.
    ''' </summary>
    Private Const CMD_GROUP1 = &H81
    Private Const CMD_GROUP2 = &H82
    Private Const CMD_GROUP3 = &H83
    Private Const CMD_GROUP4 = &H84
    Private Const CMD_GROUP5 = &H85
    Private Const CMD_GROUP6 = &H86
    Private Const CMD_GROUP7 = &H87
    Private Const CMD_GROUP8 = &H88
    Private Const CMD_GROUP9 = &H89
    Private Const CMD_GROUP10 = &H8A
    Private Const CMD_GROUP11 = &H8B
    Private Const CMD_GROUP12 = &H8C
    Private Const CMD_GROUP13 = &H8D
    Private Const CMD_GROUP14 = &H8E
    Private Const CMD_GROUP15 = &H8F
    Private Const CMD_GROUP16 = &H90
    Private Const CMD_SINGLE1 = &H1

    ''' <summary>
    ''' The first five store codes run consecutively from 42 to 46, while STORE_DTR_SCENE is
    ''' &amp;H40, which is 64.
    ''' </summary>
    Private Const STORE_DTR_MAX_LEVEL = 42
    Private Const STORE_DTR_MIN_LEVEL = 43
    Private Const STORE_DTR_SYSTEM_FAILURE = 44
    Private Const STORE_DTR_POWERON_LEVEL = 45
    Private Const STORE_DTR_FADE_TIME = 46
    Private Const STORE_DTR_SCENE = &H40

    Private Const MAXCMD As Integer = 58
    Private Const NROWSCMD As Integer = 15
    Private Const MAXREG As Integer = 8
    Private Const NROWSREG As Integer = 8

    ''' <summary>
    ''' Each mask sets only the upper four bits, stepping by &amp;H10 from &amp;H00 to &amp;H70, and
    ''' leaves the low four bits clear.
    ''' </summary>
    Private Const MSK_CMD_NONE As Byte = &H0
    Private Const MSK_CMD_MONO As Byte = &H10
    Private Const MSK_CMD_UP As Byte = &H20
    Private Const MSK_CMD_DOWN As Byte = &H30
    Private Const MSK_CMD_RECALL As Byte = &H40
    Private Const MSK_CMD_SAVE As Byte = &H50
    Private Const MSK_CMD_REGON As Byte = &H60
    Private Const MSK_CMD_REGOFF As Byte = &H70

    'module variables

    Private RxLen As Integer

    Private EditRow As Integer
    Private EditCol As Integer

    ''' <summary>
    ''' As Byte fields these hold only 0 to 255, whereas ByteH and ByteL are declared Integer and
    ''' carry no such limit.
    ''' </summary>
    Private Destination As Byte
    Private ModuleAddress As Byte
    Private ByteH As Integer
    Private ByteL As Integer

End Class
