Imports System.IO
Imports DevExpress.XtraEditors.Controls

Partial Public Class PES_DB_2014_Form
    Inherits PESLib.Player.FormExtended

#Region "Konami DB files"

    ''' <summary>
    ''' Reads Ressources\DB\Konami_Players_DB.csv into Main_Form.Table_PES_Players_Database_2014.
    ''' Main_Load runs it at start-up, before any PES_DB window exists.
    ''' </summary>
    Public Shared Sub Lire_Konami_DB_Players()
        Lire_Konami_DB(Path_Konami_Players_DB, Main_Form.Table_PES_Players_Database_2014)
    End Sub

    ''' <summary>
    ''' Reads Ressources\DB\Konami_Teams_DB.csv into Main_Form.Table_PES_Teams_Database_2014.
    ''' </summary>
    Public Shared Sub Lire_Konami_DB_Teams()
        Lire_Konami_DB(Path_Konami_Teams_DB, Main_Form.Table_PES_Teams_Database_2014)
    End Sub

    ''' <summary>
    ''' Reads a Konami DB file as Export_Datatable_To_CSV writes it (UTF-8, ";"): a first line with
    ''' the column names, then one line per row. Each value goes to the column of that name; a
    ''' line shorter than the header leaves its last columns empty, an empty value of a number or
    ''' flag column is stored as DBNull. Index is set to the row's position, which the lists and
    ''' merges of this form take it to be (the saved file is sorted by ID).
    ''' </summary>
    Private Shared Sub Lire_Konami_DB(ByVal path As String, ByVal table As DataTable)

        Dim ligne As String
        Dim colonnes() As String
        Dim champs() As String
        Dim valeur As String

        table.Clear()

        Dim sr As StreamReader = New StreamReader(path, System.Text.Encoding.UTF8)

        colonnes = Split(sr.ReadLine, ";")

        While sr.EndOfStream = False

            ligne = sr.ReadLine
            If ligne = "" Then Continue While

            champs = Split(ligne, ";")
            Dim row As DataRow = table.NewRow

            For i As Integer = 0 To colonnes.Length - 1
                If table.Columns.Contains(colonnes(i)) Then
                    valeur = If(i < champs.Length, champs(i), "")
                    If valeur = "" AndAlso table.Columns(colonnes(i)).DataType IsNot GetType(String) Then
                        row(colonnes(i)) = DBNull.Value
                    Else
                        row(colonnes(i)) = valeur
                    End If
                End If
            Next

            row("Index") = table.Rows.Count
            table.Rows.Add(row)
        End While

        sr.Close()

    End Sub

