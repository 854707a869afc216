' Handles keyboard and mouse input for the DALI configuration form, and polls the device on a
' timer. Each numeric text box lets a key through only when InputDigit accepts it. Each box clamps
' its value to a fixed range on LostFocus, and Enter calls that same handler so the value is
' clamped without leaving the box. The grid editors txtValue, txtIV and txtReg share EditRow and
' EditCol with the ShowEdit routines: they validate the typed text, write it to the grid or send
' it to the device, then move to the next cell and reopen the editor. tmrPoll runs only while the
' status tab is selected. Holding the driver lock, it reads device RAM into StatusMemory and
' redraws dgvStatus, while tmrMonitor reads one monitor address into IMemory(17).
Imports DXPDriver

Partial Public Class frmDFDALI64Cfg
    Inherits System.Windows.Forms.Form

#Region " Metodi Form "

    ''' <summary>
    ''' Polling follows the tab: the status tab turns tmrPoll on, and every other listed tab turns
    ''' it off. A tab not listed in the Select Case leaves the timer as it was.
    ''' </summary>
    Private Sub tabDALI_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                            Handles tabDALI.Click

        tabDALI.SelectedTab.Focus()
        Select Case tabDALI.SelectedTab.Name
            Case tpgAddressing.Name
                tmrPoll.Enabled = False
            Case tpgMapping.Name
                tmrPoll.Enabled = False
            Case tpgGroups.Name
                tmrPoll.Enabled = False
            Case tpgGlobal.Name
                tmrPoll.Enabled = False
            Case tpgStatus.Name
                ' tmrPoll_Tick restarts itself only while tpgStatus is selected, so this is what
                ' resumes polling when the user comes back to the status tab.
                tmrPoll.Enabled = True
            Case tpgIV.Name
                tmrPoll.Enabled = False
            Case tpgInput.Name
                tmrPoll.Enabled = False
            Case tpgReg.Name
                tmrPoll.Enabled = False
        End Select

    End Sub
#End Region


