Partial Public Class DfartConfigForm
    Inherits System.Windows.Forms.Form

#Region "Constants"
#End Region

#Region "Global Variables"
#End Region

#Region "Routines"
    ''' <summary>
    ''' This layout packs four inputs per output, column = 2 + (out-1)*4 + (in-1), so OUT 3 - INP. 2
    ''' lands on 11. Columns 18-65 and row 1 columns 5-8 are not written and keep any earlier
    ''' contents.
    ''' </summary>
    Sub Route44Setup()
        ' Any failing assignment, such as an index outside the array bounds, is skipped without
        ' notice. The remaining lines and SetDelays still run, and the caller sees no error.
        On Error Resume Next

        ' This value goes with the '*' protocol and its CR terminator. The '#' protocol uses 5, so
        ' keep the rate, prefix and terminator together when adding a device.
        BaudRate = 2

        ' Each entry pairs a readable name in CmdON with the device string in StrON. Row 0 column
        ' 1 is the all-off entry in all three layouts, so the routing slots start at column 2.
        Commands(0, 1).CmdON = "ALLMUTE"
        ' Commands in the '*' protocol end with CR only.
        Commands(0, 1).StrON = "*ALLOFF" & vbCr
        ' Worked example: OUT 1 - INP. 1 gives 2 + (1-1)*4 + (1-1) = 2. The two digits after Z are
        ' the output number, and the digit after SRC is the input number. VOL-00 is the same in
        ' every route string.
        Commands(0, 2).CmdON = "OUT 1 - INP. 1"
        Commands(0, 2).StrON = "*Z01PWRON,SRC1,VOL-00" & vbCr
        Commands(0, 3).CmdON = "OUT 1 - INP. 2"
        Commands(0, 3).StrON = "*Z01PWRON,SRC2,VOL-00" & vbCr
        Commands(0, 4).CmdON = "OUT 1 - INP. 3"
        Commands(0, 4).StrON = "*Z01PWRON,SRC3,VOL-00" & vbCr
        Commands(0, 5).CmdON = "OUT 1 - INP. 4"
        Commands(0, 5).StrON = "*Z01PWRON,SRC4,VOL-00" & vbCr

        ' OUT 2 starts at 2 + (2-1)*4 = 6. In Route88Setup, column 6 is OUT 1 - INP. 5, so the
        ' same index names a different route depending on which setup ran last.
        Commands(0, 6).CmdON = "OUT 2 - INP. 1"
        Commands(0, 6).StrON = "*Z02PWRON,SRC1,VOL-00" & vbCr
        Commands(0, 7).CmdON = "OUT 2 - INP. 2"
        Commands(0, 7).StrON = "*Z02PWRON,SRC2,VOL-00" & vbCr
        Commands(0, 8).CmdON = "OUT 2 - INP. 3"
        Commands(0, 8).StrON = "*Z02PWRON,SRC3,VOL-00" & vbCr
        Commands(0, 9).CmdON = "OUT 2 - INP. 4"
        Commands(0, 9).StrON = "*Z02PWRON,SRC4,VOL-00" & vbCr

        ' OUT 3 starts at 2 + (3-1)*4 = 10. Column 10 is OUT 2 - INP. 1 in both eight-wide
        ' layouts.
        Commands(0, 10).CmdON = "OUT 3 - INP. 1"
        Commands(0, 10).StrON = "*Z03PWRON,SRC1,VOL-00" & vbCr
        ' Input2Index is 11, which is OUT 3 - INP. 2 in the four-wide layout. In the eight-wide
        ' layouts the same column is OUT 2 - INP. 2.
        Commands(0, Input2Index).CmdON = "OUT 3 - INP. 2"
        Commands(0, Input2Index).StrON = "*Z03PWRON,SRC2,VOL-00" & vbCr
        ' Literal indices resume here, right after the named Input2Index slot, so the run 10-13
        ' stays contiguous.
        Commands(0, 12).CmdON = "OUT 3 - INP. 3"
        Commands(0, 12).StrON = "*Z03PWRON,SRC3,VOL-00" & vbCr
        Commands(0, 13).CmdON = "OUT 3 - INP. 4"
        Commands(0, 13).StrON = "*Z03PWRON,SRC4,VOL-00" & vbCr

        ' OUT 4 takes columns 14-17, and 17 is the highest route column this layout writes. If
        ' Route88Setup ran earlier, its eight-wide entries from 18 onward are still there.
        Commands(0, 14).CmdON = "OUT 4 - INP. 1"
        Commands(0, 14).StrON = "*Z04PWRON,SRC1,VOL-00" & vbCr
        Commands(0, 15).CmdON = "OUT 4 - INP. 2"
        Commands(0, 15).StrON = "*Z04PWRON,SRC2,VOL-00" & vbCr
        Commands(0, 16).CmdON = "OUT 4 - INP. 3"
        Commands(0, 16).StrON = "*Z04PWRON,SRC3,VOL-00" & vbCr
        Commands(0, 17).CmdON = "OUT 4 - INP. 4"
        Commands(0, 17).StrON = "*Z04PWRON,SRC4,VOL-00" & vbCr

        ' Row 1 holds the per-output mute entries, and its column is simply the output number,
        ' with no stride. The '*' mute keeps the SRC1 and VOL-00 fields and only switches PWRON to
        ' PWROFF.
        Commands(1, 1).CmdON = "OUT 1 - MUTE"
        Commands(1, 1).StrON = "*Z01PWROFF,SRC1,VOL-00" & vbCr
        Commands(1, 2).CmdON = "OUT 2 - MUTE"
        Commands(1, 2).StrON = "*Z02PWROFF,SRC1,VOL-00" & vbCr
        Commands(1, 3).CmdON = "OUT 3 - MUTE"
        Commands(1, 3).StrON = "*Z03PWROFF,SRC1,VOL-00" & vbCr
        Commands(1, 4).CmdON = "OUT 4 - MUTE"
        Commands(1, 4).StrON = "*Z04PWROFF,SRC1,VOL-00" & vbCr

        ' SetDelays runs after every entry is written, so it sees the finished table.
        SetDelays()
    End Sub

    ''' <summary>
    ''' This layout uses the eight-wide stride, column = 2 + (out-1)*8 + (in-1), so OUT 4 - INP. 1
    ''' lands on 26, the same slot as in Route88Setup. Columns 6-9, 14-17, 22-25 and 30-65, and row
    ''' 1 columns 5-8, are not written here and keep any earlier contents.
    ''' </summary>
    Sub Route44GMSSetup()
        ' If Commands has fewer columns than this routine uses, the out-of-range writes are
        ' dropped silently and the table ends up only partly filled.
        On Error Resume Next

        ' Among the three routines here, only this one sets 5. That value pairs with the '#'
        ' prefix and the CR LF terminator used on every string below.
        BaudRate = 5

        ' The label stays "ALLMUTE" as in the '*' layouts, so column 1 means all-off whichever
        ' routine ran last.
        Commands(0, 1).CmdON = "ALLMUTE"
        ' Commands in the '#' protocol end with CR LF.
        Commands(0, 1).StrON = "#ALLOFF" & vbCrLf

        ' A '#' route string is comma-separated: zone, ON, source, volume, then DND0 and LOCK0.
        ' All four outputs send the same values for the last three fields.
        Commands(0, 2).CmdON = "OUT 1 - INP. 1"
        Commands(0, 2).StrON = "#Z01,ON,SRC1,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 3).CmdON = "OUT 1 - INP. 2"
        Commands(0, 3).StrON = "#Z01,ON,SRC2,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 4).CmdON = "OUT 1 - INP. 3"
        Commands(0, 4).StrON = "#Z01,ON,SRC3,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 5).CmdON = "OUT 1 - INP. 4"
        Commands(0, 5).StrON = "#Z01,ON,SRC4,VOL00,DND0,LOCK0" & vbCrLf

        ' OUT 2 starts at 2 + (2-1)*8 = 10, which skips columns 6-9. Those columns are reserved
        ' for OUT 1 inputs 5-8 in the eight-wide stride.
        Commands(0, 10).CmdON = "OUT 2 - INP. 1"
        Commands(0, 10).StrON = "#Z02,ON,SRC1,VOL00,DND0,LOCK0" & vbCrLf
        ' On the eight-wide stride, Input2Index (11) really is OUT 2 - INP. 2, the same route
        ' Route88Setup puts there.
        Commands(0, Input2Index).CmdON = "OUT 2 - INP. 2"
        Commands(0, Input2Index).StrON = "#Z02,ON,SRC2,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 12).CmdON = "OUT 2 - INP. 3"
        Commands(0, 12).StrON = "#Z02,ON,SRC3,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 13).CmdON = "OUT 2 - INP. 4"
        Commands(0, 13).StrON = "#Z02,ON,SRC4,VOL00,DND0,LOCK0" & vbCrLf

        ' OUT 3 starts at 2 + (3-1)*8 = 18. Only its first four inputs, 18-21, are filled.
        Commands(0, 18).CmdON = "OUT 3 - INP. 1"
        Commands(0, 18).StrON = "#Z03,ON,SRC1,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 19).CmdON = "OUT 3 - INP. 2"
        Commands(0, 19).StrON = "#Z03,ON,SRC2,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 20).CmdON = "OUT 3 - INP. 3"
        Commands(0, 20).StrON = "#Z03,ON,SRC3,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 21).CmdON = "OUT 3 - INP. 4"
        Commands(0, 21).StrON = "#Z03,ON,SRC4,VOL00,DND0,LOCK0" & vbCrLf

        ' Columns 26-29 finish the routes. After a run of Route88Setup, columns 22-25 still hold
        ' its OUT 3 - INP. 5 to INP. 8 entries.
        Commands(0, 26).CmdON = "OUT 4 - INP. 1"
        Commands(0, 26).StrON = "#Z04,ON,SRC1,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 27).CmdON = "OUT 4 - INP. 2"
        Commands(0, 27).StrON = "#Z04,ON,SRC2,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 28).CmdON = "OUT 4 - INP. 3"
        Commands(0, 28).StrON = "#Z04,ON,SRC3,VOL00,DND0,LOCK0" & vbCrLf
        Commands(0, 29).CmdON = "OUT 4 - INP. 4"
        Commands(0, 29).StrON = "#Z04,ON,SRC4,VOL00,DND0,LOCK0" & vbCrLf

        ' Only mute slots 1-4 are written. If Route88Setup ran earlier, slots 5-8 keep their '*'
        ' strings, which use a different terminator from the '#' ones written here.
        Commands(1, 1).CmdON = "OUT 1 - MUTE"
        ' The '#' mute carries only the zone and OFF, with no source or volume fields.
        Commands(1, 1).StrON = "#Z01,OFF" & vbCrLf
        ' The zone number alone picks the output, so the mute string needs no input or volume
        ' value.
        Commands(1, 2).CmdON = "OUT 2 - MUTE"
        Commands(1, 2).StrON = "#Z02,OFF" & vbCrLf
        Commands(1, 3).CmdON = "OUT 3 - MUTE"
        Commands(1, 3).StrON = "#Z03,OFF" & vbCrLf
        Commands(1, 4).CmdON = "OUT 4 - MUTE"
        Commands(1, 4).StrON = "#Z04,OFF" & vbCrLf
        ' SetDelays runs after every entry is written, so it sees the finished table.
        SetDelays()
    End Sub

    ''' <summary>
    ''' The highest column written is OUT 8 - INP. 8: 2 + (8-1)*8 + (8-1) = 65.
    ''' </summary>
    Sub Route88Setup()
        ' The highest index written here is 65. So Commands must reach at least column 65 in row 0
        ' and column 8 in row 1, or the tail is lost silently.
        On Error Resume Next

        ' This is the same rate as Route44Setup because both use the '*' strings ending in CR.
        BaudRate = 2

        Commands(0, 1).CmdON = "ALLMUTE"
        Commands(0, 1).StrON = "*ALLOFF" & vbCr

        ' Worked example: OUT 1 - INP. 5 gives 2 + (1-1)*8 + (5-1) = 6. OUT 1 covers columns 2-9.
        Commands(0, 2).CmdON = "OUT 1 - INP. 1"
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

        ' OUT 2 starts at 2 + (2-1)*8 = 10 and fills 10-17. This matches the Route44GMSSetup slots
        ' for its first four inputs.
        Commands(0, 10).CmdON = "OUT 2 - INP. 1"
        Commands(0, 10).StrON = "*Z02PWRON,SRC1,VOL-00" & vbCr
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

        ' OUT 3 covers 2 + (3-1)*8 = 18 through 25.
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

        ' OUT 4 covers 26-33. Two of these slots go through named constants instead of literals.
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
        ' MAXSTRING is 32, which is the OUT 4 - INP. 7 slot: 2 + (4-1)*8 + (7-1) = 32.
        Commands(0, MAXSTRING).CmdON = "OUT 4 - INP. 7"
        Commands(0, MAXSTRING).StrON = "*Z04PWRON,SRC7,VOL-00" & vbCr
        ' Literal indices resume after the MAXSTRING slot. Changing that constant would move OUT 4
        ' - INP. 7 to another column and leave 32 unwritten.
        Commands(0, 33).CmdON = "OUT 4 - INP. 8"
        Commands(0, 33).StrON = "*Z04PWRON,SRC8,VOL-00" & vbCr

        ' OUT 5 covers 2 + (5-1)*8 = 34 through 41.
        Commands(0, 34).CmdON = "OUT 5 - INP. 1"
        Commands(0, 34).StrON = "*Z05PWRON,SRC1,VOL-00" & vbCr
        Commands(0, 35).CmdON = "OUT 5 - INP. 2"
        Commands(0, 35).StrON = "*Z05PWRON,SRC2,VOL-00" & vbCr
        ' MAXCMDINMACRO is 36, which is the OUT 5 - INP. 3 slot: 2 + (5-1)*8 + (3-1) = 36.
        Commands(0, MAXCMDINMACRO).CmdON = "OUT 5 - INP. 3"
        Commands(0, MAXCMDINMACRO).StrON = "*Z05PWRON,SRC3,VOL-00" & vbCr
        ' The literal 37 follows the MAXCMDINMACRO slot. Like MAXSTRING, that constant must stay
        ' 36 for the layout to hold.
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

        ' OUT 6 covers 2 + (6-1)*8 = 42 through 49.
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

        ' OUT 7 covers 2 + (7-1)*8 = 50 through 57.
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

        ' OUT 8 covers 58 through 65. These are the last eight route columns, and none of the
        ' four-output routines overwrite them.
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

        ' Mute slots 1-8 are all written here, so this routine overwrites anything a four-output
        ' layout left in slots 1-4. The strings keep the '*' form, with PWROFF, SRC1 and VOL-00.
        Commands(1, 1).CmdON = "OUT 1 - MUTE"
        Commands(1, 1).StrON = "*Z01PWROFF,SRC1,VOL-00" & vbCr
        Commands(1, 2).CmdON = "OUT 2 - MUTE"
        Commands(1, 2).StrON = "*Z02PWROFF,SRC1,VOL-00" & vbCr
        Commands(1, 3).CmdON = "OUT 3 - MUTE"
        Commands(1, 3).StrON = "*Z03PWROFF,SRC1,VOL-00" & vbCr
        Commands(1, 4).CmdON = "OUT 4 - MUTE"
        Commands(1, 4).StrON = "*Z04PWROFF,SRC1,VOL-00" & vbCr
        ' Slots 5-8 exist only in this layout. A later four-output setup leaves them in place, so
        ' an eight-output mute string can stay in the table after switching layouts.
        Commands(1, 5).CmdON = "OUT 5 - MUTE"
        Commands(1, 5).StrON = "*Z05PWROFF,SRC1,VOL-00" & vbCr
        Commands(1, 6).CmdON = "OUT 6 - MUTE"
        Commands(1, 6).StrON = "*Z06PWROFF,SRC1,VOL-00" & vbCr
        Commands(1, 7).CmdON = "OUT 7 - MUTE"
        Commands(1, 7).StrON = "*Z07PWROFF,SRC1,VOL-00" & vbCr
        Commands(1, 8).CmdON = "OUT 8 - MUTE"
        Commands(1, 8).StrON = "*Z08PWROFF,SRC1,VOL-00" & vbCr

        ' SetDelays runs after every entry is written, so it sees the finished table.
        SetDelays()
    End Sub
#End Region

End Class
