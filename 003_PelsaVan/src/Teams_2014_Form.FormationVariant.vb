Imports PelsaVan.ModuleBase

Partial Public Class Teams_2014_Form
    Inherits System.Windows.Forms.Form

    '------------------------------------------------------------------
    'CBoxDetailForm
    '------------------------------------------------------------------
    Private Sub CBoxDetailForm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBoxDetailForm.SelectedIndexChanged

        ' Runs on every change of the detail variant. It first shows the chosen preset, or the
        ' team's own layout when the general formation is 0. It then copies the on-screen
        ' positions of labels P2 to P11 into the temporary formation table, in the tactic slot
        ' chosen in ComboBox_Change_Preset_Tactics. Both steps run on every change, so picking a
        ' variant also overwrites that slot.
        Dim idx As Integer = ComboBox_Change_Preset_Tactics.SelectedIndex
        Dim ipos As Integer
        Dim jpos As Integer
        ' ipos selects the formation family (0 to 8) and jpos the variant within it. An index of
        ' -1 (nothing selected), or a value past the cases listed below, displays nothing new. The
        ' write-back further down still runs and stores whatever positions the labels already
        ' hold.
        ipos = Me.ComboBox_GeneForm.SelectedIndex
        ' jpos comes from the control that raised this event, so it already holds the new
        ' selection. Trace: ipos = 3 with jpos = 4 reaches the tb433B1 pair, while ipos = 3 with
        ' jpos = 12 matches no inner case.
        jpos = Me.CBoxDetailForm.SelectedIndex
        ' team is read once and passed only to AfficherPositionJoueur_PT1 in the ipos = 0 branch.
        ' Every preset branch ignores it, so a given family and variant is shown the same way
        ' whatever team is current.
        Dim team As Integer = Current_Team_Index

        ' The display calls must come before the write-back at the end. The stored coordinates are
        ' read from the label locations after these calls, so whatever layout they leave on screen
        ' is what gets saved.
        Select Case ipos
            ' Neither the outer Select Case nor any inner one has a Case Else. An unmatched pair
            ' of indexes therefore makes no call at all here, and control moves straight on to the
            ' idx block.
            Case 0
                ' With no preset family selected, the variant list is disabled and the team's PT1
                ' layout is shown. Execution then falls through to the write-back like every other
                ' case.
                CBoxDetailForm.Enabled = False
                ' Setting Enabled from inside this control's own SelectedIndexChanged does not
                ' raise the event again, so there is no re-entry. No branch in this handler sets
                ' Enabled back to True, and the value read into jpos goes unused on this path.
                AfficherPositionJoueur_PT1(team)
            ' The tb451 tables come in three lettered runs: A1 to A6, B1 to B5 and C1 to C4. The
            ' case number counts straight through them, so A6 is case 5, B1 is case 6 and C1 is
            ' case 11. Adding a variant inside a run shifts every later number, and the list
            ' control's entries would have to move with it.
            Case 1
                ' Each variant calls a formation table and then its player-position table with the
                ' same name plus P. The two must stay paired, or the shape and the player markers
                ' will disagree. The case numbers follow the order of the variant list: 15 entries
                ' here, 0 to 14.
                Select Case jpos
                    ' In every pair of every family, the formation table is passed first and its P
                    ' table second. A new variant needs both tables to exist before a case can
                    ' reference them.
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

            ' Second family: 15 variants, 0 to 14. The variant list must hold them in this order.
            Case 2
                ' The tb442 runs are A1 to A5 (cases 0 to 4), B1 to B4 (cases 5 to 8) and C1 to C6
                ' (cases 9 to 14). For example, jpos = 9 shows tb442C1, not a B table.
                Select Case jpos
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

            ' Third family: 11 variants, 0 to 10. A jpos of 11 or more matches nothing and leaves
            ' the display unchanged.
            Case 3
                ' The tb433 runs are A1 to A4 (cases 0 to 3), B1 and B2 (cases 4 and 5) and C1 to
                ' C5 (cases 6 to 10).
                Select Case jpos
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
                    Case 4
                        AfficherFormationPredefini(tb433B1)
                        AfficherPlayerPositionPredefini(tb433B1P)
                    Case 5
                        AfficherFormationPredefini(tb433B2)
                        AfficherPlayerPositionPredefini(tb433B2P)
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

            ' Fourth family: 11 variants, 0 to 10.
            Case 4
                ' The tb361 family has only A and B runs. A1 to A5 are cases 0 to 4 and B1 to B6
                ' are cases 5 to 10, so jpos = 10 shows tb361B6.
                Select Case jpos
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

            ' Fifth family: 11 variants, 0 to 10.
            Case 5
                ' The tb352 family also has only A and B runs, split the other way: A1 to A6 are
                ' cases 0 to 5 and B1 to B5 are cases 6 to 10. Here jpos = 5 still shows an A
                ' table, unlike in tb361.
                Select Case jpos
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

            ' Sixth family: 15 variants, 0 to 14.
            Case 6
                ' The tb343 runs are A1 to A5 (cases 0 to 4), B1 to B4 (cases 5 to 8) and C1 to C6
                ' (cases 9 to 14).
                Select Case jpos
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

            ' Seventh family: 15 variants, 0 to 14.
            Case 7
                ' The tb541 runs split exactly like tb343: A1 to A5 are cases 0 to 4, B1 to B4 are
                ' cases 5 to 8 and C1 to C6 are cases 9 to 14. The same jpos therefore names the
                ' same letter and number in both families.
                Select Case jpos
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

            ' Eighth family: 11 variants, 0 to 10. No case handles ipos 9 or higher.
            Case 8
                ' The tb532 runs split like tb433: A1 to A4 are cases 0 to 3, B1 and B2 are cases
                ' 4 and 5, and C1 to C5 are cases 6 to 10.
                Select Case jpos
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
                    Case 4
                        AfficherFormationPredefini(tb532B1)
                        AfficherPlayerPositionPredefini(tb532B1P)
                    Case 5
                        AfficherFormationPredefini(tb532B2)
                        AfficherPlayerPositionPredefini(tb532B2P)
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

        ' idx selects which column pair receives the positions: 0 to PT1, 1 to PT2, 2 to PT3, 3 to
        ' PT4. Any other value, including -1 when no tactic is selected, writes nothing. The
        ' display above has still happened in that case.
        Select Case idx
            ' Table row n takes the label P(n+1), so rows 1 to 10 map to P2 to P11. Row 0 and
            ' label P1 are never written by this handler.
            Case 0
                ' X conversion: add 10 pixels, then divide by 2.7211538461538463 (exactly
                ' 283/104). For example, a label at X = 50 gives 60 / 2.7212 ≈ 22.05, and X = 0
                ' gives about 3.67.
                Main_Form.TableFormationTmp_2014.Rows(1).Item("PlayerPositionX_PT1") = (LabelControl_P2.Location.X + 10) / 2.7211538461538463
                ' Y conversion flips the screen axis, because screen Y grows downward. It computes
                ' (355 - Y) multiplied by 48/365, where 365/48 is about 7.60 pixels per unit. For
                ' example, Y = 0 gives about 46.68, Y = 100 gives 255 × 48 / 365 ≈ 33.53, and Y =
                ' 355 gives 0. A label below Y = 355 yields a negative value.
                Main_Form.TableFormationTmp_2014.Rows(1).Item("PlayerPositionY_PT1") = (365 - LabelControl_P2.Location.Y - 10) / (365 / 48)
                ' Location is measured from the top-left of the parent container's client area, so
                ' these values depend on which control holds the labels; moving the labels into
                ' another container would shift every stored coordinate. Trace for P3 at (100,
                ' 200): X = 110 / 2.72115 ≈ 40.42, and Y = (365 − 200 − 10) × 48 / 365 = 155 × 48
                ' / 365 ≈ 20.38.
                Main_Form.TableFormationTmp_2014.Rows(2).Item("PlayerPositionX_PT1") = (LabelControl_P3.Location.X + 10) / 2.7211538461538463
                ' For these Integer and Double operands, VB's / operator returns a Double, so the
                ' row receives a value with its fraction kept. How that value is stored depends on
                ' the DataType of the PlayerPositionY_PT1 column.
                Main_Form.TableFormationTmp_2014.Rows(2).Item("PlayerPositionY_PT1") = (365 - LabelControl_P3.Location.Y - 10) / (365 / 48)
                ' Dividing by 283/104 is the same as multiplying by 104/283, about 0.3675 units
                ' per pixel. A label at X = 273 maps to exactly 104, and P4 at X = 150 gives 160 ×
                ' 104 / 283 ≈ 58.80.
                Main_Form.TableFormationTmp_2014.Rows(3).Item("PlayerPositionX_PT1") = (LabelControl_P4.Location.X + 10) / 2.7211538461538463
                ' On the Y axis each pixel is 48/365 ≈ 0.1315 units, so P4 at Y = 300 gives 55 ×
                ' 48 / 365 ≈ 7.23.
                Main_Form.TableFormationTmp_2014.Rows(3).Item("PlayerPositionY_PT1") = (365 - LabelControl_P4.Location.Y - 10) / (365 / 48)
                ' Location reads the label's top-left corner and the +10 and −10 offsets are
                ' fixed. Resizing a label leaves these values unchanged, while moving it by one
                ' pixel changes X by about 0.37 units or Y by about 0.13.
                Main_Form.TableFormationTmp_2014.Rows(4).Item("PlayerPositionX_PT1") = (LabelControl_P5.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(4).Item("PlayerPositionY_PT1") = (365 - LabelControl_P5.Location.Y - 10) / (365 / 48)
                ' Rows(n) uses the DataRowCollection indexer, which raises
                ' IndexOutOfRangeException when the table holds n rows or fewer. This block needs
                ' at least 11 rows in TableFormationTmp_2014.
                Main_Form.TableFormationTmp_2014.Rows(5).Item("PlayerPositionX_PT1") = (LabelControl_P6.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(5).Item("PlayerPositionY_PT1") = (365 - LabelControl_P6.Location.Y - 10) / (365 / 48)
                ' If an assignment throws partway, the rows before it already hold their new PT1
                ' values and the later rows keep their old ones. Nothing wraps the twenty writes
                ' in a transaction or an edit.
                Main_Form.TableFormationTmp_2014.Rows(6).Item("PlayerPositionX_PT1") = (LabelControl_P7.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(6).Item("PlayerPositionY_PT1") = (365 - LabelControl_P7.Location.Y - 10) / (365 / 48)
                ' No BeginEdit surrounds these assignments, so each one raises the DataTable's
                ' column-change and row-change events separately: twenty rounds of events per
                ' slot.
                Main_Form.TableFormationTmp_2014.Rows(7).Item("PlayerPositionX_PT1") = (LabelControl_P8.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(7).Item("PlayerPositionY_PT1") = (365 - LabelControl_P8.Location.Y - 10) / (365 / 48)
                ' Trace for P9 at (200, 50): X = 210 × 104 / 283 ≈ 77.17, and Y = 305 × 48 / 365 ≈
                ' 40.11.
                Main_Form.TableFormationTmp_2014.Rows(8).Item("PlayerPositionX_PT1") = (LabelControl_P9.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(8).Item("PlayerPositionY_PT1") = (365 - LabelControl_P9.Location.Y - 10) / (365 / 48)
                ' Each PT1 cell in rows 1 to 10 is written exactly once. The order of these lines
                ' does not change the final result; it only decides which cells are already
                ' updated when an exception stops the block.
                Main_Form.TableFormationTmp_2014.Rows(9).Item("PlayerPositionX_PT1") = (LabelControl_P10.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(9).Item("PlayerPositionY_PT1") = (365 - LabelControl_P10.Location.Y - 10) / (365 / 48)
                ' P11 writes row 10, the highest row touched. A label placed left of X = −10 gives
                ' a negative X value, just as Y goes negative below Y = 355.
                Main_Form.TableFormationTmp_2014.Rows(10).Item("PlayerPositionX_PT1") = (LabelControl_P11.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(10).Item("PlayerPositionY_PT1") = (365 - LabelControl_P11.Location.Y - 10) / (365 / 48)
            ' Same conversion as slot 0, written to the PT2 columns. All four blocks must use
            ' identical formulas and row-to-label pairing, or the slots will store the same layout
            ' differently.
            Case 1
                ' The PT2 columns sit in the same rows as PT1, so writing slot 1 leaves the PT1,
                ' PT3 and PT4 values in rows 1 to 10 as they were. To fill a different slot, the
                ' user switches the tactic combo and then picks a variant.
                Main_Form.TableFormationTmp_2014.Rows(1).Item("PlayerPositionX_PT2") = (LabelControl_P2.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(1).Item("PlayerPositionY_PT2") = (365 - LabelControl_P2.Location.Y - 10) / (365 / 48)
                ' Trace for P3 at (60, 20) in slot 1: X = 70 × 104 / 283 ≈ 25.72, and Y = 335 × 48
                ' / 365 ≈ 44.05.
                Main_Form.TableFormationTmp_2014.Rows(2).Item("PlayerPositionX_PT2") = (LabelControl_P3.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(2).Item("PlayerPositionY_PT2") = (365 - LabelControl_P3.Location.Y - 10) / (365 / 48)
                Main_Form.TableFormationTmp_2014.Rows(3).Item("PlayerPositionX_PT2") = (LabelControl_P4.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(3).Item("PlayerPositionY_PT2") = (365 - LabelControl_P4.Location.Y - 10) / (365 / 48)
                Main_Form.TableFormationTmp_2014.Rows(4).Item("PlayerPositionX_PT2") = (LabelControl_P5.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(4).Item("PlayerPositionY_PT2") = (365 - LabelControl_P5.Location.Y - 10) / (365 / 48)
                Main_Form.TableFormationTmp_2014.Rows(5).Item("PlayerPositionX_PT2") = (LabelControl_P6.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(5).Item("PlayerPositionY_PT2") = (365 - LabelControl_P6.Location.Y - 10) / (365 / 48)
                ' The same inputs give the same numbers in every slot. P7 at (100, 200) stores
                ' about 40.42 and 20.38 whether idx is 0, 1, 2 or 3.
                Main_Form.TableFormationTmp_2014.Rows(6).Item("PlayerPositionX_PT2") = (LabelControl_P7.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(6).Item("PlayerPositionY_PT2") = (365 - LabelControl_P7.Location.Y - 10) / (365 / 48)
                Main_Form.TableFormationTmp_2014.Rows(7).Item("PlayerPositionX_PT2") = (LabelControl_P8.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(7).Item("PlayerPositionY_PT2") = (365 - LabelControl_P8.Location.Y - 10) / (365 / 48)
                Main_Form.TableFormationTmp_2014.Rows(8).Item("PlayerPositionX_PT2") = (LabelControl_P9.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(8).Item("PlayerPositionY_PT2") = (365 - LabelControl_P9.Location.Y - 10) / (365 / 48)
                Main_Form.TableFormationTmp_2014.Rows(9).Item("PlayerPositionX_PT2") = (LabelControl_P10.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(9).Item("PlayerPositionY_PT2") = (365 - LabelControl_P10.Location.Y - 10) / (365 / 48)
                Main_Form.TableFormationTmp_2014.Rows(10).Item("PlayerPositionX_PT2") = (LabelControl_P11.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(10).Item("PlayerPositionY_PT2") = (365 - LabelControl_P11.Location.Y - 10) / (365 / 48)
            ' Same conversion, written to the PT3 columns.
            Case 2
                ' Slot 2 needs the PlayerPositionX_PT3 and PlayerPositionY_PT3 columns to exist.
                ' DataRow.Item raises ArgumentException for a column name the table lacks, and any
                ' cells written earlier in this block stay changed.
                Main_Form.TableFormationTmp_2014.Rows(1).Item("PlayerPositionX_PT3") = (LabelControl_P2.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(1).Item("PlayerPositionY_PT3") = (365 - LabelControl_P2.Location.Y - 10) / (365 / 48)
                Main_Form.TableFormationTmp_2014.Rows(2).Item("PlayerPositionX_PT3") = (LabelControl_P3.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(2).Item("PlayerPositionY_PT3") = (365 - LabelControl_P3.Location.Y - 10) / (365 / 48)
                Main_Form.TableFormationTmp_2014.Rows(3).Item("PlayerPositionX_PT3") = (LabelControl_P4.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(3).Item("PlayerPositionY_PT3") = (365 - LabelControl_P4.Location.Y - 10) / (365 / 48)
                ' Trace for P5 at (120, 250): X = 130 × 104 / 283 ≈ 47.77, and Y = 105 × 48 / 365
                ' ≈ 13.81.
                Main_Form.TableFormationTmp_2014.Rows(4).Item("PlayerPositionX_PT3") = (LabelControl_P5.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(4).Item("PlayerPositionY_PT3") = (365 - LabelControl_P5.Location.Y - 10) / (365 / 48)
                Main_Form.TableFormationTmp_2014.Rows(5).Item("PlayerPositionX_PT3") = (LabelControl_P6.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(5).Item("PlayerPositionY_PT3") = (365 - LabelControl_P6.Location.Y - 10) / (365 / 48)
                Main_Form.TableFormationTmp_2014.Rows(6).Item("PlayerPositionX_PT3") = (LabelControl_P7.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(6).Item("PlayerPositionY_PT3") = (365 - LabelControl_P7.Location.Y - 10) / (365 / 48)
                Main_Form.TableFormationTmp_2014.Rows(7).Item("PlayerPositionX_PT3") = (LabelControl_P8.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(7).Item("PlayerPositionY_PT3") = (365 - LabelControl_P8.Location.Y - 10) / (365 / 48)
                Main_Form.TableFormationTmp_2014.Rows(8).Item("PlayerPositionX_PT3") = (LabelControl_P9.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(8).Item("PlayerPositionY_PT3") = (365 - LabelControl_P9.Location.Y - 10) / (365 / 48)
                Main_Form.TableFormationTmp_2014.Rows(9).Item("PlayerPositionX_PT3") = (LabelControl_P10.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(9).Item("PlayerPositionY_PT3") = (365 - LabelControl_P10.Location.Y - 10) / (365 / 48)
                ' Column names go through the DataTable's name lookup, which ignores case unless
                ' two columns differ only by case. PlayerPositionX_PT3 must match an existing
                ' column in that sense.
                Main_Form.TableFormationTmp_2014.Rows(10).Item("PlayerPositionX_PT3") = (LabelControl_P11.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(10).Item("PlayerPositionY_PT3") = (365 - LabelControl_P11.Location.Y - 10) / (365 / 48)
            ' Same conversion, written to the PT4 columns.
            Case 3
                ' Slot 3 ends the handler. Nothing else runs after these writes, so the table
                ' holds the new PT4 values as soon as the handler returns; no save or refresh call
                ' follows in this method.
                Main_Form.TableFormationTmp_2014.Rows(1).Item("PlayerPositionX_PT4") = (LabelControl_P2.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(1).Item("PlayerPositionY_PT4") = (365 - LabelControl_P2.Location.Y - 10) / (365 / 48)
                Main_Form.TableFormationTmp_2014.Rows(2).Item("PlayerPositionX_PT4") = (LabelControl_P3.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(2).Item("PlayerPositionY_PT4") = (365 - LabelControl_P3.Location.Y - 10) / (365 / 48)
                Main_Form.TableFormationTmp_2014.Rows(3).Item("PlayerPositionX_PT4") = (LabelControl_P4.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(3).Item("PlayerPositionY_PT4") = (365 - LabelControl_P4.Location.Y - 10) / (365 / 48)
                Main_Form.TableFormationTmp_2014.Rows(4).Item("PlayerPositionX_PT4") = (LabelControl_P5.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(4).Item("PlayerPositionY_PT4") = (365 - LabelControl_P5.Location.Y - 10) / (365 / 48)
                Main_Form.TableFormationTmp_2014.Rows(5).Item("PlayerPositionX_PT4") = (LabelControl_P6.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(5).Item("PlayerPositionY_PT4") = (365 - LabelControl_P6.Location.Y - 10) / (365 / 48)
                ' Trace for P7 at (30, 340): X = 40 × 104 / 283 ≈ 14.70, and Y = 15 × 48 / 365 ≈
                ' 1.97, close to the zero reached at Y = 355.
                Main_Form.TableFormationTmp_2014.Rows(6).Item("PlayerPositionX_PT4") = (LabelControl_P7.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(6).Item("PlayerPositionY_PT4") = (365 - LabelControl_P7.Location.Y - 10) / (365 / 48)
                Main_Form.TableFormationTmp_2014.Rows(7).Item("PlayerPositionX_PT4") = (LabelControl_P8.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(7).Item("PlayerPositionY_PT4") = (365 - LabelControl_P8.Location.Y - 10) / (365 / 48)
                Main_Form.TableFormationTmp_2014.Rows(8).Item("PlayerPositionX_PT4") = (LabelControl_P9.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(8).Item("PlayerPositionY_PT4") = (365 - LabelControl_P9.Location.Y - 10) / (365 / 48)
                Main_Form.TableFormationTmp_2014.Rows(9).Item("PlayerPositionX_PT4") = (LabelControl_P10.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(9).Item("PlayerPositionY_PT4") = (365 - LabelControl_P10.Location.Y - 10) / (365 / 48)
                ' Trace for P11 at (273, 355): X = 283 × 104 / 283 stores exactly 104, and the Y
                ' line below stores exactly 0.
                Main_Form.TableFormationTmp_2014.Rows(10).Item("PlayerPositionX_PT4") = (LabelControl_P11.Location.X + 10) / 2.7211538461538463
                Main_Form.TableFormationTmp_2014.Rows(10).Item("PlayerPositionY_PT4") = (365 - LabelControl_P11.Location.Y - 10) / (365 / 48)
        End Select


    End Sub


End Class
