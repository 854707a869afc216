' Shows a block of status words and diagnostic codes for a group of modules as colours and
' temperature text on this control. It also sends output commands back when the user edits a value
' or clicks an output shape. UpdateStatus and SetDiagnostic pick a module by subtracting
' DFXXAddress from the incoming address, so offset 0 is the first module of the group, and t tells
' inputs from outputs. Edits go through a floating text box that the double-click handlers place
' over a label. Enter in txtOut, or a click on an output shape, calls SetOut, which sets Locked to
' this control's handle while the driver Transmit/Process exchange runs. Hover handlers show
' tooltips through the mdiMaps form that hosts the parent form.
Option Strict On
Imports System.Math
Imports DXPDriver.clsDriver
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class ucDFIGLASSCT
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Raw readings and setpoints are shifted by this amount and scaled by ten, so display = (raw -
    ''' OFF_SET) / 10. Raw 2930 shows 20.0 and raw 2730 shows 0.0; txtOut_KeyPress applies the
    ''' inverse.
    ''' </summary>
    Private Const OFF_SET As Integer = 2730
    ''' <summary>
    ''' Lower clamp for input temperatures at offsets 1 and 3 of UpdateStatus, also used for a zero
    ''' reading; after clamping, (2630 - 2730) / 10 gives the lowest shown input, -10.0.
    ''' </summary>
    Private Const VALFIELD_AT_ZEROBAR_T As Integer = 2630
    ''' <summary>
    ''' Upper clamp for input temperatures, also used for a reading of &amp;H7FFF; (3141 - 2730) /
    ''' 10 gives the highest shown input, 41.1.
    ''' </summary>
    Private Const VALFIELD_AT_FSBAR_T As Integer = 3141

    ''' <summary>
    ''' Decodes one 16-bit status word s for the module at address a; t = 0 selects input state and
    ''' any other value selects output state. Offsets with no matching Case leave the display
    ''' untouched. In bit-coded words a set bit turns its shape red and a clear bit turns it lime.
    ''' Analog words use the low 15 bits as a raw value.
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        Dim ic As Integer
        Dim iaddr, ibit As Byte
        Dim bOn As Boolean

        If t = 0 Then
            'stato ingressi digitali
            Select Case CByte(a - DFXXAddress)
                ' Each bit of s drives one indicator, and the number in each shape's name is the
                ' bit position plus one (shpIN1 is bit 0, shpVIRT15 is bit 14). For example, s =
                ' &H0005 turns shpIN1 and shpVIRT3 red and every other shape here lime. Bit 15
                ' differs: it paints lblAdd1 lime when set and white when clear.
                Case 0
                    'stato virtuali su DF3C915 #n
                    'xxxxxxxxxxxxxxxxx

                    'accensione digit 1
                    bOn = Not ((s And &H1) = 0)
                    If bOn Then
                        shpIN1.FillGradientColor = Color.Red
                    Else
                        shpIN1.FillGradientColor = Color.Lime
                    End If

                    'accensione digit 2
                    bOn = Not ((s And &H2) = 0)
                    If bOn Then
                        shpIN2.FillGradientColor = Color.Red
                    Else
                        shpIN2.FillGradientColor = Color.Lime
                    End If

                    'VM1 spenta/accesa
                    bOn = Not ((s And &H4) = 0)
                    If bOn Then
                        shpVIRT3.FillGradientColor = Color.Red
                    Else
                        shpVIRT3.FillGradientColor = Color.Lime
                    End If

                    'VM2 spenta/accesa
                    bOn = Not ((s And &H8) = 0)
                    If bOn Then
                        shpVIRT4.FillGradientColor = Color.Red
                    Else
                        shpVIRT4.FillGradientColor = Color.Lime
                    End If

                    'VM3 spenta/accesa
                    bOn = Not ((s And &H10) = 0)
                    If bOn Then
                        shpVIRT5.FillGradientColor = Color.Red
                    Else
                        shpVIRT5.FillGradientColor = Color.Lime
                    End If

                    'VM4 spenta/accesa
                    bOn = Not ((s And &H20) = 0)
                    If bOn Then
                        shpVIRT6.FillGradientColor = Color.Red
                    Else
                        shpVIRT6.FillGradientColor = Color.Lime
                    End If

                    'VM5 spenta/accesa
                    bOn = Not ((s And &H40) = 0)
                    If bOn Then
                        shpVIRT7.FillGradientColor = Color.Red
                    Else
                        shpVIRT7.FillGradientColor = Color.Lime
                    End If

                    'accensione digit 3
                    bOn = Not ((s And &H80) = 0)
                    If bOn Then
                        shpIN8.FillGradientColor = Color.Red
                    Else
                        shpIN8.FillGradientColor = Color.Lime
                    End If

                    'VM6 spenta/accesa
                    bOn = Not ((s And &H100) = 0)
                    If bOn Then
                        shpVIRT9.FillGradientColor = Color.Red
                    Else
                        shpVIRT9.FillGradientColor = Color.Lime
                    End If

                    'VM7 spenta/accesa
                    bOn = Not ((s And &H200) = 0)
                    If bOn Then
                        shpVIRT10.FillGradientColor = Color.Red
                    Else
                        shpVIRT10.FillGradientColor = Color.Lime
                    End If

                    'VM8 spenta/accesa
                    bOn = Not ((s And &H400) = 0)
                    If bOn Then
                        shpVIRT11.FillGradientColor = Color.Red
                    Else
                        shpVIRT11.FillGradientColor = Color.Lime
                    End If

                    'VM9 spenta/accesa
                    bOn = Not ((s And &H800) = 0)
                    If bOn Then
                        shpVIRT12.FillGradientColor = Color.Red
                    Else
                        shpVIRT12.FillGradientColor = Color.Lime
                    End If

                    'VM10 spenta/accesa
                    bOn = Not ((s And &H1000) = 0)
                    If bOn Then
                        shpVIRT13.FillGradientColor = Color.Red
                    Else
                        shpVIRT13.FillGradientColor = Color.Lime
                    End If

                    'VM11 spenta/accesa
                    bOn = Not ((s And &H2000) = 0)
                    If bOn Then
                        shpVIRT14.FillGradientColor = Color.Red
                    Else
                        shpVIRT14.FillGradientColor = Color.Lime
                    End If

                    'VM12 spenta/accesa
                    bOn = Not ((s And &H4000) = 0)
                    If bOn Then
                        shpVIRT15.FillGradientColor = Color.Red
                    Else
                        shpVIRT15.FillGradientColor = Color.Lime
                    End If

                    'sensore all'uscita
                    bOn = Not ((s And &H8000) = 0)
                    If bOn Then
                        lblAdd1.BackColor = Color.Lime
                    Else
                        lblAdd1.BackColor = Color.White
                    End If

                ' The low 15 bits are the raw temperature. The values 0 and &H7FFF are fault
                ' markers and show the LMsg(2) or LMsg(3) text instead of a number. Any other
                ' value is clamped to VALFIELD_AT_ZEROBAR_T..VALFIELD_AT_FSBAR_T and shown in
                ' degrees. For example, s = &H0B72 (2930) shows 20.0, while a raw 2000 is raised
                ' to 2630 and shows -10.0.
                Case 1
                    'CALDAIA
                    'temperatura di INGRESSO LATO SINISTRO su DF3C915 #n
                    'sxxxxxxxxxxxxxxx  -> s=1 --> segno neg.; s=0 --> segno pos.

                    ic = (s And &H7FFF)

                    If ic = 0 Then
                        'sonda in corto verso massa
                        lblIn1.Text = LMsg(2)
                        ic = VALFIELD_AT_ZEROBAR_T
                    ElseIf ic = &H7FFF Then
                        'sonda in corto su VRef
                        lblIn1.Text = LMsg(3)
                        ic = VALFIELD_AT_FSBAR_T
                    Else
                        If (ic < VALFIELD_AT_ZEROBAR_T) Then
                            ic = VALFIELD_AT_ZEROBAR_T
                        ElseIf ic > VALFIELD_AT_FSBAR_T Then
                            ic = VALFIELD_AT_FSBAR_T
                        End If

                        'scala gradi centigradi: /10
                        lblIn1.Text = Format((ic - OFF_SET) / 10, "0.0")
                    End If

                    'allarme -> dimmerare Color.Lime sul blu
                    bOn = Not ((s And &H8000) = 0)
                    ' Bit 15 is read apart from the temperature, so the colour of lblAdd2 still
                    ' updates when the reading is a fault marker.
                    If bOn Then
                        lblAdd2.BackColor = Color.Lime
                    Else
                        lblAdd2.BackColor = Color.White
                    End If

                ' The low 15 bits are shown unscaled as a plain integer, and bit 15 is ignored at
                ' this offset.
                Case 2
                    '# giri ventola su DF3C915 #n
                    ic = (s And &H7FFF)
                    lblIn2.Text = Format(ic, "")
                    If ic > 100 Then ic = 100
                ' Uses the same decoding and clamping as offset 1, written to lblIn3; unlike
                ' offset 1, bit 15 drives nothing here.
                Case 3
                    'temperatura di RITORNO IMPIANTO
                    'sxxxxxxxxxxxxxxx  -> s=0 --> segno neg.; s=1 --> segno pos.
                    ic = (s And &H7FFF)

                    If ic = 0 Then
                        'sonda in corto verso massa
                        lblIn3.Text = LMsg(2)
                        ic = VALFIELD_AT_ZEROBAR_T
                    ElseIf ic = &H7FFF Then
                        'sonda in corto su VRef
                        lblIn3.Text = LMsg(3)
                        ic = VALFIELD_AT_FSBAR_T
                    Else
                        If (ic < VALFIELD_AT_ZEROBAR_T) Then
                            ic = VALFIELD_AT_ZEROBAR_T
                        ElseIf ic > VALFIELD_AT_FSBAR_T Then
                            ic = VALFIELD_AT_FSBAR_T
                        End If

                        'scala gradi centigradi: /10
                        lblIn3.Text = Format((ic - OFF_SET) / 10, "0.0")
                    End If

                ' Only bits 0 and 1 are used, driving shpIN17 and shpIN18; higher bits are
                ' ignored.
                Case 4
                    bOn = Not ((s And &H1) = 0)
                    If bOn Then
                        shpIN17.FillGradientColor = Color.Red
                    Else
                        shpIN17.FillGradientColor = Color.Lime
                    End If

                    bOn = Not ((s And &H2) = 0)
                    If bOn Then
                        shpIN18.FillGradientColor = Color.Red
                    Else
                        shpIN18.FillGradientColor = Color.Lime
                    End If
            End Select

        Else
            'stato uscite
            Select Case CByte(a - DFXXAddress)
                ' At output offset 0 only bit 15 is used, and it paints shpOut16 red when set.
                Case 0
                    bOn = Not ((s And &H8000) = 0)
                    If bOn Then
                        shpOut16.FillGradientColor = Color.Red
                    Else
                        shpOut16.FillGradientColor = Color.Lime
                    End If

                ' Output temperatures use the same offset and scale as inputs but are not clamped,
                ' so raw 0 shows -273.0 and raw 2730 shows 0.0. t is reused as scratch; it is
                ' passed ByVal, so the caller's value stays unchanged.
                Case 1
                    'out1
                    t = (s And &H7FFF)
                    t = t - OFF_SET
                    'scala gradi centigradi: /10
                    lblOut1.Text = Format(t / 10, "0.0")

                ' Offsets 2 to 6 repeat the offset 1 conversion, each into its own lblOut label.
                Case 2
                    'out2
                    t = (s And &H7FFF)
                    t = t - OFF_SET
                    'scala gradi centigradi: /10
                    lblOut2.Text = Format(t / 10, "0.0")

                Case 3
                    'out3
                    t = (s And &H7FFF)
                    t = t - OFF_SET
                    'scala gradi centigradi: /10
                    lblOut3.Text = Format(t / 10, "0.0")

                Case 4
                    'out4
                    t = (s And &H7FFF)
                    t = t - OFF_SET
                    'scala gradi centigradi: /10
                    lblOut4.Text = Format(t / 10, "0.0")

                Case 5
                    'out5
                    t = (s And &H7FFF)
                    t = t - OFF_SET
                    'scala gradi centigradi: /10
                    lblOut5.Text = Format(t / 10, "0.0")

                Case 6
                    'out6
                    t = (s And &H7FFF)
                    t = t - OFF_SET
                    'scala gradi centigradi: /10
                    lblOut6.Text = Format(t / 10, "0.0")

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Colours the module frame shapes from diagnostic code d for the module at address a, with t =
    ''' 0 for input modules and any other value for output modules. Codes 3 and above give red with
    ''' an orange-red border. Codes 0 to 2 give green with a forest-green border, so codes 1 and 2
    ''' in the list above still show green. Offsets with no matching Case are ignored.
    ''' </summary>
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        '0=OK
        '1=disconnessaalim
        '2=OCout/OTout
        '3=disconnessaOCalim+disconnessaforzatura/segnalimcorto
        '4=disconnessaforz. + segn. in corto
        '5=OCout+OTout
        '6=disconnesso
        If t = 0 Then
            'ingressi
            '1°,2° modulo doppio
            'DF On/Off == DXL01 (I)
            '3° modulo singolo
            'DF Temp == DQL01 (PT)
            Select Case CByte(a - DFXXAddress)
                ' Offset 0 drives two frames, so shpModule1 and shpModule2 always show the same
                ' state.
                Case 0
                    '1°,2° modulo doppio
                    'DF On/Off
                    'tempo 1
                    If (d >= 3) Then
                        shpModule1.BackColor = Color.Red
                        shpModule1.BorderColor = Color.OrangeRed
                        'tempo 2
                        shpModule2.BackColor = Color.Red
                        shpModule2.BorderColor = Color.OrangeRed
                    Else
                        shpModule1.BackColor = Color.Green
                        shpModule1.BorderColor = Color.ForestGreen

                        'tempo 2
                        shpModule2.BackColor = Color.Green
                        shpModule2.BorderColor = Color.ForestGreen
                    End If

                ' Input offsets 1 to 4 each map to one frame, shpModule3 through shpModule6.
                Case 1
                    '3° modulo singolo
                    'DF Temp
                    'tempo 3
                    If (d >= 3) Then
                        shpModule3.BackColor = Color.Red
                        shpModule3.BorderColor = Color.OrangeRed
                    Else
                        shpModule3.BackColor = Color.Green
                        shpModule3.BorderColor = Color.ForestGreen
                    End If

                Case 2
                    '4° modulo singolo
                    'DF Temp
                    'tempo 4
                    If (d >= 3) Then
                        shpModule4.BackColor = Color.Red
                        shpModule4.BorderColor = Color.OrangeRed
                    Else
                        shpModule4.BackColor = Color.Green
                        shpModule4.BorderColor = Color.ForestGreen
                    End If
                Case 3
                    '5° modulo singolo
                    'DF Temp
                    'tempo 5
                    If (d >= 3) Then
                        shpModule5.BackColor = Color.Red
                        shpModule5.BorderColor = Color.OrangeRed
                    Else
                        shpModule5.BackColor = Color.Green
                        shpModule5.BorderColor = Color.ForestGreen
                    End If
                    '5)temperatura fluido ritorno        == DF:tempC915#1 
                Case 4
                    '6° modulo singolo
                    'DF Temp
                    'tempo 6
                    If (d >= 3) Then
                        shpModule6.BackColor = Color.Red
                        shpModule6.BorderColor = Color.OrangeRed
                    Else
                        shpModule6.BackColor = Color.Green
                        shpModule6.BorderColor = Color.ForestGreen
                    End If
            End Select
        Else
            'uscite
            '1°-7° modulo doppio
            'DF compressore + pompa
            '8°-12° modulo singolo
            'DF digitale
            Select Case CByte(a - DFXXAddress)
                ' Output offset 0 paints shpModule6, the same shape as input offset 4, so
                ' whichever of the two calls comes last sets its colour.
                Case 0
                    '6° modulo singolo
                    'DF Digitale
                    If (d >= 3) Then
                        shpModule6.BackColor = Color.Red
                        shpModule6.BorderColor = Color.OrangeRed
                    Else
                        shpModule6.BackColor = Color.Green
                        shpModule6.BorderColor = Color.ForestGreen
                    End If

                ' Output offsets 1 to 6 map one to one onto shpModule7 through shpModule12.
                Case 1
                    '7° modulo doppio
                    If (d >= 3) Then
                        shpModule7.BackColor = Color.Red
                        shpModule7.BorderColor = Color.OrangeRed
                    Else
                        shpModule7.BackColor = Color.Green
                        shpModule7.BorderColor = Color.ForestGreen
                    End If

                Case 2
                    '8° modulo doppio
                    If (d >= 3) Then
                        shpModule8.BackColor = Color.Red
                        shpModule8.BorderColor = Color.OrangeRed
                    Else
                        shpModule8.BackColor = Color.Green
                        shpModule8.BorderColor = Color.ForestGreen
                    End If
                Case 3
                    '9° modulo doppio
                    If (d >= 3) Then
                        shpModule9.BackColor = Color.Red
                        shpModule9.BorderColor = Color.OrangeRed
                    Else
                        shpModule9.BackColor = Color.Green
                        shpModule9.BorderColor = Color.ForestGreen
                    End If
                Case 4
                    '10° modulo doppio
                    If (d >= 3) Then
                        shpModule10.BackColor = Color.Red
                        shpModule10.BorderColor = Color.OrangeRed
                    Else
                        shpModule10.BackColor = Color.Green
                        shpModule10.BorderColor = Color.ForestGreen
                    End If
                Case 5
                    '11° modulo doppio
                    If (d >= 3) Then
                        shpModule11.BackColor = Color.Red
                        shpModule11.BorderColor = Color.OrangeRed
                    Else
                        shpModule11.BackColor = Color.Green
                        shpModule11.BorderColor = Color.ForestGreen
                    End If
                Case 6
                    '12° modulo doppio
                    If (d >= 3) Then
                        shpModule12.BackColor = Color.Red
                        shpModule12.BorderColor = Color.OrangeRed
                    Else
                        shpModule12.BackColor = Color.Green
                        shpModule12.BorderColor = Color.ForestGreen
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Only hides the control; it is not removed from its parent or disposed here.
    ''' </summary>
    Public Sub Delete()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Sends command c with data bytes dh and dl to address a through the driver and reads the
    ''' reply. Locked holds this control's handle for the length of the exchange. hTmp is never
    ''' assigned, so afterwards Locked is reset to IntPtr.Zero.
    ''' </summary>
    Private Sub SetOut(ByVal c As Byte, ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte)
        Dim hTmp As IntPtr

        Locked = Me.Handle
        Transmit(c, a, dh, dl)
        If DataAvailable Then
            Process()
            If Ack Then
                ' Only an acknowledged reply sets PollAddress, to 255 + a (a = 5 gives 260, at
                ' most 510). With no data or no Ack it keeps its earlier value.
                clsSupervisor.PollAddress = CShort(255 + a)
            End If
        End If
        Locked = hTmp
    End Sub

    ''' <summary>
    ''' Opens the inline editor on the double-clicked label, and every TextBox in the parent's
    ''' Controls is handled the same way. If the box is already visible, its text is first written
    ''' back to the label that was being edited, unless that label's name starts with lblAdd. The
    ''' box then becomes the editor for the new label. frmGroup.lblEdit and ChangeHandle record
    ''' which label and which control the edit belongs to.
    ''' </summary>
    Private Sub lblDesc_DoubleClick(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles lblName.DoubleClick, _
                                    lblDesc19.DoubleClick, lblDesc18.DoubleClick, lblDesc17.DoubleClick, lblDesc16.DoubleClick, lblDesc15.DoubleClick, _
                                    lblDesc1.DoubleClick, lblDesc2.DoubleClick, lblDesc3.DoubleClick, lblDesc4.DoubleClick, lblDesc5.DoubleClick, _
                                    lblDesc6.DoubleClick, lblDesc7.DoubleClick, lblDesc8.DoubleClick, lblDesc9.DoubleClick, lblDesc10.DoubleClick, _
                                    lblDesc11.DoubleClick, lblDesc12.DoubleClick, lblDesc13.DoubleClick, lblDesc14.DoubleClick, lblAdd1.DoubleClick, _
                                    lblDesc24.DoubleClick, lblDesc23.DoubleClick, lblDesc22.DoubleClick, lblDesc25.DoubleClick, lblDesc26.DoubleClick, lblDesc27.DoubleClick, lblDesc20.DoubleClick, lblDesc21.DoubleClick
        Dim lTmp As Label
        Dim txt As TextBox

        For Each c In Me.Parent.Controls
            If TypeOf c Is TextBox Then
                txt = CType(c, TextBox)
                lTmp = CType(sender, Label)
                If txt.Visible Then
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
                        frmGroup.lblEdit.Text = txt.Text
                    End If
                End If
                ' From here on the box belongs to the new label, so a later commit writes into
                ' lTmp.
                frmGroup.lblEdit = lTmp
                frmGroup.ChangeHandle = Me.Handle
                ' The text box lives in the parent, while the label's Top and Left are relative to
                ' this control. This control's own position is therefore added to place the box
                ' exactly over the label.
                txt.Top = Me.Top + lTmp.Top
                txt.Left = Me.Left + lTmp.Left
                txt.Size = lTmp.Size
                txt.Text = lTmp.Text
                txt.Font = lTmp.Font
                txt.SelectAll()
                txt.Visible = True
                txt.Focus()
            End If
        Next

    End Sub

    ''' <summary>
    ''' Handles only the left button on module frames and lblAdd labels. Ctrl copies this module and
    ''' Alt deletes it through the parent form, which is cast to frmGroup. Shift on lblAdd1 opens
    ''' the same editor as a double-click. The checks run in that order, so Ctrl+Alt copies rather
    ''' than deletes.
    ''' </summary>
    Private Sub lblAdd_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpModule1.MouseDown, _
        shpModule3.MouseDown, shpModule2.MouseDown, shpModule10.MouseDown, shpModule5.MouseDown, shpModule12.MouseDown, shpModule7.MouseDown, shpModule8.MouseDown, shpModule9.MouseDown, _
        shpModule4.MouseDown, shpModule11.MouseDown, shpModule6.MouseDown, lblAdd1.MouseDown, lblAdd2.MouseDown, lblAdd3.MouseDown
        Dim fG As frmGroup

        fG = CType(Me.ParentForm, frmGroup)
        If e.Button = MouseButtons.Left Then
            If (ModifierKeys And Keys.Control) = Keys.Control Then
                fG.CopyModule(Me.Handle)
            ElseIf (ModifierKeys And Keys.Alt) = Keys.Alt Then
                fG.DeleteModule(Me.Handle)
            ElseIf (ModifierKeys And Keys.Shift) = Keys.Shift Then
                If sender Is lblAdd1 Then
                    lblDesc_DoubleClick(sender, e)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the hovered label's tooltip to its own text, so text cut off by the label's width can
    ''' still be read. The hosting form's own parent form is cast to mdiMaps, so this control
    ''' expects to sit two forms deep under one.
    ''' </summary>
    Private Sub lblDesc_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDesc1.MouseEnter, lblDesc2.MouseEnter, lblDesc3.MouseEnter, lblDesc4.MouseEnter, lblDesc5.MouseEnter, lblDesc6.MouseEnter, lblDesc7.MouseEnter, _
                             lblDesc8.MouseEnter, lblDesc9.MouseEnter, lblDesc10.MouseEnter, lblDesc11.MouseEnter, lblDesc12.MouseEnter, lblDesc13.MouseEnter, lblDesc14.MouseEnter, lblDesc15.MouseEnter, lblName.MouseEnter, lblAdd1.MouseEnter, _
                             lblDesc16.MouseEnter, lblDesc17.MouseEnter, lblDesc18.MouseEnter, lblDesc19.MouseEnter, _
                             lblDesc20.MouseEnter, lblDesc21.MouseEnter, lblDesc22.MouseEnter, lblDesc23.MouseEnter, lblDesc24.MouseEnter, lblDesc25.MouseEnter, _
                             lblDesc26.MouseEnter, lblDesc27.MouseEnter
        Dim fM As mdiMaps

        fM = CType(Me.ParentForm.ParentForm, mdiMaps)
        fM.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub

    ''' <summary>
    ''' Shows the shape's Tag text for 1000 ms just to the right of the shape; Tag must hold a
    ''' String or Nothing for the CType to succeed.
    ''' </summary>
    Private Sub shpIN_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpIN2.MouseEnter, shpIN8.MouseEnter, shpIN17.MouseEnter, shpIN18.MouseEnter
        Dim fM As mdiMaps
        Dim Osp As OvalShape

        fM = CType(Me.ParentForm.ParentForm, mdiMaps)
        Osp = CType(sender, OvalShape)
        fM.tltSupervisor.Show(CType(Osp.Tag, String), Me, Osp.Left + Osp.Width, Osp.Top, 1000)
    End Sub

    ''' <summary>
    ''' Works like shpIN_MouseEnter, but for the rectangle shapes, shpOut16 included.
    ''' </summary>
    Private Sub shpVIRT_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpVIRT3.MouseEnter, shpVIRT4.MouseEnter, shpVIRT5.MouseEnter, shpVIRT6.MouseEnter, shpVIRT7.MouseEnter, shpVIRT9.MouseEnter, shpVIRT10.MouseEnter, shpVIRT11.MouseEnter, shpVIRT12.MouseEnter, shpVIRT13.MouseEnter, shpVIRT14.MouseEnter, shpVIRT15.MouseEnter, shpOut16.MouseEnter
        Dim fM As mdiMaps
        Dim Rsp As RectangleShape

        fM = CType(Me.ParentForm.ParentForm, mdiMaps)
        Rsp = CType(sender, RectangleShape)
        fM.tltSupervisor.Show(CType(Rsp.Tag, String), Me, Rsp.Left + Rsp.Width, Rsp.Top, 1000)
    End Sub

    ''' <summary>
    ''' Works like the shape tooltips, but for the value labels, placed to the right of each label.
    ''' </summary>
    Private Sub lblInOut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOut1.MouseEnter, lblIn1.MouseEnter, lblOut2.MouseEnter, lblOut3.MouseEnter, lblOut4.MouseEnter, lblOut6.MouseEnter, lblOut5.MouseEnter, lblIn2.MouseEnter, lblIn3.MouseEnter
        Dim fM As mdiMaps
        Dim lbl As Label

        fM = CType(Me.ParentForm.ParentForm, mdiMaps)
        lbl = CType(sender, Label)
        fM.tltSupervisor.Show(CStr(lbl.Tag), Me, lbl.Left + lbl.Width, lbl.Top, 1000)
    End Sub

    ''' <summary>
    ''' Places txtOut over the output label. Both sit inside this control, so no offset is added,
    ''' unlike in lblDesc_DoubleClick. AccessibleDescription is copied across because
    ''' txtOut_KeyPress adds it to DFXXAddress to pick the target address.
    ''' </summary>
    Private Sub lblOut_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOut1.DoubleClick, lblOut2.DoubleClick, lblOut3.DoubleClick, lblOut4.DoubleClick, lblOut6.DoubleClick, lblOut5.DoubleClick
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

    ''' <summary>
    ''' Filters keys for setpoint entry. Digits, '.', ',' and '-' return with Handled left False, so
    ''' they are typed. Every other key reaches Handled = True and is suppressed. Escape hides the
    ''' box without sending, and Enter converts and sends the value.
    ''' </summary>
    Private Sub txtOut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOut.KeyPress
        Dim ih As Integer

        If InputDigit(Asc(e.KeyChar)) Then
            Exit Sub
        ElseIf e.KeyChar = "." Then
            Exit Sub
        ElseIf e.KeyChar = "," Then
            Exit Sub
        ElseIf e.KeyChar = "-" Then
            Exit Sub
        ElseIf Asc(e.KeyChar) = 27 Then
            txtOut.Visible = False
        ElseIf Asc(e.KeyChar) = 13 Then
            ' An entry above 65535 is first capped to 65535 in the text itself.
            If Int(CPoint(txtOut.Text)) > 65535 Then txtOut.Text = CStr(65535)

            'scala gradi centigradi: /10
            ih = (CInt(10 * CPoint(txtOut.Text))) + OFF_SET
            If ih > 65535 Then ih = 65535
            If ih < 0 Then ih = 0
            ' The target address is DFXXAddress plus the AccessibleDescription copied from the
            ' edited label. CByte needs ih between 0 and 65535, which means an entry from -273.0
            ' to 6280.5; ih is held inside that range.
            SetOut(16, CByte(DFXXAddress + Val(txtOut.AccessibleDescription)), CByte(ih \ 256), CByte(ih And &HFF))
            ' After sending, the box is hidden whether or not the reply was acknowledged.
            txtOut.Visible = False
        End If

        e.Handled = True
    End Sub

    ''' <summary>
    ''' Leaving the box drops the edit, since only Enter sends a value.
    ''' </summary>
    Private Sub txtOut_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOut.LostFocus
        txtOut.Visible = False
    End Sub

    ''' <summary>
    ''' Sends one virtual output bit, always to DFXXAddress itself. AccessibleDescription holds the
    ''' bit number plus one. Bits 0 to 7 use command 18, and bits 8 to 15 use command 19 with the
    ''' bit counted from 8. A left click puts the bit in both data bytes; a right click puts it in
    ''' the first byte and zero in the second.
    ''' </summary>
    Private Sub shpVIRT_MouseDown(ByVal sender As System.Object, _
                                  ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpVIRT3.MouseDown, shpVIRT4.MouseDown, shpVIRT5.MouseDown, shpVIRT6.MouseDown, shpVIRT7.MouseDown, shpVIRT9.MouseDown, shpVIRT10.MouseDown, shpVIRT11.MouseDown, shpVIRT12.MouseDown, shpVIRT13.MouseDown, shpVIRT14.MouseDown, shpVIRT15.MouseDown, shpOut16.MouseDown
        Dim a As Byte

        ' For example, AccessibleDescription "11" gives a = 10, so command 19 is sent with 2 ^ 2 =
        ' 4. A value below 1 makes the result negative, and CByte throws an OverflowException.
        a = CByte(Val(CType(sender, RectangleShape).AccessibleDescription) - 1)
        If e.Button = MouseButtons.Left Then
            If (a < 8) Then
                SetOut(18, DFXXAddress, CByte(2 ^ a), CByte(2 ^ a))
            Else
                SetOut(19, DFXXAddress, CByte(2 ^ (a - 8)), CByte(2 ^ (a - 8)))
            End If
        ElseIf e.Button = MouseButtons.Right Then
            If (a < 8) Then
                SetOut(18, DFXXAddress, CByte(2 ^ a), 0)
            Else
                SetOut(19, DFXXAddress, CByte(2 ^ (a - 8)), 0)
            End If
        End If
    End Sub

End Class
