''' <summary>
''' Layout constants and buffers for the 2008 edit file, read by PES2008_OF2. The callers give
''' nothing of the 2008 layout, so every value is the 2009 file's (Parametres_2009); the 2008
''' tables have the 2009 columns less the 2009 tricks and reputation.
''' </summary>
Module Parametres_2008

#Region "Default Konami"
    Public Original_OF_Name_2008 As String = "PES2008_EDIT.bin"
    Public Original_OF_Folder_2008 As String = "\KONAMI\Pro Evolution Soccer 2008\save\"
    Public Original_Game_Version_2008 As String = "PES2008"
#End Region

    Public NB_Max_Players_OF2008 As Integer = NB_Max_Players_OF2009
    Public NB_Max_Teams_OF2008 As Integer = NB_Max_Teams_OF2009
    Public NB_Teams_OF2008 As Integer = NB_Teams_OF2009

    Public Offset_OF_Players_2008 As Integer = Offset_OF_Players_2009
    Public Offset_OF_TeamsNames_2008 As Integer = Offset_OF_TeamsNames_2009
    Public Data_Players_Lenght_2008 As Integer = Data_Players_Lenght_2009
    Public Data_TeamNames_Lenght_2008 As Integer = Data_TeamNames_Lenght_2009
    Public OF2008_Lenght As Integer = OF2009_Lenght

    Public Teams_Data_2008 As Byte()

    Public players_OF2008(NB_Max_Players_OF2008 - 1)() As Byte
    Public nations_OF2008(NB_Max_Teams_OF2008 - 1)() As Byte

    Public pl08 As New PES2009Lib.Player09
    Public team08 As New PES2010Lib.Team10

End Module
