''' <summary>
''' Five lookup functions each declare a local Integer array, fill it from literal assignments and
''' return one cell picked by their arguments. Every call therefore rebuilds its whole table, and no
''' state survives between calls or depends on call order. The array bounds come from ubz, sbz, lbz
''' and suz plus a fixed second bound. Because Visual Basic bounds are inclusive, an index above a
''' bound or below zero raises IndexOutOfRangeException on the final read, while any in-range cell
''' that is never assigned reads 0. In ZuordnungUB and ZuordnungSB, low columns hold per-row counts
''' of the filled cells in later columns, so a caller can read a count first and then visit exactly
''' that many cells.
''' </summary>
Module Zuordnungstabelle

    'UB
    Function ZuordnungUB(ByVal index1 As Integer, ByVal index2 As Integer) As Integer

        ' The array is declared fresh on each call, so every assignment below runs again for each
        ' lookup. Its first index runs 0 to ubz and its second runs 0 to 225. The fill writes rows
        ' 1 to 12, so a ubz below 12 makes an assignment throw before any value is returned. Row 0
        ' and columns 0 to 2 are never written and read 0.
        Dim ubztab(ubz, 225) As Integer

        ' Column 3 holds, per row, how many cells are filled starting at column 11. Row 1 runs 11
        ' to 34, which is 24 cells, and rows 2 to 12 each run 11 to 20, which is 10 cells.
        ' Changing the length of a row further down means changing its value here as well.
        ubztab(1, 3) = 24
        ubztab(2, 3) = 10
        ubztab(3, 3) = 10
        ubztab(4, 3) = 10
        ubztab(5, 3) = 10
        ubztab(6, 3) = 10
        ubztab(7, 3) = 10
        ubztab(8, 3) = 10
        ubztab(9, 3) = 10
        ubztab(10, 3) = 10
        ubztab(11, 3) = 10
        ubztab(12, 3) = 10

        ' Column 4 holds, per row, how many cells are filled starting at column 41. Traced against
        ' the blocks below, row 2 runs 41 to 56 (16 cells), row 7 runs 41 to 64 (24 cells) and row
        ' 3 runs 41 to 45 (5 cells). Every row from 1 to 12 matches its count here.
        ubztab(1, 4) = 11
        ubztab(2, 4) = 16
        ubztab(3, 4) = 5
        ubztab(4, 4) = 7
        ubztab(5, 4) = 15
        ubztab(6, 4) = 15
        ubztab(7, 4) = 24
        ubztab(8, 4) = 10
        ubztab(9, 4) = 19
        ubztab(10, 4) = 23
        ubztab(11, 4) = 20
        ubztab(12, 4) = 11

        ' Column 5 holds, per row, how many cells are filled starting at column 6, so the last
        ' filled column of row r is 5 plus this value. For example, row 11 has 5 here and fills
        ' columns 6 to 10, and row 10 has 4 and fills 6 to 9.
        ubztab(1, 5) = 3
        ubztab(2, 5) = 2
        ubztab(3, 5) = 2
        ubztab(4, 5) = 2
        ubztab(5, 5) = 3
        ubztab(6, 5) = 3
        ubztab(7, 5) = 3
        ubztab(8, 5) = 2
        ubztab(9, 5) = 2
        ubztab(10, 5) = 4
        ubztab(11, 5) = 5
        ubztab(12, 5) = 4

        ' Columns 6 onward carry one running number across all twelve rows in row order, from 1 in
        ' row 1 to 35 in row 12, so no two cells in this block share a value. Row 10's four cells
        ' get 23 to 26 because rows 1 to 9 already used 3+2+2+2+3+3+3+2+2 = 22 numbers.
        ubztab(1, 6) = 1
        ubztab(1, 7) = 2
        ubztab(1, 8) = 3

        ubztab(2, 6) = 4
        ubztab(2, 7) = 5

        ubztab(3, 6) = 6
        ubztab(3, 7) = 7

        ubztab(4, 6) = 8
        ubztab(4, 7) = 9

        ubztab(5, 6) = 10
        ubztab(5, 7) = 11
        ubztab(5, 8) = 12

        ubztab(6, 6) = 13
        ubztab(6, 7) = 14
        ubztab(6, 8) = 15

        ubztab(7, 6) = 16
        ubztab(7, 7) = 17
        ubztab(7, 8) = 18

        ubztab(8, 6) = 19
        ubztab(8, 7) = 20

        ubztab(9, 6) = 21
        ubztab(9, 7) = 22

        ubztab(10, 6) = 23
        ubztab(10, 7) = 24
        ubztab(10, 8) = 25
        ubztab(10, 9) = 26

        ubztab(11, 6) = 27
        ubztab(11, 7) = 28
        ubztab(11, 8) = 29
        ubztab(11, 9) = 30
        ubztab(11, 10) = 31

        ubztab(12, 6) = 32
        ubztab(12, 7) = 33
        ubztab(12, 8) = 34
        ubztab(12, 9) = 35

        'Index 11 bis 20
        'Deutsch
        ubztab(1, 11) = 1
        ubztab(1, 12) = 2
        ubztab(1, 13) = 3
        ubztab(1, 14) = 4
        ubztab(1, 15) = 5
        ubztab(1, 16) = 6
        ubztab(1, 17) = 7
        ubztab(1, 18) = 8
        ubztab(1, 19) = 9
        ubztab(1, 20) = 10
        ubztab(1, 21) = 11
        ubztab(1, 22) = 12
        ubztab(1, 23) = 13
        ubztab(1, 24) = 14
        ubztab(1, 25) = 15
        ubztab(1, 26) = 16
        ubztab(1, 27) = 17
        ubztab(1, 28) = 18
        ubztab(1, 29) = 19
        ubztab(1, 30) = 20
        ubztab(1, 31) = 21
        ubztab(1, 32) = 22
        ubztab(1, 33) = 23
        ubztab(1, 34) = 24
        'Mathe
        ubztab(2, 11) = 25
        ubztab(2, 12) = 26
        ubztab(2, 13) = 27
        ubztab(2, 14) = 28
        ubztab(2, 15) = 29
        ubztab(2, 16) = 30
        ubztab(2, 17) = 31
        ubztab(2, 18) = 32
        ubztab(2, 19) = 33
        ubztab(2, 20) = 34
        'Englisch
        ubztab(3, 11) = 35
        ubztab(3, 12) = 36
        ubztab(3, 13) = 37
        ubztab(3, 14) = 38
        ubztab(3, 15) = 39
        ubztab(3, 16) = 40
        ubztab(3, 17) = 41
        ubztab(3, 18) = 42
        ubztab(3, 19) = 43
        ubztab(3, 20) = 44
        'Franz
        ubztab(4, 11) = 45
        ubztab(4, 12) = 46
        ubztab(4, 13) = 47
        ubztab(4, 14) = 48
        ubztab(4, 15) = 149
        ubztab(4, 16) = 50
        ubztab(4, 17) = 51
        ubztab(4, 18) = 52
        ubztab(4, 19) = 53
        ubztab(4, 20) = 153
        'Latein
        ubztab(5, 11) = 281
        ubztab(5, 12) = 49
        ubztab(5, 13) = 54
        ubztab(5, 14) = 90
        ubztab(5, 15) = 92
        ubztab(5, 16) = 158
        ubztab(5, 17) = 159
        ubztab(5, 18) = 160
        ubztab(5, 19) = 691
        ubztab(5, 20) = 692
        'Bio
        ubztab(6, 11) = 55
        ubztab(6, 12) = 56
        ubztab(6, 13) = 57
        ubztab(6, 14) = 58
        ubztab(6, 15) = 59
        ubztab(6, 16) = 60
        ubztab(6, 17) = 61
        ubztab(6, 18) = 62
        ubztab(6, 19) = 63
        ubztab(6, 20) = 64
        'Chemie
        ubztab(7, 11) = 65
        ubztab(7, 12) = 66
        ubztab(7, 13) = 67
        ubztab(7, 14) = 68
        ubztab(7, 15) = 69
        ubztab(7, 16) = 70
        ubztab(7, 17) = 71
        ubztab(7, 18) = 72
        ubztab(7, 19) = 73
        ubztab(7, 20) = 74
        'Physik
        ubztab(8, 11) = 75
        ubztab(8, 12) = 76
        ubztab(8, 13) = 77
        ubztab(8, 14) = 78
        ubztab(8, 15) = 79
        ubztab(8, 16) = 80
        ubztab(8, 17) = 81
        ubztab(8, 18) = 82
        ubztab(8, 19) = 83
        ubztab(8, 20) = 84
        'Kunst
        ubztab(9, 11) = 85
        ubztab(9, 12) = 86
        ubztab(9, 13) = 87
        ubztab(9, 14) = 88
        ubztab(9, 15) = 89
        ubztab(9, 16) = 203
        ubztab(9, 17) = 91
        ubztab(9, 18) = 205
        ubztab(9, 19) = 93
        ubztab(9, 20) = 94
        'Musik
        ubztab(10, 11) = 95
        ubztab(10, 12) = 96
        ubztab(10, 13) = 97
        ubztab(10, 14) = 98
        ubztab(10, 15) = 99
        ubztab(10, 16) = 100
        ubztab(10, 17) = 101
        ubztab(10, 18) = 102
        ubztab(10, 19) = 103
        ubztab(10, 20) = 104
        'Geo
        ubztab(11, 11) = 105
        ubztab(11, 12) = 106
        ubztab(11, 13) = 107
        ubztab(11, 14) = 108
        ubztab(11, 15) = 109
        ubztab(11, 16) = 110
        ubztab(11, 17) = 111
        ubztab(11, 18) = 112
        ubztab(11, 19) = 113
        ubztab(11, 20) = 114
        'Geschichte
        ubztab(12, 11) = 115
        ubztab(12, 12) = 116
        ubztab(12, 13) = 117
        ubztab(12, 14) = 259
        ubztab(12, 15) = 119
        ubztab(12, 16) = 120
        ubztab(12, 17) = 121
        ubztab(12, 18) = 122
        ubztab(12, 19) = 123
        ubztab(12, 20) = 124

        'Index ab 41
        'Deutsch
        ubztab(1, 41) = 126
        ubztab(1, 42) = 128
        ubztab(1, 43) = 125
        ubztab(1, 44) = 121
        ubztab(1, 45) = 122
        ubztab(1, 46) = 107
        ubztab(1, 47) = 129
        ubztab(1, 48) = 131
        ubztab(1, 49) = 132
        ubztab(1, 50) = 133
        ubztab(1, 51) = 134

        'Mathe
        ubztab(2, 41) = 1
        ubztab(2, 42) = 2
        ubztab(2, 43) = 3
        ubztab(2, 44) = 4
        ubztab(2, 45) = 5
        ubztab(2, 46) = 6
        ubztab(2, 47) = 7
        ubztab(2, 48) = 30
        ubztab(2, 49) = 31
        ubztab(2, 50) = 32
        ubztab(2, 51) = 108
        ubztab(2, 52) = 128
        ubztab(2, 53) = 17
        ubztab(2, 54) = 55
        ubztab(2, 55) = 56
        ubztab(2, 56) = 130

        'Englisch
        ubztab(3, 41) = 8
        ubztab(3, 42) = 9
        ubztab(3, 43) = 10
        ubztab(3, 44) = 11
        ubztab(3, 45) = 12

        'Franzz
        ubztab(4, 41) = 18
        ubztab(4, 42) = 19
        ubztab(4, 43) = 124
        ubztab(4, 44) = 21
        ubztab(4, 45) = 22
        ubztab(4, 46) = 82
        ubztab(4, 47) = 84

        'Latein
        ubztab(5, 41) = 13
        ubztab(5, 42) = 14
        ubztab(5, 43) = 15
        ubztab(5, 44) = 16
        ubztab(5, 45) = 17
        ubztab(5, 46) = 18
        ubztab(5, 47) = 45
        ubztab(5, 48) = 46
        ubztab(5, 49) = 47
        ubztab(5, 50) = 86
        ubztab(5, 51) = 87
        ubztab(5, 52) = 120
        ubztab(5, 53) = 138
        ubztab(5, 54) = 123
        ubztab(5, 55) = 124

        'Bio
        ubztab(6, 41) = 50
        ubztab(6, 42) = 98
        ubztab(6, 43) = 94
        ubztab(6, 44) = 95
        ubztab(6, 45) = 96
        ubztab(6, 46) = 97
        ubztab(6, 47) = 24
        ubztab(6, 48) = 25
        ubztab(6, 49) = 26
        ubztab(6, 50) = 27
        ubztab(6, 51) = 23
        ubztab(6, 52) = 28
        ubztab(6, 53) = 29
        ubztab(6, 54) = 106
        ubztab(6, 55) = 33

        'Chemie
        ubztab(7, 41) = 99
        ubztab(7, 42) = 100
        ubztab(7, 43) = 101
        ubztab(7, 44) = 102
        ubztab(7, 45) = 103
        ubztab(7, 46) = 104
        ubztab(7, 47) = 105
        ubztab(7, 48) = 109
        ubztab(7, 49) = 110
        ubztab(7, 50) = 111
        ubztab(7, 51) = 112
        ubztab(7, 52) = 113
        ubztab(7, 53) = 114
        ubztab(7, 54) = 115
        ubztab(7, 55) = 117
        ubztab(7, 56) = 116
        ubztab(7, 57) = 119
        ubztab(7, 58) = 60
        ubztab(7, 59) = 63
        ubztab(7, 60) = 69
        ubztab(7, 61) = 70
        ubztab(7, 62) = 71
        ubztab(7, 63) = 75
        ubztab(7, 64) = 128

        'Physik
        ubztab(8, 41) = 51
        ubztab(8, 42) = 52
        ubztab(8, 43) = 53
        ubztab(8, 44) = 54
        ubztab(8, 45) = 55
        ubztab(8, 46) = 56
        ubztab(8, 47) = 86
        ubztab(8, 48) = 87
        ubztab(8, 49) = 136
        ubztab(8, 50) = 141

        'Kunst
        ubztab(9, 41) = 35
        ubztab(9, 42) = 34
        ubztab(9, 43) = 36
        ubztab(9, 44) = 37
        ubztab(9, 45) = 38
        ubztab(9, 46) = 39
        ubztab(9, 47) = 40
        ubztab(9, 48) = 41
        ubztab(9, 49) = 42
        ubztab(9, 50) = 43
        ubztab(9, 51) = 44
        ubztab(9, 52) = 45
        ubztab(9, 53) = 46
        ubztab(9, 54) = 48
        ubztab(9, 55) = 49
        ubztab(9, 56) = 28
        ubztab(9, 57) = 128
        ubztab(9, 58) = 141
        ubztab(9, 59) = 66

        'Musik
        ubztab(10, 41) = 57
        ubztab(10, 42) = 58
        ubztab(10, 43) = 59
        ubztab(10, 44) = 60
        ubztab(10, 45) = 61
        ubztab(10, 46) = 62
        ubztab(10, 47) = 63
        ubztab(10, 48) = 64
        ubztab(10, 49) = 65
        ubztab(10, 50) = 92
        ubztab(10, 51) = 67
        ubztab(10, 52) = 68
        ubztab(10, 53) = 69
        ubztab(10, 54) = 70
        ubztab(10, 55) = 71
        ubztab(10, 56) = 72
        ubztab(10, 57) = 73
        ubztab(10, 58) = 74
        ubztab(10, 59) = 75
        ubztab(10, 60) = 37
        ubztab(10, 61) = 137
        ubztab(10, 62) = 135
        ubztab(10, 63) = 118

        'Geo
        ubztab(11, 41) = 76
        ubztab(11, 42) = 77
        ubztab(11, 43) = 78
        ubztab(11, 44) = 79
        ubztab(11, 45) = 80
        ubztab(11, 46) = 81
        ubztab(11, 47) = 82
        ubztab(11, 48) = 83
        ubztab(11, 49) = 84
        ubztab(11, 50) = 128
        ubztab(11, 51) = 61
        ubztab(11, 52) = 56
        ubztab(11, 53) = 17
        ubztab(11, 54) = 120
        ubztab(11, 55) = 133
        ubztab(11, 56) = 85
        ubztab(11, 57) = 108
        ubztab(11, 58) = 123
        ubztab(11, 59) = 127
        ubztab(11, 60) = 20

        'Geschichte
        ubztab(12, 41) = 88
        ubztab(12, 42) = 89
        ubztab(12, 43) = 90
        ubztab(12, 44) = 91
        ubztab(12, 45) = 140
        ubztab(12, 46) = 93
        ubztab(12, 47) = 7
        ubztab(12, 48) = 8
        ubztab(12, 49) = 11
        ubztab(12, 50) = 17
        ubztab(12, 51) = 139
        ' The lookup is a single read of the freshly filled array. ZuordnungUB(2, 4) returns 16
        ' and ZuordnungUB(10, 7) returns 24. ZuordnungUB(1, 100) returns 0 because that cell is in
        ' bounds but never set, and ZuordnungUB(1, 226) throws because 225 is the last valid
        ' column.
        ZuordnungUB = ubztab(index1, index2)
    End Function

    'SB
    Function ZuordnungSB(ByVal index1 As Integer, ByVal index2 As Integer) As Integer

        ' As in ZuordnungUB, the table is rebuilt on each call. Rows 1 to 35 are written, so sbz
        ' must be at least 35, and columns run 0 to 260. Column 5 is never written in any row, so
        ' ZuordnungSB(r, 5) reads 0 for every r in range.
        Dim sbztab(sbz, 260) As Integer

        'Anzahl der Fächer
        sbztab(1, 3) = 27
        sbztab(2, 3) = 27
        sbztab(3, 3) = 27

        sbztab(4, 3) = 9
        sbztab(5, 3) = 9
        sbztab(6, 3) = 12
        sbztab(7, 3) = 5
        sbztab(8, 3) = 8
        sbztab(9, 3) = 8
        sbztab(10, 3) = 7
        sbztab(11, 3) = 6
        sbztab(12, 3) = 7
        sbztab(13, 3) = 9
        sbztab(14, 3) = 7
        sbztab(15, 3) = 6
        sbztab(16, 3) = 8
        sbztab(17, 3) = 5
        sbztab(18, 3) = 9
        sbztab(19, 3) = 7
        sbztab(20, 3) = 8
        sbztab(21, 3) = 9
        sbztab(22, 3) = 6
        sbztab(23, 3) = 8
        sbztab(24, 3) = 5
        sbztab(25, 3) = 5
        sbztab(26, 3) = 7
        sbztab(27, 3) = 10
        sbztab(28, 3) = 6
        sbztab(29, 3) = 6
        sbztab(30, 3) = 4

        sbztab(31, 3) = 4
        sbztab(32, 3) = 5
        sbztab(33, 3) = 9
        sbztab(34, 3) = 5
        sbztab(35, 3) = 6

        'Schulen
        sbztab(1, 4) = 5
        sbztab(2, 4) = 8
        sbztab(3, 4) = 3
        sbztab(4, 4) = 12
        sbztab(5, 4) = 8
        sbztab(6, 4) = 4
        sbztab(7, 4) = 3
        sbztab(8, 4) = 3
        sbztab(9, 4) = 5
        sbztab(10, 4) = 6
        sbztab(11, 4) = 5
        sbztab(12, 4) = 9
        sbztab(13, 4) = 3
        sbztab(14, 4) = 4
        sbztab(15, 4) = 8
        sbztab(16, 4) = 7
        sbztab(17, 4) = 10
        sbztab(18, 4) = 7
        sbztab(19, 4) = 6
        sbztab(20, 4) = 5
        sbztab(21, 4) = 13
        sbztab(22, 4) = 14
        sbztab(23, 4) = 12
        sbztab(24, 4) = 2
        sbztab(25, 4) = 7
        sbztab(26, 4) = 3
        sbztab(27, 4) = 10
        sbztab(28, 4) = 5
        sbztab(29, 4) = 5
        sbztab(30, 4) = 1

        sbztab(31, 4) = 3
        sbztab(32, 4) = 4
        sbztab(33, 4) = 8
        sbztab(34, 4) = 2
        sbztab(35, 4) = 3

        'index 6 ab
        sbztab(1, 6) = 1
        sbztab(1, 7) = 2
        sbztab(1, 8) = 3
        sbztab(1, 9) = 4
        sbztab(1, 10) = 5
        sbztab(1, 11) = 6
        sbztab(1, 12) = 7
        sbztab(1, 13) = 8
        sbztab(1, 14) = 9
        sbztab(1, 15) = 10
        sbztab(1, 16) = 11
        sbztab(1, 17) = 12
        sbztab(1, 18) = 13
        sbztab(1, 19) = 14
        sbztab(1, 20) = 15
        sbztab(1, 21) = 16
        sbztab(1, 22) = 17
        sbztab(1, 23) = 18
        sbztab(1, 24) = 19
        sbztab(1, 25) = 20
        sbztab(1, 26) = 21
        sbztab(1, 27) = 22
        sbztab(1, 28) = 23
        sbztab(1, 29) = 24
        sbztab(1, 30) = 269
        sbztab(1, 31) = 270
        sbztab(1, 32) = 271

        sbztab(2, 6) = 1
        sbztab(2, 7) = 2
        sbztab(2, 8) = 3
        sbztab(2, 9) = 4
        sbztab(2, 10) = 5
        sbztab(2, 11) = 6
        sbztab(2, 12) = 7
        sbztab(2, 13) = 8
        sbztab(2, 14) = 9
        sbztab(2, 15) = 10
        sbztab(2, 16) = 11
        sbztab(2, 17) = 12
        sbztab(2, 18) = 13
        sbztab(2, 19) = 14
        sbztab(2, 20) = 15
        sbztab(2, 21) = 16
        sbztab(2, 22) = 17
        sbztab(2, 23) = 18
        sbztab(2, 24) = 19
        sbztab(2, 25) = 20
        sbztab(2, 26) = 21
        sbztab(2, 27) = 22
        sbztab(2, 28) = 23
        sbztab(2, 29) = 24
        sbztab(2, 30) = 272
        sbztab(2, 31) = 273
        sbztab(2, 32) = 145

        sbztab(3, 6) = 1
        sbztab(3, 7) = 2
        sbztab(3, 8) = 3
        sbztab(3, 9) = 4
        sbztab(3, 10) = 5
        sbztab(3, 11) = 6
        sbztab(3, 12) = 7
        sbztab(3, 13) = 8
        sbztab(3, 14) = 9
        sbztab(3, 15) = 10
        sbztab(3, 16) = 11
        sbztab(3, 17) = 12
        sbztab(3, 18) = 13
        sbztab(3, 19) = 14
        sbztab(3, 20) = 15
        sbztab(3, 21) = 16
        sbztab(3, 22) = 17
        sbztab(3, 23) = 18
        sbztab(3, 24) = 19
        sbztab(3, 25) = 20
        sbztab(3, 26) = 21
        sbztab(3, 27) = 22
        sbztab(3, 28) = 23
        sbztab(3, 29) = 24
        sbztab(3, 30) = 146
        sbztab(3, 31) = 147
        sbztab(3, 32) = 148

        ' Rows 4 and 5 interleave in their first five columns: row 4 takes the odd values 25 to 33
        ' and row 5 the even values 26 to 34. After that, each switches to its own run starting at
        ' 125 and 129.
        sbztab(4, 6) = 25
        sbztab(4, 7) = 27
        sbztab(4, 8) = 29
        sbztab(4, 9) = 31
        sbztab(4, 10) = 33
        sbztab(4, 11) = 125
        sbztab(4, 12) = 126
        sbztab(4, 13) = 127
        sbztab(4, 14) = 128

        sbztab(5, 6) = 26
        sbztab(5, 7) = 28
        sbztab(5, 8) = 30
        sbztab(5, 9) = 32
        sbztab(5, 10) = 34
        sbztab(5, 11) = 129
        sbztab(5, 12) = 130
        sbztab(5, 13) = 131
        sbztab(5, 14) = 132

        sbztab(6, 6) = 35
        sbztab(6, 7) = 36
        sbztab(6, 8) = 37
        sbztab(6, 9) = 38
        sbztab(6, 10) = 39
        sbztab(6, 11) = 40
        sbztab(6, 12) = 41
        sbztab(6, 13) = 44
        sbztab(6, 14) = 133
        sbztab(6, 15) = 134
        sbztab(6, 16) = 135
        sbztab(6, 17) = 136

        sbztab(7, 6) = 42
        sbztab(7, 7) = 137
        sbztab(7, 8) = 138
        sbztab(7, 9) = 139
        sbztab(7, 10) = 140

        sbztab(8, 6) = 45
        sbztab(8, 7) = 47
        sbztab(8, 8) = 50
        sbztab(8, 9) = 52
        sbztab(8, 10) = 149
        sbztab(8, 11) = 150
        sbztab(8, 12) = 151
        sbztab(8, 13) = 152

        sbztab(9, 6) = 46
        sbztab(9, 7) = 48
        sbztab(9, 8) = 51
        sbztab(9, 9) = 53
        sbztab(9, 10) = 153
        sbztab(9, 11) = 154
        sbztab(9, 12) = 155
        sbztab(9, 13) = 156

        sbztab(10, 6) = 49
        sbztab(10, 7) = 54
        sbztab(10, 8) = 157
        sbztab(10, 9) = 158
        sbztab(10, 10) = 159
        sbztab(10, 11) = 160
        ' Values are not limited by the column bound: this cell holds 700, and row 11 below holds
        ' values from 187 to 696.
        sbztab(10, 12) = 700

        sbztab(11, 6) = 691
        sbztab(11, 7) = 692
        sbztab(11, 8) = 695
        sbztab(11, 9) = 696
        sbztab(11, 10) = 187
        sbztab(11, 11) = 189

        sbztab(12, 6) = 90
        sbztab(12, 7) = 91
        sbztab(12, 8) = 92
        sbztab(12, 9) = 209
        sbztab(12, 10) = 210
        sbztab(12, 11) = 211
        sbztab(12, 12) = 212

        sbztab(13, 6) = 55
        sbztab(13, 7) = 57
        sbztab(13, 8) = 59
        sbztab(13, 9) = 61
        sbztab(13, 10) = 63
        sbztab(13, 11) = 161
        sbztab(13, 12) = 162
        sbztab(13, 13) = 163
        sbztab(13, 14) = 164

        sbztab(14, 6) = 58
        sbztab(14, 7) = 60
        sbztab(14, 8) = 62
        sbztab(14, 9) = 165
        sbztab(14, 10) = 166
        sbztab(14, 11) = 167
        sbztab(14, 12) = 168

        sbztab(15, 6) = 56
        sbztab(15, 7) = 64
        sbztab(15, 8) = 169
        sbztab(15, 9) = 170
        sbztab(15, 10) = 171
        sbztab(15, 11) = 172

        sbztab(16, 6) = 65
        sbztab(16, 7) = 67
        sbztab(16, 8) = 73
        sbztab(16, 9) = 74
        sbztab(16, 10) = 173
        sbztab(16, 11) = 174
        sbztab(16, 12) = 175
        sbztab(16, 13) = 176

        sbztab(17, 6) = 66
        sbztab(17, 7) = 177
        sbztab(17, 8) = 178
        sbztab(17, 9) = 179
        sbztab(17, 10) = 180

        sbztab(18, 6) = 68
        sbztab(18, 7) = 69
        sbztab(18, 8) = 70
        sbztab(18, 9) = 71
        sbztab(18, 10) = 72
        sbztab(18, 11) = 181
        sbztab(18, 12) = 182
        sbztab(18, 13) = 183
        sbztab(18, 14) = 184

        ' The value 189 here also appears at sbztab(11, 11), so values in the columns from 6 are
        ' not unique across rows either.
        sbztab(19, 6) = 76
        sbztab(19, 7) = 79
        sbztab(19, 8) = 81
        sbztab(19, 9) = 189
        sbztab(19, 10) = 190
        sbztab(19, 11) = 191
        sbztab(19, 12) = 192

        sbztab(20, 6) = 78
        sbztab(20, 7) = 82
        sbztab(20, 8) = 83
        sbztab(20, 9) = 84
        sbztab(20, 10) = 193
        sbztab(20, 11) = 196
        sbztab(20, 12) = 195
        sbztab(20, 13) = 194

        sbztab(21, 6) = 85
        sbztab(21, 7) = 86
        sbztab(21, 8) = 87
        sbztab(21, 9) = 88
        sbztab(21, 10) = 93
        sbztab(21, 11) = 201
        sbztab(21, 12) = 202
        sbztab(21, 13) = 203
        sbztab(21, 14) = 204

        sbztab(22, 6) = 89
        sbztab(22, 7) = 94
        sbztab(22, 8) = 205
        sbztab(22, 9) = 206
        sbztab(22, 10) = 207
        sbztab(22, 11) = 208

        sbztab(23, 6) = 95
        sbztab(23, 7) = 97
        sbztab(23, 8) = 99
        sbztab(23, 9) = 103
        sbztab(23, 10) = 213
        sbztab(23, 11) = 214
        sbztab(23, 12) = 215
        sbztab(23, 13) = 216

        sbztab(24, 6) = 101
        sbztab(24, 7) = 217
        sbztab(24, 8) = 218
        sbztab(24, 9) = 219
        sbztab(24, 10) = 220

        sbztab(25, 6) = 100
        sbztab(25, 7) = 221
        sbztab(25, 8) = 222
        sbztab(25, 9) = 223
        sbztab(25, 10) = 224

        sbztab(26, 6) = 96
        sbztab(26, 7) = 98
        sbztab(26, 8) = 102
        sbztab(26, 9) = 225
        sbztab(26, 10) = 226
        sbztab(26, 11) = 227
        sbztab(26, 12) = 228

        sbztab(27, 6) = 107
        sbztab(27, 7) = 108
        sbztab(27, 8) = 109
        sbztab(27, 9) = 110
        sbztab(27, 10) = 112
        sbztab(27, 11) = 113
        sbztab(27, 12) = 229
        sbztab(27, 13) = 230
        sbztab(27, 14) = 231
        sbztab(27, 15) = 232

        sbztab(28, 6) = 106
        sbztab(28, 7) = 114
        sbztab(28, 8) = 233
        sbztab(28, 9) = 234
        sbztab(28, 10) = 235
        sbztab(28, 11) = 236

        sbztab(29, 6) = 105
        sbztab(29, 7) = 111
        sbztab(29, 8) = 237
        sbztab(29, 9) = 238
        sbztab(29, 10) = 239
        sbztab(29, 11) = 240

        sbztab(30, 6) = 241
        sbztab(30, 7) = 242
        sbztab(30, 8) = 243
        sbztab(30, 9) = 244

        sbztab(31, 6) = 245
        sbztab(31, 7) = 246
        sbztab(31, 8) = 247
        sbztab(31, 9) = 248

        sbztab(32, 6) = 117
        sbztab(32, 7) = 249
        sbztab(32, 8) = 250
        sbztab(32, 9) = 251
        sbztab(32, 10) = 252

        sbztab(33, 6) = 115
        sbztab(33, 7) = 119
        sbztab(33, 8) = 121
        sbztab(33, 9) = 123
        sbztab(33, 10) = 124
        sbztab(33, 11) = 257
        sbztab(33, 12) = 258
        sbztab(33, 13) = 259
        sbztab(33, 14) = 260

        sbztab(34, 6) = 122
        sbztab(34, 7) = 261
        sbztab(34, 8) = 262
        sbztab(34, 9) = 263
        sbztab(34, 10) = 264

        sbztab(35, 6) = 118
        sbztab(35, 7) = 120
        sbztab(35, 8) = 265
        sbztab(35, 9) = 266
        sbztab(35, 10) = 267
        sbztab(35, 11) = 268

        'Index ab 41
        sbztab(1, 41) = 125
        sbztab(1, 42) = 121
        sbztab(1, 43) = 107
        sbztab(1, 44) = 131
        sbztab(1, 45) = 128

        sbztab(2, 41) = 126
        sbztab(2, 42) = 129
        sbztab(2, 43) = 122
        sbztab(2, 44) = 131
        sbztab(2, 45) = 132
        sbztab(2, 46) = 133
        sbztab(2, 47) = 107
        sbztab(2, 48) = 128

        sbztab(3, 41) = 134
        sbztab(3, 42) = 128
        sbztab(3, 43) = 107

        sbztab(4, 41) = 1
        sbztab(4, 42) = 2
        sbztab(4, 43) = 3
        sbztab(4, 44) = 4
        sbztab(4, 45) = 5
        sbztab(4, 46) = 6
        sbztab(4, 47) = 7
        sbztab(4, 48) = 108
        sbztab(4, 49) = 55
        sbztab(4, 50) = 56
        sbztab(4, 51) = 128
        sbztab(4, 52) = 130

        sbztab(5, 41) = 30
        sbztab(5, 42) = 31
        sbztab(5, 43) = 32
        sbztab(5, 44) = 128
        sbztab(5, 45) = 17
        sbztab(5, 46) = 56
        sbztab(5, 47) = 65
        sbztab(5, 48) = 7

        sbztab(6, 41) = 8
        sbztab(6, 42) = 9
        sbztab(6, 43) = 10
        sbztab(6, 44) = 12

        sbztab(7, 41) = 11
        sbztab(7, 42) = 8
        sbztab(7, 43) = 12

        sbztab(8, 41) = 21
        sbztab(8, 42) = 22
        sbztab(8, 43) = 128

        sbztab(9, 41) = 18
        sbztab(9, 42) = 19
        sbztab(9, 43) = 124
        sbztab(9, 44) = 82
        sbztab(9, 45) = 84

        sbztab(10, 41) = 14
        sbztab(10, 42) = 18
        sbztab(10, 43) = 13
        sbztab(10, 44) = 138
        sbztab(10, 45) = 123
        sbztab(10, 46) = 124

        sbztab(11, 41) = 86
        sbztab(11, 42) = 87
        sbztab(11, 43) = 13
        sbztab(11, 44) = 14
        sbztab(11, 45) = 51

        sbztab(12, 41) = 13
        sbztab(12, 42) = 15
        sbztab(12, 43) = 16
        sbztab(12, 44) = 17
        sbztab(12, 45) = 45
        sbztab(12, 46) = 46
        sbztab(12, 47) = 47
        sbztab(12, 48) = 36
        sbztab(12, 49) = 120

        sbztab(13, 41) = 50
        sbztab(13, 42) = 98
        sbztab(13, 43) = 33

        sbztab(14, 41) = 94
        sbztab(14, 42) = 95
        sbztab(14, 43) = 96
        sbztab(14, 44) = 97

        sbztab(15, 41) = 24
        sbztab(15, 42) = 25
        sbztab(15, 43) = 26
        sbztab(15, 44) = 27
        sbztab(15, 45) = 23
        sbztab(15, 46) = 29
        sbztab(15, 47) = 28
        sbztab(15, 48) = 106

        sbztab(16, 41) = 99
        sbztab(16, 42) = 100
        sbztab(16, 43) = 101
        sbztab(16, 44) = 102
        sbztab(16, 45) = 103
        sbztab(16, 46) = 104
        sbztab(16, 47) = 105

        sbztab(17, 41) = 110
        sbztab(17, 42) = 109
        sbztab(17, 43) = 112
        sbztab(17, 44) = 111
        sbztab(17, 45) = 60
        sbztab(17, 46) = 63
        sbztab(17, 47) = 69
        sbztab(17, 48) = 70
        sbztab(17, 49) = 71
        sbztab(17, 50) = 75

        sbztab(18, 41) = 114
        sbztab(18, 42) = 113
        sbztab(18, 43) = 115
        sbztab(18, 44) = 117
        sbztab(18, 45) = 128
        sbztab(18, 46) = 119
        sbztab(18, 47) = 116

        sbztab(19, 41) = 51
        sbztab(19, 42) = 52
        sbztab(19, 43) = 86
        sbztab(19, 44) = 87
        sbztab(19, 45) = 136
        sbztab(19, 46) = 141

        sbztab(20, 41) = 53
        sbztab(20, 42) = 54
        sbztab(20, 43) = 55
        sbztab(20, 44) = 56
        sbztab(20, 45) = 6

        sbztab(21, 41) = 35
        sbztab(21, 42) = 34
        sbztab(21, 43) = 36
        sbztab(21, 44) = 37
        sbztab(21, 45) = 38
        sbztab(21, 46) = 39
        sbztab(21, 47) = 40
        sbztab(21, 48) = 41
        sbztab(21, 49) = 42
        sbztab(21, 50) = 43
        sbztab(21, 51) = 44
        sbztab(21, 52) = 45
        ' Row 21 ends with 66, the same value that ends row 22 at column 54.
        sbztab(21, 53) = 66

        sbztab(22, 41) = 39
        sbztab(22, 42) = 40
        sbztab(22, 43) = 41
        sbztab(22, 44) = 42
        sbztab(22, 45) = 43
        sbztab(22, 46) = 44
        sbztab(22, 47) = 45
        sbztab(22, 48) = 46
        sbztab(22, 49) = 48
        sbztab(22, 50) = 49
        sbztab(22, 51) = 28
        sbztab(22, 52) = 72
        sbztab(22, 53) = 128
        sbztab(22, 54) = 66

        sbztab(23, 41) = 62
        sbztab(23, 42) = 58
        sbztab(23, 43) = 59
        sbztab(23, 44) = 65
        sbztab(23, 45) = 118
        sbztab(23, 46) = 67
        sbztab(23, 47) = 68
        sbztab(23, 48) = 72
        sbztab(23, 49) = 73
        sbztab(23, 50) = 37
        sbztab(23, 51) = 137
        sbztab(23, 52) = 135

        sbztab(24, 41) = 61
        sbztab(24, 42) = 68

        sbztab(25, 41) = 60
        sbztab(25, 42) = 63
        sbztab(25, 43) = 69
        sbztab(25, 44) = 70
        sbztab(25, 45) = 71
        sbztab(25, 46) = 74
        sbztab(25, 47) = 75

        sbztab(26, 41) = 57
        sbztab(26, 42) = 64
        sbztab(26, 43) = 68

        sbztab(27, 41) = 76
        sbztab(27, 42) = 77
        sbztab(27, 43) = 78
        sbztab(27, 44) = 79
        sbztab(27, 45) = 80
        sbztab(27, 46) = 81
        sbztab(27, 47) = 61
        sbztab(27, 48) = 120
        sbztab(27, 49) = 54
        sbztab(27, 50) = 20

        sbztab(28, 41) = 82
        sbztab(28, 42) = 83
        sbztab(28, 43) = 84
        sbztab(28, 44) = 85
        sbztab(28, 45) = 123

        sbztab(29, 41) = 128
        sbztab(29, 42) = 56
        sbztab(29, 43) = 17
        sbztab(29, 44) = 65
        sbztab(29, 45) = 108

        ' Row 30 has a single cell at column 41, matching sbztab(30, 4) = 1. Even the shortest
        ' blocks need their count in column 4 kept in step.
        sbztab(30, 41) = 4
        sbztab(31, 41) = 108
        sbztab(31, 42) = 76
        sbztab(31, 43) = 127

        sbztab(32, 41) = 91
        sbztab(32, 42) = 17
        sbztab(32, 43) = 7
        sbztab(32, 44) = 8

        sbztab(33, 41) = 88
        sbztab(33, 42) = 89
        sbztab(33, 43) = 90
        sbztab(33, 44) = 91
        sbztab(33, 45) = 140
        sbztab(33, 46) = 93
        sbztab(33, 47) = 7
        sbztab(33, 48) = 139

        ' Rows 33 and 34 both begin with 88 and 89, another case of the same values appearing
        ' under different rows.
        sbztab(34, 41) = 88
        sbztab(34, 42) = 89

        sbztab(35, 41) = 89
        sbztab(35, 42) = 8
        sbztab(35, 43) = 53

        ' ZuordnungSB(4, 4) returns 12 and ZuordnungSB(30, 41) returns 4. ZuordnungSB(3, 33)
        ' returns 0 because row 3 stops at column 32. An index2 above 260 or an index1 above sbz
        ' throws IndexOutOfRangeException.
        ZuordnungSB = sbztab(index1, index2)
    End Function

    'LB
    Function ZuordnungLB(ByVal index1 As Integer, ByVal index2 As Integer) As Integer

        ' The second bound here is 20, much narrower than in the other tables, so an index2 above
        ' 20 throws instead of returning 0. Rows 1 to 15 are written, so lbz must be at least 15.
        ' Each row fills exactly columns 11 to 20, columns 0 to 10 read 0, and no column holds a
        ' count.
        Dim lbztab(lbz, 20) As Integer

        'Index 11 bis 20
    
        lbztab(1, 11) = 87
        lbztab(1, 12) = 94
        lbztab(1, 13) = 308
        lbztab(1, 14) = 487
        lbztab(1, 15) = 641
        lbztab(1, 16) = 642
        lbztab(1, 17) = 643
        lbztab(1, 18) = 644
        lbztab(1, 19) = 645
        lbztab(1, 20) = 646

        ' Rows share values: 87, 94, 308, 642 and 646 all appear in both row 1 and row 2, so a
        ' value does not identify its row.
        lbztab(2, 11) = 85
        lbztab(2, 12) = 87
        lbztab(2, 13) = 93
        lbztab(2, 14) = 94
        lbztab(2, 15) = 205
        lbztab(2, 16) = 206
        lbztab(2, 17) = 308
        lbztab(2, 18) = 486
        lbztab(2, 19) = 642
        lbztab(2, 20) = 646

        lbztab(3, 11) = 31
        lbztab(3, 12) = 273
        lbztab(3, 13) = 289
        lbztab(3, 14) = 293
        lbztab(3, 15) = 294
        lbztab(3, 16) = 295
        lbztab(3, 17) = 369
        lbztab(3, 18) = 396
        lbztab(3, 19) = 647
        lbztab(3, 20) = 648

        lbztab(4, 11) = 66
        lbztab(4, 12) = 69
        lbztab(4, 13) = 71
        lbztab(4, 14) = 73
        lbztab(4, 15) = 177
        lbztab(4, 16) = 178
        lbztab(4, 17) = 310
        lbztab(4, 18) = 314
        lbztab(4, 19) = 650
        lbztab(4, 20) = 651

        lbztab(5, 11) = 263
        lbztab(5, 12) = 652
        lbztab(5, 13) = 653
        lbztab(5, 14) = 654
        lbztab(5, 15) = 655
        lbztab(5, 16) = 656
        lbztab(5, 17) = 657
        lbztab(5, 18) = 658
        lbztab(5, 19) = 659
        lbztab(5, 20) = 660

        lbztab(6, 11) = 117
        lbztab(6, 12) = 123
        lbztab(6, 13) = 181
        lbztab(6, 14) = 258
        lbztab(6, 15) = 260
        lbztab(6, 16) = 327
        lbztab(6, 17) = 329
        lbztab(6, 18) = 332
        lbztab(6, 19) = 337
        lbztab(6, 20) = 606

        lbztab(7, 11) = 185
        lbztab(7, 12) = 529
        lbztab(7, 13) = 532
        lbztab(7, 14) = 533
        lbztab(7, 15) = 534
        lbztab(7, 16) = 535
        lbztab(7, 17) = 537
        lbztab(7, 18) = 540
        lbztab(7, 19) = 605
        lbztab(7, 20) = 611

        lbztab(8, 11) = 95
        lbztab(8, 12) = 97
        lbztab(8, 13) = 99
        lbztab(8, 14) = 406
        lbztab(8, 15) = 407
        lbztab(8, 16) = 408
        lbztab(8, 17) = 411
        lbztab(8, 18) = 417
        lbztab(8, 19) = 418
        lbztab(8, 20) = 421

        lbztab(9, 11) = 35
        lbztab(9, 12) = 36
        lbztab(9, 13) = 37
        lbztab(9, 14) = 38
        lbztab(9, 15) = 41
        lbztab(9, 16) = 133
        lbztab(9, 17) = 135
        lbztab(9, 18) = 136
        lbztab(9, 19) = 457
        lbztab(9, 20) = 577

        lbztab(10, 11) = 107
        lbztab(10, 12) = 108
        lbztab(10, 13) = 110
        lbztab(10, 14) = 111
        lbztab(10, 15) = 112
        lbztab(10, 16) = 398
        lbztab(10, 17) = 401
        lbztab(10, 18) = 545
        lbztab(10, 19) = 546
        lbztab(10, 20) = 649

        lbztab(11, 11) = 105
        lbztab(11, 12) = 107
        lbztab(11, 13) = 108
        lbztab(11, 14) = 111
        lbztab(11, 15) = 238
        lbztab(11, 16) = 239
        lbztab(11, 17) = 340
        lbztab(11, 18) = 398
        lbztab(11, 19) = 400
        lbztab(11, 20) = 401

        lbztab(12, 11) = 45
        lbztab(12, 12) = 47
        lbztab(12, 13) = 50
        lbztab(12, 14) = 53
        lbztab(12, 15) = 149
        lbztab(12, 16) = 152
        lbztab(12, 17) = 347
        lbztab(12, 18) = 351
        lbztab(12, 19) = 355
        lbztab(12, 20) = 356

        lbztab(13, 11) = 26
        lbztab(13, 12) = 28
        lbztab(13, 13) = 30
        lbztab(13, 14) = 32
        lbztab(13, 15) = 34
        lbztab(13, 16) = 130
        lbztab(13, 17) = 132
        lbztab(13, 18) = 501
        lbztab(13, 19) = 502
        lbztab(13, 20) = 505

        lbztab(14, 11) = 33
        lbztab(14, 12) = 127
        lbztab(14, 13) = 296
        lbztab(14, 14) = 297
        lbztab(14, 15) = 298
        lbztab(14, 16) = 300
        lbztab(14, 17) = 301
        lbztab(14, 18) = 302
        lbztab(14, 19) = 624
        lbztab(14, 20) = 630

        ' Row 15 is the only row whose values do not rise column by column: 695 at column 16 is
        ' followed by 90 at column 17. Sorted order cannot be assumed for every row.
        lbztab(15, 11) = 54
        lbztab(15, 12) = 92
        lbztab(15, 13) = 212
        lbztab(15, 14) = 375
        lbztab(15, 15) = 379
        lbztab(15, 16) = 695
        lbztab(15, 17) = 90
        lbztab(15, 18) = 691
        lbztab(15, 19) = 699
        lbztab(15, 20) = 700

        ' ZuordnungLB(3, 11) returns 31 and ZuordnungLB(15, 20) returns 700. ZuordnungLB(3, 5)
        ' returns 0, and ZuordnungLB(3, 21) throws.
        ZuordnungLB = lbztab(index1, index2)
    End Function

    'SU
    Function ZuordnungSU(ByVal index1 As Integer, ByVal index2 As Integer) As Integer

        ' This table is sparse. Each written row gets one to seven cells, many rows between 1 and
        ' 140 get none, and every other cell reads 0. Rows up to 140 are written, so suz must be
        ' at least 140. Columns run 0 to 200, and unlike in the other tables, column 0 holds data.
        Dim sutab(suz, 200) As Integer

        ' Row 1 is one of the few rows with more than one cell. The column used varies by row, so
        ' a read needs the exact column; an unlisted one such as sutab(1, 0) reads 0.
        sutab(1, 1) = 41
        sutab(1, 2) = 39

        ' Row 2 uses column 0, which no other table in this module writes. Passing 0 as index2 is
        ' therefore meaningful here and returns 42.
        sutab(2, 0) = 42

        ' Row 8 places its only cell at column 5, so ZuordnungSU(8, c) returns 37 only for c = 5
        ' and returns 0 for every other column in range.
        sutab(8, 5) = 37

        sutab(19, 0) = 41

        sutab(21, 1) = 41
        sutab(22, 1) = 43

        sutab(23, 0) = 15

        sutab(24, 0) = 34

        sutab(26, 0) = 34

        sutab(30, 1) = 33

        sutab(35, 3) = 33
        ' Row 35 sets columns 3 and 24 and nothing between them, so cells 4 to 23 of this row read
        ' 0.
        sutab(35, 24) = 34

        sutab(39, 14) = 33
        sutab(39, 30) = 30

        sutab(50, 0) = 32

        sutab(51, 1) = 37

        sutab(57, 0) = 35

        sutab(61, 0) = 43

        sutab(63, 0) = 39

        sutab(65, 3) = 39

        sutab(67, 2) = 40

        sutab(70, 0) = 40

        sutab(76, 1) = 38
        sutab(76, 7) = 40

        sutab(81, 4) = 40

        sutab(82, 1) = 40

        sutab(83, 0) = 44

        sutab(86, 1) = 35

        sutab(94, 0) = 38

        sutab(97, 0) = 33

        sutab(99, 6) = 35
        sutab(99, 19) = 35

        sutab(102, 2) = 33

        sutab(108, 1) = 40
        sutab(109, 0) = 33

        sutab(110, 7) = 36
        ' Column 49, set here, is the highest column written in this table, far below the bound of
        ' 200.
        sutab(110, 49) = 36

        sutab(112, 13) = 34
        sutab(114, 2) = 31

        sutab(120, 1) = 38
        sutab(125, 1) = 35

        ' Row 126 fills four adjacent columns, 4 to 7, with alternating values 33 and 34.
        sutab(126, 4) = 33
        sutab(126, 5) = 34
        sutab(126, 6) = 34
        sutab(126, 7) = 33

        ' Row 128 fills columns 1 to 7 with the same value, 34, making it the row with the most
        ' cells in this table. Its column 0 stays at 0.
        sutab(128, 1) = 34
        sutab(128, 2) = 34
        sutab(128, 3) = 34
        sutab(128, 4) = 34
        sutab(128, 5) = 34
        sutab(128, 6) = 34
        sutab(128, 7) = 34

        sutab(129, 3) = 34

        sutab(134, 1) = 35
        sutab(136, 0) = 38
        sutab(138, 0) = 33
        sutab(139, 1) = 34

        sutab(140, 3) = 37
        ' ZuordnungSU(110, 49) returns 36, ZuordnungSU(110, 48) returns 0, and ZuordnungSU(128, 0)
        ' returns 0 because row 128 starts at column 1. An index1 above suz or an index2 above 200
        ' throws IndexOutOfRangeException.
        ZuordnungSU = sutab(index1, index2)
    End Function

    ''' <summary>
    ''' This one-dimensional lookup is sized by the same suz that bounds the rows of ZuordnungSU
    ''' and, like the tables above, is rebuilt on every call. Entries 1 to 141 are written, so suz
    ''' must be at least 141 for this fill to complete. Entry 0 is never written and reads 0.
    ''' </summary>
    Function Schulenanzahl(ByVal index As Integer) As Integer
        Dim anzs(suz) As Integer

        anzs(1) = 6
        ' An explicit zero gives the same result as leaving the entry unassigned, because a new
        ' Integer array starts at 0. These lines list every index from 1 to 141 but change no
        ' returned value.
        anzs(2) = 0
        anzs(3) = 0
        anzs(4) = 3
        anzs(5) = 0
        anzs(6) = 0
        anzs(7) = 3
        anzs(8) = 5
        anzs(9) = 2
        anzs(10) = 0
        anzs(11) = 0
        anzs(12) = 3

        anzs(13) = 2

        anzs(14) = 3
        anzs(15) = 0
        anzs(16) = 0
        anzs(17) = 4

        anzs(18) = 2
        anzs(19) = 0
        anzs(20) = 0
        anzs(21) = 3

        anzs(22) = 2
        anzs(23) = 0
        anzs(24) = 0
        anzs(25) = 0

        anzs(26) = 0
        anzs(27) = 0
        anzs(28) = 0
        anzs(29) = 0

        anzs(30) = 1
        anzs(31) = 0
        anzs(32) = 0
        anzs(33) = 0

        anzs(34) = 7
        ' Values are not limited to small counts: this entry is 161, and entry 110 below is 83.
        anzs(35) = 161
        anzs(36) = 0
        anzs(37) = 5

        anzs(38) = 0
        anzs(39) = 37
        anzs(40) = 0
        anzs(41) = 0

        anzs(42) = 0
        anzs(43) = 0
        anzs(44) = 7
        anzs(45) = 0

        anzs(46) = 0
        anzs(47) = 0
        anzs(48) = 0
        anzs(49) = 0

        anzs(50) = 0
        anzs(51) = 6

        anzs(52) = 4
        anzs(53) = 0
        anzs(54) = 0
        anzs(55) = 0

        anzs(56) = 6
        anzs(57) = 0
        anzs(58) = 0
        anzs(59) = 0

        anzs(60) = 7
        anzs(61) = 0
        anzs(62) = 5
        anzs(63) = 0

        anzs(64) = 0
        anzs(65) = 20
        anzs(66) = 0
        anzs(67) = 51

        anzs(68) = 4
        anzs(69) = 0
        anzs(70) = 0
        anzs(71) = 4

        anzs(72) = 0
        anzs(73) = 0
        anzs(74) = 0
        anzs(75) = 2

        anzs(76) = 11
        anzs(77) = 0
        anzs(78) = 1
        anzs(79) = 0

        anzs(80) = 0
        anzs(81) = 4
        anzs(82) = 2
        anzs(83) = 0

        anzs(84) = 0
        anzs(85) = 0
        anzs(86) = 3
        anzs(87) = 0

        anzs(88) = 6
        anzs(89) = 5
        anzs(90) = 0
        anzs(91) = 2

        anzs(92) = 0
        anzs(93) = 2
        anzs(94) = 0
        anzs(95) = 0

        anzs(96) = 0
        anzs(97) = 0
        anzs(98) = 0
        anzs(99) = 24

        anzs(100) = 2
        anzs(101) = 0
        anzs(102) = 12
        anzs(103) = 1

        anzs(104) = 1
        anzs(105) = 2
        anzs(106) = 0
        anzs(107) = 0

        anzs(108) = 2
        anzs(109) = 0
        anzs(110) = 83
        anzs(111) = 1

        anzs(112) = 38
        anzs(113) = 0
        anzs(114) = 3
        anzs(115) = 2

        anzs(116) = 0
        anzs(117) = 0
        anzs(118) = 0
        anzs(119) = 2

        anzs(120) = 5
        anzs(121) = 0
        anzs(122) = 0
        anzs(123) = 1

        anzs(124) = 0
        anzs(125) = 5
        anzs(126) = 12
        anzs(127) = 0

        ' Entry 128 is 7, and ZuordnungSU writes exactly seven cells in row 128. Most entries here
        ' do not match their row's cell count in ZuordnungSU, though; entry 1 is 6 while that row
        ' has two cells, and entry 126 is 12 while that row has four.
        anzs(128) = 7
        anzs(129) = 9
        anzs(130) = 0
        anzs(131) = 0

        anzs(132) = 0
        anzs(133) = 0
        anzs(134) = 2
        anzs(135) = 0

        anzs(136) = 0
        anzs(137) = 0
        anzs(138) = 0
        anzs(139) = 7

        anzs(140) = 3
        anzs(141) = 2

        ' Schulenanzahl(35) returns 161. Schulenanzahl(2) returns 0 from an explicit zero, and
        ' Schulenanzahl(0) returns 0 because that entry is never set. A negative index, or one
        ' above suz, throws IndexOutOfRangeException.
        Schulenanzahl = anzs(index)

    End Function

End Module
