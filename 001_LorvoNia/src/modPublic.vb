''' <summary>
''' Names the byte offsets, bit masks, version bytes and default values that the rest of the program
''' uses to lay out and decode per-module memory images, and holds the structures and process-wide
''' arrays those images and their labels live in. Most arrays are indexed first by a 0 to 255 module
''' number, and then by a channel or by a byte offset that must be one of the constants above it.
''' The VType table alone is computed, by InitVType, when the module is first used. All other arrays
''' start at their type defaults, and nothing here ever clears them, so their contents last for the
''' whole process.
''' </summary>
Module modPublic

Public Const HIDE_LINENUM As Boolean = False

''' <summary>
''' Definitions is declared with this as its upper bound, and VB bounds are inclusive, so it holds
''' 10001 entries, 0 through 10000.
''' </summary>
Public Const MAXDEF = 10000


'ADDRESSES DEFINE
Public Const ADDEQU1 = 1
''' <summary>
''' Several names share an offset (7, 8, 10, 11, 13 and 16 each have two), so renumbering one name
''' leaves its twin at the old value.
''' </summary>
Public Const ADDEQU2 = 2
Public Const ADDEQU3 = 3
Public Const ADDEQU4 = 4
Public Const ADDDEP1 = 5
Public Const ADDDEP2 = 6
Public Const ADDDEP3 = 7
Public Const ADDMIN1 = 7
Public Const ADDDEP4 = 8
Public Const ADDDFDVOSTATUS = 8
Public Const ADDOSTATUS = 9
Public Const ADDCT = 10
Public Const ADDTIMEOUT11 = 10
Public Const ADDTIMEOUT1 = 11
Public Const ADDRAMP1 = 11
Public Const ADDTIMEOUT2 = 12
Public Const ADDTIMEOUT3 = 13
Public Const ADDMAX1 = 13
Public Const ADDOK = 15
Public Const ADDMEM = 16
Public Const ADDTIMEOUT21 = 16
Public Const ADDTIMEOUT31 = 32

'ADDRESSES EXTENSION
Public Const EXADDADD = 0
''' <summary>
''' The EQU and DEP offsets form four groups of four, so each can be computed: EXADDEQUxy = 16 + 4x
''' + (y - 1) and EXADDDEPxy = 32 + 4x + (y - 1). For example, EXADDEQU23 = 16 + 8 + 2 = 26, and
''' EXADDDEP34 = 32 + 12 + 3 = 47, the byte just below EXADDMEM.
''' </summary>
Public Const EXADDOSTATUS0 = 1
Public Const EXADDOSTATUS1 = 2
Public Const EXADDOSTATUS2 = 3
Public Const EXADDOSTATUS3 = 4
Public Const EXADDCT0 = 5
Public Const EXADDCT1 = 6
Public Const EXADDCT2 = 7
Public Const EXADDCT3 = 8
Public Const EXADDID = 14
Public Const EXADDOK = 15
Public Const EXADDEQU01 = 16
Public Const EXADDEQU02 = 17
Public Const EXADDEQU03 = 18
Public Const EXADDEQU04 = 19
Public Const EXADDEQU11 = 20
Public Const EXADDEQU12 = 21
Public Const EXADDEQU13 = 22
Public Const EXADDEQU14 = 23
Public Const EXADDEQU21 = 24
Public Const EXADDEQU22 = 25
Public Const EXADDEQU23 = 26
Public Const EXADDEQU24 = 27
Public Const EXADDEQU31 = 28
Public Const EXADDEQU32 = 29
Public Const EXADDEQU33 = 30
Public Const EXADDEQU34 = 31
Public Const EXADDDEP01 = 32
Public Const EXADDDEP02 = 33
Public Const EXADDDEP03 = 34
Public Const EXADDDEP04 = 35
Public Const EXADDDEP11 = 36
Public Const EXADDDEP12 = 37
Public Const EXADDDEP13 = 38
Public Const EXADDDEP14 = 39
Public Const EXADDDEP21 = 40
Public Const EXADDDEP22 = 41
Public Const EXADDDEP23 = 42
Public Const EXADDDEP24 = 43
Public Const EXADDDEP31 = 44
Public Const EXADDDEP32 = 45
Public Const EXADDDEP33 = 46
Public Const EXADDDEP34 = 47
Public Const EXADDMEM = 48

