' Declares part of a Windows Forms user control with five rectangle shapes, a checkbox, a device
' address byte that starts at 1 and a fixed temperature range, and it builds and disposes the
' control's designer components.
Imports System.Math
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ucDFIGLASSCT
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents shpModule5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule12 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule11 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpModule6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents chkRHT As System.Windows.Forms.CheckBox

    Dim DFXXAddress As Byte = 1
    ''' <summary>
    ''' With T_MAX this gives a span of 41.1 - (-10.0) = 51.1 degrees.
    ''' </summary>
    Const T_MIN As Double = -10.0  '  so the range of temperatures becomes (T_MIN, T_MAX)
    Const T_MAX As Double = 41.1

    ''' <summary>
    ''' Runs the designer's setup before any other code uses the control's child controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base class disposal run even if disposing the component
        ' container throws.
        Try
            ' The container is released only on an explicit Dispose (disposing True) and only when
            ' it was created, so a finalizer-driven call leaves it alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
