' Declares the controls and private constants of a Windows Forms configuration form, as one part
' of a partial class marked as Windows Forms Designer output. The controls are declared WithEvents
' so that handler methods of the class can attach to them through Handles clauses. The constants
' fall into button indices, one-byte command codes, addresses that can exceed a byte, delay
' values, table sizes and high-nibble masks. The instance fields at the end keep their values
' between event handler calls for as long as the form exists.
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDFDALI64Cfg
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is Friend WithEvents, so code anywhere in the same assembly can reach it and
    ''' handlers in this class can attach through a Handles clause; renaming a control breaks every
    ''' such reference.
    ''' </summary>
    Friend WithEvents chkMap11 As System.Windows.Forms.CheckBox
    Friend WithEvents btnOff13 As System.Windows.Forms.Button
    Friend WithEvents lblRemap11 As System.Windows.Forms.Label
    Friend WithEvents txtOldAdd13 As System.Windows.Forms.TextBox
    Friend WithEvents btnOff11 As System.Windows.Forms.Button
    Friend WithEvents txtOldAdd11 As System.Windows.Forms.TextBox
    Friend WithEvents txtOldAdd7 As System.Windows.Forms.TextBox
    Friend WithEvents btnOn6 As System.Windows.Forms.Button
    Friend WithEvents btnOff7 As System.Windows.Forms.Button
    Friend WithEvents btnOff4 As System.Windows.Forms.Button
    Friend WithEvents lblRemap7 As System.Windows.Forms.Label
    Friend WithEvents btnOn4 As System.Windows.Forms.Button
    Friend WithEvents chkMap7 As System.Windows.Forms.CheckBox
    Friend WithEvents lblRemap4 As System.Windows.Forms.Label
    Friend WithEvents txtNewAdd7 As System.Windows.Forms.TextBox
    Friend WithEvents txtNewAdd4 As System.Windows.Forms.TextBox
    Friend WithEvents btnOn7 As System.Windows.Forms.Button
    Friend WithEvents chkMap4 As System.Windows.Forms.CheckBox
    Friend WithEvents txtOldAdd6 As System.Windows.Forms.TextBox
    Friend WithEvents txtOldAdd4 As System.Windows.Forms.TextBox
    Friend WithEvents btnOff6 As System.Windows.Forms.Button
    Friend WithEvents chkMap5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMap6 As System.Windows.Forms.CheckBox
    Friend WithEvents txtNewAdd5 As System.Windows.Forms.TextBox
    Friend WithEvents lblRemap5 As System.Windows.Forms.Label
    Friend WithEvents txtNewAdd6 As System.Windows.Forms.TextBox
    Friend WithEvents btnOn5 As System.Windows.Forms.Button
    Friend WithEvents lblRemap6 As System.Windows.Forms.Label
    Friend WithEvents btnOff5 As System.Windows.Forms.Button
    Friend WithEvents txtOldAdd5 As System.Windows.Forms.TextBox
    Friend WithEvents btnAllOn0 As System.Windows.Forms.Button
    Friend WithEvents btnAllOff0 As System.Windows.Forms.Button
    Friend WithEvents btnSend2 As System.Windows.Forms.Button
    Friend WithEvents dgvGroup As System.Windows.Forms.DataGridView
    Friend WithEvents btnAllOn1 As System.Windows.Forms.Button
    Friend WithEvents btnAllOff1 As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents btnDeSelectGrp As System.Windows.Forms.Button
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnSnapshot As System.Windows.Forms.Button
    Friend WithEvents btnReproduce As System.Windows.Forms.Button
    Friend WithEvents grpPolling As System.Windows.Forms.GroupBox
    Friend WithEvents dgvStatus As System.Windows.Forms.DataGridView
    Friend WithEvents btnGrpOn0 As System.Windows.Forms.Button
    Friend WithEvents btnGrpOff0 As System.Windows.Forms.Button
    Friend WithEvents btnOn32g As System.Windows.Forms.Button
    Friend WithEvents btnOff32g As System.Windows.Forms.Button
    Friend WithEvents btnGrpOn15 As System.Windows.Forms.Button
    Friend WithEvents btnGrpOff15 As System.Windows.Forms.Button
    Friend WithEvents btnGrpOn14 As System.Windows.Forms.Button
    Friend WithEvents txtMemorize7 As System.Windows.Forms.TextBox
    Friend WithEvents btnRemove5 As System.Windows.Forms.Button
    Friend WithEvents btnRemove4 As System.Windows.Forms.Button
    Friend WithEvents txtMemorize6 As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd4 As System.Windows.Forms.Button
    Friend WithEvents txtMemorize5 As System.Windows.Forms.TextBox
    Friend WithEvents btnRemove7 As System.Windows.Forms.Button
    Friend WithEvents btnAdd7 As System.Windows.Forms.Button
    Friend WithEvents btnAdd6 As System.Windows.Forms.Button
    Friend WithEvents btnAdd5 As System.Windows.Forms.Button
    Friend WithEvents txtMemorize4 As System.Windows.Forms.TextBox
    Friend WithEvents btnRemove10 As System.Windows.Forms.Button
    Friend WithEvents txtMemorize11 As System.Windows.Forms.TextBox
    Friend WithEvents btnRemove9 As System.Windows.Forms.Button
    Friend WithEvents btnRemove8 As System.Windows.Forms.Button
    Friend WithEvents txtMemorize10 As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd8 As System.Windows.Forms.Button
    Friend WithEvents txtMemorize9 As System.Windows.Forms.TextBox
    Friend WithEvents btnRemove11 As System.Windows.Forms.Button
    Friend WithEvents btnAdd11 As System.Windows.Forms.Button
    Friend WithEvents btnAdd10 As System.Windows.Forms.Button
    Friend WithEvents btnAdd9 As System.Windows.Forms.Button
    Friend WithEvents txtMemorize8 As System.Windows.Forms.TextBox
    Friend WithEvents btnRemove14 As System.Windows.Forms.Button
    Friend WithEvents txtMemorize15 As System.Windows.Forms.TextBox
    Friend WithEvents btnRemove13 As System.Windows.Forms.Button
    Friend WithEvents btnRemove12 As System.Windows.Forms.Button
    Friend WithEvents txtMemorize14 As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd12 As System.Windows.Forms.Button
    Friend WithEvents txtMemorize13 As System.Windows.Forms.TextBox
    Friend WithEvents btnRemove15 As System.Windows.Forms.Button
    Friend WithEvents btnAdd15 As System.Windows.Forms.Button
    Friend WithEvents btnAdd14 As System.Windows.Forms.Button
    Friend WithEvents btnAdd13 As System.Windows.Forms.Button
    Friend WithEvents txtMemorize12 As System.Windows.Forms.TextBox
    Friend WithEvents btnDefaultI As System.Windows.Forms.Button
    Friend WithEvents btnSend7 As System.Windows.Forms.Button
    Friend WithEvents btnSend6 As System.Windows.Forms.Button
    Friend WithEvents lblLevel0 As System.Windows.Forms.Label
    Friend WithEvents lblLevel3 As System.Windows.Forms.Label
    Friend WithEvents lblLevel2 As System.Windows.Forms.Label
    Friend WithEvents lblLevel1 As System.Windows.Forms.Label
    Friend WithEvents tpgReg As System.Windows.Forms.TabPage
    Friend WithEvents btnSend9 As System.Windows.Forms.Button
    Friend WithEvents btnSend8 As System.Windows.Forms.Button
    Friend WithEvents dgvReg As System.Windows.Forms.DataGridView
    Friend WithEvents txtReg As System.Windows.Forms.TextBox
    Friend WithEvents btnDefaultReg As System.Windows.Forms.Button
    ''' <summary>
    ''' Column1 and the two DataGridViewTextBoxColumn fields keep designer default names, so any
    ''' code that looks these columns up by name must use the names exactly as they stand.
    ''' </summary>
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkReg As System.Windows.Forms.CheckBox

#Region "PRIVATE DECLARATIONS"
    ''' <summary>
    ''' Each index is the previous one plus one: BTN_ADDRESS is 0, BTN_MAP 1, and so on up to
    ''' BTN_REG_RD at 9. Inserting a new index in the middle shifts every later value by one, and
    ''' the list pairs a write (WR) with a read (RD) for group, IV, input and register.
    ''' </summary>
    Private Const BTN_ADDRESS As Integer = 0
    Private Const BTN_MAP As Integer = BTN_ADDRESS + 1
    Private Const BTN_GROUP_WR As Integer = BTN_MAP + 1
    Private Const BTN_GROUP_RD As Integer = BTN_GROUP_WR + 1
    Private Const BTN_IV_WR As Integer = BTN_GROUP_RD + 1
    Private Const BTN_IV_RD As Integer = BTN_IV_WR + 1
    Private Const BTN_INPUT_WR As Integer = BTN_IV_RD + 1
    Private Const BTN_INPUT_RD As Integer = BTN_INPUT_WR + 1
    Private Const BTN_REG_WR As Integer = BTN_INPUT_RD + 1
    Private Const BTN_REG_RD As Integer = BTN_REG_WR + 1

    ''' <summary>
    ''' Codes &amp;HE1 through &amp;HE7 run without gaps, and together with CMD_BYTE1, CMD_BYTE2 and
    ''' the three generic codes the block covers &amp;HE1 to &amp;HEC; every one of them fits in a
    ''' single byte.
    ''' </summary>
    Private Const CMD_SAVEADD As Integer = &HE1
    Private Const CMD_SETADD As Integer = &HE2
    Private Const CMD_RESTOREDEFAULT As Integer = &HE3
    Private Const CMD_RESETADD As Integer = &HE4
    Private Const CMD_SAVEGROUP As Integer = &HE5
    Private Const CMD_SETGROUP As Integer = &HE6
    Private Const CMD_RESETGROUP As Integer = &HE7

    Private Const CMD_BYTE1 As Integer = &HE8
    Private Const CMD_BYTE2 As Integer = &HE9

    Private Const CMD_GENERICH As Integer = &HEA
    Private Const CMD_GENERICL_ONCE As Integer = &HEB
    Private Const CMD_GENERICL_TWICE As Integer = &HEC

    ''' <summary>
    ''' BROADCAST is &amp;HFF, the all-ones byte, which a Byte field such as Destination can hold
    ''' without overflow.
    ''' </summary>
    Private Const BROADCAST As Integer = &HFF
    ''' <summary>
    ''' DALI ballasts leave the addressing state 15 minutes after it starts, so a set-address wait
    ''' ends after that many milliseconds.
    ''' </summary>
    Private Const ADDRESS_WAIT_MS As Integer = 900000
    ''' <summary>
    ''' &amp;H60 fits in a byte, but the other three addresses need more than eight bits:
    ''' ADDNBALLAST is &amp;H110, which is 272. They must therefore stay Integer and cannot be
    ''' assigned to the Byte fields below without an overflow. ADDMONITOR directly follows
    ''' ADDNBALLAST.
    ''' </summary>
    Private Const ADDINPUTSTATUS As Integer = &H60
    Private Const ADDLAMPVALUE As Integer = &H100
    Private Const ADDNBALLAST As Integer = &H110
    Private Const ADDMONITOR As Integer = &H111

    ''' <summary>
    ''' Map, group, preset and monitor delays are all 250, while memory and warning delays are 1000,
    ''' four times as long on the same scale.
    ''' </summary>
    Private Const DLY_MAP As Integer = 250
    Private Const DLY_GROUP As Integer = 250
    Private Const DLY_PRESET As Integer = 250
    Private Const DLY_MEMORY As Integer = 1000
    Private Const DLY_MONITOR As Integer = 250
    Private Const DLY_WARNING As Integer = 1000

    ''' <summary>
    ''' CMD_POLLOFF and CMD_POLLON differ only in the lowest bit (&amp;H70 and &amp;H71). UP, DOWN
    ''' and MONO run consecutively from &amp;H7D to &amp;H7F, just below CMD_NOP at &amp;H80.
    ''' </summary>
    Private Const CMD_POLLOFF As Integer = &H70
    Private Const CMD_POLLON As Integer = &H71
    Private Const CMD_UP As Integer = &H7D
    Private Const CMD_DOWN As Integer = &H7E
    Private Const CMD_MONO As Integer = &H7F
    Private Const CMD_NOP As Integer = &H80
    ''' <summary>
    ''' CMD_SETMIN through CMD_SETFAIL (&amp;H87 to &amp;H8B) have the same values as CMD_GROUP7
    ''' through CMD_GROUP11 below, so the byte value alone does not show which of the two meanings
    ''' was sent.
    ''' </summary>
    Private Const CMD_SETMIN As Integer = &H87
    Private Const CMD_SETMAX As Integer = &H88
    Private Const CMD_RESETMIN As Integer = &H89
    Private Const CMD_RESETMAX As Integer = &H8A
    Private Const CMD_SETFAIL As Integer = &H8B

    ''' <summary>
    ''' CMD_RAMP0 at &amp;H8C equals CMD_GROUP12. The remaining ramp codes jump to &amp;HAA and then
    ''' run consecutively to &amp;HAD.
    ''' </summary>
    Private Const CMD_RAMP0 As Integer = &H8C
    Private Const CMD_RAMP30 As Integer = &HAA
    Private Const CMD_RAMP40 As Integer = &HAB
    Private Const CMD_RAMP50 As Integer = &HAC
    Private Const CMD_RAMP60 As Integer = &HAD

    Private Const CMD_SAVE1 As Integer = &HB5
    Private Const CMD_RECALL1 As Integer = &HC9

    ''' <summary>
    ''' Each group code is &amp;H80 plus the group number, so group n from 1 to 16 maps to &amp;H80
    ''' + n; for example, group 10 gives &amp;H8A and group 16 gives &amp;H90.
    ''' </summary>
    Private Const CMD_GROUP1 As Integer = &H81
    Private Const CMD_GROUP2 As Integer = &H82
    Private Const CMD_GROUP3 As Integer = &H83
    Private Const CMD_GROUP4 As Integer = &H84
    Private Const CMD_GROUP5 As Integer = &H85
    Private Const CMD_GROUP6 As Integer = &H86
    Private Const CMD_GROUP7 As Integer = &H87
    Private Const CMD_GROUP8 As Integer = &H88
    Private Const CMD_GROUP9 As Integer = &H89
    Private Const CMD_GROUP10 As Integer = &H8A
    Private Const CMD_GROUP11 As Integer = &H8B
    Private Const CMD_GROUP12 As Integer = &H8C
    Private Const CMD_GROUP13 As Integer = &H8D
    Private Const CMD_GROUP14 As Integer = &H8E
    Private Const CMD_GROUP15 As Integer = &H8F
    Private Const CMD_GROUP16 As Integer = &H90

    ''' <summary>
    ''' The STORE_DTR codes run consecutively from &amp;H2A to &amp;H2E, while STORE_DTR_SCENE
    ''' stands apart at &amp;H40 and CMD_SINGLE1 is &amp;H01.
    ''' </summary>
    Private Const CMD_SINGLE1 As Integer = &H01
    Private Const STORE_DTR_MAX_LEVEL As Integer = &H2A
    Private Const STORE_DTR_MIN_LEVEL As Integer = &H2B
    Private Const STORE_DTR_SYSTEM_FAILURE As Integer = &H2C
    Private Const STORE_DTR_POWERON_LEVEL As Integer = &H2D
    Private Const STORE_DTR_FADE_TIME As Integer = &H2E

    Private Const STORE_DTR_SCENE As Integer = &H40

    ''' <summary>
    ''' MAXCMD is 60 and NROWSCMD is 15, so the 60 command entries split into exactly four blocks of
    ''' 15 rows. MAXREG and NROWSREG are both 16, so the register entries fill a single block.
    ''' </summary>
    Private Const MAXCMD As Integer = 60
    Private Const NROWSCMD As Integer = 15
    Private Const MAXREG As Integer = 16
    Private Const NROWSREG As Integer = 16

    ''' <summary>
    ''' The masks use only the high nibble, from &amp;H00 to &amp;H60, and leave the low four bits
    ''' free. If one is combined with a value from 0 to 15, for example MSK_CMD_RECALL Or 3 giving
    ''' &amp;H43, then And &amp;HF0 recovers the mask and And &amp;H0F recovers the value.
    ''' </summary>
    Private Const MSK_CMD_NONE As Byte = &H00
    Private Const MSK_CMD_MONO As Byte = &H10
    Private Const MSK_CMD_UP As Byte = &H20
    Private Const MSK_CMD_DOWN As Byte = &H30
    Private Const MSK_CMD_RECALL As Byte = &H40
    Private Const MSK_CMD_SAVE As Byte = &H50
    Private Const MSK_CMD_PRESET As Byte = &H60

    ''' <summary>
    ''' RxLen is an instance field, so it starts at 0 and keeps its last assigned value across event
    ''' handler calls.
    ''' </summary>
    Private RxLen As Integer

    ''' <summary>
    ''' EditRow and EditCol start at 0 like any Integer field, and 0 is also a valid first row and
    ''' column index. The value 0 alone therefore does not show whether a cell position was ever
    ''' stored.
    ''' </summary>
    Private EditRow As Integer
    Private EditCol As Integer
    ''' <summary>
    ''' Destination and ModuleAddress are Byte, so they hold 0 to 255. Assigning an Integer above
    ''' 255 to either of them raises an OverflowException unless integer overflow checks are
    ''' switched off.
    ''' </summary>
    Private Destination As Byte
    Private ModuleAddress As Byte


    ''' <summary>
    ''' is3364 starts as False until something assigns it.
    ''' </summary>
    Private is3364 As Boolean
    ''' <summary>
    ''' ByteH and ByteL are Integer rather than Byte, so assigning values outside 0 to 255 to them
    ''' does not overflow.
    ''' </summary>
    Private ByteH As Integer
    Private ByteL As Integer

#End Region

End Class
