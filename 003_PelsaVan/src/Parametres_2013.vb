Imports System.Text
Imports System.IO

''' <summary>
''' Layout values, lookup tables and loaders for the 2013 option file. The offsets are byte
''' positions in that file, and the "_N.bin" names are entries inside the game's .img archives.
''' </summary>
Module Parametres_2013

#Region "Public Declarations 2013"

#Region "String Path 2013"
    ''' <summary>
    ''' Default file names for the game executable and the option file. Game_exe_name_2013 and
    ''' Settings_exe_name_2013 below start as Nothing, not as these defaults, until something
    ''' assigns them.
    ''' </summary>
    Public Original_Game_Exe_Name_2013 As String = "pes2013.exe"
    Public Original_OF_Name_2013 As String = "EDIT.bin"

    ''' <summary>
    ''' These three strings have no initialiser, so they hold Nothing until assigned. Joining them
    ''' with &amp; treats Nothing as empty text, but calling a member on them, such as Length or
    ''' Trim, throws NullReferenceException.
    ''' </summary>
    Public OF_Folder_2013 As String
    Public Settings_exe_name_2013 As String
    Public Game_exe_name_2013 As String


    ''' <summary>
    ''' The folder starts and ends with a backslash. It can be joined with &amp; between a base
    ''' folder and a file name such as Original_OF_Name_2013 without adding separators.
    ''' </summary>
    Public Original_OF_Folder_2013 As String = "\KONAMI\Pro Evolution Soccer 2013\save\"
    Public Original_Game_Version_2013 As String = "PES2013"

    ''' <summary>
    ''' Holds only the subkey path, with no hive name in it, and no trailing backslash.
    ''' </summary>
    Public PES_Key_Registry_2013 As String = "SOFTWARE\KONAMI\PES2013"
    ''' <summary>
    ''' Ends with a backslash, like Original_OF_Folder_2013, so a backup file name can be appended
    ''' directly.
    ''' </summary>
    Public PEES_Backup_Name_2013 As String = "PEES2013_Backups\"

    ''' <summary>
    ''' Version strings start as "0.00", the same text Get_DLC_Version_OF2013 returns for a zero
    ''' version word. Before any file is read, the cfg loaders therefore take their non-DLC branch.
    ''' </summary>
    Public Version_Game_OF_2013 As String = "0.00"
    ''' <summary>
    ''' The cfg loaders compare this as text against "5.00" and "6.00". It must hold exactly the
    ''' strings Get_DLC_Version_OF2013 returns, so "5.0" would not match.
    ''' </summary>
    Public Version_DLC_OF_2013 As String = "0.00"

    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so it can be tested against "" before a path
    ''' is chosen.
    ''' </summary>
    Public Path_OF2013 As String = ""
#End Region

    ''' <summary>
    ''' Default callnames language. Lire_Callnames_OF_2013 accepts the same names, and "English" is
    ''' also the file it falls back to for any name it does not list.
    ''' </summary>
    Public Callnames_Country_OF2013 As String = "English"

    ''' <summary>
    ''' The archive name and its search pattern are kept apart. The pattern "*04.img" matches any
    ''' file name that ends in 04.img, so a search with it can find files other than dt04.img.
    ''' </summary>
    Public DataBase_IMG_Name_2013 As String = "dt04.img"
    Public DataBase_IMG_Search_2013 As String = "*04.img"
    ''' <summary>
    ''' dt0f.img is the same archive that Extra_DLC_Balls_IMG_2013, Extra_DLC_Boots_IMG_2013 and
    ''' Extra_Faces_IMG_2013 name, so the extra balls, boots and faces are all read from it.
    ''' </summary>
    Public Extra_DLC_IMG_Search_2013 As String = "*0f.img"
    Public Extra_DLC_IMG_Name_2013 As String = "dt0f.img"


#Region "cfg files 2013"
    ''' <summary>
    ''' These paths are built from Application.StartupPath when the module first initialises. The
    ''' Ressources and cfg folders must sit under the executable's folder.
    ''' </summary>
    Public Path_Kit_Base_2013 As String = Application.StartupPath & "\Ressources\Kits\kit_model.Png"
    ''' <summary>
    ''' Every cfg path below sits in the same \cfg\PES2013\ folder. The files are plain text, and
    ''' each loader further down expects its own separator, field count and encoding.
    ''' </summary>
    Public Path_Nationalities_2013_cfg As String = Application.StartupPath & "\cfg\PES2013\PES2013_Nationalities.cfg"
    ''' <summary>
    ''' One callnames file per language. Lire_Callnames_OF_2013 chooses among these ten by the
    ''' country name it is given, and reads the chosen file as UTF-8.
    ''' </summary>
    Public Path_Callnames_Brasilian_2013_cfg As String = Application.StartupPath & "\cfg\PES2013\PES2013_Brasilian_Callnames.cfg"
    Public Path_Callnames_English_2013_cfg As String = Application.StartupPath & "\cfg\PES2013\PES2013_English_Callnames.cfg"
    Public Path_Callnames_French_2013_cfg As String = Application.StartupPath & "\cfg\PES2013\PES2013_French_Callnames.cfg"
    Public Path_Callnames_German_2013_cfg As String = Application.StartupPath & "\cfg\PES2013\PES2013_German_Callnames.cfg"
    Public Path_Callnames_Greek_2013_cfg As String = Application.StartupPath & "\cfg\PES2013\PES2013_Greek_Callnames.cfg"
    Public Path_Callnames_Italian_2013_cfg As String = Application.StartupPath & "\cfg\PES2013\PES2013_Italian_Callnames.cfg"
    Public Path_Callnames_Japanese_2013_cfg As String = Application.StartupPath & "\cfg\PES2013\PES2013_Japanese_Callnames.cfg"
    Public Path_Callnames_Mexican_2013_cfg As String = Application.StartupPath & "\cfg\PES2013\PES2013_Mexican_Callnames.cfg"
    Public Path_Callnames_Portuguese_2013_cfg As String = Application.StartupPath & "\cfg\PES2013\PES2013_Portuguese_Callnames.cfg"
    Public Path_Callnames_Spanish_2013_cfg As String = Application.StartupPath & "\cfg\PES2013\PES2013_Spanish_Callnames.cfg"

    Public Path_Growth_Types_2013_cfg As String = Application.StartupPath & "\cfg\PES2013\PES2013_Growth_Types.cfg"

    ''' <summary>
    ''' This is a field, not a constant. LireLogos_2013 overwrites it with Path_Logos_DLC_6_2013_cfg
    ''' when Version_DLC_OF_2013 is "5.00" or "6.00".
    ''' </summary>
    Public Path_Logos_2013_cfg As String = Application.StartupPath & "\cfg\PES2013\PES2013_Logos.cfg"

    ''' <summary>
    ''' Read by LireBalls_2013 and LireBoots_2013. Neither file has a header line, so its first line
    ''' is already data and becomes Index 1.
    ''' </summary>
    Public Path_Balls_2013_cfg As String = Application.StartupPath & "\cfg\PES2013\PES2013_Balls.cfg"
    Public Path_Boots_2013_cfg As String = Application.StartupPath & "\cfg\PES2013\PES2013_Boots.cfg"

    ''' <summary>
    ''' Lire_Faces_List_2013 needs both files. It reads 2000 lines from the base file and 256 from
    ''' the extra file, one line per face row.
    ''' </summary>
    Public Path_Faces_2013_cfg As String = Application.StartupPath & "\cfg\PES2013\PES2013_Faces.cfg"
    Public Path_Extra_Faces_2013_cfg As String = Application.StartupPath & "\cfg\PES2013\PES2013_Extra_Faces.cfg"

    Public Path_Stadiums_2013_cfg As String = Application.StartupPath & "\cfg\PES2013\PES2013_Stadiums.cfg"

    Public Path_Leagues_2013_cfg As String = Application.StartupPath & "\cfg\PES2013\PES2013_Leagues_OF.cfg"
    Public Path_Locked_Players_2013_cfg As String = Application.StartupPath & "\cfg\PES2013\PES2013_Locked_Players.cfg"
    Public Path_Leagues_Manager_2013_cfg As String = Application.StartupPath & "\cfg\PES2013\PES2013_Leagues_Manager.cfg"

    Public Path_Nationalities_Groups_2013_cfg As String = Application.StartupPath & "\cfg\PES2013\PES2013_Nationalities_Groups.cfg"
    ''' <summary>
    ''' LireIDTeams_2013 reads whatever this field holds after it has compared the DLC version. The
    ''' value set here is only the starting choice.
    ''' </summary>
    Public Path_ID_Teams_2013_cfg As String = Application.StartupPath & "\cfg\PES2013\PES2013_Teams.cfg"
    ''' <summary>
    ''' LireChants_2013 reads this file as UTF-8, unlike most cfg files here, which are read with
    ''' the ANSI code page.
    ''' </summary>
    Public Path_Chants_2013_cfg As String = Application.StartupPath & "\cfg\PES2013\PES2013_Pattern_Chants.cfg"

    ''' <summary>
    ''' These replace Path_ID_Teams_2013_cfg and Path_Logos_2013_cfg for DLC versions "5.00" and
    ''' "6.00". Each one has to keep the line format of the file it replaces, because the same
    ''' loader parses it.
    ''' </summary>
    Public Path_ID_Teams_DLC_6_2013_cfg As String = Application.StartupPath & "\cfg\PES2013\PES2013_Teams_DLC_6.cfg"
    Public Path_Logos_DLC_6_2013_cfg As String = Application.StartupPath & "\cfg\PES2013\PES2013_Logos_DLC_6.cfg"

#End Region

