' Handlers and helpers for the player list toolbar: the list shows the rows of the shared players
' table, filtered and sorted according to the chosen display mode. Each Tri method builds a new
' DataView over that table, stores it in vue_triee, and fills ToolStripListPlayer in the same row
' order, so list position i matches row i of vue_triee. Modes that need a criterion fill
' ToolStripComboSelec and set its selection, which fires that combo's handler to apply the filter.
' The Enter handler of the search box switches to mode 11 and fills the list together with
' tableSearch. AfficherListPlayer rebuilds whichever mode is active and restores the list
' selection.
#Region "Imports"

Imports System.Runtime.InteropServices
#End Region

Partial Public Class PES2013_Import_OF2_Form
    Inherits Form

#Region "ToolStrip Edition de la liste des joueurs "

#Region "Enregistrement"

#End Region

    ''' <summary>
    ''' Runs only on Enter. ToolStripComboBox_Search_Mode picks the kind of search: 1 selects a row
    ''' by PlayerID, 0 builds a new list of name matches, and 2 selects a row by Index. Any other
    ''' value does nothing. The ID and Index searches only move the selection in the current list,
    ''' while the name search replaces the list.
    ''' </summary>
    Private Sub ToolStripTextRecherche_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ToolStripTextRecherche.KeyUp


        If e.KeyCode = Keys.Enter Then
            Dim F As Boolean = True


            ' F is never read after this point; the search kind comes only from the mode combo.
            Select Case ToolStripComboBox_Search_Mode.SelectedIndex

                Case = 1 '////////// Search by ID /////////////

                    ' Walks every row of the current view, so the ID search covers only the rows
                    ' of the active mode, not the whole players table.
                    Dim maxID As Integer = vue_triee.Count
                    Dim texteID As String = ToolStripTextRecherche.Text
                    Dim playerID As String = ""
                    Dim idFind As Boolean = False

                    For i As Integer = 0 To maxID - 1
                        ' The PlayerID cell is converted to text and compared as text, so a typed
                        ' value matches only when its digits are written the same way.
                        playerID = vue_triee.Item(i)("PlayerID")

                        If playerID = texteID Then
                            ' The row's position in the view is used as the position in the player
                            ' list; the loop does not stop, so with several equal
                            ' IDs the last match stays selected.
                            ToolStripListPlayer.SelectedIndex = i
                            idFind = True
                        End If
                    Next

                    ' After a failed search the box is cleared so the next value can be typed at
                    ' once; the current selection is left unchanged.
                    If idFind = False Then
                        MessageBox.Show("No Player find !", "PEES Infos", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ToolStripTextRecherche.Clear()
                    End If

                Case = 0

                    ' The name search splits on the case-sensitive button: the False branch
                    ' ignores case and the True branch keeps it. Inside each branch, one of the
                    ' three match buttons (exact, contains, start with) chooses the comparison.
                    Select Case ToolStripButtonCaseSensitive.Checked = True

                        Case = False

                            ' tableSearch is rebuilt on every name search. It keeps the matched
                            ' names with their Index values, so AfficherListPlayer can later show
                            ' mode 11 again without repeating the search.
                            tableSearch = New DataTable()
                            tableSearch.Columns.Add("Nom", Type.GetType("System.String"))
                            ' Index is stored as Int16, so each stored Index must fit in -32768 to
                            ' 32767 when a row is added.
                            tableSearch.Columns.Add("Index", Type.GetType("System.Int16"))


                            ' A branch runs only when exactly one match button is checked. If none
                            ' or several are checked, tableSearch stays empty, the list is not
                            ' touched, and the status shows the old count. Each branch first sets
                            ' the display mode to 11. If that changes the mode, the mode handler
                            ' clears the list, and the explicit Clear below covers the case where
                            ' mode 11 was already active.
                            If ToolStripButtonSearchExact.Checked = True And ToolStripButtonSearchContains.Checked = False And ToolStripButtonSearchStartWith.Checked = False Then
                                ' //////// Si recherche exact sensitive active ! /////////

                                ToolStripComboBox1.SelectedIndex = 11
                                ToolStripListPlayer.Items.Clear()

                                Dim max As Integer = vue_triee.Count
                                Dim nombre As String = ToolStripTextRecherche.Text
                                Dim str As String = ""

                                For i As Integer = 0 To max - 1
                                    ' Only the rows of the current view are scanned, so a second
                                    ' search run in mode 11 still scans the view left by the last
                                    ' Tri method.
                                    str = vue_triee.Item(i)("Nom")
                                    Dim indexx As Integer = vue_triee.Item(i)("Index")


                                    ' Exact, contains and start-with matches all ignore case in
                                    ' this branch.
                                    If String.Equals(nombre, str, StringComparison.InvariantCultureIgnoreCase) Then
                                        ToolStripListPlayer.Items.Add(str)

                                        ' row is a shared field reused for each added DataRow.
                                        ' Each row is added to tableSearch at once, so reusing the
                                        ' field between iterations loses nothing.
                                        row = tableSearch.NewRow()
                                        row("Nom") = str
                                        row("Index") = indexx
                                        tableSearch.Rows.Add(row)
                                    End If
                                Next


                            ElseIf ToolStripButtonSearchExact.Checked = False And ToolStripButtonSearchContains.Checked = True And ToolStripButtonSearchStartWith.Checked = False Then

                                ' //////// Si recherche contient sensitive active ! /////////

                                ToolStripComboBox1.SelectedIndex = 11
                                ToolStripListPlayer.Items.Clear()

                                ' dataView is only another reference to vue_triee; both are read
                                ' by the same position i, so the name and the Index come from the
                                ' same row.
                                Dim dataView As DataView = vue_triee
                                Dim max As Integer = dataView.Count
                                Dim nombre As String = ToolStripTextRecherche.Text
                                Dim str As String = ""

                                For i As Integer = 0 To max - 1
                                    str = dataView(i)("Nom")
                                    Dim indexx As Integer = vue_triee.Item(i)("Index")

                                    If str.IndexOf(nombre, StringComparison.InvariantCultureIgnoreCase) >= 0 Then

                                        'Copy row from dataview to a datatable
                                        ToolStripListPlayer.Items.Add(str)

                                        row = tableSearch.NewRow()
                                        row("Nom") = str
                                        row("Index") = indexx
                                        tableSearch.Rows.Add(row)
                                    End If

                                Next


                            ElseIf ToolStripButtonSearchExact.Checked = False And ToolStripButtonSearchContains.Checked = False And ToolStripButtonSearchStartWith.Checked = True Then
                                ' //////// Si recherche commence par sensitive active ! /////////

                                ToolStripComboBox1.SelectedIndex = 11
                                ToolStripListPlayer.Items.Clear()

                                Dim max As Integer = vue_triee.Count
                                Dim nombre As String = ToolStripTextRecherche.Text
                                Dim str As String = ""

                                For i As Integer = 0 To max - 1
                                    str = vue_triee.Item(i)("Nom")
                                    Dim indexx As Integer = vue_triee.Item(i)("Index")

                                    If str.StartsWith(nombre, StringComparison.InvariantCultureIgnoreCase) Then
                                        ToolStripListPlayer.Items.Add(str)

                                        row = tableSearch.NewRow()
                                        row("Nom") = str
                                        row("Index") = indexx
                                        tableSearch.Rows.Add(row)
                                    End If
                                Next

                            End If

                            ' The count is the number of names added by the chosen branch, which
                            ' equals the number of rows in tableSearch.
                            ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

                            ' With no match the list is empty and selecting position 0 fails. The
                            ' empty Catch swallows that, so an empty result shows "0 players
                            ' found" with no error.
                            Try
                                ToolStripListPlayer.SelectedIndex = 0
                            Catch ex As Exception

                            End Try

                        ' Case-sensitive branch. The three comparisons do not behave the same way,
                        ' so check each one before changing it.
                        Case Is = True


                            tableSearch = New DataTable()
                            tableSearch.Columns.Add("Nom", Type.GetType("System.String"))
                            tableSearch.Columns.Add("Index", Type.GetType("System.Int16"))

                            If ToolStripButtonSearchExact.Checked = True And ToolStripButtonSearchContains.Checked = False And ToolStripButtonSearchStartWith.Checked = False Then
                                ' //////// Si recherche exact Active /////////

                                ToolStripComboBox1.SelectedIndex = 11
                                ToolStripListPlayer.Items.Clear()

                                Dim max As Integer = vue_triee.Count
                                Dim nombre As String = ToolStripTextRecherche.Text
                                Dim str As String = ""

                                For i As Integer = 0 To max - 1
                                    str = vue_triee.Item(i)("Nom")
                                    Dim indexx As Integer = vue_triee.Item(i)("Index")


                                    ' String.Equals with two strings compares ordinally, so
                                    ' "Silva" does not match "silva" and accented forms must match
                                    ' code unit for code unit.
                                    If String.Equals(nombre, str) Then
                                        ToolStripListPlayer.Items.Add(str)

                                        row = tableSearch.NewRow()
                                        row("Nom") = str
                                        row("Index") = indexx
                                        tableSearch.Rows.Add(row)
                                    End If
                                Next


                            ElseIf ToolStripButtonSearchExact.Checked = False And ToolStripButtonSearchContains.Checked = True And ToolStripButtonSearchStartWith.Checked = False Then
                                ' //////// Si recherche Contains Active /////////

                                ToolStripComboBox1.SelectedIndex = 11
                                ToolStripListPlayer.Items.Clear()

                                Dim max As Integer = vue_triee.Count
                                Dim nombre As String = ToolStripTextRecherche.Text
                                Dim str As String = ""

                                For i As Integer = 0 To max - 1
                                    str = vue_triee.Item(i)("Nom")
                                    Dim indexx As Integer = vue_triee.Item(i)("Index")

                                    ' String.Contains is ordinal and case-sensitive, unlike the
                                    ' culture-aware StartsWith used in the start-with branch
                                    ' below.
                                    If str.Contains(nombre) = True Then

                                        'Copy row from dataview to a datatable
                                        ToolStripListPlayer.Items.Add(str)

                                        row = tableSearch.NewRow()
                                        row("Nom") = str
                                        row("Index") = indexx
                                        tableSearch.Rows.Add(row)
                                    End If

                                Next


                            ElseIf ToolStripButtonSearchExact.Checked = False And ToolStripButtonSearchContains.Checked = False And ToolStripButtonSearchStartWith.Checked = True Then


                                ' //////// Si recherche StartWith Active /////////

                                ToolStripComboBox1.SelectedIndex = 11
                                ToolStripListPlayer.Items.Clear()

                                Dim max As Integer = vue_triee.Count
                                Dim nombre As String = ToolStripTextRecherche.Text
                                Dim str As String = ""

                                For i As Integer = 0 To max - 1
                                    str = vue_triee.Item(i)("Nom")

                                    Dim indexx As Integer = vue_triee.Item(i)("Index")
                                    ' InvariantCulture keeps case but compares by culture rules,
                                    ' so "Ab" matches "ab" only if the case is the same.
                                    If str.StartsWith(nombre, StringComparison.InvariantCulture) = True Then
                                        ToolStripListPlayer.Items.Add(str)
                                        row = tableSearch.NewRow()
                                        row("Nom") = str
                                        row("Index") = indexx
                                        tableSearch.Rows.Add(row)
                                    End If
                                Next

                            End If

                            ' Same counting and empty-list handling as in the case-insensitive
                            ' branch.
                            ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

                            Try
                                ToolStripListPlayer.SelectedIndex = 0
                            Catch ex As Exception

                            End Try


                    End Select

                ' Same pattern as the ID search, but on the Index column.
                Case = 2 '////////// Search by Index /////////////

                    Dim maxIndex As Integer = vue_triee.Count
                    Dim texteIndex As String = ToolStripTextRecherche.Text
                    Dim indexTexte As String = ""
                    Dim indexFind As Boolean = False

                    For i As Integer = 0 To maxIndex - 1
                        ' The Index cell is converted to text, so the comparison is a text
                        ' comparison.
                        indexTexte = vue_triee.Item(i)("Index")

                        If indexTexte = texteIndex Then
                            ' The match is on text, so typing "007" does not find Index 7; the
                            ' row's position in the view is then used as the list position, as in
                            ' the ID search.
                            ToolStripListPlayer.SelectedIndex = i
                            indexFind = True
                        End If
                    Next

                    If indexFind = False Then
                        MessageBox.Show("No Player find !", "PEES Infos", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ToolStripTextRecherche.Clear()
                    End If

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Selects the whole search text on click, so typing replaces the old query. This happens only
    ''' when one of the match buttons is checked; otherwise the click leaves the caret where it is.
    ''' All three branches do the same thing.
    ''' </summary>
    Private Sub ToolStripTextRecherche_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripTextRecherche.Click

        ' ///////// Ctrl + A Select Text in Textbox Namme  ///////////

        If ToolStripButtonSearchExact.Checked Then
            ToolStripTextRecherche.Select(0, ToolStripTextRecherche.Text.Length)
        ElseIf ToolStripButtonSearchContains.Checked Then
            ToolStripTextRecherche.Select(0, ToolStripTextRecherche.Text.Length)
        ElseIf ToolStripButtonSearchStartWith.Checked Then
            ToolStripTextRecherche.Select(0, ToolStripTextRecherche.Text.Length)
        End If

    End Sub

    ''' <summary>
    ''' Dispatches the display mode. Modes 0, 1, 5, 6, 9, 10 and 12 rebuild the list here and
    ''' disable the criteria combo. Modes 2, 3, 4, 7 and 8 enable the combo, refill it and set its
    ''' selection. Clearing the items resets the selection to -1, so the new selection always fires
    ''' ToolStripComboSelec_SelectedIndexChanged, which filters the list. The status line written
    ''' afterwards already shows the filtered count.
    ''' </summary>
    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged

        Select Case ToolStripComboBox1.SelectedIndex

            Case 0

                ToolStripComboSelec.Enabled = False

                ' TriJoueursParIndex clears the list itself, which is why no Clear comes before it
                ' here.
                TriJoueursParIndex()
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

                If ToolStripListPlayer.Items.Count > 0 Then
                    ToolStripListPlayer.SelectedIndex = 0
                End If

            Case 1
                ToolStripComboSelec.Enabled = False

                TriJoueursParOrdreAlpha()
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

                If ToolStripListPlayer.Items.Count > 0 Then
                    ToolStripListPlayer.SelectedIndex = 0
                End If

            Case 2
                ToolStripComboSelec.Enabled = True
                ToolStripComboSelec.Items.Clear()

                AfficherNationalitesOF1()
                ' The criteria combo must hold at least 19 entries after AfficherNationalitesOF1
                ' for position 18 to exist. Setting it triggers the nationality filter for that
                ' entry.
                ToolStripComboSelec.SelectedIndex = 18
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

            Case 3
                ToolStripComboSelec.Enabled = True
                ToolStripComboSelec.Items.Clear()

                AfficherEquipesOF1()
                ToolStripComboSelec.SelectedIndex = 0
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

            Case 4
                ToolStripComboSelec.Enabled = True
                ToolStripComboSelec.Items.Clear()

                AfficherPositionComboSelec()
                ToolStripComboSelec.SelectedIndex = 0
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

            Case 5
                ToolStripComboSelec.Enabled = False
                ' Modes 5 and 6 clear here and the Tri method clears again. The second Clear has
                ' no visible effect but keeps the method usable on its own.
                ToolStripListPlayer.Items.Clear()

                TriJoueursSansClub()
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "
                If ToolStripListPlayer.Items.Count > 0 Then
                    ToolStripListPlayer.SelectedIndex = 0
                End If

            Case 6
                ToolStripComboSelec.Enabled = False
                ToolStripListPlayer.Items.Clear()

                TriJoueursSansClubETselection()
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

                If ToolStripListPlayer.Items.Count > 0 Then
                    ToolStripListPlayer.SelectedIndex = 0
                End If

            Case 7
                ToolStripComboSelec.Enabled = True
                ToolStripComboSelec.Items.Clear()

                AfficherCapacitesComboSelec()
                ToolStripComboSelec.SelectedIndex = 0
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

            Case 8
                ToolStripComboSelec.Enabled = True
                ToolStripComboSelec.Items.Clear()

                AfficherCapacitesSpecialesComboSelec()
                ToolStripComboSelec.SelectedIndex = 0
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

            Case 9
                ToolStripComboSelec.Enabled = False
                ToolStripListPlayer.Items.Clear()

                ' Mode 9 (and mode 10 below) computes its list through TriJoueursDuplicate /
                ' TriJoueursDuplicate2, while AfficherListPlayer redisplays these modes from
                ' tableDuplicate_2013 / tableDuplicate2_2013 instead.
                TriJoueursDuplicate()
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

                If ToolStripListPlayer.Items.Count > 0 Then
                    ToolStripListPlayer.SelectedIndex = 0
                End If

            Case 10
                ToolStripComboSelec.Enabled = False
                ToolStripListPlayer.Items.Clear()

                TriJoueursDuplicate2()
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

                If ToolStripListPlayer.Items.Count > 0 Then
                    ToolStripListPlayer.SelectedIndex = 0
                End If

            ' Mode 11 shows search results. Choosing it here only empties the list and reports 0;
            ' the Enter handler of the search box fills it afterwards.
            Case 11
                ToolStripComboSelec.Enabled = False
                ToolStripListPlayer.Items.Clear()

                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

                If ToolStripListPlayer.Items.Count > 0 Then
                    ToolStripListPlayer.SelectedIndex = 0
                End If

            Case 12

                ToolStripComboSelec.Enabled = False
                TriJoueursParSpecialFaces_Index()
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

                If ToolStripListPlayer.Items.Count > 0 Then
                    ToolStripListPlayer.SelectedIndex = 0
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Applies the criterion chosen in the combo to the active mode. It acts only for modes 2, 3,
    ''' 4, 7 and 8. For any other mode, a change of selection in this combo (for example from
    ''' Items.Clear) does nothing.
    ''' </summary>
    Private Sub ToolStripComboSelec_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripComboSelec.SelectedIndexChanged

        Select Case (ToolStripComboBox1.SelectedIndex)

            Case = 2

                ' The position in the combo is passed as a row position in the nationalities
                ' table, so the combo must list nationalities in the table's row order.
                Dim indexNat As Integer = ToolStripComboSelec.SelectedIndex
                ToolStripListPlayer.Items.Clear()

                TriJoueursParNationalite(indexNat)
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

                If ToolStripListPlayer.Items.Count > 0 Then
                    ToolStripListPlayer.SelectedIndex = 0
                End If

            Case = 3

                Dim indexE As Integer = ToolStripComboSelec.SelectedIndex
                ToolStripListPlayer.Items.Clear()

                TriJoueursParEquipe(indexE)
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

                If ToolStripListPlayer.Items.Count > 0 Then
                    ToolStripListPlayer.SelectedIndex = 0
                End If

            Case = 4

                ToolStripListPlayer.Items.Clear()

                ' The position filter takes the displayed text of the entry, not its position, so
                ' the combo text must equal the PositionEnregistree values.
                Dim positi As String = ToolStripComboSelec.SelectedItem
                TriJoueursParPosition(positi)
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

                If ToolStripListPlayer.Items.Count > 0 Then
                    ToolStripListPlayer.SelectedIndex = 0
                End If

            Case = 7

                ToolStripListPlayer.Items.Clear()

                ' The capacity filters (modes 7 and 8) take the position of the entry in the combo
                ' as the criterion number.
                Dim indexcrit As Integer = ToolStripComboSelec.SelectedIndex
                TriJoueursParCapacite(indexcrit)
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

                If ToolStripListPlayer.Items.Count > 0 Then
                    ToolStripListPlayer.SelectedIndex = 0
                End If

            Case = 8

                ToolStripListPlayer.Items.Clear()

                Dim indexspec As Integer = ToolStripComboSelec.SelectedIndex
                TriJoueursParCapaciteSpec(indexspec)
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "
                If ToolStripListPlayer.Items.Count > 0 Then
                    ToolStripListPlayer.SelectedIndex = 0
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Rebuilds the list for the current mode after the data has changed, and keeps the criterion
    ''' and the list position. A first Select sets up the mode, a second one filters again for the
    ''' criteria-driven modes, and a last step restores the selection.
    ''' </summary>
    Public Sub AfficherListPlayer()

        Dim Cbb_Tri = ToolStripComboBox1.SelectedIndex
        ' The criterion position is read before any refill. For modes 7 and 8 the combo is
        ' cleared, and this value is used to select the same entry again.
        Dim Cbb_Select = ToolStripComboSelec.SelectedIndex
        ' Read before the rebuild, because clearing the list drops the selection; if the rebuilt
        ' list is shorter than this position, it is not set back.
        Dim LB_Select = ToolStripListPlayer.SelectedIndex
        Dim position As String

        ' Mode 3 has no case in this Select; its list is rebuilt only by the second Select below.
        Select Case Cbb_Tri

            Case 0

                ToolStripComboSelec.Enabled = False
                TriJoueursParIndex()
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "


            Case 1

                ToolStripComboSelec.Enabled = False
                TriJoueursParOrdreAlpha()
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "


            ' Mode 2 is filtered here with the saved criterion and again in the second Select with
            ' the combo's current selection. The second result is the one that stays.
            Case 2

                ToolStripComboSelec.Enabled = True
                TriJoueursParNationalite(Cbb_Select)
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

            Case 4

                ToolStripComboSelec.Enabled = True
                position = ToolStripComboSelec.SelectedItem
                TriJoueursParPosition(position)
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

            Case 5

                ToolStripComboSelec.Enabled = False
                TriJoueursSansClub()
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

            Case 6

                ToolStripComboSelec.Enabled = False
                TriJoueursSansClubETselection()
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

            Case 7

                ToolStripComboSelec.Enabled = True
                ' Modes 7 and 8 refill the criteria combo and select the criterion chosen before
                ' again.
                ToolStripComboSelec.Items.Clear()

                AfficherCapacitesComboSelec()
                ' Clearing reset the selection to -1, so setting it fires the combo handler, which
                ' already filters the list. The second Select below then filters again with the
                ' same position. If Cbb_Select is -1, nothing is selected and the combo handler
                ' still runs with -1.
                ToolStripComboSelec.SelectedIndex = Cbb_Select
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

            Case 8

                ToolStripComboSelec.Enabled = True
                ToolStripComboSelec.Items.Clear()

                AfficherCapacitesSpecialesComboSelec()
                ToolStripComboSelec.SelectedIndex = Cbb_Select
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

            ' Modes 9 and 10 do not recompute. They show the names stored in their tables as they
            ' stand, in table row order, without rebuilding vue_triee.
            Case 9

                ToolStripComboSelec.Enabled = False
                ToolStripListPlayer.Items.Clear()

                For i As Integer = 0 To tableDuplicate_2013.Rows.Count - 1
                    ToolStripListPlayer.Items.Add(tableDuplicate_2013.Rows.Item(i).Item("Nom"))
                Next
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "


            Case 10

                ToolStripComboSelec.Enabled = False
                ToolStripListPlayer.Items.Clear()

                For i As Integer = 0 To tableDuplicate2_2013.Rows.Count - 1
                    ToolStripListPlayer.Items.Add(tableDuplicate2_2013.Rows.Item(i).Item("Nom"))
                Next
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

            ' Mode 11 replays the last name search from tableSearch, so the results stay the same
            ' even if the underlying names changed since that search.
            Case 11

                ToolStripComboSelec.Enabled = False
                ToolStripListPlayer.Items.Clear()

                For i As Integer = 0 To tableSearch.Rows.Count - 1
                    ToolStripListPlayer.Items.Add(tableSearch.Rows.Item(i).Item("Nom"))
                Next
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

            Case 12
                ToolStripComboSelec.Enabled = False
                TriJoueursParSpecialFaces_Index()
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "


        End Select

        ' Runs the criteria filter for modes 2, 3, 4, 7 and 8 again, using whatever the combo now
        ' has selected. This gives the final list for those modes.
        Select Case (Cbb_Tri)

            Case = 2

                Cbb_Select = Me.ToolStripComboSelec.SelectedIndex
                ToolStripListPlayer.Items.Clear()

                TriJoueursParNationalite(Cbb_Select)
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

            Case = 3

                Cbb_Select = Me.ToolStripComboSelec.SelectedIndex
                ToolStripListPlayer.Items.Clear()

                TriJoueursParEquipe(Cbb_Select)
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

            Case = 4

                ToolStripListPlayer.Items.Clear()

                position = ToolStripComboSelec.SelectedItem
                TriJoueursParPosition(position)
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

            Case = 7

                ToolStripListPlayer.Items.Clear()

                Dim indexcrit As Integer = ToolStripComboSelec.SelectedIndex
                TriJoueursParCapacite(indexcrit)
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

            Case = 8

                ToolStripListPlayer.Items.Clear()

                Dim indexspec As Integer = ToolStripComboSelec.SelectedIndex
                TriJoueursParCapaciteSpec(indexspec)
                ToolStripStatusLabel_Number_Players.Text = ToolStripListPlayer.Items.Count & " players found "

        End Select

        ' LB_Select is -1 when nothing was selected, and -1 always passes this test, so the list
        ' stays with no selection. For example, with 40 rows and position 12 selected, a rebuilt
        ' list of 30 rows restores position 12; a rebuilt list of 10 rows leaves the selection
        ' unset.
        If LB_Select < ToolStripListPlayer.Items.Count Then
            ToolStripListPlayer.SelectedIndex = LB_Select
        End If

    End Sub

    ''' <summary>
    ''' Shows the whole players table in ascending Index order, with the name of each row as its
    ''' list entry. Because vue_triee is replaced, the ID and Index searches then address this
    ''' ordering.
    ''' </summary>
    Public Sub TriJoueursParIndex()

        ToolStripListPlayer.Items.Clear()

        ' A new DataView is created on each call, so the sort and filter of an earlier mode do not
        ' carry over.
        vue_triee = New DataView(Parametres_Generaux.Main_Form.Table_Players_2013)
        vue_triee.Sort = "Index ASC"

        Dim max As Integer = vue_triee.Count

        For i As Integer = 0 To max - 1
            ToolStripListPlayer.Items.Add(vue_triee.Item(i)("Nom"))
        Next

    End Sub

    ''' <summary>
    ''' Same as TriJoueursParIndex, but sorted by name. An ID or Index search then returns positions
    ''' in alphabetical order.
    ''' </summary>
    Private Sub TriJoueursParOrdreAlpha()

        ToolStripListPlayer.Items.Clear()

        vue_triee = New DataView(Parametres_Generaux.Main_Form.Table_Players_2013)
        vue_triee.Sort = "Nom ASC"

        Dim max As Integer = vue_triee.Count

        For i As Integer = 0 To max - 1
            ToolStripListPlayer.Items.Add(vue_triee.Item(i)("Nom"))
        Next

    End Sub

    ''' <summary>
    ''' Lists the players of one nationality, sorted by name. Index is a row position in the
    ''' nationalities table, from 0 to its row count minus 1. That row's ID is read, and the players
    ''' table is filtered on its Nationalite column. Converting Index to a string and back gives the
    ''' same integer.
    ''' </summary>
    Private Sub TriJoueursParNationalite(ByVal Index As Integer)

        Dim nat_ID As String
        Dim indexString As String

        ' On transforme l'index en string  
        indexString = Index.ToString

        ' On utilise cette valeur en string pour la convertir en integer
        nat_ID = Parametres_Generaux.Main_Form.Table_Nationalites_2013.Rows(CInt(indexString)).Item("ID")

        ToolStripListPlayer.Items.Clear()

        vue_triee = New DataView(Parametres_Generaux.Main_Form.Table_Players_2013)
        vue_triee.Sort = "Nom ASC"
        ' The ID is placed in single quotes, with spaces around it, as a DataView filter literal.
        ' For an ID of 12 the filter reads Nationalite =  '12' and keeps rows whose Nationalite
        ' equals 12.
        vue_triee.RowFilter = ("Nationalite " & "= " & " '" + nat_ID + "' ")

        Dim max As Integer = vue_triee.Count

        For i As Integer = 0 To max - 1
            ToolStripListPlayer.Items.Add(vue_triee.Item(i)("Nom"))
        Next

    End Sub

    ''' <summary>
    ''' Lists the players whose PositionEnregistree equals the given text, in Index order (not name
    ''' order as in the nationality filter).
    ''' </summary>
    Private Sub TriJoueursParPosition(ByVal Position As String)

        Dim ip As String

        ip = Position

        ToolStripListPlayer.Items.Clear()

        vue_triee = New DataView(Parametres_Generaux.Main_Form.Table_Players_2013)
        vue_triee.Sort = "Index ASC"
        ' The value is compared as a quoted text literal. A position of GK gives the filter
        ' PositionEnregistree =  'GK' .
        vue_triee.RowFilter = ("PositionEnregistree " & "= " & " '" + ip + "' ")

        Dim max As Integer = vue_triee.Count

        For i As Integer = 0 To max - 1
            ToolStripListPlayer.Items.Add(vue_triee.Item(i)("Nom"))
        Next

    End Sub

    ''' <summary>
    ''' Lists the players with a positive PlayerID and a negative Team, in Index order. A row with
    ''' PlayerID 1520 and Team -1 is listed; Team 0 or PlayerID 0 excludes the row.
    ''' </summary>
    Private Sub TriJoueursSansClub()

        Dim IDPLayer_Text As String

        ToolStripListPlayer.Items.Clear()

        vue_triee = New DataView(Parametres_Generaux.Main_Form.Table_Players_2013)
        vue_triee.Sort = "Index ASC"
        ' Both conditions must hold; a row with a negative Team but a PlayerID of 0 is left out.
        vue_triee.RowFilter = ("PlayerID >0 and Team <0")

        Dim max As Integer = vue_triee.Count

        For i As Integer = 0 To max - 1

            Dim row As DataRowView = vue_triee.Item(i)
            IDPLayer_Text = row("Nom")
            ToolStripListPlayer.Items.Add(IDPLayer_Text)

        Next

    End Sub

    ''' <summary>
    ''' Stricter version of TriJoueursSansClub. Besides a positive PlayerID, SelNat, Team, Other and
    ''' Classic must all be negative, and PlayerType must not be 'ML Young'.
    ''' </summary>
    Private Sub TriJoueursSansClubETselection()

        Dim IDPLayer_Text As String

        ToolStripListPlayer.Items.Clear()

        vue_triee = New DataView(Parametres_Generaux.Main_Form.Table_Players_2013)
        vue_triee.Sort = "Index ASC"
        ' A single non-negative value among SelNat, Team, Other or Classic is enough to drop the
        ' row. For example, Team -1 with SelNat 3 is excluded.
        vue_triee.RowFilter = ("PlayerID >0 and SelNat < 0 and Team < 0 and Other < 0 and Classic < 0 and PlayerType <> 'ML Young' ")

        Dim max As Integer = vue_triee.Count

        For i As Integer = 0 To max - 1

            Dim row As DataRowView = vue_triee.Item(i)
            IDPLayer_Text = row("Nom")
            ToolStripListPlayer.Items.Add(IDPLayer_Text)

        Next

    End Sub

#End Region

End Class
