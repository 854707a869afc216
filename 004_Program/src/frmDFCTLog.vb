' Draws a 48-slot daily chart from the shared DFCTEEPROM and DFCTRAM buffers, filled by btnRead
' from a device over the DXPDriver port. Load creates the bars, the yesterday and today line
' segments and the grid lines once, then calls UpdateGraph. The weekday buttons, the two graph
' options and chkSeason each call UpdateGraph again. UpdateGraph only moves, resizes and shows
' those shapes, and it finds each one by its name. TargetId, set through SetTargetId before
' reading, chooses the read addresses and the title text.
Imports Microsoft.VisualBasic.PowerPacks

Public Class frmDFCTLog

    ''' <summary>
    ''' X0 and Y0 are the chart origin in pixels, W is the width of one slot and H is the plot
    ''' height, so the 48 slots span X0 to X0 + 384.
    ''' </summary>
    Dim X0 As Integer = 30
    Dim Y0 As Integer = 10
    Dim W As Integer = 8
    Dim H As Integer = 200
    Dim Day As Integer = 0
    ''' <summary>
    ''' These defaults only hold until the first UpdateGraph, which recomputes both from the
    ''' buffers.
    ''' </summary>
    Dim TMIN As Integer = 2830
    Dim TMAX As Integer = 3080
    Dim TargetId As Byte = &H9F

    ''' <summary>
    ''' Rebuilds the chart from the buffers. The vertical scale is set by the three schedule levels
    ''' and the non-zero samples of the chosen curve, each padded by 10. A raw value maps to y = Y0
    ''' + H - H*(Val-TMIN)/(TMAX-TMIN). Example: with TMIN 2830 and TMAX 3080, a value of 2955 gives
    ''' 10 + 200 - 100 = 110.
    ''' </summary>
    Private Sub UpdateGraph()
        Const YES As Integer = 272
        Const TOD As Integer = 400
        Const WIN As Integer = 172
        Const DF8 As Integer = 88
        Const DFC As Integer = 24
        Const DFG As Integer = 16
        ' The local Day holds one schedule byte per slot. Me.Day is the selected weekday.
        Dim Y(47, 2), T(4), Val, i, Day As Integer
        Dim lin, shp As Object
        Dim lsb As Byte
        Dim msb As Byte
        Dim lbl As String
        ' Each slot is a big-endian 16-bit word. The yesterday series starts at byte 272 and the
        ' today series at byte 400, so bytes 272 to 367 and 400 to 495 are used.
        For i = 0 To 47
            msb = DFCTRAM(YES + 2 * i + 0)
            lsb = DFCTRAM(YES + 2 * i + 1)
            Y(i, 0) = msb * 256 + lsb
            msb = DFCTRAM(TOD + 2 * i + 0)
            lsb = DFCTRAM(TOD + 2 * i + 1)
            Y(i, 1) = msb * 256 + lsb
        Next
        ' The season box chooses which three big-endian levels fill T(1) to T(3). T(0) is set to
        ' TMIN further down, so code 0 draws an empty bar.
        If chkSeason.Checked = True Then
            T(3) = DFCTEEPROM(DFG + 4) * 256 + DFCTEEPROM(DFG + 5)
            T(2) = DFCTEEPROM(DFG + 2) * 256 + DFCTEEPROM(DFG + 3)
            T(1) = DFCTEEPROM(DFG + 0) * 256 + DFCTEEPROM(DFG + 1)
        Else
            T(3) = DFCTEEPROM(DFC + 12) * 256 + DFCTEEPROM(DFC + 13)
            T(2) = DFCTEEPROM(DFC + 10) * 256 + DFCTEEPROM(DFC + 11)
            T(1) = DFCTEEPROM(DFC + 8) * 256 + DFCTEEPROM(DFC + 9)
        End If
        TMIN = T(1)
        If TMIN > T(2) Then TMIN = T(2)
        If TMIN > T(3) Then TMIN = T(3)
        TMAX = T(1)
        If TMAX < T(2) Then TMAX = T(2)
        If TMAX < T(3) Then TMAX = T(3)
        If optYesterday.Checked = True Then
            For i = 0 To 47
                ' For an Integer, Nothing compares as 0, so zero samples are left out of the
                ' range.
                If Y(i, 0) <> Nothing Then
                    If TMIN > Y(i, 0) Then TMIN = Y(i, 0)
                    If TMAX < Y(i, 0) Then TMAX = Y(i, 0)
                End If
            Next
        Else
            For i = 0 To 47
                If Y(i, 1) <> Nothing Then
                    If TMIN > Y(i, 1) Then TMIN = Y(i, 1)
                    If TMAX < Y(i, 1) Then TMAX = Y(i, 1)
                End If
            Next
        End If
        ' The padding makes TMAX - TMIN at least 20, so none of the divisions below can divide by
        ' zero.
        TMIN -= 10 : TMAX += 10
        ' The labels show (raw - 2730) / 10 with one decimal, so a TMIN of 2830 reads 10.0.
        lblMin.Text = Format((TMIN - 2730) / 10, "0.0")
        lblMax.Text = Format((TMAX - 2730) / 10, "0.0")
        T(0) = TMIN
        ' Hides every line except those named linTime. The grid and the chosen curve are shown
        ' again below, so the curve that was not chosen stays hidden.
        For Each lin In Me.ShapeContainer1.Shapes
            If TypeOf lin Is LineShape Then
                With CType(lin, LineShape)
                    If LeftStr(.Name, 7) <> "linTime" Then
                        .Visible = False
                    End If
                End With
            End If
        Next
        Dim u, v As Integer
        ' Whole steps of 10 raw units between the bounds. Example: 2830 to 3080 gives u = 10 and v
        ' = 35, so linGrid10 to linGrid35 are placed. Load only creates linGrid0 to linGrid40.
        u = (TMIN - 2730) \ 10
        v = (TMAX - 2730) \ 10
        For i = u To v
            lbl = "linGrid" & Format(i, "")
            For Each lin In Me.ShapeContainer1.Shapes
                If TypeOf lin Is LineShape Then
                    With CType(lin, LineShape)
                        If LeftStr(.Name, 7) = "linGrid" Then
                            If .Name = lbl Then
                                Val = i * 10 + 2730
                                ' The clamp keeps the lowest grid line from falling below the plot
                                ' when u*10 + 2730 is under TMIN.
                                If Val < TMIN Then Val = TMIN
                                If Val > TMAX Then Val = TMAX
                                .Y1 = Y0 + H - CInt((H * (Val - TMIN)) / (TMAX - TMIN))
                                .Y2 = Y0 + H - CInt((H * (Val - TMIN)) / (TMAX - TMIN))
                                .Visible = True
                            End If
                        End If
                    End With
                End If
            Next
        Next
        For i = 0 To 47
            If Me.chkSeason.Checked = True Then
                ' Each day has 12 schedule bytes, and each byte covers four slots (i \ 4), with 2
                ' bits per slot, lowest bits first.
                Day = DFCTEEPROM(WIN + 12 * Me.Day + i \ 4)
            Else
                Day = DFCTEEPROM(DF8 + 12 * Me.Day + i \ 4)
            End If
            lbl = "shp" & Format(i, "")
            For Each shp In Me.ShapeContainer1.Shapes
                If TypeOf shp Is RectangleShape Then
                    With CType(shp, RectangleShape)
                        If .Name = lbl Then
                            ' The 2-bit code picks a level from T. Example: the byte 228 (binary
                            ' 11100100) gives its four slots T(0), T(1), T(2) and T(3).
                            Select Case (i Mod 4)
                                Case 0 : Val = T(Day And 3)
                                Case 1 : Val = T((Day And 12) \ 4)
                                Case 2 : Val = T((Day And 48) \ 16)
                                Case 3 : Val = T((Day And 192) \ 64)
                            End Select
                            .Top = Y0 + H - CInt((H * (Val - TMIN)) / (TMAX - TMIN))
                            ' The bar bottom stays at Y0 + H, the base that Load set.
                            .Height = Y0 + H - .Top
                        End If
                    End With
                End If
            Next
            If optYesterday.Checked = True Then
                lbl = "linYesterday" & Format(i, "")
                For Each lin In Me.ShapeContainer1.Shapes
                    If TypeOf lin Is LineShape Then
                        With CType(lin, LineShape)
                            If .Name = lbl Then
                                ' Segment i runs from slot i to slot i+1 and joins sample i to
                                ' sample i+1. For i = 47 there is no next sample, so the end uses
                                ' the same value and the last segment is flat.
                                .X1 = X0 + W * i
                                .X2 = X0 + W * (i + 1)
                                Val = Y(i, 0)
                                If Val < TMIN Then Val = TMIN
                                If Val > TMAX Then Val = TMAX
                                .Y1 = Y0 + H - CInt((H * (Val - TMIN)) / (TMAX - TMIN))
                                If i < 47 Then Val = Y(i + 1, 0)
                                If Val < TMIN Then Val = TMIN
                                If Val > TMAX Then Val = TMAX
                                .Y2 = Y0 + H - CInt((H * (Val - TMIN)) / (TMAX - TMIN))
                                .Visible = True
                            End If
                        End With
                    End If
                Next
            End If
            If optToday.Checked = True Then
                lbl = "linToday" & Format(i, "")
                For Each lin In Me.ShapeContainer1.Shapes
                    If TypeOf lin Is LineShape Then
                        With CType(lin, LineShape)
                            If .Name = lbl Then
                                .X1 = X0 + W * i
                                .X2 = X0 + W * (i + 1)
                                Val = Y(i, 1)
                                If Val < TMIN Then Val = TMIN
                                If Val > TMAX Then Val = TMAX
                                .Y1 = Y0 + H - CInt((H * (Val - TMIN)) / (TMAX - TMIN))
                                If i < 47 Then Val = Y(i + 1, 1)
                                If Val < TMIN Then Val = TMIN
                                If Val > TMAX Then Val = TMAX
                                .Y2 = Y0 + H - CInt((H * (Val - TMIN)) / (TMAX - TMIN))
                                .Visible = True
                            End If
                        End With
                    End If
                Next
            End If
        Next
    End Sub
    ''' <summary>
    ''' Only affects the next btnRead and the title on the next Activated, because the chart reads
    ''' only the buffers.
    ''' </summary>
    Public WriteOnly Property SetTargetId() As Byte
        Set(ByVal value As Byte)
            TargetId = value
        End Set
    End Property
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Reads the whole EEPROM image and two RAM blocks one byte at a time, each byte taken from
    ''' RxData(3). Any failed read jumps to ReleasePort, so the chart is not redrawn and the buffers
    ''' may be partly overwritten.
    ''' </summary>
    Private Sub btnRead_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRead.Click
        ' Opens the driver window when the port is closed, and gives up if it is still closed
        ' afterwards.
        If DXPDriver.clsDriver.PortOpen = False Then
            DXPDriver.clsDriver.ShowDriver()
            If DXPDriver.clsDriver.PortOpen = False Then Exit Sub
        End If
        DXPDriver.clsDriver.WaitPendingRx()
        ' Locks the driver to this window for the whole read. Every exit path passes ReleasePort,
        ' which clears the lock.
        DXPDriver.clsDriver.Locked = Me.Handle
        MaxRetry = DXPDriver.clsDriver.SetRetry()
        ' The EEPROM loop overwrites index 0, so the id is kept here and written back afterwards.
        Dim id As Byte = DFCTEEPROM(0)
        If (TargetId = &H9F) Or (TargetId = &H6A) Then
            ' Tries each candidate identifier in turn and stops at the first that answers. If none
            ' answers, nothing is read.
            If ReadID(id, &H6E, &H9F, lblStatus) = False Then
                If ReadID(id, &H6E, &H6A, lblStatus) = False Then GoTo ReleasePort
            End If
            For i As Integer = LBound(DFCTEEPROM) To UBound(DFCTEEPROM)
                If ReadDFINEEPROM(id, i, lblStatus) = False Then GoTo ReleasePort
                DFCTEEPROM(i) = DXPDriver.clsDriver.RxData(3)
            Next
            ' Device addresses here equal the buffer indices, so &H110 to &H16F fill 272 to 367
            ' and &H190 to &H1EF fill 400 to 495, the ranges that UpdateGraph reads.
            For i As Integer = &H110 To &H16F
                If ReadDFINRAM(id, i, lblStatus) = False Then GoTo ReleasePort
                DFCTRAM(i) = DXPDriver.clsDriver.RxData(3)
            Next
            For i As Integer = &H190 To &H1EF
                If ReadDFINRAM(id, i, lblStatus) = False Then GoTo ReleasePort
                DFCTRAM(i) = DXPDriver.clsDriver.RxData(3)
            Next
        Else
            If ReadID(id, &H6E, &HA, lblStatus) = False Then
                If ReadID(id, &H6E, &H2A, lblStatus) = False Then
                    If ReadID(id, &H6E, &HB5, lblStatus) = False Then
                        If ReadID(id, &H6E, &HC5, lblStatus) = False Then GoTo ReleasePort
                    End If
                End If
            End If
            For i As Integer = LBound(DFCTEEPROM) To UBound(DFCTEEPROM)
                ' This branch reads the EEPROM image from device offset &H300 onward.
                If ReadDFINXEEPROM(id, &H300 + i, lblStatus) = False Then GoTo ReleasePort
                DFCTEEPROM(i) = DXPDriver.clsDriver.RxData(3)
            Next
            For i As Integer = &H400 To &H45F
                If ReadDFIN18RAM(id, i, lblStatus) = False Then GoTo ReleasePort
                ' Moves &H400 (1024) down to 272, the start of the yesterday series.
                DFCTRAM(i - 752) = DXPDriver.clsDriver.RxData(3)
            Next
            For i As Integer = &H460 To &H4BF
                If ReadDFIN18RAM(id, i, lblStatus) = False Then GoTo ReleasePort
                ' Moves &H460 (1120) down to 400, the start of the today series.
                DFCTRAM(i - 720) = DXPDriver.clsDriver.RxData(3)
            Next
        End If
        DFCTEEPROM(0) = id
        lblStatus.Text = ""
        UpdateGraph()
ReleasePort:
        DXPDriver.clsDriver.Locked = IntPtr.Zero
    End Sub

    ''' <summary>
    ''' Replace finds nothing once "DFCT" is gone from the title, so activating the form again does
    ''' not change the title a second time.
    ''' </summary>
    Private Sub frmDFCTCfg_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        If TargetId = &H2A Then
            Me.Text = Me.Text.Replace("DFCT", "DF8RIT")
        ElseIf TargetId = &HC5 Then
            Me.Text = Me.Text.Replace("DFCT", "DF8IT")
        ElseIf TargetId = &H6A Then
            Me.Text = Me.Text.Replace("DFCT", "DFIGLASS/CT")
        End If

    End Sub
    Private Sub frmDFCTLog_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' On a close by the user, hiding keeps the created shapes and the read data for the next
        ' showing. btnClose also ends up here.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Builds every shape once: 48 bars with base Y0 + H and height 0, two hidden line sets of 48
    ''' (red for yesterday, green for today), and 41 grid lines spanning all 48 slots. UpdateGraph
    ''' finds each shape by its name, so the names must keep these patterns.
    ''' </summary>
    Private Sub frmDFCTLog_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim shp As RectangleShape
        Dim lin As LineShape

        For i As Integer = 0 To 47
            shp = New RectangleShape
            With shp
                .Parent = ShapeContainer1
                .Top = Y0 + H
                .Left = X0 + W * i
                .Width = W
                .Height = 0
                .BackColor = Color.SkyBlue
                .BorderColor = Color.Blue
                .BackStyle = BackStyle.Opaque
                .Name = "shp" & Format(i, "")
                .Visible = True
            End With
            lin = New LineShape
            With lin
                .Parent = ShapeContainer1
                .X1 = 0 : .X2 = 0
                .Y1 = 0 : .Y2 = 0
                .BorderStyle = Drawing2D.DashStyle.Solid
                .BorderWidth = 3
                .BorderColor = Color.Red
                .Name = "linYesterday" & Format(i, "")
                ' BringToFront puts the lines above the bars.
                .BringToFront()
            End With
            lin = New LineShape
            With lin
                .Parent = ShapeContainer1
                .X1 = 0 : .X2 = 0
                .Y1 = 0 : .Y2 = 0
                .BorderStyle = Drawing2D.DashStyle.Solid
                .BorderWidth = 3
                .BorderColor = Color.Green
                .Name = "linToday" & Format(i, "")
                .BringToFront()
            End With
        Next

        For i As Integer = 0 To 40
            lin = New LineShape
            With lin
                .Parent = ShapeContainer1
                .X1 = X0 : .X2 = X0 + 48 * W
                .Y1 = 0 : .Y2 = 0
                .BorderStyle = Drawing2D.DashStyle.Solid
                .BorderWidth = 1
                .BorderColor = Color.Black
                .Name = "linGrid" & Format(i, "")
                .BringToFront()
            End With
        Next
        UpdateGraph()
    End Sub


    Private Sub optDay_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optFriday.CheckedChanged, optMonday.CheckedChanged, optSaturday.CheckedChanged, optSunday.CheckedChanged, optThursday.CheckedChanged, optTuesday.CheckedChanged, optWednesday.CheckedChanged
        ' The Tag of each weekday button is its day index, which UpdateGraph multiplies by 12 to
        ' reach that day's schedule bytes.
        Day = CType(sender, RadioButton).Tag
        UpdateGraph()
    End Sub

    Private Sub optGraph_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optToday.CheckedChanged, optYesterday.CheckedChanged
        UpdateGraph()
    End Sub
    Private Sub chkSeason_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkSeason.CheckedChanged
        UpdateGraph()
    End Sub
End Class
