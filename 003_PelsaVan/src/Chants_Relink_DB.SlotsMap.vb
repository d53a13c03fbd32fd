' Lists every chant slot file in ListView_Chants_Map and, beside each one, the names of the teams
' whose chant rows point at that slot. Afficher_Chants_Maps_by_Slots first rebuilds one row per
' slot from Slots_First_Chants_2013 and NB_Chants_2013. It then walks Main_Form.Table_Chants_2013,
' finds each row's team name in Main_Form.Table_Teams_2013 through Find_Index_Team, and writes
' that name into the second column of every slot the row references. NumericUpDown_Nb_Slots
' decides how many Slot_ columns, counted from Slot_0, are read from each row. The list view is
' the shared state here, and it is cleared and refilled on every call.
Imports FreeImageAPI
Imports System.Drawing.Imaging

Partial Public Class Chants_Relink_DB
    Inherits Form

    ''' <summary>
    ''' Rebuilds the slot map from scratch in two passes. The list is emptied, refilled with one row
    ''' per slot, then annotated one chant row at a time, so calling it again after the tables or
    ''' the slot count change gives a fresh view instead of adding to the old one. Row k of the list
    ''' stands for slot number Slots_First_Chants_2013 + k. Every later lookup depends on that
    ''' positional link, so the first loop must finish before the second starts.
    ''' </summary>
    Private Sub Afficher_Chants_Maps_by_Slots()

        ' Clearing first keeps the positional link valid. Without it, the new rows would be
        ' appended after the old ones, and a slot offset computed below would land on a stale row
        ' from an earlier call.
        ListView_Chants_Map.Items.Clear()

        ' The same counter drives both loops. The second For sets it back to zero, so no value
        ' carries over from the first pass.
        Dim i As Integer


        ' One list row per slot, at indexes 0 to NB_Chants_2013 - 1. If NB_Chants_2013 is zero or
        ' negative, the body never runs and the list stays empty. Any slot lookup in the second
        ' loop then goes out of range as soon as a slot column is read.
        For i = 0 To NB_Chants_2013 - 1

            ' A new item is built on each pass. A ListViewItem can sit in only one list at a time,
            ' so adding one shared instance repeatedly would raise an exception.
            Dim LItem As New ListViewItem

            ' The + binds tighter than &, so the slot number is added before the text is joined.
            ' With Slots_First_Chants_2013 = 100 and i = 3, the label is "unnamed_103.adx", not
            ' "unnamed_1003.adx".
            LItem.Text = "unnamed_" & Slots_First_Chants_2013 + i & ".adx"

            ' SubItems(0) is the item text itself, so this empty entry becomes SubItems(1), the
            ' team column. Every read and write of SubItems(1) below depends on it existing and
            ' starting as an empty string, which the fill-or-append test treats as "no team yet".
            LItem.SubItems.Add("")

            ' Items are added in ascending slot order, so a list index always equals a slot number
            ' minus Slots_First_Chants_2013.
            ListView_Chants_Map.Items.Add(LItem)

        Next

        ' Holds the team name of the chant row being processed. It is written into every slot cell
        ' that row references.
        Dim Team_Name As String = ""

        ' Each chant row adds its team to every slot it references, and rows are visited in table
        ' order, which is also the order names appear inside a cell. As a trace with the spinner
        ' at 2 and a first slot of 100: a row for TeamA with Slot_0 = 100 and Slot_1 = 102 writes
        ' "TeamA" into rows 0 and 2. A following row for TeamB with Slot_0 = 102 turns row 2 into
        ' "TeamA, TeamB".
        For i = 0 To Main_Form.Table_Chants_2013.Rows.Count - 1

            ' The ID_Team value comes out of the row as an Object and is converted to Integer on
            ' assignment. A DBNull or non-numeric value raises an exception here and stops the
            ' whole refresh partway, leaving the list half annotated.
            Dim Slot_Team_Chant As Integer = Main_Form.Table_Chants_2013.Rows(i).Item("ID_Team")

            ' Reset on each row, so a row whose team is not found does not inherit the previous
            ' row's name.
            Team_Name = ""

            ' Find_Index_Team's result is compared with an empty string as its not-found signal.
            ' Only a non-empty result is used as a row position in the teams table.
            If Find_Index_Team(Slot_Team_Chant) <> "" Then

                ' The lookup runs a second time, and its result is converted to Integer for use as
                ' a row index into Table_Teams_2013. The two calls must agree for the index to
                ' match the test above.
                Dim Pos_Team As Integer = Find_Index_Team(Slot_Team_Chant)

                ' Only the Teamname1 column is shown. When no team matches, Team_Name stays empty,
                ' and the row is still written into its slots below with that empty name.
                Team_Name = Main_Form.Table_Teams_2013.Rows(Pos_Team).Item("Teamname1")

            End If


            ' The spinner value sets how many slot columns each chant row reads: case n reads
            ' Slot_0 through Slot_(n-1), with the same fill-or-append step for each. Each case
            ' repeats the blocks of the case before it and adds one column. The Decimal Value is
            ' compared with whole numbers, so a fractional value matches no case, nor does
            ' anything above 9. In either event no columns are read and every team cell stays
            ' blank.
            Select Case NumericUpDown_Nb_Slots.Value

                ' No slot columns are read. The list keeps only the slot labels, with empty team
                ' cells.
                Case 0

                ' Reads Slot_0 only.
                Case 1

                    ' The slot number stored in the row, minus Slots_First_Chants_2013, gives the
                    ' list row. Slot_0 = 105 with a first slot of 100 selects row 5, labelled
                    ' "unnamed_105.adx". A slot below the first one, or past the last listed slot,
                    ' gives an out-of-range index, and Items raises an exception. A DBNull in the
                    ' column fails in the subtraction first.
                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ' This is the first team for the slot, so the name is written alone, with
                        ' no separator in front.
                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ' A cell that already holds a name gets ", " plus this team. The index
                        ' expression is recomputed for both the read and the write, so any change
                        ' to the offset must be made in both places to keep them on the same row.
                        ' When the same row lists one slot in two columns, that team's name is
                        ' added twice.
                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                ' Reads Slot_0 and Slot_1, each with the same fill-or-append step as case 1.
                Case 2

                    ' Slot_0 is handled before Slot_1, so within one chant row the name reaches
                    ' lower-numbered columns first. Across rows, cell order still follows table
                    ' order.
                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    ' Slot_1 uses the same offset rule: a chant row with Slot_1 = 101 and a first
                    ' slot of 100 writes into list row 1.
                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                ' Reads Slot_0 to Slot_2. Each case holds its own copy of the fill-or-append step,
                ' so a change to that step has to be repeated in every copy from case 1 to case 9
                ' for the views to stay consistent.
                Case 3

                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    ' Slot_2 is read from this case upward. Table_Chants_2013 must have a column
                    ' with that name once the spinner reaches 3, because looking up a missing
                    ' column by name raises an exception.
                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                ' Reads Slot_0 to Slot_3.
                Case 4

                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    ' Slot_3 is read from this case upward, with the same offset and range rule.
                    ' For example, Slot_3 = 110 with a first slot of 100 writes into row 10, which
                    ' exists only when NB_Chants_2013 is at least 11.
                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_3") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_3") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_3") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_3") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                ' Reads Slot_0 to Slot_4.
                Case 5

                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_3") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_3") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_3") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_3") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    ' Slot_4 is read from this case upward, with the same fill-or-append step and
                    ' the same requirement that the column exists in the table.
                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_4") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_4") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_4") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_4") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                ' Reads Slot_0 to Slot_5.
                Case 6

                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_3") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_3") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_3") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_3") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_4") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_4") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_4") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_4") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    ' Slot_5 is read from this case upward. The resulting list row is again the
                    ' stored slot number minus Slots_First_Chants_2013.
                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_5") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_5") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_5") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_5") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If

                ' Reads Slot_0 to Slot_6.
                Case 7

                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_3") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_3") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_3") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_3") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_4") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_4") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_4") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_4") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_5") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_5") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_5") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_5") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    ' Slot_6 is read from this case upward. It must also lie inside the listed
                    ' slot range, or indexing the list raises an exception.
                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_6") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_6") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_6") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_6") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If

                ' Reads Slot_0 to Slot_7.
                Case 8

                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_3") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_3") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_3") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_3") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_4") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_4") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_4") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_4") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_5") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_5") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_5") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_5") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_6") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_6") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_6") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_6") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    ' Slot_7 is read from this case upward, with the same fill-or-append step.
                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_7") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_7") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_7") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_7") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If

                ' The highest count handled: reads all nine columns, Slot_0 to Slot_8. A spinner
                ' value of 10 or more matches no case and leaves every team cell empty, so a
                ' larger count needs its own case here.
                Case 9

                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_0") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_1") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_2") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_3") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_3") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_3") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_3") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_4") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_4") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_4") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_4") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_5") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_5") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_5") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_5") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_6") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_6") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_6") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_6") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_7") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_7") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_7") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_7") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If


                    ' Slot_8 is read only in this case, and it is the last slot column this method
                    ' can reach.
                    If ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_8") - Slots_First_Chants_2013).SubItems(1).Text = "" Then

                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_8") - Slots_First_Chants_2013).SubItems(1).Text = Team_Name

                    Else

                        ' After the last column, the loop moves to the next chant row, and
                        ' Team_Name is reset at the top of that pass before the next lookup.
                        ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_8") - Slots_First_Chants_2013).SubItems(1).Text =
                            ListView_Chants_Map.Items(Main_Form.Table_Chants_2013.Rows(i).Item("Slot_8") - Slots_First_Chants_2013).SubItems(1).Text & ", " & Team_Name

                    End If

            End Select


        Next

    End Sub
End Class
