' A user control that draws one DF2R module on a supervisor map. It shows the module's address,
' name and two descriptions, and recolours two output shapes and the module body from polled
' status and diagnostic values. Clicking an output shape sends a set-output command through
' clsDriver. Double-clicks and Shift-clicks move a TextBox from the parent over a label for
' in-place editing, recorded in frmGroup.lblEdit and ChangeHandle. Ctrl- and Alt-clicks ask the
' parent frmGroup to copy or delete the module.
Imports VB = Microsoft.VisualBasic
Imports DXPDriver

Public Class ucDF2R

#Region "Members"
    ' DF2R MODULE
    ' Internal variables
    Dim DFXXAddress As Byte = 1
#End Region

#Region "Properties"
    Public Property Address() As Byte
        Get
            Address = DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            DFXXAddress = Value
            lblAdd.Text = Format(DFXXAddress)
            ' The description joins the name looked up for ID 34 with the address, so address 5
            ' gives that name followed by "-5".
            Me.AccessibleDescription = GetModuleNameFromID(Me.ID) & "-" & Format(DFXXAddress)
        End Set
    End Property

    ''' <summary>
    ''' Returns True only when the address matches and t is 1; any other t, including the default 0,
    ''' yields False even for a matching address.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If a = DFXXAddress Then ' valid address
                If t = 1 Then ' if polling
                    Return (True)
                End If
            End If
            Return (False)
        End Get
    End Property

    Public ReadOnly Property ID() As Byte
        Get
            ID = 34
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
        Set(ByVal value As String)
            lblName.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Only indexes 1 and 2 map to labels, matching DescriptionNum; any other index reads as
    ''' Nothing and is ignored when set.
    ''' </summary>
    Public Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1 : Return (lblDesc1.Text)
                Case 2 : Return (lblDesc2.Text)
            End Select
            Return (Nothing)
        End Get
        Set(ByVal value As String)
            Select Case i
                Case 1 : lblDesc1.Text = value
                Case 2 : lblDesc2.Text = value
            End Select
        End Set
    End Property

    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return (2)
        End Get
    End Property
#End Region

#Region "Methods"
    Public Sub Shrink(ByVal s As SizeF)
        For Each ctl As Microsoft.VisualBasic.PowerPacks.Shape In ShapeContainer1.Shapes
            ctl.Scale(s)
        Next
    End Sub

    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        ' Width doubles per zoom step: zoom 1 gives 120, zoom 2 gives 240, zoom 3 gives 480; each
        ' label keeps an equal margin by taking the width minus twice its left offset.
        shpModule.Width = ((2 ^ (DFXXZoom - 1)) * 120)
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left
        Me.Width = ((2 ^ (DFXXZoom - 1)) * 120)
    End Sub

    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        ' Same scheme as ShowLabels with a base of 40, so zoom 2 gives 80.
        shpModule.Width = ((2 ^ (DFXXZoom - 1)) * 40)
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left
        Me.Width = ((2 ^ (DFXXZoom - 1)) * 40)
    End Sub

    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        ' DF2R MODULE
        ' Polling Status Update
        ' s = status word

        ' OUT1
        If (s And 1) <> 0 Then
            shpOUT1.FillGradientColor = Color.Red
        Else
            shpOUT1.FillGradientColor = Color.Lime
        End If
        ' OUT2
        If (s And 2) <> 0 Then
            shpOUT2.FillGradientColor = Color.Red
        Else
            shpOUT2.FillGradientColor = Color.Lime
        End If
        ' MULTI-ADDRESS
        If (s And 32768) <> 0 Then
            lblAdd.BackColor = Color.Lime
        Else
            lblAdd.BackColor = Color.White
        End If
    End Sub

    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        ' Diagnostic codes 3 and above paint the body red; 0 to 2 paint it green.
        If d >= 3 Then
            shpModule.BackColor = Color.Red
        Else
            shpModule.BackColor = Color.Green
        End If
    End Sub

    Public Sub Delete()
        Me.Hide()
    End Sub

    Private Const CMD_SET_OUTPUT As Byte = &H10 'set output
    Private Sub SetOut(ByVal dh As Byte, ByVal dl As Byte)
        ' The driver is locked to this control's handle while the command is sent and any answer
        ' is processed.
        clsDriver.Locked = Me.Handle
        clsDriver.Transmit(CMD_SET_OUTPUT, DFXXAddress, dh, dl)
        Dim OldHandle As IntPtr
        ' wait until answer arrives
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack Then
                ' set polling highest priorirty
                clsSupervisor.PollAddress = 255 + DFXXAddress
            End If
        End If
        ' OldHandle is never assigned, so this always resets Locked to IntPtr.Zero, whether or
        ' not an answer was processed.
        clsDriver.Locked = OldHandle
    End Sub
#End Region

#Region "Events"
    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdd.DoubleClick, lblDesc1.DoubleClick, lblDesc2.DoubleClick, lblName.DoubleClick
        Dim o As Object, l As System.Windows.Forms.Label, t As TextBox
        ' Every TextBox on the parent is moved over the clicked label. If it is still visible from
        ' an earlier edit, its text is first written back to the previous label, unless that
        ' label's name starts with "lblAdd".
        For Each o In Me.Parent.Controls
            If TypeOf o Is TextBox Then
                t = DirectCast(o, TextBox)
                l = DirectCast(sender, System.Windows.Forms.Label)
                If t.Visible Then
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
                        frmGroup.lblEdit.Text = t.Text
                    End If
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

    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd.MouseDown, shpModule.MouseDown
        With CType(Me.ParentForm, frmGroup)
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Ctrl is tested before Alt and Shift, so Ctrl+Alt copies rather than deletes;
                ' Shift opens the editor only from the address label, not from the body shape.
                If (Control.ModifierKeys And Keys.Control) = Keys.Control Then ' shift to deny click thru
                    .CopyModule(Me.Handle)
                ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                    .DeleteModule(Me.Handle)
                ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                    If sender Is lblAdd Then lblDesc_DoubleClick(sender, e) ' event arguments mouse values are incorrect
                End If
            End If
        End With
    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdd.MouseEnter, lblDesc1.MouseEnter, lblDesc2.MouseEnter, lblName.MouseEnter
        With CType(Me.ParentForm.ParentForm, mdiMaps) ' link to parent form
            ' The tooltip repeats the label's full text, which is useful when narrow widths clip
            ' it.
            .tltSupervisor.SetToolTip(DirectCast(sender, System.Windows.Forms.Label), DirectCast(sender, System.Windows.Forms.Label).Text)
        End With
    End Sub

    Private Sub shpOUT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpOUT1.MouseEnter, shpOUT2.MouseEnter
        With CType(Me.ParentForm.ParentForm, mdiMaps) ' link to parent form
            Dim s As Microsoft.VisualBasic.PowerPacks.RectangleShape = DirectCast(sender, Microsoft.VisualBasic.PowerPacks.RectangleShape)
            ' The shape's Tag is shown just right of the shape for 1000 milliseconds.
            .tltSupervisor.Show(CStr(s.Tag), Me, s.Left + s.Width, s.Top, 1000)
        End With
    End Sub

    Private Sub shpOUT_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpOUT1.MouseDown, shpOUT2.MouseDown
        ' DF2R MODULE
        ' SHAPE IMAGE MOUSE DOWN EVENT
        Dim s As Byte
        ' The shape's AccessibleDescription is read as a number and reduced by one to give the bit
        ' index s, so a description of 2 gives s = 1.
        s = CByte(VB.Val(CType(sender, Microsoft.VisualBasic.PowerPacks.Shape).AccessibleDescription) - 1)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' A left click sets bits s+4 and s in the low byte, so s = 1 sends 32 + 2 = 34. A
            ' right click sets only bit s+4, sending 32. The high byte is always 0.
            SetOut(0, CByte(16 * 2 ^ s + 2 ^ s))
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            SetOut(0, CByte(16 * 2 ^ s))
        End If
    End Sub
#End Region

End Class
