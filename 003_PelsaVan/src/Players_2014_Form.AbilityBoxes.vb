' Keeps sixteen ability fields of the form in step with their NumericUpDown editors, and colours
' each editor according to where its value falls. Every ValueChanged handler follows the same
' path: it reads the control's Value, copies it into the field of the same name (any value from 0
' to 39 is raised to 40), sets the control's BackColor from a fixed band table, then calls
' Afficher_Radar. The fields are only written in this file, and Afficher_Radar runs after every
' write whatever branch was taken. The sixteen bodies are copies of one another, so any change to
' the bands or the floor of 40 must be repeated in each handler to keep the editors consistent.
Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

    '=============================================================================================================================================================
    '================================================================== Déclaration des variables ================================================================
    '=============================================================================================================================================================

    '_____

    '=============================================================================================================================================================
    '================================================================== Déclaration des variables ================================================================
    '=============================================================================================================================================================


    Private Sub NUD_Low_Pass_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD_Low_Pass.ValueChanged

        ' Each Case range is inclusive at both ends: 0-39 and 40-74 are white, 75-79 GreenYellow,
        ' 80-89 Yellow, 90-94 Orange and 95-99 Red. A value that matches no range runs no branch,
        ' so the field and the colour keep their previous state. Examples are 100, a negative
        ' number, or a fraction such as 74.5 lying between two ranges.
        Select Case NUD_Low_Pass.Value
            Case 0 To 39
                ' The floor applies only to the field and not to the control. For an input of 25
                ' the control keeps showing 25 while Low_Pass holds 40, so the two agree only from
                ' 40 upward.
                Low_Pass = 40
                NUD_Low_Pass.BackColor = Color.White
            Case 40 To 74
                Low_Pass = NUD_Low_Pass.Value
                NUD_Low_Pass.BackColor = Color.White
            Case 75 To 79
                Low_Pass = NUD_Low_Pass.Value
                NUD_Low_Pass.BackColor = Color.GreenYellow
            Case 80 To 89
                Low_Pass = NUD_Low_Pass.Value
                NUD_Low_Pass.BackColor = Color.Yellow
            Case 90 To 94
                Low_Pass = NUD_Low_Pass.Value
                NUD_Low_Pass.BackColor = Color.Orange
            Case 95 To 99
                Low_Pass = NUD_Low_Pass.Value
                NUD_Low_Pass.BackColor = Color.Red
        End Select
        ' This call sits after End Select rather than inside a branch, so it runs even when no
        ' range matched. The field is assigned before the call, so anything Afficher_Radar reads
        ' from Low_Pass is already current.
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Same table and floor as the Low_Pass handler, applied to Lofted_Pass. For example, 74 stores
    ''' 74 and stays white, while 75 stores 75 and turns GreenYellow.
    ''' </summary>
    Private Sub NUD_Lofted_Pass_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD_Lofted_Pass.ValueChanged

        Select Case NUD_Lofted_Pass.Value
            Case 0 To 39
                ' Even an input of 0 lands here, so this handler never leaves Lofted_Pass below
                ' 40.
                Lofted_Pass = 40
                NUD_Lofted_Pass.BackColor = Color.White
            Case 40 To 74
                Lofted_Pass = NUD_Lofted_Pass.Value
                NUD_Lofted_Pass.BackColor = Color.White
            Case 75 To 79
                Lofted_Pass = NUD_Lofted_Pass.Value
                NUD_Lofted_Pass.BackColor = Color.GreenYellow
            Case 80 To 89
                Lofted_Pass = NUD_Lofted_Pass.Value
                NUD_Lofted_Pass.BackColor = Color.Yellow
            Case 90 To 94
                Lofted_Pass = NUD_Lofted_Pass.Value
                NUD_Lofted_Pass.BackColor = Color.Orange
            Case 95 To 99
                Lofted_Pass = NUD_Lofted_Pass.Value
                NUD_Lofted_Pass.BackColor = Color.Red
        End Select
        ' ValueChanged also fires when code assigns Value, not only when the user edits it.
        ' Filling all sixteen controls one after another therefore calls Afficher_Radar sixteen
        ' times.
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Because the boundaries are inclusive, 89 is Yellow and 90 is Orange. Finishing stores the
    ''' typed number in both cases, since only the 0-39 range substitutes 40.
    ''' </summary>
    Private Sub NUD_Finishing_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD_Finishing.ValueChanged

        Select Case NUD_Finishing.Value
            Case 0 To 39
                ' The value 40 is a literal rather than the control's value, so Finishing and
                ' NUD_Finishing.Value differ for any input from 0 to 39.
                Finishing = 40
                NUD_Finishing.BackColor = Color.White
            Case 40 To 74
                Finishing = NUD_Finishing.Value
                NUD_Finishing.BackColor = Color.White
            Case 75 To 79
                Finishing = NUD_Finishing.Value
                NUD_Finishing.BackColor = Color.GreenYellow
            Case 80 To 89
                Finishing = NUD_Finishing.Value
                NUD_Finishing.BackColor = Color.Yellow
            Case 90 To 94
                Finishing = NUD_Finishing.Value
                NUD_Finishing.BackColor = Color.Orange
            Case 95 To 99
                Finishing = NUD_Finishing.Value
                NUD_Finishing.BackColor = Color.Red
        End Select
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Only the field is clamped, never the control. Code that later reads NUD_Place_Kicking.Value
    ''' can therefore see a number below the stored Place_Kicking, for example 12 against 40.
    ''' </summary>
    Private Sub NUD_Place_Kicking_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD_Place_Kicking.ValueChanged

        Select Case NUD_Place_Kicking.Value
            Case 0 To 39
                Place_Kicking = 40
                NUD_Place_Kicking.BackColor = Color.White
            Case 40 To 74
                Place_Kicking = NUD_Place_Kicking.Value
                NUD_Place_Kicking.BackColor = Color.White
            Case 75 To 79
                Place_Kicking = NUD_Place_Kicking.Value
                NUD_Place_Kicking.BackColor = Color.GreenYellow
            Case 80 To 89
                Place_Kicking = NUD_Place_Kicking.Value
                NUD_Place_Kicking.BackColor = Color.Yellow
            Case 90 To 94
                Place_Kicking = NUD_Place_Kicking.Value
                NUD_Place_Kicking.BackColor = Color.Orange
            Case 95 To 99
                Place_Kicking = NUD_Place_Kicking.Value
                NUD_Place_Kicking.BackColor = Color.Red
        End Select
        ' Afficher_Radar runs after every branch as well as when no range matched, exactly as in
        ' the other handlers.
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' At the top of the scale, 94 gives Orange and 95 to 99 give Red. Controlled_Spin tracks the
    ''' control exactly everywhere from 40 to 99.
    ''' </summary>
    Private Sub NUD_Controlled_Spin_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD_Controlled_Spin.ValueChanged

        Select Case NUD_Controlled_Spin.Value
            Case 0 To 39
                Controlled_Spin = 40
                NUD_Controlled_Spin.BackColor = Color.White
            Case 40 To 74
                Controlled_Spin = NUD_Controlled_Spin.Value
                NUD_Controlled_Spin.BackColor = Color.White
            Case 75 To 79
                Controlled_Spin = NUD_Controlled_Spin.Value
                NUD_Controlled_Spin.BackColor = Color.GreenYellow
            Case 80 To 89
                Controlled_Spin = NUD_Controlled_Spin.Value
                NUD_Controlled_Spin.BackColor = Color.Yellow
            Case 90 To 94
                Controlled_Spin = NUD_Controlled_Spin.Value
                NUD_Controlled_Spin.BackColor = Color.Orange
            Case 95 To 99
                Controlled_Spin = NUD_Controlled_Spin.Value
                NUD_Controlled_Spin.BackColor = Color.Red
        End Select
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Both of the lowest ranges reset BackColor to White. Lowering Header from 96 to 30 therefore
    ''' clears the red and stores 40 in the same step.
    ''' </summary>
    Private Sub NUD_Header_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD_Header.ValueChanged

        Select Case NUD_Header.Value
            Case 0 To 39
                ' An entry of 39 stores 40 here, while an entry of 40 also stores 40 through the
                ' next range, so both inputs leave Header at the same value.
                Header = 40
                NUD_Header.BackColor = Color.White
            Case 40 To 74
                Header = NUD_Header.Value
                NUD_Header.BackColor = Color.White
            Case 75 To 79
                Header = NUD_Header.Value
                NUD_Header.BackColor = Color.GreenYellow
            Case 80 To 89
                Header = NUD_Header.Value
                NUD_Header.BackColor = Color.Yellow
            Case 90 To 94
                Header = NUD_Header.Value
                NUD_Header.BackColor = Color.Orange
            Case 95 To 99
                Header = NUD_Header.Value
                NUD_Header.BackColor = Color.Red
        End Select
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Moving from 79 to 80 changes only the colour, from GreenYellow to Yellow. Defensive_Prowess
    ''' receives the new number in either range.
    ''' </summary>
    Private Sub NUD_Defensive_Prowess_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD_Defensive_Prowess.ValueChanged

        Select Case NUD_Defensive_Prowess.Value
            Case 0 To 39
                ' Defensive_Prowess is clamped up to 40 but never clamped down. Values above 99
                ' skip every branch and leave the field unchanged.
                Defensive_Prowess = 40
                NUD_Defensive_Prowess.BackColor = Color.White
            Case 40 To 74
                Defensive_Prowess = NUD_Defensive_Prowess.Value
                NUD_Defensive_Prowess.BackColor = Color.White
            Case 75 To 79
                Defensive_Prowess = NUD_Defensive_Prowess.Value
                NUD_Defensive_Prowess.BackColor = Color.GreenYellow
            Case 80 To 89
                Defensive_Prowess = NUD_Defensive_Prowess.Value
                NUD_Defensive_Prowess.BackColor = Color.Yellow
            Case 90 To 94
                Defensive_Prowess = NUD_Defensive_Prowess.Value
                NUD_Defensive_Prowess.BackColor = Color.Orange
            Case 95 To 99
                Defensive_Prowess = NUD_Defensive_Prowess.Value
                NUD_Defensive_Prowess.BackColor = Color.Red
        End Select
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Ball_Winning follows the same table. An input of 82 falls in 80-89, stores 82 and paints the
    ''' control Yellow.
    ''' </summary>
    Private Sub NUD_Ball_Winning_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD_Ball_Winning.ValueChanged

        Select Case NUD_Ball_Winning.Value
            Case 0 To 39
                Ball_Winning = 40
                NUD_Ball_Winning.BackColor = Color.White
            Case 40 To 74
                Ball_Winning = NUD_Ball_Winning.Value
                NUD_Ball_Winning.BackColor = Color.White
            Case 75 To 79
                Ball_Winning = NUD_Ball_Winning.Value
                NUD_Ball_Winning.BackColor = Color.GreenYellow
            Case 80 To 89
                Ball_Winning = NUD_Ball_Winning.Value
                NUD_Ball_Winning.BackColor = Color.Yellow
            Case 90 To 94
                Ball_Winning = NUD_Ball_Winning.Value
                NUD_Ball_Winning.BackColor = Color.Orange
            Case 95 To 99
                Ball_Winning = NUD_Ball_Winning.Value
                NUD_Ball_Winning.BackColor = Color.Red
        End Select
        ' The radar call is placed after the Select for every handler, so a value outside all
        ' ranges still triggers Afficher_Radar.
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Kicking_Power uses the same table as the other handlers. For example, 91 stores 91 and turns
    ''' Orange, and 35 stores 40 and turns White.
    ''' </summary>
    Private Sub NUD_Kicking_Power_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD_Kicking_Power.ValueChanged

        Select Case NUD_Kicking_Power.Value
            Case 0 To 39
                Kicking_Power = 40
                NUD_Kicking_Power.BackColor = Color.White
            Case 40 To 74
                Kicking_Power = NUD_Kicking_Power.Value
                NUD_Kicking_Power.BackColor = Color.White
            Case 75 To 79
                Kicking_Power = NUD_Kicking_Power.Value
                NUD_Kicking_Power.BackColor = Color.GreenYellow
            Case 80 To 89
                Kicking_Power = NUD_Kicking_Power.Value
                NUD_Kicking_Power.BackColor = Color.Yellow
            Case 90 To 94
                Kicking_Power = NUD_Kicking_Power.Value
                NUD_Kicking_Power.BackColor = Color.Orange
            Case 95 To 99
                Kicking_Power = NUD_Kicking_Power.Value
                NUD_Kicking_Power.BackColor = Color.Red
        End Select
        ' This call runs after the field write, so Afficher_Radar sees Kicking_Power already
        ' updated.
        Afficher_Radar()
    End Sub


    '______________
    Private Sub NUD_Speed_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD_Speed.ValueChanged

        ' The declaration above is bound through Handles NUD_Speed.ValueChanged, so this body runs
        ' on every change to NUD_Speed. It applies the same bands and the same floor of 40 to
        ' Speed.
        Select Case NUD_Speed.Value
            Case 0 To 39
                ' The clamp affects Speed only. NUD_Speed still displays the raw input, so a user
                ' who types 10 sees 10 while Speed holds 40.
                Speed = 40
                NUD_Speed.BackColor = Color.White
            Case 40 To 74
                Speed = NUD_Speed.Value
                NUD_Speed.BackColor = Color.White
            Case 75 To 79
                Speed = NUD_Speed.Value
                NUD_Speed.BackColor = Color.GreenYellow
            Case 80 To 89
                Speed = NUD_Speed.Value
                NUD_Speed.BackColor = Color.Yellow
            Case 90 To 94
                Speed = NUD_Speed.Value
                NUD_Speed.BackColor = Color.Orange
            Case 95 To 99
                Speed = NUD_Speed.Value
                NUD_Speed.BackColor = Color.Red
        End Select
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Explosive_Power at 76 stores 76 with GreenYellow, and at 96 stores 96 with Red.
    ''' </summary>
    Private Sub NUD_Explosive_Power_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD_Explosive_Power.ValueChanged

        Select Case NUD_Explosive_Power.Value
            Case 0 To 39
                Explosive_Power = 40
                NUD_Explosive_Power.BackColor = Color.White
            Case 40 To 74
                Explosive_Power = NUD_Explosive_Power.Value
                NUD_Explosive_Power.BackColor = Color.White
            Case 75 To 79
                Explosive_Power = NUD_Explosive_Power.Value
                NUD_Explosive_Power.BackColor = Color.GreenYellow
            Case 80 To 89
                Explosive_Power = NUD_Explosive_Power.Value
                NUD_Explosive_Power.BackColor = Color.Yellow
            Case 90 To 94
                Explosive_Power = NUD_Explosive_Power.Value
                NUD_Explosive_Power.BackColor = Color.Orange
            Case 95 To 99
                Explosive_Power = NUD_Explosive_Power.Value
                NUD_Explosive_Power.BackColor = Color.Red
        End Select
        ' The refresh is unconditional, so re-entering the same band with a new value still
        ' redraws.
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Body_Balance uses the same ranges. Stepping from 94 to 95 keeps the stored number in sync
    ''' and switches the colour from Orange to Red.
    ''' </summary>
    Private Sub NUD_Body_Balance_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD_Body_Balance.ValueChanged

        Select Case NUD_Body_Balance.Value
            Case 0 To 39
                Body_Balance = 40
                NUD_Body_Balance.BackColor = Color.White
            Case 40 To 74
                Body_Balance = NUD_Body_Balance.Value
                NUD_Body_Balance.BackColor = Color.White
            Case 75 To 79
                Body_Balance = NUD_Body_Balance.Value
                NUD_Body_Balance.BackColor = Color.GreenYellow
            Case 80 To 89
                Body_Balance = NUD_Body_Balance.Value
                NUD_Body_Balance.BackColor = Color.Yellow
            Case 90 To 94
                Body_Balance = NUD_Body_Balance.Value
                NUD_Body_Balance.BackColor = Color.Orange
            Case 95 To 99
                Body_Balance = NUD_Body_Balance.Value
                NUD_Body_Balance.BackColor = Color.Red
        End Select
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Jump is handled like every other ability here. An input of 60 stores 60 and leaves the
    ''' control White.
    ''' </summary>
    Private Sub NUD_Jump_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD_Jump.ValueChanged

        Select Case NUD_Jump.Value
            Case 0 To 39
                ' This is the only branch that does not copy NUD_Jump.Value, so it is the only
                ' place where Jump and its control can disagree.
                Jump = 40
                NUD_Jump.BackColor = Color.White
            Case 40 To 74
                Jump = NUD_Jump.Value
                NUD_Jump.BackColor = Color.White
            Case 75 To 79
                Jump = NUD_Jump.Value
                NUD_Jump.BackColor = Color.GreenYellow
            Case 80 To 89
                Jump = NUD_Jump.Value
                NUD_Jump.BackColor = Color.Yellow
            Case 90 To 94
                Jump = NUD_Jump.Value
                NUD_Jump.BackColor = Color.Orange
            Case 95 To 99
                Jump = NUD_Jump.Value
                NUD_Jump.BackColor = Color.Red
        End Select
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Goalkeeping follows the same table. 88 stores 88 and turns Yellow, and 30 stores 40 and
    ''' turns White.
    ''' </summary>
    Private Sub NUD_Goalkeeping_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD_Goalkeeping.ValueChanged

        Select Case NUD_Goalkeeping.Value
            Case 0 To 39
                Goalkeeping = 40
                NUD_Goalkeeping.BackColor = Color.White
            Case 40 To 74
                Goalkeeping = NUD_Goalkeeping.Value
                NUD_Goalkeeping.BackColor = Color.White
            Case 75 To 79
                Goalkeeping = NUD_Goalkeeping.Value
                NUD_Goalkeeping.BackColor = Color.GreenYellow
            Case 80 To 89
                Goalkeeping = NUD_Goalkeeping.Value
                NUD_Goalkeeping.BackColor = Color.Yellow
            Case 90 To 94
                Goalkeeping = NUD_Goalkeeping.Value
                NUD_Goalkeeping.BackColor = Color.Orange
            Case 95 To 99
                Goalkeeping = NUD_Goalkeeping.Value
                NUD_Goalkeeping.BackColor = Color.Red
        End Select
        ' The call is made once per change whichever branch ran, including when none did.
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Saving at 93 stores 93 and paints the control Orange. Saving at 99, the top of the last
    ''' range, stores 99 and paints it Red.
    ''' </summary>
    Private Sub NUD_Saving_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD_Saving.ValueChanged

        Select Case NUD_Saving.Value
            Case 0 To 39
                Saving = 40
                NUD_Saving.BackColor = Color.White
            Case 40 To 74
                Saving = NUD_Saving.Value
                NUD_Saving.BackColor = Color.White
            Case 75 To 79
                Saving = NUD_Saving.Value
                NUD_Saving.BackColor = Color.GreenYellow
            Case 80 To 89
                Saving = NUD_Saving.Value
                NUD_Saving.BackColor = Color.Yellow
            Case 90 To 94
                Saving = NUD_Saving.Value
                NUD_Saving.BackColor = Color.Orange
            Case 95 To 99
                Saving = NUD_Saving.Value
                NUD_Saving.BackColor = Color.Red
        End Select
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Tenacity is the last of the sixteen handlers and is identical in shape to the rest. An input
    ''' of 78 stores 78 and turns GreenYellow.
    ''' </summary>
    Private Sub NUD_Tenacity_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD_Tenacity.ValueChanged

        Select Case NUD_Tenacity.Value
            Case 0 To 39
                ' As in every handler, an input from 0 to 39 leaves Tenacity at 40 while
                ' NUD_Tenacity keeps the lower figure.
                Tenacity = 40
                NUD_Tenacity.BackColor = Color.White
            Case 40 To 74
                Tenacity = NUD_Tenacity.Value
                NUD_Tenacity.BackColor = Color.White
            Case 75 To 79
                Tenacity = NUD_Tenacity.Value
                NUD_Tenacity.BackColor = Color.GreenYellow
            Case 80 To 89
                Tenacity = NUD_Tenacity.Value
                NUD_Tenacity.BackColor = Color.Yellow
            Case 90 To 94
                Tenacity = NUD_Tenacity.Value
                NUD_Tenacity.BackColor = Color.Orange
            Case 95 To 99
                Tenacity = NUD_Tenacity.Value
                NUD_Tenacity.BackColor = Color.Red
        End Select
        ' Runs after the field write, so Afficher_Radar sees the updated Tenacity, even for a
        ' value outside 0-99 that left the field untouched.
        Afficher_Radar()
    End Sub


End Class
