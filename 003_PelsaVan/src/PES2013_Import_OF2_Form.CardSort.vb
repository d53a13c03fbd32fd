' Lists the names of players that have a chosen capability flag, and fills a selector with English
' nationality names, both read from tables owned by Main_Form. TriJoueursParCapaciteSpec turns an
' integer index into a boolean column name. It builds a DataView over Table_Players_2013, keeps it
' in the form's vue_triee field, and copies the "Nom" value of each matching row into
' ToolStripListPlayer. AfficherNationalitesOF1 reads rows of Table_Nationalites_2013 by position
' into ToolStripComboSelec, up to the count held in NB_Nationalities_DB_2013. Both methods clear
' their control before filling it, so calling them again replaces the contents.
Imports System.Windows.Forms.Design
Imports System.Drawing.Drawing2D


Imports ComponentFactory.Krypton.Toolkit

Partial Public Class PES2013_Import_OF2_Form
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The index picks one boolean column: 0 to 17 select P01 to P18, 18 to 20 select
    ''' Passesanscontrole, Exterieur and ToucheLongue, and 21 to 43 select S04 to S26. For example,
    ''' index 10 gives P11 and index 25 gives S08. An index outside 0 to 43 matches no Case, so the
    ''' list is left empty after the clear.
    ''' </summary>
    Private Sub TriJoueursParCapaciteSpec(ByVal IndexCap As Integer)


        ' Clearing happens before any filtering, so a new capability choice replaces the previous
        ' names instead of adding to them.
        ToolStripListPlayer.Items.Clear()


        ' A fresh view is built on every call, and the reference in vue_triee is replaced, so
        ' nothing from an earlier filter carries over. No Sort is set, so names appear in the
        ' underlying table's row order.
        vue_triee = New DataView(Main_Form.Table_Players_2013)


        ' Every branch has the same shape and differs only in the column named in the filter.
        ' Adding a capability means adding a Case with its column name.
        Select Case IndexCap

            Case 0
                ' The filter keeps only rows with a positive PlayerID whose flag column is True,
                ' so rows with an ID of zero or less never appear. A null flag does not compare
                ' equal to True and is filtered out.
                vue_triee.RowFilter = "PlayerID >0 and P01 = True"
                ' Count is read after RowFilter is assigned, so it is the number of matching rows,
                ' and a capability nobody has gives zero passes.
                For i As Integer = 0 To vue_triee.Count - 1
                    ' vue_triee(i) is the i-th row of the filtered view, not of the table, so
                    ' positions refer to matching players only.
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 1
                vue_triee.RowFilter = "PlayerID >0 and P02 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 2
                vue_triee.RowFilter = "PlayerID >0 and P03 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next


            Case 3
                vue_triee.RowFilter = "PlayerID >0 and P04 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next


            Case 4
                vue_triee.RowFilter = "PlayerID >0 and P05 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next


            Case 5
                vue_triee.RowFilter = "PlayerID >0 and P06 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next


            Case 6
                vue_triee.RowFilter = "PlayerID >0 and P07 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next


            Case 7
                vue_triee.RowFilter = "PlayerID >0 and P08 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next


            Case 8
                vue_triee.RowFilter = "PlayerID >0 and P09 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next


            Case 9
                vue_triee.RowFilter = "PlayerID >0 and P10 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 10
                vue_triee.RowFilter = "PlayerID >0 and P11 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 11
                ' The trailing space inside the filter string is ignored by the DataView
                ' expression parser, as in the other cases that end with one.
                vue_triee.RowFilter = "PlayerID >0 and P12 = True "
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 12
                vue_triee.RowFilter = "PlayerID >0 and P13 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 13
                vue_triee.RowFilter = "PlayerID >0 and P14 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 14
                vue_triee.RowFilter = "PlayerID >0 and P15 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 15
                vue_triee.RowFilter = "PlayerID >0 and P16 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 16
                vue_triee.RowFilter = "PlayerID >0 and P17 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 17
                vue_triee.RowFilter = "PlayerID >0 and P18 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next


            Case 18
                ' From index 18 on, the mapping leaves the numbered P columns and uses three
                ' columns with their own names.
                vue_triee.RowFilter = "PlayerID >0 and Passesanscontrole = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 19
                vue_triee.RowFilter = "PlayerID >0 and Exterieur = True "
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 20
                vue_triee.RowFilter = "PlayerID >0 and ToucheLongue = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 21
                ' The S columns start at S04, so the S number equals the index minus 17: index 21
                ' gives S04 and index 43 gives S26.
                vue_triee.RowFilter = "PlayerID >0 and S04 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 22
                vue_triee.RowFilter = "PlayerID >0 and S05 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 23
                vue_triee.RowFilter = "PlayerID >0 and S06 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next
            Case 24
                vue_triee.RowFilter = "PlayerID >0 and S07 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 25
                vue_triee.RowFilter = "PlayerID >0 and S08 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next
            Case 26
                vue_triee.RowFilter = "PlayerID >0 and S09 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next
            Case 27
                vue_triee.RowFilter = "PlayerID >0 and S10 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 28
                vue_triee.RowFilter = "PlayerID >0 and S11 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 29
                vue_triee.RowFilter = "PlayerID >0 and S12 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 30
                vue_triee.RowFilter = "PlayerID >0 and S13 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 31
                vue_triee.RowFilter = "PlayerID >0 and S14 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 32
                vue_triee.RowFilter = "PlayerID >0 and S15 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 33
                vue_triee.RowFilter = "PlayerID >0 and S16 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 34
                vue_triee.RowFilter = "PlayerID >0 and S17 = True "
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 35
                vue_triee.RowFilter = "PlayerID >0 and S18 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 36
                ' Same pattern as the other S cases: index 36 minus 17 gives column S19.
                vue_triee.RowFilter = "PlayerID >0 and S19 = True"

                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 37
                vue_triee.RowFilter = "PlayerID >0 and S20 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 38
                vue_triee.RowFilter = "PlayerID >0 and S21 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next
            Case 39
                vue_triee.RowFilter = "PlayerID >0 and S22 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 40
                vue_triee.RowFilter = "PlayerID >0 and S23 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 41
                vue_triee.RowFilter = "PlayerID >0 and S24 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

            Case 42
                vue_triee.RowFilter = "PlayerID >0 and S25 = True "
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next
            ' Highest index handled. Anything above 43 falls out of the Select with the list
            ' already cleared.
            Case 43
                vue_triee.RowFilter = "PlayerID >0 and S26 = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i)("Nom"))
                Next

        End Select

    End Sub

    ''' <summary>
    ''' Fills the nationality combo with one English name per row, taking rows in table order from
    ''' position 0. It relies on NB_Nationalities_DB_2013 being no larger than the number of rows in
    ''' Table_Nationalites_2013.
    ''' </summary>
    Private Sub AfficherNationalitesOF1()


        ' Clearing first stops repeated calls from duplicating the names already in the combo.
        ToolStripComboSelec.Items.Clear()
        ' The upper bound comes from NB_Nationalities_DB_2013, not from Rows.Count. A count of
        ' zero adds nothing, and a count above the row total makes Rows(i) throw once i passes the
        ' last row.
        For i As Integer = 0 To NB_Nationalities_DB_2013 - 1
            ' Items are added in row order, so item position i in the combo matches row i of
            ' Table_Nationalites_2013. Code that maps a selection back to a row by index depends
            ' on this order.
            ToolStripComboSelec.Items.Add(Main_Form.Table_Nationalites_2013.Rows(i).Item("Name_English"))
        Next i

    End Sub


End Class
