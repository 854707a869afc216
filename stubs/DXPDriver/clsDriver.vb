' Stand-in for the maker's DXPDriver bus driver (clsDriver) and the bus of modules behind it.
' No hardware is used: the modules listed in the bus file (DXPDRIVER_BUS, else DXPDriver.bus beside
' the program) are simulated in memory and every reply is computed from the command and their state.
Imports System.Collections.Generic
Imports System.IO

Namespace DXPDriver

    ''' <summary>Command codes named by the parts (the set-output command).</summary>
    Public Enum Commands As Byte
        SetDFDMX = &H10
    End Enum

    ''' <summary>Imported by the parts; nothing in it is used.</summary>
    Public Class clsConstants
    End Class

    ''' <summary>Imported by the parts; nothing in it is used.</summary>
    Public Class Buddy
    End Class

    Public Class clsDriver

        ''' <summary>One simulated module: a line of the bus file.</summary>
        Private Class BusModule
            Public Side As String           ' IN, OUT, CK, CL, CC or DXPP
            Public Address As Integer       ' bus address (CK/CC 1-based unit, CL 0-based unit)
            Public TypeId As Byte
            Public Version As Byte
            Public Status As Integer        ' status word answered to polls
            Public EE(255) As Byte          ' EEPROM
            Public XEE As New Dictionary(Of Integer, Byte)   ' extended EEPROM
            Public RAM As New Dictionary(Of Integer, Byte)
            Public Flash As New Dictionary(Of Integer, Byte)
            Public XAddr As Integer         ' set by 46/48, high byte used by 47/49
            Public RamAddr As Integer       ' set by 5A/5E, high byte used by 5B/5F
            Public BootArmed As Boolean
            Public Boot As Boolean
            Public ClockOffset As TimeSpan  ' clock module: set time/date minus machine clock
        End Class

        Public Shared RxData(300) As Byte

        Private Shared Modules As New List(Of BusModule)
        Private Shared FXP(&HFFFF) As Byte
        Private Shared BusLoaded As Boolean
        Private Shared BusError As String = ""
        Private Shared Reply(300) As Byte
        Private Shared ReplyPending As Boolean
        Private Shared LastAck As Boolean
        Private Shared SpyOn As Boolean
        Private Shared SpyBuffer As New List(Of Byte)
        Private Shared SpySize As Integer = &H10000
        Private Shared Log As New List(Of String)
        Private Shared HSYCORunning As Boolean = True
        Private Shared LanguageCode As Byte

        Public Shared Property Locked As IntPtr
        Public Shared Property DFInterface As String = "DFH"
        Public Shared Property ComSettings As String = "COM1:115200,N,8,1"
        Public Shared Property RemoteIP As String = "127.0.0.1"
        Public Shared Property RemotePort As Integer = 5000
        Public Shared Property RemoteIPEnabled As Boolean

        Shared Sub New()
            LoadBus()
        End Sub

        Public Shared Function get_RxData(ByVal i As Integer) As Byte
            Return RxData(i)
        End Function

