' Merges the matched 2013 player rows into the 2013 players database table and saves that table as
' a CSV file. Merge_DB2013 pairs each database row with player rows whose PlayerID equals its ID.
' For each pair it copies name and physical fields and resolves the nationality code to an English
' name through a DataView over the nationality table. It then sets the row's PES2013_6.00 column
' to True. All data comes from Main_Form's tables, which must be loaded before the call, and the
' export runs once after every row has been visited.
Imports System.Text
Imports Microsoft.VisualBasic.PowerPacks.ShapeContainer
Imports PelsaVan.Parametres_Generaux
Imports PelsaVan.ModuleBase
Imports Un4seen.Bass.AddOn.Tags
Imports PES2008Lib
Imports PES2009Lib
Imports PES2010Lib
Imports PES2011Lib
Imports PES2012Lib
Imports PES2013Lib
Imports PES2014Lib
Imports ComponentFactory.Krypton.Toolkit


Partial Public Class PES_DB_2014_Form
    Inherits PESLib.Player.FormExtended


    ''' <summary>
    ''' Nested scan: every database row is compared with every player row, so cost grows as the
    ''' product of the two row counts. There is no exit after a match, so if several player rows
    ''' share one PlayerID, each is applied in turn. The last match's values remain, and Update
    ''' rises once per match: Update 3 with two matching rows ends at 5. Database rows with no
    ''' matching player are left untouched, including their PES2013_6.00 value.
    ''' </summary>
    Private Sub Merge_DB2013()

        ' Holds the resolved English nationality name. Both branches assign it before it is
        ' written, so no value carries over from one matched row to the next.
        Dim Nat As String = ""
        Dim C As Integer

        ' The view must be sorted on ID before Find, which searches the sort key. Find returns -1
        ' when no nationality row has the requested ID, and the following Item(-1) lookup then
        ' throws, stopping the merge before the CSV is written.
        Dim Dv_NatNom As New DataView(Main_Form.Table_Nationalites_2013)
        Dv_NatNom.Sort = "ID"

        '==> Lancement de la progressbar'
        '-----------------------------------------------------------------------------------------------------------------------'
        Main_Form.ToolStripProgressBar1.Minimum = 0
        ' Only Minimum and Value are reset here. Maximum is set inside the loop, and the step size
        ' comes from the bar's existing Step, which this method does not change.
        Main_Form.ToolStripProgressBar1.Value = 0

        C = 0


        ' The outer index walks the target database table; each of its rows is checked against all
        ' player rows below.
        For CurrentI As Integer = 0 To Main_Form.Table_PES_Players_Database_2013.Rows.Count - 1


            ' Maximum is reassigned the same row count on every outer pass, because this method
            ' adds and removes no rows.
            Main_Form.ToolStripProgressBar1.Maximum = Main_Form.Table_PES_Players_Database_2013.Rows.Count


            For CurrentJ As Integer = 0 To Main_Form.Table_Players_2013.Rows.Count - 1

                ' Rows are paired when database ID equals player PlayerID, both read as Object
                ' cells and compared with late-bound equality. Once matched, IDs below 65535 take
                ' the first branch and are marked not Fake; IDs of 65535 or above take the second
                ' branch, so ID 70000 ends up with Fake set to True.
                If Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("ID") = Main_Form.Table_Players_2013.Rows(CurrentJ)("PlayerID") Then


                    '------------------------------------'
                    ' 1 ere Condition : La Fiche Existe -'
                    '------------------------------------'

                    If Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("ID") < 65535 Then

                        '==> Traitement pour les labels'
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("Name") = Main_Form.Table_Players_2013.Rows(CurrentJ)("Nom")
                        ' Real_Name is cleared only on this branch. Rows with IDs of 65535 and
                        ' above keep whatever Real_Name they already held.
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("Real_Name") = ""


                        ' Nationality codes above 4096 have 4096 removed before the lookup, so
                        ' 4101 is looked up as 5. A code of exactly 4096 is not above the limit
                        ' and is looked up as 4096 itself.
                        If Main_Form.Table_Players_2013.Rows(CurrentJ)("Nationalite") > 4096 Then

                            ' Find returns a position in the sorted view, not in the underlying
                            ' table, which is why the name is read back through the view's Item.
                            Dim Index As Integer = Dv_NatNom.Find(Main_Form.Table_Players_2013.Rows(CurrentJ)("Nationalite") - 4096)
                            Nat = Dv_NatNom.Item(Index)("Name_English")

                        Else
                            '==> Recup du pays dans la table fictives & traduction'
                            Dim Index As Integer = Dv_NatNom.Find(Main_Form.Table_Players_2013.Rows(CurrentJ)("Nationalite"))
                            Nat = Dv_NatNom.Item(Index)("Name_English")

                        End If


                        '==> Remplissage des champs'
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("Nationality") = Nat
                        ' Age, height, weight and registered position are copied unchanged from
                        ' the matched player row into the database columns.
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("Age") = Main_Form.Table_Players_2013.Rows(CurrentJ)("Age")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("Height") = Main_Form.Table_Players_2013.Rows(CurrentJ)("Taille")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("Weight") = Main_Form.Table_Players_2013.Rows(CurrentJ)("Poids")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("Position") = Main_Form.Table_Players_2013.Rows(CurrentJ)("Positionenregistree")
                        ' Fake is False here and True in the other branch; the 65535 ID limit
                        ' alone decides it.
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("Fake") = False
                        ' Update counts how many times the row has been merged. It is read and
                        ' incremented in place, so an empty cell in Update makes the addition
                        ' throw.
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("Update") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("Update") + 1


                        '==> On remplit les autre champs pour blinder le fichier'
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("First_Name") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("First_Name")

                        ' From here down, each version column is assigned its own current value,
                        ' so its content stays as it was. Only the fields above and the
                        ' PES2013_6.00 flag set at the end carry new data.
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2008_1.0") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2008_1.0")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2008_1.1") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2008_1.1")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2008_1.2") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2008_1.2")

                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2009_1.0") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2009_1.0")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2009_1.1") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2009_1.1")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2009_1.2") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2009_1.2")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2009_1.3") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2009_1.3")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2009_1.4") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2009_1.4")

                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.0") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.0")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.1") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.1")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.2") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.2")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.3") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.3")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.4") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.4")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.5") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.5")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.6") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.6")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.7") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.7")


                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2011_0.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2011_0.00")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2011_1.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2011_1.00")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2011_2.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2011_2.00")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2011_7.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2011_7.00")

                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2012_0.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2012_0.00")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2012_1.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2012_1.00")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2012_2.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2012_2.00")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2012_3.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2012_3.00")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2012_4.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2012_4.00")


                        ' Right after these, PES2013_6.00 is set to True, so every matched row is
                        ' flagged in that column when the table is exported.
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2013_0.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2013_0.00")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2013_2.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2013_2.00")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2013_3.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2013_3.00")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2013_4.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2013_4.00")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2013_5.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2013_5.00")


                        '==> Existe'
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2013_6.00") = True




                        '------------------------------------------'
                        ' 2 eme Condition : La fiche n'existe pas -'
                        '------------------------------------------'
                    Else

                        ' Branch for IDs of 65535 and above. It copies the same fields as the
                        ' first branch, except that Real_Name is not cleared and Fake becomes
                        ' True.
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("Name") = Main_Form.Table_Players_2013.Rows(CurrentJ)("Nom")

                        ' Same 4096 offset rule as the first branch: a code of 4200 is looked up
                        ' as 104.
                        If Main_Form.Table_Players_2013.Rows(CurrentJ)("Nationalite") > 4096 Then

                            Dim Index As Integer = Dv_NatNom.Find(Main_Form.Table_Players_2013.Rows(CurrentJ)("Nationalite") - 4096)
                            Nat = Dv_NatNom.Item(Index)("Name_English")

                        Else
                            ' Codes of 4096 and below are looked up unchanged.
                            Dim Index As Integer = Dv_NatNom.Find(Main_Form.Table_Players_2013.Rows(CurrentJ)("Nationalite"))
                            Nat = Dv_NatNom.Item(Index)("Name_English")

                        End If


                        '==> Remplissage des champs'
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("Nationality") = Nat
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("Age") = Main_Form.Table_Players_2013.Rows(CurrentJ)("Age")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("Height") = Main_Form.Table_Players_2013.Rows(CurrentJ)("Taille")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("Weight") = Main_Form.Table_Players_2013.Rows(CurrentJ)("Poids")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("Position") = Main_Form.Table_Players_2013.Rows(CurrentJ)("Positionenregistree")
                        ' True marks matched rows whose ID is 65535 or above.
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("Fake") = True
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("Update") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("Update") + 1


                        '==> On remplit les autre champs pour blinder le fichier'
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("First_Name") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("First_Name")

                        ' These self-assignments again leave every version column as it was.
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2008_1.0") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2008_1.0")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2008_1.1") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2008_1.1")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2008_1.2") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2008_1.2")

                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2009_1.0") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2009_1.0")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2009_1.1") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2009_1.1")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2009_1.2") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2009_1.2")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2009_1.3") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2009_1.3")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2009_1.4") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2009_1.4")

                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.0") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.0")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.1") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.1")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.2") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.2")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.3") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.3")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.4") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.4")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.5") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.5")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.6") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.6")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.7") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2010_1.7")


                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2011_0.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2011_0.00")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2011_1.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2011_1.00")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2011_2.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2011_2.00")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2011_7.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2011_7.00")

                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2012_0.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2012_0.00")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2012_1.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2012_1.00")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2012_2.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2012_2.00")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2012_3.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2012_3.00")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2012_4.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2012_4.00")


                        ' PES2013_6.00 is set to True just below, so both branches flag every
                        ' matched row the same way, whatever its ID.
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2013_0.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2013_0.00")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2013_2.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2013_2.00")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2013_3.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2013_3.00")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2013_4.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2013_4.00")
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2013_5.00") = Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2013_5.00")


                        '==> Existe'
                        Main_Form.Table_PES_Players_Database_2013.Rows(CurrentI)("PES2013_6.00") = True

                    End If


                End If

            Next

            ' One step per database row, whether or not it matched. With 2000 rows and a Step of
            ' 10, the bar is already full after 200 rows, because PerformStep stops at Maximum.
            Main_Form.ToolStripProgressBar1.PerformStep()

        Next

        ' The export runs once after both loops, so the file holds the table with every merge
        ' applied, written with a semicolon separator and UTF-8 encoding. The file path is built
        ' under Application.StartupPath in Ressources\DB.
        Export_Datatable_To_CSV(Main_Form.Table_PES_Players_Database_2013, "ID", Application.StartupPath & "\Ressources\DB\Konami_Players_DB_2013_6.00.csv", ";", Encoding.UTF8)

        Exit Sub


    End Sub

End Class
