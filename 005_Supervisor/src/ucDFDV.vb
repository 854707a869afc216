' Draws one bus module as two halves, input on the left and output on the right, and lets the user
' edit its labels and drive its output. The host form sets Address, picks a layout with ShowLabels
' or HideLabels, and feeds readings through UpdateStatus and diagnostic levels through
' SetDiagnostic. For both of those calls, t = 0 targets the input half and any other value targets
' the output half. Output edits are turned into a high and a low byte and sent by SetOut through
' the shared clsDriver. chkIn claims or releases the input slot of the shared Map entry for this
' address, stamping it with ID.
Imports Microsoft.VisualBasic.PowerPacks
Imports DXPDriver

Public Class ucDFDV
    Inherits System.Windows.Forms.UserControl

#Region "Dichiarazione proprietà"
    ''' <summary>
    ''' Starts at 1. It serves as the index into Map and as the destination address of every command
    ''' sent by SetOut.
    ''' </summary>
    Private DFXXAddress As Byte = 1
    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(value As Byte)
            DFXXAddress = value
            ' Keeps the address label and AccessibleDescription in step with the stored value.
            ' AccessibleDescription holds the module name from ID, a dash and the address.
            lblAdd.Text = Format(DFXXAddress, "")
            Me.AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format(DFXXAddress, "")
        End Set
    End Property
    ''' <summary>
    ''' Matches only this control's address. For t = 0 it also requires chkIn to be checked, so with
    ''' address 5 and input disabled, ValidAddress(5) returns False while ValidAddress(5, 1) returns
    ''' True.
    ''' </summary>
    Public ReadOnly Property ValidAddress(a As Byte, Optional t As Integer = 0) As Boolean
        Get
            If a = DFXXAddress Then
                If t = 0 Then
                    If chkIn.Checked Then Return True
                Else
                    Return True
                End If
            End If
            Return False
        End Get
    End Property
    ''' <summary>
    ''' Constant stamped into Map(address).Inp.ID when the input half is claimed, and compared
    ''' against it to tell this module's claim from another's.
    ''' </summary>
    Public ReadOnly Property ID() As Byte
        Get
            Return 243
        End Get
    End Property
    ''' <summary>
    ''' Only index 1 is handled. Any other index reads as False and ignores writes.
    ''' </summary>
    Public Property Checked(i As Integer) As Boolean
        Get
            Select Case i
                Case 1
                    Checked = chkIn.Checked
            End Select
        End Get
        Set(value As Boolean)
            Select Case i
                Case 1
                    chkIn.Checked = value
            End Select
        End Set
    End Property
    Public Property Position() As Integer
        Get
            Return Left
        End Get
        Set(value As Integer)
            Left = value
        End Set
    End Property
    Public Property Label() As String
        Get
            Return lblName.Text
        End Get
        Set(value As String)
            lblName.Text = value
        End Set
    End Property
    ''' <summary>
    ''' Reading covers indices 1 and 2 only, matching DescriptionNum, and other indices read as
    ''' Nothing. Writing also reaches labels 3 to 6, which belong to the input half.
    ''' </summary>
    Public Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1
                    Description = lblDesc1.Text
                Case 2
                    Description = lblDesc2.Text
            End Select
        End Get
        Set(value As String)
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
            End Select
        End Set
    End Property
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 2
        End Get
    End Property

#End Region