#Region "State"
        Public Shared ReadOnly Property Version As String
            Get
                Return "1.0 (simulated bus)"
            End Get
        End Property

        ''' <summary>True once the bus file is loaded and communication is not switched off.</summary>
        Public Shared ReadOnly Property PortOpen As Boolean
            Get
                Return BusLoaded AndAlso (ComSettings <> "" OrElse RemoteIPEnabled)
            End Get
        End Property

        ''' <summary>Every exchange is answered within the call, so the driver is never busy between calls.</summary>
        Public Shared ReadOnly Property Busy As Boolean
            Get
                Return False
            End Get
        End Property

        Public Shared ReadOnly Property Enabled As Boolean
            Get
                Return PortOpen
            End Get
        End Property

        Public Shared ReadOnly Property ComOnLine As Boolean
            Get
                Return PortOpen
            End Get
        End Property

        Public Shared ReadOnly Property IPStatus As Boolean
            Get
                Return RemoteIPEnabled AndAlso BusLoaded
            End Get
        End Property

        Public Shared ReadOnly Property AckErrorDescription As String
            Get
                If Not BusLoaded Then Return "Bus file not loaded: " & BusError
                If Not PortOpen Then Return "Communication disabled"
                If LastAck Then Return ""
                Return "No reply"
            End Get
        End Property

        Public Shared Function SetRetry() As Integer
            Return 3
        End Function

        Public Shared Sub ChangeLanguage(ByVal l As Byte)
            LanguageCode = l
        End Sub

        Public Shared Sub StopHSYCO()
            HSYCORunning = False
            Log.Add("HSYCO stopped")
        End Sub

        Public Shared Sub StartHSYCO()
            HSYCORunning = True
            Log.Add("HSYCO started")
        End Sub

        Public Shared Sub RestartHSYCO()
            HSYCORunning = True
            Log.Add("HSYCO restarted")
        End Sub
#End Region

