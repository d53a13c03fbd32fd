' Colors each attribute spinner of the Editeur form, and usually its paired label, according to
' the band its integer value falls in. Most of these handlers then call Afficher_Radar on every
' change. Most spinners share one banding scheme: 95–99 red, 90–94 orange, 80–89 yellow, 75–79
' green-yellow, and anything below 75 white. NUDEndu, NUDPrecPiedFai and NUDFrPiedFai use a
' shorter scheme keyed on the exact values 8 and 7; they color only their own background and do
' not call Afficher_Radar. NumericUpDownReputation instead fills a row of seven picture boxes from
' the left with the Rep2 image, one per point, and these handlers run through Handles clauses on
' any change of Value, whether typed by the user or assigned in code.
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Recolors NUDConditionPhysique and Label575 together, then calls Afficher_Radar. The If chain
    ''' tests the bands from the top down, and each band's bounds are strict on both sides, so 95
    ''' lands in the first band and 94 in the second. For example, 97 gives red, 92 orange, 85
    ''' yellow, 77 green-yellow and 60 white.
    ''' </summary>
    Private Sub NUDCondPhys_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDConditionPhysique.ValueChanged
        ' Convert.ToInt32 turns the Decimal Value into an Integer, rounding any fractional value
        ' to the nearest whole number with ties going to the even one, so the band comparisons
        ' below always compare whole numbers.
        Dim Val As Integer = Convert.ToInt32(Me.NUDConditionPhysique.Value)
        ' And evaluates both comparisons even when the first is false; with plain integer
        ' comparisons this has no side effect, so it gives the same result as AndAlso would.
        If Val < 100 And Val > 94 Then
            ' Every branch sets the spinner and its label to the same color, so after any change
            ' the two never disagree.
            Me.NUDConditionPhysique.BackColor = Color.Red
            Me.Label575.BackColor = Color.Red
        ElseIf Val < 95 And Val > 89 Then
            Me.NUDConditionPhysique.BackColor = Color.Orange
            Me.Label575.BackColor = Color.Orange
        ElseIf Val < 90 And Val > 79 Then
            Me.NUDConditionPhysique.BackColor = Color.Yellow
            Me.Label575.BackColor = Color.Yellow
        ElseIf Val < 80 And Val > 74 Then
            Me.NUDConditionPhysique.BackColor = Color.GreenYellow
            Me.Label575.BackColor = Color.GreenYellow
        Else
            ' The Else branch is the reset. Without it, a value dropping from 96 to 50 would keep
            ' the red set earlier, because no other code in this handler clears the color.
            Me.NUDConditionPhysique.BackColor = Color.White
            Me.Label575.BackColor = Color.White
        End If
        ' This call sits after the If, so it runs on every path, including when the value stays in
        ' the same band.
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Applies the same banding to NUDVitesseMaximum and Label574. For example, 90 fails the red
    ''' test (90 &gt; 94 is false) and passes the orange test (90 &lt; 95 And 90 &gt; 89), so it
    ''' turns orange, not yellow.
    ''' </summary>
    Private Sub NUDVitMax_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDVitesseMaximum.ValueChanged
        Dim Val As Integer = Convert.ToInt32(Me.NUDVitesseMaximum.Value)
        If Val < 100 And Val > 94 Then
            Me.NUDVitesseMaximum.BackColor = Color.Red
            Me.Label574.BackColor = Color.Red
        ElseIf Val < 95 And Val > 89 Then
            Me.NUDVitesseMaximum.BackColor = Color.Orange
            Me.Label574.BackColor = Color.Orange
        ElseIf Val < 90 And Val > 79 Then
            Me.NUDVitesseMaximum.BackColor = Color.Yellow
            Me.Label574.BackColor = Color.Yellow
        ElseIf Val < 80 And Val > 74 Then
            Me.NUDVitesseMaximum.BackColor = Color.GreenYellow
            Me.Label574.BackColor = Color.GreenYellow
        Else
            Me.NUDVitesseMaximum.BackColor = Color.White
            Me.Label574.BackColor = Color.White
        End If
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Applies the banding to NUDAcceleration and Label573. For example, 80 fails the orange test
    ''' because 80 &gt; 89 is false, then passes the yellow test (80 &lt; 90 And 80 &gt; 79), so it
    ''' shows yellow rather than green-yellow.
    ''' </summary>
    Private Sub NUDAccel_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDAcceleration.ValueChanged
        Dim Val As Integer = Convert.ToInt32(Me.NUDAcceleration.Value)
        If Val < 100 And Val > 94 Then
            Me.NUDAcceleration.BackColor = Color.Red
            Me.Label573.BackColor = Color.Red
        ElseIf Val < 95 And Val > 89 Then
            Me.NUDAcceleration.BackColor = Color.Orange
            Me.Label573.BackColor = Color.Orange
        ElseIf Val < 90 And Val > 79 Then
            Me.NUDAcceleration.BackColor = Color.Yellow
            Me.Label573.BackColor = Color.Yellow
        ElseIf Val < 80 And Val > 74 Then
            Me.NUDAcceleration.BackColor = Color.GreenYellow
            Me.Label573.BackColor = Color.GreenYellow
        Else
            ' This branch is reached below 75. For example, 74 fails Val > 74 in the last test and
            ' falls through to white.
            Me.NUDAcceleration.BackColor = Color.White
            Me.Label573.BackColor = Color.White
        End If
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Applies the banding to NUDReaction and Label572. The band edges are literal integers
    ''' repeated in each handler, so changing a threshold means editing every handler to keep the
    ''' colors consistent across the form.
    ''' </summary>
    Private Sub NUDReac_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDReaction.ValueChanged
        Dim Val As Integer = Convert.ToInt32(Me.NUDReaction.Value)
        If Val < 100 And Val > 94 Then
            Me.NUDReaction.BackColor = Color.Red
            Me.Label572.BackColor = Color.Red
        ElseIf Val < 95 And Val > 89 Then
            Me.NUDReaction.BackColor = Color.Orange
            Me.Label572.BackColor = Color.Orange
        ElseIf Val < 90 And Val > 79 Then
            Me.NUDReaction.BackColor = Color.Yellow
            Me.Label572.BackColor = Color.Yellow
        ElseIf Val < 80 And Val > 74 Then
            Me.NUDReaction.BackColor = Color.GreenYellow
            Me.Label572.BackColor = Color.GreenYellow
        Else
            Me.NUDReaction.BackColor = Color.White
            Me.Label572.BackColor = Color.White
        End If
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Applies the banding to NUDAgilite and Label571. 75 is the lowest value that gets a color,
    ''' green-yellow, because the last test requires Val &gt; 74.
    ''' </summary>
    Private Sub NUDAgilite_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDAgilite.ValueChanged
        Dim Val As Integer = Convert.ToInt32(Me.NUDAgilite.Value)
        If Val < 100 And Val > 94 Then
            Me.NUDAgilite.BackColor = Color.Red
            Me.Label571.BackColor = Color.Red
        ElseIf Val < 95 And Val > 89 Then
            Me.NUDAgilite.BackColor = Color.Orange
            Me.Label571.BackColor = Color.Orange
        ElseIf Val < 90 And Val > 79 Then
            Me.NUDAgilite.BackColor = Color.Yellow
            Me.Label571.BackColor = Color.Yellow
        ElseIf Val < 80 And Val > 74 Then
            Me.NUDAgilite.BackColor = Color.GreenYellow
            Me.Label571.BackColor = Color.GreenYellow
        Else
            Me.NUDAgilite.BackColor = Color.White
            Me.Label571.BackColor = Color.White
        End If
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Runs for changes on both NUDPrecDrib and NUDPrDribble. The body ignores sender and reads and
    ''' colors only NUDPrDribble and Label570, so either event recolors according to NUDPrDribble's
    ''' current Value.
    ''' </summary>
    Private Sub NUDPrecDrib_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDPrecDrib.ValueChanged, NUDPrDribble.ValueChanged
        ' This reads NUDPrDribble even when the event came from NUDPrecDrib.
        Dim Val As Integer = Convert.ToInt32(Me.NUDPrDribble.Value)
        If Val < 100 And Val > 94 Then
            Me.NUDPrDribble.BackColor = Color.Red
            Me.Label570.BackColor = Color.Red
        ElseIf Val < 95 And Val > 89 Then
            Me.NUDPrDribble.BackColor = Color.Orange
            Me.Label570.BackColor = Color.Orange
        ElseIf Val < 90 And Val > 79 Then
            Me.NUDPrDribble.BackColor = Color.Yellow
            Me.Label570.BackColor = Color.Yellow
        ElseIf Val < 80 And Val > 74 Then
            Me.NUDPrDribble.BackColor = Color.GreenYellow
            Me.Label570.BackColor = Color.GreenYellow
        Else
            Me.NUDPrDribble.BackColor = Color.White
            Me.Label570.BackColor = Color.White
        End If
        Afficher_Radar()
    End Sub
    ''' <summary>
    ''' Applies the banding to NUDVtDribble and Label569. For example, 99 passes the first test (99
    ''' &lt; 100 And 99 &gt; 94) and turns red.
    ''' </summary>
    Private Sub NUDVitDrib_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDVtDribble.ValueChanged
        Dim Val As Integer = Convert.ToInt32(Me.NUDVtDribble.Value)
        If Val < 100 And Val > 94 Then
            Me.NUDVtDribble.BackColor = Color.Red
            Me.Label569.BackColor = Color.Red
        ElseIf Val < 95 And Val > 89 Then
            Me.NUDVtDribble.BackColor = Color.Orange
            Me.Label569.BackColor = Color.Orange
        ElseIf Val < 90 And Val > 79 Then
            Me.NUDVtDribble.BackColor = Color.Yellow
            Me.Label569.BackColor = Color.Yellow
        ElseIf Val < 80 And Val > 74 Then
            Me.NUDVtDribble.BackColor = Color.GreenYellow
            Me.Label569.BackColor = Color.GreenYellow
        Else
            Me.NUDVtDribble.BackColor = Color.White
            Me.Label569.BackColor = Color.White
        End If
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Applies the banding to NUDPrPasseCourte and Label568. The bands do not overlap, so at most
    ''' one branch can match. The chain is kept in descending order only for readability.
    ''' </summary>
    Private Sub NUDPrecPasCt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDPrPasseCourte.ValueChanged
        Dim Val As Integer = Convert.ToInt32(Me.NUDPrPasseCourte.Value)
        If Val < 100 And Val > 94 Then
            Me.NUDPrPasseCourte.BackColor = Color.Red
            Me.Label568.BackColor = Color.Red
        ElseIf Val < 95 And Val > 89 Then
            Me.NUDPrPasseCourte.BackColor = Color.Orange
            Me.Label568.BackColor = Color.Orange
        ElseIf Val < 90 And Val > 79 Then
            Me.NUDPrPasseCourte.BackColor = Color.Yellow
            Me.Label568.BackColor = Color.Yellow
        ElseIf Val < 80 And Val > 74 Then
            Me.NUDPrPasseCourte.BackColor = Color.GreenYellow
            Me.Label568.BackColor = Color.GreenYellow
        Else
            Me.NUDPrPasseCourte.BackColor = Color.White
            Me.Label568.BackColor = Color.White
        End If
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Applies the banding to NUDVtPasseCourte and Label567. For example, 94 fails the first test
    ''' because 94 &gt; 94 is false, then matches the orange test (94 &lt; 95 And 94 &gt; 89).
    ''' </summary>
    Private Sub NUDVitPasCt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDVtPasseCourte.ValueChanged
        Dim Val As Integer = Convert.ToInt32(Me.NUDVtPasseCourte.Value)
        If Val < 100 And Val > 94 Then
            Me.NUDVtPasseCourte.BackColor = Color.Red
            Me.Label567.BackColor = Color.Red
        ElseIf Val < 95 And Val > 89 Then
            Me.NUDVtPasseCourte.BackColor = Color.Orange
            Me.Label567.BackColor = Color.Orange
        ElseIf Val < 90 And Val > 79 Then
            Me.NUDVtPasseCourte.BackColor = Color.Yellow
            Me.Label567.BackColor = Color.Yellow
        ElseIf Val < 80 And Val > 74 Then
            Me.NUDVtPasseCourte.BackColor = Color.GreenYellow
            Me.Label567.BackColor = Color.GreenYellow
        Else
            Me.NUDVtPasseCourte.BackColor = Color.White
            Me.Label567.BackColor = Color.White
        End If
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Applies the banding to NUDPrPasseLongue and Label566. For example, 89 fails the orange test
    ''' (89 &gt; 89 is false) and matches the yellow test (89 &lt; 90 And 89 &gt; 79).
    ''' </summary>
    Private Sub NUDPrecPasLg_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDPrPasseLongue.ValueChanged
        Dim Val As Integer = Convert.ToInt32(Me.NUDPrPasseLongue.Value)
        If Val < 100 And Val > 94 Then
            Me.NUDPrPasseLongue.BackColor = Color.Red
            Me.Label566.BackColor = Color.Red
        ElseIf Val < 95 And Val > 89 Then
            Me.NUDPrPasseLongue.BackColor = Color.Orange
            Me.Label566.BackColor = Color.Orange
        ElseIf Val < 90 And Val > 79 Then
            Me.NUDPrPasseLongue.BackColor = Color.Yellow
            Me.Label566.BackColor = Color.Yellow
        ElseIf Val < 80 And Val > 74 Then
            Me.NUDPrPasseLongue.BackColor = Color.GreenYellow
            Me.Label566.BackColor = Color.GreenYellow
        Else
            Me.NUDPrPasseLongue.BackColor = Color.White
            Me.Label566.BackColor = Color.White
        End If
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Applies the banding to NUDVtPasseLongue and Label565. For example, 79 fails the yellow test
    ''' because 79 &gt; 79 is false, then matches the green-yellow test (79 &lt; 80 And 79 &gt; 74).
    ''' </summary>
    Private Sub NUDVitPasLg_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDVtPasseLongue.ValueChanged
        Dim Val As Integer = Convert.ToInt32(Me.NUDVtPasseLongue.Value)
        If Val < 100 And Val > 94 Then
            Me.NUDVtPasseLongue.BackColor = Color.Red
            Me.Label565.BackColor = Color.Red
        ElseIf Val < 95 And Val > 89 Then
            Me.NUDVtPasseLongue.BackColor = Color.Orange
            Me.Label565.BackColor = Color.Orange
        ElseIf Val < 90 And Val > 79 Then
            Me.NUDVtPasseLongue.BackColor = Color.Yellow
            Me.Label565.BackColor = Color.Yellow
        ElseIf Val < 80 And Val > 74 Then
            Me.NUDVtPasseLongue.BackColor = Color.GreenYellow
            Me.Label565.BackColor = Color.GreenYellow
        Else
            Me.NUDVtPasseLongue.BackColor = Color.White
            Me.Label565.BackColor = Color.White
        End If
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Applies the banding to NUDPrecisionTir and Label564. The bands are contiguous: each band's
    ''' lower test (Val &gt; n) sits one below the next band's upper test (Val &lt; n + 1), so every
    ''' integer from 75 to 99 gets exactly one color.
    ''' </summary>
    Private Sub NUDPrecTir_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDPrecisionTir.ValueChanged
        Dim Val As Integer = Convert.ToInt32(Me.NUDPrecisionTir.Value)
        If Val < 100 And Val > 94 Then
            Me.NUDPrecisionTir.BackColor = Color.Red
            Me.Label564.BackColor = Color.Red
        ElseIf Val < 95 And Val > 89 Then
            Me.NUDPrecisionTir.BackColor = Color.Orange
            Me.Label564.BackColor = Color.Orange
        ElseIf Val < 90 And Val > 79 Then
            Me.NUDPrecisionTir.BackColor = Color.Yellow
            Me.Label564.BackColor = Color.Yellow
        ElseIf Val < 80 And Val > 74 Then
            Me.NUDPrecisionTir.BackColor = Color.GreenYellow
            Me.Label564.BackColor = Color.GreenYellow
        Else
            Me.NUDPrecisionTir.BackColor = Color.White
            Me.Label564.BackColor = Color.White
        End If
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Applies the banding to NUDPuissanceTir and Label563. BackColor is assigned directly on every
    ''' change, so any color given to these two controls elsewhere is overwritten as soon as Value
    ''' changes.
    ''' </summary>
    Private Sub NUDPuisTir_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDPuissanceTir.ValueChanged
        Dim Val As Integer = Convert.ToInt32(Me.NUDPuissanceTir.Value)
        If Val < 100 And Val > 94 Then
            Me.NUDPuissanceTir.BackColor = Color.Red
            Me.Label563.BackColor = Color.Red
        ElseIf Val < 95 And Val > 89 Then
            Me.NUDPuissanceTir.BackColor = Color.Orange
            Me.Label563.BackColor = Color.Orange
        ElseIf Val < 90 And Val > 79 Then
            Me.NUDPuissanceTir.BackColor = Color.Yellow
            Me.Label563.BackColor = Color.Yellow
        ElseIf Val < 80 And Val > 74 Then
            Me.NUDPuissanceTir.BackColor = Color.GreenYellow
            Me.Label563.BackColor = Color.GreenYellow
        Else
            Me.NUDPuissanceTir.BackColor = Color.White
            Me.Label563.BackColor = Color.White
        End If
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Applies the banding to NUDTechniqueTir and Label562. For example, 88 passes only the yellow
    ''' test (88 &lt; 90 And 88 &gt; 79).
    ''' </summary>
    Private Sub NUDTechTir_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDTechniqueTir.ValueChanged
        Dim Val As Integer = Convert.ToInt32(Me.NUDTechniqueTir.Value)
        If Val < 100 And Val > 94 Then
            Me.NUDTechniqueTir.BackColor = Color.Red
            Me.Label562.BackColor = Color.Red
        ElseIf Val < 95 And Val > 89 Then
            Me.NUDTechniqueTir.BackColor = Color.Orange
            Me.Label562.BackColor = Color.Orange
        ElseIf Val < 90 And Val > 79 Then
            Me.NUDTechniqueTir.BackColor = Color.Yellow
            Me.Label562.BackColor = Color.Yellow
        ElseIf Val < 80 And Val > 74 Then
            Me.NUDTechniqueTir.BackColor = Color.GreenYellow
            Me.Label562.BackColor = Color.GreenYellow
        Else
            Me.NUDTechniqueTir.BackColor = Color.White
            Me.Label562.BackColor = Color.White
        End If
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Applies the banding to NUDPrecisionCF and Label561. The label is colored in the same
    ''' branches as the spinner, so pairing NUDPrecisionCF with a different label means replacing
    ''' Label561 in all five branches.
    ''' </summary>
    Private Sub NUDPrecCF_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDPrecisionCF.ValueChanged
        Dim Val As Integer = Convert.ToInt32(Me.NUDPrecisionCF.Value)
        If Val < 100 And Val > 94 Then
            Me.NUDPrecisionCF.BackColor = Color.Red
            Me.Label561.BackColor = Color.Red
        ElseIf Val < 95 And Val > 89 Then
            Me.NUDPrecisionCF.BackColor = Color.Orange
            Me.Label561.BackColor = Color.Orange
        ElseIf Val < 90 And Val > 79 Then
            Me.NUDPrecisionCF.BackColor = Color.Yellow
            Me.Label561.BackColor = Color.Yellow
        ElseIf Val < 80 And Val > 74 Then
            Me.NUDPrecisionCF.BackColor = Color.GreenYellow
            Me.Label561.BackColor = Color.GreenYellow
        Else
            Me.NUDPrecisionCF.BackColor = Color.White
            Me.Label561.BackColor = Color.White
        End If
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Applies the banding to NUDEffet and Label560. A value of 0 fails every test, since each
    ''' needs Val &gt; 74 or more, and so it shows white.
    ''' </summary>
    Private Sub NUDEffet_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDEffet.ValueChanged
        Dim Val As Integer = Convert.ToInt32(Me.NUDEffet.Value)
        If Val < 100 And Val > 94 Then
            Me.NUDEffet.BackColor = Color.Red
            Me.Label560.BackColor = Color.Red
        ElseIf Val < 95 And Val > 89 Then
            Me.NUDEffet.BackColor = Color.Orange
            Me.Label560.BackColor = Color.Orange
        ElseIf Val < 90 And Val > 79 Then
            Me.NUDEffet.BackColor = Color.Yellow
            Me.Label560.BackColor = Color.Yellow
        ElseIf Val < 80 And Val > 74 Then
            Me.NUDEffet.BackColor = Color.GreenYellow
            Me.Label560.BackColor = Color.GreenYellow
        Else
            Me.NUDEffet.BackColor = Color.White
            Me.Label560.BackColor = Color.White
        End If
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Applies the banding to NUDTete and Label559. For example, 82 fails the first two tests and
    ''' matches 82 &lt; 90 And 82 &gt; 79, so it turns yellow.
    ''' </summary>
    Private Sub NUDTete_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDTete.ValueChanged
        Dim Val As Integer = Convert.ToInt32(Me.NUDTete.Value)
        If Val < 100 And Val > 94 Then
            Me.NUDTete.BackColor = Color.Red
            Me.Label559.BackColor = Color.Red
        ElseIf Val < 95 And Val > 89 Then
            Me.NUDTete.BackColor = Color.Orange
            Me.Label559.BackColor = Color.Orange
        ElseIf Val < 90 And Val > 79 Then
            Me.NUDTete.BackColor = Color.Yellow
            Me.Label559.BackColor = Color.Yellow
        ElseIf Val < 80 And Val > 74 Then
            Me.NUDTete.BackColor = Color.GreenYellow
            Me.Label559.BackColor = Color.GreenYellow
        Else
            Me.NUDTete.BackColor = Color.White
            Me.Label559.BackColor = Color.White
        End If
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Applies the banding to NUDDetente and Label558. For example, 91 matches the orange test (91
    ''' &lt; 95 And 91 &gt; 89).
    ''' </summary>
    Private Sub NUDDetente_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDDetente.ValueChanged
        Dim Val As Integer = Convert.ToInt32(Me.NUDDetente.Value)
        If Val < 100 And Val > 94 Then
            Me.NUDDetente.BackColor = Color.Red
            Me.Label558.BackColor = Color.Red
        ElseIf Val < 95 And Val > 89 Then
            Me.NUDDetente.BackColor = Color.Orange
            Me.Label558.BackColor = Color.Orange
        ElseIf Val < 90 And Val > 79 Then
            Me.NUDDetente.BackColor = Color.Yellow
            Me.Label558.BackColor = Color.Yellow
        ElseIf Val < 80 And Val > 74 Then
            Me.NUDDetente.BackColor = Color.GreenYellow
            Me.Label558.BackColor = Color.GreenYellow
        Else
            Me.NUDDetente.BackColor = Color.White
            Me.Label558.BackColor = Color.White
        End If
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Applies the banding to NUDTechnique and Label557. For example, 76 reaches the last test (76
    ''' &lt; 80 And 76 &gt; 74) and turns green-yellow.
    ''' </summary>
    Private Sub NUDTech_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDTechnique.ValueChanged
        Dim Val As Integer = Convert.ToInt32(Me.NUDTechnique.Value)
        If Val < 100 And Val > 94 Then
            Me.NUDTechnique.BackColor = Color.Red
            Me.Label557.BackColor = Color.Red
        ElseIf Val < 95 And Val > 89 Then
            Me.NUDTechnique.BackColor = Color.Orange
            Me.Label557.BackColor = Color.Orange
        ElseIf Val < 90 And Val > 79 Then
            Me.NUDTechnique.BackColor = Color.Yellow
            Me.Label557.BackColor = Color.Yellow
        ElseIf Val < 80 And Val > 74 Then
            Me.NUDTechnique.BackColor = Color.GreenYellow
            Me.Label557.BackColor = Color.GreenYellow
        Else
            Me.NUDTechnique.BackColor = Color.White
            Me.Label557.BackColor = Color.White
        End If
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Applies the banding to NUDAgressivite and Label556. For example, 95 is the lowest value that
    ''' turns red, because the first test needs Val &gt; 94.
    ''' </summary>
    Private Sub NUDAgres_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDAgressivite.ValueChanged
        Dim Val As Integer = Convert.ToInt32(Me.NUDAgressivite.Value)
        If Val < 100 And Val > 94 Then
            Me.NUDAgressivite.BackColor = Color.Red
            Me.Label556.BackColor = Color.Red
        ElseIf Val < 95 And Val > 89 Then
            Me.NUDAgressivite.BackColor = Color.Orange
            Me.Label556.BackColor = Color.Orange
        ElseIf Val < 90 And Val > 79 Then
            Me.NUDAgressivite.BackColor = Color.Yellow
            Me.Label556.BackColor = Color.Yellow
        ElseIf Val < 80 And Val > 74 Then
            Me.NUDAgressivite.BackColor = Color.GreenYellow
            Me.Label556.BackColor = Color.GreenYellow
        Else
            Me.NUDAgressivite.BackColor = Color.White
            Me.Label556.BackColor = Color.White
        End If
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Applies the banding to NUDMental and Label555. Afficher_Radar is still called when the color
    ''' does not change, for example from 85 to 86, which are both yellow.
    ''' </summary>
    Private Sub NUDMental_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDMental.ValueChanged
        Dim Val As Integer = Convert.ToInt32(Me.NUDMental.Value)
        If Val < 100 And Val > 94 Then
            Me.NUDMental.BackColor = Color.Red
            Me.Label555.BackColor = Color.Red
        ElseIf Val < 95 And Val > 89 Then
            Me.NUDMental.BackColor = Color.Orange
            Me.Label555.BackColor = Color.Orange
        ElseIf Val < 90 And Val > 79 Then
            Me.NUDMental.BackColor = Color.Yellow
            Me.Label555.BackColor = Color.Yellow
        ElseIf Val < 80 And Val > 74 Then
            Me.NUDMental.BackColor = Color.GreenYellow
            Me.Label555.BackColor = Color.GreenYellow
        Else
            Me.NUDMental.BackColor = Color.White
            Me.Label555.BackColor = Color.White
        End If
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Applies the banding to NUDTechniqueGardien and Label554. For example, 93 turns orange (93
    ''' &lt; 95 And 93 &gt; 89).
    ''' </summary>
    Private Sub NUDTechGB_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDTechniqueGardien.ValueChanged
        Dim Val As Integer = Convert.ToInt32(Me.NUDTechniqueGardien.Value)
        If Val < 100 And Val > 94 Then
            Me.NUDTechniqueGardien.BackColor = Color.Red
            Me.Label554.BackColor = Color.Red
        ElseIf Val < 95 And Val > 89 Then
            Me.NUDTechniqueGardien.BackColor = Color.Orange
            Me.Label554.BackColor = Color.Orange
        ElseIf Val < 90 And Val > 79 Then
            Me.NUDTechniqueGardien.BackColor = Color.Yellow
            Me.Label554.BackColor = Color.Yellow
        ElseIf Val < 80 And Val > 74 Then
            Me.NUDTechniqueGardien.BackColor = Color.GreenYellow
            Me.Label554.BackColor = Color.GreenYellow
        Else
            Me.NUDTechniqueGardien.BackColor = Color.White
            Me.Label554.BackColor = Color.White
        End If
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Applies the banding to NUDJeuEquipe and Label553. Like the other banded handlers, it
    ''' finishes with Afficher_Radar, so its value feeds the same redraw step as the rest.
    ''' </summary>
    Private Sub NUDJeuEquipe_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDJeuEquipe.ValueChanged
        Dim Val As Integer = Convert.ToInt32(Me.NUDJeuEquipe.Value)
        If Val < 100 And Val > 94 Then
            Me.NUDJeuEquipe.BackColor = Color.Red
            Me.Label553.BackColor = Color.Red
        ElseIf Val < 95 And Val > 89 Then
            Me.NUDJeuEquipe.BackColor = Color.Orange
            Me.Label553.BackColor = Color.Orange
        ElseIf Val < 90 And Val > 79 Then
            Me.NUDJeuEquipe.BackColor = Color.Yellow
            Me.Label553.BackColor = Color.Yellow
        ElseIf Val < 80 And Val > 74 Then
            Me.NUDJeuEquipe.BackColor = Color.GreenYellow
            Me.Label553.BackColor = Color.GreenYellow
        Else
            Me.NUDJeuEquipe.BackColor = Color.White
            Me.Label553.BackColor = Color.White
        End If
        Afficher_Radar()
    End Sub

    ''' <summary>
    ''' Uses exact-value coloring instead of bands: 8 gives red, 7 gives orange, and anything else,
    ''' such as 6 or 0, gives white. Only the spinner's own background changes; no label is
    ''' recolored and no Afficher_Radar call is made from here.
    ''' </summary>
    Private Sub NUDEndu_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDEndu.ValueChanged
        Dim Val As Integer = Convert.ToInt32(Me.NUDEndu.Value)
        ' The test is on equality, so the rounding done by Convert.ToInt32 matters. A Value of 7.5
        ' would round to 8 (ties go to even) and show red.
        If Val = 8 Then
            Me.NUDEndu.BackColor = Color.Red
        ElseIf Val = 7 Then
            Me.NUDEndu.BackColor = Color.Orange
        Else
            Me.NUDEndu.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Applies the same exact-value scheme to NUDPrecPiedFai: 8 gives red, 7 gives orange, and
    ''' anything else gives white. It has no paired label and makes no Afficher_Radar call.
    ''' </summary>
    Private Sub NUDPrecPiedFai_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDPrecPiedFai.ValueChanged
        Dim Val As Integer = Convert.ToInt32(Me.NUDPrecPiedFai.Value)
        If Val = 8 Then
            Me.NUDPrecPiedFai.BackColor = Color.Red
        ElseIf Val = 7 Then
            Me.NUDPrecPiedFai.BackColor = Color.Orange
        Else
            ' The white branch is the reset, so a value moving from 8 to 5 loses its red.
            Me.NUDPrecPiedFai.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Applies the same exact-value scheme to NUDFrPiedFai. Because each of these three handlers
    ''' repeats the literals 8 and 7, changing the scheme means editing all three.
    ''' </summary>
    Private Sub NUDFrPiedFai_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUDFrPiedFai.ValueChanged
        Dim Val As Integer = Convert.ToInt32(Me.NUDFrPiedFai.Value)
        If Val = 8 Then
            Me.NUDFrPiedFai.BackColor = Color.Red
        ElseIf Val = 7 Then
            Me.NUDFrPiedFai.BackColor = Color.Orange
        Else
            Me.NUDFrPiedFai.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Shows the reputation as a count of filled picture boxes, always filled from the left in the
    ''' order 24, 25, 28, 30, 31, 32, 33. For example, 3 fills boxes 24, 25 and 28 and clears the
    ''' other four.
    ''' </summary>
    Private Sub NumericUpDownReputation_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownReputation.ValueChanged
        ' Select Case compares the Decimal Value with integer literals, so only the whole values 0
        ' to 7 match. Any other value matches no case and leaves the boxes as they were.
        Select Case Me.NumericUpDownReputation.Value
            Case 0
                ' Case 0 clears all seven boxes, so no Rep2 image remains when the reputation
                ' drops to zero.
                Me.PictureBox24.Image = Nothing
                Me.PictureBox25.Image = Nothing
                Me.PictureBox28.Image = Nothing
                Me.PictureBox30.Image = Nothing
                Me.PictureBox31.Image = Nothing
                Me.PictureBox32.Image = Nothing
                Me.PictureBox33.Image = Nothing
            Case 1
                ' Every case assigns all seven boxes, not just the one that changed. This lets a
                ' drop such as 5 to 2 clear boxes 28, 30 and 31 directly, without depending on the
                ' previous value.
                Me.PictureBox24.Image = My.Resources.Rep2
                Me.PictureBox25.Image = Nothing
                Me.PictureBox28.Image = Nothing
                Me.PictureBox30.Image = Nothing
                Me.PictureBox31.Image = Nothing
                Me.PictureBox32.Image = Nothing
                Me.PictureBox33.Image = Nothing
            Case 2
                Me.PictureBox24.Image = My.Resources.Rep2
                Me.PictureBox25.Image = My.Resources.Rep2
                Me.PictureBox28.Image = Nothing
                Me.PictureBox30.Image = Nothing
                Me.PictureBox31.Image = Nothing
                Me.PictureBox32.Image = Nothing
                Me.PictureBox33.Image = Nothing
            Case 3
                Me.PictureBox24.Image = My.Resources.Rep2
                Me.PictureBox25.Image = My.Resources.Rep2
                Me.PictureBox28.Image = My.Resources.Rep2
                Me.PictureBox30.Image = Nothing
                Me.PictureBox31.Image = Nothing
                Me.PictureBox32.Image = Nothing
                Me.PictureBox33.Image = Nothing
            Case 4
                Me.PictureBox24.Image = My.Resources.Rep2
                Me.PictureBox25.Image = My.Resources.Rep2
                Me.PictureBox28.Image = My.Resources.Rep2
                Me.PictureBox30.Image = My.Resources.Rep2
                Me.PictureBox31.Image = Nothing
                Me.PictureBox32.Image = Nothing
                Me.PictureBox33.Image = Nothing
            Case 5
                Me.PictureBox24.Image = My.Resources.Rep2
                Me.PictureBox25.Image = My.Resources.Rep2
                Me.PictureBox28.Image = My.Resources.Rep2
                Me.PictureBox30.Image = My.Resources.Rep2
                Me.PictureBox31.Image = My.Resources.Rep2
                Me.PictureBox32.Image = Nothing
                Me.PictureBox33.Image = Nothing
            Case 6
                Me.PictureBox24.Image = My.Resources.Rep2
                Me.PictureBox25.Image = My.Resources.Rep2
                Me.PictureBox28.Image = My.Resources.Rep2
                Me.PictureBox30.Image = My.Resources.Rep2
                Me.PictureBox31.Image = My.Resources.Rep2
                Me.PictureBox32.Image = My.Resources.Rep2
                Me.PictureBox33.Image = Nothing
            Case 7
                Me.PictureBox24.Image = My.Resources.Rep2
                Me.PictureBox25.Image = My.Resources.Rep2
                Me.PictureBox28.Image = My.Resources.Rep2
                Me.PictureBox30.Image = My.Resources.Rep2
                Me.PictureBox31.Image = My.Resources.Rep2
                Me.PictureBox32.Image = My.Resources.Rep2
                ' At 7 every box holds Rep2, which is the highest count any case displays.
                Me.PictureBox33.Image = My.Resources.Rep2
        End Select
    End Sub


End Class
