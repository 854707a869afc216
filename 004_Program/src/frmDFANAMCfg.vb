' Edits a parameter table for a DFANA-M device. It loads the table from the device or from a file,
' and saves it back to either. A single byte array, Memory, is the shared image. Bytes 16 to 63
' hold two-byte slots, each a pair of register byte and data-type code taken from the LValueParam
' table. Byte 1 is derived from the filled text boxes, and byte 2 carries the chkAddress flag. Add
' and Remove buttons edit single slots, and UpdateForm turns Memory back into box texts. The Load
' handler must run SetParameter before any slot edit or display uses the table. Every device
' handler locks the driver to this form's handle and clears the lock on exit.
Imports System.IO
Imports DXPDriver

Public Class frmDFANAMCfg

    ''' <summary>
    ''' Names the LValueParam entries in pairs: each plain member indexes a register byte and its _t
    ''' partner indexes the type byte of the same pair, so LV_Ptot is 16 and LV_Ptot_t is 17.
    ''' LV_LASTVALUEPARAM comes last and sets the upper bound of LValueParam.
    ''' </summary>
    Public Enum e_VALUEPARAM As Integer
        LV_V12
        LV_V12_t
        LV_V23
        LV_V23_t
        LV_V31
        LV_V31_t
        LV_Vtm
        LV_Vtm_t
        LV_I12
        LV_I12_t
        LV_I23
        LV_I23_t
        LV_I31
        LV_I31_t
        LV_Itm
        LV_Itm_t
        LV_Ptot
        LV_Ptot_t
        LV_PtotK
        LV_PtotK_t
        LV_Qtot
        LV_Qtot_t
        LV_QtotK
        LV_QtotK_t
        LV_PF
        LV_PF_t
        LV_Frequency
        LV_Frequency_t
        LV_V1
        LV_V1_t
        LV_V2
        LV_V2_t
        LV_V3
        LV_V3_t
        LV_P1
        LV_P1_t
        LV_P1K
        LV_P1K_t
        LV_P2
        LV_P2_t
        LV_P2K
        LV_P2K_t
        LV_P3
        LV_P3_t
        LV_P3K
        LV_P3K_t
        LV_Q1
        LV_Q1_t
        LV_Q1K
        LV_Q1K_t
        LV_Q2
        LV_Q2_t
        LV_Q2K
        LV_Q2K_t
        LV_Q3
        LV_Q3_t
        LV_Q3K
        LV_Q3K_t
        LV_PF1
        LV_PF1_t
        LV_PF2
        LV_PF2_t
        LV_PF3
        LV_PF3_t
        LV_S1
        LV_S1_t
        LV_S1K
        LV_S1K_t
        LV_S2
        LV_S2_t
        LV_S2K
        LV_S2K_t
        LV_S3
        LV_S3_t
        LV_S3K
        LV_S3K_t
        LV_Stot
        LV_Stot_t
        LV_StotK
        LV_StotK_t
        LV_HourMeter
        LV_HourMeter_t
        LV_Temperature
        LV_Temperature_t
        LV_WhPluskWhH
        LV_WhPluskWhH_t
        LV_WhPluskWhL
        LV_WhPluskWhL_t
        LV_WhPlusWatt
        LV_WhPlusWatt_t
        LV_WhMinuskWhH
        LV_WhMinuskWhH_t
        LV_WhMinuskWhL
        LV_WhMinuskWhL_t
        LV_WhMinusWatt
        LV_WhMinusWatt_t
        LV_VARhPluskWhH
        LV_VARhPluskWhH_t
        LV_VARhPluskWhL
        LV_VARhPluskWhL_t
        LV_VARhPlusWatt
        LV_VARhPlusWatt_t
        LV_VARhMinuskWhH
        LV_VARhMinuskWhH_t
        LV_VARhMinuskWhL
        LV_VARhMinuskWhL_t
        LV_VARhMinusWatt
        LV_VARhMinusWatt_t
        LV_LASTVALUEPARAM
    End Enum

    ''' <summary>
    ''' Added to a table pair index in UpdateForm to choose the LMsg text for that pair; pair 14
    ''' reads LMsg(134).
    ''' </summary>
    Private Const OFFSET As Byte = 120


    Private Const DFANAMDLYEEWR As Integer = 300
    ''' <summary>
    ''' Expected device type and version passed to ReadID by btnID and btnRead; btnProgram passes
    ''' the same two numbers as literals.
    ''' </summary>
    Private Const DFANAMTYPE As Byte = 110
    Private Const DFANAMVER As Byte = 229



    ' TxBuff data type
    Private Const TYPE_WORD As Integer = 1
    Private Const TYPE_DWORD As Integer = 17
    Private Const TYPE_DWORDdiv10 As Integer = 33
    Private Const TYPE_DWORDdiv100 As Integer = 49
    Private Const TYPE_DWORDdiv1000 As Integer = 65
    Private Const TYPE_ENERGYkWhH As Integer = 97
    Private Const TYPE_ENERGYkWhL As Integer = 113
    Private Const TYPE_ENERGYW As Integer = 129
    Private Const TYPE_ENERGYK As Integer = 145
    ''' <summary>
    ''' Configuration image. It starts at 256 bytes but can be replaced by a longer array in
    ''' btnLoad. Slot k occupies bytes 16 + 2k and 17 + 2k, and &amp;HFF in both bytes marks the
    ''' slot as empty.
    ''' </summary>
    Private Memory(255) As Byte
    Private TxBuffer(32) As Byte
    Private RxBuffer(255) As Byte
    Private RxLen As Integer

    ''' <summary>
    ''' Lookup table filled by SetParameter; entries 2i and 2i + 1 are the pair for list item i in
    ''' lstDefault.
    ''' </summary>
    Private LValueParam(e_VALUEPARAM.LV_LASTVALUEPARAM) As Byte

    ''' <summary>
    ''' Base bus address taken from txtAdd. Group and text box Tags are added to it to get each
    ''' slot's address.
    ''' </summary>
    Private ModuleAddress As Byte

    ''' <summary>
    ''' Rebuilds the slot boxes from Memory(16..62), using two flags that carry state from one
    ''' iteration to the next. Each two-byte slot is therefore handled over an even index and the
    ''' odd index after it. On the even byte, a table match or an &amp;HFF only sets a flag. On the
    ''' odd byte, the box whose Tag equals (Ind - 17) / 2 is cleared or given its text. A slot whose
    ''' pair matches no table entry leaves its box unchanged.
    ''' </summary>
    Public Sub UpdateForm()
        Dim Ind As Integer
        Dim Lp As Integer
        Dim FlagAddressNA As Boolean = False
        Dim FlagDefault As Boolean = False

        For Ind = 16 To 62

            ' Memory Not Available
            If Memory(Ind) = &HFF Then
                ' Second &HFF of a slot, so the slot is empty and its box is cleared.
                If FlagAddressNA Then
                    For Each pCtl As Object In Me.Controls
                        If TypeOf pCtl Is GroupBox Then
                            For Each pCtlText As Object In CType(pCtl, GroupBox).Controls
                                ' Odd index 17 maps to Tag 0, 19 to Tag 1, and so on. The casts
                                ' expect every control in a group box to be a TextBox.
                                If CInt(CType(pCtlText, TextBox).Tag) = (Ind - 16 - 1) / 2 Then
                                    CType(pCtlText, TextBox).Text = ""
                                End If
                            Next
                        End If
                    Next
                    FlagAddressNA = False
                Else
                    FlagAddressNA = True
                End If
            Else
                ' Worked case: Memory(16)=0 and Memory(17)=49 match at Lp=28 on index 16. On index
                ' 17 the box with Tag 0 then gets LMsg(28 / 2 + OFFSET), which is LMsg(134).
                If FlagDefault Then
                    For Each pCtl As Object In Me.Controls
                        If TypeOf pCtl Is GroupBox Then
                            For Each pCtlText As Object In CType(pCtl, GroupBox).Controls
                                If CInt(CType(pCtlText, TextBox).Tag) = (Ind - 16 - 1) / 2 Then
                                    CType(pCtlText, TextBox).Text = LMsg(Lp / 2 + OFFSET)
                                End If
                            Next
                        End If
                    Next
                    FlagDefault = False
                Else
                    ' Lp steps by one, so the first adjacent table pair that matches wins. Lp
                    ' keeps that position for the next iteration, which reads it to pick the text.
                    ' Ind + 1 stays inside Memory because the outer loop ends at 62.
                    For Lp = 0 To 106
                        If Memory(Ind) = LValueParam(Lp) And Memory(Ind + 1) = LValueParam(Lp + 1) Then
                            FlagDefault = True
                            Exit For
                        End If
                    Next
                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' Derives Memory(1) from the filled boxes. It starts at 1. Each group with a filled box then
    ''' overwrites it with Tag + 1 of the first filled box in that group's control order, so the
    ''' last such group among grpAddress0..4 decides. With every box empty it stays 1; if the
    ''' deciding box has Tag 9, it becomes 10.
    ''' </summary>
    Public Sub RefreshNumAddress()

        Memory(1) = 1
        For Each ctlAdd As TextBox In grpAddress0.Controls
            If ctlAdd.Text <> "" Then
                Memory(1) = CByte(ctlAdd.Tag) + 1
                Exit For
            End If
        Next
        For Each ctlAdd As TextBox In grpAddress1.Controls
            If ctlAdd.Text <> "" Then
                Memory(1) = CByte(ctlAdd.Tag) + 1
                Exit For
            End If
        Next
        For Each ctlAdd As TextBox In grpAddress2.Controls
            If ctlAdd.Text <> "" Then
                Memory(1) = CByte(ctlAdd.Tag) + 1
                Exit For
            End If
        Next
        For Each ctlAdd As TextBox In grpAddress3.Controls
            If ctlAdd.Text <> "" Then
                Memory(1) = CByte(ctlAdd.Tag) + 1
                Exit For
            End If
        Next
        For Each ctlAdd As TextBox In grpAddress4.Controls
            If ctlAdd.Text <> "" Then
                Memory(1) = CByte(ctlAdd.Tag) + 1
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds the (register byte, data-type code) table in the same order as the list items added
    ''' by the Load handler. A register can appear in several pairs with different codes; register
    ''' 20, for example, is paired with both TYPE_DWORD and TYPE_DWORDdiv1000.
    ''' </summary>
    Public Sub SetParameter()

        ' Set RMS parameter to EEPROM
        LValueParam(0) = 6
        LValueParam(1) = TYPE_DWORDdiv100
        LValueParam(2) = 8
        LValueParam(3) = TYPE_DWORDdiv100
        LValueParam(4) = 10
        LValueParam(5) = TYPE_DWORDdiv100
        LValueParam(6) = 32
        LValueParam(7) = TYPE_DWORDdiv100
        LValueParam(8) = 12
        LValueParam(9) = TYPE_DWORDdiv10
        LValueParam(10) = 14
        LValueParam(11) = TYPE_DWORDdiv10
        LValueParam(12) = 16
        LValueParam(13) = TYPE_DWORDdiv10
        LValueParam(14) = 36
        LValueParam(15) = TYPE_DWORDdiv10
        LValueParam(16) = 20
        LValueParam(17) = TYPE_DWORD
        LValueParam(18) = 20
        LValueParam(19) = TYPE_DWORDdiv1000
        LValueParam(20) = 22
        LValueParam(21) = TYPE_DWORD
        LValueParam(22) = 22
        LValueParam(23) = TYPE_DWORDdiv1000
        LValueParam(24) = 24
        LValueParam(25) = TYPE_DWORD
        LValueParam(26) = 18
        LValueParam(27) = TYPE_DWORDdiv100
        LValueParam(28) = 0
        LValueParam(29) = TYPE_DWORDdiv100
        LValueParam(30) = 2
        LValueParam(31) = TYPE_DWORDdiv100
        LValueParam(32) = 4
        LValueParam(33) = TYPE_DWORDdiv100
        LValueParam(34) = 68
        LValueParam(35) = TYPE_DWORD
        LValueParam(36) = 68
        LValueParam(37) = TYPE_DWORDdiv1000
        LValueParam(38) = 70
        LValueParam(39) = TYPE_DWORD
        LValueParam(40) = 70
        LValueParam(41) = TYPE_DWORDdiv1000
        LValueParam(42) = 72
        LValueParam(43) = TYPE_DWORD
        LValueParam(44) = 72
        LValueParam(45) = TYPE_DWORDdiv1000
        LValueParam(46) = 74
        LValueParam(47) = TYPE_DWORD
        LValueParam(48) = 74
        LValueParam(49) = TYPE_DWORDdiv1000
        LValueParam(50) = 76
        LValueParam(51) = TYPE_DWORD
        LValueParam(52) = 76
        LValueParam(53) = TYPE_DWORDdiv1000
        LValueParam(54) = 78
        LValueParam(55) = TYPE_DWORD
        LValueParam(56) = 78
        LValueParam(57) = TYPE_DWORDdiv1000
        LValueParam(58) = 86
        LValueParam(59) = TYPE_DWORD
        LValueParam(60) = 88
        LValueParam(61) = TYPE_DWORD
        LValueParam(62) = 90
        LValueParam(63) = TYPE_DWORD
        LValueParam(64) = 80
        LValueParam(65) = TYPE_DWORD
        LValueParam(66) = 80
        LValueParam(67) = TYPE_DWORDdiv1000
        LValueParam(68) = 82
        LValueParam(69) = TYPE_DWORD
        LValueParam(70) = 82
        LValueParam(71) = TYPE_DWORDdiv1000
        LValueParam(72) = 84
        LValueParam(73) = TYPE_DWORD
        LValueParam(74) = 84
        LValueParam(75) = TYPE_DWORDdiv1000
        LValueParam(76) = 66
        LValueParam(77) = TYPE_DWORD
        LValueParam(78) = 66
        LValueParam(79) = TYPE_DWORDdiv1000
        LValueParam(80) = 130
        LValueParam(81) = TYPE_DWORDdiv10
        LValueParam(82) = 134
        LValueParam(83) = TYPE_DWORDdiv10

        ' File type Energy kWh High
        LValueParam(84) = 26
        ' Each energy register appears three times, once per energy type code, so one register
        ' yields three list entries.
        LValueParam(85) = TYPE_ENERGYkWhH
        LValueParam(86) = 26
        LValueParam(87) = TYPE_ENERGYkWhL
        LValueParam(88) = 26
        LValueParam(89) = TYPE_ENERGYW


        ' File type Energy kWh High
        LValueParam(90) = 62
        LValueParam(91) = TYPE_ENERGYkWhH
        LValueParam(92) = 62
        LValueParam(93) = TYPE_ENERGYkWhL
        LValueParam(94) = 62
        LValueParam(95) = TYPE_ENERGYW

        ' File type Energy kWh High
        LValueParam(96) = 28
        LValueParam(97) = TYPE_ENERGYkWhH
        LValueParam(98) = 28
        LValueParam(99) = TYPE_ENERGYkWhL
        LValueParam(100) = 28
        LValueParam(101) = TYPE_ENERGYW

        ' File type Energy kWh High
        LValueParam(102) = 64
        LValueParam(103) = TYPE_ENERGYkWhH
        LValueParam(104) = 64
        LValueParam(105) = TYPE_ENERGYkWhL
        LValueParam(106) = 64
        LValueParam(107) = TYPE_ENERGYW
    End Sub



    ''' <summary>
    ''' Shared by all twenty Add buttons. Writes the selected list item's pair into the slot named
    ''' by the button's Tag and shows the item text. Example: Tag 3 with list index 5 sets
    ''' Memory(22) to LValueParam(10), which is 14, and Memory(23) to LValueParam(11), which is 33.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd16.Click, btnAdd15.Click, btnAdd14.Click, btnAdd13.Click, btnAdd12.Click, btnAdd11.Click, btnAdd10.Click, btnAdd9.Click, btnAdd8.Click, btnAdd7.Click, btnAdd6.Click, btnAdd5.Click, btnAdd4.Click, btnAdd3.Click, btnAdd2.Click, btnAdd1.Click, btnAdd19.Click, btnAdd18.Click, btnAdd17.Click, btnAdd0.Click

        If lstDefault.SelectedIndex = -1 Then Exit Sub
        lblStatus.Text = ""
        For Each pCtl As Object In Me.Controls
            If TypeOf pCtl Is GroupBox Then
                For Each pCtlText As Object In CType(pCtl, GroupBox).Controls
                    ' A box matches only when its Tag is the same object as the button's Tag.
                    ' Memory is written only inside that match, so a button with no matching box
                    ' changes nothing.
                    If CType(pCtlText, TextBox).Tag Is CType(sender, Button).Tag Then
                        CType(pCtlText, TextBox).Text = lstDefault.SelectedItem
                        Memory(16 + 2 * CInt(CType(sender, Button).Tag)) = LValueParam(2 * lstDefault.SelectedIndex)
                        Memory(16 + 2 * CInt(CType(sender, Button).Tag) + 1) = LValueParam(2 * lstDefault.SelectedIndex + 1)
                    End If
                Next
            End If
        Next
        ' Recomputed after every slot change so that Memory(1) follows the boxes.
        RefreshNumAddress()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Clears every slot box and sets bytes 0 to &amp;HFF of Memory to &amp;HFF. RefreshNumAddress
    ''' runs before the fill, so Memory(1) stays &amp;HFF until the next refresh. An array
    ''' lengthened by btnLoad keeps its bytes past 255.
    ''' </summary>
    Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefault.Click
        Dim Ind As Integer

        ' Reset Text box
        lblStatus.Text = ""
        For Each pCtl As Object In Me.Controls
            If TypeOf pCtl Is GroupBox Then
                For Each pCtlText As TextBox In CType(pCtl, GroupBox).Controls
                    pCtlText.Text = ""
                Next
            End If
        Next

        RefreshNumAddress()

        ' Initialize Memory
        For Ind = 0 To &HFF
            Memory(Ind) = &HFF
        Next

    End Sub

    ''' <summary>
    ''' Loads a fixed nine-slot preset. Boxes and Memory are cleared first, then txtMemorize0..8 get
    ''' their texts and the slots named by the Tags of btnAdd0..8 get their pairs. Each LValueParam
    ''' index used is twice a list index; btnAdd0, for example, gets pair 14, which is register 0
    ''' with TYPE_DWORDdiv100.
    ''' </summary>
    Private Sub btnDFCC2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDFCC2.Click
        Dim Ind As Integer

        ' Reset Text box
        lblStatus.Text = ""
        For Each pCtl As Object In Me.Controls
            If TypeOf pCtl Is GroupBox Then
                For Each pCtlText As TextBox In CType(pCtl, GroupBox).Controls
                    pCtlText.Text = ""
                Next
            End If
        Next

        ' Initialize Memory
        For Ind = 0 To &HFF
            Memory(Ind) = &HFF
        Next

        ' Set text and address to DFCC2

        txtMemorize0.Text = LMsg(LMsgNum.LMSG_HZ)
        txtMemorize1.Text = LMsg(LMsgNum.LMSG_VD)
        txtMemorize2.Text = LMsg(LMsgNum.LMSG_PC)
        txtMemorize3.Text = LMsg(LMsgNum.LMSG_W)
        txtMemorize4.Text = LMsg(LMsgNum.LMSG_KW)
        txtMemorize5.Text = LMsg(LMsgNum.LMSG_PHSH)
        txtMemorize6.Text = LMsg(LMsgNum.LMSG_VR)
        txtMemorize7.Text = LMsg(LMsgNum.LMSG_VS)
        txtMemorize8.Text = LMsg(LMsgNum.LMSG_VT)


        Memory(16 + 2 * CInt(btnAdd0.Tag)) = LValueParam(28)
        Memory(16 + 2 * CInt(btnAdd0.Tag) + 1) = LValueParam(29)

        Memory(16 + 2 * CInt(btnAdd1.Tag)) = LValueParam(8)
        Memory(16 + 2 * CInt(btnAdd1.Tag) + 1) = LValueParam(9)

        Memory(16 + 2 * CInt(btnAdd2.Tag)) = LValueParam(34)
        Memory(16 + 2 * CInt(btnAdd2.Tag) + 1) = LValueParam(35)

        Memory(16 + 2 * CInt(btnAdd3.Tag)) = LValueParam(64)
        Memory(16 + 2 * CInt(btnAdd3.Tag) + 1) = LValueParam(65)

        Memory(16 + 2 * CInt(btnAdd4.Tag)) = LValueParam(46)
        Memory(16 + 2 * CInt(btnAdd4.Tag) + 1) = LValueParam(47)

        Memory(16 + 2 * CInt(btnAdd5.Tag)) = LValueParam(58)
        Memory(16 + 2 * CInt(btnAdd5.Tag) + 1) = LValueParam(59)

        Memory(16 + 2 * CInt(btnAdd6.Tag)) = LValueParam(88)
        Memory(16 + 2 * CInt(btnAdd6.Tag) + 1) = LValueParam(89)

        Memory(16 + 2 * CInt(btnAdd7.Tag)) = LValueParam(86)
        Memory(16 + 2 * CInt(btnAdd7.Tag) + 1) = LValueParam(87)

        Memory(16 + 2 * CInt(btnAdd8.Tag)) = LValueParam(84)
        Memory(16 + 2 * CInt(btnAdd8.Tag) + 1) = LValueParam(85)

        ' Runs after the texts are set, so Memory(1) reflects the preset boxes rather than the
        ' &HFF fill.
        RefreshNumAddress()
    End Sub

    ''' <summary>
    ''' Asks the device at the address in txtAdd for its identity and shows its version. If the port
    ''' is closed, ShowDriver is offered, and the handler returns if the port is still closed.
    ''' Pending receive is then awaited before the driver is locked to this form.
    ''' </summary>
    Private Sub btnID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnID.Click
        Dim NoLock As IntPtr

        If clsDriver.PortOpen = False Then
            clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then Return
        End If

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle

        MaxRetry = clsDriver.SetRetry()

        If ReadID(CByte(Val(txtAdd.Text)), DFANAMTYPE, DFANAMVER, lblStatus) = True Then
            ' RxData(3) is split into nibbles, the high one shown in decimal and the low one in
            ' hex, so &H1A displays as 1.A.
            lblStatus.Text = "DFANA-M - " & LMsg(LMsgNum.LMSG_VER) & ": " & Format(clsDriver.RxData(3) \ 16, "") & "." & Hex(clsDriver.RxData(3) Mod 16)
        End If
        ' NoLock is never assigned, so Locked is set to IntPtr.Zero.
        clsDriver.Locked = NoLock

    End Sub

    ''' <summary>
    ''' Replaces Memory with the bytes of a chosen file, then refreshes the boxes. UpdateForm reads
    ''' only bytes 16 to 63, and chkAddress is not set from the loaded byte 2; only btnRead sets it.
    ''' </summary>
    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        dlgOpen.Filter = LMsg(LMsgNum.LMSG_ANM_FF)
        dlgOpen.FilterIndex = 1
        dlgOpen.FileName = ""
        If dlgOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If dlgOpen.FileName = "" Then Exit Sub
            Dim fs As FileStream
            Dim sr As BinaryReader

            ' When the file is found and opened successfully, read it
            fs = New FileStream(dlgOpen.FileName, FileMode.Open, FileAccess.Read)
            sr = New BinaryReader(fs)
            ' The file length sets the new array size, but never below 256 bytes; bytes the file
            ' does not hold are set to &HFF.
            Dim Loaded As Byte() = sr.ReadBytes(fs.Length)
            Memory = New Byte(Math.Max(Loaded.Length, 256) - 1) {}
            For Ind As Integer = 0 To Memory.Length - 1
                Memory(Ind) = &HFF
            Next
            Array.Copy(Loaded, Memory, Loaded.Length)

            ' Close the file and update the display
            sr.Close()

            UpdateForm()
            lblStatus.Text = dlgOpen.FileName
            ' Runs after UpdateForm, so Memory(1) is recomputed from the boxes instead of kept
            ' from the file.
            RefreshNumAddress()
        End If

    End Sub

    ''' <summary>
    ''' Writes the whole Memory array, which is 256 bytes or the larger size left by btnLoad. A
    ''' write error is shown in lblStatus instead of being raised.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        dlgSave.Filter = LMsg(LMsgNum.LMSG_ANM_FF)
        dlgSave.FilterIndex = 1
        dlgSave.DefaultExt = ".ANM"
        If dlgSave.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        If dlgSave.FileName = "" Then Exit Sub

        Try
            File.WriteAllBytes(dlgSave.FileName, Memory)
        Catch ex As Exception
            lblStatus.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Shared by all twenty Remove buttons. Empties the box whose Tag is the same object as the
    ''' button's Tag and sets its slot bytes to &amp;HFF, which UpdateForm treats as empty.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove16.Click, btnRemove15.Click, btnRemove14.Click, btnRemove13.Click, btnRemove12.Click, btnRemove11.Click, btnRemove10.Click, btnRemove9.Click, btnRemove8.Click, btnRemove7.Click, btnRemove6.Click, btnRemove5.Click, btnRemove4.Click, btnRemove3.Click, btnRemove2.Click, btnRemove1.Click, btnRemove19.Click, btnRemove18.Click, btnRemove17.Click, btnRemove0.Click
        lblStatus.Text = ""
        For Each pCtl As Object In Me.Controls
            If TypeOf pCtl Is GroupBox Then
                For Each pCtlText As Object In CType(pCtl, GroupBox).Controls
                    If CType(pCtlText, TextBox).Tag Is CType(sender, Button).Tag Then
                        CType(pCtlText, TextBox).Text = ""
                        Memory(16 + 2 * CInt(CType(sender, Button).Tag)) = &HFF
                        Memory(16 + 2 * CInt(CType(sender, Button).Tag) + 1) = &HFF
                    End If
                Next
            End If
        Next
        RefreshNumAddress()
    End Sub

    ''' <summary>
    ''' A user close only hides the form, so Memory and the boxes are kept for the next Show; other
    ''' close reasons go ahead.
    ''' </summary>
    Private Sub frmDFANACfg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = System.Windows.Forms.CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Fills lstDefault in LMsgNum order from LMSG_V12 to LMSG_VARhMinusWatt, so list index i must
    ''' line up with pair i of SetParameter. Group captions assume module address 1, so a group with
    ''' Tag 4 reads 5 - 8.
    ''' </summary>
    Private Sub frmDFANACfg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim Msg As LMsgNum

        lstDefault.Items.Clear()
        ' Show the first word of parameters in setting
        For Msg = LMsgNum.LMSG_V12 To LMsgNum.LMSG_VARhMinusWatt
            lstDefault.Items.Add(Format(LMsg(Msg), ""))
        Next

        ' Initialize the text address and default value
        For Each pCtl As Object In Me.Controls
            If TypeOf pCtl Is GroupBox Then
                For Each pCtlText As TextBox In CType(pCtl, GroupBox).Controls
                    pCtlText.Text = ""
                Next
            End If
        Next

        ModuleAddress = 1
        Memory(1) = 1
        For Each pCtl As Object In Me.Controls
            If TypeOf pCtl Is GroupBox Then
                CType(pCtl, GroupBox).Text = LMsg(LMsgNum.LMSG_MODULE) & Format(CStr(ModuleAddress + CInt(CType(pCtl, GroupBox).Tag)) & " - " & Format((3 + ModuleAddress + CInt(CType(pCtl, GroupBox).Tag)), ""), "")
            End If
        Next

        SetParameter()

        ' This fill runs after Memory(1) was set to 1 above and overwrites it with &HFF.
        For i = 0 To 255
            Memory(i) = &HFF
        Next

    End Sub

    Private Sub txtAdd_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.Enter
        ' Selecting all on focus and on click lets a typed address replace the old one.
        txtAdd.SelectAll()
    End Sub

    Private Sub txtAdd_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdd.KeyPress
        ' Keys accepted by InputDigit pass through. Enter moves focus to btnRead, and every other
        ' key is swallowed.
        If InputDigit(Asc(e.KeyChar)) = True Then Return
        If Asc(e.KeyChar) = Keys.Enter Then btnRead.Focus()
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Clamps the address to 1..255; empty text reads as 0 and becomes 1, and 300 becomes 255. The
    ''' result is stored in ModuleAddress. Each group is then relabelled, and each slot is enabled
    ''' or disabled by whether ModuleAddress plus its Tag stays within 255.
    ''' </summary>
    Private Sub txtAdd_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.LostFocus
        Dim nStartAddress As Integer
        Dim nEndAddress As Integer

        If Val(txtAdd.Text) < 1 Then
            txtAdd.Text = "1"
        End If

        If Val(txtAdd.Text) > 255 Then
            txtAdd.Text = "255"
        End If

        ModuleAddress = Val(txtAdd.Text)

        For Each pCtl As Object In Me.Controls
            If TypeOf pCtl Is GroupBox Then
                nStartAddress = ModuleAddress + CInt(CType(pCtl, GroupBox).Tag)
                If nStartAddress > 255 Then
                    CType(pCtl, GroupBox).Text = LMsg(LMsgNum.LMSG_ANM_OVER)
                Else
                    ' The end address is capped at 255, so ModuleAddress 250 with group Tag 4
                    ' gives 254 - 255. Start equals end only when start is 255.
                    nEndAddress = (3 + ModuleAddress + CInt(CType(pCtl, GroupBox).Tag))
                    If nEndAddress > 255 Then nEndAddress = 255
                    If nStartAddress = nEndAddress Then
                        CType(pCtl, GroupBox).Text = LMsg(LMsgNum.LMSG_SETADDR) & "255"
                    Else
                        CType(pCtl, GroupBox).Text = LMsg(LMsgNum.LMSG_MODULE) & Format(nStartAddress, "") & " - " & Format(nEndAddress, "")
                    End If
                End If
                For Each pCtlText As Object In CType(pCtl, GroupBox).Controls
                    If TypeOf pCtlText Is TextBox Then
                        ' A slot past address 255 is disabled together with the form-level buttons
                        ' that share its Tag object. Its box and Memory bytes are emptied, so
                        ' btnProgram sends &HFF for it.
                        If ModuleAddress + CInt(CType(pCtlText, TextBox).Tag) > 255 Then
                            CType(pCtlText, TextBox).Enabled = False
                            For Each pCtlButton As Object In Me.Controls
                                If TypeOf pCtlButton Is Button Then
                                    If CType(pCtlText, TextBox).Tag Is CType(pCtlButton, Button).Tag Then
                                        CType(pCtlButton, Button).Enabled = False
                                    End If
                                End If
                            Next

                            CType(pCtlText, TextBox).Text = ""
                            Memory(16 + 2 * CInt(CType(pCtlText, TextBox).Tag)) = &HFF
                            Memory(16 + 2 * CInt(CType(pCtlText, TextBox).Tag) + 1) = &HFF
                        Else
                            CType(pCtlText, TextBox).Enabled = True
                            For Each pCtlButton As Object In Me.Controls
                                If TypeOf pCtlButton Is Button Then
                                    If CType(pCtlText, TextBox).Tag Is CType(pCtlButton, Button).Tag Then
                                        CType(pCtlButton, Button).Enabled = True
                                    End If
                                End If
                            Next
                        End If
                    End If
                Next
            End If
        Next

    End Sub

    Private Sub txtAdd_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAdd.MouseDown
        txtAdd.SelectAll()
    End Sub


    ''' <summary>
    ''' Writes the configuration to the device EEPROM in a fixed order after ReadID confirms the
    ''' device: byte 1 as 0, byte 2 from chkAddress, slot bytes 16 to 63, byte 1 again with
    ''' Memory(1), then a reset. Any failed step jumps to exitout. The device's byte 1 therefore
    ''' keeps 0 unless every slot write succeeded.
    ''' </summary>
    Private Sub btnProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgram.Click
        Dim Ind As Integer
        Dim Address As Byte
        Dim NoLock As IntPtr

        If clsDriver.PortOpen = False Then
            clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then Return
        End If

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle

        MaxRetry = clsDriver.SetRetry()

        ' Val reads empty or non-numeric text as 0; txtAdd_LostFocus clamps the box to 1..255.
        Address = CByte(Val(txtAdd.Text))

        ' Download
        If ReadID(Address, 110, 229, lblStatus) = False Then
            GoTo exitout
        End If

        ' Memory(1) is recomputed from the boxes just before step 3 sends it.
        RefreshNumAddress()

        ' Step 1 : Resolution
        ' Write Memory(2)
        If ProgramDFINEEPROM(Address, 1, 0, lblStatus) = False Then GoTo exitout
        If chkAddress.Checked = True Then
            ' Byte 2 is written from the check box, not from Memory(2).
            If ProgramDFINEEPROM(Address, 2, 1, lblStatus) = False Then GoTo exitout
        Else
            If ProgramDFINEEPROM(Address, 2, 0, lblStatus) = False Then GoTo exitout
        End If


        ' Step 2 : Config Value parameter
        For Ind = 16 To 63
            If ProgramDFINEEPROM(Address, Ind, Memory(Ind), lblStatus) = False Then GoTo exitout
        Next

        ' Step 3 : Number of Address
        If ProgramDFINEEPROM(Address, 1, Memory(1), lblStatus) = False Then GoTo exitout

        ' Reset DFANA-M
        If ResetDFIN(Address, lblStatus) = False Then GoTo exitout

        lblStatus.Text = LMsg(LMsgNum.LMSG_DONE)

