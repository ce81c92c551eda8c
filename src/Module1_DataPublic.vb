''' <summary>
''' Module members are shared, so every form in the program reads and writes this one set of
''' buffers, flags and tables. A change made by one form is seen by all the others.
''' </summary>
Module Module1_DataPublic
    ''' <summary>
    ''' A Boolean module field starts as False and keeps whatever value its last writer gave it,
    ''' because every form shares this single copy.
    ''' </summary>
    Public PassWordFlag As Boolean
    ''' <summary>
    ''' Visual Basic array bounds are inclusive, so this holds 501 rows of 12 bytes, 6012 bytes in
    ''' all, indexed 0 to 500 and 0 to 11.
    ''' </summary>
    Public WriteBuf(500, 11) As Byte
    ''' <summary>
    ''' One byte for each index 0 to 500, 501 bytes, the same length as the first dimension of the
    ''' two-dimensional buffers.
    ''' </summary>
    Public ComD(500) As Byte
    ''' <summary>
    ''' Same 501 by 12 shape as WriteBuf, so a row and column valid in one are valid in the other.
    ''' </summary>
    Public ReadData(500, 11) As Byte
    ''' <summary>
    ''' Same shape as ReadData, so any index pair used on ReadData is also in range here.
    ''' </summary>
    Public CopyReadData(500, 11) As Byte
    ''' <summary>
    ''' Starts as False. Nothing in this module reads or writes it, so its meaning is set entirely
    ''' by the forms that use it.
    ''' </summary>
    Public MiMa As Boolean
    ''' <summary>
    ''' Starts as Nothing, not an empty string. VB comparisons such as HandSk = "" and Len(HandSk)
    ''' treat Nothing as empty. Calling a member such as HandSk.Length before the first assignment
    ''' throws a NullReferenceException.
    ''' </summary>
    Public HandSk As String

    ''' <summary>
    ''' An upper bound of 258 gives 259 slots, and CTCIndexLoad fills every one of them. Slot 0 is
    ''' "OFF", 1 to 50 are tone values, 51 to 154 are 104 digital codes ending in N, and 155 to 258
    ''' are the same 104 codes ending in I. Every entry is Nothing until CTCIndexLoad has run.
    ''' </summary>
    Public CTCIndex(258) As String
    ''' <summary>
    ''' Fills CTCIndex and must run before any code reads the table. It only writes fixed values, so
    ''' calling it again leaves the contents unchanged.
    ''' </summary>
    Public Sub CTCIndexLoad()
        ' Slot 0 is plain text with no number in it, so it is written before the culture switch
        ' and does not depend on the decimal separator.
        CTCIndex(0) = "OFF"
        ' The "0.0" pattern always gives one decimal place, so 67 becomes "67.0" and 100 becomes
        ' "100.0", the same text CTCTo compares against. Format uses the current culture's decimal
        ' separator, so the tones are formatted under the invariant culture, whose separator is a
        ' point, and the caller's culture is put back after the last one.
        Dim Culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' Only the current thread's culture changes. Everything between here and the restore is a
        ' call to Format on a literal, so no other code runs on this thread while the invariant
        ' culture is in force.
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
        ' 67 is an Integer, and the "0.0" pattern still adds a decimal part. Under a culture whose
        ' separator is a comma, this would have come out as "67,0", which CTCTo does not list;
        ' that is why the culture is switched above.
        CTCIndex(1) = Format(67, "0.0")
        ' 69.3 has no exact binary Double form. The "0.0" pattern rounds to one decimal place, so
        ' the stored text is exactly "69.3" and not a longer digit string.
        CTCIndex(2) = Format(69.3, "0.0")
        CTCIndex(3) = Format(71.9, "0.0")
        CTCIndex(4) = Format(74.4, "0.0")
        ' Like 67, the whole number 77 gets ".0" added and becomes "77.0", which is the exact text
        ' CTCTo tests for.
        CTCIndex(5) = Format(77, "0.0")
        CTCIndex(6) = Format(79.7, "0.0")
        CTCIndex(7) = Format(82.5, "0.0")
        CTCIndex(8) = Format(85.4, "0.0")
        ' Values rise with the slot number through all 50 tones. A slot's position therefore also
        ' orders the tones, from the lowest at 1 to the highest at 50.
        CTCIndex(9) = Format(88.5, "0.0")
        CTCIndex(10) = Format(91.5, "0.0")
        CTCIndex(11) = Format(94.8, "0.0")
        CTCIndex(12) = Format(97.4, "0.0")
        ' 100 gives "100.0", which is five characters and one longer than every entry in slots 1
        ' to 12. Code that assumes a fixed text width for tones must allow for both four and five
        ' characters.
        CTCIndex(13) = Format(100, "0.0")
        CTCIndex(14) = Format(103.5, "0.0")
        CTCIndex(15) = Format(107.2, "0.0")
        CTCIndex(16) = Format(110.9, "0.0")
        CTCIndex(17) = Format(114.8, "0.0")
        CTCIndex(18) = Format(118.8, "0.0")
        ' 123 is the last of four whole numbers in the list, after 67, 77 and 100. Each of them
        ' becomes text ending in ".0".
        CTCIndex(19) = Format(123, "0.0")
        CTCIndex(20) = Format(127.3, "0.0")
        CTCIndex(21) = Format(131.8, "0.0")
        CTCIndex(22) = Format(136.5, "0.0")
        CTCIndex(23) = Format(141.3, "0.0")
        CTCIndex(24) = Format(146.2, "0.0")
        CTCIndex(25) = Format(151.4, "0.0")
        CTCIndex(26) = Format(156.7, "0.0")
        ' Slot 27 holds 159.8 and slot 28 holds 162.2. Neighbouring slots do not differ by a fixed
        ' step, so no slot number can be computed from a value; the value has to be looked up in
        ' the table.
        CTCIndex(27) = Format(159.8, "0.0")
        CTCIndex(28) = Format(162.2, "0.0")
        CTCIndex(29) = Format(165.5, "0.0")
        CTCIndex(30) = Format(167.9, "0.0")
        CTCIndex(31) = Format(171.3, "0.0")
        CTCIndex(32) = Format(173.8, "0.0")
        CTCIndex(33) = Format(177.3, "0.0")
        CTCIndex(34) = Format(179.9, "0.0")
        CTCIndex(35) = Format(183.5, "0.0")
        CTCIndex(36) = Format(186.2, "0.0")
        CTCIndex(37) = Format(189.9, "0.0")
        CTCIndex(38) = Format(192.8, "0.0")
        CTCIndex(39) = Format(196.6, "0.0")
        CTCIndex(40) = Format(199.5, "0.0")
        CTCIndex(41) = Format(203.5, "0.0")
        CTCIndex(42) = Format(206.5, "0.0")
        CTCIndex(43) = Format(210.7, "0.0")
        CTCIndex(44) = Format(218.1, "0.0")
        CTCIndex(45) = Format(225.7, "0.0")
        CTCIndex(46) = Format(229.1, "0.0")
        CTCIndex(47) = Format(233.6, "0.0")
        CTCIndex(48) = Format(241.8, "0.0")
        CTCIndex(49) = Format(250.3, "0.0")
        ' Slot 50 is the last tone and the digital codes start at 51. So index 0 is OFF, 1 to 50
        ' are tones and anything above 50 is a code.
        CTCIndex(50) = Format(254.1, "0.0")
        ' The saved culture is restored only after the 50th Format call. The remaining slots are
        ' literal strings and need no particular culture.
        Threading.Thread.CurrentThread.CurrentCulture = Culture

        ' Each code is tied to its slot number, so inserting or removing an entry anywhere shifts
        ' every later index by one.
        CTCIndex(51) = "D023N"
        ' The N codes fill slots 51 to 154. Each is the letter D, three digits and N, five
        ' characters in all. They are listed in rising order of their digits, from 023 at slot 51
        ' to 754 at slot 154.
        CTCIndex(52) = "D025N"
        CTCIndex(53) = "D026N"
        CTCIndex(54) = "D031N"
        CTCIndex(55) = "D032N"
        CTCIndex(56) = "D036N"
        CTCIndex(57) = "D043N"
        CTCIndex(58) = "D047N"
        CTCIndex(59) = "D051N"
        CTCIndex(60) = "D053N"
        CTCIndex(61) = "D054N"
        CTCIndex(62) = "D065N"
        CTCIndex(63) = "D071N"
        CTCIndex(64) = "D072N"
        CTCIndex(65) = "D073N"
        CTCIndex(66) = "D074N"
        CTCIndex(67) = "D114N"
        CTCIndex(68) = "D115N"
        CTCIndex(69) = "D116N"
        CTCIndex(70) = "D122N"
        CTCIndex(71) = "D125N"
        CTCIndex(72) = "D131N"
        CTCIndex(73) = "D132N"
        CTCIndex(74) = "D134N"
        CTCIndex(75) = "D143N"
        CTCIndex(76) = "D145N"
        CTCIndex(77) = "D152N"
        CTCIndex(78) = "D155N"
        CTCIndex(79) = "D156N"
        CTCIndex(80) = "D162N"
        CTCIndex(81) = "D165N"
        CTCIndex(82) = "D172N"
        CTCIndex(83) = "D174N"
        CTCIndex(84) = "D205N"
        CTCIndex(85) = "D212N"
        CTCIndex(86) = "D223N"
        CTCIndex(87) = "D225N"
        CTCIndex(88) = "D226N"
        CTCIndex(89) = "D243N"
        CTCIndex(90) = "D244N"
        CTCIndex(91) = "D245N"
        CTCIndex(92) = "D246N"
        CTCIndex(93) = "D251N"
        CTCIndex(94) = "D252N"
        CTCIndex(95) = "D255N"
        CTCIndex(96) = "D261N"
        CTCIndex(97) = "D263N"
        CTCIndex(98) = "D265N"
        CTCIndex(99) = "D266N"
        CTCIndex(100) = "D271N"
        CTCIndex(101) = "D274N"
        CTCIndex(102) = "D306N"
        CTCIndex(103) = "D311N"
        CTCIndex(104) = "D315N"
        CTCIndex(105) = "D325N"
        CTCIndex(106) = "D331N"
        CTCIndex(107) = "D332N"
        CTCIndex(108) = "D343N"
        CTCIndex(109) = "D346N"
        CTCIndex(110) = "D351N"
        CTCIndex(111) = "D356N"
        CTCIndex(112) = "D364N"
        CTCIndex(113) = "D365N"
        CTCIndex(114) = "D371N"
        CTCIndex(115) = "D411N"
        CTCIndex(116) = "D412N"
        CTCIndex(117) = "D413N"
        CTCIndex(118) = "D423N"
        CTCIndex(119) = "D431N"
        CTCIndex(120) = "D432N"
        CTCIndex(121) = "D445N"
        CTCIndex(122) = "D446N"
        CTCIndex(123) = "D452N"
        CTCIndex(124) = "D454N"
        CTCIndex(125) = "D455N"
        CTCIndex(126) = "D462N"
        CTCIndex(127) = "D464N"
        CTCIndex(128) = "D465N"
        CTCIndex(129) = "D466N"
        CTCIndex(130) = "D503N"
        CTCIndex(131) = "D506N"
        CTCIndex(132) = "D516N"
        CTCIndex(133) = "D523N"
        CTCIndex(134) = "D526N"
        CTCIndex(135) = "D532N"
        CTCIndex(136) = "D546N"
        CTCIndex(137) = "D565N"
        CTCIndex(138) = "D606N"
        CTCIndex(139) = "D612N"
        CTCIndex(140) = "D624N"
        CTCIndex(141) = "D627N"
        CTCIndex(142) = "D631N"
        CTCIndex(143) = "D632N"
        CTCIndex(144) = "D654N"
        CTCIndex(145) = "D662N"
        CTCIndex(146) = "D664N"
        CTCIndex(147) = "D703N"
        CTCIndex(148) = "D712N"
        CTCIndex(149) = "D723N"
        CTCIndex(150) = "D731N"
        CTCIndex(151) = "D732N"
        CTCIndex(152) = "D734N"
        CTCIndex(153) = "D743N"
        CTCIndex(154) = "D754N"
        '反相
        CTCIndex(155) = "D023I"
        CTCIndex(156) = "D025I"
        CTCIndex(157) = "D026I"
        CTCIndex(158) = "D031I"
        CTCIndex(159) = "D032I"
        CTCIndex(160) = "D036I"
        CTCIndex(161) = "D043I"
        CTCIndex(162) = "D047I"
        CTCIndex(163) = "D051I"
        CTCIndex(164) = "D053I"
        CTCIndex(165) = "D054I"
        CTCIndex(166) = "D065I"
        CTCIndex(167) = "D071I"
        CTCIndex(168) = "D072I"
        CTCIndex(169) = "D073I"
        CTCIndex(170) = "D074I"
        CTCIndex(171) = "D114I"
        CTCIndex(172) = "D115I"
        CTCIndex(173) = "D116I"
        CTCIndex(174) = "D122I"
        CTCIndex(175) = "D125I"
        CTCIndex(176) = "D131I"
        CTCIndex(177) = "D132I"
        CTCIndex(178) = "D134I"
        CTCIndex(179) = "D143I"
        CTCIndex(180) = "D145I"
        CTCIndex(181) = "D152I"
        CTCIndex(182) = "D155I"
        CTCIndex(183) = "D156I"
        CTCIndex(184) = "D162I"
        CTCIndex(185) = "D165I"
        CTCIndex(186) = "D172I"
        CTCIndex(187) = "D174I"
        CTCIndex(188) = "D205I"
        CTCIndex(189) = "D212I"
        CTCIndex(190) = "D223I"
        CTCIndex(191) = "D225I"
        CTCIndex(192) = "D226I"
        CTCIndex(193) = "D243I"
        CTCIndex(194) = "D244I"
        CTCIndex(195) = "D245I"
        CTCIndex(196) = "D246I"
        CTCIndex(197) = "D251I"
        CTCIndex(198) = "D252I"
        CTCIndex(199) = "D255I"
        CTCIndex(200) = "D261I"
        CTCIndex(201) = "D263I"
        CTCIndex(202) = "D265I"
        CTCIndex(203) = "D266I"
        CTCIndex(204) = "D271I"
        CTCIndex(205) = "D274I"
        CTCIndex(206) = "D306I"
        CTCIndex(207) = "D311I"
        CTCIndex(208) = "D315I"
        CTCIndex(209) = "D325I"
        CTCIndex(210) = "D331I"
        CTCIndex(211) = "D332I"
        CTCIndex(212) = "D343I"
        CTCIndex(213) = "D346I"
        CTCIndex(214) = "D351I"
        CTCIndex(215) = "D356I"
        CTCIndex(216) = "D364I"
        CTCIndex(217) = "D365I"
        CTCIndex(218) = "D371I"
        CTCIndex(219) = "D411I"
        CTCIndex(220) = "D412I"
        CTCIndex(221) = "D413I"
        CTCIndex(222) = "D423I"
        CTCIndex(223) = "D431I"
        CTCIndex(224) = "D432I"
        CTCIndex(225) = "D445I"
        CTCIndex(226) = "D446I"
        CTCIndex(227) = "D452I"
        CTCIndex(228) = "D454I"
        CTCIndex(229) = "D455I"
        CTCIndex(230) = "D462I"
        CTCIndex(231) = "D464I"
        CTCIndex(232) = "D465I"
        CTCIndex(233) = "D466I"
        CTCIndex(234) = "D503I"
        CTCIndex(235) = "D506I"
        CTCIndex(236) = "D516I"
        CTCIndex(237) = "D523I"
        CTCIndex(238) = "D526I"
        CTCIndex(239) = "D532I"
        CTCIndex(240) = "D546I"
        CTCIndex(241) = "D565I"
        CTCIndex(242) = "D606I"
        CTCIndex(243) = "D612I"
        CTCIndex(244) = "D624I"
        CTCIndex(245) = "D627I"
        CTCIndex(246) = "D631I"
        CTCIndex(247) = "D632I"
        CTCIndex(248) = "D654I"
        CTCIndex(249) = "D662I"
        CTCIndex(250) = "D664I"
        CTCIndex(251) = "D703I"
        CTCIndex(252) = "D712I"
        CTCIndex(253) = "D723I"
        CTCIndex(254) = "D731I"
        CTCIndex(255) = "D732I"
        CTCIndex(256) = "D734I"
        ' Slot 257 pairs with D743N at slot 153, 104 slots earlier.
        CTCIndex(257) = "D743I"
        ' This is the last slot, 258, which is also the array's upper bound, so adding a code also
        ' needs a larger bound.
        CTCIndex(258) = "D754I"
    End Sub

    ''' <summary>
    ''' Returns True when V is exactly one of the strings listed below and False otherwise. Every
    ''' string CTCIndexLoad stores appears here, so any value taken from CTCIndex passes. V has no
    ''' declared type. A Nothing value compares as an empty string, matches no branch and yields
    ''' False.
    ''' </summary>
    Public Function CTCTo(ByVal V) As Boolean

        ' The comparison is on the whole text, so "67", "67.00" or " 67.0" do not match "67.0".
        ' Callers must pass the one-decimal form that CTCIndexLoad produces. Every matching branch
        ' returns True, so the order of the branches does not change the result.
        If V = "OFF" Then
            ' V has no declared type, so each test is done by late binding. A string must match
            ' one listed text exactly, and under the default binary text comparison case matters,
            ' so "off" or "d023n" falls through to False. A numeric V, such as the number 67
            ' rather than the text "67.0", makes VB try to turn "OFF" into a number, which fails
            ' with an InvalidCastException before any tone branch is reached.
            Return True
        ElseIf V = "67.0" Then
            ' A variable declared inside an ElseIf block is scoped to that block, so the many Dim
            ' s lines do not clash. Each matching branch returns True whatever s is given.
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "69.3" Then
            Dim s As String
            s = "88A"
            ' Branches are tested top to bottom and the first match returns at once. A text near
            ' the end of the list, such as "D754I", is compared against every earlier entry first,
            ' and a text that matches nothing is compared against all of them before False.
            Return True
        ElseIf V = "71.9" Then
            Dim s As String
            s = "9F7"
            Return True
        ElseIf V = "74.4" Then
            Dim s As String
            s = "865"
            Return True
        ElseIf V = "77.0" Then
            ' This branch matches the text that CTCIndex(5) gets from Format(77, "0.0"). The bare
            ' text "77" is not accepted.
            Dim s As String
            s = "816"
            Return True
        ElseIf V = "79.7" Then
            Dim s As String
            s = "8EC"
            Return True
        ElseIf V = "82.5" Then
            Dim s As String
            s = "9CA"
            Return True
        ElseIf V = "85.4" Then
            Dim s As String
            s = "9FF"
            Return True
        ElseIf V = "88.5" Then
            Dim s As String
            s = "9DB"
            Return True
        ElseIf V = "91.5" Then
            Dim s As String
            s = "935"
            Return True
        ElseIf V = "94.8" Then
            Dim s As String
            s = "909"
            Return True
        ElseIf V = "97.4" Then
            Dim s As String
            s = "9C9"
            Return True
        ElseIf V = "100.0" Then
            ' The text is five characters because the value has three integer digits. "100" alone
            ' would not match.
            Dim s As String
            s = "81E"
            Return True
        ElseIf V = "103.5" Then
            Dim s As String
            s = "816"
            Return True
        ElseIf V = "107.2" Then
            Dim s As String
            s = "861"
            Return True
        ElseIf V = "110.9" Then
            Dim s As String
            s = "8AA"
            Return True
        ElseIf V = "114.8" Then
            Dim s As String
            s = "8F8"
            Return True
        ElseIf V = "118.8" Then
            Dim s As String
            s = "948"
            Return True
        ElseIf V = "123.0" Then
            ' Like 100.0, the whole number 123 from CTCIndexLoad is written here with its ".0"
            ' suffix.
            Dim s As String
            s = "99D"
            Return True
        ElseIf V = "127.3" Then
            Dim s As String
            s = "9F2"
            Return True
        ElseIf V = "131.8" Then
            Dim s As String
            s = "934"
            Return True
        ElseIf V = "136.5" Then
            Dim s As String
            s = "9BC"
            Return True
        ElseIf V = "141.3" Then
            Dim s As String
            s = "85C"
            Return True
        ElseIf V = "146.2" Then
            Dim s As String
            s = "823"
            Return True
        ElseIf V = "151.4" Then
            Dim s As String
            s = "863"
            Return True
        ElseIf V = "156.7" Then
            Dim s As String
            s = "87C"
            Return True
        ElseIf V = "159.8" Then
            Dim s As String
            s = "8F8"
            Return True
        ElseIf V = "162.2" Then
            Dim s As String
            s = "95A"
            Return True
        ElseIf V = "165.5" Then
            Dim s As String
            s = "9DD"
            Return True
        ElseIf V = "167.9" Then
            Dim s As String
            s = "8F0"
            Return True
        ElseIf V = "171.3" Then
            Dim s As String
            s = "8DD"
            Return True
        ElseIf V = "173.8" Then
            Dim s As String
            s = "95F"
            Return True
        ElseIf V = "177.3" Then
            Dim s As String
            s = "909"
            Return True
        ElseIf V = "179.9" Then
            Dim s As String
            s = "83C"
            Return True
        ElseIf V = "183.5" Then
            Dim s As String
            s = "95C"
            Return True
        ElseIf V = "186.2" Then
            Dim s As String
            s = "8D9"
            Return True
        ElseIf V = "189.9" Then
            Dim s As String
            s = "975"
            Return True
        ElseIf V = "192.8" Then
            Dim s As String
            s = "88C"
            Return True
        ElseIf V = "196.6" Then
            Dim s As String
            s = "9EB"
            Return True
        ElseIf V = "199.5" Then
            Dim s As String
            s = "961"
            Return True
        ElseIf V = "203.5" Then
            Dim s As String
            s = "9C5"
            Return True
        ElseIf V = "206.5" Then
            Dim s As String
            s = "811"
            Return True
        ElseIf V = "210.7" Then
            Dim s As String
            s = "83B"
            Return True
        ElseIf V = "218.1" Then
            Dim s As String
            s = "885"
            Return True
        ElseIf V = "225.7" Then
            Dim s As String
            s = "8D1"
            Return True
        ElseIf V = "229.1" Then
            Dim s As String
            s = "8F3"
            Return True
        ElseIf V = "233.6" Then
            Dim s As String
            s = "920"
            Return True
        ElseIf V = "241.8" Then
            Dim s As String
            s = "972"
            Return True
        ElseIf V = "250.3" Then
            Dim s As String
            s = "9C7"
            Return True
        ElseIf V = "254.1" Then
            ' 254.1 is the last tone branch, and the digital codes follow.
            Dim s As String
            s = "9ED"
            Return True
            'DCS码
        ElseIf V = "D023N" Then
            ' The N branches come in the same rising order of digits as CTCIndex slots 51 to 154.
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D025N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D026N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D031N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D032N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D036N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D043N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D047N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D051N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D053N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D054N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D065N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D071N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D072N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D073N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D074N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D114N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D115N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D116N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D122N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D125N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D131N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D132N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D133N" Then
            ' D133N is accepted here, but CTCIndexLoad stores no D133N. A True result therefore
            ' does not on its own mean that the value has a slot in CTCIndex, and searching the
            ' table for this text finds nothing.
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D134N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D143N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D145N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D152N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D155N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D156N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D162N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D165N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D172N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D174N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D205N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D212N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D223N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D225N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D226N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D243N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D244N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D245N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D246N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D251N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D252N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D255N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D261N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D263N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D265N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D266N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D271N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D274N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D306N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D311N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D315N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D325N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D331N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D332N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D343N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D346N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D351N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D356N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D364N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D365N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D371N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D411N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D412N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D413N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D423N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D431N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D432N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D445N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D446N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D452N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D454N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D455N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D462N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D464N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D465N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D466N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D503N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D506N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D516N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D523N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D526N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D532N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D546N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D565N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D606N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D612N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D624N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D627N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D631N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D632N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D654N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D662N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D664N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D703N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D712N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D723N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D731N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D732N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D734N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D743N" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D754N" Then
            Dim s As String
            s = "9ED"
            ' This is the last N code, the same text CTCIndexLoad stores in CTCIndex(154).
            Return True

            '反向
        ElseIf V = "D023I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D025I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D026I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D031I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D032I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D036I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D043I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D047I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D051I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D053I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D054I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D065I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D071I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D072I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D073I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D074I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D114I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D115I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D116I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D122I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D125I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D131I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D132I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D133I" Then
            ' As with D133N, D133I returns True even though no CTCIndex slot holds it.
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D134I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D143I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D145I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D152I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D155I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D156I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D162I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D165I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D172I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D174I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D205I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D212I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D223I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D225I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D226I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D243I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D244I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D245I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D246I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D251I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D252I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D255I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D261I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D263I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D265I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D266I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D271I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D274I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D306I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D311I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D315I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D325I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D331I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D332I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D343I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D346I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D351I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D356I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D364I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D365I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D371I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D411I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D412I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D413I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D423I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D431I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D432I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D445I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D446I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D452I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D454I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D455I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D462I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D464I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D465I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D466I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D503I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D506I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D516I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D523I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D526I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D506I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D516I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D523I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D526I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D532I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D546I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D565I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D606I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D612I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D624I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D627I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D631I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D632I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D654I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D662I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D664I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D703I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D712I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D723I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D731I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D732I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D734I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D743I" Then
            Dim s As String
            s = "9ED"
            Return True
        ElseIf V = "D754I" Then
            Dim s As String
            s = "9ED"
            ' D754I is the last listed text and matches CTCIndex(258). A string that passes every
            ' branch without a match reaches the Else and returns False.
            Return True
        Else : Return False
        End If
    End Function
    ''' <summary>
    ''' RRW is Nothing until some code assigns an array to it, so read it only after that has
    ''' happened.
    ''' </summary>
    Public RRW As Byte()
    ''' <summary>
    ''' Starts as False until some form sets it. This module itself never reads or writes it.
    ''' </summary>
    Public RWFlag As Boolean
    ''' <summary>
    ''' Waits about Interval milliseconds while still handling window messages, so the form keeps
    ''' repainting and responding during the pause.
    ''' </summary>
    Public Sub Sleep(ByVal Interval)
        ' Interval has no declared type, so it is converted by late binding when it is multiplied.
        ' Sleep(500) and Sleep("500") both give 5,000,000 ticks, Sleep(2.5) gives 25,000, and
        ' Sleep(Nothing) counts as zero and returns at once. The wait ends at the first check
        ' after the limit has passed, so it runs longer than asked by however long the last
        ' DoEvents call took, for example while a handler it dispatched was still running.
        Dim StartTime As Date
        ' The start time comes from the local wall clock, so a clock adjustment during the wait
        ' shortens or lengthens it.
        StartTime = Date.Now
        ' A tick is 100 nanoseconds, which makes 10,000 ticks per millisecond. For example,
        ' Sleep(500) waits for 5,000,000 ticks.
        Dim IntervalTicks As Long = Interval * TimeSpan.TicksPerMillisecond
        ' If Interval is zero or negative, this condition is false at once and the sub returns
        ' without handling any events. Between checks the loop does not yield the processor, so
        ' one core stays busy for the whole wait.
        Do While Date.Now.Ticks - StartTime.Ticks < IntervalTicks
            ' Any queued event runs here before Sleep returns, including another click on the
            ' control that started the wait. Callers must therefore tolerate their own handlers
            ' running again in the middle of the pause.
            System.Windows.Forms.Application.DoEvents()
        Loop
    End Sub
End Module
