' Handles the rating inputs of the player import form. Each attribute spinner colours itself by
' value band, and some also copy their value into a form field with a floor of 50. The handlers
' then redraw the radar through Afficher_Radar and regrade one category, which sums spinner values
' and shows a letter-grade image on that group's caption. The registered-position combo loads a
' position picture and enables the side combo for flank positions. The position checkboxes add or
' remove entries in that combo, and Technique_Rating reads the combo's text to choose its formula.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports nQuant
Imports PES2013

Partial Public Class PES2013_Import_OF2_Form

    ''' <summary>
    ''' Bands are 0-49 and 50-74 white, 75-79 green-yellow, 80-89 yellow, 90-94 orange and 95-99
    ''' red. A value outside 0-99 matches no case, so Shot_Acc and the colour keep their previous
    ''' values.
    ''' </summary>
    Private Sub NUDPrecTir_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUDPrecisionTir.ValueChanged
        Select Case NUDPrecisionTir.Value
            ' A low input is still stored as 50. For example, 30 leaves the spinner showing 30 but
            ' sets Shot_Acc to 50. Technique_Rating reads the spinner, not Shot_Acc, so the grade
            ' uses 30.
            Case 0 To 49
                Shot_Acc = 50
                NUDPrecisionTir.BackColor = Color.White
            Case 50 To 74
                Shot_Acc = Convert.ToInt32(NUDPrecisionTir.Value)
                NUDPrecisionTir.BackColor = Color.White
            Case 75 To 79
                Shot_Acc = Convert.ToInt32(NUDPrecisionTir.Value)
                NUDPrecisionTir.BackColor = Color.GreenYellow
            Case 80 To 89
                Shot_Acc = Convert.ToInt32(NUDPrecisionTir.Value)
                NUDPrecisionTir.BackColor = Color.Yellow
            Case 90 To 94
                Shot_Acc = Convert.ToInt32(NUDPrecisionTir.Value)
                NUDPrecisionTir.BackColor = Color.Orange
            Case 95 To 99
                Shot_Acc = Convert.ToInt32(NUDPrecisionTir.Value)
                NUDPrecisionTir.BackColor = Color.Red
        End Select
        ' Shot accuracy counts once in the outfield technique sum, so the technique grade is
        ' refreshed after the radar.
        Call Afficher_Radar()
        Call Technique_Rating()
    End Sub

    ''' <summary>
    ''' Uses the same colour bands as shot accuracy, storing the power into Kicking with the same
    ''' floor of 50 below the 50-74 band.
    ''' </summary>
    Private Sub NUDPuisTir_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUDPuissanceTir.ValueChanged
        Select Case NUDPuissanceTir.Value
            Case 0 To 49
                Kicking = 50
                NUDPuissanceTir.BackColor = Color.White
            Case 50 To 74
                Kicking = Convert.ToInt32(NUDPuissanceTir.Value)
                NUDPuissanceTir.BackColor = Color.White
            Case 75 To 79
                Kicking = Convert.ToInt32(NUDPuissanceTir.Value)
                NUDPuissanceTir.BackColor = Color.GreenYellow
            Case 80 To 89
                Kicking = Convert.ToInt32(NUDPuissanceTir.Value)
                NUDPuissanceTir.BackColor = Color.Yellow
            Case 90 To 94
                Kicking = Convert.ToInt32(NUDPuissanceTir.Value)
                NUDPuissanceTir.BackColor = Color.Orange
            Case 95 To 99
                Kicking = Convert.ToInt32(NUDPuissanceTir.Value)
                NUDPuissanceTir.BackColor = Color.Red
        End Select
        Call Afficher_Radar()
        ' Shot power is one of the four terms of the physical sum, so this handler regrades the
        ' physical category rather than technique.
        Call Physical_Rating()
    End Sub

    ''' <summary>
    ''' Stores no field and only colours the control. Placement precision still counts once in the
    ''' outfield technique sum, hence the regrade.
    ''' </summary>
    Private Sub NUDPrecCF_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUDPrecisionCF.ValueChanged
        Select Case NUDPrecisionCF.Value
            Case 0 To 49
                NUDPrecisionCF.BackColor = Color.White
            Case 50 To 74
                NUDPrecisionCF.BackColor = Color.White
            Case 75 To 79
                NUDPrecisionCF.BackColor = Color.GreenYellow
            Case 80 To 89
                NUDPrecisionCF.BackColor = Color.Yellow
            Case 90 To 94
                NUDPrecisionCF.BackColor = Color.Orange
            Case 95 To 99
                NUDPrecisionCF.BackColor = Color.Red
        End Select
        Call Afficher_Radar()
        Call Technique_Rating()
    End Sub

    ''' <summary>
    ''' Same colour-only treatment as placement precision; curl also counts once in the outfield
    ''' technique sum.
    ''' </summary>
    Private Sub NUDEffet_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUDEffet.ValueChanged
        Select Case NUDEffet.Value
            Case 0 To 49
                NUDEffet.BackColor = Color.White
            Case 50 To 74
                NUDEffet.BackColor = Color.White
            Case 75 To 79
                NUDEffet.BackColor = Color.GreenYellow
            Case 80 To 89
                NUDEffet.BackColor = Color.Yellow
            Case 90 To 94
                NUDEffet.BackColor = Color.Orange
            Case 95 To 99
                NUDEffet.BackColor = Color.Red
        End Select
        Call Afficher_Radar()
        Call Technique_Rating()
    End Sub

    ''' <summary>
    ''' Heading is stored into Header with the floor of 50 and counts once in the outfield technique
    ''' sum.
    ''' </summary>
    Private Sub NUDTete_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUDTete.ValueChanged
        Select Case NUDTete.Value
            Case 0 To 49
                Header = 50
                NUDTete.BackColor = Color.White
            Case 50 To 74
                Header = Convert.ToInt32(NUDTete.Value)
                NUDTete.BackColor = Color.White
            Case 75 To 79
                Header = Convert.ToInt32(NUDTete.Value)
                NUDTete.BackColor = Color.GreenYellow
            Case 80 To 89
                Header = Convert.ToInt32(NUDTete.Value)
                NUDTete.BackColor = Color.Yellow
            Case 90 To 94
                Header = Convert.ToInt32(NUDTete.Value)
                NUDTete.BackColor = Color.Orange
            Case 95 To 99
                Header = Convert.ToInt32(NUDTete.Value)
                NUDTete.BackColor = Color.Red
        End Select
        Call Afficher_Radar()
        Call Technique_Rating()
    End Sub

    ''' <summary>
    ''' Jump is floored at 50 like the other stored attributes and is one of the four physical
    ''' terms, so Physical_Rating follows the radar redraw.
    ''' </summary>
    Private Sub NUDDetente_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUDDetente.ValueChanged
        Select Case NUDDetente.Value
            Case 0 To 49
                Jump = 50
                NUDDetente.BackColor = Color.White
            Case 50 To 74
                Jump = Convert.ToInt32(NUDDetente.Value)
                NUDDetente.BackColor = Color.White
            Case 75 To 79
                Jump = Convert.ToInt32(NUDDetente.Value)
                NUDDetente.BackColor = Color.GreenYellow
            Case 80 To 89
                Jump = Convert.ToInt32(NUDDetente.Value)
                NUDDetente.BackColor = Color.Yellow
            Case 90 To 94
                Jump = Convert.ToInt32(NUDDetente.Value)
                NUDDetente.BackColor = Color.Orange
            Case 95 To 99
                Jump = Convert.ToInt32(NUDDetente.Value)
                NUDDetente.BackColor = Color.Red
        End Select
        Call Afficher_Radar()
        Call Physical_Rating()
    End Sub

    ''' <summary>
    ''' Ball control carries weight 2 in the outfield technique formula and weight 1 in the
    ''' goalkeeper formula, so it affects the grade for every position.
    ''' </summary>
    Private Sub NUDTech_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUDTechnique.ValueChanged
        Select Case NUDTechnique.Value
            Case 0 To 49
                Ball_Ctrl = 50 'la technique ne peut pas etre plus petite
                NUDTechnique.BackColor = Color.White
            Case 50 To 74
                Ball_Ctrl = Convert.ToInt32(NUDTechnique.Value)
                NUDTechnique.BackColor = Color.White
            Case 75 To 79
                Ball_Ctrl = Convert.ToInt32(NUDTechnique.Value)
                NUDTechnique.BackColor = Color.GreenYellow
            Case 80 To 89
                Ball_Ctrl = Convert.ToInt32(NUDTechnique.Value)
                NUDTechnique.BackColor = Color.Yellow
            Case 90 To 94
                Ball_Ctrl = Convert.ToInt32(NUDTechnique.Value)
                NUDTechnique.BackColor = Color.Orange
            Case 95 To 99
                Ball_Ctrl = Convert.ToInt32(NUDTechnique.Value)
                NUDTechnique.BackColor = Color.Red
        End Select
        Call Afficher_Radar()
        Call Technique_Rating()
    End Sub

    ''' <summary>
    ''' Uses a 1-3 scale: 1 is white, 2 orange and 3 red. Any other value leaves the colour
    ''' unchanged. Only the radar is refreshed, because no grade reads this control.
    ''' </summary>
    Private Sub NUD_Attack_Resistance_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUD_Attack_Resistance.ValueChanged
        Select Case NUD_Attack_Resistance.Value

            Case 1
                NUD_Attack_Resistance.BackColor = Color.White

            Case 2
                NUD_Attack_Resistance.BackColor = Color.Orange

            Case 3
                NUD_Attack_Resistance.BackColor = Color.Red
        End Select

        Call Afficher_Radar()

    End Sub

    ''' <summary>
    ''' Mental counts once in the resistance sum, against four times for team play, so it moves that
    ''' grade a quarter as much per point.
    ''' </summary>
    Private Sub NUDMental_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUDMental.ValueChanged
        Select Case NUDMental.Value
            Case 0 To 49
                NUDMental.BackColor = Color.White
            Case 50 To 74
                NUDMental.BackColor = Color.White
            Case 75 To 79
                NUDMental.BackColor = Color.GreenYellow
            Case 80 To 89
                NUDMental.BackColor = Color.Yellow
            Case 90 To 94
                NUDMental.BackColor = Color.Orange
            Case 95 To 99
                NUDMental.BackColor = Color.Red
        End Select
        Call Afficher_Radar()
        Call Resistance_Rating()
    End Sub

    ''' <summary>
    ''' Goalkeeper skill is multiplied by 12 in the goalkeeper formula and ignored in the outfield
    ''' one. Technique_Rating still runs for any position and picks the formula itself.
    ''' </summary>
    Private Sub NUDTechGB_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUDTechniqueGardien.ValueChanged
        Select Case NUDTechniqueGardien.Value
            Case 0 To 49
                GK_Skill = 50
                NUDTechniqueGardien.BackColor = Color.White
            Case 50 To 74
                GK_Skill = Convert.ToInt32(NUDTechniqueGardien.Value)
                NUDTechniqueGardien.BackColor = Color.White
            Case 75 To 79
                GK_Skill = Convert.ToInt32(NUDTechniqueGardien.Value)
                NUDTechniqueGardien.BackColor = Color.GreenYellow
            Case 80 To 89
                GK_Skill = Convert.ToInt32(NUDTechniqueGardien.Value)
                NUDTechniqueGardien.BackColor = Color.Yellow
            Case 90 To 94
                GK_Skill = Convert.ToInt32(NUDTechniqueGardien.Value)
                NUDTechniqueGardien.BackColor = Color.Orange
            Case 95 To 99
                GK_Skill = Convert.ToInt32(NUDTechniqueGardien.Value)
                NUDTechniqueGardien.BackColor = Color.Red
        End Select
        Call Afficher_Radar()
        Call Technique_Rating()
    End Sub

    ''' <summary>
    ''' Team play is weighted by 4 in the resistance sum. One point here moves Resistance_Rate by 4,
    ''' for example from 407 (grade C) to 411 (grade B).
    ''' </summary>
    Private Sub NUDJeuEquipe_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUDJeuEquipe.ValueChanged
        Select Case NUDJeuEquipe.Value
            Case 0 To 49
                NUDJeuEquipe.BackColor = Color.White
            Case 50 To 74
                NUDJeuEquipe.BackColor = Color.White
            Case 75 To 79
                NUDJeuEquipe.BackColor = Color.GreenYellow
            Case 80 To 89
                NUDJeuEquipe.BackColor = Color.Yellow
            Case 90 To 94
                NUDJeuEquipe.BackColor = Color.Orange
            Case 95 To 99
                NUDJeuEquipe.BackColor = Color.Red
        End Select
        Afficher_Radar()
        Resistance_Rating()
    End Sub

    ''' <summary>
    ''' Uses a small scale where only 7 (orange) and 8 (red) are highlighted and everything else is
    ''' white. The radar and grades are not refreshed here.
    ''' </summary>
    Private Sub NUDEndu_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUDEndu.ValueChanged
        Select Case Convert.ToInt32(NUDEndu.Value)
            Case 8
                NUDEndu.BackColor = Color.Red
            Case 7
                NUDEndu.BackColor = Color.Orange
            Case Else
                NUDEndu.BackColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Same 7/8 highlighting as endurance, applied to weak-foot accuracy.
    ''' </summary>
    Private Sub NUDPrecPiedFai_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUDPrecPiedFai.ValueChanged
        Select Case Convert.ToInt32(NUDPrecPiedFai.Value)
            Case 8
                NUDPrecPiedFai.BackColor = Color.Red
            Case 7
                NUDPrecPiedFai.BackColor = Color.Orange
            Case Else
                NUDPrecPiedFai.BackColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Same 7/8 highlighting as endurance, applied to weak-foot usage.
    ''' </summary>
    Private Sub NUDFrPiedFai_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUDFrPiedFai.ValueChanged
        Select Case Convert.ToInt32(NUDFrPiedFai.Value)
            Case 8
                NUDFrPiedFai.BackColor = Color.Red
            Case 7
                NUDFrPiedFai.BackColor = Color.Orange
            Case Else
                NUDFrPiedFai.BackColor = Color.White
        End Select
    End Sub

    ''' <summary>
    ''' Uses the same 1-3 colour scale as attack resistance. Values outside it keep the previous
    ''' colour, and nothing else is recalculated.
    ''' </summary>
    Private Sub NumericUpDown_Injury_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDown_Injury.ValueChanged
        Select Case NumericUpDown_Injury.Value
            Case 1
                NumericUpDown_Injury.BackColor = Color.White
            Case 2
                NumericUpDown_Injury.BackColor = Color.Orange
            Case 3
                NumericUpDown_Injury.BackColor = Color.Red
        End Select
    End Sub

    ''' <summary>
    ''' One GotFocus handler shared by every listed spinner. It selects the whole displayed number
    ''' so that typing replaces it instead of inserting digits.
    ''' </summary>
    Private Sub ClearNumericText(sender As Object, e As EventArgs) _
        Handles NUDJeuEquipe.GotFocus, NUDMental.GotFocus, NUD_Attack_Resistance.GotFocus, NUD_Defence_Resistance.GotFocus, _
        NUDEquilibre.GotFocus, NUDConditionPhysique.GotFocus, NUDReaction.GotFocus, NUDAgilite.GotFocus, NUDVitesseMaximum.GotFocus, _
        NUDTechnique.GotFocus, NUDTechniqueGardien.GotFocus, NUDPrecisionTir.GotFocus, NUDPuissanceTir.GotFocus, NUDEffet.GotFocus, NUDTete.GotFocus, NUDDetente.GotFocus, _
        NUDPrDribble.GotFocus, NUDVtDribble.GotFocus, NUDPrPasseCourte.GotFocus, NUDVtPasseCourte.GotFocus, NUDPrPasseLongue.GotFocus, NUDVtPasseLongue.GotFocus, NUDPrecisionCF.GotFocus, _
       NUDDefense.GotFocus,
       NUDTaille.GotFocus, NUDPoids.GotFocus, NUDAge.GotFocus, NUDSpacing.GotFocus

        ' The cast assumes every wired sender is a NumericUpDown; adding another kind of control
        ' to the Handles list would make it throw.
        Dim UpDown As NumericUpDown = CType(sender, NumericUpDown)
        ' The selection length comes from the value's text. For example, a value of 75 selects two
        ' characters starting at 0.
        UpDown.Select(0, UpDown.Value.ToString().Length)
    End Sub


#Region "Rating GroupControl"

    ''' <summary>
    ''' Mental plus four times team play, so five 0-99 terms give at most 495. Above 327 each grade
    ''' band is 40 points wide. For example, mental 80 and team play 85 give 80 + 340 = 420, which
    ''' is grade B.
    ''' </summary>
    Private Sub Resistance_Rating()

        Resistance_Rate = Convert.ToInt32(NUDMental.Value + (4 * NUDJeuEquipe.Value))

        Select Case Resistance_Rate
            Case 0 To 327
                Me.GroupControl4.CaptionImage = My.Resources.Rate_E
            Case 328 To 367
                Me.GroupControl4.CaptionImage = My.Resources.Rate_D
            Case 368 To 407
                Me.GroupControl4.CaptionImage = My.Resources.Rate_C
            Case 408 To 447
                Me.GroupControl4.CaptionImage = My.Resources.Rate_B
            Case Else
                Me.GroupControl4.CaptionImage = My.Resources.Rate_A
        End Select

    End Sub


    ''' <summary>
    ''' Sums balance, stamina, shot power and jump, giving at most 396. Bands above 261 are 32
    ''' points wide (8 per term). For example, 70 + 75 + 80 + 72 = 297 is grade C.
    ''' </summary>
    Private Sub Physical_Rating()

        Physical_Rate = Convert.ToInt32(NUDEquilibre.Value + NUDConditionPhysique.Value + NUDPuissanceTir.Value + NUDDetente.Value)

        Select Case Physical_Rate
            Case 0 To 261
                Me.GroupControl3.CaptionImage = My.Resources.Rate_E
            Case 262 To 293
                Me.GroupControl3.CaptionImage = My.Resources.Rate_D
            Case 294 To 325
                Me.GroupControl3.CaptionImage = My.Resources.Rate_C
            Case 326 To 357
                Me.GroupControl3.CaptionImage = My.Resources.Rate_B
            Case Else
                Me.GroupControl3.CaptionImage = My.Resources.Rate_A
        End Select

    End Sub


    ''' <summary>
    ''' Reaction, agility, dribble speed and top speed are summed and graded with the same 32-point
    ''' bands as the physical sum. For example, four values of 85 give 340, which is grade B.
    ''' </summary>
    Private Sub Speed_Rating()

        Speed_Rate = Convert.ToInt32(NUDReaction.Value + NUDAgilite.Value + NUDVtDribble.Value + NUDVitesseMaximum.Value)

        Select Case Speed_Rate
            Case 0 To 261
                Me.GroupControl2.CaptionImage = My.Resources.Rate_E
            Case 262 To 293
                Me.GroupControl2.CaptionImage = My.Resources.Rate_D
            Case 294 To 325
                Me.GroupControl2.CaptionImage = My.Resources.Rate_C
            Case 326 To 357
                Me.GroupControl2.CaptionImage = My.Resources.Rate_B
            Case Else
                Me.GroupControl2.CaptionImage = My.Resources.Rate_A
        End Select

    End Sub


    ''' <summary>
    ''' Both formulas total thirteen weight units: 1 + 12 for a goalkeeper, and ten terms with three
    ''' doubled for everyone else. The same bands therefore apply to both.
    ''' </summary>
    Private Sub Technique_Rating()

        ' The formula is chosen from the combo's current text. Any text other than "GK", including
        ' an empty one, uses the outfield sum.
        Select Case ComboPosEnreg.Text
            Case "GK"
                Technique_Rate = Convert.ToInt32(NUDTechnique.Value + (12 * NUDTechniqueGardien.Value))
            Case Else
                Technique_Rate = Convert.ToInt32(NUDTete.Value + (2 * NUDPrDribble.Value) + (2 * NUDPrPasseCourte.Value) + NUDPrPasseLongue.Value + NUDVtPasseCourte.Value + NUDVtPasseLongue.Value + NUDPrecisionTir.Value + NUDPrecisionCF.Value + NUDEffet.Value + (2 * NUDTechnique.Value))
        End Select


        ' Each band above 851 is 104 points wide, or 8 points per weight unit. For example, a
        ' goalkeeper with technique 70 and skill 80 scores 70 + 960 = 1030, which is grade C. An
        ' outfield player with 80 everywhere scores 1040, also grade C.
        Select Case Technique_Rate
            Case 0 To 851
                Me.GroupControl5.CaptionImage = My.Resources.Rate_E
            Case 852 To 955
                Me.GroupControl5.CaptionImage = My.Resources.Rate_D
            Case 956 To 1059
                Me.GroupControl5.CaptionImage = My.Resources.Rate_C
            Case 1060 To 1163
                Me.GroupControl5.CaptionImage = My.Resources.Rate_B
            Case Else
                Me.GroupControl5.CaptionImage = My.Resources.Rate_A
        End Select

    End Sub


