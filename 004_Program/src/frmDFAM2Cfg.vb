' Reads and writes the configuration of a DFAM2 module, which has two analog input channels. It
' keeps an image of the module's configuration bytes in the shared Memory array. On Read, the form
' checks the module at the address in txtAdd, fetches bytes 1 to 79 one at a time into Memory, and
' then UpdateForm turns the channel types, two-point zero/full-scale pairs, averaging and offsets
' into control states. On Program, the form checks the module again, UpdateEeprom packs the
' controls back into Memory, and the twelve changed bytes are then written one by one. A write
' that fails stops the sequence, so the bytes written before it stay changed on the module.
Imports DXPDriver
Public Class frmDFAM2Cfg

    ' DFAM2 commands
    ' command (DXP register write commands)
    Private Const DFAM2ADDCFG = 1       ' address of configuration
    ' addresses for AIN channels (bytes address available in the eeprom for programming data)
    Private Const DFAM2ADDOPT = 2       ' address of options
    Private Const DFAM2ADDCH1OFFSET = 6 ' add. offset mem/update AIN ch1
    Private Const DFAM2ADDCH2OFFSET = 7 ' add. offset mem/update AIN ch2
    Private Const DFAM2ADDCH1ZERO = 8   ' add. zero LIN 2 Punti mem/update AIN ch1
    Private Const DFAM2ADDCH1FS = 10    ' add. full-scale LIN 2 Punti mem/update AIN ch1
    Private Const DFAM2ADDCH2ZERO = 12    ' add. zero LIN 2 Punti mem/update AIN ch2
    Private Const DFAM2ADDCH2FS = 14    ' add. full-scale LIN 2 Punti mem/update AIN ch2

    ' addresses for AIN TL graduation
    Private Const DFAM2ADDCALIBCH1ZEROV = 16         ' add. mem zero v ch1
    Private Const DFAM2ADDCALIBCH1FSV = 18           ' add. mem. fs v ch1
    Private Const DFAM2ADDCALIBCH1ZEROA = 20         ' add. mem zero a ch1
    Private Const DFAM2ADDCALIBCH1FSA = 22           ' add. mem. fs a ch1
    Private Const DFAM2ADDCALIBCH1ZERO100 = 24       ' add. mem zero pt100 ch1
    Private Const DFAM2ADDCALIBCH1FS100 = 26         ' add. mem. fs pt100 ch1
    Private Const DFAM2ADDCALIBCH1ZERO1000 = 28      ' add. mem zero pt1000 ch1
    Private Const DFAM2ADDCALIBCH1FS1000 = 30        ' add. mem. fs pt1000 ch1
    Private Const DFAM2ADDCALIBCH1ZERONTC = 32      ' add. mem zero ntc ch1
    Private Const DFAM2ADDCALIBCH1FSNTC = 34        ' add. mem. fs ntc ch1
    Private Const DFAM2ADDCALIBCH2ZEROV = 64      ' add. mem zero v ch2
    Private Const DFAM2ADDCALIBCH2FSV = 66        ' add. mem. fs v ch2
    Private Const DFAM2ADDCALIBCH2ZEROA = 68      ' add. mem zero a ch2
    Private Const DFAM2ADDCALIBCH2FSA = 70        ' add. mem. fs a ch2
    Private Const DFAM2ADDCALIBCH2ZERO100 = 72    ' add. mem zero pt100 ch2
    Private Const DFAM2ADDCALIBCH2FS100 = 74      ' add. mem. fs pt100 ch2
    Private Const DFAM2ADDCALIBCH2ZERO1000 = 76   ' add. mem zero pt1000 ch2
    Private Const DFAM2ADDCALIBCH2FS1000 = 78     ' add. mem. fs pt1000 ch2
    Private Const DFAM2ADDCALIBCH2ZERONTC = 80     ' add. mem zero ntc ch2
    Private Const DFAM2ADDCALIBCH2FSNTC = 82       ' add. mem. fs ntc ch2

    Private Const DFAM2DLYEEWR = 300

    ''' <summary>
    ''' Image of the module configuration, indexed by byte address: byte 1 holds both channel types
    ''' (channel 1 in the low nibble, channel 2 in the high nibble), byte 2 holds the options, bytes
    ''' 6 and 7 hold the offsets, and bytes 8 to 15 hold big-endian 16-bit zero and full-scale
    ''' values. Load fills it with &amp;HFF.
    ''' </summary>
    Private Memory(255) As Byte
    ''' <summary>
    ''' Set only by txtAdd_LostFocus; btnProgram declares a local of the same name, and every
    ''' handler passes CByte(txtAdd.Text) or that local instead.
    ''' </summary>
    Private ModuleAddress As Byte

    ''' <summary>
    ''' Decodes Memory into the controls; btnRead calls it after a successful read. Channel values
    ''' are stored as signed 16-bit big-endian pairs: the high byte is at the named constant and the
    ''' low byte at the constant plus one (9, 11, 13, 15).
    ''' </summary>
    Private Sub UpdateForm()

        Dim RawValue As UInt16
        Dim ch1type As Integer
        Dim ch2type As Integer
        Dim Samples As Integer

        ' ch1 settings
        ch1type = (Memory(1) And &HF) - 1
        Select Case ch1type
            Case 0 'current
                optCH1Amp.Checked = True
                ' Joins the high byte at address 8 and the low byte at address 9 into 0 to 65535
                ' before applying the sign test below.
                RawValue = Memory(DFAM2ADDCH1ZERO) * 256 + Memory(9)
                ' Values of 32768 and above are negative in two's complement, so the magnitude is
                ' recovered by Xor and +1. For example, bytes FF 38 give 65336, Xor FFFF gives
                ' 199, +1 gives 200, and the text shows -200.
                If RawValue < 32768 Then
                    txtCH1AZero4.Text = CStr(RawValue)
                Else
                    RawValue = RawValue Xor &HFFFF
                    RawValue += 1
                    txtCH1AZero4.Text = CStr(-RawValue)
                End If
                RawValue = Memory(DFAM2ADDCH1FS) * 256 + Memory(11)
                If RawValue < 32768 Then
                    txtCH1AFS4.Text = CStr(RawValue)
                Else
                    RawValue = RawValue Xor &HFFFF
                    RawValue += 1
                    txtCH1AFS4.Text = CStr(-RawValue)
                End If
                ' The stored zero is already the value at an input of 0 (see UpdateEeprom), so
                ' selecting "0" here means reprogramming without edits writes the same zero back.
                cmbCH1AZero0.SelectedIndex = 0
            Case 1 'pt100
                optCH1PT100.Checked = True
            Case 2 'pt1000
                optCH1PT1000.Checked = True
            Case 3 'ntc
                optCH1NTC.Checked = True
            Case Else ' volt
                optCH1Volt.Checked = True
                RawValue = Memory(DFAM2ADDCH1ZERO) * 256 + Memory(9)
                If RawValue < 32768 Then
                    txtCH1VZero1.Text = CStr(RawValue)
                Else
                    RawValue = RawValue Xor &HFFFF
                    RawValue += 1
                    txtCH1VZero1.Text = CStr(-RawValue)
                End If
                RawValue = Memory(DFAM2ADDCH1FS) * 256 + Memory(11)
                If RawValue < 32768 Then
                    txtCH1VFS1.Text = CStr(RawValue)
                Else
                    RawValue = RawValue Xor &HFFFF
                    RawValue += 1
                    txtCH1VFS1.Text = CStr(-RawValue)
                End If
                ' Same reason as in the current branch: with "0" selected, Val3 is 0 and the
                ' stored zero passes through unchanged on the next Program.
                cmbCH1VZero0.SelectedIndex = 0
        End Select

        ' ch2 settings
        ch2type = Memory(1) And &HF0
        Select Case ch2type
            Case 16 'current
                optCH2Amp.Checked = True
                RawValue = Memory(DFAM2ADDCH2ZERO) * 256 + Memory(13)
                If RawValue < 32768 Then
                    txtCH2AZero4.Text = CStr(RawValue)
                Else
                    RawValue = RawValue Xor &HFFFF
                    RawValue += 1
                    txtCH2AZero4.Text = CStr(-RawValue)
                End If
                RawValue = Memory(DFAM2ADDCH2FS) * 256 + Memory(15)
                If RawValue < 32768 Then
                    txtCH2AFS4.Text = CStr(RawValue)
                Else
                    RawValue = RawValue Xor &HFFFF
                    RawValue += 1
                    txtCH2AFS4.Text = CStr(-RawValue)
                End If
                cmbCH2AZero0.SelectedIndex = 0
            Case 32 'pt100
                optCH2PT100.Checked = True
            Case 48 'pt1000
                optCH2PT1000.Checked = True
            Case 64 'ntc
                optCH2NTC.Checked = True
            Case Else ' volt
                optCH2Volt.Checked = True
                RawValue = Memory(DFAM2ADDCH2ZERO) * 256 + Memory(13)
                If RawValue < 32768 Then
                    txtCH2VZero1.Text = CStr(RawValue)
                Else
                    RawValue = RawValue Xor &HFFFF
                    RawValue += 1
                    txtCH2VZero1.Text = CStr(-RawValue)
                End If
                RawValue = Memory(DFAM2ADDCH2FS) * 256 + Memory(15)
                If RawValue < 32768 Then
                    txtCH2VFS1.Text = CStr(RawValue)
                Else
                    RawValue = RawValue Xor &HFFFF
                    RawValue += 1
                    txtCH2VFS1.Text = CStr(-RawValue)
                End If
                cmbCH2VZero0.SelectedIndex = 0
        End Select

        ' number of averaged samples
        Samples = Memory(2) And &H30
        Select Case Samples
            Case 0
                opt1.Checked = True
            Case 16
                opt2.Checked = True
            Case 32
                opt4.Checked = True
            Case 48
                opt8.Checked = True
        End Select

        ' Offsets
        If Memory(DFAM2ADDCH1OFFSET) And &H80 Then
            txtOffset1.Text = "-" & Format((((Not Memory(DFAM2ADDCH1OFFSET)) And &HFF) + 1) / 10, "0.0")
        Else
            txtOffset1.Text = Format((Memory(DFAM2ADDCH1OFFSET)) / 10, "0.0")
        End If
        If Memory(DFAM2ADDCH2OFFSET) And &H80 Then
            txtOffset2.Text = "-" & Format((((Not Memory(DFAM2ADDCH2OFFSET)) And &HFF) + 1) / 10, "0.0")
        Else
            txtOffset2.Text = Format((Memory(DFAM2ADDCH2OFFSET)) / 10, "0.0")
        End If

    End Sub

    ''' <summary>
    ''' Encodes the controls into Memory; btnProgram calls it only after ReadID succeeds and before
    ''' any byte is written. Byte 1 is rebuilt from zero, so both channel nibbles always come from
    ''' the current option buttons.
    ''' </summary>
    Private Sub UpdateEeprom()
        Dim Val1 As Short
        Dim Val2 As Short
        Dim Val3 As Short
        Dim Val4 As Short

        Val4 = 0
        Val1 = 0 ' initialisation variables
        Val2 = 0
        Val3 = 0
        ' Cleared so that the Or operations below set each channel's nibble without bits left over
        ' from a read.
        Memory(1) = 0 ' initialisation reg. cfg.

        ' channel 1 settings
        If optCH1Volt.Checked Then ' volt
            ' Volt is type code 0, so this Or leaves byte 1 unchanged. With optCH1OFF checked no
            ' branch runs either, so the nibble also stays 0 and bytes 8 to 11 keep what Memory
            ' already held.
            Memory(1) = Memory(1) Or &H0 ' ain1 = type: volt
            Val1 = Val(txtCH1VZero1.Text) ' zero
            Val2 = Val(txtCH1VFS1.Text)
            Val3 = Val(cmbCH1VZero0.SelectedItem)
            ' Extrapolates the reading at an input of 0 from the two entered points: the zero at
            ' input Val3 and the full scale at input 10. Example: zero 1000 at input 1 and full
            ' scale 10000 give (10000-1000)/9*1 = 1000, so 1000-1000 = 0 is stored. With Val3 = 0
            ' the zero is stored as entered. The result is clamped to the signed 16-bit range.
            Val4 = Math.Min(32767.0, Math.Max(-32768.0, Val1 - (CInt(Val2) - Val1) / (10 - Val3) * Val3))
            ' Splits the signed value into big-endian bytes. For example, -1 gives 65280 after the
            ' mask, 255 after \256, and 255 for the low byte, which is FF FF in two's complement.
            Memory(DFAM2ADDCH1ZERO) = (Val4 And &HFF00) \ 256 And 255
            Memory(DFAM2ADDCH1ZERO + 1) = Val4 And 255
            ' The full scale is stored as entered, with no extrapolation; only the zero depends on
            ' the combo choice.
            Memory(DFAM2ADDCH1FS) = ((CInt(Val(txtCH1VFS1.Text)) And &HFF00) \ 256) And 255
            Memory(DFAM2ADDCH1FS + 1) = (CInt(Val(txtCH1VFS1.Text))) And 255
        ElseIf optCH1Amp.Checked Then ' current
            Memory(1) = Memory(1) Or &H1 ' ain1 = type: current
            Val1 = Val(txtCH1AZero4.Text) ' zero
            Val2 = Val(txtCH1AFS4.Text)
            Val3 = Val(cmbCH1AZero0.SelectedItem)
            ' The current range uses 20 as the full-scale input and 0 or 4 as the zero input.
            ' Example: zero 4000 at 4 and full scale 20000 give 16000/16*4 = 4000, so 0 is stored.
            Val4 = Math.Min(32767.0, Math.Max(-32768.0, Val1 - (CInt(Val2) - Val1) / (20 - Val3) * Val3))
            Memory(DFAM2ADDCH1ZERO) = (Val4 And &HFF00) \ 256 And 255
            Memory(DFAM2ADDCH1ZERO + 1) = Val4 And 255
            Memory(DFAM2ADDCH1FS) = ((CInt(Val(txtCH1AFS4.Text)) And &HFF00) \ 256) And 255
            Memory(DFAM2ADDCH1FS + 1) = (CInt(Val(txtCH1AFS4.Text))) And 255
        ElseIf optCH1PT100.Checked Then ' pt100
            Memory(1) = Memory(1) Or &H2 ' ai1 = type pt100
            ' Resistive types ignore the text boxes and store a fixed pair: zero 0 and full scale
            ' bytes 3 and 232, which is 3*256+232 = 1000.
            Memory(DFAM2ADDCH1ZERO) = 0
            Memory(DFAM2ADDCH1ZERO + 1) = 0
            Memory(DFAM2ADDCH1FS) = 3
            Memory(DFAM2ADDCH1FS + 1) = 232
        ElseIf optCH1PT1000.Checked Then ' pt1000
            Memory(1) = Memory(1) Or &H3 ' ai1 = type pt1000
            Memory(DFAM2ADDCH1ZERO) = 0
            Memory(DFAM2ADDCH1ZERO + 1) = 0
            Memory(DFAM2ADDCH1FS) = 3
            Memory(DFAM2ADDCH1FS + 1) = 232
        ElseIf optCH1NTC.Checked Then ' ntc
            Memory(1) = Memory(1) Or &H4
            Memory(DFAM2ADDCH1ZERO) = 0
            Memory(DFAM2ADDCH1ZERO + 1) = 0
            Memory(DFAM2ADDCH1FS) = 3 ' ain1
            Memory(DFAM2ADDCH1FS + 1) = 232
        End If

        ' channel 2 settings
        If optCH2Volt.Checked Then ' volt
            Memory(1) = Memory(1) Or &H0 ' ain2 = type: volt
            Val1 = Val(txtCH2VZero1.Text) ' zero
            Val2 = Val(txtCH2VFS1.Text)
            Val3 = Val(cmbCH2VZero0.SelectedItem)
            ' Same extrapolation as channel 1, with the result written to bytes 12 to 15.
            Val4 = Math.Min(32767.0, Math.Max(-32768.0, Val1 - (CInt(Val2) - Val1) / (10 - Val3) * Val3))
            Memory(DFAM2ADDCH2ZERO) = (Val4 And &HFF00) \ 256 And 255
            Memory(DFAM2ADDCH2ZERO + 1) = Val4 And 255
            Memory(DFAM2ADDCH2FS) = ((CInt(Val(txtCH2VFS1.Text)) And &HFF00) \ 256) And 255
            Memory(DFAM2ADDCH2FS + 1) = (CInt(Val(txtCH2VFS1.Text))) And 255
        ElseIf optCH2Amp.Checked Then ' current
            ' Channel 2's type codes are channel 1's codes shifted into the high nibble: &H10,
            ' &H20, &H30 and &H40.
            Memory(1) = Memory(1) Or &H10 ' ain2 = type: current
            Val1 = Val(txtCH2AZero4.Text) ' zero
            Val2 = Val(txtCH2AFS4.Text)
            Val3 = Val(cmbCH2AZero0.SelectedItem)
            Val4 = Math.Min(32767.0, Math.Max(-32768.0, Val1 - (CInt(Val2) - Val1) / (20 - Val3) * Val3))
            Memory(DFAM2ADDCH2ZERO) = (Val4 And &HFF00) \ 256 And 255
            Memory(DFAM2ADDCH2ZERO + 1) = Val4 And 255
            Memory(DFAM2ADDCH2FS) = ((CInt(Val(txtCH2AFS4.Text)) And &HFF00) \ 256) And 255
            Memory(DFAM2ADDCH2FS + 1) = (CInt(Val(txtCH2AFS4.Text))) And 255
        ElseIf optCH2PT100.Checked Then ' pt100
            Memory(1) = Memory(1) Or &H20 ' ai2 = type pt100
            Memory(DFAM2ADDCH2ZERO) = 0
            Memory(DFAM2ADDCH2ZERO + 1) = 0
            Memory(DFAM2ADDCH2FS) = 3
            Memory(DFAM2ADDCH2FS + 1) = 232
        ElseIf optCH2PT1000.Checked Then ' pt1000
            Memory(1) = Memory(1) Or &H30 ' ai2 = type pt1000
            Memory(DFAM2ADDCH2ZERO) = 0
            Memory(DFAM2ADDCH2ZERO + 1) = 0
            Memory(DFAM2ADDCH2FS) = 3
            Memory(DFAM2ADDCH2FS + 1) = 232
        ElseIf optCH2NTC.Checked Then ' ntc
            Memory(1) = Memory(1) Or &H40
            Memory(DFAM2ADDCH2ZERO) = 0
            Memory(DFAM2ADDCH2ZERO + 1) = 0
            Memory(DFAM2ADDCH2FS) = 3 ' ain2
            Memory(DFAM2ADDCH2FS + 1) = 232
        End If

        ' number of averaged samples
        If opt1.Checked Then
            Memory(2) = 0
        ElseIf opt2.Checked Then
            Memory(2) = &H10
        ElseIf opt4.Checked Then
            Memory(2) = &H20
        ElseIf opt8.Checked Then
            Memory(2) = &H30
        End If

        ' Offsets
        If CPoint(txtOffset1.Text) < 0 Then
            ' Negative encoding: -1.5 gives 15, -1 gives 14, and Not gives 241. UpdateForm
            ' reverses this back to -1.5.
            Memory(DFAM2ADDCH1OFFSET) = Not (CByte(Math.Abs(CPoint(txtOffset1.Text) * 10) - 1))
        Else
            Memory(DFAM2ADDCH1OFFSET) = CByte(CPoint(txtOffset1.Text) * 10)
        End If
        If CPoint(txtOffset2.Text) < 0 Then
            Memory(DFAM2ADDCH2OFFSET) = Not (CByte(Math.Abs(CPoint(txtOffset2.Text) * 10) - 1))
        Else
            Memory(DFAM2ADDCH2OFFSET) = CByte(CPoint(txtOffset2.Text) * 10)
        End If

    End Sub

    ''' <summary>
    ''' Hides rather than disposes, matching FormClosing, so Memory and the control values survive
    ''' for the next showing.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' When the port is closed, this shows the driver's dialog first and gives up silently if the
    ''' port is still closed.
    ''' </summary>
    Private Sub btnID_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnID.Click
        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then
                Exit Sub
            End If
        End If
        If ReadID(CByte(txtAdd.Text), 110, 152, lblStatus) Then
            ' The version comes from response byte 3: the high nibble is the major number and the
            ' low nibble, in hex, is the minor. For example, &H1A shows "1.A".
            lblStatus.Text = "DFAM2 - Ver.: " & Format(clsDriver.RxData(3) \ 16, "") & "." & Hex(clsDriver.RxData(3) Mod 16)
        End If
    End Sub

    ''' <summary>
    ''' Requires a successful ReadID before any byte is fetched. The form is updated only after all
    ''' bytes have arrived, so a failed read leaves the controls as they were, with Memory partly
    ''' refreshed.
    ''' </summary>
    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        Dim k As Integer
        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then
                Exit Sub
            End If
        End If
        If Not ReadID(CByte(txtAdd.Text), 110, 152, lblStatus) Then
            Exit Sub
        End If
        ' Reads each address separately; address 0 is never read and keeps the &HFF from Load.
        For k = 1 To 79
            If Not ReadDFINEEPROM(CByte(txtAdd.Text), CByte(k), lblStatus) Then
                Exit Sub
            End If
            ' Takes the byte value from position 3 of the driver's last response after each
            ' successful ReadDFINEEPROM.
            Memory(k) = clsDriver.RxData(3)
        Next k
        UpdateForm()
        lblStatus.Text = ""
    End Sub

    ''' <summary>
    ''' Order matters: the port must be open, the ID must check out, and only then is Memory rebuilt
    ''' and written. Each ProgramDFINEEPROM is checked, and the first failure stops the remaining
    ''' writes.
    ''' </summary>
    Private Sub btnProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgram.Click
        ' This local hides the field of the same name, so this handler uses only the value parsed
        ' from txtAdd here.
        Dim ModuleAddress As Byte

        If Not clsDriver.PortOpen Then
            clsDriver.ShowDriver()
            If Not clsDriver.PortOpen Then
                Exit Sub
            End If
        End If
        ModuleAddress = CByte(txtAdd.Text)
        If Not ReadID(ModuleAddress, 110, 152, lblStatus) Then
            Exit Sub
        End If
        ' Must run before the writes, which send whatever Memory holds at bytes 1, 2, 6, 7 and 8
        ' to 15.
        UpdateEeprom()

        ' Writes are issued one byte per call, in address pairs for the 16-bit values. A stop
        ' midway can leave the high byte of a pair written and its low byte not.
        If Not ProgramDFINEEPROM(ModuleAddress, 1, Memory(1), lblStatus) Then
            Exit Sub
        End If
        If Not ProgramDFINEEPROM(ModuleAddress, 2, Memory(2), lblStatus) Then
            Exit Sub
        End If
        If Not ProgramDFINEEPROM(ModuleAddress, DFAM2ADDCH1OFFSET, Memory(DFAM2ADDCH1OFFSET), lblStatus) Then
            Exit Sub
        End If
        If Not ProgramDFINEEPROM(ModuleAddress, DFAM2ADDCH2OFFSET, Memory(DFAM2ADDCH2OFFSET), lblStatus) Then
            Exit Sub
        End If
        If Not ProgramDFINEEPROM(ModuleAddress, DFAM2ADDCH1ZERO, Memory(DFAM2ADDCH1ZERO), lblStatus) Then
            Exit Sub
        End If
        If Not ProgramDFINEEPROM(ModuleAddress, DFAM2ADDCH1ZERO + 1, Memory(DFAM2ADDCH1ZERO + 1), lblStatus) Then
            Exit Sub
        End If
        If Not ProgramDFINEEPROM(ModuleAddress, DFAM2ADDCH1FS, Memory(DFAM2ADDCH1FS), lblStatus) Then
            Exit Sub
        End If
        If Not ProgramDFINEEPROM(ModuleAddress, DFAM2ADDCH1FS + 1, Memory(DFAM2ADDCH1FS + 1), lblStatus) Then
            Exit Sub
        End If
        If Not ProgramDFINEEPROM(ModuleAddress, DFAM2ADDCH2ZERO, Memory(DFAM2ADDCH2ZERO), lblStatus) Then
            Exit Sub
        End If
        If Not ProgramDFINEEPROM(ModuleAddress, DFAM2ADDCH2ZERO + 1, Memory(DFAM2ADDCH2ZERO + 1), lblStatus) Then
            Exit Sub
        End If
        If Not ProgramDFINEEPROM(ModuleAddress, DFAM2ADDCH2FS, Memory(DFAM2ADDCH2FS), lblStatus) Then
            Exit Sub
        End If
        If Not ProgramDFINEEPROM(ModuleAddress, DFAM2ADDCH2FS + 1, Memory(DFAM2ADDCH2FS + 1), lblStatus) Then
            Exit Sub
        End If

        ' Reached only when all twelve writes report success.
        lblStatus.Text = LMsg(2)
    End Sub

    ''' <summary>
    ''' Hands this window's handle to the driver while the form is active.
    ''' </summary>
    Private Sub frmDFAM2Cfg_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        clsDriver.Locked = Me.Handle
    End Sub

    ''' <summary>
    ''' Clears the handle to zero when the form stops being the active window.
    ''' </summary>
    Private Sub frmDFAM2Cfg_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        clsDriver.Locked = CType(0, IntPtr)
    End Sub

    ''' <summary>
    ''' A close by the user is turned into a hide so the instance stays reusable. Closes for any
    ''' other reason proceed normally.
    ''' </summary>
    Private Sub frmDFAM2Cfg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = System.Windows.Forms.CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' The averaging group appears only when EndOfLineTesting is set; it is not hidden here
    ''' otherwise.
    ''' </summary>
    Private Sub frmDFAM2Cfg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim k As Integer

        If EndOfLineTesting Then
            grpSamples.Visible = True
        End If

        ' Every byte starts at &HFF until btnRead replaces addresses 1 to 79.
        For k = 0 To 255
            Memory(k) = &HFF
        Next k
        ' initialize combo box
        cmbCH1VZero0.Items.Clear()
        cmbCH1VZero0.Items.Add("0")
        cmbCH1VZero0.Items.Add("1")
        cmbCH1VZero0.SelectedIndex = 0
        cmbCH1AZero0.Items.Clear()
        cmbCH1AZero0.Items.Add("0")
        cmbCH1AZero0.Items.Add("4")
        cmbCH1AZero0.SelectedIndex = 0
        cmbCH2VZero0.Items.Clear()
        cmbCH2VZero0.Items.Add("0")
        cmbCH2VZero0.Items.Add("1")
        cmbCH2VZero0.SelectedIndex = 0
        cmbCH2AZero0.Items.Clear()
        cmbCH2AZero0.Items.Add("0")
        cmbCH2AZero0.Items.Add("4")
        cmbCH2AZero0.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' Enables only the inputs the checked channel 1 type uses: the zero combo and the two text
    ''' boxes for volt or current, and only the offset for pt100, pt1000 and ntc. optCH1OFF has no
    ''' branch, so checking it leaves every Enabled state as the previous branch set it.
    ''' </summary>
    Private Sub optCH1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optCH1Amp.CheckedChanged, optCH1Volt.CheckedChanged, optCH1OFF.CheckedChanged, optCH1PT100.CheckedChanged, optCH1PT1000.CheckedChanged, optCH1NTC.CheckedChanged
        If optCH1Volt.Checked Then
            cmbCH1VZero0.Enabled = True     ' volt
            txtCH1VFS0.Enabled = False
            txtCH1VZero1.Enabled = True
            txtCH1VFS1.Enabled = True
            cmbCH1AZero0.Enabled = False     ' amp
            txtCH1AFS0.Enabled = False
            txtCH1AZero4.Enabled = False
            txtCH1AFS4.Enabled = False
            txtCH1PT100Zero.Enabled = False     ' pt100
            txtCH1PT100FS.Enabled = False
            txtCH1PT1000Zero.Enabled = False    ' pt1000
            txtCH1PT1000FS.Enabled = False
            txtCH1NTCZero.Enabled = False ' ntc
            txtCH1NTCFS.Enabled = False
            txtOffset1.Enabled = False
        ElseIf optCH1Amp.Checked Then
            cmbCH1VZero0.Enabled = False     ' volt
            txtCH1VFS0.Enabled = False
            txtCH1VZero1.Enabled = False
            txtCH1VFS1.Enabled = False
            cmbCH1AZero0.Enabled = True     ' amp
            txtCH1AFS0.Enabled = False
            txtCH1AZero4.Enabled = True
            txtCH1AFS4.Enabled = True
            txtCH1PT100Zero.Enabled = False     ' pt100
            txtCH1PT100FS.Enabled = False
            txtCH1PT1000Zero.Enabled = False    ' pt1000
            txtCH1PT1000FS.Enabled = False
            txtCH1NTCZero.Enabled = False ' ntc
            txtCH1NTCFS.Enabled = False
            txtOffset1.Enabled = False
        ElseIf optCH1PT100.Checked Then
            cmbCH1VZero0.Enabled = False     ' volt
            txtCH1VFS0.Enabled = False
            txtCH1VZero1.Enabled = False
            txtCH1VFS1.Enabled = False
            cmbCH1AZero0.Enabled = False    ' amp
            txtCH1AFS0.Enabled = False
            txtCH1AZero4.Enabled = False
            txtCH1AFS4.Enabled = False
            txtCH1PT100Zero.Enabled = False ' pt100
            txtCH1PT100FS.Enabled = False
            txtCH1PT1000Zero.Enabled = False    ' pt1000
            txtCH1PT1000FS.Enabled = False
            txtCH1NTCZero.Enabled = False ' ntc
            txtCH1NTCFS.Enabled = False
            txtOffset1.Enabled = True
        ElseIf optCH1PT1000.Checked Then
            cmbCH1VZero0.Enabled = False     ' volt
            txtCH1VFS0.Enabled = False
            txtCH1VZero1.Enabled = False
            txtCH1VFS1.Enabled = False
            cmbCH1AZero0.Enabled = False    ' amp
            txtCH1AFS0.Enabled = False
            txtCH1AZero4.Enabled = False
            txtCH1AFS4.Enabled = False
            txtCH1PT100Zero.Enabled = False ' pt100
            txtCH1PT100FS.Enabled = False
            txtCH1PT1000Zero.Enabled = False    ' pt1000
            txtCH1PT1000FS.Enabled = False
            txtCH1NTCZero.Enabled = False ' ntc
            txtCH1NTCFS.Enabled = False
            txtOffset1.Enabled = True
        ElseIf optCH1NTC.Checked Then
            cmbCH1VZero0.Enabled = False     ' volt
            txtCH1VFS0.Enabled = False
            txtCH1VZero1.Enabled = False
            txtCH1VFS1.Enabled = False
            cmbCH1AZero0.Enabled = False    ' amp
            txtCH1AFS0.Enabled = False
            txtCH1AZero4.Enabled = False
            txtCH1AFS4.Enabled = False
            txtCH1PT100Zero.Enabled = False ' pt100
            txtCH1PT100FS.Enabled = False
            txtCH1PT1000Zero.Enabled = False    ' pt1000
            txtCH1PT1000FS.Enabled = False
            txtCH1NTCZero.Enabled = False ' ntc
            txtCH1NTCFS.Enabled = False
            txtOffset1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the channel 1 handler for channel 2's controls, with the same gap for optCH2OFF.
    ''' </summary>
    Private Sub optCH2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optCH2Amp.CheckedChanged, optCH2OFF.CheckedChanged, optCH2Volt.CheckedChanged, optCH2PT100.CheckedChanged, optCH2PT1000.CheckedChanged, optCH2NTC.CheckedChanged
        If optCH2Volt.Checked Then
            cmbCH2VZero0.Enabled = True     ' volt
            txtCH2VFS0.Enabled = False
            txtCH2VZero1.Enabled = True
            txtCH2VFS1.Enabled = True
            cmbCH2AZero0.Enabled = False     ' amp
            txtCH2AFS0.Enabled = False
            txtCH2AZero4.Enabled = False
            txtCH2AFS4.Enabled = False
            txtCH2PT100Zero.Enabled = False     ' pt100
            txtCH2PT100FS.Enabled = False
            txtCH2PT1000Zero.Enabled = False    ' pt1000
            txtCH2PT1000FS.Enabled = False
            txtCH2NTCZero.Enabled = False ' ntc
            txtCH2NTCFS.Enabled = False
            txtOffset2.Enabled = False
        ElseIf optCH2Amp.Checked Then
            cmbCH2VZero0.Enabled = False     ' volt
            txtCH2VFS0.Enabled = False
            txtCH2VZero1.Enabled = False
            txtCH2VFS1.Enabled = False
            cmbCH2AZero0.Enabled = True     ' amp
            txtCH2AFS0.Enabled = False
            txtCH2AZero4.Enabled = True
            txtCH2AFS4.Enabled = True
            txtCH2PT100Zero.Enabled = False     ' pt100
            txtCH2PT100FS.Enabled = False
            txtCH2PT1000Zero.Enabled = False    ' pt1000
            txtCH2PT1000FS.Enabled = False
            txtCH2NTCZero.Enabled = False ' ntc
            txtCH2NTCFS.Enabled = False
            txtOffset2.Enabled = False
        ElseIf optCH2PT100.Checked Then
            cmbCH2VZero0.Enabled = False     ' volt
            txtCH2VFS0.Enabled = False
            txtCH2VZero1.Enabled = False
            txtCH2VFS1.Enabled = False
            cmbCH2AZero0.Enabled = False    ' amp
            txtCH2AFS0.Enabled = False
            txtCH2AZero4.Enabled = False
            txtCH2AFS4.Enabled = False
            txtCH2PT100Zero.Enabled = False ' pt100
            txtCH2PT100FS.Enabled = False
            txtCH2PT1000Zero.Enabled = False    ' pt1000
            txtCH2PT1000FS.Enabled = False
            txtCH2NTCZero.Enabled = False ' ntc
            txtCH2NTCFS.Enabled = False
            txtOffset2.Enabled = True
        ElseIf optCH2PT1000.Checked Then
            cmbCH2VZero0.Enabled = False     ' volt
            txtCH2VFS0.Enabled = False
            txtCH2VZero1.Enabled = False
            txtCH2VFS1.Enabled = False
            cmbCH2AZero0.Enabled = False    ' amp
            txtCH2AFS0.Enabled = False
            txtCH2AZero4.Enabled = False
            txtCH2AFS4.Enabled = False
            txtCH2PT100Zero.Enabled = False ' pt100
            txtCH2PT100FS.Enabled = False
            txtCH2PT1000Zero.Enabled = False    ' pt1000
            txtCH2PT1000FS.Enabled = False
            txtCH2NTCZero.Enabled = False ' ntc
            txtCH2NTCFS.Enabled = False
            txtOffset2.Enabled = True
        ElseIf optCH2NTC.Checked Then
            cmbCH2VZero0.Enabled = False     ' volt
            txtCH2VFS0.Enabled = False
            txtCH2VZero1.Enabled = False
            txtCH2VFS1.Enabled = False
            cmbCH2AZero0.Enabled = False    ' amp
            txtCH2AFS0.Enabled = False
            txtCH2AZero4.Enabled = False
            txtCH2AFS4.Enabled = False
            txtCH2PT100Zero.Enabled = False ' pt100
            txtCH2PT100FS.Enabled = False
            txtCH2PT1000Zero.Enabled = False    ' pt1000
            txtCH2PT1000FS.Enabled = False
            txtCH2NTCZero.Enabled = False ' ntc
            txtCH2NTCFS.Enabled = False
            txtOffset2.Enabled = True
        End If
    End Sub

    Private Sub txtBoxes_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.Enter
        Me.txtAdd.SelectAll()
    End Sub

    ''' <summary>
    ''' Only keys that InputDigit accepts reach txtAdd. Every other key is swallowed.
    ''' </summary>
    Private Sub txtBoxes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdd.KeyPress
        Dim KeyAscii As Integer

        KeyAscii = Asc(e.KeyChar)
        If InputDigit(KeyAscii) Then
            ' do nothing
        Else
            ' Enter moves focus to btnProgram, which also fires txtAdd_LostFocus and clamps the
            ' address.
            If KeyAscii = Keys.Enter Then
                btnProgram.Focus()
            End If
            e.Handled = True
        End If
    End Sub

    Private Sub txtBoxes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtAdd.MouseDown
        Me.txtAdd.SelectAll()
    End Sub

    ''' <summary>
    ''' Clamps the address to 1 through 254. Non-numeric text gives Val 0, so it becomes "1".
    ''' </summary>
    Private Sub txtAdd_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd.LostFocus
        If Val(txtAdd.Text) < 1 Then
            txtAdd.Text = "1"
        End If
        If Val(txtAdd.Text) > 254 Then
            txtAdd.Text = "254"
        End If
        ' Stores the clamped address in the field; none of the shown handlers read it.
        ModuleAddress = CByte(Val(txtAdd.Text))
    End Sub

    Private Sub txtVZero_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCH1VZero1.Enter, txtCH2VZero1.Enter
        CType(sender, TextBox).SelectAll()
    End Sub

    ''' <summary>
    ''' Accepts InputDigit keys plus '.', ',' and '-', so signed decimals can be typed. Other keys
    ''' are dropped.
    ''' </summary>
    Private Sub txtVZero_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCH1VZero1.KeyPress, txtCH2VZero1.KeyPress
        Dim KeyAscii As Integer

        KeyAscii = Asc(e.KeyChar)
        If InputDigit(KeyAscii) OrElse e.KeyChar = "." OrElse e.KeyChar = "," OrElse e.KeyChar = "-" Then
            ' do nothing
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Limits the entered point to ±32767 so that UpdateEeprom's conversion into a Short stays in
    ''' range.
    ''' </summary>
    Private Sub txtVZero_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCH1VZero1.LostFocus, txtCH2VZero1.LostFocus
        With CType(sender, TextBox)
            If CPoint(.Text) < -32767 Then
                .Text = "-32767"
            End If
            If CPoint(.Text) > 32767 Then
                .Text = "32767"
            End If
        End With
    End Sub

    Private Sub txtVZero_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtCH1VZero1.MouseDown, txtCH2VZero1.MouseDown
        CType(sender, TextBox).SelectAll()
    End Sub

    Private Sub txtVFS_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCH1VFS1.Enter, txtCH2VFS1.Enter
        CType(sender, TextBox).SelectAll()
    End Sub

    Private Sub txtVFS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCH1VFS1.KeyPress, txtCH2VFS1.KeyPress
        Dim KeyAscii As Integer

        KeyAscii = Asc(e.KeyChar)
        If InputDigit(KeyAscii) OrElse e.KeyChar = "." OrElse e.KeyChar = "," OrElse e.KeyChar = "-" Then
            ' do nothing
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same ±32767 limit for the full-scale value, which is also converted with CInt and split into
    ''' two bytes.
    ''' </summary>
    Private Sub txtVFS_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCH1VFS1.LostFocus, txtCH2VFS1.LostFocus
        With CType(sender, TextBox)
            If CPoint(.Text) < -32767 Then
                .Text = "-32767"
            End If
            If CPoint(.Text) > 32767 Then
                .Text = "32767"
            End If
        End With
    End Sub

    Private Sub txtVFS_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtCH1VFS1.MouseDown, txtCH2VFS1.MouseDown
        CType(sender, TextBox).SelectAll()
    End Sub

    Private Sub txtAZero4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCH1AZero4.Enter, txtCH2AZero4.Enter
        CType(sender, TextBox).SelectAll()
    End Sub

    Private Sub txtAZero4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCH1AZero4.KeyPress, txtCH2AZero4.KeyPress
        Dim KeyAscii As Integer

        KeyAscii = Asc(e.KeyChar)
        If InputDigit(KeyAscii) OrElse e.KeyChar = "." OrElse e.KeyChar = "," OrElse e.KeyChar = "-" Then
            ' do nothing
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same limits for the current-mode zero point.
    ''' </summary>
    Private Sub txtAZero4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCH1AZero4.LostFocus, txtCH2AZero4.LostFocus
        With CType(sender, TextBox)
            If CPoint(.Text) < -32767 Then
                .Text = "-32767"
            End If
            If CPoint(.Text) > 32767 Then
                .Text = "32767"
            End If
        End With
    End Sub

    Private Sub txtAZero4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtCH1AZero4.MouseDown, txtCH2AZero4.MouseDown
        CType(sender, TextBox).SelectAll()
    End Sub

    Private Sub txtAFS4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCH1AFS4.Enter, txtCH2AFS4.Enter
        CType(sender, TextBox).SelectAll()
    End Sub

    Private Sub txtAFS4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCH1AFS4.KeyPress, txtCH2AFS4.KeyPress
        Dim KeyAscii As Integer

        KeyAscii = Asc(e.KeyChar)
        If InputDigit(KeyAscii) OrElse e.KeyChar = "." OrElse e.KeyChar = "," OrElse e.KeyChar = "-" Then
            ' do nothing
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same limits for the current-mode full scale.
    ''' </summary>
    Private Sub txtAFS4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCH1AFS4.LostFocus, txtCH2AFS4.LostFocus
        With CType(sender, TextBox)
            If CPoint(.Text) < -32767 Then
                .Text = "-32767"
            End If
            If CPoint(.Text) > 32767 Then
                .Text = "32767"
            End If
        End With
    End Sub

    Private Sub txtAFS4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtCH1AFS4.MouseDown, txtCH2AFS4.MouseDown
        CType(sender, TextBox).SelectAll()
    End Sub

    Private Sub txtOffset_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOffset1.Enter, txtOffset2.Enter
        CType(sender, TextBox).SelectAll()
    End Sub

    Private Sub txtOffset_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOffset1.KeyPress, txtOffset2.KeyPress
        Dim KeyAscii As Integer

        KeyAscii = Asc(e.KeyChar)
        If InputDigit(KeyAscii) OrElse e.KeyChar = "." OrElse e.KeyChar = "," OrElse e.KeyChar = "-" Then
            ' do nothing
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The limits -12.8 and 12.7 are the signed-byte range -128 to 127 divided by ten, which is how
    ''' UpdateEeprom stores offsets.
    ''' </summary>
    Private Sub txtOffset_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOffset1.LostFocus, txtOffset2.LostFocus
        With CType(sender, TextBox)
            If CPoint(.Text) < -12.8 Then
                .Text = "-12.8"
            End If
            If CPoint(.Text) > 12.7 Then
                .Text = "12.7"
            End If
            ' Rewrites the value with exactly one decimal, matching the tenths resolution stored
            ' in the byte.
            .Text = Format(CPoint(.Text), "0.0")
        End With
    End Sub

    Private Sub txtOffset_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtOffset1.MouseDown, txtOffset2.MouseDown
        CType(sender, TextBox).SelectAll()
    End Sub

    ''' <summary>
    ''' Swallows keystrokes so the current-mode zero stays one of the two items added in Load.
    ''' </summary>
    Private Sub cmbAZero0_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbCH1AZero0.KeyDown, cmbCH2AZero0.KeyDown
        e.SuppressKeyPress = True
    End Sub

    ''' <summary>
    ''' Same for the volt-mode zero combo, whose items are "0" and "1".
    ''' </summary>
    Private Sub cmbVZero0_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbCH1VZero0.KeyDown, cmbCH2VZero0.KeyDown
        e.SuppressKeyPress = True
    End Sub

End Class
