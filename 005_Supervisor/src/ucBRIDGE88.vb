' Draws and drives one four-address module block on the supervisor map: four adjacent module
' frames numbered from a base address, eight input indicators for the first two addresses and
' eight clickable virtual outputs for the last two. The host sets Address, then calls ShowLabels
' or HideLabels to lay the block out at a zoom level. It then passes polled data to UpdateStatus
' and SetDiagnostic, which pick a frame or row of indicators by the offset of the reported address
' from the base. Clicking a virtual output sends a command through clsDriver in SetOut. Label
' edits, copying and deletion go to the parent frmGroup, and hover tooltips go to the grandparent
' mdiMaps window.
Imports Microsoft.VisualBasic.PowerPacks
Imports DXPDriver

Public Class ucBRIDGE88
    ''' <summary>
    ''' Base address of the block; every offset used by UpdateStatus, SetDiagnostic, ValidAddress
    ''' and the output clicks is counted from it.
    ''' </summary>
    Dim DFXXAddress As Byte = 1

    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal value As Byte)
            ' Only bases one above a multiple of four are accepted. For 5, (5-1) Mod 4 = 0 and it
            ' passes; for 6 the remainder 1 converts to True and the old address is kept. For 0
            ' the remainder is -1, so it is rejected too.
            If (value - 1) Mod 4 Then Exit Property
            ' 253 would pass the step test but is refused here, so the highest base is 249, whose
            ' block 249–252 still fits in a Byte.
            If value > 252 Then Exit Property

            DFXXAddress = value
            ' The four address labels show base, base+1, base+2 and base+3. With base 5 they read
            ' 5, 6, 7 and 8.
            lblAdd1.Text = Format(DFXXAddress, "")
            lblAdd2.Text = Format((DFXXAddress + 1), "")
            lblAdd3.Text = Format((DFXXAddress + 2), "")
            lblAdd4.Text = Format((DFXXAddress + 3), "")
            ' Combines the name GetModuleNameFromID returns for this ID, a dash and the base
            ' address.
            AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format(DFXXAddress, "")
        End Set
    End Property
    ''' <summary>
    ''' Default property that is True only when a lies in base..base+3 and t is 0 or 1. With base 5,
    ''' (8, 1) gives True, while (9, 0) and (6, 2) give False.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If a >= DFXXAddress And a <= DFXXAddress + 3 Then

                If t = 0 Or t = 1 Then
                    Return True
                End If

            End If

            Return False
        End Get
    End Property
    ''' <summary>
    ''' Fixed type code. The Address setter passes it to GetModuleNameFromID to build
    ''' AccessibleDescription.
    ''' </summary>
    Public ReadOnly Property ID() As Byte
        Get
            Return 149
        End Get
    End Property
    ''' <summary>
    ''' Position is the control's Left coordinate inside its parent.
    ''' </summary>
    Public Property Position() As Integer
        Get
            Return Left
        End Get
        Set(ByVal value As Integer)
            Left = value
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
    ''' Indexes 1 to 16 map to lblDesc1 to lblDesc16. Reading any other index returns Nothing, and
    ''' setting one changes nothing.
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
                Case 4
                    Return lblDesc4.Text
                Case 5
                    Return lblDesc5.Text
                Case 6
                    Return lblDesc6.Text
                Case 7
                    Return lblDesc7.Text
                Case 8
                    Return lblDesc8.Text
                Case 9
                    Return lblDesc9.Text
                Case 10
                    Return lblDesc10.Text
                Case 11
                    Return lblDesc11.Text
                Case 12
                    Return lblDesc12.Text
                Case 13
                    Return lblDesc13.Text
                Case 14
                    Return lblDesc14.Text
                Case 15
                    Return lblDesc15.Text
                Case 16
                    Return lblDesc16.Text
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
                Case 4
                    lblDesc4.Text = value
                Case 5
                    lblDesc5.Text = value
                Case 6
                    lblDesc6.Text = value
                Case 7
                    lblDesc7.Text = value
                Case 8
                    lblDesc8.Text = value
                Case 9
                    lblDesc9.Text = value
                Case 10
                    lblDesc10.Text = value
                Case 11
                    lblDesc11.Text = value
                Case 12
                    lblDesc12.Text = value
                Case 13
                    lblDesc13.Text = value
                Case 14
                    lblDesc14.Text = value
                Case 15
                    lblDesc15.Text = value
                Case 16
                    lblDesc16.Text = value
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Matches the sixteen cases handled by Description.
    ''' </summary>
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 16
        End Get
    End Property
    ''' <summary>
    ''' Scales every shape in ShapeContainer1 by s. Labels and the control's own size are left
    ''' unchanged.
    ''' </summary>
    Public Sub Shrink(ByVal s As SizeF)
        Dim shp As Shape

        For Each shp In ShapeContainer1.Shapes
            shp.Scale(s)
        Next
    End Sub
    ''' <summary>
    ''' Each module frame is 2^(zoom-1)*120 wide, so zoom 1 gives 120 per frame and 480 in all, and
    ''' zoom 2 gives 240 and 960. The Double from ^ is converted when it is assigned.
    ''' </summary>
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        Dim d As Object

        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 4 * 120

        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule3.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule4.Width = 2 ^ (DFXXZoom - 1) * 120

        ' Frames sit edge to edge, each starting one frame width after the previous one.
        shpModule2.Left = shpModule1.Width
        shpModule3.Left = 2 * shpModule1.Width
        shpModule4.Left = 3 * shpModule1.Width

        ' Each address label leaves a margin equal to lblAdd1.Left on both sides of its frame.
        lblAdd1.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd3.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd4.Width = shpModule1.Width - 2 * lblAdd1.Left

        ' Each Left is built from the one before, so these three lines must keep this order.
        lblAdd2.Left = shpModule1.Width + lblAdd1.Left
        lblAdd3.Left = shpModule1.Width + lblAdd2.Left
        lblAdd4.Left = shpModule1.Width + lblAdd3.Left

        lblName.Width = 4 * shpModule1.Width - 2 * lblName.Left

        ' The lblDesc name test picks out the description labels, which are shown only in this
        ' wide layout.
        For Each d In Me.Controls
            If TypeOf d Is Label Then
                If LeftStr(CType(d, Label).Name, 7) = "lblDesc" Then
                    CType(d, Label).Visible = True
                End If
            End If
        Next

        ' Moves inputs 5–8 one frame to the right of inputs 1–4, into the second frame.
        shpIN5.Left = shpModule1.Width + shpIN1.Left
        shpIN6.Left = shpModule1.Width + shpIN1.Left
        shpIN7.Left = shpModule1.Width + shpIN1.Left
        shpIN8.Left = shpModule1.Width + shpIN1.Left

        ' Uses shpIN5.Left as set just above, so it must come after those lines. It places virtual
        ' outputs 1–4 in the third frame.
        shpVIRT1.Left = shpModule1.Width + shpIN5.Left
        shpVIRT2.Left = shpModule1.Width + shpIN5.Left
        shpVIRT3.Left = shpModule1.Width + shpIN5.Left
        shpVIRT4.Left = shpModule1.Width + shpIN5.Left

        ' Places virtual outputs 5–8 one frame further right, in the fourth frame.
        shpVIRT5.Left = shpModule1.Width + shpVIRT1.Left
        shpVIRT6.Left = shpModule1.Width + shpVIRT1.Left
        shpVIRT7.Left = shpModule1.Width + shpVIRT1.Left
        shpVIRT8.Left = shpModule1.Width + shpVIRT1.Left

        ' Makes the control exactly as wide as the frame shape.
        Width = 2 ^ (DFXXZoom - 1) * 4 * 120
    End Sub
    ''' <summary>
    ''' Same layout as ShowLabels with 40 instead of 120 per frame (zoom 1 gives 40 and 160 in all),
    ''' and with the description labels hidden. The two methods must be changed together.
    ''' </summary>
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        Dim d As Object

        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 4 * 40

        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule3.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule4.Width = 2 ^ (DFXXZoom - 1) * 40

        shpModule2.Left = shpModule1.Width
        shpModule3.Left = 2 * shpModule1.Width
        shpModule4.Left = 3 * shpModule1.Width

        lblAdd1.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd3.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd4.Width = shpModule1.Width - 2 * lblAdd1.Left

        lblAdd2.Left = shpModule1.Width + lblAdd1.Left
        lblAdd3.Left = shpModule1.Width + lblAdd2.Left
        lblAdd4.Left = shpModule1.Width + lblAdd3.Left

        lblName.Width = 4 * shpModule1.Width - 2 * lblName.Left

        For Each d In Me.Controls
            If TypeOf d Is Label Then
                If LeftStr(CType(d, Label).Name, 7) = "lblDesc" Then
                    CType(d, Label).Visible = False
                End If
            End If
        Next

        shpIN5.Left = shpModule1.Width + shpIN1.Left
        shpIN6.Left = shpModule1.Width + shpIN1.Left
        shpIN7.Left = shpModule1.Width + shpIN1.Left
        shpIN8.Left = shpModule1.Width + shpIN1.Left

        shpVIRT1.Left = shpModule1.Width + shpIN5.Left
        shpVIRT2.Left = shpModule1.Width + shpIN5.Left
        shpVIRT3.Left = shpModule1.Width + shpIN5.Left
        shpVIRT4.Left = shpModule1.Width + shpIN5.Left

        shpVIRT5.Left = shpModule1.Width + shpVIRT1.Left
        shpVIRT6.Left = shpModule1.Width + shpVIRT1.Left
        shpVIRT7.Left = shpModule1.Width + shpVIRT1.Left
        shpVIRT8.Left = shpModule1.Width + shpVIRT1.Left

        Width = 2 ^ (DFXXZoom - 1) * 4 * 40
    End Sub
    ''' <summary>
    ''' a - base picks the row: 0 for inputs 1–4, 1 for inputs 5–8, 2 for virtual 1–4, 3 for virtual
    ''' 5–8. Offsets of 4 or more match no case. In s, bits 0–3 turn the four indicators red when
    ''' set and lime when clear. For example, s = &amp;H8005 at offset 0 makes IN1 and IN3 red, IN2
    ''' and IN4 lime, and lblAdd1 lime.
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)
        Select Case (a - DFXXAddress)
            Case 0
                If s And 1 Then shpIN1.FillGradientColor = Color.Red Else shpIN1.FillGradientColor = Color.Lime
                If s And 2 Then shpIN2.FillGradientColor = Color.Red Else shpIN2.FillGradientColor = Color.Lime
                If s And 4 Then shpIN3.FillGradientColor = Color.Red Else shpIN3.FillGradientColor = Color.Lime
                If s And 8 Then shpIN4.FillGradientColor = Color.Red Else shpIN4.FillGradientColor = Color.Lime

                ' Bit 15 of the status word colours that address's label lime; when it is clear
                ' the label goes white.
                If s And &H8000 Then lblAdd1.BackColor = Color.Lime Else lblAdd1.BackColor = Color.White
            Case 1
                If s And 1 Then shpIN5.FillGradientColor = Color.Red Else shpIN5.FillGradientColor = Color.Lime
                If s And 2 Then shpIN6.FillGradientColor = Color.Red Else shpIN6.FillGradientColor = Color.Lime
                If s And 4 Then shpIN7.FillGradientColor = Color.Red Else shpIN7.FillGradientColor = Color.Lime
                If s And 8 Then shpIN8.FillGradientColor = Color.Red Else shpIN8.FillGradientColor = Color.Lime

                If s And &H8000 Then lblAdd2.BackColor = Color.Lime Else lblAdd2.BackColor = Color.White
            Case 2
                If s And 1 Then shpVIRT1.FillGradientColor = Color.Red Else shpVIRT1.FillGradientColor = Color.Lime
                If s And 2 Then shpVIRT2.FillGradientColor = Color.Red Else shpVIRT2.FillGradientColor = Color.Lime
                If s And 4 Then shpVIRT3.FillGradientColor = Color.Red Else shpVIRT3.FillGradientColor = Color.Lime
                If s And 8 Then shpVIRT4.FillGradientColor = Color.Red Else shpVIRT4.FillGradientColor = Color.Lime

                If s And &H8000 Then lblAdd3.BackColor = Color.Lime Else lblAdd3.BackColor = Color.White
            Case 3
                If s And 1 Then shpVIRT5.FillGradientColor = Color.Red Else shpVIRT5.FillGradientColor = Color.Lime
                If s And 2 Then shpVIRT6.FillGradientColor = Color.Red Else shpVIRT6.FillGradientColor = Color.Lime
                If s And 4 Then shpVIRT7.FillGradientColor = Color.Red Else shpVIRT7.FillGradientColor = Color.Lime
                If s And 8 Then shpVIRT8.FillGradientColor = Color.Red Else shpVIRT8.FillGradientColor = Color.Lime

                If s And &H8000 Then lblAdd4.BackColor = Color.Lime Else lblAdd4.BackColor = Color.White
        End Select
    End Sub
    ''' <summary>
    ''' Uses the same offset selection as UpdateStatus. A diagnostic value of 3 or more colours that
    ''' frame red with an OrangeRed border; 0 to 2 colour it green with a ForestGreen border.
    ''' </summary>
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        Select Case (a - DFXXAddress)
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
    End Sub
    ''' <summary>
    ''' Only hides the control. It stays in its parent's Controls collection.
    ''' </summary>
    Public Sub Delete()
        Hide()
    End Sub
    ''' <summary>
    ''' Command code passed to clsDriver.Transmit by SetOut.
    ''' </summary>
    Private Const CMD_SENDDATA As Byte = &H10 'set output
    ''' <summary>
    ''' Sends one output command to address a, with dh and dl as data bytes.
    ''' </summary>
    Private Sub SetOut(ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte)
        Dim OldHandle As IntPtr = clsDriver.Locked

        ' Locked holds this control's handle for the whole send-and-reply exchange. Afterwards it
        ' is reset to the holder saved in OldHandle.
        clsDriver.Locked = Handle
        clsDriver.Transmit(CMD_SENDDATA, a, dh, dl)

        ' The reply is checked once, straight after Transmit. If no data is available, Ack is not
        ' looked at and PollAddress is left as it was.
        If clsDriver.DataAvailable Then
            clsDriver.Process()

            ' On acknowledgement, the supervisor's poll address is set to one below the address
            ' just written.
            If clsDriver.Ack Then clsSupervisor.PollAddress = a - 1
        End If

        clsDriver.Locked = OldHandle
    End Sub
    ''' <summary>
    ''' Opens the parent's TextBox as an in-place editor over the clicked label and records that
    ''' label and this control's Handle in frmGroup.
    ''' </summary>
    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lblAdd1.DoubleClick, lblDesc16.DoubleClick, lblDesc15.DoubleClick, lblDesc14.DoubleClick, lblDesc13.DoubleClick, lblDesc12.DoubleClick, lblDesc11.DoubleClick, lblDesc10.DoubleClick, lblDesc9.DoubleClick, lblDesc8.DoubleClick, lblDesc7.DoubleClick, lblDesc6.DoubleClick, lblDesc5.DoubleClick, lblDesc4.DoubleClick, lblDesc3.DoubleClick, lblDesc2.DoubleClick, lblDesc1.DoubleClick, lblName.DoubleClick
        Dim d As Object
        Dim t As TextBox
        Dim lbl As Label

        For Each d In Parent.Controls
            If TypeOf d Is TextBox Then
                t = d
                lbl = (CType(sender, Label))

                ' A visible box means another edit is still open. Its text is first written back
                ' to the label edited before, unless that label's name starts with lblAdd.
                If t.Visible Then
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then frmGroup.lblEdit.Text = t.Text
                End If

                frmGroup.lblEdit = lbl
                frmGroup.ChangeHandle = Handle

                ' Label coordinates are relative to this control, so the control's own Top and
                ' Left are added to place the box in parent coordinates.
                t.Top = Top + lbl.Top
                t.Left = Left + lbl.Left

                t.Size = CType(sender, Label).Size
                t.Text = CType(sender, Label).Text
                t.Font = CType(sender, Label).Font

                t.SelectAll()

                t.Visible = True
                t.Focus()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Only left-button clicks count. Ctrl is tested before Alt and Shift, so Ctrl+Alt copies the
    ''' module rather than deleting it.
    ''' </summary>
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd1.MouseDown, lblAdd2.MouseDown, lblAdd3.MouseDown, lblAdd4.MouseDown, shpModule1.MouseDown, shpModule2.MouseDown, shpModule3.MouseDown, shpModule4.MouseDown
        Dim oGrp As frmGroup

        oGrp = ParentForm

        If e.Button = Windows.Forms.MouseButtons.Left Then
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                oGrp.CopyModule(Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                oGrp.DeleteModule(Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                ' Shift opens the editor only from the first address label, the same as
                ' double-clicking it.
                If sender Is lblAdd1 Then
                    lblDesc_DoubleClick(sender, e)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows the label's text as its tooltip. Casting ParentForm.ParentForm requires the
    ''' grandparent form to be an mdiMaps.
    ''' </summary>
    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdd2.MouseEnter, lblAdd3.MouseEnter, lblAdd4.MouseEnter, lblAdd1.MouseEnter, lblDesc16.MouseEnter, lblDesc15.MouseEnter, lblDesc14.MouseEnter, lblDesc13.MouseEnter, lblDesc12.MouseEnter, lblDesc11.MouseEnter, lblDesc10.MouseEnter, lblDesc9.MouseEnter, lblDesc8.MouseEnter, lblDesc7.MouseEnter, lblDesc6.MouseEnter, lblDesc5.MouseEnter, lblDesc4.MouseEnter, lblDesc3.MouseEnter, lblDesc2.MouseEnter, lblDesc1.MouseEnter, lblName.MouseEnter
        Dim oMap As mdiMaps
        Dim lbl As Label

        oMap = ParentForm.ParentForm

        lbl = sender
        oMap.tltSupervisor.SetToolTip(lbl, lbl.Text)
    End Sub
    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpIN2.MouseEnter, shpIN3.MouseEnter, shpIN4.MouseEnter, shpIN5.MouseEnter, shpIN6.MouseEnter, shpIN7.MouseEnter, shpIN8.MouseEnter
        Dim oMap As mdiMaps
        Dim shp As OvalShape

        oMap = ParentForm.ParentForm

        shp = CType(sender, OvalShape)
        ' Shows the shape's Tag text just to the right of the shape, for 1000 milliseconds.
        oMap.tltSupervisor.Show(CType(shp.Tag, String), Me, shp.Left + shp.Width, shp.Top, 1000)
    End Sub
    Private Sub shpVIRT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpVIRT1.MouseEnter, shpVIRT2.MouseEnter, shpVIRT3.MouseEnter, shpVIRT4.MouseEnter, shpVIRT5.MouseEnter, shpVIRT6.MouseEnter, shpVIRT7.MouseEnter, shpVIRT8.MouseEnter
        Dim oMap As mdiMaps
        Dim shp As RectangleShape

        oMap = ParentForm.ParentForm

        shp = CType(sender, RectangleShape)
        oMap.tltSupervisor.Show(CType(shp.Tag, String), Me, shp.Left + shp.Width, shp.Top, 1000)
    End Sub
    ''' <summary>
    ''' i is the zero-based bit taken from the shape's AccessibleDescription. The command goes to
    ''' base+2, the address whose status fills virtual outputs 1–4.
    ''' </summary>
    Private Sub shpVIRT1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpVIRT1.MouseDown, shpVIRT2.MouseDown, shpVIRT3.MouseDown, shpVIRT4.MouseDown
        Dim i As Byte

        i = Val(CType(sender, RectangleShape).AccessibleDescription) - 1

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' A left click sets the bit in both nibbles of dl: i = 2 gives 64 + 4 = &H44. A right
            ' click sets only the high nibble: i = 2 gives &H40. Values of i from 0 to 3 keep the
            ' result within a Byte.
            SetOut(DFXXAddress + 2, 0, CByte(16 * 2 ^ i + 2 ^ i))
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            SetOut(DFXXAddress + 2, 0, CByte(16 * 2 ^ i))
        End If
    End Sub
    Private Sub shpVIRT2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpVIRT5.MouseDown, shpVIRT6.MouseDown, shpVIRT7.MouseDown, shpVIRT8.MouseDown

        Dim i As Byte

        i = Val(CType(sender, RectangleShape).AccessibleDescription) - 1

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Uses the same encoding as shpVIRT1_MouseDown but sends to base+3, the address whose
            ' status fills virtual outputs 5–8.
            SetOut(DFXXAddress + 3, 0, CByte(16 * 2 ^ i + 2 ^ i))
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            SetOut(DFXXAddress + 3, 0, CByte(16 * 2 ^ i))
        End If
    End Sub
End Class
