' Declares, as one part of the partial frmIDE form, its designer-created menu items and one
' separator, exposed for event binding, plus private fields for a device-change message value,
' insert mode, print output, drag-and-drop, define updates and word separators.
Imports System.Drawing.Printing
Imports System.Resources
Imports System.Threading
Imports Microsoft.Win32
Imports System.Windows.Forms
Imports Supervisor
Imports LorvoNia
Imports System.Runtime.InteropServices.Marshal
Imports Begonia_User_Interface.ToolConfiguration.frmConfiguration

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmIDE
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each menu item is declared WithEvents, so methods of this class can bind to its Click and
    ''' other events through Handles clauses, while Friend lets other code in the same assembly
    ''' reach it directly.
    ''' </summary>
    Friend WithEvents smnuProgDFCTT As ToolStripMenuItem
    Friend WithEvents smnuProgDFCTO As ToolStripMenuItem
    Friend WithEvents smnuProgDFTZ As ToolStripMenuItem
    Friend WithEvents smnuProgDFCL As ToolStripMenuItem
    Friend WithEvents smnuProgSensor As ToolStripMenuItem
    Friend WithEvents smnuProgDFRHT As ToolStripMenuItem
    Friend WithEvents smnuProgDFMETEO As ToolStripMenuItem
    Friend WithEvents smnuProgClock As ToolStripMenuItem
    Friend WithEvents smnuProgDFCKI As ToolStripMenuItem
    Friend WithEvents smnuProgDFCKII As ToolStripMenuItem
    Friend WithEvents smnuProgDFCKIII As ToolStripMenuItem
    Friend WithEvents smnuProgLoad As ToolStripMenuItem
    Friend WithEvents smnuProgDFCCI As ToolStripMenuItem
    Friend WithEvents smnuProgDFCCII As ToolStripMenuItem
    Friend WithEvents smnuProgDFANA As ToolStripMenuItem
    Friend WithEvents smnuProgGateway As ToolStripMenuItem
    Friend WithEvents smnuProgDFDMX As ToolStripMenuItem
    Friend WithEvents smnuProgDFDALI As ToolStripMenuItem
    Friend WithEvents smnuProgInterfaces As ToolStripMenuItem
    Friend WithEvents smnuProgDFAPP As ToolStripMenuItem
    Friend WithEvents smnuProgDFH As ToolStripMenuItem
    Friend WithEvents smnuProgDFTS As ToolStripMenuItem
    Friend WithEvents smnuProgDFART As ToolStripMenuItem
    Friend WithEvents smnuProgPower As ToolStripMenuItem
    Friend WithEvents smnuProgDFPW As ToolStripMenuItem
    Friend WithEvents smnuProgDFDALI64 As ToolStripMenuItem
    Friend WithEvents smnuHelpDFDALI64 As ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripSeparator rather than a menu item, declared among the items in the same Friend
    ''' WithEvents way.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem7 As ToolStripSeparator
    Friend WithEvents smnuProgDFAPPConf As ToolStripMenuItem
    Friend WithEvents smnuProgDFIGLASSCT As ToolStripMenuItem
    Friend WithEvents smnuProgDFIGLASSCTT As ToolStripMenuItem
    Friend WithEvents smnuProgDFIGLASSCTH As ToolStripMenuItem
    Friend WithEvents smnuProgDFIGLASSCTC As ToolStripMenuItem
    Friend WithEvents smnuHelpDFIGLASSCTT As ToolStripMenuItem
    Friend WithEvents smnuProgDFLS20 As ToolStripMenuItem
    Friend WithEvents smnuProgDFANAM As ToolStripMenuItem
    Friend WithEvents smnuProgDF8IT As ToolStripMenuItem
    Friend WithEvents smnuProgDFAM2 As ToolStripMenuItem
    Friend WithEvents smnuProgDFLS10 As ToolStripMenuItem
    Friend WithEvents smnuProgDFMBC As ToolStripMenuItem
    Friend WithEvents smnuHelpDFMBC As ToolStripMenuItem
    Friend WithEvents smnuHelpDFANAM As ToolStripMenuItem

#Region "Specific variables and constantes"
#Region "DEVICECHANGE Messages"

    ''' <summary>
    ''' Not given a value in its declaration, so this Int32 field reads 0 until code assigns it.
    ''' </summary>
    Private WM_DEVICECHANGE As Int32

#End Region
#Region "Specific variables"
    ''' <summary>
    ''' Boolean fields start as False, so InsertMode, DragDropProcess and UpdateDefines are off
    ''' until code sets them.
    ''' </summary>
    Private InsertMode As Boolean
    ''' <summary>
    ''' Starts as Nothing, not an empty string, until code assigns it.
    ''' </summary>
    Private PrintOutput As String
    Private DragDropProcess As Boolean
    Private UpdateDefines As Boolean 'True if a define or a configuration has been changed by hand
    ''' <summary>
    ''' Must be assigned before use, because an unassigned array field is Nothing and has no
    ''' elements to scan.
    ''' </summary>
    Private WordSeparators() As Char
#End Region
#End Region
End Class
