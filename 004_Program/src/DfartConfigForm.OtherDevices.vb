' Fills the form's shared Commands table and BaudRate for one of five serial-controlled devices,
' with one setup routine per device. Each routine sets BaudRate, writes a label into CmdON and the
' command text into StrON at Commands(collection, slot), and calls SetDelays as its last step. The
' routines share the form's Commands array and BaudRate, so whichever routine ran last decides
' what the table holds. None of them clears the table, so a slot a routine does not write keeps
' whatever an earlier call left there. Each routine starts with On Error Resume Next, so a failing
' assignment is skipped and the rest still run.
Partial Class DfartConfigForm
    Inherits System.Windows.Forms.Form

#Region "Constants defined for commands and extra strings id"
#End Region
#Region "Variables defined for device commands"
#End Region

#Region "Route88 GMS"
    ''' <summary>
    ''' Builds an eight-output by eight-input routing table. In collection 0, slot 1 holds the
    ''' all-off string and slots 2 to 65 each connect one output to one input. In collection 1,
    ''' slots 1 to 8 turn a single output off. Every string here ends with CR followed by LF, while
    ''' the other routines end their strings with CR only.
    ''' </summary>
    Sub Route88GMSSetup()
        ' Under On Error Resume Next, a failing assignment, such as an index outside the bounds of
        ' Commands, is skipped silently and execution still reaches SetDelays. A bad index
        ' therefore shows up only as a missing or stale entry, never as an exception.
        On Error Resume Next
        ' BaudRate gets 5 here and 2 in every other routine in this class. The number is only
        ' stored, and it is read wherever BaudRate is used.
        BaudRate = 5
        'First collection
        'Outputs Commands
        'All connect or Disconnect Outputs from inputs
        Commands(0, 1).CmdON = "ALLMUTE"
        ' Slot 1 of collection 0 is taken by the all-off command, which is why the routing entries
        ' start at slot 2 rather than 1. Moving this entry would shift every routing slot formula
        ' below.
        Commands(0, 1).StrON = "#ALLOFF" & vbCrLf
        'Output 1
        Commands(0, 2).CmdON = "OUT 1 - INP. 1"
        ' Routing slots follow slot = 2 + (output − 1) × 8 + (input − 1). For output 3 and input 5
        ' that gives 2 + 16 + 4 = 22, which matches the "#Z03" entry with SRC5 further down. The
        ' zone is written as two digits (Z01 to Z08) and the source as one digit. The VOL, DND and
        ' LOCK fields are the same fixed text in every entry.
        Commands(0, 2).StrON = "#Z01,ON,SRC1,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 3).CmdON = "OUT 1 - INP. 2"
        Commands(0, 3).StrON = "#Z01,ON,SRC2,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 4).CmdON = "OUT 1 - INP. 3"
        Commands(0, 4).StrON = "#Z01,ON,SRC3,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 5).CmdON = "OUT 1 - INP. 4"
        Commands(0, 5).StrON = "#Z01,ON,SRC4,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 6).CmdON = "OUT 1 - INP. 5"
        Commands(0, 6).StrON = "#Z01,ON,SRC5,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 7).CmdON = "OUT 1 - INP. 6"
        Commands(0, 7).StrON = "#Z01,ON,SRC6,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 8).CmdON = "OUT 1 - INP. 7"
        Commands(0, 8).StrON = "#Z01,ON,SRC7,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 9).CmdON = "OUT 1 - INP. 8"
        Commands(0, 9).StrON = "#Z01,ON,SRC8,VOL00,DND0,LOCK0" & vbCrLf
        'Output 2
        Commands(0, 10).CmdON = "OUT 2 - INP. 1"
        Commands(0, 10).StrON = "#Z02,ON,SRC1,VOL00,DND0,LOCK0" & vbCrLf
        ' This entry is written at Input2Index rather than a literal. The run of slots goes 10 and
        ' then 12, so the table stays contiguous only while Input2Index equals 11. With any other
        ' value, slot 11 keeps its old content and the slot Input2Index names is overwritten with
        ' this output 2, input 2 entry.
        Commands(0, Input2Index).CmdON = "OUT 2 - INP. 2"
        Commands(0, Input2Index).StrON = "#Z02,ON,SRC2,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 12).CmdON = "OUT 2 - INP. 3"
        Commands(0, 12).StrON = "#Z02,ON,SRC3,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 13).CmdON = "OUT 2 - INP. 4"
        Commands(0, 13).StrON = "#Z02,ON,SRC4,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 14).CmdON = "OUT 2 - INP. 5"
        Commands(0, 14).StrON = "#Z02,ON,SRC5,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 15).CmdON = "OUT 2 - INP. 6"
        Commands(0, 15).StrON = "#Z02,ON,SRC6,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 16).CmdON = "OUT 2 - INP. 7"
        Commands(0, 16).StrON = "#Z02,ON,SRC7,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 17).CmdON = "OUT 2 - INP. 8"
        Commands(0, 17).StrON = "#Z02,ON,SRC8,VOL00,DND0,LOCK0" & vbCrLf
        'Output 3
        Commands(0, 18).CmdON = "OUT 3 - INP. 1"
        Commands(0, 18).StrON = "#Z03,ON,SRC1,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 19).CmdON = "OUT 3 - INP. 2"
        Commands(0, 19).StrON = "#Z03,ON,SRC2,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 20).CmdON = "OUT 3 - INP. 3"
        Commands(0, 20).StrON = "#Z03,ON,SRC3,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 21).CmdON = "OUT 3 - INP. 4"
        Commands(0, 21).StrON = "#Z03,ON,SRC4,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 22).CmdON = "OUT 3 - INP. 5"
        Commands(0, 22).StrON = "#Z03,ON,SRC5,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 23).CmdON = "OUT 3 - INP. 6"
        Commands(0, 23).StrON = "#Z03,ON,SRC6,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 24).CmdON = "OUT 3 - INP. 7"
        Commands(0, 24).StrON = "#Z03,ON,SRC7,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 25).CmdON = "OUT 3 - INP. 8"
        Commands(0, 25).StrON = "#Z03,ON,SRC8,VOL00,DND0,LOCK0" & vbCrLf
        'Output 4
        Commands(0, 26).CmdON = "OUT 4 - INP. 1"
        Commands(0, 26).StrON = "#Z04,ON,SRC1,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 27).CmdON = "OUT 4 - INP. 2"
        Commands(0, 27).StrON = "#Z04,ON,SRC2,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 28).CmdON = "OUT 4 - INP. 3"
        Commands(0, 28).StrON = "#Z04,ON,SRC3,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 29).CmdON = "OUT 4 - INP. 4"
        Commands(0, 29).StrON = "#Z04,ON,SRC4,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 30).CmdON = "OUT 4 - INP. 5"
        Commands(0, 30).StrON = "#Z04,ON,SRC5,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 31).CmdON = "OUT 4 - INP. 6"
        Commands(0, 31).StrON = "#Z04,ON,SRC6,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 32).CmdON = "OUT 4 - INP. 7"
        Commands(0, 32).StrON = "#Z04,ON,SRC7,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 33).CmdON = "OUT 4 - INP. 8"
        Commands(0, 33).StrON = "#Z04,ON,SRC8,VOL00,DND0,LOCK0" & vbCrLf
        'Output 5
        Commands(0, 34).CmdON = "OUT 5 - INP. 1"
        Commands(0, 34).StrON = "#Z05,ON,SRC1,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 35).CmdON = "OUT 5 - INP. 2"
        Commands(0, 35).StrON = "#Z05,ON,SRC2,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 36).CmdON = "OUT 5 - INP. 3"
        Commands(0, 36).StrON = "#Z05,ON,SRC3,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 37).CmdON = "OUT 5 - INP. 4"
        Commands(0, 37).StrON = "#Z05,ON,SRC4,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 38).CmdON = "OUT 5 - INP. 5"
        Commands(0, 38).StrON = "#Z05,ON,SRC5,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 39).CmdON = "OUT 5 - INP. 6"
        Commands(0, 39).StrON = "#Z05,ON,SRC6,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 40).CmdON = "OUT 5 - INP. 7"
        Commands(0, 40).StrON = "#Z05,ON,SRC7,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 41).CmdON = "OUT 5 - INP. 8"
        Commands(0, 41).StrON = "#Z05,ON,SRC8,VOL00,DND0,LOCK0" & vbCrLf
        'Output 6
        Commands(0, 42).CmdON = "OUT 6 - INP. 1"
        Commands(0, 42).StrON = "#Z06,ON,SRC1,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 43).CmdON = "OUT 6 - INP. 2"
        Commands(0, 43).StrON = "#Z06,ON,SRC2,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 44).CmdON = "OUT 6 - INP. 3"
        Commands(0, 44).StrON = "#Z06,ON,SRC3,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 45).CmdON = "OUT 6 - INP. 4"
        Commands(0, 45).StrON = "#Z06,ON,SRC4,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 46).CmdON = "OUT 6 - INP. 5"
        Commands(0, 46).StrON = "#Z06,ON,SRC5,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 47).CmdON = "OUT 6 - INP. 6"
        Commands(0, 47).StrON = "#Z06,ON,SRC6,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 48).CmdON = "OUT 6 - INP. 7"
        Commands(0, 48).StrON = "#Z06,ON,SRC7,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 49).CmdON = "OUT 6 - INP. 8"
        Commands(0, 49).StrON = "#Z06,ON,SRC8,VOL00,DND0,LOCK0" & vbCrLf
        'Output 7
        Commands(0, 50).CmdON = "OUT 7 - INP. 1"
        Commands(0, 50).StrON = "#Z07,ON,SRC1,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 51).CmdON = "OUT 7 - INP. 2"
        Commands(0, 51).StrON = "#Z07,ON,SRC2,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 52).CmdON = "OUT 7 - INP. 3"
        Commands(0, 52).StrON = "#Z07,ON,SRC3,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 53).CmdON = "OUT 7 - INP. 4"
        Commands(0, 53).StrON = "#Z07,ON,SRC4,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 54).CmdON = "OUT 7 - INP. 5"
        Commands(0, 54).StrON = "#Z07,ON,SRC5,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 55).CmdON = "OUT 7 - INP. 6"
        Commands(0, 55).StrON = "#Z07,ON,SRC6,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 56).CmdON = "OUT 7 - INP. 7"
        Commands(0, 56).StrON = "#Z07,ON,SRC7,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 57).CmdON = "OUT 7 - INP. 8"
        Commands(0, 57).StrON = "#Z07,ON,SRC8,VOL00,DND0,LOCK0" & vbCrLf
        'Output 8
        Commands(0, 58).CmdON = "OUT 8 - INP. 1"
        Commands(0, 58).StrON = "#Z08,ON,SRC1,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 59).CmdON = "OUT 8 - INP. 2"
        Commands(0, 59).StrON = "#Z08,ON,SRC2,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 60).CmdON = "OUT 8 - INP. 3"
        Commands(0, 60).StrON = "#Z08,ON,SRC3,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 61).CmdON = "OUT 8 - INP. 4"
        Commands(0, 61).StrON = "#Z08,ON,SRC4,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 62).CmdON = "OUT 8 - INP. 5"
        Commands(0, 62).StrON = "#Z08,ON,SRC5,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 63).CmdON = "OUT 8 - INP. 6"
        Commands(0, 63).StrON = "#Z08,ON,SRC6,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 64).CmdON = "OUT 8 - INP. 7"
        Commands(0, 64).StrON = "#Z08,ON,SRC7,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 65).CmdON = "OUT 8 - INP. 8"
        Commands(0, 65).StrON = "#Z08,ON,SRC8,VOL00,DND0,LOCK0" & vbCrLf

        'Second collection
        'Mute Input to selected output
        'Output 1
        Commands(1, 1).CmdON = "OUT 1 - MUTE"
        ' In collection 1 the slot number equals the output number, so slot n holds "#Z0n,OFF" for
        ' output n. These strings carry only the zone and OFF, with none of the source or volume
        ' fields used by the routing entries.
        Commands(1, 1).StrON = "#Z01,OFF" & vbCrLf
        'Output 2
        Commands(1, 2).CmdON = "OUT 2 - MUTE"
        Commands(1, 2).StrON = "#Z02,OFF" & vbCrLf
        'Output 3
        Commands(1, 3).CmdON = "OUT 3 - MUTE"
        Commands(1, 3).StrON = "#Z03,OFF" & vbCrLf
        'Output 4
        Commands(1, 4).CmdON = "OUT 4 - MUTE"
        Commands(1, 4).StrON = "#Z04,OFF" & vbCrLf
        'Output 5
        Commands(1, 5).CmdON = "OUT 5 - MUTE"
        Commands(1, 5).StrON = "#Z05,OFF" & vbCrLf
        'Output 6
        Commands(1, 6).CmdON = "OUT 6 - MUTE"
        Commands(1, 6).StrON = "#Z06,OFF" & vbCrLf
        'Output 7
        Commands(1, 7).CmdON = "OUT 7 - MUTE"
        Commands(1, 7).StrON = "#Z07,OFF" & vbCrLf
        'Output 8
        Commands(1, 8).CmdON = "OUT 8 - MUTE"
        Commands(1, 8).StrON = "#Z08,OFF" & vbCrLf

        ' SetDelays runs only after BaudRate and every Commands entry for this device have been
        ' written. It is the final call in each setup routine in this class.
        SetDelays()
    End Sub

