''' <summary>
''' Lets the user pick one of many in-memory tables held by Main_Form and view it in a single
''' DataGridView. Every radio button has its own CheckedChanged handler with the same two-branch
''' shape. When the button becomes checked, it is drawn in bold 9-point Arial and the grid is
''' rebound to that button's table. When it becomes unchecked, its font goes back to the form's
''' font. The grid's DataSource is the only state the handlers share, so the last checked button
''' decides what is shown. Handlers are attached by their Handles clauses, so their order in the
''' class has no effect on behaviour.
''' </summary>
Public Class Show_Tables
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' CheckedChanged fires both when a button gains its check and when it loses it, so this
        ' test separates the newly chosen button from the one being cleared. Without it, the
        ' cleared button would also rebind the grid.
        If RadioButton1.Checked Then
            RadioButton1.Font = New Font("Arial", 9, FontStyle.Bold)
            ' Main_Form is named through its class, which in Visual Basic refers to the default
            ' form instance. The table read here is therefore whatever that instance's member
            ' holds at the moment of selection, not something captured when this form opened.
            ' Assigning Nothing to DataSource leaves the grid empty.
            DataGridView1.DataSource = Main_Form.Table_Players_2014
        Else
            ' An unqualified Font is this form's own Font property, so the button returns to the
            ' form's font rather than to any font given to it alone. The grid is not touched in
            ' this branch, so it keeps showing the table set by the newly checked button.
            RadioButton1.Font = Font
        End If
    End Sub
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked Then
            RadioButton2.Font = New Font("Arial", 9, FontStyle.Bold)
            ' Replacing DataSource replaces the rows shown. When columns are generated
            ' automatically it also replaces the column set, so widths or sort order applied to
            ' the previous table do not carry over.
            DataGridView1.DataSource = Main_Form.Table_Teams_2014
        Else
            RadioButton2.Font = Font
        End If
    End Sub
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked Then
            RadioButton3.Font = New Font("Arial", 9, FontStyle.Bold)
            ' Table_Formations_2014 is a different Main_Form member from the
            ' TableFormationListPlayer_2014 and TableFormationTmp_2014 tables bound by
            ' RadioButton13 and RadioButton16. Each of the three is reached only through its own
            ' handler.
            DataGridView1.DataSource = Main_Form.Table_Formations_2014
        Else
            RadioButton3.Font = Font
        End If
    End Sub
    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked Then
            RadioButton4.Font = New Font("Arial", 9, FontStyle.Bold)
            DataGridView1.DataSource = Main_Form.Table_Nationalites_2014
        Else
            RadioButton4.Font = Font
        End If
    End Sub
    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        If RadioButton5.Checked Then
            RadioButton5.Font = New Font("Arial", 9, FontStyle.Bold)
            ' Changing which table a button shows only means changing this one assignment. The
            ' bold styling and the unchecked branch do not depend on the table.
            DataGridView1.DataSource = Main_Form.Table_Callnames_2014
        Else
            RadioButton5.Font = Font
        End If
    End Sub
    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged
        If RadioButton6.Checked Then
            RadioButton6.Font = New Font("Arial", 9, FontStyle.Bold)
            DataGridView1.DataSource = Main_Form.Table_Boots_2014
        Else
            RadioButton6.Font = Font
        End If
    End Sub
    Private Sub RadioButton7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.CheckedChanged
        If RadioButton7.Checked Then
            RadioButton7.Font = New Font("Arial", 9, FontStyle.Bold)
            ' Like the other branches, this one reads the table afresh on every selection. A table
            ' that Main_Form replaces after this form opens is picked up the next time this button
            ' is chosen.
            DataGridView1.DataSource = Main_Form.Table_Balls_2014
        Else
            RadioButton7.Font = Font
        End If
    End Sub
    Private Sub RadioButton8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton8.CheckedChanged
        If RadioButton8.Checked Then
            RadioButton8.Font = New Font("Arial", 9, FontStyle.Bold)
            ' Table_Logos_2014 here and Table_Logos_128 under RadioButton19 are separate members.
            ' Showing one does not load, change or refer to the other.
            DataGridView1.DataSource = Main_Form.Table_Logos_2014
        Else
            RadioButton8.Font = Font
        End If
    End Sub
    Private Sub RadioButton9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton9.CheckedChanged
        If RadioButton9.Checked Then
            RadioButton9.Font = New Font("Arial", 9, FontStyle.Bold)
            ' The PES players database table is bound here, and its teams counterpart is bound by
            ' RadioButton20.
            DataGridView1.DataSource = Main_Form.Table_PES_Players_Database_2014
        Else
            RadioButton9.Font = Font
        End If
    End Sub
    Private Sub RadioButton10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton10.CheckedChanged
        If RadioButton10.Checked Then
            RadioButton10.Font = New Font("Arial", 9, FontStyle.Bold)
            ' This button shows a 2013 table while most of its neighbours show 2014 ones. The year
            ' is part of the member name, so it is fixed in code and never chosen at run time.
            DataGridView1.DataSource = Main_Form.Table_Chants_2013
        Else
            RadioButton10.Font = Font
        End If
    End Sub
    Private Sub RadioButton11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton11.CheckedChanged
        If RadioButton11.Checked Then
            RadioButton11.Font = New Font("Arial", 9, FontStyle.Bold)
            ' Table_Faces carries no year in its name and is the only faces table taken from
            ' Main_Form.
            DataGridView1.DataSource = Main_Form.Table_Faces
        Else
            RadioButton11.Font = Font
        End If
    End Sub
    Private Sub RadioButton12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton12.CheckedChanged
        If RadioButton12.Checked Then
            RadioButton12.Font = New Font("Arial", 9, FontStyle.Bold)
            ' Unlike the other handlers, tableFaceCV06 is not qualified with Main_Form. It is
            ' found by ordinary name lookup from this form, so moving or renaming Main_Form's
            ' members does not affect this button.
            DataGridView1.DataSource = tableFaceCV06
        Else
            RadioButton12.Font = Font
        End If
    End Sub
    Private Sub RadioButton13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton13.CheckedChanged
        If RadioButton13.Checked Then
            RadioButton13.Font = New Font("Arial", 9, FontStyle.Bold)
            ' Shows the formation list table, the second of the three formation-related tables
            ' this form can display.
            DataGridView1.DataSource = Main_Form.TableFormationListPlayer_2014
        Else
            RadioButton13.Font = Font
        End If
    End Sub
    Private Sub RadioButton14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton14.CheckedChanged
        If RadioButton14.Checked Then
            RadioButton14.Font = New Font("Arial", 9, FontStyle.Bold)
            DataGridView1.DataSource = Main_Form.Table_Players_Appearance_2014
        Else
            RadioButton14.Font = Font
        End If
    End Sub
    ''' <summary>
    ''' From here on, handlers are not in the numeric order of their buttons. Each binds through its
    ''' Handles clause, so adding or reordering one needs no other change.
    ''' </summary>
    Private Sub RadioButton21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton21.CheckedChanged
        If RadioButton21.Checked Then
            RadioButton21.Font = New Font("Arial", 9, FontStyle.Bold)
            ' Table_Leagues_DB and Table_Leagues_2014, bound by RadioButton18, are two distinct
            ' members. Choosing one leaves the other untouched.
            DataGridView1.DataSource = Main_Form.Table_Leagues_DB
        Else
            RadioButton21.Font = Font
        End If
    End Sub
    Private Sub RadioButton20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton20.CheckedChanged
        If RadioButton20.Checked Then
            RadioButton20.Font = New Font("Arial", 9, FontStyle.Bold)
            DataGridView1.DataSource = Main_Form.Table_PES_Teams_Database_2014
        Else
            RadioButton20.Font = Font
        End If
    End Sub
    Private Sub RadioButton19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton19.CheckedChanged
        If RadioButton19.Checked Then
            RadioButton19.Font = New Font("Arial", 9, FontStyle.Bold)
            ' Uses the 128-suffixed logos table rather than the 2014 logos table bound by
            ' RadioButton8.
            DataGridView1.DataSource = Main_Form.Table_Logos_128
        Else
            RadioButton19.Font = Font
        End If
    End Sub
    Private Sub RadioButton18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton18.CheckedChanged
        If RadioButton18.Checked Then
            RadioButton18.Font = New Font("Arial", 9, FontStyle.Bold)
            DataGridView1.DataSource = Main_Form.Table_Leagues_2014
        Else
            RadioButton18.Font = Font
        End If
    End Sub
    Private Sub RadioButton15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton15.CheckedChanged
        If RadioButton15.Checked Then
            RadioButton15.Font = New Font("Arial", 9, FontStyle.Bold)
            DataGridView1.DataSource = Main_Form.Table_Stadiums_2014
        Else
            RadioButton15.Font = Font
        End If
    End Sub
    Private Sub RadioButton16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton16.CheckedChanged
        If RadioButton16.Checked Then
            RadioButton16.Font = New Font("Arial", 9, FontStyle.Bold)
            ' TableFormationTmp_2014 is shown as it currently stands in Main_Form. Whatever it
            ' holds when this button is checked is what appears.
            DataGridView1.DataSource = Main_Form.TableFormationTmp_2014
        Else
            RadioButton16.Font = Font
        End If
    End Sub
    Private Sub RadioButton17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton17.CheckedChanged
        If RadioButton17.Checked Then
            RadioButton17.Font = New Font("Arial", 9, FontStyle.Bold)
            ' The rosters table is rebound on every check, so reselecting this button after
            ' Main_Form changes the member shows the new table.
            DataGridView1.DataSource = Main_Form.Table_Rosters_2014
        Else
            RadioButton17.Font = Font
        End If
    End Sub

    Private Sub RadioButton22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton22.CheckedChanged
        If RadioButton22.Checked Then
            RadioButton22.Font = New Font("Arial", 9, FontStyle.Bold)
            ' Team IDs are shown as a table of their own, separate from Table_Teams_2014 under
            ' RadioButton2.
            DataGridView1.DataSource = Main_Form.Table_ID_Teams_2014
        Else
            RadioButton22.Font = Font
        End If
    End Sub
    Private Sub RadioButton23_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton23.CheckedChanged
        If RadioButton23.Checked Then
            RadioButton23.Font = New Font("Arial", 9, FontStyle.Bold)
            ' Table_Kits_2014 is separate from Table_CL_Kits_2013, which RadioButton29 binds.
            DataGridView1.DataSource = Main_Form.Table_Kits_2014
        Else
            RadioButton23.Font = Font
        End If
    End Sub
    Private Sub RadioButton25_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton25.CheckedChanged
        If RadioButton25.Checked Then
            RadioButton25.Font = New Font("Arial", 9, FontStyle.Bold)
            ' RadioButton25 shows the 2008 players table and RadioButton24, below, the 2009 one.
            ' Button numbers do not follow the years, so match on the table name when editing.
            DataGridView1.DataSource = Main_Form.Table_Players_2008
        Else
            RadioButton25.Font = Font
        End If
    End Sub
    Private Sub RadioButton24_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton24.CheckedChanged
        If RadioButton24.Checked Then
            RadioButton24.Font = New Font("Arial", 9, FontStyle.Bold)
            DataGridView1.DataSource = Main_Form.Table_Players_2009
        Else
            RadioButton24.Font = Font
        End If
    End Sub
    Private Sub RadioButton26_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton26.CheckedChanged
        If RadioButton26.Checked Then
            RadioButton26.Font = New Font("Arial", 9, FontStyle.Bold)
            ' Button numbers from 26 to 28 follow source order, but only 26 and 27 belong to the
            ' yearly players series, which continues at RadioButton31 for 2012.
            DataGridView1.DataSource = Main_Form.Table_Players_2010
        Else
            RadioButton26.Font = Font
        End If
    End Sub
    Private Sub RadioButton27_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton27.CheckedChanged
        If RadioButton27.Checked Then
            RadioButton27.Font = New Font("Arial", 9, FontStyle.Bold)
            DataGridView1.DataSource = Main_Form.Table_Players_2011
        Else
            RadioButton27.Font = Font
        End If
    End Sub
    Private Sub RadioButton28_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton28.CheckedChanged
        If RadioButton28.Checked Then
            RadioButton28.Font = New Font("Arial", 9, FontStyle.Bold)
            ' Shows a team-location table from 2013, the only location table this form exposes.
            DataGridView1.DataSource = Main_Form.Table_Teams_Location_2013
        Else
            RadioButton28.Font = Font
        End If
    End Sub
    Private Sub RadioButton29_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton29.CheckedChanged
        If RadioButton29.Checked Then
            RadioButton29.Font = New Font("Arial", 9, FontStyle.Bold)
            DataGridView1.DataSource = Main_Form.Table_CL_Kits_2013
        Else
            RadioButton29.Font = Font
        End If
    End Sub
    Private Sub RadioButton30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton30.CheckedChanged
        If RadioButton30.Checked Then
            RadioButton30.Font = New Font("Arial", 9, FontStyle.Bold)
            ' Table_GDB_Uni has no year in its name and is bound the same way as the dated tables.
            DataGridView1.DataSource = Main_Form.Table_GDB_Uni
        Else
            RadioButton30.Font = Font
        End If
    End Sub
    Private Sub RadioButton31_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton31.CheckedChanged
        If RadioButton31.Checked Then
            RadioButton31.Font = New Font("Arial", 9, FontStyle.Bold)
            ' RadioButton31 completes the players series from 2008 to 2012. The 2014 players table
            ' sits under RadioButton1.
            DataGridView1.DataSource = Main_Form.Table_Players_2012
        Else
            RadioButton31.Font = Font
        End If
    End Sub
    Private Sub RadioButton32_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton32.CheckedChanged
        If RadioButton32.Checked Then
            RadioButton32.Font = New Font("Arial", 9, FontStyle.Bold)
            ' The yearly teams tables run from RadioButton32 for 2008 to RadioButton35 for 2011,
            ' one button per year.
            DataGridView1.DataSource = Main_Form.Table_Teams_2008
        Else
            RadioButton32.Font = Font
        End If
    End Sub
    Private Sub RadioButton33_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton33.CheckedChanged
        If RadioButton33.Checked Then
            RadioButton33.Font = New Font("Arial", 9, FontStyle.Bold)
            DataGridView1.DataSource = Main_Form.Table_Teams_2009
        Else
            RadioButton33.Font = Font
        End If
    End Sub
    Private Sub RadioButton34_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton34.CheckedChanged
        If RadioButton34.Checked Then
            RadioButton34.Font = New Font("Arial", 9, FontStyle.Bold)
            DataGridView1.DataSource = Main_Form.Table_Teams_2010
        Else
            RadioButton34.Font = Font
        End If
    End Sub
    Private Sub RadioButton35_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton35.CheckedChanged
        If RadioButton35.Checked Then
            RadioButton35.Font = New Font("Arial", 9, FontStyle.Bold)
            ' As in every handler, only the checked branch changes the grid. Unchecking this
            ' button alone would leave the 2011 teams table on screen until another button is
            ' checked.
            DataGridView1.DataSource = Main_Form.Table_Teams_2011
        Else
            RadioButton35.Font = Font
        End If
    End Sub

End Class