''' <summary>
''' Typed Byte and used as a stored byte value rather than an offset, unlike the untyped address
''' constants around it.
''' </summary>
Public Const EQUOK As Byte = &HA5


'ADDRESSES DEFINE DFCK
Public Const ADD8OSTATUS = 3
''' <summary>
''' The eight timeouts fill offsets 6 to 13. ADD8EQUn = 15 + n and ADD8DEPn = 23 + n, so the
''' equation block is 16 to 23, the dependency block is 24 to 31, and ADD8MEM follows at 32.
''' </summary>
Public Const ADD8TMR = 4
Public Const ADD8CLK = 5
Public Const ADD8TIMEOUT1 = 6
Public Const ADD8TIMEOUT2 = 7
Public Const ADD8TIMEOUT3 = 8
Public Const ADD8TIMEOUT4 = 9
Public Const ADD8TIMEOUT5 = 10
Public Const ADD8TIMEOUT6 = 11
Public Const ADD8TIMEOUT7 = 12
Public Const ADD8TIMEOUT8 = 13
Public Const ADD8EQU1 = 16
Public Const ADD8EQU2 = 17
Public Const ADD8EQU3 = 18
Public Const ADD8EQU4 = 19
Public Const ADD8EQU5 = 20
Public Const ADD8EQU6 = 21
Public Const ADD8EQU7 = 22
Public Const ADD8EQU8 = 23
Public Const ADD8DEP1 = 24
Public Const ADD8DEP2 = 25
Public Const ADD8DEP3 = 26
Public Const ADD8DEP4 = 27
Public Const ADD8DEP5 = 28
Public Const ADD8DEP6 = 29
Public Const ADD8DEP7 = 30
Public Const ADD8DEP8 = 31
Public Const ADD8MEM = 32

Public Const ADD4DVOSTATUS1 = 9
Public Const ADD4DVOSTATUS2 = 10
Public Const ADD4DVOSTATUS3 = 11
Public Const ADD4DVOSTATUS4 = 12

Public Const ADD4DVSETTINGS = 4

''' <summary>
''' Four parameters per channel, each in its own run of four bytes: ONTOUCH n = 15 + n, RAMP n = 19
''' + n, MIN n = 23 + n, MAX n = 27 + n. Channel 3's MAX is therefore 30.
''' </summary>
Public Const ADD4DVONTOUCH1 = 16
Public Const ADD4DVONTOUCH2 = 17
Public Const ADD4DVONTOUCH3 = 18
Public Const ADD4DVONTOUCH4 = 19
Public Const ADD4DVRAMP1 = 20
Public Const ADD4DVRAMP2 = 21
Public Const ADD4DVRAMP3 = 22
Public Const ADD4DVRAMP4 = 23
Public Const ADD4DVMIN1 = 24
Public Const ADD4DVMIN2 = 25
Public Const ADD4DVMIN3 = 26
Public Const ADD4DVMIN4 = 27
Public Const ADD4DVMAX1 = 28
Public Const ADD4DVMAX2 = 29
Public Const ADD4DVMAX3 = 30
Public Const ADD4DVMAX4 = 31
Public Const ADD4DVMEM = 32

