' Refreshes a player history table from the currently loaded player table and saves the result as
' a CSV file. For each row of Table_PES_Players_Database_2014 it scans Table_Players_2014 for rows
' with the same ID. On a match it copies name, nationality, age, height, weight and registered
' position, adds one to an Update counter and sets the PES2014_2.00 flag to True. Nationality
' codes become English names through a DataView over Table_Nationalites_2014 sorted by ID. IDs
' below 65535 and IDs at or above it take separate branches, which differ only in how Real_Name
' and Fake are handled.
Imports PES2014Lib
Imports PES2014Lib.Funcs
Imports System.Text
Imports PESLib.Player
Imports PES2014Lib.DefEditor

Partial Public Class PES_DB_2014_Form
    Inherits FormExtended

#Region "Proevo 2014 Database"

    ''' <summary>
    ''' Works in place on Main_Form's DataTable and returns nothing; the CSV export runs only after
    ''' every row has been processed. Each history row triggers a full scan of the player table, so
    ''' the number of comparisons is the product of the two row counts. History rows with no
    ''' matching ID keep all their values, but they still advance the progress bar.
    ''' </summary>
    Private Sub Merge_DB2014()
        Dim i As Integer
        Dim Current_nat As String
        Dim row_nat As Integer
        ' The view reads the nationality table's rows. Find searches only the sort key, so the
        ' Sort on ID set next must be in place before any lookup.
        Dim dv_nat As New DataView(Main_Form.Table_Nationalites_2014)
        dv_nat.Sort = "ID"


        ' The bar restarts at zero. Maximum is set inside the loop to the history row count, and
        ' one PerformStep per outer row moves it toward that end.
        Main_Form.ToolStripProgressBar1.Minimum = 0
        Main_Form.ToolStripProgressBar1.Value = 0
        i = 0

        ' t indexes the history row being refreshed; the row set does not change during the loop.
        For t As Integer = 0 To Main_Form.Table_PES_Players_Database_2014.Rows.Count - 1
            ' a drives the inner scan. b, c and d each hold a view position returned by Find and
            ' are read only on the line right after they are set.
            Dim a As Integer
            Dim b As Integer
            Dim c As Integer
            Dim d As Integer
            ' The row count is the same on every pass because the loop neither adds nor removes
            ' rows, so Maximum keeps one value throughout.
            Main_Form.ToolStripProgressBar1.Maximum = Main_Form.Table_PES_Players_Database_2014.Rows.Count
            'Search player ID in PES2014 Table Player
            For a = 0 To Main_Form.Table_Players_2014.Rows.Count - 1
                ' IDs are compared as late-bound Objects. The scan does not stop at the first hit:
                ' if two player rows share an ID, both are applied, the later row's values win and
                ' Update rises by 2 in that run.
                If Main_Form.Table_PES_Players_Database_2014.Rows(t)("ID") = Main_Form.Table_Players_2014.Rows(a)("ID") Then


                    ' Example: ID 65534 takes this branch, while 65535 and higher go to the Else
                    ' branch, which keeps Real_Name and sets Fake to True.
                    If Main_Form.Table_PES_Players_Database_2014.Rows(t)("ID") < 65535 Then
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("Name") = Main_Form.Table_Players_2014.Rows(a)("Name")
                        ' Real_Name is emptied only in this branch; the other branch leaves it as
                        ' it was.
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("Real_Name") = ""
                        'Nationality
                        If Main_Form.Table_Players_2014.Rows(a)("Nationality") > 4096 Then
                            ' Codes above 4096 are reduced by 4096 before the lookup, so 4102
                            ' finds the nationality row with ID 6. A code of exactly 4096 is not
                            ' reduced and is looked up as 4096. Find returns -1 when no row has
                            ' that ID, and indexing the view with -1 throws, which ends the merge
                            ' before the CSV is written.
                            b = dv_nat.Find(Main_Form.Table_Players_2014.Rows(a)("Nationality") - 4096)
                            Current_nat = CStr(dv_nat(b)("Name_English"))
                        Else
                            c = dv_nat.Find(Main_Form.Table_Players_2014.Rows(a)("Nationality"))
                            Current_nat = CStr(dv_nat(c)("Name_English"))
                        End If
                        ' The column receives the English name text, not the numeric code.
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("Nationality") = Current_nat


                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("Age") = Main_Form.Table_Players_2014.Rows(a)("Age")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("Height") = Main_Form.Table_Players_2014.Rows(a)("Height")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("Weight") = Main_Form.Table_Players_2014.Rows(a)("Weight")
                        ' The history row's Position comes from the player's Registered_Position
                        ' column.
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("Position") = Main_Form.Table_Players_2014.Rows(a)("Registered_Position")
                        ' Fake is False for IDs below 65535 and True in the Else branch.
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("Fake") = False

                        ' Update counts matches across runs: each merge adds one for every player
                        ' row with this ID.
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("Update") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("Update") + 1

                        ' Assigning each column its own value leaves First_Name and the
                        ' older-version columns unchanged. In this block only PES2014_2.00
                        ' receives a new value.
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("First_Name") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("First_Name")

                        'Save Current PES2008
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2008_1.0") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2008_1.0")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2008_1.1") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2008_1.1")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2008_1.2") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2008_1.2")

                        'Save Current PES2009
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2009_1.0") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2009_1.0")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2009_1.1") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2009_1.1")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2009_1.2") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2009_1.2")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2009_1.3") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2009_1.3")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2009_1.4") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2009_1.4")

                        'Save Current PES2010
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.0") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.0")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.1") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.1")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.2") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.2")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.3") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.3")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.4") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.4")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.5") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.5")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.6") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.6")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.7") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.7")

                        'Save Current PES2011
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2011_0.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2011_0.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2011_1.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2011_1.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2011_2.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2011_2.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2011_7.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2011_7.00")

                        'Save Current PES2012
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2012_0.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2012_0.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2012_1.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2012_1.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2012_2.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2012_2.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2012_3.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2012_3.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2012_4.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2012_4.00")

                        'Save Current PEs2013
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2013_0.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2013_0.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2013_2.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2013_2.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2013_3.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2013_3.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2013_4.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2013_4.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2013_5.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2013_5.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2013_6.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2013_6.00")

                        'Save Current PEs2014
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2014_0.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2014_0.00")
                        ' Sets PES2014_2.00 to True for every matched row. Rows without a match
                        ' keep whatever value they held before.
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2014_2.00") = True


                    Else

                        ' Copies the same fields as the branch above, but keeps Real_Name and
                        ' marks the row Fake.
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("Name") = Main_Form.Table_Players_2014.Rows(a)("Name")
                        'Nationality
                        If Main_Form.Table_Players_2014.Rows(a)("Nationality") > 4096 Then
                            ' Applies the same reduction as the first branch: a code of 4100 finds
                            ' ID 4, and a missing ID makes Find return -1, so the indexing throws.
                            d = dv_nat.Find(Main_Form.Table_Players_2014.Rows(a)("Nationality") - 4096)
                            Current_nat = CStr(dv_nat(d)("Name_English"))
                        Else
                            c = dv_nat.Find(Main_Form.Table_Players_2014.Rows(a)("Nationality"))
                            Current_nat = CStr(dv_nat(c)("Name_English"))
                        End If
                        ' As in the first branch, the Nationality column receives the English
                        ' name, not the code.
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("Nationality") = Current_nat
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("Age") = Main_Form.Table_Players_2014.Rows(a)("Age")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("Height") = Main_Form.Table_Players_2014.Rows(a)("Height")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("Weight") = Main_Form.Table_Players_2014.Rows(a)("Weight")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("Position") = Main_Form.Table_Players_2014.Rows(a)("Registered_Position")
                        ' Fake is True only for matched rows with an ID at or above 65535.
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("Fake") = True


                        ' Counts this match exactly as the first branch does, so duplicate player
                        ' IDs add more than one here too.
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("Update") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("Update") + 1

                        ' These self-assignments leave First_Name and every earlier-version column
                        ' as they were; only the flag below changes.
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("First_Name") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("First_Name")

                        'Save Current PES2008
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2008_1.0") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2008_1.0")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2008_1.1") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2008_1.1")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2008_1.2") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2008_1.2")

                        'Save Current PES2009
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2009_1.0") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2009_1.0")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2009_1.1") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2009_1.1")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2009_1.2") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2009_1.2")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2009_1.3") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2009_1.3")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2009_1.4") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2009_1.4")

                        'Save Current PES2010
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.0") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.0")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.1") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.1")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.2") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.2")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.3") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.3")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.4") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.4")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.5") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.5")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.6") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.6")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.7") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2010_1.7")

                        'Save Current PES2011
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2011_0.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2011_0.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2011_1.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2011_1.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2011_2.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2011_2.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2011_7.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2011_7.00")

                        'Save Current PES2012
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2012_0.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2012_0.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2012_1.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2012_1.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2012_2.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2012_2.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2012_3.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2012_3.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2012_4.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2012_4.00")

                        'Save Current PEs2013
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2013_0.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2013_0.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2013_2.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2013_2.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2013_3.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2013_3.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2013_4.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2013_4.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2013_5.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2013_5.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2013_6.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2013_6.00")

                        'Save Current PEs2014
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2014_0.00") = Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2014_0.00")
                        ' Gives the same True flag as the first branch, so PES2014_2.00 does not
                        ' separate the two ID ranges; Fake does.
                        Main_Form.Table_PES_Players_Database_2014.Rows(t)("PES2014_2.00") = True
                    End If
                End If
            Next
            ' Steps once per history row, whether zero, one or several player rows matched.
            Main_Form.ToolStripProgressBar1.PerformStep()
        Next
        ' Writes the whole table, including unmatched rows, to Konami_Players_DB_2014_2.00.csv in
        ' Ressources\DB under the application's startup folder. The call passes "ID" as its second
        ' argument, ";" as the separator and UTF-8 encoding. Because it runs only after the loop,
        ' a failed nationality lookup leaves the file as it was.
        Export_Datatable_To_CSV(Main_Form.Table_PES_Players_Database_2014, "ID", Application.StartupPath & "\Ressources\DB\Konami_Players_DB_2014_2.00.csv", ";", Encoding.UTF8)
    End Sub

#End Region


End Class