#Region "Bus file"
        Private Shared Function BusPath() As String
            Dim p As String = Environment.GetEnvironmentVariable("DXPDRIVER_BUS")
            If p Is Nothing OrElse p = "" Then p = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DXPDriver.bus")
            Return p
        End Function

        Private Shared Function ParseNumber(ByVal s As String) As Integer
            If s.StartsWith("&H", StringComparison.OrdinalIgnoreCase) Then Return Convert.ToInt32(s.Substring(2), 16)
            If s.StartsWith("0x", StringComparison.OrdinalIgnoreCase) Then Return Convert.ToInt32(s.Substring(2), 16)
            Return Integer.Parse(s)
        End Function

        ''' <summary>
        ''' Reads the bus file: one module a line, "address side type version [status]", numbers
        ''' decimal or hex (&amp;H.. or 0x..), text after ';' or '#' ignored.
        ''' </summary>
        Private Shared Sub LoadBus()
            Dim lines() As String
            Modules = New List(Of BusModule)
            BusLoaded = False
            BusError = ""
            Try
                lines = File.ReadAllLines(BusPath())
                For n As Integer = 0 To lines.Length - 1
                    Dim l As String = lines(n)
                    Dim k As Integer = l.IndexOfAny(New Char() {";"c, "#"c})
                    If k >= 0 Then l = l.Substring(0, k)
                    Dim f() As String = l.Split(New Char() {" "c, ControlChars.Tab, ","c}, StringSplitOptions.RemoveEmptyEntries)
                    If f.Length = 0 Then Continue For
                    If f.Length < 4 Then Throw New FormatException("line " & (n + 1) & ": address side type version [status]")
                    Dim m As New BusModule
                    m.Address = ParseNumber(f(0))
                    m.Side = f(1).ToUpperInvariant()
                    If Array.IndexOf(New String() {"IN", "OUT", "CK", "CL", "CC", "DXPP"}, m.Side) < 0 Then
                        Throw New FormatException("line " & (n + 1) & ": side must be IN, OUT, CK, CL, CC or DXPP")
                    End If
                    m.TypeId = CByte(ParseNumber(f(2)))
                    m.Version = CByte(ParseNumber(f(3)))
                    If f.Length > 4 Then m.Status = ParseNumber(f(4)) And &HFFFF
                    ' EEPROM conventions: offset 0 own address (DFCK: unit - 1, DFCC: offset 255), 14 type.
                    ' A DFCK holds no program as the compiler writes it with no clock equations: the
                    ' set points at 3-12 (byte 3 <> 0: twenty-entry layout) and no entries at 16-55.
                    Select Case m.Side
                        Case "CK" : m.EE(0) = CByte((m.Address - 1) And &HFF) : Array.Copy(New Byte() {48, 15, 0, 0, 3, 37, 2, 16, 37, 3}, 0, m.EE, 3, 10)
                        Case "CC" : m.EE(255) = CByte(m.Address)
                        Case Else : m.EE(0) = CByte(m.Address And &HFF)
                    End Select
                    m.EE(14) = m.TypeId
                    Modules.Add(m)
                Next
                ' DFH memory: input-type table at &HD000, output-type table at &HD100, &HFF = empty.
                Array.Clear(FXP, 0, FXP.Length)
                For i As Integer = 0 To 511
                    FXP(&HD000 + i) = &HFF
                Next
                For Each m As BusModule In Modules
                    If m.Address = 0 Then Continue For
                    If m.Side = "IN" Then FXP(&HD000 + m.Address) = m.TypeId
                    If m.Side = "OUT" Then FXP(&HD100 + m.Address) = m.TypeId
                Next
                BusLoaded = True
                Log.Add("Bus loaded: " & BusPath() & " (" & Modules.Count & " modules)")
            Catch ex As Exception
                BusError = ex.Message
                Log.Add("Bus not loaded: " & ex.Message)
            End Try
        End Sub

        Private Shared Function FindModule(ByVal side As String, ByVal a As Integer) As BusModule
            For Each m As BusModule In Modules
                If m.Side = side AndAlso m.Address = a Then Return m
            Next
            Return Nothing
        End Function

        ''' <summary>The address a module stores for itself in EEPROM, taking effect on reset or reload.</summary>
        Private Shared Function StoredAddress(ByVal m As BusModule) As Integer
            Select Case m.Side
                Case "CK" : Return m.EE(0) + 1
                Case "CC" : Return m.EE(255)
                Case Else : Return m.EE(0)
            End Select
        End Function

        Private Shared Function ValidAddress(ByVal side As String, ByVal a As Integer) As Boolean
            Select Case side
                Case "CK" : Return a >= 1 And a <= 13
                Case "CL" : Return a >= 0 And a <= 15
                Case "CC" : Return a >= 1 And a <= 11
                Case Else : Return a >= 1 And a <= 255
            End Select
        End Function

        ''' <summary>
        ''' The module a reset or reload at address a reaches: the one there, else one that stores a
        ''' as its new address. Either takes on its stored address.
        ''' </summary>
        Private Shared Function ResetModule(ByVal side As String, ByVal a As Integer) As BusModule
            Dim m As BusModule = FindModule(side, a)
            If m Is Nothing Then
                For Each x As BusModule In Modules
                    If x.Side = side AndAlso StoredAddress(x) = a Then m = x : Exit For
                Next
            End If
            If m IsNot Nothing AndAlso ValidAddress(side, StoredAddress(m)) Then m.Address = StoredAddress(m)
            Return m
        End Function
#End Region

#Region "Exchange"
        Private Shared Function GetByte(ByVal d As Dictionary(Of Integer, Byte), ByVal i As Integer, Optional ByVal empty As Byte = 0) As Byte
            Dim b As Byte
            If d.TryGetValue(i, b) Then Return b
            Return empty
        End Function

        Private Shared Sub SetReply(ByVal b0 As Integer, ByVal b1 As Integer, ByVal b2 As Integer, ByVal b3 As Integer)
            Array.Clear(Reply, 0, Reply.Length)
            Reply(0) = CByte(b0 And &HFF)
            Reply(1) = CByte(b1 And &HFF)
            Reply(2) = CByte(b2 And &HFF)
            Reply(3) = CByte(b3 And &HFF)
        End Sub

        Private Shared Sub SpyFrame(ByVal b0 As Byte, ByVal b1 As Byte, ByVal b2 As Byte, ByVal b3 As Byte)
            If Not SpyOn Then Exit Sub
            If SpyBuffer.Count + 7 > SpySize Then Exit Sub
            ' 7 bytes a frame: the spy decoder steps through the buffer in frames of seven.
            SpyBuffer.AddRange(New Byte() {&H55, &H83, b0, b1, b2, b3, 0})
        End Sub

        Private Shared Function HexBytes(ByVal ParamArray b() As Byte) As String
            Dim s As String = ""
            For Each x As Byte In b
                s &= x.ToString("X2") & " "
            Next
            Return s.TrimEnd()
        End Function

        ''' <summary>Minute of the week (Monday 00:00 = 0) and 372·YY+31·(MM−1)+DD of a clock module.</summary>
        Private Shared Function ClockNow(ByVal m As BusModule) As DateTime
            Return DateTime.Now + m.ClockOffset
        End Function

        Private Shared Function MinuteOfWeek(ByVal t As DateTime) As Integer
            Return ((CInt(t.DayOfWeek) + 6) Mod 7) * 1440 + t.Hour * 60 + t.Minute
        End Function

        Private Shared Function DayValue(ByVal t As DateTime) As Integer
            Return 372 * (t.Year Mod 100) + 31 * (t.Month - 1) + t.Day
        End Function

        ''' <summary>Computes the reply of the bus to one 4-byte frame. False: nobody answered.</summary>
        Private Shared Function Exchange(ByVal c As Byte, ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte) As Boolean
            Dim m As BusModule = Nothing
            Dim i As Integer
            Dim r As Integer = c Or &H80
            Dim known As Boolean = True

            Select Case c
                Case &H30, &H60, &H66, &H46, &H47, &H50, &H56, &H58, &H5A, &H5B
                    m = FindModule("IN", a)
                Case &H31, &H61, &H67, &H48, &H49, &H51, &H57, &H59, &H5E, &H5F
                    m = FindModule("OUT", a)
                Case &H6E
                    m = FindModule("IN", a)
                    If m IsNot Nothing Then m.Boot = False
                Case &H6F
                    m = FindModule("OUT", a)
                    If m IsNot Nothing Then m.Boot = False
                Case &H10, &H12, &H13, &H16, &H71
                    m = FindModule("OUT", a)
                    If m Is Nothing Then m = FindModule("IN", a)
                Case &HFE
                    m = ResetModule("IN", a)
                Case &HFF
                    m = ResetModule("OUT", a)
                Case &H62, &H6A, &H6B, &H68, &H69, &H42, &H52, &H55, &H45
                    If (c = &H42 Or c = &H45 Or c = &H52 Or c = &H55) OrElse (a And &HF) = 3 Then m = FindModule("CK", (a >> 4) - 2)
                Case &H65
                    If (a And &HF) = 3 Then
                        If dh = &HF And dl = &HA5 Then m = ResetModule("CK", (a >> 4) - 2) Else m = FindModule("CK", (a >> 4) - 2)
                    End If
                Case &H6C, &H4C, &H4D
                    If c <> &H6C OrElse (a And &HF) = 3 Then m = FindModule("CL", a >> 4)
                Case &H6D
                    If (a And &HF) = 3 Then
                        If dh = &HF And dl = &HA5 Then m = ResetModule("CL", a >> 4) Else m = FindModule("CL", a >> 4)
                    End If
                Case &H63, &H33, &H53, &H54
                    If c = &H53 Or c = &H54 OrElse (a And &HF) = 3 Then m = FindModule("CC", (a >> 4) - 4)
                Case &H64
                    If (a And &HF) = 3 Then
                        If dh = &HF And dl = &HA5 Then m = ResetModule("CC", (a >> 4) - 4) Else m = FindModule("CC", (a >> 4) - 4)
                    End If
                Case &HF0, &HF3
                    ' Address programming: the modules in learn mode (address 0) take dh, checked by dl = dh Xor FF.
                    If (dh Xor &HFF) = dl And dh <> 0 Then
                        For Each x As BusModule In Modules
                            If x.Address = 0 AndAlso ((c = &HF0 And (x.Side = "IN" Or x.Side = "OUT")) Or (c = &HF3 And x.Side = "CC")) Then
                                x.Address = dh
                                If x.Side = "CC" Then x.EE(255) = dh Else x.EE(0) = dh
                                m = x
                            End If
                        Next
                    End If
                Case Else
                    known = False
            End Select

            If Not known Then
                ' Unknown command: echoed as sent.
                SetReply(c, a, dh, dl)
                Return True
            End If
            If m Is Nothing Then
                ' Silent module.
                SetReply(0, 0, 0, &HF0)
                Return False
            End If

            Select Case c
                Case &H30, &H31, &H10, &H12, &H13, &H16
                    Select Case c
                        Case &H10, &H16 : m.Status = dh * 256 + dl
                        Case &H12 : m.Status = (m.Status And &HFF00) Or (m.Status And &HFF And Not dh) Or (dl And dh)
                        Case &H13 : m.Status = (m.Status And &HFF) Or (((m.Status >> 8) And Not dh Or (dl And dh)) And &HFF) << 8
                    End Select
                    If c = &H30 Or c = &H31 Then SetReply(r, a, m.Status >> 8, m.Status) Else SetReply(r, a, dh, dl)
                Case &H33
                    i = dh * 2
                    SetReply(r, a, GetByte(m.RAM, i), GetByte(m.RAM, i + 1))
                Case &H6E, &H6F
                    SetReply(r, a, m.TypeId, m.Version)
                Case &H60, &H61, &H62, &H6C, &H63
                    SetReply(r, a, dh, m.EE(dh))
                Case &H66, &H67, &H65, &H6D, &H64
                    m.EE(dh) = dl
                    SetReply(r, a, dh, dl)
                Case &H46, &H48
                    m.XAddr = dh + dl * 256
                    SetReply(r, a, dh, GetByte(m.XEE, m.XAddr))
                Case &H47, &H49
                    m.XEE((m.XAddr And &HFF00) Or dh) = dl
                    SetReply(r, a, dh, dl)
                Case &H42, &H4C
                    SetReply(r, a, dh, GetByte(m.XEE, (a And &HF) * 256 + dh))
                Case &H45, &H4D
                    m.XEE((a And &HF) * 256 + dh) = dl
                    SetReply(r, a, dh, dl)
                Case &H50, &H51
                    SetReply(r, a, dh, GetByte(m.RAM, (dl And &HF) * 256 + dh))
                Case &H56, &H57
                    m.RAM(dh) = dl
                    SetReply(r, a, dh, dl)
                Case &H58, &H59
                    m.RAM(&H100 + dh) = dl
                    SetReply(r, a, dh, dl)
                Case &H52, &H53
                    SetReply(r, a, dh, GetByte(m.RAM, (a And &HF) * 256 + dh))
                Case &H55, &H54
                    m.RAM((a And &HF) * 256 + dh) = dl
                    SetReply(r, a, dh, dl)
                Case &H5A, &H5E
                    m.RamAddr = dh + dl * 256
                    SetReply(r, a, dh, GetByte(m.RAM, m.RamAddr))
                Case &H5B, &H5F
                    m.RAM((m.RamAddr And &HFF00) Or dh) = dl
                    SetReply(r, a, dh, dl)
                Case &H6A
                    i = MinuteOfWeek(ClockNow(m))
                    SetReply(r, a, i >> 8, i)
                Case &H68
                    i = DayValue(ClockNow(m))
                    SetReply(r, a, i >> 8, i)
                Case &H6B
                    m.ClockOffset += TimeSpan.FromMinutes((dh * 256 + dl) - MinuteOfWeek(ClockNow(m)))
                    SetReply(r, a, dh, dl)
                Case &H69
                    i = dh * 256 + dl
                    Try
                        Dim d As New DateTime(2000 + (i - 1) \ 372, ((i - 1) Mod 372) \ 31 + 1, ((i - 1) Mod 31) + 1)
                        m.ClockOffset += d - ClockNow(m).Date
                    Catch ex As ArgumentException
                        ' A day that does not exist (e.g. 31 February) leaves the date as it is.
                    End Try
                    SetReply(r, a, dh, dl)
                Case &H71
                    ' Boot loader: 33 33 arms it, 55 AA enters it; ProgramFlash then writes this module.
                    If dh = &H33 And dl = &H33 Then
                        m.BootArmed = True
                    ElseIf dh = &H55 And dl = &HAA And m.BootArmed Then
                        m.Boot = True
                    End If
                    SetReply(r, a, dh, dl)
                Case Else
                    ' Resets, reloads and address programming: echo.
                    SetReply(r, a, dh, dl)
            End Select
            Return True
        End Function

        Private Shared Sub Send(ByVal hdr As String, ByVal c As Byte, ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte)
            ReplyPending = False
            If Not PortOpen Then
                Log.Add(hdr & HexBytes(c, a, dh, dl) & " -> port closed")
                Exit Sub
            End If
            SpyFrame(c, a, dh, dl)
            If Exchange(c, a, dh, dl) Then SpyFrame(Reply(0), Reply(1), Reply(2), Reply(3))
            Log.Add(hdr & HexBytes(c, a, dh, dl) & " -> " & HexBytes(Reply(0), Reply(1), Reply(2), Reply(3)))
            ReplyPending = True
        End Sub

        Public Shared Sub Transmit(ByVal c As Byte, ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte)
            Send("", c, a, dh, dl)
        End Sub

        Public Shared Sub TransmitNoAck(ByVal c As Byte, ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte)
            Send("", c, a, dh, dl)
        End Sub

        Public Shared Sub SendGeneric(ByVal hdr As Byte, ByVal c As Byte, ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte)
            Send("[" & hdr.ToString("X2") & "] ", c, a, dh, dl)
        End Sub

        Public Shared Function DataAvailable() As Boolean
            Return ReplyPending
        End Function

        ''' <summary>Moves the pending reply into RxData.</summary>
        Public Shared Sub Process()
            If Not ReplyPending Then Exit Sub
            Array.Copy(Reply, RxData, Reply.Length)
            ReplyPending = False
            LastAck = True
        End Sub

        ''' <summary>The last reply came back as a valid frame (a silent module included).</summary>
        Public Shared Function Ack(Optional ByVal ShowError As Boolean = False) As Boolean
            Return LastAck
        End Function

        Public Shared Sub WaitPendingRx()
            ReplyPending = False
        End Sub

        Public Shared Sub DXPWhois()
            ReplyPending = False
            If Not PortOpen Then Exit Sub
            SetReply(0, 0, 0, &HF0)
            For Each m As BusModule In Modules
                If m.Side = "DXPP" Then SetReply(&HEE, m.Address, m.TypeId, m.Version) : Exit For
            Next
            Log.Add("DXPP whois -> " & HexBytes(Reply(0), Reply(1), Reply(2), Reply(3)))
            ReplyPending = True
        End Sub
#End Region

#Region "DXPP, FXP and flash"
        ''' <summary>DXPP device memory (24-bit addresses); the n bytes (0 = 256) come back little-endian in RxData(0..n-1).</summary>
        Public Shared Sub DXPPRead(ByVal a As Byte, ByVal addr As Integer, ByVal n As Byte)
            Dim m As BusModule
            ReplyPending = False
            If Not PortOpen Then Exit Sub
            m = FindModule("DXPP", a)
            If m Is Nothing Then
                SetReply(0, 0, 0, &HF0)
            Else
                Array.Clear(Reply, 0, Reply.Length)
                For k As Integer = 0 To If(n = 0, 256, n) - 1
                    Reply(k) = GetByte(m.RAM, addr + k)
                Next
            End If
            Log.Add("DXPP " & a & " read " & Hex(addr) & " (" & n & ")")
            ReplyPending = True
        End Sub

        Public Shared Sub DXPPWrite(ByVal a As Byte, ByVal addr As Integer, ByVal n As Byte, ByVal d() As Byte)
            Dim m As BusModule
            ReplyPending = False
            If Not PortOpen Then Exit Sub
            m = FindModule("DXPP", a)
            If m Is Nothing Then
                SetReply(0, 0, 0, &HF0)
            Else
                Array.Clear(Reply, 0, Reply.Length)
                For k As Integer = 0 To n - 1
                    m.RAM(addr + k) = d(k)
                    Reply(k) = d(k)
                Next
            End If
            Log.Add("DXPP " & a & " write " & Hex(addr) & " (" & n & ")")
            ReplyPending = True
        End Sub

        Public Shared Sub DXPPReset(ByVal a As Byte)
            ReplyPending = False
            If Not PortOpen Then Exit Sub
            If FindModule("DXPP", a) Is Nothing Then SetReply(0, 0, 0, &HF0) Else SetReply(&HFF, a, &HFF, &HFF)
            Log.Add("DXPP " & a & " reset")
            ReplyPending = True
        End Sub

        ''' <summary>DFH memory: n bytes (0 = 256) come back in RxData(1..n), RxData(0) holds n.</summary>
        Public Shared Sub FXPRamRead(ByVal addr As Integer, ByVal n As Integer)
            ReplyPending = False
            If Not PortOpen Then Exit Sub
            If n = 0 Then n = 256
            Array.Clear(Reply, 0, Reply.Length)
            Reply(0) = CByte(n And &HFF)
            For k As Integer = 0 To n - 1
                Reply(k + 1) = FXP((addr + k) And &HFFFF)
            Next
            Log.Add("FXP read " & Hex(addr) & " (" & n & ")")
            ReplyPending = True
        End Sub

        Public Shared Sub FXPRamWrite(ByVal addr As Integer, ByVal n As Integer, ByVal d() As Byte)
            ReplyPending = False
            If Not PortOpen Then Exit Sub
            Array.Clear(Reply, 0, Reply.Length)
            Reply(0) = CByte(n And &HFF)
            For k As Integer = 0 To n - 1
                FXP((addr + k) And &HFFFF) = d(k)
            Next
            Log.Add("FXP write " & Hex(addr) & " (" & n & ")")
            ReplyPending = True
        End Sub

        ''' <summary>Writes one flash word of the module in boot mode; the reply echoes ptrHi ptrLo dataHi dataLo.</summary>
        Public Shared Sub ProgramFlash(ByVal ptr As Integer, ByVal data As Integer)
            Dim m As BusModule = Nothing
            ReplyPending = False
            If Not PortOpen Then Exit Sub
            For Each x As BusModule In Modules
                If x.Boot Then m = x : Exit For
            Next
            If m Is Nothing Then
                SetReply(0, 0, 0, &HF0)
            Else
                m.Flash(ptr) = CByte((data >> 8) And &HFF)
                m.Flash(ptr + 1) = CByte(data And &HFF)
                SetReply(ptr >> 8, ptr, data >> 8, data)
            End If
            Log.Add("Flash " & Hex(ptr) & " = " & Hex(data) & " -> " & HexBytes(Reply(0), Reply(1), Reply(2), Reply(3)))
            ReplyPending = True
        End Sub
