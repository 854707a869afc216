' Holds the form's constructor, its disposal logic and, as fields, two fixed integer lookup tables
' plus four byte buffers, so every method of this partial class shares the same tables and
' buffers.
Partial Public Class DaliConfigForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' VB bounds are inclusive, so this holds 100 entries indexed 0 to 99, rising without ever
    ''' falling from 85 to &amp;HFE.
    ''' </summary>
    Dim Rescale As Int32() = New Int32(99) {85, 111, &H7E, &H88, &H90, &H97, &H9D, &HA1, &HA6, &HAA, &HAD, &HB0, &HB3, &HB6, &HB9, &HBB, &HBD, _
                                            &HBF, &HC1, &HC3, &HC5, &HC7, &HC8, &HCA, &HCB, &HCD, &HCE, &HCF, &HD1, &HD2, &HD3, &HD4, &HD5, _
                                            &HD6, &HD8, &HD9, &HDA, &HDB, &HDC, &HDC, &HDD, &HDE, &HDE, &HE0, &HE1, &HE2, &HE2, &HE3, &HE4, _
                                            &HE5, &HE5, &HE6, &HE7, &HE7, &HE8, &HE9, &HE9, &HEA, &HEB, &HEB, &HEC, &HEC, &HED, &HEE, &HEE, _
                                            &HEF, &HEF, &HF0, &HF0, &HF1, &HF1, &HF2, &HF2, &HF3, &HF3, &HF4, &HF4, &HF5, &HF5, &HF6, &HF6, _
                                            &HF7, &HF7, &HF8, &HF8, &HF8, &HF9, &HF9, &HFA, &HFA, &HFB, &HFB, &HFB, &HFC, &HFC, &HFD, &HFD, _
                                            &HFD, &HFE, &HFE}
    ''' <summary>
    ''' Holds 34 entries indexed 0 to 33, rising without ever falling from 0 to 14.
    ''' </summary>
    Dim FadeTime As Int32() = New Int32(33) {0, 2, 4, 5, 6, 6, 7, 8, 8, 8, 9, 9, 9, 9, 10, 10, 10, 10, 10, 10, 11, 11, 11, 11, 11, 11, 11, 11, 12, 12, 12, 13, 13, 14}
    ''' <summary>
    ''' An upper bound of &amp;HFF gives 256 bytes, indexed 0 to 255.
    ''' </summary>
    Dim IMemory(&HFF) As Byte
    Dim StatusMemory(&HFF) As Byte
    ''' <summary>
    ''' Holds 33 bytes, indexed 0 to &amp;H20.
    ''' </summary>
    Dim TxBuffer(&H20) As Byte
    Dim RxBuffer(&HFF) As Byte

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
            ' Placed in Finally so the base form is still disposed even if disposing the component
            ' list throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

End Class
