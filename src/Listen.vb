' Supplies fixed lookup data: RAL color entries with RGB values, drawing scales with their numeric
' factors, point angles loaded into a ComboBox, and a table of hole diameters with column
' headings. Each routine builds its result from literals and mixes in text from Sp.RAL, Sp.Mass or
' Sp.Sw at fixed indices. None of them keeps state between calls, so they can run in any order,
' and each call rebuilds its result. The two string tables share a layout in which records are
' separated by "♪" and fields by "|", so a reader splits on those two characters.
Partial Module Listen

    ''' <summary>
    ''' Returns a flat array read in steps of three. Element 3k is the code text, 3k+1 the text from
    ''' Sp.RAL and 3k+2 the color as "R,G,B", with each part from 0 to 255. For example, the first
    ''' triple is "RAL 1000", Sp.RAL(0), "214,199,148", giving R=214, G=199, B=148. Codes appear in
    ''' ascending order and unlisted codes are simply absent, so a position in this array is not the
    ''' same as the Sp.RAL index.
    ''' </summary>
    Function RalListen() As String()
        ' Within each thousand group the Sp.RAL index grows by the same step as the code, so gaps
        ' in codes leave gaps in indices: RAL 1007 uses 7 and RAL 1011 uses 11. Each group starts
        ' at its own base (2000 at 43, 3000 at 62, 4001 at 100, 5000 at 117, 6000 at 149, 7000 at
        ' 193, 8000 at 247). RAL 9001 at 277 directly follows RAL 8029 at 276.
        Return {"RAL 1000", Sp.RAL(0), "214,199,148" _
                 , "RAL 1001", Sp.RAL(1), "217,186,140" _
                 , "RAL 1002", Sp.RAL(2), "214,176,117" _
                 , "RAL 1003", Sp.RAL(3), "252,176,117" _
                 , "RAL 1004", Sp.RAL(4), "252,163,41" _
                 , "RAL 1005", Sp.RAL(5), "201,135,33" _
                 , "RAL 1006", Sp.RAL(6), "224,130,31" _
                 , "RAL 1007", Sp.RAL(7), "227,122,79" _
                 , "RAL 1011", Sp.RAL(11), "173,122,79" _
                 , "RAL 1012", Sp.RAL(12), "227,184,56" _
                 , "RAL 1013", Sp.RAL(13), "255,245,227" _
                 , "RAL 1014", Sp.RAL(14), "240,214,171" _
                 , "RAL 1015", Sp.RAL(15), "252,235,204" _
                 , "RAL 1016", Sp.RAL(16), "255,245,66" _
                 , "RAL 1017", Sp.RAL(17), "255,171,89" _
                 , "RAL 1018", Sp.RAL(18), "255,214,77" _
                 , "RAL 1019", Sp.RAL(19), "163,140,122" _
                 , "RAL 1020", Sp.RAL(20), "156,143,97" _
                 , "RAL 1021", Sp.RAL(21), "252,189,31" _
                 , "RAL 1023", Sp.RAL(23), "252,184,33" _
                 , "RAL 1024", Sp.RAL(24), "181,140,79" _
                 , "RAL 1026", Sp.RAL(26), "255,255,10" _
                 , "RAL 1027", Sp.RAL(27), "153,117,33" _
                 , "RAL 1028", Sp.RAL(28), "255,140,26" _
                 , "RAL 1032", Sp.RAL(32), "227,163,41" _
                 , "RAL 1033", Sp.RAL(33), "255,148,54" _
                 , "RAL 1034", Sp.RAL(34), "247,153,92" _
                 , "RAL 1035", Sp.RAL(35), "162,153,133" _
                 , "RAL 1036", Sp.RAL(36), "146,117,73" _
                 , "RAL 1037", Sp.RAL(37), "238,162,5" _
                 , "RAL 2000", Sp.RAL(43), "224,94,31" _
                 , "RAL 2001", Sp.RAL(44), "186,46,33" _
                 , "RAL 2002", Sp.RAL(45), "204,36,28" _
                 , "RAL 2003", Sp.RAL(46), "255,99,54" _
                 , "RAL 2004", Sp.RAL(47), "242,59,28" _
                 , "RAL 2005", Sp.RAL(48), "252,28,20" _
                 , "RAL 2007", Sp.RAL(50), "255,117,33" _
                 , "RAL 2008", Sp.RAL(51), "250,79,41" _
                 , "RAL 2009", Sp.RAL(52), "235,59,28" _
                 , "RAL 2010", Sp.RAL(53), "212,69,41" _
                 , "RAL 2011", Sp.RAL(54), "237,92,41" _
                 , "RAL 2012", Sp.RAL(55), "222,82,71" _
                 , "RAL 2013", Sp.RAL(56), "149,69,39" _
                 , "RAL 3000", Sp.RAL(62), "171,31,28" _
                 , "RAL 3001", Sp.RAL(63), "163,23,26" _
                 , "RAL 3002", Sp.RAL(64), "163,26,26" _
                 , "RAL 3003", Sp.RAL(65), "138,18,20" _
                 , "RAL 3004", Sp.RAL(66), "105,15,20" _
                 , "RAL 3005", Sp.RAL(67), "79,18,26" _
                 , "RAL 3007", Sp.RAL(69), "46,18,26" _
                 , "RAL 3009", Sp.RAL(70), "94,33,33" _
                 , "RAL 3011", Sp.RAL(71), "120,20,23" _
                 , "RAL 3012", Sp.RAL(72), "204,130,115" _
                 , "RAL 3013", Sp.RAL(73), "150,31,28" _
                 , "RAL 3014", Sp.RAL(74), "217,102,117" _
                 , "RAL 3015", Sp.RAL(75), "232,156,181" _
                 , "RAL 3016", Sp.RAL(76), "166,36,38" _
                 , "RAL 3017", Sp.RAL(77), "209,54,84" _
                 , "RAL 3018", Sp.RAL(78), "207,41,66" _
                 , "RAL 3020", Sp.RAL(80), "99,23,18" _
                 , "RAL 3022", Sp.RAL(82), "217,89,79" _
                 , "RAL 3024", Sp.RAL(84), "252,10,28" _
                 , "RAL 3026", Sp.RAL(86), "252,20,20" _
                 , "RAL 3027", Sp.RAL(87), "181,18,51" _
                 , "RAL 3028", Sp.RAL(88), "231,37,18" _
                 , "RAL 3031", Sp.RAL(91), "166,28,46" _
                 , "RAL 3032", Sp.RAL(92), "112,21,33" _
                 , "RAL 3033", Sp.RAL(93), "178,76,67" _
                 , "RAL 4001", Sp.RAL(100), "130,64,128" _
                 , "RAL 4002", Sp.RAL(101), "143,38,64" _
                 , "RAL 4003", Sp.RAL(102), "201,56,140" _
                 , "RAL 4004", Sp.RAL(103), "92,8,43" _
                 , "RAL 4005", Sp.RAL(104), "99,61,156" _
                 , "RAL 4006", Sp.RAL(105), "145,15,102" _
                 , "RAL 4007", Sp.RAL(106), "56,10,46" _
                 , "RAL 4008", Sp.RAL(107), "125,31,122" _
                 , "RAL 4009", Sp.RAL(108), "158,115,148" _
                 , "RAL 4010", Sp.RAL(109), "191,23,115" _
                 , "RAL 4011", Sp.RAL(110), "135,114,161" _
                 , "RAL 4012", Sp.RAL(111), "107,104,128" _
                 , "RAL 5000", Sp.RAL(117), "23,51,107" _
                 , "RAL 5001", Sp.RAL(118), "10,51,84" _
                 , "RAL 5002", Sp.RAL(119), "0,15,117" _
                 , "RAL 5003", Sp.RAL(120), "0,23,69" _
                 , "RAL 5004", Sp.RAL(121), "3,13,31" _
                 , "RAL 5005", Sp.RAL(122), "0,46,122" _
                 , "RAL 5007", Sp.RAL(124), "38,79,135" _
                 , "RAL 5008", Sp.RAL(125), "26,41,56" _
                 , "RAL 5009", Sp.RAL(126), "23,69,122" _
                 , "RAL 5010", Sp.RAL(127), "0,43,112" _
                 , "RAL 5011", Sp.RAL(128), "3,20,46" _
                 , "RAL 5012", Sp.RAL(129), "41,115,184" _
                 , "RAL 5013", Sp.RAL(130), "0,18,69" _
                 , "RAL 5014", Sp.RAL(131), "77,105,153" _
                 , "RAL 5015", Sp.RAL(132), "23,97,171" _
                 , "RAL 5017", Sp.RAL(134), "0,59,128" _
                 , "RAL 5018", Sp.RAL(135), "56,148,130" _
                 , "RAL 5019", Sp.RAL(136), "10,66,120" _
                 , "RAL 5020", Sp.RAL(137), "5,51,51" _
                 , "RAL 5021", Sp.RAL(138), "26,122,99" _
                 , "RAL 5022", Sp.RAL(139), "0,8,79" _
                 , "RAL 5023", Sp.RAL(140), "46,82,143" _
                 , "RAL 5024", Sp.RAL(141), "87,140,181" _
                 , "RAL 5025", Sp.RAL(142), "41,100,120" _
                 , "RAL 5026", Sp.RAL(143), "16,44,84" _
                 , "RAL 6000", Sp.RAL(149), "51,120,84" _
                 , "RAL 6001", Sp.RAL(150), "38,102,84" _
                 , "RAL 6002", Sp.RAL(151), "38,87,33" _
                 , "RAL 6003", Sp.RAL(152), "61,69,46" _
                 , "RAL 6004", Sp.RAL(153), "13,59,46" _
                 , "RAL 6005", Sp.RAL(154), "10,56,31" _
                 , "RAL 6006", Sp.RAL(155), "41,43,36" _
                 , "RAL 6007", Sp.RAL(156), "28,38,23" _
                 , "RAL 6008", Sp.RAL(157), "33,33,26" _
                 , "RAL 6009", Sp.RAL(158), "32,41,28" _
                 , "RAL 6010", Sp.RAL(159), "54,105,38" _
                 , "RAL 6011", Sp.RAL(160), "94,125,79" _
                 , "RAL 6012", Sp.RAL(161), "31,46,43" _
                 , "RAL 6013", Sp.RAL(162), "117,115,79" _
                 , "RAL 6014", Sp.RAL(163), "51,48,38" _
                 , "RAL 6015", Sp.RAL(164), "41,43,38" _
                 , "RAL 6016", Sp.RAL(165), "15,112,51" _
                 , "RAL 6017", Sp.RAL(166), "64,130,54" _
                 , "RAL 6018", Sp.RAL(167), "79,168,51" _
                 , "RAL 6019", Sp.RAL(168), "191,227,186" _
                 , "RAL 6020", Sp.RAL(169), "38,56,41" _
                 , "RAL 6021", Sp.RAL(170), "133,166,122" _
                 , "RAL 6022", Sp.RAL(171), "43,38,28" _
                 , "RAL 6024", Sp.RAL(173), "36,145,64" _
                 , "RAL 6025", Sp.RAL(174), "74,110,51" _
                 , "RAL 6026", Sp.RAL(175), "10,92,51" _
                 , "RAL 6027", Sp.RAL(176), "125,204,189" _
                 , "RAL 6028", Sp.RAL(177), "38,74,51" _
                 , "RAL 6029", Sp.RAL(178), "18,120,38" _
                 , "RAL 6032", Sp.RAL(181), "41,138,64" _
                 , "RAL 6033", Sp.RAL(182), "66,140,120" _
                 , "RAL 6034", Sp.RAL(183), "125,189,181" _
                 , "RAL 6035", Sp.RAL(184), "27,84,44" _
                 , "RAL 6036", Sp.RAL(185), "0,93,76" _
                 , "RAL 6037", Sp.RAL(186), "37,231,17" _
                 , "RAL 6038", Sp.RAL(187), "0,247,0" _
                 , "RAL 7000", Sp.RAL(193), "115,133,145" _
                 , "RAL 7001", Sp.RAL(194), "135,148,166" _
                 , "RAL 7002", Sp.RAL(195), "122,117,97" _
                 , "RAL 7003", Sp.RAL(196), "112,112,97" _
                 , "RAL 7004", Sp.RAL(197), "156,156,166" _
                 , "RAL 7005", Sp.RAL(198), "97,105,105" _
                 , "RAL 7006", Sp.RAL(199), "107,97,87" _
                 , "RAL 7008", Sp.RAL(201), "105,84,56" _
                 , "RAL 7009", Sp.RAL(202), "77,82,74" _
                 , "RAL 7010", Sp.RAL(203), "74,79,74" _
                 , "RAL 7011", Sp.RAL(204), "64,74,84" _
                 , "RAL 7012", Sp.RAL(205), "74,84,89" _
                 , "RAL 7013", Sp.RAL(206), "71,66,56" _
                 , "RAL 7015", Sp.RAL(208), "61,66,82" _
                 , "RAL 7016", Sp.RAL(209), "38,46,56" _
                 , "RAL 7021", Sp.RAL(214), "26,33,41" _
                 , "RAL 7022", Sp.RAL(215), "61,61,59" _
                 , "RAL 7023", Sp.RAL(216), "122,125,117" _
                 , "RAL 7024", Sp.RAL(217), "48,56,69" _
                 , "RAL 7026", Sp.RAL(219), "38,51,56" _
                 , "RAL 7030", Sp.RAL(223), "145,143,135" _
                 , "RAL 7031", Sp.RAL(224), "77,92,107" _
                 , "RAL 7032", Sp.RAL(225), "189,186,171" _
                 , "RAL 7033", Sp.RAL(226), "122,130,117" _
                 , "RAL 7034", Sp.RAL(227), "143,135,112" _
                 , "RAL 7035", Sp.RAL(228), "212,217,219" _
                 , "RAL 7036", Sp.RAL(229), "158,150,156" _
                 , "RAL 7037", Sp.RAL(230), "122,125,128" _
                 , "RAL 7038", Sp.RAL(231), "186,189,186" _
                 , "RAL 7039", Sp.RAL(232), "97,94,89" _
                 , "RAL 7040", Sp.RAL(233), "158,163,176" _
                 , "RAL 7042", Sp.RAL(235), "143,150,153" _
                 , "RAL 7043", Sp.RAL(236), "64,69,69" _
                 , "RAL 7044", Sp.RAL(237), "194,191,184" _
                 , "RAL 7045", Sp.RAL(238), "143,148,158" _
                 , "RAL 7046", Sp.RAL(239), "120,130,140" _
                 , "RAL 7047", Sp.RAL(240), "217,214,219" _
                 , "RAL 7048", Sp.RAL(241), "136,129,117" _
                 , "RAL 8000", Sp.RAL(247), "125,92,56" _
                 , "RAL 8001", Sp.RAL(248), "145,82,56" _
                 , "RAL 8002", Sp.RAL(249), "110,59,48" _
                 , "RAL 8003", Sp.RAL(250), "115,59,36" _
                 , "RAL 8004", Sp.RAL(251), "133,56,43" _
                 , "RAL 8007", Sp.RAL(254), "94,51,31" _
                 , "RAL 8008", Sp.RAL(255), "99,61,36" _
                 , "RAL 8011", Sp.RAL(258), "71,38,28" _
                 , "RAL 8012", Sp.RAL(259), "84,31,31" _
                 , "RAL 8014", Sp.RAL(261), "56,38,28" _
                 , "RAL 8015", Sp.RAL(262), "77,31,28" _
                 , "RAL 8016", Sp.RAL(263), "61,31,28" _
                 , "RAL 8017", Sp.RAL(264), "46,28,28" _
                 , "RAL 8019", Sp.RAL(266), "43,38,41" _
                 , "RAL 8022", Sp.RAL(269), "13,8,13" _
                 , "RAL 8023", Sp.RAL(270), "156,69,41" _
                 , "RAL 8024", Sp.RAL(271), "110,64,48" _
                 , "RAL 8025", Sp.RAL(272), "102,74,61" _
                 , "RAL 8028", Sp.RAL(275), "64,46,33" _
                 , "RAL 8029", Sp.RAL(276), "119,60,39" _
                 , "RAL 9001", Sp.RAL(277), "255,252,240" _
                 , "RAL 9002", Sp.RAL(278), "240,237,230" _
                 , "RAL 9003", Sp.RAL(279), "255,255,255" _
                 , "RAL 9004", Sp.RAL(280), "28,28,33" _
                 , "RAL 9005", Sp.RAL(281), "3,5,10" _
                 , "RAL 9006", Sp.RAL(282), "166,171,181" _
                 , "RAL 9007", Sp.RAL(283), "125,122,120" _
                 , "RAL 9010", Sp.RAL(286), "250,255,255" _
                 , "RAL 9011", Sp.RAL(287), "13,18,26" _
                 , "RAL 9016", Sp.RAL(292), "252,255,255" _
                 , "RAL 9017", Sp.RAL(293), "20,23,28" _
                 , "RAL 9018", Sp.RAL(294), "219,227,222" _
                 , "RAL 9022", Sp.RAL(298), "156,156,156" _
                 , "RAL 9023", Sp.RAL(299), "125,129,130" _
                 }
    End Function

    ''' <summary>
    ''' Returns all scales as one string. Each entry ends in "|", entries are separated by "♪", and
    ''' each holds an eleven-character label and an eleven-character factor with six decimals. The
    ''' factor is the left number divided by the right, so "1:2,5" gives 1/2.5 = 0.400000 and
    ''' "200:1" gives 200.000000. The label uses a decimal comma while the factor uses a point.
    ''' </summary>
    Public Function Maßstab() As String
        ' The first entry has no leading "♪" and the last has no trailing one, so splitting on "♪"
        ' yields one element per scale. Splitting an entry on "|" leaves an empty third field,
        ' except for 2:1, 1:1 and 1:2, where it holds the text from Sp.Mass(2), (3) and (4).
        Return "1000:1     |1000.000000|♪ 500:1     | 500.000000|♪ 200:1     | 200.000000|♪ 100:1     | 100.000000|♪  50:1     |  50.000000|♪  20:1     |  20.000000|♪  10:1     |  10.000000|♪   5:1     |   5.000000|♪   2:1     |   2.000000|" + Sp.Mass(2) + "♪   1:1     |   1.000000|" + Sp.Mass(3) + "♪   1:2     |   0.500000|" + Sp.Mass(4) + "♪   1:2,5   |   0.400000|♪   1:5     |   0.200000|♪   1:10    |   0.100000|♪   1:20    |   0.050000|♪   1:50    |   0.020000|♪   1:100   |   0.010000|♪   1:200   |   0.005000|♪   1:500   |   0.002000|♪   1:1000  |   0.001000|♪   1:2000  |   0.000500|♪   1:5000  |   0.000200|♪   1:10000 |   0.000100|♪   1:20000 |   0.000050|♪   1:50000 |   0.000020|♪   1:100000|   0.000010|♪   1:200000|   0.000005|"
    End Function
    ''' <summary>
    ''' Refills the given ComboBox in two parts. First come twelve labeled angles, each written as
    ''' the angle, three spaces and the text of Sp.Sw(2) through Sp.Sw(13). Then comes every whole
    ''' angle from 60 to 180, giving 12 + 121 = 133 items, with the plain 60° entry at index 12.
    ''' Angles such as 118° appear both labeled and plain, so the angle alone does not identify an
    ''' item.
    ''' </summary>
    Public Sub SpitzenwinkleListe(ByRef Obj As ComboBox)
        With Obj
            ' Clearing first keeps a repeated call from appending a second copy of the list.
            Obj.Items.Clear()
            Obj.Items.Add("118°   " & Sp.Sw(2))
            Obj.Items.Add("130°   " & Sp.Sw(3))
            Obj.Items.Add("140°   " & Sp.Sw(4))
            Obj.Items.Add("130°   " & Sp.Sw(5))
            Obj.Items.Add("140°   " & Sp.Sw(6))
            Obj.Items.Add("140°   " & Sp.Sw(7))
            Obj.Items.Add("118°   " & Sp.Sw(8))
            Obj.Items.Add("118°   " & Sp.Sw(9))
            ' The leading space makes " 80°" as wide as the three-digit angles, matching the
            ' PadLeft(3) used in the loop below.
            Obj.Items.Add(" 80°   " & Sp.Sw(10))
            Obj.Items.Add("140°   " & Sp.Sw(11))
            Obj.Items.Add("118°   " & Sp.Sw(12))
            Obj.Items.Add("180°   " & Sp.Sw(13))
            ' The bounds are inclusive, so both 60 and 180 are added.
            For i As Int16 = 60 To 180
                ' PadLeft(3) right-aligns the number, so 60 becomes " 60°" and 120 stays "120°";
                ' these items carry no suffix text.
                Obj.Items.Add(i.ToString.PadLeft(3) & "°")
            Next
        End With
    End Sub
    ''' <summary>
    ''' Fills a Definitionen.LiBohr through the function's own return variable, setting Daten to the
    ''' table and Überschrift to its column headings. Whatever is left in that variable at the end
    ''' is what the caller receives.
    ''' </summary>
    Public Function BohrungsListen() As Definitionen.LiBohr
        Dim n As String = ""
        With BohrungsListen
            ' Rows are separated by "♪", with none after the last, giving 26 rows. Fields are
            ' separated by "|", four per row to match the four headings in Überschrift. The first
            ' field is right-aligned to three characters and the others to four, numbers use a
            ' decimal comma, and "-" marks an empty cell, as in the 1,4 row. In every row the
            ' values rise from left to right, for example 10, then 10,5, 11,0 and 12,0.
            .Daten = "  1| 1,1| 1,2| 1,3♪" _
                        & "1,2| 1,3| 1,4| 1,5♪" _
                        & "1,4|   -| 1,6|   -♪" _
                        & "1,6| 1,7| 1,8| 2,0♪" _
                        & "1,8|   -| 2,1|   -♪" _
                        & "  2| 2,2| 2,4| 2,6♪" _
                        & "2,5| 2,7| 2,9| 3,1♪" _
                        & "  3| 3,2| 3,4| 3,6♪" _
                        & "3,5|   -| 3,9|   -♪" _
                        & "  4| 4,3| 4,5| 4,8♪" _
                        & "  5| 5,3| 5,5| 5,8♪" _
                        & "  6| 6,4| 6,6| 7,0♪" _
                        & "  8| 8,4| 9,0|10,0♪" _
                        & " 10|10,5|11,0|12,0♪" _
                        & " 12|13,0|13,5|14,5♪" _
                        & " 14|   -|15,5|   -♪" _
                        & " 16|17,0|17,5|18,5♪" _
                        & " 18|   -|20,0|   -♪" _
                        & " 20|21,0|22,0|24,0♪" _
                        & " 24|25,0|26,0|29,0♪" _
                        & " 30|31,0|33,0|35,0♪" _
                        & " 36|37,0|39,0|42,0♪" _
                        & " 42|43,0|45,0|48,0♪" _
                        & " 48|50,0|52,0|56,0♪" _
                        & " 56|58,0|62,0|66,0♪" _
                        & " 64|66,0|70,0|74,0"
            ' The first heading labels the leading column, and f, m and g label the three
            ' following ones, in the same order as each row's fields.
            .Überschrift = "für:|f|m|g"
        End With
    End Function


End Module
