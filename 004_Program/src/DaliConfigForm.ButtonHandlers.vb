' Button handlers for a form that configures a DALI output module through the shared serial driver
' clsDriver. The ID, Program and Read handlers share one sequence: open the port (offering the
' driver dialog), wait for pending receptions, lock the driver to this form's handle, load
' MaxRetry, take the module address, check the module with ReadID, act, then reset the lock. Lamp,
' memory, preset and poll buttons send single commands through SetDFOUT with command 16 (&H10) to
' ModuleAddress. Load and Save keep the dgvGroup mapping grid in a 512-byte file, and Reproduce
' replays stored levels. The polling timer tmrPoll is paused around operations that would compete
' with it for the port.
Imports System.IO
Imports DXPDriver

Partial Public Class DaliConfigForm
  Inherits System.Windows.Forms.Form


  ''' <summary>
  ''' Reads the module's ID and shows its version; polling is stopped so no poll traffic interleaves
  ''' with the ID exchange.
  ''' </summary>
  Private Sub btnID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnID.Click
    Dim mLocked As IntPtr = Nothing

    ' Verifica se porta è aperta
    If clsDriver.PortOpen = False Then
      clsDriver.ShowDriver()
      If clsDriver.PortOpen = False Then Exit Sub
    End If


    tmrPoll.Enabled = False

    clsDriver.WaitPendingRx()

    clsDriver.Locked = Me.Handle

    MaxRetry = clsDriver.SetRetry

    ' On a successful ReadID the version byte RxData(3) is split into nibbles: high nibble as
    ' decimal, low nibble as hex, so &H2B shows "DFDALI - Ver.: 2.B". A failed ReadID still falls
    ' through to the lock reset below.
    ModuleAddress = Val(txtAdd.Text)

    ' Prova a leggere ID del modulo di Dynamic Lighting
    If ReadID(ModuleAddress, &H6F, &HA3, lblStatus) = True Then lblStatus.Text = "DFDALI - Ver.: " & Format(clsDriver.RxData(3) \ 16) & "." & Hex(clsDriver.RxData(3) Mod &H10S)

    ' Restart polling se siamo nella pagina dello status
    If (tabDALI.SelectedTab Is tpgStatus) Then tmrPoll.Enabled = True

    ' mLocked is never assigned, so Locked goes back to the default IntPtr, undoing the lock set
    ' to Me.Handle above.
    clsDriver.Locked = mLocked

  End Sub

  ''' <summary>
  ''' Fills the mapping grid from a file in the layout btnSave writes: cell (column m, row n) is
  ''' byte n*32+m, and any nonzero byte marks it "X".
  ''' </summary>
  Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
    Dim LMem(511) As Byte, n As Integer, m As Integer

    dlgOpen.Filter = LMsg(89)
    dlgOpen.FilterIndex = 1
    dlgOpen.FileName = ""
    If dlgOpen.ShowDialog() = DialogResult.OK Then
      If dlgOpen.FileName = "" Then Exit Sub
      Dim strm As New FileStream(dlgOpen.FileName, FileMode.Open)
      Dim rr As New BinaryReader(strm)
      ' ReadBytes replaces LMem with an array as long as the file. A file shorter than the 512
      ' bytes btnSave writes is padded with 0, so its missing cells are shown empty.
      LMem = rr.ReadBytes(strm.Length)
      rr.Close()
      ' ReDim Preserve only grows the array; bytes past 511 in a longer file are kept but never
      ' read.
      If LMem.Length < 512 Then ReDim Preserve LMem(511)

      ' Carica il tutto nella matrice di mapping
      For n = 0 To NROWSCMD
        ' The offset n*32+m stays inside the 512-byte buffer only while NROWSCMD is at most 15.
        For m = 0 To 31
          If LMem(n * 32 + m) = 0 Then
            dgvGroup.Item(m, n).Value = ""
          Else
            dgvGroup.Item(m, n).Value = "X"
          End If
        Next m
      Next n
      lblStatus.Text = dlgOpen.FileName
    End If
  End Sub

  ''' <summary>
  ''' Recalls a stored memory; each button's Tag is the offset added to CMD_RECALL1 to pick the
  ''' memory.
  ''' </summary>
  Private Sub btnMemory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMemory15.Click, btnMemory14.Click, btnMemory13.Click, btnMemory12.Click, btnMemory11.Click, btnMemory10.Click, btnMemory9.Click, btnMemory8.Click, btnMemory7.Click, btnMemory6.Click, btnMemory5.Click, btnMemory4.Click, btnMemory3.Click, btnMemory2.Click, btnMemory1.Click, btnMemory0.Click

    ' Delete pending messages
    lblStatus.Text = ""

    ' Define destination
    If optBroadcast.Checked = True Then
      Destination = 0
    ElseIf optGroup.Checked = True Then
      ' Group and single numbers are typed 1-based: group 1 maps to CMD_GROUP1 and single 1 to
      ' address 1. Non-numeric text makes CInt throw; if no option is checked, Destination keeps
      ' its previous value.
      Destination = CInt(txtGroup.Text) - 1 + CMD_GROUP1
    ElseIf optSingle.Checked = True Then
      Destination = CInt(txtSingle.Text) - 1 + &H1S
    End If

    ' ExecuteCmd command
    SetDFOUT(16, ModuleAddress, Destination, CMD_RECALL1 + CByte(DirectCast(sender, Button).Tag))

  End Sub

  ''' <summary>
  ''' Switches one output off by sending level 0 to the address derived from the button's Tag.
  ''' </summary>
  Private Sub btnOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOff0.Click, btnOff3.Click, btnOff2.Click, btnOff1.Click, btnOff16.Click, btnOff24.Click, btnOff31.Click, btnOff28.Click, btnOff17.Click, btnOff18.Click, btnOff25.Click, btnOff19.Click, btnOff21.Click, btnOff30.Click, btnOff22.Click, btnOff26.Click, btnOff29.Click, btnOff20.Click, btnOff27.Click, btnOff23.Click, btnOff8.Click, btnOff15.Click, btnOff12.Click, btnOff9.Click, btnOff14.Click, btnOff10.Click, btnOff13.Click, btnOff11.Click, btnOff7.Click, btnOff4.Click, btnOff6.Click, btnOff5.Click, btnOff64.Click, btnOff32.Click, btnOff63.Click, btnOff62.Click, btnOff61.Click, btnOff60.Click, btnOff59.Click, btnOff58.Click, btnOff57.Click, btnOff56.Click, btnOff55.Click, btnOff54.Click, btnOff53.Click, btnOff52.Click, btnOff51.Click, btnOff50.Click, btnOff49.Click, btnOff48.Click, btnOff47.Click, btnOff46.Click, btnOff45.Click, btnOff44.Click, btnOff43.Click, btnOff42.Click, btnOff41.Click, btnOff40.Click, btnOff39.Click, btnOff38.Click, btnOff37.Click, btnOff36.Click, btnOff35.Click, btnOff34.Click, btnOff33.Click
    Dim V2 As Byte, N As Integer

    N = CInt(DirectCast(sender, Button).Tag)

    If chk33.Checked = True Then
      If (N = STORE_DTR_SCENE) Then
        V2 = CByte(Val(txtNewAdd32.Text))
      Else
        ' Only the low five bits of the Tag are used, so Tag 5 gives address 6, or &H26 when chk33
        ' selects the upper bank; Tag 37 gives the same result as Tag 5.
        V2 = CByte((N And &H1F) + &H21)
      End If
    Else
      If (N = STORE_DTR_SCENE) Then
        V2 = CByte(Val(txtNewAdd32.Text))
      Else
        V2 = CByte((N And &H1F) + &H1)
      End If
    End If

    lblStatus.Text = ""
    SetDFOUT(16, ModuleAddress, V2, 0)
  End Sub

  ''' <summary>
  ''' Same address derivation as btnOff_Click, but sends level 100 to switch the output fully on.
  ''' </summary>
  Private Sub btnOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOn0.Click, btnOn3.Click, btnOn2.Click, btnOn1.Click, btnOn29.Click, btnOn30.Click, btnOn16.Click, btnOn24.Click, btnOn28.Click, btnOn17.Click, btnOn18.Click, btnOn19.Click, btnOn31.Click, btnOn25.Click, btnOn21.Click, btnOn26.Click, btnOn23.Click, btnOn27.Click, btnOn20.Click, btnOn22.Click, btnOn13.Click, btnOn14.Click, btnOn8.Click, btnOn12.Click, btnOn15.Click, btnOn9.Click, btnOn10.Click, btnOn11.Click, btnOn6.Click, btnOn4.Click, btnOn7.Click, btnOn5.Click, btnOn64.Click, btnOn32.Click, btnOn63.Click, btnOn62.Click, btnOn61.Click, btnOn60.Click, btnOn59.Click, btnOn58.Click, btnOn57.Click, btnOn56.Click, btnOn55.Click, btnOn54.Click, btnOn53.Click, btnOn52.Click, btnOn51.Click, btnOn50.Click, btnOn49.Click, btnOn48.Click, btnOn47.Click, btnOn46.Click, btnOn45.Click, btnOn44.Click, btnOn43.Click, btnOn42.Click, btnOn41.Click, btnOn40.Click, btnOn39.Click, btnOn38.Click, btnOn37.Click, btnOn36.Click, btnOn35.Click, btnOn34.Click, btnOn33.Click
    Dim V2 As Byte, N As Integer

    N = CInt(DirectCast(sender, Button).Tag)

    If chk33.Checked = True Then
      If (N = STORE_DTR_SCENE) Then
        V2 = CByte(Val(txtNewAdd32.Text))
      Else
        V2 = CByte((N And &H1F) + &H21)
      End If
    Else
      If (N = STORE_DTR_SCENE) Then
        V2 = CByte(Val(txtNewAdd32.Text))
      Else
        V2 = CByte((N And &H1F) + &H1)
      End If
    End If

    lblStatus.Text = ""
    SetDFOUT(16, ModuleAddress, V2, 100)
  End Sub

  ''' <summary>
  ''' Sends CMD_POLLOFF to the module, then refreshes the status once by calling the tick handler
  ''' directly after a 250 ms wait, with the timer stopped so the two polls cannot overlap.
  ''' </summary>
  Private Sub btnPollOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPollOff0.Click
    lblStatus.Text = ""
    SetDFOUT(16, ModuleAddress, 0, CMD_POLLOFF)

    ' Disable polling
    tmrPoll.Enabled = False

    ' Aspetta che i messaggi arrivino a destinazione e lancia poll
    modCommon.WaitFor(250)
    tmrPoll_Tick(sender, e)

    ' Riabilita il polling
    tmrPoll.Enabled = True

  End Sub

  Private Sub btnPollOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPollOn0.Click
    lblStatus.Text = ""
    SetDFOUT(16, ModuleAddress, 0, CMD_POLLON)

    ' Disabilita il polling
    tmrPoll.Enabled = False

    ' Aspetta che i messaggi arrivino a destinazione e lancia poll
    modCommon.WaitFor(250)
    tmrPoll_Tick(sender, e)

    ' Riabilita il polling
    tmrPoll.Enabled = True
  End Sub

  ''' <summary>
  ''' The level text goes through Val and CByte, so a value above 255 raises an overflow.
  ''' </summary>
  Private Sub btnPreset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreset.Click
    ' Sends the preset
    SetDFOUT(16, ModuleAddress, 0, CByte(Val(txtPreset.Text)))
  End Sub

  ''' <summary>
  ''' Writes the address options to the module's EEPROM after confirming the module answers ReadID.
  ''' </summary>
  Private Sub btnProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgram.Click
    Dim b As Byte
    Dim mLocked As IntPtr = Nothing

    ' Verifica se porta è aperta
    If clsDriver.PortOpen = False Then
      clsDriver.ShowDriver()
      If clsDriver.PortOpen = False Then Exit Sub
    End If

    clsDriver.WaitPendingRx()

    clsDriver.Locked = Me.Handle

    MaxRetry = clsDriver.SetRetry

    ModuleAddress = CByte(Val(txtAdd.Text))

    ' Prova a leggere ID del modulo prima di cominciare
    If ReadID(ModuleAddress, &H6F, &HA3, lblStatus) = False Then GoTo CmdError

    Windows.Forms.Cursor.Current = Cursors.WaitCursor

    ' Flag byte: bit 0 is chkAddress, bit 1 is chkReg, and chkReg counts only when chkAddress is
    ' set, so b is 0, 1 or 3. btnRead_Click decodes the same bits.
    If chkAddress.Checked = True Then
      b = 1
      If chkReg.Checked = True Then b += 2S
    Else
      b = 0
    End If

    ' On any failure the jump skips clearing lblStatus, so the error text left by the called
    ' routine stays visible.
    If ProgramDFOUTEEPROM(ModuleAddress, 1, b, lblStatus) = False Then GoTo CmdError

    ' Program has been completed
    lblStatus.Text = ""

    ' Good exit
