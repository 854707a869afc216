' Declares the tab pages, group box, labels, text boxes and list boxes of the form's command area,
' and fills the delay entries of the Commands table. SetDelays writes into row 3 only, pairing
' each display text in CmdON with a numeric string in StrON.
Imports System.Drawing

Imports Microsoft.VisualBasic.ControlChars
Imports VB = Microsoft.VisualBasic
Partial Public Class DfartConfigForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' These four underscore-named tab pages are Private, so only code inside this form class can
    ''' reach them, unlike the Public controls declared below.
    ''' </summary>
    Private WithEvents _tbCmdMacro_TabPage0 As System.Windows.Forms.TabPage
    Private WithEvents _tabDFART_TabPage1 As System.Windows.Forms.TabPage
    Private WithEvents _tabDFART_TabPage2 As System.Windows.Forms.TabPage
    Private WithEvents _tabDFART_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents fraCommands As System.Windows.Forms.GroupBox
    Public WithEvents lblCmdSeparator As System.Windows.Forms.Label
    Public WithEvents txtCmdAdd As System.Windows.Forms.TextBox
    Public WithEvents lstCommands As System.Windows.Forms.ListBox
    Public WithEvents txtCmdPoint As System.Windows.Forms.TextBox
    Public WithEvents txtAvailable As System.Windows.Forms.TextBox
    Public WithEvents lstCmdOff As System.Windows.Forms.ListBox
    Public WithEvents lstCmdOn As System.Windows.Forms.ListBox
    Public WithEvents lblCmdInput As System.Windows.Forms.Label
    Public WithEvents tabCommands As System.Windows.Forms.TabControl
    Public WithEvents _tbCmdOn_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents _tbCmdOn_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents _tbCmdOn_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents lblCmdOFF As System.Windows.Forms.Label
    Public WithEvents lblAvailable As System.Windows.Forms.Label
    Public WithEvents lblCmdTouch As System.Windows.Forms.Label
    Public WithEvents lblController As System.Windows.Forms.Label
#End Region

#Region " Program Globals Etc.. "

    'Maintain command table here

#End Region

#Region "Speed, Encoding and Delay Display Cntl SUBS"

    ''' <summary>
    ''' Assigns fixed values by index, so each call overwrites the same eight slots in row 3 instead
    ''' of adding entries, and repeated calls leave the table unchanged.
    ''' </summary>
    Public Sub SetDelays()

        ' Each StrON is the CmdON delay in seconds times 100: 0.25 Sec gives "25" and 1.25 Sec
        ' gives "125", so values rise by 25 from slot 1 to slot 8.
        Commands(3, 1).CmdON = "# Delay 0.25 Sec."
        Commands(3, 1).StrON = "25"
        Commands(3, 2).CmdON = "# Delay 0.50 Sec."
        Commands(3, 2).StrON = "50"
        Commands(3, 3).CmdON = "# Delay 0.75 Sec."
        Commands(3, 3).StrON = "75"
        Commands(3, 4).CmdON = "# Delay 1.00 Sec."
        Commands(3, 4).StrON = "100"
        Commands(3, 5).CmdON = "# Delay 1.25 Sec."
        Commands(3, 5).StrON = "125"
        Commands(3, 6).CmdON = "# Delay 1.50 Sec."
        Commands(3, 6).StrON = "150"
        Commands(3, 7).CmdON = "# Delay 1.75 Sec."
        Commands(3, 7).StrON = "175"
        ' Slot 8 holds the largest delay set here, 2.00 Sec stored as "200".
        Commands(3, 8).CmdON = "# Delay 2.00 Sec."
        Commands(3, 8).StrON = "200"

    End Sub

#End Region

End Class