'ADDRESSES DEFINE DFCK
Public Const DFCK1ADDCONT = 1
Public Const DFCK1ADDLANG = 2
Public Const DFCK1ADDID = 4
Public Const DFCK1ADDSTIME32 = 5
Public Const DFCK1ADDSTIME = 6
Public Const DFCK1ADDCTRL = 7
Public Const DFCK1ADDP1 = 9
Public Const DFCK1ADDO2 = 10
Public Const DFCK1ADDP2 = 11
Public Const DFCK1ADDO3 = 12
Public Const DFCK1ADDP3 = 13
Public Const DFCK1ADDP4 = 15
''' <summary>
''' Slots of eight bytes: DFCK1ADDSxy = 16 + 16(x - 1) + 8(y - 1). For example, S32 = 16 + 32 + 8 =
''' 56, and the last slot, S42 at 72, ends right where DFCK1ADDEQU starts at 80.
''' </summary>
Public Const DFCK1ADDS11 = 16
Public Const DFCK1ADDS12 = 24
Public Const DFCK1ADDS21 = 32
Public Const DFCK1ADDS22 = 40
Public Const DFCK1ADDS31 = 48
Public Const DFCK1ADDS32 = 56
Public Const DFCK1ADDS41 = 64
Public Const DFCK1ADDS42 = 72
Public Const DFCK1ADDEQU = 80

Public Const DFCKADDADD = 0
Public Const DFCKADDLANG = 2
Public Const DFCKADDTIMECHANGE = 7
Public Const DFCKADDVER = 13
Public Const DFCKADDOK = 15

Public Const DFCKADDMODE1 = 60
Public Const DFCKADDEQU1PTR = 80

Public Const DFCKADDS12 = 8

Public Const DFSCADDVER = 13
Public Const DFSCADDID = 14
Public Const DFSCADDOK = 15

''' <summary>
''' Three regions of 80 bytes each (16, 96, 176). The last one ends at 176 + 80 = 256, exactly the
''' length of DFSCEEPROM.
''' </summary>
Public Const DFSCADDI = 16
Public Const DFSCADDA = 96
Public Const DFSCADDF = 176

'ADDRESSES DEFINE DFCL
Public Const DFCLADDLANG = 2
Public Const DFCLADDSEASON = 3
Public Const DFCLADDPPID = 4
Public Const DFCLADDIPID = 5
Public Const DFCLADDSTIME = 6
Public Const DFCLADDTIMECHANGE = 7
Public Const DFCLADDVER = 13
Public Const DFCLADDID = 14
Public Const DFCLADDOK = 15

