' Merges newly found game teams into the master team database, fills the team ListView from that
' database using the toolbar's sort and filter choices, and shows one team's fields when a list
' item is selected. The merge walks the game team table and adds each ID missing from
' Main_Form.Table_PES_Teams_Database_2014 as a new row flagged only for the 2014 edition, logging
' each addition to a text file. Tri_All_Teams stores each row's Index column in the item Tag, and
' the selection handler reads it back as a row position in the master table, so a row's Index must
' equal its position in that table. All three toolbar combo handlers rebuild the list by calling
' Tri_All_Teams or Tri_Teams for the chosen edition column and then show the resulting item count.
Partial Public Class PES_DB_2014_Form
    Inherits PESLib.Player.FormExtended

#Region "Merge Teams"

#Region "Merge Teams DB"
    Private Sub Merge_Teams_DB_2014_bis()

        ' The bar is reset here, and its Maximum is set inside the loop to the number of game
        ' teams, so it fills by one PerformStep per team checked.
        Main_Form.ToolStripProgressBar1.Minimum = 0
        Main_Form.ToolStripProgressBar1.Value = 0

        Dim New_Teams_List_Path As String
        Dim result_diff_teams As Integer


        ' The text "Default" makes the list go to the Docs folder under the application folder;
        ' any other value is used as the output folder.
        If output_directory = "Default" Then
            New_Teams_List_Path = Application.StartupPath & "\Docs\New_Teams_2014_0.00.txt"
        Else
            New_Teams_List_Path = output_directory & "\" & "New_Teams_2014_0.00.txt"
        End If

        Dim New_Teams_List_File As System.IO.StreamWriter
        ' Passing False for append overwrites the list from any earlier run; Encoding.Default
        ' writes in the system's ANSI code page.
        New_Teams_List_File = New System.IO.StreamWriter(New_Teams_List_Path, False, System.Text.Encoding.Default)


        ' Header lines start with "#"; the data lines written below hold only the ID and the first
        ' team name, separated by " ; ".
        New_Teams_List_File.WriteLine("# New Teams List" & vbCrLf & " ")
        New_Teams_List_File.WriteLine("# " & My.Application.Info.Title.ToString)
        New_Teams_List_File.WriteLine("# " & My.Application.Info.Version.ToString)
        New_Teams_List_File.WriteLine("# " & Date.Now)
        New_Teams_List_File.WriteLine("# " & "Version OF1 : " & DLC_Version_OF2014)
        New_Teams_List_File.WriteLine("# " & "Version OF2 : " & Version_OF2)
        New_Teams_List_File.WriteLine(" ")
        New_Teams_List_File.WriteLine("# *******************")
        New_Teams_List_File.WriteLine("#ID;Name;Name;Team")
        New_Teams_List_File.WriteLine("# *******************")
        New_Teams_List_File.WriteLine(" ")


        Dim vue_triee_verif_teams As New DataView(Main_Form.Table_Teams_2014)
        ' Only teams with a positive ID are checked, so ID 0 and negative IDs are never merged.
        vue_triee_verif_teams.RowFilter = "ID >0 "


        ' This view is filtered again for each game team, to test whether that ID already exists
        ' in the master table.
        Dim vue_triee_verif_teams_DB As New DataView(Main_Form.Table_PES_Teams_Database_2014)

        result_diff_teams = vue_triee_verif_teams.Count

        Dim nbre_nouveauteams, ialea, new_index As Integer
        Dim ID_teams As String

        nbre_nouveauteams = 0
        For ialea = 0 To result_diff_teams - 1
            Main_Form.ToolStripProgressBar1.Maximum = result_diff_teams

            ID_teams = vue_triee_verif_teams(ialea).Item("ID").ToString
            ' The ID is put in as a quoted literal and the DataView converts it for the
            ' comparison, e.g. ID 125 gives the filter "ID > 0 and ID = '125'"; a count of zero
            ' means the master table lacks that ID.
            vue_triee_verif_teams_DB.RowFilter = "ID > 0 and ID =  '" & ID_teams & "' "

            ' Rows added in earlier passes are already in the master table, so a game ID that
            ' appears twice is added only once.
            If vue_triee_verif_teams_DB.Count = 0 Then
                Dim ligne_new_teams As DataRow
                ligne_new_teams = Main_Form.Table_PES_Teams_Database_2014.NewRow

                ligne_new_teams("ID") = vue_triee_verif_teams(ialea).Item("ID")
                ' Rows.Count is read before Add, so Index equals the new row's position, e.g. 300
                ' existing rows give Index 300 at row 300, which keeps the Tag lookup in
                ' List_Teams_SelectedIndexChanged pointing at the right row.
                new_index = Main_Form.Table_PES_Teams_Database_2014.Rows.Count
                ligne_new_teams("Index") = new_index
                ligne_new_teams("Name") = vue_triee_verif_teams(ialea).Item("TeamName1")
                ligne_new_teams("Fake_Name") = ""
                ligne_new_teams("Abrev") = vue_triee_verif_teams(ialea).Item("TeamAbrev")
                ' A new team starts as standard (not fake), with no country, no fake name and only
                ' the 2014 edition flag set.
                ligne_new_teams("Update") = 0
                ligne_new_teams("Fake") = False
                ligne_new_teams("Country") = ""
                ligne_new_teams("PES2008_1.0") = False
                ligne_new_teams("PES2009_1.0") = False
                ligne_new_teams("PES2010_1.00") = False
                ligne_new_teams("PES2011_0.00") = False
                ligne_new_teams("PES2012_0.00") = False
                ligne_new_teams("PES2012_4.00") = False
                ligne_new_teams("PES2013_0.00") = False
                ligne_new_teams("PES2013_6.00") = False
                ligne_new_teams("PES2014_0.00") = True
                ' Real_ID is copied from the game table; the selection handler uses it to look up
                ' a team's name by ID.
                ligne_new_teams("Real_ID") = vue_triee_verif_teams(ialea).Item("Real_ID")
                Main_Form.Table_PES_Teams_Database_2014.Rows.Add(ligne_new_teams)
                ' Each added team produces one log line, e.g. "125 ; TeamName".
                New_Teams_List_File.WriteLine(vue_triee_verif_teams(ialea).Item("ID") & " ; " & vue_triee_verif_teams(ialea).Item("TeamName1"))
                nbre_nouveauteams = nbre_nouveauteams + 1
            End If

            Main_Form.ToolStripProgressBar1.PerformStep()

        Next

        New_Teams_List_File.WriteLine(" ")
        ' The footer gives how many teams were added in this run, which may be zero.
        New_Teams_List_File.WriteLine("#" & nbre_nouveauteams & " new teams found !")

        ' The writer is closed before the file is offered for opening, so its whole content is on
        ' disk.
        New_Teams_List_File.Close()

        ' MessageBox.Show returns a DialogResult, stored here as an Integer and compared with Yes
        ' below.
        Dim Result_MsgBox As Integer = MessageBox.Show("File with New Teams List has been saved here :" & vbCrLf & vbCrLf & New_Teams_List_Path & vbCrLf & vbCrLf & "Do you want to open it now ?", "Error(s)found", MessageBoxButtons.YesNo, MessageBoxIcon.Information)

        If Result_MsgBox = Windows.Forms.DialogResult.Yes Then
            ' Starting a process with the file path opens the list with the program associated
            ' with .txt files.
            Dim proc_log As New System.Diagnostics.Process
            proc_log.StartInfo.FileName = New_Teams_List_Path
            proc_log.Start()
        End If

    End Sub

