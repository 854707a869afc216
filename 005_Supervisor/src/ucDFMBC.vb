Imports DXPDriver

Public Class ucDFMBC
    Inherits System.Windows.Forms.UserControl

    Private DFXXAddress As Byte = 1
    Const T_MIN As Double = -10.0R
    Const T_MAX As Double = 41.1R
    Const OFF_SET As Integer = 2730
    Const VALFIELD_AT_ZEROBAR_T As Integer = OFF_SET + (T_MIN * 10)
    Const VALFIELD_AT_FSBAR_T As Integer = OFF_SET + (T_MAX * 10)

    Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal value As Byte)

            If value > 254 Then Exit Property

            DFXXAddress = value

            lblAdd1.Text = Format(DFXXAddress, "")
            lblAdd2.Text = Format(DFXXAddress + 1, "")

            Me.AccessibleDescription = GetModuleNameFromID(ID) + "-" + Format(DFXXAddress, "")
        End Set
    End Property

    ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If a >= DFXXAddress And a <= DFXXAddress + 1 Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    ReadOnly Property ID() As Byte
        Get
            Return 138
        End Get
    End Property

    Property Unit() As Integer
        Get
            Return cmbUnit.SelectedIndex
        End Get

        Set(ByVal value As Integer)
            cmbUnit.Items.Clear()
            cmbUnit.Items.Add("---")
            cmbUnit.Items.Add("RTD-RA")
            cmbUnit.Items.Add("RTD-NET")
            cmbUnit.Items.Add("ME-AC-MBS-1")
            cmbUnit.Items.Add("DK-AC-MBS-1")
            cmbUnit.Items.Add("PA-AC-MBS-1")
            cmbUnit.Items.Add("MIM-B19N")
            cmbUnit.Items.Add("PROCON A1M")
            cmbUnit.SelectedIndex = value
        End Set
    End Property

    Property Position() As Integer
        Get
            Return Me.Left
        End Get
        Set(ByVal value As Integer)
            Me.Left = value
        End Set
    End Property

    Property Label() As String
        Get
            Return lblName.Text
        End Get
        Set(ByVal value As String)
            lblName.Text = value
        End Set
    End Property

    Property Description(ByVal i As Integer) As String
        Get
            Select i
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
                    Return lblDesc9.Text
                Case 10
                    Return lblDesc10.Text
                Case 11
                    Return lblDesc11.Text
                Case 12
                    Return lblDesc12.Text
                Case 13
                    Return lblDesc13.Text
                Case 14
                    Return lblDesc14.Text
                Case 15
                    Return lblDesc15.Text
                Case 16
                    Return lblDesc16.Text
                Case 17
                    Return lblDesc17.Text
                Case 18
                    Return lblDesc18.Text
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
                Case 17
                    lblDesc17.Text = value
                Case 18
                    lblDesc18.Text = value
            End Select
        End Set
    End Property

    ReadOnly Property DescriptionNum() As Integer
        Get
            Return 18
        End Get
    End Property

    Public Sub Shrink(ByVal s As SizeF)
        For Each shp As PowerPacks.Shape In Me.ShapeContainer1.Shapes
            shp.Scale(s)
        Next
    End Sub

    Public Sub ShowLabels(ByVal DFXXZoom As Integer)

        'frame
        shpFrame.Width = (2 ^ (DFXXZoom - 1)) * 3 * 120
        'zona
        shpModule1.Width = (2 ^ (DFXXZoom - 1)) * 2 * 120
        shpModule2.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule2.Left = shpModule1.Width
        lblAdd1.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Width = shpModule2.Width - 2 * lblAdd1.Left
        lblAdd2.Left = shpModule1.Width + lblAdd1.Left
        lblIn1.Left = lblAdd2.Left
        lblOut1.Left = lblIn1.Left

        lblName.Width = 3 * shpModule2.Width - 2 * (lblName.Left)

        For Each cnt As Object In Me.Controls
            If TypeOf cnt Is Label Then
                If LeftStr(DirectCast(cnt, Label).Name, 7) = "lblDesc" Then DirectCast(cnt, Label).Visible = True
            End If
        Next

        Call cmbUnit_SelectedIndexChanged(cmbUnit, Nothing)

        shpVIRT9.Left = shpModule1.Width \ 2 + shpVIRT1.Left
        shpVIRT10.Left = shpModule1.Width \ 2 + shpVIRT1.Left
        shpVIRT11.Left = shpModule1.Width \ 2 + shpVIRT1.Left
        shpVIRT12.Left = shpModule1.Width \ 2 + shpVIRT1.Left
        shpVIRT13.Left = shpModule1.Width \ 2 + shpVIRT1.Left
        shpVIRT14.Left = shpModule1.Width \ 2 + shpVIRT1.Left
        shpVIRT15.Left = shpModule1.Width \ 2 + shpVIRT1.Left
        shpIN16.Left = shpModule1.Width \ 2 + shpVIRT1.Left
        shpScale17.Left = lblAdd2.Left + CInt((2 ^ (DFXXZoom - 1)) * 12)
        shpIN17.Left = shpScale17.Left
        shpBulb17.Left = lblAdd2.Left + CInt((2 ^ (DFXXZoom - 1)) * 8)

        'result
        Me.Width = (2 ^ (DFXXZoom - 1)) * 3 * 120
    End Sub

    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        shpFrame.Width = (2 ^ (DFXXZoom - 1)) * 3 * 40
        'zona
        shpModule1.Width = (2 ^ (DFXXZoom - 1)) * 2 * 40
        shpModule2.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule2.Left = shpModule1.Width
        lblAdd1.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Width = shpModule2.Width - 2 * lblAdd1.Left
        lblAdd2.Left = shpModule1.Width + lblAdd1.Left
        lblIn1.Left = lblAdd2.Left
        lblOut1.Left = lblIn1.Left

        lblName.Width = 3 * shpModule2.Width - 2 * (lblName.Left)

        For Each cnt As Object In Me.Controls
            If TypeOf cnt Is Label Then
                If LeftStr(DirectCast(cnt, Label).Name, 7) = "lblDesc" Then DirectCast(cnt, Label).Visible = False
            End If
        Next

        shpVIRT9.Left = shpModule1.Width \ 2 + shpVIRT1.Left
        shpVIRT10.Left = shpModule1.Width \ 2 + shpVIRT1.Left
        shpVIRT11.Left = shpModule1.Width \ 2 + shpVIRT1.Left
        shpVIRT12.Left = shpModule1.Width \ 2 + shpVIRT1.Left
        shpVIRT13.Left = shpModule1.Width \ 2 + shpVIRT1.Left
        shpVIRT14.Left = shpModule1.Width \ 2 + shpVIRT1.Left
        shpVIRT15.Left = shpModule1.Width \ 2 + shpVIRT1.Left
        shpIN16.Left = shpModule1.Width \ 2 + shpVIRT1.Left
        shpScale17.Left = lblAdd2.Left + CInt((2 ^ (DFXXZoom - 1)) * 12)
        shpIN17.Left = shpScale17.Left
        shpBulb17.Left = lblAdd2.Left + CInt((2 ^ (DFXXZoom - 1)) * 8)

        Me.Width = (2 ^ (DFXXZoom - 1)) * 3 * 40

    End Sub

    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)

        If t = 0 Then

            Select Case a - DFXXAddress
                Case 0
                    If (s And &H1) Then
                        shpVIRT1.FillGradientColor = Color.Red
                    Else
                        shpVIRT1.FillGradientColor = Color.Lime
                    End If
                    If (s And &H2) Then
                        shpVIRT2.FillGradientColor = Color.Red
                    Else
                        shpVIRT2.FillGradientColor = Color.Lime
                    End If
                    If (s And &H4) Then
                        shpVIRT3.FillGradientColor = Color.Red
                    Else
                        shpVIRT3.FillGradientColor = Color.Lime
                    End If
                    If (s And &H8) Then
                        shpVIRT4.FillGradientColor = Color.Red
                    Else
                        shpVIRT4.FillGradientColor = Color.Lime
                    End If
                    If (s And &H10) Then
                        shpVIRT5.FillGradientColor = Color.Red
                    Else
                        shpVIRT5.FillGradientColor = Color.Lime
                    End If
                    If (s And &H20) Then
                        shpVIRT6.FillGradientColor = Color.Red
                    Else
                        shpVIRT6.FillGradientColor = Color.Lime
                    End If
                    If (s And &H40) Then
                        shpVIRT7.FillGradientColor = Color.Red
                    Else
                        shpVIRT7.FillGradientColor = Color.Lime
                    End If
                    If (s And &H80) Then
                        shpVIRT8.FillGradientColor = Color.Red
                    Else
                        shpVIRT8.FillGradientColor = Color.Lime
                    End If
                    If (s And &H100) Then
                        shpVIRT9.FillGradientColor = Color.Red
                    Else
                        shpVIRT9.FillGradientColor = Color.Lime
                    End If
                    If (s And &H200) Then
                        shpVIRT10.FillGradientColor = Color.Red
                    Else
                        shpVIRT10.FillGradientColor = Color.Lime
                    End If
                    If (s And &H400) Then
                        shpVIRT11.FillGradientColor = Color.Red
                    Else
                        shpVIRT11.FillGradientColor = Color.Lime
                    End If
                    If (s And &H800) Then
                        shpVIRT12.FillGradientColor = Color.Red
                    Else
                        shpVIRT12.FillGradientColor = Color.Lime
                    End If
                    If (s And &H1000) Then
                        shpVIRT13.FillGradientColor = Color.Red
                    Else
                        shpVIRT13.FillGradientColor = Color.Lime
                    End If
                    If (s And &H2000) Then
                        shpVIRT14.FillGradientColor = Color.Red
                    Else
                        shpVIRT14.FillGradientColor = Color.Lime
                    End If
                    If (s And &H4000) Then
                        shpVIRT15.FillGradientColor = Color.Red
                    Else
                        shpVIRT15.FillGradientColor = Color.Lime
                    End If
                    If (s And &H8000) Then
                        shpIN16.FillGradientColor = Color.Red
                    Else
                        shpIN16.FillGradientColor = Color.Lime
                    End If
                    Exit Sub
                Case 1
                    t = s And &H7FFF
                    If t = 0 Then
                        lblIn1.Text = LMsg(2)
                        t = VALFIELD_AT_ZEROBAR_T
                    ElseIf t = &H7FFF Then
                        lblIn1.Text = LMsg(3)
                        t = VALFIELD_AT_FSBAR_T
                    Else
                        If t < VALFIELD_AT_ZEROBAR_T Then t = VALFIELD_AT_ZEROBAR_T
                        If t > VALFIELD_AT_FSBAR_T Then t = VALFIELD_AT_FSBAR_T

                        lblIn1.Text = Format(((t - OFF_SET) / 10.0R), "0.0")
                    End If

                    shpIN17.Height = shpScale17.Height * ((t - VALFIELD_AT_ZEROBAR_T) / (VALFIELD_AT_FSBAR_T - VALFIELD_AT_ZEROBAR_T))
                    shpIN17.Top = shpScale17.Top + (shpScale17.Height - shpIN17.Height)

                    If (s And &H8000) Then
                        lblAdd2.BackColor = Color.Lime
                    Else
                        lblAdd2.BackColor = Color.White
                    End If

            End Select
        Else
            t = s And &H7FFF
            t = t - OFF_SET

            Select Case a - DFXXAddress
                Case 0
                    If (s And &H8000) Then
                        lblAdd1.BackColor = Color.Lime
                    Else
                        lblAdd1.BackColor = Color.White
                    End If
                Case 1
                    lblOut1.Text = Format(t / 10.0R, "0.0")
            End Select
        End If
    End Sub

    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        Select Case a - DFXXAddress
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

    Sub Delete()
        Me.Hide()
    End Sub

    Private Sub SetOut(ByVal c As Byte, ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte)
        clsDriver.Locked = Me.Handle
        clsDriver.Transmit(c, a, dh, dl)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack Then
                clsSupervisor.PollAddress = &HFF + a
            End If
        End If
        clsDriver.Locked = Nothing

    End Sub


    Private Sub lblDesc_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDesc1.DoubleClick, lblDesc10.DoubleClick, lblDesc11.DoubleClick, lblDesc12.DoubleClick, lblDesc13.DoubleClick, lblDesc14.DoubleClick, lblDesc15.DoubleClick, lblDesc16.DoubleClick, lblDesc17.DoubleClick, lblDesc18.DoubleClick, lblDesc2.DoubleClick, lblDesc3.DoubleClick, lblDesc4.DoubleClick, lblDesc5.DoubleClick, lblDesc6.DoubleClick, lblDesc7.DoubleClick, lblDesc8.DoubleClick, lblDesc9.DoubleClick, lblName.DoubleClick, lblAdd1.DoubleClick

        Dim t As TextBox
        Dim l As Label

        For Each cnt As Object In Me.Parent.Controls
            If TypeOf cnt Is TextBox Then

                t = DirectCast(cnt, TextBox)
                l = DirectCast(sender, Label)

                If t.Visible Then
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
                        frmGroup.lblEdit.Text = t.Text
                    End If
                End If

                frmGroup.lblEdit = l
                frmGroup.ChangeHandle = Me.Handle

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

    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd1.MouseDown, shpModule1.MouseDown, shpModule2.MouseDown, lblAdd2.MouseDown

        Dim g As frmGroup = DirectCast(Me.ParentForm, frmGroup)

        If e.Button = Windows.Forms.MouseButtons.Left Then
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                g.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                g.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                If sender Is lblAdd1 Then
                    Call lblDesc_DoubleClick(sender, e)
                End If
            End If
        End If

    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc1.MouseEnter, lblName.MouseEnter, lblDesc10.MouseEnter, lblDesc11.MouseEnter, lblDesc12.MouseEnter, lblDesc13.MouseEnter, lblDesc14.MouseEnter, lblDesc15.MouseEnter, lblDesc16.MouseEnter, lblDesc17.MouseEnter, lblDesc18.MouseEnter, lblDesc2.MouseEnter, lblDesc3.MouseEnter, lblDesc4.MouseEnter, lblDesc5.MouseEnter, lblDesc6.MouseEnter, lblDesc7.MouseEnter, lblDesc8.MouseEnter, lblDesc9.MouseEnter, lblAdd1.MouseEnter, lblAdd2.MouseEnter

        Dim f As mdiMaps = DirectCast(Me.ParentForm.ParentForm, mdiMaps)
        f.tltSupervisor.SetToolTip(DirectCast(sender, Label), DirectCast(sender, Label).Text)

    End Sub

    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN16.MouseEnter, shpBulb17.MouseEnter

        Dim f As mdiMaps = DirectCast(Me.ParentForm.ParentForm, mdiMaps)
        Dim s As PowerPacks.OvalShape = DirectCast(sender, PowerPacks.OvalShape)
        f.tltSupervisor.Show(s.Tag, Me, s.Left + s.Width, s.Top, 1000)

    End Sub

    Private Sub shpVIRT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpVIRT1.MouseEnter, shpVIRT2.MouseEnter, shpVIRT3.MouseEnter, shpVIRT4.MouseEnter, shpVIRT5.MouseEnter, shpVIRT6.MouseEnter, shpVIRT7.MouseEnter, shpVIRT8.MouseEnter, shpVIRT9.MouseEnter, shpVIRT10.MouseEnter, shpVIRT11.MouseEnter, shpVIRT12.MouseEnter, shpVIRT13.MouseEnter, shpVIRT14.MouseEnter, shpVIRT15.MouseEnter, shpIN17.MouseEnter, shpScale17.MouseEnter

        Dim f As mdiMaps = DirectCast(Me.ParentForm.ParentForm, mdiMaps)
        Dim s As PowerPacks.RectangleShape = DirectCast(sender, PowerPacks.RectangleShape)
        f.tltSupervisor.Show(s.Tag, Me, s.Left + s.Width, s.Top, 1000)

    End Sub

    Private Sub lblInOut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblIn1.MouseEnter, lblOut1.MouseEnter

        Dim f As mdiMaps = DirectCast(Me.ParentForm.ParentForm, mdiMaps)
        Dim l As Label = DirectCast(sender, Label)
        f.tltSupervisor.Show(l.Tag, Me, l.Left + l.Width, l.Top, 1000)

    End Sub

    Private Sub lblOut_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOut1.DoubleClick
        ' This sub allows you to double click the output label and exchange the label for a temporary textbox.
        Dim l As New Label
        l = DirectCast(sender, Label)
        txtOut.Top = l.Top
        txtOut.Left = l.Left
        txtOut.Size = l.Size
        txtOut.Text = l.Text
        txtOut.Font = l.Font
        txtOut.AccessibleDescription = l.AccessibleDescription
        txtOut.SelectAll()
        txtOut.Visible = True
        txtOut.Focus()
    End Sub

    Private Sub txtOut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOut.KeyPress
        Dim st As Integer

        If InputDigit(Asc(e.KeyChar)) Then

        Else
            If e.KeyChar = "." Then
                Exit Sub
            ElseIf e.KeyChar = "," Then
                Exit Sub
            ElseIf e.KeyChar = "-" Then
                Exit Sub
            ElseIf Asc(e.KeyChar) = 27 Then
                txtOut.Visible = False
            ElseIf Asc(e.KeyChar) = 13 Then
                If Int(CPoint(txtOut.Text)) > 65535 Then txtOut.Text = &HFFFF
                st = 10.0R * CPoint(txtOut.Text) + OFF_SET
                If st > 65535 Then st = 65535
                If st < 0 Then st = 0
                SetOut(16, DFXXAddress + Val(txtOut.AccessibleDescription), st \ &H100, st And &HFF)
                txtOut.Visible = False
            End If
            e.Handled = True
        End If
    End Sub

    Private Sub txtOut_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOut.LostFocus
        txtOut.Visible = False
    End Sub


    Private Sub shpVIRT1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpVIRT1.MouseDown, shpVIRT2.MouseDown, shpVIRT3.MouseDown, shpVIRT4.MouseDown, shpVIRT5.MouseDown, shpVIRT6.MouseDown, shpVIRT7.MouseDown, shpVIRT8.MouseDown, shpVIRT9.MouseDown, shpVIRT10.MouseDown, shpVIRT11.MouseDown, shpVIRT12.MouseDown, shpVIRT13.MouseDown, shpVIRT14.MouseDown, shpVIRT15.MouseDown

        Dim a As Byte = Val(DirectCast(sender, PowerPacks.Shape).AccessibleDescription) - 1

        If e.Button = Windows.Forms.MouseButtons.Left Then
            If a < 8 Then

                SetOut(18, _
                       DFXXAddress, _
                       2 ^ a, _
                       2 ^ a _
                        )

            Else

                SetOut(19, _
                       DFXXAddress, _
                       2 ^ (a - 8), _
                       2 ^ (a - 8) _
                        )
            End If
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            If a < 8 Then

                SetOut(18, _
                       DFXXAddress, _
                       2 ^ a, _
                       0 _
                        )

            Else

                SetOut(19, _
                       DFXXAddress, _
                       2 ^ (a - 8), _
                       0 _
                        )

            End If
        End If

    End Sub

    Private Sub cmbUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUnit.SelectedIndexChanged

        shpVIRT1.Visible = True
        shpVIRT2.Visible = True
        shpVIRT3.Visible = True
        shpVIRT4.Visible = True
        shpVIRT5.Visible = True
        shpVIRT5.BorderColor = SystemColors.ControlText

        shpVIRT6.Visible = True
        shpVIRT7.Visible = True
        shpVIRT8.Visible = True
        shpVIRT9.Visible = True
        shpVIRT10.Visible = True
        shpVIRT11.Visible = True
        shpVIRT12.Visible = True
        shpVIRT13.Visible = True
        shpVIRT14.Visible = True
        shpVIRT15.Visible = True

        lblDesc2.Visible = lblDesc1.Visible
        lblDesc3.Visible = lblDesc1.Visible
        lblDesc4.Visible = lblDesc1.Visible
        lblDesc5.Visible = lblDesc1.Visible
        lblDesc6.Visible = lblDesc1.Visible
        lblDesc7.Visible = lblDesc1.Visible
        lblDesc8.Visible = lblDesc1.Visible
        lblDesc9.Visible = lblDesc1.Visible
        lblDesc10.Visible = lblDesc1.Visible
        lblDesc11.Visible = lblDesc1.Visible
        lblDesc12.Visible = lblDesc1.Visible
        lblDesc13.Visible = lblDesc1.Visible
        lblDesc14.Visible = lblDesc1.Visible
        lblDesc15.Visible = lblDesc1.Visible

        Select Case cmbUnit.SelectedIndex


            Case 0
                Description(5) = LMsg(100)
                Description(11) = LMsg(106)
                Description(12) = LMsg(107)
                Description(13) = LMsg(108)
                Description(14) = LMsg(109)

            Case 1
                shpVIRT11.Visible = False
                shpVIRT12.Visible = False
                shpVIRT13.Visible = False
                shpVIRT14.Visible = False

                Description(5) = LMsg(100)
                lblDesc11.Visible = False
                lblDesc12.Visible = False
                lblDesc13.Visible = False
                lblDesc14.Visible = False

            Case 2
                shpVIRT5.BorderColor = shpModule1.BackColor
                Description(5) = LMsg(119)
                Description(11) = LMsg(114)
                Description(12) = LMsg(115)
                Description(13) = LMsg(116)
                Description(14) = LMsg(117)

            Case 3
                Description(5) = LMsg(100)
                Description(11) = LMsg(106)
                Description(12) = LMsg(107)
                Description(13) = LMsg(108)
                Description(14) = LMsg(109)

            Case 4
                shpVIRT11.Visible = False
                shpVIRT12.Visible = False
                shpVIRT13.Visible = False
                shpVIRT14.Visible = False

                Description(5) = LMsg(118)
                lblDesc11.Visible = False
                lblDesc12.Visible = False
                lblDesc13.Visible = False
                lblDesc14.Visible = False

            Case 5
                Description(5) = LMsg(118)
                Description(11) = LMsg(106)
                Description(12) = LMsg(107)
                Description(13) = LMsg(108)
                Description(14) = LMsg(109)

            Case 6
                Description(5) = LMsg(119)
                shpVIRT11.Visible = False
                shpVIRT12.Visible = False
                shpVIRT13.Visible = False
                lblDesc11.Visible = False
                lblDesc12.Visible = False
                lblDesc13.Visible = False
                Description(14) = LMsg(120)

            Case 7
                Description(5) = LMsg(100)
                Description(11) = LMsg(106)
                Description(12) = LMsg(107)
                Description(13) = LMsg(108)
                Description(14) = LMsg(109)

        End Select


    End Sub
End Class
