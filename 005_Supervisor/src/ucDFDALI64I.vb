Public Class ucDFDALI64I

    'Principali variabili di modulo
    Private DFXXAddress As Byte = 1                   'Variabile locale per conservare il valore della proprietà Address
    Private Const DEF_MIN As Single = 0
    Private Const DEF_FS8 As Single = 255
    Private ZVal As Single = 0                        'Valore di zero per lo stato del modulo
    Private FSVal As Single = DEF_FS8                 'Valore di fondo scala per lo stato del modulo
#Region "PROPERTIES AND VARIABLES"
    Public Property Address() As Byte
        Get
            Return DFXXAddress
        End Get
        Set(ByVal Value As Byte)
            DFXXAddress = Value
            lblAdd.Text = Format(DFXXAddress, "")
            'Visualizza un valore nella proprietà tascrizione, composto da ID modulo e indirizzo
            Me.AccessibleDescription = GetModuleNameFromID(Me.ID) & "-" & Format(DFXXAddress, "")
        End Set
    End Property
    Default Public ReadOnly Property ValidAddress(ByVal a As Byte, Optional ByVal t As Integer = 0) As Boolean
        Get
            ' An address matches only when t is 0; any other t is rejected even if the address is
            ' equal.
            Return (a = DFXXAddress) AndAlso (t = 0)
        End Get
    End Property
    Public Shadows ReadOnly Property ID As Byte
        Get
            Return 195
        End Get
    End Property
    'Proprietà che applica la posizione dell'oggetto
    Public Property Position() As Integer
        Get
            Return Me.Left
        End Get
        Set(ByVal Value As Integer)
            Me.Left = Value
        End Set
    End Property
    'Proprietà che applica la stringa di descrizione complessiva del sensore (lblName)
    Public Property Label() As String
        Get
            Return lblName.Text
        End Get
        Set(ByVal Value As String)
            lblName.Text = Value
        End Set
    End Property
    'Proprietà che applica la stringa di descrizione delle Xni/Yni (lblDescni)
    Public Property Description(ByVal i As Integer) As String
        Get
            Select Case i
                Case 1 : Return lblDesc1.Text
                Case Else : Return Nothing
            End Select
        End Get
        Set(ByVal Value As String)
            Select Case i
                Case 1 : lblDesc1.Text = Value
            End Select
        End Set
    End Property
    Public ReadOnly Property DescriptionNum() As Integer
        Get
            Return 1
        End Get
    End Property
    'Proprietà che applica il valore di zero
    Public Property ZInfo(ByVal i As Integer) As Single
        Get
            Select Case i
                Case 1 : Return ZVal
                ' Any index other than 1 returns 0.
                Case Else
            End Select
        End Get
        Set(ByVal Value As Single)
            Select Case i
                Case 1 : ZVal = Value
            End Select
        End Set
    End Property
    'Proprietà che applica il valore di fondo scala
    Public Property FSInfo(ByVal i As Integer) As Single
        Get
            Select Case i
                Case 1 : Return FSVal
                Case Else
            End Select
        End Get
        Set(ByVal Value As Single)
            Select Case i
                Case 1 : FSVal = Value
            End Select
        End Set
    End Property
#End Region

#Region "PUBLIC METHODS"
    Public Sub Shrink(ByVal s As SizeF)
        ' Only the shapes are scaled; the labels keep their size.
        For Each obj As PowerPacks.Shape In ShapeContainer1.Shapes
            obj.Scale(s)
        Next
    End Sub
    Public Sub ShowLabels(ByVal DFXXZoom As Integer)
        'Procedura che permette la visualizzazione di tutte le etichette

        'Ridimensiona gli oggetti sulla base del DFXXZoom (modifica la larghezza)
        shpModule.Width = (2 ^ (DFXXZoom - 1)) * 120
        ' Keeps equal margins on both sides; a left of 4 gives a width of 112 at 120.
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left

        'Visualizza i nomi degli ingressi/uscite
        For Each a As Object In Me.Controls
            If TypeOf (a) Is Label Then
                ' Only labels named with the lblDesc prefix are toggled, so new description labels
                ' must follow that name.
                If LeftStr(CType(a, Label).Name, 7) = "lblDesc" Then CType(a, Label).Visible = True
            End If
        Next

        'Ridimensione anche gli oggetti contenitori, in modo da consentire lo zooming anche a questo livello
        Me.Width = (2 ^ (DFXXZoom - 1)) * 120
    End Sub
    Public Sub HideLabels(ByVal DFXXZoom As Integer)
        'Procedura che permette la visualizzazione della rappresentazione compatta di un modulo

        'Ridimensiona gli oggetti sulla base del DFXXZoom (modifica la larghezza)
        shpModule.Width = (2 ^ (DFXXZoom - 1)) * 40
        lblAdd.Width = shpModule.Width - 2 * lblAdd.Left
        lblName.Width = shpModule.Width - 2 * lblName.Left

        'Nasconde i nomi degli ingressi/uscite
        For Each a As Object In Me.Controls
            If TypeOf (a) Is Label Then
                If LeftStr(CType(a, Label).Name, 7) = "lblDesc" Then CType(a, Label).Visible = False
            End If
        Next

        'Ridimensione anche gli oggetti contenitori, in modo da consentire lo zooming anche a questo livello
        Me.Width = (2 ^ (DFXXZoom - 1)) * 40
    End Sub
    Public Sub UpdateStatus(ByVal s As UInt16, ByVal a As Byte, ByVal t As Integer)
        ' Only the low byte is kept, so raw values above 255 wrap; for example &H1FF becomes 255.
        s = s And &HFF
        Dim v As String 'Variabile di appoggio
        ' Maps the raw byte linearly from 0..255 onto ZVal..FSVal. With ZVal 0 and FSVal 100, s =
        ' 51 gives d = 20. With the defaults 0 and 255, d equals s.
        Dim d As Single = ZVal + s * (FSVal - ZVal) / DEF_FS8 'Variabile di appoggio
        ' The text is cut to five characters, not rounded, so 50.196 shows as "50.19".
        v = LeftStr(Format(d, ""), 5)
        lblIn1.Text = v
        ' The bar moves only when d lies in 0..100. Outside that range the label shows the new
        ' value but the bar keeps its last geometry.
        If d >= 0 And d <= 100 Then
            ' The bar grows up from the bottom of the scale. With a scale height of 100 and d =
            ' 25, it starts 75 pixels below the scale top and is 25 high.
            shpIN1.Top = shpScale1.Top + (shpScale1.Height * (100 - d)) \ 100
            shpIN1.Height = (shpScale1.Height * d) \ 100
        End If
    End Sub
    Public Sub SetDiagnostic(ByVal d As Byte, ByVal a As Byte, ByVal t As Integer)
        ' A diagnostic code of 3 or more shows the fault colours.
        If d >= 3 Then
            shpModule.BackColor = Drawing.Color.Red
            shpModule.BorderColor = Drawing.Color.OrangeRed
        Else
            shpModule.BackColor = Drawing.Color.Green
            shpModule.BorderColor = Drawing.Color.ForestGreen
        End If
    End Sub
    Public Sub Delete()
        Me.Hide()
    End Sub
