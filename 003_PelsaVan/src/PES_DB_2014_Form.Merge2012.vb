' Merges player records from Table_Players_2014 into the Konami players database table held on
' Main_Form, then saves that table as a CSV file. A single method walks every database row and
' searches the whole player table for rows whose PlayerID equals that row's ID. From each match it
' overwrites name, nationality, age, height, weight and position. Nationality codes become English
' names through a DataView over the 2013 nationality table sorted by ID. The progress bar on
' Main_Form moves once per database row, and the export runs only after both loops finish, so the
' file holds every merged row.
Imports PES2014Lib.DBKonami_2014

Imports PESLib.Player

Imports FileIO = Microsoft.VisualBasic.FileIO

Partial Public Class PES_DB_2014_Form
    Inherits FormExtended

    ''' <summary>
    ''' Works only on the tables shared through Main_Form, so they must be filled before this runs.
    ''' The match is a nested scan with no early exit, so the cost is database rows times player
    ''' rows. If a PlayerID occurs several times in Table_Players_2014, its database row is merged
    ''' once per occurrence. The last occurrence's values are kept, and Update rises once for each
    ''' occurrence.
    ''' </summary>
    Private Sub Merge_DB2012()
        Dim Nationalite As String
        Dim Index_Column As Integer
        ' Sorting the view on ID is what lets View.Find below search that column. Find returns a
        ' position inside this sorted view, which is why the name is read back through View(...)
        ' and not through the underlying table.
        Dim View As New DataView(Main_Form.Table_Nationalites_2013)
        View.Sort = "ID"

        ' Resets the bar before the merge so that a run after an earlier one starts from zero.
        Main_Form.ToolStripProgressBar1.Minimum = 0
        Main_Form.ToolStripProgressBar1.Value = 0

        Dim Index As Integer = 0

        For Index = 0 To Main_Form.Table_PES_Players_Database_2014.Rows.Count - 1
            ' The maximum equals the database row count, matching the single PerformStep made at
            ' the end of each outer pass. It is set again on every pass, always to the same value.
            Main_Form.ToolStripProgressBar1.Maximum = Main_Form.Table_PES_Players_Database_2014.Rows.Count
            For Index_Column = 0 To Main_Form.Table_Players_2014.Rows.Count - 1

                ' Both items are read as Object and compared through late binding. Only rows whose
                ' database ID equals the player's PlayerID are touched; every other database row
                ' keeps all its values.
                If Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("ID") = Main_Form.Table_Players_2014.Rows(Index_Column).Item("PlayerID") Then

                    ' Splits the merge on the ID value. IDs below 65535 are stored with Fake =
                    ' False and Real_Name cleared. IDs of 65535 and up take the Else branch, which
                    ' sets Fake = True and leaves Real_Name as it was. For example, 65534 goes
                    ' here and 65535 goes to the Else branch.
                    If Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("ID") < 65535 Then
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("Name") = Main_Form.Table_Players_2014.Rows(Index_Column).Item("Nom")

                        ' Real_Name is emptied only in this branch, so any earlier value is lost
                        ' for these IDs.
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("Real_Name") = ""


                        ' Codes above 4096 have 4096 subtracted before the lookup, so 4100 looks
                        ' up nationality ID 4. A code of exactly 4096 is not greater, so it is
                        ' looked up unchanged as 4096.
                        If Main_Form.Table_Players_2014.Rows(Index_Column).Item("Nationalite") > 4096 Then
                            Dim tempindex As Integer = View.Find((Main_Form.Table_Players_2014.Rows(Index_Column).Item("Nationalite") - 4096))
                            Nationalite = View(tempindex).Item("Name_English")
                        Else
                            Dim FifaGlobalnationnum5 As Integer = View.Find(Main_Form.Table_Players_2014.Rows(Index_Column).Item("Nationalite"))
                            Nationalite = View(FifaGlobalnationnum5).Item("Name_English")
                        End If

                        ' Stores the English name as text, not the numeric code, so the database
                        ' row no longer carries the original code.
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("Nationality") = Nationalite


                        ' The source columns Taille, Poids and Positionenregistree feed Height,
                        ' Weight and Position. The values are copied as they are, with no
                        ' conversion.
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("Age") = Main_Form.Table_Players_2014.Rows(Index_Column).Item("Age")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("Height") = Main_Form.Table_Players_2014.Rows(Index_Column).Item("Taille")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("Weight") = Main_Form.Table_Players_2014.Rows(Index_Column).Item("Poids")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("Position") = Main_Form.Table_Players_2014.Rows(Index_Column).Item("Positionenregistree")
                        ' Marks IDs below 65535 as not fake, overwriting whatever the row held
                        ' before.
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("Fake") = False
                        ' Update counts merges: each match adds one to the stored value, so it
                        ' reflects how many times this row has been merged, including repeats
                        ' within one run.
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("Update") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("Update") + 1

                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("First_Name") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("First_Name")

                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2008_1.0") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2008_1.0")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2008_1.1") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2008_1.1")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2008_1.2") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2008_1.2")

                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2009_1.0") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2009_1.0")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2009_1.1") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2009_1.1")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2009_1.2") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2009_1.2")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2009_1.3") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2009_1.3")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2009_1.4") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2009_1.4")

                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.0") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.0")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.1") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.1")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.2") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.2")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.3") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.3")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.4") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.4")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.5") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.5")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.6") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.6")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.7") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.7")

                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2011_0.00") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2011_0.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2011_1.00") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2011_1.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2011_2.00") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2011_2.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2011_7.00") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2011_7.00")

                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2012_0.00") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2012_0.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2012_1.00") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2012_1.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2012_2.00") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2012_2.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2012_3.00") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2012_3.00")
                        ' Both branches set PES2012_4.00 to True for every matched row. Rows with
                        ' no match keep their previous value, so this column shows which rows this
                        ' merge reached.
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2012_4.00") = True

                    Else

                        ' Mirrors the first branch, with two differences: Real_Name is not cleared
                        ' here, and Fake is set to True. A change to the copied fields must be
                        ' made in both branches.
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("Name") = Main_Form.Table_Players_2014.Rows(Index_Column).Item("Nom")

                        ' Repeats the nationality resolution of the first branch, including the
                        ' 4096 offset. Both copies must be kept identical or the two ID ranges
                        ' will resolve codes differently.
                        If Main_Form.Table_Players_2014.Rows(Index_Column).Item("Nationalite") > 4096 Then
                            Dim tempindex As Integer = View.Find((Main_Form.Table_Players_2014.Rows(Index_Column).Item("Nationalite") - 4096))
                            Nationalite = View(tempindex).Item("Name_English")
                        Else
                            Dim FifaGlobalnationnum5 As Integer = View.Find(Main_Form.Table_Players_2014.Rows(Index_Column).Item("Nationalite"))
                            Nationalite = View(FifaGlobalnationnum5).Item("Name_English")
                        End If

                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("Nationality") = Nationalite


                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("Age") = Main_Form.Table_Players_2014.Rows(Index_Column).Item("Age")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("Height") = Main_Form.Table_Players_2014.Rows(Index_Column).Item("Taille")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("Weight") = Main_Form.Table_Players_2014.Rows(Index_Column).Item("Poids")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("Position") = Main_Form.Table_Players_2014.Rows(Index_Column).Item("Positionenregistree")
                        ' Marks IDs of 65535 and above as fake. This is the only difference from
                        ' the first branch besides Real_Name.
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("Fake") = True
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("Update") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("Update") + 1

                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("First_Name") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("First_Name")

                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2008_1.0") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2008_1.0")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2008_1.1") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2008_1.1")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2008_1.2") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2008_1.2")

                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2009_1.0") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2009_1.0")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2009_1.1") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2009_1.1")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2009_1.2") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2009_1.2")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2009_1.3") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2009_1.3")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2009_1.4") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2009_1.4")

                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.0") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.0")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.1") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.1")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.2") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.2")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.3") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.3")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.4") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.4")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.5") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.5")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.6") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.6")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.7") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2010_1.7")

                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2011_0.00") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2011_0.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2011_1.00") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2011_1.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2011_2.00") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2011_2.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2011_7.00") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2011_7.00")

                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2012_0.00") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2012_0.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2012_1.00") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2012_1.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2012_2.00") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2012_2.00")
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2012_3.00") = Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2012_3.00")
                        ' Marks the row as reached by this merge, the same as in the first branch.
                        Main_Form.Table_PES_Players_Database_2014.Rows(Index).Item("PES2012_4.00") = True

                    End If

                End If
            Next

            ' Advances the bar once per database row, whether or not that row found a match, so
            ' progress tracks the outer loop only.
            Main_Form.ToolStripProgressBar1.PerformStep()
        Next

        ' Writes the whole merged table, matched and unmatched rows alike, to Ressources\DB under
        ' the application folder. The file uses a semicolon separator and UTF-8 encoding. If an
        ' exception stops either loop, this line is never reached and no file is written.
        ModuleBase.Export_Datatable_To_CSV(Main_Form.Table_PES_Players_Database_2014, "ID", Application.StartupPath & "\Ressources\DB\Konami_Players_DB_2012_4.00.csv", ";", System.Text.Encoding.UTF8)
    End Sub

End Class
