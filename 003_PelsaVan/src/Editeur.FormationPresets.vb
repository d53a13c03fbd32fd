' Two chained combo-box handlers on the Editeur form let the user pick a preset arrangement, then
' record the resulting panel positions. CBoxGeneForm_SelectedIndexChanged reacts to the general
' choice. Index 0 calls AfficherPositionJoueurNormal for the team selected in ListTeam, indexes 1
' to 8 refill CBoxDetailForm with a fixed list of labels and select the first, and index 9 only
' disables that box. Selecting a label makes CBoxDetailForm_SelectedIndexChanged map the pair
' (general index, detail index) to two tables: the first goes to AfficherFormationPredefini, and
' the second, whose name ends in P, goes to
' Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini. That handler then copies the
' locations of PanelP2 to PanelP11 into rows 1 to 10 of TableFormationTmp, in the column pair
' picked by ComboBoxChangePlan.
Partial Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Rebuilds the choices in CBoxDetailForm whenever the general choice changes. The label lists
    ''' here and the Case numbers in CBoxDetailForm_SelectedIndexChanged are matched purely by
    ''' position. Adding, removing or reordering a label in one place without the other makes later
    ''' labels load the wrong tables, or no tables at all.
    ''' </summary>
    Private Sub CBoxGeneForm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBoxGeneForm.SelectedIndexChanged

        Dim CaseSwitchIndexPlan As Integer = ComboBoxChangePlan.SelectedIndex
        ' Index into the fixed group list. Values 1 to 8 each select one set of tables in the
        ' detail handler, in this order: tb451, tb442, tb433, tb361, tb352, tb343, tb541, tb532.
        Dim UChoix As Integer = CBoxGeneForm.SelectedIndex
        ' ListTeam reports -1 when no team is selected, and that value is passed on unchanged in
        ' case 0.
        Dim IndexTeam As Integer = ListTeam.SelectedIndex

        ' Only 0 to 9 are handled. A value of -1, which the box reports when nothing is selected,
        ' matches no case and leaves CBoxDetailForm untouched.
        Select Case UChoix
            Case 0
                ' Case 0 turns the detail box off and shows the team's own positions instead of a
                ' preset. The labels loaded earlier stay in the list but cannot be picked while
                ' the box is disabled.
                CBoxDetailForm.Enabled = False
                AfficherPositionJoueurNormal(IndexTeam)
            ' Cases 1 to 8 share one shape: enable, clear, add labels, select the first. Only the
            ' label list differs between them.
            Case 1
                CBoxDetailForm.Enabled = True
                ' Clearing first keeps labels from the previously chosen group out of the new
                ' list. It also leaves SelectedIndex at -1, so the assignment of 0 at the end of
                ' the case counts as a change.
                CBoxDetailForm.Items.Clear()
                ' Fifteen labels: six A, five B and four C. A-1 to A-6 are indexes 0 to 5, B-1 to
                ' B-5 are 6 to 10, and C-1 to C-4 are 11 to 14, matching tb451A1 to tb451C4 in the
                ' detail handler.
                CBoxDetailForm.Items.Add("A-1")
                CBoxDetailForm.Items.Add("A-2")
                CBoxDetailForm.Items.Add("A-3")
                CBoxDetailForm.Items.Add("A-4")
                CBoxDetailForm.Items.Add("A-5")
                CBoxDetailForm.Items.Add("A-6")
                CBoxDetailForm.Items.Add("B-1")
                CBoxDetailForm.Items.Add("B-2")
                CBoxDetailForm.Items.Add("B-3")
                CBoxDetailForm.Items.Add("B-4")
                CBoxDetailForm.Items.Add("B-5")
                CBoxDetailForm.Items.Add("C-1")
                CBoxDetailForm.Items.Add("C-2")
                CBoxDetailForm.Items.Add("C-3")
                CBoxDetailForm.Items.Add("C-4")
                ' Setting index 0 raises CBoxDetailForm.SelectedIndexChanged. Picking a group
                ' therefore applies its first label's tables and rewrites TableFormationTmp
                ' straight away, without the user touching the detail box.
                CBoxDetailForm.SelectedIndex = 0
            Case 2
                CBoxDetailForm.Enabled = True
                CBoxDetailForm.Items.Clear()
                ' Five A, four B and six C labels, 15 in all, lined up with tb442A1 to tb442C6.
                ' C-6 sits at index 14, the last case handled for this group.
                CBoxDetailForm.Items.Add("A-1")
                CBoxDetailForm.Items.Add("A-2")
                CBoxDetailForm.Items.Add("A-3")
                CBoxDetailForm.Items.Add("A-4")
                CBoxDetailForm.Items.Add("A-5")
                CBoxDetailForm.Items.Add("B-1")
                CBoxDetailForm.Items.Add("B-2")
                CBoxDetailForm.Items.Add("B-3")
                CBoxDetailForm.Items.Add("B-4")
                CBoxDetailForm.Items.Add("C-1")
                CBoxDetailForm.Items.Add("C-2")
                CBoxDetailForm.Items.Add("C-3")
                CBoxDetailForm.Items.Add("C-4")
                CBoxDetailForm.Items.Add("C-5")
                CBoxDetailForm.Items.Add("C-6")
                CBoxDetailForm.SelectedIndex = 0
            Case 3
                CBoxDetailForm.Enabled = True
                CBoxDetailForm.Items.Clear()
                ' Four A, two B and five C labels, 11 in all. B-1 is index 4 and C-1 is index 6,
                ' matching tb433B1 and tb433C1 in the detail handler.
                CBoxDetailForm.Items.Add("A-1")
                CBoxDetailForm.Items.Add("A-2")
                CBoxDetailForm.Items.Add("A-3")
                CBoxDetailForm.Items.Add("A-4")
                CBoxDetailForm.Items.Add("B-1")
                CBoxDetailForm.Items.Add("B-2")
                CBoxDetailForm.Items.Add("C-1")
                CBoxDetailForm.Items.Add("C-2")
                CBoxDetailForm.Items.Add("C-3")
                CBoxDetailForm.Items.Add("C-4")
                CBoxDetailForm.Items.Add("C-5")
                CBoxDetailForm.SelectedIndex = 0
            Case 4
                CBoxDetailForm.Enabled = True
                CBoxDetailForm.Items.Clear()
                ' Only A and B labels here: five A, then six B. B-6 is therefore index 10, the
                ' last case handled for tb361.
                CBoxDetailForm.Items.Add("A-1")
                CBoxDetailForm.Items.Add("A-2")
                CBoxDetailForm.Items.Add("A-3")
                CBoxDetailForm.Items.Add("A-4")
                CBoxDetailForm.Items.Add("A-5")
                CBoxDetailForm.Items.Add("B-1")
                CBoxDetailForm.Items.Add("B-2")
                CBoxDetailForm.Items.Add("B-3")
                CBoxDetailForm.Items.Add("B-4")
                CBoxDetailForm.Items.Add("B-5")
                CBoxDetailForm.Items.Add("B-6")
                CBoxDetailForm.SelectedIndex = 0
            Case 5
                CBoxDetailForm.Enabled = True
                CBoxDetailForm.Items.Clear()
                ' Six A labels, then five B, 11 in all, read by the detail handler as tb352A1 to
                ' tb352B5.
                CBoxDetailForm.Items.Add("A-1")
                CBoxDetailForm.Items.Add("A-2")
                CBoxDetailForm.Items.Add("A-3")
                CBoxDetailForm.Items.Add("A-4")
                CBoxDetailForm.Items.Add("A-5")
                CBoxDetailForm.Items.Add("A-6")
                CBoxDetailForm.Items.Add("B-1")
                CBoxDetailForm.Items.Add("B-2")
                CBoxDetailForm.Items.Add("B-3")
                CBoxDetailForm.Items.Add("B-4")
                CBoxDetailForm.Items.Add("B-5")
                CBoxDetailForm.SelectedIndex = 0
            Case 6
                CBoxDetailForm.Enabled = True
                CBoxDetailForm.Items.Clear()
                ' Same 5-4-6 label layout as case 2, but paired with the tb343 tables.
                CBoxDetailForm.Items.Add("A-1")
                CBoxDetailForm.Items.Add("A-2")
                CBoxDetailForm.Items.Add("A-3")
                CBoxDetailForm.Items.Add("A-4")
                CBoxDetailForm.Items.Add("A-5")
                CBoxDetailForm.Items.Add("B-1")
                CBoxDetailForm.Items.Add("B-2")
                CBoxDetailForm.Items.Add("B-3")
                CBoxDetailForm.Items.Add("B-4")
                CBoxDetailForm.Items.Add("C-1")
                CBoxDetailForm.Items.Add("C-2")
                CBoxDetailForm.Items.Add("C-3")
                CBoxDetailForm.Items.Add("C-4")
                CBoxDetailForm.Items.Add("C-5")
                CBoxDetailForm.Items.Add("C-6")
                CBoxDetailForm.SelectedIndex = 0
            Case 7
                CBoxDetailForm.Enabled = True
                CBoxDetailForm.Items.Clear()
                ' Same 5-4-6 layout again, paired with the tb541 tables.
                CBoxDetailForm.Items.Add("A-1")
                CBoxDetailForm.Items.Add("A-2")
                CBoxDetailForm.Items.Add("A-3")
                CBoxDetailForm.Items.Add("A-4")
                CBoxDetailForm.Items.Add("A-5")
                CBoxDetailForm.Items.Add("B-1")
                CBoxDetailForm.Items.Add("B-2")
                CBoxDetailForm.Items.Add("B-3")
                CBoxDetailForm.Items.Add("B-4")
                CBoxDetailForm.Items.Add("C-1")
                CBoxDetailForm.Items.Add("C-2")
                CBoxDetailForm.Items.Add("C-3")
                CBoxDetailForm.Items.Add("C-4")
                CBoxDetailForm.Items.Add("C-5")
                CBoxDetailForm.Items.Add("C-6")
                CBoxDetailForm.SelectedIndex = 0
            Case 8
                CBoxDetailForm.Enabled = True
                CBoxDetailForm.Items.Clear()
                ' Same 4-2-5 layout as case 3, paired with the tb532 tables.
                CBoxDetailForm.Items.Add("A-1")
                CBoxDetailForm.Items.Add("A-2")
                CBoxDetailForm.Items.Add("A-3")
                CBoxDetailForm.Items.Add("A-4")
                CBoxDetailForm.Items.Add("B-1")
                CBoxDetailForm.Items.Add("B-2")
                CBoxDetailForm.Items.Add("C-1")
                CBoxDetailForm.Items.Add("C-2")
                CBoxDetailForm.Items.Add("C-3")
                CBoxDetailForm.Items.Add("C-4")
                CBoxDetailForm.Items.Add("C-5")
                CBoxDetailForm.SelectedIndex = 0
            Case 9
                ' Case 9 disables the detail box without clearing it or loading anything. This
                ' handler leaves the panels and TableFormationTmp as they are, and the earlier
                ' labels remain in the list.
                CBoxDetailForm.Enabled = False

        End Select
    End Sub

    ''' <summary>
    ''' Applies the tables for the chosen label, then writes the panels' positions back into
    ''' TableFormationTmp. It runs when the user picks a label, and also when
    ''' CBoxGeneForm_SelectedIndexChanged sets SelectedIndex to 0 after refilling the list.
    ''' </summary>
    Private Sub CBoxDetailForm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBoxDetailForm.SelectedIndexChanged

        ' Picks which pair of TableFormationTmp columns the copy at the end of this handler fills.
        Dim CaseSwitchIndexPlan As Integer = ComboBoxChangePlan.SelectedIndex
        Dim UChoix As Integer = CBoxGeneForm.SelectedIndex
        ' Position of the label within the list, not its text. Its meaning depends on which group
        ' list the general handler last loaded.
        Dim UChoixDeta As Integer = CBoxDetailForm.SelectedIndex
        ' Only case 0 below uses this value.
        Dim IndexTeam As Integer = ListTeam.SelectedIndex

        ' A general index with no case here, such as 9 or -1, skips the preset calls but still
        ' falls through to the coordinate copy below.
        Select Case UChoix
            Case 0
                ' Mirrors case 0 of the general handler and shows the team's own positions again
                ' for the current index in ListTeam.
                CBoxDetailForm.Enabled = False
                AfficherPositionJoueurNormal(IndexTeam)
            Case 1
                ' The detail index picks the table. For example, index 11 is the twelfth label,
                ' C-1, which comes after six A and five B labels, so tb451C1 and tb451C1P are
                ' used. A detail index of -1, or one past 14, matches nothing and applies no
                ' preset.
                Select Case UChoixDeta
                    Case 0
                        ' Each case makes two calls with a matching pair of tables. The plain
                        ' table goes to this form's AfficherFormationPredefini, and the one
                        ' suffixed P goes to Teams_Form on Parametres_Generaux, so both calls
                        ' receive data for the same label.
                        AfficherFormationPredefini(tb451A1)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb451A1P)
                    Case 1
                        AfficherFormationPredefini(tb451A2)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb451A2P)
                    Case 2
                        AfficherFormationPredefini(tb451A3)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb451A3P)
                    Case 3
                        AfficherFormationPredefini(tb451A4)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb451A4P)
                    Case 4
                        AfficherFormationPredefini(tb451A5)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb451A5P)
                    Case 5
                        AfficherFormationPredefini(tb451A6)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb451A6P)
                    Case 6
                        AfficherFormationPredefini(tb451B1)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb451B1P)
                    Case 7
                        AfficherFormationPredefini(tb451B2)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb451B2P)
                    Case 8
                        AfficherFormationPredefini(tb451B3)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb451B3P)
                    Case 9
                        AfficherFormationPredefini(tb451B4)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb451B4P)
                    Case 10
                        AfficherFormationPredefini(tb451B5)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb451B5P)
                    Case 11
                        AfficherFormationPredefini(tb451C1)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb451C1P)
                    Case 12
                        AfficherFormationPredefini(tb451C2)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb451C2P)
                    Case 13
                        AfficherFormationPredefini(tb451C3)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb451C3P)
                    Case 14
                        AfficherFormationPredefini(tb451C4)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb451C4P)
                End Select
            Case 2
                ' Detail indexes follow the 5-4-6 label list: 0 to 4 are A, 5 to 8 are B, and 9 to
                ' 14 are C.
                Select Case UChoixDeta
                    Case 0
                        AfficherFormationPredefini(tb442A1)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb442A1P)
                    Case 1
                        AfficherFormationPredefini(tb442A2)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb442A2P)
                    Case 2
                        AfficherFormationPredefini(tb442A3)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb442A3P)
                    Case 3
                        AfficherFormationPredefini(tb442A4)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb442A4P)
                    Case 4
                        AfficherFormationPredefini(tb442A5)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb442A5P)
                    Case 5
                        AfficherFormationPredefini(tb442B1)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb442B1P)
                    Case 6
                        AfficherFormationPredefini(tb442B2)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb442B2P)
                    Case 7
                        AfficherFormationPredefini(tb442B3)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb442B3P)
                    Case 8
                        AfficherFormationPredefini(tb442B4)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb442B4P)
                    Case 9
                        AfficherFormationPredefini(tb442C1)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb442C1P)
                    Case 10
                        AfficherFormationPredefini(tb442C2)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb442C2P)
                    Case 11
                        AfficherFormationPredefini(tb442C3)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb442C3P)
                    Case 12
                        AfficherFormationPredefini(tb442C4)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb442C4P)
                    Case 13
                        AfficherFormationPredefini(tb442C5)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb442C5P)
                    Case 14
                        AfficherFormationPredefini(tb442C6)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb442C6P)
                End Select
            Case 3
                ' With the 4-2-5 list, index 5 is B-2, so tb433B2 and tb433B2P are loaded. Indexes
                ' 6 to 10 are C-1 to C-5.
                Select Case UChoixDeta
                    Case 0
                        AfficherFormationPredefini(tb433A1)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb433A1P)
                    Case 1
                        AfficherFormationPredefini(tb433A2)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb433A2P)
                    Case 2
                        AfficherFormationPredefini(tb433A3)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb433A3P)
                    Case 3
                        AfficherFormationPredefini(tb433A4)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb433A4P)
                    Case 4
                        AfficherFormationPredefini(tb433B1)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb433B1P)
                    Case 5
                        AfficherFormationPredefini(tb433B2)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb433B2P)
                    Case 6
                        AfficherFormationPredefini(tb433C1)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb433C1P)
                    Case 7
                        AfficherFormationPredefini(tb433C2)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb433C2P)
                    Case 8
                        AfficherFormationPredefini(tb433C3)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb433C3P)
                    Case 9
                        AfficherFormationPredefini(tb433C4)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb433C4P)
                    Case 10
                        AfficherFormationPredefini(tb433C5)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb433C5P)
                End Select
            Case 4
                ' Indexes 0 to 4 are A-1 to A-5 and 5 to 10 are B-1 to B-6. This group has no C
                ' labels.
                Select Case UChoixDeta
                    Case 0
                        AfficherFormationPredefini(tb361A1)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb361A1P)
                    Case 1
                        AfficherFormationPredefini(tb361A2)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb361A2P)
                    Case 2
                        AfficherFormationPredefini(tb361A3)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb361A3P)
                    Case 3
                        AfficherFormationPredefini(tb361A4)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb361A4P)
                    Case 4
                        AfficherFormationPredefini(tb361A5)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb361A5P)
                    Case 5
                        AfficherFormationPredefini(tb361B1)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb361B1P)
                    Case 6
                        AfficherFormationPredefini(tb361B2)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb361B2P)
                    Case 7
                        AfficherFormationPredefini(tb361B3)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb361B3P)
                    Case 8
                        AfficherFormationPredefini(tb361B4)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb361B4P)
                    Case 9
                        AfficherFormationPredefini(tb361B5)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb361B5P)
                    Case 10
                        AfficherFormationPredefini(tb361B6)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb361B6P)
                End Select
            Case 5
                ' Indexes 0 to 5 are A-1 to A-6, and 6 to 10 are B-1 to B-5.
                Select Case UChoixDeta
                    Case 0
                        AfficherFormationPredefini(tb352A1)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb352A1P)
                    Case 1
                        AfficherFormationPredefini(tb352A2)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb352A2P)
                    Case 2
                        AfficherFormationPredefini(tb352A3)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb352A3P)
                    Case 3
                        AfficherFormationPredefini(tb352A4)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb352A4P)
                    Case 4
                        AfficherFormationPredefini(tb352A5)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb352A5P)
                    Case 5
                        AfficherFormationPredefini(tb352A6)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb352A6P)
                    Case 6
                        AfficherFormationPredefini(tb352B1)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb352B1P)
                    Case 7
                        AfficherFormationPredefini(tb352B2)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb352B2P)
                    Case 8
                        AfficherFormationPredefini(tb352B3)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb352B3P)
                    Case 9
                        AfficherFormationPredefini(tb352B4)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb352B4P)
                    Case 10
                        AfficherFormationPredefini(tb352B5)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb352B5P)
                End Select
            Case 6
                ' Same index layout as the tb442 group: 0 to 4 are A, 5 to 8 are B, and 9 to 14
                ' are C.
                Select Case UChoixDeta
                    Case 0
                        AfficherFormationPredefini(tb343A1)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb343A1P)
                    Case 1
                        AfficherFormationPredefini(tb343A2)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb343A2P)
                    Case 2
                        AfficherFormationPredefini(tb343A3)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb343A3P)
                    Case 3
                        AfficherFormationPredefini(tb343A4)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb343A4P)
                    Case 4
                        AfficherFormationPredefini(tb343A5)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb343A5P)
                    Case 5
                        AfficherFormationPredefini(tb343B1)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb343B1P)
                    Case 6
                        AfficherFormationPredefini(tb343B2)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb343B2P)
                    Case 7
                        AfficherFormationPredefini(tb343B3)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb343B3P)
                    Case 8
                        AfficherFormationPredefini(tb343B4)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb343B4P)
                    Case 9
                        AfficherFormationPredefini(tb343C1)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb343C1P)
                    Case 10
                        AfficherFormationPredefini(tb343C2)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb343C2P)
                    Case 11
                        AfficherFormationPredefini(tb343C3)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb343C3P)
                    Case 12
                        AfficherFormationPredefini(tb343C4)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb343C4P)
                    Case 13
                        AfficherFormationPredefini(tb343C5)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb343C5P)
                    Case 14
                        AfficherFormationPredefini(tb343C6)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb343C6P)
                End Select
            Case 7
                ' Again 0 to 4 are A, 5 to 8 are B, and 9 to 14 are C, as in the tb442 and tb343
                ' groups.
                Select Case UChoixDeta
                    Case 0
                        AfficherFormationPredefini(tb541A1)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb541A1P)
                    Case 1
                        AfficherFormationPredefini(tb541A2)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb541A2P)
                    Case 2
                        AfficherFormationPredefini(tb541A3)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb541A3P)
                    Case 3
                        AfficherFormationPredefini(tb541A4)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb541A4P)
                    Case 4
                        AfficherFormationPredefini(tb541A5)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb541A5P)
                    Case 5
                        AfficherFormationPredefini(tb541B1)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb541B1P)
                    Case 6
                        AfficherFormationPredefini(tb541B2)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb541B2P)
                    Case 7
                        AfficherFormationPredefini(tb541B3)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb541B3P)
                    Case 8
                        AfficherFormationPredefini(tb541B4)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb541B4P)
                    Case 9
                        AfficherFormationPredefini(tb541C1)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb541C1P)
                    Case 10
                        AfficherFormationPredefini(tb541C2)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb541C2P)
                    Case 11
                        AfficherFormationPredefini(tb541C3)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb541C3P)
                    Case 12
                        AfficherFormationPredefini(tb541C4)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb541C4P)
                    Case 13
                        AfficherFormationPredefini(tb541C5)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb541C5P)
                    Case 14
                        AfficherFormationPredefini(tb541C6)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb541C6P)
                End Select
            Case 8
                ' Indexes 0 to 3 are A, 4 and 5 are B, and 6 to 10 are C. Index 10 is C-5, the
                ' last label in this list.
                Select Case UChoixDeta
                    Case 0
                        AfficherFormationPredefini(tb532A1)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb532A1P)
                    Case 1
                        AfficherFormationPredefini(tb532A2)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb532A2P)
                    Case 2
                        AfficherFormationPredefini(tb532A3)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb532A3P)
                    Case 3
                        AfficherFormationPredefini(tb532A4)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb532A4P)
                    Case 4
                        AfficherFormationPredefini(tb532B1)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb532B1P)
                    Case 5
                        AfficherFormationPredefini(tb532B2)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb532B2P)
                    Case 6
                        AfficherFormationPredefini(tb532C1)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb532C1P)
                    Case 7
                        AfficherFormationPredefini(tb532C2)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb532C2P)
                    Case 8
                        AfficherFormationPredefini(tb532C3)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb532C3P)
                    Case 9
                        AfficherFormationPredefini(tb532C4)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb532C4P)
                    Case 10
                        AfficherFormationPredefini(tb532C5)
                        Parametres_Generaux.Teams_Form.AfficherPlayerPositionPredefini(tb532C5P)
                End Select

        End Select

        ' Runs after the Select above on every path, so it records the panels wherever they stand
        ' at that moment, including any move made by the preset calls. Row k takes PanelP(k+1) for
        ' k from 1 to 10, and row 0 and PanelP1 are not written. The table must hold at least 11
        ' rows, or Rows.Item(10) throws.
        Select Case CaseSwitchIndexPlan
            ' Index 0 fills the base PlayerPositionX and PlayerPositionY columns, while 1 and 2
            ' fill the columns suffixed PA and PB. Any other value, such as -1 when nothing is
            ' chosen, writes nothing.
            Case 0
                ' Converts a pixel location to the stored value: X is (Location.X + 10) / 7.5 and
                ' Y is (Location.Y + 8) / 2. A panel at (65, 92) gives X = 75 / 7.5 = 10 and Y =
                ' 100 / 2 = 50. The / operator yields a Double, so an X location of 0 gives about
                ' 1.33 before the column's own type is applied.
                TableFormationTmp.Rows.Item(1)("PlayerPositionX") = ((PanelP2.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(1)("PlayerPositionY") = ((PanelP2.Location.Y + 8) / 2)
                TableFormationTmp.Rows.Item(2)("PlayerPositionX") = ((PanelP3.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(2)("PlayerPositionY") = ((PanelP3.Location.Y + 8) / 2)
                TableFormationTmp.Rows.Item(3)("PlayerPositionX") = ((PanelP4.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(3)("PlayerPositionY") = ((PanelP4.Location.Y + 8) / 2)
                TableFormationTmp.Rows.Item(4)("PlayerPositionX") = ((PanelP5.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(4)("PlayerPositionY") = ((PanelP5.Location.Y + 8) / 2)
                TableFormationTmp.Rows.Item(5)("PlayerPositionX") = ((PanelP6.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(5)("PlayerPositionY") = ((PanelP6.Location.Y + 8) / 2)
                TableFormationTmp.Rows.Item(6)("PlayerPositionX") = ((PanelP7.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(6)("PlayerPositionY") = ((PanelP7.Location.Y + 8) / 2)
                TableFormationTmp.Rows.Item(7)("PlayerPositionX") = ((PanelP8.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(7)("PlayerPositionY") = ((PanelP8.Location.Y + 8) / 2)
                TableFormationTmp.Rows.Item(8)("PlayerPositionX") = ((PanelP9.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(8)("PlayerPositionY") = ((PanelP9.Location.Y + 8) / 2)
                TableFormationTmp.Rows.Item(9)("PlayerPositionX") = ((PanelP10.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(9)("PlayerPositionY") = ((PanelP10.Location.Y + 8) / 2)
                ' PanelP11 ends the block at row 10. Each of the three cases writes the same ten
                ' rows, and only the column names differ.
                TableFormationTmp.Rows.Item(10)("PlayerPositionX") = ((PanelP11.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(10)("PlayerPositionY") = ((PanelP11.Location.Y + 8) / 2)
            Case 1
                ' Same conversion as case 0, written to the PA columns, so the base columns keep
                ' the values they held.
                TableFormationTmp.Rows.Item(1)("PlayerPositionXPA") = ((PanelP2.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(1)("PlayerPositionYPA") = ((PanelP2.Location.Y + 8) / 2)
                TableFormationTmp.Rows.Item(2)("PlayerPositionXPA") = ((PanelP3.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(2)("PlayerPositionYPA") = ((PanelP3.Location.Y + 8) / 2)
                TableFormationTmp.Rows.Item(3)("PlayerPositionXPA") = ((PanelP4.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(3)("PlayerPositionYPA") = ((PanelP4.Location.Y + 8) / 2)
                TableFormationTmp.Rows.Item(4)("PlayerPositionXPA") = ((PanelP5.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(4)("PlayerPositionYPA") = ((PanelP5.Location.Y + 8) / 2)
                TableFormationTmp.Rows.Item(5)("PlayerPositionXPA") = ((PanelP6.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(5)("PlayerPositionYPA") = ((PanelP6.Location.Y + 8) / 2)
                TableFormationTmp.Rows.Item(6)("PlayerPositionXPA") = ((PanelP7.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(6)("PlayerPositionYPA") = ((PanelP7.Location.Y + 8) / 2)
                TableFormationTmp.Rows.Item(7)("PlayerPositionXPA") = ((PanelP8.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(7)("PlayerPositionYPA") = ((PanelP8.Location.Y + 8) / 2)
                TableFormationTmp.Rows.Item(8)("PlayerPositionXPA") = ((PanelP9.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(8)("PlayerPositionYPA") = ((PanelP9.Location.Y + 8) / 2)
                TableFormationTmp.Rows.Item(9)("PlayerPositionXPA") = ((PanelP10.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(9)("PlayerPositionYPA") = ((PanelP10.Location.Y + 8) / 2)
                TableFormationTmp.Rows.Item(10)("PlayerPositionXPA") = ((PanelP11.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(10)("PlayerPositionYPA") = ((PanelP11.Location.Y + 8) / 2)
            Case 2
                ' Same conversion again, into the PB columns. The base and PA columns are left
                ' alone, so each plan index keeps its own set of positions in the table.
                TableFormationTmp.Rows.Item(1)("PlayerPositionXPB") = ((PanelP2.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(1)("PlayerPositionYPB") = ((PanelP2.Location.Y + 8) / 2)
                TableFormationTmp.Rows.Item(2)("PlayerPositionXPB") = ((PanelP3.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(2)("PlayerPositionYPB") = ((PanelP3.Location.Y + 8) / 2)
                TableFormationTmp.Rows.Item(3)("PlayerPositionXPB") = ((PanelP4.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(3)("PlayerPositionYPB") = ((PanelP4.Location.Y + 8) / 2)
                TableFormationTmp.Rows.Item(4)("PlayerPositionXPB") = ((PanelP5.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(4)("PlayerPositionYPB") = ((PanelP5.Location.Y + 8) / 2)
                TableFormationTmp.Rows.Item(5)("PlayerPositionXPB") = ((PanelP6.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(5)("PlayerPositionYPB") = ((PanelP6.Location.Y + 8) / 2)
                TableFormationTmp.Rows.Item(6)("PlayerPositionXPB") = ((PanelP7.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(6)("PlayerPositionYPB") = ((PanelP7.Location.Y + 8) / 2)
                TableFormationTmp.Rows.Item(7)("PlayerPositionXPB") = ((PanelP8.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(7)("PlayerPositionYPB") = ((PanelP8.Location.Y + 8) / 2)
                TableFormationTmp.Rows.Item(8)("PlayerPositionXPB") = ((PanelP9.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(8)("PlayerPositionYPB") = ((PanelP9.Location.Y + 8) / 2)
                TableFormationTmp.Rows.Item(9)("PlayerPositionXPB") = ((PanelP10.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(9)("PlayerPositionYPB") = ((PanelP10.Location.Y + 8) / 2)
                TableFormationTmp.Rows.Item(10)("PlayerPositionXPB") = ((PanelP11.Location.X + 10) / 7.5)
                TableFormationTmp.Rows.Item(10)("PlayerPositionYPB") = ((PanelP11.Location.Y + 8) / 2)
        End Select

    End Sub

End Class
