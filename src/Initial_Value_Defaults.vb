Partial Module Initial_Value
    ''' <summary>
    ''' Rebuilds the factory defaults. The numeric table InitConfig_SYDETIX is laid out as
    ''' consecutive blocks, and then the Chinese and English channel names are filled for indices 0
    ''' to 324. Some block starts come from the running i0 and others from literal indices. Each
    ''' literal start equals the end of the block before it, so adding or removing a word in any
    ''' block means shifting every later literal by the same amount. Words left unwritten inside the
    ''' blocks are indices 115 to 117, 184, 203 to 208 and 7341 to 7540, plus the three words
    ''' between each stride-4 entry from 7541.
    ''' </summary>
    Public Sub InitConfig_Init()
        ' i0 holds the base index of the block being written. Some blocks move it on by their own
        ' length, so the next block follows directly. Others set it to a literal start. The
        ' literal starts are 224, 674, 872, 1012, 1912, 3982, 4334, 4654, 6094, 6409, 6961, 7121,
        ' 7187, 7232 and 7277, and each must equal the last index of the block before it plus one.
        ' Nothing compares them at run time, so a wrong sum shows up only as overlapping or
        ' missing words.
        Dim i0 As Integer
        ' i1 mostly counts passes through the record loops, where only the length of its range
        ' matters. It becomes part of the index in two places. The 11-word records at 7121 start
        ' at 11 * i1, and the stride-4 slots from 7541 are found at i1 * 4 and store i1 + 1. At
        ' the end it also serves as the index into both name arrays.
        Dim i1 As Integer
        ' j has the same double role. In the 11-word loops at 674 and 3982 it is multiplied by the
        ' record length 11 to find each record. In the loops at 872 and 6094 it only counts
        ' passes, and i0 moves the start.
        Dim j As Integer
        ' ReDim without Preserve discards whatever the table held and allocates 15266 words,
        ' indices 0 to 15265. Any word this routine does not write keeps the element type's
        ' default. Calling it after a configuration has been read in therefore throws that
        ' configuration away. Nothing above index 7777 is written here.
        ReDim InitConfig_SYDETIX(15265)

        ' With i0 at 0, every offset in the unit block is also its absolute index. For example,
        ' index 3 holds 8 and index 10 holds 20.
        i0 = 0
        'Unit config
        InitConfig_SYDETIX(i0 + 0) = 1
        InitConfig_SYDETIX(i0 + 1) = 1
        InitConfig_SYDETIX(i0 + 2) = 0
        InitConfig_SYDETIX(i0 + 3) = 8
        InitConfig_SYDETIX(i0 + 4) = 10
        InitConfig_SYDETIX(i0 + 5) = 10
        InitConfig_SYDETIX(i0 + 6) = 0
        InitConfig_SYDETIX(i0 + 7) = 10
        InitConfig_SYDETIX(i0 + 8) = 10
        InitConfig_SYDETIX(i0 + 9) = 0
        InitConfig_SYDETIX(i0 + 10) = 20
        InitConfig_SYDETIX(i0 + 11) = 0
        ' The unit block is twelve words at indices 0 to 11, so the master block starts at index
        ' 12 and runs to 117.
        i0 = i0 + 12

        'Master
        InitConfig_SYDETIX(i0 + 0) = 0
        ' Inside the master block the absolute index is 12 plus the offset. So 1500 lands at index
        ' 13 and the 2 two lines down lands at 15. The same sum gives every index quoted for this
        ' block, for example offset 65 at index 77.
        InitConfig_SYDETIX(i0 + 1) = 1500
        InitConfig_SYDETIX(i0 + 2) = 0
        InitConfig_SYDETIX(i0 + 3) = 2
        'Module name,DO NOT modify
        InitConfig_SYDETIX(i0 + 4) = 118
        ' The 118 above, at index 16, is written again at index 7339 near the end of the table.
        InitConfig_SYDETIX(i0 + 5) = 3

        ' Offsets 15 to 17 and 18 to 20 both hold 0, 85, 75, at indices 27 to 29 and 30 to 32.
        ' Offsets 21 and 22 start a third run with 0, 85, and offset 23 breaks it with 10. Each
        ' run is written separately, so changing one default leaves the matching words in the
        ' other runs as they were.
        InitConfig_SYDETIX(i0 + 6) = 0
        InitConfig_SYDETIX(i0 + 7) = 25
        InitConfig_SYDETIX(i0 + 8) = 80
        InitConfig_SYDETIX(i0 + 9) = 5
        InitConfig_SYDETIX(i0 + 10) = 1
        InitConfig_SYDETIX(i0 + 11) = 42
        InitConfig_SYDETIX(i0 + 12) = 37
        InitConfig_SYDETIX(i0 + 13) = 25
        InitConfig_SYDETIX(i0 + 14) = 5
        InitConfig_SYDETIX(i0 + 15) = 0
        InitConfig_SYDETIX(i0 + 16) = 85
        InitConfig_SYDETIX(i0 + 17) = 75
        InitConfig_SYDETIX(i0 + 18) = 0
        InitConfig_SYDETIX(i0 + 19) = 85
        InitConfig_SYDETIX(i0 + 20) = 75
        InitConfig_SYDETIX(i0 + 21) = 0
        InitConfig_SYDETIX(i0 + 22) = 85
        InitConfig_SYDETIX(i0 + 23) = 10
        InitConfig_SYDETIX(i0 + 24) = 120
        InitConfig_SYDETIX(i0 + 25) = 80
        InitConfig_SYDETIX(i0 + 26) = 0
        InitConfig_SYDETIX(i0 + 27) = 0
        InitConfig_SYDETIX(i0 + 28) = 1000
        InitConfig_SYDETIX(i0 + 29) = 7
        InitConfig_SYDETIX(i0 + 30) = 400
        InitConfig_SYDETIX(i0 + 31) = 2000
        InitConfig_SYDETIX(i0 + 32) = 0
        InitConfig_SYDETIX(i0 + 33) = 30
        InitConfig_SYDETIX(i0 + 34) = 1
        InitConfig_SYDETIX(i0 + 35) = 0
        InitConfig_SYDETIX(i0 + 36) = 3
        InitConfig_SYDETIX(i0 + 37) = 1
        InitConfig_SYDETIX(i0 + 38) = 160
        InitConfig_SYDETIX(i0 + 39) = 240
        InitConfig_SYDETIX(i0 + 40) = 0
        InitConfig_SYDETIX(i0 + 41) = 125
        InitConfig_SYDETIX(i0 + 42) = 125
        InitConfig_SYDETIX(i0 + 43) = 5
        InitConfig_SYDETIX(i0 + 44) = 0
        InitConfig_SYDETIX(i0 + 45) = 2
        InitConfig_SYDETIX(i0 + 46) = 1
        InitConfig_SYDETIX(i0 + 47) = 80
        InitConfig_SYDETIX(i0 + 48) = 82
        InitConfig_SYDETIX(i0 + 49) = 5
        InitConfig_SYDETIX(i0 + 50) = 1
        InitConfig_SYDETIX(i0 + 51) = 2
        InitConfig_SYDETIX(i0 + 52) = 0
        ' Offsets 53 to 64 repeat offsets 41 to 52 except the last word, which is 1 here against 0
        ' at offset 52.
        InitConfig_SYDETIX(i0 + 53) = 125
        InitConfig_SYDETIX(i0 + 54) = 125
        InitConfig_SYDETIX(i0 + 55) = 5
        InitConfig_SYDETIX(i0 + 56) = 0
        InitConfig_SYDETIX(i0 + 57) = 2
        InitConfig_SYDETIX(i0 + 58) = 1
        InitConfig_SYDETIX(i0 + 59) = 80
        InitConfig_SYDETIX(i0 + 60) = 82
        InitConfig_SYDETIX(i0 + 61) = 5
        InitConfig_SYDETIX(i0 + 62) = 1
        InitConfig_SYDETIX(i0 + 63) = 2
        InitConfig_SYDETIX(i0 + 64) = 1
        ' The words at indices 77 to 87 are written again at 7328 to 7338. The two runs agree word
        ' for word except at one place: offset 70, index 82, holds 1 here while its partner at
        ' 7333 holds 0. Index 76, offset 64, has no matching partner, because 7327 is 0 while this
        ' word is 1.
        InitConfig_SYDETIX(i0 + 65) = 1150
        InitConfig_SYDETIX(i0 + 66) = 1130
        InitConfig_SYDETIX(i0 + 67) = 1
        InitConfig_SYDETIX(i0 + 68) = 0
        InitConfig_SYDETIX(i0 + 69) = 1
        InitConfig_SYDETIX(i0 + 70) = 1
        InitConfig_SYDETIX(i0 + 71) = 1100
        InitConfig_SYDETIX(i0 + 72) = 1080
        InitConfig_SYDETIX(i0 + 73) = 1
        InitConfig_SYDETIX(i0 + 74) = 0
        InitConfig_SYDETIX(i0 + 75) = 2
        InitConfig_SYDETIX(i0 + 76) = 1
        InitConfig_SYDETIX(i0 + 77) = 2
        InitConfig_SYDETIX(i0 + 78) = 0
        ' Offset 79 is index 91. It holds 1130, the same value as index 78, but the two are
        ' separate words, so editing one leaves the other unchanged.
        InitConfig_SYDETIX(i0 + 79) = 1130
        InitConfig_SYDETIX(i0 + 80) = 1
        InitConfig_SYDETIX(i0 + 81) = 0
        InitConfig_SYDETIX(i0 + 82) = 124
        InitConfig_SYDETIX(i0 + 83) = 1
        InitConfig_SYDETIX(i0 + 84) = 0
        InitConfig_SYDETIX(i0 + 85) = 80
        InitConfig_SYDETIX(i0 + 86) = 0
        InitConfig_SYDETIX(i0 + 87) = 0

        ''AO
        InitConfig_SYDETIX(i0 + 88) = 10
        ' The four 3-word groups at offsets 88 to 99 occupy indices 100 to 111. The first and
        ' third hold the same values, as do the second and fourth.
        InitConfig_SYDETIX(i0 + 89) = 1
        InitConfig_SYDETIX(i0 + 90) = 0

        ' The four groups start at indices 100, 103, 106 and 109. Each begins with 10 and ends
        ' with 0, and the middle word goes 1, 2, 1, 2.
        InitConfig_SYDETIX(i0 + 91) = 10
        InitConfig_SYDETIX(i0 + 92) = 2
        InitConfig_SYDETIX(i0 + 93) = 0

        InitConfig_SYDETIX(i0 + 94) = 10
        InitConfig_SYDETIX(i0 + 95) = 1
        InitConfig_SYDETIX(i0 + 96) = 0

        InitConfig_SYDETIX(i0 + 97) = 10
        InitConfig_SYDETIX(i0 + 98) = 2
        InitConfig_SYDETIX(i0 + 99) = 0

        'DIN
        InitConfig_SYDETIX(i0 + 100) = 10
        ' The DIN group at indices 112 to 114 starts with the same 10 as the AO groups, but its
        ' second word is 0 rather than 1 or 2.
        InitConfig_SYDETIX(i0 + 101) = 0
        InitConfig_SYDETIX(i0 + 102) = 0
        ' Advances 106, from 12 to 118, although only offsets 0 to 102 are written. Offsets 103 to
        ' 105, indices 115 to 117, keep the ReDim default.
        i0 = i0 + 106

        ' The block from 118 spans 91 words. By absolute index: 118 to 124 hold 1, 0, 318, 0, 0,
        ' 1, 2. Indices 125 to 139 are zeros. 140 to 151 and 162 to 173 are the two equal
        ' twelve-word groups, with zeros at 152 to 161 between them. 174 to 183 are zeros, 184 is
        ' skipped, and 185 is 30. 186 and 187 are 0, and 188 to 202 are ones.
        InitConfig_SYDETIX(i0 + 0) = 1
        InitConfig_SYDETIX(i0 + 1) = 0
        InitConfig_SYDETIX(i0 + 2) = 318
        InitConfig_SYDETIX(i0 + 3) = 0
        InitConfig_SYDETIX(i0 + 4) = 0
        InitConfig_SYDETIX(i0 + 5) = 1
        InitConfig_SYDETIX(i0 + 6) = 2
        InitConfig_SYDETIX(i0 + 7) = 0
        InitConfig_SYDETIX(i0 + 8) = 0
        InitConfig_SYDETIX(i0 + 9) = 0
        InitConfig_SYDETIX(i0 + 10) = 0
        InitConfig_SYDETIX(i0 + 11) = 0
        InitConfig_SYDETIX(i0 + 12) = 0
        InitConfig_SYDETIX(i0 + 13) = 0
        InitConfig_SYDETIX(i0 + 14) = 0
        InitConfig_SYDETIX(i0 + 15) = 0
        InitConfig_SYDETIX(i0 + 16) = 0
        InitConfig_SYDETIX(i0 + 17) = 0
        InitConfig_SYDETIX(i0 + 18) = 0
        InitConfig_SYDETIX(i0 + 19) = 0
        InitConfig_SYDETIX(i0 + 20) = 0
        InitConfig_SYDETIX(i0 + 21) = 0
        ' This first group sits at indices 140 to 151. Every value in it is between 0 and 255,
        ' stored one value per word. The copy written from offset 44 starts 22 words later, at
        ' index 162.
        InitConfig_SYDETIX(i0 + 22) = 192
        InitConfig_SYDETIX(i0 + 23) = 168
        InitConfig_SYDETIX(i0 + 24) = 0
        InitConfig_SYDETIX(i0 + 25) = 144
        InitConfig_SYDETIX(i0 + 26) = 255
        InitConfig_SYDETIX(i0 + 27) = 255
        InitConfig_SYDETIX(i0 + 28) = 255
        InitConfig_SYDETIX(i0 + 29) = 0
        InitConfig_SYDETIX(i0 + 30) = 192
        InitConfig_SYDETIX(i0 + 31) = 168
        InitConfig_SYDETIX(i0 + 32) = 0
        InitConfig_SYDETIX(i0 + 33) = 1
        InitConfig_SYDETIX(i0 + 34) = 0
        InitConfig_SYDETIX(i0 + 35) = 0
        InitConfig_SYDETIX(i0 + 36) = 0
        InitConfig_SYDETIX(i0 + 37) = 0
        InitConfig_SYDETIX(i0 + 38) = 0
        InitConfig_SYDETIX(i0 + 39) = 0
        InitConfig_SYDETIX(i0 + 40) = 0
        InitConfig_SYDETIX(i0 + 41) = 0
        InitConfig_SYDETIX(i0 + 42) = 0
        InitConfig_SYDETIX(i0 + 43) = 0
        ' Offsets 44 to 55 repeat offsets 22 to 33 word for word, so both groups start out
        ' identical.
        InitConfig_SYDETIX(i0 + 44) = 192
        InitConfig_SYDETIX(i0 + 45) = 168
        InitConfig_SYDETIX(i0 + 46) = 0
        InitConfig_SYDETIX(i0 + 47) = 144
        InitConfig_SYDETIX(i0 + 48) = 255
        InitConfig_SYDETIX(i0 + 49) = 255
        InitConfig_SYDETIX(i0 + 50) = 255
        InitConfig_SYDETIX(i0 + 51) = 0
        InitConfig_SYDETIX(i0 + 52) = 192
        InitConfig_SYDETIX(i0 + 53) = 168
        InitConfig_SYDETIX(i0 + 54) = 0
        InitConfig_SYDETIX(i0 + 55) = 1
        InitConfig_SYDETIX(i0 + 56) = 0
        InitConfig_SYDETIX(i0 + 57) = 0
        InitConfig_SYDETIX(i0 + 58) = 0
        InitConfig_SYDETIX(i0 + 59) = 0
        InitConfig_SYDETIX(i0 + 60) = 0
        InitConfig_SYDETIX(i0 + 61) = 0
        InitConfig_SYDETIX(i0 + 62) = 0
        InitConfig_SYDETIX(i0 + 63) = 0
        InitConfig_SYDETIX(i0 + 64) = 0
        InitConfig_SYDETIX(i0 + 65) = 0
        ' Offset 66, index 184, is skipped and keeps the ReDim default.
        InitConfig_SYDETIX(i0 + 67) = 30
        ' Offset 67 is index 185, one past the skipped 184. The 30 before this line does not move
        ' down to fill the gap, so later offsets keep their positions.
        InitConfig_SYDETIX(i0 + 68) = 0
        InitConfig_SYDETIX(i0 + 69) = 0
        ' Offsets 70 to 84 are the fifteen consecutive ones at indices 188 to 202, just after the
        ' zeros at offsets 68 and 69.
        InitConfig_SYDETIX(i0 + 70) = 1
        InitConfig_SYDETIX(i0 + 71) = 1
        InitConfig_SYDETIX(i0 + 72) = 1
        InitConfig_SYDETIX(i0 + 73) = 1
        InitConfig_SYDETIX(i0 + 74) = 1
        InitConfig_SYDETIX(i0 + 75) = 1
        InitConfig_SYDETIX(i0 + 76) = 1
        InitConfig_SYDETIX(i0 + 77) = 1
        InitConfig_SYDETIX(i0 + 78) = 1
        InitConfig_SYDETIX(i0 + 79) = 1
        InitConfig_SYDETIX(i0 + 80) = 1
        InitConfig_SYDETIX(i0 + 81) = 1
        InitConfig_SYDETIX(i0 + 82) = 1
        InitConfig_SYDETIX(i0 + 83) = 1
        InitConfig_SYDETIX(i0 + 84) = 1
        ' 118 + 91 = 209. Offsets 85 to 90, indices 203 to 208, are not written.
        i0 = i0 + 91

        ' The fifteen words at 209 to 223 are the last block placed by moving i0 on. The next
        ' block is placed by the literal 224. Within these fifteen, 300 appears at offsets 1, 5
        ' and 10, which are indices 210, 214 and 219.
        InitConfig_SYDETIX(i0 + 0) = 0
        InitConfig_SYDETIX(i0 + 1) = 300
        InitConfig_SYDETIX(i0 + 2) = 0
        InitConfig_SYDETIX(i0 + 3) = 100
        InitConfig_SYDETIX(i0 + 4) = 0
        InitConfig_SYDETIX(i0 + 5) = 300
        InitConfig_SYDETIX(i0 + 6) = 60
        InitConfig_SYDETIX(i0 + 7) = 0
        InitConfig_SYDETIX(i0 + 8) = 0
        InitConfig_SYDETIX(i0 + 9) = 0
        InitConfig_SYDETIX(i0 + 10) = 300
        InitConfig_SYDETIX(i0 + 11) = 0
        InitConfig_SYDETIX(i0 + 12) = 91
        InitConfig_SYDETIX(i0 + 13) = 0
        ' &HFFFF is the Integer 65535 in Visual Basic. Together with &H8001 (32769) and &HFFFD in
        ' the block at 6961, it needs an element type that holds unsigned 16-bit values; a signed
        ' 16-bit type cannot hold them.
        InitConfig_SYDETIX(i0 + 14) = &HFFFF

        'MIO 1-3
        i0 = 224
        ' 224 = 209 + 15, the word right after the fifteen written from 209. The three loops below
        ' lay down 4 + 4 + 2 = 10 records of 45 words each, ending at 224 + 450 - 1 = 673.
        For i1 = 0 To 3
            ' In every 45-word record in this routine, offsets 2 to 8, 10, 11, 14, 16, 20, 23, 26,
            ' 28 and 29 hold the same values. The record kinds differ only at offsets 0, 1, 9,
            ' 12/13, 15, 17, 18/19, 21, 22, 24/25, 27 and 30 to 44.
            InitConfig_SYDETIX(i0 + 0) = 2
            ' Each pass ends by adding 45 to i0. So pass 0 fills 224 to 268, and pass 3 fills 359
            ' to 403.
            InitConfig_SYDETIX(i0 + 1) = 0
            InitConfig_SYDETIX(i0 + 2) = 1
            InitConfig_SYDETIX(i0 + 3) = 0
            'CAN Rx ID
            InitConfig_SYDETIX(i0 + 4) = &H50
            InitConfig_SYDETIX(i0 + 5) = &HFFFF
            'CAN Mask ID
            InitConfig_SYDETIX(i0 + 6) = 0
            InitConfig_SYDETIX(i0 + 7) = 0
            'report ID
            InitConfig_SYDETIX(i0 + 8) = 0
            ' Across the 45-word records, offset 9 holds only 150, 1000 or 0. It is 150 in the
            ' records at 224 to 403, 2452 to 2586, 3487 to 3621, 4654 to 5373, 6409 to 6768 and
            ' 7187. It is 0 in the twenty records from 1012 and the sixteen from 5374. Every other
            ' 45-word record has 1000.
            InitConfig_SYDETIX(i0 + 9) = 150
            InitConfig_SYDETIX(i0 + 10) = 1 'offline
            InitConfig_SYDETIX(i0 + 11) = 1 'offline
            ' &H62 is 98. Offsets 12 and 13 hold equal values in every 45-word record. The shared
            ' value is 98 in most of them, &H5F (95) in the records from 404, 600 in the two from
            ' 584 and &H64 (100) in the single record at 7232.
            InitConfig_SYDETIX(i0 + 12) = &H62
            InitConfig_SYDETIX(i0 + 13) = &H62
            InitConfig_SYDETIX(i0 + 14) = 5
            InitConfig_SYDETIX(i0 + 15) = 0
            InitConfig_SYDETIX(i0 + 16) = 1 'alarm enable
            InitConfig_SYDETIX(i0 + 17) = 1 'shutdown enable

            ' Offsets 18/19 are 92 and 88 here, and offsets 24/25 repeat the same pair. The other
            ' pairs used in this routine are &H7C/&H8A (124/138) from 404, 550/550 from 584, and
            ' &H7C/&H7C for offsets 18/19 at 7232.
            InitConfig_SYDETIX(i0 + 18) = 92
            InitConfig_SYDETIX(i0 + 19) = 88
            InitConfig_SYDETIX(i0 + 20) = 2
            InitConfig_SYDETIX(i0 + 21) = 0

            ' Offset 22 is 2 in most records. It is 4 in the sixteen records from 5374 and the
            ' seven from 6094. Offset 28, six words later, is 4 in every 45-word record.
            InitConfig_SYDETIX(i0 + 22) = 2
            InitConfig_SYDETIX(i0 + 23) = 0

            InitConfig_SYDETIX(i0 + 24) = 92
            InitConfig_SYDETIX(i0 + 25) = 88
            InitConfig_SYDETIX(i0 + 26) = 2
            InitConfig_SYDETIX(i0 + 27) = 0
            InitConfig_SYDETIX(i0 + 28) = 4
            InitConfig_SYDETIX(i0 + 29) = 0

            InitConfig_SYDETIX(i0 + 30) = 21
            InitConfig_SYDETIX(i0 + 31) = 28
            InitConfig_SYDETIX(i0 + 32) = 39
            InitConfig_SYDETIX(i0 + 33) = 56
            ' In decimal, offsets 30 to 44 read 21, 28, 39, 56, 116, 258, 300, 140, 110, 100, 90,
            ' 80, 60, 40, 20. The values rise to 300 at offset 36 and then fall. Hex and decimal
            ' literals are mixed here, so compare the copies by value rather than by how they are
            ' spelled.
            InitConfig_SYDETIX(i0 + 34) = &H74
            InitConfig_SYDETIX(i0 + 35) = 258
            InitConfig_SYDETIX(i0 + 36) = &H12C
            InitConfig_SYDETIX(i0 + 37) = &H8C
            InitConfig_SYDETIX(i0 + 38) = &H6E
            InitConfig_SYDETIX(i0 + 39) = 100
            InitConfig_SYDETIX(i0 + 40) = 90
            InitConfig_SYDETIX(i0 + 41) = 80
            InitConfig_SYDETIX(i0 + 42) = 60
            InitConfig_SYDETIX(i0 + 43) = 40
            InitConfig_SYDETIX(i0 + 44) = 20
            ' After the fourth pass i0 is 224 + 4 * 45 = 404. The next loop starts from that value
            ' without a literal reset.
            i0 = i0 + 45
        Next
        ' The loop counters in these record loops are never read inside the body. Only the number
        ' of passes matters, and i0 carries on from the previous loop. 4 To 7 gives four records,
        ' at 404 to 583.
        For i1 = 4 To 7
            ' Compared with the records just written, these four change offsets 0 and 1 to 1,
            ' offset 9 to 1000 and offsets 12/13 to &H5F. They also set offsets 15, 21 and 27 to
            ' 1, and offsets 18/19 and 24/25 to &H7C/&H8A. No other 45-word record has 1 at
            ' offsets 15, 21 or 27.
            InitConfig_SYDETIX(i0 + 0) = 1 'HAD
            InitConfig_SYDETIX(i0 + 1) = 1 'device enable
            InitConfig_SYDETIX(i0 + 2) = 1 'function
            InitConfig_SYDETIX(i0 + 3) = 0
            'CAN Rx ID
            InitConfig_SYDETIX(i0 + 4) = &H50
            InitConfig_SYDETIX(i0 + 5) = &HFFFF
            'CAN Mask ID
            InitConfig_SYDETIX(i0 + 6) = 0
            InitConfig_SYDETIX(i0 + 7) = 0
            'report ID
            InitConfig_SYDETIX(i0 + 8) = 0
            InitConfig_SYDETIX(i0 + 9) = 1000
            InitConfig_SYDETIX(i0 + 10) = 1 'offline
            InitConfig_SYDETIX(i0 + 11) = 1 'offline
            InitConfig_SYDETIX(i0 + 12) = &H5F
            InitConfig_SYDETIX(i0 + 13) = &H5F
            InitConfig_SYDETIX(i0 + 14) = 5
            InitConfig_SYDETIX(i0 + 15) = 1
            InitConfig_SYDETIX(i0 + 16) = 1 'alarm enable
            InitConfig_SYDETIX(i0 + 17) = 1 'shutdown enable

            ' &H7C is 124 and &H8A is 138. These four records are the only ones where the second
            ' word of the 18/19 and 24/25 pairs is larger than the first.
            InitConfig_SYDETIX(i0 + 18) = &H7C
            InitConfig_SYDETIX(i0 + 19) = &H8A
            InitConfig_SYDETIX(i0 + 20) = 2
            InitConfig_SYDETIX(i0 + 21) = 1

            InitConfig_SYDETIX(i0 + 22) = 2
            InitConfig_SYDETIX(i0 + 23) = 0

            InitConfig_SYDETIX(i0 + 24) = &H7C
            InitConfig_SYDETIX(i0 + 25) = &H8A
            InitConfig_SYDETIX(i0 + 26) = 2
            InitConfig_SYDETIX(i0 + 27) = 1
            InitConfig_SYDETIX(i0 + 28) = 4
            InitConfig_SYDETIX(i0 + 29) = 0

            InitConfig_SYDETIX(i0 + 30) = 21
            InitConfig_SYDETIX(i0 + 31) = 28
            InitConfig_SYDETIX(i0 + 32) = 39
            InitConfig_SYDETIX(i0 + 33) = 56
            InitConfig_SYDETIX(i0 + 34) = &H74
            InitConfig_SYDETIX(i0 + 35) = 258
            InitConfig_SYDETIX(i0 + 36) = &H12C
            InitConfig_SYDETIX(i0 + 37) = &H8C
            InitConfig_SYDETIX(i0 + 38) = &H6E
            InitConfig_SYDETIX(i0 + 39) = 100
            InitConfig_SYDETIX(i0 + 40) = 90
            InitConfig_SYDETIX(i0 + 41) = 80
            InitConfig_SYDETIX(i0 + 42) = 60
            InitConfig_SYDETIX(i0 + 43) = 40
            InitConfig_SYDETIX(i0 + 44) = 20
            i0 = i0 + 45
        Next
        ' 9 To 10 runs twice and gives records at 584 and 629. The range skips 8, but that leaves
        ' no hole in the table, because i0, not the counter, places each record.
        For i1 = 9 To 10
            ' Compared with the records at 224, these two set offset 1 to 1, offset 9 to 1000,
            ' offsets 12/13 to 600, and offsets 18/19 and 24/25 to 550. They leave i0 at 584 + 2 *
            ' 45 = 674, the value the next literal assigns. A record added to or removed from any
            ' of the three loops above opens a gap or an overlap at 674 unless that literal moves
            ' too.
            InitConfig_SYDETIX(i0 + 0) = 2 'analog
            InitConfig_SYDETIX(i0 + 1) = 1 'device enable
            InitConfig_SYDETIX(i0 + 2) = 1 'function
            InitConfig_SYDETIX(i0 + 3) = 0
            'CAN Rx ID
            InitConfig_SYDETIX(i0 + 4) = &H50
            InitConfig_SYDETIX(i0 + 5) = &HFFFF
            'CAN Mask ID
            InitConfig_SYDETIX(i0 + 6) = 0
            InitConfig_SYDETIX(i0 + 7) = 0
            'report ID
            InitConfig_SYDETIX(i0 + 8) = 0
            InitConfig_SYDETIX(i0 + 9) = 1000
            InitConfig_SYDETIX(i0 + 10) = 1 'offline
            InitConfig_SYDETIX(i0 + 11) = 1 'offline
            ' 600 at offsets 12/13 and 550 at offsets 18/19 and 24/25 are the largest values any
            ' 45-word record holds at those offsets.
            InitConfig_SYDETIX(i0 + 12) = 600
            InitConfig_SYDETIX(i0 + 13) = 600
            InitConfig_SYDETIX(i0 + 14) = 5
            InitConfig_SYDETIX(i0 + 15) = 0
            InitConfig_SYDETIX(i0 + 16) = 1 'alarm enable
            InitConfig_SYDETIX(i0 + 17) = 1 'shutdown enable

            InitConfig_SYDETIX(i0 + 18) = 550
            InitConfig_SYDETIX(i0 + 19) = 550
            InitConfig_SYDETIX(i0 + 20) = 2
            InitConfig_SYDETIX(i0 + 21) = 0

            InitConfig_SYDETIX(i0 + 22) = 2
            InitConfig_SYDETIX(i0 + 23) = 0

            InitConfig_SYDETIX(i0 + 24) = 550
            InitConfig_SYDETIX(i0 + 25) = 550
            InitConfig_SYDETIX(i0 + 26) = 2
            InitConfig_SYDETIX(i0 + 27) = 0
            InitConfig_SYDETIX(i0 + 28) = 4
            InitConfig_SYDETIX(i0 + 29) = 0

            InitConfig_SYDETIX(i0 + 30) = 21
            InitConfig_SYDETIX(i0 + 31) = 28
            InitConfig_SYDETIX(i0 + 32) = 39
            InitConfig_SYDETIX(i0 + 33) = 56
            InitConfig_SYDETIX(i0 + 34) = &H74
            InitConfig_SYDETIX(i0 + 35) = 258
            InitConfig_SYDETIX(i0 + 36) = &H12C
            InitConfig_SYDETIX(i0 + 37) = &H8C
            InitConfig_SYDETIX(i0 + 38) = &H6E
            InitConfig_SYDETIX(i0 + 39) = 100
            InitConfig_SYDETIX(i0 + 40) = 90
            InitConfig_SYDETIX(i0 + 41) = 80
            InitConfig_SYDETIX(i0 + 42) = 60
            InitConfig_SYDETIX(i0 + 43) = 40
            InitConfig_SYDETIX(i0 + 44) = 20
            i0 = i0 + 45
        Next
        'INIT 8M1/8M2 sensor
        i0 = 674
        ' Eighteen 11-word records from 674. i0 is not advanced inside this loop, so each record
        ' starts at i0 + 11 * j and the last word is 674 + 197 = 871. Every word is 0 except
        ' offset 9, which is 20.
        For j = 0 To 17
            'dummy
            InitConfig_SYDETIX(i0 + 11 * j + 0) = 0
            ' Record j covers 674 + 11 * j to 674 + 11 * j + 10. For j = 17, the last pass, that
            ' is 861 to 871.
            InitConfig_SYDETIX(i0 + 11 * j + 1) = 0
            InitConfig_SYDETIX(i0 + 11 * j + 2) = 0
            InitConfig_SYDETIX(i0 + 11 * j + 3) = 0

            InitConfig_SYDETIX(i0 + 11 * j + 4) = 0
            InitConfig_SYDETIX(i0 + 11 * j + 5) = 0

            InitConfig_SYDETIX(i0 + 11 * j + 6) = 0
            InitConfig_SYDETIX(i0 + 11 * j + 7) = 0
            InitConfig_SYDETIX(i0 + 11 * j + 8) = 0

            ' Offset 9 puts 20 at 683, then every eleventh word after it. For j = 2 the index is
            ' 674 + 22 + 9 = 705.
            InitConfig_SYDETIX(i0 + 11 * j + 9) = 20
            InitConfig_SYDETIX(i0 + 11 * j + 10) = 0
        Next
        ' The loop above never changes i0, so it is still 674 here. This assignment only restates
        ' the base for the overrides below.
        i0 = 674
        ' These overrides must come after the loop above, which sets offset 0 of every 11-word
        ' record to 0. Offsets 0, 11, ..., 187 are the first words of the 18 records. Only the
        ' first six get a nonzero type (15, 16, 11, 12, 9, 10), and the last twelve rewrite the
        ' zero the loop already stored.
        InitConfig_SYDETIX(i0 + 0) = 15 'DIN sensor type
        ' With i0 at 674, the six nonzero types land at indices 674, 685, 696, 707, 718 and 729,
        ' eleven words apart. The twelve zero overrides that follow cover 740 to 861.
        InitConfig_SYDETIX(i0 + 11) = 16 'DIN sensor type
        InitConfig_SYDETIX(i0 + 22) = 11 'DIN sensor type
        InitConfig_SYDETIX(i0 + 33) = 12 'DIN sensor type


        InitConfig_SYDETIX(i0 + 44) = 9 'DIN sensor type
        InitConfig_SYDETIX(i0 + 55) = 10 'DIN sensor type


        InitConfig_SYDETIX(i0 + 66) = 0 'DIN sensor type
        InitConfig_SYDETIX(i0 + 77) = 0 'DIN sensor type
        InitConfig_SYDETIX(i0 + 88) = 0 'DIN sensor type
        InitConfig_SYDETIX(i0 + 99) = 0 'DIN sensor type

        InitConfig_SYDETIX(i0 + 110) = 0 'DIN sensor type
        InitConfig_SYDETIX(i0 + 121) = 0 'DIN sensor type
        InitConfig_SYDETIX(i0 + 132) = 0 'DIN sensor type
        InitConfig_SYDETIX(i0 + 143) = 0 'DIN sensor type

        InitConfig_SYDETIX(i0 + 154) = 0 'DIN sensor type
        InitConfig_SYDETIX(i0 + 165) = 0 'DIN sensor type
        InitConfig_SYDETIX(i0 + 176) = 0 'DIN sensor type
        InitConfig_SYDETIX(i0 + 187) = 0 'DIN sensor type
        ' 872 = 674 + 18 * 11, the first word after the eleven-word records.
        i0 = 872 'DIN sensor

        'INIT 9DIN sensor
        For j = 0 To 13
            ' Fourteen all-zero 10-word records, 872 to 1011. Here i0 advances by 10 each pass
            ' instead of using j.
            InitConfig_SYDETIX(i0 + 0) = 0
            InitConfig_SYDETIX(i0 + 1) = 0
            InitConfig_SYDETIX(i0 + 2) = 0
            InitConfig_SYDETIX(i0 + 3) = 0
            'CAN Rx ID
            InitConfig_SYDETIX(i0 + 4) = 0
            InitConfig_SYDETIX(i0 + 5) = 0
            'CAN Mask ID
            InitConfig_SYDETIX(i0 + 6) = 0
            InitConfig_SYDETIX(i0 + 7) = 0
            'report ID
            InitConfig_SYDETIX(i0 + 8) = 0
            InitConfig_SYDETIX(i0 + 9) = 0
            ' After the fourteenth pass i0 is 872 + 14 * 10 = 1012. That is the start the next
            ' block assigns again by literal.
            i0 = i0 + 10
        Next
        ' Without this reset i0 would still be 1012. The 8 would then be stored at 1012 and
        ' overwritten with 0 by the first of the twenty records that start there.
        i0 = 872 'dummy
        ' Written after the loop so it survives; the loop left index 872 at zero.
        InitConfig_SYDETIX(i0 + 0) = 8 'scr type


        ' 1012 = 872 + 14 * 10. Twenty 45-word records follow, ending at 1012 + 900 - 1 = 1911.
        i0 = 1012
        For i1 = 0 To 19
            ' Offset 0 is 0 in these twenty. Across all 45-word records it holds only 0, 1 or 2.
            ' Besides offset 9, these records differ from the four at 224 only at offset 0, where
            ' those have 2.
            InitConfig_SYDETIX(i0 + 0) = 0
            InitConfig_SYDETIX(i0 + 1) = 0
            InitConfig_SYDETIX(i0 + 2) = 1
            InitConfig_SYDETIX(i0 + 3) = 0
            'CAN Rx ID
            InitConfig_SYDETIX(i0 + 4) = &H50
            InitConfig_SYDETIX(i0 + 5) = &HFFFF
            'CAN Mask ID
            InitConfig_SYDETIX(i0 + 6) = 0
            InitConfig_SYDETIX(i0 + 7) = 0
            'report ID
            InitConfig_SYDETIX(i0 + 8) = 0
            ' Offset 9 is 0 in these twenty records. Most other 45-word records use 150 or 1000
            ' there.
            InitConfig_SYDETIX(i0 + 9) = 0
            InitConfig_SYDETIX(i0 + 10) = 1 'offline
            InitConfig_SYDETIX(i0 + 11) = 1 'offline
            InitConfig_SYDETIX(i0 + 12) = &H62
            InitConfig_SYDETIX(i0 + 13) = &H62
            InitConfig_SYDETIX(i0 + 14) = 5
            InitConfig_SYDETIX(i0 + 15) = 0
            InitConfig_SYDETIX(i0 + 16) = 1 'alarm enable
            InitConfig_SYDETIX(i0 + 17) = 1 'shutdown enable

            InitConfig_SYDETIX(i0 + 18) = 92
            InitConfig_SYDETIX(i0 + 19) = 88
            InitConfig_SYDETIX(i0 + 20) = 2
            InitConfig_SYDETIX(i0 + 21) = 0

            InitConfig_SYDETIX(i0 + 22) = 2
            InitConfig_SYDETIX(i0 + 23) = 0

            InitConfig_SYDETIX(i0 + 24) = 92
            InitConfig_SYDETIX(i0 + 25) = 88
            InitConfig_SYDETIX(i0 + 26) = 2
            InitConfig_SYDETIX(i0 + 27) = 0
            InitConfig_SYDETIX(i0 + 28) = 4
            InitConfig_SYDETIX(i0 + 29) = 0

            InitConfig_SYDETIX(i0 + 30) = 21
            InitConfig_SYDETIX(i0 + 31) = 28
            InitConfig_SYDETIX(i0 + 32) = 39
            InitConfig_SYDETIX(i0 + 33) = 56
            InitConfig_SYDETIX(i0 + 34) = &H74
            InitConfig_SYDETIX(i0 + 35) = 258
            InitConfig_SYDETIX(i0 + 36) = &H12C
            InitConfig_SYDETIX(i0 + 37) = &H8C
            InitConfig_SYDETIX(i0 + 38) = &H6E
            InitConfig_SYDETIX(i0 + 39) = 100
            InitConfig_SYDETIX(i0 + 40) = 90
            InitConfig_SYDETIX(i0 + 41) = 80
            InitConfig_SYDETIX(i0 + 42) = 60
            InitConfig_SYDETIX(i0 + 43) = 40
            InitConfig_SYDETIX(i0 + 44) = 20
            ' After the twentieth pass i0 is 1012 + 900 = 1912, so the literal that follows
            ' restates the current value.
            i0 = i0 + 45
        Next
        ' 1912 = 1012 + 20 * 45. From here two identical groups of 12 + 3 + 8 = 23 records are
        ' written, 1035 words per group. The first group covers 1912 to 2946 and the second 2947
        ' to 3981.
        i0 = 1912
        For i1 = 1 To 12
            ' These twelve records span 1912 to 2451. They match the twenty at 1012 except at
            ' offset 0 (2 here) and offset 9 (1000 here). The 98 at offsets 12/13 equals the &H62
            ' used there.
            InitConfig_SYDETIX(i0 + 0) = 2 'analog input
            InitConfig_SYDETIX(i0 + 1) = 0
            InitConfig_SYDETIX(i0 + 2) = 1
            InitConfig_SYDETIX(i0 + 3) = 0
            'CAN Rx ID
            InitConfig_SYDETIX(i0 + 4) = &H50
            InitConfig_SYDETIX(i0 + 5) = &HFFFF
            'CAN Mask ID
            InitConfig_SYDETIX(i0 + 6) = 0
            InitConfig_SYDETIX(i0 + 7) = 0
            'report ID
            InitConfig_SYDETIX(i0 + 8) = 0
            InitConfig_SYDETIX(i0 + 9) = 1000
            InitConfig_SYDETIX(i0 + 10) = 1 'offline
            InitConfig_SYDETIX(i0 + 11) = 1 'offline
            InitConfig_SYDETIX(i0 + 12) = 98
            InitConfig_SYDETIX(i0 + 13) = 98
            InitConfig_SYDETIX(i0 + 14) = 5
            InitConfig_SYDETIX(i0 + 15) = 0
            InitConfig_SYDETIX(i0 + 16) = 1 'alarm enable
            InitConfig_SYDETIX(i0 + 17) = 1 'shutdown enable

            InitConfig_SYDETIX(i0 + 18) = 92
            InitConfig_SYDETIX(i0 + 19) = 88
            InitConfig_SYDETIX(i0 + 20) = 2
            InitConfig_SYDETIX(i0 + 21) = 0

            InitConfig_SYDETIX(i0 + 22) = 2
            InitConfig_SYDETIX(i0 + 23) = 0

            InitConfig_SYDETIX(i0 + 24) = 92
            InitConfig_SYDETIX(i0 + 25) = 88
            InitConfig_SYDETIX(i0 + 26) = 2
            InitConfig_SYDETIX(i0 + 27) = 0
            InitConfig_SYDETIX(i0 + 28) = 4
            InitConfig_SYDETIX(i0 + 29) = 0

            InitConfig_SYDETIX(i0 + 30) = 21
            InitConfig_SYDETIX(i0 + 31) = 28
            InitConfig_SYDETIX(i0 + 32) = 39
            InitConfig_SYDETIX(i0 + 33) = 56
            InitConfig_SYDETIX(i0 + 34) = &H74
            InitConfig_SYDETIX(i0 + 35) = 258
            InitConfig_SYDETIX(i0 + 36) = &H12C
            InitConfig_SYDETIX(i0 + 37) = &H8C
            InitConfig_SYDETIX(i0 + 38) = &H6E
            InitConfig_SYDETIX(i0 + 39) = 100
            InitConfig_SYDETIX(i0 + 40) = 90
            InitConfig_SYDETIX(i0 + 41) = 80
            InitConfig_SYDETIX(i0 + 42) = 60
            InitConfig_SYDETIX(i0 + 43) = 40
            InitConfig_SYDETIX(i0 + 44) = 20
            i0 = i0 + 45
        Next
        ' These three records differ from the twelve before them only at offset 9, which is 150
        ' instead of 1000.
        For i1 = 13 To 15
            ' These three occupy 2452 to 2586, because i0 arrives here as 1912 + 12 * 45.
            InitConfig_SYDETIX(i0 + 0) = 2
            InitConfig_SYDETIX(i0 + 1) = 0
            InitConfig_SYDETIX(i0 + 2) = 1
            InitConfig_SYDETIX(i0 + 3) = 0
            'CAN Rx ID
            InitConfig_SYDETIX(i0 + 4) = &H50
            InitConfig_SYDETIX(i0 + 5) = &HFFFF
            'CAN Mask ID
            InitConfig_SYDETIX(i0 + 6) = 0
            InitConfig_SYDETIX(i0 + 7) = 0
            'report ID
            InitConfig_SYDETIX(i0 + 8) = 0
            InitConfig_SYDETIX(i0 + 9) = 150
            InitConfig_SYDETIX(i0 + 10) = 1 'offline
            InitConfig_SYDETIX(i0 + 11) = 1 'offline
            InitConfig_SYDETIX(i0 + 12) = 98
            InitConfig_SYDETIX(i0 + 13) = 98
            InitConfig_SYDETIX(i0 + 14) = 5
            InitConfig_SYDETIX(i0 + 15) = 0
            InitConfig_SYDETIX(i0 + 16) = 1 'alarm enable
            InitConfig_SYDETIX(i0 + 17) = 1 'shutdown enable

            InitConfig_SYDETIX(i0 + 18) = 92
            InitConfig_SYDETIX(i0 + 19) = 88
            InitConfig_SYDETIX(i0 + 20) = 2
            InitConfig_SYDETIX(i0 + 21) = 0

            InitConfig_SYDETIX(i0 + 22) = 2
            InitConfig_SYDETIX(i0 + 23) = 0

            InitConfig_SYDETIX(i0 + 24) = 92
            InitConfig_SYDETIX(i0 + 25) = 88
            InitConfig_SYDETIX(i0 + 26) = 2
            InitConfig_SYDETIX(i0 + 27) = 0
            InitConfig_SYDETIX(i0 + 28) = 4
            InitConfig_SYDETIX(i0 + 29) = 0

            InitConfig_SYDETIX(i0 + 30) = 21
            InitConfig_SYDETIX(i0 + 31) = 28
            InitConfig_SYDETIX(i0 + 32) = 39
            InitConfig_SYDETIX(i0 + 33) = 56
            InitConfig_SYDETIX(i0 + 34) = &H74
            InitConfig_SYDETIX(i0 + 35) = 258
            InitConfig_SYDETIX(i0 + 36) = &H12C
            InitConfig_SYDETIX(i0 + 37) = &H8C
            InitConfig_SYDETIX(i0 + 38) = &H6E
            InitConfig_SYDETIX(i0 + 39) = 100
            InitConfig_SYDETIX(i0 + 40) = 90
            InitConfig_SYDETIX(i0 + 41) = 80
            InitConfig_SYDETIX(i0 + 42) = 60
            InitConfig_SYDETIX(i0 + 43) = 40
            InitConfig_SYDETIX(i0 + 44) = 20
            i0 = i0 + 45
        Next
        ' These eight records set offsets 0 and 1 to 1, where the previous fifteen use 2 and 0.
        ' Offset 9 is 1000 again.
        For i1 = 16 To 23
            ' These eight occupy 2587 to 2946. They hold the same words as the two MIO14 records
            ' from 6769 and the twin eight in the second group from 3622.
            InitConfig_SYDETIX(i0 + 0) = 1
            InitConfig_SYDETIX(i0 + 1) = 1
            InitConfig_SYDETIX(i0 + 2) = 1
            InitConfig_SYDETIX(i0 + 3) = 0
            'CAN Rx ID
            InitConfig_SYDETIX(i0 + 4) = &H50
            InitConfig_SYDETIX(i0 + 5) = &HFFFF
            'CAN Mask ID
            InitConfig_SYDETIX(i0 + 6) = 0
            InitConfig_SYDETIX(i0 + 7) = 0
            'report ID
            InitConfig_SYDETIX(i0 + 8) = 0
            InitConfig_SYDETIX(i0 + 9) = 1000
            InitConfig_SYDETIX(i0 + 10) = 1 'offline
            InitConfig_SYDETIX(i0 + 11) = 1 'offline
            InitConfig_SYDETIX(i0 + 12) = 98
            InitConfig_SYDETIX(i0 + 13) = 98
            InitConfig_SYDETIX(i0 + 14) = 5
            InitConfig_SYDETIX(i0 + 15) = 0
            InitConfig_SYDETIX(i0 + 16) = 1 'alarm enable
            InitConfig_SYDETIX(i0 + 17) = 1 'shutdown enable

            InitConfig_SYDETIX(i0 + 18) = 92
            InitConfig_SYDETIX(i0 + 19) = 88
            InitConfig_SYDETIX(i0 + 20) = 2
            InitConfig_SYDETIX(i0 + 21) = 0

            InitConfig_SYDETIX(i0 + 22) = 2
            InitConfig_SYDETIX(i0 + 23) = 0

            InitConfig_SYDETIX(i0 + 24) = 92
            InitConfig_SYDETIX(i0 + 25) = 88
            InitConfig_SYDETIX(i0 + 26) = 2
            InitConfig_SYDETIX(i0 + 27) = 0
            InitConfig_SYDETIX(i0 + 28) = 4
            InitConfig_SYDETIX(i0 + 29) = 0

            InitConfig_SYDETIX(i0 + 30) = 21
            InitConfig_SYDETIX(i0 + 31) = 28
            InitConfig_SYDETIX(i0 + 32) = 39
            InitConfig_SYDETIX(i0 + 33) = 56
            InitConfig_SYDETIX(i0 + 34) = &H74
            InitConfig_SYDETIX(i0 + 35) = 258
            InitConfig_SYDETIX(i0 + 36) = &H12C
            InitConfig_SYDETIX(i0 + 37) = &H8C
            InitConfig_SYDETIX(i0 + 38) = &H6E
            InitConfig_SYDETIX(i0 + 39) = 100
            InitConfig_SYDETIX(i0 + 40) = 90
            InitConfig_SYDETIX(i0 + 41) = 80
            InitConfig_SYDETIX(i0 + 42) = 60
            InitConfig_SYDETIX(i0 + 43) = 40
            InitConfig_SYDETIX(i0 + 44) = 20
            i0 = i0 + 45
        Next
        ' The second group starts at 2947 = 1912 + 1035 and repeats the first 23 records word for
        ' word.
        For i1 = 1 To 12
            ' In the second group, the twelve records span 2947 to 3486, the three span 3487 to
            ' 3621 and the eight span 3622 to 3981. Each index is 1035 above its twin in the first
            ' group.
            InitConfig_SYDETIX(i0 + 0) = 2 'analog input
            InitConfig_SYDETIX(i0 + 1) = 0
            InitConfig_SYDETIX(i0 + 2) = 1
            InitConfig_SYDETIX(i0 + 3) = 0
            'CAN Rx ID
            InitConfig_SYDETIX(i0 + 4) = &H50
            InitConfig_SYDETIX(i0 + 5) = &HFFFF
            'CAN Mask ID
            InitConfig_SYDETIX(i0 + 6) = 0
            InitConfig_SYDETIX(i0 + 7) = 0
            'report ID
            InitConfig_SYDETIX(i0 + 8) = 0
            InitConfig_SYDETIX(i0 + 9) = 1000
            InitConfig_SYDETIX(i0 + 10) = 1 'offline
            InitConfig_SYDETIX(i0 + 11) = 1 'offline
            InitConfig_SYDETIX(i0 + 12) = 98
            InitConfig_SYDETIX(i0 + 13) = 98
            InitConfig_SYDETIX(i0 + 14) = 5
            InitConfig_SYDETIX(i0 + 15) = 0
            InitConfig_SYDETIX(i0 + 16) = 1 'alarm enable
            InitConfig_SYDETIX(i0 + 17) = 1 'shutdown enable

            InitConfig_SYDETIX(i0 + 18) = 92
            InitConfig_SYDETIX(i0 + 19) = 88
            InitConfig_SYDETIX(i0 + 20) = 2
            InitConfig_SYDETIX(i0 + 21) = 0

            InitConfig_SYDETIX(i0 + 22) = 2
            InitConfig_SYDETIX(i0 + 23) = 0

            InitConfig_SYDETIX(i0 + 24) = 92
            InitConfig_SYDETIX(i0 + 25) = 88
            InitConfig_SYDETIX(i0 + 26) = 2
            InitConfig_SYDETIX(i0 + 27) = 0
            InitConfig_SYDETIX(i0 + 28) = 4
            InitConfig_SYDETIX(i0 + 29) = 0

            InitConfig_SYDETIX(i0 + 30) = 21
            InitConfig_SYDETIX(i0 + 31) = 28
            InitConfig_SYDETIX(i0 + 32) = 39
            InitConfig_SYDETIX(i0 + 33) = 56
            InitConfig_SYDETIX(i0 + 34) = &H74
            InitConfig_SYDETIX(i0 + 35) = 258
            InitConfig_SYDETIX(i0 + 36) = &H12C
            InitConfig_SYDETIX(i0 + 37) = &H8C
            InitConfig_SYDETIX(i0 + 38) = &H6E
            InitConfig_SYDETIX(i0 + 39) = 100
            InitConfig_SYDETIX(i0 + 40) = 90
            InitConfig_SYDETIX(i0 + 41) = 80
            InitConfig_SYDETIX(i0 + 42) = 60
            InitConfig_SYDETIX(i0 + 43) = 40
            InitConfig_SYDETIX(i0 + 44) = 20
            i0 = i0 + 45
        Next
        ' Each group is written by its own loops. A change to the three records from 2452 must be
        ' repeated here, at 3487, if the two groups are to keep holding equal words.
        For i1 = 13 To 15
            InitConfig_SYDETIX(i0 + 0) = 2
            InitConfig_SYDETIX(i0 + 1) = 0
            InitConfig_SYDETIX(i0 + 2) = 1
            InitConfig_SYDETIX(i0 + 3) = 0
            'CAN Rx ID
            InitConfig_SYDETIX(i0 + 4) = &H50
            InitConfig_SYDETIX(i0 + 5) = &HFFFF
            'CAN Mask ID
            InitConfig_SYDETIX(i0 + 6) = 0
            InitConfig_SYDETIX(i0 + 7) = 0
            'report ID
            InitConfig_SYDETIX(i0 + 8) = 0
            InitConfig_SYDETIX(i0 + 9) = 150
            InitConfig_SYDETIX(i0 + 10) = 1 'offline
            InitConfig_SYDETIX(i0 + 11) = 1 'offline
            InitConfig_SYDETIX(i0 + 12) = 98
            InitConfig_SYDETIX(i0 + 13) = 98
            InitConfig_SYDETIX(i0 + 14) = 5
            InitConfig_SYDETIX(i0 + 15) = 0
            InitConfig_SYDETIX(i0 + 16) = 1 'alarm enable
            InitConfig_SYDETIX(i0 + 17) = 1 'shutdown enable

            InitConfig_SYDETIX(i0 + 18) = 92
            InitConfig_SYDETIX(i0 + 19) = 88
            InitConfig_SYDETIX(i0 + 20) = 2
            InitConfig_SYDETIX(i0 + 21) = 0

            InitConfig_SYDETIX(i0 + 22) = 2
            InitConfig_SYDETIX(i0 + 23) = 0

            InitConfig_SYDETIX(i0 + 24) = 92
            InitConfig_SYDETIX(i0 + 25) = 88
            InitConfig_SYDETIX(i0 + 26) = 2
            InitConfig_SYDETIX(i0 + 27) = 0
            InitConfig_SYDETIX(i0 + 28) = 4
            InitConfig_SYDETIX(i0 + 29) = 0

            InitConfig_SYDETIX(i0 + 30) = 21
            InitConfig_SYDETIX(i0 + 31) = 28
            InitConfig_SYDETIX(i0 + 32) = 39
            InitConfig_SYDETIX(i0 + 33) = 56
            InitConfig_SYDETIX(i0 + 34) = &H74
            InitConfig_SYDETIX(i0 + 35) = 258
            InitConfig_SYDETIX(i0 + 36) = &H12C
            InitConfig_SYDETIX(i0 + 37) = &H8C
            InitConfig_SYDETIX(i0 + 38) = &H6E
            InitConfig_SYDETIX(i0 + 39) = 100
            InitConfig_SYDETIX(i0 + 40) = 90
            InitConfig_SYDETIX(i0 + 41) = 80
            InitConfig_SYDETIX(i0 + 42) = 60
            InitConfig_SYDETIX(i0 + 43) = 40
            InitConfig_SYDETIX(i0 + 44) = 20
            i0 = i0 + 45
        Next
        For i1 = 16 To 23
            InitConfig_SYDETIX(i0 + 0) = 1
            InitConfig_SYDETIX(i0 + 1) = 1
            InitConfig_SYDETIX(i0 + 2) = 1
            InitConfig_SYDETIX(i0 + 3) = 0
            'CAN Rx ID
            InitConfig_SYDETIX(i0 + 4) = &H50
            InitConfig_SYDETIX(i0 + 5) = &HFFFF
            'CAN Mask ID
            InitConfig_SYDETIX(i0 + 6) = 0
            InitConfig_SYDETIX(i0 + 7) = 0
            'report ID
            InitConfig_SYDETIX(i0 + 8) = 0
            InitConfig_SYDETIX(i0 + 9) = 1000
            InitConfig_SYDETIX(i0 + 10) = 1 'offline
            InitConfig_SYDETIX(i0 + 11) = 1 'offline
            InitConfig_SYDETIX(i0 + 12) = 98
            InitConfig_SYDETIX(i0 + 13) = 98
            InitConfig_SYDETIX(i0 + 14) = 5
            InitConfig_SYDETIX(i0 + 15) = 0
            InitConfig_SYDETIX(i0 + 16) = 1 'alarm enable
            InitConfig_SYDETIX(i0 + 17) = 1 'shutdown enable

            InitConfig_SYDETIX(i0 + 18) = 92
            InitConfig_SYDETIX(i0 + 19) = 88
            InitConfig_SYDETIX(i0 + 20) = 2
            InitConfig_SYDETIX(i0 + 21) = 0

            InitConfig_SYDETIX(i0 + 22) = 2
            InitConfig_SYDETIX(i0 + 23) = 0

            InitConfig_SYDETIX(i0 + 24) = 92
            InitConfig_SYDETIX(i0 + 25) = 88
            InitConfig_SYDETIX(i0 + 26) = 2
            InitConfig_SYDETIX(i0 + 27) = 0
            InitConfig_SYDETIX(i0 + 28) = 4
            InitConfig_SYDETIX(i0 + 29) = 0

            InitConfig_SYDETIX(i0 + 30) = 21
            InitConfig_SYDETIX(i0 + 31) = 28
            InitConfig_SYDETIX(i0 + 32) = 39
            InitConfig_SYDETIX(i0 + 33) = 56
            InitConfig_SYDETIX(i0 + 34) = &H74
            InitConfig_SYDETIX(i0 + 35) = 258
            InitConfig_SYDETIX(i0 + 36) = &H12C
            InitConfig_SYDETIX(i0 + 37) = &H8C
            InitConfig_SYDETIX(i0 + 38) = &H6E
            InitConfig_SYDETIX(i0 + 39) = 100
            InitConfig_SYDETIX(i0 + 40) = 90
            InitConfig_SYDETIX(i0 + 41) = 80
            InitConfig_SYDETIX(i0 + 42) = 60
            InitConfig_SYDETIX(i0 + 43) = 40
            InitConfig_SYDETIX(i0 + 44) = 20
            ' The eighth pass leaves i0 at 3622 + 8 * 45 = 3982, which matches the literal that
            ' follows.
            i0 = i0 + 45
        Next

        ' 3982 = 2947 + 1035. Thirty-two 11-word records follow, with the same values as the
        ' records at 674, ending at 3982 + 352 - 1 = 4333.
        i0 = 3982
        For j = 0 To 31
            'ui
            InitConfig_SYDETIX(i0 + 11 * j + 0) = 0
            ' Record j covers 3982 + 11 * j to 3982 + 11 * j + 10. So offset 9 of j = 0 is 3991,
            ' and the last record, j = 31, spans 4323 to 4333. Unlike the block at 674, no type
            ' overrides follow, so the first word of all 32 records stays 0.
            InitConfig_SYDETIX(i0 + 11 * j + 1) = 0
            InitConfig_SYDETIX(i0 + 11 * j + 2) = 0
            InitConfig_SYDETIX(i0 + 11 * j + 3) = 0

            InitConfig_SYDETIX(i0 + 11 * j + 4) = 0
            InitConfig_SYDETIX(i0 + 11 * j + 5) = 0

            InitConfig_SYDETIX(i0 + 11 * j + 6) = 0
            InitConfig_SYDETIX(i0 + 11 * j + 7) = 0
            InitConfig_SYDETIX(i0 + 11 * j + 8) = 0

            InitConfig_SYDETIX(i0 + 11 * j + 9) = 20
            InitConfig_SYDETIX(i0 + 11 * j + 10) = 0
        Next
        'Init D12DIN and D12 DIN
        i0 = 4334 'DIN
        ' 4334 = 3982 + 32 * 11. Only these two words between 4334 and 4653 are set here. The +
        ' 160 puts the second one at 4494, halfway to the next fixed start at 4654.
        InitConfig_SYDETIX(i0 + 0) = 8 'scr type
        ' No other line in this routine writes between 4335 and 4653 apart from 4494. The other
        ' 318 words of that range keep the ReDim default.
        InitConfig_SYDETIX(i0 + 160) = 8 'scr type

        '极限模拟量
        i0 = 4654 'ainp
        ' 4654 = 4334 + 320. Thirty-two 45-word records follow, running to 4654 + 1440 - 1 = 6093.
        For i1 = 1 To 16
            ' The first sixteen span 4654 to 5373. They hold the same words as the four at 224 to
            ' 403 and the eight at 6409 to 6768.
            InitConfig_SYDETIX(i0 + 0) = 2
            InitConfig_SYDETIX(i0 + 1) = 0
            InitConfig_SYDETIX(i0 + 2) = 1
            InitConfig_SYDETIX(i0 + 3) = 0
            'CAN Rx ID
            InitConfig_SYDETIX(i0 + 4) = &H50
            InitConfig_SYDETIX(i0 + 5) = &HFFFF
            'CAN Mask ID
            InitConfig_SYDETIX(i0 + 6) = 0
            InitConfig_SYDETIX(i0 + 7) = 0
            'report ID
            InitConfig_SYDETIX(i0 + 8) = 0
            InitConfig_SYDETIX(i0 + 9) = 150
            InitConfig_SYDETIX(i0 + 10) = 1 'offline
            InitConfig_SYDETIX(i0 + 11) = 1 'offline
            InitConfig_SYDETIX(i0 + 12) = &H62
            InitConfig_SYDETIX(i0 + 13) = &H62
            InitConfig_SYDETIX(i0 + 14) = 5
            InitConfig_SYDETIX(i0 + 15) = 0
            InitConfig_SYDETIX(i0 + 16) = 1 'alarm enable
            InitConfig_SYDETIX(i0 + 17) = 1 'shutdown enable

            InitConfig_SYDETIX(i0 + 18) = 92
            InitConfig_SYDETIX(i0 + 19) = 88
            InitConfig_SYDETIX(i0 + 20) = 2
            InitConfig_SYDETIX(i0 + 21) = 0

            InitConfig_SYDETIX(i0 + 22) = 2
            InitConfig_SYDETIX(i0 + 23) = 0

            InitConfig_SYDETIX(i0 + 24) = 92
            InitConfig_SYDETIX(i0 + 25) = 88
            InitConfig_SYDETIX(i0 + 26) = 2
            InitConfig_SYDETIX(i0 + 27) = 0
            InitConfig_SYDETIX(i0 + 28) = 4
            InitConfig_SYDETIX(i0 + 29) = 0

            InitConfig_SYDETIX(i0 + 30) = 21
            InitConfig_SYDETIX(i0 + 31) = 28
            InitConfig_SYDETIX(i0 + 32) = 39
            InitConfig_SYDETIX(i0 + 33) = 56
            InitConfig_SYDETIX(i0 + 34) = &H74
            InitConfig_SYDETIX(i0 + 35) = 258
            InitConfig_SYDETIX(i0 + 36) = &H12C
            InitConfig_SYDETIX(i0 + 37) = &H8C
            InitConfig_SYDETIX(i0 + 38) = &H6E
            InitConfig_SYDETIX(i0 + 39) = 100
            InitConfig_SYDETIX(i0 + 40) = 90
            InitConfig_SYDETIX(i0 + 41) = 80
            InitConfig_SYDETIX(i0 + 42) = 60
            InitConfig_SYDETIX(i0 + 43) = 40
            InitConfig_SYDETIX(i0 + 44) = 20
            i0 = i0 + 45
        Next
        ' The second sixteen records differ from the first sixteen only at offset 9 (0 instead of
        ' 150) and offset 22 (4 instead of 2).
        For i1 = 17 To 32
            ' The second sixteen start at 4654 + 16 * 45 = 5374 and end at 6093.
            InitConfig_SYDETIX(i0 + 0) = 2
            InitConfig_SYDETIX(i0 + 1) = 0
            InitConfig_SYDETIX(i0 + 2) = 1
            InitConfig_SYDETIX(i0 + 3) = 0
            'CAN Rx ID
            InitConfig_SYDETIX(i0 + 4) = &H50
            InitConfig_SYDETIX(i0 + 5) = &HFFFF
            'CAN Mask ID
            InitConfig_SYDETIX(i0 + 6) = 0
            InitConfig_SYDETIX(i0 + 7) = 0
            'report ID
            InitConfig_SYDETIX(i0 + 8) = 0
            InitConfig_SYDETIX(i0 + 9) = 0
            InitConfig_SYDETIX(i0 + 10) = 1 'offline
            InitConfig_SYDETIX(i0 + 11) = 1 'offline
            InitConfig_SYDETIX(i0 + 12) = &H62
            InitConfig_SYDETIX(i0 + 13) = &H62
            InitConfig_SYDETIX(i0 + 14) = 5
            InitConfig_SYDETIX(i0 + 15) = 0
            InitConfig_SYDETIX(i0 + 16) = 1 'alarm enable
            InitConfig_SYDETIX(i0 + 17) = 1 'shutdown enable

            InitConfig_SYDETIX(i0 + 18) = 92
            InitConfig_SYDETIX(i0 + 19) = 88
            InitConfig_SYDETIX(i0 + 20) = 2
            InitConfig_SYDETIX(i0 + 21) = 0

            InitConfig_SYDETIX(i0 + 22) = 4
            InitConfig_SYDETIX(i0 + 23) = 0

            InitConfig_SYDETIX(i0 + 24) = 92
            InitConfig_SYDETIX(i0 + 25) = 88
            InitConfig_SYDETIX(i0 + 26) = 2
            InitConfig_SYDETIX(i0 + 27) = 0
            InitConfig_SYDETIX(i0 + 28) = 4
            InitConfig_SYDETIX(i0 + 29) = 0

            InitConfig_SYDETIX(i0 + 30) = 21
            InitConfig_SYDETIX(i0 + 31) = 28
            InitConfig_SYDETIX(i0 + 32) = 39
            InitConfig_SYDETIX(i0 + 33) = 56
            InitConfig_SYDETIX(i0 + 34) = &H74
            InitConfig_SYDETIX(i0 + 35) = 258
            InitConfig_SYDETIX(i0 + 36) = &H12C
            InitConfig_SYDETIX(i0 + 37) = &H8C
            InitConfig_SYDETIX(i0 + 38) = &H6E
            InitConfig_SYDETIX(i0 + 39) = 100
            InitConfig_SYDETIX(i0 + 40) = 90
            InitConfig_SYDETIX(i0 + 41) = 80
            InitConfig_SYDETIX(i0 + 42) = 60
            InitConfig_SYDETIX(i0 + 43) = 40
            InitConfig_SYDETIX(i0 + 44) = 20
            i0 = i0 + 45
        Next

        'INIT sensor 16AIN
        i0 = 6094
        ' 6094 = 4654 + 32 * 45. Seven 45-word records follow, running to 6408. j only counts
        ' passes, and i0 moves the start.
        For j = 0 To 6
            'dummy
            InitConfig_SYDETIX(i0 + 0) = 0
            ' These seven span 6094 to 6408. Within offsets 0 to 29 they match the sixteen from
            ' 5374 except at offset 0 (0 here, 2 there) and offset 9 (1000 here, 0 there). The 98
            ' here and the &H62 there at offsets 12/13 are the same number.
            InitConfig_SYDETIX(i0 + 1) = 0
            InitConfig_SYDETIX(i0 + 2) = 1
            InitConfig_SYDETIX(i0 + 3) = 0
            'CAN Rx ID
            InitConfig_SYDETIX(i0 + 4) = &H50
            InitConfig_SYDETIX(i0 + 5) = &HFFFF
            'CAN Mask ID
            InitConfig_SYDETIX(i0 + 6) = 0
            InitConfig_SYDETIX(i0 + 7) = 0
            'report ID
            InitConfig_SYDETIX(i0 + 8) = 0
            InitConfig_SYDETIX(i0 + 9) = 1000
            InitConfig_SYDETIX(i0 + 10) = 1 'offline
            InitConfig_SYDETIX(i0 + 11) = 1 'offline
            InitConfig_SYDETIX(i0 + 12) = 98
            InitConfig_SYDETIX(i0 + 13) = 98
            InitConfig_SYDETIX(i0 + 14) = 5
            InitConfig_SYDETIX(i0 + 15) = 0
            InitConfig_SYDETIX(i0 + 16) = 1 'alarm enable
            InitConfig_SYDETIX(i0 + 17) = 1 'shutdown enable

            InitConfig_SYDETIX(i0 + 18) = 92
            InitConfig_SYDETIX(i0 + 19) = 88
            InitConfig_SYDETIX(i0 + 20) = 2
            InitConfig_SYDETIX(i0 + 21) = 0

            InitConfig_SYDETIX(i0 + 22) = 4
            InitConfig_SYDETIX(i0 + 23) = 0

            InitConfig_SYDETIX(i0 + 24) = 92
            InitConfig_SYDETIX(i0 + 25) = 88
            InitConfig_SYDETIX(i0 + 26) = 2
            InitConfig_SYDETIX(i0 + 27) = 0
            InitConfig_SYDETIX(i0 + 28) = 4
            InitConfig_SYDETIX(i0 + 29) = 0

            ' Unlike every other 45-word record here, offsets 30 to 44 are zero in these seven.
            ' Offset 22 is 4, as in the records from 5374.
            InitConfig_SYDETIX(i0 + 30) = 0
            InitConfig_SYDETIX(i0 + 31) = 0
            InitConfig_SYDETIX(i0 + 32) = 0
            InitConfig_SYDETIX(i0 + 33) = 0
            InitConfig_SYDETIX(i0 + 34) = 0
            InitConfig_SYDETIX(i0 + 35) = 0
            InitConfig_SYDETIX(i0 + 36) = 0
            InitConfig_SYDETIX(i0 + 37) = 0
            InitConfig_SYDETIX(i0 + 38) = 0
            InitConfig_SYDETIX(i0 + 39) = 0
            InitConfig_SYDETIX(i0 + 40) = 0
            InitConfig_SYDETIX(i0 + 41) = 0
            InitConfig_SYDETIX(i0 + 42) = 0
            InitConfig_SYDETIX(i0 + 43) = 0
            InitConfig_SYDETIX(i0 + 44) = 0
            ' After seven passes i0 is 6094 + 315 = 6409, the value the next literal sets.
            i0 = i0 + 45
        Next

        'INIT MIO14
        i0 = 6409
        ' 6409 = 6094 + 7 * 45. 8 + 2 + 2 = 12 records of 45 words follow, covering 6409 to 6948.
        For i1 = 1 To 8
            ' The first eight span 6409 to 6768 and match the records at 224 word for word.
            InitConfig_SYDETIX(i0 + 0) = 2
            InitConfig_SYDETIX(i0 + 1) = 0
            InitConfig_SYDETIX(i0 + 2) = 1
            InitConfig_SYDETIX(i0 + 3) = 0
            'CAN Rx ID
            InitConfig_SYDETIX(i0 + 4) = &H50
            InitConfig_SYDETIX(i0 + 5) = &HFFFF
            'CAN Mask ID
            InitConfig_SYDETIX(i0 + 6) = 0
            InitConfig_SYDETIX(i0 + 7) = 0
            'report ID
            InitConfig_SYDETIX(i0 + 8) = 0
            InitConfig_SYDETIX(i0 + 9) = 150
            InitConfig_SYDETIX(i0 + 10) = 1 'offline
            InitConfig_SYDETIX(i0 + 11) = 1 'offline
            InitConfig_SYDETIX(i0 + 12) = &H62
            InitConfig_SYDETIX(i0 + 13) = &H62
            InitConfig_SYDETIX(i0 + 14) = 5
            InitConfig_SYDETIX(i0 + 15) = 0
            InitConfig_SYDETIX(i0 + 16) = 1 'alarm enable
            InitConfig_SYDETIX(i0 + 17) = 1 'shutdown enable

            InitConfig_SYDETIX(i0 + 18) = 92
            InitConfig_SYDETIX(i0 + 19) = 88
            InitConfig_SYDETIX(i0 + 20) = 2
            InitConfig_SYDETIX(i0 + 21) = 0

            InitConfig_SYDETIX(i0 + 22) = 2
            InitConfig_SYDETIX(i0 + 23) = 0

            InitConfig_SYDETIX(i0 + 24) = 92
            InitConfig_SYDETIX(i0 + 25) = 88
            InitConfig_SYDETIX(i0 + 26) = 2
            InitConfig_SYDETIX(i0 + 27) = 0
            InitConfig_SYDETIX(i0 + 28) = 4
            InitConfig_SYDETIX(i0 + 29) = 0

            InitConfig_SYDETIX(i0 + 30) = 21
            InitConfig_SYDETIX(i0 + 31) = 28
            InitConfig_SYDETIX(i0 + 32) = 39
            InitConfig_SYDETIX(i0 + 33) = 56
            InitConfig_SYDETIX(i0 + 34) = &H74
            InitConfig_SYDETIX(i0 + 35) = 258
            InitConfig_SYDETIX(i0 + 36) = &H12C
            InitConfig_SYDETIX(i0 + 37) = &H8C
            InitConfig_SYDETIX(i0 + 38) = &H6E
            InitConfig_SYDETIX(i0 + 39) = 100
            InitConfig_SYDETIX(i0 + 40) = 90
            InitConfig_SYDETIX(i0 + 41) = 80
            InitConfig_SYDETIX(i0 + 42) = 60
            InitConfig_SYDETIX(i0 + 43) = 40
            InitConfig_SYDETIX(i0 + 44) = 20
            i0 = i0 + 45
        Next
        ' These two records set offsets 0 and 1 to 1 and offset 9 to 1000. The eight before them
        ' use 2, 0 and 150.
        For i1 = 9 To 10
            ' These two, at 6769 to 6858, hold the same words as the eight records from 2587 and
            ' the eight from 3622.
            InitConfig_SYDETIX(i0 + 0) = 1
            InitConfig_SYDETIX(i0 + 1) = 1
            InitConfig_SYDETIX(i0 + 2) = 1
            InitConfig_SYDETIX(i0 + 3) = 0
            'CAN Rx ID
            InitConfig_SYDETIX(i0 + 4) = &H50
            InitConfig_SYDETIX(i0 + 5) = &HFFFF
            'CAN Mask ID
            InitConfig_SYDETIX(i0 + 6) = 0
            InitConfig_SYDETIX(i0 + 7) = 0
            'report ID
            InitConfig_SYDETIX(i0 + 8) = 0
            InitConfig_SYDETIX(i0 + 9) = 1000
            InitConfig_SYDETIX(i0 + 10) = 1 'offline
            InitConfig_SYDETIX(i0 + 11) = 1 'offline
            InitConfig_SYDETIX(i0 + 12) = 98
            InitConfig_SYDETIX(i0 + 13) = 98
            InitConfig_SYDETIX(i0 + 14) = 5
            InitConfig_SYDETIX(i0 + 15) = 0
            InitConfig_SYDETIX(i0 + 16) = 1 'alarm enable
            InitConfig_SYDETIX(i0 + 17) = 1 'shutdown enable

            InitConfig_SYDETIX(i0 + 18) = 92
            InitConfig_SYDETIX(i0 + 19) = 88
            InitConfig_SYDETIX(i0 + 20) = 2
            InitConfig_SYDETIX(i0 + 21) = 0

            InitConfig_SYDETIX(i0 + 22) = 2
            InitConfig_SYDETIX(i0 + 23) = 0

            InitConfig_SYDETIX(i0 + 24) = 92
            InitConfig_SYDETIX(i0 + 25) = 88
            InitConfig_SYDETIX(i0 + 26) = 2
            InitConfig_SYDETIX(i0 + 27) = 0
            InitConfig_SYDETIX(i0 + 28) = 4
            InitConfig_SYDETIX(i0 + 29) = 0

            InitConfig_SYDETIX(i0 + 30) = 21
            InitConfig_SYDETIX(i0 + 31) = 28
            InitConfig_SYDETIX(i0 + 32) = 39
            InitConfig_SYDETIX(i0 + 33) = 56
            InitConfig_SYDETIX(i0 + 34) = &H74
            InitConfig_SYDETIX(i0 + 35) = 258
            InitConfig_SYDETIX(i0 + 36) = &H12C
            InitConfig_SYDETIX(i0 + 37) = &H8C
            InitConfig_SYDETIX(i0 + 38) = &H6E
            InitConfig_SYDETIX(i0 + 39) = 100
            InitConfig_SYDETIX(i0 + 40) = 90
            InitConfig_SYDETIX(i0 + 41) = 80
            InitConfig_SYDETIX(i0 + 42) = 60
            InitConfig_SYDETIX(i0 + 43) = 40
            InitConfig_SYDETIX(i0 + 44) = 20
            i0 = i0 + 45
        Next
        ' These two go back to offsets 0 and 1 = 2 and 0 but keep offset 9 = 1000. Unlike the
        ' first eight, they write offsets 12/13 in decimal; &H62 is also 98.
        For i1 = 11 To 12
            ' These two, at 6859 to 6948, hold the same words as the twelve records from 1912.
            InitConfig_SYDETIX(i0 + 0) = 2
            InitConfig_SYDETIX(i0 + 1) = 0
            InitConfig_SYDETIX(i0 + 2) = 1
            InitConfig_SYDETIX(i0 + 3) = 0
            'CAN Rx ID
            InitConfig_SYDETIX(i0 + 4) = &H50
            InitConfig_SYDETIX(i0 + 5) = &HFFFF
            'CAN Mask ID
            InitConfig_SYDETIX(i0 + 6) = 0
            InitConfig_SYDETIX(i0 + 7) = 0
            'report ID
            InitConfig_SYDETIX(i0 + 8) = 0
            InitConfig_SYDETIX(i0 + 9) = 1000
            InitConfig_SYDETIX(i0 + 10) = 1 'offline
            InitConfig_SYDETIX(i0 + 11) = 1 'offline
            InitConfig_SYDETIX(i0 + 12) = 98
            InitConfig_SYDETIX(i0 + 13) = 98
            InitConfig_SYDETIX(i0 + 14) = 5
            InitConfig_SYDETIX(i0 + 15) = 0
            InitConfig_SYDETIX(i0 + 16) = 1 'alarm enable
            InitConfig_SYDETIX(i0 + 17) = 1 'shutdown enable

            InitConfig_SYDETIX(i0 + 18) = 92
            InitConfig_SYDETIX(i0 + 19) = 88
            InitConfig_SYDETIX(i0 + 20) = 2
            InitConfig_SYDETIX(i0 + 21) = 0

            InitConfig_SYDETIX(i0 + 22) = 2
            InitConfig_SYDETIX(i0 + 23) = 0

            InitConfig_SYDETIX(i0 + 24) = 92
            InitConfig_SYDETIX(i0 + 25) = 88
            InitConfig_SYDETIX(i0 + 26) = 2
            InitConfig_SYDETIX(i0 + 27) = 0
            InitConfig_SYDETIX(i0 + 28) = 4
            InitConfig_SYDETIX(i0 + 29) = 0

            InitConfig_SYDETIX(i0 + 30) = 21
            InitConfig_SYDETIX(i0 + 31) = 28
            InitConfig_SYDETIX(i0 + 32) = 39
            InitConfig_SYDETIX(i0 + 33) = 56
            InitConfig_SYDETIX(i0 + 34) = &H74
            InitConfig_SYDETIX(i0 + 35) = 258
            InitConfig_SYDETIX(i0 + 36) = &H12C
            InitConfig_SYDETIX(i0 + 37) = &H8C
            InitConfig_SYDETIX(i0 + 38) = &H6E
            InitConfig_SYDETIX(i0 + 39) = 100
            InitConfig_SYDETIX(i0 + 40) = 90
            InitConfig_SYDETIX(i0 + 41) = 80
            InitConfig_SYDETIX(i0 + 42) = 60
            InitConfig_SYDETIX(i0 + 43) = 40
            InitConfig_SYDETIX(i0 + 44) = 20
            ' The twelfth pass ends at 6948 and leaves i0 at 6949.
            i0 = i0 + 45
        Next
        'MIO14sms
        i0 = 6409
        ' i0 is reset to the start of the twelve records, so + 540 (12 * 45) lands on 6949, the
        ' word right after them. These twelve words end at 6960.
        InitConfig_SYDETIX(i0 + 540) = 0
        ' These words are addressed from 6409, not from the 6949 that i0 held after the loops.
        ' Offsets 540 to 551 therefore land right after the records only while those twelve
        ' records stay 540 words long in total.
        InitConfig_SYDETIX(i0 + 541) = 0
        InitConfig_SYDETIX(i0 + 542) = 0
        InitConfig_SYDETIX(i0 + 543) = 0
        InitConfig_SYDETIX(i0 + 544) = 0
        InitConfig_SYDETIX(i0 + 545) = 0
        InitConfig_SYDETIX(i0 + 546) = 0
        InitConfig_SYDETIX(i0 + 547) = 0
        InitConfig_SYDETIX(i0 + 548) = 0
        InitConfig_SYDETIX(i0 + 549) = 0
        InitConfig_SYDETIX(i0 + 550) = 0
        InitConfig_SYDETIX(i0 + 551) = 0


        'INIT MUX
        i0 = 6961
        ' 6961 = 6949 + 12. This is 160 words in groups of four. The first word of each group
        ' varies and the second is always zero. &H64, &H69 and &H6E each start two groups whose
        ' third and fourth words differ. &HBE starts two identical groups. The last four groups,
        ' 144 to 159, are all &HFFFF.
        InitConfig_SYDETIX(i0 + 0) = &H5B
        ' Group k starts at 6961 + 4 * k. The 36 groups before the trailing &HFFFF run are k = 0
        ' to 35, at 6961 to 7104. Their first words never decrease from one group to the next,
        ' going from &H5B up to &HDB5. Equal neighbours occur only where &H64, &H69, &H6E and &HBE
        ' repeat.
        InitConfig_SYDETIX(i0 + 1) = &H0
        InitConfig_SYDETIX(i0 + 2) = &HFFFF
        InitConfig_SYDETIX(i0 + 3) = &HFFFF
        InitConfig_SYDETIX(i0 + 4) = &H5E
        InitConfig_SYDETIX(i0 + 5) = &H0
        InitConfig_SYDETIX(i0 + 6) = &HFFFF
        InitConfig_SYDETIX(i0 + 7) = &HFFFF
        InitConfig_SYDETIX(i0 + 8) = &H61
        InitConfig_SYDETIX(i0 + 9) = &H0
        InitConfig_SYDETIX(i0 + 10) = &HFFFF
        InitConfig_SYDETIX(i0 + 11) = &HFFFF
        InitConfig_SYDETIX(i0 + 12) = &H62
        InitConfig_SYDETIX(i0 + 13) = &H0
        InitConfig_SYDETIX(i0 + 14) = &HFFFF
        InitConfig_SYDETIX(i0 + 15) = &HFFFF

        ' Groups 4 and 5 both start with &H64. Here, and in the &H69 and &H6E pairs, the first
        ' group of the pair ends in 0 as its fourth word and the second ends in &HFFFF.
        InitConfig_SYDETIX(i0 + 16) = &H64
        InitConfig_SYDETIX(i0 + 17) = &H0
        InitConfig_SYDETIX(i0 + 18) = &H2
        InitConfig_SYDETIX(i0 + 19) = &H0
        InitConfig_SYDETIX(i0 + 20) = &H64
        InitConfig_SYDETIX(i0 + 21) = &H0
        InitConfig_SYDETIX(i0 + 22) = &HFFFD
        InitConfig_SYDETIX(i0 + 23) = &HFFFF

        InitConfig_SYDETIX(i0 + 24) = &H65
        InitConfig_SYDETIX(i0 + 25) = &H0
        InitConfig_SYDETIX(i0 + 26) = &HFFFF
        InitConfig_SYDETIX(i0 + 27) = &HFFFF
        InitConfig_SYDETIX(i0 + 28) = &H66
        InitConfig_SYDETIX(i0 + 29) = &H0
        InitConfig_SYDETIX(i0 + 30) = &HFFFF
        InitConfig_SYDETIX(i0 + 31) = &HFFFF
        InitConfig_SYDETIX(i0 + 32) = &H69
        InitConfig_SYDETIX(i0 + 33) = &H0
        InitConfig_SYDETIX(i0 + 34) = &H1
        InitConfig_SYDETIX(i0 + 35) = &H0

        InitConfig_SYDETIX(i0 + 36) = &H69
        InitConfig_SYDETIX(i0 + 37) = &H0
        ' &HFFFE is 65534. Like &HFFFD and &H8001, it is above the signed 16-bit range.
        InitConfig_SYDETIX(i0 + 38) = &HFFFE
        InitConfig_SYDETIX(i0 + 39) = &HFFFF
        InitConfig_SYDETIX(i0 + 40) = &H6A
        InitConfig_SYDETIX(i0 + 41) = &H0
        InitConfig_SYDETIX(i0 + 42) = &HFFFF
        InitConfig_SYDETIX(i0 + 43) = &HFFFF
        InitConfig_SYDETIX(i0 + 44) = &H6B
        InitConfig_SYDETIX(i0 + 45) = &H0
        InitConfig_SYDETIX(i0 + 46) = &HFFFF
        InitConfig_SYDETIX(i0 + 47) = &HFFFF
        InitConfig_SYDETIX(i0 + 48) = &H6C
        InitConfig_SYDETIX(i0 + 49) = &H0
        InitConfig_SYDETIX(i0 + 50) = &HFFFF
        InitConfig_SYDETIX(i0 + 51) = &HFFFF
        InitConfig_SYDETIX(i0 + 52) = &H6D
        InitConfig_SYDETIX(i0 + 53) = &H0
        InitConfig_SYDETIX(i0 + 54) = &HFFFF
        InitConfig_SYDETIX(i0 + 55) = &HFFFF
        InitConfig_SYDETIX(i0 + 56) = &H6E
        InitConfig_SYDETIX(i0 + 57) = &H0
        InitConfig_SYDETIX(i0 + 58) = &H8001
        InitConfig_SYDETIX(i0 + 59) = &H0
        InitConfig_SYDETIX(i0 + 60) = &H6E
        InitConfig_SYDETIX(i0 + 61) = &H0
        InitConfig_SYDETIX(i0 + 62) = &HFFFF
        InitConfig_SYDETIX(i0 + 63) = &HFFFF
        InitConfig_SYDETIX(i0 + 64) = &H6F
        InitConfig_SYDETIX(i0 + 65) = &H0
        InitConfig_SYDETIX(i0 + 66) = &HFFFF
        InitConfig_SYDETIX(i0 + 67) = &HFFFF
        InitConfig_SYDETIX(i0 + 68) = &H7F
        InitConfig_SYDETIX(i0 + 69) = &H0
        InitConfig_SYDETIX(i0 + 70) = &HFFFF
        InitConfig_SYDETIX(i0 + 71) = &HFFFF
        InitConfig_SYDETIX(i0 + 72) = &H9D
        InitConfig_SYDETIX(i0 + 73) = &H0
        InitConfig_SYDETIX(i0 + 74) = &HFFFF
        InitConfig_SYDETIX(i0 + 75) = &HFFFF
        InitConfig_SYDETIX(i0 + 76) = &HAC
        InitConfig_SYDETIX(i0 + 77) = &H0
        InitConfig_SYDETIX(i0 + 78) = &HFFFF
        InitConfig_SYDETIX(i0 + 79) = &HFFFF
        InitConfig_SYDETIX(i0 + 80) = &HAD
        InitConfig_SYDETIX(i0 + 81) = &H0
        InitConfig_SYDETIX(i0 + 82) = &HFFFF
        InitConfig_SYDETIX(i0 + 83) = &HFFFF
        InitConfig_SYDETIX(i0 + 84) = &HAE
        InitConfig_SYDETIX(i0 + 85) = &H0
        InitConfig_SYDETIX(i0 + 86) = &HFFFF
        InitConfig_SYDETIX(i0 + 87) = &HFFFF
        InitConfig_SYDETIX(i0 + 88) = &HAF
        InitConfig_SYDETIX(i0 + 89) = &H0
        InitConfig_SYDETIX(i0 + 90) = &HFFFF
        InitConfig_SYDETIX(i0 + 91) = &HFFFF
        ' Groups 23 and 24 both start with &HBE and match in all four words. They are the only
        ' identical pair before the &HFFFF run.
        InitConfig_SYDETIX(i0 + 92) = &HBE
        InitConfig_SYDETIX(i0 + 93) = &H0
        InitConfig_SYDETIX(i0 + 94) = &HFFFF
        InitConfig_SYDETIX(i0 + 95) = &HFFFF
        InitConfig_SYDETIX(i0 + 96) = &HBE
        InitConfig_SYDETIX(i0 + 97) = &H0
        InitConfig_SYDETIX(i0 + 98) = &HFFFF
        InitConfig_SYDETIX(i0 + 99) = &HFFFF
        ' From group 25 onward the first words are above &HFF. They run from &H264 at index 7061
        ' to &HDB5 at 7101.
        InitConfig_SYDETIX(i0 + 100) = &H264
        InitConfig_SYDETIX(i0 + 101) = &H0
        InitConfig_SYDETIX(i0 + 102) = &HFFFF
        InitConfig_SYDETIX(i0 + 103) = &HFFFF
        InitConfig_SYDETIX(i0 + 104) = &H275
        InitConfig_SYDETIX(i0 + 105) = &H0
        InitConfig_SYDETIX(i0 + 106) = &HFFFF
        InitConfig_SYDETIX(i0 + 107) = &HFFFF
        InitConfig_SYDETIX(i0 + 108) = &H279
        InitConfig_SYDETIX(i0 + 109) = &H0
        InitConfig_SYDETIX(i0 + 110) = &HFFFF
        InitConfig_SYDETIX(i0 + 111) = &HFFFF
        InitConfig_SYDETIX(i0 + 112) = &H27F
        InitConfig_SYDETIX(i0 + 113) = &H0
        InitConfig_SYDETIX(i0 + 114) = &HFFFF
        InitConfig_SYDETIX(i0 + 115) = &HFFFF
        InitConfig_SYDETIX(i0 + 116) = &H3CE
        InitConfig_SYDETIX(i0 + 117) = &H0
        InitConfig_SYDETIX(i0 + 118) = &HFFFF
        InitConfig_SYDETIX(i0 + 119) = &HFFFF
        InitConfig_SYDETIX(i0 + 120) = &H3CF
        InitConfig_SYDETIX(i0 + 121) = &H0
        InitConfig_SYDETIX(i0 + 122) = &HFFFF
        InitConfig_SYDETIX(i0 + 123) = &HFFFF
        InitConfig_SYDETIX(i0 + 124) = &H4A0
        InitConfig_SYDETIX(i0 + 125) = &H0
        InitConfig_SYDETIX(i0 + 126) = &HFFFF
        InitConfig_SYDETIX(i0 + 127) = &HFFFF
        InitConfig_SYDETIX(i0 + 128) = &H4D7
        InitConfig_SYDETIX(i0 + 129) = &H0
        InitConfig_SYDETIX(i0 + 130) = &HFFFF
        InitConfig_SYDETIX(i0 + 131) = &HFFFF
        InitConfig_SYDETIX(i0 + 132) = &H547
        InitConfig_SYDETIX(i0 + 133) = &H0
        InitConfig_SYDETIX(i0 + 134) = &HFFFF
        InitConfig_SYDETIX(i0 + 135) = &HFFFF
        InitConfig_SYDETIX(i0 + 136) = &H983
        InitConfig_SYDETIX(i0 + 137) = &H0
        InitConfig_SYDETIX(i0 + 138) = &HFFFF
        InitConfig_SYDETIX(i0 + 139) = &HFFFF
        InitConfig_SYDETIX(i0 + 140) = &HDB5
        InitConfig_SYDETIX(i0 + 141) = &H0
        InitConfig_SYDETIX(i0 + 142) = &HFFFF
        InitConfig_SYDETIX(i0 + 143) = &HFFFF
        ' Offsets 144 to 159 are indices 7105 to 7120. Unlike in the groups before them, the first
        ' and second words are &HFFFF as well.
        InitConfig_SYDETIX(i0 + 144) = &HFFFF
        InitConfig_SYDETIX(i0 + 145) = &HFFFF
        InitConfig_SYDETIX(i0 + 146) = &HFFFF
        InitConfig_SYDETIX(i0 + 147) = &HFFFF
        InitConfig_SYDETIX(i0 + 148) = &HFFFF
        InitConfig_SYDETIX(i0 + 149) = &HFFFF
        InitConfig_SYDETIX(i0 + 150) = &HFFFF
        InitConfig_SYDETIX(i0 + 151) = &HFFFF
        InitConfig_SYDETIX(i0 + 152) = &HFFFF
        InitConfig_SYDETIX(i0 + 153) = &HFFFF
        InitConfig_SYDETIX(i0 + 154) = &HFFFF
        InitConfig_SYDETIX(i0 + 155) = &HFFFF
        InitConfig_SYDETIX(i0 + 156) = &HFFFF
        InitConfig_SYDETIX(i0 + 157) = &HFFFF
        InitConfig_SYDETIX(i0 + 158) = &HFFFF
        InitConfig_SYDETIX(i0 + 159) = &HFFFF

        ' 7121 = 6961 + 160. Six 11-word records run to 7186, with the same values as those at
        ' 674. Each start comes from 11 * i1 because i0 is not moved.
        i0 = 7121 'MIO 14
        For i1 = 0 To 5
            'dummy
            InitConfig_SYDETIX(i0 + 11 * i1 + 0) = 0
            ' Record i1 spans 7121 + 11 * i1 to 7121 + 11 * i1 + 10. So i1 = 5 covers 7176 to
            ' 7186, and offset 9 of that record is index 7185.
            InitConfig_SYDETIX(i0 + 11 * i1 + 1) = 0
            InitConfig_SYDETIX(i0 + 11 * i1 + 2) = 0
            InitConfig_SYDETIX(i0 + 11 * i1 + 3) = 0

            InitConfig_SYDETIX(i0 + 11 * i1 + 4) = 0
            InitConfig_SYDETIX(i0 + 11 * i1 + 5) = 0

            InitConfig_SYDETIX(i0 + 11 * i1 + 6) = 0
            InitConfig_SYDETIX(i0 + 11 * i1 + 7) = 0
            InitConfig_SYDETIX(i0 + 11 * i1 + 8) = 0

            InitConfig_SYDETIX(i0 + 11 * i1 + 9) = 20
            InitConfig_SYDETIX(i0 + 11 * i1 + 10) = 0
        Next
        'INIT 8DOUT
        i0 = 7187
        ' 7187 = 7121 + 66. A single 45-word record, 7187 to 7231.
        InitConfig_SYDETIX(i0 + 0) = 0
        ' This record matches the four at 224 to 403 in every word except offset 0, which is 0
        ' here and 2 there.
        InitConfig_SYDETIX(i0 + 1) = 0
        InitConfig_SYDETIX(i0 + 2) = 1
        InitConfig_SYDETIX(i0 + 3) = 0
        'CAN Rx ID
        InitConfig_SYDETIX(i0 + 4) = &H50
        InitConfig_SYDETIX(i0 + 5) = &HFFFF
        'CAN Mask ID
        InitConfig_SYDETIX(i0 + 6) = 0
        InitConfig_SYDETIX(i0 + 7) = 0
        'report ID
        InitConfig_SYDETIX(i0 + 8) = 0
        InitConfig_SYDETIX(i0 + 9) = 150
        InitConfig_SYDETIX(i0 + 10) = 1 'offline
        InitConfig_SYDETIX(i0 + 11) = 1 'offline
        InitConfig_SYDETIX(i0 + 12) = &H62
        InitConfig_SYDETIX(i0 + 13) = &H62
        InitConfig_SYDETIX(i0 + 14) = 5
        InitConfig_SYDETIX(i0 + 15) = 0
        InitConfig_SYDETIX(i0 + 16) = 1 'alarm enable
        InitConfig_SYDETIX(i0 + 17) = 1 'shutdown enable

        InitConfig_SYDETIX(i0 + 18) = 92
        InitConfig_SYDETIX(i0 + 19) = 88
        InitConfig_SYDETIX(i0 + 20) = 2
        InitConfig_SYDETIX(i0 + 21) = 0

        InitConfig_SYDETIX(i0 + 22) = 2
        InitConfig_SYDETIX(i0 + 23) = 0

        InitConfig_SYDETIX(i0 + 24) = 92
        InitConfig_SYDETIX(i0 + 25) = 88
        InitConfig_SYDETIX(i0 + 26) = 2
        InitConfig_SYDETIX(i0 + 27) = 0
        InitConfig_SYDETIX(i0 + 28) = 4
        InitConfig_SYDETIX(i0 + 29) = 0

        InitConfig_SYDETIX(i0 + 30) = 21
        InitConfig_SYDETIX(i0 + 31) = 28
        InitConfig_SYDETIX(i0 + 32) = 39
        InitConfig_SYDETIX(i0 + 33) = 56
        InitConfig_SYDETIX(i0 + 34) = &H74
        InitConfig_SYDETIX(i0 + 35) = 258
        InitConfig_SYDETIX(i0 + 36) = &H12C
        InitConfig_SYDETIX(i0 + 37) = &H8C
        InitConfig_SYDETIX(i0 + 38) = &H6E
        InitConfig_SYDETIX(i0 + 39) = 100
        InitConfig_SYDETIX(i0 + 40) = 90
        InitConfig_SYDETIX(i0 + 41) = 80
        InitConfig_SYDETIX(i0 + 42) = 60
        InitConfig_SYDETIX(i0 + 43) = 40
        InitConfig_SYDETIX(i0 + 44) = 20

        'INIT D24DIN
        i0 = 7232
        ' 7232 = 7187 + 45. A single 45-word record. Offset 17 is 0 here, where every other
        ' 45-word record sets it to 1. Offsets 18/19 (&H7C = 124) also differ from 24/25 (&H96 =
        ' 150), which are equal pairs in every other record.
        InitConfig_SYDETIX(i0 + 0) = 0
        ' Offsets 12/13 hold &H64 (100), a value no other 45-word record uses there. Offset 9 is
        ' 1000, and offsets 30 to 44 carry the same fifteen values as most other records.
        InitConfig_SYDETIX(i0 + 1) = 0
        InitConfig_SYDETIX(i0 + 2) = 1
        InitConfig_SYDETIX(i0 + 3) = 0
        'CAN Rx ID
        InitConfig_SYDETIX(i0 + 4) = &H50
        InitConfig_SYDETIX(i0 + 5) = &HFFFF
        'CAN Mask ID
        InitConfig_SYDETIX(i0 + 6) = 0
        InitConfig_SYDETIX(i0 + 7) = 0
        'report ID
        InitConfig_SYDETIX(i0 + 8) = 0
        InitConfig_SYDETIX(i0 + 9) = 1000
        InitConfig_SYDETIX(i0 + 10) = 1 'offline
        InitConfig_SYDETIX(i0 + 11) = 1 'offline
        InitConfig_SYDETIX(i0 + 12) = &H64
        InitConfig_SYDETIX(i0 + 13) = &H64
        InitConfig_SYDETIX(i0 + 14) = 5
        InitConfig_SYDETIX(i0 + 15) = 0
        InitConfig_SYDETIX(i0 + 16) = 1 'alarm enable
        InitConfig_SYDETIX(i0 + 17) = 0 'shutdown enable

        InitConfig_SYDETIX(i0 + 18) = &H7C
        InitConfig_SYDETIX(i0 + 19) = &H7C
        InitConfig_SYDETIX(i0 + 20) = 2
        InitConfig_SYDETIX(i0 + 21) = 0

        InitConfig_SYDETIX(i0 + 22) = 2
        InitConfig_SYDETIX(i0 + 23) = 0

        InitConfig_SYDETIX(i0 + 24) = &H96
        InitConfig_SYDETIX(i0 + 25) = &H96
        InitConfig_SYDETIX(i0 + 26) = 2
        InitConfig_SYDETIX(i0 + 27) = 0
        InitConfig_SYDETIX(i0 + 28) = 4
        InitConfig_SYDETIX(i0 + 29) = 0

        InitConfig_SYDETIX(i0 + 30) = 21
        InitConfig_SYDETIX(i0 + 31) = 28
        InitConfig_SYDETIX(i0 + 32) = 39
        InitConfig_SYDETIX(i0 + 33) = 56
        InitConfig_SYDETIX(i0 + 34) = &H74
        InitConfig_SYDETIX(i0 + 35) = 258
        InitConfig_SYDETIX(i0 + 36) = &H12C
        InitConfig_SYDETIX(i0 + 37) = &H8C
        InitConfig_SYDETIX(i0 + 38) = &H6E
        InitConfig_SYDETIX(i0 + 39) = 100
        InitConfig_SYDETIX(i0 + 40) = 90
        InitConfig_SYDETIX(i0 + 41) = 80
        InitConfig_SYDETIX(i0 + 42) = 60
        InitConfig_SYDETIX(i0 + 43) = 40
        InitConfig_SYDETIX(i0 + 44) = 20

        'INIT DP2
        'Page 04
        i0 = 7277
        ' 7277 = 7232 + 45. Five all-zero 10-word records follow, running to 7326, so the words
        ' from 7327 start right after them.
        For i1 = 0 To 4
            ' Record i1 covers 7277 + 10 * i1 to 7277 + 10 * i1 + 9. The fifth, i1 = 4, spans 7317
            ' to 7326.
            InitConfig_SYDETIX(i0 + 0) = 0
            InitConfig_SYDETIX(i0 + 1) = 0
            InitConfig_SYDETIX(i0 + 2) = 0
            InitConfig_SYDETIX(i0 + 3) = 0
            'CAN Rx ID
            InitConfig_SYDETIX(i0 + 4) = 0
            InitConfig_SYDETIX(i0 + 5) = 0
            'CAN Mask ID
            InitConfig_SYDETIX(i0 + 6) = 0
            InitConfig_SYDETIX(i0 + 7) = 0
            'report ID
            InitConfig_SYDETIX(i0 + 8) = 0
            InitConfig_SYDETIX(i0 + 9) = 0
            ' After the fifth pass i0 is 7327. The words from 7327 are addressed by literal index,
            ' and i0 is next reassigned to 7541.
            i0 = i0 + 10
        Next

        'Config 1150
        InitConfig_SYDETIX(7327) = 0
        ' The fourteen words from 7327 repeat values written to the master block. 1150/1130 and
        ' 1100/1080 also sit at indices 77/78 and 83/84. The 118 and 1500 at 7339 and 7340 match
        ' indices 16 and 13. The two copies are written separately, so changing one default here
        ' does not change the other.
        InitConfig_SYDETIX(7328) = 1150
        InitConfig_SYDETIX(7329) = 1130
        InitConfig_SYDETIX(7330) = 1
        InitConfig_SYDETIX(7331) = 0
        InitConfig_SYDETIX(7332) = 1
        InitConfig_SYDETIX(7333) = 0

        InitConfig_SYDETIX(7334) = 1100
        InitConfig_SYDETIX(7335) = 1080
        InitConfig_SYDETIX(7336) = 1
        InitConfig_SYDETIX(7337) = 0
        InitConfig_SYDETIX(7338) = 2
        InitConfig_SYDETIX(7339) = 118
        InitConfig_SYDETIX(7340) = 1500

        ' 7541 is 201 words past 7340, which leaves 200 words between the run ending at 7340 and
        ' the first stride-4 slot.
        i0 = 7541
        ' The loop fills 34 slots, i1 = 0 to 33, at 7541 to 7673. Each slot stores i1 + 1, so its
        ' value is its position counted from 1 until the two zeros below change slots 21 and 22.
        For i1 = 0 To 33
            ' Worked case: i1 = 5 writes 6 at 7541 + 20 = 7561. Entries land on every fourth word
            ' from 7541 to 7673. The three words between each pair are not touched here.
            InitConfig_SYDETIX(i0 + i1 * 4) = i1 + 1
        Next
        ' These two zeros have to follow the loop, which put 21 at 7621 (i1 = 20) and 22 at 7625
        ' (i1 = 21). After both steps the stride-4 slots read 1 to 20, then 0, 0, then 23 to 34.
        InitConfig_SYDETIX(i0 + 80) = 0
        InitConfig_SYDETIX(i0 + 84) = 0
        ' The range starts at 34 so that its first slot, 7541 + 136 = 7677, comes right after the
        ' first loop's last slot at 7673. The two loops neither overlap nor leave a slot out.
        For i1 = 34 To 59
            ' Continues the same stride-4 slots and zeroes 7677 to 7777 for i1 = 34 to 59. 7777 is
            ' the highest index this routine writes.
            InitConfig_SYDETIX(i0 + i1 * 4) = 0
        Next

        i0 = 8116
        For i1 = 0 To 324
            ' Both name arrays need at least 325 elements, indices 0 to 324. Every index is
            ' assigned again below, so blanking first matters only if a later line stops setting
            ' an index; that entry then reads as an empty string rather than an earlier name.
            Config_string_define_CN(i1) = ""
            ' Both arrays are blanked in the same pass. If either has fewer than 325 elements, the
            ' loop fails at the first index past its bound. By then the numeric table has already
            ' been rebuilt, but no name has been written.
            Config_string_define_US(i1) = ""
        Next
        'cn
        For i1 = 0 To 17
            ' Index 0 gives "1". Each range below subtracts its own start, so the numbering
            ' restarts at 1 in every group.
            Config_string_define_CN(i1) = "输入口" + (i1 + 1).ToString
        Next
        For i1 = 18 To 31
            ' Index 18 gives 1 and index 31 gives 14. The Chinese and English lists use the same
            ' index ranges, so an index names the same channel in both. A change to a range in one
            ' list needs the same change in the other.
            Config_string_define_CN(i1) = "输出口" + (i1 + 1 - 18).ToString
        Next
        ' Ten sensor names fill 32 to 41. Index 41 gets the suffix 41 + 1 - 32 = 10.
        For i1 = 32 To 41
            Config_string_define_CN(i1) = "传感器" + (i1 + 1 - 32).ToString
        Next

        For i1 = 42 To 57
            ' DIN1 and DIN2 each get sixteen names, at 42 to 57 and 58 to 73. For index 57 the
            ' suffix is 57 + 1 - 42 = 16.
            Config_string_define_CN(i1) = "DIN1输入口" + (i1 + 1 - 42).ToString
        Next
        For i1 = 58 To 73
            Config_string_define_CN(i1) = "DIN2输入口" + (i1 + 1 - 58).ToString
        Next
        For i1 = 74 To 81
            ' The four AIN8M groups have eight names each. They start at 74, 82, 90 and 98 and end
            ' at 105.
            Config_string_define_CN(i1) = "AIN8M1传感器" + (i1 + 1 - 74).ToString
        Next
        For i1 = 82 To 89
            Config_string_define_CN(i1) = "AIN8M2传感器" + (i1 + 1 - 82).ToString
        Next
        For i1 = 90 To 97
            Config_string_define_CN(i1) = "AIN8M3传感器" + (i1 + 1 - 90).ToString
        Next
        For i1 = 98 To 105
            Config_string_define_CN(i1) = "AIN8M4传感器" + (i1 + 1 - 98).ToString
        Next
        For i1 = 106 To 129
            ' The two AIN23M groups have 24 names each, at 106 to 129 and 130 to 153. AIN16M01 has
            ' fifteen, at 154 to 168. Index 168 gets the suffix 168 + 1 - 154 = 15.
            Config_string_define_CN(i1) = "AIN23M1传感器" + (i1 + 1 - 106).ToString
        Next
        For i1 = 130 To 153
            Config_string_define_CN(i1) = "AIN23M2传感器" + (i1 + 1 - 130).ToString
        Next
        For i1 = 154 To 168
            Config_string_define_CN(i1) = "AIN16M01传感器" + (i1 + 1 - 154).ToString
        Next
        'MIO14-1
        Config_string_define_CN(169) = "MIO14输入口1"
        ' Indices 169 to 182 hold fourteen fixed MIO14 names written one by one. They are six
        ' inputs, two sensors, five outputs and the speed entry at 182.
        Config_string_define_CN(170) = "MIO14输入口2"
        Config_string_define_CN(171) = "MIO14输入口3"
        Config_string_define_CN(172) = "MIO14输入口4"
        Config_string_define_CN(173) = "MIO14输入口5"
        Config_string_define_CN(174) = "MIO14输入口6"

        Config_string_define_CN(175) = "MIO14传感器1"
        Config_string_define_CN(176) = "MIO14传感器2"
        ' Index 182 is set before 177 to 181. The order of these assignments has no effect, and
        ' the speed entry still sits after the five outputs in index order.
        Config_string_define_CN(182) = "MIO14转速"

        Config_string_define_CN(177) = "MIO14输出口1"
        Config_string_define_CN(178) = "MIO14输出口2"
        Config_string_define_CN(179) = "MIO14输出口3"
        Config_string_define_CN(180) = "MIO14输出口4"
        Config_string_define_CN(181) = "MIO14输出口5"

        For i1 = 183 To 202
            ' Twenty PLC names fill 183 to 202. Index 202 gets the suffix 20.
            Config_string_define_CN(i1) = "PLC功能函数" + (i1 + 1 - 183).ToString
        Next
        ' The trailing numbers are part of the display text and are not unique. 207/208 both end
        ' in 100, 217/218 in 110 and 226/227 in 190, and 211/212 share the whole text, so the text
        ' alone cannot tell these entries apart.
        Config_string_define_CN(203) = "油门踏板故障91"
        ' From 203 to 238 the trailing numbers never decrease, running from 91 to 3509. They match
        ' the English list index for index.
        Config_string_define_CN(204) = "燃油压力异常94"
        Config_string_define_CN(205) = "油中含水97"
        Config_string_define_CN(206) = "滑油液位异常98"
        Config_string_define_CN(207) = "滑油压力过低100"
        Config_string_define_CN(208) = "滑油压力异常100"
        Config_string_define_CN(209) = "曲轴箱压力异常101"
        Config_string_define_CN(210) = "进气压力异常102"
        Config_string_define_CN(211) = "进气温度异常105"
        Config_string_define_CN(212) = "进气温度异常105"
        Config_string_define_CN(213) = "进气压力异常106"
        Config_string_define_CN(214) = "进气阻力异常107"
        Config_string_define_CN(215) = "大气压力异常108"
        Config_string_define_CN(216) = "冷却液压力异常109"
        Config_string_define_CN(217) = "冷却液温度过高110"
        Config_string_define_CN(218) = "冷却液温度异常110"
        Config_string_define_CN(219) = "冷却液液位异常111"
        Config_string_define_CN(220) = "齿轮箱压力过高127"
        Config_string_define_CN(221) = "轨压异常157"

        Config_string_define_CN(222) = "进气温度异常172"
        Config_string_define_CN(223) = "排温异常173"
        Config_string_define_CN(224) = "燃油温度异常174"
        Config_string_define_CN(225) = "滑油温度异常175"
        Config_string_define_CN(226) = "超速停机190"
        Config_string_define_CN(227) = "转速异常190"
        Config_string_define_CN(228) = "速度信号丢失612"
        Config_string_define_CN(229) = "ECM故障629"
        Config_string_define_CN(230) = "燃油电磁阀异常633"
        Config_string_define_CN(231) = "J1939通讯异常639"
        Config_string_define_CN(232) = "远程油门故障974"
        Config_string_define_CN(233) = "风扇速度异常975"
        Config_string_define_CN(234) = "排温异常1184"
        Config_string_define_CN(235) = "燃油泄漏1239"
        Config_string_define_CN(236) = "空压机异常1351"
        Config_string_define_CN(237) = "海水压力异常2435"
        Config_string_define_CN(238) = "传感器电源异常3509"

        ' Indices 239 to 242, "ECU SPN37" to "ECU SPN40", are the only entries whose text is the
        ' same in both lists.
        Config_string_define_CN(239) = "ECU SPN37"
        Config_string_define_CN(240) = "ECU SPN38"
        Config_string_define_CN(241) = "ECU SPN39"
        Config_string_define_CN(242) = "ECU SPN40"

        For i1 = 243 To 246
            ' Four difference-sensor names fill 243 to 246 and three average-sensor names fill 247
            ' to 249. Each range numbers from 1.
            Config_string_define_CN(i1) = "差值传感器" + (i1 + 1 - 243).ToString
        Next
        For i1 = 247 To 249
            Config_string_define_CN(i1) = "平均值传感器" + (i1 + 1 - 247).ToString
        Next
        ' Indices 250 to 257 are eight fixed names: four inputs, an override input, two sensors
        ' and a speed entry. They come in the same order as the English names that use the RPU
        ' prefix.
        Config_string_define_CN(250) = "安保输入口1"
        Config_string_define_CN(251) = "安保输入口2"
        Config_string_define_CN(252) = "安保输入口3"
        Config_string_define_CN(253) = "安保输入口4"
        Config_string_define_CN(254) = "安保越控输入"
        Config_string_define_CN(255) = "安保传感器1"
        Config_string_define_CN(256) = "安保传感器2"
        Config_string_define_CN(257) = "安保转速"

        ' Indices 258 to 291 are 34 fixed names without suffix numbers. In both lists, 278 and 279
        ' have the same text.
        Config_string_define_CN(258) = "滑油压力"
        Config_string_define_CN(259) = "冷却液温度"
        Config_string_define_CN(260) = "滑油温度"
        Config_string_define_CN(261) = "冷却液液位"
        Config_string_define_CN(262) = "冷却液压力"
        Config_string_define_CN(263) = "燃油压力"
        Config_string_define_CN(264) = "燃油温度"
        Config_string_define_CN(265) = "进气口温度"
        Config_string_define_CN(266) = "排气口温度"
        Config_string_define_CN(267) = "涡轮压力"
        Config_string_define_CN(268) = "左排气温度"
        Config_string_define_CN(269) = "右排气温度"
        Config_string_define_CN(270) = "低温冷却水温度"
        Config_string_define_CN(271) = "低温冷却水压力"
        Config_string_define_CN(272) = "负载百分比"
        Config_string_define_CN(273) = "ECU温度"
        Config_string_define_CN(274) = "海水压力"
        Config_string_define_CN(275) = "扭矩百分比"
        Config_string_define_CN(276) = "燃油消耗"
        Config_string_define_CN(277) = "累计燃油消耗"
        Config_string_define_CN(278) = "保留"
        Config_string_define_CN(279) = "保留"
        Config_string_define_CN(280) = "油门踏板位置"
        Config_string_define_CN(281) = "燃油滤压力差"
        Config_string_define_CN(282) = "滑油滤压力差"
        Config_string_define_CN(283) = "曲轴箱压力"
        Config_string_define_CN(284) = "进气压力"
        Config_string_define_CN(285) = "齿轮箱压力"
        Config_string_define_CN(286) = "轨压"
        Config_string_define_CN(287) = "运行小时"
        Config_string_define_CN(288) = "尿素液位"
        Config_string_define_CN(289) = "尿素温度"
        Config_string_define_CN(290) = "SCR前排温"
        Config_string_define_CN(291) = "SCR后排温"

        ' Indices 292 to 317 carry the numbers 35 to 60, so each number is the index minus 257.
        ' For example, 292 gives 35 and 317 gives 60.
        Config_string_define_CN(292) = "ECU传感器35"
        Config_string_define_CN(293) = "ECU传感器36"
        Config_string_define_CN(294) = "ECU传感器37"
        Config_string_define_CN(295) = "ECU传感器38"
        Config_string_define_CN(296) = "ECU传感器39"
        Config_string_define_CN(297) = "ECU传感器40"
        Config_string_define_CN(298) = "ECU传感器41"
        Config_string_define_CN(299) = "ECU传感器42"
        Config_string_define_CN(300) = "ECU传感器43"
        Config_string_define_CN(301) = "ECU传感器44"
        Config_string_define_CN(302) = "ECU传感器45"
        Config_string_define_CN(303) = "ECU传感器46"

        Config_string_define_CN(304) = "ECU传感器47"
        Config_string_define_CN(305) = "ECU传感器48"
        Config_string_define_CN(306) = "ECU传感器49"
        Config_string_define_CN(307) = "ECU传感器50"
        Config_string_define_CN(308) = "ECU传感器51"
        Config_string_define_CN(309) = "ECU传感器52"
        Config_string_define_CN(310) = "ECU传感器53"
        Config_string_define_CN(311) = "ECU传感器54"
        Config_string_define_CN(312) = "ECU传感器55"
        Config_string_define_CN(313) = "ECU传感器56"
        Config_string_define_CN(314) = "ECU传感器57"
        Config_string_define_CN(315) = "ECU传感器58"

        Config_string_define_CN(316) = "ECU传感器59"
        Config_string_define_CN(317) = "ECU传感器60"

        ' Indices 318 and 319 are the two power-voltage names. The last five, 320 to 324, are
        ' numbered 1 to 5.
        Config_string_define_CN(318) = "主用电源电压"
        Config_string_define_CN(319) = "备用电源电压"

        Config_string_define_CN(320) = "界面1"
        Config_string_define_CN(321) = "界面2"
        Config_string_define_CN(322) = "界面3"
        Config_string_define_CN(323) = "界面4"
        Config_string_define_CN(324) = "界面5"

        'us
        For i1 = 0 To 17
            ' Same ranges and numbering as the Chinese list above. Index 0 gives "Input1", with no
            ' space before the number.
            Config_string_define_US(i1) = "Input" + (i1 + 1).ToString
        Next
        For i1 = 18 To 31
            ' The English names use the same index ranges as the Chinese list. For example, the
            ' outputs at 18 to 31 read "Output1" to "Output14".
            Config_string_define_US(i1) = "Output" + (i1 + 1 - 18).ToString
        Next
        For i1 = 32 To 41
            Config_string_define_US(i1) = "Sensor" + (i1 + 1 - 32).ToString
        Next


        For i1 = 42 To 57
            ' A space separates the group prefix from the word Input, but none separates Input
            ' from the number. Index 42 gives "DIN1 Input1".
            Config_string_define_US(i1) = "DIN1 Input" + (i1 + 1 - 42).ToString
        Next
        For i1 = 58 To 73
            Config_string_define_US(i1) = "DIN2 Input" + (i1 + 1 - 58).ToString
        Next
        For i1 = 74 To 81
            Config_string_define_US(i1) = "AIN8M1 Sensor" + (i1 + 1 - 74).ToString
        Next
        For i1 = 82 To 89
            Config_string_define_US(i1) = "AIN8M2 Sensor" + (i1 + 1 - 82).ToString
        Next
        For i1 = 90 To 97
            Config_string_define_US(i1) = "AIN8M3 Sensor" + (i1 + 1 - 90).ToString
        Next
        For i1 = 98 To 105
            Config_string_define_US(i1) = "AIN8M4 Sensor" + (i1 + 1 - 98).ToString
        Next
        For i1 = 106 To 129
            Config_string_define_US(i1) = "AIN23M1 Sensor" + (i1 + 1 - 106).ToString
        Next
        For i1 = 130 To 153
            Config_string_define_US(i1) = "AIN23M2 Sensor" + (i1 + 1 - 130).ToString
        Next
        For i1 = 154 To 168
            Config_string_define_US(i1) = "AIN16M01 Sensor" + (i1 + 1 - 154).ToString
        Next
        'MIO14-1
        Config_string_define_US(169) = "MIO14 Input1"
        Config_string_define_US(170) = "MIO14 Input2"
        Config_string_define_US(171) = "MIO14 Input3"
        Config_string_define_US(172) = "MIO14 Input4"
        Config_string_define_US(173) = "MIO14 Input5"
        Config_string_define_US(174) = "MIO14 Input6"

        Config_string_define_US(175) = "MIO14 Sensor1"
        Config_string_define_US(176) = "MIO14 Sensor2"
        Config_string_define_US(182) = "MIO14 Speed"

        Config_string_define_US(177) = "MIO14 Output1"
        Config_string_define_US(178) = "MIO14 Output2"
        Config_string_define_US(179) = "MIO14 Output3"
        Config_string_define_US(180) = "MIO14 Output4"
        Config_string_define_US(181) = "MIO14 Output5"

        For i1 = 183 To 202
            Config_string_define_US(i1) = "PLC function" + (i1 + 1 - 183).ToString
        Next
        ' No English text from 203 to 238 is longer than 20 characters. 203, 217, 232 and 237 are
        ' exactly 20. Several, such as 207 and 237, put the number right after the preceding word
        ' with no space.
        Config_string_define_US(203) = "Accelerator Pedal 91"
        Config_string_define_US(204) = "Fuel pressure 94"
        Config_string_define_US(205) = "Water In Fuel 97"
        Config_string_define_US(206) = "Lube. Oil Level 98"
        Config_string_define_US(207) = "Oil Press. Shut.100"
        Config_string_define_US(208) = "Oil Pressure 100"
        Config_string_define_US(209) = "Crankcase Press.101"
        Config_string_define_US(210) = "Intake Pressure 102"
        Config_string_define_US(211) = "Intake Temp. 105"
        Config_string_define_US(212) = "Intake Temp. 105"
        Config_string_define_US(213) = "Intake Pressure 106"
        ' Indices 213 and 214 both read "Intake Pressure" and differ only in their numbers, 106
        ' and 107.
        Config_string_define_US(214) = "Intake Pressure 107"
        Config_string_define_US(215) = "Barom Pressure 108"
        Config_string_define_US(216) = "Coolant Press. 109"
        Config_string_define_US(217) = "Coolant Temp.Shut110"
        Config_string_define_US(218) = "Coolant Temp. 110"
        Config_string_define_US(219) = "Coolant Level 111"
        Config_string_define_US(220) = "Gear Press.Shut.127"
        Config_string_define_US(221) = "Rail Press. 157"

        Config_string_define_US(222) = "Air Intake Temp172"
        Config_string_define_US(223) = "Exhaust Temp.173"
        Config_string_define_US(224) = "Fuel Temp 174"
        Config_string_define_US(225) = "Oil Temp 175"
        ' 226 and 227 have identical English text even though their Chinese text differs.
        Config_string_define_US(226) = "Engine Speed 190"
        Config_string_define_US(227) = "Engine Speed 190"
        Config_string_define_US(228) = "Speed Lost 612"
        Config_string_define_US(229) = "ECM Failure 629"
        Config_string_define_US(230) = "Fuel Valve 633"
        Config_string_define_US(231) = "J1939 Error 639"
        Config_string_define_US(232) = "Rem. Accel Pedal 974"
        Config_string_define_US(233) = "Fan Speed 975"
        Config_string_define_US(234) = "Exhaust Temp 1184"
        Config_string_define_US(235) = "Fuel Leakage 1239"
        Config_string_define_US(236) = "Compressor 1351"
        Config_string_define_US(237) = "Sea Press. Error2435"
        Config_string_define_US(238) = "Sen.Supply Volt3509"

        Config_string_define_US(239) = "ECU SPN37"
        Config_string_define_US(240) = "ECU SPN38"
        Config_string_define_US(241) = "ECU SPN39"
        Config_string_define_US(242) = "ECU SPN40"

        For i1 = 243 To 246
            Config_string_define_US(i1) = "Difference Sensor" + (i1 + 1 - 243).ToString
        Next
        For i1 = 247 To 249
            Config_string_define_US(i1) = "Average Sensor" + (i1 + 1 - 247).ToString
        Next
        ' The English names for 250 to 257 use the prefix RPU where the Chinese list uses its own
        ' prefix, and the index positions are the same.
        Config_string_define_US(250) = "RPU Input1"
        Config_string_define_US(251) = "RPU Input2"
        Config_string_define_US(252) = "RPU Input3"
        Config_string_define_US(253) = "RPU Input4"
        Config_string_define_US(254) = "RPU Override"
        Config_string_define_US(255) = "RPU Sensor1"
        Config_string_define_US(256) = "RPU Sensor2"
        Config_string_define_US(257) = "RPU Speed"

        Config_string_define_US(258) = "Oil Press."
        Config_string_define_US(259) = "Coolant Temp."
        Config_string_define_US(260) = "Oil Temp."
        Config_string_define_US(261) = "Coolant Level"
        Config_string_define_US(262) = "Coolant Press."
        Config_string_define_US(263) = "Fuel Press."
        Config_string_define_US(264) = "Fuel Temp."
        Config_string_define_US(265) = "Intake Temp"
        Config_string_define_US(266) = "Exhaust Temp"
        Config_string_define_US(267) = "Turbine Press."
        Config_string_define_US(268) = "Left EXH."
        Config_string_define_US(269) = "Right EXH."
        Config_string_define_US(270) = "Low Coo.Temp."
        Config_string_define_US(271) = "Low Coo.Press."
        Config_string_define_US(272) = "Load"
        Config_string_define_US(273) = "ECU Temp."
        Config_string_define_US(274) = "Sea Press."
        Config_string_define_US(275) = "Torque Percent"
        Config_string_define_US(276) = "Fuel Expend"
        Config_string_define_US(277) = "Total Expend"
        ' Indices 278 and 279 are both "Reserved", matching the two identical Chinese entries at
        ' the same indices.
        Config_string_define_US(278) = "Reserved"
        Config_string_define_US(279) = "Reserved"
        Config_string_define_US(280) = "Pedal Position"
        Config_string_define_US(281) = "Fuel Filter Diff"
        Config_string_define_US(282) = "Oil Filter Diff"
        Config_string_define_US(283) = "Crankcase Press."
        Config_string_define_US(284) = "Air Inlet Press."
        Config_string_define_US(285) = "Gear Press."
        Config_string_define_US(286) = "Inj Meter Rail"
        Config_string_define_US(287) = "Engine Hours"
        Config_string_define_US(288) = "SCRTank Level"
        Config_string_define_US(289) = "SCRTank Temp"
        Config_string_define_US(290) = "EXH Temp.Before"
        Config_string_define_US(291) = "EXH Temp.After"

        ' The numbering rule is the same as in the Chinese list, the index minus 257, so 300 gives
        ' "ECU Sensor43".
        Config_string_define_US(292) = "ECU Sensor35"
        Config_string_define_US(293) = "ECU Sensor36"
        Config_string_define_US(294) = "ECU Sensor37"
        Config_string_define_US(295) = "ECU Sensor38"
        Config_string_define_US(296) = "ECU Sensor39"
        Config_string_define_US(297) = "ECU Sensor40"
        Config_string_define_US(298) = "ECU Sensor41"
        Config_string_define_US(299) = "ECU Sensor42"
        Config_string_define_US(300) = "ECU Sensor43"
        Config_string_define_US(301) = "ECU Sensor44"
        Config_string_define_US(302) = "ECU Sensor45"
        Config_string_define_US(303) = "ECU Sensor46"

        Config_string_define_US(304) = "ECU Sensor47"
        Config_string_define_US(305) = "ECU Sensor48"
        Config_string_define_US(306) = "ECU Sensor49"
        Config_string_define_US(307) = "ECU Sensor50"
        Config_string_define_US(308) = "ECU Sensor51"
        Config_string_define_US(309) = "ECU Sensor52"
        Config_string_define_US(310) = "ECU Sensor53"
        Config_string_define_US(311) = "ECU Sensor54"
        Config_string_define_US(312) = "ECU Sensor55"
        Config_string_define_US(313) = "ECU Sensor56"
        Config_string_define_US(314) = "ECU Sensor57"
        Config_string_define_US(315) = "ECU Sensor58"

        Config_string_define_US(316) = "ECU Sensor59"
        Config_string_define_US(317) = "ECU Sensor60"

        Config_string_define_US(318) = "Main Power Volt."
        Config_string_define_US(319) = "Backup Power Volt."

        ' These five put a space before the number, as in "Interface 1". The names built in loops,
        ' such as "Input1" or "PLC function1", have no space there.
        Config_string_define_US(320) = "Interface 1"
        Config_string_define_US(321) = "Interface 2"
        Config_string_define_US(322) = "Interface 3"
        Config_string_define_US(323) = "Interface 4"
        Config_string_define_US(324) = "Interface 5"
    End Sub
End Module