''' <summary>
''' Summer entries sit 16 bytes above the matching winter entries.
''' </summary>
Public Const DFCLADDT1WINTER = 16
Public Const DFCLADDT1SUMMER = 32

Public Const DFCLADDIN1 = 160
Public Const DFCLADDINE1 = 164

Public Const DFCLADDZMODE1 = 168

''' <summary>
''' The VT, VM and VA values are spaced two bytes apart, so each value occupies two consecutive
''' bytes.
''' </summary>
Public Const DFCLADDVT11 = 176
Public Const DFCLADDVT21 = 178
Public Const DFCLADDVT31 = 180
Public Const DFCLADDVT41 = 182
Public Const DFCLADDVT51 = 184
Public Const DFCLADDVTZ1 = 186

Public Const DFCLADDVM1 = 224
Public Const DFCLADDVM2 = 226
Public Const DFCLADDVM3 = 228
Public Const DFCLADDVM4 = 230
Public Const DFCLADDVA1 = 236
Public Const DFCLADDVA2 = 238
Public Const DFCLADDVA3 = 240
Public Const DFCLADDVA4 = 242
Public Const DFCLADDPUMP = 244
Public Const DFCLADDOUT1 = 246
Public Const DFCLADDALARM = 254

''' <summary>
''' These offsets are past 255, so they fit only the 2048-byte DFCLXEEPROM rows, not the 256-byte
''' DFCLEEPROM rows. Each description block is 64 bytes long (1024, 1088, 1152).
''' </summary>
Public Const DFCLADDDESCRIPTION1 = 1024
Public Const DFCLADDDESCRIPTIONE1 = 1088
Public Const DFCLADDDESCRIPTIONG = 1152

'ADDRESSES DEFINE DFCL4

Public Const DFCL4ADDIOBASEADD = 0
Public Const DFCL4ADDIOSPACEADD = 1

Public Const DFCL4ADDLANG = 2
Public Const DFCL4ADDSEASON = 3
Public Const DFCL4ADDPPID = 4
Public Const DFCL4ADDIPID = 5
Public Const DFCL4ADDSTIME = 6
Public Const DFCL4ADDTIMECHANGE = 7

Public Const DFCL4ADDID = 14
Public Const DFCL4ADDOK = 15

''' <summary>
''' As in the DFCL layout, each summer time sits 16 bytes above its winter time, and the times are
''' spaced two bytes apart.
''' </summary>
Public Const DFCL4ADDT1WINTER = 16
Public Const DFCL4ADDT2WINTER = 18
Public Const DFCL4ADDT3WINTER = 20
Public Const DFCL4ADDT4WINTER = 22
Public Const DFCL4ADDT5WINTER = 24
Public Const DFCL4ADDTZWINTER = 26

Public Const DFCL4ADDT1SUMMER = 32
Public Const DFCL4ADDT2SUMMER = 34
Public Const DFCL4ADDT3SUMMER = 36
Public Const DFCL4ADDT4SUMMER = 38
Public Const DFCL4ADDT5SUMMER = 40
Public Const DFCL4ADDTZSUMMER = 42


Public Const DFCL4ADDPUBLISHT11 = 48
Public Const DFCL4ADDPUBLISHT21 = 50
Public Const DFCL4ADDPUBLISHT31 = 52
Public Const DFCL4ADDPUBLISHT41 = 54
Public Const DFCL4ADDPUBLISHT51 = 56
Public Const DFCL4ADDPUBLISHTX1 = 58

Public Const DFCL4ADDPUBLISHM1 = 59
Public Const DFCL4ADDPUBLISHA1 = 62

Public Const DFCL4ADDPUBLISHWINTER = 112
Public Const DFCL4ADDPUBLISHSUMMER = 114

Public Const DFCL4ADDPUMPSUMMER = 128
Public Const DFCL4ADDOUT1SUMMER = 130
Public Const DFCL4ADDOUT4SUMMER = 136

Public Const DFCL4ADDIN1 = 160
Public Const DFCL4ADDINE1 = 164
Public Const DFCL4ADDINE4 = 167

Public Const DFCL4ADDZMODE1 = 168

Public Const DFCL4ADDVT11 = 176
Public Const DFCL4ADDVT21 = 178
Public Const DFCL4ADDVT31 = 180
Public Const DFCL4ADDVT41 = 182
Public Const DFCL4ADDVT51 = 184
Public Const DFCL4ADDVTZ1 = 186
Public Const DFCL4ADDVM1 = 188
Public Const DFCL4ADDVA1 = 190

Public Const DFCL4ADDVWINTER = 240
Public Const DFCL4ADDVWSUMMER = 242
Public Const DFCL4ADDPUMPWINTER = 244
Public Const DFCL4ADDOUT1WINTER = 246
Public Const DFCL4ADDALARM = 254

''' <summary>
''' The description blocks repeat every 256 bytes, with the E block 16 bytes after its own block
''' start. For example, DESCRIPTION3 = 224 + 2 * 256 = 736 and DESCRIPTIONE3 = 752, and DESCRIPTIONG
''' follows the fourth block at 992 + 256 = 1248.
''' </summary>
Public Const DFCL4ADDDESCRIPTION1 = 224
Public Const DFCL4ADDDESCRIPTIONE1 = 240
Public Const DFCL4ADDDESCRIPTION2 = 480
Public Const DFCL4ADDDESCRIPTIONE2 = 496
Public Const DFCL4ADDDESCRIPTION3 = 736
Public Const DFCL4ADDDESCRIPTIONE3 = 752
Public Const DFCL4ADDDESCRIPTION4 = 992
Public Const DFCL4ADDDESCRIPTIONE4 = 1008
Public Const DFCL4ADDDESCRIPTIONG = 1248