CmdError:
    Windows.Forms.Cursor.Current = Cursors.Default
    clsDriver.Locked = mLocked
  End Sub

  ''' <summary>
  ''' Reads the EEPROM flag byte back and sets the two checkboxes from it, using the same lock and
  ''' ReadID sequence as btnProgram_Click.
  ''' </summary>
  Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
    Dim mLocked As IntPtr = Nothing

    ' Verifica se porta è aperta
    If clsDriver.PortOpen = False Then
      clsDriver.ShowDriver()
      If clsDriver.PortOpen = False Then Exit Sub
    End If

    clsDriver.WaitPendingRx()

    clsDriver.Locked = Me.Handle

    MaxRetry = clsDriver.SetRetry

    ModuleAddress = CByte(Val(txtAdd.Text))

    ' Prova a leggere ID del modulo prima di cominciare
    If ReadID(ModuleAddress, &H6F, &HA3, lblStatus) = False Then GoTo CmdError

    Windows.Forms.Cursor.Current = Cursors.WaitCursor

    ' Legge la configurazione dalla EEPROM
    If ReadDFOUTEEPROM(ModuleAddress, 1, lblStatus) = False Then GoTo CmdError
    ' Bit 0 of RxData(3) drives chkAddress and bit 1 drives chkReg, mirroring the byte
    ' btnProgram_Click writes.
    If (clsDriver.RxData(3) And &H1S) <> 0S Then chkAddress.Checked = True Else chkAddress.Checked = False
    If (clsDriver.RxData(3) And &H2S) <> 0S Then chkReg.Checked = True Else chkReg.Checked = False

    ' Program has been completed
    lblStatus.Text = ""

    ' Good exit
