' A Windows Forms user control that draws one sixteen-output module on a group map, with a module
' rectangle, name and address labels, sixteen description labels and sixteen output indicator
' shapes. The host sets the address, labels and zoom, then pushes in 16-bit output status words
' through UpdateStatus and diagnostic codes through SetDiagnostic, which only recolour shapes.
' Clicking an output shape builds a new output word from Map(address).Out.Status and sends it
' through clsDriver with command 16; an acknowledged reply changes clsSupervisor.PollAddress.
' Double-clicking a label, or shift-clicking the address label, moves the parent's TextBox over
' that label for in-place editing coordinated through frmGroup.
Imports DXPDriver

Public Class ucDFSPIO
    ''' <summary>
    ''' Bus address of the module, defaulting to 1; it is used by Transmit in SetOut, by
    ''' ValidAddress, and as the key into Map when an output is clicked.
    ''' </summary>
    Dim DFXXAddress As Byte = 1
    ''' <summary>
    ''' ZVal and FSVal are reachable only through index 1 of ZInfo and FSInfo.
    ''' </summary>
    Dim ZVal As Single = 0
    Dim FSVal As Single = 65535

    Public Property Address() As Byte
        Get
            Return (DFXXAddress)
        End Get
        Set(ByVal value As Byte)
            ' Setting the address also refreshes the address label and the accessible description,
            ' which joins the module name looked up from ID 32 with the address, so address 5
            ' gives the name followed by "-5".
            DFXXAddress = value
            lblAdd.Text = Format(DFXXAddress, "")
            AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format(DFXXAddress, "")
        End Set
    End Property

    ''' <summary>
    ''' Default indexed property: it is True only when a equals this module's address and t is 1, so
    ''' with address 5 a call ValidAddress(5) returns False because t defaults to 0, while
    ''' ValidAddress(5, 1) returns True.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If a = DFXXAddress Then
                Return (t = 1)
            Else
                Return (False)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Fixed module type code 32, also passed to GetModuleNameFromID when the address is set.
    ''' </summary>
    Public ReadOnly Property ID() As Byte
        Get
            Return (32)
        End Get
    End Property

    ''' <summary>
    ''' Position is simply the control's Left coordinate inside its parent.
    ''' </summary>
    Public Property Position() As Integer
        Get
            Return (Left)
        End Get
        Set(ByVal value As Integer)
            Left = value
        End Set
    End Property

    Public Property Label() As String
        Get
            Return (lblName.Text)
        End Get
        Set(ByVal value As String)
            lblName.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Indexes the sixteen description labels by 1 to 16; for any other index the getter leaves the
    ''' Select without a Return and so yields Nothing, and the setter changes nothing.
    ''' </summary>
    Public Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1
                    Return (lblDesc1.Text)
                Case 2
                    Return (lblDesc2.Text)
                Case 3
                    Return (lblDesc3.Text)
                Case 4
                    Return (lblDesc4.Text)
                Case 5
                    Return (lblDesc5.Text)
                Case 6
                    Return (lblDesc6.Text)
                Case 7
                    Return (lblDesc7.Text)
                Case 8
                    Return (lblDesc8.Text)
                Case 9
                    Return (lblDesc9.Text)
                Case 10
                    Return (lblDesc10.Text)
                Case 11
                    Return (lblDesc11.Text)
                Case 12
                    Return (lblDesc12.Text)
                Case 13
                    Return (lblDesc13.Text)
                Case 14
                    Return (lblDesc14.Text)
                Case 15
                    Return (lblDesc15.Text)
                Case 16
                    Return (lblDesc16.Text)
            End Select
        End Get
        Set(ByVal value As String)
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
                Case 7
                    lblDesc7.Text = value
                Case 8
                    lblDesc8.Text = value
                Case 9
                    lblDesc9.Text = value
                Case 10
                    lblDesc10.Text = value
                Case 11
                    lblDesc11.Text = value
                Case 12
                    lblDesc12.Text = value
                Case 13
                    lblDesc13.Text = value
                Case 14
                    lblDesc14.Text = value
                Case 15
                    lblDesc15.Text = value
                Case 16
                    lblDesc16.Text = value
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Reports 16, the count of indices that Description accepts.
    ''' </summary>
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return (16)
        End Get
    End Property

    ''' <summary>
    ''' Only index 1 is mapped; any other index reads back as 0 and writes are ignored, and FSInfo
    ''' below follows the same rule for FSVal.
    ''' </summary>
    Public Property ZInfo(ByVal i As Integer) As Single
        Get
            Select Case i
                Case 1
                    Return (ZVal)
            End Select
        End Get
        Set(ByVal value As Single)
            Select Case i
                Case 1
                    ZVal = value
            End Select
        End Set
    End Property
    Public Property FSInfo(ByVal i As Integer) As Single
        Get
            Select Case i
                Case 1
                    Return (FSVal)
            End Select
        End Get
        Set(ByVal value As Single)
            Select Case i
                Case 1
                    FSVal = value
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Scales every PowerPacks shape in ShapeContainer1 by the given factors; labels are not
    ''' touched here.
    ''' </summary>
    Public Sub Shrink(ByVal s As SizeF)
        Dim sh As Microsoft.VisualBasic.PowerPacks.Shape

        For Each sh In ShapeContainer1.Shapes
            sh.Scale(s)
        Next
    End Sub

    ''' <summary>
    ''' Expanded layout: width is 2^(zoom-1)*2*120, so zoom 1 gives 240 and zoom 2 gives 480, and
    ''' the description labels are made visible.
    ''' </summary>
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        Dim t As Object

        shpModule.Width = 2 ^ (DFXXZoom - 1) * 2 * 120
        ' Keeps equal margins on both sides: the label's width is the module width minus twice its
        ' left offset.
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        For Each t In Controls
            ' Description labels are recognised by the "lblDesc" name prefix, so a renamed label
            ' would no longer be shown or hidden.
            If TypeOf t Is Label AndAlso LeftStr(CType(t, Label).Name, 7) = "lblDesc" Then
                CType(t, Label).Visible = True
            End If
        Next t
        lblName.Width = shpModule.Width - 2 * lblName.Left
        ' Outputs 9 to 16 form a second column shifted by half the module width; at zoom 1 with
        ' shpOUT1.Left of 10 they move to 120 + 10 = 130.
        shpOUT9.Left = shpModule.Width / 2 + shpOUT1.Left
        shpOUT10.Left = shpModule.Width / 2 + shpOUT1.Left
        shpOUT11.Left = shpModule.Width / 2 + shpOUT1.Left
        shpOUT12.Left = shpModule.Width / 2 + shpOUT1.Left
        shpOUT13.Left = shpModule.Width / 2 + shpOUT1.Left
        shpOUT14.Left = shpModule.Width / 2 + shpOUT1.Left
        shpOUT15.Left = shpModule.Width / 2 + shpOUT1.Left
        shpOUT16.Left = shpModule.Width / 2 + shpOUT1.Left
        ' The control itself is sized to match the module rectangle.
        Width = 2 ^ (DFXXZoom - 1) * 2 * 120
    End Sub

    ''' <summary>
    ''' Compact layout, identical to ShowLabels except the factor is 40, so zoom 1 gives 80 and zoom
    ''' 2 gives 160, and the description labels are hidden.
    ''' </summary>
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        Dim t As Object

        shpModule.Width = 2 ^ (DFXXZoom - 1) * 2 * 40
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        For Each t In Controls
            If TypeOf t Is Label AndAlso LeftStr(CType(t, Label).Name, 7) = "lblDesc" Then
                CType(t, Label).Visible = False
            End If
        Next t
        lblName.Width = shpModule.Width - 2 * lblName.Left
        shpOUT9.Left = shpModule.Width / 2 + shpOUT1.Left
        shpOUT10.Left = shpModule.Width / 2 + shpOUT1.Left
        shpOUT11.Left = shpModule.Width / 2 + shpOUT1.Left
        shpOUT12.Left = shpModule.Width / 2 + shpOUT1.Left
        shpOUT13.Left = shpModule.Width / 2 + shpOUT1.Left
        shpOUT14.Left = shpModule.Width / 2 + shpOUT1.Left
        shpOUT15.Left = shpModule.Width / 2 + shpOUT1.Left
        shpOUT16.Left = shpModule.Width / 2 + shpOUT1.Left
        Width = 2 ^ (DFXXZoom - 1) * 2 * 40
    End Sub

    ''' <summary>
    ''' Bit n of s, for n from 0 to 15, colours shpOUT(n+1) red when set and lime when clear; s = 5
    ''' sets bits 0 and 2, so OUT1 and OUT3 turn red and the other fourteen turn lime.
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)
        ' The And result is used as the condition, so any nonzero masked value counts as True.
        If s And 2 ^ 0 Then
            shpOUT1.FillGradientColor = Color.Red
        Else
            shpOUT1.FillGradientColor = Color.Lime
        End If
        If s And 2 ^ 1 Then
            shpOUT2.FillGradientColor = Color.Red
        Else
            shpOUT2.FillGradientColor = Color.Lime
        End If
        If s And 2 ^ 2 Then
            shpOUT3.FillGradientColor = Color.Red
        Else
            shpOUT3.FillGradientColor = Color.Lime
        End If
        If s And 2 ^ 3 Then
            shpOUT4.FillGradientColor = Color.Red
        Else
            shpOUT4.FillGradientColor = Color.Lime
        End If
        If s And 2 ^ 4 Then
            shpOUT5.FillGradientColor = Color.Red
        Else
            shpOUT5.FillGradientColor = Color.Lime
        End If
        If s And 2 ^ 5 Then
            shpOUT6.FillGradientColor = Color.Red
        Else
            shpOUT6.FillGradientColor = Color.Lime
        End If
        If s And 2 ^ 6 Then
            shpOUT7.FillGradientColor = Color.Red
        Else
            shpOUT7.FillGradientColor = Color.Lime
        End If
        If s And 2 ^ 7 Then
            shpOUT8.FillGradientColor = Color.Red
        Else
            shpOUT8.FillGradientColor = Color.Lime
        End If
        If s And 2 ^ 8 Then
            shpOUT9.FillGradientColor = Color.Red
        Else
            shpOUT9.FillGradientColor = Color.Lime
        End If
        If s And 2 ^ 9 Then
            shpOUT10.FillGradientColor = Color.Red
        Else
            shpOUT10.FillGradientColor = Color.Lime
        End If
        If s And 2 ^ 10 Then
            shpOUT11.FillGradientColor = Color.Red
        Else
            shpOUT11.FillGradientColor = Color.Lime
        End If
        If s And 2 ^ 11 Then
            shpOUT12.FillGradientColor = Color.Red
        Else
            shpOUT12.FillGradientColor = Color.Lime
        End If
        If s And 2 ^ 12 Then
            shpOUT13.FillGradientColor = Color.Red
        Else
            shpOUT13.FillGradientColor = Color.Lime
        End If
        If s And 2 ^ 13 Then
            shpOUT14.FillGradientColor = Color.Red
        Else
            shpOUT14.FillGradientColor = Color.Lime
        End If
        If s And 2 ^ 14 Then
            shpOUT15.FillGradientColor = Color.Red
        Else
            shpOUT15.FillGradientColor = Color.Lime
        End If
        If s And 2 ^ 15 Then
            shpOUT16.FillGradientColor = Color.Red
        Else
            shpOUT16.FillGradientColor = Color.Lime
        End If
    End Sub

    ''' <summary>
    ''' Diagnostic codes of 3 and above paint the module rectangle red and lower codes green; d = 2
    ''' gives green and d = 3 gives red.
    ''' </summary>
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        If d >= 3 Then
            shpModule.BackColor = Color.Red
        Else
            shpModule.BackColor = Color.Green
        End If
    End Sub

    ''' <summary>
    ''' Only hides the control; it stays in its parent's control collection.
    ''' </summary>
    Public Sub Delete()
        Hide()
    End Sub

    ''' <summary>
    ''' Sends one command with two data bytes to this module's address while clsDriver.Locked holds
    ''' this control's handle, then assigns Locked from CurrentLock after the exchange.
    ''' </summary>
    Private Sub SetOut(ByVal c As Byte, ByVal dh As Byte, ByVal dl As Byte)
        Dim CurrentLock As IntPtr

        clsDriver.Locked = Me.Handle
        clsDriver.Transmit(c, DFXXAddress, dh, dl)
        ' A reply is processed only if one is already available right after Transmit; otherwise
        ' PollAddress stays unchanged.
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack Then
                ' An acknowledgement sets the poll address to 255 plus the module address, so
                ' address 5 gives 260.
                clsSupervisor.PollAddress = 255 + DFXXAddress
            End If
        End If
        clsDriver.Locked = CurrentLock
    End Sub

    ''' <summary>
    ''' Opens the shared editor: for every TextBox in the parent, a visible one first writes its
    ''' text back into the label being edited, then is moved over the clicked label and filled from
    ''' it.
    ''' </summary>
    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdd.DoubleClick, lblDesc8.DoubleClick, lblDesc7.DoubleClick, lblDesc6.DoubleClick, lblDesc5.DoubleClick, lblDesc4.DoubleClick, lblDesc3.DoubleClick, lblDesc2.DoubleClick, lblDesc1.DoubleClick, lblName.DoubleClick, lblDesc16.DoubleClick, lblDesc15.DoubleClick, lblDesc14.DoubleClick, lblDesc13.DoubleClick, lblDesc12.DoubleClick, lblDesc11.DoubleClick, lblDesc10.DoubleClick, lblDesc9.DoubleClick
        Dim t As TextBox
        Dim l As Label
        Dim c As Object

        For Each c In Parent.Controls
            If TypeOf c Is TextBox Then
                t = CType(c, TextBox)
                l = CType(sender, Label)
                If t.Visible = True Then
                    ' The write-back must happen before lblEdit is reassigned below, or the
                    ' pending text would land in the newly clicked label; address labels never
                    ' receive the text.
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
                        frmGroup.lblEdit.Text = t.Text
                    End If
                End If
                frmGroup.lblEdit = l
                frmGroup.ChangeHandle = Handle
                ' The label's position is relative to this control, so the control's own Top and
                ' Left are added to place the TextBox in the parent's coordinates.
                t.Top = Top + l.Top
                t.Left = Left + l.Left
                t.Size = l.Size
                t.Text = l.Text
                t.Font = l.Font
                t.SelectAll()
                t.Visible = True
                t.Focus()
            End If
        Next c
    End Sub

    ''' <summary>
    ''' Left clicks on the address label or module rectangle: Ctrl copies and Alt deletes through
    ''' the host frmGroup, checked in that order, and Shift opens the editor only when the address
    ''' label was clicked.
    ''' </summary>
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd.MouseDown, shpModule.MouseDown
        Dim frmGrp As frmGroup

        ' The cast assumes the control is hosted directly on a frmGroup form.
        frmGrp = CType(ParentForm, frmGroup)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                frmGrp.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                frmGrp.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                If sender Is lblAdd Then
                    lblDesc_DoubleClick(sender, e)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the hovered label's full text as its tooltip, using the tooltip owned by the mdiMaps
    ''' form that hosts the frmGroup.
    ''' </summary>
    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdd.MouseEnter, lblDesc8.MouseEnter, lblDesc7.MouseEnter, lblDesc6.MouseEnter, lblDesc5.MouseEnter, lblDesc4.MouseEnter, lblDesc3.MouseEnter, lblDesc2.MouseEnter, lblDesc1.MouseEnter, lblName.MouseEnter, lblDesc16.MouseEnter, lblDesc15.MouseEnter, lblDesc14.MouseEnter, lblDesc13.MouseEnter, lblDesc12.MouseEnter, lblDesc11.MouseEnter, lblDesc10.MouseEnter, lblDesc9.MouseEnter
        Dim mdiMap As mdiMaps

        mdiMap = CType(ParentForm.ParentForm, mdiMaps)
        mdiMap.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub

    Private Sub shpOUT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpOUT1.MouseEnter, shpOUT10.MouseEnter, shpOUT11.MouseEnter, shpOUT12.MouseEnter, shpOUT13.MouseEnter, shpOUT14.MouseEnter, shpOUT15.MouseEnter, shpOUT16.MouseEnter, shpOUT2.MouseEnter, shpOUT3.MouseEnter, shpOUT4.MouseEnter, shpOUT5.MouseEnter, shpOUT6.MouseEnter, shpOUT7.MouseEnter, shpOUT8.MouseEnter, shpOUT9.MouseEnter
        Dim mdiMap As mdiMaps
        Dim s As Microsoft.VisualBasic.PowerPacks.RectangleShape

        mdiMap = CType(ParentForm.ParentForm, mdiMaps)
        s = CType(sender, Microsoft.VisualBasic.PowerPacks.RectangleShape)
        ' The shape's Tag text is shown just right of the shape, at its right edge and top, for
        ' 1000 milliseconds.
        mdiMap.tltSupervisor.Show(CStr(s.Tag), Me, s.Left + s.Width, s.Top, 1000)
    End Sub

    Private Sub shpOUT_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpOUT9.MouseDown, shpOUT8.MouseDown, shpOUT7.MouseDown, shpOUT6.MouseDown, shpOUT5.MouseDown, shpOUT4.MouseDown, shpOUT3.MouseDown, shpOUT2.MouseDown, shpOUT16.MouseDown, shpOUT15.MouseDown, shpOUT14.MouseDown, shpOUT13.MouseDown, shpOUT12.MouseDown, shpOUT11.MouseDown, shpOUT10.MouseDown, shpOUT1.MouseDown
        Dim bn As Byte
        Dim S As Integer

        ' Each output shape's AccessibleDescription holds its 1-based output number; "3" gives bn
        ' = 2 and a mask of 4.
        bn = Val(CType(sender, Microsoft.VisualBasic.PowerPacks.Shape).AccessibleDescription) - 1
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Left click sets the clicked bit in the module's current output status and right
            ' click clears it; any other button sends nothing.
            S = Map(DFXXAddress).Out.Status Or CInt(2 ^ bn)
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            S = Map(DFXXAddress).Out.Status And Not CInt(2 ^ bn)
        Else
            Exit Sub
        End If
        ' Command 16 carries the new 16-bit word split into high and low bytes; S = 261 gives dh =
        ' 1 and dl = 5.
        SetOut(16, CByte(S \ 256), CByte(S And 255))
    End Sub
End Class
