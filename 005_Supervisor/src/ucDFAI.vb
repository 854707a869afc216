''' <summary>
''' Draws a two-channel analog input module that takes two consecutive bus addresses, with the first
''' channel at DFXXAddress and the second at DFXXAddress+1. UpdateStatus and SetDiagnostic subtract
''' DFXXAddress from the incoming address to pick channel 0 or 1 and update only that half.
''' UpdateStatus scales a raw 0–1000 reading to a value label and a bar, and SetDiagnostic colours
''' the module shape. ShowLabels and HideLabels lay out the shapes for a zoom level. Mouse handlers
''' pass editing, copy and delete to the parent frmGroup and take tooltips from the outer mdiMaps
''' form.
''' </summary>
Public Class ucDFAI
    ''' <summary>
    ''' Base address of the first channel; the second channel always uses the next address.
    ''' </summary>
    Private DFXXAddress As Byte = 1
    ''' <summary>
    ''' Default zero and full-scale values that UpdateStatus reloads before every conversion.
    ''' </summary>
    Private Const DEF_ZV = 0.0!, DEF_FSV = 10.0!
    ''' <summary>
    ''' Per-channel scaling limits; UpdateStatus overwrites them with the defaults on each reading,
    ''' so values set through ZInfo or FSInfo hold only until the next update of that channel.
    ''' </summary>
    Private ZValIN1 As Single = DEF_ZV, FSValIN1 As Single = DEF_FSV, _
            ZValIN2 As Single = DEF_ZV, FSValIN2 As Single = DEF_FSV

#Region "Inizializzazioni e proprieta'"

    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal value As Byte)
            ' Values above 254 are ignored so that DFXXAddress+1 still fits in a Byte.
            If value > 254 Then
                Exit Property
            End If
            DFXXAddress = value
            lblAdd1.Text = Format(DFXXAddress, "")
            lblAdd2.Text = Format(DFXXAddress + 1, "")
            ' Combines the module name looked up from ID with the base address, separated by a
            ' dash.
            Me.AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format(DFXXAddress, "")
        End Set
    End Property

    Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            ' Accepts only the two addresses this module occupies, so a base of 4 accepts 4 and 5.
            If a >= DFXXAddress And a <= DFXXAddress + 1 Then
                ' Any non-zero t yields False even when the address matches.
                If t = 0 Then Return True
            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property ID() As Byte
        Get
            Return 136
        End Get
    End Property

    Public Property Position() As Integer
        Get
            Return MyBase.Left
        End Get
        Set(ByVal val As Integer)
            MyBase.Left = val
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
    ''' Only indexes 1 and 2 are valid: other indexes return Nothing on get and are ignored on set.
    ''' </summary>
    Public Property Description(ByVal i As Integer) As String
        Get
            Dim s As String
            Select Case i
                Case 1
                    s = lblDesc1.Text
                Case 2
                    s = lblDesc2.Text
                Case Else
                    Return Nothing
            End Select
            Return s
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

    ''' <summary>
    ''' Matches the two indexes that Description accepts.
    ''' </summary>
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 2
        End Get

    End Property


    ''' <summary>
    ''' An index other than 1 or 2 returns 0, the default of v.
    ''' </summary>
    Public Property ZInfo(ByVal i As Integer) As Single
        Get
            Dim v As Single
            Select Case i
                Case 1
                    v = ZValIN1
                Case 2
                    v = ZValIN2
            End Select
            Return v
        End Get
        Set(ByVal value As Single)
            Select Case i
                Case 1
                    ZValIN1 = value
                Case 2
                    ZValIN2 = value
            End Select
        End Set
    End Property


    Public Property FSInfo(ByVal i As Integer) As Single
        Get
            Dim v As Single
            Select Case i
                Case 1
                    v = FSValIN1
                Case 2
                    v = FSValIN2
            End Select
            Return v
        End Get
        Set(ByVal value As Single)
            Select Case i
                Case 1
                    FSValIN1 = value
                Case 2
                    FSValIN2 = value
            End Select
        End Set
    End Property


#End Region

#Region "Funzioni Specifiche"

    Public Sub Shrink(ByVal s As SizeF)
        Dim sh As Microsoft.VisualBasic.PowerPacks.Shape
        For Each sh In Me.ShapeContainer1.Shapes
            sh.Scale(s)
        Next
    End Sub

    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        ' Width doubles with each zoom step: zoom 1 gives a 240 frame with two 120 modules, and
        ' zoom 2 gives 480 and 240.
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 2 * 120
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 120
        ' The second module starts where the first one ends, so the two halves tile the frame.
        shpModule2.Left = shpModule1.Width
        ' Both address labels use lblAdd1's left margin as the inset on each side, keeping the two
        ' halves symmetric.
        lblAdd1.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Left = shpModule1.Width + lblAdd1.Left

        lblName.Width = 2 * shpModule1.Width - 2 * lblName.Left

        Dim t As Object
        ' Shows every label whose name starts with lblDesc.
        For Each t In Controls

            If TypeOf (t) Is Label Then
                If LeftStr(CType(t, Label).Name, 7) = "lblDesc" Then
                    CType(t, Label).Visible = True
                End If
            End If
        Next
        ' Second-channel elements copy the first channel's offsets, shifted right by one module
        ' width.
        lblIN2.Left = shpModule2.Width + lblIn1.Left
        shpScale2.Left = shpModule1.Width + shpScale1.Left
        shpIN2.Left = shpModule1.Width + shpIN1.Left

        Me.Width = 2 ^ (DFXXZoom - 1) * 2 * 120
    End Sub

    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        ' Compact layout of 40 per module, so zoom 1 gives an 80-wide frame.
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 2 * 40
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule2.Left = shpModule1.Width
        lblAdd1.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Left = shpModule1.Width + lblAdd1.Left

        lblName.Width = 2 * shpModule1.Width - 2 * lblName.Left

        Dim t As Object
        For Each t In Controls

            If TypeOf (t) Is Label Then
                If LeftStr(CType(t, Label).Name, 7) = "lblDesc" Then
                    CType(t, Label).Visible = False
                End If
            End If
        Next
        lblIN2.Left = shpModule2.Width + lblIn1.Left
        shpScale2.Left = shpModule1.Width + shpScale1.Left
        shpIN2.Left = shpModule1.Width + shpIN1.Left
        Me.Width = 2 ^ (DFXXZoom - 1) * 2 * 40
    End Sub

    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)
        Dim v As Integer, vs As String, vl As Single
        ' The low 15 bits carry the reading, and bit 15 is a flag shown later on the address
        ' label.
        v = s And &H7FFF
        ' The offset from the base picks the channel; any other address leaves the control
        ' unchanged.
        Select Case a - DFXXAddress
            Case 0 'IN1
                ZValIN1 = DEF_ZV
                FSValIN1 = DEF_FSV
                ' Readings above 1000 are clamped to full scale.
                If v > 1000 Then v = 1000
                ' Linear scaling over 0–1000: with zero 0 and full scale 10, a reading of 500
                ' gives 5.0.
                vl = ZValIN1 + v * (FSValIN1 - ZValIN1) / 1000
                ' Formats the value with one decimal and caps the text at 6 characters; if the cut
                ' leaves a trailing comma decimal separator, the comma is removed.
                vs = LeftStr(Format(vl, "0.0"), 6)
                If RightStr((vs), 1) = "," Then
                    vs = LeftStr(vs, 5)
                End If
                lblIn1.Text = vs
                ' The bar grows up from the bottom of the scale using integer division: with a
                ' height of 100 and v=250, the top moves down 75 and the height is 25.
                shpIN1.Top = shpScale1.Top + shpScale1.Height * (1000 - v) \ 1000
                shpIN1.Height = shpScale1.Height * v \ 1000

                ' White when the bit 15 flag is clear, lime when it is set.
                If (s And &H8000) = 0 Then
                    lblAdd1.BackColor = Color.White
                Else
                    lblAdd1.BackColor = Color.Lime
                End If
            Case 1 'IN2
                ZValIN2 = DEF_ZV
                FSValIN2 = DEF_FSV
                If v > 1000 Then v = 1000
                vl = ZValIN2 + v * (FSValIN2 - ZValIN2) / 1000
                vs = LeftStr(Format(vl, "0.0"), 6)
                If RightStr((vs), 1) = "," Then
                    vs = LeftStr(vs, 5)
                End If
                lblIN2.Text = vs
                shpIN2.Top = shpScale2.Top + shpScale2.Height * (1000 - v) \ 1000
                shpIN2.Height = shpScale2.Height * v \ 1000

                If (s And &H8000) = 0 Then
                    lblAdd2.BackColor = Color.White
                Else
                    lblAdd2.BackColor = Color.Lime
                End If
        End Select
    End Sub

    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        Select Case a - DFXXAddress
            Case 0
                ' Codes of 3 and above mark the channel red; lower codes mark it green.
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
        ' Only hides the control; it stays in its parent's Controls collection.
        Me.Hide()
    End Sub

#End Region

#Region "Gestione Mouse"

    Private Sub lblDesc_DoubleClick(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles lblName.DoubleClick, _
    lblAdd1.DoubleClick, lblDesc1.DoubleClick, lblDesc2.DoubleClick
        Dim c As Object
        Dim l As Label, t As TextBox
        ' The in-place editor is a TextBox among the parent's controls; every TextBox found is
        ' repositioned.
        For Each c In Me.Parent.Controls
            If TypeOf (c) Is TextBox Then

                t = CType(c, TextBox)
                l = CType(sender, Label)
                ' If the editor is already open, its text is written back to the label edited
                ' before, unless that label is an address label.
                If t.Visible Then
                    If LeftStr(CType(frmGroup.lblEdit, Label).Name, 6) <> "lblAdd" Then
                        CType(frmGroup.lblEdit, Label).Text = t.Text
                    End If
                End If
                ' Records the label and this control's handle so frmGroup knows where the edited
                ' text belongs.
                frmGroup.lblEdit = l
                frmGroup.ChangeHandle = Me.Handle
                ' The TextBox lives in parent coordinates, so the label position is offset by this
                ' control's position.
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

    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles lblAdd1.MouseDown, lblAdd2.MouseDown, shpModule1.MouseDown, shpModule2.MouseDown
        ' Only the left button acts; Ctrl is checked before Alt and Shift, so Ctrl+Alt copies
        ' rather than deletes.
        Dim f As frmGroup = CType(Me.ParentForm, frmGroup)
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
            f.CopyModule(Me.Handle)
            Exit Sub
        ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
            f.DeleteModule(Me.Handle)
            Exit Sub
        ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
            ' Shift opens the editor only from the first address label, not from lblAdd2 or the
            ' module shapes.
            If sender Is lblAdd1 Then lblDesc_DoubleClick(sender, e)
        End If
    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles lblName.MouseEnter, lblAdd1.MouseEnter, lblDesc1.MouseEnter, lblDesc2.MouseEnter, lblAdd2.MouseEnter
        Dim f As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        ' The tooltip repeats the label's own text, which shows the full text when the label is
        ' too narrow for it.
        f.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub

    Private Sub shpIN_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpIN2.MouseEnter, shpIN1.MouseEnter, shpScale1.MouseEnter, shpScale2.MouseEnter
        Dim f As mdiMaps = CType(Me.ParentForm.ParentForm, mdiMaps)
        Dim s As Microsoft.VisualBasic.PowerPacks.RectangleShape = CType(sender, Microsoft.VisualBasic.PowerPacks.RectangleShape)
        ' Shows the shape's Tag text just right of the shape for 1000 ms.
        f.tltSupervisor.Show(CType(s.Tag, String), Me, s.Left + s.Width, s.Top, 1000)
    End Sub

#End Region

End Class
