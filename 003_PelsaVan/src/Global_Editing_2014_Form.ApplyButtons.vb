' Bulk editors that apply one setting to every row of tableStats, either in row loops written here
' or by handing a column name to a Methode_ helper. Each button reads its choices from one or two
' combo boxes, resets ToolStripProgressBar1 to zero, and advances it once per row with Maximum set
' to the row count minus one. The combo SelectedIndexChanged handlers must run before their
' buttons, because they fill the value list or set the numeric range that the button then reads by
' index. Every button ends with a "Done !" message, even when its index matched no case, and most
' rebind DataGridView10 so the grid shows the edited rows.
Partial Public Class Global_Editing_2014_Form
    Inherits PESLib.Player.FormExtended

#Region "Abilities"

    ''' <summary>
    ''' Applies the choice in ComboBox_Abilities to every row. Indices 0 to 20 use the _99 helpers,
    ''' 21 to 24 use the _8 helpers, and 25 edits Age here, taking the amount from NUDStats and the
    ''' method from ComboBox_Abilities_Method. Any other index changes nothing but still shows the
    ''' message.
    ''' </summary>
    Private Sub BtnStats_Click(sender As Object, e As System.EventArgs) Handles BtnStats.Click

        Dim j, Z As Integer
        Dim Choix As Integer

        Choix = ComboBox_Abilities.SelectedIndex
        ' Z is read for every choice but only the Age branch (case 25) looks at it, so the method
        ' combo has no effect on the other choices.
        Z = ComboBox_Abilities_Method.SelectedIndex

        ' The row loops only ever add to Value, so without this reset a second run would start
        ' where the last one stopped.
        ToolStripProgressBar1.Value = 0

        Select Case Choix

            Case 0 'All abilities

                Methode_All_Ability_99()

            ' Cases 1 to 20 differ only in the name string passed to Methode_One_Ability_99, so
            ' reordering the combo's items means reordering these cases to match.
            Case 1 '"Attacking Prowess"

                Methode_One_Ability_99("Attacking_Prowess")

            Case 2 '"Ball control"

                Methode_One_Ability_99("Ball_Control")

            Case 3 '"Dribbling"

                Methode_One_Ability_99("Dribbling")

            Case 4 '"Low Pass"

                Methode_One_Ability_99("Low_Pass")

            Case 5 '"Lofted Pass"

                Methode_One_Ability_99("Lofted_Pass")

            Case 6 '"Finishing"

                Methode_One_Ability_99("Finishing")

            Case 7 '"Place kicking"

                Methode_One_Ability_99("Place_Kicking")

            Case 8 '"Controlled Spin"

                Methode_One_Ability_99("Controlled_Spin")

            Case 9 '"Header"

                Methode_One_Ability_99("Header")

            Case 10 '"Defensive Prowess"

                Methode_One_Ability_99("Defensive_Prowess")

            Case 11 '"Ball Winning"

                Methode_One_Ability_99("Ball_Winning")

            Case 12 '"Kicking power"

                Methode_One_Ability_99("Kicking_Power")

            Case 13 '"Speed"

                Methode_One_Ability_99("Speed")

            Case 14 '"Explosive power"

                Methode_One_Ability_99("Explosive_Power")

            Case 15 '"Body Balance"

                Methode_One_Ability_99("Body_Balance")

            Case 16 '"Jump"

                Methode_One_Ability_99("Jump")

            Case 17 '"Goal keeping"

                Methode_One_Ability_99("Goalkeeping")

            Case 18 '"Saving"

                Methode_One_Ability_99("Saving")

            Case 19 '"Tenacity"

                Methode_One_Ability_99("Tenacity")

            Case 20 '"Stamina"

                Methode_One_Ability_99("Stamina")

            ' Index 21 covers all of the _8 abilities at once, and 22 to 24 each pass one name to
            ' the single-ability version.
            Case 21 'All 1 to 8 abilities

                Methode_All_Ability_8()

            Case 22 '"Form Condition"

                Methode_One_Ability_8("Form")

            Case 23 '"Weak Foot Frequency"

                Methode_One_Ability_8("Weak_Foot_Usage")

            Case 24 '"Weak Foot Accuracy"

                Methode_One_Ability_8("Weak_Foot_Accuracy")

            ' NUDStats is always the amount, and Z picks how it is applied: 0 subtracts, 1 adds, 2
            ' sets, 3 and 4 scale by a share of the current age, 5 caps and 6 raises to a floor.
            Case 25

                Dim N, i, M As Integer
                Dim AgeVal As Integer

                Select Case Z

                    Case 0
                        ' The row count is read once, so an empty table skips the loop and leaves
                        ' the bar's Maximum as it was.
                        N = tableStats.Count

                        For i = 0 To N - 1

                            AgeVal = tableStats(i)("Age")
                            ' Subtracts the amount and then clamps at 15. For example, age 18 with
                            ' NUDStats at 5 gives 13, which the next line lifts to 15.
                            tableStats(i)("Age") = AgeVal - NUDStats.Value
                            If tableStats(i)("Age") < 15 Then
                                tableStats(i)("Age") = 15
                            End If

                            ' Maximum is reassigned on every pass with the same value; it only has
                            ' to be in place before the first Increment.
                            ToolStripProgressBar1.Maximum = N - 1

                            ' Increment adds 1 per row to Value. The bar stops at Maximum.
                            ' Maximum is N - 1, so a single row gives a Maximum of 0.
                            ToolStripProgressBar1.Increment(1)

                        Next

                        ' Each Age method rebinds here and the handler rebinds again at its end,
                        ' so the grid shows the result whichever path ran.
                        Me.DataGridView10.DataSource = tableStats

                    Case 1
                        M = tableStats.Count

                        For j = 0 To M - 1

                            AgeVal = tableStats(j)("Age")
                            ' Adds the amount with a ceiling of 45. For example, age 40 with
                            ' NUDStats at 8 gives 48, which is clamped to 45.
                            tableStats(j)("Age") = AgeVal + NUDStats.Value
                            If tableStats(j)("Age") > 45 Then
                                tableStats(j)("Age") = 45
                            End If

                            ToolStripProgressBar1.Maximum = M - 1

                            ToolStripProgressBar1.Increment(1)

                        Next

                        Me.DataGridView10.DataSource = tableStats

                    ' Sets every age to exactly the chosen value. There is no clamp in this
                    ' branch, so the stored age is whatever NUDStats allows.
                    Case 2
                        Dim G, H As Integer

                        G = tableStats.Count

                        For H = 0 To G - 1

                            tableStats(H)("Age") = NUDStats.Value

                            ToolStripProgressBar1.Maximum = G - 1

                            ToolStripProgressBar1.Increment(1)

                        Next

                        Me.DataGridView10.DataSource = tableStats

                    ' Each unit of NUDStats removes one twentieth of the current age, which is 5 %
                    ' per unit. Age 30 with a value of 4 becomes 30 - (30 * 4) / 20 = 24, and a
                    ' value of 20 or more drives it to zero or below, which the floor turns into
                    ' 15.
                    Case 3
                        Dim N2, i2, N3, i3 As Integer
                        Dim AgeValN2 As Integer

                        N2 = tableStats.Count

                        For i2 = 0 To N2 - 1

                            AgeValN2 = tableStats(i2)("Age")
                            ' NUDStats.Value is Decimal, so the expression is Decimal and can be
                            ' fractional. For example, age 30 with a value of 3 gives 25.5 before
                            ' it is stored in the cell.
                            tableStats(i2)("Age") = AgeValN2 - ((AgeValN2 * NUDStats.Value) / 20)
                            If tableStats(i2)("Age") < 15 Then
                                tableStats(i2)("Age") = 15
                            End If

                            ToolStripProgressBar1.Maximum = N2 - 1

                            ToolStripProgressBar1.Increment(1)

                        Next

                        Me.DataGridView10.DataSource = tableStats

                    Case 4
                        Dim N3, i3 As Integer

                        N3 = tableStats.Count

                        For i3 = 0 To N3 - 1

                            AgeVal = tableStats(i3)("Age")
                            ' The growth version of method 3. Age 30 with a value of 4 becomes 30
                            ' + 6 = 36, while age 40 with a value of 4 gives 48, which is clamped
                            ' to 45.
                            tableStats(i3)("Age") = AgeVal + ((AgeVal * NUDStats.Value) / 20)
                            If tableStats(i3)("Age") > 45 Then
                                tableStats(i3)("Age") = 45
                            End If

                            ToolStripProgressBar1.Maximum = N3 - 1

                            ToolStripProgressBar1.Increment(1)

                        Next

                        Me.DataGridView10.DataSource = tableStats

                    Case 5

                        Dim N4, i4 As Integer
                        Dim AgeValN4 As Integer

                        N4 = tableStats.Count

                        For i4 = 0 To N4 - 1

                            AgeValN4 = tableStats(i4)("Age")

                            ' Caps every age at the chosen value, but never below the age floor of
                            ' 15. Younger players are left as they are.
                            If tableStats(i4)("Age") > NUDStats.Value Then
                                ' For example, NUDStats at 30 turns 34 into 30 and leaves 28
                                ' alone, while NUDStats at 12 turns 34 into 15 rather than 12.
                                tableStats(i4)("Age") = Math.Max(NUDStats.Value, 15)
                            End If

                            ToolStripProgressBar1.Maximum = N4 - 1

                            ToolStripProgressBar1.Increment(1)

                        Next

                        Me.DataGridView10.DataSource = tableStats

                    Case 6

                        Dim N5, i5 As Integer
                        Dim AgeValN5 As Integer

                        N5 = tableStats.Count

                        For i5 = 0 To N5 - 1

                            AgeValN5 = tableStats(i5)("Age")

                            ' Raises every age to at least the chosen value, but never above 50,
                            ' the top of Age's scale. Older players are left as they are.
                            If tableStats(i5)("Age") < NUDStats.Value Then
                                ' For example, NUDStats at 25 turns 19 into 25 and leaves 31
                                ' alone. The Min with 50 only changes the result when NUDStats is
                                ' above 50.
                                tableStats(i5)("Age") = Math.Min(NUDStats.Value, 50)
                            End If

                            ToolStripProgressBar1.Maximum = N5 - 1

                            ToolStripProgressBar1.Increment(1)

                        Next

                        Me.DataGridView10.DataSource = tableStats

                End Select

        End Select

        MessageBox.Show("Done !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' Rebinding after the message covers the ability cases as well, since those set no
        ' DataSource inside this handler.
        Me.DataGridView10.DataSource = tableStats

    End Sub

#End Region

#Region "Special Abilities"

    ''' <summary>
    ''' Shows the checkbox state in its own caption and weight, "True" in bold or "False" in
    ''' regular, so the value BtnStats2 will write is visible before it is applied. A new Font is
    ''' created on each toggle.
    ''' </summary>
    Private Sub CheckBoxSpecAbility_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBox_Player_Index.CheckedChanged

        If CheckBox_Player_Index.Checked = True Then
            CheckBox_Player_Index.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            CheckBox_Player_Index.Text = "True"
        Else
            CheckBox_Player_Index.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
            CheckBox_Player_Index.Text = "False"
        End If

    End Sub

    ''' <summary>
    ''' Writes the current checked state into one named column of every row. It neither resets the
    ''' bar nor rebinds the grid, so the caller does both.
    ''' </summary>
    Private Sub Methode_One_Card(ByVal Card As String)

        Dim N, i As Integer

        N = tableStats.Count

        For i = 0 To N - 1

            ' The Boolean from Checked is written into the cell directly. No comparison with the
            ' old value is made, so every row is overwritten.
            tableStats(i)(Card) = CheckBox_Player_Index.Checked

            ToolStripProgressBar1.Maximum = N - 1

            ToolStripProgressBar1.Increment(1)

        Next

    End Sub

    ''' <summary>
    ''' Writes the checked state to special-ability columns. Index 0 sets all 27 columns in one pass
    ''' per row, and 1 to 27 each pass one name to Methode_One_Card, in the same order the columns
    ''' appear in case 0.
    ''' </summary>
    Private Sub BtnStats2_Click(sender As Object, e As System.EventArgs) Handles BtnStats2.Click

        ToolStripProgressBar1.Value = 0

        Select Case ComboBox_Player_Index.SelectedIndex

            Case 0

                Dim N, i As Integer

                N = tableStats.Count

                For i = 0 To N - 1

                    ' Every column gets the same value, so case 0 gives the same result as running
                    ' cases 1 to 27 one after another, but with a single pass over the rows.
                    tableStats(i)("Trickster") = CheckBox_Player_Index.Checked
                    tableStats(i)("Mazing_Run") = CheckBox_Player_Index.Checked
                    tableStats(i)("Speeding_Bullet") = CheckBox_Player_Index.Checked
                    tableStats(i)("Incisive_Run") = CheckBox_Player_Index.Checked
                    tableStats(i)("Long_Ball_Expert") = CheckBox_Player_Index.Checked
                    tableStats(i)("Early_Cross") = CheckBox_Player_Index.Checked
                    tableStats(i)("Long_Ranger") = CheckBox_Player_Index.Checked
                    tableStats(i)("Scissors_Feint") = CheckBox_Player_Index.Checked
                    tableStats(i)("Flip_Flap") = CheckBox_Player_Index.Checked
                    tableStats(i)("Marseille_Turn") = CheckBox_Player_Index.Checked
                    tableStats(i)("Sombrero") = CheckBox_Player_Index.Checked
                    tableStats(i)("Precise_Touch") = CheckBox_Player_Index.Checked
                    tableStats(i)("Long_Range_Drive") = CheckBox_Player_Index.Checked
                    tableStats(i)("Knuckle_Shot") = CheckBox_Player_Index.Checked
                    tableStats(i)("Acrobatic_Finishing") = CheckBox_Player_Index.Checked
                    tableStats(i)("First_Time_Shot") = CheckBox_Player_Index.Checked
                    tableStats(i)("One_Touch_Pass") = CheckBox_Player_Index.Checked
                    tableStats(i)("Weighted_Pass") = CheckBox_Player_Index.Checked
                    tableStats(i)("Pinpoint_Crossing") = CheckBox_Player_Index.Checked
                    tableStats(i)("Outside_Curler") = CheckBox_Player_Index.Checked
                    tableStats(i)("Low_Punt_Trajectory") = CheckBox_Player_Index.Checked
                    tableStats(i)("Long_Throw") = CheckBox_Player_Index.Checked
                    tableStats(i)("GK_Long_Throw") = CheckBox_Player_Index.Checked

                    tableStats(i)("Man_Marking") = CheckBox_Player_Index.Checked
                    tableStats(i)("Track_Back") = CheckBox_Player_Index.Checked

                    tableStats(i)("Captaincy") = CheckBox_Player_Index.Checked

                    tableStats(i)("Super_Sub") = CheckBox_Player_Index.Checked

                    ' The bar counts rows, not cells, so it moves once per row even though 27
                    ' cells change.
                    ToolStripProgressBar1.Maximum = N - 1

                    ToolStripProgressBar1.Increment(1)


                Next

            Case 1

                Methode_One_Card("Trickster")

            Case 2

                Methode_One_Card("Mazing_Run")

            Case 3

                Methode_One_Card("Speeding_Bullet")

            Case 4

                Methode_One_Card("Incisive_Run")

            Case 5

                Methode_One_Card("Long_Ball_Expert")

            Case 6

                Methode_One_Card("Early_Cross")

            Case 7

                Methode_One_Card("Long_Ranger")

            Case 8

                Methode_One_Card("Scissors_Feint")

            Case 9

                Methode_One_Card("Flip_Flap")

            Case 10

                Methode_One_Card("Marseille_Turn")

            Case 11

                Methode_One_Card("Sombrero")

            Case 12

                Methode_One_Card("Precise_Touch")

            Case 13

                Methode_One_Card("Long_Range_Drive")

            Case 14

                Methode_One_Card("Knuckle_Shot")

            Case 15

                Methode_One_Card("Acrobatic_Finishing")

            Case 16

                Methode_One_Card("First_Time_Shot")

            Case 17

                Methode_One_Card("One_Touch_Pass")

            Case 18

                Methode_One_Card("Weighted_Pass")

            Case 19

                Methode_One_Card("Pinpoint_Crossing")

            Case 20

                Methode_One_Card("Outside_Curler")

            Case 21

                Methode_One_Card("Low_Punt_Trajectory")

            Case 22

                Methode_One_Card("Long_Throw")

            Case 23

                Methode_One_Card("GK_Long_Throw")

            Case 24

                Methode_One_Card("Man_Marking")

            Case 25

                Methode_One_Card("Track_Back")

            Case 26

                Methode_One_Card("Captaincy")

            Case 27

                Methode_One_Card("Super_Sub")

        End Select

        MessageBox.Show("Done !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' The grid is rebound for every index, including those that matched no case.
        Me.DataGridView10.DataSource = tableStats

    End Sub

#End Region

#Region "Global Edition: Boots & Nationality"

    ''' <summary>
    ''' Applies the value picked in ComboBox_Boots_Nationality to every row, and ComboBox_GE_Others
    ''' picks the target: 0 writes the item text to MouvDribble, 1 edits Injury_Resistance and 2
    ''' stores a nationality ID. The value list must have been filled by
    ''' ComboBox_GE_Others_SelectedIndexChanged for the same target, or the indices won't match
    ''' these cases.
    ''' </summary>
    Private Sub BtnStats5_Click(sender As Object, e As System.EventArgs) Handles BtnStats5.Click

        ' G1 holds the row count and G2 the row index, and both are reused by every
        ' Injury_Resistance and Nationality branch.
        Dim G1, G2 As Integer

        ToolStripProgressBar1.Value = 0

        Select Case ComboBox_GE_Others.SelectedIndex

            Case 0

                Dim N2, i2 As Integer

                N2 = tableStats.Count

                For i2 = 0 To N2 - 1
                    ' SelectedItem is the item's text, one of "1" to "4", and it is stored as it
                    ' is.
                    tableStats(i2)("MouvDribble") = ComboBox_Boots_Nationality.SelectedItem
                    ToolStripProgressBar1.Maximum = N2 - 1
                    ToolStripProgressBar1.Increment(1)
                Next

                Me.DataGridView10.DataSource = tableStats

            Case 1

                ' Indices 0 to 2 store the selected text "1", "2" or "3" directly, so those three
                ' cases run identical code. Indices 3 to 8 are swaps that touch only rows holding
                ' the source value.
                Select Case ComboBox_Boots_Nationality.SelectedIndex

                    Case 0 '1
                        G1 = tableStats.Count

                        For G2 = 0 To G1 - 1
                            tableStats(G2)("Injury_Resistance") = ComboBox_Boots_Nationality.SelectedItem
                            ToolStripProgressBar1.Maximum = G1 - 1
                            ToolStripProgressBar1.Increment(1)
                        Next

                        Me.DataGridView10.DataSource = tableStats

                    Case 1 '2
                        G1 = tableStats.Count

                        For G2 = 0 To G1 - 1
                            tableStats(G2)("Injury_Resistance") = ComboBox_Boots_Nationality.SelectedItem
                            ToolStripProgressBar1.Maximum = G1 - 1
                            ToolStripProgressBar1.Increment(1)
                        Next

                        Me.DataGridView10.DataSource = tableStats

                    Case 2 '3

                        G1 = tableStats.Count

                        For G2 = 0 To G1 - 1
                            tableStats(G2)("Injury_Resistance") = ComboBox_Boots_Nationality.SelectedItem
                            ToolStripProgressBar1.Maximum = G1 - 1
                            ToolStripProgressBar1.Increment(1)
                        Next

                        Me.DataGridView10.DataSource = tableStats

                    Case 3 '1 ==> 2

                        G1 = tableStats.Count

                        For G2 = 0 To G1 - 1
                            ' The cell is compared with the string "1", and rows holding any other
                            ' value keep it. For example, values 1, 3, 1 become 2, 3, 2.
                            If tableStats(G2)("Injury_Resistance") = "1" Then
                                tableStats(G2)("Injury_Resistance") = "2"
                            End If
                            ToolStripProgressBar1.Maximum = G1 - 1
                            ToolStripProgressBar1.Increment(1)
                        Next

                        Me.DataGridView10.DataSource = tableStats

                    Case 4 '1 ==> 3

                        G1 = tableStats.Count

                        For G2 = 0 To G1 - 1
                            If tableStats(G2)("Injury_Resistance") = "1" Then
                                tableStats(G2)("Injury_Resistance") = "3"
                            End If
                            ToolStripProgressBar1.Maximum = G1 - 1
                            ToolStripProgressBar1.Increment(1)
                        Next

                        Me.DataGridView10.DataSource = tableStats

                    Case 5 '2 ==> 1

                        G1 = tableStats.Count

                        For G2 = 0 To G1 - 1
                            If tableStats(G2)("Injury_Resistance") = "2" Then
                                tableStats(G2)("Injury_Resistance") = "1"
                            End If
                            ToolStripProgressBar1.Maximum = G1 - 1
                            ToolStripProgressBar1.Increment(1)
                        Next

                        Me.DataGridView10.DataSource = tableStats

                    Case 6 '2 ==> 3

                        G1 = tableStats.Count

                        For G2 = 0 To G1 - 1
                            If tableStats(G2)("Injury_Resistance") = "2" Then
                                tableStats(G2)("Injury_Resistance") = "3"
                            End If
                            ToolStripProgressBar1.Maximum = G1 - 1
                            ToolStripProgressBar1.Increment(1)
                        Next

                        Me.DataGridView10.DataSource = tableStats

                    Case 7 '3 ==> 1

                        G1 = tableStats.Count

                        For G2 = 0 To G1 - 1
                            If tableStats(G2)("Injury_Resistance") = "3" Then
                                tableStats(G2)("Injury_Resistance") = "1"
                            End If
                            ToolStripProgressBar1.Maximum = G1 - 1
                            ToolStripProgressBar1.Increment(1)
                        Next

                        Me.DataGridView10.DataSource = tableStats

                    Case 8 '3 ==> 2

                        G1 = tableStats.Count

                        For G2 = 0 To G1 - 1
                            If tableStats(G2)("Injury_Resistance") = "3" Then
                                tableStats(G2)("Injury_Resistance") = "2"
                            End If
                            ToolStripProgressBar1.Maximum = G1 - 1
                            ToolStripProgressBar1.Increment(1)
                        Next

                        Me.DataGridView10.DataSource = tableStats

                End Select

            Case 2 'Nationality

                G1 = tableStats.Count

                For G2 = 0 To G1 - 1
                    ' The combo index is used as a row index into Table_Nationalites_2014. This
                    ' works because the list was filled from that table's rows in order from row
                    ' 0, and the row's ID, not its name, is what gets stored.
                    tableStats(G2)("Nationality") = Parametres_Generaux.Main_Form.Table_Nationalites_2014.Rows(ComboBox_Boots_Nationality.SelectedIndex)("ID")
                    ToolStripProgressBar1.Maximum = G1 - 1
                    ToolStripProgressBar1.Increment(1)
                Next

                Me.DataGridView10.DataSource = tableStats

        End Select

        ' There is no rebind here, since each branch rebinds itself. An index that matched no
        ' branch leaves the grid untouched but still shows the message.
        MessageBox.Show("Done !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Refills the value list each time the target changes, so that BtnStats5's index cases line up
    ''' with what the user sees. It then selects an entry so that a value is chosen straight after
    ''' the change.
    ''' </summary>
    Private Sub ComboBox_GE_Others_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ComboBox_GE_Others.SelectedIndexChanged

        Select Case ComboBox_GE_Others.SelectedIndex

            Case 0
                ComboBox_Boots_Nationality.Items.Clear()
                ComboBox_Boots_Nationality.Items.Add("1")
                ComboBox_Boots_Nationality.Items.Add("2")
                ComboBox_Boots_Nationality.Items.Add("3")
                ComboBox_Boots_Nationality.Items.Add("4")
                ' Without this, the list would have no selection after Clear, and BtnStats5 would
                ' read an empty SelectedItem.
                ComboBox_Boots_Nationality.SelectedIndex = 0

            Case 1
                ComboBox_Boots_Nationality.Items.Clear()
                ComboBox_Boots_Nationality.Items.Add("1")
                ComboBox_Boots_Nationality.Items.Add("2")
                ComboBox_Boots_Nationality.Items.Add("3")
                ' Positions 3 to 8 here are the swap cases 3 to 8 in BtnStats5, so adding or
                ' moving an item shifts every swap that follows it.
                ComboBox_Boots_Nationality.Items.Add("1 ==> 2")
                ComboBox_Boots_Nationality.Items.Add("1 ==> 3")
                ComboBox_Boots_Nationality.Items.Add("2 ==> 1")
                ComboBox_Boots_Nationality.Items.Add("2 ==> 3")
                ComboBox_Boots_Nationality.Items.Add("3 ==> 1")
                ComboBox_Boots_Nationality.Items.Add("3 ==> 2")
                ComboBox_Boots_Nationality.SelectedIndex = 0

            Case 2 'Nationality
                Dim I2 As Integer
                ComboBox_Boots_Nationality.Items.Clear()
                ' Adds names from row 0 upward for NB_Nationalities_DB_2014 rows. That count must
                ' not exceed the table's row count, and the list needs at least 19 entries for the
                ' selection below to succeed.
                For I2 = 0 To Parametres_2014.NB_Nationalities_DB_2014 - 1
                    ComboBox_Boots_Nationality.Items.Add(Parametres_Generaux.Main_Form.Table_Nationalites_2014.Rows(I2)("Name_English"))
                Next
                ' Preselects index 18, which is row 18 of Table_Nationalites_2014 because the list
                ' mirrors the table's row order.
                ComboBox_Boots_Nationality.SelectedIndex = 18

        End Select


    End Sub

#End Region

#Region "Team Style"

    ''' <summary>
    ''' Sets the allowed range of NumericUpDown_Team_Style for the chosen method: 0 to 20 for
    ''' indices 0, 1, 2, 5 and 6, and 0 to 100 for 3 and 4. A NumericUpDown pulls its Value into a
    ''' new range, so 60 entered under method 3 becomes 20 after switching to method 0. Any other
    ''' index leaves the range as it was.
    ''' </summary>
    Private Sub ComboBox_Methode_Team_Style_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ComboBox_Methode_Team_Style.SelectedIndexChanged

        Select Case ComboBox_Methode_Team_Style.SelectedIndex

            Case 0
                NumericUpDown_Team_Style.Minimum = 0
                NumericUpDown_Team_Style.Maximum = 20

            Case 1
                NumericUpDown_Team_Style.Minimum = 0
                NumericUpDown_Team_Style.Maximum = 20

            Case 2
                NumericUpDown_Team_Style.Minimum = 0
                NumericUpDown_Team_Style.Maximum = 20

            Case 3
                NumericUpDown_Team_Style.Minimum = 0
                NumericUpDown_Team_Style.Maximum = 100

            Case 4
                NumericUpDown_Team_Style.Minimum = 0
                NumericUpDown_Team_Style.Maximum = 100

            Case 5
                NumericUpDown_Team_Style.Minimum = 0
                NumericUpDown_Team_Style.Maximum = 20

            Case 6
                NumericUpDown_Team_Style.Minimum = 0
                NumericUpDown_Team_Style.Maximum = 20

        End Select

    End Sub

    ''' <summary>
    ''' Applies team-style sliders. The filter picks the helper family: 0 and 2 to 26 call the
    ''' Methode_All_Teams helpers and 1 calls the Methode_One_Team helpers. The slider index then
    ''' picks all sliders (0) or one _PT1 column (1 to 8).
    ''' </summary>
    Private Sub BtnStats6_Click(sender As Object, e As System.EventArgs) Handles BtnStats6.Click

        Dim Choix_Slider As Integer
        Dim Choix_Methode As Integer
        Dim Choix_Teams_Filter As Integer


        Choix_Slider = ComboBox_Team_Style.SelectedIndex
        Choix_Methode = ComboBox_Methode_Team_Style.SelectedIndex

        ToolStripProgressBar1.Value = 0
        ' A filter index outside 0 to 26, including -1 when nothing is selected, matches no case,
        ' so nothing is edited but "Done !" is still shown.
        Choix_Teams_Filter = ToolStripComboBox_Teams_Filter.SelectedIndex

        Select Case Choix_Teams_Filter

            Case 0 'All teams from all competitions
                Select Case Choix_Slider

                    Case 0

                        Methode_All_Teams_All_Sliders_20()

                    Case 1
                        ' Slider cases 1 to 8 pass the same column names in the same order in all
                        ' three filter branches, so a new slider needs a case added in each.
                        Methode_All_Teams_One_Slider_20("Player_Support_PT1")

                    Case 2

                        Methode_All_Teams_One_Slider_20("Support_Range_PT1")

                    Case 3

                        Methode_All_Teams_One_Slider_20("Position_Switch_PT1")

                    Case 4

                        Methode_All_Teams_One_Slider_20("Front_Line_Pressure_PT1")

                    Case 5

                        Methode_All_Teams_One_Slider_20("Defensive_Line_PT1")

                    Case 6

                        Methode_All_Teams_One_Slider_20("Defensive_Compactness_PT1")

                    Case 7

                        Methode_All_Teams_One_Slider_20("Shifting_To_Attack_PT1")

                    Case 8

                        Methode_All_Teams_One_Slider_20("Attack_Defence_Level_PT1")

                End Select

            Case 1 'Only the selected team
                Select Case Choix_Slider

                    Case 0

                        Methode_One_Team_All_Sliders_20()

                    Case 1

                        Methode_One_Team_One_Slider_20("Player_Support_PT1")

                    Case 2

                        Methode_One_Team_One_Slider_20("Support_Range_PT1")

                    Case 3

                        Methode_One_Team_One_Slider_20("Position_Switch_PT1")

                    Case 4

                        Methode_One_Team_One_Slider_20("Front_Line_Pressure_PT1")

                    Case 5

                        Methode_One_Team_One_Slider_20("Defensive_Line_PT1")

                    Case 6

                        Methode_One_Team_One_Slider_20("Defensive_Compactness_PT1")

                    Case 7

                        Methode_One_Team_One_Slider_20("Shifting_To_Attack_PT1")

                    Case 8

                        Methode_One_Team_One_Slider_20("Attack_Defence_Level_PT1")

                End Select

            ' Makes exactly the calls of case 0. This handler passes nothing about the chosen
            ' competition, so any narrowing to it has to happen inside the called helpers.
            Case 2 To 26 'All the teams from the selected competition
                Select Case Choix_Slider

                    Case 0

                        Methode_All_Teams_All_Sliders_20()

                    Case 1

                        Methode_All_Teams_One_Slider_20("Player_Support_PT1")

                    Case 2

                        Methode_All_Teams_One_Slider_20("Support_Range_PT1")

                    Case 3

                        Methode_All_Teams_One_Slider_20("Position_Switch_PT1")

                    Case 4

                        Methode_All_Teams_One_Slider_20("Front_Line_Pressure_PT1")

                    Case 5

                        Methode_All_Teams_One_Slider_20("Defensive_Line_PT1")

                    Case 6

                        Methode_All_Teams_One_Slider_20("Defensive_Compactness_PT1")

                    Case 7

                        Methode_All_Teams_One_Slider_20("Shifting_To_Attack_PT1")

                    Case 8

                        Methode_All_Teams_One_Slider_20("Attack_Defence_Level_PT1")

                End Select

        End Select

        ' Shown whichever branch ran. This handler does not rebind DataGridView10 itself.
        MessageBox.Show("Done !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

#End Region

End Class
