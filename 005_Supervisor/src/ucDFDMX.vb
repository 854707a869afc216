' Draws one module on a group map as a user control: an address, a name, two descriptions, two
' byte outputs and a vertical slider knob. UpdateStatus splits an incoming 16-bit status into two
' bytes for the output labels and moves the knob from the low byte. Typed entries and knob drags
' call SetOut, which sends the high byte from lblOut1 and the new low byte to the module at the
' stored address through clsDriver. The smnuPopupHex check is state shared by every display and
' parse path, so the output labels are converted whenever it toggles. Label renames are handed to
' a text box on the parent form and tracked through frmGroup.lblEdit and ChangeHandle, while Ctrl,
' Alt and Shift clicks forward copy, delete and rename requests to the parent frmGroup.
Imports DXPDriver

Public Class ucDFDMX

    '********************************************************************
    '****************************  ENUMARATORS  *************************
    '********************************************************************

    '********************************************************************
    '****************************  CONSTANTS  ***************************
    '********************************************************************

    '********************************************************************
    '****************************  VARIABLES  ***************************
    '********************************************************************

    Private DFXXAddress As Byte = 1
    ''' <summary>
    ''' True only between a MouseDown on the knob and the next MouseUp or MouseLeave, so MouseMove
    ''' ignores motion while no drag is in progress.
    ''' </summary>
    Private KnobActive As Boolean = False
    ''' <summary>
    ''' Mouse Y recorded at MouseDown; each MouseMove shifts the knob by the difference from this
    ''' value.
    ''' </summary>
    Private KnobYo As Integer

    '********************************************************************
    '****************************  STRUCTURES  **************************
    '********************************************************************

    '********************************************************************
    '*******************  PUBLIC PROPERTY DECLARATIONS  *****************
    '********************************************************************

    '==============
    Public Property Address() As Byte
        '==============
        Get
            Return DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            ' Keeps the shown address and the accessible name in step with the stored value, so
            ' callers should set the address through this property rather than the field.
            DFXXAddress = Value
            lblAdd.Text = Format$(DFXXAddress)
            Me.AccessibleDescription = GetModuleNameFromID(Me.ID) & "-" & Format$(DFXXAddress)
        End Set
    End Property

    '==============
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        '==============
        Get
            ' True only when the address matches and t is 1, so a call that leaves t at its
            ' default of 0 always returns False.
            If (a = DFXXAddress) Then
                If t = 1 Then Return True
            End If
            Return False
        End Get
    End Property

    '==============
    Public ReadOnly Property ID() As Byte
        '==============
        Get
            ' Fixed identifier that the Address setter passes to GetModuleNameFromID when building
            ' the accessible name.
            Return 147
        End Get
    End Property

    '==============
    Public Property Position() As Integer
        '==============
        Get
            Return Me.Left
        End Get
        Set(ByVal Value As Integer)
            Me.Left = Value
        End Set
    End Property
    '==============
    Public Property Label() As String
        '==============
        Get
            Return lblName.Text
        End Get
        Set(ByVal s As String)
            lblName.Text = s
        End Set
    End Property

    '==============
    Public Property Description(ByVal i As Integer) As String
        '==============
        Get
            ' Any index other than 1 or 2 falls through the Select and returns Nothing.
            Select Case i
                Case 1
                    Return lblDesc1.Text
                Case 2
                    Return lblDesc2.Text
            End Select
        End Get
        Set(ByVal s As String)
            Select Case i
                Case 1
                    lblDesc1.Text = s
                Case 2
                    lblDesc2.Text = s
            End Select
        End Set
    End Property


    '==============
    Public ReadOnly Property DescriptionNum() As Integer
        '==============
        Get
            ' Count of description slots served by Description, so valid indexes run from 1 to
            ' this value.
            Return 2
        End Get
    End Property


    '********************************************************************

    '********************************************************************
    '*****************  PUBLIC METHOD DECLARATIONS  *********************
    '********************************************************************

    '==============
    Public Sub Shrink(ByVal s As SizeF)
        '==============
        For Each shp As Microsoft.VisualBasic.PowerPacks.Shape In Me.ShapeContainer1.Shapes()
            ' Scales every PowerPacks shape in the container by the same factor; labels and the
            ' text box are not touched here.
            shp.Scale(s)
        Next
    End Sub

    '==============
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        '==============
        shpModule.Width = (2 ^ (DFXXZoom - 1)) * 120
        ' Width doubles with each zoom step: zoom 1 gives 120, zoom 2 gives 240, zoom 3 gives 480.
        ' Label widths subtract the left offset twice to leave equal margins on both sides.
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left
        Me.Width = (2 ^ (DFXXZoom - 1)) * 120
    End Sub

    '==============
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        '==============
        shpModule.Width = (2 ^ (DFXXZoom - 1)) * 40
        ' The collapsed width is one third of the ShowLabels width, for example 80 at zoom 2
        ' instead of 240.
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left
        Me.Width = (2 ^ (DFXXZoom - 1)) * 40
    End Sub


    '==============
    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        '==============
        'Update Out label 1
        If smnuPopupHex.Checked Then
            ' The high byte goes to lblOut1 and the low byte to lblOut2, for example s = &H1234
            ' shows "12" and "34" in hex mode or 18 and 52 in decimal mode.
            lblOut1.Text = Hex$((s \ &H100) And &HFF)
            lblOut2.Text = Hex$(s And &HFF)
        Else
            lblOut1.Text = ((s \ &H100) And &HFF)
            lblOut2.Text = (s And &HFF)
        End If


        'Position the value indicator knob
        shpKnob1.Top = (255 - (s And 255)) * shpCursor1.Height \ 255 + (shpCursor1.Top - shpKnob1.Height \ 2)
    End Sub
    '==============
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        '==============
        If d >= 3 Then
            ' Any diagnostic code of 3 or more turns the module red; 0, 1 and 2 keep it green.
            shpModule.BackColor = Color.Red
        Else
            shpModule.BackColor = Color.Green
        End If
       
    End Sub


    '==============
    Public Sub Delete()
        '==============
        Me.Hide()
    End Sub

    '********************************************************************

    '********************************************************************
    '*****************  PRIVATE METHOD DECLARATIONS  *********************
    '********************************************************************

    '==============
    Private Sub SetOut(ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte)
        '==============
        Dim lh As IntPtr
        ' Marks the driver as held by this control for the whole exchange; the knob drag checks
        ' this before sending.
        clsDriver.Locked = Me.Handle
        ' Sends the SetDFDMX command with the module address followed by the high and low data
        ' bytes.
        clsDriver.Transmit(DXPDriver.Commands.SetDFDMX, a, dh, dl)
        If (clsDriver.DataAvailable) Then
            clsDriver.Process()
            ' The reply is read only if data is already available; with no reply or no Ack,
            ' PollAddress stays unchanged.
            If clsDriver.Ack Then
                ' The poll address is offset by 255 from the module address, for example address 3
                ' gives 258.
                clsSupervisor.PollAddress = 255 + a
            End If
        End If
        ' lh is never assigned, so this puts Locked back to the default IntPtr value that
        ' shpKnob1_MouseMove compares against.
        clsDriver.Locked = lh

    End Sub
    '==============
    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdd.DoubleClick, lblDesc1.DoubleClick, lblDesc2.DoubleClick, lblName.DoubleClick
        '==============
        For Each ctl In Me.Parent.Controls
            ' Uses every TextBox found on the parent as the shared editor for the label that was
            ' double-clicked.
            If TypeOf ctl Is TextBox Then
                Dim t As TextBox = CType(ctl, TextBox)
                Dim lblTemp As Label = CType(sender, Label)

                ' A visible editor means an earlier edit is still open, so its text is first
                ' written back to the label being edited, except when that label's name begins
                ' with "lblAdd".
                If t.Visible Then
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
                        frmGroup.lblEdit.Text = t.Text
                    End If
                End If

                ' Records which label and which module own the edit, so the parent form knows
                ' where to store the result.
                frmGroup.lblEdit = lblTemp
                frmGroup.ChangeHandle = Me.Handle

                ' The editor lives on the parent, so the label offsets are added to this control's
                ' own position to lay it exactly over the label.
                t.Top = Me.Top + lblTemp.Top
                t.Left = Me.Left + lblTemp.Left
                t.Size = lblTemp.Size
                t.Text = lblTemp.Text
                t.Font = lblTemp.Font
                t.SelectAll()
                t.Visible = True
                t.Focus()
            End If
        Next ctl
    End Sub


    '==============
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd.MouseDown, shpModule.MouseDown
        '==============
        'Execute if ctrl or alt key is pressed
        Dim f As frmGroup = Me.ParentForm

        ' Ctrl is tested first, then Alt, then Shift, so Ctrl+Alt copies and does not delete.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                'Copy Module
                f.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                'Delete the associated module
                f.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                'Rename
                If sender Is lblAdd Then
                    ' Shift-click renames only when it lands on the address label; on shpModule it
                    ' does nothing.
                    lblDesc_DoubleClick(sender, e)
                End If
            End If
        End If

    End Sub

    '==============
    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdd.MouseEnter, lblDesc1.MouseEnter, lblDesc2.MouseEnter, lblName.MouseEnter
        '==============
        Dim f As mdiMaps = Me.ParentForm.ParentForm
        ' Me.ParentForm.ParentForm must be an mdiMaps form or this cast fails at run time.
        f.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub

    '==============
    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpKnob1.MouseEnter
        '==============
        Dim f As mdiMaps = Me.ParentForm.ParentForm
        Dim s As Microsoft.VisualBasic.PowerPacks.OvalShape = CType(sender, Microsoft.VisualBasic.PowerPacks.OvalShape)
        ' Shows the knob's Tag just to its right for 1000 milliseconds.
        f.tltSupervisor.Show(s.Tag, Me, s.Left + s.Width, s.Top, 1000)
    End Sub


    '==============
    Private Sub lblOut_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOut1.DoubleClick, lblOut2.DoubleClick
        ' Txtout Change
        '==============
        Dim lblTemp As New Label
        lblTemp = CType(sender, Label)

        txtOut.Top = lblTemp.Top
        txtOut.Left = lblTemp.Left
        txtOut.Size = lblTemp.Size
        txtOut.Text = lblTemp.Text
        txtOut.Font = lblTemp.Font
        ' Copies the label's AccessibleDescription onto txtOut, so on Enter the key handler knows
        ' which output ("1" or "2") is being edited.
        txtOut.AccessibleDescription = lblTemp.AccessibleDescription
        txtOut.SelectAll()
        txtOut.Visible = True
        txtOut.Focus()

    End Sub

    '==============
    Private Sub txtOut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOut.KeyPress
        '==============
        Dim Val1 As Integer
        ' A key accepted by the digit filter leaves the handler before e.Handled is set, so the
        ' text box inserts it; keys that are not digits are swallowed at the end unless they are
        ' Esc or Enter.
        If smnuPopupHex.Checked Then
            If InputHexDigit(Asc(e.KeyChar)) Then
                Exit Sub
            End If
        Else
            If InputDigit(Asc(e.KeyChar)) Then
                Exit Sub
            End If
        End If

        If Asc(e.KeyChar) = 27 Then
            ' Escape Pressed
            txtOut.Visible = False
        ElseIf Asc(e.KeyChar) = 13 Then
            ' Enter Pressed
            If smnuPopupHex.Checked Then
                ' Entries above 255 are clamped, for example "1FF" becomes "FF" and decimal 300
                ' becomes 255, so the value always fits the byte passed to SetOut.
                If Int(Val("&H" & txtOut.Text)) > &HFF Then
                    txtOut.Text = "FF"
                End If

                Val1 = Val("&H" & txtOut.Text)

            Else
                If Int(Val(txtOut.Text)) > &HFF Then
                    txtOut.Text = &HFF
                End If

                Val1 = Val(txtOut.Text)
            End If

            ' Output 1 only updates its label and sends nothing. The high byte reaches the module
            ' on the next change to output 2 or the knob.
            Select Case Val(txtOut.AccessibleDescription)
                Case 1
                    ' Out1 Text Changed
                    If smnuPopupHex.Checked Then
                        lblOut1.Text = Hex$(Int(Val1))
                    Else
                        lblOut1.Text = Int(Val1)
                      
                    End If


                Case 2
                    ' Out2 Text Changed
                    If smnuPopupHex.Checked Then
                        lblOut2.Text = Hex$(Int(Val1))

                        ' The knob maps 255 to the top of shpCursor1 and 0 to its bottom, with its
                        ' centre on the cursor line; for example with a cursor 100 high, 128
                        ' places it at (127 * 100 \ 255) = 49 below the top limit.
                        shpKnob1.Top = (255 - Val1) * shpCursor1.Height \ 255 + (shpCursor1.Top - shpKnob1.Height \ 2)


                        ' The high byte is read back from lblOut1, so that label must hold a value
                        ' in the current display mode.
                        SetOut(DFXXAddress, CByte("&H" & lblOut1.Text), Val1)
                    Else
                        lblOut2.Text = Int(Val1)

                        shpKnob1.Top = (255 - Val1) * shpCursor1.Height \ 255 + (shpCursor1.Top - shpKnob1.Height \ 2)


                        SetOut(DFXXAddress, CByte(lblOut1.Text), Val1)
                    End If
            End Select
            txtOut.Visible = False
        End If

        e.Handled = True
    End Sub

    '==============
    Private Sub txtOut_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOut.LostFocus
        '==============
        txtOut.Visible = False

    End Sub

    '==============
    Private Sub shpKnob1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpKnob1.MouseDown
        '==============
        KnobActive = True
        ' Starts a drag that later knob mouse events act on.
        KnobYo = e.Y
    End Sub

    '==============
    Private Sub shpKnob1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpKnob1.MouseMove
        '==============
        Dim Val2 As Integer
        Dim lh As IntPtr

        If KnobActive Then
            shpKnob1.Top += e.Y - KnobYo

            ' Both clamps keep the knob centre inside the cursor's height, which keeps the derived
            ' value within 0 to 255.
            If shpKnob1.Top < (shpCursor1.Top - shpKnob1.Height \ 2) Then
                shpKnob1.Top = shpCursor1.Top - shpKnob1.Height \ 2
            End If

            If shpKnob1.Top > (shpCursor1.Top + shpCursor1.Height - shpKnob1.Height \ 2) Then
                shpKnob1.Top = shpCursor1.Top + shpCursor1.Height - shpKnob1.Height \ 2
            End If

            ' Inverse of the knob placement: the top limit gives 255 and the bottom limit gives
            ' 255 - 255 = 0; with a height of 100 and an offset of 50, 255 - 12750 \ 100 = 128.
            Val2 = 255 - (255 * (shpKnob1.Top - (shpCursor1.Top - shpKnob1.Height \ 2)) \ shpCursor1.Height)
            If smnuPopupHex.Checked Then
                lblOut2.Text = Hex$(Val2)
            Else
                lblOut2.Text = Val2
            End If

            ' Sends during the drag only while no exchange holds the driver; otherwise the label
            ' updates and the send waits for MouseUp or MouseLeave.
            If clsDriver.Locked = lh Then
                If smnuPopupHex.Checked Then
                    SetOut(DFXXAddress, CByte("&H" & lblOut1.Text), Val2)
                Else
                    SetOut(DFXXAddress, CByte(lblOut1.Text), Val2)
                End If
            End If
        End If
    End Sub

    '==============
    Private Sub shpKnob1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpKnob1.MouseUp
        '==============
        Dim Val2 As Integer

        ' The release always sends the final position, even if sends during the drag were skipped,
        ' and then ends the drag.
        Val2 = 255 - (255 * (shpKnob1.Top - (shpCursor1.Top - shpKnob1.Height \ 2)) \ shpCursor1.Height)
        If smnuPopupHex.Checked Then
            lblOut2.Text = Hex$(Val2)
            SetOut(DFXXAddress, CByte("&H" & lblOut1.Text), Val2)
        Else
            lblOut2.Text = Val2
            SetOut(DFXXAddress, CByte(lblOut1.Text), Val2)
        End If

        KnobActive = False
    End Sub
    '==============
    Private Sub shpKnob1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpKnob1.MouseLeave
        '==============
        Dim Val2 As Integer

        ' Leaving the knob sends its position and ends the drag, so a later move over the knob
        ' does not drag it without a new MouseDown.
        Val2 = 255 - (255 * (shpKnob1.Top - (shpCursor1.Top - shpKnob1.Height \ 2)) \ shpCursor1.Height)
        If smnuPopupHex.Checked Then
            lblOut2.Text = Hex$(Val2)
            SetOut(DFXXAddress, CByte("&H" & lblOut1.Text), Val2)
        Else
            lblOut2.Text = Val2
            SetOut(DFXXAddress, CByte(lblOut1.Text), Val2)
        End If

        KnobActive = False
    End Sub
    '==============
    Private Sub smnuPopupHex_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles smnuPopupHex.Click
        '==============
        'Switch between Hex and Decimal
        If smnuPopupHex.Checked = True Then

            ' Only labels whose AccessibleDescription is "1" or "2" are converted; every other
            ' label keeps its text.
            smnuPopupHex.Checked = False
            For Each obj In Me.Controls
                If TypeOf obj Is Label Then
                    If (CType(obj, Label).AccessibleDescription = "1" Or CType(obj, Label).AccessibleDescription = "2") Then
                        ' Reads the current text as hex and writes it as decimal, for example "FF"
                        ' becomes "255".
                        CType(obj, Label).Text = CStr(CInt(Val("&H" & CType(obj, Label).Text)))
                    End If
                End If
            Next obj
            lblDecHex.Text = "DEC"

        Else
            smnuPopupHex.Checked = True
            For Each obj In Me.Controls
                If TypeOf obj Is Label Then
                    If (CType(obj, Label).AccessibleDescription = "1" Or CType(obj, Label).AccessibleDescription = "2") Then
                        ' Hex$ converts the decimal text to a number before formatting, for
                        ' example "255" becomes "FF".
                        CType(obj, Label).Text = CStr(Hex$(CType(obj, Label).Text))
                    End If
                End If
            Next obj
            lblDecHex.Text = "HEX"

        End If
    End Sub

End Class
