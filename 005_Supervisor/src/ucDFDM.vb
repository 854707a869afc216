' A Windows Forms user control that draws one bus module on a supervisor map at a byte address,
' with an input half (percentage plus three lamps) and an output half (percentage bar). The host
' sets Address, Label and Description, calls ShowLabels or HideLabels for the zoom level, and
' feeds polled data through UpdateStatus and SetDiagnostic. The input half exists only while chkIn
' is checked, which claims or releases the shared Map(address).Inp slot against other modules at
' the same address. Label text is edited through a TextBox owned by the parent form, while output
' values are typed into txtOut and sent through clsDriver.
Option Explicit On

Imports supervisor.clsSupervisor
Imports supervisor.modPublic
Imports supervisor.modCommon
Imports DXPDriver
Imports DXPDriver.clsDriver
Imports DXPDriver.clsConstants
Imports Microsoft.VisualBasic.PowerPacks
Public Class ucDFDM
    ''' <summary>
    ''' Defaults to address 1; the Address setter also refreshes lblAdd and the accessible
    ''' description so all three stay in step.
    ''' </summary>
    Private DFXXAddress As Byte = 1

    Public Property Address() As Byte
        Get
            Address = DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            DFXXAddress = Value
            lblAdd.Text = Format(DFXXAddress)
            ' Combines the module name looked up from ID 19 with the address, for example name
            ' "-5" for address 5.
            Me.AccessibleDescription = GetModuleNameFromID(Me.ID) & "-" & Format(DFXXAddress)
        End Set
    End Property

    ''' <summary>
    ''' Default indexed property: true only when a equals this address and either t is nonzero (the
    ''' output side always answers) or t is 0 and the input half is enabled; a=5, t=0 with chkIn
    ''' unchecked gives False.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            ValidAddress = False
            If a = DFXXAddress Then
                If t = 0 Then
                    If chkIn.Checked Then ValidAddress = True
                Else
                    Return True
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' Fixed type number written into Map(address).Inp.ID when this control claims the input slot.
    ''' </summary>
    Public ReadOnly Property ID() As Byte
        Get
            Return 19
        End Get
    End Property

    ''' <summary>
    ''' Only index 1 maps to chkIn; any other index reads False and ignores writes.
    ''' </summary>
    Public Property Checked(ByVal i As Integer) As Boolean
        Get
            Select Case i
                Case 1
                    Checked = Me.chkIn.Checked
            End Select
        End Get
        Set(ByVal Value As Boolean)
            Select Case i
                Case 1
                    Me.chkIn.Checked = Value
            End Select
        End Set
    End Property

    Public Property Position() As Integer
        Get
            Position = Me.Left
        End Get
        Set(ByVal Value As Integer)
            Me.Left = Value
        End Set
    End Property

    Public Property Label() As String
        Get
            Label = Me.lblName.Text
        End Get
        Set(ByVal Value As String)
            Me.lblName.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Reads work only for index 1 (other indexes return Nothing), while writes accept 1 to 5.
    ''' </summary>
    Public Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1
                    Description = Me.lblDesc1.Text
            End Select
        End Get
        Set(ByVal Value As String)
            Select Case i
                Case 1
                    Me.lblDesc1.Text = Value
                Case 2
                    Me.lblDesc2.Text = Value
                Case 3
                    Me.lblDesc3.Text = Value
                Case 4
                    Me.lblDesc4.Text = Value
                Case 5
                    Me.lblDesc5.Text = Value
            End Select
        End Set
    End Property
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 1
        End Get
    End Property

    ''' <summary>
    ''' Scales every shape in the container by s; labels and the control itself are not resized
    ''' here.
    ''' </summary>
    Public Sub Shrink(ByVal s As SizeF)
        For Each sh As Shape In Me.ShapeContainer1.Shapes
            sh.Scale(s)
        Next
    End Sub

    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        ' Offsets are taken relative to shpModule2 before its Left changes, so the output bar and
        ' scale move with the second half.
        Dim OUT1Left As Integer = Me.shpOUT1.Left - Me.shpModule2.Left
        Dim Scale1Left As Integer = Me.shpScale1.Left - Me.shpModule2.Left

        ' Each half doubles per zoom step: zoom 1 gives 120, zoom 2 gives 240, zoom 3 gives 480.
        Me.shpModule1.Width = CInt(2 ^ (DFXXZoom - 1) * 120)
        Me.shpModule2.Width = CInt(2 ^ (DFXXZoom - 1) * 120)
        Me.shpModule2.Left = Me.shpModule1.Width
        Me.lblAdd.Width = Me.shpModule1.Width + Me.shpModule2.Width - 2 * Me.lblAdd.Left

        ' Shows every label whose name starts with lblDesc, then the block below hides the
        ' input-side ones again when the input half is off.
        For Each ctr In Me.Controls
            If TypeOf ctr Is Label Then
                If LeftStr(CType(ctr, Label).Name, 7) = "lblDesc" Then CType(ctr, Label).Visible = True
            End If
        Next

        If Not Me.chkIn.Checked Then
            Me.lblIn1.Visible = False
            Me.shpIN13.Visible = False
            Me.shpIN14.Visible = False
            Me.shpIN15.Visible = False
            Me.lblDesc2.Visible = False
            Me.lblDesc3.Visible = False
            Me.lblDesc4.Visible = False
            Me.lblDesc5.Visible = False
        End If

        Me.lblName.Width = Me.shpModule1.Width + Me.shpModule2.Width - 2 * Me.lblName.Left

        Me.lblOut1.Left = Me.shpModule2.Left + Me.lblAdd.Left

        Me.shpScale1.Left = Me.shpModule2.Left + Scale1Left
        Me.shpOUT1.Left = Me.shpModule2.Left + OUT1Left

        ' Frame and control width equal both halves together, for example 240 at zoom 1.
        Me.shpFrame.Width = CInt(2 ^ (DFXXZoom - 1) * 2 * 120)
        Me.Width = CInt(2 ^ (DFXXZoom - 1) * 2 * 120)
    End Sub

    ''' <summary>
    ''' Same layout as ShowLabels with 40 per half (80 total at zoom 1), and all lblDesc labels
    ''' hidden.
    ''' </summary>
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        Dim OUT1Left As Integer = Me.shpOUT1.Left - Me.shpModule2.Left
        Dim Scale1Left As Integer = Me.shpScale1.Left - Me.shpModule2.Left

        Me.shpModule1.Width = CInt(2 ^ (DFXXZoom - 1) * 40)
        Me.shpModule2.Width = CInt(2 ^ (DFXXZoom - 1) * 40)
        Me.shpModule2.Left = Me.shpModule1.Width
        Me.lblAdd.Width = Me.shpModule1.Width + Me.shpModule2.Width - 2 * Me.lblAdd.Left

        Me.lblName.Width = Me.shpModule1.Width + Me.shpModule2.Width - 2 * Me.lblName.Left

        For Each ctr In Me.Controls
            If TypeOf ctr Is Label Then
                If LeftStr(CType(ctr, Label).Name, 7) = "lblDesc" Then CType(ctr, Label).Visible = False
            End If
        Next

        Me.lblOut1.Left = Me.shpModule2.Left + Me.lblAdd.Left

        Me.shpScale1.Left = Me.shpModule2.Left + Scale1Left
        Me.shpOUT1.Left = Me.shpModule2.Left + OUT1Left

        Me.shpFrame.Width = CInt(2 ^ (DFXXZoom - 1) * 2 * 40)
        Me.Width = CInt(2 ^ (DFXXZoom - 1) * 2 * 40)

    End Sub

    ''' <summary>
    ''' The low 7 bits of s are the percentage (0 to 127), bits 0x1000, 0x2000 and 0x4000 drive the
    ''' three lamps; t 0 updates the input half, any other t the output half.
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)
        Dim val As Integer = s And &H7F

        If t = 0 Then
            Me.lblIn1.Text = Format(val) & "%"
            If (s And &H1000) <> 0 Then Me.shpIN13.FillGradientColor = Color.Red _
            Else Me.shpIN13.FillGradientColor = Color.Lime
            If (s And &H2000) <> 0 Then Me.shpIN14.FillGradientColor = Color.Red _
            Else Me.shpIN14.FillGradientColor = Color.Lime
            If (s And &H4000) <> 0 Then Me.shpIN15.FillGradientColor = Color.Red _
            Else Me.shpIN15.FillGradientColor = Color.Lime
        Else
            Me.lblOut1.Text = Format(val) & "%"
            ' The text keeps the raw value but the bar is clamped at 100; with a scale height of
            ' 100 and val 30, the bar top sits 70 down and is 30 high.
            If val > 100 Then val = 100
            Me.shpOUT1.Top = Me.shpScale1.Top + (Me.shpScale1.Height * (100 - val)) \ 100
            Me.shpOUT1.Height = Me.shpScale1.Height * val \ 100
        End If

        ' Address colour follows a precedence: 0x8000 lime beats 0x4000 red, which beats 0x2000
        ' yellow, else white; it applies for both halves.
        If (s And &H8000) <> 0 Then
            Me.lblAdd.BackColor = Color.Lime
        ElseIf (s And &H4000) <> 0 Then
            Me.lblAdd.BackColor = Color.Red
        ElseIf (s And &H2000) <> 0 Then
            Me.lblAdd.BackColor = Color.Yellow
        Else
            Me.lblAdd.BackColor = Color.White
        End If


    End Sub

    ''' <summary>
    ''' A count of 3 or more paints a half red, lower counts green; t 0 targets shpModule1, t 1
    ''' shpModule2, other values change nothing.
    ''' </summary>
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        If t = 0 Then
            If d >= 3 Then
                Me.shpModule1.BackColor = Color.Red
                Me.shpModule1.BorderColor = Color.OrangeRed
            Else
                Me.shpModule1.BackColor = Color.Green
                Me.shpModule1.BorderColor = Color.ForestGreen
            End If
        ElseIf t = 1 Then
            If d >= 3 Then
                Me.shpModule2.BackColor = Color.Red
                Me.shpModule2.BorderColor = Color.OrangeRed
            Else
                Me.shpModule2.BackColor = Color.Green
                Me.shpModule2.BorderColor = Color.ForestGreen
            End If
        End If
    End Sub

    Public Sub Delete()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Temporarily sets clsDriver.Locked to this control's handle around the exchange and restores
    ''' the previous owner afterwards; command 16 carries the high and low bytes, and an
    ''' acknowledged reply sets PollAddress to 255 plus the address, for example 260 for address 5.
    ''' </summary>
    Private Sub SetOut(ByVal dh As Byte, ByVal dl As Byte)
        Dim oldlocked As IntPtr
        oldlocked = clsDriver.Locked
        clsDriver.Locked = Me.Handle
        clsDriver.Transmit(16, Me.DFXXAddress, dh, dl)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack() Then PollAddress = 255 + Me.DFXXAddress
        End If
        clsDriver.Locked = oldlocked
    End Sub

    ''' <summary>
    ''' Uses a TextBox on the parent as the editor; if it is already open on a label other than
    ''' lblAdd, its text is written back to that label before frmGroup.lblEdit is pointed at the new
    ''' sender.
    ''' </summary>
    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblName.DoubleClick, lblDesc3.DoubleClick, lblDesc2.DoubleClick, lblAdd.DoubleClick, lblDesc1.DoubleClick, lblDesc4.DoubleClick, lblDesc5.DoubleClick
        For Each tb In Me.Parent.Controls
            If TypeOf tb Is TextBox Then
                Dim lbl As Label = CType(sender, Label)
                With CType(tb, TextBox)
                    If .Visible Then
                        If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
                            frmGroup.lblEdit.Text = .Text
                        End If
                    End If
                    frmGroup.lblEdit = CType(sender, Label)
                    frmGroup.ChangeHandle = Me.Handle
                    .Top = Me.Top + lbl.Top
                    .Left = Me.Left + lbl.Left
                    .Size = lbl.Size
                    .Text = lbl.Text
                    .Font = lbl.Font
                    .SelectAll()
                    .Visible = True
                    .Focus()
                End With
            End If
        Next
    End Sub

    ''' <summary>
    ''' Modifiers are tested in order, so Ctrl wins over Alt and Alt over Shift; Shift only opens
    ''' the editor when the click is on lblAdd.
    ''' </summary>
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd.MouseDown, shpModule1.MouseDown, shpModule2.MouseDown
        Dim f As frmGroup = Me.ParentForm
        If e.Button = MouseButtons.Left Then
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                f.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                f.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                If sender Is lblAdd Then
                    lblDesc_DoubleClick(sender, e)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Tooltip repeats the label's text, relying on the grandparent form being mdiMaps.
    ''' </summary>
    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblName.MouseEnter, lblIn1.MouseEnter, lblDesc3.MouseEnter, lblDesc2.MouseEnter, lblAdd.MouseEnter, lblDesc1.MouseEnter, lblDesc4.MouseEnter, lblDesc5.MouseEnter, lblOut1.MouseEnter
        With CType(Me.ParentForm.ParentForm, mdiMaps)
            .tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
        End With
    End Sub

    ''' <summary>
    ''' Shows the shape's Tag beside its right edge for 1000 ms.
    ''' </summary>
    Private Sub shpOUT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpOUT1.MouseEnter, shpScale1.MouseEnter
        With CType(Me.ParentForm.ParentForm, mdiMaps)
            Dim shp As RectangleShape = CType(sender, RectangleShape)
            .tltSupervisor.Show(CStr(shp.Tag), Me, shp.Left + shp.Width, shp.Top, 1000)
        End With

    End Sub

    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN13.MouseEnter, shpIN15.MouseEnter, shpIN14.MouseEnter
        With CType(Me.ParentForm.ParentForm, mdiMaps)
            Dim shp As OvalShape = CType(sender, OvalShape)
            .tltSupervisor.Show(CStr(shp.Tag), Me, shp.Left + shp.Width, shp.Top, 1000)
        End With
    End Sub

    ''' <summary>
    ''' Lays txtOut exactly over lblOut1 so the output value can be typed in place.
    ''' </summary>
    Private Sub lblOut1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOut1.DoubleClick, shpScale1.DoubleClick, shpOUT1.DoubleClick
        Me.txtOut.Top = Me.lblOut1.Top
        Me.txtOut.Left = Me.lblOut1.Left
        Me.txtOut.Size = Me.lblOut1.Size
        Me.txtOut.Text = Me.lblOut1.Text
        Me.txtOut.Font = Me.lblOut1.Font
        Me.txtOut.SelectAll()
        Me.txtOut.Visible = True
        Me.txtOut.Focus()
    End Sub

    ''' <summary>
    ''' Digits accepted by InputDigit pass through; Esc closes, Enter sends, and every other key is
    ''' swallowed.
    ''' </summary>
    Private Sub txtOut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOut.KeyPress
        If InputDigit(Asc(e.KeyChar)) Then
            'All ok no exit
        Else
            If Asc(e.KeyChar) = 27 Then   'ESC
                Me.txtOut.Visible = False
            ElseIf Asc(e.KeyChar) = 13 Then  'RETURN
                'Set new value here
                If Int(Val(Me.txtOut.Text)) > 65535 Then Me.txtOut.Text = CStr(65535)
                ' The value is split into two bytes after clamping to 65535: 1000 gives high byte
                ' 3 and low byte 232.
                SetOut(CByte(Val(Me.txtOut.Text) \ 256&), CByte(Val(Me.txtOut.Text) \ 1& And 255))
                Me.txtOut.Visible = False
            End If
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Leaving the box discards the typed value without sending.
    ''' </summary>
    Private Sub txtOut_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOut.LostFocus
        Me.txtOut.Visible = False
    End Sub

    ''' <summary>
    ''' Checking claims Map(address).Inp for ID 19; if another type already holds it, the box is
    ''' unchecked, which re-enters this handler and exits at the ownership test below without
    ''' touching the slot.
    ''' </summary>
    Private Sub chkIn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIn.CheckedChanged
        Dim myForm As frmGroup = Me.ParentForm

        If Me.chkIn.Checked Then
            If (Map(Me.DFXXAddress).Inp.ID <> 0) And _
                     (Map(Me.DFXXAddress).Inp.ID <> Me.ID) Then
                Me.chkIn.Checked = False
                Exit Sub
            End If

            Me.lblIn1.Visible = True
            Me.shpIN13.Visible = True
            Me.shpIN14.Visible = True
            Me.shpIN15.Visible = True
            ' Description labels 2 to 5 appear only when the form is currently showing labels.
            If myForm.LabelVisible Then
                Me.lblDesc2.Visible = True
                Me.lblDesc3.Visible = True
                Me.lblDesc4.Visible = True
                Me.lblDesc5.Visible = True
            End If
            Me.shpModule1.Visible = True
            Map(Me.DFXXAddress).Inp.ID = Me.ID
        Else
            ' Unchecking releases the slot only if this type owns it.
            If Map(Me.DFXXAddress).Inp.ID <> Me.ID Then Exit Sub

            Me.lblIn1.Visible = False
            Me.shpIN13.Visible = False
            Me.shpIN14.Visible = False
            Me.shpIN15.Visible = False
            Me.lblDesc2.Visible = False
            Me.lblDesc3.Visible = False
            Me.lblDesc4.Visible = False
            Me.lblDesc5.Visible = False
            Me.shpModule1.Visible = False
            Map(Me.DFXXAddress).Inp.ID = 0
        End If
        ' Both paths clear the failure count, and since 0 is below 3 the input half is painted
        ' green.
        Map(Me.DFXXAddress).Inp.Fail = 0
        SetDiagnostic(Map(Me.DFXXAddress).Inp.Fail, Me.DFXXAddress, 0)
    End Sub
End Class
