' Draws one sixteen-channel module on a supervisor map and lets the user command it. The control
' shows an address, a name, sixteen description labels, an analog value and sixteen output
' indicators. UpdateStatus takes a 16-bit status word, scales it between ZVal and FSVal into the
' value text and colours each indicator from its bit. Indicator clicks and Enter in the value
' editor build a command byte plus two data bytes and pass them to SetOut, which sets
' clsDriver.Locked to this control's handle for one transmit and reply exchange. ShowLabels and
' HideLabels switch between a wide and a narrow layout for a zoom level.
Imports DXPDriver

Public Class ucDFOX16
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Module address on the bus. It is shown on lblAdd, sent in every SetOut frame and used to
    ''' build PollAddress after an acknowledged command.
    ''' </summary>
    Private DFXXAddress As Byte = 1

    ''' <summary>
    ''' Zero and full-scale values map the raw range 0..65535 onto displayed units, so the defaults
    ''' show the raw number. The reverse scaling in txtOut_KeyPress divides by their difference, so
    ''' the two must differ.
    ''' </summary>
    Private ZVal As Single = 0
    Private FSVal As Single = 65535

    Public Property Address() As Byte
        Get
            Address = DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            DFXXAddress = Value
            lblAdd.Text = Format(DFXXAddress, "")
            ' The accessible description joins the module name looked up from ID with the address
            ' text, for example the name, a dash and 5.
            Me.AccessibleDescription = GetModuleNameFromID(Me.ID) & "-" & Format(DFXXAddress, "")
        End Set
    End Property

    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            ' Returns True only when a equals the address and t is 1. Every other case leaves the
            ' Boolean at its default of False.
            If a = DFXXAddress Then If t = 1 Then ValidAddress = True
        End Get
    End Property

    Public ReadOnly Property ID() As Byte
        Get
            ' Fixed type code for this kind of module, passed to GetModuleNameFromID.
            ID = 32
        End Get
    End Property

    Public Property Position() As Integer
        Get
            Position = Me.Left
        End Get
        Set(ByVal pos As Integer)
            Me.Left = pos
        End Set
    End Property

    Public Property Label() As String
        Get
            Label = lblName.Text
        End Get
        Set(ByVal Value As String)
            lblName.Text = Value
        End Set
    End Property

    Public Property Description(ByVal i As Integer) As String
        Get
            ' Indexes 1 to 16 map to lblDesc1 to lblDesc16. Any other index reads vbNullString,
            ' and the setter ignores it.
            Select Case i
                Case 1 : Description = lblDesc1.Text
                Case 2 : Description = lblDesc2.Text
                Case 3 : Description = lblDesc3.Text
                Case 4 : Description = lblDesc4.Text
                Case 5 : Description = lblDesc5.Text
                Case 6 : Description = lblDesc6.Text
                Case 7 : Description = lblDesc7.Text
                Case 8 : Description = lblDesc8.Text
                Case 9 : Description = lblDesc9.Text
                Case 10 : Description = lblDesc10.Text
                Case 11 : Description = lblDesc11.Text
                Case 12 : Description = lblDesc12.Text
                Case 13 : Description = lblDesc13.Text
                Case 14 : Description = lblDesc14.Text
                Case 15 : Description = lblDesc15.Text
                Case 16 : Description = lblDesc16.Text
                Case Else : Description = vbNullString
            End Select
        End Get
        Set(ByVal Value As String)
            Select Case i
                Case 1 : lblDesc1.Text = Value
                Case 2 : lblDesc2.Text = Value
                Case 3 : lblDesc3.Text = Value
                Case 4 : lblDesc4.Text = Value
                Case 5 : lblDesc5.Text = Value
                Case 6 : lblDesc6.Text = Value
                Case 7 : lblDesc7.Text = Value
                Case 8 : lblDesc8.Text = Value
                Case 9 : lblDesc9.Text = Value
                Case 10 : lblDesc10.Text = Value
                Case 11 : lblDesc11.Text = Value
                Case 12 : lblDesc12.Text = Value
                Case 13 : lblDesc13.Text = Value
                Case 14 : lblDesc14.Text = Value
                Case 15 : lblDesc15.Text = Value
                Case 16 : lblDesc16.Text = Value
            End Select
        End Set
    End Property

    Public ReadOnly Property DescriptionNum() As Integer
        Get
            ' Number of description slots served by Description.
            DescriptionNum = 16
        End Get
    End Property

    Public Property ZInfo(ByVal i As Integer) As Single
        Get
            ' Only index 1 is meaningful. Other indexes read 0 and writes to them are ignored;
            ' FSInfo follows the same rule.
            Select Case i
                Case 1 : ZInfo = ZVal
            End Select
        End Get
        Set(ByVal Value As Single)
            Select Case i
                Case 1 : ZVal = Value
            End Select
        End Set
    End Property

    Public Property FSInfo(ByVal i As Integer) As Single
        Get
            Select Case i
                Case 1 : FSInfo = FSVal
            End Select
        End Get
        Set(ByVal Value As Single)
            Select Case i
                Case 1 : FSVal = Value
            End Select
        End Set
    End Property

    Public Sub Shrink(ByVal s As SizeF)
        Dim o As PowerPacks.Shape
        ' Scales every shape in ShapeContainer1 by the given factors. Labels and other controls
        ' are not scaled.
        For Each o In Me.ShapeContainer1.Shapes
            o.Scale(s)
        Next
    End Sub

    ''' <summary>
    ''' The wide width is 2^(zoom-1)*2*120, so zoom 1 gives 240 and zoom 2 gives 480. The exponent
    ''' yields a Double, which is converted when assigned to Width.
    ''' </summary>
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        Dim c As Object

        'Resize Module
        shpModule.Width = (2 ^ (DFXXZoom - 1)) * 2 * 120
        'Resize lblAdd to fit in new Module
        lblAdd.Width = shpModule.Width - (2 * lblAdd.Left)
        'Show labels
        For Each c In Me.Controls
            ' Only labels whose names start with lblDesc are shown, so lblName, lblAdd and lblOut
            ' keep their current visibility.
            If TypeOf c Is Label Then If LeftStr(c.Name, 7) = "lblDesc" Then c.Visible = True
        Next
        'Resize lblName to fit in new Module
        lblName.Width = shpModule.Width - (2 * lblName.Left)
        'Adjust OUTS position
        shpOUT9.Left = shpModule.Width / 2 + shpOUT1.Left
        ' Outputs 9 to 16 form a second column offset from shpOUT1 by half the module width. For
        ' example, a width of 240 and a shpOUT1.Left of 10 put them at 130.
        shpOUT10.Left = shpModule.Width / 2 + shpOUT1.Left
        shpOUT11.Left = shpModule.Width / 2 + shpOUT1.Left
        shpOUT12.Left = shpModule.Width / 2 + shpOUT1.Left
        shpOUT13.Left = shpModule.Width / 2 + shpOUT1.Left
        shpOUT14.Left = shpModule.Width / 2 + shpOUT1.Left
        shpOUT15.Left = shpModule.Width / 2 + shpOUT1.Left
        shpOUT16.Left = shpModule.Width / 2 + shpOUT1.Left
        ' The control's own width follows the module width, so the control ends where the shape
        ' ends.
        Me.Width = (2 ^ (DFXXZoom - 1)) * 2 * 120
    End Sub

    ''' <summary>
    ''' Mirrors ShowLabels but uses a base of 40, so zoom 1 gives 80 and the second output column
    ''' sits 40 pixels right of shpOUT1.
    ''' </summary>
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        Dim c As Object
        'Resize Module
        shpModule.Width = (2 ^ (DFXXZoom - 1)) * 2 * 40
        'Resize lblAdd to fit in new Module
        lblAdd.Width = shpModule.Width - (2 * lblAdd.Left)
        'Hide labels
        For Each c In Me.Controls
            If TypeOf c Is Label Then If LeftStr(c.Name, 7) = "lblDesc" Then c.Visible = False
        Next
        'Resize lblName to fit in new Module
        lblName.Width = shpModule.Width - (2 * lblName.Left)
        'Adjust OUTS position
        shpOUT9.Left = shpModule.Width / 2 + shpOUT1.Left
        shpOUT10.Left = shpModule.Width / 2 + shpOUT1.Left
        shpOUT11.Left = shpModule.Width / 2 + shpOUT1.Left
        shpOUT12.Left = shpModule.Width / 2 + shpOUT1.Left
        shpOUT13.Left = shpModule.Width / 2 + shpOUT1.Left
        shpOUT14.Left = shpModule.Width / 2 + shpOUT1.Left
        shpOUT15.Left = shpModule.Width / 2 + shpOUT1.Left
        shpOUT16.Left = shpModule.Width / 2 + shpOUT1.Left
        Me.Width = (2 ^ (DFXXZoom - 1)) * 2 * 40
    End Sub

    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)
        Dim sval As Single, ss As String

        ' Linear scaling of the raw word. With ZVal 0 and FSVal 100, s = 32768 gives about
        ' 50.0008, which is shown as 50.0.
        sval = ZVal + s * (FSVal - ZVal) / 65535
        ss = LeftStr(Format(sval, "0.0"), 6)
        ' The text is cut to six characters. If the cut leaves a trailing comma decimal separator,
        ' as in 12345,6 becoming 12345, the comma is dropped too.
        If RightStr(ss, 1) = "," Then ss = LeftStr(ss, 5)
        lblOut.Text = ss
        ' Bit 0 drives shpOUT1 up to bit 15 for shpOUT16. A set bit paints red and a clear bit
        ' paints lime, so s = 5 turns OUT1 and OUT3 red.
        If (s And 1) <> 0 Then shpOUT1.FillGradientColor = Color.Red Else shpOUT1.FillGradientColor = Color.Lime
        If (s And 2) <> 0 Then shpOUT2.FillGradientColor = Color.Red Else shpOUT2.FillGradientColor = Color.Lime
        If (s And 4) <> 0 Then shpOUT3.FillGradientColor = Color.Red Else shpOUT3.FillGradientColor = Color.Lime
        If (s And 8) <> 0 Then shpOUT4.FillGradientColor = Color.Red Else shpOUT4.FillGradientColor = Color.Lime
        If (s And 16) <> 0 Then shpOUT5.FillGradientColor = Color.Red Else shpOUT5.FillGradientColor = Color.Lime
        If (s And 32) <> 0 Then shpOUT6.FillGradientColor = Color.Red Else shpOUT6.FillGradientColor = Color.Lime
        If (s And 64) <> 0 Then shpOUT7.FillGradientColor = Color.Red Else shpOUT7.FillGradientColor = Color.Lime
        If (s And 128) <> 0 Then shpOUT8.FillGradientColor = Color.Red Else shpOUT8.FillGradientColor = Color.Lime
        If (s And 256) <> 0 Then shpOUT9.FillGradientColor = Color.Red Else shpOUT9.FillGradientColor = Color.Lime
        If (s And 512) <> 0 Then shpOUT10.FillGradientColor = Color.Red Else shpOUT10.FillGradientColor = Color.Lime
        If (s And 1024) <> 0 Then shpOUT11.FillGradientColor = Color.Red Else shpOUT11.FillGradientColor = Color.Lime
        If (s And 2048) <> 0 Then shpOUT12.FillGradientColor = Color.Red Else shpOUT12.FillGradientColor = Color.Lime
        If (s And 4096) <> 0 Then shpOUT13.FillGradientColor = Color.Red Else shpOUT13.FillGradientColor = Color.Lime
        If (s And 8192) <> 0 Then shpOUT14.FillGradientColor = Color.Red Else shpOUT14.FillGradientColor = Color.Lime
        If (s And 16384) <> 0 Then shpOUT15.FillGradientColor = Color.Red Else shpOUT15.FillGradientColor = Color.Lime
        If (s And 32768) <> 0 Then shpOUT16.FillGradientColor = Color.Red Else shpOUT16.FillGradientColor = Color.Lime
    End Sub

    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        ' Diagnostic codes of 3 or more paint the module red, and 0 to 2 paint it green.
        If d >= 3 Then
            shpModule.BackColor = Color.Red
        Else
            shpModule.BackColor = Color.Green
        End If
    End Sub

    Public Sub Delete()
        ' Only hides the control; it stays in its parent's Controls collection.
        Me.Hide()
    End Sub


    Private Sub SetOut(ByVal c As Byte, ByVal dh As Byte, ByVal dl As Byte)
        Dim h As IntPtr
        ' The driver is locked to this control's handle for the whole exchange. Afterwards it is
        ' set back to h, which is never assigned, so Locked returns to the default IntPtr value.
        clsDriver.Locked = Me.Handle
        clsDriver.Transmit(c, DFXXAddress, dh, dl)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            ' When the first acknowledge flag is set, PollAddress becomes 255 plus the address, so
            ' address 5 gives 260.
            If clsDriver.Ack(0) Then clsSupervisor.PollAddress = 255 + DFXXAddress
        End If
        clsDriver.Locked = h
    End Sub

    Private Sub lblDesc_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        lblDesc16.DoubleClick, lblDesc15.DoubleClick, lblDesc14.DoubleClick, lblDesc13.DoubleClick, _
        lblDesc12.DoubleClick, lblDesc11.DoubleClick, lblDesc10.DoubleClick, lblDesc9.DoubleClick, _
        lblDesc8.DoubleClick, lblDesc7.DoubleClick, lblDesc6.DoubleClick, lblDesc5.DoubleClick, _
        lblDesc4.DoubleClick, lblDesc3.DoubleClick, lblDesc2.DoubleClick, lblDesc1.DoubleClick, _
        lblName.DoubleClick, lblAdd.DoubleClick

        Dim m As TextBox, l As Label, t As Control

        ' Every TextBox on the parent is reused as the in-place editor for the clicked label.
        For Each t In Me.Parent.Controls
            If TypeOf t Is TextBox Then
                m = t
                l = sender
                ' If an editor is already open, its text is first written back to the label
                ' frmGroup is editing, unless that label's name starts with lblAdd.
                If m.Visible Then If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then frmGroup.lblEdit.Text = m.Text
                frmGroup.lblEdit = l
                frmGroup.ChangeHandle = Me.Handle
                ' The label's position is relative to this control, so the control's offset is
                ' added to place the editor over it in parent coordinates.
                m.Top = Me.Top + l.Top
                m.Left = Me.Left + l.Left
                m.Size = l.Size
                m.Text = l.Text
                m.Font = l.Font
                m.SelectAll()
                m.Visible = True
                m.Focus()
            End If
        Next
    End Sub

    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpModule.MouseDown, lblAdd.MouseDown
        ' The parent form must be a frmGroup, or the assignment fails.
        Dim m As frmGroup = Me.ParentForm
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Ctrl is checked before Alt and Alt before Shift, so only one action runs. Shift
            ' opens the address editor only when the click came from lblAdd.
            If (ModifierKeys And Keys.Control) = Keys.Control Then
                m.CopyModule(Me.Handle)
            ElseIf (ModifierKeys And Keys.Alt) = Keys.Alt Then
                m.DeleteModule(Me.Handle)
            ElseIf (ModifierKeys And Keys.Shift) = Keys.Shift Then
                If sender Is lblAdd Then
                    lblDesc_DoubleClick(sender, e)
                End If
            End If
        End If
    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdd.MouseEnter, lblName.MouseEnter, _
            lblDesc10.MouseEnter, lblDesc11.MouseEnter, lblDesc12.MouseEnter, lblDesc13.MouseEnter, lblDesc14.MouseEnter, _
            lblDesc15.MouseEnter, lblDesc16.MouseEnter, lblDesc9.MouseEnter, lblDesc8.MouseEnter, lblDesc7.MouseEnter, _
            lblDesc6.MouseEnter, lblDesc5.MouseEnter, lblDesc4.MouseEnter, lblDesc3.MouseEnter, lblDesc2.MouseEnter, lblDesc1.MouseEnter
        ' Requires this control to sit in a form whose parent form is mdiMaps. The tooltip repeats
        ' the label's own text.
        Dim m As mdiMaps = Me.ParentForm.ParentForm
        m.tltSupervisor.SetToolTip(sender, sender.text)
    End Sub


    Private Sub shpOUT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles shpOUT16.MouseEnter, shpOUT15.MouseEnter, shpOUT14.MouseEnter, shpOUT13.MouseEnter, shpOUT12.MouseEnter, _
        shpOUT11.MouseEnter, shpOUT10.MouseEnter, shpOUT9.MouseEnter, shpOUT8.MouseEnter, shpOUT7.MouseEnter, shpOUT6.MouseEnter, _
        shpOUT5.MouseEnter, shpOUT4.MouseEnter, shpOUT3.MouseEnter, shpOUT2.MouseEnter, shpOUT1.MouseEnter
        Dim m As mdiMaps = Me.ParentForm.ParentForm
        Dim s As PowerPacks.RectangleShape
        s = sender
        ' Shows the shape's Tag beside its right edge for 1000 ms.
        m.tltSupervisor.Show(s.Tag, Me, s.Left + s.Width, s.Top, 1000)
    End Sub


    Private Sub shpOUT_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles shpOUT16.MouseDown, shpOUT15.MouseDown, shpOUT14.MouseDown, shpOUT13.MouseDown, shpOUT12.MouseDown, _
        shpOUT11.MouseDown, shpOUT10.MouseDown, shpOUT9.MouseDown, shpOUT8.MouseDown, shpOUT7.MouseDown, shpOUT6.MouseDown, _
        shpOUT5.MouseDown, shpOUT4.MouseDown, shpOUT3.MouseDown, shpOUT2.MouseDown, shpOUT1.MouseDown
        Dim os As Byte, v As Integer
        ' The shape's AccessibleDescription holds its 1-based output number, which becomes a
        ' 0-based index, so OUT1 gives 0 and OUT16 gives 15.
        os = CByte(Val(CType(sender, PowerPacks.RectangleShape).AccessibleDescription) - 1)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If chkType.Checked Then
                ' In the checked mode, outputs 0–7 use command &H12 and 8–15 use &H13; dh carries
                ' the bit mask and dl the new state. A left click sets both, so os = 2 gives v =
                ' 1028 (dh 4, dl 4), and os = 10 sends &H13 with 4 and 4.
                If os > 7 Then v = 256 * (2 ^ (os - 8)) + (2 ^ (os - 8)) : SetOut(&H13, CType(v \ 256, Byte), CType(v And 255, Byte))
                If os <= 7 Then v = 256 * (2 ^ os) + (2 ^ os) : SetOut(&H12, CType(v \ 256, Byte), CType(v And 255, Byte))
            Else
                ' In the unchecked mode only the first four outputs can be switched. Mask and
                ' state share one byte under command &H10, so os = 1 gives v = 34 (dh 0, dl 34).
                If os > 3 Then Exit Sub
                v = 16 * (2 ^ os) + (2 ^ os) : SetOut(&H10, CType(v \ 256, Byte), CType(v And 255, Byte))
            End If
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            If chkType.Checked Then
                ' A right click sends the mask with the state bits clear. In the checked mode os =
                ' 2 gives dh 4, dl 0; in the unchecked mode os = 1 gives dl 32.
                If os > 7 Then v = 256 * (2 ^ (os - 8)) : SetOut(&H13, CType(v \ 256, Byte), CType(v And 255, Byte))
                If os <= 7 Then v = 256 * (2 ^ os) : SetOut(&H12, CType(v \ 256, Byte), CType(v And 255, Byte))
            Else
                If os > 3 Then Exit Sub
                v = 16 * (2 ^ os) : SetOut(&H10, CType(v \ 256, Byte), CType(v And 255, Byte))
            End If
        End If
    End Sub

    Private Sub lblOut_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOut.DoubleClick
        txtOut.Top = lblOut.Top
        txtOut.Left = lblOut.Left
        txtOut.Size = lblOut.Size
        txtOut.Text = lblOut.Text
        txtOut.Font = lblOut.Font
        txtOut.SelectAll()
        ' BringToFront keeps the editor above lblOut while it overlays it.
        txtOut.BringToFront()
        txtOut.Visible = True
        txtOut.Focus()
    End Sub

    Private Sub txtOut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOut.KeyPress
        ' Keys accepted by InputDigit reach the box unchanged. Escape cancels, Enter sends, and
        ' every other key is suppressed by Handled.
        If InputDigit(Asc(e.KeyChar)) Then
        Else
            If Asc(e.KeyChar) = System.Windows.Forms.Keys.Escape Then
                txtOut.Visible = False
            ElseIf Asc(e.KeyChar) = System.Windows.Forms.Keys.Enter Then
                ' Reverse scaling of the typed value. With ZVal 0 and FSVal 100, typing 50 gives
                ' 32767.5, which CLng rounds to 32768, and the result is clamped to 0..65535.
                Dim r As Long = CLng((Val(txtOut.Text) - ZVal) * 65535 / (FSVal - ZVal))
                If r > 65535 Then r = 65535
                If r < 0 Then r = 0
                ' Sent with the same &H10 command as the unchecked output clicks, so 32768 goes
                ' out as dh 128 and dl 0.
                SetOut(&H10, CType(r \ 256, Byte), CType(r And 255, Byte))
                txtOut.Visible = False
            End If
            e.Handled = True
        End If
    End Sub

    Private Sub txtOut_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOut.LostFocus
        ' Losing focus closes the editor without sending anything.
        txtOut.Visible = False
    End Sub

End Class
