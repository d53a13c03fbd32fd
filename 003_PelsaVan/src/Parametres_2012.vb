''' <summary>
''' Layout values, buffers and decoders for the 2012 option file, read by PES2012_OF2, and the
''' 2012-named buffers the Editeur keeps its other edit-file blocks in. The 2012 readers read the
''' blocks the 2013 ones do, with the same record classes: a 2013-style chant block (its buffer
''' is 152 bytes short of whole records, as 2013's), home-ground names as long as 2013's, team
''' records with 2013's stadium-name switch. No caller gives a 2012 offset, count or length, so
''' every one is the 2013 file's (Parametres_2013).
''' </summary>
Module Parametres_2012

#Region "Default Konami"
    Public Original_OF_Name_2012 As String = "EDIT.bin"
    Public Original_OF_Folder_2012 As String = "\KONAMI\Pro Evolution Soccer 2012\save\"
    Public Original_Game_Version_2012 As String = "PES2012"

    ''' <summary>
    ''' The strings Get_Game_Version_OF2012 and Get_DLC_Version_OF2012 return; LireIDTeams_OF2_2012
    ''' compares the DLC version with "4.00".
    ''' </summary>
    Public Version_Game_OF_2012 As String = "0.00"
    Public Version_DLC_OF_2012 As String = "0.00"

    Public Path_OF2012 As String = ""
#End Region

#Region "cfg files 2012"
    ''' <summary>
    ''' One header line, then "Index_Team;ID;Name;Real_Name" per team, as the 2013 team list.
    ''' LireIDTeams_OF2_2012 puts the DLC 4 list here when the file has that DLC.
    ''' </summary>
    Public Path_ID_Teams_2012_cfg As String = Application.StartupPath & "\cfg\PES2012\PES2012_Teams.cfg"
    Public Path_ID_Teams_DLC_4_2012_cfg As String = Application.StartupPath & "\cfg\PES2012\PES2012_Teams_DLC_4.cfg"
#End Region

#Region "OF2012 Constants"
    Public OF_Lenght_2012 As Integer = 7906768
    Public NB_Max_Players_OF_2012 As Integer = 12000
    Public NB_Max_Teams_OF_2012 As Integer = 480

    Public Offset_OF_Players_2012 As Integer = 808
    Public Offset_OF_TeamsNames_2012 As Integer = 2736808
    Public Offset_OF_HomeGrounds_Names_2012 As Integer = 3627408
    Public Offset_OF_Rosters_Numbers_2012 As Integer = 3685968
    Public Offset_OF_Kits_2012 As Integer = 3764688
    Public Offset_OF_Formations_2012 As Integer = 3916368
    Public Offset_OF_Chants_2012 As Integer = 5239368

    ''' <summary>
    ''' 164 = 4 (team ID) + 128 (32 player IDs) + 32 (shirt numbers).
    ''' </summary>
    Public Data_Rosters_Numbers_Lenght_2012 As Integer = 164
    Public Data_IDTeam_Rosters_Numbers_Lenght_2012 As Integer = 4
    Public Data_Rosters_Lenght_2012 As Integer = 128
    Public Data_Numbers_Lenght_2012 As Integer = 32
    Public Data_Players_Lenght_2012 As Integer = 228
    Public Data_Kits_Lenght_2012 As Integer = 316
    Public Data_Formations_Lenght_2012 As Integer = 2756
    Public Data_TeamNames_Lenght_2012 As Integer = 1460
    Public Data_Stadiums_Lenght_2012 As Integer = 194
    Public Data_Chants_Lenght_2012 As Integer = 156
    Public Data_Team_Stadium_Name_Lenght_2012 As Integer = 96
    Public Data_Teams_Banners_Lenght_2012 As Integer = 12

    ''' <summary>
    ''' Positions in the team list: national teams up to 80, classics 81 to 87, clubs 88 to 285,
    ''' extra clubs 296 to 329.
    ''' </summary>
    Public Last_National_Team_2012 As Integer = 80
    Public First_Classic_2012 As Integer = 81
    Public Last_Classic_2012 As Integer = 87
    Public First_Club_2012 As Integer = 88
    Public Last_Club_2012 As Integer = 285
    Public First_Extra_Club_2012 As Integer = 296
    Public Last_Extra_Club_2012 As Integer = 329
#End Region

#Region "Buffers OF2 2012"
    Public Players_Data_OF2_2012() As Byte
    Public Rosters_Numbers_Data_OF2_2012() As Byte
    Public Teams_Data_OF2_2012() As Byte
    Public Chants_Data_OF2_2012() As Byte
    Public Kits_Data_OF2_2012() As Byte
    Public Formations_Data_OF2_2012() As Byte

    Public players_OF2_2012(NB_Max_Players_OF_2012 - 1)() As Byte
    Public rosters_numbers_OF2_2012(NB_Max_Teams_OF_2012 - 1)() As Byte
    Public rosters_OF2_2012(NB_Max_Teams_OF_2012 - 1)() As Byte
    Public numbers_OF2_2012(NB_Max_Teams_OF_2012 - 1)() As Byte
    Public nations_OF2_2012(NB_Max_Teams_OF_2012 - 1)() As Byte
    Public other_OF2_2012(NB_Max_Teams_OF_2012 - 1)() As Byte
    Public Team_Stadium_Name_OF2_2012(NB_Max_Teams_OF_2012 - 1)() As Byte
    Public kits_OF2_2012(NB_Max_Teams_OF_2012 - 1)() As Byte
    Public formation_OF2_2012(NB_Max_Teams_OF_2012 - 1)() As Byte
#End Region

#Region "Buffers 2012"
    ''' <summary>
    ''' Per-team records of the Editeur's edit file, one slot per team index; leagues, stadiums,
    ''' boots and balls get 101 slots, as in Parametres_2010 and Parametres_2013.
    ''' </summary>
    Public formation_OF2012(NB_Max_Teams_OF_2012 - 1)() As Byte
    Public kits_OF2012(NB_Max_Teams_OF_2012 - 1)() As Byte
    Public numbers_OF2012(NB_Max_Teams_OF_2012 - 1)() As Byte
    Public rosters_numbers_OF2012(NB_Max_Teams_OF_2012 - 1)() As Byte
    Public other_OF2012(NB_Max_Teams_OF_2012 - 1)() As Byte
    Public ligues_OF2012(100)() As Byte
    Public stadiums_OF2012(100)() As Byte
    Public boots_OF2012(100)() As Byte
    Public balls_OF2012(100)() As Byte
#End Region

#Region "Decoders 2012"
    Public pl12 As New PES2012Lib.Player12
    Public team12 As New PES2013Lib.Team13
    Public kits12 As New PES2013Lib.Kits13
    Public form12_OF As New PES2013Lib.Formation13_OF
    Public rost_numb12 As New PES2013Lib.Rosters_Numbers13
    Public other12 As New PES2013Lib.Other13_OF
    Public team_stadium_name12 As New PES2013Lib.Team_Stadium_Name13
#End Region

#Region "Functions"

    ''' <summary>
    ''' The DLC version, from the 16-bit word at 788 as in 2013: exact hundreds 0 to 600 give
    ''' "0.00" to "6.00", anything else "".
    ''' </summary>
    Public Function Get_DLC_Version_OF2012(ByVal source() As Byte) As String
        Dim vs As UShort = BitConverter.ToUInt16(source, 788)
        If vs Mod 100 = 0 AndAlso vs <= 600 Then
            Return (vs \ 100).ToString & ".00"
        End If
        Return ""
    End Function

    ''' <summary>
    ''' The game version, from the byte at 800 as in 2013: 100 to 104 give "1.00" to "1.04".
    ''' </summary>
    Public Function Get_Game_Version_OF2012(ByVal source() As Byte) As String
        Dim vs As Byte = source(800)
        If vs >= 100 AndAlso vs <= 104 Then
            Return "1.0" & (vs - 100).ToString
        End If
        Return ""
    End Function

    ''' <summary>
    ''' 2012 reads the 2013 nationality list: LireNationalite_2013 fills Table_Nationalites_2013 and
    ''' copies it into Table_Nationalites_2012_OF2.
    ''' </summary>
    Public Sub Lire_Nationalite_2012()
        LireNationalite_2013()
    End Sub

    ''' <summary>
    ''' Resets the 2012 formation work tables to 32 blank rows each, as
    ''' Remplir_Tables_Formations_OF2013 does for 2013. IDLigne is the row position, 0 to 31.
    ''' </summary>
    Public Sub Remplir_Tables_Formations_OF2012()

        Main_Form.TableFormationTmpImport_OF2_2012.Clear()
        Main_Form.TableFormationListPlayer_2012_OF2.Clear()
        Main_Form.TableFormationTmpOF1_2012.Clear()
        Main_Form.TableFormationTmp_OF2_2012.Clear()

        For i As Integer = 0 To 31
            Arow = Main_Form.TableFormationListPlayer_2012_OF2.NewRow
            Arow("IDJoueur") = 0
            Arow("N°") = 0
            Arow("Index") = 0
            Arow("IDLigne") = i
            Main_Form.TableFormationListPlayer_2012_OF2.Rows.Add(Arow)
        Next i

        For i As Integer = 0 To 31
            Arow = Main_Form.TableFormationTmpImport_OF2_2012.NewRow
            For Each Col As DataColumn In Main_Form.TableFormationTmpImport_OF2_2012.Columns
                Arow(Col) = If(Col.DataType Is GetType(String), CObj(""), CObj(0))
            Next
            Arow("IDLigne") = i
            ' As in 2013, these two start at 255.
            Arow("JoueurMontantAttaque2") = 255
            Arow("JoueurMontantAttaque3") = 255
            Main_Form.TableFormationTmpImport_OF2_2012.Rows.Add(Arow)
        Next i

        For Each Table As DataTable In {Main_Form.TableFormationTmpOF1_2012, Main_Form.TableFormationTmp_OF2_2012}
            For i As Integer = 0 To 31
                Arow = Table.NewRow
                For Each Col As DataColumn In Table.Columns
                    Arow(Col) = If(Col.DataType Is GetType(String), CObj(""), CObj(0))
                Next
                Arow("IDLigne") = i
                Table.Rows.Add(Arow)
            Next i
        Next

    End Sub

#End Region

End Module
