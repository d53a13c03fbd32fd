Imports PES2014Lib.Packed_File
Imports System.Data.OleDb

Partial Public Class PES_DB_2014_Form
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Shared by every Tri_Teams call. Both fonts are created on the first call and reused after
    ''' that, so rebuilding the list makes no new Font objects.
    ''' </summary>
    Private Team_Font_Regular As Font
    Private Team_Font_Bold As Font

    ''' <summary>
    ''' Fills List_Teams with the rows of the teams table whose boolean column named by Filter is
    ''' True. The filter combo adds more conditions: indices 0 and 1 add nothing, 2 and 3 add a
    ''' country, 4 and 5 require Fake, and 6 and 7 require both. Even indices sort by ID and odd
    ''' indices by Name. Any other index leaves the view unfiltered in table order.
    ''' </summary>
    Public Sub Tri_Teams(Filter As String)

        ' Sorted by Name_English so that Find below can look a country up by its name.
        Dim ligue_triee_Nat As DataView = New DataView(Parametres_Generaux.Main_Form.Table_Nationalites_2013)
        ligue_triee_Nat.Sort = "Name_English"

        List_Teams.Items.Clear()

        ' This is a class field, so the view stays current after the method returns.
        vue_triee_teams = New DataView(Parametres_Generaux.Main_Form.Table_PES_Teams_Database_2014)

        If ToolStripCombo_Selec_Teams_Filters.SelectedIndex = 0 Then
            ' Filter is wrapped in brackets because it is used as a column name. For example,
            ' Filter "Edit" gives " [Edit] = True ".
            vue_triee_teams.RowFilter = " [" & Filter & "] = True "
            vue_triee_teams.Sort = "ID Asc"


        ElseIf ToolStripCombo_Selec_Teams_Filters.SelectedIndex = 1 Then

            vue_triee_teams.RowFilter = " [" & Filter & "] = True "
            vue_triee_teams.Sort = "Name Asc"

        ElseIf ToolStripCombo_Selec_Teams_Filters.SelectedIndex = 2 Then

            ' The combo's index selects a row by its position in the unsorted nationalities table,
            ' not in the sorted view. The combo must therefore list countries in table order.
            Dim text_combobox As String = ToolStripComboBox5.SelectedIndex
            ' Single quotes are doubled so a country name with an apostrophe stays valid inside
            ' the quoted RowFilter literal.
            Dim text_combobox_modif As String = Parametres_Generaux.Main_Form.Table_Nationalites_2013.Rows(CInt(text_combobox)).Item("Name_English").Replace("'", "''")

            vue_triee_teams.RowFilter = " [" & Filter & "] = True and Country =  '" & text_combobox_modif & "' "
            vue_triee_teams.Sort = "ID Asc"

        ElseIf ToolStripCombo_Selec_Teams_Filters.SelectedIndex = 3 Then

            Dim text_combobox As String = ToolStripComboBox5.SelectedIndex
            Dim text_combobox_modif As String = Parametres_Generaux.Main_Form.Table_Nationalites_2013.Rows(CInt(text_combobox)).Item("Name_English").Replace("'", "''")

            vue_triee_teams.RowFilter = " [" & Filter & "] = True and Country =  '" & text_combobox_modif & "' "
            vue_triee_teams.Sort = "Name Asc"

        ElseIf ToolStripCombo_Selec_Teams_Filters.SelectedIndex = 4 Then

            vue_triee_teams.RowFilter = " [" & Filter & "] = True and Fake = True "
            vue_triee_teams.Sort = "ID Asc"

        ElseIf ToolStripCombo_Selec_Teams_Filters.SelectedIndex = 5 Then

            vue_triee_teams.RowFilter = " [" & Filter & "] = True and Fake = True "
            vue_triee_teams.Sort = "Name Asc"

        ElseIf ToolStripCombo_Selec_Teams_Filters.SelectedIndex = 6 Then

            Dim text_combobox As String = ToolStripComboBox5.SelectedIndex
            Dim text_combobox_modif As String = Parametres_Generaux.Main_Form.Table_Nationalites_2013.Rows(CInt(text_combobox)).Item("Name_English").Replace("'", "''")

            vue_triee_teams.RowFilter = " [" & Filter & "] = True and Fake = True and Country = '" & text_combobox_modif & "' "
            vue_triee_teams.Sort = "ID Asc"

        ElseIf ToolStripCombo_Selec_Teams_Filters.SelectedIndex = 7 Then

            Dim text_combobox As String = ToolStripComboBox5.SelectedIndex
            Dim text_combobox_modif As String = Parametres_Generaux.Main_Form.Table_Nationalites_2013.Rows(CInt(text_combobox)).Item("Name_English").Replace("'", "''")

            vue_triee_teams.RowFilter = " [" & Filter & "] = True and Fake = True and Country =  '" & text_combobox_modif & "' "
            vue_triee_teams.Sort = "Name Asc"

        End If

        If Team_Font_Regular Is Nothing Then Team_Font_Regular = New Font(Calibri_FF, 9, FontStyle.Regular)
        If Team_Font_Bold Is Nothing Then Team_Font_Bold = New Font(Calibri_FF, 9, FontStyle.Bold)

        ' Only the rows that pass the filter are visited, in the order of the view's sort.
        For j As Integer = 0 To vue_triee_teams.Count - 1

            ' The "Index" column is used as a row position in the base table. Every read below,
            ' and the Tag, depend on that column matching the row's real position.
            Dim index_id_real_lige As Integer = vue_triee_teams.Item(j)("Index")
            Dim LvItem As New ListViewItem
            ' Without this, the per-subitem fonts would be ignored and the bold Name would not
            ' show.
            LvItem.UseItemStyleForSubItems = False
            Dim team_Country As String
            team_Country = Parametres_Generaux.Main_Form.Table_PES_Teams_Database_2014.Rows(index_id_real_lige).Item("Country")
            ' Find returns -1 when the team's country has no entry in the nationalities table. In
            ' that case the item keeps its default image.
            Dim index_real_Country As Integer = ligue_triee_Nat.Find(team_Country)

            If index_real_Country >= 0 Then
                ' The flag icon is chosen by the nationality's own "Index" column, so the
                ' ImageList must be ordered by that column.
                LvItem.ImageIndex = ligue_triee_Nat.Item(index_real_Country)("Index").ToString
            End If

            ' A new ListViewItem already holds subitem 0, its empty text. ID, Name, Abrev and
            ' Fake_Name therefore become subitems 1 to 4, and the edit handlers write to those
            ' positions.
            LvItem.SubItems.Add(Parametres_Generaux.Main_Form.Table_PES_Teams_Database_2014.Rows(index_id_real_lige).Item("ID"), Color.Black, Color.Empty, Team_Font_Regular)
            LvItem.SubItems.Add(Parametres_Generaux.Main_Form.Table_PES_Teams_Database_2014.Rows(index_id_real_lige).Item("Name"), Color.Black, Color.Empty, Team_Font_Bold)
            LvItem.SubItems.Add(Parametres_Generaux.Main_Form.Table_PES_Teams_Database_2014.Rows(index_id_real_lige).Item("Abrev"), Color.Black, Color.Empty, Team_Font_Regular)
            LvItem.SubItems.Add(Parametres_Generaux.Main_Form.Table_PES_Teams_Database_2014.Rows(index_id_real_lige).Item("Fake_Name"), Color.Black, Color.Empty, Team_Font_Regular)
            ' The Tag holds the base-table row position. The edit handlers use it to find the row
            ' to change without searching again.
            LvItem.Tag = index_id_real_lige


            List_Teams.Items.Add(LvItem)

        Next

    End Sub


    Private Sub TextBox_Team_Name_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox_Team_Name.KeyUp


        Dim vraifaux As Boolean = True

        ' Only Enter commits the text, and only when a team is selected. The row and the visible
        ' cell are updated in place, so the filter and sort are not applied again until Tri_Teams
        ' is called.
        If e.KeyCode = Keys.Enter Then


            Dim index_lst As Integer = If(List_Teams.SelectedIndices.Count > 0, CInt(List_Teams.SelectedIndices(0).ToString), -1)
            If index_lst >= 0 Then
                Dim index_id_real_lige As Integer = CInt(List_Teams.Items.Item(index_lst).Tag)
                ' Case vraifaux matches when Checked is True. Unchecked writes the real Name to
                ' subitem 2, and checked writes Fake_Name to subitem 4.
                Select Case CheckEdit_Name.Checked

                    Case False

                        Parametres_Generaux.Main_Form.Table_PES_Teams_Database_2014.Rows(index_id_real_lige).Item("Name") = TextBox_Team_Name.Text
                        List_Teams.Items.Item(index_lst).SubItems(2).Text = TextBox_Team_Name.Text

                    Case vraifaux

                        Parametres_Generaux.Main_Form.Table_PES_Teams_Database_2014.Rows(index_id_real_lige).Item("Fake_Name") = TextBox_Team_Name.Text
                        List_Teams.Items.Item(index_lst).SubItems(4).Text = TextBox_Team_Name.Text

                End Select

            End If
        End If
    End Sub

    Private Sub TextBox_Team_Abrev_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox_Team_Abrev.KeyUp

        If e.KeyCode = Keys.Enter Then

            Dim index_lst As Integer = If(List_Teams.SelectedIndices.Count > 0, CInt(List_Teams.SelectedIndices(0).ToString), -1)
            If index_lst >= 0 Then
                Dim index_id_real_lige As Integer = CInt(List_Teams.Items.Item(index_lst).Tag)
                ' The abbreviation is stored and shown in upper case. For example, "psg" becomes
                ' "PSG" in both the table and subitem 3.
                Parametres_Generaux.Main_Form.Table_PES_Teams_Database_2014.Rows(index_id_real_lige).Item("Abrev") = TextBox_Team_Abrev.Text.ToUpper
                List_Teams.Items.Item(index_lst).SubItems(3).Text = TextBox_Team_Abrev.Text.ToUpper

            End If

        End If

    End Sub

    Private Sub TextBox_Team_Fake_Name_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox_Team_Fake_Name.KeyUp

        Dim vraifaux As Boolean = True

        If e.KeyCode = Keys.Enter Then

            Dim index_lst As Integer = If(List_Teams.SelectedIndices.Count > 0, CInt(List_Teams.SelectedIndices(0).ToString), -1)
            If index_lst >= 0 Then
                Dim index_id_real_lige As Integer = CInt(List_Teams.Items.Item(index_lst).Tag)
                ' A value is stored only while CheckEdit_Name is unchecked. When it is checked,
                ' pressing Enter here changes nothing.
                Select Case CheckEdit_Name.Checked

                    Case False

                        Parametres_Generaux.Main_Form.Table_PES_Teams_Database_2014.Rows(index_id_real_lige).Item("Fake_Name") = TextBox_Team_Fake_Name.Text
                        List_Teams.Items.Item(index_lst).SubItems(4).Text = TextBox_Team_Fake_Name.Text

                    Case vraifaux

                End Select

            End If

        End If
    End Sub

    Private Sub ImageComboBox_Country_Teams_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ImageComboBox_Country_Teams.SelectedIndexChanged


        Dim dataView As DataView = New DataView(Parametres_Generaux.Main_Form.Table_Nationalites_2013)
        dataView.Sort = "Name_English"

        ' The focus check lets code set SelectedIndex, for example when a team is selected,
        ' without writing that value back to the team.
        If ImageComboBox_Country_Teams.Focused Then

            Dim index_lst As Integer = If(List_Teams.SelectedIndices.Count > 0, CInt(List_Teams.SelectedIndices(0).ToString), -1)
            If index_lst >= 0 Then

                Dim index_id_real_lige As Integer = CInt(List_Teams.Items.Item(index_lst).Tag)
                ' The combo index is taken as a row position in the unsorted nationalities table.
                ' The stored value is that row's Name_English.
                Parametres_Generaux.Main_Form.Table_PES_Teams_Database_2014.Rows(index_id_real_lige).Item("Country") = Parametres_Generaux.Main_Form.Table_Nationalites_2013.Rows(ImageComboBox_Country_Teams.SelectedIndex).Item("Name_English")

                Dim Team_Country As String = Parametres_Generaux.Main_Form.Table_PES_Teams_Database_2014.Rows(index_id_real_lige).Item("Country")

                ' The flag is then looked up by name in the sorted view, the same way Tri_Teams
                ' does it, so the selected row's icon changes without rebuilding the list.
                Dim Index_real_Country As Integer = dataView.Find(Team_Country)
                If Index_real_Country >= 0 Then
                    List_Teams.Items.Item(index_lst).ImageIndex = dataView.Item(Index_real_Country)("Index").ToString
                End If

            End If
        Else
            Exit Sub
        End If

    End Sub


    Private Sub CheckEdit27_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit27.CheckedChanged

        Dim vraifaux As Boolean = True

        ' There is no focus check here. Any change to Checked while a team is selected is written
        ' to that team's Fake column, and the list is not filtered again.
        Dim index_lst As Integer = If(List_Teams.SelectedIndices.Count > 0, CInt(List_Teams.SelectedIndices(0).ToString), -1)
        If index_lst >= 0 Then
            Dim index_id_real_lige As Integer = CInt(List_Teams.Items.Item(index_lst).Tag)
            Select Case CheckEdit27.Checked

                Case False

                    Parametres_Generaux.Main_Form.Table_PES_Teams_Database_2014.Rows(index_id_real_lige).Item("Fake") = False

                Case vraifaux

                    Parametres_Generaux.Main_Form.Table_PES_Teams_Database_2014.Rows(index_id_real_lige).Item("Fake") = True

            End Select
        End If

    End Sub


End Class
