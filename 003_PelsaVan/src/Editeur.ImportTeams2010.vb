' Copies team data from a second option file (OF2) into the teams of the first (OF1) inside the
' editor form. The import button either walks a range of OF1 teams, pairing each with consecutive
' OF2 teams, or imports the one team selected in each team list. For every pair it loads both
' squads into the temporary formation tables, and Import_datas_teams_OF2_2010 then applies
' whichever options are ticked. Squad rebuilding draws on a pool of free players (rows of table
' with a positive PlayerID and a single-space name) through Remplir_Nouveaux_Joueurs or
' Ajuster_Nb_players, which write the edited OF1 formation back through
' SaveTeamdansTableFormationTmpOF1.
Imports PES2008Lib.pes2008
Imports PESLib.Player
Imports PESLib.Player.XboxCrypt
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports PES2013Lib.PES2013
Imports System.Math
Imports System.Linq
Imports Be.Windows.Forms
Imports FreeImageAPI
Imports ComponentFactory.Krypton.Toolkit
Imports System.Security.Permissions
Imports System.Text
Imports Pes2013Lib.PES_2014
Imports checksum


Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Selects the roster mode that rebuilds the whole OF1 squad from free players and then copies
    ''' OF2 player data onto them.
    ''' </summary>
    Friend WithEvents RadioButton_KeepAllPlayers As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Selects the roster mode that keeps existing OF1 players, resizes the squad to the OF2 count,
    ''' and then copies OF2 player data onto every slot.
    ''' </summary>
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton


    'Importer teams d'OF2 vers OF1

    Private Sub Button_Import_Teams_OF2_2010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Import_Teams_OF2_2010.Click

        ' Range mode imports a block of OF1 teams in one pass.
        If RadioButton10.Checked Then

            ToolStripProgressBar1.Minimum = 0
            ToolStripProgressBar1.Value = 0

            ' The OF2 team number advances by one per OF1 team, so OF1 teams Min..Max receive OF2
            ' teams Start..Start+(Max−Min). Example: OF1 10 to 12 with OF2 start 40 pairs 10←40,
            ' 11←41, 12←42.
            Dim NumTeamOF2 As Integer = Convert.ToInt32(NumericUpDown107.Value)
            Dim NumTeamOF1Min As Integer = Convert.ToInt32(NumericUpDown105.Value)
            Dim NumTeamOF1Max As Integer = Convert.ToInt32(NumericUpDown106.Value)

            Dim Counter As Integer

            For Counter = NumTeamOF1Min To NumTeamOF1Max

                ToolStripProgressBar1.Maximum = NumTeamOF1Max

                ' Both temporary formation tables are reloaded on every pass, because the import
                ' reads and edits them; without the reload a team would receive the previous
                ' pair's squad.
                ChargerTeamdansTableFormationTMPOF1(Counter)
                ChargerTeamdansTableFormationTMP_OF2(NumTeamOF2)
                Import_datas_teams_OF2_2010(Counter, NumTeamOF2)
                NumTeamOF2 = NumTeamOF2 + 1
                ToolStripProgressBar1.PerformStep()
            Next

            ' Team membership and the lists are rebuilt once, after all imports, rather than once
            ' per team.
            FindPlayerInTeamAndClub()
            RefreshListTeam()
            AfficherEquipesOF1()
            MsgBox("Import success !")

        ElseIf RadioButton11.Checked = True Then
            ' Single-team mode uses the list positions as team IDs, which only holds when both
            ' lists are filtered by teams (index 3). Any other filter gets a message naming the
            ' list that must be changed.
            If ComboBox1.SelectedIndex = 3 And ComboBox1_OF2010.SelectedIndex = 3 Then


                IDTeamOF2 = ComboSelec_OF2010.SelectedIndex
                IDTeamOF1 = ComboSelec.SelectedIndex

                ChargerTeamdansTableFormationTMPOF1(IDTeamOF1)
                ChargerTeamdansTableFormationTMP_OF2(IDTeamOF2)
                Import_datas_teams_OF2_2010(IDTeamOF1, IDTeamOF2)
                FindPlayerInTeamAndClub()
                RefreshListTeam()
                AfficherEquipesOF1()
                ' Reselects the OF1 team after the refresh so that the imported team stays on
                ' screen.
                ComboSelec.SelectedIndex = IDTeamOF1
                MsgBox("Import success !")
            ElseIf ComboBox1.SelectedIndex <> 3 And ComboBox1_OF2010.SelectedIndex = 3 Then
                MsgBox("You must filter by Teams in OF1")
            ElseIf ComboBox1.SelectedIndex = 3 And ComboBox1_OF2010.SelectedIndex <> 3 Then
                MsgBox("You must filter by Teams in OF2")
            Else
                MsgBox("You must filter by Teams in OF1 and in OF2")
            End If
        End If


    End Sub

    ''' <summary>
    ''' Applies every ticked option to one OF1/OF2 pair. Both temporary formation tables must
    ''' already hold the two squads.
    ''' </summary>
    Private Sub Import_datas_teams_OF2_2010(IDTeamOF1 As Integer, IDTeamOF2 As Integer)

        ToolStripProgressBar1.Minimum = 0
        ToolStripProgressBar1.Value = 0

        Dim dv As DataView
        Dim dv2 As DataView = New DataView()
        dv2.Table = Me.table
        Dim Nom As String = ""
        Dim Compt As Integer = 0

        ' Counts the occupied OF1 slots before anything changes; the count decides between a full
        ' rebuild and a size adjustment.
        dv = New DataView(TableFormationTmpOF1)
        dv.RowFilter = "IDJoueur > 0"
        Dim Count_Players_FormationOF1 As Integer = dv.Count

        ' The three roster modes below are checked independently, so ticking more than one radio
        ' button in the same group is not expected.
        If CheckBox_Import_Rosters_2010.Checked = True Then

            If RadioButton_KeepAllPlayers.Checked = True Then
                Dim dv_Free As DataView = New DataView(table)
                dv_Free.RowFilter = "PlayerID >0 and Nom = ' '"
                Dim dv_OF2 As DataView = New DataView(TableFormationTmp_OF2)
                dv_OF2.RowFilter = "IDJoueur > 0"
                ' Repeats the check that Remplir_Nouveaux_Joueurs makes before it writes anything:
                ' a non-empty pool at least as large as the OF2 squad. With 20 free players and 23
                ' OF2 players this is False, so Remplir only shows its message and no player data
                ' is copied.
                Dim Squad_Rebuilt As Boolean = dv_Free.Count > 0 And dv_Free.Count >= dv_OF2.Count
                Remplir_Nouveaux_Joueurs(IDTeamOF1)
                If Squad_Rebuilt Then
                ' Row i of each temporary table is paired by position, so the data of OF2 slot i
                ' goes onto whichever player now holds OF1 slot i. Both tables need at least 32
                ' rows.
                For i = 0 To 31
                    ToolStripProgressBar1.Maximum = 32
                    Dim IDIndex As Integer = Me.TableFormationTmp_OF2.Rows(i).Item("Index")
                    Dim IndexEvo As Integer = Me.TableFormationTmpOF1.Rows(i).Item("Index")
                    Import_Datas_Players_OF2010(IndexEvo, IDIndex)
                    ToolStripProgressBar1.PerformStep()
                Next
                End If
            End If


            ' An empty OF1 team is filled from the pool; otherwise its size is matched to OF2. The
            ' data copy for all 32 slots runs whether or not that step succeeded.
            If RadioButton14.Checked = True Then
                If Count_Players_FormationOF1 = 0 Then
                    Remplir_Nouveaux_Joueurs(IDTeamOF1)
                Else
                    Ajuster_Nb_players(IDTeamOF1)
                End If

                For i = 0 To 31
                    ToolStripProgressBar1.Maximum = 32
                    Dim IDIndex As Integer = Me.TableFormationTmp_OF2.Rows(i).Item("Index")
                    Dim IndexEvo As Integer = Me.TableFormationTmpOF1.Rows(i).Item("Index")
                    Import_Datas_Players_OF2010(IndexEvo, IDIndex)
                    ToolStripProgressBar1.PerformStep()
                Next
            End If

            ' In this mode, OF2 players that already exist in OF1 are linked rather than copied
            ' onto a free player.
            If RadioButton17.Checked = True Then
                Dim dvtable As DataView
                Dim dvtmp As DataView
                ' An empty OF1 team gets a fresh squad; otherwise, with CheckBox133 ticked,
                ' AfficherJoueurConserverImportTeam_OF2 runs before the squad is resized.
                If Count_Players_FormationOF1 = 0 Then
                    Remplir_Nouveaux_Joueurs(IDTeamOF1)
                Else
                    If CheckBox133.Checked = True Then

                        dvtable = New DataView(Me.table)
                        dvtmp = New DataView()
                        AfficherJoueurConserverImportTeam_OF2(IDTeamOF2, IDTeamOF1, dvtable, dvtmp)


                    Else
                        Ajuster_Nb_players(IDTeamOF1)
                    End If
                    Ajuster_Nb_players(IDTeamOF1)
                End If

                For i = 0 To 31
                    ToolStripProgressBar1.Maximum = 32
                    Dim IDIndex As Integer = Me.TableFormationTmp_OF2.Rows(i).Item("Index")
                    Dim IndexEvo As Integer = Me.TableFormationTmpOF1.Rows(i).Item("Index")
                    Dim IDPlayer As Integer = Me.TableFormationTmp_OF2.Rows(i).Item("IDJoueur")
                    ' A zero result means the player was not found, and the data is copied into
                    ' slot i. Any other result is written into the roster as the player ID.
                    If Find_Player_Existe_Deja_2010(IDPlayer) = 0 Then
                        Import_Datas_Players_OF2010(IndexEvo, IDIndex)
                    Else
                        Dim Num As Integer = Find_Player_Existe_Deja_2010(IDPlayer)
                        ' Each roster slot holds a 4-byte integer, so slot i starts at byte 4×i;
                        ' slot 3 fills bytes 12 to 15. This writes rosters_OF2011 directly,
                        ' bypassing TableFormationTmpOF1 and SaveTeamdansTableFormationTmpOF1.
                        Buffer.BlockCopy(BitConverter.GetBytes(Num), 0, rosters_OF2011(IDTeamOF1), 4 * i, 4)
                    End If
                    ToolStripProgressBar1.PerformStep()
                Next
            End If

        End If

        If CheckBox108.Checked = True Then
            For i = 0 To 31
                ' Shirt numbers are copied slot by slot from the OF2 "N°" column; numbers_OF2012
                ' is indexed first by team, then by slot.
                numbers_OF2012(IDTeamOF1)(i) = Me.TableFormationTmp_OF2.Rows(i).Item("N°")
            Next
        End If

        If CheckBox110.Checked = True Then
            Save_FormationTmp_Data_OF2_2010(IDTeamOF1)
        End If

        If CheckBox115.Checked Then

            ' The team names are copied for all sixteen languages, whatever the display language
            ' is.
            Me.DtTeam.Rows(IDTeamOF1)("TeamName1") = Me.dtTeam_OF2.Rows(IDTeamOF2)("TeamName1")
            Me.DtTeam.Rows(IDTeamOF1)("TeamName_French") = Me.dtTeam_OF2.Rows(IDTeamOF2)("TeamName_French")
            Me.DtTeam.Rows(IDTeamOF1)("TeamName_German") = Me.dtTeam_OF2.Rows(IDTeamOF2)("TeamName_German")
            Me.DtTeam.Rows(IDTeamOF1)("TeamName_Italian") = Me.dtTeam_OF2.Rows(IDTeamOF2)("TeamName_Italian")
            Me.DtTeam.Rows(IDTeamOF1)("TeamName_Spanish") = Me.dtTeam_OF2.Rows(IDTeamOF2)("TeamName_Spanish")
            Me.DtTeam.Rows(IDTeamOF1)("TeamName_Japanese") = Me.dtTeam_OF2.Rows(IDTeamOF2)("TeamName_Japanese")
            Me.DtTeam.Rows(IDTeamOF1)("TeamName_Korean") = Me.dtTeam_OF2.Rows(IDTeamOF2)("TeamName_Korean")
            Me.DtTeam.Rows(IDTeamOF1)("TeamName_Chinese") = Me.dtTeam_OF2.Rows(IDTeamOF2)("TeamName_Chinese")
            Me.DtTeam.Rows(IDTeamOF1)("TeamName_USA") = Me.dtTeam_OF2.Rows(IDTeamOF2)("TeamName_USA")
            Me.DtTeam.Rows(IDTeamOF1)("TeamName_Polish") = Me.dtTeam_OF2.Rows(IDTeamOF2)("TeamName_Polish")
            Me.DtTeam.Rows(IDTeamOF1)("TeamName_Portugues") = Me.dtTeam_OF2.Rows(IDTeamOF2)("TeamName_Portugues")
            Me.DtTeam.Rows(IDTeamOF1)("TeamName_Mexican") = Me.dtTeam_OF2.Rows(IDTeamOF2)("TeamName_Mexican")
            Me.DtTeam.Rows(IDTeamOF1)("TeamName_Russian") = Me.dtTeam_OF2.Rows(IDTeamOF2)("TeamName_Russian")
            Me.DtTeam.Rows(IDTeamOF1)("TeamName_Greek") = Me.dtTeam_OF2.Rows(IDTeamOF2)("TeamName_Greek")
            Me.DtTeam.Rows(IDTeamOF1)("TeamName_Swedish") = Me.dtTeam_OF2.Rows(IDTeamOF2)("TeamName_Swedish")
            Me.DtTeam.Rows(IDTeamOF1)("TeamName_Dutch") = Me.dtTeam_OF2.Rows(IDTeamOF2)("TeamName_Dutch")


            ' Only the visible list entry is renamed, in the current display language, and only
            ' while the OF1 list shows teams; under any other filter, position IDTeamOF1 is not
            ' this team. ADO.NET column lookups ignore case, so "Teamname1" finds "TeamName1".
            Select Case Parametres_Generaux.Language_OF

                Case "English"
                    Select Case Me.ComboBox1.SelectedIndex

                        Case 3
                            Me.ComboSelec.Items(IDTeamOF1) = Me.dtTeam_OF2.Rows(IDTeamOF2)("Teamname1")


                    End Select


                Case "French"

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(IDTeamOF1) = Me.dtTeam_OF2.Rows(IDTeamOF2)("Teamname_French")

                    End Select

                Case "German"

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(IDTeamOF1) = Me.dtTeam_OF2.Rows(IDTeamOF2)("Teamname_German")

                    End Select


                Case "Italian"

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(IDTeamOF1) = Me.dtTeam_OF2.Rows(IDTeamOF2)("Teamname_Italian")

                    End Select

                Case "Spanish"

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(IDTeamOF1) = Me.dtTeam_OF2.Rows(IDTeamOF2)("Teamname_Spanish")

                    End Select

                Case "Japanese"

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(IDTeamOF1) = Me.dtTeam_OF2.Rows(IDTeamOF2)("Teamname_Japanese")

                    End Select

                Case "Korean"

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(IDTeamOF1) = Me.dtTeam_OF2.Rows(IDTeamOF2)("Teamname_Korean")

                    End Select

                Case "Chinese"

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(IDTeamOF1) = Me.dtTeam_OF2.Rows(IDTeamOF2)("Teamname_Chinese")

                    End Select

                Case "USA"

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(IDTeamOF1) = Me.dtTeam_OF2.Rows(IDTeamOF2)("Teamname_USA")

                    End Select

                Case "Polish"

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(IDTeamOF1) = Me.dtTeam_OF2.Rows(IDTeamOF2)("Teamname_Polish")

                    End Select

                Case "Portugues"

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(IDTeamOF1) = Me.dtTeam_OF2.Rows(IDTeamOF2)("Teamname_Portugues")

                    End Select

                Case "Mexican"

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(IDTeamOF1) = Me.dtTeam_OF2.Rows(IDTeamOF2)("Teamname_Mexican")

                    End Select

                Case "Russian"

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(IDTeamOF1) = Me.dtTeam_OF2.Rows(IDTeamOF2)("Teamname_Russian")

                    End Select

                Case "Greek"

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(IDTeamOF1) = Me.dtTeam_OF2.Rows(IDTeamOF2)("Teamname_Greek")

                    End Select

                Case "Swedish"

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(IDTeamOF1) = Me.dtTeam_OF2.Rows(IDTeamOF2)("Teamname_Swedish")

                    End Select

                Case "Dutch"

                    Select Case Me.ComboBox1.SelectedIndex
                        Case 3
                            Me.ComboSelec.Items(IDTeamOF1) = Me.dtTeam_OF2.Rows(IDTeamOF2)("Teamname_Dutch")

                    End Select

            End Select
        End If

        If CheckBox114.Checked Then
            Me.DtTeam.Rows(IDTeamOF1)("TeamAbrev") = Me.dtTeam_OF2.Rows(IDTeamOF2)("TeamAbrev")
        End If

        If CheckBox113.Checked Then
            Me.DtTeam.Rows(IDTeamOF1)("Stadium") = Me.dtTeam_OF2.Rows(IDTeamOF2)("Stadium")
        End If

        If CheckBox112.Checked Then
            ' The chant switch and the chant data travel together, so the copied flag matches the
            ' copied chants.
            Me.DtTeam.Rows(IDTeamOF1)("ActivChant") = Me.dtTeam_OF2.Rows(IDTeamOF2)("ActivChant")
            Me.DtTeam.Rows(IDTeamOF1)("Chants") = Me.dtTeam_OF2.Rows(IDTeamOF2)("Chants")

        End If

        If CheckBox111.Checked Then
            Me.DtTeam.Rows(IDTeamOF1)("Color1") = Me.dtTeam_OF2.Rows(IDTeamOF2)("Color1")
            Me.DtTeam.Rows(IDTeamOF1)("Color2") = Me.dtTeam_OF2.Rows(IDTeamOF2)("Color2")
            Me.DtTeam.Rows(IDTeamOF1)("Color3") = Me.dtTeam_OF2.Rows(IDTeamOF2)("Color3")

        End If

        If CheckBox137.Checked Then
            ' Overwrites the team's ID column with the OF2 value.
            Me.DtTeam.Rows(IDTeamOF1)("ID") = Me.dtTeam_OF2.Rows(IDTeamOF2)("ID")

        End If

        If CheckBox138.Checked Then

            Me.DtTeam.Rows(IDTeamOF1)("IDLogo") = Me.dtTeam_OF2.Rows(IDTeamOF2)("IDLogo")
            ' The logo ID goes both to the team row and to the TableLogos row at the same
            ' position, which keeps the two tables in step.
            Me.TableLogos.Rows(IDTeamOF1)("ID") = Me.dtTeam_OF2.Rows(IDTeamOF2)("IDLogo")
        End If

    End Sub


    ''' <summary>
    ''' Resizes the OF1 squad to the OF2 player count and keeps the existing OF1 players. Rows 0 to
    ''' count−1 are treated as the occupied slots, so the players must sit in the leading rows.
    ''' </summary>
    Private Sub Ajuster_Nb_players(ByVal IDTeamOF1 As Integer)
        Dim dv As DataView = New DataView(TableFormationTmp_OF2)
        dv.RowFilter = "IDJoueur > 0"
        Dim Count_Players_FormationOF2 As Integer = dv.Count

        Dim dv2 As DataView
        Dim Count_Players_FormationOF1 As Integer
        dv2 = New DataView(TableFormationTmpOF1)
        dv2.RowFilter = "IDJoueur > 0"
        Count_Players_FormationOF1 = dv2.Count

        Dim dv_Players_Available As DataView = New DataView(table)
        dv_Players_Available.Sort = "Nom ASC"
        dv_Players_Available.RowFilter = "PlayerID >0 and Nom = ' '"
        Dim Count_players_available As Integer = dv_Players_Available.Count

        ' The number of slots to add. It is zero or negative when the OF2 squad is not larger, and
        ' then the check below fails only on an empty pool, so even a trim needs at least one free
        ' player.
        Dim Count_players_OF2 As Object = Count_Players_FormationOF2 - Count_Players_FormationOF1

        ' With too few free players to fill the new slots, the message is shown and the roster is not saved.
        If Count_players_available = 0 Or Count_players_available < Count_players_OF2 Then
            MessageBox.Show("You don't have enought free players_OF2011 to make this operation !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else


            For i = 0 To 31

                ' Growing case: with 23 OF1 and 25 OF2 players, slots 23 and 24 receive pool
                ' entries 0 and 1. Both Index and IDJoueur are set so that the slot points at a
                ' real player row.
                If Count_Players_FormationOF1 < Count_Players_FormationOF2 Then
                    If i > Count_Players_FormationOF1 - 1 And i <= Count_Players_FormationOF2 - 1 Then
                        ' Slot i takes the free player at position i minus the OF1 count in the
                        ' pool, so the pool needs as many entries as there are new slots.
                        Me.TableFormationTmpOF1.Rows(i).Item("Index") = dv_Players_Available(i - Count_Players_FormationOF1).Item("Index")
                        Me.TableFormationTmpOF1.Rows(i).Item("IDJoueur") = dv_Players_Available(i - Count_Players_FormationOF1).Item("PlayerID")

                    End If


                ElseIf Count_Players_FormationOF1 > Count_Players_FormationOF2 Then

                    ' Shrinking case: with 25 OF1 and 23 OF2 players, slots 23 onward are zeroed.
                    ' Equal counts change no row but are still saved.
                    If i > Count_Players_FormationOF2 - 1 Then
                        Me.TableFormationTmpOF1.Rows(i).Item("Index") = 0
                        Me.TableFormationTmpOF1.Rows(i).Item("IDJoueur") = 0
                    End If

                End If
            Next

            ' The formation is saved only on the success path. After the failure message, the
            ' temporary OF1 table and the roster bytes stay as they were.
            SaveTeamdansTableFormationTmpOF1(IDTeamOF1)

        End If

    End Sub

    ''' <summary>
    ''' Replaces the whole OF1 squad with the first N pool entries, where N is the OF2 player count.
    ''' Earlier OF1 players are dropped from the formation.
    ''' </summary>
    Private Sub Remplir_Nouveaux_Joueurs(ByVal IDTeamOF1 As Integer)


        Dim dv_Players As DataView = New DataView(TableFormationTmp_OF2)
        dv_Players.RowFilter = "IDJoueur > 0"
        Dim Count_Players As Integer = dv_Players.Count


        Dim dv_Players_Available As DataView = New DataView(table)
        dv_Players_Available.Sort = "Nom ASC"
        dv_Players_Available.RowFilter = "PlayerID >0 and Nom = ' '"
        Dim Count_players_available As Integer = dv_Players_Available.Count

        ' Both failure branches show the same message and leave the formation neither changed nor
        ' saved.
        If Count_players_available = 0 Then
            MessageBox.Show("You don't have enought free players_OF2011 to make this operation !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ElseIf Count_players_available < Count_Players Then
            MessageBox.Show("You don't have enought free players_OF2011 to make this operation !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else


            For i = 0 To 31
                ' Example: with 23 OF2 players, rows 0 to 22 take pool entries 0 to 22, and rows
                ' 23 to 31 are zeroed as empty slots.
                If i < Count_Players Then
                    Me.TableFormationTmpOF1.Rows(i).Item("Index") = dv_Players_Available(i).Item("Index")
                    Me.TableFormationTmpOF1.Rows(i).Item("IDJoueur") = dv_Players_Available(i).Item("PlayerID")
                Else
                    Me.TableFormationTmpOF1.Rows(i).Item("Index") = 0
                    Me.TableFormationTmpOF1.Rows(i).Item("IDJoueur") = 0

                End If
            Next

            SaveTeamdansTableFormationTmpOF1(IDTeamOF1)

        End If
    End Sub

    ''' <summary>
    ''' Writes the 32 IDJoueur values of TableFormationTmpOF1 into the team's roster through rost11,
    ''' then copies that roster block into Rosters_Numbers_Data_2011.
    ''' </summary>
    Private Sub SaveTeamdansTableFormationTmpOF1(ByVal index As Integer)

        'Exclude team "Officials"

        Select Case index

            ' The range is inclusive, so for the twelve indexes 298 to 309 nothing is written.
            Case 298 To 309

            Case Else

                '// player ids
                rost11.RosterData = rosters_OF2011(index)
                ' Row order is slot order: row 0 becomes Pl1 and row 31 becomes Pl32, so
                ' reordering the temporary table reorders the saved roster.
                rost11.Pl1 = Me.TableFormationTmpOF1.Rows(0).Item("IDJoueur")
                rost11.Pl2 = Me.TableFormationTmpOF1.Rows(1).Item("IDJoueur")
                rost11.Pl3 = Me.TableFormationTmpOF1.Rows(2).Item("IDJoueur")
                rost11.Pl4 = Me.TableFormationTmpOF1.Rows(3).Item("IDJoueur")
                rost11.Pl5 = Me.TableFormationTmpOF1.Rows(4).Item("IDJoueur")
                rost11.Pl6 = Me.TableFormationTmpOF1.Rows(5).Item("IDJoueur")
                rost11.Pl7 = Me.TableFormationTmpOF1.Rows(6).Item("IDJoueur")
                rost11.Pl8 = Me.TableFormationTmpOF1.Rows(7).Item("IDJoueur")
                rost11.Pl9 = Me.TableFormationTmpOF1.Rows(8).Item("IDJoueur")
                rost11.Pl10 = Me.TableFormationTmpOF1.Rows(9).Item("IDJoueur")
                rost11.Pl11 = Me.TableFormationTmpOF1.Rows(10).Item("IDJoueur")
                rost11.Pl12 = Me.TableFormationTmpOF1.Rows(11).Item("IDJoueur")
                rost11.Pl13 = Me.TableFormationTmpOF1.Rows(12).Item("IDJoueur")
                rost11.Pl14 = Me.TableFormationTmpOF1.Rows(13).Item("IDJoueur")
                rost11.Pl15 = Me.TableFormationTmpOF1.Rows(14).Item("IDJoueur")
                rost11.Pl16 = Me.TableFormationTmpOF1.Rows(15).Item("IDJoueur")
                rost11.Pl17 = Me.TableFormationTmpOF1.Rows(16).Item("IDJoueur")
                rost11.Pl18 = Me.TableFormationTmpOF1.Rows(17).Item("IDJoueur")
                rost11.Pl19 = Me.TableFormationTmpOF1.Rows(18).Item("IDJoueur")
                rost11.Pl20 = Me.TableFormationTmpOF1.Rows(19).Item("IDJoueur")
                rost11.Pl21 = Me.TableFormationTmpOF1.Rows(20).Item("IDJoueur")
                rost11.Pl22 = Me.TableFormationTmpOF1.Rows(21).Item("IDJoueur")
                rost11.Pl23 = Me.TableFormationTmpOF1.Rows(22).Item("IDJoueur")
                rost11.Pl24 = Me.TableFormationTmpOF1.Rows(23).Item("IDJoueur")
                rost11.Pl25 = Me.TableFormationTmpOF1.Rows(24).Item("IDJoueur")
                rost11.Pl26 = Me.TableFormationTmpOF1.Rows(25).Item("IDJoueur")
                rost11.Pl27 = Me.TableFormationTmpOF1.Rows(26).Item("IDJoueur")
                rost11.Pl28 = Me.TableFormationTmpOF1.Rows(27).Item("IDJoueur")
                rost11.Pl29 = Me.TableFormationTmpOF1.Rows(28).Item("IDJoueur")
                rost11.Pl30 = Me.TableFormationTmpOF1.Rows(29).Item("IDJoueur")
                rost11.Pl31 = Me.TableFormationTmpOF1.Rows(30).Item("IDJoueur")
                rost11.Pl32 = Me.TableFormationTmpOF1.Rows(31).Item("IDJoueur")
                ' The destination offset is the header length plus one stride per team; team 2
                ' starts at Data_IDTeam_Rosters_Numbers_Lenght_2011 + 2 ×
                ' Data_Rosters_Numbers_Lenght_2011. Only Data_Rosters_Lenght_2011 bytes are
                ' copied, so any remaining bytes of the stride are left untouched.
                Buffer.BlockCopy(rosters_OF2011(index), 0, Rosters_Numbers_Data_2011, Data_IDTeam_Rosters_Numbers_Lenght_2011 + Data_Rosters_Numbers_Lenght_2011 * index, Data_Rosters_Lenght_2011)

        End Select
    End Sub


End Class
