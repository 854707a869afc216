' Draws one addressed input module whose raw 16-bit status becomes a scaled number and a circle,
' with a group of range buttons that choose the full scale. UpdateStatus is the central routine:
' it maps the low 15 bits from 0..LUX_MAX onto ZVal..FSVal for the text label and grows the circle
' logarithmically. The top bit tints the address label. The rbt_Click handler changes FSVal and
' then calls UpdateStatus again with the stored status, so the new scale shows at once. ShowLabels
' and HideLabels size the module, its labels and the range buttons from a zoom level.
Imports Microsoft.VisualBasic.PowerPacks
Public Class ucDFLUX

    ''' <summary>
    ''' Bus address of this module; the Address setter also shows it in lblAdd and the accessible
    ''' description.
    ''' </summary>
    Private DFXXAddress As Byte = 1
    Private Const LUX_MIN As Single = 0
    Private Const LUX_MAX As Single = 65535
    ''' <summary>
    ''' Zero and full-scale ends of the displayed range; FSVal starts at LUX_MAX, so the reading
    ''' matches the raw count until a range is chosen.
    ''' </summary>
    Private ZVal As Single = 0
    Private FSVal As Single = LUX_MAX
    Public Property Address() As Byte
        Get
            Address = DFXXAddress
        End Get
        Set(ByVal NewAddress As Byte)
            DFXXAddress = NewAddress
            lblAdd.Text = Format$(DFXXAddress)
            ' The accessible description is built from the module name for ID and the address, so
            ' it is refreshed whenever the address changes.
            Me.AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format$(DFXXAddress)
        End Set
    End Property
    'AUTOINDEXED
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            ' Only type 0 is matched, so any other t reports False even when the address is equal.
            ValidAddress = False
            Select Case t
                Case 0
                    If a = DFXXAddress Then
                        ValidAddress = True
                    End If
            End Select
        End Get
    End Property
    Public ReadOnly Property ID() As Byte
        Get
            ID = 248
        End Get
    End Property
    Public Property Position() As Integer
        Get
            Position = Me.Left
        End Get
        Set(ByVal NewPos As Integer)
            Me.Left = NewPos
        End Set
    End Property
    Public Property Label() As String
        Get
            Label = lblName.Text
        End Get
        Set(ByVal NewLabel As String)
            lblName.Text = NewLabel
        End Set
    End Property
    'AUTOINDEXED
    Public Property Description(ByVal i As Integer) As String
        Get
            Select Case (i)
                Case 1
                    Description = lblDesc1.Text
                Case Else
                    ' Index 1 is the only description slot; other indices read Nothing, and writes
                    ' to them are ignored.
                    Description = Nothing
            End Select
        End Get
        Set(ByVal NewDesc As String)
            Select Case (i)
                Case 1
                    lblDesc1.Text = NewDesc
            End Select
        End Set
    End Property
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            DescriptionNum = 1
        End Get
    End Property
    Public Property ZInfo(ByVal i As Integer) As Single
        Get
            Select Case (i)
                Case 1
                    ZInfo = ZVal
                ' Indices other than 1 fall through and return the Single default of 0.
                Case Else
            End Select
        End Get
        Set(ByVal NewInfo As Single)
            Select Case (i)
                Case 1
                    ZVal = NewInfo
            End Select
        End Set
    End Property
    Public Property FSInfo(ByVal i As Integer) As Single
        Get
            Select Case i
                Case 1
                    FSInfo = FSVal
                Case Else
            End Select
        End Get
        Set(ByVal NewInfo As Single)
            Select Case (i)
                Case 1
                    FSVal = NewInfo
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Scales every drawn shape by s, then shows the range buttons only while the module shape is
    ''' at least 120 wide, the width of the labelled layout at zoom 1.
    ''' </summary>
    Public Sub Shrink(s As SizeF)
        Dim myShape As Shape
        For Each myShape In ShapeContainer1.Shapes
            myShape.Scale(s)
        Next

        Dim o As Object
        For Each o In Me.Controls
            If TypeOf (o) Is RadioButton Then
                If LeftStr(DirectCast(o, RadioButton).Name, 3) = "rbt" Then
                    If shpModule.Width >= 120 Then
                        DirectCast(o, RadioButton).Visible = True
                    Else
                        DirectCast(o, RadioButton).Visible = False
                    End If
                End If
            End If
        Next

    End Sub
    Public Sub ShowLabels(DFXXZoom As Integer)

        ' Width doubles per zoom step: zoom 1 gives 120, zoom 2 gives 240, and zoom 0 gives 60.
        shpModule.Width = (2 ^ (DFXXZoom - 1)) * 120
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left

        Dim o As Object
        For Each o In Me.Controls
            If TypeOf (o) Is RadioButton Then
                If LeftStr(DirectCast(o, RadioButton).Name, 3) = "rbt" Then
                    If DFXXZoom <> 0 Then
                        DirectCast(o, RadioButton).Visible = True
                        DirectCast(o, RadioButton).AutoSize = False
                        ' At zoom 1 each button is 53 by 17; at zoom 2 it is 106 by 34.
                        DirectCast(o, RadioButton).Size = New Drawing.Size((2 ^ (DFXXZoom - 1)) * 53, (2 ^ (DFXXZoom - 1)) * 17)
                    Else
                        DirectCast(o, RadioButton).Visible = False
                    End If
                End If
            End If
        Next

        ' Button captions are written again here because HideLabels blanks them.
        rbt1.Text = "250"
        rbt2.Text = "500"
        rbt3.Text = "1K"
        rbt4.Text = "1.5K"
        rbt5.Text = "2K"
        rbt6.Text = "20K"
        rbt7.Text = "100K"

        ' Buttons 5 to 7 form a second column starting at half the module width; at zoom 1 that is
        ' 60 plus lblName.Left.
        rbt5.Left = (((2 ^ (DFXXZoom - 1)) * 120 \ 2) + lblName.Left)
        rbt6.Left = (((2 ^ (DFXXZoom - 1)) * 120 \ 2) + lblName.Left)
        rbt7.Left = (((2 ^ (DFXXZoom - 1)) * 120 \ 2) + lblName.Left)

        Me.Width = ((2 ^ (DFXXZoom - 1)) * 120)

    End Sub
    Public Sub HideLabels(DFXXZoom As Integer)

        ' Same layout as ShowLabels on a 40-wide base, with captionless, auto-sized buttons.
        shpModule.Width = (2 ^ (DFXXZoom - 1)) * 40
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left

        Dim o As Object
        For Each o In Me.Controls
            If TypeOf (o) Is RadioButton Then
                If LeftStr(DirectCast(o, RadioButton).Name, 3) = "rbt" Then
                    If DFXXZoom <> 0 Then
                        DirectCast(o, RadioButton).Visible = True
                        DirectCast(o, RadioButton).Text = ""
                        DirectCast(o, RadioButton).AutoSize = True
                    Else
                        DirectCast(o, RadioButton).Visible = False
                    End If
                End If
            End If
        Next

        rbt5.Left = (((2 ^ (DFXXZoom - 1)) * 40 \ 2) + lblName.Left)
        rbt6.Left = (((2 ^ (DFXXZoom - 1)) * 40 \ 2) + lblName.Left)
        rbt7.Left = (((2 ^ (DFXXZoom - 1)) * 40 \ 2) + lblName.Left)

        Me.Width = ((2 ^ (DFXXZoom - 1)) * 40)

    End Sub
    ''' <summary>
    ''' Bit 15 of s is a flag and bits 0..14 are the measured value; a and t are accepted but not
    ''' read.
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, t As Integer)

        ' Zero and full scale come from ZInfo, FSInfo or the range buttons.
        Dim HighBit As Boolean = (s And 32768) <> 0

        s = (s And 32767)

        Dim sLux As String
        Dim LuxVal As Single
        ' This is a linear map from raw 0..65535 onto ZVal..FSVal. With the default zero and
        ' full scale, LuxVal equals the masked raw value, so 16384 shows as 16384.
        LuxVal = ZVal + s * (FSVal - ZVal) / LUX_MAX
        ' Rounds to a whole number and cuts it to at most six characters for the label.
        sLux = LeftStr(Format$(LuxVal, "0"), 6)

        ' When the six-character cut ends on a comma, that comma is dropped.
        If RightStr(sLux, 1) = "," Then
            sLux = LeftStr(sLux, 5)
        End If

        lblIn1.Text = sLux

        ' The circle saturates at a raw value of 1000.
        If s > 1000 Then s = 1000

        ' The diameter is shpScale1.Width times log2(1 + s/1000): 0 gives 0, 1000 gives the full
        ' scale width, 500 gives about 0.585 of it; with a scale width of 40 that is 23.4, rounded
        ' to 23.
        s = CUShort(shpScale1.Width * (Math.Log(1 + (s) / 1000) / Math.Log(2)))

        ' Clearing bit 0 makes the width even (23 becomes 22), so the centring below divides by
        ' two exactly.
        shpIN1.Width = s And 65534
        shpIN1.Height = shpIN1.Width

        shpIN1.Top = shpScale1.Top + (shpScale1.Height - shpIN1.Height) \ 2
        shpIN1.Left = shpScale1.Left + (shpScale1.Width - shpIN1.Width) \ 2

        If HighBit Then
            lblAdd.BackColor = Color.Lime
        Else
            lblAdd.BackColor = Color.White
        End If

    End Sub
    Public Sub SetDiagnostic(d As Byte, ByVal a As Byte, t As Integer)

        ' Diagnostic codes of 3 or more turn the module red; lower codes turn it green.
        If d >= 3 Then
            shpModule.BackColor = Color.Red
        Else
            shpModule.BackColor = Color.Green
        End If

    End Sub
    Public Sub Delete()

        ' The control is only hidden and stays in its parent's Controls.
        Me.Hide()

    End Sub
    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblName.DoubleClick, lblDesc1.DoubleClick, lblAdd.DoubleClick

        Dim o As Object
        For Each o In Me.Parent.Controls
            If TypeOf (o) Is TextBox Then
                Dim TB As TextBox
                Dim L As Label
                TB = CType(o, TextBox)
                L = CType(sender, Label)
                ' A visible text box means an edit is still open; its text is written back to the
                ' previously edited label unless that label's name begins with lblAdd.
                If TB.Visible Then
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
                        frmGroup.lblEdit.Text = TB.Text
                    End If
                End If
                ' Each text box in the parent is moved over the clicked label and takes its text
                ' and font, and frmGroup records the label and this module's handle.
                frmGroup.lblEdit = L
                frmGroup.ChangeHandle = Me.Handle
                TB.Top = Me.Top + L.Top
                TB.Left = Me.Left + L.Left
                TB.Size = L.Size
                TB.Text = L.Text
                TB.Font = L.Font
                TB.SelectAll()
                TB.Visible = True
                TB.Focus()
            End If
        Next

    End Sub
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd.MouseDown, shpModule.MouseDown

        Dim ThisForm As frmGroup = Me.ParentForm
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' Ctrl is tested first, so Ctrl+Alt copies instead of deleting; Shift opens an edit
            ' only when the click lands on the address label.
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                ThisForm.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                ThisForm.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                If sender Is lblAdd Then
                    lblDesc_DoubleClick(sender, e)
                End If
            End If
        End If

    End Sub
    Private Sub lblDesc_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAdd.MouseEnter, lblDesc1.MouseEnter, lblIn1.MouseEnter, lblName.MouseEnter

        Dim ThisForm As mdiMaps
        ' The tooltip belongs to the mdiMaps form two levels up, reached through the parent form's
        ' own parent form.
        ThisForm = Me.ParentForm.ParentForm
        ThisForm.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)

    End Sub
    Private Sub shpINo_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpScale1.MouseEnter

        Dim ThisForm As mdiMaps
        ThisForm = Me.ParentForm.ParentForm

        With CType(sender, OvalShape)
            ' The shape's Tag text appears to the right of the shape for 1000 ms.
            ThisForm.tltSupervisor.Show(CStr(CType(sender, OvalShape).Tag), Me, .Left + .Width, .Top, 1000)
        End With

    End Sub
    Private Sub rbt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt1.Click, rbt2.Click, rbt3.Click, rbt4.Click, rbt5.Click, rbt6.Click, rbt7.Click


        Select Case CType(sender, RadioButton).Name
            Case rbt1.Name
                ' For example, with FSVal at 16384 and ZVal at 0, a raw value of 32767 shows as
                ' 32767 times 16384 divided by 65535, about 8192.
                FSVal = 16384
            Case rbt2.Name
                FSVal = 32767
            Case rbt3.Name
                FSVal = 65535
            Case rbt4.Name
                FSVal = 98302
            Case rbt5.Name
                ' 131070 is twice LUX_MAX, so every raw count shows doubled.
                FSVal = 131070
            Case rbt6.Name
                FSVal = 1310700
            Case rbt7.Name
                FSVal = 6553500
        End Select

        ' Redraws at once from the status held in Map for this address, with type 0.
        UpdateStatus(Map(Me.Address).Inp.Status, Me.Address, 0)

    End Sub


End Class
