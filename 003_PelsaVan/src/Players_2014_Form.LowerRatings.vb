Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Wraps a rating in forum BBCode. The colour depends on the band: 95 to 99 red, 90 to 94
    ''' orange, 80 to 89 yellow, 75 to 79 green. For example, 92 returns
    ''' "[color=orange][b]92[/b][/color]".
    ''' </summary>
    Private Function Color_Value(Value As Integer) As String
        ' Select Case tests Value against the Case lists from top to bottom and returns from the
        ' first list that contains it. No integer appears in two lists, so the order of the Case
        ' blocks does not change any result. Only the text each block builds differs.
        Select Case Value
            ' Each Case lists exact integers, and every value from 75 to 99 appears in exactly one
            ' list, so the bands have no gaps and no overlaps. Changing a band boundary means
            ' moving numbers between lists.
            Case 99, 98, 97, 96, 95
                ' The colour tag wraps the bold tag, so the closing tags come in reverse order,
                ' [/b] before [/color]. 95 returns "[color=red][b]95[/b][/color]". CStr on an
                ' Integer gives plain digits with no grouping separators.
                Return "[color=red][b]" + CStr(Value) + "[/b][/color]"
            ' The orange band starts at 90, so 90 returns "[color=orange][b]90[/b][/color]" and 89
            ' goes on to the yellow list below.
            Case 94, 93, 92, 91, 90
                Return "[color=orange][b]" + CStr(Value) + "[/b][/color]"
            ' The yellow band holds ten values, 80 to 89, while each of the other three coloured
            ' lists holds five.
            Case 89, 88, 87, 86, 85, 84, 83, 82, 81, 80
                Return "[color=yellow][b]" + CStr(Value) + "[/b][/color]"
            ' 75 is the lowest value that gets any colour. 74 matches no list and reaches Case
            ' Else.
            Case 79, 78, 77, 76, 75
                Return "[color=green][b]" + CStr(Value) + "[/b][/color]"
            ' A negative Value such as -3 comes out as "[b]-3[/b]", with CStr supplying the minus
            ' sign.
            Case Else
                ' Everything not listed above, including values below 75, above 99 or negative,
                ' still gets the bold tags but no colour. So every result of this function is
                ' bold, for example 74 returns "[b]74[/b]".
                Return "[b]" + CStr(Value) + "[/b]"
        End Select
    End Function

    'M10
    Private Sub ButtonM10_Click(sender As Object, e As EventArgs) Handles ButtonM10.Click
        ' Lowers every rating by 10 percent. NumericUpDown.Value is a Decimal, so the 10 percent
        ' step is exact, and rounding happens only once, on the final result. Convert.ToInt32
        ' rounds a Decimal to the nearest integer, and a value exactly halfway goes to the even
        ' one. So 75 gives 67.5, stored as 68, while 85 gives 76.5, stored as 76. Each result uses
        ' only its own control's old value.
        Dim Attacking_Prowess As Integer = Convert.ToInt32(NUD_Attacking_Prowess.Value - ((NUD_Attacking_Prowess.Value * 10) / 100))
        ' Every line repeats the same formula on a different control, with the 10 written once per
        ' line. Using a different percentage means editing all twenty lines, and a missed line
        ' would leave that one rating on the old step.
        Dim Defensive_Prowess As Integer = Convert.ToInt32(NUD_Defensive_Prowess.Value - ((NUD_Defensive_Prowess.Value * 10) / 100))
        ' The local is named Balance but it reads NUD_Body_Balance, and the floor check below
        ' writes it back to that same control. The pair must stay matched when lines are edited.
        Dim Balance As Integer = Convert.ToInt32(NUD_Body_Balance.Value - ((NUD_Body_Balance.Value * 10) / 100))
        Dim Stamina As Integer = Convert.ToInt32(NUD_Stamina.Value - ((NUD_Stamina.Value * 10) / 100))
        Dim Speed As Integer = Convert.ToInt32(NUD_Speed.Value - ((NUD_Speed.Value * 10) / 100))
        Dim Explosive_Power As Integer = Convert.ToInt32(NUD_Explosive_Power.Value - ((NUD_Explosive_Power.Value * 10) / 100))
        Dim Dribbling As Integer = Convert.ToInt32(NUD_Dribbling.Value - ((NUD_Dribbling.Value * 10) / 100))
        Dim Low_Pass As Integer = Convert.ToInt32(NUD_Low_Pass.Value - ((NUD_Low_Pass.Value * 10) / 100))
        Dim Ball_Winning As Integer = Convert.ToInt32(NUD_Ball_Winning.Value - ((NUD_Ball_Winning.Value * 10) / 100))
        Dim Lofted_Pass As Integer = Convert.ToInt32(NUD_Lofted_Pass.Value - ((NUD_Lofted_Pass.Value * 10) / 100))
        ' If a control holds a fractional value, the rule still rounds only the exact final
        ' result. For example, 75.4 minus 7.54 is 67.86, which rounds to 68.
        Dim Saving As Integer = Convert.ToInt32(NUD_Saving.Value - ((NUD_Saving.Value * 10) / 100))
        Dim Finishing As Integer = Convert.ToInt32(NUD_Finishing.Value - ((NUD_Finishing.Value * 10) / 100))
        Dim Kicking_Power As Integer = Convert.ToInt32(NUD_Kicking_Power.Value - ((NUD_Kicking_Power.Value * 10) / 100))
        Dim Place_Kicking As Integer = Convert.ToInt32(NUD_Place_Kicking.Value - ((NUD_Place_Kicking.Value * 10) / 100))
        Dim Controlled_Spin As Integer = Convert.ToInt32(NUD_Controlled_Spin.Value - ((NUD_Controlled_Spin.Value * 10) / 100))
        Dim Header As Integer = Convert.ToInt32(NUD_Header.Value - ((NUD_Header.Value * 10) / 100))
        Dim Jump As Integer = Convert.ToInt32(NUD_Jump.Value - ((NUD_Jump.Value * 10) / 100))
        Dim Ball_Control As Integer = Convert.ToInt32(NUD_Ball_Control.Value - ((NUD_Ball_Control.Value * 10) / 100))
        Dim Tenacity As Integer = Convert.ToInt32(NUD_Tenacity.Value - ((NUD_Tenacity.Value * 10) / 100))
        ' Worked range for this button: 44 gives 39.6, rounding to 40, and 45 gives 40.5, which
        ' rounds to the even 40. 46 gives 41.4, rounding to 41. So, after the floor, every
        ' whole-number start of 45 or less ends at 40.
        Dim Goalkeeping As Integer = Convert.ToInt32(NUD_Goalkeeping.Value - ((NUD_Goalkeeping.Value * 10) / 100))
        ' Floor of 40. All twenty results are read before any control is written, so a
        ' ValueChanged handler fired by one assignment cannot change the input of another. A
        ' rating already below 40 comes out at exactly 40 (30 gives 27, stored as 40), so this
        ' button can raise it. The Value setter accepts only numbers inside the control's Minimum
        ' to Maximum range, so 40 must lie inside that range for every control.
        If Attacking_Prowess < 40 Then
            ' The literal 40 and the Integer locals both widen to Decimal without loss when
            ' assigned to Value. If the setter throws for an out-of-range value, controls written
            ' earlier in this list keep their new values and later ones keep their old values.
            ' Each write is a separate statement with nothing to undo them.
            NUD_Attacking_Prowess.Value = 40
        Else
            ' Only results already checked to be 40 or more reach this branch. No ceiling check is
            ' made, because subtracting a non-negative share from a non-negative rating never
            ' gives more than the start.
            NUD_Attacking_Prowess.Value = Attacking_Prowess
        End If
        If Defensive_Prowess < 40 Then
            NUD_Defensive_Prowess.Value = 40
        Else
            NUD_Defensive_Prowess.Value = Defensive_Prowess
        End If
        If Balance < 40 Then
            NUD_Body_Balance.Value = 40
        Else
            NUD_Body_Balance.Value = Balance
        End If
        If Stamina < 40 Then
            NUD_Stamina.Value = 40
        Else
            NUD_Stamina.Value = Stamina
        End If
        If Speed < 40 Then
            NUD_Speed.Value = 40
        Else
            NUD_Speed.Value = Speed
        End If
        If Explosive_Power < 40 Then
            NUD_Explosive_Power.Value = 40
        Else
            NUD_Explosive_Power.Value = Explosive_Power
        End If
        If Dribbling < 40 Then
            NUD_Dribbling.Value = 40
        Else
            NUD_Dribbling.Value = Dribbling
        End If
        If Low_Pass < 40 Then
            NUD_Low_Pass.Value = 40
        Else
            NUD_Low_Pass.Value = Low_Pass
        End If
        If Ball_Winning < 40 Then
            NUD_Ball_Winning.Value = 40
        Else
            NUD_Ball_Winning.Value = Ball_Winning
        End If
        If Lofted_Pass < 40 Then
            NUD_Lofted_Pass.Value = 40
        Else
            NUD_Lofted_Pass.Value = Lofted_Pass
        End If
        If Saving < 40 Then
            NUD_Saving.Value = 40
        Else
            NUD_Saving.Value = Saving
        End If
        If Finishing < 40 Then
            NUD_Finishing.Value = 40
        Else
            NUD_Finishing.Value = Finishing
        End If
        If Kicking_Power < 40 Then
            NUD_Kicking_Power.Value = 40
        Else
            NUD_Kicking_Power.Value = Kicking_Power
        End If
        If Place_Kicking < 40 Then
            NUD_Place_Kicking.Value = 40
        Else
            NUD_Place_Kicking.Value = Place_Kicking
        End If
        If Controlled_Spin < 40 Then
            NUD_Controlled_Spin.Value = 40
        Else
            NUD_Controlled_Spin.Value = Controlled_Spin
        End If
        If Header < 40 Then
            NUD_Header.Value = 40
        Else
            NUD_Header.Value = Header
        End If
        If Jump < 40 Then
            NUD_Jump.Value = 40
        Else
            NUD_Jump.Value = Jump
        End If
        If Ball_Control < 40 Then
            NUD_Ball_Control.Value = 40
        Else
            NUD_Ball_Control.Value = Ball_Control
        End If
        If Tenacity < 40 Then
            NUD_Tenacity.Value = 40
        Else
            NUD_Tenacity.Value = Tenacity
        End If
        ' The blocks write the controls in this fixed order, ending with Goalkeeping. Any handler
        ' reacting to one of these writes sees the controls above it already updated and the ones
        ' below it not yet written.
        If Goalkeeping < 40 Then
            NUD_Goalkeeping.Value = 40
        Else
            NUD_Goalkeeping.Value = Goalkeeping
        End If
    End Sub
    'M5
    Private Sub ButtonM5_Click(sender As Object, e As EventArgs) Handles ButtonM5.Click
        ' Same as the 10 percent button, at 5 percent. Halfway results round to even: 90 minus 4.5
        ' is 85.5 and becomes 86, while 70 minus 3.5 is 66.5 and becomes 66.
        Dim Attacking_Prowess As Integer = Convert.ToInt32(NUD_Attacking_Prowess.Value - ((NUD_Attacking_Prowess.Value * 5) / 100))
        ' 5 percent of a whole rating is a multiple of 0.05, so the exact result has at most two
        ' decimal places before rounding. For example, 87 minus 4.35 is 82.65, which rounds to 83.
        Dim Defensive_Prowess As Integer = Convert.ToInt32(NUD_Defensive_Prowess.Value - ((NUD_Defensive_Prowess.Value * 5) / 100))
        ' Among whole ratings up to 99, a result ends in exactly .5 only for 10, 30, 50, 70 and
        ' 90, the only cases where round-half-to-even matters here. 50 gives 47.5, which rounds to
        ' 48.
        Dim Balance As Integer = Convert.ToInt32(NUD_Body_Balance.Value - ((NUD_Body_Balance.Value * 5) / 100))
        Dim Stamina As Integer = Convert.ToInt32(NUD_Stamina.Value - ((NUD_Stamina.Value * 5) / 100))
        Dim Speed As Integer = Convert.ToInt32(NUD_Speed.Value - ((NUD_Speed.Value * 5) / 100))
        Dim Explosive_Power As Integer = Convert.ToInt32(NUD_Explosive_Power.Value - ((NUD_Explosive_Power.Value * 5) / 100))
        Dim Dribbling As Integer = Convert.ToInt32(NUD_Dribbling.Value - ((NUD_Dribbling.Value * 5) / 100))
        Dim Low_Pass As Integer = Convert.ToInt32(NUD_Low_Pass.Value - ((NUD_Low_Pass.Value * 5) / 100))
        Dim Ball_Winning As Integer = Convert.ToInt32(NUD_Ball_Winning.Value - ((NUD_Ball_Winning.Value * 5) / 100))
        Dim Lofted_Pass As Integer = Convert.ToInt32(NUD_Lofted_Pass.Value - ((NUD_Lofted_Pass.Value * 5) / 100))
        Dim Saving As Integer = Convert.ToInt32(NUD_Saving.Value - ((NUD_Saving.Value * 5) / 100))
        Dim Finishing As Integer = Convert.ToInt32(NUD_Finishing.Value - ((NUD_Finishing.Value * 5) / 100))
        Dim Kicking_Power As Integer = Convert.ToInt32(NUD_Kicking_Power.Value - ((NUD_Kicking_Power.Value * 5) / 100))
        Dim Place_Kicking As Integer = Convert.ToInt32(NUD_Place_Kicking.Value - ((NUD_Place_Kicking.Value * 5) / 100))
        Dim Controlled_Spin As Integer = Convert.ToInt32(NUD_Controlled_Spin.Value - ((NUD_Controlled_Spin.Value * 5) / 100))
        Dim Header As Integer = Convert.ToInt32(NUD_Header.Value - ((NUD_Header.Value * 5) / 100))
        Dim Jump As Integer = Convert.ToInt32(NUD_Jump.Value - ((NUD_Jump.Value * 5) / 100))
        Dim Ball_Control As Integer = Convert.ToInt32(NUD_Ball_Control.Value - ((NUD_Ball_Control.Value * 5) / 100))
        Dim Tenacity As Integer = Convert.ToInt32(NUD_Tenacity.Value - ((NUD_Tenacity.Value * 5) / 100))
        ' Worked range for the floor: 42 gives 39.9, rounding to 40, and 43 gives 40.85, rounding
        ' to 41. So every whole-number start of 42 or less ends at 40.
        Dim Goalkeeping As Integer = Convert.ToInt32(NUD_Goalkeeping.Value - ((NUD_Goalkeeping.Value * 5) / 100))
        ' Same floor of 40 as the 10 percent button. 41 gives 38.95, rounded to 39, and is stored
        ' as 40.
        If Attacking_Prowess < 40 Then
            NUD_Attacking_Prowess.Value = 40
        Else
            ' At the top of the range, 99 gives 94.05, stored as 94, so one press lowers the
            ' highest rating by five.
            NUD_Attacking_Prowess.Value = Attacking_Prowess
        End If
        If Defensive_Prowess < 40 Then
            NUD_Defensive_Prowess.Value = 40
        Else
            NUD_Defensive_Prowess.Value = Defensive_Prowess
        End If
        If Balance < 40 Then
            NUD_Body_Balance.Value = 40
        Else
            NUD_Body_Balance.Value = Balance
        End If
        If Stamina < 40 Then
            NUD_Stamina.Value = 40
        Else
            NUD_Stamina.Value = Stamina
        End If
        If Speed < 40 Then
            NUD_Speed.Value = 40
        Else
            NUD_Speed.Value = Speed
        End If
        If Explosive_Power < 40 Then
            NUD_Explosive_Power.Value = 40
        Else
            NUD_Explosive_Power.Value = Explosive_Power
        End If
        If Dribbling < 40 Then
            NUD_Dribbling.Value = 40
        Else
            NUD_Dribbling.Value = Dribbling
        End If
        If Low_Pass < 40 Then
            NUD_Low_Pass.Value = 40
        Else
            NUD_Low_Pass.Value = Low_Pass
        End If
        If Ball_Winning < 40 Then
            NUD_Ball_Winning.Value = 40
        Else
            NUD_Ball_Winning.Value = Ball_Winning
        End If
        If Lofted_Pass < 40 Then
            NUD_Lofted_Pass.Value = 40
        Else
            NUD_Lofted_Pass.Value = Lofted_Pass
        End If
        If Saving < 40 Then
            NUD_Saving.Value = 40
        Else
            NUD_Saving.Value = Saving
        End If
        If Finishing < 40 Then
            NUD_Finishing.Value = 40
        Else
            NUD_Finishing.Value = Finishing
        End If
        If Kicking_Power < 40 Then
            NUD_Kicking_Power.Value = 40
        Else
            NUD_Kicking_Power.Value = Kicking_Power
        End If
        If Place_Kicking < 40 Then
            NUD_Place_Kicking.Value = 40
        Else
            NUD_Place_Kicking.Value = Place_Kicking
        End If
        If Controlled_Spin < 40 Then
            NUD_Controlled_Spin.Value = 40
        Else
            NUD_Controlled_Spin.Value = Controlled_Spin
        End If
        If Header < 40 Then
            NUD_Header.Value = 40
        Else
            NUD_Header.Value = Header
        End If
        If Jump < 40 Then
            NUD_Jump.Value = 40
        Else
            NUD_Jump.Value = Jump
        End If
        If Ball_Control < 40 Then
            NUD_Ball_Control.Value = 40
        Else
            NUD_Ball_Control.Value = Ball_Control
        End If
        If Tenacity < 40 Then
            NUD_Tenacity.Value = 40
        Else
            NUD_Tenacity.Value = Tenacity
        End If
        If Goalkeeping < 40 Then
            NUD_Goalkeeping.Value = 40
        Else
            ' Each press rescales the rounded result of the one before. 99 becomes 94, then 89.3
            ' rounds to 89, then 84.55 rounds to 85, so the steps shrink as the rating falls.
            NUD_Goalkeeping.Value = Goalkeeping
        End If
    End Sub
    'M2
    Private Sub ButtonM2_Click(sender As Object, e As EventArgs) Handles ButtonM2.Click
        ' Lowers every rating by 2 percent, with the same Decimal arithmetic and
        ' round-half-to-even. For ratings under 25, the 2 percent step is below one half, so
        ' rounding gives back the starting value. At 45 the step is 0.9, giving 44.1, which rounds
        ' to 44.
        Dim Attacking_Prowess As Integer = Convert.ToInt32(NUD_Attacking_Prowess.Value - ((NUD_Attacking_Prowess.Value * 2) / 100))
        ' Among whole ratings up to 99, only 25 and 75 produce an exact half. 25 gives 24.5,
        ' rounding down to the even 24, and 75 gives 73.5, rounding up to the even 74.
        Dim Defensive_Prowess As Integer = Convert.ToInt32(NUD_Defensive_Prowess.Value - ((NUD_Defensive_Prowess.Value * 2) / 100))
        Dim Balance As Integer = Convert.ToInt32(NUD_Body_Balance.Value - ((NUD_Body_Balance.Value * 2) / 100))
        Dim Stamina As Integer = Convert.ToInt32(NUD_Stamina.Value - ((NUD_Stamina.Value * 2) / 100))
        Dim Speed As Integer = Convert.ToInt32(NUD_Speed.Value - ((NUD_Speed.Value * 2) / 100))
        Dim Explosive_Power As Integer = Convert.ToInt32(NUD_Explosive_Power.Value - ((NUD_Explosive_Power.Value * 2) / 100))
        Dim Dribbling As Integer = Convert.ToInt32(NUD_Dribbling.Value - ((NUD_Dribbling.Value * 2) / 100))
        Dim Low_Pass As Integer = Convert.ToInt32(NUD_Low_Pass.Value - ((NUD_Low_Pass.Value * 2) / 100))
        Dim Ball_Winning As Integer = Convert.ToInt32(NUD_Ball_Winning.Value - ((NUD_Ball_Winning.Value * 2) / 100))
        Dim Lofted_Pass As Integer = Convert.ToInt32(NUD_Lofted_Pass.Value - ((NUD_Lofted_Pass.Value * 2) / 100))
        Dim Saving As Integer = Convert.ToInt32(NUD_Saving.Value - ((NUD_Saving.Value * 2) / 100))
        Dim Finishing As Integer = Convert.ToInt32(NUD_Finishing.Value - ((NUD_Finishing.Value * 2) / 100))
        Dim Kicking_Power As Integer = Convert.ToInt32(NUD_Kicking_Power.Value - ((NUD_Kicking_Power.Value * 2) / 100))
        Dim Place_Kicking As Integer = Convert.ToInt32(NUD_Place_Kicking.Value - ((NUD_Place_Kicking.Value * 2) / 100))
        Dim Controlled_Spin As Integer = Convert.ToInt32(NUD_Controlled_Spin.Value - ((NUD_Controlled_Spin.Value * 2) / 100))
        Dim Header As Integer = Convert.ToInt32(NUD_Header.Value - ((NUD_Header.Value * 2) / 100))
        Dim Jump As Integer = Convert.ToInt32(NUD_Jump.Value - ((NUD_Jump.Value * 2) / 100))
        Dim Ball_Control As Integer = Convert.ToInt32(NUD_Ball_Control.Value - ((NUD_Ball_Control.Value * 2) / 100))
        Dim Tenacity As Integer = Convert.ToInt32(NUD_Tenacity.Value - ((NUD_Tenacity.Value * 2) / 100))
        ' For whole ratings, one press takes off exactly one point from 25 through 75 and two
        ' points from 76 upward. 76 gives 74.48, rounding to 74, and 99 gives 97.02, rounding to
        ' 97.
        Dim Goalkeeping As Integer = Convert.ToInt32(NUD_Goalkeeping.Value - ((NUD_Goalkeeping.Value * 2) / 100))
        ' Same floor of 40. A rating of 40 gives 39.2, rounded to 39 and stored as 40, and 41
        ' gives 40.18, rounded to 40. A rating at the floor therefore never moves, and anything
        ' below the floor is set to 40.
        If Attacking_Prowess < 40 Then
            NUD_Attacking_Prowess.Value = 40
        Else
            NUD_Attacking_Prowess.Value = Attacking_Prowess
        End If
        If Defensive_Prowess < 40 Then
            NUD_Defensive_Prowess.Value = 40
        Else
            NUD_Defensive_Prowess.Value = Defensive_Prowess
        End If
        If Balance < 40 Then
            NUD_Body_Balance.Value = 40
        Else
            NUD_Body_Balance.Value = Balance
        End If
        If Stamina < 40 Then
            NUD_Stamina.Value = 40
        Else
            NUD_Stamina.Value = Stamina
        End If
        If Speed < 40 Then
            NUD_Speed.Value = 40
        Else
            NUD_Speed.Value = Speed
        End If
        If Explosive_Power < 40 Then
            NUD_Explosive_Power.Value = 40
        Else
            NUD_Explosive_Power.Value = Explosive_Power
        End If
        If Dribbling < 40 Then
            NUD_Dribbling.Value = 40
        Else
            NUD_Dribbling.Value = Dribbling
        End If
        If Low_Pass < 40 Then
            NUD_Low_Pass.Value = 40
        Else
            NUD_Low_Pass.Value = Low_Pass
        End If
        If Ball_Winning < 40 Then
            NUD_Ball_Winning.Value = 40
        Else
            NUD_Ball_Winning.Value = Ball_Winning
        End If
        If Lofted_Pass < 40 Then
            NUD_Lofted_Pass.Value = 40
        Else
            NUD_Lofted_Pass.Value = Lofted_Pass
        End If
        If Saving < 40 Then
            NUD_Saving.Value = 40
        Else
            NUD_Saving.Value = Saving
        End If
        If Finishing < 40 Then
            NUD_Finishing.Value = 40
        Else
            NUD_Finishing.Value = Finishing
        End If
        If Kicking_Power < 40 Then
            NUD_Kicking_Power.Value = 40
        Else
            NUD_Kicking_Power.Value = Kicking_Power
        End If
        If Place_Kicking < 40 Then
            NUD_Place_Kicking.Value = 40
        Else
            NUD_Place_Kicking.Value = Place_Kicking
        End If
        If Controlled_Spin < 40 Then
            NUD_Controlled_Spin.Value = 40
        Else
            NUD_Controlled_Spin.Value = Controlled_Spin
        End If
        If Header < 40 Then
            NUD_Header.Value = 40
        Else
            NUD_Header.Value = Header
        End If
        If Jump < 40 Then
            NUD_Jump.Value = 40
        Else
            NUD_Jump.Value = Jump
        End If
        If Ball_Control < 40 Then
            NUD_Ball_Control.Value = 40
        Else
            NUD_Ball_Control.Value = Ball_Control
        End If
        If Tenacity < 40 Then
            NUD_Tenacity.Value = 40
        Else
            NUD_Tenacity.Value = Tenacity
        End If
        If Goalkeeping < 40 Then
            NUD_Goalkeeping.Value = 40
        Else
            NUD_Goalkeeping.Value = Goalkeeping
        End If
    End Sub
    'P10
    Private Sub ButtonP10_Click(sender As Object, e As EventArgs) Handles ButtonP10.Click
        ' Raises every rating by 10 percent, using the same exact Decimal step and
        ' round-half-to-even as the lowering buttons. 45 plus 4.5 is 49.5 and becomes 50, while 55
        ' plus 5.5 is 60.5 and becomes 60. This button applies no floor, so a rating under 40
        ' stays under 40 unless the increase carries it past.
        Dim Attacking_Prowess As Integer = Convert.ToInt32(NUD_Attacking_Prowess.Value + ((NUD_Attacking_Prowess.Value * 10) / 100))
        ' Among whole ratings, a result ends in exactly .5 only when the rating ends in 5. 65
        ' gives 71.5, rounding up to 72, while 75 gives 82.5, rounding down to the even 82.
        Dim Defensive_Prowess As Integer = Convert.ToInt32(NUD_Defensive_Prowess.Value + ((NUD_Defensive_Prowess.Value * 10) / 100))
        Dim Balance As Integer = Convert.ToInt32(NUD_Body_Balance.Value + ((NUD_Body_Balance.Value * 10) / 100))
        Dim Stamina As Integer = Convert.ToInt32(NUD_Stamina.Value + ((NUD_Stamina.Value * 10) / 100))
        Dim Speed As Integer = Convert.ToInt32(NUD_Speed.Value + ((NUD_Speed.Value * 10) / 100))
        Dim Explosive_Power As Integer = Convert.ToInt32(NUD_Explosive_Power.Value + ((NUD_Explosive_Power.Value * 10) / 100))
        Dim Dribbling As Integer = Convert.ToInt32(NUD_Dribbling.Value + ((NUD_Dribbling.Value * 10) / 100))
        Dim Low_Pass As Integer = Convert.ToInt32(NUD_Low_Pass.Value + ((NUD_Low_Pass.Value * 10) / 100))
        Dim Ball_Winning As Integer = Convert.ToInt32(NUD_Ball_Winning.Value + ((NUD_Ball_Winning.Value * 10) / 100))
        Dim Lofted_Pass As Integer = Convert.ToInt32(NUD_Lofted_Pass.Value + ((NUD_Lofted_Pass.Value * 10) / 100))
        Dim Saving As Integer = Convert.ToInt32(NUD_Saving.Value + ((NUD_Saving.Value * 10) / 100))
        Dim Finishing As Integer = Convert.ToInt32(NUD_Finishing.Value + ((NUD_Finishing.Value * 10) / 100))
        Dim Kicking_Power As Integer = Convert.ToInt32(NUD_Kicking_Power.Value + ((NUD_Kicking_Power.Value * 10) / 100))
        Dim Place_Kicking As Integer = Convert.ToInt32(NUD_Place_Kicking.Value + ((NUD_Place_Kicking.Value * 10) / 100))
        Dim Controlled_Spin As Integer = Convert.ToInt32(NUD_Controlled_Spin.Value + ((NUD_Controlled_Spin.Value * 10) / 100))
        Dim Header As Integer = Convert.ToInt32(NUD_Header.Value + ((NUD_Header.Value * 10) / 100))
        Dim Jump As Integer = Convert.ToInt32(NUD_Jump.Value + ((NUD_Jump.Value * 10) / 100))
        Dim Ball_Control As Integer = Convert.ToInt32(NUD_Ball_Control.Value + ((NUD_Ball_Control.Value * 10) / 100))
        Dim Tenacity As Integer = Convert.ToInt32(NUD_Tenacity.Value + ((NUD_Tenacity.Value * 10) / 100))
        ' This button and the 10 percent lowering button are not inverses. 60 rises to 66, and 66
        ' minus 6.6 is 59.4, which rounds to 59, one below the start.
        Dim Goalkeeping As Integer = Convert.ToInt32(NUD_Goalkeeping.Value + ((NUD_Goalkeeping.Value * 10) / 100))
        ' Ceiling of 99, which the Value setter also requires to lie inside the control's range.
        ' Any rating of 91 or more lands above it (91 gives 100.1, rounded to 100) and is stored
        ' as 99. A rating of 90 gives exactly 99 and 89 gives 97.9, stored as 98.
        If Attacking_Prowess > 99 Then
            ' The ceiling here mirrors the floor of 40 in the lowering buttons. No floor test is
            ' made, because adding a non-negative share never lowers a non-negative rating.
            NUD_Attacking_Prowess.Value = 99
        Else
            ' Worked values below 40: 36 gives 39.6, rounding to 40, while 35 gives 38.5, rounding
            ' to the even 38.
            NUD_Attacking_Prowess.Value = Attacking_Prowess
        End If
        If Defensive_Prowess > 99 Then
            NUD_Defensive_Prowess.Value = 99
        Else
            NUD_Defensive_Prowess.Value = Defensive_Prowess
        End If
        If Balance > 99 Then
            NUD_Body_Balance.Value = 99
        Else
            NUD_Body_Balance.Value = Balance
        End If
        If Stamina > 99 Then
            NUD_Stamina.Value = 99
        Else
            NUD_Stamina.Value = Stamina
        End If
        If Speed > 99 Then
            NUD_Speed.Value = 99
        Else
            NUD_Speed.Value = Speed
        End If
        If Explosive_Power > 99 Then
            NUD_Explosive_Power.Value = 99
        Else
            NUD_Explosive_Power.Value = Explosive_Power
        End If
        If Dribbling > 99 Then
            NUD_Dribbling.Value = 99
        Else
            NUD_Dribbling.Value = Dribbling
        End If
        If Low_Pass > 99 Then
            NUD_Low_Pass.Value = 99
        Else
            NUD_Low_Pass.Value = Low_Pass
        End If
        If Ball_Winning > 99 Then
            NUD_Ball_Winning.Value = 99
        Else
            NUD_Ball_Winning.Value = Ball_Winning
        End If
        If Lofted_Pass > 99 Then
            NUD_Lofted_Pass.Value = 99
        Else
            NUD_Lofted_Pass.Value = Lofted_Pass
        End If
        If Saving > 99 Then
            NUD_Saving.Value = 99
        Else
            NUD_Saving.Value = Saving
        End If
        If Finishing > 99 Then
            NUD_Finishing.Value = 99
        Else
            NUD_Finishing.Value = Finishing
        End If
        If Kicking_Power > 99 Then
            NUD_Kicking_Power.Value = 99
        Else
            NUD_Kicking_Power.Value = Kicking_Power
        End If
        If Place_Kicking > 99 Then
            NUD_Place_Kicking.Value = 99
        Else
            NUD_Place_Kicking.Value = Place_Kicking
        End If
        If Controlled_Spin > 99 Then
            NUD_Controlled_Spin.Value = 99
        Else
            NUD_Controlled_Spin.Value = Controlled_Spin
        End If
        If Header > 99 Then
            NUD_Header.Value = 99
        Else
            NUD_Header.Value = Header
        End If
        If Jump > 99 Then
            NUD_Jump.Value = 99
        Else
            NUD_Jump.Value = Jump
        End If
        If Ball_Control > 99 Then
            NUD_Ball_Control.Value = 99
        Else
            NUD_Ball_Control.Value = Ball_Control
        End If
        If Tenacity > 99 Then
            NUD_Tenacity.Value = 99
        Else
            NUD_Tenacity.Value = Tenacity
        End If
        If Goalkeeping > 99 Then
            NUD_Goalkeeping.Value = 99
        Else
            ' A rating already at 99 gives 108.9, rounded to 109 and stored as 99, so the top
            ' rating never moves under this button.
            NUD_Goalkeeping.Value = Goalkeeping
        End If
    End Sub
End Class
