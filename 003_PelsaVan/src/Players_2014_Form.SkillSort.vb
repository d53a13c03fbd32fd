' Fills two toolstrip controls from tables held on Main_Form. One fills the player list with the
' names of players who have a chosen playing style or special skill. The other fills the selection
' combo with the English nationality names. The player filter keeps its DataView in the shared
' field vue_triee, so list entries and view rows stay in the same order until the next call
' rebuilds the view.
Imports PelsaVan.Parametres_2014
Imports FreeImageAPI

Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps a zero-based selector index to a RowFilter on the players table, then copies the Name
    ''' column of every matching row into ToolStripListPlayer. Indexes 0 to 17 choose a
    ''' Playing_Styles code one higher than the index. Indexes 18 to 44 each choose one Boolean
    ''' skill column that must be True. Every filter also requires ID &gt; 0, so any row with a zero
    ''' or negative ID never appears.
    ''' </summary>
    Private Sub TriJoueursParCapaciteSpec(ByVal IndexCap As Integer)
        ' The list is emptied first, so each call replaces the previous result instead of adding
        ' to it. An index outside 0 to 44 matches no Case, so it leaves the list empty.
        ToolStripListPlayer.Items.Clear()

        ' A new view is built on each call and stored in vue_triee, replacing the one from the
        ' previous call. No Sort is set, so the view keeps the table's row order. Because of that,
        ' position i in ToolStripListPlayer refers to the same row as vue_triee(i).
        vue_triee = New DataView(Main_Form.Table_Players_2014)

        ' Each branch differs only in its filter string; the loop that follows each filter is the
        ' same in every branch.
        Select Case IndexCap
            Case 0
                ' Playing_Styles is compared as a number here, with 1 for index 0. In general the
                ' code is IndexCap + 1. For example, index 5 gives "Playing_Styles = 6".
                vue_triee.RowFilter = "ID > 0 and Playing_Styles = 1"
                ' Count reflects the RowFilter just set, so the loop only visits matching rows. If
                ' nothing matches, Count is 0 and the loop body never runs.
                For i As Integer = 0 To vue_triee.Count - 1
                    ' The Name value of each row is added as the list item, so two players with
                    ' the same name show up as two identical entries.
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 1
                vue_triee.RowFilter = "ID > 0 and Playing_Styles = 2"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 2
                vue_triee.RowFilter = "ID > 0 and Playing_Styles = 3"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 3
                vue_triee.RowFilter = "ID > 0 and Playing_Styles = 4"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 4
                vue_triee.RowFilter = "ID > 0 and Playing_Styles = 5"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 5
                vue_triee.RowFilter = "ID > 0 and Playing_Styles = 6"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 6
                vue_triee.RowFilter = "ID > 0 and Playing_Styles = 7"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 7
                ' This filter has no space in "ID >0", but the DataView expression parser reads it
                ' the same way as "ID > 0".
                vue_triee.RowFilter = "ID >0 and Playing_Styles = 8"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 8
                vue_triee.RowFilter = "ID > 0 and Playing_Styles = 9"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 9
                vue_triee.RowFilter = "ID > 0 and Playing_Styles = 10"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 10
                vue_triee.RowFilter = "ID > 0 and Playing_Styles = 11"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 11
                vue_triee.RowFilter = "ID > 0 and Playing_Styles = 12"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 12
                vue_triee.RowFilter = "ID > 0 and Playing_Styles = 13"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 13
                vue_triee.RowFilter = "ID > 0 and Playing_Styles = 14"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 14
                vue_triee.RowFilter = "ID > 0 and Playing_Styles = 15"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 15
                vue_triee.RowFilter = "ID > 0 and Playing_Styles = 16"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 16
                vue_triee.RowFilter = "ID > 0 and Playing_Styles = 17"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 17
                ' Index 17 is the last playing-style code, 18. From the next case onward, the
                ' filters test Boolean skill columns instead of Playing_Styles.
                vue_triee.RowFilter = "ID > 0 and Playing_Styles = 18"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 18
                ' From index 18 on, each case tests a different Boolean column for True. Changing
                ' the order of these cases changes which skill a given selector index picks.
                vue_triee.RowFilter = "ID > 0 and Trickster = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 19
                ' The trailing space inside the filter string does not affect how the expression
                ' is parsed.
                vue_triee.RowFilter = "ID > 0 and Mazing_Run = True "
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 20
                vue_triee.RowFilter = "ID > 0 and Speeding_Bullet = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 21
                vue_triee.RowFilter = "ID > 0 and Incisive_Run = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 22
                vue_triee.RowFilter = "ID > 0 and Long_Ball_Expert = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 23
                vue_triee.RowFilter = "ID > 0 and Early_Cross = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 24
                vue_triee.RowFilter = "ID > 0 and Long_Ranger = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 25
                vue_triee.RowFilter = "ID > 0 and Scissors_Feint = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 26
                vue_triee.RowFilter = "ID > 0 and Flip_Flap = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 27
                vue_triee.RowFilter = "ID > 0 and Marseille_Turn = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 28
                vue_triee.RowFilter = "ID > 0 and Sombrero = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 29
                vue_triee.RowFilter = "ID > 0 and Precise_Touch = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 30
                vue_triee.RowFilter = "ID > 0 and Long_Range_Drive = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 31
                vue_triee.RowFilter = "ID > 0 and Knuckle_Shot = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 32
                vue_triee.RowFilter = "ID > 0 and Acrobatic_Finishing = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 33
                vue_triee.RowFilter = "ID > 0 and First_Time_Shot = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 34
                ' This string also ends with a space, and the parser ignores it in the same way.
                vue_triee.RowFilter = "ID > 0 and One_Touch_Pass = True "
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 35
                vue_triee.RowFilter = "ID > 0 and Weighted_Pass = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 36
                vue_triee.RowFilter = "ID > 0 and Pinpoint_Crossing = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 37
                vue_triee.RowFilter = "ID > 0 and Outside_Curler = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 38
                vue_triee.RowFilter = "ID > 0 and Low_Punt_Trajectory = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 39
                vue_triee.RowFilter = "ID > 0 and Long_Throw = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 40
                vue_triee.RowFilter = "ID > 0 and GK_Long_Throw = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 41
                vue_triee.RowFilter = "ID > 0 and Man_Marking = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 42
                vue_triee.RowFilter = "ID > 0 and Track_Back = True "
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 43
                vue_triee.RowFilter = "ID > 0 and Captaincy = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
            Case 44
                ' Index 44 is the highest case. Adding a skill means adding a case with the next
                ' index and a matching selector entry.
                vue_triee.RowFilter = "ID > 0 and Super_Sub = True"
                For i As Integer = 0 To vue_triee.Count - 1
                    ToolStripListPlayer.Items.Add(vue_triee(i).Item("Name"))
                Next
        End Select
    End Sub


    ''' <summary>
    ''' Replaces the contents of ToolStripComboSelec with the English nationality names, taken in
    ''' row order from Main_Form.Table_Nationalites_2014.
    ''' </summary>
    Private Sub AfficherNationalitesOF1()
        ' The combo is cleared first, so repeated calls do not duplicate entries.
        ToolStripComboSelec.Items.Clear()

        ' Only the first NB_Nationalities_DB_2014 rows are read. The nationalities table must hold
        ' at least that many rows, because Rows(i) raises an exception for an index past the last
        ' row. A count of 0 leaves the combo empty.
        For i As Integer = 0 To NB_Nationalities_DB_2014 - 1
            ' Combo position i matches row i of the nationalities table, since the rows are added
            ' in order without sorting or filtering.
            ToolStripComboSelec.Items.Add(Main_Form.Table_Nationalites_2014.Rows(i).Item("Name_English"))
        Next
    End Sub
End Class