#End Region

#End Region

#Region "List_Teams"
    ''' <summary>
    ''' Shows the details of the selected team. The item's Tag holds the team's Index column, which
    ''' is used as a row position in the master table.
    ''' </summary>
    Private Sub List_Teams_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List_Teams.SelectedIndexChanged

        ' Sorting by Name_English lets Find look up the team's Country, which holds the English
        ' nationality name.
        Dim vue_triee_nationalites_2013 As New DataView(Main_Form.Table_Nationalites_2013)
        vue_triee_nationalites_2013.Sort = "Name_English"

        Dim vue_triee_teams_DB As New DataView(Main_Form.Table_PES_Teams_Database_2014)
        ' Sorting by ID lets Find locate the team whose ID equals this team's Real_ID.
        vue_triee_teams_DB.Sort = "ID"

        Dim ligne_country_teams, index_real_team, ID_Teams, NbreLignes As Integer
        Dim ID_Real_team As Integer

        Dim selectedIndices As ListView.SelectedIndexCollection = List_Teams.SelectedIndices

        ' Each selected item overwrites the same controls, so with several items selected the last
        ' one processed is the one shown.
        For Each selectedIndex As Integer In selectedIndices

            NbreLignes = selectedIndex
            ' The Tag is the Index column value set in Tri_All_Teams and is used directly as a row
            ' position in the master table.
            ID_Teams = CInt(List_Teams.Items.Item(NbreLignes).Tag)

            TextBox_Team_Index.Text = Main_Form.Table_PES_Teams_Database_2014.Rows(ID_Teams).Item("Index")
            TextBox_Team_ID.Text = Main_Form.Table_PES_Teams_Database_2014.Rows(ID_Teams).Item("ID")

            ID_Real_team = Main_Form.Table_PES_Teams_Database_2014.Rows(ID_Teams).Item("Real_ID")

            TextBox2.Text = ID_Real_team

            ' The Fake flag is shown as text: "FAKE" for True and "Standard" for False.
            Select Case Main_Form.Table_PES_Teams_Database_2014.Rows(ID_Teams).Item("Fake")

                Case False
                    TextBox1.Text = "Standard"

                Case True
                    TextBox1.Text = "FAKE"

            End Select

            ' Find returns -1 when no team has an ID equal to Real_ID; the name box is then
            ' cleared.
            index_real_team = vue_triee_teams_DB.Find(ID_Real_team)
            If index_real_team < 0 Then
                TextBox_Find_Team_Name_In_DB.Text = ""
            Else
                ' The name of the team found through Real_ID is shown in lower case.
                TextBox_Find_Team_Name_In_DB.Text = vue_triee_teams_DB(index_real_team).Item("Name").ToString.ToLower
            End If

            TextBox_Team_Name.Text = Main_Form.Table_PES_Teams_Database_2014.Rows(ID_Teams).Item("Name")
            TextBox_Team_Fake_Name.Text = Main_Form.Table_PES_Teams_Database_2014.Rows(ID_Teams).Item("Fake_Name")
            TextBox_Team_Abrev.Text = Main_Form.Table_PES_Teams_Database_2014.Rows(ID_Teams).Item("Abrev")

            ligne_country_teams = vue_triee_nationalites_2013.Find(Main_Form.Table_PES_Teams_Database_2014.Rows(ID_Teams).Item("Country"))

            ' An unknown or empty country clears the combo.
            If ligne_country_teams >= 0 Then
                ' The nationality row's Index column is used as the combo position, so the combo's
                ' items must be in the same order as those Index values.
                ImageComboBox_Country_Teams.SelectedIndex = CInt(vue_triee_nationalites_2013(ligne_country_teams).Item("Index"))
            Else
                ImageComboBox_Country_Teams.SelectedIndex = -1
            End If

            ' Each checkbox mirrors one edition flag of the row, in the same column order used
            ' when new teams are merged.
            CheckEdit_T_2008.Checked = Main_Form.Table_PES_Teams_Database_2014.Rows(ID_Teams).Item("PES2008_1.0")
            CheckEdit_T_2009.Checked = Main_Form.Table_PES_Teams_Database_2014.Rows(ID_Teams).Item("PES2009_1.0")
            CheckEdit_T_2010.Checked = Main_Form.Table_PES_Teams_Database_2014.Rows(ID_Teams).Item("PES2010_1.00")
            CheckEdit_T_2011.Checked = Main_Form.Table_PES_Teams_Database_2014.Rows(ID_Teams).Item("PES2011_0.00")
            CheckEdit_T_2012.Checked = Main_Form.Table_PES_Teams_Database_2014.Rows(ID_Teams).Item("PES2012_0.00")
            CheckEdit_T_2012_4.Checked = Main_Form.Table_PES_Teams_Database_2014.Rows(ID_Teams).Item("PES2012_4.00")
            CheckEdit_T_2013.Checked = Main_Form.Table_PES_Teams_Database_2014.Rows(ID_Teams).Item("PES2013_0.00")
            CheckEdit_T_2013_6.Checked = Main_Form.Table_PES_Teams_Database_2014.Rows(ID_Teams).Item("PES2013_6.00")
            CheckEdit_T_2014.Checked = Main_Form.Table_PES_Teams_Database_2014.Rows(ID_Teams).Item("PES2014_0.00")
        Next

    End Sub
