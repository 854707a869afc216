''' <summary>
''' A dialog for picking a module type from a fixed list and entering its input or output address
''' and options, which the caller reads back from public fields and properties after the form hides
''' itself. InitForm fills the combo box, and setting its SelectedIndex raises
''' cmbMODxx_SelectedIndexChanged. That handler resolves ModuleId through GetModuleIDFromName and
''' enables or shows only the controls that ID uses. The LostFocus handlers clamp typed values into
''' the byte fields and copy the address into whichever address box is disabled. Cancel, or OK with
''' both addresses at "0", leaves ModuleId at 0.
''' </summary>
Public Class frmGroupEdit
    ''' <summary>
    ''' The initial value is replaced as soon as InitForm selects an item, because
    ''' SelectedIndexChanged recomputes ModuleId from the item's name.
    ''' </summary>
    Public ModuleId As Byte = &H41
    ''' <summary>
    ''' Holds the last address accepted by txtAddress_LostFocus, after clamping into 0..255 or
    ''' 1..255.
    ''' </summary>
    Public ModuleAdd As Byte = 1
    Public ModuleOptI As Byte = 0
    Public ModuleOptO As Byte = 0
    ''' <summary>
    ''' -1 means no module has been chosen; InitForm turns it into 0 so the combo box always starts
    ''' with a selection.
    ''' </summary>
    Public ModuleIndex As Integer = -1
    ''' <summary>
    ''' Set only by a closed drop-down or Enter in the combo box, so focus moves to an address box
    ''' after a deliberate choice and not after a selection made by code.
    ''' </summary>
    Public SetFocus As Boolean
    '
    '

    Const LAST_MODULE As Integer = 57

    ''' <summary>
    ''' Bound 57 gives 58 slots; slots 54 to 57 are filled only when Testing is set, and the listing
    ''' loop skips them otherwise.
    ''' </summary>
    Public ModuleX(LAST_MODULE) As String


    ''' <summary>
    ''' Can run more than once, from SetModule and again from Load, because the combo box is cleared
    ''' before it is refilled.
    ''' </summary>
    Public Sub InitForm()
        '
        ModuleX(0) = "DF4I"
        ModuleX(1) = "DF8I"
        ModuleX(2) = "DF4IL"
        ModuleX(3) = "DFCK3"
        ModuleX(4) = "DFIGLASS"
        ModuleX(5) = "DFAI"
        ModuleX(6) = "DFMETEO"
        ModuleX(7) = "DFLUX"
        ModuleX(8) = "DFSUN"
        ModuleX(9) = "DFLS"
        ModuleX(10) = "DFAM2"
        ModuleX(11) = "DFGSM"
        ModuleX(12) = "DFGSM3"
        ModuleX(13) = "DFWRX"
        ModuleX(14) = "DFIR"
        ModuleX(15) = "DF4I/V"
        ModuleX(16) = "DF8IL"
        ModuleX(17) = "DFBR88"
        ModuleX(18) = "DFCP"
        ModuleX(19) = "DF2R"
        ModuleX(20) = "DF4R"
        ModuleX(21) = "DF4RP"
        ModuleX(22) = "DF4RP/I"
        ModuleX(23) = "DF8RIT"
        ModuleX(24) = "DF4RI"
        ModuleX(25) = "DFTP"
        ModuleX(26) = "DFTP/I"
        ModuleX(27) = "DFTR"
        ModuleX(28) = "DFDV"
        ModuleX(29) = "DF4DV"
        ModuleX(30) = "DFDM"
        ModuleX(31) = "DFDIM"
        ModuleX(32) = "DFDT"
        ModuleX(33) = "DFDI"
        ModuleX(34) = "DFDI2"
        ModuleX(35) = "DFDI2B"
        ModuleX(36) = "DFDMX"
        ModuleX(37) = "DFDALI"
        ModuleX(38) = "DFDALI64"
        ModuleX(39) = "DFTA"
        ModuleX(40) = "DFTE"
        ModuleX(41) = "DFCL"
        ModuleX(42) = "DFCT"
        ModuleX(43) = "DFTZ"
        ModuleX(44) = "DFRHT"
        ModuleX(45) = "DFIGLASS/T"
        ModuleX(46) = "DFIGLASS/CT"
        ModuleX(47) = "DFMB-C"
        ModuleX(48) = "DFART"
        ModuleX(49) = "DFCK"
        ModuleX(50) = "DFCC"
        ModuleX(51) = "DFCC2"
        ModuleX(52) = "DFANA"
        ModuleX(53) = "DFANA-M"
        ' When Testing is off these four slots stay Nothing, so the loop bound below must exclude
        ' them.
        If Testing Then
            ModuleX(54) = "DFDIN16"
            ModuleX(55) = "DFDOUT16"
            ModuleX(56) = "DFAIN16"
            ModuleX(LAST_MODULE) = "DFAOUT16"
        End If

        With cmbMODxx
            Dim source As New AutoCompleteStringCollection
            .AutoCompleteCustomSource = source
            .AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .AutoCompleteSource = AutoCompleteSource.CustomSource
            .Items.Clear()
            ' With 58 slots, Testing gives an upper bound of 57; otherwise 58 - 5 = 53, which is
            ' the last entry filled unconditionally.
            For i As Integer = 0 To IIf(Testing, ModuleX.Length - 1, ModuleX.Length - 5)
                source.Add(ModuleX(i))
                .Items.Add(ModuleX(i))
            Next

        End With

        If ModuleIndex = -1 Then
            ModuleIndex = 0
        End If
        ' Setting the index raises SelectedIndexChanged, which computes ModuleId and lays out the
        ' controls for the first time.
        cmbMODxx.SelectedIndex = ModuleIndex

    End Sub
    '
    Public Sub SetModule(ByVal s As String)
        ' Fills the list first if the form has not loaded, so FindString has items to search.
        If cmbMODxx.Items.Count = 0 Then
            InitForm()
        End If
        ' FindString matches by prefix and returns -1 when nothing matches; InitForm later turns
        ' -1 into 0.
        ModuleIndex = cmbMODxx.FindString(s)
    End Sub
    '
    Public Property Check1() As Boolean
        Get
            Return chkS1.Checked
        End Get
        Set(ByVal s As Boolean)
            chkS1.Checked = s
        End Set
    End Property
    '
    Public Property Check2() As Boolean
        Get
            Return chkS2.Checked
        End Get
        Set(ByVal s As Boolean)
            chkS2.Checked = s
        End Set
    End Property
    '
    Public Property Check3() As Boolean
        Get
            Return chkS3.Checked
        End Get
        Set(ByVal s As Boolean)
            chkS3.Checked = s
        End Set
    End Property
    '
    Public Property Check4() As Boolean
        Get
            Return chkS4.Checked
        End Get
        Set(ByVal s As Boolean)
            chkS4.Checked = s
        End Set
    End Property
    '
    Public Property CheckT() As Boolean
        Get
            Return chkT.Checked
        End Get
        Set(ByVal s As Boolean)
            chkT.Checked = s
        End Set
    End Property
    '
    Public Property CheckCT() As Boolean
        Get
            Return chkCT.Checked
        End Get
        Set(ByVal s As Boolean)
            chkCT.Checked = s
        End Set
    End Property
    '
    Public Property CheckSmart() As Boolean
        Get
            Return chkSmart.Checked
        End Get
        Set(ByVal s As Boolean)
            chkSmart.Checked = s
        End Set
    End Property
    '
    Public Property CheckIN() As Boolean
        Get
            Return chkIn.Checked
        End Get
        Set(ByVal s As Boolean)
            chkIn.Checked = s
        End Set
    End Property
    '
    Public Property CheckOUT() As Boolean
        Get
            Return chkOut.Checked
        End Get
        Set(ByVal s As Boolean)
            chkOut.Checked = s
        End Set
    End Property
    '
    Public Property CmbEnabled() As Boolean
        Get
            Return cmbMODxx.Enabled
        End Get
        Set(ByVal s As Boolean)
            cmbMODxx.Enabled = s
        End Set
    End Property
    '
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' A zero ModuleId is how the dialog reports that nothing was accepted.
        ModuleId = 0
        Hide()
    End Sub
    '
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' "0" in both boxes can only survive LostFocus for the four 16-channel types, because all
        ' other types clamp the address to at least 1.
        If txtAddressIn.Text = "0" And txtAddressOut.Text = "0" Then
            ModuleId = 0
        End If
        Hide()
    End Sub
    '
    Private Sub frmGroupEdit_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Puts focus on the first enabled address box each time the form is shown again.
        If txtAddressIn.Enabled Then
            txtAddressIn.Focus()
        ElseIf txtAddressOut.Enabled Then
            txtAddressOut.Focus()
        End If
    End Sub
    '
    Private Sub frmGroupEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitForm()
    End Sub
    '
    Private Sub txtAddress_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAddressIn.Enter, txtAddressOut.Enter

        DirectCast(sender, TextBox).SelectAll()

    End Sub
    '
    Private Sub txtAddress_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAddressIn.KeyPress, txtAddressOut.KeyPress 'accettati solo numeri

        ' When InputDigit returns True the key is left unhandled and reaches the box; every other
        ' key is swallowed by the Handled flag below.
        If InputDigit(Asc(e.KeyChar)) Then Exit Sub
        ' Enter moves focus to the next enabled control in the order input option, input check,
        ' output option, output check, OK.
        If Asc(e.KeyChar) = Keys.Enter Then
            If txtOptI.Enabled = True Then
                txtOptI.Focus()
            ElseIf chkIn.Enabled = True Then
                chkIn.Focus()
            ElseIf txtOptO.Enabled = True Then
                txtOptO.Focus()
            ElseIf chkOut.Enabled = True Then
                chkOut.Focus()
            Else
                btnOK.Focus()
            End If
        End If
        e.Handled = True

    End Sub
    '
    Private Sub txtAddress_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAddressIn.LostFocus, txtAddressOut.LostFocus

        Dim x As Integer
        'Verifica che le conversioni asci-numeriche siano corrette.
        Dim tb As TextBox = DirectCast(sender, TextBox)
        ' Val reads the leading number, so empty or non-numeric text gives 0 and is then clamped.
        x = Val(tb.Text)

        ' The four 16-channel types accept address 0; all other types need at least 1.
        If Format(cmbMODxx.SelectedItem, "") = "DFDIN16" Or _
            Format(cmbMODxx.SelectedItem, "") = "DFAIN16" Or _
            Format(cmbMODxx.SelectedItem, "") = "DFDOUT16" Or _
            Format(cmbMODxx.SelectedItem, "") = "DFAOUT16" Then


            If x < 0 Then
                x = 0
                tb.Text = Format(x, "")
            End If
            ' Keeps the value within Byte range so the assignment to ModuleAdd cannot overflow;
            ' for example 300 becomes 255.
            If x > 255 Then
                x = 255
                tb.Text = Format(x, "")
            End If
            ModuleAdd = x
        Else
            If x < 1 Then
                x = 1
                tb.Text = Format(x, "")
            End If
            If x > 255 Then
                x = 255
                tb.Text = Format(x, "")
            End If
            ModuleAdd = x
        End If

        ' Keeps the disabled box showing the same address as the enabled one, so either box holds
        ' the result.
        If txtAddressIn.Enabled = False Then txtAddressIn.Text = txtAddressOut.Text
        If txtAddressOut.Enabled = False Then txtAddressOut.Text = txtAddressIn.Text
    End Sub
    '
    Private Sub txtAddress_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAddressIn.MouseDown, txtAddressOut.MouseDown
        DirectCast(sender, TextBox).SelectAll()
    End Sub
    '
    Private Sub txtOpt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOptI.Enter, txtOptO.Enter
        DirectCast(sender, TextBox).SelectAll()
    End Sub
    '
    Private Sub txtOpt_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOptI.KeyPress, txtOptO.KeyPress

        If InputDigit(Asc(e.KeyChar)) Then Exit Sub
        ' Any non-digit key, Enter included, moves focus forward from the option boxes.
        If DirectCast(sender, TextBox) Is txtOptI Then
            If txtOptO.Enabled = True Then
                txtOptO.Focus()
            ElseIf chkOut.Enabled Then
                chkOut.Focus()
            Else
                btnOK.Focus()
            End If
        ElseIf DirectCast(sender, TextBox) Is txtOptO Then
            btnOK.Focus()
        End If

        e.Handled = True

    End Sub
    '
    Private Sub txtOpt_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOptI.LostFocus, txtOptO.LostFocus
        Dim x As Integer
        Dim tb As TextBox = DirectCast(sender, TextBox)
        x = Val(tb.Text)
        ' Same clamping as the addresses, but 0 is allowed for every type; for example -5 becomes
        ' 0.
        If x < 0 Then
            x = 0
            tb.Text = Format(x, "")
        End If
        If x > 255 Then
            x = 255
            tb.Text = Format(x, "")
        End If

        ' The clamped value goes to the byte field that matches the box that lost focus.
        If DirectCast(sender, TextBox) Is txtOptI Then
            ModuleOptI = x
        ElseIf DirectCast(sender, TextBox) Is txtOptO Then
            ModuleOptO = x
        End If
    End Sub

    Private Sub txtOpt_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtOptI.MouseDown, txtOptO.MouseDown
        DirectCast(sender, TextBox).SelectAll()
    End Sub
    '
    Private Sub cmbMODxx_DropDownClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMODxx.DropDownClosed
        ' Closing the drop-down happens before SelectedIndexChanged when a new item is clicked, so
        ' the flag is already set when the handler checks it.
        SetFocus = True
    End Sub
    '
    Private Sub cmbMODxx_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbMODxx.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SetFocus = True
            ' Called directly so that Enter re-runs the layout and focus step even when the
            ' selection did not change.
            cmbMODxx_SelectedIndexChanged(sender, Nothing)
        End If
    End Sub
    '
    Private Sub cmbMODxx_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMODxx.SelectedIndexChanged
        ModuleIndex = cmbMODxx.SelectedIndex

        ' Format(..., "") turns the selected item into a string, and UCase makes the lookup
        ' independent of typed case.
        ModuleId = GetModuleIDFromName(UCase(Format(cmbMODxx.SelectedItem, "")))
        ModuleOptI = Val(txtOptI.Text)
        ModuleOptO = Val(txtOptO.Text)

        ' Every optional control is disabled or hidden first, so nothing shown for the previous
        ' type remains; the cases below turn back on only what this ID uses.
        lblInput.Enabled = False
        lblOutput.Enabled = False
        lblNum.Enabled = False
        txtOptI.Enabled = False
        txtOptO.Enabled = False
        chkIn.Enabled = False
        chkIn.Checked = False
        chkOut.Enabled = False
        chkOut.Checked = False

        grpOption.Visible = False
        chkS1.Visible = False
        chkS2.Visible = False
        chkS3.Visible = False
        chkS4.Visible = False
        chkT.Visible = False
        chkCT.Visible = False
        chkSmart.Visible = False


        ' The first group of IDs uses only the output address and the second only the input
        ' address; IDs in neither group leave both address boxes in whatever enabled state they
        ' had.
        Select Case ModuleId
            Case &HA, &H13, &H20, &H22, &H23, &H24, &H33, &H34, &H40, &H42, &H43, _
                 &H4A, &H52, &H53, &H63, &H89, &H93, &HA3, &HB3, &HE3, &HF3
                txtAddressIn.Enabled = False
                txtAddressOut.Enabled = True
                lblOutput.Enabled = True
                Select Case ModuleId
                    Case &HF3, &HE3, &H13, &H63, &H23, &H33, &H43, &H53, &HA3
                        chkIn.Enabled = True
                    Case &HB3 '* DF4DV
                        lblNum.Enabled = True
                        txtOptI.Enabled = True
                        chkIn.Enabled = True
                    Case &H4A '* DFTR
                        grpOption.Visible = True
                        chkS1.Visible = True
                        chkS2.Visible = True
                    Case &HA  '* DFCK
                        grpOption.Visible = True
                        chkS1.Visible = True
                        chkS2.Visible = True
                        chkS3.Visible = True
                        chkS4.Visible = True
                        chkT.Visible = True
                        chkCT.Visible = True
                End Select

            Case &HF, &H10, &H15, &H18, &H19, &H1A, &H28, &H2A, &H30, &H38, &H3A, _
                 &H3F, &H41, &H44, &H45, &H55, &H59, &H5A, &H5F, &H6A, &H71, _
                 &H75, &H79, &H7F, &H82, &H83, &H85, &H88, &H8A, &H91, &H95, _
                 &H98, &H9F, &HA1, &HA5, &HB5, &HB9, &HBF, &HC3, &HC5, &HD9, _
                 &HE5, &HE8, &HF5, &HF8
                lblInput.Enabled = True
                txtAddressIn.Enabled = True
                txtAddressOut.Enabled = False
                Select Case ModuleId
                    Case &HE5, &H79
                        lblNum.Enabled = True
                        txtOptI.Enabled = True
                        chkOut.Enabled = True
                    Case &HBF, &HE8, &HB9
                        chkOut.Enabled = True
                    Case &H19
                        grpOption.Visible = True
                        chkSmart.Visible = True
                    Case Else

                End Select
        End Select

        ' Copies the address across after the enabled box may have changed, so switching between
        ' an input type and an output type keeps the number.
        If txtAddressIn.Enabled = False Then txtAddressIn.Text = txtAddressOut.Text
        If txtAddressOut.Enabled = False Then txtAddressOut.Text = txtAddressIn.Text

        If SetFocus Then
            If txtAddressIn.Enabled Then
                txtAddressIn.Focus()
            ElseIf txtAddressOut.Enabled Then
                txtAddressOut.Focus()
            End If
            ' Cleared so later selections made by code do not steal focus.
            SetFocus = False
        End If


    End Sub
    '
End Class
