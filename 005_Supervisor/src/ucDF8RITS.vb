' Shows one addressed output module on a supervisor map. It draws its output level as a bar and a
' percentage, colours the module by its diagnostic level, and lets the user write a new output
' value over the bus through clsDriver. The parent frmGroup and the grandparent mdiMaps provide
' label editing, copy and delete of modules, and tooltips. UpdateStatus and SetDiagnostic take the
' bus address and a type argument but use only their first argument. ShowLabels and HideLabels
' switch between a wide layout and a narrow layout for a given zoom level.
Imports DXPDriver

Public Class ucDF8RITS

    ''' <summary>
    ''' Bus address of the module, starting at 1; SetOut sends to it and ValidAddress compares
    ''' against it.
    ''' </summary>
    Private DFXXAddress As Byte = 1

    Property Address() As Byte
        Get
            Address = DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            ' Setting the address also refreshes the address label and the accessible description,
            ' which combines the module name looked up from ID with the address, e.g. "<name>-5".
            DFXXAddress = Value
            lblAdd.Text = Format$(DFXXAddress)
            Me.AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format$(DFXXAddress)
        End Set
    End Property


    ''' <summary>
    ''' True only when a equals the stored address; t does not affect the result.
    ''' </summary>
    ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If a = DFXXAddress Then
                ValidAddress = True
            Else
                ValidAddress = False
            End If
        End Get
    End Property

    ''' <summary>
    ''' Fixed identifier for this module type; the Address setter passes it to GetModuleNameFromID.
    ''' </summary>
    ReadOnly Property ID() As Byte
            Get
                ID = 26
            End Get
        End Property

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
        ''' Only index 1 maps to a label; any other index reads as vbNullString and is ignored on
        ''' set, which matches DescriptionNum returning 1.
        ''' </summary>
        Property Description(ByVal i As Integer) As String
            Get
                Select Case i
                    Case 1
                        Description = lblDesc1.Text
                    Case Else
                        Description = vbNullString
                End Select
            End Get
            Set(ByVal Value As String)
                Select Case i
                    Case 1
                        lblDesc1.Text = Value
              End Select
        End Set
    End Property

        ReadOnly Property DescriptionNum() As Integer
            Get
                DescriptionNum = 1
            End Get
        End Property
    ''' <summary>
    ''' Scales every PowerPacks shape in the container by s; labels are not scaled here.
    ''' </summary>
    Public Sub Shrink(ByVal s As System.Drawing.SizeF)
        Dim CurrentShape As Microsoft.VisualBasic.PowerPacks.Shape
        For Each CurrentShape In ShapeContainer1.Shapes()
            CurrentShape.Scale(s)
        Next CurrentShape
    End Sub

    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        Dim DShift As Integer
        Dim Shift As Integer

        ' Offsets of the output bar and its scale from the module shape are measured before
        ' resizing so they can be reapplied after the width changes.
        DShift = shpOUT1.Left - shpModule.Left
        Shift = shpScale1.Left - shpModule.Left
        ' The wide width doubles with each zoom step: zoom 1 gives 120, zoom 3 gives 4 * 120 =
        ' 480.
        shpModule.Width = 2 ^ (DFXXZoom - 1) * 120
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left

        ' Shows every label whose name starts with "lblDesc", so added description labels follow
        ' the same rule.
        For Each c As Object In Me.Controls
            If TypeOf c Is Label Then
                If LeftStr(CType(c, Label).Name, 7) = "lblDesc" Then
                    CType(c, Label).Visible = True
                End If
            End If
        Next

        lblName.Width = shpModule.Width - 2 * lblName.Left
        lblOut1.Left = shpModule.Left + lblAdd.Left
        shpScale1.Left = shpModule.Left + Shift
        shpOUT1.Left = shpModule.Left + DShift

        ' Frame and control use the same width as the module shape so all three stay aligned.
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 120
        Me.Width = 2 ^ (DFXXZoom - 1) * 120

    End Sub

    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        Dim DShift As Integer
        Dim Shift As Integer

        DShift = shpOUT1.Left - shpModule.Left
        Shift = shpScale1.Left - shpModule.Left
        ' The narrow layout uses 40 per zoom unit instead of 120, e.g. zoom 2 gives 80.
        shpModule.Width = 2 ^ (DFXXZoom - 1) * 40
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left

        For Each c As Object In Me.Controls
            If TypeOf c Is Label Then
                If LeftStr(CType(c, Label).Name, 7) = "lblDesc" Then
                    CType(c, Label).Visible = False
                End If
            End If
        Next

        lblOut1.Left = shpModule.Left + lblAdd.Left
        shpScale1.Left = shpModule.Left + Shift
        shpOUT1.Left = shpModule.Left + DShift

        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 40
        Me.Width = 2 ^ (DFXXZoom - 1) * 40
    End Sub

    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)
        Dim v As Integer

        ' Only the low 7 bits are the level, e.g. s = &H85 (133) gives 5. The text shows values up
        ' to 127, but the bar is capped at 100 %.
        v = s And 127
        lblOut1.Text = Format$(v) & "%"
        If v > 100 Then v = 100
        ' Integer division sets the bar height: with a scale height of 50 and v = 33, 1650 \ 100 =
        ' 16.
        shpOUT1.Height = shpScale1.Height * v \ 100
    End Sub

    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)

        ' Levels 3 and above turn the module red; lower levels turn it green.
        If d >= 3 Then
            shpModule.BackColor = System.Drawing.Color.Red
        Else
            shpModule.BackColor = System.Drawing.Color.Green
        End If
    End Sub

    Public Sub Delete()
        Me.Hide()
    End Sub

    Private Const CMD_SET_OUTPUT As Byte = &H10 'set output
    Private Const OUTPUT_POLL_BASE As Integer = 255 'poll index of the outputs
    ''' <summary>
    ''' Sends one set-output command with the value split into a high byte and a low byte. The
    ''' driver lock is held under this control's handle for the exchange and then restored to the
    ''' previous owner.
    ''' </summary>
    Private Sub SetOut(ByVal dh As Byte, ByVal dl As Byte)
        Dim OldHandle As IntPtr = clsDriver.Locked

        clsDriver.Locked = Me.Handle
        clsDriver.Transmit(CMD_SET_OUTPUT, DFXXAddress, dh, dl)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack() Then
                ' After an acknowledged reply, the supervisor polls the output at 255 plus the
                ' address, e.g. address 3 gives poll address 258.
                clsSupervisor.PollAddress = OUTPUT_POLL_BASE + DFXXAddress
            End If
        End If
        clsDriver.Locked = OldHandle
    End Sub

    ''' <summary>
    ''' Opens in-place editing by placing each TextBox of the parent over the clicked label. A
    ''' TextBox that is still visible first commits its text to the label edited earlier, unless
    ''' that label's name starts with "lblAdd". frmGroup records the label and this handle so the
    ''' edit can be applied later.
    ''' </summary>
    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblName.DoubleClick, lblAdd.DoubleClick, lblDesc1.DoubleClick
        Dim s As Label
        Dim t As TextBox

        For Each c As Object In Me.Parent.Controls
            If TypeOf c Is TextBox Then
                t = c
                s = sender
                If t.Visible Then
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
                        frmGroup.lblEdit.Text = t.Text
                    End If
                End If
                frmGroup.lblEdit = s
                frmGroup.ChangeHandle = Me.Handle
                t.Top = Me.Top + s.Top
                t.Left = Me.Left + s.Left
                t.Size = s.Size
                t.Text = s.Text
                t.Font = s.Font
                t.SelectAll()
                t.Visible = True
                t.Focus()
            End If
        Next
    End Sub

    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpModule.MouseDown, lblAdd.MouseDown

        Dim f As frmGroup

        f = Me.ParentForm
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' Ctrl is checked before Alt and Alt before Shift, so Ctrl+Alt+click copies the
            ' module. Shift+click opens editing only on the address label.
            If (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Control) = System.Windows.Forms.Keys.Control Then
                f.CopyModule(Me.Handle)
            ElseIf (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Alt) = System.Windows.Forms.Keys.Alt Then
                f.DeleteModule(Me.Handle)
            ElseIf (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Shift) = System.Windows.Forms.Keys.Shift Then
                If sender Is lblAdd Then
                    lblDesc_DoubleClick(sender, e)
                End If
            End If
        End If
    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblName.MouseEnter, lblAdd.MouseEnter, lblDesc1.MouseEnter, lblOut1.MouseEnter
        Dim f As mdiMaps

        ' The tooltip lives on the mdiMaps form two parent levels up.
        f = Me.ParentForm.ParentForm
        f.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub
    Private Sub shpOUT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpScale1.MouseEnter, shpOUT1.MouseEnter
        Dim f As mdiMaps
        Dim s As Microsoft.VisualBasic.PowerPacks.RectangleShape

        f = Me.ParentForm.ParentForm
        s = sender
        ' Shows the shape's Tag to the right of the shape for 1000 ms.
        f.tltSupervisor.Show(s.Tag, Me, s.Left + s.Width, s.Top, 1000)
    End Sub


    ''' <summary>
    ''' Overlays txtOut on the percentage label so the user can type a raw output value.
    ''' </summary>
    Private Sub lblOut1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOut1.DoubleClick, shpOUT1.DoubleClick, shpScale1.DoubleClick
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
        ' Keys accepted by InputDigit pass through unchanged.
        If InputDigit(Asc(e.KeyChar)) Then
            ' inclusion taste numeriche
        ElseIf Asc(e.KeyChar) = 27 Then
            ' reset dell'oggetto al tasto Esc
            txtOut.Visible = False
            e.Handled = True
        ElseIf Asc(e.KeyChar) = 13 Then
            ' invio cambiamento al tasto CR
            If Int(Val(txtOut.Text)) > 65535 Then txtOut.Text = 65535
            ' Splits the value into bytes, e.g. 1000 gives high byte 3 and low byte 232.
            SetOut(CInt(Val(txtOut.Text)) \ 256, CInt(Val(txtOut.Text)) And 255)
            txtOut.Visible = False
            e.Handled = True
        Else
            ' esclusione tutte le altre taste
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Leaving the box discards the entry without sending anything.
    ''' </summary>
    Private Sub txtOut_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOut.LostFocus
        txtOut.Visible = False
    End Sub

End Class
