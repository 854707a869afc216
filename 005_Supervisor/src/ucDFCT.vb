''' <summary>
''' A user control that draws one supervised module spanning a base address plus the next four,
''' shows the status words the supervisor feeds it, and sends commands back through
''' DXPDriver.clsDriver. Polled data comes in through UpdateStatus and SetDiagnostic, keyed by
''' address and by a type t of 0 or 1, the same pair ValidAddress accepts. User actions go out
''' through SetOut: double-clicking an output label opens txtOut, and Enter writes a temperature,
''' while clicking a virtual shape sets or clears one bit. Label editing shares state with the
''' parent form through frmGroup.lblEdit and ChangeHandle, and ShowLabels or HideLabels set the
''' layout width for a zoom level.
''' </summary>
Public Class ucDFCT

#Region "Private Constant"
    ''' <summary>
    ''' Range in °C that the input bar and its clamped reading cover, from -10.0 to 41.1.
    ''' </summary>
    Const T_MIN As Double = -10
    Const T_MAX As Double = 41.1
    ''' <summary>
    ''' Raw temperature words are 10 times the value in °C plus this offset, both when they are read
    ''' in UpdateStatus and when they are written in txtOut_KeyPress.
    ''' </summary>
    Const OFF_SET As Integer = 2730
    ''' <summary>
    ''' The raw value at the bottom of the bar is 2730 + (-10 * 10) = 2630.
    ''' </summary>
    Const VALFIELD_AT_ZEROBAR_T As Integer = OFF_SET + T_MIN * 10
    ''' <summary>
    ''' The raw value at the top of the bar is 2730 + 41.1 * 10 = 3141, so the bar spans 511 raw
    ''' steps.
    ''' </summary>
    Const VALFIELD_AT_FSBAR_T As Integer = OFF_SET + T_MAX * 10
#End Region