#Region " Metodi txtBox "

    ''' <summary>
    ''' Selecting all on Enter and on MouseDown makes the next digit typed replace the whole value
    ''' instead of being inserted into it. The same pair of handlers repeats for every numeric box
    ''' below.
    ''' </summary>
    Private Sub txtAdd_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAdd.Enter

        Me.txtAdd.SelectAll()

    End Sub


    '******************************************************
    ' Name: txtAdd_KeyPress
    ' Parameters: (sender as object, e as keypressEventArgs).
    '******************************************************

    Private Sub txtAdd_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdd.KeyPress

        ' When InputDigit accepts the key code, the handler returns before e.Handled is set, so
        ' the character reaches the box. Every other key, Enter included, is swallowed at the end.
        If InputDigit(Asc(e.KeyChar)) Then Exit Sub

        ' Enter calls the LostFocus handler directly, so the value is clamped and applied while
        ' focus stays in the box. The KeyPressEventArgs is passed on as a plain EventArgs.
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.txtAdd_LostFocus(sender, e)
        End If

        e.Handled = True
    End Sub

    ''' <summary>
    ''' Clamps the module address to 1..255 and stores it in ModuleAddress, which both timers read.
    ''' It then relabels the four level blocks, each covering four consecutive addresses starting
    ''' two above the module address.
    ''' </summary>
    Private Sub txtAdd_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAdd.LostFocus

        ' Text that Val reads as 0, such as letters, is below 1 and becomes "1"; "300" becomes
        ' "255".
        If Val(txtAdd.Text) < 1 Then txtAdd.Text = "1"
        If Val(txtAdd.Text) > 255 Then txtAdd.Text = "255"

        ModuleAddress = Val(txtAdd.Text)

        ' Worked example: with ModuleAddress 10 the labels read 12 - 15, 16 - 19, 20 - 23 and 24 -
        ' 27. With 255 the last label reads 269 - 272.
        lblLevel0.Text = LMsg(177) & Format(ModuleAddress + 2) & " - " & Format(ModuleAddress + 5)
        lblLevel1.Text = LMsg(177) & Format(ModuleAddress + 6) & " - " & Format(ModuleAddress + 9)
        lblLevel2.Text = LMsg(177) & Format(ModuleAddress + 10) & " - " & Format(ModuleAddress + 13)
        lblLevel3.Text = LMsg(177) & Format(ModuleAddress + 14) & " - " & Format(ModuleAddress + 17)

    End Sub

    Private Sub txtAdd_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAdd.MouseDown

        Me.txtAdd.SelectAll()

    End Sub

    ''' <summary>
    ''' One handler serves all three ballast address boxes, so it works on sender instead of a named
    ''' control.
    ''' </summary>
    Private Sub txtBallastAdd_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBallastAdd0.Enter, txtBallastAdd1.Enter, txtBallastAdd2.Enter

        CType(sender, TextBox).SelectAll()

    End Sub

    Private Sub txtBallastAdd_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBallastAdd2.KeyPress, txtBallastAdd1.KeyPress, txtBallastAdd0.KeyPress

        If InputDigit(Asc(e.KeyChar)) Then Exit Sub

        If Asc(e.KeyChar) = Keys.Enter Then
            Me.txtBallastAdd_LostFocus(sender, e)
        End If

        e.Handled = True
    End Sub

    ''' <summary>
    ''' Ballast addresses are kept in 1..64. Only the sender's text changes; nothing else is stored
    ''' here.
    ''' </summary>
    Private Sub txtBallastAdd_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBallastAdd2.LostFocus, txtBallastAdd1.LostFocus, txtBallastAdd0.LostFocus

        If Val(CType(sender, TextBox).Text) < 1 Then CType(sender, TextBox).Text = "1"
        If Val(CType(sender, TextBox).Text) > 64 Then CType(sender, TextBox).Text = "64"


    End Sub

    Private Sub txtBallastAdd_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBallastAdd0.MouseDown, txtBallastAdd1.MouseDown, txtBallastAdd2.MouseDown

        CType(sender, TextBox).SelectAll()

    End Sub

    ''' <summary>
    ''' The bus box uses the same select-all, key filter and Enter-to-clamp pattern as txtAdd.
    ''' </summary>
    Private Sub txtBusF_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusF.Enter

        Me.txtBusF.SelectAll()

    End Sub

    Private Sub txtBusF_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBusF.KeyPress

        If InputDigit(Asc(e.KeyChar)) Then Exit Sub

        If Asc(e.KeyChar) = Keys.Enter Then
            Me.txtBusF_LostFocus(sender, e)
        End If

        e.Handled = True
    End Sub

    ''' <summary>
    ''' Keeps the value in 0..101, one wider than the 0..100 range of txtMin and txtMax.
    ''' </summary>
    Private Sub txtBusF_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBusF.LostFocus

        ' With a minimum of 0, text that Val reads as 0 passes both tests and is left as typed.
        ' The boxes with a minimum of 1 rewrite such text to "1".
        If Val(txtBusF.Text) < 0 Then txtBusF.Text = "0"
        If Val(txtBusF.Text) > 101 Then txtBusF.Text = "101"

    End Sub

    Private Sub txtBusF_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBusF.MouseDown

        Me.txtBusF.SelectAll()

    End Sub

    Private Sub txtMax_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMax.Enter

        Me.txtMax.SelectAll()

    End Sub

    Private Sub txtMax_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMax.KeyPress

        If InputDigit(Asc(e.KeyChar)) Then Exit Sub

        If Asc(e.KeyChar) = Keys.Enter Then
            Me.txtMax_LostFocus(sender, e)
        End If

        e.Handled = True
    End Sub

    ''' <summary>
    ''' The maximum level is held in 0..100; nothing here compares it with txtMin.
    ''' </summary>
    Private Sub txtMax_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMax.LostFocus

        If Val(txtMax.Text) < 0 Then txtMax.Text = "0"
        If Val(txtMax.Text) > 100 Then txtMax.Text = "100"

    End Sub

    Private Sub txtMax_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtMax.MouseDown

        Me.txtMax.SelectAll()

    End Sub

    Private Sub txtPreset_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPreset.Enter

        Me.txtPreset.SelectAll()

    End Sub

    Private Sub txtPreset_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPreset.KeyPress

        If InputDigit(Asc(e.KeyChar)) Then Exit Sub

        ' Enter moves focus to btnPreset instead of calling LostFocus. Leaving the box raises
        ' txtPreset_LostFocus, which clamps to 0..255.
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.btnPreset.Focus()
        End If

        e.Handled = True
    End Sub

    ''' <summary>
    ''' The preset range 0..255 is wider than the other level boxes.
    ''' </summary>
    Private Sub txtPreset_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPreset.LostFocus

        If Val(txtPreset.Text) < 0 Then txtPreset.Text = "0"
        If Val(txtPreset.Text) > 255 Then txtPreset.Text = "255"

    End Sub


    Private Sub txtPreset_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPreset.MouseDown

        Me.txtPreset.SelectAll()

    End Sub

    ''' <summary>
    ''' The sixteen memory boxes share these handlers, working through sender, and use the same
    ''' 0..101 range as txtBusF and txtPowerOn.
    ''' </summary>
    Private Sub txtMemory_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMemory0.Enter, txtMemory1.Enter, txtMemory2.Enter, txtMemory3.Enter, txtMemory4.Enter, txtMemory5.Enter, txtMemory6.Enter, txtMemory7.Enter, txtMemory8.Enter, txtMemory9.Enter, txtMemory10.Enter, txtMemory11.Enter, txtMemory12.Enter, txtMemory13.Enter, txtMemory14.Enter, txtMemory15.Enter

        CType(sender, TextBox).SelectAll()

    End Sub

    Private Sub txtMemory_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMemory0.KeyPress, txtMemory1.KeyPress, txtMemory2.KeyPress, txtMemory3.KeyPress, txtMemory4.KeyPress, txtMemory5.KeyPress, txtMemory6.KeyPress, txtMemory7.KeyPress, txtMemory8.KeyPress, txtMemory9.KeyPress, txtMemory10.KeyPress, txtMemory11.KeyPress, txtMemory12.KeyPress, txtMemory13.KeyPress, txtMemory14.KeyPress, txtMemory15.KeyPress

        If InputDigit(Asc(e.KeyChar)) Then Exit Sub

        If Asc(e.KeyChar) = Keys.Enter Then
            Me.txtMemory_LostFocus(sender, e)
        End If

        e.Handled = True

    End Sub

    ''' <summary>
    ''' A value of 102 or more becomes "101"; text read as 0 stays as typed.
    ''' </summary>
    Private Sub txtMemory_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMemory0.LostFocus, txtMemory1.LostFocus, txtMemory2.LostFocus, txtMemory3.LostFocus, txtMemory4.LostFocus, txtMemory5.LostFocus, txtMemory6.LostFocus, txtMemory7.LostFocus, txtMemory8.LostFocus, txtMemory9.LostFocus, txtMemory10.LostFocus, txtMemory11.LostFocus, txtMemory12.LostFocus, txtMemory13.LostFocus, txtMemory14.LostFocus, txtMemory15.LostFocus

        If Val(CType(sender, TextBox).Text) < 0 Then CType(sender, TextBox).Text = "0"
        If Val(CType(sender, TextBox).Text) > 101 Then CType(sender, TextBox).Text = "101"

    End Sub

    Private Sub txtMemory_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtMemory0.MouseDown, txtMemory1.MouseDown, txtMemory2.MouseDown, txtMemory3.MouseDown, txtMemory4.MouseDown, txtMemory5.MouseDown, txtMemory6.MouseDown, txtMemory7.MouseDown, txtMemory8.MouseDown, txtMemory9.MouseDown, txtMemory10.MouseDown, txtMemory11.MouseDown, txtMemory12.MouseDown, txtMemory13.MouseDown, txtMemory14.MouseDown, txtMemory15.MouseDown

        CType(sender, TextBox).SelectAll()

    End Sub

    Private Sub txtMin_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMin.Enter

        Me.txtMin.SelectAll()

    End Sub


    Private Sub txtMin_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMin.KeyPress

        If InputDigit(Asc(e.KeyChar)) Then Exit Sub

        If Asc(e.KeyChar) = Keys.Enter Then
            Me.txtMin_LostFocus(sender, e)
        End If

        e.Handled = True
    End Sub

    ''' <summary>
    ''' The minimum level is held in 0..100, independently of txtMax.
    ''' </summary>
    Private Sub txtMin_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMin.LostFocus

        If Val(txtMin.Text) < 0 Then txtMin.Text = "0"
        If Val(txtMin.Text) > 100 Then txtMin.Text = "100"

    End Sub

    Private Sub txtMin_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtMin.MouseDown

        Me.txtMin.SelectAll()

    End Sub

    ''' <summary>
    ''' The 64 new-address boxes share one set of handlers. Their clamp is 1..64, the same as the
    ''' ballast and single address boxes.
    ''' </summary>
    Private Sub txtNewAdd_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNewAdd0.Enter, txtNewAdd1.Enter, txtNewAdd2.Enter, txtNewAdd3.Enter, txtNewAdd4.Enter, txtNewAdd5.Enter, txtNewAdd6.Enter, txtNewAdd7.Enter, txtNewAdd8.Enter, txtNewAdd9.Enter, txtNewAdd10.Enter, txtNewAdd11.Enter, txtNewAdd12.Enter, txtNewAdd13.Enter, txtNewAdd14.Enter, txtNewAdd15.Enter, txtNewAdd16.Enter, txtNewAdd17.Enter, txtNewAdd18.Enter, txtNewAdd19.Enter, txtNewAdd20.Enter, txtNewAdd21.Enter, txtNewAdd22.Enter, txtNewAdd23.Enter, txtNewAdd24.Enter, txtNewAdd25.Enter, txtNewAdd26.Enter, txtNewAdd27.Enter, txtNewAdd28.Enter, txtNewAdd29.Enter, txtNewAdd30.Enter, txtNewAdd31.Enter, txtNewAdd32.Enter, txtNewAdd33.Enter, txtNewAdd34.Enter, txtNewAdd35.Enter, txtNewAdd36.Enter, txtNewAdd37.Enter, txtNewAdd38.Enter, txtNewAdd39.Enter, txtNewAdd40.Enter, txtNewAdd41.Enter, txtNewAdd42.Enter, txtNewAdd43.Enter, txtNewAdd44.Enter, txtNewAdd45.Enter, txtNewAdd46.Enter, txtNewAdd47.Enter, txtNewAdd48.Enter, txtNewAdd49.Enter, txtNewAdd50.Enter, txtNewAdd51.Enter, txtNewAdd52.Enter, txtNewAdd53.Enter, txtNewAdd54.Enter, txtNewAdd55.Enter, txtNewAdd56.Enter, txtNewAdd57.Enter, txtNewAdd58.Enter, txtNewAdd59.Enter, txtNewAdd60.Enter, txtNewAdd61.Enter, txtNewAdd62.Enter, txtNewAdd63.Enter

        CType(sender, TextBox).SelectAll()

    End Sub

    Private Sub txtNewAdd_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNewAdd0.KeyPress, txtNewAdd1.KeyPress, txtNewAdd2.KeyPress, txtNewAdd3.KeyPress, txtNewAdd4.KeyPress, txtNewAdd5.KeyPress, txtNewAdd6.KeyPress, txtNewAdd7.KeyPress, txtNewAdd8.KeyPress, txtNewAdd9.KeyPress, txtNewAdd10.KeyPress, txtNewAdd11.KeyPress, txtNewAdd12.KeyPress, txtNewAdd13.KeyPress, txtNewAdd14.KeyPress, txtNewAdd15.KeyPress, txtNewAdd16.KeyPress, txtNewAdd17.KeyPress, txtNewAdd18.KeyPress, txtNewAdd19.KeyPress, txtNewAdd20.KeyPress, txtNewAdd21.KeyPress, txtNewAdd22.KeyPress, txtNewAdd23.KeyPress, txtNewAdd24.KeyPress, txtNewAdd25.KeyPress, txtNewAdd26.KeyPress, txtNewAdd27.KeyPress, txtNewAdd28.KeyPress, txtNewAdd29.KeyPress, txtNewAdd30.KeyPress, txtNewAdd31.KeyPress, txtNewAdd32.KeyPress, txtNewAdd33.KeyPress, txtNewAdd34.KeyPress, txtNewAdd35.KeyPress, txtNewAdd36.KeyPress, txtNewAdd37.KeyPress, txtNewAdd38.KeyPress, txtNewAdd39.KeyPress, txtNewAdd40.KeyPress, txtNewAdd41.KeyPress, txtNewAdd42.KeyPress, txtNewAdd43.KeyPress, txtNewAdd44.KeyPress, txtNewAdd45.KeyPress, txtNewAdd46.KeyPress, txtNewAdd47.KeyPress, txtNewAdd48.KeyPress, txtNewAdd49.KeyPress, txtNewAdd50.KeyPress, txtNewAdd51.KeyPress, txtNewAdd52.KeyPress, txtNewAdd53.KeyPress, txtNewAdd54.KeyPress, txtNewAdd55.KeyPress, txtNewAdd56.KeyPress, txtNewAdd57.KeyPress, txtNewAdd58.KeyPress, txtNewAdd59.KeyPress, txtNewAdd60.KeyPress, txtNewAdd61.KeyPress, txtNewAdd62.KeyPress, txtNewAdd63.KeyPress

        If InputDigit(Asc(e.KeyChar)) Then Exit Sub

        If Asc(e.KeyChar) = Keys.Enter Then
            Me.txtNewAdd_LostFocus(sender, e)
        End If

        e.Handled = True
    End Sub

    Private Sub txtNewAdd_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNewAdd0.LostFocus, txtNewAdd1.LostFocus, txtNewAdd2.LostFocus, txtNewAdd3.LostFocus, txtNewAdd4.LostFocus, txtNewAdd5.LostFocus, txtNewAdd6.LostFocus, txtNewAdd7.LostFocus, txtNewAdd8.LostFocus, txtNewAdd9.LostFocus, txtNewAdd10.LostFocus, txtNewAdd11.LostFocus, txtNewAdd12.LostFocus, txtNewAdd13.LostFocus, txtNewAdd14.LostFocus, txtNewAdd15.LostFocus, txtNewAdd16.LostFocus, txtNewAdd17.LostFocus, txtNewAdd18.LostFocus, txtNewAdd19.LostFocus, txtNewAdd20.LostFocus, txtNewAdd21.LostFocus, txtNewAdd22.LostFocus, txtNewAdd23.LostFocus, txtNewAdd24.LostFocus, txtNewAdd25.LostFocus, txtNewAdd26.LostFocus, txtNewAdd27.LostFocus, txtNewAdd28.LostFocus, txtNewAdd29.LostFocus, txtNewAdd30.LostFocus, txtNewAdd31.LostFocus, txtNewAdd32.LostFocus, txtNewAdd33.LostFocus, txtNewAdd34.LostFocus, txtNewAdd35.LostFocus, txtNewAdd36.LostFocus, txtNewAdd37.LostFocus, txtNewAdd38.LostFocus, txtNewAdd39.LostFocus, txtNewAdd40.LostFocus, txtNewAdd41.LostFocus, txtNewAdd42.LostFocus, txtNewAdd43.LostFocus, txtNewAdd44.LostFocus, txtNewAdd45.LostFocus, txtNewAdd46.LostFocus, txtNewAdd47.LostFocus, txtNewAdd48.LostFocus, txtNewAdd49.LostFocus, txtNewAdd50.LostFocus, txtNewAdd51.LostFocus, txtNewAdd52.LostFocus, txtNewAdd53.LostFocus, txtNewAdd54.LostFocus, txtNewAdd55.LostFocus, txtNewAdd56.LostFocus, txtNewAdd57.LostFocus, txtNewAdd58.LostFocus, txtNewAdd59.LostFocus, txtNewAdd60.LostFocus, txtNewAdd61.LostFocus, txtNewAdd62.LostFocus, txtNewAdd63.LostFocus

        If Val(CType(sender, TextBox).Text) < 1 Then CType(sender, TextBox).Text = "1"
        If Val(CType(sender, TextBox).Text) > 64 Then CType(sender, TextBox).Text = "64"

    End Sub

    Private Sub txtNewAdd_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtNewAdd0.MouseDown, txtNewAdd1.MouseDown, txtNewAdd2.MouseDown, txtNewAdd3.MouseDown, txtNewAdd4.MouseDown, txtNewAdd5.MouseDown, txtNewAdd6.MouseDown, txtNewAdd7.MouseDown, txtNewAdd8.MouseDown, txtNewAdd9.MouseDown, txtNewAdd10.MouseDown, txtNewAdd11.MouseDown, txtNewAdd12.MouseDown, txtNewAdd13.MouseDown, txtNewAdd14.MouseDown, txtNewAdd15.MouseDown, txtNewAdd16.MouseDown, txtNewAdd17.MouseDown, txtNewAdd18.MouseDown, txtNewAdd19.MouseDown, txtNewAdd20.MouseDown, txtNewAdd21.MouseDown, txtNewAdd22.MouseDown, txtNewAdd23.MouseDown, txtNewAdd24.MouseDown, txtNewAdd25.MouseDown, txtNewAdd26.MouseDown, txtNewAdd27.MouseDown, txtNewAdd28.MouseDown, txtNewAdd29.MouseDown, txtNewAdd30.MouseDown, txtNewAdd31.MouseDown, txtNewAdd32.MouseDown, txtNewAdd33.MouseDown, txtNewAdd34.MouseDown, txtNewAdd35.MouseDown, txtNewAdd36.MouseDown, txtNewAdd37.MouseDown, txtNewAdd38.MouseDown, txtNewAdd39.MouseDown, txtNewAdd40.MouseDown, txtNewAdd41.MouseDown, txtNewAdd42.MouseDown, txtNewAdd43.MouseDown, txtNewAdd44.MouseDown, txtNewAdd45.MouseDown, txtNewAdd46.MouseDown, txtNewAdd47.MouseDown, txtNewAdd48.MouseDown, txtNewAdd49.MouseDown, txtNewAdd50.MouseDown, txtNewAdd51.MouseDown, txtNewAdd52.MouseDown, txtNewAdd53.MouseDown, txtNewAdd54.MouseDown, txtNewAdd55.MouseDown, txtNewAdd56.MouseDown, txtNewAdd57.MouseDown, txtNewAdd58.MouseDown, txtNewAdd59.MouseDown, txtNewAdd60.MouseDown, txtNewAdd61.MouseDown, txtNewAdd62.MouseDown, txtNewAdd63.MouseDown

        CType(sender, TextBox).SelectAll()

    End Sub

    Private Sub txtPowerOn_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPowerOn.Enter

        Me.txtPowerOn.SelectAll()

    End Sub

    Private Sub txtPowerOn_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPowerOn.KeyPress

        If InputDigit(Asc(e.KeyChar)) Then Exit Sub

        If Asc(e.KeyChar) = Keys.Enter Then
            Me.txtPowerOn_LostFocus(sender, e)
        End If

        e.Handled = True
    End Sub

    ''' <summary>
    ''' The power-on value uses the 0..101 range of the memory boxes.
    ''' </summary>
    Private Sub txtPowerOn_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPowerOn.LostFocus

        If Val(txtPowerOn.Text) < 0 Then txtPowerOn.Text = "0"
        If Val(txtPowerOn.Text) > 101 Then txtPowerOn.Text = "101"

    End Sub


    Private Sub txtPowerOn_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPowerOn.MouseDown

        Me.txtPowerOn.SelectAll()

    End Sub

    ''' <summary>
    ''' Editing a status cell stops polling first, so tmrPoll_Tick cannot redraw dgvStatus under the
    ''' editor. txtValue_LostFocus turns polling back on.
    ''' </summary>
    Private Sub txtValue_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValue.Enter

        tmrPoll.Enabled = False
        Me.txtValue.SelectAll()

    End Sub

    Private Sub txtValue_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValue.KeyPress
        If InputDigit(Asc(e.KeyChar)) Then Exit Sub

        ' Escape only hides the editor; the key is still marked handled at the end.
        If Asc(e.KeyChar) = Keys.Escape Then
            txtValue.Visible = False
        End If ' EscapeKey

        If Asc(e.KeyChar) = Keys.Enter Then
            Dim value As Integer

            lblStatus.Text = ""
            value = Val(txtValue.Text)
            ' Only the upper bound is checked. A value above 100 is cut to 100, both in the value
            ' sent and in the box.
            If value > 100 Then value = 100 : txtValue.Text = "100"

            ' The command adds the row plus one, and 16 more for the second column block. EditCol
            ' 1 gives (1 \ 2) And 1 = 0 and EditCol 3 gives 1. So row 4 of column 3 sends CMD_NOP
            ' + 4 + 1 + 16 = CMD_NOP + 21, one more than the StatusMemory index 20 that
            ' tmrPoll_Tick draws in that cell.
            SetDFOUT(16, ModuleAddress, CMD_NOP + EditRow + 1 + 16 * ((EditCol \ 2) And 1), value)
            ' After sending, the editor moves down one row. Past the last row of column 1 it
            ' returns to row 0, and ShowEditTextBox reopens the box at the new cell.
            EditRow = EditRow + 1
            If EditRow > (dgvStatus.RowCount - 1) Then
                If EditCol = 1 Then
                    EditRow = 0
                    EditCol = 1
                End If
            End If
            ShowEditTextBox()
        End If

        e.Handled = True
    End Sub
    ''' <summary>
    ''' Leaving the editor by any route hides it and resumes polling, undoing the stop made in
    ''' txtValue_Enter and txtValue_MouseDown.
    ''' </summary>
    Private Sub txtValue_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValue.LostFocus

        txtValue.Visible = False
        tmrPoll.Enabled = True

    End Sub

    Private Sub txtValue_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtValue.MouseDown

        tmrPoll.Enabled = False
        Me.txtValue.SelectAll()

    End Sub

    Private Sub txtGroup_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGroup.KeyPress

        If InputDigit(Asc(e.KeyChar)) Then Exit Sub

        ' Enter applies the 1..16 group clamp at once through the LostFocus handler.
        If Asc(e.KeyChar) = Keys.Enter Then 'Enter
            Me.txtGroup_LostFocus(sender, e)
        End If


        e.Handled = True
    End Sub

    ''' <summary>
    ''' Group numbers are kept in 1..16, a narrower range than the 0..16 accepted in the IV group
    ''' column.
    ''' </summary>
    Private Sub txtGroup_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGroup.LostFocus


        Dim MyText As TextBox = CType(sender, TextBox)

        If Val(MyText.Text) < 1 Then MyText.Text = "1"
        If Val(MyText.Text) > 16 Then MyText.Text = "16"

    End Sub

    Private Sub txtGroup_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtGroup.MouseDown

        CType(sender, TextBox).SelectAll()

    End Sub

    Private Sub txtGroup_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGroup.Enter

        CType(sender, TextBox).SelectAll()

    End Sub

    Private Sub txtSingle_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSingle.KeyPress

        If InputDigit(Asc(e.KeyChar)) Then Exit Sub

        If Asc(e.KeyChar) = Keys.Enter Then 'Enter
            Me.txtSingle_LostFocus(sender, e)
        End If


        e.Handled = True
    End Sub

    ''' <summary>
    ''' Single addresses are kept in 1..64.
    ''' </summary>
    Private Sub txtSingle_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSingle.LostFocus


        Dim MyText As TextBox = CType(sender, TextBox)

        If Val(MyText.Text) < 1 Then MyText.Text = "1"
        If Val(MyText.Text) > 64 Then MyText.Text = "64"

    End Sub

    Private Sub txtSingle_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtSingle.MouseDown

        CType(sender, TextBox).SelectAll()

    End Sub

    Private Sub txtSingle_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSingle.Enter

        CType(sender, TextBox).SelectAll()

    End Sub

    ''' <summary>
    ''' Edits dgvIV one cell at a time, where EditCol Mod 5 gives the kind of field. Each entry
    ''' spans a block of five columns: address at offset 0, a command chosen from pnlCommand at 1,
    ''' group at 2 and value at 3. Offset 4 is skipped when moving to the next block.
    ''' </summary>
    Private Sub txtIV_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIV.KeyPress

        ' The key filter depends on the field: addresses use InputAddressPoint, which also
        ' receives the current text and caret position, while group and value use InputDecimal. At
        ' other offsets no key reaches the box.
        Select Case (EditCol Mod 5)
            Case 0     ' Address
                If InputAddressPoint(Asc(e.KeyChar), txtIV.Text, txtIV.SelectionStart) Then Exit Sub

            Case 2, 3  ' Group, Value
                If InputDecimal(Asc(e.KeyChar)) Then Exit Sub

        End Select

        If Asc(e.KeyChar) = Keys.Escape Then 'Escape
            txtIV.Visible = False
        End If

        Dim myinput As String
        Dim myaddr, mygr As Integer

        myinput = txtIV.Text
        ' On Enter the text is checked for its field. A rejected value shows an LMsg text in
        ' lblStatus, marks the key handled and returns with the editor still open on the same
        ' cell.
        If Asc(e.KeyChar) = Keys.Enter Then
            Select Case (EditCol Mod 5)
                Case 0     ' Address
                    ' Empty text skips every check and is stored as an empty cell.
                    If myinput <> "" Then
                        ' An address is written as "a.g", optionally preceded by "!". Example:
                        ' "!12.3" is stripped to "12.3" and the dot is found at 3. Then a =
                        ' Val("12") = 12 must be in 1..BROADCAST and g = Val("3") = 3 must be in
                        ' 1..16. Text with no dot is rejected with LMsg(81).
                        If LeftStr(myinput, 1) = "!" Then myinput = RightStr(myinput, Len(myinput) - 1)

                        mygr = InStr(myinput, ".")
                        If mygr = 0 Then
                            lblStatus.Text = LMsg(81)
                            e.Handled = True

                            Exit Sub
                        Else
                            myaddr = Val(LeftStr(myinput, mygr - 1))
                            If myaddr < 1 Or myaddr > BROADCAST Then
                                lblStatus.Text = LMsg(79) & Format(myaddr)
                                e.Handled = True

                                Exit Sub
                            Else
                                myinput = RightStr(myinput, Len(myinput) - mygr)
                                mygr = Val(myinput)
                                If mygr < 1 Or mygr > 16 Then
                                    lblStatus.Text = LMsg(80) & Format(mygr)
                                    e.Handled = True

                                    Exit Sub
                                End If
                            End If
                        End If
                    End If

                    ' The cell keeps the text exactly as typed, "!" included. The next column is
                    ' the command, which is filled through pnlCommand rather than the text box.
                    dgvIV.Item(EditCol, EditRow).Value = txtIV.Text
                    EditCol = EditCol + 1

                    ShowPanelCommand(dgvIV, dgvIV.Left, dgvIV.Top)
                    lblStatus.Text = ""


                Case 2     ' Group
                    If myinput <> "" Then
                        mygr = Val(myinput)
                        ' Here 0 is accepted, unlike the 1..16 group inside an address.
                        If mygr < 0 Or mygr > 16 Then
                            lblStatus.Text = LMsg(82) & Format(mygr)
                            e.Handled = True

                            Exit Sub
                        End If
                    End If

                    dgvIV.Item(EditCol, EditRow).Value = txtIV.Text
                    EditCol = EditCol + 1

                    ShowEditIVTextBox(dgvIV, dgvIV.Left, dgvIV.Top)

                    lblStatus.Text = ""

                Case 3     ' Value
                    If myinput <> "" Then
                        mygr = Val(myinput)
                        ' Values 0..101 pass; outside that range only 221, 222, 223 and BROADCAST
                        ' are accepted. Anything else shows LMsg(82), the same message as the
                        ' group check.
                        If (mygr < 0 Or mygr > 101) And (mygr <> 221 And mygr <> 222 And mygr <> 223 And mygr <> BROADCAST) Then
                            lblStatus.Text = LMsg(82) & Format(mygr)
                            e.Handled = True

                            Exit Sub
                        End If
                    End If

                    dgvIV.Item(EditCol, EditRow).Value = txtIV.Text

                    ' After the value, the editor goes back to the address of the next row
                    ' (EditCol - 3). On the last row it jumps two columns to the next block: from
                    ' 3 to 5, and 5 Mod 5 = 0 is again an address. When EditCol is already at or
                    ' past the last column index, it wraps to cell 0, 0.
                    If EditRow < (dgvIV.RowCount - 1) Then
                        EditCol = EditCol - 3
                        EditRow = EditRow + 1
                    Else
                        If EditCol < (dgvIV.ColumnCount - 1) Then
                            EditCol = EditCol + 2
                            EditRow = 0
                        Else
                            EditCol = 0
                            EditRow = 0

                        End If
                    End If

                    ShowEditIVTextBox(dgvIV, dgvIV.Left, dgvIV.Top)
                    lblStatus.Text = ""

            End Select
        End If

        e.Handled = True
    End Sub

    ''' <summary>
    ''' Any loss of focus closes the IV editor; text not confirmed with Enter is never written to
    ''' dgvIV.
    ''' </summary>
    Private Sub txtIV_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIV.LostFocus

        txtIV.Visible = False

    End Sub

    ''' <summary>
    ''' Edits dgvReg: column 0 accepts 0..253 and column 1 accepts 0..100, while other columns only
    ''' need a value that is not negative. Input out of range keeps the editor on the same cell,
    ''' with the value shown in lblStatus.
    ''' </summary>
    Private Sub txtReg_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtReg.KeyPress
        Dim value As Integer

        If InputDigit(Asc(e.KeyChar)) Then Exit Sub

        If Asc(e.KeyChar) = Keys.Escape Then 'Escape
            txtReg.Visible = False
        End If

        If Asc(e.KeyChar) = Keys.Enter Then
            value = Val(txtReg.Text)
            If value < 0 Then
                lblStatus.Text = "Valore fuori range: " & Format(value)
                e.Handled = True

                Exit Sub
            End If

            Select Case EditCol
                Case 0
                    If value > 253 Then
                        lblStatus.Text = "Valore fuori range: " & Format(value)
                        e.Handled = True

                        Exit Sub
                    End If

                Case 1
                    If value > 100 Then
                        lblStatus.Text = "Valore fuori range: " & Format(value)
                        e.Handled = True

                        Exit Sub
                    End If

            End Select

            dgvReg.Item(EditCol, EditRow).Value = txtReg.Text
            ' The editor moves right, then to column 0 of the next row. After the last cell, focus
            ' goes to btnSend8 and ShowEditRegTextBox is not called, which ends the editing pass.
            If EditCol < (dgvReg.ColumnCount - 1) Then
                EditCol = EditCol + 1
            Else
                If EditRow < (dgvReg.RowCount - 1) Then
                    EditCol = 0
                    EditRow = EditRow + 1
                Else
                    btnSend8.Focus()

                    e.Handled = True
                    Exit Sub
                End If

            End If
            ShowEditRegTextBox()
        End If

        e.Handled = True
    End Sub

    Private Sub txtReg_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtReg.LostFocus

        txtReg.Visible = False

    End Sub

