' Drives the OF2010 search tab. A mode combo picks how players are listed, a second combo gives
' the criterion for modes that need one, and the player list drives the detail display. Choosing a
' mode refills the criterion combo and sets its SelectedIndex to 0, which raises its change
' handler to run the filter and fill ListPlayer_OF2010. Selecting the first list line then raises
' the list handler, which turns the line into a player index and shows that player. Line n of the
' list must match row n of vuetriee_OF2, or the n-th filled formation row in club mode.
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ' Tab "Search" OF2010

    Private tb2 As Object
    ''' <summary>
    ''' Read as an array of 12 position labels, indexes 0 to 11, by
    ''' AfficherPositionComboSelec_OF2010.
    ''' </summary>
    Private tb4 As Object

    ''' <summary>
    ''' Affiche la liste des equipes dans le combobox de selection dans l'onglet "Search"
    ''' </summary>
    ''' <remarks></remarks>

#Region "Onglet Recherche OF2010"

    ''' <summary>
    ''' Adds one name per team, rows 0 to 399, from the column matching Language_OF2; a value
    ''' matching no case adds no items.
    ''' </summary>
    Private Sub AfficherEquipes_OF2010()

        'Teams League Mode OF2011 and others

        ComboSelec_OF2010.Items.Clear()

        Dim dvTemp_1 As DataView
        ' The view has no sort or filter, so its rows keep the table order; it must hold at least
        ' 400 rows, or dvTemp_1(k) throws.
        dvTemp_1 = New DataView(dtTeam_OF2)
        Dim k, l As Integer
        l = dvTemp_1.Count

        k = 0
        ' Runs k from 0 to 399, so combo index k is team row k, which TriJoueursParEquipe_OF2010
        ' later receives as Index.
        Do Until k = 399 + 1

            Select Case Language_OF2

                Case = "English"

                    ComboSelec_OF2010.Items.Add(dvTemp_1(k)("Teamname1"))

                Case = "French"

                    ComboSelec_OF2010.Items.Add(dvTemp_1(k)("Teamname_French"))

                Case = "German"

                    ComboSelec_OF2010.Items.Add(dvTemp_1(k)("Teamname_German"))
                Case = "Italian"

                    ComboSelec_OF2010.Items.Add(dvTemp_1(k)("Teamname_Italian"))
                Case = "Spanish"

                    ComboSelec_OF2010.Items.Add(dvTemp_1(k)("Teamname_Spanish"))
                Case = "Portugues"

                    ComboSelec_OF2010.Items.Add(dvTemp_1(k)("Teamname_Portugues"))
            End Select

            k += 1
        Loop    ' 0 To 399

    End Sub

    ''' <summary>
    ''' Affiche les element dans le combobox de selection dans l'onglet "Search"
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AfficherPositionComboSelec_OF2010()

        Dim i As Integer = 0
        ' Adds 12 labels; ComboSelec_OF2 passes the chosen item's text, not its index, to the
        ' position filter.
        Do Until i = 11 + 1
            ComboSelec_OF2010.Items.Add(tb4(i))
            i += 1
        Loop

    End Sub

    ''' <summary>
    ''' Affiche les capacites dans le combobox de selection dans l'onglet "Search"
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AfficherCapacitesComboSelec_OF2010()

        Dim i As Integer = 0
        ' Adds the 29 entries of tb2 (0 to 28); the selected index goes to
        ' TriJoueursParCapacite_OF2010.
        Do Until i = 28 + 1
            ComboSelec_OF2010.Items.Add(tb2(i))
            i += 1
        Loop

    End Sub

    ''' <summary>
    ''' Affiche les capacites dans le combobox de selection dans l'onglet "Search"
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AfficherCapacitesSpecialesComboSelec_OF2010()

        Dim i As Integer = 0
        ' Adds the 56 entries of tb5 (0 to 55); the selected index goes to
        ' TriJoueursParCapaciteSpec_OF2010.
        Do Until i = 55 + 1
            ComboSelec_OF2010.Items.Add(tb5(i))
            i += 1
        Loop

    End Sub

    ''' <summary>
    ''' Tri les joueurs par club
    ''' </summary>
    ''' <remarks></remarks> 
    Private Sub TriJoueursParEquipe_OF2010(ByVal Index As Integer)

        ListPlayer_OF2010.Items.Clear()
        ' Runs before the Index < 0 exit, so the formation table is reloaded even when Index is
        ' -1, as when the combo is cleared.
        ChargerTeamdansTableFormationListPlayer_OF2010(Index)
        Dim i As Integer

        If Index < 0 Then Exit Sub


        ' Scans the 32 formation slots; a slot whose Index is 0 or less counts as empty and adds
        ' no line.
        For i = 0 To 31

            Dim Player_Index As Integer
            Player_Index = CType(TableFormationListPlayer_OF2.Rows(i)("Index"), Integer)

            If Player_Index > 0 Then
                ' Only filled slots are added, so the click handler counts filled rows to find
                ' the formation row of list line n.
                ListPlayer_OF2010.Items.Add(TableJoueurs_OF2.Rows(Player_Index)("Nom"))
            End If

        Next

    End Sub


    Private Sub ComboBox1_OF2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1_OF2010.SelectedIndexChanged

        ' Modes 0, 1, 5, 6, 9, 10 and 11 fill the list at once and disable the criterion combo.
        ' Modes 2, 3, 4, 7 and 8 fill the combo and let its own handler fill the list.
        Select Case ComboBox1_OF2010.SelectedIndex


            Case = 0 ' Players'Index
                ComboSelec_OF2010.Enabled = False
                TriJoueursParIndex_OF2010()
                LabelNumberPlayers_OF2010.Text = CStr(ListPlayer_OF2010.Items.Count) & " players_OF2011 found "

            Case = 1 ' By Ordre Alpha
                ComboSelec_OF2010.Enabled = False
                TriJoueursParOrdreAlpha_OF2010()
                LabelNumberPlayers_OF2010.Text = CStr(ListPlayer_OF2010.Items.Count) & " players_OF2011 found "

            Case = 2 ' Nationnalité_OF2

                ComboSelec_OF2010.Enabled = True
                ComboSelec_OF2010.Items.Clear()
                AfficherNationalites_OF2010()
                ' Moving from -1 to 0 raises ComboSelec_OF2_SelectedIndexChanged, which fills the
                ' list before the label below counts it.
                ComboSelec_OF2010.SelectedIndex = 0
                LabelNumberPlayers_OF2010.Text = CStr(ListPlayer_OF2010.Items.Count) & " players_OF2011 found "


            Case = 3    ' By clubs

                ComboSelec_OF2010.Enabled = True
                ComboSelec_OF2010.Items.Clear()
                AfficherEquipes_OF2010()    ' 0 to 399
                ComboSelec_OF2010.SelectedIndex = 0
                LabelNumberPlayers_OF2010.Text = CStr(ListPlayer_OF2010.Items.Count) & " players_OF2011 found "

            Case = 4 'By Position
                ComboSelec_OF2010.Enabled = True
                ComboSelec_OF2010.Items.Clear()
                AfficherPositionComboSelec_OF2010()
                ComboSelec_OF2010.SelectedIndex = 0
                LabelNumberPlayers_OF2010.Text = CStr(ListPlayer_OF2010.Items.Count) & " players_OF2011 found "


            Case = 5 'By player without a team
                ComboSelec_OF2010.Enabled = False
                ' These two modes clear the list here because no combo handler runs to do it.
                ListPlayer_OF2010.Items.Clear()
                TriJoueursSansClub_OF2010()
                LabelNumberPlayers_OF2010.Text = CStr(ListPlayer_OF2010.Items.Count) & " players_OF2011 found "


            Case = 6 'By player without a team and select

                ComboSelec_OF2010.Enabled = False
                ListPlayer_OF2010.Items.Clear()
                TriJoueursSansClubETselection_OF2010()
                LabelNumberPlayers_OF2010.Text = CStr(ListPlayer_OF2010.Items.Count) & " players_OF2011 found "

            Case = 7

                ComboSelec_OF2010.Enabled = True
                ComboSelec_OF2010.Items.Clear()
                AfficherCapacitesComboSelec_OF2010()
                ComboSelec_OF2010.SelectedIndex = 0
                LabelNumberPlayers_OF2010.Text = CStr(ListPlayer_OF2010.Items.Count) & " players_OF2011 found "

            Case = 8

                ComboSelec_OF2010.Enabled = True
                ComboSelec_OF2010.Items.Clear()
                AfficherCapacitesSpecialesComboSelec_OF2010()
                ComboSelec_OF2010.SelectedIndex = 0
                LabelNumberPlayers_OF2010.Text = CStr(ListPlayer_OF2010.Items.Count) & " players_OF2011 found "

            Case = 9

                ComboSelec_OF2010.Enabled = False
                TriJoueursParSpecialFaces_Index_OF2010()
                LabelNumberPlayers_OF2010.Text = CStr(ListPlayer_OF2010.Items.Count) & " players_OF2011 found "

            Case = 10

                ComboSelec_OF2010.Enabled = False
                TriJoueursParSpecialFaces_Slots_OF2010()
                LabelNumberPlayers_OF2010.Text = CStr(ListPlayer_OF2010.Items.Count) & " players_OF2011 found "

            Case = 11

                ComboSelec_OF2010.Enabled = False
                TriJoueursParScanFaces_Slots_OF2010()
                LabelNumberPlayers_OF2010.Text = CStr(ListPlayer_OF2010.Items.Count) & " players_OF2011 found "

        End Select


        Try

            ' On an empty list this throws and the exception is swallowed. Otherwise it raises the
            ' list handler, which shows the first player.
            ListPlayer_OF2010.SelectedIndex = 0


        Catch ex As Exception

        End Try


        ' After every mode change the table window shows vuetriee_OF2, the view that non-club list
        ' lines are read back from.
        Show_Tables.DataGridView1.DataSource = vuetriee_OF2


    End Sub


    Private Sub ComboSelec_OF2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboSelec_OF2010.SelectedIndexChanged

        Dim n As Integer = ListPlayer_OF2010.SelectedIndex
        Dim x As Integer = ComboBox1_OF2010.SelectedIndex

        Select Case x

            Case = 2  ' Nationnalité_OF2
                ' After the combo is cleared this can be -1, and it is passed on unchanged.
                Dim Select_Combo_OF2 As Integer = ComboSelec_OF2010.SelectedIndex
                ListPlayer_OF2010.Items.Clear()
                TriJoueursParNationalite_OF2010(Select_Combo_OF2)
                LabelNumberPlayers_OF2010.Text = CStr(ListPlayer_OF2010.Items.Count) & " players_OF2011 found "

            Case = 3  ' by club_OF2

                Dim Select_Combo_OF2 As Integer = ComboSelec_OF2010.SelectedIndex
                ListPlayer_OF2010.Items.Clear()
                TriJoueursParEquipe_OF2010(Select_Combo_OF2)
                LabelNumberPlayers_OF2010.Text = CStr(ListPlayer_OF2010.Items.Count) & " players_OF2011 found "
                ' With RadioButton29 checked, the same club index is copied to ComboSelec, so both
                ' tabs show the same club.
                If RadioButton29.Checked Then ComboSelec.SelectedIndex = ComboSelec_OF2010.SelectedIndex
            Case = 4  ' by Position_OF2
                ListPlayer_OF2010.Items.Clear()
                Dim Select_Combo_OF2010 As String

                ' Position mode filters by the label text rather than by the combo index.
                Select_Combo_OF2010 = CStr(ComboSelec_OF2010.SelectedItem)

                TriJoueursParPosition_OF2010(Select_Combo_OF2010)

                LabelNumberPlayers_OF2010.Text = CStr(ListPlayer_OF2010.Items.Count) & " players_OF2011 found "


            Case = 7  ' By capcacities_OF2
                ListPlayer_OF2010.Items.Clear()
                Dim Select_Combo_OF2 As Integer = ComboSelec_OF2010.SelectedIndex
                TriJoueursParCapacite_OF2010(Select_Combo_OF2)
                LabelNumberPlayers_OF2010.Text = CStr(ListPlayer_OF2010.Items.Count) & " players_OF2011 found "

            Case = 8  ' Capcaities Specifiques_OF2
                ListPlayer_OF2010.Items.Clear()
                Dim Select_Combo_OF2 As Integer = ComboSelec_OF2010.SelectedIndex
                TriJoueursParCapaciteSpec_OF2010(Select_Combo_OF2)
                LabelNumberPlayers_OF2010.Text = CStr(ListPlayer_OF2010.Items.Count) & " players_OF2011 found "

        End Select


        Try

            ListPlayer_OF2010.SelectedIndex = 0

        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Handles both SelectedIndexChanged and Click, so a click on a new line can run the display
    ''' twice; each run redraws the same player.
    ''' </summary>
    Private Sub ListPlayer_OF2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListPlayer_OF2010.SelectedIndexChanged, ListPlayer_OF2010.Click


        Dim index_player As Integer  'Index in TableJoueurs_OF2 int file
        Dim index_OF2010 As Integer   'Index Player in "GameParameters.bin" find in "PES_6_Kits_Player.bin" (don't change players info order)
        Dim r As Integer = ComboBox1_OF2010.SelectedIndex
        Dim t As Integer = ComboSelec_OF2010.SelectedIndex
        Dim n As Integer = ListPlayer_OF2010.SelectedIndex

        Select Case r

            Case 0, 1, 2, 4, 5, 6, 7, 8, 9, 10, 11   ' TAB Search_OF2010

                ' With no selection (n = -1), index_OF2010 stays 0 and player 0 is displayed.
                If n >= 0 Then

                    ' Works only if the search routine added list lines in the same order as the
                    ' vuetriee_OF2 rows.
                    index_OF2010 = CType(vuetriee_OF2(n)("Index"), Integer)

                End If


            Case = 3

                If n >= 0 Then

                    ' The club list skips empty formation slots, so line n is mapped through the
                    ' formation table instead of vuetriee_OF2.
                    index_OF2010 = Index_Ligne_Club_OF2010(n)

                End If

        End Select


        ' Shows the player first, then colours the text boxes, then loads the faces for the same
        ' index.
        Afficher_Player_OF2010(index_OF2010)   ' Display Caps and Specs among others...

        AffichageCouleurTextbox_OF2010() ' ajoute des couleurs a certaines textbox_OF2

        Afficher_Faces_Manager_OF2010(index_OF2010)
    End Sub

#End Region

    ''' <summary>
    ''' The club list holds only filled slots, so its line n is the n-th row of
    ''' TableFormationListPlayer_OF2 with an Index above 0. Returns that Index, or 0 when no row matches.
    ''' </summary>
    Private Function Index_Ligne_Club_OF2010(ByVal n As Integer) As Integer
        Dim k As Integer = -1
        For i As Integer = 0 To 31
            If CType(TableFormationListPlayer_OF2.Rows(i)("Index"), Integer) > 0 Then k += 1
            If k = n Then Return CType(TableFormationListPlayer_OF2.Rows(i)("Index"), Integer)
        Next
        ' Reached when n is at least the number of filled slots, giving the same 0 as an empty
        ' selection.
        Return 0
    End Function

End Class
