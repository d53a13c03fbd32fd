' Lowers 26 numeric controls on the editor form by a fixed percentage of their own values: 10, 5
' or 2, depending on which of three buttons is clicked. Each handler works in two passes. The
' first reads every control's current Value and stores the reduced, rounded whole number in a
' local. The second writes each local back, raising anything below 1 to 1. The handlers keep no
' state of their own, so each click starts from whatever the controls show at that moment.
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Cuts each of the 26 values by 10 percent of itself. The Integer locals receive the
    ''' fractional result by implicit conversion, so the outcome is rounded to the nearest whole
    ''' number with halves going to the even neighbour, not truncated. For example, 75 gives 75 -
    ''' 7.5 = 67.5, which becomes 68, while 85 gives 85 - 8.5 = 76.5, which becomes 76.
    ''' </summary>
    Private Sub ButtonM10_Click(sender As System.Object, e As System.EventArgs) Handles ButtonM10.Click
        ' The step grows with the value. 99 loses 9.9 and lands on 89.1, stored as 89. Small
        ' values barely move: 4 gives 3.6 and rounds back to 4, so starts from 1 to 4 are left
        ' unchanged. 5 drops to 4 because 4.5 rounds to the even neighbour.
        Dim Attaque As Integer = NUDAttaque.Value - (NUDAttaque.Value * 10 / 100)
        Dim Defense As Integer = NUDDefense.Value - (NUDDefense.Value * 10 / 100)
        Dim Equilibre As Integer = NUDEquilibre.Value - (NUDEquilibre.Value * 10 / 100)
        Dim ConditionPhysique As Integer = NUDConditionPhysique.Value - (NUDConditionPhysique.Value * 10 / 100)
        Dim VitesseMaximum As Integer = NUDVitesseMaximum.Value - (NUDVitesseMaximum.Value * 10 / 100)
        Dim Acceleration As Integer = NUDAcceleration.Value - (NUDAcceleration.Value * 10 / 100)
        Dim Reaction As Integer = NUDReaction.Value - (NUDReaction.Value * 10 / 100)
        Dim Agilite As Integer = NUDAgilite.Value - (NUDAgilite.Value * 10 / 100)
        Dim PrDribble As Integer = NUDPrDribble.Value - (NUDPrDribble.Value * 10 / 100)
        Dim VtDribble As Integer = NUDVtDribble.Value - (NUDVtDribble.Value * 10 / 100)
        Dim PrPasseCourte As Integer = NUDPrPasseCourte.Value - (NUDPrPasseCourte.Value * 10 / 100)
        Dim VtPasseCourte As Integer = NUDVtPasseCourte.Value - (NUDVtPasseCourte.Value * 10 / 100)
        Dim PrPasseLongue As Integer = NUDPrPasseLongue.Value - (NUDPrPasseLongue.Value * 10 / 100)
        Dim VtPasseLongue As Integer = NUDVtPasseLongue.Value - (NUDVtPasseLongue.Value * 10 / 100)
        Dim PrecisionTir As Integer = NUDPrecisionTir.Value - (NUDPrecisionTir.Value * 10 / 100)
        Dim PuissanceTir As Integer = NUDPuissanceTir.Value - (NUDPuissanceTir.Value * 10 / 100)
        Dim TechniqueTir As Integer = NUDTechniqueTir.Value - (NUDTechniqueTir.Value * 10 / 100)
        Dim PrecisionCF As Integer = NUDPrecisionCF.Value - (NUDPrecisionCF.Value * 10 / 100)
        Dim Effet As Integer = NUDEffet.Value - (NUDEffet.Value * 10 / 100)
        Dim Tete As Integer = NUDTete.Value - (NUDTete.Value * 10 / 100)
        Dim Detente As Integer = NUDDetente.Value - (NUDDetente.Value * 10 / 100)
        Dim Technique As Integer = NUDTechnique.Value - (NUDTechnique.Value * 10 / 100)
        Dim Agressivite As Integer = NUDAgressivite.Value - (NUDAgressivite.Value * 10 / 100)
        Dim Mental As Integer = NUDMental.Value - (NUDMental.Value * 10 / 100)
        Dim TechniqueGardien As Integer = NUDTechniqueGardien.Value - (NUDTechniqueGardien.Value * 10 / 100)
        Dim JeuEquipe As Integer = NUDJeuEquipe.Value - (NUDJeuEquipe.Value * 10 / 100)
        ' Writes begin only after all 26 new values are computed, so every result comes from the
        ' values as they stood when the button was clicked. For a whole starting value of 1 or
        ' more, the rounded result is already at least 1. The floor therefore only catches a start
        ' of 0 or below, where 0 gives 0 and is raised to 1.
        If Attaque < 1 Then NUDAttaque.Value = 1 Else NUDAttaque.Value = Attaque
        If Defense < 1 Then NUDDefense.Value = 1 Else NUDDefense.Value = Defense
        If Equilibre < 1 Then NUDEquilibre.Value = 1 Else NUDEquilibre.Value = Equilibre
        If ConditionPhysique < 1 Then NUDConditionPhysique.Value = 1 Else NUDConditionPhysique.Value = ConditionPhysique
        If VitesseMaximum < 1 Then NUDVitesseMaximum.Value = 1 Else NUDVitesseMaximum.Value = VitesseMaximum
        If Acceleration < 1 Then NUDAcceleration.Value = 1 Else NUDAcceleration.Value = Acceleration
        If Reaction < 1 Then NUDReaction.Value = 1 Else NUDReaction.Value = Reaction
        If Agilite < 1 Then NUDAgilite.Value = 1 Else NUDAgilite.Value = Agilite
        If PrDribble < 1 Then NUDPrDribble.Value = 1 Else NUDPrDribble.Value = PrDribble
        If VtDribble < 1 Then NUDVtDribble.Value = 1 Else NUDVtDribble.Value = VtDribble
        If PrPasseCourte < 1 Then NUDPrPasseCourte.Value = 1 Else NUDPrPasseCourte.Value = PrPasseCourte
        If VtPasseCourte < 1 Then NUDVtPasseCourte.Value = 1 Else NUDVtPasseCourte.Value = VtPasseCourte
        If PrPasseLongue < 1 Then NUDPrPasseLongue.Value = 1 Else NUDPrPasseLongue.Value = PrPasseLongue
        If VtPasseLongue < 1 Then NUDVtPasseLongue.Value = 1 Else NUDVtPasseLongue.Value = VtPasseLongue
        If PrecisionTir < 1 Then NUDPrecisionTir.Value = 1 Else NUDPrecisionTir.Value = PrecisionTir
        If PuissanceTir < 1 Then NUDPuissanceTir.Value = 1 Else NUDPuissanceTir.Value = PuissanceTir
        If TechniqueTir < 1 Then NUDTechniqueTir.Value = 1 Else NUDTechniqueTir.Value = TechniqueTir
        If PrecisionCF < 1 Then NUDPrecisionCF.Value = 1 Else NUDPrecisionCF.Value = PrecisionCF
        If Effet < 1 Then NUDEffet.Value = 1 Else NUDEffet.Value = Effet
        If Tete < 1 Then NUDTete.Value = 1 Else NUDTete.Value = Tete
        If Detente < 1 Then NUDDetente.Value = 1 Else NUDDetente.Value = Detente
        If Technique < 1 Then NUDTechnique.Value = 1 Else NUDTechnique.Value = Technique
        If Agressivite < 1 Then NUDAgressivite.Value = 1 Else NUDAgressivite.Value = Agressivite
        If Mental < 1 Then NUDMental.Value = 1 Else NUDMental.Value = Mental
        If TechniqueGardien < 1 Then NUDTechniqueGardien.Value = 1 Else NUDTechniqueGardien.Value = TechniqueGardien
        ' Nothing is remembered between clicks, so repeated presses compound from the written
        ' values. 80 becomes 72, then 72 - 7.2 = 64.8 rounds to 65, not the 64 that a single 20
        ' percent cut from 80 would give.
        If JeuEquipe < 1 Then NUDJeuEquipe.Value = 1 Else NUDJeuEquipe.Value = JeuEquipe
    End Sub
    ''' <summary>
    ''' Same two-pass reduction at 5 percent. Half-to-even rounding puts the threshold at 10: 10 -
    ''' 0.5 = 9.5 rounds back to 10, so starts from 1 to 10 do not move. 11 gives 10.45 and drops to
    ''' 10.
    ''' </summary>
    Private Sub ButtonM5_Click(sender As System.Object, e As System.EventArgs) Handles ButtonM5.Click
        ' Example: 99 loses 4.95 to give 94.05, stored as 94. 50 loses 2.5 to give 47.5, which
        ' rounds to the even 48 rather than down to 47.
        Dim Attaque As Integer = NUDAttaque.Value - (NUDAttaque.Value * 5 / 100)
        Dim Defense As Integer = NUDDefense.Value - (NUDDefense.Value * 5 / 100)
        Dim Equilibre As Integer = NUDEquilibre.Value - (NUDEquilibre.Value * 5 / 100)
        Dim ConditionPhysique As Integer = NUDConditionPhysique.Value - (NUDConditionPhysique.Value * 5 / 100)
        Dim VitesseMaximum As Integer = NUDVitesseMaximum.Value - (NUDVitesseMaximum.Value * 5 / 100)
        Dim Acceleration As Integer = NUDAcceleration.Value - (NUDAcceleration.Value * 5 / 100)
        Dim Reaction As Integer = NUDReaction.Value - (NUDReaction.Value * 5 / 100)
        Dim Agilite As Integer = NUDAgilite.Value - (NUDAgilite.Value * 5 / 100)
        Dim PrDribble As Integer = NUDPrDribble.Value - (NUDPrDribble.Value * 5 / 100)
        Dim VtDribble As Integer = NUDVtDribble.Value - (NUDVtDribble.Value * 5 / 100)
        Dim PrPasseCourte As Integer = NUDPrPasseCourte.Value - (NUDPrPasseCourte.Value * 5 / 100)
        Dim VtPasseCourte As Integer = NUDVtPasseCourte.Value - (NUDVtPasseCourte.Value * 5 / 100)
        Dim PrPasseLongue As Integer = NUDPrPasseLongue.Value - (NUDPrPasseLongue.Value * 5 / 100)
        Dim VtPasseLongue As Integer = NUDVtPasseLongue.Value - (NUDVtPasseLongue.Value * 5 / 100)
        Dim PrecisionTir As Integer = NUDPrecisionTir.Value - (NUDPrecisionTir.Value * 5 / 100)
        Dim PuissanceTir As Integer = NUDPuissanceTir.Value - (NUDPuissanceTir.Value * 5 / 100)
        Dim TechniqueTir As Integer = NUDTechniqueTir.Value - (NUDTechniqueTir.Value * 5 / 100)
        Dim PrecisionCF As Integer = NUDPrecisionCF.Value - (NUDPrecisionCF.Value * 5 / 100)
        Dim Effet As Integer = NUDEffet.Value - (NUDEffet.Value * 5 / 100)
        Dim Tete As Integer = NUDTete.Value - (NUDTete.Value * 5 / 100)
        Dim Detente As Integer = NUDDetente.Value - (NUDDetente.Value * 5 / 100)
        Dim Technique As Integer = NUDTechnique.Value - (NUDTechnique.Value * 5 / 100)
        Dim Agressivite As Integer = NUDAgressivite.Value - (NUDAgressivite.Value * 5 / 100)
        Dim Mental As Integer = NUDMental.Value - (NUDMental.Value * 5 / 100)
        Dim TechniqueGardien As Integer = NUDTechniqueGardien.Value - (NUDTechniqueGardien.Value * 5 / 100)
        Dim JeuEquipe As Integer = NUDJeuEquipe.Value - (NUDJeuEquipe.Value * 5 / 100)

        ' As in the 10 percent handler, every result is computed before any control is written. A
        ' result below 1, which only a start of 0 or less can produce, is replaced by 1.
        If Attaque < 1 Then NUDAttaque.Value = 1 Else NUDAttaque.Value = Attaque
        If Defense < 1 Then NUDDefense.Value = 1 Else NUDDefense.Value = Defense
        If Equilibre < 1 Then NUDEquilibre.Value = 1 Else NUDEquilibre.Value = Equilibre
        If ConditionPhysique < 1 Then NUDConditionPhysique.Value = 1 Else NUDConditionPhysique.Value = ConditionPhysique
        If VitesseMaximum < 1 Then NUDVitesseMaximum.Value = 1 Else NUDVitesseMaximum.Value = VitesseMaximum
        If Acceleration < 1 Then NUDAcceleration.Value = 1 Else NUDAcceleration.Value = Acceleration
        If Reaction < 1 Then NUDReaction.Value = 1 Else NUDReaction.Value = Reaction
        If Agilite < 1 Then NUDAgilite.Value = 1 Else NUDAgilite.Value = Agilite
        If PrDribble < 1 Then NUDPrDribble.Value = 1 Else NUDPrDribble.Value = PrDribble
        If VtDribble < 1 Then NUDVtDribble.Value = 1 Else NUDVtDribble.Value = VtDribble
        If PrPasseCourte < 1 Then NUDPrPasseCourte.Value = 1 Else NUDPrPasseCourte.Value = PrPasseCourte
        If VtPasseCourte < 1 Then NUDVtPasseCourte.Value = 1 Else NUDVtPasseCourte.Value = VtPasseCourte
        If PrPasseLongue < 1 Then NUDPrPasseLongue.Value = 1 Else NUDPrPasseLongue.Value = PrPasseLongue
        If VtPasseLongue < 1 Then NUDVtPasseLongue.Value = 1 Else NUDVtPasseLongue.Value = VtPasseLongue
        If PrecisionTir < 1 Then NUDPrecisionTir.Value = 1 Else NUDPrecisionTir.Value = PrecisionTir
        If PuissanceTir < 1 Then NUDPuissanceTir.Value = 1 Else NUDPuissanceTir.Value = PuissanceTir
        If TechniqueTir < 1 Then NUDTechniqueTir.Value = 1 Else NUDTechniqueTir.Value = TechniqueTir
        If PrecisionCF < 1 Then NUDPrecisionCF.Value = 1 Else NUDPrecisionCF.Value = PrecisionCF
        If Effet < 1 Then NUDEffet.Value = 1 Else NUDEffet.Value = Effet
        If Tete < 1 Then NUDTete.Value = 1 Else NUDTete.Value = Tete
        If Detente < 1 Then NUDDetente.Value = 1 Else NUDDetente.Value = Detente
        If Technique < 1 Then NUDTechnique.Value = 1 Else NUDTechnique.Value = Technique
        If Agressivite < 1 Then NUDAgressivite.Value = 1 Else NUDAgressivite.Value = Agressivite
        If Mental < 1 Then NUDMental.Value = 1 Else NUDMental.Value = Mental
        If TechniqueGardien < 1 Then NUDTechniqueGardien.Value = 1 Else NUDTechniqueGardien.Value = TechniqueGardien
        ' Last of the 26 writes for the 5 percent step. The handler changes only the controls'
        ' Values and leaves everything else on the form as it was.
        If JeuEquipe < 1 Then NUDJeuEquipe.Value = 1 Else NUDJeuEquipe.Value = JeuEquipe

    End Sub

    ''' <summary>
    ''' Smallest step, 2 percent. A value moves only when the rounding does not pull it back. 24
    ''' gives 23.52, which rounds back to 24, while 25 gives 24.5 and falls to the even 24. So 25 is
    ''' the lowest start this button changes, and clicking repeatedly on smaller values has no
    ''' effect.
    ''' </summary>
    Private Sub ButtonM2_Click(sender As System.Object, e As System.EventArgs) Handles ButtonM2.Click
        ' Larger values drop by about two points: 99 gives 97.02, stored as 97. 75 gives 73.5,
        ' which rounds to the even 74 rather than 73, so it loses only one point on this click.
        Dim Attaque As Integer = NUDAttaque.Value - (NUDAttaque.Value * 2 / 100)
        Dim Defense As Integer = NUDDefense.Value - (NUDDefense.Value * 2 / 100)
        Dim Equilibre As Integer = NUDEquilibre.Value - (NUDEquilibre.Value * 2 / 100)
        Dim ConditionPhysique As Integer = NUDConditionPhysique.Value - (NUDConditionPhysique.Value * 2 / 100)
        Dim VitesseMaximum As Integer = NUDVitesseMaximum.Value - (NUDVitesseMaximum.Value * 2 / 100)
        Dim Acceleration As Integer = NUDAcceleration.Value - (NUDAcceleration.Value * 2 / 100)
        Dim Reaction As Integer = NUDReaction.Value - (NUDReaction.Value * 2 / 100)
        Dim Agilite As Integer = NUDAgilite.Value - (NUDAgilite.Value * 2 / 100)
        Dim PrDribble As Integer = NUDPrDribble.Value - (NUDPrDribble.Value * 2 / 100)
        Dim VtDribble As Integer = NUDVtDribble.Value - (NUDVtDribble.Value * 2 / 100)
        Dim PrPasseCourte As Integer = NUDPrPasseCourte.Value - (NUDPrPasseCourte.Value * 2 / 100)
        Dim VtPasseCourte As Integer = NUDVtPasseCourte.Value - (NUDVtPasseCourte.Value * 2 / 100)
        Dim PrPasseLongue As Integer = NUDPrPasseLongue.Value - (NUDPrPasseLongue.Value * 2 / 100)
        Dim VtPasseLongue As Integer = NUDVtPasseLongue.Value - (NUDVtPasseLongue.Value * 2 / 100)
        Dim PrecisionTir As Integer = NUDPrecisionTir.Value - (NUDPrecisionTir.Value * 2 / 100)
        Dim PuissanceTir As Integer = NUDPuissanceTir.Value - (NUDPuissanceTir.Value * 2 / 100)
        Dim TechniqueTir As Integer = NUDTechniqueTir.Value - (NUDTechniqueTir.Value * 2 / 100)
        Dim PrecisionCF As Integer = NUDPrecisionCF.Value - (NUDPrecisionCF.Value * 2 / 100)
        Dim Effet As Integer = NUDEffet.Value - (NUDEffet.Value * 2 / 100)
        Dim Tete As Integer = NUDTete.Value - (NUDTete.Value * 2 / 100)
        Dim Detente As Integer = NUDDetente.Value - (NUDDetente.Value * 2 / 100)
        Dim Technique As Integer = NUDTechnique.Value - (NUDTechnique.Value * 2 / 100)
        Dim Agressivite As Integer = NUDAgressivite.Value - (NUDAgressivite.Value * 2 / 100)
        Dim Mental As Integer = NUDMental.Value - (NUDMental.Value * 2 / 100)
        Dim TechniqueGardien As Integer = NUDTechniqueGardien.Value - (NUDTechniqueGardien.Value * 2 / 100)
        Dim JeuEquipe As Integer = NUDJeuEquipe.Value - (NUDJeuEquipe.Value * 2 / 100)

        ' The same floor of 1 applies here. With a 2 percent step, values from 1 to 24 stay put,
        ' so only a start of 0 or less can reach the floor.
        If Attaque < 1 Then NUDAttaque.Value = 1 Else NUDAttaque.Value = Attaque
        If Defense < 1 Then NUDDefense.Value = 1 Else NUDDefense.Value = Defense
        If Equilibre < 1 Then NUDEquilibre.Value = 1 Else NUDEquilibre.Value = Equilibre
        If ConditionPhysique < 1 Then NUDConditionPhysique.Value = 1 Else NUDConditionPhysique.Value = ConditionPhysique
        If VitesseMaximum < 1 Then NUDVitesseMaximum.Value = 1 Else NUDVitesseMaximum.Value = VitesseMaximum
        If Acceleration < 1 Then NUDAcceleration.Value = 1 Else NUDAcceleration.Value = Acceleration
        If Reaction < 1 Then NUDReaction.Value = 1 Else NUDReaction.Value = Reaction
        If Agilite < 1 Then NUDAgilite.Value = 1 Else NUDAgilite.Value = Agilite
        If PrDribble < 1 Then NUDPrDribble.Value = 1 Else NUDPrDribble.Value = PrDribble
        If VtDribble < 1 Then NUDVtDribble.Value = 1 Else NUDVtDribble.Value = VtDribble
        If PrPasseCourte < 1 Then NUDPrPasseCourte.Value = 1 Else NUDPrPasseCourte.Value = PrPasseCourte
        If VtPasseCourte < 1 Then NUDVtPasseCourte.Value = 1 Else NUDVtPasseCourte.Value = VtPasseCourte
        If PrPasseLongue < 1 Then NUDPrPasseLongue.Value = 1 Else NUDPrPasseLongue.Value = PrPasseLongue
        If VtPasseLongue < 1 Then NUDVtPasseLongue.Value = 1 Else NUDVtPasseLongue.Value = VtPasseLongue
        If PrecisionTir < 1 Then NUDPrecisionTir.Value = 1 Else NUDPrecisionTir.Value = PrecisionTir
        If PuissanceTir < 1 Then NUDPuissanceTir.Value = 1 Else NUDPuissanceTir.Value = PuissanceTir
        If TechniqueTir < 1 Then NUDTechniqueTir.Value = 1 Else NUDTechniqueTir.Value = TechniqueTir
        If PrecisionCF < 1 Then NUDPrecisionCF.Value = 1 Else NUDPrecisionCF.Value = PrecisionCF
        If Effet < 1 Then NUDEffet.Value = 1 Else NUDEffet.Value = Effet
        If Tete < 1 Then NUDTete.Value = 1 Else NUDTete.Value = Tete
        If Detente < 1 Then NUDDetente.Value = 1 Else NUDDetente.Value = Detente
        If Technique < 1 Then NUDTechnique.Value = 1 Else NUDTechnique.Value = Technique
        If Agressivite < 1 Then NUDAgressivite.Value = 1 Else NUDAgressivite.Value = Agressivite
        If Mental < 1 Then NUDMental.Value = 1 Else NUDMental.Value = Mental
        If TechniqueGardien < 1 Then NUDTechniqueGardien.Value = 1 Else NUDTechniqueGardien.Value = TechniqueGardien
        ' After this last write, the controls hold the reduced values and the handler has touched
        ' nothing else. A further click reduces again from these new values.
        If JeuEquipe < 1 Then NUDJeuEquipe.Value = 1 Else NUDJeuEquipe.Value = JeuEquipe
    End Sub
End Class
