''' <summary>
''' Colours the text of a RichTextBox by scanning an upper-case copy of it and setting
''' SelectionColor over each match, and wraps that colouring around the editor's line and block
''' edits. Colorize first resets the whole text to the default colour and font, then runs its passes
''' in a fixed order: I, O and V operands, DALI operands, the keyword table, the names in
''' frmIDE.lstDefine, and finally // comments. A later pass therefore overwrites the colour an
''' earlier one gave to the same characters. Colorize reads the Keyword table and KeywordNum that
''' InitKeyword fills and the UserColor palette that InitColors sets. The line and block commands
''' copy the affected lines of the source box into a second, scratch RichTextBox, edit and colour
''' them there, and hand the result to PutColored, which writes the text and its colour runs back
''' over the source selection.
''' </summary>
Module modSyntaxColor

    ''' <summary>
    ''' Like patterns tested on the characters before a candidate operand. A CHAR_BEFORE_x delimiter
    ''' right before it lets it be coloured at once; OPER_BEFORE_x lists letters that may stand
    ''' between such a delimiter and the operand, up to three of them. The empty class "[]" matches
    ''' no single character, so for O only these delimiters, a tab or a line break may precede the
    ''' operand.
    ''' </summary>
    Public Const CHAR_BEFORE_O As String = "[ .,(]"
    Public Const OPER_BEFORE_O As String = "[]"
    Public Const CHAR_BEFORE_I As String = "[ &|^=().,!]"
    Public Const OPER_BEFORE_I As String = "[SRTLPHZMUDOC]"
    Public Const CHAR_BEFORE_V As String = "[ &|^=().,!]"
    Public Const OPER_BEFORE_V As String = "[SRTLPHZMUDOC]"
    Public Const CHAR_BEFORE_C As String = "[ &|^=().+*/-]"
    Public Const OPER_BEFORE_C As String = "[]"
    Public Const CHAR_BEFORE_R As String = "[ &|^=().,<>+*/-]"
    Public Const OPER_BEFORE_R As String = "[]"

    ''' <summary>
    ''' Bounds for keywords and define names: a hit is kept only when the character before it is in
    ''' CHAR_BEFORE_K, is whitespace as Colorize checks it, or does not exist (the match starts the
    ''' text), and the character after it is in CHAR_AFTER_K, is whitespace, or does not exist.
    ''' </summary>
    Public Const CHAR_BEFORE_K As String = "[ =SRTLPHZMUDOC&|^=().,!]"
    ''' <summary>
    ''' Example: in "TIMER1" the TIMER entry is kept because 1 is in this class, while in "TIMERP1"
    ''' it is rejected, since P is not, and only the TIMERP entry colours that word.
    ''' </summary>
    Public Const CHAR_AFTER_K As String = "[ (=0-9;,R#|&]"

    ''' <summary>
    ''' Keys of the keyword table and of the lists on frmIDE. Some are prefixes of others, such as
    ''' DFIGLASS of DFIGLASS/T. There '/' is not in CHAR_AFTER_K, so the shorter key is rejected and
    ''' the longer entry colours the whole word.
    ''' </summary>
    Public Const KEY_FOXEL As String = "FOXEL"
    ''' <summary>
    ''' '#' is not in CHAR_BEFORE_K, so inside "#DEFINE" the DEFINE entry is rejected and this entry
    ''' colours the word.
    ''' </summary>
    Public Const KEY_ODEFINE As String = "#DEFINE"
    Public Const KEY_DEFINE As String = "DEFINE"
    Public Const KEY_SETRESET As String = "SET-RESET"
    Public Const KEY_TOGGLE As String = "TOGGLE"
    Public Const KEY_TIMERPR As String = "TIMERPR"
    Public Const KEY_TIMERP As String = "TIMERP"
    Public Const KEY_TIMER As String = "TIMER"
    Public Const KEY_CLOCK As String = "CLOCK"
    Public Const KEY_DATE As String = "DATE"
    Public Const KEY_OSC As String = "OSC"
    Public Const KEY_DIMMER As String = "DIMMER"
    Public Const KEY_DF4I As String = "DF4I"
    Public Const KEY_DF8I As String = "DF8I"
    Public Const KEY_DFIR As String = "DFIR"
    Public Const KEY_DFWRX As String = "DFWRX"
    Public Const KEY_ARCS As String = "ARCS-D"
    Public Const KEY_DFTA As String = "DFTA"
    Public Const KEY_DFTE As String = "DFTE"
    Public Const KEY_DFAI As String = "DFAI"
    Public Const KEY_DFAM2 As String = "DFAM2"
    Public Const KEY_DFLUX As String = "DFLUX"
    Public Const KEY_DFSUN As String = "DFSUN"
    Public Const KEY_DFIGLASS As String = "DFIGLASS"
    Public Const KEY_DFTGLASS As String = "DFIGLASS/T"
    Public Const KEY_DFIGLASSCT As String = "DFIGLASS/CT"
    Public Const KEY_DF4IV As String = "DF4I/V"
    Public Const KEY_DF4IL As String = "DF4IL"
    Public Const KEY_DF8IL As String = "DF8IL"
    Public Const KEY_DFBR88 As String = "DFBR88"
    Public Const KEY_DF2R As String = "DF2R"
    Public Const KEY_DF4RPRI As String = "DF4RPR/I"
    Public Const KEY_DF4RPI As String = "DF4RP/I"
    Public Const KEY_DF4RP As String = "DF4RP"
    Public Const KEY_DF4RI As String = "DF4RI"
    Public Const KEY_DF4R As String = "DF4R"
    Public Const KEY_DFTPI As String = "DFTP/I"
    Public Const KEY_DFTP As String = "DFTP"
    Public Const KEY_DFTR As String = "DFTR"
    Public Const KEY_DF8RIT As String = "DF8RIT"
    Public Const KEY_DF8IT As String = "DF8IT"
    Public Const KEY_DFDMX As String = "DFDMX"
    Public Const KEY_DFDALI As String = "DFDALI"            'V8093 : 60309
    Public Const KEY_DFDALI64 As String = "DFDALI64"        'V8093 : 60309
    Public Const KEY_DFDM As String = "DFDM"
    Public Const KEY_DFDIM As String = "DFDIM"
    Public Const KEY_DFDT As String = "DFDT"
    Public Const KEY_DFDI2B As String = "DFDI2B"
    Public Const KEY_DFDI2 As String = "DFDI2"
    Public Const KEY_DFDI As String = "DFDI"
    Public Const KEY_DFDV As String = "DFDV"
    Public Const KEY_DF4DV As String = "DF4DV"
    Public Const KEY_DFGSM3 As String = "DFGSM3"
    Public Const KEY_DFGSM As String = "DFGSM"
    Public Const KEY_DFART As String = "DFART"
    Public Const KEY_DFCL As String = "DFCL"
    Public Const KEY_DFCK3 As String = "DFCK3"
    Public Const KEY_DFCC2I As String = "DFCC2"
    Public Const KEY_DFCT As String = "DFCT"
    Public Const KEY_DFMBC As String = "DFMB-C"
    Public Const KEY_DFTZ As String = "DFTZ"
    Public Const KEY_DFRHT As String = "DFRHT"
    Public Const KEY_DFMETEO As String = "DFMETEO"
    Public Const KEY_DFANAI As String = "DFANA"
    Public Const KEY_DFANAO As String = "DFANA/O"
    Public Const KEY_DFANAM As String = "DFANA-M"
    Public Const KEY_DFCP As String = "DFCP"
    Public Const KEY_DFLS As String = "DFLS"
    Public Const KEY_DFDIN16 As String = "DFDIN16"          'V8075 : 60280
    Public Const KEY_DFAIN16 As String = "DFAIN16"          'V8075 : 60280
    Public Const KEY_DFDOUT16 As String = "DFDOUT16"        'V8075 : 60280
    Public Const KEY_DFAOUT16 As String = "DFAOUT16"        'V8075 : 60280

    ''' <summary>
    ''' Builds the Keyword table that Colorize searches, then fills lstEquations and
    ''' lstConfiguration on frmIDE. Both lists are cleared first, so a repeated call rebuilds them
    ''' instead of adding duplicates. When Testing is True, the table and the configuration list
    ''' each get the same four extra entries.
    ''' </summary>
    Public Sub InitKeyword()

        ' Upper bound 80 leaves spare slots, and only indexes 0 to KeywordNum are filled and read.
        ' ReDim without Preserve drops any earlier contents of the table.
        ReDim Keyword(80)

        Keyword(0).sKey = KEY_FOXEL
        Keyword(1).sKey = KEY_DEFINE
        Keyword(2).sKey = KEY_SETRESET
        Keyword(3).sKey = KEY_TOGGLE
        Keyword(4).sKey = KEY_TIMERPR
        Keyword(5).sKey = KEY_TIMERP
        Keyword(6).sKey = KEY_TIMER
        Keyword(7).sKey = KEY_CLOCK
        Keyword(8).sKey = KEY_DATE
        Keyword(9).sKey = KEY_OSC
        ' These three keys come from LMsg, so they hold whatever LMsg returns at the time of the
        ' call. Colorize upper-cases every key before searching, so their case does not matter.
        Keyword(10).sKey = LMsg(LMsgNum.LMSG_THRESHOLD)
        Keyword(11).sKey = LMsg(LMsgNum.LMSG_SHUTTER)
        Keyword(12).sKey = LMsg(LMsgNum.LMSG_AUTOREGULATION)
        Keyword(13).sKey = KEY_DIMMER
        Keyword(14).sKey = KEY_DF4I
        Keyword(15).sKey = KEY_ARCS
        Keyword(16).sKey = KEY_DFIR
        Keyword(17).sKey = KEY_DFWRX
        Keyword(18).sKey = KEY_DF8I
        Keyword(19).sKey = KEY_DFTA
        Keyword(20).sKey = KEY_DFTE
        Keyword(21).sKey = KEY_DFAI
        Keyword(22).sKey = KEY_DFLUX
        Keyword(23).sKey = KEY_DFSUN
        Keyword(24).sKey = KEY_DFIGLASS
        Keyword(25).sKey = KEY_DFTGLASS
        Keyword(26).sKey = KEY_DF8IT
        Keyword(27).sKey = KEY_DFAM2
        Keyword(28).sKey = KEY_DF4IV
        Keyword(29).sKey = KEY_DF4IL
        Keyword(30).sKey = KEY_DF8IL
        Keyword(31).sKey = KEY_DFBR88
        Keyword(32).sKey = KEY_DF2R
        Keyword(33).sKey = KEY_DF4RPRI
        Keyword(34).sKey = KEY_DF4RPI
        Keyword(35).sKey = KEY_DF4RP
        Keyword(36).sKey = KEY_DF4RI
        Keyword(37).sKey = KEY_DF4R
        Keyword(38).sKey = KEY_DFTPI
        Keyword(39).sKey = KEY_DFTP
        Keyword(40).sKey = KEY_DFTR
        Keyword(41).sKey = KEY_DF8RIT
        Keyword(42).sKey = KEY_DFDMX
        Keyword(43).sKey = KEY_DFDALI           'V8093 : 60309
        Keyword(44).sKey = KEY_DFDALI64         'V8093 : 60309
        Keyword(45).sKey = KEY_DFDM
        Keyword(46).sKey = KEY_DFDT
        Keyword(47).sKey = KEY_DFDI2B
        Keyword(48).sKey = KEY_DFDI2
        Keyword(49).sKey = KEY_DFDI
        Keyword(50).sKey = KEY_DFDV
        Keyword(51).sKey = KEY_DF4DV
        Keyword(52).sKey = KEY_DFDIM
        Keyword(53).sKey = KEY_DFGSM3
        Keyword(54).sKey = KEY_DFGSM
        Keyword(55).sKey = KEY_DFART
        Keyword(56).sKey = KEY_DFCL
        Keyword(57).sKey = KEY_DFCK3
        Keyword(58).sKey = KEY_DFCC2I
        Keyword(59).sKey = KEY_DFCT
        Keyword(60).sKey = KEY_DFTZ
        Keyword(61).sKey = KEY_DFRHT
        Keyword(62).sKey = KEY_DFMETEO
        Keyword(63).sKey = KEY_DFANAI
        Keyword(64).sKey = KEY_DFANAM
        Keyword(65).sKey = KEY_DFCP
        Keyword(66).sKey = KEY_DFLS
        Keyword(67).sKey = KEY_DFIGLASSCT
        Keyword(68).sKey = KEY_ODEFINE
        Keyword(69).sKey = KEY_DFMBC      'V8074 : 60280

        ' KeywordNum is the last filled index, not a count. Colorize loops from 0 to it inclusive,
        ' so it must be raised along with every entry added after index 69.
        KeywordNum = 69

        If Testing = True Then
            Keyword(70).sKey = KEY_DFDIN16        'V8075 : 60280
            Keyword(71).sKey = KEY_DFAIN16        'V8075 : 60280
            Keyword(72).sKey = KEY_DFDOUT16       'V8075 : 60280
            Keyword(73).sKey = KEY_DFAOUT16       'V8075 : 60280
            KeywordNum = 73
        End If

        Dim i As Integer
        ' Cache each key's length in lKey. Colorize uses it both to find the character after a
        ' match and as the length to colour, so a key changed later needs its lKey set again.
        For i = 0 To KeywordNum
            Keyword(i).lKey = Len(Keyword(i).sKey)
        Next

        ' lstEquations also gets "DALI", which is not in the Keyword table. Colorize colours DALI
        ' operands in a pass of their own, with UserColor.O.
        frmIDE.lstEquations.Items.Clear()
        frmIDE.lstEquations.Items.Add(KEY_DEFINE)
        frmIDE.lstEquations.Items.Add(KEY_SETRESET)
        frmIDE.lstEquations.Items.Add(KEY_TOGGLE)
        frmIDE.lstEquations.Items.Add(KEY_TIMERPR)
        frmIDE.lstEquations.Items.Add(KEY_TIMERP)
        frmIDE.lstEquations.Items.Add(KEY_TIMER)
        frmIDE.lstEquations.Items.Add(KEY_CLOCK)
        frmIDE.lstEquations.Items.Add(KEY_DATE)
        frmIDE.lstEquations.Items.Add(KEY_OSC)
        frmIDE.lstEquations.Items.Add(LMsg(LMsgNum.LMSG_THRESHOLD))
        frmIDE.lstEquations.Items.Add(LMsg(LMsgNum.LMSG_SHUTTER))
        frmIDE.lstEquations.Items.Add(LMsg(LMsgNum.LMSG_AUTOREGULATION))
        frmIDE.lstEquations.Items.Add(KEY_DIMMER)
        frmIDE.lstEquations.Items.Add("DALI")

        ' The configuration list takes its keys in an order of its own, which differs from their
        ' order in the Keyword table.
        frmIDE.lstConfiguration.Items.Clear()
        frmIDE.lstConfiguration.Items.Add(KEY_DF4I)
        frmIDE.lstConfiguration.Items.Add(KEY_DFIR)
        frmIDE.lstConfiguration.Items.Add(KEY_DFWRX)
        frmIDE.lstConfiguration.Items.Add(KEY_DF8I)
        frmIDE.lstConfiguration.Items.Add(KEY_DFAI)
        frmIDE.lstConfiguration.Items.Add(KEY_DFIGLASS)
        frmIDE.lstConfiguration.Items.Add(KEY_DFTGLASS)
        frmIDE.lstConfiguration.Items.Add(KEY_DFIGLASSCT)
        frmIDE.lstConfiguration.Items.Add(KEY_DF4IV)
        frmIDE.lstConfiguration.Items.Add(KEY_DF4IL)
        frmIDE.lstConfiguration.Items.Add(KEY_DF8IL)
        frmIDE.lstConfiguration.Items.Add(KEY_DFBR88)
        frmIDE.lstConfiguration.Items.Add(KEY_DF2R)
        frmIDE.lstConfiguration.Items.Add(KEY_DF4RPRI)
        frmIDE.lstConfiguration.Items.Add(KEY_DF4RPI)
        frmIDE.lstConfiguration.Items.Add(KEY_DF4RP)
        frmIDE.lstConfiguration.Items.Add(KEY_DF4RI)
        frmIDE.lstConfiguration.Items.Add(KEY_DF4R)
        frmIDE.lstConfiguration.Items.Add(KEY_DFTPI)
        frmIDE.lstConfiguration.Items.Add(KEY_DFTP)
        frmIDE.lstConfiguration.Items.Add(KEY_DFTR)
        frmIDE.lstConfiguration.Items.Add(KEY_DF8RIT)
        frmIDE.lstConfiguration.Items.Add(KEY_DFDMX)
        frmIDE.lstConfiguration.Items.Add(KEY_DFDALI)           'V8093 : 60309
        frmIDE.lstConfiguration.Items.Add(KEY_DFDALI64)         'V8093 : 60309
        frmIDE.lstConfiguration.Items.Add(KEY_DFDM)
        frmIDE.lstConfiguration.Items.Add(KEY_DFDIM)
        frmIDE.lstConfiguration.Items.Add(KEY_DFDT)
        frmIDE.lstConfiguration.Items.Add(KEY_DFDI2B)
        frmIDE.lstConfiguration.Items.Add(KEY_DFDI2)
        frmIDE.lstConfiguration.Items.Add(KEY_DFDI)
        frmIDE.lstConfiguration.Items.Add(KEY_DFDV)
        frmIDE.lstConfiguration.Items.Add(KEY_DF4DV)
        frmIDE.lstConfiguration.Items.Add(KEY_DFCT)
        frmIDE.lstConfiguration.Items.Add(KEY_DFTZ)
        frmIDE.lstConfiguration.Items.Add(KEY_DFRHT)
        frmIDE.lstConfiguration.Items.Add(KEY_DFTA)
        frmIDE.lstConfiguration.Items.Add(KEY_DFTE)
        frmIDE.lstConfiguration.Items.Add(KEY_DFCL)
        frmIDE.lstConfiguration.Items.Add(KEY_DFLUX)
        frmIDE.lstConfiguration.Items.Add(KEY_DFSUN)
        frmIDE.lstConfiguration.Items.Add(KEY_DFMETEO)
        frmIDE.lstConfiguration.Items.Add(KEY_DFGSM3)
        frmIDE.lstConfiguration.Items.Add(KEY_DFGSM)
        frmIDE.lstConfiguration.Items.Add(KEY_DFART)
        frmIDE.lstConfiguration.Items.Add(KEY_DFCK3)
        frmIDE.lstConfiguration.Items.Add(KEY_DFCC2I)
        frmIDE.lstConfiguration.Items.Add(KEY_DFANAI)
        frmIDE.lstConfiguration.Items.Add(KEY_DFANAM)
        frmIDE.lstConfiguration.Items.Add(KEY_DFCP)
        frmIDE.lstConfiguration.Items.Add(KEY_DFLS)
        frmIDE.lstConfiguration.Items.Add(KEY_DFAM2)
        frmIDE.lstConfiguration.Items.Add(KEY_DFMBC)      'V8074 : 60280

        ' Uses the same Testing switch as the table above, so the table and this list gain the
        ' same four keys together.
        If Testing = True Then
            frmIDE.lstConfiguration.Items.Add(KEY_DFDIN16)        'V8075 : 60280
            frmIDE.lstConfiguration.Items.Add(KEY_DFAIN16)        'V8075 : 60280
            frmIDE.lstConfiguration.Items.Add(KEY_DFDOUT16)       'V8075 : 60280
            frmIDE.lstConfiguration.Items.Add(KEY_DFAOUT16)       'V8075 : 60280
        End If

    End Sub

    ''' <summary>
    ''' Default palette for Colorize. Back and Fore are used for the reset; I, O, V and VField for
    ''' operands; Keyword, Define and Comment for the later passes. DALI operands reuse O.
    ''' </summary>
    Public Sub InitColors()

        UserColor.Back = Color.White
        UserColor.Fore = Color.Black
        UserColor.I = Color.Blue
        UserColor.O = Color.Red
        UserColor.V = Color.Magenta
        UserColor.VField = Color.Violet
        UserColor.Keyword = Color.BlueViolet
        UserColor.Comment = Color.Green
        UserColor.Define = Color.DodgerBlue

    End Sub

    ''' <summary>
    ''' Colours every operand, keyword, define and comment of rtbColor in place and leaves the last
    ''' span it coloured selected, so callers reselect what they need afterwards. All searches use
    ''' InStr, so positions here are 1-based; each one becomes a 0-based SelectionStart by
    ''' subtracting one.
    ''' </summary>
    Public Sub Colorize(ByRef rtbColor As System.Windows.Forms.RichTextBox)

        Dim iPos As Integer
        Dim iEndLine As Integer
        Dim iCount As Integer
        Dim iCurrentPos As Integer
        Dim sSourceU As String
        Dim sChar As String
        Dim sKey As String

        With rtbColor
            ' Select the whole text and give it the default colour and font, so colours from an
            ' earlier run or from earlier text do not survive.
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
            .SelectionColor = UserColor.Fore
            .BackColor = UserColor.Back
            .SelectionFont = New Font(UserFont.Name, UserFont.Size, UserFont.Style)
            ' Searching an upper-case copy makes all matching ignore case; positions found in the
            ' copy are used directly as positions in the control.
            sSourceU = UCase(.Text)      'V4050 : 40436

            ' iEndLine is the text length: it bounds the digit scans and closes a comment that has
            ' no LF after it.
            iEndLine = Len(sSourceU)
            iPos = 0
            Do
                iPos = InStr(iPos + 1, sSourceU, "I")
                If iPos <= 0 Then Exit Do

                ' iCurrentPos keeps the start of the operand while iPos scans ahead; the span
                ' coloured runs from one to the other.
                iCurrentPos = iPos
                Do
                    iPos = iPos + 1
                    If iPos > iEndLine Then Exit Do
                Loop While MidStr(sSourceU, iPos, 1) Like "[0-9.:]"

                If iPos > iCurrentPos + 1 Then
                    If MidStr(sSourceU, iCurrentPos + 1, 1) Like "[.:]" Then Continue Do
                    If iCurrentPos > 1 Then
                        ' A leading A is taken into the operand. In " AI7" iCurrentPos moves from
                        ' 3 to 2, the space before it is a delimiter, and "AI7" is coloured.
                        If MidStr(sSourceU, iCurrentPos - 1, 1) = "A" Then iCurrentPos = iCurrentPos - 1
                    End If
                    ' At the start of the text (iCurrentPos = 1) all neighbour checks are skipped
                    ' and the operand is coloured.
                    If iCurrentPos > 1 Then
                        If MidStr(sSourceU, iCurrentPos - 1, 1) Like CHAR_BEFORE_I Then
                            GoTo COLOR_I
                        End If
                        ' Otherwise walk back over up to three OPER_BEFORE_I letters; the operand
                        ' is accepted when the character before them is a delimiter, tab or line
                        ' break. In " SI3", S is a prefix letter and the space before it matches,
                        ' so "I3" is coloured and S keeps its colour. A prefix that reaches back
                        ' to the start of the text fails the iCurrentPos > iCount + 1 test and is
                        ' not accepted.
                        iCount = 1
                        Do
                            If MidStr(sSourceU, iCurrentPos - iCount, 1) Like OPER_BEFORE_I Then
                                If iCurrentPos > iCount + 1 Then
                                    sChar = MidStr(sSourceU, iCurrentPos - iCount - 1, 1)
                                    If sChar Like CHAR_BEFORE_I Then
                                        GoTo COLOR_I
                                    End If
                                    If sChar = vbTab Then
                                        GoTo COLOR_I
                                    End If
                                    If sChar = vbCr Or sChar = vbLf Then
                                        GoTo COLOR_I
                                    End If
                                    If sChar Like OPER_BEFORE_I Then
                                        iCount = iCount + 1
                                    Else
                                        Exit Do
                                    End If
                                Else
                                    Exit Do
                                End If
                            Else
                                Exit Do
                            End If
                        Loop While iCount < 4
                        ' Last test: a tab or line break right before the operand accepts it.
                        ' Anything else rejects it, and the search goes on from iPos + 1.
                        sChar = MidStr(sSourceU, iCurrentPos - 1, 1)
                        If sChar <> vbTab And sChar <> vbCr And sChar <> vbLf Then Continue Do
                    End If

' The span runs from iCurrentPos (the A, when there is one) up to the character before iPos.
COLOR_I:            .SelectionStart = iCurrentPos - 1
                    .SelectionLength = iPos - iCurrentPos
                    .SelectionColor = UserColor.I
                    If MidStr(sSourceU, iPos, 1) = "I" Then
                        iPos = iPos - 1
                    End If
                End If
            Loop

            iPos = 0
            Do
                iPos = InStr(iPos + 1, sSourceU, "O")
                If iPos = 0 Then Exit Do

                iCurrentPos = iPos
                Do
                    iPos = iPos + 1
                    If iPos > iEndLine Then Exit Do
                Loop While MidStr(sSourceU, iPos, 1) Like "[0-9.:]"

                If iPos > iCurrentPos + 1 Then
                    If MidStr(sSourceU, iCurrentPos + 1, 1) Like "[.:]" Then Continue Do
                    If iCurrentPos > 1 Then
                        If MidStr(sSourceU, iCurrentPos - 1, 1) = "A" Then iCurrentPos = iCurrentPos - 1
                    End If
                    If iCurrentPos > 1 Then
                        If MidStr(sSourceU, iCurrentPos - 1, 1) Like CHAR_BEFORE_O Then
                            GoTo COLOR_O
                        End If
                        iCount = 1
                        Do
                            If MidStr(sSourceU, iCurrentPos - iCount, 1) Like OPER_BEFORE_O Then
                                If iCurrentPos > iCount + 1 Then
                                    sChar = MidStr(sSourceU, iCurrentPos - iCount - 1, 1)
                                    If sChar Like CHAR_BEFORE_O Then
                                        GoTo COLOR_O
                                    End If
                                    If sChar = vbTab Then
                                        GoTo COLOR_O
                                    End If
                                    If sChar = vbCr Or sChar = vbLf Then
                                        GoTo COLOR_O
                                    End If
                                    If sChar Like OPER_BEFORE_O Then
                                        iCount = iCount + 1
                                    Else
                                        Exit Do
                                    End If
                                Else
                                    Exit Do
                                End If
                            Else
                                Exit Do
                            End If
                        Loop While iCount < 4
                        sChar = MidStr(sSourceU, iCurrentPos - 1, 1)
                        If sChar <> vbTab And sChar <> vbCr And sChar <> vbLf Then Continue Do
                    End If

COLOR_O:            .SelectionStart = iCurrentPos - 1
                    .SelectionLength = iPos - iCurrentPos
                    .SelectionColor = UserColor.O
                    If MidStr(sSourceU, iPos, 1) = "O" Then       'V4050 : 40436
                        iPos = iPos - 1
                    End If
                End If
            Loop

            '--- Colora le variabili --- (VV.bbbb o VVV.bbbb) ---
            iPos = 0
            ' V operands differ from I: the run takes only digits and '.' (no ':'), no leading A
            ' is taken in, and a '.' right after the V does not skip the hit.
            Do
                iPos = InStr(iPos + 1, sSourceU, "V")
                If iPos = 0 Then Exit Do

                iCurrentPos = iPos
                Do
                    iPos = iPos + 1
                    If iPos > iEndLine Then Exit Do
                Loop While MidStr(sSourceU, iPos, 1) Like "[0-9.]"

                If iPos > iCurrentPos + 1 Then
                    If iCurrentPos > 1 Then
                        If MidStr(sSourceU, iCurrentPos - 1, 1) Like CHAR_BEFORE_V Then
                            GoTo COLOR_V
                        End If
                        iCount = 1
                        Do
                            If MidStr(sSourceU, iCurrentPos - iCount, 1) Like OPER_BEFORE_V Then
                                If iCurrentPos > iCount + 1 Then
                                    sChar = MidStr(sSourceU, iCurrentPos - iCount - 1, 1)
                                    If sChar Like CHAR_BEFORE_V Then
                                        GoTo COLOR_V
                                    End If
                                    If sChar = vbTab Then
                                        GoTo COLOR_V
                                    End If
                                    If sChar = vbCr Or sChar = vbLf Then
                                        GoTo COLOR_V
                                    End If
                                    If sChar Like OPER_BEFORE_V Then
                                        iCount = iCount + 1
                                    Else
                                        Exit Do
                                    End If
                                Else
                                    Exit Do
                                End If
                            Else
                                Exit Do
                            End If
                        Loop While iCount < 4
                        sChar = MidStr(sSourceU, iCurrentPos - 1, 1)
                        If sChar <> vbTab And sChar <> vbCr And sChar <> vbLf Then Continue Do
                    End If

COLOR_V:            .SelectionStart = iCurrentPos - 1
                    .SelectionLength = iPos - iCurrentPos
                    ' The text after the first '.' picks the shade: a digit 1 to 9 there, or a
                    ' trailing '.', gives VField. So "V12.3" and "V12." take VField, while "V12.0"
                    ' and "V12" take V.
                    If InStr(.SelectedText, ".") <> 0 Then
                        If MidStr(.SelectedText, InStr(.SelectedText, ".") + 1, 1) Like "[1-9]" Then
                            .SelectionColor = UserColor.VField
                        ElseIf RightStr(.SelectedText, 1) = "." Then
                            .SelectionColor = UserColor.VField
                        Else
                            .SelectionColor = UserColor.V
                        End If
                    Else
                        .SelectionColor = UserColor.V
                    End If

                    If MidStr(sSourceU, iPos, 1) = "V" Then
                        iPos = iPos - 1
                    End If
                End If
            Loop

            '--- Colora le parole chiave "DALI" ---
            iPos = 0
            Do
                iPos = InStr(iPos + 1, sSourceU, "DALI")
                If iPos = 0 Then Exit Do

                iPos = iPos + 3
                iCurrentPos = iPos
                Do
                    iPos = iPos + 1
                    If iPos > iEndLine Then Exit Do
                Loop While MidStr(sSourceU, iPos, 1) Like "[0-9.:]"

                If iPos > iCurrentPos + 1 Then
                    ' A '.' or ':' right before the D skips this hit.
                    If MidStr(sSourceU, iCurrentPos - 4, 1) Like "[.:]" Then Continue Do
                    If iCurrentPos > 4 Then
                        If MidStr(sSourceU, iCurrentPos - 4, 1) Like CHAR_BEFORE_O Then
                            GoTo COLOR_DALI
                        End If
                        iCount = 1
                        Do
                            If MidStr(sSourceU, iCurrentPos - 4, 1) Like OPER_BEFORE_O Then
                                If iCurrentPos > iCount + 1 Then
                                    sChar = MidStr(sSourceU, iCurrentPos - iCount - 1, 1)
                                    If sChar Like CHAR_BEFORE_O Then
                                        GoTo COLOR_DALI
                                    End If
                                    If sChar = vbTab Then
                                        GoTo COLOR_DALI
                                    End If
                                    If sChar = vbCr Or sChar = vbLf Then
                                        GoTo COLOR_DALI
                                    End If
                                    If sChar Like OPER_BEFORE_O Then
                                        iCount = iCount + 1
                                    Else
                                        Exit Do
                                    End If
                                Else
                                    Exit Do
                                End If
                            Else
                                Exit Do
                            End If
                        Loop While iCount < 4
                        sChar = MidStr(sSourceU, iCurrentPos - 4, 1)
                        If sChar <> vbTab And sChar <> vbCr And sChar <> vbLf Then Continue Do
                    End If

' The span starts at the D and takes in the run. For " DALI5 ", iCurrentPos is 5 and iPos is 7,
' giving start 1 and length 5, which covers "DALI5".
COLOR_DALI:         .SelectionStart = iCurrentPos - 4
                    .SelectionLength = iPos - iCurrentPos + 3
                    .SelectionColor = UserColor.O
                    ' When the run stops on another "DALI", step back four so the next InStr(iPos
                    ' + 1) still finds it.
                    If MidStr(sSourceU, iPos, 4) = "DALI" Then
                        iPos = iPos - 4
                    End If
                End If
            Loop

            '--- Colora le parole chiave ---
            For iCount = 0 To KeywordNum
                ' Each table entry is searched over the whole text, and a hit is kept only inside
                ' the CHAR_BEFORE_K and CHAR_AFTER_K bounds; otherwise Continue Do searches again
                ' from the next character. Because this pass comes after the operand passes, a
                ' keyword overwrites their colour where the spans overlap.
                iPos = 0
                Do
                    iPos = InStr(iPos + 1, sSourceU, UCase(Keyword(iCount).sKey))
                    If iPos = 0 Then
                        Exit Do
                    ElseIf iPos = 1 Then
                    Else
                        ' A match at position 1 has no character before it and skips this test.
                        ' Otherwise the preceding character must be in CHAR_BEFORE_K or be a tab,
                        ' CR or LF.
                        sChar = MidStr(sSourceU, iPos - 1, 1)
                        If sChar Like CHAR_BEFORE_K Then

                        ElseIf sChar = vbTab Or sChar = vbCr Or sChar = vbLf Then

                        Else
                            Continue Do
                        End If
                    End If
                    ' A match that reaches the end of the text needs no character after it.
                    If iPos + Keyword(iCount).lKey > Len(.Text) Then

                    Else
                        sChar = MidStr(sSourceU, iPos + Keyword(iCount).lKey, 1)
                        If sChar Like CHAR_AFTER_K Then

                        ElseIf sChar = vbTab Then

                        ElseIf sChar = vbCr Or sChar = vbLf Then

                        Else
                            Continue Do
                        End If
                    End If

                    ' Because iCurrentPos equals iPos, the span is exactly the key: it starts at
                    ' iPos - 1 with length lKey.
                    iCurrentPos = iPos
                    .SelectionStart = iCurrentPos - 1
                    .SelectionLength = iPos - iCurrentPos + Keyword(iCount).lKey
                    .SelectionColor = UserColor.Keyword

                Loop
            Next iCount

            ' Names listed in frmIDE.lstDefine take the Define colour, with boundary tests like
            ' those of the keyword pass. This pass comes after the keywords, so where both match
            ' the same text, the Define colour is the one that stays.
            For iCount = 0 To frmIDE.lstDefine.Items.Count - 1
                iPos = 0
                Do
                    sKey = frmIDE.lstDefine.Items.Item(iCount).ToString
                    ' The name is read again from the list before every search and upper-cased
                    ' like the text.
                    iPos = InStr(iPos + 1, sSourceU, UCase(sKey))
                    If iPos = 0 Then
                        Exit Do
                    ElseIf iPos = 1 Then
                    Else
                        sChar = MidStr(sSourceU, iPos - 1, 1)
                        If sChar Like CHAR_BEFORE_K Then

                        ElseIf sChar = vbTab Or sChar = vbLf Then

                        Else
                            Continue Do
                        End If
                    End If
                    If iPos + Len(sKey) > Len(.Text) Then

                    Else
                        sChar = MidStr(sSourceU, iPos + Len(sKey), 1)
                        If sChar Like CHAR_AFTER_K Then

                        ElseIf sChar = vbTab Then

                        ElseIf sChar = vbCr Or sChar = vbLf Then

                        Else
                            ' NO_DEFINE ends the loop body, so this jump, like Continue Do,
                            ' searches again from the next character.
                            GoTo NO_DEFINE
                        End If
                    End If

                    iCurrentPos = iPos
                    .SelectionStart = iCurrentPos - 1
                    .SelectionLength = iPos - iCurrentPos + Len(sKey)
                    .SelectionColor = UserColor.Define

NO_DEFINE:
                Loop
            Next iCount

            '--- Colora i commenti ---
            iPos = 1
            ' Comments come last and overwrite every earlier colour from "//" up to the end of the
            ' line. The next search starts at the LF that ended the comment; with no LF, iPos goes
            ' past the text length, InStr returns 0 and the loop ends.
            Do
                iPos = InStr(iPos, sSourceU, "//")
                If iPos = 0 Then Exit Do
                iCurrentPos = iPos
                iPos = InStr(iPos + 1, sSourceU, vbLf)
                If iPos = 0 Then iPos = iEndLine + 1
                .SelectionStart = iCurrentPos - 1
                ' The span runs from "//" up to the closing LF: Mono colours the first character
                ' of the next line too when the span takes the LF in. In "a //x" followed by LF,
                ' "//" is at 3 and LF at 6, giving start 2 and length 3.
                .SelectionLength = iPos - iCurrentPos
                .SelectionColor = UserColor.Comment
            Loop

        End With

    End Sub

    ''' <summary>
    ''' Recolours the line holding the caret: it colours a copy in rtbColor, writes it back with
    ''' PutColored, then restores the caret and selection, and returns the line as plain text. With
    ''' "ab", LF, "cd" and the caret on the second line, iPos is 3 and no LF follows, so iPosNew
    ''' becomes TextLength 5 and the line is "cd".
    ''' </summary>
    Public Function ColorizeCurrentLine(ByRef rtbSource As System.Windows.Forms.RichTextBox, ByRef rtbColor As System.Windows.Forms.RichTextBox) As String

        Dim iPos, iPosNew As Integer
        Dim iSelStart, iSelLen As Integer
        Dim sTemp As String = ""

        With rtbSource

            iPos = .GetFirstCharIndexOfCurrentLine
            ' InStr gives the 1-based position of the next LF, so minus one it is that LF's
            ' 0-based index, and the line excludes its LF.
            iPosNew = (InStr(iPos + 1, .Text, vbLf) - 1)
            If iPosNew < 0 Or iPosNew < iPos Then iPosNew = .TextLength
            rtbColor.Text = MidStr(.Text, iPos + 1, iPosNew - iPos)
            Colorize(rtbColor)
            rtbColor.SelectionStart = 0
            rtbColor.SelectionLength = rtbColor.TextLength

            sTemp = rtbColor.SelectedText

            ' Layout is suspended while the line is replaced. Every path must reach
            ' ResumeLayout, or the control's layout stays suspended.
            .SuspendLayout()
            ' Caret and selection are saved before the line is selected. The line is then replaced
            ' by its own text, recoloured, so the saved positions still point to the same
            ' characters.
            iSelStart = .SelectionStart
            iSelLen = Len(.SelectedText)
            .Select(iPos, iPosNew - iPos)
            PutColored(rtbSource, rtbColor)

            .SelectionStart = iSelStart
            .SelectionLength = iSelLen
            .ResumeLayout()

        End With

        Return sTemp

    End Function

    ''' <summary>
    ''' Puts "//" at the start of each line touched by the selection, or of the caret's line when
    ''' nothing is selected, and recolours those lines. The block is widened to whole lines in
    ''' rtbSource, edited line by line in rtbColor, and written back over the widened selection by
    ''' PutColored, which leaves the caret after the block.
    ''' </summary>
    Public Sub CommentBlock(ByRef rtbSource As System.Windows.Forms.RichTextBox, ByRef rtbColor As System.Windows.Forms.RichTextBox)

        Dim iPos As Integer
        Dim iPosNext As Integer
        Dim iCount As Integer
        Dim iLastLine As Integer
        Dim iCurrentPos As Integer
        Dim iSelStart As Integer
        Dim iSelLen As Integer

        With rtbSource
            .SuspendLayout()
            iSelStart = .SelectionStart
            ' Mono's SelectionLength counts each line break of the selection twice; the text
            ' selected gives the true length.
            iSelLen = Len(.SelectedText)

            ' iPos is the first character of the line where the selection starts.
            iPos = .GetFirstCharIndexFromLine(.GetLineFromCharIndex(.SelectionStart))
            If iSelLen = 0 Then

                ' With no selection, the block is the caret's line without its LF, found as in
                ' ColorizeCurrentLine.
                iPosNext = (InStr(iPos + 1, .Text, vbLf) - 1)
                If iPosNext < 0 Or iPosNext < iPos Then iPosNext = .TextLength
                .Select(iPos, iPosNext - iPos)

            Else

                ' Stretch the selection back to the line start. If it does not end with an LF, it
                ' is extended to just before the next LF, but only when one follows and the
                ' selection does not start at index 0. If it does end with an LF, that LF is
                ' dropped, so the following line gets no "//".
                .Select(iPos, iSelLen + iSelStart - iPos)
                If MidStr(.SelectedText, Len(.SelectedText), 1) <> vbLf Then
                    iCurrentPos = (InStr(iSelStart + iSelLen + 1, .Text, vbLf) - 1)
                    If iCurrentPos > iSelStart And iSelStart <> 0 Then
                        .SelectionLength = iCurrentPos - iPos
                    End If
                Else
                    .SelectionLength = Len(.SelectedText) - 1
                End If

            End If

            ' The scratch box holds only the block, so its positions and lines count from 0.
            rtbColor.Text = .SelectedText

        End With

        With rtbColor
            .SelectionStart = 0
            ' Lines is empty for an empty block, so iLastLine is raised to 1 and a lone "//" is
            ' still inserted.
            iLastLine = UBound(.Lines) + 1
            If iLastLine = 0 Then iLastLine = 1
            For iCount = 1 To iLastLine
                ' GetFirstCharIndexOfCurrentLine follows the caret, which the previous step left
                ' just after the last LF. Example: "a", LF, "b" becomes "//a", LF, "b"; the LF is
                ' then found at index 3 and the caret moves to 4, where the next "//" goes.
                iPos = .GetFirstCharIndexOfCurrentLine
                .SelectionStart = iPos
                .SelectionLength = 0
                .SelectedText = "//"
                iPosNext = (InStr(iPos + 1, .Text, vbLf) - 1)
                If iPosNext < 0 Or iPosNext < iPos Then iPosNext = .TextLength
                .SelectionStart = iPosNext + 1
            Next
            ' Colour the edited block and select all of it. PutColored then replaces rtbSource's
            ' selection, which is still the widened block.
            Colorize(rtbColor)
            .SelectionStart = 0
            .SelectionLength = .TextLength
        End With

        With rtbSource
            PutColored(rtbSource, rtbColor)
            .ResumeLayout()
        End With

    End Sub

    ''' <summary>
    ''' Removes a "//" that stands in the first column of a line in the block; a "//" after
    ''' indentation is left alone. Afterwards the recoloured block is selected again.
    ''' </summary>
    Public Sub UncommentBlock(ByRef rtbSource As System.Windows.Forms.RichTextBox, ByRef rtbColor As System.Windows.Forms.RichTextBox)

        Dim iPos, iPosNext As Integer
        Dim iCount, iLastLine As Integer
        Dim iSelStart As Integer
        Dim iSelLen As Integer

        With rtbSource
            .SuspendLayout()
            iSelStart = .SelectionStart
            iSelLen = Len(.SelectedText)
            iPos = .GetFirstCharIndexFromLine(.GetLineFromCharIndex(.SelectionStart))
            ' Move the selection start back to the line start and lengthen iSelLen by the same
            ' amount, so the end of the selection stays where it was.
            .SelectionStart -= iSelStart - iPos
            iSelLen += iSelStart - iPos
            iSelStart = .SelectionStart
            ' InStr's 1-based start iSelStart + iSelLen is the 0-based index of the last selected
            ' character, so an LF that ends the selection is found and left out. Example: "x" and
            ' LF selected from 0 gives iSelLen 2, the LF found at position 2, iPosNext 1, and a
            ' block of length 1. The first branch covers an empty selection at index 0, where that
            ' start would be 0, which InStr does not accept.
            If iSelStart + iSelLen - 1 < 0 Then
                iPosNext = (InStr(1, .Text, vbLf) - 1)
            Else
                iPosNext = (InStr(iSelStart + iSelLen, .Text, vbLf) - 1)
            End If
            ' With no LF after the block, the block runs to the end of the text.
            If iPosNext = -1 Then iPosNext = .TextLength
            If iPosNext > iSelStart Then
                .SelectionLength = iPosNext - iSelStart
            End If
            rtbColor.Text = .SelectedText
        End With

        With rtbColor
            .SelectionStart = 0
            iLastLine = UBound(.Lines) + 1
            If iLastLine = 0 Then iLastLine = 1
            For iCount = 1 To iLastLine
                iPos = .GetFirstCharIndexOfCurrentLine
                ' iPos is 0-based, hence the + 1 for the 1-based MidStr; only a "//" in the very
                ' first column of the line is removed.
                If MidStr(.Text, iPos + 1, 2) = "//" Then
                    .SelectionStart = iPos
                    .SelectionLength = 2
                    .SelectedText = ""
                End If
                iPosNext = (InStr(iPos + 1, .Text, vbLf) - 1)
                If iPosNext < 0 Or iPosNext < iPos Then iPosNext = .TextLength
                .SelectionStart = iPosNext + 1
            Next
            Colorize(rtbColor)
            .SelectionStart = 0
            .SelectionLength = .TextLength
        End With

        With rtbSource
            PutColored(rtbSource, rtbColor)
            ' Select the block again: it starts where it did and is now as long as the uncommented
            ' text.
            .SelectionStart = iSelStart
            .SelectionLength = rtbColor.TextLength
            .ResumeLayout()
        End With

    End Sub

    ''' <summary>
    ''' Pastes the clipboard text coloured: the text is coloured in rtbColor and then replaces
    ''' rtbSource's selection through PutColored, which leaves the caret after it. Unlike the block
    ''' commands, this does not suspend layout.
    ''' </summary>
    Public Sub PasteClipboard(ByRef rtbSource As System.Windows.Forms.RichTextBox, ByRef rtbColor As System.Windows.Forms.RichTextBox)

        With rtbColor
            .Text = My.Computer.Clipboard.GetText()
            Colorize(rtbColor)
            .SelectionStart = 0
            .SelectionLength = .TextLength
            PutColored(rtbSource, rtbColor)
        End With

    End Sub

    ''' <summary>
    ''' Indents each line of the block by one tab. The block is chosen exactly as in CommentBlock,
    ''' and a tab is inserted where CommentBlock inserts "//".
    ''' </summary>
    Public Sub TABBlock(ByRef rtbSource As System.Windows.Forms.RichTextBox, ByRef rtbColor As System.Windows.Forms.RichTextBox)

        Dim iPos As Integer
        Dim iPosNext As Integer
        Dim iCount As Integer
        Dim iLastLine As Integer
        Dim iCurrentPos As Integer
        Dim iSelStart As Integer
        Dim iSelLen As Integer

        With rtbSource
            .SuspendLayout()
            iSelStart = .SelectionStart
            iSelLen = Len(.SelectedText)

            iPos = .GetFirstCharIndexFromLine(.GetLineFromCharIndex(.SelectionStart))
            If iSelLen = 0 Then

                iPosNext = (InStr(iPos + 1, .Text, vbLf) - 1)
                If iPosNext < 0 Or iPosNext < iPos Then iPosNext = .TextLength
                .Select(iPos, iPosNext - iPos)

            Else

                .Select(iPos, iSelLen + iSelStart - iPos)
                If MidStr(.SelectedText, Len(.SelectedText), 1) <> vbLf Then
                    iCurrentPos = (InStr(iSelStart + iSelLen + 1, .Text, vbLf) - 1)
                    If iCurrentPos > iSelStart And iSelStart <> 0 Then
                        .SelectionLength = iCurrentPos - iPos
                    End If
                Else
                    .SelectionLength = Len(.SelectedText) - 1
                End If

            End If

            rtbColor.Text = .SelectedText

        End With

        With rtbColor
            .SelectionStart = 0
            iLastLine = UBound(.Lines) + 1
            If iLastLine = 0 Then iLastLine = 1
            For iCount = 1 To iLastLine
                iPos = .GetFirstCharIndexOfCurrentLine
                .SelectionStart = iPos
                .SelectionLength = 0
                ' Inserting at an empty selection adds the tab without replacing any text.
                .SelectedText = vbTab
                iPosNext = (InStr(iPos + 1, .Text, vbLf) - 1)
                If iPosNext < 0 Or iPosNext < iPos Then iPosNext = .TextLength
                .SelectionStart = iPosNext + 1
            Next
            Colorize(rtbColor)
            .SelectionStart = 0
            .SelectionLength = .TextLength
        End With

        With rtbSource
            PutColored(rtbSource, rtbColor)
            .ResumeLayout()
        End With

    End Sub

    ''' <summary>
    ''' Removes one leading tab from each line of the block, chosen as in UncommentBlock. Unlike
    ''' UncommentBlock, it does not select the block again, so the caret stays after it, where
    ''' PutColored leaves it.
    ''' </summary>
    Public Sub UnTABBlock(ByRef rtbSource As System.Windows.Forms.RichTextBox, ByRef rtbColor As System.Windows.Forms.RichTextBox)

        Dim iPos, iPosNext As Integer
        Dim iCount, iLastLine As Integer
        Dim iSelStart As Integer
        Dim iSelLen As Integer

        With rtbSource
            .SuspendLayout()
            iSelStart = .SelectionStart
            iSelLen = Len(.SelectedText)
            iPos = .GetFirstCharIndexFromLine(.GetLineFromCharIndex(.SelectionStart))
            .SelectionStart -= iSelStart - iPos
            iSelLen += iSelStart - iPos
            iSelStart = .SelectionStart
            If iSelStart + iSelLen - 1 < 0 Then
                iPosNext = (InStr(1, .Text, vbLf) - 1)
            Else
                iPosNext = (InStr(iSelStart + iSelLen, .Text, vbLf) - 1)
            End If
            If iPosNext = -1 Then iPosNext = .TextLength
            If iPosNext > iSelStart Then
                .SelectionLength = iPosNext - iSelStart
            End If
            rtbColor.Text = .SelectedText
        End With

        With rtbColor
            .SelectionStart = 0
            iLastLine = UBound(.Lines) + 1
            If iLastLine = 0 Then iLastLine = 1
            For iCount = 1 To iLastLine
                iPos = .GetFirstCharIndexOfCurrentLine
                ' At most one tab, and only one in the first column, is removed from each line.
                If MidStr(.Text, iPos + 1, 1) = vbTab Then
                    .SelectionStart = iPos
                    .SelectionLength = 1
                    .SelectedText = ""
                End If
                iPosNext = (InStr(iPos + 1, .Text, vbLf) - 1)
                If iPosNext < 0 Or iPosNext < iPos Then iPosNext = .TextLength
                .SelectionStart = iPosNext + 1
            Next
            Colorize(rtbColor)
            .SelectionStart = 0
            .SelectionLength = .TextLength
        End With

        With rtbSource
            PutColored(rtbSource, rtbColor)
            .ResumeLayout()
        End With

    End Sub

    ''' <summary>
    ''' Puts the text of rtbColor, with its colours, in place of the selection of rtb (or of all its
    ''' text with Whole), as assigning rtbColor's RTF does. It goes by plain text and colour runs
    ''' because Mono's RichTextBox misplaces the paragraphs of pasted RTF.
    ''' </summary>
    Public Sub PutColored(ByVal rtb As System.Windows.Forms.RichTextBox, ByVal rtbColor As System.Windows.Forms.RichTextBox, Optional ByVal Whole As Boolean = False)
        Dim sText As String = rtbColor.Text
        Dim iStart, iPos, iRun, iLen As Integer
        Dim cRun As Color

        ' With Whole, iStart keeps its default 0, so the runs are laid from the start of rtb.
        ' Otherwise they start where the replaced selection began.
        If Whole Then
            ' Replacing the whole text keeps the modified state it had.
            Dim bModified As Boolean = rtb.Modified
            rtb.Text = Replace(sText, vbCr, "")
            rtb.Modified = bModified
        Else
            ' The text before the change is kept for Undo, and the text after it at the end.
            KeepUndo(rtb)
            iStart = rtb.SelectionStart
            rtb.SelectedText = Replace(sText, vbCr, "")
        End If
        ' iPos runs over rtbColor, iRun and iLen over the run in rtb, which has no CR.
        iRun = iStart
        ' Example: with rtbColor holding "ab", LF, "c", where a and b are red and c green, a opens
        ' a red run and b lengthens it. The LF paints 2 red characters at iStart and moves iRun
        ' past itself to iStart + 3. Then c opens a green run, and the final step paints it with
        ' length 1.
        For iPos = 0 To Len(sText) - 1
            ' CRs are in sText but not in rtb, so they neither move iRun nor join a run.
            If sText.Chars(iPos) = vbCr Then Continue For
            ' Reading a character's colour means selecting it, so rtbColor's selection is changed
            ' by this loop.
            rtbColor.Select(iPos, 1)
            ' A run ends before each LF and takes none in: Mono fails to colour a run that is only
            ' the LF of an empty line.
            If iLen > 0 And (rtbColor.SelectionColor <> cRun Or sText.Chars(iPos) = vbLf) Then
                rtb.Select(iRun, iLen)
                rtb.SelectionColor = cRun
                iRun += iLen
                iLen = 0
            End If
            If sText.Chars(iPos) = vbLf Then iRun += 1 : Continue For
            ' cRun starts as an empty Color; the iLen > 0 test keeps it from being compared before
            ' the first run opens.
            cRun = rtbColor.SelectionColor
            iLen += 1
        Next
        ' Paint the last run, which neither a colour change nor an LF closed.
        If iLen > 0 Then
            rtb.Select(iRun, iLen)
            rtb.SelectionColor = cRun
        End If
        ' Leave the caret right after the inserted text: iRun + iLen is its end, and this also
        ' holds past a trailing LF, since iRun was already moved over it.
        rtb.Select(iRun + iLen, 0)
        KeepUndo(rtb)
        ' Mono repaints only the first line of each coloured run; the lines moved by an insert are
        ' drawn again.
        rtb.Invalidate()
    End Sub

End Module
