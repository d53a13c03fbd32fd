' Keeps a player's attribute fields and on-screen cues in step with the form's numeric spin boxes.
' The reputation box shows one image in the first N of seven picture boxes, filling them in the
' order 24, 25, 28, 30, 31, 32, 33. Each attribute handler except the resistance one copies its
' box's value into a matching field, raising anything below 50 to 50. It tints the box by band:
' white below 75, then green-yellow, yellow, orange, and red from 95. Every attribute handler then
' calls Afficher_Radar, and most also call one of Physical_Rating, Speed_Rating or
' Technique_Rating; since these run on ValueChanged, setting a box from code triggers the same
' field, colour and follow-up updates.
Partial Public Class PES2013_Import_OF2_Form
    Inherits System.Windows.Forms.Form

#Region "Attributes"

#End Region

    ''' <summary>
    ''' Reputation N lights the first N of the seven boxes with Rep2 and clears the rest; e.g. 3
    ''' fills 24, 25 and 28 and empties 30 through 33. Each case writes all seven boxes so no image
    ''' left over from a higher previous value survives. A value outside 0 to 7, or a fractional
    ''' one, matches no case and leaves every image as it was.
    ''' </summary>
    Private Sub NumericUpDownReputation_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDownReputation.ValueChanged

        Select Case NumericUpDownReputation.Value    'Mise a jour de la réputation

            Case 0
                PictureBox24.Image = Nothing
                PictureBox25.Image = Nothing
                PictureBox28.Image = Nothing
                PictureBox30.Image = Nothing
                PictureBox31.Image = Nothing
                PictureBox32.Image = Nothing
                PictureBox33.Image = Nothing

            Case 1
                PictureBox24.Image = My.Resources.Rep2
                PictureBox25.Image = Nothing
                PictureBox28.Image = Nothing
                PictureBox30.Image = Nothing
                PictureBox31.Image = Nothing
                PictureBox32.Image = Nothing
                PictureBox33.Image = Nothing

            Case 2
                PictureBox24.Image = My.Resources.Rep2
                PictureBox25.Image = My.Resources.Rep2
                PictureBox28.Image = Nothing
                PictureBox30.Image = Nothing
                PictureBox31.Image = Nothing
                PictureBox32.Image = Nothing
                PictureBox33.Image = Nothing

            Case 3
                PictureBox24.Image = My.Resources.Rep2
                PictureBox25.Image = My.Resources.Rep2
                PictureBox28.Image = My.Resources.Rep2
                PictureBox30.Image = Nothing
                PictureBox31.Image = Nothing
                PictureBox32.Image = Nothing
                PictureBox33.Image = Nothing

            Case 4
                PictureBox24.Image = My.Resources.Rep2
                PictureBox25.Image = My.Resources.Rep2
                PictureBox28.Image = My.Resources.Rep2
                PictureBox30.Image = My.Resources.Rep2
                PictureBox31.Image = Nothing
                PictureBox32.Image = Nothing
                PictureBox33.Image = Nothing

            Case 5
                PictureBox24.Image = My.Resources.Rep2
                PictureBox25.Image = My.Resources.Rep2
                PictureBox28.Image = My.Resources.Rep2
                PictureBox30.Image = My.Resources.Rep2
                PictureBox31.Image = My.Resources.Rep2
                PictureBox32.Image = Nothing
                PictureBox33.Image = Nothing

            Case 6
                PictureBox24.Image = My.Resources.Rep2
                PictureBox25.Image = My.Resources.Rep2
                PictureBox28.Image = My.Resources.Rep2
                PictureBox30.Image = My.Resources.Rep2
                PictureBox31.Image = My.Resources.Rep2
                PictureBox32.Image = My.Resources.Rep2
                PictureBox33.Image = Nothing

            Case 7
                PictureBox24.Image = My.Resources.Rep2
                PictureBox25.Image = My.Resources.Rep2
                PictureBox28.Image = My.Resources.Rep2
                PictureBox30.Image = My.Resources.Rep2
                PictureBox31.Image = My.Resources.Rep2
                PictureBox32.Image = My.Resources.Rep2
                PictureBox33.Image = My.Resources.Rep2

        End Select

    End Sub

    ''' <summary>
    ''' Launches charmap.exe from the Ressources folder under the application's startup directory,
    ''' then returns without waiting for the process.
    ''' </summary>
    Private Sub Button_character_Map_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim pr As New Process 'Créer un nouveau processus

        ' The path is joined by plain concatenation, so StartupPath must not end in a backslash
        ' for the result to be one clean path.
        pr.StartInfo.FileName = System.Windows.Forms.Application.StartupPath & "\Ressources\charmap.exe" 'Appercu d'un Caractere

        ' With the framework's default shell execute, a missing file makes Start throw a
        ' Win32Exception, which nothing here catches.
        pr.Start() 'Démarer la processus

    End Sub

    ''' <summary>
    ''' Traced: a box value of 30 stores Attack = 50 with a white box; 82 stores Attack = 82 with a
    ''' yellow box; 97 stores 97 with a red box. A value above 99 matches no case, so Attack and the
    ''' colour keep whatever they held before, but the radar is still redrawn.
    ''' </summary>
    Private Sub NUDAttaque_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUDAttaque.ValueChanged 'Agressivité


        Select Case NUDAttaque.Value    'Limite les valeurs entre 50 et 99

            ' Only the field is raised to 50; the spin box itself is not changed, so it can show
            ' 30 while Attack holds 50.
            Case 0 To 49
                Attack = 50
                NUDAttaque.BackColor = Color.White
            Case 50 To 74
                Attack = NUDAttaque.Value
                NUDAttaque.BackColor = Color.White
            Case 75 To 79
                Attack = NUDAttaque.Value
                NUDAttaque.BackColor = Color.GreenYellow
            Case 80 To 89
                Attack = NUDAttaque.Value
                NUDAttaque.BackColor = Color.Yellow
            Case 90 To 94
                Attack = NUDAttaque.Value
                NUDAttaque.BackColor = Color.Orange
            Case 95 To 99
                Attack = NUDAttaque.Value
                NUDAttaque.BackColor = Color.Red
        End Select

        ' Called after the Select so the redraw happens once the field has its new value; it is
        ' the only follow-up here, as attack feeds none of the rating methods.
        Call Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Same banding and floor of 50 as the attack handler, writing Defence; like attack it triggers
    ''' only the radar redraw.
    ''' </summary>
    Private Sub NUDDefense_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUDDefense.ValueChanged 'Défense

        Select Case NUDDefense.Value    'Limite les valeurs entre 50 et 99

            Case 0 To 49
                Defence = 50
                NUDDefense.BackColor = Color.White
            Case 50 To 74
                Defence = NUDDefense.Value
                NUDDefense.BackColor = Color.White
            Case 75 To 79
                Defence = NUDDefense.Value
                NUDDefense.BackColor = Color.GreenYellow
            Case 80 To 89
                Defence = NUDDefense.Value
                NUDDefense.BackColor = Color.Yellow
            Case 90 To 94
                Defence = NUDDefense.Value
                NUDDefense.BackColor = Color.Orange
            Case 95 To 99
                Defence = NUDDefense.Value
                NUDDefense.BackColor = Color.Red
        End Select

        Call Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Writes Body_Balance with the same bands; balance is one of the two inputs, with stamina,
    ''' whose change triggers Physical_Rating.
    ''' </summary>
    Private Sub NUDEqui_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUDEquilibre.ValueChanged 'Equilibre

        Select Case NUDEquilibre.Value    'Limite les valeurs entre 50 et 99

            Case 0 To 49
                Body_Balance = 50
                NUDEquilibre.BackColor = Color.White
            Case 50 To 74
                Body_Balance = NUDEquilibre.Value
                NUDEquilibre.BackColor = Color.White
            Case 75 To 79
                Body_Balance = NUDEquilibre.Value
                NUDEquilibre.BackColor = Color.GreenYellow
            Case 80 To 89
                Body_Balance = NUDEquilibre.Value
                NUDEquilibre.BackColor = Color.Yellow
            Case 90 To 94
                Body_Balance = NUDEquilibre.Value
                NUDEquilibre.BackColor = Color.Orange
            Case 95 To 99
                Body_Balance = NUDEquilibre.Value
                NUDEquilibre.BackColor = Color.Red
        End Select

        Call Afficher_Radar()
        ' Runs after Afficher_Radar, so the physical rating is recomputed with the balance value
        ' already stored.
        Call Physical_Rating()
    End Sub

    ''' <summary>
    ''' Writes Stamina using the same floor of 50 and colour bands, then refreshes the radar and the
    ''' physical rating in that order.
    ''' </summary>
    Private Sub NUDCondPhys_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUDConditionPhysique.ValueChanged 'Condition physique

        Select Case NUDConditionPhysique.Value    'Limite les valeurs entre 50 et 99

            Case 0 To 49
                Stamina = 50
                NUDConditionPhysique.BackColor = Color.White
            Case 50 To 74
                Stamina = NUDConditionPhysique.Value
                NUDConditionPhysique.BackColor = Color.White
            Case 75 To 79
                Stamina = NUDConditionPhysique.Value
                NUDConditionPhysique.BackColor = Color.GreenYellow
            Case 80 To 89
                Stamina = NUDConditionPhysique.Value
                NUDConditionPhysique.BackColor = Color.Yellow
            Case 90 To 94
                Stamina = NUDConditionPhysique.Value
                NUDConditionPhysique.BackColor = Color.Orange
            Case 95 To 99
                Stamina = NUDConditionPhysique.Value
                NUDConditionPhysique.BackColor = Color.Red
        End Select

        Call Afficher_Radar()
        Call Physical_Rating()
    End Sub

    ''' <summary>
    ''' Writes Top_Speed; this is one of four handlers (with reaction, explosiveness and dribble
    ''' speed) that trigger Speed_Rating.
    ''' </summary>
    Private Sub NUDVitMax_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUDVitesseMaximum.ValueChanged 'Vitesse maximum

        Select Case NUDVitesseMaximum.Value    'Limite les valeurs entre 50 et 99

            Case 0 To 49
                Top_Speed = 50
                NUDVitesseMaximum.BackColor = Color.White
            Case 50 To 74
                Top_Speed = NUDVitesseMaximum.Value
                NUDVitesseMaximum.BackColor = Color.White
            Case 75 To 79
                Top_Speed = NUDVitesseMaximum.Value
                NUDVitesseMaximum.BackColor = Color.GreenYellow
            Case 80 To 89
                Top_Speed = NUDVitesseMaximum.Value
                NUDVitesseMaximum.BackColor = Color.Yellow
            Case 90 To 94
                Top_Speed = NUDVitesseMaximum.Value
                NUDVitesseMaximum.BackColor = Color.Orange
            Case 95 To 99
                Top_Speed = NUDVitesseMaximum.Value
                NUDVitesseMaximum.BackColor = Color.Red
        End Select

        Call Afficher_Radar()
        ' Runs after the field is set, so the speed rating sees the new top speed.
        Call Speed_Rating()
    End Sub

    ''' <summary>
    ''' Unlike the others, this handler stores nothing: it only colours the box for values 1
    ''' (white), 2 (orange) and 3 (red). Any other value, such as 0 or 4, leaves the previous colour
    ''' in place before the radar is redrawn.
    ''' </summary>
    Private Sub NUD_Defence_Resistance_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUD_Defence_Resistance.ValueChanged
        'Resist/Resist_Defence

        Select Case NUD_Defence_Resistance.Value

            Case 1
                NUD_Defence_Resistance.BackColor = Color.White
            Case 2
                NUD_Defence_Resistance.BackColor = Color.Orange
            Case 3
                NUD_Defence_Resistance.BackColor = Color.Red
        End Select

        ' The radar is redrawn for every value, including ones that matched no case above.
        Call Afficher_Radar()

    End Sub

    ''' <summary>
    ''' Writes Response with the usual floor of 50 and colour bands, then refreshes the radar and
    ''' the speed rating.
    ''' </summary>
    Private Sub NUDReac_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUDReaction.ValueChanged 'Réaction

        Select Case NUDReaction.Value    'Limite les valeurs entre 50 et 99

            Case 0 To 49
                Response = 50
                NUDReaction.BackColor = Color.White
            Case 50 To 74
                Response = NUDReaction.Value
                NUDReaction.BackColor = Color.White
            Case 75 To 79
                Response = NUDReaction.Value
                NUDReaction.BackColor = Color.GreenYellow
            Case 80 To 89
                Response = NUDReaction.Value
                NUDReaction.BackColor = Color.Yellow
            Case 90 To 94
                Response = NUDReaction.Value
                NUDReaction.BackColor = Color.Orange
            Case 95 To 99
                Response = NUDReaction.Value
                NUDReaction.BackColor = Color.Red
        End Select

        Call Afficher_Radar()
        Call Speed_Rating()
    End Sub

    ''' <summary>
    ''' Writes Explosive with the same rules; e.g. 92 stores 92 and turns the box orange, 40 stores
    ''' 50 and leaves it white.
    ''' </summary>
    Private Sub NUDAgilite_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUDAgilite.ValueChanged 'Explosivité

        Select Case NUDAgilite.Value    'Limite les valeurs entre 50 et 99

            Case 0 To 49
                Explosive = 50
                NUDAgilite.BackColor = Color.White
            Case 50 To 74
                Explosive = NUDAgilite.Value
                NUDAgilite.BackColor = Color.White
            Case 75 To 79
                Explosive = NUDAgilite.Value
                NUDAgilite.BackColor = Color.GreenYellow
            Case 80 To 89
                Explosive = NUDAgilite.Value
                NUDAgilite.BackColor = Color.Yellow
            Case 90 To 94
                Explosive = NUDAgilite.Value
                NUDAgilite.BackColor = Color.Orange
            Case 95 To 99
                Explosive = NUDAgilite.Value
                NUDAgilite.BackColor = Color.Red
        End Select

        ' Radar first, then Speed_Rating, the same order every speed input uses.
        Call Afficher_Radar()
        Call Speed_Rating()
    End Sub

    ''' <summary>
    ''' Writes Dribble_Acc; dribble accuracy and the four passing handlers are the five whose change
    ''' triggers Technique_Rating.
    ''' </summary>
    Private Sub NUDPrecDrib_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUDPrDribble.ValueChanged 'Précision dribble

        Select Case NUDPrDribble.Value    'Limite les valeurs entre 50 et 99

            Case 0 To 49
                Dribble_Acc = 50
                NUDPrDribble.BackColor = Color.White
            Case 50 To 74
                Dribble_Acc = NUDPrDribble.Value
                NUDPrDribble.BackColor = Color.White
            Case 75 To 79
                Dribble_Acc = NUDPrDribble.Value
                NUDPrDribble.BackColor = Color.GreenYellow
            Case 80 To 89
                Dribble_Acc = NUDPrDribble.Value
                NUDPrDribble.BackColor = Color.Yellow
            Case 90 To 94
                Dribble_Acc = NUDPrDribble.Value
                NUDPrDribble.BackColor = Color.Orange
            Case 95 To 99
                Dribble_Acc = NUDPrDribble.Value
                NUDPrDribble.BackColor = Color.Red
        End Select

        Call Afficher_Radar()
        Call Technique_Rating()
    End Sub

    ''' <summary>
    ''' Writes Dribble_Speed with the same bands; note it feeds Speed_Rating, not Technique_Rating
    ''' as dribble accuracy does.
    ''' </summary>
    Private Sub NUDVitDrib_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUDVtDribble.ValueChanged 'Course avec la balle

        Select Case NUDVtDribble.Value    'Limite les valeurs entre 50 et 99

            Case 0 To 49
                Dribble_Speed = 50
                NUDVtDribble.BackColor = Color.White
            Case 50 To 74
                Dribble_Speed = NUDVtDribble.Value
                NUDVtDribble.BackColor = Color.White
            Case 75 To 79
                Dribble_Speed = NUDVtDribble.Value
                NUDVtDribble.BackColor = Color.GreenYellow
            Case 80 To 89
                Dribble_Speed = NUDVtDribble.Value
                NUDVtDribble.BackColor = Color.Yellow
            Case 90 To 94
                Dribble_Speed = NUDVtDribble.Value
                NUDVtDribble.BackColor = Color.Orange
            Case 95 To 99
                Dribble_Speed = NUDVtDribble.Value
                NUDVtDribble.BackColor = Color.Red
        End Select

        Call Afficher_Radar()
        Call Speed_Rating()
    End Sub

    ''' <summary>
    ''' Writes S_P_Acc; e.g. 76 stores 76 and tints the box green-yellow, the narrow 75 to 79 band.
    ''' </summary>
    Private Sub NUDPrecPasCt_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUDPrPasseCourte.ValueChanged 'Précision passe courte

        Select Case NUDPrPasseCourte.Value    'Limite les valeurs entre 50 et 99

            Case 0 To 49
                S_P_Acc = 50
                NUDPrPasseCourte.BackColor = Color.White
            Case 50 To 74
                S_P_Acc = NUDPrPasseCourte.Value
                NUDPrPasseCourte.BackColor = Color.White
            Case 75 To 79
                S_P_Acc = NUDPrPasseCourte.Value
                NUDPrPasseCourte.BackColor = Color.GreenYellow
            Case 80 To 89
                S_P_Acc = NUDPrPasseCourte.Value
                NUDPrPasseCourte.BackColor = Color.Yellow
            Case 90 To 94
                S_P_Acc = NUDPrPasseCourte.Value
                NUDPrPasseCourte.BackColor = Color.Orange
            Case 95 To 99
                S_P_Acc = NUDPrPasseCourte.Value
                NUDPrPasseCourte.BackColor = Color.Red
        End Select

        Call Afficher_Radar()
        Call Technique_Rating()
    End Sub

    ''' <summary>
    ''' Writes S_P_Speed with the floor of 50 and the usual bands, then refreshes the radar and the
    ''' technique rating.
    ''' </summary>
    Private Sub NUDVitPasCt_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUDVtPasseCourte.ValueChanged 'Vitesse passe courte

        Select Case NUDVtPasseCourte.Value    'Limite les valeurs entre 50 et 99

            Case 0 To 49
                S_P_Speed = 50
                NUDVtPasseCourte.BackColor = Color.White
            Case 50 To 74
                S_P_Speed = NUDVtPasseCourte.Value
                NUDVtPasseCourte.BackColor = Color.White
            Case 75 To 79
                S_P_Speed = NUDVtPasseCourte.Value
                NUDVtPasseCourte.BackColor = Color.GreenYellow
            Case 80 To 89
                S_P_Speed = NUDVtPasseCourte.Value
                NUDVtPasseCourte.BackColor = Color.Yellow
            Case 90 To 94
                S_P_Speed = NUDVtPasseCourte.Value
                NUDVtPasseCourte.BackColor = Color.Orange
            Case 95 To 99
                S_P_Speed = NUDVtPasseCourte.Value
                NUDVtPasseCourte.BackColor = Color.Red
        End Select

        Call Afficher_Radar()
        Call Technique_Rating()
    End Sub

    ''' <summary>
    ''' Writes L_P_Acc with the same rules; values from 95 to 99 turn the box red.
    ''' </summary>
    Private Sub NUDPrecPasLg_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUDPrPasseLongue.ValueChanged 'Précision passe longue

        Select Case NUDPrPasseLongue.Value    'Limite les valeurs entre 50 et 99

            Case 0 To 49
                L_P_Acc = 50
                NUDPrPasseLongue.BackColor = Color.White
            Case 50 To 74
                L_P_Acc = NUDPrPasseLongue.Value
                NUDPrPasseLongue.BackColor = Color.White
            Case 75 To 79
                L_P_Acc = NUDPrPasseLongue.Value
                NUDPrPasseLongue.BackColor = Color.GreenYellow
            Case 80 To 89
                L_P_Acc = NUDPrPasseLongue.Value
                NUDPrPasseLongue.BackColor = Color.Yellow
            Case 90 To 94
                L_P_Acc = NUDPrPasseLongue.Value
                NUDPrPasseLongue.BackColor = Color.Orange
            Case 95 To 99
                L_P_Acc = NUDPrPasseLongue.Value
                NUDPrPasseLongue.BackColor = Color.Red

        End Select

        Call Afficher_Radar()
        Call Technique_Rating()
    End Sub

    ''' <summary>
    ''' Writes L_P_Speed, the last technique input; the floor of 50 and the colour bands match every
    ''' other attribute handler.
    ''' </summary>
    Private Sub NUDVitPasLg_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NUDVtPasseLongue.ValueChanged 'Vitesse passe longue

        Select Case NUDVtPasseLongue.Value    'Limite les valeurs entre 50 et 99

            Case 0 To 49
                L_P_Speed = 50
                NUDVtPasseLongue.BackColor = Color.White
            Case 50 To 74
                L_P_Speed = NUDVtPasseLongue.Value
                NUDVtPasseLongue.BackColor = Color.White
            Case 75 To 79
                L_P_Speed = NUDVtPasseLongue.Value
                NUDVtPasseLongue.BackColor = Color.GreenYellow
            Case 80 To 89
                L_P_Speed = NUDVtPasseLongue.Value
                NUDVtPasseLongue.BackColor = Color.Yellow
            Case 90 To 94
                L_P_Speed = NUDVtPasseLongue.Value
                NUDVtPasseLongue.BackColor = Color.Orange
            Case 95 To 99
                L_P_Speed = NUDVtPasseLongue.Value
                NUDVtPasseLongue.BackColor = Color.Red
        End Select

        Call Afficher_Radar()
        ' Runs after the radar, so Technique_Rating sees the new long pass speed along with the
        ' four other technique fields last stored.
        Call Technique_Rating()
    End Sub

End Class
