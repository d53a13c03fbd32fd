' Fills the player list box ListPlayer_OF2010 and the combo box ComboSelec_OF2010 with values
' drawn from the in-memory tables TableJoueurs_OF2 and TableNationalite. Each player routine runs
' the same sequence. It clears the list, replaces the shared field vuetriee_OF2 with a fresh
' DataView over the player table, and sets a RowFilter (and sometimes a Sort). It then copies the
' "Nom" column of each visible row into the list in view order. Because the list is rebuilt from
' that same view, list position i is row i of vuetriee_OF2 until that field is reassigned. The
' nationality routine skips the view and copies a fixed range of table rows straight into the
' combo box.
Imports PESLib.Player

Partial Class Editeur

    Inherits FormExtended

    ''' <summary>
    ''' Turns a selection index into one filter on the player table. Indexes 0 to 2 select by the
    ''' numeric Attack_Level value, and 3 to 55 each select rows whose named Boolean column is True.
    ''' Every filter also requires PlayerID &gt; 0, so rows with an ID of 0 or below never appear.
    ''' No Sort is set, so names come out in the table's row order. For example, IndexCap = 4 lists
    ''' every player with PlayerID &gt; 0 and Passeur = True.
    ''' </summary>
    Private Sub TriJoueursParCapaciteSpec_OF2010(ByVal IndexCap As Integer)

        ' trier et afficher tous les joueurs par capacité spécial de la fenêtre des joeurs par caractéristiques (Index sélectionné en paramètre)

        ListPlayer_OF2010.Items.Clear()

        ' The view is built before the Select Case. An IndexCap outside 0 to 55 therefore matches
        ' no case: the list stays empty while vuetriee_OF2 remains an unfiltered view over every
        ' row, including those with PlayerID 0 or below.
        vuetriee_OF2 = New DataView(TableJoueurs_OF2)


        ' The case values are the only link between the caller's index and the column being
        ' tested. Inserting or reordering a case shifts which capability every later index
        ' selects.
        Select Case IndexCap

            ' Cases 0, 1 and 2 differ only in the number compared. Each is an exact equality, so
            ' IndexCap = 2 keeps rows whose Attack_Level is exactly 2, not 2 or more.
            Case 0

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and Attack_Level = 0"

                End With

                ' Count is read after RowFilter is set, so it covers only the matching rows. When
                ' nothing matches, the loop runs 0 To -1, executes zero times, and the list stays
                ' empty.
                For i = 0 To vuetriee_OF2.Count - 1

                    ' The raw "Nom" value is added as the item, and the list shows it through its
                    ' text conversion.
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 1

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and Attack_Level = 1"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next


            Case 2

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and Attack_Level = 2"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next


            Case 3

                With vuetriee_OF2
                    ' From this case on, each filter tests a Boolean column against True, so a row
                    ' passes only when that column holds exactly True.
                    .RowFilter = "PlayerID >0 and Reflexe = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 4

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and Passeur = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next


            Case 5

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and Buteur1contre1 = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1
                    ' Same copy step as every other case, so list index i here still matches
                    ' vuetriee_OF2(i).
                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))
                Next


            Case 6

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and Penalty = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 7

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and PassesansControle = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next


            Case 8

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and Exterieur = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 9

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and Marquage = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 10

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and TacleGlisse = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 11

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and Couverture = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next


            Case 12

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and DefenseenLigne = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next


            Case 13

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and GardiensurPenalty = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 14

                With vuetriee_OF2
                    ' The trailing space inside the filter string is ignored by the expression
                    ' parser, so it filters the same as the strings without it.
                    .RowFilter = "PlayerID >0 and Gardien1contre1 = True "

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 15

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and ToucheLongue = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 16

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and CruyffTurn = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 17

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and ClassicalRoulette = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 18

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and OneFootedRoulette = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 19

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and FlipFlapDribble = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 20

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and CRonaldoDribble = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 21

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and SpecialStepOver = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 22

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and ChipBall = True "

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 23

                With vuetriee_OF2
                    ' S21 and P01 through P21 are used exactly as the columns are named. Like
                    ' every column in these filters, each must exist in TableJoueurs_OF2, or
                    ' assigning RowFilter raises an exception when that index is chosen.
                    .RowFilter = "PlayerID >0 and S21 = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 24

                With vuetriee_OF2
                    ' Indexes 24 to 44 map in order onto P01 to P21, so IndexCap n tests column
                    ' P(n - 23). For example, 30 tests P07.
                    .RowFilter = "PlayerID >0 and P01 = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 25

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and P02 = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 26

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and P03 = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 27

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and P04 = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 28

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and P05 = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 29

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and P06 = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 30

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and P07 = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 31

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and P08 = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 32

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and P09 = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next


            Case 33

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and P10 = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next


            Case 34

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and P11 = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next


            Case 35

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and P12 = True "

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 36

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and P13 = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 37

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and P14 = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 38

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and P15 = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next


            Case 39

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and P16 = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next


            Case 40

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and P17 = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next


            Case 41

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and P18 = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next


            Case 42

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and P19 = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next


            Case 43

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and P20 = True "

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 44

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and P21 = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            ' After the P columns, the cases return to descriptively named Boolean columns, each
            ' still combined with PlayerID > 0.
            Case 45

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and Dribble = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 46

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and Garderleballonendribble = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next


            Case 47

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and Placement = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 48

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and Leader = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 49

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and Buteur = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 50

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and JoueurdePointe = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 51

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and Lignes = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 52

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and Tiraucentre = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 53

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and Cote = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next

            Case 54

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and Centre = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next


            ' Case 55 is the highest index handled. Any larger value falls through every case with
            ' the list left empty.
            Case 55

                With vuetriee_OF2
                    .RowFilter = "PlayerID >0 and SpecialCurling = True"

                End With

                For i = 0 To vuetriee_OF2.Count - 1

                    ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

                Next


        End Select


    End Sub

    ''' <summary>
    ''' Lists players flagged LinkingFace whose FaceSlot is at most 1500, ordered by the Index
    ''' column ascending. For example, of two flagged players with FaceSlot 1200 and 1501, only the
    ''' first appears here, while the slot-sorted routine shows both.
    ''' </summary>
    Public Sub TriJoueursParSpecialFaces_Index_OF2010()

        ' trier et afficher tous les joueurs du fichier des joueurs avec la condition spécifiée par le RowFilter par Index croissant
        ' Classer par Index croissant

        ListPlayer_OF2010.Items.Clear()

        ' A new view replaces whatever filter and sort vuetriee_OF2 held before, so no earlier
        ' selection leaks into this list.
        vuetriee_OF2 = New DataView(TableJoueurs_OF2)


        With vuetriee_OF2
            ' Sort and RowFilter are independent view properties, so the order they are assigned
            ' in does not change the result. Count below reflects both.
            .Sort = "Index ASC"
            .RowFilter = "PlayerID >0 and LinkingFace = True and FaceSlot <= 1500"
        End With


        For i = 0 To vuetriee_OF2.Count - 1

            ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

        Next

    End Sub

    ''' <summary>
    ''' Uses the same LinkingFace selection without the FaceSlot bound, ordered by FaceSlot
    ''' ascending. The list therefore runs from the lowest slot to the highest and includes slots
    ''' above 1500.
    ''' </summary>
    Public Sub TriJoueursParSpecialFaces_Slots_OF2010()

        ' trier et afficher tous les joueurs du fichier des joueurs avec la condition spécifiée par le RowFilter par Slot croissant
        ' Classer par Slot croissant

        ListPlayer_OF2010.Items.Clear()

        vuetriee_OF2 = New DataView(TableJoueurs_OF2)


        With vuetriee_OF2
            .Sort = "FaceSlot ASC"
            ' The "PlayerID >0" condition keeps the same row exclusion as the capability filters,
            ' so rows with an ID of 0 or below are left out here too.
            .RowFilter = "PlayerID >0 and LinkingFace = True "
        End With


        For i = 0 To vuetriee_OF2.Count - 1

            ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

        Next

    End Sub


    ''' <summary>
    ''' Lists players whose FaceMode column equals the text in the local FaceMode variable, ordered
    ''' by FaceSlot ascending. It selects on a text column rather than on the LinkingFace flag used
    ''' by the two routines above.
    ''' </summary>
    Public Sub TriJoueursParScanFaces_Slots_OF2010()

        ' trier et afficher tous les joueurs du fichier des joueurs avec la condition spécifiée par le RowFilter par Slot croissant
        ' Classer par Slot croissant

        Dim FaceMode = ("Scan")

        ListPlayer_OF2010.Items.Clear()

        vuetriee_OF2 = New DataView(TableJoueurs_OF2)


        With vuetriee_OF2
            .Sort = "FaceSlot ASC"
            ' The value is spliced in between single quotes, making the test a string comparison
            ' against the FaceMode column. Rows with any other text, or none, are excluded.
            .RowFilter = "PlayerID >0 and FaceMode =  '" & FaceMode & "' "
        End With


        ' As in the other routines, the loop copies names in view order, so the list follows
        ' FaceSlot order and list index i is row i of vuetriee_OF2.
        For i = 0 To vuetriee_OF2.Count - 1

            ListPlayer_OF2010.Items.Add(vuetriee_OF2(i)("Nom"))

        Next

    End Sub

    ''' <summary>
    ''' Fills ComboSelec_OF2010 with the "Nationalite" value of rows 0 to 251, which is 252 entries
    ''' in the table's stored order. Combo index i therefore corresponds to row i of
    ''' TableNationalite.
    ''' </summary>
    Private Sub AfficherNationalites_OF2010()

        ' afficher toutes les nationalités à partir fichier des nationalites
        ' NE PAS TRIER CAR CE FICHIER EST DEJA TRIE

        ComboSelec_OF2010.Items.Clear()

        ' The bound is fixed rather than taken from Rows.Count. A table with fewer than 252 rows
        ' makes Rows(i) throw IndexOutOfRangeException partway through, leaving the combo partly
        ' filled, and any rows past index 251 are never added.
        For i = 0 To 251

            ' Values are read straight from the table rows with no DataView, so no filter or sort
            ' applies and vuetriee_OF2 is left untouched.
            ComboSelec_OF2010.Items.Add(TableNationalite.Rows(i)("Nationalite"))

        Next

    End Sub

End Class