exitout:
        clsDriver.Locked = NoLock

    End Sub

    ''' <summary>
    ''' Reads byte 2 and bytes 16 to 63 from the device into Memory, sets chkAddress from bit 0 of
    ''' byte 2, then calls UpdateForm. A read failure stops partway, leaving Memory partly updated
    ''' and the boxes untouched. Byte 1 is not read; RefreshNumAddress derives it later.
    ''' </summary>
    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        Dim Address As Byte
        Dim Ind As Integer
        Dim NoLock As IntPtr

        If clsDriver.PortOpen = False Then
            clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then Return
        End If

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle

        MaxRetry = clsDriver.SetRetry()

        Address = CByte(Val(txtAdd.Text))

        ' Download
        If ReadID(Address, DFANAMTYPE, DFANAMVER, lblStatus) = False Then
            GoTo exitout
        End If

        If ReadDFINEEPROM(Address, 2, lblStatus) = False Then GoTo exitout
        Memory(2) = clsDriver.RxData(3)
        If Memory(2) And &H1 Then
            chkAddress.Checked = True
        Else
            chkAddress.Checked = False
        End If

        For Ind = 16 To 63
            If ReadDFINEEPROM(Address, Ind, lblStatus) = False Then GoTo exitout
            Memory(Ind) = clsDriver.RxData(3)
        Next

        UpdateForm()

        lblStatus.Text = ""

exitout:
        clsDriver.Locked = NoLock

    End Sub

    ''' <summary>
    ''' Press-and-hold action. Mouse-down sends SetDFOUT(18, Address, 1, 1), and the mouse-up
    ''' handler sends the same call with 0. ReadID expects type 111 and accepts version 229 or, on a
    ''' second try, 245. The wait cursor set here is restored only by the mouse-up handler.
    ''' </summary>
    Private Sub btnResEn_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnResEn.MouseDown
        Dim Address As Byte
        Dim NoLock As IntPtr

        If clsDriver.PortOpen = False Then
            clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then Return
        End If

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle

        MaxRetry = clsDriver.SetRetry()

        Address = CByte(Val(txtAdd.Text))

        ' Download
        If ReadID(Address, 111, 229, lblStatus) = False Then
            If ReadID(Address, 111, 245, lblStatus) = False Then
                GoTo exitout
            End If
        End If

        Cursor.Current = Cursors.WaitCursor
        SetDFOUT(18, Address, 1, 1)