#Region "Private Member"
    ''' <summary>
    ''' Base bus address of the module. The status part uses this and the next address, and the
    ''' outputs use the next four. The Address setter keeps it at 251 or below so that base+4 still
    ''' fits in a Byte.
    ''' </summary>
    Dim DFXXAddress As Byte = 1

    ''' <summary>
    ''' Sends one command frame (c, a, dh, dl) while the driver's Locked handle is set to this
    ''' control. If a reply is waiting and it is acknowledged, PollAddress is set to 255 + a, so
    ''' address 3 gives 258.
    ''' </summary>
    Private Sub SetOut(ByVal c As Byte, ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte)
        ' The previous Locked handle is saved so it can be put back at the end, whatever the
        ' outcome of the exchange.
        Dim oldHandle As IntPtr = DXPDriver.clsDriver.Locked
        DXPDriver.clsDriver.Locked = Me.Handle
        DXPDriver.clsDriver.Transmit(c, a, dh, dl)
        ' When no reply is available yet, nothing is processed and PollAddress is left unchanged.
        If DXPDriver.clsDriver.DataAvailable() Then
            DXPDriver.clsDriver.Process()
            If DXPDriver.clsDriver.Ack Then
                clsSupervisor.PollAddress = 255 + a
            End If
        End If
        ' Restoring the handle here, and not inside the If, means a missing or unacknowledged
        ' reply still releases this control's claim.
        DXPDriver.clsDriver.Locked = oldHandle
    End Sub

    ''' <summary>
    ''' Opens in-place editing over the label that was double-clicked. Every TextBox among the
    ''' parent's controls is moved over the label, and the label becomes frmGroup.lblEdit so the
    ''' parent form can write the result back when editing ends.
    ''' </summary>
    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lblDesc17.DoubleClick, lblDesc9.DoubleClick, lblDesc8.DoubleClick, lblDesc7.DoubleClick, lblDesc6.DoubleClick, _
        lblDesc5.DoubleClick, lblDesc4.DoubleClick, lblDesc3.DoubleClick, lblDesc21.DoubleClick, lblDesc20.DoubleClick, _
        lblDesc19.DoubleClick, lblDesc18.DoubleClick, lblDesc13.DoubleClick, lblDesc12.DoubleClick, lblDesc11.DoubleClick, _
        lblDesc10.DoubleClick, lblDesc1.DoubleClick, lblDesc2.DoubleClick, lblName.DoubleClick, lblAdd1.DoubleClick, _
        lblDesc15.DoubleClick, lblDesc14.DoubleClick

        Dim txtEdit As TextBox
        Dim objEdit As Label
        Dim c As Object

        ' The editor TextBox belongs to the parent container, not to this control, which is why
        ' its position is offset by Me.Top and Me.Left below.
        For Each c In Me.Parent.Controls
            If TypeOf c Is TextBox Then
                txtEdit = c
                objEdit = sender
                ' If an edit is still open on another label, its text is committed to that label
                ' first. The check on "lblAdd" keeps address labels from ever receiving typed
                ' text, because their content comes from the Address property.
                If txtEdit.Visible Then
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then frmGroup.lblEdit.Text = txtEdit.Text
                End If
                ' The label and this control's handle must be stored before the box is shown, so
                ' the parent form knows where the edited text belongs.
                frmGroup.lblEdit = objEdit
                frmGroup.ChangeHandle = Me.Handle

                ' The editor lands exactly over the label: the label's offset inside this control
                ' is added to this control's position in the parent.
                txtEdit.Top = Me.Top + objEdit.Top
                txtEdit.Left = Me.Left + objEdit.Left
                txtEdit.Size = objEdit.Size

                txtEdit.Text = objEdit.Text
                txtEdit.Font = objEdit.Font
                txtEdit.SelectAll()
                txtEdit.Visible = True
                txtEdit.Focus()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Left-click shortcuts on the address labels and module shapes. Ctrl copies the module and Alt
    ''' deletes it, both through the parent frmGroup. Shift edits the base address, but only when
    ''' the click is on lblAdd1.
    ''' </summary>
    Private Sub lblAdd_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
            lblAdd1.MouseDown, lblAdd2.MouseDown, lblAdd3.MouseDown, _
            shpModule1.MouseDown, shpModule2.MouseDown, shpModule3.MouseDown, shpModule4.MouseDown, shpModule5.MouseDown, _
            shpModule6.MouseDown, shpModule7.MouseDown, shpModule8.MouseDown

        Dim FormGroup As frmGroup = Me.ParentForm

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The order of the checks sets the priority: with Ctrl+Alt held, only the copy runs.
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                FormGroup.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                FormGroup.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                If sender Is lblAdd1 Then
                    lblDesc_DoubleClick(sender, e)
                End If
            End If
        End If
    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lblDesc17.MouseEnter, lblDesc9.MouseEnter, lblDesc8.MouseEnter, lblDesc7.MouseEnter, lblDesc6.MouseEnter, _
        lblDesc5.MouseEnter, lblDesc4.MouseEnter, lblDesc3.MouseEnter, lblDesc21.MouseEnter, lblDesc20.MouseEnter, _
        lblDesc19.MouseEnter, lblDesc18.MouseEnter, lblDesc13.MouseEnter, lblDesc12.MouseEnter, lblDesc11.MouseEnter, _
        lblDesc10.MouseEnter, lblDesc1.MouseEnter, lblDesc2.MouseEnter, lblName.MouseEnter, lblAdd1.MouseEnter, _
        lblAdd2.MouseEnter, lblAdd3.MouseEnter, lblDesc15.MouseEnter, lblDesc14.MouseEnter

        ' The tooltip component lives on the map form two levels up, so this control must sit on a
        ' frmGroup that is itself hosted in an mdiMaps form.
        Dim tltSupervisor As mdiMaps = Me.ParentForm.ParentForm
        Dim lblDesc As Label

        lblDesc = sender
        With tltSupervisor.tltSupervisor
            ' The tooltip shows the label's full text, which helps when the label is too narrow to
            ' show it all.
            .SetToolTip(lblDesc, lblDesc.Text)
        End With
    End Sub

    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        shpBulb17.MouseEnter, shpIN8.MouseEnter, shpIN1.MouseEnter, shpIN2.MouseEnter
        Dim tltSupervisor As mdiMaps = Me.ParentForm.ParentForm
        Dim shpIn As Microsoft.VisualBasic.PowerPacks.OvalShape

        shpIn = sender
        With tltSupervisor.tltSupervisor
            ' Shows the shape's Tag just right of the shape for 1000 ms. The position uses the
            ' shape's own coordinates, relative to this control.
            .Show(shpIn.Tag, Me, shpIn.Left + shpIn.Width, shpIn.Top, 1000)
        End With
    End Sub

    Private Sub shpVIRT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        shpIN17.MouseEnter, shpScale17.MouseEnter, shpVIRT9.MouseEnter, shpVIRT10.MouseEnter, shpVIRT11.MouseEnter, shpVIRT12.MouseEnter, shpVIRT13.MouseEnter, _
        shpVIRT14.MouseEnter, shpVIRT15.MouseEnter, shpVIRT3.MouseEnter, shpVIRT4.MouseEnter, shpVIRT5.MouseEnter, shpVIRT6.MouseEnter, shpVIRT7.MouseEnter

        Dim tltSupervisor As mdiMaps = Me.ParentForm.ParentForm
        Dim shpVIRT As Microsoft.VisualBasic.PowerPacks.RectangleShape

        shpVIRT = sender
        With tltSupervisor.tltSupervisor
            .Show(shpVIRT.Tag, Me, shpVIRT.Left + shpVIRT.Width, shpVIRT.Top, 1000)
        End With
    End Sub

    Private Sub lblInOut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            lblIn1.MouseEnter, lblOut1.MouseEnter, lblOut2.MouseEnter, lblOut3.MouseEnter, lblOut4.MouseEnter
        Dim tltSupervisor As mdiMaps = Me.ParentForm.ParentForm
        Dim lblInOut As Label

        lblInOut = sender
        With tltSupervisor.tltSupervisor
            .Show(lblInOut.Tag, Me, lblInOut.Left + lblInOut.Width, lblInOut.Top, 1000)
        End With
    End Sub

    ''' <summary>
    ''' Opens txtOut over the double-clicked output label. The label's AccessibleDescription travels
    ''' with the box and later selects which output address receives the value.
    ''' </summary>
    Private Sub lblOut_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOut1.DoubleClick, lblOut2.DoubleClick, lblOut3.DoubleClick, lblOut4.DoubleClick
        Dim lblOut As New Label

        lblOut = sender

        ' txtOut is a child of this control, so the label's coordinates are used as they are, with
        ' no offset.
        txtOut.Top = lblOut.Top
        txtOut.Left = lblOut.Left
        txtOut.Size = lblOut.Size

        txtOut.Text = lblOut.Text
        txtOut.Font = lblOut.Font
        txtOut.AccessibleDescription = lblOut.AccessibleDescription
        txtOut.SelectAll()
        txtOut.Visible = True
        txtOut.Focus()
    End Sub

    ''' <summary>
    ''' Only digits, '.', ',' and '-' reach the box. Every other key is swallowed, and Esc and Enter
    ''' also trigger their actions.
    ''' </summary>
    Private Sub txtOut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOut.KeyPress
        Dim v As Integer

        ' The empty branches leave e.Handled False, so these characters are typed normally.
        If InputDigit(Asc(e.KeyChar)) Then

        ElseIf e.KeyChar = "." Then
        ElseIf e.KeyChar = "," Then
        ElseIf e.KeyChar = "-" Then
        Else
            ' Esc (27) closes the box without sending anything. Enter (13) converts the text and
            ' writes it.
            If Asc(e.KeyChar) = 27 Then
                'chiusura textbox senza conferma
                txtOut.Visible = False
            ElseIf Asc(e.KeyChar) = 13 Then
                'conferma scrittura
                If Int(CPoint(txtOut.Text)) > 65535 Then txtOut.Text = 65535
                ' Example: "21.5" gives 215 + 2730 = 2945. Clamping then keeps the result in the
                ' 0–65535 range of a 16-bit word, so any entry below -273.0 is sent as 0.
                v = CInt(10 * CPoint(txtOut.Text)) + OFF_SET
                If v > 65535 Then v = 65535
                If v < 0 Then v = 0

                ' Command 16 goes to the base address plus the output number, with the word split
                ' into high and low bytes. Example: 2945 gives 2945 \ 256 = 11 and 2945 And 255 =
                ' 129.
                SetOut(16, DFXXAddress + Val(txtOut.AccessibleDescription), v \ 256, v And 255)
                txtOut.Visible = False
            End If
            ' Setting Handled stops Esc, Enter and every rejected character from reaching the
            ' TextBox.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Leaving the box discards the edit, just as Esc does. Only Enter sends a value.
    ''' </summary>
    Private Sub txtOut_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOut.LostFocus
        txtOut.Visible = False
    End Sub

    ''' <summary>
    ''' Sets or clears one of the virtual bits. Each shape's AccessibleDescription holds its 1-based
    ''' bit number, and bits 0–7 go with command 18 while bits 8–15 go with command 19, both to the
    ''' base address.
    ''' </summary>
    Private Sub shpVIRT_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        shpVIRT3.MouseDown, shpVIRT4.MouseDown, shpVIRT5.MouseDown, shpVIRT6.MouseDown, shpVIRT7.MouseDown, _
        shpVIRT9.MouseDown, shpVIRT10.MouseDown, shpVIRT11.MouseDown, shpVIRT12.MouseDown, shpVIRT13.MouseDown, shpVIRT14.MouseDown, shpVIRT15.MouseDown

        'componenti disponibili verso la DFCT..
        Dim a As Byte

        ' The number is made 0-based here, so shpVIRT with description "10" gives a = 9.
        a = Val(CType(sender, Microsoft.VisualBasic.PowerPacks.Shape).AccessibleDescription) - 1

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Left click sends the bit mask in both data bytes. Example: a = 9 gives command 19
            ' with 2 ^ 1 = 2 and 2.
            If a < 8 Then
                SetOut(18, DFXXAddress, 2 ^ a, 2 ^ a)
            Else
                SetOut(19, DFXXAddress, 2 ^ (a - 8), 2 ^ (a - 8))
            End If
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            If a < 8 Then
                ' Right click sends the same mask with a low byte of 0.
                SetOut(18, DFXXAddress, 2 ^ a, 0)
            Else
                SetOut(19, DFXXAddress, 2 ^ (a - 8), 0)
            End If
        End If
    End Sub
