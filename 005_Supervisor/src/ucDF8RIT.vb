''' <summary>
''' Draws one module on a group map as a user control: a frame split into two halves (shpModule1,
''' shpModule2), eight input lamps, eight output lamps, eight paired "S" output shapes and sixteen
''' editable description labels. Address holds the module's bus address. Configure reads it to
''' choose, for each output pair, between two single lamps and the paired S shapes, so it needs
''' Address set first. UpdateStatus and SetDiagnostic recolour shapes from values the caller passes
''' in. ShowLabels and HideLabels rebuild the layout for a zoom level, and a click on an output
''' shape sends a command through SetOut to the driver.
''' </summary>
Public Class ucDF8RIT
    ''' <summary>
    ''' Bus address of this module, 1 until the Address setter runs; ValidAddress, Configure and
    ''' every SetOut call read it.
    ''' </summary>
    Private DFXXAddress As Byte = 1

#Region "Properties"
    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            DFXXAddress = Value
            ' Format with no pattern gives the plain decimal text, so address 5 shows as "5".
            lblAdd.Text = Format(DFXXAddress)
            ' Builds the text from the module name for the fixed ID 10 plus the address, e.g. name
            ' & "-5"; rebuilt on each Address change.
            Me.AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format(DFXXAddress)
        End Set
    End Property
    ''' <summary>
    ''' Default indexer: True only when a equals this module's address and t is 0 or 1, the two t
    ''' values UpdateStatus and SetDiagnostic act on; ValidAddress(5, 2) is False even at address 5.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            ' Nested single-line If: a matching address with any other t falls through to the
            ' False below.
            If a = DFXXAddress Then If t = 0 Or t = 1 Then Return True
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Constant 10, passed to GetModuleNameFromID by the Address setter.
    ''' </summary>
    Public ReadOnly Property ID() As Byte
        Get
            Return 10
        End Get
    End Property

    ''' <summary>
    ''' Horizontal placement only; maps straight onto the control's Left.
    ''' </summary>
    Public Property Position() As Integer
        Get
            Return Me.Left
        End Get
        Set(ByVal n As Integer)
            Me.Left = n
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
    ''' Index 1 to 8 maps to lblDesc1 to lblDesc8, and 9 to 16 to lblDesc17 to lblDesc24; outside 1
    ''' to 16 the getter returns Nothing and the setter changes nothing.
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
                Case 7 : Return lblDesc7.Text
                Case 8 : Return lblDesc8.Text
                ' The label names jump from 8 to 17 here, so index 9 is lblDesc17, not lblDesc9.
                Case 9 : Return lblDesc17.Text
                Case 10 : Return lblDesc18.Text
                Case 11 : Return lblDesc19.Text
                Case 12 : Return lblDesc20.Text
                Case 13 : Return lblDesc21.Text
                Case 14 : Return lblDesc22.Text
                Case 15 : Return lblDesc23.Text
                Case 16 : Return lblDesc24.Text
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
                Case 9 : lblDesc17.Text = Value
                Case 10 : lblDesc18.Text = Value
                Case 11 : lblDesc19.Text = Value
                Case 12 : lblDesc20.Text = Value
                Case 13 : lblDesc21.Text = Value
                Case 14 : lblDesc22.Text = Value
                Case 15 : lblDesc23.Text = Value
                Case 16 : lblDesc24.Text = Value
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Matches the sixteen indices Description accepts.
    ''' </summary>
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 16
        End Get
    End Property
#End Region

#Region "Public Methods"
    ''' <summary>
    ''' Scales each shape in ShapeContainer1 by s; labels and the control's own size are left as
    ''' they are.
    ''' </summary>
    Sub Shrink(ByVal s As SizeF)
        Dim sh As PowerPacks.Shape
        For Each sh In Me.ShapeContainer1.Shapes
            sh.Scale(s)
        Next
    End Sub

    ''' <summary>
    ''' Wide layout: each half is 120 * 2^(zoom - 1) wide, so zoom 1 gives halves of 120 and a frame
    ''' of 240, and zoom 2 gives 240 and 480.
    ''' </summary>
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)

        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 2 * 120
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 120
        ' Puts the right half directly after the left one so the two halves touch.
        shpModule2.Left = shpModule1.Width
        ' Both labels span the full frame less a margin of lblAdd.Left on each side; lblName uses
        ' lblAdd's margin too, so the two stay aligned.
        lblAdd.Width = 2 * shpModule1.Width - 2 * lblAdd.Left
        lblName.Width = 2 * shpModule1.Width - 2 * lblAdd.Left
        Dim c
        ' Description labels are chosen by their name through LeftStr against "lblDesc", not by a
        ' list. This also shows lblDesc18, 20, 22 and 24 again after Configure hid them.
        For Each c In Me.Controls()
            If TypeOf c Is Label AndAlso LeftStr(CType(c, Label).Name, 7) = "lblDesc" Then
                CType(c, Label).Visible = True
            End If
        Next

        ' Each output shape sits in the right half at the same offset shpIN1 has in the left; with
        ' zoom 1 and shpIN1.Left = 10 that is 120 + 10 = 130.
        shpOUT1.Left = shpModule1.Width + shpIN1.Left
        shpOUT2.Left = shpModule1.Width + shpIN1.Left
        shpOUT3.Left = shpModule1.Width + shpIN1.Left
        shpOUT4.Left = shpModule1.Width + shpIN1.Left
        shpOUT5.Left = shpModule1.Width + shpIN1.Left
        shpOUT6.Left = shpModule1.Width + shpIN1.Left
        shpOUT7.Left = shpModule1.Width + shpIN1.Left
        shpOUT8.Left = shpModule1.Width + shpIN1.Left
        shpOUT1S.Left = shpModule1.Width + shpIN1.Left
        shpOUT2S.Left = shpModule1.Width + shpIN1.Left
        shpOUT3S.Left = shpModule1.Width + shpIN1.Left
        shpOUT4S.Left = shpModule1.Width + shpIN1.Left
        shpOUT5S.Left = shpModule1.Width + shpIN1.Left
        shpOUT6S.Left = shpModule1.Width + shpIN1.Left
        shpOUT7S.Left = shpModule1.Width + shpIN1.Left
        shpOUT8S.Left = shpModule1.Width + shpIN1.Left


        ' The control's width equals the frame width, so nothing outside the frame is visible.
        Me.Width = 2 ^ (DFXXZoom - 1) * 2 * 120

    End Sub

    ''' <summary>
    ''' Narrow layout: the same steps as ShowLabels with 40 in place of 120, so zoom 1 gives halves
    ''' of 40 and a width of 80, and all description labels are hidden.
    ''' </summary>
    Public Sub HideLabels(ByVal DFXXZoom As Integer)

        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 2 * 40
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule2.Left = shpModule1.Width
        lblAdd.Width = 2 * shpModule1.Width - 2 * lblAdd.Left
        lblName.Width = 2 * shpModule1.Width - 2 * lblAdd.Left

        Dim c
        For Each c In Me.Controls()
            ' Same name test as in ShowLabels, here hiding the labels.
            If TypeOf c Is Label AndAlso LeftStr(CType(c, Label).Name, 7) = "lblDesc" Then
                CType(c, Label).Visible = False
            End If
        Next

        shpOUT1.Left = shpModule1.Width + shpIN1.Left
        shpOUT2.Left = shpModule1.Width + shpIN1.Left
        shpOUT3.Left = shpModule1.Width + shpIN1.Left
        shpOUT4.Left = shpModule1.Width + shpIN1.Left
        shpOUT5.Left = shpModule1.Width + shpIN1.Left
        shpOUT6.Left = shpModule1.Width + shpIN1.Left
        shpOUT7.Left = shpModule1.Width + shpIN1.Left
        shpOUT8.Left = shpModule1.Width + shpIN1.Left
        shpOUT1S.Left = shpModule1.Width + shpIN1.Left
        shpOUT2S.Left = shpModule1.Width + shpIN1.Left
        shpOUT3S.Left = shpModule1.Width + shpIN1.Left
        shpOUT4S.Left = shpModule1.Width + shpIN1.Left
        shpOUT5S.Left = shpModule1.Width + shpIN1.Left
        shpOUT6S.Left = shpModule1.Width + shpIN1.Left
        shpOUT7S.Left = shpModule1.Width + shpIN1.Left
        shpOUT8S.Left = shpModule1.Width + shpIN1.Left

        ' Control width follows the narrow frame width.
        Me.Width = 2 ^ (DFXXZoom - 1) * 2 * 40

    End Sub

    ''' <summary>
    ''' s is a bit mask, bit n for lamp n + 1; only the low eight bits are read, and a is not used.
    ''' t = 0 colours the inputs, t = 1 the outputs, and any other t does nothing.
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        Select Case t
            Case 0
                ' A set bit gives a red gradient and a clear bit lime; s = 5 turns IN1 and IN3 red
                ' and the other six lime. Only FillGradientColor changes.
                If s And 1 Then shpIN1.FillGradientColor = Color.Red Else shpIN1.FillGradientColor = Color.Lime
                If s And 2 Then shpIN2.FillGradientColor = Color.Red Else shpIN2.FillGradientColor = Color.Lime
                If s And 4 Then shpIN3.FillGradientColor = Color.Red Else shpIN3.FillGradientColor = Color.Lime
                If s And 8 Then shpIN4.FillGradientColor = Color.Red Else shpIN4.FillGradientColor = Color.Lime
                If s And 16 Then shpIN5.FillGradientColor = Color.Red Else shpIN5.FillGradientColor = Color.Lime
                If s And 32 Then shpIN6.FillGradientColor = Color.Red Else shpIN6.FillGradientColor = Color.Lime
                If s And 64 Then shpIN7.FillGradientColor = Color.Red Else shpIN7.FillGradientColor = Color.Lime
                If s And 128 Then shpIN8.FillGradientColor = Color.Red Else shpIN8.FillGradientColor = Color.Lime

            Case 1
                If s And 1 Then shpOUT1.FillGradientColor = Color.Red Else shpOUT1.FillGradientColor = Color.Lime
                If s And 2 Then shpOUT2.FillGradientColor = Color.Red Else shpOUT2.FillGradientColor = Color.Lime
                If s And 4 Then shpOUT3.FillGradientColor = Color.Red Else shpOUT3.FillGradientColor = Color.Lime
                If s And 8 Then shpOUT4.FillGradientColor = Color.Red Else shpOUT4.FillGradientColor = Color.Lime
                If s And 16 Then shpOUT5.FillGradientColor = Color.Red Else shpOUT5.FillGradientColor = Color.Lime
                If s And 32 Then shpOUT6.FillGradientColor = Color.Red Else shpOUT6.FillGradientColor = Color.Lime
                If s And 64 Then shpOUT7.FillGradientColor = Color.Red Else shpOUT7.FillGradientColor = Color.Lime
                If s And 128 Then shpOUT8.FillGradientColor = Color.Red Else shpOUT8.FillGradientColor = Color.Lime

                ' Each pair of S shapes shows one two-bit field. Bit 0 wins over bit 1, so s = 3
                ' looks the same as s = 1. Both the single lamps and the S shapes are recoloured,
                ' whichever set Configure made visible.
                If s And 1 Then
                    shpOUT1S.FillColor = Color.Red
                    shpOUT1S.FillGradientColor = Color.LightSkyBlue
                    shpOUT2S.FillColor = Color.LightSkyBlue
                    shpOUT2S.FillGradientColor = Color.LightSkyBlue


                ElseIf s And 2 Then
                    ' Bit 1 alone: OUT1S goes fully red and OUT2S red with a light blue gradient.
                    shpOUT1S.FillColor = Color.Red
                    shpOUT1S.FillGradientColor = Color.Red
                    shpOUT2S.FillColor = Color.Red
                    shpOUT2S.FillGradientColor = Color.LightSkyBlue

                Else
                    ' Neither bit: OUT1S goes dim gray and OUT2S plain light blue.
                    shpOUT1S.FillColor = Color.DimGray
                    shpOUT1S.FillGradientColor = Color.DimGray
                    shpOUT2S.FillColor = Color.LightSkyBlue
                    shpOUT2S.FillGradientColor = Color.LightSkyBlue

                End If

                ' Same rule for outputs 3 and 4 using bits 2 and 3; bit 2 takes precedence.
                If s And 4 Then
                    shpOUT3S.FillColor = Color.Red
                    shpOUT3S.FillGradientColor = Color.LightSkyBlue
                    shpOUT4S.FillColor = Color.LightSkyBlue
                    shpOUT4S.FillGradientColor = Color.LightSkyBlue


                ElseIf s And 8 Then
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

                ' Same rule for outputs 5 and 6 using bits 4 and 5.
                If s And 16 Then
                    shpOUT5S.FillColor = Color.Red
                    shpOUT5S.FillGradientColor = Color.LightSkyBlue
                    shpOUT6S.FillColor = Color.LightSkyBlue
                    shpOUT6S.FillGradientColor = Color.LightSkyBlue


                ElseIf s And 32 Then
                    shpOUT5S.FillColor = Color.Red
                    shpOUT5S.FillGradientColor = Color.Red
                    shpOUT6S.FillColor = Color.Red
                    shpOUT6S.FillGradientColor = Color.LightSkyBlue

                Else
                    shpOUT5S.FillColor = Color.DimGray
                    shpOUT5S.FillGradientColor = Color.DimGray
                    shpOUT6S.FillColor = Color.LightSkyBlue
                    shpOUT6S.FillGradientColor = Color.LightSkyBlue

                End If


                ' Same rule for outputs 7 and 8 using bits 6 and 7.
                If s And 64 Then
                    shpOUT7S.FillColor = Color.Red
                    shpOUT7S.FillGradientColor = Color.LightSkyBlue
                    shpOUT8S.FillColor = Color.LightSkyBlue
                    shpOUT8S.FillGradientColor = Color.LightSkyBlue


                ElseIf s And 128 Then
                    shpOUT7S.FillColor = Color.Red
                    shpOUT7S.FillGradientColor = Color.Red
                    shpOUT8S.FillColor = Color.Red
                    shpOUT8S.FillGradientColor = Color.LightSkyBlue

                Else
                    shpOUT7S.FillColor = Color.DimGray
                    shpOUT7S.FillGradientColor = Color.DimGray
                    shpOUT8S.FillColor = Color.LightSkyBlue
                    shpOUT8S.FillGradientColor = Color.LightSkyBlue

                End If

        End Select
    End Sub

    ''' <summary>
    ''' Colours one half red when d is 3 or more and green otherwise, so d = 2 is green and d = 3 is
    ''' red. t = 0 selects shpModule1 and t = 1 shpModule2. a is not used.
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

    Public Sub Configure()
        ' Output pair 1 uses the entry at address + 1, so a module at address 5 checks entries 6
        ' to 9 across the four blocks. VB's Or evaluates both sides, so OUTType and Map are both
        ' read even when the first test already matches.
        If LorvoNia.clsCompiler.OUTType(DFXXAddress + 1) = modPublic.MAPOUTTYPE.MUX_2 Or Map(DFXXAddress + 1).Out.ID = modPublic.MAPOUTTYPE.MUX_2 Then
            shpOUT1.Visible = False
            shpOUT2.Visible = False
            shpOUT1S.Visible = True
            shpOUT2S.Visible = True
            ' In paired mode the second label of the pair (Description index 10) is hidden, since
            ' the two S shapes stand for one output.
            lblDesc18.Visible = False
        Else
            shpOUT1.Visible = True
            shpOUT2.Visible = True
            shpOUT1S.Visible = False
            shpOUT2S.Visible = False
            lblDesc18.Visible = True
        End If

        ' Pair 2 (outputs 3 and 4) uses the entry at address + 2.
        If LorvoNia.clsCompiler.OUTType(DFXXAddress + 2) = modPublic.MAPOUTTYPE.MUX_2 Or Map(DFXXAddress + 2).Out.ID = modPublic.MAPOUTTYPE.MUX_2 Then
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

        ' Pair 3 (outputs 5 and 6) uses the entry at address + 3.
        If LorvoNia.clsCompiler.OUTType(DFXXAddress + 3) = modPublic.MAPOUTTYPE.MUX_2 Or Map(DFXXAddress + 3).Out.ID = modPublic.MAPOUTTYPE.MUX_2 Then
            shpOUT5.Visible = False
            shpOUT6.Visible = False
            shpOUT5S.Visible = True
            shpOUT6S.Visible = True
            lblDesc22.Visible = False
        Else
            shpOUT5.Visible = True
            shpOUT6.Visible = True
            shpOUT5S.Visible = False
            shpOUT6S.Visible = False
            lblDesc22.Visible = True
        End If
        ' Pair 4 (outputs 7 and 8) uses the entry at address + 4.
        If LorvoNia.clsCompiler.OUTType(DFXXAddress + 4) = modPublic.MAPOUTTYPE.MUX_2 Or Map(DFXXAddress + 4).Out.ID = modPublic.MAPOUTTYPE.MUX_2 Then
            shpOUT7.Visible = False
            shpOUT8.Visible = False
            shpOUT7S.Visible = True
            shpOUT8S.Visible = True
            lblDesc24.Visible = False
        Else
            shpOUT7.Visible = True
            shpOUT8.Visible = True
            shpOUT7S.Visible = False
            shpOUT8S.Visible = False
            lblDesc24.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Only hides the control; it stays in its parent's Controls and is not disposed here.
    ''' </summary>
    Public Sub Delete()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Sets the driver's Locked to this control's handle around one exchange: it transmits command
    ''' c to address a with bytes dh and dl, then processes a reply if one is waiting. On
    ''' acknowledgement PollAddress becomes 255 + a, e.g. 260 for address 5. Locked is then set back
    ''' to lockedHandle, which stays at the default IntPtr.
    ''' </summary>
    Private Sub SetOut(ByVal c As Byte, ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte)
        Dim lockedHandle As IntPtr
        DXPDriver.clsDriver.Locked = Me.Handle
        DXPDriver.clsDriver.Transmit(c, a, dh, dl)
        If DXPDriver.clsDriver.DataAvailable Then
            DXPDriver.clsDriver.Process()
            If DXPDriver.clsDriver.Ack Then clsSupervisor.PollAddress = 255 + a
        End If
        DXPDriver.clsDriver.Locked = lockedHandle
    End Sub

    ''' <summary>
    ''' Opens in-place editing: a TextBox from the parent is moved over the clicked label in parent
    ''' coordinates (module Top plus label Top). It takes the label's size, font and text, then is
    ''' selected, shown and focused. frmGroup.lblEdit and ChangeHandle record which label and which
    ''' module the edit belongs to.
    ''' </summary>
    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc1.DoubleClick, lblDesc2.DoubleClick, lblDesc3.DoubleClick, lblDesc4.DoubleClick, lblDesc5.DoubleClick, lblDesc6.DoubleClick, lblDesc7.DoubleClick, lblDesc8.DoubleClick, lblDesc17.DoubleClick, lblDesc18.DoubleClick, lblDesc19.DoubleClick, lblDesc20.DoubleClick, lblDesc21.DoubleClick, lblDesc22.DoubleClick, lblDesc23.DoubleClick, lblDesc24.DoubleClick, lblName.DoubleClick, lblAdd.DoubleClick
        Dim c As Object, b As TextBox, lbl As Label
        For Each c In Me.Parent.Controls
            If TypeOf c Is TextBox Then
                b = CType(c, TextBox)
                ' sender must be a Label; lblAdd_MouseDown forwards only when the sender is
                ' lblAdd.
                lbl = CType(sender, Label)
                If b.Visible Then
                    ' An open edit is committed first: the visible box's text goes back to the
                    ' label edited before, except when that label's name starts with "lblAdd".
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then frmGroup.lblEdit.Text = b.Text
                End If

                frmGroup.lblEdit = lbl
                frmGroup.ChangeHandle = Me.Handle
                ' This runs for every TextBox among the parent's controls, so each one is moved
                ' over the clicked label.
                b.Top = Me.Top + lbl.Top
                b.Left = Me.Left + lbl.Left
                b.Size = lbl.Size
                b.Text = lbl.Text
                b.Font = lbl.Font
                b.SelectAll()
                b.Visible = True
                b.Focus()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Left button with a modifier key; the right button does nothing here. Ctrl is tested first,
    ''' so Ctrl+Alt copies rather than deletes. The cast needs the parent form to be a frmGroup.
    ''' </summary>
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd.MouseDown, shpModule1.MouseDown, shpModule2.MouseDown
        Dim frm As frmGroup = Me.ParentForm
        If e.Button = MouseButtons.Left Then
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                frm.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                frm.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                ' Shift-click opens the editor only on the address label, not on the two halves.
                If sender Is lblAdd Then
                    lblDesc_DoubleClick(sender, e)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Tooltip with the label's full text, which the narrow layout may cut off. The control must
    ''' sit in a form whose parent form is an mdiMaps.
    ''' </summary>
    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc1.MouseEnter, lblDesc2.MouseEnter, lblDesc3.MouseEnter, lblDesc4.MouseEnter, lblDesc5.MouseEnter, lblDesc6.MouseEnter, lblDesc7.MouseEnter, lblDesc8.MouseEnter, lblDesc17.MouseEnter, lblDesc18.MouseEnter, lblDesc19.MouseEnter, lblDesc20.MouseEnter, lblDesc21.MouseEnter, lblDesc22.MouseEnter, lblDesc23.MouseEnter, lblDesc24.MouseEnter, lblName.MouseEnter, lblAdd.MouseEnter
        Dim MDIForm As mdiMaps = Me.ParentForm.ParentForm
        MDIForm.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub

    ''' <summary>
    ''' Shows the lamp's Tag just right of the lamp for 1000 ms; the cast needs every handled input
    ''' shape to be an OvalShape.
    ''' </summary>
    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpIN2.MouseEnter, shpIN3.MouseEnter, shpIN4.MouseEnter, shpIN5.MouseEnter, shpIN6.MouseEnter, shpIN7.MouseEnter, shpIN8.MouseEnter
        Dim MDIForm As mdiMaps = Me.ParentForm.ParentForm
        Dim shp As PowerPacks.OvalShape = CType(sender, PowerPacks.OvalShape)
        MDIForm.tltSupervisor.Show(shp.Tag, Me, shp.Left + shp.Width, shp.Top, 1000)
    End Sub

    ''' <summary>
    ''' Same as the input tooltip, but the output shapes are cast to RectangleShape.
    ''' </summary>
    Private Sub shpOUT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpOUT1.MouseEnter, shpOUT2.MouseEnter, shpOUT3.MouseEnter, shpOUT4.MouseEnter, shpOUT5.MouseEnter, shpOUT6.MouseEnter, shpOUT7.MouseEnter, shpOUT8.MouseEnter, shpOUT1S.MouseEnter, shpOUT2S.MouseEnter, shpOUT3S.MouseEnter, shpOUT4S.MouseEnter, shpOUT5S.MouseEnter, shpOUT6S.MouseEnter, shpOUT7S.MouseEnter, shpOUT8S.MouseEnter
        Dim MDIForm As mdiMaps = Me.ParentForm.ParentForm
        Dim shp As PowerPacks.RectangleShape = CType(sender, PowerPacks.RectangleShape)
        MDIForm.tltSupervisor.Show(shp.Tag, Me, shp.Left + shp.Width, shp.Top, 1000)
    End Sub

    Private Sub shpOUT_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpOUT1.MouseDown, shpOUT2.MouseDown, shpOUT3.MouseDown, shpOUT4.MouseDown, shpOUT5.MouseDown, shpOUT6.MouseDown, shpOUT7.MouseDown, shpOUT8.MouseDown, shpOUT1S.MouseDown, shpOUT2S.MouseDown, shpOUT3S.MouseDown, shpOUT4S.MouseDown, shpOUT5S.MouseDown, shpOUT6S.MouseDown, shpOUT7S.MouseDown, shpOUT8S.MouseDown
        Dim AllowS As Boolean = False
        ' The shape's AccessibleDescription holds its 1-based output number, so "3" gives index 2.
        Dim OUTAddress As Byte = Val(CType(sender, PowerPacks.Shape).AccessibleDescription) - 1
        ' Paired mode applies when the pair's first S shape is visible, which Configure decides.
        Select Case OUTAddress
            Case 0, 1
                If shpOUT1S.Visible Then AllowS = True
            Case 2, 3
                If shpOUT3S.Visible Then AllowS = True
            Case 4, 5
                If shpOUT5S.Visible Then AllowS = True
            Case 6, 7
                If shpOUT7S.Visible Then AllowS = True

        End Select
        If AllowS Then


            If e.Button = MouseButtons.Left Then
                ' Command 18 with mask 3 * 4^(index \ 2) covering both bits of the pair, and data
                ' with only this output's bit; index 3 gives mask 12 and data 8. A right click
                ' sends the same mask with data 0, clearing both.
                SetOut(18, DFXXAddress, CByte(3 * 4 ^ (OUTAddress \ 2)), 2 ^ OUTAddress)
            ElseIf e.Button = MouseButtons.Right Then
                SetOut(18, DFXXAddress, CByte(3 * 4 ^ (OUTAddress \ 2)), 0)
            End If
        Else
            If e.Button = MouseButtons.Left Then
                ' Single outputs: indices below 8 use command 18 with one bit as both mask and
                ' data, e.g. index 2 sends 4, 4. Higher indices use command 19 with the bit moved
                ' down by 8. A right click sends the mask with data 0.
                If OUTAddress < 8 Then
                    SetOut(18, DFXXAddress, CByte(2 ^ OUTAddress), CByte(2 ^ OUTAddress))
                Else
                    SetOut(19, DFXXAddress, CByte(2 ^ (OUTAddress - 8)), CByte(2 ^ (OUTAddress - 8)))
                End If
            ElseIf e.Button = MouseButtons.Right Then
                If OUTAddress < 8 Then
                    SetOut(18, DFXXAddress, CByte(2 ^ OUTAddress), 0)
                Else
                    SetOut(19, DFXXAddress, CByte(2 ^ (OUTAddress - 8)), 0)
                End If
            End If
        End If
    End Sub
#End Region

   

End Class