CmdError:
    Windows.Forms.Cursor.Current = Cursors.Default
    clsDriver.Locked = mLocked

  End Sub

  ''' <summary>
  ''' For each address from 33 up to STORE_DTR_SCENE, sends CMD_SAVEADD then CMD_RESETADD, waiting
  ''' 250 ms between addresses; the first failed send ends the loop. If STORE_DTR_SCENE is below 33,
  ''' nothing is sent.
  ''' </summary>
  Private Sub btnRecover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecover.Click
    Dim N As Integer

    For N = 33 To STORE_DTR_SCENE
      If (SetDFOUT(&H10S, ModuleAddress, CMD_SAVEADD, CByte(N))) = False Then Exit For
      If (SetDFOUT(&H10S, ModuleAddress, CMD_RESETADD, CByte(N))) = False Then Exit For
      WaitFor(250)
    Next
  End Sub

  ''' <summary>
  ''' Replays a saved status file: byte N-1 is the level sent to destination N, for N from 1 to 32.
  ''' </summary>
  Private Sub btnReproduce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReproduce.Click
    Dim V As Integer, N As Integer

    ' Any runtime error, such as a file shorter than 32 bytes, jumps to the cleanup that restarts
    ' polling and resets the cursors. A cancelled dialog reaches the same cleanup.
    On Error GoTo CmdError

    ' Disable polling
    tmrPoll.Enabled = False

    dlgOpen.Filter = LMsg(90)
    dlgOpen.FilterIndex = 1
    dlgOpen.FileName = ""
    If dlgOpen.ShowDialog() = DialogResult.OK Then
      If dlgOpen.FileName = "" Then Exit Sub
      ' Open model file
      Dim strm As New FileStream(dlgOpen.FileName, FileMode.Open)
      Dim rr As New BinaryReader(strm)
      StatusMemory = rr.ReadBytes(strm.Length)
      rr.Close()
      ' When a cursor is changed in one component, the other one is automatically change as well
      Windows.Forms.Cursor.Current = Cursors.WaitCursor
      dgvStatus.Cursor = Cursors.WaitCursor
      ' Send the preset commands
      For N = 1 To 32
        ' Bytes above 100 are skipped, so a file can leave a destination unchanged; a byte cannot
        ' be below 0.
        V = StatusMemory(N - 1)
        ' Do send the preset just if between 0 and 100
        If V > 100 Then Continue For
        lblStatus.Text = ""
        ' The 250 ms wait after each send gives a DALI reply time to arrive before the next
        ' preset.
        SetDFOUT(&H10S, ModuleAddress, N, V)
        ' If DALI an answer is expected
        WaitFor(250)
      Next
      lblStatus.Text = dlgOpen.FileName
    End If

    ' Good exit
