' Draws one four-input module on a group map: it keeps a bus address, a name label and four
' description labels, and shows input states and diagnostics by recoloring PowerPacks shapes. The
' owning form drives it through Address, UpdateStatus, SetDiagnostic and the ShowLabels/HideLabels
' width calls. Double-clicking a label moves a text box from the parent's controls over it for
' in-place editing, and records the label and this control's handle on frmGroup. Left click with
' Ctrl or Alt asks the parent frmGroup to copy or delete the module by handle.
Imports Microsoft.VisualBasic.PowerPacks

Public Class ucDF4I

    Private DFXXAddress As Byte = 1

    Public Property Address As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal value As Byte)
            DFXXAddress = value
            lblAdd.Text = Format(DFXXAddress, "")
            ' Joins the name GetModuleNameFromID returns for the fixed ID with the address, giving
            ' something like "<name>-7" for address 7.
            Me.AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format(DFXXAddress, "")
        End Set
    End Property

    ''' <summary>
    ''' Default indexed property: it is True only when a equals the stored address and t is 0, so
    ''' any nonzero t gives False even for a matching address.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If a = DFXXAddress Then
                If t = 0 Then Return True
            End If
            Return False
        End Get
    End Property


    Public ReadOnly Property ID As Byte
        Get
            Return 65
        End Get
    End Property


    Public Property Position As Integer
        Get
            Return MyBase.Left
        End Get
        Set(ByVal value As Integer)
            MyBase.Left = value
        End Set
    End Property


    Public Property Label As String
        Get
            Return lblName.Text
        End Get
        Set(ByVal value As String)
            lblName.Text = value
        End Set
    End Property


    ''' <summary>
    ''' Indexes 1 to 4 map to the four description labels. Any other index reads Nothing, and a
    ''' write to it is ignored.
    ''' </summary>
    Public Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1
                    Return lblDesc1.Text
                Case 2
                    Return lblDesc2.Text
                Case 3
                    Return lblDesc3.Text
                Case 4
                    Return lblDesc4.Text
            End Select
            Return Nothing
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
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Matches the four indexes that Description accepts.
    ''' </summary>
    Public ReadOnly Property DescriptionNum As Integer
        Get
            Return 4
        End Get
    End Property


    ''' <summary>
    ''' Scales every shape in the container by s. Labels are not scaled.
    ''' </summary>
    Public Sub Shrink(ByVal s As SizeF)
        For Each sh As Shape In ShapeContainer1.Shapes
            sh.Scale(s)
        Next
    End Sub

    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        ' The width doubles with each zoom step: zoom 1 gives 120, zoom 2 gives 240 and zoom 3
        ' gives 480. Subtracting each label's left offset twice leaves an equal margin on both
        ' sides.
        shpModule.Width = (2 ^ (DFXXZoom - 1)) * 120
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left
        Me.Width = (2 ^ (DFXXZoom - 1)) * 120
    End Sub
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        ' Same as ShowLabels with a base of 40, a third of the labelled width; for example, zoom 2
        ' gives 80.
        shpModule.Width = (2 ^ (DFXXZoom - 1)) * 40
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left
        Me.Width = (2 ^ (DFXXZoom - 1)) * 40
    End Sub

    ''' <summary>
    ''' Bits 0 to 3 of s are the four inputs: a set bit shows red and a clear bit shows lime. For
    ''' example, s = &amp;H8005 makes inputs 1 and 3 red, makes 2 and 4 lime, and lights the address
    ''' label.
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        If (s And &H1) <> 0 Then
            shpIN1.FillGradientColor = Color.Red
        Else
            shpIN1.FillGradientColor = Color.Lime
        End If
        If (s And &H2) <> 0 Then
            shpIN2.FillGradientColor = Color.Red
        Else
            shpIN2.FillGradientColor = Color.Lime
        End If
        If (s And &H4) <> 0 Then
            shpIN3.FillGradientColor = Color.Red
        Else
            shpIN3.FillGradientColor = Color.Lime
        End If
        If (s And &H8) <> 0 Then
            shpIN4.FillGradientColor = Color.Red
        Else
            shpIN4.FillGradientColor = Color.Lime
        End If
        ' Bit 15 turns the address label lime; otherwise it is white.
        If (s And &H8000) <> 0 Then
            lblAdd.BackColor = Color.Lime
        Else
            lblAdd.BackColor = Color.White
        End If
    End Sub

    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        ' Diagnostic codes of 3 and above turn the module body red, and 0 to 2 turn it green.
        If d >= 3 Then
            shpModule.BackColor = Color.Red
        Else
            shpModule.BackColor = Color.Green
        End If
    End Sub

    ''' <summary>
    ''' Only hides the control; it stays among the parent's controls.
    ''' </summary>
    Public Sub Delete()
        Me.Hide()
    End Sub

    Private Sub lblDesc_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblName.DoubleClick, lblDesc1.DoubleClick, lblDesc2.DoubleClick, lblDesc3.DoubleClick, lblDesc4.DoubleClick, lblAdd.DoubleClick
        For Each co In Me.Parent.Controls
            If TypeOf co Is TextBox Then
                Dim t As TextBox = co
                Dim l As Label = sender
                ' If the text box is still visible from an earlier edit, its text is written back
                ' to the previously edited label before retargeting. This is skipped when that
                ' label's name starts with "lblAdd".
                If t.Visible Then
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
                        frmGroup.lblEdit.Text = t.Text
                    End If
                End If
                ' These tell frmGroup which label and which module the pending edit belongs to.
                frmGroup.lblEdit = l
                frmGroup.ChangeHandle = Me.Handle
                ' Adds this control's offset to the label's offset to place the text box in parent
                ' coordinates.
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

    Private Sub lblAdd_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblAdd.MouseDown, shpModule.MouseDown
        Dim p As frmGroup = Me.ParentForm
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                'Control + click: copy module
                p.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                'Alt + click: delete module
                p.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                ' Shift+click opens the editor only from the address label, not from the module
                ' shape.
                If sender Is lblAdd Then
                    lblDesc_DoubleClick(sender, e)
                End If
            End If
        End If
    End Sub

    Private Sub lblDesc_MouseEnter(sender As Object, e As System.EventArgs) Handles lblName.MouseEnter, lblDesc1.MouseEnter, lblDesc2.MouseEnter, lblDesc3.MouseEnter, lblDesc4.MouseEnter, lblAdd.MouseEnter
        Dim p As mdiMaps = Me.ParentForm.ParentForm
        ' The tooltip repeats the label's own text, so text cut off by a narrow label can still be
        ' read.
        p.tltSupervisor.SetToolTip(sender, sender.Text)
    End Sub

    Private Sub shpIN_MouseEnter(sender As Object, e As System.EventArgs) Handles shpIN1.MouseEnter, shpIN2.MouseEnter, shpIN3.MouseEnter, shpIN4.MouseEnter
        Dim p As mdiMaps = Me.ParentForm.ParentForm
        Dim s As OvalShape = sender
        ' Shows the input shape's Tag to its right for 1000 ms.
        p.tltSupervisor.Show(s.Tag, Me, s.Left + s.Width, s.Top, 1000)
    End Sub

End Class
