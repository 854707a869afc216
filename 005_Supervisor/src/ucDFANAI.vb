Imports Microsoft.VisualBasic.PowerPacks
Public Class ucDFANAI
#Region " Purpose / Steps to add common functions to User Controls "

    'Purpose:   Dynamically add common subs to each I/O module.
    'Steps to use the common subs in this control:
    ' * Add the corresponding DXP module to ModulesEnum in Constants.vb
    ' * Add the Product Number to GetID(ByVal ProductNum As String) As ModulesEnum in Constants.vb
    ' * Add control to GetSymbol(ByVal mod_id As Byte) in Graphics.vb
    ' * Add control to ModulesCol in the Main form's Form1_Load event
    ' * Add double click event to clear (DFXX modules only, **not** RLY, etc.) side in Main form 

#End Region


    Private DFXXAddress As Byte = 1
    '===========================================================================
    '   DXXX Properties and Procedures (Common to all controls that mimic DXXX modules)
    '===========================================================================

    'Property:  Module address (between 1 and 96)
    '==============================================
    Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal value As Byte)
            DFXXAddress = value
            lblAdd.Text = Format(DFXXAddress)
            AccessibleDescription = GetModuleNameFromID(ID) & "-" & Format(DFXXAddress)
        End Set
    End Property
    'Property:  ValidAddress
    '==============================================
    Default ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            ' Only the default t of 0 matches. Any other t gives False even when the address
            ' matches.
            If a = DFXXAddress AndAlso t = 0 Then
                Return True
            Else
                Return False
            End If

        End Get
    End Property
    'Property:  ID
    '==============================================
    Public ReadOnly Property ID() As Byte
        Get
            Return 121
        End Get
    End Property
    'Property:  Position
    '==============================================
    Public Property Position() As Integer
        Get
            Return Me.Left
        End Get
        Set(ByVal Value As Integer)
            Me.Left = Value
        End Set
    End Property
    'Property:  Label
    '==============================================
    Public Property Label() As String
        Get
            Return lblName.Text
        End Get
        Set(ByVal value As String)
            lblName.Text = value
        End Set
    End Property
    'Property:  Description (Up to 5)
    '==============================================
    Public Property Description(ByVal i As Integer) As String
        Get
            ' Only index 1 is backed. Other indexes read Nothing and writes to them are ignored.
            Select Case i
                Case 1
                    Return lblDesc1.Text
            End Select
            Return Nothing
        End Get
        Set(ByVal value As String)
            Select Case i
                Case 1
                    lblDesc1.Text = value
            End Select
        End Set
    End Property
    'Property:  DescriptionNum
    '==============================================
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            ' Must equal the number of indexes Description handles.
            Return 1
        End Get
    End Property
    'Sub:  Shrink
    '==============================================
    'Purpose)   Resizes the module.
    Public Sub Shrink(ByVal s As SizeF)
        'Scale everything to s
        For Each o As Shape In ShapeContainer1.Shapes
            ' Only shapes are scaled here. Labels keep their size.
            o.Scale(s)
        Next
    End Sub

    'Sub:  ShowLabels
    '==============================================
    'Purpose)   Shows text data (Labels).
    'Trigger)   Triggered by DXXX control MainSupervisor Form Resize event. 
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        ' Width doubles with each zoom step: zoom 1 gives 120, zoom 2 gives 240, zoom 3 gives 480,
        ' and zoom 0 gives 60.
        shpModule.Width = 2 ^ (DFXXZoom - 1) * 120
        ' Keeps the same margin on both sides: with Left at 4 and width 120, the label is 112
        ' wide.
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left
        Me.Width = 2 ^ (DFXXZoom - 1) * 120
    End Sub
    'Sub:  HideLabels
    '==============================================
    'Purpose)   Hides text data (Labels).
    'Trigger)   Triggered by DXXX control MainSupervisor Form Resize event. 
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        ' The narrow tile without labels follows the same doubling from 40: zoom 1 gives 40, zoom
        ' 2 gives 80.
        shpModule.Width = 2 ^ (DFXXZoom - 1) * 40
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left
        Me.Width = 2 ^ (DFXXZoom - 1) * 40
    End Sub

    'Sub:  UpdateStatus (if applicable)
    '==============================================
    'Purpose)   This procedure is triggered by a timer every 100 msec
    '           This procedure checks if the DXXX card reported any change.
    '           It notifies the GUI of that change in the form of a value (0-3).
    Public Sub UpdateStatus(ByVal s As UShort, ByVal a As Byte, ByVal t As Integer)
        Dim stext As String
        ' s is a UShort, so its text is at most five digits (65535).
        stext = LeftStr(Format(s, "0"), 6)
        lblIn1.Text = stext

    End Sub

    'Sub: Set Diagnostic
    '==============================================
    'Timed call (every 500 msec). User to complete based on logic.
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer) 'Overload adds address
        ' A value of 3 or more shows red. Values 0 to 2 show green.
        If d >= 3 Then
            shpModule.BackColor = Color.Red
        Else
            shpModule.BackColor = Color.Green
        End If
    End Sub
    'Sub:  Delete
    '==============================================
    'Purpose)   Delete the module (visible property = false)
    'Trigger)   Parent Module objects collection.
    Public Sub Delete()
        ' The control is only hidden and stays in its parent's Controls.
        Me.Hide()
    End Sub
#Region "Mouse Events and Module Features"

    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblName.DoubleClick, lblAdd.DoubleClick, lblDesc1.DoubleClick
        ' Every TextBox among the tile's siblings is moved over the clicked label. A visible one
        ' first writes its text back to the label being edited, unless that label's name starts
        ' with lblAdd.
        For Each txtbox As Object In Me.Parent.Controls
            If TypeOf txtbox Is TextBox Then
                Dim txt As TextBox = txtbox
                Dim lbl As Label = sender
                If txt.Visible Then

                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then
                        frmGroup.lblEdit.Text = txt.Text
                    End If

                End If
                ' Retargeting happens only after the pending text has been written back, so the
                ' old label gets its edit and not the new label.
                frmGroup.lblEdit = lbl
                frmGroup.ChangeHandle = Me.Handle
                ' The TextBox sits in the parent, so label coordinates are offset by the tile's
                ' own position.
                txt.Top = Me.Top + lbl.Top
                txt.Left = Me.Left + lbl.Left
                txt.Size = lbl.Size
                txt.Text = lbl.Text
                txt.Font = lbl.Font
                txt.SelectAll()
                txt.Visible = True 'this will trigger the parent form's GotFocus event which will check for dbl clicks
                txt.Focus()

            End If
        Next

    End Sub


    Private Sub lblAdd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpModule.MouseDown, lblAdd.MouseDown
        ' The cast fails unless the hosting form is a frmGroup.
        Dim f As frmGroup = ParentForm
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Ctrl is tested first, so Ctrl+Alt copies rather than deletes.
            If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                f.CopyModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                f.DeleteModule(Me.Handle)
            ElseIf (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                ' Shift-click opens the editor only from the address label, not from the shape.
                If sender Is lblAdd Then
                    lblDesc_DoubleClick(sender, e)
                End If
            End If

        End If

    End Sub

    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc1.MouseEnter, lblAdd.MouseEnter, lblName.MouseEnter
        ' The cast fails unless the form's parent form is an mdiMaps.
        Dim f As mdiMaps = ParentForm.ParentForm
        f.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub

    Private Sub lblName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblName.Click
    End Sub

#End Region

End Class
