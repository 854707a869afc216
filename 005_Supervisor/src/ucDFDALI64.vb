' Windows Forms user control that shows nine description labels, a check box and sixteen
' PowerPacks oval shapes numbered 17 to 32. It keeps a byte module address starting at 1, a pair
' of single values starting at 0 and 255, and a nine-element integer array. Disposal releases the
' component container before the base control.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ucDFDALI64
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is released only on an explicit dispose and only if one was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Running this in Finally means the base control is disposed even if disposing the
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblDesc25 As System.Windows.Forms.Label
    Friend WithEvents lblDesc24 As System.Windows.Forms.Label
    Friend WithEvents lblDesc23 As System.Windows.Forms.Label
    Friend WithEvents lblDesc22 As System.Windows.Forms.Label
    Friend WithEvents lblDesc21 As System.Windows.Forms.Label
    Friend WithEvents lblDesc20 As System.Windows.Forms.Label
    Friend WithEvents lblDesc19 As System.Windows.Forms.Label
    Friend WithEvents lblDesc18 As System.Windows.Forms.Label
    Friend WithEvents lblDesc17 As System.Windows.Forms.Label
    Friend WithEvents chkIn2 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' WithEvents lets event handlers in other parts of this partial class attach with Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents shpIN32 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN31 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN30 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN29 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN28 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN27 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN26 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN25 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN24 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN23 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN22 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN21 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN20 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN19 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN18 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN17 As Microsoft.VisualBasic.PowerPacks.OvalShape

#Region " Scope Variables "

    ''' <summary>
    ''' Byte limits the address to 0 through 255.
    ''' </summary>
    Private DFXXAddress As Byte = 1 'Used to save actual module address

#End Region

#Region " Defines "


    Private Const DEF_MIN As Single = 0.0!
    ''' <summary>
    ''' 255 is Byte.MaxValue, the top of an 8-bit range.
    ''' </summary>
    Private Const DEF_FS8 As Single = 255.0!
#End Region

#Region " Class Variables and Properties "
    ''' <summary>
    ''' ZVal and FSVal start at the constants above, so the range begins as 0 to 255.
    ''' </summary>
    Private ZVal As Single = DEF_MIN
    Private FSVal As Single = DEF_FS8

#End Region

    ''' <summary>
    ''' A VB bound of 8 gives nine elements, indices 0 through 8.
    ''' </summary>
    Private VAdd(8) As Integer

    ''' <summary>
    ''' The designer needs this parameterless constructor to create the control.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
