Imports PES2014Lib
Imports PES2014Lib.Player2014
Imports PES2014Lib.Stadium14
Imports PES2014Lib.Stadium14DB
Imports PES2014Lib.FileUtils
Imports PelsaVan.Parametres

''' <summary>
''' Module-level state is shared by the whole process. Each buffer and table has one copy, used by
''' every caller.
''' </summary>
Module Parametres_2014

#Region "Parametres DB 2014"

    ''' <summary>
    ''' Each of these section offsets has no initializer, so it holds 0 from module start until some
    ''' code assigns it. Nothing in this module sets any of them.
    ''' </summary>
    Public OF_Lenght_2014 As Integer
    Public Offset_OF_DLC_Version_Checksum_2014 As Integer
    Public Offset_OF_Players_2014 As Integer
    Public Offset_OF_Players_Appearance_2014 As Integer
    Public Offset_OF_TeamsNames_2014 As Integer
    Public Offset_Leagues_OF_2014 As Integer
    Public Offset_Stadiums_OF_2014 As Integer
    Public Offset_OF_Kits_2014 As Integer
    Public Offset_OF_Rosters_Numbers_2014 As Integer
    Public Offset_OF_Rosters_2014 As Integer
    Public Offset_OF_Numbers_2014 As Integer
    Public Offset_OF_Leagues_Structure_2014 As Integer
    Public Offset_OF_Formations_2014 As Integer

    ''' <summary>
    ''' Like the offsets above, this length starts at 0 and means nothing until it is assigned.
    ''' </summary>
    Public Data_PNG_Lenght_2014 As Integer

    ''' <summary>
    ''' These database offsets also start at 0. The DB_04 group is separate from the OF group above,
    ''' so setting one never updates its counterpart.
    ''' </summary>
    Public Offset_DB_04_Teams_Names_2014 As Integer
    Public Offset_DB_04_Nationalities_2014 As Integer
    Public Offset_DB_04_Rosters_Numbers_2014 As Integer
    Public Offset_DB_04_Rosters_2014 As Integer
    Public Offset_DB_04_Numbers_2014 As Integer
    Public Offset_DB_04_Formations_2014 As Integer

    ''' <summary>
    ''' This array is created when the module initialises. Upper bound &amp;H4F gives 80 zero bytes,
    ''' the same count as Data_DLC_Version_Checksum_Lenght_2014. Before real data is copied in,
    ''' DLC_Version_OF2014 reads 0 and returns "0.00", while Game_Version_OF2014 reads 0 and returns
    ''' "". If it is replaced by a shorter array, the accessors below throw once an offset plus 2
    ''' passes its end.
    ''' </summary>
    Public DLC_Version_Checksum_Data_OF2014 As Byte() = New Byte(&H4F) {}

    ''' <summary>
    ''' The pattern "*04.img" matches the name "dt04.img" and also any other name ending in
    ''' "04.img".
    ''' </summary>
    Public DataBase_IMG_Name_2014 As String = "dt04.img"
    Public DataBase_IMG_Search_2014 As String = "*04.img"
    ''' <summary>
    ''' The name "dt0f.img" is repeated in Extra_DLC_Balls_IMG_2014, Extra_DLC_Boots_IMG_2014 and
    ''' Extra_Faces_IMG_2014. Each is its own field, so changing one leaves the others as they are.
    ''' </summary>
    Public Extra_DLC_IMG_Search_2014 As String = "*0f.img"
    Public Extra_DLC_IMG_Name_2014 As String = "dt0f.img"

    ''' <summary>
    ''' Starts at 0, and nothing in this module changes it.
    ''' </summary>
    Public NB_Teams As Integer = 0

    ''' <summary>
    ''' Only the 1.00 executable lengths are non-zero. The other entries hold 0.
    ''' </summary>
    Public Lenght_PES_EXE_Demo As Integer = 0
    Public Lenght_PES_EXE_Demo_2 As Integer = 0
    ''' <summary>
    ''' The original 1.00 length is 9863536 bytes larger than the NO_CD 1.00 length, so the two
    ''' non-zero entries never match each other. The zero entries all share the value 0, so a lookup
    ''' by length alone cannot tell them apart.
    ''' </summary>
    Public Lenght_PES_EXE_Ori_1_00 As Integer = 40801648
    Public Lenght_PES_EXE_Ori_1_01 As Integer = 0
    Public Lenght_PES_EXE_Ori_1_02 As Integer = 0
    Public Lenght_PES_EXE_Ori_1_03 As Integer = 0
    Public Lenght_PES_EXE_Ori_1_04 As Integer = 0
    Public Lenght_PES_EXE_NO_CD_1_00 As Integer = 30938112
    Public Lenght_PES_EXE_NO_CD_1_01 As Integer = 0
    Public Lenght_PES_EXE_NO_CD_1_02 As Integer = 0
    Public Lenght_PES_EXE_NO_CD_1_03 As Integer = 0
    Public Lenght_PES_EXE_NO_CD_1_04 As Integer = 0

    ''' <summary>
    ''' These capacities size several arrays further down. Module fields are initialised in
    ''' declaration order, so each must stay declared above the arrays that use it. Changing one at
    ''' run time does not resize arrays already created.
    ''' </summary>
    Public NB_Max_Players_OF_2014 As Integer = 25000
    Public NB_Max_Players_Appearance_OF_2014 As Integer = 10000
    Public NB_Max_Teams_OF_2014 As Integer = 850
    Public NB_Max_Leagues_OF_2014 As Integer = 60
    Public NB_Max_Stadiums_OF_2014 As Integer = 100
    Public NB_Max_Kits_OF_2014 As Integer = 2500
    Public NB_Max_Rosters_Numbers_OF_2014 As Integer = 850
    Public NB_Max_Formations_OF_2014 As Integer = 850
    ''' <summary>
    ''' NB_Stadiums_OF_2014 (18) and NB_Edited_Stadiums_OF_2014 (0) are counts, far below the 201
    ''' slots of stadiums_OF2014.
    ''' </summary>
    Public NB_Stadiums_OF_2014 As Integer = 18
    Public NB_Edited_Stadiums_OF_2014 As Integer = 0
    ''' <summary>
    ''' The 45 leagues here compare with the 39 of NB_Leagues_DB_2014 and the 60 held in
    ''' NB_Max_Leagues_OF_2014.
    ''' </summary>
    Public NB_Leagues_OF_2014 As Integer = 45
    Public NB_Leagues_Structure_OF_2014 As Integer = 23
    Public NB_Logos_OF_2014 As Integer = 51
    ''' <summary>
    ''' &amp;H180 is byte 384.
    ''' </summary>
    Public Offset_OF_PNG_2014 As Integer = &H180
    ''' <summary>
    ''' These four offsets index DLC_Version_Checksum_Data_OF2014, not the whole option file. Moving
    ''' one requires checking it against the +4 and +32 copies written by the version setters.
    ''' </summary>
    Public Offset_OF_EXE_Version_2014 As Integer = 16
    Public Offset_OF_DLC_Version_2014 As Integer = 20
    ''' <summary>
    ''' Offset 56 comes after the last add-on version copy at 52-53, and offset 60 comes after the
    ''' player count at 56-57. The game version (16-17, 48-49), add-on version (20-21, 24-25, 52-53)
    ''' and counts never overlap.
    ''' </summary>
    Public Offset_OF_NB_Players_2014 As Integer = 56
    Public Offset_OF_NB_Teams_2014 As Integer = 60

    ''' <summary>
    ''' This buffer holds the game version (16, and 48), the add-on version (20, 24 and 52), the
    ''' player count (56) and the team count (60). Every offset plus 2 must stay within these 80
    ''' bytes.
    ''' </summary>
    Public Data_DLC_Version_Checksum_Lenght_2014 As Integer = &H50
    ''' <summary>
    ''' A roster and numbers record of 164 bytes (&amp;HA4) is the 4-byte team ID, plus 128 bytes of
    ''' roster (&amp;H80), plus 32 bytes of numbers (&amp;H20).
    ''' </summary>
    Public Data_Rosters_Numbers_Lenght_2014 As Integer = &HA4
    Public Data_IDTeam_Rosters_Numbers_Lenght_2014 As Integer = &H4
    Public Data_Rosters_Lenght_2014 As Integer = &H80
    Public Data_Numbers_Lenght_2014 As Integer = &H20
    ''' <summary>
    ''' A kit record is 88 bytes (&amp;H58), the same size as Data_Players_Appearance_Lenght_2014.
    ''' The two are separate fields, so one can change without the other.
    ''' </summary>
    Public Data_Kits_Lenght_2014 As Integer = &H58
    Public Data_Formations_Lenght_2014 As Integer = &H1F6
    ''' <summary>
    ''' A team name record is 316 bytes (&amp;H13C), and a formation record is 502 bytes
    ''' (&amp;H1F6).
    ''' </summary>
    Public Data_TeamNames_Lenght_2014 As Integer = &H13C
    ''' <summary>
    ''' A stadium record is 128 bytes (&amp;H80), an edited stadium 372 (&amp;H174) and a league 92
    ''' (&amp;H5C). A table of n records takes n times the size, so the 18 stadiums of
    ''' NB_Stadiums_OF_2014 fill 2304 bytes.
    ''' </summary>
    Public Data_Stadiums_Lenght_2014 As Integer = &H80
    Public Data_Edited_Stadiums_Lenght_2014 As Integer = &H174
    Public Data_Leagues_Lenght_2014 As Integer = &H5C
    ''' <summary>
    ''' One logo block is 49152 bytes (&amp;HC000).
    ''' </summary>
    Public Data_Logos_Lenght_2014 As Integer = &HC000
    ''' <summary>
    ''' A chant record here is 156 bytes (&amp;H9C), unlike Data_Chants_DB_Lenght_2014 further down,
    ''' which is 80 (&amp;H50).
    ''' </summary>
    Public Data_Chants_Lenght_2014 As Integer = &H9C
    ''' <summary>
    ''' A league structure record is 1092 bytes (&amp;H444).
    ''' </summary>
    Public Data_Leagues_Structure_Lenght_2014 As Integer = &H444
    ''' <summary>
    ''' A team stadium name record is 96 bytes (&amp;H60).
    ''' </summary>
    Public Data_Team_Stadium_Name_Lenght_2014 As Integer = &H60

    ''' <summary>
    ''' Team index ranges are inclusive. Clubs run 0 to 343 (344 teams), national teams 344 to 424
    ''' (81), classic 425 to 426 (2) and extra clubs 427 to 477 (51). That totals 478, the same as
    ''' NB_Teams_DB_2014.
    ''' </summary>
    Public First_Club_2014 As Integer = &H0
    Public Last_Club_2014 As Integer = &H157
    Public First_National_2014 As Integer = &H158
    Public Last_National_Team_2014 As Integer = &H1A8
    Public First_Classic_2014 As Integer = &H1A9
    Public Last_Classic_2014 As Integer = &H1AA
    Public First_Extra_Club_2014 As Integer = &H1AB
    ''' <summary>
    ''' A loop from First_Club_2014 to Last_Extra_Club_2014 inclusive visits indexes 0 to 477. That
    ''' fits inside the 850-slot team tables with 372 slots to spare.
    ''' </summary>
    Public Last_Extra_Club_2014 As Integer = &H1DD

    ''' <summary>
    ''' This table has 23 entries, the same as NB_Leagues_Structure_OF_2014. Adding or removing an
    ''' entry breaks that match.
    ''' </summary>
    Public tb_Leagues_2014() As Integer = {20, 20, 20, 18, 20, 16, 20, 20, 18, 20, 20, 20, 18, 38, 47, 32, 59, 18, 32, 4, 36, 2, 28}
    ''' <summary>
    ''' Starts at 0, and nothing in this module sets it.
    ''' </summary>
    Public Modified_Leagues_Structure As Integer = 0
    ''' <summary>
    ''' More record sizes: manager 20 bytes (&amp;H14), location 8 (&amp;H8), banners 12 (&amp;HC)
    ''' and database formation 142 (&amp;H8E). The database formation is much smaller than the
    ''' 502-byte formation record used for the option file.
    ''' </summary>
    Public Data_Teams_Manager_Lenght_2014 As Integer = &H14
    Public Data_Teams_Location_Lenght_2014 As Integer = &H8
    Public Data_Teams_Banners_Lenght_2014 As Integer = &HC
    Public Data_DB_Formations_Lenght_2014 As Integer = &H8E
    ''' <summary>
    ''' NB_Callnames_2014 also holds 1224, but the two fields are independent.
    ''' </summary>
    Public NB_Logos_2014 As Integer = 1224

    'Balls
    Public Balls_Data_OF2014 As Byte()
    Public Offset_DB_04_Balls_2014 As Integer
    Public Balls_dt04_Unz As Byte()
    Public Balls_bin_Unz As Byte()
    Public Balls_Subfile As Byte()
    Public Path_Balls_Texture As String
    Public Balls_Prev_Unz As Byte()
    Public Balls_Subfile2 As Byte()
    Public Path_Balls_Preview As String
    ''' <summary>
    ''' The bound 100 gives 101 slots. Slot counts elsewhere in the module (32 database balls, 12
    ''' extra balls) do not resize it.
    ''' </summary>
    Public balls_OF2014(100)() As Byte
    ''' <summary>
    ''' A single Balls14 instance, shared by every caller in the process.
    ''' </summary>
    Public Balls14 As New Balls14
    Public Balls_DB_2014 As Integer = 22
    Public Balls_DB_Filename_2014 As String = "_22.bin"
    Public Balls_DB_Filename_Search_2014 As String = "*_22.bin"
    ''' <summary>
    ''' A ball record is 140 bytes (&amp;H8C), so the 32 balls of NB_Balls_DB_2014 span 4480 bytes.
    ''' </summary>
    Public Data_Balls_Lenght_2014 As Integer = &H8C
    Public NB_Balls_DB_2014 As Integer = 32
    Public First_Ball_Slot_2014 As Integer = 2
    Public Balls_IMG_2014 As String = "dt0b.img"
    Public Balls_IMG_2014_Search As String = "*dt0b.img"
    ''' <summary>
    ''' The preview image name equals Balls_IMG_2014, "dt0b.img", but it is a separate field.
    ''' </summary>
    Public Balls_Preview_IMG_2014 As String = "dt0b.img"
    ''' <summary>
    ''' "_36.bin" and "*_36.bin" are also the name and pattern of Players_CLB_DB_2014. The file name
    ''' alone does not tell the ball preview apart from that players file.
    ''' </summary>
    Public Slot_Balls_Preview_2014 As Integer = 36
    Public Balls_Preview_Filename_2014 As String = "_36.bin"
    Public Balls_Preview_Filename_Search_2014 As String = "*_36.bin"
    Public NB_ExtraBalls_2014 As Integer = 12
    Public First_ExtraBall_Slot_2014 As Integer = 11

    'Extra DLC
    Public Extra_DLC_Balls_dt0f_Unz As Byte()
    ''' <summary>
    ''' The extra add-on groups that follow use slot numbers from 1972 upward, and each number is
    ''' written again in its file name and pattern, for example 1973 with "_1973.bin".
    ''' </summary>
    Public Extra_DLC_Balls_IMG_2014 As String = "dt0f.img"
    ''' <summary>
    ''' The preview name "_23.bin" has no numeric slot field beside it, unlike the database entry at
    ''' 1973.
    ''' </summary>
    Public Extra_DLC_Balls_Preview_Filename_2014 As String = "_23.bin"
    Public Extra_DLC_Balls_Preview_Filename_Search_2014 As String = "*_23.bin"
    Public Extra_DLC_Balls_DB_2014 As Integer = 1973
    Public Extra_DLC_Balls_DB_Filename_2014 As String = "_1973.bin"
    Public Extra_DLC_Balls_DB_Filename_Search_2014 As String = "*_1973.bin"

    'Players
    Public Players_Data_OF2014 As Byte()
    Public Players_Appearance_Data_OF2014 As Byte()
    Public Players_Data_DB2014 As Byte()
    Public Offset_DB_04_Players_2014 As Integer
    Public Players_DB_dt04_Unz As Byte()
    Public Players_CLB_DB_dt04_Unz As Byte()
    Public Nb_Blocks_Locked As Integer
    ''' <summary>
    ''' NB_Players_Max_2014 and Last_Player_Index_2014 start at 0, and nothing in this module
    ''' changes them.
    ''' </summary>
    Public NB_Players_Max_2014 As Integer = 0
    ''' <summary>
    ''' &amp;HA0 is 160. Added to NB_Max_Players_OF_2014, it gives the 25160 slots of
    ''' players_OF2014, players_DB2014 and players_OF2_2014.
    ''' </summary>
    Public NB_Players_Edited_2014 As Integer = &HA0
    Public Last_Player_Index_2014 As Integer = 0
    '
    Public players_OF2014(NB_Max_Players_OF_2014 + NB_Players_Edited_2014 - 1)() As Byte
    ''' <summary>
    ''' pl14 and pl_a14 are two separate instances of the same Player type.
    ''' </summary>
    Public pl14 As New Player2014.Player
    ''' <summary>
    ''' This table has 10000 slots (0 to 9999), fewer than the 25160 of the player table. A valid
    ''' player index is therefore not always a valid appearance index.
    ''' </summary>
    Public players_Appearance_OF2014(NB_Max_Players_Appearance_OF_2014 - 1)() As Byte
    Public pl_a14 As New Player2014.Player
    ''' <summary>
    ''' Same 25160-slot size as players_OF2014, so an index valid in one is valid in the other.
    ''' </summary>
    Public players_DB2014(NB_Max_Players_OF_2014 + NB_Players_Edited_2014 - 1)() As Byte
    ''' <summary>
    ''' These three start at 0, and nothing in this module sets them.
    ''' </summary>
    Public Offset_Players_Fakes_2014 As Integer = 0
    Public Offset_Players_Extended_2014 As Integer = 0
    Public NB_Players_Max_DB_2014 As Integer = 0
    ''' <summary>
    ''' A single shared Numbers_Players_14DB instance.
    ''' </summary>
    Public Numbers_Players_14DB As New Numbers_Players_14DB
    ''' <summary>
    ''' A player record is 108 bytes (&amp;H6C), and an appearance record is 88 bytes (&amp;H58).
    ''' </summary>
    Public Data_Players_Lenght_2014 As Integer = &H6C
    Public Data_Players_Appearance_Lenght_2014 As Integer = &H58
    Public Players_DB_2014 As Integer = 26
    ''' <summary>
    ''' The "_26.bin" name and "*_26.bin" pattern must stay in step with Players_DB_2014.
    ''' </summary>
    Public Players_DB_Filename_2014 As String = "_26.bin"
    Public Players_DB_Filename_Search_2014 As String = "*_26.bin"
    Public Players_CLB_DB_2014 As Integer = 36
    Public Players_CLB_DB_Filename_2014 As String = "_36.bin"
    Public Players_CLB_DB_Filename_Search_2014 As String = "*_36.bin"
    ''' <summary>
    ''' These slot numbers are 0, and their names use "_xx.bin" and "*_xx.bin". Unlike the other
    ''' groups, the name carries no number matching a slot. The pattern only finds names ending in
    ''' "_xx.bin".
    ''' </summary>
    Public Nb_Locked_Players_DB_2014 As Integer = 0
    Public Locked_Players_DB_2014 As Integer = 0
    Public Nb_Players_DB_Filename_2014 As String = "_xx.bin"
    Public Locked_Players_DB_Filename_2014 As String = "_xx.bin"
    Public Nb_Players_DB_Filename_Search_2014 As String = "*_xx.bin"
    Public Locked_Players_DB_Filename_Search_2014 As String = "*_xx.bin"

    'Extra DLC
    Public Extra_DLC_Players_DB_dt0f_Unz As Byte()
    Public Extra_DLC_Locked_Players_DB_dt0f_Unz As Byte()
    Public Extra_DLC_Players_CLB_DB_dt0f_Unz As Byte()
    Public Extra_DLC_Players_CLB2_DB_dt0f_Unz As Byte()
    ''' <summary>
    ''' The extra add-on player files use slots 1974, 1975, 1985 and 1994, and each number is
    ''' repeated in its file name. Extra_DLC_Nb_Players_DB_2014 is 0 with "_xxxx.bin" names, like
    ''' the "_xx.bin" entries above.
    ''' </summary>
    Public Extra_DLC_Players_DB_2014 As Integer = 1975
    Public Extra_DLC_Players_DB_Filename_2014 As String = "_1975.bin"
    Public Extra_DLC_Players_DB_Filename_Search_2014 As String = "*_1975.bin"
    Public Extra_DLC_Nb_Players_DB_2014 As Integer = 0
    Public Extra_DLC_Nb_Players_DB_Filename_2014 As String = "_xxxx.bin"
    Public Extra_DLC_Nb_Players_DB_Filename_Search_2014 As String = "*_xxxx.bin"
    Public Extra_DLC_Locked_Players_DB_2014 As Integer = 1974
    Public Extra_DLC_Locked_Players_DB_Filename_2014 As String = "_1974.bin"
    Public Extra_DLC_Locked_Players_DB_Filename_Search_2014 As String = "*_1974.bin"
    Public Extra_DLC_Players_CLB_DB_2014 As Integer = 1985
    Public Extra_DLC_Players_CLB_DB_Filename_2014 As String = "_1985.bin"
    Public Extra_DLC_Players_CLB_DB_Filename_Search_2014 As String = "*_1985.bin"
    Public Extra_DLC_Players_CLB2_DB_2014 As Integer = 1994
    Public Extra_DLC_Players_CLB2_DB_Filename_2014 As String = "_1994.bin"
    Public Extra_DLC_Players_CLB2_DB_Filename_Search_2014 As String = "*_1994.bin"

    'Teams
    Public Teams_Data_OF2014 As Byte()
    Public Teams_Names_DB_Data_OF2014 As Byte()
    Public Teams_Names_DB_Data_DB2014 As Byte()
    Public Teams_Manager_Data_OF2014 As Byte()
    Public Teams_Names_DB_dt04_Unz As Byte()
    Public Teams_DB_dt04_Unz As Byte()
    Public Teams_Names_CLB_DB_dt04_Unz As Byte()
    Public Teams_CLB_DB_dt04_Unz As Byte()
    ''' <summary>
    ''' NB_Teams_DB_2014, NB_Teams_Names_DB_2014 and NB_Teams_Rosters_Numbers_DB_2014 all hold 478.
    ''' They are separate fields, so changing one leaves the others unchanged.
    ''' </summary>
    Public NB_Teams_DB_2014 As Integer = 478
    Public NB_Teams_Names_DB_2014 As Integer = 478
    ''' <summary>
    ''' Starts at 0.
    ''' </summary>
    Public NB_Teams_Location_2014 As Integer = 0
    ''' <summary>
    ''' The bound is 849, so there are 850 slots per team table. This leaves room beyond the 478
    ''' teams in the database.
    ''' </summary>
    Public nations_OF2014(NB_Max_Teams_OF_2014 - 1)() As Byte
    Public nationsDB_OF2014(NB_Max_Teams_OF_2014 - 1)() As Byte
    Public other_OF2014(NB_Max_Teams_OF_2014 - 1)() As Byte
    Public Team_Stadium_Name_OF2014(NB_Max_Teams_OF_2014 - 1)() As Byte
    '
    Public team14 As New Team14
    Public team14DB As New Team14DB
    Public other14 As New Other14_OF
    Public other14DB As New Other14_DB
    Public flag14 As New Flag14
    Public Teams_Manager14 As New Teams_Manager14
    Public team_stadium_name14 As New Team_Stadium_Name14
    ''' <summary>
    ''' The team database slots are 31 for names, 33 for teams, 39 for club names and 41 for club
    ''' teams. Each file name repeats its number.
    ''' </summary>
    Public Teams_Names_DB_2014 As Integer = 31
    Public Teams_Names_DB_Filename_2014 As String = "_31.bin"
    Public Teams_Names_DB_Filename_Search_2014 As String = "*_31.bin"
    Public Teams_DB_2014 As Integer = 33
    Public Teams_DB_Filename_2014 As String = "_33.bin"
    Public Teams_DB_Filename_Search_2014 As String = "*_33.bin"
    Public Teams_Names_CLB_DB_2014 As Integer = 39
    Public Teams_Names_CLB_DB_Filename_2014 As String = "_39.bin"
    Public Teams_Names_CLB_DB_Filename_Search_2014 As String = "*_39.bin"
    Public Teams_CLB_DB_2014 As Integer = 41
    Public Teams_CLB_DB_Filename_2014 As String = "_41.bin"
    Public Teams_CLB_DB_Filename_Search_2014 As String = "*_41.bin"

    'Extra DLC    
    Public Extra_DLC_Teams_Names_DB_dt0f_Unz As Byte()
    Public Extra_DLC_Teams_DB_dt0f_Unz As Byte()
    Public Extra_DLC_Teams_Names_CLB_DB_dt0f_Unz As Byte()
    Public Extra_DLC_Teams_CLB_DB_dt0f_Unz As Byte()
    Public Extra_DLC_Teams_Names_CLB2_DB_dt0f_Unz As Byte()
    Public Extra_DLC_Teams_CLB2_DB_dt0f_Unz As Byte()
    Public Extra_DLC_Teams_Names_DB_2014 As Integer = 1979
    Public Extra_DLC_Teams_Names_DB_Filename_2014 As String = "_1979.bin"
    Public Extra_DLC_Teams_Names_DB_Filename_Search_2014 As String = "*_1979.bin"
    Public Extra_DLC_Teams_DB_2014 As Integer = 1981
    Public Extra_DLC_Teams_DB_Filename_2014 As String = "_1981.bin"
    Public Extra_DLC_Teams_DB_Filename_Search_2014 As String = "*_1981.bin"
    Public Extra_DLC_Teams_Names_CLB_DB_2014 As Integer = 1988
    Public Extra_DLC_Teams_Names_CLB_DB_Filename_2014 As String = "_1988.bin"
    Public Extra_DLC_Teams_Names_CLB_DB_Filename_Search_2014 As String = "*_1988.bin"
    Public Extra_DLC_Teams_CLB_DB_2014 As Integer = 1990
    Public Extra_DLC_Teams_CLB_DB_Filename_2014 As String = "_1990.bin"
    Public Extra_DLC_Teams_CLB_DB_Filename_Search_2014 As String = "*_1990.bin"
    Public Extra_DLC_Teams_Names_CLB2_DB_2014 As Integer = 1997
    Public Extra_DLC_Teams_Names_CLB2_DB_Filename_2014 As String = "_1997.bin"
    Public Extra_DLC_Teams_Names_CLB2_DB_Filename_Search_2014 As String = "*_1997.bin"
    Public Extra_DLC_Teams_CLB2_DB_2014 As Integer = 1999
    Public Extra_DLC_Teams_CLB2_DB_Filename_2014 As String = "_1999.bin"
    Public Extra_DLC_Teams_CLB2_DB_Filename_Search_2014 As String = "*_1999.bin"

    'Boots
    Public Boots_Data_OF2014 As Byte()
    Public Offset_DB_04_Boots_2014 As Integer
    Public Boots_dt04_Unz As Byte()
    Public Extra_DLC_Boots_dt0f_Unz As Byte()
    Public Boots_bin_Unz As Byte()
    Public Boots_Subfile As Byte()
    Public Path_Boots_Texture As String
    Public Path_Boots_Preview As String
    Public Boots_Prev_Unz As Byte()
    Public Boots_Subfile2 As Byte()
    Public Path_Boots_Brand As String
    Public Boots_Brand_Unz As Byte()
    Public Path_Boots_3DModel As String
    Public Boots_3DModel_Unz As Byte()
    Public Extra_DLC_Boots_Preview_Unz As Byte()
    ''' <summary>
    ''' Upper bound 500 gives 501 slots.
    ''' </summary>
    Public boots_OF2014(500)() As Byte
    Public Boots14 As New Boots14
    ''' <summary>
    ''' A boot record is 248 bytes (&amp;HF8), so 29 database boots take 7192 bytes.
    ''' </summary>
    Public Data_Boots_Lenght_2014 As Integer = &HF8
    ''' <summary>
    ''' NB_Boots_DB_2014 and Boots_DB_2014 both hold 29 but are separate fields. Only Boots_DB_2014
    ''' is paired with "_29.bin".
    ''' </summary>
    Public NB_Boots_DB_2014 As Integer = 29
    Public Boots_DB_2014 As Integer = 29
    Public Boots_DB_Filename_2014 As String = "_29.bin"
    Public Boots_DB_Filename_Search_2014 As String = "*_29.bin"

    'Extra DLC
    Public Extra_DLC_Boots_DB_2014 As Integer = 1977
    Public Extra_DLC_Boots_DB_Filename_2014 As String = "_1977.bin"
    Public Extra_DLC_Boots_DB_Filename_Search_2014 As String = "*_1977.bin"

    'Normal DLC
    Public First_Boot_Slot_2014 As Integer = 6206
    Public First_Boot_3D_Preview_Slot_2014 As Integer = 6256
    Public First_Boot_Brand_Slot_2014 As Integer = 6306
    Public Slot_Boots_Preview_2014 As Integer = 6356
    ''' <summary>
    ''' The file name and search pattern repeat the slot number. Changing a slot number requires
    ''' changing both strings to match, and the same holds for every number and filename group in
    ''' this module.
    ''' </summary>
    Public Boots_Preview_Filename_2014 As String = "_6356.bin"
    Public Boots_Preview_Filename_Search_2014 As String = "*_6356.bin"
    ''' <summary>
    ''' Boots_IMG_2014, Boots_Preview_IMG_2014, IMG_Kits_Faces_2014 and Faces_IMG_2014 all hold
    ''' "dt0c.img", each in its own field.
    ''' </summary>
    Public Boots_IMG_2014 As String = "dt0c.img"
    Public Boots_IMG_2014_Search As String = "*dt0c.img"
    Public Boots_Preview_IMG_2014 As String = "dt0c.img"
    Public NB_ExtraBoots_2014 As Integer = 50

    'Extra DLC
    Public First_Extra_DLC_Boots_Texture_Slot_2014 As Integer = 2007
    Public First_Extra_DLC_Boots_3D_Preview_Slot_2014 As Integer = 2057
    Public First_Extra_DLC_Boots_Brand_Slot_2014 As Integer = 2107
    Public Extra_DLC_Boots_Preview_2014 As Integer = 2157
    Public Extra_DLC_Boots_Preview_Filename_2014 As String = "_2157.bin"
    Public Extra_DLC_Boots_Preview_Filename_Search_2014 As String = "*_2157.bin"
    Public Extra_DLC_Boots_IMG_2014 As String = "dt0f.img"

    'Formations
    Public Formations_Data_OF2014 As Byte()
    Public Formations_Data_DB2014 As Byte()
    Public Formations_DB_dt04_Unz As Byte()
    Public Formations_CLB_DB_dt04_Unz As Byte()
    ''' <summary>
    ''' The 326 database formations fit in the 850 slots of formation_OF2014 and formation_DB2014.
    ''' </summary>
    Public NB_Formations_DB_2014 As Integer = 326
    Public formation_OF2014(NB_Max_Teams_OF_2014 - 1)() As Byte
    Public form14_OF As New Formation14_OF
    Public formation_DB2014(NB_Max_Teams_OF_2014 - 1)() As Byte
    Public form14_DB As New Formation14_DB
    ''' <summary>
    ''' The formation database uses slots 30 and 38, each repeated in its file name.
    ''' </summary>
    Public Formations_DB_2014 As Integer = 30
    Public Formations_DB_Filename_2014 As String = "_30.bin"
    Public Formations_DB_Filename_Search_2014 As String = "*_30.bin"
    Public Formations_CLB_DB_2014 As Integer = 38
    Public Formations_CLB_DB_Filename_2014 As String = "_38.bin"
    Public Formations_CLB_DB_Filename_Search_2014 As String = "*_38.bin"

    'Extra DLC    
    Public Extra_DLC_Formations_DB_dt0f_Unz As Byte()
    Public Extra_DLC_Formations_CLB_DB_dt0f_Unz As Byte()
    Public Extra_DLC_Formations_CLB2_DB_dt0f_Unz As Byte()
    ''' <summary>
    ''' The extra add-on formation slots are 1978, 1987 and 1996.
    ''' </summary>
    Public Extra_DLC_Formations_DB_2014 As Integer = 1978
    Public Extra_DLC_Formations_DB_Filename_2014 As String = "_1978.bin"
    Public Extra_DLC_Formations_DB_Filename_Search_2014 As String = "*_1978.bin"

    Public Extra_DLC_Formations_CLB_DB_2014 As Integer = 1987
    Public Extra_DLC_Formations_CLB_DB_Filename_2014 As String = "_1987.bin"
    Public Extra_DLC_Formations_CLB_DB_Filename_Search_2014 As String = "*_1987.bin"
    Public Extra_DLC_Formations_CLB2_DB_2014 As Integer = 1996
    Public Extra_DLC_Formations_CLB2_DB_Filename_2014 As String = "_1996.bin"
    Public Extra_DLC_Formations_CLB2_DB_Filename_Search_2014 As String = "*_1996.bin"

    'Rosters / Numbers
    Public Rosters_Numbers_Data_OF2014 As Byte()
    Public Rosters_Numbers_Data_DB2014 As Byte()
    Public Rosters_DB_dt04_Unz As Byte()
    Public Rosters_CLB_DB_dt04_Unz As Byte()
    Public NB_Teams_Rosters_Numbers_DB_2014 As Integer = 478
    ''' <summary>
    ''' These are three parallel 850-slot tables. With the 164-byte combined record, the 478
    ''' database teams take 478 × 164 = 78392 bytes.
    ''' </summary>
    Public rosters_OF2014(NB_Max_Teams_OF_2014 - 1)() As Byte
    Public numbers_OF2014(NB_Max_Teams_OF_2014 - 1)() As Byte
    Public rosters_numbers_OF2014(NB_Max_Teams_OF_2014 - 1)() As Byte
    '
    Public rost14 As New Rosters14
    Public numb14 As New Numbers14
    Public rost_numb14 As New Rosters_Numbers14
    ''' <summary>
    ''' The roster database uses slots 32 and 40.
    ''' </summary>
    Public Rosters_DB_2014 As Integer = 32
    Public Rosters_DB_Filename_2014 As String = "_32.bin"
    Public Rosters_DB_Filename_Search_2014 As String = "*_32.bin"
    Public Rosters_CLB_DB_2014 As Integer = 40
    Public Rosters_CLB_DB_Filename_2014 As String = "_40.bin"
    Public Rosters_CLB_DB_Filename_Search_2014 As String = "*_40.bin"

    'Extra DLC  
    Public Extra_DLC_Rosters_DB_dt0f_Unz As Byte()
    Public Extra_DLC_Rosters_CLB_DB_dt0f_Unz As Byte()
    Public Extra_DLC_Rosters_CLB2_DB_dt0f_Unz As Byte()
    ''' <summary>
    ''' The extra add-on roster slots are 1980, 1989 and 1998.
    ''' </summary>
    Public Extra_DLC_Rosters_DB_2014 As Integer = 1980
    Public Extra_DLC_Rosters_DB_Filename_2014 As String = "_1980.bin"
    Public Extra_DLC_Rosters_DB_Filename_Search_2014 As String = "*_1980.bin"
    Public Extra_DLC_Rosters_CLB_DB_2014 As Integer = 1989
    Public Extra_DLC_Rosters_CLB_DB_Filename_2014 As String = "_1989.bin"
    Public Extra_DLC_Rosters_CLB_DB_Filename_Search_2014 As String = "*_1989.bin"
    Public Extra_DLC_Rosters_CLB2_DB_2014 As Integer = 1998
    Public Extra_DLC_Rosters_CLB2_DB_Filename_2014 As String = "_1998.bin"
    Public Extra_DLC_Rosters_CLB2_DB_Filename_Search_2014 As String = "*_1998.bin"

    'League
    Public Nb_Leagues As Integer
    Public Leagues_DB_dt04_Unz As Byte()
    Public Leagues_CLB_DB_dt04_Unz As Byte()
    ''' <summary>
    ''' Upper bound 1000 gives 1001 slots, many more than the 60 of NB_Max_Leagues_OF_2014. The size
    ''' is a literal and is not derived from that field.
    ''' </summary>
    Public ligues_OF2014(1000)() As Byte
    Public League14 As New Leagues14_DB
    ''' <summary>
    ''' The 39 database leagues use slot 34, and the club leagues use slot 42.
    ''' </summary>
    Public NB_Leagues_DB_2014 As Integer = 39
    Public Leagues_DB_2014 As Integer = 34
    Public Leagues_DB_Filename_2014 As String = "_34.bin"
    Public Leagues_DB_Filename_Search_2014 As String = "*_34.bin"
    Public Leagues_CLB_DB_2014 As Integer = 42
    Public Leagues_CLB_DB_Filename_2014 As String = "_42.bin"
    Public Leagues_CLB_DB_Filename_Search_2014 As String = "*_42.bin"

    'Extra DLC 
    Public Extra_DLC_Leagues_DB_dt0f_Unz As Byte()
    Public Extra_DLC_Leagues_CLB_DB_dt0f_Unz As Byte()
    Public Extra_DLC_Leagues_CLB2_DB_dt0f_Unz As Byte()
    ''' <summary>
    ''' The extra add-on league slots are 1982, 1991 and 2000.
    ''' </summary>
    Public Extra_DLC_Leagues_DB_2014 As Integer = 1982
    Public Extra_DLC_Leagues_DB_Filename_2014 As String = "_1982.bin"
    Public Extra_DLC_Leagues_DB_Filename_Search_2014 As String = "*_1982.bin"
    Public Extra_DLC_Leagues_CLB_DB_2014 As Integer = 1991
    Public Extra_DLC_Leagues_CLB_DB_Filename_2014 As String = "_1991.bin"
    Public Extra_DLC_Leagues_CLB_DB_Filename_Search_2014 As String = "*_1991.bin"
    Public Extra_DLC_Leagues_CLB2_DB_2014 As Integer = 2000
    Public Extra_DLC_Leagues_CLB2_DB_Filename_2014 As String = "_2000.bin"
    Public Extra_DLC_Leagues_CLB2_DB_Filename_Search_2014 As String = "*_2000.bin"

    'Leagues Emblems dt04
    Public Leagues_Emblems_Unz As Byte()
    Public Emblem_Subfile As Byte()
    Public Path_Leagues_Emblems As String
    ''' <summary>
    ''' Holds the same "dt04.img" as DataBase_IMG_Name_2014, in its own field. League logo slots
    ''' begin at 35.
    ''' </summary>
    Public Leagues_Logos_IMG_Name_2014 As String = "dt04.img"
    Public First_Leagues_Logo_Slot_2014 As Integer = 35

    'Leagues Flags dt00
    Public Leagues_Flags_EXE As Byte()
    ''' <summary>
    ''' Byte offsets into the game executable, one per release. The trailing comments repeat the
    ''' value with dot separators.
    ''' </summary>
    Public Offset_Leagues_Flags_2014_Demo As Integer = 17231952
    ''' <summary>
    ''' Each NO_CD offset is 3072 bytes below the original offset of the same release: 16663776 -
    ''' 16660704 = 3072, and the same gap holds for 1.01 to 1.04. The original 1.02 offset,
    ''' 16781728, equals the NO_CD 1.01 offset.
    ''' </summary>
    Public Offset_Leagues_Flags_2014_Ori_1_00 As Integer = 16663776  '16.663.776
    Public Offset_Leagues_Flags_2014_Ori_1_01 As Integer = 16784800  '16.784.800
    Public Offset_Leagues_Flags_2014_Ori_1_02 As Integer = 16781728  '16.781.728
    Public Offset_Leagues_Flags_2014_Ori_1_03 As Integer = 16800696  '16.800.696
    Public Offset_Leagues_Flags_2014_Ori_1_04 As Integer = 16818720  '16.818.720
    Public Offset_Leagues_Flags_2014_NO_CD_1_00 As Integer = 16660704  '16.660.704
    Public Offset_Leagues_Flags_2014_NO_CD_1_01 As Integer = 16781728  '16.781.728
    Public Offset_Leagues_Flags_2014_NO_CD_1_02 As Integer = 16778656  '16.778.656
    Public Offset_Leagues_Flags_2014_NO_CD_1_03 As Integer = 16797624  '16.797.624
    Public Offset_Leagues_Flags_2014_NO_CD_1_04 As Integer = 16815648  '16.815.648

    ''' <summary>
    ''' Stays 0 until it is set to one of the per-version offsets above.
    ''' </summary>
    Public Offset_Leagues_Flags_2014 As Integer = 0

    'Kits
    Public Kits_Data_OF2014 As Byte()
    Public Kits_Data_DB2014 As Byte()
    Public CL_Kits_Data_OF2014 As Byte()
    Public Offset_DB_04_Kits_2014 As Integer
    Public Offset_DB_04_CL_Kits_2014 As Integer
    Public CL_Kits_DB_dt04_Unz As Byte()
    Public Kits_DB_dt04_Unz As Byte()
    Public Kits_CLB_DB_dt04_Unz As Byte()
    ''' <summary>
    ''' Kits and CL kits each get 850 slots.
    ''' </summary>
    Public kits_OF2014(NB_Max_Teams_OF_2014 - 1)() As Byte
    Public CL_kits_OF2014(NB_Max_Teams_OF_2014 - 1)() As Byte
    Public kits14 As New Kits14
    ''' <summary>
    ''' Both kit counts hold 341, but they are separate fields.
    ''' </summary>
    Public NB_Kits_DB_2014 As Integer = 341
    Public NB_CL_Kits_DB_2014 As Integer = 341
    ''' <summary>
    ''' A database kit record is 316 bytes (&amp;H13C). That matches Data_TeamNames_Lenght_2014 and
    ''' is much larger than the 88-byte Data_Kits_Lenght_2014.
    ''' </summary>
    Public Data_DB_Kits_Lenght_2014 As Integer = &H13C
    ''' <summary>
    ''' The kit database slots are 21 for CL kits, 35 for kits and 43 for club kits.
    ''' </summary>
    Public CL_Kits_DB_2014 As Integer = 21
    Public CL_Kits_DB_Filename_2014 As String = "_21.bin"
    Public CL_Kits_DB_Filename_Search_2014 As String = "*_21.bin"
    Public Kits_DB_2014 As Integer = 35
    Public Kits_DB_Filename_2014 As String = "_35.bin"
    Public Kits_DB_Filename_Search_2014 As String = "*_35.bin"
    Public Kits_CLB_DB_2014 As Integer = 43
    Public Kits_CLB_DB_Filename_2014 As String = "_43.bin"
    Public Kits_CLB_DB_Filename_Search_2014 As String = "*_43.bin"

    'Extra DLC 
    Public Extra_DLC_CL_Kits_DB_dt0f_Unz As Byte()
    Public Extra_DLC_Kits_DB_dt0f_Unz As Byte()
    Public Extra_DLC_Kits_CLB_DB_dt0f_Unz As Byte()
    Public Extra_DLC_Kits_CLB2_DB_dt0f_Unz As Byte()
    ''' <summary>
    ''' The extra add-on kit slots are 1972, 1983, 1992 and 2001, each repeated in its file name.
    ''' </summary>
    Public Extra_DLC_CL_Kits_DB_2014 As Integer = 1972
    Public Extra_DLC_CL_Kits_DB_Filename_2014 As String = "_1972.bin"
    Public Extra_DLC_CL_Kits_DB_Filename_Search_2014 As String = "*_1972.bin"
    Public Extra_DLC_Kits_DB_2014 As Integer = 1983
    Public Extra_DLC_Kits_DB_Filename_2014 As String = "_1983.bin"
    Public Extra_DLC_Kits_DB_Filename_Search_2014 As String = "*_1983.bin"
    Public Extra_DLC_Kits_CLB_DB_2014 As Integer = 1992
    Public Extra_DLC_Kits_CLB_DB_Filename_2014 As String = "_1992.bin"
    Public Extra_DLC_Kits_CLB_DB_Filename_Search_2014 As String = "*_1992.bin"
    Public Extra_DLC_Kits_CLB2_DB_2014 As Integer = 2001
    Public Extra_DLC_Kits_CLB2_DB_Filename_2014 As String = "_2001.bin"
    Public Extra_DLC_Kits_CLB2_DB_Filename_Search_2014 As String = "*_2001.bin"

    ''' <summary>
    ''' Starts as Nothing.
    ''' </summary>
    Public Path_IMG_Kits_Faces_2014 As String
    Public IMG_Kits_Faces_2014 As String = "dt0c.img"
    ''' <summary>
    ''' 256 kits.
    ''' </summary>
    Public NB_Kits_2014 As Integer = 256

    ''' <summary>
    ''' The goalkeeper and player kit slots start on adjacent numbers, 6358 and 6359.
    ''' </summary>
    Public Slots_First_Kits_GK_2014 As Integer = 6358
    Public Slots_First_Kits_Pl_2014 As Integer = 6359
    ''' <summary>
    ''' The four font slots start on consecutive numbers, 2158 to 2161, in the order goalkeeper
    ''' home, goalkeeper away, player home, player away.
    ''' </summary>
    Public Slots_First_Fonts_GKHome_2014 As Integer = 2158
    Public Slots_First_Fonts_GKAway_2014 As Integer = 2159
    Public Slots_First_Fonts_PlHome_2014 As Integer = 2160
    Public Slots_First_Fonts_PlAway_2014 As Integer = 2161
    ''' <summary>
    ''' The number slots follow the same four-way order, 3182 to 3185.
    ''' </summary>
    Public Slots_First_Numbers_GKHome_2014 As Integer = 3182
    Public Slots_First_Numbers_GKAway_2014 As Integer = 3183
    Public Slots_First_Numbers_PlHome_2014 As Integer = 3184
    Public Slots_First_Numbers_PlAway_2014 As Integer = 3185

    ''' <summary>
    ''' 128 extra kits, half of NB_Kits_2014.
    ''' </summary>
    Public NB_ExtraKits_2014 As Integer = 128

    ''' <summary>
    ''' The extra slots follow the main layout. Goalkeeper and player kits sit on adjacent numbers
    ''' (2741, 2742), and fonts and numbers each follow the four-way order (412 to 415, 924 to 927).
    ''' </summary>
    Public ExtraSlots_First_Kits_GK_2014 As Integer = 2741
    Public ExtraSlots_First_Kits_Pl_2014 As Integer = 2742
    Public ExtraSlots_First_Fonts_GKHome_2014 As Integer = 412
    Public ExtraSlots_First_Fonts_GKAway_2014 As Integer = 413
    Public ExtraSlots_First_Fonts_PlHome_2014 As Integer = 414
    Public ExtraSlots_First_Fonts_PlAway_2014 As Integer = 415
    Public ExtraSlots_First_Numbers_GKHome_2014 As Integer = 924
    Public ExtraSlots_First_Numbers_GKAway_2014 As Integer = 925
    Public ExtraSlots_First_Numbers_PlHome_2014 As Integer = 926
    Public ExtraSlots_First_Numbers_PlAway_2014 As Integer = 927

    'Teams Location
    Public Teams_Location_Data_OF2014 As Byte()
    Public Teams_Location_dt04_Unz As Byte()
    Public Nb_Blocks_Teams_Location As Integer
    Public Offset_DB_04_Teams_Location_2014 As Integer
    ''' <summary>
    ''' Upper bound 999 gives 1000 slots, more than the 850 of the other team tables.
    ''' </summary>
    Public Teams_Location_OF2014(999)() As Byte
    Public Teams_Location14 As New Teams_Location14
    ''' <summary>
    ''' Both slots are 0, and the names use "_xx.bin" and "_xxxx.bin", so no slot number is repeated
    ''' in these names.
    ''' </summary>
    Public Teams_Location_DB_2014 As Integer = 0
    Public Teams_Location_CLB_DB_2014 As Integer = 0
    Public Teams_Location_DB_Filename_2014 As String = "_xx.bin"
    Public Teams_Location_DB_Filename_Search_2014 As String = "*_xx.bin"
    Public Extra_DLC_Teams_Location_DB_Filename_2014 As String = "_xxxx.bin"
    Public Extra_DLC_Teams_Location_DB_Filename_Search_2014 As String = "*_xxxx.bin"

    'Chant DB dt03
    Public Chants_Data_OF2014 As Byte()
    Public Offset_DB_03_Chants_2014 As Integer
    Public Chants_dt03_Unz As Byte()
    Public Chants14 As New Chants14_DB
    ''' <summary>
    ''' Upper bound 1000 gives 1001 slots for the 352 database chants.
    ''' </summary>
    Public Chants_DB_OF2014(1000)() As Byte
    ''' <summary>
    ''' A database chant record is 80 bytes (&amp;H50), so 352 chants take 28160 bytes.
    ''' </summary>
    Public Data_Chants_DB_Lenght_2014 As Integer = &H50
    Public NB_Chants_DB_2014 As Integer = 352
    Public Chants_Map_IMG_Name_2014 As String = "dt03.img"
    ''' <summary>
    ''' The pattern "*03.img" matches "dt03.img".
    ''' </summary>
    Public Chants_Map_IMG_Name_2014_Search As String = "*03.img"
    Public Chants_DB_2014 As Integer = 28
    Public Chants_DB_Filename_2014 As String = "_28.bin"
    Public Chants_DB_Filename_Search_2014 As String = "*_28.bin"

    'Extra DLC
    Public Extra_DLC_Chants_dt0f_Unz As Byte()
    ''' <summary>
    ''' Starts as Nothing. The extra add-on chant database uses slot 3040, and the version file uses
    ''' slot 3002.
    ''' </summary>
    Public Extra_DLC_Version_dt0f As Byte()
    Public Extra_DLC_Chants_DB_2014 As Integer = 3040
    Public Extra_DLC_Chants_DB_Filename_2014 As String = "_3040.bin"
    Public Extra_DLC_Chants_DB_Filename_Search_2014 As String = "*_3040.bin"
    ''' <summary>
    ''' The chants start at slot 231. If the 590 chants run consecutively from there, the last one
    ''' sits at slot 820.
    ''' </summary>
    Public NB_Chants_2014 As Integer = 590
    Public Slots_First_Chants_2014 As Integer = 231
    Public IMG_Chants_Anthems_2014 As String = "dt01.img"
    Public IMG_Musics_Sounds_2014 As String = "dt02.img"
    Public Extra_DLC_Version_2014 As Integer = 3002
    Public Extra_DLC_Version_Filename_2014 As String = "_3002.bin"
    Public Extra_DLC_Version_Filename_Search_2014 As String = "*_3002.bin"

    'Call Names
    Public Callnames_Data_OF2014 As Byte()
    Public Callnames_dt03_Unz As Byte()
    ''' <summary>
    ''' Upper bound 10000 gives 10001 slots, far more than the 1224 of NB_Callnames_2014.
    ''' </summary>
    Public callnames_OF2014(10000)() As Byte
    Public Callnames14 As New Callnames14
    ''' <summary>
    ''' &amp;H64E0 is 25824.
    ''' </summary>
    Public Offset_Callnames_DB_2014 As Integer = &H64E0
    ''' <summary>
    ''' A call name record is 80 bytes (&amp;H50), so 1224 call names take 97920 bytes.
    ''' </summary>
    Public Data_Callnames_Lenght_2014 As Integer = &H50
    Public NB_Callnames_2014 As Integer = 1224
    ''' <summary>
    ''' English call names use slot 2.
    ''' </summary>
    Public Callnames_DB_ENG_2014 As Integer = 2
    Public Callnames_DB_ENG_Filename_2014 As String = "_2.bin"
    Public Callnames_DB_ENG_Filename_Search_2014 As String = "*_2.bin"

    'Extra DLC
    Public Extra_DLC_Callnames_DB_BRA_dt0f_Unz As Byte()
    Public Extra_DLC_Callnames_DB_ENG_dt0f_Unz As Byte()
    Public Extra_DLC_Callnames_DB_FRE_dt0f_Unz As Byte()
    Public Extra_DLC_Callnames_DB_GER_dt0f_Unz As Byte()
    Public Extra_DLC_Callnames_DB_GRE_dt0f_Unz As Byte()
    Public Extra_DLC_Callnames_DB_ITA_dt0f_Unz As Byte()
    Public Extra_DLC_Callnames_DB_JAP_dt0f_Unz As Byte()
    Public Extra_DLC_Callnames_DB_MEX_dt0f_Unz As Byte()
    Public Extra_DLC_Callnames_DB_POR_dt0f_Unz As Byte()
    Public Extra_DLC_Callnames_DB_SPA_dt0f_Unz As Byte()
    ''' <summary>
    ''' The ten language files use consecutive slots from 3003 (BRA) to 3012 (SPA), in the same
    ''' order as the buffer fields above. Each number is repeated in its name and pattern.
    ''' </summary>
    Public Extra_DLC_Callnames_DB_BRA_2014 As Integer = 3003
    Public Extra_DLC_Callnames_DB_BRA_Filename_2014 As String = "_3003.bin"
    Public Extra_DLC_Callnames_DB_BRA_Filename_Search_2014 As String = "*_3003.bin"
    Public Extra_DLC_Callnames_DB_ENG_2014 As Integer = 3004
    Public Extra_DLC_Callnames_DB_ENG_Filename_2014 As String = "_3004.bin"
    Public Extra_DLC_Callnames_DB_ENG_Filename_Search_2014 As String = "*_3004.bin"
    Public Extra_DLC_Callnames_DB_FRE_2014 As Integer = 3005
    Public Extra_DLC_Callnames_DB_FRE_Filename_2014 As String = "_3005.bin"
    Public Extra_DLC_Callnames_DB_FRE_Filename_Search_2014 As String = "*_3005.bin"
    Public Extra_DLC_Callnames_DB_GER_2014 As Integer = 3006
    Public Extra_DLC_Callnames_DB_GER_Filename_2014 As String = "_3006.bin"
    Public Extra_DLC_Callnames_DB_GER_Filename_Search_2014 As String = "*_3006.bin"
    Public Extra_DLC_Callnames_DB_GRE_2014 As Integer = 3007
    Public Extra_DLC_Callnames_DB_GRE_Filename_2014 As String = "_3007.bin"
    Public Extra_DLC_Callnames_DB_GRE_Filename_Search_2014 As String = "*_3007.bin"
    Public Extra_DLC_Callnames_DB_ITA_2014 As Integer = 3008
    Public Extra_DLC_Callnames_DB_ITA_Filename_2014 As String = "_3008.bin"
    Public Extra_DLC_Callnames_DB_ITA_Filename_Search_2014 As String = "*_3008.bin"
    Public Extra_DLC_Callnames_DB_JAP_2014 As Integer = 3009
    Public Extra_DLC_Callnames_DB_JAP_Filename_2014 As String = "_3009.bin"
    Public Extra_DLC_Callnames_DB_JAP_Filename_Search_2014 As String = "*_3009.bin"
    Public Extra_DLC_Callnames_DB_MEX_2014 As Integer = 3010
    Public Extra_DLC_Callnames_DB_MEX_Filename_2014 As String = "_3010.bin"
    Public Extra_DLC_Callnames_DB_MEX_Filename_Search_2014 As String = "*_3010.bin"
    Public Extra_DLC_Callnames_DB_POR_2014 As Integer = 3011
    Public Extra_DLC_Callnames_DB_POR_Filename_2014 As String = "_3011.bin"
    Public Extra_DLC_Callnames_DB_POR_Filename_Search_2014 As String = "*_3011.bin"
    Public Extra_DLC_Callnames_DB_SPA_2014 As Integer = 3012
    Public Extra_DLC_Callnames_DB_SPA_Filename_2014 As String = "_3012.bin"
    Public Extra_DLC_Callnames_DB_SPA_Filename_Search_2014 As String = "*_3012.bin"

    'Nationalities
    Public Nb_Nationalities_Block As Integer
    Public Nationalities_Data_OF2014 As Byte()
    Public Nationalities_DB_dt04_Unz As Byte()
    Public Nationalities_Groups_DB_dt04_Unz As Byte()
    ''' <summary>
    ''' This must stay declared above nationalities_OF2014 and nationalities_OF2_2014, which take
    ''' their size from it at module start.
    ''' </summary>
    Public NB_Nationalities_DB_2014 As Integer = 183
    Public NB_Nationalities_Groups_DB_2014 As Integer = 5
    ''' <summary>
    ''' A nationality record is 1284 bytes (&amp;H504).
    ''' </summary>
    Public Data_Nationalities_Lenght_2014 As Integer = &H504
    ''' <summary>
    ''' Sized from NB_Nationalities_DB_2014, which is declared above: 183 slots, 0 to 182.
    ''' </summary>
    Public nationalities_OF2014(NB_Nationalities_DB_2014 - 1)() As Byte
    Public Nationalities14 As New Nationalities14
    ''' <summary>
    ''' Nationalities use slot 24, and nationality groups use slot 25.
    ''' </summary>
    Public Nationalities_DB_2014 As Integer = 24
    Public Nationalities_DB_Filename_2014 As String = "_24.bin"
    Public Nationalities_DB_Filename_Search_2014 As String = "*_24.bin"
    Public Nationalities_Groups_DB_2014 As Integer = 25
    Public Nationalities_Groups_DB_Filename_2014 As String = "_25.bin"
    Public Nationalities_Groups_DB_Filename_Search_2014 As String = "*_25.bin"

    'Extra DLC
    Public Extra_DLC_Nationalities_DB_Filename_Search_2014 As String = "*_xxxx.bin"
    Public Extra_DLC_Nationalities_Groups_DB_Filename_Search_2014 As String = "*_xxxx.bin"
    Public Extra_DLC_Nationalities_DB_Filename_2014 As String = "_xxxx.bin"
    Public Extra_DLC_Nationalities_Groups_DB_Filename_2014 As String = "_xxxx.bin"

    'Stadiums
    Public NB_Stadiums_DB_2014 As Integer = 53
    ''' <summary>
    ''' As with the league flag offsets, each NO_CD stadium offset is 3072 below the original of the
    ''' same release, for example 17777624 - 17774552 = 3072. The original 1.02 value, 17907056,
    ''' equals the NO_CD 1.01 value.
    ''' </summary>
    Public Offset_Stadiums_DB_2014_Demo As Integer = 17231952
    Public Offset_Stadiums_DB_2014_Ori_1_00 As Integer = 17777624 '17.777.624
    Public Offset_Stadiums_DB_2014_Ori_1_01 As Integer = 17910128
    Public Offset_Stadiums_DB_2014_Ori_1_02 As Integer = 17907056
    Public Offset_Stadiums_DB_2014_Ori_1_03 As Integer = 17888800
    Public Offset_Stadiums_DB_2014_Ori_1_04 As Integer = 17944456
    Public Offset_Stadiums_DB_2014_NO_CD_1_00 As Integer = 17774552
    Public Offset_Stadiums_DB_2014_NO_CD_1_01 As Integer = 17907056
    Public Offset_Stadiums_DB_2014_NO_CD_1_02 As Integer = 17903984
    Public Offset_Stadiums_DB_2014_NO_CD_1_03 As Integer = 17885728
    Public Offset_Stadiums_DB_2014_NO_CD_1_04 As Integer = 17941384
    ''' <summary>
    ''' Stays 0 until it is set to one of the per-version offsets above.
    ''' </summary>
    Public Offset_Stadiums_DB_2014 As Integer = 0
    ''' <summary>
    ''' A database stadium record is 240 bytes (&amp;HF0) and its info record is 72 bytes
    ''' (&amp;H48). For 53 stadiums they take 12720 and 3816 bytes.
    ''' </summary>
    Public Data_DB_Stadiums_Lenght_2014 As Integer = &HF0
    Public Data_DB_Stadiums_Infos_Lenght_2014 As Integer = &H48
    ''' <summary>
    ''' The bound 200 gives 201 slots for each of the three stadium tables.
    ''' </summary>
    Public stadiums_OF2014(200)() As Byte
    Public stadiumsDB_OF2014(200)() As Byte
    Public stadiumsDB_Infos_2014(200)() As Byte
    ''' <summary>
    ''' Two shared helper instances, of types Stadium14 and Stadium14DB.
    ''' </summary>
    Public Stadium14 As New Stadium14
    Public Stadium14DB As New Stadium14DB

    'Faces dt0c
    Public Path_Faces As String
    Public Faces_IMG_2014 As String = "dt0c.img"
    ''' <summary>
    ''' There are 2000 faces; the first face slot is 141 and the first hair slot is 4206. 141 + 2000
    ''' = 2141, well below 4206.
    ''' </summary>
    Public NB_Faces_2014 As Integer = 2000
    Public First_Face_Slot_2014 As Integer = 141
    Public First_Hair_Slot_2014 As Integer = 4206
    'Extra DLC
    Public Extra_Faces_IMG_2014 As String = "dt0f.img"
    ''' <summary>
    ''' There are 256 extra add-on faces from slot 156, with hair from slot 1436, in "dt0f.img".
    ''' </summary>
    Public NB_ExtraFaces_2014 As Integer = 256
    Public First_ExtraFace_Slot_2014 As Integer = 156
    Public First_ExtraHair_Slot_2014 As Integer = 1436

    'Faces ZXX
    Public NB_Faces_Scan_2014 As Integer = 600

    'Banners Preview dt07
    Public Banners_bin_Unz As Byte()
    Public Banners_Preview_IMG_2014 As String = "dt07.img"
    Public Banners_Preview_IMG_Search_2014 As String = "*dt07.img"
    ''' <summary>
    ''' NB_Banners starts equal to NB_Banners_Base_2014 (38). It is a separate field, so it can
    ''' change while the base stays 38.
    ''' </summary>
    Public NB_Banners_Base_2014 As Integer = 38
    Public NB_Banners As Integer = 38
    ''' <summary>
    ''' Banners use slot 3338, repeated in "_3338.bin".
    ''' </summary>
    Public Slot_Banners_2014 As Integer = 3338
    Public Banners_Preview_Filename_2014 As String = "_3338.bin"
    Public Banners_Preview_Filename_Search_2014 As String = "*_3338.bin"

    'Logos
    Public NB_Logos_Base_2014 As Integer = 559
    Public NB_Teams_Logos_128_2014 As Integer = 478
    ''' <summary>
    ''' Upper bound 1000 gives 1001 slots.
    ''' </summary>
    Public Block_Logos_128(1000)() As Byte

    'Flags 128 dt04
    Public Flags_128_dt04 As Byte()
    Public Flags_DB_2014 As Integer = 77
    Public Flags_128_Filename_2014 As String = "_77.bin"
    Public Flags_128_Filename_Search_2014 As String = "*_77.bin"

    'Extra DLC
    Public Extra_DLC_Flags_128_dt0f As Byte()
    Public Extra_DLC_Flags_DB_2014 As Integer = 2739
    Public Extra_DLC_Flags_128_Filename_2014 As String = "_2739.bin"
    Public Extra_DLC_Flags_128_Filename_Search_2014 As String = "*_2739.bin"

