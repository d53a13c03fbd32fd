Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works out the combined ratings from the base stats, shows the panel for the current
    ''' position, fills its boxes, then colours them.
    ''' </summary>
    Private Sub Afficher_Combinated_Abilities()
        ' Only a position text equal to "GK" selects the keeper formulas. Any other text, empty
        ' included, falls through to the outfield branch.
        Select Case ComboPosEnreg.Text
            ' This branch computes thirteen ratings. Eight of them, from Physical_Strength to
            ' Speed_And_Agility plus Free_Kick, Corner_Kick and Penalties, use the same weights as
            ' the outfield branch. The rest are set only here.
            Case "GK"
                ' Only the keeper panel is moved; the outfield panel keeps its designer position.
                GroupControl_Combinated_Ablity_GK.Location = New System.Drawing.Point(338, 90)
                ' Both Visible flags are set on every call, so exactly one panel is showing
                ' afterwards, whichever was visible before.
                GroupControl_Combinated_Ablity_GK.Visible = True
                GroupControl_Combinated_Ablity_Player.Visible = False

                ' In each weighted formula the weights add up to the divisor, so the result stays
                ' between its lowest and highest input. For example, Ball_Winning 60 and
                ' Body_Balance 80 give (42 + 104) / 2 = 73.
                Physical_Strength = Math.Round(((0.7 * Ball_Winning) + (1.3 * Body_Balance)) / 2, 0)
                ' Covering weighs defence three to one over speed. Defensive_Prowess 80 and Speed
                ' 60 give (120 + 30) / 2 = 75.
                Covering = Math.Round(((1.5 * Defensive_Prowess) + (0.5 * Speed)) / 2, 0)
                ' This is a plain mean of three stats. Header 70, Body_Balance 80 and Jump 90 give
                ' 240 / 3 = 80.
                Strength_In_The_Air = Math.Round(((1 * Header) + (1 * Body_Balance) + (1 * Jump)) / 3, 0)
                ' Lofted_Pass 80 and Kicking_Power 60 give (120 + 30) / 2 = 75.
                Long_Ball_Accuracy = Math.Round(((1.5 * Lofted_Pass) + (0.5 * Kicking_Power)) / 2, 0)
                ' The added 0.5 pushes an exact half upward. Speed 80 and Explosive_Power 81 give
                ' 80.75, shown as 81, where plain rounding of 80.5 would give 80. Equal stats give
                ' x.25 and stay at x.
                Speed_And_Agility = Math.Round(((1 * Speed) + (1 * Explosive_Power) + 0.5) / 2, 0)
                ' There is no 0.5 here, so Math.Round sends halves to the even number.
                ' Explosive_Power 80 and Goalkeeping 81 give 80.5, shown as 80.
                Marauding = Math.Round(((1 * Explosive_Power) + (1 * Goalkeeping)) / 2, 0)
                ' The weights 0.7, 1.3 and 1 add up to the divisor 3. Body_Balance 70, Jump 80 and
                ' Goalkeeping 90 give (49 + 104 + 90) / 3 = 81.
                Handling_High_Balls = Math.Round(((0.7 * Body_Balance) + (1.3 * Jump) + (1 * Goalkeeping)) / 3, 0)
                ' The same 0.5 lift as Speed_And_Agility, so an odd sum rounds up.
                One_On_One = Math.Round(((1 * Goalkeeping) + (1 * Tenacity) + 0.5) / 2, 0)
                ' Assigning to Integer rounds the average before the threshold test below. For
                ' example, 70, 70 and 70 give (49 + 56 + 105) / 3 = 70.
                Dim Moy_Outfield_Skills As Integer = ((0.7 * Ball_Control) + (0.8 * Dribbling) + (1.5 * Low_Pass)) / 3
                Dim ajout As Single
                ' Below 70 the boost factor grows in a straight line: 40 adds nothing and 55 gives
                ' 0.5. Under 40 the factor turns negative and lowers the rating.
                If Moy_Outfield_Skills < 70 Then
                    ' Averages from 40 to 69 give factors from 0 up to 29/30. An average of 25
                    ' gives -0.5, so the result is 25 + 0.5 - 5 = 20.5, shown as 20.
                    ajout = (Moy_Outfield_Skills - 40) / 30
                Else
                    ' At 70 the line above would also give (70 - 40) / 30 = 1, so the cap joins it
                    ' with no jump. An average of 69 gives about 0.97 and 70 gives 1.
                    ajout = 1
                End If
                ' Adding 0.5 and then truncating rounds halves up, unlike Math.Round elsewhere. An
                ' average of 55 gives 55 + 0.5 + 11 = 66.5, shown as 66. From 70 upward the result
                ' is about 1.4 times the average, so 80 gives 112, above the top colour band.
                Outfield_Skills = Math.Truncate(Moy_Outfield_Skills + 0.5 + (Moy_Outfield_Skills * ajout * 0.4))
                ' Form 1 gives 1, and each further step adds 14, so Form 4 gives 43.
                Dim Bonus_Form As Integer = ((Form - 1) * 14) + 1
                ' In VB, / on Integers is floating division, so the sum is averaged before
                ' rounding.
                Consistency = Math.Round(((Bonus_Form + Goalkeeping + Tenacity) / 3), 0)
                ' These use the same weights as the outfield Free_Kick, Corner_Kick and Penalties
                ' (1.3 / 2 = 0.65, 1.5 / 3 = 0.5), written here as fractions. Change both branches
                ' together.
                Free_Kick = Math.Round((0.65 * Place_Kicking) + (0.35 * Controlled_Spin), 0)
                ' The weights 0.5, 1/6 and 1/3 add up to 1. Lofted_Pass 80, Place_Kicking 60 and
                ' Controlled_Spin 90 give 40 + 10 + 30 = 80.
                Corner_Kick = Math.Round((0.5 * Lofted_Pass) + ((1 / 6) * Place_Kicking) + ((1 / 3) * Controlled_Spin), 0)
                ' Place_Kicking 80 and Tenacity 70 give 48 + 28 = 76. The outfield formula gives
                ' the same result: (96 + 56) / 2.
                Penalties = Math.Round((0.6 * Place_Kicking) + (0.4 * Tenacity), 0)

                ' The keeper boxes get values only in this branch; the outfield boxes keep what
                ' they last showed.
                TextBox_Physical_Strength_GK.Text = Physical_Strength
                ' Each rating is turned into text when it is assigned. Every one of the thirteen
                ' ratings computed above gets its own box here.
                TextBox_Covering_GK.Text = Covering
                TextBox_Strength_In_The_Air_GK.Text = Strength_In_The_Air
                TextBox_Long_Ball_Accuracy_GK.Text = Long_Ball_Accuracy
                TextBox_Marauding_GK.Text = Marauding
                TextBox_Handling_High_Balls_GK.Text = Handling_High_Balls
                TextBox_One_On_One_GK.Text = One_On_One
                TextBox_Outfield_Skills_GK.Text = Outfield_Skills
                TextBox_Consistency_GK.Text = Consistency
                TextBox_Speed_And_Agility_GK.Text = Speed_And_Agility
                TextBox_Free_Kick_GK.Text = Free_Kick
                TextBox_Corner_Kick_GK.Text = Corner_Kick
                TextBox_Penalties_GK.Text = Penalties
            ' The outfield panel is never moved, so it appears where the designer placed it. The
            ' keeper panel keeps the location set in the branch above even while it is hidden.
            Case Else
                GroupControl_Combinated_Ablity_Player.Visible = True
                GroupControl_Combinated_Ablity_GK.Visible = False

                ' Of these, Physical_Strength, Covering, Strength_In_The_Air, Long_Ball_Accuracy
                ' and Speed_And_Agility use the same formulas as the keeper branch.
                Scoring_Instinct = Math.Round(((1.2 * Attacking_Prowess) + (1.3 * Finishing) + (0.5 * Tenacity)) / 3, 0)
                ' The result goes into Header_Combinated, not Header, because Header is an input
                ' here and Strength_In_The_Air reads it again below. Writing to Header would
                ' change that rating and the inputs of the next call.
                Header_Combinated = Math.Round(((1.1 * Finishing) + (1 * Header) + (0.9 * Jump)) / 3, 0)
                ' Dribbling and Lofted_Pass each weigh 1.1 and Body_Balance weighs 0.8, so the
                ' weights add up to 3 and three equal inputs give that value back.
                Ball_Retention = Math.Round(((1.1 * Dribbling) + (1.1 * Lofted_Pass) + (0.8 * Body_Balance)) / 3, 0)
                ' Attacking_Prowess 70 and Explosive_Power 90 give (56 + 108) / 2 = 82.
                Elusiveness = Math.Round(((0.8 * Attacking_Prowess) + (1.2 * Explosive_Power)) / 2, 0)
                ' Speed weighs more than Dribbling. Dribbling 90 and Speed 70 give (63 + 91) / 2 =
                ' 77.
                Dribble_Speed = Math.Round(((0.7 * Dribbling) + (1.3 * Speed)) / 2, 0)
                ' The weights for Ball_Control (1), Low_Pass (1.3) and Lofted_Pass (0.7) add up to
                ' 3, so three inputs of 75 give 75.
                Final_Ball = Math.Round(((1 * Ball_Control) + (1.3 * Low_Pass) + (0.7 * Lofted_Pass)) / 3, 0)
                ' Vision leans on Lofted_Pass four to one. Low_Pass 70 and Lofted_Pass 90 give (28
                ' + 144) / 2 = 86.
                Vision = Math.Round(((0.4 * Low_Pass) + (1.6 * Lofted_Pass)) / 2, 0)
                ' Dribbling 80, Speed 90 and Explosive_Power 70 give (88 + 99 + 56) / 3 = 81.
                Penetration = Math.Round(((1.1 * Dribbling) + (1.1 * Speed) + (0.8 * Explosive_Power)) / 3, 0)
                ' Tenacity 80 and Stamina 60 give (56 + 78) / 2 = 67.
                Work_Rate = Math.Round(((0.7 * Tenacity) + (1.3 * Stamina)) / 2, 0)
                ' The weights 1, 1.2 and 0.8 add up to the divisor 3, so equal inputs come back
                ' unchanged.
                Intercepting = Math.Round(((1 * Defensive_Prowess) + (1.2 * Ball_Winning) + (0.8 * Explosive_Power)) / 3, 0)
                Physical_Strength = Math.Round(((0.7 * Ball_Winning) + (1.3 * Body_Balance)) / 2, 0)
                Covering = Math.Round(((1.5 * Defensive_Prowess) + (0.5 * Speed)) / 2, 0)
                Strength_In_The_Air = Math.Round(((1 * Header) + (1 * Body_Balance) + (1 * Jump)) / 3, 0)
                Long_Ball_Accuracy = Math.Round(((1.5 * Lofted_Pass) + (0.5 * Kicking_Power)) / 2, 0)
                Speed_And_Agility = Math.Round(((1 * Speed) + (1 * Explosive_Power) + 0.5) / 2, 0)
                ' Place_Kicking 80 and Controlled_Spin 60 give (104 + 42) / 2 = 73, the same as
                ' 0.65 and 0.35 give in the keeper branch.
                Free_Kick = Math.Round(((1.3 * Place_Kicking) + (0.7 * Controlled_Spin)) / 2, 0)
                Corner_Kick = Math.Round(((1.5 * Lofted_Pass) + (0.5 * Place_Kicking) + (1 * Controlled_Spin)) / 3, 0)
                ' Here the formula is written as a halved sum, and in the keeper branch as
                ' fractions. The effective weights, 0.6 and 0.4, are the same.
                Penalties = Math.Round(((1.2 * Place_Kicking) + (0.8 * Tenacity)) / 2, 0)

                ' This branch fills eighteen boxes, one for each rating it computes. No _GK box is
                ' written in this branch.
                TextBox_Scoring_Instinct.Text = Scoring_Instinct
                TextBox_Header.Text = Header_Combinated
                TextBox_Ball_Retention.Text = Ball_Retention
                TextBox_Elusiveness.Text = Elusiveness
                TextBox_Dribble_Speed.Text = Dribble_Speed
                TextBox_Final_Ball.Text = Final_Ball
                TextBox_Vision.Text = Vision
                TextBox_Penetration.Text = Penetration
                TextBox_Work_Rate.Text = Work_Rate
                TextBox_Intercepting.Text = Intercepting
                TextBox_Physical_Strength.Text = Physical_Strength
                TextBox_Covering.Text = Covering
                TextBox_Strength_In_The_Air.Text = Strength_In_The_Air
                TextBox_Long_Ball_Accuracy.Text = Long_Ball_Accuracy
                TextBox_Speed_And_Agility.Text = Speed_And_Agility
                TextBox_Free_Kick.Text = Free_Kick
                TextBox_Corner_Kick.Text = Corner_Kick
                ' The box shows the rounded number as text. Its colour is set afterwards from the
                ' same field, not from this text.
                TextBox_Penalties.Text = Penalties
        End Select
        ' Runs after either branch and reads the fields, not the text boxes, so it must come after
        ' all the assignments above.
        Afficher_Couleurs_Ratings_Combinated()
    End Sub

    ''' <summary>
    ''' Colours each rating box by band: 0–74 white, 75–79 green-yellow, 80–89 yellow, 90–94 orange,
    ''' 95–110 red. A value outside 0 to 110 matches no case, so the box keeps its previous colour.
    ''' Every field is checked on each call, whichever panel is visible.
    ''' </summary>
    Private Sub Afficher_Couleurs_Ratings_Combinated()
        ' Each band includes both of its ends, so 74 is white and 75 is green-yellow. In this
        ' file, Scoring_Instinct through Intercepting are set only by the outfield branch. After a
        ' keeper call, these Selects recolour hidden boxes from whatever those fields last held.
        Select Case Scoring_Instinct
            Case 0 To 74
                TextBox_Scoring_Instinct.BackColor = Color.White
            Case 75 To 79
                TextBox_Scoring_Instinct.BackColor = Color.GreenYellow
            Case 80 To 89
                TextBox_Scoring_Instinct.BackColor = Color.Yellow
            Case 90 To 94
                TextBox_Scoring_Instinct.BackColor = Color.Orange
            Case 95 To 110
                TextBox_Scoring_Instinct.BackColor = Color.Red
        End Select
        ' The colour of TextBox_Header comes from Header_Combinated, not from the base Header
        ' stat.
        Select Case Header_Combinated
            Case 0 To 74
                TextBox_Header.BackColor = Color.White
            Case 75 To 79
                TextBox_Header.BackColor = Color.GreenYellow
            Case 80 To 89
                TextBox_Header.BackColor = Color.Yellow
            Case 90 To 94
                TextBox_Header.BackColor = Color.Orange
            Case 95 To 110
                TextBox_Header.BackColor = Color.Red
        End Select
        Select Case Ball_Retention
            Case 0 To 74
                TextBox_Ball_Retention.BackColor = Color.White
            Case 75 To 79
                TextBox_Ball_Retention.BackColor = Color.GreenYellow
            Case 80 To 89
                TextBox_Ball_Retention.BackColor = Color.Yellow
            Case 90 To 94
                TextBox_Ball_Retention.BackColor = Color.Orange
            Case 95 To 110
                TextBox_Ball_Retention.BackColor = Color.Red
        End Select
        Select Case Elusiveness
            Case 0 To 74
                TextBox_Elusiveness.BackColor = Color.White
            Case 75 To 79
                TextBox_Elusiveness.BackColor = Color.GreenYellow
            Case 80 To 89
                TextBox_Elusiveness.BackColor = Color.Yellow
            Case 90 To 94
                TextBox_Elusiveness.BackColor = Color.Orange
            Case 95 To 110
                TextBox_Elusiveness.BackColor = Color.Red
        End Select
        Select Case Dribble_Speed
            Case 0 To 74
                TextBox_Dribble_Speed.BackColor = Color.White
            Case 75 To 79
                TextBox_Dribble_Speed.BackColor = Color.GreenYellow
            Case 80 To 89
                TextBox_Dribble_Speed.BackColor = Color.Yellow
            Case 90 To 94
                TextBox_Dribble_Speed.BackColor = Color.Orange
            Case 95 To 110
                TextBox_Dribble_Speed.BackColor = Color.Red
        End Select
        Select Case Final_Ball
            Case 0 To 74
                TextBox_Final_Ball.BackColor = Color.White
            Case 75 To 79
                TextBox_Final_Ball.BackColor = Color.GreenYellow
            Case 80 To 89
                TextBox_Final_Ball.BackColor = Color.Yellow
            Case 90 To 94
                TextBox_Final_Ball.BackColor = Color.Orange
            Case 95 To 110
                TextBox_Final_Ball.BackColor = Color.Red
        End Select
        Select Case Vision
            Case 0 To 74
                TextBox_Vision.BackColor = Color.White
            Case 75 To 79
                TextBox_Vision.BackColor = Color.GreenYellow
            Case 80 To 89
                TextBox_Vision.BackColor = Color.Yellow
            Case 90 To 94
                TextBox_Vision.BackColor = Color.Orange
            Case 95 To 110
                TextBox_Vision.BackColor = Color.Red
        End Select
        Select Case Penetration
            Case 0 To 74
                TextBox_Penetration.BackColor = Color.White
            Case 75 To 79
                TextBox_Penetration.BackColor = Color.GreenYellow
            Case 80 To 89
                TextBox_Penetration.BackColor = Color.Yellow
            Case 90 To 94
                TextBox_Penetration.BackColor = Color.Orange
            Case 95 To 110
                TextBox_Penetration.BackColor = Color.Red
        End Select
        Select Case Work_Rate
            Case 0 To 74
                TextBox_Work_Rate.BackColor = Color.White
            Case 75 To 79
                TextBox_Work_Rate.BackColor = Color.GreenYellow
            Case 80 To 89
                TextBox_Work_Rate.BackColor = Color.Yellow
            Case 90 To 94
                TextBox_Work_Rate.BackColor = Color.Orange
            Case 95 To 110
                TextBox_Work_Rate.BackColor = Color.Red
        End Select
        ' Intercepting is the last of the outfield-only ratings. The shared ratings follow.
        Select Case Intercepting
            Case 0 To 74
                TextBox_Intercepting.BackColor = Color.White
            Case 75 To 79
                TextBox_Intercepting.BackColor = Color.GreenYellow
            Case 80 To 89
                TextBox_Intercepting.BackColor = Color.Yellow
            Case 90 To 94
                TextBox_Intercepting.BackColor = Color.Orange
            Case 95 To 110
                TextBox_Intercepting.BackColor = Color.Red
        End Select
        ' These shared ratings colour the outfield text boxes, whichever branch set the
        ' field, and the matching _GK boxes then take the same colour.
        Select Case Physical_Strength
            Case 0 To 74
                TextBox_Physical_Strength.BackColor = Color.White
            Case 75 To 79
                TextBox_Physical_Strength.BackColor = Color.GreenYellow
            Case 80 To 89
                TextBox_Physical_Strength.BackColor = Color.Yellow
            Case 90 To 94
                TextBox_Physical_Strength.BackColor = Color.Orange
            Case 95 To 110
                TextBox_Physical_Strength.BackColor = Color.Red
        End Select
        Select Case Covering
            Case 0 To 74
                TextBox_Covering.BackColor = Color.White
            Case 75 To 79
                TextBox_Covering.BackColor = Color.GreenYellow
            Case 80 To 89
                TextBox_Covering.BackColor = Color.Yellow
            Case 90 To 94
                TextBox_Covering.BackColor = Color.Orange
            Case 95 To 110
                TextBox_Covering.BackColor = Color.Red
        End Select
        ' A Strength_In_The_Air of 80, from inputs 70, 80 and 90, falls in 80 To 89 and turns
        ' yellow.
        Select Case Strength_In_The_Air
            Case 0 To 74
                TextBox_Strength_In_The_Air.BackColor = Color.White
            Case 75 To 79
                TextBox_Strength_In_The_Air.BackColor = Color.GreenYellow
            Case 80 To 89
                TextBox_Strength_In_The_Air.BackColor = Color.Yellow
            Case 90 To 94
                TextBox_Strength_In_The_Air.BackColor = Color.Orange
            Case 95 To 110
                TextBox_Strength_In_The_Air.BackColor = Color.Red
        End Select
        Select Case Long_Ball_Accuracy
            Case 0 To 74
                TextBox_Long_Ball_Accuracy.BackColor = Color.White
            Case 75 To 79
                TextBox_Long_Ball_Accuracy.BackColor = Color.GreenYellow
            Case 80 To 89
                TextBox_Long_Ball_Accuracy.BackColor = Color.Yellow
            Case 90 To 94
                TextBox_Long_Ball_Accuracy.BackColor = Color.Orange
            Case 95 To 110
                TextBox_Long_Ball_Accuracy.BackColor = Color.Red
        End Select
        ' A Speed_And_Agility of 81, from Speed 80 and Explosive_Power 81, falls in 80 To 89.
        Select Case Speed_And_Agility
            Case 0 To 74
                TextBox_Speed_And_Agility.BackColor = Color.White
            Case 75 To 79
                TextBox_Speed_And_Agility.BackColor = Color.GreenYellow
            Case 80 To 89
                TextBox_Speed_And_Agility.BackColor = Color.Yellow
            Case 90 To 94
                TextBox_Speed_And_Agility.BackColor = Color.Orange
            Case 95 To 110
                TextBox_Speed_And_Agility.BackColor = Color.Red
        End Select
        ' A Free_Kick of 73, from the example above, falls in 0 To 74 and the box turns white.
        Select Case Free_Kick
            Case 0 To 74
                TextBox_Free_Kick.BackColor = Color.White
            Case 75 To 79
                TextBox_Free_Kick.BackColor = Color.GreenYellow
            Case 80 To 89
                TextBox_Free_Kick.BackColor = Color.Yellow
            Case 90 To 94
                TextBox_Free_Kick.BackColor = Color.Orange
            Case 95 To 110
                TextBox_Free_Kick.BackColor = Color.Red
        End Select
        Select Case Corner_Kick
            Case 0 To 74
                TextBox_Corner_Kick.BackColor = Color.White
            Case 75 To 79
                TextBox_Corner_Kick.BackColor = Color.GreenYellow
            Case 80 To 89
                TextBox_Corner_Kick.BackColor = Color.Yellow
            Case 90 To 94
                TextBox_Corner_Kick.BackColor = Color.Orange
            Case 95 To 110
                TextBox_Corner_Kick.BackColor = Color.Red
        End Select
        ' Penalties of 76, from the keeper example, falls in 75 To 79 and turns green-yellow.
        Select Case Penalties
            Case 0 To 74
                TextBox_Penalties.BackColor = Color.White
            Case 75 To 79
                TextBox_Penalties.BackColor = Color.GreenYellow
            Case 80 To 89
                TextBox_Penalties.BackColor = Color.Yellow
            Case 90 To 94
                TextBox_Penalties.BackColor = Color.Orange
            Case 95 To 110
                TextBox_Penalties.BackColor = Color.Red
        End Select
        ' Each copy reads the BackColor just set, or left unchanged, on the outfield box. When a
        ' value matched no band, the _GK box takes that older outfield colour instead of keeping
        ' its own.
        TextBox_Physical_Strength_GK.BackColor = TextBox_Physical_Strength.BackColor
        TextBox_Covering_GK.BackColor = TextBox_Covering.BackColor
        TextBox_Strength_In_The_Air_GK.BackColor = TextBox_Strength_In_The_Air.BackColor
        TextBox_Long_Ball_Accuracy_GK.BackColor = TextBox_Long_Ball_Accuracy.BackColor
        TextBox_Speed_And_Agility_GK.BackColor = TextBox_Speed_And_Agility.BackColor
        TextBox_Free_Kick_GK.BackColor = TextBox_Free_Kick.BackColor
        TextBox_Corner_Kick_GK.BackColor = TextBox_Corner_Kick.BackColor
        TextBox_Penalties_GK.BackColor = TextBox_Penalties.BackColor
        ' The four keeper-only ratings, down to Consistency, colour the _GK boxes.
        Select Case Marauding
            ' In this file, Marauding is set only by the keeper branch. On an outfield call, this
            ' box is recoloured from the value of the last keeper call.
            Case 0 To 74
                TextBox_Marauding_GK.BackColor = Color.White
            Case 75 To 79
                TextBox_Marauding_GK.BackColor = Color.GreenYellow
            Case 80 To 89
                TextBox_Marauding_GK.BackColor = Color.Yellow
            Case 90 To 94
                TextBox_Marauding_GK.BackColor = Color.Orange
            Case 95 To 110
                TextBox_Marauding_GK.BackColor = Color.Red
        End Select
        ' A Handling_High_Balls of 81, from the example above, lands in 80 To 89 and turns yellow.
        Select Case Handling_High_Balls
            Case 0 To 74
                TextBox_Handling_High_Balls_GK.BackColor = Color.White
            Case 75 To 79
                TextBox_Handling_High_Balls_GK.BackColor = Color.GreenYellow
            Case 80 To 89
                TextBox_Handling_High_Balls_GK.BackColor = Color.Yellow
            Case 90 To 94
                TextBox_Handling_High_Balls_GK.BackColor = Color.Orange
            Case 95 To 110
                TextBox_Handling_High_Balls_GK.BackColor = Color.Red
        End Select
        ' One_On_One carries the 0.5 lift. Goalkeeping 74 and Tenacity 75 give 74.75, rounded to
        ' 75, so the box turns green-yellow rather than white.
        Select Case One_On_One
            Case 0 To 74
                TextBox_One_On_One_GK.BackColor = Color.White
            Case 75 To 79
                TextBox_One_On_One_GK.BackColor = Color.GreenYellow
            Case 80 To 89
                TextBox_One_On_One_GK.BackColor = Color.Yellow
            Case 90 To 94
                TextBox_One_On_One_GK.BackColor = Color.Orange
            Case 95 To 110
                TextBox_One_On_One_GK.BackColor = Color.Red
        End Select
        ' Outfield_Skills leaves the coloured range from an average of 79 upward. An average of 79
        ' gives 79 + 0.5 + 31.6 = 111.1, shown as 111, which matches no band. An average of 78
        ' gives 109.7, shown as 109, which turns red.
        Select Case Outfield_Skills
            Case 0 To 74
                TextBox_Outfield_Skills_GK.BackColor = Color.White
            Case 75 To 79
                TextBox_Outfield_Skills_GK.BackColor = Color.GreenYellow
            Case 80 To 89
                TextBox_Outfield_Skills_GK.BackColor = Color.Yellow
            Case 90 To 94
                TextBox_Outfield_Skills_GK.BackColor = Color.Orange
            Case 95 To 110
                TextBox_Outfield_Skills_GK.BackColor = Color.Red
        End Select
        ' With Form 4, Goalkeeping 80 and Tenacity 75, Consistency is (43 + 80 + 75) / 3 = 66, so
        ' the box turns white.
        Select Case Consistency
            Case 0 To 74
                TextBox_Consistency_GK.BackColor = Color.White
            Case 75 To 79
                TextBox_Consistency_GK.BackColor = Color.GreenYellow
            Case 80 To 89
                TextBox_Consistency_GK.BackColor = Color.Yellow
            Case 90 To 94
                TextBox_Consistency_GK.BackColor = Color.Orange
            Case 95 To 110
                TextBox_Consistency_GK.BackColor = Color.Red
        End Select
    End Sub

End Class
