' Fills the form's Commands table with a fixed preset for a multi-zone device that has power,
' source inputs, volume, mute, presets and play/pause keys. Each entry pairs a display label
' (CmdON, and for ramps also CmdOFF) with the text sent to the device (StrON, and for ramps also
' StrOFF). The first index groups the entries: power and input selection, volume and mute, source
' presets with transport keys, and timed delays. Within a group, an entry's second index follows
' from its zone or source number and its place in that zone's block. BaudRate and Zones are set
' first, and then every entry is written in a fixed order. Only the fields named here are written;
' everything else in Commands keeps its prior value.
Partial Public Class DfartConfigForm
    Inherits Form

#Region "Default Setup Procedures"

    ''' <summary>
    ''' Works only by side effect on form fields and returns nothing. Running it twice writes the
    ''' same values into the same slots, so it can be rerun without growing anything. It never
    ''' clears slots or fields it does not name, though. For example, Macrable is only ever set to
    ''' False here, so entries left unmarked keep whatever Macrable value they held before the call.
    ''' </summary>
    Public Sub NVE6GSetup()
        ' With this in force, an assignment that raises an error is skipped and execution carries
        ' on at the next line. That includes an index outside the bounds Commands was dimensioned
        ' with. A partly filled table therefore reaches the caller with no error.
        On Error Resume Next

#Region "Default Initialization - DO NOT MODIFY ANY OF THESE"
        ' The surrounding region marks these two values as fixed defaults. Nothing below reads
        ' Zones, and the entries are written out by hand rather than generated from it. Changing
        ' Zones alone therefore neither adds nor removes commands from the table.
        BaudRate = 5
        Zones = 12
#End Region

