' A user control that shows one module's readings and lets the user enter a set voltage. The
' caller pushes values in through write-only properties: battery and bus readings become text, the
' bus voltage also swings a needle on a gauge, a status word colours the key shapes, and a
' diagnostic level colours the module's background. Voltages arrive in millivolts and are shown in
' volts. VSet reads the typed voltage back, scaled by 1000, after the txtVIn handlers have
' filtered and reformatted it.
Option Strict Off
Option Explicit On
Public Class ucDFPRO
    ''' <summary>
    ''' Holds the address that the Address property reads and writes, starting at 1.
    ''' </summary>
    Private DFXXAddress As Byte = 1

    Public Property Address() As Byte
        Get
            Address = DFXXAddress
        End Get
        Set(ByVal a As Byte)
            DFXXAddress = a
        End Set
    End Property

    ''' <summary>
    ''' This is the default indexed property, and it returns True for every address and type value.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            ValidAddress = True
        End Get
    End Property


    ''' <summary>
    ''' This is a fixed identifier that does not depend on the address or on any other state.
    ''' </summary>
    Public ReadOnly Property ID() As Byte
        Get
            ID = &H8F
        End Get
    End Property

    ''' <summary>
    ''' The position is the control's Left coordinate, so setting it moves the control horizontally.
    ''' </summary>
    Public Property Position() As Integer
        Get
            Position = Me.Left
        End Get
        Set(ByVal p As Integer)
            Me.Left = p
        End Set
    End Property

    Public Property Label() As String
        Get

        End Get
        Set(ByVal s As String)

        End Set
    End Property

    Public Property Description(ByVal i As Integer) As String
        Get

        End Get
        Set(ByVal value As String)

        End Set
    End Property

    Public ReadOnly Property DescriptionNum() As Integer
        Get
            DescriptionNum = 0
        End Get
    End Property

    ''' <summary>
    ''' Hex(26) gives "1A", so RightStr receives "00001A" and a length of 4.
    ''' </summary>
    Public WriteOnly Property ADBattery() As Integer
        Set(ByVal ad As Integer)
            lblADBattery.Text = RightStr("0000" & Hex(ad), 4)
        End Set

    End Property

    Public WriteOnly Property VBattery() As Integer
        Set(ByVal mv As Integer)
            ' A value of 12345 mV is shown as "12.345".
            lblVBattery.Text = Format(mv / 1000, "#0.000")
        End Set
    End Property

    Public WriteOnly Property ADBus() As Integer
        Set(ByVal ad As Integer)
            lblADBus.Text = RightStr("0000" & Hex(ad), 4)
        End Set
    End Property

    Public WriteOnly Property ADBusPeak() As Integer
        Set(ByVal ad As Integer)
            lblADBusPeak.Text = RightStr("0000" & Hex(ad), 4)
        End Set
    End Property

    Public WriteOnly Property VBus() As Integer
        Set(ByVal mv As Integer)
            Dim kAngle As Double
            ' The label is set before the clamp below, so it shows the unclamped reading.
            lblVBus.Text = Format(mv / 1000, "#0.000")

            ' The clamp keeps kAngle between +57 and -57 degrees, so the needle cannot swing past
            ' the gauge.
            If mv < 10000 Then mv = 10000
            If mv > 30000 Then mv = 30000

            ' At 20000 mV the angle is 0, which leaves X1 = X2 and Y1 at 3 units, so the needle
            ' points straight up. At 10000 mV the angle is 57 degrees, sin is about 0.84, and X1
            ' is about 8 units, so the needle leans left. At 30000 mV it leans right by the same
            ' amount.
            kAngle = (20 - mv / 1000) * 5.7
            ' With shpModule 240 wide, the factor is 240 / 120 / 2 = 1. The factor is not rounded,
            ' so it follows the width: 180 wide gives 0.75, 360 wide gives 1.5.
            linNeedle.X2 = CInt(Me.shpModule.Width / 120 / 2 * 50)
            linNeedle.Y2 = CInt(Me.shpModule.Width / 120 / 2 * 55)

            linNeedle.X1 = CInt(Me.shpModule.Width / 120 / 2 * (50 - 50 * Math.Sin(kAngle / 180 * Math.PI)))
            linNeedle.Y1 = CInt(Me.shpModule.Width / 120 / 2 * (55 - 52 * Math.Cos(kAngle / 180 * Math.PI)))

        End Set
    End Property

    ''' <summary>
    ''' A clear bit paints its key red and a set bit paints it blue. Bits 0-6 map to keys 0-6, and
    ''' bits 8, 10, 12 and 14-22 map to keys with the same numbers.
    ''' </summary>
    Public WriteOnly Property KStatus() As Integer
        Set(ByVal Code As Integer)
            If (Code And 1) = 0 Then Me.shpKey0.BackColor = Color.Red Else Me.shpKey0.BackColor = Color.Blue
            If (Code And 2) = 0 Then Me.shpKey1.BackColor = Color.Red Else Me.shpKey1.BackColor = Color.Blue
            If (Code And 4) = 0 Then Me.shpKey2.BackColor = Color.Red Else Me.shpKey2.BackColor = Color.Blue
            If (Code And 8) = 0 Then Me.shpKey3.BackColor = Color.Red Else Me.shpKey3.BackColor = Color.Blue
            If (Code And 16) = 0 Then Me.shpKey4.BackColor = Color.Red Else Me.shpKey4.BackColor = Color.Blue
            If (Code And 32) = 0 Then Me.shpKey5.BackColor = Color.Red Else Me.shpKey5.BackColor = Color.Blue
            If (Code And 64) = 0 Then Me.shpKey6.BackColor = Color.Red Else Me.shpKey6.BackColor = Color.Blue

            ' Bits 7, 9, 11 and 13 are tested in sequence, and the first clear bit picks key 7's
            ' gradient. For example, &H280 has bits 7 and 9 set and bit 11 clear, which gives a
            ' blue-to-red horizontal fill. Bits 9, 11 and 13 have no shape of their own.
            If (Code And &H80) = 0 Then
                Me.shpKey7.FillColor = Color.Red
                Me.shpKey7.FillGradientColor = Color.Blue
                Me.shpKey7.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
            Else
                If (Code And &H200) = 0 Then
                    Me.shpKey7.FillColor = Color.Red
                    Me.shpKey7.FillGradientColor = Color.Blue
                    Me.shpKey7.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Horizontal
                Else
                    If (Code And &H800) = 0 Then
                        Me.shpKey7.FillColor = Color.Blue
                        Me.shpKey7.FillGradientColor = Color.Red
                        Me.shpKey7.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Horizontal
                    Else
                        If (Code And &H2000) = 0 Then
                            Me.shpKey7.FillColor = Color.Blue
                            Me.shpKey7.FillGradientColor = Color.Red
                            Me.shpKey7.FillGradientStyle = Microsoft.VisualBasic.PowerPacks.FillGradientStyle.Vertical
                        Else
                            ' When all four bits are set, the fill is plain blue and the gradient
                            ' style is left as the previous call set it.
                            Me.shpKey7.FillColor = Color.Blue
                            Me.shpKey7.FillGradientColor = Color.Blue
                        End If
                    End If
                End If
            End If


            If (Code And 256) = 0 Then Me.shpKey8.BackColor = Color.Red Else Me.shpKey8.BackColor = Color.Blue

            If (Code And 1024) = 0 Then Me.shpKey10.BackColor = Color.Red Else Me.shpKey10.BackColor = Color.Blue
            If (Code And 4096) = 0 Then Me.shpKey12.BackColor = Color.Red Else Me.shpKey12.BackColor = Color.Blue
            If (Code And 16384) = 0 Then Me.shpKey14.BackColor = Color.Red Else Me.shpKey14.BackColor = Color.Blue
            If (Code And &H8000) = 0 Then Me.shpKey15.BackColor = Color.Red Else Me.shpKey15.BackColor = Color.Blue
            If (Code And &H10000) = 0 Then Me.shpKey16.BackColor = Color.Red Else Me.shpKey16.BackColor = Color.Blue
            If (Code And &H20000) = 0 Then Me.shpKey17.BackColor = Color.Red Else Me.shpKey17.BackColor = Color.Blue
            If (Code And &H40000) = 0 Then Me.shpKey18.BackColor = Color.Red Else Me.shpKey18.BackColor = Color.Blue
            If (Code And &H80000) = 0 Then Me.shpKey19.BackColor = Color.Red Else Me.shpKey19.BackColor = Color.Blue
            If (Code And &H100000) = 0 Then Me.shpKey20.BackColor = Color.Red Else Me.shpKey20.BackColor = Color.Blue
            If (Code And &H200000) = 0 Then Me.shpKey21.BackColor = Color.Red Else Me.shpKey21.BackColor = Color.Blue
            If (Code And &H400000) = 0 Then Me.shpKey22.BackColor = Color.Red Else Me.shpKey22.BackColor = Color.Blue

        End Set
    End Property

    Public ReadOnly Property VSet() As Double
        Get
            ' The typed value is multiplied by 1000, the same factor VBattery and VBus divide by,
            ' so the result is in the same units as their inputs.
            VSet = CPoint(txtVIn.Text) * 1000
        End Get
    End Property

    Public Sub Shrink(ByVal s As SizeF)
        Dim b As Microsoft.VisualBasic.PowerPacks.Shape
        ' Only the shapes in ShapeContainer1 are scaled. The labels and the text box keep their
        ' size.
        For Each b In Me.ShapeContainer1.Shapes
            b.Scale(s)
        Next
    End Sub

    Public Sub ShowLabels(ByVal DFXXZoom As Integer)

    End Sub

    Public Sub HideLabels(ByVal DFXXZoom As Integer)

    End Sub

    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)

    End Sub

    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        ' Only d decides the colour. A value of 3 or more turns the module red, and any lower
        ' value restores light gray.
        Select Case d
            Case Is >= 3
                Me.shpModule.BackColor = Color.Red
            Case Else
                shpModule.BackColor = Color.LightGray
        End Select
    End Sub

    Public Sub Delete()

        ' The control is only hidden here, not removed from its container.
        Hide()


    End Sub

    Private Sub txVIn_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVIn.GotFocus
        ' Selecting all the text on focus lets the first keystroke replace the old value.
        txtVIn.SelectAll()
    End Sub

    Private Sub txVIn_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVIn.KeyPress
        ' When InputDecimal returns False, setting Handled drops the keystroke, so the character
        ' never reaches the box.
        If InputDecimal(Asc(e.KeyChar)) Then
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub txVIn_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVIn.LostFocus
        ' The text is normalised through CPoint when focus leaves, which is also the form VSet
        ' reads.
        txtVIn.Text = Format(CPoint(txtVIn.Text), "")
    End Sub
End Class
