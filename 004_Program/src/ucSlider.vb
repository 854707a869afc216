Public Class ucSlider

    '// Posicion superior e inferior del cursor
    Private Const MINPOS = 20
    ''' <summary>
    ''' The track length MAXPOS - MINPOS = 32 is the divisor used in CursorPosition and the mouse
    ''' drag.
    ''' </summary>
    Private Const MAXPOS = 52

    '// Coordenada donde se realizo el MouseDown
    Private Yo As Integer
    '// Flag de movimiento del cursor
    Private Sliding As Boolean

    '// Flag de canal seleccionado
    Private MySelected As Boolean = False
    '// Valores numericos
    Private MyMin As Integer = 0
    Private MyMax As Integer = 255
    Private MyStep As Integer = 8

#Region "EVENTOS"

    '// Evento de cambio de selección
    Event SelectionChanged(ByRef sender As ucSlider)
    '// Evento que se produce cuando cambia el valor del regulador
    Event ValueChanged(ByRef sender As ucSlider, ByVal tx As Boolean)
    '// Evento de seleccion para el mark
    Public Event ValueModify(ByRef sender As Object, ByRef lbl As Label)
    '// Evento para cambiar el color del slider
    Public Event ColorModify(ByRef sender As ucSlider)

#End Region

#Region "PROPIEDADES"
    '// Cadena con el canal
    Property Channel() As String
        Get
            Return lblChannel.Text
        End Get
        Set(ByVal value As String)
            lblChannel.Text = value
        End Set
    End Property

    '// Valor del slider
    Property Value() As Integer
        Get
            ' The value is read back from the label text, so the text is the only stored value.
            Return lblValue.Text
        End Get
        Set(ByVal value As Integer)
            If value < MyMin Then value = MyMin
            If value > MyMax Then value = MyMax
            CursorPosition(value)
            ' False marks a change made from code. A drag raises the event with True.
            RaiseEvent ValueChanged(Me, False)
        End Set
    End Property

    '// Estado de seleccion entre canales
    Property Selected() As Boolean
        Get
            Return MySelected
        End Get
        Set(ByVal value As Boolean)

            MySelected = value
            '// De acuerdo al estado de seleccion
            If MySelected Then
                lblChannel.BackColor = Color.White
                lblValue.BackColor = Color.White
            Else
                lblChannel.BackColor = Color.Silver
                lblValue.BackColor = Color.Silver
            End If

        End Set
    End Property

    '// Color del regulador
    Property Color() As Color
        Get
            Return shpSlider.FillColor
        End Get
        Set(ByVal value As Color)
            shpSlider.FillColor = value
        End Set
    End Property

    '// Valor mas alto del regulador
    Property MaxValue() As Integer
        Get
            Return MyMax
        End Get
        Set(ByVal value As Integer)
            MyMax = value
        End Set
    End Property

    '// Valor mas bajo del regulador
    Property MinValue() As Integer
        Get
            Return MyMin
        End Get
        Set(ByVal value As Integer)
            MyMin = value
        End Set
    End Property

    '// Incremento del regulador
    Property StepValue() As Integer
        Get
            Return MyStep
        End Get
        Set(ByVal value As Integer)
            MyStep = value
        End Set
    End Property

#End Region


#Region "PROCEDIMIENTOS PRIVADOS"
    Private Sub CursorPosition(ByVal value As Integer)

        '// Valor mas alto
        If value >= MyMax Then
            value = MyMax
            lblValue.Top = MINPOS

        '// Valor mas bajo
        ElseIf value <= MyMin Then
            value = MyMin
            lblValue.Top = MAXPOS
        Else
            ' Maps the value onto the 32-pixel track, with larger values higher up. With 0..255
            ' and a value of 128, the scale is 255 / 32 = 7.97, so 128 / 7.97 = 16 and Top = 52 -
            ' 16 = 36. This line is only reached when MaxValue and MinValue differ, so the scale
            ' is never zero.
            lblValue.Top = MAXPOS - CInt((value - MyMin) / ((MyMax - MyMin) / 32))
        End If

        '// Fija el valor final formateado
        lblValue.Text = Format(value, "")

    End Sub
#End Region

#Region "MANEJADORES DE EVENTOS DE LOS CONTROLES"

    Private Sub shpCursor_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblValue.MouseDown
        '// Memoriza la posicion en donde se origina el evento de Mouse Down
        Yo = e.Y
        Sliding = True
    End Sub

    Private Sub shpCursor_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblValue.MouseMove
        Dim TmpV As Integer
        '// Si se esta desplazando el cursor
        If Sliding Then
            If e.Y <> Yo Then
                ' A vertical drag of 32 pixels spans the whole range, and dragging upward raises
                ' the value. With 0..255, moving up 4 pixels adds 255 * 4 / 32 = 31.9, which
                ' rounds to 32.
                TmpV = Value - ((MyMax - MyMin) * (e.Y - Yo) / 32)
                ' Integer division snaps the value down to a multiple of StepValue, so 37 becomes
                ' 32 with a step of 8. A step of zero would throw here.
                CursorPosition((TmpV \ MyStep) * MyStep)
                RaiseEvent ValueChanged(Me, True)
            End If
        End If
    End Sub

    Private Sub shpCursor_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblValue.MouseUp
        ' Raised even when the mouse did not move.
        RaiseEvent ValueChanged(Me, True)
        Sliding = False
    End Sub

    Private Sub lblChannel_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblChannel.DoubleClick
        Me.Selected = Not Selected
        RaiseEvent SelectionChanged(Me)
    End Sub

    Private Sub lblValue_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblValue.DoubleClick
        RaiseEvent ValueModify(Me, lblValue)
    End Sub

    Private Sub shpSlider_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpSlider.DoubleClick
        RaiseEvent ColorModify(Me)

    End Sub

#End Region

End Class
