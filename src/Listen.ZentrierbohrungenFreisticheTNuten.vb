' Supplies fixed lookup tables for centre holes, undercuts and T-slots. Each table is returned as
' an object holding a description, a header and a data string. Daten packs rows separated by "♪"
' and cells separated by "|", in the same order as the "|"-separated column names in Überschrift.
' Numbers use a decimal comma and are padded with spaces for alignment. The two functions that
' take Wahl pick one table by its key; the T-slot function has a single table.
Partial Module Listen

    Public Function ZentrierbohrungsListen(ByVal Wahl As String) As LiZentr
        ' >>>>> enthält die Tabellen
        Dim Zeile2$ = "    -   "
        ZentrierbohrungsListen = New LiZentr
        ' Only these four keys fill the result; any other Wahl returns the new LiZentr with none
        ' of its three fields assigned here.
        Select Case Wahl
            Case "ISO6411R"
                ZentrierbohrungsListen.Beschreibung = Sp.Zen(1) & vbCrLf &
                                                Zeile2 & Sp.Zen(7) & vbCrLf &
                                                Zeile2 & Sp.Zen(8) & vbCrLf &
                                                Zeile2 & Sp.Zen(15)
                ZentrierbohrungsListen.Überschrift = "d1|d2|t|a"
                ' There are fourteen rows, and the last has no trailing "♪", so splitting on "♪"
                ' gives exactly 14 rows of four cells. For example, the first row yields " 0,5 ",
                ' " 1,06", " 1,4" and "2" for d1, d2, t and a.
                ZentrierbohrungsListen.Daten =
" 0,5 | 1,06| 1,4|2♪" &
" 0,8 | 1,7 | 1,5|2,5♪" &
" 1   | 2,12| 1,9|3♪" &
" 1,25| 2,65| 2,3|4♪" &
" 1,6 | 3,35| 2,9|5♪" &
" 2   | 4,25| 3,7|6♪" &
" 2,5 | 5,3 | 4,6|7♪" &
" 3,15| 6,7 | 5,8|9♪" &
" 4   | 8,5 | 7,4|11♪" &
" 5   |10,6 | 9,2|14♪" &
" 6,3 |13,2 |11,4|18♪" &
" 8   |17   |14,7|22♪" &
"10   |21,2 |18,3|28♪" &
"12,5 |26,5 |23,6|36"
            Case "ISO6411A"
                ZentrierbohrungsListen.Beschreibung = Sp.Zen(2) & vbCrLf &
                                                Zeile2 & Sp.Zen(9) & vbCrLf &
                                                Zeile2 & Sp.Zen(8) & vbCrLf &
                                                Zeile2 & Sp.Zen(16)
                ZentrierbohrungsListen.Überschrift = "d1|d2|t|a"
                ' This table has the same four columns as ISO6411R but extends to 20 rows, up to
                ' d1 = 50.
                ZentrierbohrungsListen.Daten =
" 0,5 |  1,06| 1  | 2♪" &
" 0,8 |  1,7 | 1,5| 2,5♪" &
" 1   |  2,12| 1,9| 3♪" &
" 1,25|  2,65| 2,3| 4♪" &
" 1,6 |  3,35| 2,9| 5♪" &
" 2   |  4,25| 3,7| 6♪" &
" 2,5 |  5,3 | 4,6| 7♪" &
" 3,15|  6,7 | 5,9| 9♪" &
" 4   |  8,5 | 7,4| 11♪" &
" 5   | 10,6 | 9,2| 14♪" &
" 6,3 | 13,2 |11,5| 18♪" &
" 8   | 17   |14,8| 22♪" &
"10   | 21,2 |18,4| 28♪" &
"12,5 | 26,5 |23,6| 36♪" &
"16   | 33,5 |30  | 45♪" &
"20   | 42,5 |37,5| 56♪" &
"25   | 53   |47,5| 71♪" &
"31,5 | 67   |60  | 90♪" &
"40   | 85   |75  |112♪" &
"50   |106   |95  |140"
            Case "ISO6411B"
                ZentrierbohrungsListen.Beschreibung = Sp.Zen(3) & vbCrLf &
                                                Zeile2 & Sp.Zen(9) & vbCrLf &
                                                Zeile2 & Sp.Zen(10) & vbCrLf &
                                                Zeile2 & Sp.Zen(17)
                ZentrierbohrungsListen.Überschrift = "d1|d2|d3|t|a|b"
                ' This table has six columns instead of four, and its 18 rows start at d1 = 1
                ' rather than 0,5.
                ZentrierbohrungsListen.Daten =