#Region "Others"

    ''' <summary>
    ''' The OF2 buffers and tables mirror the ones above.
    ''' </summary>
    Public Players_Data_OF2_2014 As Byte()
    Public Rosters_Numbers_Data_OF2_2014 As Byte()
    Public Teams_Data_OF2_2014 As Byte()
    Public Chants_Data_OF2_2014 As Byte()
    Public Flags_Data_OF2_2014 As Byte()
    Public Teams_Names_DB_Data_OF2_2014 As Byte()
    Public Kits_Data_OF2_2014 As Byte()
    Public Formations_Data_OF2_2014 As Byte()

    ''' <summary>
    ''' Same size as players_OF2014 (25160 slots), so a copy between the two sets can go index for
    ''' index.
    ''' </summary>
    Public players_OF2_2014(NB_Max_Players_OF_2014 + NB_Players_Edited_2014 - 1)() As Byte
    ''' <summary>
    ''' Each of these OF2 team tables has 850 slots like its counterpart above. The one exception is
    ''' Teams_Location_OF2_2014, with 850 slots against the 1000 of Teams_Location_OF2014.
    ''' </summary>
    Public nations_OF2_2014(NB_Max_Teams_OF_2014 - 1)() As Byte
    Public nationsDB_OF2_2014(NB_Max_Teams_OF_2014 - 1)() As Byte
    Public rosters_OF2_2014(NB_Max_Teams_OF_2014 - 1)() As Byte
    Public numbers_OF2_2014(NB_Max_Teams_OF_2014 - 1)() As Byte
    Public rosters_numbers_OF2_2014(NB_Max_Teams_OF_2014 - 1)() As Byte
    Public formation_OF2_2014(NB_Max_Teams_OF_2014 - 1)() As Byte
    Public kits_OF2_2014(NB_Max_Teams_OF_2014 - 1)() As Byte
    Public other_OF2_2014(NB_Max_Teams_OF_2014 - 1)() As Byte
    Public Teams_Location_OF2_2014(NB_Max_Teams_OF_2014 - 1)() As Byte
    ''' <summary>
    ''' These bounds are smaller than the matching tables above: 101 league slots against 1001, 101
    ''' boots against 501, 101 stadiums against 201, and 2001 call names against 10001. An index
    ''' past the bound throws IndexOutOfRangeException.
    ''' </summary>
    Public ligues_OF2_2014(100)() As Byte
    Public stadiums_OF2_2014(100)() As Byte
    Public stadiumsDB_OF2_2014(100)() As Byte
    Public boots_OF2_2014(100)() As Byte
    Public balls_OF2_2014(100)() As Byte
    ''' <summary>
    ''' Sized from the same 183 as nationalities_OF2014.
    ''' </summary>
    Public nationalities_OF2_2014(NB_Nationalities_DB_2014 - 1)() As Byte
    Public callnames_OF2_2014(2000)() As Byte
    Public Team_Stadium_Name_OF2_2014(NB_Max_Teams_OF_2014 - 1)() As Byte

#End Region

#End Region

#Region "Profiles 2014"

#Region "DLC Version"

    ''' <summary>
    ''' Reads and writes the add-on version as a 16-bit value in DLC_Version_Checksum_Data_OF2014.
    ''' The buffer must be loaded before either accessor is used, or BitConverter and
    ''' Buffer.BlockCopy throw on Nothing.
    ''' </summary>
    Public Property DLC_Version_OF2014() As String
        Get
            ' Only the first of the three stored copies is read. The copies at +4 and +32 are
            ' never compared with it.
            Return Get_DLC_Version_2014(DLC_Version_Checksum_Data_OF2014, Offset_OF_DLC_Version_2014)
        End Get
        Set(ByVal value As String)
            ' The same value is written at offset 20, 24 (+4) and 52 (+32). All three end within
            ' the 80-byte (&H50) buffer. A string not listed here, including the "" the getter
            ' returns, writes nothing and leaves the bytes as they were.
            Select Case value
                ' Matching is on the whole string, so "1.0", "1" or " 1.00" matches no case and
                ' writes nothing.
                Case "0.00"
                    ' GetBytes on an Integer gives 4 bytes, and only the low 2 are copied. On a
                    ' little-endian machine that matches the ToUInt16 read in the getter. For 0
                    ' all three fields are zeroed.
                    Buffer.BlockCopy(BitConverter.GetBytes(&H0), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_DLC_Version_2014, 2)
                    Buffer.BlockCopy(BitConverter.GetBytes(&H0), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_DLC_Version_2014 + 4, 2)
                    Buffer.BlockCopy(BitConverter.GetBytes(&H0), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_DLC_Version_2014 + 32, 2)
                ' Worked example: 100 is &H64, so bytes 64 00 go to offsets 20-21, 24-25 and
                ' 52-53.
                Case "1.00"
                    Buffer.BlockCopy(BitConverter.GetBytes(100), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_DLC_Version_2014, 2)
                    Buffer.BlockCopy(BitConverter.GetBytes(100), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_DLC_Version_2014 + 4, 2)
                    Buffer.BlockCopy(BitConverter.GetBytes(100), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_DLC_Version_2014 + 32, 2)
                Case "2.00"
                    Buffer.BlockCopy(BitConverter.GetBytes(&HC8), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_DLC_Version_2014, 2)
                    Buffer.BlockCopy(BitConverter.GetBytes(&HC8), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_DLC_Version_2014 + 4, 2)
                    Buffer.BlockCopy(BitConverter.GetBytes(&HC8), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_DLC_Version_2014 + 32, 2)
                ' &H12C is 300. Bytes 2C 01 land at 20, 24 and 52, and the getter then reads 300
                ' and returns "3.00".
                Case "3.00"
                    Buffer.BlockCopy(BitConverter.GetBytes(&H12C), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_DLC_Version_2014, 2)
                    Buffer.BlockCopy(BitConverter.GetBytes(&H12C), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_DLC_Version_2014 + 4, 2)
                    Buffer.BlockCopy(BitConverter.GetBytes(&H12C), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_DLC_Version_2014 + 32, 2)
                ' &H190 is 400, &H1F4 is 500 and &H258 is 600. Each fits in 16 bits, so copying 2
                ' bytes loses nothing.
                Case "4.00"
                    Buffer.BlockCopy(BitConverter.GetBytes(&H190), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_DLC_Version_2014, 2)
                    Buffer.BlockCopy(BitConverter.GetBytes(&H190), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_DLC_Version_2014 + 4, 2)
                    Buffer.BlockCopy(BitConverter.GetBytes(&H190), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_DLC_Version_2014 + 32, 2)
                Case "5.00"
                    Buffer.BlockCopy(BitConverter.GetBytes(&H1F4), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_DLC_Version_2014, 2)
                    Buffer.BlockCopy(BitConverter.GetBytes(&H1F4), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_DLC_Version_2014 + 4, 2)
                    Buffer.BlockCopy(BitConverter.GetBytes(&H1F4), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_DLC_Version_2014 + 32, 2)
                Case "6.00"
                    Buffer.BlockCopy(BitConverter.GetBytes(&H258), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_DLC_Version_2014, 2)
                    Buffer.BlockCopy(BitConverter.GetBytes(&H258), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_DLC_Version_2014 + 4, 2)
                    Buffer.BlockCopy(BitConverter.GetBytes(&H258), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_DLC_Version_2014 + 32, 2)
                ' 700 (&H2BC) is the largest value either accessor recognises.
                Case "7.00"
                    Buffer.BlockCopy(BitConverter.GetBytes(700), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_DLC_Version_2014, 2)
                    Buffer.BlockCopy(BitConverter.GetBytes(700), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_DLC_Version_2014 + 4, 2)
                    Buffer.BlockCopy(BitConverter.GetBytes(700), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_DLC_Version_2014 + 32, 2)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' The add-on version stored as a 16-bit value at offset in source: the loaded file's version
    ''' block, or a whole plain option file whose version is read without loading it.
    ''' </summary>
    Public Function Get_DLC_Version_2014(ByVal source() As Byte, ByVal offset As Integer) As String
        ' Returned when the stored value matches none of the branches.
        Dim retours As String = ""
        ' Reads source(offset) and source(offset + 1) as one unsigned value. A source with fewer
        ' than two bytes from offset makes BitConverter throw. With the module buffer and offset
        ' 20, this reads bytes 20 and 21.
        Dim result As UShort = BitConverter.ToUInt16(source, offset)
        ' Only 0 and multiples of 100 up to 700 are recognised, for example 300 gives "3.00".
        ' Any other stored value, such as 150, falls through and returns "".
        If result = 0 Then
            Return "0.00"
        ElseIf result = 100 Then
            Return "1.00"
        ElseIf result = 200 Then
            Return "2.00"
        ElseIf result = 300 Then
            Return "3.00"
        ElseIf result = 400 Then
            Return "4.00"
        ElseIf result = 500 Then
            Return "5.00"
        ElseIf result = 600 Then
            Return "6.00"
        ElseIf result = 700 Then
            Return "7.00"
        End If
        Return retours
    End Function