CmdError:
    tmrPoll.Enabled = True
    Windows.Forms.Cursor.Current = Cursors.Default
    dgvStatus.Cursor = Cursors.Default
  End Sub

  ''' <summary>
  ''' Restores the default mapping: each TextBox on tpgMapping whose Tag is N (0 to 31) gets N+1. A
  ''' Tag that is not numeric makes CInt throw.
  ''' </summary>
  Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
    Dim N As Integer, ctl As Object

    For N = 0 To 31
      For Each ctl In tpgMapping.Controls
        If TypeOf ctl Is TextBox Then
          If CInt(DirectCast(ctl, TextBox).Tag) = N Then
            DirectCast(ctl, TextBox).Text = Format(N + 1)
          End If
        End If
      Next
    Next

  End Sub

  ''' <summary>
  ''' Writes the grid as 512 bytes, one per cell at n*32+m, with 1 for a marked cell and 0
  ''' otherwise; btnLoad_Click reads this layout back.
  ''' </summary>
  Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
    Dim LMem(511) As Byte, m As Integer, n As Integer

    dlgSave.Filter = LMsg(89)
    dlgSave.FilterIndex = 1
    dlgSave.DefaultExt = ".DALI"
    If dlgSave.ShowDialog() = DialogResult.OK AndAlso dlgSave.FileName <> "" Then
      Try
        ' Salva il tutto nella matrice
        For n = 0 To NROWSCMD
          For m = 0 To 31
            If dgvGroup.Item(m, n).Value IsNot "" Then
              LMem(n * 32 + m) = 1
            Else
              LMem(n * 32 + m) = 0
            End If
          Next m
        Next n
        ' WriteAllBytes creates or overwrites the file. Any exception during the save is shown in
        ' a message box rather than propagated.
        File.WriteAllBytes(dlgSave.FileName, LMem)
      Catch ex As Exception
        MessageBox.Show(ex.Message)
      End Try
    End If
  End Sub

  ''' <summary>
  ''' Checks every mapping checkbox whose name starts with "chkMap" and whose Tag is 0 to 31, and
  ''' clears the one tagged 32.
  ''' </summary>
  Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
    Dim n As Integer, ctl As Object

    For n = 0 To 32
      For Each ctl In tpgMapping.Controls
        If TypeOf ctl Is CheckBox Then
          If LeftStr(DirectCast(ctl, CheckBox).Name, 6) = "chkMap" Then
            If CInt(DirectCast(ctl, CheckBox).Tag) = n Then
              If n < 32 Then
                DirectCast(ctl, CheckBox).Checked = True
              Else
                DirectCast(ctl, CheckBox).Checked = False
              End If
            End If
          End If
        End If
      Next
    Next
  End Sub

End Class
