''' <summary>
''' Layout values, buffers, decoders and database settings for 2011: the edit file the Editeur
''' and PES2011_OF2 read, and the game database and kit server files the Editeur opens.
''' What the callers give: records of 228 bytes for players (the Editeur keeps the first 4 of
''' 228), 1140 for team names, 388 for kits, 164 for rosters/numbers (4 + 128 + 32) and 4 for
''' chants (its team swap), 1896 for formations (it swaps 1894 bytes after the 2-byte team ID),
''' 176 16-bit team IDs for the league structure; the team index ranges are the 2010 ones (the
''' Transfers lists stop at 309 and 349), with the database teams ending after 350. Nothing gives
''' the 2011 offsets, counts and file length: they are built as the 2010 file's (Parametres_2010),
''' the 2010 header and counts with the 2011 record lengths, the blocks back to back in the 2010
''' order, then the blocks 2011 adds in the 2013 order (league structure, edited stadiums).
''' The database and kit server values the 2011 code reads are the 2013 ones (Parametres_2013).
''' </summary>
Module Parametres_2011

#Region "Default Konami"
    ''' <summary>
    ''' Named as the 2010 ones are (Parametres_2010), with the year changed.
    ''' </summary>
    Public Original_OF_Name_2011 As String = "PES2011_EDIT.bin"
    Public Original_OF_Folder_2011 As String = "\KONAMI\Pro Evolution Soccer 2011\save\"
    Public Original_Game_Version_2011 As String = "PES2011"

    Public DataBase_IMG_Name As String = "dt04.img"
    Public Extra_DLC_IMG_Name As String = "dt0f.img"
    Public Path_IMG_Kits_Faces As String = ""
#End Region

