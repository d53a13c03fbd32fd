' Fills a player detail panel from the 2014 player table when the list selection changes, and
' refills the player list when either toolbar combo changes. The selection handler reaches table
' rows through vue_triee, whose Index column must give the row's position in
' Table_PES_Players_Database_2014, so the list and that view must stay in the same order. Both
' combo handlers share one mapping from combo position to update column: position 0 lists every
' player through Tri_All_Players, and positions 1 to 33 call Tri_Players with a column name. The
' filter handler first sets the state of ToolStripComboBox2 and then reruns that same mapping, so
' the status count is written after the list is rebuilt.
Imports PES_Data_DLL
Imports PESLib
Imports PESLib.PlayerConstants
Imports PESLib.PlayerDef
Imports PES2014Lib.PlayerDef14

Partial Public Class PES_DB_2014_Form
    Inherits PESLib.Player.FormExtended

#Region "Players Textbox"

    ''' <summary>
    ''' Copies each displayed field of the selected player into the panel. Each selected index is
    ''' handled in turn and each pass overwrites the same controls, so with several rows selected
    ''' the panel shows the last one visited; with none selected the loop is skipped and the panel
    ''' keeps its previous contents.
    ''' </summary>
    Private Sub ListPlayer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List_Players.SelectedIndexChanged
        ' Find below searches on the sort key, so sorting by Name_English is what lets a player's
        ' Nationality text be matched against the English names; a Nationality value that equals
        ' no Name_English entry is not found.
        Dim vue_triee_Nationalite As New System.Data.DataView(Parametres_Generaux.Main_Form.Table_Nationalites_2013)
        vue_triee_Nationalite.Sort = ("Name_English")

        ' A second view over the same player table, rebuilt on every selection change so it
        ' reflects the table's current rows; it is used only by the fake-player lookup.
        Dim vue_triee_faux_joueurs As New System.Data.DataView(Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014)
        ' Sorting by Real_ID makes Real_ID the key that Find matches in the fake branch.
        vue_triee_faux_joueurs.Sort = ("Real_ID Asc")
        ' Only rows whose ID is above 1048576 can be returned by the lookup. Example: a fake
        ' player with Real_ID 5000 can match a row with Real_ID 5000 and ID 1048600, while a row
        ' with Real_ID 5000 and ID 200 is filtered out.
        vue_triee_faux_joueurs.RowFilter = ("ID > 1048576")
        ' X is a list position, Index_Player a row position in the player table, real_ID the
        ' selected row's Real_ID, Nationaliter a position in the nationality view and temp a
        ' position in the fake view; both positions are negative when Find matches nothing.
        Dim X, Index_Player, real_ID, Nationaliter, temp As Integer

        For Each X In List_Players.SelectedIndices
            ' The list position is turned into a table row through vue_triee, so the list must
            ' show rows in vue_triee's order or the panel shows a different player from the one
            ' clicked. Example: clicking list item 3 reads row 3 of vue_triee; if its Index is
            ' 812, table row 812 fills the panel.
            Index_Player = vue_triee(X).Item("Index")

            ' Rows(Index_Player) looks up by position, not by key, so this depends on each row's
            ' Index value equalling its own position; a value past the last row raises an index
            ' error instead of showing a player.
            TextBox_Player_Index.Text = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("Index")

            TextBox_Player_ID.Text = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("ID")

            ' Kept in a variable because the fake branch searches for it as well as displaying it.
            real_ID = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("Real_ID")

            'texte players real ID
            TextBox_Player_Real_ID.Text = real_ID

            'texte players TYPE ( REAL ou FAKE )
            Select Case Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("Fake")
                ' A player whose Fake value is False gets no lookup, and
                ' TextBox_Find_Player_Name_In_DB is emptied on this path.
                Case Is = False
                    TextBox_Player_Type.Text = "Standard"
                    TextBox_Find_Player_Name_In_DB.Text = ""

                ' A Fake value that is neither False nor True, such as a database null, matches no
                ' case, so the type box and the lookup box keep what the previous selection wrote.
                Case Is = True
                    ' The row is marked FAKE, and its Real_ID is then searched among the high-ID
                    ' rows so the name of the matching row can be shown.
                    TextBox_Player_Type.Text = "FAKE"

                    'id a chercher
                    temp = vue_triee_faux_joueurs.Find(real_ID)

                    ' Find returns -1 when no row of the filtered view has this Real_ID; emptying
                    ' the box then stops a name from an earlier selection staying visible. When
                    ' several rows share the Real_ID, Find returns one of them.
                    If temp < 0 Then
                        TextBox_Find_Player_Name_In_DB.Text = ""
                    Else
                        'texte textbox_Find_Player_Name_In_DB
                        TextBox_Find_Player_Name_In_DB.Text = Capitalize(vue_triee_faux_joueurs.Item(temp).Item("Name").ToString, 2)
                    End If

            End Select

            'texte name
            TextBox_Player_Name.Text = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("Name")

            'texte prenom
            Text_Prenom.Text = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("First_Name")

            'texte real name
            TextBox_Player_Real_Name.Text = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("Real_Name")

            'nationalite
            Nationaliter = vue_triee_Nationalite.Find(Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("Nationality"))

            ' A negative result means the Nationality value matched no Name_English entry. The
            ' combo is then cleared.
            If Nationaliter >= 0 Then
                ' The combo position comes from the matched row's Index column, not from its place
                ' in the sorted view, so the combo's items must be in Index order. Example: if the
                ' Nationality matches the row whose Index is 45, combo item 45 is selected
                ' wherever that row sorts alphabetically.
                ImageComboBox_Nationality_Player.SelectedIndex = vue_triee_Nationalite.Item(Nationaliter).Item("Index")
            Else
                ' Setting -1 clears the combo so the previous player's nationality is not left
                ' showing.
                ImageComboBox_Nationality_Player.SelectedIndex = -1
            End If

            'age
            NUDAge.Value = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("Age")

            'taille
            NUDTaille.Text = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("Height")

            'poids
            NUDPoids.Value = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("Weight")

            'position
            TextBox_Position.Text = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("Position")

            'updates
            CheckEdit1.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2008_1.0")
            ' Like CheckEdit1 above, each checkbox takes one update column's value directly, so
            ' these columns must hold True or False in every row; a null would not convert to
            ' Checked.
            CheckEdit2.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2009_1.0")
            CheckEdit3.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2009_1.2")
            CheckEdit4.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2009_1.3")
            CheckEdit5.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2009_1.4")
            CheckEdit6.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2010_1.0")
            CheckEdit7.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2010_1.2")
            CheckEdit8.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2010_1.3")
            CheckEdit9.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2010_1.4")
            CheckEdit10.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2010_1.6")
            CheckEdit11.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2010_1.7")
            CheckEdit12.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2011_0.00")
            CheckEdit13.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2011_1.00")
            CheckEdit14.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2011_2.00")
            CheckEdit15.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2011_7.00")
            ' The checkbox lines run in release order, the same order as cases 1 to 33 of both
            ' combo handlers below, apart from the columns listed at the end.
            CheckEdit16.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2012_0.00")
            CheckEdit17.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2012_1.00")
            CheckEdit18.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2012_2.00")
            CheckEdit19.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2012_3.00")
            CheckEdit20.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2012_4.00")
            CheckEdit21.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2013_0.00")
            CheckEdit22.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2013_2.00")
            CheckEdit23.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2013_3.00")
            CheckEdit24.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2013_4.00")
            CheckEdit25.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2013_5.00")
            CheckEdit26.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2013_6.00")
            ' The numbering skips CheckEdit27, and the columns PES2008_1.1, PES2008_1.2,
            ' PES2009_1.1, PES2010_1.1 and PES2010_1.5, which the combo handlers filter on, have
            ' no checkbox in this panel.
            CheckEdit28.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2014_0.00")
            CheckEdit29.Checked = Parametres_Generaux.Main_Form.Table_PES_Players_Database_2014.Rows(Index_Player).Item("PES2014_2.00")
        Next
    End Sub

    ''' <summary>
    ''' Refills the list for the chosen update. The count is read from List_Players after the call,
    ''' so it reflects the list that call just built. Any other position, such as -1 when the
    ''' selection is cleared, matches no case and leaves both the list and the status text
    ''' untouched.
    ''' </summary>
    Private Sub ToolStripComboBox_Players_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox_Players.SelectedIndexChanged

        ' Positions must follow the item order of ToolStripComboBox_Players; example: choosing
        ' item 17 calls Tri_Players("PES2011_0.00"). The filter handler below holds an identical
        ' table that must change together with this one.
        Select Case ToolStripComboBox_Players.SelectedIndex
            Case 0
                Tri_All_Players()
                ' Every case ends with this same line, producing text such as "1234 players found
                ' " with a trailing space.
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 1
                ' Cases 1 to 3 are the 2008 columns, 4 to 8 the 2009 ones, 9 to 16 the 2010 ones,
                ' 17 to 20 the 2011 ones, 21 to 25 the 2012 ones, 26 to 31 the 2013 ones and 32 to
                ' 33 the 2014 ones.
                Tri_Players("PES2008_1.0")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 2
                Tri_Players("PES2008_1.1")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 3
                Tri_Players("PES2008_1.2")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 4
                Tri_Players("PES2009_1.0")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 5
                Tri_Players("PES2009_1.1")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 6
                Tri_Players("PES2009_1.2")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 7
                Tri_Players("PES2009_1.3")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 8
                Tri_Players("PES2009_1.4")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 9
                Tri_Players("PES2010_1.0")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 10
                Tri_Players("PES2010_1.1")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 11
                Tri_Players("PES2010_1.2")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 12
                Tri_Players("PES2010_1.3")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 13
                Tri_Players("PES2010_1.4")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 14
                Tri_Players("PES2010_1.5")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 15
                Tri_Players("PES2010_1.6")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 16
                Tri_Players("PES2010_1.7")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 17
                Tri_Players("PES2011_0.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 18
                Tri_Players("PES2011_1.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 19
                Tri_Players("PES2011_2.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 20
                ' No case uses a column between PES2011_2.00 and PES2011_7.00, so position 20 maps
                ' straight to PES2011_7.00.
                Tri_Players("PES2011_7.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 21
                Tri_Players("PES2012_0.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 22
                Tri_Players("PES2012_1.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 23
                Tri_Players("PES2012_2.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 24
                Tri_Players("PES2012_3.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 25
                Tri_Players("PES2012_4.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 26
                Tri_Players("PES2013_0.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 27
                ' No case uses PES2013_1.00; position 27 goes directly from PES2013_0.00 to
                ' PES2013_2.00.
                Tri_Players("PES2013_2.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 28
                Tri_Players("PES2013_3.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 29
                Tri_Players("PES2013_4.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 30
                Tri_Players("PES2013_5.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 31
                Tri_Players("PES2013_6.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 32
                Tri_Players("PES2014_0.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 33
                ' Position 33 is the highest handled; a combo item added after it would do nothing
                ' until a case for it exists here and in the filter handler.
                Tri_Players("PES2014_2.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
        End Select
    End Sub

    ''' <summary>
    ''' Runs when the filter choice changes: it first sets whether ToolStripComboBox2 can be used,
    ''' then rebuilds the list with the current update choice. No filter value is passed to
    ''' Tri_All_Players or Tri_Players; the handler only reruns them.
    ''' </summary>
    Private Sub ToolStripCombo_Selec_Players_Filters_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripCombo_Selec_Players_Filters.SelectedIndexChanged


        ' Filter positions come in pairs: 0-1 and 4-5 switch ToolStripComboBox2 off, 2-3 and 6-7
        ' switch it on. Any position from 8 upward, or -1, leaves its state as it was.
        Select Case ToolStripCombo_Selec_Players_Filters.SelectedIndex

            Case 0 To 1, 4 To 5

                ' Only Enabled changes here; the combo keeps whatever selection it already had.
                ToolStripComboBox2.Enabled = False

            Case 2 To 3, 6 To 7

                ToolStripComboBox2.Enabled = True
                ' Each time a position in 2-3 or 6-7 is chosen, the second combo is reset to item
                ' 18, replacing any item picked there earlier; it must hold at least 19 items or
                ' this assignment throws.
                ToolStripComboBox2.SelectedIndex = 18

        End Select


        ' Same table as in the ToolStripComboBox_Players handler, position for position. It runs
        ' after the enable step, so the list is rebuilt only once ToolStripComboBox2 has its new
        ' state. Example: with update position 32 selected, changing the filter reruns
        ' Tri_Players("PES2014_0.00") and rewrites the count; with no update selected, nothing is
        ' rebuilt.
        Select Case ToolStripComboBox_Players.SelectedIndex
            Case 0
                Tri_All_Players()
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 1
                ' Each case pairs the list refill with the status update, as in the handler above;
                ' the two tables must match or the same update choice would list different players
                ' depending on which combo changed.
                Tri_Players("PES2008_1.0")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 2
                Tri_Players("PES2008_1.1")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 3
                Tri_Players("PES2008_1.2")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 4
                Tri_Players("PES2009_1.0")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 5
                Tri_Players("PES2009_1.1")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 6
                Tri_Players("PES2009_1.2")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 7
                Tri_Players("PES2009_1.3")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 8
                Tri_Players("PES2009_1.4")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 9
                Tri_Players("PES2010_1.0")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 10
                Tri_Players("PES2010_1.1")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 11
                Tri_Players("PES2010_1.2")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 12
                Tri_Players("PES2010_1.3")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 13
                Tri_Players("PES2010_1.4")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 14
                Tri_Players("PES2010_1.5")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 15
                Tri_Players("PES2010_1.6")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 16
                Tri_Players("PES2010_1.7")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 17
                Tri_Players("PES2011_0.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 18
                Tri_Players("PES2011_1.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 19
                Tri_Players("PES2011_2.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 20
                Tri_Players("PES2011_7.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 21
                Tri_Players("PES2012_0.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 22
                Tri_Players("PES2012_1.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 23
                Tri_Players("PES2012_2.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 24
                Tri_Players("PES2012_3.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 25
                Tri_Players("PES2012_4.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 26
                Tri_Players("PES2013_0.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 27
                Tri_Players("PES2013_2.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 28
                Tri_Players("PES2013_3.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 29
                Tri_Players("PES2013_4.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 30
                Tri_Players("PES2013_5.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 31
                Tri_Players("PES2013_6.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 32
                Tri_Players("PES2014_0.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 33
                ' Last handled position, matching case 33 above.
                Tri_Players("PES2014_2.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
        End Select


    End Sub

#End Region

End Class
