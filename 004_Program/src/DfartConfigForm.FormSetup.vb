Partial Public Class DfartConfigForm
    Inherits System.Windows.Forms.Form


#Region "REGION CONSTANTI"

    'GENERALI
#End Region


#Region "REGIONE STRUTTURE DATI"



#End Region


#Region "REGION SUBROUTINES"


    Private Sub InitVariables()

        txtCmdAdd.Text = "1"
        txtCmdPoint.Text = "1"
        txtMacAdd.Text = "1"
        txtMacPoint.Text = "1"

        CommandsNum = 0
        AutoCommandsNum = 0
        MacroNum = 0

        'TUTTI I COMANDI IN MEMORIA SONO MACROABILI
        For a = LBound(Commands, 1) To UBound(Commands, 1)
            For b = LBound(Commands, 2) To UBound(Commands, 2)
                Commands(a, b).CmdON = ""
                Commands(a, b).StrON = ""
                Commands(a, b).CmdOFF = ""
                Commands(a, b).StrOFF = ""
                ' Every command starts as usable in macros and not touchable. The controller setup
                ' routines then set the real values.
                Commands(a, b).Macrable = True
                Commands(a, b).DFTouchable = False
            Next b
        Next a

        'TUTTI LE MAPPE IN MEMORIA SONO LIBERE
        For a = LBound(Mappa) To UBound(Mappa)
            'FASE INIZIALIZZA MAPPA
            ReDim Mappa(a).Dummy(7)
            Mappa(a).Address = 0
            Mappa(a).Point = 0
            Mappa(a).Flag = 0
            Mappa(a).Controller = 0
            Mappa(a).CmdNumber = 0
        Next a

        'TUTTE LE MACRO LE SCRIVO BENE IN MEMORIA
        For a = LBound(Macro) To UBound(Macro)
            ' Names take MAXSTRING bytes. Cmd and Cls take MAXCMDINMACRO entries each.
            ReDim Macro(a).Name(MAXSTRING - 1)
            ReDim Macro(a).Cmd(MAXCMDINMACRO - 1)
            ReDim Macro(a).Cls(MAXCMDINMACRO - 1)
            ReDim Macro(a).Dummy(9)
            ' Default names count from 1, so the first entry is "MACRO 1".
            Dim s As String = "MACRO " & CStr(Format((a + 1), ""))
            StringToByteArray(s, Macro(a).Name)
            Macro(a).Flag = 0
            Macro(a).Point = 0
            Macro(a).Address = 0
            Macro(a).Length = 0
        Next a

        StartAdd = &H1800
        StopAdd = &H1FFF
        ' The click handler is called with Nothing for both arguments, so it must not use sender
        ' or e.
        btnBuild_Click(Nothing, Nothing)

    End Sub

    Private Sub InitController()

        'SELEZIONANDO LA TAB CHE VOGLIO MOSTRARE COME PRIMA INIZIALIZZO A 0
        'IL CONTROLLO MI DOVREBBE IN AUTOMATICO SCEGLIERE QUELLA pi  COMODA E VISIBILE
        'QUESTO SE LE TAB VISIBILI SONO 3
        tabMacro.SelectedIndex = 0
        tabCommands.SelectedIndex = 0

        tabCommands.TabPages(0).Text = "Source"
        tabCommands.TabPages(1).Text = "Volume"
        tabCommands.TabPages(2).Text = ""
        tabMacro.TabPages(0).Text = "Source"
        tabMacro.TabPages(1).Text = "Volume"
        tabMacro.TabPages(2).Text = ""
        tabMacro.TabPages(3).Text = "Delay"

        ' The case numbers follow the order of the items added to cmbController in Load. Both
        ' Select blocks must change with that list. tabCommands needs at least 3 pages and
        ' tabMacro at least 4.
        Select Case cmbController.SelectedIndex
            Case 0, 1
                'DFARTCFG_TAB0
                'DFARTCFG_TAB1
            Case 2, 3, 4
                'DFARTCFG_TAB0
                'DFARTCFG_TAB1
                'DFARTCFG_TAB2
                tabCommands.TabPages(2).Text = "IR"
                tabMacro.TabPages(2).Text = "IR"
            Case 5, 6, 7, 8
                'DFARTCFG_ROUTE_TAB0
                'DFARTCFG_ROUTE_TAB1 
                tabCommands.TabPages(0).Text = "Routing"
                tabCommands.TabPages(1).Text = "Muting"
                tabMacro.TabPages(0).Text = "Routing"
                tabMacro.TabPages(1).Text = "Muting"
            Case 9
                'DFARTCFG_TIM
                tabCommands.TabPages(0).Text = "Zones"
                tabCommands.TabPages(1).Text = "Presets"
                tabCommands.TabPages(2).Text = "Commands"
                tabMacro.TabPages(0).Text = "Zones"
                tabMacro.TabPages(1).Text = "Presets"
                tabMacro.TabPages(2).Text = "Commands"
            Case 10
                'DFARTCFG_TZM_TAB0
                tabCommands.TabPages(0).Text = "Commands"
                tabCommands.TabPages(1).Text = "Presets"
                tabMacro.TabPages(0).Text = "Commands"
                tabMacro.TabPages(1).Text = "Presets"
            Case 11
                'DFARTCFG_HDMI_TAB0
                tabCommands.TabPages(0).Text = "Commands"
                tabCommands.TabPages(1).Text = "Power"
                tabMacro.TabPages(0).Text = "Commands"
                tabMacro.TabPages(1).Text = "Power"
        End Select

        ' The setup routine has to run before the lists are filled, because the lists read
        ' Commands.
        Select Case cmbController.SelectedIndex

            Case 0
                NVA4DSetup()
            Case 1
                'NVE6D
                NVE6DSetup()
            Case 2
                'NVE6G
                NVE6GSetup()
            Case 3
                'NVI8D
                NVI8DSetup()
            Case 4
                'NVI8GMS
                NVI8GMSSetup()
            Case 5
                'ROUTE 4/4
                Route44Setup()
            Case 6
                'ROUTE 4/4 GMS
                Route44GMSSetup()
            Case 7
                'ROUTE 8/8
                Route88Setup()
            Case 8
                'ROUTE 8/8 GMS
                Route88GMSSetup()
            Case 9
                'TIM
                TimeControllerSetup()
            Case 10
                TZM44Setup()
            Case 11
                HDMI8iSetup()
        End Select


        'TUTTE LE LISTBOX DEVONO ESSERE VUOTE QUANDO TU SEI SICURO CHE SIANO INIZIALIZZATE
        'INSERISCO POI ANCHE IL PRIMO ELEMENTO SELEZIONATO DALLA TENDINA
        lstCmdOn.Items.Clear()
        lstCmdMacro.Items.Clear()

        ' Only class 0 commands with ON text are listed. The number is padded to 3 characters, so
        ' 7 shows as "  7: ". The macro list keeps only commands marked Macrable.
        For b = LBound(Commands, 2) To UBound(Commands, 2)

            If (Commands(0, b).CmdON <> "") Then
                lstCmdOn.Items.Add(RightStr("   " & Format(b, ""), 3) & ": " & Commands(0, b).CmdON)
                If (Commands(0, b).Macrable = True) Then
                    lstCmdMacro.Items.Add(RightStr("   " & Format(b, ""), 3) & ": " & Commands(0, b).CmdON)
                End If
            End If

        Next b
        If (lstCmdOn.Items.Count > 0) Then
            lstCmdOn.SelectedIndex = 0
        End If

        If (lstCmdMacro.Items.Count > 0) Then lstCmdMacro.SelectedIndex = 0

    End Sub

    Private Sub UpdateLists()
        Dim s As String
        Dim cls As Integer
        Dim found As Boolean

        CommandsNum = 0
        AutoCommandsNum = 0

        'RICOSTRUISCE IL CONTENUTO DELLA LISTBOX ( TUTTI I COMANDI )
        lstCommands.Items.Clear()
        For a = LBound(Mappa) To UBound(Mappa)
            ' A zero command number marks a free map entry, so command 0 can never be mapped.
            If (Mappa(a).CmdNumber <> 0) Then
                'AGGIUNGE UNA CHIAVE
                CommandsNum += 1 'ONE MORE
                If (Mappa(a).Flag = 0) Then
                    ' Flag 0 shows the ON text. Any other flag shows the OFF text, with a "!"
                    ' before the address. The address is padded to 4 characters.
                    s = RightStr("   " & Mappa(a).Address, 4) & "." & LeftStr(Mappa(a).Point & " ", 2) & " >> " & Commands(Mappa(a).CmdCls, Mappa(a).CmdNumber).CmdON
                Else
                    s = RightStr("  !" & Mappa(a).Address, 4) & "." & LeftStr(Mappa(a).Point & " ", 2) & " >> " & Commands(Mappa(a).CmdCls, Mappa(a).CmdNumber).CmdOFF
                End If
                lstCommands.Items.Add(s)
            End If
        Next a

        'CONTO QUANTI AUTO-COMANDI DI SPEGNIMENTO CI SONO
        For cls = LBound(Commands, 1) To UBound(Commands, 1)
            For cmd = LBound(Commands, 2) To UBound(Commands, 2)

                If (Commands(cls, cmd).DFTouchable = True) Then
                    AutoCommandsNum += 1 'ONE MORE

                    'SE è PREVISTA LA SCELTA DEL COMANDO INVERSO / PER DEFAULT IN NESSUN MACRO
                    If (Commands(cls, cmd).StrOFF <> "") Then
                        found = False
                        ' An OFF string already used by an earlier command of the same class is
                        ' not counted again, whether or not that earlier command is touchable.
                        For cad = LBound(Commands, 2) To cmd - 1
                            If (Commands(cls, cmd).StrOFF = Commands(cls, cad).StrOFF) Then
                                found = True
                                Exit For
                            End If
                        Next cad
                        If (found = False) Then AutoCommandsNum += 1 'ONE MORE
                    End If

                End If
            Next cmd
        Next cls

        'CONTO IL NUMERO DI MACRO ATTIVE
        For i As Integer = LBound(Macro) To UBound(Macro)
            If (Macro(i).Length <> 0) Then
                AutoCommandsNum += 1 'ONE MORE
            End If
        Next i

        'COMPLETA LO SCHERMO VISUALIZZANDO I COMANDI RIMANENTI ( LIMITE STRETTO DD2S )
        txtAvailable.Text = MAXCMD - CommandsNum - AutoCommandsNum

    End Sub

    Private Sub UpdateMacro()
        Dim cmd As Short

        ' A zero address or point leaves the box unchanged, so it keeps the value shown before.
        If (Macro(MacroNum).Address <> 0) Then txtMacAdd.Text = Val(CStr(Macro(MacroNum).Address))
        If (Macro(MacroNum).Point <> 0) Then txtMacPoint.Text = Val(CStr(Macro(MacroNum).Point))

        'MOSTRO I RELATIVI DATI DELLA MACRO UPDATE
        txtName.Text = ByteArrayToString(Macro(MacroNum).Name)
        lstMacro.Items.Clear()

        'SINCERO NUMERO MAGICO PRIMA POSIZIONE  MACRO
        For cmd = 1 To Macro(MacroNum).Length
            lstMacro.Items.Add(Commands(Macro(MacroNum).Cls(cmd), Macro(MacroNum).Cmd(cmd)).CmdON)
        Next cmd

        ' Flag 0 means the ON edge. Any other value means OFF.
        If (Macro(MacroNum).Flag = 0) Then optEdgeON.Checked = True Else optEdgeOFF.Checked = True

    End Sub

    ''' <summary>
    ''' Returns False when the address, point and flag already appear in the map or in a macro. Msg
    ''' chooses whether the user sees a message.
    ''' </summary>
    Private Function CheckDouble(ByVal a As Byte, ByVal p As Byte, ByVal edge As Byte, ByVal AllMacro As Boolean, ByVal Msg As Boolean) As Boolean

        'FUNZIONE CHE SEGNALA FALSO SE IL COMANDO IDENTIFICATO TRAMITE INDIRIZZO , Punto E FLAG(descr.significato
        'nei commenti riferiti all' INIZIALIZZAZIONE MAPPA) E' IDENTICO AD UNO DI QUELLI PRESENTI IN MAPPA O NELLE MACRO


        'VEDO SE ESISTE GIA' UN COMANDO IDENTICO IN MAPPA
        For b As Integer = LBound(Mappa) To UBound(Mappa)
            ' Free map and macro entries hold address 0, point 0 and flag 0, so that combination
            ' is always reported as in use.
            If ((Mappa(b).Address = a) AndAlso (Mappa(b).Point = p) AndAlso (Mappa(b).Flag = edge)) Then
                If Msg = True Then MsgBox(LMsg(92), MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, "BDTools")
                Return (False)
            End If
        Next b


        'VEDO SE IL COMANDO E' STATO ASSEGNATO AD UN ALTRA MACRO
        For b As Integer = LBound(Macro) To UBound(Macro)
            ' The macro index must match the cmbMacro index. AllMacro set to True also checks the
            ' selected macro.
            If ((b <> cmbMacro.SelectedIndex) Or (AllMacro = True)) Then
                If ((Macro(b).Address = a) AndAlso (Macro(b).Point = p) AndAlso (Macro(b).Flag = edge)) Then
                    'VIENE CONTROLLATO SU TUTTE LE MACRO ESCLUSA QUELLA ATTUALMENTE SELEZIONATA
                    If (Msg = True) Then MsgBox(LMsg(93), MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, "BDTools")
                    Return (False)
                End If
            End If
        Next b

        'IL COMANDO NON RISULTA IN USO
        Return (True)

    End Function

