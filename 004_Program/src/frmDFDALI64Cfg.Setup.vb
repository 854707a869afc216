Partial Public Class frmDFDALI64Cfg
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form

    'DALI Commands
    ''' <summary>
    ''' 100 entries (index 0 to 99), never decreasing, from &amp;H55 (85) at index 0 to &amp;HFE
    ''' (254) at index 99. An index above 99 throws IndexOutOfRangeException.
    ''' </summary>
    Private Rescale() As Integer = {&H55, &H6F, &H7E, &H88, &H90, &H97, &H9D, &HA1, &HA6, &HAA, _
         &HAD, &HB0, &HB3, &HB6, &HB9, &HBB, &HBD, &HBF, &HC1, &HC3, &HC5, &HC7, &HC8, &HCA, _
         &HCB, &HCD, &HCE, &HCF, &HD1, &HD2, &HD3, &HD4, &HD5, &HD6, &HD8, &HD9, &HDA, &HDB, _
         &HDC, &HDC, &HDD, &HDE, &HDE, &HE0, &HE1, &HE2, &HE2, &HE3, &HE4, &HE5, &HE5, &HE6, &HE7, &HE7, _
         &HE8, &HE9, &HE9, &HEA, &HEB, &HEB, &HEC, &HEC, &HED, &HEE, &HEE, &HEF, &HEF, &HF0, &HF0, _
         &HF1, &HF1, &HF2, &HF2, &HF3, &HF3, &HF4, &HF4, &HF5, &HF5, &HF6, &HF6, &HF7, &HF7, _
         &HF8, &HF8, &HF8, &HF9, &HF9, &HFA, &HFA, &HFB, &HFB, &HFB, &HFC, &HFC, &HFD, &HFD, &HFD, _
         &HFE, &HFE} '0 - 254

    ''' <summary>
    ''' 34 entries (index 0 to 33), never decreasing, values 0 to 14.
    ''' </summary>
    Private FadeTime() As Integer = {0, 2, 4, 5, 6, 6, 7, 8, 8, 8, 9, _
              9, 9, 9, 10, 10, 10, 10, 10, 10, 11, 11, 11, 11, 11, _
              11, 11, 11, 12, 12, 12, 13, 13, 14}


    ''' <summary>
    ''' VB takes the upper bound here, so ADDLAMPVALUE - 1 = 255 gives 256 bytes, indexed 0 to 255.
    ''' </summary>
    Private IMemory(ADDLAMPVALUE - 1) As Byte
    Private StatusMemory(ADDLAMPVALUE - 1) As Byte
    Private XMemory(ADDLAMPVALUE - 1) As Byte
    ''' <summary>
    ''' Upper bound 32 gives 33 bytes, indexed 0 to 32.
    ''' </summary>
    Private TxBuffer(32) As Byte
    Private RxBuffer(ADDLAMPVALUE - 1) As Byte

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs even if components.Dispose throws, so the form's own cleanup is never skipped.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
