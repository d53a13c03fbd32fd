' Builds the form's player list from Main_Form.Table_Players_2014 according to two combos:
' ToolStripComboBox1 picks the listing mode and ToolStripComboSelec picks a value inside that mode
' (nationality, team, position or ability). Each Tri method clears ToolStripListPlayer, stores a
' new filtered and sorted DataView in the shared field vue_triee and adds that view's Name column
' in order, so a list position matches the row at the same position in vue_triee.
' AfficherListPlayer rebuilds the list for the current mode and then restores the previous
' selection. The selector's change handler rebuilds only the modes that use the selector. Both end
' by refreshing the free-player and edited-player counters.
Imports ComponentFactory.Krypton.Toolkit
Imports Be.Windows.Forms

Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form




    'Attributs tri joueurs Capacités

    Private Sub ToolStripComboSelec_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboSelec.SelectedIndexChanged

        ' The branch depends on the mode combo, not on the combo that raised the event, so only
        ' modes 2, 3, 4, 7 and 8 rebuild the list here; for any other mode a selector change only
        ' refreshes the two counters below.
        Select Case ToolStripComboBox1.SelectedIndex
            Case 2

                Dim SelNationality As Integer
                ' The selector's index is passed on as a row number of Table_Nationalites_2014, so
                ' the selector items must be in the same order as that table's rows.
                SelNationality = ToolStripComboSelec.SelectedIndex
                ToolStripListPlayer.Items.Clear()
                TriJoueursParNationalite(SelNationality)
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "
                If ToolStripListPlayer.Items.Count > 0 Then
                    ' The first match is selected only when something was found, because
                    ' SelectedIndex = 0 on an empty list would throw.
                    ToolStripListPlayer.SelectedIndex = 0
                End If
            Case 3

                Dim SelEquipe As Integer
                ' As with nationalities, the team is passed by its position in the selector rather
                ' than by its text.
                SelEquipe = ToolStripComboSelec.SelectedIndex
                ToolStripListPlayer.Items.Clear()
                TriJoueursParEquipe(SelEquipe)
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "
                If ToolStripListPlayer.Items.Count > 0 Then
                    ToolStripListPlayer.SelectedIndex = 0
                End If

            Case 4

                ToolStripListPlayer.Items.Clear()
                Dim selPosition As String
                ' Positions are matched by the displayed text of the selected item against the
                ' Registered_Position column, not by index.
                selPosition = ToolStripComboSelec.SelectedItem
                TriJoueursParPosition(selPosition)
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "
                If ToolStripListPlayer.Items.Count > 0 Then
                    ToolStripListPlayer.SelectedIndex = 0
                End If

            Case 7
                ToolStripListPlayer.Items.Clear()
                Dim CapSelected As Integer
                CapSelected = ToolStripComboSelec.SelectedIndex
                ' The selector index picks the ability column to sort on; see the mapping in
                ' TriJoueursParCapacite.
                TriJoueursParCapacite(CapSelected)
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "
                If ToolStripListPlayer.Items.Count > 0 Then
                    ToolStripListPlayer.SelectedIndex = 0
                End If

            Case 8

                ToolStripListPlayer.Items.Clear()
                Dim CapSpecSelected As Integer

                CapSpecSelected = ToolStripComboSelec.SelectedIndex
                TriJoueursParCapaciteSpec(CapSpecSelected)
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "
                If ToolStripListPlayer.Items.Count > 0 Then
                    ToolStripListPlayer.SelectedIndex = 0
                End If
        End Select

        ' Both counters are recomputed on every selector change, whatever the mode, so they stay
        ' current after edits made elsewhere on the form.
        AfficherFreePlayer()
        AfficherEditedPlayer()

    End Sub

    ''' <summary>
    ''' Counts the same rows that TriJoueursSansClubETselection lists: ID positive, SelNat, Team,
    ''' Other and Classic all negative, and PlayerType other than 'ML Young'. The sort order does
    ''' not affect Count, so only the filter decides the number shown.
    ''' </summary>
    Public Sub AfficherFreePlayer()

        Dim tot As Integer
        Dim viewFreePlayers As New DataView(Main_Form.Table_Players_2014)
        viewFreePlayers.Sort = "ID ASC"
        viewFreePlayers.RowFilter = "ID > 0 and SelNat < 0 and Team < 0 and Other < 0 and Classic < 0 and PlayerType <> 'ML Young' "
        tot = viewFreePlayers.Count
        ToolStripStatusLabelFreePlayers.Text = tot & " Free Players"

    End Sub


    ''' <summary>
    ''' Counts the rows whose ID falls in the inclusive range 1048576 to 1048735, which holds 160
    ''' IDs, and shows NB_Players_Edited_2014 minus that count.
    ''' </summary>
    Public Sub AfficherEditedPlayer()

        Dim tot2 As Integer
        Dim viewEditedPlayers As New DataView(Main_Form.Table_Players_2014)
        viewEditedPlayers.Sort = "ID ASC"
        viewEditedPlayers.RowFilter = "ID >= 1048576 and ID <= 1048735"
        ' Worked example: if NB_Players_Edited_2014 is 160 and 40 rows currently have an ID in the
        ' range, the label reads "120 Edited Players"; if more rows match than that total, the
        ' figure becomes negative.
        tot2 = Parametres_2014.NB_Players_Edited_2014 - viewEditedPlayers.Count
        ToolStripStatusLabel_Edited_Players.Text = tot2 & " Edited Players"

    End Sub


    ''' <summary>
    ''' Rebuilds the list for the mode chosen in ToolStripComboBox1 in two passes. The first Select
    ''' enables or disables the selector and fills the list for modes that need no selector. The
    ''' second Select refills the list for selector-based modes from the selector's current choice.
    ''' </summary>
    Public Sub AfficherListPlayer()

        Dim SelListPlayer As Integer
        Dim SelCombo As Integer
        Dim index As Integer

        ' The mode and the current list position are read before any rebuild, because the
        ' Items.Clear calls below reset the list's selection.
        SelCombo = ToolStripComboBox1.SelectedIndex

        Dim IndexListPlayer As Integer
        IndexListPlayer = ToolStripListPlayer.SelectedIndex

        Select Case SelCombo

            ' Modes 0, 1, 5, 6 and 12 list players without a sub-choice, so the selector is
            ' disabled for them.
            Case 0
                ToolStripComboSelec.Enabled = False
                TriJoueursParIndex()
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "
            Case 1
                ToolStripComboSelec.Enabled = False
                TriJoueursParOrdreAlpha()
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "
            ' Mode 2 is filled here and filled again by the second Select, which clears the list
            ' first, so the second pass decides the final content.
            Case 2
                ToolStripComboSelec.Enabled = True
                SelListPlayer = ToolStripComboSelec.SelectedIndex

                TriJoueursParNationalite(SelListPlayer)
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "

            Case 4
                ToolStripComboSelec.Enabled = True
                Dim selPosition As String
                selPosition = ToolStripComboSelec.SelectedItem
                TriJoueursParPosition(selPosition)
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "


            Case 5
                ToolStripComboSelec.Enabled = False

                TriJoueursSansClub()
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "
            Case 6
                ToolStripComboSelec.Enabled = False
                TriJoueursSansClubETselection()
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "

            Case 7
                ToolStripComboSelec.Enabled = True
                ' The selector is refilled with ability names, and setting SelectedIndex to 0 on
                ' the freshly cleared combo raises SelectedIndexChanged. Because the mode is
                ' already 7, the handler then lists players sorted by the first ability before
                ' this status line is written.
                ToolStripComboSelec.Items.Clear()
                AfficherCapacitesComboSelec()
                ToolStripComboSelec.SelectedIndex = 0
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "

            Case 8

                ToolStripComboSelec.Enabled = True
                ToolStripComboSelec.Items.Clear()
                ' Same sequence as mode 7, but the selector is filled with the special-ability
                ' list and the handler calls TriJoueursParCapaciteSpec.
                AfficherCapacitesSpecialesComboSelec()
                ToolStripComboSelec.SelectedIndex = 0
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "


            Case 9

                ToolStripComboSelec.Enabled = False
                ToolStripListPlayer.Items.Clear()
                ' Modes 9, 10 and 11 copy the Name column of tableDuplicate, tableDuplicate2 and
                ' tableSearch in row order. They do not assign vue_triee, so that field keeps the
                ' view built by the last Tri call.
                For index = 0 To tableDuplicate.Rows.Count - 1
                    ToolStripListPlayer.Items.Add(tableDuplicate.Rows(index)("Name"))
                Next
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "

            Case 10
                ToolStripComboSelec.Enabled = False
                ToolStripListPlayer.Items.Clear()
                For index = 0 To tableDuplicate2.Rows.Count - 1
                    ToolStripListPlayer.Items.Add(tableDuplicate2.Rows(index)("Name"))
                Next
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "

            Case 11
                ToolStripComboSelec.Enabled = False
                ToolStripListPlayer.Items.Clear()
                For index = 0 To tableSearch.Rows.Count - 1
                    ToolStripListPlayer.Items.Add(tableSearch.Rows(index)("Name"))
                Next
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "

            Case 12

                ToolStripComboSelec.Enabled = False
                Me.TriJoueursParSpecialFaces_Index()
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "

        End Select

        ' Second pass: each selector-based mode clears the list and rebuilds it from the
        ' selector's current index or text. Mode 3 is handled only here, and modes 7 and 8 are
        ' rebuilt again after the handler run triggered above.
        Select Case SelCombo

            Case 2


                SelListPlayer = ToolStripComboSelec.SelectedIndex

                ToolStripListPlayer.Items.Clear()


                TriJoueursParNationalite(SelListPlayer)
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "

            Case 3

                SelListPlayer = ToolStripComboSelec.SelectedIndex

                ToolStripListPlayer.Items.Clear()


                TriJoueursParEquipe(SelListPlayer)
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "

            Case 4
                ToolStripListPlayer.Items.Clear()

                Dim selPosition As String
                selPosition = ToolStripComboSelec.SelectedItem
                TriJoueursParPosition(selPosition)
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "
            Case 7
                ToolStripListPlayer.Items.Clear()

                Dim CapSelected As Integer
                CapSelected = ToolStripComboSelec.SelectedIndex
                TriJoueursParCapacite(CapSelected)
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "

            Case 8
                ToolStripListPlayer.Items.Clear()

                Dim CapSpecSelected As Integer

                CapSpecSelected = ToolStripComboSelec.SelectedIndex
                TriJoueursParCapaciteSpec(CapSpecSelected)
                ToolStripStatusLabelNumberPlayers.Text = ToolStripListPlayer.Items.Count & " players found "
        End Select


        'On restaure l'index pris au début 
        If IndexListPlayer < ToolStripListPlayer.Items.Count Then
            ToolStripListPlayer.SelectedIndex = IndexListPlayer
        End If
        AfficherFreePlayer()
        AfficherEditedPlayer()


    End Sub
    ''' <summary>
    ''' Lists every row with a positive ID in ascending order of the Index column. It is the only
    ''' public Tri method here.
    ''' </summary>
    Public Sub TriJoueursParIndex()
        ToolStripListPlayer.Items.Clear()

        vue_triee = New DataView(Main_Form.Table_Players_2014)
        vue_triee.Sort = "Index ASC"
        vue_triee.RowFilter = "ID > 0"

        Dim t As Integer
        Dim maxi As Integer

        maxi = vue_triee.Count

        For t = 0 To maxi - 1

            ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

        Next

    End Sub

    ''' <summary>
    ''' Same filter as TriJoueursParIndex, ordered by Name instead of Index.
    ''' </summary>
    Private Sub TriJoueursParOrdreAlpha()
        ToolStripListPlayer.Items.Clear()

        vue_triee = New DataView(Main_Form.Table_Players_2014)
        vue_triee.Sort = "Name ASC"
        vue_triee.RowFilter = "ID > 0"

        Dim t As Integer
        Dim maxi As Integer

        maxi = vue_triee.Count

        For t = 0 To maxi - 1

            ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

        Next


    End Sub
    ''' <summary>
    ''' Index is a row position in Table_Nationalites_2014, not an ID. A value outside 0 to
    ''' Rows.Count - 1, such as -1 when nothing is selected, makes the Rows lookup throw.
    ''' </summary>
    Private Sub TriJoueursParNationalite(ByVal Index As Integer)

        Dim SelNationalite As String
        Dim index_String As String

        ' The position is turned into a string and passed to the Rows indexer, which takes it as a
        ' row number again.
        index_String = Index.ToString

        ' The ID column of the chosen nationality row is the value that players' Nationality
        ' column must equal.
        SelNationalite = Main_Form.Table_Nationalites_2014.Rows(index_String) _
       ("ID")

        ToolStripListPlayer.Items.Clear()

        vue_triee = New DataView(Main_Form.Table_Players_2014)
        vue_triee.Sort = "Name ASC"
        ' The ID is wrapped in quotes, so the RowFilter compares Nationality as text. The list is
        ' sorted by Name, unlike the position and capacity listings.
        vue_triee.RowFilter = "ID > 0 and Nationality =  '" & SelNationalite & "' "

        Dim t As Integer
        Dim maxi As Integer

        maxi = vue_triee.Count

        For t = 0 To maxi - 1

            ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

        Next

    End Sub
    ''' <summary>
    ''' Lists players whose Registered_Position equals the given text exactly, in Index order. Text
    ''' that matches no row leaves the list empty.
    ''' </summary>
    Private Sub TriJoueursParPosition(ByVal Position As String)

        Dim position_select As String
        position_select = Position
        ToolStripListPlayer.Items.Clear()
        vue_triee = New DataView(Main_Form.Table_Players_2014)

        vue_triee.Sort = "Index ASC"

        vue_triee.RowFilter = "ID > 0 and Registered_Position =  '" & position_select & "' "


        Dim t As Integer
        Dim maxi As Integer

        maxi = vue_triee.Count

        For t = 0 To maxi - 1

            ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

        Next

    End Sub
    ''' <summary>
    ''' Only Team is tested besides ID, so this listing can hold players that AfficherFreePlayer
    ''' does not count, such as those with a non-negative SelNat, Other or Classic value or of type
    ''' 'ML Young'.
    ''' </summary>
    Private Sub TriJoueursSansClub()
        ToolStripListPlayer.Items.Clear()
        vue_triee = New DataView(Main_Form.Table_Players_2014)
        vue_triee.Sort = "Index ASC"
        vue_triee.RowFilter = "ID > 0 and Team < 0"
        Dim t As Integer
        Dim maxi As Integer
        Dim cle As String
        Dim row As DataRowView

        maxi = vue_triee.Count

        For t = 0 To maxi - 1
            row = vue_triee.Item(t)
            cle = row("Name")

            ToolStripListPlayer.Items.Add(cle)

        Next

    End Sub

    ''' <summary>
    ''' Uses the same RowFilter as AfficherFreePlayer, so in mode 6 the list length equals the "Free
    ''' Players" figure. Only the order differs, Index here against ID there.
    ''' </summary>
    Private Sub TriJoueursSansClubETselection()
        ToolStripListPlayer.Items.Clear()
        vue_triee = New DataView(Main_Form.Table_Players_2014)
        vue_triee.Sort = "Index ASC"
        vue_triee.RowFilter = "ID > 0 and SelNat < 0 and Team < 0 and Other < 0 and Classic < 0 and PlayerType <> 'ML Young' "
        Dim t As Integer
        Dim maxi As Integer
        Dim cle As String
        Dim row As DataRowView

        maxi = vue_triee.Count

        For t = 0 To maxi - 1
            row = vue_triee.Item(t)
            cle = row("Name")

            ToolStripListPlayer.Items.Add(cle)

        Next

    End Sub

    ''' <summary>
    ''' IndexCap selects the column that every row with a positive ID is sorted on, highest value
    ''' first. The order of the Case blocks (0 Attacking_Prowess through 23 Weak_Foot_Accuracy) must
    ''' match the order of the ability names placed in the selector.
    ''' </summary>
    Private Sub TriJoueursParCapacite(ByVal IndexCap As Integer)

        ToolStripListPlayer.Items.Clear()
        vue_triee = New DataView(Main_Form.Table_Players_2014)
        ' An IndexCap outside 0 to 23 matches no Case, so the list stays empty and vue_triee is
        ' left as an unsorted, unfiltered view of the whole table.
        Select Case IndexCap

            Case 0
                ' DESC puts the strongest player first, so after the handler selects index 0 the
                ' top-rated player for that ability is the one selected.
                vue_triee.Sort = "Attacking_Prowess DESC"
                vue_triee.RowFilter = "ID > 0"
                Dim t As Integer
                Dim maxi As Integer

                maxi = vue_triee.Count

                For t = 0 To maxi - 1

                    ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

                Next

            Case 1
                vue_triee.Sort = "Ball_Control DESC"
                vue_triee.RowFilter = "ID > 0"
                Dim t As Integer
                Dim maxi As Integer

                maxi = vue_triee.Count

                For t = 0 To maxi - 1

                    ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

                Next

            Case 2
                vue_triee.Sort = "Dribbling DESC"
                vue_triee.RowFilter = "ID > 0"
                Dim t As Integer
                Dim maxi As Integer

                maxi = vue_triee.Count

                For t = 0 To maxi - 1

                    ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

                Next

            Case 3
                vue_triee.Sort = "Low_Pass DESC"
                vue_triee.RowFilter = "ID > 0"
                Dim t As Integer
                Dim maxi As Integer

                maxi = vue_triee.Count

                For t = 0 To maxi - 1

                    ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

                Next


            Case 4
                vue_triee.Sort = "Lofted_Pass DESC"
                vue_triee.RowFilter = "ID > 0"
                Dim t As Integer
                Dim maxi As Integer

                maxi = vue_triee.Count

                For t = 0 To maxi - 1

                    ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

                Next

            Case 5
                vue_triee.Sort = "Finishing DESC"
                vue_triee.RowFilter = "ID > 0"
                Dim t As Integer
                Dim maxi As Integer

                maxi = vue_triee.Count

                For t = 0 To maxi - 1

                    ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

                Next

            Case 6
                vue_triee.Sort = "Place_Kicking DESC"
                vue_triee.RowFilter = "ID > 0"
                Dim t As Integer
                Dim maxi As Integer

                maxi = vue_triee.Count

                For t = 0 To maxi - 1

                    ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

                Next

            Case 7
                vue_triee.Sort = "Controlled_Spin DESC"
                vue_triee.RowFilter = "ID > 0"
                Dim t As Integer
                Dim maxi As Integer

                maxi = vue_triee.Count

                For t = 0 To maxi - 1

                    ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

                Next

            Case 8
                vue_triee.Sort = "Header DESC"
                vue_triee.RowFilter = "ID > 0"
                Dim t As Integer
                Dim maxi As Integer

                maxi = vue_triee.Count

                For t = 0 To maxi - 1

                    ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

                Next

            Case 9
                vue_triee.Sort = "Defensive_Prowess DESC"
                vue_triee.RowFilter = "ID > 0"
                Dim t As Integer
                Dim maxi As Integer

                maxi = vue_triee.Count

                For t = 0 To maxi - 1

                    ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

                Next

            Case 10
                vue_triee.Sort = "Ball_Winning DESC"
                vue_triee.RowFilter = "ID > 0"
                Dim t As Integer
                Dim maxi As Integer

                maxi = vue_triee.Count

                For t = 0 To maxi - 1

                    ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

                Next

            Case 11
                vue_triee.Sort = "Kicking_Power DESC"
                ' Every branch repeats the same filter and fill loop; only the Sort column
                ' changes.
                vue_triee.RowFilter = "ID > 0"
                Dim t As Integer
                Dim maxi As Integer

                maxi = vue_triee.Count

                For t = 0 To maxi - 1

                    ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

                Next

            Case 12
                vue_triee.Sort = "Speed DESC"
                vue_triee.RowFilter = "ID > 0"
                Dim t As Integer
                Dim maxi As Integer

                maxi = vue_triee.Count

                For t = 0 To maxi - 1

                    ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

                Next

            Case 13
                vue_triee.Sort = "Explosive_Power DESC"
                vue_triee.RowFilter = "ID > 0"
                Dim t As Integer
                Dim maxi As Integer

                maxi = vue_triee.Count

                For t = 0 To maxi - 1

                    ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

                Next

            Case 14
                vue_triee.Sort = "Body_Balance DESC"
                vue_triee.RowFilter = "ID > 0"
                Dim t As Integer
                Dim maxi As Integer

                maxi = vue_triee.Count

                For t = 0 To maxi - 1

                    ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

                Next

            Case 15
                vue_triee.Sort = "Jump DESC"
                vue_triee.RowFilter = "ID > 0"
                Dim t As Integer
                Dim maxi As Integer

                maxi = vue_triee.Count

                For t = 0 To maxi - 1

                    ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

                Next

            Case 16
                vue_triee.Sort = "Goalkeeping DESC"
                vue_triee.RowFilter = "ID > 0"
                Dim t As Integer
                Dim maxi As Integer

                maxi = vue_triee.Count

                For t = 0 To maxi - 1

                    ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

                Next

            Case 17
                vue_triee.Sort = "Saving DESC"
                vue_triee.RowFilter = "ID > 0"
                Dim t As Integer
                Dim maxi As Integer

                maxi = vue_triee.Count

                For t = 0 To maxi - 1

                    ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

                Next

            Case 18

                vue_triee.Sort = "Tenacity DESC"
                vue_triee.RowFilter = "ID > 0"
                Dim t As Integer
                Dim maxi As Integer

                maxi = vue_triee.Count

                For t = 0 To maxi - 1

                    ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

                Next

            Case 19
                vue_triee.Sort = "Stamina DESC"
                vue_triee.RowFilter = "ID > 0"
                Dim t As Integer
                Dim maxi As Integer

                maxi = vue_triee.Count

                For t = 0 To maxi - 1

                    ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

                Next

            Case 20
                vue_triee.Sort = "Form DESC"
                vue_triee.RowFilter = "ID > 0"
                Dim t As Integer
                Dim maxi As Integer

                maxi = vue_triee.Count

                For t = 0 To maxi - 1

                    ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

                Next

            Case 21
                vue_triee.Sort = "Injury_Resistance DESC"
                vue_triee.RowFilter = "ID > 0"
                Dim t As Integer
                Dim maxi As Integer

                maxi = vue_triee.Count

                For t = 0 To maxi - 1

                    ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

                Next
            ' Weak_Foot_Usage and Weak_Foot_Accuracy at indexes 22 and 23 are sorted the same way
            ' as the other abilities, highest value first.
            Case 22
                vue_triee.Sort = "Weak_Foot_Usage DESC"
                vue_triee.RowFilter = "ID > 0"
                Dim t As Integer
                Dim maxi As Integer

                maxi = vue_triee.Count

                For t = 0 To maxi - 1

                    ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

                Next
            ' Index 23 is the last mapped ability; a selector holding more items than this would
            ' reach the empty-list case described above.
            Case 23
                vue_triee.Sort = "Weak_Foot_Accuracy DESC"
                vue_triee.RowFilter = "ID > 0"
                Dim t As Integer
                Dim maxi As Integer

                maxi = vue_triee.Count

                For t = 0 To maxi - 1

                    ToolStripListPlayer.Items.Add(vue_triee.Item(t)("Name"))

                Next
        End Select


    End Sub


End Class