exitout:
        clsDriver.Locked = NoLock
    End Sub

    ''' <summary>
    ''' The WaitFor(900) pause runs before the release is sent. The cursor is reset after exitout,
    ''' so a failed ReadID still restores it; an early Return on a closed port does not.
    ''' </summary>
    Private Sub btnResEn_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnResEn.MouseUp
        Dim Address As Byte
        Dim NoLock As IntPtr

        If clsDriver.PortOpen = False Then
            clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then Return
        End If

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle

        MaxRetry = clsDriver.SetRetry()
        WaitFor(900)

        Address = CByte(Val(txtAdd.Text))

        ' Download
        If ReadID(Address, 111, 229, lblStatus) = False Then
            If ReadID(Address, 111, 245, lblStatus) = False Then
                GoTo exitout
            End If
        End If

        SetDFOUT(18, Address, 1, 0)

exitout:
        clsDriver.Locked = NoLock
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Same press sequence as btnResEn, but the third and fourth arguments are both 2.
    ''' </summary>
    Private Sub btnResH_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnResH.MouseDown
        Dim Address As Byte
        Dim NoLock As IntPtr

        If clsDriver.PortOpen = False Then
            clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then Return
        End If

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle

        MaxRetry = clsDriver.SetRetry()

        Address = CByte(Val(txtAdd.Text))

        ' Download
        If ReadID(Address, 111, 229, lblStatus) = False Then
            If ReadID(Address, 111, 245, lblStatus) = False Then
                GoTo exitout
            End If
        End If

        Cursor.Current = Cursors.WaitCursor
        SetDFOUT(18, Address, 2, 2)

exitout:
        clsDriver.Locked = NoLock
    End Sub

    ''' <summary>
    ''' Release counterpart of btnResH_MouseDown, sending 0 as the fourth argument after the same
    ''' WaitFor pause.
    ''' </summary>
    Private Sub btnResH_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnResH.MouseUp
        Dim Address As Byte
        Dim NoLock As IntPtr

        If clsDriver.PortOpen = False Then
            clsDriver.ShowDriver()
            If clsDriver.PortOpen = False Then Return
        End If

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle

        MaxRetry = clsDriver.SetRetry()
        WaitFor(900)

        Address = CByte(Val(txtAdd.Text))

        ' Download
        If ReadID(Address, 111, 229, lblStatus) = False Then
            If ReadID(Address, 111, 245, lblStatus) = False Then
                GoTo exitout
            End If
        End If

        SetDFOUT(18, Address, 2, 0)

exitout:
        clsDriver.Locked = NoLock
        Cursor.Current = Cursors.Default

    End Sub

End Class