#End Region


#Region "BPI DIN AMP"
    ''' <summary>
    ''' Uses the same slot layout as the eight-by-eight routine above: all-off at slot 1, routing at
    ''' 2 + (output − 1) × 8 + (input − 1), and a per-output off command in collection 1, slots 1 to
    ''' 8. The strings differ, though. They start with "*", put PWRON straight after the zone with
    ''' no comma, use "VOL-00", and end with CR only. Changing the layout in one routine therefore
    ''' does not carry over to the other by copying strings.
    ''' </summary>
    Sub DINPlayerSetup()
        On Error Resume Next
        ' BaudRate 2 is the value shared by this routine and the three that follow.
        BaudRate = 2
        'First collection
        'Outputs Commands
        'All connect or Disconnect Outputs from inputs
        Commands(0, 1).CmdON = "ALLMUTE"
        Commands(0, 1).StrON = "*ALLOFF" & vbCr
        'Output 1
        Commands(0, 2).CmdON = "OUT 1 - INP. 1"
        ' As an example of the slot formula, output 1 and input 1 give 2 + 0 + 0 = 2, so this is
        ' the first routing entry. The source digit then counts up by one per slot until slot 9.
        Commands(0, 2).StrON = "*Z01PWRON,SRC1,VOL-00" & vbCr
        Commands(0, 3).CmdON = "OUT 1 - INP. 2"
        Commands(0, 3).StrON = "*Z01PWRON,SRC2,VOL-00" & vbCr
        Commands(0, 4).CmdON = "OUT 1 - INP. 3"
        Commands(0, 4).StrON = "*Z01PWRON,SRC3,VOL-00" & vbCr
        Commands(0, 5).CmdON = "OUT 1 - INP. 4"
        Commands(0, 5).StrON = "*Z01PWRON,SRC4,VOL-00" & vbCr
        Commands(0, 6).CmdON = "OUT 1 - INP. 5"
        Commands(0, 6).StrON = "*Z01PWRON,SRC5,VOL-00" & vbCr
        Commands(0, 7).CmdON = "OUT 1 - INP. 6"
        Commands(0, 7).StrON = "*Z01PWRON,SRC6,VOL-00" & vbCr
        Commands(0, 8).CmdON = "OUT 1 - INP. 7"
        Commands(0, 8).StrON = "*Z01PWRON,SRC7,VOL-00" & vbCr
        Commands(0, 9).CmdON = "OUT 1 - INP. 8"
        Commands(0, 9).StrON = "*Z01PWRON,SRC8,VOL-00" & vbCr
        'Output 2
        Commands(0, 10).CmdON = "OUT 2 - INP. 1"
        Commands(0, 10).StrON = "*Z02PWRON,SRC1,VOL-00" & vbCr
        ' Same as in the routine above, this entry relies on Input2Index being 11 so that it lands
        ' between slots 10 and 12.
        Commands(0, Input2Index).CmdON = "OUT 2 - INP. 2"
        Commands(0, Input2Index).StrON = "*Z02PWRON,SRC2,VOL-00" & vbCr
        Commands(0, 12).CmdON = "OUT 2 - INP. 3"
        Commands(0, 12).StrON = "*Z02PWRON,SRC3,VOL-00" & vbCr
        Commands(0, 13).CmdON = "OUT 2 - INP. 4"
        Commands(0, 13).StrON = "*Z02PWRON,SRC4,VOL-00" & vbCr
        Commands(0, 14).CmdON = "OUT 2 - INP. 5"
        Commands(0, 14).StrON = "*Z02PWRON,SRC5,VOL-00" & vbCr
        Commands(0, 15).CmdON = "OUT 2 - INP. 6"
        Commands(0, 15).StrON = "*Z02PWRON,SRC6,VOL-00" & vbCr
        Commands(0, 16).CmdON = "OUT 2 - INP. 7"
        Commands(0, 16).StrON = "*Z02PWRON,SRC7,VOL-00" & vbCr
        Commands(0, 17).CmdON = "OUT 2 - INP. 8"
        Commands(0, 17).StrON = "*Z02PWRON,SRC8,VOL-00" & vbCr
        'Output 3
        Commands(0, 18).CmdON = "OUT 3 - INP. 1"
        Commands(0, 18).StrON = "*Z03PWRON,SRC1,VOL-00" & vbCr
        Commands(0, 19).CmdON = "OUT 3 - INP. 2"
        Commands(0, 19).StrON = "*Z03PWRON,SRC2,VOL-00" & vbCr
        Commands(0, 20).CmdON = "OUT 3 - INP. 3"
        Commands(0, 20).StrON = "*Z03PWRON,SRC3,VOL-00" & vbCr
        Commands(0, 21).CmdON = "OUT 3 - INP. 4"
        Commands(0, 21).StrON = "*Z03PWRON,SRC4,VOL-00" & vbCr
        Commands(0, 22).CmdON = "OUT 3 - INP. 5"
        Commands(0, 22).StrON = "*Z03PWRON,SRC5,VOL-00" & vbCr
        Commands(0, 23).CmdON = "OUT 3 - INP. 6"
        Commands(0, 23).StrON = "*Z03PWRON,SRC6,VOL-00" & vbCr
        Commands(0, 24).CmdON = "OUT 3 - INP. 7"
        Commands(0, 24).StrON = "*Z03PWRON,SRC7,VOL-00" & vbCr
        Commands(0, 25).CmdON = "OUT 3 - INP. 8"
        Commands(0, 25).StrON = "*Z03PWRON,SRC8,VOL-00" & vbCr
        'Output 4
        Commands(0, 26).CmdON = "OUT 4 - INP. 1"
        Commands(0, 26).StrON = "*Z04PWRON,SRC1,VOL-00" & vbCr
        Commands(0, 27).CmdON = "OUT 4 - INP. 2"
        Commands(0, 27).StrON = "*Z04PWRON,SRC2,VOL-00" & vbCr
        Commands(0, 28).CmdON = "OUT 4 - INP. 3"
        Commands(0, 28).StrON = "*Z04PWRON,SRC3,VOL-00" & vbCr
        Commands(0, 29).CmdON = "OUT 4 - INP. 4"
        Commands(0, 29).StrON = "*Z04PWRON,SRC4,VOL-00" & vbCr
        Commands(0, 30).CmdON = "OUT 4 - INP. 5"
        Commands(0, 30).StrON = "*Z04PWRON,SRC5,VOL-00" & vbCr
        Commands(0, 31).CmdON = "OUT 4 - INP. 6"
        Commands(0, 31).StrON = "*Z04PWRON,SRC6,VOL-00" & vbCr
        Commands(0, 32).CmdON = "OUT 4 - INP. 7"
        Commands(0, 32).StrON = "*Z04PWRON,SRC7,VOL-00" & vbCr
        Commands(0, 33).CmdON = "OUT 4 - INP. 8"
        Commands(0, 33).StrON = "*Z04PWRON,SRC8,VOL-00" & vbCr
        'Output 5
        Commands(0, 34).CmdON = "OUT 5 - INP. 1"
        Commands(0, 34).StrON = "*Z05PWRON,SRC1,VOL-00" & vbCr
        Commands(0, 35).CmdON = "OUT 5 - INP. 2"
        Commands(0, 35).StrON = "*Z05PWRON,SRC2,VOL-00" & vbCr
        Commands(0, 36).CmdON = "OUT 5 - INP. 3"
        Commands(0, 36).StrON = "*Z05PWRON,SRC3,VOL-00" & vbCr
        Commands(0, 37).CmdON = "OUT 5 - INP. 4"
        Commands(0, 37).StrON = "*Z05PWRON,SRC4,VOL-00" & vbCr
        Commands(0, 38).CmdON = "OUT 5 - INP. 5"
        Commands(0, 38).StrON = "*Z05PWRON,SRC5,VOL-00" & vbCr
        Commands(0, 39).CmdON = "OUT 5 - INP. 6"
        Commands(0, 39).StrON = "*Z05PWRON,SRC6,VOL-00" & vbCr
        Commands(0, 40).CmdON = "OUT 5 - INP. 7"
        Commands(0, 40).StrON = "*Z05PWRON,SRC7,VOL-00" & vbCr
        Commands(0, 41).CmdON = "OUT 5 - INP. 8"
        Commands(0, 41).StrON = "*Z05PWRON,SRC8,VOL-00" & vbCr
        'Output 6
        Commands(0, 42).CmdON = "OUT 6 - INP. 1"
        Commands(0, 42).StrON = "*Z06PWRON,SRC1,VOL-00" & vbCr
        Commands(0, 43).CmdON = "OUT 6 - INP. 2"
        Commands(0, 43).StrON = "*Z06PWRON,SRC2,VOL-00" & vbCr
        Commands(0, 44).CmdON = "OUT 6 - INP. 3"
        Commands(0, 44).StrON = "*Z06PWRON,SRC3,VOL-00" & vbCr
        Commands(0, 45).CmdON = "OUT 6 - INP. 4"
        Commands(0, 45).StrON = "*Z06PWRON,SRC4,VOL-00" & vbCr
        Commands(0, 46).CmdON = "OUT 6 - INP. 5"
        Commands(0, 46).StrON = "*Z06PWRON,SRC5,VOL-00" & vbCr
        Commands(0, 47).CmdON = "OUT 6 - INP. 6"
        Commands(0, 47).StrON = "*Z06PWRON,SRC6,VOL-00" & vbCr
        Commands(0, 48).CmdON = "OUT 6 - INP. 7"
        Commands(0, 48).StrON = "*Z06PWRON,SRC7,VOL-00" & vbCr
        Commands(0, 49).CmdON = "OUT 6 - INP. 8"
        Commands(0, 49).StrON = "*Z06PWRON,SRC8,VOL-00" & vbCr
        'Output 7
        Commands(0, 50).CmdON = "OUT 7 - INP. 1"
        Commands(0, 50).StrON = "*Z07PWRON,SRC1,VOL-00" & vbCr
        Commands(0, 51).CmdON = "OUT 7 - INP. 2"
        Commands(0, 51).StrON = "*Z07PWRON,SRC2,VOL-00" & vbCr
        Commands(0, 52).CmdON = "OUT 7 - INP. 3"
        Commands(0, 52).StrON = "*Z07PWRON,SRC3,VOL-00" & vbCr
        Commands(0, 53).CmdON = "OUT 7 - INP. 4"
        Commands(0, 53).StrON = "*Z07PWRON,SRC4,VOL-00" & vbCr
        Commands(0, 54).CmdON = "OUT 7 - INP. 5"
        Commands(0, 54).StrON = "*Z07PWRON,SRC5,VOL-00" & vbCr
        Commands(0, 55).CmdON = "OUT 7 - INP. 6"
        Commands(0, 55).StrON = "*Z07PWRON,SRC6,VOL-00" & vbCr
        Commands(0, 56).CmdON = "OUT 7 - INP. 7"
        Commands(0, 56).StrON = "*Z07PWRON,SRC7,VOL-00" & vbCr
        Commands(0, 57).CmdON = "OUT 7 - INP. 8"
        Commands(0, 57).StrON = "*Z07PWRON,SRC8,VOL-00" & vbCr
        'Output 8
        Commands(0, 58).CmdON = "OUT 8 - INP. 1"
        Commands(0, 58).StrON = "*Z08PWRON,SRC1,VOL-00" & vbCr
        Commands(0, 59).CmdON = "OUT 8 - INP. 2"
        Commands(0, 59).StrON = "*Z08PWRON,SRC2,VOL-00" & vbCr
        Commands(0, 60).CmdON = "OUT 8 - INP. 3"
        Commands(0, 60).StrON = "*Z08PWRON,SRC3,VOL-00" & vbCr
        Commands(0, 61).CmdON = "OUT 8 - INP. 4"
        Commands(0, 61).StrON = "*Z08PWRON,SRC4,VOL-00" & vbCr
        Commands(0, 62).CmdON = "OUT 8 - INP. 5"
        Commands(0, 62).StrON = "*Z08PWRON,SRC5,VOL-00" & vbCr
        Commands(0, 63).CmdON = "OUT 8 - INP. 6"
        Commands(0, 63).StrON = "*Z08PWRON,SRC6,VOL-00" & vbCr
        Commands(0, 64).CmdON = "OUT 8 - INP. 7"
        Commands(0, 64).StrON = "*Z08PWRON,SRC7,VOL-00" & vbCr
        Commands(0, 65).CmdON = "OUT 8 - INP. 8"
        Commands(0, 65).StrON = "*Z08PWRON,SRC8,VOL-00" & vbCr

        'Second collection
        'Mute Input to selected output
        'Output 1
        Commands(1, 1).CmdON = "OUT 1 - MUTE"
        ' Each off entry keeps the full routing form, with PWROFF in place of PWRON, a fixed SRC1
        ' and VOL-00. Only the two zone digits change from slot to slot, whatever input the output
        ' was last routed from.
        Commands(1, 1).StrON = "*Z01PWROFF,SRC1,VOL-00" & vbCr
        'Output 2
        Commands(1, 2).CmdON = "OUT 2 - MUTE"
        Commands(1, 2).StrON = "*Z02PWROFF,SRC1,VOL-00" & vbCr
        'Output 3
        Commands(1, 3).CmdON = "OUT 3 - MUTE"
        Commands(1, 3).StrON = "*Z03PWROFF,SRC1,VOL-00" & vbCr
        'Output 4
        Commands(1, 4).CmdON = "OUT 4 - MUTE"
        Commands(1, 4).StrON = "*Z04PWROFF,SRC1,VOL-00" & vbCr
        'Output 5
        Commands(1, 5).CmdON = "OUT 5 - MUTE"
        Commands(1, 5).StrON = "*Z05PWROFF,SRC1,VOL-00" & vbCr
        'Output 6
        Commands(1, 6).CmdON = "OUT 6 - MUTE"
        Commands(1, 6).StrON = "*Z06PWROFF,SRC1,VOL-00" & vbCr
        'Output 7
        Commands(1, 7).CmdON = "OUT 7 - MUTE"
        Commands(1, 7).StrON = "*Z07PWROFF,SRC1,VOL-00" & vbCr
        'Output 8
        Commands(1, 8).CmdON = "OUT 8 - MUTE"
        Commands(1, 8).StrON = "*Z08PWROFF,SRC1,VOL-00" & vbCr

        ' The table and BaudRate are complete here, before SetDelays is called.
        SetDelays()
    End Sub

#End Region

#Region "Time Controller sytem"
    ''' <summary>
    ''' Uses three collections instead of two. Collection 0, slots 1 to 4, selects zones "*Z01" to
    ''' "*Z04". Collection 1, slots 1 to 3, holds "*M01" to "*M03". Collection 2, slots 1 to 3,
    ''' holds the "*P" commands. There is no all-off slot, so zone n sits directly at slot n. All
    ''' strings end with CR only, and this is the only routine here that writes collection 2.
    ''' </summary>
    Sub TimeControllerSetup()
        On Error Resume Next
        BaudRate = 2
        'First collection
        'Outputs Commands
        'All connect or Disconnect Outputs from inputs
        'Output 1
        Commands(0, 1).CmdON = "ZONA 1"
        ' The zone number is padded to two digits after "*Z", so zone 4 is sent as "*Z04" and the
        ' slot index matches the zone.
        Commands(0, 1).StrON = "*Z01" & vbCr
        Commands(0, 2).CmdON = "ZONA 2"
        Commands(0, 2).StrON = "*Z02" & vbCr
        Commands(0, 3).CmdON = "ZONA 3"
        Commands(0, 3).StrON = "*Z03" & vbCr
        Commands(0, 4).CmdON = "ZONA 4"
        Commands(0, 4).StrON = "*Z04" & vbCr

        ' Slot n in collection 1 holds "*M0n". Only slots 1 to 3 are written, so any higher slot
        ' keeps whatever an earlier setup call left there.
        Commands(1, 1).CmdON = "PRESET 1"
        Commands(1, 1).StrON = "*M01" & vbCr
        Commands(1, 2).CmdON = "PRESET 2"
        Commands(1, 2).StrON = "*M02" & vbCr
        Commands(1, 3).CmdON = "PRESET 3"
        Commands(1, 3).StrON = "*M03" & vbCr

        ' The "*P" digits do not follow slot order. Slot 1 (label CRTLR ON) holds P01, slot 2
        ' (CRTLR OFF) holds P00, and slot 3 (CRTLR ON/OFF) holds P02. Anything that picks these by
        ' slot number has to use this mapping, not the digit.
        Commands(2, 1).CmdON = "CRTLR ON"
        Commands(2, 1).StrON = "*P01" & vbCr
        Commands(2, 2).CmdON = "CRTLR OFF"
        Commands(2, 2).StrON = "*P00" & vbCr
        Commands(2, 3).CmdON = "CRTLR ON/OFF"
        Commands(2, 3).StrON = "*P02" & vbCr

        SetDelays()
    End Sub

#End Region

#Region "TZM44"
    ''' <summary>
    ''' Builds a four-by-four routing table with no all-off entry, so routing starts at slot 1 using
    ''' slot = (output − 1) × 4 + input. For output 3 and input 2 that gives 8 + 2 = 10, which holds
    ''' "B0302". Each routing string is "B" followed by the two-digit output and then the two-digit
    ''' input. Collection 1, slots 1 to 8, holds "R01" to "R08", with slot n matching Rn. All
    ''' strings end with CR.
    ''' </summary>
    Sub TZM44Setup()
        On Error Resume Next
        BaudRate = 2

        ' Without the reserved slot used by the eight-by-eight routines, the offset here is 0
        ' instead of 2, and the stride per output is 4 rather than 8.
        Commands(0, 1).CmdON = "OUT 1 - INP. 1"
        Commands(0, 1).StrON = "B0101" & vbCr
        Commands(0, 2).CmdON = "OUT 1 - INP. 2"
        Commands(0, 2).StrON = "B0102" & vbCr
        Commands(0, 3).CmdON = "OUT 1 - INP. 3"
        Commands(0, 3).StrON = "B0103" & vbCr
        Commands(0, 4).CmdON = "OUT 1 - INP. 4"
        Commands(0, 4).StrON = "B0104" & vbCr
        Commands(0, 5).CmdON = "OUT 2 - INP. 1"
        Commands(0, 5).StrON = "B0201" & vbCr
        Commands(0, 6).CmdON = "OUT 2 - INP. 2"
        Commands(0, 6).StrON = "B0202" & vbCr
        Commands(0, 7).CmdON = "OUT 2 - INP. 3"
        Commands(0, 7).StrON = "B0203" & vbCr
        Commands(0, 8).CmdON = "OUT 2 - INP. 4"
        Commands(0, 8).StrON = "B0204" & vbCr
        Commands(0, 9).CmdON = "OUT 3 - INP. 1"
        Commands(0, 9).StrON = "B0301" & vbCr
        Commands(0, 10).CmdON = "OUT 3 - INP. 2"
        Commands(0, 10).StrON = "B0302" & vbCr
        Commands(0, 11).CmdON = "OUT 3 - INP. 3"
        Commands(0, 11).StrON = "B0303" & vbCr
        Commands(0, 12).CmdON = "OUT 3 - INP. 4"
        Commands(0, 12).StrON = "B0304" & vbCr
        Commands(0, 13).CmdON = "OUT 4 - INP. 1"
        Commands(0, 13).StrON = "B0401" & vbCr
        Commands(0, 14).CmdON = "OUT 4 - INP. 2"
        Commands(0, 14).StrON = "B0402" & vbCr
        Commands(0, 15).CmdON = "OUT 4 - INP. 3"
        Commands(0, 15).StrON = "B0403" & vbCr
        Commands(0, 16).CmdON = "OUT 4 - INP. 4"
        Commands(0, 16).StrON = "B0404" & vbCr

        ' Slot n carries "R" plus the two-digit number n. The labels add "- ON", but the strings
        ' contain nothing beyond the number.
        Commands(1, 1).CmdON = "PRESET 1 - ON"
        Commands(1, 1).StrON = "R01" & vbCr
        Commands(1, 2).CmdON = "PRESET 2 - ON"
        Commands(1, 2).StrON = "R02" & vbCr
        Commands(1, 3).CmdON = "PRESET 3 - ON"
        Commands(1, 3).StrON = "R03" & vbCr
        Commands(1, 4).CmdON = "PRESET 4 - ON"
        Commands(1, 4).StrON = "R04" & vbCr
        Commands(1, 5).CmdON = "PRESET 5 - ON"
        Commands(1, 5).StrON = "R05" & vbCr
        Commands(1, 6).CmdON = "PRESET 6 - ON"
        Commands(1, 6).StrON = "R06" & vbCr
        Commands(1, 7).CmdON = "PRESET 7 - ON"
        Commands(1, 7).StrON = "R07" & vbCr
        Commands(1, 8).CmdON = "PRESET 8 - ON"
        Commands(1, 8).StrON = "R08" & vbCr
        ' SetDelays follows directly after the last preset entry, as in every other routine here.
        SetDelays()
    End Sub

