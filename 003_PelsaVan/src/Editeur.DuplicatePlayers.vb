' Finds and lists players in the form's ListPlayer box, either as duplicate pairs under chosen
' matching criteria or through other filters picked in two combo boxes. TriJoueursDuplicate scans
' a sorted, filtered DataView of the player table pair by pair. It records each matching pair both
' in tableDuplicate and in ListPlayer, in the same order. ComboBox1 picks the listing mode; for
' modes that need a second choice it fills ComboSelec and sets its index, which fires ComboSelec's
' handler to build the list. Both handlers then write the list count to LabelNumberPlayers.
Imports System.Drawing.Color
Imports PESLib

Imports PESLib.Player
Imports PESLib.Team

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended
    ''' <summary>
    ''' Scratch row shared by the duplicate search; it is reassigned for every row added to
    ''' tableDuplicate, so its value after a search is only the last row added.
    ''' </summary>
    Public row As DataRow
    ''' <summary>
    ''' Rebuilt on each duplicate search with one row per ListPlayer entry (name and player Index),
    ''' added in the same order as the ListPlayer items. Row i therefore describes ListPlayer item
    ''' i, and rows 2k and 2k+1 form one matched pair.
    ''' </summary>
    Public tableDuplicate As DataTable

    ''' <summary>
    ''' Shows how many entries ListPlayer holds after any listing mode runs.
    ''' </summary>
    Friend WithEvents LabelNumberPlayers As System.Windows.Forms.Label



    ''' <summary>
    ''' Compares every filtered player with every later one and reports each pair that matches on
    ''' the fields selected by the six Search_*_Option flags. Only seven flag combinations have a
    ''' branch. Each branch spells out all six flags with distinct values, so at most one branch
    ''' runs, and any other combination leaves ListPlayer and tableDuplicate empty. The cost grows
    ''' with the square of the player count: 1,000 players give 499,500 comparisons.
    ''' </summary>
    Private Sub TriJoueursDuplicate()

        tableDuplicate = New DataTable
        tableDuplicate.Columns.Add("Nom", Type.GetType("System.String"))
        tableDuplicate.Columns.Add("Index", Type.GetType("System.Int16"))

        ' ListPlayer is cleared here so that its items stay index-aligned with the fresh
        ' tableDuplicate rows.
        ListPlayer.Items.Clear()

        vuetriee = New DataView(table)

        ' Sorting by Index fixes the scan order, so within each pair the first entry is the one
        ' with the lower Index.
        vuetriee.Sort = "Index ASC"

        ' Drops rows with no PlayerID and rows with a blank name. Those rows never take part in
        ' any comparison, including the branches that ignore names.
        vuetriee.RowFilter = "PlayerID >0 and Nom <> '' "
        Dim ligne As String
        Dim premiere_ligne As String
        Dim i As Integer
        Dim j As Integer
        ' Taken after the filter is applied, so it counts only candidate rows and bounds every
        ' loop below.
        Dim total As Integer = vuetriee.Count
        Dim t As Integer
        Dim k As Integer
        Dim l As Integer
        Dim m As Integer
        Dim n As Integer
        Dim o1 As Integer
        Dim p As Integer
        Dim q As Integer
        Dim r As Integer
        Dim v As Integer


        ' Branch where name, nationality, age, height, weight and registered position must all
        ' match.
        If (Search_Name_Option) = True And (Search_Nationality_Option) = True And (Search_Age_Option) = True And (Search_Height_Option) = True And (Search_Weight_Option) = True And (Search_Position_Option) = True Then

            For j = 0 To total - 1
                t = 0
                premiere_ligne = vuetriee(j).Item("Nom")
                If premiere_ligne <> "" Then
                    ' The inner loop starts at j + 1, so each unordered pair is tested once and a
                    ' row is never compared with itself.
                    For l = j + 1 To total - 1
                        ligne = vuetriee(l).Item("Nom")
                        ' The name comparison is ordinal and ignores case, so "Smith" and "SMITH"
                        ' match, while names differing by accents do not. The other fields must be
                        ' equal as stored.
                        If String.Equals(premiere_ligne, ligne, StringComparison.OrdinalIgnoreCase) = True AndAlso vuetriee(j).Item("Nationalite") = vuetriee(l).Item("Nationalite") AndAlso vuetriee(j).Item("Age") = vuetriee(l).Item("Age") AndAlso vuetriee(j).Item("Taille") = vuetriee(l).Item("Taille") AndAlso vuetriee(j).Item("Poids") = vuetriee(l).Item("Poids") AndAlso vuetriee(j).Item("Positionenregistree") = vuetriee(l).Item("Positionenregistree") Then


                            ' A pair always adds two rows, even when one player already appeared
                            ' in an earlier pair. Three players A, B and C with the same details
                            ' give pairs (A,B), (A,C) and (B,C), which is six entries in which A
                            ' appears twice.
                            row = tableDuplicate.NewRow()
                            row.Item("Nom") = premiere_ligne
                            row.Item("Index") = vuetriee(j).Item("Index")
                            tableDuplicate.Rows.Add(row)
                            row = tableDuplicate.NewRow()
                            row.Item("Nom") = ligne
                            row.Item("Index") = vuetriee(l).Item("Index")
                            tableDuplicate.Rows.Add(row)

                            ListPlayer.Items.Add(premiere_ligne)
                            ListPlayer.Items.Add(ligne)
                        End If
                    Next
                End If
                ' The bar is reset and refilled on each outer pass, so after row j it shows j out
                ' of total. For example, with 200 rows and j = 50 it stands at a quarter.
                ToolStripProgressBar1.Value = 0
                ToolStripProgressBar1.Maximum = total
                ToolStripProgressBar1.Increment(j)
            Next
        End If

        ' Same scan as above without the position test: name, nationality, age, height and weight
        ' must match.
        If (Search_Name_Option) = True And (Search_Nationality_Option) = True And (Search_Age_Option) = True And (Search_Height_Option) = True And (Search_Weight_Option) = True And (Search_Position_Option) = False Then

            For k = 0 To total - 1
                t = 0
                premiere_ligne = vuetriee(k).Item("Nom")
                If premiere_ligne <> "" Then
                    For m = k + 1 To total - 1
                        ligne = vuetriee(m).Item("Nom")
                        If String.Equals(premiere_ligne, ligne, StringComparison.OrdinalIgnoreCase) = True AndAlso vuetriee(k).Item("Nationalite") = vuetriee(m).Item("Nationalite") AndAlso vuetriee(k).Item("Age") = vuetriee(m).Item("Age") AndAlso vuetriee(k).Item("Taille") = vuetriee(m).Item("Taille") AndAlso vuetriee(k).Item("Poids") = vuetriee(m).Item("Poids") Then


                            row = tableDuplicate.NewRow()
                            row.Item("Nom") = premiere_ligne
                            row.Item("Index") = vuetriee(k).Item("Index")
                            tableDuplicate.Rows.Add(row)
                            row = tableDuplicate.NewRow()
                            row.Item("Nom") = ligne
                            row.Item("Index") = vuetriee(m).Item("Index")
                            tableDuplicate.Rows.Add(row)

                            ListPlayer.Items.Add(premiere_ligne)
                            ListPlayer.Items.Add(ligne)
                        End If
                    Next
                End If
                ToolStripProgressBar1.Value = 0
                ToolStripProgressBar1.Maximum = total
                ToolStripProgressBar1.Increment(k)
            Next
        End If

        ' Name, nationality, age and height must match; weight and position are ignored.
        If (Search_Name_Option) = True And (Search_Nationality_Option) = True And (Search_Age_Option) = True And (Search_Height_Option) = True And (Search_Weight_Option) = False And (Search_Position_Option) = False Then

            For l = 0 To total - 1
                t = 0
                premiere_ligne = vuetriee(l).Item("Nom")
                If premiere_ligne <> "" Then
                    For n = l + 1 To total - 1
                        ligne = vuetriee(n).Item("Nom")
                        If String.Equals(premiere_ligne, ligne, StringComparison.OrdinalIgnoreCase) = True AndAlso vuetriee(l).Item("Nationalite") = vuetriee(n).Item("Nationalite") AndAlso vuetriee(l).Item("Age") = vuetriee(n).Item("Age") AndAlso vuetriee(l).Item("Taille") = vuetriee(n).Item("Taille") Then


                            row = tableDuplicate.NewRow()
                            row.Item("Nom") = premiere_ligne
                            row.Item("Index") = vuetriee(l).Item("Index")
                            tableDuplicate.Rows.Add(row)
                            row = tableDuplicate.NewRow()
                            row.Item("Nom") = ligne
                            row.Item("Index") = vuetriee(n).Item("Index")
                            tableDuplicate.Rows.Add(row)

                            ListPlayer.Items.Add(premiere_ligne)
                            ListPlayer.Items.Add(ligne)
                        End If
                    Next
                End If
                ToolStripProgressBar1.Value = 0
                ToolStripProgressBar1.Maximum = total
                ToolStripProgressBar1.Increment(l)
            Next
        End If

        ' Name, nationality and age must match.
        If (Search_Name_Option) = True And (Search_Nationality_Option) = True And (Search_Age_Option) = True And (Search_Height_Option) = False And (Search_Weight_Option) = False And (Search_Position_Option) = False Then

            For o1 = 0 To total - 1
                t = 0
                premiere_ligne = vuetriee(o1).Item("Nom")
                If premiere_ligne <> "" Then
                    For q = o1 + 1 To total - 1
                        ligne = vuetriee(q).Item("Nom")
                        If String.Equals(premiere_ligne, ligne, StringComparison.OrdinalIgnoreCase) = True AndAlso vuetriee(o1).Item("Nationalite") = vuetriee(q).Item("Nationalite") AndAlso vuetriee(o1).Item("Age") = vuetriee(q).Item("Age") Then


                            row = tableDuplicate.NewRow()
                            row.Item("Nom") = premiere_ligne
                            row.Item("Index") = vuetriee(o1).Item("Index")
                            tableDuplicate.Rows.Add(row)
                            row = tableDuplicate.NewRow()
                            row.Item("Nom") = ligne
                            row.Item("Index") = vuetriee(q).Item("Index")
                            tableDuplicate.Rows.Add(row)

                            ListPlayer.Items.Add(premiere_ligne)
                            ListPlayer.Items.Add(ligne)
                        End If
                    Next
                End If
                ToolStripProgressBar1.Value = 0
                ToolStripProgressBar1.Maximum = total
                ToolStripProgressBar1.Increment(o1)
            Next
        End If

        ' Only name and nationality must match.
        If (Search_Name_Option) = True And (Search_Nationality_Option) = True And (Search_Age_Option) = False And (Search_Height_Option) = False And (Search_Weight_Option) = False And (Search_Position_Option) = False Then

            For p = 0 To total - 1
                t = 0
                premiere_ligne = vuetriee(p).Item("Nom")
                If premiere_ligne <> "" Then
                    For r = p + 1 To total - 1
                        ligne = vuetriee(r).Item("Nom")
                        If String.Equals(premiere_ligne, ligne, StringComparison.OrdinalIgnoreCase) = True AndAlso vuetriee(p).Item("Nationalite") = vuetriee(r).Item("Nationalite") Then


                            row = tableDuplicate.NewRow()
                            row.Item("Nom") = premiere_ligne
                            row.Item("Index") = vuetriee(p).Item("Index")
                            tableDuplicate.Rows.Add(row)
                            row = tableDuplicate.NewRow()
                            row.Item("Nom") = ligne
                            row.Item("Index") = vuetriee(r).Item("Index")
                            tableDuplicate.Rows.Add(row)

                            ListPlayer.Items.Add(premiere_ligne)
                            ListPlayer.Items.Add(ligne)
                        End If
                    Next
                End If
                ToolStripProgressBar1.Value = 0
                ToolStripProgressBar1.Maximum = total
                ToolStripProgressBar1.Increment(p)
            Next
        End If

        ' Only the name must match, so every pair of players sharing a case-insensitive name is
        ' listed.
        If (Search_Name_Option) = True And (Search_Nationality_Option) = False And (Search_Age_Option) = False And (Search_Height_Option) = False And (Search_Weight_Option) = False And (Search_Position_Option) = False Then

            For u As Integer = 0 To total - 1
                t = 0
                premiere_ligne = vuetriee(u).Item("Nom")
                If premiere_ligne <> "" Then
                    For v = u + 1 To total - 1
                        ligne = vuetriee(v).Item("Nom")
                        If String.Equals(premiere_ligne, ligne, StringComparison.OrdinalIgnoreCase) = True Then


                            row = tableDuplicate.NewRow()
                            row.Item("Nom") = premiere_ligne
                            row.Item("Index") = vuetriee(u).Item("Index")
                            tableDuplicate.Rows.Add(row)
                            row = tableDuplicate.NewRow()
                            row.Item("Nom") = ligne
                            row.Item("Index") = vuetriee(v).Item("Index")
                            tableDuplicate.Rows.Add(row)

                            ListPlayer.Items.Add(premiere_ligne)
                            ListPlayer.Items.Add(ligne)
                        End If
                    Next
                End If
                ToolStripProgressBar1.Value = 0
                ToolStripProgressBar1.Maximum = total
                ToolStripProgressBar1.Increment(u)
            Next
        End If

        ' Name is ignored: players count as a pair when nationality, age, height and weight agree,
        ' even with different names. The entries still show each player's own name.
        If (Search_Name_Option) = False And (Search_Nationality_Option) = True And (Search_Age_Option) = True And (Search_Height_Option) = True And (Search_Weight_Option) = True And (Search_Position_Option) = False Then

            For w As Integer = 0 To total - 1
                t = 0
                premiere_ligne = vuetriee(w).Item("Nom")
                ' With no name test, this branch skips the blank-name check used above; the row
                ' filter already removes blank names.
                For x As Integer = w + 1 To total - 1
                    ligne = vuetriee(x).Item("Nom")
                    If vuetriee(w).Item("Nationalite") = vuetriee(x).Item("Nationalite") AndAlso vuetriee(w).Item("Age") = vuetriee(x).Item("Age") AndAlso vuetriee(w).Item("Taille") = vuetriee(x).Item("Taille") AndAlso vuetriee(w).Item("Poids") = vuetriee(x).Item("Poids") Then

                        row = tableDuplicate.NewRow()
                        row.Item("Nom") = premiere_ligne
                        row.Item("Index") = vuetriee(w).Item("Index")
                        tableDuplicate.Rows.Add(row)
                        row = tableDuplicate.NewRow()
                        row.Item("Nom") = ligne
                        row.Item("Index") = vuetriee(x).Item("Index")
                        tableDuplicate.Rows.Add(row)

                        ListPlayer.Items.Add(premiere_ligne)
                        ListPlayer.Items.Add(ligne)
                    End If
                Next
                ToolStripProgressBar1.Value = 0
                ToolStripProgressBar1.Maximum = total
                ToolStripProgressBar1.Increment(w)
            Next
        End If

        ' Like the previous branch, but registered position must also agree; name is ignored.
        If (Search_Name_Option) = False And (Search_Nationality_Option) = True And (Search_Age_Option) = True And (Search_Height_Option) = True And (Search_Weight_Option) = True And (Search_Position_Option) = True Then

            For k = 0 To total - 1
                t = 0
                premiere_ligne = vuetriee(k).Item("Nom")
                For m = k + 1 To total - 1
                    ligne = vuetriee(m).Item("Nom")
                    If vuetriee(k).Item("Nationalite") = vuetriee(m).Item("Nationalite") AndAlso vuetriee(k).Item("Age") = vuetriee(m).Item("Age") AndAlso vuetriee(k).Item("Taille") = vuetriee(m).Item("Taille") AndAlso vuetriee(k).Item("Poids") = vuetriee(m).Item("Poids") AndAlso vuetriee(k).Item("Positionenregistree") = vuetriee(m).Item("Positionenregistree") Then

                        row = tableDuplicate.NewRow()
                        row.Item("Nom") = premiere_ligne
                        row.Item("Index") = vuetriee(k).Item("Index")
                        tableDuplicate.Rows.Add(row)
                        row = tableDuplicate.NewRow()
                        row.Item("Nom") = ligne
                        row.Item("Index") = vuetriee(m).Item("Index")
                        tableDuplicate.Rows.Add(row)

                        ListPlayer.Items.Add(premiere_ligne)
                        ListPlayer.Items.Add(ligne)
                    End If
                Next
                ToolStripProgressBar1.Value = 0
                ToolStripProgressBar1.Maximum = total
                ToolStripProgressBar1.Increment(k)
            Next
        End If


    End Sub
    ''' <summary>
    ''' Lists, in FaceSlot order, every player with a PlayerID above zero whose LinkingFace flag is
    ''' set and whose FaceSlot is at most 1627. ListPlayer is cleared first, so the result replaces
    ''' the current list.
    ''' </summary>
    Public Sub TriJoueursParSpecialFaces_Index()
        ListPlayer.Items.Clear()
        vuetriee = New DataView(table)
        vuetriee.Sort = "FaceSlot ASC"
        ' The filter is a DataView expression, so the column names must exist in table, or setting
        ' it throws.
        vuetriee.RowFilter = "PlayerID >0 and LinkingFace = True and FaceSlot <= 1627"
        Dim total As Integer = vuetriee.Count

        For i As Integer = 0 To total - 1

            ListPlayer.Items.Add(vuetriee(i).Item("Nom"))
        Next

    End Sub

    ''' <summary>
    ''' Chooses the listing mode from ComboBox1's position; the case numbers must follow the order
    ''' of that combo's items. Modes that need a second choice (2, 3, 4, 7, 8) fill ComboSelec and
    ''' leave the list building to ComboSelec_SelectedIndexChanged.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        Select Case ComboBox1.SelectedIndex
            Case 0
                ComboSelec.Enabled = False
                TriJoueursParIndex()
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "
            Case 1
                ComboSelec.Enabled = False
                TriJoueursParOrdreAlpha()
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "
            Case 2
                ComboSelec.Enabled = True
                ' Clearing ComboSelec resets its selected index to -1. Setting it to 0 further
                ' down then always raises SelectedIndexChanged, which fills ListPlayer before the
                ' count is written. Setting 0 requires the filler to have added at least one item.
                ComboSelec.Items.Clear()
                AfficherNationalitesOF1()
                ComboSelec.SelectedIndex = 0
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "
            Case 3
                ComboSelec.Enabled = True
                ComboSelec.Items.Clear()
                AfficherEquipesOF1()
                ComboSelec.SelectedIndex = 0
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "
                ' Team mode also reports the team's player count to the FMtoPES form and enables
                ' the CSV team fields.
                FMtoPES.TextBoxNbPlayerDestTeam.Text = ListPlayer.Items.Count
                TextBoxTeamfromCSV.Enabled = True
                TextBoxNbPlayerTeamCSV.Enabled = True
                ' The import button is enabled only when ComboCSV is on its fourth entry; other
                ' ComboCSV positions leave the button as it was.
                If ComboCSV.SelectedIndex = 3 Then
                    ButtonImportPlayersCSV.Enabled = True

                End If
            Case 4
                ComboSelec.Enabled = True
                ComboSelec.Items.Clear()
                AfficherPositionComboSelec()
                ComboSelec.SelectedIndex = 0
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "
            Case 5
                ComboSelec.Enabled = False
                ' These modes clear ListPlayer themselves before calling the listing routine, so
                ' the routine's output is the whole list.
                ListPlayer.Items.Clear()
                TriJoueursSansClub()

                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "
            Case 6
                ComboSelec.Enabled = False
                ListPlayer.Items.Clear()
                TriJoueursSansClubETselection()
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "
            Case 7
                ComboSelec.Enabled = True
                ComboSelec.Items.Clear()
                AfficherCapacitesComboSelec()
                ComboSelec.SelectedIndex = 0
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "
                ' Remove leaves the list unchanged when no item equals this text, so later visits
                ' to this case change nothing further.
                ComboBox1.Items.Remove("Search Mode")
            Case 8
                ComboSelec.Enabled = True
                ComboSelec.Items.Clear()
                AfficherCapacitesSpecialesComboSelec()
                ComboSelec.SelectedIndex = 0
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "
            Case 9
                ComboSelec.Enabled = False
                ListPlayer.Items.Clear()
                ' Duplicate search using the Search_*_Option flags as they stand at this moment; a
                ' flag combination with no branch yields a count of 0.
                TriJoueursDuplicate()
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "

            Case 10
                ComboSelec.Enabled = False
                ListPlayer.Items.Clear()
                TriJoueursDuplicate2()
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "

            ' Mode 11 only empties the list, so the label reads 0.
            Case 11
                ComboSelec.Enabled = False
                ListPlayer.Items.Clear()
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "
            Case 12
                ComboSelec.Enabled = False
                TriJoueursParSpecialFaces_Index()
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "

        End Select


    End Sub

    ''' <summary>
    ''' Builds ListPlayer for the second-level choice, dispatching on ComboBox1's current mode
    ''' rather than on anything in ComboSelec itself. Modes without a case here (0, 1, 5, 6, 9 to
    ''' 12) ignore ComboSelec changes.
    ''' </summary>
    Private Sub ComboSelec_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboSelec.SelectedIndexChanged


        Dim selection2 As Int32
        selection2 = ListPlayer.SelectedIndex
        Dim selection22 As Int32 = ComboBox1.SelectedIndex
        Select Case selection22
            Case 2
                Dim selection As Integer
                selection = ComboSelec.SelectedIndex
                ListPlayer.Items.Clear()
                ' Nationality, team, ability and special-ability modes pass ComboSelec's position,
                ' so the listing routine must read its choices in the same order that the
                ' Afficher* fillers added them.
                TriJoueursParNationalite(selection)
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "

            Case 3
                Dim selection As Integer
                selection = ComboSelec.SelectedIndex
                ListPlayer.Items.Clear()
                TriJoueursParEquipe(selection)
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "
                ' In team mode, the team name and its player count are copied to the CSV fields
                ' and to FMtoPES, so they follow each new team choice.
                TextBoxTeamfromCSV.Text = ComboSelec.Text
                TextBoxNbPlayerTeamCSV.Text = ListPlayer.Items.Count
                FMtoPES.TextBoxNbPlayerDestTeam.Text = ListPlayer.Items.Count
                ' When RadioButton28 is checked, the same position is selected in
                ' ComboSelec_OF2010. This relies on both combos listing teams in the same order.
                If RadioButton28.Checked = True Then
                    ComboSelec_OF2010.SelectedIndex = ComboSelec.SelectedIndex
                End If


            Case 4
                ListPlayer.Items.Clear()
                ' Position mode passes the item's text instead of its index; CStr gives an empty
                ' string when nothing is selected.
                Dim selection As String = (CStr(ComboSelec.SelectedItem))
                TriJoueursParPosition(selection)
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "
            Case 7
                ListPlayer.Items.Clear()
                Dim selection As Integer
                selection = ComboSelec.SelectedIndex
                TriJoueursParCapacite(selection)
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "
            Case 8
                ListPlayer.Items.Clear()
                Dim selection As Integer
                selection = ComboSelec.SelectedIndex
                TriJoueursParCapaciteSpec(selection)
                LabelNumberPlayers.Text = ListPlayer.Items.Count & " players_OF2011 found "

        End Select

    End Sub


    ''' <summary>
    ''' Rebuilds the player list on demand through AfficherListPlayer, independent of the current
    ''' ComboBox1 mode.
    ''' </summary>
    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click
        AfficherListPlayer()
    End Sub

End Class