#Region "Standard ART Commands"
        ' Row 0 starts with a single all-off entry at slot 1, followed by nine slots per zone: ON,
        ' OFF, power toggle, then inputs 1 to 6. Zone n starts at 2 + 9 × (n − 1), so zone 3
        ' starts at 20 and zone 6 ends at 47 + 8 = 55. Every device string in rows 0 to 2 ends
        ' with vbCrLf.
        Commands(0, 1).CmdON = "SPEGNITUTTO"
        ' The all-off string carries no zone number, unlike every other entry in row 0, so it acts
        ' on the whole device from one slot.
        Commands(0, 1).StrON = "*ALLOFF" & vbCrLf

        Commands(0, 2).CmdON = "ZONA 1 ON"
        Commands(0, 2).StrON = "*Z1ON" & vbCrLf
        Commands(0, 3).CmdON = "ZONA 1 OFF"
        Commands(0, 3).StrON = "*Z1OFF" & vbCrLf
        Commands(0, 4).CmdON = "ZONA 1 PWR-TOGGLE"
        Commands(0, 4).StrON = "*Z1POWER" & vbCrLf
        ' The power toggle is the only entry in each row 0 zone block flagged non-macrable. The
        ' explicit ON and OFF entries and the six inputs are left with whatever Macrable value
        ' they already had.
        Commands(0, 4).Macrable = False
        Commands(0, 5).CmdON = "ZONA 1 INPUT 1"
        Commands(0, 5).StrON = "*Z1SRC1" & vbCrLf
        Commands(0, 6).CmdON = "ZONA 1 INPUT 2"
        Commands(0, 6).StrON = "*Z1SRC2" & vbCrLf
        Commands(0, 7).CmdON = "ZONA 1 INPUT 3"
        Commands(0, 7).StrON = "*Z1SRC3" & vbCrLf
        Commands(0, 8).CmdON = "ZONA 1 INPUT 4"
        Commands(0, 8).StrON = "*Z1SRC4" & vbCrLf
        Commands(0, 9).CmdON = "ZONA 1 INPUT 5"
        Commands(0, 9).StrON = "*Z1SRC5" & vbCrLf
        Commands(0, 10).CmdON = "ZONA 1 INPUT 6"
        Commands(0, 10).StrON = "*Z1SRC6" & vbCrLf

        ' The slot between 10 and 12 is written through Input2Index rather than a literal, and the
        ' same name appears at the same position in rows 1 and 2. The zone 2 block stays
        ' contiguous only while that constant fills the gap. Any change to it moves all three
        ' entries together.
        Commands(0, Input2Index).CmdON = "ZONA 2 ON"
        Commands(0, Input2Index).StrON = "*Z2ON" & vbCrLf
        Commands(0, 12).CmdON = "ZONA 2 OFF"
        Commands(0, 12).StrON = "*Z2OFF" & vbCrLf
        Commands(0, 13).CmdON = "ZONA 2 PWR-TOGGLE"
        Commands(0, 13).StrON = "*Z2POWER" & vbCrLf
        Commands(0, 13).Macrable = False
        Commands(0, 14).CmdON = "ZONA 2 INPUT 1"
        Commands(0, 14).StrON = "*Z2SRC1" & vbCrLf
        Commands(0, 15).CmdON = "ZONA 2 INPUT 2"
        Commands(0, 15).StrON = "*Z2SRC2" & vbCrLf
        Commands(0, 16).CmdON = "ZONA 2 INPUT 3"
        Commands(0, 16).StrON = "*Z2SRC3" & vbCrLf
        Commands(0, 17).CmdON = "ZONA 2 INPUT 4"
        Commands(0, 17).StrON = "*Z2SRC4" & vbCrLf
        Commands(0, 18).CmdON = "ZONA 2 INPUT 5"
        Commands(0, 18).StrON = "*Z2SRC5" & vbCrLf
        Commands(0, 19).CmdON = "ZONA 2 INPUT 6"
        Commands(0, 19).StrON = "*Z2SRC6" & vbCrLf

        Commands(0, 20).CmdON = "ZONA 3 ON"
        Commands(0, 20).StrON = "*Z3ON" & vbCrLf
        Commands(0, 21).CmdON = "ZONA 3 OFF"
        Commands(0, 21).StrON = "*Z3OFF" & vbCrLf
        Commands(0, 22).CmdON = "ZONA 3 PWR-TOGGLE"
        Commands(0, 22).StrON = "*Z3POWER" & vbCrLf
        Commands(0, 22).Macrable = False
        Commands(0, 23).CmdON = "ZONA 3 INPUT 1"
        Commands(0, 23).StrON = "*Z3SRC1" & vbCrLf
        Commands(0, 24).CmdON = "ZONA 3 INPUT 2"
        Commands(0, 24).StrON = "*Z3SRC2" & vbCrLf
        Commands(0, 25).CmdON = "ZONA 3 INPUT 3"
        Commands(0, 25).StrON = "*Z3SRC3" & vbCrLf
        Commands(0, 26).CmdON = "ZONA 3 INPUT 4"
        Commands(0, 26).StrON = "*Z3SRC4" & vbCrLf
        Commands(0, 27).CmdON = "ZONA 3 INPUT 5"
        Commands(0, 27).StrON = "*Z3SRC5" & vbCrLf
        Commands(0, 28).CmdON = "ZONA 3 INPUT 6"
        Commands(0, 28).StrON = "*Z3SRC6" & vbCrLf

        Commands(0, 29).CmdON = "ZONA 4 ON"
        Commands(0, 29).StrON = "*Z4ON" & vbCrLf
        Commands(0, 30).CmdON = "ZONA 4 OFF"
        Commands(0, 30).StrON = "*Z4OFF" & vbCrLf
        Commands(0, 31).CmdON = "ZONA 4 PWR-TOGGLE"
        Commands(0, 31).StrON = "*Z4POWER" & vbCrLf
        Commands(0, 31).Macrable = False
        ' MAXSTRING here, and MAXCMDINMACRO a few entries down, stand in the places between 31 and
        ' 33 and between 35 and 37. Both names reappear at the same positions in rows 1 and 2, so
        ' changing either constant shifts one entry in each of the three rows.
        Commands(0, MAXSTRING).CmdON = "ZONA 4 INPUT 1"
        Commands(0, MAXSTRING).StrON = "*Z4SRC1" & vbCrLf
        Commands(0, 33).CmdON = "ZONA 4 INPUT 2"
        Commands(0, 33).StrON = "*Z4SRC2" & vbCrLf
        Commands(0, 34).CmdON = "ZONA 4 INPUT 3"
        Commands(0, 34).StrON = "*Z4SRC3" & vbCrLf
        Commands(0, 35).CmdON = "ZONA 4 INPUT 4"
        Commands(0, 35).StrON = "*Z4SRC4" & vbCrLf
        Commands(0, MAXCMDINMACRO).CmdON = "ZONA 4 INPUT 5"
        Commands(0, MAXCMDINMACRO).StrON = "*Z4SRC5" & vbCrLf
        Commands(0, 37).CmdON = "ZONA 4 INPUT 6"
        Commands(0, 37).StrON = "*Z4SRC6" & vbCrLf

        Commands(0, 38).CmdON = "ZONA 5 ON"
        Commands(0, 38).StrON = "*Z5ON" & vbCrLf
        Commands(0, 39).CmdON = "ZONA 5 OFF"
        Commands(0, 39).StrON = "*Z5OFF" & vbCrLf
        Commands(0, 40).CmdON = "ZONA 5 PWR-TOGGLE"
        Commands(0, 40).StrON = "*Z5POWER" & vbCrLf
        Commands(0, 40).Macrable = False
        Commands(0, 41).CmdON = "ZONA 5 INPUT 1"
        Commands(0, 41).StrON = "*Z5SRC1" & vbCrLf
        Commands(0, 42).CmdON = "ZONA 5 INPUT 2"
        Commands(0, 42).StrON = "*Z5SRC2" & vbCrLf
        Commands(0, 43).CmdON = "ZONA 5 INPUT 3"
        Commands(0, 43).StrON = "*Z5SRC3" & vbCrLf
        Commands(0, 44).CmdON = "ZONA 5 INPUT 4"
        Commands(0, 44).StrON = "*Z5SRC4" & vbCrLf
        Commands(0, 45).CmdON = "ZONA 5 INPUT 5"
        Commands(0, 45).StrON = "*Z5SRC5" & vbCrLf
        Commands(0, 46).CmdON = "ZONA 5 INPUT 6"
        Commands(0, 46).StrON = "*Z5SRC6" & vbCrLf

        ' Zone 6 is the last block in row 0 and ends at slot 55. Any slots past that in row 0 are
        ' not written by this method.
        Commands(0, 47).CmdON = "ZONA 6 ON"
        Commands(0, 47).StrON = "*Z6ON" & vbCrLf
        Commands(0, 48).CmdON = "ZONA 6 OFF"
        Commands(0, 48).StrON = "*Z6OFF" & vbCrLf
        Commands(0, 49).CmdON = "ZONA 6 PWR-TOGGLE"
        Commands(0, 49).StrON = "*Z6POWER" & vbCrLf
        Commands(0, 49).Macrable = False
        Commands(0, 50).CmdON = "ZONA 6 INPUT 1"
        Commands(0, 50).StrON = "*Z6SRC1" & vbCrLf
        Commands(0, 51).CmdON = "ZONA 6 INPUT 2"
        Commands(0, 51).StrON = "*Z6SRC2" & vbCrLf
        Commands(0, 52).CmdON = "ZONA 6 INPUT 3"
        Commands(0, 52).StrON = "*Z6SRC3" & vbCrLf
        Commands(0, 53).CmdON = "ZONA 6 INPUT 4"
        Commands(0, 53).StrON = "*Z6SRC4" & vbCrLf
        Commands(0, 54).CmdON = "ZONA 6 INPUT 5"
        Commands(0, 54).StrON = "*Z6SRC5" & vbCrLf
        Commands(0, 55).CmdON = "ZONA 6 INPUT 6"
        Commands(0, 55).StrON = "*Z6SRC6" & vbCrLf

        ' Row 1 has eleven slots per zone: four fixed volume levels; mute on, off and toggle; ramp
        ' up and ramp down; step up and step down. Zone n starts at 1 + 11 × (n − 1), so zone 2
        ' starts at 12 and zone 6 ends at 56 + 10 = 66.
        Commands(1, 1).CmdON = "ZONA 1 VOL.15"
        ' The device value for each fixed level is 78 minus the figure in the label. VOL.15 sends
        ' 63, VOL.30 sends 48, VOL.45 sends 33 and VOL.60 sends 18, so a higher label sends a
        ' smaller number. A new level following this pattern would send 78 minus its label.
        Commands(1, 1).StrON = "*Z1VOL63" & vbCrLf
        Commands(1, 2).CmdON = "ZONA 1 VOL.30"
        Commands(1, 2).StrON = "*Z1VOL48" & vbCrLf
        Commands(1, 3).CmdON = "ZONA 1 VOL.45"
        Commands(1, 3).StrON = "*Z1VOL33" & vbCrLf
        Commands(1, 4).CmdON = "ZONA 1 VOL.60"
        Commands(1, 4).StrON = "*Z1VOL18" & vbCrLf
        Commands(1, 5).CmdON = "ZONA 1 MUTE ON"
        Commands(1, 5).StrON = "*Z1MUTEON" & vbCrLf
        Commands(1, 6).CmdON = "ZONA 1 MUTE OFF"
        Commands(1, 6).StrON = "*Z1MUTEOFF" & vbCrLf
        Commands(1, 7).CmdON = "ZONA 1 MUTE TOGGLE"
        Commands(1, 7).StrON = "*Z1MUTE" & vbCrLf
        ' Mute toggle, both ramps and both steps are marked non-macrable in every zone. The fixed
        ' levels and explicit mute on and off are left as they were.
        Commands(1, 7).Macrable = False
        ' Ramp entries are the only ones that carry a second label and string. StrON sends BUTTON7
        ' with second field 1 to start the ramp, and StrOFF sends the same button with field 2
        ' under the label RAMP HOLD. Both halves live in one slot, so editing one string means
        ' checking the other.
        Commands(1, 8).CmdON = "ZONA 1 VOL.UP-RAMP"
        Commands(1, 8).StrON = "*Z1BUTTON7,1,0,0,0" & vbCrLf
        Commands(1, 8).CmdOFF = "ZONA 1 RAMP HOLD"
        Commands(1, 8).StrOFF = "*Z1BUTTON7,2,0,0,0" & vbCrLf
        Commands(1, 8).Macrable = False
        ' The down ramp mirrors the up ramp on BUTTON8: field 1 starts it, and field 2 under RAMP
        ' HOLD is its second half.
        Commands(1, 9).CmdON = "ZONA 1 VOL.DOWN-RAMP"
        Commands(1, 9).StrON = "*Z1BUTTON8,1,0,0,0" & vbCrLf
        Commands(1, 9).CmdOFF = "ZONA 1 RAMP HOLD"
        Commands(1, 9).StrOFF = "*Z1BUTTON8,2,0,0,0" & vbCrLf
        Commands(1, 9).Macrable = False
        ' Step entries reuse the same buttons with second field 0 and have no CmdOFF or StrOFF.
        ' Across a zone, then, BUTTON7 takes 0 for a single step, 1 to start the ramp and 2 for
        ' the hold.
        Commands(1, 10).CmdON = "ZONA 1 VOL.UP STEP"
        Commands(1, 10).StrON = "*Z1BUTTON7,0,0,0,0" & vbCrLf
        Commands(1, 10).Macrable = False
        ' Input2Index appears again in row 1 and holds zone 1's last entry. The one-constant
        ' position rule from row 0 applies here as well.
        Commands(1, Input2Index).CmdON = "ZONA 1 VOL.DOWN STEP"
        Commands(1, Input2Index).StrON = "*Z1BUTTON8,0,0,0,0" & vbCrLf
        Commands(1, Input2Index).Macrable = False

        ' Zone 2's volume block runs from 12 to 22, with the same eleven-entry layout and the same
        ' 78 − label volume values as zone 1.
        Commands(1, 12).CmdON = "ZONA 2 VOL.15"
        Commands(1, 12).StrON = "*Z2VOL63" & vbCrLf
        Commands(1, 13).CmdON = "ZONA 2 VOL.30"
        Commands(1, 13).StrON = "*Z2VOL48" & vbCrLf
        Commands(1, 14).CmdON = "ZONA 2 VOL.45"
        Commands(1, 14).StrON = "*Z2VOL33" & vbCrLf
        Commands(1, 15).CmdON = "ZONA 2 VOL.60"
        Commands(1, 15).StrON = "*Z2VOL18" & vbCrLf
        Commands(1, 16).CmdON = "ZONA 2 MUTE ON"
        Commands(1, 16).StrON = "*Z2MUTEON" & vbCrLf
        Commands(1, 17).CmdON = "ZONA 2 MUTE OFF"
        Commands(1, 17).StrON = "*Z2MUTEOFF" & vbCrLf
        Commands(1, 18).CmdON = "ZONA 2 MUTE TOGGLE"
        Commands(1, 18).StrON = "*Z2MUTE" & vbCrLf
        Commands(1, 18).Macrable = False
        Commands(1, 19).CmdON = "ZONA 2 VOL.UP-RAMP"
        Commands(1, 19).StrON = "*Z2BUTTON7,1,0,0,0" & vbCrLf
        Commands(1, 19).CmdOFF = "ZONA 2 RAMP HOLD"
        Commands(1, 19).StrOFF = "*Z2BUTTON7,2,0,0,0" & vbCrLf
        Commands(1, 19).Macrable = False
        Commands(1, 20).CmdON = "ZONA 2 VOL.DOWN-RAMP"
        Commands(1, 20).StrON = "*Z2BUTTON8,1,0,0,0" & vbCrLf
        Commands(1, 20).CmdOFF = "ZONA 2 RAMP HOLD"
        Commands(1, 20).StrOFF = "*Z2BUTTON8,2,0,0,0" & vbCrLf
        Commands(1, 20).Macrable = False
        Commands(1, 21).CmdON = "ZONA 2 VOL.UP STEP"
        Commands(1, 21).StrON = "*Z2BUTTON7,0,0,0,0" & vbCrLf
        Commands(1, 21).Macrable = False
        Commands(1, 22).CmdON = "ZONA 2 VOL.DOWN STEP"
        Commands(1, 22).StrON = "*Z2BUTTON8,0,0,0,0" & vbCrLf
        Commands(1, 22).Macrable = False

        Commands(1, 23).CmdON = "ZONA 3 VOL.15"
        Commands(1, 23).StrON = "*Z3VOL63" & vbCrLf
        Commands(1, 24).CmdON = "ZONA 3 VOL.30"
        Commands(1, 24).StrON = "*Z3VOL48" & vbCrLf
        Commands(1, 25).CmdON = "ZONA 3 VOL.45"
        Commands(1, 25).StrON = "*Z3VOL33" & vbCrLf
        Commands(1, 26).CmdON = "ZONA 3 VOL.60"
        Commands(1, 26).StrON = "*Z3VOL18" & vbCrLf
        Commands(1, 27).CmdON = "ZONA 3 MUTE ON"
        Commands(1, 27).StrON = "*Z3MUTEON" & vbCrLf
        Commands(1, 28).CmdON = "ZONA 3 MUTE OFF"
        Commands(1, 28).StrON = "*Z3MUTEOFF" & vbCrLf
        Commands(1, 29).CmdON = "ZONA 3 MUTE TOGGLE"
        Commands(1, 29).StrON = "*Z3MUTE" & vbCrLf
        Commands(1, 29).Macrable = False
        Commands(1, 30).CmdON = "ZONA 3 VOL.UP-RAMP"
        Commands(1, 30).StrON = "*Z3BUTTON7,1,0,0,0" & vbCrLf
        Commands(1, 30).CmdOFF = "ZONA 3 RAMP HOLD"
        Commands(1, 30).StrOFF = "*Z3BUTTON7,2,0,0,0" & vbCrLf
        Commands(1, 30).Macrable = False
        Commands(1, 31).CmdON = "ZONA 3 VOL.DOWN-RAMP"
        Commands(1, 31).StrON = "*Z3BUTTON8,1,0,0,0" & vbCrLf
        Commands(1, 31).CmdOFF = "ZONA 3 RAMP HOLD"
        Commands(1, 31).StrOFF = "*Z3BUTTON8,2,0,0,0" & vbCrLf
        Commands(1, 31).Macrable = False
        ' MAXSTRING is reused in row 1, here for zone 3's step up, and MAXCMDINMACRO does the same
        ' for zone 4's VOL.45 a few entries below. Zone 3's block runs 23 to 33, and zone 4's runs
        ' 34 to 44.
        Commands(1, MAXSTRING).CmdON = "ZONA 3 VOL.UP STEP"
        Commands(1, MAXSTRING).StrON = "*Z3BUTTON7,0,0,0,0" & vbCrLf
        Commands(1, MAXSTRING).Macrable = False
        Commands(1, 33).CmdON = "ZONA 3 VOL.DOWN STEP"
        Commands(1, 33).StrON = "*Z3BUTTON8,0,0,0,0" & vbCrLf
        Commands(1, 33).Macrable = False

        Commands(1, 34).CmdON = "ZONA 4 VOL.15"
        Commands(1, 34).StrON = "*Z4VOL63" & vbCrLf
        Commands(1, 35).CmdON = "ZONA 4 VOL.30"
        Commands(1, 35).StrON = "*Z4VOL48" & vbCrLf
        Commands(1, MAXCMDINMACRO).CmdON = "ZONA 4 VOL.45"
        Commands(1, MAXCMDINMACRO).StrON = "*Z4VOL33" & vbCrLf
        Commands(1, 37).CmdON = "ZONA 4 VOL.60"
        Commands(1, 37).StrON = "*Z4VOL18" & vbCrLf
        Commands(1, 38).CmdON = "ZONA 4 MUTE ON"
        Commands(1, 38).StrON = "*Z4MUTEON" & vbCrLf
        Commands(1, 39).CmdON = "ZONA 4 MUTE OFF"
        Commands(1, 39).StrON = "*Z4MUTEOFF" & vbCrLf
        Commands(1, 40).CmdON = "ZONA 4 MUTE TOGGLE"
        Commands(1, 40).StrON = "*Z4MUTE" & vbCrLf
        Commands(1, 40).Macrable = False
        Commands(1, 41).CmdON = "ZONA 4 VOL.UP-RAMP"
        Commands(1, 41).StrON = "*Z4BUTTON7,1,0,0,0" & vbCrLf
        Commands(1, 41).CmdOFF = "ZONA 4 RAMP HOLD"
        Commands(1, 41).StrOFF = "*Z4BUTTON7,2,0,0,0" & vbCrLf
        Commands(1, 41).Macrable = False
        Commands(1, 42).CmdON = "ZONA 4 VOL.DOWN-RAMP"
        Commands(1, 42).StrON = "*Z4BUTTON8,1,0,0,0" & vbCrLf
        Commands(1, 42).CmdOFF = "ZONA 4 RAMP HOLD"
        Commands(1, 42).StrOFF = "*Z4BUTTON8,2,0,0,0" & vbCrLf
        Commands(1, 42).Macrable = False
        Commands(1, 43).CmdON = "ZONA 4 VOL.UP STEP"
        Commands(1, 43).StrON = "*Z4BUTTON7,0,0,0,0" & vbCrLf
        Commands(1, 43).Macrable = False
        Commands(1, 44).CmdON = "ZONA 4 VOL.DOWN STEP"
        Commands(1, 44).StrON = "*Z4BUTTON8,0,0,0,0" & vbCrLf
        Commands(1, 44).Macrable = False

        Commands(1, 45).CmdON = "ZONA 5 VOL.15"
        Commands(1, 45).StrON = "*Z5VOL63" & vbCrLf
        Commands(1, 46).CmdON = "ZONA 5 VOL.30"
        Commands(1, 46).StrON = "*Z5VOL48" & vbCrLf
        Commands(1, 47).CmdON = "ZONA 5 VOL.45"
        Commands(1, 47).StrON = "*Z5VOL33" & vbCrLf
        Commands(1, 48).CmdON = "ZONA 5 VOL.60"
        Commands(1, 48).StrON = "*Z5VOL18" & vbCrLf
        Commands(1, 49).CmdON = "ZONA 5 MUTE ON"
        Commands(1, 49).StrON = "*Z5MUTEON" & vbCrLf
        Commands(1, 50).CmdON = "ZONA 5 MUTE OFF"
        Commands(1, 50).StrON = "*Z5MUTEOFF" & vbCrLf
        Commands(1, 51).CmdON = "ZONA 5 MUTE TOGGLE"
        Commands(1, 51).StrON = "*Z5MUTE" & vbCrLf
        Commands(1, 51).Macrable = False
        Commands(1, 52).CmdON = "ZONA 5 VOL.UP-RAMP"
        Commands(1, 52).StrON = "*Z5BUTTON7,1,0,0,0" & vbCrLf
        Commands(1, 52).CmdOFF = "ZONA 5 RAMP HOLD"
        Commands(1, 52).StrOFF = "*Z5BUTTON7,2,0,0,0" & vbCrLf
        Commands(1, 52).Macrable = False
        Commands(1, 53).CmdON = "ZONA 5 VOL.DOWN-RAMP"
        Commands(1, 53).StrON = "*Z5BUTTON8,1,0,0,0" & vbCrLf
        Commands(1, 53).CmdOFF = "ZONA 5 RAMP HOLD"
        Commands(1, 53).StrOFF = "*Z5BUTTON8,2,0,0,0" & vbCrLf
        Commands(1, 53).Macrable = False
        Commands(1, 54).CmdON = "ZONA 5 VOL.UP STEP"
        Commands(1, 54).StrON = "*Z5BUTTON7,0,0,0,0" & vbCrLf
        Commands(1, 54).Macrable = False
        Commands(1, 55).CmdON = "ZONA 5 VOL.DOWN STEP"
        Commands(1, 55).StrON = "*Z5BUTTON8,0,0,0,0" & vbCrLf
        Commands(1, 55).Macrable = False

        ' Zone 6's volume block runs from 56 to 66 and is the last in row 1. Row 1 runs further
        ' than row 0 because each zone has eleven entries here instead of nine.
        Commands(1, 56).CmdON = "ZONA 6 VOL.15"
        Commands(1, 56).StrON = "*Z6VOL63" & vbCrLf
        Commands(1, 57).CmdON = "ZONA 6 VOL.30"
        Commands(1, 57).StrON = "*Z6VOL48" & vbCrLf
        Commands(1, 58).CmdON = "ZONA 6 VOL.45"
        Commands(1, 58).StrON = "*Z6VOL33" & vbCrLf
        Commands(1, 59).CmdON = "ZONA 6 VOL.60"
        Commands(1, 59).StrON = "*Z6VOL18" & vbCrLf
        Commands(1, 60).CmdON = "ZONA 6 MUTE ON"
        Commands(1, 60).StrON = "*Z6MUTEON" & vbCrLf
        Commands(1, 61).CmdON = "ZONA 6 MUTE OFF"
        Commands(1, 61).StrON = "*Z6MUTEOFF" & vbCrLf
        Commands(1, 62).CmdON = "ZONA 6 MUTE TOGGLE"
        Commands(1, 62).StrON = "*Z6MUTE" & vbCrLf
        Commands(1, 62).Macrable = False
        Commands(1, 63).CmdON = "ZONA 6 VOL.UP-RAMP"
        Commands(1, 63).StrON = "*Z6BUTTON7,1,0,0,0" & vbCrLf
        Commands(1, 63).CmdOFF = "ZONA 6 RAMP HOLD"
        Commands(1, 63).StrOFF = "*Z6BUTTON7,2,0,0,0" & vbCrLf
        Commands(1, 63).Macrable = False
        Commands(1, 64).CmdON = "ZONA 6 VOL.DOWN-RAMP"
        Commands(1, 64).StrON = "*Z6BUTTON8,1,0,0,0" & vbCrLf
        Commands(1, 64).CmdOFF = "ZONA 6 RAMP HOLD"
        Commands(1, 64).StrOFF = "*Z6BUTTON8,2,0,0,0" & vbCrLf
        Commands(1, 64).Macrable = False
        Commands(1, 65).CmdON = "ZONA 6 VOL.UP STEP"
        Commands(1, 65).StrON = "*Z6BUTTON7,0,0,0,0" & vbCrLf
        Commands(1, 65).Macrable = False
        Commands(1, 66).CmdON = "ZONA 6 VOL.DOWN STEP"
        Commands(1, 66).StrON = "*Z6BUTTON8,0,0,0,0" & vbCrLf
        Commands(1, 66).Macrable = False

        ' Row 2 groups 23 slots per source number: ten presets, ten control codes, then three
        ' transport keys. Group n starts at 1 + 23 × (n − 1), so source 4's presets begin at 70.
        ' The sixth group ends at 116 + 22 = 138, the highest second index written anywhere in
        ' this method.
        Commands(2, 1).CmdON = "SRC1-PRESET 1"
        Commands(2, 1).StrON = "*S1IRPRE1" & vbCrLf
        Commands(2, 2).CmdON = "SRC1-PRESET 2"
        Commands(2, 2).StrON = "*S1IRPRE2" & vbCrLf
        Commands(2, 3).CmdON = "SRC1-PRESET 3"
        Commands(2, 3).StrON = "*S1IRPRE3" & vbCrLf
        Commands(2, 4).CmdON = "SRC1-PRESET 4"
        Commands(2, 4).StrON = "*S1IRPRE4" & vbCrLf
        Commands(2, 5).CmdON = "SRC1-PRESET 5"
        Commands(2, 5).StrON = "*S1IRPRE5" & vbCrLf
        Commands(2, 6).CmdON = "SRC1-PRESET 6"
        Commands(2, 6).StrON = "*S1IRPRE6" & vbCrLf
        Commands(2, 7).CmdON = "SRC1-PRESET 7"
        Commands(2, 7).StrON = "*S1IRPRE7" & vbCrLf
        Commands(2, 8).CmdON = "SRC1-PRESET 8"
        Commands(2, 8).StrON = "*S1IRPRE8" & vbCrLf
        Commands(2, 9).CmdON = "SRC1-PRESET 9"
        Commands(2, 9).StrON = "*S1IRPRE9" & vbCrLf
        Commands(2, 10).CmdON = "SRC1-PRESET 10"
        Commands(2, 10).StrON = "*S1IRPRE10" & vbCrLf

        ' Input2Index holds the first control entry of source 1 here, in the same position it
        ' takes in rows 0 and 1.
        Commands(2, Input2Index).CmdON = "SRC1-CTRL 1"
        Commands(2, Input2Index).StrON = "*S1IRCTL1" & vbCrLf
        Commands(2, 12).CmdON = "SRC1-CTRL 2"
        Commands(2, 12).StrON = "*S1IRCTL2" & vbCrLf
        Commands(2, 13).CmdON = "SRC1-CTRL 3"
        Commands(2, 13).StrON = "*S1IRCTL3" & vbCrLf
        Commands(2, 14).CmdON = "SRC1-CTRL 4"
        Commands(2, 14).StrON = "*S1IRCTL4" & vbCrLf
        Commands(2, 15).CmdON = "SRC1-CTRL 5"
        Commands(2, 15).StrON = "*S1IRCTL5" & vbCrLf
        Commands(2, 16).CmdON = "SRC1-CTRL 6"
        Commands(2, 16).StrON = "*S1IRCTL6" & vbCrLf
        Commands(2, 17).CmdON = "SRC1-CTRL 7"
        Commands(2, 17).StrON = "*S1IRCTL7" & vbCrLf
        Commands(2, 18).CmdON = "SRC1-CTRL 8"
        Commands(2, 18).StrON = "*S1IRCTL8" & vbCrLf
        Commands(2, 19).CmdON = "SRC1-CTRL 9"
        Commands(2, 19).StrON = "*S1IRCTL9" & vbCrLf
        Commands(2, 20).CmdON = "SRC1-CTRL 10"
        Commands(2, 20).StrON = "*S1IRCTL10" & vbCrLf

        ' The three transport entries close each group and address zone n (Z1, Z2, …) rather than
        ' source n. Zone n's keys are therefore kept in the same 23-slot group as source n's
        ' presets and controls.
        Commands(2, 21).CmdON = "ZONE1-KEY >>"
        Commands(2, 21).StrON = "*Z1NEXT" & vbCrLf
        Commands(2, 22).CmdON = "ZONE1-KEY <<"
        Commands(2, 22).StrON = "*Z1PREV" & vbCrLf
        Commands(2, 23).CmdON = "ZONE1-PLAY/PAUSE"
        Commands(2, 23).StrON = "*Z1PLAYPAUSE" & vbCrLf

        Commands(2, 24).CmdON = "SRC2-PRESET 1"
        Commands(2, 24).StrON = "*S2IRPRE1" & vbCrLf
        Commands(2, 25).CmdON = "SRC2-PRESET 2"
        Commands(2, 25).StrON = "*S2IRPRE2" & vbCrLf
        Commands(2, 26).CmdON = "SRC2-PRESET 3"
        Commands(2, 26).StrON = "*S2IRPRE3" & vbCrLf
        Commands(2, 27).CmdON = "SRC2-PRESET 4"
        Commands(2, 27).StrON = "*S2IRPRE4" & vbCrLf
        Commands(2, 28).CmdON = "SRC2-PRESET 5"
        Commands(2, 28).StrON = "*S2IRPRE5" & vbCrLf
        Commands(2, 29).CmdON = "SRC2-PRESET 6"
        Commands(2, 29).StrON = "*S2IRPRE6" & vbCrLf
        Commands(2, 30).CmdON = "SRC2-PRESET 7"
        Commands(2, 30).StrON = "*S2IRPRE7" & vbCrLf
        Commands(2, 31).CmdON = "SRC2-PRESET 8"
        Commands(2, 31).StrON = "*S2IRPRE8" & vbCrLf
        ' MAXSTRING holds source 2's ninth preset here, and MAXCMDINMACRO holds its third control
        ' code a few entries below. These are the last named constants in the table; every later
        ' index is a literal.
        Commands(2, MAXSTRING).CmdON = "SRC2-PRESET 9"
        Commands(2, MAXSTRING).StrON = "*S2IRPRE9" & vbCrLf
        Commands(2, 33).CmdON = "SRC2-PRESET 10"
        Commands(2, 33).StrON = "*S2IRPRE10" & vbCrLf

        Commands(2, 34).CmdON = "SRC2-CTRL 1"
        Commands(2, 34).StrON = "*S2IRCTL1" & vbCrLf
        Commands(2, 35).CmdON = "SRC2-CTRL 2"
        Commands(2, 35).StrON = "*S2IRCTL2" & vbCrLf
        Commands(2, MAXCMDINMACRO).CmdON = "SRC2-CTRL 3"
        Commands(2, MAXCMDINMACRO).StrON = "*S2IRCTL3" & vbCrLf
        Commands(2, 37).CmdON = "SRC2-CTRL 4"
        Commands(2, 37).StrON = "*S2IRCTL4" & vbCrLf
        Commands(2, 38).CmdON = "SRC2-CTRL 5"
        Commands(2, 38).StrON = "*S2IRCTL5" & vbCrLf
        Commands(2, 39).CmdON = "SRC2-CTRL 6"
        Commands(2, 39).StrON = "*S2IRCTL6" & vbCrLf
        Commands(2, 40).CmdON = "SRC2-CTRL 7"
        Commands(2, 40).StrON = "*S2IRCTL7" & vbCrLf
        Commands(2, 41).CmdON = "SRC2-CTRL 8"
        Commands(2, 41).StrON = "*S2IRCTL8" & vbCrLf
        Commands(2, 42).CmdON = "SRC2-CTRL 9"
        Commands(2, 42).StrON = "*S2IRCTL9" & vbCrLf
        Commands(2, 43).CmdON = "SRC2-CTRL 10"
        Commands(2, 43).StrON = "*S2IRCTL10" & vbCrLf

        Commands(2, 44).CmdON = "ZONE2-KEY >>"
        Commands(2, 44).StrON = "*Z2NEXT" & vbCrLf
        Commands(2, 45).CmdON = "ZONE2-KEY <<"
        Commands(2, 45).StrON = "*Z2PREV" & vbCrLf
        Commands(2, 46).CmdON = "ZONE2-PLAY/PAUSE"
        Commands(2, 46).StrON = "*Z2PLAYPAUSE" & vbCrLf

        ' Source 3's group spans 47 to 69: presets 47–56, controls 57–66, and zone 3's keys 67–69.
        Commands(2, 47).CmdON = "SRC3-PRESET 1"
        Commands(2, 47).StrON = "*S3IRPRE1" & vbCrLf
        Commands(2, 48).CmdON = "SRC3-PRESET 2"
        Commands(2, 48).StrON = "*S3IRPRE2" & vbCrLf
        Commands(2, 49).CmdON = "SRC3-PRESET 3"
        Commands(2, 49).StrON = "*S3IRPRE3" & vbCrLf
        Commands(2, 50).CmdON = "SRC3-PRESET 4"
        Commands(2, 50).StrON = "*S3IRPRE4" & vbCrLf
        Commands(2, 51).CmdON = "SRC3-PRESET 5"
        Commands(2, 51).StrON = "*S3IRPRE5" & vbCrLf
        Commands(2, 52).CmdON = "SRC3-PRESET 6"
        Commands(2, 52).StrON = "*S3IRPRE6" & vbCrLf
        Commands(2, 53).CmdON = "SRC3-PRESET 7"
        Commands(2, 53).StrON = "*S3IRPRE7" & vbCrLf
        Commands(2, 54).CmdON = "SRC3-PRESET 8"
        Commands(2, 54).StrON = "*S3IRPRE8" & vbCrLf
        Commands(2, 55).CmdON = "SRC3-PRESET 9"
        Commands(2, 55).StrON = "*S3IRPRE9" & vbCrLf
        Commands(2, 56).CmdON = "SRC3-PRESET 10"
        Commands(2, 56).StrON = "*S3IRPRE10" & vbCrLf

        Commands(2, 57).CmdON = "SRC3-CTRL 1"
        Commands(2, 57).StrON = "*S3IRCTL1" & vbCrLf
        Commands(2, 58).CmdON = "SRC3-CTRL 2"
        Commands(2, 58).StrON = "*S3IRCTL2" & vbCrLf
        Commands(2, 59).CmdON = "SRC3-CTRL 3"
        Commands(2, 59).StrON = "*S3IRCTL3" & vbCrLf
        Commands(2, 60).CmdON = "SRC3-CTRL 4"
        Commands(2, 60).StrON = "*S3IRCTL4" & vbCrLf
        Commands(2, 61).CmdON = "SRC3-CTRL 5"
        Commands(2, 61).StrON = "*S3IRCTL5" & vbCrLf
        Commands(2, 62).CmdON = "SRC3-CTRL 6"
        Commands(2, 62).StrON = "*S3IRCTL6" & vbCrLf
        Commands(2, 63).CmdON = "SRC3-CTRL 7"
        Commands(2, 63).StrON = "*S3IRCTL7" & vbCrLf
        Commands(2, 64).CmdON = "SRC3-CTRL 8"
        Commands(2, 64).StrON = "*S3IRCTL8" & vbCrLf
        Commands(2, 65).CmdON = "SRC3-CTRL 9"
        Commands(2, 65).StrON = "*S3IRCTL9" & vbCrLf
        Commands(2, 66).CmdON = "SRC3-CTRL 10"
        Commands(2, 66).StrON = "*S3IRCTL10" & vbCrLf

        Commands(2, 67).CmdON = "ZONE3-KEY >>"
        Commands(2, 67).StrON = "*Z3NEXT" & vbCrLf
        Commands(2, 68).CmdON = "ZONE3-KEY <<"
        Commands(2, 68).StrON = "*Z3PREV" & vbCrLf
        Commands(2, 69).CmdON = "ZONE3-PLAY/PAUSE"
        Commands(2, 69).StrON = "*Z3PLAYPAUSE" & vbCrLf

        ' Source 4's group spans 70 to 92 with the same 10 + 10 + 3 split, following on from 69
        ' with no gap.
        Commands(2, 70).CmdON = "SRC4-PRESET 1"
        Commands(2, 70).StrON = "*S4IRPRE1" & vbCrLf
        Commands(2, 71).CmdON = "SRC4-PRESET 2"
        Commands(2, 71).StrON = "*S4IRPRE2" & vbCrLf
        Commands(2, 72).CmdON = "SRC4-PRESET 3"
        Commands(2, 72).StrON = "*S4IRPRE3" & vbCrLf
        Commands(2, 73).CmdON = "SRC4-PRESET 4"
        Commands(2, 73).StrON = "*S4IRPRE4" & vbCrLf
        Commands(2, 74).CmdON = "SRC4-PRESET 5"
        Commands(2, 74).StrON = "*S4IRPRE5" & vbCrLf
        Commands(2, 75).CmdON = "SRC4-PRESET 6"
        Commands(2, 75).StrON = "*S4IRPRE6" & vbCrLf
        Commands(2, 76).CmdON = "SRC4-PRESET 7"
        Commands(2, 76).StrON = "*S4IRPRE7" & vbCrLf
        Commands(2, 77).CmdON = "SRC4-PRESET 8"
        Commands(2, 77).StrON = "*S4IRPRE8" & vbCrLf
        Commands(2, 78).CmdON = "SRC4-PRESET 9"
        Commands(2, 78).StrON = "*S4IRPRE9" & vbCrLf
        Commands(2, 79).CmdON = "SRC4-PRESET 10"
        Commands(2, 79).StrON = "*S4IRPRE10" & vbCrLf

        Commands(2, 80).CmdON = "SRC4-CTRL 1"
        Commands(2, 80).StrON = "*S4IRCTL1" & vbCrLf
        Commands(2, 81).CmdON = "SRC4-CTRL 2"
        Commands(2, 81).StrON = "*S4IRCTL2" & vbCrLf
        Commands(2, 82).CmdON = "SRC4-CTRL 3"
        Commands(2, 82).StrON = "*S4IRCTL3" & vbCrLf
        Commands(2, 83).CmdON = "SRC4-CTRL 4"
        Commands(2, 83).StrON = "*S4IRCTL4" & vbCrLf
        Commands(2, 84).CmdON = "SRC4-CTRL 5"
        Commands(2, 84).StrON = "*S4IRCTL5" & vbCrLf
        Commands(2, 85).CmdON = "SRC4-CTRL 6"
        Commands(2, 85).StrON = "*S4IRCTL6" & vbCrLf
        Commands(2, 86).CmdON = "SRC4-CTRL 7"
        Commands(2, 86).StrON = "*S4IRCTL7" & vbCrLf
        Commands(2, 87).CmdON = "SRC4-CTRL 8"
        Commands(2, 87).StrON = "*S4IRCTL8" & vbCrLf
        Commands(2, 88).CmdON = "SRC4-CTRL 9"
        Commands(2, 88).StrON = "*S4IRCTL9" & vbCrLf
        Commands(2, 89).CmdON = "SRC4-CTRL 10"
        Commands(2, 89).StrON = "*S4IRCTL10" & vbCrLf

        Commands(2, 90).CmdON = "ZONE4-KEY >>"
        Commands(2, 90).StrON = "*Z4NEXT" & vbCrLf
        Commands(2, 91).CmdON = "ZONE4-KEY <<"
        Commands(2, 91).StrON = "*Z4PREV" & vbCrLf
        Commands(2, 92).CmdON = "ZONE4-PLAY/PAUSE"
        Commands(2, 92).StrON = "*Z4PLAYPAUSE" & vbCrLf

        ' Source 5's group spans 93 to 115: presets 93–102, controls 103–112, and zone 5's keys
        ' 113–115.
        Commands(2, 93).CmdON = "SRC5-PRESET 1"
        Commands(2, 93).StrON = "*S5IRPRE1" & vbCrLf
        Commands(2, 94).CmdON = "SRC5-PRESET 2"
        Commands(2, 94).StrON = "*S5IRPRE2" & vbCrLf
        Commands(2, 95).CmdON = "SRC5-PRESET 3"
        Commands(2, 95).StrON = "*S5IRPRE3" & vbCrLf
        Commands(2, 96).CmdON = "SRC5-PRESET 4"
        Commands(2, 96).StrON = "*S5IRPRE4" & vbCrLf
        Commands(2, 97).CmdON = "SRC5-PRESET 5"
        Commands(2, 97).StrON = "*S5IRPRE5" & vbCrLf
        Commands(2, 98).CmdON = "SRC5-PRESET 6"
        Commands(2, 98).StrON = "*S5IRPRE6" & vbCrLf
        Commands(2, 99).CmdON = "SRC5-PRESET 7"
        Commands(2, 99).StrON = "*S5IRPRE7" & vbCrLf
        Commands(2, 100).CmdON = "SRC5-PRESET 8"
        Commands(2, 100).StrON = "*S5IRPRE8" & vbCrLf
        Commands(2, 101).CmdON = "SRC5-PRESET 9"
        Commands(2, 101).StrON = "*S5IRPRE9" & vbCrLf
        Commands(2, 102).CmdON = "SRC5-PRESET 10"
        Commands(2, 102).StrON = "*S5IRPRE10" & vbCrLf

        Commands(2, 103).CmdON = "SRC5-CTRL 1"
        Commands(2, 103).StrON = "*S5IRCTL1" & vbCrLf
        Commands(2, 104).CmdON = "SRC5-CTRL 2"
        Commands(2, 104).StrON = "*S5IRCTL2" & vbCrLf
        Commands(2, 105).CmdON = "SRC5-CTRL 3"
        Commands(2, 105).StrON = "*S5IRCTL3" & vbCrLf
        Commands(2, 106).CmdON = "SRC5-CTRL 4"
        Commands(2, 106).StrON = "*S5IRCTL4" & vbCrLf
        Commands(2, 107).CmdON = "SRC5-CTRL 5"
        Commands(2, 107).StrON = "*S5IRCTL5" & vbCrLf
        Commands(2, 108).CmdON = "SRC5-CTRL 6"
        Commands(2, 108).StrON = "*S5IRCTL6" & vbCrLf
        Commands(2, 109).CmdON = "SRC5-CTRL 7"
        Commands(2, 109).StrON = "*S5IRCTL7" & vbCrLf
        Commands(2, 110).CmdON = "SRC5-CTRL 8"
        Commands(2, 110).StrON = "*S5IRCTL8" & vbCrLf
        Commands(2, 111).CmdON = "SRC5-CTRL 9"
        Commands(2, 111).StrON = "*S5IRCTL9" & vbCrLf
        Commands(2, 112).CmdON = "SRC5-CTRL 10"
        Commands(2, 112).StrON = "*S5IRCTL10" & vbCrLf

        Commands(2, 113).CmdON = "ZONE5-KEY >>"
        Commands(2, 113).StrON = "*Z5NEXT" & vbCrLf
        Commands(2, 114).CmdON = "ZONE5-KEY <<"
        Commands(2, 114).StrON = "*Z5PREV" & vbCrLf
        Commands(2, 115).CmdON = "ZONE5-PLAY/PAUSE"
        Commands(2, 115).StrON = "*Z5PLAYPAUSE" & vbCrLf

        ' Source 6's group spans 116 to 138 and is the last group in row 2.
        Commands(2, 116).CmdON = "SRC6-PRESET 1"
        Commands(2, 116).StrON = "*S6IRPRE1" & vbCrLf
        Commands(2, 117).CmdON = "SRC6-PRESET 2"
        Commands(2, 117).StrON = "*S6IRPRE2" & vbCrLf
        Commands(2, 118).CmdON = "SRC6-PRESET 3"
        Commands(2, 118).StrON = "*S6IRPRE3" & vbCrLf
        Commands(2, 119).CmdON = "SRC6-PRESET 4"
        Commands(2, 119).StrON = "*S6IRPRE4" & vbCrLf
        Commands(2, 120).CmdON = "SRC6-PRESET 5"
        Commands(2, 120).StrON = "*S6IRPRE5" & vbCrLf
        Commands(2, 121).CmdON = "SRC6-PRESET 6"
        Commands(2, 121).StrON = "*S6IRPRE6" & vbCrLf
        Commands(2, 122).CmdON = "SRC6-PRESET 7"
        Commands(2, 122).StrON = "*S6IRPRE7" & vbCrLf
        Commands(2, 123).CmdON = "SRC6-PRESET 8"
        Commands(2, 123).StrON = "*S6IRPRE8" & vbCrLf
        Commands(2, 124).CmdON = "SRC6-PRESET 9"
        Commands(2, 124).StrON = "*S6IRPRE9" & vbCrLf
        Commands(2, 125).CmdON = "SRC6-PRESET 10"
        Commands(2, 125).StrON = "*S6IRPRE10" & vbCrLf

        Commands(2, 126).CmdON = "SRC6-CTRL 1"
        Commands(2, 126).StrON = "*S6IRCTL1" & vbCrLf
        Commands(2, 127).CmdON = "SRC6-CTRL 2"
        Commands(2, 127).StrON = "*S6IRCTL2" & vbCrLf
        Commands(2, 128).CmdON = "SRC6-CTRL 3"
        Commands(2, 128).StrON = "*S6IRCTL3" & vbCrLf
        Commands(2, 129).CmdON = "SRC6-CTRL 4"
        Commands(2, 129).StrON = "*S6IRCTL4" & vbCrLf
        Commands(2, 130).CmdON = "SRC6-CTRL 5"
        Commands(2, 130).StrON = "*S6IRCTL5" & vbCrLf
        Commands(2, 131).CmdON = "SRC6-CTRL 6"
        Commands(2, 131).StrON = "*S6IRCTL6" & vbCrLf
        Commands(2, 132).CmdON = "SRC6-CTRL 7"
        Commands(2, 132).StrON = "*S6IRCTL7" & vbCrLf
        Commands(2, 133).CmdON = "SRC6-CTRL 8"
        Commands(2, 133).StrON = "*S6IRCTL8" & vbCrLf
        Commands(2, 134).CmdON = "SRC6-CTRL 9"
        Commands(2, 134).StrON = "*S6IRCTL9" & vbCrLf
        Commands(2, 135).CmdON = "SRC6-CTRL 10"
        Commands(2, 135).StrON = "*S6IRCTL10" & vbCrLf

        ' These are the final device-string entries; everything after this in the method is the
        ' delay row.
        Commands(2, 136).CmdON = "ZONE6-KEY >>"
        Commands(2, 136).StrON = "*Z6NEXT" & vbCrLf
        Commands(2, 137).CmdON = "ZONE6-KEY <<"
        Commands(2, 137).StrON = "*Z6PREV" & vbCrLf
        Commands(2, 138).CmdON = "ZONE6-PLAY/PAUSE"
        Commands(2, 138).StrON = "*Z6PLAYPAUSE" & vbCrLf

