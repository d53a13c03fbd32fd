' Fills the form's player list and its toolbar selection combo from the 2014 tables held by
' Main_Form. TriJoueursParCapaciteSpec rebuilds the shared DataView field vue_triee_Players with a
' row filter chosen by an index, then calls Afficher_ListPlayer once per position of the filtered
' view. The other methods load ToolStripComboSelec with nationalities, teams, positions, abilities
' or skills. The nationality and team loaders clear the combo first, but the position, ability and
' skill loaders only append, so a caller must clear the combo before them. The team loader's count
' depends on EDIT_MODE and its labels on Language_OF.
Imports DevExpress.XtraEditors
Imports PES2008.PES2008_Base
Imports PES2008.PES2008_Game_Info
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class Transfers_2014_Form
    Inherits System.Windows.Forms.Form

#Region "DEFINITIONS VARIABLES & FUNCTIONS"

    'Definition des variables
   
    Private Sub TriJoueursParCapaciteSpec(ByVal IndexCap As Integer)

        ' The list is emptied before each refill so that calling this method again replaces the
        ' previous result instead of adding to it.
        ListPlayer.Items.Clear()
        ' A new view over the whole player table is built on every call, so no filter from an
        ' earlier call survives. Afficher_ListPlayer receives only a position, not a row; the
        ' filtered rows are reachable through the vue_triee_Players field assigned here.
        vue_triee_Players = New DataView(Main_Form.Table_Players_2014)

        ' Indexes 0 to 17 filter on Playing_Styles equal to the index plus one; for example, index
        ' 4 keeps rows with Playing_Styles = 5. Indexes 18 to 44 each test one boolean column for
        ' True. Any other index matches no Case, so the list stays empty after the Clear above.
        Select Case IndexCap

            Case 0

                ' Every filter in this Select also requires ID > 0, so rows with an ID of zero or
                ' below are never listed, whatever style or skill they have.
                vue_triee_Players.RowFilter = "ID > 0 and Playing_Styles = 1"

                ' When the filter matches no rows, Count is 0 and the loop runs from 0 to -1,
                ' which executes no iterations and leaves the list empty.
                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next

            Case 1

                vue_triee_Players.RowFilter = "ID > 0 and Playing_Styles = 2"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next

            Case 2

                vue_triee_Players.RowFilter = "ID > 0 and Playing_Styles = 3"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next

            Case 3

                vue_triee_Players.RowFilter = "ID > 0 and Playing_Styles = 4"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next

            Case 4

                vue_triee_Players.RowFilter = "ID > 0 and Playing_Styles = 5"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next

            Case 5

                vue_triee_Players.RowFilter = "ID > 0 and Playing_Styles = 6"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next

            Case 6

                vue_triee_Players.RowFilter = "ID > 0 and Playing_Styles = 7"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next

            Case 7

                ' The missing space in "ID >0" does not change how the DataView filter expression
                ' is parsed, so this case behaves like the others.
                vue_triee_Players.RowFilter = "ID >0 and Playing_Styles = 8"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next

            Case 8

                vue_triee_Players.RowFilter = "ID > 0 and Playing_Styles = 9"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next

            Case 9

                vue_triee_Players.RowFilter = "ID > 0 and Playing_Styles = 10"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next

            Case 10

                vue_triee_Players.RowFilter = "ID > 0 and Playing_Styles = 11"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next

            Case 11

                vue_triee_Players.RowFilter = "ID > 0 and Playing_Styles = 12"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next

            Case 12

                vue_triee_Players.RowFilter = "ID > 0 and Playing_Styles = 13"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next

            Case 13

                vue_triee_Players.RowFilter = "ID > 0 and Playing_Styles = 14"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next


            Case 14

                vue_triee_Players.RowFilter = "ID > 0 and Playing_Styles = 15"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next

            Case 15

                vue_triee_Players.RowFilter = "ID > 0 and Playing_Styles = 16"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next

            Case 16

                vue_triee_Players.RowFilter = "ID > 0 and Playing_Styles = 17"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next

            Case 17

                vue_triee_Players.RowFilter = "ID > 0 and Playing_Styles = 18"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next

            Case 18

                ' From here on, each case tests a boolean skill column for True instead of
                ' comparing a Playing_Styles number, and every case still requires ID > 0.
                vue_triee_Players.RowFilter = "ID > 0 and Trickster = True"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next


            Case 19

                ' The trailing space inside the filter string is ignored by the expression parser.
                vue_triee_Players.RowFilter = "ID > 0 and Mazing_Run = True "

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next


            Case 20

                vue_triee_Players.RowFilter = "ID > 0 and Speeding_Bullet = True"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next



            Case 21

                vue_triee_Players.RowFilter = "ID > 0 and Incisive_Run = True"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next


            Case 22

                vue_triee_Players.RowFilter = "ID > 0 and Long_Ball_Expert = True"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next


            Case 23

                vue_triee_Players.RowFilter = "ID > 0 and Early_Cross = True"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next

            Case 24

                vue_triee_Players.RowFilter = "ID > 0 and Long_Ranger = True"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next


            Case 25

                vue_triee_Players.RowFilter = "ID > 0 and Scissors_Feint = True"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next


            Case 26

                vue_triee_Players.RowFilter = "ID > 0 and Flip_Flap = True"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next


            Case 27

                vue_triee_Players.RowFilter = "ID > 0 and Marseille_Turn = True"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next

            Case 28

                vue_triee_Players.RowFilter = "ID > 0 and Sombrero = True"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next


            Case 29

                vue_triee_Players.RowFilter = "ID > 0 and Precise_Touch = True"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next

            Case 30

                vue_triee_Players.RowFilter = "ID > 0 and Long_Range_Drive = True"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next

            Case 31

                vue_triee_Players.RowFilter = "ID > 0 and Knuckle_Shot = True"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next


            Case 32

                vue_triee_Players.RowFilter = "ID > 0 and Acrobatic_Finishing = True"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next


            Case 33

                vue_triee_Players.RowFilter = "ID > 0 and First_Time_Shot = True"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next


            Case 34

                ' As in the other skill cases, the trailing space in the filter has no effect on
                ' which rows match.
                vue_triee_Players.RowFilter = "ID > 0 and One_Touch_Pass = True "

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next


            Case 35

                vue_triee_Players.RowFilter = "ID > 0 and Weighted_Pass = True"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next


            Case 36

                vue_triee_Players.RowFilter = "ID > 0 and Pinpoint_Crossing = True"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next


            Case 37

                vue_triee_Players.RowFilter = "ID > 0 and Outside_Curler = True"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next



            Case 38

                vue_triee_Players.RowFilter = "ID > 0 and Low_Punt_Trajectory = True"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next


            Case 39

                vue_triee_Players.RowFilter = "ID > 0 and Long_Throw = True"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next

            Case 40

                vue_triee_Players.RowFilter = "ID > 0 and GK_Long_Throw = True"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next


            Case 41

                vue_triee_Players.RowFilter = "ID > 0 and Man_Marking = True"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next

            Case 42

                vue_triee_Players.RowFilter = "ID > 0 and Track_Back = True "

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next


            Case 43

                vue_triee_Players.RowFilter = "ID > 0 and Captaincy = True"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next


            Case 44

                ' Index 44 is the highest handled value; any larger index falls through the Select
                ' without setting a filter or listing any players.
                vue_triee_Players.RowFilter = "ID > 0 and Super_Sub = True"

                For i = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next

        End Select

    End Sub

    ''' <summary>
    ''' Rebuilds the combo with one English name per nationality row in table order, so combo index
    ''' i corresponds to row i of Table_Nationalites_2014. It does not sort or filter, and rows with
    ''' an empty name are still added.
    ''' </summary>
    Private Sub AfficherNationalitesOF1()
        ' Clearing first keeps repeated calls from stacking duplicate nationality entries.
        ToolStripComboSelec.Items.Clear()
        For i = 0 To Main_Form.Table_Nationalites_2014.Rows.Count - 1
            ToolStripComboSelec.Items.Add(Main_Form.Table_Nationalites_2014.Rows(i)("Name_English"))
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the combo with team names for the current edit mode and language. Combo index i
    ''' matches position i in the Order_Base-sorted view, not the table's row order.
    ''' </summary>
    Private Sub AfficherEquipesOF1()

        ToolStripComboSelec.Items.Clear()

        ' The shared dvTeam field is replaced on each call, and its ascending Order_Base sort
        ' decides which team sits at each combo index. For example, the team with the lowest
        ' Order_Base becomes item 0.
        dvTeam = New DataView(Main_Form.Table_Teams_2014)
        dvTeam.Sort = "Order_Base Asc"

        ' DB_MODE and KITSERVER_MODE list NB_Teams_DB_2014 teams, and both OF modes list
        ' NB_Teams_OF_2014. Any other EDIT_MODE leaves NB_Teams at whatever value it already held.
        ' NB_Teams is a field, so the value chosen here is also what other code in the class sees
        ' afterwards.
        Select Case EDIT_MODE
            Case "DB_MODE"
                NB_Teams = NB_Teams_DB_2014
            Case "KITSERVER_MODE"
                NB_Teams = NB_Teams_DB_2014
            Case "OF_MODE", "OF_KITSERVER_MODE"
                NB_Teams = NB_Teams_OF_2014
        End Select

        ' dvTeam(i) requires NB_Teams to be no larger than the number of rows in the view. Only
        ' the first NB_Teams sorted teams are listed, so any extra rows beyond that count never
        ' appear.
        For i = 0 To NB_Teams - 1

            ' Language_OF picks which localized name column is shown. If the value matches none of
            ' these cases, no item is added for any team, so the combo ends up empty.
            Select Case Language_OF

                Case "English"

                    ' The blank test always reads Teamname1, even for other languages. A team with
                    ' an empty Teamname1 gets a placeholder built from its sorted position; for
                    ' example, i = 7 gives "unnamed_team_ 7", with a space after the underscore.
                    ' English uses Teamname1 for both the test and the shown label.
                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(i))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname1"))
                    End If

                ' Here the label comes from Teamname_French, but the blank test still checks
                ' Teamname1. A team with a filled Teamname1 and an empty French name is therefore
                ' added as an empty item rather than a placeholder. Every remaining language case
                ' follows this same pattern.
                Case "French"

                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(i))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_French"))
                    End If

                Case "German"

                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(i))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_German"))
                    End If


                Case "Italian"

                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(i))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Italian"))
                    End If

                Case "Spanish"

                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(i))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Spanish"))
                    End If


                Case "Japanese"

                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(i))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Japanese"))
                    End If

                Case "Korean"

                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(i))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Korean"))
                    End If

                Case "Chinese"

                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(i))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Chinese"))
                    End If

                Case "USA"

                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(i))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_USA"))
                    End If

                Case "Polish"

                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(i))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Polish"))
                    End If

                Case "Portugues"

                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(i))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Portugues"))
                    End If

                Case "Mexican"

                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(i))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Mexican"))
                    End If

                Case "Russian"

                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(i))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Russian"))
                    End If


                Case "Greek"

                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(i))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Greek"))
                    End If


                Case "Swedish"

                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(i))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Swedish"))
                    End If

                Case "Dutch"

                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(i))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Dutch"))
                    End If

                Case "Brasilian"

                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(i))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Brasilian"))
                    End If

                Case "Turkish"

                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(i))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Turkish"))
                    End If

                ' The "Unknown" language reads its label from the Teamname_Unk column.
                Case "Unknown"

                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(i))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Unk"))
                    End If

                ' Arabic is the last handled language; its label comes from Teamname_Arabic, with
                ' the same Teamname1 blank test as the other cases.
                Case "Arabic"

                    If dvTeam(i)("Teamname1") = "" Then
                        ToolStripComboSelec.Items.Add("unnamed_team_ " & CStr(i))
                    Else
                        ToolStripComboSelec.Items.Add(dvTeam(i)("Teamname_Arabic"))
                    End If

            End Select

        Next

    End Sub

    ''' <summary>
    ''' Appends every entry of tb_pos_2014 in array order without clearing the combo first, so combo
    ''' index equals array index only when the combo starts out empty.
    ''' </summary>
    Private Sub AfficherPositionComboSelec()

        For i = 0 To tb_pos_2014.Length - 1
            ToolStripComboSelec.Items.Add(tb_pos_2014(i))
        Next

    End Sub

    ''' <summary>
    ''' Appends each entry of tb_abilities_2014 in order with no Clear, so leftover items from an
    ''' earlier fill would shift the indexes of these entries.
    ''' </summary>
    Private Sub AfficherCapacitesComboSelec()

        For i = 0 To tb_abilities_2014.Length - 1
            ToolStripComboSelec.Items.Add(tb_abilities_2014(i))
        Next

    End Sub

    ''' <summary>
    ''' Appends each entry of tb_skills_2014 in order with no Clear. When the combo starts out
    ''' empty, the selected index lines up with the array position of the chosen skill.
    ''' </summary>
    Private Sub AfficherCapacitesSpecialesComboSelec()

        For i = 0 To tb_skills_2014.Length - 1
            ToolStripComboSelec.Items.Add(tb_skills_2014(i))
        Next

    End Sub

#End Region

End Class
