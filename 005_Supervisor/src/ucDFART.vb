' Draws one module on a group map and keeps it in step with the bus: input indicators colored from
' status bits, an output number or level bar, red or green halves for diagnostics, and labels the
' user can edit. UpdateStatus and SetDiagnostic take a t selector, where 0 means the input half
' and any other value means the output half. ShowLabels and HideLabels rebuild the layout for a
' zoom level. Label edits go through a TextBox on the parent and frmGroup.lblEdit, while output
' edits use txtOut and are sent as a set_dac command through clsDriver under the driver lock.
Imports DXPDriver
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.PowerPacks

Public Class ucDFART
    ''' <summary>
    ''' Bus address of this module, 1 by default; it is compared in ValidAddress, used as the index
    ''' into Map and used as the target of SetOut.
    ''' </summary>
    Private DFXXAddress As Byte = 1
    ''' <summary>
    ''' Records whether ShowLabels or HideLabels ran last, so chkIn_CheckedChanged only re-shows
    ''' description labels when labels are meant to be visible.
    ''' </summary>
    Private LabelVisible As Boolean = True

#Region "Native Properties"
    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal value As Byte)
            ' Only 255 is rejected, silently, which leaves the address and both texts unchanged.
            If value > 254 Then Exit Property
            DFXXAddress = value
            lblAdd1.Text = Format(DFXXAddress, "")
            ' Joins the name returned for ID 131 with the address, so address 5 gives that name
            ' followed by "-5".
            Me.AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format(DFXXAddress, "")
        End Set
    End Property 'DFXX Address

    ''' <summary>
    ''' True only when a equals the stored address; t is accepted but not used.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If a = DFXXAddress Then Return True Else Return False
        End Get
    End Property 'address validation

    ''' <summary>
    ''' Fixed module type code, passed to GetModuleNameFromID and compared against Map(...).Inp.ID
    ''' when switching input mode.
    ''' </summary>
    Public ReadOnly Property ID() As Byte
        Get
            Return 131
        End Get
    End Property 'module identifier

    Public Property Position() As Integer
        Get
            Return Me.Left
        End Get
        Set(ByVal value As Integer)
            Me.Left = value
        End Set
    End Property 'horizontal position variable

    Public Property Label() As String
        Get
            Return lblName.Text
        End Get
        Set(ByVal value As String)
            lblName.Text = value
        End Set
    End Property 'Label variable

    ''' <summary>
    ''' Index n matches input shape shpINn and status bit n-1; 7, 8 and other indices read as
    ''' Nothing, and writes to them are ignored.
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
                Case 9
                    Return lblDesc9.Text
                Case 10
                    Return lblDesc10.Text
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
                Case 9
                    lblDesc9.Text = value
                Case 10
                    lblDesc10.Text = value
            End Select

        End Set
    End Property 'control descriptions set

    ''' <summary>
    ''' Upper bound for Description indices, even though 7 and 8 have no label.
    ''' </summary>
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 10
        End Get
    End Property
#End Region

