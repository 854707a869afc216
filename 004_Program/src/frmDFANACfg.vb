' Edits, stores and transfers a 256-byte configuration image for a DFANA module, held in Memory.
' From byte 16 on, each slot takes two bytes. The Add and Remove buttons write these pairs from
' the LValueParam table, and UpdateForm turns them back into text. Memory(1) comes from which text
' boxes are filled, and byte 2 comes from the address check box. The image goes to and from the
' module through clsDriver and the ReadID, ProgramDFINEEPROM and ReadDFINEEPROM helpers, and to
' and from disk as raw bytes. SetParameter must fill the table before any slot is written or
' decoded, and Load makes sure of that.
#Region " Imports "

Imports System
Imports System.Windows.Forms
Imports System.IO
Imports VB = Microsoft.VisualBasic

Imports DXPDriver

#End Region

''' <summary>
''' Memory and the pair table are instance state, so they live on while the form is hidden and not
''' closed.
''' </summary>
Public Class frmDFANACfg

#Region " Const and Vars "

    ''' <summary>
    ''' Index into LMsg of the text for table pair 0; UpdateForm shows the pair at byte offset P as
    ''' LMsg(P / 2 + OFFSET).
    ''' </summary>
    Private Const OFFSET As Byte = 120
    Private Const DFANADLYEEWR As Integer = 300
    ''' <summary>
    ''' Image of the module's configuration bytes, where 0xFF marks an unused byte. Slot n takes
    ''' Memory(16 + 2 * n) and the byte after it.
    ''' </summary>
    Private Memory(255) As Byte
    Private TxBuffer(32) As Byte
    Private RxBuffer(255) As Byte
    Private RxLen As Integer
    ''' <summary>
    ''' Two-byte codes, with pair k at offsets 2k and 2k + 1. SetParameter sets 56 pairs and leaves
    ''' the last byte at 0.
    ''' </summary>
    Private LValueParam(112) As Byte
    ''' <summary>
    ''' Base module number from txtAdd, used here only to caption the group boxes.
    ''' </summary>
    Private ModuleAddress As Byte

#End Region

#Region " Enumerates "

    ''' <summary>
    ''' Each value has a partner member ending in _t. LV_LASTVALUEPARAM evaluates to 112, and
    ''' UpdateForm uses it as its search bound, so P + 1 never goes past LValueParam's last index.
    ''' </summary>
    Public Enum e_VALUEPARAM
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
        LV_WhPlusH
        LV_WhPlusH_t
        LV_WhPlus
        LV_WhPlus_t
        LV_WhPlusInt
        LV_WhPlusInt_t
        LV_WhMinusH
        LV_WhMinusH_t
        LV_WhMinus
        LV_WhMinus_t
        LV_WhMinusInt
        LV_WhMinusInt_t


        LV_VARhPlusH
        LV_VARhPlusH_t
        LV_VARhPlus
        LV_VARhPlus_t
        LV_VARhPlusInt
        LV_VARhPlusInt_t

        LV_VARhMinusH
        LV_VARhMinusH_t
        LV_VARhMinus
        LV_VARhMinus_t
        LV_VARhMinusInt
        LV_VARhMinusInt_t

        LV_PmPlusLast
        LV_PmPlusLast_t
        LV_QmPlusLast
        LV_QmPlusLast_t

        LV_LASTVALUEPARAM
    End Enum

#End Region

#Region " Form Management "

    ''' <summary>
    ''' Rebuilds the slot text boxes from Memory bytes 0x10 to 0x38 using two flags: b means the
    ''' previous byte was 0xFF, and X means the previous byte began a pair found in LValueParam. A
    ''' second 0xFF in a row empties the slot, and the byte after a match writes that pair's text.
    ''' Example: Memory(16)=&amp;H74 and Memory(17)=80 match at P=18, so at i=17 the box tagged 0
    ''' gets LMsg(18 / 2 + 120), which is LMsg(129). A pair with no match leaves its box as it was.
    ''' </summary>
    Public Sub UpdateForm()

        Dim b As Boolean
        Dim P As Integer
        Dim X As Boolean

        b = False

        For i As Integer = &H10 To &H38
            If Memory(i) = &HFF Then
                If b Then
                    ' Every control inside a GroupBox is cast to TextBox, so those groups may hold
                    ' only text boxes.
                    For Each gb As Object In Me.Controls
                        If TypeOf (gb) Is GroupBox Then
                            For Each t As Object In CType(gb, GroupBox).Controls
                                ' The slot for byte i is (i - 17) / 2, so the second byte of slot
                                ' n, at 16 + 2n + 1, gives n.
                                If CInt(CType(t, TextBox).Tag) = (i - &H10 - 1) / 2 Then CType(t, TextBox).Text = ""
                            Next
                        End If
                    Next
                    b = False
                Else
                    b = True
                End If
            ElseIf X Then
                For Each gb As Object In Me.Controls
                    If TypeOf (gb) Is GroupBox Then
                        For Each t As Object In CType(gb, GroupBox).Controls
                            If CInt(CType(t, TextBox).Tag) = (i - &H10 - 1) / 2 Then CType(t, TextBox).Text = LMsg(P / 2 + OFFSET)
                        Next
                    End If
                Next
                X = False
            Else
                P = 0
                ' Tries each start offset P from 0 up to 111 and stops at the first one where both
                ' bytes equal Memory(i) and Memory(i + 1).
                Do
                    If (Memory(i) = LValueParam(P)) And (Memory(i + 1) = LValueParam(P + 1)) Then
                        X = True
                        Exit Do
                    End If
                    P = P + 1
                Loop While P <= e_VALUEPARAM.LV_LASTVALUEPARAM - 1
            End If
        Next

    End Sub

    ''' <summary>
    ''' Derives Memory(1) from the filled text boxes. It starts at 1, and each address group with a
    ''' filled box overwrites it with that box's Tag + 1, so the last such group wins. Example: if
    ''' the first filled box in grpAddress4 has Tag 17, Memory(1) becomes 18. With every box empty
    ''' it stays 1. btnProgram writes this byte to module address 1.
    ''' </summary>
    Public Sub RefreshNumAddress()
        Memory(1) = 1
        For Each Num As TextBox In Me.grpAddress0.Controls
            If Num.Text <> "" Then
                Memory(1) = CByte(Num.Tag) + 1
                Exit For
            End If
        Next
        For Each Num As TextBox In Me.grpAddress1.Controls
            If Num.Text <> "" Then
                Memory(1) = CByte(Num.Tag) + 1
                Exit For
            End If
        Next
        For Each Num As TextBox In Me.grpAddress2.Controls
            If Num.Text <> "" Then
                Memory(1) = CByte(Num.Tag) + 1
                Exit For
            End If
        Next
        For Each Num As TextBox In Me.grpAddress3.Controls
            If Num.Text <> "" Then
                Memory(1) = CByte(Num.Tag) + 1
                Exit For
            End If
        Next
        For Each Num As TextBox In Me.grpAddress4.Controls
            If Num.Text <> "" Then
                Memory(1) = CByte(Num.Tag) + 1
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills the table that maps lstDefault item k to the two bytes stored in a slot, with pair k
    ''' at LValueParam(2k) and LValueParam(2k + 1). btnAdd_Click and UpdateForm both index it this
    ''' way, so reordering entries changes what saved images decode to. Many codes share a first
    ''' byte and differ only in the second.
    ''' </summary>
    Public Sub SetParameter()
        LValueParam(0) = &H64 : LValueParam(0 + 1) = 0                                                      ' V NELLO STD NON CI SONO!
        LValueParam(2) = &H66 : LValueParam(2 + 1) = 0                                                      ' V NELLO STD NON CI SONO!
        LValueParam(4) = &H68 : LValueParam(4 + 1) = 0                                                      ' V NELLO STD NON CI SONO!
        LValueParam(6) = &H6A : LValueParam(6 + 1) = 0                                                      ' V NELLO STD NON CI SONO!
        LValueParam(8) = &H6C : LValueParam(8 + 1) = 0                                                      ' V NELLO STD NON CI SONO!
        LValueParam(10) = &H6E : LValueParam(10 + 1) = 0                                                    ' V NELLO STD NON CI SONO!
        LValueParam(12) = &H70 : LValueParam(12 + 1) = 0                                                    ' V NELLO STD NON CI SONO!
        LValueParam(14) = &H72 : LValueParam(14 + 1) = 0                                                    ' V NELLO STD NON CI SONO!

        LValueParam(16) = &H74 : LValueParam(16 + 1) = 0                                                    ' I fazA senza dec  NELLO STD NON CI SONO!
        LValueParam(18) = &H74 : LValueParam(18 + 1) = 80                                                   ' I fazA con dec   C'è!!!

        LValueParam(20) = &H76 : LValueParam(20 + 1) = 0                                                    ' I fazB senza dec  NELLO STD NON CI SONO!
        LValueParam(22) = &H76 : LValueParam(22 + 1) = 80                                                   ' I fazB con dec   C'è!!!

        LValueParam(24) = &H78 : LValueParam(24 + 1) = 48                                                   ' I fazC        NON condiviso

        LValueParam(26) = &H7A : LValueParam(26 + 1) = 0                                                    ' I terra

        LValueParam(28) = &H7C : LValueParam(28 + 1) = 0                                                    ' Cos(fi) fazA NELLO STD NON CI SONO!
        LValueParam(30) = &H7E : LValueParam(30 + 1) = 0                                                    ' Cos(fi) fazB C'è!!!
        LValueParam(32) = &H80 : LValueParam(32 + 1) = 0                                                    ' Cos(fi) fazC NELLO STD NON CI SONO!

        LValueParam(34) = &H82 : LValueParam(34 + 1) = 0                                                    ' PA con decimali NELLO STD NON CI SONO!
        LValueParam(36) = &H82 : LValueParam(36 + 1) = 80                                                   ' PA con decimali NELLO STD NON CI SONO!
        LValueParam(38) = &H84 : LValueParam(38 + 1) = 0                                                    ' PB senza decimali NELLO STD NON CI SONO!
        LValueParam(40) = &H84 : LValueParam(40 + 1) = 80                                                   ' PB con decimali

        LValueParam(42) = &H86 : LValueParam(42 + 1) = 0                                                    ' PB senza decimali
        LValueParam(44) = &H86 : LValueParam(44 + 1) = 80                                                   ' PB con decimali
        LValueParam(46) = &H88 : LValueParam(46 + 1) = 0                                                    ' PC senza decimali
        LValueParam(48) = &H88 : LValueParam(48 + 1) = 80                                                   ' PC con decimali NELLO STD NON CI SONO!

        LValueParam(50) = &H8A : LValueParam(50 + 1) = 0                                                    ' QA C'è!!!! :) :)
        LValueParam(52) = &H8A : LValueParam(52 + 1) = 80                                                   ' QA con decimali NELLO STD NON CI SONO!
        LValueParam(54) = &H8C : LValueParam(54 + 1) = 0                                                    ' QB C'è!!!! :) :)
        LValueParam(56) = &H8C : LValueParam(56 + 1) = 80                                                   ' QB con decimali NELLO STD NON CI SONO!

        LValueParam(58) = &H8E : LValueParam(58 + 1) = 48                                                   ' QC
        LValueParam(60) = &H90 : LValueParam(60 + 1) = 48                                                   ' Qbase con 0 decimali NELLO STD NON CI SONO!
        LValueParam(62) = &H92 : LValueParam(62 + 1) = 48                                                   ' Cos(fi) fazA

        LValueParam(64) = &H94 : LValueParam(64 + 1) = 0
        LValueParam(66) = &H94 : LValueParam(66 + 1) = 80
        LValueParam(68) = &H96 : LValueParam(68 + 1) = 0
        LValueParam(70) = &H96 : LValueParam(70 + 1) = 80

        LValueParam(72) = &H98 : LValueParam(72 + 1) = 0                                                    ' S faz A senza dec
        LValueParam(74) = &H98 : LValueParam(74 + 1) = 80                                                   ' S faz A con dec
        LValueParam(76) = &H9A : LValueParam(76 + 1) = 0                                                    ' S faz B senza dec
        LValueParam(78) = &H9A : LValueParam(78 + 1) = 80                                                   ' S faz B con dec
        LValueParam(80) = &H9C : LValueParam(80 + 1) = 96
        LValueParam(82) = &H9E : LValueParam(82 + 1) = 0                                                    ' S trif senzaconv NELLO STD NON CI SONO!
        LValueParam(84) = &HC8 : LValueParam(84 + 1) = &H40                                                 ' Timer Hourmeter
        LValueParam(86) = &HC8 : LValueParam(86 + 1) = &H10                                                 ' Timer Hourmeter Int
        LValueParam(88) = &HCA : LValueParam(88 + 1) = &H20                                                 ' Temperatura
        LValueParam(90) = &HCB : LValueParam(90 + 1) = &H40                                                 ' Wh+ H NELLO STD NON CI SONO! :(
        LValueParam(92) = &HCB : LValueParam(92 + 1) = &H10                                                 ' Wh+ NELLO STD NON CI SONO! :(
        LValueParam(94) = &HCD : LValueParam(94 + 1) = &H20                                                 ' Wh+ Int NELLO STD NON CI SONO!
        LValueParam(96) = &HCE : LValueParam(96 + 1) = &H40                                                 ' Wh- H NELLO STD NON CI SONO!
        LValueParam(98) = &HCE : LValueParam(98 + 1) = &H10                                                 ' Wh- NELLO STD NON CI SONO!
        LValueParam(100) = &HD0 : LValueParam(100 + 1) = &H20                                               ' Wh- Int NELLO STD NON CI SONO!

        LValueParam(102) = &HD1 : LValueParam(102 + 1) = &H40                                               ' VARh+ H NELLO STD NON CI SONO! :(
        LValueParam(104) = &HD1 : LValueParam(104 + 1) = &H10                                               ' VARh+ NELLO STD NON CI SONO! :(
        LValueParam(106) = &HD3 : LValueParam(106 + 1) = &H20                                               ' VARh+ Int NELLO STD NON CI SONO!
        LValueParam(108) = &HD4 : LValueParam(108 + 1) = 0

        LValueParam(110) = &HD8 : LValueParam(110 + 1) = 0                                                ' Pmaxplus NELLO STD NON CI SONO!
    End Sub

