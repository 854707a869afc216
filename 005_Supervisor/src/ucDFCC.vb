''' <summary>
''' A user control that shows one module's live state: eight input indicators, several numeric
''' readings and a module shape colored by diagnostics. The host pushes values in through
''' UpdateStatus and SetDiagnostic, and can first test an incoming address and type with
''' ValidAddress. Ctrl- or Alt-clicking the address label or module shape asks the parent frmGroup
''' to copy or delete this module by window handle. Shift-clicking or double-clicking the address
''' label opens an inline text box over it, and the label and handle being edited are recorded in
''' frmGroup.lblEdit and frmGroup.ChangeHandle.
''' </summary>
Public Class ucDFCC

    Private DFXXAddress As Byte = 1
#Region "Shared Properties"
    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal a As Byte)
            ' Storing the address also refreshes the visible address label and the
            ' AccessibleDescription, so both always match the stored value.
            DFXXAddress = a
            lblAdd.Text = Format(DFXXAddress)
            Me.AccessibleDescription = "DFCC " & Format(DFXXAddress)
        End Set
    End Property

    Public ReadOnly Property ValidAddress(ByVal a As Byte, _
                                          Optional ByVal t As Integer = 0) As Boolean
        Get
            ' True only when the address matches and t is 4; when t is omitted it defaults to 0,
            ' so the result is False. With the default address 1, (1, 4) gives True and (1) gives
            ' False.
            If a = DFXXAddress Then
                If t = 4 Then
                    Return True
                End If
            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property ID() As Byte
        Get
            Return 95
        End Get
    End Property

    Public Property Position() As Integer
        Get
            Return Me.Left
        End Get
        Set(ByVal l As Integer)
            Me.Left = l
        End Set
    End Property

    Public Property Label() As String
        Get
            Return lblName.Text
        End Get
        Set(ByVal s As String)
            lblName.Text = s
        End Set
    End Property
#End Region


#Region "Special Properties"
    ReadOnly Property DescriptionNum() As Integer
        Get
            Return 0 'No ext descr
        End Get
    End Property

#End Region

#Region "Method"
    Public Sub Shrink(ByVal s As SizeF)
        Dim Shp As Microsoft.VisualBasic.PowerPacks.Shape

        ' Only the shapes are scaled; the labels keep their size and position.
        For Each Shp In ShapeContainer1.Shapes
            Shp.Scale(s)
        Next
    End Sub

    Public Sub ShowLabels(ByVal DFXXZoom As Integer)

    End Sub

    Public Sub HideLabels(ByVal DFXXZoom As Integer)

    End Sub


    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)
        Dim y As Single

        ' a selects which quantity s carries, and t is not used; values of a outside 1 to 7 change
        ' nothing.
        Select Case a
            Case 1   'IN Segnali
                ' Bits 0 to 7 of s drive shpIN1 to shpIN8, with a set bit shown as Lime and a
                ' clear bit as Red; the upper byte is ignored. For example, s = 5 lights IN1 and
                ' IN3 and leaves the rest red.
                If (s And 1) = 0 Then
                    shpIN1.FillGradientColor = Color.Red
                Else
                    shpIN1.FillGradientColor = Color.Lime
                End If
                If (s And 2) = 0 Then
                    shpIN2.FillGradientColor = Color.Red
                Else
                    shpIN2.FillGradientColor = Color.Lime
                End If
                If (s And 4) = 0 Then
                    shpIN3.FillGradientColor = Color.Red
                Else
                    shpIN3.FillGradientColor = Color.Lime
                End If
                If (s And 8) = 0 Then
                    shpIN4.FillGradientColor = Color.Red
                Else
                    shpIN4.FillGradientColor = Color.Lime
                End If
                If (s And 16) = 0 Then
                    shpIN5.FillGradientColor = Color.Red
                Else
                    shpIN5.FillGradientColor = Color.Lime
                End If
                If (s And 32) = 0 Then
                    shpIN6.FillGradientColor = Color.Red
                Else
                    shpIN6.FillGradientColor = Color.Lime
                End If
                If (s And 64) = 0 Then
                    shpIN7.FillGradientColor = Color.Red
                Else
                    shpIN7.FillGradientColor = Color.Lime
                End If
                If (s And 128) = 0 Then
                    shpIN8.FillGradientColor = Color.Red
                Else
                    shpIN8.FillGradientColor = Color.Lime
                End If
            Case 2 'P
                lblP.Text = CStr(s)
            Case 3 'Q
                y = s
                ' Reads the 16-bit word as signed two's complement: 65535 becomes -1, 32768
                ' becomes -32768, and 32767 stays as it is. P and Pm are shown unsigned.
                If y > 32767 Then y -= 65536
                lblQ.Text = CStr(y)
            Case 4 'A
                y = s
                If y > 32767 Then y -= 65536
                lblA.Text = CStr(y)
            Case 5 'Cos
                y = s
                If y > 32767 Then y -= 65536
                ' Cos arrives scaled by 1000, so s = 65036 becomes -500 and then -0.5, which is
                ' shown as "-0.500".
                y /= 1000
                lblFi.Text = Format(y, "0.000")
            Case 6 'Pm
                lblPm.Text = CStr(s)
            Case 7 'Qm
                y = s
                If y > 32767 Then y -= 65536
                lblQm.Text = CStr(y)
        End Select
    End Sub

    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, _
                           ByVal t As Integer) 'Diagnostica interna modulo

        ' A diagnostic of 3 or more shows the module red, and 0 to 2 shows it green; a and t are
        ' not used.
        If d >= 3 Then
            shpModule.BackColor = Color.Red
        Else
            shpModule.BackColor = Color.Green
        End If


    End Sub

    Public Sub Delete()
        ' The control is only hidden and stays in its parent's Controls.
        Me.Hide()
    End Sub
  
#End Region

#Region "Form Control"
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd.MouseDown, shpModule.MouseDown
        Dim Gr As frmGroup

        Gr = Me.ParentForm

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Ctrl is tested first, so it wins when combined with Alt or Shift.
            If (ModifierKeys And Keys.Control) = Keys.Control Then
                Gr.CopyModule(Me.Handle)
            ElseIf (ModifierKeys And Keys.Alt) = Keys.Alt Then
                Gr.DeleteModule(Me.Handle)
            ElseIf (ModifierKeys And Keys.Shift) = Keys.Shift Then
                ' Shift-click opens the editor only from the address label, not from the module
                ' shape.
                If sender Is lblAdd Then lblAdd_DoubleClick(sender, e)
            End If
        End If
    End Sub


    Private Sub lblAdd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdd.DoubleClick
        Dim c As Object
        Dim lblNew As Label, txtBoxNew As TextBox

        ' Every TextBox on the parent is moved over the clicked label, using Me.Top and Me.Left to
        ' convert to parent coordinates, and then shown with its text selected.
        For Each c In Me.Parent.Controls
            If TypeOf c Is TextBox Then
                txtBoxNew = c
                lblNew = sender
                If txtBoxNew.Visible Then
                    ' If a box is already visible for a label whose name does not start with
                    ' "lblAdd", its pending text is written back to that label before the box is
                    ' reused.
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
                        'Azzera eventuale text box precedente
                        frmGroup.lblEdit.Text = txtBoxNew.Text
                    End If
                End If

                frmGroup.lblEdit = lblNew
                frmGroup.ChangeHandle = Me.Handle
                txtBoxNew.Top = Me.Top + lblNew.Top
                txtBoxNew.Left = Me.Left + lblNew.Left
                txtBoxNew.Size = lblNew.Size
                txtBoxNew.Text = lblNew.Text
                txtBoxNew.Font = lblNew.Font
                txtBoxNew.SelectAll()

                txtBoxNew.Visible = True
                txtBoxNew.Focus()
            End If
        Next
    End Sub


#End Region

#Region "ToolTip"
    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles lblName.MouseEnter, lblAdd.MouseEnter
        Dim Mdi As mdiMaps

        Mdi = Me.ParentForm.ParentForm
        ' The tooltip repeats the label's own text, and is set through the MDI form found as the
        ' parent form's parent.
        Mdi.tltSupervisor.SetToolTip(sender, sender.Text)
    End Sub
#End Region

End Class
