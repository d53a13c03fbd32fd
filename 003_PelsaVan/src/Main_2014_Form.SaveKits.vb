' These routines push edited values from three DataTables back into their fixed-size byte records,
' and then into larger decompressed database buffers. Each method runs the same way. It points a
' record wrapper (rost_numb13, team13 or kits13) at the i-th byte array and assigns its properties
' from the i-th table row. It then copies that array into a contiguous staging buffer at i times
' the record length. Finally it copies the whole staging buffer into the database buffer at a
' fixed offset. Rows and arrays are matched only by position. Kit records read their values from
' the teams table, not the kits table.
Imports PES2014Lib
Imports PESLib
Imports PES2013Lib
Imports Microsoft.Win32
Imports PES2011Lib
Imports System.Windows.Forms.VisualStyles
Imports BinFileUtility

Partial Public Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Rebuilds the rosters-and-numbers block from the per-team arrays and writes it into
    ''' Rosters_DB_dt04_Unz. Each record is laid out as a team-ID part, then a rosters slice, then a
    ''' numbers slice, all inside one record of Data_Rosters_Numbers_Lenght_2013 bytes.
    ''' </summary>
    Public Sub Save_Rosters_Numbers_DB()
        For i As Integer = 0 To Table_Rosters_2013.Rows.Count - 1
            ' The wrapper is pointed at this row's record before IDTeam is assigned, so the setter
            ' acts on the record with the same index as the table row.
            rost_numb13.Rosters_NumbersData = rosters_numbers_OF2013(i)
            rost_numb13.IDTeam = CType(Table_Rosters_2013.Rows(i).Item("ID"), Int32)
            ' The whole record is copied first. The two copies that follow overwrite its rosters
            ' and numbers slices, so the contents of rosters_OF2013(i) and numbers_OF2013(i) win
            ' over the same bytes in rosters_numbers_OF2013(i). Reversing the order would let the
            ' whole-record copy undo them.
            Buffer.BlockCopy(rosters_numbers_OF2013(i), 0, Rosters_Numbers_Data_OF2013, Data_Rosters_Numbers_Lenght_2013 * i, Data_Rosters_Numbers_Lenght_2013)
            ' The rosters slice starts just past the team-ID part of record i. For i = 2, it lands
            ' at Data_IDTeam_Rosters_Numbers_Lenght_2013 + 2 × Data_Rosters_Numbers_Lenght_2013 in
            ' the staging buffer.
            Buffer.BlockCopy(rosters_OF2013(i), 0, Rosters_Numbers_Data_OF2013, Data_IDTeam_Rosters_Numbers_Lenght_2013 + (Data_Rosters_Numbers_Lenght_2013 * i), Data_Rosters_Lenght_2013)
            ' The numbers slice follows the rosters slice in the same record, offset by both the
            ' team-ID length and the rosters length.
            Buffer.BlockCopy(numbers_OF2013(i), 0, Rosters_Numbers_Data_OF2013, Data_IDTeam_Rosters_Numbers_Lenght_2013 + Data_Rosters_Lenght_2013 + Data_Rosters_Numbers_Lenght_2013 * i, Data_Numbers_Lenght_2013)
        Next
        ' The full staging buffer is copied, not just the rows looped over. Any record past the
        ' row count keeps whatever bytes the staging buffer already held.
        Buffer.BlockCopy(Rosters_Numbers_Data_OF2013, 0, Rosters_DB_dt04_Unz, Offset_DB_04_Rosters_Numbers_2013, Rosters_Numbers_Data_OF2013.Length)
    End Sub
    ''' <summary>
    ''' Writes every team row's names, abbreviation, stadium, colours, logo and flags into its
    ''' record through team13. It then rebuilds the team-names block and places it in
    ''' Teams_Names_DB_dt04_Unz.
    ''' </summary>
    Private Sub Save_Teamname_DB()
        For i As Integer = 0 To Table_Teams_2013.Rows.Count - 1
            ' Row i of Table_Teams_2013 is assumed to belong to nations_OF2013(i). Reordering or
            ' filtering the table's rows would write one team's values into another team's record.
            team13.teamData = nations_OF2013(i)
            team13.IDTeam = CType(Table_Teams_2013.Rows(i).Item("ID"), Int32)
            ' The column is named TeamName1, unlike the language columns that follow, which use
            ' the TeamName_ prefix.
            team13.TeamName = CType(Table_Teams_2013.Rows(i).Item("TeamName1"), String)
            team13.TeamName_French = CType(Table_Teams_2013.Rows(i).Item("TeamName_French"), String)
            team13.TeamName_German = CType(Table_Teams_2013.Rows(i).Item("TeamName_German"), String)
            team13.TeamName_Italian = CType(Table_Teams_2013.Rows(i).Item("TeamName_Italian"), String)
            team13.TeamName_Spanish = CType(Table_Teams_2013.Rows(i).Item("TeamName_Spanish"), String)
            team13.TeamName_Japanese = CType(Table_Teams_2013.Rows(i).Item("TeamName_Japanese"), String)
            team13.TeamName_Korean = CType(Table_Teams_2013.Rows(i).Item("TeamName_Korean"), String)
            team13.TeamName_Chinese = CType(Table_Teams_2013.Rows(i).Item("TeamName_Chinese"), String)
            team13.TeamName_USA = CType(Table_Teams_2013.Rows(i).Item("TeamName_USA"), String)
            team13.TeamName_Polish = CType(Table_Teams_2013.Rows(i).Item("TeamName_Polish"), String)
            team13.TeamName_Portugues = CType(Table_Teams_2013.Rows(i).Item("TeamName_Portugues"), String)
            team13.TeamName_Mexican = CType(Table_Teams_2013.Rows(i).Item("TeamName_Mexican"), String)
            team13.TeamName_Russian = CType(Table_Teams_2013.Rows(i).Item("TeamName_Russian"), String)
            team13.TeamName_Greek = CType(Table_Teams_2013.Rows(i).Item("TeamName_Greek"), String)
            team13.TeamName_Swedish = CType(Table_Teams_2013.Rows(i).Item("TeamName_Swedish"), String)
            team13.TeamName_Dutch = CType(Table_Teams_2013.Rows(i).Item("TeamName_Dutch"), String)
            team13.TeamName_Brasilian = CType(Table_Teams_2013.Rows(i).Item("TeamName_Brasilian"), String)
            team13.TeamName_Turkish = CType(Table_Teams_2013.Rows(i).Item("TeamName_Turkish"), String)
            team13.TeamName_Unk = CType(Table_Teams_2013.Rows(i).Item("TeamName_Unk"), String)
            team13.TeamName_Arabic = CType(Table_Teams_2013.Rows(i).Item("TeamName_Arabic"), String)
            team13.TeamAbrev = CType(Table_Teams_2013.Rows(i).Item("TeamAbrev"), String)
            ' These columns are converted to Int32 or Boolean with CType. A DBNull cell makes the
            ' conversion throw, and the save stops partway through the loop.
            team13.Stadium = CType(Table_Teams_2013.Rows(i).Item("Stadium"), Int32)
            team13.Color1 = CType(Table_Teams_2013.Rows(i).Item("Color1"), Int32)
            team13.Color2 = CType(Table_Teams_2013.Rows(i).Item("Color2"), Int32)
            team13.Color3 = CType(Table_Teams_2013.Rows(i).Item("Color3"), Int32)
            team13.ActivChant = CType(Table_Teams_2013.Rows(i).Item("ActivChant"), Boolean)
            team13.IDLogo = CType(Table_Teams_2013.Rows(i).Item("IDLogo"), Int32)
            team13.ID3 = CType(Table_Teams_2013.Rows(i).Item("ID3"), Int32)
            team13.Activ_Stadium_Name = CType(Table_Teams_2013.Rows(i).Item("Activ_Stadium_Name"), Boolean)
            ' The record is copied into the staging buffer only after all its fields are assigned,
            ' so the staging copy holds the updated bytes.
            Buffer.BlockCopy(nations_OF2013(i), 0, Teams_Data_OF2013, Data_TeamNames_Lenght_2013 * i, Data_TeamNames_Lenght_2013)

        Next
        ' As with the rosters block, the entire staging buffer is written at
        ' Offset_DB_04_Teams_Names_2013, whatever the row count.
        Buffer.BlockCopy(Teams_Data_OF2013, 0, Teams_Names_DB_dt04_Unz, Offset_DB_04_Teams_Names_2013, Teams_Data_OF2013.Length)

    End Sub
    ''' <summary>
    ''' Refreshes the kit records from the teams table and writes the rebuilt kits block into
    ''' Kits_DB_dt04_Unz. Only three kit groups are taken from columns: goalkeeper home, player home
    ''' and player away.
    ''' </summary>
    Private Sub Save_kits_DB()
        For i As Integer = 0 To Table_Kits_2013.Rows.Count - 1
            ' The wrapper is pointed at the kit record first, so the assignments below act on
            ' kits_OF2013(i).
            kits13.KitsData = kits_OF2013(i)
            ' Find_Index_Team is looked up by the kit row's ID. An empty-string result means no
            ' matching team row was found, and the record is then copied unchanged.
            If Find_Index_Team(CType(Table_Kits_2013.Rows(i).Item("ID"), Int32)) = "" Then

            Else
                Dim r As Integer
                ' The same lookup runs a second time, and its result is converted to an Integer
                ' used as a row index into Table_Teams_2013.
                r = Find_Index_Team(CType(Table_Kits_2013.Rows(i).Item("ID"), Int32))
                ' From here on every value comes from team row r, not from the kit row. The kits
                ' table supplies only the ID used for the lookup.
                kits13.PlHomeLocation = CType(Table_Teams_2013.Rows(r).Item("PlHomeLoc"), Int32)
                kits13.ActivPlHome = CType(Table_Teams_2013.Rows(r).Item("ActivPlHome"), Int32)
                kits13.GKHome3DModel = CType(Table_Teams_2013.Rows(r).Item("GKHome3DModel"), Int32)
                kits13.GKHomeCollar = CType(Table_Teams_2013.Rows(r).Item("GKHomeCollar"), Int32)
                ' The flag columns are read as Boolean, while the other kit columns are read as
                ' Int32.
                kits13.GKHomeFlag = CType(Table_Teams_2013.Rows(r).Item("GKHomeFlag"), Boolean)
                kits13.GKHomeBackNameLoc = CType(Table_Teams_2013.Rows(r).Item("GKHomeBackNameLoc"), Int32)
                kits13.GKHomeNameShape = CType(Table_Teams_2013.Rows(r).Item("GKHomeNameShape"), Int32)
                ' Several column names differ from the property they feed. Here GKHomeShortNumPos
                ' sets GKHomeShortNumLoc and GKHomeFrontNumPos sets GKHomeFrontNumLoc, so renaming
                ' either side means keeping this mapping in step.
                kits13.GKHomeShortNumLoc = CType(Table_Teams_2013.Rows(r).Item("GKHomeShortNumPos"), Int32)
                kits13.GKHomeFrontNumLoc = CType(Table_Teams_2013.Rows(r).Item("GKHomeFrontNumPos"), Int32)
                kits13.GKHome_Shirt_Color = CType(Table_Teams_2013.Rows(r).Item("GKHomeShirtColor"), Int32)
                kits13.GKHome_Short_Color = CType(Table_Teams_2013.Rows(r).Item("GKHomeShortColor"), Int32)
                kits13.GKHome_Socks_Color = CType(Table_Teams_2013.Rows(r).Item("GKHomeSocksColor"), Int32)
                kits13.GKHome_Shirt_Second_Color = CType(Table_Teams_2013.Rows(r).Item("GKHomeSecondShirtColor"), Int32)
                kits13.GKHomeSleeve = CType(Table_Teams_2013.Rows(r).Item("GKHomeSleeve"), Int32)
                kits13.GKHomeBack_Num_Pos_LR = CType(Table_Teams_2013.Rows(r).Item("GKHomeBack_Num_Pos_LR"), Int32)
                kits13.GKHomeBack_Num_Size = CType(Table_Teams_2013.Rows(r).Item("GKHomeBack_Num_Size"), Int32)

                kits13.GKHomeFront_Num_Size = CType(Table_Teams_2013.Rows(r).Item("GKHomeFront_Num_Size"), Int32)
                kits13.GKHomeFront_Num_Pos_UD = CType(Table_Teams_2013.Rows(r).Item("GKHomeFront_Num_Pos_UD"), Int32)
                kits13.GKHomeFront_Num_Pos_LR = CType(Table_Teams_2013.Rows(r).Item("GKHomeFront_Num_Pos_LR"), Int32)

                kits13.GKHomeShort_Num_Size = CType(Table_Teams_2013.Rows(r).Item("GKHomeShort_Num_Size"), Int32)
                kits13.GKHomeShort_Num_Pos_LR = CType(Table_Teams_2013.Rows(r).Item("GKHomeShort_Num_Pos_LR"), Int32)
                kits13.GKHomeShort_Num_Pos_UD = CType(Table_Teams_2013.Rows(r).Item("GKHomeShort_Num_Pos_UD"), Int32)

                kits13.GKHome_Font_Pos = CType(Table_Teams_2013.Rows(r).Item("GKHome_Font_Pos"), Int32)
                kits13.GKHome_Font_Size = CType(Table_Teams_2013.Rows(r).Item("GKHome_Font_Size"), Int32)
                kits13.GKHome_Tecfit = CType(Table_Teams_2013.Rows(r).Item("GKHome_Tecfit"), Int32)

                ' The column is GKHome_Icon_Form, while the property is GKHome_Icon_Formation.
                kits13.GKHome_Icon_Formation = CType(Table_Teams_2013.Rows(r).Item("GKHome_Icon_Form"), Int32)

                kits13.GKHome_Long_Sleeve_Badge_Left_Pos = CType(Table_Teams_2013.Rows(r).Item("GKHome_Long_Sleeve_Badge_Left_Pos"), Int32)
                kits13.GKHome_Short_Sleeve_Badge_Left_Pos = CType(Table_Teams_2013.Rows(r).Item("GKHome_Short_Sleeve_Badge_Left_Pos"), Int32)
                kits13.GKHome_Long_Sleeve_Badge_Right_Pos = CType(Table_Teams_2013.Rows(r).Item("GKHome_Long_Sleeve_Badge_Right_Pos"), Int32)
                kits13.GKHome_Short_Sleeve_Badge_Right_Pos = CType(Table_Teams_2013.Rows(r).Item("GKHome_Short_Sleeve_Badge_Right_Pos"), Int32)

                ' The player home block repeats the goalkeeper home pattern field for field, with
                ' the Pl prefix in both the columns and the properties.
                kits13.PlHome3DModel = CType(Table_Teams_2013.Rows(r).Item("PlHome3DModel"), Int32)
                kits13.PlHomeCollar = CType(Table_Teams_2013.Rows(r).Item("PlHomeCollar"), Int32)
                kits13.PlHomeFlag = CType(Table_Teams_2013.Rows(r).Item("PlHomeFlag"), Boolean)
                kits13.PlHomeBackNameLoc = CType(Table_Teams_2013.Rows(r).Item("PlHomeBackNameLoc"), Int32)
                kits13.PlHomeNameShape = CType(Table_Teams_2013.Rows(r).Item("PlHomeNameShape"), Int32)
                kits13.PlHomeShortNumLoc = CType(Table_Teams_2013.Rows(r).Item("PlHomeShortNumPos"), Int32)
                kits13.PlHomeFrontNumLoc = CType(Table_Teams_2013.Rows(r).Item("PlHomeFrontNumPos"), Int32)
                kits13.PlHome_Shirt_Color = CType(Table_Teams_2013.Rows(r).Item("PlHomeShirtColor"), Int32)
                kits13.PlHome_Short_Color = CType(Table_Teams_2013.Rows(r).Item("PlHomeShortColor"), Int32)
                kits13.PlHome_Socks_Color = CType(Table_Teams_2013.Rows(r).Item("PlHomeSocksColor"), Int32)
                kits13.PlHome_Shirt_Second_Color = CType(Table_Teams_2013.Rows(r).Item("PlHomeSecondShirtColor"), Int32)
                kits13.PlHomeSleeve = CType(Table_Teams_2013.Rows(r).Item("PlHomeSleeve"), Int32)
                kits13.PlHomeBack_Num_Pos_LR = CType(Table_Teams_2013.Rows(r).Item("PlHomeBack_Num_Pos_LR"), Int32)
                kits13.PlHomeBack_Num_Size = CType(Table_Teams_2013.Rows(r).Item("PlHomeBack_Num_Size"), Int32)

                kits13.PlHomeFront_Num_Size = CType(Table_Teams_2013.Rows(r).Item("PlHomeFront_Num_Size"), Int32)
                kits13.PlHomeFront_Num_Pos_UD = CType(Table_Teams_2013.Rows(r).Item("PlHomeFront_Num_Pos_UD"), Int32)
                kits13.PlHomeFront_Num_Pos_LR = CType(Table_Teams_2013.Rows(r).Item("PlHomeFront_Num_Pos_LR"), Int32)

                kits13.PlHomeShort_Num_Size = CType(Table_Teams_2013.Rows(r).Item("PlHomeShort_Num_Size"), Int32)
                kits13.PlHomeShort_Num_Pos_LR = CType(Table_Teams_2013.Rows(r).Item("PlHomeShort_Num_Pos_LR"), Int32)
                kits13.PlHomeShort_Num_Pos_UD = CType(Table_Teams_2013.Rows(r).Item("PlHomeShort_Num_Pos_UD"), Int32)

                kits13.PlHome_Font_Pos = CType(Table_Teams_2013.Rows(r).Item("PlHome_Font_Pos"), Int32)
                kits13.PlHome_Font_Size = CType(Table_Teams_2013.Rows(r).Item("PlHome_Font_Size"), Int32)
                kits13.PlHome_Tecfit = CType(Table_Teams_2013.Rows(r).Item("PlHome_Tecfit"), Int32)

                ' Same shortened column name as the goalkeeper version: PlHome_Icon_Form feeds
                ' PlHome_Icon_Formation.
                kits13.PlHome_Icon_Formation = CType(Table_Teams_2013.Rows(r).Item("PlHome_Icon_Form"), Int32)

                kits13.PlHome_Long_Sleeve_Badge_Left_Pos = CType(Table_Teams_2013.Rows(r).Item("PlHome_Long_Sleeve_Badge_Left_Pos"), Int32)
                kits13.PlHome_Short_Sleeve_Badge_Left_Pos = CType(Table_Teams_2013.Rows(r).Item("PlHome_Short_Sleeve_Badge_Left_Pos"), Int32)
                kits13.PlHome_Long_Sleeve_Badge_Right_Pos = CType(Table_Teams_2013.Rows(r).Item("PlHome_Long_Sleeve_Badge_Right_Pos"), Int32)
                kits13.PlHome_Short_Sleeve_Badge_Right_Pos = CType(Table_Teams_2013.Rows(r).Item("PlHome_Short_Sleeve_Badge_Right_Pos"), Int32)


                ' The player away block follows the same pattern. No goalkeeper away columns are
                ' read, so those parts of the record keep their existing bytes.
                kits13.PlAway3DModel = CType(Table_Teams_2013.Rows(r).Item("PlAway3DModel"), Int32)
                kits13.PlAwayCollar = CType(Table_Teams_2013.Rows(r).Item("PlAwayCollar"), Int32)
                kits13.PlAwayFlag = CType(Table_Teams_2013.Rows(r).Item("PlAwayFlag"), Boolean)
                kits13.PlAwayBackNameLoc = CType(Table_Teams_2013.Rows(r).Item("PlAwayBackNameLoc"), Int32)
                kits13.PlAwayNameShape = CType(Table_Teams_2013.Rows(r).Item("PlAwayNameShape"), Int32)
                kits13.PlAwayShortNumLoc = CType(Table_Teams_2013.Rows(r).Item("PlAwayShortNumPos"), Int32)
                kits13.PlAwayFrontNumLoc = CType(Table_Teams_2013.Rows(r).Item("PlAwayFrontNumPos"), Int32)
                kits13.PlAway_Shirt_Color = CType(Table_Teams_2013.Rows(r).Item("PlAwayShirtColor"), Int32)
                kits13.PlAway_Short_Color = CType(Table_Teams_2013.Rows(r).Item("PlAwayShortColor"), Int32)
                kits13.PlAway_Socks_Color = CType(Table_Teams_2013.Rows(r).Item("PlAwaySocksColor"), Int32)
                kits13.PlAway_Shirt_Second_Color = CType(Table_Teams_2013.Rows(r).Item("PlAwaySecondShirtColor"), Int32)
                kits13.PlAwaySleeve = CType(Table_Teams_2013.Rows(r).Item("PlAwaySleeve"), Int32)
                kits13.PlAwayBack_Num_Pos_LR = CType(Table_Teams_2013.Rows(r).Item("PlAwayBack_Num_Pos_LR"), Int32)
                kits13.PlAwayBack_Num_Size = CType(Table_Teams_2013.Rows(r).Item("PlAwayBack_Num_Size"), Int32)

                kits13.PlAwayFront_Num_Size = CType(Table_Teams_2013.Rows(r).Item("PlAwayFront_Num_Size"), Int32)
                kits13.PlAwayFront_Num_Pos_UD = CType(Table_Teams_2013.Rows(r).Item("PlAwayFront_Num_Pos_UD"), Int32)
                kits13.PlAwayFront_Num_Pos_LR = CType(Table_Teams_2013.Rows(r).Item("PlAwayFront_Num_Pos_LR"), Int32)

                kits13.PlAwayShort_Num_Size = CType(Table_Teams_2013.Rows(r).Item("PlAwayShort_Num_Size"), Int32)
                kits13.PlAwayShort_Num_Pos_LR = CType(Table_Teams_2013.Rows(r).Item("PlAwayShort_Num_Pos_LR"), Int32)
                kits13.PlAwayShort_Num_Pos_UD = CType(Table_Teams_2013.Rows(r).Item("PlAwayShort_Num_Pos_UD"), Int32)

                kits13.PlAway_Font_Pos = CType(Table_Teams_2013.Rows(r).Item("PlAway_Font_Pos"), Int32)
                kits13.PlAway_Font_Size = CType(Table_Teams_2013.Rows(r).Item("PlAway_Font_Size"), Int32)
                kits13.PlAway_Tecfit = CType(Table_Teams_2013.Rows(r).Item("PlAway_Tecfit"), Int32)

                kits13.PlAway_Icon_Formation = CType(Table_Teams_2013.Rows(r).Item("PlAway_Icon_Form"), Int32)

                kits13.PlAway_Long_Sleeve_Badge_Left_Pos = CType(Table_Teams_2013.Rows(r).Item("PlAway_Long_Sleeve_Badge_Left_Pos"), Int32)
                kits13.PlAway_Short_Sleeve_Badge_Left_Pos = CType(Table_Teams_2013.Rows(r).Item("PlAway_Short_Sleeve_Badge_Left_Pos"), Int32)
                kits13.PlAway_Long_Sleeve_Badge_Right_Pos = CType(Table_Teams_2013.Rows(r).Item("PlAway_Long_Sleeve_Badge_Right_Pos"), Int32)
                kits13.PlAway_Short_Sleeve_Badge_Right_Pos = CType(Table_Teams_2013.Rows(r).Item("PlAway_Short_Sleeve_Badge_Right_Pos"), Int32)


            End If

            ' Every kit record is copied into the staging buffer, whether or not a team row
            ' matched. Unmatched kits therefore keep their previous bytes rather than being
            ' dropped.
            Buffer.BlockCopy(kits_OF2013(i), 0, Kits_Data_OF2013, Data_Kits_Lenght_2013 * i, Data_Kits_Lenght_2013)
        Next
        ' The whole staging buffer is written at Offset_DB_04_Kits_2013. Records beyond the
        ' table's row count carry whatever the staging buffer already held.
        Buffer.BlockCopy(Kits_Data_OF2013, 0, Kits_DB_dt04_Unz, Offset_DB_04_Kits_2013, Kits_Data_OF2013.Length)
    End Sub

End Class
