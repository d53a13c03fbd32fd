' Reads the team section of the one-file database buffer src_OF2010 into the dtTeam_OF2 DataTable,
' and links players in TableJoueurs_OF2 to their teams. Lire_Teamname_OF2010 must run first
' because it creates one row per team. Lire_Kits_OF2010, Lire_Rosters_Numbers_OF2010 and
' Lire_Formations_OF2010 then overwrite columns of those rows by index, so calling them earlier
' makes Rows(f) fail. Each reader copies a block out of a source buffer and slices it into
' per-team arrays. It hands each slice to a parser object (team10, kits10, rost_numb10,
' form10_OF), whose properties supply the column values.
Imports PES2009Lib.Player.PlayerData
Imports PES2009Lib.Player
Imports PES2010Lib.Player.PlayerData
Imports PES2010Lib.Player
Imports PES2011Lib.Player.PlayerData
Imports PES2011Lib.Player
Imports PES2012Lib.Player.PlayerData
Imports PES2012Lib.Player
Imports PES2013Lib.Player.PlayerData
Imports PES2013Lib.Player
Imports PES2014Lib.Player.PlayerData
Imports PES2014Lib.Player
Imports System.IO

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Shared row handle reused by Lire_Teamname_OF2010; every pass assigns it a fresh NewRow, so
    ''' after loading it refers to the last team's row.
    ''' </summary>
    Public Trow As DataRow

