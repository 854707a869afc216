' Draws one device module as a user control, with four input lamps, four output lamps, two module
' panels, an address label and eight description labels. The host sets the address, name and
' descriptions, and calls ShowLabels or HideLabels to lay the drawing out for a zoom level.
' Incoming status words and diagnostic bytes recolour the lamps and panels through UpdateStatus
' and SetDiagnostic. Clicking an output lamp sends a command through clsDriver while this control
' holds the driver lock. Double-clicking a label moves the parent's text box over it for in-place
' editing.
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports DXPDriver
Imports Microsoft.VisualBasic.PowerPacks

Public Class ucDF4IL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Module address on the bus. It starts at 1, and it is the only value ValidAddress and SetOut
    ''' use to match or target this module.
    ''' </summary>
    Private DFXXAddress As Byte = 1

    Public Property Address() As Byte
        Get
            Address = DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            DFXXAddress = Value
            lblAdd.Text = Format(DFXXAddress, "")
            ' Combines the module name looked up from ID with the address, so each instance gets
            ' its own accessible description.
            Me.AccessibleDescription = GetModuleNameFromID(Me.ID) & "-" & Format(DFXXAddress, "")
        End Set
    End Property


    ''' <summary>
    ''' Accepts a status source only when the address matches and t selects one of the two
    ''' sub-units, 0 or 1, that UpdateStatus and SetDiagnostic handle.
    ''' </summary>
    Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If a = DFXXAddress Then
                If t = 0 Or t = 1 Then Return True
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Fixed type code for this module kind. The Address setter passes it to GetModuleNameFromID.
    ''' </summary>
    Public ReadOnly Property ID() As Byte
        Get
            ID = 117
        End Get
    End Property

    Public Property Position() As Integer
        Get
            Position = Left
        End Get
        Set(ByVal Value As Integer)
            Left = Value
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
    ''' Indexes 1 to 8 map to the eight description labels. For any other index the getter returns
    ''' Nothing and the setter changes nothing.
    ''' </summary>
    Public Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1 : Description = lblDesc1.Text
                Case 2 : Description = lblDesc2.Text
                Case 3 : Description = lblDesc3.Text
                Case 4 : Description = lblDesc4.Text
                Case 5 : Description = lblDesc5.Text
                Case 6 : Description = lblDesc6.Text
                Case 7 : Description = lblDesc7.Text
                Case 8 : Description = lblDesc8.Text
            End Select
        End Get
        Set(ByVal Value As String)
            Select Case i
                Case 1 : lblDesc1.Text = Value
                Case 2 : lblDesc2.Text = Value
                Case 3 : lblDesc3.Text = Value
                Case 4 : lblDesc4.Text = Value
                Case 5 : lblDesc5.Text = Value
                Case 6 : lblDesc6.Text = Value
                Case 7 : lblDesc7.Text = Value
                Case 8 : lblDesc8.Text = Value
            End Select
        End Set
    End Property

    Public ReadOnly Property DescriptionNum() As Integer
        Get
            DescriptionNum = 8
        End Get
    End Property

    ''' <summary>
    ''' Scales only the shapes in ShapeContainer1, so labels keep their size and position.
    ''' </summary>
    Public Sub Shrink(ByVal s As System.Drawing.SizeF)
        For Each s1 As Shape In ShapeContainer1.Shapes
            s1.Scale(s)
        Next
    End Sub

    ''' <summary>
    ''' Width scales by 2^(zoom-1). At zoom 1 the frame is 240 and each module half is 120, and at
    ''' zoom 2 they are 480 and 240.
    ''' </summary>
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        shpFrame.Width = (2 ^ (DFXXZoom - 1)) * 240
        shpModule1.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule2.Width = (2 ^ (DFXXZoom - 1)) * 120
        ' Module 2 starts where module 1 ends, so the two halves tile the frame.
        shpModule2.Left = shpModule1.Width
        ' Labels span both halves with equal margins. With modules of 120 and a Left of 4, the
        ' width is 240-8=232.
        lblAdd.Width = 2 * shpModule1.Width - 2 * lblAdd.Left
        lblName.Width = 2 * shpModule1.Width - 2 * lblName.Left
        ' Only the description labels, picked out by name prefix, change visibility. The address
        ' and name labels stay visible.
        For Each ct As Object In Controls
            If TypeOf ct Is Label Then
                If LeftStr(CType(ct, Label).Name, 7) = "lblDesc" Then CType(ct, Label).Visible = True
            End If
        Next
        ' Outputs sit in module 2 at the same offset from its left edge as the inputs have in
        ' module 1.
        shpOUT1.Left = shpModule1.Width + shpIN1.Left
        shpOUT2.Left = shpModule1.Width + shpIN1.Left
        shpOUT3.Left = shpModule1.Width + shpIN1.Left
        shpOUT4.Left = shpModule1.Width + shpIN1.Left
        Width = (2 ^ (DFXXZoom - 1)) * 240
    End Sub

    ''' <summary>
    ''' Compact layout at a third of the full width: at zoom 1 the frame is 80 and each half is 40.
    ''' </summary>
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        shpFrame.Width = (2 ^ (DFXXZoom - 1)) * 80
        shpModule1.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule2.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule2.Left = shpModule1.Width
        lblAdd.Width = 2 * shpModule1.Width - 2 * lblAdd.Left
        lblName.Width = 2 * shpModule1.Width - 2 * lblName.Left
        For Each ct As Object In Controls
            If TypeOf ct Is Label Then
                If LeftStr(CType(ct, Label).Name, 7) = "lblDesc" Then CType(ct, Label).Visible = False
            End If
        Next
        shpOUT1.Left = shpModule1.Width + shpIN1.Left
        shpOUT2.Left = shpModule1.Width + shpIN1.Left
        shpOUT3.Left = shpModule1.Width + shpIN1.Left
        shpOUT4.Left = shpModule1.Width + shpIN1.Left
        Width = (2 ^ (DFXXZoom - 1)) * 80
    End Sub

    ''' <summary>
    ''' The low four bits of s drive lamps 1 to 4, red when set and lime when clear. t=0 updates the
    ''' inputs, t=1 the outputs, and any other t leaves the lamps alone. For example, s=&amp;H8005
    ''' turns lamps 1 and 3 red and lamps 2 and 4 lime.
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        Select Case t
            Case 0
                If (s And 1) <> 0 Then shpIN1.FillGradientColor = Color.Red Else shpIN1.FillGradientColor = Color.Lime
                If (s And 2) <> 0 Then shpIN2.FillGradientColor = Color.Red Else shpIN2.FillGradientColor = Color.Lime
                If (s And 4) <> 0 Then shpIN3.FillGradientColor = Color.Red Else shpIN3.FillGradientColor = Color.Lime
                If (s And 8) <> 0 Then shpIN4.FillGradientColor = Color.Red Else shpIN4.FillGradientColor = Color.Lime
            Case 1
                If (s And 1) <> 0 Then shpOUT1.FillGradientColor = Color.Red Else shpOUT1.FillGradientColor = Color.Lime
                If (s And 2) <> 0 Then shpOUT2.FillGradientColor = Color.Red Else shpOUT2.FillGradientColor = Color.Lime
                If (s And 4) <> 0 Then shpOUT3.FillGradientColor = Color.Red Else shpOUT3.FillGradientColor = Color.Lime
                If (s And 8) <> 0 Then shpOUT4.FillGradientColor = Color.Red Else shpOUT4.FillGradientColor = Color.Lime
        End Select
        ' Bit 15 lights the address label whatever t is.
        If (s And 32768) <> 0 Then lblAdd.BackColor = Color.Lime Else lblAdd.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' A diagnostic of 3 or more shows red, anything lower shows green. t=0 targets module 1, and
    ''' every other t targets module 2.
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


    ''' <summary>
    ''' Only hides the control. It stays in the parent's Controls collection.
    ''' </summary>
    Public Sub Delete()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Holds the driver lock with this handle for the whole send and reply exchange, then clears
    ''' it.
    ''' </summary>
    Private Sub SetOut(ByVal dh As Byte, ByVal dl As Byte)
        clsDriver.Locked = Me.Handle
        clsDriver.Transmit(&H10, DFXXAddress, dh, dl)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack Then
                ' On acknowledgement the poll address becomes 255 plus the address, for example
                ' 258 for address 3.
                clsSupervisor.PollAddress = 255 + DFXXAddress
            End If
        End If
        clsDriver.Locked = Nothing
    End Sub

    ''' <summary>
    ''' Overlays every text box found in the parent on the clicked label, using parent coordinates,
    ''' and copies the label's size, text and font into it. frmGroup records which label and control
    ''' own the edit.
    ''' </summary>
    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdd.DoubleClick, lblDesc1.DoubleClick, lblDesc2.DoubleClick, _
    lblDesc3.DoubleClick, lblDesc4.DoubleClick, lblDesc5.DoubleClick, lblDesc6.DoubleClick, lblDesc7.DoubleClick, lblDesc8.DoubleClick, lblName.DoubleClick
        For Each ct As Control In Parent.Controls
            If TypeOf ct Is TextBox Then
                Dim tb As TextBox = CType(ct, TextBox)
                Dim l As Label = CType(sender, Label)
                If tb.Visible Then
                    ' Before switching targets, a visible box writes its pending text back to the
                    ' label edited before, unless that label is the address label.
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then frmGroup.lblEdit.Text = tb.Text
                End If
                frmGroup.lblEdit = l
                frmGroup.ChangeHandle = Me.Handle
                tb.Top = Me.Top + l.Top
                tb.Left = Me.Left + l.Left
                tb.Size = l.Size
                tb.Text = l.Text
                tb.Font = l.Font
                tb.SelectAll()
                tb.Visible = True
                tb.Focus()
            End If
        Next
    End Sub

    ''' <summary>
    ''' The checks run in order, so Ctrl wins over Alt and Alt wins over Shift when several modifier
    ''' keys are held.
    ''' </summary>
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd.MouseDown, shpModule1.MouseDown, shpModule2.MouseDown
        Dim f As frmGroup = CType(Me.ParentForm, frmGroup)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                f.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                f.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                ' Restricted to the address label because the double-click handler casts its
                ' sender to Label, and a shape sender would fail that cast.
                If sender Is lblAdd Then lblDesc_DoubleClick(sender, e)
            End If
        End If
    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdd.MouseEnter, lblDesc1.MouseEnter, lblDesc2.MouseEnter, _
    lblDesc3.MouseEnter, lblDesc4.MouseEnter, lblDesc5.MouseEnter, lblDesc6.MouseEnter, lblDesc7.MouseEnter, lblDesc8.MouseEnter, lblName.MouseEnter
        ' The tooltip component lives on the mdiMaps form two levels up, so the control must be
        ' hosted inside it.
        Dim f As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        f.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub

    Private Sub shpOUT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpOUT1.MouseEnter, shpOUT2.MouseEnter, shpOUT3.MouseEnter, shpOUT4.MouseEnter
        Dim f As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        Dim s As RectangleShape = CType(sender, RectangleShape)
        ' Shows the shape's Tag text to the right of the lamp for 1000 ms.
        f.tltSupervisor.Show(s.Tag, Me, s.Left + s.Width, s.Top, 1000)
    End Sub

    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpIN2.MouseEnter, shpIN3.MouseEnter, shpIN4.MouseEnter
        Dim f As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        Dim s As OvalShape = CType(sender, OvalShape)
        f.tltSupervisor.Show(s.Tag, Me, s.Left + s.Width, s.Top, 1000)
    End Sub

    Private Sub shpOUT_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpOUT1.MouseDown, shpOUT2.MouseDown, shpOUT3.MouseDown, shpOUT4.MouseDown
        ' AccessibleDescription holds the lamp number 1 to 4. s is the zero-based bit index.
        Dim s As Byte = Val(CType(sender, Shape).AccessibleDescription) - 1
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' A left click sets bit s in both nibbles of the low byte, for example lamp 3 gives
            ' s=2 and &H40+&H4=&H44. A right click sets only the high-nibble bit, &H40. The high
            ' byte is always 0.
            Call SetOut(&H0, CByte(&H10 * (2 ^ s) + 2 ^ s))
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            Call SetOut(&H0, CByte(&H10 * (2 ^ s)))
        End If
    End Sub

End Class
