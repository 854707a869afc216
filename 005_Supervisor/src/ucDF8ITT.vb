' Draws one mixed digital and temperature module on the supervisor map and keeps its shapes and
' labels in step with bus data. Address fixes the base bus address, and UpdateStatus and
' SetDiagnostic turn each incoming address into an offset from it. With t = 0 the offset selects
' the digital/temperature block, and any other t selects the output block, matching the ranges
' ValidAddress accepts. ShowLabels and HideLabels rebuild the layout for a zoom level, wide with
' descriptions or narrow without. Output values typed into txtOut and clicks on virtual points are
' encoded and sent through SetOut, which borrows the shared clsDriver lock while it transmits.
Imports Microsoft.VisualBasic.PowerPacks
Imports DXPDriver
''' <summary>
''' Modulo di Input/Output Digitali a 8 Ingressi/uscite Digitali e 4 Ingressi/Uscite di Temperatura
''' </summary>
Public Class ucDF8ITT
    ''' <summary>
    ''' Base bus address of the module. The Address setter keeps it at 251 or below, so base + 4,
    ''' the highest output address used, still fits in a byte.
    ''' </summary>
    Private DFXXAddress As Byte = 1

    Const T_MIN As Double = -20 '°C
    Const T_MAX As Double = 49 '°C
    ''' <summary>
    ''' Raw readings carry temperature as tenths of a degree plus OFF_SET. The two field limits
    ''' decode to the T_MIN and T_MAX values: (2530 - 2730) / 10 = -20.0 and (3220 - 2730) / 10 =
    ''' 49.0.
    ''' </summary>
    Const OFF_SET As Integer = 2730
    Const VALFIELD_AT_ZEROBAR_T As Integer = 2530
    Const VALFIELD_AT_FSBAR_T As Integer = 3220

#Region "Proprietà del Progetto"

    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal value As Byte)
            ' Values above 251 are dropped without error and the old address stays. This keeps
            ' base + 4 within a byte.
            If value > 251 Then Exit Property
            DFXXAddress = value
            lblAdd1.Text = Format(DFXXAddress)
            lblAdd2.Text = Format(DFXXAddress + 1)
            ' The first label covers the two digital/temperature addresses, lblAdd2 the
            ' temperature word, and lblAdd3 the range of the four output addresses. For example,
            ' base 10 shows "10", "11" and "11-14".
            lblAdd3.Text = Format(DFXXAddress + 1) & "-" & Format(DFXXAddress + 4)
            ' The accessible description joins the module name looked up from the fixed ID with
            ' the base address.
            AccessibleDescription = modCommon.GetModuleNameFromID(ID) & "-" & Format(DFXXAddress)
        End Set
    End Property

    ''' <summary>
    ''' Default property that tells whether a bus address belongs to this module. With t = 0 it
    ''' accepts base and base + 1, with t = 1 it accepts base to base + 4, and any other t gives
    ''' False. For example, with base 10 and t = 1, addresses 10 to 14 pass and 15 fails.
    ''' </summary>
    Default ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If t = 0 Then
                If CUInt(a) >= CUInt(DFXXAddress) And a <= DFXXAddress + 1 Then
                    Return True
                Else
                    Return False
                End If
            ElseIf t = 1 Then
                If CUInt(a) >= CUInt(DFXXAddress) And a <= DFXXAddress + 4 Then
                    Return True
                Else
                    Return False
                End If
            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property ID() As Byte
        Get
            Return &HC5
        End Get
    End Property

    Public Property Position() As Integer
        Get
            Return MyBase.Left
        End Get
        Set(ByVal value As Integer)
            MyBase.Left = value
        End Set
    End Property

    Public Property Label() As String
        Get
            Return lblName.Text
        End Get
        Set(ByVal value As String)
            lblName.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the description label text by index. Indexes 1 to 15 and 17 to 21 have labels.
    ''' Index 16 and any other value read back as Nothing and are ignored on set.
    ''' </summary>
    Public Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1 : Return lblDesc1.Text
                Case 2 : Return lblDesc2.Text
                Case 3 : Return lblDesc3.Text
                Case 4 : Return lblDesc4.Text
                Case 5 : Return lblDesc5.Text
                Case 6 : Return lblDesc6.Text
                Case 7 : Return lblDesc7.Text
                Case 8 : Return lblDesc8.Text
                Case 9 : Return lblDesc9.Text
                Case 10 : Return lblDesc10.Text
                Case 11 : Return lblDesc11.Text
                Case 12 : Return lblDesc12.Text
                Case 13 : Return lblDesc13.Text
                Case 14 : Return lblDesc14.Text
                Case 15 : Return lblDesc15.Text
                Case 17 : Return lblDesc17.Text
                Case 18 : Return lblDesc18.Text
                Case 19 : Return lblDesc19.Text
                Case 20 : Return lblDesc20.Text
                Case 21 : Return lblDesc21.Text
            End Select
            Return Nothing
        End Get
        Set(ByVal value As String)
            Select Case i
                Case 1 : lblDesc1.Text = value
                Case 2 : lblDesc2.Text = value
                Case 3 : lblDesc3.Text = value
                Case 4 : lblDesc4.Text = value
                Case 5 : lblDesc5.Text = value
                Case 6 : lblDesc6.Text = value
                Case 7 : lblDesc7.Text = value
                Case 8 : lblDesc8.Text = value
                Case 9 : lblDesc9.Text = value
                Case 10 : lblDesc10.Text = value
                Case 11 : lblDesc11.Text = value
                Case 12 : lblDesc12.Text = value
                Case 13 : lblDesc13.Text = value
                Case 14 : lblDesc14.Text = value
                Case 15 : lblDesc15.Text = value
                Case 17 : lblDesc17.Text = value
                Case 18 : lblDesc18.Text = value
                Case 19 : lblDesc19.Text = value
                Case 20 : lblDesc20.Text = value
                Case 21 : lblDesc21.Text = value
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Upper index for Description. Callers iterating 1 to this value meet the gap at 16.
    ''' </summary>
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 21
        End Get
    End Property