#End Region

    ''' <summary>
    ''' Swaps the position picture to match the chosen registered position and sets whether a
    ''' preferred side can be picked.
    ''' </summary>
    Private Sub ComboPosEnreg_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboPosEnreg.SelectedIndexChanged

        Dim index_verif As Integer = ComboPosEnreg.SelectedIndex
        Dim PlayerIndex As Integer = ToolStripListPlayer.SelectedIndex

        ' Nothing is changed unless a player is selected in the tool strip list.
        If PlayerIndex >= 0 Then
            ' The old picture is kept so it can be disposed after the swap. An image from
            ' Image.FromFile holds its file open until it is disposed.
            Dim Previous_Position_Image As Image = PictureBox_Registered_Position.BackgroundImage
            Select Case ComboPosEnreg.Text
                Case "GK"
                    'If position looking for is available for current shown player
                    PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_GK.png"))
                    ' The side combo is enabled only for the flank positions LB, RB, LMF, RMF, LWF
                    ' and RWF, and disabled for central ones.
                    ComboCotePref.Enabled = False
                Case "SW"
                    PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_SW.png"))
                    ComboCotePref.Enabled = False
                Case "CB"
                    PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_CB.png"))
                    ComboCotePref.Enabled = False
                Case "LB"
                    PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_LB.png"))
                    ComboCotePref.Enabled = True
                Case "RB"
                    PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_RB.png"))
                    ComboCotePref.Enabled = True
                Case "DMF"
                    PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_DMF.png"))
                    ComboCotePref.Enabled = False
                Case "CMF"
                    PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_CMF.png"))
                    ComboCotePref.Enabled = False
                Case "LMF"
                    PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_LMF.png"))
                    ComboCotePref.Enabled = True
                Case "RMF"
                    PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_RMF.png"))
                    ComboCotePref.Enabled = True
                Case "AMF"
                    PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_AMF.png"))
                    ComboCotePref.Enabled = False
                Case "LWF"
                    PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_LWF.png"))
                    ComboCotePref.Enabled = True
                Case "RWF"
                    PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_RWF.png"))
                    ComboCotePref.Enabled = True
                Case "SS"
                    PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_SS.png"))
                    ComboCotePref.Enabled = False
                Case "CF"
                    PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_CF.png"))
                    ComboCotePref.Enabled = False
            End Select
            ' If the text matched no case, the picture box still shows the old image. The identity
            ' check keeps that displayed image from being disposed.
            If Previous_Position_Image IsNot Nothing AndAlso Previous_Position_Image IsNot PictureBox_Registered_Position.BackgroundImage Then Previous_Position_Image.Dispose()
            ' Runs after the picture swap so the rating colours match the newly chosen position.
            Call Afficher_Couleurs_Ratings()
        End If
    End Sub

    ''' <summary>
    ''' Ticking CF marks the box red and offers "CF" as a registrable position. Unticking it
    ''' restores the colour and removes "CF" from the combo.
    ''' </summary>
    Private Sub CheckBoxAV_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_CF.CheckedChanged
        If CheckBox_CF.Checked = True Then
            CheckBox_CF.BackColor = Color.Red
            ComboPosEnreg.Items.Add("CF")
        Else
            CheckBox_CF.BackColor = Color.Transparent
            ComboPosEnreg.Items.Remove("CF")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for SS: a checked box turns red and adds "SS" to the registered-position
    ''' choices, and unchecking removes it.
    ''' </summary>
    Private Sub CheckBox_SS_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_SS.CheckedChanged
        If CheckBox_SS.Checked = True Then
            CheckBox_SS.BackColor = Color.Red
            ComboPosEnreg.Items.Add("SS")
        Else
            CheckBox_SS.BackColor = Color.Transparent
            ComboPosEnreg.Items.Remove("SS")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for RWF, which is also one of the positions that enables the preferred-side
    ''' combo once chosen.
    ''' </summary>
    Private Sub CheckBox_RWF_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_RWF.CheckedChanged
        If CheckBox_RWF.Checked = True Then
            CheckBox_RWF.BackColor = Color.Red
            ComboPosEnreg.Items.Add("RWF")
        Else
            CheckBox_RWF.BackColor = Color.Transparent
            ComboPosEnreg.Items.Remove("RWF")
        End If
    End Sub

End Class
