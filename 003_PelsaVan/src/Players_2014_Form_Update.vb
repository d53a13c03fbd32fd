Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the previous-year player in source into row Dest of Table_Players_2014. Each import
    ''' option gates one block, and a disabled block leaves its columns in the row as they were.
    ''' </summary>
    Public Sub LireDataPlayer_2013(Dest As Integer, source() As Byte)
        ' Used only as the Case label that matches True in the position Selects. It lets each
        ' Select pair a False case with a True case.
        Dim trueValue As Boolean = True
        ' The bytes must be assigned before any pl13 field below is read, so every value copied
        ' belongs to this player.
        Parametres_2013.pl13.playerData = source


        ' Rows(Dest) in this method is never range-checked. Dest must already be the index of an
        ' existing row in Table_Players_2014, or the first write of any enabled block fails.
        If Import_Player_Name_Option = True Then
            With Main_Form
                ' Names are copied exactly as pl13 returns them. No trimming or length limit is
                ' applied on this side.
                .Table_Players_2014.Rows(Dest)("Name") = Parametres_2013.pl13.PlayerName
                .Table_Players_2014.Rows(Dest)("Shirt_Name") = Parametres_2013.pl13.ShirtName
            End With

        End If

        ' A new DataView is built and sorted on every call, so importing many players repeats this
        ' lookup once per player.
        If Import_Player_Basic_Settings_Option = True Then
            ' Nationality IDs differ between the two formats, so the row is found by its
            ' PES2013_ID and that row's ID is stored. Find needs the view sorted on the searched
            ' column.
            Dim DV As New DataView(Main_Form.Table_Nationalites_2014)
            DV.Sort = "PES2013_ID"
            Dim Ind As Integer
            Dim Nat As Integer = Parametres_2013.pl13.Nationality
            ' DataView.Find returns -1 when no row has this PES2013_ID, so the nationality must
            ' exist in Table_Nationalites_2014.
            Ind = DV.Find(Nat)
            ' Nationality, Age and Stronger_Foot sit under one option, so they are always imported
            ' or skipped together.
            With Main_Form
                ' Only the ID of the matched row is kept. For example, if pl13.Nationality is 12
                ' and the row whose PES2013_ID is 12 has ID 30, the player's Nationality becomes
                ' 30.
                .Table_Players_2014.Rows(Dest)("Nationality") = DV(Ind).Item("ID")

                ' Age and Stronger_Foot are copied unchanged, with no range check or mapping
                ' between the formats.
                .Table_Players_2014.Rows(Dest)("Age") = Parametres_2013.pl13.Age
                .Table_Players_2014.Rows(Dest)("Stronger_Foot") = Parametres_2013.pl13.StrongerFoot

            End With
        End If

        ' Each position flag becomes "A" when set and "C" when not.
        If Import_Player_Positions_Option = True Then

            ' Case False and Case trueValue together cover both Boolean values, so each Select
            ' always writes its column.
            Select Case Parametres_2013.pl13.CF
                ' For example, a player with CF set and SS clear gets "A" in CF and "C" in SS.
                ' Each flag feeds the column of the same name.
                Case False
                    Main_Form.Table_Players_2014.Rows(Dest)("CF") = "C"
                Case trueValue
                    Main_Form.Table_Players_2014.Rows(Dest)("CF") = "A"
            End Select

            Select Case Parametres_2013.pl13.SS
                Case False
                    Main_Form.Table_Players_2014.Rows(Dest)("SS") = "C"
                Case trueValue
                    Main_Form.Table_Players_2014.Rows(Dest)("SS") = "A"
            End Select

            Select Case Parametres_2013.pl13.RWF
                Case False
                    Main_Form.Table_Players_2014.Rows(Dest)("RWF") = "C"
                Case trueValue
                    Main_Form.Table_Players_2014.Rows(Dest)("RWF") = "A"
            End Select


            Select Case Parametres_2013.pl13.LWF
                Case False
                    Main_Form.Table_Players_2014.Rows(Dest)("LWF") = "C"
                Case trueValue
                    Main_Form.Table_Players_2014.Rows(Dest)("LWF") = "A"
            End Select

            Select Case Parametres_2013.pl13.AMF
                Case False
                    Main_Form.Table_Players_2014.Rows(Dest)("AMF") = "C"
                Case trueValue
                    Main_Form.Table_Players_2014.Rows(Dest)("AMF") = "A"
            End Select

            Select Case Parametres_2013.pl13.RMF
                Case False
                    Main_Form.Table_Players_2014.Rows(Dest)("RMF") = "C"
                Case trueValue
                    Main_Form.Table_Players_2014.Rows(Dest)("RMF") = "A"
            End Select

            Select Case Parametres_2013.pl13.LMF
                Case False
                    Main_Form.Table_Players_2014.Rows(Dest)("LMF") = "C"
                Case trueValue
                    Main_Form.Table_Players_2014.Rows(Dest)("LMF") = "A"
            End Select

            Select Case Parametres_2013.pl13.CMF
                Case False
                    Main_Form.Table_Players_2014.Rows(Dest)("CMF") = "C"
                Case trueValue
                    Main_Form.Table_Players_2014.Rows(Dest)("CMF") = "A"
            End Select

            Select Case Parametres_2013.pl13.DMF
                Case False
                    Main_Form.Table_Players_2014.Rows(Dest)("DMF") = "C"
                Case trueValue
                    Main_Form.Table_Players_2014.Rows(Dest)("DMF") = "A"
            End Select

            ' No Select clears the other positions. A player can therefore be graded "A" at
            ' several positions at once, such as RB, LB and CB.
            Select Case Parametres_2013.pl13.RB
                Case False
                    Main_Form.Table_Players_2014.Rows(Dest)("RB") = "C"
                Case trueValue
                    Main_Form.Table_Players_2014.Rows(Dest)("RB") = "A"
            End Select

            Select Case Parametres_2013.pl13.LB
                Case False
                    Main_Form.Table_Players_2014.Rows(Dest)("LB") = "C"
                Case trueValue
                    Main_Form.Table_Players_2014.Rows(Dest)("LB") = "A"
            End Select

            ' This CB write must stay before the SW Select below. If the order were swapped, the
            ' "C" written here for a sweeper not flagged CB would replace the "A" that SW gives.
            Select Case Parametres_2013.pl13.CB
                Case False
                    Main_Form.Table_Players_2014.Rows(Dest)("CB") = "C"
                Case trueValue
                    Main_Form.Table_Players_2014.Rows(Dest)("CB") = "A"
            End Select
            Select Case Parametres_2013.pl13.GK
                Case False
                    Main_Form.Table_Players_2014.Rows(Dest)("GK") = "C"
                Case trueValue
                    Main_Form.Table_Players_2014.Rows(Dest)("GK") = "A"
            End Select
            ' 2014 has no SW: a sweeper is graded A at CB, and a player who is no sweeper keeps
            ' the CB grade set above.
            Select Case Parametres_2013.pl13.SW
                Case trueValue
                    Main_Form.Table_Players_2014.Rows(Dest)("CB") = "A"
            End Select

            ' The position blocks run before the abilities block, so the Select on
            ' Registered_Position below sees the value written here.
            Main_Form.Table_Players_2014.Rows(Dest)("Registered_Position") = Parametres_2013.pl13.Registered_Position

        End If

        ' The first nineteen ability columns are plain copies from renamed 2013 fields, such as
        ' Technique to Ball_Control and Mentality to Tenacity. The values are not scaled or
        ' rounded.
        If Import_Player_Abilities_Option = True Then


            ' These values are read from pl13, not from the row, so they do not depend on whether
            ' the positions option was enabled.
            Main_Form.Table_Players_2014.Rows(Dest)("Ball_Control") = Parametres_2013.pl13.Technique
            Main_Form.Table_Players_2014.Rows(Dest)("Dribbling") = Parametres_2013.pl13.DribbleAcc
            Main_Form.Table_Players_2014.Rows(Dest)("Low_Pass") = Parametres_2013.pl13.ShortPassAcc
            Main_Form.Table_Players_2014.Rows(Dest)("Lofted_Pass") = Parametres_2013.pl13.LongPassAcc
            ' ShootAcc feeds Finishing and ShootPower feeds Kicking_Power, so the two shooting
            ' values land in different columns.
            Main_Form.Table_Players_2014.Rows(Dest)("Finishing") = Parametres_2013.pl13.ShootAcc
            Main_Form.Table_Players_2014.Rows(Dest)("Place_Kicking") = Parametres_2013.pl13.FKAcc
            Main_Form.Table_Players_2014.Rows(Dest)("Controlled_Spin") = Parametres_2013.pl13.Swerve
            Main_Form.Table_Players_2014.Rows(Dest)("Header") = Parametres_2013.pl13.Header
            Main_Form.Table_Players_2014.Rows(Dest)("Kicking_Power") = Parametres_2013.pl13.ShootPower
            Main_Form.Table_Players_2014.Rows(Dest)("Speed") = Parametres_2013.pl13.TopSpeed
            Main_Form.Table_Players_2014.Rows(Dest)("Explosive_Power") = Parametres_2013.pl13.Agility
            Main_Form.Table_Players_2014.Rows(Dest)("Body_Balance") = Parametres_2013.pl13.BodyBalance
            Main_Form.Table_Players_2014.Rows(Dest)("Jump") = Parametres_2013.pl13.Jump
            Main_Form.Table_Players_2014.Rows(Dest)("Tenacity") = Parametres_2013.pl13.Mentality
            Main_Form.Table_Players_2014.Rows(Dest)("Stamina") = Parametres_2013.pl13.Stamina
            Main_Form.Table_Players_2014.Rows(Dest)("Form") = Parametres_2013.pl13.ConditionFitness
            Main_Form.Table_Players_2014.Rows(Dest)("Injury_Resistance") = Parametres_2013.pl13.Injury
            Main_Form.Table_Players_2014.Rows(Dest)("Weak_Foot_Usage") = Parametres_2013.pl13.WeakFootFreq
            Main_Form.Table_Players_2014.Rows(Dest)("Weak_Foot_Accuracy") = Parametres_2013.pl13.WeakFootAcc

            ' These three are assigned only in the GK case. They hold the keeper's random outfield
            ' ratings before they are stored.
            Dim GK_Attack As Integer
            Dim GK_Defence As Integer
            Dim GK_Winning As Integer

            ' This reads the row, not pl13. With the positions option off, the row's existing
            ' Registered_Position decides the formulas. A position matching no Case, such as LWF
            ' or RWF, leaves all five columns unchanged.
            Select Case Main_Form.Table_Players_2014.Rows(Dest)("Registered_Position")
                Case "CF", "SS"
                    ' Attack is passed twice and Response once. Only the Ball_Winning factor
                    ' differs between outfield positions.
                    Main_Form.Table_Players_2014.Rows(Dest)("Attacking_Prowess") = Math.Round(MOYENNE({Parametres_2013.pl13.Attack, Parametres_2013.pl13.Attack, Parametres_2013.pl13.Response}), 0)
                    ' Math.Round with 0 digits rounds a half to the even neighbour. So 62.5
                    ' becomes 62 and 63.5 becomes 64, and every rounded rating in this Select
                    ' follows that rule.
                    Main_Form.Table_Players_2014.Rows(Dest)("Defensive_Prowess") = Math.Round(MOYENNE({Parametres_2013.pl13.Defence, Parametres_2013.pl13.Defence, Parametres_2013.pl13.Response}), 0)
                    ' The factor rises from 0.7 for CF and SS to 1 for backs. For example, if
                    ' MOYENNE returns 80, CF gets 56, AMF 64, LMF and RMF 68, CMF 72, DMF 76, and
                    ' CB, LB and RB 80.
                    Main_Form.Table_Players_2014.Rows(Dest)("Ball_Winning") = Math.Round(MOYENNE({Parametres_2013.pl13.Defence, Parametres_2013.pl13.BodyBalance, Parametres_2013.pl13.BodyBalance}) * 0.7, 0)
                    ' Outfield players get a fixed 50 for Goalkeeping and Saving.
                    Main_Form.Table_Players_2014.Rows(Dest)("Goalkeeping") = 50
                    Main_Form.Table_Players_2014.Rows(Dest)("Saving") = 50
                ' AMF uses the factor 0.8. For example, a MOYENNE result of 78 gives 62.4, which
                ' is stored as 62.
                Case "AMF"
                    Main_Form.Table_Players_2014.Rows(Dest)("Attacking_Prowess") = Math.Round(MOYENNE({Parametres_2013.pl13.Attack, Parametres_2013.pl13.Attack, Parametres_2013.pl13.Response}), 0)
                    Main_Form.Table_Players_2014.Rows(Dest)("Defensive_Prowess") = Math.Round(MOYENNE({Parametres_2013.pl13.Defence, Parametres_2013.pl13.Defence, Parametres_2013.pl13.Response}), 0)
                    Main_Form.Table_Players_2014.Rows(Dest)("Ball_Winning") = Math.Round(MOYENNE({Parametres_2013.pl13.Defence, Parametres_2013.pl13.BodyBalance, Parametres_2013.pl13.BodyBalance}) * 0.8, 0)
                    Main_Form.Table_Players_2014.Rows(Dest)("Goalkeeping") = 50
                    Main_Form.Table_Players_2014.Rows(Dest)("Saving") = 50
                ' LMF and RMF share the factor 0.85. For example, a MOYENNE result of 75 gives
                ' 63.75, which is stored as 64.
                Case "LMF", "RMF"

                    Main_Form.Table_Players_2014.Rows(Dest)("Attacking_Prowess") = Math.Round(MOYENNE({Parametres_2013.pl13.Attack, Parametres_2013.pl13.Attack, Parametres_2013.pl13.Response}), 0)
                    Main_Form.Table_Players_2014.Rows(Dest)("Defensive_Prowess") = Math.Round(MOYENNE({Parametres_2013.pl13.Defence, Parametres_2013.pl13.Defence, Parametres_2013.pl13.Response}), 0)
                    Main_Form.Table_Players_2014.Rows(Dest)("Ball_Winning") = Math.Round(MOYENNE({Parametres_2013.pl13.Defence, Parametres_2013.pl13.BodyBalance, Parametres_2013.pl13.BodyBalance}) * 0.85, 0)
                    Main_Form.Table_Players_2014.Rows(Dest)("Goalkeeping") = 50
                    Main_Form.Table_Players_2014.Rows(Dest)("Saving") = 50
                ' CMF uses the factor 0.9. For example, a MOYENNE result of 70 gives 63.
                Case "CMF"
                    Main_Form.Table_Players_2014.Rows(Dest)("Attacking_Prowess") = Math.Round(MOYENNE({Parametres_2013.pl13.Attack, Parametres_2013.pl13.Attack, Parametres_2013.pl13.Response}), 0)
                    Main_Form.Table_Players_2014.Rows(Dest)("Defensive_Prowess") = Math.Round(MOYENNE({Parametres_2013.pl13.Defence, Parametres_2013.pl13.Defence, Parametres_2013.pl13.Response}), 0)
                    Main_Form.Table_Players_2014.Rows(Dest)("Ball_Winning") = Math.Round(MOYENNE({Parametres_2013.pl13.Defence, Parametres_2013.pl13.BodyBalance, Parametres_2013.pl13.BodyBalance}) * 0.9, 0)
                    Main_Form.Table_Players_2014.Rows(Dest)("Goalkeeping") = 50
                    Main_Form.Table_Players_2014.Rows(Dest)("Saving") = 50
                ' DMF uses the factor 0.95. For example, a MOYENNE result of 60 gives 57.
                Case "DMF"
                    Main_Form.Table_Players_2014.Rows(Dest)("Attacking_Prowess") = Math.Round(MOYENNE({Parametres_2013.pl13.Attack, Parametres_2013.pl13.Attack, Parametres_2013.pl13.Response}), 0)
                    Main_Form.Table_Players_2014.Rows(Dest)("Defensive_Prowess") = Math.Round(MOYENNE({Parametres_2013.pl13.Defence, Parametres_2013.pl13.Defence, Parametres_2013.pl13.Response}), 0)
                    Main_Form.Table_Players_2014.Rows(Dest)("Ball_Winning") = Math.Round(MOYENNE({Parametres_2013.pl13.Defence, Parametres_2013.pl13.BodyBalance, Parametres_2013.pl13.BodyBalance}) * 0.95, 0)
                    Main_Form.Table_Players_2014.Rows(Dest)("Goalkeeping") = 50
                    Main_Form.Table_Players_2014.Rows(Dest)("Saving") = 50


                ' Backs use the Ball_Winning result of MOYENNE unscaled, only rounded. This is the
                ' top of the factor scale.
                Case "CB", "LB", "RB"
                    Main_Form.Table_Players_2014.Rows(Dest)("Attacking_Prowess") = Math.Round(MOYENNE({Parametres_2013.pl13.Attack, Parametres_2013.pl13.Attack, Parametres_2013.pl13.Response}), 0)
                    Main_Form.Table_Players_2014.Rows(Dest)("Defensive_Prowess") = Math.Round(MOYENNE({Parametres_2013.pl13.Defence, Parametres_2013.pl13.Defence, Parametres_2013.pl13.Response}), 0)
                    Main_Form.Table_Players_2014.Rows(Dest)("Ball_Winning") = Math.Round(MOYENNE({Parametres_2013.pl13.Defence, Parametres_2013.pl13.BodyBalance, Parametres_2013.pl13.BodyBalance}), 0)
                    Main_Form.Table_Players_2014.Rows(Dest)("Goalkeeping") = 50
                    Main_Form.Table_Players_2014.Rows(Dest)("Saving") = 50
                ' Keepers get random outfield ratings, while the keeper ratings come from Response
                ' and GKSkill.
                Case "GK"
                    ' Randomize seeds the Rnd generator from the system timer before each of the
                    ' three draws.
                    Randomize()
                    ' Rnd returns a value in [0, 1), so Int(9 * Rnd()) is 0 to 8 and the rating is
                    ' 41 to 49.
                    GK_Attack = CInt(Int(9 * Rnd())) + 41
                    Main_Form.Table_Players_2014.Rows(Dest)("Attacking_Prowess") = GK_Attack
                    Randomize()
                    ' For example, if Rnd returns 0.5, then 9 * 0.5 is 4.5, Int gives 4, and the
                    ' rating is 45.
                    GK_Defence = CInt(Int(9 * Rnd())) + 41
                    Main_Form.Table_Players_2014.Rows(Dest)("Defensive_Prowess") = GK_Defence
                    Randomize()
                    GK_Winning = CInt(Int(9 * Rnd())) + 41
                    Main_Form.Table_Players_2014.Rows(Dest)("Ball_Winning") = GK_Winning

                    ' Goalkeeping and Saving are copied straight from Response and GKSkill, with
                    ' no averaging or rounding, unlike the outfield formulas.
                    Main_Form.Table_Players_2014.Rows(Dest)("Goalkeeping") = Parametres_2013.pl13.Response
                    Main_Form.Table_Players_2014.Rows(Dest)("Saving") = Parametres_2013.pl13.GKSkill

            End Select

        End If

        ' Each set flag overwrites Playing_Styles, so when several are set the last one checked
        ' wins. When none is set, the column keeps its previous value. Value 3 is never assigned
        ' here.
        If Import_Player_Index_Option = True Then
            If Parametres_2013.pl13.P12 = True Then
                Main_Form.Table_Players_2014.Rows(Dest)("Playing_Styles") = 0
            End If
            If Parametres_2013.pl13.P13 = True Then
                Main_Form.Table_Players_2014.Rows(Dest)("Playing_Styles") = 1
            End If
            If Parametres_2013.pl13.P16 = True Then
                Main_Form.Table_Players_2014.Rows(Dest)("Playing_Styles") = 2
            End If

            ' For example, a player with both P13 and P08 set ends with 6, because the P08 check
            ' runs after the P13 one.
            If Parametres_2013.pl13.P01 = True Then
                Main_Form.Table_Players_2014.Rows(Dest)("Playing_Styles") = 4
            End If
            If Parametres_2013.pl13.P14 = True Then
                Main_Form.Table_Players_2014.Rows(Dest)("Playing_Styles") = 5
            End If
            If Parametres_2013.pl13.P08 = True Then
                Main_Form.Table_Players_2014.Rows(Dest)("Playing_Styles") = 6
            End If
            If Parametres_2013.pl13.P02 = True Then
                Main_Form.Table_Players_2014.Rows(Dest)("Playing_Styles") = 7
            End If
            If Parametres_2013.pl13.P11 = True Then
                Main_Form.Table_Players_2014.Rows(Dest)("Playing_Styles") = 8
            End If
            If Parametres_2013.pl13.P17 = True Then
                Main_Form.Table_Players_2014.Rows(Dest)("Playing_Styles") = 9
            End If
            If Parametres_2013.pl13.P17 = True Then
                Main_Form.Table_Players_2014.Rows(Dest)("Playing_Styles") = 10
            End If
            ' The skill and style columns below are written whether the flag is True or False, so
            ' any value already in the row is overwritten.
            Main_Form.Table_Players_2014.Rows(Dest)("Trickster") = Parametres_2013.pl13.P03
            ' Each skill column takes the Boolean flag as it is. A False in pl13 therefore clears
            ' a skill that the row already had.
            Main_Form.Table_Players_2014.Rows(Dest)("Mazing_Run") = Parametres_2013.pl13.P05
            Main_Form.Table_Players_2014.Rows(Dest)("Speeding_Bullet") = Parametres_2013.pl13.P04
            Main_Form.Table_Players_2014.Rows(Dest)("Incisive_Run") = Parametres_2013.pl13.P09
            Main_Form.Table_Players_2014.Rows(Dest)("Long_Ball_Expert") = Parametres_2013.pl13.P06
            Main_Form.Table_Players_2014.Rows(Dest)("Early_Cross") = Parametres_2013.pl13.P07
            Main_Form.Table_Players_2014.Rows(Dest)("Long_Ranger") = Parametres_2013.pl13.P10

            ' The 2014 skill columns map to 2013 S flags whose numbers follow no column order,
            ' such as Scissors_Feint from S12 and Flip_Flap from S10. Each mapping must therefore
            ' be changed on its own line.
            Main_Form.Table_Players_2014.Rows(Dest)("Scissors_Feint") = Parametres_2013.pl13.S12
            Main_Form.Table_Players_2014.Rows(Dest)("Flip_Flap") = Parametres_2013.pl13.S10
            Main_Form.Table_Players_2014.Rows(Dest)("Marseille_Turn") = Parametres_2013.pl13.S09
            Main_Form.Table_Players_2014.Rows(Dest)("Sombrero") = Parametres_2013.pl13.S22

            Main_Form.Table_Players_2014.Rows(Dest)("Precise_Touch") = Parametres_2013.pl13.S13
            Main_Form.Table_Players_2014.Rows(Dest)("Long_Range_Drive") = Parametres_2013.pl13.S06
            Main_Form.Table_Players_2014.Rows(Dest)("Knuckle_Shot") = Parametres_2013.pl13.S15
            Main_Form.Table_Players_2014.Rows(Dest)("Acrobatic_Finishing") = Parametres_2013.pl13.S17

            Main_Form.Table_Players_2014.Rows(Dest)("First_Time_Shot") = Parametres_2013.pl13.S01
            Main_Form.Table_Players_2014.Rows(Dest)("One_Touch_Pass") = Parametres_2013.pl13.S01
            Main_Form.Table_Players_2014.Rows(Dest)("Weighted_Pass") = Parametres_2013.pl13.S19
            ' Pinpoint_Crossing, Low_Punt_Trajectory, Man_Marking and Captaincy take no value from
            ' pl13 and are always set to False.
            Main_Form.Table_Players_2014.Rows(Dest)("Pinpoint_Crossing") = False
            Main_Form.Table_Players_2014.Rows(Dest)("Outside_Curler") = Parametres_2013.pl13.S02

            Main_Form.Table_Players_2014.Rows(Dest)("Low_Punt_Trajectory") = False
            Main_Form.Table_Players_2014.Rows(Dest)("Long_Throw") = Parametres_2013.pl13.S03
            ' Long_Throw and GK_Long_Throw are separate columns fed by two different flags, S03
            ' and S26. Setting one does not set the other.
            Main_Form.Table_Players_2014.Rows(Dest)("GK_Long_Throw") = Parametres_2013.pl13.S26
            Main_Form.Table_Players_2014.Rows(Dest)("Man_Marking") = False
            ' Track_Back takes the P flag P18, not an S flag like the columns around it.
            Main_Form.Table_Players_2014.Rows(Dest)("Track_Back") = Parametres_2013.pl13.P18
            Main_Form.Table_Players_2014.Rows(Dest)("Captaincy") = False
            Main_Form.Table_Players_2014.Rows(Dest)("Super_Sub") = Parametres_2013.pl13.S04

        End If

        If Import_Player_Appearance_Option = True Then


        End If

        ' Height and Weight are copied unchanged, with no unit conversion or range check between
        ' the formats.
        If Import_Player_Physique_Option = True Then

            Main_Form.Table_Players_2014.Rows(Dest)("Height") = Parametres_2013.pl13.Height
            Main_Form.Table_Players_2014.Rows(Dest)("Weight") = Parametres_2013.pl13.Weight

        End If

        If Import_Player_Accessories_Option = True Then

        End If

        ' The motion columns take style numbers from pl13 as they are, with no lookup between the
        ' two formats, so each 2013 style number must also be a valid 2014 one.
        If Import_Player_Motions_Option = True Then
            Main_Form.Table_Players_2014.Rows(Dest)("MouvDribble") = Parametres_2013.pl13.DribblingStyle
            Main_Form.Table_Players_2014.Rows(Dest)("CoupFranc") = Parametres_2013.pl13.FreeKickStyle
            Main_Form.Table_Players_2014.Rows(Dest)("TirauBut") = Parametres_2013.pl13.PenaltyKickStyle
            Main_Form.Table_Players_2014.Rows(Dest)("Degagement") = Parametres_2013.pl13.DribblingStyle

            ' Each celebration slot maps to its own column in the same order, so slot 1 stays slot
            ' 1 and slot 2 stays slot 2.
            Main_Form.Table_Players_2014.Rows(Dest)("Danseapresbut1") = Parametres_2013.pl13.GoalCelebration1
            Main_Form.Table_Players_2014.Rows(Dest)("Danseapresbut2") = Parametres_2013.pl13.GoalCelebration2

        End If


    End Sub

End Class
