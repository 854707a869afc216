' Holds shared message numbers, version constants, buffers and retry state, plus the request
' helpers that talk to addressed modules through clsDriver and the string packing used for
' fixed-size byte fields. Nearly every helper follows one sequence: send a request, check
' clsDriver.DataAvailable, call Process, then test Ack and sometimes the reply bytes in RxData,
' trying again until the module-level Retry reaches MaxRetry. On the last failed attempt the
' helper writes a message, usually built from LMsg, into the caller's status label and returns
' False. Replies are not copied out of clsDriver by these helpers. StringToByteArray and
' ByteArrayToString share a marker in the last array byte that tells which encoding the rest
' holds.
Imports DXPDriver

Module modPublic
    ''' <summary>
    ''' Members take consecutive values from 0 in declaration order, and the trailing number on each
    ''' line records that value. Inserting or removing a member in the middle renumbers every member
    ''' after it, so those trailing numbers must be kept in step with the order here.
    ''' </summary>
    Public Enum LMsgNum
        LMSG_FIRST
        LMSG_NOACKFROMINTERFACE '1
        LMSG_PROGRAMMINGDONE '2
        LMSG_READID '3
        LMSG_READCOMPLETE '4
        LMSG_MODULEI '5
        LMSG_MODULEV '6
        LMSG_MODULEO '7
        LMSG_DF4I '8
        LMSG_DF8I '9
        LMSG_DF16I '10
        LMSG_ARCS '11
        LMSG_DFTA '12
        LMSG_DFTE '13
        LMSG_DFAI '14
        LMSG_DFLUX '15
        LMSG_DFIR '16
        LMSG_DFWRX '17
        LMSG_DF2R '18
        LMSG_DF4R '19
        LMSG_DF4RP '20
        LMSG_DF4IL '21
        LMSG_DF4IV '22
        LMSG_DF8IL '23
        LMSG_DFBR88 '24
        LMSG_DFDM '25
        LMSG_DFDI '26
        LMSG_DFART '27
        LMSG_DFTP '28
        LMSG_DFTPI '29
        LMSG_DFTR '30
        LMSG_DFDV '31
        LMSG_DFCK '32
        LMSG_DFSC '33
        LMSG_DFCL '34
        LMSG_DFCC '35
        LMSG_DFCT '36
        LMSG_DFGSM '37
        LMSG_DFMETEO '38
        LMSG_DFDMX '39
        LMSG_DFUNKNOWN ' 40
        LMSG_READINGMODULE '41
        LMSG_READFAILURE '42
        LMSG_DF4RPI '43
        LMSG_INCOMPATIBLEVERSION '44
        LMSG_CLEARINGMEMORY '45
        LMSG_PROGRAMMINGMODULE '46
        LMSG_INCOMPATIBLEMODULE '47
        LMSG_ENABLINGMEMORY '48
        LMSG_INITILIZINGMODULE '49
        LMSG_SUCCESS '50
        LMSG_FAILURE '51
        LMSG_NOEQUATION '52
        LMSG_PROGRAMMINGSTOPPED '53
        LMSG_CLEARWARNING '54
        LMSG_DFCK3 '55
        LMSG_DFGSM3 '56
        LMSG_DFDI2 '57
        LMSG_NOACKFROMODULE '58
        LMSG_ACQUIRING '59
        LMSG_CLEARDFWRXALL '60
        LMSG_CLEARDFWRX1 '61
        LMSG_DFCCLOADERROR '62
        LMSG_DFCCCOMMANDERROR '63
        LMSG_DFCCINPUTERROR '64
        LMSG_COMPILEERROR '65
        LMSG_DFCKFILE '66
        LMSG_DFCTINPUTERROR '67
        LMSG_DFCTFILE '68
        LMSG_MONDAY '69
        LMSG_TUESDAY '70
        LMSG_WEDNESDAY '71
        LMSG_THURSDAY '72
        LMSG_FRIDAY '73
        LMSG_SATURDAY '74
        LMSG_SUNDAY '75
        LMSG_RECALLSCENERY '76
        LMSG_SAVESCENERY '77
        LMSG_DMXFILE '78
        LMSG_DMXADDRESSERROR '79
        LMSG_DMXPOINTERROR '80
        LMSG_DMXMISSINGPOINT '81
        LMSG_DMXCHANNELERROR '82
        LMSG_READINGSTOPPED '83
        LMSG_DFDALI '84
        LMSG_DALIUSERCONFIRM '85
        LMSG_DALIERRMAP '86
        LMSG_DALIERRGROUP '87
        LMSG_DALIERRSETTING '88
        LMSG_DALIFILE '89
        LMSG_DALIFILESTATUS '90
        LMSG_DALIERRIV '91
        LMSG_DFARTASSIGNEDCMD '92
        LMSG_DFARTASSIGNEDMACRO '93
        LMSG_DFARTINPUTOUTOFMEMORY '94
        LMSG_DFARTPOINTERAOUTOFMEMORY '95
        LMSG_DFARTCOMMANDOUTOFMEMORY '96
        LMSG_DFARTSAVE '97
        LMSG_DFARTFILE '98
        LMSG_DFARTREADERROR '99
        LMSG_DFARTWRITEERROR '100
        LMSG_DFARTNEWPROJECT '101
        LMSG_DFARTCLEARMACRO '102
        LMSG_DFARTCHANGECONTROLLER '103
        LMSG_DFARTSELECT '104
        LMSG_DFARTREMOVE '105
        LMSG_DFARTTOOMUCHADDRESSES '106
        LMSG_BOOTPROGRAMMING '107
        LMSG_BOOTVERIFING '108
        LMSG_BOOTPROGRAMOK '109
        LMSG_BOOTVERIFERROR '110
        LMSG_BOOTTXERROR '111
        LMSG_BOOTUNKNOWNERROR '112
        LMSG_BOOTGENERICERROR '113
        LMSG_DFSPII '114
        LMSG_DFSPIO '115
        LMSG_DFRHT '116
        LMSG_DALIERRREG '117
        LMSG_DFIGLASS '118
        LMSG_DFDT '119
        LMSG_V12 '120
        LMSG_V23 '121
        LMSG_V31 '122
        LMSG_Vtm '123
        LMSG_I12 '124
        LMSG_I23 '125
        LMSG_I31 '126
        LMSG_Itm '127
        LMSG_Ptot '128
        LMSG_PtotK '129
        LMSG_Qtot '130
        LMSG_QtotK '131
        LMSG_PF '132
        LMSG_Frequency '133
        LMSG_V1 '134
        LMSG_V2 '135
        LMSG_V3 '136
        LMSG_P1 '137
        LMSG_P1K '138
        LMSG_P2 '139
        LMSG_P2K '140
        LMSG_P3 '141
        LMSG_P3K '142
        LMSG_Q1 '143
        LMSG_Q1K '144
        LMSG_Q2 '145
        LMSG_Q2K '146
        LMSG_Q3 '147
        LMSG_Q3K '148
        LMSG_PF1 '149
        LMSG_PF2 '150
        LMSG_PF3 '151
        LMSG_S1 '152
        LMSG_S1K '153
        LMSG_S2 '154
        LMSG_S2K '155
        LMSG_S3 '156
        LMSG_S3K '157
        LMSG_Stot '158
        LMSG_StotK '159
        LMSG_HourMeter '160
        LMSG_Temperature '161
        LMSG_WhPluskWhH '162
        LMSG_WhPluskWhL '163
        LMSG_WhPlusWatt '164
        LMSG_WhMinuskWhH '165
        LMSG_WhMinuskWhL '166
        LMSG_WhMinusWatt '167
        LMSG_VARhPluskWhH '168
        LMSG_VARhPluskWhL '169
        LMSG_VARhPlusWatt '170
        LMSG_VARhMinuskWhH '171
        LMSG_VARhMinuskWhL '172
        LMSG_VARhMinusWatt '173
        LMSG_PmPlusLast '174
        LMSG_QmPlusLast '175
        LMSG_ANAFILE '176
        LMSG_ADDRESSES '177
        LMSG_DFANAI '178
        LMSG_DFANAO '179
        LMSG_DMXFILEIV '180
        LMSG_DALIFILEREG '181
        LMSG_WAITPLEASE '182
        LMSG_DFTZ '183
        LMSG_CCFILE '184
        LMSG_DFCAP6 '185
        LMSG_DF4DV '186
        LMSG_DF8RIT '187
        LMSG_DFCP '188
        LMSG_DF4RI '189
        LMSG_DF8IT '190
        LMSG_DFLS '191
        LMSG_DALIBALLASTTWICE '192
        LMSG_DFAPPERROR '193
        LMSG_DFTGLASS '194
        LMSG_NUMDFPW '195
        LMSG_DFDIM '196
        LMSG_DFIGLASSCT '197
        LMSG_OVERWRITE '198
        LMSG_CONTINUE '199
        LMSG_READMODULESPLIST '200
        LMSG_BUILDMODULES '201
        LMSG_READEQUATIONSPLIST '202
        LMSG_BUILDEQUATIONS '203
        LMSG_WRITEMODULESPLIST '204
        LMSG_GROUP '205
        LMSG_BLANKVALUE '206
        LMSG_ANAMFILE '207
        LMSG_DFANAM '208
        LMSG_DFAM2 '209
        LMSG_NOTAVAILABLE '210
        LMSG_ADDRESS '211
        LMSG_DFMBC '212
        LMSG_DFMBCINPUTERROR '213
        LMSG_DFMBCUNITERROR '214
        LMSG_PLISTFILE '215
        LMSG_DFMBCDESCRIPTION5 '216
        LMSG_DFMBCDESCRIPTION5_4 '217
        LMSG_DFMBCDESCRIPTION5_6 '218
        LMSG_DFMBCDESCRIPTION11 '219
        LMSG_DFMBCDESCRIPTION12 '220
        LMSG_DFMBCDESCRIPTION13 '221
        LMSG_DFMBCDESCRIPTION14 '222
        LMSG_DFMBCDESCRIPTION11_2 '223
        LMSG_DFMBCDESCRIPTION12_2 '224
        LMSG_DFMBCDESCRIPTION13_2 '225
        LMSG_DFMBCDESCRIPTION14_2 '226
        LMSG_DFMBCDESCRIPTION14_6 '227
        ''' <summary>
        ''' LMSG_LAST follows the member numbered 227 and so has the value 228. The members after it
        ''' keep counting from 229 to 240 and therefore all lie above it.
        ''' </summary>
        LMSG_LAST
        LMSG_HZ '229
        LMSG_VD '230
        LMSG_PC '231
        LMSG_W '232
        LMSG_KW '233
        LMSG_PHSH '234
        LMSG_VR '235
        LMSG_VS '236
        LMSG_VT '237
        LMSG_VER '238
        LMSG_ANM_OVER '239
        LMSG_SETADDR '240
        ''' <summary>
        ''' These three are aliases that reuse existing values instead of adding new ones:
        ''' LMSG_ANM_FF is 207, LMSG_MODULE is 177 and LMSG_DONE is 2. Because they are explicit
        ''' assignments at the end, they shift no numbering.
        ''' </summary>
        LMSG_ANM_FF = LMSG_ANAMFILE
        LMSG_MODULE = LMSG_ADDRESSES
        LMSG_DONE = LMSG_PROGRAMMINGDONE
    End Enum

    ''' <summary>
    ''' Each version has a text form and a byte form, and the byte written in hex reads as the text.
    ''' 64 is &amp;H40 for "4.0", 69 is &amp;H45 for "4.5" and 96 is &amp;H60 for "6.0", so the two
    ''' constants of a pair change together.
    ''' </summary>
    Public Const PIC876_sVER As String = "4.0"
    Public Const PIC876_VER As Byte = 64
    Public Const VTOUT_sVER As String = "4.5"
    Public Const VTOUT_VER As Byte = 69
    Public Const EX_sVER As String = "6.0"
    Public Const EX_VER As Byte = 96

    Public Const TLT_DURATION As Integer = 1000
    Public ProgramActive As Boolean
    Public Testing As Boolean
    Public EndOfLineTesting As Boolean
    ''' <summary>
    ''' StringToByteArray stores one of these two markers in the last element of its array, and
    ''' ByteArrayToString reads that marker back to pick the decoding.
    ''' </summary>
    Public Const IS_UTF8 As Byte = 0
    Public Const IS_UNICODE As Byte = 255
    ''' <summary>
    ''' Attempt limit shared by every retrying helper. After a failed attempt Retry is incremented,
    ''' and another attempt follows only while Retry &lt; MaxRetry, so 3 gives three attempts and 0
    ''' or 1 gives a single one. Several helpers overwrite it with 3, and that value stays for all
    ''' later calls.
    ''' </summary>
    Public MaxRetry As Integer
    ''' <summary>
    ''' Failure count of the exchange in progress. Each retrying helper resets it to 0 before its
    ''' first attempt, so once a helper returns it holds the count from that exchange only.
    ''' </summary>
    Public Retry As Integer
    Public ErrorCounter As Integer
    ''' <summary>
    ''' Sizes are upper bounds, so (255) gives 256 bytes, (4095) gives 4096 and (511) gives 512.
    ''' </summary>
    Public DFWRXEEPROM(255) As Byte
    Public DFWRRAM(255) As Byte
    Public DFCKEEPROM(255) As Byte
    Public DFCKXEEPROM(4095) As Byte
    Public DFCCEEPROM(255) As Byte
    Public DFCC2EEPROM(255) As Byte
    Public DFCTEEPROM(255) As Byte
    Public DFTZEEPROM(255) As Byte
    Public DFCTRAM(511) As Byte
    Public DFDMXEEPROM(255) As Byte
    Public DFDMXRAM(255) As Byte
    Public DFDALIEEPROM(255) As Byte
    Public DFDALIXEEPROM(255) As Byte
    Public DFDALI64EEPROM(255) As Byte
    Public DFDALI64XEEPROM(255) As Byte
    Public DFSPIEEPROM(255) As Byte
    Public DFMBCEEPROM(255) As Byte
    ''' <summary>
    ''' DMXMask holds 9 bytes and DMXBuffer holds 64, since the declared numbers are upper bounds.
    ''' </summary>
    Public DMXMask(8) As Byte
    Public DMXBuffer(63) As Byte

    ''' <summary>
    ''' Sends an arbitrary request and succeeds only when the reply is acknowledged and its first
    ''' byte is nonzero. The caller passes the address first and the command second, but
    ''' clsDriver.Transmit takes the command first, so the order in the call must stay swapped. An
    ''' acknowledged reply with a zero first byte is a final answer: it is not retried.
    ''' </summary>
    Function TransmitVPWMTBE(ByVal a As Byte, ByVal c As Byte, ByVal dh As Byte, ByVal dl As Byte, ByRef lblStatus As Label) As Boolean
        Retry = 0
        ' Each pass is one attempt. Continue Do starts the next one. Every path that neither
        ' returns nor continues reaches Exit Do with a status message already set, and the
        ' function then returns False.
        Do
            clsDriver.Transmit(c, a, dh, dl)
            If clsDriver.DataAvailable Then
                clsDriver.Process()
                If clsDriver.Ack() Then
                    If clsDriver.RxData(0) = 0 Then
                        ' Format(a) appends the module address in decimal, so a = 12 adds "12" to
                        ' the no-acknowledgement-from-module message.
                        lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMODULE) & Format(a)
                    Else
                        Return True
                    End If
                Else
                    Retry += 1
                    ' With MaxRetry 3, the first failure makes Retry 1 and the second makes it 2.
                    ' Both are below 3, so the request is sent again. The third failure makes it
                    ' 3, and the message is set instead.
                    If Retry < MaxRetry Then
                        Continue Do
                    Else
                        lblStatus.Text = clsDriver.AckErrorDescription
                    End If
                End If
            Else
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    ' Reached when the final attempt produced no data at all, as opposed to a
                    ' reply that arrived but was not acknowledged.
                    lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
                End If
            End If
            Exit Do
        Loop
        Return False
    End Function

    ''' <summary>
    ''' Same retry rules as TransmitVPWMTBE, but the request goes out through TransmitNoAck. The
    ''' module counts as silent only when the first three reply bytes are all zero, and any nonzero
    ''' byte among them counts as success.
    ''' </summary>
    Function TransmitVPWMTBENoAck(ByVal a As Byte, ByVal c As Byte, ByVal dh As Byte, ByVal dl As Byte, ByRef lblStatus As Label) As Boolean
        Retry = 0
        Do
            clsDriver.TransmitNoAck(c, a, dh, dl)
            If clsDriver.DataAvailable Then
                clsDriver.Process()
                If clsDriver.Ack() Then
                    ' And is the non-short-circuit operator here, so all three bytes are compared
                    ' before the results are combined.
                    If clsDriver.RxData(0) = 0 And clsDriver.RxData(1) = 0 And clsDriver.RxData(2) = 0 Then
                        lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMODULE) & Format(a)
                    Else
                        Return True
                    End If
                Else
                    Retry += 1
                    If Retry < MaxRetry Then
                        Continue Do
                    Else
                        lblStatus.Text = clsDriver.AckErrorDescription
                    End If
                End If
            Else
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
                End If
            End If
            Exit Do
        Loop
        Return False
    End Function


    ''' <summary>
    ''' Sends the identification request given in IDReq with both data bytes fixed at &amp;H33. It
    ''' succeeds only if the reply is acknowledged, its first byte is nonzero and its third byte
    ''' equals IDCode. lblStatus may be Nothing, because every status write is guarded. A zero first
    ''' byte or a different third byte ends the loop at once. Retries happen only for a refused
    ''' acknowledgement or missing data.
    ''' </summary>
    Function ReadID(ByVal a As Byte, ByVal IDReq As Byte, ByVal IDCode As Byte, ByRef lblStatus As Label) As Boolean
        Retry = 0
        Do
            clsDriver.Transmit(IDReq, a, &H33, &H33)
            If clsDriver.DataAvailable Then
                clsDriver.Process()
                If clsDriver.Ack() Then
                    If clsDriver.RxData(0) = 0 Then
                        If lblStatus IsNot Nothing Then
                            lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMODULE) & Format$(a)
                        End If
                    Else
                        If clsDriver.RxData(2) <> IDCode Then
                            If lblStatus IsNot Nothing Then
                                lblStatus.Text = LMsg(LMsgNum.LMSG_INCOMPATIBLEMODULE) & Format$(a)
                            End If
                        Else
                            Return True
                        End If
                    End If
                Else
                    Retry += 1
                    If Retry < MaxRetry Then
                        Continue Do
                    Else
                        If lblStatus IsNot Nothing Then
                            lblStatus.Text = clsDriver.AckErrorDescription
                        End If
                    End If
                End If
            Else
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    If lblStatus IsNot Nothing Then
                        lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
                    End If
                End If
            End If
            Exit Do
        Loop
        Return False
    End Function

    ''' <summary>
    ''' Requests one location of the module at a, with i as the first data byte and &amp;H33 as the
    ''' second. It returns True as soon as a reply is acknowledged. The reply's content is neither
    ''' checked nor copied here.
    ''' </summary>
    Function ReadDFINEEPROM(ByVal a As Byte, ByVal i As Byte, ByRef lblStatus As Label) As Boolean

        ' An exception from the label or the driver ends the exchange with False. A Nothing
        ' lblStatus does not stop the exchange, because the first status text is then skipped.
        On Error GoTo ExchangeFailed
        ' The progress text joins the address and the location with " - ", so a = 3 and i = 16
        ' show "3 - 16" after the reading message.
        If lblStatus IsNot Nothing Then lblStatus.Text = LMsg(LMsgNum.LMSG_READINGMODULE) & Format(a) & " - " & Format(i)
        Retry = 0
        Do
            clsDriver.Transmit(&H60, a, i, &H33)
            If clsDriver.DataAvailable Then
                clsDriver.Process()
                If clsDriver.Ack() Then Return True
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    ' If lblStatus is Nothing, this write raises an error that jumps to
                    ' ExchangeFailed, so the result is False just as it would be with a label.
                    lblStatus.Text = clsDriver.AckErrorDescription
                End If
            Else
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
                End If
            End If
            Exit Do
        Loop
        Return False