#End Region


#Region "REGIONE EVENTI FORM"
    Private Sub frmDFARTCfg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Testing Then
            btnBuild.Visible = True
        Else
            ' The form is cut off at the left edge of the input map, which hides the map and
            ' anything to its right.
            Me.Width = lstInputMap.Left + 8
        End If

        ' The data arrays must be cleared before a controller is chosen and set up.
        InitVariables()

        'SPERIAMO CHE SIANO SEMPRE LO STESSO NUMERO E TIPO
        cmbController.Items.Clear()
        cmbController.Items.Add("NV-A4D")
        cmbController.Items.Add("NV-E6D")
        cmbController.Items.Add("NV-E6G")
        cmbController.Items.Add("NV-I8D")
        cmbController.Items.Add("NV-I8GMS")
        cmbController.Items.Add("Route 44")
        cmbController.Items.Add("Route 44GMS")
        cmbController.Items.Add("Route 88")
        cmbController.Items.Add("Route 88GMS")
        cmbController.Items.Add("Time Controller")
        cmbController.Items.Add("TZM 443")
        cmbController.Items.Add("HDMI-8i")
        cmbController.SelectedIndex = 0 'DI DEFAULT NETWORK VIDEO A4D

        cmbMacro.Items.Clear()
        For i As Integer = 1 To 10
            cmbMacro.Items.Add(Format(i, ""))
        Next
        cmbMacro.SelectedIndex = 0

        InitController()
        UpdateLists()
        UpdateMacro()


        ' The first fill leaves the form marked as saved.
        Saved = True

    End Sub

    Private Sub frmDFARTCfg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A close by the user only hides the form. The instance and the data it has loaded stay in place for
        ' the next Show.
        If e.CloseReason = System.Windows.Forms.CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

#End Region


End Class
