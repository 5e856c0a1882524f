Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " VARIABLES "
    ''' <summary>
    ''' Holds the whole save file as read, and btnCommit_Click writes it back unchanged apart from
    ''' edits; every handler below writes into it at charOffset plus a fixed field offset within the
    ''' selected character's record.
    ''' </summary>
    Public dataArray() As Byte
    ''' <summary>
    ''' Written into slot bytes to clear them, and compared against in ValidatePosition to tell an
    ''' empty slot from a filled one.
    ''' </summary>
    Private zeroByte As Byte
    ''' <summary>
    ''' Keeps a copy of the status text after each commit attempt, success or failure.
    ''' </summary>
    Private prevMessage As String
    ''' <summary>
    ''' Start of the selected character's record inside dataArray; every field offset used in the
    ''' handlers below is relative to it.
    ''' </summary>
    Private charOffset As Integer
    ''' <summary>
    ''' Guard flag: code that changes cells or text itself sets it True first, so the change
    ''' handlers return at once instead of writing back into dataArray; it must be set False again
    ''' afterwards or user edits stop being stored.
    ''' </summary>
    Public runningUpdate As Boolean
    ''' <summary>
    ''' Path that btnCommit_Click and btnReRead_Click open.
    ''' </summary>
    Private file_name As String
    ''' <summary>
    ''' When True and automatic commit is off, closing the form asks whether to commit first.
    ''' </summary>
    Private connected As Boolean
    ''' <summary>
    ''' Four item tables, each nine slots of four bytes, lie back to back in a character record: 166
    ''' + 9 * 4 = 202, 202 + 36 = 238, 238 + 36 = 274.
    ''' </summary>
    Friend Const posWeapon As Integer = 166
    Friend Const posArmor As Integer = 202
    Friend Const posAcc As Integer = 238
    Friend Const posMisc As Integer = 274
    ''' <summary>
    ''' ValidatePosition copies its first four bytes over every slot left empty after packing.
    ''' </summary>
    Private zeroByteArray(9) As Byte
    Private Const version As String = "v0.9.2 (2/24/16)"
#End Region