Public Const DFCLSEASON_DEFAULT = 0
Public Const DFCLPPID_DEFAULT = 1
Public Const DFCLIPID_DEFAULT = 1


Public Const DFCLSOLARM_DEFAULT = 3
Public Const DFCLSOLARD_DEFAULT = 37
Public Const DFCLSOLARH_DEFAULT = 2
Public Const DFCLLEGALM_DEFAULT = 16
Public Const DFCLLEGALD_DEFAULT = 37
Public Const DFCLLEGALH_DEFAULT = 3

Public Const DFCLToW_DEFAULT = 2790
Public Const DFCLToS_DEFAULT = 3130

Public Const DFCLMODE_MANUAL = 1
Public Const DFCLMODE_AUTO = 2

'ADDRESSES  DFWRX
Public Const DFWRXADDTXNUM = 1
Public Const DFWRXADDSTM110 = 2
''' <summary>
''' Inclusive bounds, so the range covers 47 - 16 + 1 = 32 bytes.
''' </summary>
Public Const DFWRXADDFIRST = 16
Public Const DFWRXADDLAST = 47

'DFTS
Public Const DFTS_CONF = 0
Public Const DFTS_DIAG = 1
Public Const DFTS_SYSDIAG = 2

'PIC876
Public Const M_PUN As Byte = &H3
Public Const M_NOT As Byte = &H4
Public Const M_AND As Byte = &H8
Public Const M_OR As Byte = &H10
Public Const M_OPER As Byte = &H18
Public Const M_END As Byte = &H0
''' <summary>
''' Several names share a value (M_END and M_SPECIAL, M_TIMER and M_OR, M_TIMERID, M_PRESET and
''' M_TYPE), so a value means something only together with the mask it was tested against.
''' </summary>
Public Const M_SPECIAL As Byte = &H0
Public Const M_TIMER As Byte = &H10
Public Const M_OSCILLATOR As Byte = &H1
''' <summary>
''' Timer modes 1 to 3 all fit inside M_TMODE (&amp;H3).
''' </summary>
Public Const M_PULSE As Byte = &H2
Public Const M_RETRIGGER As Byte = &H3
Public Const M_TMODE As Byte = &H3
Public Const M_TOR As Byte = &H4
Public Const M_TIMERID As Byte = &HE0
''' <summary>
''' M_SET through M_PRESET use only the bits of M_TYPE (&amp;HE0). For example, &amp;H65 And M_TYPE
''' = &amp;H60, which is M_TOGGLE.
''' </summary>
Public Const M_SET As Byte = &H40
Public Const M_RESET As Byte = &H20
Public Const M_TOGGLE As Byte = &H60
Public Const M_UP As Byte = &HC0
Public Const M_DOWN As Byte = &HA0
Public Const M_MONO As Byte = &H80
Public Const M_PRESET As Byte = &HE0
Public Const M_TYPE As Byte = &HE0
Public Const M_CLOCK As Byte = &H20
Public Const M_COR As Byte = &H4
Public Const M_WEEK As Byte = &H1
Public Const M_OPEN As Byte = &H80
Public Const M_CLOSE As Byte = &HA0
Public Const M_HALT As Byte = &HA8
Public Const M_GOTO As Byte = &HB0
Public Const M_DELAY As Byte = &H40

''' <summary>
''' Each byte version carries its string in nibbles: the high nibble is the digit before the point
''' and the low nibble the digit after it, so "4.5" is &amp;H45. Change both together.
''' </summary>
Public Const PIC876_sVER = "4.0"
Public Const PIC876_VER As Byte = &H40

