''' <summary>
''' Draws a horizontal scroll bar from three picture boxes: a left arrow, a right arrow and a
''' draggable thumb, with the track lying between the arrows. Maximum, Minimum and Value hold the
''' range and the position, and each setter recomputes the track and moves the thumb to match. Arrow
''' clicks step the value by one, clicks on the bare control step it by five toward the click, and
''' dragging the thumb turns its position back into a value; these raise ValueChanged, while setting
''' Value from code does not. Minimum refuses anything above the current Maximum, which starts at 0,
''' so Maximum must be set before a nonzero Minimum.
''' </summary>
Public Class ucHScroll

    Private MyMax As Integer = 0
    Private MyMin As Integer = 0
    Private MyValue As Integer = 0
    ''' <summary>
    ''' Track bounds in control pixels, from one pixel past the left arrow to one pixel before the
    ''' right arrow; they are recomputed wherever they are used, so they follow resizes.
    ''' </summary>
    Private RangeWidth As Integer
    Private RangeStart As Integer
    Private RangeEnd As Integer
    ''' <summary>
    ''' Scrolling is true only between a MouseDown and a MouseUp on the thumb; Xo is the pointer's X
    ''' inside the thumb where it was grabbed.
    ''' </summary>
    Private Scrolling As Boolean = False
    Private Xo As Integer

    Event ValueChanged(ByVal sender As Object)

    Public Property Maximum() As Integer
        Get
            Maximum = MyMax
        End Get
        Set(ByVal Value As Integer)
            ' Negative values, or values below Minimum, are silently ignored, and the old Maximum
            ' stays.
            If Value < 0 Then : Exit Property : End If
            If Value < MyMin Then : Exit Property : End If
            MyMax = Value
            RangeStart = pctLeft.Left + pctLeft.Width + 1
            RangeEnd = pctRight.Left - 1
            RangeWidth = RangeEnd - RangeStart
            ' The +1 keeps the divisor nonzero when Maximum equals Minimum. With RangeStart 15,
            ' RangeWidth 168, range 0 to 99 and value 50, Left is 15 + 168 * 50 \ 100 = 99.
            pctCursor.Left = RangeStart + RangeWidth * (MyValue - MyMin) \ (MyMax - MyMin + 1)
        End Set
    End Property

    Public Property Minimum() As Integer
        Get
            Return MyMin
        End Get
        Set(ByVal Value As Integer)
            If Value < 0 Then : Exit Property : End If
            If Value > MyMax Then : Exit Property : End If
            MyMin = Value
            RangeStart = pctLeft.Left + pctLeft.Width + 1
            RangeEnd = pctRight.Left - 1
            RangeWidth = RangeEnd - RangeStart
            pctCursor.Left = RangeStart + RangeWidth * (MyValue - MyMin) \ (MyMax - MyMin + 1)
        End Set
    End Property

    Public Property Value() As Integer
        Get
            Return MyValue
        End Get
        Set(ByVal Value As Integer)
            ' The value is not clamped to the range and no ValueChanged is raised; only the thumb
            ' is moved.
            MyValue = Value
            RangeStart = pctLeft.Left + pctLeft.Width + 1
            RangeEnd = pctRight.Left - 1
            RangeWidth = RangeEnd - RangeStart
            pctCursor.Left = RangeStart + RangeWidth * (MyValue - MyMin) \ (MyMax - MyMin + 1)
        End Set
    End Property

    Private Sub ucHScroll_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        Me.BackColor = Color.Lavender
    End Sub

    Private Sub ucHScroll_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp

        Me.BackColor = Color.White

        ' Releasing outside the control, after pressing inside it, changes nothing.
        If e.X < 0 Or e.X > Me.Width Then : Exit Sub : End If
        If e.Y < 0 Or e.Y > Me.Height Then : Exit Sub : End If

        ' Pages by five toward the side of the thumb's left edge that was clicked, stopping at the
        ' limit; with Maximum 99 and value 96 the result is 99. ValueChanged is raised even when
        ' the value was already at the limit.
        If e.X > pctCursor.Left Then
            If MyValue < MyMax - 5 Then
                Value += 5
            Else
                Value = MyMax
            End If
        Else
            If MyValue > MyMin + 5 Then
                Value -= 5
            Else
                Value = MyMin
            End If
        End If

        RaiseEvent ValueChanged(Me)

    End Sub

    Private Sub ucHScroll_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Keeps the right arrow one pixel from the right edge; the thumb is only placed again when
        ' a setter or a drag recomputes the track.
        pctRight.Left = Me.Width - pctRight.Width - 1
    End Sub


    Private Sub pctRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctRight.Click
        If MyValue < MyMax Then
            Value += 1
            RaiseEvent ValueChanged(Me)
        End If
    End Sub


    ''' <summary>
    ''' A quick second click arrives as DoubleClick rather than Click, so it steps the value too.
    ''' </summary>
    Private Sub pctRight_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctRight.DoubleClick
        If MyValue < MyMax Then
            Value += 1
            RaiseEvent ValueChanged(Me)
        End If
    End Sub


    Private Sub pctRight_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pctRight.MouseDown
        ' The PictureBox's ErrorImage and InitialImage hold the pressed and normal arrow pictures.
        pctRight.Image = pctRight.ErrorImage
    End Sub


    Private Sub pctRight_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pctRight.MouseUp
        pctRight.Image = pctRight.InitialImage
    End Sub


    Private Sub pctLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctLeft.Click
        If MyValue > MyMin Then
            Value -= 1
            RaiseEvent ValueChanged(Me)
        End If
    End Sub


    Private Sub pctLeft_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctLeft.DoubleClick
        If MyValue > MyMin Then
            Value -= 1
            RaiseEvent ValueChanged(Me)
        End If
    End Sub


    Private Sub pctLeft_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pctLeft.MouseDown
        pctLeft.Image = pctLeft.ErrorImage
    End Sub


    Private Sub pctLeft_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pctLeft.MouseUp
        pctLeft.Image = pctLeft.InitialImage
    End Sub

    Private Sub pctCursor_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pctCursor.MouseDown
        Scrolling = True
        Xo = e.X
    End Sub

    Private Sub pctCursor_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pctCursor.MouseMove
        If Scrolling = True Then
            ' e.X is relative to the thumb, which moves with the pointer, so e.X - Xo is the
            ' movement since the last step and Xo never needs updating.
            If e.X <> Xo Then
                RangeStart = pctLeft.Left + pctLeft.Width + 1
                RangeEnd = pctRight.Left - 1
                RangeWidth = RangeEnd - RangeStart
                Dim dist As Integer = e.X - Xo
                ' Clamps the thumb so it stays wholly inside the track.
                If pctCursor.Left + dist < RangeStart Then
                    pctCursor.Left = RangeStart
                Else
                    If pctCursor.Left + dist > RangeEnd - pctCursor.Width Then
                        pctCursor.Left = RangeEnd - pctCursor.Width
                    Else
                        pctCursor.Left = pctCursor.Left + dist
                    End If
                End If
                ' The thumb's travel, RangeWidth less its width, spans the range. With RangeStart
                ' 15, RangeWidth 168, a 35-wide thumb and range 0 to 99, a thumb at the far right,
                ' Left 148, gives 133 * 99 \ 133 = 99.
                Dim o As Integer = ((pctCursor.Left - RangeStart) * (MyMax - MyMin)) \ (RangeWidth - pctCursor.Width) + MyMin
                If o <> MyValue Then
                    ' Writes the field directly rather than through Value, so the thumb stays
                    ' where the drag put it and is not moved by the setter's formula.
                    MyValue = o
                    RaiseEvent ValueChanged(Me)
                End If
            End If
        End If
    End Sub

    Private Sub pctCursor_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pctCursor.MouseUp
        ' Ends the drag; later moves over the thumb no longer change the value.
        Scrolling = False
    End Sub

End Class
