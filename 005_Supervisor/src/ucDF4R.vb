' Draws one four-output module on a group map and lets the user drive it over the bus. The owning
' form sets Address and the label texts, sizes the control through ShowLabels or HideLabels, and
' feeds polled results into UpdateStatus and SetDiagnostic. Those two methods recolour the output
' shapes, the address label and the module frame. Clicking an output shape builds a write in
' SetOut, which holds Locked during the exchange and sets the supervisor's PollAddress when the
' module acknowledges. Double-clicking a label moves the parent's text box over it for in-place
' editing, and Ctrl, Alt or Shift clicks on the frame or address label copy, delete or edit the
' module.
Imports Supervisor.modCommon
Imports Microsoft.VisualBasic.PowerPacks
Imports DXPDriver.clsDriver

Public Class ucDF4R
    ''' <summary>
    ''' Bus address of the module; it stays 1 until the Address property assigns another.
    ''' </summary>
    Private DFXXAddress As Byte = 1
#Region "Modbus property"
    Public Property Address() As Byte                     ' модификация поля
        Get                                               ' читать поле
            Return DFXXAddress
        End Get
        Set(ByVal Value As Byte)                          ' записать поле
            DFXXAddress = Value
            lblAdd.Text = Format(DFXXAddress, "")
            ' The accessible description joins the module name for ID 66 with the address, so
            ' address 5 gives that name followed by "-5".
            Me.AccessibleDescription = GetModuleNameFromID(Me.ID) & "-" & Format(DFXXAddress, "")
        End Set
    End Property
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean 'перевірити адрес
        Get

            ValidAddress = True
            ' True only when the address matches and t equals 1; a matching address with the
            ' default t of 0 still gives False.
            If a <> DFXXAddress Then ValidAddress = False Else If t <> 1 Then ValidAddress = False
        End Get
    End Property
    Public ReadOnly Property ID() As Byte           ' модификация поля
        Get                                           ' читать поле
            ID = 66
        End Get
    End Property
    Public Property Position() As Integer             ' модификация поля
        Get                                           ' читать поле
            Position = Me.Left
        End Get
        Set(ByVal Value As Integer)                   ' записать поле
            Me.Left = Value
        End Set
    End Property
    Public Property Label() As String               ' модификация поля
        Get
            Label = lblName.Text
        End Get
        Set(ByVal Value As String)
            lblName.Text = Value
        End Set
    End Property
    Public Property Description(ByVal i As Int32) As String               ' модификация поля
        Get
            ' Channels are numbered 1 to 4, matching DescriptionNum; any other index reads as
            ' Nothing, and writing to it is ignored.
            Select Case i
                Case 1 : Return lblDesc1.Text
                Case 2 : Return lblDesc2.Text
                Case 3 : Return lblDesc3.Text
                Case 4 : Return lblDesc4.Text
                Case Else : Return Nothing
            End Select
        End Get
        Set(ByVal Value As String)
            Select Case i
                Case 1 : lblDesc1.Text = Value
                Case 2 : lblDesc2.Text = Value
                Case 3 : lblDesc3.Text = Value
                Case 4 : lblDesc4.Text = Value
            End Select
        End Set
    End Property    'Опис каналів
    Public ReadOnly Property DescriptionNum() As Int32               ' модификация поля
        Get
            Return 4
        End Get
    End Property
    Public Sub Shrink(ByVal s As SizeF)
        ' Only the shapes in the container are scaled; the labels keep their size.
        For Each shp As Shape In ShapeContainer1.Shapes
            shp.Scale(s)
        Next
    End Sub
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        ' Width doubles for each zoom step above 1: zoom 1 gives 120, zoom 2 gives 240, zoom 3
        ' gives 480.
        shpModule.Width = (2 ^ (DFXXZoom - 1)) * 120
        ' Each label uses its own Left as the margin on both sides, so it stays centred within the
        ' frame.
        lblAdd.Width = shpModule.Width - (2 * lblAdd.Left)
        lblName.Width = shpModule.Width - (2 * lblName.Left)
        Me.Width = (2 ^ (DFXXZoom - 1)) * 120
    End Sub
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        ' The collapsed width is a third of the shown width: zoom 1 gives 40, zoom 2 gives 80.
        shpModule.Width = (2 ^ (DFXXZoom - 1)) * 40
        lblAdd.Width = shpModule.Width - (2 * lblAdd.Left)
        lblName.Width = shpModule.Width - (2 * lblName.Left)
        Me.Width = (2 ^ (DFXXZoom - 1)) * 40
    End Sub
#End Region
#Region "Modbus method"
    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        ' s - стан модуля
        'Індикуємо дискретні сигнали -------------------------------------------------
        If (s And 1) <> 0 Then shpOUT1.FillGradientColor = Color.Red Else shpOUT1.FillGradientColor = Color.Lime
        If (s And 2) <> 0 Then shpOUT2.FillGradientColor = Color.Red Else shpOUT2.FillGradientColor = Color.Lime
        If (s And 4) <> 0 Then shpOUT3.FillGradientColor = Color.Red Else shpOUT3.FillGradientColor = Color.Lime
        If (s And 8) <> 0 Then shpOUT4.FillGradientColor = Color.Red Else shpOUT4.FillGradientColor = Color.Lime

        ' Bits 0 to 3 paint outputs 1 to 4 red when set and lime when clear, and bit 15 lights the
        ' address label. For example, s = &H8005 makes outputs 1 and 3 red, outputs 2 and 4 lime,
        ' and the address label lime.
        If (s And (32768)) <> 0 Then lblAdd.BackColor = Color.Lime Else lblAdd.BackColor = Color.White

    End Sub
    ''' <summary>
    ''' A diagnostic code of 3 or higher paints the frame red; codes 0 to 2 paint it green.
    ''' </summary>
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        'Індикуємо відсутність І/О модуля
        If d >= &H3 Then : shpModule.BackColor = Color.Red
        Else : shpModule.BackColor = Color.Green
        End If
    End Sub
    Public Sub Delete()
        Me.Hide()
    End Sub