#Region "OF2013 Constants Declarations 2013"
    ''' <summary>
    ''' Flags and counters shared across forms. Only PES2013_OF2_Form_Load is given a value; the
    ''' others start at False or 0.
    ''' </summary>
    Public PES2013_OF2_Form_Load As Boolean = False
    Public PES2013_Player_Copy As Boolean
    Public Index_Copy_Player_2013 As Integer
    Public NB_Players_OF_2013 As Integer

    ''' <summary>
    ''' Total size of the option file in bytes. Every offset above and below lies inside it; the
    ''' logo block ends at 5,380,840 + 51 × 49,152 = 7,887,592.
    ''' </summary>
    Public OF_Lenght_2013 As Integer = 7906768
    ''' <summary>
    ''' 12,000 player slots. Together with NB_Players_Edited_2013 (160), this sizes players_OF2013,
    ''' players_DB2013 and players_OF2_2013 at 12,160 entries, 0 to 12,159. The sizes are fixed when
    ''' the module initialises, so changing this value later does not resize those arrays.
    ''' </summary>
    Public NB_Max_Players_OF_2013 As Integer = 12000
    ''' <summary>
    ''' 480 team slots size every per-team array below. NB_Teams_OF_2013 is 379, which leaves 101
    ''' slots above it.
    ''' </summary>
    Public NB_Max_Teams_OF_2013 As Integer = 480
    ''' <summary>
    ''' 379 option file teams, more than the 341 database teams of NB_Teams_DB_2013.
    ''' </summary>
    Public NB_Teams_OF_2013 As Integer = 379
    Public NB_Teams_CLB_OF_2013 As Integer = 38
    ''' <summary>
    ''' 89 stadium records of 194 bytes fill the block at Offset_Stadiums_OF_2013. The 20 edited
    ''' stadium records of 372 bytes sit at Offset_Edited_Stadiums_OF_2013.
    ''' </summary>
    Public NB_Stadiums_OF_2013 As Integer = 89
    Public NB_Edited_Stadiums_OF_2013 As Integer = 20
    ''' <summary>
    ''' 23 league records of 196 bytes take 4,508 bytes from Offset_Leagues_OF_2013 and end at
    ''' 5,335,902.
    ''' </summary>
    Public NB_Leagues_OF_2013 As Integer = 23
    ''' <summary>
    ''' 11 is the number of entries in tb_Leagues_2013, so the two must change together.
    ''' </summary>
    Public NB_Leagues_Structure_OF_2013 As Integer = 11
    ''' <summary>
    ''' 51 logo records of 49,152 bytes each. NB_Logos_2013 further down is a separate count (1224)
    ''' and is not tied to this one.
    ''' </summary>
    Public NB_Logos_OF_2013 As Integer = 51

    ''' <summary>
    ''' The first player starts at byte 808. That is after the header bytes read by
    ''' Get_DLC_Version_OF2013 (788) and Get_Game_Version_OF2013 (800).
    ''' </summary>
    Public Offset_OF_Players_2013 As Integer = 808
    ''' <summary>
    ''' This block follows straight after the players: 808 + 12000 players × 228 bytes = 808 +
    ''' 2,736,000 = 2,736,808. If the player count or the record length changes, this literal must
    ''' be changed by hand.
    ''' </summary>
    Public Offset_OF_TeamsNames_2013 As Integer = 2736808
    ''' <summary>
    ''' The team names block runs up to this offset. Its 890,600 bytes equal 610 × 1,460, the
    ''' Data_TeamNames_Lenght_2013 value.
    ''' </summary>
    Public Offset_OF_HomeGrounds_Names_2013 As Integer = 3627408
    ''' <summary>
    ''' Start of the 164-byte team records. The home grounds names block before it spans 58,560
    ''' bytes, which equals 610 × 96. Record n starts at 3,685,968 + 164 × n; for example, n = 2
    ''' starts at 3,686,296.
    ''' </summary>
    Public Offset_OF_Rosters_Numbers_2013 As Integer = 3685968

    ''' <summary>
    ''' Computed once from the field above when the module initialises, so reassigning
    ''' Offset_OF_Rosters_Numbers_2013 later does not move it. Its value is 3,685,972, right after
    ''' the 4-byte team ID of the first record.
    ''' </summary>
    Public Offset_OF_Rosters_2013 As Integer = Offset_OF_Rosters_Numbers_2013 + 4
    ''' <summary>
    ''' 3,685,972 + 128 = 3,686,100, right after the first 128-byte roster. For record n, add 164 ×
    ''' n to either value.
    ''' </summary>
    Public Offset_OF_Numbers_2013 As Integer = Offset_OF_Rosters_2013 + 128

    ''' <summary>
    ''' This block follows straight after the rosters/numbers table: 3,685,968 + 480 teams × 164
    ''' bytes (78,720) = 3,764,688.
    ''' </summary>
    Public Offset_OF_Kits_2013 As Integer = 3764688
    ''' <summary>
    ''' This block follows straight after the kits: 3,764,688 + 480 × 316 bytes (151,680) =
    ''' 3,916,368.
    ''' </summary>
    Public Offset_OF_Formations_2013 As Integer = 3916368
    ''' <summary>
    ''' The formations block (480 × 2,756 bytes from 3,916,368) ends at 5,239,248, 120 bytes before
    ''' this chants offset.
    ''' </summary>
    Public Offset_OF_Chants_2013 As Integer = 5239368
    ''' <summary>
    ''' Stadium record n starts at 5,314,128 + 194 × n; for example, n = 10 starts at 5,316,068.
    ''' </summary>
    Public Offset_Stadiums_OF_2013 As Integer = 5314128
    ''' <summary>
    ''' This block follows straight after the stadiums: 5,314,128 + 89 × 194 bytes (17,266) =
    ''' 5,331,394.
    ''' </summary>
    Public Offset_Leagues_OF_2013 As Integer = 5331394
    ''' <summary>
    ''' The league records end at 5,335,902, 592 bytes before this offset, and this block starts 422
    ''' bytes before Offset_Edited_Players_OF_2013.
    ''' </summary>
    Public Offset_OF_Leagues_Structure_2013 As Integer = 5336494
    ''' <summary>
    ''' Edited players use the same 228-byte record length as regular players. There are 160 of
    ''' them, per NB_Players_Edited_2013.
    ''' </summary>
    Public Offset_Edited_Players_OF_2013 As Integer = 5336916
    ''' <summary>
    ''' This block follows straight after the edited players: 5,336,916 + 160 × 228 bytes (36,480) =
    ''' 5,373,396.
    ''' </summary>
    Public Offset_Edited_Stadiums_OF_2013 As Integer = 5373396
    ''' <summary>
    ''' The 20 edited stadiums of 372 bytes end at 5,373,396 + 7,440 = 5,380,836, four bytes before
    ''' this offset. Logo n starts at 5,380,840 + 49,152 × n.
    ''' </summary>
    Public Offset_Logos_OF_2013 As Integer = 5380840


    ''' <summary>
    ''' 164 = 4 (team ID) + 128 (roster) + 32 (numbers), the three lengths below. All four values
    ''' have to agree.
    ''' </summary>
    Public Data_Rosters_Numbers_Lenght_2013 As Integer = 164
    Public Data_IDTeam_Rosters_Numbers_Lenght_2013 As Integer = 4
    Public Data_Rosters_Lenght_2013 As Integer = 128
    Public Data_Numbers_Lenght_2013 As Integer = 32
    ''' <summary>
    ''' Same value as Data_DB_Kits_Lenght_2013, so a kit record has one length in the option file
    ''' and in the database.
    ''' </summary>
    Public Data_Kits_Lenght_2013 As Integer = 316
    ''' <summary>
    ''' One formation record per team slot. The 480 records span 480 × 2756 = 1,322,880 bytes from
    ''' Offset_OF_Formations_2013.
    ''' </summary>
    Public Data_Formations_Lenght_2013 As Integer = 2756

    ''' <summary>
    ''' The record lengths below pair with the block offsets above. The start of record n is the
    ''' block offset plus n times the length; for example, team name 3 is at 2,736,808 + 3 × 1,460 =
    ''' 2,741,188.
    ''' </summary>
    Public Data_TeamNames_Lenght_2013 As Integer = 1460
    Public Data_Stadiums_Lenght_2013 As Integer = 194
    Public Data_Edited_Stadiums_Lenght_2013 As Integer = 372
    Public Data_Leagues_Lenght_2013 As Integer = 196
    Public Data_Logos_Lenght_2013 As Integer = 49152
    Public Data_Chants_Lenght_2013 As Integer = 156
    Public Data_Leagues_Structure_Lenght_2013 As Integer = 352
    Public Data_Team_Stadium_Name_Lenght_2013 As Integer = 96

    ''' <summary>
    ''' Team index ranges: 0 to 80 national teams (81), 81 to 87 classics (7), 88 to 285 clubs
    ''' (198), 296 to 329 extra clubs (34). Indices 286 to 295 fall in none of them.
    ''' </summary>
    Public Last_National_Team_2013 As Integer = 80
    Public First_Classic_2013 As Integer = 81
    Public Last_Classic_2013 As Integer = 87
    Public First_Club_2013 As Integer = 88
    Public Last_Club_2013 As Integer = 285
    Public First_Extra_Club_2013 As Integer = 296
    Public Last_Extra_Club_2013 As Integer = 329

    ''' <summary>
    ''' 11 entries, one per NB_Leagues_Structure_OF_2013. They sum to 210.
    ''' </summary>
    Public tb_Leagues_2013() As Integer = {20, 20, 20, 18, 20, 16, 20, 18, 24, 16, 18}

    Public Data_Teams_Manager_Lenght_2013 As Integer = 20
    Public Data_Teams_Location_Lenght_2013 As Integer = 8
    Public Data_Teams_Banners_Lenght_2013 As Integer = 12
    ''' <summary>
    ''' Database formation records are 132 bytes, much shorter than the 2,756-byte formation records
    ''' in the option file.
    ''' </summary>
    Public Data_DB_Formations_Lenght_2013 As Integer = 132


    Public NB_Logos_2013 As Integer = 1224
#End Region

#Region "DB Data 2013"
    ''' <summary>
    ''' These offsets and the byte arrays below have no initialiser. The offsets read 0 and the
    ''' arrays are Nothing until something assigns them.
    ''' </summary>
    Public Offset_DB_04_Teams_Names_2013 As Integer
    Public Offset_DB_04_Nationalities_2013 As Integer
    Public Offset_DB_04_Rosters_Numbers_2013 As Integer
    Public Offset_DB_04_Rosters_2013 As Integer
    Public Offset_DB_04_Numbers_2013 As Integer
    Public Offset_DB_04_Formations_2013 As Integer
    Public Balls_Data_OF2013() As Byte
    Public Offset_DB_04_Balls_2013 As Integer
    Public Players_Data_OF2013() As Byte
    Public Players_Data_DB2013() As Byte
    Public Offset_DB_04_Players_2013 As Integer
    Public Teams_Data_OF2013() As Byte
    Public Teams_Names_DB_Data_OF2013() As Byte
    Public Teams_Names_DB_Data_DB2013() As Byte
    Public Teams_Manager_Data_OF2013() As Byte
    Public Boots_Data_OF2013() As Byte
    Public Offset_DB_04_Boots_2013 As Integer
    Public Formations_Data_OF2013() As Byte
    Public Formations_Data_DB2013() As Byte
    Public Rosters_Numbers_Data_OF2013() As Byte
    Public Rosters_Numbers_Data_DB2013() As Byte
    Public Kits_Data_OF2013() As Byte
    Public Kits_Data_DB2013() As Byte
    Public CL_Kits_Data_OF2013() As Byte
    Public Offset_DB_04_Kits_2013 As Integer
    Public Offset_DB_04_CL_Kits_2013 As Integer
    Public Path_IMG_Kits_Faces_2013 As String
    Public Teams_Location_Data_OF2013() As Byte
    Public Offset_DB_04_Teams_Location_2013 As Integer
    Public Chants_Data_OF2013() As Byte
    Public Offset_DB_03_Chants_2013 As Integer
    Public Callnames_Data_OF2013() As Byte
    Public Nationalities_Data_OF2013() As Byte
    Public Players_Data_OF2_2013() As Byte
    Public Rosters_Numbers_Data_OF2_2013() As Byte
    Public Teams_Data_OF2_2013() As Byte
    Public Chants_Data_OF2_2013() As Byte
    Public Flags_Data_OF2_2013() As Byte
    Public Teams_Names_DB_Data_OF2_2013() As Byte
    Public Kits_Data_OF2_2013() As Byte
    Public Formations_Data_OF2_2013() As Byte
#End Region

#Region "Balls 2013"
    ''' <summary>
    ''' 101 entries, 0 to 100, each Nothing until a byte array is put in it. The 33 database balls
    ''' plus the 12 extra balls make 45, well inside that range.
    ''' </summary>
    Public balls_OF2013(0 To 100)() As Byte
    Public Balls13 As New PES2013Lib.Balls13
    ''' <summary>
    ''' Each entry is a number, its "_N.bin" name and its "*_N.bin" search pattern. The three have
    ''' to be changed together here and in every group below.
    ''' </summary>
    Public Balls_DB_2013 As Integer = 22
    Public Balls_DB_Filename_2013 As String = "_22.bin"
    Public Balls_DB_Filename_Search_2013 As String = "*_22.bin"
    ''' <summary>
    ''' 72-byte ball records; the 33 base balls take 2,376 bytes.
    ''' </summary>
    Public Data_Balls_Lenght_2013 As Integer = 72
    Public NB_Balls_DB_2013 As Integer = 33
    ''' <summary>
    ''' Base ball slots start at 2 in dt0b.img. With 33 balls they run to slot 34, and the preview
    ''' is entry 36 of the same archive.
    ''' </summary>
    Public First_Ball_Slot_2013 As Integer = 2
    Public Balls_IMG_2013 As String = "dt0b.img"
    Public Balls_IMG_2013_Search As String = "*dt0b.img"

    Public Balls_Preview_IMG_2013 As String = "dt0b.img"
    ''' <summary>
    ''' The slot number and file name agree: 36 and "_36.bin". Players_CLB_DB_Filename_2013 uses the
    ''' same "_36.bin" name, so a lookup by name alone has to be paired with the archive it
    ''' searches.
    ''' </summary>
    Public Slot_Balls_Preview_2013 As Integer = 36
    Public Balls_Preview_Filename_2013 As String = "_36.bin"
    Public Balls_Preview_Filename_Search_2013 As String = "*_36.bin"

    Public NB_ExtraBalls_2013 As Integer = 12
    ''' <summary>
    ''' Extra balls take slots 11 to 22 in dt0f.img (11 + 12 − 1 = 22). The extra preview is the
    ''' next entry, 23, which matches "_23.bin".
    ''' </summary>
    Public First_ExtraBall_Slot_2013 As Integer = 11
    Public Extra_DLC_Balls_IMG_2013 As String = "dt0f.img"

    Public Extra_DLC_Balls_Preview_Filename_2013 As String = "_23.bin"
    Public Extra_DLC_Balls_Preview_Filename_Search_2013 As String = "*_23.bin"

    Public Extra_DLC_Balls_DB_2013 As Integer = 1973
    Public Extra_DLC_Balls_DB_Filename_2013 As String = "_1973.bin"
    Public Extra_DLC_Balls_DB_Filename_Search_2013 As String = "*_1973.bin"
#End Region

#Region "Common Player Declaration 2013"
    ''' <summary>
    ''' Player counters start at 0. NB_Players_Edited_2013 is the one player count that starts with
    ''' a value, 160.
    ''' </summary>
    Public NB_Players_Max_2013 As Integer = 0
    Public NB_Players_Edited_2013 As Integer = 160
    Public Last_Player_Index_2013 As Integer = 0
    ' Contiendra les variables liées aux joueurs
    Public players_OF2013(0 To NB_Max_Players_OF_2013 + NB_Players_Edited_2013 - 1)() As Byte
    Public pl13 As New PES2013Lib.Player13
    ' Contiendra les variables liées aux joueurs
    Public players_DB2013(0 To NB_Max_Players_OF_2013 + NB_Players_Edited_2013 - 1)() As Byte

    Public Offset_Players_Fakes_2013 As Integer = 0
    Public Offset_Players_Extended_2013 As Integer = 0

    Public NB_Players_Max_DB_2013 As Integer = 0

    Public Numbers_Players_13DB As New PES2013Lib.Numbers_Players_13DB

    '228 octets
    Public Data_Players_Lenght_2013 As Integer = 228
    ''' <summary>
    ''' Base player data is entry 26 and club player data is entry 36. Here the gap is 10, while the
    ''' team, roster, formation, league and kit pairs below differ by 8.
    ''' </summary>
    Public Players_DB_2013 As Integer = 26
    Public Players_DB_Filename_2013 As String = "_26.bin"
    Public Players_DB_Filename_Search_2013 As String = "*_26.bin"

    Public Players_CLB_DB_2013 As Integer = 36
    Public Players_CLB_DB_Filename_2013 As String = "_36.bin"
    Public Players_CLB_DB_Filename_Search_2013 As String = "*_36.bin"

    Public Nb_Locked_Players_DB_2013 As Integer = 0
    Public Locked_Players_DB_2013 As Integer = 0

    Public Nb_Players_DB_Filename_2013 As String = "_xx.bin"
    Public Locked_Players_DB_Filename_2013 As String = "_xx.bin"
    Public Nb_Players_DB_Filename_Search_2013 As String = "*_xx.bin"
    Public Locked_Players_DB_Filename_Search_2013 As String = "*_xx.bin"

    ''' <summary>
    ''' The DLC player entries are 1975, then 1985 for clubs and 1994 for the second club set,
    ''' following the spacing of 9 used by the other DLC groups after the first step.
    ''' </summary>
    Public Extra_DLC_Players_DB_2013 As Integer = 1975
    Public Extra_DLC_Players_DB_Filename_2013 As String = "_1975.bin"
    Public Extra_DLC_Players_DB_Filename_Search_2013 As String = "*_1975.bin"

    Public Extra_DLC_Nb_Players_DB_2013 As Integer = 0
    Public Extra_DLC_Nb_Players_DB_Filename_2013 As String = "_xxxx.bin"
    Public Extra_DLC_Nb_Players_DB_Filename_Search_2013 As String = "*_xxxx.bin"


    Public Extra_DLC_Locked_Players_DB_2013 As Integer = 1974
    Public Extra_DLC_Locked_Players_DB_Filename_2013 As String = "_1974.bin"
    Public Extra_DLC_Locked_Players_DB_Filename_Search_2013 As String = "*_1974.bin"

    Public Extra_DLC_Players_CLB_DB_2013 As Integer = 1985
    Public Extra_DLC_Players_CLB_DB_Filename_2013 As String = "_1985.bin"
    Public Extra_DLC_Players_CLB_DB_Filename_Search_2013 As String = "*_1985.bin"

    Public Extra_DLC_Players_CLB2_DB_2013 As Integer = 1994
    Public Extra_DLC_Players_CLB2_DB_Filename_2013 As String = "_1994.bin"
    Public Extra_DLC_Players_CLB2_DB_Filename_Search_2013 As String = "*_1994.bin"


#End Region

#Region "Nationalities 2013"
    ''' <summary>
    ''' 341 database teams, fewer than the 379 option file teams and the 480 slots. NB_Kits_DB_2013,
    ''' NB_CL_Kits_DB_2013 and NB_Teams_Rosters_Numbers_DB_2013 have the same value.
    ''' </summary>
    Public NB_Teams_DB_2013 As Integer = 341
    Public NB_Teams_Names_DB_2013 As Integer = 341
    Public NB_Teams_Location_2013 As Integer = 0

    ''' <summary>
    ''' Sized once at module initialisation from NB_Max_Teams_OF_2013: 480 slots, 0 to 479. The 379
    ''' teams of NB_Teams_OF_2013 fit inside.
    ''' </summary>
    Public nations_OF2013(0 To NB_Max_Teams_OF_2013 - 1)() As Byte
    ''' <summary>
    ''' These tables use the same 480-slot bound as nations_OF2013, so a team index that is valid in
    ''' one is valid in all four.
    ''' </summary>
    Public nationsDB_OF2013(0 To NB_Max_Teams_OF_2013 - 1)() As Byte
    Public other_OF2013(0 To NB_Max_Teams_OF_2013 - 1)() As Byte
    Public Team_Stadium_Name_OF2013(0 To NB_Max_Teams_OF_2013 - 1)() As Byte

    Public team13 As New PES2013Lib.Team13
    Public team13DB As New PES2013Lib.Team13DB
    Public other13 As New PES2013Lib.Other13_OF
    Public other13DB As New PES2013Lib.Other13_DB
    Public flag13 As New PES2013Lib.Flag13
    Public Teams_Manager13 As New PES2013Lib.Teams_Manager13
    Public team_stadium_name13 As New PES2013Lib.Team_Stadium_Name13

    ''' <summary>
    ''' In the base groups, each club entry is 8 above its base entry: 31 and 39 for names, 33 and
    ''' 41 for teams, and likewise 32/40 for rosters, 30/38 for formations, 34/42 for leagues and
    ''' 35/43 for kits.
    ''' </summary>
    Public Teams_Names_DB_2013 As Integer = 31
    Public Teams_Names_DB_Filename_2013 As String = "_31.bin"
    Public Teams_Names_DB_Filename_Search_2013 As String = "*_31.bin"

    Public Teams_DB_2013 As Integer = 33
    Public Teams_DB_Filename_2013 As String = "_33.bin"
    Public Teams_DB_Filename_Search_2013 As String = "*_33.bin"

    Public Teams_Names_CLB_DB_2013 As Integer = 39
    Public Teams_Names_CLB_DB_Filename_2013 As String = "_39.bin"
    Public Teams_Names_CLB_DB_Filename_Search_2013 As String = "*_39.bin"

    Public Teams_CLB_DB_2013 As Integer = 41
    Public Teams_CLB_DB_Filename_2013 As String = "_41.bin"
    Public Teams_CLB_DB_Filename_Search_2013 As String = "*_41.bin"

    ''' <summary>
    ''' In the DLC groups, each club entry is 9 above its base entry and each second club entry is 9
    ''' above that. Names are 1979, 1988 and 1997, and teams are 1981, 1990 and 1999.
    ''' </summary>
    Public Extra_DLC_Teams_Names_DB_2013 As Integer = 1979
    Public Extra_DLC_Teams_Names_DB_Filename_2013 As String = "_1979.bin"
    Public Extra_DLC_Teams_Names_DB_Filename_Search_2013 As String = "*_1979.bin"

    Public Extra_DLC_Teams_DB_2013 As Integer = 1981
    Public Extra_DLC_Teams_DB_Filename_2013 As String = "_1981.bin"
    Public Extra_DLC_Teams_DB_Filename_Search_2013 As String = "*_1981.bin"

    Public Extra_DLC_Teams_Names_CLB_DB_2013 As Integer = 1988
    Public Extra_DLC_Teams_Names_CLB_DB_Filename_2013 As String = "_1988.bin"
    Public Extra_DLC_Teams_Names_CLB_DB_Filename_Search_2013 As String = "*_1988.bin"

    Public Extra_DLC_Teams_CLB_DB_2013 As Integer = 1990
    Public Extra_DLC_Teams_CLB_DB_Filename_2013 As String = "_1990.bin"
    Public Extra_DLC_Teams_CLB_DB_Filename_Search_2013 As String = "*_1990.bin"

    Public Extra_DLC_Teams_Names_CLB2_DB_2013 As Integer = 1997
    Public Extra_DLC_Teams_Names_CLB2_DB_Filename_2013 As String = "_1997.bin"
    Public Extra_DLC_Teams_Names_CLB2_DB_Filename_Search_2013 As String = "*_1997.bin"

    Public Extra_DLC_Teams_CLB2_DB_2013 As Integer = 1999
    Public Extra_DLC_Teams_CLB2_DB_Filename_2013 As String = "_1999.bin"
    Public Extra_DLC_Teams_CLB2_DB_Filename_Search_2013 As String = "*_1999.bin"