#End Region

#Region "Game Version"

    ''' <summary>
    ''' Reads and writes the game version as a 16-bit value at offset 16 of the same buffer, with a
    ''' second copy at offset 48 (+32).
    ''' </summary>
    Public Property Game_Version_OF2014() As String
        Get
            ' Stays "" unless a branch below returns first.
            Dim retours As String = ""
            ' Only the copy at offset 16 is read. The copy at 48 is written but never checked
            ' here.
            Dim result As UShort = BitConverter.ToUInt16(DLC_Version_Checksum_Data_OF2014, Offset_OF_EXE_Version_2014)
            ' 100 to 107 map to "1.00" to "1.07", so the hex value minus 100 is the minor number:
            ' &H6A is 106, which gives "1.06".
            If result = &H64 Then  '100
                Return "1.00"
            ElseIf result = &H65 Then '101
                Return "1.01"
            ElseIf result = &H66 Then '102
                Return "1.02"
            ElseIf result = &H67 Then '103
                Return "1.03"
            ElseIf result = &H68 Then '104
                Return "1.04"
            ElseIf result = &H69 Then '105
                Return "1.05"
            ElseIf result = &H6A Then '106
                Return "1.06"
            ElseIf result = &H6B Then '107
                Return "1.07"
            End If
            ' Unlike the add-on version there is no "0.00" case, so a stored 0 or any value
            ' outside 100 to 107 returns "".
            Return retours
        End Get
        Set(ByVal value As String)
            ' An unlisted string writes nothing. The same value is stored at offset 16 and offset
            ' 48.
            Select Case value
                ' Worked example: "1.04" writes 104 (&H68) as bytes 68 00 at 16-17 and at 48-49.
                ' The getter then reads 104 and returns "1.04".
                Case "1.00"
                    Buffer.BlockCopy(BitConverter.GetBytes(100), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_EXE_Version_2014, 2)
                    ' The +4 copy that the add-on version setter writes is not written here.
                    ' Offset 16 + 4 would be the add-on version field at 20.
                    Buffer.BlockCopy(BitConverter.GetBytes(100), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_EXE_Version_2014 + 32, 2)
                Case "1.01"
                    Buffer.BlockCopy(BitConverter.GetBytes(101), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_EXE_Version_2014, 2)
                    Buffer.BlockCopy(BitConverter.GetBytes(101), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_EXE_Version_2014 + 32, 2)
                Case "1.02"
                    Buffer.BlockCopy(BitConverter.GetBytes(102), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_EXE_Version_2014, 2)
                    Buffer.BlockCopy(BitConverter.GetBytes(102), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_EXE_Version_2014 + 32, 2)
                Case "1.03"
                    Buffer.BlockCopy(BitConverter.GetBytes(103), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_EXE_Version_2014, 2)
                    Buffer.BlockCopy(BitConverter.GetBytes(103), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_EXE_Version_2014 + 32, 2)
                Case "1.04"
                    Buffer.BlockCopy(BitConverter.GetBytes(104), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_EXE_Version_2014, 2)
                    Buffer.BlockCopy(BitConverter.GetBytes(104), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_EXE_Version_2014 + 32, 2)
                Case "1.05"
                    Buffer.BlockCopy(BitConverter.GetBytes(105), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_EXE_Version_2014, 2)
                    Buffer.BlockCopy(BitConverter.GetBytes(105), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_EXE_Version_2014 + 32, 2)
                Case "1.06"
                    Buffer.BlockCopy(BitConverter.GetBytes(106), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_EXE_Version_2014, 2)
                    Buffer.BlockCopy(BitConverter.GetBytes(106), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_EXE_Version_2014 + 32, 2)
                Case "1.07"
                    Buffer.BlockCopy(BitConverter.GetBytes(107), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_EXE_Version_2014, 2)
                    Buffer.BlockCopy(BitConverter.GetBytes(107), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_EXE_Version_2014 + 32, 2)
            End Select
        End Set
    End Property

