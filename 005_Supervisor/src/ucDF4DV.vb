' A Windows Forms user control that shows one four-channel module occupying four consecutive bus
' addresses starting at Address. Each channel has an output bar and can also have an input
' indicator, and the input row is shown only while chkIn is checked. The container pushes 16-bit
' status words through UpdateStatus and failure counts through SetDiagnostic. Both subtract the
' base address to find the channel and act only on offsets 0 to 3. ShowLabels and HideLabels lay
' out every column again from a zoom factor. Double-clicking an output opens txtOut, and pressing
' Enter there sends the typed value to the driver through SetOut.
Imports DXPDriver

Public Class ucDF4DV

    ''' <summary>
    ''' Base address of the first channel; the other three channels use the next three addresses.
    ''' </summary>
    Private DFXXAddress As Byte = 1

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal value As Byte)
            ' 252 is the highest base whose last channel (base + 3 = 255) still fits in a Byte. A
            ' larger value is dropped silently, so the address, the labels and the description all
            ' keep their old values.
            If value > 252 Then
                Exit Property
            End If
            Me.DFXXAddress = value
            ' The four address labels show consecutive numbers; for example, a base of 10 shows
            ' 10, 11, 12 and 13.
            lblAdd1.Text = Format(DFXXAddress, "")
            lblAdd2.Text = Format(DFXXAddress + 1, "")
            lblAdd3.Text = Format(DFXXAddress + 2, "")
            lblAdd4.Text = Format(DFXXAddress + 3, "")
            ' Sets the accessible description to the module name found for type ID 227, a dash,
            ' and the base address.
            Me.AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format(DFXXAddress, "")
        End Set
    End Property

    ''' <summary>
    ''' This is the default indexed property. It is true when a lies in the four-address window. For
    ''' t = 0 (inputs) chkIn must also be checked, and any other t only needs the window. With base
    ''' 10, a = 12 and t = 0 gives False while chkIn is unchecked, and a = 12 with t = 1 gives True.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If a >= DFXXAddress And a <= DFXXAddress + 3 Then
                If t = 0 Then
                    If chkIn.Checked = True Then Return True
                Else
                    Return True
                End If
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Fixed type number 227. GetModuleNameFromID receives it, and Map input slots store it to mark
    ''' that this kind of module owns them.
    ''' </summary>
    Public ReadOnly Property ID() As Byte
        Get
            Return 227
        End Get
    End Property

    ''' <summary>
    ''' Only index 1 is mapped, to chkIn. For any other index the getter falls through and returns
    ''' False, and the setter does nothing.
    ''' </summary>
    Public Property Checked(ByVal i As Integer) As Boolean
        Get
            Select Case i
                Case Is = 1
                    Return chkIn.Checked
            End Select
        End Get
        Set(ByVal value As Boolean)
            Select Case i
                Case Is = 1
                    chkIn.Checked = value
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Position is the control's Left coordinate under another name.
    ''' </summary>
    Public Property Position() As Integer
        Get
            Return Left
        End Get
        Set(ByVal value As Integer)
            Left = value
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

    ''' <summary>
    ''' Indexes step by 5 per channel (1, 6, 11, 16), and each channel's extra labels follow at +1
    ''' and +2. The setter accepts all twelve indexes, but the getter reads back only 1, 6, 11 and
    ''' 16. Other indexes return Nothing or are ignored.
    ''' </summary>
    Public Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case Is = 1
                    Return lblDesc1.Text
                Case Is = 6
                    Return lblDesc6.Text
                Case Is = 11
                    Return lblDesc11.Text
                Case Is = 16
                    Return lblDesc16.Text
                Case Else
                    Return Nothing
            End Select
        End Get
        Set(ByVal value As String)
            Select Case i
                Case Is = 1
                    lblDesc1.Text = value
                Case Is = 2
                    lblDesc2.Text = value
                Case Is = 3
                    lblDesc3.Text = value
                Case Is = 6
                    lblDesc6.Text = value
                Case Is = 7
                    lblDesc7.Text = value
                Case Is = 8
                    lblDesc8.Text = value
                Case Is = 11
                    lblDesc11.Text = value
                Case Is = 12
                    lblDesc12.Text = value
                Case Is = 13
                    lblDesc13.Text = value
                Case Is = 16
                    lblDesc16.Text = value
                Case Is = 17
                    lblDesc17.Text = value
                Case Is = 18
                    lblDesc18.Text = value
            End Select
        End Set
    End Property

    Public ReadOnly Property DescriptionNum() As Integer
        Get
            ' A constant 20, returned whatever the indexes Description accepts.
            Return 20
        End Get
    End Property

    ''' <summary>
    ''' Scales every PowerPacks shape in ShapeContainer1 by s. Labels and other controls keep their
    ''' size.
    ''' </summary>
    Public Sub Shrink(ByVal s As SizeF)
        Dim sh As Microsoft.VisualBasic.PowerPacks.Shape
        For Each sh In ShapeContainer1.Shapes
            sh.Scale(s)
        Next
    End Sub

    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        Dim o As Integer
        Dim offs As Integer
        Dim lblDesc As Object

        ' Relative coordinates for feedback, output and scale
        o = shpOUT1.Left - shpModule1.Left
        offs = shpScale1.Left - shpModule1.Left

        ' Expand Module border
        shpModule1.Width = System.Math.Pow(2, DFXXZoom - 1) * 120
        shpModule2.Width = System.Math.Pow(2, DFXXZoom - 1) * 120
        shpModule3.Width = System.Math.Pow(2, DFXXZoom - 1) * 120
        shpModule4.Width = System.Math.Pow(2, DFXXZoom - 1) * 120
        shpModule5.Width = System.Math.Pow(2, DFXXZoom - 1) * 120
        shpModule6.Width = System.Math.Pow(2, DFXXZoom - 1) * 120
        shpModule7.Width = System.Math.Pow(2, DFXXZoom - 1) * 120
        shpModule8.Width = System.Math.Pow(2, DFXXZoom - 1) * 120
        ' Columns 2–4 sit side by side after column 1, and input-row shapes 6–8 line up with them.
        ' Shapes 1 and 5 keep their existing Left.
        shpModule2.Left = shpModule1.Width
        shpModule3.Left = 2 * shpModule1.Width
        shpModule4.Left = 3 * shpModule1.Width
        shpModule6.Left = shpModule1.Width
        shpModule7.Left = 2 * shpModule1.Width
        shpModule8.Left = 3 * shpModule1.Width
        ' Expand addresses and add space between
        lblAdd1.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd3.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd4.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Left = shpModule1.Width + lblAdd1.Left
        lblAdd3.Left = 2 * shpModule1.Width + lblAdd1.Left
        lblAdd4.Left = 3 * shpModule1.Width + lblAdd1.Left
        ' Show feedbacks and outputs
        For Each lblDesc In Me.Controls
            If TypeOf lblDesc Is System.Windows.Forms.Label Then
                If LeftStr(CType(lblDesc, Label).Name, 7) = "lblDesc" Then CType(lblDesc, Label).Visible = True
            End If
        Next
        ' Relocate inputs
        lblIn2.Left = shpModule2.Left + lblIn1.Left
        lblIn3.Left = shpModule3.Left + lblIn1.Left
        lblIn4.Left = shpModule4.Left + lblIn1.Left
        shpIN29.Left = shpModule2.Left + shpIN13.Left
        shpIN45.Left = shpModule3.Left + shpIN13.Left
        shpIN61.Left = shpModule4.Left + shpIN13.Left
        If chkIn.Checked = False Then
            lblIn1.Visible = False
            shpIN13.Visible = False
            lblDesc2.Visible = False
            lblDesc3.Visible = False
            lblIn2.Visible = False
            shpIN29.Visible = False
            lblDesc7.Visible = False
            lblDesc8.Visible = False
            lblIn3.Visible = False
            shpIN45.Visible = False
            lblDesc12.Visible = False
            lblDesc13.Visible = False
            lblIn4.Visible = False
            shpIN61.Visible = False
            lblDesc17.Visible = False
            lblDesc18.Visible = False
        End If
        ' Expand Name
        lblName.Width = 4 * shpModule1.Width - 2 * lblName.Left
        ' Relocate feedbacks and outputs
        lblOut1.Left = shpModule1.Left + lblAdd1.Left
        lblOut2.Left = shpModule2.Left + lblAdd1.Left
        lblOut3.Left = shpModule3.Left + lblAdd1.Left
        lblOut4.Left = shpModule4.Left + lblAdd1.Left
        shpScale1.Left = shpModule1.Left + offs
        shpScale2.Left = shpModule2.Left + offs
        shpScale3.Left = shpModule3.Left + offs
        shpScale4.Left = shpModule4.Left + offs
        shpOUT1.Left = shpModule1.Left + o
        shpOUT2.Left = shpModule2.Left + o
        shpOUT3.Left = shpModule3.Left + o
        shpOUT4.Left = shpModule4.Left + o
        ' Expand Frame and control
        shpFrame.Width = System.Math.Pow(2, DFXXZoom - 1) * 4 * 120
        Me.Width = System.Math.Pow(2, DFXXZoom - 1) * 4 * 120
    End Sub

    ''' <summary>
    ''' Same layout steps as ShowLabels, but with 40-unit columns (160 in total at zoom 1). Every
    ''' lblDesc label is hidden, whatever the state of chkIn.
    ''' </summary>
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        Dim o As Integer
        Dim offs As Integer
        Dim lblDesc As Object

        ' Relative coordinates for feedback, output and scale
        o = shpOUT1.Left - shpModule1.Left
        offs = shpScale1.Left - shpModule1.Left

        ' Compress Module border
        shpModule1.Width = System.Math.Pow(2, DFXXZoom - 1) * 40
        shpModule2.Width = System.Math.Pow(2, DFXXZoom - 1) * 40
        shpModule3.Width = System.Math.Pow(2, DFXXZoom - 1) * 40
        shpModule4.Width = System.Math.Pow(2, DFXXZoom - 1) * 40
        shpModule5.Width = System.Math.Pow(2, DFXXZoom - 1) * 40
        shpModule6.Width = System.Math.Pow(2, DFXXZoom - 1) * 40
        shpModule7.Width = System.Math.Pow(2, DFXXZoom - 1) * 40
        shpModule8.Width = System.Math.Pow(2, DFXXZoom - 1) * 40
        shpModule2.Left = shpModule1.Width
        shpModule3.Left = 2 * shpModule1.Width
        shpModule4.Left = 3 * shpModule1.Width
        shpModule6.Left = shpModule1.Width
        shpModule7.Left = 2 * shpModule1.Width
        shpModule8.Left = 3 * shpModule1.Width
        ' Compress addresses and add space between
        lblAdd1.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd3.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd4.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Left = shpModule1.Width + lblAdd1.Left
        lblAdd3.Left = 2 * shpModule1.Width + lblAdd1.Left
        lblAdd4.Left = 3 * shpModule1.Width + lblAdd1.Left
        ' Hide feedbacks and outputs
        For Each lblDesc In Me.Controls
            If TypeOf lblDesc Is System.Windows.Forms.Label Then
                If LeftStr(CType(lblDesc, Label).Name, 7) = "lblDesc" Then CType(lblDesc, Label).Visible = False
            End If
        Next
        ' Relocate inputs and address
        lblIn2.Left = shpModule2.Left + lblIn1.Left
        lblIn3.Left = shpModule3.Left + lblIn1.Left
        lblIn4.Left = shpModule4.Left + lblIn1.Left
        shpIN29.Left = shpModule2.Left + shpIN13.Left
        shpIN45.Left = shpModule3.Left + shpIN13.Left
        shpIN61.Left = shpModule4.Left + shpIN13.Left
        ' Compress Name
        lblName.Width = 4 * shpModule1.Width - 2 * lblName.Left
        ' Relocate feedbacks and outputs
        lblOut1.Left = shpModule1.Left + lblAdd1.Left
        lblOut2.Left = shpModule2.Left + lblAdd1.Left
        lblOut3.Left = shpModule3.Left + lblAdd1.Left
        lblOut4.Left = shpModule4.Left + lblAdd1.Left
        shpScale1.Left = shpModule1.Left + offs
        shpScale2.Left = shpModule2.Left + offs
        shpScale3.Left = shpModule3.Left + offs
        shpScale4.Left = shpModule4.Left + offs
        shpOUT1.Left = shpModule1.Left + o
        shpOUT2.Left = shpModule2.Left + o
        shpOUT3.Left = shpModule3.Left + o
        shpOUT4.Left = shpModule4.Left + o
        ' Compress Frame and control
        shpFrame.Width = System.Math.Pow(2, DFXXZoom - 1) * 4 * 40
        Me.Width = System.Math.Pow(2, DFXXZoom - 1) * 4 * 40
    End Sub

    ''' <summary>
    ''' s packs a value and flags. The low 7 bits are a percentage from 0 to 127, and bit 12 colours
    ''' the input indicator. Bits 15, 14 and 13 set the address colour, in that order of priority. t
    ''' = 0 updates the input readout, and any other t updates the output bar. For example, s =
    ''' &amp;H9032 gives 50%, a red input indicator (bit 12) and a lime address (bit 15).
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        ' Masks off the flag bits, leaving only the 7-bit percentage.
        Dim sf As Integer = s And &H7FS
        If t = 0 Then
            ' Inputs
            Select Case a - DFXXAddress
                Case Is = 0
                    lblIn1.Text = Format(sf) & "%"
                    ' A set bit 12 shows the input indicator red, and a clear bit shows it lime.
                    If (s And &H1000S) <> 0 Then
                        shpIN13.FillGradientColor = System.Drawing.Color.Red
                    Else
                        shpIN13.FillGradientColor = System.Drawing.Color.Lime
                    End If
                Case Is = 1
                    lblIn2.Text = Format(sf) & "%"
                    If (s And &H1000S) <> 0 Then
                        shpIN29.FillGradientColor = System.Drawing.Color.Red
                    Else
                        shpIN29.FillGradientColor = System.Drawing.Color.Lime
                    End If
                Case Is = 2
                    lblIn3.Text = Format(sf) & "%"
                    If (s And &H1000S) <> 0 Then
                        shpIN45.FillGradientColor = System.Drawing.Color.Red
                    Else
                        shpIN45.FillGradientColor = System.Drawing.Color.Lime
                    End If
                Case Is = 3
                    lblIn4.Text = Format(sf) & "%"
                    If (s And &H1000S) <> 0 Then
                        shpIN61.FillGradientColor = System.Drawing.Color.Red
                    Else
                        shpIN61.FillGradientColor = System.Drawing.Color.Lime
                    End If
            End Select
        Else
            ' Outputs
            Select Case a - DFXXAddress
                Case Is = 0
                    lblOut1.Text = Format(sf) & "%"
                    ' The clamp comes after the label is written, so the label can show a raw
                    ' value such as 120%, while the bar never grows past its scale.
                    If sf > 100 Then sf = 100
                    ' The bar grows upward from the bottom of the scale. With a scale height of 80
                    ' and sf = 25, the top moves down by 60 and the height is 20, using integer
                    ' division.
                    shpOUT1.Top = shpScale1.Top + (shpScale1.Height * (100 - sf)) \ 100
                    shpOUT1.Height = (shpScale1.Height * sf) \ 100
                Case Is = 1
                    lblOut2.Text = Format(sf) & "%"
                    If sf > 100 Then sf = 100
                    shpOUT2.Top = shpScale2.Top + (shpScale2.Height * (100 - sf)) \ 100
                    shpOUT2.Height = (shpScale2.Height * sf) \ 100
                Case Is = 2
                    lblOut3.Text = Format(sf) & "%"
                    If sf > 100 Then sf = 100
                    shpOUT3.Top = shpScale3.Top + (shpScale3.Height * (100 - sf)) \ 100
                    shpOUT3.Height = (shpScale3.Height * sf) \ 100
                Case Is = 3
                    lblOut4.Text = Format(sf) & "%"
                    If sf > 100 Then sf = 100
                    shpOUT4.Top = shpScale4.Top + (shpScale4.Height * (100 - sf)) \ 100
                    shpOUT4.Height = (shpScale4.Height * sf) \ 100
            End Select
        End If
        ' The address colour is set for both inputs and outputs, so the last status for a channel
        ' decides its colour. Lime takes priority over red, and red over yellow.
        Select Case a - DFXXAddress
            Case Is = 0
                If (s And &H8000S) <> 0 Then
                    lblAdd1.BackColor = System.Drawing.Color.Lime
                ElseIf (s And &H4000S) <> 0 Then
                    lblAdd1.BackColor = System.Drawing.Color.Red
                ElseIf (s And &H2000S) <> 0 Then
                    lblAdd1.BackColor = System.Drawing.Color.Yellow
                Else
                    lblAdd1.BackColor = System.Drawing.Color.White
                End If
            Case Is = 1
                If (s And &H8000S) <> 0 Then
                    lblAdd2.BackColor = System.Drawing.Color.Lime
                ElseIf (s And &H4000S) <> 0 Then
                    lblAdd2.BackColor = System.Drawing.Color.Red
                ElseIf (s And &H2000S) <> 0 Then
                    lblAdd2.BackColor = System.Drawing.Color.Yellow
                Else
                    lblAdd2.BackColor = System.Drawing.Color.White
                End If
            Case Is = 2
                If (s And &H8000S) <> 0 Then
                    lblAdd3.BackColor = System.Drawing.Color.Lime
                ElseIf (s And &H4000S) <> 0 Then
                    lblAdd3.BackColor = System.Drawing.Color.Red
                ElseIf (s And &H2000S) <> 0 Then
                    lblAdd3.BackColor = System.Drawing.Color.Yellow
                Else
                    lblAdd3.BackColor = System.Drawing.Color.White
                End If
            Case Is = 3
                If (s And &H8000S) <> 0 Then
                    lblAdd4.BackColor = System.Drawing.Color.Lime
                ElseIf (s And &H4000S) <> 0 Then
                    lblAdd4.BackColor = System.Drawing.Color.Red
                ElseIf (s And &H2000S) <> 0 Then
                    lblAdd4.BackColor = System.Drawing.Color.Yellow
                Else
                    lblAdd4.BackColor = System.Drawing.Color.White
                End If
        End Select
    End Sub

    ''' <summary>
    ''' d is a failure count, and 3 or more turns the shape red with an orange-red border; anything
    ''' lower gives green. t = 0 colours input-row shapes 5–8, t = 1 colours output shapes 1–4, and
    ''' any other t changes nothing.
    ''' </summary>
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)

        ' Inputs
        If t = 0 Then
            Select Case a - DFXXAddress
                Case Is = 0
                    If d >= 3 Then
                        shpModule5.BackColor = System.Drawing.Color.Red
                        shpModule5.BorderColor = System.Drawing.Color.OrangeRed
                    Else
                        shpModule5.BackColor = System.Drawing.Color.Green
                        shpModule5.BorderColor = System.Drawing.Color.ForestGreen
                    End If
                Case Is = 1
                    If d >= 3 Then
                        shpModule6.BackColor = System.Drawing.Color.Red
                        shpModule6.BorderColor = System.Drawing.Color.OrangeRed
                    Else
                        shpModule6.BackColor = System.Drawing.Color.Green
                        shpModule6.BorderColor = System.Drawing.Color.ForestGreen
                    End If
                Case Is = 2
                    If d >= 3 Then
                        shpModule7.BackColor = System.Drawing.Color.Red
                        shpModule7.BorderColor = System.Drawing.Color.OrangeRed
                    Else
                        shpModule7.BackColor = System.Drawing.Color.Green
                        shpModule7.BorderColor = System.Drawing.Color.ForestGreen
                    End If
                Case Is = 3
                    If d >= 3 Then
                        shpModule8.BackColor = System.Drawing.Color.Red
                        shpModule8.BorderColor = System.Drawing.Color.OrangeRed
                    Else
                        shpModule8.BackColor = System.Drawing.Color.Green
                        shpModule8.BorderColor = System.Drawing.Color.ForestGreen
                    End If
            End Select
            ' Output
        ElseIf t = 1 Then
            Select Case a - DFXXAddress
                Case Is = 0
                    If d >= 3 Then
                        shpModule1.BackColor = System.Drawing.Color.Red
                        shpModule1.BorderColor = System.Drawing.Color.OrangeRed
                    Else
                        shpModule1.BackColor = System.Drawing.Color.Green
                        shpModule1.BorderColor = System.Drawing.Color.ForestGreen
                    End If
                Case Is = 1
                    If d >= 3 Then
                        shpModule2.BackColor = System.Drawing.Color.Red
                        shpModule2.BorderColor = System.Drawing.Color.OrangeRed
                    Else
                        shpModule2.BackColor = System.Drawing.Color.Green
                        shpModule2.BorderColor = System.Drawing.Color.ForestGreen
                    End If
                Case Is = 2
                    If d >= 3 Then
                        shpModule3.BackColor = System.Drawing.Color.Red
                        shpModule3.BorderColor = System.Drawing.Color.OrangeRed
                    Else
                        shpModule3.BackColor = System.Drawing.Color.Green
                        shpModule3.BorderColor = System.Drawing.Color.ForestGreen
                    End If
                Case Is = 3
                    If d >= 3 Then
                        shpModule4.BackColor = System.Drawing.Color.Red
                        shpModule4.BorderColor = System.Drawing.Color.OrangeRed
                    Else
                        shpModule4.BackColor = System.Drawing.Color.Green
                        shpModule4.BorderColor = System.Drawing.Color.ForestGreen
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Only hides the control. The Map input slots it claimed are left as they are.
    ''' </summary>
    Public Sub Delete()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Sends one command frame through clsDriver. If a reply is waiting, it is processed, and on a
    ''' positive Ack the supervisor's PollAddress is set to the sent address plus &amp;HFF.
    ''' </summary>
    Private Sub SetOut(ByVal c As Byte, ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte)
        Dim OldHandle As IntPtr
        ' Locked is set to this control's handle before Transmit and set back to OldHandle
        ' afterwards. OldHandle is never assigned, so it still holds its default IntPtr.Zero.
        clsDriver.Locked = Me.Handle
        clsDriver.Transmit(c, a, dh, dl)
        If clsDriver.DataAvailable = True Then
            clsDriver.Process()
            If clsDriver.Ack(False) = True Then
                clsSupervisor.PollAddress = a + &HFFS
            End If
        End If
        clsDriver.Locked = OldHandle
    End Sub

    ''' <summary>
    ''' Opens in-place editing over the label that was double-clicked, using a TextBox on the parent
    ''' container. If that box is already showing, its text is first written back to the label in
    ''' frmGroup.lblEdit, except when that label is an address label. The box is then moved over the
    ''' new label and focused.
    ''' </summary>
    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc6.DoubleClick, _
            lblDesc13.DoubleClick, lblDesc2.DoubleClick, lblDesc16.DoubleClick, lblDesc11.DoubleClick, _
            lblDesc3.DoubleClick, lblDesc8.DoubleClick, lblDesc18.DoubleClick, lblDesc1.DoubleClick, lblName.DoubleClick, _
            lblDesc17.DoubleClick, lblDesc7.DoubleClick, lblDesc12.DoubleClick, lblAdd1.DoubleClick

        Dim ctl As Object
        For Each ctl In Me.Parent.Controls
            If TypeOf ctl Is System.Windows.Forms.TextBox Then
                Dim tb As TextBox = ctl
                Dim lbl As Label = sender
                ' The write-back happens only while the box is visible, so the first edit does not
                ' overwrite any label.
                If tb.Visible Then If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then frmGroup.lblEdit.Text = tb.Text
                frmGroup.lblEdit = lbl
                ' frmGroup keeps the clicked label and this control's handle as shared state for
                ' whatever code finishes the edit.
                frmGroup.ChangeHandle = Me.Handle
                ' The label's coordinates are inside this control, so the control's own Top and
                ' Left are added to place the box in parent coordinates.
                tb.Top = Me.Top + lbl.Top
                tb.Left = Me.Left + lbl.Left
                tb.Size = lbl.Size
                tb.Text = lbl.Text
                tb.Font = lbl.Font
                tb.SelectAll()
                tb.Visible = True
                tb.Focus()
            End If
        Next
    End Sub

    ''' <summary>
    ''' A left button with Ctrl copies this module and with Alt deletes it, both through the parent
    ''' frmGroup. With Shift, and only on the address label, it opens the label editor. Ctrl is
    ''' checked first, then Alt, then Shift.
    ''' </summary>
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd1.MouseDown, _
            shpModule8.MouseDown, shpModule7.MouseDown, shpModule6.MouseDown, shpModule5.MouseDown, shpModule1.MouseDown
        Dim f As frmGroup = Me.ParentForm
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If (ModifierKeys And System.Windows.Forms.Keys.Control) = Keys.Control Then
                f.CopyModule(Me.Handle)
            ElseIf (ModifierKeys And System.Windows.Forms.Keys.Alt) = Keys.Alt Then
                f.DeleteModule(Me.Handle)
            ElseIf (ModifierKeys And System.Windows.Forms.Keys.Shift) = Keys.Shift Then
                If sender Is lblAdd1 Then lblDesc_DoubleClick(sender, e)
            End If
        End If
    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc6.MouseEnter, lblDesc18.MouseEnter, _
            lblDesc16.MouseEnter, lblDesc13.MouseEnter, lblDesc17.MouseEnter, lblDesc12.MouseEnter, lblDesc11.MouseEnter, _
            lblDesc8.MouseEnter, lblDesc7.MouseEnter, lblDesc3.MouseEnter, lblDesc2.MouseEnter, lblDesc1.MouseEnter, _
            lblOut4.MouseEnter, lblOut3.MouseEnter, lblOut2.MouseEnter, lblOut1.MouseEnter, lblName.MouseEnter, lblIn4.MouseEnter, _
            lblIn3.MouseEnter, lblIn2.MouseEnter, lblIn1.MouseEnter, lblAdd1.MouseEnter
        ' The grandparent form is expected to be an mdiMaps. The tooltip shows the label's own
        ' text, which helps when the label is too narrow for it.
        Dim f As mdiMaps = Me.ParentForm.ParentForm
        f.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub

    Private Sub shpOUT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpOUT2.MouseEnter, shpOUT1.MouseEnter, _
    shpOUT4.MouseEnter, shpOUT3.MouseEnter, shpScale4.MouseEnter, shpScale3.MouseEnter, shpScale2.MouseEnter, shpScale1.MouseEnter
        ' Shows the shape's Tag as a tooltip for 1000 ms, placed just right of the shape.
        Dim f As mdiMaps = Me.ParentForm.ParentForm
        Dim s As Microsoft.VisualBasic.PowerPacks.RectangleShape = sender
        f.tltSupervisor.Show(s.Tag, Me, s.Left + s.Width, s.Top, 1000)
    End Sub

    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN29.MouseEnter, shpIN13.MouseEnter, _
             shpIN61.MouseEnter, shpIN45.MouseEnter
        Dim f As mdiMaps = Me.ParentForm.ParentForm
        Dim s As Microsoft.VisualBasic.PowerPacks.OvalShape = sender
        f.tltSupervisor.Show(s.Tag, Me, s.Left + s.Width, s.Top, 1000)
    End Sub

    ''' <summary>
    ''' Places txtOut over output label 1. It also copies that label's accessible description, whose
    ''' numeric value txtOut_KeyPress adds to the base address to choose the channel.
    ''' </summary>
    Private Sub lblOut1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOut1.DoubleClick, _
    shpOUT1.DoubleClick, shpScale1.DoubleClick
        txtOut.Top = lblOut1.Top
        txtOut.Left = lblOut1.Left
        txtOut.Size = lblOut1.Size
        txtOut.Text = lblOut1.Text
        txtOut.Font = lblOut1.Font
        txtOut.AccessibleDescription = lblOut1.AccessibleDescription
        txtOut.SelectAll()
        txtOut.Visible = True
        txtOut.Focus()
    End Sub

    ''' <summary>
    ''' Same editor setup for channel 2.
    ''' </summary>
    Private Sub lblOut2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOut2.DoubleClick, _
    shpOUT2.DoubleClick, shpScale2.DoubleClick
        txtOut.Top = lblOut2.Top
        txtOut.Left = lblOut2.Left
        txtOut.Size = lblOut2.Size
        txtOut.Text = lblOut2.Text
        txtOut.Font = lblOut2.Font
        txtOut.AccessibleDescription = lblOut2.AccessibleDescription
        txtOut.SelectAll()
        txtOut.Visible = True
        txtOut.Focus()
    End Sub

    ''' <summary>
    ''' Same editor setup for channel 3.
    ''' </summary>
    Private Sub lblOut3_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOut3.DoubleClick, _
    shpOUT3.DoubleClick, shpScale3.DoubleClick
        txtOut.Top = lblOut3.Top
        txtOut.Left = lblOut3.Left
        txtOut.Size = lblOut3.Size
        txtOut.Text = lblOut3.Text
        txtOut.Font = lblOut3.Font
        txtOut.AccessibleDescription = lblOut3.AccessibleDescription
        txtOut.SelectAll()
        txtOut.Visible = True
        txtOut.Focus()
    End Sub

    ''' <summary>
    ''' Same editor setup for channel 4.
    ''' </summary>
    Private Sub lblOut4_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOut4.DoubleClick, _
    shpOUT4.DoubleClick, shpScale4.DoubleClick
        txtOut.Top = lblOut4.Top
        txtOut.Left = lblOut4.Left
        txtOut.Size = lblOut4.Size
        txtOut.Text = lblOut4.Text
        txtOut.Font = lblOut4.Font
        txtOut.AccessibleDescription = lblOut4.AccessibleDescription
        txtOut.SelectAll()
        txtOut.Visible = True
        txtOut.Focus()
    End Sub

    ''' <summary>
    ''' Keys accepted by InputDigit leave before e.Handled is set, so they are typed normally.
    ''' Escape cancels the edit. Enter sends command 16 with the value split into a high and a low
    ''' byte. Every other key is swallowed.
    ''' </summary>
    Private Sub txtOut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOut.KeyPress
        If InputDigit(Asc(e.KeyChar)) Then
            Exit Sub
        ElseIf Asc(e.KeyChar) = Keys.Escape Then
            txtOut.Visible = False
        ElseIf Asc(e.KeyChar) = Keys.Enter Then
            ' Values above 65535 are capped so they fit in two bytes. Text that Val cannot read
            ' counts as 0.
            If Int(Val(txtOut.Text)) > 65535I Then txtOut.Text = 65535
            Dim i As Integer = Val(txtOut.Text)
            ' For 1000 the bytes are 1000 \ 256 = 3 and 1000 And 255 = 232, since 3 × 256 + 232 =
            ' 1000.
            SetOut(16, DFXXAddress + Val(txtOut.AccessibleDescription), i \ 256, i And 255)
            txtOut.Visible = False
        End If
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Leaving the box cancels the edit and sends nothing.
    ''' </summary>
    Private Sub txtOut_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOut.LostFocus
        txtOut.Visible = False
    End Sub

    ''' <summary>
    ''' When checked, the four input slots in Map are claimed for ID 227 and the input row is shown.
    ''' Input descriptions appear only if the form's LabelVisible is set. When unchecked, the row is
    ''' hidden and only slots holding 227 are released. Either way, all four failure counts are
    ''' cleared and repainted.
    ''' </summary>
    Private Sub chkIn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIn.CheckedChanged
        Dim f As frmGroup = Me.ParentForm
        If chkIn.Checked = True Then
            ' Only the base slot is checked for another owner. Unchecking here raises this handler
            ' again, which runs the release branch before Exit Sub is reached, and that branch
            ' leaves a slot owned by another ID untouched.
            If Map(DFXXAddress).Inp.ID <> 0 And Map(DFXXAddress).Inp.ID <> Me.ID Then
                chkIn.Checked = False
                Exit Sub
            End If
            lblIn1.Visible = True
            lblIn2.Visible = True
            lblIn3.Visible = True
            lblIn4.Visible = True
            shpIN13.Visible = True
            shpIN29.Visible = True
            shpIN45.Visible = True
            shpIN61.Visible = True
            If f.LabelVisible Then
                lblDesc2.Visible = True
                lblDesc3.Visible = True
                lblDesc7.Visible = True
                lblDesc8.Visible = True
                lblDesc12.Visible = True
                lblDesc13.Visible = True
                lblDesc17.Visible = True
                lblDesc18.Visible = True
            End If
            shpModule5.Visible = True
            shpModule6.Visible = True
            shpModule7.Visible = True
            shpModule8.Visible = True
            Map(DFXXAddress).Inp.ID = Me.ID
            Map(DFXXAddress + 1).Inp.ID = Me.ID
            Map(DFXXAddress + 2).Inp.ID = Me.ID
            Map(DFXXAddress + 3).Inp.ID = Me.ID
        Else
            lblIn1.Visible = False
            lblIn2.Visible = False
            lblIn3.Visible = False
            lblIn4.Visible = False
            shpIN13.Visible = False
            shpIN29.Visible = False
            shpIN45.Visible = False
            shpIN61.Visible = False
            lblDesc2.Visible = False
            lblDesc3.Visible = False
            lblDesc7.Visible = False
            lblDesc8.Visible = False
            lblDesc12.Visible = False
            lblDesc13.Visible = False
            lblDesc17.Visible = False
            lblDesc18.Visible = False
            shpModule5.Visible = False
            shpModule6.Visible = False
            shpModule7.Visible = False
            shpModule8.Visible = False
            ' Slots marked with another ID stay as they are.
            If Map(DFXXAddress).Inp.ID = Me.ID Then Map(DFXXAddress).Inp.ID = 0
            If Map(DFXXAddress + 1).Inp.ID = Me.ID Then Map(DFXXAddress + 1).Inp.ID = 0
            If Map(DFXXAddress + 2).Inp.ID = Me.ID Then Map(DFXXAddress + 2).Inp.ID = 0
            If Map(DFXXAddress + 3).Inp.ID = Me.ID Then Map(DFXXAddress + 3).Inp.ID = 0
        End If
        ' The counts are reset in both branches. SetDiagnostic with 0 then paints input shapes 5–8
        ' green, since 0 is below the red threshold of 3.
        Map(DFXXAddress).Inp.Fail = 0
        Map(DFXXAddress + 1).Inp.Fail = 0
        Map(DFXXAddress + 2).Inp.Fail = 0
        Map(DFXXAddress + 3).Inp.Fail = 0
        SetDiagnostic(Map(DFXXAddress).Inp.Fail, DFXXAddress, 0)
        SetDiagnostic(Map(DFXXAddress + 1).Inp.Fail, DFXXAddress + 1, 0)
        SetDiagnostic(Map(DFXXAddress + 2).Inp.Fail, DFXXAddress + 2, 0)
        SetDiagnostic(Map(DFXXAddress + 3).Inp.Fail, DFXXAddress + 3, 0)
    End Sub


End Class
