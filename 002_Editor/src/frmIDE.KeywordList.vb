' Turns a double-clicked keyword from either keyword list into a line of equation text and adds
' it, syntax-colored, to the editor. When tabKeywords is on index 1, the module dialog held by
' clsSupervisor runs first. Its module id, first address and check options then decide which
' numbered I, O and V terms go into the keyword's template. Other keywords map to fixed expression
' templates, and names that match no case are inserted unchanged. The text is built in rtbColor
' and colored there, then passed with rtbEditor to PutColored, so both boxes must be prepared in
' that order.
Imports Supervisor

Partial Public Class frmIDE
    Inherits System.Windows.Forms.Form

    'CLASSE FORM
    Private Sub lstKeywords_DoubleClick(sender As Object, e As EventArgs) Handles lstEquations.DoubleClick, lstConfiguration.DoubleClick
        If CType(sender, ListBox).SelectedIndex = -1 Then
            Exit Sub
        End If

        Dim itemselected As String

        ' modId only decides the early exit after the dialog; the templates below use modAdd
        ' alone.
        Dim modId As Byte
        Dim modAdd As Byte     'FIRST MODULE ADD USED BY MODULE

        If CType(sender, ListBox).SelectedItem Is "" Then Exit Sub


        itemselected = CType(sender, ListBox).SelectedItem.ToString

        modId = 0

        If tabKeywords.SelectedIndex = 1 Then    '   DISPLAY FORM DETO
            'SET PERMISSION FOR EDITING CAN SET ONLY 1 CONF FROM EDITOR CONFIG
            clsSupervisor.frmEd.CmbEnabled = False
            ' The keyword is handed to the dialog before it is shown. ModuleId and ModuleAdd are
            ' read right after ShowEditor returns, so they hold what the dialog left.
            clsSupervisor.frmEd.SetModule(itemselected)
            clsSupervisor.ShowEditor()
            modId = clsSupervisor.frmEd.ModuleId
            modAdd = clsSupervisor.frmEd.ModuleAdd
            ' On the module tab a ModuleId of 0 after the dialog means no module was set, and
            ' nothing is inserted. On the other tab modId stays 0 and modAdd keeps its
            ' default 0, which those templates do not use.
            If modId = 0 Then Exit Sub
        End If
        ' Address-based cases append " = ( ... )" to the keyword, with each term a letter plus a
        ' number counted up from modAdd. Format with an empty pattern gives plain digits. For
        ' example, DF8I with modAdd 12 becomes "DF8I = ( I12, I13 )".
        Select Case itemselected
            Case "DF4I", "DFWRX", "DFTA", "DFIGLASS/T", "DFTE", "DFLUX", "DFSUN", "DFCK3", "DFDIN16", "DFAIN16"

                itemselected = itemselected & " = " & "( I" & Format(modAdd, "") & " )"


            Case "DF8I", "ARCS-D", "DFAI", "DFAM2"

                ' modAdd + 1 is Byte plus an Integer literal, so the sum is an Integer and does
                ' not wrap. With modAdd 255 the second term reads I256.
                itemselected = itemselected & " = " & "( I" & Format(modAdd, "") & ", I" & Format(modAdd + 1, "") & " )"

            Case "DFLS"

                ' CheckSmart picks between three inputs plus three outputs and two inputs only.
                ' With modAdd 20 and the option off, the line closed at 56 is "DFLS = ( I20, I21
                ' )".
                If clsSupervisor.frmEd.CheckSmart = True Then
                    itemselected = itemselected & " = " & "( I" & Format(modAdd + 0, "") & ", I" & Format(modAdd + 1, "") & ", I" & Format(modAdd + 2, "") & ", O" & Format(modAdd + 0, "") & ", O" & Format(modAdd + 1, "") & ", O" & Format(modAdd + 2, "") & ""
                Else
                    itemselected = itemselected & " = " & "( I" & Format(modAdd + 0, "") & ", I" & Format(modAdd + 1, "") & ""

                End If

                itemselected = itemselected & " )"

            Case "DFIR", "DFGSM", "DFGSM3"

                itemselected = itemselected & " = " & "( I" & Format(modAdd + 0, "") & ", I" & Format(modAdd + 1, "") & ", I" & Format(modAdd + 2, "") & ", I" & Format(modAdd + 3, "") & " )"

            Case "DF4I/V"

                itemselected = itemselected & " = " & "( I" & Format(modAdd + 0, "") & ", V" & Format(modAdd + 1, "") & ", V" & Format(modAdd + 2, "") & ", V" & Format(modAdd + 3, "") & " )"


            Case "DF8IL", "DFBR88"

                itemselected = itemselected & " = " & "( I" & Format(modAdd + 0, "") & ", I" & Format(modAdd + 1, "") & ", V" & Format(modAdd + 2, "") & ", V" & Format(modAdd + 3, "") & " )"


            Case "DF4IL", "DFTP/I", "DF4RP/I", "DF4RPR/I", "DFCL", "DFIGLASS", "DFART"


                itemselected = itemselected & " = " & "( I" & Format(modAdd, "") & ", O" & Format(modAdd, "") & " )"

            Case "DFDM", "DFDIM", "DFDT", "DFDV", "DFDI", "DFDI2", "DFDI2B", "DFDALI"

                ' CheckIN decides whether an input term comes before the single output. With
                ' modAdd 7 the result is either "( I7,  O7 )" or "( O7 )".
                If clsSupervisor.frmEd.CheckIN = True Then
                    itemselected = itemselected & " = " & "( I" & Format(modAdd, "") & ",  O" & Format(modAdd, "")
                Else
                    itemselected = itemselected & " = " & "( O" & Format(modAdd, "")
                End If

                itemselected = itemselected + " )"

            Case "DFDALI64"
                If clsSupervisor.frmEd.CheckIN = True Then
                    Dim j As Integer
                    itemselected = itemselected & " = " & "( I" & Format(modAdd, "")
                    ' ModuleOptI sets how many input terms are listed. With modAdd 10, ModuleOptI
                    ' 3 and CheckIN set, the result is "( I10, I11, I12, O10 )". A ModuleOptI of 1
                    ' or less skips the loop, leaving only I10.
                    For j = 1 To clsSupervisor.frmEd.ModuleOptI - 1
                        itemselected = itemselected & ", I" & Format(modAdd + j, "")
                    Next
                    itemselected = itemselected + ", O" & Format(modAdd, "")
                Else
                    itemselected = itemselected & " = " & "( O" & Format(modAdd, "")
                End If

                itemselected = itemselected + " )"

            Case "DFCT", "DFIGLASS/CT"


                ' Two inputs and five outputs, all counted from the same base address.
                itemselected = itemselected & " = " & "( I" & Format(modAdd + 0, "") & ", I" & Format(modAdd + 1, "") & ", O" & Format(modAdd + 0, "") & ", O" & Format(modAdd + 1, "") & ", O" & Format(modAdd + 2, "") & ", O" & Format(modAdd + 3, "") & ", O" & Format(modAdd + 4, "") & " )"


            Case "DFMB-C"


                itemselected = itemselected & " = " & "( I" & Format(modAdd + 0, "") & ", I" & Format(modAdd + 1, "") & ", O" & Format(modAdd + 0, "") & ", O" & Format(modAdd + 1, "") & " )"

            Case "DF4RI"
                itemselected = itemselected & " = " & "( I" & Format(modAdd + 0, "")
                ' An optional channel n is added only when ModuleAdd + n stays at or below 255:
                ' &HFF allows ModuleAdd up to 254 for +1, and &HFE allows up to 253 for +2. Check1
                ' and Check2 are tested separately, so Check2 alone gives I+0 and I+2 with no I+1.
                If clsSupervisor.frmEd.Check1 And (clsSupervisor.frmEd.ModuleAdd < &HFF) Then
                    itemselected = itemselected & ", I" & Format(modAdd + 1, "")
                End If
                If clsSupervisor.frmEd.Check2 And (clsSupervisor.frmEd.ModuleAdd < &HFE) Then
                    itemselected = itemselected & ", I" & Format(modAdd + 2, "")
                End If
                ' The output terms repeat the input tests exactly, so each channel included as an
                ' input also gets its output. With ModuleAdd 254 and both checks set, only the +1
                ' channel passes: "( I254, I255, O254, O255 )".
                itemselected = itemselected & ", O" & Format(modAdd + 0, "")
                If clsSupervisor.frmEd.Check1 And (clsSupervisor.frmEd.ModuleAdd < &HFF) Then
                    itemselected = itemselected & ", O" & Format(modAdd + 1, "")
                End If
                If clsSupervisor.frmEd.Check2 And (clsSupervisor.frmEd.ModuleAdd < &HFE) Then
                    itemselected = itemselected & ", O" & Format(modAdd + 2, "")
                End If

                itemselected = itemselected + " )"

            Case "DFTZ"

                itemselected = itemselected & " = " & "( I" & Format(modAdd + 0, "") & ", I" & Format(modAdd + 1, "") & ", I" & Format(modAdd + 2, "") & ", O" & Format(modAdd + 0, "") & ", O" & Format(modAdd + 1, "") & ", O" & Format(modAdd + 2, "") & ", O" & Format(modAdd + 3, "") & " )"

            Case "DFRHT"

                itemselected = itemselected & " = " & "( I" & Format(modAdd + 0, "") & ", I" & Format(modAdd + 1, "") & ", I" & Format(modAdd + 2, "") & ", I" & Format(modAdd + 3, "")

                ' CheckOUT adds two outputs after the four fixed inputs. Otherwise the term list
                ' holds inputs only.
                If clsSupervisor.frmEd.CheckOUT = True Then
                    itemselected = itemselected + ", O" & Format(modAdd + 0, "") & ", O" & Format(modAdd + 1, "")
                End If
                itemselected = itemselected + " )"

            Case "DFMETEO"

                itemselected = itemselected & " = " & "( I" & Format(modAdd + 0, "") & ", I" & Format(modAdd + 1, "") & ", I" & Format(modAdd + 2, "") & ", I" & Format(modAdd + 3, "")

                If clsSupervisor.frmEd.CheckOUT = True Then
                    itemselected = itemselected + ", O" & Format(modAdd + 0, "") & ", O" & Format(modAdd + 1, "") & ", O" & Format(modAdd + 2, "")
                End If
                itemselected = itemselected + " )"

            Case "DF4DV"

                If clsSupervisor.frmEd.CheckIN = True Then
                    ' CheckIN adds four inputs in front of the four outputs on the same addresses;
                    ' the outputs are always present.
                    itemselected = itemselected & " = " & "( I" & Format(modAdd + 0, "") & ", I" & Format(modAdd + 1, "") & ", I" & Format(modAdd + 2, "") & ", I" & Format(modAdd + 3, "") & ", O" & Format(modAdd + 0, "") & ", O" & Format(modAdd + 1, "") & ", O" & Format(modAdd + 2, "") & ", O" & Format(modAdd + 3, "")
                Else
                    itemselected = itemselected & " = " & "( O" & Format(modAdd + 0, "") & ", O" & Format(modAdd + 1, "") & ", O" & Format(modAdd + 2, "") & ", O" & Format(modAdd + 3, "")
                End If

                itemselected = itemselected + " )"

            Case "DF8RIT"

                itemselected = itemselected & " = " & "( I" & Format(modAdd + 0, "")

                ' Channels 1 to 4 follow the same rule as in DF4RI: ModuleAdd + n must stay at or
                ' below 255, hence the limits &HFF down to &HFC.
                If clsSupervisor.frmEd.Check1 And (clsSupervisor.frmEd.ModuleAdd < &HFF) Then
                    itemselected = itemselected & ", I" & Format(modAdd + 1, "")
                End If
                If clsSupervisor.frmEd.Check2 And (clsSupervisor.frmEd.ModuleAdd < &HFE) Then
                    itemselected = itemselected & ", I" & Format(modAdd + 2, "")
                End If
                If clsSupervisor.frmEd.Check3 And (clsSupervisor.frmEd.ModuleAdd < &HFD) Then
                    itemselected = itemselected & ", I" & Format(modAdd + 3, "")
                End If
                If clsSupervisor.frmEd.Check4 And (clsSupervisor.frmEd.ModuleAdd < &HFC) Then
                    itemselected = itemselected & ", I" & Format(modAdd + 4, "")
                End If
                ' With CheckCT, ModuleAdd up to 246 (&HF7) adds inputs +5 and +6 and, further
                ' down, outputs +5 to +9, which end at 255 at most. ModuleAdd from 247 to 249
                ' (below &HFA) adds only input +6 and no CT outputs. So ModuleAdd 248 adds just
                ' I254.
                If clsSupervisor.frmEd.CheckCT And (clsSupervisor.frmEd.ModuleAdd < &HF7) Then
                    itemselected = itemselected & ", I" & Format(modAdd + 5, "") & ", I" & Format(modAdd + 6, "")
                ElseIf clsSupervisor.frmEd.CheckCT And (clsSupervisor.frmEd.ModuleAdd < &HFA) Then
                    itemselected = itemselected & ", I" & Format(modAdd + 6, "")
                End If

                itemselected = itemselected & ", O" & Format(modAdd + 0, "")
                If clsSupervisor.frmEd.Check1 And (clsSupervisor.frmEd.ModuleAdd < &HFF) Then
                    itemselected = itemselected & ", O" & Format(modAdd + 1, "")
                End If
                If clsSupervisor.frmEd.Check2 And (clsSupervisor.frmEd.ModuleAdd < &HFE) Then
                    itemselected = itemselected & ", O" & Format(modAdd + 2, "")
                End If
                If clsSupervisor.frmEd.Check3 And (clsSupervisor.frmEd.ModuleAdd < &HFD) Then
                    itemselected = itemselected & ", O" & Format(modAdd + 3, "")
                End If
                If clsSupervisor.frmEd.Check4 And (clsSupervisor.frmEd.ModuleAdd < &HFC) Then
                    itemselected = itemselected & ", O" & Format(modAdd + 4, "")
                End If
                If clsSupervisor.frmEd.CheckCT And (clsSupervisor.frmEd.ModuleAdd < &HF7) Then
                    itemselected = itemselected & ", O" & Format(modAdd + 5, "") & ", O" & Format(modAdd + 6, "") & ", O" & Format(modAdd + 7, "") & ", O" & Format(modAdd + 8, "") & ", O" & Format(modAdd + 9, "")
                End If


                itemselected = itemselected + " )"

            Case "DF8IT"

                ' DF8IT is the only address case whose terms carry no numbers, so modAdd has no
                ' effect on it.
                itemselected = itemselected & " = " & "( I, I, I, O, O, O, O, O )"

            Case "DFCC2"

                ' Ten inputs at consecutive addresses. CheckOUT appends one output at the base
                ' address.
                itemselected = itemselected & " = " & "( I" & Format(modAdd + 0, "") & ", I" & Format(modAdd + 1, "") & ", I" & Format(modAdd + 2, "") & ", I" & Format(modAdd + 3, "") & ", I" & Format(modAdd + 4, "") & ", I" & Format(modAdd + 5, "") & ", I" & Format(modAdd + 6, "") & ", I" & Format(modAdd + 7, "") & ", I" & Format(modAdd + 8, "") & ", I" & Format(modAdd + 9, "")
                If clsSupervisor.frmEd.CheckOUT = True Then itemselected = itemselected & ", O" & Format(modAdd, "")
                itemselected = itemselected + " )"
            Case "DFANA", "DFANA-M"


                itemselected = itemselected & " = " & "( I" & Format(modAdd, "")

                Dim j As Integer
                ' Same counting as DFDALI64: ModuleOptI inputs in total, with at least the base
                ' input always present, and CheckOUT adds one output at the base.
                For j = 1 To clsSupervisor.frmEd.ModuleOptI - 1
                    itemselected = itemselected & ", I" & Format(modAdd + j, "")
                Next
                If clsSupervisor.frmEd.CheckOUT = True Then itemselected = itemselected & ", O" & Format(modAdd, "")
                itemselected = itemselected & " )"

            Case "DF2R", "DF4R", "DF4RP", "DFTP", "DFTR", "DFDMX", "DFDOUT16", "DFAOUT16"
                ' Output-only keywords get a single O term at the base address.
                itemselected = itemselected & " = " & "( O" & Format(modAdd, "") & " )"

            Case "DFCP"
                itemselected = itemselected & " = " & "( V" & Format(modAdd, "") & " )"
            Case "SET-RESET" ' O = SI & RI
                ' From here on each case drops the "keyword = ( ... )" form and replaces the whole
                ' item with a complete expression template, including its left-hand side.
                itemselected = "O = SI & RI"
            Case "TOGGLE" ' O(60) = TI | SI | RI
                itemselected = "O(60) = TI | SI | RI"
            Case "TIMER", "TIMERP", "TIMERPR"
                itemselected = "O = " & itemselected & "( I, Te, Td)      // Te,Td in sec"
            Case "CLOCK" 'O = CLOCK( [ header ][ month day week hour sec min wdays wdatas sdays sdata  ][ month day week hour sec min wdays wdatas sdays edata ]
                'O = CLOCK( 00:15:10:19:*:*:*:*:16:4:*:*/00:15:1:19:*:*:*:*:16:5:*:* ) [ mr,tue-fri,thu,1of 15 non oct,19, >= 1020,15, <= 1520,1620 - 2215  ]
                itemselected = "O = CLOCK(DAY:00:00,DAY:00:00)"
            Case "DATE" 'DATE(D/M/Y,D/M/Y)
                'O = DATE( [ dd/mm/yy ][ dd/mm/yy ]
                itemselected = "O = DATE(01/01/00,01/01/00)"
            Case "OSC"
                itemselected = "V = OSC(Ton, TOff)         // Ton,Toff in sec"
            ' These labels come from modLanguage.LMsg and are evaluated when the Select runs, so
            ' they match whatever text the current language returns for those messages.
            Case modLanguage.LMsg(LMsgNum.LMSG_THRESHOLD)
                itemselected = "O = AI > 0,0"
            Case modLanguage.LMsg(LMsgNum.LMSG_SHUTTER)
                itemselected = "O(60) = OI | CI | HI | OP(0)I | CP(0)I | G()I"
            Case "DIMMER"
                itemselected = "O(R,Min,Max) = UI | DI | MI | P(V,R)I"
            Case modLanguage.LMsg(LMsgNum.LMSG_AUTOREGULATION)
                itemselected = "O =  UI | DI | MI | I & A( SP,H,PER )AI"
            Case "DEFINE"
                itemselected = "DEFINE  a    b"
            Case "DALI"
                itemselected = "DALI = UI | DI | MI | P(V)I"
        End Select

        ' The trailing vbCrLf ends the inserted line, so the next inserted keyword starts on its
        ' own line.
        rtbColor.Text = itemselected & vbCrLf

        ' Coloring is done in rtbColor, which serves as a scratch box, so rtbEditor's existing
        ' text is not touched by Colorize.
        Colorize(rtbColor)

        'SELECED ALL TEXT IN SYNTAX AND COLOR
        rtbColor.SelectionStart = 0
        ' Selecting all of rtbColor marks the whole colored template as the text PutColored
        ' receives.
        rtbColor.SelectionLength = rtbColor.TextLength

        'SET POSITION AT END OF TEXT AND SET TEXT
        rtbEditor.SelectionStart = rtbEditor.TextLength
        ' A zero-length selection after the last character puts rtbEditor's caret at the end of
        ' its text, with nothing selected to overwrite.
        rtbEditor.SelectionLength = 0
        ' PutColored gets both boxes only after rtbColor is colored and selected and rtbEditor's
        ' caret is placed; changing these steps changes what is copied and where it lands.
        PutColored(rtbEditor, rtbColor)
    End Sub

End Class
