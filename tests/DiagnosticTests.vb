Imports System.IO
Imports System.Reflection
Imports Diagnostic

''' <summary>
''' The Test menu's jobs through clsDiagnostic against the DXPDriver stand-in's sample bus, and the
''' spy decoder's rules on captured frames.
''' </summary>
Public Class DiagnosticTests

    ''' <summary>
    ''' Searches the form's nested containers for the named control and takes the first match, so a
    ''' missing name throws on the empty result rather than returning Nothing.
    ''' </summary>
    Private Shared Function Ctl(ByVal f As Form, ByVal name As String) As Object
        Return f.Controls.Find(name, True)(0)
    End Function

    ''' <summary>
    ''' Reads a module's shared field, public or private, by reflection in the Diagnostic assembly;
    ''' a wrong module name gives Nothing from GetType, and the GetField call then throws.
    ''' </summary>
    Private Shared Function ModuleField(ByVal m As String, ByVal name As String) As FieldInfo
        Return GetType(clsDiagnostic).Assembly.GetType("Diagnostic." & m).GetField(name, BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic)
    End Function

    ' Puts frames (7 bytes each: 55 83 c a dh dl and one more) in the spy buffer and decodes them.
    Private Shared Function Decode(ByVal frm As frmSpy, ByVal ParamArray frames()() As Byte) As String()
        ' An array is a reference, so the bytes copied below land in the very buffer the decoder
        ' reads.
        Dim buf() As Byte = CType(ModuleField("modPublic", "SpyBuffer").GetValue(Nothing), Byte())
        Dim n As Integer = 0
        For Each f As Byte() In frames
            ' Frame i starts at byte 7 * i, and its seventh byte is always written as zero.
            Array.Copy(New Byte() {&H55, &H83, f(0), f(1), f(2), f(3), 0}, 0, buf, n, 7)
            n += 7
        Next
        ' The index is set to the bytes written, so the decoder sees exactly these frames; twelve
        ' frames give 84.
        ModuleField("modPublic", "Index").SetValue(Nothing, n)
        Dim rtb As RichTextBox = CType(Ctl(frm, "rtbSpy"), RichTextBox)
        ' The decoder is called by reflection with the spy form, whose check boxes act as filters,
        ' and writes its lines into the rich text box.
        GetType(clsDiagnostic).Assembly.GetType("Diagnostic.SpyBufferDecoder").GetMethod("DecodeVPWMTBE").Invoke(Nothing, New Object() {frm, rtb})
        ' Splitting on either line ending and dropping empty entries leaves one element per frame
        ' shown.
        Return rtb.Text.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    <Fact>
    Public Sub Send_ComposedCommandShowsReply_EmptyAddressShowsNoAnswer()
        ' ShowMessage opens the form, and the test then reaches it through the shared frmMsg
        ' field.
        clsDiagnostic.ShowMessage()
        Dim f As Form = clsDiagnostic.frmMsg
        Try
            CType(Ctl(f, "txtAddress"), TextBox).Text = "1"
            CType(Ctl(f, "txtMemAddress"), TextBox).Text = "14"
            CType(Ctl(f, "opt60"), RadioButton).Checked = True
            ' The composed message follows the boxes: address 1 becomes 01, and memory address 14
            ' becomes 0E.
            Assert.Equal("60010E33", CType(Ctl(f, "txtMessage"), TextBox).Text)
            CType(Ctl(f, "btnSend"), Button).PerformClick()
            Assert.Equal("E0010E41", CType(Ctl(f, "txtAck"), TextBox).Text)
            ' The reply's last byte is copied back into the data box.
            Assert.Equal("41", CType(Ctl(f, "txtMemData"), TextBox).Text)

            ' A typed message is sent as it stands, here to address C8 (200), where no module
            ' answers.
            CType(Ctl(f, "txtMessage"), TextBox).Text = "60C80E33"
            CType(Ctl(f, "btnSend"), Button).PerformClick()
            Assert.Equal("000000F0", CType(Ctl(f, "txtAck"), TextBox).Text)

            ' DFCK 1 extended memory 1A5 (421): the unit digit carries the offset of 2 and the DFCK answers.
            CType(Ctl(f, "txtMemAddress"), TextBox).Text = "421"
            ' The data box gives the message's last byte, 00 here.
            CType(Ctl(f, "txtMemData"), TextBox).Text = "00"
            CType(Ctl(f, "opt45"), RadioButton).Checked = True
            ' 421 is hex 1A5, and it follows the unit digit.
            Assert.Equal("4531A500", CType(Ctl(f, "txtMessage"), TextBox).Text)
            CType(Ctl(f, "btnSend"), Button).PerformClick()
            Assert.Equal("C531A500", CType(Ctl(f, "txtAck"), TextBox).Text)
            ' A small memory address keeps its low byte.
            CType(Ctl(f, "txtMemAddress"), TextBox).Text = "5"
            ' Address 1 is still in the box and gives the 01 after the code.
            CType(Ctl(f, "opt58"), RadioButton).Checked = True
            Assert.Equal("58010500", CType(Ctl(f, "txtMessage"), TextBox).Text)
            ' The boot codes have the filler digit: eight digits.
            CType(Ctl(f, "opt72"), RadioButton).Checked = True
            ' The boot code's message ignores the address and memory boxes.
            Assert.Equal("72330000", CType(Ctl(f, "txtMessage"), TextBox).Text)
            ' The boxes that a code's message reads are open to the user.
            CType(Ctl(f, "opt20"), RadioButton).Checked = True
            Assert.True(CType(Ctl(f, "txtMemData"), TextBox).Enabled)
            CType(Ctl(f, "opt33"), RadioButton).Checked = True
            Assert.True(CType(Ctl(f, "txtMemAddress"), TextBox).Enabled)
        Finally
            ' The form is closed even when an assert fails.
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Memory_ReadChangeWriteReadBack_SilentAddressReadsNothing()
        clsDiagnostic.ShowMemory()
        Dim f As Form = clsDiagnostic.frmMem
        Try
            Dim grid As DataGridView = CType(Ctl(f, "dgvMemory"), DataGridView)
            ' The memory area is chosen first, and the address, start and length then select what
            ' btnRead fetches.
            CType(Ctl(f, "cmbMemory"), ComboBox).SelectedItem = "DFIN EEPROM"
            CType(Ctl(f, "txtAddress"), TextBox).Text = "3"
            CType(Ctl(f, "txtStart"), TextBox).Text = "0"
            CType(Ctl(f, "txtLength"), TextBox).Text = "20"
            CType(Ctl(f, "btnRead"), Button).PerformClick()
            Assert.Equal(2, grid.Rows.Count)
            ' The first byte of this area holds the module's own address, 03 for address 3.
            Assert.Equal("03", grid.Rows(0).Cells(0).Value)     ' own address
            Assert.Equal("91", grid.Rows(0).Cells(14).Value)    ' type
            ' Row headers show the row's start offset in hex, so the second row begins at 10.
            Assert.Equal("10", grid.Rows(1).HeaderCell.Value)

            ' After the cell is edited, the grid is cleared before the second read, so A7 can only
            ' come back from the module.
            grid.Rows(1).Cells(2).Value = "A7"
            CType(Ctl(f, "btnWrite"), Button).PerformClick()
            grid.Rows.Clear()
            CType(Ctl(f, "btnRead"), Button).PerformClick()
            Assert.Equal("A7", grid.Rows(1).Cells(2).Value)
            ' A successful exchange leaves the status label empty.
            Assert.Equal("", CType(Ctl(f, "lblStatus"), Label).Text)

            CType(Ctl(f, "txtAddress"), TextBox).Text = "200"
            CType(Ctl(f, "btnRead"), Button).PerformClick()
            ' A silent address empties the grid and disables Write, so stale data cannot be
            ' written elsewhere.
            Assert.Equal(0, grid.Rows.Count)
            Assert.False(CType(Ctl(f, "btnWrite"), Button).Enabled)
            Assert.Contains("No answer", CType(Ctl(f, "lblStatus"), Label).Text)

            ' DFTS RAM: the DXPP device at 0 answers; address 5 is silent to a write and a read.
            CType(Ctl(f, "cmbMemory"), ComboBox).SelectedItem = "DFTS RAM"
            CType(Ctl(f, "txtAddress"), TextBox).Text = "0"
            CType(Ctl(f, "btnRead"), Button).PerformClick()
            Assert.Equal("", CType(Ctl(f, "lblStatus"), Label).Text)
            CType(Ctl(f, "txtAddress"), TextBox).Text = "5"
            ' The grid still holds the data read at address 0; the edited cell gives Write a
            ' change to send to the silent address 5.
            grid.Rows(0).Cells(3).Value = "A7"
            CType(Ctl(f, "btnWrite"), Button).PerformClick()
            Assert.Contains("No answer", CType(Ctl(f, "lblStatus"), Label).Text)
            CType(Ctl(f, "btnRead"), Button).PerformClick()
            ' The failed read clears the grid, as it did for address 200.
            Assert.Equal(0, grid.Rows.Count)
            Assert.Contains("No answer", CType(Ctl(f, "lblStatus"), Label).Text)

            ' A DFCK is unit 1-8 and a DFCL 0-15: choosing the area keeps the address within.
            CType(Ctl(f, "txtAddress"), TextBox).Text = "75"
            CType(Ctl(f, "cmbMemory"), ComboBox).SelectedItem = "DFCK X-EEPROM"
            ' Choosing the DFCK area brings 75 down to that area's highest unit.
            Assert.Equal("8", CType(Ctl(f, "txtAddress"), TextBox).Text)
            CType(Ctl(f, "btnRead"), Button).PerformClick()
            ' No DFCK answers at unit 8 on the sample bus.
            Assert.Contains("No answer", CType(Ctl(f, "lblStatus"), Label).Text)
            CType(Ctl(f, "txtAddress"), TextBox).Text = "75"
            CType(Ctl(f, "cmbMemory"), ComboBox).SelectedItem = "DFCL X-EEPROM"
            Assert.Equal("15", CType(Ctl(f, "txtAddress"), TextBox).Text)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Discovery_ListsEveryModuleOfTheBusAndNoEmptyAddress()
        ' IN and OUT modules with an address in the sample bus file: how many answer at each address.
        Dim expected As New Dictionary(Of String, Integer)
        ' The bus file is read from the test's output folder; text after a semicolon is dropped,
        ' and words are split on spaces or tabs.
        For Each l As String In File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DXPDriver.bus"))
            Dim w() As String = l.Split(";"c)(0).Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            ' Only lines with at least four words count, whose second word is IN or OUT and whose
            ' first word is not 0. The first word is the key, so each such module adds one to its
            ' address.
            If w.Length >= 4 AndAlso (w(1) = "IN" Or w(1) = "OUT") AndAlso w(0) <> "0" Then
                If expected.ContainsKey(w(0)) Then expected(w(0)) += 1 Else expected(w(0)) = 1
            End If
        Next

        clsDiagnostic.ShowDiscovery()
        Dim f As Form = clsDiagnostic.frmDisc
        Try
            ' The scan has finished when the click returns, because the list is read right after
            ' it.
            CType(Ctl(f, "btnStart"), Button).PerformClick()
            Dim found As New Dictionary(Of String, Integer)
            For Each s As String In CType(Ctl(f, "lstModules"), ListBox).Items
                ' Each list item holds the address, then " - ", then a type.
                Dim a As String = Split(s, " - ")(0)
                Assert.True(Len(s) > Len(a) + 3)                      ' a type follows the address
                If found.ContainsKey(a) Then found(a) += 1 Else found(a) = 1
            Next
            For Each a As String In expected.Keys
                ' Each address must appear exactly as often as the file lists it, and the failure
                ' message names the address.
                Assert.True(found.ContainsKey(a) AndAlso found(a) = expected(a), "address " & a)
            Next
            ' Addresses with no module must not be listed.
            Assert.False(found.ContainsKey("48") Or found.ContainsKey("200"))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Spy_CapturesAnExchangeFromTheMemoryFormAndDecodesItWithFilters()
        clsDiagnostic.ShowSpy()
        Dim spy As Form = clsDiagnostic.frmSpi
        ' A WinForms Timer ticks on the UI thread, so its ticks run while the Start click below
        ' waits for Stop.
        Dim t As New Timer With {.Interval = 50}
        Dim ticks As Integer = 0
        ' First tick: an exchange from the Memory form; a later tick: Stop, once the capture has counted it.
        AddHandler t.Tick, Sub()
                               ' The first tick makes the exchange; the second clicks Stop. This
                               ' gives the capture one interval to count the exchange.
                               ticks += 1
                               If ticks > 1 Then
                                   ' The timer stops before Stop is clicked, so no third tick
                                   ' runs.
                                   t.Stop()
                                   CType(Ctl(spy, "btnDFRSStop"), Button).PerformClick()
                                   Exit Sub
                               End If
                               ' One byte at E of input module 2 gives one request and one reply
                               ' on the bus.
                               clsDiagnostic.ShowMemory()
                               Dim m As Form = clsDiagnostic.frmMem
                               CType(Ctl(m, "cmbMemory"), ComboBox).SelectedItem = "DFIN EEPROM"
                               CType(Ctl(m, "txtAddress"), TextBox).Text = "2"
                               CType(Ctl(m, "txtStart"), TextBox).Text = "E"
                               CType(Ctl(m, "txtLength"), TextBox).Text = "1"
                               CType(Ctl(m, "btnRead"), Button).PerformClick()
                               m.Close()
                           End Sub
        Try
            t.Start()
            ' This call returns only after the second tick clicks Stop.
            CType(Ctl(spy, "btnDFRSStart"), Button).PerformClick()
            Dim lines() As String = CType(Ctl(spy, "rtbSpy"), RichTextBox).Text.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            ' Frames are numbered from zero in capture order, right-aligned in five places, and
            ' the hex bytes follow.
            Assert.Equal(2, lines.Length)
            Assert.StartsWith("    0 - 60 02 0E 33", lines(0))
            Assert.Contains("Input module memory read, module 2", lines(0))
            Assert.StartsWith("    1 - E0 02 0E 91", lines(1))
            Assert.Contains("Acknowledge", lines(1))

            CType(Ctl(spy, "chkDFCPMemory"), CheckBox).Checked = False
            ' Refresh decodes the same buffer again under the new filters; the hidden request
            ' still takes number 0, so the reply keeps 1.
            CType(Ctl(spy, "btnRefresh"), Button).PerformClick()
            lines = CType(Ctl(spy, "rtbSpy"), RichTextBox).Text.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Assert.Single(lines)
            Assert.StartsWith("    1 - E0", lines(0))
        Finally
            ' The timer is disposed before the spy form closes, so no tick reaches a closed form.
            t.Dispose()
            spy.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Decoder_ShowsEachKindOfFrame()
        ' A fresh form has its filter boxes in their default state; the decoder reads them from
        ' this form.
        Using frm As New frmSpy
            Dim l() As String = Decode(frm,
                New Byte() {&H0, 0, 0, 0},
                New Byte() {&H0, 0, &H12, 0},
                New Byte() {&H2E, &H33, &H23, &H2D},
                New Byte() {&H2F, &H33, &H5, &HDC},
                New Byte() {&H45, &H43, &H10, &H7},
                New Byte() {&H62, &H43, &H10, &H33},
                New Byte() {&H53, &H33, &H0, &H33},
                New Byte() {&H53, &H63, &H0, &H33},
                New Byte() {&H53, &H10, &H0, &H33},
                New Byte() {&HE0, &H3, &H0, &H91},
                New Byte() {&HF0, &H33, &H7, &HF8},
                New Byte() {&H99, &H1, &H2, &H3})
            ' Each frame gives one line here, because no filter hides any of these kinds.
            Assert.Equal(12, l.Length)
            ' An all-zero frame that follows no other frame shows No answer with no count.
            Assert.Equal("    0 - 00 00 00 00   No answer", l(0))
            Assert.EndsWith("Unknown", l(1))                         ' b4 counts too
            Assert.EndsWith("Date: 15/03/24", l(2))
            Assert.EndsWith("Time: Tuesday:01:00", l(3))
            Assert.EndsWith("DFCK extended memory write, DFCK 2", l(4))
            Assert.EndsWith("DFCK memory read, DFCK 2", l(5))
            ' Frames with code 53 decode by their second byte: one value names the DFSC, one a
            ' DFCC with its number, and a third is Unknown.
            Assert.EndsWith("DFSC memory read", l(6))
            Assert.EndsWith("DFCC memory read, DFCC 2", l(7))
            Assert.EndsWith("Unknown", l(8))
            Assert.EndsWith("Acknowledge", l(9))
            Assert.EndsWith("Address programming, new address 7", l(10))
            ' An unknown code still shows its number and its bytes.
            Assert.StartsWith("   11 - 99 01 02 03", l(11))
            Assert.EndsWith("Unknown", l(11))
        End Using
    End Sub

    <Fact>
    Public Sub Decoder_FiltersHideFramesButKeepTheirNumbers_EmptyFramesCountAfterSelfPolling()
        Using frm As New frmSpy
            ' With the memory and acknowledge filters off, frames 0 and 1 are hidden, but the
            ' numbering still counts them.
            CType(Ctl(frm, "chkDFCPMemory"), CheckBox).Checked = False
            CType(Ctl(frm, "chkDFCPAcknowledge"), CheckBox).Checked = False
            Dim l() As String = Decode(frm,
                New Byte() {&H60, &H3, &H0, &H33},
                New Byte() {&HE0, &H3, &H0, &H91},
                New Byte() {&HF8, &H0, &H0, &H0},
                New Byte() {&H23, &H25, &H0, &H0},
                New Byte() {&H0, 0, 0, 0},
                New Byte() {&H0, 0, 0, 0},
                New Byte() {&H30, &H5, &H33, &H33},
                New Byte() {&H0, 0, 0, 0})
            ' Eight frames give six lines, because the two hidden frames leave no line.
            Assert.Equal(6, l.Length)
            Assert.StartsWith("    2 - F8", l(0))                    ' no check box: always shown
            ' The second byte, hex 25, is module 37.
            Assert.EndsWith("Self-polling of module 37 (3 - 2250)", l(1))
            Assert.EndsWith("No answer (3)", l(2))                   ' first empty frame after a non-zero nibble keeps the count
            Assert.EndsWith("No answer (4)", l(3))
            ' Code 30 with 05 polls input module 5, and the empty frame after it starts a new
            ' count.
            Assert.EndsWith("Polling input module 5", l(4))
            Assert.EndsWith("No answer (1)", l(5))                   ' polling restarts the count
        End Using
    End Sub

End Class
