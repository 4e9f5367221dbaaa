Partial Module modQuestionSet

    ''' <summary>
    ''' Fills QLoadscale and Qsign for the current questionnaire. QLoadscale(q) receives the scale
    ''' code for question q. Qsign(q) receives 1 when an answer to q counts for that scale and -1
    ''' when it counts against it. Indices run from 1 to 440, so both must accept index 440. Index 0
    ''' is never written here.
    ''' </summary>
    Public Sub setloadingscales()
        ' Standard layout: the 440 questions form ten blocks of 44. Within each block, every scale
        ' owns two adjacent question numbers, in the order E1..E7, N1..N7, P1..P7, L. For question
        ' q, the scale is entry ((q - 1) Mod 44) \ 2 of that order. Example: q = 266 gives 265 Mod
        ' 44 = 1 and 1 \ 2 = 0, which is E1. Example: q = 407 gives 406 Mod 44 = 10 and 10 \ 2 =
        ' 5, which is E6.
        QLoadscale(1) = "E1" : Qsign(1) = 1
        ' E1 owns slots 1/2 of every block. Its sign-1 entries fill both slots in blocks one to
        ' six (1/2 through 221/222) plus 265, the first slot of block seven. Its partner 266 is
        ' written in the second part with -1. These 13 entries plus 7 negatives give 20, and every
        ' scale in this standard table ends with 20 indices: 22 scales times 20 is 440.
        QLoadscale(2) = "E1" : Qsign(2) = 1
        ' Each line writes the scale and the sign under the same index, as two statements joined
        ' by a colon. Editing the index on one side only would leave that question with a scale
        ' and a sign from different assignments.
        QLoadscale(45) = "E1" : Qsign(45) = 1
        QLoadscale(46) = "E1" : Qsign(46) = 1
        QLoadscale(89) = "E1" : Qsign(89) = 1
        QLoadscale(90) = "E1" : Qsign(90) = 1
        QLoadscale(133) = "E1" : Qsign(133) = 1
        QLoadscale(134) = "E1" : Qsign(134) = 1
        QLoadscale(177) = "E1" : Qsign(177) = 1
        QLoadscale(178) = "E1" : Qsign(178) = 1
        QLoadscale(221) = "E1" : Qsign(221) = 1
        QLoadscale(222) = "E1" : Qsign(222) = 1
        QLoadscale(265) = "E1" : Qsign(265) = 1

        ' E2 takes slots 3/4 of each block. For q = 47, 46 Mod 44 = 2 and 2 \ 2 = 1, the second
        ' entry of the order. Its positives stop at 267, the first slot of block seven, which
        ' mirrors E1 one pair later. 268 and the pairs of blocks eight to ten carry -1 further
        ' down.
        QLoadscale(3) = "E2" : Qsign(3) = 1
        QLoadscale(4) = "E2" : Qsign(4) = 1
        QLoadscale(47) = "E2" : Qsign(47) = 1
        QLoadscale(48) = "E2" : Qsign(48) = 1
        QLoadscale(91) = "E2" : Qsign(91) = 1
        QLoadscale(92) = "E2" : Qsign(92) = 1
        QLoadscale(135) = "E2" : Qsign(135) = 1
        QLoadscale(136) = "E2" : Qsign(136) = 1
        QLoadscale(179) = "E2" : Qsign(179) = 1
        QLoadscale(180) = "E2" : Qsign(180) = 1
        QLoadscale(223) = "E2" : Qsign(223) = 1
        QLoadscale(224) = "E2" : Qsign(224) = 1
        QLoadscale(267) = "E2" : Qsign(267) = 1

        ' E3 uses slots 5/6. Its positives run further than E1 and E2: through block seven
        ' (269/270) and into 313, the first slot of block eight. For 313, 312 Mod 44 = 4 and 4 \ 2
        ' = 2. That leaves five negatives: 314 and the pairs 357/358 and 401/402.
        QLoadscale(5) = "E3" : Qsign(5) = 1
        QLoadscale(6) = "E3" : Qsign(6) = 1
        QLoadscale(49) = "E3" : Qsign(49) = 1
        QLoadscale(50) = "E3" : Qsign(50) = 1
        QLoadscale(93) = "E3" : Qsign(93) = 1
        QLoadscale(94) = "E3" : Qsign(94) = 1
        QLoadscale(137) = "E3" : Qsign(137) = 1
        QLoadscale(138) = "E3" : Qsign(138) = 1
        QLoadscale(181) = "E3" : Qsign(181) = 1
        QLoadscale(182) = "E3" : Qsign(182) = 1
        QLoadscale(225) = "E3" : Qsign(225) = 1
        QLoadscale(226) = "E3" : Qsign(226) = 1
        QLoadscale(269) = "E3" : Qsign(269) = 1
        QLoadscale(270) = "E3" : Qsign(270) = 1
        QLoadscale(313) = "E3" : Qsign(313) = 1

        ' E4 has only nine items that count for it: 7 to 183. Its other eleven, from 184 on, are
        ' in the second part.
        QLoadscale(7) = "E4" : Qsign(7) = 1
        ' These nine positives cover the 7/8 pair of blocks one to four, plus 183, the first slot
        ' of block five. The cut falls inside a pair, so 183 and 184 carry opposite signs.
        QLoadscale(8) = "E4" : Qsign(8) = 1
        QLoadscale(51) = "E4" : Qsign(51) = 1
        QLoadscale(52) = "E4" : Qsign(52) = 1
        QLoadscale(95) = "E4" : Qsign(95) = 1
        QLoadscale(96) = "E4" : Qsign(96) = 1
        QLoadscale(139) = "E4" : Qsign(139) = 1
        QLoadscale(140) = "E4" : Qsign(140) = 1
        QLoadscale(183) = "E4" : Qsign(183) = 1

        ' E5 uses slots 9/10. It is positive in both slots of every block up to the ninth
        ' (361/362) and in 405, block ten's first E5 slot, for 19 entries. Its only -1 item, 406,
        ' is written later beside E6's last pair. Check: 404 Mod 44 = 8 and 8 \ 2 = 4, the fifth
        ' entry, E5.
        QLoadscale(9) = "E5" : Qsign(9) = 1
        QLoadscale(10) = "E5" : Qsign(10) = 1
        QLoadscale(53) = "E5" : Qsign(53) = 1
        QLoadscale(54) = "E5" : Qsign(54) = 1
        QLoadscale(97) = "E5" : Qsign(97) = 1
        QLoadscale(98) = "E5" : Qsign(98) = 1
        QLoadscale(141) = "E5" : Qsign(141) = 1
        QLoadscale(142) = "E5" : Qsign(142) = 1
        QLoadscale(185) = "E5" : Qsign(185) = 1
        QLoadscale(186) = "E5" : Qsign(186) = 1
        QLoadscale(229) = "E5" : Qsign(229) = 1
        QLoadscale(230) = "E5" : Qsign(230) = 1
        QLoadscale(273) = "E5" : Qsign(273) = 1
        QLoadscale(274) = "E5" : Qsign(274) = 1
        QLoadscale(317) = "E5" : Qsign(317) = 1
        QLoadscale(318) = "E5" : Qsign(318) = 1
        QLoadscale(361) = "E5" : Qsign(361) = 1
        QLoadscale(362) = "E5" : Qsign(362) = 1
        QLoadscale(405) = "E5" : Qsign(405) = 1

        ' E6 uses slots 11/12: for q = 55, 54 Mod 44 = 10 and 10 \ 2 = 5. Its positives cover both
        ' slots of blocks one to nine, ending at 364. Block ten's pair 407/408 is its only run of
        ' -1 items.
        QLoadscale(11) = "E6" : Qsign(11) = 1
        QLoadscale(12) = "E6" : Qsign(12) = 1
        QLoadscale(55) = "E6" : Qsign(55) = 1
        QLoadscale(56) = "E6" : Qsign(56) = 1
        QLoadscale(99) = "E6" : Qsign(99) = 1
        QLoadscale(100) = "E6" : Qsign(100) = 1
        QLoadscale(143) = "E6" : Qsign(143) = 1
        QLoadscale(144) = "E6" : Qsign(144) = 1
        QLoadscale(187) = "E6" : Qsign(187) = 1
        QLoadscale(188) = "E6" : Qsign(188) = 1
        QLoadscale(231) = "E6" : Qsign(231) = 1
        QLoadscale(232) = "E6" : Qsign(232) = 1
        QLoadscale(275) = "E6" : Qsign(275) = 1
        QLoadscale(276) = "E6" : Qsign(276) = 1
        QLoadscale(319) = "E6" : Qsign(319) = 1
        QLoadscale(320) = "E6" : Qsign(320) = 1
        QLoadscale(363) = "E6" : Qsign(363) = 1
        QLoadscale(363) = "E6" : Qsign(363) = 1
        QLoadscale(364) = "E6" : Qsign(364) = 1

        ' E7 uses slots 13/14, since 12 Mod 44 = 12 and 12 \ 2 = 6. Entries here run through block
        ' eight's pair 321/322: 16 indices, 15 with sign 1 and 101 with -1. The other four,
        ' 365/366 and 409/410, are written with -1 in the second part.
        QLoadscale(13) = "E7" : Qsign(13) = 1
        QLoadscale(14) = "E7" : Qsign(14) = 1
        QLoadscale(57) = "E7" : Qsign(57) = 1
        QLoadscale(58) = "E7" : Qsign(58) = 1
        ' This E7 item carries -1 even though it sits among the items that count for the scale. It
        ' is the only negative sign in this first part.
        QLoadscale(101) = "E7" : Qsign(101) = -1
        ' Sign 1 resumes with 102, the partner of 101 in block three. That block's two E7 slots
        ' therefore carry opposite signs, while every other block up to the eighth has both at 1.
        QLoadscale(102) = "E7" : Qsign(102) = 1
        QLoadscale(145) = "E7" : Qsign(145) = 1
        QLoadscale(146) = "E7" : Qsign(146) = 1
        QLoadscale(189) = "E7" : Qsign(189) = 1
        QLoadscale(190) = "E7" : Qsign(190) = 1
        QLoadscale(233) = "E7" : Qsign(233) = 1
        QLoadscale(234) = "E7" : Qsign(234) = 1
        QLoadscale(277) = "E7" : Qsign(277) = 1
        QLoadscale(278) = "E7" : Qsign(278) = 1
        QLoadscale(321) = "E7" : Qsign(321) = 1
        QLoadscale(322) = "E7" : Qsign(322) = 1

        ' N1 counts for on 17 items (15 to 367). Its remaining three, 368, 411 and 412, are in the
        ' second part.
        QLoadscale(15) = "N1" : Qsign(15) = 1
        ' N1 is the eighth entry in the order and uses slots 15/16: 14 Mod 44 = 14 and 14 \ 2 = 7.
        ' Its last positive, 367, is the first slot of block nine, so 367 and 368 split signs.
        QLoadscale(16) = "N1" : Qsign(16) = 1
        QLoadscale(59) = "N1" : Qsign(59) = 1
        QLoadscale(60) = "N1" : Qsign(60) = 1
        QLoadscale(103) = "N1" : Qsign(103) = 1
        QLoadscale(104) = "N1" : Qsign(104) = 1
        QLoadscale(147) = "N1" : Qsign(147) = 1
        QLoadscale(148) = "N1" : Qsign(148) = 1
        QLoadscale(191) = "N1" : Qsign(191) = 1
        QLoadscale(192) = "N1" : Qsign(192) = 1
        QLoadscale(235) = "N1" : Qsign(235) = 1
        QLoadscale(236) = "N1" : Qsign(236) = 1
        QLoadscale(279) = "N1" : Qsign(279) = 1
        QLoadscale(280) = "N1" : Qsign(280) = 1
        QLoadscale(323) = "N1" : Qsign(323) = 1
        QLoadscale(324) = "N1" : Qsign(324) = 1
        QLoadscale(367) = "N1" : Qsign(367) = 1

        ' N2 uses slots 17/18 and is positive in both slots of blocks one to eight, ending at 326
        ' (325 Mod 44 = 17, 17 \ 2 = 8). Blocks nine and ten, 369/370 and 413/414, hold its four
        ' -1 items, so its sign changes exactly at a block edge.
        QLoadscale(17) = "N2" : Qsign(17) = 1
        QLoadscale(18) = "N2" : Qsign(18) = 1
        QLoadscale(61) = "N2" : Qsign(61) = 1
        QLoadscale(62) = "N2" : Qsign(62) = 1
        QLoadscale(105) = "N2" : Qsign(105) = 1
        QLoadscale(106) = "N2" : Qsign(106) = 1
        QLoadscale(149) = "N2" : Qsign(149) = 1
        QLoadscale(150) = "N2" : Qsign(150) = 1
        QLoadscale(193) = "N2" : Qsign(193) = 1
        QLoadscale(194) = "N2" : Qsign(194) = 1
        QLoadscale(237) = "N2" : Qsign(237) = 1
        QLoadscale(238) = "N2" : Qsign(238) = 1
        QLoadscale(281) = "N2" : Qsign(281) = 1
        QLoadscale(282) = "N2" : Qsign(282) = 1
        QLoadscale(325) = "N2" : Qsign(325) = 1
        QLoadscale(326) = "N2" : Qsign(326) = 1

        ' N3 uses slots 19/20 and has 19 positives, the same as E5. They fill both slots of blocks
        ' one to nine, plus 415, the first slot of block ten. Check: 414 Mod 44 = 18 and 18 \ 2 =
        ' 9.
        QLoadscale(19) = "N3" : Qsign(19) = 1
        QLoadscale(20) = "N3" : Qsign(20) = 1
        QLoadscale(63) = "N3" : Qsign(63) = 1
        QLoadscale(64) = "N3" : Qsign(64) = 1
        QLoadscale(107) = "N3" : Qsign(107) = 1
        QLoadscale(108) = "N3" : Qsign(108) = 1
        QLoadscale(151) = "N3" : Qsign(151) = 1
        QLoadscale(152) = "N3" : Qsign(152) = 1
        QLoadscale(195) = "N3" : Qsign(195) = 1
        QLoadscale(196) = "N3" : Qsign(196) = 1
        QLoadscale(239) = "N3" : Qsign(239) = 1
        QLoadscale(240) = "N3" : Qsign(240) = 1
        QLoadscale(283) = "N3" : Qsign(283) = 1
        QLoadscale(284) = "N3" : Qsign(284) = 1
        QLoadscale(327) = "N3" : Qsign(327) = 1
        QLoadscale(328) = "N3" : Qsign(328) = 1
        QLoadscale(371) = "N3" : Qsign(371) = 1
        QLoadscale(372) = "N3" : Qsign(372) = 1
        QLoadscale(415) = "N3" : Qsign(415) = 1

        ' N4 uses slots 21/22. Its 17 positives end at 373, the first slot of block nine, so 374
        ' carries -1 in the second part alongside block ten's 417/418. Check: 372 Mod 44 = 20 and
        ' 20 \ 2 = 10, the eleventh entry, N4.
        QLoadscale(21) = "N4" : Qsign(21) = 1
        QLoadscale(22) = "N4" : Qsign(22) = 1
        QLoadscale(65) = "N4" : Qsign(65) = 1
        QLoadscale(66) = "N4" : Qsign(66) = 1
        QLoadscale(109) = "N4" : Qsign(109) = 1
        QLoadscale(110) = "N4" : Qsign(110) = 1
        QLoadscale(153) = "N4" : Qsign(153) = 1
        QLoadscale(154) = "N4" : Qsign(154) = 1
        QLoadscale(197) = "N4" : Qsign(197) = 1
        QLoadscale(198) = "N4" : Qsign(198) = 1
        QLoadscale(241) = "N4" : Qsign(241) = 1
        QLoadscale(242) = "N4" : Qsign(242) = 1
        QLoadscale(285) = "N4" : Qsign(285) = 1
        QLoadscale(286) = "N4" : Qsign(286) = 1
        QLoadscale(329) = "N4" : Qsign(329) = 1
        QLoadscale(330) = "N4" : Qsign(330) = 1
        QLoadscale(373) = "N4" : Qsign(373) = 1

        ' N5, N6 and N7 have no entries in the second part. All 20 of their items count for the
        ' scale, with the last pair at 419/420, 421/422 and 423/424.
        QLoadscale(23) = "N5" : Qsign(23) = 1
        ' N5 uses slots 23/24: 22 Mod 44 = 22 and 22 \ 2 = 11, the twelfth entry of the order. Its
        ' entries step by 44 through the ten blocks, two per block.
        QLoadscale(24) = "N5" : Qsign(24) = 1
        QLoadscale(67) = "N5" : Qsign(67) = 1
        QLoadscale(68) = "N5" : Qsign(68) = 1
        QLoadscale(111) = "N5" : Qsign(111) = 1
        QLoadscale(112) = "N5" : Qsign(112) = 1
        QLoadscale(155) = "N5" : Qsign(155) = 1
        QLoadscale(156) = "N5" : Qsign(156) = 1
        QLoadscale(199) = "N5" : Qsign(199) = 1
        QLoadscale(200) = "N5" : Qsign(200) = 1
        QLoadscale(243) = "N5" : Qsign(243) = 1
        QLoadscale(244) = "N5" : Qsign(244) = 1
        QLoadscale(287) = "N5" : Qsign(287) = 1
        QLoadscale(288) = "N5" : Qsign(288) = 1
        QLoadscale(331) = "N5" : Qsign(331) = 1
        QLoadscale(332) = "N5" : Qsign(332) = 1
        QLoadscale(375) = "N5" : Qsign(375) = 1
        QLoadscale(376) = "N5" : Qsign(376) = 1
        QLoadscale(419) = "N5" : Qsign(419) = 1
        QLoadscale(420) = "N5" : Qsign(420) = 1

        ' N6 uses slots 25/26 (24 \ 2 = 12). Two slots times ten blocks gives its 20 indices, from
        ' 25 to 422.
        QLoadscale(25) = "N6" : Qsign(25) = 1
        QLoadscale(26) = "N6" : Qsign(26) = 1
        QLoadscale(69) = "N6" : Qsign(69) = 1
        QLoadscale(70) = "N6" : Qsign(70) = 1
        QLoadscale(113) = "N6" : Qsign(113) = 1
        QLoadscale(114) = "N6" : Qsign(114) = 1
        QLoadscale(157) = "N6" : Qsign(157) = 1
        QLoadscale(158) = "N6" : Qsign(158) = 1
        QLoadscale(201) = "N6" : Qsign(201) = 1
        QLoadscale(202) = "N6" : Qsign(202) = 1
        QLoadscale(245) = "N6" : Qsign(245) = 1
        QLoadscale(246) = "N6" : Qsign(246) = 1
        QLoadscale(289) = "N6" : Qsign(289) = 1
        QLoadscale(290) = "N6" : Qsign(290) = 1
        QLoadscale(333) = "N6" : Qsign(333) = 1
        QLoadscale(334) = "N6" : Qsign(334) = 1
        QLoadscale(377) = "N6" : Qsign(377) = 1
        QLoadscale(378) = "N6" : Qsign(378) = 1
        QLoadscale(421) = "N6" : Qsign(421) = 1
        QLoadscale(422) = "N6" : Qsign(422) = 1

        ' N7 uses slots 27/28 (26 \ 2 = 13) and closes the N group. For q = 423, 422 Mod 44 = 26
        ' and 26 \ 2 = 13, so the last pair lands on N7 as well.
        QLoadscale(27) = "N7" : Qsign(27) = 1
        QLoadscale(28) = "N7" : Qsign(28) = 1
        QLoadscale(71) = "N7" : Qsign(71) = 1
        QLoadscale(72) = "N7" : Qsign(72) = 1
        QLoadscale(115) = "N7" : Qsign(115) = 1
        QLoadscale(116) = "N7" : Qsign(116) = 1
        QLoadscale(159) = "N7" : Qsign(159) = 1
        QLoadscale(160) = "N7" : Qsign(160) = 1
        QLoadscale(203) = "N7" : Qsign(203) = 1
        QLoadscale(204) = "N7" : Qsign(204) = 1
        QLoadscale(247) = "N7" : Qsign(247) = 1
        QLoadscale(248) = "N7" : Qsign(248) = 1
        QLoadscale(291) = "N7" : Qsign(291) = 1
        QLoadscale(292) = "N7" : Qsign(292) = 1
        QLoadscale(335) = "N7" : Qsign(335) = 1
        QLoadscale(336) = "N7" : Qsign(336) = 1
        QLoadscale(379) = "N7" : Qsign(379) = 1
        QLoadscale(380) = "N7" : Qsign(380) = 1
        QLoadscale(423) = "N7" : Qsign(423) = 1
        QLoadscale(424) = "N7" : Qsign(424) = 1

        ' P1 has nine items that count for it, ending at 205. The eleven from 206 on count against
        ' it.
        QLoadscale(29) = "P1" : Qsign(29) = 1
        ' P1 uses slots 29/30 (28 \ 2 = 14, the first P entry). Its positives fill blocks one to
        ' four and stop at 205, the first slot of block five, so 205 and 206 split signs.
        QLoadscale(30) = "P1" : Qsign(30) = 1
        QLoadscale(73) = "P1" : Qsign(73) = 1
        QLoadscale(74) = "P1" : Qsign(74) = 1
        QLoadscale(117) = "P1" : Qsign(117) = 1
        QLoadscale(118) = "P1" : Qsign(118) = 1
        QLoadscale(161) = "P1" : Qsign(161) = 1
        QLoadscale(162) = "P1" : Qsign(162) = 1
        QLoadscale(205) = "P1" : Qsign(205) = 1

        ' P2 uses slots 31/32 (30 \ 2 = 15). It is positive through block seven (295/296) and at
        ' 339, the first slot of block eight. 340 and blocks nine and ten carry -1, five items in
        ' all.
        QLoadscale(31) = "P2" : Qsign(31) = 1
        QLoadscale(32) = "P2" : Qsign(32) = 1
        QLoadscale(75) = "P2" : Qsign(75) = 1
        QLoadscale(76) = "P2" : Qsign(76) = 1
        QLoadscale(119) = "P2" : Qsign(119) = 1
        QLoadscale(120) = "P2" : Qsign(120) = 1
        QLoadscale(163) = "P2" : Qsign(163) = 1
        QLoadscale(164) = "P2" : Qsign(164) = 1
        QLoadscale(207) = "P2" : Qsign(207) = 1
        QLoadscale(208) = "P2" : Qsign(208) = 1
        QLoadscale(251) = "P2" : Qsign(251) = 1
        QLoadscale(252) = "P2" : Qsign(252) = 1
        QLoadscale(295) = "P2" : Qsign(295) = 1
        QLoadscale(296) = "P2" : Qsign(296) = 1
        QLoadscale(339) = "P2" : Qsign(339) = 1

        ' P3 uses slots 33/34. Its 11 positives fill blocks one to five and end at 253, the first
        ' slot of block six. The remaining nine, from 254, are negative.
        QLoadscale(33) = "P3" : Qsign(33) = 1
        QLoadscale(34) = "P3" : Qsign(34) = 1
        QLoadscale(77) = "P3" : Qsign(77) = 1
        QLoadscale(78) = "P3" : Qsign(78) = 1
        QLoadscale(121) = "P3" : Qsign(121) = 1
        QLoadscale(122) = "P3" : Qsign(122) = 1
        QLoadscale(165) = "P3" : Qsign(165) = 1
        QLoadscale(166) = "P3" : Qsign(166) = 1
        QLoadscale(209) = "P3" : Qsign(209) = 1
        QLoadscale(210) = "P3" : Qsign(210) = 1
        QLoadscale(253) = "P3" : Qsign(253) = 1

        ' P4 uses slots 35/36. Its positives fill exactly blocks one to six, ending on the pair
        ' 255/256. Its negatives fill blocks seven to ten from 299, so no P4 pair is split: 12
        ' plus 8 gives 20.
        QLoadscale(35) = "P4" : Qsign(35) = 1
        QLoadscale(36) = "P4" : Qsign(36) = 1
        QLoadscale(79) = "P4" : Qsign(79) = 1
        QLoadscale(80) = "P4" : Qsign(80) = 1
        QLoadscale(123) = "P4" : Qsign(123) = 1
        QLoadscale(124) = "P4" : Qsign(124) = 1
        QLoadscale(167) = "P4" : Qsign(167) = 1
        QLoadscale(168) = "P4" : Qsign(168) = 1
        QLoadscale(211) = "P4" : Qsign(211) = 1
        QLoadscale(212) = "P4" : Qsign(212) = 1
        QLoadscale(255) = "P4" : Qsign(255) = 1
        QLoadscale(256) = "P4" : Qsign(256) = 1

        ' P5 uses slots 37/38 and is positive in whole blocks one to eight, ending at 346. Blocks
        ' nine and ten, 389/390 and 433/434, give its four negatives, so again no pair is split.
        QLoadscale(37) = "P5" : Qsign(37) = 1
        QLoadscale(38) = "P5" : Qsign(38) = 1
        QLoadscale(81) = "P5" : Qsign(81) = 1
        QLoadscale(82) = "P5" : Qsign(82) = 1
        QLoadscale(125) = "P5" : Qsign(125) = 1
        QLoadscale(126) = "P5" : Qsign(126) = 1
        QLoadscale(169) = "P5" : Qsign(169) = 1
        QLoadscale(170) = "P5" : Qsign(170) = 1
        QLoadscale(213) = "P5" : Qsign(213) = 1
        QLoadscale(214) = "P5" : Qsign(214) = 1
        QLoadscale(257) = "P5" : Qsign(257) = 1
        QLoadscale(258) = "P5" : Qsign(258) = 1
        QLoadscale(301) = "P5" : Qsign(301) = 1
        QLoadscale(302) = "P5" : Qsign(302) = 1
        QLoadscale(345) = "P5" : Qsign(345) = 1
        QLoadscale(346) = "P5" : Qsign(346) = 1

        ' P6 counts for on only its first eight items, 39 to 172. The other twelve are in the
        ' second part.
        QLoadscale(39) = "P6" : Qsign(39) = 1
        ' P6 uses slots 39/40 (38 \ 2 = 19). These eight positives are blocks one to four, whole.
        ' From block five onward, starting at 215, every P6 slot carries -1.
        QLoadscale(40) = "P6" : Qsign(40) = 1
        QLoadscale(83) = "P6" : Qsign(83) = 1
        QLoadscale(84) = "P6" : Qsign(84) = 1
        QLoadscale(127) = "P6" : Qsign(127) = 1
        QLoadscale(128) = "P6" : Qsign(128) = 1
        QLoadscale(171) = "P6" : Qsign(171) = 1
        QLoadscale(172) = "P6" : Qsign(172) = 1

        ' P7 and L each have five items that count for them here. Their other fifteen count
        ' against them.
        QLoadscale(41) = "P7" : Qsign(41) = 1
        ' P7 uses slots 41/42 (40 \ 2 = 20). Its five positives are blocks one and two, whole,
        ' plus 129, the first slot of block three. Its partner 130 opens the -1 run.
        QLoadscale(42) = "P7" : Qsign(42) = 1
        QLoadscale(85) = "P7" : Qsign(85) = 1
        QLoadscale(86) = "P7" : Qsign(86) = 1
        QLoadscale(129) = "P7" : Qsign(129) = 1

        QLoadscale(43) = "L" : Qsign(43) = 1
        ' L uses the last pair of each block, 43/44: 42 Mod 44 = 42 and 42 \ 2 = 21, the final
        ' entry of the order. Like P7, it is positive in blocks one and two and in the first slot
        ' of block three, 131.
        QLoadscale(44) = "L" : Qsign(44) = 1
        QLoadscale(87) = "L" : Qsign(87) = 1
        QLoadscale(88) = "L" : Qsign(88) = 1
        QLoadscale(131) = "L" : Qsign(131) = 1

        ' Second part: items that count against their scale (sign -1). Each line still follows the
        ' 44-question layout. For example, 309 Mod 44 is 1, which places it on E1 just like
        ' questions 1 and 2.
        QLoadscale(266) = "E1" : Qsign(266) = -1
        ' With 266, these seven complete E1: block seven's second slot, then both slots of blocks
        ' eight to ten (309/310, 353/354, 397/398). Entries are grouped by sign, so finding every
        ' item of one scale means reading both parts.
        QLoadscale(309) = "E1" : Qsign(309) = -1
        QLoadscale(310) = "E1" : Qsign(310) = -1
        QLoadscale(353) = "E1" : Qsign(353) = -1
        QLoadscale(354) = "E1" : Qsign(354) = -1
        QLoadscale(397) = "E1" : Qsign(397) = -1
        QLoadscale(398) = "E1" : Qsign(398) = -1

        ' E2's negatives mirror E1's one pair later: 268 partners 267 in block seven, followed by
        ' 311/312, 355/356 and 399/400.
        QLoadscale(268) = "E2" : Qsign(268) = -1
        QLoadscale(311) = "E2" : Qsign(311) = -1
        QLoadscale(312) = "E2" : Qsign(312) = -1
        QLoadscale(355) = "E2" : Qsign(355) = -1
        QLoadscale(356) = "E2" : Qsign(356) = -1
        QLoadscale(399) = "E2" : Qsign(399) = -1
        QLoadscale(400) = "E2" : Qsign(400) = -1

        ' E3 starts its negatives at 314, the partner of 313 in block eight, then takes both slots
        ' of blocks nine and ten.
        QLoadscale(314) = "E3" : Qsign(314) = -1
        QLoadscale(357) = "E3" : Qsign(357) = -1
        QLoadscale(358) = "E3" : Qsign(358) = -1
        QLoadscale(401) = "E3" : Qsign(401) = -1
        QLoadscale(402) = "E3" : Qsign(402) = -1

        ' E4's 11 negatives start with 184, the partner of 183 in block five. They then fill the
        ' 7/8 slot pair of blocks six to ten, from 227/228 through 403/404.
        QLoadscale(184) = "E4" : Qsign(184) = -1
        QLoadscale(227) = "E4" : Qsign(227) = -1
        QLoadscale(228) = "E4" : Qsign(228) = -1
        QLoadscale(271) = "E4" : Qsign(271) = -1
        QLoadscale(272) = "E4" : Qsign(272) = -1
        QLoadscale(315) = "E4" : Qsign(315) = -1
        QLoadscale(316) = "E4" : Qsign(316) = -1
        QLoadscale(359) = "E4" : Qsign(359) = -1
        QLoadscale(360) = "E4" : Qsign(360) = -1
        QLoadscale(403) = "E4" : Qsign(403) = -1
        QLoadscale(404) = "E4" : Qsign(404) = -1

        ' 406 closes E5, and 407 and 408 are the last two E6 items. All three sit at the end of
        ' the final block's E5/E6 slots (405 to 408), even though they are grouped together here.
        QLoadscale(406) = "E5" : Qsign(406) = -1
        QLoadscale(407) = "E6" : Qsign(407) = -1
        QLoadscale(408) = "E6" : Qsign(408) = -1

        ' 365 and 366 are E7's slots in the ninth block. 364 and 363 belong to E6 and appear in
        ' the first part.
        QLoadscale(365) = "E7" : Qsign(365) = -1
        QLoadscale(366) = "E7" : Qsign(366) = -1
        ' 409 and 410 are E7's pair in block ten: 408 Mod 44 = 12 and 12 \ 2 = 6.
        QLoadscale(409) = "E7" : Qsign(409) = -1
        QLoadscale(410) = "E7" : Qsign(410) = -1

        ' 368 completes block nine's N1 pair with 367. 411/412 are block ten's N1 slots: 410 Mod
        ' 44 = 14 and 14 \ 2 = 7.
        QLoadscale(368) = "N1" : Qsign(368) = -1
        QLoadscale(411) = "N1" : Qsign(411) = -1
        QLoadscale(412) = "N1" : Qsign(412) = -1

        ' N2's negatives are whole pairs in blocks nine and ten, matching the end of its positive
        ' run at block eight.
        QLoadscale(369) = "N2" : Qsign(369) = -1
        QLoadscale(370) = "N2" : Qsign(370) = -1
        QLoadscale(413) = "N2" : Qsign(413) = -1
        QLoadscale(414) = "N2" : Qsign(414) = -1


        ' N3 has a single item that counts against it. The other 19, including 415 in the same
        ' block, count for it.
        QLoadscale(416) = "N3" : Qsign(416) = -1

        ' 374 is the partner of N4's last positive, 373. 417/418 are block ten's N4 slots (416 Mod
        ' 44 = 20, 20 \ 2 = 10).
        QLoadscale(374) = "N4" : Qsign(374) = -1
        QLoadscale(417) = "N4" : Qsign(417) = -1
        QLoadscale(418) = "N4" : Qsign(418) = -1

        ' P1's eleven negatives are 206, the partner of 205 in block five, and both slots of
        ' blocks six to ten, from 249/250 up to 425/426.
        QLoadscale(206) = "P1" : Qsign(206) = -1
        QLoadscale(249) = "P1" : Qsign(249) = -1
        QLoadscale(250) = "P1" : Qsign(250) = -1
        QLoadscale(293) = "P1" : Qsign(293) = -1
        QLoadscale(294) = "P1" : Qsign(294) = -1
        QLoadscale(337) = "P1" : Qsign(337) = -1
        QLoadscale(338) = "P1" : Qsign(338) = -1
        QLoadscale(381) = "P1" : Qsign(381) = -1
        QLoadscale(382) = "P1" : Qsign(382) = -1
        QLoadscale(425) = "P1" : Qsign(425) = -1
        QLoadscale(426) = "P1" : Qsign(426) = -1

        ' P2's five negatives: 340 closes block eight's pair with 339, then 383/384 and 427/428
        ' fill blocks nine and ten.
        QLoadscale(340) = "P2" : Qsign(340) = -1
        QLoadscale(383) = "P2" : Qsign(383) = -1
        QLoadscale(384) = "P2" : Qsign(384) = -1
        QLoadscale(427) = "P2" : Qsign(427) = -1
        QLoadscale(428) = "P2" : Qsign(428) = -1

        ' P3's nine negatives: 254 closes block six's pair with 253, then both slots of blocks
        ' seven to ten.
        QLoadscale(254) = "P3" : Qsign(254) = -1
        QLoadscale(297) = "P3" : Qsign(297) = -1
        QLoadscale(298) = "P3" : Qsign(298) = -1
        QLoadscale(341) = "P3" : Qsign(341) = -1
        QLoadscale(342) = "P3" : Qsign(342) = -1
        QLoadscale(385) = "P3" : Qsign(385) = -1
        QLoadscale(386) = "P3" : Qsign(386) = -1
        QLoadscale(429) = "P3" : Qsign(429) = -1
        QLoadscale(430) = "P3" : Qsign(430) = -1

        ' P4's eight negatives are whole pairs in blocks seven to ten, so the table switches P4's
        ' sign exactly at a block edge.
        QLoadscale(299) = "P4" : Qsign(299) = -1
        QLoadscale(300) = "P4" : Qsign(300) = -1
        QLoadscale(343) = "P4" : Qsign(343) = -1
        QLoadscale(344) = "P4" : Qsign(344) = -1
        QLoadscale(387) = "P4" : Qsign(387) = -1
        QLoadscale(388) = "P4" : Qsign(388) = -1
        QLoadscale(431) = "P4" : Qsign(431) = -1
        QLoadscale(432) = "P4" : Qsign(432) = -1

        ' P5's four negatives fill blocks nine and ten (389/390, 433/434), again switching on a
        ' block edge.
        QLoadscale(389) = "P5" : Qsign(389) = -1
        QLoadscale(390) = "P5" : Qsign(390) = -1
        QLoadscale(433) = "P5" : Qsign(433) = -1
        QLoadscale(434) = "P5" : Qsign(434) = -1

        ' P6's twelve negatives are whole pairs from block five (215/216) through block ten
        ' (435/436). Check: 214 Mod 44 = 38 and 38 \ 2 = 19, the P6 entry.
        QLoadscale(215) = "P6" : Qsign(215) = -1
        QLoadscale(216) = "P6" : Qsign(216) = -1
        QLoadscale(259) = "P6" : Qsign(259) = -1
        QLoadscale(260) = "P6" : Qsign(260) = -1
        QLoadscale(303) = "P6" : Qsign(303) = -1
        QLoadscale(304) = "P6" : Qsign(304) = -1
        QLoadscale(347) = "P6" : Qsign(347) = -1
        QLoadscale(348) = "P6" : Qsign(348) = -1
        QLoadscale(391) = "P6" : Qsign(391) = -1
        QLoadscale(392) = "P6" : Qsign(392) = -1
        QLoadscale(435) = "P6" : Qsign(435) = -1
        QLoadscale(436) = "P6" : Qsign(436) = -1

        ' P7's fifteen negatives: 130 closes block three's pair with 129, then both slots of
        ' blocks four to ten, from 173/174 to 437/438.
        QLoadscale(130) = "P7" : Qsign(130) = -1
        QLoadscale(173) = "P7" : Qsign(173) = -1
        QLoadscale(174) = "P7" : Qsign(174) = -1
        QLoadscale(217) = "P7" : Qsign(217) = -1
        QLoadscale(218) = "P7" : Qsign(218) = -1
        QLoadscale(261) = "P7" : Qsign(261) = -1
        QLoadscale(262) = "P7" : Qsign(262) = -1
        QLoadscale(305) = "P7" : Qsign(305) = -1
        QLoadscale(306) = "P7" : Qsign(306) = -1
        QLoadscale(349) = "P7" : Qsign(349) = -1
        QLoadscale(350) = "P7" : Qsign(350) = -1
        QLoadscale(393) = "P7" : Qsign(393) = -1
        QLoadscale(394) = "P7" : Qsign(394) = -1
        QLoadscale(437) = "P7" : Qsign(437) = -1
        QLoadscale(438) = "P7" : Qsign(438) = -1

        ' L's fifteen items that count against it start at 132 and take both slots of every later
        ' block. Only 43, 44, 87, 88 and 131 count for it.
        QLoadscale(132) = "L" : Qsign(132) = -1
        QLoadscale(175) = "L" : Qsign(175) = -1
        QLoadscale(176) = "L" : Qsign(176) = -1
        QLoadscale(219) = "L" : Qsign(219) = -1
        QLoadscale(220) = "L" : Qsign(220) = -1
        QLoadscale(263) = "L" : Qsign(263) = -1
        QLoadscale(264) = "L" : Qsign(264) = -1
        QLoadscale(307) = "L" : Qsign(307) = -1
        QLoadscale(308) = "L" : Qsign(308) = -1
        QLoadscale(351) = "L" : Qsign(351) = -1
        QLoadscale(352) = "L" : Qsign(352) = -1
        QLoadscale(395) = "L" : Qsign(395) = -1
        QLoadscale(396) = "L" : Qsign(396) = -1
        QLoadscale(439) = "L" : Qsign(439) = -1
        ' 440 is the largest index this method writes, in the standard table and in either
        ' variant. The standard table must be complete before the variant checks below, because
        ' each variant replaces only part of the range. If the standard lines ran afterwards, they
        ' would overwrite the variant's entries.
        QLoadscale(440) = "L" : Qsign(440) = -1

        ' Questiontype is compared as text with the exact value "12". Any other value, including
        ' an empty one, leaves the standard table unchanged. The two variant checks cannot both
        ' match, so at most one override applies.
        If Questiontype = "12" Then


            ' Variant layout: a plain cycle of 22 with no paired slots. The scale for question q
            ' is entry (q - 1) Mod 22 of E1..E7, N1..N7, P1..P7, L. Example: q = 45 gives 44 Mod
            ' 22 = 0, which is E1. Example: q = 264 gives 263 Mod 22 = 21, which is L. Indices 1
            ' to 264 are 12 full cycles, so each scale gets 12 items here.
            QLoadscale(1) = "E1" : Qsign(1) = 1
            ' Signs are set item by item, and -1 can fall on any scale. Unlike in the standard
            ' table, they are not grouped by sign.
            QLoadscale(2) = "E2" : Qsign(2) = -1
            ' Variant "12" repeats the 22-entry cycle twelve times, one line per question, so each
            ' line can be checked against its index alone: q = 3 gives 2 Mod 22 = 2, which is E3.
            ' The first cycle, 1 to 22, carries seven -1 signs: 2, 4, 5, 7, 16, 20 and 21.
            QLoadscale(3) = "E3" : Qsign(3) = 1
            QLoadscale(4) = "E4" : Qsign(4) = -1
            QLoadscale(5) = "E5" : Qsign(5) = -1
            QLoadscale(6) = "E6" : Qsign(6) = 1
            QLoadscale(7) = "E7" : Qsign(7) = -1
            ' N1 to N7 all carry 1 in this cycle. Across the twelve cycles, N5, N6 and N7 never
            ' carry -1 in this variant. N1 has two -1 items, and N2, N3 and N4 have one each.
            QLoadscale(8) = "N1" : Qsign(8) = 1
            QLoadscale(9) = "N2" : Qsign(9) = 1
            QLoadscale(10) = "N3" : Qsign(10) = 1
            QLoadscale(11) = "N4" : Qsign(11) = 1
            QLoadscale(12) = "N5" : Qsign(12) = 1
            QLoadscale(13) = "N6" : Qsign(13) = 1
            QLoadscale(14) = "N7" : Qsign(14) = 1
            QLoadscale(15) = "P1" : Qsign(15) = 1
            QLoadscale(16) = "P2" : Qsign(16) = -1
            QLoadscale(17) = "P3" : Qsign(17) = 1
            QLoadscale(18) = "P4" : Qsign(18) = 1
            QLoadscale(19) = "P5" : Qsign(19) = 1
            QLoadscale(20) = "P6" : Qsign(20) = -1
            QLoadscale(21) = "P7" : Qsign(21) = -1
            ' The first L item counts for the scale in this variant. In variant "6", the same
            ' index counts against it.
            QLoadscale(22) = "L" : Qsign(22) = 1
            ' Second cycle, 23 to 44, with -1 at 26, 40, 42, 43 and 44. Index 23 was N5 in the
            ' standard table ((22 Mod 44) \ 2 = 11) and becomes E1 here ((23 - 1) Mod 22 = 0). The
            ' variant therefore moves questions to other scales, not just their signs.
            QLoadscale(23) = "E1" : Qsign(23) = 1
            QLoadscale(24) = "E2" : Qsign(24) = 1
            QLoadscale(25) = "E3" : Qsign(25) = 1
            QLoadscale(26) = "E4" : Qsign(26) = -1
            QLoadscale(27) = "E5" : Qsign(27) = 1
            QLoadscale(28) = "E6" : Qsign(28) = 1
            QLoadscale(29) = "E7" : Qsign(29) = 1
            QLoadscale(30) = "N1" : Qsign(30) = 1
            QLoadscale(31) = "N2" : Qsign(31) = 1
            QLoadscale(32) = "N3" : Qsign(32) = 1
            QLoadscale(33) = "N4" : Qsign(33) = 1
            QLoadscale(34) = "N5" : Qsign(34) = 1
            QLoadscale(35) = "N6" : Qsign(35) = 1
            QLoadscale(36) = "N7" : Qsign(36) = 1
            QLoadscale(37) = "P1" : Qsign(37) = 1
            QLoadscale(38) = "P2" : Qsign(38) = 1
            QLoadscale(39) = "P3" : Qsign(39) = 1
            QLoadscale(40) = "P4" : Qsign(40) = -1
            QLoadscale(41) = "P5" : Qsign(41) = 1
            QLoadscale(42) = "P6" : Qsign(42) = -1
            QLoadscale(43) = "P7" : Qsign(43) = -1
            QLoadscale(44) = "L" : Qsign(44) = -1
            ' Third cycle, 45 to 66, with -1 at 46, 48, 62, 65 and 66.
            QLoadscale(45) = "E1" : Qsign(45) = 1
            QLoadscale(46) = "E2" : Qsign(46) = -1
            QLoadscale(47) = "E3" : Qsign(47) = 1
            QLoadscale(48) = "E4" : Qsign(48) = -1
            QLoadscale(49) = "E5" : Qsign(49) = 1
            QLoadscale(50) = "E6" : Qsign(50) = 1
            QLoadscale(51) = "E7" : Qsign(51) = 1
            QLoadscale(52) = "N1" : Qsign(52) = 1
            QLoadscale(53) = "N2" : Qsign(53) = 1
            QLoadscale(54) = "N3" : Qsign(54) = 1
            QLoadscale(55) = "N4" : Qsign(55) = 1
            QLoadscale(56) = "N5" : Qsign(56) = 1
            QLoadscale(57) = "N6" : Qsign(57) = 1
            QLoadscale(58) = "N7" : Qsign(58) = 1
            QLoadscale(59) = "P1" : Qsign(59) = 1
            QLoadscale(60) = "P2" : Qsign(60) = 1
            QLoadscale(61) = "P3" : Qsign(61) = 1
            QLoadscale(62) = "P4" : Qsign(62) = -1
            QLoadscale(63) = "P5" : Qsign(63) = 1
            QLoadscale(64) = "P6" : Qsign(64) = 1
            QLoadscale(65) = "P7" : Qsign(65) = -1
            QLoadscale(66) = "L" : Qsign(66) = -1
            ' Fourth cycle, 67 to 88, with seven -1 signs: 70, 74, 81, 83, 84, 87 and 88. Across
            ' all twelve cycles, E4 has seven -1 items (4, 26, 48, 70, 92, 158, 202) and five with
            ' sign 1.
            QLoadscale(67) = "E1" : Qsign(67) = 1
            QLoadscale(68) = "E2" : Qsign(68) = 1
            QLoadscale(69) = "E3" : Qsign(69) = 1
            QLoadscale(70) = "E4" : Qsign(70) = -1
            QLoadscale(71) = "E5" : Qsign(71) = 1
            QLoadscale(72) = "E6" : Qsign(72) = 1
            QLoadscale(73) = "E7" : Qsign(73) = 1
            QLoadscale(74) = "N1" : Qsign(74) = -1
            QLoadscale(75) = "N2" : Qsign(75) = 1
            QLoadscale(76) = "N3" : Qsign(76) = 1
            QLoadscale(77) = "N4" : Qsign(77) = 1
            QLoadscale(78) = "N5" : Qsign(78) = 1
            QLoadscale(79) = "N6" : Qsign(79) = 1
            QLoadscale(80) = "N7" : Qsign(80) = 1
            QLoadscale(81) = "P1" : Qsign(81) = -1
            QLoadscale(82) = "P2" : Qsign(82) = 1
            QLoadscale(83) = "P3" : Qsign(83) = -1
            QLoadscale(84) = "P4" : Qsign(84) = -1
            QLoadscale(85) = "P5" : Qsign(85) = 1
            QLoadscale(86) = "P6" : Qsign(86) = 1
            QLoadscale(87) = "P7" : Qsign(87) = -1
            QLoadscale(88) = "L" : Qsign(88) = -1
            ' Fifth cycle, 89 to 110, with -1 at 91, 92, 95, 103, 106 and 110. 109 is the only P7
            ' index in this variant with sign 1; the other eleven P7 items carry -1.
            QLoadscale(89) = "E1" : Qsign(89) = 1
            QLoadscale(90) = "E2" : Qsign(90) = 1
            QLoadscale(91) = "E3" : Qsign(91) = -1
            QLoadscale(92) = "E4" : Qsign(92) = -1
            QLoadscale(93) = "E5" : Qsign(93) = 1
            QLoadscale(94) = "E6" : Qsign(94) = 1
            QLoadscale(95) = "E7" : Qsign(95) = -1
            QLoadscale(96) = "N1" : Qsign(96) = 1
            QLoadscale(97) = "N2" : Qsign(97) = 1
            QLoadscale(98) = "N3" : Qsign(98) = 1
            QLoadscale(99) = "N4" : Qsign(99) = 1
            QLoadscale(100) = "N5" : Qsign(100) = 1
            QLoadscale(101) = "N6" : Qsign(101) = 1
            QLoadscale(102) = "N7" : Qsign(102) = 1
            QLoadscale(103) = "P1" : Qsign(103) = -1
            QLoadscale(104) = "P2" : Qsign(104) = 1
            QLoadscale(105) = "P3" : Qsign(105) = 1
            QLoadscale(106) = "P4" : Qsign(106) = -1
            QLoadscale(107) = "P5" : Qsign(107) = 1
            QLoadscale(108) = "P6" : Qsign(108) = 1
            QLoadscale(109) = "P7" : Qsign(109) = 1
            QLoadscale(110) = "L" : Qsign(110) = -1
            ' Sixth cycle, 111 to 132, with -1 at 111, 120, 126, 131 and 132. It ends at 132, the
            ' index where variant "6" stops. 120 shows where the two variants part: N3 is -1 here
            ' but 1 there.
            QLoadscale(111) = "E1" : Qsign(111) = -1
            QLoadscale(112) = "E2" : Qsign(112) = 1
            QLoadscale(113) = "E3" : Qsign(113) = 1
            QLoadscale(114) = "E4" : Qsign(114) = 1
            QLoadscale(115) = "E5" : Qsign(115) = 1
            QLoadscale(116) = "E6" : Qsign(116) = 1
            QLoadscale(117) = "E7" : Qsign(117) = 1
            QLoadscale(118) = "N1" : Qsign(118) = 1
            QLoadscale(119) = "N2" : Qsign(119) = 1
            QLoadscale(120) = "N3" : Qsign(120) = -1
            QLoadscale(121) = "N4" : Qsign(121) = 1
            QLoadscale(122) = "N5" : Qsign(122) = 1
            QLoadscale(123) = "N6" : Qsign(123) = 1
            QLoadscale(124) = "N7" : Qsign(124) = 1
            QLoadscale(125) = "P1" : Qsign(125) = 1
            QLoadscale(126) = "P2" : Qsign(126) = -1
            QLoadscale(127) = "P3" : Qsign(127) = 1
            QLoadscale(128) = "P4" : Qsign(128) = 1
            QLoadscale(129) = "P5" : Qsign(129) = 1
            QLoadscale(130) = "P6" : Qsign(130) = 1
            QLoadscale(131) = "P7" : Qsign(131) = -1
            QLoadscale(132) = "L" : Qsign(132) = -1
            ' Seventh cycle, 133 to 154, with -1 at 139, 148, 151, 152, 153 and 154. From here on,
            ' only variant "12" rewrites indices. Example: 154 is L here but N4 in the standard
            ' table, since 153 Mod 44 = 21 and 21 \ 2 = 10.
            QLoadscale(133) = "E1" : Qsign(133) = 1
            QLoadscale(134) = "E2" : Qsign(134) = 1
            QLoadscale(135) = "E3" : Qsign(135) = 1
            QLoadscale(136) = "E4" : Qsign(136) = 1
            QLoadscale(137) = "E5" : Qsign(137) = 1
            QLoadscale(138) = "E6" : Qsign(138) = 1
            QLoadscale(139) = "E7" : Qsign(139) = -1
            QLoadscale(140) = "N1" : Qsign(140) = 1
            QLoadscale(141) = "N2" : Qsign(141) = 1
            QLoadscale(142) = "N3" : Qsign(142) = 1
            QLoadscale(143) = "N4" : Qsign(143) = 1
            QLoadscale(144) = "N5" : Qsign(144) = 1
            QLoadscale(145) = "N6" : Qsign(145) = 1
            QLoadscale(146) = "N7" : Qsign(146) = 1
            QLoadscale(147) = "P1" : Qsign(147) = 1
            QLoadscale(148) = "P2" : Qsign(148) = -1
            QLoadscale(149) = "P3" : Qsign(149) = 1
            QLoadscale(150) = "P4" : Qsign(150) = 1
            QLoadscale(151) = "P5" : Qsign(151) = -1
            QLoadscale(152) = "P6" : Qsign(152) = -1
            QLoadscale(153) = "P7" : Qsign(153) = -1
            QLoadscale(154) = "L" : Qsign(154) = -1
            ' Eighth cycle, 155 to 176, with seven -1 signs: 155, 158, 163, 169, 171, 175 and 176.
            QLoadscale(155) = "E1" : Qsign(155) = -1
            QLoadscale(156) = "E2" : Qsign(156) = 1
            QLoadscale(157) = "E3" : Qsign(157) = 1
            QLoadscale(158) = "E4" : Qsign(158) = -1
            QLoadscale(159) = "E5" : Qsign(159) = 1
            QLoadscale(160) = "E6" : Qsign(160) = 1
            QLoadscale(161) = "E7" : Qsign(161) = 1
            QLoadscale(162) = "N1" : Qsign(162) = 1
            QLoadscale(163) = "N2" : Qsign(163) = -1
            QLoadscale(164) = "N3" : Qsign(164) = 1
            QLoadscale(165) = "N4" : Qsign(165) = 1
            QLoadscale(166) = "N5" : Qsign(166) = 1
            QLoadscale(167) = "N6" : Qsign(167) = 1
            QLoadscale(168) = "N7" : Qsign(168) = 1
            QLoadscale(169) = "P1" : Qsign(169) = -1
            QLoadscale(170) = "P2" : Qsign(170) = 1
            QLoadscale(171) = "P3" : Qsign(171) = -1
            QLoadscale(172) = "P4" : Qsign(172) = 1
            QLoadscale(173) = "P5" : Qsign(173) = 1
            QLoadscale(174) = "P6" : Qsign(174) = 1
            QLoadscale(175) = "P7" : Qsign(175) = -1
            QLoadscale(176) = "L" : Qsign(176) = -1
            ' Ninth cycle, 177 to 198, with -1 at 183, 187, 193, 195, 197 and 198.
            QLoadscale(177) = "E1" : Qsign(177) = 1
            QLoadscale(178) = "E2" : Qsign(178) = 1
            QLoadscale(179) = "E3" : Qsign(179) = 1
            QLoadscale(180) = "E4" : Qsign(180) = 1
            QLoadscale(181) = "E5" : Qsign(181) = 1
            QLoadscale(182) = "E6" : Qsign(182) = 1
            QLoadscale(183) = "E7" : Qsign(183) = -1
            QLoadscale(184) = "N1" : Qsign(184) = 1
            QLoadscale(185) = "N2" : Qsign(185) = 1
            QLoadscale(186) = "N3" : Qsign(186) = 1
            QLoadscale(187) = "N4" : Qsign(187) = -1
            QLoadscale(188) = "N5" : Qsign(188) = 1
            QLoadscale(189) = "N6" : Qsign(189) = 1
            QLoadscale(190) = "N7" : Qsign(190) = 1
            QLoadscale(191) = "P1" : Qsign(191) = 1
            QLoadscale(192) = "P2" : Qsign(192) = 1
            QLoadscale(193) = "P3" : Qsign(193) = -1
            QLoadscale(194) = "P4" : Qsign(194) = 1
            QLoadscale(195) = "P5" : Qsign(195) = -1
            QLoadscale(196) = "P6" : Qsign(196) = 1
            QLoadscale(197) = "P7" : Qsign(197) = -1
            QLoadscale(198) = "L" : Qsign(198) = -1
            ' Tenth cycle, 199 to 220, with seven -1 signs: 202, 213, 214, 215, 218, 219 and 220.
            QLoadscale(199) = "E1" : Qsign(199) = 1
            QLoadscale(200) = "E2" : Qsign(200) = 1
            QLoadscale(201) = "E3" : Qsign(201) = 1
            QLoadscale(202) = "E4" : Qsign(202) = -1
            QLoadscale(203) = "E5" : Qsign(203) = 1
            QLoadscale(204) = "E6" : Qsign(204) = 1
            QLoadscale(205) = "E7" : Qsign(205) = 1
            QLoadscale(206) = "N1" : Qsign(206) = 1
            QLoadscale(207) = "N2" : Qsign(207) = 1
            QLoadscale(208) = "N3" : Qsign(208) = 1
            QLoadscale(209) = "N4" : Qsign(209) = 1
            QLoadscale(210) = "N5" : Qsign(210) = 1
            QLoadscale(211) = "N6" : Qsign(211) = 1
            QLoadscale(212) = "N7" : Qsign(212) = 1
            QLoadscale(213) = "P1" : Qsign(213) = -1
            QLoadscale(214) = "P2" : Qsign(214) = -1
            QLoadscale(215) = "P3" : Qsign(215) = -1
            QLoadscale(216) = "P4" : Qsign(216) = 1
            QLoadscale(217) = "P5" : Qsign(217) = 1
            QLoadscale(218) = "P6" : Qsign(218) = -1
            QLoadscale(219) = "P7" : Qsign(219) = -1
            QLoadscale(220) = "L" : Qsign(220) = -1
            ' Eleventh cycle, 221 to 242, with -1 only at 228, 240, 241 and 242. 228 is N1's
            ' second -1 item in this variant, after 74.
            QLoadscale(221) = "E1" : Qsign(221) = 1
            QLoadscale(222) = "E2" : Qsign(222) = 1
            QLoadscale(223) = "E3" : Qsign(223) = 1
            QLoadscale(224) = "E4" : Qsign(224) = 1
            QLoadscale(225) = "E5" : Qsign(225) = 1
            QLoadscale(226) = "E6" : Qsign(226) = 1
            QLoadscale(227) = "E7" : Qsign(227) = 1
            QLoadscale(228) = "N1" : Qsign(228) = -1
            QLoadscale(229) = "N2" : Qsign(229) = 1
            QLoadscale(230) = "N3" : Qsign(230) = 1
            QLoadscale(231) = "N4" : Qsign(231) = 1
            QLoadscale(232) = "N5" : Qsign(232) = 1
            QLoadscale(233) = "N6" : Qsign(233) = 1
            QLoadscale(234) = "N7" : Qsign(234) = 1
            QLoadscale(235) = "P1" : Qsign(235) = 1
            QLoadscale(236) = "P2" : Qsign(236) = 1
            QLoadscale(237) = "P3" : Qsign(237) = 1
            QLoadscale(238) = "P4" : Qsign(238) = 1
            QLoadscale(239) = "P5" : Qsign(239) = 1
            QLoadscale(240) = "P6" : Qsign(240) = -1
            QLoadscale(241) = "P7" : Qsign(241) = -1
            QLoadscale(242) = "L" : Qsign(242) = -1
            ' Twelfth and last cycle, 243 to 264, with -1 at 259, 262, 263 and 264. L carries -1
            ' on every item except 22, so it ends with one item at sign 1 and eleven at -1.
            QLoadscale(243) = "E1" : Qsign(243) = 1
            QLoadscale(244) = "E2" : Qsign(244) = 1
            QLoadscale(245) = "E3" : Qsign(245) = 1
            QLoadscale(246) = "E4" : Qsign(246) = 1
            QLoadscale(247) = "E5" : Qsign(247) = 1
            QLoadscale(248) = "E6" : Qsign(248) = 1
            QLoadscale(249) = "E7" : Qsign(249) = 1
            QLoadscale(250) = "N1" : Qsign(250) = 1
            QLoadscale(251) = "N2" : Qsign(251) = 1
            QLoadscale(252) = "N3" : Qsign(252) = 1
            QLoadscale(253) = "N4" : Qsign(253) = 1
            QLoadscale(254) = "N5" : Qsign(254) = 1
            QLoadscale(255) = "N6" : Qsign(255) = 1
            QLoadscale(256) = "N7" : Qsign(256) = 1
            QLoadscale(257) = "P1" : Qsign(257) = 1
            QLoadscale(258) = "P2" : Qsign(258) = 1
            QLoadscale(259) = "P3" : Qsign(259) = -1
            QLoadscale(260) = "P4" : Qsign(260) = 1
            QLoadscale(261) = "P5" : Qsign(261) = 1
            QLoadscale(262) = "P6" : Qsign(262) = -1
            QLoadscale(263) = "P7" : Qsign(263) = -1
            ' 264 is 6 times 44, the end of the standard table's sixth block, so the rewrite stops
            ' on a block edge. Each scale owns exactly 12 indices in 1 to 264 under both layouts,
            ' which keeps every scale at 20 items overall. Indices 265 to 440 are left alone: 266
            ' stays E1 with -1, although (266 - 1) Mod 22 would give E2.
            QLoadscale(264) = "L" : Qsign(264) = -1
        End If

        ' Compared as text with the exact value "6", just like the check above. This variant
        ' rewrites indices 1 to 132 only. 132 is 6 full cycles of 22, so each scale gets 6 items
        ' here. Indices 133 to 440 keep the standard assignments.
        If Questiontype = "6" Then


            ' Uses the same 22-question cycle as variant "12". Question q is on scale entry (q -
            ' 1) Mod 22, so both variants give the same scale to each index from 1 to 132. Signs
            ' are not shared, however. Question 2 is E2 with 1 here but -1 in variant "12", and
            ' question 4 is E4 with -1 in both. Each sign has to be checked against its own
            ' variant.
            QLoadscale(1) = "E1" : Qsign(1) = 1
            ' First cycle, 1 to 22, with -1 at 4, 7, 16, 18, 20, 21 and 22. Compared with variant
            ' "12", indices 2 and 5 lose their -1, while 18 and 22 gain one.
            QLoadscale(2) = "E2" : Qsign(2) = 1
            QLoadscale(3) = "E3" : Qsign(3) = 1
            QLoadscale(4) = "E4" : Qsign(4) = -1
            QLoadscale(5) = "E5" : Qsign(5) = 1
            QLoadscale(6) = "E6" : Qsign(6) = 1
            QLoadscale(7) = "E7" : Qsign(7) = -1

            ' N1 to N7 carry 1 throughout this cycle. Across the six cycles of this variant, N3 to
            ' N7 never carry -1.
            QLoadscale(8) = "N1" : Qsign(8) = 1
            QLoadscale(9) = "N2" : Qsign(9) = 1
            QLoadscale(10) = "N3" : Qsign(10) = 1
            QLoadscale(11) = "N4" : Qsign(11) = 1
            QLoadscale(12) = "N5" : Qsign(12) = 1
            QLoadscale(13) = "N6" : Qsign(13) = 1
            QLoadscale(14) = "N7" : Qsign(14) = 1

            QLoadscale(15) = "P1" : Qsign(15) = 1
            QLoadscale(16) = "P2" : Qsign(16) = -1
            QLoadscale(17) = "P3" : Qsign(17) = 1
            QLoadscale(18) = "P4" : Qsign(18) = -1
            QLoadscale(19) = "P5" : Qsign(19) = 1
            QLoadscale(20) = "P6" : Qsign(20) = -1
            QLoadscale(21) = "P7" : Qsign(21) = -1
            ' In this variant, every L item counts against the scale: 22, 44, 66, 88, 110 and 132
            ' all carry -1.
            QLoadscale(22) = "L" : Qsign(22) = -1
            ' Second cycle, 23 to 44, with -1 at 24, 25, 28, 30, 40, 43 and 44. E4's index 26
            ' carries 1 here, while variant "12" gives it -1.
            QLoadscale(23) = "E1" : Qsign(23) = 1
            QLoadscale(24) = "E2" : Qsign(24) = -1
            QLoadscale(25) = "E3" : Qsign(25) = -1
            QLoadscale(26) = "E4" : Qsign(26) = 1
            QLoadscale(27) = "E5" : Qsign(27) = 1
            QLoadscale(28) = "E6" : Qsign(28) = -1
            QLoadscale(29) = "E7" : Qsign(29) = 1
            ' This is the only N1 item in this variant that counts against the scale. In variant
            ' "12", that role falls on 74 and 228 instead.
            QLoadscale(30) = "N1" : Qsign(30) = -1
            QLoadscale(31) = "N2" : Qsign(31) = 1
            QLoadscale(32) = "N3" : Qsign(32) = 1
            QLoadscale(33) = "N4" : Qsign(33) = 1
            QLoadscale(34) = "N5" : Qsign(34) = 1
            QLoadscale(35) = "N6" : Qsign(35) = 1
            QLoadscale(36) = "N7" : Qsign(36) = 1
            QLoadscale(37) = "P1" : Qsign(37) = 1
            QLoadscale(38) = "P2" : Qsign(38) = 1
            QLoadscale(39) = "P3" : Qsign(39) = 1
            QLoadscale(40) = "P4" : Qsign(40) = -1
            QLoadscale(41) = "P5" : Qsign(41) = 1
            QLoadscale(42) = "P6" : Qsign(42) = 1
            QLoadscale(43) = "P7" : Qsign(43) = -1
            QLoadscale(44) = "L" : Qsign(44) = -1
            ' Third cycle, 45 to 66, with only three -1 signs: 48, 53 and 66. 53 is N2's only -1
            ' item in this variant.
            QLoadscale(45) = "E1" : Qsign(45) = 1
            QLoadscale(46) = "E2" : Qsign(46) = 1
            QLoadscale(47) = "E3" : Qsign(47) = 1
            QLoadscale(48) = "E4" : Qsign(48) = -1
            QLoadscale(49) = "E5" : Qsign(49) = 1
            QLoadscale(50) = "E6" : Qsign(50) = 1
            QLoadscale(51) = "E7" : Qsign(51) = 1


            QLoadscale(52) = "N1" : Qsign(52) = 1
            QLoadscale(53) = "N2" : Qsign(53) = -1
            QLoadscale(54) = "N3" : Qsign(54) = 1
            QLoadscale(55) = "N4" : Qsign(55) = 1
            QLoadscale(56) = "N5" : Qsign(56) = 1
            QLoadscale(57) = "N6" : Qsign(57) = 1
            QLoadscale(58) = "N7" : Qsign(58) = 1


            QLoadscale(59) = "P1" : Qsign(59) = 1
            QLoadscale(60) = "P2" : Qsign(60) = 1
            QLoadscale(61) = "P3" : Qsign(61) = 1
            QLoadscale(62) = "P4" : Qsign(62) = 1
            QLoadscale(63) = "P5" : Qsign(63) = 1
            QLoadscale(64) = "P6" : Qsign(64) = 1
            QLoadscale(65) = "P7" : Qsign(65) = 1
            ' All seven P items in this cycle (59 to 65) count for their scales. They are the only
            ' P group in this variant with no -1 sign.
            QLoadscale(66) = "L" : Qsign(66) = -1
            ' Fourth cycle, 67 to 88, with -1 at 69, 85 and 88.
            QLoadscale(67) = "E1" : Qsign(67) = 1
            QLoadscale(68) = "E2" : Qsign(68) = 1
            QLoadscale(69) = "E3" : Qsign(69) = -1
            QLoadscale(70) = "E4" : Qsign(70) = 1
            QLoadscale(71) = "E5" : Qsign(71) = 1
            QLoadscale(72) = "E6" : Qsign(72) = 1
            QLoadscale(73) = "E7" : Qsign(73) = 1

            QLoadscale(74) = "N1" : Qsign(74) = 1
            QLoadscale(75) = "N2" : Qsign(75) = 1
            QLoadscale(76) = "N3" : Qsign(76) = 1
            QLoadscale(77) = "N4" : Qsign(77) = 1
            QLoadscale(78) = "N5" : Qsign(78) = 1
            QLoadscale(79) = "N6" : Qsign(79) = 1
            QLoadscale(80) = "N7" : Qsign(80) = 1

            QLoadscale(81) = "P1" : Qsign(81) = 1
            QLoadscale(82) = "P2" : Qsign(82) = 1
            QLoadscale(83) = "P3" : Qsign(83) = 1
            QLoadscale(84) = "P4" : Qsign(84) = 1
            QLoadscale(85) = "P5" : Qsign(85) = -1
            QLoadscale(86) = "P6" : Qsign(86) = 1
            QLoadscale(87) = "P7" : Qsign(87) = 1
            QLoadscale(88) = "L" : Qsign(88) = -1
            ' Fifth cycle, 89 to 110, with -1 at 92, 104, 106, 109 and 110. 109 is P7 with -1
            ' here, yet it is the one P7 index with sign 1 in variant "12".
            QLoadscale(89) = "E1" : Qsign(89) = 1
            QLoadscale(90) = "E2" : Qsign(90) = 1
            QLoadscale(91) = "E3" : Qsign(91) = 1
            QLoadscale(92) = "E4" : Qsign(92) = -1
            QLoadscale(93) = "E5" : Qsign(93) = 1
            QLoadscale(94) = "E6" : Qsign(94) = 1
            QLoadscale(95) = "E7" : Qsign(95) = 1

            QLoadscale(96) = "N1" : Qsign(96) = 1
            QLoadscale(97) = "N2" : Qsign(97) = 1
            QLoadscale(98) = "N3" : Qsign(98) = 1
            QLoadscale(99) = "N4" : Qsign(99) = 1
            QLoadscale(100) = "N5" : Qsign(100) = 1
            QLoadscale(101) = "N6" : Qsign(101) = 1
            QLoadscale(102) = "N7" : Qsign(102) = 1

            QLoadscale(103) = "P1" : Qsign(103) = 1
            QLoadscale(104) = "P2" : Qsign(104) = -1
            QLoadscale(105) = "P3" : Qsign(105) = 1
            QLoadscale(106) = "P4" : Qsign(106) = -1
            QLoadscale(107) = "P5" : Qsign(107) = 1
            QLoadscale(108) = "P6" : Qsign(108) = 1
            QLoadscale(109) = "P7" : Qsign(109) = -1
            QLoadscale(110) = "L" : Qsign(110) = -1
            ' Sixth and last cycle, 111 to 132, with -1 at 127, 131 and 132. Every E and N item in
            ' it carries sign 1, so 111 (E1) and 120 (N3), both -1 in variant "12", count for
            ' their scales here.
            QLoadscale(111) = "E1" : Qsign(111) = 1
            QLoadscale(112) = "E2" : Qsign(112) = 1
            QLoadscale(113) = "E3" : Qsign(113) = 1
            QLoadscale(114) = "E4" : Qsign(114) = 1
            QLoadscale(115) = "E5" : Qsign(115) = 1
            QLoadscale(116) = "E6" : Qsign(116) = 1
            QLoadscale(117) = "E7" : Qsign(117) = 1

            QLoadscale(118) = "N1" : Qsign(118) = 1
            QLoadscale(119) = "N2" : Qsign(119) = 1
            QLoadscale(120) = "N3" : Qsign(120) = 1
            QLoadscale(121) = "N4" : Qsign(121) = 1
            QLoadscale(122) = "N5" : Qsign(122) = 1
            QLoadscale(123) = "N6" : Qsign(123) = 1
            QLoadscale(124) = "N7" : Qsign(124) = 1

            QLoadscale(125) = "P1" : Qsign(125) = 1
            QLoadscale(126) = "P2" : Qsign(126) = 1
            QLoadscale(127) = "P3" : Qsign(127) = -1
            QLoadscale(128) = "P4" : Qsign(128) = 1
            QLoadscale(129) = "P5" : Qsign(129) = 1
            QLoadscale(130) = "P6" : Qsign(130) = 1
            QLoadscale(131) = "P7" : Qsign(131) = -1
            ' 132 is 3 times 44, the end of the standard table's third block. Within 1 to 132,
            ' both layouts give each scale 6 indices, so each scale still totals 20 after this
            ' rewrite. At the seam, 134 stays E1 with sign 1 from the standard table, even though
            ' (134 - 1) Mod 22 would give E2.
            QLoadscale(132) = "L" : Qsign(132) = -1



        End If
    End Sub

End Module
