' Refreshes the player tab's visuals from the editor's controls and from rows of the `table`
' DataTable. Afficher_Position picks a position diagram from the position combo's text and enables
' the preferred-side combo only for wide positions. Afficher_Radar reads the 26 attribute
' NumericUpDowns and computes a general overall rating plus one per position. It also derives six
' weighted radar axes, rescales each through the same three-band curve, and writes the results to
' two charts, read-only labels and NumericUpDowns. Afficher_Face and Afficher_FaceServer take a
' row index into `table` and show its face data and kitserver file names.
#Region "Imports"

Imports PESLib.Player
Imports System.Security.Cryptography
Imports PESLib
Imports System.Media
Imports System.ComponentModel.Design
Imports System.IO.MemoryMappedFiles
Imports System.Windows.Forms.DataVisualization.Charting
Imports Excel = Microsoft.Office.Interop.Excel
Imports FreeImageAPI
Imports nQuant
Imports Un4seen.Bass

#End Region
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

#Region "Onglet Joueur"
    ''' <summary>
    ''' Loads the diagram matching ComboPosEnreg's text; the preferred-side combo is enabled only
    ''' for SB, WB, SMF and WF. Text matching no case leaves both the image and the combo's Enabled
    ''' state untouched. Image.FromFile raises an exception if the PNG is missing under
    ''' Ressources\Positions, and it keeps the file open until the image is disposed.
    ''' </summary>
    Private Sub Afficher_Position()
        Dim Position As String = ComboPosEnreg.Text
        ' The current image is captured before it is replaced so it can be released once the new
        ' one is in place.
        Dim AncienneImage As System.Drawing.Image = PictureBoxPos.BackgroundImage
        Select Case Position
            Case "GK"
                PictureBoxPos.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath + "\Ressources\Positions\positionGK.png")
                ComboCotePref.Enabled = False
            Case "SWP"
                PictureBoxPos.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath + "\Ressources\Positions\positionSW.png")
                ComboCotePref.Enabled = False
            Case "CB"
                PictureBoxPos.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath + "\Ressources\Positions\positionCB.png")
                ComboCotePref.Enabled = False
            Case "SB"
                PictureBoxPos.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath + "\Ressources\Positions\positionSB.png")
                ComboCotePref.Enabled = True
            Case "DMF"
                PictureBoxPos.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath + "\Ressources\Positions\positionDMF.png")
                ComboCotePref.Enabled = False
            Case "WB"
                PictureBoxPos.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath + "\Ressources\Positions\positionWB.png")
                ComboCotePref.Enabled = True
            Case "CMF"
                PictureBoxPos.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath + "\Ressources\Positions\positionCMF.png")
                ComboCotePref.Enabled = False
            Case "SMF"
                PictureBoxPos.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath + "\Ressources\Positions\positionSMF.png")
                ComboCotePref.Enabled = True
            Case "AMF"
                PictureBoxPos.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath + "\Ressources\Positions\positionAMF.png")
                ComboCotePref.Enabled = False
            Case "WF"
                PictureBoxPos.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath + "\Ressources\Positions\positionWF.png")
                ComboCotePref.Enabled = True
            Case "SS"
                PictureBoxPos.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath + "\Ressources\Positions\positionSS.png")
                ComboCotePref.Enabled = False
            Case "CF"
                PictureBoxPos.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath + "\Ressources\Positions\positionCF.png")
                ComboCotePref.Enabled = False
        End Select
        ' Image.FromFile returns a new object each time, so the old image is disposed after any
        ' matched case. When nothing matched, the picture box still holds the old image, and the
        ' identity check keeps it from being disposed while still displayed.
        If AncienneImage IsNot Nothing AndAlso PictureBoxPos.BackgroundImage IsNot AncienneImage Then
            AncienneImage.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Reads every attribute control directly, so it reflects whatever is currently on screen and
    ''' has no parameters or return value. Each call rebinds both charts and overwrites the labels
    ''' and rating NumericUpDowns below.
    ''' </summary>
    Private Sub Afficher_Radar()
        ' Every overall rating that follows is a plain average whose divisor equals the number of
        ' controls summed: 26 for the general one, 18 for CF, 22 for SS/WF/AMF, 23 for
        ' SMF/CMF/WB/DMF/SB, 13 for CB/SWP and 8 for GK. Positions sharing a divisor use identical
        ' sums, so they always show the same value. Math.Round on the Decimal sum uses banker's
        ' rounding, so an average of 72.5 gives 72 and 73.5 gives 74.
        Dim Ovr As Integer
        Dim OvrCF As Integer
        Dim OvrSS As Integer
        Dim OvrWF As Integer
        Dim OvrAMF As Integer
        Dim OvrSMF As Integer
        Dim OvrCMF As Integer
        Dim OvrWB As Integer
        Dim OvrDMF As Integer
        Dim OvrSB As Integer
        Dim OvrCB As Integer
        Dim OvrSWP As Integer
        Dim OvrGk As Integer
        'Calul OVR
        Ovr = CInt(Math.Round((NUDAttaque.Value + NUDDefense.Value + NUDEquilibre.Value + NUDConditionPhysique.Value + NUDVitesseMaximum.Value + NUDAcceleration.Value + NUDReaction.Value + NUDAgilite.Value + NUDPrDribble.Value + NUDVtDribble.Value + NUDPrPasseCourte.Value + NUDVtPasseCourte.Value + NUDPrPasseLongue.Value + NUDVtPasseLongue.Value + NUDPrecisionTir.Value + NUDPuissanceTir.Value + NUDTechniqueTir.Value + NUDPrecisionCF.Value + NUDEffet.Value + NUDTete.Value + NUDDetente.Value + NUDTechnique.Value + NUDAgressivite.Value + NUDMental.Value + NUDTechniqueGardien.Value + NUDJeuEquipe.Value) / 26, 0))
        'Calul OVR CF
        OvrCF = CInt(Math.Round((NUDAttaque.Value + NUDEquilibre.Value + NUDConditionPhysique.Value + NUDVitesseMaximum.Value + NUDAcceleration.Value + NUDReaction.Value + NUDAgilite.Value + NUDPrDribble.Value + NUDVtDribble.Value + NUDPrecisionTir.Value + NUDPuissanceTir.Value + NUDTechniqueTir.Value + NUDTete.Value + NUDDetente.Value + NUDTechnique.Value + NUDAgressivite.Value + NUDMental.Value + NUDJeuEquipe.Value) / 18, 0))
        'Calul OVR SS
        OvrSS = CInt(Math.Round((NUDAttaque.Value + NUDEquilibre.Value + NUDConditionPhysique.Value + NUDVitesseMaximum.Value + NUDAcceleration.Value + NUDReaction.Value + NUDAgilite.Value + NUDPrDribble.Value + NUDVtDribble.Value + NUDPrPasseCourte.Value + NUDVtPasseCourte.Value + NUDPrPasseLongue.Value + NUDVtPasseLongue.Value + NUDPrecisionTir.Value + NUDPuissanceTir.Value + NUDTechniqueTir.Value + NUDTete.Value + NUDDetente.Value + NUDTechnique.Value + NUDAgressivite.Value + NUDMental.Value + NUDJeuEquipe.Value) / 22, 0))
        'Calul OVR WF
        OvrWF = CInt(Math.Round((NUDAttaque.Value + NUDEquilibre.Value + NUDConditionPhysique.Value + NUDVitesseMaximum.Value + NUDAcceleration.Value + NUDReaction.Value + NUDAgilite.Value + NUDPrDribble.Value + NUDVtDribble.Value + NUDPrPasseCourte.Value + NUDVtPasseCourte.Value + NUDPrPasseLongue.Value + NUDVtPasseLongue.Value + NUDPrecisionTir.Value + NUDPuissanceTir.Value + NUDTechniqueTir.Value + NUDTete.Value + NUDDetente.Value + NUDTechnique.Value + NUDAgressivite.Value + NUDMental.Value + NUDJeuEquipe.Value) / 22, 0))
        'Calul OVR AMF
        OvrAMF = CInt(Math.Round((NUDAttaque.Value + NUDEquilibre.Value + NUDConditionPhysique.Value + NUDVitesseMaximum.Value + NUDAcceleration.Value + NUDReaction.Value + NUDAgilite.Value + NUDPrDribble.Value + NUDVtDribble.Value + NUDPrPasseCourte.Value + NUDVtPasseCourte.Value + NUDPrPasseLongue.Value + NUDVtPasseLongue.Value + NUDPrecisionTir.Value + NUDPuissanceTir.Value + NUDTechniqueTir.Value + NUDTete.Value + NUDDetente.Value + NUDTechnique.Value + NUDAgressivite.Value + NUDMental.Value + NUDJeuEquipe.Value) / 22, 0))
        'Calul OVR SMF
        OvrSMF = CInt(Math.Round((NUDAttaque.Value + NUDDefense.Value + NUDEquilibre.Value + NUDConditionPhysique.Value + NUDVitesseMaximum.Value + NUDAcceleration.Value + NUDReaction.Value + NUDAgilite.Value + NUDPrDribble.Value + NUDVtDribble.Value + NUDPrPasseCourte.Value + NUDVtPasseCourte.Value + NUDPrPasseLongue.Value + NUDVtPasseLongue.Value + NUDPrecisionTir.Value + NUDPuissanceTir.Value + NUDTechniqueTir.Value + NUDTete.Value + NUDDetente.Value + NUDTechnique.Value + NUDAgressivite.Value + NUDMental.Value + NUDJeuEquipe.Value) / 23, 0))
        'Calul OVR CMF
        OvrCMF = CInt(Math.Round((NUDAttaque.Value + NUDDefense.Value + NUDEquilibre.Value + NUDConditionPhysique.Value + NUDVitesseMaximum.Value + NUDAcceleration.Value + NUDReaction.Value + NUDAgilite.Value + NUDPrDribble.Value + NUDVtDribble.Value + NUDPrPasseCourte.Value + NUDVtPasseCourte.Value + NUDPrPasseLongue.Value + NUDVtPasseLongue.Value + NUDPrecisionTir.Value + NUDPuissanceTir.Value + NUDTechniqueTir.Value + NUDTete.Value + NUDDetente.Value + NUDTechnique.Value + NUDAgressivite.Value + NUDMental.Value + NUDJeuEquipe.Value) / 23, 0))
        'Calul OVR WB
        OvrWB = CInt(Math.Round((NUDAttaque.Value + NUDDefense.Value + NUDEquilibre.Value + NUDConditionPhysique.Value + NUDVitesseMaximum.Value + NUDAcceleration.Value + NUDReaction.Value + NUDAgilite.Value + NUDPrDribble.Value + NUDVtDribble.Value + NUDPrPasseCourte.Value + NUDVtPasseCourte.Value + NUDPrPasseLongue.Value + NUDVtPasseLongue.Value + NUDPrecisionTir.Value + NUDPuissanceTir.Value + NUDTechniqueTir.Value + NUDTete.Value + NUDDetente.Value + NUDTechnique.Value + NUDAgressivite.Value + NUDMental.Value + NUDJeuEquipe.Value) / 23, 0))
        'Calul OVR DMF
        OvrDMF = CInt(Math.Round((NUDAttaque.Value + NUDDefense.Value + NUDEquilibre.Value + NUDConditionPhysique.Value + NUDVitesseMaximum.Value + NUDAcceleration.Value + NUDReaction.Value + NUDAgilite.Value + NUDPrDribble.Value + NUDVtDribble.Value + NUDPrPasseCourte.Value + NUDVtPasseCourte.Value + NUDPrPasseLongue.Value + NUDVtPasseLongue.Value + NUDPrecisionTir.Value + NUDPuissanceTir.Value + NUDTechniqueTir.Value + NUDTete.Value + NUDDetente.Value + NUDTechnique.Value + NUDAgressivite.Value + NUDMental.Value + NUDJeuEquipe.Value) / 23, 0))
        'Calul OVR SB
        OvrSB = CInt(Math.Round((NUDAttaque.Value + NUDDefense.Value + NUDEquilibre.Value + NUDConditionPhysique.Value + NUDVitesseMaximum.Value + NUDAcceleration.Value + NUDReaction.Value + NUDAgilite.Value + NUDPrDribble.Value + NUDVtDribble.Value + NUDPrPasseCourte.Value + NUDVtPasseCourte.Value + NUDPrPasseLongue.Value + NUDVtPasseLongue.Value + NUDPrecisionTir.Value + NUDPuissanceTir.Value + NUDTechniqueTir.Value + NUDTete.Value + NUDDetente.Value + NUDTechnique.Value + NUDAgressivite.Value + NUDMental.Value + NUDJeuEquipe.Value) / 23, 0))
        'Calul OVR CB
        OvrCB = CInt(Math.Round((NUDDefense.Value + NUDEquilibre.Value + NUDConditionPhysique.Value + NUDVitesseMaximum.Value + NUDAcceleration.Value + NUDReaction.Value + NUDAgilite.Value + NUDTete.Value + NUDDetente.Value + NUDTechnique.Value + NUDAgressivite.Value + NUDMental.Value + NUDJeuEquipe.Value) / 13, 0))
        'Calul OVR SWP
        OvrSWP = CInt(Math.Round((NUDDefense.Value + NUDEquilibre.Value + NUDConditionPhysique.Value + NUDVitesseMaximum.Value + NUDAcceleration.Value + NUDReaction.Value + NUDAgilite.Value + NUDTete.Value + NUDDetente.Value + NUDTechnique.Value + NUDAgressivite.Value + NUDMental.Value + NUDJeuEquipe.Value) / 13, 0))
        'Calul OVR Gk
        OvrGk = CInt(Math.Round((NUDDefense.Value + NUDEquilibre.Value + NUDReaction.Value + NUDAgilite.Value + NUDDetente.Value + NUDMental.Value + NUDTechniqueGardien.Value + NUDJeuEquipe.Value) / 8, 0))

        ' The weights of each radar axis add up to 1, so every axis stays on the attribute scale
        ' before rescaling. For example, Attaque 80 and PrecisionTir 70 give 60 + 17.5 = 77.5,
        ' which rounds to the even 78. TEC uses 0.4+0.1×4+0.2, POW 0.7+0.2+0.1 and SPD
        ' 0.35+0.35+0.15+0.15.
        Dim lATT As Integer = CInt(Math.Round(0.75 * NUDAttaque.Value + 0.25 * NUDPrecisionTir.Value, 0))
        Dim lTEC As Integer = CInt(Math.Round(NUDTechnique.Value * 0.4 + NUDEffet.Value * 0.1 + NUDPrecisionCF.Value * 0.1 + NUDPrPasseLongue.Value * 0.1 + NUDPrPasseCourte.Value * 0.1 + NUDPrDribble.Value * 0.2, 0))
        ' Stamina and defence take a single attribute each, so rounding only converts the Decimal
        ' to Integer.
        Dim lSTA As Integer = CInt(Math.Round(NUDConditionPhysique.Value, 0))
        Dim lDEF As Integer = CInt(Math.Round(NUDDefense.Value, 0))
        Dim lPOW As Integer = CInt(Math.Round(NUDEquilibre.Value * 0.7 + NUDPuissanceTir.Value * 0.2 + NUDDetente.Value * 0.1, 0))
        Dim lSPD As Integer = CInt(Math.Round(NUDVitesseMaximum.Value * 0.35 + NUDAcceleration.Value * 0.35 + NUDVtDribble.Value * 0.15 + NUDReaction.Value * 0.15, 0))


        'Calcul pour adaptation graphe pro
        Select Case lATT
            ' Band 0–50 is halved into 0–25, so 45 gives 22.5, which rounds to the even 22.
            Case 0 To 50
                lATT = Math.Round(lATT / 2, 0)
            ' Band 51–70 is divided by 1.4 into about 36–50; 60 gives 42.86, which rounds to 43.
            ' The mapping jumps from 25 at 50 to 36 at 51, so the low band is compressed relative
            ' to the middle one.
            Case 51 To 70
                lATT = Math.Round(lATT / 1.4, 0)
            ' Band 71–99 is stretched by 5/3 above 50: 80 gives 10 × 1.667 + 50 = 66.67, which
            ' rounds to 67, and 99 gives 98. Values outside 0–99, such as 100, match no case and
            ' pass through unchanged. The Double result is narrowed into the Integer variable.
            Case 71 To 99
                lATT = Math.Round((lATT - 70) * 1.6666666666666667 + 50, 0)
        End Select
        ' The same three-band curve is applied unchanged to each remaining axis, so a change to
        ' the banding has to be repeated in all six blocks.
        Select Case lTEC
            Case 0 To 50
                lTEC = Math.Round(lTEC / 2, 0)
            Case 51 To 70
                lTEC = Math.Round(lTEC / 1.4, 0)
            Case 71 To 99
                lTEC = Math.Round((lTEC - 70) * 1.6666666666666667 + 50, 0)
        End Select
        Select Case lSTA
            Case 0 To 50
                lSTA = Math.Round(lSTA / 2, 0)
            Case 51 To 70
                lSTA = Math.Round(lSTA / 1.4, 0)
            Case 71 To 99
                lSTA = Math.Round((lSTA - 70) * 1.6666666666666667 + 50, 0)
        End Select
        Select Case lDEF
            Case 0 To 50
                lDEF = Math.Round(lDEF / 2, 0)
            Case 51 To 70
                lDEF = Math.Round(lDEF / 1.4, 0)
            Case 71 To 99
                lDEF = Math.Round((lDEF - 70) * 1.6666666666666667 + 50, 0)
        End Select
        Select Case lPOW
            Case 0 To 50
                lPOW = Math.Round(lPOW / 2, 0)
            Case 51 To 70
                lPOW = Math.Round(lPOW / 1.4, 0)
            Case 71 To 99
                lPOW = Math.Round((lPOW - 70) * 1.6666666666666667 + 50, 0)
        End Select
        Select Case lSPD
            Case 0 To 50
                lSPD = Math.Round(lSPD / 2, 0)
            Case 51 To 70
                lSPD = Math.Round(lSPD / 1.4, 0)
            Case 71 To 99
                lSPD = Math.Round((lSPD - 70) * 1.6666666666666667 + 50, 0)
        End Select
        'Ajout fin pour graphe pro

        Dim play() As Double = {lATT, lTEC, lSTA, lDEF, lPOW, lSPD}
        ' DataBindXY pairs the two arrays by index, so the label order must match the order of
        ' values in `play`.
        Dim label() As String = {"ATT", "TEC", "STA", "DEF", "POW", "SPD"}

        ' Both charts are bound to the same arrays and each needs a series named "Main". Binding
        ' replaces any existing points, so repeated calls do not accumulate.
        Chart_Player2.Series("Main").Points.DataBindXY(label, play)
        Chart_Player1.Series("Main").Points.DataBindXY(label, play)
        ' Echoes the raw attribute values, in the same order as the general overall sum, into
        ' descending-numbered labels.
        Label578.Text = CStr(NUDAttaque.Value)
        Label577.Text = CStr(NUDDefense.Value)
        Label576.Text = CStr(NUDEquilibre.Value)
        Label575.Text = CStr(NUDConditionPhysique.Value)
        Label574.Text = CStr(NUDVitesseMaximum.Value)
        Label573.Text = CStr(NUDAcceleration.Value)
        Label572.Text = CStr(NUDReaction.Value)
        Label571.Text = CStr(NUDAgilite.Value)
        Label570.Text = CStr(NUDPrDribble.Value)
        Label569.Text = CStr(NUDVtDribble.Value)
        Label568.Text = CStr(NUDPrPasseCourte.Value)
        Label567.Text = CStr(NUDVtPasseCourte.Value)
        Label566.Text = CStr(NUDPrPasseLongue.Value)
        Label565.Text = CStr(NUDVtPasseLongue.Value)
        Label564.Text = CStr(NUDPrecisionTir.Value)
        Label563.Text = CStr(NUDPuissanceTir.Value)
        Label562.Text = CStr(NUDTechniqueTir.Value)
        Label561.Text = CStr(NUDPrecisionCF.Value)
        Label560.Text = CStr(NUDEffet.Value)
        Label559.Text = CStr(NUDTete.Value)
        Label558.Text = CStr(NUDDetente.Value)
        Label557.Text = CStr(NUDTechnique.Value)
        Label556.Text = CStr(NUDAgressivite.Value)
        Label555.Text = CStr(NUDMental.Value)
        Label554.Text = CStr(NUDTechniqueGardien.Value)
        Label553.Text = CStr(NUDJeuEquipe.Value)

        ' Shows the computed overall ratings as text.
        Label187.Text = CStr(Ovr)
        Label693.Text = CStr(OvrCF)
        Label694.Text = CStr(OvrSS)
        Label695.Text = CStr(OvrWF)
        Label698.Text = CStr(OvrAMF)
        Label697.Text = CStr(OvrSMF)
        Label696.Text = CStr(OvrCMF)
        Label701.Text = CStr(OvrWB)
        Label700.Text = CStr(OvrDMF)
        Label703.Text = CStr(OvrSB)
        Label702.Text = CStr(OvrCB)
        Label699.Text = CStr(OvrSWP)
        Label704.Text = CStr(OvrGk)

        ' The ratings are also pushed into NumericUpDowns. Assigning Value raises
        ' ArgumentOutOfRangeException if a rating falls outside a control's Minimum–Maximum range.
        NumericUpDown81.Value = CDec(Ovr)
        NumericUpDown93.Value = CDec(OvrCF)
        NumericUpDown92.Value = CDec(OvrSS)
        NumericUpDown91.Value = CDec(OvrWF)
        NumericUpDown90.Value = CDec(OvrAMF)
        NumericUpDown89.Value = CDec(OvrSMF)
        NumericUpDown88.Value = CDec(OvrCMF)
        NumericUpDown87.Value = CDec(OvrWB)
        NumericUpDown86.Value = CDec(OvrDMF)
        NumericUpDown85.Value = CDec(OvrSB)
        NumericUpDown84.Value = CDec(OvrCB)
        NumericUpDown83.Value = CDec(OvrSWP)
        ' The goalkeeper rating is written through Text, unlike the others, which go through
        ' Value.
        NumericUpDown82.Text = CStr(OvrGk)
    End Sub

#End Region


#Region "Onglet Visage + Pro Opta"
    ''' <summary>
    ''' Only rows whose FaceMode column reads "Special" trigger Lire_Face_Data, passing that row's
    ''' FaceSlot value. Any other mode, including a DBNull column that ToString turns into an empty
    ''' string, does nothing. `index` must be a valid row position in `table`.
    ''' </summary>
    Private Sub Afficher_Face(index As Integer)
        If table.Rows(index).Item("FaceMode").ToString = "Special" Then
            Lire_Face_Data(table.Rows(index).Item("FaceSlot"))
        End If
    End Sub
    ''' <summary>
    ''' Fills the face-server panel for one row of `table`. The nation label copies ComboNation's
    ''' current text, so that combo must already show this player's nation before the call.
    ''' </summary>
    Private Sub Afficher_FaceServer(index As Integer)
        ' Builds a "PlayerID, Nom" caption, for example "123, " followed by the name.
        LabelIdName.Text = table.Rows(index).Item("PlayerID").ToString + ", " & table.Rows(index).Item("Nom").ToString
        LabelNationalite.Text = ComboNation.Text
        ' Each kitserver column is shown as-is, or as the placeholder "# None" when it holds an
        ' empty string. The comparison is on the Object returned by Item, so it relies on late
        ' binding.
        If table.Rows(index).Item("FaceKitserver") <> "" Then
            TextBoxFace.Text = table.Rows(index).Item("FaceKitserver")
        Else
            TextBoxFace.Text = "# None"
        End If
        If table.Rows(index).Item("HairKitserver") <> "" Then
            TextBoxHair.Text = table.Rows(index).Item("HairKitserver")
        Else
            TextBoxHair.Text = "# None"
        End If
        If table.Rows(index).Item("BootKitserver") <> "" Then
            TextBoxBoot.Text = table.Rows(index).Item("BootKitserver")
        Else
            TextBoxBoot.Text = "# None"
        End If
    End Sub

#End Region

End Class