' Reached only through the error handler. The normal failure path returns before this label.
ExchangeFailed:
        Return False
    End Function


    ''' <summary>
    ''' Writes d to location i of the module at a in a single request. Success is an acknowledged
    ''' reply, and the reply is not compared with d. On Error Resume Next skips any failing
    ''' statement, such as a status write to a Nothing label, and runs the next one, so the retry
    ''' loop carries on. The later helpers that use it behave the same way.
    ''' </summary>
    Function ProgramDFINEEPROM(ByVal a As Byte, ByVal i As Integer, ByVal d As Byte, ByRef lblStatus As Label) As Boolean
        On Error Resume Next
        lblStatus.Text = LMsg(LMsgNum.LMSG_PROGRAMMINGMODULE) & Format(a) & " - " & Format(i)
        Retry = 0
        Do
            clsDriver.Transmit(&H66, a, i, d)
            If clsDriver.DataAvailable Then
                clsDriver.Process()
                If clsDriver.Ack() Then Return True
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = clsDriver.AckErrorDescription
                End If
            Else
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
                End If
            End If
            Exit Do
        Loop
        Return False
    End Function

    ''' <summary>
    ''' Reads a location given as an Integer, which lets locations above 255 be reached by sending
    ''' the location as two bytes.
    ''' </summary>
    Function ReadDFINXEEPROM(ByVal a As Byte, ByVal i As Integer, ByRef lblStatus As Label) As Boolean
        On Error Resume Next
        lblStatus.Text = LMsg(LMsgNum.LMSG_READINGMODULE) & Format(a) & " - " & Format(i)
        Retry = 0
        Do
            ' For i = 300, the first data byte is 300 And &HFF = 44 and the second is (300 And
            ' &HFF00) \ 256 = 1. Bits above the lowest 16 are dropped by the masks.
            clsDriver.Transmit(&H46, a, (i And &HFF), (i And &HFF00&) \ 256&)
            If clsDriver.DataAvailable Then
                clsDriver.Process()
                If clsDriver.Ack() Then Return True
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = clsDriver.AckErrorDescription
                End If
            Else
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
                End If
            End If
            Exit Do
        Loop
        Return False
    End Function

    ''' <summary>
    ''' Writing takes two requests in order. The first is the same addressing request that
    ''' ReadDFINXEEPROM sends. Only after that one is acknowledged does the data request follow,
    ''' carrying d with just the low location byte.
    ''' </summary>
    Function ProgramDFINXEEPROM(ByVal a As Byte, ByVal i As Integer, ByVal d As Byte, ByRef lblStatus As Label) As Boolean
        On Error Resume Next
        lblStatus.Text = LMsg(LMsgNum.LMSG_PROGRAMMINGMODULE) & Format(a) & " - " & Format(i)
        Retry = 0
        Do
            clsDriver.Transmit(&H46, a, (i And &HFF), (i And &HFF00&) \ 256&)
            If clsDriver.DataAvailable Then
                clsDriver.Process()
                If clsDriver.Ack Then
                    ' A failure in either step counts against the one Retry counter and restarts
                    ' the loop at the first request. With MaxRetry 3, the two steps together get
                    ' three tries, not three each.
                    clsDriver.Transmit(&H47, a, i And &HFF, d)
                    If clsDriver.DataAvailable Then
                        clsDriver.Process()
                        If clsDriver.Ack() Then Return True
                        Retry += 1
                        If Retry < MaxRetry Then
                            Continue Do
                        Else
                            lblStatus.Text = clsDriver.AckErrorDescription
                        End If
                    Else
                        Retry += 1
                        If Retry < MaxRetry Then
                            Continue Do
                        Else
                            lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
                        End If
                    End If
                Else
                    Retry += 1
                    If Retry < MaxRetry Then
                        Continue Do
                    Else
                        lblStatus.Text = clsDriver.AckErrorDescription
                    End If
                End If
            Else
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
                End If
            End If
            Exit Do
        Loop
        Return False
    End Function

    Function ReadDFINRAM(ByVal a As Byte, ByVal i As Integer, ByRef lblStatus As Label) As Boolean
        On Error Resume Next
        lblStatus.Text = LMsg(LMsgNum.LMSG_READINGMODULE) & Format(a) & " - " & Format(i)
        Retry = 0
        Do
            ' Integer division binds tighter than Or, so the high part is computed first and then
            ' combined with &H30. For i = &H105 the second data byte is 1 Or &H30 = &H31.
            ' Locations up to &HFFF keep the high part within the low four bits, below the &H30
            ' bits.
            clsDriver.Transmit(&H50, a, (i And &HFFS), &H30 Or i \ 256)
            If clsDriver.DataAvailable Then
                clsDriver.Process()
                If clsDriver.Ack() Then Return True
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = clsDriver.AckErrorDescription
                End If
            Else
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
                End If
            End If
            Exit Do
        Loop
        Return False
    End Function

    ''' <summary>
    ''' Splits the location plainly, without the &amp;H30 that ReadDFINRAM adds. For i = 600, the
    ''' data bytes are 600 And &amp;HFF = 88 and 600 \ 256 = 2.
    ''' </summary>
    Function ReadDFIN18RAM(ByVal a As Byte, ByVal i As Integer, ByRef lblStatus As Label) As Boolean
        On Error Resume Next
        lblStatus.Text = LMsg(LMsgNum.LMSG_READINGMODULE) & Format(a) & " - " & Format(i)
        Retry = 0
        Do
            clsDriver.Transmit(&H5A, a, (i And &HFFS), i \ 256S)
            If clsDriver.DataAvailable Then
                clsDriver.Process()
                If clsDriver.Ack() Then Return True
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = clsDriver.AckErrorDescription
                End If
            Else
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
                End If
            End If
            Exit Do
        Loop
        Return False
    End Function

    ''' <summary>
    ''' Sends the reset request with both data bytes &amp;HFF and retries like the other helpers. It
    ''' writes no progress message first, so lblStatus is touched only after the final failed
    ''' attempt.
    ''' </summary>
    Function ResetDFIN(ByVal a As Byte, ByRef lblStatus As Label) As Boolean
        On Error Resume Next
        Retry = 0
        Do
            clsDriver.Transmit(&HFE, a, &HFF, &HFF)
            If clsDriver.DataAvailable Then
                clsDriver.Process()
                If clsDriver.Ack() Then Return True
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = clsDriver.AckErrorDescription
                End If
            Else
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
                End If
            End If
            Exit Do
        Loop
        Return False
    End Function


    ''' <summary>
    ''' Makes a single attempt with no retry and no status label. Retry and MaxRetry are left
    ''' untouched, so polling does not disturb the counters of other exchanges.
    ''' </summary>
    Function PollDFIN(ByVal a As Byte) As Boolean
        On Error Resume Next
        clsDriver.Transmit(&H30, a, &H33, &H33)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack() Then Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Same exchange as ReadDFINEEPROM with a different request code. Errors are skipped by Resume
    ''' Next instead of ending the function, so a Nothing lblStatus does not stop the retries.
    ''' </summary>
    Function ReadDFOUTEEPROM(ByVal a As Byte, ByVal i As Byte, ByRef lblStatus As Label) As Boolean
        On Error Resume Next
        lblStatus.Text = LMsg(LMsgNum.LMSG_READINGMODULE) & Format(a) & " - " & Format(i)
        Retry = 0
        Do
            clsDriver.Transmit(&H61, a, i, &H33)
            If clsDriver.DataAvailable Then
                clsDriver.Process()
                If clsDriver.Ack() Then Return True
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = clsDriver.AckErrorDescription
                End If
            Else
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
                End If
            End If
            Exit Do
        Loop
        Return False
    End Function

    ''' <summary>
    ''' Mirrors ProgramDFINEEPROM with its own request code. Because i is a Byte here, only
    ''' locations 0 to 255 can be written.
    ''' </summary>
    Function ProgramDFOUTEEPROM(ByVal a As Byte, ByVal i As Byte, ByVal d As Byte, ByRef lblStatus As Label) As Boolean
        On Error Resume Next
        lblStatus.Text = LMsg(LMsgNum.LMSG_PROGRAMMINGMODULE) & Format(a) & " - " & Format(i)
        Retry = 0
        Do
            clsDriver.Transmit(&H67, a, i, d)
            If clsDriver.DataAvailable Then
                clsDriver.Process()
                If clsDriver.Ack() Then Return True
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = clsDriver.AckErrorDescription
                End If
            Else
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
                End If
            End If
            Exit Do
        Loop
        Return False
    End Function

    ''' <summary>
    ''' The location is split into low and high bytes exactly as in ReadDFINXEEPROM, with a
    ''' different request code.
    ''' </summary>
    Function ReadDFOUTXEEPROM(ByVal a As Byte, ByVal i As Integer, ByRef lblStatus As Label) As Boolean
        On Error Resume Next
        lblStatus.Text = LMsg(LMsgNum.LMSG_READINGMODULE) & Format(a) & " - " & Format(i)
        Retry = 0
        Do
            clsDriver.Transmit(&H48, a, (i And &HFF), (i And &HFF00&) \ 256&)
            If clsDriver.DataAvailable Then
                clsDriver.Process()
                If clsDriver.Ack() Then Return True
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = clsDriver.AckErrorDescription
                End If
            Else
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
                End If
            End If
            Exit Do
        Loop
        Return False
    End Function

    ''' <summary>
    ''' Same two-step write as ProgramDFINXEEPROM. The addressing request is shared with
    ''' ReadDFOUTXEEPROM and is followed by a separate data request, and both steps share one retry
    ''' budget.
    ''' </summary>
    Function ProgramDFOUTXEEPROM(ByVal a As Byte, ByVal i As Integer, ByVal d As Byte, ByRef lblStatus As Label) As Boolean
        On Error Resume Next
        lblStatus.Text = LMsg(LMsgNum.LMSG_PROGRAMMINGMODULE) & Format(a) & " - " & Format(i)
        Retry = 0
        Do
            clsDriver.Transmit(&H48, a, (i And &HFF), (i And &HFF00&) \ 256&)
            If clsDriver.DataAvailable Then
                clsDriver.Process()
                If clsDriver.Ack() Then
                    clsDriver.Transmit(&H49, a, i And &HFF, d)
                    If clsDriver.DataAvailable Then
                        clsDriver.Process()
                        If clsDriver.Ack() Then Return True
                        Retry += 1
                        If Retry < MaxRetry Then
                            Continue Do
                        Else
                            lblStatus.Text = clsDriver.AckErrorDescription
                        End If
                    Else
                        Retry += 1
                        If Retry < MaxRetry Then
                            Continue Do
                        Else
                            lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
                        End If
                    End If
                Else
                    Retry += 1
                    If Retry < MaxRetry Then
                        Continue Do
                    Else
                        lblStatus.Text = clsDriver.AckErrorDescription
                    End If
                End If
            Else
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
                End If
            End If
            Exit Do
        Loop
        Return False
    End Function

    ''' <summary>
    ''' Same plain low and high byte split as ReadDFIN18RAM, with a different request code.
    ''' </summary>
    Function ReadDFOUT18RAM(ByVal a As Byte, ByVal i As Integer, ByRef lblStatus As Label) As Boolean
        On Error Resume Next
        lblStatus.Text = LMsg(LMsgNum.LMSG_READINGMODULE) & Format(a) & " - " & Format(i)
        Retry = 0
        Do
            clsDriver.Transmit(&H5E, a, (i And &HFF), (i \ 256S))
            If clsDriver.DataAvailable Then
                clsDriver.Process()
                If clsDriver.Ack() Then Return True
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = clsDriver.AckErrorDescription
                End If
            Else
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
                End If
            End If
            Exit Do
        Loop
        Return False
    End Function

    ''' <summary>
    ''' Reset request with its own code. It has the same retry handling as ResetDFIN and likewise
    ''' writes no progress message first.
    ''' </summary>
    Function ResetDFOUT(ByVal a As Byte, ByRef lblStatus As Label) As Boolean
        On Error Resume Next
        Retry = 0
        Do
            clsDriver.Transmit(&HFF, a, &HFF, &HFF)
            If clsDriver.DataAvailable Then
                clsDriver.Process()
                If clsDriver.Ack Then Return True
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = clsDriver.AckErrorDescription
                End If
            Else
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
                End If
            End If
            Exit Do
        Loop
        Return False
    End Function

    ''' <summary>
    ''' Single-attempt poll with its own request code. Like PollDFIN, it leaves Retry and MaxRetry
    ''' untouched.
    ''' </summary>
    Function PollDFOUT(ByVal a As Byte) As Boolean
        On Error Resume Next
        clsDriver.Transmit(&H31, a, &H33, &H33)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack() Then Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Sends any request once and reports only whether it was acknowledged. Unlike TransmitVPWMTBE,
    ''' its parameters are already in the order Transmit takes, command first. It neither retries
    ''' nor checks the reply bytes.
    ''' </summary>
    Function SetDFOUT(ByVal c As Byte, ByVal a As Byte, ByVal dh As Byte, ByVal dl As Byte) As Boolean
        On Error Resume Next
        clsDriver.Transmit(c, a, dh, dl)
        If clsDriver.DataAvailable Then
            clsDriver.Process()
            If clsDriver.Ack() Then Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' The destination is not a itself but &amp;H53 + 16 * (a - 1), so a counts from 1. a = 1 gives
    ''' &amp;H53, a = 2 gives &amp;H63 and a = 3 gives &amp;H73. The status text still shows a as
    ''' passed in.
    ''' </summary>
    Function ProgramDFCCEEPROM(ByVal a As Byte, ByVal i As Integer, ByVal d As Byte, ByRef lblStatus As Label) As Boolean
        On Error Resume Next
        lblStatus.Text = LMsg(LMsgNum.LMSG_PROGRAMMINGMODULE) & Format(a) & " - " & Format(i)
        Retry = 0
        Do
            clsDriver.Transmit(&H64, &H53 + 16 * (a - 1), i, d)
            If clsDriver.DataAvailable Then
                clsDriver.Process()
                If clsDriver.Ack() Then Return True
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = clsDriver.AckErrorDescription
                End If
            Else
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
                End If
            End If
            Exit Do
        Loop
        Return False
    End Function

    ''' <summary>
    ''' Uses the same destination mapping as ProgramDFCCEEPROM, so a read and a write with the same
    ''' a reach the same place. Here i is a Byte, which limits reads to locations 0 to 255, while
    ''' the write side accepts an Integer.
    ''' </summary>
    Function ReadDFCCEEPROM(ByVal a As Byte, ByVal i As Byte, ByRef lblStatus As Label) As Boolean
        On Error Resume Next
        lblStatus.Text = LMsg(LMsgNum.LMSG_READINGMODULE) & Format(a) & " - " & Format(i)
        Retry = 0
        Do
            clsDriver.Transmit(&H63, &H53 + 16 * (a - 1), i, &H33)
            If clsDriver.DataAvailable Then
                clsDriver.Process()
                If clsDriver.Ack() Then Return True
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = clsDriver.AckErrorDescription
                End If
            Else
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
                End If
            End If
            Exit Do
        Loop
        Return False
    End Function

    ''' <summary>
    ''' Sets MaxRetry to 3 for this exchange and every later one, then reads through
    ''' clsDriver.DXPPRead, passing a, add and i unchanged. The status text names only the module,
    ''' not the location.
    ''' </summary>
    Function ReadDFTSEEPROM(ByVal a As Byte, ByVal add As Integer, ByVal i As Byte, ByRef lblStatus As Label) As Boolean
        On Error Resume Next
        MaxRetry = 3
        lblStatus.Text = LMsg(LMsgNum.LMSG_READINGMODULE) & Format$(a)
        Retry = 0
        Do
            clsDriver.DXPPRead(a, add, i)
            If clsDriver.DataAvailable Then
                clsDriver.Process()
                If clsDriver.Ack() Then
                    Return True
                Else
                    Retry += 1
                    If Retry < MaxRetry Then
                        Continue Do
                    Else
                        lblStatus.Text = clsDriver.AckErrorDescription
                    End If
                End If
            Else
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
                End If
            End If
            Exit Do
        Loop
        Return False
    End Function

    ''' <summary>
    ''' Writes the whole array d in one DXPPWrite call instead of byte by byte. Each retry repeats
    ''' the call with the same array.
    ''' </summary>
    Function ProgramDFTSEEPROM(ByVal a As Byte, ByVal add As Integer, ByVal i As Byte, ByVal d() As Byte, ByRef lblStatus As Label) As Boolean
        On Error Resume Next
        MaxRetry = 3
        lblStatus.Text = LMsg(LMsgNum.LMSG_PROGRAMMINGMODULE) & Format$(a)
        Retry = 0
        Do
            clsDriver.DXPPWrite(a, add, i, d)
            If clsDriver.DataAvailable Then
                clsDriver.Process()
                If clsDriver.Ack Then
                    Return True
                Else
                    Retry += 1
                    If Retry < MaxRetry Then
                        Continue Do
                    Else
                        lblStatus.Text = clsDriver.AckErrorDescription
                    End If
                End If
            Else
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
                End If
            End If
            Exit Do
        Loop
        Return False
    End Function

    ''' <summary>
    ''' Issues the reset without waiting for any reply and always returns True, so a True result
    ''' does not show that the module answered. It also leaves MaxRetry at 3 for later calls.
    ''' </summary>
    Function ResetDFTS(ByVal a As Byte, ByRef lblStatus As Label) As Boolean
        On Error Resume Next
        MaxRetry = 3
        Retry = 0
        clsDriver.DXPPReset(a)
        Return True
    End Function

    ''' <summary>
    ''' Writes one word of data at pointer and accepts the write only when the acknowledged reply
    ''' echoes pointer high, pointer low, data high and data low in bytes 0 to 3. For pointer
    ''' &amp;H1234 and data &amp;H00AB, the expected reply is 12 34 00 AB. There is no error
    ''' handler, so an exception from the driver or from a Nothing lblStatus reaches the caller.
    ''' Every failure path returns directly.
    ''' </summary>
    Function WriteFlashDFXX(ByVal pointer As Integer, ByVal data As Integer, ByRef lblStatus As Label) As Boolean
        MaxRetry = 3
        Retry = 0
        Do
            clsDriver.ProgramFlash(pointer, data)
            If clsDriver.DataAvailable Then
                clsDriver.Process()
                If clsDriver.Ack Then
                    ' An acknowledged reply with bytes 0..2 all zero carries an error code in byte
                    ' 3: &HF0 means the module did not answer and &HFF means a transmission error.
                    ' An echo of pointer 0 with a data high byte of 0 has the same shape, so a
                    ' reply that matches that echo is checked as an echo instead.
                    If (clsDriver.RxData(0) Or clsDriver.RxData(1) Or clsDriver.RxData(2)) = 0 And Not ((pointer And &HFFFF) = 0 And (data And &HFF00) = 0 And clsDriver.RxData(3) = (data And &HFFS)) Then
                        Retry += 1
                        If Retry < MaxRetry Then
                            Continue Do
                        Else
                            Select Case clsDriver.RxData(3)
                                Case &HF0
                                    lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMODULE)
                                Case &HFF
                                    lblStatus.Text = "Transmission error"
                                Case Else
                                    lblStatus.Text = "Unknown error: " & Hex(clsDriver.RxData(3))
                            End Select
                            Return False
                        End If
                    ElseIf clsDriver.RxData(0) <> ((pointer And &HFF00) \ 256 And &HFFS) Or clsDriver.RxData(1) <> (pointer And &HFFS) Or clsDriver.RxData(2) <> ((data And &HFF00) \ 256 And &HFFS) Or clsDriver.RxData(3) <> (data And &HFFS) Then
                        Retry += 1
                        If Retry < MaxRetry Then
                            Continue Do
                        Else
                            lblStatus.Text = "Error: W: 0x" & modCommon.RightStr("0000" & Hex(pointer), 4S) & "(0x" & modCommon.RightStr("0000" & Hex(data), 4S) & ") " & "- R: 0x" & modCommon.RightStr("0000" & Hex(256 * clsDriver.RxData(0) + clsDriver.RxData(1)), 4S) & "(0x" & modCommon.RightStr("0000" & Hex(256 * clsDriver.RxData(2) + clsDriver.RxData(3)), 4S) & ")"
                            Return False
                        End If
                    Else
                        Return True
                    End If
                Else
                    ' A refused acknowledgement is also retried. After the last try, the status is
                    ' chosen from byte 3 using the same codes as the all-zero reply above.
                    Retry += 1
                    If Retry < MaxRetry Then
                        Continue Do
                    Else
                        Select Case clsDriver.RxData(3)
                            Case &HF0
                                lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMODULE)
                            Case &HFF
                                lblStatus.Text = "Transmission error"
                            Case Else
                                lblStatus.Text = "Unknown error: " & Hex(clsDriver.RxData(3))
                        End Select
                        Return False
                    End If
                End If
            Else
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
                    Return False
                End If
            End If
            Exit Do
        Loop
    End Function

    ''' <summary>
    ''' No module address is passed: FXPRamRead gets only add and i. The status text shows add as
    ''' four hex digits, so add = &amp;H2A appears as 0x002A, because RightStr keeps the last four
    ''' characters of the zero-padded hex text.
    ''' </summary>
    Function ReadDFHEEPROM(ByVal add As Integer, ByVal i As Byte, ByRef lblStatus As Label) As Boolean
        On Error Resume Next
        MaxRetry = 3
        lblStatus.Text = LMsg(LMsgNum.LMSG_READINGMODULE) & "DFH - 0x" & modCommon.RightStr("0000" & Hex(add), 4S)
        Retry = 0
        Do
            clsDriver.FXPRamRead(add, i)
            If clsDriver.DataAvailable Then
                clsDriver.Process()
                If clsDriver.Ack() Then
                    Return True
                Else
                    Retry += 1
                    If Retry < MaxRetry Then
                        Continue Do
                    Else
                        lblStatus.Text = clsDriver.AckErrorDescription
                    End If
                End If
            Else
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
                End If
            End If
            Exit Do
        Loop
        Return False
    End Function

    ''' <summary>
    ''' Write counterpart of ReadDFHEEPROM. The whole array d goes out in one FXPRamWrite call,
    ''' success is an acknowledged reply, and the same three-try limit applies.
    ''' </summary>
    Function WriteDFHEEPROM(ByVal add As Integer, ByVal i As Byte, ByVal d() As Byte, ByRef lblStatus As Label) As Boolean
        On Error Resume Next
        MaxRetry = 3
        lblStatus.Text = LMsg(LMsgNum.LMSG_PROGRAMMINGMODULE) & "DFH - 0x" & modCommon.RightStr("0000" & Hex(add), 4S)
        Retry = 0
        Do
            clsDriver.FXPRamWrite(add, i, d)
            If clsDriver.DataAvailable Then
                clsDriver.Process()
                If clsDriver.Ack() Then
                    Return True
                Else
                    Retry += 1
                    If Retry < MaxRetry Then
                        Continue Do
                    Else
                        lblStatus.Text = clsDriver.AckErrorDescription
                    End If
                End If
            Else
                Retry += 1
                If Retry < MaxRetry Then
                    Continue Do
                Else
                    lblStatus.Text = LMsg(LMsgNum.LMSG_NOACKFROMINTERFACE)
                End If
            End If
            Exit Do
        Loop
        Return False
    End Function


    ''' <summary>
    ''' Packs s into the preallocated array a, choosing UTF-16 when any character needs a high byte
    ''' and UTF-8 otherwise. It records the choice in the last element and returns True for UTF-16.
    ''' Both parameters are ByRef: a is filled in place, and s comes back shortened.
    ''' </summary>
    Function StringToByteArray(ByRef s As String, ByRef a() As Byte) As Boolean
        Dim x() As Byte = New Byte(2 * UBound(a)) {}
        Dim enc As System.Text.Encoding
        enc = System.Text.Encoding.Unicode
        ' Cuts s to UBound(a) characters. Because s is ByRef, the caller's string is shortened
        ' too.
        s = Left$(s, UBound(a))
        Dim size As Integer = enc.GetByteCount(s)
        x = enc.GetBytes(s)
        Dim IsUnicode = False
        ' Encoding.Unicode is little-endian, so odd offsets hold each character's high byte, and a
        ' nonzero one means a character above U+00FF. Characters up to U+00FF still take the UTF-8
        ' path, where those above U+007F use two bytes each.
        For i As Integer = 1 To size - 1 Step 2
            If x(i) <> 0 Then
                IsUnicode = True
                Exit For
            End If
        Next
        ' The marker occupies the last element, which the copy loop below never writes.
        If IsUnicode Then
            a(UBound(a)) = IS_UNICODE
        Else
            enc = System.Text.Encoding.UTF8
            size = enc.GetByteCount(s)
            x = enc.GetBytes(s)
            a(UBound(a)) = IS_UTF8
        End If

        ' Only indices 0 to UBound(a) - 2 are written, so the text gets UBound(a) - 1 bytes,
        ' longer encodings are cut at that length, and the element just before the marker keeps
        ' its earlier value. For an array sized (31) and "Hello", the UTF-8 bytes fill 0 to 4,
        ' indices 5 to 29 become 0, and a(31) is IS_UTF8. In UTF-16 the 30 bytes hold at most 15
        ' characters. An empty s zeroes 0 to 29 and is marked UTF-8.
        For i As Integer = LBound(a) To UBound(a) - 2
            If i < size Then
                a(i) = x(i)
            Else
                a(i) = 0
            End If
        Next
        Return IsUnicode
    End Function

    ''' <summary>
    ''' Reverses StringToByteArray: the last element selects the encoding, and any marker other than
    ''' IS_UNICODE is read as UTF-8. A Nothing array gives an empty string.
    ''' </summary>
    Function ByteArrayToString(ByRef a() As Byte) As String
        Dim enc As System.Text.Encoding
        Dim i As Integer
        Dim s As String = ""
        If a Is Nothing Then Return s
        If a(UBound(a)) = IS_UNICODE Then
            enc = System.Text.Encoding.Unicode
            ' Looks for a 00 00 pair at even offsets only, matching the two-byte units. When none
            ' is found, the For counter ends one step past the range, so for an array sized (31) i
            ' becomes 30 and all 30 text bytes are decoded.
            For i = 0 To UBound(a) - 2 Step 2
                If a(i) = 0 And a(i + 1) = 0 Then Exit For
            Next
        Else
            enc = System.Text.Encoding.UTF8
            ' Stops at the first zero byte. If there is none, i ends at UBound(a), so for an array
            ' sized (31) 31 bytes are decoded, including the element just before the marker.
            For i = 0 To UBound(a) - 1
                If a(i) = 0 Then Exit For
            Next
        End If
        ' i is the byte count found above, so decoding stops at the terminator and never includes
        ' the marker element.
        Return enc.GetString(a, 0, i)
    End Function

End Module
