''' <summary>
''' Holds shared settings and layout constants for a PES2010 edit file: default names and folders,
''' the expected total size, record counts, the byte offset where each table starts and the length
''' of one record in it, team index ranges and cfg paths. It also declares jagged arrays meant to
''' hold one byte array per record and a single shared instance of each PES2010Lib record type, all
''' reached through module-level names. Two helpers read a version label from a header byte and fill
''' tb5 with skill labels; every tb5 entry is Nothing until Charger_Skills_2010 runs.
''' </summary>
Module Parametres_2010

#Region "Gestion des fichiers"

#Region "Users Preferences / settings"

    Public OF_Folder_2010 As String
    Public Settings_exe_name_2010 As String
    Public Game_exe_name_2010 As String


#End Region


#Region "Default Konami"

    Public Original_Game_Exe_Name_2010 As String = "pes2010.exe"
    Public Original_OF_Name_2010 As String = "PES2010_EDIT.bin"
    ''' <summary>
    ''' The leading and trailing backslashes let this folder be joined between a base path and
    ''' Original_OF_Name_2010 by plain concatenation.
    ''' </summary>
    Public Original_OF_Folder_2010 As String = "\KONAMI\Pro Evolution Soccer 2010\save\"
    Public Original_Game_Version_2010 As String = "PES2010"
    Public PES_Key_Registry_2010 As String = "SOFTWARE\KONAMI\PES2010"

    Public PEES_Backup_Name_2010 As String = "PEES2010_Backups\"


#End Region

#Region "Path"
    Public Path_OF2010 As String
    Public Path_CL_Kits_Data_DB_2010 As String
    Public Path_Balls_Data_DB_2010 As String
    Public Path_Players_Data_DB_2010 As String
    Public Path_Nb_Players_Data_DB_2010 As String
    Public Path_Locked_Players_Data_DB_2010 As String
    Public Path_Boots_Data_DB_2010 As String
    Public Path_Formations_Data_DB_2010 As String
    Public Path_TeamsNames_Data_DB_2010 As String
    Public Path_Rosters_Data_DB_2010 As String
    Public Path_Teams_Data_DB_2010 As String
    Public Path_Leagues_Data_DB_2010 As String
    Public Path_Kits_Data_DB_2010 As String
    Public Path_Flags_128_File_2010 As String
    Public Path_Nationalities_Data_DB_2010 As String
    Public Path_Nationalities_Groups_DB_2010 As String

#End Region

    Public NB_Players_OF_2010 As Integer

    ''' <summary>
    ''' Expected total size of the edit file in bytes.
    ''' </summary>
    Public OF2010_Lenght As Integer = 5260168

    Public Players_Data_OF2010 As Byte()
    Public Rosters_Numbers_Data_OF2010 As Byte()
    Public Teams_Data_OF2010 As Byte()
    Public Chants_Data_OF2010 As Byte()

    Public Flags_Data_OF2010 As Byte()
    Public Teams_Names_DB_Data_OF2010 As Byte()
    Public Kits_Data_OF2010 As Byte()
    Public Formations_Data_OF2010 As Byte()


    ''' <summary>
    ''' Arrays are sized by the maximum counts (8160 players, 400 team slots), while
    ''' NB_Teams_OF_2010 is a smaller count of 341 within the same 400 slots.
    ''' </summary>
    Public NB_Max_Players_OF_2010 As Integer = 8160
    Public NB_Max_Teams_OF_2010 As Integer = 400
    Public NB_Teams_OF_2010 As Integer = 341
    Public NB_Stadiums_OF_2010 As Integer = 45
    Public NB_Edited_Stadiums_OF_2010 As Integer = 45
    Public NB_Leagues_OF_2010 As Integer = 19
    Public NB_Logos_OF_2010 As Integer = 40
    Public NB_Nationalities_OF_2010 As Integer = 252
    Public NB_Chants_OF_2010 As Integer = 131

#Region "Offset OF"
    ''' <summary>
    ''' The player, roster-number, kit, formation and team-name blocks lie back to back: each offset
    ''' is the previous one plus its maximum count times its record length, e.g. &amp;H1A0 + 8160 ×
    ''' &amp;HDC = &amp;H1B6620, and &amp;H1B6620 + 400 × &amp;HA4 = &amp;H1C6660.
    ''' </summary>
    Public Offset_OF_Players_2010 As Integer = &H1A0
    Public Offset_OF_Rosters_Numbers_2010 As Integer = &H1B6620
    ''' <summary>
    ''' Each roster-number record starts with a 4-byte team ID, then 128 bytes of roster, then the
    ''' numbers; for the first record that gives &amp;H1B6624 and &amp;H1B66A4.
    ''' </summary>
    Public Offset_OF_Rosters_2010 As Integer = Offset_OF_Rosters_Numbers_2010 + 4
    Public Offset_OF_Numbers_2010 As Integer = Offset_OF_Rosters_2010 + 128
    Public Offset_OF_Kits_2010 As Integer = &H1C6660
    Public Offset_OF_Formations_2010 As Integer = &H1EC4A0
    Public Offset_OF_TeamsNames_2010 As Integer = &H2A5720
    Public Offset_Stadiums_OF_2010 As Integer = &H314C60
    Public Offset_Leagues_OF_2010 As Integer = &H315E90
    Public Offset_Logos_OF_2010 As Integer = &H3168C0
    Public Offset_OF_Chants_2010 As Integer = &H4F6950

