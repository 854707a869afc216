' Exposes this user control's configuration to the rest of the program as properties: a base
' address (with a second address one above it), a fixed module ID, a name label, 25 description
' labels, two input check boxes and two single-precision values. Address updates three labels and
' the accessibility text together, so the control's display and its address stay in step.
' ValidAddress reads the same base address and the two check boxes to decide whether an address
' belongs to this control. Shrink resizes only the drawn shapes.
Partial Public Class ucDFDALI64
    Inherits System.Windows.Forms.UserControl

    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal value As Byte)
            ' Values above 254 are ignored and the old address is kept, so the second address
            ' (base + 1) never goes past 255. For example, setting 10 shows "10" and "11" and sets
            ' the description to the module name looked up from ID, then "-10".
            If value > 254 Then Exit Property
            DFXXAddress = value
            Me.lblAdd1.Text = Format$(DFXXAddress)
            Me.lblAdd2.Text = Format$(DFXXAddress + 1)
            Me.AccessibleDescription = GetModuleNameFromID(Me.ID) & "-" & Format$(DFXXAddress)
        End Set
    End Property
    ''' <summary>
    ''' As the default property, this lets callers write control(a) or control(a, t). With base 10:
    ''' control(10) is True only if chkIn1 is checked, and control(10, 1) is True whatever chkIn1
    ''' is. control(11) is True only if chkIn2 is checked, and control(11, 1) is False. Any other
    ''' address gives False.
    ''' </summary>
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            Select Case a
                Case Me.DFXXAddress
                    If t = 0 Then
                        If Me.chkIn1.Checked Then Return True
                    Else
                        Return True
                    End If
                Case Me.DFXXAddress + 1
                    If t = 0 Then
                        If Me.chkIn2.Checked Then Return True
                    End If
            End Select
            ' Reached by every case that did not return above, including a matching address whose
            ' check box is clear.
            Return False
        End Get
    End Property

    Public ReadOnly Property ID() As Byte
        Get
            Return 179
        End Get
    End Property
    ''' <summary>
    ''' Position is the control's horizontal placement only; the vertical position is not touched.
    ''' </summary>
    Public Property Position() As Integer
        Get
            Return Me.Left
        End Get
        Set(ByVal value As Integer)
            Me.Left = value
        End Set
    End Property
    Public Property Label As String
        Get
            Return Me.lblName.Text
        End Get
        Set(ByVal value As String)
            Me.lblName.Text = value
        End Set
    End Property
    ''' <summary>
    ''' Indexes 1 to 25 are not in label-name order: 7 and 8 map to lblDesc15 and lblDesc16, 9 maps
    ''' to lblDesc7, and 10 to 25 map to lblDesc17 through lblDesc32. An index outside 1 to 25 reads
    ''' as Nothing and is ignored when set.
    ''' </summary>
    Public Property Description(i As Integer) As String
        Get
            Select Case i
                Case 1
                    Return Me.lblDesc1.Text
                Case 2
                    Return Me.lblDesc2.Text
                Case 3
                    Return Me.lblDesc3.Text
                Case 4
                    Return Me.lblDesc4.Text
                Case 5
                    Return Me.lblDesc5.Text
                Case 6
                    Return Me.lblDesc6.Text
                Case 7
                    Return Me.lblDesc15.Text
                Case 8
                    Return Me.lblDesc16.Text
                Case 9
                    Return Me.lblDesc7.Text
                Case 10
                    Return Me.lblDesc17.Text
                Case 11
                    Return Me.lblDesc18.Text
                Case 12
                    Return Me.lblDesc19.Text
                Case 13
                    Return Me.lblDesc20.Text
                Case 14
                    Return Me.lblDesc21.Text
                Case 15
                    Return Me.lblDesc22.Text
                Case 16
                    Return Me.lblDesc23.Text
                Case 17
                    Return Me.lblDesc24.Text
                Case 18
                    Return Me.lblDesc25.Text
                Case 19
                    Return Me.lblDesc26.Text
                Case 20
                    Return Me.lblDesc27.Text
                Case 21
                    Return Me.lblDesc28.Text
                Case 22
                    Return Me.lblDesc29.Text
                Case 23
                    Return Me.lblDesc30.Text
                Case 24
                    Return Me.lblDesc31.Text
                Case 25
                    Return Me.lblDesc32.Text
                Case Else
                    Return Nothing
            End Select
        End Get
        Set(ByVal value As String)
            Select Case i
                Case 1
                    Me.lblDesc1.Text = value
                Case 2
                    Me.lblDesc2.Text = value
                Case 3
                    Me.lblDesc3.Text = value
                Case 4
                    Me.lblDesc4.Text = value
                Case 5
                    Me.lblDesc5.Text = value
                Case 6
                    Me.lblDesc6.Text = value
                Case 7
                    Me.lblDesc15.Text = value
                Case 8
                    Me.lblDesc16.Text = value
                Case 9
                    Me.lblDesc7.Text = value
                Case 10
                    Me.lblDesc17.Text = value
                Case 11
                    Me.lblDesc18.Text = value
                Case 12
                    Me.lblDesc19.Text = value
                Case 13
                    Me.lblDesc20.Text = value
                Case 14
                    Me.lblDesc21.Text = value
                Case 15
                    Me.lblDesc22.Text = value
                Case 16
                    Me.lblDesc23.Text = value
                Case 17
                    Me.lblDesc24.Text = value
                Case 18
                    Me.lblDesc25.Text = value
                Case 19
                    Me.lblDesc26.Text = value
                Case 20
                    Me.lblDesc27.Text = value
                Case 21
                    Me.lblDesc28.Text = value
                Case 22
                    Me.lblDesc29.Text = value
                Case 23
                    Me.lblDesc30.Text = value
                Case 24
                    Me.lblDesc31.Text = value
                Case 25
                    Me.lblDesc32.Text = value
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Matches the 25 indexes handled by Description, so callers can loop Description from 1 to
    ''' this value. Both must change together if a label is added.
    ''' </summary>
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 25
        End Get
    End Property

    ''' <summary>
    ''' Only indexes 1 and 2 are mapped. Any other index reads as False, because a VB Get that ends
    ''' without Return gives the type's default, and setting it does nothing.
    ''' </summary>
    Public Property Checked(i As Integer) As Boolean
        Get
            Select Case i
                Case Is = 1
                    Return Me.chkIn1.Checked
                Case 2
                    Return Me.chkIn2.Checked
            End Select
        End Get
        Set(ByVal value As Boolean)
            Select Case i
                Case 1
                    Me.chkIn1.Checked = value
                Case 2
                    Me.chkIn2.Checked = value
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Only index 1 is stored. Other indexes read as 0 and are ignored when set, and FSInfo below
    ''' follows the same rule.
    ''' </summary>
    Public Property ZInfo(i As Integer) As Single
        Get
            Select Case i
                Case 1
                    Return Me.ZVal
            End Select
        End Get
        Set(ByVal value As Single)
            Select Case i
                Case 1
                    Me.ZVal = value
            End Select
        End Set
    End Property
    Public Property FSInfo(i As Integer) As Single
        Get
            Select Case i
                Case 1
                    Return Me.FSVal
            End Select
        End Get
        Set(ByVal value As Single)
            Select Case i
                Case 1
                    Me.FSVal = value
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Each shape in ShapeContainer1 is scaled by the factors in s, for example 0.5, 0.5 to halve
    ''' width and height. Labels, check boxes and the control's own size are left unchanged.
    ''' </summary>
    Public Sub Shrink(ByVal s As SizeF)
        Dim shp As PowerPacks.Shape
        For Each shp In Me.ShapeContainer1.Shapes
            shp.Scale(s)
        Next
    End Sub

End Class