#End Region

#Region "Boots Declarations 2013"
    ''' <summary>
    ''' 101 entries, 0 to 100. The 31 database boots and the 50 extra boots together make 81, which
    ''' fits.
    ''' </summary>
    Public boots_OF2013(0 To 100)() As Byte
    Public Boots13 As New PES2013Lib.Boots13
    ''' <summary>
    ''' 292-byte boot records; the 31 base boots take 9,052 bytes.
    ''' </summary>
    Public Data_Boots_Lenght_2013 As Integer = 292
    Public NB_Boots_DB_2013 As Integer = 31
    Public Boots_DB_2013 As Integer = 29
    Public Boots_DB_Filename_2013 As String = "_29.bin"
    Public Boots_DB_Filename_Search_2013 As String = "*_29.bin"

    Public Extra_DLC_Boots_DB_2013 As Integer = 1977
    Public Extra_DLC_Boots_DB_Filename_2013 As String = "_1977.bin"
    Public Extra_DLC_Boots_DB_Filename_Search_2013 As String = "*_1977.bin"


    ''' <summary>
    ''' Boots use 50-slot blocks: textures 6206 to 6255, 3D previews 6256 to 6305, brands 6306 to
    ''' 6355, then the preview at 6356. NB_ExtraBoots_2013 is also 50.
    ''' </summary>
    Public First_Boot_Slot_2013 As Integer = 6206
    ''' <summary>
    ''' For boot k, from 0 to 49, the texture, 3D preview and brand slots are 6206 + k, 6256 + k and
    ''' 6306 + k. For example, k = 7 gives 6213, 6263 and 6313.
    ''' </summary>
    Public First_Boot_3D_Preview_Slot_2013 As Integer = 6256
    Public First_Boot_Brand_Slot_2013 As Integer = 6306

    Public Slot_Boots_Preview_2013 As Integer = 6356
    Public Boots_Preview_Filename_2013 As String = "_6356.bin"
    Public Boots_Preview_Filename_Search_2013 As String = "*_6356.bin"

    ''' <summary>
    ''' Taken as numbers, the slot ranges named in this module sit end to end. Faces are 131 to
    ''' 2130, fonts 2158 to 3181, numbers 3182 to 4205, hair 4206 to 6205, and boots start at 6206 =
    ''' 4206 + 2000. Faces, boots and kits all name dt0c.img.
    ''' </summary>
    Public Boots_IMG_2013 As String = "dt0c.img"
    Public Boots_IMG_2013_Search As String = "*dt0c.img"
    Public Boots_Preview_IMG_2013 As String = "dt0c.img"


    ''' <summary>
    ''' Extra boots use 50 slots in each block, the same count as the base boots.
    ''' </summary>
    Public NB_ExtraBoots_2013 As Integer = 50


    ''' <summary>
    ''' Same 50-slot spacing as the base boots: 2007, 2057, 2107, then the preview at 2157.
    ''' </summary>
    Public First_Extra_DLC_Boots_Texture_Slot_2013 As Integer = 2007
    ''' <summary>
    ''' For extra boot k, the slots are 2007 + k, 2057 + k and 2107 + k. For example, k = 7 gives
    ''' 2014, 2064 and 2114.
    ''' </summary>
    Public First_Extra_DLC_Boots_3D_Preview_Slot_2013 As Integer = 2057
    Public First_Extra_DLC_Boots_Brand_Slot_2013 As Integer = 2107

    Public Extra_DLC_Boots_Preview_2013 As Integer = 2157
    Public Extra_DLC_Boots_Preview_Filename_2013 As String = "_2157.bin"
    Public Extra_DLC_Boots_Preview_Filename_Search_2013 As String = "*_2157.bin"
    Public Extra_DLC_Boots_IMG_2013 As String = "dt0f.img"
#End Region

#Region "Formations 2013"
    ''' <summary>
    ''' 326 database formations. formation_OF2013 and formation_DB2013 below each have 480 slots, so
    ''' every database formation fits in either table.
    ''' </summary>
    Public NB_Formations_DB_2013 As Integer = 326
    ''' <summary>
    ''' One entry per team slot, 0 to 479, each Nothing until a 2,756-byte formation record is put
    ''' in it.
    ''' </summary>
    Public formation_OF2013(0 To NB_Max_Teams_OF_2013 - 1)() As Byte
    Public form13_OF As New PES2013Lib.Formation13_OF

    Public formation_DB2013(0 To NB_Max_Teams_OF_2013 - 1)() As Byte
    Public form13_DB As New PES2013Lib.Formation13_DB

    Public Formations_DB_2013 As Integer = 30
    Public Formations_DB_Filename_2013 As String = "_30.bin"
    Public Formations_DB_Filename_Search_2013 As String = "*_30.bin"

    Public Formations_CLB_DB_2013 As Integer = 38
    Public Formations_CLB_DB_Filename_2013 As String = "_38.bin"
    Public Formations_CLB_DB_Filename_Search_2013 As String = "*_38.bin"

    Public Extra_DLC_Formations_DB_2013 As Integer = 1978
    Public Extra_DLC_Formations_DB_Filename_2013 As String = "_1978.bin"
    Public Extra_DLC_Formations_DB_Filename_Search_2013 As String = "*_1978.bin"

    Public Extra_DLC_Formations_CLB_DB_2013 As Integer = 1987
    Public Extra_DLC_Formations_CLB_DB_Filename_2013 As String = "_1987.bin"
    Public Extra_DLC_Formations_CLB_DB_Filename_Search_2013 As String = "*_1987.bin"

    Public Extra_DLC_Formations_CLB2_DB_2013 As Integer = 1996
    Public Extra_DLC_Formations_CLB2_DB_Filename_2013 As String = "_1996.bin"
    Public Extra_DLC_Formations_CLB2_DB_Filename_Search_2013 As String = "*_1996.bin"




#End Region

