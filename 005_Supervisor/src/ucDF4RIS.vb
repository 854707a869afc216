' Shows one addressed output module on a supervisor map, with a status shape, name, address and
' description labels, and a vertical bar scaled to an output percentage. The host form sets
' Address, Label and Description, and resizes the tile through ShowLabels or HideLabels. Polled
' data arrives through UpdateStatus and SetDiagnostic. Labels are edited in place by laying a text
' box over them. Confirming the output box sends the new value to the device through the shared
' driver in SetOut.
Option Strict On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.PowerPacks
Imports DXPDriver

Public Class ucDF4RIS

    ''' <summary>
    ''' Device address; it defaults to 1 until the Address setter runs.
    ''' </summary>
    Private DFXXAddress As Byte = 1

    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get

        Set(ByVal Value As Byte)
            DFXXAddress = Value
            lblAdd.Text = Format(DFXXAddress)
            ' The accessible description combines the module name looked up from ID with the
            ' address, for example "<name>-1".
            Me.AccessibleDescription = modCommon.GetModuleNameFromID(ID) & "-" & Format(DFXXAddress)
        End Set
    End Property

    ''' <summary>
    ''' Default indexer used to check whether a polled address belongs to this tile; it is True only
    ''' when a equals the stored address.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If a = DFXXAddress Then Return True
            Return False
        End Get
    End Property

    Public ReadOnly Property ID() As Byte
        Get
            Return 90
        End Get
    End Property

    Public Property Position() As Integer
        Get
            Return Left
        End Get
        Set(ByVal Value As Integer)
            Left = Value
        End Set
    End Property

    Public Property Label() As String
        Get
            Return lblName.Text
        End Get
        Set(ByVal Value As String)
            lblName.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Only index 1 is backed by a label, matching DescriptionNum. For any other index the getter
    ''' returns Nothing and the setter does nothing.
    ''' </summary>
    Public Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1
                    Return lblDesc1.Text
            End Select
            Return Nothing
        End Get
        Set(ByVal Value As String)
            Select Case i
                Case 1
                    lblDesc1.Text = Value
            End Select
        End Set
    End Property

    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 1
        End Get
    End Property

    ''' <summary>
    ''' Scales every shape in the container by s. The labels are not resized here.
    ''' </summary>
    Public Sub Shrink(ByVal s As SizeF)
        For Each o In ShapeContainer1.Shapes
            CType(o, Shape).Scale(s)
        Next
    End Sub

    ''' <summary>
    ''' The widths double with each zoom step: zoom 1 gives 120, zoom 2 gives 240. The output bar
    ''' and scale offsets are measured before resizing and then reapplied, so both keep their
    ''' position relative to the module shape.
    ''' </summary>
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        Dim ROut1 As Integer = shpOUT1.Left - shpModule.Left
        Dim RScale1 As Integer = shpScale1.Left - shpModule.Left

        shpModule.Width = CInt(2 ^ (DFXXZoom - 1) * 120)
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left

        For Each ctl In Me.Controls
            If TypeOf ctl Is Label Then
                If LeftStr(CType(ctl, Label).Name, 7) = "lblDesc" Then
                    CType(ctl, Label).Visible = True
                End If
            End If
        Next

        lblName.Width = shpModule.Width - 2 * lblName.Left

        lblOut1.Left = shpModule.Left + lblAdd.Left
        shpScale1.Left = shpModule.Left + RScale1
        shpOUT1.Left = shpModule.Left + ROut1

        shpFrame.Width = CInt(2 ^ (DFXXZoom - 1) * 120)
        Me.Width = CInt(2 ^ (DFXXZoom - 1) * 120)

    End Sub

    ''' <summary>
    ''' This is the compact counterpart of ShowLabels, at 40 per zoom unit (zoom 2 gives 80). It
    ''' hides the lblDesc labels instead of showing them.
    ''' </summary>
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        Dim ROut1 As Integer = shpOUT1.Left - shpModule.Left
        Dim RScale1 As Integer = shpScale1.Left - shpModule.Left

        shpModule.Width = CInt(2 ^ (DFXXZoom - 1) * 40)
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left

        For Each ctl In Me.Controls
            If TypeOf ctl Is Label Then
                If LeftStr(CType(ctl, Label).Name, 7) = "lblDesc" Then
                    CType(ctl, Label).Visible = False
                End If
            End If
        Next

        lblOut1.Left = shpModule.Left + lblAdd.Left
        shpScale1.Left = shpModule.Left + RScale1
        shpOUT1.Left = shpModule.Left + ROut1

        shpFrame.Width = CInt(2 ^ (DFXXZoom - 1) * 40)
        Me.Width = CInt(2 ^ (DFXXZoom - 1) * 40)
    End Sub

    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        ' Only the low 7 bits are kept, so the value ranges from 0 to 127. For example, s = 200
        ' gives 72.
        Dim Value As Integer = CInt(s) And 127
        lblOut1.Text = Format(Value) & "%"
        ' The label has already shown the raw value, for example "115%". Only the bar height is
        ' capped, so it never grows past the scale.
        If Value > 100 Then Value = 100
        shpOUT1.Height = (shpScale1.Height * Value) \ 100
    End Sub

    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        ' A diagnostic code of 3 or more paints the module red; lower codes paint it green.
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
        ' The driver is marked as held by this control for the duration of the exchange. It is
        ' released at the end whether or not a reply arrived.
        DXPDriver.clsDriver.Locked = Me.Handle
        clsDriver.Transmit(&B10000, DFXXAddress, dh, dl)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack() Then
                ' After an acknowledged write, the supervisor poll address is set to 255 plus this
                ' address, for example 256 for address 1.
                clsSupervisor.PollAddress = 255 + DFXXAddress
            End If
        End If
        clsDriver.Locked = Nothing
    End Sub

    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdd.DoubleClick, lblDesc1.DoubleClick, lblName.DoubleClick
        ' Each TextBox on the parent is moved over the clicked label. If one is already visible,
        ' its text is first written back to the previously edited label, unless that label's name
        ' starts with "lblAdd".
        For Each ctl In Me.Parent.Controls
            If TypeOf ctl Is TextBox Then
                Dim t As TextBox = CType(ctl, TextBox)
                Dim l As Label = CType(sender, Label)
                If t.Visible Then
                    If modCommon.LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
                        frmGroup.lblEdit.Text = t.Text
                    End If
                End If

                frmGroup.lblEdit = l
                ' frmGroup keeps the edited label and this control's handle so that the edit can
                ' be applied when it is confirmed.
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

    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd.MouseDown, shpModule.MouseDown
        Dim f As frmGroup = CType(Me.ParentForm, frmGroup)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Ctrl is checked before Alt and Shift, so Ctrl together with Alt copies the module
            ' rather than deleting it. Shift opens the editor only from the address label.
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

    Private Sub lblDesc_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAdd.MouseEnter, lblDesc1.MouseEnter, lblName.MouseEnter, lblOut1.MouseEnter
        ' The cast requires this control to sit in a form whose own parent form is an mdiMaps.
        Dim f As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        f.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub

    Private Sub shpOUT_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpScale1.MouseEnter, shpOUT1.MouseEnter
        Dim f As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        Dim shp As RectangleShape = CType(sender, RectangleShape)
        ' The shape's Tag text is shown just right of the shape for 1000 ms.
        f.tltSupervisor.Show(CStr(shp.Tag), Me, shp.Left + shp.Width, shp.Top, 1000)
    End Sub

    Private Sub lblOut1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpScale1.DoubleClick, shpOUT1.DoubleClick, lblOut1.DoubleClick
        Me.txtOut.Top = Me.lblOut1.Top
        Me.txtOut.Left = Me.lblOut1.Left
        Me.txtOut.Size = Me.lblOut1.Size
        Me.txtOut.Text = Me.lblOut1.Text
        Me.txtOut.Font = Me.lblOut1.Font
        Me.txtOut.SelectAll()
        Me.txtOut.Visible = True
        Me.txtOut.Focus()
    End Sub

    Private Sub txtOut_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOut.KeyPress
        ' Digit keys pass through to the box. Every other key is swallowed; only Escape (cancel)
        ' and Return (send) act on it.
        If modCommon.InputDigit(VB.Asc(e.KeyChar)) Then

        Else
            If VB.Asc(e.KeyChar) = Keys.Escape Then
                Me.txtOut.Visible = False
            ElseIf VB.Asc(e.KeyChar) = Keys.Return Then
                If VB.Int(VB.Val(txtOut.Text)) > 65535 Then txtOut.Text = CStr(65535)
                ' The value is split into high and low bytes, for example 1000 gives 3 and 232.
                ' Entries above 65535 are clamped first so the high byte fits in a Byte.
                SetOut(CByte(CInt(VB.Val(txtOut.Text)) \ 256), CByte(CInt(VB.Val(txtOut.Text)) And 255))
                Me.txtOut.Visible = False
            End If
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Leaving the box discards the entry without sending anything.
    ''' </summary>
    Private Sub txtOut_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOut.LostFocus
        Me.txtOut.Visible = False
    End Sub

End Class