#End Region

#Region "Public Member"
    ''' <summary>
    ''' Setting the address refreshes the three address labels and the AccessibleDescription, which
    ''' is built from the module name for ID and the base address.
    ''' </summary>
    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal value As Byte)
            ' Values above 251 are ignored silently, so the base+4 output range never goes past
            ' 255.
            If value > 251 Then Exit Property

            DFXXAddress = value

            lblAdd1.Text = Format(DFXXAddress)
            lblAdd2.Text = Format(DFXXAddress + 1)
            ' Example: a base of 10 shows "10", "11" and "11-14".
            lblAdd3.Text = Format(DFXXAddress + 1) & "-" & Format(DFXXAddress + 4)

            Me.AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format(DFXXAddress)
        End Set
    End Property

    ''' <summary>
    ''' Default property used to ask whether an incoming address belongs to this module. For t = 0
    ''' the range is base to base+1, for t = 1 it is base to base+4, and any other t returns False.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If t = 0 Then
                If a >= DFXXAddress And a <= DFXXAddress + 1 Then
                    Return True
                Else
                    Return False
                End If
            ElseIf t = 1 Then
                If a >= DFXXAddress And a <= DFXXAddress + 4 Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        End Get
    End Property

    ''' <summary>
    ''' A fixed type code. The Address setter passes it to GetModuleNameFromID.
    ''' </summary>
    Public ReadOnly Property ID() As Byte
        Get
            Return 159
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
    ''' Maps a description index to its label. Index 16 and anything outside 1–21 have no label: the
    ''' getter returns Nothing and the setter does nothing.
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
                Case Else : Return Nothing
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
    ''' Callers that loop from 1 to this value should expect Nothing for index 16.
    ''' </summary>
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 21
        End Get
    End Property

    ' When loading a project, due to non precise Zoom, items position drift a bit
    ' call this...
    Public Sub Shrink(ByVal s As System.Drawing.SizeF)
        Dim c As Microsoft.VisualBasic.PowerPacks.Shape

        ' Applies the same scale factor to every shape in ShapeContainer1. Labels and other
        ' ordinary controls are left as they are.
        For Each c In Me.ShapeContainer1.Shapes
            c.Scale(s)
        Next
    End Sub

    ''' <summary>
    ''' Lays out the wide view, with a column unit of 2 ^ (zoom-1) * 120. Zoom 1 gives 120 per
    ''' column and 480 overall, and zoom 2 gives 240 and 960. HideLabels repeats the same layout
    ''' with 40, so any change here must be mirrored there.
    ''' </summary>
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        Dim c As Object

        shpFrame.Width = 4 * (2 ^ (DFXXZoom - 1)) * 120
        shpModule1.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule2.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule3.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule4.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule5.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule6.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule7.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule8.Width = (2 ^ (DFXXZoom - 1)) * 120

        shpModule2.Left = shpModule1.Width
        shpModule3.Left = 2 * shpModule1.Width
        shpModule4.Left = 3 * shpModule1.Width


        ' Modules 4 to 8 all share the fourth column, so the output diagnostics stack in one
        ' column.
        shpModule5.Left = 3 * shpModule1.Width
        shpModule6.Left = 3 * shpModule1.Width
        shpModule7.Left = 3 * shpModule1.Width
        shpModule8.Left = 3 * shpModule1.Width

        ' lblAdd1 spans the first two columns, lblAdd2 the third and lblAdd3 the fourth, each
        ' inset on both sides by lblAdd1's left margin.
        lblAdd1.Width = 2 * shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd3.Width = shpModule1.Width - 2 * lblAdd1.Left

        lblAdd2.Left = 2 * shpModule1.Width + lblAdd1.Left
        lblAdd3.Left = shpModule1.Width + lblAdd2.Left

        lblIn1.Left = lblAdd2.Left
        lblOut1.Left = lblAdd3.Left
        lblOut2.Left = lblAdd3.Left
        lblOut3.Left = lblAdd3.Left
        lblOut4.Left = lblAdd3.Left

        lblName.Width = 4 * shpModule1.Width - 2 * lblName.Left

        For Each c In Controls
            If TypeOf c Is Label Then
                ' Description labels are found by their "lblDesc" name prefix, so a renamed label
                ' would no longer be shown or hidden.
                If LeftStr(CType(c, Label).Name, 7) = "lblDesc" Then CType(c, Label).Visible = 1
            End If
        Next

        ' Virtual bits 9 to 15 move to the second column, at the same inset that shpIN1 has inside
        ' the first.
        shpVIRT9.Left = shpModule1.Width + shpIN1.Left
        shpVIRT10.Left = shpModule1.Width + shpIN1.Left
        shpVIRT11.Left = shpModule1.Width + shpIN1.Left
        shpVIRT12.Left = shpModule1.Width + shpIN1.Left
        shpVIRT13.Left = shpModule1.Width + shpIN1.Left
        shpVIRT14.Left = shpModule1.Width + shpIN1.Left
        shpVIRT15.Left = shpModule1.Width + shpIN1.Left

        ' The bar and bulb offsets grow with zoom only and do not change between the wide and
        ' narrow views.
        shpScale17.Left = lblAdd2.Left + (2 ^ (DFXXZoom - 1)) * 12
        shpIN17.Left = shpScale17.Left

        shpBulb17.Left = lblAdd2.Left + (2 ^ (DFXXZoom - 1)) * 8

        Me.Width = 4 * (2 ^ (DFXXZoom - 1)) * 120
    End Sub

    ''' <summary>
    ''' Narrow view: the same geometry as ShowLabels with a column unit of 2 ^ (zoom-1) * 40, and
    ''' the description labels hidden. At zoom 1 the control is 160 wide.
    ''' </summary>
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        Dim c As Object

        shpFrame.Width = 4 * (2 ^ (DFXXZoom - 1)) * 40
        shpModule1.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule2.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule3.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule4.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule5.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule6.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule7.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule8.Width = (2 ^ (DFXXZoom - 1)) * 40

        shpModule2.Left = shpModule1.Width
        shpModule3.Left = 2 * shpModule1.Width
        shpModule4.Left = 3 * shpModule1.Width

        shpModule5.Left = 3 * shpModule1.Width
        shpModule6.Left = 3 * shpModule1.Width
        shpModule7.Left = 3 * shpModule1.Width
        shpModule8.Left = 3 * shpModule1.Width

        lblAdd1.Width = 2 * shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd3.Width = shpModule1.Width - 2 * lblAdd1.Left

        lblAdd2.Left = 2 * shpModule1.Width + lblAdd1.Left
        lblAdd3.Left = shpModule1.Width + lblAdd2.Left

        lblIn1.Left = lblAdd2.Left
        lblOut1.Left = lblAdd3.Left
        lblOut2.Left = lblAdd3.Left
        lblOut3.Left = lblAdd3.Left
        lblOut4.Left = lblAdd3.Left

        lblName.Width = 4 * shpModule1.Width - 2 * lblName.Left

        For Each c In Controls
            If TypeOf c Is Label Then
                If LeftStr(CType(c, Label).Name, 7) = "lblDesc" Then CType(c, Label).Visible = 0
            End If
        Next

        shpVIRT9.Left = shpModule1.Width + shpIN1.Left
        shpVIRT10.Left = shpModule1.Width + shpIN1.Left
        shpVIRT11.Left = shpModule1.Width + shpIN1.Left
        shpVIRT12.Left = shpModule1.Width + shpIN1.Left
        shpVIRT13.Left = shpModule1.Width + shpIN1.Left
        shpVIRT14.Left = shpModule1.Width + shpIN1.Left
        shpVIRT15.Left = shpModule1.Width + shpIN1.Left

        shpScale17.Left = lblAdd2.Left + (2 ^ (DFXXZoom - 1)) * 12
        shpIN17.Left = shpScale17.Left

        shpBulb17.Left = lblAdd2.Left + (2 ^ (DFXXZoom - 1)) * 8

        Me.Width = 4 * (2 ^ (DFXXZoom - 1)) * 40
    End Sub

    ''' <summary>
    ''' Shows a polled 16-bit word s from address a. For t = 0, offset 0 is a bit map and offset 1
    ''' is the input temperature. For any other t, offsets 1–4 are output temperatures.
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)
        Dim v As Integer

        If t = 0 Then
            Select Case (a - DFXXAddress)
                Case 0
                    ' A set bit paints its shape Red and a clear bit paints it Lime. Bit 0 maps to
                    ' shpIN1 and so on, up to bit 14 on shpVIRT15.
                    If (s And (1 << 0)) <> 0 Then shpIN1.FillGradientColor = Color.Red Else shpIN1.FillGradientColor = Color.Lime
                    If (s And (1 << 1)) <> 0 Then shpIN2.FillGradientColor = Color.Red Else shpIN2.FillGradientColor = Color.Lime

                    If (s And (1 << 2)) <> 0 Then shpVIRT3.FillGradientColor = Color.Red Else shpVIRT3.FillGradientColor = Color.Lime
                    If (s And (1 << 3)) <> 0 Then shpVIRT4.FillGradientColor = Color.Red Else shpVIRT4.FillGradientColor = Color.Lime
                    If (s And (1 << 4)) <> 0 Then shpVIRT5.FillGradientColor = Color.Red Else shpVIRT5.FillGradientColor = Color.Lime
                    If (s And (1 << 5)) <> 0 Then shpVIRT6.FillGradientColor = Color.Red Else shpVIRT6.FillGradientColor = Color.Lime
                    If (s And (1 << 6)) <> 0 Then shpVIRT7.FillGradientColor = Color.Red Else shpVIRT7.FillGradientColor = Color.Lime

                    If (s And (1 << 7)) <> 0 Then shpIN8.FillGradientColor = Color.Red Else shpIN8.FillGradientColor = Color.Lime

                    If (s And (1 << 8)) <> 0 Then shpVIRT9.FillGradientColor = Color.Red Else shpVIRT9.FillGradientColor = Color.Lime
                    If (s And (1 << 9)) <> 0 Then shpVIRT10.FillGradientColor = Color.Red Else shpVIRT10.FillGradientColor = Color.Lime
                    If (s And (1 << 10)) <> 0 Then shpVIRT11.FillGradientColor = Color.Red Else shpVIRT11.FillGradientColor = Color.Lime
                    If (s And (1 << 11)) <> 0 Then shpVIRT12.FillGradientColor = Color.Red Else shpVIRT12.FillGradientColor = Color.Lime
                    If (s And (1 << 12)) <> 0 Then shpVIRT13.FillGradientColor = Color.Red Else shpVIRT13.FillGradientColor = Color.Lime
                    If (s And (1 << 13)) <> 0 Then shpVIRT14.FillGradientColor = Color.Red Else shpVIRT14.FillGradientColor = Color.Lime
                    If (s And (1 << 14)) <> 0 Then shpVIRT15.FillGradientColor = Color.Red Else shpVIRT15.FillGradientColor = Color.Lime

                    ' Bit 15 only changes lblAdd1's background: Lime when set, White when clear.
                    If (s And (1 << 15)) <> 0 Then lblAdd1.BackColor = Color.Lime Else lblAdd1.BackColor = Color.White

                Case 1
                    ' The parentheses give 32767, so the And keeps the low 15 bits and leaves bit
                    ' 15 for the flag checked below.
                    v = s And (1 << 15) - 1

                    ' Raw 0 and 32767 are special values. They show the LMsg texts in place of a
                    ' number and pin the bar to empty or full.
                    If v = 0 Then
                        lblIn1.Text = LMsg(2)
                        v = VALFIELD_AT_ZEROBAR_T
                    ElseIf v = 32767 Then
                        lblIn1.Text = LMsg(3)
                        v = VALFIELD_AT_FSBAR_T
                    Else
                        ' Readings outside 2630–3141 are clamped before display, so raw 2500 shows
                        ' "-10.0" and an empty bar.
                        If v < VALFIELD_AT_ZEROBAR_T Then v = VALFIELD_AT_ZEROBAR_T Else If v > VALFIELD_AT_FSBAR_T Then v = VALFIELD_AT_FSBAR_T
                        lblIn1.Text = Format((v - OFF_SET) / 10, "0.0")
                    End If

                    ' The bar height is the clamped value's share of the 511-step span. Raw 2945
                    ' gives 315 / 511, about 62% of shpScale17.
                    shpIN17.Height = shpScale17.Height * ((v - VALFIELD_AT_ZEROBAR_T) / (VALFIELD_AT_FSBAR_T - VALFIELD_AT_ZEROBAR_T))
                    ' The bar's top is recomputed so that it grows upward from the bottom of the
                    ' scale.
                    shpIN17.Top = shpScale17.Top + shpScale17.Height - shpIN17.Height

                    ' Bit 15 of the input word drives lblAdd2's background in the same way bit 15
                    ' drives lblAdd1 for offset 0.
                    If (s And (1 << 15)) <> 0 Then lblAdd2.BackColor = Color.Lime Else lblAdd2.BackColor = Color.White
            End Select
        Else
            'lblOutx.text (T in °C)
            v = s And (1 << 15) - 1

            ' Output readings are shown unclamped: raw 2945 gives "21.5" and raw 2630 gives
            ' "-10.0".
            v = v - OFF_SET

            ' Offset 0 carries no output reading, so only offsets 1 to 4 update a label.
            Select Case a - DFXXAddress
                Case 0
                    'not available
                Case 1 : lblOut1.Text = Format(v / 10, "0.0")
                Case 2 : lblOut2.Text = Format(v / 10, "0.0")
                Case 3 : lblOut3.Text = Format(v / 10, "0.0")
                Case 4 : lblOut4.Text = Format(v / 10, "0.0")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Colours a module shape from a diagnostic code d: 3 or more shows Red with an OrangeRed
    ''' border, and anything lower shows Green with a ForestGreen border.
    ''' </summary>
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        If t = 0 Then
            Select Case a - DFXXAddress
                ' For t = 0, offset 0 drives shpModule1 and offset 1 drives shpModule3.
                Case 0 : If d >= 3 Then
                        shpModule1.BackColor = Color.Red
                        shpModule1.BorderColor = Color.OrangeRed
                    Else
                        shpModule1.BackColor = Color.Green
                        shpModule1.BorderColor = Color.ForestGreen
                    End If
                Case 1 : If d >= 3 Then
                        shpModule3.BackColor = Color.Red
                        shpModule3.BorderColor = Color.OrangeRed
                    Else
                        shpModule3.BackColor = Color.Green
                        shpModule3.BorderColor = Color.ForestGreen
                    End If
            End Select
        Else
            ' For other t values, offset 0 drives shpModule2 and offsets 1–4 drive shpModule5–8.
            ' shpModule4 is never coloured by this method.
            Select Case a - DFXXAddress
                Case 0 : If d >= 3 Then
                        shpModule2.BackColor = Color.Red
                        shpModule2.BorderColor = Color.OrangeRed
                    Else
                        shpModule2.BackColor = Color.Green
                        shpModule2.BorderColor = Color.ForestGreen
                    End If

                Case 1 : If d >= 3 Then
                        shpModule5.BackColor = Color.Red
                        shpModule5.BorderColor = Color.OrangeRed
                    Else
                        shpModule5.BackColor = Color.Green
                        shpModule5.BorderColor = Color.ForestGreen
                    End If

                Case 2 : If d >= 3 Then
                        shpModule6.BackColor = Color.Red
                        shpModule6.BorderColor = Color.OrangeRed
                    Else
                        shpModule6.BackColor = Color.Green
                        shpModule6.BorderColor = Color.ForestGreen
                    End If

                Case 3 : If d >= 3 Then
                        shpModule7.BackColor = Color.Red
                        shpModule7.BorderColor = Color.OrangeRed
                    Else
                        shpModule7.BackColor = Color.Green
                        shpModule7.BorderColor = Color.ForestGreen
                    End If

                Case 4 : If d >= 3 Then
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
    ''' Only hides the control. It stays in its parent's Controls and keeps its address and state.
    ''' </summary>
    Public Sub Delete()
        Me.Hide()
    End Sub
#End Region

End Class
