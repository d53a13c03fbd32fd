Imports PESInfo.Lib
Imports Be.Windows.Forms

Imports Microsoft.Office.Interop
Imports compression
Imports System.Drawing.Imaging
Imports System.Runtime.CompilerServices
Imports nQuant

Partial Public Class Global_Editing_2014_Form
    Inherits PESLib.Player.FormExtended


    'Abilities
    Private Sub Methode_All_Ability_99()
        ' Applies one batch operation, chosen by ComboBox_Abilities_Method, to the same twenty
        ' ability columns in every row of tableStats. Rows are changed in place one at a time, so
        ' an exception part-way through leaves earlier rows changed and later rows untouched. Each
        ' case repeats the full column list, and case 2 repeats it twice. A column added to one
        ' list must be added to all of them, or that operation will skip it. These Integer locals
        ' hold CInt copies of the cells and are overwritten for each row.
        Dim Attacking_Prowess As Integer
        Dim Ball_Control As Integer
        Dim Dribbling As Integer
        Dim Low_Pass As Integer
        Dim Lofted_Pass As Integer
        Dim Finishing As Integer
        Dim Place_Kicking As Integer
        Dim Header As Integer
        Dim Controlled_Spin As Integer
        Dim Defensive_Prowess As Integer
        Dim Ball_Winning As Integer
        Dim Kicking_Power As Integer
        Dim Speed As Integer
        Dim Explosive_Power As Integer
        Dim Body_Balance As Integer
        Dim Jump As Integer
        Dim Stamina As Integer
        Dim Goalkeeping As Integer
        Dim Saving As Integer
        Dim Tenacity As Integer
        ' Method is a copy of the combo's index, taken once before any row is touched. The Select
        ' below dispatches on that copy, so each call runs exactly one branch over the whole
        ' table, or none at all.
        Dim Method As Integer

        ' SelectedIndex is -1 when nothing is chosen. No Case matches -1 or any index above 7, so
        ' the call then only resets the progress bar and leaves every rating unchanged.
        Method = ComboBox_Abilities_Method.SelectedIndex
        ' The bar is cleared first, so a value left over from an earlier run does not stay shown
        ' when the table is empty.
        ToolStripProgressBar1.Value = 0
        ' Of the eight branches, 0 and 3 floor their results at 40, and 1 and 4 cap theirs at 99.
        ' Branches 2, 5 and 6 copy NUDStats or compare with it directly. Branch 7 uses the four
        ' range controls instead of NUDStats. Every branch walks the rows from index 0 upward and
        ' touches the same twenty columns.
        Select Case Method
            ' Index 0 lowers every rating by NUDStats and then floors the result at 40. This case
            ' enforces only the lower bound.
            Case 0
                'B – A
                For i As Integer = 0 To tableStats.Count - 1

                    ' CInt rounds a fractional cell to the nearest whole number, sending halves to
                    ' the even neighbour, so 71.5 reads as 72 and 72.5 also reads as 72. Cases 3
                    ' and 4 can leave fractional cells, so the subtraction below works on the
                    ' rounded value. A cell that CInt cannot convert, such as an empty or
                    ' non-numeric one, throws here.
                    Attacking_Prowess = CInt(tableStats.Item(i).Item("Attacking_Prowess"))
                    Ball_Control = CInt(tableStats.Item(i).Item("Ball_Control"))
                    Dribbling = CInt(tableStats.Item(i).Item("Dribbling"))
                    Low_Pass = CInt(tableStats.Item(i).Item("Low_Pass"))
                    Lofted_Pass = CInt(tableStats.Item(i).Item("Lofted_Pass"))
                    Finishing = CInt(tableStats.Item(i).Item("Finishing"))
                    Place_Kicking = CInt(tableStats.Item(i).Item("Place_Kicking"))
                    ' Controlled_Spin is read before Header here and in every other branch. The
                    ' order of these reads has no effect, because each local receives only its own
                    ' column.
                    Controlled_Spin = CInt(tableStats.Item(i).Item("Controlled_Spin"))
                    Header = CInt(tableStats.Item(i).Item("Header"))
                    Defensive_Prowess = CInt(tableStats.Item(i).Item("Defensive_Prowess"))
                    Ball_Winning = CInt(tableStats.Item(i).Item("Ball_Winning"))
                    Kicking_Power = CInt(tableStats.Item(i).Item("Kicking_Power"))
                    Speed = CInt(tableStats.Item(i).Item("Speed"))
                    Explosive_Power = CInt(tableStats.Item(i).Item("Explosive_Power"))
                    Body_Balance = CInt(tableStats.Item(i).Item("Body_Balance"))
                    Jump = CInt(tableStats.Item(i).Item("Jump"))
                    Goalkeeping = CInt(tableStats.Item(i).Item("Goalkeeping"))
                    Saving = CInt(tableStats.Item(i).Item("Saving"))
                    Tenacity = CInt(tableStats.Item(i).Item("Tenacity"))
                    ' All twenty conversions finish before the first write below. A cell that
                    ' makes CInt throw therefore stops the batch with this row still wholly
                    ' unchanged, while every earlier row already holds its new ratings.
                    Stamina = CInt(tableStats.Item(i).Item("Stamina"))

                    ' The subtraction is done in Decimal, so the value assigned is a Decimal. For
                    ' example, a rating of 45 with NUDStats at 10 gives 35, and the checks further
                    ' down raise that to 40.
                    tableStats.Item(i).Item("Attacking_Prowess") = New Decimal(Attacking_Prowess) - NUDStats.Value
                    ' Each line reads NUDStats.Value again. Nothing in this branch changes the
                    ' control, so every column of every row is lowered by the same amount.
                    tableStats.Item(i).Item("Ball_Control") = New Decimal(Ball_Control) - NUDStats.Value
                    tableStats.Item(i).Item("Dribbling") = New Decimal(Dribbling) - NUDStats.Value
                    tableStats.Item(i).Item("Low_Pass") = New Decimal(Low_Pass) - NUDStats.Value
                    tableStats.Item(i).Item("Lofted_Pass") = New Decimal(Lofted_Pass) - NUDStats.Value
                    tableStats.Item(i).Item("Finishing") = New Decimal(Finishing) - NUDStats.Value
                    tableStats.Item(i).Item("Place_Kicking") = New Decimal(Place_Kicking) - NUDStats.Value
                    tableStats.Item(i).Item("Controlled_Spin") = New Decimal(Controlled_Spin) - NUDStats.Value
                    tableStats.Item(i).Item("Header") = New Decimal(Header) - NUDStats.Value
                    tableStats.Item(i).Item("Defensive_Prowess") = New Decimal(Defensive_Prowess) - NUDStats.Value
                    tableStats.Item(i).Item("Ball_Winning") = New Decimal(Ball_Winning) - NUDStats.Value
                    tableStats.Item(i).Item("Kicking_Power") = New Decimal(Kicking_Power) - NUDStats.Value
                    tableStats.Item(i).Item("Speed") = New Decimal(Speed) - NUDStats.Value
                    tableStats.Item(i).Item("Explosive_Power") = New Decimal(Explosive_Power) - NUDStats.Value
                    tableStats.Item(i).Item("Body_Balance") = New Decimal(Body_Balance) - NUDStats.Value
                    tableStats.Item(i).Item("Jump") = New Decimal(Jump) - NUDStats.Value
                    tableStats.Item(i).Item("Goalkeeping") = New Decimal(Goalkeeping) - NUDStats.Value
                    tableStats.Item(i).Item("Saving") = New Decimal(Saving) - NUDStats.Value
                    tableStats.Item(i).Item("Tenacity") = New Decimal(Tenacity) - NUDStats.Value
                    ' With NUDStats at 0, each rating is written back at its rounded value.
                    ' Running this branch with 0 still turns a fractional cell such as 71.25, left
                    ' by case 3 or 4, into 71, as long as the result is 40 or more.
                    tableStats.Item(i).Item("Stamina") = New Decimal(Stamina) - NUDStats.Value

                    ' The floor tests the value just written, not the Integer read earlier, so all
                    ' these checks must stay after the twenty assignments. Moving them earlier
                    ' would test the old rating and let results under 40 through.
                    If tableStats.Item(i).Item("Attacking_Prowess") < 40 Then
                        ' The floor writes only the number 40. A result of 39 and a result of -20
                        ' both end as 40, so how far a rating fell below 40 is not kept anywhere.
                        tableStats.Item(i).Item("Attacking_Prowess") = 40
                    End If

                    If tableStats.Item(i).Item("Ball_Control") < 40 Then
                        tableStats.Item(i).Item("Ball_Control") = 40
                    End If

                    If tableStats.Item(i).Item("Dribbling") < 40 Then
                        tableStats.Item(i).Item("Dribbling") = 40
                    End If

                    ' Low_Pass gets the same 40 floor as every other column. None of the twenty
                    ' columns, Goalkeeping and Saving included, has its own lower bound in this
                    ' branch.
                    If tableStats.Item(i).Item("Low_Pass") < 40 Then
                        tableStats.Item(i).Item("Low_Pass") = 40
                    End If

                    If tableStats.Item(i).Item("Lofted_Pass") < 40 Then
                        tableStats.Item(i).Item("Lofted_Pass") = 40
                    End If

                    If tableStats.Item(i).Item("Finishing") < 40 Then
                        tableStats.Item(i).Item("Finishing") = 40
                    End If

                    If tableStats.Item(i).Item("Place_Kicking") < 40 Then
                        tableStats.Item(i).Item("Place_Kicking") = 40
                    End If

                    If tableStats.Item(i).Item("Controlled_Spin") < 40 Then
                        tableStats.Item(i).Item("Controlled_Spin") = 40
                    End If

                    If tableStats.Item(i).Item("Header") < 40 Then
                        tableStats.Item(i).Item("Header") = 40
                    End If

                    If tableStats.Item(i).Item("Defensive_Prowess") < 40 Then
                        tableStats.Item(i).Item("Defensive_Prowess") = 40
                    End If

                    If tableStats.Item(i).Item("Ball_Winning") < 40 Then
                        tableStats.Item(i).Item("Ball_Winning") = 40
                    End If

                    If tableStats.Item(i).Item("Kicking_Power") < 40 Then
                        tableStats.Item(i).Item("Kicking_Power") = 40
                    End If

                    If tableStats.Item(i).Item("Speed") < 40 Then
                        tableStats.Item(i).Item("Speed") = 40
                    End If

                    If tableStats.Item(i).Item("Explosive_Power") < 40 Then
                        tableStats.Item(i).Item("Explosive_Power") = 40
                    End If

                    If tableStats.Item(i).Item("Body_Balance") < 40 Then
                        tableStats.Item(i).Item("Body_Balance") = 40
                    End If

                    If tableStats.Item(i).Item("Jump") < 40 Then
                        tableStats.Item(i).Item("Jump") = 40
                    End If

                    If tableStats.Item(i).Item("Goalkeeping") < 40 Then
                        tableStats.Item(i).Item("Goalkeeping") = 40
                    End If

                    If tableStats.Item(i).Item("Saving") < 40 Then
                        tableStats.Item(i).Item("Saving") = 40
                    End If

                    If tableStats.Item(i).Item("Tenacity") < 40 Then
                        tableStats.Item(i).Item("Tenacity") = 40
                    End If

                    ' Stamina is the last column checked. The progress bar below moves only after
                    ' all twenty columns of the row have their final values.
                    If tableStats.Item(i).Item("Stamina") < 40 Then
                        tableStats.Item(i).Item("Stamina") = 40
                    End If

                    'progress bar
                    ToolStripProgressBar1.Maximum = tableStats.Count - 1
                    ' Maximum is reassigned from the row count on every row. Value is set to the
                    ' index of the row just done, so the last row fills the bar. On an
                    ' empty table the loop never runs, so the bar stays at the 0 set above.
                    ToolStripProgressBar1.Value = i
                Next
            ' Index 1 raises every rating by NUDStats and then caps the result at 99. This case
            ' enforces only the upper bound.
            Case 1
                'A – B
                For i As Integer = 0 To tableStats.Count - 1

                    ' These reads behave as in case 0. Fractional cells are rounded half to even,
                    ' and a cell that CInt cannot convert throws.
                    Attacking_Prowess = CInt(tableStats.Item(i).Item("Attacking_Prowess"))
                    Ball_Control = CInt(tableStats.Item(i).Item("Ball_Control"))
                    Dribbling = CInt(tableStats.Item(i).Item("Dribbling"))
                    Low_Pass = CInt(tableStats.Item(i).Item("Low_Pass"))
                    Lofted_Pass = CInt(tableStats.Item(i).Item("Lofted_Pass"))
                    Finishing = CInt(tableStats.Item(i).Item("Finishing"))
                    Place_Kicking = CInt(tableStats.Item(i).Item("Place_Kicking"))
                    Controlled_Spin = CInt(tableStats.Item(i).Item("Controlled_Spin"))
                    Header = CInt(tableStats.Item(i).Item("Header"))
                    Defensive_Prowess = CInt(tableStats.Item(i).Item("Defensive_Prowess"))
                    Ball_Winning = CInt(tableStats.Item(i).Item("Ball_Winning"))
                    Kicking_Power = CInt(tableStats.Item(i).Item("Kicking_Power"))
                    Speed = CInt(tableStats.Item(i).Item("Speed"))
                    Explosive_Power = CInt(tableStats.Item(i).Item("Explosive_Power"))
                    Body_Balance = CInt(tableStats.Item(i).Item("Body_Balance"))
                    Jump = CInt(tableStats.Item(i).Item("Jump"))
                    Goalkeeping = CInt(tableStats.Item(i).Item("Goalkeeping"))
                    Saving = CInt(tableStats.Item(i).Item("Saving"))
                    Tenacity = CInt(tableStats.Item(i).Item("Tenacity"))
                    ' Rounding happens before the addition. A cell of 98.5 is read as 98, half to
                    ' even, and with NUDStats at 1 it becomes 99 without needing the cap.
                    Stamina = CInt(tableStats.Item(i).Item("Stamina"))

                    ' For example, a rating of 95 with NUDStats at 10 gives 105, and the checks
                    ' below bring that down to 99.
                    tableStats.Item(i).Item("Attacking_Prowess") = New Decimal(Attacking_Prowess) + NUDStats.Value
                    ' With NUDStats at 0, fractional cells are only rounded. A rating already
                    ' above 99, such as 105, is written back as 105 and then brought to 99 by the
                    ' cap below.
                    tableStats.Item(i).Item("Ball_Control") = New Decimal(Ball_Control) + NUDStats.Value
                    tableStats.Item(i).Item("Dribbling") = New Decimal(Dribbling) + NUDStats.Value
                    tableStats.Item(i).Item("Low_Pass") = New Decimal(Low_Pass) + NUDStats.Value
                    tableStats.Item(i).Item("Lofted_Pass") = New Decimal(Lofted_Pass) + NUDStats.Value
                    tableStats.Item(i).Item("Finishing") = New Decimal(Finishing) + NUDStats.Value
                    tableStats.Item(i).Item("Place_Kicking") = New Decimal(Place_Kicking) + NUDStats.Value
                    tableStats.Item(i).Item("Controlled_Spin") = New Decimal(Controlled_Spin) + NUDStats.Value
                    tableStats.Item(i).Item("Header") = New Decimal(Header) + NUDStats.Value
                    tableStats.Item(i).Item("Defensive_Prowess") = New Decimal(Defensive_Prowess) + NUDStats.Value
                    tableStats.Item(i).Item("Ball_Winning") = New Decimal(Ball_Winning) + NUDStats.Value
                    tableStats.Item(i).Item("Kicking_Power") = New Decimal(Kicking_Power) + NUDStats.Value
                    tableStats.Item(i).Item("Speed") = New Decimal(Speed) + NUDStats.Value
                    tableStats.Item(i).Item("Explosive_Power") = New Decimal(Explosive_Power) + NUDStats.Value
                    tableStats.Item(i).Item("Body_Balance") = New Decimal(Body_Balance) + NUDStats.Value
                    tableStats.Item(i).Item("Jump") = New Decimal(Jump) + NUDStats.Value
                    tableStats.Item(i).Item("Goalkeeping") = New Decimal(Goalkeeping) + NUDStats.Value
                    tableStats.Item(i).Item("Saving") = New Decimal(Saving) + NUDStats.Value
                    tableStats.Item(i).Item("Tenacity") = New Decimal(Tenacity) + NUDStats.Value
                    ' The sums for all twenty columns are in the row before the first cap runs.
                    ' Each cap test therefore sees its own column's sum.
                    tableStats.Item(i).Item("Stamina") = New Decimal(Stamina) + NUDStats.Value


                    ' As in case 0, the cap tests the freshly written cell, so it must follow all
                    ' twenty assignments.
                    If tableStats.Item(i).Item("Attacking_Prowess") > 99 Then
                        ' This branch has no floor. With NUDStats at 5, a rating of 30 becomes 35
                        ' and stays under 40.
                        tableStats.Item(i).Item("Attacking_Prowess") = 99
                    End If

                    If tableStats.Item(i).Item("Ball_Control") > 99 Then
                        tableStats.Item(i).Item("Ball_Control") = 99
                    End If

                    If tableStats.Item(i).Item("Dribbling") > 99 Then
                        tableStats.Item(i).Item("Dribbling") = 99
                    End If

                    If tableStats.Item(i).Item("Low_Pass") > 99 Then
                        tableStats.Item(i).Item("Low_Pass") = 99
                    End If

                    If tableStats.Item(i).Item("Lofted_Pass") > 99 Then
                        tableStats.Item(i).Item("Lofted_Pass") = 99
                    End If

                    If tableStats.Item(i).Item("Finishing") > 99 Then
                        tableStats.Item(i).Item("Finishing") = 99
                    End If

                    If tableStats.Item(i).Item("Place_Kicking") > 99 Then
                        tableStats.Item(i).Item("Place_Kicking") = 99
                    End If

                    If tableStats.Item(i).Item("Controlled_Spin") > 99 Then
                        tableStats.Item(i).Item("Controlled_Spin") = 99
                    End If

                    If tableStats.Item(i).Item("Header") > 99 Then
                        tableStats.Item(i).Item("Header") = 99
                    End If

                    If tableStats.Item(i).Item("Defensive_Prowess") > 99 Then
                        tableStats.Item(i).Item("Defensive_Prowess") = 99
                    End If

                    If tableStats.Item(i).Item("Ball_Winning") > 99 Then
                        tableStats.Item(i).Item("Ball_Winning") = 99
                    End If

                    If tableStats.Item(i).Item("Kicking_Power") > 99 Then
                        tableStats.Item(i).Item("Kicking_Power") = 99
                    End If

                    If tableStats.Item(i).Item("Speed") > 99 Then
                        tableStats.Item(i).Item("Speed") = 99
                    End If

                    If tableStats.Item(i).Item("Explosive_Power") > 99 Then
                        tableStats.Item(i).Item("Explosive_Power") = 99
                    End If

                    If tableStats.Item(i).Item("Body_Balance") > 99 Then
                        tableStats.Item(i).Item("Body_Balance") = 99
                    End If

                    If tableStats.Item(i).Item("Jump") > 99 Then
                        tableStats.Item(i).Item("Jump") = 99
                    End If

                    If tableStats.Item(i).Item("Goalkeeping") > 99 Then
                        tableStats.Item(i).Item("Goalkeeping") = 99
                    End If

                    If tableStats.Item(i).Item("Saving") > 99 Then
                        tableStats.Item(i).Item("Saving") = 99
                    End If

                    If tableStats.Item(i).Item("Tenacity") > 99 Then
                        tableStats.Item(i).Item("Tenacity") = 99
                    End If

                    If tableStats.Item(i).Item("Stamina") > 99 Then
                        tableStats.Item(i).Item("Stamina") = 99
                    End If

                    'progress bar
                    ToolStripProgressBar1.Maximum = tableStats.Count - 1
                    ' Maximum is set before Value on every row, so Value = i never exceeds
                    ' Maximum, even when the table has grown since the last run. Setting Value
                    ' above Maximum would throw ArgumentOutOfRangeException. A single-row table
                    ' gives Maximum and Value both 0.
                    ToolStripProgressBar1.Value = i
                Next
            ' Index 2 writes NUDStats into all twenty columns of every row without reading the old
            ' ratings. Only the low end is adjusted, up to 40. No 99 cap is applied here, so the
            ' upper limit is whatever NUDStats itself allows.
            Case 2
                'fixed value
                For i As Integer = 0 To tableStats.Count - 1

                    ' This check sits inside the row loop. On the first row a value below 40 is
                    ' raised to 40 in the NUDStats control itself, which raises its ValueChanged
                    ' event and leaves 40 showing after the batch ends. Every later row then takes
                    ' the Else branch. With an empty table the loop never runs and the control
                    ' keeps the value it had.
                    If NUDStats.Value < 40 Then
                        ' If the control's Maximum is below 40, this assignment throws
                        ' ArgumentOutOfRangeException before the first row is written. The table
                        ' is then left as it was.
                        NUDStats.Value = 40

                        ' The same Decimal from NUDStats is assigned to every column of every row.
                        tableStats.Item(i).Item("Attacking_Prowess") = NUDStats.Value
                        ' Once the control has been raised, every read of NUDStats.Value gives 40.
                        ' With the control at 25 when the batch starts, all twenty columns of
                        ' every row end at 40.
                        tableStats.Item(i).Item("Ball_Control") = NUDStats.Value
                        tableStats.Item(i).Item("Dribbling") = NUDStats.Value
                        tableStats.Item(i).Item("Low_Pass") = NUDStats.Value
                        tableStats.Item(i).Item("Lofted_Pass") = NUDStats.Value
                        tableStats.Item(i).Item("Finishing") = NUDStats.Value
                        tableStats.Item(i).Item("Place_Kicking") = NUDStats.Value
                        tableStats.Item(i).Item("Controlled_Spin") = NUDStats.Value
                        tableStats.Item(i).Item("Header") = NUDStats.Value
                        tableStats.Item(i).Item("Defensive_Prowess") = NUDStats.Value
                        tableStats.Item(i).Item("Ball_Winning") = NUDStats.Value
                        tableStats.Item(i).Item("Kicking_Power") = NUDStats.Value
                        tableStats.Item(i).Item("Speed") = NUDStats.Value
                        tableStats.Item(i).Item("Explosive_Power") = NUDStats.Value
                        tableStats.Item(i).Item("Body_Balance") = NUDStats.Value
                        tableStats.Item(i).Item("Jump") = NUDStats.Value
                        tableStats.Item(i).Item("Goalkeeping") = NUDStats.Value
                        tableStats.Item(i).Item("Saving") = NUDStats.Value
                        tableStats.Item(i).Item("Tenacity") = NUDStats.Value
                        ' Stamina is the last column written in this branch. After it, the first
                        ' row holds the raised value in all twenty columns, and later rows follow
                        ' the Else branch with that same value.
                        tableStats.Item(i).Item("Stamina") = NUDStats.Value

                    Else

                        ' This branch writes the same columns as the branch above. Any column
                        ' added or removed there must be changed here too. Otherwise, whenever the
                        ' control starts below 40, the first row will differ from all the others.
                        tableStats.Item(i).Item("Attacking_Prowess") = NUDStats.Value
                        ' When the control already holds 40 or more, every row comes here,
                        ' including the first. With the control at 90, all twenty columns of every
                        ' row become 90, whatever they held before.
                        tableStats.Item(i).Item("Ball_Control") = NUDStats.Value
                        tableStats.Item(i).Item("Dribbling") = NUDStats.Value
                        tableStats.Item(i).Item("Low_Pass") = NUDStats.Value
                        tableStats.Item(i).Item("Lofted_Pass") = NUDStats.Value
                        tableStats.Item(i).Item("Finishing") = NUDStats.Value
                        tableStats.Item(i).Item("Place_Kicking") = NUDStats.Value
                        tableStats.Item(i).Item("Controlled_Spin") = NUDStats.Value
                        tableStats.Item(i).Item("Header") = NUDStats.Value
                        tableStats.Item(i).Item("Defensive_Prowess") = NUDStats.Value
                        tableStats.Item(i).Item("Ball_Winning") = NUDStats.Value
                        tableStats.Item(i).Item("Kicking_Power") = NUDStats.Value
                        tableStats.Item(i).Item("Speed") = NUDStats.Value
                        tableStats.Item(i).Item("Explosive_Power") = NUDStats.Value
                        tableStats.Item(i).Item("Body_Balance") = NUDStats.Value
                        tableStats.Item(i).Item("Jump") = NUDStats.Value
                        tableStats.Item(i).Item("Goalkeeping") = NUDStats.Value
                        tableStats.Item(i).Item("Saving") = NUDStats.Value
                        tableStats.Item(i).Item("Tenacity") = NUDStats.Value
                        ' The old ratings are never read in this branch, so a cell that CInt could
                        ' not convert is simply overwritten here instead of stopping the batch.
                        tableStats.Item(i).Item("Stamina") = NUDStats.Value

                    End If

                    'progress bar
                    ToolStripProgressBar1.Maximum = tableStats.Count - 1
                    ' After the last row, Value equals Maximum, so the bar stays full once the
                    ' method returns. The next call clears it again at the start.
                    ToolStripProgressBar1.Value = i
                Next
            ' Index 3 lowers each rating by NUDStats times 5 % of itself, then floors the result
            ' at 40.
            Case 3
                'B – (B / 20) * % : 
                For i As Integer = 0 To tableStats.Count - 1

                    ' CInt rounds each cell before scaling, so 71.25 left by an earlier run is
                    ' scaled as 71.
                    Attacking_Prowess = CInt(tableStats.Item(i).Item("Attacking_Prowess"))
                    Ball_Control = CInt(tableStats.Item(i).Item("Ball_Control"))
                    Dribbling = CInt(tableStats.Item(i).Item("Dribbling"))
                    Low_Pass = CInt(tableStats.Item(i).Item("Low_Pass"))
                    Lofted_Pass = CInt(tableStats.Item(i).Item("Lofted_Pass"))
                    Finishing = CInt(tableStats.Item(i).Item("Finishing"))
                    Place_Kicking = CInt(tableStats.Item(i).Item("Place_Kicking"))
                    Controlled_Spin = CInt(tableStats.Item(i).Item("Controlled_Spin"))
                    Header = CInt(tableStats.Item(i).Item("Header"))
                    Defensive_Prowess = CInt(tableStats.Item(i).Item("Defensive_Prowess"))
                    Ball_Winning = CInt(tableStats.Item(i).Item("Ball_Winning"))
                    Kicking_Power = CInt(tableStats.Item(i).Item("Kicking_Power"))
                    Speed = CInt(tableStats.Item(i).Item("Speed"))
                    Explosive_Power = CInt(tableStats.Item(i).Item("Explosive_Power"))
                    Body_Balance = CInt(tableStats.Item(i).Item("Body_Balance"))
                    Jump = CInt(tableStats.Item(i).Item("Jump"))
                    Goalkeeping = CInt(tableStats.Item(i).Item("Goalkeeping"))
                    Saving = CInt(tableStats.Item(i).Item("Saving"))
                    Tenacity = CInt(tableStats.Item(i).Item("Tenacity"))
                    ' Scaling starts from the rounded rating, so repeated runs compound. With
                    ' NUDStats at 2, a rating of 80 becomes 72, then 64.8 on the next run, and the
                    ' run after that reads 64.8 back as 65.
                    Stamina = CInt(tableStats.Item(i).Item("Stamina"))

                    ' Integer times Decimal is computed in Decimal, so the result is not rounded.
                    ' With NUDStats at 2, a rating of 80 gives 80 - 160 / 20 = 72. With NUDStats
                    ' at 1, a rating of 75 gives 75 - 3.75 = 71.25, and that fractional Decimal is
                    ' what gets assigned. NUDStats at 20 brings any rating to 0 before the floor,
                    ' and values above 20 give a negative result.
                    tableStats.Item(i).Item("Attacking_Prowess") = Attacking_Prowess - (Attacking_Prowess * NUDStats.Value / 20)
                    ' Precedence multiplies the rating by NUDStats first, then divides by 20, then
                    ' subtracts. With NUDStats at 3, a rating of 99 gives 99 - 297 / 20 = 99 -
                    ' 14.85 = 84.15.
                    tableStats.Item(i).Item("Ball_Control") = Ball_Control - (Ball_Control * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Dribbling") = Dribbling - (Dribbling * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Low_Pass") = Low_Pass - (Low_Pass * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Lofted_Pass") = Lofted_Pass - (Lofted_Pass * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Finishing") = Finishing - (Finishing * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Place_Kicking") = Place_Kicking - (Place_Kicking * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Controlled_Spin") = Controlled_Spin - (Controlled_Spin * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Header") = Header - (Header * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Defensive_Prowess") = Defensive_Prowess - (Defensive_Prowess * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Ball_Winning") = Ball_Winning - (Ball_Winning * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Kicking_Power") = Kicking_Power - (Kicking_Power * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Speed") = Speed - (Speed * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Explosive_Power") = Explosive_Power - (Explosive_Power * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Body_Balance") = Body_Balance - (Body_Balance * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Jump") = Jump - (Jump * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Goalkeeping") = Goalkeeping - (Goalkeeping * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Saving") = Saving - (Saving * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Tenacity") = Tenacity - (Tenacity * NUDStats.Value / 20)
                    ' With NUDStats at 0, the expression equals the rounded rating, so this branch
                    ' then only rounds fractional cells. Every rating still passes through the
                    ' floor below.
                    tableStats.Item(i).Item("Stamina") = Stamina - (Stamina * NUDStats.Value / 20)


                    ' Every rating reduced below 40 is lifted back to exactly 40, and a fractional
                    ' 39.6 also counts as below 40. With NUDStats at 20 or more, every rating in
                    ' the table ends at 40.
                    If tableStats.Item(i).Item("Attacking_Prowess") < 40 Then
                        ' A rating of 45 with NUDStats at 4 gives 45 - 180 / 20 = 36, which this
                        ' check lifts to 40. A rating of 50 with the same NUDStats gives 40
                        ' exactly and is left as it is.
                        tableStats.Item(i).Item("Attacking_Prowess") = 40
                    End If

                    If tableStats.Item(i).Item("Ball_Control") < 40 Then
                        tableStats.Item(i).Item("Ball_Control") = 40
                    End If

                    If tableStats.Item(i).Item("Dribbling") < 40 Then
                        tableStats.Item(i).Item("Dribbling") = 40
                    End If

                    If tableStats.Item(i).Item("Low_Pass") < 40 Then
                        tableStats.Item(i).Item("Low_Pass") = 40
                    End If

                    If tableStats.Item(i).Item("Lofted_Pass") < 40 Then
                        tableStats.Item(i).Item("Lofted_Pass") = 40
                    End If

                    If tableStats.Item(i).Item("Finishing") < 40 Then
                        tableStats.Item(i).Item("Finishing") = 40
                    End If

                    If tableStats.Item(i).Item("Place_Kicking") < 40 Then
                        tableStats.Item(i).Item("Place_Kicking") = 40
                    End If

                    If tableStats.Item(i).Item("Controlled_Spin") < 40 Then
                        tableStats.Item(i).Item("Controlled_Spin") = 40
                    End If

                    If tableStats.Item(i).Item("Header") < 40 Then
                        tableStats.Item(i).Item("Header") = 40
                    End If

                    If tableStats.Item(i).Item("Defensive_Prowess") < 40 Then
                        tableStats.Item(i).Item("Defensive_Prowess") = 40
                    End If

                    If tableStats.Item(i).Item("Ball_Winning") < 40 Then
                        tableStats.Item(i).Item("Ball_Winning") = 40
                    End If

                    If tableStats.Item(i).Item("Kicking_Power") < 40 Then
                        tableStats.Item(i).Item("Kicking_Power") = 40
                    End If

                    If tableStats.Item(i).Item("Speed") < 40 Then
                        tableStats.Item(i).Item("Speed") = 40
                    End If

                    If tableStats.Item(i).Item("Explosive_Power") < 40 Then
                        tableStats.Item(i).Item("Explosive_Power") = 40
                    End If

                    If tableStats.Item(i).Item("Body_Balance") < 40 Then
                        tableStats.Item(i).Item("Body_Balance") = 40
                    End If

                    If tableStats.Item(i).Item("Jump") < 40 Then
                        tableStats.Item(i).Item("Jump") = 40
                    End If

                    If tableStats.Item(i).Item("Goalkeeping") < 40 Then
                        tableStats.Item(i).Item("Goalkeeping") = 40
                    End If

                    If tableStats.Item(i).Item("Saving") < 40 Then
                        tableStats.Item(i).Item("Saving") = 40
                    End If

                    If tableStats.Item(i).Item("Tenacity") < 40 Then
                        tableStats.Item(i).Item("Tenacity") = 40
                    End If

                    If tableStats.Item(i).Item("Stamina") < 40 Then
                        tableStats.Item(i).Item("Stamina") = 40
                    End If

                    'progress bar
                    ToolStripProgressBar1.Maximum = tableStats.Count - 1
                    ' The bar moves once per row, not once per column, so its steps count rows of
                    ' tableStats.
                    ToolStripProgressBar1.Value = i
                Next
            ' Index 4 raises each rating by NUDStats times 5 % of itself, then caps the result at
            ' 99.
            Case 4
                'B + (B / 20) * % 
                For i As Integer = 0 To tableStats.Count - 1

                    Attacking_Prowess = CInt(tableStats.Item(i).Item("Attacking_Prowess"))
                    Ball_Control = CInt(tableStats.Item(i).Item("Ball_Control"))
                    Dribbling = CInt(tableStats.Item(i).Item("Dribbling"))
                    Low_Pass = CInt(tableStats.Item(i).Item("Low_Pass"))
                    Lofted_Pass = CInt(tableStats.Item(i).Item("Lofted_Pass"))
                    Finishing = CInt(tableStats.Item(i).Item("Finishing"))
                    Place_Kicking = CInt(tableStats.Item(i).Item("Place_Kicking"))
                    Controlled_Spin = CInt(tableStats.Item(i).Item("Controlled_Spin"))
                    Header = CInt(tableStats.Item(i).Item("Header"))
                    Defensive_Prowess = CInt(tableStats.Item(i).Item("Defensive_Prowess"))
                    Ball_Winning = CInt(tableStats.Item(i).Item("Ball_Winning"))
                    Kicking_Power = CInt(tableStats.Item(i).Item("Kicking_Power"))
                    Speed = CInt(tableStats.Item(i).Item("Speed"))
                    Explosive_Power = CInt(tableStats.Item(i).Item("Explosive_Power"))
                    Body_Balance = CInt(tableStats.Item(i).Item("Body_Balance"))
                    Jump = CInt(tableStats.Item(i).Item("Jump"))
                    Goalkeeping = CInt(tableStats.Item(i).Item("Goalkeeping"))
                    Saving = CInt(tableStats.Item(i).Item("Saving"))
                    Tenacity = CInt(tableStats.Item(i).Item("Tenacity"))
                    ' A rating already above 99 is scaled from its rounded value and then capped
                    ' again. With NUDStats at 1, 120 gives 126 and ends at 99.
                    Stamina = CInt(tableStats.Item(i).Item("Stamina"))


                    ' This is computed in Decimal, as in case 3. With NUDStats at 2, a rating of
                    ' 80 gives 88. With NUDStats at 1, a rating of 75 gives 78.75. NUDStats at 20
                    ' doubles the rating. A later case 0 or case 1 run reads 78.75 back through
                    ' CInt as 79.
                    tableStats.Item(i).Item("Attacking_Prowess") = Attacking_Prowess + (Attacking_Prowess * NUDStats.Value / 20)
                    ' This branch has no floor. Ratings under 40 grow from their own value: 30
                    ' with NUDStats at 4 gives 30 + 6 = 36, still under 40.
                    tableStats.Item(i).Item("Ball_Control") = Ball_Control + (Ball_Control * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Dribbling") = Dribbling + (Dribbling * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Low_Pass") = Low_Pass + (Low_Pass * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Lofted_Pass") = Lofted_Pass + (Lofted_Pass * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Finishing") = Finishing + (Finishing * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Place_Kicking") = Place_Kicking + (Place_Kicking * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Controlled_Spin") = Controlled_Spin + (Controlled_Spin * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Header") = Header + (Header * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Defensive_Prowess") = Defensive_Prowess + (Defensive_Prowess * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Ball_Winning") = Ball_Winning + (Ball_Winning * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Kicking_Power") = Kicking_Power + (Kicking_Power * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Speed") = Speed + (Speed * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Explosive_Power") = Explosive_Power + (Explosive_Power * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Body_Balance") = Body_Balance + (Body_Balance * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Jump") = Jump + (Jump * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Goalkeeping") = Goalkeeping + (Goalkeeping * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Saving") = Saving + (Saving * NUDStats.Value / 20)
                    tableStats.Item(i).Item("Tenacity") = Tenacity + (Tenacity * NUDStats.Value / 20)
                    ' The increase is in proportion to the rating, so low ratings gain less than
                    ' high ones. With NUDStats at 2, 50 gains 5 while 90 gains 9, and 90 lands
                    ' exactly on 99, which the cap leaves alone.
                    tableStats.Item(i).Item("Stamina") = Stamina + (Stamina * NUDStats.Value / 20)


                    ' With NUDStats at 5, a rating of 80 gives 100, which this cap brings down to
                    ' 99.
                    If tableStats.Item(i).Item("Attacking_Prowess") > 99 Then
                        ' The cap writes the whole number 99, so a capped cell loses any fraction.
                        ' Results that stay under the cap, such as 78.75, keep theirs.
                        tableStats.Item(i).Item("Attacking_Prowess") = 99
                    End If

                    If tableStats.Item(i).Item("Ball_Control") > 99 Then
                        tableStats.Item(i).Item("Ball_Control") = 99
                    End If

                    If tableStats.Item(i).Item("Dribbling") > 99 Then
                        tableStats.Item(i).Item("Dribbling") = 99
                    End If

                    If tableStats.Item(i).Item("Low_Pass") > 99 Then
                        tableStats.Item(i).Item("Low_Pass") = 99
                    End If

                    If tableStats.Item(i).Item("Lofted_Pass") > 99 Then
                        tableStats.Item(i).Item("Lofted_Pass") = 99
                    End If

                    If tableStats.Item(i).Item("Finishing") > 99 Then
                        tableStats.Item(i).Item("Finishing") = 99
                    End If

                    If tableStats.Item(i).Item("Place_Kicking") > 99 Then
                        tableStats.Item(i).Item("Place_Kicking") = 99
                    End If

                    If tableStats.Item(i).Item("Controlled_Spin") > 99 Then
                        tableStats.Item(i).Item("Controlled_Spin") = 99
                    End If

                    If tableStats.Item(i).Item("Header") > 99 Then
                        tableStats.Item(i).Item("Header") = 99
                    End If

                    If tableStats.Item(i).Item("Defensive_Prowess") > 99 Then
                        tableStats.Item(i).Item("Defensive_Prowess") = 99
                    End If

                    If tableStats.Item(i).Item("Ball_Winning") > 99 Then
                        tableStats.Item(i).Item("Ball_Winning") = 99
                    End If

                    If tableStats.Item(i).Item("Kicking_Power") > 99 Then
                        tableStats.Item(i).Item("Kicking_Power") = 99
                    End If

                    If tableStats.Item(i).Item("Speed") > 99 Then
                        tableStats.Item(i).Item("Speed") = 99
                    End If


                    If tableStats.Item(i).Item("Explosive_Power") > 99 Then
                        tableStats.Item(i).Item("Explosive_Power") = 99
                    End If

                    If tableStats.Item(i).Item("Body_Balance") > 99 Then
                        tableStats.Item(i).Item("Body_Balance") = 99
                    End If

                    If tableStats.Item(i).Item("Jump") > 99 Then
                        tableStats.Item(i).Item("Jump") = 99
                    End If

                    If tableStats.Item(i).Item("Goalkeeping") > 99 Then
                        tableStats.Item(i).Item("Goalkeeping") = 99
                    End If

                    If tableStats.Item(i).Item("Saving") > 99 Then
                        tableStats.Item(i).Item("Saving") = 99
                    End If

                    If tableStats.Item(i).Item("Tenacity") > 99 Then
                        tableStats.Item(i).Item("Tenacity") = 99
                    End If

                    If tableStats.Item(i).Item("Stamina") > 99 Then
                        ' Stamina's cap is the last step for the row. The progress update below
                        ' follows only after all twenty columns have been capped.
                        tableStats.Item(i).Item("Stamina") = 99
                    End If

                    'progress bar
                    ToolStripProgressBar1.Maximum = tableStats.Count - 1
                    ' Maximum is recalculated from tableStats.Count on every row. The For loop's
                    ' end bound, however, was evaluated once when the loop began.
                    ToolStripProgressBar1.Value = i
                Next
            ' Index 5 lowers every rating above NUDStats to NUDStats and leaves lower ratings
            ' alone. A NUDStats value below 40 is first raised to the floor of 40, as in index 2.
            Case 5
                'math.min
                If NUDStats.Value < 40 Then
                    ' If the control's Maximum is below 40, this assignment throws
                    ' ArgumentOutOfRangeException. In that case no row is visited and the table
                    ' stays as it was.
                    NUDStats.Value = 40
                End If
                ' NUDStats is not changed inside the loop, so every row and every column is
                ' compared with the same limit.
                For i As Integer = 0 To tableStats.Count - 1

                    ' As in the other branches, every cell first passes through CInt. A cell that
                    ' CInt cannot convert stops the batch at this row, before any of its columns
                    ' are compared.
                    Attacking_Prowess = CInt(tableStats.Item(i).Item("Attacking_Prowess"))
                    Ball_Control = CInt(tableStats.Item(i).Item("Ball_Control"))
                    Dribbling = CInt(tableStats.Item(i).Item("Dribbling"))
                    Low_Pass = CInt(tableStats.Item(i).Item("Low_Pass"))
                    Lofted_Pass = CInt(tableStats.Item(i).Item("Lofted_Pass"))
                    Finishing = CInt(tableStats.Item(i).Item("Finishing"))
                    Place_Kicking = CInt(tableStats.Item(i).Item("Place_Kicking"))
                    Controlled_Spin = CInt(tableStats.Item(i).Item("Controlled_Spin"))
                    Header = CInt(tableStats.Item(i).Item("Header"))
                    Defensive_Prowess = CInt(tableStats.Item(i).Item("Defensive_Prowess"))
                    Ball_Winning = CInt(tableStats.Item(i).Item("Ball_Winning"))
                    Kicking_Power = CInt(tableStats.Item(i).Item("Kicking_Power"))
                    Speed = CInt(tableStats.Item(i).Item("Speed"))
                    Explosive_Power = CInt(tableStats.Item(i).Item("Explosive_Power"))
                    Body_Balance = CInt(tableStats.Item(i).Item("Body_Balance"))
                    Jump = CInt(tableStats.Item(i).Item("Jump"))
                    Goalkeeping = CInt(tableStats.Item(i).Item("Goalkeeping"))
                    Saving = CInt(tableStats.Item(i).Item("Saving"))
                    Tenacity = CInt(tableStats.Item(i).Item("Tenacity"))
                    Stamina = CInt(tableStats.Item(i).Item("Stamina"))


                    ' The test reads the cell as stored, not the rounded Integer read above, so a
                    ' fractional rating is compared unrounded. For example, 71.25 against a limit
                    ' of 71 is lowered to 71.
                    If tableStats.Item(i).Item("Attacking_Prowess") > NUDStats.Value Then
                        ' With a limit of 60, a rating of 75 becomes 60 and a rating of 55 stays.
                        ' A rating under 40 also stays, because the 40 floor here applies only to
                        ' the limit, never to the ratings.
                        tableStats.Item(i).Item("Attacking_Prowess") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Ball_Control") > NUDStats.Value Then
                        tableStats.Item(i).Item("Ball_Control") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Dribbling") > NUDStats.Value Then
                        tableStats.Item(i).Item("Dribbling") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Low_Pass") > NUDStats.Value Then
                        tableStats.Item(i).Item("Low_Pass") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Lofted_Pass") > NUDStats.Value Then
                        tableStats.Item(i).Item("Lofted_Pass") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Finishing") > NUDStats.Value Then
                        ' A rating exactly equal to the limit fails the strict greater-than test
                        ' and is not rewritten. Its stored value and type stay as they were.
                        tableStats.Item(i).Item("Finishing") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Place_Kicking") > NUDStats.Value Then
                        tableStats.Item(i).Item("Place_Kicking") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Controlled_Spin") > NUDStats.Value Then
                        tableStats.Item(i).Item("Controlled_Spin") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Header") > NUDStats.Value Then
                        tableStats.Item(i).Item("Header") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Defensive_Prowess") > NUDStats.Value Then
                        tableStats.Item(i).Item("Defensive_Prowess") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Ball_Winning") > NUDStats.Value Then
                        tableStats.Item(i).Item("Ball_Winning") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Kicking_Power") > NUDStats.Value Then
                        tableStats.Item(i).Item("Kicking_Power") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Speed") > NUDStats.Value Then
                        tableStats.Item(i).Item("Speed") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Explosive_Power") > NUDStats.Value Then
                        tableStats.Item(i).Item("Explosive_Power") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Body_Balance") > NUDStats.Value Then
                        tableStats.Item(i).Item("Body_Balance") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Jump") > NUDStats.Value Then
                        tableStats.Item(i).Item("Jump") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Goalkeeping") > NUDStats.Value Then
                        tableStats.Item(i).Item("Goalkeeping") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Saving") > NUDStats.Value Then
                        tableStats.Item(i).Item("Saving") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Tenacity") > NUDStats.Value Then
                        tableStats.Item(i).Item("Tenacity") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Stamina") > NUDStats.Value Then
                        ' Stamina is the last column compared. After this check, no column in the
                        ' row holds a value above the limit.
                        tableStats.Item(i).Item("Stamina") = NUDStats.Value
                    End If


                    'progress bar
                    ToolStripProgressBar1.Maximum = tableStats.Count - 1
                    ToolStripProgressBar1.Value = i
                Next

            ' Index 6 raises every rating below NUDStats to NUDStats and leaves higher ratings
            ' alone. No 99 cap follows, so ratings can exceed 99 if NUDStats itself allows a value
            ' above 99.
            Case 6
                'math.max
                For i As Integer = 0 To tableStats.Count - 1

                    Attacking_Prowess = CInt(tableStats.Item(i).Item("Attacking_Prowess"))
                    Ball_Control = CInt(tableStats.Item(i).Item("Ball_Control"))
                    Dribbling = CInt(tableStats.Item(i).Item("Dribbling"))
                    Low_Pass = CInt(tableStats.Item(i).Item("Low_Pass"))
                    Lofted_Pass = CInt(tableStats.Item(i).Item("Lofted_Pass"))
                    Finishing = CInt(tableStats.Item(i).Item("Finishing"))
                    Place_Kicking = CInt(tableStats.Item(i).Item("Place_Kicking"))
                    Controlled_Spin = CInt(tableStats.Item(i).Item("Controlled_Spin"))
                    Header = CInt(tableStats.Item(i).Item("Header"))
                    Defensive_Prowess = CInt(tableStats.Item(i).Item("Defensive_Prowess"))
                    Ball_Winning = CInt(tableStats.Item(i).Item("Ball_Winning"))
                    Kicking_Power = CInt(tableStats.Item(i).Item("Kicking_Power"))
                    Speed = CInt(tableStats.Item(i).Item("Speed"))
                    Explosive_Power = CInt(tableStats.Item(i).Item("Explosive_Power"))
                    Body_Balance = CInt(tableStats.Item(i).Item("Body_Balance"))
                    Jump = CInt(tableStats.Item(i).Item("Jump"))
                    Goalkeeping = CInt(tableStats.Item(i).Item("Goalkeeping"))
                    Saving = CInt(tableStats.Item(i).Item("Saving"))
                    Tenacity = CInt(tableStats.Item(i).Item("Tenacity"))
                    Stamina = CInt(tableStats.Item(i).Item("Stamina"))

                    ' As in case 5, the cell is compared as stored. A rating equal to NUDStats
                    ' fails the strict less-than test and is left untouched.
                    If tableStats.Item(i).Item("Attacking_Prowess") < NUDStats.Value Then
                        ' With NUDStats at 60, a rating of 45 becomes 60 and a rating of 75 stays.
                        ' Unlike case 5, a NUDStats below 40 is used as it is, so a value of 30
                        ' lifts only ratings under 30.
                        tableStats.Item(i).Item("Attacking_Prowess") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Ball_Control") < NUDStats.Value Then
                        tableStats.Item(i).Item("Ball_Control") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Dribbling") < NUDStats.Value Then
                        tableStats.Item(i).Item("Dribbling") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Low_Pass") < NUDStats.Value Then
                        tableStats.Item(i).Item("Low_Pass") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Lofted_Pass") < NUDStats.Value Then
                        tableStats.Item(i).Item("Lofted_Pass") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Finishing") < NUDStats.Value Then
                        tableStats.Item(i).Item("Finishing") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Place_Kicking") < NUDStats.Value Then
                        tableStats.Item(i).Item("Place_Kicking") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Controlled_Spin") < NUDStats.Value Then
                        tableStats.Item(i).Item("Controlled_Spin") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Header") < NUDStats.Value Then
                        tableStats.Item(i).Item("Header") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Defensive_Prowess") < NUDStats.Value Then
                        tableStats.Item(i).Item("Defensive_Prowess") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Ball_Winning") < NUDStats.Value Then
                        tableStats.Item(i).Item("Ball_Winning") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Kicking_Power") < NUDStats.Value Then
                        tableStats.Item(i).Item("Kicking_Power") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Speed") < NUDStats.Value Then
                        tableStats.Item(i).Item("Speed") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Explosive_Power") < NUDStats.Value Then
                        tableStats.Item(i).Item("Explosive_Power") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Body_Balance") < NUDStats.Value Then
                        tableStats.Item(i).Item("Body_Balance") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Jump") < NUDStats.Value Then
                        tableStats.Item(i).Item("Jump") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Goalkeeping") < NUDStats.Value Then
                        tableStats.Item(i).Item("Goalkeeping") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Saving") < NUDStats.Value Then
                        tableStats.Item(i).Item("Saving") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Tenacity") < NUDStats.Value Then
                        tableStats.Item(i).Item("Tenacity") = NUDStats.Value
                    End If

                    If tableStats.Item(i).Item("Stamina") < NUDStats.Value Then
                        ' After this last check, every column in the row is at least NUDStats. The
                        ' ratings that were already higher keep their old values, fractions
                        ' included.
                        tableStats.Item(i).Item("Stamina") = NUDStats.Value
                    End If


                    'progress bar
                    ToolStripProgressBar1.Maximum = tableStats.Count - 1
                    ToolStripProgressBar1.Value = i
                Next
            ' Index 7 only changes ratings that already lie between NumericUpDown_Min_Range and
            ' NumericUpDown_Max_Range, with both ends included. It clamps those ratings into the
            ' span from NumericUpDown_Min_Value to NumericUpDown_Max_Value. Ratings outside the
            ' range never change, and if Min_Range is above Max_Range, no rating qualifies.
            Case 7
                'range
                For i As Integer = 0 To tableStats.Count - 1

                    Attacking_Prowess = CInt(tableStats.Item(i).Item("Attacking_Prowess"))
                    Ball_Control = CInt(tableStats.Item(i).Item("Ball_Control"))
                    Dribbling = CInt(tableStats.Item(i).Item("Dribbling"))
                    Low_Pass = CInt(tableStats.Item(i).Item("Low_Pass"))
                    Lofted_Pass = CInt(tableStats.Item(i).Item("Lofted_Pass"))
                    Finishing = CInt(tableStats.Item(i).Item("Finishing"))
                    Place_Kicking = CInt(tableStats.Item(i).Item("Place_Kicking"))
                    Controlled_Spin = CInt(tableStats.Item(i).Item("Controlled_Spin"))
                    Header = CInt(tableStats.Item(i).Item("Header"))
                    Defensive_Prowess = CInt(tableStats.Item(i).Item("Defensive_Prowess"))
                    Ball_Winning = CInt(tableStats.Item(i).Item("Ball_Winning"))
                    Kicking_Power = CInt(tableStats.Item(i).Item("Kicking_Power"))
                    Speed = CInt(tableStats.Item(i).Item("Speed"))
                    Explosive_Power = CInt(tableStats.Item(i).Item("Explosive_Power"))
                    Body_Balance = CInt(tableStats.Item(i).Item("Body_Balance"))
                    Jump = CInt(tableStats.Item(i).Item("Jump"))
                    Goalkeeping = CInt(tableStats.Item(i).Item("Goalkeeping"))
                    Saving = CInt(tableStats.Item(i).Item("Saving"))
                    Tenacity = CInt(tableStats.Item(i).Item("Tenacity"))
                    Stamina = CInt(tableStats.Item(i).Item("Stamina"))

                    ' Example: with a range of 40 to 60 and values of 50 to 55, a rating of 45
                    ' becomes 50 and 58 becomes 55. A rating of 52 is left as it is. A rating of
                    ' 70 is also left alone, because it lies outside the range even though it
                    ' exceeds 55.
                    If tableStats.Item(i).Item("Attacking_Prowess") >= NumericUpDown_Min_Range.Value AndAlso tableStats.Item(i).Item("Attacking_Prowess") <= NumericUpDown_Max_Range.Value Then

                        ' The range test above reads the rating before any clamping. A rating
                        ' lifted here is therefore still passed to the upper clamp below, even if
                        ' it no longer lies inside the range.
                        If tableStats.Item(i).Item("Attacking_Prowess") < NumericUpDown_Min_Value.Value Then
                            ' The lower clamp writes NumericUpDown_Min_Value.Value itself. With
                            ' Min_Value at 50, any qualifying rating under 50 becomes exactly 50.
                            tableStats.Item(i).Item("Attacking_Prowess") = NumericUpDown_Min_Value.Value
                        End If
                        ' This check runs after the lower clamp and sees the already lifted value.
                        ' If NumericUpDown_Min_Value is above NumericUpDown_Max_Value, this check
                        ' wins and every rating inside the range ends at NumericUpDown_Max_Value.
                        If tableStats.Item(i).Item("Attacking_Prowess") > NumericUpDown_Max_Value.Value Then
                            ' Example of reversed clamp values: with Min_Value at 60 and Max_Value
                            ' at 50, a qualifying 45 is lifted to 60 by the first check and then
                            ' lowered to 50 by this one.
                            tableStats.Item(i).Item("Attacking_Prowess") = NumericUpDown_Max_Value.Value
                        End If
                    End If

                    ' Each column repeats the range test and clamp on its own. Within one row, a
                    ' column inside the range can change while another column outside it stays as
                    ' it was.
                    If tableStats.Item(i).Item("Ball_Control") >= NumericUpDown_Min_Range.Value AndAlso tableStats.Item(i).Item("Ball_Control") <= NumericUpDown_Max_Range.Value Then

                        ' The comparisons read the cell as stored, without rounding. With a range
                        ' of 40 to 60 and Min_Value at 50, a fractional 49.5 qualifies and is
                        ' lifted to 50.
                        If tableStats.Item(i).Item("Ball_Control") < NumericUpDown_Min_Value.Value Then
                            tableStats.Item(i).Item("Ball_Control") = NumericUpDown_Min_Value.Value
                        End If
                        If tableStats.Item(i).Item("Ball_Control") > NumericUpDown_Max_Value.Value Then
                            tableStats.Item(i).Item("Ball_Control") = NumericUpDown_Max_Value.Value
                        End If
                    End If

                    ' A rating exactly at Max_Range still qualifies, because the test uses
                    ' less-than-or-equal. With a range of 40 to 60, a rating of 60 is clamped like
                    ' any other.
                    If tableStats.Item(i).Item("Dribbling") >= NumericUpDown_Min_Range.Value AndAlso tableStats.Item(i).Item("Dribbling") <= NumericUpDown_Max_Range.Value Then

                        If tableStats.Item(i).Item("Dribbling") < NumericUpDown_Min_Value.Value Then
                            tableStats.Item(i).Item("Dribbling") = NumericUpDown_Min_Value.Value
                        End If
                        If tableStats.Item(i).Item("Dribbling") > NumericUpDown_Max_Value.Value Then
                            tableStats.Item(i).Item("Dribbling") = NumericUpDown_Max_Value.Value
                        End If
                    End If

                    ' If Min_Range and Max_Range are equal, say both 50, only ratings of exactly
                    ' 50 pass the range test and can be clamped.
                    If tableStats.Item(i).Item("Low_Pass") >= NumericUpDown_Min_Range.Value AndAlso tableStats.Item(i).Item("Low_Pass") <= NumericUpDown_Max_Range.Value Then

                        If tableStats.Item(i).Item("Low_Pass") < NumericUpDown_Min_Value.Value Then
                            tableStats.Item(i).Item("Low_Pass") = NumericUpDown_Min_Value.Value
                        End If
                        If tableStats.Item(i).Item("Low_Pass") > NumericUpDown_Max_Value.Value Then
                            tableStats.Item(i).Item("Low_Pass") = NumericUpDown_Max_Value.Value
                        End If
                    End If

                    ' Nothing ties the clamp values to the range. With a range of 40 to 60 and
                    ' values of 70 to 80, every qualifying rating is raised to 70, above the range
                    ' that selected it.
                    If tableStats.Item(i).Item("Lofted_Pass") >= NumericUpDown_Min_Range.Value AndAlso tableStats.Item(i).Item("Lofted_Pass") <= NumericUpDown_Max_Range.Value Then

                        If tableStats.Item(i).Item("Lofted_Pass") < NumericUpDown_Min_Value.Value Then
                            tableStats.Item(i).Item("Lofted_Pass") = NumericUpDown_Min_Value.Value
                        End If
                        If tableStats.Item(i).Item("Lofted_Pass") > NumericUpDown_Max_Value.Value Then
                            tableStats.Item(i).Item("Lofted_Pass") = NumericUpDown_Max_Value.Value
                        End If
                    End If

                    ' This branch applies no fixed 40 or 99 bound. A rating of 30 with a range
                    ' starting at 40 keeps its 30, and clamp values above 99 are written as they
                    ' stand.
                    If tableStats.Item(i).Item("Finishing") >= NumericUpDown_Min_Range.Value AndAlso tableStats.Item(i).Item("Finishing") <= NumericUpDown_Max_Range.Value Then

                        If tableStats.Item(i).Item("Finishing") < NumericUpDown_Min_Value.Value Then
                            tableStats.Item(i).Item("Finishing") = NumericUpDown_Min_Value.Value
                        End If
                        If tableStats.Item(i).Item("Finishing") > NumericUpDown_Max_Value.Value Then
                            tableStats.Item(i).Item("Finishing") = NumericUpDown_Max_Value.Value
                        End If
                    End If

                    If tableStats.Item(i).Item("Place_Kicking") >= NumericUpDown_Min_Range.Value AndAlso tableStats.Item(i).Item("Place_Kicking") <= NumericUpDown_Max_Range.Value Then

                        If tableStats.Item(i).Item("Place_Kicking") < NumericUpDown_Min_Value.Value Then
                            tableStats.Item(i).Item("Place_Kicking") = NumericUpDown_Min_Value.Value
                        End If
                        If tableStats.Item(i).Item("Place_Kicking") > NumericUpDown_Max_Value.Value Then
                            tableStats.Item(i).Item("Place_Kicking") = NumericUpDown_Max_Value.Value
                        End If
                    End If


                    If tableStats.Item(i).Item("Controlled_Spin") >= NumericUpDown_Min_Range.Value AndAlso tableStats.Item(i).Item("Controlled_Spin") <= NumericUpDown_Max_Range.Value Then

                        If tableStats.Item(i).Item("Controlled_Spin") < NumericUpDown_Min_Value.Value Then
                            tableStats.Item(i).Item("Controlled_Spin") = NumericUpDown_Min_Value.Value
                        End If
                        If tableStats.Item(i).Item("Controlled_Spin") > NumericUpDown_Max_Value.Value Then
                            tableStats.Item(i).Item("Controlled_Spin") = NumericUpDown_Max_Value.Value
                        End If
                    End If

                    If tableStats.Item(i).Item("Header") >= NumericUpDown_Min_Range.Value AndAlso tableStats.Item(i).Item("Header") <= NumericUpDown_Max_Range.Value Then

                        If tableStats.Item(i).Item("Header") < NumericUpDown_Min_Value.Value Then
                            tableStats.Item(i).Item("Header") = NumericUpDown_Min_Value.Value
                        End If
                        If tableStats.Item(i).Item("Header") > NumericUpDown_Max_Value.Value Then
                            tableStats.Item(i).Item("Header") = NumericUpDown_Max_Value.Value
                        End If
                    End If

                    ' Each column's block depends only on its own cell and the four controls.
                    ' Reordering the blocks does not change the outcome for any row.
                    If tableStats.Item(i).Item("Defensive_Prowess") >= NumericUpDown_Min_Range.Value AndAlso tableStats.Item(i).Item("Defensive_Prowess") <= NumericUpDown_Max_Range.Value Then

                        If tableStats.Item(i).Item("Defensive_Prowess") < NumericUpDown_Min_Value.Value Then
                            tableStats.Item(i).Item("Defensive_Prowess") = NumericUpDown_Min_Value.Value
                        End If
                        If tableStats.Item(i).Item("Defensive_Prowess") > NumericUpDown_Max_Value.Value Then
                            tableStats.Item(i).Item("Defensive_Prowess") = NumericUpDown_Max_Value.Value
                        End If
                    End If


                    If tableStats.Item(i).Item("Ball_Winning") >= NumericUpDown_Min_Range.Value AndAlso tableStats.Item(i).Item("Ball_Winning") <= NumericUpDown_Max_Range.Value Then

                        If tableStats.Item(i).Item("Ball_Winning") < NumericUpDown_Min_Value.Value Then
                            tableStats.Item(i).Item("Ball_Winning") = NumericUpDown_Min_Value.Value
                        End If
                        If tableStats.Item(i).Item("Ball_Winning") > NumericUpDown_Max_Value.Value Then
                            tableStats.Item(i).Item("Ball_Winning") = NumericUpDown_Max_Value.Value
                        End If
                    End If

                    If tableStats.Item(i).Item("Kicking_Power") >= NumericUpDown_Min_Range.Value AndAlso tableStats.Item(i).Item("Kicking_Power") <= NumericUpDown_Max_Range.Value Then

                        If tableStats.Item(i).Item("Kicking_Power") < NumericUpDown_Min_Value.Value Then
                            tableStats.Item(i).Item("Kicking_Power") = NumericUpDown_Min_Value.Value
                        End If
                        If tableStats.Item(i).Item("Kicking_Power") > NumericUpDown_Max_Value.Value Then
                            tableStats.Item(i).Item("Kicking_Power") = NumericUpDown_Max_Value.Value
                        End If
                    End If


                    ' The four range controls are read again at every comparison. This branch
                    ' never changes them, so the same bounds apply to every column and every row.
                    If tableStats.Item(i).Item("Speed") >= NumericUpDown_Min_Range.Value AndAlso tableStats.Item(i).Item("Speed") <= NumericUpDown_Max_Range.Value Then

                        If tableStats.Item(i).Item("Speed") < NumericUpDown_Min_Value.Value Then
                            tableStats.Item(i).Item("Speed") = NumericUpDown_Min_Value.Value
                        End If
                        If tableStats.Item(i).Item("Speed") > NumericUpDown_Max_Value.Value Then
                            tableStats.Item(i).Item("Speed") = NumericUpDown_Max_Value.Value
                        End If
                    End If


                    If tableStats.Item(i).Item("Explosive_Power") >= NumericUpDown_Min_Range.Value AndAlso tableStats.Item(i).Item("Explosive_Power") <= NumericUpDown_Max_Range.Value Then

                        If tableStats.Item(i).Item("Explosive_Power") < NumericUpDown_Min_Value.Value Then
                            tableStats.Item(i).Item("Explosive_Power") = NumericUpDown_Min_Value.Value
                        End If
                        If tableStats.Item(i).Item("Explosive_Power") > NumericUpDown_Max_Value.Value Then
                            tableStats.Item(i).Item("Explosive_Power") = NumericUpDown_Max_Value.Value
                        End If
                    End If

                    If tableStats.Item(i).Item("Body_Balance") >= NumericUpDown_Min_Range.Value AndAlso tableStats.Item(i).Item("Body_Balance") <= NumericUpDown_Max_Range.Value Then

                        If tableStats.Item(i).Item("Body_Balance") < NumericUpDown_Min_Value.Value Then
                            tableStats.Item(i).Item("Body_Balance") = NumericUpDown_Min_Value.Value
                        End If
                        If tableStats.Item(i).Item("Body_Balance") > NumericUpDown_Max_Value.Value Then
                            tableStats.Item(i).Item("Body_Balance") = NumericUpDown_Max_Value.Value
                        End If
                    End If

                    If tableStats.Item(i).Item("Jump") >= NumericUpDown_Min_Range.Value AndAlso tableStats.Item(i).Item("Jump") <= NumericUpDown_Max_Range.Value Then

                        If tableStats.Item(i).Item("Jump") < NumericUpDown_Min_Value.Value Then
                            tableStats.Item(i).Item("Jump") = NumericUpDown_Min_Value.Value
                        End If
                        If tableStats.Item(i).Item("Jump") > NumericUpDown_Max_Value.Value Then
                            tableStats.Item(i).Item("Jump") = NumericUpDown_Max_Value.Value
                        End If
                    End If


                    ' Goalkeeping and Saving go through the same range test and clamp as every
                    ' other column. No column is treated differently in this branch.
                    If tableStats.Item(i).Item("Goalkeeping") >= NumericUpDown_Min_Range.Value AndAlso tableStats.Item(i).Item("Goalkeeping") <= NumericUpDown_Max_Range.Value Then

                        If tableStats.Item(i).Item("Goalkeeping") < NumericUpDown_Min_Value.Value Then
                            tableStats.Item(i).Item("Goalkeeping") = NumericUpDown_Min_Value.Value
                        End If
                        If tableStats.Item(i).Item("Goalkeeping") > NumericUpDown_Max_Value.Value Then
                            tableStats.Item(i).Item("Goalkeeping") = NumericUpDown_Max_Value.Value
                        End If
                    End If


                    If tableStats.Item(i).Item("Saving") >= NumericUpDown_Min_Range.Value AndAlso tableStats.Item(i).Item("Saving") <= NumericUpDown_Max_Range.Value Then

                        If tableStats.Item(i).Item("Saving") < NumericUpDown_Min_Value.Value Then
                            tableStats.Item(i).Item("Saving") = NumericUpDown_Min_Value.Value
                        End If
                        If tableStats.Item(i).Item("Saving") > NumericUpDown_Max_Value.Value Then
                            tableStats.Item(i).Item("Saving") = NumericUpDown_Max_Value.Value
                        End If
                    End If


                    If tableStats.Item(i).Item("Tenacity") >= NumericUpDown_Min_Range.Value AndAlso tableStats.Item(i).Item("Tenacity") <= NumericUpDown_Max_Range.Value Then

                        If tableStats.Item(i).Item("Tenacity") < NumericUpDown_Min_Value.Value Then
                            tableStats.Item(i).Item("Tenacity") = NumericUpDown_Min_Value.Value
                        End If
                        If tableStats.Item(i).Item("Tenacity") > NumericUpDown_Max_Value.Value Then
                            tableStats.Item(i).Item("Tenacity") = NumericUpDown_Max_Value.Value
                        End If
                    End If

                    ' Stamina is the last column handled. After this block, every column of the
                    ' row that lay inside the range sits between the two clamp values, unless
                    ' those values are reversed.
                    If tableStats.Item(i).Item("Stamina") >= NumericUpDown_Min_Range.Value AndAlso tableStats.Item(i).Item("Stamina") <= NumericUpDown_Max_Range.Value Then

                        If tableStats.Item(i).Item("Stamina") < NumericUpDown_Min_Value.Value Then
                            tableStats.Item(i).Item("Stamina") = NumericUpDown_Min_Value.Value
                        End If
                        If tableStats.Item(i).Item("Stamina") > NumericUpDown_Max_Value.Value Then
                            tableStats.Item(i).Item("Stamina") = NumericUpDown_Max_Value.Value
                        End If
                    End If

                    'progress bar
                    ToolStripProgressBar1.Maximum = tableStats.Count - 1
                    ' This is the last statement of the last branch. When it runs for the final
                    ' row, the bar shows the whole table done, and End Select returns to the
                    ' caller with no further work.
                    ToolStripProgressBar1.Value = i
                Next
        End Select

    End Sub


End Class