#Region "Rosters / Numbers 2013"
    ''' <summary>
    ''' 341 database roster/number records, one per database team.
    ''' </summary>
    Public NB_Teams_Rosters_Numbers_DB_2013 As Integer = 341
    ''' <summary>
    ''' Three parallel 480-slot tables: the combined 164-byte record and its 128-byte roster and
    ''' 32-byte number parts. The same team index addresses all three.
    ''' </summary>
    Public rosters_OF2013(0 To NB_Max_Teams_OF_2013 - 1)() As Byte
    Public numbers_OF2013(0 To NB_Max_Teams_OF_2013 - 1)() As Byte
    Public rosters_numbers_OF2013(0 To NB_Max_Teams_OF_2013 - 1)() As Byte

    Public rost13 As New PES2013Lib.Rosters13
    Public numb13 As New PES2013Lib.Numbers13
    Public rost_numb13 As New PES2013Lib.Rosters_Numbers13


    Public Rosters_DB_2013 As Integer = 32
    Public Rosters_DB_Filename_2013 As String = "_32.bin"
    Public Rosters_DB_Filename_Search_2013 As String = "*_32.bin"

    Public Rosters_CLB_DB_2013 As Integer = 40
    Public Rosters_CLB_DB_Filename_2013 As String = "_40.bin"
    Public Rosters_CLB_DB_Filename_Search_2013 As String = "*_40.bin"

    Public Extra_DLC_Rosters_DB_2013 As Integer = 1980
    Public Extra_DLC_Rosters_DB_Filename_2013 As String = "_1980.bin"
    Public Extra_DLC_Rosters_DB_Filename_Search_2013 As String = "*_1980.bin"

    Public Extra_DLC_Rosters_CLB_DB_2013 As Integer = 1989
    Public Extra_DLC_Rosters_CLB_DB_Filename_2013 As String = "_1989.bin"
    Public Extra_DLC_Rosters_CLB_DB_Filename_Search_2013 As String = "*_1989.bin"

    Public Extra_DLC_Rosters_CLB2_DB_2013 As Integer = 1998
    Public Extra_DLC_Rosters_CLB2_DB_Filename_2013 As String = "_1998.bin"
    Public Extra_DLC_Rosters_CLB2_DB_Filename_Search_2013 As String = "*_1998.bin"

#End Region

#Region "Leagues 2013"
    ''' <summary>
    ''' 101 entries, 0 to 100. The 23 leagues of NB_Leagues_DB_2013 fit inside.
    ''' </summary>
    Public ligues_OF2013(0 To 100)() As Byte
    Public League13 As New PES2013Lib.Leagues13_DB
    ''' <summary>
    ''' Same value as NB_Leagues_OF_2013, 23.
    ''' </summary>
    Public NB_Leagues_DB_2013 As Integer = 23

    Public Leagues_DB_2013 As Integer = 34
    Public Leagues_DB_Filename_2013 As String = "_34.bin"
    Public Leagues_DB_Filename_Search_2013 As String = "*_34.bin"

    Public Leagues_CLB_DB_2013 As Integer = 42
    Public Leagues_CLB_DB_Filename_2013 As String = "_42.bin"
    Public Leagues_CLB_DB_Filename_Search_2013 As String = "*_42.bin"

    ''' <summary>
    ''' The DLC league entries follow the same spacing of 9 as the other DLC groups: 1982, 1991 and
    ''' 2000.
    ''' </summary>
    Public Extra_DLC_Leagues_DB_2013 As Integer = 1982
    Public Extra_DLC_Leagues_DB_Filename_2013 As String = "_1982.bin"
    Public Extra_DLC_Leagues_DB_Filename_Search_2013 As String = "*_1982.bin"


    Public Extra_DLC_Leagues_CLB_DB_2013 As Integer = 1991
    Public Extra_DLC_Leagues_CLB_DB_Filename_2013 As String = "_1991.bin"
    Public Extra_DLC_Leagues_CLB_DB_Filename_Search_2013 As String = "*_1991.bin"

    Public Extra_DLC_Leagues_CLB2_DB_2013 As Integer = 2000
    Public Extra_DLC_Leagues_CLB2_DB_Filename_2013 As String = "_2000.bin"
    Public Extra_DLC_Leagues_CLB2_DB_Filename_Search_2013 As String = "*_2000.bin"

    Public Leagues_Logos_IMG_Name_2013 As String = "dt04.img"

    Public First_Leagues_Logo_Slot_2013 As Integer = 35 '<< to 77 // + 4 (U05) + 36 (U10) + 7 (U15)

    ''' <summary>
    ''' One offset per game build: Demo, then Ori and NO_CD for 1.00 to 1.04, the versions
    ''' Get_Game_Version_OF2013 can name. Each NO_CD value is &amp;HC00 (3,072) below the Ori value
    ''' of the same version, and Ori 1.02 equals NO_CD 1.01 (&amp;H10011A0).
    ''' </summary>
    Public Offset_Leagues_Flags_2013_Demo As Integer = &H106F050
    Public Offset_Leagues_Flags_2013_Ori_1_00 As Integer = &HFE44E0
    Public Offset_Leagues_Flags_2013_Ori_1_01 As Integer = &H1001DA0
    Public Offset_Leagues_Flags_2013_Ori_1_02 As Integer = &H10011A0
    Public Offset_Leagues_Flags_2013_Ori_1_03 As Integer = &H1005BB8
    Public Offset_Leagues_Flags_2013_Ori_1_04 As Integer = &H100A220
    Public Offset_Leagues_Flags_2013_NO_CD_1_00 As Integer = &HFE38E0
    Public Offset_Leagues_Flags_2013_NO_CD_1_01 As Integer = &H10011A0
    Public Offset_Leagues_Flags_2013_NO_CD_1_02 As Integer = &H10005A0
    Public Offset_Leagues_Flags_2013_NO_CD_1_03 As Integer = &H1004FB8
    Public Offset_Leagues_Flags_2013_NO_CD_1_04 As Integer = &H1009620

    ''' <summary>
    ''' Starts at 0. It is not derived from the per-build values above anywhere in this module.
    ''' </summary>
    Public Offset_Leagues_Flags_2013 As Integer = 0

#End Region

#Region "Kits 2013"
    ''' <summary>
    ''' Both kit tables use the 480 team slots. kits_OF2013 holds 316-byte records, the
    ''' Data_Kits_Lenght_2013 length.
    ''' </summary>
    Public kits_OF2013(0 To NB_Max_Teams_OF_2013 - 1)() As Byte
    Public CL_kits_OF2013(0 To NB_Max_Teams_OF_2013 - 1)() As Byte
    Public kits13 As New PES2013Lib.Kits13
    ''' <summary>
    ''' 341 kit records and 341 CL kit records, matching NB_Teams_DB_2013.
    ''' </summary>
    Public NB_Kits_DB_2013 As Integer = 341
    Public NB_CL_Kits_DB_2013 As Integer = 341
    Public Data_DB_Kits_Lenght_2013 As Integer = 316
    Public CL_Kits_DB_2013 As Integer = 21
    Public CL_Kits_DB_Filename_2013 As String = "_21.bin"
    Public CL_Kits_DB_Filename_Search_2013 As String = "*_21.bin"

    Public Kits_DB_2013 As Integer = 35
    Public Kits_DB_Filename_2013 As String = "_35.bin"
    Public Kits_DB_Filename_Search_2013 As String = "*_35.bin"

    Public Kits_CLB_DB_2013 As Integer = 43
    Public Kits_CLB_DB_Filename_2013 As String = "_43.bin"
    Public Kits_CLB_DB_Filename_Search_2013 As String = "*_43.bin"

    Public Extra_DLC_CL_Kits_DB_2013 As Integer = 1972
    Public Extra_DLC_CL_Kits_DB_Filename_2013 As String = "_1972.bin"
    Public Extra_DLC_CL_Kits_DB_Filename_Search_2013 As String = "*_1972.bin"

    Public Extra_DLC_Kits_DB_2013 As Integer = 1983
    Public Extra_DLC_Kits_DB_Filename_2013 As String = "_1983.bin"
    Public Extra_DLC_Kits_DB_Filename_Search_2013 As String = "*_1983.bin"

    Public Extra_DLC_Kits_CLB_DB_2013 As Integer = 1992
    Public Extra_DLC_Kits_CLB_DB_Filename_2013 As String = "_1992.bin"
    Public Extra_DLC_Kits_CLB_DB_Filename_Search_2013 As String = "*_1992.bin"

    Public Extra_DLC_Kits_CLB2_DB_2013 As Integer = 2001
    Public Extra_DLC_Kits_CLB2_DB_Filename_2013 As String = "_2001.bin"
    Public Extra_DLC_Kits_CLB2_DB_Filename_Search_2013 As String = "*_2001.bin"


    ''' <summary>
    ''' dt0c.img is the same archive named by Faces_IMG_2013 and Boots_IMG_2013.
    ''' </summary>
    Public IMG_Kits_Faces_2013 As String = "dt0c.img"
    ''' <summary>
    ''' Each of the 256 kits has four font slots and four number slots, in the order GK home, GK
    ''' away, player home, player away. For kit 3, the player-away font slot is 2161 + 12 = 2173 and
    ''' the number slot is 3185 + 12 = 3197.
    ''' </summary>
    Public NB_Kits_2013 As Integer = 256

    ''' <summary>
    ''' The goalkeeper and player kit slots are adjacent, 6358 and 6359. They come right after
    ''' Slot_Boots_Preview_2013 (6356), with 6357 between them.
    ''' </summary>
    Public Slots_First_Kits_GK_2013 As Integer = 6358
    Public Slots_First_Kits_Pl_2013 As Integer = 6359

    ''' <summary>
    ''' Four font slots per kit: 256 kits × 4 = 1024, and 2158 + 1024 = 3182, the first number slot
    ''' below.
    ''' </summary>
    Public Slots_First_Fonts_GKHome_2013 As Integer = 2158
    Public Slots_First_Fonts_GKAway_2013 As Integer = 2159
    Public Slots_First_Fonts_PlHome_2013 As Integer = 2160
    Public Slots_First_Fonts_PlAway_2013 As Integer = 2161

    Public Slots_First_Numbers_GKHome_2013 As Integer = 3182
    Public Slots_First_Numbers_GKAway_2013 As Integer = 3183
    Public Slots_First_Numbers_PlHome_2013 As Integer = 3184
    Public Slots_First_Numbers_PlAway_2013 As Integer = 3185

    ''' <summary>
    ''' For extra kit k, from 0 to 127, the font slots are 412 + 4k to 415 + 4k and the number slots
    ''' are 924 + 4k to 927 + 4k.
    ''' </summary>
    Public NB_ExtraKits_2013 As Integer = 128

    Public ExtraSlots_First_Kits_GK_2013 As Integer = 2741
    Public ExtraSlots_First_Kits_Pl_2013 As Integer = 2742

    ''' <summary>
    ''' The same rule for extra kits: 412 + 128 × 4 = 924, the first extra number slot.
    ''' </summary>
    Public ExtraSlots_First_Fonts_GKHome_2013 As Integer = 412
    Public ExtraSlots_First_Fonts_GKAway_2013 As Integer = 413
    Public ExtraSlots_First_Fonts_PlHome_2013 As Integer = 414
    Public ExtraSlots_First_Fonts_PlAway_2013 As Integer = 415

    ''' <summary>
    ''' Extra numbers end at 924 + 512 − 1 = 1435, and First_ExtraHair_Slot_2013 is 1436. Taken as
    ''' numbers, the extra faces (156 to 411), extra fonts (412 to 923), extra numbers and extra
    ''' hair sit end to end.
    ''' </summary>
    Public ExtraSlots_First_Numbers_GKHome_2013 As Integer = 924
    Public ExtraSlots_First_Numbers_GKAway_2013 As Integer = 925
    Public ExtraSlots_First_Numbers_PlHome_2013 As Integer = 926
    Public ExtraSlots_First_Numbers_PlAway_2013 As Integer = 927

#End Region

