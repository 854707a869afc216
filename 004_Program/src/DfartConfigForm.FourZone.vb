' Loads the form's shared Commands table with the command set for a four-zone controller, then
' calls SetDelays. NVA4DSetup sets BaudRate and Zones, fills row 0 with power and source-selection
' entries and row 1 with volume, mute and ramp entries. Each entry pairs a display label in CmdON
' with the command string in StrON, ended by a carriage return, and ramp entries add a
' CmdOFF/StrOFF pair. Only the fields assigned here change, so any field left unset keeps the
' value it held before the call.
Partial Public Class DfartConfigForm

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Entries are overwritten by fixed index and the table is not cleared first, so slots past
    ''' those assigned here (row 0 past 29, row 1 past 44) keep their earlier contents.
    ''' </summary>
    Sub NVA4DSetup()

        ' The meaning of the value 2 lies with the code that reads BaudRate.
        BaudRate = 2
        Zones = 4

        ' Row 0 slot 1 is the global all-off entry. Each zone then takes seven consecutive slots:
        ' ON, OFF, power toggle, then inputs 1 to 4. Zone n therefore starts at slot 2 + 7(n-1),
        ' so zone 1 starts at 2, zone 2 at 9, zone 3 at 16 and zone 4 at 23. Every row 0 label
        ' ends in " *", and every row 0 entry is marked DFTouchable.
        Commands(0, 1).CmdON = "SPEGNITUTTO *"
        Commands(0, 1).StrON = "*ALLOFF" + vbCr
        Commands(0, 1).DFTouchable = True
        Commands(0, 2).CmdON = "ZONA 1 ON *"
        Commands(0, 2).StrON = "*Z01ON" + vbCr
        Commands(0, 2).DFTouchable = True
        Commands(0, 3).CmdON = "ZONA 1 OFF *"
        Commands(0, 3).StrON = "*Z01OFF" + vbCr
        Commands(0, 3).DFTouchable = True
        Commands(0, 4).CmdON = "ZONA 1 PWR-TOGGLE *"
        Commands(0, 4).StrON = "*Z01ONOFF" + vbCr
        Commands(0, 4).DFTouchable = True
        ' The per-zone toggles are the only row 0 entries given Macrable = False. The on/off and
        ' input entries leave Macrable untouched.
        Commands(0, 4).Macrable = False
        Commands(0, 5).CmdON = "ZONA 1 INPUT 1 *"
        Commands(0, 5).StrON = "*Z01SRC1" + vbCr
        Commands(0, 5).DFTouchable = True
        Commands(0, 6).CmdON = "ZONA 1 INPUT 2 *"
        Commands(0, 6).StrON = "*Z01SRC2" + vbCr
        Commands(0, 6).DFTouchable = True
        Commands(0, 7).CmdON = "ZONA 1 INPUT 3 *"
        Commands(0, 7).StrON = "*Z01SRC3" + vbCr
        Commands(0, 7).DFTouchable = True
        Commands(0, 8).CmdON = "ZONA 1 INPUT 4 *"
        Commands(0, 8).StrON = "*Z01SRC4" + vbCr
        Commands(0, 8).DFTouchable = True
        Commands(0, 9).CmdON = "ZONA 2 ON *"
        Commands(0, 9).StrON = "*Z02ON" + vbCr
        Commands(0, 9).DFTouchable = True
        Commands(0, 10).CmdON = "ZONA 2 OFF *"
        Commands(0, 10).StrON = "*Z02OFF" + vbCr
        Commands(0, 10).DFTouchable = True
        ' This slot is addressed through Input2Index rather than a literal. That constant's value
        ' decides where the zone 2 toggle lands, so changing it moves this entry out of the slot
        ' between 10 and 12.
        Commands(0, Input2Index).CmdON = "ZONA 2 PWR-TOGGLE *"
        Commands(0, Input2Index).StrON = "*Z02ONOFF" + vbCr
        Commands(0, Input2Index).DFTouchable = True
        Commands(0, Input2Index).Macrable = False
        Commands(0, 12).CmdON = "ZONA 2 INPUT 1 *"
        Commands(0, 12).StrON = "*Z02SRC1" + vbCr
        Commands(0, 12).DFTouchable = True
        Commands(0, 13).CmdON = "ZONA 2 INPUT 2 *"
        Commands(0, 13).StrON = "*Z02SRC2" + vbCr
        Commands(0, 13).DFTouchable = True
        Commands(0, 14).CmdON = "ZONA 2 INPUT 3 *"
        Commands(0, 14).StrON = "*Z02SRC3" + vbCr
        Commands(0, 14).DFTouchable = True
        Commands(0, 15).CmdON = "ZONA 2 INPUT 4 *"
        Commands(0, 15).StrON = "*Z02SRC4" + vbCr
        Commands(0, 15).DFTouchable = True
        Commands(0, 16).CmdON = "ZONA 3 ON *"
        Commands(0, 16).StrON = "*Z03ON" + vbCr
        Commands(0, 16).DFTouchable = True
        Commands(0, 17).CmdON = "ZONA 3 OFF *"
        Commands(0, 17).StrON = "*Z03OFF" + vbCr
        Commands(0, 17).DFTouchable = True
        Commands(0, 18).CmdON = "ZONA 3 PWR-TOGGLE *"
        Commands(0, 18).StrON = "*Z03ONOFF" + vbCr
        Commands(0, 18).Macrable = False
        Commands(0, 18).DFTouchable = True
        Commands(0, 19).CmdON = "ZONA 3 INPUT 1 *"
        Commands(0, 19).StrON = "*Z03SRC1" + vbCr
        Commands(0, 19).DFTouchable = True
        Commands(0, 20).CmdON = "ZONA 3 INPUT 2 *"
        Commands(0, 20).StrON = "*Z03SRC2" + vbCr
        Commands(0, 20).DFTouchable = True
        Commands(0, 21).CmdON = "ZONA 3 INPUT 3 *"
        Commands(0, 21).StrON = "*Z03SRC3" + vbCr
        Commands(0, 21).DFTouchable = True
        Commands(0, 22).CmdON = "ZONA 3 INPUT 4 *"
        Commands(0, 22).StrON = "*Z03SRC4" + vbCr
        Commands(0, 22).DFTouchable = True
        Commands(0, 23).CmdON = "ZONA 4 ON *"
        Commands(0, 23).StrON = "*Z04ON" + vbCr
        Commands(0, 23).DFTouchable = True
        Commands(0, 24).CmdON = "ZONA 4 OFF *"
        Commands(0, 24).StrON = "*Z04OFF" + vbCr
        Commands(0, 24).DFTouchable = True
        Commands(0, 25).CmdON = "ZONA 4 PWR-TOGGLE *"
        Commands(0, 25).StrON = "*Z04ONOFF" + vbCr
        Commands(0, 25).DFTouchable = True
        Commands(0, 25).Macrable = False
        Commands(0, 26).CmdON = "ZONA 4 INPUT 1 *"
        Commands(0, 26).StrON = "*Z04SRC1" + vbCr
        Commands(0, 26).DFTouchable = True
        Commands(0, 27).CmdON = "ZONA 4 INPUT 2 *"
        Commands(0, 27).StrON = "*Z04SRC2" + vbCr
        Commands(0, 27).DFTouchable = True
        Commands(0, 28).CmdON = "ZONA 4 INPUT 3 *"
        Commands(0, 28).StrON = "*Z04SRC3" + vbCr
        Commands(0, 28).DFTouchable = True
        Commands(0, 29).CmdON = "ZONA 4 INPUT 4 *"
        Commands(0, 29).StrON = "*Z04SRC4" + vbCr
        Commands(0, 29).DFTouchable = True


        ' Row 1 gives each zone eleven slots starting at 1 + 11(n-1). In order, they hold four
        ' volume presets, mute on, mute off, mute toggle, up ramp, down ramp, up step and down
        ' step, so zone 4 runs from 34 to 44. Each preset's label and the number in its string sum
        ' to 78. For example, VOL.15 sends VOL63 and VOL.60 sends VOL18, so a higher label sends a
        ' lower number.
        Commands(1, 1).CmdON = "ZONA 1 VOL.15"
        Commands(1, 1).StrON = "*Z01VOL63" + vbCr
        Commands(1, 2).CmdON = "ZONA 1 VOL.30"
        Commands(1, 2).StrON = "*Z01VOL48" + vbCr
        Commands(1, 3).CmdON = "ZONA 1 VOL.45"
        Commands(1, 3).StrON = "*Z01VOL33" + vbCr
        Commands(1, 4).CmdON = "ZONA 1 VOL.60"
        Commands(1, 4).StrON = "*Z01VOL18" + vbCr
        Commands(1, 5).CmdON = "ZONA 1 MUTE ON"
        Commands(1, 5).StrON = "*Z01MTON" + vbCr
        Commands(1, 6).CmdON = "ZONA 1 MUTE OFF"
        Commands(1, 6).StrON = "*Z01MTOFF" + vbCr
        Commands(1, 7).CmdON = "ZONA 1 MUTE TOGGLE"
        Commands(1, 7).StrON = "*Z01MUTE" + vbCr
        ' Mute toggle, both ramps and both steps are marked Macrable = False. Presets and explicit
        ' mute on/off are left as they were.
        Commands(1, 7).Macrable = False

        ' Ramps are the only row 1 entries with an OFF pair. StrON starts the ramp with VOL++ or
        ' VOL--, and StrOFF sends the zone's VHLD string, which the up and down ramps share. Ramps
        ' are also the only row 1 entries marked DFTouchable, matching the " *" that ends their
        ' labels.
        Commands(1, 8).CmdON = "ZONA 1 VOL.UP-RAMP *"
        Commands(1, 8).StrON = "*Z01VOL++" + vbCr
        Commands(1, 8).CmdOFF = "ZONA 1 RAMP HOLD"
        Commands(1, 8).StrOFF = "*Z01VHLD" + vbCr
        Commands(1, 8).DFTouchable = True
        Commands(1, 8).Macrable = False

        Commands(1, 9).CmdON = "ZONA 1 VOL.DOWN-RAMP *"
        Commands(1, 9).StrON = "*Z01VOL--" + vbCr
        Commands(1, 9).CmdOFF = "ZONA 1 RAMP HOLD"
        Commands(1, 9).StrOFF = "*Z01VHLD" + vbCr
        Commands(1, 9).DFTouchable = True
        Commands(1, 9).Macrable = False

        ' Step entries send a single VOL+ or VOL- and have no OFF pair. Like presets and mute
        ' entries, they get no DFTouchable assignment here.
        Commands(1, 10).CmdON = "ZONA 1 VOL.UP STEP"
        Commands(1, 10).StrON = "*Z01VOL+" + vbCr
        Commands(1, 10).Macrable = False

        Commands(1, Input2Index).CmdON = "ZONA 1 VOL.DOWN STEP"
        Commands(1, Input2Index).StrON = "*Z01VOL-" + vbCr
        Commands(1, Input2Index).Macrable = False

        Commands(1, 12).CmdON = "ZONA 2 VOL.15"
        Commands(1, 12).StrON = "*Z02VOL63" + vbCr
        Commands(1, 13).CmdON = "ZONA 2 VOL.30"
        Commands(1, 13).StrON = "*Z02VOL48" + vbCr
        Commands(1, 14).CmdON = "ZONA 2 VOL.45"
        Commands(1, 14).StrON = "*Z02VOL33" + vbCr
        Commands(1, 15).CmdON = "ZONA 2 VOL.60"
        Commands(1, 15).StrON = "*Z02VOL18" + vbCr
        Commands(1, 16).CmdON = "ZONA 2 MUTE ON"
        Commands(1, 16).StrON = "*Z02MTON" + vbCr
        Commands(1, 17).StrON = "*Z02MTOFF" + vbCr
        Commands(1, 17).CmdON = "ZONA 2 MUTE OFF"
        Commands(1, 18).CmdON = "ZONA 2 MUTE TOGGLE"
        Commands(1, 18).StrON = "*Z02MUTE" + vbCr
        Commands(1, 18).Macrable = False

        Commands(1, 19).CmdON = "ZONA 2 VOL.UP-RAMP *"
        Commands(1, 19).StrON = "*Z02VOL++" + vbCr
        Commands(1, 19).CmdOFF = "ZONA 2 RAMP HOLD"
        Commands(1, 19).StrOFF = "*Z02VHLD" + vbCr
        Commands(1, 19).DFTouchable = True
        Commands(1, 19).Macrable = False

        Commands(1, 20).CmdON = "ZONA 2 VOL.DOWN-RAMP *"
        Commands(1, 20).StrON = "*Z02VOL--" + vbCr
        Commands(1, 20).CmdOFF = "ZONA 2 RAMP HOLD"
        Commands(1, 20).StrOFF = "*Z02VHLD" + vbCr
        Commands(1, 20).DFTouchable = True
        Commands(1, 20).Macrable = False

        Commands(1, 21).CmdON = "ZONA 2 VOL.UP STEP"
        Commands(1, 21).StrON = "*Z02VOL+" + vbCr
        Commands(1, 21).Macrable = False

        Commands(1, 22).CmdON = "ZONA 2 VOL.DOWN STEP"
        Commands(1, 22).StrON = "*Z02VOL-" + vbCr
        Commands(1, 22).Macrable = False

        Commands(1, 23).CmdON = "ZONA 3 VOL.15"
        Commands(1, 23).StrON = "*Z03VOL63" + vbCr
        Commands(1, 24).CmdON = "ZONA 3 VOL.30"
        Commands(1, 24).StrON = "*Z03VOL48" + vbCr
        Commands(1, 25).CmdON = "ZONA 3 VOL.45"
        Commands(1, 25).StrON = "*Z03VOL33" + vbCr
        Commands(1, 26).CmdON = "ZONA 3 VOL.60"
        Commands(1, 26).StrON = "*Z03VOL18" + vbCr
        Commands(1, 27).CmdON = "ZONA 3 MUTE ON"
        Commands(1, 27).StrON = "*Z03MTON" + vbCr
        Commands(1, 28).CmdON = "ZONA 3 MUTE OFF"
        Commands(1, 28).StrON = "*Z03MTOFF" + vbCr
        Commands(1, 29).CmdON = "ZONA 3 MUTE TOGGLE"
        Commands(1, 29).StrON = "*Z03MUTE" + vbCr
        Commands(1, 29).Macrable = False

        Commands(1, 30).CmdON = "ZONA 3 VOL.UP-RAMP *"
        Commands(1, 30).StrON = "*Z03VOL++" + vbCr
        Commands(1, 30).CmdOFF = "ZONA 3 RAMP HOLD"
        Commands(1, 30).StrOFF = "*Z03VHLD" + vbCr
        Commands(1, 30).DFTouchable = True
        Commands(1, 30).Macrable = False

        Commands(1, 31).CmdON = "ZONA 3 VOL.DOWN-RAMP *"
        Commands(1, 31).StrON = "*Z03VOL--" + vbCr
        Commands(1, 31).CmdOFF = "ZONA 3 RAMP HOLD"
        Commands(1, 31).StrOFF = "*Z03VHLD" + vbCr
        Commands(1, 31).DFTouchable = True
        Commands(1, 31).Macrable = False

        ' The zone 3 group runs from 23 to 33, but its slot between 31 and 33 is addressed through
        ' MAXSTRING, so this entry's position follows that constant's value.
        Commands(1, MAXSTRING).CmdON = "ZONA 3 VOL.UP STEP"
        Commands(1, MAXSTRING).StrON = "*Z03VOL+" + vbCr
        Commands(1, MAXSTRING).Macrable = False

        Commands(1, 33).CmdON = "ZONA 3 VOL.DOWN STEP"
        Commands(1, 33).StrON = "*Z03VOL-" + vbCr
        Commands(1, 33).Macrable = False

        Commands(1, 34).CmdON = "ZONA 4 VOL.15"
        Commands(1, 34).StrON = "*Z04VOL63" + vbCr
        Commands(1, 35).CmdON = "ZONA 4 VOL.30"
        Commands(1, 35).StrON = "*Z04VOL48" + vbCr
        ' Likewise, the zone 4 VOL.45 preset, which sits between slots 35 and 37 in the pattern,
        ' is addressed through MAXCMDINMACRO, so its slot follows that constant.
        Commands(1, MAXCMDINMACRO).CmdON = "ZONA 4 VOL.45"
        Commands(1, MAXCMDINMACRO).StrON = "*Z04VOL33" + vbCr
        Commands(1, 37).CmdON = "ZONA 4 VOL.60"
        Commands(1, 37).StrON = "*Z04VOL18" + vbCr
        Commands(1, 38).CmdON = "ZONA 4 MUTE ON"
        Commands(1, 38).StrON = "*Z04MTON" + vbCr
        Commands(1, 39).CmdON = "ZONA 4 MUTE OFF"
        Commands(1, 39).StrON = "*Z04MTOFF" + vbCr
        Commands(1, 40).CmdON = "ZONA 4 MUTE TOGGLE"
        Commands(1, 40).StrON = "*Z04MUTE" + vbCr
        Commands(1, 40).Macrable = False

        ' StrOFF is assigned before CmdOFF here. The order has no effect, since both are plain
        ' field assignments.
        Commands(1, 41).CmdON = "ZONA 4 VOL.UP-RAMP *"
        Commands(1, 41).StrON = "*Z04VOL++" + vbCr
        Commands(1, 41).StrOFF = "*Z04VHLD" + vbCr
        Commands(1, 41).CmdOFF = "ZONA 4 RAMP HOLD"
        Commands(1, 41).DFTouchable = True
        Commands(1, 41).Macrable = False

        Commands(1, 42).CmdON = "ZONA 4 VOL.DOWN-RAMP *"
        Commands(1, 42).StrON = "*Z04VOL--" + vbCr
        Commands(1, 42).StrOFF = "*Z04VHLD" + vbCr
        Commands(1, 42).CmdOFF = "ZONA 4 RAMP HOLD"
        Commands(1, 42).DFTouchable = True
        Commands(1, 42).Macrable = False

        Commands(1, 43).CmdON = "ZONA 4 VOL.UP STEP"
        Commands(1, 43).StrON = "*Z04VOL+" + vbCr
        Commands(1, 43).Macrable = False
        Commands(1, 44).CmdON = "ZONA 4 VOL.DOWN STEP"
        Commands(1, 44).StrON = "*Z04VOL-" + vbCr
        Commands(1, 44).Macrable = False

        ' SetDelays runs only after BaudRate, Zones and every table entry have been assigned, so
        ' anything it reads sees the complete four-zone setup.
        SetDelays()

    End Sub

End Class