#End Region

#Region "Metodi del Progetto"

    Public Sub Shrink(ByVal s As SizeF)
        Dim c As Shape
        ' Scales every shape in the shape container. Labels and other controls are left at their
        ' size.
        For Each c In ShapeContainer1.Shapes
            c.Scale(s)
        Next
    End Sub

    ''' <summary>
    ''' Lays out the wide view with descriptions visible. Each of the four columns is 120 × 2^(zoom
    ''' - 1) wide, so zoom 1 gives 120 per column and 480 in all, and zoom 2 gives 240 and 960.
    ''' HideLabels repeats the same steps with 40 in place of 120, so layout changes must be made in
    ''' both.
    ''' </summary>
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 4 * 120
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule3.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule4.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule5.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule6.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule7.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule8.Width = 2 ^ (DFXXZoom - 1) * 120

        shpModule2.Left = shpModule1.Width
        shpModule3.Left = 2 * shpModule1.Width
        shpModule4.Left = 3 * shpModule1.Width
        ' Modules 4 to 8 share the fourth column, one per output address, so only their colours
        ' set by SetDiagnostic tell them apart.
        shpModule5.Left = 3 * shpModule1.Width
        shpModule6.Left = 3 * shpModule1.Width
        shpModule7.Left = 3 * shpModule1.Width
        shpModule8.Left = 3 * shpModule1.Width

        ' lblAdd1.Left serves as the margin on both sides. lblAdd1 spans the first two columns,
        ' lblAdd2 the third and lblAdd3 the fourth. lblAdd2.Left must be set before lblAdd3.Left,
        ' which is computed from it.
        lblAdd1.Width = 2 * shpModule1.Width - (2 * lblAdd1.Left)
        lblAdd2.Width = shpModule1.Width - (2 * lblAdd1.Left)
        lblAdd3.Width = shpModule1.Width - (2 * lblAdd1.Left)
        lblAdd2.Left = 2 * shpModule1.Width + lblAdd1.Left
        lblAdd3.Left = shpModule1.Width + lblAdd2.Left
        lblIn1.Left = lblAdd2.Left
        lblOut1.Left = lblAdd3.Left
        lblOut2.Left = lblAdd3.Left
        lblOut3.Left = lblAdd3.Left
        lblOut4.Left = lblAdd3.Left
        lblName.Width = 4 * shpModule1.Width - (2 * lblName.Left)

        ' Description labels are found by their "lblDesc" name prefix, so a renamed label would no
        ' longer be shown or hidden here.
        For Each o As Object In Me.Controls
            If TypeOf o Is Label Then
                If modCommon.LeftStr(CType(o, Label).Name, 7) = "lblDesc" Then CType(o, Label).Visible = True
            End If
        Next

        ' Virtual points 9 to 15 sit one column to the right of the first input column, aligned
        ' with shpIN1.
        shpVIRT9.Left = shpModule1.Width + shpIN1.Left
        shpVIRT10.Left = shpModule1.Width + shpIN1.Left
        shpVIRT11.Left = shpModule1.Width + shpIN1.Left
        shpVIRT12.Left = shpModule1.Width + shpIN1.Left
        shpVIRT13.Left = shpModule1.Width + shpIN1.Left
        shpVIRT14.Left = shpModule1.Width + shpIN1.Left
        shpVIRT15.Left = shpModule1.Width + shpIN1.Left

        ' The thermometer scale and its bar are placed 12 zoom units into the third column and the
        ' bulb 8 units, so they scale with the zoom like the columns.
        shpScale17.Left = lblAdd2.Left + CInt((2 ^ (DFXXZoom - 1)) * 12)
        shpIN17.Left = shpScale17.Left
        shpBulb17.Left = lblAdd2.Left + CInt((2 ^ (DFXXZoom - 1)) * 8)

        Me.Width = 2 ^ (DFXXZoom - 1) * 4 * 120
    End Sub

    ''' <summary>
    ''' Narrow layout without description labels, computed exactly as in ShowLabels but with 40
    ''' units per column. Zoom 1 gives a 160-wide control.
    ''' </summary>
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 4 * 40
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule3.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule4.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule5.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule6.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule7.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule8.Width = 2 ^ (DFXXZoom - 1) * 40

        shpModule2.Left = shpModule1.Width
        shpModule3.Left = 2 * shpModule1.Width
        shpModule4.Left = 3 * shpModule1.Width
        shpModule5.Left = 3 * shpModule1.Width
        shpModule6.Left = 3 * shpModule1.Width
        shpModule7.Left = 3 * shpModule1.Width
        shpModule8.Left = 3 * shpModule1.Width

        lblAdd1.Width = 2 * shpModule1.Width - (2 * lblAdd1.Left)
        lblAdd2.Width = shpModule1.Width - (2 * lblAdd1.Left)
        lblAdd3.Width = shpModule1.Width - (2 * lblAdd1.Left)
        lblAdd2.Left = 2 * shpModule1.Width + lblAdd1.Left
        lblAdd3.Left = shpModule1.Width + lblAdd2.Left
        lblIn1.Left = lblAdd2.Left
        lblOut1.Left = lblAdd3.Left
        lblOut2.Left = lblAdd3.Left
        lblOut3.Left = lblAdd3.Left
        lblOut4.Left = lblAdd3.Left
        lblName.Width = 4 * shpModule1.Width - (2 * lblName.Left)

        For Each o As Object In Me.Controls
            If TypeOf o Is Label Then
                If modCommon.LeftStr(CType(o, Label).Name, 7) = "lblDesc" Then CType(o, Label).Visible = False
            End If
        Next

        shpVIRT9.Left = shpModule1.Width + shpIN1.Left
        shpVIRT10.Left = shpModule1.Width + shpIN1.Left
        shpVIRT11.Left = shpModule1.Width + shpIN1.Left
        shpVIRT12.Left = shpModule1.Width + shpIN1.Left
        shpVIRT13.Left = shpModule1.Width + shpIN1.Left
        shpVIRT14.Left = shpModule1.Width + shpIN1.Left
        shpVIRT15.Left = shpModule1.Width + shpIN1.Left

        shpScale17.Left = lblAdd2.Left + CInt((2 ^ (DFXXZoom - 1)) * 12)
        shpIN17.Left = shpScale17.Left
        shpBulb17.Left = lblAdd2.Left + CInt((2 ^ (DFXXZoom - 1)) * 8)

        Me.Width = 2 ^ (DFXXZoom - 1) * 4 * 40
    End Sub

    ''' <summary>
    ''' Applies a raw 16-bit word s read from bus address a. The offset a - base picks the target:
    ''' with t = 0, offset 0 is the digital bit field and offset 1 is the temperature; with any
    ''' other t, offsets 1 to 4 are the four output values. Offsets outside these cases change
    ''' nothing.
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)
        Dim v As Integer
        If t = 0 Then
            Select Case CByte(a - DFXXAddress)
                Case 0 ' indirizzo dell'ingresso/uscita 1-8
                    ' Bits 0 to 14 map one each to the fifteen point shapes, red when set and lime
                    ' when clear. For example, s = 5 turns shpIN1 and shpVIRT3 red and the others
                    ' lime.
                    If ((s And 1) <> 0) Then shpIN1.FillGradientColor = Color.Red Else shpIN1.FillGradientColor = Color.Lime
                    If ((s And 2) <> 0) Then shpIN2.FillGradientColor = Color.Red Else shpIN2.FillGradientColor = Color.Lime
                    If ((s And 4) <> 0) Then shpVIRT3.FillGradientColor = Color.Red Else shpVIRT3.FillGradientColor = Color.Lime
                    If ((s And 8) <> 0) Then shpVIRT4.FillGradientColor = Color.Red Else shpVIRT4.FillGradientColor = Color.Lime
                    If ((s And 16) <> 0) Then shpVIRT5.FillGradientColor = Color.Red Else shpVIRT5.FillGradientColor = Color.Lime
                    If ((s And 32) <> 0) Then shpVIRT6.FillGradientColor = Color.Red Else shpVIRT6.FillGradientColor = Color.Lime
                    If ((s And 64) <> 0) Then shpVIRT7.FillGradientColor = Color.Red Else shpVIRT7.FillGradientColor = Color.Lime
                    If ((s And 128) <> 0) Then shpIN8.FillGradientColor = Color.Red Else shpIN8.FillGradientColor = Color.Lime
                    If ((s And 256) <> 0) Then shpVIRT9.FillGradientColor = Color.Red Else shpVIRT9.FillGradientColor = Color.Lime
                    If ((s And 512) <> 0) Then shpVIRT10.FillGradientColor = Color.Red Else shpVIRT10.FillGradientColor = Color.Lime
                    If ((s And 1024) <> 0) Then shpVIRT11.FillGradientColor = Color.Red Else shpVIRT11.FillGradientColor = Color.Lime
                    If ((s And 2048) <> 0) Then shpVIRT12.FillGradientColor = Color.Red Else shpVIRT12.FillGradientColor = Color.Lime
                    If ((s And 4096) <> 0) Then shpVIRT13.FillGradientColor = Color.Red Else shpVIRT13.FillGradientColor = Color.Lime
                    If ((s And 8192) <> 0) Then shpVIRT14.FillGradientColor = Color.Red Else shpVIRT14.FillGradientColor = Color.Lime
                    If ((s And 16384) <> 0) Then shpVIRT15.FillGradientColor = Color.Red Else shpVIRT15.FillGradientColor = Color.Lime
                    ' Bit 15 is shown separately as the background of the address label rather
                    ' than as a point.
                    If ((s And 32768) <> 0) Then lblAdd1.BackColor = Color.Lime Else lblAdd1.BackColor = Color.White
                Case 1 'indirizzo dell'ingresso 9-12
                    ' Bit 15 is masked off so it does not count as temperature. For example, s =
                    ' &H8BA4 gives v = 2980 and a lime lblAdd2.
                    v = s And &H7FFF 'low 15-bit
                    ' Readings at or below the low field limit show the first language message,
                    ' and those at or above the high limit show the second. v is clamped in both
                    ' cases, so the bar stays inside its scale.
                    If v <= VALFIELD_AT_ZEROBAR_T Then
                        lblIn1.Text = modLanguage.LMsg(2)
                        v = VALFIELD_AT_ZEROBAR_T
                    ElseIf v >= VALFIELD_AT_FSBAR_T Then
                        lblIn1.Text = modLanguage.LMsg(3)
                        v = VALFIELD_AT_FSBAR_T
                    Else
                        If v < VALFIELD_AT_ZEROBAR_T Then
                            v = VALFIELD_AT_ZEROBAR_T
                        ElseIf v > VALFIELD_AT_FSBAR_T Then
                            v = VALFIELD_AT_FSBAR_T
                        End If
                        ' In range, the text is (v - 2730) / 10 with one decimal. For example, v =
                        ' 2980 shows 25.0.
                        lblIn1.Text = Format(CDbl(v - OFF_SET) / 10, "0.0")
                    End If

                    ' The bar height is the fraction of the 2530 to 3220 span covered by v. For
                    ' example, v = 2980 gives 450 / 690 ≈ 0.65 of the scale height. The top is
                    ' then moved down, so the bar grows up from the scale bottom.
                    shpIN17.Height = shpScale17.Height * ((v - VALFIELD_AT_ZEROBAR_T) / (VALFIELD_AT_FSBAR_T - VALFIELD_AT_ZEROBAR_T))
                    shpIN17.Top = shpScale17.Top + shpScale17.Height - shpIN17.Height

                    If ((s And 32768) <> 0) Then lblAdd2.BackColor = Color.Lime Else lblAdd2.BackColor = Color.White
            End Select
        Else ' indirizzo delle uscite
            ' Output words use the same encoding as the temperature but without clamping. For
            ' example, raw 2930 shows 20.0 and raw 2500 shows -23.0.
            v = s And &H7FFF 'low 15-bit
            v = v - OFF_SET
            Select Case CByte(a - DFXXAddress)
                ' Offset 0 of the output range carries no value to display and is deliberately
                ' ignored.
                Case 0
                Case 1 'uscita 1
                    lblOut1.Text = Format(CDbl(v) / 10, "0.0")
                Case 2 'uscita 2
                    lblOut2.Text = Format(CDbl(v) / 10, "0.0")
                Case 3 'uscita 3
                    lblOut3.Text = Format(CDbl(v) / 10, "0.0")
                Case 4 'uscita 4
                    lblOut4.Text = Format(CDbl(v) / 10, "0.0")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Colours a module block from diagnostic byte d: 3 or more shows red with an orange-red
    ''' border, and lower values show green. The offset a - base and t select the block. With t = 0,
    ''' offset 0 is shpModule1 and offset 1 is shpModule3; otherwise offsets 0 to 4 are shpModule2
    ''' and shpModule5 to shpModule8.
    ''' </summary>
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        If t = 0 Then
            Select Case CByte(a - DFXXAddress)
                Case 0 ' indirizzo dell'ingresso/uscite 1-8
                    If d >= &H3 Then
                        shpModule1.BackColor = Color.Red
                        shpModule1.BorderColor = Color.OrangeRed
                    Else
                        shpModule1.BackColor = Color.Green
                        shpModule1.BorderColor = Color.ForestGreen
                    End If
                Case 1 ' indirizzo dell'ingresso/uscite 9-12
                    If d >= &H3 Then
                        shpModule3.BackColor = Color.Red
                        shpModule3.BorderColor = Color.OrangeRed
                    Else
                        shpModule3.BackColor = Color.Green
                        shpModule3.BorderColor = Color.ForestGreen
                    End If
            End Select
        Else 'indirizzo della uscite
            Select Case CByte(a - DFXXAddress)
                Case 0 'uscita 1
                    If d >= &H3 Then
                        shpModule2.BackColor = Color.Red
                        shpModule2.BorderColor = Color.OrangeRed
                    Else
                        shpModule2.BackColor = Color.Green
                        shpModule2.BorderColor = Color.ForestGreen
                    End If
                Case 1 'uscita 2
                    If d >= &H3 Then
                        shpModule5.BackColor = Color.Red
                        shpModule5.BorderColor = Color.OrangeRed
                    Else
                        shpModule5.BackColor = Color.Green
                        shpModule5.BorderColor = Color.ForestGreen
                    End If
                Case 2 'uscita 3
                    If d >= &H3 Then
                        shpModule6.BackColor = Color.Red
                        shpModule6.BorderColor = Color.OrangeRed
                    Else
                        shpModule6.BackColor = Color.Green
                        shpModule6.BorderColor = Color.ForestGreen
                    End If
                Case 3 'uscita 4
                    If d >= &H3 Then
                        shpModule7.BackColor = Color.Red
                        shpModule7.BorderColor = Color.OrangeRed
                    Else
                        shpModule7.BackColor = Color.Green
                        shpModule7.BorderColor = Color.ForestGreen
                    End If
                Case 4 'selection BulB ON/OFF
                    If d >= &H3 Then
                        shpModule8.BackColor = Color.Red
                        shpModule8.BorderColor = Color.OrangeRed
                    Else
                        shpModule8.BackColor = Color.Green
                        shpModule8.BorderColor = Color.ForestGreen
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Only hides the control. It stays in its parent and keeps its handlers.
    ''' </summary>
    Public Sub Delete()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Sends command c with data bytes dh and dl to bus address a. clsDriver.Locked is switched to
    ''' this control's handle for the exchange and restored afterwards, so whichever lock a caller
    ''' held is given back. When a reply is available and acknowledged, PollAddress is set to 255 +
    ''' a, for example 267 for address 12.
    ''' </summary>
    Private Sub SetOut(ByVal c As Byte, ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte)
        Dim prev_lock As IntPtr = clsDriver.Locked
        clsDriver.Locked = Me.Handle
        clsDriver.Transmit(c, a, dh, dl)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack Then
                clsSupervisor.PollAddress = 255 + a
            End If
        End If
        clsDriver.Locked = prev_lock
    End Sub

#End Region

#Region "Funzioni di Gestione Eventi"

    ''' <summary>
    ''' Opens the shared in-place editor over the clicked label. Any TextBox on the parent already
    ''' visible has its text committed to the label frmGroup is editing, unless that label's name
    ''' starts with "lblAdd". The box is then moved over the new label in parent coordinates by
    ''' adding this control's Top and Left. frmGroup records the label and this handle, presumably
    ''' to receive the edit later.
    ''' </summary>
    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc1.DoubleClick, lblDesc2.DoubleClick, lblDesc3.DoubleClick, lblDesc4.DoubleClick, lblDesc5.DoubleClick, lblDesc6.DoubleClick, lblDesc7.DoubleClick, lblDesc8.DoubleClick, lblDesc9.DoubleClick, lblDesc10.DoubleClick, lblDesc11.DoubleClick, lblDesc12.DoubleClick, lblDesc13.DoubleClick, lblDesc14.DoubleClick, lblDesc15.DoubleClick, lblName.DoubleClick, lblAdd1.DoubleClick, lblDesc17.DoubleClick, lblDesc18.DoubleClick, lblDesc19.DoubleClick, lblDesc20.DoubleClick, lblDesc21.DoubleClick
        Dim o As Object
        Dim lbl As Label
        For Each o In Parent.Controls
            If TypeOf o Is TextBox Then
                Dim txt As TextBox = CType(o, TextBox)
                lbl = CType(sender, Label)
                If txt.Visible Then
                    If Not LeftStr(frmGroup.lblEdit.Name, 6) = "lblAdd" Then frmGroup.lblEdit.Text = txt.Text
                End If
                frmGroup.lblEdit = lbl
                frmGroup.ChangeHandle = Me.Handle
                txt.Top = Me.Top + lbl.Top
                txt.Left = Me.Left + lbl.Left
                txt.Size = lbl.Size
                txt.Text = lbl.Text
                txt.Font = lbl.Font
                txt.SelectAll()
                txt.Visible = True
                txt.Focus()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Handles left-button clicks only. Control copies the module and Alt deletes it; these are
    ''' checked in that order, so Ctrl+Alt copies. Shift on lblAdd1 opens the label editor as a
    ''' double-click would.
    ''' </summary>
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd1.MouseDown, lblAdd2.MouseDown, lblAdd3.MouseDown, shpModule1.MouseDown, shpModule2.MouseDown, shpModule3.MouseDown, shpModule4.MouseDown, shpModule5.MouseDown, shpModule6.MouseDown, shpModule7.MouseDown, shpModule8.MouseDown
        Dim f As frmGroup = CType(Me.ParentForm, frmGroup)
        If e.Button = MouseButtons.Left Then
            If (ModifierKeys And Keys.Control) = Keys.Control Then
                f.CopyModule(Me.Handle)
                Exit Sub
            End If
            If (ModifierKeys And Keys.Alt) = Keys.Alt Then
                f.DeleteModule(Me.Handle)
                Exit Sub
            End If
            If (ModifierKeys And Keys.Shift) = Keys.Shift Then
                If sender Is lblAdd1 Then lblDesc_DoubleClick(sender, e)
            End If
        End If
    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc1.MouseEnter, lblDesc2.MouseEnter, lblDesc3.MouseEnter, lblDesc4.MouseEnter, lblDesc5.MouseEnter, lblDesc6.MouseEnter, lblDesc7.MouseEnter, lblDesc8.MouseEnter, lblDesc9.MouseEnter, lblDesc10.MouseEnter, lblDesc11.MouseEnter, lblDesc12.MouseEnter, lblDesc13.MouseEnter, lblDesc14.MouseEnter, lblDesc15.MouseEnter, lblName.MouseEnter, lblAdd1.MouseEnter, lblAdd2.MouseEnter, lblDesc17.MouseEnter, lblDesc18.MouseEnter, lblDesc19.MouseEnter, lblDesc20.MouseEnter, lblDesc21.MouseEnter, lblAdd3.MouseEnter
        Dim lbl As Label = CType(sender, Label)
        ' The tooltip lives on the form two levels up, which must be an mdiMaps, or the CType cast
        ' throws.
        Dim f As Form = Me.ParentForm.ParentForm
        CType(f, mdiMaps).tltSupervisor.SetToolTip(lbl, lbl.Text)
    End Sub

    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpIN2.MouseEnter, shpIN8.MouseEnter, shpBulb17.MouseEnter
        Dim shp As OvalShape = CType(sender, OvalShape)
        Dim f As Form = Me.ParentForm.ParentForm
        ' Shows the shape's Tag as a tooltip just right of the shape for one second.
        CType(f, mdiMaps).tltSupervisor.Show(shp.Tag, Me, shp.Left + shp.Width, shp.Top, 1000)
    End Sub

    Private Sub shpVIRT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpVIRT3.MouseEnter, shpVIRT4.MouseEnter, shpVIRT5.MouseEnter, shpVIRT6.MouseEnter, shpVIRT7.MouseEnter, shpVIRT9.MouseEnter, shpVIRT10.MouseEnter, shpVIRT11.MouseEnter, shpVIRT12.MouseEnter, shpVIRT13.MouseEnter, shpVIRT14.MouseEnter, shpVIRT15.MouseEnter, shpScale17.MouseEnter, shpIN17.MouseEnter
        Dim shp As RectangleShape = CType(sender, RectangleShape)
        Dim f As Form = Me.ParentForm.ParentForm
        CType(f, mdiMaps).tltSupervisor.Show(shp.Tag, Me, shp.Left + shp.Width, shp.Top, 1000)
    End Sub

    Private Sub lblInOut_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles lblIn1.MouseEnter, lblOut1.MouseEnter, lblOut2.MouseEnter, lblOut3.MouseEnter, lblOut4.MouseEnter
        Dim lbl As Label = CType(sender, Label)
        Dim f As Form = Me.ParentForm.ParentForm
        CType(f, mdiMaps).tltSupervisor.Show(lbl.Tag, Me, lbl.Left + lbl.Width, lbl.Top, 1000)
    End Sub

    ''' <summary>
    ''' Opens txtOut over the double-clicked output label. Its AccessibleDescription is copied
    ''' along, because txtOut_KeyPress reads the output offset from it when sending.
    ''' </summary>
    Private Sub lblOut_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lblOut1.DoubleClick, lblOut2.DoubleClick, lblOut3.DoubleClick, lblOut4.DoubleClick
        Dim lbl As New Label
        lbl = CType(sender, Label)
        txtOut.Top = lbl.Top
        txtOut.Left = lbl.Left
        txtOut.Size = lbl.Size
        txtOut.Text = lbl.Text
        txtOut.Font = lbl.Font
        txtOut.AccessibleDescription = lbl.AccessibleDescription
        txtOut.SelectAll()
        txtOut.Visible = True
        txtOut.Focus()
    End Sub

    Private Sub txtOut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOut.KeyPress
        Dim j As Integer
        ' Digits, ".", "," and "-" are left unhandled so they reach the box. Every other key is
        ' swallowed, with Esc cancelling and Enter sending.
        If modCommon.InputDigit(Asc(e.KeyChar)) Then
            ' I Don't do anything for Digit
        Else
            If e.KeyChar = "." Then Exit Sub
            If e.KeyChar = "," Then Exit Sub
            If e.KeyChar = "-" Then Exit Sub
            If Asc(e.KeyChar) = 27 Then
                txtOut.Visible = False
            ElseIf Asc(e.KeyChar) = 13 Then
                ' Enter encodes the value the same way UpdateStatus decodes it: tenths plus
                ' OFF_SET, clamped to 0 to 65535. For example, 20.0 gives 200 + 2730 = 2930, sent
                ' as high byte 11 and low byte 114 with command 16 to base + the label's offset.
                If Int(modCommon.CPoint(txtOut.Text)) > &HFFFF Then txtOut.Text = &HFFFF
                j = modCommon.CPoint(txtOut.Text) * 10 + OFF_SET
                If j > &HFFFF Then j = &HFFFF
                If j < 0 Then j = 0
                SetOut(16, DFXXAddress + Val(txtOut.AccessibleDescription), CByte(j \ 256), CByte(j And &HFF))
                txtOut.Visible = False
            End If
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Losing focus hides the editor without sending, so only Enter writes a value.
    ''' </summary>
    Private Sub txtOut_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtOut.LostFocus
        txtOut.Visible = False
    End Sub

    ''' <summary>
    ''' The shape's AccessibleDescription holds its 1-based point number, and a is its 0-based bit
    ''' index. Points 1 to 8 use command 18 with mask 2^a, and higher points use command 19 with
    ''' mask 2^(a - 8). For example, point 10 gives a = 9, command 19 and mask 2.
    ''' </summary>
    Private Sub shpVIRT_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpVIRT3.MouseDown, shpVIRT4.MouseDown, shpVIRT5.MouseDown, shpVIRT6.MouseDown, shpVIRT7.MouseDown, shpVIRT9.MouseDown, shpVIRT10.MouseDown, shpVIRT11.MouseDown, shpVIRT12.MouseDown, shpVIRT13.MouseDown, shpVIRT14.MouseDown, shpVIRT15.MouseDown
        Dim a As Byte = Val(CType(sender, Shape).AccessibleDescription) - 1
        If e.Button = MouseButtons.Left Then
            If a < 8 Then
                ' A left click sends the mask as both data bytes.
                SetOut(18, DFXXAddress, CByte(2 ^ a), CByte(2 ^ a)) ' indirizzi delle uscite digitali selezionate ON
            Else
                SetOut(19, DFXXAddress, CByte(2 ^ (a - 8)), CByte(2 ^ (a - 8))) 'indirizzo delle uscite digitali selezionate OFF
            End If
        ElseIf e.Button = MouseButtons.Right Then
            If a < 8 Then
                ' A right click sends the mask with a zero low byte, since Nothing converts to 0
                ' for a Byte.
                SetOut(18, DFXXAddress, CByte(2 ^ a), Nothing)
            Else
                SetOut(19, DFXXAddress, CByte(2 ^ (a - 8)), Nothing)
            End If
        End If
    End Sub

#End Region

End Class
