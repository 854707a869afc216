' Draws one addressed module with two outputs on a group map and links it to the serial driver.
' The Address property keeps the module's address, which the captions, the address check and every
' command sent share. UpdateStatus and SetDiagnostic colour the outputs, the address label and the
' module frame from values they are given. Clicking an output sends a command through clsDriver.
' Label double-clicks and modifier-clicks hand editing, copying and deleting to the parent
' frmGroup form.
Imports Microsoft.VisualBasic.PowerPacks
Imports DXPDriver

Public Class ucDFANAO
    ''' <summary>
    ''' Starts at 1 until Address is set, so SetOut sends to address 1 by default.
    ''' </summary>
    Private DFXXAddress As Byte = &H1

    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal value As Byte)
            DFXXAddress = value
            Me.lblAdd.Text = Format(DFXXAddress, "0")
            ' Builds a caption such as "name-5" from the module name for ID and the decimal
            ' address.
            Me.AccessibleDescription = GetModuleNameFromID(Me.ID) & "-" & Format(DFXXAddress, "0")
        End Set
    End Property

    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            ' The match counts only when t is 1, so a call that passes only the address always
            ' returns False.
            If a = DFXXAddress Then
                If t = 1 Then Return True
            End If

            Return False
        End Get
    End Property

    Public ReadOnly Property ID() As Byte
        Get
            Return &H89 'DFXX
        End Get
    End Property

    Public Property Position() As Integer
        Get
            Return Me.Left
        End Get
        Set(ByVal value As Integer)
            Me.Left = value
        End Set
    End Property

    Public Property Label() As String
        Get
            Return lblName.Text
        End Get
        Set(ByVal value As String)
            lblName.Text = value
        End Set
    End Property

    Public Property Description(ByVal i As Integer) As String
        Get
            ' Only indexes 1 and 2 exist, matching DescriptionNum; any other index reads as
            ' Nothing and writes are ignored.
            Select Case i
                Case 1
                    Return lblDesc1.Text
                Case 2
                    Return lblDesc2.Text

                Case Else
                    Return Nothing
            End Select
        End Get
        Set(ByVal value As String)
            Select Case i
                Case 1
                    lblDesc1.Text = value
                Case 2
                    lblDesc2.Text = value

            End Select
        End Set
    End Property

    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 2
        End Get
    End Property

   
    Public Sub Shrink(ByVal s As System.Drawing.SizeF)

        Dim oEach As Shape

        ' Only the PowerPacks shapes are scaled; the labels keep their size.
        For Each oEach In Me.ShapeContainer1.Shapes
            oEach.Scale(s)
        Next


    End Sub

    Public Sub ShowLabels(ByVal DFXXZoom As Integer)

        ' Width doubles with each zoom step: zoom 1 gives 120, zoom 2 gives 240.
        shpModule.Width = 2 ^ (DFXXZoom - 1) * 120
        ' Subtracting twice the left offset leaves the same margin on both sides of the label.
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left
        Me.Width = 2 ^ (DFXXZoom - 1) * 120
    End Sub

    Public Sub HideLabels(ByVal DFXXZoom As Integer)

        ' Narrow form at one third of the ShowLabels width: zoom 2 gives 80.
        shpModule.Width = 2 ^ (DFXXZoom - 1) * 40
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left
        Me.Width = 2 ^ (DFXXZoom - 1) * 40
    End Sub

    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)

        ' Example: s = &H8001 turns output 1 red, output 2 lime and the address label lime.
        If (s And &H1) <> 0 Then
            'The first bit is on (24V on): make it red
            Me.shpOUT1.FillGradientColor = System.Drawing.Color.Red
        Else
            Me.shpOUT1.FillGradientColor = System.Drawing.Color.Lime
        End If

        If (s And &H2) <> 0 Then
            'The second bit is on (24V on): make it red
            Me.shpOUT2.FillGradientColor = System.Drawing.Color.Red
        Else
            Me.shpOUT2.FillGradientColor = System.Drawing.Color.Lime
        End If

        If (s And &H8000) <> 0 Then
            'The last bit is on (Transmission OK)
            'Make it green
            Me.lblAdd.BackColor = System.Drawing.Color.Lime
        Else
            'Make it white
            Me.lblAdd.BackColor = System.Drawing.Color.White
        End If


    End Sub

    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)

        ' Diagnostic codes 0 to 2 show green, and 3 or more show red.
        If d >= 3 Then
            Me.shpModule.BackColor = System.Drawing.Color.Red
        Else
            Me.shpModule.BackColor = System.Drawing.Color.Green
        End If


    End Sub

    Public Sub Delete()
        ' Only hides the control; it stays in its parent's Controls.
        Me.Hide()
    End Sub

    Private Sub SetOut(ByVal dh As Byte, ByVal dl As Byte)
        ' Holds the driver lock under this control's handle for the transmit and reply, then
        ' releases it.
        clsDriver.Locked = Me.Handle

        clsDriver.Transmit(&H16, DFXXAddress, dh, dl)

        If clsDriver.DataAvailable Then
            clsDriver.Process()
            ' Example: with address 1 and an acknowledgement, PollAddress becomes 256.
            If clsDriver.Ack = True Then clsSupervisor.PollAddress = 255 + DFXXAddress
        End If

        clsDriver.Locked = Nothing

    End Sub

    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdd.DoubleClick, lblDesc1.DoubleClick, lblDesc2.DoubleClick, lblName.DoubleClick

        Dim ctlEach As Object

        ' Every TextBox in the parent is treated as the shared editor and moved over the clicked
        ' label.
        For Each ctlEach In Me.Parent.Controls
            If TypeOf ctlEach Is TextBox Then
                Dim txtEdit As TextBox
                txtEdit = CType(ctlEach, TextBox)
                Dim lblDesc As Label
                lblDesc = CType(sender, Label)

                ' A visible editor still holds an unfinished edit, which is written back to the
                ' previous label first. Address labels are excluded, and lblEdit must already be
                ' set here.
                If txtEdit.Visible Then
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
                        frmGroup.lblEdit.Text = txtEdit.Text
                    End If

                End If

                frmGroup.lblEdit = lblDesc
                frmGroup.ChangeHandle = Me.Handle


                ' Adds the control's offset to the label's offset because the editor lives in the
                ' parent's coordinates.
                txtEdit.Top = Me.Top + lblDesc.Top
                txtEdit.Left = Me.Left + lblDesc.Left
                txtEdit.Size = lblDesc.Size

                txtEdit.Text = lblDesc.Text
                txtEdit.Font = lblDesc.Font
                txtEdit.SelectAll()
                txtEdit.Visible = True
                txtEdit.Focus()
            End If
        Next

    End Sub

    Private Sub lblAdd_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpModule.MouseDown, lblAdd.MouseDown

        'To copy a module: control-click
        'To delete a module: alt-click
        'To edit the address: shift-click
        Dim parFrm As frmGroup
        parFrm = CType(Me.ParentForm, frmGroup)


        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Modifiers are tested in the order Control, Alt, Shift, so Control wins when several
            ' are held.
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                'control is pressed down

                parFrm.CopyModule((Me.Handle))
                Exit Sub
            End If

            If (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                'alt is pressed down

                parFrm.DeleteModule((Me.Handle))
                Exit Sub
            End If

            If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                'shift is pressed down
                If sender Is Me.lblAdd Then
                    Me.lblDesc_DoubleClick(sender, e)
                End If
            End If

        End If
    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDesc1.MouseEnter, lblDesc2.MouseEnter, lblName.MouseEnter, lblAdd.MouseEnter

        Dim parFrm As mdiMaps
        ' Assumes the group form sits inside an mdiMaps form, whose shared tooltip is used.
        parFrm = CType(Me.ParentForm.ParentForm, mdiMaps)


        parFrm.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)

    End Sub

    Private Sub shpOUT_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpOUT2.MouseEnter, shpOUT1.MouseEnter
        Dim parFrm As mdiMaps
        parFrm = CType(Me.ParentForm.ParentForm, mdiMaps)


        Dim s As RectangleShape
        s = CType(sender, RectangleShape)


        ' Shows the shape's Tag beside its right edge for one second.
        parFrm.tltSupervisor.Show(CStr(s.Tag), Me, s.Left + s.Width, s.Top, 1000)

    End Sub

    Private Sub shpOUT_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpOUT2.MouseDown, shpOUT1.MouseDown

        Dim n As Byte
        'convert the output number into a zero-based index
        n = Val(CType(sender, Shape).AccessibleDescription) - 1

        ' Output 1 (n = 0) sends 17 on a left click and 16 on a right click. Output 2 sends 34 or
        ' 32. The upper nibble carries the output's bit, and the lower nibble repeats it only on a
        ' left click.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            'set command 4 + output
            SetOut(0, 16 * (2 ^ n) + (2 ^ n))
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            SetOut(0, 16 * (2 ^ n))
        End If
    End Sub
End Class
