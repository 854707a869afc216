' Stores a module's base address and turns it into address label texts, membership tests and an
' accessible description. It also exposes 27 indexed description labels and one indexed checkbox,
' and lays out its shapes and labels for a zoom level. ShowLabels and HideLabels run the same
' layout, but the first uses a 120-unit column and shows the lblDesc labels, while the second uses
' a 40-unit column and hides them. Both place everything from shpModule1.Width, so the widths must
' be set before any Left that depends on them. Shrink scales only the shapes held in
' ShapeContainer1.
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class ucDFIGLASSCT
    Inherits System.Windows.Forms.UserControl

    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal value As Byte)
            ' Values above 249 are silently ignored, so the previous address and labels stay as
            ' they were. At 249 the highest address shown, base + 6, is 255.
            If value <= 249 Then
                DFXXAddress = value
                ' With an empty format string, Format gives the plain number. For a base of 10 the
                ' labels read "10", "11-14" and "12-16".
                lblAdd1.Text = Format(DFXXAddress, "")
                lblAdd2.Text = Format(DFXXAddress + 1, "") & "-" & Format(DFXXAddress + 4, "")
                lblAdd3.Text = Format(DFXXAddress + 2, "") & "-" & Format(DFXXAddress + 6, "")
                ' Joins the module name looked up from the fixed ID with the base address, for
                ' example "<name>-10".
                Me.AccessibleDescription = GetModuleNameFromID(Me.ID) & "-" & Format(DFXXAddress, "")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Default indexed property that tells whether address a belongs to this module. t = 0 checks
    ''' base..base+4 and t = 1 checks base..base+6; any other t gives False. For a base of 10, a =
    ''' 15 is False with t = 0 and True with t = 1.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            If t = 0 Then
                Return (a >= DFXXAddress And a <= (DFXXAddress + 4)) ' This DFI Module has a range of Addresses...
            ElseIf t = 1 Then
                Return (a >= DFXXAddress And a <= (DFXXAddress + 6)) ' This DFI Module has a range of Addresses...
            Else
                Return False
            End If
        End Get
    End Property
    ''' <summary>
    ''' Constant module ID, passed to GetModuleNameFromID when the Address setter builds the
    ''' AccessibleDescription.
    ''' </summary>
    Public ReadOnly Property ID() As Byte
        Get
            Return 106
        End Get
    End Property
    ''' <summary>
    ''' Position is simply the control's horizontal Left inside its parent.
    ''' </summary>
    Public Property Position() As Integer
        Get
            Return Me.Left
        End Get
        Set(ByVal value As Integer)
            Me.Left = value
        End Set
    End Property
    Public Property Label() As String
        Get
            Return Me.lblName.Text
        End Get
        Set(ByVal value As String)
            lblName.Text = value
        End Set
    End Property
 ''' <summary>
 ''' Maps index 1 to 27 onto lblDesc1 to lblDesc27. Outside that range the getter returns Nothing
 ''' and the setter does nothing.
 ''' </summary>
 Public Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1 : Return Me.lblDesc1.Text
                Case 2 : Return Me.lblDesc2.Text
                Case 3 : Return Me.lblDesc3.Text
                Case 4 : Return Me.lblDesc4.Text
                Case 5 : Return Me.lblDesc5.Text
                Case 6 : Return Me.lblDesc6.Text
                Case 7 : Return Me.lblDesc7.Text
                Case 8 : Return Me.lblDesc8.Text
                Case 9 : Return Me.lblDesc9.Text
                Case 10 : Return Me.lblDesc10.Text
                Case 11 : Return Me.lblDesc11.Text
                Case 12 : Return Me.lblDesc12.Text
                Case 13 : Return Me.lblDesc13.Text
                Case 14 : Return Me.lblDesc14.Text
                Case 15 : Return Me.lblDesc15.Text
                Case 16 : Return Me.lblDesc16.Text
                Case 17 : Return Me.lblDesc17.Text
                Case 18 : Return Me.lblDesc18.Text
                Case 19 : Return Me.lblDesc19.Text
                Case 20 : Return Me.lblDesc20.Text
                Case 21 : Return Me.lblDesc21.Text
                Case 22 : Return Me.lblDesc22.Text
                Case 23 : Return Me.lblDesc23.Text
                Case 24 : Return Me.lblDesc24.Text
                Case 25 : Return Me.lblDesc25.Text
                Case 26 : Return Me.lblDesc26.Text
                Case 27 : Return Me.lblDesc27.Text
                Case Else : Return Nothing
            End Select
        End Get
         Set(ByVal value As String)
            Select Case i
                Case 1 : Me.lblDesc1.Text = value
                Case 2 : Me.lblDesc2.Text = value
                Case 3 : Me.lblDesc3.Text = value
                Case 4 : Me.lblDesc4.Text = value
                Case 5 : Me.lblDesc5.Text = value
                Case 6 : Me.lblDesc6.Text = value
                Case 7 : Me.lblDesc7.Text = value
                Case 8 : Me.lblDesc8.Text = value
                Case 9 : Me.lblDesc9.Text = value
                Case 10 : Me.lblDesc10.Text = value
                Case 11 : Me.lblDesc11.Text = value
                Case 12 : Me.lblDesc12.Text = value
                Case 13 : Me.lblDesc13.Text = value
                Case 14 : Me.lblDesc14.Text = value
                Case 15 : Me.lblDesc15.Text = value
                Case 16 : Me.lblDesc16.Text = value
                Case 17 : Me.lblDesc17.Text = value
                Case 18 : Me.lblDesc18.Text = value
                Case 19 : Me.lblDesc19.Text = value
                Case 20 : Me.lblDesc20.Text = value
                Case 21 : Me.lblDesc21.Text = value
                Case 22 : Me.lblDesc22.Text = value
                Case 23 : Me.lblDesc23.Text = value
                Case 24 : Me.lblDesc24.Text = value
                Case 25 : Me.lblDesc25.Text = value
                Case 26 : Me.lblDesc26.Text = value
                Case 27 : Me.lblDesc27.Text = value
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Must match the highest index that Description accepts. Change both together if description
    ''' labels are added or removed.
    ''' </summary>
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 27
        End Get
    End Property
    ''' <summary>
    ''' Only index 1 is wired, to chkRHT. For any other index the getter's Nothing turns into False
    ''' as a Boolean, and the setter ignores the value.
    ''' </summary>
    Public Property Checked(ByVal i As Integer) As Boolean
        Get
            Select Case i
                Case 1
                    Return Me.chkRHT.Checked
                Case Else
                    Return Nothing
            End Select
        End Get
        Set(ByVal value As Boolean)
            Select Case i
                Case 1 : Me.chkRHT.Checked = value
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Scales each shape in ShapeContainer1 by s. Labels and other controls are not touched.
    ''' </summary>
    Public Sub Shrink(ByVal s As SizeF)
        Dim sh As Shape
        For Each sh In Me.ShapeContainer1.Shapes
            sh.Scale(s)
        Next
    End Sub
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)


        ' Column width is 2^(zoom-1)*120, so zoom 1 gives 120 and a 480-wide frame, and zoom 2
        ' gives 240 and 960. The exponent yields a Double that is converted into the Integer
        ' width.
        shpFrame.Width = (2 ^ (DFXXZoom - 1)) * 4 * 120
        shpModule1.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule2.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule3.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule4.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule5.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule6.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule7.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule8.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule9.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule10.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule11.Width = (2 ^ (DFXXZoom - 1)) * 120
        shpModule12.Width = (2 ^ (DFXXZoom - 1)) * 120
        ' Places modules in four columns of shpModule1.Width. Module 2 sits in column 1, modules 3
        ' and 7-10 in column 2, and modules 4-6, 11 and 12 in column 3. shpModule1's own Left is
        ' not changed, and these lines depend on the widths assigned just above.
        shpModule2.Left = shpModule1.Width + 0
        shpModule3.Left = 2 * shpModule1.Width + 0
        shpModule4.Left = 3 * shpModule1.Width + 0
        shpModule5.Left = 3 * shpModule1.Width + 0
        shpModule6.Left = 3 * shpModule1.Width + 0
        shpModule7.Left = 2 * shpModule1.Width + 0
        shpModule8.Left = 2 * shpModule1.Width + 0
        shpModule9.Left = 2 * shpModule1.Width + 0
        shpModule10.Left = 2 * shpModule1.Width + 0
        shpModule11.Left = 3 * shpModule1.Width + 0
        shpModule12.Left = 3 * shpModule1.Width + 0

        ' lblAdd1 spans two columns, inset on each side by its own Left L. lblAdd2 and lblAdd3 are
        ' each one column wide and start at column 2 + L and column 3 + L. With a column of 120
        ' that is 240-2L wide, then Left 240+L and 360+L. lblAdd3's Left is taken from lblAdd2's,
        ' so this order must stay.
        lblAdd1.Width = 2 * shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd3.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Left = 2 * shpModule1.Width + lblAdd1.Left
        lblAdd3.Left = shpModule1.Width + lblAdd2.Left
        ' Input and output labels line up with the address label of their column.
        lblIn1.Left = lblAdd2.Left
        lblIn2.Left = lblAdd3.Left
        lblIn3.Left = lblAdd3.Left
        lblOut1.Left = lblAdd2.Left
        lblOut2.Left = lblAdd2.Left
        lblOut3.Left = lblAdd2.Left
        lblOut4.Left = lblAdd2.Left
        lblOut5.Left = lblAdd3.Left
        lblOut6.Left = lblAdd3.Left


        ' The name label spans all four columns, with the same inset on both sides.
        lblName.Width = 4 * shpModule1.Width - 2 * lblName.Left

        'Unhide Description
        Dim co As Object
        ' Finds description labels by the "lblDesc" name prefix among the control's direct
        ' children only. A description label that is renamed or nested in another container will
        ' not be shown.
        For Each co In Me.Controls
            If TypeOf co Is Label Then
                If LeftStr(CType(co, Label).Name, 7) = "lblDesc" Then
                    CType(co, Label).Visible = True
                End If
            End If
        Next

        ' These shapes keep shpIN1's offset within a column and move one or three columns right.
        ' shpIN1 itself is never moved, so it acts as the reference.
        shpVIRT9.Left = shpModule1.Width + shpIN1.Left
        shpVIRT10.Left = shpModule1.Width + shpIN1.Left
        shpVIRT11.Left = shpModule1.Width + shpIN1.Left
        shpVIRT12.Left = shpModule1.Width + shpIN1.Left
        shpVIRT13.Left = shpModule1.Width + shpIN1.Left
        shpVIRT14.Left = shpModule1.Width + shpIN1.Left
        shpVIRT15.Left = shpModule1.Width + shpIN1.Left
        shpOut16.Left = shpModule1.Width + shpIN1.Left
        shpIN17.Left = 3 * shpModule1.Width + shpIN1.Left
        shpIN18.Left = 3 * shpModule1.Width + shpIN1.Left

        ' The control width matches the frame width computed above.
        Me.Width = (2 ^ (DFXXZoom - 1)) * 4 * 120
    End Sub
    Public Sub HideLabels(ByVal DFXXZoom As Integer)


        ' Same layout as ShowLabels with a 40-unit column, so zoom 1 gives 40 and a 160-wide
        ' frame.
        shpFrame.Width = (2 ^ (DFXXZoom - 1)) * 4 * 40
        shpModule1.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule2.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule3.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule4.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule5.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule6.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule7.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule8.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule9.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule10.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule11.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule12.Width = (2 ^ (DFXXZoom - 1)) * 40
        shpModule2.Left = shpModule1.Width + 0
        shpModule3.Left = 2 * shpModule1.Width + 0
        shpModule4.Left = 3 * shpModule1.Width + 0
        shpModule5.Left = 3 * shpModule1.Width + 0
        shpModule6.Left = 3 * shpModule1.Width + 0
        shpModule7.Left = 2 * shpModule1.Width + 0
        shpModule8.Left = 2 * shpModule1.Width + 0
        shpModule9.Left = 2 * shpModule1.Width + 0
        shpModule10.Left = 2 * shpModule1.Width + 0
        shpModule11.Left = 3 * shpModule1.Width + 0
        shpModule12.Left = 3 * shpModule1.Width + 0

        ' Same two-column and one-column address label geometry as in ShowLabels, only on the
        ' narrower columns.
        lblAdd1.Width = 2 * shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd3.Width = shpModule1.Width - 2 * lblAdd1.Left
        lblAdd2.Left = 2 * shpModule1.Width + lblAdd1.Left
        lblAdd3.Left = shpModule1.Width + lblAdd2.Left
        lblIn1.Left = lblAdd2.Left
        lblIn2.Left = lblAdd3.Left
        lblIn3.Left = lblAdd3.Left
        lblOut1.Left = lblAdd2.Left
        lblOut2.Left = lblAdd2.Left
        lblOut3.Left = lblAdd2.Left
        lblOut4.Left = lblAdd2.Left
        lblOut5.Left = lblAdd3.Left
        lblOut6.Left = lblAdd3.Left


        lblName.Width = 4 * shpModule1.Width - 2 * lblName.Left

        'Hide Description
        Dim co As Object
        For Each co In Me.Controls
            If TypeOf co Is Label Then
                ' Hides the same prefix-matched description labels that ShowLabels reveals, so the
                ' narrow layout leaves no room for them.
                If LeftStr(CType(co, Label).Name, 7) = "lblDesc" Then
                    CType(co, Label).Visible = False
                End If
            End If
        Next

        shpVIRT9.Left = shpModule1.Width + shpIN1.Left
        shpVIRT10.Left = shpModule1.Width + shpIN1.Left
        shpVIRT11.Left = shpModule1.Width + shpIN1.Left
        shpVIRT12.Left = shpModule1.Width + shpIN1.Left
        shpVIRT13.Left = shpModule1.Width + shpIN1.Left
        shpVIRT14.Left = shpModule1.Width + shpIN1.Left
        shpVIRT15.Left = shpModule1.Width + shpIN1.Left
        shpOut16.Left = shpModule1.Width + shpIN1.Left
        shpIN17.Left = 3 * shpModule1.Width + shpIN1.Left
        shpIN18.Left = 3 * shpModule1.Width + shpIN1.Left

        ' Keeps the control as wide as the narrowed frame.
        Me.Width = (2 ^ (DFXXZoom - 1)) * 4 * 40
    End Sub
End Class