#Region "Chargement de LECTURE ONGLET (ONE FILE) BDD TEAMS (CLUBS, SELECTIONS, PENALTIES, OTHER)"
    ' READ BDD TEAMS ONE FILE PES 2010 2011 2012 2013
    Public Sub Lire_Teamname_OF2010()
        ' Clearing first makes a reload replace the rows rather than append to them, which keeps
        ' row f equal to team f for the readers that index rows by team.
        dtTeam_OF2.Clear()
        ToolStripComboBox2.Items.Clear()
        Me.ToolStripProgressBar1.Minimum = 0
        ' The bar restarts at zero on each load; Maximum is set inside the loop.
        ToolStripProgressBar1.Value = 0

        'TeamName DataTeamNames
        ReDim Teams_Data_OF2010(NB_Max_Teams_OF_2010 * Data_TeamNames_Lenght_2010 - 1)
        ' All team-name records are copied as one contiguous block: NB_Max_Teams_OF_2010 records
        ' of Data_TeamNames_Lenght_2010 bytes each, taken from Offset_OF_TeamsNames_2010.
        Buffer.BlockCopy(src_OF2010, Offset_OF_TeamsNames_2010, Teams_Data_OF2010, 0, Teams_Data_OF2010.Length)
        ' Chant TeamName
        ReDim Chants_Data_OF2010(NB_Max_Teams_OF_2010 * Data_Chants_Lenght_2010 - 136 - 1)
        ' The chant block is 136 bytes shorter than teams × record length. Each team reads 4 bytes
        ' at Data_Chants_Lenght_2010 * f, so the last team's read fits only if a record is at
        ' least 140 bytes long.
        Buffer.BlockCopy(src_OF2010, Offset_OF_Chants_2010, Chants_Data_OF2010, 0, Chants_Data_OF2010.Length)

        For f As Integer = 0 To NB_Max_Teams_OF_2010 - 1
            ' Maximum is reset to the team count on every pass; PerformStep at the end of the loop
            ' advances the bar by its Step value once per team.
            Me.ToolStripProgressBar1.Maximum = NB_Max_Teams_OF_2010
            nations_OF2010(f) = New Byte(Data_TeamNames_Lenght_2010 - 1) {}
            ' Team f's record starts at byte Data_TeamNames_Lenght_2010 * f of the block and is
            ' copied into its own array in nations_OF2010.
            Buffer.BlockCopy(Teams_Data_OF2010, Data_TeamNames_Lenght_2010 * f, nations_OF2010(f), 0, Data_TeamNames_Lenght_2010)
            ' Every TeamName_*, Stadium, Color, ActivChant and IDLogo value read below comes from
            ' this assignment, so it has to precede the row fill.
            team10.teamData = nations_OF2010(f)
            other_OF2010(f) = New Byte(3) {}
            ' Only the first 4 bytes of each chant record are kept; other10.Chant is read from
            ' them.
            Buffer.BlockCopy(Chants_Data_OF2010, Data_Chants_Lenght_2010 * f, other_OF2010(f), 0, 4)
            other10.OtherData = other_OF2010(f)

            '##################write the table line by line
            Trow = Me.dtTeam_OF2.NewRow

            ' IDTeam is the record position, which is also the row index the other readers use; ID
            ' holds the identifier parsed from the record itself.
            Trow("IDTeam") = f

            Trow("ID") = team10.IDTeam

            Trow("TeamName1") = team10.TeamName
            Trow("TeamName_French") = team10.TeamName_French
            Trow("TeamName_German") = team10.TeamName_German
            Trow("TeamName_Italian") = team10.TeamName_Italian
            Trow("TeamName_Spanish") = team10.TeamName_Spanish
            Trow("TeamName_Japanese") = team10.TeamName_Japanese
            Trow("TeamName_Korean") = team10.TeamName_Korean
            Trow("TeamName_Chinese") = team10.TeamName_Chinese
            Trow("TeamName_USA") = team10.TeamName_USA
            Trow("TeamName_Polish") = team10.TeamName_Polish
            Trow("TeamName_Portugues") = team10.TeamName_Portugues
            Trow("TeamName_Mexican") = team10.TeamName_Mexican
            Trow("TeamName_Russian") = team10.TeamName_Russian
            Trow("TeamName_Greek") = team10.TeamName_Greek
            Trow("TeamName_Swedish") = team10.TeamName_Swedish
            Trow("TeamName_Dutch") = team10.TeamName_Dutch

            ' TeamName2 and the stadium details below have no source in this block and stay empty.
            Trow("TeamName2") = ""
            Trow("TeamAbrev") = team10.TeamAbrev

            Trow("Stadium") = team10.Stadium
            Trow("HomeStadium") = "" ' ALLDATABASE
            Trow("Built") = "" ' ALLDATABASE
            Trow("Capacity") = "" ' ALLDATABASE
            Trow("City") = "" ' ALLDATABASE
            Trow("HomeBall") = "" ' ALLDATABASE

            ' Kit columns start at 0 and are filled later by Lire_Kits_OF2010; ID_Rosters is
            ' filled the same way by Lire_Rosters_Numbers_OF2010.
            Trow("GKHomeLoc") = 0
            Trow("GKAwayLoc") = 0
            Trow("PlHomeLoc") = 0
            Trow("PlAwayLoc") = 0
            Trow("ActivGKHome") = 0
            Trow("ActivGKAway") = 0
            Trow("ActivPlHome") = 0
            Trow("ActivPlAway") = 0

            ' Colours are stored as their ToString text, not as numbers.
            Trow("Color1") = team10.Color1.ToString
            Trow("Color2") = team10.Color2.ToString
            Trow("Color3") = team10.Color3.ToString

            Trow("ActivChant") = team10.ActivChant
            Trow("Chants") = other10.Chant
            Trow("Flags") = 0

            Trow("SlotFlag") = 0
            Trow("ID_Kits") = 0

            Trow("ID_Rosters") = 0


            Trow("ActivID1") = 0
            Trow("ActivID22") = 0
            Trow("IDLogo") = team10.IDLogo
            Trow("GKHome3DModel") = 0
            Trow("GKHomeCollar") = 0
            Trow("GKHomeFlag") = 0
            Trow("GKHomeBackNameLoc") = 0
            Trow("GKHomeNameShape") = 0
            Trow("GKHomeShortNumPos") = 0
            Trow("GKHomeFrontNumPos") = 0
            Trow("GKHomeColor") = 0
            Trow("PlHome3DModel") = 0
            Trow("PlHomeCollar") = 0
            Trow("PlHomeFlag") = 0
            Trow("PlHomeBackNameLoc") = 0
            Trow("PlHomeNameShape") = 0
            Trow("PlHomeShortNumPos") = 0
            Trow("PlHomeFrontNumPos") = 0
            Trow("PlHomeColor") = 0
            Trow("GKAway3DModel") = 0
            Trow("GKAwayCollar") = 0
            Trow("GKAwayFlag") = 0
            Trow("GKAwayBackNameLoc") = 0
            Trow("GKAwayNameShape") = 0
            Trow("GKAwayShortNumPos") = 0
            Trow("GKAwayFrontNumPos") = 0
            Trow("GKAwayColor") = 0
            Trow("PlAway3DModel") = 0
            Trow("PlAwayCollar") = 0
            Trow("PlAwayFlag") = 0
            Trow("PlAwayBackNameLoc") = 0
            Trow("PlAwayNameShape") = 0
            Trow("PlAwayShortNumPos") = 0
            Trow("PlAwayFrontNumPos") = 0
            Trow("PlAwayColor") = 0
            Trow("ID") = team10.IDTeam
            Trow("PlHomeSleeve") = 0
            Trow("PlAwaySleeve") = 0
            Trow("GKHomeSleeve") = 0
            Trow("GKAwaySleeve") = 0
            '##################write the table line by line

            Me.dtTeam_OF2.Rows.Add(Trow)

            ' Fill ToolStripComboBox
            ' ToolStripComboBox2_TeamName
            Select Case Parametres_Generaux.Language_OF2
                ' Only these six language settings add a name. For any other Language_OF2 value
                ' the combo stays empty, because the same setting applies to every team.
                Case "English"
                    ToolStripComboBox2.Items.Add(team10.TeamName)
                Case "French"
                    ToolStripComboBox2.Items.Add(team10.TeamName_French)
                Case "German"
                    ToolStripComboBox2.Items.Add(team10.TeamName_German)
                Case "Italian"
                    ToolStripComboBox2.Items.Add(team10.TeamName_Italian)
                Case "Spanish"
                    ToolStripComboBox2.Items.Add(team10.TeamName_Spanish)
                Case "Portugues"
                    ToolStripComboBox2.Items.Add(team10.TeamName_Portugues)
            End Select


            ' Steps once per team, after the row for that team has been added.
            Me.ToolStripProgressBar1.PerformStep()
        Next
        ' Textbox And List
        Show_Tables.DataGridView1.DataSource = dtTeam_OF2
    End Sub

    ' READ BDD TEAMS ONE FILE PES 2011 KITS
    Public Sub Lire_Kits_OF2010()
        ' Offset and size are fixed here rather than read from parameters. The 155200 bytes are
        ' 400 kit records of 388 bytes each. This line also overwrites the shared
        ' Offset_OF_Kits_2010 field for any later user.
        Offset_OF_Kits_2010 = 1861216
        ReDim Kits_Data_OF2010(155199)
        ' Kits dat
        Buffer.BlockCopy(src_OF2010, Offset_OF_Kits_2010, Kits_Data_OF2010, 0, Kits_Data_OF2010.Length)
        ' Kits
        For f As Integer = 0 To 399
            ' Kit f starts at 388 * f, so kit 10 begins at byte 3880. Its values are written to
            ' row f, which means dtTeam_OF2 must already hold at least 400 rows or Rows(f) throws.
            kits_OF2010(f) = New Byte(387) {}
            Buffer.BlockCopy(Kits_Data_OF2010, 388 * f, kits_OF2010(f), 0, 388)
            ' All column values below come from kits10 after this assignment.
            kits10.KitsData = kits_OF2010(f)
            dtTeam_OF2.Rows(f)("GKHomeLoc") = kits10.GKHomeLocation
            dtTeam_OF2.Rows(f)("GKAwayLoc") = kits10.GKAwayLocation
            dtTeam_OF2.Rows(f)("PlHomeLoc") = kits10.PlHomeLocation
            dtTeam_OF2.Rows(f)("PlAwayLoc") = kits10.PlAwayLocation
            dtTeam_OF2.Rows(f)("ActivGKHome") = kits10.ActivGKHome
            dtTeam_OF2.Rows(f)("ActivGKAway") = kits10.ActivGKAway
            dtTeam_OF2.Rows(f)("ActivPlHome") = kits10.ActivPlHome
            dtTeam_OF2.Rows(f)("ActivPlAway") = kits10.ActivPlAway
            dtTeam_OF2.Rows(f)("GKHome3DModel") = kits10.GKHome3DModel
            dtTeam_OF2.Rows(f)("GKHomeCollar") = kits10.GKHomeCollar
            dtTeam_OF2.Rows(f)("GKHomeFlag") = kits10.GKHomeFlag
            dtTeam_OF2.Rows(f)("GKHomeBackNameLoc") = kits10.GKHomeBackNameLoc
            dtTeam_OF2.Rows(f)("GKHomeNameShape") = kits10.GKHomeNameShape
            ' The parser's ...NumLoc properties are stored in the ...NumPos columns.
            dtTeam_OF2.Rows(f)("GKHomeShortNumPos") = kits10.GKHomeShortNumLoc
            dtTeam_OF2.Rows(f)("GKHomeFrontNumPos") = kits10.GKHomeFrontNumLoc
            dtTeam_OF2.Rows(f)("GKHomeColor") = kits10.GKHomeColor
            dtTeam_OF2.Rows(f)("PlHome3DModel") = kits10.PlHome3DModel
            dtTeam_OF2.Rows(f)("PlHomeCollar") = kits10.PlHomeCollar
            dtTeam_OF2.Rows(f)("PlHomeFlag") = kits10.PlHomeFlag
            dtTeam_OF2.Rows(f)("PlHomeBackNameLoc") = kits10.PlHomeBackNameLoc
            dtTeam_OF2.Rows(f)("PlHomeNameShape") = kits10.PlHomeNameShape
            dtTeam_OF2.Rows(f)("PlHomeShortNumPos") = kits10.PlHomeShortNumLoc
            dtTeam_OF2.Rows(f)("PlHomeFrontNumPos") = kits10.PlHomeFrontNumLoc
            dtTeam_OF2.Rows(f)("PlHomeColor") = kits10.PlHomeColor
            dtTeam_OF2.Rows(f)("GKAway3DModel") = kits10.GKAway3DModel
            dtTeam_OF2.Rows(f)("GKAwayCollar") = kits10.GKAwayCollar
            dtTeam_OF2.Rows(f)("GKAwayFlag") = kits10.GKAwayFlag
            dtTeam_OF2.Rows(f)("GKAwayBackNameLoc") = kits10.GKAwayBackNameLoc
            dtTeam_OF2.Rows(f)("GKAwayNameShape") = kits10.GKAwayNameShape
            dtTeam_OF2.Rows(f)("GKAwayShortNumPos") = kits10.GKAwayShortNumLoc
            dtTeam_OF2.Rows(f)("GKAwayFrontNumPos") = kits10.GKAwayFrontNumLoc
            dtTeam_OF2.Rows(f)("GKAwayColor") = kits10.GKAwayColor
            dtTeam_OF2.Rows(f)("PlAway3DModel") = kits10.PlAway3DModel
            dtTeam_OF2.Rows(f)("PlAwayCollar") = kits10.PlAwayCollar
            dtTeam_OF2.Rows(f)("PlAwayFlag") = kits10.PlAwayFlag
            dtTeam_OF2.Rows(f)("PlAwayBackNameLoc") = kits10.PlAwayBackNameLoc
            dtTeam_OF2.Rows(f)("PlAwayNameShape") = kits10.PlAwayNameShape
            dtTeam_OF2.Rows(f)("PlAwayShortNumPos") = kits10.PlAwayShortNumLoc
            dtTeam_OF2.Rows(f)("PlAwayFrontNumPos") = kits10.PlAwayFrontNumLoc
            dtTeam_OF2.Rows(f)("PlAwayColor") = kits10.PlAwayColor
            dtTeam_OF2.Rows(f)("GKHomeSleeve") = kits10.GKHomeSleeve
            dtTeam_OF2.Rows(f)("GKAwaySleeve") = kits10.GKAwaySleeve
            dtTeam_OF2.Rows(f)("PlHomeSleeve") = kits10.PlHomeSleeve
            dtTeam_OF2.Rows(f)("PlAwaySleeve") = kits10.PlAwaySleeve
        Next
        ' Textbox And List
        Show_Tables.DataGridView1.DataSource = dtTeam_OF2
    End Sub

    ' READ BDD TEAMS ONE FILE PES 2010 Rosters Numbers
    Public Sub Lire_Rosters_Numbers_OF2010()
        ' Rosters_Numbers_Data_OF2010 must already be filled, because this method never copies it
        ' from src_OF2010. Each team's record of Data_Rosters_Numbers_Lenght_2010 bytes supplies
        ' ID_Rosters through rost_numb10.
        For f As Integer = 0 To NB_Max_Teams_OF_2010 - 1
            rosters_numbers_OF2010(f) = New Byte(Data_Rosters_Numbers_Lenght_2010 - 1) {}
            Buffer.BlockCopy(Rosters_Numbers_Data_OF2010, Data_Rosters_Numbers_Lenght_2010 * f, rosters_numbers_OF2010(f), 0, Data_Rosters_Numbers_Lenght_2010)
            rost_numb10.Rosters_NumbersData = rosters_numbers_OF2010(f)
            dtTeam_OF2.Rows(f)("ID_Rosters") = rost_numb10.IDTeam

            'IDTeam_Rosters_Lenght_2010 = 4§Data_Rosters_Lenght_2010 = 16*2(32)§Data_Numbers_Lenght_2010 = 16
            ' Rosters
            rosters_OF2010(f) = New Byte(Data_Rosters_Lenght_2010 - 1) {}
            ' The roster slice starts after the record's leading team-ID field, and the numbers
            ' slice follows directly after the roster slice.
            Buffer.BlockCopy(Rosters_Numbers_Data_OF2010, Data_IDTeam_Rosters_Numbers_Lenght_2010 + Data_Rosters_Numbers_Lenght_2010 * f, rosters_OF2010(f), 0, Data_Rosters_Lenght_2010)
            ' numbers
            numbers_OF2010(f) = New Byte(Data_Numbers_Lenght_2010 - 1) {}
            Buffer.BlockCopy(Rosters_Numbers_Data_OF2010, Data_IDTeam_Rosters_Numbers_Lenght_2010 + Data_Rosters_Lenght_2010 + Data_Rosters_Numbers_Lenght_2010 * f, numbers_OF2010(f), 0, Data_Numbers_Lenght_2010)
        Next
        ' Affichage des Roster Club Nat PenSel Numéros
        Dim dv As New DataView
        ' DataView over the player table, used to look up player rows by ID.
        dv.Table = TableJoueurs_OF2
        ' Boucle des équipes
        For j As Integer = 0 To Parametres_2010.NB_Max_Teams_OF_2010 - 1
            Dim Rosters As Byte()()
            Dim Numbers As Byte()()
            Dim IDJoueur As Integer
            Dim NumeroJoueur As Integer
            ' Rosters(i) gets 5 bytes and Numbers(i) gets 2, but only 4 and 1 are filled. The zero
            ' second byte lets ToInt16 return the single number byte (0–255) on little-endian
            ' hardware.
            ReDim Rosters(31)
            ReDim Numbers(31)
            For i As Integer = 0 To 31
                ReDim Rosters(i)(4)
                ReDim Numbers(i)(1)
                ' i*4 = 4 Rosters Numbers DataID = 132 
                Buffer.BlockCopy(Rosters_Numbers_Data_OF2010, 4 + (164 * j + 4 * i), Rosters(i), 0, 4)
                ' Numbers start 128 bytes after the ID list, one byte per slot; for team 2, slot
                ' 3, this reads byte 132 + 328 + 3 = 463.
                Buffer.BlockCopy(Rosters_Numbers_Data_OF2010, 4 + 128 + (164 * j + 1 * i), Numbers(i), 0, 1)
                ' Lecture ID des 32 joueurs
                IDJoueur = BitConverter.ToInt32(Rosters(i), 0)
                'numéro du joueur
                NumeroJoueur = BitConverter.ToInt16(Numbers(i), 0)
                ' On n'ajoute que les joueurs dont l'identifiant est supérieur à 0 (vide)
                If IDJoueur > 0 Then
                    ' Rechercher les joueurs dans la liste par leur ID
                    dv.Sort = "PlayerID"
                    ' Find requires Sort to be set on PlayerID. It returns -1 when no player has
                    ' that ID, and such slots are then skipped.
                    Dim PosJoueur As Integer = dv.Find(IDJoueur)
                    If PosJoueur >= 0 Then
                        ' The Index column holds the player's row position in TableJoueurs_OF2,
                        ' converted here from text back to a row index.
                        Dim idx As String = dv.Item(PosJoueur).Item("Index").ToString()
                        ' The team index chooses the column pair: 0–78 go to SelNat, 79–85 to
                        ' Classic, 86–273 and 275 to Team, and anything else, including 274, to
                        ' Other. If a player sits in two teams of the same range, the later team
                        ' wins.
                        Select Case j
                            Case 0 To 78
                                TableJoueurs_OF2.Rows(CType(idx, Integer))("SelNat") = j
                                TableJoueurs_OF2.Rows(CType(idx, Integer))("NumeroSelNat") = NumeroJoueur
                            Case 79 To 85
                                TableJoueurs_OF2.Rows(CType(idx, Integer))("Classic") = j
                                TableJoueurs_OF2.Rows(CType(idx, Integer))("NumeroClassic") = NumeroJoueur
                            Case 86 To 273
                                TableJoueurs_OF2.Rows(CType(idx, Integer))("Team") = j
                                TableJoueurs_OF2.Rows(CType(idx, Integer))("NumeroClub") = NumeroJoueur
                            Case 275
                                TableJoueurs_OF2.Rows(CType(idx, Integer))("Team") = j
                                TableJoueurs_OF2.Rows(CType(idx, Integer))("NumeroClub") = NumeroJoueur
                            Case Else
                                TableJoueurs_OF2.Rows(CType(idx, Integer))("Other") = j
                                TableJoueurs_OF2.Rows(CType(idx, Integer))("Numero_Other") = NumeroJoueur
                        End Select
                    End If
                End If
            Next
        Next
    End Sub

    ' READ BDD TEAMS ONE FILE PES 2010 COMPO
    Public Sub Lire_Formations_OF2010()
        '24FB730A
        '3412410F  FIN CLUB DONC PAS DE N° DEBUT PAR 3412410F ID TEAMS
        '3512410F
        'La propeiété Data_Offset des team est désactivés  la propriete de set la donnée de team devient en lecture
        ReDim Formations_Data_OF2010(NB_Max_Teams_OF_2010 * Data_Formations_Lenght_2010 - 1)
        ' Copies NB_Max_Teams_OF_2010 × Data_Formations_Lenght_2010 bytes from
        ' Offset_OF_Formations_2010, exactly the array's length.
        Buffer.BlockCopy(src_OF2010, Offset_OF_Formations_2010, Formations_Data_OF2010, 0, Data_Formations_Lenght_2010 * NB_Max_Teams_OF_2010)

        For f As Integer = 0 To NB_Max_Teams_OF_2010 - 1
            formation_OF2010(f) = New Byte(Data_Formations_Lenght_2010 - 1) {}
            Buffer.BlockCopy(Formations_Data_OF2010, Data_Formations_Lenght_2010 * f, formation_OF2010(f), 0, Data_Formations_Lenght_2010)

            ' Of the parsed formation, only IDTeam is used. The ID_Formation column must already
            ' exist in dtTeam_OF2, because Lire_Teamname_OF2010 does not set it.
            form10_OF.formationData = formation_OF2010(f)

            dtTeam_OF2.Rows(f)("ID_Formation") = form10_OF.IDTeam
        Next
    End Sub
#End Region
End Class
