' Part of the editing form that applies bulk edits to shared tables held on Main_Form. Two methods
' change one team-style column of Table_Formations_2014 with one of seven modes picked in
' ComboBox_Methode_Team_Style: subtract, add, set, percent down, percent up, cap at X or raise to
' X. One method walks every row of vue_triee and the other handles only the row picked in
' ToolStripListTeam. The add and subtract modes keep values between 0 and 20. Other handlers keep
' the min/max age controls ordered, rewrite player and team names through Capitalize while setting
' Edited on each row they change, and bold the label of a checked radio button.
Partial Public Class Global_Editing_2014_Form
    Inherits PESLib.Player.FormExtended

    ' Rajoute ou enlève par palier définis pour une seconde style
    Private Sub Methode_All_Teams_One_Slider_20(ByVal Team_Style As String)

        ' The combo index selects the mode, 0 through 6. Any other index, including -1 when
        ' nothing is selected, matches no Case, and the method then returns without changing
        ' anything.
        Dim choix As Integer
        choix = ComboBox_Methode_Team_Style.SelectedIndex
        Select Case choix

            Case 0
                ' ------------------------------------------------------------------------------
                ' -------------------------- diminuer de X ------------------------------------
                ' ------------------------------------------------------------------------------
                Dim nb_rows As Integer = vue_triee.Count

                ' Walks every row of vue_triee in its current order and uses each row's ID to
                ' reach that player's formation row. With zero rows the loop body never runs and
                ' the progress bar is left as it was.
                For i = 0 To nb_rows - 1
                    Dim j As Integer = vue_triee(i)("ID") ' numero du joueur
                    Dim data As String = Find_Index_Formation(j) ' formation du joueur
                    ' An empty lookup result means the player has no formation row, so the player
                    ' is skipped before the result is converted to an Integer row number below.
                    If data = "" Then Continue For
                    ' The same lookup runs a second time, and this time its result is converted to
                    ' Integer and used as the row position in Table_Formations_2014.
                    Dim index As Integer = Find_Index_Formation(j) 'numero ligne formation du joueur
                    Dim data2 As Integer = Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style)
                    ' Plain subtraction can go below zero, so the check below reads the stored
                    ' value back and clamps it.
                    Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) = data2 - NumericUpDown_Team_Style.Value
                    ' Clamp at the lower bound. For example, a value of 5 with X = 8 gives -3, and
                    ' 0 is stored instead.
                    If Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) < 0 Then
                        Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) = 0
                    End If
                    ' Maximum is reset to the same value on every pass, and the bar's value is
                    ' set to i.
                    ToolStripProgressBar1.Maximum = nb_rows - 1
                    ToolStripProgressBar1.Value = i
                Next

            Case 1
                ' ------------------------------------------------------------------------------
                ' -------------------------- Augmenter de X ------------------------------------
                ' ------------------------------------------------------------------------------
                Dim nb_rows As Integer = vue_triee.Count

                For i = 0 To nb_rows - 1
                    Dim j As Integer = vue_triee(i)("ID") ' numero du joueur
                    Dim data As String = Find_Index_Formation(j) ' formation du joueur
                    If data = "" Then Continue For
                    Dim index As Integer = Find_Index_Formation(j) 'numero ligne formation du joueur
                    Dim data2 As Integer = Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style)
                    ' Plain addition can pass the upper bound of 20. The check below catches it:
                    ' 15 + 8 = 23 is stored as 20.
                    Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) = data2 + NumericUpDown_Team_Style.Value
                    If Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) > 20 Then
                        Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) = 20
                    End If
                    ' Maximum is set before Value, so Value never exceeds it. On the last pass i
                    ' equals nb_rows - 1, which is the Maximum, so the bar ends full.
                    ToolStripProgressBar1.Maximum = nb_rows - 1
                    ToolStripProgressBar1.Value = i
                Next

            Case 2
                ' ------------------------------------------------------------------------------
                ' -------------------------- set à la valeur -----------------------------------
                ' ------------------------------------------------------------------------------
                Dim nb_rows As Integer = vue_triee.Count

                For i = 0 To nb_rows - 1
                    Dim j As Integer = vue_triee(i)("ID") ' numero du joueur
                    Dim data As String = Find_Index_Formation(j) ' formation du joueur
                    If data = "" Then Continue For
                    Dim index As Integer = Find_Index_Formation(j) 'numero ligne formation du joueur
                    Dim data2 As Integer = Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style)
                    ' Set mode applies no clamp. Whatever value the up-down control holds is
                    ' written unchanged, so any bound comes only from the control itself.
                    Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) = NumericUpDown_Team_Style.Value
                    ToolStripProgressBar1.Maximum = nb_rows - 1
                    ToolStripProgressBar1.Value = i
                Next

            Case 3
                ' ------------------------------------------------------------------------------
                ' -------------------------- diminuer de X % -----------------------------------
                ' ------------------------------------------------------------------------------

                Dim nb_rows As Integer = vue_triee.Count

                For i = 0 To nb_rows - 1
                    Dim j As Integer = vue_triee(i)("ID") ' numero du joueur
                    Dim data As String = Find_Index_Formation(j) ' formation du joueur
                    If data = "" Then Continue For

                    Dim index As Integer = Find_Index_Formation(j) 'numero ligne formation du joueur
                    Dim data2 As Integer = Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style)
                    ' X is a percentage of the current value. For example, 10 with X = 25 gives 10
                    ' - 10*25/100 = 7.5 before it is written, and the column decides how that is
                    ' stored. A value of 0 stays 0 whatever X is.
                    Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) = data2 - (data2 * NumericUpDown_Team_Style.Value / 100)

                    ' This clamp is reached only when X is above 100. For example, 10 with X = 150
                    ' gives -5, and 0 is stored.
                    If Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) < 0 Then
                        Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) = 0
                    End If
                    ToolStripProgressBar1.Maximum = nb_rows - 1
                    ToolStripProgressBar1.Value = i
                Next

            Case 4
                ' ------------------------------------------------------------------------------
                ' -------------------------- Augmenter de X % ----------------------------------
                ' ------------------------------------------------------------------------------

                Dim nb_rows As Integer = vue_triee.Count

                For i = 0 To nb_rows - 1
                    Dim j As Integer = vue_triee(i)("ID") ' numero du joueur
                    Dim data As String = Find_Index_Formation(j) ' formation du joueur
                    If data = "" Then Continue For

                    Dim index As Integer = Find_Index_Formation(j) 'numero ligne formation du joueur
                    Dim data2 As Integer = Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style)
                    ' Percent increase. For example, 16 with X = 50 gives 16 + 8 = 24, which the
                    ' check below lowers to 20. A value of 0 never grows, because the increase is
                    ' a share of zero.
                    Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) = data2 + (data2 * NumericUpDown_Team_Style.Value / 100)

                    If Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) > 20 Then
                        Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) = 20
                    End If
                    ToolStripProgressBar1.Maximum = nb_rows - 1
                    ToolStripProgressBar1.Value = i
                Next

            Case 5
                ' ------------------------------------------------------------------------------
                ' -------------------------- Diminuer seulement si > X -------------------------
                ' ------------------------------------------------------------------------------
                Dim nb_rows As Integer = vue_triee.Count

                For i = 0 To nb_rows - 1
                    Dim j As Integer = vue_triee(i)("ID") ' numero du joueur
                    Dim data As String = Find_Index_Formation(j) ' formation du joueur
                    If data = "" Then Continue For
                    Dim index As Integer = Find_Index_Formation(j) 'numero ligne formation du joueur
                    Dim data2 As Integer = Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style)
                    ' Cap mode only lowers values: 15 with X = 10 becomes 10, and 8 stays 8. No
                    ' lower clamp is needed, because the result is never below X.
                    If Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) > NumericUpDown_Team_Style.Value Then
                        Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) = NumericUpDown_Team_Style.Value
                    End If

                    ToolStripProgressBar1.Maximum = nb_rows - 1
                    ToolStripProgressBar1.Value = i
                Next

            Case 6
                ' ------------------------------------------------------------------------------
                ' -------------------------- Augmenter seulement si < X -----------------------------------
                ' ------------------------------------------------------------------------------
                Dim nb_rows As Integer = vue_triee.Count

                For i = 0 To nb_rows - 1
                    Dim j As Integer = vue_triee(i)("ID") ' numero du joueur
                    Dim data As String = Find_Index_Formation(j) ' formation du joueur
                    If data = "" Then Continue For
                    Dim index As Integer = Find_Index_Formation(j) 'numero ligne formation du joueur
                    Dim data2 As Integer = Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style)
                    ' Floor mode only raises values: 3 with X = 10 becomes 10, and 12 is left
                    ' alone. No upper clamp is applied, so the result is X itself.
                    If Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) < NumericUpDown_Team_Style.Value Then
                        Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) = NumericUpDown_Team_Style.Value
                    End If
                    ToolStripProgressBar1.Maximum = nb_rows - 1
                    ToolStripProgressBar1.Value = i
                Next
        End Select

    End Sub

    ' Rajoute ou enlève par palier définis pour une seconde style
    Private Sub Methode_One_Team_One_Slider_20(ByVal Team_Style As String)

        ' Uses the same mode numbering as the all-rows method, but changes a single formation row
        ' and does not touch the progress bar.
        Dim choix As Integer
        choix = ComboBox_Methode_Team_Style.SelectedIndex
        Select Case choix

            Case 0
                ' ------------------------------------------------------------------------------
                ' -------------------------- diminuer de X ------------------------------------
                ' ------------------------------------------------------------------------------
                Dim i As Integer = ToolStripListTeam.SelectedIndex
                ' The team list's SelectedIndex is used directly as a position in vue_triee, so
                ' the list and the view must hold the same rows in the same order. With no
                ' selection the index is -1, and vue_triee has no row at that position.
                Dim j As Integer = vue_triee.Item(i).Item("ID") 'numero joueur
                Dim data As String = Find_Index_Formation(j) ' formation du joueur
                ' Here an empty lookup simply leaves the row untouched and the method falls
                ' through to End Select, where the loop version would continue with the next row.
                If data <> "" Then
                    Dim index As Integer = Find_Index_Formation(j) 'numero ligne formation du joueur
                    Dim data2 As Integer = Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style)
                    Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) = data2 - NumericUpDown_Team_Style.Value
                    ' Same lower clamp as the all-rows version: 5 with X = 8 gives -3, stored as
                    ' 0.
                    If Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) < 0 Then
                        Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) = 0
                    End If
                End If

            Case 1
                ' ------------------------------------------------------------------------------
                ' -------------------------- Augmenter de X ------------------------------------
                ' ------------------------------------------------------------------------------
                Dim i As Integer = ToolStripListTeam.SelectedIndex
                Dim j As Integer = vue_triee.Item(i).Item("ID") 'numero joueur
                Dim data As String = Find_Index_Formation(j) ' formation du joueur
                If data <> "" Then
                    Dim index As Integer = Find_Index_Formation(j) 'numero ligne formation du joueur
                    Dim data2 As Integer = Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style)
                    Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) = data2 + NumericUpDown_Team_Style.Value
                    ' Same upper clamp: 15 + 8 = 23 is stored as 20.
                    If Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) > 20 Then
                        Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) = 20
                    End If
                End If

            Case 2
                ' ------------------------------------------------------------------------------
                ' -------------------------- set à la valeur -----------------------------------
                ' ------------------------------------------------------------------------------
                Dim i As Integer = ToolStripListTeam.SelectedIndex
                Dim j As Integer = vue_triee.Item(i).Item("ID")
                Dim data As String = Find_Index_Formation(j) ' formation du joueur
                If data <> "" Then
                    Dim index As Integer = Find_Index_Formation(j) 'numero ligne formation du joueur
                    Dim data2 As Integer = Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style)
                    ' No clamp here; the row takes exactly the value in NumericUpDown_Team_Style.
                    Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) = NumericUpDown_Team_Style.Value
                End If

            Case 3
                ' ------------------------------------------------------------------------------
                ' -------------------------- diminuer de X % -----------------------------------
                ' ------------------------------------------------------------------------------

                Dim i As Integer = ToolStripListTeam.SelectedIndex
                Dim j As Integer = vue_triee.Item(i).Item("ID") 'numero joueur
                Dim data As String = Find_Index_Formation(j) ' formation du joueur
                If data <> "" Then
                    Dim index As Integer = Find_Index_Formation(j) 'numero ligne formation du joueur
                    Dim data2 As Integer = Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style)
                    ' Percent decrease of the selected row only. For example, 10 with X = 25 gives
                    ' 7.5 before it is written; the clamp below matters only when X is over 100.
                    Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) = data2 - (data2 * NumericUpDown_Team_Style.Value / 100)

                    If Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) < 0 Then
                        Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) = 0
                    End If
                End If

            Case 4
                ' ------------------------------------------------------------------------------
                ' -------------------------- Augmenter de X % ----------------------------------
                ' ------------------------------------------------------------------------------

                Dim i As Integer = ToolStripListTeam.SelectedIndex
                Dim j As Integer = vue_triee.Item(i).Item("ID") 'numero joueur
                Dim data As String = Find_Index_Formation(j) ' formation du joueur
                If data <> "" Then
                    Dim index As Integer = Find_Index_Formation(j) 'numero ligne formation du joueur
                    Dim data2 As Integer = Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style)
                    ' Percent increase of the selected row. For example, 16 with X = 50 gives 24,
                    ' which is then held to 20.
                    Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) = data2 + (data2 * NumericUpDown_Team_Style.Value / 100)

                    If Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) > 20 Then
                        Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) = 20
                    End If
                End If

            Case 5
                ' ------------------------------------------------------------------------------
                ' -------------------------- Diminuer seulement si > X -------------------------
                ' ------------------------------------------------------------------------------
                Dim i As Integer = ToolStripListTeam.SelectedIndex
                Dim j As Integer = vue_triee.Item(i).Item("ID") 'numero joueur
                Dim data As String = Find_Index_Formation(j) ' formation du joueur
                If data <> "" Then
                    Dim index As Integer = Find_Index_Formation(j) 'numero ligne formation du joueur
                    Dim data2 As Integer = Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style)
                    ' Cap: a value above X is lowered to X, and anything at or below X is kept.
                    If Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) > NumericUpDown_Team_Style.Value Then
                        Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) = NumericUpDown_Team_Style.Value
                    End If
                End If

            Case 6
                ' ------------------------------------------------------------------------------
                ' -------------------------- Augmenter seulement si < X -----------------------------------
                ' ------------------------------------------------------------------------------
                Dim i As Integer = ToolStripListTeam.SelectedIndex
                Dim j As Integer = vue_triee.Item(i).Item("ID") 'numero joueur
                Dim data As String = Find_Index_Formation(j) ' formation du joueur
                If data <> "" Then
                    Dim index As Integer = Find_Index_Formation(j) 'numero ligne formation du joueur
                    Dim data2 As Integer = Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style)
                ' Floor: a value below X is raised to X, and anything at or above X is kept.
                If Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) < NumericUpDown_Team_Style.Value Then
                    Main_Form.Table_Formations_2014.Rows(index).Item(Team_Style) = NumericUpDown_Team_Style.Value
                End If
                End If
        End Select

    End Sub


    ''' <summary>
    ''' Keeps min no greater than max by pushing max up. For example, raising min to 30 while max is
    ''' 25 sets max to 30. That change fires the max handler, whose check is then false, so the two
    ''' handlers do not keep triggering each other.
    ''' </summary>
    Private Sub NumericUpDown_Min_Age_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_Min_Age.ValueChanged
        If NumericUpDown_Min_Age.Value > NumericUpDown_Max_Age.Value Then
            NumericUpDown_Max_Age.Value = NumericUpDown_Min_Age.Value
        End If

    End Sub

    ''' <summary>
    ''' Mirror of the min handler. Lowering max below min pulls min down to match, for example max
    ''' 20 with min 25 sets min to 20.
    ''' </summary>
    Private Sub NumericUpDown_Max_Age_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown_Max_Age.ValueChanged
        If NumericUpDown_Min_Age.Value > NumericUpDown_Max_Age.Value Then
            NumericUpDown_Min_Age.Value = NumericUpDown_Max_Age.Value
        End If

    End Sub

    ''' <summary>
    ''' Rewrites player names with the style chosen in ComboBox_Capitalize_Players, passing the
    ''' combo index to Capitalize as the mode, and sets Edited = True on every row it rewrites.
    ''' </summary>
    Private Sub Button_Rename_Players_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Rename_Players.Click
        Dim i As Integer
        Dim j As Integer
        Dim data As String
        ' Scope comes from the radio button. When it is checked, the change covers every row of
        ' Main_Form.Table_Players_2014; otherwise it covers only the rows in tableStats.
        Select Case RBtnCapAllplayer.Checked
            Case True
                ' tous joueurs
                i = Main_Form.Table_Players_2014.Rows.Count
                ' Covers every row of the shared player table by count. An empty table gives no
                ' passes, but the completion message still appears.
                For j = 0 To i - 1
                    data = Main_Form.Table_Players_2014.Rows(j).Item("Name")
                    Main_Form.Table_Players_2014.Rows(j).Item("Name") = Capitalize(data, ComboBox_Capitalize_Players.SelectedIndex)
                    Main_Form.Table_Players_2014.Rows(j).Item("Edited") = True
                Next
            Case False
                ' curent filter
                Dim nb_rows As Integer = tableStats.Count
                ' i is reused here as the loop counter. nb_rows is read once before the loop, so
                ' each index from 0 to nb_rows - 1 is visited exactly once.
                For i = 0 To nb_rows - 1
                    Dim data2 As String = tableStats(i)("Name")
                    tableStats(i)("Name") = Capitalize(data2, ComboBox_Capitalize_Players.SelectedIndex)
                    tableStats(i)("Edited") = True
                Next
        End Select


        ' Shown after either branch, however many rows were changed, including none.
        MessageBox.Show("Done !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Shows the checked state in the label weight: bold when checked, regular otherwise. A new
    ''' Font object is built on every change.
    ''' </summary>
    Private Sub RBtnCapAllplayer_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If RBtnCapAllplayer.Checked = True Then
            RBtnCapAllplayer.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
        Else
            RBtnCapAllplayer.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
        End If
    End Sub

    ''' <summary>
    ''' Same bold/regular toggle for the current-filter radio button, so the selected scope stands
    ''' out.
    ''' </summary>
    Private Sub RadioButton_Curent_Filter_Players_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If RadioButton_Curent_Filter_Players.Checked = True Then
            RadioButton_Curent_Filter_Players.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
        Else
            RadioButton_Curent_Filter_Players.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
        End If
    End Sub

    ''' <summary>
    ''' Rewrites team names with the style chosen in ComboBox_Capitalize_Teams, and ComboBox30's
    ''' index selects the branch. Cases 0 and 1 both visit every row of Main_Form.Table_Teams_2014,
    ''' rewrite TeamName1 and set Edited = True.
    ''' </summary>
    Private Sub BtnCapGoTeam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCapGoTeam.Click

        Dim data As String
        Select Case ComboBox30.SelectedIndex

            Case 0
                Dim i As Integer = Main_Form.Table_Teams_2014.Rows.Count
                For j = 0 To i - 1
                    ' The cell value is passed straight to Capitalize as an Object and converted
                    ' by the call.
                    Main_Form.Table_Teams_2014.Rows(j).Item("TeamName1") = Capitalize(Main_Form.Table_Teams_2014.Rows(j).Item("TeamName1"), ComboBox_Capitalize_Teams.SelectedIndex)
                    Main_Form.Table_Teams_2014.Rows(j).Item("Edited") = True
                Next

            Case 1
                Dim i As Integer = Main_Form.Table_Teams_2014.Rows.Count
                For j = 0 To i - 1
                    ' Reading the cell into a String variable first converts it to text before
                    ' Capitalize receives it.
                    data = Main_Form.Table_Teams_2014.Rows(j).Item("TeamName1")
                    Main_Form.Table_Teams_2014.Rows(j).Item("TeamName1") = Capitalize(data, ComboBox_Capitalize_Teams.SelectedIndex)
                    Main_Form.Table_Teams_2014.Rows(j).Item("Edited") = True
                Next

            Case 2
                Dim i As Integer = Main_Form.Table_Teams_2014.Rows.Count
                For j = 0 To i - 1

                Next

            Case 3
                Dim i As Integer = Main_Form.Table_Teams_2014.Rows.Count
                For j = 0 To i - 1

                Next

            Case 4
                Dim i As Integer = Main_Form.Table_Teams_2014.Rows.Count
                For j = 0 To i - 1

                Next

            Case 5
                Dim i As Integer = Main_Form.Table_Teams_2014.Rows.Count
                For j = 0 To i - 1

                Next

            Case 6
                Dim i As Integer = Main_Form.Table_Teams_2014.Rows.Count
                For j = 0 To i - 1

                Next

            Case 7
                Dim i As Integer = Main_Form.Table_Teams_2014.Rows.Count
                For j = 0 To i - 1

                Next

            Case 8
                Dim i As Integer = Main_Form.Table_Teams_2014.Rows.Count
                For j = 0 To i - 1

                Next

            Case 9
                Dim i As Integer = Main_Form.Table_Teams_2014.Rows.Count
                For j = 0 To i - 1

                Next

            Case 10
                Dim i As Integer = Main_Form.Table_Teams_2014.Rows.Count
                For j = 0 To i - 1

                Next

            Case 11
                Dim i As Integer = Main_Form.Table_Teams_2014.Rows.Count
                For j = 0 To i - 1

                Next

            Case 12
                Dim i As Integer = Main_Form.Table_Teams_2014.Rows.Count
                For j = 0 To i - 1

                Next

            Case 13
                Dim i As Integer = Main_Form.Table_Teams_2014.Rows.Count
                For j = 0 To i - 1

                Next

            Case 14
                Dim i As Integer = Main_Form.Table_Teams_2014.Rows.Count
                For j = 0 To i - 1

                Next

            Case 15
                Dim i As Integer = Main_Form.Table_Teams_2014.Rows.Count
                For j = 0 To i - 1

                Next

            Case 16
                Dim i As Integer = Main_Form.Table_Teams_2014.Rows.Count
                For j = 0 To i - 1

                Next

            Case 17
                Dim i As Integer = Main_Form.Table_Teams_2014.Rows.Count
                For j = 0 To i - 1

                Next

            Case 18
                Dim i As Integer = Main_Form.Table_Teams_2014.Rows.Count
                For j = 0 To i - 1

                Next

            Case 19
                Dim i As Integer = Main_Form.Table_Teams_2014.Rows.Count
                For j = 0 To i - 1

                Next

            Case 20
                Dim i As Integer = Main_Form.Table_Teams_2014.Rows.Count
                For j = 0 To i - 1

                Next

        End Select


        ' Shown after the Select for whatever index was chosen.
        MessageBox.Show("Done !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Bolds the all-teams radio button while it is checked and returns it to regular when it is
    ''' unchecked, building a new Font each time.
    ''' </summary>
    Private Sub RBtnCApAllTeam_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtnCApAllTeam.CheckedChanged
        If RBtnCApAllTeam.Checked = True Then
            RBtnCApAllTeam.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
        Else
            RBtnCApAllTeam.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
        End If
    End Sub

    ''' <summary>
    ''' Same bold/regular toggle for RadioButton1, driven only by its own Checked state.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If RadioButton1.Checked = True Then
            RadioButton1.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
        Else
            RadioButton1.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
        End If
    End Sub

 End Class
