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

    Public Shared Sub ShowSpy()
        If frmSpi Is Nothing OrElse frmSpi.IsDisposed Then frmSpi = New frmSpy
        ShowForm(frmSpi, "Diagnostic")
    End Sub

    Public Shared Sub ShowMessage()
        If frmMsg Is Nothing OrElse frmMsg.IsDisposed Then frmMsg = New frmMessage
        ShowForm(frmMsg, "Diagnostic")
    End Sub

    Public Shared Sub ShowMemory()
        If frmMem Is Nothing OrElse frmMem.IsDisposed Then frmMem = New frmMemory
        ShowForm(frmMem, "Diagnostic")
    End Sub

    Public Shared Sub ShowDiscovery()
        If frmDisc Is Nothing OrElse frmDisc.IsDisposed Then frmDisc = New frmDiscovery
        ShowForm(frmDisc, "Diagnostic")
    End Sub
End Class
