' These routines fold one game edition's team list into the master team table held on Main_Form.
' Four of them pair every master row with every row of an edition table by team ID. Each match
' clears or recomputes Fake, adds one to Update and sets that edition's flag column. All but the
' first also refresh the country name from a nationality table. Each of these four then exports
' the whole master table to a CSV under Ressources\DB named for the edition.
' Merge_Teams_DB_2009_bis instead appends 2009 teams that are missing from the master table and
' writes a text report of them; since every routine edits the same master table, results build up
' across calls in the order they run.
Imports System.IO
Imports Be.Windows.Forms
Imports System.Text
Imports PES2014Lib
Imports System.Data

Partial Public Class PES_DB_2014_Form
    Inherits PESLib.Player.FormExtended

#Region "Menu Tools"


#Region "Menu_Merge"

    ''' <summary>
    ''' Marks each master team whose ID appears as IDTeam in Table_Teams_2012: Fake becomes False,
    ''' Update rises and PES2012_0.00 becomes True, while Country is left as it was. The result goes
    ''' to Konami_Teams_DB_2012_0.00.csv with semicolons and UTF-8. Matching is a full nested scan,
    ''' so the work grows as master rows times edition rows.
    ''' </summary>
    Private Sub Merge_Teams_DB_2012()
        '31/05/2014

        With Main_Form
            ' Resets the shared status-bar progress bar so an earlier merge's position does not
            ' carry over; Maximum is set inside the loop from the master row count.
            .ToolStripProgressBar1.Minimum = 0
            .ToolStripProgressBar1.Value = 0

            Dim nb_rows As Integer
            Dim nb_modif As Integer = 0
            Dim id_row_2012 As Integer = 0

            For id_row_2014 As Integer = 0 To .Table_PES_Teams_Database_2014.Rows.Count - 1

                .ToolStripProgressBar1.Maximum = .Table_PES_Teams_Database_2014.Rows.Count

                For id_row_2012 = 0 To .Table_Teams_2012.Rows.Count - 1

                    ' Both sides are Objects compared late-bound, so an ID stored as a number on
                    ' one side and as text on the other can still match when the values convert
                    ' equal.
                    If .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("ID") = .Table_Teams_2012.Rows(id_row_2012).Item("IDTeam") Then

                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("Fake") = False
                        ' Update counts matches, not editions: if an IDTeam appears twice in the
                        ' edition table, the same master row is hit twice and a value of 3 becomes
                        ' 5 instead of 4.
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("Update") += 1

                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2008_1.0") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2008_1.0")
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2009_1.0") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2009_1.0")
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2010_1.00") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2010_1.00")
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2011_0.00") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2011_0.00")

                        ' This edition's flag is the one edition column this method sets; the
                        ' columns above keep whatever earlier merges stored.
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2012_0.00") = True
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2012_4.00") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2012_4.00")
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2014_0.00") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2014_0.00")
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2014_6.00") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2014_6.00")
                    End If

                Next
                ' Steps once per master row, match or not, so the bar tracks the outer loop only.
                .ToolStripProgressBar1.PerformStep()
            Next

            'Fin de la requete

            Export_Datatable_To_CSV(.Table_PES_Teams_Database_2014, "ID", Application.StartupPath & "\Ressources\DB\" & "Konami_Teams_DB_2012_0.00.csv", ";", System.Text.Encoding.UTF8)
        End With

    End Sub

    ''' <summary>
    ''' Same matching as Merge_Teams_DB_2012, but also rewrites Country from Table_Nationalites_2013
    ''' and sets PES2012_4.00. It exports to Konami_Teams_DB_2012_4.00.csv.
    ''' </summary>
    Private Sub Merge_Teams_DB_2012_4()
        '31/05/2014

        With Main_Form
            .ToolStripProgressBar1.Minimum = 0
            .ToolStripProgressBar1.Value = 0

            Dim nb_rows As Integer
            Dim nb_modif As Integer = 0
            Dim id_row_2012 As Integer = 0
            Dim dvv As DataView

            For id_row_2014 As Integer = 0 To .Table_PES_Teams_Database_2014.Rows.Count - 1
                .ToolStripProgressBar1.Maximum = .Table_PES_Teams_Database_2014.Rows.Count
                For id_row_2012 = 0 To .Table_Teams_2012.Rows.Count - 1

                    If .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("ID") = .Table_Teams_2012.Rows(id_row_2012).Item("IDTeam") Then
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("Fake") = False

                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("Fake") = False

                        'Update Nationality

                        dvv = New DataView(.Table_Nationalites_2013)
                        dvv.Sort = "ID"
                        ' The country code comes from Table_Teams_Manager_2012 at the same row
                        ' index as the matched Table_Teams_2012 row, so both tables must list
                        ' teams in the same order. Find depends on the Sort on ID set just above
                        ' and returns a position in the sorted view.
                        Dim foundRows As Integer = dvv.Find(.Table_Teams_Manager_2012.Rows(id_row_2012).Item("Country"))
                        ' -1 means the code has no entry in the nationality table. The team is
                        ' then labelled NATION FREE rather than keeping its previous country.
                        If foundRows = -1 Then
                            .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("Country") = "NATION FREE"
                        Else
                            ' The position from Find indexes the sorted view, not the underlying
                            ' table, which is why the name is read through dvv.Item.
                            .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("Country") = dvv.Item(foundRows).Item("Name_English").ToString
                        End If

                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("Update") += 1

                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2008_1.0") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2008_1.0")
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2009_1.0") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2009_1.0")
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2010_1.00") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2010_1.00")
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2011_0.00") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2011_0.00")
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2012_0.00") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2012_0.00")

                        ' Only this edition's flag is forced True; the other edition columns keep
                        ' their stored values.
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2012_4.00") = True
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2014_0.00") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2014_0.00")
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2014_6.00") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2014_6.00")
                    End If

                Next
                .ToolStripProgressBar1.PerformStep()
            Next

            'Fin de la requete

            Export_Datatable_To_CSV(.Table_PES_Teams_Database_2014, "ID", Application.StartupPath & "\Ressources\DB\" & "Konami_Teams_DB_2012_4.00.csv", ";", System.Text.Encoding.UTF8)
        End With

    End Sub

    ''' <summary>
    ''' Matches master rows against Table_Teams_2014 by ID on both sides and takes the country code
    ''' from Table_Teams_Manager_2014 at the same row index. It sets PES2014_0.00. It writes
    ''' Konami_Teams_DB_2014_0.00.csv, the same file Merge_Teams_DB_2014 writes, so whichever runs
    ''' later decides its contents.
    ''' </summary>
    Private Sub Merge_Teams_DB_2013()
        '31/05/2014

        With Main_Form
            .ToolStripProgressBar1.Minimum = 0
            .ToolStripProgressBar1.Value = 0

            Dim nb_rows As Integer
            Dim nb_modif As Integer = 0
            Dim id_row_2013 As Integer = 0
            Dim dvv As DataView

            For id_row_2014 As Integer = 0 To .Table_PES_Teams_Database_2014.Rows.Count - 1

                .ToolStripProgressBar1.Maximum = .Table_PES_Teams_Database_2014.Rows.Count

                For id_row_2013 = 0 To .Table_Teams_2014.Rows.Count - 1

                    If .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("ID") = .Table_Teams_2014.Rows(id_row_2013).Item("ID") Then
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("Fake") = False
                        'Update Nationality

                        dvv = New DataView(.Table_Nationalites_2013)
                        dvv.Sort = "ID"
                        ' As in the 2012 merge, this relies on Table_Teams_Manager_2014 being
                        ' row-aligned with Table_Teams_2014; a shifted row would give a team
                        ' another team's country.
                        Dim foundRows As Integer = dvv.Find(.Table_Teams_Manager_2014.Rows(id_row_2013).Item("Country"))
                        If foundRows = -1 Then
                            .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("Country") = "NATION FREE"
                        Else
                            .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("Country") = dvv.Item(foundRows).Item("Name_English").ToString
                        End If
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("Update") += 1

                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2008_1.0") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2008_1.0")
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2009_1.0") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2009_1.0")
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2010_1.00") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2010_1.00")
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2011_0.00") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2011_0.00")
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2012_0.00") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2012_0.00")
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2012_4.00") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2012_4.00")

                        ' The edition flag this method sets; the following column is left
                        ' unchanged.
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2014_0.00") = True
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2014_6.00") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2014_6.00")
                    End If

                Next
                .ToolStripProgressBar1.PerformStep()
            Next

            'Fin de la requete

            Export_Datatable_To_CSV(.Table_PES_Teams_Database_2014, "ID", Application.StartupPath & "\Ressources\DB\" & "Konami_Teams_DB_2014_0.00.csv", ";", System.Text.Encoding.UTF8)
        End With

    End Sub

    ''' <summary>
    ''' Works exactly like Merge_Teams_DB_2013, except that the flag set is PES2014_6.00 and the
    ''' export goes to Konami_Teams_DB_2014_6.00.csv.
    ''' </summary>
    Private Sub Merge_Teams_DB_2013_6()
        '31/05/2014

        With Main_Form
            .ToolStripProgressBar1.Minimum = 0
            .ToolStripProgressBar1.Value = 0

            Dim nb_rows As Integer
            Dim nb_modif As Integer = 0
            Dim id_row_2013 As Integer = 0
            Dim dvv As DataView

            For id_row_2014 As Integer = 0 To .Table_PES_Teams_Database_2014.Rows.Count - 1

                .ToolStripProgressBar1.Maximum = .Table_PES_Teams_Database_2014.Rows.Count

                For id_row_2013 = 0 To .Table_Teams_2014.Rows.Count - 1

                    If .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("ID") = .Table_Teams_2014.Rows(id_row_2013).Item("ID") Then
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("Fake") = False

                        'Update Nationality

                        dvv = New DataView(.Table_Nationalites_2013)
                        dvv.Sort = "ID"
                        Dim foundRows As Integer = dvv.Find(.Table_Teams_Manager_2014.Rows(id_row_2013).Item("Country"))
                        If foundRows = -1 Then
                            .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("Country") = "NATION FREE"
                        Else
                            .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("Country") = dvv.Item(foundRows).Item("Name_English").ToString
                        End If

                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("Update") += 1

                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2008_1.0") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2008_1.0")
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2009_1.0") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2009_1.0")
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2010_1.00") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2010_1.00")
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2011_0.00") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2011_0.00")
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2012_0.00") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2012_0.00")
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2012_4.00") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2012_4.00")
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2014_0.00") = .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2014_0.00")

                        ' The single edition flag this method sets True.
                        .Table_PES_Teams_Database_2014.Rows(id_row_2014).Item("PES2014_6.00") = True

                    End If

                Next
                .ToolStripProgressBar1.PerformStep()
            Next

            'Fin de la requete

            Export_Datatable_To_CSV(.Table_PES_Teams_Database_2014, "ID", Application.StartupPath & "\Ressources\DB\" & "Konami_Teams_DB_2014_6.00.csv", ";", System.Text.Encoding.UTF8)
        End With

    End Sub

    ''' <summary>
    ''' The loop names are shifted here: id_row_2015 walks the master table and id_row_2014 walks
    ''' Table_Teams_2014. Country comes straight from the matched Table_Teams_2014 row, so no
    ''' separate manager table has to be aligned with it.
    ''' </summary>
    Private Sub Merge_Teams_DB_2014()
        '05/05/2014,09/06/2014
        With Main_Form
            .ToolStripProgressBar1.Minimum = 0
            .ToolStripProgressBar1.Value = 0

            Dim nb_rows As Integer
            Dim nb_modif As Integer = 0
            Dim id_row_2014 As Integer = 0
            Dim dvv As DataView

            For id_row_2015 As Integer = 0 To .Table_PES_Teams_Database_2014.Rows.Count - 1

                .ToolStripProgressBar1.Maximum = .Table_PES_Teams_Database_2014.Rows.Count

                For id_row_2014 = 0 To .Table_Teams_2014.Rows.Count - 1

                    If .Table_PES_Teams_Database_2014.Rows(id_row_2015).Item("ID") = .Table_Teams_2014.Rows(id_row_2014).Item("ID") Then
                        ' Unlike the other merges, Fake is taken from the edition row instead of
                        ' being forced to False: a team the option file holds unlicensed is fake.
                        .Table_PES_Teams_Database_2014.Rows(id_row_2015).Item("Fake") = Not .Table_Teams_2014.Rows(id_row_2014).Item("Licensed")

                        ' Uses Table_Nationalites_2014 rather than the 2013 table used by the
                        ' other merges, so country codes are resolved against this edition's list.
                        dvv = New DataView(.Table_Nationalites_2014)
                        dvv.Sort = "ID"
                        ' Find needs the ID sort just applied; a code missing from the list falls
                        ' through to NATION FREE below.
                        Dim foundRows As Integer = dvv.Find(.Table_Teams_2014.Rows(id_row_2014).Item("Country"))
                        If foundRows = -1 Then
                            .Table_PES_Teams_Database_2014.Rows(id_row_2015).Item("Country") = "NATION FREE"
                        Else
                            .Table_PES_Teams_Database_2014.Rows(id_row_2015).Item("Country") = dvv.Item(foundRows).Item("Name_English").ToString
                        End If

                        ' Every match counts here too, so duplicate IDs in Table_Teams_2014 raise
                        ' Update more than once and the last match sets Fake and Country.
                        .Table_PES_Teams_Database_2014.Rows(id_row_2015).Item("Update") += 1

                        .Table_PES_Teams_Database_2014.Rows(id_row_2015).Item("PES2008_1.0") = .Table_PES_Teams_Database_2014.Rows(id_row_2015).Item("PES2008_1.0")
                        .Table_PES_Teams_Database_2014.Rows(id_row_2015).Item("PES2009_1.0") = .Table_PES_Teams_Database_2014.Rows(id_row_2015).Item("PES2009_1.0")
                        .Table_PES_Teams_Database_2014.Rows(id_row_2015).Item("PES2010_1.00") = .Table_PES_Teams_Database_2014.Rows(id_row_2015).Item("PES2010_1.00")
                        .Table_PES_Teams_Database_2014.Rows(id_row_2015).Item("PES2011_0.00") = .Table_PES_Teams_Database_2014.Rows(id_row_2015).Item("PES2011_0.00")
                        .Table_PES_Teams_Database_2014.Rows(id_row_2015).Item("PES2012_0.00") = .Table_PES_Teams_Database_2014.Rows(id_row_2015).Item("PES2012_0.00")
                        .Table_PES_Teams_Database_2014.Rows(id_row_2015).Item("PES2012_4.00") = .Table_PES_Teams_Database_2014.Rows(id_row_2015).Item("PES2012_4.00")
                        ' This merge touches PES2013_0.00 and PES2013_6.00, which the other merges
                        ' do not use. The master table must contain these columns, or DataRow.Item
                        ' throws an ArgumentException when it is given a name it does not know.
                        .Table_PES_Teams_Database_2014.Rows(id_row_2015).Item("PES2013_0.00") = .Table_PES_Teams_Database_2014.Rows(id_row_2015).Item("PES2013_0.00")
                        .Table_PES_Teams_Database_2014.Rows(id_row_2015).Item("PES2013_6.00") = .Table_PES_Teams_Database_2014.Rows(id_row_2015).Item("PES2013_6.00")
                        ' Sets PES2014_0.00, the same flag Merge_Teams_DB_2013 sets, which also
                        ' shares its output file.
                        .Table_PES_Teams_Database_2014.Rows(id_row_2015).Item("PES2014_0.00") = True
                    End If

                Next

                ' Advances once per master row, after the inner scan over every edition row.
                .ToolStripProgressBar1.PerformStep()
            Next

            'Fin de la requete

            Export_Datatable_To_CSV(.Table_PES_Teams_Database_2014, "ID", Application.StartupPath & "\Ressources\DB\" & "Konami_Teams_DB_2014_0.00.csv", ";", System.Text.Encoding.UTF8)
        End With

    End Sub

    ''' <summary>
    ''' Adds each team of Table_Teams_2009 that has no master row, flags it as a 2009-only team and
    ''' lists it in a report file. It then offers to open that report. Unlike the merges, it exports
    ''' no CSV; the new rows stay in memory on Main_Form.
    ''' </summary>
    Private Sub Merge_Teams_DB_2009_bis()
        '07/03/2014

        With Main_Form
            .ToolStripProgressBar1.Minimum = 0
            .ToolStripProgressBar1.Value = 0

            Dim nb_new_players As Integer
            Dim compteur_new_players As Integer = 0
            Dim path_file As String
            ' A setting of Default puts the report under Docs in the startup folder; any other
            ' value is used as a directory path.
            If Output_Directory = "Default" Then
                path_file = Application.StartupPath & "\Docs\New_Players_2009_1.00.txt"
            Else
                path_file = Output_Directory & "\New_Players_2009_1.00.txt"
            End If

            ' Append is False, so each run replaces the previous report. Encoding.Default writes
            ' in the system code page, not the UTF-8 used by the CSV exports.
            Dim file As StreamWriter = New StreamWriter(path_file, False, System.Text.Encoding.Default)

            'Text

            file.WriteLine("# New Teams List" & vbCrLf & " ")
            file.WriteLine("# " & My.Application.Info.Title.ToString)
            file.WriteLine("# " & My.Application.Info.Version.ToString)
            file.WriteLine("# " & CStr(DateTime.Now))
            file.WriteLine("# Version OF1 : " & DLC_Version_OF2014)
            file.WriteLine("# Version OF2 : " & Version_OF2)
            file.WriteLine(" ")
            file.WriteLine("# *******************")
            file.WriteLine("#ID;Name;Name;Team")
            file.WriteLine("# *******************")
            file.WriteLine(" ")

            Dim dv1 As New DataView(.Table_PES_Teams_Database_2014)
            Dim dt As New DataView(.Table_Teams_2009)
            Dim Current_Table_Row As DataRow
            ' Only positive IDTeam values are considered, so teams with ID 0 or below are never
            ' added.
            dt.RowFilter = "IDTeam >0 "

            ' The count is taken once; rows appended to the master table do not change this view,
            ' which is over Table_Teams_2009.
            nb_new_players = dt.Count

            For i As Integer = 0 To nb_new_players - 1

                .ToolStripProgressBar1.Maximum = nb_new_players
                Dim ms_id As String = dt.Item(i).Item("IDTeam").ToString

                ' The ID is placed in the filter as a quoted literal, and the DataView converts it
                ' to the ID column's type. Because dv1 views the very table this loop appends to,
                ' a team added earlier is found on later passes, so a repeated IDTeam yields one
                ' new row.
                dv1.RowFilter = "ID >0 and ID =  '" & ms_id & "' "

                If dv1.Count = 0 Then
                    Current_Table_Row = .Table_PES_Teams_Database_2014.NewRow

                    Current_Table_Row.Item("ID") = dt.Item(i).Item("IDTeam")
                    ' Index is the row count before Add, which is the zero-based position the row
                    ' will take: with 120 rows the new team gets Index 120 and becomes the 121st
                    ' row.
                    Current_Table_Row.Item("Index") = .Table_PES_Teams_Database_2014.Rows.Count
                    Current_Table_Row.Item("Name") = dt.Item(i).Item("TeamName1")
                    Current_Table_Row.Item("Fake_Name") = ""
                    Current_Table_Row.Item("Abrev") = dt.Item(i).Item("TeamAbrev")
                    ' Update starts at 0 because no merge has matched this team yet; later merges
                    ' add to it.
                    Current_Table_Row.Item("Update") = 0
                    Current_Table_Row.Item("Fake") = False
                    Current_Table_Row.Item("Country") = ""

                    ' New teams are marked as present only in the 2009 edition; running the merges
                    ' afterwards can set their other flags.
                    Current_Table_Row.Item("PES2008_1.0") = False
                    Current_Table_Row.Item("PES2009_1.0") = True
                    Current_Table_Row.Item("PES2010_1.00") = False
                    Current_Table_Row.Item("PES2011_0.00") = False

                    Current_Table_Row.Item("PES2012_0.00") = False
                    Current_Table_Row.Item("PES2012_4.00") = False
                    Current_Table_Row.Item("PES2014_0.00") = False
                    Current_Table_Row.Item("PES2014_6.00") = False

                    ' The row must be added before the next iteration so that dv1's filter sees
                    ' it.
                    .Table_PES_Teams_Database_2014.Rows.Add(Current_Table_Row)

                    ' One line per added team, in ID ; name form. Teams that already exist are not
                    ' written.
                    file.WriteLine(dt.Item(i).Item("IDTeam") & " ; " & dt.Item(i).Item("TeamName1"))
                    compteur_new_players += 1
                End If
                .ToolStripProgressBar1.PerformStep()
            Next

            file.WriteLine(" ")
            ' The footer gives the number of rows actually added, not the number of 2009 teams
            ' scanned.
            file.WriteLine("#" & CStr(compteur_new_players) & " new teams found !")

            ' Closing flushes the writer, so the report is complete on disk before it is offered
            ' for opening.
            file.Close()

            ' The dialog returns a DialogResult whose Yes value is equal to vbYes, which is why
            ' the comparison below works.
            Dim answer As Integer = MessageBox.Show("File with New Teams List has been saved here :" & vbCrLf & vbCrLf & path_file & vbCrLf & vbCrLf & "Do you want to open it now ?", "Error(s)found", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk)

            If (answer = vbYes) Then
                Dim File_List As New Process
                ' When the start info holds only a file path, the file opens in the application
                ' associated with its extension, here .txt.
                File_List.StartInfo.FileName = path_file
                File_List.Start()
            End If

        End With
    End Sub
#End Region
#End Region
End Class
