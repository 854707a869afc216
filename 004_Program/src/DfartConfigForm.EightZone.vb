Option Strict Off
Option Explicit On

Imports BldCtrl

Partial Public Class DfartConfigForm
	Inherits System.Windows.Forms.Form
	
#Region "NVI8DSetup()"
	''' <summary>
	''' Fills the command table for the eight-zone controller. Group 0 holds power and input, group
	''' 1 holds volume and mute, and group 2 holds the source remote keys. Each entry pairs a
	''' display name (CmdON) with the string sent on the serial line (StrON). Ramp entries also
	''' carry a release pair (CmdOFF/StrOFF).
	''' </summary>
	Public Sub NVI8DSetup()
		' With Resume Next, a failing assignment is skipped silently and the next line runs. A bad
		' index therefore leaves that one slot unchanged, and SetDelays at the end is still
		' reached.
		On Error Resume Next
		' This is the value 2, not a rate in bits per second. Keep it in step with whatever reads
		' BaudRate for this device.
		BaudRate = 2
		' Must match the eight zone blocks written below in groups 0 and 1. Adding or removing a
		' zone means changing this count and both blocks together.
		Zones = 8
        ' Group 0 layout: slot 1 is the all-off command, then nine slots per zone starting at 2 +
        ' 9 × (zone − 1). For example, zone 3 starts at 2 + 18 = 20. Slot 0 of every group is
        ' never written here, so numbering starts at 1.
        Commands(0, 1).CmdON = "SPEGNITUTTO"
        ' Every device string in this table ends with Chr(13), a carriage return, as its
        ' terminator. New entries need the same ending to match the rest.
        Commands(0, 1).StrON = "*ALLOFF" & Chr(13)
        ' Order inside each zone block is fixed: ON, OFF, power toggle, then inputs 1 to 6.
        ' Inserting an entry shifts every later slot in the group.
        Commands(0, 2).CmdON = "ZONA 1 ON"
        ' Zone numbers in device strings are always two digits, zero-padded, from Z01 to Z08.
        Commands(0, 2).StrON = "*Z01ON" & Chr(13)
        ' OFF sits at offset 1 of the zone block, straight after ON, so for zone z its slot is 3 +
        ' 9 × (z − 1). Here z = 1 gives slot 3. Like ON, it names a fixed state, so sending it
        ' twice gives the same result as sending it once.
        Commands(0, 3).CmdON = "ZONA 1 OFF"
        ' The OFF string differs from the ON string only in its last word before the carriage
        ' return. The zone digits stay the same within each pair.
        Commands(0, 3).StrON = "*Z01OFF" & Chr(13)
        ' The power toggle's effect depends on the zone's current state, unlike the ON and OFF
        ' entries above it.
        Commands(0, 4).CmdON = "ZONA 1 PWR-TOGGLE"
        ' The toggle string is the ON string with OFF appended, so "*Z01ON" is the leading part of
        ' "*Z01ONOFF". Only the full text up to the carriage return tells the two apart, so each
        ' entry keeps its own complete string.
        Commands(0, 4).StrON = "*Z01ONOFF" & Chr(13)
        ' Every toggle, ramp and single-step entry in this table sets Macrable = False. Absolute
        ' commands (ON, OFF, INPUT n, fixed volumes, mute on and mute off) leave Macrable as it
        ' was.
        Commands(0, 4).Macrable = False
        ' Inputs 1 to 6 sit at offsets 3 to 8 within the zone block. The digit after SRC matches
        ' the input number.
        Commands(0, 5).CmdON = "ZONA 1 INPUT 1"
        ' Input n of zone z lands at 2 + 9 × (z − 1) + 2 + n. For zone 1 and input 1 this gives 2
        ' + 0 + 3 = 5. Input 6 gives 2 + 0 + 8 = 10, the last slot of the block.
        Commands(0, 5).StrON = "*Z01SRC1" & Chr(13)
        Commands(0, 6).CmdON = "ZONA 1 INPUT 2"
        Commands(0, 6).StrON = "*Z01SRC2" & Chr(13)
        Commands(0, 7).CmdON = "ZONA 1 INPUT 3"
        Commands(0, 7).StrON = "*Z01SRC3" & Chr(13)
        Commands(0, 8).CmdON = "ZONA 1 INPUT 4"
        ' Input 4 of zone 1 at 2 + 0 + 6 = 8. Each step up in input number moves one slot and
        ' raises the SRC digit by one.
        Commands(0, 8).StrON = "*Z01SRC4" & Chr(13)
        Commands(0, 9).CmdON = "ZONA 1 INPUT 5"
        Commands(0, 9).StrON = "*Z01SRC5" & Chr(13)
        Commands(0, 10).CmdON = "ZONA 1 INPUT 6"
        ' Slot 10 closes the zone 1 block, which holds nine entries from slot 2 through slot 10.
        ' The next block has to begin at 11 for the per-zone formula to hold.
        Commands(0, 10).StrON = "*Z01SRC6" & Chr(13)
        ' Zone 2 block starts at slot 11 (2 + 9 × 1).
        Commands(0, Input2Index).CmdON = "ZONA 2 ON"
        ' The slot here comes from the named value Input2Index, not a literal. Whatever it
        ' evaluates to decides which slot gets ZONA 2 ON. The following entries start at 12, so
        ' the block stays contiguous only when it is 11. With Resume Next active, an out-of-range
        ' value skips both assignments without raising an error.
        Commands(0, Input2Index).StrON = "*Z02ON" & Chr(13)
        ' The display name and the device string both carry the zone number, in two different
        ' forms (ZONA 2 and Z02). Copying a block to make another zone means changing both forms
        ' in every entry.
        Commands(0, 12).CmdON = "ZONA 2 OFF"
        Commands(0, 12).StrON = "*Z02OFF" & Chr(13)
        Commands(0, 13).CmdON = "ZONA 2 PWR-TOGGLE"
        Commands(0, 13).StrON = "*Z02ONOFF" & Chr(13)
        ' Toggles always sit at offset 2 of a zone block, at slot 4 + 9 × (z − 1). Zone 2 gives
        ' 13. The eight toggles in group 0 are at 4, 13, 22, 31, 40, 49, 58 and 67.
        Commands(0, 13).Macrable = False
        ' Input 1 of zone 2 is at 2 + 9 + 3 = 14. Every input in this block sits 9 slots past the
        ' same input in zone 1.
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
        ' Slot 19 ends zone 2. It is 2 + 9 × 2 − 1, the slot just before zone 3 begins.
        Commands(0, 19).StrON = "*Z02SRC6" & Chr(13)
        ' Zone 3 block, slots 20 to 28.
        Commands(0, 20).CmdON = "ZONA 3 ON"
        ' Zone 3 ON is at 2 + 9 × 2 = 20, matching the group 0 formula.
        Commands(0, 20).StrON = "*Z03ON" & Chr(13)
        Commands(0, 21).CmdON = "ZONA 3 OFF"
        Commands(0, 21).StrON = "*Z03OFF" & Chr(13)
        Commands(0, 22).CmdON = "ZONA 3 PWR-TOGGLE"
        Commands(0, 22).StrON = "*Z03ONOFF" & Chr(13)
        ' The zone 3 toggle at 22 is excluded from macros, like every other state-dependent entry
        ' in the table.
        Commands(0, 22).Macrable = False
        Commands(0, 23).CmdON = "ZONA 3 INPUT 1"
        Commands(0, 23).StrON = "*Z03SRC1" & Chr(13)
        Commands(0, 24).CmdON = "ZONA 3 INPUT 2"
        Commands(0, 24).StrON = "*Z03SRC2" & Chr(13)
        Commands(0, 25).CmdON = "ZONA 3 INPUT 3"
        ' Input 3 of zone 3 is at 20 + 2 + 3 = 25.
        Commands(0, 25).StrON = "*Z03SRC3" & Chr(13)
        Commands(0, 26).CmdON = "ZONA 3 INPUT 4"
        Commands(0, 26).StrON = "*Z03SRC4" & Chr(13)
        Commands(0, 27).CmdON = "ZONA 3 INPUT 5"
        Commands(0, 27).StrON = "*Z03SRC5" & Chr(13)
        Commands(0, 28).CmdON = "ZONA 3 INPUT 6"
        ' Input 6 of zone 3 is at 2 + 18 + 8 = 28, the end of the block.
        Commands(0, 28).StrON = "*Z03SRC6" & Chr(13)
        ' Zone 4 block, slots 29 to 37.
        Commands(0, 29).CmdON = "ZONA 4 ON"
        ' The zone 4 block opens at 2 + 9 × 3 = 29.
        Commands(0, 29).StrON = "*Z04ON" & Chr(13)
        Commands(0, 30).CmdON = "ZONA 4 OFF"
        Commands(0, 30).StrON = "*Z04OFF" & Chr(13)
        Commands(0, 31).CmdON = "ZONA 4 PWR-TOGGLE"
        Commands(0, 31).StrON = "*Z04ONOFF" & Chr(13)
        Commands(0, 31).Macrable = False
        ' This slot comes from MAXSTRING. The zone 4 block runs from 29 to 37 and input 1 sits at
        ' offset 3, so the layout expects 29 + 3 = 32 here. The same name is used at the expected
        ' position 32 in groups 1 and 2 as well. Any other value moves this entry, and this
        ' routine then leaves group 0 slot 32 untouched.
        Commands(0, MAXSTRING).CmdON = "ZONA 4 INPUT 1"
        Commands(0, MAXSTRING).StrON = "*Z04SRC1" & Chr(13)
        Commands(0, 33).CmdON = "ZONA 4 INPUT 2"
        Commands(0, 33).StrON = "*Z04SRC2" & Chr(13)
        Commands(0, 34).CmdON = "ZONA 4 INPUT 3"
        Commands(0, 34).StrON = "*Z04SRC3" & Chr(13)
        Commands(0, 35).CmdON = "ZONA 4 INPUT 4"
        Commands(0, 35).StrON = "*Z04SRC4" & Chr(13)
        ' This slot comes from MAXCMDINMACRO. Input 5 of zone 4 falls at 29 + 7 = 36. The name
        ' appears again at the expected position 36 in groups 1 and 2, so all three uses rely on
        ' the same value.
        Commands(0, MAXCMDINMACRO).CmdON = "ZONA 4 INPUT 5"
        Commands(0, MAXCMDINMACRO).StrON = "*Z04SRC5" & Chr(13)
        Commands(0, 37).CmdON = "ZONA 4 INPUT 6"
        ' Slot 37 closes zone 4, completing nine entries from 29.
        Commands(0, 37).StrON = "*Z04SRC6" & Chr(13)
        ' Zone 5 block, slots 38 to 46.
        Commands(0, 38).CmdON = "ZONA 5 ON"
        ' Zone 5 ON is at 2 + 9 × 4 = 38.
        Commands(0, 38).StrON = "*Z05ON" & Chr(13)
        Commands(0, 39).CmdON = "ZONA 5 OFF"
        Commands(0, 39).StrON = "*Z05OFF" & Chr(13)
        Commands(0, 40).CmdON = "ZONA 5 PWR-TOGGLE"
        Commands(0, 40).StrON = "*Z05ONOFF" & Chr(13)
        ' The zone 5 toggle is at 38 + 2 = 40.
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
        ' Zone 5 ends at 46. Its six inputs follow the same SRC digit pattern as the other zones.
        Commands(0, 46).StrON = "*Z05SRC6" & Chr(13)
        ' Zone 6 block, slots 47 to 55.
        Commands(0, 47).CmdON = "ZONA 6 ON"
        ' Zone 6 ON is at 2 + 9 × 5 = 47.
        Commands(0, 47).StrON = "*Z06ON" & Chr(13)
        Commands(0, 48).CmdON = "ZONA 6 OFF"
        Commands(0, 48).StrON = "*Z06OFF" & Chr(13)
        Commands(0, 49).CmdON = "ZONA 6 PWR-TOGGLE"
        Commands(0, 49).StrON = "*Z06ONOFF" & Chr(13)
        ' The zone 6 toggle is at 47 + 2 = 49.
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
        ' Zone 6 ends at 55, which is 2 + 9 × 6 − 1.
        Commands(0, 55).StrON = "*Z06SRC6" & Chr(13)
        ' Zone 7 block, slots 56 to 64.
        Commands(0, 56).CmdON = "ZONA 7 ON"
        ' Zone 7 ON is at 2 + 9 × 6 = 56.
        Commands(0, 56).StrON = "*Z07ON" & Chr(13)
        Commands(0, 57).CmdON = "ZONA 7 OFF"
        Commands(0, 57).StrON = "*Z07OFF" & Chr(13)
        Commands(0, 58).CmdON = "ZONA 7 PWR-TOGGLE"
        Commands(0, 58).StrON = "*Z07ONOFF" & Chr(13)
        ' The zone 7 toggle is at 56 + 2 = 58.
        Commands(0, 58).Macrable = False
        Commands(0, 59).CmdON = "ZONA 7 INPUT 1"
        Commands(0, 59).StrON = "*Z07SRC1" & Chr(13)
        Commands(0, 60).CmdON = "ZONA 7 INPUT 2"
        Commands(0, 60).StrON = "*Z07SRC2" & Chr(13)
        ' Input 3 of zone 7 is at 56 + 5 = 61.
        Commands(0, 61).CmdON = "ZONA 7 INPUT 3"
        Commands(0, 61).StrON = "*Z07SRC3" & Chr(13)
        Commands(0, 62).CmdON = "ZONA 7 INPUT 4"
        Commands(0, 62).StrON = "*Z07SRC4" & Chr(13)
        Commands(0, 63).CmdON = "ZONA 7 INPUT 5"
        Commands(0, 63).StrON = "*Z07SRC5" & Chr(13)
        Commands(0, 64).CmdON = "ZONA 7 INPUT 6"
        Commands(0, 64).StrON = "*Z07SRC6" & Chr(13)
        ' Zone 8 block, slots 65 to 73. Group 0 entries above 73 are not touched by this routine
        ' and keep whatever they held before the call.
        Commands(0, 65).CmdON = "ZONA 8 ON"
        ' Zone 8 ON is at 2 + 9 × 7 = 65, the start of the last block in group 0.
        Commands(0, 65).StrON = "*Z08ON" & Chr(13)
        Commands(0, 66).CmdON = "ZONA 8 OFF"
        Commands(0, 66).StrON = "*Z08OFF" & Chr(13)
        Commands(0, 67).CmdON = "ZONA 8 PWR-TOGGLE"
        Commands(0, 67).StrON = "*Z08ONOFF" & Chr(13)
        ' The zone 8 toggle at 67 is the last of the eight Macrable = False entries in group 0.
        Commands(0, 67).Macrable = False
        Commands(0, 68).CmdON = "ZONA 8 INPUT 1"
        Commands(0, 68).StrON = "*Z08SRC1" & Chr(13)
        Commands(0, 69).CmdON = "ZONA 8 INPUT 2"
        Commands(0, 69).StrON = "*Z08SRC2" & Chr(13)
        Commands(0, 70).CmdON = "ZONA 8 INPUT 3"
        Commands(0, 70).StrON = "*Z08SRC3" & Chr(13)
        ' Input 4 of zone 8 is at 65 + 6 = 71.
        Commands(0, 71).CmdON = "ZONA 8 INPUT 4"
        Commands(0, 71).StrON = "*Z08SRC4" & Chr(13)
        Commands(0, 72).CmdON = "ZONA 8 INPUT 5"
        Commands(0, 72).StrON = "*Z08SRC5" & Chr(13)
        Commands(0, 73).CmdON = "ZONA 8 INPUT 6"
        ' Slot 73 is the final group 0 entry, 2 + 9 × 8 − 1. Group 0 gets 73 entries in all: the
        ' all-off command plus 8 zones × 9.
        Commands(0, 73).StrON = "*Z08SRC6" & Chr(13)
        ' Group 1 layout: eleven slots per zone, starting at 1 + 11 × (zone − 1). The order is
        ' four fixed volumes, mute on, mute off, mute toggle, up ramp, down ramp, up step, down
        ' step. For example, zone 5 starts at 1 + 44 = 45.
        Commands(1, 1).CmdON = "ZONA 1 VOL.15"
        ' Fixed volumes are sent as 78 minus the level shown in the name. For example, VOL.15
        ' sends 63, VOL.30 sends 48, VOL.45 sends 33 and VOL.60 sends 18. A higher displayed level
        ' therefore sends a smaller number, and a new preset has to follow the same sum to line up
        ' with these four.
        Commands(1, 1).StrON = "*Z01VOL63" & Chr(13)
        ' Fixed volume presets sit at offsets 0 to 3 of each volume block, in rising display order
        ' 15, 30, 45 and 60, each 15 apart. The numbers sent step down by 15 in the same order:
        ' 63, 48, 33 and 18.
        Commands(1, 2).CmdON = "ZONA 1 VOL.30"
        Commands(1, 2).StrON = "*Z01VOL48" & Chr(13)
        Commands(1, 3).CmdON = "ZONA 1 VOL.45"
        Commands(1, 3).StrON = "*Z01VOL33" & Chr(13)
        Commands(1, 4).CmdON = "ZONA 1 VOL.60"
        ' VOL.60 is the highest displayed preset here and sends 18, the smallest of the four
        ' numbers.
        Commands(1, 4).StrON = "*Z01VOL18" & Chr(13)
        ' Mute on and mute off are absolute, so repeating either leaves the same state. Only the
        ' toggle a few slots later depends on the prior state.
        Commands(1, 5).CmdON = "ZONA 1 MUTE ON"
        ' Mute on sits at offset 4 of the volume block, at slot 1 + 11 × (z − 1) + 4. Zone 1 gives
        ' 5.
        Commands(1, 5).StrON = "*Z01MTON" & Chr(13)
        Commands(1, 6).CmdON = "ZONA 1 MUTE OFF"
        ' Mute off is at offset 5, one slot after mute on, so each zone's absolute mute pair is
        ' always adjacent.
        Commands(1, 6).StrON = "*Z01MTOFF" & Chr(13)
        ' The mute toggle uses a different string stem (MUTE) from the absolute pair (MTON,
        ' MTOFF).
        Commands(1, 7).CmdON = "ZONA 1 MUTE TOGGLE"
        ' The mute toggle is at offset 6, and zone 1 gives 7. It is the first entry in each volume
        ' block that sets Macrable = False, and every later slot in the block does the same.
        Commands(1, 7).StrON = "*Z01MUTE" & Chr(13)
        Commands(1, 7).Macrable = False
        ' Ramp entries are the only ones in the table that set an OFF pair. StrON starts the ramp,
        ' and StrOFF (the hold string) is the matching release.
        Commands(1, 8).CmdON = "ZONA 1 VOL.UP-RAMP"
        ' The up ramp is at offset 7 of the block, which is slot 8 for zone 1.
        Commands(1, 8).StrON = "*Z01VOL++" & Chr(13)
        Commands(1, 8).CmdOFF = "ZONA 1 RAMP HOLD"
        ' CmdOFF is the display name for the release and StrOFF is the string sent for it. This
        ' routine writes these two fields only on ramp entries. Every other entry keeps whatever
        ' they held before.
        Commands(1, 8).StrOFF = "*Z01VHLD" & Chr(13)
        Commands(1, 8).Macrable = False
        ' The down ramp uses the same hold string as the up ramp of the same zone. One release
        ' stops either direction.
        Commands(1, 9).CmdON = "ZONA 1 VOL.DOWN-RAMP"
        ' The down ramp is at offset 8, directly after the up ramp. The two ramps of a zone share
        ' one CmdOFF text as well as one StrOFF string.
        Commands(1, 9).StrON = "*Z01VOL--" & Chr(13)
        Commands(1, 9).CmdOFF = "ZONA 1 RAMP HOLD"
        Commands(1, 9).StrOFF = "*Z01VHLD" & Chr(13)
        ' Both ramps of a zone are kept out of macros, as is their shared release.
        Commands(1, 9).Macrable = False
        ' Single steps send one + or one − and carry no OFF pair, unlike the ramps just above,
        ' which use ++ and −−.
        Commands(1, 10).CmdON = "ZONA 1 VOL.UP STEP"
        ' The up step is at offset 9, which is slot 10 for zone 1. Its string is the ramp string
        ' with one fewer plus sign: *Z01VOL+ against *Z01VOL++.
        Commands(1, 10).StrON = "*Z01VOL+" & Chr(13)
        Commands(1, 10).Macrable = False
        Commands(1, Input2Index).CmdON = "ZONA 1 VOL.DOWN STEP"
        ' Input2Index picks the slot again, this time in group 1. The down step is offset 10 of
        ' the zone 1 volume block, 1 + 10 = 11, and zone 2 starts at 12. The layout therefore
        ' relies on the same value 11 that groups 0 and 2 need at their own Input2Index entries.
        Commands(1, Input2Index).StrON = "*Z01VOL-" & Chr(13)
        Commands(1, Input2Index).Macrable = False
        ' Zone 2 volume block starts at slot 12 (1 + 11 × 1).
        Commands(1, 12).CmdON = "ZONA 2 VOL.15"
        ' Zone 2 VOL.15 is at 12 and sends 63, the same number as every zone's VOL.15.
        Commands(1, 12).StrON = "*Z02VOL63" & Chr(13)
        Commands(1, 13).CmdON = "ZONA 2 VOL.30"
        Commands(1, 13).StrON = "*Z02VOL48" & Chr(13)
        Commands(1, 14).CmdON = "ZONA 2 VOL.45"
        Commands(1, 14).StrON = "*Z02VOL33" & Chr(13)
        Commands(1, 15).CmdON = "ZONA 2 VOL.60"
        Commands(1, 15).StrON = "*Z02VOL18" & Chr(13)
        Commands(1, 16).CmdON = "ZONA 2 MUTE ON"
        Commands(1, 16).StrON = "*Z02MTON" & Chr(13)
        Commands(1, 17).CmdON = "ZONA 2 MUTE OFF"
        Commands(1, 17).StrON = "*Z02MTOFF" & Chr(13)
        Commands(1, 18).CmdON = "ZONA 2 MUTE TOGGLE"
        Commands(1, 18).StrON = "*Z02MUTE" & Chr(13)
        ' The zone 2 mute toggle is at 1 + 11 + 6 = 18.
        Commands(1, 18).Macrable = False
        Commands(1, 19).CmdON = "ZONA 2 VOL.UP-RAMP"
        Commands(1, 19).StrON = "*Z02VOL++" & Chr(13)
        Commands(1, 19).CmdOFF = "ZONA 2 RAMP HOLD"
        ' Each zone's ramps carry a hold string with that zone's own number. Zone 2 uses *Z02VHLD
        ' for both its up and down ramp.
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
        ' The zone 2 down step at 22 = 11 × 2 closes the block. Every volume block ends at a
        ' multiple of 11.
        Commands(1, 22).Macrable = False
        ' Zone 3 volume block, slots 23 to 33.
        Commands(1, 23).CmdON = "ZONA 3 VOL.15"
        ' Zone 3 VOL.15 is at 1 + 22 = 23.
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
        ' The zone 3 up ramp is at 23 + 7 = 30.
        Commands(1, 30).StrON = "*Z03VOL++" & Chr(13)
        Commands(1, 30).CmdOFF = "ZONA 3 RAMP HOLD"
        Commands(1, 30).StrOFF = "*Z03VHLD" & Chr(13)
        Commands(1, 30).Macrable = False
        Commands(1, 31).CmdON = "ZONA 3 VOL.DOWN-RAMP"
        Commands(1, 31).StrON = "*Z03VOL--" & Chr(13)
        Commands(1, 31).CmdOFF = "ZONA 3 RAMP HOLD"
        Commands(1, 31).StrOFF = "*Z03VHLD" & Chr(13)
        Commands(1, 31).Macrable = False
        ' This slot comes from MAXSTRING. Zone 3's up step is offset 9 of a block that starts at
        ' 23, so the layout expects 32 here, the same position the name takes in groups 0 and 2.
        Commands(1, MAXSTRING).CmdON = "ZONA 3 VOL.UP STEP"
        Commands(1, MAXSTRING).StrON = "*Z03VOL+" & Chr(13)
        Commands(1, MAXSTRING).Macrable = False
        Commands(1, 33).CmdON = "ZONA 3 VOL.DOWN STEP"
        Commands(1, 33).StrON = "*Z03VOL-" & Chr(13)
        ' Zone 3 ends at 33 = 11 × 3.
        Commands(1, 33).Macrable = False
        ' Zone 4 volume block, slots 34 to 44.
        Commands(1, 34).CmdON = "ZONA 4 VOL.15"
        ' The zone 4 volume block opens at 1 + 33 = 34.
        Commands(1, 34).StrON = "*Z04VOL63" & Chr(13)
        Commands(1, 35).CmdON = "ZONA 4 VOL.30"
        Commands(1, 35).StrON = "*Z04VOL48" & Chr(13)
        ' This slot comes from MAXCMDINMACRO. VOL.45 is offset 2 of the zone 4 block that starts
        ' at 34, so 34 + 2 = 36 is expected, the same position as in groups 0 and 2.
        Commands(1, MAXCMDINMACRO).CmdON = "ZONA 4 VOL.45"
        Commands(1, MAXCMDINMACRO).StrON = "*Z04VOL33" & Chr(13)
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
        Commands(1, 41).CmdOFF = "ZONA 4 RAMP HOLD"
        Commands(1, 41).StrOFF = "*Z04VHLD" & Chr(13)
        ' The zone 4 up ramp is at 34 + 7 = 41, and its release is *Z04VHLD.
        Commands(1, 41).Macrable = False
        Commands(1, 42).CmdON = "ZONA 4 VOL.DOWN-RAMP"
        Commands(1, 42).StrON = "*Z04VOL--" & Chr(13)
        Commands(1, 42).CmdOFF = "ZONA 4 RAMP HOLD"
        Commands(1, 42).StrOFF = "*Z04VHLD" & Chr(13)
        Commands(1, 42).Macrable = False
        Commands(1, 43).CmdON = "ZONA 4 VOL.UP STEP"
        Commands(1, 43).StrON = "*Z04VOL+" & Chr(13)
        Commands(1, 43).Macrable = False
        Commands(1, 44).CmdON = "ZONA 4 VOL.DOWN STEP"
        Commands(1, 44).StrON = "*Z04VOL-" & Chr(13)
        ' The zone 4 down step is at 44 = 11 × 4.
        Commands(1, 44).Macrable = False
        ' Zone 5 volume block, slots 45 to 55.
        Commands(1, 45).CmdON = "ZONA 5 VOL.15"
        ' Zone 5 VOL.15 is at 1 + 44 = 45, the start given in the group 1 layout example.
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
        ' The zone 5 mute toggle is at 45 + 6 = 51.
        Commands(1, 51).Macrable = False
        Commands(1, 52).CmdON = "ZONA 5 VOL.UP-RAMP"
        Commands(1, 52).StrON = "*Z05VOL++" & Chr(13)
        Commands(1, 52).CmdOFF = "ZONA 5 RAMP HOLD"
        Commands(1, 52).StrOFF = "*Z05VHLD" & Chr(13)
        Commands(1, 52).Macrable = False
        Commands(1, 53).CmdON = "ZONA 5 VOL.DOWN-RAMP"
        Commands(1, 53).StrON = "*Z05VOL--" & Chr(13)
        Commands(1, 53).CmdOFF = "ZONA 5 RAMP HOLD"
        Commands(1, 53).StrOFF = "*Z05VHLD" & Chr(13)
        Commands(1, 53).Macrable = False
        Commands(1, 54).CmdON = "ZONA 5 VOL.UP STEP"
        Commands(1, 54).StrON = "*Z05VOL+" & Chr(13)
        Commands(1, 54).Macrable = False
        Commands(1, 55).CmdON = "ZONA 5 VOL.DOWN STEP"
        Commands(1, 55).StrON = "*Z05VOL-" & Chr(13)
        ' Zone 5 ends at 55 = 11 × 5.
        Commands(1, 55).Macrable = False
        ' Zone 6 volume block, slots 56 to 66.
        Commands(1, 56).CmdON = "ZONA 6 VOL.15"
        ' Zone 6 starts at 1 + 55 = 56.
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
        Commands(1, 63).CmdON = "ZONA 6 VOL.UP-RAMP"
        Commands(1, 63).StrON = "*Z06VOL++" & Chr(13)
        Commands(1, 63).CmdOFF = "ZONA 6 RAMP HOLD"
        Commands(1, 63).StrOFF = "*Z06VHLD" & Chr(13)
        Commands(1, 63).Macrable = False
        Commands(1, 64).CmdON = "ZONA 6 VOL.DOWN-RAMP"
        Commands(1, 64).StrON = "*Z06VOL--" & Chr(13)
        Commands(1, 64).CmdOFF = "ZONA 6 RAMP HOLD"
        Commands(1, 64).StrOFF = "*Z06VHLD" & Chr(13)
        Commands(1, 64).Macrable = False
        Commands(1, 65).CmdON = "ZONA 6 VOL.UP STEP"
        Commands(1, 65).StrON = "*Z06VOL+" & Chr(13)
        Commands(1, 65).Macrable = False
        Commands(1, 66).CmdON = "ZONA 6 VOL.DOWN STEP"
        Commands(1, 66).StrON = "*Z06VOL-" & Chr(13)
        ' Zone 6 ends at 66 = 11 × 6.
        Commands(1, 66).Macrable = False
        ' Zone 7 volume block, slots 67 to 77.
        Commands(1, 67).CmdON = "ZONA 7 VOL.15"
        ' Zone 7 starts at 1 + 66 = 67.
        Commands(1, 67).StrON = "*Z07VOL63" & Chr(13)
        Commands(1, 68).CmdON = "ZONA 7 VOL.30"
        Commands(1, 68).StrON = "*Z07VOL48" & Chr(13)
        Commands(1, 69).CmdON = "ZONA 7 VOL.45"
        Commands(1, 69).StrON = "*Z07VOL33" & Chr(13)
        Commands(1, 70).CmdON = "ZONA 7 VOL.60"
        Commands(1, 70).StrON = "*Z07VOL18" & Chr(13)
        Commands(1, 71).CmdON = "ZONA 7 MUTE ON"
        Commands(1, 71).StrON = "*Z07MTON" & Chr(13)
        Commands(1, 72).CmdON = "ZONA 7 MUTE OFF"
        Commands(1, 72).StrON = "*Z07MTOFF" & Chr(13)
        Commands(1, 73).CmdON = "ZONA 7 MUTE TOGGLE"
        Commands(1, 73).StrON = "*Z07MUTE" & Chr(13)
        Commands(1, 73).Macrable = False
        Commands(1, 74).CmdON = "ZONA 7 VOL.UP-RAMP"
        Commands(1, 74).StrON = "*Z07VOL++" & Chr(13)
        Commands(1, 74).CmdOFF = "ZONA 7 RAMP HOLD"
        Commands(1, 74).StrOFF = "*Z07VHLD" & Chr(13)
        Commands(1, 74).Macrable = False
        Commands(1, 75).CmdON = "ZONA 7 VOL.DOWN-RAMP"
        Commands(1, 75).StrON = "*Z07VOL--" & Chr(13)
        Commands(1, 75).CmdOFF = "ZONA 7 RAMP HOLD"
        Commands(1, 75).StrOFF = "*Z07VHLD" & Chr(13)
        Commands(1, 75).Macrable = False
        Commands(1, 76).CmdON = "ZONA 7 VOL.UP STEP"
        Commands(1, 76).StrON = "*Z07VOL+" & Chr(13)
        Commands(1, 76).Macrable = False
        Commands(1, 77).CmdON = "ZONA 7 VOL.DOWN STEP"
        Commands(1, 77).StrON = "*Z07VOL-" & Chr(13)
        ' Zone 7 ends at 77 = 11 × 7.
        Commands(1, 77).Macrable = False
        ' Zone 8 volume block, slots 78 to 88. Group 1 entries above 88 are not touched by this
        ' routine.
        Commands(1, 78).CmdON = "ZONA 8 VOL.15"
        ' Zone 8 starts at 1 + 77 = 78.
        Commands(1, 78).StrON = "*Z08VOL63" & Chr(13)
        Commands(1, 79).CmdON = "ZONA 8 VOL.30"
        Commands(1, 79).StrON = "*Z08VOL48" & Chr(13)
        Commands(1, 80).CmdON = "ZONA 8 VOL.45"
        Commands(1, 80).StrON = "*Z08VOL33" & Chr(13)
        Commands(1, 81).CmdON = "ZONA 8 VOL.60"
        Commands(1, 81).StrON = "*Z08VOL18" & Chr(13)
        Commands(1, 82).CmdON = "ZONA 8 MUTE ON"
        ' Zone 8 mute on is at 78 + 4 = 82.
        Commands(1, 82).StrON = "*Z08MTON" & Chr(13)
        Commands(1, 83).CmdON = "ZONA 8 MUTE OFF"
        Commands(1, 83).StrON = "*Z08MTOFF" & Chr(13)
        Commands(1, 84).CmdON = "ZONA 8 MUTE TOGGLE"
        Commands(1, 84).StrON = "*Z08MUTE" & Chr(13)
        Commands(1, 84).Macrable = False
        Commands(1, 85).CmdON = "ZONA 8 VOL.UP-RAMP"
        Commands(1, 85).StrON = "*Z08VOL++" & Chr(13)
        Commands(1, 85).CmdOFF = "ZONA 8 RAMP HOLD"
        Commands(1, 85).StrOFF = "*Z08VHLD" & Chr(13)
        ' The zone 8 up ramp is at 85. Across group 1 the ramps fill 16 slots, two per zone, and
        ' they are the only 16 entries given an OFF pair.
        Commands(1, 85).Macrable = False
        Commands(1, 86).CmdON = "ZONA 8 VOL.DOWN-RAMP"
        Commands(1, 86).StrON = "*Z08VOL--" & Chr(13)
        Commands(1, 86).CmdOFF = "ZONA 8 RAMP HOLD"
        Commands(1, 86).StrOFF = "*Z08VHLD" & Chr(13)
        Commands(1, 86).Macrable = False
        Commands(1, 87).CmdON = "ZONA 8 VOL.UP STEP"
        Commands(1, 87).StrON = "*Z08VOL+" & Chr(13)
        Commands(1, 87).Macrable = False
        Commands(1, 88).CmdON = "ZONA 8 VOL.DOWN STEP"
        Commands(1, 88).StrON = "*Z08VOL-" & Chr(13)
        ' Slot 88 = 11 × 8 is the last group 1 entry. In the whole routine 48 entries get Macrable
        ' = False: the 8 power toggles in group 0 plus 5 per zone in group 1 (mute toggle, two
        ' ramps and two steps).
        Commands(1, 88).Macrable = False
        ' Group 2 layout: 33 slots per source, starting at 1 + 33 × (source − 1). Each block holds
        ' 23 KEY entries followed by 10 HKEY entries. For example, source 4 starts at 1 + 99 =
        ' 100.
        Commands(2, 1).CmdON = "SRC1-KEY 0"
        ' Key strings are built as *S, then the source digit, then the key word, then a trailing
        ' 1. Every key in every source keeps that trailing 1 before the carriage return.
        Commands(2, 1).StrON = "*S1ZERO1" & Chr(13)
        ' Digit keys 0 to 10 fill the first eleven slots of each source block, so KEY n sits at
        ' offset n.
        Commands(2, 2).CmdON = "SRC1-KEY 1"
        ' KEY 1 of source s sits at 1 + 33 × (s − 1) + 1, so source 1 gives slot 2. The key word
        ' in the string spells the digit out as ONE, while the display name shows it as a numeral.
        Commands(2, 2).StrON = "*S1ONE1" & Chr(13)
        Commands(2, 3).CmdON = "SRC1-KEY 2"
        Commands(2, 3).StrON = "*S1TWO1" & Chr(13)
        Commands(2, 4).CmdON = "SRC1-KEY 3"
        ' Digit words differ in length (ONE, THREE, SEVEN), so these strings have no fixed width.
        ' Only the leading *S plus source digit and the trailing 1 plus carriage return are fixed.
        Commands(2, 4).StrON = "*S1THREE1" & Chr(13)
        Commands(2, 5).CmdON = "SRC1-KEY 4"
        Commands(2, 5).StrON = "*S1FOUR1" & Chr(13)
        Commands(2, 6).CmdON = "SRC1-KEY 5"
        Commands(2, 6).StrON = "*S1FIVE1" & Chr(13)
        Commands(2, 7).CmdON = "SRC1-KEY 6"
        Commands(2, 7).StrON = "*S1SIX1" & Chr(13)
        Commands(2, 8).CmdON = "SRC1-KEY 7"
        Commands(2, 8).StrON = "*S1SEVEN1" & Chr(13)
        Commands(2, 9).CmdON = "SRC1-KEY 8"
        Commands(2, 9).StrON = "*S1EIGHT1" & Chr(13)
        Commands(2, 10).CmdON = "SRC1-KEY 9"
        Commands(2, 10).StrON = "*S1NINE1" & Chr(13)
        ' Input2Index chooses the slot here as well. KEY 10 belongs at offset 10 of source 1's
        ' block, slot 1 + 10 = 11, the same position this name takes in groups 0 and 1. TEN is the
        ' only two-digit key and has no HKEY counterpart.
        Commands(2, Input2Index).CmdON = "SRC1-KEY 10"
        Commands(2, Input2Index).StrON = "*S1TEN1" & Chr(13)
        ' Transport and function keys follow the digits in a fixed order: >>, <<, >, <, PAUSE,
        ' STOP, PLAY, ENT, CONT, SHUFFLE, GRP, DISC. These are offsets 11 to 22 in every source
        ' block.
        Commands(2, 12).CmdON = "SRC1-KEY >>"
        ' The display symbols map to different words: >> sends FFWD and << sends FRWD, while the
        ' single > and < below send FWD and RWD. In both directions the doubled symbol gets the
        ' longer word.
        Commands(2, 12).StrON = "*S1FFWD1" & Chr(13)
        Commands(2, 13).CmdON = "SRC1-KEY <<"
        Commands(2, 13).StrON = "*S1FRWD1" & Chr(13)
        Commands(2, 14).CmdON = "SRC1-KEY >"
        Commands(2, 14).StrON = "*S1FWD1" & Chr(13)
        Commands(2, 15).CmdON = "SRC1-KEY <"
        Commands(2, 15).StrON = "*S1RWD1" & Chr(13)
        Commands(2, 16).CmdON = "SRC1-KEY PAUSE"
        ' PAUSE, STOP and PLAY keep the same word in the display name and in the device string.
        Commands(2, 16).StrON = "*S1PAUSE1" & Chr(13)
        Commands(2, 17).CmdON = "SRC1-KEY STOP"
        Commands(2, 17).StrON = "*S1STOP1" & Chr(13)
        Commands(2, 18).CmdON = "SRC1-KEY PLAY"
        Commands(2, 18).StrON = "*S1PLAY1" & Chr(13)
        Commands(2, 19).CmdON = "SRC1-KEY ENT"
        ' The display name shortens this key to ENT, but the string spells ENTER. Here neither
        ' text can be made from the other by copying the word across.
        Commands(2, 19).StrON = "*S1ENTER1" & Chr(13)
        Commands(2, 20).CmdON = "SRC1-KEY CONT"
        Commands(2, 20).StrON = "*S1CONT1" & Chr(13)
        Commands(2, 21).CmdON = "SRC1-KEY SHUFFLE"
        ' SHUFFLE is sent as SHUF, while GRP, CONT and DISC keep their display spelling.
        Commands(2, 21).StrON = "*S1SHUF1" & Chr(13)
        Commands(2, 22).CmdON = "SRC1-KEY GRP"
        Commands(2, 22).StrON = "*S1GRP1" & Chr(13)
        Commands(2, 23).CmdON = "SRC1-KEY DISC"
        ' DISC at offset 22 is the last KEY entry of the block. Source 1 gives 1 + 22 = 23.
        Commands(2, 23).StrON = "*S1DISC1" & Chr(13)
        ' HKEY digits 0 to 9 close each source block at offsets 23 to 32. Their strings insert H
        ' right after the source digit, so each is otherwise the same as the matching KEY string.
        ' HKEY has no digit 10, which leaves 23 + 10 = 33 slots per source.
        Commands(2, 24).CmdON = "SRC1-HKEY 0"
        ' HKEY n of source s sits at 1 + 33 × (s − 1) + 23 + n, so HKEY 0 of source 1 is at 24.
        Commands(2, 24).StrON = "*S1HZERO1" & Chr(13)
        Commands(2, 25).CmdON = "SRC1-HKEY 1"
        Commands(2, 25).StrON = "*S1HONE1" & Chr(13)
        Commands(2, 26).CmdON = "SRC1-HKEY 2"
        Commands(2, 26).StrON = "*S1HTWO1" & Chr(13)
        Commands(2, 27).CmdON = "SRC1-HKEY 3"
        Commands(2, 27).StrON = "*S1HTHREE1" & Chr(13)
        ' HKEY 4 of source 1 is at 1 + 23 + 4 = 28.
        Commands(2, 28).CmdON = "SRC1-HKEY 4"
        Commands(2, 28).StrON = "*S1HFOUR1" & Chr(13)
        Commands(2, 29).CmdON = "SRC1-HKEY 5"
        Commands(2, 29).StrON = "*S1HFIVE1" & Chr(13)
        Commands(2, 30).CmdON = "SRC1-HKEY 6"
        Commands(2, 30).StrON = "*S1HSIX1" & Chr(13)
        Commands(2, 31).CmdON = "SRC1-HKEY 7"
        Commands(2, 31).StrON = "*S1HSEVEN1" & Chr(13)
        ' This slot comes from MAXSTRING. HKEY 8 of source 1 is at 1 + 23 + 8 = 32, the position
        ' the name also takes in groups 0 and 1, so all three uses depend on the same value.
        Commands(2, MAXSTRING).CmdON = "SRC1-HKEY 8"
        Commands(2, MAXSTRING).StrON = "*S1HEIGHT1" & Chr(13)
        Commands(2, 33).CmdON = "SRC1-HKEY 9"
        ' HKEY 9 at 33 ends source 1. Every source block ends at a multiple of 33.
        Commands(2, 33).StrON = "*S1HNINE1" & Chr(13)
        ' Source 2 block, slots 34 to 66.
        Commands(2, 34).CmdON = "SRC2-KEY 0"
        ' Source 2 starts at 1 + 33 = 34. The source digit changes from S1 to S2 in every string,
        ' while the key words and their order repeat exactly.
        Commands(2, 34).StrON = "*S2ZERO1" & Chr(13)
        Commands(2, 35).CmdON = "SRC2-KEY 1"
        Commands(2, 35).StrON = "*S2ONE1" & Chr(13)
        ' This slot comes from MAXCMDINMACRO. KEY 2 of source 2 is at 34 + 2 = 36, matching this
        ' name's position in groups 0 and 1.
        Commands(2, MAXCMDINMACRO).CmdON = "SRC2-KEY 2"
        Commands(2, MAXCMDINMACRO).StrON = "*S2TWO1" & Chr(13)
        Commands(2, 37).CmdON = "SRC2-KEY 3"
        Commands(2, 37).StrON = "*S2THREE1" & Chr(13)
        Commands(2, 38).CmdON = "SRC2-KEY 4"
        Commands(2, 38).StrON = "*S2FOUR1" & Chr(13)
        Commands(2, 39).CmdON = "SRC2-KEY 5"
        Commands(2, 39).StrON = "*S2FIVE1" & Chr(13)
        Commands(2, 40).CmdON = "SRC2-KEY 6"
        Commands(2, 40).StrON = "*S2SIX1" & Chr(13)
        Commands(2, 41).CmdON = "SRC2-KEY 7"
        Commands(2, 41).StrON = "*S2SEVEN1" & Chr(13)
        Commands(2, 42).CmdON = "SRC2-KEY 8"
        Commands(2, 42).StrON = "*S2EIGHT1" & Chr(13)
        Commands(2, 43).CmdON = "SRC2-KEY 9"
        Commands(2, 43).StrON = "*S2NINE1" & Chr(13)
        Commands(2, 44).CmdON = "SRC2-KEY 10"
        ' KEY 10 of source 2 is at 34 + 10 = 44, written here as a literal.
        Commands(2, 44).StrON = "*S2TEN1" & Chr(13)
        Commands(2, 45).CmdON = "SRC2-KEY >>"
        Commands(2, 45).StrON = "*S2FFWD1" & Chr(13)
        Commands(2, 46).CmdON = "SRC2-KEY <<"
        Commands(2, 46).StrON = "*S2FRWD1" & Chr(13)
        Commands(2, 47).CmdON = "SRC2-KEY >"
        Commands(2, 47).StrON = "*S2FWD1" & Chr(13)
        Commands(2, 48).CmdON = "SRC2-KEY <"
        Commands(2, 48).StrON = "*S2RWD1" & Chr(13)
        Commands(2, 49).CmdON = "SRC2-KEY PAUSE"
        Commands(2, 49).StrON = "*S2PAUSE1" & Chr(13)
        Commands(2, 50).CmdON = "SRC2-KEY STOP"
        Commands(2, 50).StrON = "*S2STOP1" & Chr(13)
        Commands(2, 51).CmdON = "SRC2-KEY PLAY"
        Commands(2, 51).StrON = "*S2PLAY1" & Chr(13)
        Commands(2, 52).CmdON = "SRC2-KEY ENT"
        Commands(2, 52).StrON = "*S2ENTER1" & Chr(13)
        Commands(2, 53).CmdON = "SRC2-KEY CONT"
        Commands(2, 53).StrON = "*S2CONT1" & Chr(13)
        Commands(2, 54).CmdON = "SRC2-KEY SHUFFLE"
        Commands(2, 54).StrON = "*S2SHUF1" & Chr(13)
        Commands(2, 55).CmdON = "SRC2-KEY GRP"
        Commands(2, 55).StrON = "*S2GRP1" & Chr(13)
        Commands(2, 56).CmdON = "SRC2-KEY DISC"
        Commands(2, 56).StrON = "*S2DISC1" & Chr(13)
        ' The first HKEY of source 2 is at 34 + 23 = 57.
        Commands(2, 57).CmdON = "SRC2-HKEY 0"
        Commands(2, 57).StrON = "*S2HZERO1" & Chr(13)
        Commands(2, 58).CmdON = "SRC2-HKEY 1"
        Commands(2, 58).StrON = "*S2HONE1" & Chr(13)
        Commands(2, 59).CmdON = "SRC2-HKEY 2"
        Commands(2, 59).StrON = "*S2HTWO1" & Chr(13)
        Commands(2, 60).CmdON = "SRC2-HKEY 3"
        Commands(2, 60).StrON = "*S2HTHREE1" & Chr(13)
        Commands(2, 61).CmdON = "SRC2-HKEY 4"
        Commands(2, 61).StrON = "*S2HFOUR1" & Chr(13)
        Commands(2, 62).CmdON = "SRC2-HKEY 5"
        Commands(2, 62).StrON = "*S2HFIVE1" & Chr(13)
        Commands(2, 63).CmdON = "SRC2-HKEY 6"
        Commands(2, 63).StrON = "*S2HSIX1" & Chr(13)
        Commands(2, 64).CmdON = "SRC2-HKEY 7"
        Commands(2, 64).StrON = "*S2HSEVEN1" & Chr(13)
        Commands(2, 65).CmdON = "SRC2-HKEY 8"
        Commands(2, 65).StrON = "*S2HEIGHT1" & Chr(13)
        Commands(2, 66).CmdON = "SRC2-HKEY 9"
        ' Slot 66 = 33 × 2 closes source 2.
        Commands(2, 66).StrON = "*S2HNINE1" & Chr(13)
        ' Source 3 block, slots 67 to 99.
        Commands(2, 67).CmdON = "SRC3-KEY 0"
        ' Source 3 starts at 67 = 1 + 66.
        Commands(2, 67).StrON = "*S3ZERO1" & Chr(13)
        Commands(2, 68).CmdON = "SRC3-KEY 1"
        Commands(2, 68).StrON = "*S3ONE1" & Chr(13)
        Commands(2, 69).CmdON = "SRC3-KEY 2"
        Commands(2, 69).StrON = "*S3TWO1" & Chr(13)
        Commands(2, 70).CmdON = "SRC3-KEY 3"
        Commands(2, 70).StrON = "*S3THREE1" & Chr(13)
        Commands(2, 71).CmdON = "SRC3-KEY 4"
        Commands(2, 71).StrON = "*S3FOUR1" & Chr(13)
        Commands(2, 72).CmdON = "SRC3-KEY 5"
        Commands(2, 72).StrON = "*S3FIVE1" & Chr(13)
        Commands(2, 73).CmdON = "SRC3-KEY 6"
        Commands(2, 73).StrON = "*S3SIX1" & Chr(13)
        Commands(2, 74).CmdON = "SRC3-KEY 7"
        Commands(2, 74).StrON = "*S3SEVEN1" & Chr(13)
        Commands(2, 75).CmdON = "SRC3-KEY 8"
        Commands(2, 75).StrON = "*S3EIGHT1" & Chr(13)
        Commands(2, 76).CmdON = "SRC3-KEY 9"
        Commands(2, 76).StrON = "*S3NINE1" & Chr(13)
        Commands(2, 77).CmdON = "SRC3-KEY 10"
        Commands(2, 77).StrON = "*S3TEN1" & Chr(13)
        Commands(2, 78).CmdON = "SRC3-KEY >>"
        Commands(2, 78).StrON = "*S3FFWD1" & Chr(13)
        Commands(2, 79).CmdON = "SRC3-KEY <<"
        Commands(2, 79).StrON = "*S3FRWD1" & Chr(13)
        Commands(2, 80).CmdON = "SRC3-KEY >"
        Commands(2, 80).StrON = "*S3FWD1" & Chr(13)
        Commands(2, 81).CmdON = "SRC3-KEY <"
        Commands(2, 81).StrON = "*S3RWD1" & Chr(13)
        Commands(2, 82).CmdON = "SRC3-KEY PAUSE"
        Commands(2, 82).StrON = "*S3PAUSE1" & Chr(13)
        Commands(2, 83).CmdON = "SRC3-KEY STOP"
        Commands(2, 83).StrON = "*S3STOP1" & Chr(13)
        Commands(2, 84).CmdON = "SRC3-KEY PLAY"
        Commands(2, 84).StrON = "*S3PLAY1" & Chr(13)
        Commands(2, 85).CmdON = "SRC3-KEY ENT"
        Commands(2, 85).StrON = "*S3ENTER1" & Chr(13)
        Commands(2, 86).CmdON = "SRC3-KEY CONT"
        Commands(2, 86).StrON = "*S3CONT1" & Chr(13)
        Commands(2, 87).CmdON = "SRC3-KEY SHUFFLE"
        Commands(2, 87).StrON = "*S3SHUF1" & Chr(13)
        Commands(2, 88).CmdON = "SRC3-KEY GRP"
        Commands(2, 88).StrON = "*S3GRP1" & Chr(13)
        Commands(2, 89).CmdON = "SRC3-KEY DISC"
        Commands(2, 89).StrON = "*S3DISC1" & Chr(13)
        Commands(2, 90).CmdON = "SRC3-HKEY 0"
        ' HKEY 0 of source 3 is at 67 + 23 = 90.
        Commands(2, 90).StrON = "*S3HZERO1" & Chr(13)
        Commands(2, 91).CmdON = "SRC3-HKEY 1"
        Commands(2, 91).StrON = "*S3HONE1" & Chr(13)
        Commands(2, 92).CmdON = "SRC3-HKEY 2"
        Commands(2, 92).StrON = "*S3HTWO1" & Chr(13)
        Commands(2, 93).CmdON = "SRC3-HKEY 3"
        Commands(2, 93).StrON = "*S3HTHREE1" & Chr(13)
        Commands(2, 94).CmdON = "SRC3-HKEY 4"
        Commands(2, 94).StrON = "*S3HFOUR1" & Chr(13)
        Commands(2, 95).CmdON = "SRC3-HKEY 5"
        Commands(2, 95).StrON = "*S3HFIVE1" & Chr(13)
        Commands(2, 96).CmdON = "SRC3-HKEY 6"
        Commands(2, 96).StrON = "*S3HSIX1" & Chr(13)
        Commands(2, 97).CmdON = "SRC3-HKEY 7"
        Commands(2, 97).StrON = "*S3HSEVEN1" & Chr(13)
        Commands(2, 98).CmdON = "SRC3-HKEY 8"
        Commands(2, 98).StrON = "*S3HEIGHT1" & Chr(13)
        Commands(2, 99).CmdON = "SRC3-HKEY 9"
        ' Slot 99 = 33 × 3 ends source 3.
        Commands(2, 99).StrON = "*S3HNINE1" & Chr(13)
        ' Source 4 block, slots 100 to 132.
        Commands(2, 100).CmdON = "SRC4-KEY 0"
        ' Source 4 starts at 100, the value in the group 2 layout example.
        Commands(2, 100).StrON = "*S4ZERO1" & Chr(13)
        Commands(2, 101).CmdON = "SRC4-KEY 1"
        Commands(2, 101).StrON = "*S4ONE1" & Chr(13)
        Commands(2, 102).CmdON = "SRC4-KEY 2"
        Commands(2, 102).StrON = "*S4TWO1" & Chr(13)
        Commands(2, 103).CmdON = "SRC4-KEY 3"
        Commands(2, 103).StrON = "*S4THREE1" & Chr(13)
        Commands(2, 104).CmdON = "SRC4-KEY 4"
        Commands(2, 104).StrON = "*S4FOUR1" & Chr(13)
        Commands(2, 105).CmdON = "SRC4-KEY 5"
        Commands(2, 105).StrON = "*S4FIVE1" & Chr(13)
        Commands(2, 106).CmdON = "SRC4-KEY 6"
        Commands(2, 106).StrON = "*S4SIX1" & Chr(13)
        Commands(2, 107).CmdON = "SRC4-KEY 7"
        Commands(2, 107).StrON = "*S4SEVEN1" & Chr(13)
        Commands(2, 108).CmdON = "SRC4-KEY 8"
        Commands(2, 108).StrON = "*S4EIGHT1" & Chr(13)
        Commands(2, 109).CmdON = "SRC4-KEY 9"
        Commands(2, 109).StrON = "*S4NINE1" & Chr(13)
        Commands(2, 110).CmdON = "SRC4-KEY 10"
        Commands(2, 110).StrON = "*S4TEN1" & Chr(13)
        Commands(2, 111).CmdON = "SRC4-KEY >>"
        Commands(2, 111).StrON = "*S4FFWD1" & Chr(13)
        Commands(2, 112).CmdON = "SRC4-KEY <<"
        Commands(2, 112).StrON = "*S4FRWD1" & Chr(13)
        Commands(2, 113).CmdON = "SRC4-KEY >"
        Commands(2, 113).StrON = "*S4FWD1" & Chr(13)
        Commands(2, 114).CmdON = "SRC4-KEY <"
        Commands(2, 114).StrON = "*S4RWD1" & Chr(13)
        Commands(2, 115).CmdON = "SRC4-KEY PAUSE"
        Commands(2, 115).StrON = "*S4PAUSE1" & Chr(13)
        Commands(2, 116).CmdON = "SRC4-KEY STOP"
        Commands(2, 116).StrON = "*S4STOP1" & Chr(13)
        Commands(2, 117).CmdON = "SRC4-KEY PLAY"
        Commands(2, 117).StrON = "*S4PLAY1" & Chr(13)
        Commands(2, 118).CmdON = "SRC4-KEY ENT"
        Commands(2, 118).StrON = "*S4ENTER1" & Chr(13)
        Commands(2, 119).CmdON = "SRC4-KEY CONT"
        Commands(2, 119).StrON = "*S4CONT1" & Chr(13)
        Commands(2, 120).CmdON = "SRC4-KEY SHUFFLE"
        Commands(2, 120).StrON = "*S4SHUF1" & Chr(13)
        Commands(2, 121).CmdON = "SRC4-KEY GRP"
        Commands(2, 121).StrON = "*S4GRP1" & Chr(13)
        Commands(2, 122).CmdON = "SRC4-KEY DISC"
        ' DISC of source 4 is at 100 + 22 = 122.
        Commands(2, 122).StrON = "*S4DISC1" & Chr(13)
        Commands(2, 123).CmdON = "SRC4-HKEY 0"
        Commands(2, 123).StrON = "*S4HZERO1" & Chr(13)
        Commands(2, 124).CmdON = "SRC4-HKEY 1"
        Commands(2, 124).StrON = "*S4HONE1" & Chr(13)
        Commands(2, 125).CmdON = "SRC4-HKEY 2"
        Commands(2, 125).StrON = "*S4HTWO1" & Chr(13)
        Commands(2, 126).CmdON = "SRC4-HKEY 3"
        Commands(2, 126).StrON = "*S4HTHREE1" & Chr(13)
        Commands(2, 127).CmdON = "SRC4-HKEY 4"
        Commands(2, 127).StrON = "*S4HFOUR1" & Chr(13)
        Commands(2, 128).CmdON = "SRC4-HKEY 5"
        Commands(2, 128).StrON = "*S4HFIVE1" & Chr(13)
        Commands(2, 129).CmdON = "SRC4-HKEY 6"
        Commands(2, 129).StrON = "*S4HSIX1" & Chr(13)
        Commands(2, 130).CmdON = "SRC4-HKEY 7"
        Commands(2, 130).StrON = "*S4HSEVEN1" & Chr(13)
        Commands(2, 131).CmdON = "SRC4-HKEY 8"
        Commands(2, 131).StrON = "*S4HEIGHT1" & Chr(13)
        Commands(2, 132).CmdON = "SRC4-HKEY 9"
        ' Slot 132 = 33 × 4 ends source 4.
        Commands(2, 132).StrON = "*S4HNINE1" & Chr(13)
        ' Source 5 block, slots 133 to 165.
        Commands(2, 133).CmdON = "SRC5-KEY 0"
        ' Source 5 starts at 133 = 1 + 132.
        Commands(2, 133).StrON = "*S5ZERO1" & Chr(13)
        Commands(2, 134).CmdON = "SRC5-KEY 1"
        Commands(2, 134).StrON = "*S5ONE1" & Chr(13)
        Commands(2, 135).CmdON = "SRC5-KEY 2"
        Commands(2, 135).StrON = "*S5TWO1" & Chr(13)
        Commands(2, 136).CmdON = "SRC5-KEY 3"
        Commands(2, 136).StrON = "*S5THREE1" & Chr(13)
        Commands(2, 137).CmdON = "SRC5-KEY 4"
        Commands(2, 137).StrON = "*S5FOUR1" & Chr(13)
        Commands(2, 138).CmdON = "SRC5-KEY 5"
        Commands(2, 138).StrON = "*S5FIVE1" & Chr(13)
        Commands(2, 139).CmdON = "SRC5-KEY 6"
        Commands(2, 139).StrON = "*S5SIX1" & Chr(13)
        Commands(2, 140).CmdON = "SRC5-KEY 7"
        Commands(2, 140).StrON = "*S5SEVEN1" & Chr(13)
        Commands(2, 141).CmdON = "SRC5-KEY 8"
        Commands(2, 141).StrON = "*S5EIGHT1" & Chr(13)
        Commands(2, 142).CmdON = "SRC5-KEY 9"
        Commands(2, 142).StrON = "*S5NINE1" & Chr(13)
        Commands(2, 143).CmdON = "SRC5-KEY 10"
        Commands(2, 143).StrON = "*S5TEN1" & Chr(13)
        Commands(2, 144).CmdON = "SRC5-KEY >>"
        Commands(2, 144).StrON = "*S5FFWD1" & Chr(13)
        Commands(2, 145).CmdON = "SRC5-KEY <<"
        Commands(2, 145).StrON = "*S5FRWD1" & Chr(13)
        Commands(2, 146).CmdON = "SRC5-KEY >"
        Commands(2, 146).StrON = "*S5FWD1" & Chr(13)
        Commands(2, 147).CmdON = "SRC5-KEY <"
        Commands(2, 147).StrON = "*S5RWD1" & Chr(13)
        Commands(2, 148).CmdON = "SRC5-KEY PAUSE"
        Commands(2, 148).StrON = "*S5PAUSE1" & Chr(13)
        Commands(2, 149).CmdON = "SRC5-KEY STOP"
        Commands(2, 149).StrON = "*S5STOP1" & Chr(13)
        Commands(2, 150).CmdON = "SRC5-KEY PLAY"
        Commands(2, 150).StrON = "*S5PLAY1" & Chr(13)
        Commands(2, 151).CmdON = "SRC5-KEY ENT"
        Commands(2, 151).StrON = "*S5ENTER1" & Chr(13)
        Commands(2, 152).CmdON = "SRC5-KEY CONT"
        Commands(2, 152).StrON = "*S5CONT1" & Chr(13)
        Commands(2, 153).CmdON = "SRC5-KEY SHUFFLE"
        Commands(2, 153).StrON = "*S5SHUF1" & Chr(13)
        Commands(2, 154).CmdON = "SRC5-KEY GRP"
        Commands(2, 154).StrON = "*S5GRP1" & Chr(13)
        Commands(2, 155).CmdON = "SRC5-KEY DISC"
        Commands(2, 155).StrON = "*S5DISC1" & Chr(13)
        Commands(2, 156).CmdON = "SRC5-HKEY 0"
        ' HKEY 0 of source 5 is at 133 + 23 = 156.
        Commands(2, 156).StrON = "*S5HZERO1" & Chr(13)
        Commands(2, 157).CmdON = "SRC5-HKEY 1"
        Commands(2, 157).StrON = "*S5HONE1" & Chr(13)
        Commands(2, 158).CmdON = "SRC5-HKEY 2"
        Commands(2, 158).StrON = "*S5HTWO1" & Chr(13)
        Commands(2, 159).CmdON = "SRC5-HKEY 3"
        Commands(2, 159).StrON = "*S5HTHREE1" & Chr(13)
        Commands(2, 160).CmdON = "SRC5-HKEY 4"
        Commands(2, 160).StrON = "*S5HFOUR1" & Chr(13)
        Commands(2, 161).CmdON = "SRC5-HKEY 5"
        Commands(2, 161).StrON = "*S5HFIVE1" & Chr(13)
        Commands(2, 162).CmdON = "SRC5-HKEY 6"
        Commands(2, 162).StrON = "*S5HSIX1" & Chr(13)
        Commands(2, 163).CmdON = "SRC5-HKEY 7"
        Commands(2, 163).StrON = "*S5HSEVEN1" & Chr(13)
        Commands(2, 164).CmdON = "SRC5-HKEY 8"
        Commands(2, 164).StrON = "*S5HEIGHT1" & Chr(13)
        Commands(2, 165).CmdON = "SRC5-HKEY 9"
        ' Slot 165 = 33 × 5 ends source 5.
        Commands(2, 165).StrON = "*S5HNINE1" & Chr(13)
        ' Source 6 block, slots 166 to 198. Group 2 entries above 198 are not touched by this
        ' routine.
        Commands(2, 166).CmdON = "SRC6-KEY 0"
        ' Source 6 starts at 166 = 1 + 165. Sources here run from 1 to 6, the same range as the
        ' INPUT 1 to INPUT 6 entries and their SRC digits in group 0, so adding a source touches
        ' both groups.
        Commands(2, 166).StrON = "*S6ZERO1" & Chr(13)
        Commands(2, 167).CmdON = "SRC6-KEY 1"
        Commands(2, 167).StrON = "*S6ONE1" & Chr(13)
        Commands(2, 168).CmdON = "SRC6-KEY 2"
        Commands(2, 168).StrON = "*S6TWO1" & Chr(13)
        Commands(2, 169).CmdON = "SRC6-KEY 3"
        Commands(2, 169).StrON = "*S6THREE1" & Chr(13)
        Commands(2, 170).CmdON = "SRC6-KEY 4"
        Commands(2, 170).StrON = "*S6FOUR1" & Chr(13)
        Commands(2, 171).CmdON = "SRC6-KEY 5"
        Commands(2, 171).StrON = "*S6FIVE1" & Chr(13)
        Commands(2, 172).CmdON = "SRC6-KEY 6"
        Commands(2, 172).StrON = "*S6SIX1" & Chr(13)
        Commands(2, 173).CmdON = "SRC6-KEY 7"
        Commands(2, 173).StrON = "*S6SEVEN1" & Chr(13)
        Commands(2, 174).CmdON = "SRC6-KEY 8"
        Commands(2, 174).StrON = "*S6EIGHT1" & Chr(13)
        Commands(2, 175).CmdON = "SRC6-KEY 9"
        Commands(2, 175).StrON = "*S6NINE1" & Chr(13)
        Commands(2, 176).CmdON = "SRC6-KEY 10"
        Commands(2, 176).StrON = "*S6TEN1" & Chr(13)
        Commands(2, 177).CmdON = "SRC6-KEY >>"
        Commands(2, 177).StrON = "*S6FFWD1" & Chr(13)
        Commands(2, 178).CmdON = "SRC6-KEY <<"
        Commands(2, 178).StrON = "*S6FRWD1" & Chr(13)
        Commands(2, 179).CmdON = "SRC6-KEY >"
        Commands(2, 179).StrON = "*S6FWD1" & Chr(13)
        Commands(2, 180).CmdON = "SRC6-KEY <"
        Commands(2, 180).StrON = "*S6RWD1" & Chr(13)
        Commands(2, 181).CmdON = "SRC6-KEY PAUSE"
        Commands(2, 181).StrON = "*S6PAUSE1" & Chr(13)
        Commands(2, 182).CmdON = "SRC6-KEY STOP"
        Commands(2, 182).StrON = "*S6STOP1" & Chr(13)
        Commands(2, 183).CmdON = "SRC6-KEY PLAY"
        Commands(2, 183).StrON = "*S6PLAY1" & Chr(13)
        Commands(2, 184).CmdON = "SRC6-KEY ENT"
        Commands(2, 184).StrON = "*S6ENTER1" & Chr(13)
        Commands(2, 185).CmdON = "SRC6-KEY CONT"
        Commands(2, 185).StrON = "*S6CONT1" & Chr(13)
        Commands(2, 186).CmdON = "SRC6-KEY SHUFFLE"
        Commands(2, 186).StrON = "*S6SHUF1" & Chr(13)
        Commands(2, 187).CmdON = "SRC6-KEY GRP"
        Commands(2, 187).StrON = "*S6GRP1" & Chr(13)
        Commands(2, 188).CmdON = "SRC6-KEY DISC"
        Commands(2, 188).StrON = "*S6DISC1" & Chr(13)
        Commands(2, 189).CmdON = "SRC6-HKEY 0"
        Commands(2, 189).StrON = "*S6HZERO1" & Chr(13)
        Commands(2, 190).CmdON = "SRC6-HKEY 1"
        Commands(2, 190).StrON = "*S6HONE1" & Chr(13)
        Commands(2, 191).CmdON = "SRC6-HKEY 2"
        Commands(2, 191).StrON = "*S6HTWO1" & Chr(13)
        Commands(2, 192).CmdON = "SRC6-HKEY 3"
        Commands(2, 192).StrON = "*S6HTHREE1" & Chr(13)
        Commands(2, 193).CmdON = "SRC6-HKEY 4"
        Commands(2, 193).StrON = "*S6HFOUR1" & Chr(13)
        Commands(2, 194).CmdON = "SRC6-HKEY 5"
        Commands(2, 194).StrON = "*S6HFIVE1" & Chr(13)
        Commands(2, 195).CmdON = "SRC6-HKEY 6"
        Commands(2, 195).StrON = "*S6HSIX1" & Chr(13)
        Commands(2, 196).CmdON = "SRC6-HKEY 7"
        Commands(2, 196).StrON = "*S6HSEVEN1" & Chr(13)
        Commands(2, 197).CmdON = "SRC6-HKEY 8"
        Commands(2, 197).StrON = "*S6HEIGHT1" & Chr(13)
        Commands(2, 198).CmdON = "SRC6-HKEY 9"
        ' Slot 198 = 33 × 6 is the last entry written. Group 2 gets 198 entries, 6 sources × 33,
        ' against 73 in group 0 and 88 in group 1.
        Commands(2, 198).StrON = "*S6HNINE1" & Chr(13)
		' Runs only after every table entry above has been written, so it always sees the full
		' table for this device.
		SetDelays()
	End Sub
#End Region
End Class
