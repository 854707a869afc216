' Fills the form's two-dimensional Commands table for a six-zone device. Each entry pairs a
' display label (CmdON, and CmdOFF where there is one) with the text sent for it (StrON, StrOFF),
' and some entries are marked as not usable in macros. Row 0 holds power and source selection, and
' row 1 holds volume and mute. NVE6DSetup also sets the shared Zones and BaudRate fields, then
' calls SetDelays last, so SetDelays runs with those fields set and the table already filled.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class DfartConfigForm
	Inherits System.Windows.Forms.Form
    '****************************************************************************************
    '* PUBLIC CONSTANTS
    '****************************************************************************************
    '****************************************************************************************
    '* PROCEDURE
    '****************************************************************************************

    Public Sub NVE6DSetup()
        ' With errors resumed, a failing assignment, such as an index past the bounds of Commands,
        ' is skipped without notice. The remaining entries and the SetDelays call still run, so a
        ' partly filled table raises no error.
        On Error Resume Next
        '--- VARIABLE INITIALIZATION ---

        BaudRate = &H2
        ' Zones must agree with the six zone blocks written below in both rows, because the slot
        ' arithmetic of each row places exactly six blocks one after another.
        Zones = 6

        ' Row 0 starts at index 1 with the all-off entry, and index 0 of the second dimension is
        ' never written here. Each zone then takes nine consecutive slots starting at 2 + 9 ×
        ' (zone − 1): ON, OFF, power toggle, then inputs 1 to 6. For zone 3 that gives 2 + 18 =
        ' 20, the ZONA 3 ON entry.
        Commands(0, 1).CmdON = "SPEGNITUTTO"
        ' Every sent string ends with Chr(13), a carriage return, while the label strings carry no
        ' terminator. A new entry has to append it the same way to match the others.
        Commands(0, 1).StrON = "*ALLOFF" & Chr(13)
        Commands(0, 2).CmdON = "ZONA 1 ON"
        Commands(0, 2).StrON = "*Z01ON" & Chr(13)
        Commands(0, 3).CmdON = "ZONA 1 OFF"
        Commands(0, 3).StrON = "*Z01OFF" & Chr(13)
        Commands(0, 4).CmdON = "ZONA 1 PWR-TOGGLE"
        Commands(0, 4).StrON = "*Z01ONOFF" & Chr(13)
        ' Only the power toggle in each zone block is marked not macro-capable. ON, OFF and input
        ' entries are not assigned Macrable here, so they keep whatever value they held before
        ' this routine ran.
        Commands(0, 4).Macrable = False
        ' Input n of a zone sits at the zone's base slot + 2 + n. For zone 1 (base 2), input 1 is
        ' at 2 + 2 + 1 = 5 and input 4 at 2 + 2 + 4 = 8, and the digit after SRC matches n.
        Commands(0, 5).CmdON = "ZONA 1 INPUT 1"
        Commands(0, 5).StrON = "*Z01SRC1" & Chr(13)
        Commands(0, 6).CmdON = "ZONA 1 INPUT 2"
        Commands(0, 6).StrON = "*Z01SRC2" & Chr(13)
        Commands(0, 7).CmdON = "ZONA 1 INPUT 3"
        Commands(0, 7).StrON = "*Z01SRC3" & Chr(13)
        Commands(0, 8).CmdON = "ZONA 1 INPUT 4"
        Commands(0, 8).StrON = "*Z01SRC4" & Chr(13)
        Commands(0, 9).CmdON = "ZONA 1 INPUT 5"
        Commands(0, 9).StrON = "*Z01SRC5" & Chr(13)
        Commands(0, 10).CmdON = "ZONA 1 INPUT 6"
        Commands(0, 10).StrON = "*Z01SRC6" & Chr(13)

        ' Zone 2 begins at 2 + 9 = 11. Each later block repeats the same nine-slot layout, with
        ' only the two-digit zone number changed in both label and string.
        Commands(0, 11).CmdON = "ZONA 2 ON"
        Commands(0, 11).StrON = "*Z02ON" & Chr(13)
        Commands(0, 12).CmdON = "ZONA 2 OFF"
        Commands(0, 12).StrON = "*Z02OFF" & Chr(13)
        Commands(0, 13).CmdON = "ZONA 2 PWR-TOGGLE"
        Commands(0, 13).StrON = "*Z02ONOFF" & Chr(13)
        Commands(0, 13).Macrable = False
        Commands(0, 14).CmdON = "ZONA 2 INPUT 1"
        Commands(0, 14).StrON = "*Z02SRC1" & Chr(13)
        Commands(0, 15).CmdON = "ZONA 2 INPUT 2"
        Commands(0, 15).StrON = "*Z02SRC2" & Chr(13)
        Commands(0, 16).CmdON = "ZONA 2 INPUT 3"
        Commands(0, 16).StrON = "*Z02SRC3" & Chr(13)
        Commands(0, 17).CmdON = "ZONA 2 INPUT 4"
        Commands(0, 17).StrON = "*Z02SRC4" & Chr(13)
        Commands(0, 18).CmdON = "ZONA 2 INPUT 5"
        Commands(0, 18).StrON = "*Z02SRC5" & Chr(13)
        Commands(0, 19).CmdON = "ZONA 2 INPUT 6"
        Commands(0, 19).StrON = "*Z02SRC6" & Chr(13)

        Commands(0, 20).CmdON = "ZONA 3 ON"
        Commands(0, 20).StrON = "*Z03ON" & Chr(13)
        Commands(0, 21).CmdON = "ZONA 3 OFF"
        Commands(0, 21).StrON = "*Z03OFF" & Chr(13)
        Commands(0, 22).CmdON = "ZONA 3 PWR-TOGGLE"
        Commands(0, 22).StrON = "*Z03ONOFF" & Chr(13)
        Commands(0, 22).Macrable = False
        Commands(0, 23).CmdON = "ZONA 3 INPUT 1"
        Commands(0, 23).StrON = "*Z03SRC1" & Chr(13)
        Commands(0, 24).CmdON = "ZONA 3 INPUT 2"
        Commands(0, 24).StrON = "*Z03SRC2" & Chr(13)
        Commands(0, 25).CmdON = "ZONA 3 INPUT 3"
        Commands(0, 25).StrON = "*Z03SRC3" & Chr(13)
        Commands(0, 26).CmdON = "ZONA 3 INPUT 4"
        Commands(0, 26).StrON = "*Z03SRC4" & Chr(13)
        Commands(0, 27).CmdON = "ZONA 3 INPUT 5"
        Commands(0, 27).StrON = "*Z03SRC5" & Chr(13)
        Commands(0, 28).CmdON = "ZONA 3 INPUT 6"
        Commands(0, 28).StrON = "*Z03SRC6" & Chr(13)

        Commands(0, 29).CmdON = "ZONA 4 ON"
        Commands(0, 29).StrON = "*Z04ON" & Chr(13)
        Commands(0, 30).CmdON = "ZONA 4 OFF"
        Commands(0, 30).StrON = "*Z04OFF" & Chr(13)
        Commands(0, 31).CmdON = "ZONA 4 PWR-TOGGLE"
        Commands(0, 31).StrON = "*Z04ONOFF" & Chr(13)
        Commands(0, 31).Macrable = False
        Commands(0, 32).CmdON = "ZONA 4 INPUT 1"
        Commands(0, 32).StrON = "*Z04SRC1" & Chr(13)
        Commands(0, 33).CmdON = "ZONA 4 INPUT 2"
        Commands(0, 33).StrON = "*Z04SRC2" & Chr(13)
        Commands(0, 34).CmdON = "ZONA 4 INPUT 3"
        Commands(0, 34).StrON = "*Z04SRC3" & Chr(13)
        Commands(0, 35).CmdON = "ZONA 4 INPUT 4"
        Commands(0, 35).StrON = "*Z04SRC4" & Chr(13)
        Commands(0, 36).CmdON = "ZONA 4 INPUT 5"
        Commands(0, 36).StrON = "*Z04SRC5" & Chr(13)
        Commands(0, 37).CmdON = "ZONA 4 INPUT 6"
        Commands(0, 37).StrON = "*Z04SRC6" & Chr(13)

        Commands(0, 38).CmdON = "ZONA 5 ON"
        Commands(0, 38).StrON = "*Z05ON" & Chr(13)
        Commands(0, 39).CmdON = "ZONA 5 OFF"
        Commands(0, 39).StrON = "*Z05OFF" & Chr(13)
        Commands(0, 40).CmdON = "ZONA 5 PWR-TOGGLE"
        Commands(0, 40).StrON = "*Z05ONOFF" & Chr(13)
        Commands(0, 40).Macrable = False
        Commands(0, 41).CmdON = "ZONA 5 INPUT 1"
        Commands(0, 41).StrON = "*Z05SRC1" & Chr(13)
        Commands(0, 42).CmdON = "ZONA 5 INPUT 2"
        Commands(0, 42).StrON = "*Z05SRC2" & Chr(13)
        Commands(0, 43).CmdON = "ZONA 5 INPUT 3"
        Commands(0, 43).StrON = "*Z05SRC3" & Chr(13)
        Commands(0, 44).CmdON = "ZONA 5 INPUT 4"
        Commands(0, 44).StrON = "*Z05SRC4" & Chr(13)
        Commands(0, 45).CmdON = "ZONA 5 INPUT 5"
        Commands(0, 45).StrON = "*Z05SRC5" & Chr(13)
        Commands(0, 46).CmdON = "ZONA 5 INPUT 6"
        Commands(0, 46).StrON = "*Z05SRC6" & Chr(13)

        ' Zone 6 starts at 2 + 9 × 5 = 47 and ends at 55, the highest row 0 index. The second
        ' dimension of Commands must reach at least 55 for this row to be filled.
        Commands(0, 47).CmdON = "ZONA 6 ON"
        Commands(0, 47).StrON = "*Z06ON" & Chr(13)
        Commands(0, 48).CmdON = "ZONA 6 OFF"
        Commands(0, 48).StrON = "*Z06OFF" & Chr(13)
        Commands(0, 49).CmdON = "ZONA 6 PWR-TOGGLE"
        Commands(0, 49).StrON = "*Z06ONOFF" & Chr(13)
        Commands(0, 49).Macrable = False
        Commands(0, 50).CmdON = "ZONA 6 INPUT 1"
        Commands(0, 50).StrON = "*Z06SRC1" & Chr(13)
        Commands(0, 51).CmdON = "ZONA 6 INPUT 2"
        Commands(0, 51).StrON = "*Z06SRC2" & Chr(13)
        Commands(0, 52).CmdON = "ZONA 6 INPUT 3"
        Commands(0, 52).StrON = "*Z06SRC3" & Chr(13)
        Commands(0, 53).CmdON = "ZONA 6 INPUT 4"
        Commands(0, 53).StrON = "*Z06SRC4" & Chr(13)
        Commands(0, 54).CmdON = "ZONA 6 INPUT 5"
        Commands(0, 54).StrON = "*Z06SRC5" & Chr(13)
        Commands(0, 55).CmdON = "ZONA 6 INPUT 6"
        Commands(0, 55).StrON = "*Z06SRC6" & Chr(13)

        ' GRUPPO 2 COMANDI COMFORT
        Commands(1, 1).CmdON = "ZONA 1 VOL.15"
        ' Row 1 gives each zone eleven slots starting at 1 + 11 × (zone − 1): four volume presets,
        ' mute on, mute off, mute toggle, two ramps and two single steps. In the presets, the sent
        ' number falls as the label rises: labels 15, 30, 45 and 60 send 63, 48, 33 and 18, so
        ' each label and its sent value add up to 78.
        Commands(1, 1).StrON = "*Z01VOL63" & Chr(13)
        Commands(1, 2).CmdON = "ZONA 1 VOL.30"
        Commands(1, 2).StrON = "*Z01VOL48" & Chr(13)
        Commands(1, 3).CmdON = "ZONA 1 VOL.45"
        Commands(1, 3).StrON = "*Z01VOL33" & Chr(13)
        Commands(1, 4).CmdON = "ZONA 1 VOL.60"
        Commands(1, 4).StrON = "*Z01VOL18" & Chr(13)
        Commands(1, 5).CmdON = "ZONA 1 MUTE ON"
        Commands(1, 5).StrON = "*Z01MTON" & Chr(13)
        Commands(1, 6).CmdON = "ZONA 1 MUTE OFF"
        Commands(1, 6).StrON = "*Z01MTOFF" & Chr(13)
        Commands(1, 7).CmdON = "ZONA 1 MUTE TOGGLE"
        Commands(1, 7).StrON = "*Z01MUTE" & Chr(13)
        ' Mute toggle is excluded from macros like the power toggle in row 0. Mute on and mute off
        ' are not given a Macrable value here.
        Commands(1, 7).Macrable = False
        ' Ramp entries are the only ones given an OFF pair. CmdOFF and StrOFF hold the same zone's
        ' hold command, which is shared by the up and down ramp. Entries without an OFF pair keep
        ' whatever CmdOFF and StrOFF they already held, since this routine never clears them.
        Commands(1, 8).CmdON = "ZONA 1 VOL.UP-RAMP"
        Commands(1, 8).StrON = "*Z01VOL++" & Chr(13)
        Commands(1, 8).CmdOFF = "ZONA 1 RAMP HOLD"
        Commands(1, 8).StrOFF = "*Z01VHLD" & Chr(13)
        Commands(1, 8).Macrable = False
        Commands(1, 9).CmdON = "ZONA 1 VOL.DOWN-RAMP"
        Commands(1, 9).StrON = "*Z01VOL--" & Chr(13)
        Commands(1, 9).CmdOFF = "ZONA 1 RAMP HOLD"
        Commands(1, 9).StrOFF = "*Z01VHLD" & Chr(13)
        Commands(1, 9).Macrable = False
        ' A single step differs from the matching ramp only by one sign character in the sent
        ' string (+ versus ++, - versus --). Steps have no OFF pair and, like both ramps, are
        ' marked not macro-capable.
        Commands(1, 10).CmdON = "ZONA 1 VOL.UP STEP"
        Commands(1, 10).StrON = "*Z01VOL+" & Chr(13)
        Commands(1, 10).Macrable = False
        Commands(1, 11).CmdON = "ZONA 1 VOL.DOWN STEP"
        Commands(1, 11).StrON = "*Z01VOL-" & Chr(13)
        Commands(1, 11).Macrable = False
        ' Zone 2 in row 1 starts at 1 + 11 = 12 and repeats zone 1's eleven-slot order exactly,
        ' with 02 in place of 01.
        Commands(1, 12).CmdON = "ZONA 2 VOL.15"
        Commands(1, 12).StrON = "*Z02VOL63" & Chr(13)
        Commands(1, 13).CmdON = "ZONA 2 VOL.30"
        Commands(1, 13).StrON = "*Z02VOL48" & Chr(13)
        Commands(1, 14).CmdON = "ZONA 2 VOL.45"
        Commands(1, 14).StrON = "*Z02VOL33" & Chr(13)
        Commands(1, 15).CmdON = "ZONA 2 VOL.60"
        Commands(1, 15).StrON = "*Z02VOL18" & Chr(13)
        Commands(1, 16).CmdON = "ZONA 2 MUTE ON"
        Commands(1, 16).StrON = "*Z02MTON" & Chr(13)
        ' StrON is assigned before CmdON in this entry. The order of field assignments within one
        ' entry has no effect on the resulting table.
        Commands(1, 17).StrON = "*Z02MTOFF" & Chr(13)
        Commands(1, 17).CmdON = "ZONA 2 MUTE OFF"
        Commands(1, 18).CmdON = "ZONA 2 MUTE TOGGLE"
        Commands(1, 18).StrON = "*Z02MUTE" & Chr(13)
        Commands(1, 18).Macrable = False
        Commands(1, 19).CmdON = "ZONA 2 VOL.UP-RAMP"
        Commands(1, 19).StrON = "*Z02VOL++" & Chr(13)
        Commands(1, 19).CmdOFF = "ZONA 2 RAMP HOLD"
        Commands(1, 19).StrOFF = "*Z02VHLD" & Chr(13)
        Commands(1, 19).Macrable = False
        Commands(1, 20).CmdON = "ZONA 2 VOL.DOWN-RAMP"
        Commands(1, 20).StrON = "*Z02VOL--" & Chr(13)
        Commands(1, 20).CmdOFF = "ZONA 2 RAMP HOLD"
        Commands(1, 20).StrOFF = "*Z02VHLD" & Chr(13)
        Commands(1, 20).Macrable = False
        Commands(1, 21).CmdON = "ZONA 2 VOL.UP STEP"
        Commands(1, 21).StrON = "*Z02VOL+" & Chr(13)
        Commands(1, 21).Macrable = False
        Commands(1, 22).CmdON = "ZONA 2 VOL.DOWN STEP"
        Commands(1, 22).StrON = "*Z02VOL-" & Chr(13)
        Commands(1, 22).Macrable = False
        Commands(1, 23).CmdON = "ZONA 3 VOL.15"
        Commands(1, 23).StrON = "*Z03VOL63" & Chr(13)
        Commands(1, 24).CmdON = "ZONA 3 VOL.30"
        Commands(1, 24).StrON = "*Z03VOL48" & Chr(13)
        Commands(1, 25).CmdON = "ZONA 3 VOL.45"
        Commands(1, 25).StrON = "*Z03VOL33" & Chr(13)
        Commands(1, 26).CmdON = "ZONA 3 VOL.60"
        Commands(1, 26).StrON = "*Z03VOL18" & Chr(13)
        Commands(1, 27).CmdON = "ZONA 3 MUTE ON"
        Commands(1, 27).StrON = "*Z03MTON" & Chr(13)
        Commands(1, 28).CmdON = "ZONA 3 MUTE OFF"
        Commands(1, 28).StrON = "*Z03MTOFF" & Chr(13)
        Commands(1, 29).CmdON = "ZONA 3 MUTE TOGGLE"
        Commands(1, 29).StrON = "*Z03MUTE" & Chr(13)
        Commands(1, 29).Macrable = False
        Commands(1, 30).CmdON = "ZONA 3 VOL.UP-RAMP"
        Commands(1, 30).StrON = "*Z03VOL++" & Chr(13)
        Commands(1, 30).CmdOFF = "ZONA 3 RAMP HOLD"
        Commands(1, 30).StrOFF = "*Z03VHLD" & Chr(13)
        Commands(1, 30).Macrable = False
        Commands(1, 31).CmdON = "ZONA 3 VOL.DOWN-RAMP"
        Commands(1, 31).StrON = "*Z03VOL--" & Chr(13)
        Commands(1, 31).CmdOFF = "ZONA 3 RAMP HOLD"
        Commands(1, 31).StrOFF = "*Z03VHLD" & Chr(13)
        Commands(1, 31).Macrable = False
        Commands(1, 32).CmdON = "ZONA 3 VOL.UP STEP"
        Commands(1, 32).StrON = "*Z03VOL+" & Chr(13)
        Commands(1, 32).Macrable = False
        Commands(1, 33).CmdON = "ZONA 3 VOL.DOWN STEP"
        Commands(1, 33).StrON = "*Z03VOL-" & Chr(13)
        Commands(1, 33).Macrable = False
        ' Zone 4 starts at 1 + 11 × 3 = 34. From this zone on, the ramp entries assign StrOFF
        ' before CmdOFF, which gives the same result as the order used for zones 1 to 3.
        Commands(1, 34).CmdON = "ZONA 4 VOL.15"
        Commands(1, 34).StrON = "*Z04VOL63" & Chr(13)
        Commands(1, 35).CmdON = "ZONA 4 VOL.30"
        Commands(1, 35).StrON = "*Z04VOL48" & Chr(13)
        Commands(1, 36).CmdON = "ZONA 4 VOL.45"
        Commands(1, 36).StrON = "*Z04VOL33" & Chr(13)
        Commands(1, 37).CmdON = "ZONA 4 VOL.60"
        Commands(1, 37).StrON = "*Z04VOL18" & Chr(13)
        Commands(1, 38).CmdON = "ZONA 4 MUTE ON"
        Commands(1, 38).StrON = "*Z04MTON" & Chr(13)
        Commands(1, 39).CmdON = "ZONA 4 MUTE OFF"
        Commands(1, 39).StrON = "*Z04MTOFF" & Chr(13)
        Commands(1, 40).CmdON = "ZONA 4 MUTE TOGGLE"
        Commands(1, 40).StrON = "*Z04MUTE" & Chr(13)
        Commands(1, 40).Macrable = False
        Commands(1, 41).CmdON = "ZONA 4 VOL.UP-RAMP"
        Commands(1, 41).StrON = "*Z04VOL++" & Chr(13)
        ' The hold string is assigned before its label here, but each ramp still ends with the
        ' same pair of values as the zone 1 to 3 ramps.
        Commands(1, 41).StrOFF = "*Z04VHLD" & Chr(13)
        Commands(1, 41).CmdOFF = "ZONA 4 RAMP HOLD"
        Commands(1, 41).Macrable = False
        Commands(1, 42).CmdON = "ZONA 4 VOL.DOWN-RAMP"
        Commands(1, 42).StrON = "*Z04VOL--" & Chr(13)
        Commands(1, 42).StrOFF = "*Z04VHLD" & Chr(13)
        Commands(1, 42).CmdOFF = "ZONA 4 RAMP HOLD"
        Commands(1, 42).Macrable = False
        Commands(1, 43).CmdON = "ZONA 4 VOL.UP STEP"
        Commands(1, 43).StrON = "*Z04VOL+" & Chr(13)
        Commands(1, 43).Macrable = False
        Commands(1, 44).CmdON = "ZONA 4 VOL.DOWN STEP"
        Commands(1, 44).StrON = "*Z04VOL-" & Chr(13)
        Commands(1, 44).Macrable = False
        Commands(1, 45).CmdON = "ZONA 5 VOL.15"
        Commands(1, 45).StrON = "*Z05VOL63" & Chr(13)
        Commands(1, 46).CmdON = "ZONA 5 VOL.30"
        Commands(1, 46).StrON = "*Z05VOL48" & Chr(13)
        Commands(1, 47).CmdON = "ZONA 5 VOL.45"
        Commands(1, 47).StrON = "*Z05VOL33" & Chr(13)
        Commands(1, 48).CmdON = "ZONA 5 VOL.60"
        Commands(1, 48).StrON = "*Z05VOL18" & Chr(13)
        Commands(1, 49).CmdON = "ZONA 5 MUTE ON"
        Commands(1, 49).StrON = "*Z05MTON" & Chr(13)
        Commands(1, 50).CmdON = "ZONA 5 MUTE OFF"
        Commands(1, 50).StrON = "*Z05MTOFF" & Chr(13)
        Commands(1, 51).CmdON = "ZONA 5 MUTE TOGGLE"
        Commands(1, 51).StrON = "*Z05MUTE" & Chr(13)
        Commands(1, 51).Macrable = False
        Commands(1, 52).CmdON = "ZONA 5 VOL.UP-RAMP"
        Commands(1, 52).StrON = "*Z05VOL++" & Chr(13)
        Commands(1, 52).StrOFF = "*Z05VHLD" & Chr(13)
        Commands(1, 52).CmdOFF = "ZONA 5 RAMP HOLD"
        Commands(1, 52).Macrable = False
        Commands(1, 53).CmdON = "ZONA 5 VOL.DOWN-RAMP"
        Commands(1, 53).StrON = "*Z05VOL--" & Chr(13)
        Commands(1, 53).StrOFF = "*Z05VHLD" & Chr(13)
        Commands(1, 53).CmdOFF = "ZONA 5 RAMP HOLD"
        Commands(1, 53).Macrable = False
        Commands(1, 54).CmdON = "ZONA 5 VOL.UP STEP"
        Commands(1, 54).StrON = "*Z05VOL+" & Chr(13)
        Commands(1, 54).Macrable = False
        Commands(1, 55).CmdON = "ZONA 5 VOL.DOWN STEP"
        Commands(1, 55).StrON = "*Z05VOL-" & Chr(13)
        Commands(1, 55).Macrable = False
        ' Zone 6 runs from 1 + 11 × 5 = 56 to 66, the highest row 1 index. Row 1 therefore needs
        ' eleven more slots in the second dimension than row 0's 55.
        Commands(1, 56).CmdON = "ZONA 6 VOL.15"
        Commands(1, 56).StrON = "*Z06VOL63" & Chr(13)
        Commands(1, 57).CmdON = "ZONA 6 VOL.30"
        Commands(1, 57).StrON = "*Z06VOL48" & Chr(13)
        Commands(1, 58).CmdON = "ZONA 6 VOL.45"
        Commands(1, 58).StrON = "*Z06VOL33" & Chr(13)
        Commands(1, 59).CmdON = "ZONA 6 VOL.60"
        Commands(1, 59).StrON = "*Z06VOL18" & Chr(13)
        Commands(1, 60).CmdON = "ZONA 6 MUTE ON"
        Commands(1, 60).StrON = "*Z06MTON" & Chr(13)
        Commands(1, 61).CmdON = "ZONA 6 MUTE OFF"
        Commands(1, 61).StrON = "*Z06MTOFF" & Chr(13)
        Commands(1, 62).CmdON = "ZONA 6 MUTE TOGGLE"
        Commands(1, 62).StrON = "*Z06MUTE" & Chr(13)
        Commands(1, 62).Macrable = False
        ' The zone 6 ramps follow the same pattern: both send the same zone hold string as their
        ' OFF half, and both are kept out of macros.
        Commands(1, 63).CmdON = "ZONA 6 VOL.UP-RAMP"
        Commands(1, 63).StrON = "*Z06VOL++" & Chr(13)
        Commands(1, 63).StrOFF = "*Z06VHLD" & Chr(13)
        Commands(1, 63).CmdOFF = "ZONA 6 RAMP HOLD"
        Commands(1, 63).Macrable = False
        Commands(1, 64).CmdON = "ZONA 6 VOL.DOWN-RAMP"
        Commands(1, 64).StrON = "*Z06VOL--" & Chr(13)
        Commands(1, 64).StrOFF = "*Z06VHLD" & Chr(13)
        Commands(1, 64).CmdOFF = "ZONA 6 RAMP HOLD"
        Commands(1, 64).Macrable = False
        Commands(1, 65).CmdON = "ZONA 6 VOL.UP STEP"
        Commands(1, 65).StrON = "*Z06VOL+" & Chr(13)
        Commands(1, 65).Macrable = False
        ' This is the last entry written. Any slot beyond 66 in row 1 or beyond 55 in row 0 is not
        ' touched, so entries placed there earlier remain in the table after this setup.
        Commands(1, 66).CmdON = "ZONA 6 VOL.DOWN STEP"
        Commands(1, 66).StrON = "*Z06VOL-" & Chr(13)
        Commands(1, 66).Macrable = False
        '--- VARIABLE INITIALIZATION ---

        SetDelays()

    End Sub
End Class