Public Const VTOUT_sVER = "4.5"
Public Const VTOUT_VER As Byte = &H45

Public Const EX_sVER = "6.0"
Public Const EX_VER As Byte = &H60

Public Const DFCL2_VER As Byte = &H40

'STM110
Public Const MEX_PUN As Byte = &HF
Public Const MEX_NOT As Byte = &H10
Public Const MEX_AND As Byte = &H20
Public Const MEX_OR As Byte = &H40
Public Const MEX_OPER As Byte = &H60

Public Const MEX_ACTION As Byte = &H38
Public Const MEX_TYPE As Byte = &HE0

Public Const MEX_DOWN As Byte = &H20
Public Const MEX_UP As Byte = &H40
Public Const MEX_PRESET As Byte = &H60
Public Const MEX_MONO As Byte = &H80
Public Const MEX_AUTOREG As Byte = &HA0

Public Const MEX_WTYPE As Byte = &HF8
Public Const MEX_TOR As Byte = &H4
Public Const MEX_COR As Byte = &H4
''' <summary>
''' Each comparison is a separate bit, so several can be Or-ed into one byte. MEX_NE has the same
''' value as MEX_TOR and MEX_COR.
''' </summary>
Public Const MEX_GT As Byte = &H1
Public Const MEX_GE As Byte = &H2
Public Const MEX_NE As Byte = &H4
Public Const MEX_LE As Byte = &H8
Public Const MEX_LT As Byte = &H10
Public Const MEX_EQ As Byte = &H80

''' <summary>
''' Distinct single bits, so the three can be combined.
''' </summary>
Public Const MEX_VARSET As Byte = &H1
Public Const MEX_VARHYST As Byte = &H2
Public Const MEX_VARPER As Byte = &H4

'DALI
Public Const MDALI_TYPE As Byte = &H70
Public Const MDALI_NOT As Byte = &H80
Public Const MDALI_MONO As Byte = &H10
Public Const MDALI_UP As Byte = &H20
Public Const MDALI_DOWN As Byte = &H30
Public Const MDALI_RECALL As Byte = &H40
Public Const MDALI_SAVE As Byte = &H50
Public Const MDALI_PRESET As Byte = &H60
Public Const MDALI_PUN As Byte = &HF

Public Const DEFAULT_KAUTOREG = 8
Public Const DEFAULT_RAMPAUTOREG = 30
Public Const DEFAULT_TIMEOUT = 60

Public Const TO_DIGx2RELE As Byte = &H0
Public Const TO_DIGx4RELE As Byte = &H0
Public Const TO_VIRTUALX12 As Byte = &H0
Public Const TO_DIMMERx1 As Byte = &H0
Public Const TO_WINDOWx2 As Byte = &H3C

Public Const MAXDEP72 = 16
Public Const MAXDEP76 = 32

Public Const MODE_16 = 16

''' <summary>
''' One label record per input, output or virtual point.
''' </summary>
Public Structure t_LABELS
    Public Define As String
    Public Comment As String
    Public Group As String
End Structure

Public Structure t_DATABASE
    Public Inp As t_LABELS
    Public Out As t_LABELS
    Public Virt As t_LABELS
End Structure

''' <summary>
''' Dep and Equation are dynamic arrays, so in every OInfo element they start as Nothing. They must
''' be ReDim'd before they are indexed.
''' </summary>
Public Structure t_EEMAP
    Public EquLen As Integer
    Public Dep() As Byte
    Public Equation() As Byte
    Public ClkTim As Integer
    Public IDCode As Byte
    Public IDVersion As Byte
    Public TOut As Byte
    Public Ramp As Byte
    Public Min As Byte
    Public Max As Byte
End Structure

Public Structure t_DEFINES
    Public ID As String
    Public Text As String
End Structure

Public Structure t_DFCKBLOCK
    Public Out As Byte
    Public Pun As Byte
    Public Desc1 As String
    Public Desc2 As String
