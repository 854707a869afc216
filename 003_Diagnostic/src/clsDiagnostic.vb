Imports System.Reflection

''' <summary>
''' The Editor's Test menu opens the bus tools through these Shared members. A closed form is
''' disposed, so the next call makes a new one.
''' </summary>
Public Class clsDiagnostic
    Public Shared frmSpi As frmSpy
    Public Shared frmMsg As frmMessage
    Public Shared frmMem As frmMemory
    Public Shared frmDisc As frmDiscovery

    Public Shared ReadOnly Property Version() As String
        Get
            ' Loads the assembly by its name on every read. This throws if no assembly named
            ' "Diagnostic" can be found.
            Dim info As AssemblyName = Assembly.Load("Diagnostic").GetName()
            Return info.Version.ToString
        End Get
    End Property

    Public Shared Sub ChangeLanguage(ByVal l As Byte)
        Language = l
    End Sub

    ' The Editor brings itself to the front after opening a tool: owned by the window that opened it,
    ' the tool stays above that window.
    Private Shared Sub Show(ByVal frm As Form)
        If Form.ActiveForm IsNot frm And frm.Owner Is Nothing Then frm.Owner = Form.ActiveForm
        ShowForm(frm, "Diagnostic")
    End Sub

    Public Shared Sub ShowSpy()
        If frmSpi Is Nothing OrElse frmSpi.IsDisposed Then frmSpi = New frmSpy
        Show(frmSpi)
    End Sub

    Public Shared Sub ShowMessage()
        If frmMsg Is Nothing OrElse frmMsg.IsDisposed Then frmMsg = New frmMessage
        Show(frmMsg)
    End Sub

    Public Shared Sub ShowMemory()
        If frmMem Is Nothing OrElse frmMem.IsDisposed Then frmMem = New frmMemory
        Show(frmMem)
    End Sub

    Public Shared Sub ShowDiscovery()
        If frmDisc Is Nothing OrElse frmDisc.IsDisposed Then frmDisc = New frmDiscovery
        Show(frmDisc)
    End Sub
End Class
