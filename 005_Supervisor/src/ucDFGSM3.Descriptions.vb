' A user control that shows 64 description labels laid out over a frame split into four equal
' modules, each drawn with PowerPacks shapes. SetDescription writes the text of one label by index
' 1 to 64, and DescriptionNum reports that count to callers. ShowLabels resizes the frame,
' modules, address labels, name label and the 64 input shapes for a zoom level, and shows every
' description label. Shrink scales only the shapes in ShapeContainer1, so labels keep their size
' and position when it runs.
Partial Class ucDFGSM3
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Maps a one-based index to the label lblDesc1 to lblDesc64 and replaces its text; callers can
    ''' loop from 1 to DescriptionNum.
    ''' </summary>
    Private Sub SetDescription(ByVal i As Integer, ByVal value As String)
            'Description Set
            Select Case i
                Case 1
                    lblDesc1.Text = value
                Case 2
                    lblDesc2.Text = value
                Case 3
                    lblDesc3.Text = value
                Case 4
                    lblDesc4.Text = value
                Case 5
                    lblDesc5.Text = value
                Case 6
                    lblDesc6.Text = value
                Case 7
                    lblDesc7.Text = value
                Case 8
                    lblDesc8.Text = value
                Case 9
                    lblDesc9.Text = value
                Case 10
                    lblDesc10.Text = value
                Case 11
                    lblDesc11.Text = value
                Case 12
                    lblDesc12.Text = value
                Case 13
                    lblDesc13.Text = value
                Case 14
                    lblDesc14.Text = value
                Case 15
                    lblDesc15.Text = value
                Case 16
                    lblDesc16.Text = value
                Case 17
                    lblDesc17.Text = value
                Case 18
                    lblDesc18.Text = value
                Case 19
                    lblDesc19.Text = value
                Case 20
                    lblDesc20.Text = value
                Case 21
                    lblDesc21.Text = value
                Case 22
                    lblDesc22.Text = value
                Case 23
                    lblDesc23.Text = value
                Case 24
                    lblDesc24.Text = value
                Case 25
                    lblDesc25.Text = value
                Case 26
                    lblDesc26.Text = value
                Case 27
                    lblDesc27.Text = value
                Case 28
                    lblDesc28.Text = value
                Case 29
                    lblDesc29.Text = value
                Case 30
                    lblDesc30.Text = value
                Case 31
                    lblDesc31.Text = value
                Case 32
                    lblDesc32.Text = value
                Case 33
                    lblDesc33.Text = value
                Case 34
                    lblDesc34.Text = value
                Case 35
                    lblDesc35.Text = value
                Case 36
                    lblDesc36.Text = value
                Case 37
                    lblDesc37.Text = value
                Case 38
                    lblDesc38.Text = value
                Case 39
                    lblDesc39.Text = value
                Case 40
                    lblDesc40.Text = value
                Case 41
                    lblDesc41.Text = value
                Case 42
                    lblDesc42.Text = value
                Case 43
                    lblDesc43.Text = value
                Case 44
                    lblDesc44.Text = value
                Case 45
                    lblDesc45.Text = value
                Case 46
                    lblDesc46.Text = value
                Case 47
                    lblDesc47.Text = value
                Case 48
                    lblDesc48.Text = value
                Case 49
                    lblDesc49.Text = value
                Case 50
                    lblDesc50.Text = value
                Case 51
                    lblDesc51.Text = value
                Case 52
                    lblDesc52.Text = value
                Case 53
                    lblDesc53.Text = value
                Case 54
                    lblDesc54.Text = value
                Case 55
                    lblDesc55.Text = value
                Case 56
                    lblDesc56.Text = value
                Case 57
                    lblDesc57.Text = value
                Case 58
                    lblDesc58.Text = value
                Case 59
                    lblDesc59.Text = value
                Case 60
                    lblDesc60.Text = value
                Case 61
                    lblDesc61.Text = value
                Case 62
                    lblDesc62.Text = value
                Case 63
                    lblDesc63.Text = value
                Case 64
                    lblDesc64.Text = value
            End Select
    End Sub

    ''' <summary>
    ''' Fixed at 64 to match the number of Case branches in SetDescription and the lblDesc labels
    ''' made visible by ShowLabels.
    ''' </summary>
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 64
        End Get
    End Property


    ''' <summary>
    ''' Scales each shape by the given width and height factors; labels and the control's own size
    ''' are not touched here.
    ''' </summary>
    Public Sub Shrink(ByVal s As SizeF)
        Dim a As Microsoft.VisualBasic.PowerPacks.Shape
        ' Only shapes held in ShapeContainer1 are visited, so any shape kept in another container
        ' would not be scaled.
        For Each a In ShapeContainer1.Shapes
            a.Scale(s)
        Next
    End Sub

    ''' <summary>
    ''' Sizes the layout by a power of two of the zoom: zoom 1 gives a 960-wide frame with four
    ''' 240-wide modules, zoom 2 gives 1920 and 480, and zoom 0 gives 480 and 120.
    ''' </summary>
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        Dim c As Object
        ' The ^ operator returns a Double that is converted to the integer Width; with zoom 1 this
        ' is 1 * 8 * 120 = 960.
        shpFrame.Width = 2 ^ (DFXXZoom - 1) * 8 * 120
        shpModule1.Width = 2 ^ (DFXXZoom - 1) * 2 * 120
        shpModule2.Width = 2 ^ (DFXXZoom - 1) * 2 * 120
        shpModule3.Width = 2 ^ (DFXXZoom - 1) * 2 * 120
        shpModule4.Width = 2 ^ (DFXXZoom - 1) * 2 * 120
        ' Modules sit side by side from shpModule1's current Left, which is not moved here; with
        ' width 240 they start at 0, 240, 480 and 720 when module 1 is at 0.
        shpModule2.Left = shpModule1.Width
        shpModule3.Left = 2 * shpModule1.Width
        shpModule4.Left = 3 * shpModule1.Width
        ' Every address label gets the module width less lblAdd1.Left on both sides, so
        ' lblAdd1.Left acts as the inner margin for all four.
        lblAdd1.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd3.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd4.Width = shpModule1.Width - 2 * lblAdd1.Left
        ' Each label is placed one module width right of the previous one, so these three lines
        ' must run in this order; with width 240 and margin 10 the Lefts are 10, 250, 490 and 730.
        lblAdd2.Left = shpModule1.Width + lblAdd1.Left
        lblAdd3.Left = shpModule1.Width + lblAdd2.Left
        lblAdd4.Left = shpModule1.Width + lblAdd3.Left
        ' The name label spans all four modules, less its own Left margin on each side.
        lblName.Width = 4 * shpModule1.Width - 2 * lblName.Left
        '--- Descriptions
            For Each c In Controls
                If TypeOf c Is Label Then
                    ' Any label whose name begins with lblDesc is shown, including any label
                    ' beyond the 64 that SetDescription can reach.
                    If LeftStr(CType(c, Label).Name, 7) = "lblDesc" Then CType(c, Label).Visible = True
                End If
            Next

            ' The input shapes form eight columns of eight, two columns per module, each column
            ' half a module right of the one before. shpIN1 to shpIN8 keep their designer
            ' positions, and this group sits half a module right of shpIN1. At zoom 1 with
            ' shpIN1.Left at 10, the columns start at 10, 130, 250 and so on up to 850.
            shpIN9.Left = shpModule1.Width / 2 + shpIN1.Left
            shpIN10.Left = shpModule1.Width / 2 + shpIN1.Left
            shpIN11.Left = shpModule1.Width / 2 + shpIN1.Left
            shpIN12.Left = shpModule1.Width / 2 + shpIN1.Left
            shpIN13.Left = shpModule1.Width / 2 + shpIN1.Left
            shpIN14.Left = shpModule1.Width / 2 + shpIN1.Left
            shpIN15.Left = shpModule1.Width / 2 + shpIN1.Left
            shpIN16.Left = shpModule1.Width / 2 + shpIN1.Left
            ' Each group is placed from the Left just set for the first shape of the previous
            ' group, so the groups must be set in ascending order. A change to shpIN1's position
            ' moves every column.
            shpIN17.Left = shpModule1.Width / 2 + shpIN9.Left
            shpIN18.Left = shpModule1.Width / 2 + shpIN9.Left
            shpIN19.Left = shpModule1.Width / 2 + shpIN9.Left
            shpIN20.Left = shpModule1.Width / 2 + shpIN9.Left
            shpIN21.Left = shpModule1.Width / 2 + shpIN9.Left
            shpIN22.Left = shpModule1.Width / 2 + shpIN9.Left
            shpIN23.Left = shpModule1.Width / 2 + shpIN9.Left
            shpIN24.Left = shpModule1.Width / 2 + shpIN9.Left
            shpIN25.Left = shpModule1.Width / 2 + shpIN17.Left
            shpIN26.Left = shpModule1.Width / 2 + shpIN17.Left
            shpIN27.Left = shpModule1.Width / 2 + shpIN17.Left
            shpIN28.Left = shpModule1.Width / 2 + shpIN17.Left
            shpIN29.Left = shpModule1.Width / 2 + shpIN17.Left
            shpIN30.Left = shpModule1.Width / 2 + shpIN17.Left
            shpIN31.Left = shpModule1.Width / 2 + shpIN17.Left
            shpIN32.Left = shpModule1.Width / 2 + shpIN17.Left
            shpIN33.Left = shpModule1.Width / 2 + shpIN25.Left
            shpIN34.Left = shpModule1.Width / 2 + shpIN25.Left
            shpIN35.Left = shpModule1.Width / 2 + shpIN25.Left
            shpIN36.Left = shpModule1.Width / 2 + shpIN25.Left
            shpIN37.Left = shpModule1.Width / 2 + shpIN25.Left
            shpIN38.Left = shpModule1.Width / 2 + shpIN25.Left
            shpIN39.Left = shpModule1.Width / 2 + shpIN25.Left
            shpIN40.Left = shpModule1.Width / 2 + shpIN25.Left
            shpIN41.Left = shpModule1.Width / 2 + shpIN33.Left
            shpIN42.Left = shpModule1.Width / 2 + shpIN33.Left
            shpIN43.Left = shpModule1.Width / 2 + shpIN33.Left
            shpIN44.Left = shpModule1.Width / 2 + shpIN33.Left
            shpIN45.Left = shpModule1.Width / 2 + shpIN33.Left
            shpIN46.Left = shpModule1.Width / 2 + shpIN33.Left
            shpIN47.Left = shpModule1.Width / 2 + shpIN33.Left
            shpIN48.Left = shpModule1.Width / 2 + shpIN33.Left
            shpIN49.Left = shpModule1.Width / 2 + shpIN41.Left
            shpIN50.Left = shpModule1.Width / 2 + shpIN41.Left
            shpIN51.Left = shpModule1.Width / 2 + shpIN41.Left
            shpIN52.Left = shpModule1.Width / 2 + shpIN41.Left
            shpIN53.Left = shpModule1.Width / 2 + shpIN41.Left
            shpIN54.Left = shpModule1.Width / 2 + shpIN41.Left
            shpIN55.Left = shpModule1.Width / 2 + shpIN41.Left
            shpIN56.Left = shpModule1.Width / 2 + shpIN41.Left
            ' Dividing by 2 gives a Double that is rounded on assignment, so an odd module width,
            ' as at zoom 0 with modules 120 wide, can leave columns off by one unit.
            shpIN57.Left = shpModule1.Width / 2 + shpIN49.Left
            shpIN58.Left = shpModule1.Width / 2 + shpIN49.Left
            shpIN59.Left = shpModule1.Width / 2 + shpIN49.Left
            shpIN60.Left = shpModule1.Width / 2 + shpIN49.Left
            shpIN61.Left = shpModule1.Width / 2 + shpIN49.Left
            shpIN62.Left = shpModule1.Width / 2 + shpIN49.Left
            shpIN63.Left = shpModule1.Width / 2 + shpIN49.Left
            shpIN64.Left = shpModule1.Width / 2 + shpIN49.Left
            ' The control's width is set to the frame width so the whole frame stays inside the
            ' control at each zoom.
            Me.Width = 2 ^ (DFXXZoom - 1) * 8 * 120
    End Sub
End Class
