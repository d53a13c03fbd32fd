''' <summary>
''' Layout constants, buffers and parsers for the 2009 edit file, read by PES2009_OF2. The player
''' block is the one Read_data_players_OF2009 reads: 6660 records of 216 bytes from byte 288, ending
''' at 1,438,848. Nothing else of the 2009 file can be worked out from the callers, so the blocks
''' after the players take the 2010 file's order, counts and record lengths (Parametres_2010):
''' rosters/numbers 400 x 164, kits 400 x 388, formations 400 x 1896, then the team names, and the
''' 2010 tail after the team names (stadiums to chants, 2,029,352 bytes).
''' </summary>
Module Parametres_2009

#Region "Default Konami"
    ''' <summary>
    ''' Named as the 2010 ones are (Parametres_2010), with the year changed.
    ''' </summary>
    Public Original_OF_Name_2009 As String = "PES2009_EDIT.bin"
    Public Original_OF_Folder_2009 As String = "\KONAMI\Pro Evolution Soccer 2009\save\"
    Public Original_Game_Version_2009 As String = "PES2009"
#End Region

    ''' <summary>
    ''' These counts size the arrays below, so they are declared first. The team counts are 2010's.
    ''' </summary>
    Public NB_Max_Players_OF2009 As Integer = 6660
    Public NB_Max_Teams_OF2009 As Integer = 400
    Public NB_Teams_OF2009 As Integer = 341

#Region "Offset OF"
    Public Offset_OF_Players_2009 As Integer = 288
    ''' <summary>
    ''' 288 + 6660 * 216 = 1,438,848, then 400 * (164 + 388 + 1896) = 979,200 bytes of rosters,
    ''' kits and formations.
    ''' </summary>
    Public Offset_OF_TeamsNames_2009 As Integer = 2418048
#End Region

#Region "Data Lenght"
    Public Data_Players_Lenght_2009 As Integer = 216
    Public Data_TeamNames_Lenght_2009 As Integer = &H474
#End Region

    ''' <summary>
    ''' 2,418,048 + 400 * 1140 = 2,874,048 at the end of the team names, plus the 2010 tail.
    ''' </summary>
    Public OF2009_Lenght As Integer = 4903400

    Public Teams_Data_2009 As Byte()

    Public players_OF2009(NB_Max_Players_OF2009 - 1)() As Byte
    Public nations_OF2009(NB_Max_Teams_OF2009 - 1)() As Byte

    Public pl09 As New PES2009Lib.Player09
    ''' <summary>
    ''' The 2010 team record of the same length (PES2010Lib.Team10).
    ''' </summary>
    Public team09 As New PES2010Lib.Team10

End Module