#End Region

#Region " Metodi tmrTimer "
    ''' <summary>
    ''' Returns at once when the driver port is closed. On the IV and register tabs it shows the
    ''' address being read. A successful read of ADDMONITOR stores byte 3 of the reply in
    ''' IMemory(17); a failed read leaves the old value.
    ''' </summary>
    Private Sub tmrMonitor_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMonitor.Tick

        If Not clsDriver.PortOpen Then Exit Sub

        If tabDALI.SelectedTab.Name = tpgIV.Name Or tabDALI.SelectedTab.Name = tpgReg.Name Then
            lblStatus.Text = LMsg(41) & Format(ModuleAddress) & " - " & Format(ADDMONITOR)
        End If

        If Not ReadDFOUT18RAM(ModuleAddress, ADDMONITOR, lblStatus) Then Exit Sub
        IMemory(17) = clsDriver.RxData(3)
    End Sub

    ''' <summary>
    ''' Redraws the status grid from device memory, and the order of steps matters. The timer is
    ''' disabled first, so a slow pass cannot overlap the next tick. The driver is locked to this
    ''' form's handle only after pending receptions finish, and the lock is released before the
    ''' timer restarts.
    ''' </summary>
    Private Sub tmrPoll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPoll.Tick
        Dim i As Integer, j As Integer
        Dim valid As Boolean

        If Not clsDriver.PortOpen Then Exit Sub

        ' When the form is hidden, the tick returns before disabling the timer, so ticks keep
        ' arriving without touching the port.
        If Not Me.Visible Then Exit Sub


        tmrPoll.Enabled = False

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        dgvStatus.Cursor = Cursors.WaitCursor

        lblStatus.Text = ""

        valid = True

        ' Lock serial port
        Call clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        ' MaxRetry is refreshed from the driver on every pass.
        MaxRetry = clsDriver.SetRetry()

        ' ModuleAddress is re-read from txtAdd on each pass, so the raw text is used even if
        ' txtAdd_LostFocus has not yet clamped it.
        ModuleAddress = Val(txtAdd.Text)

        ' *********************  Use LampFault status bit to reduce poll time ***********************
        ' reads status - LampFault
        If ReadDFOUT18RAM(ModuleAddress, 97, lblStatus) Then
            ' Bit value 4 of byte 3 read from RAM address 97 colours the first header red and
            ' skips the per-entry reads. In that case the grid is redrawn from StatusMemory as
            ' left by an earlier pass. If the read at 97 itself fails, no entry is read either.
            If clsDriver.RxData(3) And 4 Then
                dgvStatusHeader.Columns(0).HeaderCell.Style.BackColor = Color.Red
                valid = False
            Else
                dgvStatusHeader.Columns(0).HeaderCell.Style.BackColor = SystemColors.Control
                valid = True
            End If

            If valid Then
                ' Reads RAM addresses ADDLAMPVALUE through ADDMONITOR into StatusMemory from index
                ' 0. An entry is stored only when byte 0 of the reply is 222, followed by
                ' WaitFor(50). A failed read ends the loop and leaves the remaining entries
                ' unchanged.
                For i = ADDLAMPVALUE To ADDMONITOR
                    If Not ReadDFOUT18RAM(ModuleAddress, i, lblStatus) Then Exit For

                    If clsDriver.RxData(0) = 222 Then
                        StatusMemory(i - ADDLAMPVALUE) = clsDriver.RxData(3)
                        WaitFor(50)
                    End If
                Next i
            End If
        End If

        ' Layout is suspended so that the many per-cell style changes are applied in one layout
        ' pass.
        dgvStatus.SuspendLayout()
        For i = 0 To NROWSCMD
            ' Every block of 16 entries moves two columns to the right: i = 0..15 goes to column
            ' 1, i = 16..31 to column 3. The row is i masked with &HF.
            j = 2 * (i \ 16) + 1

            ' Case order matters: BROADCAST, CMD_GROUP1 and CMD_NOP are tested before the 0..100
            ' range. A value matching none of them leaves the cell as drawn before. CMD_GROUP1
            ' shows a yellow "?" only while Testing is set.
            Select Case StatusMemory(i)
                Case Is = BROADCAST
                    dgvStatus.Item(j, i And &HF).Style.BackColor = Color.LightGray
                    dgvStatus.Item(j, i And &HF).Style.SelectionBackColor = Color.LightGray
                    dgvStatus.Item(j, i And &HF).Value = "-"
                Case Is = CMD_GROUP1
                    If Testing Then
                        dgvStatus.Item(j, i And &HF).Style.BackColor = Color.Yellow
                        dgvStatus.Item(j, i And &HF).Style.SelectionBackColor = Color.Yellow
                        dgvStatus.Item(j, i And &HF).Value = "?"
                    End If
                Case Is = CMD_NOP
                    dgvStatus.Item(j, i And &HF).Style.BackColor = Color.Pink
                    dgvStatus.Item(j, i And &HF).Style.SelectionBackColor = Color.Pink
                    dgvStatus.Item(j, i And &HF).Value = "X"
                Case 0 To 100
                    dgvStatus.Item(j, i And &HF).Style.BackColor = SystemColors.Window
                    dgvStatus.Item(j, i And &HF).Style.SelectionBackColor = SystemColors.Window
                    dgvStatus.Item(j, i And &HF).Value = Format(StatusMemory(i))
            End Select
        Next i

        ' Entry 16 is drawn in column 1, row 16, with only two outcomes: BROADCAST shows "-", and
        ' any other value is printed as it is.
        If StatusMemory(16) = BROADCAST Then
            dgvStatus.Item(1, 16).Style.BackColor = Color.LightGray
            dgvStatus.Item(1, 16).Style.SelectionBackColor = Color.LightGray
            dgvStatus.Item(1, 16).Value = "-"
        Else
            dgvStatus.Item(1, 16).Style.BackColor = SystemColors.Window
            dgvStatus.Item(1, 16).Style.SelectionBackColor = SystemColors.Window
            dgvStatus.Item(1, 16).Value = Format(StatusMemory(16))
        End If

        dgvStatus.ResumeLayout()

        dgvStatus.Cursor = Cursors.Default
        System.Windows.Forms.Cursor.Current = Cursors.Default
        ' Nothing between taking the lock and this line exits the method, so the lock is always
        ' released once polling has started.
        clsDriver.Locked = IntPtr.Zero

        ' The timer restarts only while tpgStatus is still selected, matching the rule in
        ' tabDALI_Click.
        If tabDALI.SelectedTab Is tpgStatus Then tmrPoll.Enabled = True
    End Sub
#End Region

#Region " Metodi Pannello "

    ''' <summary>
    ''' Enter on any command option writes that button's AccessibleDescription into the current
    ''' dgvIV cell and hides pnlCommand. It then moves one column right to the group field, where
    ''' ShowEditIVTextBox opens the text editor; other keys do nothing here.
    ''' </summary>
    Private Sub optCmd_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles optCmdUp.KeyPress, optCmdSave.KeyPress, optCmdRecall.KeyPress, optCmdOff.KeyPress, optCmdNone.KeyPress, optCmdMono.KeyPress, optCmdDown.KeyPress, optCmdP.KeyPress

        If Asc(e.KeyChar) = Keys.Enter Then 'Enter
            dgvIV.Item(EditCol, EditRow).Value = CType(sender, RadioButton).AccessibleDescription
            pnlCommand.Visible = False
            EditCol = EditCol + 1
            ShowEditIVTextBox(dgvIV, dgvIV.Left, dgvIV.Top)
        End If
    End Sub
#End Region

End Class
