' Designer-maintained half of a configuration form that declares its labels, text boxes, button
' and group box, and disposes their component container. It also holds four 256-slot arrays and
' two byte-sized settings. These start empty or at their initial values, and nothing in this part
' reads or writes them.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDFHCfg
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Construction does nothing beyond InitializeComponent. Nothing else here assigns the control
    ''' fields, so they stay Nothing until that call sets them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' AndAlso skips components.Dispose when the container was never created. A False
            ' disposing value (the finalizer path) also leaves managed objects untouched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, the base Form cleanup still runs even if disposing the container
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls are declared WithEvents so handlers can bind to them through Handles clauses.
    ''' Friend access lets other code in the same assembly reach them.
    ''' </summary>
    Friend WithEvents lblDFDT As System.Windows.Forms.Label
    Friend WithEvents lblDFRHT As System.Windows.Forms.Label
    Friend WithEvents lblDFTZ As System.Windows.Forms.Label
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblDF8RITT As System.Windows.Forms.Label
    Friend WithEvents lblDF8RITS As System.Windows.Forms.Label
    Friend WithEvents lblDF8RIT As System.Windows.Forms.Label
    Friend WithEvents lblDFCC2 As System.Windows.Forms.Label
    Friend WithEvents lblDF4DV As System.Windows.Forms.Label
    Friend WithEvents lblDF4RI As System.Windows.Forms.Label
    Friend WithEvents lblDF4RIS As System.Windows.Forms.Label
    Friend WithEvents lblDF8IT As System.Windows.Forms.Label
    Friend WithEvents lblDFLS As System.Windows.Forms.Label
    Friend WithEvents lblDF8ITT As System.Windows.Forms.Label
    Friend WithEvents lblDFTGLASS As System.Windows.Forms.Label
    Friend WithEvents lblDFAPP As System.Windows.Forms.Label
    Friend WithEvents txtDFTOUCH As System.Windows.Forms.TextBox
    Friend WithEvents txtDFAPP As System.Windows.Forms.TextBox
    Friend WithEvents lblDFTOUCH As System.Windows.Forms.Label
    Friend WithEvents txtDFWEB As System.Windows.Forms.TextBox
    Friend WithEvents lblDFWEB As System.Windows.Forms.Label
    Friend WithEvents lblDFWRX As System.Windows.Forms.Label
    Friend WithEvents txtDFTOUCH2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDFRS As System.Windows.Forms.TextBox
    Friend WithEvents lblDFRS As System.Windows.Forms.Label
    Friend WithEvents grpSpecial As System.Windows.Forms.GroupBox
    Friend WithEvents txtDFCK As System.Windows.Forms.TextBox
    Friend WithEvents lblDFCK As System.Windows.Forms.Label
    Friend WithEvents txtDFCC As System.Windows.Forms.TextBox
    Friend WithEvents lblDFCC As System.Windows.Forms.Label
    Friend WithEvents lblDFDIM As System.Windows.Forms.Label
    Friend WithEvents lblDFDALI64 As System.Windows.Forms.Label
    Friend WithEvents lblDFANAM As System.Windows.Forms.Label
    Friend WithEvents lblDFAM2 As System.Windows.Forms.Label
    Friend WithEvents lblDFMBC As System.Windows.Forms.Label

    ''' <summary>
    ''' New Byte(255) sets the upper bound rather than the length, so this array and the three below
    ''' each hold 256 elements, indices 0 through 255.
    ''' </summary>
    Dim ConfInp() As Byte = New Byte(255) {}
    Dim ConfOut() As Byte = New Byte(255) {}
    Dim DFName() As String = New String(255) {}
    Dim DFWeight() As Integer = New Integer(255) {}
    ''' <summary>
    ''' Being a Byte, any value DFSelected holds (0 to 255) is a valid index into the 256-element
    ''' arrays above.
    ''' </summary>
    Dim DFSelected As Byte = 0
    Dim TargetId As Byte = 224
End Class
