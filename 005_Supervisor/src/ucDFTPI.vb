' Draws one addressed field module as a user control: four input indicators, two module halves and
' four output markers, which can be swapped for two percentage labels. The caller resizes it for a
' zoom level with ShowLabels or HideLabels and recolours it by passing status words to
' UpdateStatus, with t = 0 for inputs and t = 1 for outputs, and diagnostic levels to
' SetDiagnostic. Output clicks and percentages typed into txtOut go through SetOut. SetOut locks
' the shared driver to this control's handle, transmits, and on acknowledgement moves the
' supervisor's poll address to this module's output index. Label editing borrows a TextBox from
' the parent container and records the label being edited in frmGroup.
Option Strict On
Imports Microsoft.VisualBasic.PowerPacks

Public Class ucDFTPI
    ''' <summary>
    ''' Bus address of this module, starting at 1. It is matched against incoming status in
    ''' ValidAddress and used as the destination of every output command.
    ''' </summary>
    Private DFXXAddress As Byte = 1

#Region "Common interface functions definitions"
    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            DFXXAddress = Value
            Me.lblAdd.Text = Format(DFXXAddress)

            ' Rebuilding AccessibleDescription keeps it in step with the address, giving the
            ' module name for ID followed by "-" and the address, e.g. "...-5" for address 5.
            AccessibleDescription = GetModuleNameFromID(Me.ID) & "-" & Format(DFXXAddress)
        End Set
    End Property

    ''' <summary>
    ''' Default indexed property. It is True only when a equals this module's address and t is 0 or
    ''' 1, so status for inputs (t = 0) and outputs (t = 1) are both routed here; any other t
    ''' returns False.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If (a = DFXXAddress) Then
                If (t = 0 Or t = 1) Then
                    Return True
                End If
            End If

            Return False
        End Get
    End Property

    Public ReadOnly Property ID() As Byte
        Get
            ' Fixed type code of this module kind, also passed to GetModuleNameFromID when the
            ' address changes.
            Return 68
        End Get
    End Property

    Public Property Position() As Integer
        Get
            Return MyBase.Left
        End Get
        Set(ByVal Value As Integer)
            MyBase.Left = Value
        End Set
    End Property

    Public Property Label() As String
        Get
            Return lblName.Text
        End Get
        Set(ByVal Value As String)
            Me.lblName.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' i selects one of the six description labels, 1 to 6, matching DescriptionNum; outside that
    ''' range the getter returns Nothing and the setter changes nothing.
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
            End Select
            Return Nothing
        End Get

        Set(ByVal Value As String)
            Select Case i
                Case 1 : lblDesc1.Text = Value
                Case 2 : lblDesc2.Text = Value
                Case 3 : lblDesc3.Text = Value
                Case 4 : lblDesc4.Text = Value
                Case 5 : lblDesc5.Text = Value
                Case 6 : lblDesc6.Text = Value
            End Select
        End Set
    End Property

    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 6
        End Get
    End Property

    Public Sub Shrink(ByVal s As SizeF)
        ' Only shapes in ShapeContainer1 are scaled; labels and other controls keep their size.
        For Each sp As Shape In ShapeContainer1.Shapes
            sp.Scale(s)
        Next
    End Sub

    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        ' Width doubles with each zoom step: each half is 120 * 2^(zoom-1). Zoom 1 gives halves of
        ' 120 and a frame of 240; zoom 2 gives 240 and 480. The second half starts where the first
        ' ends.
        shpFrame.Width = CInt(2 ^ (DFXXZoom - 1) * 2 * 120)
        shpModule1.Width = CInt(2 ^ (DFXXZoom - 1) * 120)
        shpModule2.Width = CInt(2 ^ (DFXXZoom - 1) * 120)
        shpModule2.Left = shpModule1.Width

        ' Both labels span the two halves, leaving their current Left as an equal margin on each
        ' side.
        lblAdd.Width = (2 * shpModule1.Width - 2 * lblAdd.Left)
        lblName.Width = (2 * shpModule1.Width - 2 * lblName.Left)

        For Each cntr As Object In Controls
            If TypeOf cntr Is Label Then
                ' Only labels whose names start with "lblDesc" are shown; the address and name
                ' labels are left as they are.
                If LeftStr(CType(cntr, Label).Name, 7) = "lblDesc" Then CType(cntr, Label).Visible = True
            End If
        Next

        ' Output markers keep, within the right half, the same offset that shpIN1 has within the
        ' left half.
        shpOUT1.Left = shpModule1.Width + shpIN1.Left
        shpOUT2.Left = shpModule1.Width + shpIN1.Left
        shpOUT3.Left = shpModule1.Width + shpIN1.Left
        shpOUT4.Left = shpModule1.Width + shpIN1.Left

        Width = CInt(2 ^ (DFXXZoom - 1) * 2 * 120)
    End Sub

    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        ' Same layout as ShowLabels with a base half-width of 40 and the descriptions hidden; zoom
        ' 1 gives halves of 40 and a width of 80.
        shpFrame.Width = CInt(2 ^ (DFXXZoom - 1) * 2 * 40)
        shpModule1.Width = CInt(2 ^ (DFXXZoom - 1) * 40)
        shpModule2.Width = CInt(2 ^ (DFXXZoom - 1) * 40)
        shpModule2.Left = shpModule1.Width

        lblAdd.Width = (2 * shpModule1.Width - 2 * lblAdd.Left)
        lblName.Width = (2 * shpModule1.Width - 2 * lblName.Left)

        For Each cntr As Object In Controls
            If TypeOf cntr Is Label Then
                If LeftStr(CType(cntr, Label).Name, 7) = "lblDesc" Then CType(cntr, Label).Visible = False
            End If
        Next

        shpOUT1.Left = shpModule1.Width + shpIN1.Left
        shpOUT2.Left = shpModule1.Width + shpIN1.Left
        shpOUT3.Left = shpModule1.Width + shpIN1.Left
        shpOUT4.Left = shpModule1.Width + shpIN1.Left

        Width = CInt(2 ^ (DFXXZoom - 1) * 2 * 40)
    End Sub

    ''' <summary>
    ''' The meaning of s depends on t; a is not read. t = 0 colours the inputs, t = 1 the outputs,
    ''' and any other value changes nothing.
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        Select Case t
            Case 0
                ' Bits 0 to 3 map to inputs 1 to 4, red when set and lime when clear; bit 15 turns
                ' the address label lime. E.g. s = &H8005 makes IN1 and IN3 red, IN2 and IN4 lime,
                ' and the address lime.
                If (s And 1) <> 0 Then shpIN1.FillGradientColor = Color.Red Else shpIN1.FillGradientColor = Color.Lime
                If (s And 2) <> 0 Then shpIN2.FillGradientColor = Color.Red Else shpIN2.FillGradientColor = Color.Lime
                If (s And 4) <> 0 Then shpIN3.FillGradientColor = Color.Red Else shpIN3.FillGradientColor = Color.Lime
                If (s And 8) <> 0 Then shpIN4.FillGradientColor = Color.Red Else shpIN4.FillGradientColor = Color.Lime

                If (s And 32768) <> 0 Then lblAdd.BackColor = Color.Lime Else lblAdd.BackColor = Color.White

            Case 1
                If smnuPopupPos.Checked Then
                    ' In percentage mode the low byte feeds lblOut1: the lower six bits times 2
                    ' give the percent, bit 7 shows red, else bit 6 shows light sky blue, else
                    ' white. E.g. &H59 gives &H19 = 25, so 50%, coloured light sky blue.
                    Dim d As Integer = 2 * (s And &H3F)
                    lblOut1.Text = Format$(d) & "%"
                    If (s And &H80) <> 0 Then lblOut1.BackColor = Color.Red Else If (s And &H40) <> 0 Then lblOut1.BackColor = Color.LightSkyBlue Else lblOut1.BackColor = Color.White

                    ' s \ 256 moves the high byte down so the same decoding serves output 2, where
                    ' bits 15 and 14 pick the colour.
                    d = 2 * ((s \ 256) And &H3F)
                    lblOut2.Text = Format$(d) & "%"
                    If (s And &H8000S) <> 0 Then lblOut2.BackColor = Color.Red Else If (s And &H4000) <> 0 Then lblOut2.BackColor = Color.LightSkyBlue Else lblOut2.BackColor = Color.White

                Else
                    ' In shape mode bits 0 and 1 drive shapes 1 and 2, and bits 2 and 3 drive
                    ' shapes 3 and 4. The lower bit is tested first and wins when both are set;
                    ' when neither is set the first shape of the pair turns dim gray.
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

                    ' Bit 15 lights the address label only in shape mode; in percentage mode it is
                    ' the red flag of output 2.
                    If (s And &H8000S) <> 0 Then lblAdd.BackColor = Color.Lime Else lblAdd.BackColor = Color.White
                End If


        End Select
    End Sub

    ''' <summary>
    ''' d of 3 or more paints red, lower values green. t = 0 selects the left half and any other t
    ''' the right half; a is not read.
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

    End Sub

    Public Sub Delete()
        ' The control is only hidden, not removed from its parent.
        Me.Hide()
    End Sub
#End Region

    Private Const WriteIOCmd As Byte = &H10 'set output
    Private Const OUTPUT_POLL_BASE As Integer = 255 'poll index of the outputs
    Private Sub SetOut(ByVal dh As Byte, ByVal dl As Byte)
        ' The driver stays locked to this control's handle for the whole exchange and is released
        ' to IntPtr.Zero at the end, whatever the reply.
        DXPDriver.clsDriver.Locked = Me.Handle
        DXPDriver.clsDriver.Transmit(WriteIOCmd, DFXXAddress, dh, dl)

        ' A reply is handled only if data is already available right after Transmit. On Ack the
        ' poll address becomes 255 plus the address, e.g. 258 for address 3.
        If DXPDriver.clsDriver.DataAvailable Then
            DXPDriver.clsDriver.Process()
            If DXPDriver.clsDriver.Ack Then
                clsSupervisor.PollAddress = OUTPUT_POLL_BASE + DFXXAddress
            End If
        End If
        DXPDriver.clsDriver.Locked = IntPtr.Zero
    End Sub

#Region "lblDesc_DoubleClick()"
    Private Sub lblDesc_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAdd.DoubleClick, lblName.DoubleClick, lblDesc6.DoubleClick, lblDesc5.DoubleClick, lblDesc4.DoubleClick, lblDesc3.DoubleClick, lblDesc2.DoubleClick, lblDesc1.DoubleClick
        ' For each TextBox in the parent, an edit already in progress is first written back to its
        ' label unless that label is an address label. The box is then placed over the clicked
        ' label in parent coordinates (control position plus label position), and frmGroup records
        ' that label and this control's handle.
        For Each c As Object In Me.Parent.Controls
            If TypeOf c Is TextBox Then
                Dim t As TextBox = CType(c, TextBox)
                Dim l As Label = CType(sender, Label)

                If t.Visible Then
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
#End Region

    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpModule1.MouseDown, shpModule2.MouseDown, lblAdd.MouseDown
        Dim f As frmGroup = CType(Me.ParentForm, frmGroup)

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Ctrl is tested before Alt and Shift, so it wins when several modifiers are held.
            ' Shift starts editing only when the address label itself was clicked.
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                f.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                f.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                If sender Is lblAdd Then lblDesc_DoubleClick(sender, e)
            End If
        End If
    End Sub


#Region "MouseEnter()"
    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblName.MouseEnter, lblAdd.MouseEnter, lblDesc6.MouseEnter, lblDesc5.MouseEnter, lblDesc4.MouseEnter, lblDesc3.MouseEnter, lblDesc2.MouseEnter, lblDesc1.MouseEnter


        ' The tooltip owner is taken two form levels up, and the tooltip shows the label's own
        ' text.
        Dim f As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps), l As Label = CType(sender, Label)
        f.tltSupervisor.SetToolTip(l, l.Text)

    End Sub

    Private Sub shpOUT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpOUT1.MouseEnter, shpOUT2.MouseEnter, shpOUT3.MouseEnter, shpOUT4.MouseEnter
        Dim f As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps), s As RectangleShape = CType(sender, RectangleShape)
        ' Shows the shape's Tag to the right of the shape for 1000 ms.
        f.tltSupervisor.Show(CStr(s.Tag), Me, s.Left + s.Width, s.Top, 1000)
    End Sub

    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpIN2.MouseEnter, shpIN3.MouseEnter, shpIN4.MouseEnter
        Dim f As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps), s As OvalShape = CType(sender, OvalShape)
        f.tltSupervisor.Show(CStr(s.Tag), Me, s.Left + s.Width, s.Top, 1000)
    End Sub
#End Region


#Region "shpOUT_MouseDown"
    Private Sub shpOUT_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpOUT1.MouseDown, shpOUT2.MouseDown, shpOUT3.MouseDown, shpOUT4.MouseDown
        ' Output index 0 to 3 comes from the shape's AccessibleDescription minus 1.
        Dim i As Byte = CByte(Val(CType(sender, Shape).AccessibleDescription) - 1)

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Left click sets &H30 * 4^(i\2) plus bit i: i = 0 gives 49, i = 1 gives 50, i = 2
            ' gives 196 and i = 3 gives 200. Right click sends only the pair part, 48 for outputs
            ' 1 to 2 or 192 for outputs 3 to 4.
            SetOut(0, CByte(&H30 * 4 ^ (i \ 2) + 2 ^ i))
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            SetOut(0, CByte(&H30 * 4 ^ (i \ 2)))
        End If
    End Sub
#End Region


#Region "smnuPopup_Click"
    Private Sub smnuPopup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smnuPopupPos.Click
        ' Toggles between percentage mode (two labels, "MOT") and shape mode (four shapes, "POS").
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

        ' Redraws the new view from the stored output status of Map for this address, so it shows
        ' current values at once.
        UpdateStatus(Map(DFXXAddress).Out.Status, DFXXAddress, 1)
    End Sub
#End Region


#Region "lblOut_DoubleClick"
    Private Sub lblOut_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOut1.DoubleClick, lblOut2.DoubleClick
        Dim l As Label = CType(sender, Label)
        ' txtOut sits in this control, so the label's own position is used without any parent
        ' offset. The AccessibleDescription it carries later becomes the dh byte sent.
        txtOut.Top = l.Top
        txtOut.Left = l.Left
        txtOut.Size = l.Size
        txtOut.Text = l.Text
        txtOut.Font = l.Font
        txtOut.AccessibleDescription = l.AccessibleDescription
        txtOut.SelectAll()

        txtOut.Visible = True
        txtOut.Focus()
    End Sub

    Private Sub txtOut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOut.KeyPress
        'If the key pressed is not a Backspace, ESC and ENTER SET e.Handled to TRUE.
        If InputDigit(Asc(e.KeyChar)) Then
        Else
            If Asc(e.KeyChar) = 27 Then
                txtOut.Visible = False
            ElseIf Asc(e.KeyChar) = 13 Then
                ' Values above 100 are clamped, e.g. "150" becomes 100; text with no number gives
                ' 0. Only the low byte is sent as dl.
                If Int(Val(txtOut.Text)) > 100 Then txtOut.Text = CStr(100)
                Dim a As Byte = CByte(Val(txtOut.AccessibleDescription))
                SetOut(a, CByte(CInt(Val(txtOut.Text)) And &HFFS))
                txtOut.Visible = False
            End If
            e.Handled = True
        End If
    End Sub

    Private Sub txtOut_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOut.LostFocus
        ' Leaving the box discards the edit without sending anything.
        txtOut.Visible = False
    End Sub
#End Region

End Class