#End Region

#Region "EVENT HANDLERS"
    Private Sub lblDesc_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc1.DoubleClick, lblName.DoubleClick, lblAdd.DoubleClick
        Dim obj As TextBox
        Dim ctl As Label

        For Each a As Object In Me.Parent.Controls
            'Restituisce un textbox che evoca la label lblED
            If TypeOf (a) Is TextBox Then
                obj = CType(a, TextBox)
                ctl = CType(sender, Label)
                If obj.Visible Then
                    ' A visible text box holds an edit in progress, so its text is first written
                    ' to the previously edited label, except when that label is an address label.
                    If LeftStr(frmGroup.lblEdit.Name, 6) <> "lblAdd" Then frmGroup.lblEdit.Text = obj.Text
                End If
                frmGroup.lblEdit = ctl
                frmGroup.ChangeHandle = Me.Handle
                ' The text box lives in the parent, so the label offset is added to this tile's
                ' position.
                obj.Top = Me.Top + ctl.Top
                obj.Left = Me.Left + ctl.Left
                obj.Size = ctl.Size
                obj.Text = ctl.Text
                obj.Font = ctl.Font
                obj.SelectAll()
                obj.Visible = True
                obj.Focus()
            End If
        Next
    End Sub
    Private Sub lblAdd_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles shpModule.MouseDown, lblAdd.MouseDown
        ' The parent form must be a frmGroup for the copy and delete calls.
        Dim grp As frmGroup = Me.ParentForm
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Ctrl is tested before Alt and Shift, so Ctrl+Alt copies and does not delete.
            If (ModifierKeys And Keys.Control) = Keys.Control Then
                ' L'utente tiene premuto il tasto CTRL e clicca sul modulo: viene quindi creata una Copia
                grp.CopyModule(Me.Handle)
            ElseIf (ModifierKeys And Keys.Alt) = Keys.Alt Then
                ' L'utente tiene premuto il tasto ALT e clicca sul modulo: viene quindi eliminata una modulo
                grp.DeleteModule(Me.Handle)
            ElseIf (ModifierKeys And Keys.Shift) = Keys.Shift Then
                ' L'utente tiene premuto il tasto SHIFT e clicca sul modulo: viene quindi rinominato il modulo
                If sender Is lblAdd Then lblDesc_DoubleClick(sender, e)
            End If
        End If
    End Sub
    Private Sub lblDesc_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesc1.MouseEnter, lblName.MouseEnter, lblAdd.MouseEnter
        ' The grandparent form must be an mdiMaps that holds the tooltip.
        Dim f As mdiMaps = Me.ParentForm.ParentForm
        f.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).Text)
    End Sub
    Private Sub shpINo_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shpIN1.MouseEnter, shpScale1.MouseEnter
        'Visualizza il tooltip che riporta l'ingresso associato a una data forma
        Dim f As mdiMaps = Me.ParentForm.ParentForm
        Dim p As PowerPacks.RectangleShape = sender
        f.tltSupervisor.Show(p.Tag, Me, p.Left + p.Width, p.Top, 1000)
    End Sub
    Private Sub lblInOut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblIn1.MouseEnter
        Dim f As mdiMaps = Me.ParentForm.ParentForm
        f.tltSupervisor.SetToolTip(CType(sender, Label), CType(sender, Label).AccessibleName)
    End Sub
#End Region

End Class