End Structure

''' <summary>
''' EventIn and EventPun start as Nothing in every DFCLInfo element until they are allocated.
''' </summary>
Public Structure t_DFCLBLOCK
    Public Add As Byte
    Public Out As Byte
    Public Pun As Byte
    Public Inp As Byte
    Public Desc As String
    Public EventIn() As Byte
    Public EventPun() As Byte
    Public POut As Byte
    Public PPun As Byte
    Public AOut As Byte
    Public APun As Byte
End Structure

Public Structure t_DFCCBLOCK
    Public OAdd As Byte
    Public OPun As Byte
    Public TMinON As Byte
    Public TMinOFF As Byte
    Public TMaxOFF As Byte
    Public Prio As Byte
    Public IAdd As Byte
    Public IPun As Byte
    Public Desc As String
End Structure

''' <summary>
''' ICfg and OCfg start as Nothing in DFTSInfo until they are allocated.
''' </summary>
Public Structure t_DFTSBLOCK
    Public ICfg() As Boolean
    Public OCfg() As Boolean
End Structure

''' <summary>
''' Members are numbered from 0 in declaration order, so inserting a member renumbers every member
''' after it.
''' </summary>
Public Enum LMsgNum
    LMSG_FIRST = 0
    LMSG_COMPILING
    LMSG_FILEERROR
    LMSG_LINEERROR
    LMSG_LINEWARNING
    LMSG_MSGERROR
    LMSG_TOTALERRORS
    LMSG_TOTALWARNINGS
    LMSG_MON
    LMSG_TUE
    LMSG_WED
    LMSG_THU
    LMSG_FRI
    LMSG_SAT
    LMSG_SUN
    LMSG_USEDINPUT
    LMSG_USEDOUTPUT
    LMSG_USEDVIRTUAL
    LMSG_COMMENT
    LMSG_MODULEO
    LMSG_MODULEV
    LMSG_DECOMPILERROR
    LMSG_DF4I
    LMSG_DF8I
    LMSG_DF16I
    LMSG_ARCS
    LMSG_DFTA
    LMSG_DFTE
    LMSG_DFAI
    LMSG_DFLUX
    LMSG_DFIR
    LMSG_DFWRX
    LMSG_DF2R
    LMSG_DF4R
    LMSG_DF4RP
    LMSG_DF4IL
    LMSG_DF4IV
    LMSG_DF8IL
    LMSG_DFBR88
    LMSG_DFDM
    LMSG_DFDI
    LMSG_DFART
    LMSG_DFTP
    LMSG_DFTPI
    LMSG_DFTR
    LMSG_DFDV
    LMSG_DFCK
    LMSG_DFSC
    LMSG_DFCL
    LMSG_DFCC
    LMSG_DFGSM
    LMSG_DMX
    LMSG_DFMETEO
    LMSG_DFCT
    LMSG_UNKNOWN
    LMSG_DF4RPI
    LMSG_DALI
    LMSG_DFSPII
    LMSG_DFSPIO
    LMSG_DFRHT
    LMSG_DFIGLASS
    LMSG_DFDT
    LMSG_DFANAI
    LMSG_DFANAO
    LMSG_DFTZ
    LMSG_DFCC2I
    LMSG_DFCC2O
    LMSG_DF4DV
    LMSG_DFCAP6
    LMSG_DF8RIT
    LMSG_DF4RI
    LMSG_DF8IT
    LMSG_DFLS
    LMSG_WARNING
    LMSG_DFTGLASS
    LMSG_DFDIM
    LMSG_DALI64
    LMSG_DFANAM
    LMSG_DFAM2
    LMSG_DFMBC
    LMSG_LAST
End Enum

Public VStartAdd As Integer
Public VStopAdd As Integer
Public VPublicMode As Integer

Public ToggleWithoutT As Boolean

