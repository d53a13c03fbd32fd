' Editeur form code that scales the player attribute controls and fills the CSV player list and
' selection combo from tableCSV. Three button handlers read each of the 26 NUD attribute controls,
' add 10, 5 or 2 percent, round to a whole number and write the result back, capped at 99. The CSV
' helpers build a fresh DataView over tableCSV into the shared vuetrieeCSV field on each call.
' They then clear and refill either ListPlayerCSV with the column 1 value of every row, or
' ComboSelecCSV with distinct nationality or club values or twelve entries from tb4. Because each
' helper clears ComboSelecCSV first, it only ever shows the list from the most recent call.
' tableCSV must already hold rows and at least 85 columns before the nationality and club methods
' run, since they address columns 5 and 84 by position.
Imports PES2014Lib

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    'P10
    Private Sub ButtonP10_Click(sender As Object, e As EventArgs) Handles ButtonP10.Click

        ' Raises every attribute by 10 percent in two passes: all 26 new values are computed from
        ' the controls first, then each control is written, so every result is based on the values
        ' as they stood at the click. The arithmetic is done in Decimal, then CType to Integer
        ' rounds to the nearest whole number with halves going to the even neighbour: 75 gives
        ' 82.5 and becomes 82, while 85 gives 93.5 and becomes 94. Values 0 to 4 stay unchanged
        ' because their gain is under one half.
        Dim Attaque As Integer = CType(NUDAttaque.Value + ((NUDAttaque.Value * 10) / 100), Integer)

        Dim Defense As Integer = CType(NUDDefense.Value + ((NUDDefense.Value * 10) / 100), Integer)


        Dim Equilibre As Integer = CType(NUDEquilibre.Value + ((NUDEquilibre.Value * 10) / 100), Integer)

        Dim ConditionPhysique As Integer = CType(NUDConditionPhysique.Value + ((NUDConditionPhysique.Value * 10) / 100), Integer)

        Dim VitesseMaximum As Integer = CType(NUDVitesseMaximum.Value + ((NUDVitesseMaximum.Value * 10) / 100), Integer)

        Dim Acceleration As Integer = CType(NUDAcceleration.Value + ((NUDAcceleration.Value * 10) / 100), Integer)

        Dim Reaction As Integer = CType(NUDReaction.Value + ((NUDReaction.Value * 10) / 100), Integer)

        Dim Agilite As Integer = CType(NUDAgilite.Value + ((NUDAgilite.Value * 10) / 100), Integer)

        Dim PrDribble As Integer = CType(NUDPrDribble.Value + ((NUDPrDribble.Value * 10) / 100), Integer)

        Dim VtDribble As Integer = CType(NUDVtDribble.Value + ((NUDVtDribble.Value * 10) / 100), Integer)

        Dim PrPasseCourte As Integer = CType(NUDPrPasseCourte.Value + ((NUDPrPasseCourte.Value * 10) / 100), Integer)

        Dim VtPasseCourte As Integer = CType(NUDVtPasseCourte.Value + ((NUDVtPasseCourte.Value * 10) / 100), Integer)

        Dim PrPasseLongue As Integer = CType(NUDPrPasseLongue.Value + ((NUDPrPasseLongue.Value * 10) / 100), Integer)

        Dim VtPasseLongue As Integer = CType(NUDVtPasseLongue.Value + ((NUDVtPasseLongue.Value * 10) / 100), Integer)

        Dim PrecisionTir As Integer = CType(NUDPrecisionTir.Value + ((NUDPrecisionTir.Value * 10) / 100), Integer)

        Dim PuissanceTir As Integer = CType(NUDPuissanceTir.Value + ((NUDPuissanceTir.Value * 10) / 100), Integer)

        Dim TechniqueTir As Integer = CType(NUDTechniqueTir.Value + ((NUDTechniqueTir.Value * 10) / 100), Integer)

        Dim PrecisionCF As Integer = CType(NUDPrecisionCF.Value + ((NUDPrecisionCF.Value * 10) / 100), Integer)

        Dim Effet As Integer = CType(NUDEffet.Value + ((NUDEffet.Value * 10) / 100), Integer)

        Dim Tete As Integer = CType(NUDTete.Value + ((NUDTete.Value * 10) / 100), Integer)

        Dim Detente As Integer = CType(NUDDetente.Value + ((NUDDetente.Value * 10) / 100), Integer)

        Dim Technique As Integer = CType(NUDTechnique.Value + ((NUDTechnique.Value * 10) / 100), Integer)

        Dim Agressivite As Integer = CType(NUDAgressivite.Value + ((NUDAgressivite.Value * 10) / 100), Integer)

        Dim Mental As Integer = CType(NUDMental.Value + ((NUDMental.Value * 10) / 100), Integer)

        ' TechniqueGardien gets the same 10 percent as every other attribute; no control is
        ' skipped or weighted differently.
        Dim TechniqueGardien As Integer = CType(NUDTechniqueGardien.Value + ((NUDTechniqueGardien.Value * 10) / 100), Integer)

        Dim JeuEquipe As Integer = CType(NUDJeuEquipe.Value + ((NUDJeuEquipe.Value * 10) / 100), Integer)


        ' Only the upper bound is tested because adding a share of a non-negative value can only
        ' keep it or raise it. For example, 95 gives 104.5, rounds to 104 and is written as 99,
        ' and any value from 90 up ends at 99 after this button.
        If Attaque > 99 Then

            NUDAttaque.Value = 99
        Else

            ' The rounded value goes straight into the control, so pressing again compounds from
            ' it: 50 becomes 55, then 60.5, which rounds to the even 60.
            NUDAttaque.Value = Attaque

        End If

        If Defense > 99 Then


            NUDDefense.Value = 99
        Else

            NUDDefense.Value = Defense

        End If

        If Equilibre > 99 Then


            NUDEquilibre.Value = 99
        Else

            NUDEquilibre.Value = Equilibre

        End If

        If ConditionPhysique > 99 Then


            NUDConditionPhysique.Value = 99
        Else

            NUDConditionPhysique.Value = ConditionPhysique

        End If

        If VitesseMaximum > 99 Then


            NUDVitesseMaximum.Value = 99
        Else

            NUDVitesseMaximum.Value = VitesseMaximum

        End If

        If Acceleration > 99 Then


            NUDAcceleration.Value = 99
        Else

            NUDAcceleration.Value = Acceleration

        End If

        If Reaction > 99 Then


            NUDReaction.Value = 99
        Else

            NUDReaction.Value = Reaction

        End If


        If Agilite > 99 Then


            NUDAgilite.Value = 99
        Else

            NUDAgilite.Value = Agilite

        End If


        If PrDribble > 99 Then


            NUDPrDribble.Value = 99
        Else

            NUDPrDribble.Value = PrDribble

        End If

        If VtDribble > 99 Then


            NUDVtDribble.Value = 99
        Else

            NUDVtDribble.Value = VtDribble

        End If


        If PrPasseCourte > 99 Then


            NUDPrPasseCourte.Value = 99
        Else

            NUDPrPasseCourte.Value = PrPasseCourte

        End If

        If VtPasseCourte > 99 Then


            NUDVtPasseCourte.Value = 99
        Else

            NUDVtPasseCourte.Value = VtPasseCourte

        End If

        If PrPasseLongue > 99 Then


            NUDPrPasseLongue.Value = 99
        Else

            NUDPrPasseLongue.Value = PrPasseLongue

        End If

        If VtPasseLongue > 99 Then


            NUDVtPasseLongue.Value = 99
        Else

            NUDVtPasseLongue.Value = VtPasseLongue

        End If


        If PrecisionTir > 99 Then


            NUDPrecisionTir.Value = 99
        Else

            NUDPrecisionTir.Value = PrecisionTir

        End If

        If PuissanceTir > 99 Then


            NUDPuissanceTir.Value = 99
        Else

            NUDPuissanceTir.Value = PuissanceTir

        End If

        If TechniqueTir > 99 Then


            NUDTechniqueTir.Value = 99
        Else

            NUDTechniqueTir.Value = TechniqueTir

        End If


        If PrecisionCF > 99 Then


            NUDPrecisionCF.Value = 99
        Else

            NUDPrecisionCF.Value = PrecisionCF

        End If

        If Effet > 99 Then


            NUDEffet.Value = 99
        Else

            NUDEffet.Value = Effet

        End If

        If Tete > 99 Then


            NUDTete.Value = 99
        Else

            NUDTete.Value = Tete

        End If

        If Detente > 99 Then


            NUDDetente.Value = 99
        Else

            NUDDetente.Value = Detente

        End If

        If Technique > 99 Then


            NUDTechnique.Value = 99
        Else

            NUDTechnique.Value = Technique

        End If


        If Agressivite > 99 Then


            NUDAgressivite.Value = 99
        Else

            NUDAgressivite.Value = Agressivite

        End If

        If Mental > 99 Then


            NUDMental.Value = 99
        Else

            NUDMental.Value = Mental

        End If

        If TechniqueGardien > 99 Then


            NUDTechniqueGardien.Value = 99
        Else

            NUDTechniqueGardien.Value = TechniqueGardien

        End If

        If JeuEquipe > 99 Then


            NUDJeuEquipe.Value = 99
        Else

            NUDJeuEquipe.Value = JeuEquipe

        End If

    End Sub

    'P5
    Private Sub ButtonP5_Click(sender As Object, e As EventArgs) Handles ButtonP5.Click


        ' Same two-pass scheme as the 10 percent button, with a 5 percent share. With halves
        ' rounded to even, 90 gives 94.5 and becomes 94, and 11 gives 11.55 and becomes 12. 10
        ' gives 10.5 and stays 10, so values from 0 to 10 never move with this button.
        Dim Attaque As Integer = CType(NUDAttaque.Value + ((NUDAttaque.Value * 5) / 100), Integer)

        Dim Defense As Integer = CType(NUDDefense.Value + ((NUDDefense.Value * 5) / 100), Integer)


        Dim Equilibre As Integer = CType(NUDEquilibre.Value + ((NUDEquilibre.Value * 5) / 100), Integer)

        Dim ConditionPhysique As Integer = CType(NUDConditionPhysique.Value + ((NUDConditionPhysique.Value * 5) / 100), Integer)

        Dim VitesseMaximum As Integer = CType(NUDVitesseMaximum.Value + ((NUDVitesseMaximum.Value * 5) / 100), Integer)

        Dim Acceleration As Integer = CType(NUDAcceleration.Value + ((NUDAcceleration.Value * 5) / 100), Integer)

        Dim Reaction As Integer = CType(NUDReaction.Value + ((NUDReaction.Value * 5) / 100), Integer)

        Dim Agilite As Integer = CType(NUDAgilite.Value + ((NUDAgilite.Value * 5) / 100), Integer)

        Dim PrDribble As Integer = CType(NUDPrDribble.Value + ((NUDPrDribble.Value * 5) / 100), Integer)

        Dim VtDribble As Integer = CType(NUDVtDribble.Value + ((NUDVtDribble.Value * 5) / 100), Integer)

        Dim PrPasseCourte As Integer = CType(NUDPrPasseCourte.Value + ((NUDPrPasseCourte.Value * 5) / 100), Integer)

        Dim VtPasseCourte As Integer = CType(NUDVtPasseCourte.Value + ((NUDVtPasseCourte.Value * 5) / 100), Integer)

        Dim PrPasseLongue As Integer = CType(NUDPrPasseLongue.Value + ((NUDPrPasseLongue.Value * 5) / 100), Integer)

        Dim VtPasseLongue As Integer = CType(NUDVtPasseLongue.Value + ((NUDVtPasseLongue.Value * 5) / 100), Integer)

        Dim PrecisionTir As Integer = CType(NUDPrecisionTir.Value + ((NUDPrecisionTir.Value * 5) / 100), Integer)

        Dim PuissanceTir As Integer = CType(NUDPuissanceTir.Value + ((NUDPuissanceTir.Value * 5) / 100), Integer)

        Dim TechniqueTir As Integer = CType(NUDTechniqueTir.Value + ((NUDTechniqueTir.Value * 5) / 100), Integer)

        Dim PrecisionCF As Integer = CType(NUDPrecisionCF.Value + ((NUDPrecisionCF.Value * 5) / 100), Integer)

        Dim Effet As Integer = CType(NUDEffet.Value + ((NUDEffet.Value * 5) / 100), Integer)

        Dim Tete As Integer = CType(NUDTete.Value + ((NUDTete.Value * 5) / 100), Integer)

        Dim Detente As Integer = CType(NUDDetente.Value + ((NUDDetente.Value * 5) / 100), Integer)

        Dim Technique As Integer = CType(NUDTechnique.Value + ((NUDTechnique.Value * 5) / 100), Integer)

        Dim Agressivite As Integer = CType(NUDAgressivite.Value + ((NUDAgressivite.Value * 5) / 100), Integer)

        Dim Mental As Integer = CType(NUDMental.Value + ((NUDMental.Value * 5) / 100), Integer)

        Dim TechniqueGardien As Integer = CType(NUDTechniqueGardien.Value + ((NUDTechniqueGardien.Value * 5) / 100), Integer)

        Dim JeuEquipe As Integer = CType(NUDJeuEquipe.Value + ((NUDJeuEquipe.Value * 5) / 100), Integer)


        ' The cap first takes effect at 95, which gives 99.75, rounds to 100 and is written as 99.
        ' 94 gives 98.7 and already lands on 99 without the cap.
        If Attaque > 99 Then

            NUDAttaque.Value = 99
        Else

            NUDAttaque.Value = Attaque

        End If

        If Defense > 99 Then


            NUDDefense.Value = 99
        Else

            NUDDefense.Value = Defense

        End If

        If Equilibre > 99 Then


            NUDEquilibre.Value = 99
        Else

            NUDEquilibre.Value = Equilibre

        End If

        If ConditionPhysique > 99 Then


            NUDConditionPhysique.Value = 99
        Else

            NUDConditionPhysique.Value = ConditionPhysique

        End If

        If VitesseMaximum > 99 Then


            NUDVitesseMaximum.Value = 99
        Else

            NUDVitesseMaximum.Value = VitesseMaximum

        End If

        If Acceleration > 99 Then


            NUDAcceleration.Value = 99
        Else

            NUDAcceleration.Value = Acceleration

        End If

        If Reaction > 99 Then


            NUDReaction.Value = 99
        Else

            NUDReaction.Value = Reaction

        End If


        If Agilite > 99 Then


            NUDAgilite.Value = 99
        Else

            NUDAgilite.Value = Agilite

        End If


        If PrDribble > 99 Then


            NUDPrDribble.Value = 99
        Else

            NUDPrDribble.Value = PrDribble

        End If

        If VtDribble > 99 Then


            NUDVtDribble.Value = 99
        Else

            NUDVtDribble.Value = VtDribble

        End If


        If PrPasseCourte > 99 Then


            NUDPrPasseCourte.Value = 99
        Else

            NUDPrPasseCourte.Value = PrPasseCourte

        End If

        If VtPasseCourte > 99 Then


            NUDVtPasseCourte.Value = 99
        Else

            NUDVtPasseCourte.Value = VtPasseCourte

        End If

        If PrPasseLongue > 99 Then


            NUDPrPasseLongue.Value = 99
        Else

            NUDPrPasseLongue.Value = PrPasseLongue

        End If

        If VtPasseLongue > 99 Then


            NUDVtPasseLongue.Value = 99
        Else

            NUDVtPasseLongue.Value = VtPasseLongue

        End If


        If PrecisionTir > 99 Then


            NUDPrecisionTir.Value = 99
        Else

            NUDPrecisionTir.Value = PrecisionTir

        End If

        If PuissanceTir > 99 Then


            NUDPuissanceTir.Value = 99
        Else

            NUDPuissanceTir.Value = PuissanceTir

        End If

        If TechniqueTir > 99 Then


            NUDTechniqueTir.Value = 99
        Else

            NUDTechniqueTir.Value = TechniqueTir

        End If


        If PrecisionCF > 99 Then


            NUDPrecisionCF.Value = 99
        Else

            NUDPrecisionCF.Value = PrecisionCF

        End If

        If Effet > 99 Then


            NUDEffet.Value = 99
        Else

            NUDEffet.Value = Effet

        End If

        If Tete > 99 Then


            NUDTete.Value = 99
        Else

            NUDTete.Value = Tete

        End If

        If Detente > 99 Then


            NUDDetente.Value = 99
        Else

            NUDDetente.Value = Detente

        End If

        If Technique > 99 Then


            NUDTechnique.Value = 99
        Else

            NUDTechnique.Value = Technique

        End If


        If Agressivite > 99 Then


            NUDAgressivite.Value = 99
        Else

            NUDAgressivite.Value = Agressivite

        End If

        If Mental > 99 Then


            NUDMental.Value = 99
        Else

            NUDMental.Value = Mental

        End If

        If TechniqueGardien > 99 Then


            NUDTechniqueGardien.Value = 99
        Else

            NUDTechniqueGardien.Value = TechniqueGardien

        End If

        If JeuEquipe > 99 Then


            NUDJeuEquipe.Value = 99
        Else

            NUDJeuEquipe.Value = JeuEquipe

        End If

    End Sub

    'P2
    Private Sub ButtonP2_Click(sender As Object, e As EventArgs) Handles ButtonP2.Click


        ' The 2 percent variant of the same scheme. The gain reaches one half only from 25 upward,
        ' so values 0 to 24 are left as they are: 24 gives 24.48 and stays 24. 25 gives 25.5 and
        ' rounds to the even 26, and 75 gives 76.5 and rounds to the even 76.
        Dim Attaque As Integer = CType(NUDAttaque.Value + ((NUDAttaque.Value * 2) / 100), Integer)

        Dim Defense As Integer = CType(NUDDefense.Value + ((NUDDefense.Value * 2) / 100), Integer)


        Dim Equilibre As Integer = CType(NUDEquilibre.Value + ((NUDEquilibre.Value * 2) / 100), Integer)

        Dim ConditionPhysique As Integer = CType(NUDConditionPhysique.Value + ((NUDConditionPhysique.Value * 2) / 100), Integer)

        Dim VitesseMaximum As Integer = CType(NUDVitesseMaximum.Value + ((NUDVitesseMaximum.Value * 2) / 100), Integer)

        Dim Acceleration As Integer = CType(NUDAcceleration.Value + ((NUDAcceleration.Value * 2) / 100), Integer)

        Dim Reaction As Integer = CType(NUDReaction.Value + ((NUDReaction.Value * 2) / 100), Integer)

        Dim Agilite As Integer = CType(NUDAgilite.Value + ((NUDAgilite.Value * 2) / 100), Integer)

        Dim PrDribble As Integer = CType(NUDPrDribble.Value + ((NUDPrDribble.Value * 2) / 100), Integer)

        Dim VtDribble As Integer = CType(NUDVtDribble.Value + ((NUDVtDribble.Value * 2) / 100), Integer)

        Dim PrPasseCourte As Integer = CType(NUDPrPasseCourte.Value + ((NUDPrPasseCourte.Value * 2) / 100), Integer)

        Dim VtPasseCourte As Integer = CType(NUDVtPasseCourte.Value + ((NUDVtPasseCourte.Value * 2) / 100), Integer)

        Dim PrPasseLongue As Integer = CType(NUDPrPasseLongue.Value + ((NUDPrPasseLongue.Value * 2) / 100), Integer)

        Dim VtPasseLongue As Integer = CType(NUDVtPasseLongue.Value + ((NUDVtPasseLongue.Value * 2) / 100), Integer)

        Dim PrecisionTir As Integer = CType(NUDPrecisionTir.Value + ((NUDPrecisionTir.Value * 2) / 100), Integer)

        Dim PuissanceTir As Integer = CType(NUDPuissanceTir.Value + ((NUDPuissanceTir.Value * 2) / 100), Integer)

        Dim TechniqueTir As Integer = CType(NUDTechniqueTir.Value + ((NUDTechniqueTir.Value * 2) / 100), Integer)

        Dim PrecisionCF As Integer = CType(NUDPrecisionCF.Value + ((NUDPrecisionCF.Value * 2) / 100), Integer)

        Dim Effet As Integer = CType(NUDEffet.Value + ((NUDEffet.Value * 2) / 100), Integer)

        Dim Tete As Integer = CType(NUDTete.Value + ((NUDTete.Value * 2) / 100), Integer)

        Dim Detente As Integer = CType(NUDDetente.Value + ((NUDDetente.Value * 2) / 100), Integer)

        Dim Technique As Integer = CType(NUDTechnique.Value + ((NUDTechnique.Value * 2) / 100), Integer)

        Dim Agressivite As Integer = CType(NUDAgressivite.Value + ((NUDAgressivite.Value * 2) / 100), Integer)

        Dim Mental As Integer = CType(NUDMental.Value + ((NUDMental.Value * 2) / 100), Integer)

        Dim TechniqueGardien As Integer = CType(NUDTechniqueGardien.Value + ((NUDTechniqueGardien.Value * 2) / 100), Integer)

        Dim JeuEquipe As Integer = CType(NUDJeuEquipe.Value + ((NUDJeuEquipe.Value * 2) / 100), Integer)


        ' 98 gives 99.96, rounds to 100 and is capped to 99. 99 gives 100.98, rounds to 101 and is
        ' also held at 99, so a control already at 99 stays there. 97 gives 98.94 and becomes 99
        ' without the cap.
        If Attaque > 99 Then

            NUDAttaque.Value = 99
        Else

            NUDAttaque.Value = Attaque

        End If

        If Defense > 99 Then


            NUDDefense.Value = 99
        Else

            NUDDefense.Value = Defense

        End If

        If Equilibre > 99 Then


            NUDEquilibre.Value = 99
        Else

            NUDEquilibre.Value = Equilibre

        End If

        If ConditionPhysique > 99 Then


            NUDConditionPhysique.Value = 99
        Else

            NUDConditionPhysique.Value = ConditionPhysique

        End If

        If VitesseMaximum > 99 Then


            NUDVitesseMaximum.Value = 99
        Else

            NUDVitesseMaximum.Value = VitesseMaximum

        End If

        If Acceleration > 99 Then


            NUDAcceleration.Value = 99
        Else

            NUDAcceleration.Value = Acceleration

        End If

        If Reaction > 99 Then


            NUDReaction.Value = 99
        Else

            NUDReaction.Value = Reaction

        End If


        If Agilite > 99 Then


            NUDAgilite.Value = 99
        Else

            NUDAgilite.Value = Agilite

        End If


        If PrDribble > 99 Then


            NUDPrDribble.Value = 99
        Else

            NUDPrDribble.Value = PrDribble

        End If

        If VtDribble > 99 Then


            NUDVtDribble.Value = 99
        Else

            NUDVtDribble.Value = VtDribble

        End If


        If PrPasseCourte > 99 Then


            NUDPrPasseCourte.Value = 99
        Else

            NUDPrPasseCourte.Value = PrPasseCourte

        End If

        If VtPasseCourte > 99 Then


            NUDVtPasseCourte.Value = 99
        Else

            NUDVtPasseCourte.Value = VtPasseCourte

        End If

        If PrPasseLongue > 99 Then


            NUDPrPasseLongue.Value = 99
        Else

            NUDPrPasseLongue.Value = PrPasseLongue

        End If

        If VtPasseLongue > 99 Then


            NUDVtPasseLongue.Value = 99
        Else

            NUDVtPasseLongue.Value = VtPasseLongue

        End If


        If PrecisionTir > 99 Then


            NUDPrecisionTir.Value = 99
        Else

            NUDPrecisionTir.Value = PrecisionTir

        End If

        If PuissanceTir > 99 Then


            NUDPuissanceTir.Value = 99
        Else

            NUDPuissanceTir.Value = PuissanceTir

        End If

        If TechniqueTir > 99 Then


            NUDTechniqueTir.Value = 99
        Else

            NUDTechniqueTir.Value = TechniqueTir

        End If


        If PrecisionCF > 99 Then


            NUDPrecisionCF.Value = 99
        Else

            NUDPrecisionCF.Value = PrecisionCF

        End If

        If Effet > 99 Then


            NUDEffet.Value = 99
        Else

            NUDEffet.Value = Effet

        End If

        If Tete > 99 Then


            NUDTete.Value = 99
        Else

            NUDTete.Value = Tete

        End If

        If Detente > 99 Then


            NUDDetente.Value = 99
        Else

            NUDDetente.Value = Detente

        End If

        If Technique > 99 Then


            NUDTechnique.Value = 99
        Else

            NUDTechnique.Value = Technique

        End If


        If Agressivite > 99 Then


            NUDAgressivite.Value = 99
        Else

            NUDAgressivite.Value = Agressivite

        End If

        If Mental > 99 Then


            NUDMental.Value = 99
        Else

            NUDMental.Value = Mental

        End If

        If TechniqueGardien > 99 Then


            NUDTechniqueGardien.Value = 99
        Else

            NUDTechniqueGardien.Value = TechniqueGardien

        End If

        If JeuEquipe > 99 Then


            NUDJeuEquipe.Value = 99
        Else

            NUDJeuEquipe.Value = JeuEquipe

        End If

    End Sub


    ''' <summary>
    ''' Fills ListPlayerCSV with the column 1 value of each tableCSV row in the table's own row
    ''' order. It leaves vuetrieeCSV as an unsorted view, so an item's position in the list matches
    ''' its row index in vuetrieeCSV.
    ''' </summary>
    Public Sub TriJoueursParIndexCSV()

        ' Clearing first means repeated calls replace the listing instead of appending to it.
        ListPlayerCSV.Items.Clear()

        vuetrieeCSV = New DataView(tableCSV)

        ' With an empty table Count is 0, the upper bound is -1 and the loop body never runs,
        ' leaving the list empty.
        Dim ligne As Integer = vuetrieeCSV.Count - 1

        For aa As Integer = 0 To ligne

            ' The cell is added as an object, so the list shows its text form; column 1 is taken
            ' by position, not by name.
            ListPlayerCSV.Items.Add(vuetrieeCSV(aa)(1))

        Next

    End Sub

    ''' <summary>
    ''' Builds the same listing as TriJoueursParIndexCSV but through a sorted view, so list
    ''' positions match rows of the sorted vuetrieeCSV rather than table rows.
    ''' </summary>
    Private Sub TriJoueursParOrdreAlphaCSV()

        ' Clearing first keeps a repeated sort from appending a second copy of the names.
        ListPlayerCSV.Items.Clear()

        vuetrieeCSV = New DataView(tableCSV)


        ' DataView.Sort takes column names, so this orders rows ascending by the column whose name
        ' is the text 1. The values listed below are read from the column at position 1.
        vuetrieeCSV.Sort = "1 ASC"


        Dim ligne As Integer = vuetrieeCSV.Count - 1


        For aa As Integer = 0 To ligne

            ' Reading through the sorted view, not tableCSV, is what puts the list in the view's
            ' order.
            ListPlayerCSV.Items.Add(vuetrieeCSV(aa)(1))

        Next

    End Sub

    ''' <summary>
    ''' Fills ComboSelecCSV with each distinct value of column 5 once, in ascending order, after
    ''' naming that column so the view can sort on it.
    ''' </summary>
    Private Sub AfficherNationalitesCSV()

        ' Renaming lets the Sort expression below refer to this column by name.
        tableCSV.Columns(5).ColumnName = "Nationality"

        ' A String column sorts by text comparison, which keeps equal nationalities next to each
        ' other in the view.
        tableCSV.Columns(5).DataType = System.Type.GetType("System.String")

        ComboSelecCSV.Items.Clear()

        vuetrieeCSV = New DataView(tableCSV)

        ' Sorting puts equal values side by side, which the loop relies on. For sorted values A,
        ' A, B it adds A at row 0, skips row 1 because it matches row 0, and adds B at row 2.
        vuetrieeCSV.Sort = "Nationality ASC"

        ' An empty table gives -1 here, so the combo is left empty.
        Dim ligne As Integer = vuetrieeCSV.Count - 1

        For aa As Integer = 0 To ligne
            ' Row 0 is always added. From index 1 on, a row is added only when its text differs
            ' from the row just before it, so each run of equal values gives at most one entry.
            If aa > 0 Then
                If vuetrieeCSV(aa)(5).ToString _
      <> vuetrieeCSV(aa - 1)(5).ToString Then
                    ComboSelecCSV.Items.Add(vuetrieeCSV(aa)(5).ToString)
                End If
            Else
                ComboSelecCSV.Items.Add(vuetrieeCSV(aa)(5).ToString)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Same distinct-value listing as AfficherNationalitesCSV, applied to column 84 under the name
    ''' Club.
    ''' </summary>
    Private Sub AfficherEquipesCSV()

        tableCSV.Columns(84).ColumnName = "Club"

        ' Typing the column as text makes the Club sort alphabetical, so it matches the ToString
        ' comparison below.
        tableCSV.Columns(84).DataType = System.Type.GetType("System.String")

        ComboSelecCSV.Items.Clear()

        ' This replaces the view left by any earlier listing, so vuetrieeCSV now follows Club
        ' order.
        vuetrieeCSV = New DataView(tableCSV)

        vuetrieeCSV.Sort = "Club ASC"

        Dim ligne As Integer = vuetrieeCSV.Count - 1

        For aa As Integer = 0 To ligne
            ' Row 0 is always added, and each later row only if its text differs from the previous
            ' row. With the sort in place each club appears once: clubs X, Y, Y, Z give X, Y, Z.
            If aa > 0 Then
                If vuetrieeCSV(aa)(84).ToString _
      <> vuetrieeCSV(aa - 1)(84).ToString Then
                    ComboSelecCSV.Items.Add(vuetrieeCSV(aa)(84).ToString)
                End If
            Else
                ComboSelecCSV.Items.Add(vuetrieeCSV(aa)(84).ToString)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Replaces the combo contents with the first twelve entries of tb4, indexes 0 through 11, so
    ''' any nationality or club list shown before is dropped.
    ''' </summary>
    Private Sub AfficherPositionComboSelecCSV()

        ComboSelecCSV.Items.Clear()

        For i As Integer = 0 To 11

            ' Entries are added in tb4 order, with no sorting or duplicate check.
            ComboSelecCSV.Items.Add(tb4(i))

        Next
    End Sub

End Class
