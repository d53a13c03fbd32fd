' Narrows the second team list to one group of teams: it reads which team source is shown and
' which group is chosen in ComboBox_Filter_2, then passes a fixed index range to the sort routine
' for that source. The group indices and ranges are tied together by position. Item N of the
' filter list must match Case N in the right branch, so adding, removing or moving a group means
' editing both the item list and the case ranges. For the OF2 sources, the filter list is rebuilt
' before the ranges are applied.
Partial Public Class Transfers_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads two pieces of state: the shown source and the chosen group. After the team range is
    ''' applied, it resets the ComboLST2 selection to the first item.
    ''' </summary>
    Private Sub Refresh_ListTeam_2()

        ' SelectedItem is an Object compared with String literals. If it is Nothing or any other
        ' text, no branch matches and the list is left as it was.
        Select Case ComboBox_Show_OF2_ListTeam2.SelectedItem

            ' Unlike the two OF2 branches, this one does not reload ComboBox_Filter_2. It relies
            ' on whatever items are already in the combo, whose order must line up with Cases 0 to
            ' 25.
            Case "[PES 2014] OF"

                ' A value of -1 (nothing chosen) or any value above 25 matches no case below, so
                ' no sorting happens.
                Dim IND_C As Integer = ComboBox_Filter_2.SelectedIndex

                ' Writes the same index back without rebuilding the list first, so the selection
                ' does not change here.
                ComboBox_Filter_2.SelectedIndex = IND_C

                ' The ranges are contiguous and do not overlap; each one starts one past the end
                ' of the previous one. For example, Case 1 ends at 19 and Case 2 starts at 20.
                ' Both bounds appear to be inclusive, since Case 0 ends at Rows.Count - 1.
                Select Case IND_C

                    Case 0
                        ' "All Teams" takes its upper bound from the live row count of
                        ' Table_Teams_2014. Case 25 instead ends at
                        ' Parametres_2014.NB_Teams_OF_2014 - 1, so the two ends agree only if
                        ' those counts match.
                        Tri_Teams_2(0, Parametres_Generaux.Main_Form.Table_Teams_2014.Rows.Count - 1)
                        ' Setting index 0 needs ComboLST2 to hold at least one item at this point,
                        ' otherwise the assignment throws. Every case in all three branches ends
                        ' with this same step.
                        ComboLST2.SelectedIndex = 0
                    Case 1
                        Tri_Teams_2(0, 19)
                        ComboLST2.SelectedIndex = 0
                    Case 2
                        Tri_Teams_2(20, 39)
                        ComboLST2.SelectedIndex = 0
                    Case 3
                        Tri_Teams_2(40, 59)
                        ComboLST2.SelectedIndex = 0
                    Case 4
                        Tri_Teams_2(60, 77)
                        ComboLST2.SelectedIndex = 0
                    Case 5
                        Tri_Teams_2(78, 97)
                        ComboLST2.SelectedIndex = 0
                    Case 6
                        Tri_Teams_2(98, 113)
                        ComboLST2.SelectedIndex = 0
                    Case 7
                        Tri_Teams_2(114, 133)
                        ComboLST2.SelectedIndex = 0
                    Case 8
                        Tri_Teams_2(134, 151)
                        ComboLST2.SelectedIndex = 0
                    Case 9
                        Tri_Teams_2(152, 189)
                        ComboLST2.SelectedIndex = 0
                    Case 10
                        Tri_Teams_2(190, 209)
                        ComboLST2.SelectedIndex = 0
                    Case 11
                        Tri_Teams_2(210, 229)
                        ComboLST2.SelectedIndex = 0
                    Case 12
                        Tri_Teams_2(230, 247)
                        ComboLST2.SelectedIndex = 0
                    Case 13
                        Tri_Teams_2(248, 267)
                        ComboLST2.SelectedIndex = 0
                    Case 14
                        ' This group spans only four indices (268 to 271), and Case 17 spans two
                        ' (324 and 325). Small groups are still given as explicit start and end
                        ' pairs.
                        Tri_Teams_2(268, 271)
                        ComboLST2.SelectedIndex = 0
                    Case 15
                        Tri_Teams_2(272, 303)
                        ComboLST2.SelectedIndex = 0
                    Case 16
                        Tri_Teams_2(304, 323)
                        ComboLST2.SelectedIndex = 0
                    Case 17
                        Tri_Teams_2(324, 325)
                        ComboLST2.SelectedIndex = 0
                    Case 18
                        Tri_Teams_2(326, 343)
                        ComboLST2.SelectedIndex = 0
                    Case 19
                        Tri_Teams_2(344, 377)
                        ComboLST2.SelectedIndex = 0
                    Case 20
                        Tri_Teams_2(378, 391)
                        ComboLST2.SelectedIndex = 0
                    Case 21
                        Tri_Teams_2(392, 397)
                        ComboLST2.SelectedIndex = 0
                    Case 22
                        Tri_Teams_2(398, 407)
                        ComboLST2.SelectedIndex = 0
                    Case 23
                        Tri_Teams_2(408, 424)
                        ComboLST2.SelectedIndex = 0
                    Case 24
                        Tri_Teams_2(425, 426)
                        ComboLST2.SelectedIndex = 0
                    Case 25
                        ' The last group is open-ended: it runs from 427 to the configured team
                        ' count, so a larger count widens only this group.
                        Tri_Teams_2(427, Parametres_2014.NB_Teams_OF_2014 - 1)
                        ComboLST2.SelectedIndex = 0

                End Select

            ' This branch uses the OF 2013 filter labels and the OF2 2013 sort routine, even
            ' though the shown source text names 2014.
            Case "[PES 2014] OF2"

                ' The index must be saved before the reload, because clearing Items drops the
                ' selection to -1.
                Dim IND_C As Integer = ComboBox_Filter_2.SelectedIndex

                ' Rebuilds the combo with exactly 23 labels, which correspond to Cases 0 to 22
                ' below.
                Charger_ComboBox_Filter_2_OF_2013()

                ' Restoring the index needs the saved value to be -1 or between 0 and 22. A larger
                ' value from the previous list would be out of range for the 23 new items.
                ComboBox_Filter_2.SelectedIndex = IND_C

                Select Case IND_C

                    ' Case 0 covers every slot up to NB_Max_Teams_OF_2013 - 1. Cases 21 and 22
                    ' then split that total at NB_Teams_DB_2013.
                    Case 0
                        Tri_Teams_2_OF2_2013(0, Parametres_2013.NB_Max_Teams_OF_2013 - 1)
                        ComboLST2.SelectedIndex = 0
                    Case 1
                        Tri_Teams_2_OF2_2013(0, 33)
                        ComboLST2.SelectedIndex = 0
                    Case 2
                        Tri_Teams_2_OF2_2013(34, 47)
                        ComboLST2.SelectedIndex = 0
                    Case 3
                        Tri_Teams_2_OF2_2013(48, 53)
                        ComboLST2.SelectedIndex = 0
                    Case 4
                        Tri_Teams_2_OF2_2013(54, 63)
                        ComboLST2.SelectedIndex = 0
                    Case 5
                        Tri_Teams_2_OF2_2013(64, 80)
                        ComboLST2.SelectedIndex = 0
                    Case 6
                        Tri_Teams_2_OF2_2013(81, 87)
                        ComboLST2.SelectedIndex = 0
                    Case 7
                        Tri_Teams_2_OF2_2013(88, 107)
                        ComboLST2.SelectedIndex = 0
                    Case 8
                        Tri_Teams_2_OF2_2013(108, 127)
                        ComboLST2.SelectedIndex = 0
                    Case 9
                        Tri_Teams_2_OF2_2013(128, 147)
                        ComboLST2.SelectedIndex = 0
                    Case 10
                        Tri_Teams_2_OF2_2013(148, 165)
                        ComboLST2.SelectedIndex = 0
                    Case 11
                        Tri_Teams_2_OF2_2013(166, 181)
                        ComboLST2.SelectedIndex = 0
                    Case 12
                        Tri_Teams_2_OF2_2013(182, 201)
                        ComboLST2.SelectedIndex = 0
                    Case 13
                        Tri_Teams_2_OF2_2013(202, 225)
                        ComboLST2.SelectedIndex = 0
                    Case 14
                        Tri_Teams_2_OF2_2013(226, 229)
                        ComboLST2.SelectedIndex = 0
                    Case 15
                        Tri_Teams_2_OF2_2013(230, 249)
                        ComboLST2.SelectedIndex = 0
                    Case 16
                        Tri_Teams_2_OF2_2013(250, 267)
                        ComboLST2.SelectedIndex = 0
                    Case 17
                        Tri_Teams_2_OF2_2013(268, 285)
                        ComboLST2.SelectedIndex = 0
                    Case 18
                        Tri_Teams_2_OF2_2013(286, 294)
                        ComboLST2.SelectedIndex = 0
                    Case 19
                        ' This is a one-team group: start and end are both 295, the "Training
                        ' Teams" entry in the loaded list.
                        Tri_Teams_2_OF2_2013(295, 295)
                        ComboLST2.SelectedIndex = 0
                    Case 20
                        Tri_Teams_2_OF2_2013(296, 329)
                        ComboLST2.SelectedIndex = 0
                    Case 21
                        ' "System Teams" runs from 330 up to one below NB_Teams_DB_2013. Case 22
                        ' starts exactly at NB_Teams_DB_2013, so the two never overlap.
                        Tri_Teams_2_OF2_2013(330, Parametres_2013.NB_Teams_DB_2013 - 1)
                        ComboLST2.SelectedIndex = 0
                    Case 22
                        ' "Extra Teams" covers the slots past the database count, up to the
                        ' maximum. If the two constants are equal, this range is empty, with the
                        ' start one past the end.
                        Tri_Teams_2_OF2_2013(Parametres_2013.NB_Teams_DB_2013, Parametres_2013.NB_Max_Teams_OF_2013 - 1)
                        ComboLST2.SelectedIndex = 0

                End Select

            ' Mirrors the previous branch, with the save, reload and restore steps in the same
            ' order. It uses the 2011 loader, the 2011 sort routine and the 2011 constants.
            Case "[PES 2013] OF2"

                Dim IND_C As Integer = ComboBox_Filter_2.SelectedIndex

                ' The labels come from a separate loader. The restore on the next line only works
                ' if that loader yields at least IND_C + 1 items.
                Charger_ComboBox_Filter_2_OF2_2011()

                ComboBox_Filter_2.SelectedIndex = IND_C

                Select Case IND_C

                    Case 0
                        ' The first 10 groups (0 to 147) use the same bounds as the OF2 2013
                        ' branch. From Case 10 onward the boundaries differ; for example, Case 11
                        ' here ends at 185 where the 2013 branch ends at 181.
                        Tri_Teams_2_OF2_2011(0, Parametres_2011.NB_Max_Teams_OF_2011 - 1)
                        ComboLST2.SelectedIndex = 0
                    Case 1
                        Tri_Teams_2_OF2_2011(0, 33)
                        ComboLST2.SelectedIndex = 0
                    Case 2
                        Tri_Teams_2_OF2_2011(34, 47)
                        ComboLST2.SelectedIndex = 0
                    Case 3
                        Tri_Teams_2_OF2_2011(48, 53)
                        ComboLST2.SelectedIndex = 0
                    Case 4
                        Tri_Teams_2_OF2_2011(54, 63)
                        ComboLST2.SelectedIndex = 0
                    Case 5
                        Tri_Teams_2_OF2_2011(64, 80)
                        ComboLST2.SelectedIndex = 0
                    Case 6
                        Tri_Teams_2_OF2_2011(81, 87)
                        ComboLST2.SelectedIndex = 0
                    Case 7
                        Tri_Teams_2_OF2_2011(88, 107)
                        ComboLST2.SelectedIndex = 0
                    Case 8
                        Tri_Teams_2_OF2_2011(108, 127)
                        ComboLST2.SelectedIndex = 0
                    Case 9
                        Tri_Teams_2_OF2_2011(128, 147)
                        ComboLST2.SelectedIndex = 0
                    Case 10
                        Tri_Teams_2_OF2_2011(148, 165)
                        ComboLST2.SelectedIndex = 0
                    Case 11
                        Tri_Teams_2_OF2_2011(166, 185)
                        ComboLST2.SelectedIndex = 0
                    Case 12
                        Tri_Teams_2_OF2_2011(186, 219)
                        ComboLST2.SelectedIndex = 0
                    Case 13
                        Tri_Teams_2_OF2_2011(220, 222)
                        ComboLST2.SelectedIndex = 0
                    Case 14
                        Tri_Teams_2_OF2_2011(223, 240)
                        ComboLST2.SelectedIndex = 0
                    Case 15
                        Tri_Teams_2_OF2_2011(241, 258)
                        ComboLST2.SelectedIndex = 0
                    Case 16
                        Tri_Teams_2_OF2_2011(259, 265)
                        ComboLST2.SelectedIndex = 0
                    Case 17
                        Tri_Teams_2_OF2_2011(266, 295)
                        ComboLST2.SelectedIndex = 0
                    Case 18
                        Tri_Teams_2_OF2_2011(296, 297)
                        ComboLST2.SelectedIndex = 0
                    Case 19
                        Tri_Teams_2_OF2_2011(298, 309)
                        ComboLST2.SelectedIndex = 0
                    Case 20
                        Tri_Teams_2_OF2_2011(310, 349)
                        ComboLST2.SelectedIndex = 0
                    Case 21
                        ' Open upper bound, as in the 2013 branch: 350 up to NB_Teams_DB_2011 - 1.
                        Tri_Teams_2_OF2_2011(350, Parametres_2011.NB_Teams_DB_2011 - 1)
                        ComboLST2.SelectedIndex = 0
                    Case 22
                        ' Covers the slots from the database count up to NB_Max_Teams_OF_2011 - 1,
                        ' mirroring the 2013 split.
                        Tri_Teams_2_OF2_2011(Parametres_2011.NB_Teams_DB_2011, Parametres_2011.NB_Max_Teams_OF_2011 - 1)
                        ComboLST2.SelectedIndex = 0

                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Refresh_ListTeam_2 calls this between saving and restoring the filter index. The labels are
    ''' added in a fixed order, and that order is the contract with Cases 0 to 22 of the "[PES 2014]
    ''' OF2" branch.
    ''' </summary>
    Private Sub Charger_ComboBox_Filter_2_OF_2013()

        ' Clearing first keeps repeated calls from stacking duplicate labels. It also resets
        ' SelectedIndex to -1, which the caller restores afterwards.
        ComboBox_Filter_2.Items.Clear()
        ' Index 0 stands for the whole range, matching Case 0.
        ComboBox_Filter_2.Items.Add("All Teams")
        ComboBox_Filter_2.Items.Add("Europe")
        ComboBox_Filter_2.Items.Add("Africa")
        ComboBox_Filter_2.Items.Add("North America")
        ComboBox_Filter_2.Items.Add("South America")
        ComboBox_Filter_2.Items.Add("Asia / Oceania")
        ComboBox_Filter_2.Items.Add("Classic Teams")
        ComboBox_Filter_2.Items.Add("English Premier League")
        ComboBox_Filter_2.Items.Add("French Ligue 1")
        ComboBox_Filter_2.Items.Add("Italian Serie A")
        ComboBox_Filter_2.Items.Add("Dutch Eredivisie")
        ComboBox_Filter_2.Items.Add("Portugues Liga Zon Sagres")
        ComboBox_Filter_2.Items.Add("Spanish Liga BBVA")
        ' Index 13 maps to the 24-team range 202 to 225, the largest group in the OF2 2013 branch.
        ComboBox_Filter_2.Items.Add("Others Europe Clubs")
        ComboBox_Filter_2.Items.Add("Others German Clubs")
        ComboBox_Filter_2.Items.Add("Brasilian League")
        ComboBox_Filter_2.Items.Add("PES League")
        ComboBox_Filter_2.Items.Add("WE League")
        ComboBox_Filter_2.Items.Add("Master League")
        ComboBox_Filter_2.Items.Add("Training Teams")
        ComboBox_Filter_2.Items.Add("Copa Libertadores (Fake)")
        ' Index 21 maps to the range from 330 up to the database count.
        ComboBox_Filter_2.Items.Add("System Teams")
        ' The last label, index 22, maps to the slots past NB_Teams_DB_2013. Any label added after
        ' it would have no case and would leave the list unsorted.
        ComboBox_Filter_2.Items.Add("Extra Teams")

    End Sub

End Class
