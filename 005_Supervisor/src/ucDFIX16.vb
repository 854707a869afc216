''' <summary>
''' Displays one 16-input module as a user control. UpdateStatus turns a 16-bit status word into a
''' red or lime colour on each of sixteen oval indicators, and into a scaled numeric readout.
''' SetDiagnostic colours the module body from a diagnostic code. ShowLabels and HideLabels switch
''' between a wide layout with the sixteen description labels visible and a narrow layout without
''' them, sized by a zoom level. Double-clicking a label, or Shift-clicking the address, places a
''' TextBox from the parent container over that label for in-place editing, and records the label
''' and this control's handle in frmGroup's shared fields. Ctrl-click and Alt-click on the body or
''' address pass this control's handle to the owning form's copy and delete methods.
''' </summary>
Public Class ucDFIX16

    ''' <summary>
    ''' Module address; the Address setter keeps lblAdd and AccessibleDescription in step with it,
    ''' so it should be changed through the property rather than directly.
    ''' </summary>
    Private DFXXAddress As Byte = 1 ' on va toujours de 1 à 99
    ''' <summary>
    ''' ZVal and FSVal are the ends of the linear scale used by UpdateStatus: raw 0 maps to ZVal and
    ''' raw 65535 maps to FSVal. Nothing in this class changes them, so with these defaults the
    ''' readout equals the raw count.
    ''' </summary>
    Private ZVal As Single = 0
    Private FSVal As Single = 65535

    Public Sub New()

        MyBase.New()

        InitializeComponent()
    End Sub

    '################################################################################################################
    'DEFINITIONS DES PROPRIETES DU MODULE
    '################################################################################################################

    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal value As Byte)
            DFXXAddress = value
            lblAdd.Text = Format(DFXXAddress)
            ' Built from the module name for ID (always 16 here) plus the address, so address 5
            ' gives that name followed by "-5".
            Me.AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format(DFXXAddress)
        End Set
    End Property

    ''' <summary>
    ''' Default indexed property, so instance(a) reads it: it is True only when a equals the stored
    ''' address and t is 0. With address 5, (5) gives True, (5, 1) gives False and (6) gives False.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If a = DFXXAddress Then
                If t = 0 Then
                    Return True
                End If
            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property ID() As Byte
        Get
            'Pour l'instant gabarit (lors des tests avec l'automate on changera simplement cette valeur)
            Return 16
        End Get
    End Property

    Public Property Position() As Integer
        Get
            Return Me.Left
        End Get
        Set(ByVal value As Integer)
            Me.Left = CInt(value)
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
    ''' Index i runs from 1 to 16, one value per lblDescN. Outside that range the getter returns
    ''' Nothing and the setter silently does nothing.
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
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Equals the number of indices that Description accepts.
    ''' </summary>
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 16
        End Get
    End Property

    ''' <summary>
    ''' Only the PowerPacks shapes in ShapeContainer1 are scaled by s; the labels and other controls
    ''' keep their size.
    ''' </summary>
    Public Sub Shrink(ByVal s As SizeF)
        For Each s2 As PowerPacks.Shape In ShapeContainer1.Shapes
            s2.Scale(s)
        Next
    End Sub

    ''' <summary>
    ''' Module width is 2^(zoom-1) * 240, so zoom 1 gives 240, zoom 2 gives 480 and zoom 3 gives
    ''' 960; HideLabels uses the same factor with 80 instead.
    ''' </summary>
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)

        'Procédure qui va rendrer les labels visibles avec le bon zoom
        shpModule.Width = CInt(2 ^ (DFXXZoom - 1) * 2 * 120)
        ' Keeps the address label centred by leaving the same margin on the right as its Left
        ' offset on the left; lblName below uses the same rule.
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        ' Every Label whose name begins with "lblDesc" is made visible; lblAdd and lblName are
        ' skipped by the prefix test.
        For Each l In Me.Controls
            If TypeOf (l) Is Label Then
                If LeftStr(CType(l, Label).Name, 7) = "lblDesc" Then CType(l, Label).Visible = True
            End If
        Next
        lblName.Width = shpModule.Width - 2 * lblName.Left
        ' Inputs 9 to 16 form a second column, offset by half the module width from the first
        ' column at shpIN1. With width 240 and shpIN1.Left of 10 they land at 130.
        shpIN9.Left = shpModule.Width / 2 + shpIN1.Left
        shpIN10.Left = shpModule.Width / 2 + shpIN1.Left
        shpIN11.Left = shpModule.Width / 2 + shpIN1.Left
        shpIN12.Left = shpModule.Width / 2 + shpIN1.Left
        shpIN13.Left = shpModule.Width / 2 + shpIN1.Left
        shpIN14.Left = shpModule.Width / 2 + shpIN1.Left
        shpIN15.Left = shpModule.Width / 2 + shpIN1.Left
        shpIN16.Left = shpModule.Width / 2 + shpIN1.Left
        ' The control itself is given the same width as shpModule, so the body fills the control
        ' at every zoom.
        Me.Width = CInt(2 ^ (DFXXZoom - 1) * 2 * 120)

    End Sub

    ''' <summary>
    ''' Same layout steps as ShowLabels, with a base width of 80 instead of 240 and the description
    ''' labels hidden, so zoom 1 gives an 80-pixel module.
    ''' </summary>
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        shpModule.Width = CInt(2 ^ (DFXXZoom - 1) * 2 * 40)
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left

        For Each l In Me.Controls
            If TypeOf (l) Is Label Then
                If LeftStr(CType(l, Label).Name, 7) = "lblDesc" Then CType(l, Label).Visible = False
            End If
        Next

        lblName.Width = shpModule.Width - 2 * lblName.Left
        shpIN9.Left = shpModule.Width / 2 + shpIN1.Left
        shpIN10.Left = shpModule.Width / 2 + shpIN1.Left
        shpIN11.Left = shpModule.Width / 2 + shpIN1.Left
        shpIN12.Left = shpModule.Width / 2 + shpIN1.Left
        shpIN13.Left = shpModule.Width / 2 + shpIN1.Left
        shpIN14.Left = shpModule.Width / 2 + shpIN1.Left
        shpIN15.Left = shpModule.Width / 2 + shpIN1.Left
        shpIN16.Left = shpModule.Width / 2 + shpIN1.Left
        Me.Width = CInt(2 ^ (DFXXZoom - 1) * 2 * 40)

    End Sub

    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)

        Dim F As Single
        Dim S2 As String

        ' Linear scaling of the raw word: with the default ZVal 0 and FSVal 65535, s = 32768 gives
        ' F = 32768. With ZVal 0 and FSVal 100, the same s would give about 50.0.
        F = ZVal + s * (FSVal - ZVal) / 65535

        ' One decimal, then cut to six characters. With a comma decimal separator, "32768,0"
        ' becomes "32768," and the next line strips the dangling comma to "32768", while "12,5"
        ' stays as it is.
        S2 = LeftStr(Format(F, "0.0"), 6)
        If RightStr(S2, 1) = "," Then S2 = LeftStr(S2, 5)
        lblIn.Text = S2

        ' Bit n of s (from 0 to 15) drives shpIN(n+1): set means red and clear means lime. For s =
        ' 5, bits 0 and 2 are set, so shpIN1 and shpIN3 turn red and the rest turn lime.
        If (s And 1) <> 0 Then
            shpIN1.FillGradientColor = Color.Red
        Else
            shpIN1.FillGradientColor = Color.Lime
        End If
        If (s And 2) <> 0 Then
            shpIN2.FillGradientColor = Color.Red
        Else
            shpIN2.FillGradientColor = Color.Lime
        End If
        If (s And 4) <> 0 Then
            shpIN3.FillGradientColor = Color.Red
        Else
            shpIN3.FillGradientColor = Color.Lime
        End If
        If (s And 8) <> 0 Then
            shpIN4.FillGradientColor = Color.Red
        Else
            shpIN4.FillGradientColor = Color.Lime
        End If
        If (s And 16) <> 0 Then
            shpIN5.FillGradientColor = Color.Red
        Else
            shpIN5.FillGradientColor = Color.Lime
        End If
        If (s And 32) <> 0 Then
            shpIN6.FillGradientColor = Color.Red
        Else
            shpIN6.FillGradientColor = Color.Lime
        End If
        If (s And 64) <> 0 Then
            shpIN7.FillGradientColor = Color.Red
        Else
            shpIN7.FillGradientColor = Color.Lime
        End If
        If (s And 128) <> 0 Then
            shpIN8.FillGradientColor = Color.Red
        Else
            shpIN8.FillGradientColor = Color.Lime
        End If
        If (s And 256) <> 0 Then
            shpIN9.FillGradientColor = Color.Red
        Else
            shpIN9.FillGradientColor = Color.Lime
        End If
        If (s And 512) <> 0 Then
            shpIN10.FillGradientColor = Color.Red
        Else
            shpIN10.FillGradientColor = Color.Lime
        End If
        If (s And 1024) <> 0 Then
            shpIN11.FillGradientColor = Color.Red
        Else
            shpIN11.FillGradientColor = Color.Lime
        End If
        If (s And 2048) <> 0 Then
            shpIN12.FillGradientColor = Color.Red
        Else
            shpIN12.FillGradientColor = Color.Lime
        End If
        If (s And 4096) <> 0 Then
            shpIN13.FillGradientColor = Color.Red
        Else
            shpIN13.FillGradientColor = Color.Lime
        End If
        If (s And 8192) <> 0 Then
            shpIN14.FillGradientColor = Color.Red
        Else
            shpIN14.FillGradientColor = Color.Lime
        End If
        If (s And 16384) <> 0 Then
            shpIN15.FillGradientColor = Color.Red
        Else
            shpIN15.FillGradientColor = Color.Lime
        End If
        If (s And 32768) <> 0 Then
            shpIN16.FillGradientColor = Color.Red
        Else
            shpIN16.FillGradientColor = Color.Lime
        End If
    End Sub

    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        ' Codes 3 and above colour the module body red; 0 to 2 colour it green.
        If d >= 3 Then
            shpModule.BackColor = Color.Red
        Else
            shpModule.BackColor = Color.Green
        End If
    End Sub

    Public Sub Delete()
        ' Only hides the control; it stays in its parent's Controls collection.
        Me.Hide()
    End Sub

    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc1.DoubleClick, _
                                    lblDesc2.DoubleClick, _
                                    lblDesc3.DoubleClick, _
                                    lblDesc4.DoubleClick, _
                                    lblDesc5.DoubleClick, _
                                    lblDesc6.DoubleClick, _
                                    lblDesc7.DoubleClick, _
                                    lblDesc8.DoubleClick, _
                                    lblDesc9.DoubleClick, _
                                    lblDesc10.DoubleClick, _
                                    lblDesc11.DoubleClick, _
                                    lblDesc12.DoubleClick, _
                                    lblDesc13.DoubleClick, _
                                    lblDesc14.DoubleClick, _
                                    lblDesc15.DoubleClick, _
                                    lblDesc16.DoubleClick, lblAdd.DoubleClick, lblName.DoubleClick
        'Cette procédure va rendre modifiable les labels de textes
        Dim txt As TextBox
        Dim lbl As Label
        ' Searches the parent container's controls, not this control's, for the editing TextBox;
        ' each TextBox found there is moved over the clicked label.
        For Each inputControl In Me.Parent.Controls
            If TypeOf inputControl Is TextBox Then
                txt = CType(inputControl, TextBox)
                lbl = CType(sender, Label)
                ' A TextBox that is still visible means an edit is in progress, so its text is
                ' written back to the label being edited before the editor moves to the new one.
                If txt.Visible Then
                    ' The write-back is skipped when the label previously being edited is an
                    ' address label; its text is not committed here.
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
                        frmGroup.lblEdit.Text = txt.Text
                    End If
                End If
                ' frmGroup.lblEdit and ChangeHandle hold the label being edited and the module
                ' that owns it, and are shared by every module instance.
                frmGroup.lblEdit = lbl
                frmGroup.ChangeHandle = Me.Handle
                ' The label's position is relative to this control while the TextBox sits in the
                ' parent, so this control's Top and Left are added to place the box exactly over
                ' the label.
                txt.Top = Me.Top + lbl.Top
                txt.Left = Me.Left + lbl.Left
                txt.Size = lbl.Size
                txt.Text = lbl.Text
                txt.Font = lbl.Font
                txt.SelectAll()
                txt.Visible = True
                txt.Focus()
            End If
        Next

    End Sub

    ''' <summary>
    ''' Only the left button acts, and Ctrl is checked before Alt, and Alt before Shift, so
    ''' Ctrl+Alt-click copies. Shift-click opens the editor only when the click lands on lblAdd; on
    ''' shpModule it does nothing.
    ''' </summary>
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lblAdd.MouseDown, shpModule.MouseDown
        ' Requires the owning form to be a frmGroup, and in the label handlers below that form's
        ' owner must be an mdiMaps for the casts to succeed.
        Dim f As frmGroup = Me.ParentForm
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If (ModifierKeys And Keys.Control) = Keys.Control Then
                f.CopyModule(Me.Handle)
            ElseIf (ModifierKeys And Keys.Alt) = Keys.Alt Then
                f.DeleteModule(Me.Handle)
            ElseIf ((ModifierKeys And Keys.Shift) = Keys.Shift) Then
                If sender Is lblAdd Then lblDesc_DoubleClick(sender, e)
            End If
        End If
    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles lblDesc1.MouseEnter, _
                                   lblDesc2.MouseEnter, _
                                   lblDesc3.MouseEnter, _
                                   lblDesc4.MouseEnter, _
                                   lblDesc5.MouseEnter, _
                                   lblDesc6.MouseEnter, _
                                   lblDesc7.MouseEnter, _
                                   lblDesc8.MouseEnter, _
                                   lblDesc9.MouseEnter, _
                                   lblDesc10.MouseEnter, _
                                   lblDesc11.MouseEnter, _
                                   lblDesc12.MouseEnter, _
                                   lblDesc13.MouseEnter, _
                                   lblDesc14.MouseEnter, _
                                   lblDesc15.MouseEnter, _
                                   lblDesc16.MouseEnter, lblAdd.MouseEnter, lblName.MouseEnter
        Dim f As mdiMaps = Me.ParentForm.ParentForm
        ' The tooltip shows the label's own current text, so edited text appears the next time the
        ' pointer enters.
        f.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub

    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles shpIN1.MouseEnter, _
                                   shpIN2.MouseEnter, _
                                   shpIN3.MouseEnter, _
                                   shpIN4.MouseEnter, _
                                   shpIN5.MouseEnter, _
                                   shpIN6.MouseEnter, _
                                   shpIN7.MouseEnter, _
                                   shpIN8.MouseEnter, _
                                   shpIN9.MouseEnter, _
                                   shpIN10.MouseEnter, _
                                   shpIN11.MouseEnter, _
                                   shpIN12.MouseEnter, _
                                   shpIN13.MouseEnter, _
                                   shpIN14.MouseEnter, _
                                   shpIN15.MouseEnter, _
                                   shpIN16.MouseEnter
        Dim f As mdiMaps = Me.ParentForm.ParentForm
        Dim s As PowerPacks.OvalShape = CType(sender, PowerPacks.OvalShape)
        ' Shows the indicator's Tag text for 1000 ms, placed just right of the oval at its top, in
        ' this control's coordinates.
        f.tltSupervisor.Show(CStr(CType(s, PowerPacks.Shape).Tag), Me, s.Left + s.Width, s.Top, 1000)
    End Sub

End Class