#End Region
    Private Sub SetOut(ByVal dh As Byte, ByVal dl As Byte)
        ' Locked holds this control's handle for the whole exchange and is set back to 0 after the
        ' reply has been handled or found absent.
        Locked = Me.Handle
        ' Sends function &H10 to this module's address, with dh and dl as the data bytes.
        Transmit(&H10, DFXXAddress, dh, dl)
        If DataAvailable Then
            Process()
            ' On acknowledgement PollAddress becomes 255 plus the address, for example 256 for
            ' address 1.
            If Ack Then clsSupervisor.PollAddress = 255 + Me.DFXXAddress
        End If
        Locked = 0
    End Sub
#Region "Form Handlers"
    Private Sub lblDesc_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblName.DoubleClick, lblAdd.DoubleClick, lblDesc4.DoubleClick, lblDesc3.DoubleClick, lblDesc2.DoubleClick, lblDesc1.DoubleClick
        Dim myTextBox As TextBox
        Dim myLabel As Label
        'Шукаэмо текстбокс расположенный сверху лэйбла и перехватим ф-ю
        For Each C In Me.Parent.Controls
            If TypeOf C Is TextBox Then

                myTextBox = CType(C, TextBox)
                myLabel = CType(sender, Label)
                If myTextBox.Visible Then
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then frmGroup.lblEdit.Text = myTextBox.Text
                End If
                ' The form keeps the label being edited and this module's handle for the edit.
                frmGroup.lblEdit = myLabel
                frmGroup.ChangeHandle = Me.Handle
                ' Label coordinates are relative to this control, so the control's own Top and
                ' Left are added to place the box in the parent.
                myTextBox.Top = Me.Top + myLabel.Top
                myTextBox.Left = Me.Left + myLabel.Left
                myTextBox.Size = myLabel.Size
                myTextBox.Text = myLabel.Text
                myTextBox.Font = myLabel.Font
                myTextBox.SelectAll()
                myTextBox.Visible = True 'Show
                myTextBox.Focus()
            End If
        Next C
    End Sub
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd.MouseDown, shpModule.MouseDown
        Dim f As frmGroup = Me.ParentForm
        ' Ctrl is tested first, then Alt, then Shift, so Ctrl together with Alt copies the module
        ' rather than deleting it.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            'Копіювання при утримуванні Ctrl
            If ((Windows.Forms.Control.ModifierKeys And Windows.Forms.Keys.Control) = Windows.Forms.Keys.Control) Then
                f.CopyModule(Me.Handle)
                'Видалення модуля при утриманні Alt
            ElseIf ((Windows.Forms.Control.ModifierKeys And Windows.Forms.Keys.Alt) = Windows.Forms.Keys.Alt) Then
                f.DeleteModule(Me.Handle)
            ElseIf ((Windows.Forms.Control.ModifierKeys And Windows.Forms.Keys.Shift) = Windows.Forms.Keys.Shift) Then
                ' Shift opens the in-place editor only from the address label, not from the frame.
                If sender Is lblAdd Then lblDesc_DoubleClick(sender, e)
            End If
        End If
    End Sub
    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdd.MouseEnter, lblDesc1.MouseEnter, lblDesc2.MouseEnter, lblDesc3.MouseEnter, lblDesc4.MouseEnter, lblName.MouseEnter
        Dim m As mdiMaps = Me.ParentForm.ParentForm
        ' Each label's tooltip shows that label's current text.
        m.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub
    Private Sub shpOUT_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpOUT4.MouseEnter, shpOUT3.MouseEnter, shpOUT2.MouseEnter, shpOUT1.MouseEnter
        Dim m As mdiMaps = Me.ParentForm.ParentForm
        With CType(sender, RectangleShape)
            ' The shape's Tag text appears at its right edge for one second.
            m.tltSupervisor.Show(CStr(.Tag), Me, .Left + .Width, .Top, 1000)
        End With
    End Sub
    Private Sub shpOUT_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpOUT4.MouseDown, shpOUT3.MouseDown, shpOUT2.MouseDown, shpOUT1.MouseDown
        ' The shape's AccessibleDescription must hold its channel number, 1 to 4, which is turned
        ' here into the bit index 0 to 3.
        Dim s As Byte = Val(CType(sender, Shape).AccessibleDescription) - 1
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The channel bit is placed in both nibbles of the low data byte on a left click and
            ' only in the high nibble on a right click. For channel 3 (s = 2), a left click sends
            ' 16*4+4 = &H44 and a right click sends &H40.
            SetOut(&H0, &H10 * 2 ^ s + 2 ^ s)
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            SetOut(&H0, &H10 * 2 ^ s)
        End If
    End Sub
#End Region
End Class
