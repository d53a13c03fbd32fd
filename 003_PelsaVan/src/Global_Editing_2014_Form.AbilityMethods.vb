' Bulk-edits player stat columns in every row of tableStats, using the method chosen in
' ComboBox_Abilities_Method: subtract, add, set, shrink or grow in steps of 5 percent, lower to a
' ceiling, raise to a floor, or clamp values that fall inside a range. Three worker routines do
' the edits: one for a named column on the 40 to 99 scale, one for a named column on the 1 to 8
' scale, and one that edits Form, Weak_Foot_Usage and Weak_Foot_Accuracy together. The workers
' read NUDStats and the four range controls at the moment they run. Two selection handlers set the
' bounds of those controls for the chosen ability and method, so the values the workers receive
' are already limited by those bounds. Every worker reports its progress row by row on
' ToolStripProgressBar1.
Imports PES2014Editeur.Function_Library
Imports System.Security.Permissions
Imports PES2014Editeur.Constants
Imports System.Drawing.Imaging
Imports PES2014Editeur.Structures
Imports PESLib
Imports PESLib.Player
Imports DevExpress.XtraEditors

Imports nQuant
Imports System.Globalization.CultureInfo

Partial Public Class Global_Editing_2014_Form

    Inherits FormExtended

#Region "Abilities"

    ''' <summary>
    ''' Applies the selected method to the single column named by Ability. A decrease is floored at
    ''' 40 and an increase is capped at 99. The method index picks the operation: 0 subtract, 1 add,
    ''' 2 set, 3 shrink by percent, 4 grow by percent, 5 lower to NUDStats, 6 raise to NUDStats, 7
    ''' clamp within a range.
    ''' </summary>
    Private Sub Methode_One_Ability_99(Ability As String)
        Dim Methode = ComboBox_Abilities_Method.SelectedIndex

        Select Case Methode
            Case 0
                Dim noStats As Integer
                Dim nbRows As Integer = tableStats.Count
                ' With an empty table the loop runs from 0 to -1, so it never executes and neither
                ' the rows nor the progress bar change.
                For I = 0 To nbRows - 1

                    noStats = CInt(tableStats.Item(I)(Ability))

                    ' Worked case: 45 minus 10 gives 35, and the check below lifts it back to 40.
                    tableStats.Item(I)(Ability) = noStats - NUDStats.Value
                    If tableStats.Item(I)(Ability) < 40 Then
                        tableStats.Item(I)(Ability) = 40
                    End If
                    Me.ToolStripProgressBar1.Maximum = nbRows - 1
                    Me.ToolStripProgressBar1.Value = I


                Next

            Case 1
                Dim noStats As Integer
                Dim nbRows As Integer = tableStats.Count
                For I = 0 To nbRows - 1

                    noStats = CInt(tableStats.Item(I)(Ability))

                    ' Worked case: 95 plus 10 gives 105, which the check below caps at 99.
                    tableStats.Item(I)(Ability) = noStats + NUDStats.Value
                    If tableStats.Item(I)(Ability) > 99 Then
                        tableStats.Item(I)(Ability) = 99
                    End If

                    Me.ToolStripProgressBar1.Maximum = nbRows - 1
                    Me.ToolStripProgressBar1.Value = I


                Next

            Case 2
                Dim nbRows As Integer = tableStats.Count
                For I = 0 To nbRows - 1

                    ' No clamp is applied here, so the written value is limited only by NUDStats'
                    ' own bounds.
                    tableStats.Item(I)(Ability) = NUDStats.Value

                    Me.ToolStripProgressBar1.Maximum = nbRows - 1
                    Me.ToolStripProgressBar1.Value = I

                Next

            Case 3
                Dim noStats As Integer
                Dim nbRows As Integer = tableStats.Count
                For I = 0 To nbRows - 1

                    noStats = CInt(tableStats.Item(I)(Ability))

                    ' Each unit of NUDStats removes 5 percent of the current value. Worked case:
                    ' 80 - (80 * 5) / 20 = 80 - 20 = 60. The result can be fractional before it is
                    ' stored, for example 77 - 77 / 20 = 73.15.
                    tableStats.Item(I)(Ability) = noStats - (noStats * NUDStats.Value) / 20

                    If tableStats.Item(I)(Ability) < 40 Then
                        tableStats.Item(I)(Ability) = 40
                    End If

                    Me.ToolStripProgressBar1.Maximum = nbRows - 1
                    Me.ToolStripProgressBar1.Value = I


                Next

            Case 4
                Dim noStats As Integer
                Dim nbRows As Integer = tableStats.Count
                For I = 0 To nbRows - 1

                    noStats = CInt(tableStats.Item(I)(Ability))

                    ' Worked case: 80 + (80 * 5) / 20 = 100, which the check below caps at 99.
                    tableStats.Item(I)(Ability) = noStats + (noStats * NUDStats.Value) / 20

                    If tableStats.Item(I)(Ability) > 99 Then
                        tableStats.Item(I)(Ability) = 99
                    End If

                    Me.ToolStripProgressBar1.Maximum = nbRows - 1
                    Me.ToolStripProgressBar1.Value = I


                Next

            Case 5 ' Si plus grand alors reduire
                Dim noStats As Integer
                Dim nbRows As Integer = tableStats.Count
                For I = 0 To nbRows - 1

                    noStats = CInt(tableStats.Item(I)(Ability))

                    ' Only values above NUDStats are lowered to it, but never below the floor of
                    ' 40. Lower values are left alone.
                    If tableStats.Item(I)(Ability) > NUDStats.Value Then
                        tableStats.Item(I)(Ability) = Math.Max(NUDStats.Value, 40)
                    End If

                    Me.ToolStripProgressBar1.Maximum = nbRows - 1
                    Me.ToolStripProgressBar1.Value = I

                Next

            Case 6 'Si moins fort alors Augmenter

                Dim noStats As Integer
                Dim nbRows As Integer = tableStats.Count
                For I = 0 To nbRows - 1

                    noStats = CInt(tableStats.Item(I)(Ability))

                    ' Values below NUDStats are lifted to it and higher values are kept. No cap is
                    ' applied, so the result is bounded by NUDStats.Maximum.
                    If tableStats.Item(I)(Ability) < NUDStats.Value Then
                        tableStats.Item(I)(Ability) = NUDStats.Value
                    End If

                    Me.ToolStripProgressBar1.Maximum = nbRows - 1
                    Me.ToolStripProgressBar1.Value = I


                Next
            Case 7
                Dim noStats As Integer
                Dim nbRows As Integer = tableStats.Count
                For I = 0 To nbRows - 1

                    noStats = CInt(tableStats.Item(I)(Ability))

                    ' Case a To b is inclusive at both ends. It matches nothing when Min_Range is
                    ' above Max_Range, and values outside the range are never changed.
                    Select Case tableStats.Item(I)(Ability)
                        ' Worked case: with range 40 to 70 and values 50 to 60, a 45 becomes 50, a
                        ' 65 becomes 60, and a 75 falls outside the range and is kept.
                        Case NumericUpDown_Min_Range.Value To NumericUpDown_Max_Range.Value
                            ' Together the two checks bring every in-range value into the span
                            ' from NumericUpDown_Min_Value to NumericUpDown_Max_Value.
                            If tableStats.Item(I)(Ability) < NumericUpDown_Min_Value.Value Then
                                tableStats.Item(I)(Ability) = NumericUpDown_Min_Value.Value
                            End If

                            If tableStats.Item(I)(Ability) > NumericUpDown_Max_Value.Value Then
                                tableStats.Item(I)(Ability) = NumericUpDown_Max_Value.Value
                            End If
                    End Select


                    Me.ToolStripProgressBar1.Maximum = nbRows - 1
                    Me.ToolStripProgressBar1.Value = I



                Next

        End Select
    End Sub
    ''' <summary>
    ''' Applies the selected method to Form, Weak_Foot_Usage and Weak_Foot_Accuracy at once, using 1
    ''' as the floor and 8 as the ceiling. It has cases for method indexes 0 to 6.
    ''' </summary>
    Private Sub Methode_All_Ability_8()
        Dim Method = ComboBox_Abilities_Method.SelectedIndex
        Dim noForm, noAbility, noStatsAbility As Integer

        Select Case Method
            Case 0
                Dim nbRows As Integer = tableStats.Count
                For I = 0 To nbRows - 1
                    ' All three columns are read before any is written, so within a row each
                    ' update depends only on that column's old value.
                    noForm = CInt(tableStats.Item(I)("Form"))
                    noAbility = CInt(tableStats.Item(I)("Weak_Foot_Usage"))
                    noStatsAbility = CInt(tableStats.Item(I)("Weak_Foot_Accuracy"))

                    tableStats.Item(I)("Form") = noForm - NUDStats.Value
                    tableStats.Item(I)("Weak_Foot_Usage") = noAbility - NUDStats.Value
                    tableStats.Item(I)("Weak_Foot_Accuracy") = noStatsAbility - NUDStats.Value

                    ' The floor is applied after all three writes. Each column is checked on its
                    ' own, so one column being clamped leaves the others unaffected.
                    If tableStats.Item(I)("Form") < 1 Then
                        tableStats.Item(I)("Form") = 1
                    End If
                    If tableStats.Item(I)("Weak_Foot_Usage") < 1 Then
                        tableStats.Item(I)("Weak_Foot_Usage") = 1
                    End If
                    If tableStats.Item(I)("Weak_Foot_Accuracy") < 1 Then
                        tableStats.Item(I)("Weak_Foot_Accuracy") = 1
                    End If
                    Me.ToolStripProgressBar1.Maximum = nbRows - 1
                    Me.ToolStripProgressBar1.Value = I

                Next

            Case 1
                Dim nbRows As Integer = tableStats.Count
                For i = 0 To nbRows - 1
                    noForm = CInt(tableStats.Item(i)("Form"))
                    noAbility = CInt(tableStats.Item(i)("Weak_Foot_Usage"))
                    noStatsAbility = CInt(tableStats.Item(i)("Weak_Foot_Accuracy"))

                    tableStats.Item(i)("Form") = noForm + NUDStats.Value
                    tableStats.Item(i)("Weak_Foot_Usage") = noAbility + NUDStats.Value
                    tableStats.Item(i)("Weak_Foot_Accuracy") = noStatsAbility + NUDStats.Value
                    ' Worked case: Form 6 plus 4 gives 10, which is capped to 8. A Weak_Foot_Usage
                    ' of 3 becomes 7 and stays.
                    If tableStats.Item(i)("Form") > 8 Then
                        tableStats.Item(i)("Form") = 8
                    End If
                    If tableStats.Item(i)("Weak_Foot_Usage") > 8 Then
                        tableStats.Item(i)("Weak_Foot_Usage") = 8
                    End If
                    If tableStats.Item(i)("Weak_Foot_Accuracy") > 8 Then
                        tableStats.Item(i)("Weak_Foot_Accuracy") = 8
                    End If

                    Me.ToolStripProgressBar1.Maximum = nbRows - 1
                    Me.ToolStripProgressBar1.Value = i


                Next

            Case 2
                Dim nbRows As Integer = tableStats.Count
                For I = 0 To nbRows - 1

                    ' The same NUDStats value goes to all three columns. When a 1 to 8 ability is
                    ' selected with method 2, NUDStats is bounded to 1 to 8.
                    tableStats.Item(I)("Form") = NUDStats.Value
                    tableStats.Item(I)("Weak_Foot_Usage") = NUDStats.Value
                    tableStats.Item(I)("Weak_Foot_Accuracy") = NUDStats.Value
                    Me.ToolStripProgressBar1.Maximum = nbRows - 1
                    Me.ToolStripProgressBar1.Value = I

                Next

            Case 3
                Dim nbRows As Integer = tableStats.Count
                For I = 0 To nbRows - 1
                    noForm = CInt(tableStats.Item(I)("Form"))
                    noAbility = CInt(tableStats.Item(I)("Weak_Foot_Usage"))
                    noStatsAbility = CInt(tableStats.Item(I)("Weak_Foot_Accuracy"))

                    ' Worked case: Form 6 with NUDStats 5 gives 6 - 30 / 20 = 4.5. With NUDStats
                    ' 20 it gives 0, which the checks below lift to 1.
                    tableStats.Item(I)("Form") = noForm - ((noForm * NUDStats.Value) / 20)
                    tableStats.Item(I)("Weak_Foot_Usage") = noAbility - ((noAbility * NUDStats.Value) / 20)
                    tableStats.Item(I)("Weak_Foot_Accuracy") = noStatsAbility - ((noStatsAbility * NUDStats.Value) / 20)
                    If tableStats.Item(I)("Form") < 1 Then
                        tableStats.Item(I)("Form") = 1
                    End If
                    If tableStats.Item(I)("Weak_Foot_Usage") < 1 Then
                        tableStats.Item(I)("Weak_Foot_Usage") = 1
                    End If
                    If tableStats.Item(I)("Weak_Foot_Accuracy") < 1 Then
                        tableStats.Item(I)("Weak_Foot_Accuracy") = 1
                    End If
                    Me.ToolStripProgressBar1.Maximum = nbRows - 1
                    Me.ToolStripProgressBar1.Value = I

                Next

            Case 4
                Dim nbRows As Integer = tableStats.Count
                For I = 0 To nbRows - 1
                    noForm = CInt(tableStats.Item(I)("Form"))
                    noAbility = CInt(tableStats.Item(I)("Weak_Foot_Usage"))
                    noStatsAbility = CInt(tableStats.Item(I)("Weak_Foot_Accuracy"))

                    ' Worked case: 6 + (6 * 10) / 20 = 9, which is capped to 8.
                    tableStats.Item(I)("Form") = noForm + ((noForm * NUDStats.Value) / 20)
                    tableStats.Item(I)("Weak_Foot_Usage") = noAbility + ((noAbility * NUDStats.Value) / 20)
                    tableStats.Item(I)("Weak_Foot_Accuracy") = noStatsAbility + ((noStatsAbility * NUDStats.Value) / 20)
                    If tableStats.Item(I)("Form") > 8 Then
                        tableStats.Item(I)("Form") = 8
                    End If
                    If tableStats.Item(I)("Weak_Foot_Usage") > 8 Then
                        tableStats.Item(I)("Weak_Foot_Usage") = 8
                    End If
                    If tableStats.Item(I)("Weak_Foot_Accuracy") > 8 Then
                        tableStats.Item(I)("Weak_Foot_Accuracy") = 8
                    End If
                    Me.ToolStripProgressBar1.Maximum = nbRows - 1
                    Me.ToolStripProgressBar1.Value = I

                Next

            Case 5
                Dim nbRows As Integer = tableStats.Count
                For I = 0 To nbRows - 1
                    noForm = CInt(tableStats.Item(I)("Form"))
                    noAbility = CInt(tableStats.Item(I)("Weak_Foot_Usage"))
                    noStatsAbility = CInt(tableStats.Item(I)("Weak_Foot_Accuracy"))

                    ' Each column above NUDStats drops to it. No floor of its own is applied, so
                    ' the lowest result is NUDStats.Minimum. If NUDStats is above every current
                    ' value, the row is unchanged.
                    If tableStats.Item(I)("Form") > NUDStats.Value Then
                        tableStats.Item(I)("Form") = NUDStats.Value
                    End If
                    If tableStats.Item(I)("Weak_Foot_Usage") > NUDStats.Value Then
                        tableStats.Item(I)("Weak_Foot_Usage") = NUDStats.Value
                    End If
                    If tableStats.Item(I)("Weak_Foot_Accuracy") > NUDStats.Value Then
                        tableStats.Item(I)("Weak_Foot_Accuracy") = NUDStats.Value
                    End If
                    Me.ToolStripProgressBar1.Maximum = nbRows - 1
                    Me.ToolStripProgressBar1.Value = I

                Next

            Case 6
                Dim nbRows As Integer = tableStats.Count
                For I = 0 To nbRows - 1
                    noForm = CInt(tableStats.Item(I)("Form"))
                    noAbility = CInt(tableStats.Item(I)("Weak_Foot_Usage"))
                    noStatsAbility = CInt(tableStats.Item(I)("Weak_Foot_Accuracy"))

                    If tableStats.Item(I)("Form") < NUDStats.Value Then
                        ' NUDStats can reach 99 under this method, so the Math.Min keeps raised
                        ' values on the 1 to 8 scale. Worked case: NUDStats 20 turns a 5 into 8,
                        ' and an 8 stays 8.
                        tableStats.Item(I)("Form") = Math.Min(NUDStats.Value, 8)
                    End If
                    If tableStats.Item(I)("Weak_Foot_Usage") < NUDStats.Value Then
                        tableStats.Item(I)("Weak_Foot_Usage") = Math.Min(NUDStats.Value, 8)
                    End If
                    If tableStats.Item(I)("Weak_Foot_Accuracy") < NUDStats.Value Then
                        tableStats.Item(I)("Weak_Foot_Accuracy") = Math.Min(NUDStats.Value, 8)
                    End If

                    Me.ToolStripProgressBar1.Maximum = nbRows - 1
                    Me.ToolStripProgressBar1.Value = I

                Next

        End Select
    End Sub
    ''' <summary>
    ''' The same per-method logic as the 40 to 99 routine, but with 1 as the floor for decreases and
    ''' 8 as the ceiling for increases and raises.
    ''' </summary>
    Private Sub Methode_One_Ability_8(Ability As String)
        Dim Methode = ComboBox_Abilities_Method.SelectedIndex

        Select Case Methode
            Case 0
                Dim noStats As Integer
                Dim nbRows As Integer = tableStats.Count
                For I = 0 To nbRows - 1

                    noStats = CInt(tableStats.Item(I)(Ability))

                    ' Worked case: 3 minus 5 gives -2, which the check below lifts to 1.
                    tableStats.Item(I)(Ability) = noStats - NUDStats.Value
                    If tableStats.Item(I)(Ability) < 1 Then
                        tableStats.Item(I)(Ability) = 1
                    End If
                    Me.ToolStripProgressBar1.Maximum = nbRows - 1
                    Me.ToolStripProgressBar1.Value = I

                Next

            Case 1
                Dim noStats As Integer
                Dim nbRows As Integer = tableStats.Count
                For I = 0 To nbRows - 1

                    noStats = CInt(tableStats.Item(I)(Ability))

                    ' Worked case: 6 plus 5 gives 11, which is capped to 8.
                    tableStats.Item(I)(Ability) = noStats + NUDStats.Value
                    If tableStats.Item(I)(Ability) > 8 Then
                        tableStats.Item(I)(Ability) = 8
                    End If

                    Me.ToolStripProgressBar1.Maximum = nbRows - 1
                    Me.ToolStripProgressBar1.Value = I

                Next

            Case 2
                Dim nbRows As Integer = tableStats.Count

                For I = 0 To nbRows - 1

                    ' As with the other set branch, nothing clamps this write. Its limits come
                    ' only from NUDStats' bounds.
                    tableStats.Item(I)(Ability) = NUDStats.Value

                    Me.ToolStripProgressBar1.Maximum = nbRows - 1
                    Me.ToolStripProgressBar1.Value = I

                Next

            Case 3
                Dim noStats As Integer
                Dim nbRows As Integer = tableStats.Count
                For I = 0 To nbRows - 1

                    noStats = CInt(tableStats.Item(I)(Ability))

                    ' Worked case: 8 - (8 * 5) / 20 = 6. Large steps, such as NUDStats 20 or more,
                    ' reach 0 or below and are then floored to 1.
                    tableStats.Item(I)(Ability) = noStats - (noStats * NUDStats.Value) / 20

                    If tableStats.Item(I)(Ability) < 1 Then
                        tableStats.Item(I)(Ability) = 1
                    End If
                    Me.ToolStripProgressBar1.Maximum = nbRows - 1
                    Me.ToolStripProgressBar1.Value = I

                Next

            Case 4
                Dim noStats As Integer
                Dim nbRows As Integer = tableStats.Count
                For I = 0 To nbRows - 1

                    noStats = CInt(tableStats.Item(I)(Ability))

                    ' Worked case: 4 + (4 * 10) / 20 = 6, and 8 + (8 * 5) / 20 = 10, which is
                    ' capped to 8.
                    tableStats.Item(I)(Ability) = noStats + (noStats * NUDStats.Value) / 20

                    If tableStats.Item(I)(Ability) > 8 Then
                        tableStats.Item(I)(Ability) = 8
                    End If

                    Me.ToolStripProgressBar1.Maximum = nbRows - 1
                    Me.ToolStripProgressBar1.Value = I

                Next

            Case 5
                Dim noStats As Integer
                Dim nbRows As Integer = tableStats.Count
                For I = 0 To nbRows - 1

                    noStats = CInt(tableStats.Item(I)(Ability))

                    ' Values are lowered only to NUDStats, so the lowest result is whatever
                    ' NUDStats.Minimum allows.
                    If tableStats.Item(I)(Ability) > NUDStats.Value Then
                        tableStats.Item(I)(Ability) = NUDStats.Value
                    End If

                    Me.ToolStripProgressBar1.Maximum = nbRows - 1
                    Me.ToolStripProgressBar1.Value = I

                Next

            Case 6
                Dim noStats As Integer
                Dim nbRows As Integer = tableStats.Count
                For I = 0 To nbRows - 1

                    noStats = CInt(tableStats.Item(I)(Ability))

                    ' Under methods 3 to 6, NUDStats ranges up to 99, so the cap keeps raised
                    ' values at most 8.
                    If tableStats.Item(I)(Ability) < NUDStats.Value Then
                        tableStats.Item(I)(Ability) = Math.Min(NUDStats.Value, 8)
                    End If
                    Me.ToolStripProgressBar1.Maximum = nbRows - 1
                    Me.ToolStripProgressBar1.Value = I

                Next

            Case 7
                Dim noStats As Integer
                Dim nbRows As Integer = tableStats.Count
                For I = 0 To nbRows - 1

                    noStats = CInt(tableStats.Item(I)(Ability))

                    ' The range and value controls are bounded to 1 to 8 when a 1 to 8 ability is
                    ' selected, so the results stay on that scale.
                    Select Case tableStats.Item(I)(Ability)
                        Case NumericUpDown_Min_Range.Value To NumericUpDown_Max_Range.Value
                            If tableStats.Item(I)(Ability) < NumericUpDown_Min_Value.Value Then
                                tableStats.Item(I)(Ability) = NumericUpDown_Min_Value.Value
                            End If
                            If tableStats.Item(I)(Ability) > NumericUpDown_Max_Value.Value Then
                                tableStats.Item(I)(Ability) = NumericUpDown_Max_Value.Value
                            End If
                    End Select
                    Me.ToolStripProgressBar1.Maximum = nbRows - 1
                    Me.ToolStripProgressBar1.Value = I

                Next

        End Select
    End Sub

    ''' <summary>
    ''' Sets the bounds and starting values of NUDStats and the four range controls for the scale of
    ''' the selected ability. Indexes outside 0 to 25, such as -1 when nothing is selected, match no
    ''' case and leave every control as it was.
    ''' </summary>
    Private Sub ComboBox_Abilities_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Abilities.SelectedIndexChanged
        Dim Position = ComboBox_Abilities.SelectedIndex
        Select Case Position

            ' Positions 0 to 20 are abilities on the 40 to 99 scale. NUDStats itself still allows
            ' 1 so it can hold a small change amount, but not for set (method 2), whose value is
            ' written as it is.
            Case 0 To 20

                NUDStats.Minimum = If(ComboBox_Abilities_Method.SelectedIndex = 2, 40, 1)
                NUDStats.Maximum = 99
                ' Value is assigned after both bounds are set, so it always lands inside the new
                ' range. NUDStats starts at the top of the scale.
                NUDStats.Value = 99

                ' The minimum controls start at the bottom of the scale and the maximum controls
                ' at the top. The untouched range method therefore covers the whole scale and
                ' changes no value.
                NumericUpDown_Min_Value.Minimum = 40
                NumericUpDown_Min_Value.Maximum = 99
                NumericUpDown_Min_Value.Value = 40


                NumericUpDown_Max_Value.Minimum = 40
                NumericUpDown_Max_Value.Maximum = 99
                NumericUpDown_Max_Value.Value = 99

                NumericUpDown_Min_Range.Minimum = 40
                NumericUpDown_Min_Range.Maximum = 99
                NumericUpDown_Min_Range.Value = 40

                NumericUpDown_Max_Range.Minimum = 40
                NumericUpDown_Max_Range.Maximum = 99
                NumericUpDown_Max_Range.Value = 99


            ' Positions 21 to 24 use the 1 to 8 scale. The same group is tested in the method
            ' handler when setting bounds for method 2.
            Case 21 To 24

                NUDStats.Minimum = 1
                NUDStats.Maximum = 8
                NUDStats.Value = 8

                NumericUpDown_Min_Value.Minimum = 1
                NumericUpDown_Min_Value.Maximum = 8
                NumericUpDown_Min_Value.Value = 1


                NumericUpDown_Max_Value.Minimum = 1
                NumericUpDown_Max_Value.Maximum = 8
                NumericUpDown_Max_Value.Value = 8

                NumericUpDown_Min_Range.Minimum = 1
                NumericUpDown_Min_Range.Maximum = 8
                NumericUpDown_Min_Range.Value = 1

                NumericUpDown_Max_Range.Minimum = 1
                NumericUpDown_Max_Range.Maximum = 8
                NumericUpDown_Max_Range.Value = 8

            ' Position 25 uses the 15 to 50 scale. None of the three worker routines here applies
            ' a floor or cap for this scale, so its limits come only from these control bounds.
            Case 25

                NUDStats.Minimum = 15
                NUDStats.Maximum = 50
                NUDStats.Value = 50

                NumericUpDown_Min_Value.Minimum = 15
                NumericUpDown_Min_Value.Maximum = 50
                NumericUpDown_Min_Value.Value = 15


                NumericUpDown_Max_Value.Minimum = 15
                NumericUpDown_Max_Value.Maximum = 50
                NumericUpDown_Max_Value.Value = 50

                NumericUpDown_Min_Range.Minimum = 15
                NumericUpDown_Min_Range.Maximum = 50
                NumericUpDown_Min_Range.Value = 15

                NumericUpDown_Max_Range.Minimum = 15
                NumericUpDown_Max_Range.Maximum = 50
                NumericUpDown_Max_Range.Value = 50
        End Select


    End Sub
    ''' <summary>
    ''' Sets the NUDStats bounds for the chosen method. These bounds replace the ones set from the
    ''' ability selection, so choosing a method after an ability resets NUDStats to 1 to 99, or 40
    ''' to 99 for index 2 (1 to 8 for abilities on that scale, 15 to 50 for Age).
    ''' </summary>
    Private Sub ComboBox_Abilities_Method_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Abilities_Method.SelectedIndexChanged
        ' Runs when the method changes and overrides the NUDStats bounds that the ability handler
        ' set. The four range controls are left untouched.
        Dim Method = ComboBox_Abilities_Method.SelectedIndex
        Select Case Method

            Case 0, 1
                ' Enabling is repeated in every other case because method 7 disables NUDStats, and
                ' a later choice must turn it back on.
                NUDStats.Enabled = True
                NUDStats.Minimum = 1
                NUDStats.Maximum = 99
            ' For set, the lower bound of 40 keeps the value at or above the floor used on the 99
            ' scale. Abilities on the 1 to 8 scale keep the bounds 1 to 8, and Age 15 to 50.
            Case 2
                NUDStats.Enabled = True
                ' This tests the same index groups as ComboBox_Abilities_SelectedIndexChanged, so
                ' a set value always fits the scale of the selected ability.
                If ComboBox_Abilities.SelectedIndex >= 21 AndAlso ComboBox_Abilities.SelectedIndex <= 24 Then
                    NUDStats.Minimum = 1
                    NUDStats.Maximum = 8
                ElseIf ComboBox_Abilities.SelectedIndex = 25 Then
                    NUDStats.Minimum = 15
                    NUDStats.Maximum = 50
                Else
                    NUDStats.Minimum = 40
                    NUDStats.Maximum = 99
                End If
            Case 3, 4, 5, 6
                ' Percent methods 3 and 4 treat NUDStats as a count of 5 percent steps, so 20
                ' already means 100 percent. Methods 5 and 6 use it as a target value.
                NUDStats.Enabled = True
                NUDStats.Minimum = 1
                NUDStats.Maximum = 99
            ' The range method takes its interval and values from the range controls, so NUDStats
            ' is disabled. Its bounds are still reset so a later method starts from 1 to 99.
            Case 7
                ' While disabled, NUDStats keeps its value. The range branches read only the four
                ' range controls.
                NUDStats.Enabled = False
                NUDStats.Minimum = 1
                NUDStats.Maximum = 99
        End Select
    End Sub

#End Region

End Class
