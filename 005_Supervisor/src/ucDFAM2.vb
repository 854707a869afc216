' Draws one two-channel module on a supervisor map as a frame split into two halves, each with an
' address label, a description label and a value label. Setting Address fixes a base address that
' also covers the next address. The status and diagnostic calls pick which half to update by
' subtracting that base from the incoming address. ShowLabels and HideLabels lay everything out
' from a zoom level, wide with descriptions shown or narrow without them. Labels are edited in
' place by moving a TextBox from the parent over them, with frmGroup's lblEdit and ChangeHandle
' tracking the label being edited.
Imports Microsoft.VisualBasic.PowerPacks

Public Class ucDFAM2
    ''' <summary>
    ''' Base address of the first half; the second half always answers to this value plus one.
    ''' </summary>
    Private DFXXAddress As Byte = 1

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
#Region "Properties from Module class"

    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            ' Values above 254 are ignored so the second address stays a byte: 254 gives halves
            ' 254 and 255.
            If Value > 254 Then Exit Property
            DFXXAddress = Value
            lblAdd1.Text = Format(DFXXAddress)
            lblAdd2.Text = Format(DFXXAddress + 1)
            ' Joins the module name looked up from ID with the base address.
            Me.AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format(DFXXAddress)
        End Set
    End Property

    ''' <summary>
    ''' True only when a is the base or base+1 and t is 0; with base 10, a=11 gives True, a=12 gives
    ''' False, and any nonzero t gives False.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If a >= DFXXAddress And a <= DFXXAddress + 1 Then
                If t = 0 Then Return True
            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property ID() As Byte
        Get
            Return 152
        End Get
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

    ''' <summary>
    ''' Only indexes 1 and 2 are handled; any other index reads as Nothing and a write to it changes
    ''' nothing.
    ''' </summary>
    Public Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1
                    Return lblDesc1.Text
                Case 2
                    Return lblDesc2.Text
            End Select
        End Get
        Set(ByVal Value As String)
            Select Case i
                Case 1
                    lblDesc1.Text = Value
                Case 2
                    lblDesc2.Text = Value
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
    ''' Scales only the shapes in ShapeContainer1; the labels are left as they are.
    ''' </summary>
    Public Sub Shrink(ByVal s As SizeF)
        For Each i As Shape In ShapeContainer1.Shapes
            i.Scale(s)
        Next
    End Sub

