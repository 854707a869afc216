''' <summary>
''' One day of the DFCT weekly program: 48 half-hour slots, each holding a temperature level T0 to
''' T3. The levels live in DFCTEEPROM, 12 bytes a day from 88 (winter days 0-6, summer days 7-13
''' follow on at 172), four 2-bit slots a byte, lowest bits first, as frmDFCTLog decodes them.
''' Clicking or dragging in the bar area sets a slot to the level under the pointer.
''' </summary>
Public Class ucDFCTDay

    ''' <summary>
    ''' Left edge, top, slot width and level step of the bar area, in pixels. The bars start right
    ''' of the scheduler's copy button, which overlaps the control's lower left corner.
    ''' </summary>
    Private Const X0 As Integer = 44
    Private Const Y0 As Integer = 16
    Private Const W As Integer = 6
    Private Const H As Integer = 10

    Private MyIndex As Byte = 0

    ''' <summary>Day 0-13 (Monday winter to Sunday summer), as the copy buttons' Tags number them.</summary>
    Public Property Index() As Byte
        Get
            Return MyIndex
        End Get
        Set(ByVal value As Byte)
            MyIndex = value
            Me.Invalidate()
        End Set
    End Property

    Public Property DayName() As String
        Get
            Return lblDay.Text
        End Get
        Set(ByVal value As String)
            lblDay.Text = value
        End Set
    End Property

    ''' <summary>The level 0-3 of half-hour slot 0-47.</summary>
    Public Property Level(ByVal slot As Integer) As Byte
        Get
            Return (DFCTEEPROM(88 + 12 * MyIndex + slot \ 4) \ (4 ^ (slot Mod 4))) And 3
        End Get
        Set(ByVal value As Byte)
            Dim i As Integer = 88 + 12 * MyIndex + slot \ 4
            Dim s As Integer = 4 ^ (slot Mod 4)
            DFCTEEPROM(i) = (DFCTEEPROM(i) And (&HFF Xor (3 * s))) Or ((value And 3) * s)
            Me.Invalidate()
        End Set
    End Property

    Private Sub ucDFCTDay_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim i, l As Integer
        Dim b() As Brush = {Brushes.LightBlue, Brushes.Gold, Brushes.Orange, Brushes.OrangeRed}
        e.Graphics.FillRectangle(Brushes.White, X0, Y0, 48 * W, 4 * H)
        For i = 0 To 47
            l = Level(i)
            ' Level 0 still shows a thin bar, so every slot is visible.
            e.Graphics.FillRectangle(b(l), X0 + W * i, Y0 + (3 - l) * H, W - 1, (l + 1) * H)
        Next
        ' A tick every six hours (12 slots).
        For i = 0 To 48 Step 12
            e.Graphics.DrawLine(Pens.Gray, X0 + W * i, Y0 - 3, X0 + W * i, Y0 + 4 * H)
        Next
        e.Graphics.DrawRectangle(Pens.Gray, X0, Y0, 48 * W, 4 * H)
    End Sub

    Private Sub ucDFCTDay_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, Me.MouseMove
        Dim slot, l As Integer
        If e.Button <> MouseButtons.Left Then Exit Sub
        If e.X < X0 Or e.X >= X0 + 48 * W Or e.Y < Y0 Then Exit Sub
        slot = (e.X - X0) \ W
        ' The top band is T3 and the bottom band T0.
        l = 3 - (e.Y - Y0) \ H
        If l < 0 Then l = 0
        If l > 3 Then l = 3
        If Level(slot) <> l Then Level(slot) = l
    End Sub

End Class
