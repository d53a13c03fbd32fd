' Fills and edits the players list view of the 2014 database form. A change on ToolStripComboBox2
' reads the version picked in ToolStripComboBox_Players and calls either Tri_All_Players or
' Tri_Players with a version column name. Both rebuild the form-level DataView vue_triee over the
' players table, using the filter picked in ToolStripCombo_Selec_Players_Filters, then add one
' List_Players row per view row in view order. The Enter-key handlers at the end map the selected
' list index back through vue_triee to the table row, so the list and vue_triee must always be
' rebuilt together.
Imports System.Data
Imports Microsoft.VisualBasic.CallType
Imports PES2014Lib
Imports PelsaVan.ModuleBase

Partial Public Class PES_DB_2014_Form
    Inherits PESLib.Player.FormExtended


#Region "LIST PLAYERS"


    ''' <summary>
    ''' Runs whenever ToolStripComboBox2 changes, but chooses the listing from
    ''' ToolStripComboBox_Players. Index 0 lists every player, and each index from 1 to 33 names a
    ''' boolean version column passed to Tri_Players; for example, index 4 filters on [PES2009_1.0].
    ''' That combo's item order must match these cases. Any other index, including -1 when nothing
    ''' is selected, leaves the list and the status label as they were.
    ''' </summary>
    Private Sub ToolStripComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox2.SelectedIndexChanged
        Select Case ToolStripComboBox_Players.SelectedIndex
            Case 0
                Tri_All_Players()
                ' The count is read after the rebuild, so it reflects the filtered rows; for
                ' example, 3 matching rows give "3 players found ".
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
            Case 1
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
                Tri_Players("PES2014_2.00")
                ToolStripStatusLabelNumberPlayers.Text = List_Players.Items.Count & " players found "
        End Select
    End Sub


    ''' <summary>
    ''' Rebuilds List_Players from all player rows, narrowed only by the filter combo. Indexes 0 and
    ''' 1 apply no filter, 2 and 3 add a nationality match, 4 and 5 keep Fake rows, and 6 and 7 need
    ''' both Fake and the nationality. Even indexes sort by ID and odd ones by Name. An index
    ''' outside 0 to 7 leaves the view unsorted and unfiltered, in table row order.
    ''' </summary>
    Private Sub Tri_All_Players()
        Dim id_index As Integer
        Dim Nationalite As String
        Dim vue_nation As DataView
        ' Sorted by Name_English so that Find inside the loop can look up a player's nationality
        ' name and return its position in this view, or -1 when it is absent.
        vue_nation = New DataView(Main_Form.Table_Nationalites_2013)
        vue_nation.Sort = "Name_English"

        Dim CouleurTexte As Color = Color.Empty
        Dim CouleurTexte_Position As Color = Color.Empty
        ' Cleared before vue_triee is replaced, so the list rows correspond one-to-one with the
        ' new view's rows.
        List_Players.Items.Clear()

        ' vue_triee is a form-level field, not a local, because the Enter-key handlers below reuse
        ' it to turn a list index into a table row.
        vue_triee = New DataView(Main_Form.Table_PES_Players_Database_2014)

        Select Case ToolStripCombo_Selec_Players_Filters.SelectedIndex

            Case 0
                vue_triee.Sort = "ID Asc"


            Case 1
                vue_triee.Sort = "Name Asc"


            Case 2
                Dim Nationalite_str As String
                Dim Nationalite_Index As String
                ' The nationality combo's SelectedIndex is used directly as a row number in
                ' Table_Nationalites_2013, so that combo must list nationalities in the table's
                ' row order.
                Nationalite_Index = ToolStripComboBox2.SelectedIndex
                ' Single quotes are doubled because the name goes inside a quoted RowFilter
                ' literal; for example, Cote d'Ivoire becomes Cote d''Ivoire, which the expression
                ' parser reads back as one apostrophe.
                Nationalite_str = Main_Form.Table_Nationalites_2013.Rows(Nationalite_Index)("Name_English").Replace("'", "''")
                vue_triee.Sort = "ID Asc"
                vue_triee.RowFilter = "Nationality =  '" & Nationalite_str & "' "


            Case 3
                Dim Nationalite_str As String
                Dim Nationalite_Index As String
                Nationalite_Index = ToolStripComboBox2.SelectedIndex
                Nationalite_str = Main_Form.Table_Nationalites_2013.Rows(Nationalite_Index)("Name_English").Replace("'", "''")
                vue_triee.Sort = "Name Asc"
                vue_triee.RowFilter = "Nationality =  '" & Nationalite_str & "' "

            Case 4
                ' Keeps only rows whose boolean Fake column is True; the ID sort then orders what
                ' remains.
                vue_triee.RowFilter = "Fake = True"
                vue_triee.Sort = "ID Asc"

            Case 5
                vue_triee.RowFilter = "Fake = True"
                vue_triee.Sort = "Name Asc"

            Case 6
                Dim Nationalite_str As String
                Dim Nationalite_Index As String
                Nationalite_Index = ToolStripComboBox2.SelectedIndex
                Nationalite_str = Main_Form.Table_Nationalites_2013.Rows(Nationalite_Index)("Name_English").Replace("'", "''")
                vue_triee.Sort = "ID Asc"
                ' Both terms must hold: Fake is True and Nationality equals the escaped name
                ' exactly.
                vue_triee.RowFilter = "Fake = True and Nationality =  '" & Nationalite_str & "' "

            Case 7
                Dim Nationalite_str As String
                Dim Nationalite_Index As String
                Nationalite_Index = ToolStripComboBox2.SelectedIndex
                Nationalite_str = Main_Form.Table_Nationalites_2013.Rows(Nationalite_Index)("Name_English").Replace("'", "''")
                vue_triee.Sort = "Name Asc"
                vue_triee.RowFilter = "Fake = True and Nationality =  '" & Nationalite_str & "' "

        End Select

        ' Walks the view in its sorted, filtered order; i is both the list position and the view
        ' position.
        For i = 0 To vue_triee.Count - 1

            ' The Index column holds the row's position in Table_PES_Players_Database_2014, so
            ' every later value is read through Rows(id_index) rather than from the view row. This
            ' works only while Index equals the row position for every player.
            id_index = vue_triee(i)("Index")
            Dim Position As String = Main_Form.Table_PES_Players_Database_2014.Rows(id_index)("Position")
            ' Colours the position cell by role: GK is orange, defensive codes turquoise, midfield
            ' codes green-yellow and attacking codes red. CouleurTexte_Position is declared
            ' outside the loop and never reset, so a code not listed here keeps the previous
            ' player's colour, or Color.Empty for the first row.
            Select Case Position
                Case "GK"
                    CouleurTexte_Position = Color.Orange
                Case "SWP"
                    CouleurTexte_Position = Color.Turquoise
                Case "SW"
                    CouleurTexte_Position = Color.Turquoise
                Case "CB"
                    CouleurTexte_Position = Color.Turquoise
                Case "SB"
                    CouleurTexte_Position = Color.Turquoise
                Case "RB"
                    CouleurTexte_Position = Color.Turquoise
                Case "LB"
                    CouleurTexte_Position = Color.Turquoise
                Case "DMF"
                    CouleurTexte_Position = Color.GreenYellow
                Case "WB"
                    CouleurTexte_Position = Color.GreenYellow
                Case "CMF"
                    CouleurTexte_Position = Color.GreenYellow
                Case "SMF"
                    CouleurTexte_Position = Color.GreenYellow
                Case "RMF"
                    CouleurTexte_Position = Color.GreenYellow
                Case "LMF"
                    CouleurTexte_Position = Color.GreenYellow
                Case "AMF"
                    CouleurTexte_Position = Color.GreenYellow
                Case "WF"
                    CouleurTexte_Position = Color.Red
                Case "LWF"
                    CouleurTexte_Position = Color.Red
                Case "RWF"
                    CouleurTexte_Position = Color.Red
                Case "SS"
                    CouleurTexte_Position = Color.Red
                Case "CF"
                    CouleurTexte_Position = Color.Red
            End Select

            Dim item As ListViewItem
            item = New ListViewItem
            ' Turned off so that each subitem is drawn with the colours and fonts given below
            ' instead of the item's own style.
            item.UseItemStyleForSubItems = False
            Nationalite = Main_Form.Table_PES_Players_Database_2014.Rows(id_index)("Nationality")
            ' Find matches the player's Nationality text against Name_English, the view's sort
            ' key. A match sets the flag image from that nationality's Index column; otherwise the
            ' item shows no image.
            Dim Indexnationality As Integer = vue_nation.Find(Nationalite)
            If Indexnationality >= 0 Then
                item.ImageIndex = vue_nation(Indexnationality)("Index").ToString

            End If
            ' The item's own text stays empty, leaving column 0 for the flag. Subitems follow in
            ' this order, which puts Position at 1, Name at 2, Real_Name at 3 and ID at 4. The key
            ' handlers write to SubItems.Item(3), so reordering these calls breaks them. Position
            ' is bold on a black background in its role colour.
            item.SubItems.Add(Main_Form.Table_PES_Players_Database_2014.Rows(id_index)("Position"), CouleurTexte_Position, Color.Black, New Font(Calibri_FF, 9, FontStyle.Bold))
            item.SubItems.Add(Main_Form.Table_PES_Players_Database_2014.Rows(id_index)("Name"), Color.Black, Color.Empty, New Font(Calibri_FF, 9, FontStyle.Regular))
            item.SubItems.Add(Main_Form.Table_PES_Players_Database_2014.Rows(id_index)("Real_Name"), Color.Black, Color.Empty, New Font(Calibri_FF, 9, FontStyle.Bold))
            item.SubItems.Add(Main_Form.Table_PES_Players_Database_2014.Rows(id_index)("ID"), Color.Black, Color.Empty, New Font(Calibri_FF, 9, FontStyle.Regular))
            ' Items are appended in view order, which keeps List_Players index i aligned with
            ' vue_triee(i).
            List_Players.Items.Add(item)

        Next

    End Sub

    ''' <summary>
    ''' Gives the same listing as Tri_All_Players, but every filter case also requires the boolean
    ''' column named by filter to be True. For example, filter "PES2010_1.3" gives "[PES2010_1.3] =
    ''' True", combined with any Fake and nationality terms. The filter combo indexes mean the same
    ''' here; an index outside 0 to 7 sets no filter at all, so every player is listed.
    ''' </summary>
    Sub Tri_Players(ByVal filter As String)

        List_Players.Items.Clear()

        vue_triee = New DataView(Main_Form.Table_PES_Players_Database_2014)
        Select Case ToolStripCombo_Selec_Players_Filters.SelectedIndex
            Case 0
                ' The column name is bracketed because names such as PES2008_1.0 contain a dot,
                ' which the RowFilter parser does not accept in a bare column name.
                vue_triee.RowFilter = " [" & filter & "] = True "
                vue_triee.Sort = "ID Asc"

            Case 1
                vue_triee.RowFilter = " [" & filter & "] = True "
                vue_triee.Sort = "Name Asc"

            Case 2
                Dim Nationalite_str As String
                Dim Nationalite_Index As String
                Nationalite_Index = ToolStripComboBox2.SelectedIndex
                Nationalite_str = Main_Form.Table_Nationalites_2013.Rows(Nationalite_Index)("Name_English").Replace("'", "''")
                ' The version, nationality and Fake terms are joined with "and", so a row must
                ' satisfy every one of them to appear.
                vue_triee.RowFilter = " [" & filter & "] = True and Nationality =  '" & Nationalite_str & "' "
                vue_triee.Sort = "ID Asc"

            Case 3
                Dim Nationalite_str As String
                Dim Nationalite_Index As String
                Nationalite_Index = ToolStripComboBox2.SelectedIndex
                Nationalite_str = Main_Form.Table_Nationalites_2013.Rows(Nationalite_Index)("Name_English").Replace("'", "''")
                vue_triee.RowFilter = " [" & filter & "] = True and Nationality =  '" & Nationalite_str & "' "
                vue_triee.Sort = "Name Asc"

            Case 4
                vue_triee.RowFilter = " [" & filter & "] = True and Fake = True "
                vue_triee.Sort = "ID Asc"

            Case 5
                vue_triee.RowFilter = " [" & filter & "] = True and Fake = True "
                vue_triee.Sort = "Name Asc"

            Case 6
                Dim Nationalite_str As String
                Dim Nationalite_Index As String
                Nationalite_Index = ToolStripComboBox2.SelectedIndex
                Nationalite_str = Main_Form.Table_Nationalites_2013.Rows(Nationalite_Index)("Name_English").Replace("'", "''")
                vue_triee.RowFilter = " [" & filter & "] = True and Fake = True and Nationality = '" & Nationalite_str & "' "
                vue_triee.Sort = "ID Asc"

            Case 7
                Dim Nationalite_str As String
                Dim Nationalite_Index As String
                Nationalite_Index = ToolStripComboBox2.SelectedIndex
                Nationalite_str = Main_Form.Table_Nationalites_2013.Rows(Nationalite_Index)("Name_English").Replace("'", "''")
                vue_triee.RowFilter = " [" & filter & "] = True and Fake = True and Nationality =  '" & Nationalite_str & "' "
                vue_triee.Sort = "Name Asc"
        End Select

        ' Count is taken once, after the filter and sort are set, and the view is not changed
        ' inside the loop.
        Dim nbr_players As Integer = vue_triee.Count
        Dim id_index As Integer
        Dim Nationalite As String
        Dim vue_nation As DataView
        ' Built on each call, as in Tri_All_Players, for nationality lookups by Name_English.
        vue_nation = New DataView(Main_Form.Table_Nationalites_2013)
        vue_nation.Sort = "Name_English"

        Dim CouleurTexte As Color = Color.Empty
        Dim CouleurTexte_Position As Color = Color.Empty

        For i = 0 To nbr_players - 1

            id_index = vue_triee(i)("Index")
            Dim Position As String = Main_Form.Table_PES_Players_Database_2014.Rows(id_index)("Position")
            ' Same role colouring as in Tri_All_Players; an unlisted code keeps the previous row's
            ' colour.
            Select Case Position
                Case "GK"
                    CouleurTexte_Position = Color.Orange
                Case "SW"
                    CouleurTexte_Position = Color.Turquoise
                Case "SWP"
                    CouleurTexte_Position = Color.Turquoise
                Case "CB"
                    CouleurTexte_Position = Color.Turquoise
                Case "SB"
                    CouleurTexte_Position = Color.Turquoise
                Case "RB"
                    CouleurTexte_Position = Color.Turquoise
                Case "LB"
                    CouleurTexte_Position = Color.Turquoise
                Case "DMF"
                    CouleurTexte_Position = Color.GreenYellow
                Case "WB"
                    CouleurTexte_Position = Color.GreenYellow
                Case "CMF"
                    CouleurTexte_Position = Color.GreenYellow
                Case "SMF"
                    CouleurTexte_Position = Color.GreenYellow
                Case "RMF"
                    CouleurTexte_Position = Color.GreenYellow
                Case "LMF"
                    CouleurTexte_Position = Color.GreenYellow
                Case "AMF"
                    CouleurTexte_Position = Color.GreenYellow
                Case "WF"
                    CouleurTexte_Position = Color.Red
                Case "LWF"
                    CouleurTexte_Position = Color.Red
                Case "RWF"
                    CouleurTexte_Position = Color.Red
                Case "SS"
                    CouleurTexte_Position = Color.Red
                Case "CF"
                    CouleurTexte_Position = Color.Red
            End Select

            Dim item As ListViewItem
            item = New ListViewItem
            item.UseItemStyleForSubItems = False
            Nationalite = Main_Form.Table_PES_Players_Database_2014.Rows(id_index)("Nationality")
            Dim Indexnationality As Integer = vue_nation.Find(Nationalite)
            If Indexnationality >= 0 Then
                item.ImageIndex = vue_nation(Indexnationality)("Index").ToString

            End If

            ' The subitem order matches Tri_All_Players, so SubItems.Item(3) is Real_Name in
            ' either listing.
            item.SubItems.Add(Main_Form.Table_PES_Players_Database_2014.Rows(id_index)("Position"), CouleurTexte_Position, Color.Black, New Font(Calibri_FF, 9, FontStyle.Bold))

            item.SubItems.Add(Main_Form.Table_PES_Players_Database_2014.Rows(id_index)("Name"), Color.Black, Color.Empty, New Font(Calibri_FF, 9, FontStyle.Regular))

            item.SubItems.Add(Main_Form.Table_PES_Players_Database_2014.Rows(id_index)("Real_Name"), Color.Black, Color.Empty, New Font(Calibri_FF, 9, FontStyle.Bold))

            item.SubItems.Add(Main_Form.Table_PES_Players_Database_2014.Rows(id_index)("ID"), Color.Black, Color.Empty, New Font(Calibri_FF, 9, FontStyle.Regular))

            List_Players.Items.Add(item)

        Next

    End Sub


#End Region

    ''' <summary>
    ''' On Enter, writes the text box into Real_Name of the selected player's table row and mirrors
    ''' it into the list's Real_Name cell. Only the first selected item is used, and nothing changes
    ''' when none is selected.
    ''' </summary>
    Private Sub TextBox_Player_Real_Name_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_Player_Real_Name.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' Converting the selected index's string form back with CInt gives the list position,
            ' or -1 when nothing is selected.
            Dim index = If(List_Players.SelectedIndices.Count > 0, CInt(List_Players.SelectedIndices.Item(0).ToString), -1)
            Dim id_index As Integer
            If index >= 0 Then
                ' The list index equals the view index because both were built in the same loop.
                ' Real_Name is not a sort or filter key of vue_triee, so editing it does not move
                ' the row within the view.
                id_index = vue_triee(index)("Index")
                Main_Form.Table_PES_Players_Database_2014.Rows(id_index)("Real_Name") = TextBox_Player_Real_Name.Text
                ' SubItems.Item(3) is Real_Name, following the order in which the Tri methods add
                ' subitems.
                List_Players.Items(index).SubItems.Item(3).Text = TextBox_Player_Real_Name.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' On Enter, stores the text as First_Name of the selected player's table row. First_Name is
    ''' not shown in the list, so no list cell is updated.
    ''' </summary>
    Private Sub Text_Prenom_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Text_Prenom.KeyUp
        If e.KeyCode = Keys.Enter Then
            Dim index = If(List_Players.SelectedIndices.Count > 0, CInt(List_Players.SelectedIndices.Item(0).ToString), -1)
            Dim id_index As Integer
            If index >= 0 Then
                ' The selected list position is mapped through vue_triee to the table row, as in
                ' the Real_Name handler.
                id_index = vue_triee(index)("Index")
                Main_Form.Table_PES_Players_Database_2014.Rows(id_index)("First_Name") = Text_Prenom.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' On Enter, behaves like the Real_Name box handler, but takes its text from
    ''' TextBox_Find_Player_Name_In_DB and writes it to Real_Name and list column 3.
    ''' </summary>
    Private Sub TextBox_Find_Name_In_DB_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_Find_Player_Name_In_DB.KeyUp
        If e.KeyCode = Keys.Enter Then
            Dim index = If(List_Players.SelectedIndices.Count > 0, CInt(List_Players.SelectedIndices.Item(0).ToString), -1)
            Dim id_index As Integer
            If index >= 0 Then
                id_index = vue_triee(index)("Index")
                Main_Form.Table_PES_Players_Database_2014.Rows(id_index)("Real_Name") = TextBox_Find_Player_Name_In_DB.Text
                ' Updating the list cell directly avoids a full rebuild, which would clear the
                ' selection and recreate vue_triee.
                List_Players.Items(index).SubItems.Item(3).Text = TextBox_Find_Player_Name_In_DB.Text
            End If
        End If
    End Sub

End Class
