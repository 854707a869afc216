' Windows form whose constructor sets itself up through InitializeComponent, and whose Dispose
' releases the components container only when disposing and a container exists, with the Finally
' block making sure the base form is still disposed if that release throws.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mdiMaps
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private DFXXZoom As Integer = 1
    Private LabelVisible As Boolean = True
    Private ProjectTitle As String = ""

    Private THSYCO As Integer = 0

    Public Shared DFXXCopy As Object
End Class