#Region "OF2011 Constants"
    ''' <summary>
    ''' These counts size the arrays below, so they come first.
    ''' </summary>
    Public NB_Max_Players_OF_2011 As Integer = 8160
    Public NB_Max_Teams_OF_2011 As Integer = 400
    ''' <summary>
    ''' The Transfers lists run the database teams from 350 to NB_Teams_DB_2011 - 1 and the edit
    ''' teams from there to NB_Max_Teams_OF_2011 - 1: 379, the 2013 team count.
    ''' </summary>
    Public NB_Teams_DB_2011 As Integer = 379
    Public NB_Stadiums_OF As Integer = 45
    Public NB_Edited_Stadiums_OF As Integer = 20
    Public NB_Leagues_OF_2011 As Integer = 19
    Public NB_Logos_OF_2011 As Integer = 40

    Public Data_Players_Lenght_2011 As Integer = 228
    Public Data_Rosters_Numbers_Lenght_2011 As Integer = 164
    Public Data_IDTeam_Rosters_Numbers_Lenght_2011 As Integer = 4
    Public Data_Rosters_Lenght_2011 As Integer = 128
    Public Data_Numbers_Lenght_2011 As Integer = 32
    Public Data_Kits_Lenght_2011 As Integer = 388
    Public Data_Formations_Lenght_2011 As Integer = 1896
    Public Data_TeamNames_Lenght_2011 As Integer = 1140
    Public Data_Stadiums_Lenght_2011 As Integer = 194
    Public Data_Edited_Stadiums_Lenght_2011 As Integer = 372
    Public Data_Leagues_Lenght_2011 As Integer = 153
    Public Data_Logos_Lenght_2011 As Integer = &HC000
    Public Data_Chants_Lenght_2011 As Integer = 4

    ''' <summary>
    ''' 416 + 8160 * 228 = 1,860,896; + 400 * 164 = 1,926,496; + 400 * 388 = 2,081,696;
    ''' + 400 * 1896 = 2,840,096; + 400 * 1140 = 3,296,096; + 25 * 194 (the stadiums that are not
    ''' edited) = 3,300,946; + 19 * 153 = 3,303,853; + 40 * 49,152 = 5,269,933; + 400 * 4 =
    ''' 5,271,533; + 176 * 2 = 5,271,885; + 20 * 372 = 5,279,325, the file length.
    ''' </summary>
    Public Offset_OF_Players_2011 As Integer = 416
    Public Offset_OF_Rosters_Numbers_2011 As Integer = 1860896
    Public Offset_OF_Rosters_2011 As Integer = Offset_OF_Rosters_Numbers_2011 + 4
    Public Offset_OF_Kits_2011 As Integer = 1926496
    Public Offset_OF_Formations_2011 As Integer = 2081696
    Public Offset_OF_TeamsNames_2011 As Integer = 2840096
    Public Offset_Stadiums_OF_2011 As Integer = 3296096
    Public Offset_Leagues_OF_2011 As Integer = 3300946
    Public Offset_Logos_OF_2011 As Integer = 3303853
    Public Offset_OF_Chants_2011 As Integer = 5269933
    Public Offset_OF_Leagues_Structure_2011 As Integer = 5271533
    Public Offset_Edited_Stadiums_OF_2011 As Integer = 5271885
    Public OF_Lenght_2011 As Integer = 5279325

    ''' <summary>
    ''' National teams up to 80, classics 81 to 87, clubs 88 to 258, extra clubs 310 to 349.
    ''' </summary>
    Public Last_National_Team As Integer = 80
    Public First_Classic As Integer = 81
    Public Last_Classic As Integer = 87
    Public First_Club As Integer = 88
    Public Last_Club As Integer = 258
    Public First_Extra_Club As Integer = 310
    Public Last_Extra_Club As Integer = 349
#End Region

#Region "Buffers 2011"
    Public Players_Data_2011() As Byte
    Public Rosters_Numbers_Data_2011() As Byte
    Public Kits_Data_2011() As Byte
    Public Formations_Data_2011() As Byte
    Public Teams_Data_2011() As Byte
    Public Chants_Data_2011() As Byte

    Public players_OF2011(NB_Max_Players_OF_2011 - 1)() As Byte
    Public nations_OF2011(NB_Max_Teams_OF_2011 - 1)() As Byte
    Public rosters_OF2011(NB_Max_Teams_OF_2011 - 1)() As Byte

    ''' <summary>
    ''' Rosters and numbers of the second edit file the Editeur opens.
    ''' </summary>
    Public Rosters_Numbers_Data_OF2() As Byte
    Public rosters_OF2(NB_Max_Teams_OF_2011 - 1)() As Byte
    Public numbers_OF2(NB_Max_Teams_OF_2011 - 1)() As Byte
#End Region

#Region "Decoders 2011"
    Public pl11 As New PES2011Lib.Player11
    Public team11 As New PES2011Lib.Team11
    Public kits11 As New PES2011Lib.Kits11
    Public form11_OF As New PES2011Lib.Formation11_OF
    Public form11_DB As New PES2011Lib.Formation11_DB
    Public rost11 As New PES2014Lib.Rosters14
    Public numb11 As New PES2014Lib.Numbers14
    Public rost_numb11 As New PES2014Lib.Rosters_Numbers14
    Public other11 As New PES2010Lib.Other10_OF
    Public flag11 As New PES2010Lib.Flag10
    Public League11 As New PES2011Lib.League11
    Public Stadium11 As New PES2011Lib.Stadium11
    Public Boots11 As New PES2013Lib.Boots13
    Public Balls11 As New PES2014Lib.Balls14
    Public Teams_Manager11 As New PES2013Lib.Teams_Manager13
#End Region

#Region "Database 2011"
    ''' <summary>
    ''' Set from the database the Editeur opens.
    ''' </summary>
    Public NB_Players_Max As Integer = 0
    Public Offset_Players_Fakes As Integer = 0
    Public Offset_Players_Extended As Integer = 0
    Public Offset_DB_Boots As Integer
    Public Offset_DB_Balls As Integer
    Public Offset_Callnames_DB As Integer = &H64E0
    Public NB_Nationalities_DB As Integer = 254

    Public Teams_DB_Filename As String = "_33.bin"
    Public Teams_DB_Filename_Search As String = "*_33.bin"
    Public Extra_DLC_Teams_DB_Filename As String = "_1981.bin"
    Public Extra_DLC_Teams_DB_Filename_Search As String = "*_1981.bin"
    Public Nb_Players_DB_Filename As String = "_xx.bin"
    Public Locked_Players_DB_Filename As String = "_xx.bin"
    Public Extra_DLC_Nb_Players_DB_Filename As String = "_xxxx.bin"
    Public Extra_DLC_Locked_Players_DB_Filename As String = "_1974.bin"

    Public Banners_Preview_IMG As String = "dt07.img"
    Public Banners_Preview_Filename As String = "_3338.bin"
    Public Banners_Preview_Filename_Search As String = "*_3338.bin"
    Public Leagues_Logos_IMG_Name As String = "dt04.img"
    Public First_Leagues_Logo_Slot As Integer = 35
#End Region

#Region "Kit server 2011"
    Public NB_Faces As Integer = 2000
    Public NB_ExtraFaces As Integer = 256
    Public NB_Faces_Scan As Integer = 600
    Public First_Face_Slot As Integer = 131
    Public First_ExtraFace_Slot As Integer = 156
    Public First_Hair_Slot As Integer = 4206
    Public First_ExtraHair_Slot As Integer = &H59C
    Public NB_Chants As Integer = 590

    Public NB_Kits As Integer = 256
    Public NB_ExtraKits As Integer = 128
    Public Slots_First_Kits_GK As Integer = 6358
    Public Slots_First_Kits_Pl As Integer = 6359
    Public ExtraSlots_First_Kits_GK As Integer = 2741
    Public ExtraSlots_First_Kits_Pl As Integer = 2742
    Public Slots_First_Fonts_GKHome As Integer = 2158
    Public Slots_First_Fonts_GKAway As Integer = 2159
    Public Slots_First_Fonts_PlHome As Integer = 2160
    Public Slots_First_Fonts_PlAway As Integer = 2161
    Public Slots_First_Numbers_GKHome As Integer = 3182
    Public Slots_First_Numbers_GKAway As Integer = 3183
    Public Slots_First_Numbers_PlHome As Integer = 3184
    Public Slots_First_Numbers_PlAway As Integer = 3185
    Public ExtraSlots_First_Fonts_GKAway As Integer = 413
    Public ExtraSlots_First_Fonts_PlHome As Integer = 414
    Public ExtraSlots_First_Numbers_GKAway As Integer = 925
    Public ExtraSlots_First_Numbers_PlHome As Integer = 926

    ''' <summary>
    ''' Boots: NB_Boots_Base in the base game, then the extra boots; the slots are the 2013 texture,
    ''' 3D preview and brand blocks, base and DLC.
    ''' </summary>
    Public NB_Boots_Base As Integer = 31
    Public Boots_IMG As String = "dt0c.img"
    Public Boots_DB_Filename As String = "_29.bin"
    Public Boots_DB_Filename_Search As String = "*_29.bin"
    Public Extra_DLC_Boots_DB_Filename As String = "_1977.bin"
    Public Extra_DLC_Boots_DB_Filename_Search As String = "*_1977.bin"
    Public First_Boot_Slot As Integer = 6206
    Public First_Boot_3D_Preview_Slot As Integer = 6256
    Public First_Boot_Brand_Slot As Integer = 6306
    Public First_ExtraBoot_Slot As Integer = 2007
    Public First_ExtraBoot_3D_Preview_Slot As Integer = 2057
    Public First_ExtraBoot_Brand_Slot As Integer = 2107
    Public Boots_Preview_IMG As String = "dt0c.img"
    Public Slot_Boots_Preview As Integer = 6356
    Public Boots_Preview_Filename As String = "_6356.bin"
    Public Boots_Preview_Filename_Search As String = "*_6356.bin"
    Public ExtraSlot_Boots_Preview As Integer = 2157
    Public Extra_DLC_Boots_Preview_Filename As String = "_2157.bin"
    Public Extra_DLC_Boots_Preview_Filename_Search As String = "*_2157.bin"
#End Region

#Region "Functions"

    ''' <summary>
    ''' The game version from the byte at &amp;H18C, as in 2010 (Get_Version_OF2010).
    ''' </summary>
    Public Function Get_Game_Version_OF2011(ByVal source As Byte()) As String
        Return Get_Version_OF2010(source)
    End Function

    ''' <summary>
    ''' The DLC version from the 16-bit word at &amp;H180: in the 2013 file the DLC word sits 12 bytes
    ''' before the game-version byte, and here that byte is at &amp;H18C. Exact hundreds 0 to 600
    ''' give "0.00" to "6.00", as in 2013; anything else gives "".
    ''' </summary>
    Public Function Get_DLC_Version_OF2011(ByVal source As Byte()) As String
        Dim vs As UShort = BitConverter.ToUInt16(source, &H180)
        If vs Mod 100 = 0 AndAlso vs <= 600 Then
            Return (vs \ 100).ToString & ".00"
        End If
        Return ""
    End Function

#End Region

End Module
