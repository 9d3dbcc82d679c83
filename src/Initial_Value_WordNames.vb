' Fills the shared GetName array with placeholder labels in back-to-back runs, where each run
' pairs one fixed base number with an offset counting from zero, giving strings like "<5000-3> "
' with a trailing space.
Partial Module Initial_Value
    Sub Fun_Name_init()

        Dim i, j As Integer

        ' ReDim without Preserve drops any earlier contents and gives indexes 0 through 8765; the
        ' runs below fill 0 through 8115, and the rest stay Nothing.
        ReDim GetName(8765)
        For j = 0 To 11
            GetName(0 + j) = "<" & 5000UI & "-" & j & "> "
        Next

        For j = 0 To 105
            ' Each run starts where the previous one ended: this one covers 12 to 117, so
            ' GetName(117) becomes "<5200-105> ".
            GetName(12 + j) = "<" & 5200UI & "-" & j & "> "
        Next

        For j = 0 To 90
            GetName(118 + j) = "<" & 5700UI & "-" & j & "> "
        Next

        For j = 0 To 14
            GetName(209 + j) = "<" & 6000UI & "-" & j & "> "
        Next

        For j = 0 To 449
            GetName(224 + j) = "<" & 6200UI & "-" & j & "> "
        Next

        For j = 0 To 197
            GetName(674 + j) = "<" & 7000UI & "-" & j & "> "
        Next

        For j = 0 To 139
            GetName(872 + j) = "<" & 7500UI & "-" & j & "> "
        Next

        For j = 0 To 899
            GetName(1012 + j) = "<" & 8100UI & "-" & j & "> "
        Next

        For j = 0 To 2069
            GetName(1912 + j) = "<" & 9600UI & "-" & j & "> "
        Next

        For j = 0 To 351
            GetName(3982 + j) = "<" & 12500UI & "-" & j & "> "
        Next

        For j = 0 To 319
            GetName(4334 + j) = "<" & 13500UI & "-" & j & "> "
        Next

        For j = 0 To 1439
            GetName(4654 + j) = "<" & 14500UI & "-" & j & "> "
        Next

        For j = 0 To 314
            GetName(6094 + j) = "<" & 17500UI & "-" & j & "> "
        Next

        For j = 0 To 551
            GetName(6409 + j) = "<" & 18500UI & "-" & j & "> "
        Next


        ' From here the bases are no longer ascending, so a label's base does not show where its
        ' run sits in the array.
        For j = 0 To 159
            GetName(6961 + j) = "<" & 17000UI & "-" & j & "> "
        Next

        For j = 0 To 219
            GetName(7121 + j) = "<" & 20000UI & "-" & j & "> "
        Next
        For j = 0 To 199
            GetName(7341 + j) = "<" & 3800UI & "-" & j & "> "
        Next
        For j = 0 To 239
            GetName(7541 + j) = "<" & 9200UI & "-" & j & "> "
        Next
        For j = 0 To 204
            GetName(7781 + j) = "<" & 20250UI & "-" & j & "> "
        Next
        For j = 0 To 64
            GetName(7986 + j) = "<" & 20500UI & "-" & j & "> "
        Next

        For j = 0 To 64
            ' This last run covers 8051 through 8115, the highest index filled.
            GetName(8051 + j) = "<" & 20600UI & "-" & j & "> "
        Next

    End Sub

End Module