#End Region

#Region "Recherche Teams"

    ''' <summary>
    ''' Index 0 lists all teams through Tri_All_Teams; indices 1 to 9 pass the matching edition
    ''' column to Tri_Teams; any other index leaves the list as it is. The status label then shows
    ''' the number of items in the list.
    ''' </summary>
    Private Sub ToolStripComboBox_Teams_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox_Teams.SelectedIndexChanged

        Select Case ToolStripComboBox_Teams.SelectedIndex
            Case 0
                Tri_All_Teams()
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
            Case 1
                Tri_Teams("PES2008_1.0")
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
            Case 2
                Tri_Teams("PES2009_1.0")
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
            Case 3
                Tri_Teams("PES2010_1.00")
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
            Case 4
                Tri_Teams("PES2011_0.00")
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
            Case 5
                Tri_Teams("PES2012_0.00")
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
            Case 6
                Tri_Teams("PES2012_4.00")
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
            Case 7
                Tri_Teams("PES2013_0.00")
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
            Case 8
                Tri_Teams("PES2013_6.00")
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
            Case 9
                Tri_Teams("PES2014_0.00")
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
        End Select

    End Sub

    Private Sub ToolStripCombo_Selec_Teams_Filters_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripCombo_Selec_Teams_Filters.SelectedIndexChanged

        ' Filter choices 2, 3, 6 and 7 filter by country, so the country combo is enabled and set
        ' to position 18; for the others it is disabled. Setting SelectedIndex raises
        ' ToolStripComboBox5's own SelectedIndexChanged when the index changes, so the list may be
        ' rebuilt once there and again below.
        Select Case ToolStripCombo_Selec_Teams_Filters.SelectedIndex
            Case 0, 1, 4, 5
                ToolStripComboBox5.Enabled = False
            Case 2, 3, 6, 7
                ToolStripComboBox5.Enabled = True
                ToolStripComboBox5.SelectedIndex = 18
        End Select

        ' The list is rebuilt with the current edition choice, using the same mapping as the
        ' edition combo handler.
        Select Case ToolStripComboBox_Teams.SelectedIndex
            Case 0
                Tri_All_Teams()
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
            Case 1
                Tri_Teams("PES2008_1.0")
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
            Case 2
                Tri_Teams("PES2009_1.0")
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
            Case 3
                Tri_Teams("PES2010_1.00")
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
            Case 4
                Tri_Teams("PES2011_0.00")
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
            Case 5
                Tri_Teams("PES2012_0.00")
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
            Case 6
                Tri_Teams("PES2012_4.00")
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
            Case 7
                Tri_Teams("PES2013_0.00")
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
            Case 8
                Tri_Teams("PES2013_6.00")
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
            Case 9
                Tri_Teams("PES2014_0.00")
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
        End Select


    End Sub

    ''' <summary>
    ''' A new country choice rebuilds the list for the edition currently chosen in
    ''' ToolStripComboBox_Teams.
    ''' </summary>
    Private Sub ToolStripComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox5.SelectedIndexChanged


        Select Case ToolStripComboBox_Teams.SelectedIndex
            Case 0
                Tri_All_Teams()
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
            Case 1
                Tri_Teams("PES2008_1.0")
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
            Case 2
                Tri_Teams("PES2009_1.0")
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
            Case 3
                Tri_Teams("PES2010_1.00")
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
            Case 4
                Tri_Teams("PES2011_0.00")
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
            Case 5
                Tri_Teams("PES2012_0.00")
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
            Case 6
                Tri_Teams("PES2012_4.00")
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
            Case 7
                Tri_Teams("PES2013_0.00")
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
            Case 8
                Tri_Teams("PES2013_6.00")
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
            Case 9
                Tri_Teams("PES2014_0.00")
                ToolStripStatusLabelNumberTeams.Text = List_Teams.Items.Count.ToString & " teams found "
        End Select

    End Sub

#Region "Tri All Teams"

    ''' <summary>
    ''' Clears List_Teams and refills it from the master team table, with the sort and filter taken
    ''' from the filter combo and the country taken from ToolStripComboBox5. Each item shows the
    ''' team's flag image, ID, name in bold, abbreviation and fake name, and keeps the row's Index
    ''' in its Tag.
    ''' </summary>
    Private Sub Tri_All_Teams()

        Dim vue_triee_nationalites_2013 As New DataView(Main_Form.Table_Nationalites_2013)
        vue_triee_nationalites_2013.Sort = "Name_English"

        List_Teams.Items.Clear()

        ' vue_triee_teams is a form-level field, so this new view replaces whatever view it held
        ' before.
        vue_triee_teams = New DataView(Main_Form.Table_PES_Teams_Database_2014)
        Dim country_selected, index_search, i As Integer
        ' The two fonts are created on the first call and reused by later rebuilds.
        If Team_Font_Regular Is Nothing Then Team_Font_Regular = New Font(Calibri_FF, 9, FontStyle.Regular)
        If Team_Font_Bold Is Nothing Then Team_Font_Bold = New Font(Calibri_FF, 9, FontStyle.Bold)

        Dim Nom_Country, pays_selected, Pays_selected_nom, pays_name, nom_pays, Nom_Country_Fake, pays_selected_fake, pays_name_fake, name_fake_country As String

        ' Choices 0 and 1 list every team by ID or by name; 2 and 3 limit to one country; 4 and 5
        ' to fake teams; 6 and 7 to fake teams of one country. Any other index leaves the view
        ' unsorted and unfiltered.
        Select Case ToolStripCombo_Selec_Teams_Filters.SelectedIndex

            Case 0

                vue_triee_teams.Sort = "ID Asc"

            Case 1

                vue_triee_teams.Sort = "Name Asc"

            Case 2

                pays_selected = ToolStripComboBox5.SelectedIndex
                ' The country combo's position is used as a row position in the nationality table.
                ' Single quotes are doubled so the name stays inside the filter's quoted literal,
                ' e.g. d'X becomes d''X.
                nom_pays = Main_Form.Table_Nationalites_2013.Rows(pays_selected).Item("Name_English").Replace("'", "''")

                vue_triee_teams.Sort = "ID Asc"
                vue_triee_teams.RowFilter = "Country =  '" & nom_pays & "' "


            Case 3

                Pays_selected_nom = ToolStripComboBox5.SelectedIndex
                pays_name = Main_Form.Table_Nationalites_2013.Rows(Pays_selected_nom).Item("Name_English").Replace("'", "''")

                vue_triee_teams.Sort = "Name Asc"
                vue_triee_teams.RowFilter = "Country =  '" & pays_name & "' "


            Case 4

                vue_triee_teams.RowFilter = "Fake = True"
                vue_triee_teams.Sort = "ID Asc"

            Case 5

                vue_triee_teams.RowFilter = "Fake = True"
                vue_triee_teams.Sort = "Name Asc"

            Case 6

                pays_selected_fake = ToolStripComboBox5.SelectedIndex
                pays_name_fake = Main_Form.Table_Nationalites_2013.Rows(pays_selected_fake).Item("Name_English").Replace("'", "''")

                vue_triee_teams.Sort = "ID Asc"
                vue_triee_teams.RowFilter = "Fake = True and Country =  '" & pays_name_fake & "' "


            Case 7

                name_fake_country = ToolStripComboBox5.SelectedIndex
                Nom_Country_Fake = Main_Form.Table_Nationalites_2013.Rows(name_fake_country).Item("Name_English").Replace("'", "''")

                vue_triee_teams.Sort = "Name Asc"
                vue_triee_teams.RowFilter = "Fake = True and Country =  '" & Nom_Country_Fake & "' "

        End Select

        For i = 0 To vue_triee_teams.Count - 1

            ' The Index column read from the sorted view is then used as a row position in the
            ' master table, relying on Index matching row position.
            index_search = vue_triee_teams(i).Item("Index")

            Dim newrow_teams As New ListViewItem
            ' Turning this off lets each subitem keep its own font, so the name column can be bold
            ' while the others stay regular.
            newrow_teams.UseItemStyleForSubItems = False

            Nom_Country = Main_Form.Table_PES_Teams_Database_2014.Rows(index_search).Item("Country")
            ' A country not found in the nationality table (including an empty one) leaves the
            ' item without an image.
            country_selected = vue_triee_nationalites_2013.Find(Nom_Country)

            If country_selected >= 0 Then
                newrow_teams.ImageIndex = CInt(vue_triee_nationalites_2013.Item(country_selected).Item("Index").ToString)
            End If

            ' The item's own text stays empty and only carries the flag image; the added subitems
            ' fill the ID, Name, Abrev and Fake_Name columns in that order.
            newrow_teams.SubItems.Add(Main_Form.Table_PES_Teams_Database_2014.Rows(index_search).Item("ID"), Color.Black, Color.Empty, Team_Font_Regular)
            newrow_teams.SubItems.Add(Main_Form.Table_PES_Teams_Database_2014.Rows(index_search).Item("Name"), Color.Black, Color.Empty, Team_Font_Bold)
            newrow_teams.SubItems.Add(Main_Form.Table_PES_Teams_Database_2014.Rows(index_search).Item("Abrev"), Color.Black, Color.Empty, Team_Font_Regular)
            newrow_teams.SubItems.Add(Main_Form.Table_PES_Teams_Database_2014.Rows(index_search).Item("Fake_Name"), Color.Black, Color.Empty, Team_Font_Regular)
            ' This Tag is what List_Teams_SelectedIndexChanged reads back to find the team's row.
            newrow_teams.Tag = index_search

            List_Teams.Items.Add(newrow_teams)


        Next


    End Sub

#End Region

#End Region

End Class
