' Shows one module on the supervisor map and lets the operator edit and drive it. Two check boxes
' claim entries in the shared Map table at DFXXAddress and DFXXAddress + 1, then show or hide the
' matching input shapes and description labels. SetDiagnostic colours the module shapes from a
' failure count. Descriptions are edited through a TextBox owned by the parent container, and
' frmGroup.lblEdit and ChangeHandle track which label is being edited. Two output bytes are typed
' into txtOut and sent through clsDriver. Input 2 can only be on while input 1 is, so the
' check-box handlers have to update Map in a fixed order.
Imports DXPDriver
Imports LorvoNia
Imports Microsoft.VisualBasic.PowerPacks
Partial Public Class ucDFDALI64
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' d is a failure count: 3 or more paints the shape red, anything lower paints it green. a is
    ''' taken relative to DFXXAddress, and t picks the shape. Offsets other than 0 and 1 change
    ''' nothing, and neither does offset 1 with t = 1.
    ''' </summary>
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        Dim ua As Byte

        Select Case a - DFXXAddress
            Case 0
                ' With t = 0 the input shapes are recoloured only while their check box is ticked,
                ' so a disabled input keeps its look. The t = 1 branch for shpModule2 skips that
                ' check.
                If t = 0 Then
                    If chkIn1.Checked Then
                        If d >= 3 Then
                            shpModule1.BackColor = Color.Red
                            shpModule1.BorderColor = Color.OrangeRed
                        Else
                            shpModule1.BackColor = Color.Green
                            shpModule1.BorderColor = Color.ForestGreen
                        End If
                    End If
                ElseIf t = 1 Then
                    If d >= 3 Then
                        shpModule2.BackColor = Color.Red
                        shpModule2.BorderColor = Color.OrangeRed
                    Else
                        shpModule2.BackColor = Color.Green
                        shpModule2.BorderColor = Color.ForestGreen
                    End If
                End If
            Case 1
                If t = 0 Then
                    If chkIn2.Checked Then
                        If d >= 3 Then
                            shpModule3.BackColor = Color.Red
                            shpModule3.BorderColor = Color.OrangeRed
                        Else
                            shpModule3.BackColor = Color.Green
                            shpModule3.BorderColor = Color.ForestGreen
                        End If
                    End If
                End If
        End Select

    End Sub

    Public Sub Delete()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Sets clsDriver.Locked to this control's handle for the whole exchange. Sends command
    ''' &amp;H10 with the address and the two data bytes. Processes a reply only if one is already
    ''' waiting, and on Ack sets clsSupervisor.PollAddress to 255 + a.
    ''' </summary>
    Private Sub SetOut(ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte)
        clsDriver.Locked = Me.Handle
        clsDriver.Transmit(&H10, a, dh, dl)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack Then clsSupervisor.PollAddress = 255 + a
        End If
        clsDriver.Locked = Nothing

    End Sub


    Private Sub lblDesc_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDesc17.DoubleClick, lblDesc7.DoubleClick, lblDesc15.DoubleClick, lblDesc16.DoubleClick, lblAdd1.DoubleClick, lblName.DoubleClick, lblDesc1.DoubleClick, lblDesc2.DoubleClick, lblDesc3.DoubleClick, lblDesc4.DoubleClick, lblDesc5.DoubleClick, lblDesc6.DoubleClick, lblDesc18.DoubleClick, lblDesc19.DoubleClick, lblDesc20.DoubleClick, lblDesc21.DoubleClick, lblDesc22.DoubleClick, lblDesc23.DoubleClick, lblDesc24.DoubleClick, lblDesc25.DoubleClick, lblDesc26.DoubleClick, lblDesc27.DoubleClick, lblDesc28.DoubleClick, lblDesc29.DoubleClick, lblDesc30.DoubleClick, lblDesc31.DoubleClick, lblDesc32.DoubleClick
        Dim ctl As Object, tx As TextBox, lb As Label

        ' Every TextBox in the parent container is used as the in-place editor. Its coordinates
        ' are in the parent's space, so this control's Top and Left are added to the label's
        ' position.
        For Each ctl In Me.Parent.Controls
            If TypeOf ctl Is TextBox Then
                tx = ctl
                lb = CType(sender, Label)
                If tx.Visible Then
                    ' If the editor is still open from an earlier edit, its text is first written
                    ' back to the label it covered. The exception is a label whose name gives
                    ' "lblAdd" through LeftStr with 6.
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then frmGroup.lblEdit.Text = tx.Text
                End If
                ' Records the label and the owning control, so that whatever commits the editor
                ' knows where the text belongs.
                frmGroup.lblEdit = lb
                frmGroup.ChangeHandle = Me.Handle
                tx.Top = Me.Top + lb.Top
                tx.Left = Me.Left + lb.Left
                tx.Size = lb.Size
                tx.Text = lb.Text
                tx.Font = lb.Font
                tx.SelectAll()
                tx.Visible = True
                tx.Focus()
            End If
        Next

    End Sub

    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd1.MouseDown, shpModule1.MouseDown, shpModule3.MouseDown, shpModule2.MouseDown
        Dim g As frmGroup

        g = Me.ParentForm
        ' Ctrl is tested first, so Ctrl+Alt copies the module rather than deleting it. Shift opens
        ' the editor only when the click was on lblAdd1, not on a module shape.
        If e.Button = System.Windows.Forms.MouseButtons.Left Then 'LEFT MOUSE
            If Control.ModifierKeys And (Keys.Control) Then
                g.CopyModule(Me.Handle)
            ElseIf Control.ModifierKeys And (Keys.Alt) Then
                g.DeleteModule(Me.Handle)
            ElseIf Control.ModifierKeys And (Keys.Shift) Then
                If sender Is lblAdd1 Then lblDesc_DoubleClick(sender, e)
            End If
        End If
    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc17.MouseEnter, lblDesc7.MouseEnter, lblDesc15.MouseEnter, lblDesc16.MouseEnter, lblAdd1.MouseEnter, lblName.MouseEnter, lblDesc1.MouseEnter, lblDesc2.MouseEnter, lblDesc3.MouseEnter, lblDesc4.MouseEnter, lblDesc5.MouseEnter, lblDesc6.MouseEnter, lblDesc18.MouseEnter, lblDesc19.MouseEnter, lblDesc20.MouseEnter, lblDesc21.MouseEnter, lblDesc22.MouseEnter, lblDesc23.MouseEnter, lblDesc24.MouseEnter, lblDesc25.MouseEnter, lblDesc26.MouseEnter, lblDesc27.MouseEnter, lblDesc28.MouseEnter, lblDesc29.MouseEnter, lblDesc30.MouseEnter, lblDesc31.MouseEnter, lblDesc32.MouseEnter
        Dim m As mdiMaps

        ' The tooltip component sits on the grandparent form, reached as ParentForm.ParentForm.
        ' The tooltip is set again on each entry, so edited label text shows at once.
        m = Me.ParentForm.ParentForm
        m.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)

    End Sub

    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN7.MouseEnter, shpIN17.MouseEnter, shpIN18.MouseEnter, shpIN19.MouseEnter, shpIN20.MouseEnter, shpIN21.MouseEnter, shpIN22.MouseEnter, shpIN23.MouseEnter, shpIN24.MouseEnter, shpIN25.MouseEnter, shpIN26.MouseEnter, shpIN27.MouseEnter, shpIN28.MouseEnter, shpIN29.MouseEnter, shpIN30.MouseEnter, shpIN31.MouseEnter, shpIN32.MouseEnter, shpIN1.MouseEnter, shpIN2.MouseEnter, shpIN3.MouseEnter, shpIN4.MouseEnter, shpIN5.MouseEnter, shpIN6.MouseEnter
        Dim m As mdiMaps, s As OvalShape

        m = Me.ParentForm.ParentForm
        ' OvalShape is not a Control, so SetToolTip cannot take it. Instead the Tag text is shown
        ' for 1000 ms just to the right of the shape, placed relative to this control.
        s = sender
        m.tltSupervisor.Show(s.Tag, Me, s.Left + s.Width, s.Top, 1000)
    End Sub

    Private Sub lblInOut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblIn1.MouseEnter, lblOut1.MouseEnter, lblOut2.MouseEnter
        Dim m As mdiMaps

        m = Me.ParentForm.ParentForm
        m.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).AccessibleName)
    End Sub

    '---------------------------handling check boxes'
    Private Sub chkIn1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIn1.CheckedChanged
        Dim g As frmGroup

        g = Me.ParentForm
        If chkIn1.Checked Then
            ' Another control already owns this address, so the tick is undone. Undoing it raises
            ' this handler again, and the unticked branch then exits because Map does not hold
            ' Me.ID.
            If Map(DFXXAddress).Inp.ID <> 0 And Map(DFXXAddress).Inp.ID <> Me.ID Then
                chkIn1.Checked = False
                Exit Sub
            End If
            lblIn1.Visible = True
            shpIN1.Visible = True
            shpIN2.Visible = True
            shpIN3.Visible = True
            shpIN4.Visible = True
            shpIN5.Visible = True
            shpIN6.Visible = True
            shpIN7.Visible = True
            ' Input shapes always appear, but description labels follow the group's LabelVisible
            ' setting.
            If g.LabelVisible Then
                lblDesc1.Visible = True
                lblDesc2.Visible = True
                lblDesc3.Visible = True
                lblDesc4.Visible = True
                lblDesc5.Visible = True
                lblDesc6.Visible = True
                lblDesc7.Visible = True
            Else
                lblDesc1.Visible = False
                lblDesc2.Visible = False
                lblDesc3.Visible = False
                lblDesc4.Visible = False
                lblDesc5.Visible = False
                lblDesc6.Visible = False
                lblDesc7.Visible = False
            End If
            shpModule1.Visible = True
            Map(DFXXAddress).Inp.ID = Me.ID
        Else
            ' Only the owner may release the entry. chkIn2 is cleared before Map is reset to 0,
            ' because chkIn2's own release check still needs Map(DFXXAddress).Inp.ID to equal
            ' Me.ID.
            If Map(DFXXAddress).Inp.ID <> Me.ID Then Exit Sub
            chkIn2.Checked = False
            lblIn1.Visible = False
            shpIN1.Visible = False
            shpIN2.Visible = False
            shpIN3.Visible = False
            shpIN4.Visible = False
            shpIN5.Visible = False
            shpIN6.Visible = False
            shpIN7.Visible = False
            lblDesc1.Visible = False
            lblDesc2.Visible = False
            lblDesc3.Visible = False
            lblDesc4.Visible = False
            lblDesc5.Visible = False
            lblDesc6.Visible = False
            lblDesc7.Visible = False
            shpModule1.Visible = False
            Map(DFXXAddress).Inp.ID = 0
        End If
        ' Clearing Fail and calling SetDiagnostic repaints shpModule1. It turns green when the
        ' input is ticked and keeps its colour when it is not.
        Map(DFXXAddress).Inp.Fail = 0
        SetDiagnostic(Map(DFXXAddress).Inp.Fail, DFXXAddress, 0)

    End Sub

    Private Sub chkIn2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIn2.CheckedChanged
        Dim g As frmGroup

        g = Me.ParentForm
        If chkIn2.Checked Then
            ' Input 2 needs this control to own, or be free to take, the base address, and
            ' DFXXAddress + 1 must be free (0) or already marked 195.
            If Map(DFXXAddress).Inp.ID <> 0 And Map(DFXXAddress).Inp.ID <> Me.ID Then
                chkIn2.Checked = False
                Exit Sub
            End If
            If Map(DFXXAddress + 1).Inp.ID <> 0 And Map(DFXXAddress + 1).Inp.ID <> 195 Then
                chkIn2.Checked = False
                Exit Sub
            End If
            ' Ticking chkIn1 first runs its handler. That claims the base address with Me.ID if it
            ' was not already ticked, so input 2 never exists without input 1.
            chkIn1.Checked = True
            shpIN17.Visible = True
            shpIN18.Visible = True
            shpIN19.Visible = True
            shpIN20.Visible = True
            shpIN21.Visible = True
            shpIN22.Visible = True
            shpIN23.Visible = True
            shpIN24.Visible = True
            shpIN25.Visible = True
            shpIN26.Visible = True
            shpIN27.Visible = True
            shpIN28.Visible = True
            shpIN29.Visible = True
            shpIN30.Visible = True
            shpIN31.Visible = True
            shpIN32.Visible = True
            If g.LabelVisible Then
                lblDesc17.Visible = True
                lblDesc18.Visible = True
                lblDesc19.Visible = True
                lblDesc20.Visible = True
                lblDesc21.Visible = True
                lblDesc22.Visible = True
                lblDesc23.Visible = True
                lblDesc24.Visible = True
                lblDesc25.Visible = True
                lblDesc26.Visible = True
                lblDesc27.Visible = True
                lblDesc28.Visible = True
                lblDesc29.Visible = True
                lblDesc30.Visible = True
                lblDesc31.Visible = True
                lblDesc32.Visible = True
            Else
                lblDesc17.Visible = False
                lblDesc18.Visible = False
                lblDesc19.Visible = False
                lblDesc20.Visible = False
                lblDesc21.Visible = False
                lblDesc22.Visible = False
                lblDesc23.Visible = False
                lblDesc24.Visible = False
                lblDesc25.Visible = False
                lblDesc26.Visible = False
                lblDesc27.Visible = False
                lblDesc28.Visible = False
                lblDesc29.Visible = False
                lblDesc30.Visible = False
                lblDesc31.Visible = False
                lblDesc32.Visible = False
            End If
            shpModule3.Visible = True
            Map(DFXXAddress + 1).Inp.ID = 195
        Else
            ' Input 2 is released only when it carries the 195 mark and this control owns the base
            ' address. An untick caused by a refused claim therefore leaves Map alone.
            If Map(DFXXAddress + 1).Inp.ID <> 195 Or Map(DFXXAddress).Inp.ID <> Me.ID Then Exit Sub
            shpIN17.Visible = False
            shpIN18.Visible = False
            shpIN19.Visible = False
            shpIN20.Visible = False
            shpIN21.Visible = False
            shpIN22.Visible = False
            shpIN23.Visible = False
            shpIN24.Visible = False
            shpIN25.Visible = False
            shpIN26.Visible = False
            shpIN27.Visible = False
            shpIN28.Visible = False
            shpIN29.Visible = False
            shpIN30.Visible = False
            shpIN31.Visible = False
            shpIN32.Visible = False
            lblDesc17.Visible = False
            lblDesc18.Visible = False
            lblDesc19.Visible = False
            lblDesc20.Visible = False
            lblDesc21.Visible = False
            lblDesc22.Visible = False
            lblDesc23.Visible = False
            lblDesc24.Visible = False
            lblDesc25.Visible = False
            lblDesc26.Visible = False
            lblDesc27.Visible = False
            lblDesc28.Visible = False
            lblDesc29.Visible = False
            lblDesc30.Visible = False
            lblDesc31.Visible = False
            lblDesc32.Visible = False
            shpModule3.Visible = False
            Map(DFXXAddress + 1).Inp.ID = 0
        End If
        Map(DFXXAddress + 1).Inp.Fail = 0
        SetDiagnostic(Map(DFXXAddress + 1).Inp.Fail, DFXXAddress + 1, 0)

    End Sub


    Private Sub lblOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOut1.Click, lblOut2.Click
        Dim l As New Label

        ' The labels and txtOut share this control's coordinate space, so no offset is added here.
        ' AccessibleDescription and Tag travel with the editor so that KeyPress knows which output
        ' it is editing.
        l = sender
        txtOut.Top = l.Top
        txtOut.Left = l.Left
        txtOut.Size = l.Size
        txtOut.Text = l.Text
        txtOut.Font = l.Font
        txtOut.AccessibleDescription = l.AccessibleDescription
        txtOut.Tag = l.Tag
        txtOut.SelectAll()
        txtOut.BringToFront()
        txtOut.Visible = True
        txtOut.Focus()

    End Sub

    Private Sub txtOut_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOut.KeyPress
        Dim du As Integer, da As Double

        ' When the digit test returns True, the handler exits before e.Handled is set, leaving the
        ' character for the text box. The same is true for '.' and ','. Any other key except
        ' Escape and Enter reaches e.Handled = True and is discarded.
        If smnuPopupHex.Checked Then
            If InputHexDigit(Asc(e.KeyChar)) Then Exit Sub
        Else
            If InputDigit(Asc(e.KeyChar)) Then Exit Sub
        End If
        If e.KeyChar = "." Then
            Exit Sub
        ElseIf e.KeyChar = "," Then
            Exit Sub
        ElseIf Asc(e.KeyChar) = Windows.Forms.Keys.Escape Then
            txtOut.Visible = False
        ElseIf Asc(e.KeyChar) = Windows.Forms.Keys.Enter Then
            If smnuPopupHex.Checked Then
                ' Values are clamped to one byte before use. For example, hex "1A0" is 416, which
                ' becomes "FF", and decimal "300" becomes 255.
                If Int(Val("&H" & txtOut.Text)) > 255 Then txtOut.Text = "FF"
                du = Val("&H" & txtOut.Text)
            Else
                If Int(Val(txtOut.Text)) > 255 Then txtOut.Text = 255
                du = Val(txtOut.Text)
            End If
            da = Val(txtOut.AccessibleDescription)
            ' Output 1 only stores the high byte in its label. A transfer happens only when output
            ' 2 is entered, which sends lblOut1 as dh and the new value as dl. In hex mode, with
            ' lblOut1 set to "12" and "34" entered, SetOut receives &H12 and &H34.
            If da = 1 Then
                If smnuPopupHex.Checked Then
                    lblOut1.Text = Hex$(du)
                Else
                    lblOut1.Text = du
                End If
            ElseIf da = 2 Then
                If smnuPopupHex.Checked Then
                    lblOut2.Text = Hex$(du)
                    SetOut(DFXXAddress, CByte("&H" & lblOut1.Text), du)
                Else
                    lblOut2.Text = du
                    SetOut(DFXXAddress, CByte(lblOut1.Text), du)
                End If
            End If
            txtOut.Visible = False
        End If
        e.Handled = True

    End Sub

    Private Sub txtOut_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOut.LostFocus
        ' Leaving the editor without Enter discards the typed value, because labels change only on
        ' Enter.
        txtOut.Visible = False

    End Sub

    Private Sub smnuPopupHex_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles smnuPopupHex.Click
        Dim ctl As Object

        ' Converts the text of output labels, those whose AccessibleDescription is "1" or "2",
        ' into the new base. For example, "FF" becomes 255 and "255" becomes "FF". Only direct
        ' children of this control are visited.
        If smnuPopupHex.Checked Then
            smnuPopupHex.Checked = False
            For Each ctl In Me.Controls
                If TypeOf ctl Is Label Then
                    If CType(ctl, Label).AccessibleDescription = "1" Or CType(ctl, Label).AccessibleDescription = "2" Then CType(ctl, Label).Text = CInt(Val("&H" & CType(ctl, Label).Text))
                End If
            Next
            lblDecHex.Text = "DEC"
        Else
            smnuPopupHex.Checked = True
            For Each ctl In Me.Controls
                If TypeOf ctl Is Label Then
                    If CType(ctl, Label).AccessibleDescription = "1" Or CType(ctl, Label).AccessibleDescription = "2" Then CType(ctl, Label).Text = Hex$(CType(ctl, Label).Text)
                End If
            Next
            lblDecHex.Text = "HEX"
        End If

    End Sub

End Class
