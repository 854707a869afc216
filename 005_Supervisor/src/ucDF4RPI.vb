' Draws one module on a supervision map at a bus address: two module blocks, four input ovals,
' four output rectangles, a name label, an address label and eight description labels. Polling
' code pushes state in through UpdateStatus (bit masks for inputs or outputs) and SetDiagnostic
' (per-block miss count), and asks ValidAddress whether a message belongs here. ShowLabels and
' HideLabels switch between a wide view showing descriptions and a narrow one, with widths scaled
' by a power of two of the zoom level. Clicking an output sends a write through the shared driver,
' while mouse gestures copy, delete or edit through the hosting group form.
Imports Microsoft.VisualBasic.PowerPacks

Public Class ucDF4RPI
    ''' <summary>
    ''' Bus address of this module; it feeds the address label, ValidAddress and the target of
    ''' SetOut, and is 1 until set.
    ''' </summary>
    Dim DFXXAddress As Byte = 1

    Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            DFXXAddress = Value
            lblAdd.Text = Format$(DFXXAddress, "")

            ' Format$ with an empty format gives the plain number, so address 5 yields the module
            ' name for ID followed by "-5".
            Me.AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format$(DFXXAddress, "")
        End Set
    End Property

    ''' <summary>
    ''' Default indexed property, so a caller can write ctl(addr, t); it is true only for a matching
    ''' address with t of 0 (inputs) or 1 (outputs), so an alarm request (t = 2) is never claimed
    ''' here.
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
            ' Fixed type code for this module kind, used to look up its name for
            ' AccessibleDescription.
            Return &H82
        End Get
    End Property

    ''' <summary>
    ''' Only the horizontal position is exposed; Top is left to the container.
    ''' </summary>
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
        Set(ByVal s As String)
            lblName.Text = s
        End Set
    End Property

    Public Property Description(ByVal i As Integer) As String
        Get
            ' Valid indices are 1 to 8, matching DescriptionNum; any other index makes the getter
            ' return Nothing and the setter do nothing.
            Select Case i
                Case 1
                    Description = lblDesc1.Text
                Case 2
                    Description = lblDesc2.Text
                Case 3
                    Description = lblDesc3.Text
                Case 4
                    Description = lblDesc4.Text
                Case 5
                    Description = lblDesc5.Text
                Case 6
                    Description = lblDesc6.Text
                Case 7
                    Description = lblDesc7.Text
                Case 8
                    Description = lblDesc8.Text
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
            End Select
        End Set
    End Property

    Public ReadOnly Property DescriptionNum() As Integer
        Get
            DescriptionNum = 8
        End Get
    End Property

    ''' <summary>
    ''' Scales every shape in the shape container by s; labels are not resized by this.
    ''' </summary>
    Public Sub Shrink(ByVal s As SizeF)

        Dim sh As Shape

        For Each sh In Me.ShapeContainer1.Shapes
            sh.Scale(s)
        Next

    End Sub

    Public Sub ShowLabels(ByVal DFXXZoom As Integer)


        Dim ctl As Object

        'resize the frame
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 2 * 120
        ' Each block is 120 times 2^(zoom-1) wide, so zoom 1 gives 120, zoom 2 gives 240 and zoom
        ' 0 gives 60; the frame and the control are twice that.
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 120
        ' The second block starts where the first ends, so both blocks fill the frame side by
        ' side.
        shpModule2.Left = shpModule1.Width

        ' In the wide view the address label fits inside the first block with equal margins, e.g.
        ' block width 120 and Left 4 give 112.
        lblAdd.Width = shpModule1.Width - (2 * lblAdd.Left)

        lblName.Width = (2 * shpModule1.Width) - (2 * lblName.Left)

        'Show labels
        For Each ctl In Me.Controls
            If TypeOf ctl Is Label Then
                ' Description labels are picked by their name prefix, so any label added later
                ' with that prefix is shown and hidden too.
                If LeftStr(ctl.Name, 7) = "lblDesc" Then ctl.Visible = True
            End If
        Next

        'Set Out
        shpOUT1.Left = shpModule1.Width + shpIN1.Left
        ' Each output sits in the second block at the same offset that input 1 has in the first
        ' block.
        shpOUT2.Left = shpModule1.Width + shpIN1.Left
        shpOUT3.Left = shpModule1.Width + shpIN1.Left
        shpOUT4.Left = shpModule1.Width + shpIN1.Left

        'resize the control
        Me.Width = 2 ^ (DFXXZoom - 1) * 2 * 120

    End Sub

    Public Sub HideLabels(ByVal DFXXZoom As Integer)


        Dim ctl As Object

        'resize the frame
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 2 * 40
        ' The narrow view uses 40 per block, so zoom 1 gives blocks of 40 and a control 80 wide.
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule2.Left = shpModule1.Width

        ' Here the address label spans both blocks, since a single 40-wide block leaves little
        ' room for it.
        lblAdd.Width = (2 * shpModule1.Width) - (2 * lblAdd.Left)

        lblName.Width = (2 * shpModule1.Width) - (2 * lblName.Left)

        'Hide labels
        For Each ctl In Me.Controls
            If TypeOf ctl Is Label Then
                If LeftStr(ctl.Name, 7) = "lblDesc" Then ctl.Visible = False
            End If
        Next

        'Set Out
        shpOUT1.Left = shpModule1.Width + shpIN1.Left
        shpOUT2.Left = shpModule1.Width + shpIN1.Left
        shpOUT3.Left = shpModule1.Width + shpIN1.Left
        shpOUT4.Left = shpModule1.Width + shpIN1.Left

        'resize the control
        Me.Width = 2 ^ (DFXXZoom - 1) * 2 * 40

    End Sub

    ''' <summary>
    ''' s is a bit mask in which bits 0 to 3 map to channels 1 to 4, with a set bit painted red and
    ''' a clear bit lime; e.g. s = 5 with t = 0 makes inputs 1 and 3 red and inputs 2 and 4 lime.
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)


        Select Case t
            Case 0 'inputs

                If s And 1 Then 'input 1
                    shpIN1.FillGradientColor = Color.Red
                Else
                    shpIN1.FillGradientColor = Color.Lime
                End If

                If s And 2 Then 'input 2
                    shpIN2.FillGradientColor = Color.Red
                Else
                    shpIN2.FillGradientColor = Color.Lime
                End If

                If s And 4 Then 'input 3
                    shpIN3.FillGradientColor = Color.Red
                Else
                    shpIN3.FillGradientColor = Color.Lime
                End If

                If s And 8 Then 'input 4
                    shpIN4.FillGradientColor = Color.Red
                Else
                    shpIN4.FillGradientColor = Color.Lime
                End If


            Case 1 'outputs

                If s And 1 Then 'output 1
                    shpOUT1.FillGradientColor = Color.Red
                Else
                    shpOUT1.FillGradientColor = Color.Lime
                End If

                If s And 2 Then 'output 2
                    shpOUT2.FillGradientColor = Color.Red
                Else
                    shpOUT2.FillGradientColor = Color.Lime
                End If

                If s And 4 Then 'output 3
                    shpOUT3.FillGradientColor = Color.Red
                Else
                    shpOUT3.FillGradientColor = Color.Lime
                End If

                If s And 8 Then 'output 4
                    shpOUT4.FillGradientColor = Color.Red
                Else
                    shpOUT4.FillGradientColor = Color.Lime
                End If

            ' Alarms change no shape; only the bit 15 check below applies to them.
            Case 2 'alarms
        End Select

        ' Checked for every t, so any update with bit 15 set turns the address label lime, and
        ' otherwise it goes back to white.
        If s And &H8000 Then 'error condition
            lblAdd.BackColor = Color.Lime
        Else
            lblAdd.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' d is compared as a count: 3 or more paints the block red. t = 0 targets the first block and
    ''' any other t targets the second.
    ''' </summary>
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)

        If t = 0 Then
            If d >= 3 Then 'missed
                shpModule1.BackColor = Color.Red
                shpModule1.BorderColor = Color.OrangeRed
            Else
                shpModule1.BackColor = Color.Green
                shpModule1.BorderColor = Color.ForestGreen
            End If
        Else
            If d >= 3 Then 'missed
                shpModule2.BackColor = Color.Red
                shpModule2.BorderColor = Color.OrangeRed
            Else
                shpModule2.BackColor = Color.Green
                shpModule2.BorderColor = Color.ForestGreen
            End If
        End If

    End Sub

    Public Sub Delete()
        ' Only hides the control; it stays in the parent's Controls collection.
        Me.Hide()
    End Sub

    Private Sub SetOut(ByVal dh As Byte, ByVal dl As Byte)

        ' Marks the shared driver as held by this control's handle for the whole exchange, and the
        ' lock is cleared again whether or not a reply or ack arrives.
        DXPDriver.clsDriver.Locked = Me.Handle
        DXPDriver.clsDriver.Transmit(&H10, DFXXAddress, dh, dl)
        If DXPDriver.clsDriver.DataAvailable Then
            DXPDriver.clsDriver.Process()
            If DXPDriver.clsDriver.Ack Then
                ' On ack the supervisor's poll address becomes 255 plus this address, e.g. 258 for
                ' address 3.
                clsSupervisor.PollAddress = 255 + DFXXAddress
            End If
        End If

        DXPDriver.clsDriver.Locked = Nothing

    End Sub

    Private Sub lblDesc_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDesc1.DoubleClick, lblDesc2.DoubleClick, lblDesc3.DoubleClick, lblDesc4.DoubleClick, lblAdd.DoubleClick, lblDesc7.DoubleClick, lblDesc8.DoubleClick, lblDesc5.DoubleClick, lblDesc6.DoubleClick, lblName.DoubleClick

        Dim t As TextBox
        Dim l As Label
        Dim ctl As Object

        ' Every TextBox on the parent is used as the floating editor.
        For Each ctl In Me.Parent.Controls
            If TypeOf ctl Is TextBox Then
                t = ctl
                l = sender
                If t.Visible Then
                    ' If the editor is already open, its text is first written back to the label
                    ' it was editing, except for the address label, so switching labels keeps the
                    ' pending edit.
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then frmGroup.lblEdit.Text = t.Text
                End If
                frmGroup.lblEdit = l
                ' Records which module owns the edit so the group form can route the result back
                ' here.
                frmGroup.ChangeHandle = Me.Handle

                ' The label's position is relative to this control, so adding this control's
                ' position places the editor over it in the parent's coordinates.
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
   
    ''' <summary>
    ''' Only the left button acts, and Ctrl is checked before Alt and Alt before Shift, so Ctrl+Alt
    ''' copies rather than deletes.
    ''' </summary>
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd.MouseDown, shpModule1.MouseDown, shpModule2.MouseDown

        Dim f As frmGroup

        ' Assumes the hosting form is a frmGroup.
        f = Me.ParentForm

        If e.Button = MouseButtons.Left Then
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                f.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                f.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                If sender Is lblAdd Then
                    ' Shift-click on the address label opens the same editor as a double-click.
                    lblDesc_DoubleClick(sender, e)
                End If
            End If
        End If

    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdd.MouseEnter, lblName.MouseEnter, lblDesc1.MouseEnter, lblDesc2.MouseEnter, lblDesc3.MouseEnter, lblDesc4.MouseEnter, lblDesc5.MouseEnter, lblDesc6.MouseEnter, lblDesc7.MouseEnter, lblDesc8.MouseEnter

        Dim f As mdiMaps

        ' The tooltip component lives on the form that hosts the group form.
        f = Me.ParentForm.ParentForm

        ' The tooltip repeats the label's own text so that text cut off by a narrow label can
        ' still be read.
        f.tltSupervisor.SetToolTip(sender, sender.Text)

    End Sub

    Private Sub shpOUT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpOUT1.MouseEnter, shpOUT2.MouseEnter, shpOUT3.MouseEnter, shpOUT4.MouseEnter

        Dim f As mdiMaps
        Dim sh As RectangleShape

        sh = sender

        f = Me.ParentForm.ParentForm

        ' Shows the shape's Tag text just right of the shape for 1000 ms.
        f.tltSupervisor.Show(sh.Tag, Me, sh.Left + sh.Width, sh.Top, 1000)

    End Sub

    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpIN2.MouseEnter, shpIN3.MouseEnter, shpIN4.MouseEnter

        Dim f As mdiMaps
        Dim sh As OvalShape

        sh = sender

        f = Me.ParentForm.ParentForm

        f.tltSupervisor.Show(sh.Tag, Me, sh.Left + sh.Width, sh.Top, 1000)

    End Sub

    Private Sub shpOUT_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpOUT1.MouseDown, shpOUT2.MouseDown, shpOUT3.MouseDown, shpOUT4.MouseDown

        Dim s As Byte

        ' The output number 1 to 4 is read from the shape's AccessibleDescription and turned into
        ' a bit index 0 to 3.
        s = Val(sender.AccessibleDescription) - 1

        If e.Button = MouseButtons.Left Then
            ' Left click sends the output's bit in both nibbles, e.g. s = 2 gives &H40 + 4 = &H44;
            ' right click sends only the high nibble, &H40.
            SetOut(&H0, &H10 * 2 ^ s + 2 ^ s)
        ElseIf e.Button = MouseButtons.Right Then
            SetOut(&H0, &H10 * 2 ^ s)
        End If

    End Sub

End Class