#End Region

#Region " Button Events "

    ''' <summary>
    ''' Stores the selected list item in the slot named by the button's Tag. The text box whose Tag
    ''' is the same object shows the item, and Memory(16 + 2 * Tag) and the next byte take pair
    ''' SelectedIndex. Example: Tag 3 with item 9 writes Memory(22) = &amp;H74 and Memory(23) = 80.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnAdd13.Click, btnAdd12.Click, btnAdd11.Click, btnAdd10.Click, btnAdd9.Click, btnAdd8.Click, _
    btnAdd7.Click, btnAdd6.Click, btnAdd5.Click, btnAdd4.Click, btnAdd3.Click, btnAdd2.Click, btnAdd19.Click, _
    btnAdd18.Click, btnAdd17.Click, btnAdd16.Click, btnAdd15.Click, btnAdd14.Click, btnAdd1.Click, btnAdd0.Click

        If lstDefault.SelectedIndex = -1 Then Return

        lblStatus.Text = ""

        For Each gb As Object In Me.Controls
            If TypeOf (gb) Is GroupBox Then
                For Each t As Object In CType(gb, GroupBox).Controls
                    If CType(t, TextBox).Tag Is CType(sender, Button).Tag Then
                        CType(t, TextBox).Text = CStr(lstDefault.SelectedItem)
                        Memory(16 + 2 * CInt(CType(sender, Button).Tag)) = LValueParam(2 * lstDefault.SelectedIndex)
                        Memory(16 + 2 * CInt(CType(sender, Button).Tag) + 1) = LValueParam(2 * lstDefault.SelectedIndex + 1)
                    End If
                Next
            End If
        Next

        ' Filling a box can change which group holds filled boxes, so Memory(1) is derived again.
        RefreshNumAddress()

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnClose.Click

        ' The form is hidden, not closed, so the image and the box contents are still there when
        ' it is shown again.
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Empties every slot box and resets the whole image to 0xFF. The fill runs after
    ''' RefreshNumAddress, so Memory(1) also ends as 0xFF; btnProgram derives it again before
    ''' writing.
    ''' </summary>
    Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnDefault.Click

        lblStatus.Text = ""

        For Each gb As Object In Me.Controls
            If TypeOf (gb) Is GroupBox Then
                For Each t As TextBox In CType(gb, GroupBox).Controls
                    t.Text = ""
                Next
            End If
        Next

        RefreshNumAddress()

        For i As Integer = 0 To 255
            Memory(i) = &HFF
        Next

    End Sub

    ''' <summary>
    ''' Queries the module at txtAdd's address and shows its version from RxData(3), high nibble in
    ''' decimal and low nibble in hex, so &amp;H1A shows as 1.A.
    ''' </summary>
    Private Sub btnID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnID.Click

        ' Each serial handler follows the same order: open the port through the driver dialog if
        ' needed and stop if it stays closed, wait for pending reception, lock the driver to this
        ' form's handle, then take the retry count. The lock is cleared before returning.
        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry()

        If ReadID(CType(Val(txtAdd.Text), Byte), &H6E, &H79, lblStatus) Then
            lblStatus.Text = "DFANA" & " - Ver.: " & Format(clsDriver.RxData(3) \ 16) & "." & Hex(clsDriver.RxData(3) Mod 16)
        End If

        clsDriver.Locked = Nothing

    End Sub

    ''' <summary>
    ''' Press and release make up one operation. The press checks the module with ReadID and sends
    ''' SetDFOUT code 17 under a wait cursor; btnResEn_MouseUp then waits, checks again and sends
    ''' 16.
    ''' </summary>
    Private Sub btnResEn_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnResEn.MouseDown

        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry()

        Dim nMod As Byte = CType(Val(txtAdd.Text), Byte)
        If ReadID(nMod, &H6F, &H89, lblStatus) Then
            Cursor.Current = Cursors.WaitCursor
            SetDFOUT(16, nMod, 0, 17)
        End If

        clsDriver.Locked = Nothing

    End Sub

    Private Sub btnResEn_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnResEn.MouseUp

        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry()

        ' Keeps this WaitFor delay between the press command and the release command, even for a
        ' quick click.
        WaitFor(900)

        Dim nMod As Byte = CType(Val(txtAdd.Text), Byte)
        If ReadID(nMod, &H6F, &H89, lblStatus) Then
            SetDFOUT(16, nMod, 0, 16)
        End If

        clsDriver.Locked = Nothing

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' The same press-and-release pair as btnResEn, with code 34 on press and 32 on release.
    ''' </summary>
    Private Sub btnResH_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnResH.MouseDown

        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry()

        Dim nMod As Byte = CType(Val(txtAdd.Text), Byte)
        If ReadID(nMod, &H6F, &H89, lblStatus) Then
            Cursor.Current = Cursors.WaitCursor
            SetDFOUT(16, nMod, 0, 34)
        End If

        clsDriver.Locked = Nothing

    End Sub

    Private Sub btnResH_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnResH.MouseUp

        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry()

        WaitFor(900)

        Dim nMod As Byte = CType(Val(txtAdd.Text), Byte)
        If ReadID(nMod, &H6F, &H89, lblStatus) Then
            SetDFOUT(16, nMod, 0, 32)
        End If

        clsDriver.Locked = Nothing

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Writes the image to the module in this order: address 1 takes Memory(1), address 2 takes 1
    ''' or 0 from chkAddress, addresses 16 to 255 follow in order, and ResetDFIN comes last.
    ''' Addresses 0 and 3 to 15 are not written. A failure jumps to Unlock, and any bytes already
    ''' written stay in the module.
    ''' </summary>
    Private Sub btnProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgram.Click

        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry()

        Dim nMod As Byte = CType(Val(txtAdd.Text), Byte)

        If Not ReadID(nMod, &H6E, &H79, lblStatus) Then GoTo Unlock

        ' Memory(1) must be up to date before it is written on the next step.
        RefreshNumAddress()

        If Not ProgramDFINEEPROM(nMod, 1, Memory(1), lblStatus) Then GoTo Unlock

        If chkAddress.Checked Then
            If Not ProgramDFINEEPROM(nMod, 2, 1, lblStatus) Then GoTo Unlock
        Else
            If Not ProgramDFINEEPROM(nMod, 2, 0, lblStatus) Then GoTo Unlock
        End If

        Dim p As Integer

        ' One EEPROM write per byte, 240 writes in all.
        For p = 16 To 255
            If Not ProgramDFINEEPROM(nMod, p, Memory(p), lblStatus) Then GoTo Unlock
        Next

        If Not ResetDFIN(nMod, lblStatus) Then GoTo Unlock
        lblStatus.Text = LMsg(2)

Unlock:
        clsDriver.Locked = Nothing

    End Sub

    ''' <summary>
    ''' Reads address 2 into Memory(2) and sets chkAddress from bit 0, then reads addresses 0x10 to
    ''' 0xFF into Memory. The text boxes are rebuilt only after every read succeeds, so a failure
    ''' part way leaves Memory partly updated and the form unchanged. Memory(1) is not read here.
    ''' </summary>
    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click

        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then Exit Sub
        End If

        clsDriver.WaitPendingRx()
        clsDriver.Locked = Me.Handle
        MaxRetry = clsDriver.SetRetry()

        Dim nMod As Byte = CType(Val(txtAdd.Text), Byte)

        If Not ReadID(nMod, &H6E, &H79, lblStatus) Then GoTo Unlock

        If Not ReadDFINEEPROM(nMod, &H2, lblStatus) Then GoTo Unlock            ' legge eeprom

        ' The reply byte is at RxData(3), as in btnID_Click.
        Memory(&H2) = clsDriver.RxData(3)

        If (Memory(&H2) And &H1) Then
            chkAddress.Checked = True
        Else
            chkAddress.Checked = False
        End If

        For p As Integer = &H10 To &HFF
            If Not ReadDFINEEPROM(nMod, CType(p, Byte), lblStatus) Then GoTo Unlock
            Memory(p) = clsDriver.RxData(3)
        Next

        UpdateForm()
        lblStatus.Text = ""

