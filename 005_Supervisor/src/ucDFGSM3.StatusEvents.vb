' Repaints the status panel of a four-layer IO unit and manages in-place editing of its labels.
' UpdateStatus and SetDiagnostic each take a value and an address, subtract DFXXAddress to pick
' layer 0–3, and recolour that layer's 16 shpIN ovals or its shpModule outline. The label handlers
' share one editor: a TextBox from the parent's Controls is laid over the double-clicked label.
' frmGroup.lblEdit and ChangeHandle record which label and control that editor belongs to, so the
' next edit can first write the previous text back. Mouse-down with modifier keys sends copy and
' delete requests for this control to the owning frmGroup, and mouse-enter handlers feed tooltips
' held by the mdiMaps form two levels up.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class ucDFGSM3
    Inherits System.Windows.Forms.UserControl

#Region "Status and Diagnostics"
    ''' <summary>
    ''' Maps the 16 bits of s onto one bank of 16 ovals chosen by a - DFXXAddress: offset 0 drives
    ''' shpIN1–16, 1 drives shpIN17–32, 2 drives shpIN33–48 and 3 drives shpIN49–64. Bit n (value
    ''' 2^n) paints shape 16*offset+n+1 red when set and lime when clear. Every shape in the
    ''' selected bank is rewritten on each call, so the latest word fully defines its colours.
    ''' Example: s = 5 at offset 1 turns shpIN17 and shpIN19 red and shpIN18 and shpIN20–32 lime.
    ''' </summary>
    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)
        Dim ua As Byte

        ' Any offset other than 0–3 matches no case, so the call changes nothing.
        Select Case a - DFXXAddress
            Case 0 'Layer 0
                ' With Option Strict Off the masked result is converted to Boolean, so any nonzero
                ' value counts as set.
                If s And 1 Then shpIN1.FillGradientColor = Color.Red Else shpIN1.FillGradientColor = Color.Lime
                If s And 2 Then shpIN2.FillGradientColor = Color.Red Else shpIN2.FillGradientColor = Color.Lime
                If s And 4 Then shpIN3.FillGradientColor = Color.Red Else shpIN3.FillGradientColor = Color.Lime
                If s And 8 Then shpIN4.FillGradientColor = Color.Red Else shpIN4.FillGradientColor = Color.Lime
                If s And 16 Then shpIN5.FillGradientColor = Color.Red Else shpIN5.FillGradientColor = Color.Lime
                If s And 32 Then shpIN6.FillGradientColor = Color.Red Else shpIN6.FillGradientColor = Color.Lime
                If s And 64 Then shpIN7.FillGradientColor = Color.Red Else shpIN7.FillGradientColor = Color.Lime
                If s And 128 Then shpIN8.FillGradientColor = Color.Red Else shpIN8.FillGradientColor = Color.Lime
                If s And 256 Then shpIN9.FillGradientColor = Color.Red Else shpIN9.FillGradientColor = Color.Lime
                If s And 512 Then shpIN10.FillGradientColor = Color.Red Else shpIN10.FillGradientColor = Color.Lime
                If s And 1024 Then shpIN11.FillGradientColor = Color.Red Else shpIN11.FillGradientColor = Color.Lime
                If s And 2048 Then shpIN12.FillGradientColor = Color.Red Else shpIN12.FillGradientColor = Color.Lime
                If s And 4096 Then shpIN13.FillGradientColor = Color.Red Else shpIN13.FillGradientColor = Color.Lime
                If s And 8192 Then shpIN14.FillGradientColor = Color.Red Else shpIN14.FillGradientColor = Color.Lime
                If s And 16384 Then shpIN15.FillGradientColor = Color.Red Else shpIN15.FillGradientColor = Color.Lime
                ' 32768 is bit 15, the highest bit a UShort holds, so the 16 tests cover the whole
                ' word.
                If s And 32768 Then shpIN16.FillGradientColor = Color.Red Else shpIN16.FillGradientColor = Color.Lime
            Case 1 'Layer 1
                If s And 1 Then shpIN17.FillGradientColor = Color.Red Else shpIN17.FillGradientColor = Color.Lime
                If s And 2 Then shpIN18.FillGradientColor = Color.Red Else shpIN18.FillGradientColor = Color.Lime
                If s And 4 Then shpIN19.FillGradientColor = Color.Red Else shpIN19.FillGradientColor = Color.Lime
                If s And 8 Then shpIN20.FillGradientColor = Color.Red Else shpIN20.FillGradientColor = Color.Lime
                If s And 16 Then shpIN21.FillGradientColor = Color.Red Else shpIN21.FillGradientColor = Color.Lime
                If s And 32 Then shpIN22.FillGradientColor = Color.Red Else shpIN22.FillGradientColor = Color.Lime
                If s And 64 Then shpIN23.FillGradientColor = Color.Red Else shpIN23.FillGradientColor = Color.Lime
                If s And 128 Then shpIN24.FillGradientColor = Color.Red Else shpIN24.FillGradientColor = Color.Lime
                If s And 256 Then shpIN25.FillGradientColor = Color.Red Else shpIN25.FillGradientColor = Color.Lime
                If s And 512 Then shpIN26.FillGradientColor = Color.Red Else shpIN26.FillGradientColor = Color.Lime
                If s And 1024 Then shpIN27.FillGradientColor = Color.Red Else shpIN27.FillGradientColor = Color.Lime
                If s And 2048 Then shpIN28.FillGradientColor = Color.Red Else shpIN28.FillGradientColor = Color.Lime
                If s And 4096 Then shpIN29.FillGradientColor = Color.Red Else shpIN29.FillGradientColor = Color.Lime
                If s And 8192 Then shpIN30.FillGradientColor = Color.Red Else shpIN30.FillGradientColor = Color.Lime
                If s And 16384 Then shpIN31.FillGradientColor = Color.Red Else shpIN31.FillGradientColor = Color.Lime
                If s And 32768 Then shpIN32.FillGradientColor = Color.Red Else shpIN32.FillGradientColor = Color.Lime
            Case 2 'Layer 2
                If s And 1 Then shpIN33.FillGradientColor = Color.Red Else shpIN33.FillGradientColor = Color.Lime
                If s And 2 Then shpIN34.FillGradientColor = Color.Red Else shpIN34.FillGradientColor = Color.Lime
                If s And 4 Then shpIN35.FillGradientColor = Color.Red Else shpIN35.FillGradientColor = Color.Lime
                If s And 8 Then shpIN36.FillGradientColor = Color.Red Else shpIN36.FillGradientColor = Color.Lime
                If s And 16 Then shpIN37.FillGradientColor = Color.Red Else shpIN37.FillGradientColor = Color.Lime
                If s And 32 Then shpIN38.FillGradientColor = Color.Red Else shpIN38.FillGradientColor = Color.Lime
                If s And 64 Then shpIN39.FillGradientColor = Color.Red Else shpIN39.FillGradientColor = Color.Lime
                If s And 128 Then shpIN40.FillGradientColor = Color.Red Else shpIN40.FillGradientColor = Color.Lime
                If s And 256 Then shpIN41.FillGradientColor = Color.Red Else shpIN41.FillGradientColor = Color.Lime
                If s And 512 Then shpIN42.FillGradientColor = Color.Red Else shpIN42.FillGradientColor = Color.Lime
                If s And 1024 Then shpIN43.FillGradientColor = Color.Red Else shpIN43.FillGradientColor = Color.Lime
                If s And 2048 Then shpIN44.FillGradientColor = Color.Red Else shpIN44.FillGradientColor = Color.Lime
                If s And 4096 Then shpIN45.FillGradientColor = Color.Red Else shpIN45.FillGradientColor = Color.Lime
                If s And 8192 Then shpIN46.FillGradientColor = Color.Red Else shpIN46.FillGradientColor = Color.Lime
                If s And 16384 Then shpIN47.FillGradientColor = Color.Red Else shpIN47.FillGradientColor = Color.Lime
                If s And 32768 Then shpIN48.FillGradientColor = Color.Red Else shpIN48.FillGradientColor = Color.Lime
            Case 3 'Layer 3
                If s And 1 Then shpIN49.FillGradientColor = Color.Red Else shpIN49.FillGradientColor = Color.Lime
                If s And 2 Then shpIN50.FillGradientColor = Color.Red Else shpIN50.FillGradientColor = Color.Lime
                If s And 4 Then shpIN51.FillGradientColor = Color.Red Else shpIN51.FillGradientColor = Color.Lime
                If s And 8 Then shpIN52.FillGradientColor = Color.Red Else shpIN52.FillGradientColor = Color.Lime
                If s And 16 Then shpIN53.FillGradientColor = Color.Red Else shpIN53.FillGradientColor = Color.Lime
                If s And 32 Then shpIN54.FillGradientColor = Color.Red Else shpIN54.FillGradientColor = Color.Lime
                If s And 64 Then shpIN55.FillGradientColor = Color.Red Else shpIN55.FillGradientColor = Color.Lime
                If s And 128 Then shpIN56.FillGradientColor = Color.Red Else shpIN56.FillGradientColor = Color.Lime
                If s And 256 Then shpIN57.FillGradientColor = Color.Red Else shpIN57.FillGradientColor = Color.Lime
                If s And 512 Then shpIN58.FillGradientColor = Color.Red Else shpIN58.FillGradientColor = Color.Lime
                If s And 1024 Then shpIN59.FillGradientColor = Color.Red Else shpIN59.FillGradientColor = Color.Lime
                If s And 2048 Then shpIN60.FillGradientColor = Color.Red Else shpIN60.FillGradientColor = Color.Lime
                If s And 4096 Then shpIN61.FillGradientColor = Color.Red Else shpIN61.FillGradientColor = Color.Lime
                If s And 8192 Then shpIN62.FillGradientColor = Color.Red Else shpIN62.FillGradientColor = Color.Lime
                If s And 16384 Then shpIN63.FillGradientColor = Color.Red Else shpIN63.FillGradientColor = Color.Lime
                If s And 32768 Then shpIN64.FillGradientColor = Color.Red Else shpIN64.FillGradientColor = Color.Lime
        End Select
    End Sub

    ''' <summary>
    ''' Colours one module outline by severity: a - DFXXAddress selects shpModule1–4 for offsets
    ''' 0–3. A d of 3 or more gives a red fill with an orange-red border, while 0, 1 or 2 give green
    ''' with a forest-green border. Example: d = 3 at offset 2 paints shpModule3 red, and d = 2
    ''' there paints it green. Only the selected outline changes, so the other three keep their last
    ''' state, and offsets outside 0–3 touch none of them.
    ''' </summary>
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        Dim ua As Byte

        Select Case a - DFXXAddress
            Case 0    'IO layer 1
                If d >= 3 Then
                    shpModule1.BackColor = Color.Red
                    shpModule1.BorderColor = Color.OrangeRed
                Else
                    shpModule1.BackColor = Color.Green
                    shpModule1.BorderColor = Color.ForestGreen
                End If
            Case 1
                If d >= 3 Then
                    shpModule2.BackColor = Color.Red
                    shpModule2.BorderColor = Color.OrangeRed
                Else
                    shpModule2.BackColor = Color.Green
                    shpModule2.BorderColor = Color.ForestGreen
                End If
            Case 2    'IO layer 3
                If d >= 3 Then
                    shpModule3.BackColor = Color.Red
                    shpModule3.BorderColor = Color.OrangeRed
                Else
                    shpModule3.BackColor = Color.Green
                    shpModule3.BorderColor = Color.ForestGreen
                End If
            Case 3
                If d >= 3 Then
                    shpModule4.BackColor = Color.Red
                    shpModule4.BorderColor = Color.OrangeRed
                Else
                    shpModule4.BackColor = Color.Green
                    shpModule4.BorderColor = Color.ForestGreen
                End If
        End Select

    End Sub