#Region "Teams Location 2013"
    ''' <summary>
    ''' 1,000 entries, 0 to 999, while Teams_Location_OF2_2013 has only 480.
    ''' </summary>
    Public Teams_Location_OF2013(0 To 999)() As Byte
    Public Teams_Location13 As New PES2013Lib.Teams_Location13

    Public Teams_Location_DB_2013 As Integer = 0
    Public Teams_Location_CLB_DB_2013 As Integer = 0

    Public Teams_Location_DB_Filename_2013 As String = "_xx.bin"
    Public Teams_Location_DB_Filename_Search_2013 As String = "*_xx.bin"

    Public Extra_DLC_Teams_Location_DB_Filename_2013 As String = "_xxxx.bin"
    Public Extra_DLC_Teams_Location_DB_Filename_Search_2013 As String = "*_xxxx.bin"

#End Region

#Region "Chants 2013"
    Public Chants13 As New PES2013Lib.Chants13_DB
    ''' <summary>
    ''' 1,001 entries, 0 to 1000. The 352 database chants fit inside.
    ''' </summary>
    Public Chants_DB_OF2013(0 To 1000)() As Byte
    ''' <summary>
    ''' 80-byte database chant records, shorter than the 156-byte chant records in the option file.
    ''' </summary>
    Public Data_Chants_DB_Lenght_2013 As Integer = 80
    Public NB_Chants_DB_2013 As Integer = 352

    ''' <summary>
    ''' The name is dt03.img, but the pattern "*03.img" matches any file name that ends in 03.img.
    ''' </summary>
    Public Chants_Map_IMG_Name_2013 As String = "dt03.img"
    Public Chants_Map_IMG_Name_2013_Search As String = "*03.img"

    Public Chants_DB_2013 As Integer = 28
    Public Chants_DB_Filename_2013 As String = "_28.bin"
    Public Chants_DB_Filename_Search_2013 As String = "*_28.bin"

    ''' <summary>
    ''' The DLC chant entry is 3040, far from the 1972 to 2001 range used by the other DLC database
    ''' entries.
    ''' </summary>
    Public Extra_DLC_Chants_DB_2013 As Integer = 3040
    Public Extra_DLC_Chants_DB_Filename_2013 As String = "_3040.bin"
    Public Extra_DLC_Chants_DB_Filename_Search_2013 As String = "*_3040.bin"

    ''' <summary>
    ''' 590 chants starting at slot 231 take slot numbers 231 to 820.
    ''' </summary>
    Public NB_Chants_2013 As Integer = 590

    Public Slots_First_Chants_2013 As Integer = 231
    Public IMG_Chants_Anthems_2013 As String = "dt01.img"
    Public IMG_Musics_Sounds_2013 As String = "dt02.img"

    Public Extra_DLC_Version_2013 As Integer = 3002
    Public Extra_DLC_Version_Filename_2013 As String = "_3002.bin"
    Public Extra_DLC_Version_Filename_Search_2013 As String = "*_3002.bin"

#End Region

#Region "Callnames 2013"
    ''' <summary>
    ''' 10,001 entries, 0 to 10000, against 2,001 in callnames_OF2_2013. The 1,224 callnames fit in
    ''' both.
    ''' </summary>
    Public callnames_OF2013(0 To 10000)() As Byte
    Public Callnames13 As New PES2013Lib.Callnames13

    ''' <summary>
    ''' &amp;H64E0 is 25,824.
    ''' </summary>
    Public Offset_Callnames_DB_2013 As Integer = &H64E0

    ''' <summary>
    ''' 88-byte callname records; the 1,224 callnames span 1,224 × 88 = 107,712 bytes.
    ''' </summary>
    Public Data_Callnames_Lenght_2013 As Integer = 88
    Public NB_Callnames_2013 As Integer = 1224

    ''' <summary>
    ''' The base English callnames are entry 2. Only English has a base entry here, while the DLC
    ''' has one entry per language.
    ''' </summary>
    Public Callnames_DB_ENG_2013 As Integer = 2
    Public Callnames_DB_ENG_Filename_2013 As String = "_2.bin"
    Public Callnames_DB_ENG_Filename_Search_2013 As String = "*_2.bin"


    ''' <summary>
    ''' The DLC callname entries 3003 to 3012 follow the same order as the ten cfg files and the
    ''' Select Case in Lire_Callnames_OF_2013: Brasilian, English, French, German, Greek, Italian,
    ''' Japanese, Mexican, Portuguese, Spanish.
    ''' </summary>
    Public Extra_DLC_Callnames_DB_BRA_2013 As Integer = 3003
    Public Extra_DLC_Callnames_DB_BRA_Filename_2013 As String = "_3003.bin"
    Public Extra_DLC_Callnames_DB_BRA_Filename_Search_2013 As String = "*_3003.bin"

    Public Extra_DLC_Callnames_DB_ENG_2013 As Integer = 3004
    Public Extra_DLC_Callnames_DB_ENG_Filename_2013 As String = "_3004.bin"
    Public Extra_DLC_Callnames_DB_ENG_Filename_Search_2013 As String = "*_3004.bin"

    Public Extra_DLC_Callnames_DB_FRE_2013 As Integer = 3005
    Public Extra_DLC_Callnames_DB_FRE_Filename_2013 As String = "_3005.bin"
    Public Extra_DLC_Callnames_DB_FRE_Filename_Search_2013 As String = "*_3005.bin"

    Public Extra_DLC_Callnames_DB_GER_2013 As Integer = 3006
    Public Extra_DLC_Callnames_DB_GER_Filename_2013 As String = "_3006.bin"
    Public Extra_DLC_Callnames_DB_GER_Filename_Search_2013 As String = "*_3006.bin"

    Public Extra_DLC_Callnames_DB_GRE_2013 As Integer = 3007
    Public Extra_DLC_Callnames_DB_GRE_Filename_2013 As String = "_3007.bin"
    Public Extra_DLC_Callnames_DB_GRE_Filename_Search_2013 As String = "*_3007.bin"

    Public Extra_DLC_Callnames_DB_ITA_2013 As Integer = 3008
    Public Extra_DLC_Callnames_DB_ITA_Filename_2013 As String = "_3008.bin"
    Public Extra_DLC_Callnames_DB_ITA_Filename_Search_2013 As String = "*_3008.bin"

    Public Extra_DLC_Callnames_DB_JAP_2013 As Integer = 3009
    Public Extra_DLC_Callnames_DB_JAP_Filename_2013 As String = "_3009.bin"
    Public Extra_DLC_Callnames_DB_JAP_Filename_Search_2013 As String = "*_3009.bin"

    Public Extra_DLC_Callnames_DB_MEX_2013 As Integer = 3010
    Public Extra_DLC_Callnames_DB_MEX_Filename_2013 As String = "_3010.bin"
    Public Extra_DLC_Callnames_DB_MEX_Filename_Search_2013 As String = "*_3010.bin"

    Public Extra_DLC_Callnames_DB_POR_2013 As Integer = 3011
    Public Extra_DLC_Callnames_DB_POR_Filename_2013 As String = "_3011.bin"
    Public Extra_DLC_Callnames_DB_POR_Filename_Search_2013 As String = "*_3011.bin"

    Public Extra_DLC_Callnames_DB_SPA_2013 As Integer = 3012
    Public Extra_DLC_Callnames_DB_SPA_Filename_2013 As String = "_3012.bin"
    Public Extra_DLC_Callnames_DB_SPA_Filename_Search_2013 As String = "*_3012.bin"


#End Region

#Region "Nationalities 2013"
    ''' <summary>
    ''' 254 nationalities in 12 groups. The same 254 sizes nationalities_OF2013,
    ''' nationalities_OF2_2013 and the line count of LireNationalite_2013, so all three change
    ''' together.
    ''' </summary>
    Public NB_Nationalities_DB_2013 As Integer = 254
    Public NB_Nationalities_Groups_DB_2013 As Integer = 12
    ''' <summary>
    ''' &amp;H5A6 is 1,446 bytes.
    ''' </summary>
    Public Data_Nationalities_Lenght_2013 As Integer = &H5A6
    ''' <summary>
    ''' 254 slots from NB_Nationalities_DB_2013. LireNationalite_2013 uses the same value as its
    ''' line count.
    ''' </summary>
    Public nationalities_OF2013(0 To NB_Nationalities_DB_2013 - 1)() As Byte
    Public Nationalities13 As New PES2013Lib.Nationalities13


    ''' <summary>
    ''' Nationalities are entry 24 and their groups entry 25, just before the base players at 26.
    ''' </summary>
    Public Nationalities_DB_2013 As Integer = 24
    Public Nationalities_DB_Filename_2013 As String = "_24.bin"
    Public Nationalities_DB_Filename_Search_2013 As String = "*_24.bin"

    Public Nationalities_Groups_DB_2013 As Integer = 25
    Public Nationalities_Groups_DB_Filename_2013 As String = "_25.bin"
    Public Nationalities_Groups_DB_Filename_Search_2013 As String = "*_25.bin"

    Public Extra_DLC_Nationalities_DB_Filename_Search_2013 As String = "*_xxxx.bin"
    Public Extra_DLC_Nationalities_Groups_DB_Filename_Search_2013 As String = "*_xxxx.bin"

    Public Extra_DLC_Nationalities_DB_Filename_2013 As String = "_xxxx.bin"
    Public Extra_DLC_Nationalities_Groups_DB_Filename_2013 As String = "_xxxx.bin"

#End Region

#Region "Stadiums 2013"

    ''' <summary>
    ''' 53 database stadiums, fewer than the 89 stadium records in the option file.
    ''' </summary>
    Public NB_Stadiums_DB_2013 As Integer = 53

    ''' <summary>
    ''' Same layout as the league flag offsets: each NO_CD value is &amp;HC00 below the Ori value of
    ''' its version, and Ori 1.02 equals NO_CD 1.01 (&amp;H1113D70). The Demo value equals
    ''' Offset_Leagues_Flags_2013_Demo.
    ''' </summary>
    Public Offset_Stadiums_DB_2013_Demo As Integer = &H106F050
    Public Offset_Stadiums_DB_2013_Ori_1_00 As Integer = &H10F43D8
    Public Offset_Stadiums_DB_2013_Ori_1_01 As Integer = &H1114970
    Public Offset_Stadiums_DB_2013_Ori_1_02 As Integer = &H1113D70
    Public Offset_Stadiums_DB_2013_Ori_1_03 As Integer = &H110F620
    Public Offset_Stadiums_DB_2013_Ori_1_04 As Integer = &H111CF88
    Public Offset_Stadiums_DB_2013_NO_CD_1_00 As Integer = &H10F37D8
    Public Offset_Stadiums_DB_2013_NO_CD_1_01 As Integer = &H1113D70
    Public Offset_Stadiums_DB_2013_NO_CD_1_02 As Integer = &H1113170
    Public Offset_Stadiums_DB_2013_NO_CD_1_03 As Integer = &H110EA20
    Public Offset_Stadiums_DB_2013_NO_CD_1_04 As Integer = &H111C388

    Public Offset_Stadiums_DB_2013 As Integer = 0

    ''' <summary>
    ''' Each database stadium has a 240-byte record and a separate 72-byte info record. For 53
    ''' stadiums, that is 12,720 and 3,816 bytes.
    ''' </summary>
    Public Data_DB_Stadiums_Lenght_2013 As Integer = 240
    Public Data_DB_Stadiums_Infos_Lenght_2013 As Integer = 72

    ''' <summary>
    ''' 201 entries each, 0 to 200, enough for the 89 option file stadiums and the 53 database
    ''' stadiums.
    ''' </summary>
    Public stadiums_OF2013(0 To 200)() As Byte
    Public stadiumsDB_OF2013(0 To 200)() As Byte
    Public stadiumsDB_Infos_2013(0 To 200)() As Byte
    Public Stadium13 As New PES2013Lib.Stadium13
    Public Stadium13DB As New PES2013Lib.Stadium13DB

#End Region

#Region "Faces / Hair"
    ''' <summary>
    ''' Base faces and hair are read from dt0c.img, and the extra ones from dt0f.img.
    ''' Lire_Faces_List_2013 writes these names into each row's Img column.
    ''' </summary>
    Public Faces_IMG_2013 As String = "dt0c.img"

    ''' <summary>
    ''' The 2,000 base faces use face slots 131 to 2130 and hair slots 4206 to 6205. The face slot
    ''' and hair slot of one row are always 4,075 apart.
    ''' </summary>
    Public NB_Faces_2013 As Integer = 2000
    Public First_Face_Slot_2013 As Integer = 131
    Public First_Hair_Slot_2013 As Integer = 4206
    Public Extra_Faces_IMG_2013 As String = "dt0f.img"
    ''' <summary>
    ''' The 256 extra faces use face slots 156 to 411 and hair slots 1436 to 1691.
    ''' </summary>
    Public NB_ExtraFaces_2013 As Integer = 256
    Public First_ExtraFace_Slot_2013 As Integer = 156
    ''' <summary>
    ''' &amp;H59C is 1436.
    ''' </summary>
    Public First_ExtraHair_Slot_2013 As Integer = &H59C
    Public NB_Faces_Scan_2013 As Integer = 600
#End Region

#Region "Banners 2013"
    ''' <summary>
    ''' Banner previews are entry 3338 of dt07.img. The slot number and file name agree, as in the
    ''' other groups.
    ''' </summary>
    Public Banners_Preview_IMG_2013 As String = "dt07.img"
    Public Banners_Preview_IMG_Search_2013 As String = "*dt07.img"

    ''' <summary>
    ''' 38 base banners.
    ''' </summary>
    Public NB_Banners_Base_2013 As Integer = 38
    Public Slot_Banners_2013 As Integer = 3338
    Public Banners_Preview_Filename_2013 As String = "_3338.bin"
    Public Banners_Preview_Filename_Search_2013 As String = "*_3338.bin"
#End Region

#Region "Logos 2013"
    ''' <summary>
    ''' Both logo counts are 496.
    ''' </summary>
    Public NB_Logos_Base_2013 As Integer = 496
    Public NB_Teams_Logos_128_2013 As Integer = 496

    ''' <summary>
    ''' The flags entry is 77 in the base data and 2739 in the DLC.
    ''' </summary>
    Public Flags_DB_2013 As Integer = 77
    Public Flags_128_Filename_2013 As String = "_77.bin"
    Public Flags_128_Filename_Search_2013 As String = "*_77.bin"

    Public Extra_DLC_Flags_DB_2013 As Integer = 2739
    Public Extra_DLC_Flags_128_Filename_2013 As String = "_2739.bin"
    Public Extra_DLC_Flags_128_Filename_Search_2013 As String = "*_2739.bin"

#End Region

#End Region

