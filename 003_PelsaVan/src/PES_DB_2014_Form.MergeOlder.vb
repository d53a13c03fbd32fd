' Merges player records from the 2010 and 2009 source tables on Main_Form into the shared 2014
' player table, then passes that table to Export_Datatable_To_CSV with a semicolon separator and
' UTF-8. Each routine compares every 2014 row with every row of one source table by ID. On a match
' it overwrites name, nationality, age, height, weight and position, increments Update and sets
' the version flag for that source. Nationality codes become English names through a DataView over
' the 2013 nationality table sorted by ID. Both routines write to the same 2014 table and progress
' bar, so running both keeps the changes of the first and counts every match in Update.
Imports System.Data.OleDb

Partial Public Class PES_DB_2014_Form
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Copies data from Table_Players_2010 into matching rows of Table_PES_Players_Database_2014
    ''' and sets PES2010_1.7 on each matched row. Rows with no match keep their values and flags.
    ''' The 2014 table is written to the 2010 CSV afterwards, even if no row matched.
    ''' </summary>
    Private Sub Merge_DB2010()
        Dim No_Player As Integer
        Dim View_Nationality As DataView
        ' DataView.Find only works on a view with a sort order, and it searches the sort key.
        ' Sorting on ID lets a nationality code from the source table be found directly, and the
        ' returned index is then used to read Name_English from the view.
        View_Nationality = New DataView(Main_Form.Table_Nationalites_2013) : View_Nationality.Sort = "ID"

        ' The bar is reset before the loop. Its Maximum is set inside the loop, so with an empty
        ' 2014 table Maximum is never assigned.
        Main_Form.ToolStripProgressBar1.Minimum = 0
        Main_Form.ToolStripProgressBar1.Value = 0
        No_Player = 0
        ' The outer loop walks the 2014 table and the inner loop scans the whole 2010 table for
        ' each row, so the work is rows(2014) × rows(2010) comparisons. If the 2014 table is
        ' empty, nothing is merged but the export below still runs.
        For A = 0 To Main_Form.Table_PES_Players_Database_2014.Rows.Count - 1

            ' Maximum equals the 2014 row count, and PerformStep runs once per 2014 row, each time
            ' adding the bar's Step.
            Main_Form.ToolStripProgressBar1.Maximum = Main_Form.Table_PES_Players_Database_2014.Rows.Count
            ' The inner loop does not stop at the first match. If two 2010 rows share a PlayerID,
            ' both are applied in order: the later row's values win and Update rises by 2.
            For B = 0 To Main_Form.Table_Players_2010.Rows.Count - 1
                ' Both values are read as Object, so the equality and the later arithmetic on
                ' these items rely on late binding over the column values.
                If Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("ID") = Main_Form.Table_Players_2010.Rows(B).Item("PlayerID") Then

                    ' IDs below 65535 take this branch and are marked as real players. An ID of
                    ' 65535 or more takes the Else branch, which sets Fake to True and leaves
                    ' Real_Name as it was. For example, ID 65534 lands here and ID 65535 lands in
                    ' Else.
                    If Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("ID") < 65535 Then

                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Name") = Main_Form.Table_Players_2010.Rows(B).Item("Nom")
                        ' Only real-player rows get Real_Name cleared. Fake rows keep whatever
                        ' Real_Name the 2014 table already held.
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Real_Name") = ""

                        Dim Nationality As String
                        Dim B_Nationality As Integer

                        ' Codes above 4096 have 4096 removed before the lookup. For example, 4100
                        ' is looked up as 4, while 4096 itself goes to the Else branch and is
                        ' looked up as 4096.
                        If Main_Form.Table_Players_2010.Rows(B).Item("Nationalite") > 4096 Then
                            ' Find returns -1 when the ID is absent, and indexing the view with -1
                            ' throws. So every adjusted nationality code in the source table must
                            ' exist in the 2013 nationality table.
                            B_Nationality = View_Nationality.Find(Main_Form.Table_Players_2010.Rows(B).Item("Nationalite") - 4096)
                            Nationality = View_Nationality(B_Nationality).Item("Name_English")
                        Else
                            B_Nationality = View_Nationality.Find(Main_Form.Table_Players_2010.Rows(B).Item("Nationalite"))
                            Nationality = View_Nationality(B_Nationality).Item("Name_English")
                        End If
                        ' The 2014 table stores the English nationality name, not the numeric code
                        ' read from the source row.
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Nationality") = Nationality

                        ' Age, height, weight and registered position are copied as-is from the
                        ' 2010 columns Age, Taille, Poids and Positionenregistree.
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Age") = Main_Form.Table_Players_2010.Rows(B).Item("Age")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Height") = Main_Form.Table_Players_2010.Rows(B).Item("Taille")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Weight") = Main_Form.Table_Players_2010.Rows(B).Item("Poids")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Position") = Main_Form.Table_Players_2010.Rows(B).Item("Positionenregistree")

                        ' False here marks a row whose ID is below 65535. The Else branch sets
                        ' True for the rest.
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Fake") = False

                        ' Update counts merges applied to this row across runs of both routines.
                        ' For example, a row matched once by Merge_DB2009 and once here goes from
                        ' 0 to 2.
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Update") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Update") + 1
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2008_1.0") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2008_1.0")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2008_1.1") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2008_1.1")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2008_1.2") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2008_1.2")

                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.0") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.0")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.1") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.1")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.2") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.2")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.3") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.3")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.4") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.4")

                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.0") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.0")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.1") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.1")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.2") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.2")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.3") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.3")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.4") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.4")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.5") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.5")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.6") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.6")
                        ' Marks that this 2014 row was found in the 2010 source. Only this flag is
                        ' set; the other version flags keep their stored values.
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.7") = True

                    Else

                        ' High-ID branch: the same fields are copied as in the branch above,
                        ' except Real_Name is left untouched and the row is flagged as fake.
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Name") = Main_Form.Table_Players_2010.Rows(B).Item("Nom")

                        Dim Nationality As String
                        Dim B_Nationality As Integer

                        ' Uses the same 4096 offset rule and the same lookup precondition as the
                        ' real-player branch.
                        If Main_Form.Table_Players_2010.Rows(B).Item("Nationalite") > 4096 Then
                            B_Nationality = View_Nationality.Find(Main_Form.Table_Players_2010.Rows(B).Item("Nationalite") - 4096)
                            Nationality = View_Nationality(B_Nationality).Item("Name_English")
                        Else
                            B_Nationality = View_Nationality.Find(Main_Form.Table_Players_2010.Rows(B).Item("Nationalite"))
                            Nationality = View_Nationality(B_Nationality).Item("Name_English")
                        End If

                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Nationality") = Nationality
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Age") = Main_Form.Table_Players_2010.Rows(B).Item("Age")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Height") = Main_Form.Table_Players_2010.Rows(B).Item("Taille")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Weight") = Main_Form.Table_Players_2010.Rows(B).Item("Poids")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Position") = Main_Form.Table_Players_2010.Rows(B).Item("Positionenregistree")

                        ' True for every matched row whose ID is 65535 or more.
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Fake") = True

                        ' Incremented exactly as in the real-player branch, so the counter does
                        ' not depend on whether the row is fake.
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Update") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Update") + 1
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2008_1.0") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2008_1.0")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2008_1.1") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2008_1.1")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2008_1.2") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2008_1.2")

                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.0") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.0")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.1") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.1")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.2") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.2")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.3") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.3")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.4") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.4")

                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.0") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.0")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.1") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.1")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.2") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.2")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.3") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.3")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.4") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.4")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.5") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.5")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.6") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.6")
                        ' Fake rows are flagged as present in the 2010 source just like real ones.
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2010_1.7") = True

                    End If
                End If
            Next B

            ' One step per 2014 row, after that row has been compared against the whole 2010
            ' table.
            Main_Form.ToolStripProgressBar1.PerformStep()
        Next A

        ' Exports the whole 2014 table, including rows this run did not change. The key column is
        ' ID and the file goes under the startup folder's Ressources\DB directory, with a
        ' semicolon separator and UTF-8.
        Export_Datatable_To_CSV(Main_Form.Table_PES_Players_Database_2014, "ID", Application.StartupPath & "\Ressources\DB\Konami_Players_DB_2010_1.7.csv", ";", System.Text.Encoding.UTF8)

    End Sub


    ''' <summary>
    ''' Same merge as Merge_DB2010, but reads Table_Players_2009, sets PES2009_1.4 on matched rows
    ''' and exports to the 2009 CSV. It never touches the PES2010 flags, so calling it after
    ''' Merge_DB2010 leaves PES2010_1.7 as that call set it.
    ''' </summary>
    Private Sub Merge_DB2009()

        Dim No_Player As Integer
        Dim View_Nationality As DataView
        ' A fresh sorted view is built per call, so this routine does not depend on Merge_DB2010
        ' having run first.
        View_Nationality = New DataView(Main_Form.Table_Nationalites_2013) : View_Nationality.Sort = "ID"

        Main_Form.ToolStripProgressBar1.Minimum = 0
        Main_Form.ToolStripProgressBar1.Value = 0
        No_Player = 0
        ' Same nested scan as in Merge_DB2010: every 2014 row against every 2009 row, with an
        ' empty 2014 table still leading to an export.
        For A = 0 To Main_Form.Table_PES_Players_Database_2014.Rows.Count - 1

            Main_Form.ToolStripProgressBar1.Maximum = Main_Form.Table_PES_Players_Database_2014.Rows.Count
            ' There is no early exit here either. Duplicate PlayerIDs in the 2009 table are
            ' applied one after another, the last one wins, and Update grows once per duplicate.
            For B = 0 To Main_Form.Table_Players_2009.Rows.Count - 1
                If Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("ID") = Main_Form.Table_Players_2009.Rows(B).Item("PlayerID") Then

                    ' The same 65535 threshold splits rows into real (Fake False, Real_Name
                    ' cleared) and fake (Fake True, Real_Name kept).
                    If Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("ID") < 65535 Then

                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Name") = Main_Form.Table_Players_2009.Rows(B).Item("Nom")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Real_Name") = ""

                        Dim Nationality As String
                        Dim B_Nationality As Integer

                        ' Same offset rule: a code of 4100 is looked up as 4, and a missing code
                        ' makes Find return -1 and the indexing throw.
                        If Main_Form.Table_Players_2009.Rows(B).Item("Nationalite") > 4096 Then
                            B_Nationality = View_Nationality.Find(Main_Form.Table_Players_2009.Rows(B).Item("Nationalite") - 4096)
                            Nationality = View_Nationality(B_Nationality).Item("Name_English")
                        Else
                            B_Nationality = View_Nationality.Find(Main_Form.Table_Players_2009.Rows(B).Item("Nationalite"))
                            Nationality = View_Nationality(B_Nationality).Item("Name_English")
                        End If
                        ' Stores the English name from the 2013 nationality table, as the 2010
                        ' merge does.
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Nationality") = Nationality

                        ' Physical data and position come from the 2009 columns Age, Taille, Poids
                        ' and Positionenregistree.
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Age") = Main_Form.Table_Players_2009.Rows(B).Item("Age")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Height") = Main_Form.Table_Players_2009.Rows(B).Item("Taille")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Weight") = Main_Form.Table_Players_2009.Rows(B).Item("Poids")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Position") = Main_Form.Table_Players_2009.Rows(B).Item("Positionenregistree")

                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Fake") = False

                        ' Shares the counter with Merge_DB2010, so after both routines match a row
                        ' it has risen by 2.
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Update") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Update") + 1
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2008_1.0") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2008_1.0")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2008_1.1") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2008_1.1")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2008_1.2") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2008_1.2")

                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.0") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.0")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.1") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.1")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.2") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.2")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.3") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.3")
                        ' Marks this 2014 row as found in the 2009 source.
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.4") = True

                    Else

                        ' High-ID branch for the 2009 source; Real_Name is left as stored.
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Name") = Main_Form.Table_Players_2009.Rows(B).Item("Nom")

                        Dim Nationality As String
                        Dim B_Nationality As Integer

                        ' Uses the same lookup as the real-player branch, with the same
                        ' requirement that the code exists in the nationality table.
                        If Main_Form.Table_Players_2009.Rows(B).Item("Nationalite") > 4096 Then
                            B_Nationality = View_Nationality.Find(Main_Form.Table_Players_2009.Rows(B).Item("Nationalite") - 4096)
                            Nationality = View_Nationality(B_Nationality).Item("Name_English")
                        Else
                            B_Nationality = View_Nationality.Find(Main_Form.Table_Players_2009.Rows(B).Item("Nationalite"))
                            Nationality = View_Nationality(B_Nationality).Item("Name_English")
                        End If

                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Nationality") = Nationality
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Age") = Main_Form.Table_Players_2009.Rows(B).Item("Age")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Height") = Main_Form.Table_Players_2009.Rows(B).Item("Taille")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Weight") = Main_Form.Table_Players_2009.Rows(B).Item("Poids")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Position") = Main_Form.Table_Players_2009.Rows(B).Item("Positionenregistree")

                        ' Rows with ID 65535 or above are flagged fake whichever source matched
                        ' them.
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Fake") = True

                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Update") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("Update") + 1
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2008_1.0") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2008_1.0")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2008_1.1") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2008_1.1")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2008_1.2") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2008_1.2")


                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.0") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.0")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.1") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.1")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.2") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.2")
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.3") = Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.3")
                        ' Fake rows are also flagged as present in the 2009 source.
                        Main_Form.Table_PES_Players_Database_2014.Rows(A).Item("PES2009_1.4") = True

                    End If
                End If
            Next B

            ' Advances the shared progress bar once per 2014 row, with Maximum set to the 2014 row
            ' count as above.
            Main_Form.ToolStripProgressBar1.PerformStep()
        Next A

        ' Writes the same 2014 table as the 2010 export, to the 2009 file name, with the same key
        ' column, separator and encoding.
        Export_Datatable_To_CSV(Main_Form.Table_PES_Players_Database_2014, "ID", Application.StartupPath & "\Ressources\DB\Konami_Players_DB_2009_1.4.csv", ";", System.Text.Encoding.UTF8)

    End Sub

End Class