#Region " Form Builder "

    ''' <summary>
    ''' Gives each grid its fixed number of rows, sets the equipment combo boxes to their first
    ''' entry, then labels the rows through PopulateForm; the row counts here must match the row
    ''' indexes used in PopulateForm and the change handlers, or Rows.Item throws.
    ''' </summary>
    Private Sub BuildForm()
        Dim i As Integer
        Dim cboCell As DataGridViewComboBoxCell
        Dim cboColumn As DataGridViewComboBoxColumn

        For i = 0 To 5 'resistences
            dgResist.Rows.Add()
        Next i
        For i = 0 To 4 'guilds
            dgGuild.Rows.Add()
        Next
        For i = 0 To 17 'skills
            dgSkill.Rows.Add()
        Next
        ' Nine rows per equipment grid match the nine 4-byte slots per table that ValidatePosition
        ' walks with slot 0 To 8.
        For i = 0 To 8 'general stats and equipment
            dgStats.Rows.Add()
            dgGeneral.Rows.Add()
            dgArmor.Rows.Add()
            dgWeapon.Rows.Add()
            dgAcces.Rows.Add()
            dgMisc.Rows.Add()
            ' Column 0 of dgWeapon shows the slot number counted from 1, so row 0 reads as slot 1.
            dgWeapon.Rows.Item(i).Cells(0).Value = i + 1
            ' dgWeapon has combo columns 1 to 3, while dgArmor, dgAcces and dgMisc have combo
            ' columns 0 and 1, hence j - 1 and the skip when j is 3.
            For j As Integer = 1 To 3
                cboCell = dgWeapon.Rows.Item(i).Cells(j)
                cboColumn = dgWeapon.Columns(j)
                ' Entry 0 of the weapon type list is what dgWeapon_CellValueChanged treats as an
                ' empty slot.
                cboCell.Value = cboColumn.Items(0)
                If Not j = 3 Then
                    cboCell = dgArmor.Rows.Item(i).Cells(j - 1)
                    cboColumn = dgArmor.Columns(j - 1)
                    cboCell.Value = cboColumn.Items(0)
                    cboCell = dgAcces.Rows.Item(i).Cells(j - 1)
                    cboColumn = dgAcces.Columns(j - 1)
                    cboCell.Value = cboColumn.Items(0)
                    cboCell = dgMisc.Rows.Item(i).Cells(j - 1)
                    cboColumn = dgMisc.Columns(j - 1)
                    cboCell.Value = cboColumn.Items(0)
                End If
            Next
        Next i
        For i = 0 To 3 'Conditions
            dgConditions.Rows.Add()
        Next i
        For i = 0 To 11 'Conditions Ext
            dgConditionsExt.Rows.Add()
        Next i

        ' Labels have to be set after the rows exist, so this call stays last.
        PopulateForm()

    End Sub

    ''' <summary>
    ''' Column 0 of each grid gets a fixed label, and for dgGeneral, dgStats and dgConditionsExt
    ''' column 2 gets the upper limit that the change handlers pass to CorrectCell; row order is
    ''' tied to the byte offsets those handlers compute from the row index.
    ''' </summary>
    Private Sub PopulateForm()
        dgSkill.Rows.Item(0).Cells(0).Value = "Thievery"
        dgSkill.Rows.Item(1).Cells(0).Value = "Arms Master"
        dgSkill.Rows.Item(2).Cells(0).Value = "Astrologer"
        dgSkill.Rows.Item(3).Cells(0).Value = "Bodybuilder"
        dgSkill.Rows.Item(4).Cells(0).Value = "Cartographer"
        dgSkill.Rows.Item(5).Cells(0).Value = "Crusader"
        dgSkill.Rows.Item(6).Cells(0).Value = "Direction Sense"
        dgSkill.Rows.Item(7).Cells(0).Value = "Linguist"
        dgSkill.Rows.Item(8).Cells(0).Value = "Merchant"
        dgSkill.Rows.Item(9).Cells(0).Value = "Mountaineer"
        dgSkill.Rows.Item(10).Cells(0).Value = "Navigator"
        dgSkill.Rows.Item(11).Cells(0).Value = "Pathfinder"
        dgSkill.Rows.Item(12).Cells(0).Value = "Prayer Master"
        dgSkill.Rows.Item(13).Cells(0).Value = "Prestidigation"
        dgSkill.Rows.Item(14).Cells(0).Value = "Swimming"
        dgSkill.Rows.Item(15).Cells(0).Value = "Tracking"
        dgSkill.Rows.Item(16).Cells(0).Value = "Spot S. Doors"
        dgSkill.Rows.Item(17).Cells(0).Value = "Danger Sense"
        ' Places the current cell on column 1, the editable value, rather than the label.
        dgSkill.CurrentCell = dgSkill.Item(1, 0)

        'Guilds
        dgGuild.Rows.Item(0).Cells(0).Value = "Guild: Castleview"
        dgGuild.Rows.Item(1).Cells(0).Value = "Guild: Sandcaster"
        dgGuild.Rows.Item(2).Cells(0).Value = "Guild: Lakeside"
        dgGuild.Rows.Item(3).Cells(0).Value = "Guild: Necropolis"
        dgGuild.Rows.Item(4).Cells(0).Value = "Guild: Olympus"
        dgGuild.CurrentCell = dgGuild.Item(1, 0)

        'resistences
        dgResist.Rows.Item(0).Cells(0).Value = "Fire"
        dgResist.Rows.Item(1).Cells(0).Value = "Cold"
        dgResist.Rows.Item(2).Cells(0).Value = "Electric"
        dgResist.Rows.Item(3).Cells(0).Value = "Poison"
        dgResist.Rows.Item(4).Cells(0).Value = "Energy"
        dgResist.Rows.Item(5).Cells(0).Value = "Magic"
        dgResist.CurrentCell = dgResist.Item(1, 0)

        'General
        dgGeneral.Rows.Item(0).Cells(0).Value = "Position X"
        ' Column 2 of each dgGeneral row holds that field's upper limit and column 3 a fixed
        ' number for that row.
        dgGeneral.Rows.Item(0).Cells(2).Value = 255
        dgGeneral.Rows.Item(0).Cells(3).Value = 14216
        dgGeneral.Rows.Item(1).Cells(0).Value = "Position Y"
        dgGeneral.Rows.Item(1).Cells(2).Value = 255
        dgGeneral.Rows.Item(1).Cells(3).Value = 14217
        dgGeneral.Rows.Item(2).Cells(0).Value = "Location"
        dgGeneral.Rows.Item(2).Cells(2).Value = 255
        dgGeneral.Rows.Item(2).Cells(3).Value = 14218
        dgGeneral.Rows.Item(3).Cells(0).Value = "Time (minutes)"
        ' 32767 is Short.MaxValue, the limit of a signed 16-bit field.
        dgGeneral.Rows.Item(3).Cells(2).Value = 32767
        dgGeneral.Rows.Item(3).Cells(3).Value = 14821
        dgGeneral.Rows.Item(4).Cells(0).Value = "Food"
        dgGeneral.Rows.Item(4).Cells(2).Value = 255
        dgGeneral.Rows.Item(4).Cells(3).Value = 14823
        dgGeneral.Rows.Item(5).Cells(0).Value = "Gold"
        ' 4294967295 is UInt32.MaxValue, the largest value of an unsigned 32-bit field.
        dgGeneral.Rows.Item(5).Cells(2).Value = 4294967295
        dgGeneral.Rows.Item(5).Cells(3).Value = 14843
        dgGeneral.Rows.Item(6).Cells(0).Value = "Gems"
        dgGeneral.Rows.Item(6).Cells(2).Value = 4294967295
        dgGeneral.Rows.Item(6).Cells(3).Value = 14847
        dgGeneral.Rows.Item(7).Cells(0).Value = "Gold (bank)"
        dgGeneral.Rows.Item(7).Cells(2).Value = 4294967295
        dgGeneral.Rows.Item(7).Cells(3).Value = 14851
        dgGeneral.Rows.Item(8).Cells(0).Value = "Gems (bank)"
        dgGeneral.Rows.Item(8).Cells(2).Value = 4294967295
        dgGeneral.Rows.Item(8).Cells(3).Value = 14855
        dgGeneral.CurrentCell = dgGeneral.Item(1, 0)


        'Stats
        dgStats.Rows.Item(0).Cells(0).Value = "Might"
        dgStats.Rows.Item(1).Cells(0).Value = "Intelect"
        dgStats.Rows.Item(2).Cells(0).Value = "Personality"
        dgStats.Rows.Item(3).Cells(0).Value = "Endurance"
        dgStats.Rows.Item(4).Cells(0).Value = "Speed"
        dgStats.Rows.Item(5).Cells(0).Value = "Accuracy"
        dgStats.Rows.Item(6).Cells(0).Value = "Luck"
        dgStats.Rows.Item(7).Cells(0).Value = "Level"
        dgStats.Rows.Item(8).Cells(0).Value = "Aging (unnatural)"
        ' Every stat, Level included, is capped at 255 even though Level is stored in two bytes.
        dgStats.Rows.Item(0).Cells(2).Value = 255
        dgStats.Rows.Item(1).Cells(2).Value = 255
        dgStats.Rows.Item(2).Cells(2).Value = 255
        dgStats.Rows.Item(3).Cells(2).Value = 255
        dgStats.Rows.Item(4).Cells(2).Value = 255
        dgStats.Rows.Item(5).Cells(2).Value = 255
        dgStats.Rows.Item(6).Cells(2).Value = 255
        dgStats.Rows.Item(7).Cells(2).Value = 255
        dgStats.Rows.Item(8).Cells(2).Value = 255

        dgStats.CurrentCell = dgStats.Item(1, 0)

        'Conditions
        dgConditions.Rows.Item(0).Cells(0).Value = "Unconscious"
        dgConditions.Rows.Item(1).Cells(0).Value = "Dead"
        dgConditions.Rows.Item(2).Cells(0).Value = "Stoned"
        dgConditions.Rows.Item(3).Cells(0).Value = "Eradicated"
        dgConditions.CurrentCell = dgConditions.Item(1, 0)

        ' These twelve rows map to bytes charOffset + 323 to 334, ending just before the
        ' conditions at 335; Cursed in row 0 goes to 323 and Paralyzed in row 11 to 334.
        dgConditionsExt.Rows.Item(0).Cells(0).Value = "Cursed"
        dgConditionsExt.Rows.Item(1).Cells(0).Value = "Heart Broke"
        dgConditionsExt.Rows.Item(2).Cells(0).Value = "Weak"
        dgConditionsExt.Rows.Item(3).Cells(0).Value = "Poison"
        dgConditionsExt.Rows.Item(4).Cells(0).Value = "Disease"
        dgConditionsExt.Rows.Item(5).Cells(0).Value = "Insane"
        dgConditionsExt.Rows.Item(6).Cells(0).Value = "In Love"
        dgConditionsExt.Rows.Item(7).Cells(0).Value = "Drunk"
        dgConditionsExt.Rows.Item(8).Cells(0).Value = "Sleep"
        dgConditionsExt.Rows.Item(9).Cells(0).Value = "Depressed"
        dgConditionsExt.Rows.Item(10).Cells(0).Value = "Confused"
        dgConditionsExt.Rows.Item(11).Cells(0).Value = "Paralyzed"
        ' Each extended condition is limited to 255, a single byte.
        For i = 0 To 11
            dgConditionsExt.Rows.Item(i).Cells(2).Value = 255
        Next

        dgConditionsExt.CurrentCell = dgConditionsExt.Item(1, 0)

    End Sub

