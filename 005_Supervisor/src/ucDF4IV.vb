' Draws one block of four consecutive bus addresses as a user control: four module frames, four
' input lamps for the first address, twelve virtual lamps for the next three addresses, an address
' label per module and sixteen editable description labels. The Address setter fixes the block's
' first address. UpdateStatus and SetDiagnostic use each address's offset from it to choose which
' module's lamps or frame to recolor. ShowLabels and HideLabels lay out the same shapes at a wide
' or narrow base width, scaled by zoom. Clicks on virtual lamps send a write through clsDriver via
' SetOut, while label double-clicks and modifier clicks hand editing, copying and deleting to the
' hosting frmGroup.
Imports DXPDriver

Public Class ucDF4IV
    ''' <summary>
    ''' First address of the four-address block; the other three are this value plus 1 to 3, and
    ''' every offset computed below subtracts it.
    ''' </summary>
    Private DFXXAddress As Byte = 1

    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            ' Indirizzo può modificare solo gli indirizzi 1,5,9,13 ....
            If (Value - 1) Mod 4 <> 0 Then Exit Property
            ' 253 passes the step-of-four test, but its block would end at 256, beyond a byte, so
            ' 249 is the highest accepted start, covering 249 to 252.
            If Value > 252 Then Exit Property
            DFXXAddress = Value
            lblAdd1.Text = Format(DFXXAddress)
            lblAdd2.Text = Format(DFXXAddress + 1)
            lblAdd3.Text = Format(DFXXAddress + 2)
            lblAdd4.Text = Format(DFXXAddress + 3)
            ' Combines the module name for ID with the start address, so a block starting at 5
            ' ends in "-5".
            Me.AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format(DFXXAddress)
        End Set
    End Property

    ''' <summary>
    ''' Default property: true when a lies in the block (5 to 8 for start 5) and t is 0 or 1; any
    ''' other t returns false even for an address inside the block.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If (a >= DFXXAddress And a <= DFXXAddress + 3) Then
                If t = 0 Or t = 1 Then Return True
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Constant type code for this control, passed to GetModuleNameFromID when the address is set.
    ''' </summary>
    Public ReadOnly Property ID() As Byte
        Get
            Return 69
        End Get
    End Property

    Public Property Position() As Integer
        Set(ByVal Value As Integer)
            Me.Left = Value
        End Set
        Get
            Return Me.Left
        End Get
    End Property

    Public Property Label() As String
        Set(ByVal Value As String)
            lblName.Text = Value
        End Set
        Get
            Return lblName.Text
        End Get
    End Property

    ''' <summary>
    ''' Indices 1 to 16 map to lblDesc1 to lblDesc16; other indices are ignored on set and return
    ''' Nothing on get.
    ''' </summary>
    Public Property Description(ByVal i As Integer) As String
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
            End Select
        End Set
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
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Matches the sixteen indices that Description accepts.
    ''' </summary>
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 16
        End Get
    End Property

    ''' <summary>
    ''' Scales every shape in ShapeContainer1 by s; labels are not touched here.
    ''' </summary>
    Public Sub Shrink(ByVal s As SizeF)
        For Each shp As PowerPacks.Shape In ShapeContainer1.Shapes
            shp.Scale(s)
        Next
    End Sub

    ''' <summary>
    ''' Lays out the wide form with descriptions visible. Each module is 120 times 2^(zoom-1) wide:
    ''' zoom 1 gives 120 and a 480 frame, zoom 2 gives 240 and 960. Every width, margin and position
    ''' below derives from shpModule1.Width, so it must be set first.
    ''' </summary>
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 4 * 120
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule3.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule4.Width = 2 ^ (DFXXZoom - 1) * 120

        shpModule2.Left = shpModule1.Width
        shpModule3.Left = 2 * shpModule1.Width
        shpModule4.Left = 3 * shpModule1.Width

        ' Each address label fills its module, minus the left margin of lblAdd1 on both sides.
        lblAdd1.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd3.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd4.Width = shpModule1.Width - 2 * lblAdd1.Left

        ' Chained: each label sits one module width right of the previous one, so these lines must
        ' run in this order.
        lblAdd2.Left = shpModule1.Width + lblAdd1.Left
        lblAdd3.Left = shpModule1.Width + lblAdd2.Left
        lblAdd4.Left = shpModule1.Width + lblAdd3.Left

        lblName.Width = 4 * shpModule1.Width - 2 * lblName.Left

        ' Description labels are found by the lblDesc name prefix rather than by a list, so any
        ' label added with that prefix gets the same visibility.
        For Each ctr In Me.Controls
            If TypeOf ctr Is Label Then
                If LeftStr(DirectCast(ctr, Label).Name, 7) = "lblDesc" Then DirectCast(ctr, Label).Visible = True
            End If
        Next

        ' Virtual lamps for the second address sit in the second module, at the same horizontal
        ' offset the input lamps have in the first. The next two groups each step one more module
        ' width right, relying on shpVIRT1 and shpVIRT5 having already been moved.
        shpVIRT1.Left = shpModule1.Width + shpIN1.Left
        shpVIRT2.Left = shpModule1.Width + shpIN1.Left
        shpVIRT3.Left = shpModule1.Width + shpIN1.Left
        shpVIRT4.Left = shpModule1.Width + shpIN1.Left

        shpVIRT5.Left = shpModule1.Width + shpVIRT1.Left
        shpVIRT6.Left = shpModule1.Width + shpVIRT1.Left
        shpVIRT7.Left = shpModule1.Width + shpVIRT1.Left
        shpVIRT8.Left = shpModule1.Width + shpVIRT1.Left

        shpVIRT9.Left = shpModule1.Width + shpVIRT5.Left
        shpVIRT10.Left = shpModule1.Width + shpVIRT5.Left
        shpVIRT11.Left = shpModule1.Width + shpVIRT5.Left
        shpVIRT12.Left = shpModule1.Width + shpVIRT5.Left

        ' Control width equals the frame width, so the four modules exactly fill it.
        Me.Width = 2 ^ (DFXXZoom - 1) * 4 * 120
    End Sub

    ''' <summary>
    ''' Same layout as ShowLabels, but with a base width of 40 instead of 120 and descriptions
    ''' hidden; at zoom 2 each module is 80 wide and the control 320.
    ''' </summary>
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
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

        For Each ctr In Me.Controls
            If TypeOf ctr Is Label Then
                If LeftStr(DirectCast(ctr, Label).Name, 7) = "lblDesc" Then DirectCast(ctr, Label).Visible = False
            End If
        Next

        shpVIRT1.Left = shpModule1.Width + shpIN1.Left
        shpVIRT2.Left = shpModule1.Width + shpIN1.Left
        shpVIRT3.Left = shpModule1.Width + shpIN1.Left
        shpVIRT4.Left = shpModule1.Width + shpIN1.Left

        shpVIRT5.Left = shpModule1.Width + shpVIRT1.Left
        shpVIRT6.Left = shpModule1.Width + shpVIRT1.Left
        shpVIRT7.Left = shpModule1.Width + shpVIRT1.Left
        shpVIRT8.Left = shpModule1.Width + shpVIRT1.Left

        shpVIRT9.Left = shpModule1.Width + shpVIRT5.Left
        shpVIRT10.Left = shpModule1.Width + shpVIRT5.Left
        shpVIRT11.Left = shpModule1.Width + shpVIRT5.Left
        shpVIRT12.Left = shpModule1.Width + shpVIRT5.Left

        Me.Width = 2 ^ (DFXXZoom - 1) * 4 * 40
    End Sub

    ''' <summary>
    ''' s is the status word for address a; t is not used. Offset 0 drives the four input lamps, and
    ''' offsets 1 to 3 drive virtual lamps 1-4, 5-8 and 9-12. In each case bits 0 to 3 map to the
    ''' four lamps, red when set and lime when clear, and bit 15 turns that module's address label
    ''' lime, else white. Example: s = &amp;H8005 at offset 0 makes IN1 and IN3 red, IN2 and IN4
    ''' lime, and lblAdd1 lime.
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        ' An address beyond the block gives an offset above 3, which matches no case and changes
        ' nothing.
        Select Case CByte(a - DFXXAddress)
            Case 0
                ' Controlla ingressi
                If s And &H1 Then
                    shpIN1.FillGradientColor = Color.Red
                Else
                    shpIN1.FillGradientColor = Color.Lime
                End If
                If s And &H2 Then
                    shpIN2.FillGradientColor = Color.Red
                Else
                    shpIN2.FillGradientColor = Color.Lime
                End If
                If s And &H4 Then
                    shpIN3.FillGradientColor = Color.Red
                Else
                    shpIN3.FillGradientColor = Color.Lime
                End If
                If s And &H8 Then
                    shpIN4.FillGradientColor = Color.Red
                Else
                    shpIN4.FillGradientColor = Color.Lime
                End If
                ' Controlla parole prima modulo
                If s And &H8000 Then
                    lblAdd1.BackColor = Color.Lime
                Else
                    lblAdd1.BackColor = Color.White
                End If
            Case 1
                ' Controlla virtuali prima modulo
                If s And &H1 Then
                    shpVIRT1.FillGradientColor = Color.Red
                Else
                    shpVIRT1.FillGradientColor = Color.Lime
                End If
                If s And &H2 Then
                    shpVIRT2.FillGradientColor = Color.Red
                Else
                    shpVIRT2.FillGradientColor = Color.Lime
                End If
                If s And &H4 Then
                    shpVIRT3.FillGradientColor = Color.Red
                Else
                    shpVIRT3.FillGradientColor = Color.Lime
                End If
                If s And &H8 Then
                    shpVIRT4.FillGradientColor = Color.Red
                Else
                    shpVIRT4.FillGradientColor = Color.Lime
                End If
                ' Controlla parole seconda modulo
                If s And &H8000 Then
                    lblAdd2.BackColor = Color.Lime
                Else
                    lblAdd2.BackColor = Color.White
                End If
            Case 2
                ' Controlla virtuali seconda modulo
                If s And &H1 Then
                    shpVIRT5.FillGradientColor = Color.Red
                Else
                    shpVIRT5.FillGradientColor = Color.Lime
                End If
                If s And &H2 Then
                    shpVIRT6.FillGradientColor = Color.Red
                Else
                    shpVIRT6.FillGradientColor = Color.Lime
                End If
                If s And &H4 Then
                    shpVIRT7.FillGradientColor = Color.Red
                Else
                    shpVIRT7.FillGradientColor = Color.Lime
                End If
                If s And &H8 Then
                    shpVIRT8.FillGradientColor = Color.Red
                Else
                    shpVIRT8.FillGradientColor = Color.Lime
                End If
                ' Controlla parole terza modulo
                If s And &H8000 Then
                    lblAdd3.BackColor = Color.Lime
                Else
                    lblAdd3.BackColor = Color.White
                End If
            Case 3
                ' Controlla virtuali terza modulo
                If s And &H1 Then
                    shpVIRT9.FillGradientColor = Color.Red
                Else
                    shpVIRT9.FillGradientColor = Color.Lime
                End If
                If s And &H2 Then
                    shpVIRT10.FillGradientColor = Color.Red
                Else
                    shpVIRT10.FillGradientColor = Color.Lime
                End If
                If s And &H4 Then
                    shpVIRT11.FillGradientColor = Color.Red
                Else
                    shpVIRT11.FillGradientColor = Color.Lime
                End If
                If s And &H8 Then
                    shpVIRT12.FillGradientColor = Color.Red
                Else
                    shpVIRT12.FillGradientColor = Color.Lime
                End If
                ' Controlla parole quarta modulo
                If s And &H8000 Then
                    lblAdd4.BackColor = Color.Lime
                Else
                    lblAdd4.BackColor = Color.White
                End If
        End Select
    End Sub

    ''' <summary>
    ''' A value of d at 3 or above paints the chosen module frame red with an orange-red border;
    ''' lower values paint it green. The module is chosen by the same offset rule as UpdateStatus,
    ''' and t is not used.
    ''' </summary>
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        Select Case CByte(a - DFXXAddress)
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
    ''' Only hides the control; it stays in its parent's Controls collection.
    ''' </summary>
    Public Sub Delete()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Sends one frame (16, a, dh, dl) through clsDriver while Locked holds this control's handle.
    ''' If a reply is waiting, it is processed, and a positive Ack sets clsSupervisor.PollAddress to
    ''' a - 1.
    ''' </summary>
    Private Sub SetOut(ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte)
        Dim OldHandle As IntPtr

        clsDriver.Locked = Me.Handle
        clsDriver.Transmit(16, a, dh, dl)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack(False) = True Then clsSupervisor.PollAddress = a - 1
        End If
        ' OldHandle is never assigned, so Locked goes back to IntPtr.Zero after the exchange,
        ' whether or not a reply arrived.
        clsDriver.Locked = OldHandle
    End Sub

    ''' <summary>
    ''' Opens in-place editing of the clicked label with each TextBox on the parent. If the box is
    ''' already showing, its text is first written back to the previously edited label, unless that
    ''' label is an address label. This must happen before lblEdit is reassigned, or the old text
    ''' would land on the new label. The box is then laid over the clicked label, given its size,
    ''' text and font, and focused with all text selected.
    ''' </summary>
    Private Sub lblDesc_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDesc1.DoubleClick, lblDesc2.DoubleClick, lblDesc3.DoubleClick, lblDesc4.DoubleClick, lblDesc5.DoubleClick, lblDesc6.DoubleClick, lblDesc7.DoubleClick, lblDesc8.DoubleClick, lblDesc9.DoubleClick, lblDesc10.DoubleClick, lblDesc11.DoubleClick, lblDesc12.DoubleClick, lblDesc13.DoubleClick, lblDesc14.DoubleClick, lblDesc15.DoubleClick, lblDesc16.DoubleClick, lblName.DoubleClick, lblAdd1.DoubleClick
        For Each ctr In Me.Parent.Controls
            If TypeOf ctr Is TextBox Then
                Dim c As TextBox = DirectCast(ctr, TextBox)
                Dim l As Label = DirectCast(sender, Label)
                If c.Visible Then
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then frmGroup.lblEdit.Text = c.Text
                End If
                ' frmGroup keeps the edited label and this control's handle for whatever finishes
                ' the edit.
                frmGroup.lblEdit = l
                frmGroup.ChangeHandle = Me.Handle
                ' Label coordinates are relative to this control, so this control's Top and Left
                ' are added to place the box in parent coordinates.
                c.Top = Me.Top + l.Top
                c.Left = Me.Left + l.Left
                c.Size = l.Size
                c.Text = l.Text
                c.Font = l.Font
                c.SelectAll()
                c.Visible = True
                c.Focus()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Left-click actions with modifiers are tested in the order Ctrl, Alt, Shift, so Ctrl+Alt
    ''' copies rather than deletes. Shift opens the double-click editor only when the click was on
    ''' lblAdd1; other senders do nothing.
    ''' </summary>
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd1.MouseDown, lblAdd2.MouseDown, lblAdd3.MouseDown, lblAdd4.MouseDown, shpModule1.MouseDown, shpModule2.MouseDown, shpModule3.MouseDown, shpModule4.MouseDown
        Dim frm As frmGroup = Me.ParentForm
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then      ' ctrl
                frm.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then       ' alt
                frm.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then  ' shift
                If sender Is lblAdd1 Then lblDesc_DoubleClick(sender, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The tooltip on the grandparent mdiMaps form repeats the label's own text.
    ''' </summary>
    Private Sub lblDesc_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDesc1.MouseEnter, lblDesc2.MouseEnter, lblDesc3.MouseEnter, lblDesc4.MouseEnter, lblDesc5.MouseEnter, lblDesc6.MouseEnter, lblDesc7.MouseEnter, lblDesc8.MouseEnter, lblDesc9.MouseEnter, lblDesc10.MouseEnter, lblDesc11.MouseEnter, lblDesc12.MouseEnter, lblDesc13.MouseEnter, lblDesc14.MouseEnter, lblDesc15.MouseEnter, lblDesc16.MouseEnter, lblName.MouseEnter, lblAdd1.MouseEnter, lblAdd2.MouseEnter, lblAdd3.MouseEnter, lblAdd4.MouseEnter
        Dim frm As mdiMaps = Me.ParentForm.ParentForm
        frm.tltSupervisor.SetToolTip(DirectCast(sender, Label), DirectCast(sender, Label).Text)
    End Sub

    ''' <summary>
    ''' Shows the shape's Tag for 1000 ms at the shape's top-right corner; the sender is cast to
    ''' OvalShape, so only oval shapes may be bound here.
    ''' </summary>
    Private Sub shpIN_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpIN2.MouseEnter, shpIN3.MouseEnter, shpIN4.MouseEnter
        Dim frm As mdiMaps = Me.ParentForm.ParentForm
        Dim shp As PowerPacks.OvalShape = sender
        frm.tltSupervisor.Show(shp.Tag, Me, shp.Left + shp.Width, shp.Top, 1000)
    End Sub

    ''' <summary>
    ''' Same as for the input lamps, but the sender is cast to RectangleShape, so these handlers
    ''' must stay bound to rectangle shapes.
    ''' </summary>
    Private Sub shpVIRT_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpVIRT1.MouseEnter, shpVIRT2.MouseEnter, shpVIRT3.MouseEnter, shpVIRT4.MouseEnter, shpVIRT5.MouseEnter, shpVIRT6.MouseEnter, shpVIRT7.MouseEnter, shpVIRT8.MouseEnter, shpVIRT9.MouseEnter, shpVIRT10.MouseEnter, shpVIRT11.MouseEnter, shpVIRT12.MouseEnter
        Dim frm As mdiMaps = Me.ParentForm.ParentForm
        Dim shp As PowerPacks.RectangleShape = sender
        frm.tltSupervisor.Show(shp.Tag, Me, shp.Left + shp.Width, shp.Top, 1000)
    End Sub

    ''' <summary>
    ''' Writes to the second address of the block. Ch is the shape's AccessibleDescription minus 1,
    ''' so that property must hold 1 to 4. A left click sets bits Ch+4 and Ch in dl, a right click
    ''' only bit Ch+4: for Ch = 2, left sends 68 (&amp;H44) and right sends 64 (&amp;H40). Ch = 3
    ''' gives at most 136, still within a byte.
    ''' </summary>
    Private Sub shpVIRT1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpVIRT1.MouseDown, shpVIRT2.MouseDown, shpVIRT3.MouseDown, shpVIRT4.MouseDown
        Dim Ch As Byte = CByte(Val(DirectCast(sender, PowerPacks.Shape).AccessibleDescription) - 1)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            SetOut(DFXXAddress + 1, 0, CByte(16 * 2 ^ Ch + 2 ^ Ch))
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            SetOut(DFXXAddress + 1, 0, CByte(16 * 2 ^ Ch))
        End If
    End Sub

    ''' <summary>
    ''' Same encoding for lamps 5 to 8, sent to the third address; their AccessibleDescription must
    ''' also hold 1 to 4.
    ''' </summary>
    Private Sub shpVIRT2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpVIRT5.MouseDown, shpVIRT6.MouseDown, shpVIRT7.MouseDown, shpVIRT8.MouseDown
        Dim Ch As Byte = CByte(Val(DirectCast(sender, PowerPacks.Shape).AccessibleDescription) - 1)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            SetOut(DFXXAddress + 2, 0, CByte(16 * 2 ^ Ch + 2 ^ Ch))
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            SetOut(DFXXAddress + 2, 0, CByte(16 * 2 ^ Ch))
        End If
    End Sub

    ''' <summary>
    ''' Same encoding for lamps 9 to 12, sent to the fourth address, with AccessibleDescription
    ''' again holding 1 to 4.
    ''' </summary>
    Private Sub shpVIRT3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpVIRT9.MouseDown, shpVIRT10.MouseDown, shpVIRT11.MouseDown, shpVIRT12.MouseDown
        Dim Ch As Byte = CByte(Val(DirectCast(sender, PowerPacks.Shape).AccessibleDescription) - 1)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            SetOut(DFXXAddress + 3, 0, CByte(16 * 2 ^ Ch + 2 ^ Ch))
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            SetOut(DFXXAddress + 3, 0, CByte(16 * 2 ^ Ch))
        End If
    End Sub
End Class
