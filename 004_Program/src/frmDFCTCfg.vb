Imports DXPDriver.Buddy

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDFCTCfg
    Inherits System.Windows.Forms.Form

#Region "Members"
    ''' <summary>
    ''' The two grid identifiers must stay different so that EditGrid can tell which grid a stored
    ''' row and column belong to.
    ''' </summary>
    Private Const DGV_SETPOINT As Integer = 0                   ' setpoint datagridview identifier
    Private Const DGV_SAMPLING As Integer = 1                   ' sampling datgridview identifier
    ''' <summary>
    ''' EditRow, EditCol and EditGrid start at 0, and 0 is also DGV_SETPOINT, so a grid value that
    ''' was never set looks the same as the setpoint grid.
    ''' </summary>
    Private EditRow As Integer
    Private EditCol As Integer
    Private EditGrid As Integer
    ''' <summary>
    ''' A Byte holds only 0 to 255, so any new target Id must fit that range.
    ''' </summary>
    Private TargetId As Byte = 159                              ' target Id for this form (search in Hardware.vb)
#End Region

    ''' <summary>
    ''' InitializeComponent must run before any control is used, because every WithEvents field
    ''' stays Nothing until it is assigned there.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the component container throws.
        Try
            ' When disposing is False the call comes from the finalizer, so other managed objects
            ' must not be touched. The components container can also be Nothing when no control
            ' needed it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtIDeltaSP As System.Windows.Forms.TextBox
    Friend WithEvents txtDeltaSP As System.Windows.Forms.TextBox
    Friend WithEvents txtIBacklight As System.Windows.Forms.TextBox
    Friend WithEvents lblBacklight As System.Windows.Forms.Label
End Class
