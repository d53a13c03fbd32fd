' Fills the form's two toolstrip selectors: ToolStripComboSelec gets either team names in the
' current language or the entries of the position, ability or skill arrays, and
' ToolStripListPlayer gets either one team's players or pairs of players with matching core stats.
' Team names are read through the dvTeam view of Main_Form.Table_Teams_2013 sorted by Order_Base,
' and EDIT_MODE decides how many teams are listed. The team player list first has
' ChargerTeamdansTableFormationListPlayer load the team into
' Main_Form.TableFormationListPlayer_2013 and then reads those rows. The duplicate search keeps
' each matched pair in tableDuplicate2_2013 in the same order as the list entries.
Imports System.Windows.Forms
Imports System
Imports System.Data
Imports System.Math


Partial Public Class PES2013_Import_OF2_Form
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds the team selector with one entry per row of the sorted view, from row 0 up to
    ''' NB_Teams - 1, so combo item n is row n of dvTeam.
    ''' </summary>
    Private Sub AfficherEquipesOF1()

        ToolStripComboSelec.Items.Clear()

        ' dvTeam is a form-level field, so this Order_Base-sorted view is still there after the
        ' method returns for anything that maps a combo index back to a team row.
        dvTeam = New DataView(Main_Form.Table_Teams_2013)
        dvTeam.Sort = "Order_Base Asc"

        Dim Index As Integer
        Dim j As Integer
        j = dvTeam.Count

        ' DB_MODE and KITSERVER_MODE both use NB_Teams_DB_2013, and the two OF modes use
        ' NB_Max_Teams_OF_2013. Any other EDIT_MODE leaves NB_Teams at its earlier value.
        Select Case EDIT_MODE
            Case "DB_MODE"
                NB_Teams = NB_Teams_DB_2013

            Case "KITSERVER_MODE"
                NB_Teams = NB_Teams_DB_2013

            Case "OF_MODE", "OF_KITSERVER_MODE"
                NB_Teams = NB_Max_Teams_OF_2013

        End Select

        ' The view is indexed directly, so NB_Teams must not exceed dvTeam.Count or the DataView
        ' indexer throws. Example: with NB_Teams at 3, rows 0, 1 and 2 are added.
        For Index = 0 To NB_Teams - 1

            ' Every language case tests Teamname1 for emptiness but shows its own language column,
            ' so a blank Teamname1 gives "unnamed_team_ n" even when the localized name is filled.
            ' If Language_OF matches no case, nothing is added for any index and the combo stays
            ' empty.
            Select Case Language_OF

                Case "English"
                    ' Example: if row 5 has an empty Teamname1, the entry reads "unnamed_team_ 5",
                    ' with a space before the number.
                    If dvTeam.Item(Index)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(Index))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam.Item(Index)("Teamname1"))
                    End If

                Case "French"
                    If dvTeam.Item(Index)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(Index))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam.Item(Index)("Teamname_French"))
                    End If

                Case "German"
                    If dvTeam.Item(Index)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(Index))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam.Item(Index)("Teamname_German"))
                    End If

                Case "Italian"
                    If dvTeam.Item(Index)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(Index))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam.Item(Index)("Teamname_Italian"))
                    End If

                Case "Spanish"
                    If dvTeam.Item(Index)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(Index))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam.Item(Index)("Teamname_Spanish"))
                    End If

                Case "Japanese"
                    If dvTeam.Item(Index)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(Index))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam.Item(Index)("Teamname_Japanese"))
                    End If

                Case "Korean"
                    If dvTeam.Item(Index)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(Index))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam.Item(Index)("Teamname_Korean"))
                    End If

                Case "Chinese"
                    If dvTeam.Item(Index)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(Index))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam.Item(Index)("Teamname_Chinese"))
                    End If

                Case "USA"
                    If dvTeam.Item(Index)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(Index))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam.Item(Index)("Teamname_USA"))
                    End If

                Case "Polish"
                    If dvTeam.Item(Index)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(Index))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam.Item(Index)("Teamname_Polish"))
                    End If

                Case "Portugues"
                    If dvTeam.Item(Index)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(Index))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam.Item(Index)("Teamname_Portugues"))
                    End If

                Case "Mexican"
                    If dvTeam.Item(Index)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(Index))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam.Item(Index)("Teamname_Mexican"))
                    End If

                Case "Russian"
                    If dvTeam.Item(Index)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(Index))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam.Item(Index)("Teamname_Russian"))
                    End If

                Case "Greek"
                    If dvTeam.Item(Index)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(Index))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam.Item(Index)("Teamname_Greek"))
                    End If

                Case "Swedish"
                    If dvTeam.Item(Index)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(Index))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam.Item(Index)("Teamname_Swedish"))
                    End If

                Case "Dutch"
                    If dvTeam.Item(Index)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(Index))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam.Item(Index)("Teamname_Dutch"))
                    End If

                Case "Brasilian"
                    If dvTeam.Item(Index)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(Index))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam.Item(Index)("Teamname_Brasilian"))
                    End If

                Case "Turkish"
                    If dvTeam.Item(Index)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(Index))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam.Item(Index)("Teamname_Turkish"))
                    End If

                ' The "Unknown" language reads the column Teamname_Unk.
                Case "Unknown"
                    If dvTeam.Item(Index)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(Index))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam.Item(Index)("Teamname_Unk"))
                    End If

                Case "Arabic"
                    If dvTeam.Item(Index)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(Index))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam.Item(Index)("Teamname_Arabic"))
                    End If

            End Select

        Next Index

    End Sub

    ''' <summary>
    ''' Appends every tb_pos_2013 entry in array order. It does not clear the combo first, so the
    ''' entries are added after whatever it already holds.
    ''' </summary>
    Private Sub AfficherPositionComboSelec()

        Dim Index_Match As Integer

        For Index_Match = 0 To tb_pos_2013.Length - 1
            ToolStripComboSelec.Items.Add(tb_pos_2013(Index_Match))
        Next Index_Match

    End Sub

    ''' <summary>
    ''' Same pattern over tb_abilities_2013, also without clearing the combo.
    ''' </summary>
    Private Sub AfficherCapacitesComboSelec()

        Dim Index_Match As Integer

        For Index_Match = 0 To tb_abilities_2013.Length - 1
            ToolStripComboSelec.Items.Add(tb_abilities_2013(Index_Match))
        Next Index_Match

    End Sub

    ''' <summary>
    ''' Same pattern over tb_skills_2013, also without clearing the combo.
    ''' </summary>
    Private Sub AfficherCapacitesSpecialesComboSelec()

        Dim Index_Match As Integer

        For Index_Match = 0 To tb_skills_2013.Length - 1
            ToolStripComboSelec.Items.Add(tb_skills_2013(Index_Match))
        Next Index_Match

    End Sub

    ''' <summary>
    ''' Lists the names of team Index's players in the order of the 32 formation slots loaded for
    ''' that team.
    ''' </summary>
    Private Sub TriJoueursParEquipe(ByVal Index As Integer)

        Dim Index_Match As Integer
        Dim Index_Match2 As Integer

        ToolStripListPlayer.Items.Clear()

        ' The load runs before the Index check, so it is also called for a negative index. In that
        ' case the list is left empty.
        ChargerTeamdansTableFormationListPlayer(Index)

        If Index >= 0 Then

            ' Slots 0 to 31 are read by position, so the formation table must hold at least 32
            ' rows after loading.
            For Index_Match2 = 0 To 31

                Index_Match = Main_Form.TableFormationListPlayer_2013.Rows(Index_Match2).Item("Index")

                ' A slot value of 0 or less means the slot is empty, so player row 0 never appears
                ' here. The value is used as a row position in Table_Players_2013, not looked up
                ' by its Index column. Example: a slot holding 120 shows the Nom of row 120.
                If Index_Match > 0 Then
                    ToolStripListPlayer.Items.Add(Main_Form.Table_Players_2013.Rows(Index_Match).Item("Nom"))
                End If

            Next Index_Match2

        End If

    End Sub

    ''' <summary>
    ''' Finds pairs of players whose Attaque, Defense, Equilibre, ConditionPhysique, Vitessemaximum
    ''' and Acceleration are all equal, comparing each player with every later one in Index order.
    ''' Names play no part in the match.
    ''' </summary>
    Private Sub TriJoueursDuplicate2()

        Dim nom As String
        Dim nom2 As String
        Dim i As Integer
        Dim j As Integer
        Dim l As Integer

        'création de la table qui va contenir le résultat de la recherche lors du tri de doublons
        tableDuplicate2_2013 = New DataTable
        ' The table is created anew on each call, so results from an earlier search are dropped.
        tableDuplicate2_2013.Columns.Add("Nom", Type.GetType("System.String"))
        tableDuplicate2_2013.Columns.Add("Index", Type.GetType("System.Int16"))

        ToolStripListPlayer.Items.Clear()   'les items appartenants à COMBOPLAYER vont être supprimées

        ' vue_triee is a form-level field, so the sorted and filtered view stays available after
        ' the search.
        vue_triee = New DataView(Main_Form.Table_Players_2013)  'création vue Table des joueurs
        vue_triee.Sort = "Index ASC"
        ' Only players with a PlayerID above 0 and a non-empty Nom take part in the comparison.
        vue_triee.RowFilter = "PlayerID >0 and Nom <> '' "

        ' j is the filtered count, so both loops cover only the rows the filter keeps.
        j = vue_triee.Count

        For i = 0 To j - 1

            nom = vue_triee.Item(i).Item("Nom")

            If nom <> "" Then

                ' l starts at i + 1, so each pair is tested once. A player who matches several
                ' others is added once per match. Example: three identical players A, B and C give
                ' pairs A-B, A-C and B-C, which makes six list entries with each name twice.
                For l = i + 1 To j - 1

                    nom2 = vue_triee.Item(l).Item("Nom")

                    If vue_triee(i)("Attaque") = vue_triee(l)("Attaque") Then
                        If vue_triee(i)("Defense") = vue_triee(l)("Defense") Then
                            If vue_triee(i)("Equilibre") = vue_triee(l)("Equilibre") Then
                                If vue_triee(i)("ConditionPhysique") = vue_triee(l)("ConditionPhysique") Then
                                    If vue_triee(i)("Vitessemaximum") = vue_triee(l)("Vitessemaximum") Then
                                        If vue_triee(i)("Acceleration") = vue_triee(l)("Acceleration") Then
                                            ' Each match appends the row for i and then the row
                                            ' for l, and the two list items go in that same order,
                                            ' so row n of tableDuplicate2_2013 holds the Index of
                                            ' list item n. row is a form-level field that is
                                            ' reused for each new row.
                                            row = tableDuplicate2_2013.NewRow() 'ajout d'une ligne
                                            row("Nom") = nom
                                            row("Index") = vue_triee.Item(i).Item("Index")
                                            tableDuplicate2_2013.Rows.Add(row)

                                            row = tableDuplicate2_2013.NewRow() 'ajout d'une ligne
                                            row("Nom") = nom2
                                            row("Index") = vue_triee.Item(l).Item("Index")
                                            tableDuplicate2_2013.Rows.Add(row)

                                            ToolStripListPlayer.Items.Add(nom)
                                            ToolStripListPlayer.Items.Add(nom2)
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If

                Next l

            End If

        Next i


    End Sub

End Class