#End Region

#Region "Players & Teams"

    ''' <summary>
    ''' Player count stored as an unsigned 16-bit value at offset 56. The getter can only return 0
    ''' to 65535.
    ''' </summary>
    Public Property NB_Players_OF_2014() As Integer
        Get
            ' The UShort is widened to Integer, so the getter never returns a negative number.
            Return BitConverter.ToUInt16(DLC_Version_Checksum_Data_OF2014, Offset_OF_NB_Players_2014)
        End Get
        Set(ByVal value As Integer)
            ' Only the low 2 bytes of the Integer are kept. A value of 65536 is stored as 0, and
            ' -1 is stored as 65535, which the getter then returns.
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_NB_Players_2014, 2)
        End Set
    End Property

    ''' <summary>
    ''' Team count stored as an unsigned 16-bit value at offset 60. The same 2-byte truncation as
    ''' the player count applies.
    ''' </summary>
    Public Property NB_Teams_OF_2014() As Integer
        Get
            ' Reads bytes 60 and 61, the same pair the setter writes.
            Return BitConverter.ToUInt16(DLC_Version_Checksum_Data_OF2014, Offset_OF_NB_Teams_2014)
        End Get
        Set(ByVal value As Integer)
            ' Bytes 60 and 61 are the last ones this module writes. They fit within the 80-byte
            ' buffer.
            Buffer.BlockCopy(BitConverter.GetBytes(value), 0, DLC_Version_Checksum_Data_OF2014, Offset_OF_NB_Teams_2014, 2)
        End Set
    End Property