Unlock:
        clsDriver.Locked = Nothing

    End Sub

    ''' <summary>
    ''' Replaces the image with the raw bytes of a file, then redraws the slots and derives
    ''' Memory(1) again from the refilled boxes.
    ''' </summary>
    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click

        dlgOpen.Filter = LMsg(176)
        dlgOpen.FilterIndex = 1
        dlgOpen.FileName = ""

        If dlgOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            If dlgOpen.FileName = "" Then Exit Sub
            Dim fs As New FileStream(dlgOpen.FileName, FileMode.Open, FileAccess.Read)
            Dim br As New BinaryReader(fs)
            ' Memory takes the file's length. Later code indexes up to 255, so a shorter file is
            ' padded with 0xFF up to the 256 bytes btnSave writes.
            Memory = br.ReadBytes(CInt(fs.Length))
            br.Close()
            If Memory.Length < 256 Then
                Dim n As Integer = Memory.Length
                ReDim Preserve Memory(255)
                For i As Integer = n To 255
                    Memory(i) = &HFF
                Next
            End If
            ' Boxes whose slot bytes match no pair keep the text they had before the load.
            UpdateForm()
            lblStatus.Text = dlgOpen.FileName
            RefreshNumAddress()
        End If

    End Sub

    ''' <summary>
    ''' Writes the image as raw bytes in the form btnLoad reads back, 256 bytes for an image built
    ''' here. A write error is shown in a message box and not thrown.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        dlgSave.Filter = LMsg(176)
        dlgSave.FilterIndex = 1
        dlgSave.DefaultExt = ".ANA"
        If dlgSave.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        If dlgSave.FileName = "" Then Exit Sub
        Try
            Call File.WriteAllBytes(dlgSave.FileName, Memory)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Empties the slot named by the button's Tag and sets both of its bytes to 0xFF, which
    ''' UpdateForm reads as an empty slot. Unlike btnAdd_Click, it needs no list selection.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnRemove19.Click, btnRemove18.Click, btnRemove17.Click, btnRemove16.Click, btnRemove15.Click, btnRemove14.Click, btnRemove13.Click, _
    btnRemove12.Click, btnRemove11.Click, btnRemove10.Click, btnRemove9.Click, btnRemove8.Click, btnRemove7.Click, btnRemove6.Click, btnRemove5.Click, _
    btnRemove4.Click, btnRemove3.Click, btnRemove2.Click, btnRemove1.Click, btnRemove0.Click

        lblStatus.Text = ""

        For Each gb As Object In Me.Controls
            If TypeOf (gb) Is GroupBox Then
                For Each t As Object In CType(gb, GroupBox).Controls
                    If CType(t, TextBox).Tag Is CType(sender, Button).Tag Then
                        CType(t, TextBox).Text = ""
                        Memory(16 + 2 * CInt(CType(sender, Button).Tag)) = &HFF
                        Memory(16 + 2 * CInt(CType(sender, Button).Tag) + 1) = &HFF
                    End If
                Next
            End If
        Next

        RefreshNumAddress()

    End Sub