#End Region

#Region "Spy"
        Public Shared Sub QueueSpy(ByVal OnOff As Boolean)
            SpyOn = OnOff
        End Sub

        ''' <summary>Sets the spy queue size and returns the previous one.</summary>
        Public Shared Function AllocRxBuffer(ByVal size As Integer) As Integer
            Dim old As Integer = SpySize
            SpySize = size
            Return old
        End Function

        Public Shared Sub FlushRxBuffer()
            SpyBuffer.Clear()
        End Sub

        Public Shared ReadOnly Property RxLength As Integer
            Get
                Return SpyBuffer.Count
            End Get
        End Property

        Public Shared ReadOnly Property RxMessage As Byte()
            Get
                Return SpyBuffer.ToArray()
            End Get
        End Property
#End Region

#Region "Dialogs"
        ''' <summary>Interface settings; OK applies them and reopens the bus.</summary>
        Public Shared Sub ShowDriver()
            Dim frm As New Form
            Dim cmbInterface As New ComboBox
            Dim txtCom As New TextBox
            Dim chkIP As New CheckBox
            Dim txtIP As New TextBox
            Dim txtPort As New TextBox
            Dim btnOK As New Button
            Dim btnCancel As New Button
            Dim y As Integer = 12

            frm.Text = "DXPDriver " & Version
            frm.FormBorderStyle = FormBorderStyle.FixedDialog
            frm.StartPosition = FormStartPosition.CenterScreen
            frm.MaximizeBox = False
            frm.MinimizeBox = False
            frm.ClientSize = New Size(360, 230)
            For Each t As String In New String() {"Interface", "COM settings", "", "Remote IP", "Remote port"}
                If t <> "" Then frm.Controls.Add(New Label With {.Text = t, .Location = New Point(12, y + 3), .AutoSize = True})
                y += 30
            Next
            cmbInterface.DropDownStyle = ComboBoxStyle.DropDownList
            cmbInterface.Items.AddRange(New Object() {"DFH", "WEBCON", "DFAPP", "DFCP", "DFPRO", "DFTS", "DFRS"})
            cmbInterface.SelectedItem = DFInterface
            If cmbInterface.SelectedIndex < 0 Then cmbInterface.SelectedIndex = 0
            cmbInterface.SetBounds(120, 12, 220, 21)
            txtCom.Text = If(ComSettings = "", "COM1:115200,N,8,1", ComSettings)
            txtCom.SetBounds(120, 42, 220, 21)
            chkIP.Text = "Remote IP enabled"
            chkIP.Checked = RemoteIPEnabled
            chkIP.SetBounds(120, 72, 220, 21)
            txtIP.Text = RemoteIP
            txtIP.SetBounds(120, 102, 220, 21)
            txtPort.Text = CStr(RemotePort)
            txtPort.SetBounds(120, 132, 220, 21)
            frm.Controls.Add(New Label With {.Text = "Bus: " & BusPath(), .Location = New Point(12, 162), .Size = New Size(336, 28)})
            btnOK.Text = "OK"
            btnOK.DialogResult = DialogResult.OK
            btnOK.SetBounds(184, 196, 75, 23)
            btnCancel.Text = "Cancel"
            btnCancel.DialogResult = DialogResult.Cancel
            btnCancel.SetBounds(265, 196, 75, 23)
            frm.Controls.AddRange(New Control() {cmbInterface, txtCom, chkIP, txtIP, txtPort, btnOK, btnCancel})
            frm.AcceptButton = btnOK
            frm.CancelButton = btnCancel

            If frm.ShowDialog() = DialogResult.OK Then
                DFInterface = CStr(cmbInterface.SelectedItem)
                ComSettings = txtCom.Text
                RemoteIPEnabled = chkIP.Checked
                RemoteIP = txtIP.Text
                Integer.TryParse(txtPort.Text, RemotePort)
                LoadBus()
            End If
            frm.Dispose()
        End Sub

        ''' <summary>Shows the exchanges recorded so far.</summary>
        Public Shared Sub ShowLogger()
            Dim frm As New Form
            Dim txt As New TextBox
            frm.Text = "DXPDriver - Logger"
            frm.ClientSize = New Size(480, 360)
            txt.Multiline = True
            txt.ReadOnly = True
            txt.BackColor = SystemColors.Window
            txt.ScrollBars = ScrollBars.Both
            txt.Font = New Font(FontFamily.GenericMonospace, 9)
            txt.Dock = DockStyle.Fill
            txt.Text = String.Join(vbCrLf, Log.ToArray())
            frm.Controls.Add(txt)
            frm.Show()
        End Sub
#End Region

    End Class
End Namespace
