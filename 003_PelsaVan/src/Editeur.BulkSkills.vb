Imports PelsaVan.PESDB2014
Imports PelsaVan.PESCards2014
Imports PelsaVan.PES_EnumList

Imports System.Xml.XPath
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Imports System.Windows.Forms.DataVisualization.Charting
Imports DevExpress.XtraEditors
Imports PES2014Lib
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Math
Imports PES2008Lib

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

#Region "EvènementComboBox"
    
    ''' <summary>
    ''' Applies one bulk change, chosen by ComboBox_StatsIndiv, to all 26 individual skill controls
    ''' at once. NUD_StatsIndiv supplies the amount, the target value or the percentage. Index 0
    ''' subtracts, 1 adds, 2 sets, 3 lowers by a percentage and 4 raises by a percentage. Any other
    ''' index, including -1 when nothing is selected, matches no Case and leaves every control
    ''' unchanged.
    ''' </summary>
    Private Sub Button_StatsIndiv_Click(sender As System.Object, e As System.EventArgs) Handles Button_StatsIndiv.Click
        ' These locals hold the candidate results as Integer. The control values are Decimal, so
        ' each result is rounded to a whole number when it is assigned here, before any bound is
        ' checked. Halves go to the even neighbour. VtPasseCourte is the holder for
        ' NUDVtPasseCourte even though it lacks the trailing 1.
        Dim Attaque1, Defense1, Equilibre1 As Integer
        ' Like every holder here, these start at 0 and are assigned only inside Case 0, 1, 3 or 4.
        ' Case 2 and an unmatched index never read them, so their starting value has no effect.
        Dim ConditionPhysique1, VitesseMaximum1 As Integer
        ' Acceleration1, Reaction1 and Agilite1 come after VitesseMaximum1 in both the compute
        ' order and the write order of each case.
        Dim Acceleration1, Reaction1, Agilite1 As Integer
        ' This row holds the four holders that are computed and written between Agilite1 and
        ' PrPasseLongue1, in that same order.
        Dim PrDribble1, VtDribble1, PrPasseCourte1, VtPasseCourte As Integer
        Dim PrPasseLongue1, VtPasseLongue1, PrecisionTir1 As Integer
        Dim PuissanceTir1, TechniqueTir1, PrecisionCF1, Effet1 As Integer
        Dim Tete1, Detente1, Technique1, Agressivite1, Mental1 As Integer
        ' TechniqueGardien1 and JeuEquipe1 complete a set of 26 holders, one per skill control. A
        ' new skill control needs a holder here, a compute line and an If block in each of Cases
        ' 0, 1, 3 and 4, and a write line in Case 2. If any of these is left out, the matching
        ' mode leaves that control untouched.
        Dim TechniqueGardien1, JeuEquipe1 As Integer

        ' Each click works from the values currently shown, so repeated clicks compound. The
        ' percentage modes do not undo each other: 80 lowered by 25% gives 60, and 60 raised by
        ' 25% gives 75.
        Select Case ComboBox_StatsIndiv.SelectedIndex
            ' Subtract a fixed amount. All results are computed before the first control is
            ' written, so every result is based on the values displayed at the moment of the
            ' click.
            Case 0
                ' Each line subtracts in Decimal, and the result narrows to Integer on assignment.
                ' A whole amount loses nothing. With a fractional amount such as 2.5, 70 becomes
                ' 67.5 and is stored as 68, and 71 becomes 68.5 and is also stored as 68, since
                ' halves go to the even neighbour.
                Attaque1 = NUDAttaque.Value - NUD_StatsIndiv.Value
                Defense1 = NUDDefense.Value - NUD_StatsIndiv.Value
                ' NUD_StatsIndiv.Value is read again on each line, but no control is written
                ' during this block. All 26 candidates therefore use the same amount and the same
                ' starting values.
                Equilibre1 = NUDEquilibre.Value - NUD_StatsIndiv.Value

                ConditionPhysique1 = NUDConditionPhysique.Value - NUD_StatsIndiv.Value
                ' Every candidate depends only on its own control and the shared amount, so the
                ' order of these compute lines does not change any result. Only the order of the
                ' writes below matters, and only if a write fails.
                VitesseMaximum1 = NUDVitesseMaximum.Value - NUD_StatsIndiv.Value
                Acceleration1 = NUDAcceleration.Value - NUD_StatsIndiv.Value
                Reaction1 = NUDReaction.Value - NUD_StatsIndiv.Value
                Agilite1 = NUDAgilite.Value - NUD_StatsIndiv.Value

                PrDribble1 = NUDPrDribble.Value - NUD_StatsIndiv.Value
                VtDribble1 = NUDVtDribble.Value - NUD_StatsIndiv.Value
                PrPasseCourte1 = NUDPrPasseCourte.Value - NUD_StatsIndiv.Value
                VtPasseCourte = NUDVtPasseCourte.Value - NUD_StatsIndiv.Value
                PrPasseLongue1 = NUDPrPasseLongue.Value - NUD_StatsIndiv.Value
                VtPasseLongue1 = NUDVtPasseLongue.Value - NUD_StatsIndiv.Value

                'Attaque
                PrecisionTir1 = NUDPrecisionTir.Value - NUD_StatsIndiv.Value
                PuissanceTir1 = NUDPuissanceTir.Value - NUD_StatsIndiv.Value
                TechniqueTir1 = NUDTechniqueTir.Value - NUD_StatsIndiv.Value
                ' An amount larger than a skill's value gives a negative candidate here. For
                ' example, 30 - 45 = -15, which the matching If block below replaces with 1.
                PrecisionCF1 = NUDPrecisionCF.Value - NUD_StatsIndiv.Value
                Effet1 = NUDEffet.Value - NUD_StatsIndiv.Value
                Tete1 = NUDTete.Value - NUD_StatsIndiv.Value
                Detente1 = NUDDetente.Value - NUD_StatsIndiv.Value
                Technique1 = NUDTechnique.Value - NUD_StatsIndiv.Value
                Agressivite1 = NUDAgressivite.Value - NUD_StatsIndiv.Value

                'Défense
                Mental1 = NUDMental.Value - NUD_StatsIndiv.Value
                TechniqueGardien1 = NUDTechniqueGardien.Value - NUD_StatsIndiv.Value
                ' Once this last candidate is computed, the method switches from reading to
                ' writing. From this point on, the controls are changed one at a time.
                JeuEquipe1 = NUDJeuEquipe.Value - NUD_StatsIndiv.Value

                'Général###############################
                'Attaque
                If Attaque1 < 1 Then
                    ' Only the lower bound is checked in this branch. Anything under 1 is stored
                    ' as 1, so 5 minus 10 gives -5 and the control receives 1.
                    NUDAttaque.Value = 1
                Else
                    ' Writing Value raises the control's ValueChanged event when the number
                    ' differs. Every candidate is already fixed, so any handler that runs during
                    ' these writes cannot alter the result of a later skill in this click.
                    NUDAttaque.Value = Attaque1
                End If

                'Defense
                If Defense1 < 1 Then
                    ' A candidate of exactly 1 fails the test and is written as is. Only 0 and
                    ' negative candidates are replaced by 1.
                    NUDDefense.Value = 1
                Else
                    NUDDefense.Value = Defense1
                End If

                'Equilibre
                If Equilibre1 < 1 Then
                    NUDEquilibre.Value = 1
                Else
                    NUDEquilibre.Value = Equilibre1
                End If

                'ConditionPhysique
                If ConditionPhysique1 < 1 Then
                    NUDConditionPhysique.Value = 1
                Else
                    ' The Integer candidate widens to Decimal without loss here. The write still
                    ' goes through the control's own Minimum and Maximum. A value outside that
                    ' range makes the setter throw ArgumentOutOfRangeException, and the controls
                    ' written before it keep their new values.
                    NUDConditionPhysique.Value = ConditionPhysique1
                End If

                'VitesseMaximum
                If VitesseMaximum1 < 1 Then
                    ' With a non-negative amount, a skill at 1 stays at 1. Its candidate is 1 or
                    ' less, so it is either written back or raised to 1.
                    NUDVitesseMaximum.Value = 1
                Else
                    NUDVitesseMaximum.Value = VitesseMaximum1
                End If

                'Acceleration
                If Acceleration1 < 1 Then
                    NUDAcceleration.Value = 1
                Else
                    NUDAcceleration.Value = Acceleration1
                End If

                'Reaction
                If Reaction1 < 1 Then
                    NUDReaction.Value = 1
                Else
                    ' When each control holds a whole number and the amount is 0, every candidate
                    ' equals the current value. These writes then put back the numbers already
                    ' shown.
                    NUDReaction.Value = Reaction1
                End If

                'Agilite
                If Agilite1 < 1 Then
                    NUDAgilite.Value = 1
                Else
                    NUDAgilite.Value = Agilite1
                End If

                'PrDribble
                If PrDribble1 < 1 Then
                    NUDPrDribble.Value = 1
                Else
                    NUDPrDribble.Value = PrDribble1
                End If

                'VtDribble
                If VtDribble1 < 1 Then
                    NUDVtDribble.Value = 1
                Else
                    ' Each If block is independent. One skill being raised to 1 has no effect on
                    ' how its neighbours are clamped or written.
                    NUDVtDribble.Value = VtDribble1
                End If

                'PrPasseCourte
                If PrPasseCourte1 < 1 Then
                    NUDPrPasseCourte.Value = 1
                Else
                    NUDPrPasseCourte.Value = PrPasseCourte1
                End If

                'VtPasseCourte
                If VtPasseCourte < 1 Then
                    NUDVtPasseCourte.Value = 1
                Else
                    NUDVtPasseCourte.Value = VtPasseCourte
                End If

                'PrPasseLongue
                If PrPasseLongue1 < 1 Then
                    NUDPrPasseLongue.Value = 1
                Else
                    ' A candidate of 1 can also come from rounding. 2 minus 1.5 gives 0.5, which
                    ' rounds to 0 and becomes 1, whereas 2 minus 0.5 gives 1.5, which rounds to 2
                    ' and is kept.
                    NUDPrPasseLongue.Value = PrPasseLongue1
                End If

                'VtPasseLongue
                If VtPasseLongue1 < 1 Then
                    NUDVtPasseLongue.Value = 1
                Else
                    NUDVtPasseLongue.Value = VtPasseLongue1
                End If

                'Attaque###############################
                'PrecisionTir
                If PrecisionTir1 < 1 Then
                    NUDPrecisionTir.Value = 1
                Else
                    ' The same amount is subtracted from every skill, so the gaps between skills
                    ' are kept until one of them hits the floor. For example, 50 and 20 minus 25
                    ' give 25 and 1, where the second was -5 before the floor.
                    NUDPrecisionTir.Value = PrecisionTir1
                End If

                'PuissanceTir
                If PuissanceTir1 < 1 Then
                    NUDPuissanceTir.Value = 1
                Else
                    NUDPuissanceTir.Value = PuissanceTir1
                End If

                'TechniqueTir
                If TechniqueTir1 < 1 Then
                    NUDTechniqueTir.Value = 1
                Else
                    ' The skills from PrecisionTir to Agressivite follow the same floor rule as
                    ' the first fourteen. The 'Attaque heading above them only groups lines and
                    ' changes no logic.
                    NUDTechniqueTir.Value = TechniqueTir1
                End If

                'PrecisionCF
                If PrecisionCF1 < 1 Then
                    NUDPrecisionCF.Value = 1
                Else
                    NUDPrecisionCF.Value = PrecisionCF1
                End If

                'Effet
                If Effet1 < 1 Then
                    NUDEffet.Value = 1
                Else
                    NUDEffet.Value = Effet1
                End If

                'Tete
                If Tete1 < 1 Then
                    NUDTete.Value = 1
                Else
                    NUDTete.Value = Tete1
                End If

                'Detente
                If Detente1 < 1 Then
                    NUDDetente.Value = 1
                Else
                    NUDDetente.Value = Detente1
                End If

                'Technique
                If Technique1 < 1 Then
                    NUDTechnique.Value = 1
                Else
                    NUDTechnique.Value = Technique1
                End If

                'Agressivite
                If Agressivite1 < 1 Then
                    NUDAgressivite.Value = 1
                Else
                    NUDAgressivite.Value = Agressivite1
                End If

                'Defense###################################
                'Mental
                If Mental1 < 1 Then
                    NUDMental.Value = 1
                Else
                    ' These last three blocks, under the Defense heading, use the same floor of 1.
                    ' After JeuEquipe the Select ends for this case and nothing else is written.
                    NUDMental.Value = Mental1
                End If

                'TechniqueGardien
                If TechniqueGardien1 < 1 Then
                    NUDTechniqueGardien.Value = 1
                Else
                    NUDTechniqueGardien.Value = TechniqueGardien1
                End If

                'JeuEquipe
                If JeuEquipe1 < 1 Then
                    NUDJeuEquipe.Value = 1
                Else
                    ' This is the final write of Case 0. No control is read again afterwards, so
                    ' the clamped values are what the form shows at the end of the click.
                    NUDJeuEquipe.Value = JeuEquipe1
                End If

            ' Add a fixed amount, computed first and written afterwards in the same order as Case
            ' 0. An amount of 0 leaves every skill as it was.
            Case 1
                ' This has the same shape as Case 0 with the sign reversed. A fractional amount is
                ' rounded after the addition, so 40 + 2.5 = 42.5 is stored as 42, and 41 + 2.5 =
                ' 43.5 is stored as 44.
                Attaque1 = NUDAttaque.Value + NUD_StatsIndiv.Value
                Defense1 = NUDDefense.Value + NUD_StatsIndiv.Value
                Equilibre1 = NUDEquilibre.Value + NUD_StatsIndiv.Value

                ' The amount is again read on each line, but no control changes until all 26 sums
                ' exist. Each sum is therefore based on the value shown at the moment of the
                ' click.
                ConditionPhysique1 = NUDConditionPhysique.Value + NUD_StatsIndiv.Value
                VitesseMaximum1 = NUDVitesseMaximum.Value + NUD_StatsIndiv.Value
                Acceleration1 = NUDAcceleration.Value + NUD_StatsIndiv.Value
                Reaction1 = NUDReaction.Value + NUD_StatsIndiv.Value
                Agilite1 = NUDAgilite.Value + NUD_StatsIndiv.Value

                PrDribble1 = NUDPrDribble.Value + NUD_StatsIndiv.Value
                VtDribble1 = NUDVtDribble.Value + NUD_StatsIndiv.Value
                PrPasseCourte1 = NUDPrPasseCourte.Value + NUD_StatsIndiv.Value
                VtPasseCourte = NUDVtPasseCourte.Value + NUD_StatsIndiv.Value
                ' A large amount can push a sum well above 99, for example 60 + 70 = 130. Only the
                ' If block below brings it back to 99.
                PrPasseLongue1 = NUDPrPasseLongue.Value + NUD_StatsIndiv.Value
                VtPasseLongue1 = NUDVtPasseLongue.Value + NUD_StatsIndiv.Value

                'Attaque
                PrecisionTir1 = NUDPrecisionTir.Value + NUD_StatsIndiv.Value
                PuissanceTir1 = NUDPuissanceTir.Value + NUD_StatsIndiv.Value
                TechniqueTir1 = NUDTechniqueTir.Value + NUD_StatsIndiv.Value
                PrecisionCF1 = NUDPrecisionCF.Value + NUD_StatsIndiv.Value
                Effet1 = NUDEffet.Value + NUD_StatsIndiv.Value
                ' A result beyond the Integer range would throw OverflowException on this
                ' assignment. That happens before any control is written, so no skill would change
                ' at all.
                Tete1 = NUDTete.Value + NUD_StatsIndiv.Value
                Detente1 = NUDDetente.Value + NUD_StatsIndiv.Value
                Technique1 = NUDTechnique.Value + NUD_StatsIndiv.Value
                Agressivite1 = NUDAgressivite.Value + NUD_StatsIndiv.Value

                'Défense
                Mental1 = NUDMental.Value + NUD_StatsIndiv.Value
                TechniqueGardien1 = NUDTechniqueGardien.Value + NUD_StatsIndiv.Value
                ' After this last sum, the writing phase starts in the same order as Case 0. A
                ' failure part-way through leaves the same leading controls updated.
                JeuEquipe1 = NUDJeuEquipe.Value + NUD_StatsIndiv.Value

                'Général###############################
                'Attaque
                If Attaque1 > 99 Then
                    ' Only the upper bound is checked in this branch. Anything over 99 is stored
                    ' as 99, so 92 plus 10 gives 102 and the control receives 99.
                    NUDAttaque.Value = 99
                Else
                    ' A candidate of exactly 99 fails the test and is written unchanged. With a
                    ' fractional amount, a raw 99.5 rounds to 100 first and is then caught and
                    ' stored as 99, while 99.4 rounds to 99 and passes straight through.
                    NUDAttaque.Value = Attaque1
                End If

                'Defense
                If Defense1 > 99 Then
                    NUDDefense.Value = 99
                Else
                    ' This case compares only with 99. Any sum of 99 or less reaches the setter
                    ' unchanged, and the control's own Minimum and Maximum then decide whether it
                    ' is accepted.
                    NUDDefense.Value = Defense1
                End If

                'Equilibre
                If Equilibre1 > 99 Then
                    NUDEquilibre.Value = 99
                Else
                    NUDEquilibre.Value = Equilibre1
                End If

                'ConditionPhysique
                If ConditionPhysique1 > 99 Then
                    NUDConditionPhysique.Value = 99
                Else
                    NUDConditionPhysique.Value = ConditionPhysique1
                End If

                'VitesseMaximum
                If VitesseMaximum1 > 99 Then
                    NUDVitesseMaximum.Value = 99
                Else
                    NUDVitesseMaximum.Value = VitesseMaximum1
                End If

                'Acceleration
                If Acceleration1 > 99 Then
                    NUDAcceleration.Value = 99
                Else
                    ' As in Case 0, each skill is clamped on its own. A skill that reaches 99 does
                    ' not limit how much the others grow.
                    NUDAcceleration.Value = Acceleration1
                End If

                'Reaction
                If Reaction1 > 99 Then
                    NUDReaction.Value = 99
                Else
                    NUDReaction.Value = Reaction1
                End If

                'Agilite
                If Agilite1 > 99 Then
                    NUDAgilite.Value = 99
                Else
                    NUDAgilite.Value = Agilite1
                End If

                'PrDribble
                If PrDribble1 > 99 Then
                    NUDPrDribble.Value = 99
                Else
                    NUDPrDribble.Value = PrDribble1
                End If

                'VtDribble
                If VtDribble1 > 99 Then
                    NUDVtDribble.Value = 99
                Else
                    ' Repeated clicks approach 99 step by step. With an amount of 4, 90 becomes
                    ' 94, then 98, then 102, which is clamped to 99, and further clicks leave it
                    ' at 99.
                    NUDVtDribble.Value = VtDribble1
                End If

                'PrPasseCourte
                If PrPasseCourte1 > 99 Then
                    NUDPrPasseCourte.Value = 99
                Else
                    NUDPrPasseCourte.Value = PrPasseCourte1
                End If

                'VtPasseCourte
                If VtPasseCourte > 99 Then
                    NUDVtPasseCourte.Value = 99
                Else
                    NUDVtPasseCourte.Value = VtPasseCourte
                End If

                'PrPasseLongue
                If PrPasseLongue1 > 99 Then
                    NUDPrPasseLongue.Value = 99
                Else
                    NUDPrPasseLongue.Value = PrPasseLongue1
                End If

                'VtPasseLongue
                If VtPasseLongue1 > 99 Then
                    NUDVtPasseLongue.Value = 99
                Else
                    ' The first fourteen skills end here. The remaining twelve below follow the
                    ' same ceiling rule.
                    NUDVtPasseLongue.Value = VtPasseLongue1
                End If

                'Attaque###############################
                'PrecisionTir
                If PrecisionTir1 > 99 Then
                    NUDPrecisionTir.Value = 99
                Else
                    NUDPrecisionTir.Value = PrecisionTir1
                End If

                'PuissanceTir
                If PuissanceTir1 > 99 Then
                    NUDPuissanceTir.Value = 99
                Else
                    ' The same amount is added to all skills, so the gaps between them stay fixed
                    ' until one reaches the ceiling. For example, 70 and 95 plus 10 give 80 and
                    ' 99, the second cut back from 105.
                    NUDPuissanceTir.Value = PuissanceTir1
                End If

                'TechniqueTir
                If TechniqueTir1 > 99 Then
                    NUDTechniqueTir.Value = 99
                Else
                    NUDTechniqueTir.Value = TechniqueTir1
                End If

                'PrecisionCF
                If PrecisionCF1 > 99 Then
                    NUDPrecisionCF.Value = 99
                Else
                    NUDPrecisionCF.Value = PrecisionCF1
                End If

                'Effet
                If Effet1 > 99 Then
                    NUDEffet.Value = 99
                Else
                    ' With a non-negative amount, a skill already at 99 stays at 99 on every click
                    ' in this mode. Its sum is either 99 or above 99, and anything above is cut
                    ' back.
                    NUDEffet.Value = Effet1
                End If

                'Tete
                If Tete1 > 99 Then
                    NUDTete.Value = 99
                Else
                    NUDTete.Value = Tete1
                End If

                'Detente
                If Detente1 > 99 Then
                    NUDDetente.Value = 99
                Else
                    NUDDetente.Value = Detente1
                End If

                'Technique
                If Technique1 > 99 Then
                    NUDTechnique.Value = 99
                Else
                    NUDTechnique.Value = Technique1
                End If

                'Agressivite
                If Agressivite1 > 99 Then
                    NUDAgressivite.Value = 99
                Else
                    NUDAgressivite.Value = Agressivite1
                End If

                'Defense###################################
                'Mental
                If Mental1 > 99 Then
                    NUDMental.Value = 99
                Else
                    ' The three skills under the Defense heading close this case with the same 99
                    ' ceiling.
                    NUDMental.Value = Mental1
                End If

                'TechniqueGardien
                If TechniqueGardien1 > 99 Then
                    NUDTechniqueGardien.Value = 99
                Else
                    NUDTechniqueGardien.Value = TechniqueGardien1
                End If

                'JeuEquipe
                If JeuEquipe1 > 99 Then
                    NUDJeuEquipe.Value = 99
                Else
                    ' This is the final write of Case 1. Like Case 0, it ends without any further
                    ' read, so the clamped values are final for this click.
                    NUDJeuEquipe.Value = JeuEquipe1
                End If

            ' Set every control to the same value. Nothing is clamped here, so the value is
            ' written as it stands. If it lies outside a target control's Minimum to Maximum
            ' range, the Value setter throws ArgumentOutOfRangeException. The controls before that
            ' one have then already changed, and those after it stay untouched.
            Case 2
                ' The Decimal amount is written directly, with no Integer holder in between. This
                ' mode therefore neither rounds to a whole number before writing nor compares with
                ' 1 or 99.
                NUDAttaque.Value = NUD_StatsIndiv.Value
                NUDDefense.Value = NUD_StatsIndiv.Value
                NUDEquilibre.Value = NUD_StatsIndiv.Value
                NUDConditionPhysique.Value = NUD_StatsIndiv.Value
                NUDVitesseMaximum.Value = NUD_StatsIndiv.Value
                NUDAcceleration.Value = NUD_StatsIndiv.Value
                ' Each write raises ValueChanged only on a control whose value actually changes. A
                ' control that already holds the target stays quiet.
                NUDReaction.Value = NUD_StatsIndiv.Value
                NUDAgilite.Value = NUD_StatsIndiv.Value
                NUDPrDribble.Value = NUD_StatsIndiv.Value
                NUDVtDribble.Value = NUD_StatsIndiv.Value
                ' After this case the skills are uniform, so a following Case 0 or 1 click moves
                ' them all together until they meet a bound at the same moment.
                NUDPrPasseCourte.Value = NUD_StatsIndiv.Value
                NUDVtPasseCourte.Value = NUD_StatsIndiv.Value
                NUDPrPasseLongue.Value = NUD_StatsIndiv.Value
                NUDVtPasseLongue.Value = NUD_StatsIndiv.Value
                NUDPrecisionTir.Value = NUD_StatsIndiv.Value
                NUDPuissanceTir.Value = NUD_StatsIndiv.Value
                ' Unlike the relative modes, a second click with the same value changes nothing,
                ' because every control already holds the target.
                NUDTechniqueTir.Value = NUD_StatsIndiv.Value
                NUDPrecisionCF.Value = NUD_StatsIndiv.Value
                NUDEffet.Value = NUD_StatsIndiv.Value
                NUDTete.Value = NUD_StatsIndiv.Value
                NUDDetente.Value = NUD_StatsIndiv.Value
                NUDTechnique.Value = NUD_StatsIndiv.Value
                NUDAgressivite.Value = NUD_StatsIndiv.Value
                NUDMental.Value = NUD_StatsIndiv.Value
                NUDTechniqueGardien.Value = NUD_StatsIndiv.Value
                ' This is the last of the 26 writes. None of the Integer holders declared at the
                ' top are used in this case.
                NUDJeuEquipe.Value = NUD_StatsIndiv.Value

            ' Lower by a percentage: new = old - old * p / 100. The calculation is done in Decimal
            ' and then rounded into Integer. For example, 80 at 25% gives 80 - 20 = 60. At 10%, 75
            ' gives 67.5, which rounds to 68, and 85 gives 76.5, which rounds to 76, because
            ' halves go to the even number.
            Case 3
                ' Rounding happens on assignment, before the check against 1, so a small result
                ' can round to 0 and is then raised to 1. For example, 1 at 60% gives 0.4, which
                ' becomes 0 and is stored as 1. A percentage of 100 or more brings every skill
                ' down to 1.
                Attaque1 = NUDAttaque.Value - ((NUDAttaque.Value * NUD_StatsIndiv.Value) / 100)
                ' Each line multiplies before dividing and stays in Decimal throughout. So 10% of
                ' 37 is exactly 3.7, and 37 - 3.7 = 33.3 is stored as 33, with no floating-point
                ' step that could shift a result across a half.
                Defense1 = NUDDefense.Value - ((NUDDefense.Value * NUD_StatsIndiv.Value) / 100)
                Equilibre1 = NUDEquilibre.Value - ((NUDEquilibre.Value * NUD_StatsIndiv.Value) / 100)

                ' A percentage of 0 leaves each whole value unchanged, and a percentage of 50
                ' halves it. For example, 50 at 50% gives 25, and 33 at 50% gives 16.5, which
                ' rounds to 16.
                ConditionPhysique1 = NUDConditionPhysique.Value - ((NUDConditionPhysique.Value * NUD_StatsIndiv.Value) / 100)
                VitesseMaximum1 = NUDVitesseMaximum.Value - ((NUDVitesseMaximum.Value * NUD_StatsIndiv.Value) / 100)
                Acceleration1 = NUDAcceleration.Value - ((NUDAcceleration.Value * NUD_StatsIndiv.Value) / 100)
                Reaction1 = NUDReaction.Value - ((NUDReaction.Value * NUD_StatsIndiv.Value) / 100)
                Agilite1 = NUDAgilite.Value - ((NUDAgilite.Value * NUD_StatsIndiv.Value) / 100)

                ' The reduction scales with the value itself. At 20%, a skill of 90 loses 18 and
                ' reaches 72, while a skill of 10 loses only 2 and reaches 8.
                PrDribble1 = NUDPrDribble.Value - ((NUDPrDribble.Value * NUD_StatsIndiv.Value) / 100)
                VtDribble1 = NUDVtDribble.Value - ((NUDVtDribble.Value * NUD_StatsIndiv.Value) / 100)
                PrPasseCourte1 = NUDPrPasseCourte.Value - ((NUDPrPasseCourte.Value * NUD_StatsIndiv.Value) / 100)
                VtPasseCourte = NUDVtPasseCourte.Value - ((NUDVtPasseCourte.Value * NUD_StatsIndiv.Value) / 100)
                PrPasseLongue1 = NUDPrPasseLongue.Value - ((NUDPrPasseLongue.Value * NUD_StatsIndiv.Value) / 100)
                VtPasseLongue1 = NUDVtPasseLongue.Value - ((NUDVtPasseLongue.Value * NUD_StatsIndiv.Value) / 100)

                'Attaque
                PrecisionTir1 = NUDPrecisionTir.Value - ((NUDPrecisionTir.Value * NUD_StatsIndiv.Value) / 100)
                PuissanceTir1 = NUDPuissanceTir.Value - ((NUDPuissanceTir.Value * NUD_StatsIndiv.Value) / 100)
                TechniqueTir1 = NUDTechniqueTir.Value - ((NUDTechniqueTir.Value * NUD_StatsIndiv.Value) / 100)
                ' As in the other cases, every candidate is computed before the first write. The
                ' percentage is applied to the values shown at the click, not to values already
                ' lowered in this pass.
                PrecisionCF1 = NUDPrecisionCF.Value - ((NUDPrecisionCF.Value * NUD_StatsIndiv.Value) / 100)
                Effet1 = NUDEffet.Value - ((NUDEffet.Value * NUD_StatsIndiv.Value) / 100)
                Tete1 = NUDTete.Value - ((NUDTete.Value * NUD_StatsIndiv.Value) / 100)
                Detente1 = NUDDetente.Value - ((NUDDetente.Value * NUD_StatsIndiv.Value) / 100)
                Technique1 = NUDTechnique.Value - ((NUDTechnique.Value * NUD_StatsIndiv.Value) / 100)
                Agressivite1 = NUDAgressivite.Value - ((NUDAgressivite.Value * NUD_StatsIndiv.Value) / 100)

                'Défense
                Mental1 = NUDMental.Value - ((NUDMental.Value * NUD_StatsIndiv.Value) / 100)
                TechniqueGardien1 = NUDTechniqueGardien.Value - ((NUDTechniqueGardien.Value * NUD_StatsIndiv.Value) / 100)
                ' The last candidate closes the compute phase. The blocks below apply only the
                ' floor of 1, in the same order as Case 0.
                JeuEquipe1 = NUDJeuEquipe.Value - ((NUDJeuEquipe.Value * NUD_StatsIndiv.Value) / 100)

                'Général###############################
                'Attaque
                If Attaque1 < 1 Then
                    ' Only the lower bound is checked here, as in Case 0. A reduction can only
                    ' lower a value when the percentage is non-negative, so the upper bound is not
                    ' checked.
                    NUDAttaque.Value = 1
                Else
                    ' The check runs on the rounded Integer. A raw 0.5 rounds to 0 and is stored
                    ' as 1, while a raw 1.5 rounds to 2 and is kept.
                    NUDAttaque.Value = Attaque1
                End If

                'Defense
                If Defense1 < 1 Then
                    NUDDefense.Value = 1
                Else
                    NUDDefense.Value = Defense1
                End If

                'Equilibre
                If Equilibre1 < 1 Then
                    NUDEquilibre.Value = 1
                Else
                    NUDEquilibre.Value = Equilibre1
                End If

                'ConditionPhysique
                If ConditionPhysique1 < 1 Then
                    NUDConditionPhysique.Value = 1
                Else
                    NUDConditionPhysique.Value = ConditionPhysique1
                End If

                'VitesseMaximum
                If VitesseMaximum1 < 1 Then
                    NUDVitesseMaximum.Value = 1
                Else
                    NUDVitesseMaximum.Value = VitesseMaximum1
                End If

                'Acceleration
                If Acceleration1 < 1 Then
                    NUDAcceleration.Value = 1
                Else
                    ' A skill at 1 stays at 1 under any non-negative percentage. Its raw result is
                    ' at or below 1, so it either rounds to 1 or is raised to it; for example, 1
                    ' at 30% gives 0.7, which rounds to 1.
                    NUDAcceleration.Value = Acceleration1
                End If

                'Reaction
                If Reaction1 < 1 Then
                    NUDReaction.Value = 1
                Else
                    NUDReaction.Value = Reaction1
                End If

                'Agilite
                If Agilite1 < 1 Then
                    NUDAgilite.Value = 1
                Else
                    NUDAgilite.Value = Agilite1
                End If

                'PrDribble
                If PrDribble1 < 1 Then
                    NUDPrDribble.Value = 1
                Else
                    NUDPrDribble.Value = PrDribble1
                End If

                'VtDribble
                If VtDribble1 < 1 Then
                    NUDVtDribble.Value = 1
                Else
                    ' Repeated clicks shrink a skill geometrically rather than linearly. At 25%,
                    ' 80 gives 60, then 45, then 33.75, which rounds to 34.
                    NUDVtDribble.Value = VtDribble1
                End If

                'PrPasseCourte
                If PrPasseCourte1 < 1 Then
                    NUDPrPasseCourte.Value = 1
                Else
                    NUDPrPasseCourte.Value = PrPasseCourte1
                End If

                'VtPasseCourte
                If VtPasseCourte < 1 Then
                    NUDVtPasseCourte.Value = 1
                Else
                    NUDVtPasseCourte.Value = VtPasseCourte
                End If

                'PrPasseLongue
                If PrPasseLongue1 < 1 Then
                    NUDPrPasseLongue.Value = 1
                Else
                    NUDPrPasseLongue.Value = PrPasseLongue1
                End If

                'VtPasseLongue
                If VtPasseLongue1 < 1 Then
                    NUDVtPasseLongue.Value = 1
                Else
                    ' The first fourteen skills end here. The twelve below keep the same
                    ' floor-only rule.
                    NUDVtPasseLongue.Value = VtPasseLongue1
                End If

                'Attaque###############################
                'PrecisionTir
                If PrecisionTir1 < 1 Then
                    NUDPrecisionTir.Value = 1
                Else
                    NUDPrecisionTir.Value = PrecisionTir1
                End If

                'PuissanceTir
                If PuissanceTir1 < 1 Then
                    NUDPuissanceTir.Value = 1
                Else
                    NUDPuissanceTir.Value = PuissanceTir1
                End If

                'TechniqueTir
                If TechniqueTir1 < 1 Then
                    NUDTechniqueTir.Value = 1
                Else
                    NUDTechniqueTir.Value = TechniqueTir1
                End If

                'PrecisionCF
                If PrecisionCF1 < 1 Then
                    NUDPrecisionCF.Value = 1
                Else
                    NUDPrecisionCF.Value = PrecisionCF1
                End If

                'Effet
                If Effet1 < 1 Then
                    NUDEffet.Value = 1
                Else
                    ' With a percentage between 0 and 100, skills can tie but do not swap order.
                    ' At 10%, 85 becomes 76.5, which rounds to 76, and 84 becomes 75.6, which also
                    ' rounds to 76, so the two tie.
                    NUDEffet.Value = Effet1
                End If

                'Tete
                If Tete1 < 1 Then
                    NUDTete.Value = 1
                Else
                    NUDTete.Value = Tete1
                End If

                'Detente
                If Detente1 < 1 Then
                    NUDDetente.Value = 1
                Else
                    NUDDetente.Value = Detente1
                End If

                'Technique
                If Technique1 < 1 Then
                    NUDTechnique.Value = 1
                Else
                    NUDTechnique.Value = Technique1
                End If

                'Agressivite
                If Agressivite1 < 1 Then
                    NUDAgressivite.Value = 1
                Else
                    NUDAgressivite.Value = Agressivite1
                End If

                'Defense###################################
                'Mental
                If Mental1 < 1 Then
                    NUDMental.Value = 1
                Else
                    ' The three skills under the Defense heading end the case with the same floor.
                    NUDMental.Value = Mental1
                End If

                'TechniqueGardien
                If TechniqueGardien1 < 1 Then
                    NUDTechniqueGardien.Value = 1
                Else
                    NUDTechniqueGardien.Value = TechniqueGardien1
                End If

                'JeuEquipe
                If JeuEquipe1 < 1 Then
                    NUDJeuEquipe.Value = 1
                Else
                    NUDJeuEquipe.Value = JeuEquipe1
                End If


            ' Raise by a percentage: new = old + old * p / 100, rounded the same way as Case 3.
            ' For example, 90 at 20% gives 108 and is stored as 99. At 10%, 45 gives 49.5, which
            ' rounds to 50, and 55 gives 60.5, which rounds to 60.
            Case 4

                ' Growth is proportional, so low skills barely move. For example, 1 at 20% gives
                ' 1.2, which rounds back to 1, and 2 at 25% gives 2.5, which rounds to 2. Both
                ' skills stay unchanged.
                Attaque1 = NUDAttaque.Value + ((NUDAttaque.Value * NUD_StatsIndiv.Value) / 100)
                ' The raise uses each skill's own value. At 20%, a skill of 40 gains 8 and reaches
                ' 48, while a skill of 85 gains 17 and reaches 102, which is then stored as 99.
                Defense1 = NUDDefense.Value + ((NUDDefense.Value * NUD_StatsIndiv.Value) / 100)
                Equilibre1 = NUDEquilibre.Value + ((NUDEquilibre.Value * NUD_StatsIndiv.Value) / 100)

                ' A percentage of 100 doubles each skill before the ceiling is applied. For
                ' example, 30 becomes 60, and anything from 50 upward ends at 99.
                ConditionPhysique1 = NUDConditionPhysique.Value + ((NUDConditionPhysique.Value * NUD_StatsIndiv.Value) / 100)
                VitesseMaximum1 = NUDVitesseMaximum.Value + ((NUDVitesseMaximum.Value * NUD_StatsIndiv.Value) / 100)
                Acceleration1 = NUDAcceleration.Value + ((NUDAcceleration.Value * NUD_StatsIndiv.Value) / 100)
                Reaction1 = NUDReaction.Value + ((NUDReaction.Value * NUD_StatsIndiv.Value) / 100)
                Agilite1 = NUDAgilite.Value + ((NUDAgilite.Value * NUD_StatsIndiv.Value) / 100)

                PrDribble1 = NUDPrDribble.Value + ((NUDPrDribble.Value * NUD_StatsIndiv.Value) / 100)
                VtDribble1 = NUDVtDribble.Value + ((NUDVtDribble.Value * NUD_StatsIndiv.Value) / 100)
                PrPasseCourte1 = NUDPrPasseCourte.Value + ((NUDPrPasseCourte.Value * NUD_StatsIndiv.Value) / 100)
                VtPasseCourte = NUDVtPasseCourte.Value + ((NUDVtPasseCourte.Value * NUD_StatsIndiv.Value) / 100)
                PrPasseLongue1 = NUDPrPasseLongue.Value + ((NUDPrPasseLongue.Value * NUD_StatsIndiv.Value) / 100)
                VtPasseLongue1 = NUDVtPasseLongue.Value + ((NUDVtPasseLongue.Value * NUD_StatsIndiv.Value) / 100)

                'Attaque
                PrecisionTir1 = NUDPrecisionTir.Value + ((NUDPrecisionTir.Value * NUD_StatsIndiv.Value) / 100)
                PuissanceTir1 = NUDPuissanceTir.Value + ((NUDPuissanceTir.Value * NUD_StatsIndiv.Value) / 100)
                TechniqueTir1 = NUDTechniqueTir.Value + ((NUDTechniqueTir.Value * NUD_StatsIndiv.Value) / 100)
                ' Repeated clicks compound. At 20%, 50 gives 60, then 72, then 86.4, which rounds
                ' to 86, then 103.2, which is stored as 99.
                PrecisionCF1 = NUDPrecisionCF.Value + ((NUDPrecisionCF.Value * NUD_StatsIndiv.Value) / 100)
                Effet1 = NUDEffet.Value + ((NUDEffet.Value * NUD_StatsIndiv.Value) / 100)
                Tete1 = NUDTete.Value + ((NUDTete.Value * NUD_StatsIndiv.Value) / 100)
                Detente1 = NUDDetente.Value + ((NUDDetente.Value * NUD_StatsIndiv.Value) / 100)
                Technique1 = NUDTechnique.Value + ((NUDTechnique.Value * NUD_StatsIndiv.Value) / 100)
                Agressivite1 = NUDAgressivite.Value + ((NUDAgressivite.Value * NUD_StatsIndiv.Value) / 100)

                'Défense
                Mental1 = NUDMental.Value + ((NUDMental.Value * NUD_StatsIndiv.Value) / 100)
                TechniqueGardien1 = NUDTechniqueGardien.Value + ((NUDTechniqueGardien.Value * NUD_StatsIndiv.Value) / 100)
                ' The last candidate ends the compute phase. The blocks below apply only the
                ' ceiling of 99, in the same order as Case 1.
                JeuEquipe1 = NUDJeuEquipe.Value + ((NUDJeuEquipe.Value * NUD_StatsIndiv.Value) / 100)

                'Général###############################
                'Attaque
                If Attaque1 > 99 Then
                    ' Only the upper bound is checked here, as in Case 1. Anything over 99 is
                    ' stored as 99.
                    NUDAttaque.Value = 99
                Else
                    ' Rounding comes before the check. At 20%, 83 gives 99.6, which rounds to 100
                    ' and is stored as 99, while 82 gives 98.4 and is stored as 98.
                    NUDAttaque.Value = Attaque1
                End If

                'Defense
                If Defense1 > 99 Then
                    NUDDefense.Value = 99
                Else
                    NUDDefense.Value = Defense1
                End If

                'Equilibre
                If Equilibre1 > 99 Then
                    NUDEquilibre.Value = 99
                Else
                    NUDEquilibre.Value = Equilibre1
                End If

                'ConditionPhysique
                If ConditionPhysique1 > 99 Then
                    NUDConditionPhysique.Value = 99
                Else
                    NUDConditionPhysique.Value = ConditionPhysique1
                End If

                'VitesseMaximum
                If VitesseMaximum1 > 99 Then
                    NUDVitesseMaximum.Value = 99
                Else
                    NUDVitesseMaximum.Value = VitesseMaximum1
                End If

                'Acceleration
                If Acceleration1 > 99 Then
                    NUDAcceleration.Value = 99
                Else
                    ' No floor is checked here. With a non-negative percentage the raw result is
                    ' at least the value read, so only the ceiling can be reached.
                    NUDAcceleration.Value = Acceleration1
                End If

                'Reaction
                If Reaction1 > 99 Then
                    NUDReaction.Value = 99
                Else
                    NUDReaction.Value = Reaction1
                End If

                'Agilite
                If Agilite1 > 99 Then
                    NUDAgilite.Value = 99
                Else
                    NUDAgilite.Value = Agilite1
                End If

                'PrDribble
                If PrDribble1 > 99 Then
                    NUDPrDribble.Value = 99
                Else
                    NUDPrDribble.Value = PrDribble1
                End If

                'VtDribble
                If VtDribble1 > 99 Then
                    NUDVtDribble.Value = 99
                Else
                    ' Each block decides on its own, so in one click some skills may stop at 99
                    ' while others still rise by the full percentage.
                    NUDVtDribble.Value = VtDribble1
                End If

                'PrPasseCourte
                If PrPasseCourte1 > 99 Then
                    NUDPrPasseCourte.Value = 99
                Else
                    NUDPrPasseCourte.Value = PrPasseCourte1
                End If

                'VtPasseCourte
                If VtPasseCourte > 99 Then
                    NUDVtPasseCourte.Value = 99
                Else
                    NUDVtPasseCourte.Value = VtPasseCourte
                End If

                'PrPasseLongue
                If PrPasseLongue1 > 99 Then
                    NUDPrPasseLongue.Value = 99
                Else
                    NUDPrPasseLongue.Value = PrPasseLongue1
                End If

                'VtPasseLongue
                If VtPasseLongue1 > 99 Then
                    NUDVtPasseLongue.Value = 99
                Else
                    NUDVtPasseLongue.Value = VtPasseLongue1
                End If

                'Attaque###############################
                'PrecisionTir
                If PrecisionTir1 > 99 Then
                    NUDPrecisionTir.Value = 99
                Else
                    NUDPrecisionTir.Value = PrecisionTir1
                End If

                'PuissanceTir
                If PuissanceTir1 > 99 Then
                    NUDPuissanceTir.Value = 99
                Else
                    ' A single click with a high percentage can bring several skills to the same
                    ' ceiling of 99, which erases their previous differences.
                    NUDPuissanceTir.Value = PuissanceTir1
                End If

                'TechniqueTir
                If TechniqueTir1 > 99 Then
                    NUDTechniqueTir.Value = 99
                Else
                    NUDTechniqueTir.Value = TechniqueTir1
                End If

                'PrecisionCF
                If PrecisionCF1 > 99 Then
                    NUDPrecisionCF.Value = 99
                Else
                    ' A skill already at 99 stays at 99 under any non-negative percentage. Its raw
                    ' result is at least 99, and any excess is cut back.
                    NUDPrecisionCF.Value = PrecisionCF1
                End If

                'Effet
                If Effet1 > 99 Then
                    NUDEffet.Value = 99
                Else
                    NUDEffet.Value = Effet1
                End If

                'Tete
                If Tete1 > 99 Then
                    NUDTete.Value = 99
                Else
                    NUDTete.Value = Tete1
                End If

                'Detente
                If Detente1 > 99 Then
                    NUDDetente.Value = 99
                Else
                    NUDDetente.Value = Detente1
                End If

                'Technique
                If Technique1 > 99 Then
                    NUDTechnique.Value = 99
                Else
                    NUDTechnique.Value = Technique1
                End If

                'Agressivite
                If Agressivite1 > 99 Then
                    NUDAgressivite.Value = 99
                Else
                    NUDAgressivite.Value = Agressivite1
                End If

                'Defense###################################
                'Mental
                If Mental1 > 99 Then
                    NUDMental.Value = 99
                Else
                    ' The three skills under the Defense heading end the case with the same
                    ' ceiling.
                    NUDMental.Value = Mental1
                End If

                'TechniqueGardien
                If TechniqueGardien1 > 99 Then
                    NUDTechniqueGardien.Value = 99
                Else
                    NUDTechniqueGardien.Value = TechniqueGardien1
                End If

                'JeuEquipe
                If JeuEquipe1 > 99 Then
                    NUDJeuEquipe.Value = 99
                Else
                    ' This is the last write of the method. Nothing runs after the Select, so the
                    ' values shown in the 26 controls are the whole outcome of the click.
                    NUDJeuEquipe.Value = JeuEquipe1
                End If

        End Select
    End Sub
#End Region

End Class