#Region "Public Variables For Menu 2013"
    ''' <summary>
    ''' Second set of tables with the same bounds as the first set, except the two stadium tables
    ''' and the callnames table noted below.
    ''' </summary>
    Public players_OF2_2013(0 To NB_Max_Players_OF_2013 + NB_Players_Edited_2013 - 1)() As Byte
    Public nations_OF2_2013(0 To NB_Max_Teams_OF_2013 - 1)() As Byte
    Public nationsDB_OF2_2013(0 To NB_Max_Teams_OF_2013 - 1)() As Byte
    Public rosters_OF2_2013(0 To NB_Max_Teams_OF_2013 - 1)() As Byte
    Public numbers_OF2_2013(0 To NB_Max_Teams_OF_2013 - 1)() As Byte
    Public rosters_numbers_OF2_2013(0 To NB_Max_Teams_OF_2013 - 1)() As Byte
    Public formation_OF2_2013(0 To NB_Max_Teams_OF_2013 - 1)() As Byte
    Public kits_OF2_2013(0 To NB_Max_Teams_OF_2013 - 1)() As Byte
    Public other_OF2_2013(0 To NB_Max_Teams_OF_2013 - 1)() As Byte
    ''' <summary>
    ''' This table is bounded by the 480 team slots, not by the 1,000 entries of
    ''' Teams_Location_OF2013.
    ''' </summary>
    Public Teams_Location_OF2_2013(0 To NB_Max_Teams_OF_2013 - 1)() As Byte
    Public ligues_OF2_2013(0 To 100)() As Byte
    ''' <summary>
    ''' 101 slots, 0 to 100, while stadiums_OF2013 and stadiumsDB_OF2013 have 201. Indices above 100
    ''' have no place here.
    ''' </summary>
    Public stadiums_OF2_2013(0 To 100)() As Byte
    Public stadiumsDB_OF2_2013(0 To 100)() As Byte
    ''' <summary>
    ''' 101 entries each, the same bound as boots_OF2013 and balls_OF2013.
    ''' </summary>
    Public boots_OF2_2013(0 To 100)() As Byte
    Public balls_OF2_2013(0 To 100)() As Byte
    ''' <summary>
    ''' Same 254 bound as nationalities_OF2013, so the same nationality index is valid in both.
    ''' </summary>
    Public nationalities_OF2_2013(0 To NB_Nationalities_DB_2013 - 1)() As Byte
    ''' <summary>
    ''' 2001 slots, 0 to 2000, while callnames_OF2013 has 10001.
    ''' </summary>
    Public callnames_OF2_2013(0 To 2000)() As Byte
    Public Team_Stadium_Name_OF2_2013(0 To NB_Max_Teams_OF_2013 - 1)() As Byte

#End Region

#Region "Fonctions Qui remplissent les tables avec le tables de cfg 2013 "
    '*****************************************************************************************
    '*****************************************************************************************
    '*****************************************************************************************
    Public tb_pos_2013(0 To 13) As String
    ''' <summary>
    ''' The upper bounds 28 and 43 must match the highest index written by Charger_Abilities_2013
    ''' and Charger_Skills_2013. Adding an entry without raising the bound throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public tb_abilities_2013(0 To 28) As String
    ''' <summary>
    ''' 44 entries, 0 to 43, filled by Charger_Skills_2013. Before that sub runs, every entry is
    ''' Nothing.
    ''' </summary>
    Public tb_skills_2013(0 To 43) As String
    '*****************************************************************************************
    Sub Charger_Skills_2013()
        ' 18 "P" entries (0 to 17), then 26 "S" entries (18 to 43).
        tb_skills_2013(0) = "P01 Classic N°10"
        ' For a "P" entry, the number in its label is the index plus one; for example, index 9 is
        ' "P10".
        tb_skills_2013(1) = "P02 Anchor Man"
        tb_skills_2013(2) = "P03 Trickster"
        tb_skills_2013(3) = "P04 Darting Run"
        tb_skills_2013(4) = "P05 Mazing Run"
        tb_skills_2013(5) = "P06 Pinpoint Pass"
        tb_skills_2013(6) = "P07 Early Cross"
        tb_skills_2013(7) = "P08 Box-to-Box"
        tb_skills_2013(8) = "P09 Incisive Run"
        tb_skills_2013(9) = "P10 Long Ranger"
        tb_skills_2013(10) = "P11 Enforcer"
        tb_skills_2013(11) = "P12 Goal Poacher"
        tb_skills_2013(12) = "P13 Dummy Runner"
        tb_skills_2013(13) = "P14 Free Roaming"
        tb_skills_2013(14) = "P15 Talisman"
        tb_skills_2013(15) = "P16 Fox In The Box"
        tb_skills_2013(16) = "P17 Offensive Fullback"
        tb_skills_2013(17) = "P18 Track Back"
        ' For an "S" entry, the number in its label is the index minus 17; for example, index 25
        ' is "S08".
        tb_skills_2013(18) = "S01 One-Touch Play"
        tb_skills_2013(19) = "S02 Outside Curve"
        tb_skills_2013(20) = "S03 Long Throw"
        tb_skills_2013(21) = "S04 Super-Sub"
        tb_skills_2013(22) = "S05 Speed Merchant"
        tb_skills_2013(23) = "S06 Long Range Drive"
        tb_skills_2013(24) = "S07 Shoulder Feint Skills"
        tb_skills_2013(25) = "S08 Turning Skills"
        tb_skills_2013(26) = "S09 Roulette Skills"
        tb_skills_2013(27) = "S10 Flip Flap Skills"
        tb_skills_2013(28) = "S11 Flicking Skills"
        tb_skills_2013(29) = "S12 Scissors Skills"
        tb_skills_2013(30) = "S13 Step On Skills"
        tb_skills_2013(31) = "S14 Deft Touch Skills"
        tb_skills_2013(32) = "S15 Knuckle Shot"
        tb_skills_2013(33) = "S16 Jumping Volley"
        tb_skills_2013(34) = "S17 Scissor Kick"
        tb_skills_2013(35) = "S18 Heel Flick"
        tb_skills_2013(36) = "S19 Weighted Pass"
        tb_skills_2013(37) = "S20 Double Touch"
        tb_skills_2013(38) = "S21 Run Around"
        tb_skills_2013(39) = "S22 Sombrero"
        tb_skills_2013(40) = "S23 180 Drag"
        tb_skills_2013(41) = "S24 Lunging Tackle"
        tb_skills_2013(42) = "S25 Diving Header"
        tb_skills_2013(43) = "S26 GK Long Throw"

    End Sub
    '*****************************************************************************************

    '*****************************************************************************************
    Sub Charger_Abilities_2013()
        ' Each call writes the same 29 slots with the same text, so calling it again leaves the
        ' table unchanged.
        tb_abilities_2013(0) = "Attack"
        tb_abilities_2013(1) = "Defence"
        tb_abilities_2013(2) = "Header Accuracy"
        tb_abilities_2013(3) = "Dribble Accuracy"
        tb_abilities_2013(4) = "Short Pass Accuracy"
        tb_abilities_2013(5) = "Short Pass Speed"
        tb_abilities_2013(6) = "Long Pass Accuracy"
        tb_abilities_2013(7) = "Long Pass Speed"
        tb_abilities_2013(8) = "Shot Accuracy"
        tb_abilities_2013(9) = "Place Kicking"
        tb_abilities_2013(10) = "Swerve"
        tb_abilities_2013(11) = "Ball Control"
        tb_abilities_2013(12) = "Weak Foot Accuracy"
        tb_abilities_2013(13) = "Weak Foot Usage"
        tb_abilities_2013(14) = "Goal Keeping Skills"
        tb_abilities_2013(15) = "Responsiveness"
        tb_abilities_2013(16) = "Explosive Power"
        tb_abilities_2013(17) = "Dribble Speed"
        tb_abilities_2013(18) = "Top Speed"
        tb_abilities_2013(19) = "Body Balance"
        tb_abilities_2013(20) = "Stamina"
        tb_abilities_2013(21) = "Kicking Power"
        tb_abilities_2013(22) = "Jump"
        tb_abilities_2013(23) = "Injury"
        tb_abilities_2013(24) = "ATK Awareness"
        tb_abilities_2013(25) = "DEF Awareness"
        tb_abilities_2013(26) = "Form"
        tb_abilities_2013(27) = "Tenacity"
        tb_abilities_2013(28) = "Teamwork"
    End Sub

    '*****************************************************************************************
    Sub Charger_Positions_2013()
        ' The array index is the position code shown in the trailing comments.
        tb_pos_2013(0) = "GK"          '0
        ' Like the other Charger subs, this overwrites fixed slots, so calling it more than once
        ' is harmless.
        tb_pos_2013(1) = "SW"          '1
        tb_pos_2013(2) = "CB"          '2
        tb_pos_2013(3) = "LB"          '3
        tb_pos_2013(4) = "RB"          '4
        tb_pos_2013(5) = "DMF"         '5
        tb_pos_2013(6) = "CMF"         '6
        tb_pos_2013(7) = "LMF"         '7
        tb_pos_2013(8) = "RMF"         '8
        tb_pos_2013(9) = "AMF"         '9
        tb_pos_2013(10) = "LWF"     '10 OK
        tb_pos_2013(11) = "RWF"     '11 OK
        tb_pos_2013(12) = "SS"      '12 OK
        tb_pos_2013(13) = "CF"      '13 OK

    End Sub

#End Region