#End Region

    ''' <summary>
    ''' Upper bounds are inclusive in Visual Basic, so locArray and offsetArray have 129 entries (0
    ''' to 128) and locCArray has 85 (0 to 84).
    ''' </summary>
    Public locArray(128) As String
    Public locCArray(84) As String
    ''' <summary>
    ''' Two bytes per locArray index, filled in PopulateLocArray; row i pairs with locArray(i).
    ''' </summary>
    Public offsetArray(128, 1) As Byte

    ''' <summary>
    ''' Fills locCArray by index; each name's position in the list is its index.
    ''' </summary>
    Private Sub PopulateCloudsArray()
        locCArray(0) = "A1"
        locCArray(1) = "A2"
        locCArray(2) = "A3"
        locCArray(3) = "A4"
        locCArray(4) = "B1"
        locCArray(5) = "B2"
        locCArray(6) = "B3"
        locCArray(7) = "B4"
        locCArray(8) = "C1"
        locCArray(9) = "C2"
        locCArray(10) = "C3"
        locCArray(11) = "C4"
        locCArray(12) = "D1"
        locCArray(13) = "D2"
        locCArray(14) = "D3"
        locCArray(15) = "D4"
        locCArray(16) = "E1"
        locCArray(17) = "E2"
        locCArray(18) = "E3"
        locCArray(19) = "E4"
        locCArray(20) = "F1"
        locCArray(21) = "F2"
        locCArray(22) = "F3"
        locCArray(23) = "F4"
        locCArray(24) = "Witch Clouds" 'Level 0 of witch
        locCArray(25) = "High Magic Clouds" 'Level 0 of high magic
        locCArray(26) = "Clouds of Xeen"
        locCArray(27) = "Vertigo"
        locCArray(28) = "Nightshadow"
        locCArray(29) = "River City"
        locCArray(30) = "Asp"
        locCArray(31) = "Winterkill"
        locCArray(32) = "Dwarf Mine 1"
        locCArray(33) = "Dwarf Mine 2"
        locCArray(34) = "Dwarf Mine 3"
        locCArray(35) = "Dwarf Mine 4"
        locCArray(36) = "Dwarf Mine 5"
        locCArray(37) = "Deep Mine Alpha" 'CoAlpha is 38
        locCArray(38) = "Deep Mine Theta"
        locCArray(39) = "Deep Mine Kappa"
        locCArray(40) = "Deep Mine Omega"
        locCArray(41) = "Cave of Illusion 1"  'CoIllu 42-44
        locCArray(42) = "Cave of Illusion 2"
        locCArray(43) = "Cave of Illusion 3"
        locCArray(44) = "Cave of Illusion 4"
        locCArray(45) = "Volcano Cave 1" 'VializCave is 46-48
        locCArray(46) = "Volcano Cave 2"
        locCArray(47) = "Volcano Cave 3"
        locCArray(48) = "Volcano Cave 4 (Shangri-La)"
        locCArray(49) = "Dragon Cave"
        locCArray(50) = "Witch Tower, Lvl 1" 'WiTower is 51-53
        locCArray(51) = "Witch Tower, Lvl 2"
        locCArray(52) = "Witch Tower, Lvl 3"
        locCArray(53) = "Witch Tower, Lvl 4"
        locCArray(54) = "Tower of High Magic, Lvl 1" 'HMTower 55-58
        locCArray(55) = "Tower of High Magic, Lvl 2"
        locCArray(56) = "Tower of High Magic, Lvl 3"
        locCArray(57) = "Tower of High Magic, Lvl 4"
        locCArray(58) = "Darzog's Tower, Lvl 1" 'DarzogTower 59-61
        locCArray(59) = "Darzog's Tower, Lvl 2"
        locCArray(60) = "Darzog's Tower, Lvl 3"
        locCArray(61) = "Darzog's Tower, Lvl 4"
        locCArray(62) = "Castle Burlock, Dungeon" 'CB is 63-65
        locCArray(63) = "Castle Burlock, Lvl 1" 'CB is 63-65
        locCArray(64) = "Castle Burlock, Lvl 2" 'CB is 63-65
        locCArray(65) = "Castle Burlock, Lvl 3" 'CB is 63-65
        locCArray(66) = "Castle Basenji, Dungeon"
        locCArray(67) = "Castle Basenji, Lvl 1"
        locCArray(68) = "Castle Basenji, Lvl 2"
        locCArray(69) = "Castle Basenji, Lvl 3"
        locCArray(70) = "Newcastle, Dungeon" 'NC is 71-73
        locCArray(71) = "Newcastle, Foundation" 'NC is 71-73
        locCArray(72) = "Newcastle, Lvl 1" 'NC is 71-73
        locCArray(73) = "Newcastle, Lvl 2" 'NC is 71-73
        locCArray(74) = "Xeen's Castle, Lvl 1" 'XC is 75-77
        locCArray(75) = "Xeen's Castle, Lvl 2" 'XC is 75-77
        locCArray(76) = "Xeen's Castle, Lvl 3" 'XC is 75-77
        locCArray(77) = "Xeen's Castle, Lvl 4" 'XC is 75-77
        locCArray(78) = "Temple of Yak"
        locCArray(79) = "Tomb of 1000 Terrors"
        locCArray(80) = "Golem Dungeon"
        locCArray(81) = "Sphinx, Lvl 1" 'Sphinx is 82-84
        locCArray(82) = "Sphinx, Lvl 2" 'Sphinx is 82-84
        locCArray(83) = "Sphinx, Dungeon" 'Sphinx is 82-84
        locCArray(84) = "Warzone" '29x29 tiles, skin 2x1 small
    End Sub

    ''' <summary>
    ''' Fills locArray, sets every offsetArray pair to (16, 16), then overrides chosen index ranges;
    ''' none of the override ranges overlap, but all of them must come after the default loop.
    ''' </summary>
    Private Sub PopulateLocArray()
        locArray(0) = "A1"
        locArray(1) = "A2"
        locArray(2) = "A3"
        locArray(3) = "A4"
        locArray(4) = "B1"
        locArray(5) = "B2"
        locArray(6) = "B3"
        locArray(7) = "B4"
        locArray(8) = "C1"
        locArray(9) = "C2"
        locArray(10) = "C3"
        locArray(11) = "C4"
        locArray(12) = "D1"
        locArray(13) = "D2"
        locArray(14) = "D3"
        locArray(15) = "D4"
        locArray(16) = "E1"
        locArray(17) = "E2"
        locArray(18) = "E3"
        locArray(19) = "E4"
        locArray(20) = "F1"
        locArray(21) = "F2"
        locArray(22) = "F3"
        locArray(23) = "F4"
        locArray(24) = "El Plane Of Fire"
        locArray(25) = "El Plane Of Air"
        locArray(26) = "El Plane Of Earth"
        locArray(27) = "El Plane Of Water"
        locArray(28) = "Castleview"
        locArray(29) = "Castleview Sewer"
        locArray(30) = "Sandcaster"
        locArray(31) = "Sandcaster Sewer"
        locArray(32) = "Lakeside"
        locArray(33) = "Lakeside Sewer"
        locArray(34) = "Necropolis"
        locArray(35) = "Necropolis Sewer"
        locArray(36) = "Olympus"
        locArray(37) = "Olympus Sewer"
        locArray(38) = "Gemstone Mines"
        locArray(39) = "Troll Holes"
        locArray(40) = "Castle Kalindra, Lvl 1"
        locArray(41) = "Castle Kalindra, Lvl 2"
        locArray(42) = "Castle Kalindra, Lvl 3"
        locArray(43) = "Castle Kalindra, Dun"
        locArray(44) = "Castle Blackfang, Lvl 1"
        locArray(45) = "Castle Blackfang, Lvl 2"
        locArray(46) = "Castle Blackfang, Lvl 3"
        locArray(47) = "Castle Blackfang, Dun"
        locArray(48) = "Castle Alamar, Lvl 1"
        locArray(49) = "Castle Alamar, Lvl 2"
        locArray(50) = "Castle Alamar, Lvl 3"
        locArray(51) = "Castle Alamar, Dun"
        locArray(52) = "Ellinger's Tower, Lvl 1"
        locArray(53) = "Ellinger's Tower, Lvl 2"
        locArray(54) = "Ellinger's Tower, Lvl 3"
        locArray(55) = "Ellinger's Tower, Lvl 4"
        locArray(56) = "Great West Tower, Lvl 1"
        locArray(57) = "Great West Tower, Lvl 2"
        locArray(58) = "Great West Tower, Lvl 3"
        locArray(59) = "Great West Tower, Lvl 4"
        locArray(60) = "Great South Tower, Lvl 1"
        locArray(61) = "Great South Tower, Lvl 2"
        locArray(62) = "Great South Tower, Lvl 3"
        locArray(63) = "Great South Tower, Lvl 4"
        locArray(64) = "Great East Tower, Lvl 1"
        locArray(65) = "Great East Tower, Lvl 2"
        locArray(66) = "Great East Tower, Lvl 3"
        locArray(67) = "Great East Tower, Lvl 4"
        locArray(68) = "Great North Tower, Lvl 1"
        locArray(69) = "Great North Tower, Lvl 2"
        locArray(70) = "Great North Tower, Lvl 3"
        locArray(71) = "Great North Tower, Lvl 4"
        locArray(72) = "Temple Of Bark, Lvl 1"
        locArray(73) = "Temple Of Bark, Lvl 2"
        locArray(74) = "Temple Of Bark, Lvl 3"
        locArray(75) = "Temple Of Bark, Lvl 4"
        locArray(76) = "Temple Of Bark, Lvl 5"
        locArray(77) = "Dun Of Lost Souls, Lvl 1"
        locArray(78) = "Dun Of Lost Souls, Lvl 2"
        locArray(79) = "Dun Of Lost Souls, Lvl 3"
        locArray(80) = "Dun Of Lost Souls, Lvl 4"
        locArray(81) = "Dun Of Lost Souls, Lvl 5"
        locArray(82) = "Great Pyramid, Lvl 1"
        locArray(83) = "Great Pyramid, Lvl 2"
        locArray(84) = "Great Pyramid, Lvl 3"
        locArray(85) = "Great Pyramid, Lvl 4"
        locArray(86) = "Escape Pod 1"
        locArray(87) = "Escape Pod 2"
        locArray(88) = "Skyroad A1"
        locArray(89) = "Skyroad A2"
        locArray(90) = "Skyroad A3"
        locArray(91) = "Skyroad A4"
        locArray(92) = "Skyroad B1"
        locArray(93) = "Skyroad B2"
        locArray(94) = "Skyroad B3"
        locArray(95) = "Skyroad B4"
        locArray(96) = "Skyroad C1"
        locArray(97) = "Skyroad C2"
        locArray(98) = "Skyroad C3"
        locArray(99) = "Skyroad C4"
        locArray(100) = "Skyroad D1"
        locArray(101) = "Skyroad D2"
        locArray(102) = "Skyroad D3"
        locArray(103) = "Skyroad D4"
        locArray(104) = "Skyroad E1"
        locArray(105) = "Skyroad E2"
        locArray(106) = "Skyroad E3"
        locArray(107) = "Skyroad E4"
        locArray(108) = "Skyroad F1"
        locArray(109) = "Skyroad F2"
        locArray(110) = "Skyroad F3"
        locArray(111) = "Skyroad F4"
        locArray(112) = "Darkstone Tower, Lvl 1"
        locArray(113) = "Darkstone Tower, Lvl 2"
        locArray(114) = "Darkstone Tower, Lvl 3"
        locArray(115) = "Darkstone Tower, Lvl 4"
        locArray(116) = "Dragon Tower, Lvl 1"
        locArray(117) = "Dragon Tower, Lvl 2"
        locArray(118) = "Dragon Tower, Lvl 3"
        locArray(119) = "Dragon Tower, Lvl 4"
        locArray(120) = "Dungeon of Death, Lvl 1"
        locArray(121) = "Dungeon of Death, Lvl 2"
        locArray(122) = "Dungeon of Death, Lvl 3"
        locArray(123) = "Dungeon of Death, Lvl 4"
        locArray(124) = "Southen Sphinx, Lvl 1"
        locArray(125) = "Southen Sphinx, Lvl 2"
        locArray(126) = "Southen Sphinx, Dungeon"
        locArray(127) = "Dragon Cloud"              'x32y32
        locArray(128) = "Cloud of the Ancients"

        ' Default pair for every index; indexes not named below keep it, for example 125 and 126.
        For i As Integer = 0 To 128
            offsetArray(i, 0) = 16
            offsetArray(i, 1) = 16
        Next

        For i As Integer = 28 To 31 'castles and towers
            offsetArray(i, 0) = 32
            offsetArray(i, 1) = 8
        Next
        For i As Integer = 38 To 39
            offsetArray(i, 0) = 32
            offsetArray(i, 1) = 8
        Next
        ' Index 76 alone gets (32, 8), unlike the rest of 72 to 75 and 77 to 80.
        offsetArray(76, 0) = 32
        offsetArray(76, 1) = 8
        For i As Integer = 81 To 82
            offsetArray(i, 0) = 32
            offsetArray(i, 1) = 8
        Next
        For i As Integer = 83 To 84
            offsetArray(i, 0) = 32
            offsetArray(i, 1) = 0
        Next
        ' Only column 1 changes here, so index 85 ends as (16, 0).
        offsetArray(85, 1) = 0
        For i As Integer = 86 To 87
            offsetArray(i, 0) = 32
            offsetArray(i, 1) = 0
        Next

        ' Indexes 52 to 71 end as (16, 0), since column 0 keeps its default.
        For i As Integer = 52 To 71 'horizontal towers
            offsetArray(i, 1) = 0
        Next
        For i As Integer = 112 To 119 'horizontal towers
            offsetArray(i, 1) = 0
        Next
        ' Indexes 0 to 27 end as (16, 1), and 88 to 111 below do the same.
        For i As Integer = 0 To 27 'vertical towers
            offsetArray(i, 1) = 1
        Next
        For i As Integer = 88 To 111 'vertical Skyroads
            offsetArray(i, 1) = 1
        Next
        offsetArray(124, 0) = 32 'vertical southern Sphinx
        offsetArray(124, 1) = 8 'vertical southern Sphinx
        For i As Integer = 120 To 123 'Dungeon of Death
            offsetArray(i, 0) = 32
            offsetArray(i, 1) = 8
        Next
        For i As Integer = 127 To 128 'horizontal cloud stuff
            offsetArray(i, 0) = 32
            offsetArray(i, 1) = 8
        Next

        ' One call fills both name tables, so callers need not call PopulateCloudsArray
        ' themselves.
        PopulateCloudsArray()
    End Sub

#Region " Control Events "

    ''' <summary>
    ''' Writes the whole of dataArray from position 0 of file_name; OpenOrCreate does not truncate,
    ''' so if the file on disk is longer than dataArray, the bytes past its end stay as they were.
    ''' </summary>
    Private Sub btnCommit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCommit.Click
        Dim outFile As System.IO.FileStream = Nothing
        Dim binWriter As System.IO.BinaryWriter = Nothing
        Dim hasErrors As Boolean = False

        Try
            ' If opening fails, binWriter stays Nothing, so the Close in the second Try throws
            ' too; hasErrors is already True then, so the first error message is the one kept.
            outFile = New System.IO.FileStream(file_name, IO.FileMode.OpenOrCreate, IO.FileAccess.ReadWrite)
            binWriter = New System.IO.BinaryWriter(outFile)
            binWriter.Seek(0, System.IO.SeekOrigin.Begin)
            binWriter.Write(dataArray)
        Catch ex As Exception
            hasErrors = True
            tbStatus.Text = "Error writing file:" & vbCrLf & ex.Message
            prevMessage = tbStatus.Text
        End Try
        Try
            binWriter.Close()
            outFile.Close()
        Catch ex As Exception
            'Closing flushes the data, so a failure here is reported too, unless writing had failed already
            If Not hasErrors Then
                tbStatus.Text = "Error writing file:" & vbCrLf & ex.Message
                prevMessage = tbStatus.Text
            End If
            hasErrors = True
        End Try
        ' Success is reported only when both the write and the close went through.
        If Not hasErrors Then
            tbStatus.Text = "Successfully wrote save file!" & vbCrLf & "(" & file_name & ")"
            prevMessage = tbStatus.Text
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds one weapon slot from its row: slot offset is charOffset + 166 + row * 4, so row 2
    ''' is charOffset + 174; bytes 0 to 2 are cleared and rewritten, and byte 3 is left alone.
    ''' </summary>
    Private Sub dgWeapon_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgWeapon.CellValueChanged
        If runningUpdate Then Exit Sub
        Dim offset As Integer
        Dim cboCell As DataGridViewComboBoxCell
        Dim chkCell As DataGridViewCheckBoxCell
        Dim temp As Byte
        Dim row As Integer = e.RowIndex
        offset = charOffset + posWeapon + row * 4

        'clear old settings
        For i As Integer = 0 To 2
            dataArray(offset + i) = zeroByte
        Next

        'weapon type
        cboCell = dgWeapon.Rows(row).Cells(1)
        ' Type index 0 leaves the cleared slot empty, and ValidatePosition then packs it out of
        ' the list.
        If cboCell.Items.IndexOf(cboCell.Value) = 0 Then
            tbStatus.Text = "Weapon " & row & " has been removed"
            ValidatePosition(posWeapon)
            Exit Sub 'if weapon type is 0 (none), then everything with this weapon should be removed.
        Else
            ' Byte 1 holds the weapon type index; a nonzero byte 1 is what marks the slot as
            ' filled.
            temp = Convert.ToByte(cboCell.Items.IndexOf(cboCell.Value))
            dataArray(offset + 1) = temp
        End If

        'exch skill/quantity
        cboCell = dgWeapon.Rows(row).Cells(2)
        ' Byte 0 holds the index chosen in column 2.
        temp = Convert.ToByte(cboCell.Items.IndexOf(cboCell.Value))
        dataArray(offset) = temp

        'properties
        temp = zeroByte
        chkCell = dgWeapon.Rows(row).Cells(4)
        ' Column 4 sets bit 7 and column 5 sets bit 6; the column 3 index is added into the low
        ' bits, so checked, unchecked and index 5 give 128 + 5 = 133.
        temp += Convert.ToByte(chkCell.Value) * 128 ' 1000 0000
        chkCell = dgWeapon.Rows(row).Cells(5)
        temp += Convert.ToByte(chkCell.Value) * 64   '0100 0000
        cboCell = dgWeapon.Rows(row).Cells(3) 'special abilities
        'xxxx 1xxx is reserved
        temp += Convert.ToByte(cboCell.Items.IndexOf(cboCell.Value))
        dataArray(offset + 2) = temp


        ' Packing runs after every weapon edit, so a filled slot below an empty one moves up and
        ' the grid reloads.
        ValidatePosition(posWeapon)
    End Sub

    'Pack the nine 4-byte slots at charOffset + position: filled slots (item byte 1 not zero) keep their order at the top
    Private Sub ValidatePosition(ByVal position As Integer)
        ' position is one of the pos constants, so each slot starts at charOffset + position +
        ' slot * 4.
        Dim offset As Integer = charOffset + position
        Dim filled As Integer = 0
        For slot As Integer = 0 To 8
            ' Packing in place works because filled never passes slot, so a copy never lands on a
            ' slot not yet read; with slots 1 and 3 filled, slot 1 moves to 0, slot 3 to 1, and
            ' slots 2 to 8 are blanked.
            If dataArray(offset + slot * 4 + 1) <> zeroByte Then
                Array.Copy(dataArray, offset + slot * 4, dataArray, offset + filled * 4, 4)
                filled += 1
            End If
        Next
        For slot As Integer = filled To 8
            Array.Copy(zeroByteArray, 0, dataArray, offset + slot * 4, 4)
        Next

        ' ReadWeapons reloads the grid from the packed bytes; the flag keeps those cell changes
        ' from calling dgWeapon_CellValueChanged again.
        runningUpdate = True
        ReadWeapons()
        runningUpdate = False
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' With automatic commit checked, the file is written without a prompt, whether or not
        ' connected is set.
        If chkAuto.Checked Then
            btnCommit.PerformClick()
        ElseIf connected Then
            Dim result As DialogResult
            result = MessageBox.Show("You are currently connected to a save file - would you like to commit the current file?", "Already connected", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            ' Cancel keeps the form open, Yes commits and closes, and No closes without writing.
            If result = Windows.Forms.DialogResult.Cancel Then e.Cancel = True
            If result = Windows.Forms.DialogResult.Yes Then
                btnCommit.PerformClick()
            End If
        End If
    End Sub

    Private Sub btnLoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoc.Click
        ' Show leaves the main form usable, while frmAbout below uses ShowDialog and blocks until
        ' closed.
        My.Forms.frmLoc.Show()
    End Sub

    Private Sub btnLocMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocMap.Click
        My.Forms.frmLocMaps.Show()
    End Sub

    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        My.Forms.frmAbout.ShowDialog()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    'Copy a character, then read the selected one again so its tabs show what was copied onto it
    Private Sub btnCopyChar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyChar.Click
        My.Forms.frmCopy.ShowDialog()
        cbChar_SelectedIndexChanged(sender, e)
    End Sub

    'Read the connected file again, dropping uncommitted edits and keeping the selected character
    Private Sub btnReRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReRead.Click
        ' The flag keeps the grids being refilled from writing their values back into dataArray.
        runningUpdate = True
        ReadSaveFile(file_name, cbChar.SelectedIndex)
        runningUpdate = False
    End Sub

    ''' <summary>
    ''' Handles both radio buttons; CheckedChanged is raised for the one that clears and the one
    ''' that sets, so one switch can call UpdateWorld twice.
    ''' </summary>
    Private Sub rbCloud_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCloud.CheckedChanged, rbDark.CheckedChanged
        If runningUpdate Then Exit Sub
        UpdateWorld(False)
    End Sub

    ''' <summary>
    ''' Rewrites all eighteen skill bytes, charOffset + 39 to 56, from every row rather than just
    ''' the edited one; any nonzero value is stored as 1, so Cartographer in row 4 sets charOffset +
    ''' 43.
    ''' </summary>
    Private Sub dgSkill_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgSkill.CellValueChanged
        If runningUpdate Then Exit Sub
        Dim offset As Integer = charOffset + 39
        For i As Integer = 0 To 17
            If dgSkill.Rows(i).Cells(1).Value <> 0 Then
                dataArray(offset + i) = Convert.ToByte(1)
            Else
                dataArray(offset + i) = zeroByte
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each resistance is a two-byte value at charOffset + 311 + row * 2, so six rows cover 311 to
    ''' 322, ending just before the extended conditions at 323; Poison in row 3 goes to 317 and 318.
    ''' </summary>
    Private Sub dgResist_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgResist.CellValueChanged
        If runningUpdate Then Exit Sub
        Dim offset As Integer
        Dim bytes() As Byte
        Dim row As Integer = e.RowIndex
        offset = charOffset + 311 + row * 2

        ' CorrectCell holds the value between 0 and 32767, so it always fits an Int16 without sign
        ' trouble.
        Dim temp As Int16 = CorrectCell(dgResist.Rows(row).Cells(1), Short.MaxValue)

        ' BitConverter gives the bytes in the machine's order, and both are stored in that order.
        bytes = System.BitConverter.GetBytes(temp)

        dataArray(offset) = bytes(0)
        dataArray(offset + 1) = bytes(1)

    End Sub

    ''' <summary>
    ''' This handler does not check runningUpdate, so setting Checked from code also writes the byte
    ''' at charOffset + 65.
    ''' </summary>
    Private Sub chkTheif_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTheif.CheckedChanged
        If chkTheif.Checked Then
            dataArray(charOffset + 65) = Convert.ToByte(1)
        Else
            dataArray(charOffset + 65) = zeroByte
        End If
    End Sub

    ''' <summary>
    ''' Five guild bytes at charOffset + 76 to 80; membership is the value 16 in each byte, added or
    ''' removed only when BitArray reports the opposite state, so other bits are kept: a byte of 3
    ''' becomes 19 on joining.
    ''' </summary>
    Private Sub dgGuild_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgGuild.CellValueChanged
        If runningUpdate Then Exit Sub
        Dim offset As Integer = charOffset + 76
        For i As Integer = 0 To 4
            If dgGuild.Rows(i).Cells(1).Value = True Then
                'set it to member
                If Not BitArray(dataArray(offset + i), 3) Then
                    dataArray(offset + i) += Convert.ToByte(16) '0x10 0001 0000
                End If
            Else 'value is False
                'set to not member
                If BitArray(dataArray(offset + i), 3) Then
                    dataArray(offset + i) -= Convert.ToByte(16) '0x10
                End If
            End If
        Next
    End Sub

    Private Sub dgStats_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgStats.CellValueChanged
        If runningUpdate Then Exit Sub
        Dim row As Integer = e.RowIndex
        ' The limit comes from column 2, set to 255 for every row in PopulateForm.
        Dim value As Integer = CorrectCell(dgStats.Rows(row).Cells(1), dgStats.Rows(row).Cells(2).Value)
        If row < 7 Then
            dataArray(charOffset + 20 + row * 2) = value
        ElseIf row = 7 Then 'Level, the Int16 that ReadStats reads
            ' Level takes two bytes, charOffset + 35 and 36.
            System.BitConverter.GetBytes(Convert.ToInt16(value)).CopyTo(dataArray, charOffset + 35)
        Else
            dataArray(charOffset + 38) = value
        End If
    End Sub

    Private Sub dgConditions_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConditions.CellValueChanged
        If runningUpdate Then Exit Sub
        ' A checked box stores 1 and an unchecked one 0.
        dataArray(charOffset + 335 + e.RowIndex) = Convert.ToByte(dgConditions.Rows(e.RowIndex).Cells(1).Value)
    End Sub

    Private Sub dgConditionsExt_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConditionsExt.CellValueChanged
        If runningUpdate Then Exit Sub
        ' Each extended condition is one byte held between 0 and the limit in column 2.
        dataArray(charOffset + 323 + e.RowIndex) = CorrectCell(dgConditionsExt.Rows(e.RowIndex).Cells(1), dgConditionsExt.Rows(e.RowIndex).Cells(2).Value)
    End Sub

    'HP and SP are written while the box holds a whole number from 0 to 32767
    Private Sub tbHP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbHP.TextChanged, tbSP.TextChanged
        If runningUpdate Then Exit Sub
        Dim value As Int16
        If Int16.TryParse(sender.Text, value) AndAlso value >= 0 Then
            ' HP goes to charOffset + 342 and 343, SP to 344 and 345; text that is not a valid
            ' nonnegative Int16 leaves the last stored value in place until the box is left.
            System.BitConverter.GetBytes(value).CopyTo(dataArray, charOffset + If(sender Is tbHP, 342, 344))
        End If
    End Sub

    Private Sub tbHP_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbHP.Leave, tbSP.Leave
        ' Leaving the box replaces the text with the corrected number, which raises TextChanged
        ' and stores it: 40000 becomes 32767 and -5 becomes 0.
        sender.Text = CStr(CorrectValue(sender.Text, Short.MaxValue))
    End Sub

    'Armor and accessory slots: item to byte 1, attribute to byte 0, broken (128) and cursed (64) beside the low six bits of byte 2
    Private Sub dgArmor_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgArmor.CellValueChanged, dgAcces.CellValueChanged
        If runningUpdate Then Exit Sub
        Dim cells As DataGridViewCellCollection = sender.Rows(e.RowIndex).Cells
        ' Slot offset is charOffset + 202 or 238 plus row * 4, so armor row 1 is charOffset + 206;
        ' unlike weapons, these slots are neither cleared nor packed.
        Dim offset As Integer = charOffset + If(sender Is dgArmor, posArmor, posAcc) + e.RowIndex * 4
        dataArray(offset + 1) = ItemIndex(cells(0))
        dataArray(offset) = ItemIndex(cells(1))
        ' And 63 keeps the low six bits and clears bits 7 and 6 before the two check boxes set
        ' them again.
        dataArray(offset + 2) = (dataArray(offset + 2) And 63) + Convert.ToByte(cells(2).Value) * 128 + Convert.ToByte(cells(3).Value) * 64
    End Sub

    'Misc slots: item to byte 0, attribute to byte 1, broken (128) and cursed (64) plus the charges in byte 2
    Private Sub dgMisc_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMisc.CellValueChanged
        If runningUpdate Then Exit Sub
        Dim cells As DataGridViewCellCollection = dgMisc.Rows(e.RowIndex).Cells
        Dim offset As Integer = charOffset + posMisc + e.RowIndex * 4
        dataArray(offset) = ItemIndex(cells(0))
        dataArray(offset + 1) = ItemIndex(cells(1))
        ' Charges are held to 0 to 63 so they stay in the low six bits: broken checked, not
        ' cursed, 10 charges gives 128 + 10 = 138.
        dataArray(offset + 2) = Convert.ToByte(cells(3).Value) * 128 + Convert.ToByte(cells(4).Value) * 64 + CorrectCell(cells(2), 63)
    End Sub

    'Mono parses typed text as the type of the value a cell holds, so a cell holds its value as text while it is edited
    '(in dgMisc only Charges: its combo and check boxes keep their values)
    Private Sub dgGeneral_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgGeneral.CellBeginEdit, dgStats.CellBeginEdit, dgConditionsExt.CellBeginEdit, dgResist.CellBeginEdit, dgMisc.CellBeginEdit
        ' And evaluates both sides, but the result is the same: in dgMisc only column 2 is turned
        ' into text.
        If sender Is dgMisc And e.ColumnIndex <> 2 Then Exit Sub
        ' The flag stops the text placed in the cell from reaching the write-back handlers as an
        ' edit.
        runningUpdate = True
        sender.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = CStr(sender.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
        runningUpdate = False
    End Sub

    ''' <summary>
    ''' Stores the position of the shown value in the combo list; a value not in the list gives -1,
    ''' which Convert.ToByte rejects with an OverflowException.
    ''' </summary>
    Private Function ItemIndex(ByVal cboCell As DataGridViewComboBoxCell) As Byte
        Return Convert.ToByte(cboCell.Items.IndexOf(cboCell.Value))
    End Function

    'Typed values are corrected as in dgGeneral_CellValueChanged: empty or not numeric gives 0, else held within 0 and max
    Private Function CorrectValue(ByVal value As Object, ByVal max As Integer) As Integer
        ' Nothing and non-numeric text give 0; numeric text is held between 0 and max as a Double,
        ' then converted to Integer with Visual Basic rounding, which goes to the even number on
        ' .5, so 12.5 gives 12 and 13.5 gives 14, while 300 with max 255 gives 255.
        If Not IsNumeric(value) Then Return 0
        Return Math.Max(0, Math.Min(max, CDbl(value)))
    End Function

    'The corrected value is shown in its cell without raising the write-back again
    Private Function CorrectCell(ByVal cell As DataGridViewCell, ByVal max As Integer) As Integer
        ' Assigning to the function name sets the return value, which the next lines also put back
        ' into the cell, replacing any text left there by CellBeginEdit.
        CorrectCell = CorrectValue(cell.Value, max)
        runningUpdate = True
        cell.Value = CorrectCell
        runningUpdate = False
    End Function

#End Region

End Class