#End Region

#Region "Delay Commands"

        ' Row 3 holds pauses rather than device strings. Each label starts with #, and StrON is a
        ' bare decimal count with no vbCrLf. The counts scale at 125 per second, rounded to a
        ' whole number: 0.25 s is 31.25, stored as 31, and 0.75 s is 93.75, stored as 94.
        Commands(3, 1).CmdON = "# Delay 0.25 Sec."
        Commands(3, 1).StrON = "31"
        Commands(3, 2).CmdON = "# Delay 0.50 Sec."
        Commands(3, 2).StrON = "62"
        Commands(3, 3).CmdON = "# Delay 0.75 Sec."
        Commands(3, 3).StrON = "94"
        Commands(3, 4).CmdON = "# Delay 1.00 Sec."
        ' 1.00 s is exactly 125, the base of the scale. 1.50 s gives 187.5, stored as 187, and
        ' 1.75 s gives 218.75, stored as 219.
        Commands(3, 4).StrON = "125"
        Commands(3, 5).CmdON = "# Delay 1.25 Sec."
        Commands(3, 5).StrON = "156"
        Commands(3, 6).CmdON = "# Delay 1.50 Sec."
        Commands(3, 6).StrON = "187"
        Commands(3, 7).CmdON = "# Delay 1.75 Sec."
        Commands(3, 7).StrON = "219"
        Commands(3, 8).CmdON = "# Delay 2.00 Sec."
        ' 2.00 s gives 250, the largest delay written here. A longer delay on the same scale would
        ' be seconds × 125, so 3.00 s would be 375.
        Commands(3, 8).StrON = "250"

#End Region

    End Sub

#End Region

End Class
