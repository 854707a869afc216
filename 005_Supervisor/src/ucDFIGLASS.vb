' A user control that draws one addressed device on a group map as two module blocks: eight input
' lamps, twelve output lamps and twenty editable description labels. Callers route status words
' and diagnostic bytes to it by address and type code (t = 0 for the inputs and first block, t = 1
' for the outputs and second block), and it recolours lamps and blocks to match. ShowLabels or
' HideLabels must run again after each zoom change, because they recompute every width and lamp
' position. Clicking an output lamp sends a bit-mask command through the imported Transmit and
' Process members while Locked holds this control's handle.
Option Explicit On
Imports DXPDriver.clsDriver
Imports Supervisor.clsSupervisor
Public Class ucDFIGLASS
    ''' <summary>
    ''' Defaults to 1. Only the Address setter changes it, which keeps lblAdd and
    ''' AccessibleDescription in step with it.
    ''' </summary>
    Private DFXXAddress As Byte = &H1

#Region " Form Control Definition "

    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            DFXXAddress = Value
            ' The label and the accessible description are refreshed on every set, so the control
            ' is never shown with a stale address. For address 5 the description reads as the
            ' module name for ID 217 followed by "-5".
            lblAdd.Text = Format(DFXXAddress)
            Me.AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format(DFXXAddress)
        End Set
    End Property
    ''' <summary>
    ''' Default indexer that callers use to test whether a frame belongs here. It is True only when
    ''' a equals the address and t is 0 or 1, the two halves this control displays. For example,
    ''' ctl(5, 2) is False even when the address is 5.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If a = DFXXAddress Then
                If t = 0 Or t = 1 Then
                    Return True
                End If
            End If
            Return False
        End Get
    End Property
    Public ReadOnly Property ID() As Byte
        Get
            ' Constant type code, also passed to GetModuleNameFromID when the address is set.
            Return 217
        End Get
    End Property
    Public Property Position() As Integer
        Get
            Return Me.Left
        End Get
        Set(ByVal Value As Integer)
            Me.Left = Value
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
    ''' Maps the 1-based index onto non-contiguous labels: 1–8 go to lblDesc1–8, 9–14 to
    ''' lblDesc17–22, 15 to lblDesc25, and 16–20 to lblDesc27–31. Any other index returns Nothing on
    ''' get and is ignored on set.
    ''' </summary>
    Public Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1
                    Return lblDesc1.Text
                Case 2
                    Return lblDesc2.Text
                Case 3
                    Return lblDesc3.Text
                Case 4
                    Return lblDesc4.Text
                Case 5
                    Return lblDesc5.Text
                Case 6
                    Return lblDesc6.Text
                Case 7
                    Return lblDesc7.Text
                Case 8
                    Return lblDesc8.Text

                Case 9
                    Return lblDesc17.Text
                Case 10
                    Return lblDesc18.Text
                Case 11
                    Return lblDesc19.Text
                Case 12
                    Return lblDesc20.Text
                Case 13
                    Return lblDesc21.Text
                Case 14
                    Return lblDesc22.Text
                Case 15
                    Return lblDesc25.Text
                Case 16
                    Return lblDesc27.Text
                Case 17
                    Return lblDesc28.Text
                Case 18
                    Return lblDesc29.Text
                Case 19
                    Return lblDesc30.Text
                Case 20
                    Return lblDesc31.Text

            End Select
            Return Nothing
        End Get
        Set(ByVal Value As String)
            Select Case i
                Case 1
                    lblDesc1.Text = Value
                Case 2
                    lblDesc2.Text = Value
                Case 3
                    lblDesc3.Text = Value
                Case 4
                    lblDesc4.Text = Value
                Case 5
                    lblDesc5.Text = Value
                Case 6
                    lblDesc6.Text = Value
                Case 7
                    lblDesc7.Text = Value
                Case 8
                    lblDesc8.Text = Value

                Case 9
                    lblDesc17.Text = Value
                Case 10
                    lblDesc18.Text = Value
                Case 11
                    lblDesc19.Text = Value
                Case 12
                    lblDesc20.Text = Value
                Case 13
                    lblDesc21.Text = Value
                Case 14
                    lblDesc22.Text = Value
                Case 15
                    lblDesc25.Text = Value
                Case 16
                    lblDesc27.Text = Value
                Case 17
                    lblDesc28.Text = Value
                Case 18
                    lblDesc29.Text = Value
                Case 19
                    lblDesc30.Text = Value
                Case 20
                    lblDesc31.Text = Value
            End Select

        End Set
    End Property
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            ' Must equal the number of Case branches in Description, since callers use it as the
            ' upper bound of the index.
            Return 20 ' oppure +1 -1
        End Get
    End Property
    ''' <summary>
    ''' Scales only the shapes in ShapeContainer1. Labels keep their size and position.
    ''' </summary>
    Public Sub Shrink(ByVal s As SizeF)
        Dim shp As PowerPacks.Shape
        For Each shp In ShapeContainer1.Shapes
            shp.Scale(s)
        Next
    End Sub
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        ' Each column is 120 × 2^(zoom−1) wide. Zoom 1 gives module1 = 120, module2 = 240 and
        ' frame = 360. Zoom 2 doubles all three, giving 240, 480 and 720.
        shpFrame.Width = (2 ^ (DFXXZoom - 1)) * 3 * 120
        shpModule1.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule2.Width = (2 ^ (DFXXZoom - 1)) * 2 * 120
        ' The second block starts exactly where the first ends, so the layout stays three equal
        ' columns wide.
        shpModule2.Left = shpModule1.Width
        ' The address and name labels span all three columns, keeping a margin equal to
        ' lblAdd.Left on each side.
        lblAdd.Width = 3 * shpModule1.Width - 2 * lblAdd.Left
        lblName.Width = 3 * shpModule1.Width - 2 * lblAdd.Left
        Dim a As Object
        ' Walks only the direct children of this control and shows every label whose name begins
        ' with "lblDesc".
        For Each a In Me.Controls
            If TypeOf a Is Label Then
                If LeftStr(CType(a, Label).Name, 7) = "lblDesc" Then
                    CType(a, Label).Visible = True
                End If
            End If
        Next
        ' Outputs 1–6 sit in the second column at the same offset from its edge that shpIN1 has in
        ' the first column.
        shpOUT1.Left = shpModule1.Width + shpIN1.Left
        shpOUT2.Left = shpModule1.Width + shpIN1.Left
        shpOUT3.Left = shpModule1.Width + shpIN1.Left
        shpOUT4.Left = shpModule1.Width + shpIN1.Left
        shpOUT5.Left = shpModule1.Width + shpIN1.Left
        shpOUT6.Left = shpModule1.Width + shpIN1.Left
        ' Outputs 9 and 11–15 sit in the third column at the same offset.
        shpOut9.Left = 2 * shpModule1.Width + shpIN1.Left
        shpOUT11.Left = 2 * shpModule1.Width + shpIN1.Left
        shpOut12.Left = 2 * shpModule1.Width + shpIN1.Left
        shpOUT13.Left = 2 * shpModule1.Width + shpIN1.Left
        shpOUT14.Left = 2 * shpModule1.Width + shpIN1.Left
        shpOUT15.Left = 2 * shpModule1.Width + shpIN1.Left
        Me.Width = (2 ^ (DFXXZoom - 1)) * 3 * 120
    End Sub
    ''' <summary>
    ''' Uses the same layout as ShowLabels but with 40 per column, so zoom 1 gives a total width of
    ''' 120. It also hides every lblDesc label.
    ''' </summary>
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        shpFrame.Width = (2 ^ (DFXXZoom - 1)) * 3 * 40
        shpModule1.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule2.Width = (2 ^ (DFXXZoom - 1)) * 2 * 40
        shpModule2.Left = shpModule1.Width
        lblAdd.Width = 3 * shpModule1.Width - 2 * lblAdd.Left
        lblName.Width = 3 * shpModule1.Width - 2 * lblAdd.Left
        Dim a As Object
        For Each a In Me.Controls
            If TypeOf a Is Label Then
                If LeftStr(CType(a, Label).Name, 7) = "lblDesc" Then
                    CType(a, Label).Visible = False
                End If
            End If
        Next
        shpOUT1.Left = shpModule1.Width + shpIN1.Left
        shpOUT2.Left = shpModule1.Width + shpIN1.Left
        shpOUT3.Left = shpModule1.Width + shpIN1.Left
        shpOUT4.Left = shpModule1.Width + shpIN1.Left
        shpOUT5.Left = shpModule1.Width + shpIN1.Left
        shpOUT6.Left = shpModule1.Width + shpIN1.Left
        shpOut9.Left = 2 * shpModule1.Width + shpIN1.Left
        shpOUT11.Left = 2 * shpModule1.Width + shpIN1.Left
        shpOut12.Left = 2 * shpModule1.Width + shpIN1.Left
        shpOUT13.Left = 2 * shpModule1.Width + shpIN1.Left
        shpOUT14.Left = 2 * shpModule1.Width + shpIN1.Left
        shpOUT15.Left = 2 * shpModule1.Width + shpIN1.Left
        Me.Width = (2 ^ (DFXXZoom - 1)) * 3 * 40
    End Sub
    ''' <summary>
    ''' A set bit paints its lamp red and a clear bit paints it lime. Any t other than 0 or 1
    ''' changes nothing.
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        Select Case t
            Case 0
                ' For t = 0, bits 0–7 drive IN1–IN8. For example, s = &H8005 turns IN1 and IN3
                ' red, the other inputs lime, and lblAdd lime.
                If CBool(s And &H1) Then shpIN1.FillGradientColor = Color.Red Else shpIN1.FillGradientColor = Color.Lime
                If CBool(s And &H2) Then shpIN2.FillGradientColor = Color.Red Else shpIN2.FillGradientColor = Color.Lime
                If CBool(s And &H4) Then shpIN3.FillGradientColor = Color.Red Else shpIN3.FillGradientColor = Color.Lime
                If CBool(s And &H8) Then shpIN4.FillGradientColor = Color.Red Else shpIN4.FillGradientColor = Color.Lime
                If CBool(s And &H10) Then shpIN5.FillGradientColor = Color.Red Else shpIN5.FillGradientColor = Color.Lime
                If CBool(s And &H20) Then shpIN6.FillGradientColor = Color.Red Else shpIN6.FillGradientColor = Color.Lime
                If CBool(s And &H40) Then shpIN7.FillGradientColor = Color.Red Else shpIN7.FillGradientColor = Color.Lime
                If CBool(s And &H80) Then shpIN8.FillGradientColor = Color.Red Else shpIN8.FillGradientColor = Color.Lime

                ' Bit 15 of the input word drives the address label background instead of a lamp.
                If CBool(s And &H8000) Then lblAdd.BackColor = Color.Lime Else lblAdd.BackColor = Color.White
            Case 1
                ' For t = 1, bits 0–5 drive OUT1–OUT6 and bits 8 and 10–14 drive OUT9 and
                ' OUT11–OUT15. Bits 6, 7, 9 and 15 are not shown.
                If CBool(s And &H1) Then shpOUT1.FillGradientColor = Color.Red Else shpOUT1.FillGradientColor = Color.Lime
                If CBool(s And &H2) Then shpOUT2.FillGradientColor = Color.Red Else shpOUT2.FillGradientColor = Color.Lime
                If CBool(s And &H4) Then shpOUT3.FillGradientColor = Color.Red Else shpOUT3.FillGradientColor = Color.Lime
                If CBool(s And &H8) Then shpOUT4.FillGradientColor = Color.Red Else shpOUT4.FillGradientColor = Color.Lime
                If CBool(s And &H10) Then shpOUT5.FillGradientColor = Color.Red Else shpOUT5.FillGradientColor = Color.Lime
                If CBool(s And &H20) Then shpOUT6.FillGradientColor = Color.Red Else shpOUT6.FillGradientColor = Color.Lime

                If CBool(s And &H100) Then shpOut9.FillGradientColor = Color.Red Else shpOut9.FillGradientColor = Color.Lime
                If CBool(s And &H400) Then shpOUT11.FillGradientColor = Color.Red Else shpOUT11.FillGradientColor = Color.Lime
                If CBool(s And &H800) Then shpOut12.FillGradientColor = Color.Red Else shpOut12.FillGradientColor = Color.Lime
                If CBool(s And &H1000) Then shpOUT13.FillGradientColor = Color.Red Else shpOUT13.FillGradientColor = Color.Lime
                If CBool(s And &H2000) Then shpOUT14.FillGradientColor = Color.Red Else shpOUT14.FillGradientColor = Color.Lime
                If CBool(s And &H4000) Then shpOUT15.FillGradientColor = Color.Red Else shpOUT15.FillGradientColor = Color.Lime

        End Select
    End Sub
    ''' <summary>
    ''' A diagnostic value of 3 or more paints the chosen block red. Lower values, including 0,
    ''' paint it green. The value of t selects the first or second block.
    ''' </summary>
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        Select Case t
            Case 0
                If d >= 3 Then
                    shpModule1.BackColor = Color.Red
                    shpModule1.BorderColor = Color.OrangeRed
                Else
                    shpModule1.BackColor = Color.Green
                    shpModule1.BorderColor = Color.ForestGreen
                End If
            Case 1
                If d >= 3 Then
                    shpModule2.BackColor = Color.Red
                    shpModule2.BorderColor = Color.OrangeRed
                Else
                    shpModule2.BackColor = Color.Green
                    shpModule2.BorderColor = Color.ForestGreen
                End If
        End Select
    End Sub
    Public Sub Delete()
        ' Only hides the control. It stays in its parent's Controls collection.
        Me.Hide()
    End Sub
    ''' <summary>
    ''' c is the command code and dh/dl are the two data bytes. A reply is processed only when
    ''' DataAvailable reports data after the transmit.
    ''' </summary>
    Private Sub SetOut(ByVal c As Byte, ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte)

        ' Locked holds this control's handle for the whole exchange and is reset afterwards.
        Locked = Me.Handle
        Transmit(c, a, dh, dl)

        If DataAvailable Then
            Process()
            If Ack Then
                ' On acknowledgement, PollAddress is set to the device address offset by 255.
                PollAddress = 255 + a ' da visualizzare con Out read...
            End If
        End If
        ' An IntPtr left as Nothing is IntPtr.Zero, so Locked is cleared to a zero handle.
        Dim h As IntPtr = Nothing
        Locked = h
    End Sub
    ''' <summary>
    ''' Opens in-place editing. Each TextBox on the parent is moved over the clicked label, using
    ''' parent coordinates of this control's Top/Left plus the label's offset, and is given the
    ''' label's text and font.
    ''' </summary>
    Private Sub lblDesc_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDesc31.DoubleClick, lblDesc30.DoubleClick, lblDesc29.DoubleClick, lblDesc28.DoubleClick, lblDesc27.DoubleClick, lblDesc25.DoubleClick, lblDesc22.DoubleClick, lblAdd.DoubleClick, lblDesc8.DoubleClick, lblDesc21.DoubleClick, lblDesc20.DoubleClick, lblDesc19.DoubleClick, lblDesc18.DoubleClick, lblDesc17.DoubleClick, lblName.DoubleClick, lblDesc7.DoubleClick, lblDesc6.DoubleClick, lblDesc5.DoubleClick, lblDesc4.DoubleClick, lblDesc3.DoubleClick, lblDesc2.DoubleClick, lblDesc1.DoubleClick
        Dim c As Object
        Dim e1 As Label, t As TextBox
        For Each c In Parent.Controls
            If TypeOf c Is TextBox Then
                t = CType(c, TextBox)
                e1 = CType(sender, Label)
                ' If an edit box is already open, its text is written back to the previously
                ' edited label first, so switching labels keeps the earlier edit. Labels whose
                ' name starts with "lblAdd" are not overwritten.
                If t.Visible Then
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then frmGroup.lblEdit.Text = t.Text
                End If
                ' frmGroup records the label and this control's handle so it can later apply the
                ' edited text to the right target.
                frmGroup.lblEdit = e1
                frmGroup.ChangeHandle = Me.Handle
                t.Top = Me.Top + e1.Top
                t.Left = Me.Left + e1.Left
                t.Size = e1.Size
                t.Text = e1.Text
                t.Font = e1.Font
                t.SelectAll()
                t.Visible = True
                t.Focus()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Handles a left click with modifiers, checked in this order: Ctrl copies the module, Alt
    ''' deletes it, and Shift opens the editor. With Ctrl+Alt held, only the copy runs.
    ''' </summary>
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd.MouseDown, shpModule2.MouseDown, shpModule1.MouseDown
        Dim a As frmGroup
        a = Me.ParentForm
        If (e.Button = MouseButtons.Left) Then
            If (ModifierKeys And Keys.Control) = Keys.Control Then
                a.CopyModule(Me.Handle)
            ElseIf (ModifierKeys And Keys.Alt) = Keys.Alt Then
                a.DeleteModule(Me.Handle)
            ElseIf (ModifierKeys And Keys.Shift) = Keys.Shift Then
                ' Shift-click edits only when it lands on the address label, not on the module
                ' blocks.
                If sender Is lblAdd Then lblDesc_DoubleClick(sender, e)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets the label's tooltip to its own text, so a truncated description can still be read in
    ''' full. The grandparent form must be an mdiMaps.
    ''' </summary>
    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc31.MouseEnter, lblDesc30.MouseEnter, lblDesc29.MouseEnter, lblDesc28.MouseEnter, lblDesc27.MouseEnter, lblDesc25.MouseEnter, lblDesc22.MouseEnter, lblAdd.MouseEnter, lblDesc8.MouseEnter, lblDesc21.MouseEnter, lblDesc20.MouseEnter, lblDesc19.MouseEnter, lblDesc18.MouseEnter, lblDesc17.MouseEnter, lblName.MouseEnter, lblDesc7.MouseEnter, lblDesc6.MouseEnter, lblDesc5.MouseEnter, lblDesc4.MouseEnter, lblDesc3.MouseEnter, lblDesc2.MouseEnter, lblDesc1.MouseEnter
        Dim a As mdiMaps
        a = Me.ParentForm.ParentForm
        a.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub
    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpIN2.MouseEnter, shpIN3.MouseEnter, shpIN4.MouseEnter, shpIN5.MouseEnter, shpIN6.MouseEnter, shpIN7.MouseEnter, shpIN8.MouseEnter
        Dim a As mdiMaps
        a = Me.ParentForm.ParentForm
        With CType(sender, PowerPacks.OvalShape)
            ' Shows the lamp's Tag text for 1000 ms just to the right of the lamp.
            a.tltSupervisor.Show(.Tag, Me, .Left + .Width, .Top, 1000)
        End With
    End Sub
    Private Sub shpOUT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpOut9.MouseEnter, shpOut12.MouseEnter, shpOUT1.MouseEnter, shpOUT2.MouseEnter, shpOUT3.MouseEnter, shpOUT4.MouseEnter, shpOUT5.MouseEnter, shpOUT6.MouseEnter, shpOUT11.MouseEnter, shpOUT13.MouseEnter, shpOUT14.MouseEnter, shpOUT15.MouseEnter
        Dim a As mdiMaps
        a = Me.ParentForm.ParentForm
        With CType(sender, PowerPacks.RectangleShape)
            ' Shows the output lamp's Tag text for 1000 ms just to the right of the lamp.
            a.tltSupervisor.Show(.Tag, Me, .Left + .Width, .Top, 1000)
        End With
    End Sub
    ''' <summary>
    ''' Left-click sets the output bit and right-click clears it. In both cases dh carries the bit
    ''' mask, and dl carries either the same mask or 0.
    ''' </summary>
    Private Sub shpOUT_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpOut9.MouseDown, shpOut12.MouseDown, shpOUT1.MouseDown, shpOUT2.MouseDown, shpOUT3.MouseDown, shpOUT4.MouseDown, shpOUT5.MouseDown, shpOUT6.MouseDown, shpOUT11.MouseDown, shpOUT13.MouseDown, shpOUT14.MouseDown, shpOUT15.MouseDown
        Dim n As Byte
        ' AccessibleDescription holds the 1-based output number, so n is 0-based. Outputs 1–8 use
        ' command 18 with mask 2^n, and outputs 9–16 use command 19 with mask 2^(n−8).
        n = Val(CType(sender, PowerPacks.Shape).AccessibleDescription) - 1
        If (e.Button = MouseButtons.Left) Then
            If n < 8 Then
                SetOut(18, DFXXAddress, 2 ^ n, 2 ^ n)
            Else
                ' For output 11: n = 10, so the mask is 2^2 = 4. A left click sends (19, address,
                ' 4, 4) and a right click sends (19, address, 4, 0).
                SetOut(19, DFXXAddress, 2 ^ (n - 8), 2 ^ (n - 8))
            End If
        ElseIf (e.Button = MouseButtons.Right) Then
            If n < 8 Then
                SetOut(18, DFXXAddress, 2 ^ n, 0)
            Else
                SetOut(19, DFXXAddress, 2 ^ (n - 8), 0)
            End If
        End If
    End Sub
#End Region

End Class