" 1   |  2,12|  3,15|  2,2|  3,5|0,3♪" &
" 1,25|  2,65|  4   |  2,7|  4,5|0,4♪" &
" 1,6 |  3,35|  5   |  3,4|  5,5|0,5♪" &
" 2   |  4,25|  6,3 |  4,3|  6,6|0,6♪" &
" 2,5 |  5,3 |  8   |  5,4|  8,3|0,8♪" &
" 3,15|  6,7 | 10   |  6,8| 10  |0,9♪" &
" 4   |  8,5 | 12,5 |  8,6| 12,7|1,2♪" &
" 5   | 10,6 | 16   | 10,8| 15,6|1,6♪" &
" 6,3 | 13,2 | 18   | 12,9| 20  |1,4♪" &
" 8   | 17   | 22,4 | 16,4| 25  |1,6♪" &
"10   | 21,2 | 28   | 20,4| 31  |2♪" &
"12,5 | 26,5 | 33,5 | 25,6| 38  |2♪" &
"16   | 33,5 | 42,5 | 32,6| 48  |2,6♪" &
"20   | 42,5 | 53   | 40,5| 60  |3♪" &
"25   | 53   | 63   | 50,4| 75  |2,9♪" &
"31,5 | 67   | 80   | 63,8| 95  |3,8♪" &
"40   | 85   |100   | 79,3|118  |4,3♪" &
"50   |106   |125   |100,5|150  |5,5"
            Case "ISO6411C"
                ' This description has only three lines, where the other forms have four.
                ZentrierbohrungsListen.Beschreibung = Sp.Zen(4) & vbCrLf &
                                                Zeile2 & Sp.Zen(9) & vbCrLf &
                                                Zeile2 & Sp.Zen(11)
                ZentrierbohrungsListen.Überschrift = "d1|d2|d4|d5|t|a|b"
                ' Some cells keep trailing spaces, such as " 3  " in the d1 = 8 row, so cell text
                ' needs trimming before it is converted.
                ZentrierbohrungsListen.Daten =
" 1   |  2,12|  4,5|  5  |  1,9|  3,5| 0,4♪" &
" 1,25|  2,65|  5,3|  6  |  2,3|  4,5| 0,6♪" &
" 1,6 |  3,35|  6,3|  7,1|  2,9|  5,5| 0,7♪" &
" 2   |  4,25|  7,5|  8,5|  3,7|  6,6| 0,9♪" &
" 2,5 |  5,3 |  9  | 10  |  4,6|  8,3| 0,9♪" &
" 3,15|  6,7 | 11,2| 12,5|  5,9| 10  | 1,1♪" &
" 4   |  8,5 | 14  | 16  |  7,4| 12,7| 1,7♪" &
" 5   | 10,6 | 18  | 20  |  9,2| 15,6| 1,7♪" &
" 6,3 | 13,2 | 22,7| 25  | 11,5| 20  | 2,3♪" &
" 8   | 17   | 28  | 31,5| 14,8| 25  | 3  ♪" &
"10   | 21,2 | 35,5| 40  | 18,7| 31  | 3,9♪" &
"12,5 | 26,5 | 45  | 50  | 23,6| 42,5| 4,3♪" &
"16   | 33,5 | 56  | 63  | 30  | 53  | 6,1♪" &
"20   | 42,5 | 71  | 80  | 37,5| 67  | 7,8♪" &
"25   | 53   | 90  |100  | 47,5| 85  | 8,7♪" &
"31,5 | 67   |112  |125  | 60  |106  |11,3♪" &
"40   | 85   |140  |160  | 75  |132  |17,3♪" &
"50   |106   |180  |200  | 95  |170  |17,3"
        End Select
    End Function

    ''' <summary>
    ''' Selects by Wahl in the same way as ZentrierbohrungsListen; an unmatched key leaves the
    ''' LiFrei fields unset here.
    ''' </summary>
    Public Function FreistichListen(ByVal Wahl As String) As LiFrei
        ' >>>>> enthält die Tabellen
        FreistichListen = New LiFrei
        Select Case Wahl
            Case "DIN509E"
                FreistichListen.Beschreibung = Sp.Fre(0) & " " & Sp.Fre(1) & vbCrLf & Sp.Fre(7)
                ' The first two column names come from Sp.Fre(11) and Sp.Fre(12); the remaining
                ' names are literal.
                FreistichListen.Überschrift = Sp.Fre(11) & "|" & Sp.Fre(12) & "|R|t1|f|eW"
                ' Each row ends with "|" before "♪", so the final eW cell is either empty or "*".
                ' This gives six cells per row, matching the six header names. A "-" in the second
                ' column is text rather than a number, so code that converts cells must allow for
                ' it.
                FreistichListen.Daten =