#End Region

#Region "Form Procedures"
    ''' <summary>
    ''' Only hides the control: it stays in its parent's Controls collection with its handlers
    ''' wired, and Show would bring it back.
    ''' </summary>
    Public Sub Delete()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Opens the shared in-place editor over the double-clicked label. Each TextBox among the
    ''' parent's controls is reused as the editor, so the editing surface lives on the parent and
    ''' not inside this control. The label's text is not changed here. Edited text reaches the label
    ''' only when a later double-click commits it.
    ''' </summary>
    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc15.DoubleClick, lblDesc14.DoubleClick, lblDesc13.DoubleClick, lblDesc12.DoubleClick, lblDesc11.DoubleClick, lblDesc10.DoubleClick, lblDesc9.DoubleClick, lblDesc8.DoubleClick, lblDesc7.DoubleClick, lblDesc6.DoubleClick, lblDesc5.DoubleClick, lblDesc4.DoubleClick, lblDesc3.DoubleClick, lblDesc2.DoubleClick, lblDesc1.DoubleClick, lblName.DoubleClick, lblAdd1.DoubleClick, lblDesc16.DoubleClick, lblDesc32.DoubleClick, lblDesc31.DoubleClick, lblDesc30.DoubleClick, lblDesc29.DoubleClick, lblDesc28.DoubleClick, lblDesc27.DoubleClick, lblDesc26.DoubleClick, lblDesc25.DoubleClick, lblDesc24.DoubleClick, lblDesc23.DoubleClick, lblDesc22.DoubleClick, lblDesc21.DoubleClick, lblDesc20.DoubleClick, lblDesc19.DoubleClick, lblDesc18.DoubleClick, lblDesc17.DoubleClick, lblDesc48.DoubleClick, lblDesc47.DoubleClick, lblDesc46.DoubleClick, lblDesc45.DoubleClick, lblDesc44.DoubleClick, lblDesc43.DoubleClick, lblDesc42.DoubleClick, lblDesc41.DoubleClick, lblDesc40.DoubleClick, lblDesc39.DoubleClick, lblDesc38.DoubleClick, lblDesc37.DoubleClick, lblDesc36.DoubleClick, lblDesc35.DoubleClick, lblDesc34.DoubleClick, lblDesc33.DoubleClick, lblDesc64.DoubleClick, lblDesc63.DoubleClick, lblDesc62.DoubleClick, lblDesc61.DoubleClick, lblDesc60.DoubleClick, lblDesc59.DoubleClick, lblDesc58.DoubleClick, lblDesc57.DoubleClick, lblDesc56.DoubleClick, lblDesc55.DoubleClick, lblDesc54.DoubleClick, lblDesc53.DoubleClick, lblDesc52.DoubleClick, lblDesc51.DoubleClick, lblDesc50.DoubleClick, lblDesc49.DoubleClick
        Dim lbl As Label
        Dim txt As TextBox

        For Each o As Object In Parent.Controls
            If TypeOf (o) Is TextBox Then
                txt = CType(o, TextBox)
                lbl = CType(sender, Label)
                ' If an edit is already open, its text is committed to the label held in
                ' frmGroup.lblEdit before that reference is replaced below. Labels whose name
                ' gives "lblAdd" through LeftStr(name, 6) are skipped. Without this step the
                ' previous label's pending text would be lost when the TextBox is loaded with the
                ' new label's text.
                If txt.Visible Then If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then frmGroup.lblEdit.Text = txt.Text
                frmGroup.lblEdit = lbl
                ' The window handle is stored with the label so the edit is tied to this
                ' particular control instance, not just to a label name.
                frmGroup.ChangeHandle = Me.Handle()
                ' The label's position is relative to this control while the TextBox sits on the
                ' parent, so the control's own offset is added. Example: a control at Top 100 with
                ' a label at Top 20 puts the editor at Top 120.
                txt.Top = Me.Top + lbl.Top
                txt.Left = Me.Left + lbl.Left
                txt.Size = lbl.Size
                txt.Text = lbl.Text
                txt.Font = lbl.Font
                ' Selecting all text before showing and focusing lets the first keystroke replace
                ' the old description.
                txt.SelectAll()
                txt.Visible = True
                txt.Focus()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Left-button shortcuts on the address labels and module outlines. Modifiers are tested in the
    ''' order Ctrl, Alt, Shift, so a combination such as Ctrl+Alt counts as copy. Copy and delete go
    ''' to the owning frmGroup with this control's handle. Shift starts an edit only when the click
    ''' lands on lblAdd1, by reusing the double-click handler. Other buttons and clicks without a
    ''' modifier do nothing.
    ''' </summary>
    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblAdd1.MouseDown, lblAdd2.MouseDown, lblAdd3.MouseDown, lblAdd4.MouseDown, shpModule4.MouseDown, shpModule3.MouseDown, shpModule2.MouseDown, shpModule1.MouseDown
        Dim cscreen As frmGroup

        ' Under Option Strict Off this is an implicit narrowing cast, so the control must be
        ' hosted on a frmGroup or the assignment throws InvalidCastException.
        cscreen = Me.ParentForm

        If e.Button = Windows.Forms.MouseButtons.Left Then
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                cscreen.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                cscreen.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                If sender Is lblAdd1 Then
                    lblDesc_DoubleClick(sender, e)
                End If
            End If
        End If
    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc15.MouseEnter, lblDesc14.MouseEnter, lblDesc13.MouseEnter, lblDesc12.MouseEnter, lblDesc11.MouseEnter, lblDesc10.MouseEnter, lblDesc9.MouseEnter, lblDesc8.MouseEnter, lblDesc7.MouseEnter, lblDesc6.MouseEnter, lblDesc5.MouseEnter, lblDesc4.MouseEnter, lblDesc3.MouseEnter, lblDesc2.MouseEnter, lblDesc1.MouseEnter, lblName.MouseEnter, lblAdd1.MouseEnter, lblDesc16.MouseEnter, lblAdd2.MouseEnter, lblAdd3.MouseEnter, lblAdd4.MouseEnter, lblDesc32.MouseEnter, lblDesc31.MouseEnter, lblDesc30.MouseEnter, lblDesc29.MouseEnter, lblDesc28.MouseEnter, lblDesc27.MouseEnter, lblDesc26.MouseEnter, lblDesc25.MouseEnter, lblDesc24.MouseEnter, lblDesc23.MouseEnter, lblDesc22.MouseEnter, lblDesc21.MouseEnter, lblDesc20.MouseEnter, lblDesc19.MouseEnter, lblDesc18.MouseEnter, lblDesc17.MouseEnter, lblDesc48.MouseEnter, lblDesc47.MouseEnter, lblDesc46.MouseEnter, lblDesc45.MouseEnter, lblDesc44.MouseEnter, lblDesc43.MouseEnter, lblDesc42.MouseEnter, lblDesc41.MouseEnter, lblDesc40.MouseEnter, lblDesc39.MouseEnter, lblDesc38.MouseEnter, lblDesc37.MouseEnter, lblDesc36.MouseEnter, lblDesc35.MouseEnter, lblDesc34.MouseEnter, lblDesc33.MouseEnter, lblDesc64.MouseEnter, lblDesc63.MouseEnter, lblDesc62.MouseEnter, lblDesc61.MouseEnter, lblDesc60.MouseEnter, lblDesc59.MouseEnter, lblDesc58.MouseEnter, lblDesc57.MouseEnter, lblDesc56.MouseEnter, lblDesc55.MouseEnter, lblDesc54.MouseEnter, lblDesc53.MouseEnter, lblDesc52.MouseEnter, lblDesc51.MouseEnter, lblDesc50.MouseEnter, lblDesc49.MouseEnter
        Dim cscreen As mdiMaps

        ' The tooltip component belongs to the parent form's own ParentForm, which must be an
        ' mdiMaps for this cast to succeed.
        cscreen = Me.ParentForm.ParentForm()

        ' The text is read from the label each time the pointer enters, so descriptions edited in
        ' place appear in the tooltip at once.
        cscreen.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub

    ''' <summary>
    ''' Ovals use ToolTip.Show with an explicit position because OvalShape is not a Control and so
    ''' cannot be registered through SetToolTip like the labels.
    ''' </summary>
    Private Sub shpIN_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN8.MouseEnter, shpIN7.MouseEnter, shpIN6.MouseEnter, shpIN3.MouseEnter, shpIN2.MouseEnter, shpIN1.MouseEnter, shpIN9.MouseEnter, shpIN10.MouseEnter, shpIN11.MouseEnter, shpIN12.MouseEnter, shpIN13.MouseEnter, shpIN14.MouseEnter, shpIN15.MouseEnter, shpIN5.MouseEnter, shpIN4.MouseEnter, shpIN16.MouseEnter, shpIN25.MouseEnter, shpIN26.MouseEnter, shpIN27.MouseEnter, shpIN28.MouseEnter, shpIN29.MouseEnter, shpIN30.MouseEnter, shpIN31.MouseEnter, shpIN32.MouseEnter, shpIN24.MouseEnter, shpIN23.MouseEnter, shpIN22.MouseEnter, shpIN21.MouseEnter, shpIN20.MouseEnter, shpIN19.MouseEnter, shpIN18.MouseEnter, shpIN17.MouseEnter, shpIN57.MouseEnter, shpIN58.MouseEnter, shpIN59.MouseEnter, shpIN60.MouseEnter, shpIN61.MouseEnter, shpIN62.MouseEnter, shpIN63.MouseEnter, shpIN64.MouseEnter, shpIN56.MouseEnter, shpIN55.MouseEnter, shpIN54.MouseEnter, shpIN53.MouseEnter, shpIN52.MouseEnter, shpIN51.MouseEnter, shpIN50.MouseEnter, shpIN49.MouseEnter, shpIN41.MouseEnter, shpIN42.MouseEnter, shpIN43.MouseEnter, shpIN44.MouseEnter, shpIN45.MouseEnter, shpIN46.MouseEnter, shpIN47.MouseEnter, shpIN48.MouseEnter, shpIN40.MouseEnter, shpIN39.MouseEnter, shpIN38.MouseEnter, shpIN37.MouseEnter, shpIN36.MouseEnter, shpIN35.MouseEnter, shpIN34.MouseEnter, shpIN33.MouseEnter
        Dim cscreen As mdiMaps
        Dim shp As OvalShape

        cscreen = Me.ParentForm.ParentForm()
        shp = CType(sender, OvalShape)
        ' Shows the shape's Tag for 1000 ms just right of the oval, using this control's
        ' coordinates. Example: an oval at Left 40, Width 12, Top 30 places the tip at (52, 30).
        ' CStr turns a Nothing Tag into an empty string.
        cscreen.tltSupervisor.Show(CStr(shp.Tag), Me, shp.Left + shp.Width, shp.Top, 1000)
    End Sub

#End Region
End Class
