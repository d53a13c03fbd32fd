' Reads a decompressed kits database held in Kits_DB_dt04_Unz, splits its first data block into
' fixed-size kit records, and copies each record's values into two tables on Main_Form. A header
' at the start of the buffer gives an entry count and a table of offset/length pairs, and only the
' first pair is used to find the record block. Each record is handed to the shared kits13 object,
' and its properties are then read back, so KitsData must be set before any property is read.
' Every record becomes a row of Table_Kits_2013. Records whose team ID resolves through
' Find_Index_Team also overwrite the matching row of Table_Teams_2014.
Partial Public Class Teams_2014_Form
    Inherits Form

    Sub Lire_Kits_DB()

        ' Clearing first makes a repeated call rebuild the kit list instead of appending to it;
        ' team rows are not cleared and are only overwritten where a match is found.
        Main_Form.Table_Kits_2013.Clear()

        Dim I, J, K As Integer
        Dim Kits_Entry_Number As Integer
        ' The first four bytes hold the entry count as an unsigned 32-bit value; CInt throws an
        ' OverflowException if it exceeds Integer.MaxValue.
        Kits_Entry_Number = CInt(BitConverter.ToUInt32(Kits_DB_dt04_Unz, 0))
        ' An upper bound of count - 1 gives exactly count slots, and a count of zero gives empty
        ' arrays, so the header must report at least one entry before entry 0 is read below. The
        ' elements are Object, so later arithmetic on them is late-bound.
        Dim Kits_Data_Offset(Kits_Entry_Number - 1), Kits_Data_Length(Kits_Entry_Number - 1) As Object


        For I = 0 To Kits_Entry_Number - 1
            ' Directory entries are 12 bytes apart starting at byte 8, with the offset in the
            ' first four bytes and the length in the next four; for I = 2 the offset is read at
            ' byte 32 and the length at byte 36. The last four bytes of each entry are not read.
            Kits_Data_Offset(I) = BitConverter.ToUInt32(Kits_DB_dt04_Unz, 8 + (I * 12))
            Kits_Data_Length(I) = BitConverter.ToUInt32(Kits_DB_dt04_Unz, 12 + (I * 12))
        Next

        ' Only entry 0 is used, and its offset is kept in a form field.
        Offset_DB_04_Kits_2013 = CInt(Kits_Data_Offset(0))

        ' ReDim with an upper bound of length - 1 sizes the array to exactly length bytes, so the
        ' BlockCopy below fills it completely; an offset plus length past the end of the buffer
        ' makes BlockCopy throw.
        ReDim Kits_Data_OF2014(CInt(Kits_Data_Length(0) - 1))
        Buffer.BlockCopy(Kits_DB_dt04_Unz, Offset_DB_04_Kits_2013, Kits_Data_OF2014, 0, CInt(Kits_Data_Length(0)))

        ' The / operator yields a Double that is then stored as the record count; the block length
        ' is expected to be an exact multiple of the record size, for example a block of 5 *
        ' Data_DB_Kits_Lenght_2013 bytes gives 5 records.
        NB_Kits_DB_2013 = Kits_Data_OF2014.Length / Data_DB_Kits_Lenght_2013

        For J = 0 To NB_Kits_DB_2013 - 1
            ' Only element J of the jagged array is resized, so the outer kits_OF2014 array must
            ' already hold at least NB_Kits_DB_2013 slots.
            ReDim kits_OF2014(J)(Data_DB_Kits_Lenght_2013 - 1)
            ' Record J starts at J times the record length; with a record length of L, record 2
            ' occupies bytes 2L through 3L - 1 of the block.
            Buffer.BlockCopy(Kits_Data_OF2014, Data_DB_Kits_Lenght_2013 * J, kits_OF2014(J), 0, Data_DB_Kits_Lenght_2013)

            ' kits13 is shared by every pass of the loop, so the property reads below reflect
            ' record J only because this assignment comes first.
            kits13.KitsData = kits_OF2014(J)

            ' A kit row is added for every record, matched or not, and Index holds the record's
            ' position in the block so the row can be traced back to kits_OF2014(J).
            row = Main_Form.Table_Kits_2013.NewRow
            row("Index") = J
            row("ID") = kits13.IDTeam


            Main_Form.Table_Kits_2013.Rows.Add(row)

            ' An empty string from Find_Index_Team means no team row carries this ID; the jump
            ' skips the team update, but the kit row added above stays.
            If Find_Index_Team(kits13.IDTeam) = "" Then GoTo nextkit


            ' The same lookup is repeated and its string result is converted to a row position in
            ' Table_Teams_2014. If two records share a team ID, the later record overwrites the
            ' earlier one's values.
            K = CInt(Find_Index_Team(kits13.IDTeam))


            ' ID_Kits, PlHomeLoc and ActivPlHome are set once per team, ahead of the three per-kit
            ' blocks.
            Main_Form.Table_Teams_2014.Rows(K)("ID_Kits") = kits13.IDTeam
            Main_Form.Table_Teams_2014.Rows(K)("PlHomeLoc") = kits13.PlHomeLocation
            Main_Form.Table_Teams_2014.Rows(K)("ActivPlHome") = kits13.ActivPlHome

            ' Three blocks follow, for goalkeeper home, player home and player away, and each
            ' writes the same 28 column suffixes in the same order; a new kit field needs a line
            ' in each block to keep them parallel. Some column names differ from their source
            ' property, such as ShortNumPos taking ShortNumLoc and Icon_Form taking
            ' Icon_Formation.
            Main_Form.Table_Teams_2014.Rows(K)("GKHome3DModel") = kits13.GKHome3DModel
            Main_Form.Table_Teams_2014.Rows(K)("GKHomeCollar") = kits13.GKHomeCollar
            Main_Form.Table_Teams_2014.Rows(K)("GKHomeFlag") = kits13.GKHomeFlag
            Main_Form.Table_Teams_2014.Rows(K)("GKHomeBackNameLoc") = kits13.GKHomeBackNameLoc
            Main_Form.Table_Teams_2014.Rows(K)("GKHomeNameShape") = kits13.GKHomeNameShape
            Main_Form.Table_Teams_2014.Rows(K)("GKHomeShortNumPos") = kits13.GKHomeShortNumLoc
            Main_Form.Table_Teams_2014.Rows(K)("GKHomeFrontNumPos") = kits13.GKHomeFrontNumLoc
            Main_Form.Table_Teams_2014.Rows(K)("GKHomeShirtColor") = kits13.GKHome_Shirt_Color
            Main_Form.Table_Teams_2014.Rows(K)("GKHomeShortColor") = kits13.GKHome_Short_Color
            Main_Form.Table_Teams_2014.Rows(K)("GKHomeSocksColor") = kits13.GKHome_Socks_Color
            Main_Form.Table_Teams_2014.Rows(K)("GKHomeSecondShirtColor") = kits13.GKHome_Shirt_Second_Color
            Main_Form.Table_Teams_2014.Rows(K)("GKHomeSleeve") = kits13.GKHomeSleeve
            Main_Form.Table_Teams_2014.Rows(K)("GKHomeBack_Num_Pos_LR") = kits13.GKHomeBack_Num_Pos_LR
            Main_Form.Table_Teams_2014.Rows(K)("GKHomeBack_Num_Size") = kits13.GKHomeBack_Num_Size
            Main_Form.Table_Teams_2014.Rows(K)("GKHomeFront_Num_Size") = kits13.GKHomeFront_Num_Size
            Main_Form.Table_Teams_2014.Rows(K)("GKHomeFront_Num_Pos_UD") = kits13.GKHomeFront_Num_Pos_UD
            Main_Form.Table_Teams_2014.Rows(K)("GKHomeFront_Num_Pos_LR") = kits13.GKHomeFront_Num_Pos_LR
            Main_Form.Table_Teams_2014.Rows(K)("GKHomeShort_Num_Size") = kits13.GKHomeShort_Num_Size
            Main_Form.Table_Teams_2014.Rows(K)("GKHomeShort_Num_Pos_LR") = kits13.GKHomeShort_Num_Pos_LR
            Main_Form.Table_Teams_2014.Rows(K)("GKHomeShort_Num_Pos_UD") = kits13.GKHomeShort_Num_Pos_UD
            Main_Form.Table_Teams_2014.Rows(K)("GKHome_Font_Pos") = kits13.GKHome_Font_Pos
            Main_Form.Table_Teams_2014.Rows(K)("GKHome_Font_Size") = kits13.GKHome_Font_Size
            Main_Form.Table_Teams_2014.Rows(K)("GKHome_Tecfit") = kits13.GKHome_Tecfit
            Main_Form.Table_Teams_2014.Rows(K)("GKHome_Icon_Form") = kits13.GKHome_Icon_Formation
            Main_Form.Table_Teams_2014.Rows(K)("GKHome_Long_Sleeve_Badge_Left_Pos") = (kits13.GKHome_Long_Sleeve_Badge_Left_Pos)
            Main_Form.Table_Teams_2014.Rows(K)("GKHome_Short_Sleeve_Badge_Left_Pos") = (kits13.GKHome_Short_Sleeve_Badge_Left_Pos)
            Main_Form.Table_Teams_2014.Rows(K)("GKHome_Long_Sleeve_Badge_Right_Pos") = (kits13.GKHome_Long_Sleeve_Badge_Right_Pos)
            Main_Form.Table_Teams_2014.Rows(K)("GKHome_Short_Sleeve_Badge_Right_Pos") = (kits13.GKHome_Short_Sleeve_Badge_Right_Pos)

            ' The player home block uses the same column set as the goalkeeper block, with the
            ' PlHome prefix.
            Main_Form.Table_Teams_2014.Rows(K)("PlHome3DModel") = kits13.PlHome3DModel
            Main_Form.Table_Teams_2014.Rows(K)("PlHomeCollar") = kits13.PlHomeCollar
            Main_Form.Table_Teams_2014.Rows(K)("PlHomeFlag") = kits13.PlHomeFlag
            Main_Form.Table_Teams_2014.Rows(K)("PlHomeBackNameLoc") = kits13.PlHomeBackNameLoc
            Main_Form.Table_Teams_2014.Rows(K)("PlHomeNameShape") = kits13.PlHomeNameShape
            Main_Form.Table_Teams_2014.Rows(K)("PlHomeShortNumPos") = kits13.PlHomeShortNumLoc
            Main_Form.Table_Teams_2014.Rows(K)("PlHomeFrontNumPos") = kits13.PlHomeFrontNumLoc
            Main_Form.Table_Teams_2014.Rows(K)("PlHomeShirtColor") = kits13.PlHome_Shirt_Color
            Main_Form.Table_Teams_2014.Rows(K)("PlHomeShortColor") = kits13.PlHome_Short_Color
            Main_Form.Table_Teams_2014.Rows(K)("PlHomeSocksColor") = kits13.PlHome_Socks_Color
            Main_Form.Table_Teams_2014.Rows(K)("PlHomeSecondShirtColor") = kits13.PlHome_Shirt_Second_Color
            Main_Form.Table_Teams_2014.Rows(K)("PlHomeSleeve") = kits13.PlHomeSleeve
            Main_Form.Table_Teams_2014.Rows(K)("PlHomeBack_Num_Pos_LR") = kits13.PlHomeBack_Num_Pos_LR
            Main_Form.Table_Teams_2014.Rows(K)("PlHomeBack_Num_Size") = kits13.PlHomeBack_Num_Size
            Main_Form.Table_Teams_2014.Rows(K)("PlHomeFront_Num_Size") = kits13.PlHomeFront_Num_Size
            Main_Form.Table_Teams_2014.Rows(K)("PlHomeFront_Num_Pos_UD") = kits13.PlHomeFront_Num_Pos_UD
            Main_Form.Table_Teams_2014.Rows(K)("PlHomeFront_Num_Pos_LR") = kits13.PlHomeFront_Num_Pos_LR
            Main_Form.Table_Teams_2014.Rows(K)("PlHomeShort_Num_Size") = kits13.PlHomeShort_Num_Size
            Main_Form.Table_Teams_2014.Rows(K)("PlHomeShort_Num_Pos_LR") = kits13.PlHomeShort_Num_Pos_LR
            Main_Form.Table_Teams_2014.Rows(K)("PlHomeShort_Num_Pos_UD") = kits13.PlHomeShort_Num_Pos_UD
            Main_Form.Table_Teams_2014.Rows(K)("PlHome_Font_Pos") = kits13.PlHome_Font_Pos
            Main_Form.Table_Teams_2014.Rows(K)("PlHome_Font_Size") = kits13.PlHome_Font_Size
            Main_Form.Table_Teams_2014.Rows(K)("PlHome_Tecfit") = kits13.PlHome_Tecfit
            Main_Form.Table_Teams_2014.Rows(K)("PlHome_Icon_Form") = kits13.PlHome_Icon_Formation
            Main_Form.Table_Teams_2014.Rows(K)("PlHome_Long_Sleeve_Badge_Left_Pos") = (kits13.PlHome_Long_Sleeve_Badge_Left_Pos)
            Main_Form.Table_Teams_2014.Rows(K)("PlHome_Short_Sleeve_Badge_Left_Pos") = (kits13.PlHome_Short_Sleeve_Badge_Left_Pos)
            Main_Form.Table_Teams_2014.Rows(K)("PlHome_Long_Sleeve_Badge_Right_Pos") = (kits13.PlHome_Long_Sleeve_Badge_Right_Pos)
            Main_Form.Table_Teams_2014.Rows(K)("PlHome_Short_Sleeve_Badge_Right_Pos") = (kits13.PlHome_Short_Sleeve_Badge_Right_Pos)

            ' The player away block uses the same column set with the PlAway prefix and is the
            ' last write before the label.
            Main_Form.Table_Teams_2014.Rows(K)("PlAway3DModel") = kits13.PlAway3DModel
            Main_Form.Table_Teams_2014.Rows(K)("PlAwayCollar") = kits13.PlAwayCollar
            Main_Form.Table_Teams_2014.Rows(K)("PlAwayFlag") = kits13.PlAwayFlag
            Main_Form.Table_Teams_2014.Rows(K)("PlAwayBackNameLoc") = kits13.PlAwayBackNameLoc
            Main_Form.Table_Teams_2014.Rows(K)("PlAwayNameShape") = kits13.PlAwayNameShape
            Main_Form.Table_Teams_2014.Rows(K)("PlAwayShortNumPos") = kits13.PlAwayShortNumLoc
            Main_Form.Table_Teams_2014.Rows(K)("PlAwayFrontNumPos") = kits13.PlAwayFrontNumLoc
            Main_Form.Table_Teams_2014.Rows(K)("PlAwayShirtColor") = kits13.PlAway_Shirt_Color
            Main_Form.Table_Teams_2014.Rows(K)("PlAwayShortColor") = kits13.PlAway_Short_Color
            Main_Form.Table_Teams_2014.Rows(K)("PlAwaySocksColor") = kits13.PlAway_Socks_Color
            Main_Form.Table_Teams_2014.Rows(K)("PlAwaySecondShirtColor") = kits13.PlAway_Shirt_Second_Color
            Main_Form.Table_Teams_2014.Rows(K)("PlAwaySleeve") = kits13.PlAwaySleeve
            Main_Form.Table_Teams_2014.Rows(K)("PlAwayBack_Num_Pos_LR") = kits13.PlAwayBack_Num_Pos_LR
            Main_Form.Table_Teams_2014.Rows(K)("PlAwayBack_Num_Size") = kits13.PlAwayBack_Num_Size
            Main_Form.Table_Teams_2014.Rows(K)("PlAwayFront_Num_Size") = kits13.PlAwayFront_Num_Size
            Main_Form.Table_Teams_2014.Rows(K)("PlAwayFront_Num_Pos_UD") = kits13.PlAwayFront_Num_Pos_UD
            Main_Form.Table_Teams_2014.Rows(K)("PlAwayFront_Num_Pos_LR") = kits13.PlAwayFront_Num_Pos_LR
            Main_Form.Table_Teams_2014.Rows(K)("PlAwayShort_Num_Size") = kits13.PlAwayShort_Num_Size
            Main_Form.Table_Teams_2014.Rows(K)("PlAwayShort_Num_Pos_LR") = kits13.PlAwayShort_Num_Pos_LR
            Main_Form.Table_Teams_2014.Rows(K)("PlAwayShort_Num_Pos_UD") = kits13.PlAwayShort_Num_Pos_UD
            Main_Form.Table_Teams_2014.Rows(K)("PlAway_Font_Pos") = kits13.PlAway_Font_Pos
            Main_Form.Table_Teams_2014.Rows(K)("PlAway_Font_Size") = kits13.PlAway_Font_Size
            Main_Form.Table_Teams_2014.Rows(K)("PlAway_Tecfit") = kits13.PlAway_Tecfit
            Main_Form.Table_Teams_2014.Rows(K)("PlAway_Icon_Form") = kits13.PlAway_Icon_Formation
            Main_Form.Table_Teams_2014.Rows(K)("PlAway_Long_Sleeve_Badge_Left_Pos") = (kits13.PlAway_Long_Sleeve_Badge_Left_Pos)
            Main_Form.Table_Teams_2014.Rows(K)("PlAway_Short_Sleeve_Badge_Left_Pos") = (kits13.PlAway_Short_Sleeve_Badge_Left_Pos)
            Main_Form.Table_Teams_2014.Rows(K)("PlAway_Long_Sleeve_Badge_Right_Pos") = (kits13.PlAway_Long_Sleeve_Badge_Right_Pos)
            Main_Form.Table_Teams_2014.Rows(K)("PlAway_Short_Sleeve_Badge_Right_Pos") = (kits13.PlAway_Short_Sleeve_Badge_Right_Pos)

' Unmatched team IDs jump here, and the loop moves on to the next record.
nextkit:

        Next J
    End Sub

End Class