#End Region

#Region "DFA Pro HDMI"
    ''' <summary>
    ''' Fills a single-output table in which the routing slot equals the input number, so slot n in
    ''' collection 0 holds "PORT n" for inputs 1 to 8. Collection 1 has two entries: slot 1,
    ''' labelled POWER ON, holds "POWER 1", and slot 2, labelled POWER OFF, holds "POWER 0". Strings
    ''' end with CR only, and the number after PORT is written without padding.
    ''' </summary>
    Sub HDMI8iSetup()
        On Error Resume Next
        BaudRate = 2
        'First collection
        Commands(0, 1).CmdON = "OUT 1 - INP. 1"
        ' Unlike the zone-based routines, the output is not named in the string. Every label says
        ' OUT 1, and only the port number varies from slot to slot.
        Commands(0, 1).StrON = "PORT 1" & vbCr
        Commands(0, 2).CmdON = "OUT 1 - INP. 2"
        Commands(0, 2).StrON = "PORT 2" & vbCr
        Commands(0, 3).CmdON = "OUT 1 - INP. 3"
        Commands(0, 3).StrON = "PORT 3" & vbCr
        Commands(0, 4).CmdON = "OUT 1 - INP. 4"
        Commands(0, 4).StrON = "PORT 4" & vbCr
        Commands(0, 5).CmdON = "OUT 1 - INP. 5"
        Commands(0, 5).StrON = "PORT 5" & vbCr
        Commands(0, 6).CmdON = "OUT 1 - INP. 6"
        Commands(0, 6).StrON = "PORT 6" & vbCr
        Commands(0, 7).CmdON = "OUT 1 - INP. 7"
        Commands(0, 7).StrON = "PORT 7" & vbCr
        Commands(0, 8).CmdON = "OUT 1 - INP. 8"
        Commands(0, 8).StrON = "PORT 8" & vbCr

        ' The power entries go in collection 1 rather than after the port entries in collection 0,
        ' so slots 9 and up in collection 0 are left as they were.
        Commands(1, 1).CmdON = "POWER ON"
        Commands(1, 1).StrON = "POWER 1" & vbCr
        Commands(1, 2).CmdON = "POWER OFF"
        Commands(1, 2).StrON = "POWER 0" & vbCr

        ' The final call, made once both collections for this device are written.
        SetDelays()
    End Sub
#End Region

End Class
