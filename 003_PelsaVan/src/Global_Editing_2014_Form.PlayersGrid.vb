' Builds a filtered view of the main form's 2014 players table for the players grid, then shows
' how many rows matched. Tri_Players reads three filter combo boxes. The team filter picks which
' column is tested (Team, SelNat, Classic or Other) and whether it is compared with one value or a
' range. The player filter picks whether Registered_Position is tested, and the position combo
' picks equal or not equal. Every filter built here also carries the age bounds. The result goes
' into the shared tableStats field and becomes the grid's data source, so code reading tableStats
' afterwards sees the last filter applied.
Imports PESLib
Imports PESLib.Player
Partial Public Class Global_Editing_2014_Form
 Inherits FormExtended


    ''' <summary>
    ''' ID_Start is the single team number when the team filter is at index 1, and the lower bound
    ''' of a range for indexes 2 to 26. ID_End is used only as the upper bound in those range
    ''' branches.
    ''' </summary>
    Sub Tri_Players(ByVal ID_Start As Integer, ByVal ID_End As Integer)
        Dim playerTeam As Integer
        ' The selected position item is concatenated as text between single quotes in the filter
        ' expressions below. It matters only when the player filter index is between 1 and 13.
        Dim Val_Reg_Pos As String = ToolStripComboBox_Players_Filter.SelectedItem
        Dim Ligne_Select_Debut As Integer = ID_Start
        Dim Ligne_Select_Fin As Integer = ID_End
        ' NumericUpDown.Value is a Decimal, so it is converted to Integer on assignment. Both
        ' bounds are inclusive in every filter built below.
        Dim Age_Min As Integer = NumericUpDown_Min_Age.Value
        Dim Age_Max As Integer = NumericUpDown_Max_Age.Value

        ' Every index in 0..26 builds a fresh DataView sorted by Index. For an index outside that
        ' range, tableStats is not reassigned and the count and binding at the end reuse whatever
        ' view it already held.
        Select Case ToolStripComboBox_Teams_Filter.SelectedIndex
            Case 0
                tableStats = New System.Data.DataView(Parametres_Generaux.Main_Form.Table_Players_2014)
                tableStats.Sort = "Index ASC"
                Select Case ToolStripComboBox_Players_Filter.SelectedIndex
                    Case 0
                        ' No position condition applies, so with Age_Min 18 and Age_Max 30 the
                        ' filter becomes "Age >= 18 And Age <= 30 ", covering every team.
                        tableStats.RowFilter = "Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                    ' Indexes 1 to 13 of the player filter add a Registered_Position test. Any
                    ' other index leaves RowFilter empty, so the new view shows every row
                    ' regardless of age.
                    Case 1 To 13
                        ' Position combo index 0 keeps players whose registered position equals
                        ' the selected item, and index 1 keeps those whose position differs. Any
                        ' other index leaves the view unfiltered.
                        Select Case ToolStripComboBox_Filter_Pos.SelectedIndex
                            Case 0
                                tableStats.RowFilter = "Registered_Position = '" & Val_Reg_Pos & "' And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                            Case 1
                                tableStats.RowFilter = "Registered_Position <> '" & Val_Reg_Pos & "' And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                        End Select
                End Select
            Case 1
                tableStats = New System.Data.DataView(Parametres_Generaux.Main_Form.Table_Players_2014)
                tableStats.Sort = "Index ASC"
                Select Case ToolStripComboBox_Players_Filter.SelectedIndex
                    Case 0
                        ' Order_Base of the team highlighted in ToolStripListTeam (looked up
                        ' through vue_triee) only chooses which player column to compare. The
                        ' compared value is still ID_Start, not playerTeam.
                        playerTeam = vue_triee.Item(ToolStripListTeam.SelectedIndex)("Order_Base")
                        Select Case playerTeam
                            Case Parametres_2014.First_Club_2014 To Parametres_2014.Last_Club_2014
                                tableStats.RowFilter = "Team = " & Ligne_Select_Debut & " And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                            Case Parametres_2014.First_National_2014 To Parametres_2014.Last_National_Team_2014
                                tableStats.RowFilter = "SelNat = " & Ligne_Select_Debut & " And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                            Case Parametres_2014.First_Classic_2014 To Parametres_2014.Last_Classic_2014
                                tableStats.RowFilter = "Classic = " & Ligne_Select_Debut & " And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                            Case Parametres_2014.First_Extra_Club_2014 To Parametres_2014.Last_Extra_Club_2014
                                tableStats.RowFilter = "Other = " & Ligne_Select_Debut & " And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                            ' A team whose Order_Base falls outside the four Parametres_2014
                            ' ranges is treated like an extra club and matched on the Other
                            ' column.
                            Case Else
                                tableStats.RowFilter = "Other = " & Ligne_Select_Debut & " And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                        End Select
                    Case 1 To 13
                        Select Case ToolStripComboBox_Filter_Pos.SelectedIndex
                            Case 0
                                ' This is the same Order_Base lookup as the index-0 branch,
                                ' repeated because each position mode has its own column
                                ' selection.
                                playerTeam = vue_triee.Item(ToolStripListTeam.SelectedIndex)("Order_Base")
                                Select Case playerTeam
                                    Case Parametres_2014.First_Club_2014 To Parametres_2014.Last_Club_2014
                                        ' Example with ID_Start 5, position item "GK" and ages 18
                                        ' to 30: "Team = 5 And Registered_Position = 'GK' And Age
                                        ' >= 18 And Age <= 30 ".
                                        tableStats.RowFilter = "Team = " & Ligne_Select_Debut & " And Registered_Position = '" & Val_Reg_Pos & "' And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                                    Case Parametres_2014.First_National_2014 To Parametres_2014.Last_National_Team_2014
                                        tableStats.RowFilter = "SelNat = " & Ligne_Select_Debut & " And Registered_Position = '" & Val_Reg_Pos & "' And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                                    Case Parametres_2014.First_Classic_2014 To Parametres_2014.Last_Classic_2014
                                        tableStats.RowFilter = "Classic = " & Ligne_Select_Debut & " And Registered_Position = '" & Val_Reg_Pos & "' And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                                    Case Parametres_2014.First_Extra_Club_2014 To Parametres_2014.Last_Extra_Club_2014
                                        tableStats.RowFilter = "Other = " & Ligne_Select_Debut & " And Registered_Position = '" & Val_Reg_Pos & "' And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                                    Case Else
                                        tableStats.RowFilter = "Other = " & Ligne_Select_Debut & " And Registered_Position = '" & Val_Reg_Pos & "' And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                                End Select
                            Case 1
                                ' This branch mirrors the equal-position branch above, but every
                                ' filter uses <> so the selected position is excluded.
                                playerTeam = vue_triee.Item(ToolStripListTeam.SelectedIndex)("Order_Base")
                                Select Case playerTeam
                                    Case Parametres_2014.First_Club_2014 To Parametres_2014.Last_Club_2014
                                        tableStats.RowFilter = "Team = " & Ligne_Select_Debut & " And Registered_Position <> '" & Val_Reg_Pos & "' And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                                    Case Parametres_2014.First_National_2014 To Parametres_2014.Last_National_Team_2014
                                        tableStats.RowFilter = "SelNat = " & Ligne_Select_Debut & " And Registered_Position <> '" & Val_Reg_Pos & "' And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                                    Case Parametres_2014.First_Classic_2014 To Parametres_2014.Last_Classic_2014
                                        tableStats.RowFilter = "Classic = " & Ligne_Select_Debut & " And Registered_Position <> '" & Val_Reg_Pos & "' And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                                    Case Parametres_2014.First_Extra_Club_2014 To Parametres_2014.Last_Extra_Club_2014
                                        tableStats.RowFilter = "Other = " & Ligne_Select_Debut & " And Registered_Position <> '" & Val_Reg_Pos & "' And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                                    Case Else
                                        tableStats.RowFilter = "Other = " & Ligne_Select_Debut & " And Registered_Position <> '" & Val_Reg_Pos & "' And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                                End Select
                        End Select
                End Select
            ' Team filter indexes 2 to 19 select a block of clubs. With ID_Start 0 and ID_End 19
            ' and no position filter, the result is "Team >= 0 And Team <= 19 And Age >= 18 And
            ' Age <= 30 ".
            Case 2 To 19
                tableStats = New System.Data.DataView(Parametres_Generaux.Main_Form.Table_Players_2014)
                tableStats.Sort = "Index ASC"
                Select Case ToolStripComboBox_Players_Filter.SelectedIndex
                    Case 0
                        tableStats.RowFilter = "Team >= " & Ligne_Select_Debut & " And Team <= " & Ligne_Select_Fin & " And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                    Case 1 To 13
                        Select Case ToolStripComboBox_Filter_Pos.SelectedIndex
                            Case 0
                                tableStats.RowFilter = "Team >= " & Ligne_Select_Debut & " And Team <= " & Ligne_Select_Fin & " And Registered_Position = '" & Val_Reg_Pos & "' And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                            Case 1
                                tableStats.RowFilter = "Team >= " & Ligne_Select_Debut & " And Team <= " & Ligne_Select_Fin & " And Registered_Position <> '" & Val_Reg_Pos & "' And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                        End Select
                End Select


            ' Indexes 20 to 24 use the same inclusive-range pattern, but on the SelNat column, so
            ' players are chosen by national selection rather than club.
            Case 20 To 24

                tableStats = New System.Data.DataView(Parametres_Generaux.Main_Form.Table_Players_2014)
                tableStats.Sort = "Index ASC"
                Select Case ToolStripComboBox_Players_Filter.SelectedIndex
                    Case 0
                        tableStats.RowFilter = "SelNat >= " & Ligne_Select_Debut & " And SelNat <= " & Ligne_Select_Fin & " And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                    Case 1 To 13
                        Select Case ToolStripComboBox_Filter_Pos.SelectedIndex
                            Case 0
                                tableStats.RowFilter = "SelNat >= " & Ligne_Select_Debut & " And SelNat <= " & Ligne_Select_Fin & " And Registered_Position = '" & Val_Reg_Pos & "' And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                            Case 1
                                tableStats.RowFilter = "SelNat >= " & Ligne_Select_Debut & " And SelNat <= " & Ligne_Select_Fin & " And Registered_Position <> '" & Val_Reg_Pos & "' And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                        End Select
                End Select
            ' Index 25 applies the inclusive ID_Start..ID_End range to the Classic column.
            Case 25
                tableStats = New System.Data.DataView(Parametres_Generaux.Main_Form.Table_Players_2014)
                tableStats.Sort = "Index ASC"
                Select Case ToolStripComboBox_Players_Filter.SelectedIndex
                    Case 0
                        tableStats.RowFilter = "Classic >= " & Ligne_Select_Debut & " And Classic <= " & Ligne_Select_Fin & " And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                    Case 1 To 13
                        Select Case ToolStripComboBox_Filter_Pos.SelectedIndex
                            Case 0
                                tableStats.RowFilter = "Classic >= " & Ligne_Select_Debut & " And Classic <= " & Ligne_Select_Fin & " And Registered_Position = '" & Val_Reg_Pos & "' And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                            Case 1
                                tableStats.RowFilter = "Classic >= " & Ligne_Select_Debut & " And Classic <= " & Ligne_Select_Fin & " And Registered_Position <> '" & Val_Reg_Pos & "' And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                        End Select

                End Select

            ' Index 26 applies the inclusive range to the Other column.
            Case 26
                tableStats = New System.Data.DataView(Parametres_Generaux.Main_Form.Table_Players_2014)
                tableStats.Sort = "Index ASC"
                Select Case ToolStripComboBox_Players_Filter.SelectedIndex
                    Case 0
                        tableStats.RowFilter = "Other >= " & Ligne_Select_Debut & " And Other <= " & Ligne_Select_Fin & " And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                    Case 1 To 13
                        Select Case ToolStripComboBox_Filter_Pos.SelectedIndex
                            Case 0
                                tableStats.RowFilter = "Other >= " & Ligne_Select_Debut & " And Other <= " & Ligne_Select_Fin & " And Registered_Position = '" & Val_Reg_Pos & "' And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                            Case 1
                                tableStats.RowFilter = "Other >= " & Ligne_Select_Debut & " And Other <= " & Ligne_Select_Fin & " And Registered_Position <> '" & Val_Reg_Pos & "' And Age >= " & Age_Min & " And Age <= " & Age_Max & " "
                        End Select
                End Select
        End Select
        ' DataView.Count reflects RowFilter, so this is the number of players that passed every
        ' condition, not the size of the whole table.
        ToolStripStatusLabelNumberPlayers.Text = CStr(tableStats.Count) & " players found "
        ' Binding the view rather than the table lets the grid show only filtered rows in Index
        ' order. Edits made through the grid go to the same underlying Table_Players_2014 rows.
        DataGridView10.DataSource = tableStats

    End Sub
End Class
