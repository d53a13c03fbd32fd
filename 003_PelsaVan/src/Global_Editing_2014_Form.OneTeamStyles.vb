Partial Class Global_Editing_2014_Form
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Applies one bulk operation to the eight PT1 style sliders of the team selected in
    ''' ToolStripListTeam. The operation is chosen in ComboBox_Methode_Team_Style, and
    ''' NumericUpDown_Team_Style gives the amount. Changes go straight into the team's row of
    ''' Parametres_Generaux.Main_Form.Table_Formations_2014, and only the PT1 columns are
    ''' touched.
    ''' </summary>
    Private Sub Methode_One_Team_All_Sliders_20()
        ' These eight Integer locals hold one team's PT1 values. Every case that finds the team
        ' refills all eight from the row before it writes anything. Because they are locals, no
        ' value is kept from one call to the next.
        Dim Slider_To_Increase_Or_Decrease As Integer
        Dim Slider_To_Minimum As Integer
        Dim Slider_Position_Switch As Integer
        ' The locals are declared in a different order from the order in which the columns are
        ' read. Only the pairing of each local with its column in the reads and writes matters.
        Dim Slider_Shifting_To_Attack As Integer
        Dim Slider_Front_Line_Pressure As Integer
        Dim Slider_Defensive_Line As Integer
        Dim Slider_Defensive_Compactness As Integer
        Dim Slider_Attack_Defence_Level As Integer
        ' The mode is read once, so every slider in this call gets the same operation.
        Dim PT1_PT2 As Integer = ComboBox_Methode_Team_Style.SelectedIndex
        ' The progress bar is set back to 0 when the method starts, and nothing later in this
        ' method moves it.
        ToolStripProgressBar1.Value = 0

        ' Each index of ComboBox_Methode_Team_Style picks one mode: 0 subtract, 1 add, 2 set,
        ' 3 percent down, 4 percent up, 5 cap and 6 floor. Any other index, including -1 when
        ' nothing is selected, matches no case and leaves the data unchanged.
        Select Case PT1_PT2
            ' Subtract mode makes three passes over one row. It reads all eight sliders, writes
            ' all eight differences, and then floors all eight at 0.
            Case 0
                ' The team position is read inside each case, after the mode has been chosen. The
                ' same lookup steps therefore appear in all seven branches, and a change to how
                ' the team is found must be made in each of them.
                Dim Position_Team_To_Edit As Integer = ToolStripListTeam.SelectedIndex
                ' The position in ToolStripListTeam is used directly as a row position in
                ' Vue_Triee. Both must therefore list teams in the same order, and a team must
                ' be selected.
                Dim ID_Team_To_Edit As Integer = Vue_Triee(Position_Team_To_Edit).Item("ID")

                'Teams
                If Find_Index_Formation(ID_Team_To_Edit) <> "" Then
                    ' Find_Index_Formation is called a second time with the same ID. Its result
                    ' becomes Index, the row position in Table_Formations_2014 that every read and
                    ' write in this branch uses.
                    Dim Index As Integer = Find_Index_Formation(ID_Team_To_Edit)
                    ' The old values are read into locals before any column is written, so
                    ' each new value comes from the original and not from a half-edited row.
                    ' Slider_To_Minimum carries Player_Support_PT1 and
                    ' Slider_To_Increase_Or_Decrease carries Support_Range_PT1 in every mode.
                    ' CInt throws if a cell holds DBNull or non-numeric text. It rounds ties
                    ' to even, so a stored 3.5 reads as 4 and a stored 2.5 reads as 2.
                    Slider_To_Minimum = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1"))
                    Slider_To_Increase_Or_Decrease = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1"))
                    Slider_Position_Switch = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1"))
                    Slider_Front_Line_Pressure = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1"))
                    ' All eight values are read before any column is written. If CInt fails on any
                    ' column, the call stops with the row still unchanged.
                    Slider_Defensive_Line = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1"))
                    Slider_Defensive_Compactness = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1"))
                    Slider_Shifting_To_Attack = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1"))
                    ' Every write below starts from these rounded Integers, so even a step of 0
                    ' rewrites each slider. A stored 3.5 is read as 4 and written back as 4.
                    Slider_Attack_Defence_Level = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1"))
                    ' NumericUpDown.Value is a Decimal, so each difference is a Decimal before
                    ' it is stored. With Player_Support_PT1 at 10 and a step of 3, the row
                    ' gets 7.
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") = Slider_To_Minimum - NumericUpDown_Team_Style.Value
                    ' The same step is taken off every slider, so the gaps between them stay the
                    ' same until the floor at 0 trims the lowest ones. With 12 and 4 and a step of
                    ' 6, the results are 6 and 0.
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") = Slider_To_Increase_Or_Decrease - NumericUpDown_Team_Style.Value
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") = Slider_Position_Switch - NumericUpDown_Team_Style.Value
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") = Slider_Front_Line_Pressure - NumericUpDown_Team_Style.Value
                    ' If the control allows fractional values, the fraction is kept in the stored
                    ' result, so 10 minus 2.5 gives 7.5.
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") = Slider_Defensive_Line - NumericUpDown_Team_Style.Value
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") = Slider_Defensive_Compactness - NumericUpDown_Team_Style.Value
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") = Slider_Shifting_To_Attack - NumericUpDown_Team_Style.Value
                    ' All eight writes finish before any floor test runs. If a later write throws,
                    ' the earlier columns are already changed and have not been floored.
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") = Slider_Attack_Defence_Level - NumericUpDown_Team_Style.Value
                    ' The floor runs after all eight writes and reads each value back from the
                    ' row, so it limits what was stored. Only the lower bound is checked in
                    ' this mode. With a slider at 5 and a step of 8, the result is -3 and
                    ' becomes 0.
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") < 0 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") = 0
                    ' Each test compares an Object taken from the row with an Integer. Visual
                    ' Basic resolves this at run time, which needs Option Strict Off, and the
                    ' comparison follows whatever type the stored value has.
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") < 0 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") = 0
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") < 0 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") = 0
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") < 0 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") = 0
                    ' A result of exactly 0 is not below 0, so it passes the test unchanged. Only
                    ' a negative result is replaced.
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") < 0 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") = 0
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") < 0 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") = 0
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") < 0 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") = 0
                    ' Subtract mode applies no upper bound, so a slider already above 20 can stay
                    ' above it. A value of 25 with a step of 3 stores 22.
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") < 0 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") = 0
                End If

            ' Add mode mirrors subtract mode. It uses the same reads, writes sums instead of
            ' differences, and then caps at 20 where subtract mode floors at 0.
            Case 1
                Dim Position_Team_To_Edit As Integer = ToolStripListTeam.SelectedIndex
                ' The ID, not the list position, is what finds the formation row.
                ' Table_Formations_2014 can therefore be ordered differently from Vue_Triee.
                Dim ID_Team_To_Edit As Integer = Vue_Triee(Position_Team_To_Edit).Item("ID")

                'Teams
                If Find_Index_Formation(ID_Team_To_Edit) <> "" Then
                    Dim Index As Integer = Find_Index_Formation(ID_Team_To_Edit)
                    ' Values are read as rounded Integers here, as in subtract mode. A stored 14.5
                    ' is read as 14 before the step is added.
                    Slider_To_Minimum = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1"))
                    Slider_To_Increase_Or_Decrease = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1"))
                    Slider_Position_Switch = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1"))
                    Slider_Front_Line_Pressure = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1"))
                    Slider_Defensive_Line = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1"))
                    Slider_Defensive_Compactness = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1"))
                    Slider_Shifting_To_Attack = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1"))
                    ' After these eight reads, the sums no longer read the row. The row is read
                    ' again only by the cap tests below.
                    Slider_Attack_Defence_Level = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1"))
                    ' Each sum uses the value read before the writes, so a slider at 14 with a
                    ' step of 4 stores 18.
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") = Slider_To_Minimum + NumericUpDown_Team_Style.Value
                    ' The same step goes to every slider, so the spread between them is kept until
                    ' the cap flattens the highest ones. With 19 and 10 and a step of 3, the
                    ' results are 20 and 13.
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") = Slider_To_Increase_Or_Decrease + NumericUpDown_Team_Style.Value
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") = Slider_Position_Switch + NumericUpDown_Team_Style.Value
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") = Slider_Front_Line_Pressure + NumericUpDown_Team_Style.Value
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") = Slider_Defensive_Line + NumericUpDown_Team_Style.Value
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") = Slider_Defensive_Compactness + NumericUpDown_Team_Style.Value
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") = Slider_Shifting_To_Attack + NumericUpDown_Team_Style.Value
                    ' A step of 0 still writes all eight columns, which replaces any stored
                    ' fraction with its rounded Integer.
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") = Slider_Attack_Defence_Level + NumericUpDown_Team_Style.Value
                    ' This is the upper bound of 20 for the plus step. With a slider at 18 and
                    ' a step of 5, the result is 23 and is stored as 20. Only the upper bound
                    ' is checked in this mode.
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") > 20 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") = 20
                    ' The cap tests run on the stored results. A value of exactly 20 is not above
                    ' 20, so it stays as it is.
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") > 20 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") = 20
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") > 20 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") = 20
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") > 20 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") = 20
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") > 20 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") = 20
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") > 20 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") = 20
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") > 20 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") = 20
                    ' Add mode applies no floor, so a slider stored below 0 can stay negative. A
                    ' value of -5 with a step of 2 stores -3.
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") > 20 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") = 20
                End If

            ' Set mode gives all eight sliders the single value from NumericUpDown_Team_Style,
            ' whatever they held before.
            Case 2
                Dim Position_Team_To_Edit As Integer = ToolStripListTeam.SelectedIndex
                Dim ID_Team_To_Edit As Integer = Vue_Triee(Position_Team_To_Edit).Item("ID")

                'Teams
                If Find_Index_Formation(ID_Team_To_Edit) <> "" Then
                    Dim Index As Integer = Find_Index_Formation(ID_Team_To_Edit)
                    ' The eight reads still run in this mode. A cell that CInt cannot convert
                    ' stops the call here, before the control value is written to any column.
                    Slider_To_Minimum = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1"))
                    Slider_To_Increase_Or_Decrease = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1"))
                    Slider_Position_Switch = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1"))
                    Slider_Front_Line_Pressure = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1"))
                    Slider_Defensive_Line = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1"))
                    Slider_Defensive_Compactness = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1"))
                    Slider_Shifting_To_Attack = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1"))
                    Slider_Attack_Defence_Level = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1"))
                    ' Every slider gets the control value as it is. Unlike the step and
                    ' percent modes, no 0 or 20 bound is applied here, so the stored value is
                    ' whatever the control allows.
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") = NumericUpDown_Team_Style.Value
                    ' With the control at 13, all eight columns hold 13 after this branch, so any
                    ' earlier differences between the sliders are lost.
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") = NumericUpDown_Team_Style.Value
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") = NumericUpDown_Team_Style.Value
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") = NumericUpDown_Team_Style.Value
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") = NumericUpDown_Team_Style.Value
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") = NumericUpDown_Team_Style.Value
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") = NumericUpDown_Team_Style.Value
                    ' Nothing in this branch rounds the control value, so a fractional value from
                    ' the control reaches the row as it is.
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") = NumericUpDown_Team_Style.Value
                End If

            ' Percent-decrease mode scales each slider by its own size, so larger sliders lose
            ' more. At 20 percent, 15 loses 3 and 5 loses 1.
            Case 3
                Dim Position_Team_To_Edit As Integer = ToolStripListTeam.SelectedIndex
                Dim ID_Team_To_Edit As Integer = Vue_Triee(Position_Team_To_Edit).Item("ID")

                'Teams
                If Find_Index_Formation(ID_Team_To_Edit) <> "" Then
                    Dim Index As Integer = Find_Index_Formation(ID_Team_To_Edit)
                    ' Each percentage is taken from the rounded Integer read here, so repeated
                    ' calls compound on rounded values. A slider of 15 at 10 percent stores 13.5,
                    ' and the next call reads 14 and stores 12.6.
                    Slider_To_Minimum = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1"))
                    Slider_To_Increase_Or_Decrease = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1"))
                    Slider_Position_Switch = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1"))
                    Slider_Front_Line_Pressure = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1"))
                    Slider_Defensive_Line = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1"))
                    Slider_Defensive_Compactness = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1"))
                    Slider_Shifting_To_Attack = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1"))
                    Slider_Attack_Defence_Level = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1"))
                    ' Percent decrease uses the value read above: new = old - old * percent /
                    ' 100. With 15 and 20 percent this gives 15 - 3 = 12. The arithmetic is
                    ' Decimal, so the result can keep a fraction: 7 at 50 percent gives 3.5. A
                    ' slider at 0 stays at 0 whatever the percent.
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") = Slider_To_Minimum - (Slider_To_Minimum * NumericUpDown_Team_Style.Value / 100)
                    ' At 100 percent every slider becomes 0. At 0 percent each slider keeps its
                    ' rounded value, which is written back.
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") = Slider_To_Increase_Or_Decrease - (Slider_To_Increase_Or_Decrease * NumericUpDown_Team_Style.Value / 100)
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") = Slider_Position_Switch - (Slider_Position_Switch * NumericUpDown_Team_Style.Value / 100)
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") = Slider_Front_Line_Pressure - (Slider_Front_Line_Pressure * NumericUpDown_Team_Style.Value / 100)
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") = Slider_Defensive_Line - (Slider_Defensive_Line * NumericUpDown_Team_Style.Value / 100)
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") = Slider_Defensive_Compactness - (Slider_Defensive_Compactness * NumericUpDown_Team_Style.Value / 100)
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") = Slider_Shifting_To_Attack - (Slider_Shifting_To_Attack * NumericUpDown_Team_Style.Value / 100)
                    ' Multiplying an Integer by the Decimal control value gives a Decimal, so
                    ' dividing by 100 keeps the fraction. A slider of 3 at 10 percent gives 3 -
                    ' 0.3 = 2.7.
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") = Slider_Attack_Defence_Level - (Slider_Attack_Defence_Level * NumericUpDown_Team_Style.Value / 100)
                    ' The floor only matters when the percent is above 100. For example, 10 at
                    ' 150 percent gives 10 - 15 = -5, which is set to 0 here. The test reads
                    ' the value back from the row, so it checks what was just stored.
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") < 0 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") = 0
                    ' A result of exactly 0, such as any slider at 100 percent, passes this test
                    ' and stays 0.
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") < 0 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") = 0
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") < 0 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") = 0
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") < 0 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") = 0
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") < 0 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") = 0
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") < 0 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") = 0
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") < 0 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") = 0
                    ' This mode applies no cap at 20, so a slider above 20 can stay above it. A
                    ' slider of 30 at 10 percent stores 27.
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") < 0 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") = 0
                End If

            ' Percent-increase mode is the counterpart of percent decrease. Each slider grows in
            ' proportion to its own rounded value, and then the cap at 20 applies.
            Case 4
                Dim Position_Team_To_Edit As Integer = ToolStripListTeam.SelectedIndex
                Dim ID_Team_To_Edit As Integer = Vue_Triee(Position_Team_To_Edit).Item("ID")

                'Teams
                If Find_Index_Formation(ID_Team_To_Edit) <> "" Then
                    Dim Index As Integer = Find_Index_Formation(ID_Team_To_Edit)
                    ' A stored fraction is rounded before the percentage is taken. A slider of 15
                    ' at 10 percent stores 16.5, and the next call reads 16 and stores 17.6.
                    Slider_To_Minimum = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1"))
                    Slider_To_Increase_Or_Decrease = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1"))
                    Slider_Position_Switch = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1"))
                    Slider_Front_Line_Pressure = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1"))
                    Slider_Defensive_Line = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1"))
                    Slider_Defensive_Compactness = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1"))
                    Slider_Shifting_To_Attack = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1"))
                    Slider_Attack_Defence_Level = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1"))
                    ' Percent increase: new = old + old * percent / 100. With 15 and 20
                    ' percent this gives 18. With 15 and 50 percent it gives 22.5, which the
                    ' cap below turns into 20. A slider at 0 cannot be raised this way,
                    ' because the added part is also 0.
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") = Slider_To_Minimum + (Slider_To_Minimum * NumericUpDown_Team_Style.Value / 100)
                    ' At 100 percent each slider doubles before the cap. A value of 8 becomes 16,
                    ' and 12 becomes 24, which is then stored as 20.
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") = Slider_To_Increase_Or_Decrease + (Slider_To_Increase_Or_Decrease * NumericUpDown_Team_Style.Value / 100)
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") = Slider_Position_Switch + (Slider_Position_Switch * NumericUpDown_Team_Style.Value / 100)
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") = Slider_Front_Line_Pressure + (Slider_Front_Line_Pressure * NumericUpDown_Team_Style.Value / 100)
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") = Slider_Defensive_Line + (Slider_Defensive_Line * NumericUpDown_Team_Style.Value / 100)
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") = Slider_Defensive_Compactness + (Slider_Defensive_Compactness * NumericUpDown_Team_Style.Value / 100)
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") = Slider_Shifting_To_Attack + (Slider_Shifting_To_Attack * NumericUpDown_Team_Style.Value / 100)
                    ' Small sliders gain little in this mode. At 10 percent, 3 becomes 3.3 while
                    ' 15 becomes 16.5.
                    Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") = Slider_Attack_Defence_Level + (Slider_Attack_Defence_Level * NumericUpDown_Team_Style.Value / 100)
                    ' The cap at 20 is applied after all eight writes, as in the plain
                    ' increase. It reads each value back from the row.
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") > 20 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") = 20
                    ' A value of exactly 20 is not above 20. A slider of 10 at 100 percent
                    ' therefore stores 20 without the cap changing it.
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") > 20 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") = 20
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") > 20 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") = 20
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") > 20 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") = 20
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") > 20 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") = 20
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") > 20 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") = 20
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") > 20 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") = 20
                    ' This mode applies no floor at 0, and a negative slider moves further down. A
                    ' slider of -10 at 50 percent stores -15.
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") > 20 Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") = 20
                End If

            ' Cap mode only lowers values. It never raises a slider and does no step or percent
            ' arithmetic.
            Case 5
                Dim Position_Team_To_Edit As Integer = ToolStripListTeam.SelectedIndex
                Dim ID_Team_To_Edit As Integer = Vue_Triee(Position_Team_To_Edit).Item("ID")

                'Teams
                If Find_Index_Formation(ID_Team_To_Edit) <> "" Then
                    Dim Index As Integer = Find_Index_Formation(ID_Team_To_Edit)
                    Slider_To_Minimum = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1"))
                    Slider_To_Increase_Or_Decrease = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1"))
                    Slider_Position_Switch = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1"))
                    Slider_Front_Line_Pressure = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1"))
                    Slider_Defensive_Line = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1"))
                    Slider_Defensive_Compactness = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1"))
                    Slider_Shifting_To_Attack = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1"))
                    Slider_Attack_Defence_Level = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1"))
                    ' Cap mode lowers a slider that is above the control value to that value
                    ' and leaves one at or below it alone. With a cap of 12, values of 15 and
                    ' 9 become 12 and 9.
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") > NumericUpDown_Team_Style.Value Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") = NumericUpDown_Team_Style.Value
                    ' The test uses the value stored in the row, not the rounded local. With a cap
                    ' of 12, a stored 12.5 becomes 12 and a stored 11.5 stays 11.5.
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") > NumericUpDown_Team_Style.Value Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") = NumericUpDown_Team_Style.Value
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") > NumericUpDown_Team_Style.Value Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") = NumericUpDown_Team_Style.Value
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") > NumericUpDown_Team_Style.Value Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") = NumericUpDown_Team_Style.Value
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") > NumericUpDown_Team_Style.Value Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") = NumericUpDown_Team_Style.Value
                    ' This mode touches no lower bound, so negative sliders stay as they are. A
                    ' cap of 20 changes only sliders stored above 20.
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") > NumericUpDown_Team_Style.Value Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") = NumericUpDown_Team_Style.Value
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") > NumericUpDown_Team_Style.Value Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") = NumericUpDown_Team_Style.Value
                    ' A slider at or below the cap is not written at all. It keeps exactly what
                    ' was stored, fraction included, unlike in the arithmetic modes, which rewrite
                    ' every column.
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") > NumericUpDown_Team_Style.Value Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") = NumericUpDown_Team_Style.Value
                End If

            ' Floor mode only raises values and mirrors cap mode. It also tests the stored row
            ' values rather than the rounded locals.
            Case 6
                Dim Position_Team_To_Edit As Integer = ToolStripListTeam.SelectedIndex
                Dim ID_Team_To_Edit As Integer = Vue_Triee(Position_Team_To_Edit).Item("ID")

                'Teams
                If Find_Index_Formation(ID_Team_To_Edit) <> "" Then
                    Dim Index As Integer = Find_Index_Formation(ID_Team_To_Edit)
                    Slider_To_Minimum = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1"))
                    Slider_To_Increase_Or_Decrease = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1"))
                    Slider_Position_Switch = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1"))
                    Slider_Front_Line_Pressure = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1"))
                    Slider_Defensive_Line = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1"))
                    Slider_Defensive_Compactness = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1"))
                    Slider_Shifting_To_Attack = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1"))
                    Slider_Attack_Defence_Level = CInt(Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1"))
                    ' Floor mode raises a slider that is below the control value to that value
                    ' and leaves the others alone. With a floor of 8, values of 5 and 11
                    ' become 8 and 11.
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") < NumericUpDown_Team_Style.Value Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Player_Support_PT1") = NumericUpDown_Team_Style.Value
                    ' A floor of 0 changes only negative sliders, setting them to 0. Sliders at 0
                    ' or above stay as stored.
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") < NumericUpDown_Team_Style.Value Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Support_Range_PT1") = NumericUpDown_Team_Style.Value
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") < NumericUpDown_Team_Style.Value Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Position_Switch_PT1") = NumericUpDown_Team_Style.Value
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") < NumericUpDown_Team_Style.Value Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Front_Line_Pressure_PT1") = NumericUpDown_Team_Style.Value
                    ' The test is strictly less than. With a floor of 8, a stored 7.5 is below it
                    ' and becomes 8, while a stored 8 is left alone.
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") < NumericUpDown_Team_Style.Value Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Line_PT1") = NumericUpDown_Team_Style.Value
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") < NumericUpDown_Team_Style.Value Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Defensive_Compactness_PT1") = NumericUpDown_Team_Style.Value
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") < NumericUpDown_Team_Style.Value Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Shifting_To_Attack_PT1") = NumericUpDown_Team_Style.Value
                    ' This mode applies no bound of 20, so a floor above 20 lifts every lower
                    ' slider past it. A floor of 25 turns 18 into 25.
                    If Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") < NumericUpDown_Team_Style.Value Then Parametres_Generaux.Main_Form.Table_Formations_2014.Rows(Index).Item("Attack_Defence_Level_PT1") = NumericUpDown_Team_Style.Value
                End If

        End Select
    End Sub

End Class
