Imports VB = Microsoft.VisualBasic

Imports FreeImageAPI
Imports System.Data.OleDb
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Data.SqlClient




Partial Public Class Teams_2014_Form
    Inherits System.Windows.Forms.Form


#Region "Formations"

#Region "Formations Base"

#Region "Affichage des Formations"

    ''' <summary>
    ''' Shows the chosen formation on the pitch, then copies the on-screen places of players 2 to 11
    ''' into Main_Form.TableFormationTmp_2014 for the selected tactic slot. The copy runs on every
    ''' call, even when only a preset was being shown. So picking a preset overwrites the stored
    ''' positions of the current slot.
    ''' </summary>
    Private Sub Refresh_Formation()


        ' Slot 0 to 3 picks the column suffix _PT1 to _PT4 in the write-back below. Any other
        ' value, including -1 when nothing is selected, leaves the table unchanged.
        Dim index_tactic As Integer = ComboBox_Change_Preset_Tactics.SelectedIndex

        ' Both indices come straight from the combo boxes with no range check. The Select Case
        ' blocks below are the only guard: a value with no matching case falls through, and the
        ' method goes on to the write-back.
        Dim index_formation As Integer
        ' The sub-index is read whether or not CBoxDetailForm is enabled. If the box still holds a
        ' number chosen under another family, that number is read against the current family. It
        ' can then land on an unrelated preset or on no case at all.
        Dim index_subformation As Integer

        ' Index 0 is the team's own layout. Indices 1 to 8 each pick a family of presets.
        index_formation = ComboBox_GeneForm.SelectedIndex
        ' This index only has meaning inside the family chosen by index_formation. The same number
        ' picks a different preset in each family.
        index_subformation = CBoxDetailForm.SelectedIndex




        ' Only the index 0 branch below uses the team index.
        Dim Current_Team As Integer = Current_Team_Index

        ' A formation index outside 0 to 8, such as -1 with no selection, shows nothing. The
        ' labels then keep their previous places, and those places are still written back below.
        Select Case index_formation
            ' Disabling the detail box does not clear its SelectedIndex. So index_subformation is
            ' still read above but plays no part in this branch.
            Case 0

                ' Only this branch changes CBoxDetailForm.Enabled. The preset branches leave it as
                ' it already is.
                CBoxDetailForm.Enabled = False
                ' This call reads the team's _PT1 layout. The tactic slot read above plays no part
                ' in it.
                AfficherPositionJoueur_PT1(Current_Team)

            ' Each preset is shown from a pair of tables: the layout table and the table of the
            ' same name with a P suffix for player positions. The two must always belong to the
            ' same preset. Sub-indices 0 to 14 must follow the item order of CBoxDetailForm for
            ' this family. A sub-index with no case shows nothing, and the unchanged label places
            ' are still written back.
            Case 1

                ' Within this family the sub-index runs through three groups in table-name order:
                ' 0 to 5 give A1 to A6, 6 to 10 give B1 to B5, and 11 to 14 give C1 to C4. For
                ' example, sub-index 12 is the second C entry, since 12 - 10 = 2, so it shows
                ' tb451C2 with tb451C2P.
                Select Case index_subformation
                    ' Group A starts at sub-index 0, so a sub-index n from 0 to 5 gives A(n + 1).
                    ' Here 0 gives A1.
                    Case 0
                        AfficherFormationPredefini(tb451A1)
                        AfficherPlayerPositionPredefini(tb451A1P)

                    Case 1
                        AfficherFormationPredefini(tb451A2)
                        AfficherPlayerPositionPredefini(tb451A2P)

                    Case 2
                        AfficherFormationPredefini(tb451A3)
                        AfficherPlayerPositionPredefini(tb451A3P)

                    Case 3
                        AfficherFormationPredefini(tb451A4)
                        AfficherPlayerPositionPredefini(tb451A4P)

                    Case 4
                        AfficherFormationPredefini(tb451A5)
                        AfficherPlayerPositionPredefini(tb451A5P)

                    Case 5
                        AfficherFormationPredefini(tb451A6)
                        AfficherPlayerPositionPredefini(tb451A6P)

                    ' Group B starts here, so n from 6 to 10 gives B(n - 5). For example, 9 gives
                    ' 9 - 5 = 4, which is tb451B4 below.
                    Case 6
                        AfficherFormationPredefini(tb451B1)
                        AfficherPlayerPositionPredefini(tb451B1P)

                    Case 7
                        AfficherFormationPredefini(tb451B2)
                        AfficherPlayerPositionPredefini(tb451B2P)

                    Case 8
                        AfficherFormationPredefini(tb451B3)
                        AfficherPlayerPositionPredefini(tb451B3P)

                    Case 9
                        AfficherFormationPredefini(tb451B4)
                        AfficherPlayerPositionPredefini(tb451B4P)

                    Case 10
                        AfficherFormationPredefini(tb451B5)
                        AfficherPlayerPositionPredefini(tb451B5P)

                    ' Group C starts here, so n from 11 to 14 gives C(n - 10). Inserting or
                    ' removing a preset anywhere in this family shifts every later case by one, so
                    ' the item list of CBoxDetailForm would have to shift in step.
                    Case 11
                        AfficherFormationPredefini(tb451C1)
                        AfficherPlayerPositionPredefini(tb451C1P)

                    Case 12
                        AfficherFormationPredefini(tb451C2)
                        AfficherPlayerPositionPredefini(tb451C2P)

                    Case 13
                        AfficherFormationPredefini(tb451C3)
                        AfficherPlayerPositionPredefini(tb451C3P)

                    Case 14
                        AfficherFormationPredefini(tb451C4)
                        AfficherPlayerPositionPredefini(tb451C4P)

                End Select

            ' Same pairing as above. Sub-indices 0 to 14 must match the item order of
            ' CBoxDetailForm for this family.
            Case 2
                ' This family splits as 0 to 4 for A1 to A5, 5 to 8 for B1 to B4, and 9 to 14 for
                ' C1 to C6. So sub-index 5, which gives A6 in the previous family, gives B1 here.
                Select Case index_subformation
                    Case 0
                        AfficherFormationPredefini(tb442A1)
                        AfficherPlayerPositionPredefini(tb442A1P)

                    Case 1
                        AfficherFormationPredefini(tb442A2)
                        AfficherPlayerPositionPredefini(tb442A2P)

                    Case 2
                        AfficherFormationPredefini(tb442A3)
                        AfficherPlayerPositionPredefini(tb442A3P)

                    Case 3
                        AfficherFormationPredefini(tb442A4)
                        AfficherPlayerPositionPredefini(tb442A4P)

                    Case 4
                        AfficherFormationPredefini(tb442A5)
                        AfficherPlayerPositionPredefini(tb442A5P)

                    ' Group B starts one index earlier than in the previous family, so n from 5 to
                    ' 8 gives B(n - 4). For example, 7 gives tb442B3.
                    Case 5
                        AfficherFormationPredefini(tb442B1)
                        AfficherPlayerPositionPredefini(tb442B1P)

                    Case 6
                        AfficherFormationPredefini(tb442B2)
                        AfficherPlayerPositionPredefini(tb442B2P)

                    Case 7
                        AfficherFormationPredefini(tb442B3)
                        AfficherPlayerPositionPredefini(tb442B3P)

                    Case 8
                        AfficherFormationPredefini(tb442B4)
                        AfficherPlayerPositionPredefini(tb442B4P)

                    ' Group C covers n from 9 to 14 and gives C(n - 8). For example, 14 gives 14 -
                    ' 8 = 6, the last preset, tb442C6.
                    Case 9
                        AfficherFormationPredefini(tb442C1)
                        AfficherPlayerPositionPredefini(tb442C1P)

                    Case 10
                        AfficherFormationPredefini(tb442C2)
                        AfficherPlayerPositionPredefini(tb442C2P)

                    Case 11
                        AfficherFormationPredefini(tb442C3)
                        AfficherPlayerPositionPredefini(tb442C3P)

                    Case 12
                        AfficherFormationPredefini(tb442C4)
                        AfficherPlayerPositionPredefini(tb442C4P)

                    Case 13
                        AfficherFormationPredefini(tb442C5)
                        AfficherPlayerPositionPredefini(tb442C5P)

                    Case 14
                        AfficherFormationPredefini(tb442C6)
                        AfficherPlayerPositionPredefini(tb442C6P)

                End Select

            ' This family has only sub-indices 0 to 10. An index of 11 or more shows nothing, yet
            ' still writes the unchanged label places back.
            Case 3
                ' This family splits as 0 to 3 for A1 to A4, 4 and 5 for B1 and B2, and 6 to 10
                ' for C1 to C5. For example, sub-index 9 gives 9 - 5 = 4, so tb433C4 is shown.
                Select Case index_subformation
                    Case 0
                        AfficherFormationPredefini(tb433A1)
                        AfficherPlayerPositionPredefini(tb433A1P)

                    Case 1
                        AfficherFormationPredefini(tb433A2)
                        AfficherPlayerPositionPredefini(tb433A2P)

                    Case 2
                        AfficherFormationPredefini(tb433A3)
                        AfficherPlayerPositionPredefini(tb433A3P)

                    Case 3
                        AfficherFormationPredefini(tb433A4)
                        AfficherPlayerPositionPredefini(tb433A4P)

                    ' Only two B presets exist here, at sub-indices 4 and 5.
                    Case 4
                        AfficherFormationPredefini(tb433B1)
                        AfficherPlayerPositionPredefini(tb433B1P)

                    Case 5
                        AfficherFormationPredefini(tb433B2)
                        AfficherPlayerPositionPredefini(tb433B2P)

                    ' Group C starts at 6, so n from 6 to 10 gives C(n - 5). Case 10 is the last
                    ' one, so sub-indices 11 to 14, which are valid in some other families, match
                    ' nothing here.
                    Case 6
                        AfficherFormationPredefini(tb433C1)
                        AfficherPlayerPositionPredefini(tb433C1P)

                    Case 7
                        AfficherFormationPredefini(tb433C2)
                        AfficherPlayerPositionPredefini(tb433C2P)

                    Case 8
                        AfficherFormationPredefini(tb433C3)
                        AfficherPlayerPositionPredefini(tb433C3P)

                    Case 9
                        AfficherFormationPredefini(tb433C4)
                        AfficherPlayerPositionPredefini(tb433C4P)

                    Case 10
                        AfficherFormationPredefini(tb433C5)
                        AfficherPlayerPositionPredefini(tb433C5P)

                End Select
            ' Sub-indices 0 to 10 only. A higher index shows nothing, and the current label places
            ' are still stored.
            Case 4

                ' This family has only A and B groups: 0 to 4 give A1 to A5, and 5 to 10 give B1
                ' to B6. For example, sub-index 10 gives 10 - 4 = 6, so tb361B6 is shown.
                Select Case index_subformation
                    Case 0
                        AfficherFormationPredefini(tb361A1)
                        AfficherPlayerPositionPredefini(tb361A1P)

                    Case 1
                        AfficherFormationPredefini(tb361A2)
                        AfficherPlayerPositionPredefini(tb361A2P)

                    Case 2
                        AfficherFormationPredefini(tb361A3)
                        AfficherPlayerPositionPredefini(tb361A3P)

                    Case 3
                        AfficherFormationPredefini(tb361A4)
                        AfficherPlayerPositionPredefini(tb361A4P)

                    Case 4
                        AfficherFormationPredefini(tb361A5)
                        AfficherPlayerPositionPredefini(tb361A5P)

                    ' Group B starts at 5 and holds six presets. This is the only family here
                    ' whose B group runs to B6.
                    Case 5
                        AfficherFormationPredefini(tb361B1)
                        AfficherPlayerPositionPredefini(tb361B1P)

                    Case 6
                        AfficherFormationPredefini(tb361B2)
                        AfficherPlayerPositionPredefini(tb361B2P)

                    Case 7
                        AfficherFormationPredefini(tb361B3)
                        AfficherPlayerPositionPredefini(tb361B3P)

                    Case 8
                        AfficherFormationPredefini(tb361B4)
                        AfficherPlayerPositionPredefini(tb361B4P)

                    Case 9
                        AfficherFormationPredefini(tb361B5)
                        AfficherPlayerPositionPredefini(tb361B5P)

                    Case 10
                        AfficherFormationPredefini(tb361B6)
                        AfficherPlayerPositionPredefini(tb361B6P)

                End Select

            ' Sub-indices 0 to 10 only. A higher index shows nothing, and the current label places
            ' are still stored.
            Case 5

                ' Like the previous family, this one has no C group: 0 to 5 give A1 to A6, and 6
                ' to 10 give B1 to B5. For example, sub-index 7 gives 7 - 5 = 2, so tb352B2 is
                ' shown.
                Select Case index_subformation
                    Case 0
                        AfficherFormationPredefini(tb352A1)
                        AfficherPlayerPositionPredefini(tb352A1P)

                    Case 1
                        AfficherFormationPredefini(tb352A2)
                        AfficherPlayerPositionPredefini(tb352A2P)

                    Case 2
                        AfficherFormationPredefini(tb352A3)
                        AfficherPlayerPositionPredefini(tb352A3P)

                    Case 3
                        AfficherFormationPredefini(tb352A4)
                        AfficherPlayerPositionPredefini(tb352A4P)

                    Case 4
                        AfficherFormationPredefini(tb352A5)
                        AfficherPlayerPositionPredefini(tb352A5P)

                    Case 5
                        AfficherFormationPredefini(tb352A6)
                        AfficherPlayerPositionPredefini(tb352A6P)

                    ' Group B starts at 6 here, one later than in the previous family, because
                    ' group A holds six presets rather than five.
                    Case 6
                        AfficherFormationPredefini(tb352B1)
                        AfficherPlayerPositionPredefini(tb352B1P)

                    Case 7
                        AfficherFormationPredefini(tb352B2)
                        AfficherPlayerPositionPredefini(tb352B2P)

                    Case 8
                        AfficherFormationPredefini(tb352B3)
                        AfficherPlayerPositionPredefini(tb352B3P)

                    Case 9
                        AfficherFormationPredefini(tb352B4)
                        AfficherPlayerPositionPredefini(tb352B4P)

                    Case 10
                        AfficherFormationPredefini(tb352B5)
                        AfficherPlayerPositionPredefini(tb352B5P)

                End Select

            ' Sub-indices 0 to 14, in the same order as the items of CBoxDetailForm for this
            ' family.
            Case 6

                ' The split is the same as for the tb442 tables: 0 to 4 give A1 to A5, 5 to 8 give
                ' B1 to B4, and 9 to 14 give C1 to C6. For example, sub-index 11 gives 11 - 8 = 3,
                ' so tb343C3 is shown.
                Select Case index_subformation
                    Case 0
                        AfficherFormationPredefini(tb343A1)
                        AfficherPlayerPositionPredefini(tb343A1P)

                    Case 1
                        AfficherFormationPredefini(tb343A2)
                        AfficherPlayerPositionPredefini(tb343A2P)

                    Case 2
                        AfficherFormationPredefini(tb343A3)
                        AfficherPlayerPositionPredefini(tb343A3P)

                    Case 3
                        AfficherFormationPredefini(tb343A4)
                        AfficherPlayerPositionPredefini(tb343A4P)

                    Case 4
                        AfficherFormationPredefini(tb343A5)
                        AfficherPlayerPositionPredefini(tb343A5P)

                    ' Group B covers 5 to 8 and gives B(n - 4). For example, 6 gives tb343B2.
                    Case 5
                        AfficherFormationPredefini(tb343B1)
                        AfficherPlayerPositionPredefini(tb343B1P)

                    Case 6
                        AfficherFormationPredefini(tb343B2)
                        AfficherPlayerPositionPredefini(tb343B2P)

                    Case 7
                        AfficherFormationPredefini(tb343B3)
                        AfficherPlayerPositionPredefini(tb343B3P)

                    Case 8
                        AfficherFormationPredefini(tb343B4)
                        AfficherPlayerPositionPredefini(tb343B4P)

                    ' Group C covers 9 to 14 and gives C(n - 8). Any preset added to this family
                    ' has to keep that offset in step with the combo items.
                    Case 9
                        AfficherFormationPredefini(tb343C1)
                        AfficherPlayerPositionPredefini(tb343C1P)

                    Case 10
                        AfficherFormationPredefini(tb343C2)
                        AfficherPlayerPositionPredefini(tb343C2P)

                    Case 11
                        AfficherFormationPredefini(tb343C3)
                        AfficherPlayerPositionPredefini(tb343C3P)

                    Case 12
                        AfficherFormationPredefini(tb343C4)
                        AfficherPlayerPositionPredefini(tb343C4P)

                    Case 13
                        AfficherFormationPredefini(tb343C5)
                        AfficherPlayerPositionPredefini(tb343C5P)

                    Case 14
                        AfficherFormationPredefini(tb343C6)
                        AfficherPlayerPositionPredefini(tb343C6P)

                End Select

            ' Sub-indices 0 to 14, in the same order as the items of CBoxDetailForm for this
            ' family.
            Case 7

                ' The split is the same as for the tb442 and tb343 families: 0 to 4, 5 to 8 and 9
                ' to 14 for groups A, B and C. For example, sub-index 13 gives 13 - 8 = 5, so
                ' tb541C5 is shown.
                Select Case index_subformation
                    Case 0
                        AfficherFormationPredefini(tb541A1)
                        AfficherPlayerPositionPredefini(tb541A1P)

                    Case 1
                        AfficherFormationPredefini(tb541A2)
                        AfficherPlayerPositionPredefini(tb541A2P)

                    Case 2
                        AfficherFormationPredefini(tb541A3)
                        AfficherPlayerPositionPredefini(tb541A3P)

                    Case 3
                        AfficherFormationPredefini(tb541A4)
                        AfficherPlayerPositionPredefini(tb541A4P)

                    Case 4
                        AfficherFormationPredefini(tb541A5)
                        AfficherPlayerPositionPredefini(tb541A5P)

                    ' Group B starts at 5 and holds four presets, B1 to B4.
                    Case 5
                        AfficherFormationPredefini(tb541B1)
                        AfficherPlayerPositionPredefini(tb541B1P)

                    Case 6
                        AfficherFormationPredefini(tb541B2)
                        AfficherPlayerPositionPredefini(tb541B2P)

                    Case 7
                        AfficherFormationPredefini(tb541B3)
                        AfficherPlayerPositionPredefini(tb541B3P)

                    Case 8
                        AfficherFormationPredefini(tb541B4)
                        AfficherPlayerPositionPredefini(tb541B4P)

                    ' Group C runs from 9 to the last case, 14, and gives C1 to C6.
                    Case 9
                        AfficherFormationPredefini(tb541C1)
                        AfficherPlayerPositionPredefini(tb541C1P)

                    Case 10
                        AfficherFormationPredefini(tb541C2)
                        AfficherPlayerPositionPredefini(tb541C2P)

                    Case 11
                        AfficherFormationPredefini(tb541C3)
                        AfficherPlayerPositionPredefini(tb541C3P)

                    Case 12
                        AfficherFormationPredefini(tb541C4)
                        AfficherPlayerPositionPredefini(tb541C4P)

                    Case 13
                        AfficherFormationPredefini(tb541C5)
                        AfficherPlayerPositionPredefini(tb541C5P)

                    Case 14
                        AfficherFormationPredefini(tb541C6)
                        AfficherPlayerPositionPredefini(tb541C6P)

                End Select

            ' Sub-indices 0 to 10 only. A higher index shows nothing, and the current label places
            ' are still stored.
            Case 8

                ' The split is the same as for the tb433 family: 0 to 3 for A1 to A4, 4 and 5 for
                ' B1 and B2, and 6 to 10 for C1 to C5. For example, sub-index 8 gives 8 - 5 = 3,
                ' so tb532C3 is shown.
                Select Case index_subformation
                    Case 0
                        AfficherFormationPredefini(tb532A1)
                        AfficherPlayerPositionPredefini(tb532A1P)

                    Case 1
                        AfficherFormationPredefini(tb532A2)
                        AfficherPlayerPositionPredefini(tb532A2P)

                    Case 2
                        AfficherFormationPredefini(tb532A3)
                        AfficherPlayerPositionPredefini(tb532A3P)

                    Case 3
                        AfficherFormationPredefini(tb532A4)
                        AfficherPlayerPositionPredefini(tb532A4P)

                    ' Only sub-indices 4 and 5 reach a B preset here.
                    Case 4
                        AfficherFormationPredefini(tb532B1)
                        AfficherPlayerPositionPredefini(tb532B1P)

                    Case 5
                        AfficherFormationPredefini(tb532B2)
                        AfficherPlayerPositionPredefini(tb532B2P)

                    ' Group C starts at 6. Case 10 is the last match, after which this outer case
                    ' ends and control goes on to the tactic write-back.
                    Case 6
                        AfficherFormationPredefini(tb532C1)
                        AfficherPlayerPositionPredefini(tb532C1P)

                    Case 7
                        AfficherFormationPredefini(tb532C2)
                        AfficherPlayerPositionPredefini(tb532C2P)

                    Case 8
                        AfficherFormationPredefini(tb532C3)
                        AfficherPlayerPositionPredefini(tb532C3P)

                    Case 9
                        AfficherFormationPredefini(tb532C4)
                        AfficherPlayerPositionPredefini(tb532C4P)

                    Case 10
                        AfficherFormationPredefini(tb532C5)
                        AfficherPlayerPositionPredefini(tb532C5P)

                End Select

        End Select

        ' This must run after the display step above, so it reads the label locations as they
        ' stand once that step has returned. Row n takes LabelControl_P(n+1), so rows 1 to 10 hold
        ' players 2 to 11. Row 0 and LabelControl_P1 are never written here. The table must hold
        ' at least 11 rows, or the Rows indexer throws when it reaches row 10.
        Select Case index_tactic
            ' Slot 0 writes the _PT1 columns. The four slot blocks differ only in the column
            ' suffix, so any change to the conversion must be made in all four.
            Case 0

                ' X conversion: (Location.X + 10) / 2.7211538461538463. For example, a label at X
                ' = 126 gives 136 / 2.72115, about 49.98. A label at X = -10 gives 0, and anything
                ' further left gives a negative value.
                Main_Form.TableFormationTmp_2014.Rows(1)("PlayerPositionX_PT1") = (Me.LabelControl_P2.Location.X + 10) / 2.7211538461538463
                ' Y is flipped, so a label higher on screen gives a larger value. It is measured
                ' up from screen Y = 355, since 365 - 10 = 355. For example, Y = 127 gives 228 /
                ' 7.60417, about 29.98. Y = 355 gives 0, and a label lower than that gives a
                ' negative value. The 10-pixel offset is added for X but subtracted for Y.
                Main_Form.TableFormationTmp_2014.Rows(1)("PlayerPositionY_PT1") = (365 - Me.LabelControl_P2.Location.Y - 10) / 7.604166666666667

                ' Each label's X and Y go into two separate assignments. If the second one throws,
                ' for example on a column name the table lacks, the row keeps its new X next to
                ' its old Y. Every earlier row in this block has already been updated by then.
                Main_Form.TableFormationTmp_2014.Rows(2)("PlayerPositionX_PT1") = (Me.LabelControl_P3.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(2)("PlayerPositionY_PT1") = (365 - Me.LabelControl_P3.Location.Y - 10) / 7.604166666666667

                ' The VB / operator always returns a Double, even with Integer operands such as
                ' Location.X. So the stored values keep their fractions, as in the 49.98 example.
                ' The \ operator converts its operands to integer types first, so it would not
                ' give the same numbers.
                Main_Form.TableFormationTmp_2014.Rows(3)("PlayerPositionX_PT1") = (Me.LabelControl_P4.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(3)("PlayerPositionY_PT1") = (365 - Me.LabelControl_P4.Location.Y - 10) / 7.604166666666667

                ' Location is measured from the upper-left corner of the label's parent container,
                ' not from the form. Moving the labels into a different parent changes every
                ' stored value, even if they look unchanged on screen.
                Main_Form.TableFormationTmp_2014.Rows(4)("PlayerPositionX_PT1") = (Me.LabelControl_P5.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(4)("PlayerPositionY_PT1") = (365 - Me.LabelControl_P5.Location.Y - 10) / 7.604166666666667

                ' One pixel of horizontal movement changes the stored X by 1 / 2.7211538461538463,
                ' about 0.3675. So stored X values are spaced about 0.37 apart.
                Main_Form.TableFormationTmp_2014.Rows(5)("PlayerPositionX_PT1") = (Me.LabelControl_P6.Location.X + 10) / 2.7211538461538463
                ' One pixel of vertical movement changes the stored Y by 1 / 7.604166666666667,
                ' about 0.1315. The Y steps are therefore about 2.8 times smaller than the X
                ' steps.
                Main_Form.TableFormationTmp_2014.Rows(5)("PlayerPositionY_PT1") = (365 - Me.LabelControl_P6.Location.Y - 10) / 7.604166666666667

                ' Labels are named one by one rather than looped over, so the row-to-label pairing
                ' lives only in these lines. The same pairing must be kept in all four slot
                ' blocks.
                Main_Form.TableFormationTmp_2014.Rows(6)("PlayerPositionX_PT1") = (Me.LabelControl_P7.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(6)("PlayerPositionY_PT1") = (365 - Me.LabelControl_P7.Location.Y - 10) / 7.604166666666667

                Main_Form.TableFormationTmp_2014.Rows(7)("PlayerPositionX_PT1") = (Me.LabelControl_P8.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(7)("PlayerPositionY_PT1") = (365 - Me.LabelControl_P8.Location.Y - 10) / 7.604166666666667

                Main_Form.TableFormationTmp_2014.Rows(8)("PlayerPositionX_PT1") = (Me.LabelControl_P9.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(8)("PlayerPositionY_PT1") = (365 - Me.LabelControl_P9.Location.Y - 10) / 7.604166666666667

                Main_Form.TableFormationTmp_2014.Rows(9)("PlayerPositionX_PT1") = (Me.LabelControl_P10.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(9)("PlayerPositionY_PT1") = (365 - Me.LabelControl_P10.Location.Y - 10) / 7.604166666666667


                ' A label at X = 273 gives (273 + 10) / 2.7211538461538463, which comes to 104.
                Main_Form.TableFormationTmp_2014.Rows(10)("PlayerPositionX_PT1") = (Me.LabelControl_P11.Location.X + 10) / 2.7211538461538463
                ' A label at Y = -10 gives (365 + 10 - 10) / 7.604166666666667, which comes to 48.
                ' A label at Y = 0 gives 355 / 7.60417, about 46.68.
                Main_Form.TableFormationTmp_2014.Rows(10)("PlayerPositionY_PT1") = (365 - Me.LabelControl_P11.Location.Y - 10) / 7.604166666666667


            ' Slot 1 uses the same rows, labels and conversion, written into the _PT2 columns.
            Case 1

                ' Column names are looked up by string on every assignment. A name missing from
                ' TableFormationTmp_2014 raises an ArgumentException at run time, not at compile
                ' time. So a typo in one slot block only shows up when that slot is selected.
                Main_Form.TableFormationTmp_2014.Rows(1)("PlayerPositionX_PT2") = (Me.LabelControl_P2.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(1)("PlayerPositionY_PT2") = (365 - Me.LabelControl_P2.Location.Y - 10) / 7.604166666666667

                Main_Form.TableFormationTmp_2014.Rows(2)("PlayerPositionX_PT2") = (Me.LabelControl_P3.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(2)("PlayerPositionY_PT2") = (365 - Me.LabelControl_P3.Location.Y - 10) / 7.604166666666667

                Main_Form.TableFormationTmp_2014.Rows(3)("PlayerPositionX_PT2") = (Me.LabelControl_P4.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(3)("PlayerPositionY_PT2") = (365 - Me.LabelControl_P4.Location.Y - 10) / 7.604166666666667

                ' Assigning to a column of an Unchanged DataRow moves its RowState to Modified.
                ' Each call that reaches a slot block does this for rows 1 to 10.
                Main_Form.TableFormationTmp_2014.Rows(4)("PlayerPositionX_PT2") = (Me.LabelControl_P5.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(4)("PlayerPositionY_PT2") = (365 - Me.LabelControl_P5.Location.Y - 10) / 7.604166666666667

                Main_Form.TableFormationTmp_2014.Rows(5)("PlayerPositionX_PT2") = (Me.LabelControl_P6.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(5)("PlayerPositionY_PT2") = (365 - Me.LabelControl_P6.Location.Y - 10) / 7.604166666666667

                Main_Form.TableFormationTmp_2014.Rows(6)("PlayerPositionX_PT2") = (Me.LabelControl_P7.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(6)("PlayerPositionY_PT2") = (365 - Me.LabelControl_P7.Location.Y - 10) / 7.604166666666667

                Main_Form.TableFormationTmp_2014.Rows(7)("PlayerPositionX_PT2") = (Me.LabelControl_P8.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(7)("PlayerPositionY_PT2") = (365 - Me.LabelControl_P8.Location.Y - 10) / 7.604166666666667

                Main_Form.TableFormationTmp_2014.Rows(8)("PlayerPositionX_PT2") = (Me.LabelControl_P9.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(8)("PlayerPositionY_PT2") = (365 - Me.LabelControl_P9.Location.Y - 10) / 7.604166666666667

                Main_Form.TableFormationTmp_2014.Rows(9)("PlayerPositionX_PT2") = (Me.LabelControl_P10.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(9)("PlayerPositionY_PT2") = (365 - Me.LabelControl_P10.Location.Y - 10) / 7.604166666666667

                Main_Form.TableFormationTmp_2014.Rows(10)("PlayerPositionX_PT2") = (Me.LabelControl_P11.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(10)("PlayerPositionY_PT2") = (365 - Me.LabelControl_P11.Location.Y - 10) / 7.604166666666667

            ' Slot 2 uses the same rows, labels and conversion, written into the _PT3 columns.
            Case 2

                ' Each slot block writes only the columns with its own suffix. So the other three
                ' slots keep the values stored by earlier calls made while they were selected.
                Main_Form.TableFormationTmp_2014.Rows(1)("PlayerPositionX_PT3") = (Me.LabelControl_P2.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(1)("PlayerPositionY_PT3") = (365 - Me.LabelControl_P2.Location.Y - 10) / 7.604166666666667

                Main_Form.TableFormationTmp_2014.Rows(2)("PlayerPositionX_PT3") = (Me.LabelControl_P3.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(2)("PlayerPositionY_PT3") = (365 - Me.LabelControl_P3.Location.Y - 10) / 7.604166666666667

                Main_Form.TableFormationTmp_2014.Rows(3)("PlayerPositionX_PT3") = (Me.LabelControl_P4.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(3)("PlayerPositionY_PT3") = (365 - Me.LabelControl_P4.Location.Y - 10) / 7.604166666666667

                Main_Form.TableFormationTmp_2014.Rows(4)("PlayerPositionX_PT3") = (Me.LabelControl_P5.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(4)("PlayerPositionY_PT3") = (365 - Me.LabelControl_P5.Location.Y - 10) / 7.604166666666667

                Main_Form.TableFormationTmp_2014.Rows(5)("PlayerPositionX_PT3") = (Me.LabelControl_P6.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(5)("PlayerPositionY_PT3") = (365 - Me.LabelControl_P6.Location.Y - 10) / 7.604166666666667

                Main_Form.TableFormationTmp_2014.Rows(6)("PlayerPositionX_PT3") = (Me.LabelControl_P7.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(6)("PlayerPositionY_PT3") = (365 - Me.LabelControl_P7.Location.Y - 10) / 7.604166666666667

                ' Rows are picked by their position in the Rows collection, not by a key. Removing
                ' or inserting a row before position 10 shifts which record each label is written
                ' to.
                Main_Form.TableFormationTmp_2014.Rows(7)("PlayerPositionX_PT3") = (Me.LabelControl_P8.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(7)("PlayerPositionY_PT3") = (365 - Me.LabelControl_P8.Location.Y - 10) / 7.604166666666667

                Main_Form.TableFormationTmp_2014.Rows(8)("PlayerPositionX_PT3") = (Me.LabelControl_P9.Location.X + 10) / 2.7211538461538463
                ' For example, a label at Y = 200 gives (365 - 200 - 10) / 7.60417 = 155 /
                ' 7.60417, about 20.38.
                Main_Form.TableFormationTmp_2014.Rows(8)("PlayerPositionY_PT3") = (365 - Me.LabelControl_P9.Location.Y - 10) / 7.604166666666667

                Main_Form.TableFormationTmp_2014.Rows(9)("PlayerPositionX_PT3") = (Me.LabelControl_P10.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(9)("PlayerPositionY_PT3") = (365 - Me.LabelControl_P10.Location.Y - 10) / 7.604166666666667

                Main_Form.TableFormationTmp_2014.Rows(10)("PlayerPositionX_PT3") = (Me.LabelControl_P11.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(10)("PlayerPositionY_PT3") = (365 - Me.LabelControl_P11.Location.Y - 10) / 7.604166666666667


            ' Slot 3 uses the same rows, labels and conversion, written into the _PT4 columns. No
            ' further slot exists, so a fifth tactic entry would store nothing.
            Case 3

                Main_Form.TableFormationTmp_2014.Rows(1)("PlayerPositionX_PT4") = (Me.LabelControl_P2.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(1)("PlayerPositionY_PT4") = (365 - Me.LabelControl_P2.Location.Y - 10) / 7.604166666666667

                Main_Form.TableFormationTmp_2014.Rows(2)("PlayerPositionX_PT4") = (Me.LabelControl_P3.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(2)("PlayerPositionY_PT4") = (365 - Me.LabelControl_P3.Location.Y - 10) / 7.604166666666667

                Main_Form.TableFormationTmp_2014.Rows(3)("PlayerPositionX_PT4") = (Me.LabelControl_P4.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(3)("PlayerPositionY_PT4") = (365 - Me.LabelControl_P4.Location.Y - 10) / 7.604166666666667

                Main_Form.TableFormationTmp_2014.Rows(4)("PlayerPositionX_PT4") = (Me.LabelControl_P5.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(4)("PlayerPositionY_PT4") = (365 - Me.LabelControl_P5.Location.Y - 10) / 7.604166666666667

                Main_Form.TableFormationTmp_2014.Rows(5)("PlayerPositionX_PT4") = (Me.LabelControl_P6.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(5)("PlayerPositionY_PT4") = (365 - Me.LabelControl_P6.Location.Y - 10) / 7.604166666666667

                Main_Form.TableFormationTmp_2014.Rows(6)("PlayerPositionX_PT4") = (Me.LabelControl_P7.Location.X + 10) / 2.7211538461538463
                ' Values are not clamped to any range. A label at X = 400 gives 410 / 2.72115,
                ' about 150.67, and is stored as it is.
                Main_Form.TableFormationTmp_2014.Rows(6)("PlayerPositionY_PT4") = (365 - Me.LabelControl_P7.Location.Y - 10) / 7.604166666666667

                Main_Form.TableFormationTmp_2014.Rows(7)("PlayerPositionX_PT4") = (Me.LabelControl_P8.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(7)("PlayerPositionY_PT4") = (365 - Me.LabelControl_P8.Location.Y - 10) / 7.604166666666667

                Main_Form.TableFormationTmp_2014.Rows(8)("PlayerPositionX_PT4") = (Me.LabelControl_P9.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(8)("PlayerPositionY_PT4") = (365 - Me.LabelControl_P9.Location.Y - 10) / 7.604166666666667


                Main_Form.TableFormationTmp_2014.Rows(9)("PlayerPositionX_PT4") = (Me.LabelControl_P10.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(9)("PlayerPositionY_PT4") = (365 - Me.LabelControl_P10.Location.Y - 10) / 7.604166666666667

                ' This method calls neither AcceptChanges nor any data adapter. So the values stay
                ' as pending changes in the in-memory table when it returns.
                Main_Form.TableFormationTmp_2014.Rows(10)("PlayerPositionX_PT4") = (Me.LabelControl_P11.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(10)("PlayerPositionY_PT4") = (365 - Me.LabelControl_P11.Location.Y - 10) / 7.604166666666667

        End Select
    End Sub

#End Region

#End Region


#End Region

End Class
