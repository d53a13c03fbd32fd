Imports PES2014Lib.Card_Player
Imports PES2014Lib.PES_Group_Compute
Imports checksum.CheckSumEP
Imports FreeImageAPI
Imports FreeImageAPI.FreeImage

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

#Region "Procedures de tri"
    ''' <summary>
    ''' Fills ListPlayer with the "Nom" value of each player whose flag column, chosen by IndexCap,
    ''' is true. The list is cleared first so the results of one index never mix with another. Every
    ''' column named in a filter must exist in the table, since setting RowFilter with an unknown
    ''' column name throws.
    ''' </summary>
    Private Sub TriJoueursParCapaciteSpec(ByVal IndexCap As Integer)
        ' Tri Des Joueurs En Fonction Des Capacites Spé.

        ListPlayer.Items.Clear()
        ' Table here is the same field as table, since Visual Basic names are not case-sensitive.
        ' A new view is made on every call, so no filter from an earlier call carries over.
        vuetriee = New DataView(Table)

        ' Only indexes 0 to 61 have a case. Any other value leaves the list empty, since it was
        ' just cleared, and leaves vuetriee as an unfiltered view of the whole table.
        Select Case IndexCap
            Case 0
                ' Tri Des Joueurs A La Reflexe
                vuetriee.RowFilter = "PlayerID >0 and Reflexe = " & True

                ' With no matching row the count is 0, so the loop runs from 0 to -1 and adds
                ' nothing. Names are added in view order, which with no Sort set follows the row
                ' order of the table.
                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 1
                ' Tri Des Joueurs Au Passeur
                vuetriee.RowFilter = "PlayerID >0 and Passeur = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 2
                ' Tri Des Joueurs Au Buteur1contre1
                vuetriee.RowFilter = "PlayerID >0 and Buteur1contre1 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 3
                ' Tri Des Joueurs Au Penalty
                vuetriee.RowFilter = "PlayerID >0 and Penalty = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 4
                ' Tri Des Joueurs A La Passe Sans Controlé
                vuetriee.RowFilter = "PlayerID >0 and PassesansControle = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 5
                ' Tri Des Joueurs Au Coup De Pied Ext
                vuetriee.RowFilter = "PlayerID >0 and Exterieur = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 6
                ' Tri Des Joueurs Au Marquage
                vuetriee.RowFilter = "PlayerID >0 and Marquage = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 7
                ' Tri Des Joueurs Au TacleGlisse
                vuetriee.RowFilter = "PlayerID >0 and TacleGlisse = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 8
                ' Tri Des Joueurs A La Couverture
                vuetriee.RowFilter = "PlayerID >0 and Couverture = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 9
                ' Tri Des Joueurs A La DefenseenLigne
                vuetriee.RowFilter = "PlayerID >0 and DefenseenLigne = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 10
                ' Tri Des Joueurs Au GardiensurPenalty
                vuetriee.RowFilter = "PlayerID >0 and GardiensurPenalty = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 11
                ' Tri Des Joueurs Au Gardien1contre1
                vuetriee.RowFilter = "PlayerID >0 and Gardien1contre1 = " & True & " "

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 12
                ' Tri Des Joueurs Au ToucheLongue
                vuetriee.RowFilter = "PlayerID >0 and ToucheLongue = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 13
                ' Tri Des Joueurs Au Skill 1
                vuetriee.RowFilter = "PlayerID >0 and S14 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 14
                ' Tri Des Joueurs Au Skill 2
                vuetriee.RowFilter = "PlayerID >0 and S15 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 15
                ' Tri Des Joueurs Au Skill 3
                vuetriee.RowFilter = "PlayerID >0 and S16 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 16
                ' Tri Des Joueurs Au Skill 4
                vuetriee.RowFilter = "PlayerID >0 and S17 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 17
                ' Tri Des Joueurs Au Skill 5
                vuetriee.RowFilter = "PlayerID >0 and S18 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 18
                ' Tri Des Joueurs Au Skill 6
                vuetriee.RowFilter = "PlayerID >0 and S19 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 19
                ' Tri Des Joueurs Au Skill 7
                vuetriee.RowFilter = "PlayerID >0 and S20 = " & True & " "

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 20
                ' Tri Des Joueurs Au Skill 8
                vuetriee.RowFilter = "PlayerID >0 and S21 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 21
                ' Tri Des Joueurs Au Skill 9
                vuetriee.RowFilter = "PlayerID >0 and S22 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 22
                ' Tri Des Joueurs Au Skill 10
                vuetriee.RowFilter = "PlayerID >0 and S23 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 23
                ' Tri Des Joueurs Au Position Dropdown1
                vuetriee.RowFilter = "PlayerID >0 and P01 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 24
                ' Tri Des Joueurs Au Position Dropdown2 
                vuetriee.RowFilter = "PlayerID >0 and P02 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 25
                ' Tri Des Joueurs Au Position Dropdown3
                vuetriee.RowFilter = "PlayerID >0 and P03 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 26
                ' Tri Des Joueurs Au Position Dropdown4
                vuetriee.RowFilter = "PlayerID >0 and P04 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 27
                ' Tri Des Joueurs Au Position Dropdown5
                vuetriee.RowFilter = "PlayerID >0 and P05 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 28
                ' Tri Des Joueurs Au Position Dropdown6
                vuetriee.RowFilter = "PlayerID >0 and P06 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 29
                ' Tri Des Joueurs Au Position Dropdown7
                vuetriee.RowFilter = "PlayerID >0 and P07 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 30
                ' Tri Des Joueurs Au Position Dropdown8
                vuetriee.RowFilter = "PlayerID >0 and P08 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next


            Case 31
                ' Tri Des Joueurs Au Position Dropdown9
                vuetriee.RowFilter = "PlayerID >0 and P09 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 32
                ' Tri Des Joueurs Au Position Dropdown10
                vuetriee.RowFilter = "PlayerID >0 and P10 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 33
                ' Tri Des Joueurs Au Position Dropdown11
                vuetriee.RowFilter = "PlayerID >0 and P11 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 34
                ' Tri Des Joueurs Au Position Dropdown12
                vuetriee.RowFilter = "PlayerID >0 and P12 = " & True & " "

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 35
                ' Tri Des Joueurs Au Position Dropdown13
                vuetriee.RowFilter = "PlayerID >0 and P13 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 36
                ' Tri Des Joueurs Au Position Dropdown14
                vuetriee.RowFilter = "PlayerID >0 and P14 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 37
                ' Tri Des Joueurs Au Position Dropdown15
                vuetriee.RowFilter = "PlayerID >0 and P15 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 38
                ' Tri Des Joueurs Au Position Dropdown16
                vuetriee.RowFilter = "PlayerID >0 and P16 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 39
                ' Tri Des Joueurs Au Position Dropdown17
                vuetriee.RowFilter = "PlayerID >0 and P17 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 40
                ' Tri Des Joueurs Au Position Dropdown18
                vuetriee.RowFilter = "PlayerID >0 and P18 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 41
                ' Tri Des Joueurs Au Position Dropdown19
                vuetriee.RowFilter = "PlayerID >0 and P19 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 42
                ' Tri Des Joueurs Au Position Dropdown20
                vuetriee.RowFilter = "PlayerID >0 and P20 = " & True & " "

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 43
                ' Tri Des Joueurs Au Position Dropdown21
                vuetriee.RowFilter = "PlayerID >0 and P21 = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 44
                ' Tri Des Joueurs A Dribble
                vuetriee.RowFilter = "PlayerID >0 and Dribble = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 45
                ' Tri Des Joueurs Au Garderleballonendribble
                vuetriee.RowFilter = "PlayerID >0 and Garderleballonendribble = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 46
                ' Tri Des Joueurs Au Placement
                vuetriee.RowFilter = "PlayerID >0 and Placement = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 47
                ' Tri Des Joueurs Au Leader
                vuetriee.RowFilter = "PlayerID >0 and Leader = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 48
                ' Tri Des Joueurs Au Buteur
                vuetriee.RowFilter = "PlayerID >0 and Buteur = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 49
                ' Tri Des Joueurs Au JoueurdePointe
                vuetriee.RowFilter = "PlayerID >0 and JoueurdePointe = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 50
                ' Tri Des Joueurs Au Lignes
                vuetriee.RowFilter = "PlayerID >0 and Lignes = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 51
                ' Tri Des Joueurs Au Tiraucentre
                vuetriee.RowFilter = "PlayerID >0 and Tiraucentre = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 52
                ' Tri Des Joueurs Au Cote
                vuetriee.RowFilter = "PlayerID >0 and Cote = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 53
                ' Tri Des Joueurs Au Centre
                vuetriee.RowFilter = "PlayerID >0 and Centre = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 54
                ' Tri Des Joueurs Au SpecialCurling
                vuetriee.RowFilter = "PlayerID >0 and SpecialCurling = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 55
                ' Tri Des Joueurs Au CruyffTurn
                vuetriee.RowFilter = "PlayerID >0 and CruyffTurn = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 56
                ' Tri Des Joueurs Au ClassicalRoulette
                vuetriee.RowFilter = "PlayerID >0 and ClassicalRoulette = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 57
                ' Tri Des Joueurs Au OneFootedRoulette
                vuetriee.RowFilter = "PlayerID >0 and OneFootedRoulette = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 58
                ' Tri Des Joueurs Au FlipFlapDribble
                vuetriee.RowFilter = "PlayerID >0 and FlipFlapDribble = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 59
                ' Tri Des Joueurs Au CRonaldoDribble
                vuetriee.RowFilter = "PlayerID >0 and CRonaldoDribble = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 60
                ' Tri Des Joueurs Au SpecialStepOver
                vuetriee.RowFilter = "PlayerID >0 and SpecialStepOver = " & True

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

            Case 61
                ' Tri Des Joueurs Au ChipBall
                vuetriee.RowFilter = "PlayerID >0 and ChipBall = " & True & " "

                For S = 0 To vuetriee.Count - 1
                    ListPlayer.Items.Add(vuetriee(S)("Nom"))
                Next

        End Select

    End Sub
#End Region

    ''' <summary>
    ''' Refills ComboSelec with the "Nationalite" value of each row. Clearing first keeps a second
    ''' call from listing every nationality twice.
    ''' </summary>
    Private Sub AfficherNationalitesOF1()
        'Affichage de la liste des nationnalités 
        ComboSelec.Items.Clear()

        ' Reads exactly NB_Nationalities_DB rows by position. TableNationalite must hold at least
        ' that many rows or Rows(J) throws, and any rows past that count are not shown. With a
        ' count of zero nothing is added.
        For J = 0 To NB_Nationalities_DB - 1
            ComboSelec.Items.Add(TableNationalite.Rows(J)("Nationalite"))
        Next J

    End Sub

End Class