"  1|  3|0,2|0,1|1,0|♪" &
"  3| 18|0,4|0,2|2,0|♪" &
" 10| 18|0,6|0,2|2,0|♪" &
" 18| 80|0,6|0,3|2,5|♪" &
" 18| 80|0,8|0,3|2,5|♪" &
" 18| 50|1,0|0,2|2,5|*♪" &
" 80| - |1,0|0,4|4,0|♪" &
" 18| 50|1,2|0,2|2,5|*♪" &
" 80| - |1,2|0,4|4,0|*♪" &
" 50| 80|1,6|0,3|4,0|*♪" &
" 90|125|2,5|0,4|5,0|*♪" &
"125| - |4,0|0,5|7,0|*"

            Case "DIN509F"
                FreistichListen.Beschreibung = Sp.Fre(0) & " " & Sp.Fre(2) & vbCrLf & Sp.Fre(8)
                ' This header has eight names, matching the seven values plus the trailing eW cell
                ' in each row below.
                FreistichListen.Überschrift = Sp.Fre(11) & "|" & Sp.Fre(12) & "|R|t1|t2|f|g|eW"
                FreistichListen.Daten =
"  1|  3|0,2|0,1|0,1|1,0|0,9|♪" &
"  3| 18|0,4|0,2|0,2|2,0|1,1|♪" &
" 10| 18|0,6|0,2|0,1|2,0|1,4|♪" &
" 18| 80|0,6|0,3|0,2|2,5|2,1|♪" &
" 18| 80|0,8|0,3|0,2|2,5|2,4|♪" &
" 18| 50|1,0|0,2|0,1|2,5|1,8|*♪" &
" 80| - |1,0|0,4|0,3|4,0|3,2|♪" &
" 18| 50|1,2|0,2|0,1|2,5|2,0|*♪" &
" 80| - |1,2|0,4|0,3|4,0|3,4|*♪" &
" 50| 80|1,6|0,3|0,2|4,0|3,1|*♪" &
" 90|125|2,5|0,4|0,3|5,0|4,8|*♪" &
"125| - |4,0|0,5|0,3|7,0|6,4|*"

            Case "DIN509G"
                FreistichListen.Beschreibung = Sp.Fre(0) & " " & Sp.Fre(3) & vbCrLf & Sp.Fre(9)
                FreistichListen.Überschrift = Sp.Fre(11) & "|" & Sp.Fre(12) & "|R|t1|t2|g|f"
                ' This is a single row with no "♪", so it splits into one row of seven cells;
                ' unlike E, F and H, this table has no eW column.
                FreistichListen.Daten =
"  3|  18|0,4|0,2|0,2|1,2|1,0"
            Case "DIN509H"
                FreistichListen.Beschreibung = Sp.Fre(0) & " " & Sp.Fre(4) & vbCrLf & Sp.Fre(10)
                FreistichListen.Überschrift = Sp.Fre(11) & "|" & Sp.Fre(12) & "|R|t1|t2|g|f|eW"
                ' Both rows carry an eW cell, empty in the first and "*" in the second, giving
                ' eight cells to match the header.
                FreistichListen.Daten =
" 18|  80|0,8|0,3|0,05|1,1|2,0|♪" &
" 18|  50|1,2|0,3|0,05|1,5|2,5|*"
        End Select
    End Function

    Public Function TNutenListen() As LiTnut
        ' >>>>> enthält die Tabellen
        TNutenListen.Beschreibung = "T-Nuten DIN650"
        TNutenListen.Überschrift = "a|b|c|h max|h min|n|r1|r2"
        ' There are seventeen rows of eight cells, in the order a, b, c, h max, h min, n, r1 and
        ' r2; the last row again omits the trailing "♪".
        TNutenListen.Daten =
" 5|  10| 3| 10| 8|1,0|0,6|1,0♪" &
" 6|  11| 5| 13|11|1,0|0,6|1,0♪" &
" 8|14,5| 7| 18|15|1,0|0,6|1,0♪" &
"10|  16| 7| 21|17|1,0|0,6|1,0♪" &
"12|  19| 8| 25|20|1,0|0,6|1,0♪" &
"14|  23| 9| 28|23|1,6|0,6|1,6♪" &
"16|  27|11| 30|27|1,6|0,6|1,6♪" &
"18|  30|12| 36|30|1,6|1,0|1,6♪" &
"20|  34|14| 38|34|1,6|1,0|2,5♪" &
"22|  37|16| 45|38|1,6|1,0|2,5♪" &
"24|  42|18| 48|42|1,6|1,0|2,5♪" &
"28|  46|20| 56|48|1,6|1,0|2,5♪" &
"32|  53|22| 63|55|2,5|1,0|2,5♪" &
"36|  56|25| 71|61|2,5|1,0|2,5♪" &
"42|  68|32| 85|74|2,5|1,6|4,0♪" &
"48|  80|36| 95|84|2,5|2,0|6,0♪" &
"54|  90|40|106|94|2,5|2,0|6,0"
    End Function

End Module
