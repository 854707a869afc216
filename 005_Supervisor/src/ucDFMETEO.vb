' Draws one weather module on a supervisor map: a temperature bar, a luminance bubble and a
' wind-speed marker (the last two on log scales), a fourth input word whose low eight bits light
' eight indicators, and three optional outputs. The poller drives it through UpdateStatus and
' SetDiagnostic, which pick the channel by subtracting the base address from the received address,
' so Address must be set before data arrives. ShowLabels and HideLabels rebuild the layout for a
' zoom level, placing the scales from the address-label positions they compute first. Ticking the
' output box claims three entries of the shared Map table under ID 191. Editing an output label
' and pressing Enter encodes the value and sends it with SetOut, which holds the driver line lock
' while it transmits.
Imports Microsoft.VisualBasic.PowerPacks
Imports DXPDriver

Public Class ucDFMETEO
    ' Variabili locali di appoggio
    Private DFXXAddress As Byte = 1 ' Indirizzo del primo Ingresso
    'Costanti per l'animazione dell'ingresso Temperatura (Bar)
    Private Const T_MIN = -30.0#
    Private Const T_MAX = 50.0#
    ''' <summary>
    ''' A raw temperature word is tenths of a degree plus this offset, so 2730 reads 0.0 and 2980
    ''' reads 25.0.
    ''' </summary>
    Private Const OFF_SET As Integer = 2730
    ''' <summary>
    ''' Lowest raw temperature drawn: (2430 - 2730) / 10 = -30.0, with the bar empty.
    ''' </summary>
    Private Const VALFIELD_AT_ZEROBAR_T = 2430
    ''' <summary>
    ''' Highest raw temperature drawn: (3230 - 2730) / 10 = 50.0, with the bar full; the 800-count
    ''' span between the two limits is the divisor used for the bar height.
    ''' </summary>
    Private Const VALFIELD_AT_FSBAR_T = 3230
    'Costanti per l'animazione dell'ingresso Luminosità corretta
    Private Const LX_MIN As Integer = 0
    ''' <summary>
    ''' Luminance values above this are clamped before the bubble is sized; at 99000 the log ratio
    ''' ln(1 + 99) / ln(100) is exactly 1, so the bubble fills the scale width.
    ''' </summary>
    Private Const LX_MAX As Integer = 99000 '(uguale ad attuatori VBFRR)
    'Costanti per l'animazione dell'ingresso Velocità del Vento
    Private Const WS_MIN = 0.0#
    Private Const WS_MAX = 70.0#

    ' Proprietà

    ' I quattro ingressi e le quattro uscite 
    ' occupano un multiplo di tre indirizzi
    Public Property Address() As Byte
        Get
            Address = DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            ' Values above 252 are ignored so that the highest channel, Address + 3, still fits in
            ' a byte (252 + 3 = 255); the earlier address and labels stay unchanged.
            If Value > 252 Then Exit Property
            DFXXAddress = Value
            ' The four header labels show four consecutive addresses, e.g. base 12 gives 12, 13,
            ' 14 and 15.
            lblAdd1.Text = Format$(DFXXAddress)
            lblAdd2.Text = Format$(DFXXAddress + 1)
            lblAdd3.Text = Format$(DFXXAddress + 2)
            lblAdd4.Text = Format$(DFXXAddress + 3)
            'visualizzo sulla barra del form lo stato del modulo
            Me.AccessibleDescription = GetModuleNameFromID(Me.ID) & "-" & Format$(DFXXAddress)
        End Set

    End Property

    ' Controllo se l'Indirizzo è valido
    Public ReadOnly Property ValidAddress(ByVal a As Byte, _
                                          Optional ByVal t As Integer = 0) As Boolean
        Get
            ' With t = 0 the four input addresses base..base+3 are accepted; with t = 1 only the
            ' three output addresses base..base+2; any other t gives False.
            If t = 0 Then
                If (a >= DFXXAddress) And (a <= DFXXAddress + 3) Then
                    ValidAddress = True
                Else
                    ValidAddress = False
                End If
            ElseIf t = 1 Then
                If (a >= DFXXAddress) And (a <= DFXXAddress + 2) Then
                    ValidAddress = True
                Else
                    ValidAddress = False
                End If
            Else ' tipo di ricerca inesistente, non consoto
                ValidAddress = False
            End If


        End Get
    End Property

    ' Identificativo del modulo
    Public ReadOnly Property ID() As Byte
        Get
            ' Fixed type code of this module; it is also the owner mark written into
            ' Map(...).Out.ID when the outputs are enabled.
            ID = 191
        End Get
    End Property

    ' Posizione del modulo 
    Public Property Position() As Integer
        Get
            ' The position is only the horizontal offset inside the parent; Top is not touched.
            Position = Me.Left
        End Get
        Set(ByVal Value As Integer)
            Me.Left = Value
        End Set
    End Property

    ' Nome del modulo
    Public Property Label() As String
        Get
            Label = Me.lblName.Text
        End Get
        Set(ByVal Value As String)
            lblName.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Indexes 1 to 3 and 5 to 15 map to the description labels of the same number; index 4 and any
    ''' index outside 1 to 15 read as Nothing, and the setter ignores them.
    ''' </summary>
    Public Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1
                    Description = lblDesc1.Text
                Case 2
                    Description = lblDesc2.Text
                Case 3
                    Description = lblDesc3.Text
                Case 5
                    Description = lblDesc5.Text
                Case 6
                    Description = lblDesc6.Text
                Case 7
                    Description = lblDesc7.Text
                Case 8
                    Description = lblDesc8.Text
                Case 9
                    Description = lblDesc9.Text
                Case 10
                    Description = lblDesc10.Text
                Case 11
                    Description = lblDesc11.Text
                Case 12
                    Description = lblDesc12.Text
                Case 13
                    Description = lblDesc13.Text
                Case 14
                    Description = lblDesc14.Text
                Case 15
                    Description = lblDesc15.Text
                Case Else
                    Description = Nothing
            End Select

        End Get

        Set(ByVal Value As String)

            Select Case i
                Case 1
                    lblDesc1.Text = Value
                Case 2
                    lblDesc2.Text = Value
                Case 3
                    lblDesc3.Text = Value
                Case 5
                    lblDesc5.Text = Value
                Case 6
                    lblDesc6.Text = Value
                Case 7
                    lblDesc7.Text = Value
                Case 8
                    lblDesc8.Text = Value
                Case 9
                    lblDesc9.Text = Value
                Case 10
                    lblDesc10.Text = Value
                Case 11
                    lblDesc11.Text = Value
                Case 12
                    lblDesc12.Text = Value
                Case 13
                    lblDesc13.Text = Value
                Case 14
                    lblDesc14.Text = Value
                Case 15
                    lblDesc15.Text = Value
            End Select

        End Set
    End Property

    ''' <summary>
    ''' Upper bound of the Description index, for callers that loop over the descriptions.
    ''' </summary>
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            DescriptionNum = 15
        End Get
    End Property

    ''' <summary>
    ''' Only index 1 exists and maps to the output checkbox; every other index reads False and is
    ''' ignored when written.
    ''' </summary>
    Public Property Checked(ByVal i As Integer) As Boolean
        Get

            Checked = False

            Select Case i
                Case 1
                    Checked = chkOut.Checked
            End Select

        End Get

        Set(ByVal Value As Boolean)

            Select Case i
                Case 1
                    chkOut.Checked = Value
            End Select

        End Set
    End Property

    ' Metodi
    ' Ridimensiona il modulo
    Public Sub Shrink(ByVal s As SizeF)
        ' Scala tutti gli oggetti inclusi nella ShapeContainer
        Dim myShape As Shape
        ' Every shape in the container is scaled by the same factor.
        For Each myShape In ShapeContainer1.Shapes
            myShape.Scale(s)
        Next myShape
        ' Gli ingressi interni sono in scala con le scale
        shpIN3.Left = shpScale3.Left + 1
        ' The wind marker is kept one pixel inside each side of its scale and square, so it is
        ' recomputed after scaling rather than scaled on its own.
        shpIN3.Width = shpScale3.Width - 2
        shpIN3.Height = shpIN3.Width
    End Sub

    ' Visualizza le descrizioni
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)

        ' Ridimensiona la topografia del modulo

        shpFrame.Width = (2 ^ (DFXXZoom - 1)) * 4 * 120

        ' Each column is 120 units times 2^(zoom - 1): zoom 1 gives 120 and a 480-wide frame, zoom
        ' 2 gives 240 and 960.
        shpModule1.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule2.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule3.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule4.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule5.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule6.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule7.Width = (2 ^ (DFXXZoom - 1)) * 120

        ' Columns sit side by side from left to right; the output headers 5 to 7 reuse the left
        ' edges of input headers 1 to 3, so each output lies under its input.
        shpModule2.Left = shpModule1.Width
        shpModule3.Left = 2 * shpModule1.Width
        shpModule4.Left = 3 * shpModule1.Width
        shpModule5.Left = shpModule1.Left
        shpModule6.Left = shpModule2.Left
        shpModule7.Left = shpModule3.Left

        ' Visualizza le descrizioni
        lblAdd1.Width = shpModule1.Width - 2 * lblAdd1.Left
        ' Every address label keeps the same margin on both sides of its column, the margin being
        ' lblAdd1.Left.
        lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd3.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd4.Width = shpModule1.Width - 2 * lblAdd1.Left

        ' Each address label is one column width to the right of the previous one; the In and Out
        ' value labels of channels 2 and 3 follow them.
        lblAdd2.Left = shpModule1.Width + lblAdd1.Left
        lblAdd3.Left = shpModule1.Width + lblAdd2.Left
        lblAdd4.Left = shpModule1.Width + lblAdd3.Left
        lblIn2.Left = lblAdd2.Left
        lblOut2.Left = lblAdd2.Left
        lblIn3.Left = lblAdd3.Left
        lblOut3.Left = lblAdd3.Left

        ' The name spans all four columns, less its left margin on both sides.
        lblName.Width = 4 * shpModule1.Width - 2 * lblName.Left

        Dim myControl As Object
        For Each myControl In Me.Controls
            If TypeOf myControl Is Label Then
                ' Description labels are found by the "lblDesc" name prefix, so a label renamed
                ' without that prefix will no longer be shown or hidden.
                If LeftStr(CType(myControl, Label).Name, 7) = "lblDesc" Then
                    CType(myControl, Label).Visible = True
                End If
            End If
        Next myControl

        ' Posiziona ingressi scale e uscite
        ' Allineato alla scala Temperatura
        shpScale2.Left = lblAdd2.Left
        ' The luminance bubble is centred horizontally in its scale; integer division keeps the
        ' offset whole.
        shpIN2.Left = shpScale2.Left + (shpScale2.Width - shpIN2.Width) \ 2
        ' The wind scale is placed in column 3 at the same offset that shpIN1 has inside column 1.
        shpScale3.Left = lblAdd3.Left - lblAdd1.Left + shpIN1.Left
        shpIN3.Left = shpScale3.Left + 1
        shpIN3.Width = shpScale3.Width - 2
        shpIN3.Height = shpIN3.Width
        ' Allineato al primo neurone
        shpIN5.Left = lblAdd4.Left + shpBulb1.Left
        ' All eight bit indicators line up vertically at shpBulb1's offset inside column 4.
        shpIN6.Left = lblAdd4.Left + shpBulb1.Left
        shpIN7.Left = lblAdd4.Left + shpBulb1.Left
        shpIN8.Left = lblAdd4.Left + shpBulb1.Left
        shpIN9.Left = lblAdd4.Left + shpBulb1.Left
        shpIN10.Left = lblAdd4.Left + shpBulb1.Left
        shpIN11.Left = lblAdd4.Left + shpBulb1.Left
        shpIN12.Left = lblAdd4.Left + shpBulb1.Left

        ' The control width matches the four-column frame so nothing beyond it is drawn.
        Me.Width = (2 ^ (DFXXZoom - 1)) * 4 * 120

    End Sub

    ' Nasconde le descrizioni
    Public Sub HideLabels(ByVal DFXXZoom As Integer)

        ' Ridimensiona la topografia del modulo
        shpFrame.Width = (2 ^ (DFXXZoom - 1)) * 4 * 40

        ' Same layout as ShowLabels with 40-unit columns: zoom 1 gives a 160-wide module.
        shpModule1.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule2.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule3.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule4.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule5.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule6.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule7.Width = (2 ^ (DFXXZoom - 1)) * 40

        shpModule2.Left = shpModule1.Width
        shpModule3.Left = 2 * shpModule1.Width
        shpModule4.Left = 3 * shpModule1.Width
        shpModule5.Left = shpModule1.Left
        shpModule6.Left = shpModule2.Left
        shpModule7.Left = shpModule3.Left

        lblAdd1.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd3.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd4.Width = shpModule1.Width - 2 * lblAdd1.Left
        ' Positions are rebuilt in the same order as in ShowLabels because each address label
        ' depends on the one before it.
        lblAdd2.Left = shpModule1.Width + lblAdd1.Left
        lblAdd3.Left = shpModule1.Width + lblAdd2.Left
        lblAdd4.Left = shpModule1.Width + lblAdd3.Left
        lblIn2.Left = lblAdd2.Left
        lblOut2.Left = lblAdd2.Left
        lblIn3.Left = lblAdd3.Left
        lblOut3.Left = lblAdd3.Left


        lblName.Width = 4 * shpModule1.Width - 2 * lblName.Left


        Dim myControl As Object
        For Each myControl In Me.Controls
            If TypeOf myControl Is Label Then
                ' Hides every description label, including the output descriptions 13 to 15 that
                ' chkOut may have shown.
                If LeftStr(CType(myControl, Label).Name, 7) = "lblDesc" Then
                    CType(myControl, Label).Visible = False
                End If
            End If
        Next myControl


        ' Posiziona ingressi scale e uscite
        ' Allineato alla scala Temperatura
        shpScale2.Left = lblAdd2.Left
        ' The scales are repositioned from the new address-label positions just computed above.
        shpIN2.Left = shpScale2.Left + (shpScale2.Width - shpIN2.Width) \ 2
        shpScale3.Left = lblAdd3.Left - lblAdd1.Left + shpIN1.Left
        shpIN3.Left = shpScale3.Left + 1
        shpIN3.Width = shpScale3.Width - 2
        shpIN3.Height = shpIN3.Width
        ' Allineato al primo neurone
        shpIN5.Left = lblAdd4.Left + shpBulb1.Left
        shpIN6.Left = lblAdd4.Left + shpBulb1.Left
        shpIN7.Left = lblAdd4.Left + shpBulb1.Left
        shpIN8.Left = lblAdd4.Left + shpBulb1.Left
        shpIN9.Left = lblAdd4.Left + shpBulb1.Left
        shpIN10.Left = lblAdd4.Left + shpBulb1.Left
        shpIN11.Left = lblAdd4.Left + shpBulb1.Left
        shpIN12.Left = lblAdd4.Left + shpBulb1.Left

        ' The width shrinks with the narrower columns.
        Me.Width = (2 ^ (DFXXZoom - 1)) * 4 * 40

    End Sub


    ' Visualizza sullo schema lo stato del modulo
    ' (viene chiamata al poll del modulo)
    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        ' n is Long because the luminance reading, ten times up to 32767, does not fit a 16-bit
        ' range.
        Dim n As Long, v As Integer

        ' t selects the input words (0) or the output words; the offset from the base address then
        ' picks the channel, and offsets outside the cases are ignored.
        If t = 0 Then ' Tratto gli Ingressi
            Select Case (a - DFXXAddress)

                Case 0 ' Primo Ingresso: Temperatura
                    ' Bit 15 is a status flag, so only the low 15 bits carry the measurement.
                    v = s And 32767
                    ' A raw 0 and a raw 32767 are shown as fixed messages instead of a number and
                    ' drive the bar to empty and full respectively.
                    If v = 0 Then
                        lblIn1.Text = LMsg(2)
                        v = VALFIELD_AT_ZEROBAR_T
                    ElseIf v = 32767 Then
                        lblIn1.Text = LMsg(3)
                        v = VALFIELD_AT_FSBAR_T
                    Else
                        ' Other readings are clamped to the drawable range before display, so the
                        ' label never shows below -30.0 or above 50.0.
                        If v < VALFIELD_AT_ZEROBAR_T Then
                            v = VALFIELD_AT_ZEROBAR_T
                        ElseIf v > VALFIELD_AT_FSBAR_T Then
                            v = VALFIELD_AT_FSBAR_T
                        End If
                        lblIn1.Text = Format$((v - OFF_SET) / 10, "0.0")
                    End If
                    ' Bar height is the fraction of the 800-count span: raw 2980 gives 550 / 800 =
                    ' 0.6875 of the scale height, and the bar grows upward from the scale bottom.
                    shpIN1.Height = shpScale1.Height * ((v - VALFIELD_AT_ZEROBAR_T) / 800)
                    shpIN1.Top = shpScale1.Top + shpScale1.Height - shpIN1.Height
                    ' Bit 15 set turns the channel header green-lime, clear turns it white.
                    If (s And 32768) Then
                        lblAdd1.BackColor = System.Drawing.Color.Lime
                    Else
                        lblAdd1.BackColor = System.Drawing.Color.White
                    End If
                Case 1 ' Secondo Ingresso: Luminosità SAFE
                    ' fw è senza segno
                    n = 10 * (s And 32767)
                    lblIn2.Text = Format$(n)
                    ' Alcune eccezzioni risolte qua e non su firmware
                    ' troppo irrisorie....
                    If n > LX_MAX Then n = LX_MAX
                    ' Nota: Le cifre significative visualizzate possono
                    '       risultare alterate dall'arrotondamento
                    n = shpScale2.Width * ((Math.Log(1 + (n / 1000)) / Math.Log(100 - 0)))
                    ' Clearing bit 0 gives an even diameter, so the halving below centres the
                    ' bubble with no off-by-one.
                    shpIN2.Width = CInt(n) And 65534 ' Si pari
                    shpIN2.Height = shpIN2.Width
                    shpIN2.Top = shpScale2.Top + (shpScale2.Height - shpIN2.Height) \ 2
                    shpIN2.Left = shpScale2.Left + (shpScale2.Width - shpIN2.Width) \ 2
                    If (s And 32768) Then
                        lblAdd2.BackColor = System.Drawing.Color.Lime
                    Else
                        lblAdd2.BackColor = System.Drawing.Color.White
                    End If
                Case 2 ' Terzo Ingresso: Velocità Vento
                    ' Wind words are tenths: 250 is shown as 25.0.
                    v = s And 32767
                    lblIn3.Text = Format$(v / 10, "0.0")
                    ' 700 (70.0) is the top of the scale; larger readings show their real number
                    ' but draw at the top.
                    If v > 700 Then v = 700
                    ' Il numero significa formati nell'intervallo 0-70
                    v = (shpScale3.Height - shpIN3.Height - 2) _
                        * (1 - ((Math.Log(1 + ((99 * v) / 700)) / Math.Log(100))))
                    shpIN3.Top = shpScale3.Top + v
                    If (s And 32768) Then
                        lblAdd3.BackColor = System.Drawing.Color.Lime
                    Else
                        lblAdd3.BackColor = System.Drawing.Color.White
                    End If
                Case 3 ' Quarto Ingresso
                    ' Bits 0 to 7 drive the indicators shpIN5 to shpIN12 in order; a set bit is
                    ' red, a clear one lime.
                    If (s And 1) Then
                        shpIN5.FillGradientColor = System.Drawing.Color.Red
                    Else
                        shpIN5.FillGradientColor = System.Drawing.Color.Lime
                    End If
                    If (s And 2) Then
                        shpIN6.FillGradientColor = System.Drawing.Color.Red
                    Else
                        shpIN6.FillGradientColor = System.Drawing.Color.Lime
                    End If
                    If (s And 4) Then
                        shpIN7.FillGradientColor = System.Drawing.Color.Red
                    Else
                        shpIN7.FillGradientColor = System.Drawing.Color.Lime
                    End If
                    If (s And 8) Then
                        shpIN8.FillGradientColor = System.Drawing.Color.Red
                    Else
                        shpIN8.FillGradientColor = System.Drawing.Color.Lime
                    End If
                    If (s And 16) Then
                        shpIN9.FillGradientColor = System.Drawing.Color.Red
                    Else
                        shpIN9.FillGradientColor = System.Drawing.Color.Lime
                    End If
                    If (s And 32) Then
                        shpIN10.FillGradientColor = System.Drawing.Color.Red
                    Else
                        shpIN10.FillGradientColor = System.Drawing.Color.Lime
                    End If
                    If (s And 64) Then
                        shpIN11.FillGradientColor = System.Drawing.Color.Red
                    Else
                        shpIN11.FillGradientColor = System.Drawing.Color.Lime
                    End If
                    If (s And 128) Then
                        shpIN12.FillGradientColor = System.Drawing.Color.Red
                    Else
                        shpIN12.FillGradientColor = System.Drawing.Color.Lime
                    End If
                    ' Bit 14 takes precedence over bit 15 for the header colour: red if set,
                    ' otherwise lime for bit 15, otherwise white.
                    If (s And 16384) Then
                        lblAdd4.BackColor = System.Drawing.Color.Red
                    ElseIf (s And 32768) Then
                        lblAdd4.BackColor = System.Drawing.Color.Lime
                    Else
                        lblAdd4.BackColor = System.Drawing.Color.White
                    End If
            End Select
        Else ' Tratto le Uscite
            Select Case (a - DFXXAddress)
                Case 0 ' Latched
                    ' The first output is decoded like the temperature input, clamped to
                    ' -30.0..50.0, but with no special text for 0 or 32767.
                    v = (s And 32767)
                    If v < VALFIELD_AT_ZEROBAR_T Then
                        v = VALFIELD_AT_ZEROBAR_T
                    ElseIf v > VALFIELD_AT_FSBAR_T Then
                        v = VALFIELD_AT_FSBAR_T
                    End If
                    lblOut1.Text = Format$((v - OFF_SET) / 10, "0.0")
                Case 1 ' Costante
                    ' The second output counts in tens like the luminance input.
                    n = 10 * (s And 32767)
                    lblOut2.Text = Format$(n)
                Case 2 ' Latched
                    ' The third output is in tenths like the wind input.
                    v = (s And 32767)
                    lblOut3.Text = Format$(v / 10, "0.0")
            End Select
        End If
    End Sub

    ' Imposta i colori degli Header
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        ' Guasto incipiente

        If t = 0 Then   ' Tratto gli Ingressi
            ' A diagnostic level of 3 or more paints the channel header red, anything lower green;
            ' input offsets 0 to 3 map to headers 1 to 4.
            Select Case (a - DFXXAddress)
                Case 0
                    If d >= 3 Then
                        shpModule1.BackColor = System.Drawing.Color.Red
                        shpModule1.BorderColor = System.Drawing.Color.OrangeRed
                    Else
                        shpModule1.BackColor = System.Drawing.Color.Green
                        shpModule1.BorderColor = System.Drawing.Color.ForestGreen
                    End If
                Case 1
                    If d >= 3 Then
                        shpModule2.BackColor = System.Drawing.Color.Red
                        shpModule2.BorderColor = System.Drawing.Color.OrangeRed
                    Else
                        shpModule2.BackColor = System.Drawing.Color.Green
                        shpModule2.BorderColor = System.Drawing.Color.ForestGreen
                    End If
                Case 2
                    If d >= 3 Then
                        shpModule3.BackColor = System.Drawing.Color.Red
                        shpModule3.BorderColor = System.Drawing.Color.OrangeRed
                    Else
                        shpModule3.BackColor = System.Drawing.Color.Green
                        shpModule3.BorderColor = System.Drawing.Color.ForestGreen
                    End If
                Case 3
                    If d >= 3 Then
                        shpModule4.BackColor = System.Drawing.Color.Red
                        shpModule4.BorderColor = System.Drawing.Color.OrangeRed
                    Else
                        shpModule4.BackColor = System.Drawing.Color.Green
                        shpModule4.BorderColor = System.Drawing.Color.ForestGreen
                    End If
            End Select
        Else
            ' Output offsets 0 to 2 map to headers 5 to 7, directly under their inputs.
            Select Case (a - DFXXAddress)
                Case 0
                    If d >= 3 Then
                        shpModule5.BackColor = System.Drawing.Color.Red
                        shpModule5.BorderColor = System.Drawing.Color.OrangeRed
                    Else
                        shpModule5.BackColor = System.Drawing.Color.Green
                        shpModule5.BorderColor = System.Drawing.Color.ForestGreen
                    End If
                Case 1
                    If d >= 3 Then
                        shpModule6.BackColor = System.Drawing.Color.Red
                        shpModule6.BorderColor = System.Drawing.Color.OrangeRed
                    Else
                        shpModule6.BackColor = System.Drawing.Color.Green
                        shpModule6.BorderColor = System.Drawing.Color.ForestGreen
                    End If
                Case 2
                    If d >= 3 Then
                        shpModule7.BackColor = System.Drawing.Color.Red
                        shpModule7.BorderColor = System.Drawing.Color.OrangeRed
                    Else
                        shpModule7.BackColor = System.Drawing.Color.Green
                        shpModule7.BorderColor = System.Drawing.Color.ForestGreen
                    End If
            End Select
        End If

    End Sub

    ' Elimina il modulo
    Public Sub Delete()
        ' Nasconde il modulo visualizzato
        Me.Hide()

    End Sub


    ''' <summary>
    ''' Command byte sent to set one output.
    ''' </summary>
    Private Const CMD_SET_OUTPUT As Byte = &H10 'set output
    ''' <summary>
    ''' Added to the channel address, so with 0 the target is the address itself.
    ''' </summary>
    Private Const FIRST_OUTPUT_OFFSET As Byte = 0 'first output is the module address
    ''' <summary>
    ''' The supervisor's next poll index after an acknowledged set is this base plus the address.
    ''' </summary>
    Private Const OUTPUT_POLL_BASE As Integer = 255 'poll index of the outputs
    ''' <summary>
    ''' Sends one 16-bit value as high and low bytes to output address a.
    ''' </summary>
    Private Sub SetOut(ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte)
        ' CurrentOwner saves the line lock, which is set back to it afterwards.
        Dim CurrentOwner As IntPtr = clsDriver.Locked
        ' notificato se diventa disponibile un messaggio 
        ' non chiesto. Nota, forzare l'handle diventa owner
        ' Riservare la linea
        clsDriver.Locked = Me.Handle
        ' Invio del messaggio di set
        clsDriver.Transmit(CMD_SET_OUTPUT, FIRST_OUTPUT_OFFSET + a, dh, dl)
        ' In quecia fase io mastere devo aspettare l'ack. Quindi la linea
        ' non deve essere lasciata libera. Controllo se è disponibile
        ' l'ack. (Per il momento aspetto e basta)
        ' Ma se il messaggio non è di Ack???
        If clsDriver.DataAvailable Then
            ' Whatever is waiting is processed once, right after the transmit, and the ack flag is
            ' read from it.
            clsDriver.Process()
            ' On an ack the supervisor's poll index is moved to this output, so its new state is
            ' read without waiting for its normal turn.
            If clsDriver.Ack Then
                ' Se c'è l'ack il modulo che ha
                ' risposto è ancora un mio slave. Imposto il counter
                ' a 1 seguo gli aggiornamenti del modulo senza 
                ' aspettare il turno di interrogazione
                clsSupervisor.PollAddress = OUTPUT_POLL_BASE + a
            End If
        End If
        ' Rilascio la linea
        clsDriver.Locked = CurrentOwner
    End Sub

    ''' <summary>
    ''' Opens the shared inline editor over the double-clicked label; the name label and every
    ''' description and first address label use this handler.
    ''' </summary>
    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblName.DoubleClick, lblDesc9.DoubleClick, lblDesc8.DoubleClick, lblDesc7.DoubleClick, lblDesc6.DoubleClick, lblDesc5.DoubleClick, lblDesc3.DoubleClick, lblDesc2.DoubleClick, lblDesc15.DoubleClick, lblDesc14.DoubleClick, lblDesc13.DoubleClick, lblDesc12.DoubleClick, lblDesc11.DoubleClick, lblDesc10.DoubleClick, lblDesc1.DoubleClick, lblAdd1.DoubleClick
        Dim c As Control, myLbl As Label
        Dim myTxt As TextBox
        ' The TextBox used as editor is looked up among the parent's controls; every TextBox found
        ' there is handled the same way.
        For Each c In Me.Parent.Controls
            If TypeOf c Is TextBox Then
                myTxt = CType(c, TextBox)
                myLbl = CType(sender, Label)
                If myTxt.Visible Then
                    ' If the editor is still open on another label, its text is written back to
                    ' that label first, except when that label is an address label.
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then frmGroup.lblEdit.Text = myTxt.Text
                End If
                ' frmGroup is told which label is being edited and which module owns it, so the
                ' edit can be committed later.
                frmGroup.lblEdit = myLbl
                frmGroup.ChangeHandle = Me.Handle
                ' The editor is placed in the parent's coordinates, hence the control's own Top
                ' and Left are added to the label's.
                myTxt.Top = Me.Top + myLbl.Top
                myTxt.Left = Me.Left + myLbl.Left
                myTxt.Size = myLbl.Size
                myTxt.Text = myLbl.Text
                myTxt.Font = myLbl.Font
                myTxt.SelectAll()
                myTxt.Visible = True
                myTxt.Focus()
            End If
        Next c

    End Sub

    ' Copia, Elimina o forza Shift con un Mouse Down
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd1.MouseDown, lblAdd2.MouseDown, lblAdd3.MouseDown, lblAdd4.MouseDown, shpModule1.MouseDown, shpModule2.MouseDown, shpModule3.MouseDown, shpModule4.MouseDown, shpModule5.MouseDown, shpModule6.MouseDown, shpModule7.MouseDown

        ' The parent form is assumed to be a frmGroup; the cast fails otherwise.
        Dim myMainWindow As frmGroup = CType(Me.ParentForm, frmGroup)

        ' Only the left button counts; Ctrl takes precedence over Alt, and Alt over Shift.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                myMainWindow.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                myMainWindow.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                ' Shift-click opens the editor only from the first address label; the other
                ' headers ignore it.
                If sender Is lblAdd1 Then
                    lblDesc_DoubleClick(sender, e)
                End If
            End If
        End If
    End Sub

    'Quando il puntatore del mouse entra nella zona di una descrizione
    'allora leggo cosa c'è scritto e lo visualizzo
    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblName.MouseEnter, lblDesc9.MouseEnter, lblDesc8.MouseEnter, lblDesc7.MouseEnter, lblDesc6.MouseEnter, lblDesc5.MouseEnter, lblDesc3.MouseEnter, lblDesc2.MouseEnter, lblAdd3.MouseEnter, lblAdd1.MouseEnter, lblDesc15.MouseEnter, lblDesc14.MouseEnter, lblDesc13.MouseEnter, lblDesc12.MouseEnter, lblDesc11.MouseEnter, lblDesc10.MouseEnter, lblDesc1.MouseEnter, lblAdd4.MouseEnter, lblAdd2.MouseEnter
        ' The tooltip lives on the grandparent mdiMaps window, so this control must sit in a form
        ' inside it.
        Dim myMainWindow As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        ' For labels the tooltip is simply the label's own text, so truncated descriptions can be
        ' read in full.
        myMainWindow.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub

    'Per gli ingressi e uscite lo visualizzo da solo col Show
    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN8.MouseEnter, shpIN7.MouseEnter, shpIN6.MouseEnter, shpIN5.MouseEnter, shpIN12.MouseEnter, shpIN11.MouseEnter, shpIN10.MouseEnter, shpIN9.MouseEnter, shpIN3.MouseEnter, shpIN2.MouseEnter, shpScale2.MouseEnter, shpBulb1.MouseEnter
        Dim myMainWindow As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        Dim myIn As OvalShape = CType(sender, OvalShape)
        ' Shapes show their Tag for 1000 ms just right of the shape; the sender is cast to
        ' OvalShape.
        myMainWindow.tltSupervisor.Show(CStr(myIn.Tag), Me, myIn.Left + myIn.Width, myIn.Top, 1000)
    End Sub

    'Per le scale lo visualizzo da solo col Show
    Private Sub shpVIRT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpScale1.MouseEnter, shpScale3.MouseEnter, shpIN1.MouseEnter
        Dim myMainWindow As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        Dim myIn As RectangleShape = CType(sender, RectangleShape)
        ' Same as above for the rectangle shapes, the sender being cast to RectangleShape.
        myMainWindow.tltSupervisor.Show(CStr(myIn.Tag), Me, myIn.Left + myIn.Width, myIn.Top, 1000)
    End Sub


    Private Sub lblInOut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblIn1.MouseEnter, lblIn2.MouseEnter, lblIn3.MouseEnter, lblOut1.MouseEnter, lblOut2.MouseEnter, lblOut3.MouseEnter
        'lo stesso di lblDesc_MouseEnter, ma a noi serve conoscere la Tag... che ha lblDesc?
        Dim myMainWindow As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        Dim myIn As Label = CType(sender, Label)
        ' Value labels show their Tag rather than their text.
        myMainWindow.tltSupervisor.Show(CStr(myIn.Tag), Me, myIn.Left + myIn.Width, myIn.Top, 1000)
    End Sub

    Private Sub chkOut_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOut.CheckedChanged
        ' The parent form is read here to know whether descriptions are currently visible.
        Dim myMainWindow As frmGroup = CType(Me.ParentForm, frmGroup)

        'Se le uscite sono attive iun group
        'allora il controllo è seanto/visibile sullo schermo
        If chkOut.Checked Then
            'Se non sono stati selezionati 3 indirizzi consecutivi
            'nemmeno vado avanti
            If (Map(DFXXAddress).Out.ID <> 0 And Map(DFXXAddress).Out.ID <> ID) Or _
               (Map(DFXXAddress + 1).Out.ID <> 0 And Map(DFXXAddress + 1).Out.ID <> ID) Or _
               (Map(DFXXAddress + 2).Out.ID <> 0 And Map(DFXXAddress + 2).Out.ID <> ID) Then
                ' If any of the three Map entries is owned by another module, the box is unchecked
                ' and nothing is claimed; unchecking re-enters this handler, whose else branch
                ' exits on the same check, so the other owner's entries are left alone.
                chkOut.Checked = False
                Exit Sub
            End If
            'Visualizzazione uscite
            lblOut1.Visible = True
            ' Output value labels and headers are shown only while the outputs are enabled.
            lblOut2.Visible = True
            lblOut3.Visible = True
            'Se visibili etichette, visualizzo descrizione uscite
            If myMainWindow.LabelVisible Then
                ' Output descriptions 13 to 15 follow the parent's label visibility.
                lblDesc13.Visible = True
                lblDesc14.Visible = True
                lblDesc15.Visible = True
            End If
            shpModule5.Visible = True
            shpModule6.Visible = True
            shpModule7.Visible = True
            'Aaggiorno la mappa
            Map(DFXXAddress + 0).Out.ID = ID
            ' The three output addresses are claimed under this module's ID.
            Map(DFXXAddress + 1).Out.ID = ID
            Map(DFXXAddress + 2).Out.ID = ID
        Else
            If (Map(DFXXAddress).Out.ID <> 0 And Map(DFXXAddress).Out.ID <> ID) Or _
               (Map(DFXXAddress + 1).Out.ID <> 0 And Map(DFXXAddress + 1).Out.ID <> ID) Or _
               (Map(DFXXAddress + 2).Out.ID <> 0 And Map(DFXXAddress + 2).Out.ID <> ID) Then Exit Sub
            'Elimino l'animazione (spegni led e blocco scale)
            lblOut1.Visible = False
            ' Disabling hides the output labels, descriptions and headers.
            lblOut2.Visible = False
            lblOut3.Visible = False
            lblDesc13.Visible = False
            lblDesc14.Visible = False
            lblDesc15.Visible = False
            shpModule5.Visible = False
            shpModule6.Visible = False
            shpModule7.Visible = False
            'Aggiorno la mappa
            ' azzero il bit del guasto e l'id dell'uscita
            Map(DFXXAddress + 0).Out.ID = 0
            ' Releasing the addresses writes 0, the value the conflict check treats as free.
            Map(DFXXAddress + 1).Out.ID = 0
            Map(DFXXAddress + 2).Out.ID = 0
        End If
        'Aggiorno i guasti
        Map(DFXXAddress).Out.Fail = 0
        ' Fail is cleared on both paths, and the headers are repainted through SetDiagnostic with
        ' 0, which is below 3 and so always paints them green.
        Map(DFXXAddress + 1).Out.Fail = 0
        Map(DFXXAddress + 2).Out.Fail = 0
        SetDiagnostic(Map(DFXXAddress).Out.Fail, DFXXAddress, 1)
        SetDiagnostic(Map(DFXXAddress + 1).Out.Fail, DFXXAddress + 1, 1)
        SetDiagnostic(Map(DFXXAddress + 2).Out.Fail, DFXXAddress + 2, 1)

    End Sub

    'Se clicco sull'uscita
    Private Sub lblOut_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOut1.DoubleClick, lblOut2.DoubleClick, lblOut3.DoubleClick
        ' Opens the txtOut editor over the double-clicked output label, in this control's
        ' coordinates.
        Dim myLbl As New Label
        myLbl = CType(sender, Label)
        txtOut.Top = myLbl.Top
        txtOut.Left = myLbl.Left
        txtOut.Size = myLbl.Size
        txtOut.Text = myLbl.Text
        txtOut.Font = myLbl.Font
        ' The label's AccessibleDescription is carried to the editor and read on Enter as the
        ' output number 1, 2 or 3.
        txtOut.AccessibleDescription = myLbl.AccessibleDescription ' Ospita l'uscita da cui ha chiamato
        txtOut.SelectAll()
        txtOut.BringToFront()
        txtOut.Visible = True
        txtOut.Focus()

    End Sub

    Private Sub txtOut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOut.KeyPress
        ' outVal is the 16-bit word to send; myOut is the output number parsed from
        ' AccessibleDescription.
        Dim outVal As Integer, myOut As Double
        ' comodo tutto su myOut, è un double preciso al bit. NONO Per il momento
        If InputDigit(Asc(e.KeyChar)) Then
            ' Ok digit
        ElseIf e.KeyChar = "." Then
            ' .= OK
        ElseIf e.KeyChar = "," Then
            ' gestisco la virgola come il punto.
        Else
            ' Keys other than digits, point and comma end up here and are swallowed by e.Handled;
            ' only Escape and Enter act.
            If Asc(e.KeyChar) = 27 Then
                ' Escape = annulla
                txtOut.Visible = False
            ElseIf Asc(e.KeyChar) = 13 Then
                ' Typed values above 65535 are replaced in the text by 65535 before encoding.
                If Int(CPoint(txtOut.Text)) > 65535 Then
                    txtOut.Text = CStr(65535)
                End If
                myOut = Val(txtOut.AccessibleDescription)
                If myOut = 1 Then
                    ' Output 1 is encoded like the temperature: 21.5 gives 215 + 2730 = 2945, sent
                    ' as high byte 11 and low byte 129.
                    outVal = CInt(10 * CPoint(txtOut.Text)) + OFF_SET
                    If outVal > 65535 Then outVal = 65535
                    ' Invio il messaggio
                    SetOut(DFXXAddress + 0, CInt(outVal \ 256), CInt(outVal And 255))
                ElseIf myOut = 2 Then
                    ' Output 2 is sent in tens: 15000 gives 1500, high byte 5 and low byte 220.
                    outVal = CPoint(txtOut.Text) / 10
                    ' Invio il messaggio 
                    SetOut(DFXXAddress + 1, CInt(outVal \ 256), CInt(outVal And 255))
                ElseIf myOut = 3 Then
                    ' Output 3 is sent in tenths: 12.5 gives 125, high byte 0 and low byte 125.
                    outVal = 10 * CPoint(txtOut.Text)
                    If outVal > 65535 Then outVal = 65535
                    ' Invio il messaggio
                    SetOut(DFXXAddress + 2, CInt(outVal \ 256), CInt(outVal And 255))
                End If
                ' The editor closes after sending; the label itself is not changed here and shows
                ' the new value only when the poller reports it.
                txtOut.Visible = False
            End If
            ' Tutti gli altri tasti non sono processati
            e.Handled = True
        End If
    End Sub

    Private Sub txtOut_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOut.LostFocus
        ' Leaving the editor closes it without sending, which discards the typed value.
        txtOut.Visible = False
    End Sub
End Class