#End Region

    ''' <summary>
    ''' Fills the nationality lists in the row order of Table_Nationalites_2013 (the filters read
    ''' Rows(SelectedIndex), the detail combos take the table's Index column as their position),
    ''' then lists all players and all teams.
    ''' </summary>
    Private Sub PES_DB_2014_Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        ToolStripComboBox2.Items.Clear()
        ToolStripComboBox5.Items.Clear()
        ImageComboBox_Nationality_Player.Properties.Items.Clear()
        ImageComboBox_Country_Teams.Properties.Items.Clear()

        For i As Integer = 0 To Main_Form.Table_Nationalites_2013.Rows.Count - 1
            Dim Nom_Pays As String = Main_Form.Table_Nationalites_2013.Rows(i).Item("Name_English").ToString

            ToolStripComboBox2.Items.Add(Nom_Pays)
            ToolStripComboBox5.Items.Add(Nom_Pays)

            Dim Pays_Player As New ImageComboBoxItem
            Pays_Player.ImageIndex = i
            Pays_Player.Description = Nom_Pays
            Pays_Player.Value = i
            ImageComboBox_Nationality_Player.Properties.Items.Add(Pays_Player)

            Dim Pays_Team As New ImageComboBoxItem
            Pays_Team.ImageIndex = i
            Pays_Team.Description = Nom_Pays
            Pays_Team.Value = i
            ImageComboBox_Country_Teams.Properties.Items.Add(Pays_Team)
        Next

        ' The filter is chosen first, so that choosing the release lists the players once.
        ToolStripCombo_Selec_Players_Filters.SelectedIndex = 0
        ToolStripComboBox_Players.SelectedIndex = 0
        ToolStripCombo_Selec_Teams_Filters.SelectedIndex = 0
        ToolStripComboBox_Teams.SelectedIndex = 0

    End Sub

#Region "Merge / Save"

    ''' <summary>
    ''' Merges the loaded option file's players into the database (and writes its CSV copy), then
    ''' lists the players again with the release and filter chosen.
    ''' </summary>
    Private Sub Button_Merge_DB_Players_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Merge_DB_Players.Click
        Merge_DB2014()
        ToolStripComboBox_Players_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Adds the option file's new teams to the database, then updates every team found there (and
    ''' writes the CSV copy), then lists the teams again.
    ''' </summary>
    Private Sub Button_Merge_DB_Teams_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Merge_DB_Teams.Click
        Merge_Teams_DB_2014_bis()
        Merge_Teams_DB_2014()
        ToolStripComboBox_Teams_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Writes the players database back to the file read at start-up.
    ''' </summary>
    Private Sub Button_Save_DB_Players_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Save_DB_Players.Click
        Export_Datatable_To_CSV(Main_Form.Table_PES_Players_Database_2014, "ID", Path_Konami_Players_DB, ";", System.Text.Encoding.UTF8)
        MessageBox.Show("Konami players DB has been saved here :" & vbCrLf & vbCrLf & Path_Konami_Players_DB, "PEES Infos", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub Button_Save_DB_Teams_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Save_DB_Teams.Click
        Export_Datatable_To_CSV(Main_Form.Table_PES_Teams_Database_2014, "ID", Path_Konami_Teams_DB, ";", System.Text.Encoding.UTF8)
        MessageBox.Show("Konami teams DB has been saved here :" & vbCrLf & vbCrLf & Path_Konami_Teams_DB, "PEES Infos", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Export > Current players list: writes the players now listed, with every database column.
    ''' </summary>
    Private Sub CurrentPlayersListToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CurrentPlayersListToolStripMenuItem.Click
        Dim sf As New SaveFileDialog
        sf.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        sf.Title = "Export current players list in .csv file"
        sf.FileName = "Konami_Players_List.csv"
        sf.Filter = "CSV File (*.csv)|*.csv"
        If sf.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            Export_Datatable_To_CSV(vue_triee.ToTable(), "ID", sf.FileName, CsvSeparator, System.Text.Encoding.UTF8)
        End If
    End Sub

#End Region

#Region "Search"

    ''' <summary>
    ''' Selects, as the text is typed, the first listed player whose name or real name matches it:
    ''' the whole name (Exact), a part of it (Contains) or, by default, its start; case counts only
    ''' with the case button on. With no match the selection stays as it was.
    ''' </summary>
    Private Sub ToolStripTextRecherche_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripTextRecherche.TextChanged
        Dim recherche As String = ToolStripTextRecherche.Text
        If recherche = "" Then Exit Sub

        Dim comparaison As StringComparison = If(ToolStripButtonCaseSensitive.Checked, StringComparison.Ordinal, StringComparison.OrdinalIgnoreCase)

        For i As Integer = 0 To List_Players.Items.Count - 1
            ' SubItems 2 and 3 are Name and Real_Name (Tri_All_Players, Tri_Players).
            For Each colonne As Integer In New Integer() {2, 3}
                Dim nom As String = List_Players.Items(i).SubItems(colonne).Text
                Dim trouve As Boolean
                If ToolStripButtonSearchExact.Checked Then
                    trouve = String.Equals(nom, recherche, comparaison)
                ElseIf ToolStripButtonSearchContains.Checked Then
                    trouve = nom.IndexOf(recherche, comparaison) >= 0
                Else
                    trouve = nom.StartsWith(recherche, comparaison)
                End If
                If trouve Then
                    List_Players.SelectedIndices.Clear()
                    List_Players.Items(i).Selected = True
                    List_Players.EnsureVisible(i)
                    Exit Sub
                End If
            Next
        Next
    End Sub

    ' Exact, Contains and StartWith exclude one another.
    Private Sub ToolStripButtonSearchExact_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonSearchExact.CheckedChanged
        If ToolStripButtonSearchExact.Checked = True Then
            ToolStripButtonSearchContains.Checked = False
            ToolStripButtonSearchStartWith.Checked = False
        End If
    End Sub

    Private Sub ToolStripButtonSearchContains_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonSearchContains.CheckedChanged
        If ToolStripButtonSearchContains.Checked = True Then
            ToolStripButtonSearchExact.Checked = False
            ToolStripButtonSearchStartWith.Checked = False
        End If
    End Sub

    Private Sub ToolStripButtonSearchStartWith_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonSearchStartWith.CheckedChanged
        If ToolStripButtonSearchStartWith.Checked = True Then
            ToolStripButtonSearchExact.Checked = False
            ToolStripButtonSearchContains.Checked = False
        End If
    End Sub

#End Region

End Class