''' <summary>
''' Holds 10001 entries (0 to MAXDEF). Every entry starts with Nothing in both ID and Text.
''' </summary>
Public Definitions(MAXDEF) As t_DEFINES

Public ErrorCounter As Integer
Public WarningCounter As Integer
Public LineCounter As Integer

''' <summary>
''' 256 rows by 81 columns, because both bounds are inclusive.
''' </summary>
Public Labels(255, 80) As t_DATABASE
Public OInfo(255, 16) As t_EEMAP
Public VInfo(255, 16) As Boolean
''' <summary>
''' VType(code, 0) marks the module codes whose outputs are virtual (built by FillEEPROMV);
''' VType(code, j) marks the outputs j the decompiler names V.
''' </summary>
Public VType(,) As Boolean = InitVType()

''' <summary>
''' Runs once, as the initializer of VType. Rows &amp;H45, &amp;H85 and &amp;H95 get all 17 columns
''' (0 to 16) set to True.
''' </summary>
Private Function InitVType() As Boolean(,)
    Dim t(255, 16) As Boolean
    For Each c As Integer In New Integer() {&H45, &H85, &H95}
        For j As Integer = 0 To 16
            t(c, j) = True
        Next
    Next
    ' Row &H4A gets only columns 5 to 8, so VType(&H4A, 0) stays False while VType(&H4A, 6) is
    ' True.
    For j As Integer = 5 To 8
        t(&H4A, j) = True
    Next
    Return t
End Function
''' <summary>
''' 256 rows by 8 columns, indexed 0 to 7.
''' </summary>
Public TimerInfo(255, 7) As Boolean
Public DFINType(255) As Byte
Public DFOUTType(255) As Byte
Public DFXXName(255) As String
''' <summary>
''' The first bounds are inclusive, so the tables have 10, 17 and 11 rows.
''' </summary>
Public DFCKInfo(9, 20) As t_DFCKBLOCK
Public DFCLInfo(16, 9) As t_DFCLBLOCK
Public DFCCInfo(10, 8) As t_DFCCBLOCK
Public DFCCPAdd(10) As Byte
Public DFCCPPun(10) As Byte
Public MaxWatt(10, 4) As Long


Public ShowEqu As Boolean = False

''' <summary>
''' 256 images of 256 bytes each. Every offset in the ADD, EXADD, ADD8 and ADD4DV families is at
''' most 48, so all of them fit inside one row.
''' </summary>
Public DFOUTEEPROM(255, 255) As Byte
Public DFCKEEPROM(9, 255) As Byte
''' <summary>
''' The X arrays have 2048-byte rows. These are the only rows long enough for offsets from 256 up,
''' such as the DFCL and DFCL4 description offsets.
''' </summary>
Public DFCKXEEPROM(9, 2047) As Byte
Public DFCLEEPROM(16, 255) As Byte
Public DFCLXEEPROM(16, 2047) As Byte
Public DFSCEEPROM(255) As Byte
Public DFCCEEPROM(10, 255) As Byte
Public DFCTEEPROM(255) As Byte
Public DFTZEEPROM(255) As Byte


Public DCPIDEOffset As Integer

Public CompilerOutput As String

Public DefineCounter As Integer


Public Section As String

''' <summary>
''' Each table is 256 rows by 17 columns, so a channel index of 0 to 16 is valid in all of them.
''' </summary>
Public UsedInp(255, 16) As Boolean
Public UsedOut(255, 16) As Boolean
Public UsedOutDFSC(255, 16) As Boolean
Public UsedOutDFCK(255, 16) As Boolean
Public ExtendedNotation(255, 16) As Boolean

Public EquLine As String


Public EESize As Integer

Public DFCKEqu As Boolean
Public DFCK1x As Boolean
Public DFCLEqu As Boolean
Public DFCCEqu As Boolean
Public DFTSInfo As t_DFTSBLOCK
Public DFTSEqu As Boolean
Public DFSCEqu As Boolean

End Module