#End Region

    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        ' Each half is 120 times 2^(zoom-1) wide and the frame is twice that: zoom 1 gives 120 and
        ' 240, zoom 3 gives 480 and 960.
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 2 * 120
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 120
        shpModule2.Left = shpModule1.Width
        ' Both address labels keep lblAdd1's left margin on each side, so the second one is offset
        ' by the first half's width.
        lblAdd1.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Left = shpModule1.Width + lblAdd1.Left
        lblName.Width = 2 * shpModule1.Width - 2 * lblName.Left
        ' Every Label whose name starts with lblDesc is shown, whatever the count.
        For Each a In Me.Controls
            If TypeOf a Is Label Then
                If LeftStr(CType(a, Label).Name, 7) = "lblDesc" Then CType(a, Label).Visible = True
            End If
        Next
        lblIN2.Left = shpModule2.Width + lblIn1.Left
        Me.Width = 2 ^ (DFXXZoom - 1) * 2 * 120
    End Sub

    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        ' Same layout at 40 per zoom unit: zoom 2 gives halves of 80 and a frame of 160.
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 2 * 40
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 40
        shpModule2.Left = shpModule1.Width
        lblAdd1.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Left = shpModule1.Width + lblAdd1.Left
        lblName.Width = 2 * shpModule1.Width - 2 * lblName.Left
        For Each a In Me.Controls
            If TypeOf a Is Label Then
                If LeftStr(CType(a, Label).Name, 7) = "lblDesc" Then CType(a, Label).Visible = False
            End If
        Next
        lblIN2.Left = shpModule2.Width + lblIn1.Left
        Me.Width = 2 ^ (DFXXZoom - 1) * 2 * 40
    End Sub

    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)
        Dim pos As Integer = s And &H7FFF
        ' The offset from the base selects the half; addresses outside base..base+1 change
        ' nothing.
        Select Case CInt(a) - CInt(DFXXAddress)
            Case 0
                ' Values of &H8000 or above are read as two's complement negatives: &HFFFE inverts
                ' to 1, plus 1 gives 2, shown as "-2".
                If s < &H8000US Then lblIn1.Text = CStr(CUInt(s)) Else s = s Xor &HFFFFUS : s += 1 : lblIn1.Text = "-" & CStr(CUInt(s))
            Case 1
                If s < &H8000US Then lblIN2.Text = CStr(CUInt(s)) Else s = s Xor &HFFFFUS : s += 1 : lblIN2.Text = "-" & CStr(CUInt(s))
        End Select
    End Sub

    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        Select Case CInt(a) - CInt(DFXXAddress)
            Case 0
                ' A diagnostic code of 3 or more paints the half red with an orange-red border;
                ' lower codes paint it green.
                If d >= 3 Then shpModule1.BackColor = Color.Red : shpModule1.BorderColor = Color.OrangeRed Else shpModule1.BackColor = Color.Green : shpModule1.BorderColor = Color.ForestGreen
            Case 1
                If d >= 3 Then shpModule2.BackColor = Color.Red : shpModule2.BorderColor = Color.OrangeRed Else shpModule2.BackColor = Color.Green : shpModule2.BorderColor = Color.ForestGreen
        End Select
    End Sub

    Public Sub Delete()
        ' Only hides the control; it stays in its parent's controls.
        Me.Hide()
    End Sub

    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdd1.DoubleClick, lblName.DoubleClick, lblDesc2.DoubleClick, lblDesc1.DoubleClick
        ' Each TextBox among the parent's controls is moved over the clicked label as an in-place
        ' editor.
        For Each i In Me.Parent.Controls
            If TypeOf i Is TextBox Then
                Dim ed As TextBox = i
                Dim lbl As Label = sender
                ' If the editor is already open, its text is first written back to the label it
                ' was editing, unless that label is an address label.
                If ed.Visible = True Then
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
                        frmGroup.lblEdit.Text = ed.Text
                    End If
                End If
                frmGroup.lblEdit = lbl
                frmGroup.ChangeHandle = Me.Handle
                ' The editor sits in parent coordinates, so the label's offset is added to this
                ' control's offset.
                ed.Top = Me.Top + lbl.Top
                ed.Left = Me.Left + lbl.Left
                ed.Size = lbl.Size
                ed.Text = lbl.Text
                ed.Font = lbl.Font
                ed.SelectAll()
                ed.Visible = True
                ed.Focus()
            End If
        Next
    End Sub

    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd1.MouseDown, lblAdd2.MouseDown, shpModule1.MouseDown, shpModule2.MouseDown
        Dim frm As frmGroup = Me.ParentForm
        If e.Button = MouseButtons.Left Then
            ' Modifiers are checked in order, so Ctrl wins over Alt and Shift, and Shift opens the
            ' editor only from lblAdd1.
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                frm.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                frm.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                If sender Is lblAdd1 Then lblDesc_DoubleClick(sender, e)
            End If
        End If
    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblName.MouseEnter, lblDesc2.MouseEnter, lblDesc1.MouseEnter, lblAdd2.MouseEnter, lblAdd1.MouseEnter
        ' Tooltips come from the tltSupervisor of the form two levels up, cast to mdiMaps.
        Dim frm As mdiMaps = Me.ParentForm.ParentForm
        frm.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub

    Private Sub lblInOut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblIn1.MouseEnter, lblIN2.MouseEnter
        Dim frm As mdiMaps = Me.ParentForm.ParentForm
        ' Value labels show their AccessibleName as the tooltip, not their displayed number.
        frm.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).AccessibleName)
    End Sub

End Class
