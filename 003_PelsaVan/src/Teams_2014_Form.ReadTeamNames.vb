' Rebuilds the 2014 team table from an unpacked team-names database buffer, one row per
' fixed-length team record. It reads a header of 12-byte entries to find where the team data sits
' and how long it is, then copies that section into its own array. Each record is copied into its
' own slot and handed to the shared team14 object, whose fields fill the row's name, abbreviation,
' stadium, colour and ID columns. Every other column gets a blank, zero or False default. The
' buffer, record length, ID table and the shared team14 object must all be set up before this
' runs.
Partial Public Class Teams_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears and refills Table_Teams_2014, so calling it again replaces the rows instead of
    ''' appending to them.
    ''' </summary>
    Public Sub Lire_Teamname_DB()
        Parametres_Generaux.Main_Form.Table_Teams_2014.Clear()
        Dim Index_Add As Integer
        ' The first four bytes of the buffer hold the number of header entries, read in the
        ' machine's byte order; a count above Integer.MaxValue overflows here.
        Dim y As Integer = BitConverter.ToUInt32(Parametres_2014.Teams_Names_DB_dt04_Unz, 0)
        ' Upper bound y - 1 gives exactly y slots; with a count of 0 the arrays are empty, and
        ' reading entry 0 below fails.
        Dim msg_name(y - 1) As Object
        Dim msg_info(y - 1) As Object
        ' Each header entry is 12 bytes starting at byte 8, with a data offset at +8 and a byte
        ' length at +12; entry 1, for example, is read from bytes 20 and 24.
        For x = 0 To y - 1
            msg_name(x) = (BitConverter.ToUInt32(Parametres_2014.Teams_Names_DB_dt04_Unz, 8 + (x * 12)))
            msg_info(x) = (BitConverter.ToUInt32(Parametres_2014.Teams_Names_DB_dt04_Unz, 12 + (x * 12)))
        Next
        ' Only entry 0 is used afterwards: its offset is kept in a shared field, and its length
        ' sizes the team data array.
        Parametres_2013.Offset_DB_04_Teams_Names_2013 = msg_name(0)
        ReDim Parametres_2014.Teams_Data_OF2014(msg_info(0) - 1)

        ' Copies exactly msg_info(0) bytes from that offset, so the buffer must hold offset plus
        ' length bytes or BlockCopy throws.
        Buffer.BlockCopy(Parametres_2014.Teams_Names_DB_dt04_Unz, Parametres_2013.Offset_DB_04_Teams_Names_2013, Parametres_2014.Teams_Data_OF2014, 0, msg_info(0))
        ' The team count is the section length divided by the fixed record length; for example,
        ' 2,400 bytes of 240-byte records give 10 teams.
        Parametres_2013.NB_Teams_DB_2013 = (Parametres_2014.Teams_Data_OF2014.Length / Parametres_2013.Data_TeamNames_Lenght_2013)
        ' New order numbers continue after the rows already in the ID table, so teams not found
        ' there are numbered 0, 1, 2… past its last row, in the order they appear.
        Index_Add = Parametres_Generaux.Main_Form.Table_ID_Teams_2014.Rows.Count
        For x = 0 To Parametres_2013.NB_Teams_DB_2013 - 1
            ' Each team gets its own record-sized array in slot x of the jagged nations array, so
            ' the records stay separate after the loop.
            ReDim Parametres_2014.nations_OF2014(x)(Parametres_2013.Data_TeamNames_Lenght_2013 - 1)
            Buffer.BlockCopy(Parametres_2014.Teams_Data_OF2014, Parametres_2013.Data_TeamNames_Lenght_2013 * x, Parametres_2014.nations_OF2014(x), 0, Parametres_2013.Data_TeamNames_Lenght_2013)
            ' team14 is one shared object reused for every record, so its fields are read into the
            ' row before the next iteration replaces its data.
            Parametres_2014.team14.teamData = (Parametres_2014.nations_OF2014(x))
            row = Parametres_Generaux.Main_Form.Table_Teams_2014.NewRow
            row.Item("Index") = x
            row.Item("ID") = Parametres_2014.team14.IDTeam

            ' An empty string from the lookup means the ID is not in the ID table; the team then
            ' takes the next free order number. Otherwise it keeps the order found there.
            If Find_Index_IDTeam2(Parametres_2014.team14.IDTeam) = "" Then
                Row.Item("Order_Base") = Index_Add
                Index_Add += 1
            Else
                Row.Item("Order_Base") = Find_Index_IDTeam2(Parametres_2014.team14.IDTeam)
            End If

            ' Each language's name is copied straight from team14 into the column of the same
            ' meaning.
            row.Item("TeamName1") = Parametres_2014.team14.TeamName
            row.Item("TeamName_French") = Parametres_2014.team14.TeamName_French
            row.Item("TeamName_German") = Parametres_2014.team14.TeamName_German
            row.Item("TeamName_Italian") = Parametres_2014.team14.TeamName_Italian
            row.Item("TeamName_Spanish") = Parametres_2014.team14.TeamName_Spanish
            row.Item("TeamName_Japanese") = Parametres_2014.team14.TeamName_Japanese
            row.Item("TeamName_Korean") = Parametres_2014.team14.TeamName_Korean
            row.Item("TeamName_Chinese") = Parametres_2014.team14.TeamName_Chinese
            row.Item("TeamName_USA") = Parametres_2014.team14.TeamName_USA
            row.Item("TeamName_Polish") = Parametres_2014.team14.TeamName_Polish
            row.Item("TeamName_Portugues") = Parametres_2014.team14.TeamName_Portugues
            row.Item("TeamName_Mexican") = Parametres_2014.team14.TeamName_Mexican
            row.Item("TeamName_Russian") = Parametres_2014.team14.TeamName_Russian
            row.Item("TeamName_Greek") = Parametres_2014.team14.TeamName_Greek
            row.Item("TeamName_Swedish") = Parametres_2014.team14.TeamName_Swedish
            row.Item("TeamName_Dutch") = Parametres_2014.team14.TeamName_Dutch
            row.Item("TeamName_Brasilian") = Parametres_2014.team14.TeamName_Brasilian
            row.Item("TeamName_Turkish") = Parametres_2014.team14.TeamName_Turkish
            row.Item("TeamName_Unk") = Parametres_2014.team14.TeamName_Unk
            row.Item("TeamName_Arabic") = Parametres_2014.team14.TeamName_Arabic
            row.Item("TeamAbrev") = Parametres_2014.team14.TeamAbrev
            row.Item("Stadium") = Parametres_2014.team14.Stadium
            ' These stadium text columns are not filled from the record here, so they start blank.
            row.Item("HomeStadium") = ""
            row.Item("Built") = ""
            row.Item("Capacity") = ""
            row.Item("City") = ""
            row.Item("HomeBall") = ""

            ' Kit location and activation flags start at zero for every team; nothing in this
            ' method reads them from the record.
            row.Item("GKHomeLoc") = 0
            row.Item("GKAwayLoc") = 0
            row.Item("PlHomeLoc") = 0
            row.Item("PlAwayLoc") = 0
            row.Item("ActivGKHome") = 0
            row.Item("ActivGKAway") = 0
            row.Item("ActivPlHome") = 0
            row.Item("ActivPlAway") = 0
            ' Color1 is stored as text, then split by LireColor into three channel values, which
            ' go into the Red_1, Green_1 and Blue_1 columns in that order.
            row.Item("Color1") = Parametres_2014.team14.Color1.ToString
            Dim couleurrgb As Integer() = LireColor(Parametres_2014.team14.Color1.ToString)
            Row.Item("Red_1") = couleurrgb(0)
            Row.Item("Green_1") = couleurrgb(1)
            Row.Item("Blue_1") = couleurrgb(2)
            ' Any two channels at 255 give banner offset 4, otherwise 18; for example (255, 255,
            ' 0) gives 4 and (200, 100, 50) gives 18.
            If couleurrgb(1) = 255 And couleurrgb(2) = 255 Then
                row.Item("Offset_Banner") = 4
            ElseIf couleurrgb(0) = 255 And couleurrgb(2) = 255 Then
                row.Item("Offset_Banner") = 4
            ElseIf couleurrgb(0) = 255 And couleurrgb(1) = 255 Then
                row.Item("Offset_Banner") = 4
            ElseIf couleurrgb(0) = 255 And couleurrgb(1) = 255 And couleurrgb(2) = 255 Then
                row.Item("Offset_Banner") = 4
            Else
                row.Item("Offset_Banner") = 18
            End If

            ' Color2 and Color3 are kept only as text, with no channel split or banner choice.
            row.Item("Color2") = Parametres_2014.team14.Color2.ToString
            row.Item("Color3") = Parametres_2014.team14.Color3.ToString
            row.Item("ActivChant") = Parametres_2014.team14.ActivChant
            ' Chant, flag, kit, roster and formation references default to zero; only ActivChant,
            ' IDLogo and ID3 come from the record.
            row.Item("Chants") = 0
            row.Item("Flags") = 0
            row.Item("SlotFlag") = 0
            row.Item("ID_Kits") = 0
            row.Item("ID_Rosters") = 0

            row.Item("ActivID1") = 0
            row.Item("ActivID22") = 0
            row.Item("IDLogo") = Parametres_2014.team14.IDLogo
            row.Item("ID3") = Parametres_2014.team14.ID3
            row.Item("ID_Formation") = 0

            ' Goalkeeper home kit: every layout, colour, number and badge column starts at zero,
            ' and the flag and Tecfit columns start at False.
            row.Item("GKHome3DModel") = 0
            row.Item("GKHomeCollar") = 0
            row.Item("GKHomeFlag") = False
            row.Item("GKHomeBackNameLoc") = 0
            row.Item("GKHomeNameShape") = 0
            row.Item("GKHomeShortNumPos") = 0
            row.Item("GKHomeFrontNumPos") = 0
            row.Item("GKHomeShirtColor") = 0
            row.Item("GKHomeShortColor") = 0
            row.Item("GKHomeSocksColor") = 0
            row.Item("GKHomeSecondShirtColor") = 0
            row.Item("GKHomeSleeve") = 0
            row.Item("GKHomeBack_Num_Pos_LR") = 0
            row.Item("GKHomeBack_Num_Size") = 0
            row.Item("GKHomeFront_Num_Size") = 0
            row.Item("GKHomeFront_Num_Pos_UD") = 0
            row.Item("GKHomeFront_Num_Pos_LR") = 0
            row.Item("GKHomeShort_Num_Size") = 0
            row.Item("GKHomeShort_Num_Pos_LR") = 0
            row.Item("GKHomeShort_Num_Pos_UD") = 0
            row.Item("GKHome_Font_Pos") = 0
            row.Item("GKHome_Font_Size") = 0
            row.Item("GKHome_Tecfit") = False
            row.Item("GKHome_Icon_Form") = 0
            row.Item("GKHome_Long_Sleeve_Badge_Left_Pos") = 0
            row.Item("GKHome_Short_Sleeve_Badge_Left_Pos") = 0
            row.Item("GKHome_Long_Sleeve_Badge_Right_Pos") = 0
            row.Item("GKHome_Short_Sleeve_Badge_Right_Pos") = 0

            ' Player home kit defaults, the same as the goalkeeper home block.
            row.Item("PlHome3DModel") = 0
            row.Item("PlHomeCollar") = 0
            row.Item("PlHomeFlag") = False
            row.Item("PlHomeBackNameLoc") = 0
            row.Item("PlHomeNameShape") = 0
            row.Item("PlHomeShortNumPos") = 0
            row.Item("PlHomeFrontNumPos") = 0
            row.Item("PlHomeShirtColor") = 0
            row.Item("PlHomeShortColor") = 0
            row.Item("PlHomeSocksColor") = 0
            row.Item("PlHomeSecondShirtColor") = 0
            row.Item("PlHomeSleeve") = 0
            row.Item("PlHomeBack_Num_Pos_LR") = 0
            row.Item("PlHomeBack_Num_Size") = 0
            row.Item("PlHomeFront_Num_Size") = 0
            row.Item("PlHomeFront_Num_Pos_UD") = 0
            row.Item("PlHomeFront_Num_Pos_LR") = 0
            row.Item("PlHomeShort_Num_Size") = 0
            row.Item("PlHomeShort_Num_Pos_LR") = 0
            row.Item("PlHomeShort_Num_Pos_UD") = 0
            row.Item("PlHome_Font_Pos") = 0
            row.Item("PlHome_Font_Size") = 0
            row.Item("PlHome_Tecfit") = False
            row.Item("PlHome_Icon_Form") = 0
            row.Item("PlHome_Long_Sleeve_Badge_Left_Pos") = 0
            row.Item("PlHome_Short_Sleeve_Badge_Left_Pos") = 0
            row.Item("PlHome_Long_Sleeve_Badge_Right_Pos") = 0
            row.Item("PlHome_Short_Sleeve_Badge_Right_Pos") = 0

            ' Goalkeeper away kit defaults, the same as the home blocks.
            row.Item("GKAway3DModel") = 0
            row.Item("GKAwayCollar") = 0
            row.Item("GKAwayFlag") = False
            row.Item("GKAwayBackNameLoc") = 0
            row.Item("GKAwayNameShape") = 0
            row.Item("GKAwayShortNumPos") = 0
            row.Item("GKAwayFrontNumPos") = 0
            row.Item("GKAwayShirtColor") = 0
            row.Item("GKAwayShortColor") = 0
            row.Item("GKAwaySocksColor") = 0
            row.Item("GKAwaySecondShirtColor") = 0
            row.Item("GKAwaySleeve") = 0
            row.Item("GKAwayBack_Num_Pos_LR") = 0
            row.Item("GKAwayBack_Num_Size") = 0
            row.Item("GKAwayFront_Num_Size") = 0
            row.Item("GKAwayFront_Num_Pos_UD") = 0
            row.Item("GKAwayFront_Num_Pos_LR") = 0
            row.Item("GKAwayShort_Num_Size") = 0
            row.Item("GKAwayShort_Num_Pos_LR") = 0
            row.Item("GKAwayShort_Num_Pos_UD") = 0
            row.Item("GKAway_Font_Pos") = 0
            row.Item("GKAway_Font_Size") = 0
            row.Item("GKAway_Tecfit") = False
            row.Item("GKAway_Icon_Form") = 0
            row.Item("GKAway_Long_Sleeve_Badge_Left_Pos") = 0
            row.Item("GKAway_Short_Sleeve_Badge_Left_Pos") = 0
            row.Item("GKAway_Long_Sleeve_Badge_Right_Pos") = 0
            row.Item("GKAway_Short_Sleeve_Badge_Right_Pos") = 0

            ' Player away kit defaults, the same as the other three kit blocks.
            row.Item("PlAway3DModel") = 0
            row.Item("PlAwayCollar") = 0
            row.Item("PlAwayFlag") = False
            row.Item("PlAwayBackNameLoc") = 0
            row.Item("PlAwayNameShape") = 0
            row.Item("PlAwayShortNumPos") = 0
            row.Item("PlAwayFrontNumPos") = 0
            row.Item("PlAwayShirtColor") = 0
            row.Item("PlAwayShortColor") = 0
            row.Item("PlAwaySocksColor") = 0
            row.Item("PlAwaySecondShirtColor") = 0
            row.Item("PlAwaySleeve") = 0
            row.Item("PlAwayBack_Num_Pos_LR") = 0
            row.Item("PlAwayBack_Num_Size") = 0
            row.Item("PlAwayFront_Num_Size") = 0
            row.Item("PlAwayFront_Num_Pos_UD") = 0
            row.Item("PlAwayFront_Num_Pos_LR") = 0
            row.Item("PlAwayShort_Num_Size") = 0
            row.Item("PlAwayShort_Num_Pos_LR") = 0
            row.Item("PlAwayShort_Num_Pos_UD") = 0
            row.Item("PlAway_Font_Pos") = 0
            row.Item("PlAway_Font_Size") = 0
            row.Item("PlAway_Tecfit") = False
            row.Item("PlAway_Icon_Form") = 0
            row.Item("PlAway_Long_Sleeve_Badge_Left_Pos") = 0
            row.Item("PlAway_Short_Sleeve_Badge_Left_Pos") = 0
            row.Item("PlAway_Long_Sleeve_Badge_Right_Pos") = 0
            row.Item("PlAway_Short_Sleeve_Badge_Right_Pos") = 0

            ' The custom stadium name starts blank and inactive.
            Row.Item("Team_Stadium_Name") = ""
            Row.Item("Activ_Stadium_Name") = False
            ' The row is added only after every column is set, so each team appears once, in
            ' record order.
            Parametres_Generaux.Main_Form.Table_Teams_2014.Rows.Add(row)

        Next
    End Sub

End Class
