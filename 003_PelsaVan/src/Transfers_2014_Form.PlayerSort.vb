' Fills the player list on this form from the shared 2014 players table, using whichever sort or
' filter mode the user picks in the first toolbar combo. Modes that need a second choice
' (nationality, team, position, ability, special ability) enable and refill the second combo and
' then set its selection, which raises that combo's change handler; that handler does the actual
' filtering. Every Tri method replaces the shared vue_triee_Players field with a new DataView over
' Table_Players_2014, sets Sort and RowFilter, then calls Afficher_ListPlayer once for each row
' position of the view. After each rebuild the status label shows how many entries ListPlayer now
' holds.
Partial Public Class Transfers_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the main mode changes. Modes 0, 1, 5, 6, 9, 10 and 12 rebuild the list directly
    ''' and disable the second combo, because that combo means nothing in those modes. Modes 2, 3,
    ''' 4, 7 and 8 only prepare the second combo. Assigning its SelectedIndex runs
    ''' ToolStripComboSelec_SelectedIndexChanged synchronously, so the count written afterwards in
    ''' the same case already reflects the filtered list.
    ''' </summary>
    Private Sub ToolStripComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        Select Case Me.ToolStripComboBox1.SelectedIndex
            Case 0
                Me.ToolStripComboSelec.Enabled = False
                TriJoueursParIndex()
                Me.ToolStripStatusLabelNumberPlayers.Text = ListPlayer.Items.Count & " players found "
            Case 1
                Me.ToolStripComboSelec.Enabled = False
                TriJoueursParOrdreAlpha()
                Me.ToolStripStatusLabelNumberPlayers.Text = ListPlayer.Items.Count & " players found "
            Case 2
                Me.ToolStripComboSelec.Enabled = True
                ' Items are cleared before refilling so the new choices do not pile on top of the
                ' old ones. Clearing also leaves the combo with no selection, so the assignment
                ' below counts as a change and raises the second combo's handler.
                Me.ToolStripComboSelec.Items.Clear()
                AfficherNationalitesOF1()
                ' Nationality mode opens on item 18 rather than 0, so this line needs the fill
                ' above to have added at least 19 items. A shorter list makes the SelectedIndex
                ' assignment throw.
                Me.ToolStripComboSelec.SelectedIndex = 18
                Me.ToolStripStatusLabelNumberPlayers.Text = ListPlayer.Items.Count & " players found "
            Case 3
                Me.ToolStripComboSelec.Enabled = True
                Me.ToolStripComboSelec.Items.Clear()
                AfficherEquipesOF1()
                Me.ToolStripComboSelec.SelectedIndex = 0
                Me.ToolStripStatusLabelNumberPlayers.Text = ListPlayer.Items.Count & " players found "
            Case 4
                Me.ToolStripComboSelec.Enabled = True
                Me.ToolStripComboSelec.Items.Clear()
                AfficherPositionComboSelec()
                Me.ToolStripComboSelec.SelectedIndex = 0
                Me.ToolStripStatusLabelNumberPlayers.Text = ListPlayer.Items.Count & " players found "
            Case 5
                Me.ToolStripComboSelec.Enabled = False
                Me.ListPlayer.Items.Clear()
                TriJoueursSansClub()
                Me.ToolStripStatusLabelNumberPlayers.Text = ListPlayer.Items.Count & " players found "
            Case 6
                Me.ToolStripComboSelec.Enabled = False
                Me.ListPlayer.Items.Clear()
                TriJoueursSansClubETselection()
                Me.ToolStripStatusLabelNumberPlayers.Text = ListPlayer.Items.Count & " players found "
            Case 7
                Me.ToolStripComboSelec.Enabled = True
                Me.ToolStripComboSelec.Items.Clear()
                AfficherCapacitesComboSelec()
                Me.ToolStripComboSelec.SelectedIndex = 0
                Me.ToolStripStatusLabelNumberPlayers.Text = ListPlayer.Items.Count & " players found "
            Case 8
                Me.ToolStripComboSelec.Enabled = True
                Me.ToolStripComboSelec.Items.Clear()
                AfficherCapacitesSpecialesComboSelec()
                Me.ToolStripComboSelec.SelectedIndex = 0
                Me.ToolStripStatusLabelNumberPlayers.Text = ListPlayer.Items.Count & " players found "
            Case 9
                Me.ToolStripComboSelec.Enabled = False
                Me.ListPlayer.Items.Clear()
                TriJoueursDuplicate()
                Me.ToolStripStatusLabelNumberPlayers.Text = ListPlayer.Items.Count & " players found "
            Case 10
                Me.ToolStripComboSelec.Enabled = False
                Me.ListPlayer.Items.Clear()
                TriJoueursDuplicate2()
                Me.ToolStripStatusLabelNumberPlayers.Text = ListPlayer.Items.Count & " players found "
            ' Mode 11 empties the list and fills nothing, so the label reports 0 players.
            Case 11
                Me.ToolStripComboSelec.Enabled = False
                Me.ListPlayer.Items.Clear()
                Me.ToolStripStatusLabelNumberPlayers.Text = ListPlayer.Items.Count & " players found "
            Case 12
                Me.ToolStripComboSelec.Enabled = False
                ' Unlike modes 5, 6, 9 and 10, this case does not clear ListPlayer itself. Any
                ' clearing has to happen inside the called method.
                TriJoueursParSpecialFaces_Index()
                Me.ToolStripStatusLabelNumberPlayers.Text = ListPlayer.Items.Count & " players found "
        End Select

    End Sub


    ''' <summary>
    ''' Interprets the second combo's selection according to the current main mode. Only modes 2, 3,
    ''' 4, 7 and 8 are handled. In every other mode the handler does nothing, which matches the
    ''' second combo being disabled there. Nationality, team and both ability modes pass the
    ''' selected position, while position mode passes the selected item's text.
    ''' </summary>
    Private Sub ToolStripComboSelec_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboSelec.SelectedIndexChanged
        Dim num_ToolCombo As Int32
        Dim TriParNationCombo As Int32
        Dim TriParTeamCombo As Int32
        Dim TriParPositionCombo As String
        Dim TriParCapaciteCombo As Int32
        Dim TriParCapaciteSpecCombo As Int32
        num_ToolCombo = Me.ToolStripComboBox1.SelectedIndex
        Select Case num_ToolCombo
            Case 2
                ' The selected position is later used as a row number in Table_Nationalites_2014.
                ' This only picks the right nationality if the combo lists nationalities in the
                ' same order as the table rows.
                TriParNationCombo = Me.ToolStripComboSelec.SelectedIndex
                Me.ListPlayer.Items.Clear()
                TriJoueursParNationalite(TriParNationCombo)
                Me.ToolStripStatusLabelNumberPlayers.Text = ListPlayer.Items.Count & " players found "
            Case 3
                TriParTeamCombo = Me.ToolStripComboSelec.SelectedIndex
                Me.ListPlayer.Items.Clear()
                TriJoueursParEquipe(TriParTeamCombo)
                Me.ToolStripStatusLabelNumberPlayers.Text = ListPlayer.Items.Count & " players found "
            Case 4
                Me.ListPlayer.Items.Clear()
                ' Position mode matches on the item text itself, so the text shown in the combo
                ' must equal the stored Registered_Position values exactly.
                TriParPositionCombo = CStr(Me.ToolStripComboSelec.SelectedItem)
                TriJoueursParPosition(TriParPositionCombo)
                Me.ToolStripStatusLabelNumberPlayers.Text = ListPlayer.Items.Count & " players found "
            Case 7
                Me.ListPlayer.Items.Clear()
                TriParCapaciteCombo = Me.ToolStripComboSelec.SelectedIndex
                TriJoueursParCapacite(TriParCapaciteCombo)
                Me.ToolStripStatusLabelNumberPlayers.Text = ListPlayer.Items.Count & " players found "
            Case 8
                Me.ListPlayer.Items.Clear()
                TriParCapaciteSpecCombo = Me.ToolStripComboSelec.SelectedIndex
                TriJoueursParCapaciteSpec(TriParCapaciteSpecCombo)
                Me.ToolStripStatusLabelNumberPlayers.Text = ListPlayer.Items.Count & " players found "

        End Select
    End Sub


    ''' <summary>
    ''' Sorts by the Index column ascending. The "ID &gt; 0" filter drops rows whose ID is zero or
    ''' negative, and this filter is repeated by most of the Tri methods below. The method is
    ''' Public, unlike its siblings, so other code can also rebuild the default listing.
    ''' </summary>
    Public Sub TriJoueursParIndex()
        Me.ListPlayer.Items.Clear()
        vue_triee_Players = New DataView(Parametres_Generaux.Main_Form.Table_Players_2014)
        vue_triee_Players.Sort = "Index ASC"
        ' Sort and filter are set before the loop so that Count and row positions refer to the
        ' filtered, sorted order that Afficher_ListPlayer receives. An empty result skips the loop
        ' and leaves the list cleared.
        vue_triee_Players.RowFilter = "ID > 0"
        For i As Integer = 0 To vue_triee_Players.Count - 1
            Afficher_ListPlayer(i)
        Next

    End Sub

    ''' <summary>
    ''' Same as TriJoueursParIndex, but ordered by Name ascending.
    ''' </summary>
    Private Sub TriJoueursParOrdreAlpha()


        Me.ListPlayer.Items.Clear()
        vue_triee_Players = New DataView(Parametres_Generaux.Main_Form.Table_Players_2014)
        vue_triee_Players.Sort = "Name ASC"
        vue_triee_Players.RowFilter = "ID > 0"
        For i As Integer = 0 To vue_triee_Players.Count - 1
            Afficher_ListPlayer(i)
        Next


    End Sub

    ''' <summary>
    ''' Converts a combo position into a nationality ID and lists the players with that nationality
    ''' by name. Index is turned into a string and back to an integer, which yields the same number.
    ''' For example, Index 3 reads the ID from the fourth nationality row, and the filter then
    ''' compares Nationality against that ID as a quoted value. Rows(Index) throws when Index is
    ''' negative or past the last row. This filter has no "ID &gt; 0" condition, so rows with a
    ''' non-positive ID are listed if their nationality matches.
    ''' </summary>
    Private Sub TriJoueursParNationalite(ByVal Index As Int32)
        Dim Nat As String
        Dim NatNOM As String
        NatNOM = Index.ToString
        Nat = CStr(Parametres_Generaux.Main_Form.Table_Nationalites_2014.Rows(CInt(NatNOM))("ID"))

        Me.ListPlayer.Items.Clear()
        vue_triee_Players = New DataView(Parametres_Generaux.Main_Form.Table_Players_2014)
        vue_triee_Players.Sort = "Name ASC"
        vue_triee_Players.RowFilter = "Nationality =  '" & Nat & "' "
        For i As Integer = 0 To vue_triee_Players.Count - 1
            Afficher_ListPlayer(i)
        Next
    End Sub

    ''' <summary>
    ''' Lists players whose Registered_Position equals the given text, in Index order. Pos is placed
    ''' inside single quotes in the filter expression.
    ''' </summary>
    Private Sub TriJoueursParPosition(ByVal Position As String)

        Dim Pos As String
        Pos = Position

        Me.ListPlayer.Items.Clear()
        vue_triee_Players = New DataView(Parametres_Generaux.Main_Form.Table_Players_2014)
        vue_triee_Players.Sort = "Index ASC"
        vue_triee_Players.RowFilter = "ID > 0 and Registered_Position =  '" & Pos & "' "
        For i As Integer = 0 To vue_triee_Players.Count - 1
            Afficher_ListPlayer(i)
        Next

    End Sub

    ''' <summary>
    ''' A player counts as clubless only when Team is negative. A Team value of 0 does not match.
    ''' </summary>
    Private Sub TriJoueursSansClub()
        Me.ListPlayer.Items.Clear()
        vue_triee_Players = New DataView(Parametres_Generaux.Main_Form.Table_Players_2014)
        vue_triee_Players.Sort = "Index ASC"
        vue_triee_Players.RowFilter = "ID > 0 and Team < 0"
        For i As Integer = 0 To vue_triee_Players.Count - 1
            Afficher_ListPlayer(i)
        Next
    End Sub

    Private Sub TriJoueursSansClubETselection()


        Me.ListPlayer.Items.Clear()
        vue_triee_Players = New DataView(Parametres_Generaux.Main_Form.Table_Players_2014)
        vue_triee_Players.Sort = "Index ASC"
        ' Keeps players for whom all four of SelNat, Team, Other and Classic are negative, meaning
        ' no club, national team or other assignment. Players whose PlayerType is exactly 'ML
        ' Young' are excluded.
        vue_triee_Players.RowFilter = "ID > 0 and SelNat < 0 and Team < 0 and Other < 0 and Classic < 0 and PlayerType <> 'ML Young' "
        For i As Integer = 0 To vue_triee_Players.Count - 1
            Afficher_ListPlayer(i)
        Next
    End Sub

    ''' <summary>
    ''' Maps an ability index from 0 to 23 onto one stat column and lists players with that stat
    ''' sorted highest first, excluding non-positive IDs. For example, IndexCap 12 sorts by Speed
    ''' DESC. The numbering must match the order in which the second combo lists abilities in mode
    ''' 7.
    ''' </summary>
    Private Sub TriJoueursParCapacite(ByVal IndexCap As Int32)

        Me.ListPlayer.Items.Clear()
        ' The view is replaced before the Select Case. If IndexCap falls outside 0 to 23, no case
        ' matches: vue_triee_Players is left as an unsorted, unfiltered view and ListPlayer stays
        ' empty.
        vue_triee_Players = New DataView(Parametres_Generaux.Main_Form.Table_Players_2014)

        Select Case IndexCap
            Case 0
                ' DESC puts the strongest players at the top. Players with equal values have no
                ' further sort key.
                vue_triee_Players.Sort = "Attacking_Prowess DESC"
                vue_triee_Players.RowFilter = "ID > 0"
                For i As Integer = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next
            Case 1
                vue_triee_Players.Sort = "Ball_Control DESC"
                vue_triee_Players.RowFilter = "ID > 0"
                For i As Integer = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next
            Case 2
                vue_triee_Players.Sort = "Dribbling DESC"
                vue_triee_Players.RowFilter = "ID > 0"
                For i As Integer = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next
            Case 3
                vue_triee_Players.Sort = "Low_Pass DESC"
                vue_triee_Players.RowFilter = "ID > 0"
                For i As Integer = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next
            Case 4
                vue_triee_Players.Sort = "Lofted_Pass DESC"
                vue_triee_Players.RowFilter = "ID > 0"
                For i As Integer = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next
            Case 5
                vue_triee_Players.Sort = "Finishing DESC"
                vue_triee_Players.RowFilter = "ID > 0"
                For i As Integer = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next
            Case 6
                vue_triee_Players.Sort = "Place_Kicking DESC"
                vue_triee_Players.RowFilter = "ID > 0"
                For i As Integer = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next
            Case 7
                vue_triee_Players.Sort = "Controlled_Spin DESC"
                vue_triee_Players.RowFilter = "ID > 0"
                For i As Integer = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next
            Case 8
                vue_triee_Players.Sort = "Header DESC"
                vue_triee_Players.RowFilter = "ID > 0"
                For i As Integer = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next
            Case 9
                vue_triee_Players.Sort = "Defensive_Prowess DESC"
                vue_triee_Players.RowFilter = "ID > 0"
                For i As Integer = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next
            Case 10
                vue_triee_Players.Sort = "Ball_Winning DESC"
                vue_triee_Players.RowFilter = "ID > 0"
                For i As Integer = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next
            Case 11
                vue_triee_Players.Sort = "Kicking_Power DESC"
                vue_triee_Players.RowFilter = "ID > 0"
                For i As Integer = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next
            Case 12
                vue_triee_Players.Sort = "Speed DESC"
                vue_triee_Players.RowFilter = "ID > 0"
                For i As Integer = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next
            Case 13
                vue_triee_Players.Sort = "Explosive_Power DESC"
                vue_triee_Players.RowFilter = "ID > 0"
                For i As Integer = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next
            Case 14
                vue_triee_Players.Sort = "Body_Balance DESC"
                vue_triee_Players.RowFilter = "ID > 0"
                For i As Integer = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next
            Case 15
                vue_triee_Players.Sort = "Jump DESC"
                vue_triee_Players.RowFilter = "ID > 0"
                For i As Integer = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next
            Case 16
                vue_triee_Players.Sort = "Goalkeeping DESC"
                vue_triee_Players.RowFilter = "ID > 0"
                For i As Integer = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next
            Case 17
                vue_triee_Players.Sort = "Saving DESC"
                vue_triee_Players.RowFilter = "ID > 0"
                For i As Integer = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next
            Case 18
                vue_triee_Players.Sort = "Tenacity DESC"
                vue_triee_Players.RowFilter = "ID > 0"
                For i As Integer = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next
            Case 19
                vue_triee_Players.Sort = "Stamina DESC"
                vue_triee_Players.RowFilter = "ID > 0"
                For i As Integer = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next
            Case 20
                ' This branch sorts by the Form stat column. Form here is a column name inside the
                ' sort string, not the Windows Form class.
                vue_triee_Players.Sort = "Form DESC"
                vue_triee_Players.RowFilter = "ID > 0"
                For i As Integer = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next
            Case 21
                vue_triee_Players.Sort = "Injury_Resistance DESC"
                vue_triee_Players.RowFilter = "ID > 0"
                For i As Integer = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next
            Case 22
                vue_triee_Players.Sort = "Weak_Foot_Usage DESC"
                vue_triee_Players.RowFilter = "ID > 0"
                For i As Integer = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next
            ' Index 23 is the last ability handled. Any higher index falls through and leaves the
            ' list empty.
            Case 23
                vue_triee_Players.Sort = "Weak_Foot_Accuracy DESC"
                vue_triee_Players.RowFilter = "ID > 0"
                For i As Integer = 0 To vue_triee_Players.Count - 1
                    Afficher_ListPlayer(i)
                Next
        End Select
    End Sub

End Class
