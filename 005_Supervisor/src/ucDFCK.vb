' Shows a networked clock module on a supervisor map. UpdateStatus decodes two 16-bit status
' words: a minute-of-week value sets the hour, minute and weekday labels and draws both hands, and
' a packed date value sets day, month and year. Double-clicking a time or date label opens txtOut
' over it, and the weekday label opens cmbOut. Committing an edit rebuilds the packed value from
' the labels, and SetTime or SetDate sends it through clsDriver. The labels are the only store of
' the current time and date, so a send combines the edited field with whatever UpdateStatus last
' wrote.
Imports DXPDriver
Imports LorvoNia
Imports Program

Public Class ucDFCK
    Implements iModule

#Region "Variables"
    ''' <summary>
    ''' Bus address of this module; it starts at 1 until the Address setter changes it.
    ''' </summary>
    Private DFXXAddress As Byte = 1
    ''' <summary>
    ''' Clock centre in unscaled pixels; it is multiplied by MyZoom before use.
    ''' </summary>
    Private Xo As Integer = 59
    Private Yo As Integer = 125
    ''' <summary>
    ''' Running product of every Shrink width factor, e.g. two shrinks by 0.5 give 0.25.
    ''' </summary>
    Private MyZoom As Single = 1
    ''' <summary>
    ''' Field being edited in txtOut, taken from the label's Tag: 1 hour, 2 minute, 3 day, 4 month,
    ''' 5 year.
    ''' </summary>
    Private EditLbl As Integer
#End Region
#Region "Properties"
    Public Property Address() As Byte Implements iModule.Address
        Get
            Return DFXXAddress
        End Get
        Set(ByVal value As Byte)
            ' The setter also refreshes the visible address and the accessible description.
            DFXXAddress = value
            lblAdd.Text = Format(DFXXAddress)
            AccessibleDescription = "DFCK " & Format(DFXXAddress)
        End Set
    End Property
    ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean Implements iModule.ValidAddress
        Get
            ' Status is accepted only when both the address and the type code 3 match.
            Return (a = DFXXAddress) AndAlso (t = 3)
        End Get
    End Property
    ReadOnly Property ID() As Byte Implements iModule.ID
        Get
            Return 15
        End Get
    End Property
    Property Position() As Integer Implements iModule.Position
        Get
            Return MyBase.Left
        End Get
        Set(ByVal value As Integer)
            MyBase.Left = value
        End Set
    End Property
    Property Label() As String Implements iModule.Label
        Get
            Return lblName.Text
        End Get
        Set(ByVal value As String)
            lblName.Text = value
        End Set
    End Property
    ' The clock has no point labels (DescriptionNum is 0).
    Property Description(ByVal i As Integer) As String Implements iModule.Description
        Get
            Return ""
        End Get
        Set(ByVal value As String)
        End Set
    End Property
    ReadOnly Property DescriptionNum() As Integer Implements iModule.DescriptionNum
        Get
            Return 0
        End Get
    End Property
#End Region
#Region "Interface Implementations"
    Public Sub Shrink(ByVal s As System.Drawing.SizeF) Implements iModule.Shrink
        For Each c As PowerPacks.Shape In ShapeContainer1.Shapes
            c.Scale(s)
        Next
        ' Shapes scale themselves, but the hand endpoints are recomputed in UpdateStatus, so the
        ' zoom must be tracked here.
        MyZoom = s.Width * MyZoom
    End Sub
    Public Sub ShowLabels(ByVal DFXXZoom As Integer) Implements iModule.ShowLabels

    End Sub
    Public Sub HideLabels(ByVal DFXXZoom As Integer) Implements iModule.HideLabels

    End Sub
    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer) Implements iModule.UpdateStatus
        ' Index 0 and index 7 both hold LMsg(15). Indexes 1 to 7 line up with week-day offsets 0
        ' to 6 in SetTime.
        Dim DayNames() As String = {LMsg(15), LMsg(9), LMsg(10), LMsg(11), LMsg(12), LMsg(13), LMsg(14), LMsg(15)}
        Dim Angle, Angle2 As Single
        Dim TVal As Integer
        Select Case a
            Case &HEA
                ' Example: s = 3705 gives 3705 Mod 1440 = 825, so the hour is 13 and the minute is
                ' 45, and 3705 \ 1440 + 1 = 3 gives DayNames(3).
                TVal = s Mod 1440
                TVal \= 60
                lblHH.Text = Format(TVal, "00")
                ' Radians measured counter-clockwise from 3 o'clock. Each hour moves the hour hand
                ' pi/6.
                Angle = 1.5707963F - (TVal Mod 12) * 3.1415925F / 6
                TVal = s Mod 1440
                TVal = TVal Mod 60
                lblMM.Text = Format(TVal, "00")
                ' The hour hand also advances pi/360 per minute, so at 13:45 it sits three
                ' quarters of the way toward 2.
                Angle -= TVal * 3.1415925F / 360
                Angle2 = 1.5707963F - TVal * 3.1415925F / 30
                TVal = s \ 1440 + 1
                ' Minute values of a week or more are clamped to the last day name, not wrapped.
                If TVal > UBound(DayNames) Then TVal = UBound(DayNames)
                lblDW.Text = DayNames(TVal)
                linHH.X1 = MyZoom * Xo
                ' The hour hand is 0.3 of the clock width and the minute hand 0.4.
                linHH.X2 = MyZoom * Xo + 0.3 * shpClock.Width * Math.Cos(Angle)
                linHH.Y1 = MyZoom * Yo
                ' Screen Y grows downward, so the sine is subtracted.
                linHH.Y2 = MyZoom * Yo - 0.3 * shpClock.Width * Math.Sin(Angle)
                linMM.X1 = MyZoom * Xo
                linMM.X2 = MyZoom * Xo + 0.4 * shpClock.Width * Math.Cos(Angle2)
                linMM.Y1 = MyZoom * Yo
                linMM.Y2 = MyZoom * Yo - 0.4 * shpClock.Width * Math.Sin(Angle2)
            Case &HE8
                ' The packed date counts from 1. Subtracting one makes day and month zero-based
                ' for Mod and \; a value of 0 is left as is.
                If s > 0 Then s -= 1
                ' Each month takes 31 slots and each year 372. Example: 9005 becomes 9004, giving
                ' day 15, month 3 and year 24.
                TVal = s Mod 372
                TVal = TVal Mod 31 + 1
                lblDD.Text = Format(TVal, "00")
                TVal = s Mod 372
                TVal = TVal \ 31 + 1
                lblMN.Text = Format(TVal, "00")
                TVal = s \ 372
                lblYY.Text = Format(TVal, "00")
        End Select
    End Sub
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer) Implements iModule.SetDiagnostic
        ' A diagnostic level of 3 or more turns the module red; anything lower turns it green.
        If d >= 3 Then shpModule.BackColor = Color.Red Else shpModule.BackColor = Color.Green
    End Sub
    Public Sub Delete() Implements iModule.Delete
        ' Only hides the control; it stays in the parent's control list.
        Hide()
    End Sub
#End Region
#Region "Private Methods"
    Private Sub SetTime()
        Dim Tmp As Integer
        ' Weekday becomes a whole-day offset in minutes; this is the inverse of the DayNames
        ' lookup in UpdateStatus.
        Select Case lblDW.Text
            Case LMsg(15)
                Tmp = 8640
            Case LMsg(9)
                Tmp = 0
            Case LMsg(10)
                Tmp = 1440
            Case LMsg(11)
                Tmp = 2880
            Case LMsg(12)
                Tmp = 4320
            Case LMsg(13)
                Tmp = 5760
            Case LMsg(14)
                Tmp = 7200
            Case LMsg(15)
                Tmp = 8640
        End Select
        ' Example: LMsg(11) at 13:45 gives 2880 + 825 = 3705. The largest value is 8640 + 1439 =
        ' 10079, which fits in the two bytes sent.
        Tmp += CInt(lblHH.Text) * 60 + CInt(lblMM.Text)
        ' The driver is locked to this control's handle for the exchange and released afterwards
        ' on every path.
        clsDriver.Locked = Handle
        clsDriver.Transmit(&H6B, (16 * DFXXAddress) + 35, Tmp \ 256, Tmp And 255)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            ' Only an acknowledged write sets PollAddress. Time uses 512 + 2*(address-1), e.g. 516
            ' for address 3, and SetDate uses the next number.
            If clsDriver.Ack Then clsSupervisor.PollAddress = 512 + ((DFXXAddress - 1) * 2)
        End If
        clsDriver.Locked = Nothing
    End Sub
    Private Sub SetDate()
        Dim Tmp As Integer
        ' Same packing that UpdateStatus decodes. The maximum, 99*372 + 11*31 + 31 = 37200, still
        ' fits in two bytes.
        Tmp = CInt(lblYY.Text) * 372 + (CInt(lblMN.Text) - 1) * 31 + CInt(lblDD.Text)
        clsDriver.Locked = Handle
        clsDriver.Transmit(&H69, (16 * DFXXAddress) + 35, Tmp \ 256, Tmp And 255)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack Then clsSupervisor.PollAddress = 512 + ((DFXXAddress - 1) * 2) + 1
        End If
        clsDriver.Locked = Nothing
    End Sub
#End Region
#Region "Event Hadlers"
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpModule.MouseDown, lblAdd.MouseDown
        Dim p As frmGroup = ParentForm
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Ctrl is tested first, so Ctrl+Alt copies rather than deletes. Shift opens the
            ' address editor only when the click was on lblAdd itself.
            If (ModifierKeys And Keys.Control) = Keys.Control Then
                p.CopyModule(Handle)
            ElseIf (ModifierKeys And Keys.Alt) = Keys.Alt Then
                p.DeleteModule(Handle)
            ElseIf (ModifierKeys And Keys.Shift) = Keys.Shift Then
                If sender Is lblAdd Then lblAdd_DoubleClick(sender, e)
            End If
        End If
    End Sub
    Private Sub lblAdd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdd.DoubleClick
        ' Every TextBox on the parent form is moved over the clicked label, using parent
        ' coordinates (this control's offset plus the label's).
        For Each lx As Object In Parent.Controls
            If TypeOf lx Is TextBox Then
                Dim tx As TextBox = lx
                Dim ln As Label = sender
                If tx.Visible Then
                    ' An editor already open on a non-address label commits its text to that label
                    ' before being retargeted.
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then frmGroup.lblEdit.Text = tx.Text
                End If
                frmGroup.lblEdit = ln
                frmGroup.ChangeHandle = Handle
                tx.Top = Top + ln.Top
                tx.Left = Left + ln.Left
                tx.Size = ln.Size
                tx.Text = ln.Text
                tx.Font = ln.Font
                tx.SelectAll()
                tx.Visible = True
                tx.Focus()
            End If
        Next
    End Sub
    Private Sub lblTime_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblHH.DoubleClick, lblMM.DoubleClick, lblDD.DoubleClick, lblMN.DoubleClick, lblYY.DoubleClick
        Dim l As Label = sender
        ' Unlike the address editor, txtOut lives inside this control, so label coordinates are
        ' used directly.
        EditLbl = CInt(CType(sender, Label).Tag)
        txtOut.Top = l.Top
        txtOut.Left = l.Left
        txtOut.Size = l.Size
        txtOut.Text = l.Text
        txtOut.Font = l.Font
        txtOut.SelectAll()
        txtOut.Visible = True
        txtOut.Focus()

    End Sub
    Private Sub lblDay_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDW.DoubleClick
        ' Rebuilt on each open, in the same weekday order as the SetTime offsets.
        cmbOut.Items.Clear()
        cmbOut.Items.Add(LMsg(9))
        cmbOut.Items.Add(LMsg(10))
        cmbOut.Items.Add(LMsg(11))
        cmbOut.Items.Add(LMsg(12))
        cmbOut.Items.Add(LMsg(13))
        cmbOut.Items.Add(LMsg(14))
        cmbOut.Items.Add(LMsg(15))
        cmbOut.Top = lblDW.Top
        cmbOut.Left = lblDW.Left
        cmbOut.Font = lblDW.Font
        cmbOut.Visible = True
        cmbOut.Focus()
    End Sub
    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdd.MouseEnter, lblName.MouseEnter
        Dim p As mdiMaps = ParentForm.ParentForm
        p.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub
    Private Sub txtOut_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOut.KeyPress
        ' Digits pass through to the TextBox. Every other key is swallowed, and only Esc and Enter
        ' act.
        If InputDigit(Asc(e.KeyChar)) Then
        Else
            ' Esc closes the editor without changing the label or sending anything.
            If Asc(e.KeyChar) = 27 Then
                txtOut.Visible = False
            ElseIf Asc(e.KeyChar) = 13 Then
                ' Non-numeric or negative input becomes 0. Each field is then clamped: hour 0-23,
                ' minute 0-59, day 1-31, month 1-12, year 0-99. For example, 75 minutes becomes
                ' 59.
                If Not IsNumeric(txtOut.Text) OrElse Int(Val(txtOut.Text)) < 0 Then txtOut.Text = 0
                Select Case EditLbl
                    Case 1
                        If Int(Val(txtOut.Text)) > 23 Then txtOut.Text = 23
                        lblHH.Text = txtOut.Text
                        SetTime()
                    Case 2
                        If Int(Val(txtOut.Text)) > 59 Then txtOut.Text = 59
                        lblMM.Text = txtOut.Text
                        SetTime()
                    Case 3
                        If Int(Val(txtOut.Text)) < 1 Then txtOut.Text = 1
                        If Int(Val(txtOut.Text)) > 31 Then txtOut.Text = 31
                        lblDD.Text = txtOut.Text
                        SetDate()
                    Case 4
                        If Int(Val(txtOut.Text)) < 1 Then txtOut.Text = 1
                        If Int(Val(txtOut.Text)) > 12 Then txtOut.Text = 12
                        lblMN.Text = txtOut.Text
                        SetDate()
                    Case 5
                        If Int(Val(txtOut.Text)) > 99 Then txtOut.Text = 99
                        lblYY.Text = txtOut.Text
                        SetDate()
                End Select
                txtOut.Visible = False
            End If
            e.Handled = True
        End If
    End Sub
    Private Sub txtOut_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOut.LostFocus
        ' Leaving the box discards the edit, because only Enter writes the label and sends.
        txtOut.Visible = False
    End Sub
    Private Sub cmbOut_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOut.SelectedIndexChanged
        ' Choosing a day sends the time at once, combining it with the hour and minute labels as
        ' they stand.
        lblDW.Text = Trim(CStr(cmbOut.SelectedItem))
        SetTime()
        cmbOut.Visible = False
    End Sub
#End Region

End Class
