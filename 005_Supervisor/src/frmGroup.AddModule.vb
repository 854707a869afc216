' AddModule turns a module type code and bus address into a matching user control, places it at
' the right-hand end of the strip in pnlGroup, and registers it in DFXX. It shares form state with
' the rest of frmGroup: DFXXNum counts the filled DFXX slots, NextPosition is the left edge of the
' next control, and DFXXZoom and LabelVisible set how each new control is scaled and labelled. On
' success it also updates the scrollbar range, the panel width and the Modified flag.
Partial Public Class frmGroup
  Inherits System.Windows.Forms.Form

#Region "Declarations"
  ''' <summary>
  ''' When NextPosition passes this width, a message is shown, but the module is still added.
  ''' </summary>
  Private Const MAXWIDTH As Integer = 32767
#End Region

#Region "Public Sub"
  ''' <summary>
  ''' Exits without any message when DFXX is full, when the type code is unknown, or when the
  ''' address is too high for that type. The address limits differ by type: for 159, any address
  ''' above 251 is rejected.
  ''' </summary>
  Public Sub AddModule(ByVal a As Byte, ByVal ID As Byte)
    Dim Index As Integer
    Dim NewModule As Object
    ' Checked before any control is created, so a full array leaves the panel unchanged.
    If DFXXNum >= UBound(DFXX) Then Exit Sub
    Select Case ID
      Case 1 : NewModule = New ucTest
      Case 65 'DF4I
        NewModule = New ucDF4I
      Case 145 'DF8I
        If a > 254 Then Exit Sub
        NewModule = New ucDF8I
      Case 161 'WRX
        NewModule = New ucDFWRX
      Case 24 : NewModule = New ucDFTA 'TA1000
      Case 56 : NewModule = New ucDFTGLASS 'TGLASS
      Case 40 : NewModule = New ucDFTE 'TE1000
      Case 136 'AI
        If a > 254 Then Exit Sub
        NewModule = New ucDFAI
      Case 152 'AM2
        If a > 254 Then Exit Sub
        NewModule = New ucDFAM2
      Case 248 : NewModule = New ucDFLUX 'LUX display
      Case 58 'DF8RITA
        NewModule = New ucDF8RITA
      Case 213 'DF8ITA
        NewModule = New ucDF8ITA
      Case 25 : NewModule = New ucDFLS 'LS100 - LS250 - LS500
      Case 195 'DFDALI64I
        ' Accepts the module only if the map entry one address lower reports the same type code,
        ' written here in hex.
        If modPublic.Map(a - 1).Inp.ID <> &HC3 Then Exit Sub
        NewModule = New ucDFDALI64I
      Case 85 'GSM
        If a > 252 Then Exit Sub
        NewModule = New ucDFGSM
      Case 21 'IR
        If a > 252 Then Exit Sub
        NewModule = New ucDFIR
      Case 147 : NewModule = New ucDFDMX 'DMX 0-512 - 0-4096
      Case 163 : NewModule = New ucDFDALI 'Dali
      Case 179 : NewModule = New ucDFDALI64 'Dali64
      Case 63 : NewModule = New ucDFCL
      Case 159 'MODBUS
        If a > 251 Then Exit Sub
        NewModule = New ucDFCT
      Case 138 'MODBUS CLIENT
        If a > 254 Then Exit Sub
        NewModule = New ucDFMBC
      Case 106 'IGLASS-CT
        If a > 249 Then Exit Sub
        NewModule = New ucDFIGLASSCT
      Case 42 'DF8RITT
        If a > 251 Then Exit Sub
        NewModule = New ucDF8RITT
      Case 197 'DF8ITT
        If a > 251 Then Exit Sub
        NewModule = New ucDF8ITT
      Case 89 'TZ
        If a > 252 Then Exit Sub
        NewModule = New ucDFTZ
      Case 149 'DFBR88
        ' Only addresses 1, 5, 9 and so on pass: for a=5, (5-1) Mod 4 = 0, while a=6 gives 1. With
        ' the next check, 249 is the highest accepted address.
        If (a - 1) Mod 4 <> 0 Then Exit Sub
        If a > 252 Then Exit Sub
        NewModule = New ucBRIDGE88
      Case 232 'RHT FC
        If a > 252 Then Exit Sub
        NewModule = New ucDFRHT
      Case 191 'METEO FC
        If a > 252 Then Exit Sub
        NewModule = New ucDFMETEO
      Case 165 'GSM3 FC
        If a > 252 Then Exit Sub
        NewModule = New ucDFGSM3
      Case 113 : NewModule = New ucDFCK3
      Case 15
        NewModule = New ucDFCK
      Case 95 : NewModule = New ucDFCC 'Camera
      Case 131 'AR Direct
        If a > 254 Then Exit Sub
        NewModule = New ucDFART
      Case 121 : NewModule = New ucDFANAI 'Analog input
      Case 137 : NewModule = New ucDFANAO 'Analog output
      Case 229, 245 : NewModule = New ucDFANAM 'Analog Mixt, Multidrive
      Case 185 'CC2
        If a > 246 Then Exit Sub
        NewModule = New ucDFCC2
      Case 181 : NewModule = New ucDF8IT 'DF8IT
      Case 34  'DF2R
        NewModule = New ucDF2R
      Case 66
        NewModule = New ucDF4R
      Case 82
        NewModule = New ucDF4RP
      Case 36
        NewModule = New ucDFTP
      Case 52 : NewModule = New ucDFTR 'TR
      Case 19 : NewModule = New ucDFDM 'DM16
      Case 99 : NewModule = New ucDFDIM 'DIM16
      Case 35 : NewModule = New ucDFDT 'DT500
      Case 51 : NewModule = New ucDFDI 'DI300
      Case 67 : NewModule = New ucDFDI2 'DI500
      Case 83 : NewModule = New ucDFDI2B 'DI500B
      Case 243 : NewModule = New ucDFDV 'DV16
      Case 227 'DF4DV
        If a > 252 Then Exit Sub
        NewModule = New ucDF4DV
      Case 127 : NewModule = New ucDFCP 'Controle presence
      Case 16, 48 : NewModule = New ucDFIX16 'IX16
      Case 32, 64 : NewModule = New ucDFOX16 'OX16
      Case 143 : NewModule = New ucDFPRO
      Case 69 'DF4IV
        If (a - 1) Mod 4 <> 0 Then Exit Sub
        If a > 252 Then Exit Sub
        NewModule = New ucDF4IV
      Case 133 'DF8IL
        If (a - 1) Mod 4 <> 0 Then Exit Sub
        If a > 252 Then Exit Sub
        NewModule = New ucDF8IL
      Case 68
        NewModule = New ucDFTPI
      Case 130
        NewModule = New ucDF4RPI
      Case 117
        NewModule = New ucDF4IL
      Case 57, 217
        NewModule = New ucDFIGLASS
      Case 10
        NewModule = New ucDF8RIT
      Case 26
        NewModule = New ucDF8RITS
      Case 74
        NewModule = New ucDF4RI
      Case 90
        NewModule = New ucDF4RIS
      Case Else
        Exit Sub
    End Select
    With NewModule
      .Parent = pnlGroup
      .Address = a
      ' Zero or negative levels halve the control 1-DFXXZoom times, so -1 gives two halvings
      ' (quarter size). Levels of 2 or more double it DFXXZoom-1 times, and 1 leaves it unchanged.
      If DFXXZoom < 1 Then
        For Index = 0 To DFXXZoom Step -1
          Zoom(NewModule, 0.5)
        Next
      Else
        For Index = 2 To DFXXZoom
          Zoom(NewModule, 2)
        Next
      End If
      If LabelVisible = False Then .HideLabels(DFXXZoom)
      ' Controls are laid out left to right. NextPosition moves by this control's width after
      ' Show, so the next one starts at its right edge.
      .Position = NextPosition
      .Show()
      NextPosition += .Width
      If NextPosition > MAXWIDTH Then MsgBox(LMsg(81) & Format(a) & vbNewLine & LMsg(82), MsgBoxStyle.Information Or MsgBoxStyle.SystemModal, "BDTools")
    End With
    ' The Init calls take the slot index before DFXXNum is incremented, so they must come first.
    DFXX(DFXXNum) = NewModule
    InitID(DFXXNum, ID)
    InitStatusAndDiagnostic(DFXX(DFXXNum), a, ID)
    InitDescription(DFXX(DFXXNum), a, ID)
    DFXXNum += 1
    ' The scrollbar range runs from the first to the last filled slot.
    scrGroup.Maximum = DFXXNum - 1
    ' The panel is widened to cover every placed control, even past MAXWIDTH.
    pnlGroup.Width = NextPosition
    Modified = True
  End Sub
#End Region

End Class