#Region "Funzioni pubbliche"
    ''' <summary>
    ''' Scales every shape in ShapeContainer1 by s. Labels and the check box are not resized.
    ''' </summary>
    Public Sub Shrink(ByVal s As SizeF)
        Dim sh As Shape
        For Each sh In ShapeContainer1.Shapes
            sh.Scale(s)
        Next
    End Sub
    ''' <summary>
    ''' Wide layout with a unit of 120 pixels per half, doubled per zoom step. Zoom 1 gives halves
    ''' of 120 and a control 240 wide, and zoom 2 gives halves of 240 and a control 480 wide.
    ''' </summary>
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        Dim ctr As Control
        ' Output shape offsets are taken relative to shpModule2 before it moves, so that they can
        ' be re-applied at its new Left below.
        Dim iOut1 As Integer = shpOUT1.Left - shpModule2.Left
        Dim iOut2 As Integer = shpOUT2.Left - shpModule2.Left
        Dim iScale1 As Integer = shpScale1.Left - shpModule2.Left
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule2.Left = shpModule1.Width
        lblAdd.Width = shpModule1.Width + shpModule2.Width - 2 * lblAdd.Left
        For Each ctr In Me.Controls
            If TypeOf ctr Is Label Then
                If LeftStr(ctr.Name, 7) = "lblDesc" Then
                    CType(ctr, Label).Visible = True
                End If
            End If
        Next
        ' All description labels were just shown, so the input half's labels and lamps are hidden
        ' again while the input is disabled. This keeps the layout consistent with
        ' chkIn_CheckedChanged.
        If chkIn.Checked = False Then
            lblIn1.Visible = False
            shpIN13.Visible = False
            shpIN14.Visible = False
            shpIN15.Visible = False
            lblDesc3.Visible = False
            lblDesc4.Visible = False
            lblDesc5.Visible = False
            lblDesc6.Visible = False
        End If
        lblName.Width = shpModule1.Width + shpModule2.Width - 2 * lblName.Left
        lblOut1.Left = shpModule2.Left + lblAdd.Left
        shpScale1.Left = shpModule2.Left + iScale1
        shpOUT1.Left = shpModule2.Left + iOut1
        shpOUT2.Left = shpModule2.Left + iOut2
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 2 * 120
        Me.Width = 2 ^ (DFXXZoom - 1) * 2 * 120
    End Sub
    ''' <summary>
    ''' Narrow layout with a unit of 40, so zoom 1 gives halves of 40 and a control 80 wide. Every
    ''' lblDesc label is hidden, and output shapes keep their offsets as in ShowLabels.
    ''' </summary>
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        Dim ctr As Control
        Dim iOut1 As Integer = shpOUT1.Left - shpModule2.Left
        Dim iOut2 As Integer = shpOUT2.Left - shpModule2.Left
        Dim iScale1 As Integer = shpScale1.Left - shpModule2.Left
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule2.Left = shpModule1.Width
        lblAdd.Width = shpModule1.Width + shpModule2.Width - 2 * lblAdd.Left
        lblName.Width = shpModule1.Width + shpModule2.Width - 2 * lblName.Left
        For Each ctr In Me.Controls
            If TypeOf ctr Is Label Then
                If LeftStr(ctr.Name, 7) = "lblDesc" Then
                    CType(ctr, Label).Visible = False
                End If
            End If
        Next
        lblOut1.Left = shpModule2.Left + lblAdd.Left
        shpScale1.Left = shpModule2.Left + iScale1
        shpOUT1.Left = shpModule2.Left + iOut1
        shpOUT2.Left = shpModule2.Left + iOut2
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 2 * 40
        Me.Width = 2 ^ (DFXXZoom - 1) * 2 * 40
    End Sub
    ''' <summary>
    ''' The low 7 bits of s are a percentage, so s = &amp;H2032 gives 50. Input mode shows it as
    ''' text and turns lamps 13 to 15 red when bits 12 to 14 are set. Output mode also fills the bar
    ''' and drives shpOUT2 from bit 7.
    ''' </summary>
    Public Sub UpdateStatus(s As UShort, a As Byte, ByVal t As Integer)
        Dim i As Integer = CInt(s And 127)
        If t = 0 Then
            lblIn1.Text = Format(i, "") & "%"
            If (s And &H1000) <> 0 Then shpIN13.FillGradientColor = Color.Red Else shpIN13.FillGradientColor = Color.Lime
            If (s And &H2000) <> 0 Then shpIN14.FillGradientColor = Color.Red Else shpIN14.FillGradientColor = Color.Lime
            If (s And &H4000) <> 0 Then shpIN15.FillGradientColor = Color.Red Else shpIN15.FillGradientColor = Color.Lime
        Else
            lblOut1.Text = Format(i, "") & "%"
            ' The clamp comes after the text is set, so the label can read up to 127% while the
            ' bar stops at full scale.
            If i > 100 Then i = 100
            ' Multiplying before the integer division keeps precision. With a scale height of 80
            ' and i = 25, the bar starts 60 below the scale top and is 20 high.
            shpOUT1.Top = shpScale1.Top + shpScale1.Height * (100 - i) \ 100
            shpOUT1.Height = shpScale1.Height * i \ 100
            If (s And &H80) <> 0 Then shpOUT2.FillGradientColor = Color.Red Else shpOUT2.FillGradientColor = Color.Lime
        End If
        ' Bit 15 takes priority over 14, and 14 over 13. For example, &HC000 shows lime and &H6000
        ' shows red.
        If (s And &H8000) <> 0 Then
            lblAdd.BackColor = Color.Lime
        ElseIf (s And &H4000) <> 0 Then
            lblAdd.BackColor = Color.Red
        ElseIf (s And &H2000) <> 0 Then
            lblAdd.BackColor = Color.Yellow
        Else
            lblAdd.BackColor = Color.White
        End If
    End Sub
    ''' <summary>
    ''' A level of 3 or more paints the chosen half red, and anything lower paints it green. Values
    ''' of t other than 0 and 1 change nothing.
    ''' </summary>
    Public Sub SetDiagnostic(d As Byte, a As Byte, ByVal t As Integer)
        If t = 0 Then
            If d >= 3 Then
                shpModule1.BackColor = Color.Red
                shpModule1.BorderColor = Color.OrangeRed
            Else
                shpModule1.BackColor = Color.Green
                shpModule1.BorderColor = Color.ForestGreen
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
    End Sub
    ''' <summary>
    ''' Only hides the control; it stays in its parent's Controls.
    ''' </summary>
    Public Sub Delete()
        Me.Hide()
    End Sub
#End Region

#Region "Funzioni private"
    Private Const CMD_SET_OUTPUT As Byte = &H10 'set output
    ''' <summary>
    ''' Locks clsDriver to this control's handle for the exchange and sends the command, address and
    ''' both bytes. An acknowledged reply sets PollAddress to 255 plus the address, for example 260
    ''' for address 5. Locked is then set to h, which is never assigned and so is IntPtr.Zero.
    ''' </summary>
    Private Sub SetOut(ByVal dh As Byte, ByVal dl As Byte)
        Dim h As IntPtr
        clsDriver.Locked = Me.Handle
        clsDriver.Transmit(CMD_SET_OUTPUT, DFXXAddress, dh, dl)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack Then clsSupervisor.PollAddress = 255 + DFXXAddress
        End If
        clsDriver.Locked = h
    End Sub
    ''' <summary>
    ''' Reuses the TextBox found among the parent's controls as an in-place editor. If it is already
    ''' open, its text is first written back to the previously edited label, unless that label is an
    ''' address label. The editor is then retargeted to this label, with the label's position
    ''' translated into parent coordinates.
    ''' </summary>
    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc1.DoubleClick, lblDesc2.DoubleClick, lblDesc3.DoubleClick, lblDesc4.DoubleClick, lblAdd.DoubleClick, lblDesc5.DoubleClick, lblDesc6.DoubleClick, lblName.DoubleClick
        Dim myCtrl As Control, myLbl As Label, myTxt As TextBox
        For Each myCtrl In Parent.Controls
            If TypeOf myCtrl Is TextBox Then
                myTxt = CType(myCtrl, TextBox)
                myLbl = CType(sender, Label)
                If myTxt.Visible Then
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
                        frmGroup.lblEdit.Text = myTxt.Text
                    End If
                End If
                frmGroup.lblEdit = myLbl
                frmGroup.ChangeHandle = Me.Handle
                myTxt.Top = Me.Top + myLbl.Top
                myTxt.Left = Me.Left + myLbl.Left
                myTxt.Size = myLbl.Size
                myTxt.Text = myLbl.Text
                myTxt.Font = myLbl.Font
                myTxt.SelectAll()
                myTxt.Visible = True
                myTxt.Focus()
            End If
        Next
    End Sub
    ''' <summary>
    ''' The checks run in order, so Ctrl wins over Alt and Alt over Shift when several keys are
    ''' held. Shift opens the editor only when the click was on the address label.
    ''' </summary>
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpModule1.MouseDown, shpModule2.MouseDown, lblAdd.MouseDown
        Dim f As frmGroup = CType(ParentForm, frmGroup)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                f.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                f.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                If sender Is lblAdd Then lblDesc_DoubleClick(sender, e)
            End If
        End If
    End Sub
    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblIn1.MouseEnter, lblOut1.MouseEnter, lblDesc1.MouseEnter, lblDesc2.MouseEnter, lblDesc3.MouseEnter, lblDesc4.MouseEnter, lblDesc5.MouseEnter, lblDesc6.MouseEnter, lblAdd.MouseEnter, lblName.MouseEnter
        Dim f As mdiMaps = CType(ParentForm.ParentForm, mdiMaps)
        ' The tooltip repeats the label's own text.
        f.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub
    Private Sub shpOUT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpOUT1.MouseEnter, shpOUT2.MouseEnter, shpScale1.MouseEnter
        Dim f As mdiMaps = CType(ParentForm.ParentForm, mdiMaps)
        With CType(sender, RectangleShape)
            ' Shows the shape's Tag beside its right edge for 1000 ms.
            f.tltSupervisor.Show(.Tag, Me, .Left + .Width, .Top, 1000)
        End With
    End Sub
    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN13.MouseEnter, shpIN14.MouseEnter, shpIN15.MouseEnter
        Dim f As mdiMaps = CType(ParentForm.ParentForm, mdiMaps)
        With CType(sender, OvalShape)
            f.tltSupervisor.Show(.Tag, Me, .Left + .Width, .Top, 1000)
        End With
    End Sub
    Private Sub lblOut1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOut1.DoubleClick, shpOUT1.DoubleClick, shpScale1.DoubleClick
        ' The editor is placed over lblOut1 inside this control, unlike the label editor, which
        ' lives on the parent.
        With txtOut
            .Top = lblOut1.Top
            .Left = lblOut1.Left
            .Size = lblOut1.Size
            .Text = lblOut1.Text
            .Font = lblOut1.Font
            .SelectAll()
            .Visible = True
            .Focus()
        End With
    End Sub
    Private Sub txtOut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOut.KeyPress
        ' Keys that InputDigit accepts leave before e.Handled is set, so they reach the box. Every
        ' other key, including Esc and Enter, is swallowed.
        If InputDigit(Asc(e.KeyChar)) Then Exit Sub
        If Asc(e.KeyChar) = 27 Then
            txtOut.Visible = False
        ElseIf Asc(e.KeyChar) = 13 Then
            If Int(Val(txtOut.Text)) > 65535 Then txtOut.Text = CStr(65535)
            Dim i As Integer = Val(txtOut.Text)
            ' And binds tighter than Or, so the low byte is the value's low 7 bits plus the
            ' current bit 7 of the output status. For example, 300 sends a high byte of 1 and a
            ' low byte of 44, with bit 7 copied from the status.
            SetOut(i \ 256, i And 127 Or Map(DFXXAddress).Out.Status And 128)
            txtOut.Visible = False
        End If
        e.Handled = True
    End Sub
    Private Sub txtOut_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOut.LostFocus
        txtOut.Visible = False
    End Sub
    Private Sub shpOUT_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpOUT2.MouseDown
        Dim i As Byte = Val(CType(sender, Shape).AccessibleDescription) - 1
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' A left click sets bit 7 and a right click clears it, while the low 7 bits of the
            ' current status are kept and the high byte is 0.
            SetOut(0, 128 Or Map(DFXXAddress).Out.Status And 127)
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            SetOut(0, Map(DFXXAddress).Out.Status And 127)
        End If
    End Sub
    Private Sub chkIn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIn.CheckedChanged
        Dim f As frmGroup = CType(ParentForm, frmGroup)
        If chkIn.Checked Then
            ' Reverting the check re-raises this event unchecked. There, Inp.ID differs from ID,
            ' so that pass exits without releasing the other module's claim.
            If Map(DFXXAddress).Inp.ID <> 0 And Map(DFXXAddress).Inp.ID <> ID Then chkIn.Checked = False : Exit Sub
            lblIn1.Visible = True
            shpIN13.Visible = True
            shpIN14.Visible = True
            shpIN15.Visible = True
            ' The input description labels come back only when the parent shows labels, matching
            ' ShowLabels and HideLabels.
            If f.LabelVisible Then
                lblDesc3.Visible = True
                lblDesc4.Visible = True
                lblDesc5.Visible = True
                lblDesc6.Visible = True
            End If
            shpModule1.Visible = True
            Map(DFXXAddress).Inp.ID = ID
        Else
            ' Only a claim stamped with this ID is released.
            If Map(DFXXAddress).Inp.ID <> ID Then Exit Sub
            lblIn1.Visible = False
            shpIN13.Visible = False
            shpIN14.Visible = False
            shpIN15.Visible = False
            lblDesc3.Visible = False
            lblDesc4.Visible = False
            lblDesc5.Visible = False
            lblDesc6.Visible = False
            shpModule1.Visible = False
            Map(DFXXAddress).Inp.ID = 0
        End If
        ' Clearing Fail and calling SetDiagnostic with 0 repaints the input half green after each
        ' claim or release.
        Map(DFXXAddress).Inp.Fail = 0
        SetDiagnostic(Map(DFXXAddress).Inp.Fail, DFXXAddress, 0)
    End Sub
#End Region

End Class
