Option Strict Off
Option Explicit On

Imports System
Imports System.IO
Imports Microsoft.VisualBasic.Compatibility
Imports System.Threading
Imports Microsoft.VisualBasic
Imports AudioDjStudio
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.Environment
Imports System.Collections.Generic

Partial Module modModule1

    'locations and values of various settings in the array that store these
    'settings. These locations are used to help indicate bounds in certain situations
    'as well.
    '-----------------------------------------------------------------------------------------

    Partial Public Class Config

        ''' <summary>
        ''' SetDefaults fills the general Min, Max and Def arrays and the per-window tables for
        ''' players, sample players, playlists, queries, mixers and filters. It only assigns values
        ''' and never clears anything first. An element whose index is never named here keeps its
        ''' current contents: the element type's default on the first call, or whatever it held
        ''' before on later calls. Every array written here must already be dimensioned up to the
        ''' highest index used for it. So must Player, SamplePlayer, Playlist, Query, Mixer, Filter,
        ''' SampleBankName and SampleFile, because their upper bounds are read. An index past an
        ''' array's end throws IndexOutOfRangeException, and then none of the later defaults in this
        ''' method are set.
        ''' </summary>
        Public Shared Sub SetDefaults()

            SampleBankName(0) = "Sample Bank 1"
            ' Only bank 0 gets a name and size here. Any other element of SampleBankName,
            ' SampleBankWidth or SampleBankHeight keeps its current contents.
            SampleBankWidth(0) = 4
            SampleBankHeight(0) = 10

            'Sample Bank
            MinSetting(0) = 0
            ' Max is -99 while Min is 0, so Max is not an upper bound in the ordinary sense. A
            ' plain Min <= x <= Max test would fail even for the default 0, so any range check on
            ' these arrays has to single out -99. The same 0 and -99 pair appears on entries 1 to
            ' 3, 27, 41 to 50, 177 and 207.
            MaxSetting(0) = -99
            Def(0) = 0

            'Player 1
            MinSetting(1) = 0
            MaxSetting(1) = -99
            Def(1) = 0

            'Player 2
            MinSetting(2) = 0
            MaxSetting(2) = -99
            Def(2) = 0

            ' Entries 0 to 3 share the 0 and -99 limits with a default of 0, the pattern that
            ' entries 41 to 50 repeat for further players.
            MinSetting(3) = 0
            MaxSetting(3) = -99
            Def(3) = 0

            MinSetting(4) = -99
            MaxSetting(4) = -99
            ' Both limits are -99 whenever the default is text, a date or a colour number. Entries
            ' 4, 10, 17, 51 to 60, 82, 106, 178, 179, 181, 182, 184, 185 and 189 all use this
            ' pair. New entries of those kinds should use the same pair so they are handled alike.
            Def(4) = ""

            ' From here on, a range of -1 to 1 spans -1 and 0, the values Visual Basic gives True
            ' and False as integers, plus 1. Most such entries in these tables default to either
            ' -1 or 0.
            MinSetting(5) = 0
            MaxSetting(5) = 1
            Def(5) = 1

            MinSetting(6) = -1
            MaxSetting(6) = 1
            Def(6) = -1

            ' Entry 7 ranges from 0 to 2 and defaults to the top, 2, as entry 16 does.
            MinSetting(7) = 0
            MaxSetting(7) = 2
            Def(7) = 2

            MinSetting(8) = -1
            MaxSetting(8) = 1
            Def(8) = -1

            MinSetting(9) = -1
            MaxSetting(9) = 1
            Def(9) = -1

            MinSetting(10) = -99
            MaxSetting(10) = -99
            Def(10) = ""

            MinSetting(11) = -1
            MaxSetting(11) = 1
            Def(11) = -1

            MinSetting(12) = -1
            MaxSetting(12) = 1
            Def(12) = -1

            MinSetting(13) = -1
            MaxSetting(13) = 1
            Def(13) = -1

            MinSetting(14) = -1
            MaxSetting(14) = 1
            Def(14) = -1

            MinSetting(15) = -1
            MaxSetting(15) = 1
            Def(15) = -1


            'Player 1 volume
            MinSetting(16) = 0
            ' Entry 16 shares the 0 to 2 range of entry 7 and also defaults to 2.
            MaxSetting(16) = 2
            Def(16) = 2
            'Player 1 info text
            MinSetting(17) = -99
            MaxSetting(17) = -99
            Def(17) = ""
            'Player 1 auto master
            MinSetting(18) = -1
            MaxSetting(18) = 1
            Def(18) = 0

            'Player 1 loop
            MinSetting(19) = -1
            MaxSetting(19) = 1
            Def(19) = 0

            ' The font defaults in these tables are 8, 10 and 12. Each must lie between FontMin
            ' and FontMax for the default to fall inside its own range, and the same pair bounds
            ' every font entry in every table.
            MinSetting(20) = FontMin 'Font
            MaxSetting(20) = FontMax
            Def(20) = 12

            MinSetting(21) = 0
            MaxSetting(21) = 1
            ' Int(1), and CInt(1) elsewhere, give the Integer 1, the same value and type as the
            ' bare literal. Bracketing a literal, as in (3), likewise changes nothing.
            Def(21) = Int(1)

            ' Entry 22 accepts 0 to 60 and defaults to 5. It is the only general entry with a
            ' range this wide.
            MinSetting(22) = 0
            MaxSetting(22) = 60
            Def(22) = 5

            ' Entries 23 and 25 are fonts, and each is followed by a 0 to 1 entry that defaults to
            ' 0. The same font-then-switch pattern recurs in the layout tables below.
            MinSetting(23) = FontMin
            MaxSetting(23) = FontMax
            Def(23) = 8

            MinSetting(24) = 0
            MaxSetting(24) = 1
            Def(24) = Int(0)

            MinSetting(25) = FontMin
            MaxSetting(25) = FontMax
            Def(25) = 8
            MinSetting(26) = 0
            MaxSetting(26) = 1
            Def(26) = Int(0)


            MinSetting(27) = 0
            MaxSetting(27) = -99
            Def(27) = 0

            ' Entry 28 defaults to 0 within -1 to 1, while 29 to 40 below default to -1.
            MinSetting(28) = -1
            MaxSetting(28) = 1
            Def(28) = 0

            'Player to use for timecode output
            MinSetting(29) = -1
            ' This upper limit is read from the size of Player when SetDefaults runs. With
            ' elements 0 to 11 it is 11. If Player is resized afterwards, the limit keeps the old
            ' value until SetDefaults is called again. The default -1 lies below every index of
            ' Player, so it never selects an element. For a zero-length Player, GetUpperBound
            ' returns -1 and the whole range shrinks to -1 alone.
            MaxSetting(29) = Player.GetUpperBound(0)
            Def(29) = -1

            'SamplePlayer to use for timecode output
            MinSetting(30) = -1
            ' The limit follows the size of SamplePlayer, under the same rule as entry 29 with
            ' Player.
            MaxSetting(30) = SamplePlayer.GetUpperBound(0)
            Def(30) = -1

            'Playlist to use for timecode output
            MinSetting(31) = -1
            ' The limit follows the size of Playlist and is fixed at the moment SetDefaults runs.
            MaxSetting(31) = Playlist.GetUpperBound(0)
            Def(31) = -1

            'Query to use for timecode output
            MinSetting(32) = -1
            ' The limit follows the size of Query.
            MaxSetting(32) = Query.GetUpperBound(0)
            Def(32) = -1

            'Mixer to use for timecode output
            MinSetting(33) = -1
            ' The limit follows the size of Mixer.
            MaxSetting(33) = Mixer.GetUpperBound(0)
            Def(33) = -1

            'Filter to use for timecode output
            MinSetting(34) = -1
            ' The limit follows the size of Filter.
            MaxSetting(34) = Filter.GetUpperBound(0)
            Def(34) = -1

            'Player to use for MIDI timecode output
            MinSetting(35) = -1
            ' Entries 35 to 40 repeat the array bounds of entries 29 to 34 in the same order, for
            ' the MIDI timecode output. A change to one group's bounds usually belongs in the
            ' other as well.
            MaxSetting(35) = Player.GetUpperBound(0)
            Def(35) = -1

            'SamplePlayer to use for MIDI timecode output
            MinSetting(36) = -1
            MaxSetting(36) = SamplePlayer.GetUpperBound(0)
            Def(36) = -1

            'Playlist to use for MIDI timecode output
            MinSetting(37) = -1
            MaxSetting(37) = Playlist.GetUpperBound(0)
            Def(37) = -1

            'Query to use for MIDI timecode output
            MinSetting(38) = -1
            MaxSetting(38) = Query.GetUpperBound(0)
            Def(38) = -1

            'Mixer to use for MIDI timecode output
            MinSetting(39) = -1
            MaxSetting(39) = Mixer.GetUpperBound(0)
            Def(39) = -1

            'Filter to use for MIDI timecode output
            MinSetting(40) = -1
            MaxSetting(40) = Filter.GetUpperBound(0)
            Def(40) = -1

            ' Entries 41 to 50 repeat the 0 and -99 limits of entries 1 and 2, one entry for each
            ' of the players named in the comments.
            MinSetting(41) = 0
            MaxSetting(41) = -99
            Def(41) = 0 'Player 3

            MinSetting(42) = 0
            MaxSetting(42) = -99
            Def(42) = 0 'Player 4

            MinSetting(43) = 0
            MaxSetting(43) = -99
            Def(43) = 0 'Player 5

            MinSetting(44) = 0
            MaxSetting(44) = -99
            Def(44) = 0 ' Player 6

            MinSetting(45) = 0
            MaxSetting(45) = -99
            Def(45) = 0 ' Player 7

            MinSetting(46) = 0
            MaxSetting(46) = -99
            Def(46) = 0 ' Player 8

            MinSetting(47) = 0
            MaxSetting(47) = -99
            Def(47) = 0 'Player 9

            MinSetting(48) = 0
            MaxSetting(48) = -99
            Def(48) = 0 'Player 10

            MinSetting(49) = 0
            MaxSetting(49) = -99
            Def(49) = 0 'Player 11

            MinSetting(50) = 0 'Player 12
            MaxSetting(50) = -99
            Def(50) = 0

            ' Entries 51 to 60 hold text: 51 and 52 have their own names, and 53 to 60 all start
            ' as "[no name]".
            MinSetting(51) = -99
            MaxSetting(51) = -99
            Def(51) = "Air"

            MinSetting(52) = -99
            MaxSetting(52) = -99
            Def(52) = "Monitor"

            MinSetting(53) = -99
            MaxSetting(53) = -99
            Def(53) = "[no name]"

            MinSetting(54) = -99
            MaxSetting(54) = -99
            Def(54) = "[no name]"

            MinSetting(55) = -99
            MaxSetting(55) = -99
            Def(55) = "[no name]"

            MinSetting(56) = -99
            MaxSetting(56) = -99
            Def(56) = "[no name]"

            MinSetting(57) = -99
            MaxSetting(57) = -99
            Def(57) = "[no name]"

            MinSetting(58) = -99
            MaxSetting(58) = -99
            Def(58) = "[no name]"

            MinSetting(59) = -99
            MaxSetting(59) = -99
            Def(59) = "[no name]"

            MinSetting(60) = -99
            MaxSetting(60) = -99
            Def(60) = "[no name]"

            ' Entries 61 to 70 run from -1 to 1. 61 and 62 default to -1, and 63 to 70 default to
            ' 0.
            MinSetting(61) = -1
            MaxSetting(61) = 1
            Def(61) = -1

            MinSetting(62) = -1
            MaxSetting(62) = 1
            Def(62) = -1

            MinSetting(63) = -1
            MaxSetting(63) = 1
            Def(63) = 0

            MinSetting(64) = -1
            MaxSetting(64) = 1
            Def(64) = 0

            MinSetting(65) = -1
            MaxSetting(65) = 1
            Def(65) = 0

            MinSetting(66) = -1
            MaxSetting(66) = 1
            Def(66) = 0

            MinSetting(67) = -1
            MaxSetting(67) = 1
            Def(67) = 0

            MinSetting(68) = -1
            MaxSetting(68) = 1
            Def(68) = 0

            MinSetting(69) = -1
            MaxSetting(69) = 1
            Def(69) = 0

            MinSetting(70) = -1
            MaxSetting(70) = 1
            Def(70) = 0

            MinSetting(71) = 0
            ' The +1 puts the upper limit one past the last index of SampleBankName, which equals
            ' its element count. With banks 0 to 7 the limit is 8. SamplePlayerDataMax(6) uses the
            ' bare upper bound instead, so these two bank settings do not share the same top
            ' value.
            MaxSetting(71) = SampleBankName.GetUpperBound(0) + 1
            ' The default 1 fits only if SampleBankName has at least one element, since the upper
            ' limit is then at least 1. Bank 0 is written at the top of this method, so that array
            ' cannot be empty here without that line throwing first.
            Def(71) = 1

            'Common Filters to use for keyboard control
            MinSetting(72) = -1
            ' Entries 72 to 81 run from -1 to 1. Only entry 73 defaults to -1; the rest default to
            ' 0.
            MaxSetting(72) = 1
            Def(72) = 0

            MinSetting(73) = -1
            MaxSetting(73) = 1
            Def(73) = -1

            MinSetting(74) = -1
            MaxSetting(74) = 1
            Def(74) = 0

            MinSetting(75) = -1
            MaxSetting(75) = 1
            Def(75) = 0

            MinSetting(76) = -1
            MaxSetting(76) = 1
            Def(76) = 0

            MinSetting(77) = -1
            MaxSetting(77) = 1
            Def(77) = 0

            MinSetting(78) = -1
            MaxSetting(78) = 1
            Def(78) = 0

            MinSetting(79) = -1
            MaxSetting(79) = 1
            Def(79) = 0

            MinSetting(80) = -1
            MaxSetting(80) = 1
            Def(80) = 0

            MinSetting(81) = -1
            MaxSetting(81) = 1
            Def(81) = 0

            MinSetting(82) = -99
            MaxSetting(82) = -99
            Def(82) = ""

            'Active Monitor
            MinSetting(83) = 0
            ' Entries 83 to 92 share the range 0 to 2 with a default of 0.
            MaxSetting(83) = 2
            Def(83) = 0

            'Preview Device
            MinSetting(84) = 0
            MaxSetting(84) = 2
            Def(84) = 0

            'Visualization Audio Source
            MinSetting(85) = 0
            MaxSetting(85) = 2
            Def(85) = 0

            MinSetting(86) = 0
            MaxSetting(86) = 2
            Def(86) = 0

            MinSetting(87) = 0
            MaxSetting(87) = 2
            Def(87) = 0

            MinSetting(88) = 0
            MaxSetting(88) = 2
            Def(88) = 0

            MinSetting(89) = 0
            MaxSetting(89) = 2
            Def(89) = 0

            MinSetting(90) = 0
            MaxSetting(90) = 2
            Def(90) = 0

            MinSetting(91) = 0
            MaxSetting(91) = 2
            Def(91) = 0

            MinSetting(92) = 0
            MaxSetting(92) = 2
            Def(92) = 0

            ' Entries 93 to 105 run from -1 to 1 and default to 0, except entry 104, which
            ' defaults to -1.
            MinSetting(93) = -1
            MaxSetting(93) = 1
            Def(93) = 0

            MinSetting(94) = -1
            MaxSetting(94) = 1
            Def(94) = 0

            MinSetting(95) = -1
            MaxSetting(95) = 1
            Def(95) = 0

            MinSetting(96) = -1
            MaxSetting(96) = 1
            Def(96) = 0

            MinSetting(97) = -1
            MaxSetting(97) = 1
            Def(97) = 0

            MinSetting(98) = -1
            MaxSetting(98) = 1
            Def(98) = 0

            MinSetting(99) = -1
            MaxSetting(99) = 1
            Def(99) = 0

            MinSetting(100) = -1
            MaxSetting(100) = 1
            Def(100) = 0

            MinSetting(101) = -1
            MaxSetting(101) = 1
            Def(101) = 0

            MinSetting(102) = -1
            MaxSetting(102) = 1
            Def(102) = 0

            MinSetting(103) = -1
            MaxSetting(103) = 1
            Def(103) = 0

            MinSetting(104) = -1
            MaxSetting(104) = 1
            Def(104) = -1

            MinSetting(105) = -1
            MaxSetting(105) = 1
            Def(105) = 0

            MinSetting(106) = -99
            MaxSetting(106) = -99
            Def(106) = ""

            MinSetting(107) = -1
            MaxSetting(107) = 1
            Def(107) = 0

            ' Entry 108 uses the -99 pair but its default is the number 0, not text.
            MinSetting(108) = -99
            MaxSetting(108) = -99
            Def(108) = 0

            MinSetting(109) = -1
            MaxSetting(109) = 1
            Def(109) = 0

            MinSetting(110) = -1
            MaxSetting(110) = 1
            Def(110) = -1

            'Filters enable on player 3
            MinSetting(111) = -1
            ' Entries 110 to 129 run from -1 to 1 and all default to -1.
            MaxSetting(111) = 1
            Def(111) = -1

            'Filters enable on player 4
            MinSetting(112) = -1
            MaxSetting(112) = 1
            Def(112) = -1

            'Filters enable on player 5
            MinSetting(113) = -1
            MaxSetting(113) = 1
            Def(113) = -1

            'Filters enable on player 6
            MinSetting(114) = -1
            MaxSetting(114) = 1
            Def(114) = -1

            'Filters enable on player 7
            MinSetting(115) = -1
            MaxSetting(115) = 1
            Def(115) = -1

            'Filters enable on player 8
            MinSetting(116) = -1
            MaxSetting(116) = 1
            Def(116) = -1

            'Filters enable on player 9
            MinSetting(117) = -1
            MaxSetting(117) = 1
            Def(117) = -1

            'Filters enable on player 10
            MinSetting(118) = -1
            MaxSetting(118) = 1
            Def(118) = -1

            'Filters enable on player 11
            MinSetting(119) = -1
            MaxSetting(119) = 1
            Def(119) = -1

            'Filters enable on player 12
            MinSetting(120) = -1
            MaxSetting(120) = 1
            Def(120) = -1

            'Filters enable on sample player
            MinSetting(121) = -1
            MaxSetting(121) = 1
            Def(121) = -1

            'Filters enable on monitor window
            MinSetting(122) = -1
            MaxSetting(122) = 1
            Def(122) = -1

            'Filters enable on results window
            MinSetting(123) = -1
            MaxSetting(123) = 1
            Def(123) = -1

            'Show a bar for better viewing (top controls of filters)
            MinSetting(124) = -1
            MaxSetting(124) = 1
            Def(124) = -1

            'MIDI Tempo
            MinSetting(125) = -1
            MaxSetting(125) = 1
            Def(125) = -1

            'MTC
            MinSetting(126) = -1
            MaxSetting(126) = 1
            Def(126) = -1

            'Show a bar for better viewing (top controls of results window)
            MinSetting(127) = -1
            MaxSetting(127) = 1
            Def(127) = -1

            'Show a bar for better viewing (top controls of monitor window)
            MinSetting(128) = -1
            MaxSetting(128) = 1
            Def(128) = -1

            'Master
            MinSetting(129) = -1
            MaxSetting(129) = 1
            Def(129) = -1

            'Keyboard keycodes for macros for sample player
            MinSetting(130) = 0
            ' Every key code entry in these tables runs from 0 to MaxAppKeyCode. The largest key
            ' default here is 1622 (QueryDataDef(75)), so MaxAppKeyCode must be at least 1622 for
            ' each default to lie inside its own range. Entries 130 to 149 form this block: 138 to
            ' 145, 148 and 149 default to 0.
            MaxSetting(130) = MaxAppKeyCode
            Def(130) = 123

            MinSetting(131) = 0
            MaxSetting(131) = MaxAppKeyCode
            Def(131) = 45

            MinSetting(132) = 0
            MaxSetting(132) = MaxAppKeyCode
            Def(132) = 680

            MinSetting(133) = 0
            MaxSetting(133) = MaxAppKeyCode
            Def(133) = 683

            MinSetting(134) = 0
            MaxSetting(134) = MaxAppKeyCode
            Def(134) = 689

            MinSetting(135) = 0
            MaxSetting(135) = MaxAppKeyCode
            Def(135) = 681

            MinSetting(136) = 0
            MaxSetting(136) = MaxAppKeyCode
            Def(136) = 688

            MinSetting(137) = 0
            MaxSetting(137) = MaxAppKeyCode
            Def(137) = 670

            MinSetting(138) = 0
            MaxSetting(138) = MaxAppKeyCode
            Def(138) = 0 'Nothing

            MinSetting(139) = 0
            MaxSetting(139) = MaxAppKeyCode
            Def(139) = 0 'Nothing

            MinSetting(140) = 0
            MaxSetting(140) = MaxAppKeyCode
            Def(140) = 0 'Nothing

            MinSetting(141) = 0
            MaxSetting(141) = MaxAppKeyCode
            Def(141) = 0 'Nothing

            MinSetting(142) = 0
            MaxSetting(142) = MaxAppKeyCode
            Def(142) = 0 'Nothing

            MinSetting(143) = 0
            MaxSetting(143) = MaxAppKeyCode
            Def(143) = 0 'Nothing

            MinSetting(144) = 0
            MaxSetting(144) = MaxAppKeyCode
            Def(144) = 0 'Nothing

            MinSetting(145) = 0
            MaxSetting(145) = MaxAppKeyCode
            Def(145) = 0 'Nothing

            MinSetting(146) = 0
            MaxSetting(146) = MaxAppKeyCode
            Def(146) = 676

            MinSetting(147) = 0
            MaxSetting(147) = MaxAppKeyCode
            Def(147) = 682

            MinSetting(148) = 0
            MaxSetting(148) = MaxAppKeyCode
            Def(148) = 0 'Nothing

            MinSetting(149) = 0
            MaxSetting(149) = MaxAppKeyCode
            Def(149) = 0 'Nothing

            'Colors for custom player if custom colors are enabled
            MinSetting(150) = 0
            ' Entries 150 to 169 share the range 0 to 3. Entries 150 to 157, 166 and 167 default
            ' to 1, and the others default to 0.
            MaxSetting(150) = 3
            Def(150) = 1

            MinSetting(151) = 0
            MaxSetting(151) = 3
            Def(151) = 1

            MinSetting(152) = 0
            MaxSetting(152) = 3
            Def(152) = 1

            MinSetting(153) = 0
            MaxSetting(153) = 3
            Def(153) = 1

            MinSetting(154) = 0
            MaxSetting(154) = 3
            Def(154) = 1

            MinSetting(155) = 0
            MaxSetting(155) = 3
            Def(155) = 1

            MinSetting(156) = 0
            MaxSetting(156) = 3
            Def(156) = 1

            MinSetting(157) = 0
            MaxSetting(157) = 3
            Def(157) = 1

            MinSetting(158) = 0
            MaxSetting(158) = 3
            Def(158) = 0

            MinSetting(159) = 0
            MaxSetting(159) = 3
            Def(159) = 0

            MinSetting(160) = 0
            MaxSetting(160) = 3
            Def(160) = 0

            MinSetting(161) = 0
            MaxSetting(161) = 3
            Def(161) = 0

            MinSetting(162) = 0
            MaxSetting(162) = 3
            Def(162) = 0

            MinSetting(163) = 0
            MaxSetting(163) = 3
            Def(163) = 0

            MinSetting(164) = 0
            MaxSetting(164) = 3
            Def(164) = 0

            MinSetting(165) = 0
            MaxSetting(165) = 3
            Def(165) = 0

            MinSetting(166) = 0
            MaxSetting(166) = 3
            Def(166) = 1

            MinSetting(167) = 0
            MaxSetting(167) = 3
            Def(167) = 1

            MinSetting(168) = 0
            MaxSetting(168) = 3
            Def(168) = 0

            MinSetting(169) = 0
            MaxSetting(169) = 3
            Def(169) = 0

            ' Entries 170 to 174 and 176 default to -1, and 175 defaults to 0, all within -1 to 1.
            MinSetting(170) = -1
            MaxSetting(170) = 1
            Def(170) = -1

            MinSetting(171) = -1
            MaxSetting(171) = 1
            Def(171) = -1

            MinSetting(172) = -1
            MaxSetting(172) = 1
            Def(172) = -1

            MinSetting(173) = -1
            MaxSetting(173) = 1
            Def(173) = -1

            MinSetting(174) = -1
            MaxSetting(174) = 1
            Def(174) = -1

            MinSetting(175) = -1
            MaxSetting(175) = 1
            Def(175) = 0

            'crossfader curve start values
            MinSetting(176) = -1
            MaxSetting(176) = 1
            Def(176) = -1

            MinSetting(177) = 0
            MaxSetting(177) = -99
            Def(177) = 0 'Preview Device Play Position

            MinSetting(178) = -99
            MaxSetting(178) = -99
            ' The path is joined by plain concatenation and no separator is added, so
            ' ApplicationDataPath must already end with one. Otherwise the folder name and
            ' history.txt run together into a single name. If ApplicationDataPath is still
            ' Nothing, & treats it as an empty string and the default becomes the bare name
            ' history.txt.
            Def(178) = ApplicationDataPath & "history.txt"

            MinSetting(179) = -99 'Player title
            MaxSetting(179) = -99
            Def(179) = ""

            MinSetting(180) = 0
            MaxSetting(180) = 1
            Def(180) = 0 'Queue Mode

            MinSetting(181) = -99 'Result Title
            MaxSetting(181) = -99
            ' Now is read when this line runs, so the default is the time of this call rather than
            ' a fixed value. Entries 181, 182, 184 and 185 each call Now separately and may differ
            ' from one another by a few ticks.
            Def(181) = Now

            MinSetting(182) = -99 'History Title
            MaxSetting(182) = -99
            Def(182) = Now

            MinSetting(183) = 0
            MaxSetting(183) = 1
            Def(183) = 0

            MinSetting(184) = -99 'Monitor title
            MaxSetting(184) = -99
            Def(184) = Now

            MinSetting(185) = -99 'Advanced Mode tip time
            MaxSetting(185) = -99
            Def(185) = Now

            MinSetting(186) = 0
            MaxSetting(186) = 2
            Def(186) = 0 'Doubleclick Mixer Action

            MinSetting(187) = 0
            MaxSetting(187) = 2
            Def(187) = 0 'Doubleclick Tab Mode

            MinSetting(188) = 0
            MaxSetting(188) = 1
            Def(188) = 0 'Preview modality

            MinSetting(189) = -99
            MaxSetting(189) = -99
            ' AdminUser is read at this point. If it changes afterwards, Def(189) keeps the
            ' earlier value until SetDefaults runs again.
            Def(189) = AdminUser

            MinSetting(190) = 0
            MaxSetting(190) = 2
            Def(190) = 0 'crossfader position state of automation

            MinSetting(191) = -1
            MaxSetting(191) = 1
            Def(191) = -1 ' enable double clicks to open docs when loading them from header

            ' Entry 192 is the only general entry running from -1 to 3. Its default 0 is neither
            ' end of the range.
            MinSetting(192) = -1
            MaxSetting(192) = 3
            Def(192) = 0 ' double click function


            MinSetting(193) = -1
            MaxSetting(193) = 1
            Def(193) = 0 ' middleplayerVop

            MinSetting(194) = -1
            MaxSetting(194) = 1
            Def(194) = 0 ' last volume locked

            MinSetting(195) = -1
            MaxSetting(195) = 1
            Def(195) = -1

            MinSetting(196) = -1
            MaxSetting(196) = 1
            Def(196) = 0 'toolbar - visible

            ' Entry 197 runs from 0 to 3 and defaults to 0.
            MinSetting(197) = 0
            MaxSetting(197) = 3
            Def(197) = 0 'mono, stereo, etc. mode

            MinSetting(198) = -1
            MaxSetting(198) = 1
            Def(198) = 0 ' auto volume

            MinSetting(199) = -1
            MaxSetting(199) = 1
            Def(199) = 0 ' auto volume with filters

            MinSetting(200) = -1
            MaxSetting(200) = 1
            Def(200) = -1 'mixer limit to half of on screen

            MinSetting(201) = -1
            MaxSetting(201) = 1
            Def(201) = -1 'Double clicks on song result load or not

            MinSetting(202) = -1
            MaxSetting(202) = 1
            Def(202) = -1 'tool tips on filters

            MinSetting(203) = -1
            MaxSetting(203) = 1
            Def(203) = 0 ' mono meter

            MinSetting(204) = -1
            MaxSetting(204) = 1
            Def(204) = 0 ' effects library user list type - 1=docs, 0=filters

            MinSetting(205) = -1
            ' Entry 205 has a lower limit of -1 and the -99 marker above it. Its default is the
            ' number 0.
            MaxSetting(205) = -99
            Def(205) = 0 ' home page message date

            ' The default 0 is a real Player index, unlike the -1 defaults used for the other
            ' Player-bounded entries. Player must hold at least one element for 0 to fall inside
            ' the range. With a zero-length Player the upper limit is -1 and the default lies
            ' above it.
            MinSetting(206) = -1
            MaxSetting(206) = Player.GetUpperBound(0)
            Def(206) = 0 ' single expand mixer strip

            ' Entry 207 is the last general index written here, so MinSetting, MaxSetting and Def
            ' need an upper bound of at least 207.
            MinSetting(207) = 0
            MaxSetting(207) = -99
            Def(207) = 0 ' next available

            '<<<Start of layout settings

            PlayerDataMin(0) = 2
            ' Panel top and both heights share the range 2 to 50. The defaults 32 and 16 sit
            ' inside it, and neither 0 nor 1 is allowed.
            PlayerDataMax(0) = 50
            PlayerDataDef(0) = 32 'Panel Top

            PlayerDataMin(1) = 2
            PlayerDataMax(1) = 50
            PlayerDataDef(1) = 16 'Panel Height

            PlayerDataMin(2) = 2
            PlayerDataMax(2) = 50
            PlayerDataDef(2) = 16 'Song Panel Height

            PlayerDataMin(3) = -99
            PlayerDataMax(3) = -99
            PlayerDataDef(3) = 0 'Top Control Background Color

            ' Image index entries allow 0 to 9 here and again in SamplePlayerData(93).
            PlayerDataMin(4) = 0
            PlayerDataMax(4) = 9
            PlayerDataDef(4) = 0 'Top Control Background Image Index

            PlayerDataMin(5) = -1
            PlayerDataMax(5) = 1
            PlayerDataDef(5) = 0 'Top Control Background Image Layout Index

            PlayerDataMin(6) = -1
            PlayerDataMax(6) = 1
            PlayerDataDef(6) = 0 'Top Control Background Image Transparent Enabled

            PlayerDataMin(7) = -99
            PlayerDataMax(7) = -99
            PlayerDataDef(7) = 0

            ' Entry 8 runs from 0 to 100 and defaults to the top, 100.
            PlayerDataMin(8) = 0
            PlayerDataMax(8) = 100
            PlayerDataDef(8) = 100 'Display Percent Volume

            ' Entries 9 to 11 are symmetric around 0, from -50 to 50, and each defaults to 0.
            PlayerDataMin(9) = -50
            PlayerDataMax(9) = 50
            PlayerDataDef(9) = 0 'Auto Master Time on Display

            PlayerDataMin(10) = -50
            PlayerDataMax(10) = 50
            PlayerDataDef(10) = 0 'Auto Master Time Remaining on Display
            'Silence Gap Time
            PlayerDataMin(11) = -50
            PlayerDataMax(11) = 50
            PlayerDataDef(11) = 0

            ' Entries 12 to 16 use the -99 pair. Entry 14 is text, while the others default to the
            ' number 0.
            PlayerDataMin(12) = -99
            PlayerDataMax(12) = -99
            PlayerDataDef(12) = 0

            PlayerDataMin(13) = -99
            PlayerDataMax(13) = -99
            PlayerDataDef(13) = 0

            PlayerDataMin(14) = -99
            PlayerDataMax(14) = -99
            PlayerDataDef(14) = ""
            'Fade Start Time

            PlayerDataMin(15) = -99
            PlayerDataMax(15) = -99
            PlayerDataDef(15) = 0

            PlayerDataMin(16) = -99
            PlayerDataMax(16) = -99
            PlayerDataDef(16) = 0

            ' Entry 17 runs from -1 to 3 and defaults to 0.
            PlayerDataMin(17) = -1
            PlayerDataMax(17) = 3
            PlayerDataDef(17) = 0 'Layout

            PlayerDataMin(18) = FontMin
            PlayerDataMax(18) = FontMax
            PlayerDataDef(18) = 12 'Tempo Text

            'Initial values for tempo display

            PlayerDataMin(19) = 0
            PlayerDataMax(19) = 1
            PlayerDataDef(19) = Int(1) 'Average Tempo Text

            PlayerDataMin(20) = 0
            PlayerDataMax(20) = 1
            PlayerDataDef(20) = Int(1) 'Message text

            PlayerDataMin(21) = FontMin
            PlayerDataMax(21) = FontMax
            PlayerDataDef(21) = 8 'Average Tempo Font 

            PlayerDataMin(22) = -1
            PlayerDataMax(22) = 1
            PlayerDataDef(22) = 0 'Show Time Until Next Song Starts

            PlayerDataMin(23) = -1
            PlayerDataMax(23) = 1
            PlayerDataDef(23) = -1 'Display Message/Time when Stopped

            PlayerDataMin(24) = 0
            PlayerDataMax(24) = 1
            PlayerDataDef(24) = Int(0) 'Display Account Info instead of 1st Artist

            PlayerDataMin(25) = FontMin
            PlayerDataMax(25) = FontMax
            PlayerDataDef(25) = 8 'Account info Font 

            PlayerDataMin(26) = 0
            PlayerDataMax(26) = 1
            PlayerDataDef(26) = Int(1) 'Autoscale Font

            PlayerDataMin(27) = FontMin
            PlayerDataMax(27) = FontMax
            PlayerDataDef(27) = 12 'Info Text Font 

            PlayerDataMin(28) = -1
            PlayerDataMax(28) = 1
            PlayerDataDef(28) = 0 'Info Text do not display artist

            ' Entry 29 runs from 0 to 2 and defaults to 0.
            PlayerDataMin(29) = 0
            PlayerDataMax(29) = 2
            PlayerDataDef(29) = Int(0) 'fade type

            ' Entries 30 and 31 hold colour numbers under the -99 pair and default to 0.
            PlayerDataMin(30) = -99
            PlayerDataMax(30) = -99
            PlayerDataDef(30) = 0 'Color for previous fade

            PlayerDataMin(31) = -99
            PlayerDataMax(31) = -99
            PlayerDataDef(31) = 0 'Color for current fade

            ' Entries 32 and 33 have only a lower limit of 0 below the -99 marker. They default to
            ' 500 and 296.
            PlayerDataMin(32) = 0
            PlayerDataMax(32) = -99
            PlayerDataDef(32) = 500 'Fade Width Minimum

            PlayerDataMin(33) = 0
            PlayerDataMax(33) = -99
            PlayerDataDef(33) = 296 'Fade Width Maximum

            ' Entries 34 to 36 are bounded by the sizes of Playlist, Mixer and Player in that
            ' order. Each defaults to -1, which is below every index.
            PlayerDataMin(34) = -1
            PlayerDataMax(34) = Playlist.GetUpperBound(0)
            PlayerDataDef(34) = -1 'Direct control playlist

            PlayerDataMin(35) = -1
            PlayerDataMax(35) = Mixer.GetUpperBound(0)
            PlayerDataDef(35) = -1 'Direct control mixer

            PlayerDataMin(36) = -1
            PlayerDataMax(36) = Player.GetUpperBound(0)
            PlayerDataDef(36) = -1 'Direct control player to use for volume 

            PlayerDataMin(37) = 0
            PlayerDataMax(37) = 2
            PlayerDataDef(37) = 0 'Hide Tempo

            ' Entry 38 starts at 1 rather than 0, so 0 is outside its range, and it defaults to
            ' the top, 100.
            PlayerDataMin(38) = 1
            PlayerDataMax(38) = 100
            PlayerDataDef(38) = 100 'Ai Hide Tempo

            PlayerDataMin(39) = 0
            PlayerDataMax(39) = -99
            PlayerDataDef(39) = 5 'Fade volume to stop limits

            PlayerDataMin(40) = -100
            PlayerDataMax(40) = -99
            PlayerDataDef(40) = 0 'Fade volume to other level

            ' Entries 41 to 72 run from -1 to 1. The defaults are 0 at 41, 42, 61, 63, 67, 71 and
            ' 72, and -1 elsewhere, except entry 66. Entry 66 is the one exception here, ranging
            ' from 0 to 2 with a default of 1.
            PlayerDataMin(41) = -1
            PlayerDataMax(41) = 1
            PlayerDataDef(41) = 0
            'direct control for this player- tempo fader
            PlayerDataMin(42) = -1
            PlayerDataMax(42) = 1
            PlayerDataDef(42) = 0

            PlayerDataMin(43) = -1
            PlayerDataMax(43) = 1
            PlayerDataDef(43) = -1
            'direct control for this player- text query
            PlayerDataMin(44) = -1
            PlayerDataMax(44) = 1
            PlayerDataDef(44) = -1

            PlayerDataMin(45) = -1
            PlayerDataMax(45) = 1
            PlayerDataDef(45) = -1
            'direct control for this player- text query second row
            PlayerDataMin(46) = -1
            PlayerDataMax(46) = 1
            PlayerDataDef(46) = -1
            'Direct control for this player-player title
            PlayerDataMin(47) = -1
            PlayerDataMax(47) = 1
            PlayerDataDef(47) = -1
            'Direct control for this player-player info text
            PlayerDataMin(48) = -1
            PlayerDataMax(48) = 1
            PlayerDataDef(48) = -1
            'Direct control for this player- previous search
            PlayerDataMin(49) = -1
            PlayerDataMax(49) = 1
            PlayerDataDef(49) = -1
            'Direct control for this player-next search
            PlayerDataMin(50) = -1
            PlayerDataMax(50) = 1
            PlayerDataDef(50) = -1
            'Direct control for this player -player position
            PlayerDataMin(51) = -1
            PlayerDataMax(51) = 1
            PlayerDataDef(51) = -1
            'Direct control for this player- display account info
            PlayerDataMin(52) = -1
            PlayerDataMax(52) = 1
            PlayerDataDef(52) = -1
            'Direct control for this player- timecode
            PlayerDataMin(53) = -1
            PlayerDataMax(53) = 1
            PlayerDataDef(53) = -1
            'Direct control for this player- keycode to send 1
            PlayerDataMin(54) = -1
            PlayerDataMax(54) = 1
            PlayerDataDef(54) = -1
            'Direct control for this player- keycode to send 2
            PlayerDataMin(55) = -1
            PlayerDataMax(55) = 1
            PlayerDataDef(55) = -1
            'Direct control for this player- keycode to send 3
            PlayerDataMin(56) = -1
            PlayerDataMax(56) = 1
            PlayerDataDef(56) = -1
            'Direct control for this player- keycode to send 4
            PlayerDataMin(57) = -1
            PlayerDataMax(57) = 1
            PlayerDataDef(57) = -1
            'Direct control for this player- send keycode 1 when fading to stop
            PlayerDataMin(58) = -1
            PlayerDataMax(58) = 1
            PlayerDataDef(58) = -1
            'Direct control for this player- send keycode 2 when fading to stop
            PlayerDataMin(59) = -1
            PlayerDataMax(59) = 1
            PlayerDataDef(59) = -1
            'Direct control for this player- send keycode 3 when fading to stop
            PlayerDataMin(60) = -1
            PlayerDataMax(60) = 1
            PlayerDataDef(60) = -1
            'Direct control for this player- send keycode 4 when fading to stop
            PlayerDataMin(61) = -1
            PlayerDataMax(61) = 1
            PlayerDataDef(61) = 0
            'Direct control for this player- send keycode 1 when fading from stop
            PlayerDataMin(62) = -1
            PlayerDataMax(62) = 1
            PlayerDataDef(62) = -1
            'Direct control for this player- send keycode 2 when fading from stop
            PlayerDataMin(63) = -1
            PlayerDataMax(63) = 1
            PlayerDataDef(63) = 0
            'Direct control for this player- send keycode 3 when fading from stop
            PlayerDataMin(64) = -1
            PlayerDataMax(64) = 1
            PlayerDataDef(64) = -1
            'Direct control for this player- send keycode 4 when fading from stop
            PlayerDataMin(65) = -1
            PlayerDataMax(65) = 1
            PlayerDataDef(65) = -1
            'active Preview mode
            PlayerDataMin(66) = 0
            PlayerDataMax(66) = 2
            PlayerDataDef(66) = 1
            'Direct control for this player - increase volume
            PlayerDataMin(67) = -1
            PlayerDataMax(67) = 1
            PlayerDataDef(67) = 0
            'Direct control for this player - decrease volume
            PlayerDataMin(68) = -1
            PlayerDataMax(68) = 1
            PlayerDataDef(68) = -1
            'Direct control for this player - increase tempo fader
            PlayerDataMin(69) = -1
            PlayerDataMax(69) = 1
            PlayerDataDef(69) = -1
            'Direct control for this player - decrease tempo fader
            PlayerDataMin(70) = -1
            PlayerDataMax(70) = 1
            PlayerDataDef(70) = -1
            'Direct control for this player - use channel 1
            PlayerDataMin(71) = -1
            PlayerDataMax(71) = 1
            PlayerDataDef(71) = 0
            'Direct control for this player - use channel 2
            PlayerDataMin(72) = -1
            PlayerDataMax(72) = 1
            PlayerDataDef(72) = 0
            'Direct control group for this player 
            PlayerDataMin(73) = 0
            ' Entries 73 and 74 have a lower limit of 0 under the -99 marker, and each defaults to
            ' 0.
            PlayerDataMax(73) = -99
            PlayerDataDef(73) = 0
            'Direct control upper sub group for this player 
            PlayerDataMin(74) = 0
            PlayerDataMax(74) = -99
            PlayerDataDef(74) = 0


            ' PlayerData entries 75 to 79 are not assigned anywhere in this method, so they keep
            ' their previous contents. Entries 80 to 99 are key codes bounded by MaxAppKeyCode,
            ' and their existing comments name the roles some of them have.
            PlayerDataMin(80) = 0
            PlayerDataMax(80) = MaxAppKeyCode
            PlayerDataDef(80) = 65 'Custom play key


            PlayerDataMin(81) = 0
            PlayerDataMax(81) = MaxAppKeyCode
            PlayerDataDef(81) = 83 'Custom pause key


            PlayerDataMin(82) = 0
            PlayerDataMax(82) = MaxAppKeyCode
            PlayerDataDef(82) = 68 'Custom stop key

            'Keydown events for Custom Player
            'Keyup events for Custom Player
            PlayerDataMin(83) = 0
            PlayerDataMax(83) = MaxAppKeyCode
            PlayerDataDef(83) = 70

            PlayerDataMin(84) = 0
            PlayerDataMax(84) = MaxAppKeyCode
            PlayerDataDef(84) = 71

            PlayerDataMin(85) = 0
            PlayerDataMax(85) = MaxAppKeyCode
            PlayerDataDef(85) = 72

            PlayerDataMin(86) = 0
            PlayerDataMax(86) = MaxAppKeyCode
            PlayerDataDef(86) = 74

            PlayerDataMin(87) = 0
            PlayerDataMax(87) = MaxAppKeyCode
            PlayerDataDef(87) = 75

            PlayerDataMin(88) = 0
            PlayerDataMax(88) = MaxAppKeyCode
            PlayerDataDef(88) = 76

            PlayerDataMin(89) = 0
            PlayerDataMax(89) = MaxAppKeyCode
            PlayerDataDef(89) = 186

            PlayerDataMin(90) = 0
            PlayerDataMax(90) = MaxAppKeyCode
            PlayerDataDef(90) = 192

            PlayerDataMin(91) = 0
            PlayerDataMax(91) = MaxAppKeyCode
            PlayerDataDef(91) = 0 'dot

            PlayerDataMin(92) = 0
            PlayerDataMax(92) = MaxAppKeyCode
            PlayerDataDef(92) = 222

            PlayerDataMin(93) = 0
            PlayerDataMax(93) = MaxAppKeyCode
            PlayerDataDef(93) = 0 'Shift

            PlayerDataMin(94) = 0
            PlayerDataMax(94) = MaxAppKeyCode
            PlayerDataDef(94) = 0 'Ctrl

            PlayerDataMin(95) = 0
            PlayerDataMax(95) = MaxAppKeyCode
            PlayerDataDef(95) = 0

            PlayerDataMin(96) = 0
            PlayerDataMax(96) = MaxAppKeyCode
            PlayerDataDef(96) = 0 'Modifier 1

            PlayerDataMin(97) = 0
            PlayerDataMax(97) = MaxAppKeyCode
            PlayerDataDef(97) = 0 'Modifier 2

            PlayerDataMin(98) = 0
            PlayerDataMax(98) = MaxAppKeyCode
            PlayerDataDef(98) = 0

            PlayerDataMin(99) = 0
            PlayerDataMax(99) = MaxAppKeyCode
            PlayerDataDef(99) = 0

            ' Entries 100 to 119 share the range 0 to 3. Defaults are 1 for 100 to 105 and 112, 2
            ' for 106 to 111, and 0 for 113 to 119.
            PlayerDataMin(100) = 0
            PlayerDataMax(100) = (3)
            PlayerDataDef(100) = CInt(1) 'Custom background color mode

            PlayerDataMin(101) = 0
            PlayerDataMax(101) = (3)
            PlayerDataDef(101) = CInt(1) 'Custom background color type

            PlayerDataMin(102) = 0
            PlayerDataMax(102) = (3)
            PlayerDataDef(102) = 1 'Custom background color used from index

            PlayerDataMin(103) = 0
            PlayerDataMax(103) = (3)
            PlayerDataDef(103) = 1 'Custom background color used to index

            PlayerDataMin(104) = 0
            PlayerDataMax(104) = (3)
            PlayerDataDef(104) = CInt(1) 'Custom color mode

            PlayerDataMin(105) = 0
            PlayerDataMax(105) = (3)
            PlayerDataDef(105) = CInt(1) 'Custom color type

            PlayerDataMin(106) = 0
            PlayerDataMax(106) = (3)
            PlayerDataDef(106) = 2 'Custom color used from index
            PlayerDataMin(107) = 0
            PlayerDataMax(107) = (3)
            PlayerDataDef(107) = 2 'Custom color used to index
            PlayerDataMin(108) = 0
            PlayerDataMax(108) = (3)
            PlayerDataDef(108) = 2 'Custom color used for other in index 
            PlayerDataMin(109) = 0
            PlayerDataMax(109) = (3)
            PlayerDataDef(109) = 2 'Custom color used for other out index 

            PlayerDataMin(110) = 0
            PlayerDataMax(110) = (3)
            PlayerDataDef(110) = 2 'Custom color used to index previous fade

            PlayerDataMin(111) = 0
            PlayerDataMax(111) = (3)
            PlayerDataDef(111) = 2 'Custom color used to index current fade

            PlayerDataMin(112) = 0
            PlayerDataMax(112) = (3)
            PlayerDataDef(112) = 1 'Custom color used to index previous fade other

            PlayerDataMin(113) = 0
            PlayerDataMax(113) = (3)
            PlayerDataDef(113) = 0 'Custom color used to index current fade other

            PlayerDataMin(114) = 0
            PlayerDataMax(114) = (3)
            PlayerDataDef(114) = 0

            PlayerDataMin(115) = 0
            PlayerDataMax(115) = (3)
            PlayerDataDef(115) = 0 'Custom color used to index display message text 

            PlayerDataMin(116) = 0
            PlayerDataMax(116) = (3)
            PlayerDataDef(116) = 0 'Custom color used to index cover area for avgtempo

            PlayerDataMin(117) = 0
            PlayerDataMax(117) = (3)
            PlayerDataDef(117) = 0 'Custom color used to index duration area

            PlayerDataMin(118) = 0
            PlayerDataMax(118) = (3)
            PlayerDataDef(118) = 0 'Custom color used to index duration text

            PlayerDataMin(119) = 0
            PlayerDataMax(119) = (3)
            PlayerDataDef(119) = 0 'Custom color used to index info text 

            ' SamplePlayerData starts here and is indexed separately from PlayerData, so equal
            ' indices in the two tables are unrelated settings.
            SamplePlayerDataMin(0) = -1
            SamplePlayerDataMax(0) = 1
            SamplePlayerDataDef(0) = 0 ' Layout for sample player



            SamplePlayerDataMin(1) = 0
            SamplePlayerDataMax(1) = 2
            SamplePlayerDataDef(1) = Int(0) ' auto master with previous fader

            ' Entries 2 to 5 have a lower limit of 0 and no numeric upper limit. Entries 4 and 5
            ' default to 597 and 452, and the others to 0.
            SamplePlayerDataMin(2) = 0
            SamplePlayerDataMax(2) = -99
            SamplePlayerDataDef(2) = 0 ' time to shift from current volume to previous volume

            SamplePlayerDataMin(3) = 0
            SamplePlayerDataMax(3) = -99
            SamplePlayerDataDef(3) = 0 ' time to keep previous volume when applying another volume

            SamplePlayerDataMin(4) = 0
            SamplePlayerDataMax(4) = -99 ' Time to fade to toggle user selected volume
            SamplePlayerDataDef(4) = 597 'between
            SamplePlayerDataMin(5) = 0
            SamplePlayerDataMax(5) = -99
            SamplePlayerDataDef(5) = 452 'Time to fade from toggle user selected volume between
            SamplePlayerDataMin(6) = 0
            ' The upper limit is the last index of SampleBankName, without the +1 used by
            ' MaxSetting(71). The default 0 selects bank 0, which always exists once this method
            ' reaches this line.
            SamplePlayerDataMax(6) = SampleBankName.GetUpperBound(0)
            SamplePlayerDataDef(6) = 0 'Bank to use for sample filters

            SamplePlayerDataMin(7) = -1
            SamplePlayerDataMax(7) = 1
            ' Entries 7 and 8 run from -1 to 1 and default to -1.
            SamplePlayerDataDef(7) = -1 'Overlapping Play Volume

            SamplePlayerDataMin(8) = -1
            SamplePlayerDataMax(8) = 1
            SamplePlayerDataDef(8) = -1 'Display Gain as Percent

            ' Entries 9 to 14 alternate a font with a 0 to 1 switch. The fonts default to 8, 10
            ' and 10, and the switches to 0, 1 and 1.
            SamplePlayerDataMin(9) = FontMin
            SamplePlayerDataMax(9) = FontMax
            SamplePlayerDataDef(9) = 8 'Sample Description Font

            SamplePlayerDataMin(10) = 0
            SamplePlayerDataMax(10) = 1
            SamplePlayerDataDef(10) = Int(0) 'Sample ID in Description

            SamplePlayerDataMin(11) = FontMin
            SamplePlayerDataMax(11) = FontMax
            SamplePlayerDataDef(11) = 10 'Status Font

            SamplePlayerDataMin(12) = 0
            SamplePlayerDataMax(12) = 1
            SamplePlayerDataDef(12) = Int(1) 'Autoscale Font

            SamplePlayerDataMin(13) = FontMin
            SamplePlayerDataMax(13) = FontMax
            SamplePlayerDataDef(13) = 10 'Message Font

            SamplePlayerDataMin(14) = 0
            SamplePlayerDataMax(14) = 1
            SamplePlayerDataDef(14) = Int(1) 'Display Message

            ' Entries 15 to 44 are key codes bounded by MaxAppKeyCode, and every one of them
            ' defaults to 0.
            SamplePlayerDataMin(15) = 0
            SamplePlayerDataMax(15) = MaxAppKeyCode
            SamplePlayerDataDef(15) = 0

            SamplePlayerDataMin(16) = 0
            SamplePlayerDataMax(16) = MaxAppKeyCode
            SamplePlayerDataDef(16) = 0

            SamplePlayerDataMin(17) = 0
            SamplePlayerDataMax(17) = MaxAppKeyCode
            SamplePlayerDataDef(17) = 0

            SamplePlayerDataMin(18) = 0
            SamplePlayerDataMax(18) = MaxAppKeyCode
            SamplePlayerDataDef(18) = 0

            SamplePlayerDataMin(19) = 0
            SamplePlayerDataMax(19) = MaxAppKeyCode
            SamplePlayerDataDef(19) = 0

            SamplePlayerDataMin(20) = 0
            SamplePlayerDataMax(20) = MaxAppKeyCode
            SamplePlayerDataDef(20) = 0

            SamplePlayerDataMin(21) = 0
            SamplePlayerDataMax(21) = MaxAppKeyCode
            SamplePlayerDataDef(21) = 0

            SamplePlayerDataMin(22) = 0
            SamplePlayerDataMax(22) = MaxAppKeyCode
            SamplePlayerDataDef(22) = 0

            SamplePlayerDataMin(23) = 0
            SamplePlayerDataMax(23) = MaxAppKeyCode
            SamplePlayerDataDef(23) = 0

            SamplePlayerDataMin(24) = 0
            SamplePlayerDataMax(24) = MaxAppKeyCode
            SamplePlayerDataDef(24) = 0 ' Customer Play Key

            SamplePlayerDataMin(25) = 0
            SamplePlayerDataMax(25) = MaxAppKeyCode
            SamplePlayerDataDef(25) = 0 'Customer Play Key up

            SamplePlayerDataMin(26) = 0
            SamplePlayerDataMax(26) = MaxAppKeyCode
            SamplePlayerDataDef(26) = 0 'Customer Play Key down

            SamplePlayerDataMin(27) = 0
            SamplePlayerDataMax(27) = MaxAppKeyCode
            SamplePlayerDataDef(27) = 0 'Customer Play Key left

            SamplePlayerDataMin(28) = 0
            SamplePlayerDataMax(28) = MaxAppKeyCode
            SamplePlayerDataDef(28) = 0 'Customer Play Key right

            SamplePlayerDataMin(29) = 0
            SamplePlayerDataMax(29) = MaxAppKeyCode
            SamplePlayerDataDef(29) = 0 'Customer Play Key lower left

            SamplePlayerDataMin(30) = 0
            SamplePlayerDataMax(30) = MaxAppKeyCode
            SamplePlayerDataDef(30) = 0

            SamplePlayerDataMin(31) = 0
            SamplePlayerDataMax(31) = MaxAppKeyCode
            SamplePlayerDataDef(31) = 0

            SamplePlayerDataMin(32) = 0
            SamplePlayerDataMax(32) = MaxAppKeyCode
            SamplePlayerDataDef(32) = 0 'Customer Play Key lower right 

            SamplePlayerDataMin(33) = 0
            SamplePlayerDataMax(33) = MaxAppKeyCode
            SamplePlayerDataDef(33) = 0 'Custmer Play Key doubleclick

            SamplePlayerDataMin(34) = 0
            SamplePlayerDataMax(34) = MaxAppKeyCode
            SamplePlayerDataDef(34) = 0 'Customer Play Key wheel up

            SamplePlayerDataMin(35) = 0
            SamplePlayerDataMax(35) = MaxAppKeyCode
            SamplePlayerDataDef(35) = 0 'Customer Play Key wheel down

            SamplePlayerDataMin(36) = 0
            SamplePlayerDataMax(36) = MaxAppKeyCode
            SamplePlayerDataDef(36) = 0

            SamplePlayerDataMin(37) = 0
            SamplePlayerDataMax(37) = MaxAppKeyCode
            SamplePlayerDataDef(37) = 0

            SamplePlayerDataMin(38) = 0
            SamplePlayerDataMax(38) = MaxAppKeyCode
            SamplePlayerDataDef(38) = 0

            SamplePlayerDataMin(39) = 0
            SamplePlayerDataMax(39) = MaxAppKeyCode
            SamplePlayerDataDef(39) = 0

            SamplePlayerDataMin(40) = 0
            SamplePlayerDataMax(40) = MaxAppKeyCode
            SamplePlayerDataDef(40) = 0

            SamplePlayerDataMin(41) = 0
            SamplePlayerDataMax(41) = MaxAppKeyCode
            SamplePlayerDataDef(41) = 0

            SamplePlayerDataMin(42) = 0
            SamplePlayerDataMax(42) = MaxAppKeyCode
            SamplePlayerDataDef(42) = 0

            SamplePlayerDataMin(43) = 0
            SamplePlayerDataMax(43) = MaxAppKeyCode
            SamplePlayerDataDef(43) = 0

            SamplePlayerDataMin(44) = 0
            SamplePlayerDataMax(44) = MaxAppKeyCode
            SamplePlayerDataDef(44) = 0

            SamplePlayerDataMin(45) = 0
            ' As with MaxSetting(71), the limit is one past the last index, but the lower limit is
            ' 0 rather than -1. With sample players 0 to 3 the range is 0 to 4, so the top value
            ' is one more than any index of SamplePlayer.
            SamplePlayerDataMax(45) = (SamplePlayer.GetUpperBound(0) + 1)
            SamplePlayerDataDef(45) = 0 'direct control sample player to use for volume

            ' Entry 46 has only a lower limit of 0, and entry 48 is text under the -99 pair.
            SamplePlayerDataMin(46) = 0
            SamplePlayerDataMax(46) = -99
            SamplePlayerDataDef(46) = 0 'direct control sample player toggle play key

            SamplePlayerDataMin(47) = -1
            SamplePlayerDataMax(47) = 1
            SamplePlayerDataDef(47) = 0 'direct control sample player direction toggle

            SamplePlayerDataMin(48) = -99
            SamplePlayerDataMax(48) = -99
            SamplePlayerDataDef(48) = "" ' direct control sample player toggle text

            ' Entries 49 to 59 run from -1 to 1 but default to 1, the top of the range, unlike the
            ' -1 or 0 defaults of most such entries.
            SamplePlayerDataMin(49) = -1
            SamplePlayerDataMax(49) = 1
            SamplePlayerDataDef(49) = 1 'direct control support of keyboard macro 

            SamplePlayerDataMin(50) = -1
            SamplePlayerDataMax(50) = 1
            SamplePlayerDataDef(50) = 1 'SamplePlayerData index of the block that holds an array of direct control groups 

            SamplePlayerDataMin(51) = -1
            SamplePlayerDataMax(51) = 1
            SamplePlayerDataDef(51) = 1 'SamplePlayerXDataIndex

            SamplePlayerDataMin(52) = -1
            SamplePlayerDataMax(52) = 1
            SamplePlayerDataDef(52) = 1 'SamplePlayerYDataIndex

            SamplePlayerDataMin(53) = -1
            SamplePlayerDataMax(53) = 1
            SamplePlayerDataDef(53) = 1

            SamplePlayerDataMin(54) = -1
            SamplePlayerDataMax(54) = 1
            SamplePlayerDataDef(54) = 1

            SamplePlayerDataMin(55) = -1
            SamplePlayerDataMax(55) = 1
            SamplePlayerDataDef(55) = 1

            SamplePlayerDataMin(56) = -1
            SamplePlayerDataMax(56) = 1
            SamplePlayerDataDef(56) = 1

            SamplePlayerDataMin(57) = -1
            SamplePlayerDataMax(57) = 1
            SamplePlayerDataDef(57) = 1

            SamplePlayerDataMin(58) = -1
            SamplePlayerDataMax(58) = 1
            SamplePlayerDataDef(58) = 1

            SamplePlayerDataMin(59) = -1
            SamplePlayerDataMax(59) = 1
            SamplePlayerDataDef(59) = 1

            ' Entries 60 to 64 hold text and default to empty strings.
            SamplePlayerDataMin(60) = -99
            SamplePlayerDataMax(60) = -99
            SamplePlayerDataDef(60) = "" 'description text; direct control for this text

            SamplePlayerDataMin(61) = -99
            SamplePlayerDataMax(61) = -99
            SamplePlayerDataDef(61) = "" 'name text; direct control for this text

            SamplePlayerDataMin(62) = -99
            SamplePlayerDataMax(62) = -99
            SamplePlayerDataDef(62) = "" 'index text; direct control for this text

            SamplePlayerDataMin(63) = -99
            SamplePlayerDataMax(63) = -99
            SamplePlayerDataDef(63) = "" 'countdown text; direct control for this text

            SamplePlayerDataMin(64) = -99
            SamplePlayerDataMax(64) = -99
            SamplePlayerDataDef(64) = "" 'time text; direct control for this text

            ' Entries 65 to 84 all run from 0 to 100 and default to 100, the top of their range.
            SamplePlayerDataMin(65) = 0
            SamplePlayerDataMax(65) = 100
            SamplePlayerDataDef(65) = 100 'index, minimum volume to use

            SamplePlayerDataMin(66) = 0
            SamplePlayerDataMax(66) = 100
            SamplePlayerDataDef(66) = 100 'index, maximum volume to use

            SamplePlayerDataMin(67) = 0
            SamplePlayerDataMax(67) = 100
            SamplePlayerDataDef(67) = 100 'index, decrement 0

            SamplePlayerDataMin(68) = 0
            SamplePlayerDataMax(68) = 100
            SamplePlayerDataDef(68) = 100 'index, decrement 0

            SamplePlayerDataMin(69) = 0
            SamplePlayerDataMax(69) = 100
            SamplePlayerDataDef(69) = 100 'index, decrement 0

            SamplePlayerDataMin(70) = 0
            SamplePlayerDataMax(70) = 100
            SamplePlayerDataDef(70) = 100 'index, decrement 000.1

            SamplePlayerDataMin(71) = 0
            SamplePlayerDataMax(71) = 100
            SamplePlayerDataDef(71) = 100 'index, volumes to step

            SamplePlayerDataMin(72) = 0
            SamplePlayerDataMax(72) = 100
            SamplePlayerDataDef(72) = 100 'index, volumes to step

            SamplePlayerDataMin(73) = 0
            SamplePlayerDataMax(73) = 100
            SamplePlayerDataDef(73) = 100 'index, volumes to step

            SamplePlayerDataMin(74) = 0
            SamplePlayerDataMax(74) = 100
            SamplePlayerDataDef(74) = 100 'index, volumes to step

            SamplePlayerDataMin(75) = 0
            SamplePlayerDataMax(75) = 100
            SamplePlayerDataDef(75) = 100 'index, volumes to step

            SamplePlayerDataMin(76) = 0
            SamplePlayerDataMax(76) = 100
            SamplePlayerDataDef(76) = 100 'index, volumes to step

            SamplePlayerDataMin(77) = 0
            SamplePlayerDataMax(77) = 100
            SamplePlayerDataDef(77) = 100 'index, volumes to step

            SamplePlayerDataMin(78) = 0
            SamplePlayerDataMax(78) = 100
            SamplePlayerDataDef(78) = 100 'index, volumes to step

            SamplePlayerDataMin(79) = 0
            SamplePlayerDataMax(79) = 100
            SamplePlayerDataDef(79) = 100 'index, volumes to step

            SamplePlayerDataMin(80) = 0
            SamplePlayerDataMax(80) = 100
            SamplePlayerDataDef(80) = 100 'index, volumes to step

            SamplePlayerDataMin(81) = 0
            SamplePlayerDataMax(81) = 100
            SamplePlayerDataDef(81) = 100 'index, volumes to step

            SamplePlayerDataMin(82) = 0
            SamplePlayerDataMax(82) = 100
            SamplePlayerDataDef(82) = 100 'index, volumes to step

            SamplePlayerDataMin(83) = 0
            SamplePlayerDataMax(83) = 100
            SamplePlayerDataDef(83) = 100 'index, volumes to step

            SamplePlayerDataMin(84) = 0
            SamplePlayerDataMax(84) = 100
            SamplePlayerDataDef(84) = 100 'index, volumes to step

            ' Entries 85 and 86 run from -1 to 1 and default to 0 and 1.
            SamplePlayerDataMin(85) = -1
            SamplePlayerDataMax(85) = 1
            SamplePlayerDataDef(85) = 0 'ToggleMode

            SamplePlayerDataMin(86) = -1
            SamplePlayerDataMax(86) = 1
            SamplePlayerDataDef(86) = 1 'Keys supporting Toggle

            ' Entries 87 and 88 run from 0 to 2. Entry 87 defaults to 0 and entry 88 to 1.
            SamplePlayerDataMin(87) = 0
            SamplePlayerDataMax(87) = 2
            SamplePlayerDataDef(87) = 0 'HoldAnyModeOnMouseDown

            SamplePlayerDataMin(88) = 0
            SamplePlayerDataMax(88) = 2
            SamplePlayerDataDef(88) = 1 'action for HoldAnyModeOnMouseDown

            ' Entry 89 runs from 0 to 3, and entry 90 from -1 to 3, each with a default of 0.
            SamplePlayerDataMin(89) = 0
            SamplePlayerDataMax(89) = 3
            SamplePlayerDataDef(89) = 0 'Play Sample Toggle Visibility index

            SamplePlayerDataMin(90) = -1
            SamplePlayerDataMax(90) = 3
            SamplePlayerDataDef(90) = 0 'Sample Play Tempo index

            SamplePlayerDataMin(91) = -1
            SamplePlayerDataMax(91) = 1
            SamplePlayerDataDef(91) = 0 'Gain for an output index

            SamplePlayerDataMin(92) = -1
            SamplePlayerDataMax(92) = 1
            SamplePlayerDataDef(92) = 0 'auto pause for filter repeat when override mode index

            SamplePlayerDataMin(93) = 0
            SamplePlayerDataMax(93) = 9
            SamplePlayerDataDef(93) = 0 'Background image index

            ' Entry 94 defaults to -1 within -1 to 1.
            SamplePlayerDataMin(94) = -1
            SamplePlayerDataMax(94) = 1
            SamplePlayerDataDef(94) = -1 'Show 9 controls index

            ' Entries 95 to 98 alternate a font with a 0 to 1 switch, defaulting to 8 and 0 each
            ' time.
            SamplePlayerDataMin(95) = FontMin
            SamplePlayerDataMax(95) = FontMax
            SamplePlayerDataDef(95) = 8 'Description text font index

            SamplePlayerDataMin(96) = 0
            SamplePlayerDataMax(96) = 1
            SamplePlayerDataDef(96) = Int(0) 'Display position index

            SamplePlayerDataMin(97) = FontMin
            SamplePlayerDataMax(97) = FontMax
            SamplePlayerDataDef(97) = 8 'Duration font index

            SamplePlayerDataMin(98) = 0
            SamplePlayerDataMax(98) = 1
            SamplePlayerDataDef(98) = Int(0) 'Display duration index

            SamplePlayerDataMin(99) = -1
            ' GetUpperBound(1) reads the second dimension. SampleFile must therefore have at least
            ' two dimensions, or this line throws IndexOutOfRangeException and every default below
            ' it stays unset.
            SamplePlayerDataMax(99) = SampleFile.GetUpperBound(1)
            SamplePlayerDataDef(99) = 0 'Samples used index

            ' Entries 100 to 119 are key codes. Only 100, 106, 107 and 108 have non-zero defaults.
            SamplePlayerDataMin(100) = 0
            SamplePlayerDataMax(100) = MaxAppKeyCode
            SamplePlayerDataDef(100) = 66 'Sample player : goto key index

            SamplePlayerDataMin(101) = 0
            SamplePlayerDataMax(101) = MaxAppKeyCode
            SamplePlayerDataDef(101) = 0 'Sample player : Display next sample's tail during play key index

            SamplePlayerDataMin(102) = 0
            SamplePlayerDataMax(102) = MaxAppKeyCode
            SamplePlayerDataDef(102) = 0 'Sample player : Ai/ Ai tail index

            SamplePlayerDataMin(103) = 0
            SamplePlayerDataMax(103) = MaxAppKeyCode
            SamplePlayerDataDef(103) = 0 'Sample player : Ai/Ai tail next index

            SamplePlayerDataMin(104) = 0
            SamplePlayerDataMax(104) = MaxAppKeyCode
            SamplePlayerDataDef(104) = 0 'Sample player : Ai/Ai tail append index

            SamplePlayerDataMin(105) = 0
            SamplePlayerDataMax(105) = MaxAppKeyCode
            SamplePlayerDataDef(105) = 0 ' play index

            SamplePlayerDataMin(106) = 0
            SamplePlayerDataMax(106) = MaxAppKeyCode
            SamplePlayerDataDef(106) = 77 'Sample player : Category index

            SamplePlayerDataMin(107) = 0
            SamplePlayerDataMax(107) = MaxAppKeyCode
            SamplePlayerDataDef(107) = 88 ' SamplePlayer : Category goto index

            SamplePlayerDataMin(108) = 0
            SamplePlayerDataMax(108) = MaxAppKeyCode
            SamplePlayerDataDef(108) = 191 ' Sample player : Category add button with? index

            SamplePlayerDataMin(109) = 0
            SamplePlayerDataMax(109) = MaxAppKeyCode
            SamplePlayerDataDef(109) = 0 ' play repeat index

            SamplePlayerDataMin(110) = 0
            SamplePlayerDataMax(110) = MaxAppKeyCode
            SamplePlayerDataDef(110) = 0 ' index, Sample Play Source index

            SamplePlayerDataMin(111) = 0
            SamplePlayerDataMax(111) = MaxAppKeyCode
            SamplePlayerDataDef(111) = 0 ' list play source index

            SamplePlayerDataMin(112) = 0
            SamplePlayerDataMax(112) = MaxAppKeyCode
            SamplePlayerDataDef(112) = 0 ' mixer play source index

            SamplePlayerDataMin(113) = 0
            SamplePlayerDataMax(113) = MaxAppKeyCode
            SamplePlayerDataDef(113) = 0 ' file play source index

            SamplePlayerDataMin(114) = 0
            SamplePlayerDataMax(114) = MaxAppKeyCode
            SamplePlayerDataDef(114) = 0 ' import play source index

            SamplePlayerDataMin(115) = 0
            SamplePlayerDataMax(115) = MaxAppKeyCode
            SamplePlayerDataDef(115) = 0 ' musicsearch play source index

            SamplePlayerDataMin(116) = 0
            SamplePlayerDataMax(116) = MaxAppKeyCode
            SamplePlayerDataDef(116) = 0

            SamplePlayerDataMin(117) = 0
            SamplePlayerDataMax(117) = MaxAppKeyCode
            SamplePlayerDataDef(117) = 0 ' next page source index

            SamplePlayerDataMin(118) = 0
            SamplePlayerDataMax(118) = MaxAppKeyCode
            SamplePlayerDataDef(118) = 0 ' previous page source index

            SamplePlayerDataMin(119) = 0
            SamplePlayerDataMax(119) = MaxAppKeyCode
            SamplePlayerDataDef(119) = 0 ' text play source index

            ' Entries 120 to 140 share the range 0 to 3. Defaults are 1 at 120, 124 to 126 and
            ' 128, 2 at 127, and 0 elsewhere.
            SamplePlayerDataMin(120) = 0
            SamplePlayerDataMax(120) = 3
            SamplePlayerDataDef(120) = 1 'Custom background color mode

            SamplePlayerDataMin(121) = 0
            SamplePlayerDataMax(121) = 3
            SamplePlayerDataDef(121) = 0 'Custom background color type

            SamplePlayerDataMin(122) = 0
            SamplePlayerDataMax(122) = 3
            SamplePlayerDataDef(122) = 0 'Custom background color used from index

            SamplePlayerDataMin(123) = 0
            SamplePlayerDataMax(123) = 3
            SamplePlayerDataDef(123) = 0 'Custom background color used to index

            SamplePlayerDataMin(124) = 0
            SamplePlayerDataMax(124) = 3
            SamplePlayerDataDef(124) = 1 'Custom color mode

            SamplePlayerDataMin(125) = 0
            SamplePlayerDataMax(125) = 3
            SamplePlayerDataDef(125) = 1 'Custom color type

            SamplePlayerDataMin(126) = 0
            SamplePlayerDataMax(126) = 3
            SamplePlayerDataDef(126) = 1 'Custom color used from index

            SamplePlayerDataMin(127) = 0
            SamplePlayerDataMax(127) = 3
            SamplePlayerDataDef(127) = 2 'Custom color used to index

            SamplePlayerDataMin(128) = 0
            SamplePlayerDataMax(128) = 3
            SamplePlayerDataDef(128) = 1 ' custom color used for other in index

            SamplePlayerDataMin(129) = 0
            SamplePlayerDataMax(129) = 3
            SamplePlayerDataDef(129) = 0 ' custom color used for other out index

            SamplePlayerDataMin(130) = 0
            SamplePlayerDataMax(130) = 3
            SamplePlayerDataDef(130) = 0 'Custom color used to index previous fade

            SamplePlayerDataMin(131) = 0
            SamplePlayerDataMax(131) = 3
            SamplePlayerDataDef(131) = 0 'Custom color used to index current fade

            SamplePlayerDataMin(132) = 0
            SamplePlayerDataMax(132) = 3
            SamplePlayerDataDef(132) = 0 'Custom color used to index previous fade other

            SamplePlayerDataMin(133) = 0
            SamplePlayerDataMax(133) = 3
            SamplePlayerDataDef(133) = 0 'Custom color used to index current fade other

            SamplePlayerDataMin(134) = 0
            SamplePlayerDataMax(134) = 3
            SamplePlayerDataDef(134) = 0 'Custom color used to index sample player text

            SamplePlayerDataMin(135) = 0
            SamplePlayerDataMax(135) = 3
            SamplePlayerDataDef(135) = 0

            SamplePlayerDataMin(136) = 0
            SamplePlayerDataMax(136) = 3
            SamplePlayerDataDef(136) = 0 'Custom color used to index cover area for duration

            SamplePlayerDataMin(137) = 0
            SamplePlayerDataMax(137) = 3
            SamplePlayerDataDef(137) = 0 'Custom color used to index display message foreground

            SamplePlayerDataMin(138) = 0
            SamplePlayerDataMax(138) = 3
            SamplePlayerDataDef(138) = 0 'Custom color used to index the countdown color

            SamplePlayerDataMin(139) = 0
            SamplePlayerDataMax(139) = 3
            SamplePlayerDataDef(139) = 0 'Custom color used to index the position color

            SamplePlayerDataMin(140) = 0
            SamplePlayerDataMax(140) = 3
            SamplePlayerDataDef(140) = 0

            'Controls enable
            SamplePlayerDataMin(141) = -1
            SamplePlayerDataMax(141) = 1
            SamplePlayerDataDef(141) = -1 'Default

            'Playlist index defaults
            PlaylistDataMin(0) = 0
            ' Entry 0 runs from 0 to 2, which is the three choices named in its comment.
            PlaylistDataMax(0) = 2 'info text show artist, show title, both
            PlaylistDataDef(0) = Int(0)

            ' Entries 1 to 4 hold colour numbers under the -99 pair. Entries 3 and 4 default to
            ' 348 and 445, and the others to 0.
            PlaylistDataMin(1) = -99
            PlaylistDataMax(1) = -99
            PlaylistDataDef(1) = 0 'toggle button down color

            PlaylistDataMin(2) = -99
            PlaylistDataMax(2) = -99
            PlaylistDataDef(2) = 0 'toggle button up color

            PlaylistDataMin(3) = -99
            PlaylistDataMax(3) = -99
            PlaylistDataDef(3) = 348 'Toggle background color

            PlaylistDataMin(4) = -99
            PlaylistDataMax(4) = -99
            PlaylistDataDef(4) = 445 'Background

            ' Entry 5 defaults to 0 within -1 to 1.
            PlaylistDataMin(5) = -1
            PlaylistDataMax(5) = 1
            PlaylistDataDef(5) = 0 'Play Playlist Toggle Visibility index

            ' Entries 6 to 11 alternate a font with a 0 to 1 switch, defaulting to 8 and 0 for
            ' each of the three lines.
            PlaylistDataMin(6) = FontMin
            PlaylistDataMax(6) = FontMax
            PlaylistDataDef(6) = 8 'text index for first line font

            PlaylistDataMin(7) = 0
            PlaylistDataMax(7) = 1
            PlaylistDataDef(7) = Int(0) 'Display for first line index

            PlaylistDataMin(8) = FontMin
            PlaylistDataMax(8) = FontMax
            PlaylistDataDef(8) = 8 'text index for second line font

            PlaylistDataMin(9) = 0
            PlaylistDataMax(9) = 1
            PlaylistDataDef(9) = Int(0) 'Display for second line index

            PlaylistDataMin(10) = FontMin
            PlaylistDataMax(10) = FontMax
            PlaylistDataDef(10) = 8 'text index for third line font

            PlaylistDataMin(11) = 0
            PlaylistDataMax(11) = 1
            PlaylistDataDef(11) = Int(0) 'Display for third line index

            PlaylistDataMin(12) = -99
            PlaylistDataMax(12) = -99
            ' Entry 12 holds text and defaults to an empty string.
            PlaylistDataDef(12) = "" 'Playlist title index

            PlaylistDataMin(13) = -1
            PlaylistDataMax(13) = 1
            PlaylistDataDef(13) = 0 'Show in mix list

            ' Entry 14 has only a lower limit of 0 and defaults to 0, while entry 12 above holds
            ' text.
            PlaylistDataMin(14) = 0
            PlaylistDataMax(14) = -99
            PlaylistDataDef(14) = 0 'Playlist title index

            'Playlist index for keycodes for macros


            PlaylistDataMin(51) = -1
            ' PlaylistData entries 15 to 50 are not assigned in this method, and keep whatever
            ' they held before. Entries 51 to 73 set the direct control options that the comments
            ' name.
            PlaylistDataMax(51) = 1
            PlaylistDataDef(51) = -1 'direct control playlist player's title

            PlaylistDataMin(52) = 0
            ' The range 0 to 4 is a fixed literal here, not derived from the size of Mixer as in
            ' QueryDataMax(3) or PlayerDataMax(35).
            PlaylistDataMax(52) = 4
            PlaylistDataDef(52) = 0 'index of mixer to use
            'direct control playlist window's toggle visibility

            PlaylistDataMin(53) = -1
            ' Entries 53 to 73 mix three kinds of range. Most run from -1 to 1, while 57, 58, 68
            ' and 70 run from 0 to 2 and default to 1. Entry 54 runs from -1 to 3, and 66 is a 0
            ' to 1 switch.
            PlaylistDataMax(53) = 1
            PlaylistDataDef(53) = -1

            'direct control playlist window's title
            PlaylistDataMin(54) = -1
            PlaylistDataMax(54) = 3
            PlaylistDataDef(54) = 0

            'direct control playlist window's toggle both lines
            PlaylistDataMin(55) = -1
            PlaylistDataMax(55) = 1
            PlaylistDataDef(55) = 0

            'direct control playlist window's toggle first line
            PlaylistDataMin(56) = -1
            PlaylistDataMax(56) = 1
            PlaylistDataDef(56) = 0

            'direct control playlist window's toggle second line
            PlaylistDataMin(57) = 0
            PlaylistDataMax(57) = 2
            PlaylistDataDef(57) = 1

            'direct control playlist window's toggle third line
            PlaylistDataMin(58) = 0
            PlaylistDataMax(58) = 2
            PlaylistDataDef(58) = 1

            'direct control playlist window's increase display duration
            PlaylistDataMin(59) = -1
            PlaylistDataMax(59) = 1
            PlaylistDataDef(59) = 1

            'direct control playlist window's decrease display duration
            PlaylistDataMin(60) = -1
            PlaylistDataMax(60) = 1
            PlaylistDataDef(60) = -1

            'direct control playlist window's increase display volume
            PlaylistDataMin(61) = -1
            PlaylistDataMax(61) = 1
            PlaylistDataDef(61) = -1

            'direct control playlist window's decrease display volume
            PlaylistDataMin(62) = -1
            PlaylistDataMax(62) = 1
            PlaylistDataDef(62) = -1

            'direct control playlist window's decrease volume for index
            PlaylistDataMin(63) = -1
            PlaylistDataMax(63) = 1
            PlaylistDataDef(63) = -1

            'direct control playlist window's increase volume for index
            PlaylistDataMin(64) = -1
            PlaylistDataMax(64) = 1
            PlaylistDataDef(64) = -1

            'direct control playlist window's first line font
            PlaylistDataMin(65) = FontMin
            ' Entry 65 is a font bounded by FontMin and FontMax and defaults to 8.
            PlaylistDataMax(65) = FontMax
            PlaylistDataDef(65) = 8

            'direct control playlist window's display first line
            PlaylistDataMin(66) = 0
            PlaylistDataMax(66) = 1
            PlaylistDataDef(66) = Int(0)

            'direct control playlist window's first line text
            PlaylistDataMin(67) = -99
            PlaylistDataMax(67) = -99
            PlaylistDataDef(67) = ""

            'direct control playlist window's cycle text
            PlaylistDataMin(68) = 0
            PlaylistDataMax(68) = 2
            PlaylistDataDef(68) = 1

            'direct control playlist window's toggle first and second lines both
            PlaylistDataMin(69) = -1
            PlaylistDataMax(69) = 1
            PlaylistDataDef(69) = -1

            'direct control playlist window's cycle both lines text
            PlaylistDataMin(70) = 0
            PlaylistDataMax(70) = 2
            PlaylistDataDef(70) = 1

            'direct control playlist window's toggle third, second lines both
            PlaylistDataMin(71) = -1
            PlaylistDataMax(71) = 1
            PlaylistDataDef(71) = -1

            'direct control playlist window's toggle third, first lines both
            PlaylistDataMin(72) = -1
            PlaylistDataMax(72) = 1
            PlaylistDataDef(72) = -1

            'direct control playlist window's cycle through fonts
            PlaylistDataMin(73) = 0
            ' Entry 73 runs from 0 to 7 and defaults to 1.
            PlaylistDataMax(73) = 7
            PlaylistDataDef(73) = 1

            ' PlaylistData entries 74 to 79 are skipped and keep their previous contents. Entry 80
            ' holds text, so it takes the -99 pair and an empty string.
            PlaylistDataMin(80) = -99
            PlaylistDataMax(80) = -99
            PlaylistDataDef(80) = "" 'playlist title

            'Playlist index defaults for keycodes
            PlaylistDataMin(90) = 0
            ' Entries 81 to 89 are skipped. Entries 90 to 99 are key codes, and only 91 to 94 have
            ' a non-zero default.
            PlaylistDataMax(90) = MaxAppKeyCode
            PlaylistDataDef(90) = 0 'users command

            PlaylistDataMin(91) = 0
            PlaylistDataMax(91) = MaxAppKeyCode
            PlaylistDataDef(91) = 984 ' direct control playlist window's increase display duration

            PlaylistDataMin(92) = 0
            PlaylistDataMax(92) = MaxAppKeyCode
            PlaylistDataDef(92) = 966 'direct control playlist window's decrease display duration

            PlaylistDataMin(93) = 0
            PlaylistDataMax(93) = MaxAppKeyCode
            PlaylistDataDef(93) = 985 'direct control playlist window's increase display volume

            PlaylistDataMin(94) = 0
            PlaylistDataMax(94) = MaxAppKeyCode
            PlaylistDataDef(94) = 968 'direct control playlist window's decrease display volume

            PlaylistDataMin(95) = 0
            PlaylistDataMax(95) = MaxAppKeyCode
            PlaylistDataDef(95) = 0

            PlaylistDataMin(96) = 0
            PlaylistDataMax(96) = MaxAppKeyCode
            PlaylistDataDef(96) = 0

            PlaylistDataMin(97) = 0
            PlaylistDataMax(97) = MaxAppKeyCode
            PlaylistDataDef(97) = 0

            PlaylistDataMin(98) = 0
            PlaylistDataMax(98) = MaxAppKeyCode
            PlaylistDataDef(98) = 0

            PlaylistDataMin(99) = 0
            PlaylistDataMax(99) = MaxAppKeyCode
            PlaylistDataDef(99) = 0

            ' Entries 100 to 109 share the range 0 to 3. Defaults are 0 at 100 and 106 to 109, 2
            ' at 101 to 104, and 1 at 105.
            PlaylistDataMin(100) = 0
            PlaylistDataMax(100) = (3)
            PlaylistDataDef(100) = CInt(0) 'Custom toggle button background color mode

            PlaylistDataMin(101) = 0
            PlaylistDataMax(101) = (3)
            PlaylistDataDef(101) = CInt(2) 'Custom toggle button background color type

            PlaylistDataMin(102) = 0
            PlaylistDataMax(102) = 3
            PlaylistDataDef(102) = 2 'Custom toggle button background color used index

            PlaylistDataMin(103) = 0
            PlaylistDataMax(103) = (3)
            PlaylistDataDef(103) = 2 'Custom toggle button background color used to index

            PlaylistDataMin(104) = 0
            PlaylistDataMax(104) = (3)
            PlaylistDataDef(104) = 2 'Custom toggle button up color mode
            PlaylistDataMin(105) = 0
            PlaylistDataMax(105) = (3)
            PlaylistDataDef(105) = 1 'Custom toggle button up color type
            PlaylistDataMin(106) = 0
            PlaylistDataMax(106) = (3)
            PlaylistDataDef(106) = 0 'Custom toggle button up color used index
            PlaylistDataMin(107) = 0
            PlaylistDataMax(107) = (3)
            PlaylistDataDef(107) = 0 'Custom toggle button up color used to index
            PlaylistDataMin(108) = 0
            PlaylistDataMax(108) = (3)
            PlaylistDataDef(108) = 0 'Custom toggle button down color used index
            PlaylistDataMin(109) = 0
            PlaylistDataMax(109) = (3)
            PlaylistDataDef(109) = 0 'Custom toggle button down color used to index

            ' QueryData starts here with its own indices. Entry 0 defaults to 0 within -1 to 1.
            QueryDataMin(0) = -1
            QueryDataMax(0) = 1
            QueryDataDef(0) = 0 'Query Set Focus to index

            QueryDataMin(1) = 0
            QueryDataMax(1) = 1
            QueryDataDef(1) = 0 'Current Scope Enable

            ' Entry 2 holds text and defaults to an empty string.
            QueryDataMin(2) = -99
            QueryDataMax(2) = -99
            QueryDataDef(2) = "" 'Default Search Query

            QueryDataMin(3) = -1
            ' The upper limit follows the size of Query when SetDefaults runs. The default -1 is
            ' below every Query index.
            QueryDataMax(3) = Query.GetUpperBound(0)
            QueryDataDef(3) = -1 'Execute Drag Drop on Index Action

            QueryDataMin(4) = -1
            QueryDataMax(4) = 1
            QueryDataDef(4) = -1 'direct control for playlist

            ' Entry 5 runs from -1 to 3 and defaults to 0.
            QueryDataMin(5) = -1
            QueryDataMax(5) = 3
            QueryDataDef(5) = 0 'direct control query window's toggle visibility

            QueryDataMin(6) = -1
            QueryDataMax(6) = 1
            QueryDataDef(6) = 0 'direct control query window's title
            'direct control query window's decrease previous

            QueryDataMin(7) = -1
            QueryDataMax(7) = 1
            QueryDataDef(7) = 0
            'direct control query window's increase next: decrease next

            QueryDataMin(8) = 0
            ' Entry 8 runs from 0 to 2 and defaults to 2, the top.
            QueryDataMax(8) = 2
            QueryDataDef(8) = 2
            'direct control query window's help text to title 

            QueryDataMin(9) = 0
            QueryDataMax(9) = 1
            QueryDataDef(9) = 0
            'direct control query window's help text toggled values 

            QueryDataMin(10) = 0
            ' Entry 10 runs from 0 to 4 and defaults to 4, the top.
            QueryDataMax(10) = 4
            QueryDataDef(10) = 4
            'direct control query window's highlight around text

            QueryDataMin(11) = FontMin
            QueryDataMax(11) = FontMax
            QueryDataDef(11) = 8 'direct control query window's text font

            QueryDataMin(12) = 0
            QueryDataMax(12) = 1
            QueryDataDef(12) = Int(0) 'direct control query window's text top  set
            'direct control query window's text top titles values- font

            QueryDataMin(13) = FontMin
            QueryDataMax(13) = FontMax
            QueryDataDef(13) = 12
            'direct control query window's text top titles values- display both

            QueryDataMin(14) = 0
            QueryDataMax(14) = 1
            QueryDataDef(14) = Int(0)
            'direct control query window's text top titles values- alternate font

            QueryDataMin(15) = FontMin
            QueryDataMax(15) = FontMax
            QueryDataDef(15) = 8
            'direct control query window's text top titles values- toggle alternate font

            QueryDataMin(16) = 0
            QueryDataMax(16) = 1
            QueryDataDef(16) = Int(0)
            'direct control query window's text top titles values- control font

            QueryDataMin(17) = FontMin
            QueryDataMax(17) = FontMax
            QueryDataDef(17) = 8
            'direct control query window's text top titles values- toggle control font

            QueryDataMin(18) = 0
            QueryDataMax(18) = 1
            QueryDataDef(18) = Int(0)
            'direct control query window's text top titles values- area control font

            QueryDataMin(19) = 0
            QueryDataMax(19) = 2
            QueryDataDef(19) = Int(0)
            'direct control query window's text top  click titles values - one click

            QueryDataMin(20) = -99
            ' Entries 20 to 23 use the -99 pair with numeric defaults: 0, 0, 403 and 548.
            QueryDataMax(20) = -99
            QueryDataDef(20) = 0
            'direct control query window's text toggled values

            QueryDataMin(21) = -99
            QueryDataMax(21) = -99
            QueryDataDef(21) = 0
            'direct control query window's text title enable

            QueryDataMin(22) = -99
            QueryDataMax(22) = -99
            QueryDataDef(22) = 403
            'direct control query window's text title 0 title
            'direct control query window's text title 0 0

            QueryDataMin(23) = -99
            QueryDataMax(23) = -99
            QueryDataDef(23) = 548
            'direct control query window's text title0 toggle
            'direct control query window's text query window's title value

            QueryDataMin(24) = 0
            ' Entry 24 runs from 0 to 2, and entries 25 to 29 run from -1 to 1 with a default of
            ' -1.
            QueryDataMax(24) = 2
            QueryDataDef(24) = 0
            'direct control toggle increase query window's position

            QueryDataMin(25) = -1
            QueryDataMax(25) = 1
            QueryDataDef(25) = -1
            'direct control toggle increase query window's position

            QueryDataMin(26) = -1
            QueryDataMax(26) = 1
            QueryDataDef(26) = -1
            'direct control toggle decrease query window's position

            QueryDataMin(27) = -1
            QueryDataMax(27) = 1
            QueryDataDef(27) = -1
            'direct control decrease query window's position:
            'toggle increase query window's column: toggle decrease query window's column: 

            QueryDataMin(28) = -1
            QueryDataMax(28) = 1
            QueryDataDef(28) = -1
            'direct control increase query window's column: 

            QueryDataMin(29) = -1
            QueryDataMax(29) = 1
            QueryDataDef(29) = -1
            'direct control decrease query window's column

            QueryDataMin(30) = FontMin
            ' Entries 30 to 33 alternate a font with a 0 to 1 switch, defaulting to 8 and 0.
            QueryDataMax(30) = FontMax
            QueryDataDef(30) = 8
            'direct control query window's display scope

            QueryDataMin(31) = 0
            QueryDataMax(31) = 1
            QueryDataDef(31) = Int(0)
            'direct control query window's value font

            QueryDataMin(32) = FontMin
            QueryDataMax(32) = FontMax
            QueryDataDef(32) = 8
            'direct control query window's toggle display scope

            QueryDataMin(33) = 0
            QueryDataMax(33) = 1
            QueryDataDef(33) = Int(0)

            ' Direct control text query window's increase history value

            QueryDataMin(34) = -2
            ' Entries 34 to 49 share the range -2 to 2000, and each defaults to the lower limit -2
            ' itself. Any step downward from the default therefore leaves the range.
            QueryDataMax(34) = 2000
            QueryDataDef(34) = -2
            'direct control query window's history value

            QueryDataMin(35) = -2
            QueryDataMax(35) = 2000
            QueryDataDef(35) = -2
            'direct control query window's toggle history value

            QueryDataMin(36) = -2
            QueryDataMax(36) = 2000
            QueryDataDef(36) = -2
            'direct control query window's increase quality value
            'direct control query window's text value

            QueryDataMin(37) = -2
            QueryDataMax(37) = 2000
            QueryDataDef(37) = -2
            'direct control query window's increase expert value

            QueryDataMin(38) = -2
            QueryDataMax(38) = 2000
            QueryDataDef(38) = -2
            'direct control query window's increase quality value

            QueryDataMin(39) = -2
            QueryDataMax(39) = 2000
            QueryDataDef(39) = -2
            'direct control query window's decrease history value

            QueryDataMin(40) = -2
            QueryDataMax(40) = 2000
            QueryDataDef(40) = -2
            'direct control query window's decrease quality value

            QueryDataMin(41) = -2
            QueryDataMax(41) = 2000
            QueryDataDef(41) = -2
            'direct control query window's decrease expert value

            QueryDataMin(42) = -2
            QueryDataMax(42) = 2000
            QueryDataDef(42) = -2
            'direct control query window's decrease quality value

            QueryDataMin(43) = -2
            QueryDataMax(43) = 2000
            QueryDataDef(43) = -2
            'direct control query window's previous group value

            QueryDataMin(44) = -2
            QueryDataMax(44) = 2000
            QueryDataDef(44) = -2
            'direct control query window's next group value

            QueryDataMin(45) = -2
            QueryDataMax(45) = 2000
            QueryDataDef(45) = -2
            'direct control query window's previous displayed value

            QueryDataMin(46) = -2
            QueryDataMax(46) = 2000
            QueryDataDef(46) = -2
            'direct control query window's next displayed  value

            QueryDataMin(47) = -2
            QueryDataMax(47) = 2000
            QueryDataDef(47) = -2
            'direct control query window's toggle previous displayed  value

            QueryDataMin(48) = -2
            QueryDataMax(48) = 2000
            QueryDataDef(48) = -2
            'direct control query window's toggle next displayed  value

            QueryDataMin(49) = -2
            QueryDataMax(49) = 2000
            QueryDataDef(49) = -2
            'direct control query window's decrease next value index: direct control query window's increase previous
            'increase history value index: decrease history value index: 

            QueryDataMin(50) = 0
            ' Entries 50 to 59 share the range 0 to 3. Entry 52 defaults to 3, 53 to 56 default to
            ' 1, and the rest default to 0.
            QueryDataMax(50) = 3
            QueryDataDef(50) = 0
            'direct control query window's text quality font

            QueryDataMin(51) = 0
            QueryDataMax(51) = 3
            QueryDataDef(51) = 0
            'direct control query window's text quality font display both

            QueryDataMin(52) = 0
            QueryDataMax(52) = 3
            QueryDataDef(52) = 3
            'direct control query window's text quality font alternate
            'direct control query window's text quality font alternate toggle

            QueryDataMin(53) = 0
            QueryDataMax(53) = 3
            QueryDataDef(53) = 1
            'direct control query window's text quality font control

            QueryDataMin(54) = 0
            QueryDataMax(54) = 3
            QueryDataDef(54) = 1
            'direct control query window's text quality font control toggle

            QueryDataMin(55) = 0
            QueryDataMax(55) = 3
            QueryDataDef(55) = 1
            'direct control query window's text quality font area

            QueryDataMin(56) = 0
            QueryDataMax(56) = 3
            QueryDataDef(56) = 1
            'direct control query window's text quality font area toggle

            QueryDataMin(57) = 0
            QueryDataMax(57) = 3
            QueryDataDef(57) = 0
            'direct control query window's text expert font

            QueryDataMin(58) = 0
            QueryDataMax(58) = 3
            QueryDataDef(58) = 0
            'direct control query window's text expert display both

            QueryDataMin(59) = 0
            QueryDataMax(59) = 3
            QueryDataDef(59) = 0
            'direct control query window's text expert alternate font

            QueryDataMin(60) = -1
            ' Entries 60 to 69 run from -1 to 1 and all default to -1.
            QueryDataMax(60) = 1
            QueryDataDef(60) = -1
            'direct control query window's text expert alternate toggle font

            QueryDataMin(61) = -1
            QueryDataMax(61) = 1
            QueryDataDef(61) = -1
            'direct control query window's text expert control font

            QueryDataMin(62) = -1
            QueryDataMax(62) = 1
            QueryDataDef(62) = -1
            'direct control query window's text expert toggle control font

            QueryDataMin(63) = -1
            QueryDataMax(63) = 1
            QueryDataDef(63) = -1
            'direct control query window's text expert area font

            QueryDataMin(64) = -1
            QueryDataMax(64) = 1
            QueryDataDef(64) = -1
            'direct control query window's text expert toggle area font

            QueryDataMin(65) = -1
            QueryDataMax(65) = 1
            QueryDataDef(65) = -1
            'direct control query window's text history font

            QueryDataMin(66) = -1
            QueryDataMax(66) = 1
            QueryDataDef(66) = -1
            'direct control query window's text history display both

            QueryDataMin(67) = -1
            QueryDataMax(67) = 1
            QueryDataDef(67) = -1
            'direct control query window's text history alternate font

            QueryDataMin(68) = -1
            QueryDataMax(68) = 1
            QueryDataDef(68) = -1
            'direct control query window's text history alternate toggle font

            QueryDataMin(69) = -1
            QueryDataMax(69) = 1
            QueryDataDef(69) = -1

            'Query index defaults for keycodes
            QueryDataMin(70) = 0
            ' Entries 70 to 79 are key codes. Non-zero defaults sit only at 71 to 76, and 75 holds
            ' the largest key default in these tables, 1622.
            QueryDataMax(70) = MaxAppKeyCode
            QueryDataDef(70) = 0

            QueryDataMin(71) = 0
            QueryDataMax(71) = MaxAppKeyCode
            QueryDataDef(71) = 67

            QueryDataMin(72) = 0
            QueryDataMax(72) = MaxAppKeyCode
            QueryDataDef(72) = 122

            QueryDataMin(73) = 0
            QueryDataMax(73) = MaxAppKeyCode
            QueryDataDef(73) = 422

            QueryDataMin(74) = 0
            QueryDataMax(74) = MaxAppKeyCode
            QueryDataDef(74) = 1022

            QueryDataMin(75) = 0
            QueryDataMax(75) = MaxAppKeyCode
            QueryDataDef(75) = 1622

            QueryDataMin(76) = 0
            QueryDataMax(76) = MaxAppKeyCode
            QueryDataDef(76) = 1577

            QueryDataMin(77) = 0
            QueryDataMax(77) = MaxAppKeyCode
            QueryDataDef(77) = 0

            QueryDataMin(78) = 0
            QueryDataMax(78) = MaxAppKeyCode
            QueryDataDef(78) = 0

            QueryDataMin(79) = 0
            QueryDataMax(79) = MaxAppKeyCode
            QueryDataDef(79) = 0

            ' Entry 80 defaults to 0 within -1 to 1.
            QueryDataMin(80) = -1
            QueryDataMax(80) = 1
            QueryDataDef(80) = 0
            'direct control query window's text title font

            QueryDataMin(85) = -99
            ' QueryData entries 81 to 84 are skipped and keep their previous contents. Entry 85
            ' holds text, with the -99 pair and an empty string as default.
            QueryDataMax(85) = -99
            QueryDataDef(85) = ""
            'direct control query window's text title font display both

            QueryDataMin(86) = FontMin
            ' Entries 86 to 98 each keep their own range. Entry 86 is a font and 87 and 88 are
            ' switches, while 89, 92 and 97 run from 0 to 2. Entry 98 runs from 0 to 4, and the
            ' rest run from -1 to 1.
            QueryDataMax(86) = FontMax
            QueryDataDef(86) = 8
            'direct control query window's text title font alternate

            QueryDataMin(87) = 0
            QueryDataMax(87) = 1
            QueryDataDef(87) = Int(0)
            'direct control query window's text title font alternate toggle

            QueryDataMin(88) = 0
            QueryDataMax(88) = 1
            QueryDataDef(88) = 1
            'direct control query window's text title font control

            QueryDataMin(89) = 0
            QueryDataMax(89) = 2
            QueryDataDef(89) = 1
            'direct control query window's text title font control toggle

            QueryDataMin(90) = -1
            QueryDataMax(90) = 1
            QueryDataDef(90) = -1
            'direct control query window's text title font area

            QueryDataMin(91) = -1
            QueryDataMax(91) = 1
            QueryDataDef(91) = -1
            'direct control query window's text title font area toggle

            QueryDataMin(92) = 0
            QueryDataMax(92) = 2
            QueryDataDef(92) = 1
            'direct control query window's text date font

            QueryDataMin(93) = -1
            QueryDataMax(93) = 1
            QueryDataDef(93) = -1
            'direct control query window's text date font display both

            QueryDataMin(94) = -1
            QueryDataMax(94) = 1
            QueryDataDef(94) = -1
            'direct control query window's text date font alternate

            QueryDataMin(95) = -1
            QueryDataMax(95) = 1
            QueryDataDef(95) = -1
            'direct control query window's text date font alternate toggle

            QueryDataMin(96) = -1
            QueryDataMax(96) = 1
            QueryDataDef(96) = 0
            'direct control query window's text date font control

            QueryDataMin(97) = 0
            QueryDataMax(97) = 2
            QueryDataDef(97) = 0
            'direct control query window's text date font control toggle

            QueryDataMin(98) = 0
            QueryDataMax(98) = 4
            ' Entry 98 is the last QueryData index written here, so those arrays need an upper
            ' bound of at least 98.
            QueryDataDef(98) = 0
            'direct control query window's text date font area

            '-------------------------------------------

            MixerDataMin(0) = -1
            ' MixerData starts here with its own indices. Entry 0 runs from -1 to 1, and entry 1
            ' from 0 to 2.
            MixerDataMax(0) = 1
            MixerDataDef(0) = 0 'Display Active index

            MixerDataMin(1) = 0
            MixerDataMax(1) = 2
            MixerDataDef(1) = Int(0) 'Display mixer position index

            'Mixer display color defaults
            MixerDataMin(2) = 0
            ' Entries 2 to 6 hold colour numbers with a lower limit of 0 under the -99 marker.
            ' Entries 4 and 5 default to 448 and 288, the same numbers FilterDataDef(4) and (5)
            ' use.
            MixerDataMax(2) = -99
            MixerDataDef(2) = 0 'Color for fade
            'Color for fade past stop
            MixerDataMin(3) = 0
            MixerDataMax(3) = -99
            MixerDataDef(3) = 0
            'Color for fade master fade
            MixerDataMin(4) = 0
            MixerDataMax(4) = -99 'Color for artist window for artist toggle background
            MixerDataDef(4) = 448
            'Color for artist window for info toggle background
            MixerDataMin(5) = 0
            MixerDataMax(5) = -99
            MixerDataDef(5) = 288
            'Color for artist window for display all toggle background
            MixerDataMin(6) = 0
            MixerDataMax(6) = -99
            MixerDataDef(6) = 0
            'Sample Player
            'Sample player overlap volume. -1 is auto.
            MixerDataMin(7) = -10
            ' Entries 7 and 9 run from -10 to 10, and entries 8, 10 and 11 run from 0 to 10.
            ' Entries 30 to 79 copy these five, so a change here affects fifty more entries.
            MixerDataMax(7) = 10
            MixerDataDef(7) = 0
            'Sample player overlap delay time
            MixerDataMin(8) = 0
            MixerDataMax(8) = 10
            MixerDataDef(8) = 3
            'sample player overlap fader speed db loss
            MixerDataMin(9) = -10
            MixerDataMax(9) = 10
            MixerDataDef(9) = 0
            'sample player overlap fader speed db speed
            MixerDataMin(10) = 0
            MixerDataMax(10) = 10
            MixerDataDef(10) = 0

            MixerDataMin(11) = 0
            MixerDataMax(11) = 10
            MixerDataDef(11) = 0
            'Direct control mixer window's toggle visibility
            MixerDataMin(12) = -1
            ' Entry 12 defaults to -1 within -1 to 1.
            MixerDataMax(12) = 1
            MixerDataDef(12) = -1
            'Direct control mixer window's title

            MixerDataMin(13) = FontMin
            ' Entries 13 to 18 alternate a font with a 0 to 1 switch, defaulting to 8 and 0.
            MixerDataMax(13) = FontMax
            MixerDataDef(13) = 8
            'direct control mixer window's text font
            'direct control mixer window's text top titles set 
            MixerDataMin(14) = 0
            MixerDataMax(14) = 1
            MixerDataDef(14) = Int(0)
            'direct control mixer window's text top titles values- font

            MixerDataMin(15) = FontMin
            MixerDataMax(15) = FontMax
            MixerDataDef(15) = 8
            'direct control mixer window's text top titles values- display both

            MixerDataMin(16) = 0
            MixerDataMax(16) = 1
            MixerDataDef(16) = Int(0)
            'direct control mixer window's text top titles values- alternate font

            MixerDataMin(17) = FontMin
            MixerDataMax(17) = FontMax
            MixerDataDef(17) = 8
            ' From here to entry 29, each Min line comes before the comment that belongs to the
            ' same index, and only then are its Max and Def set. When moving lines, keep the Min,
            ' Max and Def of one index together so that no entry takes another's limit.
            MixerDataMin(18) = 0
            'direct control mixer window's text top titles values- toggle alternate font

            MixerDataMax(18) = 1
            MixerDataDef(18) = Int(0)
            MixerDataMin(19) = -99

            'direct control mixer window's text title enable
            MixerDataMax(19) = -99
            MixerDataDef(19) = ""
            MixerDataMin(20) = -99

            'direct control mixer window's text query window's title 0
            MixerDataMax(20) = -99
            MixerDataDef(20) = ""
            MixerDataMin(21) = -99

            'direct control mixer window's text query window's title 1
            MixerDataMax(21) = -99
            MixerDataDef(21) = ""
            MixerDataMin(22) = -99

            'direct control mixer window's text query window's title 2
            MixerDataMax(22) = -99
            MixerDataDef(22) = ""
            MixerDataMin(23) = -99

            'direct control mixer window's text query window's title 3
            MixerDataMax(23) = -99
            MixerDataDef(23) = ""
            MixerDataMin(24) = -99

            'direct control mixer window's text query window's text 0
            MixerDataMax(24) = -99
            MixerDataDef(24) = ""
            MixerDataMin(25) = -99

            'direct control mixer window's text query window's text 1
            MixerDataMax(25) = -99
            MixerDataDef(25) = ""
            MixerDataMin(26) = -99

            'direct control mixer window's text query window's text 2
            MixerDataMax(26) = -99
            MixerDataDef(26) = ""
            MixerDataMin(27) = -99

            'direct control mixer window's text query window's text 3
            MixerDataMax(27) = -99
            MixerDataDef(27) = ""
            MixerDataMin(28) = -99

            'direct control mixer window's text query window's text empty
            MixerDataMax(28) = -99
            MixerDataDef(28) = ""
            MixerDataMin(29) = -99

            'direct control mixer window's text query window's text no results
            MixerDataMax(29) = -99
            ' Entries 19 to 29 hold text. Only entry 29 has a non-empty default.
            MixerDataDef(29) = "Instant in, slow out (default)"
            ' Entries 30 to 79 copy the limits and default of entries 7 to 11, in ten blocks of
            ' five. Index i copies entry 7 + ((i - 30) Mod 5), so 45 copies 7, 52 copies 9 and 79
            ' copies 11. The copy is taken once, at this point, so entries 7 to 11 must be
            ' assigned above this line. A later change to 7 to 11 does not reach 30 to 79 until
            ' SetDefaults runs again.
            MixerDataMin(30) = MixerDataMin(7)

            'direct control mixer window's increase crossfader auto speed
            MixerDataMax(30) = MixerDataMax(7)
            MixerDataDef(30) = MixerDataDef(7)
            MixerDataMin(31) = MixerDataMin(8)

            'direct control mixer window's increase crossfader auto speed
            MixerDataMax(31) = MixerDataMax(8)
            MixerDataDef(31) = MixerDataDef(8)
            MixerDataMin(32) = MixerDataMin(9)

            'direct control mixer window's decrease crossfader auto speed
            MixerDataMax(32) = MixerDataMax(9)
            MixerDataDef(32) = MixerDataDef(9)
            MixerDataMin(33) = MixerDataMin(10)

            'direct control mixer window's text query window's toggle hasresult 0
            MixerDataMax(33) = MixerDataMax(10)
            MixerDataDef(33) = MixerDataDef(10)
            MixerDataMin(34) = MixerDataMin(11)

            'direct control mixer window's text query window's toggle hasresult 1
            MixerDataMax(34) = MixerDataMax(11)
            MixerDataDef(34) = MixerDataDef(11)
            MixerDataMin(35) = MixerDataMin(7)

            'direct control mixer window's increase crossfader auto gap length step
            MixerDataMax(35) = MixerDataMax(7)
            MixerDataDef(35) = MixerDataDef(7)
            MixerDataMin(36) = MixerDataMin(8)

            'direct control mixer window's increase crossfader auto gap length step 
            MixerDataMax(36) = MixerDataMax(8)
            MixerDataDef(36) = MixerDataDef(8)
            MixerDataMin(37) = MixerDataMin(9)

            'direct control mixer window's decrease crossfader auto gap length step
            MixerDataMax(37) = MixerDataMax(9)
            MixerDataDef(37) = MixerDataDef(9)
            MixerDataMin(38) = MixerDataMin(10)

            'direct control mixer window's text query window's toggle hasresult 2
            MixerDataMax(38) = MixerDataMax(10)
            MixerDataDef(38) = MixerDataDef(10)
            MixerDataMin(39) = MixerDataMin(11)

            'direct control mixer window's text query window's toggle hasresult 1
            MixerDataMax(39) = MixerDataMax(11)
            MixerDataDef(39) = MixerDataDef(11)
            MixerDataMin(40) = MixerDataMin(7)

            'direct control mixer window's increase crossfader crossfader speed
            MixerDataMax(40) = MixerDataMax(7)
            MixerDataDef(40) = MixerDataDef(7)
            MixerDataMin(41) = MixerDataMin(8)

            'direct control mixer window's increase crossfader crossfader speed
            MixerDataMax(41) = MixerDataMax(8)
            MixerDataDef(41) = MixerDataDef(8)
            MixerDataMin(42) = MixerDataMin(9)

            'direct control mixer window's decrease crossfader crossfader speed
            MixerDataMax(42) = MixerDataMax(9)
            MixerDataDef(42) = MixerDataDef(9)
            MixerDataMin(43) = MixerDataMin(10)

            'direct control mixer window's text query window's toggle hasresult 2
            MixerDataMax(43) = MixerDataMax(10)
            MixerDataDef(43) = MixerDataDef(10)
            MixerDataMin(44) = MixerDataMin(11)

            'direct control mixer window's text query window's toggle hasresult 1
            MixerDataMax(44) = MixerDataMax(11)
            MixerDataDef(44) = MixerDataDef(11)
            MixerDataMin(45) = MixerDataMin(7)

            'direct control mixer window's increase crossfader gap length step
            MixerDataMax(45) = MixerDataMax(7)
            MixerDataDef(45) = MixerDataDef(7)
            MixerDataMin(46) = MixerDataMin(8)

            'direct control mixer window's increase crossfader gap length step 
            MixerDataMax(46) = MixerDataMax(8)
            MixerDataDef(46) = MixerDataDef(8)
            MixerDataMin(47) = MixerDataMin(9)

            'direct control mixer window's decrease crossfader gap length step
            MixerDataMax(47) = MixerDataMax(9)
            MixerDataDef(47) = MixerDataDef(9)
            MixerDataMin(48) = MixerDataMin(10)

            'direct control mixer window's text query window's toggle hasresult 2
            MixerDataMax(48) = MixerDataMax(10)
            MixerDataDef(48) = MixerDataDef(10)
            MixerDataMin(49) = MixerDataMin(11)

            'direct control mixer window's text query window's toggle hasresult 1
            MixerDataMax(49) = MixerDataMax(11)
            MixerDataDef(49) = MixerDataDef(11)
            MixerDataMin(50) = MixerDataMin(7)

            'direct control mixer window's increase crossfader fade speed
            MixerDataMax(50) = MixerDataMax(7)
            MixerDataDef(50) = MixerDataDef(7)
            MixerDataMin(51) = MixerDataMin(8)

            'direct control mixer window's increase crossfader fade speed
            MixerDataMax(51) = MixerDataMax(8)
            MixerDataDef(51) = MixerDataDef(8)
            MixerDataMin(52) = MixerDataMin(9)

            'direct control mixer window's decrease crossfader fade speed
            MixerDataMax(52) = MixerDataMax(9)
            MixerDataDef(52) = MixerDataDef(9)
            MixerDataMin(53) = MixerDataMin(10)

            'direct control mixer window's text query window's toggle hasresult 2
            MixerDataMax(53) = MixerDataMax(10)
            MixerDataDef(53) = MixerDataDef(10)
            MixerDataMin(54) = MixerDataMin(11)

            'direct control mixer window's text query window's toggle hasresult 1
            MixerDataMax(54) = MixerDataMax(11)
            MixerDataDef(54) = MixerDataDef(11)
            MixerDataMin(55) = MixerDataMin(7)

            'direct control mixer window's increase crossfader toggle
            MixerDataMax(55) = MixerDataMax(7)
            MixerDataDef(55) = MixerDataDef(7)
            MixerDataMin(56) = MixerDataMin(8)

            'direct control mixer window's increase crossfader: toggle
            MixerDataMax(56) = MixerDataMax(8)
            MixerDataDef(56) = MixerDataDef(8)
            MixerDataMin(57) = MixerDataMin(9)

            'direct control mixer window's decrease crossfader: toggle
            MixerDataMax(57) = MixerDataMax(9)
            MixerDataDef(57) = MixerDataDef(9)
            MixerDataMin(58) = MixerDataMin(10)

            'direct control mixer window's text query window's toggle hasresult 2
            MixerDataMax(58) = MixerDataMax(10)
            MixerDataDef(58) = MixerDataDef(10)
            MixerDataMin(59) = MixerDataMin(11)

            'direct control mixer window's text query window's toggle hasresult 1
            MixerDataMax(59) = MixerDataMax(11)
            MixerDataDef(59) = MixerDataDef(11)
            MixerDataMin(60) = MixerDataMin(7)

            'direct control mixer window's fade toggle auto speed
            MixerDataMax(60) = MixerDataMax(7)
            MixerDataDef(60) = MixerDataDef(7)
            MixerDataMin(61) = MixerDataMin(8)

            'direct control mixer window's fade toggle increase auto speed
            MixerDataMax(61) = MixerDataMax(8)
            MixerDataDef(61) = MixerDataDef(8)
            MixerDataMin(62) = MixerDataMin(9)

            'direct control mixer window's fade toggle decrease auto speed
            MixerDataMax(62) = MixerDataMax(9)
            MixerDataDef(62) = MixerDataDef(9)
            MixerDataMin(63) = MixerDataMin(10)

            'direct control mixer window's text query window's toggle hasresult 2
            MixerDataMax(63) = MixerDataMax(10)
            MixerDataDef(63) = MixerDataDef(10)
            MixerDataMin(64) = MixerDataMin(11)

            'direct control mixer window's text query window's toggle hasresult 1
            MixerDataMax(64) = MixerDataMax(11)
            MixerDataDef(64) = MixerDataDef(11)
            MixerDataMin(65) = MixerDataMin(7)

            'direct control mixer window's fade toggle crossfader speed
            MixerDataMax(65) = MixerDataMax(7)
            MixerDataDef(65) = MixerDataDef(7)
            MixerDataMin(66) = MixerDataMin(8)

            'direct control mixer window's fade toggle increase crossfader speed
            MixerDataMax(66) = MixerDataMax(8)
            MixerDataDef(66) = MixerDataDef(8)
            MixerDataMin(67) = MixerDataMin(9)

            'direct control mixer window's fade toggle decrease crossfader speed
            MixerDataMax(67) = MixerDataMax(9)
            MixerDataDef(67) = MixerDataDef(9)
            MixerDataMin(68) = MixerDataMin(10)

            'direct control mixer window's text query window's toggle hasresult 2
            MixerDataMax(68) = MixerDataMax(10)
            MixerDataDef(68) = MixerDataDef(10)
            MixerDataMin(69) = MixerDataMin(11)

            'direct control mixer window's text query window's toggle hasresult 1
            MixerDataMax(69) = MixerDataMax(11)
            MixerDataDef(69) = MixerDataDef(11)
            MixerDataMin(70) = MixerDataMin(7)

            'direct control mixer window's fade toggle gap length
            MixerDataMax(70) = MixerDataMax(7)
            MixerDataDef(70) = MixerDataDef(7)
            MixerDataMin(71) = MixerDataMin(8)

            'direct control mixer window's fade toggle increase gap length
            MixerDataMax(71) = MixerDataMax(8)
            MixerDataDef(71) = MixerDataDef(8)
            MixerDataMin(72) = MixerDataMin(9)

            'direct control mixer window's fade toggle increase gap length
            MixerDataMax(72) = MixerDataMax(9)
            MixerDataDef(72) = MixerDataDef(9)
            MixerDataMin(73) = MixerDataMin(10)

            'direct control mixer window's text query window's toggle hasresult 2
            MixerDataMax(73) = MixerDataMax(10)
            MixerDataDef(73) = MixerDataDef(10)
            MixerDataMin(74) = MixerDataMin(11)

            'direct control mixer window's toggle text query window's toggle hasresult 1
            MixerDataMax(74) = MixerDataMax(11)
            MixerDataDef(74) = MixerDataDef(11)
            MixerDataMin(75) = MixerDataMin(7)

            'direct control mixer window's increase crossfader display fading only
            MixerDataMax(75) = MixerDataMax(7)
            MixerDataDef(75) = MixerDataDef(7)
            MixerDataMin(76) = MixerDataMin(8)

            'direct control mixer window's increase crossfader: display fading only
            MixerDataMax(76) = MixerDataMax(8)
            MixerDataDef(76) = MixerDataDef(8)
            MixerDataMin(77) = MixerDataMin(9)

            'direct control mixer window's decrease crossfader: display fading only
            MixerDataMax(77) = MixerDataMax(9)
            MixerDataDef(77) = MixerDataDef(9)
            MixerDataMin(78) = MixerDataMin(10)

            'direct control mixer window's text query window's toggle hasresult 2
            MixerDataMax(78) = MixerDataMax(10)
            MixerDataDef(78) = MixerDataDef(10)
            MixerDataMin(79) = MixerDataMin(11)

            'direct control mixer window's toggle text query window's toggle hasresult 1
            MixerDataMax(79) = MixerDataMax(11)
            MixerDataDef(79) = MixerDataDef(11)
            ' Entries 80 and 81 default to 0 within -1 to 1. Entry 82 has only a lower limit of 0,
            ' and entries 83 to 85 use the -99 pair with numeric defaults of 0.
            MixerDataMin(80) = -1
            MixerDataMax(80) = 1
            MixerDataDef(80) = 0 'used crossfader
            'Filter index
            MixerDataMin(81) = -1
            MixerDataMax(81) = 1
            MixerDataDef(81) = 0 'Used index
            MixerDataMin(82) = 0
            MixerDataMax(82) = -99
            MixerDataDef(82) = 0
            'Filter index cycle modes each change, disables all effects for immediate effects and toggle pause periodically 
            MixerDataMin(83) = -99
            MixerDataMax(83) = -99
            MixerDataDef(83) = 0
            'Filter index restart
            MixerDataMin(84) = -99
            MixerDataMax(84) = -99
            MixerDataDef(84) = 0
            'Filter index remove
            MixerDataMin(85) = -99
            MixerDataMax(85) = -99
            MixerDataDef(85) = 0
            'Filter index used for keyboard macros
            MixerDataMin(86) = 0
            ' Entries 86 and 88 run from 0 to 100 and default to 0, the bottom of the range.
            MixerDataMax(86) = 100
            MixerDataDef(86) = 0
            'Index to server
            MixerDataMin(87) = -99
            MixerDataMax(87) = -99
            MixerDataDef(87) = 0
            'Player to use

            MixerDataMin(88) = 0
            MixerDataMax(88) = 100
            MixerDataDef(88) = 0
            'Use auto master recorded fade length index
            MixerDataMin(89) = -1
            ' Entries 89 and 90 default to 0 within -1 to 1, and entry 91 uses the -99 pair.
            MixerDataMax(89) = 1
            MixerDataDef(89) = 0 'do not adjust fader speeds for auto master recorded fade
            MixerDataMin(90) = -1
            MixerDataMax(90) = 1
            MixerDataDef(90) = 0
            MixerDataMin(91) = -99
            MixerDataMax(91) = -99
            MixerDataDef(91) = 0

            'player 2  with index + count of player 1 length
            MixerDataMin(92) = -1
            ' Entries 92 and 94 are bounded by the size of Player and default to -1. Entries 93
            ' and 95 between them use the -99 pair.
            MixerDataMax(92) = Player.GetUpperBound(0)
            MixerDataDef(92) = -1 'index
            MixerDataMin(93) = -99
            MixerDataMax(93) = -99
            MixerDataDef(93) = 0 'index
            MixerDataMin(94) = -1
            MixerDataMax(94) = Player.GetUpperBound(0)
            MixerDataDef(94) = -1 'index
            MixerDataMin(95) = -99
            MixerDataMax(95) = -99
            MixerDataDef(95) = 0 'index
            ' Entry 96 runs from 0 to 6, entry 97 from 0 to 9, and entry 98 only from -1 to 0.
            MixerDataMin(96) = 0

            'display mode
            MixerDataMax(96) = 6
            MixerDataDef(96) = 0 'display lines
            MixerDataMin(97) = 0
            MixerDataMax(97) = 9
            MixerDataDef(97) = 0
            MixerDataMin(98) = -1
            MixerDataMax(98) = 0
            MixerDataDef(98) = -1 'subindex
            ' Entry 99 is a font, and entry 100 is a 0 to 1 switch that defaults to 0.
            MixerDataMin(99) = FontMin
            MixerDataMax(99) = FontMax
            MixerDataDef(99) = 8

            'Mixer font defaults
            MixerDataMin(100) = 0
            MixerDataMax(100) = 1
            MixerDataDef(100) = Int(0) 'Display meter pan
            'display track time so far (up) or track time remaining (down)
            'Pan volume balance left
            'Pan volume balance right
            MixerDataMin(101) = -1
            ' Entries 101 to 104 run from -1 to 1. Entries 102 and 103 default to -1, and the
            ' others default to 0.
            MixerDataMax(101) = 1
            MixerDataDef(101) = 0
            MixerDataMin(102) = -1
            MixerDataMax(102) = 1
            MixerDataDef(102) = -1
            MixerDataMin(103) = -1
            MixerDataMax(103) = 1
            MixerDataDef(103) = -1
            MixerDataMin(104) = -1
            MixerDataMax(104) = 1
            MixerDataDef(104) = 0
            ' Entries 105 to 107 are bounded by the size of Player, like 92 and 94, but default to
            ' 0 rather than -1. Player must therefore hold at least one element for that default
            ' to be a valid index.
            MixerDataMin(105) = -1
            MixerDataMax(105) = Player.GetUpperBound(0)
            MixerDataDef(105) = 0
            MixerDataMin(106) = -1
            MixerDataMax(106) = Player.GetUpperBound(0)
            MixerDataDef(106) = 0
            MixerDataMin(107) = -1
            MixerDataMax(107) = Player.GetUpperBound(0)
            MixerDataDef(107) = 0 'player to display index
            ' Entry 108 defaults to 0, and entries 110 to 119 run from -1 to 1 with a default of
            ' -1.
            MixerDataMin(108) = -1
            MixerDataMax(108) = 1
            MixerDataDef(108) = 0

            ' MixerData entry 109 is not assigned in this method and keeps its previous contents.
            MixerDataMin(110) = -1
            MixerDataMax(110) = 1
            MixerDataDef(110) = -1

            'last player 1 position
            MixerDataMin(111) = -1
            MixerDataMax(111) = 1
            MixerDataDef(111) = -1

            'last player2 position
            MixerDataMin(112) = -1
            MixerDataMax(112) = 1
            MixerDataDef(112) = -1

            'auto master override 1
            MixerDataMin(113) = -1
            MixerDataMax(113) = 1
            MixerDataDef(113) = -1

            'auto master override 2
            MixerDataMin(114) = -1
            MixerDataMax(114) = 1
            MixerDataDef(114) = -1

            'auto master override 3
            MixerDataMin(115) = -1
            MixerDataMax(115) = 1
            MixerDataDef(115) = -1

            'disable source control for this mixer
            MixerDataMin(116) = -1
            MixerDataMax(116) = 1
            MixerDataDef(116) = -1

            'enable direction source control for this mixer
            MixerDataMin(117) = -1
            MixerDataMax(117) = 1
            MixerDataDef(117) = -1

            'enable query source control for this mixer
            MixerDataMin(118) = -1
            MixerDataMax(118) = 1
            MixerDataDef(118) = -1

            'enable playlist source control for this mixer
            MixerDataMin(119) = -1
            MixerDataMax(119) = 1
            MixerDataDef(119) = -1

            ' Entries 120 to 129 are key codes. Only 120, 121 and 123 have non-zero defaults.
            MixerDataMin(120) = 0
            MixerDataMax(120) = MaxAppKeyCode
            MixerDataDef(120) = 219 'Mixer keyboard macros index key code

            MixerDataMin(121) = 0
            MixerDataMax(121) = MaxAppKeyCode
            MixerDataDef(121) = 221 'modifier

            MixerDataMin(122) = 0
            MixerDataMax(122) = MaxAppKeyCode
            MixerDataDef(122) = 0 ' modifier

            MixerDataMin(123) = 0
            MixerDataMax(123) = MaxAppKeyCode
            MixerDataDef(123) = 187

            MixerDataMin(124) = 0
            MixerDataMax(124) = MaxAppKeyCode
            MixerDataDef(124) = 0

            MixerDataMin(125) = 0
            MixerDataMax(125) = MaxAppKeyCode
            MixerDataDef(125) = 0

            MixerDataMin(126) = 0
            MixerDataMax(126) = MaxAppKeyCode
            MixerDataDef(126) = 0

            MixerDataMin(127) = 0
            MixerDataMax(127) = MaxAppKeyCode
            MixerDataDef(127) = 0

            MixerDataMin(128) = 0
            MixerDataMax(128) = MaxAppKeyCode
            MixerDataDef(128) = 0

            MixerDataMin(129) = 0
            MixerDataMax(129) = MaxAppKeyCode
            MixerDataDef(129) = 0

            ' Entries 130 to 139 share the range 0 to 3. Defaults are 3 at 130, 131 and 133, 1 at
            ' 132, and 0 for the rest.
            MixerDataMin(130) = 0
            MixerDataMax(130) = (3)
            MixerDataDef(130) = (3) 'Join color mode index

            MixerDataMin(131) = 0
            MixerDataMax(131) = 3
            MixerDataDef(131) = 3 'Join color type index

            MixerDataMin(132) = 0
            MixerDataMax(132) = 3
            MixerDataDef(132) = 1 'Join color used index

            MixerDataMin(133) = 0
            MixerDataMax(133) = 3
            MixerDataDef(133) = 3 'Join color used to index

            MixerDataMin(134) = 0
            MixerDataMax(134) = 3
            MixerDataDef(134) = 0 'Join other color used in index

            MixerDataMin(135) = 0
            MixerDataMax(135) = 3
            MixerDataDef(135) = 0 'Join other color used out index

            MixerDataMin(136) = 0
            MixerDataMax(136) = 3
            MixerDataDef(136) = 0 'Join color used for fade text to other index

            MixerDataMin(137) = 0
            MixerDataMax(137) = 3
            MixerDataDef(137) = 0 'Join color used for fade text to other index

            MixerDataMin(138) = 0
            MixerDataMax(138) = 3
            MixerDataDef(138) = 0

            MixerDataMin(139) = 0
            MixerDataMax(139) = 3
            ' Entry 139 is the last MixerData index written here, so those arrays need an upper
            ' bound of at least 139.
            MixerDataDef(139) = 0

            ' FilterData starts here with its own indices. Entry 0 runs from -1 to 1, and entry 1
            ' runs from 0 to 2.
            FilterDataMin(0) = -1
            FilterDataMax(0) = 1
            FilterDataDef(0) = 0 ' Filter index Used
            FilterDataMin(1) = 0
            FilterDataMax(1) = 2
            FilterDataDef(1) = Int(0) ' mix list amount of the volume when not mixed down
            ' Entries 2 to 5 have a lower limit of 0 under the -99 marker. Entries 4 and 5 default
            ' to the colour numbers 448 and 288.
            FilterDataMin(2) = 0
            FilterDataMax(2) = -99
            FilterDataDef(2) = 0 ' macro action 0 index
            FilterDataMin(3) = 0
            FilterDataMax(3) = -99
            FilterDataDef(3) = 0 ' macro action 1 index
            FilterDataMin(4) = 0
            FilterDataMax(4) = -99
            FilterDataDef(4) = 448 ' normal background color index
            FilterDataMin(5) = 0
            FilterDataMax(5) = -99
            FilterDataDef(5) = 288 ' searching background color index
            ' Entry 6 starts at 1, so 0 is outside its range, and it defaults to 5 within 1 to 20.
            ' Entry 7 allows only 1 or 2.
            FilterDataMin(6) = 1
            FilterDataMax(6) = 20
            FilterDataDef(6) = 5 ' next clocks count
            FilterDataMin(7) = 1
            FilterDataMax(7) = 2
            FilterDataDef(7) = 1 ' next clocks type of version used
            ' Entry 8 holds text and defaults to an empty string.
            FilterDataMin(8) = -99
            FilterDataMax(8) = -99
            FilterDataDef(8) = "" ' macro action

            'Close player controls on load index for Filter

            FilterDataMin(9) = -1
            ' Entries 9 to 19 run from -1 to 1. Entries 9 to 12 default to -1, and 13 to 19
            ' default to 0.
            FilterDataMax(9) = 1
            FilterDataDef(9) = -1

            'Use master bpm index

            FilterDataMin(10) = -1
            FilterDataMax(10) = 1
            FilterDataDef(10) = -1

            'Use other artist index

            FilterDataMin(11) = -1
            FilterDataMax(11) = 1
            FilterDataDef(11) = -1

            'Use other song index

            FilterDataMin(12) = -1
            FilterDataMax(12) = 1
            FilterDataDef(12) = -1

            'Apply to other and preview both index

            FilterDataMin(13) = -1
            FilterDataMax(13) = 1
            FilterDataDef(13) = 0

            'Apply to both artist and song index

            FilterDataMin(14) = -1

            FilterDataMax(14) = 1
            FilterDataDef(14) = 0

            'Apply to all sides index
            FilterDataMin(15) = -1

            FilterDataMax(15) = 1
            FilterDataDef(15) = 0

            'all effects off then on after moveing to the next song index

            FilterDataMin(16) = -1
            FilterDataMax(16) = 1
            FilterDataDef(16) = 0


            'toggle pause on then off after moveing to the next song index

            FilterDataMin(17) = -1
            FilterDataMax(17) = 1
            FilterDataDef(17) = 0


            'mute volume on then off after moveing to the next song index 

            FilterDataMin(18) = -1
            FilterDataMax(18) = 1
            FilterDataDef(18) = 0


            'toggle crossfader on then off after moveing to the next song index 

            FilterDataMin(19) = -1
            FilterDataMax(19) = 1
            FilterDataDef(19) = 0

            ' Entries 20 to 29 are key codes bounded by MaxAppKeyCode, and all of them default to
            ' 0.
            FilterDataMin(20) = 0
            FilterDataMax(20) = MaxAppKeyCode
            FilterDataDef(20) = 0

            FilterDataMin(21) = 0
            FilterDataMax(21) = MaxAppKeyCode
            FilterDataDef(21) = 0

            FilterDataMin(22) = 0
            FilterDataMax(22) = MaxAppKeyCode
            FilterDataDef(22) = 0

            FilterDataMin(23) = 0
            FilterDataMax(23) = MaxAppKeyCode
            FilterDataDef(23) = 0 'doubleclick

            FilterDataMin(24) = 0
            FilterDataMax(24) = MaxAppKeyCode
            FilterDataDef(24) = 0 'wheel up

            FilterDataMin(25) = 0
            FilterDataMax(25) = MaxAppKeyCode
            FilterDataDef(25) = 0 'wheel down

            FilterDataMin(26) = 0
            FilterDataMax(26) = MaxAppKeyCode
            FilterDataDef(26) = 0

            FilterDataMin(27) = 0
            FilterDataMax(27) = MaxAppKeyCode
            FilterDataDef(27) = 0

            FilterDataMin(28) = 0
            FilterDataMax(28) = MaxAppKeyCode
            FilterDataDef(28) = 0

            FilterDataMin(29) = 0
            FilterDataMax(29) = MaxAppKeyCode
            FilterDataDef(29) = 0

            ' Entries 30 to 39 share the range 0 to 3 and all default to 0.
            FilterDataMin(30) = 0
            FilterDataMax(30) = (3)
            FilterDataDef(30) = CInt(0) 'Custom background color mode

            FilterDataMin(31) = 0
            FilterDataMax(31) = (3)
            FilterDataDef(31) = CInt(0) 'Custom background color type

            FilterDataMin(32) = 0
            FilterDataMax(32) = 3
            FilterDataDef(32) = CInt(0) 'Custom background used from color index

            FilterDataMin(33) = 0
            FilterDataMax(33) = 3
            FilterDataDef(33) = CInt(0) 'Custom background color used to index

            FilterDataMin(34) = 0
            FilterDataMax(34) = 3
            FilterDataDef(34) = CInt(0) 'Custom color mode

            FilterDataMin(35) = 0
            FilterDataMax(35) = 3
            FilterDataDef(35) = CInt(0) 'Custom color type

            FilterDataMin(36) = 0
            FilterDataMax(36) = 3
            FilterDataDef(36) = CInt(0) 'Custom color used from index

            FilterDataMin(37) = 0
            FilterDataMax(37) = 3
            FilterDataDef(37) = CInt(0) 'Custom color used to index

            FilterDataMin(38) = 0
            FilterDataMax(38) = 3
            FilterDataDef(38) = CInt(0) 'Custom color used for other in index 

            FilterDataMin(39) = 0
            FilterDataMax(39) = 3
            FilterDataDef(39) = CInt(0) 'Custom color used for other out index 

            ' Entries 40 to 59 run from -1 to 1 and default to 0.
            FilterDataMin(40) = -1
            FilterDataMax(40) = 1
            FilterDataDef(40) = 0 'Override index mode for song results

            FilterDataMin(41) = -1
            FilterDataMax(41) = 1
            FilterDataDef(41) = 0 'Override index mode for query results

            FilterDataMin(42) = -1
            FilterDataMax(42) = 1
            FilterDataDef(42) = 0 'Override index mode for monitor

            FilterDataMin(43) = -1
            FilterDataMax(43) = 1
            FilterDataDef(43) = 0 'Override index mode for playlist results

            FilterDataMin(44) = -1
            FilterDataMax(44) = 1
            FilterDataDef(44) = 0 'Override index mode for query results

            FilterDataMin(45) = -1
            FilterDataMax(45) = 1
            FilterDataDef(45) = 0 'Override index mode for scrollbar playlist results

            FilterDataMin(46) = -1
            FilterDataMax(46) = 1
            FilterDataDef(46) = 0 'Override index mode for scrollbar query results

            FilterDataMin(47) = -1
            FilterDataMax(47) = 1
            FilterDataDef(47) = 0 'Override index mode for scrollbar monitor results

            FilterDataMin(48) = -1
            FilterDataMax(48) = 1
            FilterDataDef(48) = 0 'limit hot keys to top window index

            FilterDataMin(49) = -1
            FilterDataMax(49) = 1
            FilterDataDef(49) = 0 'limit hot keys to middle window index

            FilterDataMin(50) = -1
            FilterDataMax(50) = 1
            FilterDataDef(50) = 0 'limit hot keys to bottom window index

            FilterDataMin(51) = -1
            FilterDataMax(51) = 1
            FilterDataDef(51) = 0 'direct 3 index

            FilterDataMin(52) = -1
            FilterDataMax(52) = 1
            FilterDataDef(52) = 0 'direct 4 index

            FilterDataMin(53) = -1
            FilterDataMax(53) = 1
            FilterDataDef(53) = 0 'direct 5 index

            FilterDataMin(54) = -1
            FilterDataMax(54) = 1
            FilterDataDef(54) = 0 'direct 6 index

            FilterDataMin(55) = -1
            FilterDataMax(55) = 1
            FilterDataDef(55) = 0 'direct 7 index

            FilterDataMin(56) = -1
            FilterDataMax(56) = 1
            FilterDataDef(56) = 0 'direct 8 index

            FilterDataMin(57) = -1
            FilterDataMax(57) = 1
            FilterDataDef(57) = 0 'direct 9 index

            FilterDataMin(58) = -1
            FilterDataMax(58) = 1
            FilterDataDef(58) = 0 'direct 10 index

            FilterDataMin(59) = -1
            FilterDataMax(59) = 1
            FilterDataDef(59) = 0 'direct 11 index

            ' Entries 60 to 99 hold text under the -99 pair, and all of them default to an empty
            ' string.
            FilterDataMin(60) = -99
            FilterDataMax(60) = -99
            FilterDataDef(60) = "" 'direct 2 index

            FilterDataMin(61) = -99
            FilterDataMax(61) = -99
            FilterDataDef(61) = ""
            FilterDataMin(62) = -99
            FilterDataMax(62) = -99
            FilterDataDef(62) = "" '3 index

            FilterDataMin(63) = -99
            FilterDataMax(63) = -99
            FilterDataDef(63) = ""
            FilterDataMin(64) = -99
            FilterDataMax(64) = -99
            FilterDataDef(64) = ""
            FilterDataMin(65) = -99
            FilterDataMax(65) = -99
            FilterDataDef(65) = "" 'direct 5 index

            FilterDataMin(66) = -99
            FilterDataMax(66) = -99
            FilterDataDef(66) = "" 'direct 6 index

            FilterDataMin(67) = -99
            FilterDataMax(67) = -99
            FilterDataDef(67) = "" '6 index

            FilterDataMin(68) = -99
            FilterDataMax(68) = -99
            FilterDataDef(68) = "" 'direct  3 + 1 index

            FilterDataMin(69) = -99
            FilterDataMax(69) = -99
            FilterDataDef(69) = "" 'direct 3 - 1 index

            FilterDataMin(70) = -99
            FilterDataMax(70) = -99
            FilterDataDef(70) = ""
            FilterDataMin(71) = -99
            FilterDataMax(71) = -99
            FilterDataDef(71) = "" 'direct 6 + 1 index

            FilterDataMin(72) = -99
            FilterDataMax(72) = -99
            FilterDataDef(72) = "" 'direct 6 - 1 index

            FilterDataMin(73) = -99
            FilterDataMax(73) = -99
            FilterDataDef(73) = ""
            FilterDataMin(74) = -99
            FilterDataMax(74) = -99
            FilterDataDef(74) = ""
            FilterDataMin(75) = -99
            FilterDataMax(75) = -99
            FilterDataDef(75) = ""
            FilterDataMin(76) = -99
            FilterDataMax(76) = -99
            FilterDataDef(76) = ""
            FilterDataMin(77) = -99
            FilterDataMax(77) = -99
            FilterDataDef(77) = ""
            FilterDataMin(78) = -99
            FilterDataMax(78) = -99
            FilterDataDef(78) = ""
            FilterDataMin(79) = -99
            FilterDataMax(79) = -99
            FilterDataDef(79) = ""

            FilterDataMin(80) = -99
            FilterDataMax(80) = -99
            FilterDataDef(80) = ""
            FilterDataMin(81) = -99
            FilterDataMax(81) = -99
            FilterDataDef(81) = ""
            FilterDataMin(82) = -99
            FilterDataMax(82) = -99
            FilterDataDef(82) = ""
            FilterDataMin(83) = -99
            FilterDataMax(83) = -99
            FilterDataDef(83) = ""
            FilterDataMin(84) = -99
            FilterDataMax(84) = -99
            FilterDataDef(84) = ""
            FilterDataMin(85) = -99
            FilterDataMax(85) = -99
            FilterDataDef(85) = ""
            FilterDataMin(86) = -99
            FilterDataMax(86) = -99
            FilterDataDef(86) = ""
            FilterDataMin(87) = -99
            FilterDataMax(87) = -99
            FilterDataDef(87) = ""

            FilterDataMin(88) = -99
            FilterDataMax(88) = -99
            FilterDataDef(88) = ""
            FilterDataMin(89) = -99
            FilterDataMax(89) = -99
            FilterDataDef(89) = ""
            FilterDataMin(90) = -99
            FilterDataMax(90) = -99
            FilterDataDef(90) = ""
            FilterDataMin(91) = -99
            FilterDataMax(91) = -99
            FilterDataDef(91) = ""
            FilterDataMin(92) = -99
            FilterDataMax(92) = -99
            FilterDataDef(92) = ""
            FilterDataMin(93) = -99
            FilterDataMax(93) = -99
            FilterDataDef(93) = ""
            FilterDataMin(94) = -99
            FilterDataMax(94) = -99
            FilterDataDef(94) = ""
            FilterDataMin(95) = -99
            FilterDataMax(95) = -99
            FilterDataDef(95) = ""
            FilterDataMin(96) = -99
            FilterDataMax(96) = -99
            FilterDataDef(96) = ""
            FilterDataMin(97) = -99
            FilterDataMax(97) = -99
            FilterDataDef(97) = ""
            FilterDataMin(98) = -99
            FilterDataMax(98) = -99
            FilterDataDef(98) = ""
            FilterDataMin(99) = -99
            FilterDataMax(99) = -99
            FilterDataDef(99) = ""

            ' Entries 100 to 139 form include and exclude pairs, each ranging from 0 to 7 with a
            ' default of 0. Even indices include and odd indices exclude. 100 and 101 cover all,
            ' 102 and 103 artist, 104 and 105 song, 106 and 107 history. Extra info n uses 106 +
            ' 2n to include and 107 + 2n to exclude, so extra info 5 uses 116 and 117.
            FilterDataMin(100) = 0
            FilterDataMax(100) = 7
            FilterDataDef(100) = 0 'all include index

            FilterDataMin(101) = 0
            FilterDataMax(101) = 7
            FilterDataDef(101) = 0 'all exclude index

            FilterDataMin(102) = 0
            FilterDataMax(102) = 7
            FilterDataDef(102) = 0 'include artist index

            FilterDataMin(103) = 0
            FilterDataMax(103) = 7
            FilterDataDef(103) = 0 'exclude artist index

            FilterDataMin(104) = 0
            FilterDataMax(104) = 7
            FilterDataDef(104) = 0 'include song index

            FilterDataMin(105) = 0
            FilterDataMax(105) = 7
            FilterDataDef(105) = 0 'exclude song index

            FilterDataMin(106) = 0
            FilterDataMax(106) = 7
            FilterDataDef(106) = 0 'include history index

            FilterDataMin(107) = 0
            FilterDataMax(107) = 7
            FilterDataDef(107) = 0 'exclude history index

            FilterDataMin(108) = 0
            FilterDataMax(108) = 7
            FilterDataDef(108) = 0 'include extra info 1

            FilterDataMin(109) = 0
            FilterDataMax(109) = 7
            FilterDataDef(109) = 0 'exclude extra info 1

            FilterDataMin(110) = 0
            FilterDataMax(110) = 7
            FilterDataDef(110) = 0 'include extra info 2

            FilterDataMin(111) = 0
            FilterDataMax(111) = 7
            FilterDataDef(111) = 0 'exclude extra info 2

            FilterDataMin(112) = 0
            FilterDataMax(112) = 7
            FilterDataDef(112) = 0 'include extra info 3

            FilterDataMin(113) = 0
            FilterDataMax(113) = 7
            FilterDataDef(113) = 0 'exclude extra info 3

            FilterDataMin(114) = 0
            FilterDataMax(114) = 7
            FilterDataDef(114) = 0 'include extra info 4

            FilterDataMin(115) = 0
            FilterDataMax(115) = 7
            FilterDataDef(115) = 0 'exclude extra info 4

            FilterDataMin(116) = 0
            FilterDataMax(116) = 7
            FilterDataDef(116) = 0 'include extra info 5

            FilterDataMin(117) = 0
            FilterDataMax(117) = 7
            FilterDataDef(117) = 0 'exclude extra info 5

            FilterDataMin(118) = 0
            FilterDataMax(118) = 7
            FilterDataDef(118) = 0 'include extra info 6 index

            FilterDataMin(119) = 0
            FilterDataMax(119) = 7
            FilterDataDef(119) = 0 'exclude extra info 6 index

            FilterDataMin(120) = 0
            FilterDataMax(120) = 7
            FilterDataDef(120) = 0 'include extra info 7 index

            FilterDataMin(121) = 0
            FilterDataMax(121) = 7
            FilterDataDef(121) = 0 'exclude extra info 7 index

            FilterDataMin(122) = 0
            FilterDataMax(122) = 7
            FilterDataDef(122) = 0 'include extra info 8 index

            FilterDataMin(123) = 0
            FilterDataMax(123) = 7
            FilterDataDef(123) = 0 'exclude extra info 8 index

            FilterDataMin(124) = 0
            FilterDataMax(124) = 7
            FilterDataDef(124) = 0 'include extra info 9 index

            FilterDataMin(125) = 0
            FilterDataMax(125) = 7
            FilterDataDef(125) = 0 'exclude extra info 9 index

            FilterDataMin(126) = 0
            FilterDataMax(126) = 7
            FilterDataDef(126) = 0 'include extra info 10 index

            FilterDataMin(127) = 0
            FilterDataMax(127) = 7
            FilterDataDef(127) = 0 'exclude extra info 10 index

            FilterDataMin(128) = 0
            FilterDataMax(128) = 7
            FilterDataDef(128) = 0 'include extra info 11 index

            FilterDataMin(129) = 0
            FilterDataMax(129) = 7
            FilterDataDef(129) = 0 'exclude extra info 11 index

            FilterDataMin(130) = 0
            FilterDataMax(130) = 7
            FilterDataDef(130) = 0 'include extra info 12 index

            FilterDataMin(131) = 0
            FilterDataMax(131) = 7
            FilterDataDef(131) = 0 'exclude extra info 12 index

            FilterDataMin(132) = 0
            FilterDataMax(132) = 7
            FilterDataDef(132) = 0 'include extra info 13 index

            FilterDataMin(133) = 0
            FilterDataMax(133) = 7
            FilterDataDef(133) = 0 'exclude extra info 13 index

            FilterDataMin(134) = 0
            FilterDataMax(134) = 7
            FilterDataDef(134) = 0 'include extra info 14 index

            FilterDataMin(135) = 0
            FilterDataMax(135) = 7
            FilterDataDef(135) = 0 'exclude extra info 14 index

            FilterDataMin(136) = 0
            FilterDataMax(136) = 7
            FilterDataDef(136) = 0 'include extra info 15 index

            FilterDataMin(137) = 0
            FilterDataMax(137) = 7
            FilterDataDef(137) = 0 'exclude extra info 15 index

            FilterDataMin(138) = 0
            FilterDataMax(138) = 7
            FilterDataDef(138) = 0 'include extra info 16 index

            FilterDataMin(139) = 0
            FilterDataMax(139) = 7
            FilterDataDef(139) = 0 'exclude extra info 16 index

            ' Entries 140 to 179 hold text with the -99 pair and an empty default. Their comments
            ' alternate between intro limit on even indices and limit on odd ones, which makes
            ' twenty pairs in all. Entries 150 and 151 carry no comment but sit in the same
            ' sequence.
            FilterDataMin(140) = -99
            FilterDataMax(140) = -99
            FilterDataDef(140) = "" 'crossfader intro limit

            FilterDataMin(141) = -99
            FilterDataMax(141) = -99
            FilterDataDef(141) = "" 'crossfader limit

            FilterDataMin(142) = -99
            FilterDataMax(142) = -99
            FilterDataDef(142) = "" 'crossfader intro limit

            FilterDataMin(143) = -99
            FilterDataMax(143) = -99
            FilterDataDef(143) = "" 'crossfader limit

            FilterDataMin(144) = -99
            FilterDataMax(144) = -99
            FilterDataDef(144) = "" 'crossfader intro limit

            FilterDataMin(145) = -99
            FilterDataMax(145) = -99
            FilterDataDef(145) = "" 'crossfader limit

            FilterDataMin(146) = -99
            FilterDataMax(146) = -99
            FilterDataDef(146) = "" 'crossfader intro limit

            FilterDataMin(147) = -99
            FilterDataMax(147) = -99
            FilterDataDef(147) = "" 'crossfader limit

            FilterDataMin(148) = -99
            FilterDataMax(148) = -99
            FilterDataDef(148) = "" 'crossfader intro limit

            FilterDataMin(149) = -99
            FilterDataMax(149) = -99
            FilterDataDef(149) = "" 'crossfader limit

            FilterDataMin(150) = -99
            FilterDataMax(150) = -99
            FilterDataDef(150) = ""

            FilterDataMin(151) = -99
            FilterDataMax(151) = -99
            FilterDataDef(151) = ""


            FilterDataMin(152) = -99
            FilterDataMax(152) = -99
            FilterDataDef(152) = "" 'crossfader intro limit

            FilterDataMin(153) = -99
            FilterDataMax(153) = -99
            FilterDataDef(153) = "" 'crossfader limit

            FilterDataMin(154) = -99
            FilterDataMax(154) = -99
            FilterDataDef(154) = "" 'crossfader intro limit

            FilterDataMin(155) = -99
            FilterDataMax(155) = -99
            FilterDataDef(155) = "" 'crossfader limit

            FilterDataMin(156) = -99
            FilterDataMax(156) = -99
            FilterDataDef(156) = "" 'crossfader intro limit

            FilterDataMin(157) = -99
            FilterDataMax(157) = -99
            FilterDataDef(157) = "" 'crossfader limit

            FilterDataMin(158) = -99
            FilterDataMax(158) = -99
            FilterDataDef(158) = "" 'crossfader intro limit

            FilterDataMin(159) = -99
            FilterDataMax(159) = -99
            FilterDataDef(159) = "" 'crossfader limit

            FilterDataMin(160) = -99
            FilterDataMax(160) = -99
            FilterDataDef(160) = "" 'crossfader intro limit

            FilterDataMin(161) = -99
            FilterDataMax(161) = -99
            FilterDataDef(161) = "" 'crossfader limit

            FilterDataMin(162) = -99
            FilterDataMax(162) = -99
            FilterDataDef(162) = "" 'crossfader intro limit

            FilterDataMin(163) = -99
            FilterDataMax(163) = -99
            FilterDataDef(163) = "" 'crossfader limit

            FilterDataMin(164) = -99
            FilterDataMax(164) = -99
            FilterDataDef(164) = "" 'crossfader intro limit

            FilterDataMin(165) = -99
            FilterDataMax(165) = -99
            FilterDataDef(165) = "" 'crossfader limit

            FilterDataMin(166) = -99
            FilterDataMax(166) = -99
            FilterDataDef(166) = "" 'crossfader intro limit

            FilterDataMin(167) = -99
            FilterDataMax(167) = -99
            FilterDataDef(167) = "" 'crossfader limit

            FilterDataMin(168) = -99
            FilterDataMax(168) = -99
            FilterDataDef(168) = "" 'crossfader intro limit

            FilterDataMin(169) = -99
            FilterDataMax(169) = -99
            FilterDataDef(169) = "" 'crossfader limit

            FilterDataMin(170) = -99
            FilterDataMax(170) = -99
            FilterDataDef(170) = "" 'crossfader intro limit

            FilterDataMin(171) = -99
            FilterDataMax(171) = -99
            FilterDataDef(171) = "" 'crossfader limit

            FilterDataMin(172) = -99
            FilterDataMax(172) = -99
            FilterDataDef(172) = "" 'crossfader intro limit

            FilterDataMin(173) = -99
            FilterDataMax(173) = -99
            FilterDataDef(173) = "" 'crossfader limit

            FilterDataMin(174) = -99
            FilterDataMax(174) = -99
            FilterDataDef(174) = "" 'crossfader intro limit

            FilterDataMin(175) = -99
            FilterDataMax(175) = -99
            FilterDataDef(175) = "" 'crossfader limit

            FilterDataMin(176) = -99
            FilterDataMax(176) = -99
            FilterDataDef(176) = "" 'crossfader intro limit

            FilterDataMin(177) = -99
            FilterDataMax(177) = -99
            FilterDataDef(177) = "" 'crossfader limit

            FilterDataMin(178) = -99
            FilterDataMax(178) = -99
            FilterDataDef(178) = "" 'crossfader intro limit

            FilterDataMin(179) = -99
            FilterDataMax(179) = -99
            FilterDataDef(179) = "" 'crossfader limit


            'Filter index for Fade time on repeat toggle

            FilterDataMin(180) = -1
            ' Entries 180 and 181 default to -1 within -1 to 1.
            FilterDataMax(180) = 1
            FilterDataDef(180) = -1

            'Filters match BPMs repeat toggle

            FilterDataMin(181) = -1
            FilterDataMax(181) = 1
            FilterDataDef(181) = -1

            ' Filter Text Font for bpm text

            FilterDataMin(182) = FontMin
            ' Entries 182 to 185 alternate a font with a 0 to 1 switch, defaulting to 8 and 0.
            FilterDataMax(182) = FontMax
            FilterDataDef(182) = 8


            'Filter index for show BPMs text toggle


            FilterDataMin(183) = 0
            FilterDataMax(183) = 1
            FilterDataDef(183) = Int(0)


            'Filter font for time text


            FilterDataMin(184) = FontMin
            FilterDataMax(184) = FontMax
            FilterDataDef(184) = 8


            'Filter index for show Time text toggle


            FilterDataMin(185) = 0
            FilterDataMax(185) = 1
            FilterDataDef(185) = Int(0)


            'Filter index for set file go to begining then play repeat toggle


            FilterDataMin(186) = -1
            ' Entries 186 and 187 default to 0, and entry 188 defaults to -1, all within -1 to 1.
            FilterDataMax(186) = 1
            FilterDataDef(186) = 0

            'Filter index for set file add resume then play repeat toggle
            FilterDataMin(187) = -1
            FilterDataMax(187) = 1
            FilterDataDef(187) = 0

            'search for this ART* when loading general effects library index
            FilterDataMin(188) = -1
            FilterDataMax(188) = 1
            FilterDataDef(188) = -1


            'search for this ADS* when loading custom sample library.
            ' last one will be empty pattern to use. change these

            FilterDataMin(190) = -1
            ' FilterData entry 189 is skipped and keeps its previous contents. Entries 190 to 199
            ' all run from -1 to 1 with a default of -1.
            FilterDataMax(190) = 1
            FilterDataDef(190) = -1 'to match the grids.

            FilterDataMin(191) = -1
            FilterDataMax(191) = 1
            FilterDataDef(191) = -1

            FilterDataMin(192) = -1
            FilterDataMax(192) = 1
            FilterDataDef(192) = -1

            FilterDataMin(193) = -1
            FilterDataMax(193) = 1
            FilterDataDef(193) = -1


            'Filter index for Use delete filter




            FilterDataMin(194) = -1
            FilterDataMax(194) = 1
            FilterDataDef(194) = -1


            'Filter index for Use delete filter




            FilterDataMin(195) = -1
            FilterDataMax(195) = 1
            FilterDataDef(195) = -1


            FilterDataMin(196) = -1
            FilterDataMax(196) = 1
            FilterDataDef(196) = -1


            FilterDataMin(197) = -1
            FilterDataMax(197) = 1
            FilterDataDef(197) = -1


            FilterDataMin(198) = -1
            FilterDataMax(198) = 1
            FilterDataDef(198) = -1


            FilterDataMin(199) = -1
            FilterDataMax(199) = 1
            FilterDataDef(199) = -1

            'keycodes for hotkeys for filters  index

            FilterDataMin(200) = 0
            ' Entries 200 to 209 are key codes, and all of them default to 0.
            FilterDataMax(200) = MaxAppKeyCode
            FilterDataDef(200) = 0

            FilterDataMin(201) = 0
            FilterDataMax(201) = MaxAppKeyCode
            FilterDataDef(201) = 0

            FilterDataMin(202) = 0
            FilterDataMax(202) = MaxAppKeyCode
            FilterDataDef(202) = 0

            FilterDataMin(203) = 0
            FilterDataMax(203) = MaxAppKeyCode
            FilterDataDef(203) = 0

            FilterDataMin(204) = 0
            FilterDataMax(204) = MaxAppKeyCode
            FilterDataDef(204) = 0

            FilterDataMin(205) = 0
            FilterDataMax(205) = MaxAppKeyCode
            FilterDataDef(205) = 0

            FilterDataMin(206) = 0
            FilterDataMax(206) = MaxAppKeyCode
            FilterDataDef(206) = 0

            FilterDataMin(207) = 0
            FilterDataMax(207) = MaxAppKeyCode
            FilterDataDef(207) = 0

            FilterDataMin(208) = 0
            FilterDataMax(208) = MaxAppKeyCode
            FilterDataDef(208) = 0

            FilterDataMin(209) = 0
            FilterDataMax(209) = MaxAppKeyCode
            FilterDataDef(209) = 0

            ' Entries 210 to 219 share the range 0 to 3. Entries 210 to 213 default to 1, and 214
            ' to 219 default to 0.
            FilterDataMin(210) = 0
            FilterDataMax(210) = (3)
            FilterDataDef(210) = CInt(1) 'Custom background color mode

            FilterDataMin(211) = 0
            FilterDataMax(211) = (3)
            FilterDataDef(211) = CInt(1) 'Custom background color type

            FilterDataMin(212) = 0
            FilterDataMax(212) = (3)
            FilterDataDef(212) = CInt(1) 'Custom background color used from index

            FilterDataMin(213) = 0
            FilterDataMax(213) = (3)
            FilterDataDef(213) = CInt(1) 'Custom background color used to index

            FilterDataMin(214) = 0
            FilterDataMax(214) = 3
            FilterDataDef(214) = 0 'Custom color mode

            FilterDataMin(215) = 0
            FilterDataMax(215) = 3
            FilterDataDef(215) = 0 'Custom color type

            FilterDataMin(216) = 0
            FilterDataMax(216) = 3
            FilterDataDef(216) = 0 'Custom color used from index

            FilterDataMin(217) = 0
            FilterDataMax(217) = 3
            FilterDataDef(217) = 0 'Custom color used to index

            FilterDataMin(218) = 0
            FilterDataMax(218) = 3
            FilterDataDef(218) = 0 'Custom color used for other in index 

            ' Entry 219 is the last FilterData index written here, so those arrays need an upper
            ' bound of at least 219.
            FilterDataMin(219) = 0
            FilterDataMax(219) = 3
            FilterDataDef(219) = 0 'Custom color used for other out index 


        End Sub
    End Class


End Module
