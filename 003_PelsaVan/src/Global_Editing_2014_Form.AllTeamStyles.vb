Imports PES2008Lib

Partial Public Class Global_Editing_2014_Form
    Inherits PESLib.Player.FormExtended


#Region "All Teams Styles"

    ''' <summary>
    ''' Applies one change to the eight _PT1 tactical sliders of every team in vue_triee. The mode
    ''' comes from ComboBox_Methode_Team_Style and the amount from NumericUpDown_Team_Style. Modes
    ''' 0, 1, 3 and 4 keep results within 0 to 20. Modes 2, 5 and 6 store the chosen value as given.
    ''' </summary>
    Private Sub Methode_All_Teams_All_Sliders_20()
        ' These eight locals are shared by all seven modes and are overwritten for each team, so
        ' no value carries from one team to the next. They are Integer, so each read from a row
        ' converts the stored Object to a whole number. A DBNull throws InvalidCastException. A
        ' fractional value, if the column holds one, is rounded half to even, so 6.5 is read as 6
        ' and 7.5 as 8.
        Dim Player_Support As Integer
        Dim Support_Range As Integer
        Dim Position_Switch As Integer
        Dim Front_Line_Pressure As Integer
        Dim Defensive_Line As Integer
        Dim Defensive_Compactness As Integer
        Dim Shifting_To_Attack As Integer
        Dim Attack_Defence_Level As Integer
        ' Modes by index: 0 subtract, 1 add, 2 set, 3 percent down, 4 percent up, 5 cap at the
        ' value, 6 floor at the value. With nothing selected the index is -1, no case matches, and
        ' no row changes.
        Dim Test_Methode As Integer = ComboBox_Methode_Team_Style.SelectedIndex

        ' Resetting here means a finished run's bar never carries into the next one, even when no
        ' case runs.
        ToolStripProgressBar1.Value = 0

        ' Each case repeats the same walk over vue_triee with its own arithmetic, and every case
        ' names the same eight _PT1 columns. A new slider or a renamed column must therefore be
        ' changed in all seven cases. A change to one mode leaves the other six as they are. The
        ' progress bar is moved only inside the cases, so an index that matches no case leaves it
        ' at the 0 set above.
        Select Case Test_Methode

            ' Slider -
            Case 0
                ' With an empty view the loop body never runs, so no row is touched and the bar
                ' stays at 0.
                Dim Team_Count As Integer = vue_triee.Count
                ' Rows are visited by position in vue_triee, so only teams in that view are
                ' changed, in its order.
                For i2 = 0 To Team_Count - 1
                    ' The ID field of the view row is converted to Integer before the lookup. If
                    ' that field is DBNull or not numeric, the conversion throws and the method
                    ' stops. Teams earlier in the view keep the changes already written to their
                    ' rows, because nothing here undoes them.
                    Dim ID As Integer = vue_triee(i2).Item("ID")
                    ' An empty lookup result means the team has no formation row, and the team is
                    ' skipped. Teams without a formation therefore do not stop the loop.
                    If Not ModuleBase.Find_Index_Formation(ID) = "" Then

                        ' The lookup runs a second time, and its result is converted to the row
                        ' index in Main_Form.Table_Formations_2014.
                        Dim Index As Integer = ModuleBase.Find_Index_Formation(ID)
                        ' All eight old values are read before any is written, because each new
                        ' value below is derived from the old one.
                        Player_Support = Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1")
                        ' Each column is looked up by name, so a name the table lacks throws
                        ' ArgumentException at its read. Because all reads come before the writes,
                        ' no slider of that team has been changed when that happens.
                        Support_Range = Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1")
                        Position_Switch = Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1")
                        Front_Line_Pressure = Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1")
                        Defensive_Line = Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1")
                        Defensive_Compactness = Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1")
                        Shifting_To_Attack = Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1")
                        Attack_Defence_Level = Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1")

                        ' The difference can go below zero, for example 3 - 5 = -2. The checks
                        ' below lift such values back to 0.
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") = Player_Support - NumericUpDown_Team_Style.Value
                        ' Value of a NumericUpDown is a Decimal, so each difference here is a
                        ' Decimal, and the row converts it to the column's type on assignment.
                        ' Example: a Support_Range of 9 with an amount of 4 is stored as 5.
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") = Support_Range - NumericUpDown_Team_Style.Value
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") = Position_Switch - NumericUpDown_Team_Style.Value
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") = Front_Line_Pressure - NumericUpDown_Team_Style.Value
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") = Defensive_Line - NumericUpDown_Team_Style.Value
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") = Defensive_Compactness - NumericUpDown_Team_Style.Value
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") = Shifting_To_Attack - NumericUpDown_Team_Style.Value
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") = Attack_Defence_Level - NumericUpDown_Team_Style.Value


                        ' The check runs on the value already stored in the row, so it catches the
                        ' result just written. Example: Player_Support 3 minus 5 is stored as -2,
                        ' then set to 0.
                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") < 0 Then
                            ' Assigning 0 replaces the negative result. Only this lower bound is
                            ' enforced in the subtract mode; no test against 20 follows these
                            ' checks.
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") = 0
                        End If

                        ' The eight checks are independent, and each slider is tested on its own
                        ' stored result. With an amount of 5, a team with Support_Range 2 and
                        ' Position_Switch 9 therefore ends with 0 and 4.
                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") < 0 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") = 0
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") < 0 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") = 0
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") < 0 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") = 0
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") < 0 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") = 0
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") < 0 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") = 0
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") < 0 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") = 0
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") < 0 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") = 0
                        End If

                        ' This runs only inside the loop, so Team_Count is at least 1 here and
                        ' Maximum is never negative.
                        ToolStripProgressBar1.Maximum = Team_Count - 1
                        ' Maximum is assigned just before Value, so Value stays within range. In a
                        ' run of 10 teams after a run of 3, setting Value 5 against the old
                        ' Maximum of 2 would throw ArgumentOutOfRangeException.
                        ToolStripProgressBar1.Value = i2
                    End If
                Next

                ' Slider +
            Case 1
                ' Same walk over vue_triee as the subtract mode. Only the direction and the bound
                ' differ.
                Dim Team_Count As Integer = vue_triee.Count
                ' Team_Count is taken once before the loop, and For evaluates its end bound once.
                ' The number of view positions visited is therefore fixed when the run starts.
                For i2 = 0 To Team_Count - 1
                    ' Identifiant holds the same ID field that the other modes read into ID or
                    ' RECHERCHE; only the local's name differs.
                    Dim Identifiant As Integer = vue_triee(i2).Item("ID")
                    ' Each team with a formation causes two calls to Find_Index_Formation: this
                    ' test and the conversion below. A team without one causes a single call.
                    If Not ModuleBase.Find_Index_Formation(Identifiant) = "" Then

                        ' The lookup's text result is converted to Integer here, so a result such
                        ' as "42" addresses Rows(42). Text that is not a number throws
                        ' InvalidCastException and ends the run, with earlier teams already
                        ' changed.
                        Dim Index As Integer = ModuleBase.Find_Index_Formation(Identifiant)
                        ' Old values are kept so each sum below starts from the value before this
                        ' run.
                        Player_Support = Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1")
                        ' Index addresses Rows by position, so it must be the row's position in
                        ' Main_Form.Table_Formations_2014 at the time of this call. An index at or
                        ' beyond Rows.Count throws IndexOutOfRangeException before any write for
                        ' this team.
                        Support_Range = Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1")
                        Position_Switch = Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1")
                        Front_Line_Pressure = Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1")
                        Defensive_Line = Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1")
                        Defensive_Compactness = Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1")
                        Shifting_To_Attack = Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1")
                        Attack_Defence_Level = Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1")

                        ' Sums can pass the upper bound, for example 18 + 5 = 23. The checks below
                        ' bring them back to 20.
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") = Player_Support + NumericUpDown_Team_Style.Value
                        ' Integer plus Decimal gives a Decimal sum, which the row converts to the
                        ' column's type. With an amount of 0, every slider is rewritten with its
                        ' own value and nothing changes.
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") = Support_Range + NumericUpDown_Team_Style.Value
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") = Position_Switch + NumericUpDown_Team_Style.Value
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") = Front_Line_Pressure + NumericUpDown_Team_Style.Value
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") = Defensive_Line + NumericUpDown_Team_Style.Value
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") = Defensive_Compactness + NumericUpDown_Team_Style.Value
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") = Shifting_To_Attack + NumericUpDown_Team_Style.Value
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") = Attack_Defence_Level + NumericUpDown_Team_Style.Value

                        ' 20 is the upper bound for every slider in the add and percent-up modes.
                        ' Example: 18 plus 5 is stored as 23, then set to 20.
                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") > 20 Then
                            ' Setting 20 replaces any sum above it, so after these checks no
                            ' slider of the team is above 20. A sum of exactly 20 fails the strict
                            ' test and is left as written.
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") = 20
                        End If

                        ' Only the upper bound is enforced in the add mode; no check against 0
                        ' follows the sums.
                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") > 20 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") = 20
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") > 20 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") = 20
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") > 20 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") = 20
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") > 20 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") = 20
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") > 20 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") = 20
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") > 20 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") = 20
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") > 20 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") = 20
                        End If

                        ' Maximum gets the same value on every pass of a run and is assigned only
                        ' inside the If. A run in which no team has a formation therefore keeps
                        ' the previous run's Maximum, with Value still at the 0 set at the start.
                        ToolStripProgressBar1.Maximum = Team_Count - 1
                        ' Value is i2, the team's position in vue_triee, not a count of teams
                        ' changed. With 4 teams where only the first and last have formations, the
                        ' bar goes from 0 straight to 3.
                        ToolStripProgressBar1.Value = i2
                    End If
                Next

                ' Set All To ... 
            Case 2
                ' Set mode: every slider of every listed team gets the same value, whatever it
                ' held before.
                Dim Team_Count As Integer = vue_triee.Count
                ' In set mode the result does not depend on the current sliders, so running it
                ' twice with the same value leaves the rows as one run does.
                For i2 = 0 To Team_Count - 1
                    Dim RECHERCHE As Integer = vue_triee(i2).Item("ID")

                    ' A team whose lookup result is empty keeps all eight sliders, so after this
                    ' mode only the listed teams that have a formation are sure to hold the chosen
                    ' value.
                    If Not ModuleBase.Find_Index_Formation(RECHERCHE) = "" Then

                        Dim Index As Integer = ModuleBase.Find_Index_Formation(RECHERCHE)
                        Player_Support = Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1")
                        Support_Range = Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1")
                        Position_Switch = Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1")
                        Front_Line_Pressure = Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1")
                        Defensive_Line = Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1")
                        Defensive_Compactness = Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1")
                        Shifting_To_Attack = Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1")
                        Attack_Defence_Level = Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1")

                        ' No 0 to 20 check follows in this mode. The stored value is exactly what
                        ' NumericUpDown_Team_Style allows, so its Minimum and Maximum decide the
                        ' range.
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") = NumericUpDown_Team_Style.Value
                        ' Each of the eight assignments reads NumericUpDown_Team_Style.Value
                        ' again, and they all get the same number because nothing in this loop
                        ' changes the control. Example with 7: sliders 3, 15 and 20 all become 7.
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") = NumericUpDown_Team_Style.Value
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") = NumericUpDown_Team_Style.Value
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") = NumericUpDown_Team_Style.Value
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") = NumericUpDown_Team_Style.Value
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") = NumericUpDown_Team_Style.Value
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") = NumericUpDown_Team_Style.Value
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") = NumericUpDown_Team_Style.Value

                        ToolStripProgressBar1.Maximum = Team_Count - 1
                        ToolStripProgressBar1.Value = i2
                    End If
                Next

                ' % -
            Case 3
                ' Percent-down mode: each slider is reduced by a share of its own value, so
                ' sliders at different levels drop by different amounts.
                Dim Team_Count As Integer = vue_triee.Count
                ' With a percentage of 0, each slider is rewritten with its own value. With
                ' exactly 100, every slider of a listed team with a formation becomes 0.
                For i2 = 0 To Team_Count - 1
                    Dim ID As Integer = vue_triee(i2).Item("ID")

                    If Not ModuleBase.Find_Index_Formation(ID) = "" Then
                        Dim Index As Integer = ModuleBase.Find_Index_Formation(ID)

                        ' The formulas below use these pre-run values on both sides of the
                        ' subtraction, so the percentage is taken of the value the slider had
                        ' before this run and not of a partly updated one.
                        Player_Support = Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1")
                        ' If an earlier percent run left a fractional value and the column keeps
                        ' it, this Integer read rounds it before the percentage is applied.
                        ' Example: 7.5 is read as 8, then reduced by 50% to 4 rather than 3.75.
                        Support_Range = Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1")
                        Position_Switch = Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1")
                        Front_Line_Pressure = Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1")
                        Defensive_Line = Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1")
                        Defensive_Compactness = Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1")
                        Shifting_To_Attack = Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1")
                        Attack_Defence_Level = Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1")

                        ' The control's Value is a Decimal, so the result can be fractional. For
                        ' example, 10 at 25% gives 10 - 2.5 = 7.5, and how that is stored depends
                        ' on the column's type. A slider at 0 stays 0.
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") = Player_Support - (Player_Support * NumericUpDown_Team_Style.Value) / 100
                        ' The product is formed before the division, so the Decimal arithmetic
                        ' keeps it exact. Example: 7 at 30% is (7 * 30) / 100 = 2.1, so the result
                        ' is 4.9.
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") = Support_Range - (Support_Range * NumericUpDown_Team_Style.Value) / 100
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") = Position_Switch - (Position_Switch * NumericUpDown_Team_Style.Value) / 100
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") = Front_Line_Pressure - (Front_Line_Pressure * NumericUpDown_Team_Style.Value) / 100
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") = Defensive_Line - (Defensive_Line * NumericUpDown_Team_Style.Value) / 100
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") = Defensive_Compactness - (Defensive_Compactness * NumericUpDown_Team_Style.Value) / 100
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") = Shifting_To_Attack - (Shifting_To_Attack * NumericUpDown_Team_Style.Value) / 100
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") = Attack_Defence_Level - (Attack_Defence_Level * NumericUpDown_Team_Style.Value) / 100


                        ' Only a percentage above 100 can go negative. For example, 10 at 150%
                        ' gives 10 - 15 = -5, which is then set to 0.
                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") < 0 Then
                            ' Only the lower bound 0 is enforced in the percent-down mode; no test
                            ' against 20 follows the reductions.
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") = 0
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") < 0 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") = 0
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") < 0 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") = 0
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") < 0 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") = 0
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") < 0 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") = 0
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") < 0 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") = 0
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") < 0 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") = 0
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") < 0 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") = 0
                        End If

                        ToolStripProgressBar1.Maximum = Team_Count - 1
                        ToolStripProgressBar1.Value = i2
                    End If
                Next

                ' % +
            Case 4
                ' Percent-up mode: each slider grows by a share of its own value and is then held
                ' at 20.
                Dim Team_Count As Integer = vue_triee.Count
                For i2 = 0 To Team_Count - 1
                    Dim ID As Integer = vue_triee(i2).Item("ID")
                    If Not ModuleBase.Find_Index_Formation(ID) = "" Then

                        Dim Index As Integer = ModuleBase.Find_Index_Formation(ID)

                        Player_Support = Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1")
                        Support_Range = Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1")
                        Position_Switch = Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1")
                        Front_Line_Pressure = Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1")
                        Defensive_Line = Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1")
                        Defensive_Compactness = Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1")
                        Shifting_To_Attack = Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1")
                        Attack_Defence_Level = Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1")

                        ' The same percentage gives a bigger step on a higher slider. Example: 16
                        ' at 50% gives 24, which is cut to 20, while 4 at 50% gives 6. A slider at
                        ' 0 stays 0, so this mode cannot raise it.
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") = Player_Support + (Player_Support * NumericUpDown_Team_Style.Value) / 100
                        ' With 100% a slider doubles: Support_Range 9 becomes 18, while 11 becomes
                        ' 22 and is then cut to 20. A fractional result, such as 7 at 10% giving
                        ' 7.7, reaches the row as a Decimal.
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") = Support_Range + (Support_Range * NumericUpDown_Team_Style.Value) / 100
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") = Position_Switch + (Position_Switch * NumericUpDown_Team_Style.Value) / 100
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") = Front_Line_Pressure + (Front_Line_Pressure * NumericUpDown_Team_Style.Value) / 100
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") = Defensive_Line + (Defensive_Line * NumericUpDown_Team_Style.Value) / 100
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") = Defensive_Compactness + (Defensive_Compactness * NumericUpDown_Team_Style.Value) / 100
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") = Shifting_To_Attack + (Shifting_To_Attack * NumericUpDown_Team_Style.Value) / 100
                        Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") = Attack_Defence_Level + (Attack_Defence_Level * NumericUpDown_Team_Style.Value) / 100

                        ' Same 20 bound as the add mode, checked on the value just stored in the
                        ' row.
                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") > 20 Then
                            ' Only the upper bound 20 is enforced in the percent-up mode; nothing
                            ' here checks against 0.
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") = 20
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") > 20 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") = 20
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") > 20 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") = 20
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") > 20 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") = 20
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") > 20 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") = 20
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") > 20 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") = 20
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") > 20 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") = 20
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") > 20 Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") = 20
                        End If

                        ToolStripProgressBar1.Maximum = Team_Count - 1
                        ToolStripProgressBar1.Value = i2
                    End If
                Next

            ' Cap mode: any slider above the chosen value is lowered to it, and lower sliders keep
            ' their value. Example with 12: 15 becomes 12, and 8 stays 8.
            Case 5
                ' The cap and floor modes compare against the chosen value but do no arithmetic on
                ' it. Each slider is therefore either left exactly as stored or replaced by that
                ' value.
                Dim Team_Count As Integer = vue_triee.Count
                For i2 = 0 To Team_Count - 1
                    Dim ID As Integer = vue_triee(i2).Item("ID")
                    If Not ModuleBase.Find_Index_Formation(ID) = "" Then

                        Dim Index As Integer = ModuleBase.Find_Index_Formation(ID)

                        Player_Support = Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1")
                        Support_Range = Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1")
                        Position_Switch = Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1")
                        Front_Line_Pressure = Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1")
                        Defensive_Line = Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1")
                        Defensive_Compactness = Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1")
                        Shifting_To_Attack = Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1")
                        Attack_Defence_Level = Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1")


                        ' The bound is the chosen value itself, not 0 or 20, so a chosen value
                        ' outside 0 to 20 is stored as it is. A slider equal to the value is left
                        ' untouched.
                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") > NumericUpDown_Team_Style.Value Then
                            ' Running this mode and then the floor mode with the same value leaves
                            ' every slider of each listed team with a formation at exactly that
                            ' value. That is the same result the set mode gives.
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") = NumericUpDown_Team_Style.Value
                        End If

                        ' The row's Object is compared with the Decimal Value by numeric value at
                        ' run time. An Integer 12 and a Decimal 12 compare equal, so that slider
                        ' is not rewritten.
                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") > NumericUpDown_Team_Style.Value Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") = NumericUpDown_Team_Style.Value
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") > NumericUpDown_Team_Style.Value Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") = NumericUpDown_Team_Style.Value
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") > NumericUpDown_Team_Style.Value Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") = NumericUpDown_Team_Style.Value
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") > NumericUpDown_Team_Style.Value Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") = NumericUpDown_Team_Style.Value
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") > NumericUpDown_Team_Style.Value Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") = NumericUpDown_Team_Style.Value
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") > NumericUpDown_Team_Style.Value Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") = NumericUpDown_Team_Style.Value
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") > NumericUpDown_Team_Style.Value Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") = NumericUpDown_Team_Style.Value
                        End If

                        ToolStripProgressBar1.Maximum = Team_Count - 1
                        ' Maximum is the index of the last team in the view. The bar reaches it
                        ' only if that last team has a formation, because skipped teams never set
                        ' Value.
                        ToolStripProgressBar1.Value = i2
                    End If
                Next

            ' Floor mode: any slider below the chosen value is raised to it, and higher sliders
            ' keep their value. Example with 6: 3 becomes 6, and 10 stays 10.
            Case 6
                Dim Team_Count As Integer = vue_triee.Count
                For i2 = 0 To Team_Count - 1
                    Dim ID As Integer = vue_triee(i2).Item("ID")
                    If Not ModuleBase.Find_Index_Formation(ID) = "" Then

                        Dim Index As Integer = ModuleBase.Find_Index_Formation(ID)

                        Player_Support = Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1")
                        Support_Range = Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1")
                        Position_Switch = Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1")
                        Front_Line_Pressure = Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1")
                        Defensive_Line = Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1")
                        Defensive_Compactness = Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1")
                        Shifting_To_Attack = Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1")
                        Attack_Defence_Level = Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1")

                        ' The compare is strict, so a slider already equal to the chosen value is
                        ' not rewritten. The chosen value is stored without any 0 to 20 check.
                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") < NumericUpDown_Team_Style.Value Then
                            ' Setting the chosen value replaces only smaller sliders, so after
                            ' these checks none of the team's sliders is below it. A chosen value
                            ' of 0 changes nothing unless a slider already holds a negative
                            ' number.
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") = NumericUpDown_Team_Style.Value
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") < NumericUpDown_Team_Style.Value Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") = NumericUpDown_Team_Style.Value
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") < NumericUpDown_Team_Style.Value Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") = NumericUpDown_Team_Style.Value
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") < NumericUpDown_Team_Style.Value Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") = NumericUpDown_Team_Style.Value
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") < NumericUpDown_Team_Style.Value Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") = NumericUpDown_Team_Style.Value
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") < NumericUpDown_Team_Style.Value Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") = NumericUpDown_Team_Style.Value
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") < NumericUpDown_Team_Style.Value Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") = NumericUpDown_Team_Style.Value
                        End If

                        If Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") < NumericUpDown_Team_Style.Value Then
                            Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") = NumericUpDown_Team_Style.Value
                        End If

                        ToolStripProgressBar1.Maximum = Team_Count - 1
                        ' When the method ends, the bar stays at the position of the last team
                        ' that had a formation. Only the reset at the start of the next call
                        ' returns it to 0.
                        ToolStripProgressBar1.Value = i2
                    End If
                Next
        End Select
    End Sub



#End Region


End Class
