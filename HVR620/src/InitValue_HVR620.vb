Imports NorleNix
''' <summary>
''' Factory default words for each configuration block. Each array is declared by its upper bound,
''' so New UInt16(21) holds 22 words. The count passed to BigConfig at the end of SetInitvalue must
''' stay equal to that length.
''' </summary>
Module Initvalue_HVR620
    ''' <summary>
    ''' Module-level arrays are created once, when the module is first used, so every call to
    ''' SetInitvalue writes into these same seven arrays rather than new ones. Writing to an index
    ''' above the declared bound throws IndexOutOfRangeException at run time, so a new default word
    ''' needs its bound raised here first.
    ''' </summary>
    Public InitValue_Config_1000 As UInt16() = New UInt16(21) {}
    ''' <summary>
    ''' Config_1100 is the only block with indices that SetInitvalue never assigns (48 to 51). The
    ''' arrays are Public, so a value written there by other code survives a later call to
    ''' SetInitvalue, which resets only the indices it names.
    ''' </summary>
    Public InitValue_Config_1100 As UInt16() = New UInt16(63) {}
    ''' <summary>
    ''' At 147 words this is the largest block. It is laid out mostly as five-word groups, with an
    ''' irregular run at indices 60 to 76.
    ''' </summary>
    Public InitValue_Config_1200 As UInt16() = New UInt16(146) {}
    ''' <summary>
    ''' 83 words: a 28-word head, four ten-word groups, then two seven-word runs split by one word,
    ''' so 28 + 40 + 7 + 1 + 7 = 83.
    ''' </summary>
    Public InitValue_Config_1400 As UInt16() = New UInt16(82) {}
    ''' <summary>
    ''' 114 words: eight five-word groups (40), one lone word, four 17-word groups (68) and a
    ''' five-word tail, so 40 + 1 + 68 + 5 = 114.
    ''' </summary>
    Public InitValue_Config_1500 As UInt16() = New UInt16(113) {}
    ''' <summary>
    ''' 21 words, of which only indices 0, 1, 4 and 11 to 14 are non-zero.
    ''' </summary>
    Public InitValue_Config_1800 As UInt16() = New UInt16(20) {}
    ''' <summary>
    ''' The smallest block, three words holding 0, 1, 0.
    ''' </summary>
    Public InitValue_Config_1900 As UInt16() = New UInt16(2) {}
    ''' <summary>
    ''' Fills every default array first and only then builds the BigConfig objects from them, so
    ''' each object is created from complete data. The BigConfig fields in Define_HVR620 are Nothing
    ''' until this has run. Any element not assigned below keeps the zero the array was created
    ''' with.
    ''' </summary>
    Public Sub SetInitvalue()

        ' Config_1000 holds two identical five-word runs, at 9 to 13 and at 15 to 19 (0, 0, 100,
        ' 100, 0). They are separated by 500 at index 14, and 500 also appears at indices 2 and 3.
        InitValue_Config_1000(0) = 0
        InitValue_Config_1000(1) = 400
        InitValue_Config_1000(2) = 500
        InitValue_Config_1000(3) = 500
        InitValue_Config_1000(4) = 276
        InitValue_Config_1000(5) = 208
        InitValue_Config_1000(6) = 346
        InitValue_Config_1000(7) = 80
        InitValue_Config_1000(8) = 4
        InitValue_Config_1000(9) = 0
        InitValue_Config_1000(10) = 0
        InitValue_Config_1000(11) = 100
        InitValue_Config_1000(12) = 100
        InitValue_Config_1000(13) = 0
        InitValue_Config_1000(14) = 500
        InitValue_Config_1000(15) = 0
        InitValue_Config_1000(16) = 0
        InitValue_Config_1000(17) = 100
        InitValue_Config_1000(18) = 100
        InitValue_Config_1000(19) = 0
        ' Index 21 is the upper bound, so adding a 23rd word means New UInt16(22) above and a
        ' count of 23 in the BigConfig call.
        InitValue_Config_1000(20) = 380
        InitValue_Config_1000(21) = 420

        ' Indices 1 to 10 repeat Config_1200 indices 0 to 9 one position later (1, 1200, …). The
        ' only difference is index 3 here, which is 1160 where Config_1200 index 2 is 1180. The
        ' two blocks are set separately, so an edit to one is not mirrored in the other.
        InitValue_Config_1100(0) = 63
        InitValue_Config_1100(1) = 1
        InitValue_Config_1100(2) = 1200
        InitValue_Config_1100(3) = 1160
        InitValue_Config_1100(4) = 3
        InitValue_Config_1100(5) = 2
        InitValue_Config_1100(6) = 1
        InitValue_Config_1100(7) = 1100
        InitValue_Config_1100(8) = 1080
        InitValue_Config_1100(9) = 5
        InitValue_Config_1100(10) = 1
        ' Indices 11 and 12 (50, 0) sit between that shared run and the nine words that start at
        ' index 13.
        InitValue_Config_1100(11) = 50
        InitValue_Config_1100(12) = 0
        ' Indices 13 to 21 hold the same nine values as Config_1200 indices 68 to 76 (1100, 2000,
        ' 10, 2, 10, 2000, 10, 1, 10). The two blocks are assigned separately, so a change to one
        ' is not carried to the other.
        InitValue_Config_1100(13) = 1100
        InitValue_Config_1100(14) = 2000
        InitValue_Config_1100(15) = 10
        InitValue_Config_1100(16) = 2
        InitValue_Config_1100(17) = 10
        InitValue_Config_1100(18) = 2000
        InitValue_Config_1100(19) = 10
        InitValue_Config_1100(20) = 1
        InitValue_Config_1100(21) = 10
        ' Indices 22 to 28 are seven explicit zeros. Unlike 48 to 51, they are assigned, so a
        ' repeated call to SetInitvalue does reset them.
        InitValue_Config_1100(22) = 0
        InitValue_Config_1100(23) = 0
        InitValue_Config_1100(24) = 0
        InitValue_Config_1100(25) = 0
        InitValue_Config_1100(26) = 0
        InitValue_Config_1100(27) = 0
        InitValue_Config_1100(28) = 0
        ' A negative constant cannot be stored in a UInt16 element, so negative defaults go
        ' through SharedFun.Cuint16. Indices 29 to 37 alternate these negative entries with
        ' positive ones.
        InitValue_Config_1100(29) = SharedFun.Cuint16(-300)
        InitValue_Config_1100(30) = 100
        InitValue_Config_1100(31) = SharedFun.Cuint16(-320)
        InitValue_Config_1100(32) = 170
        InitValue_Config_1100(33) = SharedFun.Cuint16(-420)
        InitValue_Config_1100(34) = 700
        InitValue_Config_1100(35) = SharedFun.Cuint16(-350)
        InitValue_Config_1100(36) = 900
        InitValue_Config_1100(37) = SharedFun.Cuint16(-350)
        ' Indices 38 to 47 read as two five-word groups, (0, 100, 90, 1, 2) and (0, 50, 40, 5, 2).
        ' Both start with 0 and end with 2, and in each the third word is 10 below the second.
        InitValue_Config_1100(38) = 0
        InitValue_Config_1100(39) = 100
        InitValue_Config_1100(40) = 90
        InitValue_Config_1100(41) = 1
        InitValue_Config_1100(42) = 2
        InitValue_Config_1100(43) = 0
        InitValue_Config_1100(44) = 50
        InitValue_Config_1100(45) = 40
        InitValue_Config_1100(46) = 5
        InitValue_Config_1100(47) = 2
        ' Indices 48 to 51 are skipped and stay 0 from array creation. The count of 64 given to
        ' BigConfig still includes them.
        InitValue_Config_1100(52) = 1
        InitValue_Config_1100(53) = 1100
        InitValue_Config_1100(54) = 1000
        InitValue_Config_1100(55) = 5
        InitValue_Config_1100(56) = 3
        InitValue_Config_1100(57) = 1
        InitValue_Config_1100(58) = 1650
        InitValue_Config_1100(59) = 1500
        InitValue_Config_1100(60) = 5
        InitValue_Config_1100(61) = 3
        InitValue_Config_1100(62) = 1700
        InitValue_Config_1100(63) = 1150

        ' Indices 0 to 59 form twelve five-word groups, and the first word of each group is 0 or
        ' 1. Indices 20 to 39 repeat 0 to 19 except at 21 and 22, which hold 1140 and 1100 instead
        ' of 1200 and 1180.
        InitValue_Config_1200(0) = 1
        ' In the first eight groups the last two words alternate. The groups at 0, 10, 20 and 30
        ' end in (3, 2), and those at 5, 15, 25 and 35 end in (5, 1).
        InitValue_Config_1200(1) = 1200
        InitValue_Config_1200(2) = 1180
        InitValue_Config_1200(3) = 3
        InitValue_Config_1200(4) = 2
        InitValue_Config_1200(5) = 1
        InitValue_Config_1200(6) = 1100
        InitValue_Config_1200(7) = 1080
        InitValue_Config_1200(8) = 5
        InitValue_Config_1200(9) = 1
        InitValue_Config_1200(10) = 0
        InitValue_Config_1200(11) = 800
        InitValue_Config_1200(12) = 820
        InitValue_Config_1200(13) = 3
        InitValue_Config_1200(14) = 2
        InitValue_Config_1200(15) = 0
        InitValue_Config_1200(16) = 840
        InitValue_Config_1200(17) = 860
        InitValue_Config_1200(18) = 5
        InitValue_Config_1200(19) = 1
        InitValue_Config_1200(20) = 1

        ' Because the 20-word run is written out twice, a change meant for both copies must be
        ' made at the same offset in each, 20 indices apart.
        InitValue_Config_1200(21) = 1140
        InitValue_Config_1200(22) = 1100
        InitValue_Config_1200(23) = 3

        InitValue_Config_1200(24) = 2
        InitValue_Config_1200(25) = 1
        InitValue_Config_1200(26) = 1100
        InitValue_Config_1200(27) = 1080
        InitValue_Config_1200(28) = 5
        InitValue_Config_1200(29) = 1
        InitValue_Config_1200(30) = 0
        InitValue_Config_1200(31) = 800
        InitValue_Config_1200(32) = 820
        InitValue_Config_1200(33) = 3
        InitValue_Config_1200(34) = 2
        InitValue_Config_1200(35) = 0
        InitValue_Config_1200(36) = 840
        InitValue_Config_1200(37) = 860
        InitValue_Config_1200(38) = 5
        InitValue_Config_1200(39) = 1
        InitValue_Config_1200(40) = 1

        ' Indices 40 to 59 are four groups of the form (x, 100, 50, 5, y). The group at 40 has 1
        ' at both ends, while the three at 45, 50 and 55 are identical, with 0 at both ends.
        InitValue_Config_1200(41) = 100
        InitValue_Config_1200(42) = 50
        InitValue_Config_1200(43) = 5
        InitValue_Config_1200(44) = 1
        InitValue_Config_1200(45) = 0

        InitValue_Config_1200(46) = 100
        InitValue_Config_1200(47) = 50
        InitValue_Config_1200(48) = 5

        InitValue_Config_1200(49) = 0

        InitValue_Config_1200(50) = 0
        InitValue_Config_1200(51) = 100
        InitValue_Config_1200(52) = 50
        InitValue_Config_1200(53) = 5
        InitValue_Config_1200(54) = 0
        InitValue_Config_1200(55) = 0
        InitValue_Config_1200(56) = 100
        InitValue_Config_1200(57) = 50
        InitValue_Config_1200(58) = 5
        InitValue_Config_1200(59) = 0

        ' Indices 60 to 76 do not follow the five-word grouping used before and after them.
        InitValue_Config_1200(60) = 0
        ' The sequence at indices 60 to 67 (0, 0, 1, 300, 100, 2, 2, 0) appears nowhere else in
        ' the block, so it has no copy to keep in step.
        InitValue_Config_1200(61) = 0
        InitValue_Config_1200(62) = 1
        InitValue_Config_1200(63) = 300
        InitValue_Config_1200(64) = 100
        InitValue_Config_1200(65) = 2
        InitValue_Config_1200(66) = 2
        InitValue_Config_1200(67) = 0

        ' Same values as Config_1100 indices 13 to 21; the two are kept in step by hand only.
        InitValue_Config_1200(68) = 1100

        InitValue_Config_1200(69) = 2000

        InitValue_Config_1200(70) = 10

        InitValue_Config_1200(71) = 2
        InitValue_Config_1200(72) = 10
        InitValue_Config_1200(73) = 2000

        InitValue_Config_1200(74) = 10

        InitValue_Config_1200(75) = 1

        InitValue_Config_1200(76) = 10

        ' The five-word groups resume here and run to index 146, fourteen in all. Each group again
        ' opens with 0 or 1.
        InitValue_Config_1200(77) = 1

        ' The groups at 77 and 82 are (1, 200, 180, 5, 1) and (0, 200, 180, 5, 1). The same ten
        ' words recur at indices 127 to 136, so a change to this pair belongs in both places.
        InitValue_Config_1200(78) = 200

        InitValue_Config_1200(79) = 180

        InitValue_Config_1200(80) = 5

        InitValue_Config_1200(81) = 1

        InitValue_Config_1200(82) = 0

        InitValue_Config_1200(83) = 200

        InitValue_Config_1200(84) = 180

        InitValue_Config_1200(85) = 5

        InitValue_Config_1200(86) = 1
        InitValue_Config_1200(87) = 0

        ' The groups at 87 and 92 are both (0, 100, 50, 5, 0), the same as the groups at 45, 50
        ' and 55. That makes five copies of this group in Config_1200.
        InitValue_Config_1200(88) = 100

        InitValue_Config_1200(89) = 50

        InitValue_Config_1200(90) = 5

        InitValue_Config_1200(91) = 0

        InitValue_Config_1200(92) = 0

        InitValue_Config_1200(93) = 100

        InitValue_Config_1200(94) = 50

        InitValue_Config_1200(95) = 5

        InitValue_Config_1200(96) = 0
        InitValue_Config_1200(97) = 1

        ' The groups at 97 and 102 share the middle pair 2000 and 1800. They open with 1 and 0 and
        ' end differently, in (1, 2) against (5, 1).
        InitValue_Config_1200(98) = 2000

        InitValue_Config_1200(99) = 1800

        InitValue_Config_1200(100) = 1
        InitValue_Config_1200(101) = 2
        InitValue_Config_1200(102) = 0

        InitValue_Config_1200(103) = 2000

        InitValue_Config_1200(104) = 1800

        InitValue_Config_1200(105) = 5

        InitValue_Config_1200(106) = 1

        ' Indices 107 to 116 match indices 0 to 9, except at 112, which is 0 where index 5 is 1.
        InitValue_Config_1200(107) = 1

        InitValue_Config_1200(108) = 1200

        InitValue_Config_1200(109) = 1180

        InitValue_Config_1200(110) = 3

        InitValue_Config_1200(111) = 2
        InitValue_Config_1200(112) = 0

        InitValue_Config_1200(113) = 1100

        InitValue_Config_1200(114) = 1080

        InitValue_Config_1200(115) = 5

        InitValue_Config_1200(116) = 1

        InitValue_Config_1200(117) = 1

        ' The groups at 117 and 122 are (1, 100, 80, 3, 2) and (0, 50, 30, 5, 1). Their endings
        ' follow the same (3, 2) then (5, 1) alternation seen in the first eight groups.
        InitValue_Config_1200(118) = 100

        InitValue_Config_1200(119) = 80

        InitValue_Config_1200(120) = 3

        InitValue_Config_1200(121) = 2

        InitValue_Config_1200(122) = 0

        InitValue_Config_1200(123) = 50

        InitValue_Config_1200(124) = 30

        InitValue_Config_1200(125) = 5

        InitValue_Config_1200(126) = 1

        InitValue_Config_1200(127) = 1

        InitValue_Config_1200(128) = 200

        InitValue_Config_1200(129) = 180

        InitValue_Config_1200(130) = 5

        InitValue_Config_1200(131) = 1

        InitValue_Config_1200(132) = 0

        InitValue_Config_1200(133) = 200

        InitValue_Config_1200(134) = 180

        InitValue_Config_1200(135) = 5

        InitValue_Config_1200(136) = 1

        InitValue_Config_1200(137) = 1

        ' The last two groups, at 137 and 142, share the middle pair 70 and 75 and the fourth word
        ' 5, ending in 2 and 1. Index 146 is the upper bound and the last word counted in the 147
        ' passed to BigConfig.
        InitValue_Config_1200(138) = 70

        InitValue_Config_1200(139) = 75

        InitValue_Config_1200(140) = 5

        InitValue_Config_1200(141) = 2

        InitValue_Config_1200(142) = 0

        InitValue_Config_1200(143) = 70

        InitValue_Config_1200(144) = 75

        InitValue_Config_1200(145) = 5

        InitValue_Config_1200(146) = 1

        '/////////////////////////////////////////////////////////
        ' config 1400
        InitValue_Config_1400(0) = 1000
        ' Indices 0 to 27 have no repeating group layout, only small recurring pairs. Examples are
        ' (960, 10) at 9 and 10 against (900, 10) at 12 and 13, and (30, 0) twice at 16 to 19.
        InitValue_Config_1400(1) = 1
        InitValue_Config_1400(2) = 0
        InitValue_Config_1400(3) = 80
        InitValue_Config_1400(4) = 0
        InitValue_Config_1400(5) = 1
        InitValue_Config_1400(6) = 30
        InitValue_Config_1400(7) = 0
        InitValue_Config_1400(8) = 100
        InitValue_Config_1400(9) = 960
        InitValue_Config_1400(10) = 10
        InitValue_Config_1400(11) = 0
        InitValue_Config_1400(12) = 900
        InitValue_Config_1400(13) = 10
        InitValue_Config_1400(14) = 2
        InitValue_Config_1400(15) = 0
        InitValue_Config_1400(16) = 30
        InitValue_Config_1400(17) = 0
        InitValue_Config_1400(18) = 30
        InitValue_Config_1400(19) = 0
        ' Indices 20 to 25 are the triple (200, 0, 100) written twice in a row.
        InitValue_Config_1400(20) = 200
        InitValue_Config_1400(21) = 0
        InitValue_Config_1400(22) = 100
        InitValue_Config_1400(23) = 200
        InitValue_Config_1400(24) = 0
        InitValue_Config_1400(25) = 100
        ' Index 26 is the only Config_1400 entry written through SharedFun.Cuint16. Indices 36 and
        ' 46 hold the plain literal 64536, which lies inside the UInt16 range 0 to 65535 and so
        ' needs no conversion.
        InitValue_Config_1400(26) = SharedFun.Cuint16(-100)
        InitValue_Config_1400(27) = 0
        ' Indices 28 to 67 form four ten-word groups starting at 28, 38, 48 and 58. The first two
        ' are identical. The third has 100 and 100 at offsets 7 and 8. The fourth differs from the
        ' first at offsets 0, 7, 8 and 9.
        InitValue_Config_1400(28) = 10
        InitValue_Config_1400(29) = 0
        InitValue_Config_1400(30) = 0
        InitValue_Config_1400(31) = 50
        InitValue_Config_1400(32) = 0
        InitValue_Config_1400(33) = 0
        InitValue_Config_1400(34) = 6000
        InitValue_Config_1400(35) = 1000
        ' This literal must be kept equal by hand to index 46, the same offset in the second
        ' group. The third and fourth groups hold 100 and 0 at this offset instead.
        InitValue_Config_1400(36) = 64536
        InitValue_Config_1400(37) = 0
        InitValue_Config_1400(38) = 10
        InitValue_Config_1400(39) = 0
        InitValue_Config_1400(40) = 0
        InitValue_Config_1400(41) = 50
        InitValue_Config_1400(42) = 0
        InitValue_Config_1400(43) = 0
        InitValue_Config_1400(44) = 6000
        InitValue_Config_1400(45) = 1000
        InitValue_Config_1400(46) = 64536
        InitValue_Config_1400(47) = 0
        InitValue_Config_1400(48) = 10
        InitValue_Config_1400(49) = 0
        InitValue_Config_1400(50) = 0
        InitValue_Config_1400(51) = 50
        InitValue_Config_1400(52) = 0
        InitValue_Config_1400(53) = 0
        InitValue_Config_1400(54) = 6000
        InitValue_Config_1400(55) = 100
        InitValue_Config_1400(56) = 100
        InitValue_Config_1400(57) = 0
        InitValue_Config_1400(58) = 1
        InitValue_Config_1400(59) = 0
        InitValue_Config_1400(60) = 0
        InitValue_Config_1400(61) = 50
        InitValue_Config_1400(62) = 0
        InitValue_Config_1400(63) = 0
        InitValue_Config_1400(64) = 6000
        InitValue_Config_1400(65) = 0
        InitValue_Config_1400(66) = 0
        InitValue_Config_1400(67) = 100
        ' Two runs of seven equal words, 68 to 74 and 76 to 82, with index 75 between them.
        InitValue_Config_1400(68) = 480
        InitValue_Config_1400(69) = 480
        InitValue_Config_1400(70) = 480
        InitValue_Config_1400(71) = 480
        InitValue_Config_1400(72) = 480
        InitValue_Config_1400(73) = 480
        InitValue_Config_1400(74) = 480
        ' Index 75 is the single word between the two seven-word runs. It is still counted in the
        ' 83 passed to BigConfig.
        InitValue_Config_1400(75) = 0
        InitValue_Config_1400(76) = 1000
        InitValue_Config_1400(77) = 1000
        InitValue_Config_1400(78) = 1000
        InitValue_Config_1400(79) = 1000
        InitValue_Config_1400(80) = 1000
        InitValue_Config_1400(81) = 1000
        InitValue_Config_1400(82) = 1000

        '/////////////////////////////////////////////////////////
        ' config 1500

        InitValue_Config_1500(0) = 1000
        ' Together with index 0 above, indices 0 to 39 form eight identical five-word groups
        ' (1000, 200, 200, 0, 1000). A change meant for every group has to be made eight times.
        InitValue_Config_1500(1) = 200
        InitValue_Config_1500(2) = 200
        InitValue_Config_1500(3) = 0
        InitValue_Config_1500(4) = 1000
        InitValue_Config_1500(5) = 1000
        InitValue_Config_1500(6) = 200
        InitValue_Config_1500(7) = 200
        InitValue_Config_1500(8) = 0
        InitValue_Config_1500(9) = 1000
        InitValue_Config_1500(10) = 1000
        InitValue_Config_1500(11) = 200
        InitValue_Config_1500(12) = 200
        InitValue_Config_1500(13) = 0
        InitValue_Config_1500(14) = 1000
        InitValue_Config_1500(15) = 1000
        InitValue_Config_1500(16) = 200
        InitValue_Config_1500(17) = 200
        InitValue_Config_1500(18) = 0
        InitValue_Config_1500(19) = 1000
        InitValue_Config_1500(20) = 1000
        InitValue_Config_1500(21) = 200
        InitValue_Config_1500(22) = 200
        InitValue_Config_1500(23) = 0
        InitValue_Config_1500(24) = 1000
        InitValue_Config_1500(25) = 1000
        InitValue_Config_1500(26) = 200
        InitValue_Config_1500(27) = 200
        InitValue_Config_1500(28) = 0
        InitValue_Config_1500(29) = 1000
        InitValue_Config_1500(30) = 1000
        InitValue_Config_1500(31) = 200
        InitValue_Config_1500(32) = 200
        InitValue_Config_1500(33) = 0
        InitValue_Config_1500(34) = 1000
        InitValue_Config_1500(35) = 1000
        InitValue_Config_1500(36) = 200
        InitValue_Config_1500(37) = 200
        InitValue_Config_1500(38) = 0
        InitValue_Config_1500(39) = 1000

        ' Index 40 stands alone. Indices 41 to 108 are four identical 17-word groups starting at
        ' 41, 58, 75 and 92 (41 + 17 × k), and each group ends in five zeros. Indices 109 to 113
        ' follow as a separate tail.
        InitValue_Config_1500(40) = 0
        ' Within each 17-word group, offsets 1 and 4 both hold 12, and offsets 5 and 11 both hold
        ' 9. A change meant for all four groups has to be made at the same offset in each, 17
        ' words apart.
        InitValue_Config_1500(41) = 13568
        InitValue_Config_1500(42) = 12
        InitValue_Config_1500(43) = 150
        InitValue_Config_1500(44) = 60
        InitValue_Config_1500(45) = 12
        InitValue_Config_1500(46) = 9
        InitValue_Config_1500(47) = 1010
        InitValue_Config_1500(48) = 20
        InitValue_Config_1500(49) = 30
        InitValue_Config_1500(50) = 990
        InitValue_Config_1500(51) = 10
        InitValue_Config_1500(52) = 9
        InitValue_Config_1500(53) = 0
        InitValue_Config_1500(54) = 0
        InitValue_Config_1500(55) = 0
        InitValue_Config_1500(56) = 0
        InitValue_Config_1500(57) = 0
        ' Index 58 (41 + 17) starts the second group, and each word through index 74 repeats the
        ' word 17 places earlier.
        InitValue_Config_1500(58) = 13568
        InitValue_Config_1500(59) = 12
        InitValue_Config_1500(60) = 150
        InitValue_Config_1500(61) = 60
        InitValue_Config_1500(62) = 12
        InitValue_Config_1500(63) = 9
        InitValue_Config_1500(64) = 1010
        InitValue_Config_1500(65) = 20
        InitValue_Config_1500(66) = 30
        InitValue_Config_1500(67) = 990
        InitValue_Config_1500(68) = 10
        InitValue_Config_1500(69) = 9
        InitValue_Config_1500(70) = 0
        InitValue_Config_1500(71) = 0
        InitValue_Config_1500(72) = 0
        InitValue_Config_1500(73) = 0
        InitValue_Config_1500(74) = 0
        ' Index 75 (41 + 34) starts the third group, identical word for word to the first.
        InitValue_Config_1500(75) = 13568
        InitValue_Config_1500(76) = 12
        InitValue_Config_1500(77) = 150
        InitValue_Config_1500(78) = 60
        InitValue_Config_1500(79) = 12
        InitValue_Config_1500(80) = 9
        InitValue_Config_1500(81) = 1010
        InitValue_Config_1500(82) = 20
        InitValue_Config_1500(83) = 30
        InitValue_Config_1500(84) = 990
        InitValue_Config_1500(85) = 10
        InitValue_Config_1500(86) = 9
        InitValue_Config_1500(87) = 0
        InitValue_Config_1500(88) = 0
        InitValue_Config_1500(89) = 0
        InitValue_Config_1500(90) = 0
        InitValue_Config_1500(91) = 0
        ' Index 92 (41 + 51) starts the fourth group, whose last word at index 108 closes the
        ' repeated section.
        InitValue_Config_1500(92) = 13568
        InitValue_Config_1500(93) = 12
        InitValue_Config_1500(94) = 150
        InitValue_Config_1500(95) = 60
        InitValue_Config_1500(96) = 12
        InitValue_Config_1500(97) = 9
        InitValue_Config_1500(98) = 1010
        InitValue_Config_1500(99) = 20
        InitValue_Config_1500(100) = 30
        InitValue_Config_1500(101) = 990
        InitValue_Config_1500(102) = 10
        InitValue_Config_1500(103) = 9
        InitValue_Config_1500(104) = 0
        InitValue_Config_1500(105) = 0
        InitValue_Config_1500(106) = 0
        InitValue_Config_1500(107) = 0
        InitValue_Config_1500(108) = 0
        ' The tail at indices 109 to 113 (0, 2700, 0, 1000, 3) shares no layout with the groups
        ' above. Index 113 is the upper bound matching the count of 114.
        InitValue_Config_1500(109) = 0
        InitValue_Config_1500(110) = 2700
        InitValue_Config_1500(111) = 0
        InitValue_Config_1500(112) = 1000
        InitValue_Config_1500(113) = 3

        InitValue_Config_1800(0) = 17
        ' Index 1 equals the value ContrPassword is initialised with in Define_HVR620. The two are
        ' assigned in separate places, so changing one leaves the other as it was.
        InitValue_Config_1800(1) = 318
        InitValue_Config_1800(2) = 0
        InitValue_Config_1800(3) = 0
        InitValue_Config_1800(4) = 1
        InitValue_Config_1800(5) = 0
        InitValue_Config_1800(6) = 0
        InitValue_Config_1800(7) = 0
        InitValue_Config_1800(8) = 0
        InitValue_Config_1800(9) = 0
        InitValue_Config_1800(10) = 0
        ' Indices 11 to 14 are the only non-zero words after index 4, and they are stored as the
        ' plain literals given. Indices 15 to 20 that follow are all zero.
        InitValue_Config_1800(11) = 22088
        InitValue_Config_1800(12) = 12626
        InitValue_Config_1800(13) = 12336
        InitValue_Config_1800(14) = 48
        InitValue_Config_1800(15) = 0
        InitValue_Config_1800(16) = 0
        InitValue_Config_1800(17) = 0
        InitValue_Config_1800(18) = 0
        InitValue_Config_1800(19) = 0
        InitValue_Config_1800(20) = 0

        ' All three words are assigned explicitly, so a second call to SetInitvalue resets the
        ' whole block.
        InitValue_Config_1900(0) = 0
        InitValue_Config_1900(1) = 1
        InitValue_Config_1900(2) = 0


        ' The third argument is the element count, one more than each array's upper bound (21 →
        ' 22, 63 → 64, 146 → 147, 82 → 83, 113 → 114, 20 → 21, 2 → 3). Resizing an array means
        ' changing its count here too.
        Define_HVR620.BigConfig_1000 = New BigConfig(InitValue_Config_1000, Mod_Enum_HVR620.Addr_Config_1000, 22, "Config_1000")
        ' The four arguments of each call must come from the same block: its array, its
        ' Addr_Config_ constant from Mod_Enum_HVR620, its count, and the name string that repeats
        ' the field suffix. All arrays share one type, so a mismatch such as InitValue_Config_1100
        ' paired with Addr_Config_1200 is not caught by anything shown here.
        Define_HVR620.BigConfig_1100 = New BigConfig(InitValue_Config_1100, Mod_Enum_HVR620.Addr_Config_1100, 64, "Config_1100")
        Define_HVR620.BigConfig_1200 = New BigConfig(InitValue_Config_1200, Mod_Enum_HVR620.Addr_Config_1200, 147, "Config_1200")
        Define_HVR620.BigConfig_1400 = New BigConfig(InitValue_Config_1400, Mod_Enum_HVR620.Addr_Config_1400, 83, "Config_1400")
        Define_HVR620.BigConfig_1500 = New BigConfig(InitValue_Config_1500, Mod_Enum_HVR620.Addr_Config_1500, 114, "Config_1500")
        Define_HVR620.BigConfig_1800 = New BigConfig(InitValue_Config_1800, Mod_Enum_HVR620.Addr_Config_1800, 21, "Config_1800")
        Define_HVR620.BigConfig_1900 = New BigConfig(InitValue_Config_1900, Mod_Enum_HVR620.Addr_Config_1900, 3, "Config_1900")
    End Sub
End Module
