''' <summary>
''' A user control that draws one addressable module on a supervisor map as shapes and labels. It
''' has an input block covering the base address and the nine addresses after it, and an optional
''' output block at the base address. Callers check incoming words with ValidAddress and pass them
''' to UpdateStatus, which turns bit fields into red or lime shape colours and numeric registers
''' into formatted label text. SetDiagnostic recolours the module frames from a diagnostic value.
''' ShowLabels and HideLabels lay out the same shapes at two widths for a zoom level. The output
''' checkbox claims or releases the shared Map entry at the base address, output shape clicks send
''' commands through the driver, and label double-clicks hand editing to a text box on the parent
''' form through shared fields of frmGroup.
''' </summary>
Public Class ucDFCC2
    ''' <summary>
    ''' Base address of the module. ValidAddress, UpdateStatus and every Map lookup measure offsets
    ''' from it, and it stays 1 until the Address setter runs.
    ''' </summary>
    Dim DFXXAddress As Byte = 1
    Property Address() As Byte
        Get
            Address = DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            DFXXAddress = Value
            ' Assigning the address is what refreshes both address captions. With address 20 the
            ' first label reads "20 - 29" (the ten input offsets) and the second reads "20".
            lblAdd1.Text = Format(DFXXAddress, "") & " - " & Format(DFXXAddress + 9, "")
            lblAdd2.Text = Format(DFXXAddress, "")
        End Set
    End Property
    ''' <summary>
    ''' Default indexed property that tests whether an incoming address belongs to this control.
    ''' With t = 0 it accepts the base and the nine addresses after it, so base 20 accepts 20
    ''' through 29, the same offsets 0 to 9 that UpdateStatus decodes. Any other t accepts only the
    ''' base itself.
    ''' </summary>
    Default ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If t = 0 Then
                If a >= DFXXAddress And a <= DFXXAddress + 9 Then Return True
            Else
                If a = DFXXAddress Then Return True
            End If
            Return False
        End Get
    End Property
    ReadOnly Property ID() As Byte
        Get
            ' A constant returned by every instance; it is not stored and has no setter.
            ID = &HB9
        End Get
    End Property
    ''' <summary>
    ''' Only the horizontal placement, read and written straight through to Left.
    ''' </summary>
    Property Position() As Integer
        Get
            Position = Me.Left
        End Get
        Set(ByVal Value As Integer)
            Me.Left = Value
        End Set
    End Property

    Property Label() As String
        Get
            Label = lblName.Text
        End Get
        Set(ByVal Value As String)
            lblName.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' Maps an index from 1 to 18 onto the matching lblDescN label. For an index outside that range
    ''' the getter returns Nothing and the setter does nothing, so callers should loop from 1 to
    ''' DescriptionNum.
    ''' </summary>
    Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1
                    Description = lblDesc1.Text
                Case 2
                    Description = lblDesc2.Text
                Case 3
                    Description = lblDesc3.Text
                Case 4
                    Description = lblDesc4.Text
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
                Case 16
                    Description = lblDesc16.Text
                Case 17
                    Description = lblDesc17.Text
                Case 18
                    Description = lblDesc18.Text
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
                Case 4
                    lblDesc4.Text = Value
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
                Case 16
                    lblDesc16.Text = Value
                Case 17
                    lblDesc17.Text = Value
                Case 18
                    lblDesc18.Text = Value
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Must stay equal to the number of cases handled by Description.
    ''' </summary>
    ReadOnly Property DescriptionNum() As Integer
        Get
            Return 18
        End Get
    End Property

    ''' <summary>
    ''' Only index 1 is wired, to the output checkbox; other indexes read False and ignore writes.
    ''' Writing it raises chkOut_CheckedChanged, which can refuse the change.
    ''' </summary>
    Property Checked(ByVal i As Integer) As Boolean
        Get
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
    ''' <summary>
    ''' Scales every PowerPacks shape in the container by the given factors; labels are not resized
    ''' here.
    ''' </summary>
    Sub Shrink(ByVal s As SizeF)
        Dim l As Microsoft.VisualBasic.PowerPacks.Shape
        For Each l In ShapeContainer1.Shapes
            l.Scale(s)
        Next
    End Sub
    ''' <summary>
    ''' Lays out the wide form for a zoom level, with widths growing as powers of two. Zoom 1 gives
    ''' a frame of 360 and modules of 240 and 120, and zoom 2 doubles them to 720, 480 and 240.
    ''' Module 2 starts where module 1 ends and module 3 starts half way across module 1, so the
    ''' widths must be set before the positions derived from them.
    ''' </summary>
    Sub ShowLabels(ByVal DFXXZoom As Integer)
        Dim obj As Object
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 3 * 120
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 2 * 120
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule3.Width = 2 ^ (DFXXZoom - 1) * 120

        shpModule2.Left = shpModule1.Width
        shpModule3.Left = shpModule1.Width \ 2
        ' Both address labels keep lblAdd1's left margin on each side inside their module.
        lblAdd1.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Width = shpModule2.Width - 2 * lblAdd1.Left
        lblAdd2.Left = shpModule1.Width + lblAdd1.Left

        ' The value labels form one column just right of lblDescV, with a gap of 2^(zoom-1) pixels
        ' (1 at zoom 1, 2 at zoom 2).
        lblV.Left = lblDescV.Left + lblDescV.Width + CInt(2 ^ (DFXXZoom - 1))
        lblI.Left = lblV.Left
        lblP.Left = lblV.Left
        lblQ.Left = lblV.Left
        lblA.Left = lblV.Left
        lblFi.Left = lblV.Left
        lblWh.Left = lblV.Left
        lblkWh.Left = lblV.Left

        ' Output indicators take the input column's left offset shifted by module 1's width, so
        ' outputs 1 to 8 and 10 line up inside module 2. Output 9 alone is placed half way across
        ' module 1.
        shpOUT1.Left = shpIN1.Left + shpModule2.Left
        shpOUT2.Left = shpOUT1.Left
        shpOUT3.Left = shpOUT1.Left
        shpOUT4.Left = shpOUT1.Left
        shpOUT5.Left = shpOUT1.Left
        shpOUT6.Left = shpOUT1.Left
        shpOUT7.Left = shpOUT1.Left
        shpOUT8.Left = shpOUT1.Left
        shpOUT10.Left = shpOUT1.Left

        shpOUT9.Left = shpIN1.Left + shpModule1.Width \ 2

        ' The prefix test matches every label whose name starts with "lblDesc", which includes
        ' lblDescV as well as lblDesc1 to lblDesc18.
        For Each obj In Me.Controls
            If TypeOf obj Is Label Then
                If LeftStr(CType(obj, Label).Name, 7) = "lblDesc" Then CType(obj, Label).Visible = True
            End If
        Next

        ' The name label spans modules 1 and 2, less its left margin on both sides.
        lblName.Width = shpModule1.Width + shpModule2.Width - 2 * lblName.Left

        ' The control's width equals the frame width, so the parent's layout follows the zoom.
        Me.Width = 2 ^ (DFXXZoom - 1) * 3 * 120
    End Sub
    ''' <summary>
    ''' Compact counterpart of ShowLabels: the same steps with a base unit of 40 instead of 120
    ''' (zoom 1 gives 120, 80 and 40), and with every "lblDesc" label hidden. Any layout change has
    ''' to be made in both methods.
    ''' </summary>
    Sub HideLabels(ByVal DFXXZoom As Integer)
        Dim obj As Object
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 3 * 40
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 2 * 40
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule3.Width = 2 ^ (DFXXZoom - 1) * 40

        shpModule2.Left = shpModule1.Width
        shpModule3.Left = shpModule1.Width \ 2
        lblAdd1.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Width = shpModule2.Width - 2 * lblAdd1.Left
        lblAdd2.Left = shpModule1.Width + lblAdd1.Left

        ' With descriptions hidden, the value column is right-aligned against the left edge of
        ' module 2 instead, with a 2^(zoom-1) gap.
        lblV.Left = shpModule2.Left - lblV.Width - CInt(2 ^ (DFXXZoom - 1))
        lblI.Left = lblV.Left
        lblP.Left = lblV.Left
        lblQ.Left = lblV.Left
        lblA.Left = lblV.Left
        lblFi.Left = lblV.Left
        lblWh.Left = lblV.Left
        lblkWh.Left = lblV.Left

        shpOUT1.Left = shpIN1.Left + shpModule2.Left
        shpOUT2.Left = shpOUT1.Left
        shpOUT3.Left = shpOUT1.Left
        shpOUT4.Left = shpOUT1.Left
        shpOUT5.Left = shpOUT1.Left
        shpOUT6.Left = shpOUT1.Left
        shpOUT7.Left = shpOUT1.Left
        shpOUT8.Left = shpOUT1.Left
        shpOUT10.Left = shpOUT1.Left

        shpOUT9.Left = shpIN1.Left + shpModule1.Width \ 2

        For Each obj In Me.Controls
            If TypeOf obj Is Label Then
                If LeftStr(CType(obj, Label).Name, 7) = "lblDesc" Then CType(obj, Label).Visible = False
            End If
        Next

        lblName.Width = shpModule1.Width + shpModule2.Width - 2 * lblName.Left

        Me.Width = 2 ^ (DFXXZoom - 1) * 3 * 40
    End Sub
    ''' <summary>
    ''' Applies one received 16-bit word s that came from address a. For t = 0 (input block), the
    ''' offset a minus the base selects the register. For t = 1 (output block), only offset 0 is
    ''' decoded. Offsets with no case leave the display unchanged.
    ''' </summary>
    Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        Dim f As Single
        Dim i As Integer
        Dim ao As Byte
        Select Case t
            Case 0
                Select Case a - DFXXAddress
                    Case 0
                        ' Offset 0 on the input side is a bit field. Bits 0 to 7 colour shpIN1 to
                        ' shpIN8, red when set and lime when clear; for example, s = &H0081 turns
                        ' IN1 and IN8 red and the rest lime.
                        If (s And &H1) <> 0 Then
                            shpIN1.FillGradientColor = Color.Red
                        Else
                            shpIN1.FillGradientColor = Color.Lime
                        End If
                        If (s And &H2) <> 0 Then
                            shpIN2.FillGradientColor = Color.Red
                        Else
                            shpIN2.FillGradientColor = Color.Lime
                        End If
                        If (s And &H4) <> 0 Then
                            shpIN3.FillGradientColor = Color.Red
                        Else
                            shpIN3.FillGradientColor = Color.Lime
                        End If
                        If (s And &H8) <> 0 Then
                            shpIN4.FillGradientColor = Color.Red
                        Else
                            shpIN4.FillGradientColor = Color.Lime
                        End If
                        If (s And &H10) <> 0 Then
                            shpIN5.FillGradientColor = Color.Red
                        Else
                            shpIN5.FillGradientColor = Color.Lime
                        End If
                        If (s And &H20) <> 0 Then
                            shpIN6.FillGradientColor = Color.Red
                        Else
                            shpIN6.FillGradientColor = Color.Lime
                        End If
                        If (s And &H40) <> 0 Then
                            shpIN7.FillGradientColor = Color.Red
                        Else
                            shpIN7.FillGradientColor = Color.Lime
                        End If
                        If (s And &H80) <> 0 Then
                            shpIN8.FillGradientColor = Color.Red
                        Else
                            shpIN8.FillGradientColor = Color.Lime
                        End If

                        ' Bit 15 of the same word gives both address captions a lime background;
                        ' when it is clear they go back to white.
                        If (s And &H8000) <> 0 Then
                            lblAdd1.BackColor = Color.Lime
                            lblAdd2.BackColor = Color.Lime
                        Else
                            lblAdd1.BackColor = Color.White
                            lblAdd2.BackColor = Color.White
                        End If
                    Case 1
                        ' Fixed-point display: here s = 2305 shows "230.5", and the next case
                        ' divides by 100, so 2305 shows "23.05".
                        lblV.Text = Format(s / 10, "0.0")
                    Case 2
                        lblI.Text = Format(s / 100, "0.00")
                    Case 3
                        ' Offsets 3 to 6 read the unsigned word as two's complement signed. Values
                        ' above 32767 wrap negative, so 65535 becomes -1 and 32768 becomes -32768.
                        f = s
                        If f > 32767 Then f = f - 65536
                        lblP.Text = f
                    Case 4
                        f = s
                        If f > 32767 Then f = f - 65536
                        lblA.Text = f
                    Case 5
                        f = s
                        If f > 32767 Then f = f - 65536
                        lblQ.Text = f
                    Case 6
                        f = s
                        If f > 32767 Then f = f - 65536
                        ' After the sign step the value is divided by 1000: s = 64536 gives -1000
                        ' and shows "-1.000".
                        f = f / 1000
                        lblFi.Text = Format(f, "0.000")
                    Case 7
                        lblWh.Text = s
                    Case 8
                        ' Offsets 8 and 9 together form one 32-bit count, with offset 8 as the low
                        ' word and offset 9 as the high word. Whichever word arrives, the other
                        ' half is read from the stored input status of the neighbouring address in
                        ' Map. The label is only right once both words have been stored. Example:
                        ' high 1 and low 5 give 65536 + 5 = 65541.
                        lblkWh.Text = CUInt(Map(a + 1).Inp.Status) * 65536 + s
                    Case 9
                        lblkWh.Text = CUInt(s) * 65536 + Map(a - 1).Inp.Status
                End Select
            Case 1
                ao = a - DFXXAddress
                Select Case ao
                    Case 0
                        ' On the output side, bits 0 to 9 colour shpOUT1 to shpOUT10, red when set
                        ' and lime when clear; for example, s = &H0205 turns OUT1, OUT3 and OUT10
                        ' red.
                        If (s And &H1) <> 0 Then
                            shpOUT1.FillGradientColor = Color.Red
                        Else
                            shpOUT1.FillGradientColor = Color.Lime
                        End If
                        If (s And &H2) <> 0 Then
                            shpOUT2.FillGradientColor = Color.Red
                        Else
                            shpOUT2.FillGradientColor = Color.Lime
                        End If
                        If (s And &H4) <> 0 Then
                            shpOUT3.FillGradientColor = Color.Red
                        Else
                            shpOUT3.FillGradientColor = Color.Lime
                        End If
                        If (s And &H8) <> 0 Then
                            shpOUT4.FillGradientColor = Color.Red
                        Else
                            shpOUT4.FillGradientColor = Color.Lime
                        End If
                        If (s And &H10) <> 0 Then
                            shpOUT5.FillGradientColor = Color.Red
                        Else
                            shpOUT5.FillGradientColor = Color.Lime
                        End If
                        If (s And &H20) <> 0 Then
                            shpOUT6.FillGradientColor = Color.Red
                        Else
                            shpOUT6.FillGradientColor = Color.Lime
                        End If
                        If (s And &H40) <> 0 Then
                            shpOUT7.FillGradientColor = Color.Red
                        Else
                            shpOUT7.FillGradientColor = Color.Lime
                        End If
                        If (s And &H80) <> 0 Then
                            shpOUT8.FillGradientColor = Color.Red
                        Else
                            shpOUT8.FillGradientColor = Color.Lime
                        End If
                        If (s And &H100) <> 0 Then
                            shpOUT9.FillGradientColor = Color.Red
                        Else
                            shpOUT9.FillGradientColor = Color.Lime
                        End If
                        If (s And &H200) <> 0 Then
                            shpOUT10.FillGradientColor = Color.Red
                        Else
                            shpOUT10.FillGradientColor = Color.Lime
                        End If
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Recolours module frames from a diagnostic value. A value of 3 or more paints red with an
    ''' orange-red border, and anything lower paints green with a forest-green border. For t = 0
    ''' only the input module changes; any other t changes both output modules together.
    ''' </summary>
    Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        If t = 0 Then
            If d >= 3 Then
                shpModule1.BackColor = Color.Red
                shpModule1.BorderColor = Color.OrangeRed
            Else
                shpModule1.BackColor = Color.Green
                shpModule1.BorderColor = Color.ForestGreen
            End If
        Else
            If d >= 3 Then
                shpModule2.BackColor = Color.Red
                shpModule2.BorderColor = Color.OrangeRed
                shpModule3.BackColor = Color.Red
                shpModule3.BorderColor = Color.OrangeRed
            Else
                shpModule2.BackColor = Color.Green
                shpModule2.BorderColor = Color.ForestGreen
                shpModule3.BackColor = Color.Green
                shpModule3.BorderColor = Color.ForestGreen
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only hides the control; it stays in its parent's Controls and keeps its state.
    ''' </summary>
    Sub Delete()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Sends one command frame through the driver while the driver's Locked field holds this
    ''' control's handle, then sets Locked to OldOwner. A reply is processed only if one is already
    ''' available straight after Transmit. An acknowledgement sets the supervisor's PollAddress from
    ''' the target address.
    ''' </summary>
    Private Sub SetOut(ByVal c As Byte, ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte)
        Dim OldOwner As IntPtr
        DXPDriver.clsDriver.Locked = Me.Handle
        DXPDriver.clsDriver.Transmit(c, a, dh, dl)
        If DXPDriver.clsDriver.DataAvailable Then
            DXPDriver.clsDriver.Process()
            If DXPDriver.clsDriver.Ack Then clsSupervisor.PollAddress = 255 + a
        End If
        DXPDriver.clsDriver.Locked = OldOwner
    End Sub

    ''' <summary>
    ''' Starts in-place editing of the clicked label using a text box on the parent form.
    ''' frmGroup.lblEdit and ChangeHandle record which label and which control own the current edit,
    ''' so the next edit can write the text back to the right label.
    ''' </summary>
    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblName.DoubleClick, lblDesc9.DoubleClick, lblDesc8.DoubleClick, lblDesc7.DoubleClick, lblDesc6.DoubleClick, lblDesc5.DoubleClick, lblDesc3.DoubleClick, lblDesc2.DoubleClick, lblDesc16.DoubleClick, lblDesc15.DoubleClick, lblDesc14.DoubleClick, lblDesc13.DoubleClick, lblDesc12.DoubleClick, lblDesc11.DoubleClick, lblDesc10.DoubleClick, lblDesc1.DoubleClick, lblAdd1.DoubleClick
        Dim l As Label, t As TextBox
        Dim [cObj] As Object
        For Each [cObj] In Me.Parent.Controls
            If TypeOf [cObj] Is TextBox Then
                t = [cObj]
                l = CType(sender, Label)
                ' When a box is already open, its text is first saved into the previously edited
                ' label, unless that label's name starts with "lblAdd".
                If t.Visible Then
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
                        frmGroup.lblEdit.Text = t.Text
                    End If
                End If
                frmGroup.lblEdit = l
                frmGroup.ChangeHandle = Me.Handle
                ' The label's position is relative to this control, so the control's own offset is
                ' added to place the box in parent coordinates; size, text and font are copied so
                ' the box covers the label exactly.
                t.Top = Me.Top + l.Top
                t.Left = Me.Left + l.Left
                t.Size = l.Size
                t.Text = l.Text
                t.Font = l.Font
                t.SelectAll()
                t.Visible = True
                t.Focus()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Left-button actions on the address label and module frames, by modifier key: Ctrl copies the
    ''' module, Alt deletes it, and Shift on the address label opens the caption editor. The keys
    ''' are checked in that order, so Ctrl+Alt copies rather than deletes, and a plain click does
    ''' nothing.
    ''' </summary>
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd1.MouseDown, shpModule1.MouseDown, shpModule2.MouseDown, shpModule3.MouseDown
        Dim d As frmGroup
        d = CType(Me.ParentForm, frmGroup)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                d.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                d.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                If sender Is lblAdd1 Then lblDesc_DoubleClick(sender, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The tooltip shows the label's current text, so captions too long to fit can be read in full.
    ''' The cast requires this control's form to have an mdiMaps form as its own parent.
    ''' </summary>
    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblName.MouseEnter, lblDesc9.MouseEnter, lblDesc8.MouseEnter, lblDesc7.MouseEnter, lblDesc6.MouseEnter, lblDesc5.MouseEnter, lblDesc3.MouseEnter, lblDesc2.MouseEnter, lblDesc16.MouseEnter, lblDesc15.MouseEnter, lblDesc14.MouseEnter, lblDesc13.MouseEnter, lblDesc12.MouseEnter, lblDesc11.MouseEnter, lblDesc10.MouseEnter, lblDesc1.MouseEnter, lblAdd1.MouseEnter
        Dim d As mdiMaps
        d = CType(Me.ParentForm.ParentForm, mdiMaps)
        d.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub

    ''' <summary>
    ''' Shows the shape's Tag as a tooltip just right of the shape for 1000 ms.
    ''' </summary>
    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN8.MouseEnter, shpIN7.MouseEnter, shpIN6.MouseEnter, shpIN5.MouseEnter, shpIN4.MouseEnter, shpIN3.MouseEnter, shpIN2.MouseEnter, shpIN1.MouseEnter
        Dim d As mdiMaps
        Dim s As Microsoft.VisualBasic.PowerPacks.OvalShape
        d = CType(Me.ParentForm.ParentForm, mdiMaps)
        s = CType(sender, Microsoft.VisualBasic.PowerPacks.OvalShape)
        d.tltSupervisor.Show(s.Tag, Me, s.Left + s.Width, s.Top, 1000)
    End Sub

    Private Sub shpOUT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpOUT9.MouseEnter, shpOUT8.MouseEnter, shpOUT7.MouseEnter, shpOUT6.MouseEnter, shpOUT5.MouseEnter, shpOUT4.MouseEnter, shpOUT3.MouseEnter, shpOUT2.MouseEnter, shpOUT10.MouseEnter, shpOUT1.MouseEnter
        Dim d As mdiMaps
        Dim s As Microsoft.VisualBasic.PowerPacks.RectangleShape
        d = CType(Me.ParentForm.ParentForm, mdiMaps)
        s = CType(sender, Microsoft.VisualBasic.PowerPacks.RectangleShape)
        d.tltSupervisor.Show(s.Tag, Me, s.Left + s.Width, s.Top, 1000)
    End Sub

    ''' <summary>
    ''' Same tooltip behaviour for the value labels, using their Tag rather than the value they
    ''' display.
    ''' </summary>
    Private Sub lblIn_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblWh.MouseEnter, lblV.MouseEnter, lblQ.MouseEnter, lblP.MouseEnter, lblkWh.MouseEnter, lblI.MouseEnter, lblFi.MouseEnter, lblA.MouseEnter
        Dim d As mdiMaps
        Dim l As Label
        d = CType(Me.ParentForm.ParentForm, mdiMaps)
        l = CType(sender, Label)
        d.tltSupervisor.Show(l.Tag, Me, l.Left + l.Width, l.Top, 1000)
    End Sub


    ''' <summary>
    ''' Claims or releases the output side of the shared Map entry at the base address. A check is
    ''' refused when the entry already holds an ID other than 0 or &amp;H49. In that case the box is
    ''' unchecked, which re-enters this handler through the else branch and hides the output shapes
    ''' again. That branch then exits early with Map untouched.
    ''' </summary>
    Private Sub chkOut_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOut.CheckedChanged
        Dim d As frmGroup
        d = CType(Me.ParentForm, frmGroup)
        If chkOut.Checked Then
            If Map(DFXXAddress).Out.ID <> 0 And Map(DFXXAddress).Out.ID <> &H49 Then
                chkOut.Checked = False
                Exit Sub
            End If
            shpOUT1.Visible = True
            shpOUT2.Visible = True
            shpOUT3.Visible = True
            shpOUT4.Visible = True
            shpOUT5.Visible = True
            shpOUT6.Visible = True
            shpOUT7.Visible = True
            shpOUT8.Visible = True
            shpOUT9.Visible = True
            shpOUT10.Visible = True
            ' Descriptions 9 to 18 reappear only while the group form reports its labels as
            ' visible.
            If d.LabelVisible Then
                lblDesc9.Visible = True
                lblDesc10.Visible = True
                lblDesc11.Visible = True
                lblDesc12.Visible = True
                lblDesc13.Visible = True
                lblDesc14.Visible = True
                lblDesc15.Visible = True
                lblDesc16.Visible = True
                lblDesc17.Visible = True
                lblDesc18.Visible = True
            End If
            shpModule2.Visible = True
            shpModule3.Visible = True
            ' Marks the Map entry as taken by this control's output block.
            Map(DFXXAddress).Out.ID = &H49
        Else
            shpOUT1.Visible = False
            shpOUT2.Visible = False
            shpOUT3.Visible = False
            shpOUT4.Visible = False
            shpOUT5.Visible = False
            shpOUT6.Visible = False
            shpOUT7.Visible = False
            shpOUT8.Visible = False
            shpOUT9.Visible = False
            shpOUT10.Visible = False

            lblDesc9.Visible = False
            lblDesc10.Visible = False
            lblDesc11.Visible = False
            lblDesc12.Visible = False
            lblDesc13.Visible = False
            lblDesc14.Visible = False
            lblDesc15.Visible = False
            lblDesc16.Visible = False
            lblDesc17.Visible = False
            lblDesc18.Visible = False

            shpModule2.Visible = False
            shpModule3.Visible = False

            ' An ID of another kind is never cleared here, and in that case Fail is not reset
            ' either.
            If Map(DFXXAddress).Out.ID <> 0 And Map(DFXXAddress).Out.ID <> &H49 Then Exit Sub
            Map(DFXXAddress).Out.ID = 0
        End If
        ' Both successful paths clear the failure value and repaint the output modules green
        ' through SetDiagnostic.
        Map(DFXXAddress).Out.Fail = 0
        SetDiagnostic(Map(DFXXAddress).Out.Fail, DFXXAddress, 1)
    End Sub

    Private Sub shpOUT_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpOUT9.MouseDown, shpOUT8.MouseDown, shpOUT7.MouseDown, shpOUT6.MouseDown, shpOUT5.MouseDown, shpOUT4.MouseDown, shpOUT3.MouseDown, shpOUT2.MouseDown, shpOUT10.MouseDown, shpOUT1.MouseDown
        Dim ao As Byte
        ' The shape's AccessibleDescription holds its 1-based output number, and ao is that number
        ' minus one. Outputs 1 to 8 use command &H12 with mask 2^ao. Outputs 9 and 10 use &H13
        ' with the bit index reduced by 8, so output 10 gives ao = 9 and mask 2.
        ao = Val(CType(sender, Microsoft.VisualBasic.PowerPacks.Shape).AccessibleDescription) - 1
        ' A left click sends the mask in both data bytes, and a right click sends the mask with a
        ' zero second byte.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If ao < 8 Then
                SetOut(&H12, DFXXAddress, 2 ^ ao, 2 ^ ao)
            Else
                SetOut(&H13, DFXXAddress, 2 ^ (ao - 8), 2 ^ (ao - 8))
            End If
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            If ao < 8 Then
                SetOut(&H12, DFXXAddress, 2 ^ ao, 0)
            Else
                SetOut(&H13, DFXXAddress, 2 ^ (ao - 8), 0)
            End If
        End If
    End Sub
End Class
