' Draws one bus module group as a user control: coloured shapes show status bits, a bar and label
' show a scaled reading, and four labels show channel values. The user can also write channel
' values and set or clear single bits. Address holds the base bus address. ValidAddress decides
' whether an incoming address and type belong here. UpdateStatus and SetDiagnostic take that same
' address and type and dispatch on its offset from the base. ShowLabels and HideLabels lay the
' control out at a wide or narrow column width. Value edits and shape clicks end in SetOut, which
' sends through clsDriver while Locked holds this control's handle.
Imports DXPDriver

Public Class ucDF8RITT
    ''' <summary>
    ''' Base bus address; the control answers for the base and up to four addresses above it.
    ''' </summary>
    Private DFXXAddress As Byte = 1
    ''' <summary>
    ''' The raw limits VALFIELD_AT_ZEROBAR_T and VALFIELD_AT_FSBAR_T decode to these values: (2530 -
    ''' 2730) / 10 = -20.0 and (3220 - 2730) / 10 = 49.0.
    ''' </summary>
    Private Const T_MIN As Double = -20 ' °C
    Private Const T_MAX As Double = 49  ' °C
    ''' <summary>
    ''' Subtracted from the 15-bit raw value before dividing by 10, and added back when encoding a
    ''' typed value; raw 2980 reads as 25.0.
    ''' </summary>
    Private Const OFF_SET As Integer = 2730
    ''' <summary>
    ''' Raw values at or below this empty the bar and show LMsg(2); values at or above
    ''' VALFIELD_AT_FSBAR_T fill it and show LMsg(3).
    ''' </summary>
    Private Const VALFIELD_AT_ZEROBAR_T As Integer = 2530
    Private Const VALFIELD_AT_FSBAR_T As Integer = 3220

    Public Property Address() As Byte
        Get
            Address = Me.DFXXAddress
        End Get
        Set(ByVal NewAddress As Byte)
            ' Values above 251 are dropped silently and the old address is kept, so base + 4 never
            ' passes 255.
            If NewAddress > 251 Then
                Exit Property
            Else
                Me.DFXXAddress = NewAddress
                ' lblAdd1 shows the base, lblAdd2 the next address, and lblAdd3 the range base+1
                ' to base+4.
                Me.lblAdd1.Text = Format(DFXXAddress, "")
                Me.lblAdd2.Text = Format(Me.DFXXAddress + 1, "")
                Me.lblAdd3.Text = Format(Me.DFXXAddress + 1, "") & "-" & Format(Me.DFXXAddress + 4, "")
                Me.AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format(DFXXAddress, "")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Default property: with t = 0 it accepts only the base and base+1; with t = 1 it accepts base
    ''' to base+4; any other t gives False. Example: base 10, a = 13 gives False for t = 0 and True
    ''' for t = 1.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If t = 0 Then
                If (a >= Me.DFXXAddress) And (a <= Me.DFXXAddress + 1) Then
                    ValidAddress = True
                Else
                    ValidAddress = False
                End If
            ElseIf t = 1 Then
                If (a >= Me.DFXXAddress) And (a <= Me.DFXXAddress + 4) Then
                    ValidAddress = True
                Else
                    ValidAddress = False
                End If
            Else
                ValidAddress = False
            End If
        End Get
    End Property
    Public ReadOnly Property ID() As Byte
        Get
            ' Fixed type code; the Address setter passes it to GetModuleNameFromID to build
            ' AccessibleDescription.
            ID = &H2A
        End Get
    End Property
    Public Property Position() As Integer
        Get
            ' Position is just the control's Left coordinate inside its parent.
            Position = Left
        End Get
        Set(ByVal Value As Integer)
            Left = Value
        End Set
    End Property
    Public Property Label() As String
        Get
            Label = Me.lblName.Text
        End Get
        Set(ByVal Value As String)
            Me.lblName.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' Indexes 1 to 21 map to lblDesc labels, but 16 has no case: reading 16 gives Nothing and
    ''' writing 16 does nothing, as for any index out of range.
    ''' </summary>
    Public Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1
                    Description = Me.lblDesc1.Text
                Case 2
                    Description = Me.lblDesc2.Text
                Case 3
                    Description = Me.lblDesc3.Text
                Case 4
                    Description = Me.lblDesc4.Text
                Case 5
                    Description = Me.lblDesc5.Text
                Case 6
                    Description = Me.lblDesc6.Text
                Case 7
                    Description = Me.lblDesc7.Text
                Case 8
                    Description = Me.lblDesc8.Text
                Case 9
                    Description = Me.lblDesc9.Text
                Case 10
                    Description = Me.lblDesc10.Text
                Case 11
                    Description = Me.lblDesc11.Text
                Case 12
                    Description = Me.lblDesc12.Text
                Case 13
                    Description = Me.lblDesc13.Text
                Case 14
                    Description = Me.lblDesc14.Text
                Case 15
                    Description = Me.lblDesc15.Text
                Case 17
                    Description = Me.lblDesc17.Text
                Case 18
                    Description = Me.lblDesc18.Text
                Case 19
                    Description = Me.lblDesc19.Text
                Case 20
                    Description = Me.lblDesc20.Text
                Case 21
                    Description = Me.lblDesc21.Text
                Case Else
                    Description = Nothing
            End Select
        End Get
        Set(ByVal Value As String)
            Select Case i
                Case 1
                    Me.lblDesc1.Text = Value
                Case 2
                    Me.lblDesc2.Text = Value
                Case 3
                    Me.lblDesc3.Text = Value
                Case 4
                    Me.lblDesc4.Text = Value
                Case 5
                    Me.lblDesc5.Text = Value
                Case 6
                    Me.lblDesc6.Text = Value
                Case 7
                    Me.lblDesc7.Text = Value
                Case 8
                    Me.lblDesc8.Text = Value
                Case 9
                    Me.lblDesc9.Text = Value
                Case 10
                    Me.lblDesc10.Text = Value
                Case 11
                    Me.lblDesc11.Text = Value
                Case 12
                    Me.lblDesc12.Text = Value
                Case 13
                    Me.lblDesc13.Text = Value
                Case 14
                    Me.lblDesc14.Text = Value
                Case 15
                    Me.lblDesc15.Text = Value
                Case 17
                    Me.lblDesc17.Text = Value
                Case 18
                    Me.lblDesc18.Text = Value
                Case 19
                    Me.lblDesc19.Text = Value
                Case 20
                    Me.lblDesc20.Text = Value
                Case 21
                    Me.lblDesc21.Text = Value
                Case Else
                    'Do nothing
            End Select
        End Set
    End Property
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            ' Upper index for Description; a caller looping 1 to DescriptionNum will meet the gap
            ' at 16.
            DescriptionNum = 21
        End Get
    End Property
    Public Sub Shrink(ByVal s As SizeF)
        Dim shpCntrlMod As Microsoft.VisualBasic.PowerPacks.Shape

        ' Only shapes in ShapeContainer1 are scaled; labels and text boxes keep their size.
        For Each shpCntrlMod In Me.ShapeContainer1.Shapes
            shpCntrlMod.Scale(s)
        Next
    End Sub
    ''' <summary>
    ''' Wide layout. One column is 2^(zoom-1) * 120 wide, so zoom 1 gives 120 and zoom 2 gives 240.
    ''' Frame and control are four columns wide. HideLabels repeats these steps at 40 per column, so
    ''' any layout change must be made in both.
    ''' </summary>
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        Dim objControl As Object

        Me.shpFrame.Width = 2 ^ (DFXXZoom - 1) * 4 * 120
        Me.shpModule1.Width = 2 ^ (DFXXZoom - 1) * 120
        Me.shpModule2.Width = 2 ^ (DFXXZoom - 1) * 120
        Me.shpModule3.Width = 2 ^ (DFXXZoom - 1) * 120
        Me.shpModule4.Width = 2 ^ (DFXXZoom - 1) * 120
        Me.shpModule5.Width = 2 ^ (DFXXZoom - 1) * 120
        Me.shpModule6.Width = 2 ^ (DFXXZoom - 1) * 120
        Me.shpModule7.Width = 2 ^ (DFXXZoom - 1) * 120
        Me.shpModule8.Width = 2 ^ (DFXXZoom - 1) * 120

        ' Modules 2 and 3 fill columns two and three, and modules 4 to 8 share column four.
        Me.shpModule2.Left = Me.shpModule1.Width
        Me.shpModule3.Left = 2 * Me.shpModule1.Width
        Me.shpModule4.Left = 3 * Me.shpModule1.Width
        Me.shpModule5.Left = 3 * Me.shpModule1.Width
        Me.shpModule6.Left = 3 * Me.shpModule1.Width
        Me.shpModule7.Left = 3 * Me.shpModule1.Width
        Me.shpModule8.Left = 3 * Me.shpModule1.Width

        ' lblAdd1.Left serves as the margin on both sides. lblAdd1 spans two columns, while
        ' lblAdd2 and lblAdd3 each span one.
        Me.lblAdd1.Width = 2 * Me.shpModule1.Width - 2 * Me.lblAdd1.Left
        Me.lblAdd2.Width = Me.shpModule1.Width - 2 * Me.lblAdd1.Left
        Me.lblAdd3.Width = Me.shpModule1.Width - 2 * Me.lblAdd1.Left
        Me.lblAdd2.Left = 2 * Me.shpModule1.Width + Me.lblAdd1.Left
        ' Must follow the lblAdd2.Left assignment above, because lblAdd3 is placed one column to
        ' the right of lblAdd2's new position.
        Me.lblAdd3.Left = Me.shpModule1.Width + Me.lblAdd2.Left
        Me.lblIn1.Left = Me.lblAdd2.Left
        Me.lblOut1.Left = Me.lblAdd3.Left
        Me.lblOut2.Left = Me.lblAdd3.Left
        Me.lblOut3.Left = Me.lblAdd3.Left
        Me.lblOut4.Left = Me.lblAdd3.Left
        Me.lblName.Width = 4 * Me.shpModule1.Width - 2 * Me.lblName.Left

        ' Description labels are found by their "lblDesc" name prefix, so a new description label
        ' must keep that prefix to be shown here.
        For Each objControl In Me.Controls
            If TypeOf objControl Is Label Then
                If LeftStr(CType(objControl, Label).Name, 7) = "lblDesc" Then
                    CType(objControl, Label).Visible = True
                End If
            End If
        Next

        ' The virtual bits 9 to 15 sit one column to the right of shpIN1's column.
        Me.shpVIRT9.Left = Me.shpModule1.Width + Me.shpIN1.Left
        Me.shpVIRT10.Left = Me.shpModule1.Width + Me.shpIN1.Left
        Me.shpVIRT11.Left = Me.shpModule1.Width + Me.shpIN1.Left
        Me.shpVIRT12.Left = Me.shpModule1.Width + Me.shpIN1.Left
        Me.shpVIRT13.Left = Me.shpModule1.Width + Me.shpIN1.Left
        Me.shpVIRT14.Left = Me.shpModule1.Width + Me.shpIN1.Left
        Me.shpVIRT15.Left = Me.shpModule1.Width + Me.shpIN1.Left

        ' The scale bar and the bulb are offset by 12 and 8 scaled units from lblAdd2. shpIN17
        ' shares the scale's Left so the fill bar lines up inside it.
        Me.shpScale17.Left = Me.lblAdd2.Left + 2 ^ (DFXXZoom - 1) * 12
        Me.shpIN17.Left = Me.shpScale17.Left
        Me.shpBulb17.Left = Me.lblAdd2.Left + 2 ^ (DFXXZoom - 1) * 8

        Me.Width = 2 ^ (DFXXZoom - 1) * 4 * 120
    End Sub
    ''' <summary>
    ''' Narrow layout at 40 per column, so at zoom 1 the control is 160 wide instead of 480.
    ''' Description labels are hidden; all other placement matches ShowLabels.
    ''' </summary>
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        Dim objControl As Object

        Me.shpFrame.Width = 2 ^ (DFXXZoom - 1) * 4 * 40
        Me.shpModule1.Width = 2 ^ (DFXXZoom - 1) * 40
        Me.shpModule2.Width = 2 ^ (DFXXZoom - 1) * 40
        Me.shpModule3.Width = 2 ^ (DFXXZoom - 1) * 40
        Me.shpModule4.Width = 2 ^ (DFXXZoom - 1) * 40
        Me.shpModule5.Width = 2 ^ (DFXXZoom - 1) * 40
        Me.shpModule6.Width = 2 ^ (DFXXZoom - 1) * 40
        Me.shpModule7.Width = 2 ^ (DFXXZoom - 1) * 40
        Me.shpModule8.Width = 2 ^ (DFXXZoom - 1) * 40

        Me.shpModule2.Left = Me.shpModule1.Width
        Me.shpModule3.Left = 2 * Me.shpModule1.Width
        Me.shpModule4.Left = 3 * Me.shpModule1.Width
        Me.shpModule5.Left = 3 * Me.shpModule1.Width
        Me.shpModule6.Left = 3 * Me.shpModule1.Width
        Me.shpModule7.Left = 3 * Me.shpModule1.Width
        Me.shpModule8.Left = 3 * Me.shpModule1.Width

        Me.lblAdd1.Width = 2 * Me.shpModule1.Width - 2 * Me.lblAdd1.Left
        Me.lblAdd2.Width = Me.shpModule1.Width - 2 * Me.lblAdd1.Left
        Me.lblAdd3.Width = Me.shpModule1.Width - 2 * Me.lblAdd1.Left
        Me.lblAdd2.Left = 2 * Me.shpModule1.Width + Me.lblAdd1.Left
        Me.lblAdd3.Left = Me.shpModule1.Width + Me.lblAdd2.Left
        Me.lblIn1.Left = Me.lblAdd2.Left
        Me.lblOut1.Left = Me.lblAdd3.Left
        Me.lblOut2.Left = Me.lblAdd3.Left
        Me.lblOut3.Left = Me.lblAdd3.Left
        Me.lblOut4.Left = Me.lblAdd3.Left
        Me.lblName.Width = 4 * Me.shpModule1.Width - 2 * Me.lblName.Left

        For Each objControl In Me.Controls
            If TypeOf objControl Is Label Then
                If LeftStr(CType(objControl, Label).Name, 7) = "lblDesc" Then
                    CType(objControl, Label).Visible = False
                End If
            End If
        Next

        Me.shpVIRT9.Left = Me.shpModule1.Width + Me.shpIN1.Left
        Me.shpVIRT10.Left = Me.shpModule1.Width + Me.shpIN1.Left
        Me.shpVIRT11.Left = Me.shpModule1.Width + Me.shpIN1.Left
        Me.shpVIRT12.Left = Me.shpModule1.Width + Me.shpIN1.Left
        Me.shpVIRT13.Left = Me.shpModule1.Width + Me.shpIN1.Left
        Me.shpVIRT14.Left = Me.shpModule1.Width + Me.shpIN1.Left
        Me.shpVIRT15.Left = Me.shpModule1.Width + Me.shpIN1.Left

        Me.shpScale17.Left = Me.lblAdd2.Left + 2 ^ (DFXXZoom - 1) * 12
        Me.shpIN17.Left = Me.shpScale17.Left
        Me.shpBulb17.Left = Me.lblAdd2.Left + 2 ^ (DFXXZoom - 1) * 8

        Me.Width = 2 ^ (DFXXZoom - 1) * 4 * 40
    End Sub
    ''' <summary>
    ''' s is the raw 16-bit word, a the bus address it came from, and t the address type, as for
    ''' ValidAddress. The offset a - base chooses what gets updated, and offsets with no case change
    ''' nothing.
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)
        Dim i As Integer
        If t = 0 Then
            Select Case a - Me.DFXXAddress
            ' Offset 0 with t = 0: each of bits 0 to 14 turns its shape red when set and lime when
            ' clear. Bits 0, 1 and 7 drive the IN shapes, and the rest drive the VIRT shapes. Bit
            ' 15 highlights lblAdd1.
            Case 0
                If (s And &H1) Then
                    Me.shpIN1.FillGradientColor = Color.Red
                Else
                    Me.shpIN1.FillGradientColor = Color.Lime
                End If
                If (s And &H2) Then
                    Me.shpIN2.FillGradientColor = Color.Red
                Else
                    Me.shpIN2.FillGradientColor = Color.Lime
                End If

                If (s And &H4) Then
                    Me.shpVIRT3.FillGradientColor = Color.Red
                Else
                    Me.shpVIRT3.FillGradientColor = Color.Lime
                End If
                If (s And &H8) Then
                    Me.shpVIRT4.FillGradientColor = Color.Red
                Else
                    Me.shpVIRT4.FillGradientColor = Color.Lime
                End If
                If (s And &H10) Then
                    Me.shpVIRT5.FillGradientColor = Color.Red
                Else
                    Me.shpVIRT5.FillGradientColor = Color.Lime
                End If
                If (s And &H20) Then
                    Me.shpVIRT6.FillGradientColor = Color.Red
                Else
                    Me.shpVIRT6.FillGradientColor = Color.Lime
                End If
                If (s And &H40) Then
                    Me.shpVIRT7.FillGradientColor = Color.Red
                Else
                    Me.shpVIRT7.FillGradientColor = Color.Lime
                End If
                If (s And &H80) Then
                    Me.shpIN8.FillGradientColor = Color.Red
                Else
                    Me.shpIN8.FillGradientColor = Color.Lime
                End If
                If (s And &H100) Then
                    Me.shpVIRT9.FillGradientColor = Color.Red
                Else
                    Me.shpVIRT9.FillGradientColor = Color.Lime
                End If
                If (s And &H200) Then
                    Me.shpVIRT10.FillGradientColor = Color.Red
                Else
                    Me.shpVIRT10.FillGradientColor = Color.Lime
                End If
                If (s And &H400) Then
                    Me.shpVIRT11.FillGradientColor = Color.Red
                Else
                    Me.shpVIRT11.FillGradientColor = Color.Lime
                End If
                If (s And &H800) Then
                    Me.shpVIRT12.FillGradientColor = Color.Red
                Else
                    Me.shpVIRT12.FillGradientColor = Color.Lime
                End If
                If (s And &H1000) Then
                    Me.shpVIRT13.FillGradientColor = Color.Red
                Else
                    Me.shpVIRT13.FillGradientColor = Color.Lime
                End If
                If (s And &H2000) Then
                    Me.shpVIRT14.FillGradientColor = Color.Red
                Else
                    Me.shpVIRT14.FillGradientColor = Color.Lime
                End If
                If (s And &H4000) Then
                    Me.shpVIRT15.FillGradientColor = Color.Red
                Else
                    Me.shpVIRT15.FillGradientColor = Color.Lime
                End If
                If (s And &H8000) Then
                    Me.lblAdd1.BackColor = Color.Lime
                Else
                    Me.lblAdd1.BackColor = Color.White
                End If
            ' Offset 1 with t = 0: the low 15 bits are the reading. Example: s = &H8BA4 gives i =
            ' 2980 and text "25.0". The bar fills (2980 - 2530) / 690, about 65% of the scale, and
            ' lblAdd2 turns lime because bit 15 is set.
            Case 1
                i = s And &H7FFF
                If (i <= VALFIELD_AT_ZEROBAR_T) Then
                    Me.lblIn1.Text = LMsg(2)
                    ' i is pinned to a limit so that the bar height below stays between empty and
                    ' full.
                    i = VALFIELD_AT_ZEROBAR_T
                ElseIf (i >= VALFIELD_AT_FSBAR_T) Then
                    Me.lblIn1.Text = LMsg(3)
                    i = VALFIELD_AT_FSBAR_T
                Else
                    If (i < VALFIELD_AT_ZEROBAR_T) Then
                        i = VALFIELD_AT_ZEROBAR_T
                    ElseIf (i > VALFIELD_AT_FSBAR_T) Then
                        i = VALFIELD_AT_FSBAR_T
                    End If

                    Me.lblIn1.Text = Format((i - OFF_SET) / 10, "0.0")
                End If

                ' Bar height is the scale height times the fraction of the 2530 to 3220 span.
                Me.shpIN17.Height = Me.shpScale17.Height * ((i - VALFIELD_AT_ZEROBAR_T) / (VALFIELD_AT_FSBAR_T - VALFIELD_AT_ZEROBAR_T))
                ' Top is moved so the bar grows up from the bottom edge of the scale instead of
                ' down from its top.
                Me.shpIN17.Top = Me.shpScale17.Top + Me.shpScale17.Height - Me.shpIN17.Height

                If CBool(s And &H8000) Then
                    Me.lblAdd2.BackColor = Color.Lime
                Else
                    Me.lblAdd2.BackColor = Color.White
                End If
            End Select
        Else
            'Channel Variables
            t = s And &H7FFF
            t = t - OFF_SET
            Select Case a - Me.DFXXAddress
            Case 0
            Case 1
                Me.lblOut1.Text = Format(t / 10, "0.0")
            Case 2
                Me.lblOut2.Text = Format(t / 10, "0.0")
            Case 3
                Me.lblOut3.Text = Format(t / 10, "0.0")
            Case 4
                Me.lblOut4.Text = Format(t / 10, "0.0")
            End Select
        End If
    End Sub
    ''' <summary>
    ''' A level d of 3 or more paints the module shape red with an orange-red border; anything lower
    ''' paints it green. With t = 0, offsets 0 and 1 colour modules 1 and 3. Otherwise offsets 0 to
    ''' 4 colour modules 2, 5, 6, 7 and 8. Module 4 is never coloured here.
    ''' </summary>
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        If t = 0 Then
            Select Case a - Me.DFXXAddress
            Case 0
                If d >= 3 Then
                    Me.shpModule1.BackColor = Color.Red
                    Me.shpModule1.BorderColor = Color.OrangeRed
                Else
                    Me.shpModule1.BackColor = Color.Green
                    Me.shpModule1.BorderColor = Color.ForestGreen
                End If
            Case 1
                If d >= 3 Then
                    Me.shpModule3.BackColor = Color.Red
                    Me.shpModule3.BorderColor = Color.OrangeRed
                Else
                    Me.shpModule3.BackColor = Color.Green
                    Me.shpModule3.BorderColor = Color.ForestGreen
                End If
            End Select
        Else
            Select Case a - Me.DFXXAddress
            Case 0
                If d >= 3 Then
                    Me.shpModule2.BackColor = Color.Red
                    Me.shpModule2.BorderColor = Color.OrangeRed
                Else
                    Me.shpModule2.BackColor = Color.Green
                    Me.shpModule2.BorderColor = Color.ForestGreen
                End If
            Case 1
                If d >= 3 Then
                    Me.shpModule5.BackColor = Color.Red
                    Me.shpModule5.BorderColor = Color.OrangeRed
                Else
                    Me.shpModule5.BackColor = Color.Green
                    Me.shpModule5.BorderColor = Color.ForestGreen
                End If
            Case 2
                If d >= 3 Then
                    Me.shpModule6.BackColor = Color.Red
                    Me.shpModule6.BorderColor = Color.OrangeRed
                Else
                    Me.shpModule6.BackColor = Color.Green
                    Me.shpModule6.BorderColor = Color.ForestGreen
                End If
            Case 3
                If d >= 3 Then
                    Me.shpModule7.BackColor = Color.Red
                    Me.shpModule7.BorderColor = Color.OrangeRed
                Else
                    Me.shpModule7.BackColor = Color.Green
                    Me.shpModule7.BorderColor = Color.ForestGreen
                End If
            Case 4
                If d >= 3 Then
                    Me.shpModule8.BackColor = Color.Red
                    Me.shpModule8.BorderColor = Color.OrangeRed
                Else
                    Me.shpModule8.BackColor = Color.Green
                    Me.shpModule8.BorderColor = Color.ForestGreen
                End If
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Only hides the control; it stays in its parent's Controls collection.
    ''' </summary>
    Public Sub Delete()
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Sends command c to bus address a with data bytes dh and dl. clsDriver.Locked holds this
    ''' control's handle only across the transmit and the reply handling. After that it is set to
    ''' hOld, which is never assigned and so holds a default IntPtr.
    ''' </summary>
    Private Sub SetOut(ByVal c As Byte, ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte)
        Dim hOld As IntPtr

        clsDriver.Locked = Me.Handle
        clsDriver.Transmit(c, a, dh, dl)
        If clsDriver.DataAvailable = True Then
            clsDriver.Process()
            ' Only an acknowledged reply moves clsSupervisor.PollAddress, to &HFF + a; for a = 12
            ' that is 267.
            If clsDriver.Ack = True Then
                clsSupervisor.PollAddress = &HFF + a
            End If
        End If
        clsDriver.Locked = hOld
    End Sub
    ''' <summary>
    ''' Opens an in-place editor for a label. Every TextBox on the parent is handled. If one is
    ''' already visible, its text is first written back to the label previously in frmGroup.lblEdit,
    ''' unless that label is an lblAdd label. The box then becomes the new editor.
    ''' </summary>
    Private Sub lblDesc_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblName.DoubleClick, lblAdd1.DoubleClick, lblDesc10.DoubleClick, lblDesc12.DoubleClick, lblDesc11.DoubleClick, lblDesc13.DoubleClick, lblDesc14.DoubleClick, lblDesc15.DoubleClick, lblDesc9.DoubleClick, lblDesc8.DoubleClick, lblDesc7.DoubleClick, lblDesc6.DoubleClick, lblDesc5.DoubleClick, lblDesc4.DoubleClick, lblDesc3.DoubleClick, lblDesc2.DoubleClick, lblDesc1.DoubleClick, lblDesc17.DoubleClick, lblDesc18.DoubleClick, lblDesc19.DoubleClick, lblDesc20.DoubleClick, lblDesc21.DoubleClick
        Dim objControl As Object
        Dim t As TextBox
        Dim l As Label

        For Each objControl In Me.Parent.Controls
            If TypeOf objControl Is TextBox Then
                t = CType(objControl, TextBox)
                l = CType(sender, Label)

                If t.Visible = True Then
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
                        frmGroup.lblEdit.Text = t.Text
                    End If
                End If

                ' frmGroup.lblEdit and ChangeHandle record which label, on which control, the open
                ' text box belongs to.
                frmGroup.lblEdit = l

                frmGroup.ChangeHandle = Me.Handle
                ' The box lives on the parent, so the label's position is shifted by this
                ' control's own position.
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
    Private Sub lblAdd_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd1.MouseDown, lblAdd2.MouseDown, lblAdd3.MouseDown, shpModule4.MouseDown, shpModule8.MouseDown, shpModule7.MouseDown, shpModule6.MouseDown, shpModule5.MouseDown, shpModule3.MouseDown, shpModule2.MouseDown, shpModule1.MouseDown
        ' Casts ParentForm to frmGroup, so this handler works only when the control sits on that
        ' form.
        Dim s As frmGroup = CType(Me.ParentForm, frmGroup)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Ctrl wins over Alt, and Alt over Shift, when several keys are held. Shift only opens
            ' the editor when the press was on lblAdd1; on the other addresses and modules it does
            ' nothing.
            If (Me.ModifierKeys And Keys.Control) = Keys.Control Then 'Copy
                s.CopyModule(Me.Handle)
            ElseIf (Me.ModifierKeys And Keys.Alt) = Keys.Alt Then 'Delete 
                s.DeleteModule(Me.Handle)
            ElseIf (Me.ModifierKeys And Keys.Shift) = Keys.Shift Then 'Edit Description
                If sender Is lblAdd1 Then
                    lblDesc_DoubleClick(sender, e)
                End If
            End If
        End If
    End Sub
    Private Sub lblDesc_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblName.MouseEnter, lblAdd1.MouseEnter, lblDesc10.MouseEnter, lblDesc21.MouseEnter, lblDesc20.MouseEnter, lblDesc19.MouseEnter, lblDesc18.MouseEnter, lblDesc12.MouseEnter, lblDesc11.MouseEnter, lblDesc13.MouseEnter, lblDesc14.MouseEnter, lblDesc15.MouseEnter, lblAdd2.MouseEnter, lblAdd3.MouseEnter, lblDesc9.MouseEnter, lblDesc8.MouseEnter, lblDesc7.MouseEnter, lblDesc6.MouseEnter, lblDesc17.MouseEnter, lblDesc5.MouseEnter, lblDesc4.MouseEnter, lblDesc3.MouseEnter, lblDesc2.MouseEnter, lblDesc1.MouseEnter
        ' The parent form's own ParentForm must be an mdiMaps, whose shared tooltip shows the
        ' label's full text.
        Dim s As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        s.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub
    Private Sub shpIN_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpIN2.MouseEnter, shpIN8.MouseEnter, shpBulb17.MouseEnter
        Dim s As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        ' Shows the shape's Tag for 1000 ms, just to the right of the shape's top edge.
        s.tltSupervisor.Show(CType(sender, Microsoft.VisualBasic.PowerPacks.OvalShape).Tag, Me, CType(sender, Microsoft.VisualBasic.PowerPacks.OvalShape).Left + CType(sender, Microsoft.VisualBasic.PowerPacks.OvalShape).Width, CType(sender, Microsoft.VisualBasic.PowerPacks.OvalShape).Top, 1000)
    End Sub
    Private Sub shpVIRT_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpVIRT5.MouseEnter, shpVIRT4.MouseEnter, shpVIRT3.MouseEnter, shpVIRT9.MouseEnter, shpVIRT6.MouseEnter, shpVIRT7.MouseEnter, shpVIRT14.MouseEnter, shpVIRT13.MouseEnter, shpVIRT12.MouseEnter, shpVIRT11.MouseEnter, shpVIRT10.MouseEnter, shpScale17.MouseEnter, shpIN17.MouseEnter, shpVIRT15.MouseEnter
        Dim s As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        ' Same as for the oval shapes, but for the rectangle shapes, including the scale bar and
        ' its fill.
        s.tltSupervisor.Show(CType(sender, Microsoft.VisualBasic.PowerPacks.RectangleShape).Tag, Me, CType(sender, Microsoft.VisualBasic.PowerPacks.RectangleShape).Left + CType(sender, Microsoft.VisualBasic.PowerPacks.RectangleShape).Width, CType(sender, Microsoft.VisualBasic.PowerPacks.RectangleShape).Top, 1000)
    End Sub
    Private Sub lblInOut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOut1.MouseEnter, lblOut2.MouseEnter, lblOut3.MouseEnter, lblOut4.MouseEnter, lblIn1.MouseEnter
        Dim s As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        ' Same tooltip placement, using the label's Tag.
        s.tltSupervisor.Show(CType(sender, Label).Tag, Me, CType(sender, Label).Left + CType(sender, Label).Width, CType(sender, Label).Top, 1000)
    End Sub
    ''' <summary>
    ''' txtOut lives inside this control, so the label's own coordinates are used directly. Its
    ''' AccessibleDescription is copied because txtOut_KeyPress reads it as the address offset for
    ''' the write.
    ''' </summary>
    Private Sub lblOut_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOut1.DoubleClick, lblOut2.DoubleClick, lblOut3.DoubleClick, lblOut4.DoubleClick
        Dim i As New Label

        i = sender
        Me.txtOut.Top = i.Top
        Me.txtOut.Left = i.Left
        Me.txtOut.Size = i.Size
        Me.txtOut.Text = i.Text
        Me.txtOut.Font = i.Font
        Me.txtOut.AccessibleDescription = i.AccessibleDescription
        Me.txtOut.SelectAll()
        Me.txtOut.Visible = True
        Me.txtOut.Focus()
    End Sub
    Private Sub txtOut_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOut.KeyPress
        Dim i As Integer
        ' Digits pass through unhandled, so they are typed. '.', ',' and '-' also return before
        ' Handled is set, so they are typed too. Every other key is swallowed.
        If InputDigit(Asc(e.KeyChar)) = True Then
            'ok can continue
        Else
            If e.KeyChar = "." Then
                Exit Sub
            ElseIf e.KeyChar = "," Then
                Exit Sub
            ElseIf e.KeyChar = "-" Then
                Exit Sub
            ElseIf Asc(e.KeyChar) = Keys.Escape Then
                Me.txtOut.Visible = False
            ElseIf Asc(e.KeyChar) = Keys.Enter Then
                ' The text is clamped to ±65535 before scaling, so 10 * value + 2730 stays well
                ' inside Integer range.
                If Int(CPoint(Me.txtOut.Text)) > 65535 Then Me.txtOut.Text = 65535
                If Int(CPoint(Me.txtOut.Text)) < -65535 Then Me.txtOut.Text = -65535
                ' Encodes as tenths plus OFF_SET, the inverse of the display in UpdateStatus.
                ' Typing 25.0 gives 2980, sent as high byte 11 and low byte 164; typing -300 gives
                ' -270, which is clamped to 0.
                i = CInt(10 * CPoint(Me.txtOut.Text)) + OFF_SET
                If i > 65535 Then i = 65535
                If i < 0 Then i = 0
                ' The target is the base address plus the offset kept in
                ' txtOut.AccessibleDescription, and the value is split into high and low bytes.
                SetOut(&H10, Me.DFXXAddress + Val(Me.txtOut.AccessibleDescription), i \ &H100, i And &HFF)
                Me.txtOut.Visible = False
            End If
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Leaving the box hides it without sending, so only Enter writes a value.
    ''' </summary>
    Private Sub txtOut_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOut.LostFocus
        Me.txtOut.Visible = False
    End Sub

    Private Sub shpVIRT_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpVIRT10.MouseDown, shpVIRT9.MouseDown, shpVIRT7.MouseDown, shpVIRT6.MouseDown, shpVIRT5.MouseDown, shpVIRT4.MouseDown, shpVIRT3.MouseDown, shpVIRT15.MouseDown, shpVIRT14.MouseDown, shpVIRT13.MouseDown, shpVIRT12.MouseDown, shpVIRT11.MouseDown
        ' The shape's AccessibleDescription holds its 1-based bit number; netIndex is zero-based.
        Dim netIndex As Byte = Val(CType(sender, Microsoft.VisualBasic.PowerPacks.Shape).AccessibleDescription) - 1
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Bits 0 to 7 go with command &H12 and bits 8 to 15 with &H13, re-based to 0 to 7. For
            ' example, netIndex 9 sends &H13 with 2 in the first byte.
            If netIndex < 8 Then
                ' Left click puts the bit in both data bytes; right click sends the bit in the
                ' first byte and 0 in the second.
                SetOut(&H12, Me.DFXXAddress, 2 ^ netIndex, 2 ^ netIndex)
            Else
                SetOut(&H13, Me.DFXXAddress, 2 ^ (netIndex - 8), 2 ^ (netIndex - 8))
            End If
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            If netIndex < 8 Then
                SetOut(&H12, Me.DFXXAddress, 2 ^ netIndex, 0)
            Else
                SetOut(&H13, Me.DFXXAddress, 2 ^ (netIndex - 8), 0)
            End If
        End If
    End Sub

End Class