#End Region

#Region "Data Lenght"

    ''' <summary>
    ''' Player record i starts at Offset_OF_Players_2010 + 220 × i, so record 2 starts at 416 + 440
    ''' = 856 (&amp;H358).
    ''' </summary>
    Public Data_Players_Lenght_2010 As Integer = &HDC
    ''' <summary>
    ''' One roster-number record is the sum of its parts: 4 + &amp;H80 + &amp;H20 = 4 + 128 + 32 =
    ''' 164 = &amp;HA4.
    ''' </summary>
    Public Data_Rosters_Numbers_Lenght_2010 As Integer = &HA4
    Public Data_IDTeam_Rosters_Numbers_Lenght_2010 As Integer = &H4
    Public Data_Rosters_Lenght_2010 As Integer = &H80
    Public Data_Numbers_Lenght_2010 As Integer = &H20
    Public Data_Kits_Lenght_2010 As Integer = &H184
    Public Data_Formations_Lenght_2010 As Integer = &H768
    Public Data_TeamNames_Lenght_2010 As Integer = &H474
    Public Data_Stadiums_Lenght_2010 As Integer = &HC2
    Public Data_Leagues_Lenght_2010 As Integer = &H99
    ''' <summary>
    ''' Each logo record is &amp;HC000 = 49152 bytes.
    ''' </summary>
    Public Data_Logos_Lenght_2010 As Integer = &HC000
    Public Data_Chants_Lenght_2010 As Integer = &H8C


#End Region

#Region "Teams"
    ''' <summary>
    ''' National teams end at slot 80, then come 81–87 (7 slots), 88–258 (171 slots) and 310–349 (40
    ''' slots); slots 259–309 fall in none of these ranges.
    ''' </summary>
    Public Last_National_Team_2010 As Integer = 80

    Public First_Classic_2010 As Integer = 81
    Public Last_Classic_2010 As Integer = 87
    Public First_Club_2010 As Integer = 88
    Public Last_Club_2010 As Integer = 258

    Public First_Extra_Club_2010 As Integer = 310
    Public Last_Extra_Club_2010 As Integer = 349
#End Region

#Region "Config file"

    ''' <summary>
    ''' These paths are built once, when the module is initialised, from Application.StartupPath, so
    ''' they point into a cfg folder beside the executable.
    ''' </summary>
    Public Path_Nationalities_2010_cfg As String = Application.StartupPath & "\cfg\PES2010_Nationalities.cfg"
    Public Path_Logos_2010_cfg As String = Application.StartupPath & "\cfg\PES2010_Logos.cfg"
    Public Path_Boots_2010_cfg As String = Application.StartupPath & "\cfg\PES2010_Boots.cfg"
    Public Path_Faces_2010_cfg As String = Application.StartupPath & "\cfg\PES2010_Faces.cfg"
    Public Path_Extra_Faces_2010_cfg As String = Application.StartupPath & "\cfg\PES2010_Extra_Faces.cfg"

#End Region

    ''' <summary>
    ''' Declaring (N - 1) gives N outer slots, e.g. 8160 player slots and 400 team slots; each inner
    ''' array is Nothing until a record is assigned to it.
    ''' </summary>
    Public players_OF2010(NB_Max_Players_OF_2010 - 1)() As Byte


    Public nations_OF2010(NB_Max_Teams_OF_2010 - 1)() As Byte
    Public nationsDB_OF2010(NB_Max_Teams_OF_2010 - 1)() As Byte


    Public rosters_OF2010(NB_Max_Teams_OF_2010 - 1)() As Byte
    Public numbers_OF2010(NB_Max_Teams_OF_2010 - 1)() As Byte
    Public rosters_numbers_OF2010(NB_Max_Teams_OF_2010 - 1)() As Byte
    Public formation_OF2010(NB_Max_Teams_OF_2010 - 1)() As Byte
    Public kits_OF2010(NB_Max_Teams_OF_2010 - 1)() As Byte
    Public other_OF2010(NB_Max_Teams_OF_2010 - 1)() As Byte
    Public Teams_Location_OF2010(NB_Max_Teams_OF_2010 - 1)() As Byte
    ''' <summary>
    ''' The fixed bound (100) gives 101 slots in each of these arrays, and callnames_OF2010 has
    ''' 2001.
    ''' </summary>
    Public ligues_OF2010(100)() As Byte
    Public stadiums_OF2010(100)() As Byte
    Public stadiumsDB_OF2010(100)() As Byte
    Public boots_OF2010(100)() As Byte
    Public balls_OF2010(100)() As Byte
    Public nationalities_OF2010(NB_Nationalities_OF_2010 - 1)() As Byte


    Public callnames_OF2010(2000)() As Byte

    ''' <summary>
    ''' Only one instance of each PES2010Lib type exists here, shared by all code through this
    ''' module, so each describes one record at a time.
    ''' </summary>
    Public team10 As New PES2010Lib.Team10
    Public team10DB As New PES2010Lib.Team10DB

    Public pl10 As New PES2010Lib.Player10
    Public rost10 As New PES2010Lib.Rosters10
    Public numb10 As New PES2010Lib.Numbers10
    Public rost_numb10 As New PES2010Lib.Rosters_Numbers10

    Public form10_OF As New PES2010Lib.Formation10_OF
    Public form10DB As New PES2010Lib.Formation10DB
    Public kits10 As New PES2010Lib.Kits10
    Public other10 As New PES2010Lib.Other10_OF
    Public other10DB As New PES2010Lib.Other10_DB
    Public flag10 As New PES2010Lib.Flag10

    Public League10 As New PES2010Lib.League10
    Public Stadium10 As New PES2010Lib.Stadium10
    Public Stadium10DB As New PES2010Lib.Stadium10DB
    Public Boots10 As New PES2010Lib.Boots10
    Public Balls10 As New PES2010Lib.Balls10
    Public Numbers_Players_10DB As New PES2010Lib.Numbers_Players_10DB


    Public Teams_Manager10 As New PES2010Lib.Teams_Manager10

#End Region

#Region "Others"
    Public NB_Teams_DB_2010 As Integer = 341

    ''' <summary>
    ''' Record lengths for tables with no offset declared in this module, e.g. nationalities
    ''' &amp;H560 = 1376 bytes and callnames &amp;H58 = 88 bytes.
    ''' </summary>
    Public Data_Teams_Manager_Lenght_2010 As Integer = &H10
    Public Data_Teams_Location_Lenght_2010 As Integer = &HC
    Public Data_Boots_Lenght_2010 As Integer = &H124
    Public Data_Balls_Lenght_2010 As Integer = &H48
    Public Data_Nationalities_Lenght_2010 As Integer = &H560
    Public Data_Callnames_Lenght_2010 As Integer = &H58
    Public Data_Teams_Banners_Lenght_2010 As Integer = &HC

    ''' <summary>
    ''' New String(56) creates 57 entries (0 to 56); Charger_Skills_2010 fills 0 to 55, so entry 56
    ''' stays Nothing.
    ''' </summary>
    Public tb5 As String() = New String(56) {}


#End Region

#Region "Functions"

    ''' <summary>
    ''' The version comes from the single byte at &amp;H18C (396), which lies before the player
    ''' block at &amp;H1A0; byte 5 gives "1.50", while 1 or any value above 8 gives an empty string.
    ''' The source must hold at least &amp;H18D bytes, or the index throws.
    ''' </summary>
    Public Function Get_Version_OF2010(ByVal source As Byte()) As String
        Dim Version As String = ""
        Select Case source(&H18C)
            Case 0
                Version = "1.00"
            Case 2
                Version = "1.20"
            Case 3
                Version = "1.30"
            Case 4
                Version = "1.40"
            Case 5
                Version = "1.50"
            Case 6
                Version = "1.60"
            Case 7
                Version = "1.70"
            Case 8
                Version = "1.80"
        End Select
        Return Version
    End Function

    ''' <summary>
    ''' Entries keep a fixed order: 0–2 are the three C01 styles, 3–23 the S01–S21 skills, 24–44 the
    ''' P01–P21 entries and 45–55 labels without a code.
    ''' </summary>
    Public Sub Charger_Skills_2010()
        tb5(0) = "C01 Attack Minded"
        tb5(1) = "C01 Balanced"
        tb5(2) = "C01 Defence Minded"
        tb5(3) = "S01 Reaction"
        tb5(4) = "S02 Passer"
        tb5(5) = "S03 1-on-1 Finish"
        tb5(6) = "S04 PK Taker"
        tb5(7) = "S05 1-Touch Play"
        tb5(8) = "S06 Outside Curve"
        tb5(9) = "S07 Man Marking"
        tb5(10) = "S08 Slide Tackle"
        tb5(11) = "S09 Covering"
        tb5(12) = "S10 DF Leader"
        tb5(13) = "S11 Penalty Saver"
        tb5(14) = "S12 1on1 Keeper"
        tb5(15) = "S13 Long Throw"
        tb5(16) = "S14 Quick Turn"
        tb5(17) = "S15 Marseille Roulette"
        tb5(18) = "S16 One Footed Roulette"
        tb5(19) = "S17 Elastico"
        tb5(20) = "S18 Cross Over Turn"
        tb5(21) = "S19 Quick Scissors Dribble"
        tb5(22) = "S20 Scooping"
        tb5(23) = "S21 Super-Sub"
        tb5(24) = "P01 Overlapping Run"
        tb5(25) = "P02 Deep Cover"
        tb5(26) = "P03 Classic N°10"
        tb5(27) = "P04 Anchor Man"
        tb5(28) = "P05 Trickster"
        tb5(29) = "P06 Speed Merchant"
        tb5(30) = "P07 Mazing Run"
        tb5(31) = "P08 Pinpoint Pass"
        tb5(32) = "P09 Early Cross"
        tb5(33) = "P10 Box To Box"
        tb5(34) = "P11 Cut Back Pass"
        tb5(35) = "P12 Incisive Run"
        tb5(36) = "P13 Long Ranger"
        tb5(37) = "P14 Enforcer"
        tb5(38) = "P15 Goal Poacher"
        tb5(39) = "P16 Dummy Runner"
        tb5(40) = "P17 Free Roaming"
        tb5(41) = "P18 Extra Attacker"
        tb5(42) = "P19 Chasing Back"
        tb5(43) = "P20 Talisman"
        tb5(44) = "P21 Fox In The Box"
        tb5(45) = "Dribbling"
        tb5(46) = "Tactical Dribbling"
        tb5(47) = "Positionning"
        tb5(48) = "Playmaking"
        tb5(49) = "Scoring"
        tb5(50) = "Post Player"
        tb5(51) = "DF Positionning"
        tb5(52) = "Shooting From Distance"
        tb5(53) = "Side"
        tb5(54) = "Centre"
        tb5(55) = "Special Curling Chip-Shot"
    End Sub
#End Region

End Module