#Region "Common Properties"
    ''' <summary>
    ''' Only the shapes in ShapeContainer1 are scaled; labels keep their size.
    ''' </summary>
    Public Sub Shrink(ByVal s As SizeF)
        Dim shp As Shape

        For Each shp In ShapeContainer1.Shapes
            shp.Scale(s)
        Next

    End Sub 'scale current control size

    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        Dim ctl As Object
        LabelVisible = True
        ' Widths scale by 2^(zoom-1): zoom 1 gives a 160-wide frame with a 120-wide input half,
        ' and zoom 2 gives 320 and 240.
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 4 * 40
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 3 * 40
        ' The output half starts where the input half ends, so resizing shpModule1 moves it.
        shpModule2.Left = shpModule1.Width
        lblOut1.Left = shpModule2.Left + lblAdd1.Left
        lblAdd1.Width = 4 * shpModule2.Width - 2 * lblAdd1.Left
        lblName.Width = lblAdd1.Width
        For Each ctl In Me.Controls
            If TypeOf ctl Is Label Then
                ' Description labels are found by their "lblDesc" name prefix, so any label named
                ' that way is toggled too.
                If LeftStr(CType(ctl, Label).Name, 7) = "lblDesc" Then
                    CType(ctl, Label).Visible = True
                End If
            End If
        Next
        ' The bar and its scale sit 14 and 10 units, times the zoom factor, right of the output
        ' half; at zoom 2 that is 28 and 20.
        shpOUT1.Left = shpModule2.Left + ((2 ^ (DFXXZoom - 1)) * 14)
        shpScale1.Left = shpModule2.Left + ((2 ^ (DFXXZoom - 1)) * 10)
        Me.Width = 2 ^ (DFXXZoom - 1) * 4 * 40
    End Sub 'show labels

    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        Dim ctl As Object
        LabelVisible = False
        ' With labels hidden the frame is half as wide: 80 at zoom 1 with a 40-wide input half.
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 2 * 40
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 1 * 40
        shpModule2.Left = shpModule1.Width
        lblOut1.Left = shpModule2.Left + lblAdd1.Left
        lblAdd1.Width = 2 * shpModule2.Width - 2 * lblAdd1.Left
        lblName.Width = lblAdd1.Width
        For Each ctl In Me.Controls
            If TypeOf ctl Is Label Then
                If LeftStr(CType(ctl, Label).Name, 7) = "lblDesc" Then
                    CType(ctl, Label).Visible = False
                End If
            End If
        Next
        shpOUT1.Left = shpModule2.Left + ((2 ^ (DFXXZoom - 1)) * 14)
        shpScale1.Left = shpModule2.Left + ((2 ^ (DFXXZoom - 1)) * 10)
        Me.Width = 2 ^ (DFXXZoom - 1) * 2 * 40
    End Sub 'hide labels

    ''' <summary>
    ''' s is the status word and a is unused. Bit 15 of s colors the address label lime for either
    ''' value of t.
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        Dim o As Integer
        ' Bits 0–5 drive shpIN1–6 and bits 8–9 drive shpIN9–10, with a set bit showing red; s =
        ' &H0103 turns IN1, IN2 and IN9 red and the rest lime.
        If t = 0 Then
            'Sources
            If Not ((s And 1) = 0) Then shpIN1.FillGradientColor = Color.Red Else shpIN1.FillGradientColor = Color.Lime
            If Not ((s And 2) = 0) Then shpIN2.FillGradientColor = Color.Red Else shpIN2.FillGradientColor = Color.Lime
            If Not ((s And 4) = 0) Then shpIN3.FillGradientColor = Color.Red Else shpIN3.FillGradientColor = Color.Lime
            If Not ((s And 8) = 0) Then shpIN4.FillGradientColor = Color.Red Else shpIN4.FillGradientColor = Color.Lime
            If Not ((s And 16) = 0) Then shpIN5.FillGradientColor = Color.Red Else shpIN5.FillGradientColor = Color.Lime
            If Not ((s And 32) = 0) Then shpIN6.FillGradientColor = Color.Red Else shpIN6.FillGradientColor = Color.Lime

            'Control
            If Not ((s And 256) = 0) Then shpIN9.FillGradientColor = Color.Red Else shpIN9.FillGradientColor = Color.Lime
            If Not ((s And 512) = 0) Then shpIN10.FillGradientColor = Color.Red Else shpIN10.FillGradientColor = Color.Lime
        Else
            'OUTPUTS and TG
            Select Case chkIn.Checked
                Case True
                    'just connections displayed
                    o = s And 255
                    lblOut1.Text = Format(o, "")
                Case False
                    'other process
                    o = s And 127
                    lblOut1.Text = Format(o, "")
                    If o > 78 Then o = 78
                    shpOUT1.Top = shpScale1.Top + shpScale1.Height * (78 - o) \ 78
                    shpOUT1.Height = shpScale1.Height * o \ 78
            End Select
        End If

        'Address
        If Not ((s And 32768) = 0) Then lblAdd1.BackColor = Color.Lime Else lblAdd1.BackColor = Color.White
    End Sub 'update module status

    ''' <summary>
    ''' A d of 3 or more shows red, and anything lower shows green; t picks the input half (0) or
    ''' the output half, and a is unused.
    ''' </summary>
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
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
            Else
                shpModule2.BackColor = Color.Green
                shpModule2.BorderColor = Color.ForestGreen
            End If
        End If

    End Sub 'update module diagnostic

    ''' <summary>
    ''' Only hides the control; no map data is cleared here.
    ''' </summary>
    Public Sub Delete()
        Me.Hide()
        'no global structure specific data 
    End Sub
#End Region

#Region "Local Subroutines and Functions"
    Private Enum Cmd As Byte
        set_dac = &H10 'set output
    End Enum
    ''' <summary>
    ''' Sends one 16-bit value to address a, split into high byte dh and low byte dl.
    ''' </summary>
    Private Sub SetOut(ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte)
        Dim OldHandle As IntPtr

        ' Our own handle is set as the lock while the command is sent, so the echo of this message
        ' is ignored. Afterwards Locked goes back to OldHandle, the holder saved before the lock
        ' was taken.
        OldHandle = clsDriver.Locked
        clsDriver.Locked = Me.Handle 'To ignore the poly message sent to ourself

        ' The reply is read only if data is already available right after Transmit; otherwise
        ' nothing is processed, and the lock is still restored below.
        clsDriver.Transmit(Cmd.set_dac, a, dh, dl)
        'Reading the answer
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            ' On acknowledgement PollAddress is set one below the written address, so writing
            ' address 5 sets it to 4.
            If clsDriver.Ack Then clsSupervisor.PollAddress = a - 1
        End If

        ' Reached on both the answered and unanswered paths, but it is skipped if a call above
        ' throws.
        clsDriver.Locked = OldHandle
    End Sub 'sets DFXX output volume

    ''' <summary>
    ''' Every TextBox on the parent form is laid over the clicked label, using this control's offset
    ''' for parent coordinates. If one is already open, its text is first written back to the label
    ''' edited before.
    ''' </summary>
    Private Sub lblDesc_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDesc4.DoubleClick, lblAdd1.DoubleClick, lblName.DoubleClick, lblDesc3.DoubleClick, lblDesc2.DoubleClick, lblDesc1.DoubleClick, lblDesc9.DoubleClick, lblDesc6.DoubleClick, lblDesc5.DoubleClick, lblDesc10.DoubleClick
        Dim ctl As Object
        Dim t As TextBox
        Dim l As Label
        For Each ctl In Me.Parent.Controls
            If TypeOf ctl Is TextBox Then
                t = CType(ctl, TextBox)
                l = CType(sender, Label)
                If t.Visible Then
                    ' Address labels are never overwritten this way, so an open edit of lblAdd1 is
                    ' dropped.
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then frmGroup.lblEdit.Text = t.Text
                End If
                ' The label and this control's handle are stored on frmGroup so the form knows
                ' where the edited text belongs.
                frmGroup.lblEdit = l
                frmGroup.ChangeHandle = Me.Handle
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
    End Sub 'edits the control label

    ''' <summary>
    ''' Only the left button acts, and modifiers are tested in order Ctrl, Alt, Shift, so Ctrl+Alt
    ''' copies rather than deletes.
    ''' </summary>
    Private Sub lblAdd_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpModule1.MouseDown, shpModule2.MouseDown, lblAdd1.MouseDown
        Dim f As frmGroup

        f = CType(Me.ParentForm, frmGroup)

        If e.Button = Windows.Forms.MouseButtons.Left Then
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then

                'copies the control
                f.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then

                'delete the control
                f.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then

                'change label
                If sender Is lblAdd1 Then lblDesc_DoubleClick(sender, e)
            End If
        End If
    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDesc4.MouseEnter, lblAdd1.MouseEnter, lblName.MouseEnter, lblDesc3.MouseEnter, lblDesc2.MouseEnter, lblDesc1.MouseEnter, lblDesc9.MouseEnter, lblDesc6.MouseEnter, lblDesc5.MouseEnter, lblDesc10.MouseEnter
        Dim f As mdiMaps
        ' Assumes the control sits on a form that is itself a child of an mdiMaps window;
        ' otherwise the tooltip cannot be reached.
        f = CType(Me.ParentForm.ParentForm, mdiMaps)

        f.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub 'Shows tooltip with label text

    Private Sub shpIN_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpIN2.MouseEnter, shpIN3.MouseEnter, shpIN4.MouseEnter, shpIN5.MouseEnter, shpIN6.MouseEnter, shpIN10.MouseEnter, shpIN9.MouseEnter
        Dim f As mdiMaps
        Dim o As OvalShape
        f = CType(Me.ParentForm.ParentForm, mdiMaps)
        o = CType(sender, OvalShape)
        ' The tooltip text comes from the shape's Tag and shows for 1000 ms just right of the
        ' shape.
        f.tltSupervisor.Show(o.Tag, Me, o.Left + o.Width, o.Top, 1000)
    End Sub 'Shows input tooltip

    Private Sub shpOUT_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpScale1.MouseEnter, shpOUT1.MouseEnter
        Dim f As mdiMaps
        Dim rs As RectangleShape
        f = CType(Me.ParentForm.ParentForm, mdiMaps)
        rs = CType(sender, RectangleShape)
        f.tltSupervisor.Show(rs.Tag, Me, rs.Left + rs.Width, rs.Top, 1000)
    End Sub 'shows output tooltip

    Private Sub lblInOut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOut1.MouseEnter
        Dim f As mdiMaps
        Dim l As Label
        f = CType(Me.ParentForm.ParentForm, mdiMaps)
        l = CType(sender, Label)
        f.tltSupervisor.Show(l.Tag, Me, l.Left + l.Width, l.Top, 1000)
    End Sub 'shows output tooltip

    Private Sub lblOut_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpScale1.DoubleClick, shpOUT1.DoubleClick, lblOut1.DoubleClick
        ' Whatever the sender, the edit always opens over lblOut1, in this control's own
        ' coordinates because txtOut is its child.
        Dim l As New Label
        l = lblOut1
        txtOut.Top = l.Top
        txtOut.Left = l.Left
        txtOut.Size = l.Size
        txtOut.Text = l.Text
        txtOut.Font = l.Font
        txtOut.SelectAll()
        txtOut.Visible = True
        txtOut.Focus()
    End Sub 'modify output

    Private Sub txtOut_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOut.KeyPress
        ' Keys InputDigit accepts go into the box; all others are swallowed, with Esc (27)
        ' cancelling and Enter (13) sending.
        If InputDigit(Asc(e.KeyChar)) Then
        Else
            If Asc(e.KeyChar) = 27 Then
                txtOut.Visible = False
            ElseIf Asc(e.KeyChar) = 13 Then
                ' Larger values are clamped to 65535 before the split; 1000 is sent as dh 3 and dl
                ' 232, since 3*256+232 = 1000.
                If Int(CPoint(txtOut.Text)) > 65535 Then txtOut.Text = 65535 'check input volume
                SetOut(DFXXAddress, CInt(Val(txtOut.Text)) \ 256, CInt(Val(txtOut.Text)) And 255)
                txtOut.Visible = False
            End If
            e.Handled = True
        End If
    End Sub 'check KeyPress for input volume

    ''' <summary>
    ''' Leaving the box cancels the edit without sending anything.
    ''' </summary>
    Private Sub txtOut_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOut.LostFocus
        txtOut.Visible = False
    End Sub

    Private Sub chkIn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIn.CheckedChanged
        If chkIn.Checked Then
            ' The map slot is already owned by a different module type, so the box is cleared.
            ' That re-runs this handler with Checked False, which restores the full view and
            ' resets the fail count.
            If Map(DFXXAddress).Inp.ID <> 0 And Map(DFXXAddress).Inp.ID <> ID Then
                chkIn.Checked = False
                Exit Sub
            End If
            shpIN5.Visible = False
            shpIN6.Visible = False
            shpIN9.Visible = False
            shpIN10.Visible = False
            lblDesc5.Visible = False
            lblDesc6.Visible = False
            lblDesc9.Visible = False
            lblDesc10.Visible = False
            ' Fixed texts replace any names the user typed for inputs 1–4 on every mode switch.
            lblDesc1.Text = "IN1"
            lblDesc2.Text = "IN2"
            lblDesc3.Text = "IN3"
            lblDesc4.Text = "IN4"
            shpOUT1.Visible = False
            shpScale1.Visible = False
        Else
            shpIN5.Visible = True
            shpIN6.Visible = True
            shpIN9.Visible = True
            shpIN10.Visible = True
            ' Hidden descriptions stay hidden if HideLabels was the last layout applied.
            If LabelVisible Then
                lblDesc5.Visible = True
                lblDesc6.Visible = True
                lblDesc9.Visible = True
                lblDesc10.Visible = True
            End If
            lblDesc1.Text = "SOURCE 1"
            lblDesc2.Text = "SOURCE 2"
            lblDesc3.Text = "SOURCE 3"
            lblDesc4.Text = "SOURCE 4"
            shpOUT1.Visible = True
            shpScale1.Visible = True
        End If
        ' The fail count is reset to 0, which is below 3, so the input half turns green after each
        ' mode change.
        Map(DFXXAddress).Inp.Fail = 0
        SetDiagnostic(Map(DFXXAddress).Inp.Fail, DFXXAddress, 0)
    End Sub 'switches inputs mode
#End Region

End Class
