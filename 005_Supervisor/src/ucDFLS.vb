''' <summary>
''' Draws and drives one panel for a module that covers two input addresses, or three input and
''' three output addresses when chkOut is ticked, starting at Address. Polled words and diagnostic
''' counts arrive through UpdateStatus and SetDiagnostic. Each picks an indicator by the incoming
''' address's offset from Address and by the input/output flag t, and ValidAddress tells a caller
''' which addresses belong here. Clicks on the output shapes and Enter in txtOut send commands
''' through SetOut and the DXPDriver driver. chkOut_CheckedChanged claims or releases slots in the
''' shared Map table from the current Address and then repaints the affected indicators, so Address
''' should be set before the box is toggled.
''' </summary>
Public Class ucDFLS
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Base address of the module; every indicator, command and Map slot is found as an offset of
    ''' 0, 1 or 2 from it.
    ''' </summary>
    Dim DFXXAddress As Byte = 1
    Private Const LX_MIN As Integer = 0
    ''' <summary>
    ''' Upper clamp for the lux reading before it is turned into the marker size in UpdateStatus.
    ''' </summary>
    Private Const LX_MAX As Integer = 1023

    Public Property Address() As Byte

        Get
            Return DFXXAddress
        End Get

        Set(ByVal Value As Byte)
            ' The limit depends on chkOut at the moment of the call: with outputs the module spans
            ' Address to Address+2, so 253 is the largest base that keeps the top slot within 255;
            ' without outputs it spans two slots, so 254. Out-of-range values are silently ignored
            ' and the old address stays.
            If chkOut.Checked = True Then
                If Value > 253 Then Exit Property
                DFXXAddress = Value
                lblAdd1.Text = Format$(DFXXAddress, "")
                ' With outputs, lblAdd2 shows a range, e.g. base 10 gives "11 - 12"; without
                ' outputs it shows just "11".
                lblAdd2.Text = Format$(DFXXAddress + 1, "") & " - " & Format$(DFXXAddress + 2, "")
            Else
                If Value > 254 Then Exit Property
                DFXXAddress = Value
                lblAdd1.Text = Format$(DFXXAddress, "")
                lblAdd2.Text = Format$(DFXXAddress + 1, "")
            End If
            ' Tags the control with the module name for ID 25 and the base address, e.g. name
            ' "-10".
            AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format$(DFXXAddress, "")
        End Set
    End Property

    ''' <summary>
    ''' Default property. With chkOut ticked, a belongs here when it is Address to Address+2 for
    ''' either t. Unticked, only Address and Address+1 with t = 0 count. Example with Address 10:
    ''' ticked gives True for 10, 11, 12; unticked gives True for 10 and 11 only when t = 0.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            Dim b As Boolean = chkOut.Checked

            If b Then
                If a >= DFXXAddress And a <= DFXXAddress + 2 Then Return True
            Else
                If a >= DFXXAddress And a <= DFXXAddress + 1 Then If t = 0 Then Return True
            End If

            Return False
        End Get
    End Property

    Public ReadOnly Property ID() As Byte
        Get
            ' Fixed type code for this module; chkOut_CheckedChanged writes it into Map as the
            ' owner of the base output slot.
            Return 25
        End Get
    End Property

    Public Property Checked(ByVal i As Integer) As Boolean
        Get
            ' Only index 1 exists (chkOut); any other index returns False from the getter and is
            ' ignored by the setter.
            Select Case i
                Case 1 : Return chkOut.Checked
            End Select
        End Get
        Set(ByVal value As Boolean)
            Select Case i
                Case 1 : chkOut.Checked = value
            End Select
        End Set
    End Property

    Public Property Position() As Integer
        Get
            Return Left
        End Get

        Set(ByVal Value As Integer)
            Left = Value
        End Set
    End Property

    Public Property Label() As String
        Get
            Return lblName.Text
        End Get

        Set(ByVal Value As String)
            lblName.Text = Value
        End Set
    End Property

    Public Property Description(ByVal i As Integer) As String
        Get
            ' Indexes 1 to 6 map to lblDesc1 to lblDesc6 and 7 to 12 map to lblDesc9 to lblDesc14,
            ' so the index is not the label number; any other index returns Nothing.
            Select Case i
                Case 1 : Return lblDesc1.Text
                Case 2 : Return lblDesc2.Text
                Case 3 : Return lblDesc3.Text
                Case 4 : Return lblDesc4.Text
                Case 5 : Return lblDesc5.Text
                Case 6 : Return lblDesc6.Text
                Case 7 : Return lblDesc9.Text
                Case 8 : Return lblDesc10.Text
                Case 9 : Return lblDesc11.Text
                Case 10 : Return lblDesc12.Text
                Case 11 : Return lblDesc13.Text
                Case 12 : Return lblDesc14.Text
            End Select
        End Get
        Set(ByVal value As String)
            Select Case i
                Case 1 : lblDesc1.Text = value
                Case 2 : lblDesc2.Text = value
                Case 3 : lblDesc3.Text = value
                Case 4 : lblDesc4.Text = value
                Case 5 : lblDesc5.Text = value
                Case 6 : lblDesc6.Text = value
                Case 7 : lblDesc9.Text = value
                Case 8 : lblDesc10.Text = value
                Case 9 : lblDesc11.Text = value
                Case 10 : lblDesc12.Text = value
                Case 11 : lblDesc13.Text = value
                Case 12 : lblDesc14.Text = value
            End Select
        End Set
    End Property

    Public ReadOnly Property DescriptionNum() As Integer
        Get
            ' Matches the twelve indexes handled by Description.
            Return 12
        End Get
    End Property

    Public Sub Shrink(ByVal s As SizeF)
        ' Scales the drawn shapes only; labels and the control's own size are left unchanged.
        For Each Ctrl As PowerPacks.Shape In ShapeContainer1.Shapes
            Ctrl.Scale(s)
        Next
    End Sub

    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        Dim Ctrl As Object

        ' Widths double with each zoom step: zoom 1 gives 120 per module column and a 240 frame,
        ' zoom 2 gives 240 and 480.
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 2 * 120
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule3.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule4.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule5.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule6.Width = 2 ^ (DFXXZoom - 1) * 120

        ' Modules 2 to 6 all start one module width from the left edge, forming the second column
        ' beside module 1.
        shpModule2.Left = shpModule1.Width
        shpModule3.Left = shpModule1.Width
        shpModule4.Left = shpModule3.Width
        shpModule5.Left = shpModule4.Width
        shpModule6.Left = shpModule4.Width

        ' lblAdd1.Left serves as the margin on both sides of each address label, and lblAdd2 gets
        ' the same margin inside the second column.
        lblAdd1.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Left = shpModule1.Width + lblAdd1.Left

        ' The value labels line up with lblAdd2 in the second column.
        lblIn5.Left = lblAdd2.Left
        lblIn6.Left = lblAdd2.Left
        lblOut13.Left = lblAdd2.Left
        lblOut14.Left = lblAdd2.Left

        ' The name label spans both columns minus its left margin on each side.
        lblName.Width = 2 * shpModule1.Width - 2 * lblName.Left

        For Each Ctrl In Controls
            If TypeOf Ctrl Is Label Then
                ' Matches every label whose name starts with "lblDesc", so all description labels
                ' are shown regardless of chkOut.
                If LeftStr(CType(Ctrl, Label).Name, 7) = "lblDesc" Then CType(Ctrl, Label).Visible = True
            End If
        Next

        shpScale17.Left = lblAdd2.Left
        ' Centres the lux marker horizontally within its scale.
        shpIN17.Left = shpScale17.Left + (shpScale17.Width - shpIN17.Width) \ 2

        Width = 2 ^ (DFXXZoom - 1) * 2 * 120
    End Sub

    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        Dim Ctrl As Object

        ' Same layout as ShowLabels but at a third of the width: zoom 1 gives 40 per column and an
        ' 80 frame.
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 2 * 40
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule3.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule4.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule5.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule6.Width = 2 ^ (DFXXZoom - 1) * 40

        shpModule2.Left = shpModule1.Width
        shpModule3.Left = shpModule1.Width
        shpModule4.Left = shpModule3.Width
        shpModule5.Left = shpModule4.Width
        shpModule6.Left = shpModule4.Width

        lblAdd1.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Left = shpModule1.Width + lblAdd1.Left

        lblIn5.Left = lblAdd2.Left
        lblIn6.Left = lblAdd2.Left
        lblOut13.Left = lblAdd2.Left
        lblOut14.Left = lblAdd2.Left

        lblName.Width = 2 * shpModule1.Width - 2 * lblName.Left

        For Each Ctrl In Controls
            If TypeOf Ctrl Is Label Then
                ' Hides every description label so only the compact indicator layout remains.
                If LeftStr(CType(Ctrl, Label).Name, 7) = "lblDesc" Then CType(Ctrl, Label).Visible = False
            End If
        Next

        shpScale17.Left = lblAdd2.Left
        shpIN17.Left = shpScale17.Left + (shpScale17.Width - shpIN17.Width) \ 2

        Width = 2 ^ (DFXXZoom - 1) * 2 * 40
    End Sub

    ' Aggiorna lo stato dei segnali del modulo DFLS
    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)
        Dim Status As Long
        Dim Bit As Byte

        If t = 0 Then
            ' The offset from the base address selects the slot; offsets outside 0 to 2 match no
            ' Case and change nothing.
            Select Case a - DFXXAddress
                Case 0
                    ' Update DFLS inputs
                    If s And 1 Then shpIN1.FillGradientColor = Color.Red Else shpIN1.FillGradientColor = Color.Lime
                    ' Each low bit drives one input lamp, red when set and lime when clear; e.g. s
                    ' = &H8005 paints IN1 and IN3 red, IN2 and IN4 lime.
                    If s And 2 Then shpIN2.FillGradientColor = Color.Red Else shpIN2.FillGradientColor = Color.Lime
                    If s And 4 Then shpIN3.FillGradientColor = Color.Red Else shpIN3.FillGradientColor = Color.Lime
                    If s And 8 Then shpIN4.FillGradientColor = Color.Red Else shpIN4.FillGradientColor = Color.Lime
                    ' Bit 15 of the first input word turns the address label lime, otherwise
                    ' white.
                    If s And &H8000 Then lblAdd1.BackColor = Color.Lime Else lblAdd1.BackColor = Color.White
                Case 1
                    ' Update LUX value
                    Status = s And &H7FFF
                    ' The unclamped 15-bit reading is shown as text before the clamp affects only
                    ' the marker size.
                    lblIn5.Text = Format$(Status, "")
                    If Status > LX_MAX Then Status = LX_MAX
                    ' Marker diameter grows with log2(1 + lux/1000): 0 gives 0, 1000 gives the
                    ' full scale width, and the clamp at 1023 allows about 1.6 % more. With a
                    ' 40-wide scale, 500 lux gives 40 × 0.585 = 23.4, stored as 23.
                    Status = shpScale17.Width * (Math.Log(1 + Status / 1000) / Math.Log(2))
                    ' Rende pari il .Width in modo da eliminare il problema della posizione
                    ' non corretta del marker dovuta all'errore di arrotondamento
                    shpIN17.Width = Status And &HFFFE
                    ' Height follows width so the marker stays round, then it is centred in both
                    ' directions on the scale.
                    shpIN17.Height = shpIN17.Width
                    shpIN17.Top = shpScale17.Top + (shpScale17.Height - shpIN17.Height) \ 2
                    shpIN17.Left = shpScale17.Left + (shpScale17.Width - shpIN17.Width) \ 2
                Case 2
                    ' Update Reg. Value
                    Status = s And &H7FFF
                    ' The third input word is shown as its low 15 bits.
                    lblIn6.Text = Format$(Status, "")
            End Select
        Else
            Select Case a - DFXXAddress
                Case 0
                    ' Update DFLS outputs
                    If s And 1 Then shpOUT1.FillGradientColor = Color.Red Else shpOUT1.FillGradientColor = Color.Lime
                    If s And 2 Then shpOUT2.FillGradientColor = Color.Red Else shpOUT2.FillGradientColor = Color.Lime
                    If s And 4 Then shpOUT3.FillGradientColor = Color.Red Else shpOUT3.FillGradientColor = Color.Lime
                    ' The output lamps read bits 0 to 3 of the first output word with the same
                    ' red/lime rule as the inputs.
                    If s And 8 Then shpOUT4.FillGradientColor = Color.Red Else shpOUT4.FillGradientColor = Color.Lime
                Case 1
                    ' Update Setpoint value
                    Status = s And &HFFFF
                    lblOut13.Text = Format$(Status, "")
                Case 2
                    ' Update Setpoint + Delay value
                    Status = s And &HFFFF
                    lblOut14.Text = Format$(Status, "")
            End Select
        End If
    End Sub

    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        If t = 0 Then
            ' Input offsets 0 to 2 colour module shapes 1 to 3 and output offsets colour shapes 4
            ' to 6. A count of 3 or more shows red, so d = 2 stays green and d = 3 turns red.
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
            End Select
        Else
            Select Case a - DFXXAddress
                Case 0
                    If d >= 3 Then
                        shpModule4.BackColor = Color.Red
                        shpModule4.BorderColor = Color.OrangeRed
                    Else
                        shpModule4.BackColor = Color.Green
                        shpModule4.BorderColor = Color.ForestGreen
                    End If
                Case 1
                    If d >= 3 Then
                        shpModule5.BackColor = Color.Red
                        shpModule5.BorderColor = Color.OrangeRed
                    Else
                        shpModule5.BackColor = Color.Green
                        shpModule5.BorderColor = Color.ForestGreen
                    End If
                Case 2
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

    ' Cancella il modulo
    Public Sub Delete()
        ' Only hides the control; the Map slots claimed through chkOut stay as they are.
        Hide()
    End Sub

    Private Sub SetOut(ByVal c As Byte, ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte)
        Dim OldHandle As IntPtr

        ' The driver is tagged with this control's handle for the duration of the single
        ' send-and-check exchange below.
        DXPDriver.clsDriver.Locked = Handle
        ' Invia il messaggio
        DXPDriver.clsDriver.Transmit(c, a, dh, dl)
        ' Se c'è qualche messaggio ricevuto
        If DXPDriver.clsDriver.DataAvailable Then
            ' Processa il messaggio
            DXPDriver.clsDriver.Process()
            ' Se il messaggio è confermato
            If DXPDriver.clsDriver.Ack(False) Then
                ' Azzera contatore di errori
                clsSupervisor.PollAddress = 255 + a
            End If
        End If
        ' OldHandle is never assigned, so the lock is set back to its default value.
        DXPDriver.clsDriver.Locked = OldHandle
    End Sub

    ' Gestisce il caricamento del valore iniziale all'interno della textbox
    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblName.DoubleClick, lblAdd1.DoubleClick, lblDesc1.DoubleClick, lblDesc2.DoubleClick, lblDesc3.DoubleClick, lblDesc6.DoubleClick, lblDesc5.DoubleClick, lblDesc4.DoubleClick, lblDesc9.DoubleClick, lblDesc10.DoubleClick, lblDesc11.DoubleClick, lblDesc14.DoubleClick, lblDesc13.DoubleClick, lblDesc12.DoubleClick
        ' Works on the parent's text boxes, so the editor is placed in parent coordinates by
        ' adding this control's Top and Left. sender must be a Label, which is why
        ' lblAdd_MouseDown forwards only lblAdd1.
        Dim Ctrl As Object, lbl As Label, txt As TextBox
        For Each Ctrl In Parent.Controls
            If TypeOf Ctrl Is TextBox Then
                txt = Ctrl
                lbl = sender
                ' Se la caption della macchina semitrasparente è diversa da quella da visualizzare
                If txt.Visible Then
                    ' Se l'etichetta attuale non è quella da analizzare
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then frmGroup.lblEdit.Text = txt.Text
                End If
                ' Setta il nuovo riferimento sull'etichetta della prima istanza
                frmGroup.lblEdit = lbl
                ' Records which module owns the edit, alongside the label reference set just
                ' above.
                frmGroup.ChangeHandle = Handle
                ' Set textbox position, size, text & font
                txt.Top = Top + lbl.Top
                txt.Left = Left + lbl.Left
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
    ''' Only the left button acts. Ctrl is tested first, so Ctrl+Alt copies rather than deletes.
    ''' ParentForm must be a frmGroup for the assignment to succeed.
    ''' </summary>
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd1.MouseDown, lblAdd2.MouseDown, shpModule1.MouseDown, shpModule3.MouseDown, shpModule4.MouseDown, shpModule5.MouseDown, shpModule6.MouseDown, shpModule2.MouseDown
        Dim frmG As frmGroup

        frmG = ParentForm
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Se è premuto anche il tasto CTRL
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                ' Duplica modulo
                frmG.CopyModule(Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                ' Cancella modulo
                frmG.DeleteModule(Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                ' Double click
                If sender Is lblAdd1 Then lblDesc_DoubleClick(sender, e)
            End If
        End If
    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblName.MouseEnter, lblAdd1.MouseEnter, lblDesc1.MouseEnter, lblDesc2.MouseEnter, lblDesc3.MouseEnter, lblDesc6.MouseEnter, lblDesc5.MouseEnter, lblDesc4.MouseEnter, lblDesc9.MouseEnter, lblDesc10.MouseEnter, lblDesc11.MouseEnter, lblDesc14.MouseEnter, lblDesc13.MouseEnter, lblDesc12.MouseEnter, lblAdd2.MouseEnter
        Dim frmP As mdiMaps

        ' The form two levels up must be an mdiMaps, since its shared tooltip component is used.
        frmP = ParentForm.ParentForm
        ' The tooltip repeats the label's own text, which helps when the text is cut off by the
        ' label width.
        frmP.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub

    ''' <summary>
    ''' The handler casts every sender to OvalShape, so each shape listed here must be an oval for
    ''' the tooltip to show. The tip text comes from the shape's Tag and closes after 1000 ms.
    ''' </summary>
    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpIN2.MouseEnter, shpIN4.MouseEnter, shpIN17.MouseEnter, shpIN3.MouseEnter, shpScale17.MouseEnter
        Dim frmP As mdiMaps, shp As PowerPacks.OvalShape
        frmP = ParentForm.ParentForm
        shp = sender
        frmP.tltSupervisor.Show(shp.Tag, Me, shp.Left + shp.Width, shp.Top, 1000)
    End Sub

    Private Sub shpOut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpOUT1.MouseEnter, shpOUT2.MouseEnter, shpOUT3.MouseEnter, shpOUT4.MouseEnter
        Dim frmP As mdiMaps, shp As PowerPacks.RectangleShape
        frmP = ParentForm.ParentForm
        shp = sender
        frmP.tltSupervisor.Show(shp.Tag, Me, shp.Left + shp.Width, shp.Top, 1000)
    End Sub

    Private Sub shpOUT_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpOUT1.MouseDown, shpOUT2.MouseDown, shpOUT3.MouseDown, shpOUT4.MouseDown
        Dim Bit As Boolean, Output As Byte

        Bit = False
        ' The shape's AccessibleDescription holds a 1-based output number; e.g. "3" gives Output 2
        ' and the mask 2^2 = 4.
        Output = Val(CType(sender, PowerPacks.Shape).AccessibleDescription) - 1

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Command 18 on the base address: the left button passes the mask in both data bytes,
            ' the right button passes the mask with a zero low byte.
            SetOut(18, DFXXAddress, 2 ^ Output, 2 ^ Output)
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            SetOut(18, DFXXAddress, 2 ^ Output, 0)
        End If
    End Sub

    Private Sub lblInOut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOut13.MouseEnter, lblIn5.MouseEnter, lblIn6.MouseEnter, lblOut14.MouseEnter
        Dim frmP As mdiMaps
        Dim lblTmp As Label
        frmP = ParentForm.ParentForm
        lblTmp = sender
        frmP.tltSupervisor.Show(lblTmp.Tag, Me, lblTmp.Left + lblTmp.Width, lblTmp.Top, 1000)
    End Sub

    Private Sub lblOut_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOut13.DoubleClick, lblOut14.DoubleClick
        Dim lbl As New Label
        lbl = sender
        ' Unlike the description editor, txtOut is a child of this control, so the label's own
        ' coordinates are used.
        txtOut.Top = lbl.Top
        txtOut.Left = lbl.Left
        txtOut.Size = lbl.Size
        txtOut.Text = lbl.Text
        txtOut.Font = lbl.Font
        ' Carries the label's AccessibleDescription, which txtOut_KeyPress adds to the base
        ' address to pick the target slot.
        txtOut.AccessibleDescription = lbl.AccessibleDescription
        txtOut.SelectAll()
        txtOut.Visible = True
        txtOut.BringToFront()
        txtOut.Focus()
    End Sub

    Private Sub txtOut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOut.KeyPress
        ' Se è un numero
        If InputDigit(Asc(e.KeyChar)) Then
            ' Allow only input of digits
        Else
            ' Digits, '.', ',' and '-' leave e.Handled unset and are typed normally; every other
            ' key, including Esc and Enter, is swallowed below.
            If e.KeyChar = "." Then
                Exit Sub
            ElseIf e.KeyChar = "," Then
                Exit Sub
            ElseIf e.KeyChar = "-" Then
                Exit Sub
            ElseIf Asc(e.KeyChar) = 27 Then ' Se è premuto esc
                txtOut.Visible = False
            ElseIf Asc(e.KeyChar) = 13 Then
                Dim Value As Integer
                ' Sends data to the module
                Value = Math.Max(0, Math.Min(65535, Int(Val(CPoint(txtOut.Text)))))
                ' Command 16 sends the value split into bytes, e.g. 1234 gives high 4 and low 210,
                ' to the base address plus the label's offset.
                SetOut(16, DFXXAddress + Val(txtOut.AccessibleDescription), Value \ 256, Value And &HFF)
                txtOut.Visible = False
            End If
            e.Handled = True
        End If
    End Sub

    Private Sub txtOut_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOut.LostFocus
        ' Leaving the box discards the edit without sending anything.
        txtOut.Visible = False
    End Sub

    Private Sub chkOut_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOut.CheckedChanged
        Dim frmG As frmGroup = ParentForm
        If chkOut.Checked = True Then
            ' Ticking is allowed only if the base output slot is free or already owned by ID 25,
            ' and output slots +1 and +2 are free or hold 41.
            If (Map(CInt(DFXXAddress)).Out.ID <> 0 And Map(CInt(DFXXAddress)).Out.ID <> ID) Or (Map(DFXXAddress + 1).Out.ID <> 0 And Map(DFXXAddress + 1).Out.ID <> 41) Or (Map(DFXXAddress + 2).Out.ID <> 0 And Map(DFXXAddress + 2).Out.ID <> 41) Then
                ' Unticking here raises CheckedChanged again, so the unticked branch runs and
                ' hides the output parts before this call exits.
                chkOut.Checked = False
                Exit Sub
            End If

            ' The third input slot must likewise be free or hold 41.
            If Map(DFXXAddress + 2).Inp.ID <> 0 And Map(DFXXAddress + 2).Inp.ID <> 41 Then
                chkOut.Checked = False
                Exit Sub
            End If

            shpIN4.Visible = True
            lblIn6.Visible = True

            shpOUT1.Visible = True
            shpOUT2.Visible = True
            shpOUT3.Visible = True
            shpOUT4.Visible = True
            lblOut13.Visible = True
            lblOut14.Visible = True

            ' Description labels for the new parts appear only when the group is in its labelled
            ' layout, keeping them in step with ShowLabels and HideLabels.
            If frmG.LabelVisible Then
                lblDesc4.Visible = True
                lblDesc6.Visible = True
                lblDesc9.Visible = True
                lblDesc10.Visible = True
                lblDesc11.Visible = True
                lblDesc12.Visible = True
                lblDesc13.Visible = True
                lblDesc14.Visible = True
            End If

            shpModule3.Visible = True
            shpModule4.Visible = True
            shpModule5.Visible = True
            shpModule6.Visible = True

            ' Claims the slots just checked: ID 25 on the base output and 41 on the other three,
            ' which is what the checks above accept on a later re-tick.
            Map(DFXXAddress + 2).Inp.ID = 41
            Map(DFXXAddress).Out.ID = ID
            Map(DFXXAddress + 1).Out.ID = 41
            Map(DFXXAddress + 2).Out.ID = 41
        Else
            shpIN4.Visible = False
            lblIn6.Visible = False

            shpOUT1.Visible = False
            shpOUT2.Visible = False
            shpOUT3.Visible = False
            shpOUT4.Visible = False
            lblOut13.Visible = False
            lblOut14.Visible = False

            lblDesc4.Visible = False
            lblDesc6.Visible = False
            lblDesc9.Visible = False
            lblDesc10.Visible = False
            lblDesc11.Visible = False
            lblDesc12.Visible = False
            lblDesc13.Visible = False
            lblDesc14.Visible = False

            shpModule3.Visible = False
            shpModule4.Visible = False
            shpModule5.Visible = False
            shpModule6.Visible = False

            ' Releases the slots only if this module owns the base output, so a rejected tick does
            ' not wipe another module's claim; in that case the repaint below is skipped too.
            If Map(DFXXAddress).Out.ID <> ID Then Exit Sub

            Map(DFXXAddress + 2).Inp.ID = 0
            Map(DFXXAddress).Out.ID = 0
            Map(DFXXAddress + 1).Out.ID = 0
            Map(DFXXAddress + 2).Out.ID = 0
        End If

        ' Fail counters are reset to 0 and the lamps are repainted from the current Map status, so
        ' the panel matches the new mode at once.
        Map(DFXXAddress + 2).Inp.Fail = 0
        SetDiagnostic(Map(DFXXAddress + 2).Inp.Fail, DFXXAddress + 2, 0)
        UpdateStatus(Map(DFXXAddress + 2).Inp.Status, DFXXAddress + 2, 0)

        Map(DFXXAddress).Out.Fail = 0
        Map(DFXXAddress + 1).Out.Fail = 0
        Map(DFXXAddress + 2).Out.Fail = 0
        SetDiagnostic(Map(DFXXAddress).Out.Fail, DFXXAddress, 1)
        SetDiagnostic(Map(DFXXAddress + 1).Out.Fail, DFXXAddress + 1, 1)
        SetDiagnostic(Map(DFXXAddress + 2).Out.Fail, DFXXAddress + 2, 1)
        UpdateStatus(Map(DFXXAddress).Out.Status, DFXXAddress, 1)
        UpdateStatus(Map(DFXXAddress + 1).Out.Status, DFXXAddress + 1, 1)
        UpdateStatus(Map(DFXXAddress + 2).Out.Status, DFXXAddress + 2, 1)
    End Sub
End Class
