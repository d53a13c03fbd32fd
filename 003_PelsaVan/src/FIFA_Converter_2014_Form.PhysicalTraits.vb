' Keeps the player editor's physical rating boxes and trait check boxes in step with their values.
' Each skill handler reads its numeric box and stores the value in a form field of the same name,
' raising anything from 0 to 39 to 40. It then tints the box by rating band and calls
' Afficher_Radar, so that call always comes after the field is written. The Form,
' Injury_Resistance and weak-foot handlers only set a colour, Form also stores its value, and none
' of those four calls Afficher_Radar. The trait handlers make a check box's caption bold while it
' is checked and regular when it is cleared.
Partial Public Class FIFA_Converter_2014_Form
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Colours a skill box by rating band and copies the value into Explosive_Power. The bands are
   ''' 40-74 white, 75-79 green-yellow, 80-89 yellow, 90-94 orange and 95-99 red. A value outside
   ''' 0-99 matches no case, so both the field and the colour keep their previous state.
   ''' </summary>
   Private Sub NUD_Explosive_Power_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD_Explosive_Power.ValueChanged
      ' Select Case tests the Decimal Value against each range in order. The ranges do not
      ' overlap, so at most one branch runs.
      Select Case NUD_Explosive_Power.Value

         ' Values below 40 are not copied. The field is floored at 40 while the box still shows
         ' the typed value, so 25 stays 25 on screen but Explosive_Power becomes 40.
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
      ' Sits after End Select, so it runs whichever branch was taken, and also when none was, in
      ' which case the field keeps its earlier value.
      Afficher_Radar()
   End Sub

   ''' <summary>
   ''' Uses the same band table as Explosive_Power. 0 to 39 stores 40 and paints white, 40 to 99
   ''' stores the box value and paints by band, and anything outside 0 to 99 leaves both field and
   ''' colour untouched.
   ''' </summary>
   Private Sub NUD_Body_Balance_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD_Body_Balance.ValueChanged
      Select Case NUD_Body_Balance.Value

         Case 0 To 39
            ' Floor case: a box value of 12 leaves Body_Balance at 40, the lowest value any branch
            ' stores.
            Body_Balance = 40
            NUD_Body_Balance.BackColor = Color.White

         Case 40 To 74
            Body_Balance = NUD_Body_Balance.Value
            NUD_Body_Balance.BackColor = Color.White

         ' A value of 77 lands here, so Body_Balance becomes 77 and the box turns green-yellow.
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
      ' Called once per change, after the balance field has been updated.
      Afficher_Radar()
   End Sub

   ''' <summary>
   ''' Band edges are inclusive on both ends, so 79 is green-yellow and 80 is yellow.
   ''' </summary>
   Private Sub NUD_Jump_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD_Jump.ValueChanged
      Select Case NUD_Jump.Value

         Case 0 To 39
            ' As in the other skill handlers, the stored Jump is never below 40 for any value from
            ' 0 up.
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

         ' 95 to 99 is the top band. A value of 100 or more falls through every case, so the old
         ' colour and the old Jump both remain.
         Case 95 To 99
            Jump = NUD_Jump.Value
            NUD_Jump.BackColor = Color.Red
      End Select
      ' Called whether or not a case matched.
      Afficher_Radar()
   End Sub

   ''' <summary>
   ''' Goalkeeping follows the same floor-at-40 and colour-band scheme, so a change to the bands has
   ''' to be repeated in each skill handler.
   ''' </summary>
   Private Sub NUD_Goalkeeping_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD_Goalkeeping.ValueChanged
      Select Case NUD_Goalkeeping.Value

         Case 0 To 39
            ' Worked case: 30 stores 40 and paints white, the same colour as the 40 to 74 band.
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

         ' 92 lands here, so Goalkeeping becomes 92 and the box turns orange.
         Case 90 To 94
            Goalkeeping = NUD_Goalkeeping.Value
            NUD_Goalkeeping.BackColor = Color.Orange

         Case 95 To 99
            Goalkeeping = NUD_Goalkeeping.Value
            NUD_Goalkeeping.BackColor = Color.Red
      End Select
      ' Called after the Goalkeeping field is set.
      Afficher_Radar()
   End Sub

   ''' <summary>
   ''' Saving uses the identical band table. The box value is stored directly from 40 to 99, and 0
   ''' to 39 becomes 40.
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

         ' Worked case: 85 stores 85 and paints yellow.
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
      ' Called after the Saving field is set.
      Afficher_Radar()
   End Sub

   ''' <summary>
   ''' Tenacity follows the same banding. Only 0 to 99 changes anything, and 0 to 39 is stored as
   ''' 40.
   ''' </summary>
   Private Sub NUD_Tenacity_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD_Tenacity.ValueChanged
      Select Case NUD_Tenacity.Value

         Case 0 To 39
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

         ' Worked case: 97 stores 97 and paints red.
         Case 95 To 99
            Tenacity = NUD_Tenacity.Value
            NUD_Tenacity.BackColor = Color.Red
      End Select
      ' Called after the Tenacity field is set.
      Afficher_Radar()
   End Sub

   ''' <summary>
   ''' Stamina is the last skill handler using the floor-at-40 band table and the radar call.
   ''' </summary>
   Private Sub NUD_Stamina_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD_Stamina.ValueChanged
      Select Case NUD_Stamina.Value
         ' A value of 0 still stores 40 here, so Stamina is at least 40 whenever this branch runs.
         Case 0 To 39
            Stamina = 40
            NUD_Stamina.BackColor = Color.White

         Case 40 To 74
            Stamina = NUD_Stamina.Value
            NUD_Stamina.BackColor = Color.White

         Case 75 To 79
            Stamina = NUD_Stamina.Value
            NUD_Stamina.BackColor = Color.GreenYellow

         Case 80 To 89
            Stamina = NUD_Stamina.Value
            NUD_Stamina.BackColor = Color.Yellow

         Case 90 To 94
            Stamina = NUD_Stamina.Value
            NUD_Stamina.BackColor = Color.Orange

         Case 95 To 99
            Stamina = NUD_Stamina.Value
            NUD_Stamina.BackColor = Color.Red
      End Select
      ' Called after the Stamina field is set, like every skill handler above.
      Afficher_Radar()
   End Sub

   ''' <summary>
   ''' Unlike the skill handlers there is no floor and no radar call. Every value is stored in Form,
   ''' and every value gets a colour because Case Else catches the rest.
   ''' </summary>
   Private Sub NUD_Form_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD_Form.ValueChanged
      ' CInt rounds the Decimal to the nearest integer, sending halves to the even neighbour. So
      ' 7.5 takes the red branch for 8, and 6.5 takes the white branch for 6.
      Select Case CInt(NUD_Form.Value)
         Case 8
            ' The unrounded Value is stored, not the CInt result used to pick the colour.
            Form = NUD_Form.Value
            NUD_Form.BackColor = Color.Red
         Case 7
            Form = NUD_Form.Value
            NUD_Form.BackColor = Color.Orange
         Case Else
            Form = NUD_Form.Value
            NUD_Form.BackColor = Color.White
      End Select
   End Sub

   ''' <summary>
   ''' The Decimal is compared directly, without CInt and with no Case Else. So only exactly 1, 2 or
   ''' 3 change the colour, and any other value leaves the last colour in place. No field is written
   ''' here.
   ''' </summary>
   Private Sub NUD_Injury_Resistance_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD_Injury_Resistance.ValueChanged
      Select Case NUD_Injury_Resistance.Value
         Case 1
            NUD_Injury_Resistance.BackColor = Color.White
         Case 2
            NUD_Injury_Resistance.BackColor = Color.Orange
         Case 3
            NUD_Injury_Resistance.BackColor = Color.Red
      End Select
   End Sub

   ''' <summary>
   ''' Colour only: this handler writes no field and does not call Afficher_Radar.
   ''' </summary>
   Private Sub NUD_Weak_Foot_Usage_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD_Weak_Foot_Usage.ValueChanged
      ' CInt rounding works as in NUD_Form, and Case Else paints every value other than 7 and 8
      ' white.
      Select Case CInt(NUD_Weak_Foot_Usage.Value)
         Case 8
            NUD_Weak_Foot_Usage.BackColor = Color.Red
         Case 7
            NUD_Weak_Foot_Usage.BackColor = Color.Orange
         Case Else
            NUD_Weak_Foot_Usage.BackColor = Color.White
      End Select
   End Sub

   ''' <summary>
   ''' Uses the same scheme as the usage box: 8 red, 7 orange, anything else white after CInt
   ''' rounding.
   ''' </summary>
   Private Sub NUD_Weak_Foot_Acc_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD_Weak_Foot_Acc.ValueChanged
      Select Case CInt(NUD_Weak_Foot_Acc.Value)
         Case 8
            NUD_Weak_Foot_Acc.BackColor = Color.Red
         Case 7
            NUD_Weak_Foot_Acc.BackColor = Color.Orange
         Case Else
            NUD_Weak_Foot_Acc.BackColor = Color.White
      End Select
   End Sub

#Region "Traits"

   ''' <summary>
   ''' The Handles clause binds this method to the Trickster box, so the P03-style method name need
   ''' not match the control it serves.
   ''' </summary>
   Private Sub CheckEdit_P03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_Trickster.CheckedChanged
      ' Both Boolean values are listed, so every change sets a font: bold when checked, regular
      ' when cleared, always Tahoma at 8 points.
      Select Case CheckEdit_Trickster.Checked
         Case False
            ' A new Font object is built on each change rather than restyling the current one. Any
            ' other font setting on the control is therefore replaced by Tahoma 8.
            CheckEdit_Trickster.Font = New Font("Tahoma", 8, FontStyle.Regular)
         Case True
            CheckEdit_Trickster.Font = New Font("Tahoma", 8, FontStyle.Bold)
      End Select
   End Sub

   ''' <summary>
   ''' Bound to the Speeding_Bullet box; same bold-when-checked rule.
   ''' </summary>
   Private Sub CheckEdit_P04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_Speeding_Bullet.CheckedChanged
      Select Case CheckEdit_Speeding_Bullet.Checked
         Case False
            CheckEdit_Speeding_Bullet.Font = New Font("Tahoma", 8, FontStyle.Regular)
         Case True
            CheckEdit_Speeding_Bullet.Font = New Font("Tahoma", 8, FontStyle.Bold)
      End Select
   End Sub

   Private Sub CheckEdit_P05_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_Mazing_Run.CheckedChanged
      Select Case CheckEdit_Mazing_Run.Checked
         Case False
            CheckEdit_Mazing_Run.Font = New Font("Tahoma", 8, FontStyle.Regular)
         Case True
            CheckEdit_Mazing_Run.Font = New Font("Tahoma", 8, FontStyle.Bold)
      End Select
   End Sub

   ''' <summary>
   ''' Bound to the Pinpoint_Crossing box. Only the caption weight changes, and no value is stored.
   ''' </summary>
   Private Sub CheckEdit_P06_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_Pinpoint_Crossing.CheckedChanged
      Select Case CheckEdit_Pinpoint_Crossing.Checked
         Case False
            CheckEdit_Pinpoint_Crossing.Font = New Font("Tahoma", 8, FontStyle.Regular)
         Case True
            CheckEdit_Pinpoint_Crossing.Font = New Font("Tahoma", 8, FontStyle.Bold)
      End Select
   End Sub

   Private Sub CheckEdit_P07_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_Early_Cross.CheckedChanged
      Select Case CheckEdit_Early_Cross.Checked
         Case False
            CheckEdit_Early_Cross.Font = New Font("Tahoma", 8, FontStyle.Regular)
         Case True
            CheckEdit_Early_Cross.Font = New Font("Tahoma", 8, FontStyle.Bold)
      End Select
   End Sub

   Private Sub CheckEdit_P09_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_Incisive_Run.CheckedChanged
      Select Case CheckEdit_Incisive_Run.Checked
         Case False
            CheckEdit_Incisive_Run.Font = New Font("Tahoma", 8, FontStyle.Regular)
         Case True
            CheckEdit_Incisive_Run.Font = New Font("Tahoma", 8, FontStyle.Bold)
      End Select
   End Sub

   ''' <summary>
   ''' The P10 handler serves Long_Ranger. The Handles clause decides which box fires it, not the
   ''' P-number in its name.
   ''' </summary>
   Private Sub CheckEdit_P10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_Long_Ranger.CheckedChanged
      Select Case CheckEdit_Long_Ranger.Checked
         Case False
            CheckEdit_Long_Ranger.Font = New Font("Tahoma", 8, FontStyle.Regular)
         Case True
            CheckEdit_Long_Ranger.Font = New Font("Tahoma", 8, FontStyle.Bold)
      End Select
   End Sub

   Private Sub CheckEdit_P14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_Long_Ball_Expert.CheckedChanged
      Select Case CheckEdit_Long_Ball_Expert.Checked
         Case False
            CheckEdit_Long_Ball_Expert.Font = New Font("Tahoma", 8, FontStyle.Regular)
         Case True
            CheckEdit_Long_Ball_Expert.Font = New Font("Tahoma", 8, FontStyle.Bold)
      End Select
   End Sub

   ''' <summary>
   ''' Captaincy uses the same regular/bold toggle as every other trait box in this region.
   ''' </summary>
   Private Sub CheckEdit_P15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_Captaincy.CheckedChanged
      Select Case CheckEdit_Captaincy.Checked
         Case False
            CheckEdit_Captaincy.Font = New Font("Tahoma", 8, FontStyle.Regular)
         Case True
            CheckEdit_Captaincy.Font = New Font("Tahoma", 8, FontStyle.Bold)
      End Select
   End Sub

   Private Sub CheckEdit_P18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_Track_Back.CheckedChanged
      Select Case CheckEdit_Track_Back.Checked
         Case False
            CheckEdit_Track_Back.Font = New Font("Tahoma", 8, FontStyle.Regular)
         Case True
            CheckEdit_Track_Back.Font = New Font("Tahoma", 8, FontStyle.Bold)
      End Select
   End Sub

   ''' <summary>
   ''' The S-named handlers follow the same pattern as the P-named ones. Only the bound check box
   ''' differs.
   ''' </summary>
   Private Sub CheckEdit_S01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_One_Touch_Pass.CheckedChanged
      Select Case CheckEdit_One_Touch_Pass.Checked
         Case False
            CheckEdit_One_Touch_Pass.Font = New Font("Tahoma", 8, FontStyle.Regular)
         Case True
            CheckEdit_One_Touch_Pass.Font = New Font("Tahoma", 8, FontStyle.Bold)
      End Select
   End Sub

   Private Sub CheckEdit_S02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_Outside_Curler.CheckedChanged
      Select Case CheckEdit_Outside_Curler.Checked
         Case False
            CheckEdit_Outside_Curler.Font = New Font("Tahoma", 8, FontStyle.Regular)
         Case True
            CheckEdit_Outside_Curler.Font = New Font("Tahoma", 8, FontStyle.Bold)
      End Select
   End Sub

   Private Sub CheckEdit_S03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_Long_Throw.CheckedChanged
      Select Case CheckEdit_Long_Throw.Checked
         Case False
            CheckEdit_Long_Throw.Font = New Font("Tahoma", 8, FontStyle.Regular)
         Case True
            CheckEdit_Long_Throw.Font = New Font("Tahoma", 8, FontStyle.Bold)
      End Select
   End Sub

   Private Sub CheckEdit_S04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_Super_Sub.CheckedChanged
      Select Case CheckEdit_Super_Sub.Checked
         Case False
            CheckEdit_Super_Sub.Font = New Font("Tahoma", 8, FontStyle.Regular)
         Case True
            CheckEdit_Super_Sub.Font = New Font("Tahoma", 8, FontStyle.Bold)
      End Select
   End Sub

   Private Sub CheckEdit_S05_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_Low_Punt_Trajectory.CheckedChanged
      Select Case CheckEdit_Low_Punt_Trajectory.Checked
         Case False
            CheckEdit_Low_Punt_Trajectory.Font = New Font("Tahoma", 8, FontStyle.Regular)
         Case True
            CheckEdit_Low_Punt_Trajectory.Font = New Font("Tahoma", 8, FontStyle.Bold)
      End Select
   End Sub

   ''' <summary>
   ''' Bound to the Long_Range_Drive box, which is separate from the Long_Ranger box handled above.
   ''' </summary>
   Private Sub CheckEdit_S06_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_Long_Range_Drive.CheckedChanged
      Select Case CheckEdit_Long_Range_Drive.Checked
         Case False
            CheckEdit_Long_Range_Drive.Font = New Font("Tahoma", 8, FontStyle.Regular)
         Case True
            CheckEdit_Long_Range_Drive.Font = New Font("Tahoma", 8, FontStyle.Bold)
      End Select
   End Sub

   Private Sub CheckEdit_S09_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_Marseille_Turn.CheckedChanged
      Select Case CheckEdit_Marseille_Turn.Checked
         Case False
            CheckEdit_Marseille_Turn.Font = New Font("Tahoma", 8, FontStyle.Regular)
         Case True
            CheckEdit_Marseille_Turn.Font = New Font("Tahoma", 8, FontStyle.Bold)
      End Select
   End Sub

   Private Sub CheckEdit_S10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_Flip_Flap.CheckedChanged
      Select Case CheckEdit_Flip_Flap.Checked
         Case False
            CheckEdit_Flip_Flap.Font = New Font("Tahoma", 8, FontStyle.Regular)
         Case True
            CheckEdit_Flip_Flap.Font = New Font("Tahoma", 8, FontStyle.Bold)
      End Select
   End Sub

   Private Sub CheckEdit_S12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_Scissors_Feint.CheckedChanged
      Select Case CheckEdit_Scissors_Feint.Checked
         Case False
            CheckEdit_Scissors_Feint.Font = New Font("Tahoma", 8, FontStyle.Regular)
         Case True
            CheckEdit_Scissors_Feint.Font = New Font("Tahoma", 8, FontStyle.Bold)
      End Select
   End Sub

   Private Sub CheckEdit_S14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_Precise_Touch.CheckedChanged
      Select Case CheckEdit_Precise_Touch.Checked
         Case False
            CheckEdit_Precise_Touch.Font = New Font("Tahoma", 8, FontStyle.Regular)
         Case True
            CheckEdit_Precise_Touch.Font = New Font("Tahoma", 8, FontStyle.Bold)
      End Select
   End Sub

   ''' <summary>
   ''' Handler order in the file does not matter. S16 appears before S15, and each is wired only
   ''' through its own Handles clause.
   ''' </summary>
   Private Sub CheckEdit_S16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_Acrobatic_Finishing.CheckedChanged
      Select Case CheckEdit_Acrobatic_Finishing.Checked
         Case False
            CheckEdit_Acrobatic_Finishing.Font = New Font("Tahoma", 8, FontStyle.Regular)
         Case True
            CheckEdit_Acrobatic_Finishing.Font = New Font("Tahoma", 8, FontStyle.Bold)
      End Select
   End Sub

   Private Sub CheckEdit_S15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_Knuckle_Shot.CheckedChanged
      Select Case CheckEdit_Knuckle_Shot.Checked
         Case False
            CheckEdit_Knuckle_Shot.Font = New Font("Tahoma", 8, FontStyle.Regular)
         Case True
            CheckEdit_Knuckle_Shot.Font = New Font("Tahoma", 8, FontStyle.Bold)
      End Select
   End Sub

   ''' <summary>
   ''' Bound to the Sombrero box; bold while checked.
   ''' </summary>
   Private Sub CheckEdit_S22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_Sombrero.CheckedChanged
      Select Case CheckEdit_Sombrero.Checked
         Case False
            CheckEdit_Sombrero.Font = New Font("Tahoma", 8, FontStyle.Regular)
         Case True
            CheckEdit_Sombrero.Font = New Font("Tahoma", 8, FontStyle.Bold)
      End Select
   End Sub

   ''' <summary>
   ''' Last trait handler, for Weighted_Pass. A new trait box needs its own handler like this one to
   ''' get the bold caption.
   ''' </summary>
   Private Sub CheckEdit_S19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_Weighted_Pass.CheckedChanged
      Select Case CheckEdit_Weighted_Pass.Checked
         Case False
            CheckEdit_Weighted_Pass.Font = New Font("Tahoma", 8, FontStyle.Regular)
         Case True
            CheckEdit_Weighted_Pass.Font = New Font("Tahoma", 8, FontStyle.Bold)
      End Select
   End Sub
#End Region

End Class