#End Region

#Region " Other Events "

    ''' <summary>
    ''' Only a close by the user is cancelled and turned into Hide, so the instance and its image
    ''' are kept. Closes for other reasons, such as application shutdown, go ahead.
    ''' </summary>
    Private Sub frmDFANACfg_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If e.CloseReason = System.Windows.Forms.CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Fills the choice list from LMsg, empties the boxes, captions the groups for address 1,
    ''' builds the pair table and clears the image to 0xFF.
    ''' </summary>
    Private Sub frmDFANACfg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lstDefault.Items.Clear()
        ' The list must follow the order of LValueParam's pairs, because btnAdd_Click uses
        ' SelectedIndex as the pair number.
        For i As LMsgNum = LMsgNum.LMSG_V12 To CType(175, LMsgNum)
            lstDefault.Items.Add(Format(LMsg(i), ""))
        Next

        For Each gb As Object In Me.Controls
            If TypeOf (gb) Is GroupBox Then
                For Each t As TextBox In CType(gb, GroupBox).Controls
                    t.Text = ""
                Next
            End If
        Next

        ModuleAddress = 1
        Memory(1) = 1
        For Each gb As Object In Me.Controls
            ' Each caption shows the four module numbers its group covers, from ModuleAddress +
            ' Tag to ModuleAddress + Tag + 3; with ModuleAddress 1 and Tag 4 that is 5 - 8.
            If TypeOf (gb) Is GroupBox Then CType(gb, GroupBox).Text = LMsg(177) & Format(CStr(ModuleAddress + CInt(CType(gb, GroupBox).Tag)) & " - " & Format(3 + ModuleAddress + CInt(CType(gb, GroupBox).Tag), ""), "")
        Next

        SetParameter()

        For i As Integer = 0 To 255
            Memory(i) = &HFF
        Next

    End Sub

    ''' <summary>
    ''' Selecting all the text on entry, and again on a mouse press, lets a new address be typed
    ''' over the old one.
    ''' </summary>
    Private Sub txtAdd_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAdd.Enter
        txtAdd.SelectAll()
    End Sub

    ''' <summary>
    ''' Keys that InputDigit accepts pass through. Enter moves focus to btnRead, which raises
    ''' LostFocus and its clamp, and every other key is swallowed.
    ''' </summary>
    Private Sub txtAdd_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdd.KeyPress
        If InputDigit(Asc(e.KeyChar)) Then Exit Sub

        If Asc(e.KeyChar) = Keys.Enter Then
            btnRead.Focus()
        End If

        e.Handled = True
    End Sub

    ''' <summary>
    ''' Clamps the address and recaptions the groups from it, as Load does for address 1.
    ''' </summary>
    Private Sub txtAdd_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAdd.LostFocus
        ' Empty text gives Val = 0 and becomes "1". The upper limit keeps the highest caption at
        ' 235 + 16 + 3 = 254. The handlers' CType(Val(txtAdd.Text), Byte) relies on this clamp.
        If Val(txtAdd.Text) < 1 Then txtAdd.Text = "1"
        If Val(txtAdd.Text) > 235 Then txtAdd.Text = "235"
        ModuleAddress = CType(Val(txtAdd.Text), Byte)

        For Each gb As Object In Me.Controls
            If TypeOf (gb) Is GroupBox Then CType(gb, GroupBox).Text = LMsg(177) & Format(CStr(ModuleAddress + CInt(CType(gb, GroupBox).Tag)) & " - " & Format(3 + ModuleAddress + CInt(CType(gb, GroupBox).Tag), ""), "")
        Next

    End Sub

    Private Sub txtAdd_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAdd.MouseDown
        txtAdd.SelectAll()
    End Sub

#End Region

End Class
