' Adjusts the twenty player-attribute NumericUpDown controls on this form in place when one of
' four buttons is clicked: raise every attribute by 5 %, raise it by 2 %, add the amount in
' NUD_StatsIndiv, or subtract that amount. Each handler works in two phases. It first computes all
' twenty new values into Integer locals from the controls' current values, then writes each one
' back. The three raising handlers clamp each result to at most 99, and the lowering handler
' clamps it to at least 40. The handlers share no fields, only the controls themselves, so
' repeated clicks compound: 80 becomes 84 after one 5 % click and 88 after a second, and no
' handler needs another to run first.
Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

#Region "Players Options Modif"

    'Pour augmenter toutes les stats du joueur de 5 % (max 99):
    Private Sub ButtonP5_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles ButtonP5.Click


        ' NumericUpDown.Value is a Decimal, so Value * 5 / 100 is computed exactly in Decimal, and
        ' the sum becomes an Integer only on assignment. That implicit conversion rounds to the
        ' nearest whole number, with halves going to the even neighbour. Worked values: 80 gives
        ' 80 + 4 = 84; 70 gives 73.5, stored as 74; 50 gives 52.5, stored as 52. A stat of 10
        ' gives 10.5, rounded to the even 10, so stats of 10 or less never move with this button.
        Dim attacking_prowess As Integer = NUD_Attacking_Prowess.Value + ((NUD_Attacking_Prowess.Value * 5) / 100)
        Dim defensive_prowess As Integer = NUD_Defensive_Prowess.Value + ((NUD_Defensive_Prowess.Value * 5) / 100)
        Dim body_balance As Integer = NUD_Body_Balance.Value + ((NUD_Body_Balance.Value * 5) / 100)
        Dim stamina As Integer = NUD_Stamina.Value + ((NUD_Stamina.Value * 5) / 100)
        Dim speed As Integer = NUD_Speed.Value + ((NUD_Speed.Value * 5) / 100)
        Dim explosive_power As Integer = NUD_Explosive_Power.Value + ((NUD_Explosive_Power.Value * 5) / 100)
        Dim dribbling As Integer = NUD_Dribbling.Value + ((NUD_Dribbling.Value * 5) / 100)
        Dim low_pass As Integer = NUD_Low_Pass.Value + ((NUD_Low_Pass.Value * 5) / 100)
        Dim ball_winning As Integer = NUD_Ball_Winning.Value + ((NUD_Ball_Winning.Value * 5) / 100)
        Dim lofted_pass As Integer = NUD_Lofted_Pass.Value + ((NUD_Lofted_Pass.Value * 5) / 100)
        Dim saving As Integer = NUD_Saving.Value + ((NUD_Saving.Value * 5) / 100)
        Dim finishing As Integer = NUD_Finishing.Value + ((NUD_Finishing.Value * 5) / 100)
        Dim kicking_power As Integer = NUD_Kicking_Power.Value + ((NUD_Kicking_Power.Value * 5) / 100)
        ' The local keeps the spelling palce_kicking but is read from and written back to
        ' NUD_Place_Kicking only; the other three handlers use the same local name for the same
        ' control.
        Dim palce_kicking As Integer = NUD_Place_Kicking.Value + ((NUD_Place_Kicking.Value * 5) / 100)
        Dim controlled_spin As Integer = NUD_Controlled_Spin.Value + ((NUD_Controlled_Spin.Value * 5) / 100)
        Dim header As Integer = NUD_Header.Value + ((NUD_Header.Value * 5) / 100)
        Dim jump As Integer = NUD_Jump.Value + ((NUD_Jump.Value * 5) / 100)
        Dim ball_control As Integer = NUD_Ball_Control.Value + ((NUD_Ball_Control.Value * 5) / 100)
        Dim tenacity As Integer = NUD_Tenacity.Value + ((NUD_Tenacity.Value * 5) / 100)
        ' All twenty locals are filled before any control is written, so every new value derives
        ' from the figures shown when the button was clicked. Each stat reads only its own
        ' control, so one stat's result never depends on another's.
        Dim goalkeeping As Integer = NUD_Goalkeeping.Value + ((NUD_Goalkeeping.Value * 5) / 100)

        'Attacking Prowess:
        If attacking_prowess > 99 Then
            ' The cap applies after rounding. 95 gives 99.75, stored as 100, which is over 99 and
            ' is replaced by 99; a stat of 99 computes 104 and stays at 99. Assigning a different
            ' Value raises that control's ValueChanged event, so any handler attached to it runs
            ' once for each stat that actually changes.
            NUD_Attacking_Prowess.Value = 99
        Else
            ' A value of 99 or less is written as computed; the Integer widens back to Decimal
            ' without further rounding on the way into the control.
            NUD_Attacking_Prowess.Value = attacking_prowess
        End If

        'Defensive Prowess:
        If defensive_prowess > 99 Then
            NUD_Defensive_Prowess.Value = 99
        Else
            NUD_Defensive_Prowess.Value = defensive_prowess
        End If

        'Body Balance:
        If body_balance > 99 Then
            NUD_Body_Balance.Value = 99
        Else
            NUD_Body_Balance.Value = body_balance
        End If

        'Stamina:
        If stamina > 99 Then
            NUD_Stamina.Value = 99
        Else
            NUD_Stamina.Value = stamina
        End If

        'Speed:
        If speed > 99 Then
            NUD_Speed.Value = 99
        Else
            NUD_Speed.Value = speed
        End If

        'Explosive Power:
        If explosive_power > 99 Then
            NUD_Explosive_Power.Value = 99
        Else
            NUD_Explosive_Power.Value = explosive_power
        End If

        'Dribbling:
        If dribbling > 99 Then
            NUD_Dribbling.Value = 99
        Else
            NUD_Dribbling.Value = dribbling
        End If

        'Low Pass:
        If low_pass > 99 Then
            NUD_Low_Pass.Value = 99
        Else
            NUD_Low_Pass.Value = low_pass
        End If

        'Ball Winning:
        If ball_winning > 99 Then
            NUD_Ball_Winning.Value = 99
        Else
            NUD_Ball_Winning.Value = ball_winning
        End If

        'Lofted Pass:
        If lofted_pass > 99 Then
            NUD_Lofted_Pass.Value = 99
        Else
            NUD_Lofted_Pass.Value = lofted_pass
        End If

        'Saving:
        If saving > 99 Then
            NUD_Saving.Value = 99
        Else
            NUD_Saving.Value = saving
        End If

        'Finishing:
        If finishing > 99 Then
            NUD_Finishing.Value = 99
        Else
            NUD_Finishing.Value = finishing
        End If

        'Kicking Power:
        If kicking_power > 99 Then
            NUD_Kicking_Power.Value = 99
        Else
            NUD_Kicking_Power.Value = kicking_power
        End If

        'Palce Kicking:
        If palce_kicking > 99 Then
            NUD_Place_Kicking.Value = 99
        Else
            NUD_Place_Kicking.Value = palce_kicking
        End If

        'Controlled Spin:
        If controlled_spin > 99 Then
            NUD_Controlled_Spin.Value = 99
        Else
            NUD_Controlled_Spin.Value = controlled_spin
        End If

        'Header:
        If header > 99 Then
            NUD_Header.Value = 99
        Else
            NUD_Header.Value = header
        End If

        'Jump:
        If jump > 99 Then
            NUD_Jump.Value = 99
        Else
            NUD_Jump.Value = jump
        End If

        'Ball Control:
        If ball_control > 99 Then
            NUD_Ball_Control.Value = 99
        Else
            NUD_Ball_Control.Value = ball_control
        End If

        'Tenacity:
        If tenacity > 99 Then
            NUD_Tenacity.Value = 99
        Else
            NUD_Tenacity.Value = tenacity
        End If

        'Goalkeeping:
        If goalkeeping > 99 Then
            NUD_Goalkeeping.Value = 99
        Else
            ' Goalkeeping is the last of the twenty stats, and all four handlers list them in the
            ' same order. Adding an attribute control means extending both the computation block
            ' and this write-back sequence, and making the same pair of edits in each of the other
            ' three handlers.
            NUD_Goalkeeping.Value = goalkeeping
        End If

    End Sub

    'Pour augmenter toutes les stats du joueur de 2 % (max 99):
    Private Sub ButtonP2_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles ButtonP2.Click


        ' Uses the same Decimal arithmetic as the 5 % handler with a factor of 2. A stat gains
        ' nothing until Value * 0.02 reaches one half: 24 gives 24.48, stored as 24; 25 gives
        ' 25.5, rounded to the even 26. Further up, 75 gives 76.5, rounded to the even 76, and 80
        ' gives 81.6, stored as 82.
        Dim attacking_prowess As Integer = NUD_Attacking_Prowess.Value + ((NUD_Attacking_Prowess.Value * 2) / 100)
        Dim defensive_prowess As Integer = NUD_Defensive_Prowess.Value + ((NUD_Defensive_Prowess.Value * 2) / 100)
        Dim body_balance As Integer = NUD_Body_Balance.Value + ((NUD_Body_Balance.Value * 2) / 100)
        Dim stamina As Integer = NUD_Stamina.Value + ((NUD_Stamina.Value * 2) / 100)
        Dim speed As Integer = NUD_Speed.Value + ((NUD_Speed.Value * 2) / 100)
        Dim explosive_power As Integer = NUD_Explosive_Power.Value + ((NUD_Explosive_Power.Value * 2) / 100)
        Dim dribbling As Integer = NUD_Dribbling.Value + ((NUD_Dribbling.Value * 2) / 100)
        Dim low_pass As Integer = NUD_Low_Pass.Value + ((NUD_Low_Pass.Value * 2) / 100)
        Dim ball_winning As Integer = NUD_Ball_Winning.Value + ((NUD_Ball_Winning.Value * 2) / 100)
        Dim lofted_pass As Integer = NUD_Lofted_Pass.Value + ((NUD_Lofted_Pass.Value * 2) / 100)
        Dim saving As Integer = NUD_Saving.Value + ((NUD_Saving.Value * 2) / 100)
        Dim finishing As Integer = NUD_Finishing.Value + ((NUD_Finishing.Value * 2) / 100)
        Dim kicking_power As Integer = NUD_Kicking_Power.Value + ((NUD_Kicking_Power.Value * 2) / 100)
        Dim palce_kicking As Integer = NUD_Place_Kicking.Value + ((NUD_Place_Kicking.Value * 2) / 100)
        Dim controlled_spin As Integer = NUD_Controlled_Spin.Value + ((NUD_Controlled_Spin.Value * 2) / 100)
        Dim header As Integer = NUD_Header.Value + ((NUD_Header.Value * 2) / 100)
        Dim jump As Integer = NUD_Jump.Value + ((NUD_Jump.Value * 2) / 100)
        Dim ball_control As Integer = NUD_Ball_Control.Value + ((NUD_Ball_Control.Value * 2) / 100)
        Dim tenacity As Integer = NUD_Tenacity.Value + ((NUD_Tenacity.Value * 2) / 100)
        ' As in the 5 % handler, every local is computed before any control changes. Two percent
        ' of 99 is 1.98, so for stats up to 99 one click adds at most two points: 99 gives 100.98,
        ' rounded to 101 and then capped.
        Dim goalkeeping As Integer = NUD_Goalkeeping.Value + ((NUD_Goalkeeping.Value * 2) / 100)

        'Attacking Prowess:
        If attacking_prowess > 99 Then
            ' The cap is reached from 98 upward. 97 gives 98.94, stored as 99; 98 gives 99.96,
            ' rounded to 100 and then replaced by 99.
            NUD_Attacking_Prowess.Value = 99
        Else
            NUD_Attacking_Prowess.Value = attacking_prowess
        End If

        'Defensive Prowess:
        If defensive_prowess > 99 Then
            NUD_Defensive_Prowess.Value = 99
        Else
            NUD_Defensive_Prowess.Value = defensive_prowess
        End If

        'Body Balance:
        If body_balance > 99 Then
            NUD_Body_Balance.Value = 99
        Else
            NUD_Body_Balance.Value = body_balance
        End If

        'Stamina:
        If stamina > 99 Then
            NUD_Stamina.Value = 99
        Else
            NUD_Stamina.Value = stamina
        End If

        'Speed:
        If speed > 99 Then
            NUD_Speed.Value = 99
        Else
            NUD_Speed.Value = speed
        End If

        'Explosive Power:
        If explosive_power > 99 Then
            NUD_Explosive_Power.Value = 99
        Else
            NUD_Explosive_Power.Value = explosive_power
        End If

        'Dribbling:
        If dribbling > 99 Then
            NUD_Dribbling.Value = 99
        Else
            NUD_Dribbling.Value = dribbling
        End If

        'Low Pass:
        If low_pass > 99 Then
            NUD_Low_Pass.Value = 99
        Else
            NUD_Low_Pass.Value = low_pass
        End If

        'Ball Winning:
        If ball_winning > 99 Then
            NUD_Ball_Winning.Value = 99
        Else
            NUD_Ball_Winning.Value = ball_winning
        End If

        'Lofted Pass:
        If lofted_pass > 99 Then
            NUD_Lofted_Pass.Value = 99
        Else
            NUD_Lofted_Pass.Value = lofted_pass
        End If

        'Saving:
        If saving > 99 Then
            NUD_Saving.Value = 99
        Else
            NUD_Saving.Value = saving
        End If

        'Finishing:
        If finishing > 99 Then
            NUD_Finishing.Value = 99
        Else
            NUD_Finishing.Value = finishing
        End If

        'Kicking Power:
        If kicking_power > 99 Then
            NUD_Kicking_Power.Value = 99
        Else
            NUD_Kicking_Power.Value = kicking_power
        End If

        'Palce Kicking:
        If palce_kicking > 99 Then
            NUD_Place_Kicking.Value = 99
        Else
            NUD_Place_Kicking.Value = palce_kicking
        End If

        'Controlled Spin:
        If controlled_spin > 99 Then
            NUD_Controlled_Spin.Value = 99
        Else
            NUD_Controlled_Spin.Value = controlled_spin
        End If

        'Header:
        If header > 99 Then
            NUD_Header.Value = 99
        Else
            NUD_Header.Value = header
        End If

        'Jump:
        If jump > 99 Then
            NUD_Jump.Value = 99
        Else
            NUD_Jump.Value = jump
        End If

        'Ball Control:
        If ball_control > 99 Then
            NUD_Ball_Control.Value = 99
        Else
            NUD_Ball_Control.Value = ball_control
        End If

        'Tenacity:
        If tenacity > 99 Then
            NUD_Tenacity.Value = 99
        Else
            NUD_Tenacity.Value = tenacity
        End If

        'Goalkeeping:
        If goalkeeping > 99 Then
            NUD_Goalkeeping.Value = 99
        Else
            ' Goalkeeping closes the list here too. The 5 % and 2 % handlers differ only in the
            ' factor, so any change to the rounding or the cap has to be made in both.
            NUD_Goalkeeping.Value = goalkeeping
        End If

    End Sub

    'Pour appliquer toutes les op+ aux stats du joueurs:
    Private Sub Button_Plus_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles Button_Plus.Click
        ' Adds the single amount held in NUD_StatsIndiv to every stat. That control is read again
        ' on each of the twenty lines, but none of these lines writes it, so all stats receive the
        ' same offset, added as a plain amount rather than a percentage.
        Dim attacking_prowess As Integer = NUD_Attacking_Prowess.Value + NUD_StatsIndiv.Value
        Dim defensive_prowess As Integer = NUD_Defensive_Prowess.Value + NUD_StatsIndiv.Value
        Dim body_balance As Integer = NUD_Body_Balance.Value + NUD_StatsIndiv.Value
        Dim stamina As Integer = NUD_Stamina.Value + NUD_StatsIndiv.Value
        Dim speed As Integer = NUD_Speed.Value + NUD_StatsIndiv.Value
        Dim explosive_power As Integer = NUD_Explosive_Power.Value + NUD_StatsIndiv.Value
        Dim dribbling As Integer = NUD_Dribbling.Value + NUD_StatsIndiv.Value
        Dim low_pass As Integer = NUD_Low_Pass.Value + NUD_StatsIndiv.Value
        Dim ball_winning As Integer = NUD_Ball_Winning.Value + NUD_StatsIndiv.Value
        Dim lofted_pass As Integer = NUD_Lofted_Pass.Value + NUD_StatsIndiv.Value
        Dim saving As Integer = NUD_Saving.Value + NUD_StatsIndiv.Value
        Dim finishing As Integer = NUD_Finishing.Value + NUD_StatsIndiv.Value
        Dim kicking_power As Integer = NUD_Kicking_Power.Value + NUD_StatsIndiv.Value
        Dim palce_kicking As Integer = NUD_Place_Kicking.Value + NUD_StatsIndiv.Value
        Dim controlled_spin As Integer = NUD_Controlled_Spin.Value + NUD_StatsIndiv.Value
        Dim header As Integer = NUD_Header.Value + NUD_StatsIndiv.Value
        Dim jump As Integer = NUD_Jump.Value + NUD_StatsIndiv.Value
        Dim ball_control As Integer = NUD_Ball_Control.Value + NUD_StatsIndiv.Value
        Dim tenacity As Integer = NUD_Tenacity.Value + NUD_StatsIndiv.Value
        ' With NUD_StatsIndiv at 0, each computed value equals the current one, and the write-back
        ' below leaves stats of 99 or less as they were.
        Dim goalkeeping As Integer = NUD_Goalkeeping.Value + NUD_StatsIndiv.Value

        'Attacking Prowess:
        If attacking_prowess > 99 Then
            ' Example: with NUD_StatsIndiv at 7, a stat of 95 computes 102 and is written as 99,
            ' while 80 becomes 87; only the upper bound is checked in this handler.
            NUD_Attacking_Prowess.Value = 99
        Else
            NUD_Attacking_Prowess.Value = attacking_prowess
        End If

        'Defensive Prowess:
        If defensive_prowess > 99 Then
            NUD_Defensive_Prowess.Value = 99
        Else
            NUD_Defensive_Prowess.Value = defensive_prowess
        End If

        'Body Balance:
        If body_balance > 99 Then
            NUD_Body_Balance.Value = 99
        Else
            NUD_Body_Balance.Value = body_balance
        End If

        'Stamina:
        If stamina > 99 Then
            NUD_Stamina.Value = 99
        Else
            NUD_Stamina.Value = stamina
        End If

        'Speed:
        If speed > 99 Then
            NUD_Speed.Value = 99
        Else
            NUD_Speed.Value = speed
        End If

        'Explosive Power:
        If explosive_power > 99 Then
            NUD_Explosive_Power.Value = 99
        Else
            NUD_Explosive_Power.Value = explosive_power
        End If

        'Dribbling:
        If dribbling > 99 Then
            NUD_Dribbling.Value = 99
        Else
            NUD_Dribbling.Value = dribbling
        End If

        'Low Pass:
        If low_pass > 99 Then
            NUD_Low_Pass.Value = 99
        Else
            NUD_Low_Pass.Value = low_pass
        End If

        'Ball Winning:
        If ball_winning > 99 Then
            NUD_Ball_Winning.Value = 99
        Else
            NUD_Ball_Winning.Value = ball_winning
        End If

        'Lofted Pass:
        If lofted_pass > 99 Then
            NUD_Lofted_Pass.Value = 99
        Else
            NUD_Lofted_Pass.Value = lofted_pass
        End If

        'Saving:
        If saving > 99 Then
            NUD_Saving.Value = 99
        Else
            NUD_Saving.Value = saving
        End If

        'Finishing:
        If finishing > 99 Then
            NUD_Finishing.Value = 99
        Else
            NUD_Finishing.Value = finishing
        End If

        'Kicking Power:
        If kicking_power > 99 Then
            NUD_Kicking_Power.Value = 99
        Else
            NUD_Kicking_Power.Value = kicking_power
        End If

        'Palce Kicking:
        If palce_kicking > 99 Then
            NUD_Place_Kicking.Value = 99
        Else
            NUD_Place_Kicking.Value = palce_kicking
        End If

        'Controlled Spin:
        If controlled_spin > 99 Then
            NUD_Controlled_Spin.Value = 99
        Else
            NUD_Controlled_Spin.Value = controlled_spin
        End If

        'Header:
        If header > 99 Then
            NUD_Header.Value = 99
        Else
            NUD_Header.Value = header
        End If

        'Jump:
        If jump > 99 Then
            NUD_Jump.Value = 99
        Else
            NUD_Jump.Value = jump
        End If

        'Ball Control:
        If ball_control > 99 Then
            NUD_Ball_Control.Value = 99
        Else
            NUD_Ball_Control.Value = ball_control
        End If

        'Tenacity:
        If tenacity > 99 Then
            NUD_Tenacity.Value = 99
        Else
            NUD_Tenacity.Value = tenacity
        End If

        'Goalkeeping:
        If goalkeeping > 99 Then
            NUD_Goalkeeping.Value = 99
        Else
            ' This handler and the one below use the same NUD_StatsIndiv amount, but they do not
            ' undo each other near the bounds. With an amount of 10, 95 goes up to 99 and then
            ' down to 89, not back to 95.
            NUD_Goalkeeping.Value = goalkeeping
        End If

    End Sub

    'Pour retirer toutes les op- aux stats du joueurs:
    Private Sub Button_Moins_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles Button_Moins.Click
        ' Subtracts the NUD_StatsIndiv amount from every stat, again computing all twenty results
        ' before writing any of them.
        Dim attacking_prowess As Integer = NUD_Attacking_Prowess.Value - NUD_StatsIndiv.Value
        Dim defensive_prowess As Integer = NUD_Defensive_Prowess.Value - NUD_StatsIndiv.Value
        Dim body_balance As Integer = NUD_Body_Balance.Value - NUD_StatsIndiv.Value
        Dim stamina As Integer = NUD_Stamina.Value - NUD_StatsIndiv.Value
        Dim speed As Integer = NUD_Speed.Value - NUD_StatsIndiv.Value
        Dim explosive_power As Integer = NUD_Explosive_Power.Value - NUD_StatsIndiv.Value
        Dim dribbling As Integer = NUD_Dribbling.Value - NUD_StatsIndiv.Value
        Dim low_pass As Integer = NUD_Low_Pass.Value - NUD_StatsIndiv.Value
        Dim ball_winning As Integer = NUD_Ball_Winning.Value - NUD_StatsIndiv.Value
        Dim lofted_pass As Integer = NUD_Lofted_Pass.Value - NUD_StatsIndiv.Value
        Dim saving As Integer = NUD_Saving.Value - NUD_StatsIndiv.Value
        Dim finishing As Integer = NUD_Finishing.Value - NUD_StatsIndiv.Value
        Dim kicking_power As Integer = NUD_Kicking_Power.Value - NUD_StatsIndiv.Value
        Dim palce_kicking As Integer = NUD_Place_Kicking.Value - NUD_StatsIndiv.Value
        Dim controlled_spin As Integer = NUD_Controlled_Spin.Value - NUD_StatsIndiv.Value
        Dim header As Integer = NUD_Header.Value - NUD_StatsIndiv.Value
        Dim jump As Integer = NUD_Jump.Value - NUD_StatsIndiv.Value
        Dim ball_control As Integer = NUD_Ball_Control.Value - NUD_StatsIndiv.Value
        Dim tenacity As Integer = NUD_Tenacity.Value - NUD_StatsIndiv.Value
        ' A local can hold a negative result, for example 5 minus 10 gives -5. Such a value never
        ' reaches a control, because the checks below replace anything under 40 with 40.
        Dim goalkeeping As Integer = NUD_Goalkeeping.Value - NUD_StatsIndiv.Value

        'Attacking Prowess:
        If attacking_prowess < 40 Then
            ' The bound here is a floor of 40 rather than a cap of 99. With NUD_StatsIndiv at 10,
            ' 45 computes 35 and is written as 40, and 60 becomes 50. A stat already below 40, say
            ' 30, computes 20 and is set to 40, so it ends up higher than before the click.
            NUD_Attacking_Prowess.Value = 40
        Else
            NUD_Attacking_Prowess.Value = attacking_prowess
        End If

        'Defensive Prowess:
        If defensive_prowess < 40 Then
            NUD_Defensive_Prowess.Value = 40
        Else
            NUD_Defensive_Prowess.Value = defensive_prowess
        End If

        'Body Balance:
        If body_balance < 40 Then
            NUD_Body_Balance.Value = 40
        Else
            NUD_Body_Balance.Value = body_balance
        End If

        'Stamina:
        If stamina < 40 Then
            NUD_Stamina.Value = 40
        Else
            NUD_Stamina.Value = stamina
        End If

        'Speed:
        If speed < 40 Then
            NUD_Speed.Value = 40
        Else
            NUD_Speed.Value = speed
        End If

        'Explosive Power:
        If explosive_power < 40 Then
            NUD_Explosive_Power.Value = 40
        Else
            NUD_Explosive_Power.Value = explosive_power
        End If

        'Dribbling:
        If dribbling < 40 Then
            NUD_Dribbling.Value = 40
        Else
            NUD_Dribbling.Value = dribbling
        End If

        'Low Pass:
        If low_pass < 40 Then
            NUD_Low_Pass.Value = 40
        Else
            NUD_Low_Pass.Value = low_pass
        End If

        'Ball Winning:
        If ball_winning < 40 Then
            NUD_Ball_Winning.Value = 40
        Else
            NUD_Ball_Winning.Value = ball_winning
        End If

        'Lofted Pass:
        If lofted_pass < 40 Then
            NUD_Lofted_Pass.Value = 40
        Else
            NUD_Lofted_Pass.Value = lofted_pass
        End If

        'Saving:
        If saving < 40 Then
            NUD_Saving.Value = 40
        Else
            NUD_Saving.Value = saving
        End If

        'Finishing:
        If finishing < 40 Then
            NUD_Finishing.Value = 40
        Else
            NUD_Finishing.Value = finishing
        End If

        'Kicking Power:
        If kicking_power < 40 Then
            NUD_Kicking_Power.Value = 40
        Else
            NUD_Kicking_Power.Value = kicking_power
        End If

        'Palce Kicking:
        If palce_kicking < 40 Then
            NUD_Place_Kicking.Value = 40
        Else
            NUD_Place_Kicking.Value = palce_kicking
        End If

        'Controlled Spin:
        If controlled_spin < 40 Then
            NUD_Controlled_Spin.Value = 40
        Else
            NUD_Controlled_Spin.Value = controlled_spin
        End If

        'Header:
        If header < 40 Then
            NUD_Header.Value = 40
        Else
            NUD_Header.Value = header
        End If

        'Jump:
        If jump < 40 Then
            NUD_Jump.Value = 40
        Else
            NUD_Jump.Value = jump
        End If

        'Ball Control:
        If ball_control < 40 Then
            NUD_Ball_Control.Value = 40
        Else
            NUD_Ball_Control.Value = ball_control
        End If

        'Tenacity:
        If tenacity < 40 Then
            NUD_Tenacity.Value = 40
        Else
            NUD_Tenacity.Value = tenacity
        End If

        'Goalkeeping:
        If goalkeeping < 40 Then
            NUD_Goalkeeping.Value = 40
        Else
            ' Only the floor of 40 is enforced in this handler, so each stat is written as its
            ' value minus the amount whenever that difference is 40 or more.
            NUD_Goalkeeping.Value = goalkeeping
        End If

    End Sub

#End Region


End Class