#Region "DLC_Version 2013"

    ''' <summary>
    ''' Turns the DLC version word of an option file into text.
    ''' </summary>
    Public Function Get_DLC_Version_OF2013(ByVal source() As Byte) As String

        ' Version starts empty, and each branch below assigns a fixed string literal. A caller
        ' always gets either one of seven exact strings or "".
        Dim Version As String = ""
        ' Reads the two bytes at 788 and 789, low byte first. For example, 0x58 0x02 gives 600,
        ' which gives "6.00". The buffer needs at least 790 bytes, or BitConverter throws.
        Dim vs As UShort = BitConverter.ToUInt16(source, 788)

        ' Only exact hundreds from 0 to 600 map to a version. Any other value returns an empty
        ' string.
        If vs = 0 Then
            Version = "0.00"
        ElseIf vs = 100 Then
            Version = "1.00"
        ElseIf vs = 200 Then
            Version = "2.00"
        ElseIf vs = 300 Then
            Version = "3.00"
        ElseIf vs = 400 Then
            Version = "4.00"
        ElseIf vs = 500 Then
            Version = "5.00"
        ElseIf vs = 600 Then
            Version = "6.00"
        End If

        ' A caller that stores this result in Version_DLC_OF_2013 gets exactly "5.00" or "6.00"
        ' for the two word values that LireIDTeams_2013 and LireLogos_2013 test.
        Return Version

    End Function
#End Region

#Region "Game_Version 2013"

    ''' <summary>
    ''' Reads the game version from the single byte at 800, so the buffer needs at least 801 bytes.
    ''' Only 100 to 104 map to "1.00" to "1.04"; anything else returns an empty string.
    ''' </summary>
    Public Function Get_Game_Version_OF2013(ByVal source() As Byte) As String
        Dim Version As String = ""
        ' source(800) throws IndexOutOfRangeException for a buffer of 800 bytes or fewer, and
        ' NullReferenceException if source is Nothing.
        Dim vs As Byte = source(800)

        ' There is no Case Else, so 0 to 99 and 105 to 255 keep the empty string. For example, 103
        ' gives "1.03".
        Select Case vs
            Case 100 : Version = "1.00"
            Case 101 : Version = "1.01"
            Case 102 : Version = "1.02"
            Case 103 : Version = "1.03"
            Case 104 : Version = "1.04"
        End Select

        Return Version
    End Function
#End Region

#Region "LireIDTeam 2013"

    ''' <summary>
    ''' Fills Table_ID_Teams_2013 from the teams cfg. The first line is a header and is skipped.
    ''' Index is the line number minus one, so the first data row gets 0.
    ''' </summary>
    Public Sub LireIDTeams_2013()

        ' Clear removes the rows but keeps the columns. The file is opened after this, so if
        ' opening fails, the table is left empty rather than holding its old rows.
        Main_Form.Table_ID_Teams_2013.Clear()
        Dim ligne As String
        Dim i As Integer

        ' DLC 5.00 and 6.00 both read the DLC 6 team list.
        Select Case Version_DLC_OF_2013
            Case "5.00", "6.00" : Path_ID_Teams_2013_cfg = Path_ID_Teams_DLC_6_2013_cfg
            Case Else : Path_ID_Teams_2013_cfg = Path_ID_Teams_2013_cfg
        End Select

        ' Encoding.Default is the system ANSI code page. The file has to be saved in that code
        ' page for accented names to read correctly.
        Using objReader As New System.IO.StreamReader(Path_ID_Teams_2013_cfg, System.Text.Encoding.Default)

        ' i counts every line read, including the header.
        i = 0
        Do While Not objReader.EndOfStream

            ligne = objReader.ReadLine()

            If i > 0 Then

                row = Main_Form.Table_ID_Teams_2013.NewRow()
                ' Each line needs at least four ';'-separated fields, and later fields are
                ' ignored. A shorter line throws IndexOutOfRangeException on tb(3).
                Dim tb = Split(ligne, ";")
                ' Each field goes in as text. A column with a numeric type converts it on
                ' assignment and throws if the text is not a number.
                row("Index") = i - 1
                row("Index_Team") = tb(0)
                row("ID") = tb(1)
                row("Name") = tb(2)
                row("Real_Name") = tb(3)
                Main_Form.Table_ID_Teams_2013.Rows.Add(row)
            End If

            i = i + 1
        Loop

        End Using

    End Sub
#End Region

#Region "LireNationalite 2013"

    ''' <summary>
    ''' Reads exactly NB_Nationalities_DB_2013 (254) lines with no header, and any lines after that
    ''' are ignored. Index is 0-based.
    ''' </summary>
    Public Sub LireNationalite_2013()
        Main_Form.Table_Nationalites_2013.Clear()
        Dim ligne As String
        '            1           Japan
        '            2           Korea
        '            3           England
        '            4           Scotland
        '            5           Ireland
        '            6           Wales
        '            7           France
        '            8           Spain
        '            9           Portugal
        '           10           Italy
        '           11           Germany
        '           12           Brazil
        '           13           Argentina
        '           14           Uruguay
        '           15           Holland
        '           16           Belgicum
        '           17           Luxembourg
        '           18           Switzerland
        '           19           Norway
        '           20           Sweden
        '           21           Finland
        '           22           Denmark
        '           23           Iceland
        '           24           Austria
        '           25           Poland
        '           26           Republic of Czech
        '           27           Slovakia
        '           28           Republic of Bonia and Herzegovina
        '           29           Croatia
        '           30           Serbia
        '           31           Slovenia
        '           32           Montenegro
        '           33           Hungary
        '           34           Greece
        '           35           Romania
        '           36           Turkey
        '           37           Albania
        '           38           Russia

        Using objReader As New System.IO.StreamReader(Path_Nationalities_2013_cfg, System.Text.Encoding.Default)
        Dim i As Integer

        ' The count is fixed and does not depend on EndOfStream, so lines after the 254th are
        ' never read. Past the end of the file ReadLine returns Nothing, so a shorter file fails
        ' on the field reads.
        For i = 0 To NB_Nationalities_DB_2013 - 1
            ligne = objReader.ReadLine()
            row = Main_Form.Table_Nationalites_2013.NewRow()
            ' Index is the line position, 0 to 253, and does not depend on the ID in field 0.
            row("Index") = i
            ' Each line needs 23 ';'-separated fields, 0 to 22. A shorter line throws on the first
            ' missing one.
            Dim tb = Split(ligne, ";")
            row("ID") = tb(0)
            row("Name_English") = tb(1)
            row("Name_French") = tb(2)
            row("Name_German") = tb(3)
            row("Name_Italian") = tb(4)
            row("Name_Spanish") = tb(5)
            row("Name_Japanese") = tb(6)
            row("Name_Korean") = tb(7)
            row("Name_Chinese") = tb(8)
            row("Name_USA") = tb(9)
            row("Name_Polish") = tb(10)
            row("Name_Portugues") = tb(11)
            row("Name_Mexican") = tb(12)
            row("Name_Russian") = tb(13)
            row("Name_Greek") = tb(14)
            row("Name_Swedish") = tb(15)
            row("Name_Dutch") = tb(16)
            row("Name_Brasilian") = tb(17)
            row("Name_Turkish") = tb(18)
            row("Name_Unk") = tb(19)
            row("Name_Arabic") = tb(20)
            row("Nationalite_PSD") = tb(21)
            row("Flag_PSD") = tb(22)
            Main_Form.Table_Nationalites_2013.Rows.Add(row)
        Next


        End Using
        ' Copy duplicates both the columns and the rows. Table_Nationalites_2012_OF2 gets its own
        ' copy, so later edits to either table do not reach the other.
        Main_Form.Table_Nationalites_2012_OF2 = Main_Form.Table_Nationalites_2013.Copy

    End Sub
#End Region

#Region "LireLogos 2013"

    ''' <summary>
    ''' Fills Table_Logos_2013. The first line is a header and is skipped. Index counts data rows
    ''' only, from 0.
    ''' </summary>
    Public Sub LireLogos_2013()
        ' The table is cleared before the path is chosen and the file opened, so a missing file
        ' leaves it empty.
        Main_Form.Table_Logos_2013.Clear()

        Dim ligne As String

        ' Same rule as the team list: DLC 5.00 and 6.00 read the DLC 6 logo list.
        Select Case Version_DLC_OF_2013
            Case "5.00", "6.00" : Path_Logos_2013_cfg = Path_Logos_DLC_6_2013_cfg
            Case Else : Path_Logos_2013_cfg = Path_Logos_2013_cfg
        End Select

        Using objReader As New System.IO.StreamReader(Path_Logos_2013_cfg, System.Text.Encoding.Default)
        ' idx counts data rows and ii counts all lines. Past the header they differ by one; for
        ' example, the fourth line of the file has ii = 3 and idx = 2.
        Dim idx As Integer = 0
        Dim ii As Integer = 0

        Do While Not objReader.EndOfStream

            ligne = objReader.ReadLine()

            If ii > 0 Then

                row = Main_Form.Table_Logos_2013.NewRow()

                ' Lines are "ID=Slot", split on '=' rather than ';'. A line without '=' throws on
                ' tb(1).
                Dim tb = Split(ligne, "=")
                ' For a line "12=35", ID is "12" and Slot is "35". Any text after a second '=' is
                ' ignored.
                row("ID") = tb(0)
                row("Slot") = tb(1)
                row("Index") = idx
                Main_Form.Table_Logos_2013.Rows.Add(row)
                idx = idx + 1

            End If
            ii = ii + 1
        Loop

        End Using


    End Sub

#End Region

#Region "LireBoots 2013"

    ''' <summary>
    ''' Fills Table_Boots_2013 from the boots cfg. There is no header, and each line needs 12
    ''' ';'-separated fields.
    ''' </summary>
    Public Sub LireBoots_2013()

        ' Cleared before the file is opened, as in the other loaders, so a failed open leaves the
        ' table empty.
        Main_Form.Table_Boots_2013.Clear()
        Dim ligne As String
        Using objReader As New System.IO.StreamReader(Path_Boots_2013_cfg, System.Text.Encoding.Default)
        Dim idx As Integer
        idx = 0
        Do While Not objReader.EndOfStream
            ligne = objReader.ReadLine
            row = Main_Form.Table_Boots_2013.NewRow()
            ' The loop runs until EndOfStream, so every line is read. A trailing empty line splits
            ' into a single empty field and throws on tb(1).
            Dim tb = Split(ligne, ";")
            ' Index starts at 1 here and for balls. Nationalities, callnames and chants start at
            ' 0.
            row("Index") = idx + 1
            row("ID") = tb(0)
            row("Nom") = tb(1)
            row("Shot_Power") = tb(2)
            row("Shot_Accuracy") = tb(3)
            row("Acceleration") = tb(4)
            row("Top_Speed") = tb(5)
            row("Swerve") = tb(6)
            row("Material") = tb(7)
            row("Color") = tb(8)
            row("Order") = tb(9)
            row("Brand") = tb(10)
            row("Location") = tb(11)
            Main_Form.Table_Boots_2013.Rows.Add(row)
            idx = idx + 1
        Loop

        End Using

    End Sub
#End Region

#Region "LireBalls 2013"

    ''' <summary>
    ''' Fills Table_Balls_2013. There is no header, each line needs 4 ';'-separated fields, and
    ''' Index is 1-based.
    ''' </summary>
    Public Sub LireBalls_2013()

        Main_Form.Table_Balls_2013.Clear()
        Dim ligne As String
        Using objReader As New System.IO.StreamReader(Path_Balls_2013_cfg, System.Text.Encoding.Default)
        Dim idx As Integer
        idx = 0
        Do While Not objReader.EndOfStream
            ligne = objReader.ReadLine
            row = Main_Form.Table_Balls_2013.NewRow()
            ' Fields after the fourth are ignored, and an empty line throws on tb(1). The first
            ' line becomes Index 1, the tenth Index 10.
            Dim tb = Split(ligne, ";")
            row("Index") = idx + 1
            row("ID") = tb(0)
            row("Nom") = tb(1)
            row("Brand") = tb(2)
            row("Visible") = tb(3)
            Main_Form.Table_Balls_2013.Rows.Add(row)
            idx = idx + 1
        Loop

        End Using

    End Sub
#End Region

#Region "LireCallnames 2013"
    ''' <summary>
    ''' Fills Table_Callnames_2013 from one language file. There is no header, each line needs 8
    ''' ';'-separated fields, and Index is 0-based.
    ''' </summary>
    Public Sub Lire_Callnames_OF_2013(ByVal country As String)
        Main_Form.Table_Callnames_2013.Clear()
        Dim ligne As String
        Dim path As String = ""
        ' The match is on exact text. Any country not listed, including an empty string, reads the
        ' English file, the same language as the default of Callnames_Country_OF2013.
        Select Case country
            Case "Brasilian" : path = Path_Callnames_Brasilian_2013_cfg
            Case "English" : path = Path_Callnames_English_2013_cfg
            Case "French" : path = Path_Callnames_French_2013_cfg
            Case "German" : path = Path_Callnames_German_2013_cfg
            Case "Greek" : path = Path_Callnames_Greek_2013_cfg
            Case "Italian" : path = Path_Callnames_Italian_2013_cfg
            Case "Japanese" : path = Path_Callnames_Japanese_2013_cfg
            Case "Mexican" : path = Path_Callnames_Mexican_2013_cfg
            Case "Portuguese" : path = Path_Callnames_Portuguese_2013_cfg
            Case "Spanish" : path = Path_Callnames_Spanish_2013_cfg
            Case Else : path = Path_Callnames_English_2013_cfg
        End Select

        ' This file and the chants file are read as UTF-8, while the other cfg files use the ANSI
        ' code page. Each file has to be saved in the encoding its loader uses.
        Using objReader As New System.IO.StreamReader(path, System.Text.Encoding.UTF8)
        Dim idx As Integer
        idx = 0
        Do While Not objReader.EndOfStream
            ligne = objReader.ReadLine
            row = Main_Form.Table_Callnames_2013.NewRow()

            ' Fields 2 to 7 go to Slot1 to Slot6, so a line with one field missing or added shifts
            ' every slot after it.
            Dim tb = Split(ligne, ";")
            ' Index is the 0-based line number; for example, the tenth line gets 9.
            row("Index") = idx
            row("ID") = tb(0)
            row("Callname") = tb(1)
            row("Slot1") = tb(2)
            row("Slot2") = tb(3)
            row("Slot3") = tb(4)
            row("Slot4") = tb(5)
            row("Slot5") = tb(6)
            row("Slot6") = tb(7)

            Main_Form.Table_Callnames_2013.Rows.Add(row)
            idx = idx + 1
        Loop
        End Using

    End Sub


#End Region

#Region "LireChants 2013"

    ''' <summary>
    ''' Fills Table_Chants_2013. There is no header, each line needs 3 ';'-separated fields, and
    ''' Index is 0-based.
    ''' </summary>
    Public Sub LireChants_2013()

        Main_Form.Table_Chants_2013.Clear()
        Dim ligne As String
        Using objReader As New System.IO.StreamReader(Path_Chants_2013_cfg, System.Text.Encoding.UTF8)
        Dim i As Integer
        i = 0
        Do While Not objReader.EndOfStream
            ligne = objReader.ReadLine()
            row = Main_Form.Table_Chants_2013.NewRow()
            ' An empty line, including a trailing one, splits into a single field and throws on
            ' tb(1). Fields after the third are ignored.
            Dim tb = Split(ligne, ";")
            row("Index") = i
            row("ID") = tb(0)
            row("Pattern_Slot") = tb(1)
            row("Pattern_Teams") = tb(2)
            Main_Form.Table_Chants_2013.Rows.Add(row)
            i = i + 1
        Loop
        End Using

    End Sub

#End Region

#Region "Faces 2013"

    ''' <summary>
    ''' Builds Table_Faces with one row per base face and one per extra face. The default face names
    ''' come line by line from the two cfg files.
    ''' </summary>
    Public Sub Lire_Faces_List_2013()

        ' Both files must exist. If either is missing, nothing is read and the table keeps its
        ' previous rows; only the missing files are logged.
        If ExistFile(Path_Faces_2013_cfg) = True And ExistFile(Path_Extra_Faces_2013_cfg) = True Then

            ' Both readers stay open for the whole loop. The base reader advances only on base
            ' rows and the extra reader only on extra rows, so each file is read in order from its
            ' first line.
            Using objReader As New System.IO.StreamReader(Path_Faces_2013_cfg, System.Text.Encoding.Default)
            Using objReader1 As New System.IO.StreamReader(Path_Extra_Faces_2013_cfg, System.Text.Encoding.Default)
            ' Clear runs only after both readers have opened. If either constructor throws, the
            ' table still holds its earlier rows.
            Main_Form.Table_Faces.Clear()

            ' ex is the position within the extra range, and it equals i − 2000 on every extra
            ' row.
            Dim ex As Integer = 0
            ' 2000 + 256 = 2256 rows, indices 0 to 2255. Base faces come first, then extra faces.
            For i As Integer = 0 To NB_Faces_2013 + NB_ExtraFaces_2013 - 1

                row = Main_Form.Table_Faces.NewRow()
                ' The two Case ranges together cover every i of the loop, 0 to 1999 and 2000 to
                ' 2255, so every row added gets its slots set.
                Select Case i
                    Case 0 To NB_Faces_2013 - 1
                        ' For example, i = 5 gives face slot 131 + 5 = 136 and hair slot 4206 + 5
                        ' = 4211.
                        row("SlotFace") = i + First_Face_Slot_2013
                        row("NomFace") = "-"
                        ' The name and index columns for face and hair start as "-" and empty
                        ' text. Only DefaultFace comes from the file.
                        row("IndexFace") = ""
                        row("SlotHair") = i + First_Hair_Slot_2013
                        row("NomHair") = "-"
                        row("IndexHair") = ""
                        ' Exactly one line is read per base face, so 2000 lines in all, and later
                        ' lines in the file are ignored.
                        row("DefaultFace") = objReader.ReadLine()
                        ' index equals i, so base rows are 0 to 1999 and extra rows are 2000 to
                        ' 2255, in the order they are added.
                        row("index") = i
                        ' Img tells the two kinds of row apart: dt0c.img for base rows, dt0f.img
                        ' for extra rows.
                        row("Img") = Faces_IMG_2013

                    ' ex restarts at 0 for the extra range. For example, i = 2000 gives face slot
                    ' 156 and hair slot 1436.
                    Case NB_Faces_2013 To NB_Faces_2013 + NB_ExtraFaces_2013 - 1
                        row("SlotFace") = ex + First_ExtraFace_Slot_2013
                        row("NomFace") = "-"
                        row("IndexFace") = ""
                        row("SlotHair") = ex + First_ExtraHair_Slot_2013
                        row("NomHair") = "-"
                        row("IndexHair") = ""
                        ' The extra faces file supplies one line per extra face, 256 in all.
                        row("DefaultFace") = objReader1.ReadLine()
                        row("index") = i
                        row("Img") = Extra_Faces_IMG_2013
                        ex = ex + 1
                End Select
                Main_Form.Table_Faces.Rows.Add(row)
            Next

            End Using
            End Using


        Else
            ' Each missing file is checked and logged on its own, so one call can log both.
            If ExistFile(Path_Faces_2013_cfg) = False Then MyLog.Write(Path_Faces_2013_cfg & "doesn't exist", cLog.LEVEL._ERROR)
            If ExistFile(Path_Extra_Faces_2013_cfg) = False Then MyLog.Write(Path_Extra_Faces_2013_cfg & "doesn't exist", cLog.LEVEL._ERROR)
        End If

    End Sub
#End Region

#Region "DB 2013"

    ''' <summary>
    ''' Finds a team's Index in Table_Teams_2013 by ID. Returns an empty string when no row matches,
    ''' and the first row's Index when IDs repeat.
    ''' </summary>
    Public Function Find_Index_Team_2013(ByVal ID_Team As Integer) As String

        ' The DataView filters the table in place; no rows are copied. dv(0) is the first matching
        ' row in the table's own order, since no Sort is set.
        Dim dv As New DataView
        dv.Table = Main_Form.Table_Teams_2013
        Dim i As String = ID_Team.ToString
        ' The ID is an Integer, so its text holds only digits and a sign and cannot break the
        ' quoted literal. The same holds in the lookups below.
        dv.RowFilter = "ID =  '" & i & "' "

        ' A miss returns "", not a number, so callers have to test for "" before converting the
        ' result.
        If dv.Count = 0 Then
            Return ""
        End If

        ' Index goes through CInt and back to text, so callers get either digits or an empty
        ' string.
        Return CInt(dv(0)("Index")).ToString

    End Function
#Region "Cette fonction cherche et affiche l'index dans la table ID_Teams de l'ID Team correspondante 2013"

    ''' <summary>
    ''' Same lookup against Table_ID_Teams_2013, whose Index is the 0-based data row set by
    ''' LireIDTeams_2013.
    ''' </summary>
    Public Function Find_Index_IDTeam2_2013(ByVal ID_Team As Integer) As String

        ' Table_ID_Teams_2013 is the list built by LireIDTeams_2013. A match returns its data row
        ' number; for example, "1" for the third line of the team file.
        Dim dv As New DataView
        dv.Table = Main_Form.Table_ID_Teams_2013
        Dim i As String = ID_Team.ToString
        dv.RowFilter = "ID =  '" & i & "' "

        If dv.Count = 0 Then
            Return ""
        End If

        ' CInt throws InvalidCastException if the matched row's Index is DBNull.
        Return CInt(dv(0)("Index")).ToString

    End Function


#End Region

#Region "Cette fonction cherche et affiche l'index dans la table formations de l'ID Team correspondante 2013"

    ''' <summary>
    ''' Same lookup against Table_Formations_2013: an empty string when no match, the first row when
    ''' IDs repeat.
    ''' </summary>
    Public Function Find_Index_Formation_2013(ByVal ID_Team As Integer) As String

        Dim dv As New DataView
        ' Table_Formations_2013 needs ID and Index columns for the filter and the result.
        dv.Table = Main_Form.Table_Formations_2013
        Dim i As String = ID_Team.ToString
        dv.RowFilter = "ID =  '" & i & "' "

        If dv.Count = 0 Then
            Return ""
        End If

        Return CInt(dv(0)("Index")).ToString

    End Function


#End Region

#Region "Cette fonction cherche et affiche l'index dans la table rosters de l'ID Team correspondante 2013"

    ''' <summary>
    ''' Same lookup against Table_Rosters_2013.
    ''' </summary>
    Public Function Find_Index_Rosters_2013(ByVal ID_Team As Integer) As String

        Dim dv As New DataView
        dv.Table = Main_Form.Table_Rosters_2013
        Dim i As String = ID_Team.ToString
        dv.RowFilter = "ID =  '" & i & "' "

        If dv.Count = 0 Then
            Return ""
        End If

        Return CInt(dv(0)("Index")).ToString

    End Function