#End Region

#End Region

#Region "PES 2014 Positions & Abilities & Skills"

    ''' <summary>
    ''' The bounds are inclusive: 13 positions, 24 abilities and 45 skills. Adding an entry to a
    ''' Charger routine needs the bound raised, or the assignment throws IndexOutOfRangeException.
    ''' </summary>
    Public tb_pos_2014(12) As String
    Public tb_abilities_2014(23) As String
    Public tb_skills_2014(44) As String

    ''' <summary>
    ''' Fills the skill names by index. Until this runs, every entry is Nothing.
    ''' </summary>
    Public Sub Charger_Skills_2014()
        ' The index is the only link between a skill and its name, so moving an entry changes the
        ' name shown for that index. Running this again rewrites the same 45 strings.
        tb_skills_2014(0) = "Goal Poacher"
        tb_skills_2014(1) = "Dummy Runner"
        tb_skills_2014(2) = "Fox In The Box"
        tb_skills_2014(3) = "Prolific Winger"
        tb_skills_2014(4) = "Classic n°10"
        tb_skills_2014(5) = "Hole Player"
        tb_skills_2014(6) = "Box-To-Box"
        tb_skills_2014(7) = "Anchor Man"
        tb_skills_2014(8) = "The Destroyer"
        tb_skills_2014(9) = "Extra Frontman"
        tb_skills_2014(10) = "Offensive Full-Back"
        tb_skills_2014(11) = "Defensive Full-Back"
        tb_skills_2014(12) = "Target Man"
        tb_skills_2014(13) = "Creative Playmaker"
        tb_skills_2014(14) = "The Instigator"
        tb_skills_2014(15) = "Solid Player"
        tb_skills_2014(16) = "Offensive Goalkeeper"
        tb_skills_2014(17) = "Defensive Goalkeeper"
        tb_skills_2014(18) = "Trickster"
        tb_skills_2014(19) = "Mazing Run"
        tb_skills_2014(20) = "Speeding Bullet"
        tb_skills_2014(21) = "Incisive Run"
        tb_skills_2014(22) = "Long Ball Expert"
        tb_skills_2014(23) = "Early Cross"
        tb_skills_2014(24) = "Long Ranger"
        tb_skills_2014(25) = "Scissors Feint"
        tb_skills_2014(26) = "Flip Flap"
        tb_skills_2014(27) = "Marseille Turn"
        tb_skills_2014(28) = "Sombrero"
        tb_skills_2014(29) = "Precise Touch"
        tb_skills_2014(30) = "Long Range Drive"
        tb_skills_2014(31) = "Knuckle Shot"
        tb_skills_2014(32) = "Acrobatic Finishing"
        tb_skills_2014(33) = "First-Time Shot"
        tb_skills_2014(34) = "One-Touch Pass"
        tb_skills_2014(35) = "Weighted Pass"
        tb_skills_2014(36) = "Pinpoint Crossing"
        tb_skills_2014(37) = "Outside Curler"
        tb_skills_2014(38) = "Low Punt Trajectory"
        tb_skills_2014(39) = "Long Throw"
        tb_skills_2014(40) = "GK Long Throw"
        tb_skills_2014(41) = "Man Marking"
        tb_skills_2014(42) = "Track Back"
        tb_skills_2014(43) = "Captaincy"
        ' Index 44 is the upper bound of tb_skills_2014. A 46th skill at 45 needs the bound raised
        ' first.
        tb_skills_2014(44) = "Super-Sub"
    End Sub

    ''' <summary>
    ''' Fills the ability names by index. Until this runs, every entry is Nothing.
    ''' </summary>
    Public Sub Charger_Abilities_2014()
        ' 24 names at 0 to 23 fill the array exactly.
        tb_abilities_2014(0) = "Attacking Prowess"
        tb_abilities_2014(1) = "Ball Control"
        tb_abilities_2014(2) = "Dribbling"
        tb_abilities_2014(3) = "Low Pass"
        tb_abilities_2014(4) = "Lofted Pass"
        tb_abilities_2014(5) = "Finishing"
        tb_abilities_2014(6) = "Place Kicking"
        tb_abilities_2014(7) = "Controlled Spin"
        tb_abilities_2014(8) = "Header"
        tb_abilities_2014(9) = "Defensive Prowess"
        tb_abilities_2014(10) = "Ball Winning"
        tb_abilities_2014(11) = "Kicking Power"
        tb_abilities_2014(12) = "Speed"
        tb_abilities_2014(13) = "Explosive Power"
        tb_abilities_2014(14) = "Body Balance"
        tb_abilities_2014(15) = "Jump"
        tb_abilities_2014(16) = "Goalkeeping"
        tb_abilities_2014(17) = "Saving"
        tb_abilities_2014(18) = "Tenacity"
        tb_abilities_2014(19) = "Stamina"
        tb_abilities_2014(20) = "Form"
        tb_abilities_2014(21) = "Injury Resistance"
        tb_abilities_2014(22) = "Weak Foot Usage"
        tb_abilities_2014(23) = "Weak Foot Accuracy"
    End Sub

    ''' <summary>
    ''' Fills the position abbreviations by index. Until this runs, every entry is Nothing.
    ''' </summary>
    Public Sub Charger_Positions_2014()
        ' 13 abbreviations at 0 to 12 fill tb_pos_2014 exactly.
        tb_pos_2014(0) = "GK"
        tb_pos_2014(1) = "CB"
        tb_pos_2014(2) = "LB"
        tb_pos_2014(3) = "RB"
        tb_pos_2014(4) = "DMF"
        tb_pos_2014(5) = "CMF"
        tb_pos_2014(6) = "LMF"
        tb_pos_2014(7) = "RMF"
        tb_pos_2014(8) = "AMF"
        tb_pos_2014(9) = "LWF"
        tb_pos_2014(10) = "RWF"
        tb_pos_2014(11) = "SS"
        tb_pos_2014(12) = "CF"
    End Sub

#End Region

End Module
