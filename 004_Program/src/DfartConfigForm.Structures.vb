' Declares the record layouts the configuration form uses for command mappings, macros, flash
' words and command text. It also handles two editing events. When an address or point box loses
' focus, its number is clamped into range. For the macro fields, the new position is then
' validated with CheckDouble before it is stored in the current macro entry. Accepted edits clear
' Compiled and Saved. Typing a name copies the text into the current macro's Name bytes.
Option Strict Off
Option Explicit On

Partial Public Class DfartConfigForm
    Inherits System.Windows.Forms.Form

    ' Costanti ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

    ' Strutture ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Structure t_MAP
        Dim Address As Byte
        Dim Point As Byte
        Dim Flag As Byte
        Dim Controller As Byte
        Dim CmdNumber As Short
        Dim CmdCls As Short
        Dim Dummy() As Byte
    End Structure

    Structure t_MACRO
        Dim Name() As Byte
        Dim Address As Byte
        Dim Point As Byte
        Dim Flag As Byte
        Dim Length As Byte
        Dim Ptr As Short
        Dim Dummy() As Byte
        Dim Cmd() As Short
        Dim Cls() As Short
    End Structure

    Structure t_FLASH
        Dim Indirizzo As Short
        Dim Word As Short
    End Structure

    Structure t_COMMAND
        Dim CmdON As String
        Dim StrON As String
        Dim PtrON As Short
        Dim CmdOFF As String
        Dim StrOFF As String
        Dim PtrOFF As Short
        Dim PtrOffset As Short
        Dim Macrable As Boolean
        Dim DFTouchable As Boolean
    End Structure

    Structure t_MATRIX
        Dim Comando As String
        Dim Stringa As String
    End Structure

    ' Variabili private +++++++++++++++++++++++++++++++++++++++++++++++++++++++

    Private Sub txtBoxes_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMacAdd.LostFocus, txtMacPoint.LostFocus, txtCmdAdd.LostFocus, txtCmdPoint.LostFocus, txtAdd.LostFocus
        Dim txtBox As System.Windows.Forms.TextBox
        Dim LimitMax As Short
        Dim Value As Integer
        Dim MacPoint As Integer

        txtBox = sender

        ' Addresses are capped at MAXCMD and points at 16; the lower bound is 1 in both cases.
        Select Case txtBox.Name
            Case "txtCmdAdd", "txtMacAdd", "txtAdd"
                LimitMax = MAXCMD
            Case "txtCmdPoint", "txtMacPoint"
                LimitMax = 16
        End Select

        ' Val reads only the leading number, so "abc" gives 0, which is raised to 1, and "20" in a
        ' point box is cut to 16.
        Value = Val(txtBox.Text)
        If Value < 1 Then Value = 1
        If Value > LimitMax Then Value = LimitMax
        txtBox.Text = Format(Value)

        Select Case txtBox.Name
            Case "txtMacAdd", "txtMacPoint"
                ' With an empty macro list the CheckDouble test is skipped.
                If (lstMacro.Items.Count > 0) Then
                    Value = CInt(Val(txtMacAdd.Text))
                    MacPoint = CInt(Val(txtMacPoint.Text))
                    ' The flag passed is 0 when the ON edge is selected and 1 otherwise. On
                    ' rejection the stored address and point are restored and the sub exits before
                    ' the Compiled and Saved flags are touched.
                    If Not CheckDouble(CByte(Value), CByte(MacPoint), CByte(IIf(optEdgeON.Checked, 0, 1)), False, True) Then
                        txtMacAdd.Text = Format(Macro(MacroNum).Address)
                        txtMacPoint.Text = Format(Macro(MacroNum).Point)
                        Exit Sub
                    End If
                End If
                Macro(MacroNum).Address = CByte(Value)
                Macro(MacroNum).Point = CByte(MacPoint)
        End Select

        Compiled = False
        Saved = False
    End Sub

    Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        ' Nothing is copied while the current macro's Name array is Nothing.
        If Macro(MacroNum).Name Is Nothing = False Then
            With txtName
                Call StringToByteArray(.Text, Macro(MacroNum).Name)
            End With
        End If
    End Sub

End Class
