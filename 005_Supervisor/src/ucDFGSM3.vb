' A Windows Forms user control that declares a set of PowerPacks shapes as WithEvents fields: 25
' ovals, four module rectangles and a frame rectangle. It also holds a byte address that starts at
' 1. The constructor runs InitializeComponent, and Dispose releases the components container
' before handing off to the base class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ucDFGSM3
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The oval fields are numbered shpIN33 through shpIN56, with shpIN64 as the one gap in the
    ''' run; WithEvents lets Handles clauses bind to each shape's events.
    ''' </summary>
    Friend WithEvents shpIN64 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN56 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN55 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN54 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN53 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN52 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN51 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN50 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN49 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN41 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN42 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN43 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN44 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN45 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN46 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN47 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN48 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN40 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN39 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN38 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN37 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN36 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN35 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN34 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpIN33 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpModule4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpFrame As Microsoft.VisualBasic.PowerPacks.RectangleShape

    ''' <summary>
    ''' As a Byte this holds only 0 to 255, and every new instance starts at 1.
    ''' </summary>
    Private DFXXAddress As Byte = 1

    ''' <summary>
    ''' InitializeComponent is the constructor's only step.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the container throws.
        Try
            ' The container is released only on an explicit Dispose call (disposing True) and only
            ' when it exists; on a finalizer pass it is left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This passes the same flag on, so the base class can tell an explicit Dispose from a
            ' finalizer pass.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