#End Region

#Region "Cette fonction cherche et affiche l'index dans la table Kits de l'ID Team correspondante 2013"

    ''' <summary>
    ''' Same lookup against Table_Kits_2013.
    ''' </summary>
    Public Function Find_Index_Kits_2013(ByVal ID_Team As Integer) As String

        Dim dv As New DataView
        dv.Table = Main_Form.Table_Kits_2013
        Dim i As String = ID_Team.ToString
        ' Same pattern as the other lookups: for ID 7 whose first matching row has Index 12, the
        ' result is "12".
        dv.RowFilter = "ID =  '" & i & "' "

        If dv.Count = 0 Then
            Return ""
        End If

        Return CInt(dv(0)("Index")).ToString

    End Function

#End Region

#End Region

#Region "Fonctions pour remplir les tables Formations 2013"

#Region "Cette fonction cherche et affiche l'index dans la table des team order base, de l'ID Team order Base correspondante 2013"
    ''' <summary>
    ''' Order_Base is compared as an unquoted number. Returns -1, not an empty string, when no row
    ''' matches.
    ''' </summary>
    Public Function Find_IndexTeam_With_Order_Base_2013(ByVal Order_Base As Integer) As Integer

        ' Order_Base is an Integer, so the unquoted text is a plain number, for example
        ' "Order_Base = 42 ". A negative value gives "Order_Base = -3 ", which is still a valid
        ' filter.
        Dim dv As New DataView
        dv.Table = Main_Form.Table_Teams_2013
        dv.RowFilter = "Order_Base = " & Order_Base & " "

        If dv.Count = 0 Then
            ' -1 can never be a row index, so it marks the miss. Callers have to check for it
            ' before using the value as an index.
            Return -1
        End If

        ' CInt throws InvalidCastException if the matched row's Index is DBNull.
        Dim indexTm As Integer = CInt(dv(0)("Index"))
        Return indexTm


    End Function

#End Region


    ''' <summary>
    ''' Resets the formation work tables to 32 blank rows each. IDLigne equals the row position, 0
    ''' to 31.
    ''' </summary>
    Public Sub Remplir_Tables_Formations_OF2013()

        ' These four tables are cleared first, so after the call each of them holds exactly the 32
        ' rows added below.
        Main_Form.TableFormationTMPImport_OF2_2013.Clear()
        Main_Form.TableFormationListPlayer_2013.Clear()
        Main_Form.TableFormationTmpOF1_2013.Clear()
        Main_Form.TableFormationTmp_OF2_2013.Clear()

        ' This table holds only the player ID, number, index and row position, all 0 except
        ' IDLigne.
        For i As Integer = 0 To 31
            Arow = Main_Form.TableFormationListPlayer_2013.NewRow
            Arow("IDJoueur") = 0
            Arow("N°") = 0
            Arow("Index") = 0
            Arow("IDLigne") = i
            Main_Form.TableFormationListPlayer_2013.Rows.Add(Arow)
        Next i

        ' The import table has positions for the normal plan and plans A and B (suffixes PA and
        ' PB), plus the tactic columns for each plan.
        For i As Integer = 0 To 31
            Arow = Main_Form.TableFormationTMPImport_OF2_2013.NewRow
            Arow("Nom") = ""
            Arow("N°") = 0
            Arow("IDJoueur") = 0
            Arow("Index") = 0
            Arow("IDLigne") = i
            Arow("PositionEnre") = ""
            Arow("PlayerPositionX") = 0
            Arow("PlayerPositionY") = 0
            Arow("PlayerPosition") = 0

            Arow("FKL") = 0
            Arow("FKS") = 0
            Arow("FK2") = 0
            Arow("CKL") = 0
            Arow("CKR") = 0
            Arow("Pen") = 0
            Arow("Cap") = 0
            Arow("GamePlanB") = 0
            Arow("GamePlanA") = 0
            Arow("GamePlanY") = 0
            Arow("GamePlanX") = 0
            Arow("OverlapCB") = 0
            Arow("JoueurMontantAttaque") = 0
            Arow("ModifierPlanJeu") = 0
            Arow("ChgtAD") = 0
            Arow("LigneArriereN") = 0
            Arow("HorsJeuN") = 0
            Arow("PlayerPositionXPA") = 0
            Arow("PlayerPositionYPA") = 0
            Arow("PlayerPositionPA") = 0
            Arow("PlayerPositionXPB") = 0
            Arow("PlayerPositionYPB") = 0
            Arow("PlayerPositionPB") = 0
            Arow("LigneArriereA") = 0
            Arow("HorsJeuA") = 0
            Arow("LigneArriereB") = 0
            Arow("HorsJeuB") = 0

            ' These two columns start at 255, while every other numeric column starts at 0 and the
            ' text columns start empty.
            Arow("JoueurMontantAttaque2") = 255
            Arow("JoueurMontantAttaque3") = 255

            ' RelinkID and ActivCL start as empty text, not 0.
            Arow("RelinkID") = ""
            Arow("ActivCL") = ""

            Arow("PlayerSupport") = 0
            Arow("SupportRange") = 0
            Arow("PositionSwitch") = 0
            Arow("AttackingStyle") = 0
            Arow("Pressing") = 0
            Arow("DefensiveLine") = 0
            Arow("Compactness") = 0
            Arow("DefensiveStrategy") = 0

            Arow("PlayerSupportPA") = 0
            Arow("SupportRangePA") = 0
            Arow("PositionSwitchPA") = 0
            Arow("AttackingStylePA") = 0
            Arow("PressingPA") = 0
            Arow("DefensiveLinePA") = 0
            Arow("CompactnessPA") = 0
            Arow("DefensiveStrategyPA") = 0

            Arow("PlayerSupportPB") = 0
            Arow("SupportRangePB") = 0
            Arow("PositionSwitchPB") = 0
            Arow("AttackingStylePB") = 0
            Arow("PressingPB") = 0
            Arow("DefensiveLinePB") = 0
            Arow("CompactnessPB") = 0
            Arow("DefensiveStrategyPB") = 0

            Main_Form.TableFormationTMPImport_OF2_2013.Rows.Add(Arow)
        Next i

        For i As Integer = 0 To 31
            ' This table holds four position sets, PT1 to PT4, each an X, a Y and a position
            ' value, all starting at 0.
            Arow = Main_Form.TableFormationTmp_OF2_2013.NewRow
            Arow("Nom") = ""
            Arow("N°") = 0
            Arow("IDJoueur") = 0
            Arow("Index") = 0
            Arow("IDLigne") = i
            Arow("PositionEnre") = ""
            Arow("PlayerPositionX_PT1") = 0
            Arow("PlayerPositionY_PT1") = 0
            Arow("PlayerPosition_PT1") = 0

            Arow("PlayerPositionX_PT2") = 0
            Arow("PlayerPositionY_PT2") = 0
            Arow("PlayerPosition_PT2") = 0

            Arow("PlayerPositionX_PT3") = 0
            Arow("PlayerPositionY_PT3") = 0
            Arow("PlayerPosition_PT3") = 0

            Arow("PlayerPositionX_PT4") = 0
            Arow("PlayerPositionY_PT4") = 0
            Arow("PlayerPosition_PT4") = 0

            Main_Form.TableFormationTmp_OF2_2013.Rows.Add(Arow)
        Next i

        For i As Integer = 0 To 31
            ' Unlike the import table, this one has AttackArrow, Defence and Marking columns for
            ' each plan. It has no tactic columns and no columns that start at 255.
            Arow = Main_Form.TableFormationTmpOF1_2013.NewRow
            Arow("Nom") = ""
            Arow("N°") = 0
            Arow("Index") = 0
            Arow("IDJoueur") = 0
            Arow("IDLigne") = i
            Arow("PositionEnre") = ""
            Arow("PlayerPositionX") = 0
            Arow("PlayerPositionY") = 0
            Arow("PlayerPosition") = 0
            Arow("AttackArrow") = 0
            Arow("Defence") = 0
            Arow("Marking") = 0
            Arow("FKL") = 0
            Arow("FKS") = 0
            Arow("FK2") = 0
            Arow("CKL") = 0
            Arow("CKR") = 0
            Arow("Pen") = 0
            Arow("Cap") = 0
            Arow("GamePlanB") = 0
            Arow("GamePlanA") = 0
            Arow("GamePlanY") = 0
            Arow("GamePlanX") = 0
            Arow("OverlapCB") = 0
            Arow("JoueurMontantAttaque") = 0
            Arow("ModifierPlanJeu") = 0
            Arow("ChgtAD") = 0
            Arow("LigneArriereN") = 0
            Arow("HorsJeuN") = 0
            Arow("PlayerPositionXPA") = 0
            Arow("PlayerPositionYPA") = 0
            Arow("PlayerPositionPA") = 0
            Arow("AttackArrowPA") = 0
            Arow("DefencePA") = 0
            Arow("MarkingPA") = 0
            Arow("PlayerPositionXPB") = 0
            Arow("PlayerPositionYPB") = 0
            Arow("PlayerPositionPB") = 0
            Arow("AttackArrowPB") = 0
            Arow("DefencePB") = 0
            Arow("MarkingPB") = 0
            Arow("LigneArriereA") = 0
            Arow("HorsJeuA") = 0
            Arow("LigneArriereB") = 0
            Arow("HorsJeuB") = 0

            Main_Form.TableFormationTmpOF1_2013.Rows.Add(Arow)
        Next i

        For i As Integer = 0 To 31
            ' TableShowOF2 gets 32 rows with IDLigne 0 to 31, with the same blank values as the
            ' list table.
            Arow = Main_Form.TableShowOF2.NewRow
            Arow("Nom") = ""
            Arow("IDJoueur") = 0
            Arow("Index") = 0
            Arow("N°") = 0
            Arow("IDLigne") = i
            Main_Form.TableShowOF2.Rows.Add(Arow)
        Next i

    End Sub

#End Region

End Module
