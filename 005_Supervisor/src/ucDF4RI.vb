' Displays one module on a supervisor map as a block with two halves. The left half shows four
' inputs at the control's address. The right half shows four outputs, four virtual points and
' paired output shapes tied to the next two addresses. Callers set Address, size the block for a
' zoom level with ShowLabels or HideLabels, and call Configure to choose the output shapes, then
' feed status bits and fault values to UpdateStatus and SetDiagnostic. Clicking an output shape
' sends a set or clear command through clsDriver via SetOut, while chkIn records input ownership
' in the shared Map table.
Imports DXPDriver
Imports LorvoNia
Public Class ucDF4RI
    ''' <summary>
    ''' Defaults to 1. Map, Configure and SetOut all read it, so after changing Address the output
    ''' shapes keep showing the old neighbours until Configure runs again.
    ''' </summary>
    Private DFXXAddress As Byte = 1
    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            DFXXAddress = Value
            ' Keeps the address label and AccessibleDescription in step with the stored address;
            ' the description is the module name for ID followed by "-5" for address 5.
            lblAdd.Text = Format(DFXXAddress)
            Me.AccessibleDescription = GetModuleNameFromID(Me.ID) + "-" + Format(DFXXAddress)
        End Set
    End Property
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            ' Default indexed property: true only when a matches this address. With t = 0 (the
            ' input half) chkIn must also be checked; any other t accepts the address alone.
            If a = DFXXAddress Then
                If t = 0 Then
                    If chkIn.Checked = True Then
                        Return True
                    End If
                Else
                    Return True
                End If
            End If
            Return False
        End Get
    End Property
    Public ReadOnly Property ID() As Byte
        Get
            Return 74
        End Get
    End Property
    Public Property Checked(ByVal i As Integer) As Boolean
        Get
            ' Only index 1 maps to chkIn. The getter returns False for any other index because the
            ' result is never assigned, and the setter ignores those indexes.
            Select Case i
                Case 1 : Checked = chkIn.Checked
                Case Else
            End Select
        End Get
        Set(ByVal Value As Boolean)
            Select Case i
                Case 1 : chkIn.Checked = Value
            End Select
        End Set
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
    Public Property Description(ByVal i As Integer) As String
        Get
            ' Indexes 1-4 map to lblDesc1-4 and 5-12 to lblDesc17-24, which makes the 12 that
            ' DescriptionNum reports; an index outside 1-12 reads as Nothing and a write to it is
            ' dropped.
            Select Case i
                Case 1 : Return lblDesc1.Text
                Case 2 : Return lblDesc2.Text
                Case 3 : Return lblDesc3.Text
                Case 4 : Return lblDesc4.Text
                Case 5 : Return lblDesc17.Text
                Case 6 : Return lblDesc18.Text
                Case 7 : Return lblDesc19.Text
                Case 8 : Return lblDesc20.Text
                Case 9 : Return lblDesc21.Text
                Case 10 : Return lblDesc22.Text
                Case 11 : Return lblDesc23.Text
                Case 12 : Return lblDesc24.Text
            End Select
        End Get
        Set(ByVal Value As String)
            Select Case i
                Case 1 : lblDesc1.Text = Value
                Case 2 : lblDesc2.Text = Value
                Case 3 : lblDesc3.Text = Value
                Case 4 : lblDesc4.Text = Value
                Case 5 : lblDesc17.Text = Value
                Case 6 : lblDesc18.Text = Value
                Case 7 : lblDesc19.Text = Value
                Case 8 : lblDesc20.Text = Value
                Case 9 : lblDesc21.Text = Value
                Case 10 : lblDesc22.Text = Value
                Case 11 : lblDesc23.Text = Value
                Case 12 : lblDesc24.Text = Value
            End Select
        End Set
    End Property
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 12
        End Get
    End Property
    Sub Shrink(ByVal s As SizeF)
        Dim shp As PowerPacks.Shape
        ' Scales each PowerPacks shape by s; labels and other child controls are not scaled here.
        For Each shp In ShapeContainer1.Shapes
            shp.Scale(s)
        Next
    End Sub
    Sub ShowLabels(ByVal DFXXZoom As Integer)
        Dim c As Object
        ' Width doubles per zoom step: zoom 1 gives a 240-wide frame with two 120-wide halves,
        ' zoom 2 gives 480 and 240. shpModule2 then starts where shpModule1 ends.
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 2 * 120
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule2.Left = shpModule1.Width
        ' The address and name labels span both halves, with the margin lblAdd.Left kept on each
        ' side.
        lblAdd.Width = shpModule1.Width * 2 - 2 * lblAdd.Left
        lblName.Width = shpModule1.Width * 2 - 2 * lblAdd.Left
        ' Every lblDesc label is shown first, and then 21-24 and, when chkIn is unchecked, the
        ' input labels and shapes are hidden, so the result does not depend on what HideLabels
        ' left behind.
        For Each c In Controls
            If TypeOf c Is System.Windows.Forms.Label Then
                If LeftStr(CType(c, System.Windows.Forms.Label).Name, 7) = "lblDesc" Then CType(c, System.Windows.Forms.Label).Visible = True
            End If
        Next
        lblDesc21.Visible = False
        lblDesc22.Visible = False
        lblDesc23.Visible = False
        lblDesc24.Visible = False
        If chkIn.Checked = False Then
            shpIN1.Visible = False
            shpIN2.Visible = False
            shpIN3.Visible = False
            shpIN4.Visible = False
            lblDesc1.Visible = False
            lblDesc2.Visible = False
            lblDesc3.Visible = False
            lblDesc4.Visible = False
        End If
        ' Output, virtual and paired shapes sit at the same offset inside the right half that
        ' shpIN1 has in the left half, so they follow the half width when it changes.
        shpOUT1.Left = shpModule1.Width + shpIN1.Left
        shpOUT2.Left = shpModule1.Width + shpIN1.Left
        shpOUT3.Left = shpModule1.Width + shpIN1.Left
        shpOUT4.Left = shpModule1.Width + shpIN1.Left
        shpVIRT1.Left = shpModule1.Width + shpIN1.Left
        shpVIRT2.Left = shpModule1.Width + shpIN1.Left
        shpVIRT3.Left = shpModule1.Width + shpIN1.Left
        shpVIRT4.Left = shpModule1.Width + shpIN1.Left
        shpOUT1S.Left = shpModule1.Width + shpIN1.Left
        shpOUT2S.Left = shpModule1.Width + shpIN1.Left
        shpOUT3S.Left = shpModule1.Width + shpIN1.Left
        shpOUT4S.Left = shpModule1.Width + shpIN1.Left
        Me.Width = 2 ^ (DFXXZoom - 1) * 2 * 120
    End Sub
    Sub HideLabels(ByVal DFXXZoom As Integer)
        Dim c As Object
        ' Same layout as ShowLabels with 40 per half instead of 120, so zoom 1 gives an 80-wide
        ' block; all description labels are hidden and input visibility is left as it was.
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 2 * 40
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule2.Left = shpModule1.Width
        lblAdd.Width = shpModule1.Width * 2 - 2 * lblAdd.Left
        lblName.Width = shpModule1.Width * 2 - 2 * lblAdd.Left
        For Each c In Controls
            If TypeOf c Is System.Windows.Forms.Label Then
                If LeftStr(CType(c, System.Windows.Forms.Label).Name, 7) = "lblDesc" Then CType(c, System.Windows.Forms.Label).Visible = False
            End If
        Next
        shpOUT1.Left = shpModule1.Width + shpIN1.Left
        shpOUT2.Left = shpModule1.Width + shpIN1.Left
        shpOUT3.Left = shpModule1.Width + shpIN1.Left
        shpOUT4.Left = shpModule1.Width + shpIN1.Left
        shpVIRT1.Left = shpModule1.Width + shpIN1.Left
        shpVIRT2.Left = shpModule1.Width + shpIN1.Left
        shpVIRT3.Left = shpModule1.Width + shpIN1.Left
        shpVIRT4.Left = shpModule1.Width + shpIN1.Left
        shpOUT1S.Left = shpModule1.Width + shpIN1.Left
        shpOUT2S.Left = shpModule1.Width + shpIN1.Left
        shpOUT3S.Left = shpModule1.Width + shpIN1.Left
        shpOUT4S.Left = shpModule1.Width + shpIN1.Left
        Me.Width = (2 ^ (DFXXZoom - 1) * 2 * 40)
    End Sub
    Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        Dim i As Integer
        ' i is never assigned, so it stays 0 and the bit numbers are absolute. With t = 0, bits
        ' 0-3 drive the four inputs; with t = 1, bits 0-3 drive OUT1-4 and bits 4-7 drive VIRT1-4.
        ' A set bit paints red and a clear bit lime; a is not read.
        Select Case t
            Case 0
                If s And (2 ^ i) Then shpIN1.FillGradientColor = Color.Red Else shpIN1.FillGradientColor = Color.Lime
                If s And (2 ^ (i + 1)) Then shpIN2.FillGradientColor = Color.Red Else shpIN2.FillGradientColor = Color.Lime
                If s And (2 ^ (i + 2)) Then shpIN3.FillGradientColor = Color.Red Else shpIN3.FillGradientColor = Color.Lime
                If s And (2 ^ (i + 3)) Then shpIN4.FillGradientColor = Color.Red Else shpIN4.FillGradientColor = Color.Lime
            Case 1
                If s And (2 ^ i) Then shpOUT1.FillGradientColor = Color.Red Else shpOUT1.FillGradientColor = Color.Lime
                If s And (2 ^ (i + 1)) Then shpOUT2.FillGradientColor = Color.Red Else shpOUT2.FillGradientColor = Color.Lime
                If s And (2 ^ (i + 2)) Then shpOUT3.FillGradientColor = Color.Red Else shpOUT3.FillGradientColor = Color.Lime
                If s And (2 ^ (i + 3)) Then shpOUT4.FillGradientColor = Color.Red Else shpOUT4.FillGradientColor = Color.Lime
                If s And (2 ^ (i + 4)) Then shpVIRT1.FillGradientColor = Color.Red Else shpVIRT1.FillGradientColor = Color.Lime
                If s And (2 ^ (i + 5)) Then shpVIRT2.FillGradientColor = Color.Red Else shpVIRT2.FillGradientColor = Color.Lime
                If s And (2 ^ (i + 6)) Then shpVIRT3.FillGradientColor = Color.Red Else shpVIRT3.FillGradientColor = Color.Lime
                If s And (2 ^ (i + 7)) Then shpVIRT4.FillGradientColor = Color.Red Else shpVIRT4.FillGradientColor = Color.Lime
                ' Each paired shape reads two adjacent bits. The low bit wins (OUT1S red fading to
                ' blue), otherwise the high bit applies (OUT1S solid red, OUT2S red fading),
                ' otherwise both are neutral. Example: s = 6 sets bits 1 and 2, so pair 1 shows
                ' the high-bit form and pair 2 the low-bit form.
                If s And (2 ^ i) Then
                    shpOUT1S.FillColor = Color.Red
                    shpOUT1S.FillGradientColor = Color.LightSkyBlue
                    shpOUT2S.FillColor = Color.LightSkyBlue
                    shpOUT2S.FillGradientColor = Color.LightSkyBlue
                ElseIf s And (2 * 2 ^ i) Then
                    shpOUT1S.FillColor = Color.Red
                    shpOUT1S.FillGradientColor = Color.Red
                    shpOUT2S.FillColor = Color.Red
                    shpOUT2S.FillGradientColor = Color.LightSkyBlue
                Else
                    shpOUT1S.FillColor = Color.DimGray
                    shpOUT1S.FillGradientColor = Color.DimGray
                    shpOUT2S.FillColor = Color.LightSkyBlue
                    shpOUT2S.FillGradientColor = Color.LightSkyBlue
                End If
                If s And (2 ^ (i + 2)) Then
                    shpOUT3S.FillColor = Color.Red
                    shpOUT3S.FillGradientColor = Color.LightSkyBlue
                    shpOUT4S.FillColor = Color.LightSkyBlue
                    shpOUT4S.FillGradientColor = Color.LightSkyBlue
                ElseIf s And (2 * 2 ^ (i + 2)) Then
                    shpOUT3S.FillColor = Color.Red
                    shpOUT3S.FillGradientColor = Color.Red
                    shpOUT4S.FillColor = Color.Red
                    shpOUT4S.FillGradientColor = Color.LightSkyBlue
                Else
                    shpOUT3S.FillColor = Color.DimGray
                    shpOUT3S.FillGradientColor = Color.DimGray
                    shpOUT4S.FillColor = Color.LightSkyBlue
                    shpOUT4S.FillGradientColor = Color.LightSkyBlue
                End If
        End Select
    End Sub
    Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        ' A fault value d of 3 or more turns a half red and anything lower turns it green. t = 0
        ' colours the input half, t = 1 the output half, and any other t changes nothing.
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
    Sub Configure()
        ' Output pair 1-2 follows the entry at address+1 and pair 3-4 the entry at address+2. When
        ' the compiler table or Map gives 90 for that address, the paired S shapes replace the
        ' plain outputs and the pair's second description label is hidden.
        If clsCompiler.OUTType(DFXXAddress + 1) = 90 Or Map(DFXXAddress + 1).Out.id = 90 Then
            shpOUT1.Visible = False
            shpOUT2.Visible = False
            shpOUT1S.Visible = True
            shpOUT2S.Visible = True
            lblDesc18.Visible = False
        Else
            shpOUT1.Visible = True
            shpOUT2.Visible = True
            shpOUT1S.Visible = False
            shpOUT2S.Visible = False
            lblDesc18.Visible = True
        End If
        If clsCompiler.OUTType(DFXXAddress + 2) = 90 Or Map(DFXXAddress + 2).Out.id = 90 Then
            shpOUT3.Visible = False
            shpOUT4.Visible = False
            shpOUT3S.Visible = True
            shpOUT4S.Visible = True
            lblDesc20.Visible = False
        Else
            shpOUT3.Visible = True
            shpOUT4.Visible = True
            shpOUT3S.Visible = False
            shpOUT4S.Visible = False
            lblDesc20.Visible = True
        End If
    End Sub
    Sub Delete()
        ' Only hides the control; it stays in its parent and keeps any Map claim made through
        ' chkIn.
        Me.Hide()
    End Sub
    Private Sub SetOut(ByVal c As Byte, ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte)
        Dim h As IntPtr
        ' Locked holds this control's handle for the exchange and is then set to h, which is never
        ' assigned and so is IntPtr.Zero. If a reply is waiting and acknowledged, PollAddress
        ' becomes 255 + a, e.g. 260 for address 5.
        clsDriver.Locked = Handle
        clsDriver.Transmit(c, a, dh, dl)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack Then clsSupervisor.PollAddress = 255 + a
        End If
        clsDriver.Locked = h
    End Sub
    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc17.DoubleClick, lblDesc4.DoubleClick, lblDesc3.DoubleClick, lblDesc2.DoubleClick, lblDesc1.DoubleClick, lblName.DoubleClick, lblAdd.DoubleClick, lblDesc22.DoubleClick, lblDesc21.DoubleClick, lblDesc20.DoubleClick, lblDesc19.DoubleClick, lblDesc18.DoubleClick, lblDesc24.DoubleClick, lblDesc23.DoubleClick
        Dim c As Object
        Dim txt As System.Windows.Forms.TextBox, lbl As System.Windows.Forms.Label
        ' Each text box on the parent is handled the same way. A visible box first writes its text
        ' back to the label being edited, unless that label's name starts with lblAdd. The box is
        ' then placed over the clicked label in parent coordinates, loaded with the label's text
        ' and font, and focused. frmGroup.lblEdit and ChangeHandle record the label and module
        ' that the next write-back goes to.
        For Each c In Parent.Controls
            If TypeOf c Is System.Windows.Forms.TextBox Then
                txt = c
                lbl = sender
                If txt.Visible = True Then
                    If LeftStr(CType(frmGroup.lblEdit, System.Windows.Forms.Label).Name, 6) <> "lblAdd" Then
                        CType(frmGroup.lblEdit, System.Windows.Forms.Label).Text = txt.Text
                    End If
                End If
                frmGroup.lblEdit = lbl
                frmGroup.ChangeHandle = Handle
                txt.Top = Top + lbl.Top
                txt.Left = Left + lbl.Left
                txt.Size = lbl.Size
                txt.Text = lbl.Text
                txt.Font = lbl.Font
                txt.SelectAll()
                txt.Visible = True
                txt.Focus()
            End If
        Next
    End Sub
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpModule1.MouseDown, shpModule2.MouseDown, lblAdd.MouseDown
        Dim f As frmGroup = ParentForm
        ' Left-click modifiers are tested in the order Ctrl, Alt, Shift, so Ctrl+Alt copies rather
        ' than deletes. Shift opens the editor only when the address label itself was clicked.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If Control.ModifierKeys And Keys.Control Then
                f.CopyModule(Me.Handle)
            ElseIf Control.ModifierKeys And Keys.Alt Then
                f.DeleteModule(Me.Handle)
            ElseIf Control.ModifierKeys And Keys.Shift Then
                If sender Is lblAdd Then lblDesc_DoubleClick(sender, e)
            End If
        End If
    End Sub
    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc1.MouseEnter, lblDesc2.MouseEnter, lblDesc3.MouseEnter, lblDesc4.MouseEnter, lblDesc22.MouseEnter, lblDesc21.MouseEnter, lblDesc20.MouseEnter, lblDesc19.MouseEnter, lblDesc18.MouseEnter, lblDesc17.MouseEnter, lblDesc24.MouseEnter, lblDesc23.MouseEnter, lblName.MouseEnter, lblAdd.MouseEnter
        ' The tooltip host is the form two levels up, so it must be an mdiMaps; hovering a label
        ' shows that label's own text.
        Dim f As mdiMaps = ParentForm.ParentForm
        f.tltSupervisor.SetToolTip(sender, sender.Text)
    End Sub
    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpIN2.MouseEnter, shpIN3.MouseEnter, shpIN4.MouseEnter
        Dim f As mdiMaps = ParentForm.ParentForm
        Dim shp As PowerPacks.OvalShape = sender
        ' Shows the shape's Tag just right of the shape for 1000 ms.
        f.tltSupervisor.Show(shp.Tag, Me, shp.Left + shp.Width, shp.Top, 1000)
    End Sub
    Private Sub shpOUT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpOUT1.MouseEnter, shpOUT3.MouseEnter, shpOUT2.MouseEnter, shpOUT4.MouseEnter, shpVIRT1.MouseEnter, shpVIRT2.MouseEnter, shpVIRT3.MouseEnter, shpVIRT4.MouseEnter, shpOUT1S.MouseEnter, shpOUT2S.MouseEnter, shpOUT3S.MouseEnter, shpOUT4S.MouseEnter
        Dim f As mdiMaps = ParentForm.ParentForm
        Dim shp As PowerPacks.RectangleShape = sender
        f.tltSupervisor.Show(shp.Tag, Me, shp.Left + shp.Width, shp.Top, 1000)
    End Sub
    Private Sub shpOUT_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpOUT1.MouseDown, shpOUT3.MouseDown, shpOUT2.MouseDown, shpOUT4.MouseDown, shpVIRT1.MouseDown, shpVIRT2.MouseDown, shpVIRT3.MouseDown, shpVIRT4.MouseDown, shpOUT1S.MouseDown, shpOUT2S.MouseDown, shpOUT3S.MouseDown, shpOUT4S.MouseDown
        ' The shape's AccessibleDescription holds a 1-based point number, and i is that number
        ' minus one. For i 0-3, s is set when the pair's S shape is visible, which happens after
        ' Configure has switched that pair.
        Dim s As Boolean = False, i As Byte = Val(sender.AccessibleDescription) - 1
        Select Case i
            Case 0, 1 : If shpOUT1S.Visible Then s = True
            Case 2, 3 : If shpOUT3S.Visible Then s = True
        End Select
        If s = True Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Paired mode sends a two-bit mask covering the pair and sets only the clicked
                ' bit: i = 1 gives dh = 3, dl = 2; i = 2 gives dh = 12, dl = 4. A right click
                ' sends the same mask with 0, clearing both bits.
                SetOut(18, DFXXAddress, 3 * 4 ^ (i \ 2), 2 ^ i)
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
                SetOut(18, DFXXAddress, 3 * 4 ^ (i \ 2), 0)
            End If
        Else
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Plain mode masks a single bit. Indexes 0-7 use command 18 with bit i, and 8 and
                ' up use command 19 with bit i - 8; e.g. i = 9 sends 19 with dh = dl = 2. A right
                ' click sends a zero value.
                If i < 8 Then SetOut(18, DFXXAddress, 2 ^ i, 2 ^ i) Else SetOut(19, DFXXAddress, 2 ^ (i - 8), 2 ^ (i - 8))
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
                If i < 8 Then SetOut(18, DFXXAddress, 2 ^ i, 0) Else SetOut(19, DFXXAddress, 2 ^ (i - 8), 0)
            End If
        End If
    End Sub
    Private Sub chkIn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIn.CheckedChanged
        Dim f As frmGroup = ParentForm
        If chkIn.Checked Then
            ' If another module type owns this address's input entry, the box is unchecked. That
            ' raises this event again, and the unchecked path hides the input half and leaves the
            ' other owner's id in place.
            If Map(DFXXAddress).Inp.id <> 0 And Map(DFXXAddress).Inp.id <> Me.ID Then chkIn.Checked = False : Exit Sub
            shpIN1.Visible = True
            shpIN2.Visible = True
            shpIN3.Visible = True
            shpIN4.Visible = True
            lblDesc1.Visible = True
            lblDesc2.Visible = True
            lblDesc3.Visible = True
            lblDesc4.Visible = True
            shpModule1.Visible = True
            ' Checking claims this address's input entry in Map with ID; unchecking sets it back
            ' to 0 unless another module type holds it.
            Map(DFXXAddress).Inp.id = Me.ID
        Else
            shpIN1.Visible = False
            shpIN2.Visible = False
            shpIN3.Visible = False
            shpIN4.Visible = False
            lblDesc1.Visible = False
            lblDesc2.Visible = False
            lblDesc3.Visible = False
            lblDesc4.Visible = False
            shpModule1.Visible = False
            If Map(DFXXAddress).Inp.id <> 0 And Map(DFXXAddress).Inp.id <> Me.ID Then Exit Sub
            Map(DFXXAddress).Inp.id = 0
        End If
        ' Both the claim and the release paths reset the input fault count to 0, and SetDiagnostic
        ' then paints the input half green.
        Map(DFXXAddress).Inp.Fail = 0
        SetDiagnostic(Map(DFXXAddress).Inp.Fail, DFXXAddress, 0)
    End Sub
End Class
