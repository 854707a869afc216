' A user control that draws one module on a group map and keeps its address, labels and status
' shapes up to date. UpdateStatus and SetDiagnostic recolour and resize shapes from a status word
' or fail count. ShowLabels and HideLabels relayout the control for a zoom level. Edits run
' through text boxes placed over labels, and the Enter key in txtOut sends a 16-bit value through
' DXPDriver.clsDriver. The input side, drawn on shpModule1, is claimed in the shared Map entry for
' DFXXAddress only while chkIn is checked.
Imports Microsoft.VisualBasic.PowerPacks

Public Class ucDFDT
    Private DFXXAddress As Byte = 1

    Public Property Address() As Byte
        Get
            Address = DFXXAddress
        End Get
        Set(ByVal value As Byte)
            ' Setting the address also refreshes the shown number and the accessible description,
            ' e.g. address 5 gives the module name for ID followed by "-5".
            DFXXAddress = value
            lblAdd.Text = Format(DFXXAddress)
            Me.AccessibleDescription = modCommon.GetModuleNameFromID(ID) & "-" & Format(DFXXAddress)
        End Set
    End Property

    ''' <summary>
    ''' Default property: when t is 0 the address must match and chkIn must be checked, and for any
    ''' other t a matching address alone is enough.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If (a = DFXXAddress) Then
                If t = 0 Then
                    If chkIn.Checked = True Then
                        Return True
                    End If
                Else
                    Return True
                End If
            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property ID() As Byte
        Get
            ID = 35
        End Get
    End Property

    Property Checked(ByVal i As Integer) As Boolean
        Get
            ' Only index 1 is handled, so any other index leaves the getter returning False.
            Select Case i
                Case 1
                    Checked = chkIn.Checked
            End Select
        End Get
        Set(ByVal value As Boolean)
            Select Case i
                Case 1
                    chkIn.Checked = value
            End Select
        End Set
    End Property

    Property Position() As Integer
        Get
            Position = Me.Left
        End Get
        Set(ByVal value As Integer)
            Me.Left = value
        End Set
    End Property

    Property Label() As String
        Get
            Label = lblName.Text
        End Get
        Set(ByVal value As String)
            lblName.Text = value
        End Set
    End Property

    Property Description(ByVal i As Integer) As String
        Get
            ' The getter reads only lblDesc1, while the setter accepts 1 to 5; any other index
            ' returns Nothing.
            Select Case i
                Case 1
                    Description = lblDesc1.Text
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
            End Select
        End Set
    End Property

    Public ReadOnly Property DescriptionNum() As Integer
        Get
            DescriptionNum = 1
        End Get
    End Property

    Public Sub Shrink(ByVal s As SizeF)
        Dim sh As Shape

        ' Scales every shape in ShapeContainer1 by the same factor.
        For Each sh In ShapeContainer1.Shapes
            sh.Scale(s)
        Next
    End Sub

    Sub ShowLabels(ByVal DFXXZoom As Integer)
        Dim ctl As Object
        ' Offsets are taken before shpModule2 moves, so the output bar and scale keep their place
        ' relative to it.
        Dim OutOffset As Integer = shpOUT1.Left - shpModule2.Left
        Dim ScaleOffset As Integer = shpScale1.Left - shpModule2.Left

        ' Each half is 120 wide at zoom 1 and doubles per zoom step, e.g. zoom 2 gives 240 per
        ' half and a control 480 wide.
        shpModule1.Width = 120 * (2 ^ (DFXXZoom - 1))
        shpModule2.Width = 120 * (2 ^ (DFXXZoom - 1))
        shpModule2.Left = shpModule1.Width
        lblAdd.Width = shpModule1.Width + shpModule2.Width - (2 * lblAdd.Left)
        For Each ctl In Me.Controls
            If TypeOf ctl Is Label Then
                If LeftStr(CType(ctl, Label).Name, 7) = "lblDesc" Then CType(ctl, Label).Visible = True
            End If
        Next

        ' The input labels and LEDs stay hidden while chkIn is unchecked, even though the loop
        ' above just showed every lblDesc label.
        If chkIn.Checked = False Then
            lblIn1.Visible = False
            shpIN13.Visible = False
            shpIN14.Visible = False
            shpIN15.Visible = False
            lblDesc2.Visible = False
            lblDesc3.Visible = False
            lblDesc4.Visible = False
            lblDesc5.Visible = False
        End If

        lblName.Width = shpModule1.Width + shpModule2.Width - (2 * lblName.Left)
        lblOut1.Left = shpModule2.Left + lblAdd.Left
        shpScale1.Left = shpModule2.Left + ScaleOffset
        shpOUT1.Left = shpModule2.Left + OutOffset
        shpFrame.Width = 2 * (2 ^ (DFXXZoom - 1)) * 120
        Me.Width = 2 * (2 ^ (DFXXZoom - 1)) * 120
    End Sub

    Sub HideLabels(ByVal DFXXZoom As Integer)
        Dim ctl As Object
        Dim OutOffset As Integer = shpOUT1.Left - shpModule2.Left
        Dim ScaleOffset As Integer = shpScale1.Left - shpModule2.Left

        ' The same layout as ShowLabels, but with 40 per half, so zoom 1 gives a control 80 wide.
        shpModule1.Width = 40 * (2 ^ (DFXXZoom - 1))
        shpModule2.Width = 40 * (2 ^ (DFXXZoom - 1))
        shpModule2.Left = shpModule1.Width
        lblAdd.Width = shpModule1.Width + shpModule2.Width - (2 * lblAdd.Left)
        lblName.Width = shpModule1.Width + shpModule2.Width - (2 * lblName.Left)

        For Each ctl In Me.Controls
            If TypeOf ctl Is Label Then
                If LeftStr(CType(ctl, Label).Name, 7) = "lblDesc" Then CType(ctl, Label).Visible = False
            End If
        Next

        lblOut1.Left = shpModule2.Left + lblAdd.Left
        shpScale1.Left = shpModule2.Left + ScaleOffset
        shpOUT1.Left = shpModule2.Left + OutOffset
        shpFrame.Width = 2 * (2 ^ (DFXXZoom - 1)) * 40
        Me.Width = 2 * (2 ^ (DFXXZoom - 1)) * 40
    End Sub

    Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        ' The low 7 bits give the percentage, so c ranges from 0 to 127.
        Dim c As Integer = s And &H7F

        If t = 0 Then
            lblIn1.Text = Format(c) & "%"
            ' Bits 12, 13 and 14 each drive one input LED, red when set and lime when clear; e.g.
            ' s = &HC032 gives 50%, with shpIN15 red and the other two lime.
            If (s And &H1000) <> 0 Then shpIN13.FillGradientColor = Color.Red Else shpIN13.FillGradientColor = Color.Lime
            If (s And &H2000) <> 0 Then shpIN14.FillGradientColor = Color.Red Else shpIN14.FillGradientColor = Color.Lime
            If (s And &H4000) <> 0 Then shpIN15.FillGradientColor = Color.Red Else shpIN15.FillGradientColor = Color.Lime
        Else
            ' The label shows the raw value, which can exceed 100, while the bar below is capped
            ' at 100.
            lblOut1.Text = Format(c) & "%"
            If c > 100 Then c = 100
            ' The bar grows from the bottom of the scale, e.g. a scale 200 high with c = 50 gives
            ' a bar 100 high starting 100 below the scale's top.
            shpOUT1.Top = shpScale1.Top + (shpScale1.Height * (100 - c) \ 100)
            shpOUT1.Height = (shpScale1.Height * c) \ 100
        End If

        ' Bit 15 takes precedence over bit 14, and bit 14 over bit 13; with none of them set the
        ' address label is white.
        If (s And &H8000) <> 0 Then
            lblAdd.BackColor = Color.Lime
        Else
            If (s And &H4000) <> 0 Then
                lblAdd.BackColor = Color.Red
            Else
                If (s And &H2000) <> 0 Then
                    lblAdd.BackColor = Color.Yellow
                Else
                    lblAdd.BackColor = Color.White
                End If
            End If
        End If
    End Sub

    Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        If t = 0 Then
            ' A fail count of 3 or more turns the half red; anything lower turns it green. A t
            ' other than 0 or 1 changes nothing.
            If d >= 3 Then
                shpModule1.BackColor = Color.Red
                shpModule1.BorderColor = Color.OrangeRed
            Else
                shpModule1.BackColor = Color.Green
                shpModule1.BorderColor = Color.ForestGreen
            End If
        Else
            If t = 1 Then
                If d >= 3 Then
                    shpModule2.BackColor = Color.Red
                    shpModule2.BorderColor = Color.OrangeRed
                Else
                    shpModule2.BackColor = Color.Green
                    shpModule2.BorderColor = Color.ForestGreen
                End If
            End If
        End If

    End Sub

    Public Sub Delete()
        Me.Hide()
    End Sub

    Private Sub SetOut(ByVal dh As Byte, ByVal dl As Byte)
        Dim CurrentLock As IntPtr

        ' The previous lock holder is saved and restored after the exchange, so this control holds
        ' the driver only for the one transmit and reply.
        CurrentLock = DXPDriver.clsDriver.Locked
        DXPDriver.clsDriver.Locked = Me.Handle

        Call DXPDriver.clsDriver.Transmit(16, DFXXAddress, dh, dl)
        If (DXPDriver.clsDriver.DataAvailable) Then
            Call DXPDriver.clsDriver.Process()
            If DXPDriver.clsDriver.Ack Then
                ' Integer arithmetic, so address 1 gives 256.
                clsSupervisor.PollAddress = 255 + DFXXAddress
            End If
        End If
        DXPDriver.clsDriver.Locked = CurrentLock
    End Sub

    Private Sub lblDesc_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblName.DoubleClick, lblDesc5.DoubleClick, lblDesc4.DoubleClick, lblDesc3.DoubleClick, lblDesc2.DoubleClick, lblDesc1.DoubleClick, lblAdd.DoubleClick
        Dim t As TextBox
        Dim l As Label
        Dim ctl As Object

        ' Every text box on the parent is moved over the clicked label, with the label's position
        ' converted to parent coordinates by adding this control's position.
        For Each ctl In Me.Parent.Controls
            If TypeOf ctl Is TextBox Then
                t = CType(ctl, TextBox)
                l = CType(sender, Label)

                If t.Visible = True Then
                    ' A box that is still visible holds an unfinished edit, so its text is written
                    ' back to the label currently being edited unless that label's name starts
                    ' with lblAdd.
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then frmGroup.lblEdit.Text = t.Text
                End If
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
    End Sub

    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd.MouseDown, shpModule1.MouseDown, shpModule2.MouseDown
        Dim p As frmGroup = CType(MyBase.ParentForm, frmGroup)

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Ctrl is tested first, then Alt, then Shift, so Ctrl+Alt copies. Shift opens the
            ' editor only when the click is on lblAdd.
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                p.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                p.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                If sender Is lblAdd Then lblDesc_DoubleClick(sender, e)
            End If
        End If
    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOut1.MouseEnter, lblName.MouseEnter, lblDesc5.MouseEnter, lblDesc4.MouseEnter, lblDesc3.MouseEnter, lblDesc2.MouseEnter, lblDesc1.MouseEnter, lblAdd.MouseEnter, lblIn1.MouseEnter
        Dim f As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        f.tltSupervisor.SetToolTip(DirectCast(sender, Label), DirectCast(sender, Label).Text)
    End Sub

    Private Sub shpOUT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpScale1.MouseEnter, shpOUT1.MouseEnter
        Dim f As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        Dim s As RectangleShape

        s = DirectCast(sender, RectangleShape)
        ' The shape's Tag is shown for 1000 ms just right of the shape.
        f.tltSupervisor.Show(CStr(s.Tag), Me, s.Left + s.Width, s.Top, 1000)
    End Sub

    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN13.MouseEnter, shpIN14.MouseEnter, shpIN15.MouseEnter
        Dim f As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        Dim s As OvalShape

        s = DirectCast(sender, OvalShape)
        f.tltSupervisor.Show(CStr(s.Tag), Me, s.Left + s.Width, s.Top, 1000)
    End Sub

    Private Sub lblOut1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOut1.DoubleClick, shpOUT1.DoubleClick, shpScale1.DoubleClick
        txtOut.Top = lblOut1.Top
        txtOut.Left = lblOut1.Left
        txtOut.Size = lblOut1.Size
        txtOut.Text = lblOut1.Text
        txtOut.Font = lblOut1.Font
        txtOut.SelectAll()
        txtOut.Visible = True
        txtOut.Focus()
    End Sub

    Private Sub txtOut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOut.KeyPress
        ' Keys that InputDigit accepts pass through to the text box; every other key is swallowed
        ' by e.Handled below.
        If (InputDigit(Asc(e.KeyChar)) = True) Then
        Else
            If (Asc(e.KeyChar) = 27) Then
                txtOut.Visible = False
            ElseIf (Asc(e.KeyChar) = 13) Then
                ' The value is clamped to 16 bits, then split into high and low bytes, e.g. 1000
                ' sends 3 and 232.
                If (Int(Val(txtOut.Text)) > 65535) Then txtOut.Text = CStr(65535)
                SetOut(Val(txtOut.Text) \ 256, Val(txtOut.Text) And &HFF)
                txtOut.Visible = False
            End If

            e.Handled = True
        End If
    End Sub

    Private Sub txtOut_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOut.LostFocus
        txtOut.Visible = False
    End Sub


    Private Sub chkIn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIn.CheckedChanged
        Dim p As frmGroup = CType(Me.ParentForm, frmGroup)

        If chkIn.Checked = True Then
            ' When another module type already owns this address's input, the box is unchecked
            ' again. That raises this handler with Checked False, and the ownership test there
            ' exits without clearing anything.
            If (Map(DFXXAddress).Inp.ID <> 0) And (Map(DFXXAddress).Inp.ID <> ID) Then
                chkIn.Checked = False
                Exit Sub
            End If
            lblIn1.Visible = True
            shpIN13.Visible = True
            shpIN14.Visible = True
            shpIN15.Visible = True
            If p.LabelVisible = True Then
                lblDesc2.Visible = True
                lblDesc3.Visible = True
                lblDesc4.Visible = True
                lblDesc5.Visible = True
            End If
            shpModule1.Visible = True
            Map(DFXXAddress).Inp.ID = ID
        Else
            ' Only the owner of the entry may release it, so unchecking never clears another
            ' module's claim.
            If Map(DFXXAddress).Inp.ID <> ID Then Exit Sub
            lblIn1.Visible = False
            shpIN13.Visible = False
            shpIN14.Visible = False
            shpIN15.Visible = False
            lblDesc2.Visible = False
            lblDesc3.Visible = False
            lblDesc4.Visible = False
            lblDesc5.Visible = False
            shpModule1.Visible = False
            Map(DFXXAddress).Inp.ID = 0
        End If

        ' The fail count is reset, which always repaints shpModule1 green because 0 is below 3.
        Map(DFXXAddress).Inp.Fail = 0
        SetDiagnostic(Map(DFXXAddress).Inp.Fail, DFXXAddress, 0)
    End Sub
End Class
