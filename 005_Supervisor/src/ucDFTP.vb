' Draws one addressed module on a group map, sizes itself to the zoom level, shows output status
' decoded from a 16-bit word, and sends output commands when its shapes are clicked or a
' percentage is typed. The owner sets Address, then pushes status through UpdateStatus and
' SetDiagnostic. Clicks and typed values go through SetOut, which takes the driver lock for one
' Transmit and its reply. Label edits use a TextBox found on the parent form and tracked through
' frmGroup.lblEdit, while percentage edits use this control's own txtOut. The menu item switches
' between the percentage view and the four-shape view.
Option Explicit On
Imports Microsoft.VisualBasic.PowerPacks
Imports DXPDriver.clsDriver
Imports Supervisor.mdiMaps

Public Class ucDFTP

    ''' <summary>
    ''' Starts at 1 until Address is set; it is used for address matching, the address label and
    ''' every Transmit.
    ''' </summary>
    Private DFXXAddress As Byte = 1

    Public Property Address() As Byte
        Get
            Address = DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            DFXXAddress = Value
            lblAdd.Text = Format$(DFXXAddress)
            ' Pairs the module name with the address, e.g. address 5 gives the name followed by
            ' "-5".
            Me.AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format$(DFXXAddress)
        End Set
    End Property
    ''' <summary>
    ''' Returns True only when a equals the address and t is exactly 1, so a matching address with
    ''' any other t still returns False.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If a = DFXXAddress Then
                If t = 1 Then
                    ValidAddress = True
                    Exit Property
                End If
            End If
            ValidAddress = False
        End Get
    End Property
    Public ReadOnly Property ID() As Byte
        Get
            ID = 36
        End Get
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
            Label = lblName.Text
        End Get
        Set(ByVal Value As String)
            lblName.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' Only indexes 1 and 2 map to labels; any other index makes the getter return Nothing and the
    ''' setter do nothing, which is why DescriptionNum reports 2.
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
        Set(ByVal Value As String)
            Select Case i
                Case 1
                    lblDesc1.Text = Value
                Case 2
                    lblDesc2.Text = Value
            End Select
        End Set
    End Property
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            DescriptionNum = 2
        End Get
    End Property
    Public Sub Shrink(ByVal s As SizeF)
        Dim o As Shape
        For Each o In ShapeContainer1.Shapes
            o.Scale(s)
        Next
    End Sub
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        ' Width doubles with each zoom step: zoom 1 gives 120, zoom 2 gives 240, zoom 3 gives 480.
        ' Subtracting twice each label's Left keeps an equal margin on both sides.
        shpModule.Width = CInt((2 ^ (DFXXZoom - 1)) * 120)
        lblAdd.Width = shpModule.Width - (2 * lblAdd.Left)
        lblName.Width = shpModule.Width - (2 * lblName.Left)
        Me.Width = CInt((2 ^ (DFXXZoom - 1)) * 120)
    End Sub
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        ' The narrow form is a third of the full width: zoom 1 gives 40 and zoom 2 gives 80.
        shpModule.Width = CInt((2 ^ (DFXXZoom - 1)) * 40)
        lblAdd.Width = shpModule.Width - (2 * lblAdd.Left)
        lblName.Width = shpModule.Width - (2 * lblName.Left)
        Me.Width = CInt((2 ^ (DFXXZoom - 1)) * 40)
    End Sub
    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)
        Dim perc As Integer
        If smnuPopupPos.Checked Then
            ' Bits 0 to 5 hold half the percentage, so the range is 0 to 126; e.g. s = 133 (&H85)
            ' gives 133 And 63 = 5, shown as "10%", and bit 7 is set, so the label turns red.
            perc = 2 * CInt(s And 63)
            lblOut1.Text = Format$(perc) & "%"
            ' Bit 7 (red) is tested before bit 6 (light blue), so red wins when both are set.
            If (s And 128) <> 0 Then
                lblOut1.BackColor = Color.Red
            Else
                If (s And 64) <> 0 Then
                    lblOut1.BackColor = Color.LightSkyBlue
                Else
                    lblOut1.BackColor = Color.White
                End If
            End If
            ' The high byte uses the same layout: integer division by 256 shifts it down, bit 15
            ' means red and bit 14 means light blue.
            perc = 2 * CInt((s \ 256) And 63)
            lblOut2.Text = Format$(perc) & "%"
            If (s And 32768) <> 0 Then
                lblOut2.BackColor = Color.Red
            Else
                If (s And 16384) <> 0 Then
                    lblOut2.BackColor = Color.LightSkyBlue
                Else
                    lblOut2.BackColor = Color.White
                End If
            End If
        Else
            ' Bits 0 and 1 colour the OUT1/OUT2 pair, and bits 2 and 3 colour the OUT3/OUT4 pair.
            ' The lower bit is tested first, so its colours win when both bits are set.
            If (s And 1) <> 0 Then
                shpOUT1.FillColor = Color.Red
                shpOUT1.FillGradientColor = Color.LightSkyBlue
                shpOUT2.FillColor = Color.LightSkyBlue
                shpOUT2.FillGradientColor = Color.LightSkyBlue
            ElseIf (s And 2) <> 0 Then
                shpOUT1.FillColor = Color.Red
                shpOUT1.FillGradientColor = Color.Red
                shpOUT2.FillColor = Color.Red
                shpOUT2.FillGradientColor = Color.LightSkyBlue
            Else
                shpOUT1.FillColor = Color.DimGray
                shpOUT1.FillGradientColor = Color.DimGray
                shpOUT2.FillColor = Color.LightSkyBlue
                shpOUT2.FillGradientColor = Color.LightSkyBlue
            End If
            If (s And 4) <> 0 Then
                shpOUT3.FillColor = Color.Red
                shpOUT3.FillGradientColor = Color.LightSkyBlue
                shpOUT4.FillColor = Color.LightSkyBlue
                shpOUT4.FillGradientColor = Color.LightSkyBlue
            ElseIf (s And 8) <> 0 Then
                shpOUT3.FillColor = Color.Red
                shpOUT3.FillGradientColor = Color.Red
                shpOUT4.FillColor = Color.Red
                shpOUT4.FillGradientColor = Color.LightSkyBlue
            Else
                shpOUT3.FillColor = Color.DimGray
                shpOUT3.FillGradientColor = Color.DimGray
                shpOUT4.FillColor = Color.LightSkyBlue
                shpOUT4.FillGradientColor = Color.LightSkyBlue
            End If
            ' In the shape view, bit 15 colours the address label instead of a percentage label.
            If (s And 32768) <> 0 Then
                lblAdd.BackColor = Color.Lime
            Else
                lblAdd.BackColor = Color.White
            End If
        End If
    End Sub
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        ' A value of 3 or more shows red; 0 to 2 show green.
        If d >= 3 Then
            shpModule.BackColor = Color.Red
        Else
            shpModule.BackColor = Color.Green
        End If
    End Sub
    Public Sub Delete()
        Me.Hide()
    End Sub
    Private Sub SetOut(ByVal dh As Byte, ByVal dl As Byte)
        Dim OldLocked As IntPtr
        ' The current lock is saved and replaced by this control's handle for the exchange, then
        ' restored afterwards so an outer holder gets it back.
        OldLocked = Locked
        Locked = Me.Handle
        Transmit(16, DFXXAddress, dh, dl)
        If DataAvailable Then
            Process()
            If Ack Then
                ' An acknowledged reply sets PollAddress to 255 plus the address, e.g. address 5
                ' gives 260.
                clsSupervisor.PollAddress = 255 + DFXXAddress
            End If
        End If
        Locked = OldLocked
    End Sub
    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc2.DoubleClick, lblDesc1.DoubleClick, lblName.DoubleClick, lblAdd.DoubleClick
        Dim c As Object
        Dim s As Label
        Dim t As TextBox
        ' Every TextBox on the parent is handled. If it is visible, its pending text is first
        ' written back to the previously edited label, unless that label's name starts with
        ' "lblAdd".
        For Each c In Me.Parent.Controls
            If TypeOf (c) Is TextBox Then
                t = CType(c, TextBox)
                s = CType(sender, Label)
                If t.Visible Then
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
                        frmGroup.lblEdit.Text = t.Text
                    End If
                End If
                frmGroup.lblEdit = s
                frmGroup.ChangeHandle = Me.Handle
                ' Label coordinates are relative to this control, so the control's Top and Left
                ' are added to place the editor on the parent.
                t.Top = Me.Top + s.Top
                t.Left = Me.Left + s.Left
                t.Size = s.Size
                t.Text = s.Text
                t.Font = s.Font
                t.SelectAll()
                t.Visible = True
                t.Focus()
            End If
        Next c
    End Sub
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd.MouseDown, shpModule.MouseDown
        Dim Parent As frmGroup = CType(Me.ParentForm, frmGroup)
        If e.Button = Windows.Forms.MouseButtons.Left Then                  ' MOUSE LEFT BUTTON
            ' Ctrl is tested before Alt and Shift, so copy wins when several modifiers are held.
            ' Shift opens the editor only from the address label, not from the module shape.
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                Parent.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                Parent.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                If sender Is lblAdd Then
                    lblDesc_DoubleClick(sender, e)
                End If
            End If
        End If
    End Sub
    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc2.MouseEnter, lblDesc1.MouseEnter, lblName.MouseEnter, lblAdd.MouseEnter
        Dim f As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        f.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub
    Private Sub shpOUT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpOUT1.MouseEnter, shpOUT2.MouseEnter, shpOUT3.MouseEnter, shpOUT4.MouseEnter
        Dim f As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        Dim s As RectangleShape = CType(sender, RectangleShape)
        ' Shows the shape's Tag text just right of the shape for 1000 ms.
        f.tltSupervisor.Show(CType(s.Tag, String), Me, s.Left + s.Width, s.Top, 1000)
    End Sub
    Private Sub shpOUT_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpOUT1.MouseDown, shpOUT2.MouseDown, shpOUT3.MouseDown, shpOUT4.MouseDown
        Dim channel As Byte
        ' The shape's AccessibleDescription must hold channel 1 to 4, which becomes 0 to 3 here;
        ' any other value makes CByte overflow.
        channel = CByte(Val(CType(sender, Shape).AccessibleDescription) - 1)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The left button sends the pair mask, 48 for channels 0 and 1 or 192 for channels 2
            ' and 3, plus the channel bit: channel 0 gives 49, 1 gives 50, 2 gives 196 and 3 gives
            ' 200. The right button sends the mask alone, 48 or 192.
            SetOut(0, CByte(48 * (4 ^ (channel \ 2)) + (2 ^ channel)))
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            SetOut(0, CByte(48 * (4 ^ (channel \ 2))))
        End If
    End Sub
    Private Sub smnuPopup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles smnuPopupPos.Click
        If smnuPopupPos.Checked Then
            smnuPopupPos.Checked = False
            lblOut1.Visible = False
            lblOut2.Visible = False
            shpOUT1.Visible = True
            shpOUT2.Visible = True
            shpOUT3.Visible = True
            shpOUT4.Visible = True
            lblMotPos.Text = "POS"
        Else
            smnuPopupPos.Checked = True
            lblOut1.Visible = True
            lblOut2.Visible = True
            shpOUT1.Visible = False
            shpOUT2.Visible = False
            shpOUT3.Visible = False
            shpOUT4.Visible = False
            lblMotPos.Text = "MOT"
        End If
        ' Redraws at once from the stored status, so the newly shown view reflects the current
        ' state without waiting for the next update.
        UpdateStatus(Map(DFXXAddress).Out.Status, DFXXAddress, 1)
    End Sub
    Private Sub lblOut_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOut1.DoubleClick, lblOut2.DoubleClick
        Dim s As Label
        s = CType(sender, Label)
        txtOut.Top = s.Top
        txtOut.Left = s.Left
        txtOut.Size = s.Size
        txtOut.Text = s.Text
        txtOut.Font = s.Font
        ' The label's AccessibleDescription carries the first data byte that SetOut sends on
        ' Enter.
        txtOut.AccessibleDescription = s.AccessibleDescription
        txtOut.SelectAll()
        txtOut.Visible = True
        txtOut.Focus()
    End Sub
    Private Sub txtOut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOut.KeyPress
        Dim intAdd As Byte
        ' Digits pass through untouched by the empty branch. Every other key is swallowed by
        ' e.Handled, and only Esc and Enter act.
        If InputDigit(Asc(e.KeyChar)) Then
        Else
            If Asc(e.KeyChar) = 27 Then
                txtOut.Visible = False
            ElseIf Asc(e.KeyChar) = 13 Then
                ' Values above 100 are clamped, so "150" sends 100. Empty text gives Val 0 and
                ' sends 0.
                If Int(Val(txtOut.Text)) > 100 Then
                    txtOut.Text = CInt(100)
                End If
                intAdd = CByte(Val(txtOut.AccessibleDescription))
                SetOut(intAdd, CByte(CInt(Val(txtOut.Text)) And &HFF))
                txtOut.Visible = False
            End If
            e.Handled = True
        End If
    End Sub
    Private Sub txtOut_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOut.LostFocus
        ' Losing focus hides the editor without sending, so clicking away cancels the edit.
        txtOut.Visible = False
    End Sub
End Class
