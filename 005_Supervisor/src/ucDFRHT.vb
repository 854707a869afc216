' Displays one four-address sensor module: three analog readings with level bars, two digital
' lamps, and two writable outputs that can be claimed or released. UpdateStatus and SetDiagnostic
' receive a raw register value or fault level, an address and a type flag (0 for inputs, anything
' else for outputs), and the address minus the module base picks the column to redraw. Edits go
' the other way: double-clicking an output value opens txtOut, and Return encodes the typed number
' and sends it through SetOut. Checking chkOut claims both output addresses in the shared Map
' table under this module's ID and shows the output columns, and unchecking releases them.
' ShowLabels and HideLabels lay out all shapes and labels for a zoom level, wide with descriptions
' or narrow without.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.PowerPacks
Imports DXPDriver.clsDriver
Imports Supervisor.clsSupervisor
Public Class ucDFRHT
    ' Interfaccia relativa al sensore DFRHT
    '
    ' Registri scrivibili:
    '	0: Uscita 1 (soglia)
    '	1: Uscita 2 (sicurezza)
    ' Registri a sola lettura:
    '	0: Umidita'
    '	1: Temperatura di stato solido
    '	2: Punto di rugiada
    '	3: Ingressi digitali

    Private DFXXAddress As Byte = 1 ' Indirizzo del modulo
    ''' <summary>
    ''' Humidity is clamped to this value before the bar is sized, so the bar is full at 100 while
    ''' the label still shows the raw number.
    ''' </summary>
    Private Const RH_MAX As Integer = 100  ' Fondoscala Umidita'
    Private Const T_MIN As Double = -10    ' Temperatura inizio scala
    Private Const T_MAX As Double = 41.1   ' Temperatura fondoscala TP
    ''' <summary>
    ''' Temperatures travel as tenths of a degree plus this offset of 2730: display is (raw - 2730)
    ''' / 10, and writes reverse it as value * 10 + 2730.
    ''' </summary>
    Private Const OFF_SET As Integer = 273 * 10     ' Off Set dello 0 K
    ''' <summary>
    ''' With T_MIN at -10 this is 2730 - 100 = 2630, the raw value drawn as an empty bar.
    ''' </summary>
    Private Const VALFIELD_AT_ZEROBAR_T As Integer = CInt(OFF_SET + 10 * T_MIN) ' Valore campo misura a inizio scala
    ''' <summary>
    ''' With T_MAX at 41.1 this is 2730 + 411 = 3141; the span from 2630 is 511, the divisor used
    ''' for the temperature bars in UpdateStatus.
    ''' </summary>
    Private Const VALFIELD_AT_FSBAR_T As Integer = CInt(OFF_SET + 10 * T_MAX) ' Valore campo misura fondo scala

    ''' <summary>
    ''' The module spans four consecutive addresses starting here. Setting it relabels all four
    ''' address cells and rebuilds AccessibleDescription from the module name and base address.
    ''' </summary>
    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal value As Byte)
            ' Values above 252 are ignored so the last address, base + 3, still fits in a Byte
            ' (252 + 3 = 255).
            If value > 252 Then Exit Property
            DFXXAddress = value
            lblAdd1.Text = Format(DFXXAddress)
            lblAdd2.Text = Format(DFXXAddress + 1)
            lblAdd3.Text = Format(DFXXAddress + 2)
            lblAdd4.Text = Format(DFXXAddress + 3)
            Me.AccessibleDescription = GetModuleNameFromID(Me.ID) & "-" & Format(DFXXAddress)
        End Set
    End Property

    ''' <summary>
    ''' Default indexer telling whether address a belongs to this module: type 0 (inputs) accepts
    ''' base to base + 3, type 1 (outputs) accepts base and base + 1, and any other type gives
    ''' False. E.g. with base 10, input 13 is True and output 12 is False.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If t = 0 Then
                Return a >= DFXXAddress And a <= DFXXAddress + 3
            ElseIf t = 1 Then
                Return a >= DFXXAddress And a <= DFXXAddress + 1
            Else
                Return False
            End If
        End Get
    End Property
    ''' <summary>
    ''' Fixed module type code, written into Map as the output owner and passed to
    ''' GetModuleNameFromID.
    ''' </summary>
    Public ReadOnly Property ID() As Byte
        Get
            Return &HE8
        End Get
    End Property
    Public Property Position() As Integer
        Get
            Return Me.Left
        End Get
        Set(ByVal value As Integer)
            Me.Left = value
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
    ''' Only indices 1, 2, 3, 5, 6, 13 and 14 map to a description label; any other index reads as
    ''' Nothing, and writes to it are ignored.
    ''' </summary>
    Public Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1
                    Return lblDesc1.Text
                Case 2
                    Return lblDesc2.Text
                Case 3
                    Return lblDesc3.Text
                Case 5
                    Return lblDesc5.Text
                Case 6
                    Return lblDesc6.Text
                Case 13
                    Return lblDesc13.Text
                Case 14
                    Return lblDesc14.Text
                Case Else
                    Return Nothing
            End Select
        End Get
        Set(ByVal value As String)
            Select Case i
                Case 1
                    lblDesc1.Text = value
                Case 2
                    lblDesc2.Text = value
                Case 3
                    lblDesc3.Text = value
                Case 5
                    lblDesc5.Text = value
                Case 6
                    lblDesc6.Text = value
                Case 13
                    lblDesc13.Text = value
                Case 14
                    lblDesc14.Text = value
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Highest index that Description accepts, not a count of labels, since only seven indices are
    ''' mapped.
    ''' </summary>
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 14
        End Get
    End Property


    ''' <summary>
    ''' Only index 1 maps to chkOut; other indices read as False, and writes to them are ignored.
    ''' Setting index 1 raises chkOut_CheckedChanged, which claims or releases the output addresses.
    ''' </summary>
    Public Property Checked(ByVal i As Integer) As Boolean
        Get
            Select Case i
                Case 1
                    Return chkOut.Checked
            End Select
        End Get
        Set(ByVal value As Boolean)
            Select Case i
                Case 1
                    chkOut.Checked = value
            End Select
        End Set
    End Property

    Private Const CMD_SET_OUTPUT As Byte = &H10 'set output
    ''' <summary>
    ''' Sends one set-output command for address a with the value split into high byte dh and low
    ''' byte dl. Locked holds this control's handle during the exchange and is cleared to 0
    ''' afterwards. Process and Ack run only when DataAvailable reports a reply, and PollAddress is
    ''' set from a only when Ack accepts it.
    ''' </summary>
    Private Sub SetOut(ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte)

        Locked = Me.Handle : Transmit(CMD_SET_OUTPUT, a, dh, dl)
        If DataAvailable Then
            Process()
            ' Verifichiamo la consistenza del messaggio
            If Ack() Then PollAddress = &HFF + a
        End If
        Locked = 0&
    End Sub
    ''' <summary>
    ''' Scales every shape in ShapeContainer1 by s; labels and the control itself are not resized
    ''' here.
    ''' </summary>
    Public Sub Shrink(ByVal s As SizeF)
        ' Questa routine viene usata per ridimensionare gli shape inclusi nel modulo
        Dim sh As Shape
        For Each sh In ShapeContainer1.Shapes
            sh.Scale(s)
        Next
    End Sub
    ''' <summary>
    ''' Wide layout: each of the four columns is 2^(zoom - 1) * 120 wide, so zoom 1 gives 120 and
    ''' zoom 2 gives 240 per column with a 960-wide frame; description labels are made visible.
    ''' </summary>
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)

        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 4 * 120
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule3.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule4.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule5.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule6.Width = 2 ^ (DFXXZoom - 1) * 120

        shpModule2.Left = shpModule1.Width
        shpModule3.Left = 2 * shpModule1.Width
        shpModule4.Left = 3 * shpModule1.Width
        ' Output columns 5 and 6 sit under input columns 1 and 2, so they share those Left values.
        shpModule5.Left = shpModule1.Left
        shpModule6.Left = shpModule2.Left

        ' Each address label keeps the same margin, lblAdd1.Left, on both sides of its column.
        lblAdd1.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd3.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd4.Width = shpModule1.Width - 2 * lblAdd1.Left

        ' Each label is placed one column width to the right of the previous one, so the chain
        ' starts from lblAdd1.Left.
        lblAdd2.Left = shpModule1.Width + lblAdd1.Left
        lblAdd3.Left = shpModule1.Width + lblAdd2.Left
        lblAdd4.Left = shpModule1.Width + lblAdd3.Left

        lblIn2.Left = lblAdd2.Left
        lblOut2.Left = lblAdd2.Left
        lblIn3.Left = lblAdd3.Left

        lblName.Width = 4 * shpModule1.Width - 2 * lblName.Left

        Dim c As Object
        ' Description labels are found by the "lblDesc" name prefix rather than listed, so any
        ' label with that prefix is shown as well.
        For Each c In Me.Controls
            If TypeOf c Is Label Then
                If LeftStr(CType(c, Label).Name, 7) = "lblDesc" Then CType(c, Label).Visible = True
            End If
        Next

        shpScale2.Left = shpModule2.Width + shpScale1.Left
        shpIN2.Left = shpModule2.Width + shpIN1.Left
        ' The bulb is centred on the column's level bar, half the bar width to its left.
        shpBulb2.Left = shpModule2.Width + shpIN1.Left - shpIN1.Width \ 2
        shpScale3.Left = shpModule3.Width + shpScale2.Left
        shpIN3.Left = shpModule3.Width + shpIN2.Left
        shpBulb3.Left = shpModule3.Width + shpBulb2.Left

        ' Both digital-input lamps sit in the fourth column, offset the same way as the bulbs.
        shpIN5.Left = lblAdd4.Left + shpIN1.Left - shpIN1.Width \ 2
        shpIN6.Left = lblAdd4.Left + shpIN1.Left - shpIN1.Width \ 2

        Me.Width = 2 ^ (DFXXZoom - 1) * 4 * 120

    End Sub
    ''' <summary>
    ''' Narrow layout that matches ShowLabels step for step, with 40 per column (zoom 2 gives 80 per
    ''' column and a 320-wide frame), and every "lblDesc" label is hidden.
    ''' </summary>
    Public Sub HideLabels(ByVal DFXXZoom As Integer)

        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 4 * 40
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule3.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule4.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule5.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule6.Width = 2 ^ (DFXXZoom - 1) * 40

        shpModule2.Left = shpModule1.Width
        shpModule3.Left = 2 * shpModule1.Width
        shpModule4.Left = 3 * shpModule1.Width
        shpModule5.Left = shpModule1.Left
        shpModule6.Left = shpModule2.Left

        lblAdd1.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd3.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd4.Width = shpModule1.Width - 2 * lblAdd1.Left

        lblAdd2.Left = shpModule1.Width + lblAdd1.Left
        lblAdd3.Left = shpModule1.Width + lblAdd2.Left
        lblAdd4.Left = shpModule1.Width + lblAdd3.Left

        lblIn2.Left = lblAdd2.Left
        lblOut2.Left = lblAdd2.Left
        lblIn3.Left = lblAdd3.Left

        lblName.Width = 4 * shpModule1.Width - 2 * lblName.Left

        Dim c As Object
        For Each c In Me.Controls
            If TypeOf c Is Label Then
                If LeftStr(CType(c, Label).Name, 7) = "lblDesc" Then CType(c, Label).Visible = False
            End If
        Next

        shpScale2.Left = shpModule2.Width + shpScale1.Left
        shpIN2.Left = shpModule2.Width + shpIN1.Left
        shpBulb2.Left = shpModule2.Width + shpIN1.Left - shpIN1.Width \ 2
        shpScale3.Left = shpModule3.Width + shpScale2.Left
        shpIN3.Left = shpModule3.Width + shpIN2.Left
        shpBulb3.Left = shpModule3.Width + shpBulb2.Left

        shpIN5.Left = lblAdd4.Left + shpIN1.Left - shpIN1.Width \ 2
        shpIN6.Left = lblAdd4.Left + shpIN1.Left - shpIN1.Width \ 2

        Me.Width = 2 ^ (DFXXZoom - 1) * 4 * 40

    End Sub
    ''' <summary>
    ''' Redraws one register: s is the raw 16-bit value, a its address, and t is 0 for inputs or any
    ''' other value for outputs; a minus the base address picks the column. Bit 15 (&amp;H8000) of s
    ''' is a flag shown as a lime address label, and the low 15 bits carry the value.
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)

        Dim i As Integer
        Dim u, v As Byte

        ' ===== Ingressi
        If t = 0 Then
            Select Case a - DFXXAddress
                Case 0
                    ' Aggiorniamo il valore della humidity
                    i = (s And &H7FFF)
                    lblIn1.Text = Format(i)
                    If i > RH_MAX Then i = RH_MAX
                    ' Integer math is Height * (100 - i) \ 100. E.g. a value of 50 with a scale
                    ' height of 100 puts the bar 50 below the scale top, with a height of 50.
                    shpIN1.Top = shpScale1.Top + shpScale1.Height * ((RH_MAX) - i) \ RH_MAX
                    shpIN1.Height = shpScale1.Height * i \ RH_MAX
                    ' Aggiorniamo lo stato di errore
                    If (s And &H8000) <> 0 Then
                        lblAdd1.BackColor = Color.Lime
                    Else
                        lblAdd1.BackColor = Color.White
                    End If

                Case 1
                    ' Visualizziamo la temperatura di stato solido
                    i = (s And &H7FFF)
                    ' Raw 0 and &H7FFF are special readings: the label shows LMsg(2) or LMsg(3)
                    ' instead of a number, and the bar is pinned empty or full.
                    If i = 0 Then
                        lblIn2.Text = LMsg(2)
                        i = VALFIELD_AT_ZEROBAR_T
                    ElseIf i = &H7FFF Then
                        lblIn2.Text = LMsg(3)
                        i = VALFIELD_AT_FSBAR_T
                    Else
                        ' Other readings are clamped to 2630..3141 before display, so the label
                        ' never shows a value outside -10.0..41.1.
                        If i < VALFIELD_AT_ZEROBAR_T Then
                            i = VALFIELD_AT_ZEROBAR_T
                        ElseIf i > VALFIELD_AT_FSBAR_T Then
                            i = VALFIELD_AT_FSBAR_T
                        End If
                        ' E.g. raw 2980 shows (2980 - 2730) / 10 = 25.0.
                        lblIn2.Text = Format((i - OFF_SET) / 10, "0.0")
                    End If
                    ' The bar fraction is (i - 2630) / 511: raw 2980 fills 350 / 511, about 68% of
                    ' the scale, and the bar grows upward from the scale bottom.
                    shpIN2.Height = CInt(shpScale2.Height * ((i - VALFIELD_AT_ZEROBAR_T) / 511))
                    shpIN2.Top = shpScale2.Top + shpScale2.Height - shpIN2.Height
                    ' Malfunzionamenti:
                    If (s And &H8000) <> 0 Then
                        lblAdd2.BackColor = Color.Lime
                    Else
                        lblAdd2.BackColor = Color.White
                    End If

                Case 2
                    ' Visualizziamo il punto di rugiada
                    i = (s And &H7FFF)
                    ' Same special-value and clamping rules as the register above, drawn in the
                    ' third column.
                    If i = 0 Then
                        lblIn3.Text = LMsg(2)
                        i = VALFIELD_AT_ZEROBAR_T
                    ElseIf i = &H7FFF Then
                        lblIn3.Text = LMsg(3)
                        i = VALFIELD_AT_FSBAR_T
                    Else
                        If i < VALFIELD_AT_ZEROBAR_T Then
                            i = VALFIELD_AT_ZEROBAR_T
                        ElseIf i > VALFIELD_AT_FSBAR_T Then
                            i = VALFIELD_AT_FSBAR_T
                        End If
                        lblIn3.Text = Format((i - OFF_SET) / 10, "0.0")
                    End If
                    shpIN3.Height = CInt(shpScale3.Height * ((i - VALFIELD_AT_ZEROBAR_T) / 511))
                    shpIN3.Top = shpScale3.Top + shpScale3.Height - shpIN3.Height
                    ' Malfunzionamenti:
                    If (s And &H8000) <> 0 Then
                        lblAdd3.BackColor = Color.Lime
                    Else
                        lblAdd3.BackColor = Color.White
                    End If

                Case 3
                    ' Stati digitali
                    If (s And 1) <> 0 Then
                        shpIN5.FillGradientColor = Color.Red
                    Else
                        shpIN5.FillGradientColor = Color.Lime
                    End If
                    If (s And 2) <> 0 Then
                        shpIN6.FillGradientColor = Color.Red
                    Else
                        shpIN6.FillGradientColor = Color.Lime
                    End If
                    If (s And &H8000) <> 0 Then
                        lblAdd4.BackColor = Color.Lime
                    Else
                        lblAdd4.BackColor = Color.White
                    End If
            End Select

        Else
            ' Uscite: range di interi con segno o senza
            Select Case a - DFXXAddress
                ' Output registers use the same tenths-plus-2730 encoding but are neither clamped
                ' nor checked for special values; raw 2980 shows 25.0.
                Case 0
                    i = (s And &H7FFF)
                    lblOut1.Text = Format((i - OFF_SET) / 10, "0.0")
                Case 1
                    i = (s And &H7FFF)
                    lblOut2.Text = Format((i - OFF_SET) / 10, "0.0")
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Colours a column by fault level d: 3 or more paints it red with an orange-red border, and
    ''' anything lower paints it green. t 0 picks input columns 1-4 and any other t picks output
    ''' columns 5 and 6, by the address offset from the base. E.g. chkOut_CheckedChanged passes 0
    ''' and gets green.
    ''' </summary>
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)

        ' ===== Ingressi
        If t = 0 Then
            Select Case a - DFXXAddress
                Case 0
                    If d >= 3 Then
                        shpModule1.BackColor = Color.Red
                        shpModule1.BorderColor = Color.OrangeRed
                    Else
                        shpModule1.BackColor = Color.Green
                        shpModule1.BorderColor = Color.ForestGreen
                    End If

                Case 1
                    If d >= 3 Then
                        shpModule2.BackColor = Color.Red
                        shpModule2.BorderColor = Color.OrangeRed
                    Else
                        shpModule2.BackColor = Color.Green
                        shpModule2.BorderColor = Color.ForestGreen
                    End If

                Case 2
                    If d >= 3 Then
                        shpModule3.BackColor = Color.Red
                        shpModule3.BorderColor = Color.OrangeRed
                    Else
                        shpModule3.BackColor = Color.Green
                        shpModule3.BorderColor = Color.ForestGreen
                    End If

                Case 3
                    If d >= 3 Then
                        shpModule4.BackColor = Color.Red
                        shpModule4.BorderColor = Color.OrangeRed
                    Else
                        shpModule4.BackColor = Color.Green
                        shpModule4.BorderColor = Color.ForestGreen
                    End If

            End Select

        Else

            Select Case a - DFXXAddress
                Case 0
                    If d >= 3 Then
                        shpModule5.BackColor = Color.Red
                        shpModule5.BorderColor = Color.OrangeRed
                    Else
                        shpModule5.BackColor = Color.Green
                        shpModule5.BorderColor = Color.ForestGreen
                    End If

                Case 1
                    If d >= 3 Then
                        shpModule6.BackColor = Color.Red
                        shpModule6.BorderColor = Color.OrangeRed
                    Else
                        shpModule6.BackColor = Color.Green
                        shpModule6.BorderColor = Color.ForestGreen
                    End If

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Only hides the control; it stays in its parent's Controls, and this call leaves Map
    ''' untouched.
    ''' </summary>
    Public Sub Delete()

        Me.Hide()

    End Sub
    'EVENTI=========================================================
    Private Sub lblDesc_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblName.DoubleClick, lblDesc6.DoubleClick, lblDesc5.DoubleClick, lblDesc3.DoubleClick, lblDesc2.DoubleClick, lblDesc14.DoubleClick, lblDesc13.DoubleClick, lblDesc1.DoubleClick, lblAdd1.DoubleClick

        ' Opens in-place editing of the double-clicked label using each TextBox on the parent. A
        ' box still visible from an earlier edit first writes its text back to the label held in
        ' frmGroup.lblEdit. The box is then placed over the new label in parent coordinates (this
        ' control's Top/Left plus the label's), takes its size, text and font, and gets focus.
        ' frmGroup.lblEdit and ChangeHandle record which label and which module are being edited.
        Dim c As Control
        Dim l As Label
        Dim t As TextBox
        For Each c In Me.Parent.Controls
            If TypeOf c Is TextBox Then

                t = CType(c, TextBox)
                l = CType(sender, Label)
                ' Lo scambio avviene solo se l'oggetto è un campo di testo
                If t.Visible Then
                    ' Address labels (name prefix "lblAdd") are never overwritten from the edit
                    ' box.
                    If Not LeftStr(frmGroup.lblEdit.Name, 6) = "lblAdd" Then frmGroup.lblEdit.Text = t.Text
                End If
                frmGroup.lblEdit = CType(l, Label)
                frmGroup.ChangeHandle = Me.Handle
                t.Top = Me.Top + l.Top
                t.Left = Me.Left + l.Left
                t.Size = l.Size : t.Text = l.Text : t.Font = l.Font
                t.SelectAll() : t.Visible = True : t.Focus()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Left-button gestures on address labels and module shapes: Ctrl copies the module, Alt
    ''' deletes it, and Shift on lblAdd1 opens the label editor. Ctrl is tested first, so Ctrl+Alt
    ''' copies.
    ''' </summary>
    Private Sub lblAdd_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd3.MouseDown, lblAdd2.MouseDown, lblAdd4.MouseDown, lblAdd1.MouseDown, shpModule1.MouseDown, shpModule2.MouseDown, shpModule3.MouseDown, shpModule4.MouseDown, shpModule5.MouseDown, shpModule6.MouseDown
        Dim f As frmGroup
        ' ParentForm must be a frmGroup, or the cast throws.
        f = CType(Me.ParentForm, frmGroup)

        If e.Button = Windows.Forms.MouseButtons.Left Then
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                ' ---------------------------------------------- COPY MODULE FROM
                f.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                ' ---- DELETE MODULE
                f.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                ' ------------------------------------------------------ TAP
                If sender Is lblAdd1 Then lblDesc_DoubleClick(sender, e)
            End If
        End If
    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdd4.MouseEnter, lblAdd3.MouseEnter, lblAdd2.MouseEnter, lblAdd1.MouseEnter, lblName.MouseEnter, lblDesc6.MouseEnter, lblDesc5.MouseEnter, lblDesc3.MouseEnter, lblDesc2.MouseEnter, lblDesc14.MouseEnter, lblDesc13.MouseEnter, lblDesc1.MouseEnter
        Dim f As mdiMaps
        ' Tooltips go through mdiMaps.tltSupervisor, so this control must sit on a form whose own
        ' parent form is an mdiMaps.
        f = CType(Me.ParentForm.ParentForm, mdiMaps)
        f.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub

    Private Sub shpIN_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpIN5.MouseEnter, shpIN6.MouseEnter, shpBulb2.MouseEnter, shpBulb3.MouseEnter
        ' -------------------------------------------------------- SHOW DIGITAL INPUT TIP
        Dim f As mdiMaps
        Dim o As OvalShape
        f = CType(Me.ParentForm.ParentForm, mdiMaps)
        o = CType(sender, OvalShape)
        ' Shows the shape's Tag just to the right of the shape for 1000 ms.
        f.tltSupervisor.Show(o.Tag, Me, o.Left + o.Width, o.Top, 1000)
    End Sub

    Private Sub shpVIRT_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpScale1.MouseEnter, shpScale2.MouseEnter, shpIN3.MouseEnter, shpIN2.MouseEnter, shpIN1.MouseEnter, shpScale3.MouseEnter
        ' -------------------------------------------------------- SHOW VIRTUAL INPUT TIP
        Dim f As mdiMaps
        Dim o As RectangleShape
        f = CType(Me.ParentForm.ParentForm, mdiMaps)
        o = CType(sender, RectangleShape)
        f.tltSupervisor.Show(o.Tag, Me, o.Left + o.Width, o.Top, 1000)
    End Sub


    Private Sub lblIn_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblIn1.MouseEnter, lblIn2.MouseEnter, lblIn3.MouseEnter
        ' ----------------------------------------------------- SHOW ANALOGICAL INPUT TIP
        Dim f As mdiMaps
        f = CType(Me.ParentForm.ParentForm, mdiMaps)
        ' + binds tighter than &, so the address is computed first: base 10 and an
        ' AccessibleDescription of "2" give AccessibleName followed by 12.
        f.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).AccessibleName & Address + Val(CType(sender, Label).AccessibleDescription))
    End Sub


    Private Sub lblOut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOut1.MouseEnter, lblOut2.MouseEnter
        ' ----------------------------------------------------- SHOW ANALOGICAL PARAMETER
        Dim f As mdiMaps
        f = CType(Me.ParentForm.ParentForm, mdiMaps)
        ' Output labels subtract 1, so index 1 maps to the base address and index 2 to base + 1,
        ' the same addresses that txtOut_KeyPress writes through SetOut.
        f.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).AccessibleName & Address + Val(CType(sender, Label).AccessibleDescription) - 1)
    End Sub
    'USCITE=========================================================
    Private Sub lblOut_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOut2.DoubleClick, lblOut1.DoubleClick
        ' ==================================================================== OUTPUT PARAMETERS

        Dim l As Label
        l = New Label

        l = CType(sender, Label)
        ' txtOut is placed with the label's own coordinates, so it lands directly over the label.
        txtOut.Top = l.Top
        txtOut.Left = l.Left
        txtOut.Size = l.Size : txtOut.Text = l.Text : txtOut.Font = l.Font
        ' The label's AccessibleDescription carries its output index; txtOut_KeyPress reads it on
        ' Return to choose the address.
        txtOut.AccessibleDescription = l.AccessibleDescription : txtOut.SelectAll()
        ' BringToFront keeps the box above the label it covers.
        txtOut.BringToFront()
        txtOut.Visible = True : txtOut.Focus()

    End Sub
    Private Sub txtOut_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOut.KeyPress
        ' =================================================================== OUTPUT PARAMETERS
        Dim i As Integer
        Dim v As Double

        ' Keys that exit here are left unhandled so they reach the box. Every other key, Escape
        ' and Return included, ends at e.Handled = True below and is not passed on.
        If InputDigit(Asc(e.KeyChar)) Then
            ' Si e' premuto un numero o un tasto di controllo
            Exit Sub
        ElseIf e.KeyChar = "-" Then
            ' E' gradita la segnalazione del segno
            Exit Sub
        ElseIf e.KeyChar = "." Then
            ' E' gradita la segnalazione del punto decimale
            Exit Sub
        ElseIf e.KeyChar = "," Then
            ' E' gradita la segnalazione del punto decimale
            Exit Sub
        ElseIf Asc(e.KeyChar) = Keys.Escape Then
            ' Escape hides the box without sending, the same outcome as losing focus.
            txtOut.Visible = False
        ElseIf Asc(e.KeyChar) = Keys.Return Then
            ' Only output indices 1 and 2 send anything; any other value just closes the box.
            v = Val(txtOut.AccessibleDescription)
            ' If the high byte goes above 255, CByte throws OverflowException before SetOut is
            ' called. E.g. 7000.0 gives 72730, and 72730 \ 256 = 284.
            Try
            If v = 1 Then
                ' E.g. 25.0 gives 2980, sent as high byte 2980 \ 256 = 11 and low byte 164.
                i = CPoint(txtOut.Text) * 10 + OFF_SET
                SetOut(DFXXAddress + 0, CByte(i \ 256), CByte(i And &HFF))
            ElseIf v = 2 Then
                i = CPoint(txtOut.Text) * 10 + OFF_SET
                SetOut(DFXXAddress + 1, CByte(i \ 256), CByte(i And &HFF))
            End If
            Catch ex As OverflowException
                ' Valore fuori dal campo rappresentabile: non viene inviato
            End Try
            ' The box closes after Return whether or not a value was sent.
            txtOut.Visible = False
        End If
        e.Handled = True

    End Sub
    ''' <summary>
    ''' Clicking away discards a pending edit; only Return sends.
    ''' </summary>
    Private Sub txtOut_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOut.LostFocus
        ' =================================================================== OUTPUT PARAMETERS

        txtOut.Visible = False

    End Sub
    ''' <summary>
    ''' Claims or releases both output addresses, base and base + 1, in the shared Map table using
    ''' this module's ID, and shows or hides the output columns to match.
    ''' </summary>
    Private Sub chkOut_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOut.CheckedChanged
        ' =================================================================== OUTPUT PARAMETERS
        Dim f As frmGroup
        f = CType(Me.ParentForm, frmGroup)

        If chkOut.Checked Then
            ' The claim is refused when either output slot is held by another module.
            If (Map(DFXXAddress).Out.ID <> 0 And Map(DFXXAddress).Out.ID <> ID) Or (Map(DFXXAddress + 1).Out.ID <> 0 And Map(DFXXAddress + 1).Out.ID <> ID) Then
                ' Clearing Checked raises this handler again, which runs the release branch before
                ' this call exits.
                chkOut.Checked = False : Exit Sub
            End If

            lblOut1.Visible = True : lblOut2.Visible = True
            ' Single-line If: both description labels are shown only when the group form has
            ' labels visible.
            If f.LabelVisible Then lblDesc13.Visible = True : lblDesc14.Visible = True
            shpModule5.Visible = True : shpModule6.Visible = True
            Map(DFXXAddress).Out.ID = Me.ID
            Map(DFXXAddress + 1).Out.ID = Me.ID

        Else
            ' Only the owner of the base output slot may release; otherwise nothing changes.
            If Map(DFXXAddress).Out.ID <> ID Then Exit Sub ' Privilegio

            lblOut1.Visible = False : lblOut2.Visible = False
            lblDesc13.Visible = False : lblDesc14.Visible = False
            shpModule5.Visible = False : shpModule6.Visible = False
            Map(DFXXAddress).Out.ID = 0
            Map(DFXXAddress + 1).Out.ID = 0

        End If
        ' Both fault counters restart at 0, and SetDiagnostic repaints output columns 5 and 6
        ' green, since 0 is below 3.
        Map(DFXXAddress).Out.Fail = 0
        Map(DFXXAddress + 1).Out.Fail = 0
        SetDiagnostic(Map(DFXXAddress).Out.Fail, DFXXAddress, 1)
        SetDiagnostic(Map(DFXXAddress + 1).Out.Fail, DFXXAddress + 1, 1)
    End Sub

End Class
