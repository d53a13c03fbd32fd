' Highlights the rating box of the position chosen in ComboPosEnreg and shows that rating in
' LabelControl1. Afficher_Couleurs_Ratings copies the matching rating field into Overall and
' colours the chosen box by rating band. It greys the other thirteen boxes and gives every box a
' new 8-point font, bold only for the chosen one. Polices_Ratings takes a snapshot of the fourteen
' box fonts, in a fixed order, before and after that restyle. The Polices_Ratings_Creees flag
' decides whether the fonts being replaced were made by an earlier call and can be disposed. The
' rating fields and Overall are declared elsewhere in the partial class and must hold current
' values before the method runs.
Imports Be.Windows.Forms
Imports PES2014Lib.PES2014
Imports PelsaVan.PesInfo2014TR
Imports PelsaVan.Editeur

Partial Public Class PES2013_Import_OF2_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stays False until a call of Afficher_Couleurs_Ratings has actually swapped the box fonts.
    ''' Once it is True, every font on the rating boxes was created by that method, so the next call
    ''' may dispose the ones it replaces.
    ''' </summary>
    Private Polices_Ratings_Creees As Boolean

    ''' <summary>
    ''' Builds a new array of the fonts now on the fourteen rating boxes, in the order CF, SS, LWF,
    ''' RWF, AMF, LMF, RMF, CMF, DMF, LB, RB, CB, SW, GK. The before and after snapshots are
    ''' compared index by index, so both must come from this one function. A box left out of this
    ''' list would never have its replaced fonts disposed.
    ''' </summary>
    Private Function Polices_Ratings() As Font()
        ' Index 0 must stay the CF box. The change test after the Select reads only that slot, and
        ' every matched branch gives TextBox_CF_Rating a new font.
        Return New Font() {TextBox_CF_Rating.Font, TextBox_SS_Rating.Font, TextBox_LWF_Rating.Font, TextBox_RWF_Rating.Font, TextBox_AMF_Rating.Font, TextBox_LMF_Rating.Font, TextBox_RMF_Rating.Font, TextBox_CMF_Rating.Font, TextBox_DMF_Rating.Font, TextBox_LB_Rating.Font, TextBox_RB_Rating.Font, TextBox_CB_Rating.Font, TextBox_SW_Rating.Font, TextBox_GK_Rating.Font}
    End Function

    ''' <summary>
    ''' Requires ComboPosEnreg.Text to be one of the fourteen position strings below and the rating
    ''' fields to be up to date. A matched branch sets Overall, colours and bolds one box and resets
    ''' the rest. The font cleanup then runs, and finally LabelControl1 is refreshed from Overall.
    ''' </summary>
    Private Sub Afficher_Couleurs_Ratings()
        ' Taken before any branch assigns a font. If it were read after the Select, it would equal
        ' the later snapshot and no replaced font would ever be released.
        Dim Polices_Avant As Font() = Polices_Ratings()
        ' Text that matches none of the fourteen strings runs no branch. Box colours and fonts
        ' stay as they were, the font cleanup below is skipped, and Overall keeps its previous
        ' value, which the label shows again.
        Select Case ComboPosEnreg.Text
            ' The GK text selects TextBox_GK_Rating. Overall takes GK, so the label below shows
            ' the same number as the highlighted box.
            Case "GK"
                Overall = GK
                ' Both ends of each band are included: 0 to 74 gives White, 75 to 79 GreenYellow,
                ' 80 to 89 Yellow, 90 to 94 Orange and 95 to 110 Red. A value below 0 or above 110
                ' matches no band and leaves the box's previous BackColor in place.
                Select Case GK
                    Case 0 To 74
                        TextBox_GK_Rating.BackColor = Color.White
                    Case 75 To 79
                        TextBox_GK_Rating.BackColor = Color.GreenYellow
                    Case 80 To 89
                        TextBox_GK_Rating.BackColor = Color.Yellow
                    Case 90 To 94
                        TextBox_GK_Rating.BackColor = Color.Orange
                    Case 95 To 110
                        TextBox_GK_Rating.BackColor = Color.Red
                End Select

                ' Every box except TextBox_GK_Rating turns Gainsboro. The chosen box is left out
                ' of this list so the band colour just set survives; adding it here would
                ' overwrite that colour.
                TextBox_CF_Rating.BackColor = Color.Gainsboro
                TextBox_SS_Rating.BackColor = Color.Gainsboro
                TextBox_LWF_Rating.BackColor = Color.Gainsboro
                TextBox_RWF_Rating.BackColor = Color.Gainsboro
                TextBox_AMF_Rating.BackColor = Color.Gainsboro
                TextBox_LMF_Rating.BackColor = Color.Gainsboro
                TextBox_RMF_Rating.BackColor = Color.Gainsboro
                TextBox_CMF_Rating.BackColor = Color.Gainsboro
                TextBox_DMF_Rating.BackColor = Color.Gainsboro
                TextBox_LB_Rating.BackColor = Color.Gainsboro
                TextBox_RB_Rating.BackColor = Color.Gainsboro
                TextBox_CB_Rating.BackColor = Color.Gainsboro
                TextBox_SW_Rating.BackColor = Color.Gainsboro

                ' Each of the fourteen boxes gets a new Font object, not only the chosen one. This
                ' is what lets the cleanup after the Select pair up and dispose every old font.
                TextBox_CF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SS_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_AMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_DMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SW_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' Only the chosen box is bold, so picking another position moves the bold face
                ' from the old box to the new one.
                TextBox_GK_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)

            ' The SW text selects TextBox_SW_Rating, and Overall takes the value of SW.
            Case "SW"
                Overall = SW
                ' Example: SW = 92 falls in 90 To 94, so the SW box turns Orange, and the label
                ' turns Orange too.
                Select Case SW
                    Case 0 To 74
                        TextBox_SW_Rating.BackColor = Color.White
                    Case 75 To 79
                        TextBox_SW_Rating.BackColor = Color.GreenYellow
                    Case 80 To 89
                        TextBox_SW_Rating.BackColor = Color.Yellow
                    Case 90 To 94
                        TextBox_SW_Rating.BackColor = Color.Orange
                    Case 95 To 110
                        TextBox_SW_Rating.BackColor = Color.Red
                End Select

                ' TextBox_SW_Rating is the only box not greyed here, so it keeps its band colour.
                ' A box highlighted by an earlier call, such as the GK box after a GK selection,
                ' is reset by this list.
                TextBox_CF_Rating.BackColor = Color.Gainsboro
                TextBox_SS_Rating.BackColor = Color.Gainsboro
                TextBox_LWF_Rating.BackColor = Color.Gainsboro
                TextBox_RWF_Rating.BackColor = Color.Gainsboro
                TextBox_AMF_Rating.BackColor = Color.Gainsboro
                TextBox_LMF_Rating.BackColor = Color.Gainsboro
                TextBox_RMF_Rating.BackColor = Color.Gainsboro
                TextBox_CMF_Rating.BackColor = Color.Gainsboro
                TextBox_DMF_Rating.BackColor = Color.Gainsboro
                TextBox_LB_Rating.BackColor = Color.Gainsboro
                TextBox_RB_Rating.BackColor = Color.Gainsboro
                TextBox_CB_Rating.BackColor = Color.Gainsboro
                TextBox_GK_Rating.BackColor = Color.Gainsboro

                TextBox_CF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SS_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_AMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_DMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' The SW box gets the bold font; the other thirteen boxes get regular fonts.
                TextBox_SW_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                TextBox_GK_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

            ' The CB text selects TextBox_CB_Rating, and Overall takes CB.
            Case "CB"
                Overall = CB
                ' Example: CB = 80 is the lower edge of 80 To 89, so the box turns Yellow; CB = 79
                ' would give GreenYellow.
                Select Case CB
                    Case 0 To 74
                        TextBox_CB_Rating.BackColor = Color.White
                    Case 75 To 79
                        TextBox_CB_Rating.BackColor = Color.GreenYellow
                    Case 80 To 89
                        TextBox_CB_Rating.BackColor = Color.Yellow
                    Case 90 To 94
                        TextBox_CB_Rating.BackColor = Color.Orange
                    Case 95 To 110
                        TextBox_CB_Rating.BackColor = Color.Red
                End Select

                ' Greys the thirteen boxes other than the CB box, clearing any band colour left by
                ' an earlier selection.
                TextBox_CF_Rating.BackColor = Color.Gainsboro
                TextBox_SS_Rating.BackColor = Color.Gainsboro
                TextBox_LWF_Rating.BackColor = Color.Gainsboro
                TextBox_RWF_Rating.BackColor = Color.Gainsboro
                TextBox_AMF_Rating.BackColor = Color.Gainsboro
                TextBox_LMF_Rating.BackColor = Color.Gainsboro
                TextBox_RMF_Rating.BackColor = Color.Gainsboro
                TextBox_CMF_Rating.BackColor = Color.Gainsboro
                TextBox_DMF_Rating.BackColor = Color.Gainsboro
                TextBox_LB_Rating.BackColor = Color.Gainsboro
                TextBox_RB_Rating.BackColor = Color.Gainsboro
                TextBox_SW_Rating.BackColor = Color.Gainsboro
                TextBox_GK_Rating.BackColor = Color.Gainsboro

                TextBox_CF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SS_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_AMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_DMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' TextBox_CB_Rating is the bold one in this branch.
                TextBox_CB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                TextBox_SW_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_GK_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

            ' LB and RB both read the field SB. For the same data the two choices give the same
            ' number and colour; they differ only in which box is coloured and made bold.
            Case "LB"
                Overall = SB
                ' Example: SB = 76 falls in 75 To 79, so TextBox_LB_Rating turns GreenYellow while
                ' TextBox_RB_Rating is greyed below.
                Select Case SB
                    Case 0 To 74
                        TextBox_LB_Rating.BackColor = Color.White
                    Case 75 To 79
                        TextBox_LB_Rating.BackColor = Color.GreenYellow
                    Case 80 To 89
                        TextBox_LB_Rating.BackColor = Color.Yellow
                    Case 90 To 94
                        TextBox_LB_Rating.BackColor = Color.Orange
                    Case 95 To 110
                        TextBox_LB_Rating.BackColor = Color.Red
                End Select

                ' TextBox_RB_Rating is greyed even though it reads the same field SB. Only the box
                ' that matches the chosen text keeps a band colour.
                TextBox_CF_Rating.BackColor = Color.Gainsboro
                TextBox_SS_Rating.BackColor = Color.Gainsboro
                TextBox_LWF_Rating.BackColor = Color.Gainsboro
                TextBox_RWF_Rating.BackColor = Color.Gainsboro
                TextBox_AMF_Rating.BackColor = Color.Gainsboro
                TextBox_LMF_Rating.BackColor = Color.Gainsboro
                TextBox_RMF_Rating.BackColor = Color.Gainsboro
                TextBox_CMF_Rating.BackColor = Color.Gainsboro
                TextBox_DMF_Rating.BackColor = Color.Gainsboro
                TextBox_RB_Rating.BackColor = Color.Gainsboro
                TextBox_CB_Rating.BackColor = Color.Gainsboro
                TextBox_SW_Rating.BackColor = Color.Gainsboro
                TextBox_GK_Rating.BackColor = Color.Gainsboro

                TextBox_CF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SS_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_AMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_DMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' The LB box is bold; the RB box, which shows the same rating, stays regular.
                TextBox_LB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                TextBox_RB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SW_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_GK_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

            ' The RB branch reads SB, just like LB, but colours TextBox_RB_Rating instead.
            Case "RB"
                Overall = SB
                ' Example: SB = 60 lies in 0 To 74, so TextBox_RB_Rating turns White. The label
                ' uses Gainsboro for this band, so it stays grey.
                Select Case SB
                    Case 0 To 74
                        TextBox_RB_Rating.BackColor = Color.White
                    Case 75 To 79
                        TextBox_RB_Rating.BackColor = Color.GreenYellow
                    Case 80 To 89
                        TextBox_RB_Rating.BackColor = Color.Yellow
                    Case 90 To 94
                        TextBox_RB_Rating.BackColor = Color.Orange
                    Case 95 To 110
                        TextBox_RB_Rating.BackColor = Color.Red
                End Select

                ' Greys every other box, including TextBox_LB_Rating, so switching from LB to RB
                ' clears the earlier colour.
                TextBox_CF_Rating.BackColor = Color.Gainsboro
                TextBox_SS_Rating.BackColor = Color.Gainsboro
                TextBox_LWF_Rating.BackColor = Color.Gainsboro
                TextBox_RWF_Rating.BackColor = Color.Gainsboro
                TextBox_AMF_Rating.BackColor = Color.Gainsboro
                TextBox_LMF_Rating.BackColor = Color.Gainsboro
                TextBox_RMF_Rating.BackColor = Color.Gainsboro
                TextBox_CMF_Rating.BackColor = Color.Gainsboro
                TextBox_DMF_Rating.BackColor = Color.Gainsboro
                TextBox_LB_Rating.BackColor = Color.Gainsboro
                TextBox_CB_Rating.BackColor = Color.Gainsboro
                TextBox_SW_Rating.BackColor = Color.Gainsboro
                TextBox_GK_Rating.BackColor = Color.Gainsboro

                TextBox_CF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SS_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_AMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_DMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' Only the RB box is bold in this branch.
                TextBox_RB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                TextBox_CB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SW_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_GK_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

            ' The DMF text selects TextBox_DMF_Rating, and Overall takes DMF.
            Case "DMF"
                Overall = DMF
                ' Example: DMF = 110 is the top of 95 To 110 and gives Red. DMF = 111 matches no
                ' band, so the box keeps whatever colour it had.
                Select Case DMF
                    Case 0 To 74
                        TextBox_DMF_Rating.BackColor = Color.White
                    Case 75 To 79
                        TextBox_DMF_Rating.BackColor = Color.GreenYellow
                    Case 80 To 89
                        TextBox_DMF_Rating.BackColor = Color.Yellow
                    Case 90 To 94
                        TextBox_DMF_Rating.BackColor = Color.Orange
                    Case 95 To 110
                        TextBox_DMF_Rating.BackColor = Color.Red
                End Select

                ' All thirteen boxes other than the DMF box become Gainsboro.
                TextBox_CF_Rating.BackColor = Color.Gainsboro
                TextBox_SS_Rating.BackColor = Color.Gainsboro
                TextBox_LWF_Rating.BackColor = Color.Gainsboro
                TextBox_RWF_Rating.BackColor = Color.Gainsboro
                TextBox_AMF_Rating.BackColor = Color.Gainsboro
                TextBox_LMF_Rating.BackColor = Color.Gainsboro
                TextBox_RMF_Rating.BackColor = Color.Gainsboro
                TextBox_CMF_Rating.BackColor = Color.Gainsboro
                TextBox_LB_Rating.BackColor = Color.Gainsboro
                TextBox_RB_Rating.BackColor = Color.Gainsboro
                TextBox_CB_Rating.BackColor = Color.Gainsboro
                TextBox_SW_Rating.BackColor = Color.Gainsboro
                TextBox_GK_Rating.BackColor = Color.Gainsboro

                TextBox_CF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SS_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_AMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' The DMF box is bold; every other box gets a new regular font.
                TextBox_DMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                TextBox_LB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SW_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_GK_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

            ' The CMF text selects TextBox_CMF_Rating, and Overall takes CMF.
            Case "CMF"
                Overall = CMF
                ' Example: CMF = 89 stays Yellow, and one more point, 90, moves it into Orange.
                Select Case CMF
                    Case 0 To 74
                        TextBox_CMF_Rating.BackColor = Color.White
                    Case 75 To 79
                        TextBox_CMF_Rating.BackColor = Color.GreenYellow
                    Case 80 To 89
                        TextBox_CMF_Rating.BackColor = Color.Yellow
                    Case 90 To 94
                        TextBox_CMF_Rating.BackColor = Color.Orange
                    Case 95 To 110
                        TextBox_CMF_Rating.BackColor = Color.Red
                End Select

                ' Greys the other boxes; TextBox_CMF_Rating is the one left out of this list.
                TextBox_CF_Rating.BackColor = Color.Gainsboro
                TextBox_SS_Rating.BackColor = Color.Gainsboro
                TextBox_LWF_Rating.BackColor = Color.Gainsboro
                TextBox_RWF_Rating.BackColor = Color.Gainsboro
                TextBox_AMF_Rating.BackColor = Color.Gainsboro
                TextBox_LMF_Rating.BackColor = Color.Gainsboro
                TextBox_RMF_Rating.BackColor = Color.Gainsboro
                TextBox_DMF_Rating.BackColor = Color.Gainsboro
                TextBox_LB_Rating.BackColor = Color.Gainsboro
                TextBox_RB_Rating.BackColor = Color.Gainsboro
                TextBox_CB_Rating.BackColor = Color.Gainsboro
                TextBox_SW_Rating.BackColor = Color.Gainsboro
                TextBox_GK_Rating.BackColor = Color.Gainsboro

                TextBox_CF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SS_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_AMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' The CMF box gets the bold face.
                TextBox_CMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                TextBox_DMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SW_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_GK_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

            ' LMF and RMF both read the field SMF, in the same way LB and RB both read SB. Only
            ' the coloured and bolded box differs.
            Case "LMF"
                Overall = SMF
                ' Example: SMF = 95 is the first value of the Red band, so TextBox_LMF_Rating
                ' turns Red, and the label turns Red as well.
                Select Case SMF
                    Case 0 To 74
                        TextBox_LMF_Rating.BackColor = Color.White
                    Case 75 To 79
                        TextBox_LMF_Rating.BackColor = Color.GreenYellow
                    Case 80 To 89
                        TextBox_LMF_Rating.BackColor = Color.Yellow
                    Case 90 To 94
                        TextBox_LMF_Rating.BackColor = Color.Orange
                    Case 95 To 110
                        TextBox_LMF_Rating.BackColor = Color.Red
                End Select

                ' TextBox_RMF_Rating is greyed here even though it shares the field SMF.
                TextBox_CF_Rating.BackColor = Color.Gainsboro
                TextBox_SS_Rating.BackColor = Color.Gainsboro
                TextBox_LWF_Rating.BackColor = Color.Gainsboro
                TextBox_RWF_Rating.BackColor = Color.Gainsboro
                TextBox_AMF_Rating.BackColor = Color.Gainsboro
                TextBox_RMF_Rating.BackColor = Color.Gainsboro
                TextBox_CMF_Rating.BackColor = Color.Gainsboro
                TextBox_DMF_Rating.BackColor = Color.Gainsboro
                TextBox_LB_Rating.BackColor = Color.Gainsboro
                TextBox_RB_Rating.BackColor = Color.Gainsboro
                TextBox_CB_Rating.BackColor = Color.Gainsboro
                TextBox_SW_Rating.BackColor = Color.Gainsboro
                TextBox_GK_Rating.BackColor = Color.Gainsboro

                TextBox_CF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SS_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_AMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' The LMF box is bold, and the RMF box stays regular.
                TextBox_LMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                TextBox_RMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_DMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SW_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_GK_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

            ' The RMF branch reads SMF, just like LMF, but colours TextBox_RMF_Rating.
            Case "RMF"
                Overall = SMF
                ' Example: SMF = 83 falls in 80 To 89, so the RMF box turns Yellow.
                Select Case SMF
                    Case 0 To 74
                        TextBox_RMF_Rating.BackColor = Color.White
                    Case 75 To 79
                        TextBox_RMF_Rating.BackColor = Color.GreenYellow
                    Case 80 To 89
                        TextBox_RMF_Rating.BackColor = Color.Yellow
                    Case 90 To 94
                        TextBox_RMF_Rating.BackColor = Color.Orange
                    Case 95 To 110
                        TextBox_RMF_Rating.BackColor = Color.Red
                End Select

                ' Greys the other thirteen boxes, including TextBox_LMF_Rating, clearing a
                ' previous LMF highlight.
                TextBox_CF_Rating.BackColor = Color.Gainsboro
                TextBox_SS_Rating.BackColor = Color.Gainsboro
                TextBox_LWF_Rating.BackColor = Color.Gainsboro
                TextBox_RWF_Rating.BackColor = Color.Gainsboro
                TextBox_AMF_Rating.BackColor = Color.Gainsboro
                TextBox_LMF_Rating.BackColor = Color.Gainsboro
                TextBox_CMF_Rating.BackColor = Color.Gainsboro
                TextBox_DMF_Rating.BackColor = Color.Gainsboro
                TextBox_LB_Rating.BackColor = Color.Gainsboro
                TextBox_RB_Rating.BackColor = Color.Gainsboro
                TextBox_CB_Rating.BackColor = Color.Gainsboro
                TextBox_SW_Rating.BackColor = Color.Gainsboro
                TextBox_GK_Rating.BackColor = Color.Gainsboro

                TextBox_CF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SS_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_AMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' Only the RMF box is bold.
                TextBox_RMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                TextBox_CMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_DMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SW_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_GK_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

            ' The AMF text selects TextBox_AMF_Rating, and Overall takes AMF.
            Case "AMF"
                Overall = AMF
                ' Example: AMF = 75 is the lower edge of the GreenYellow band; AMF = 74 would
                ' still be White.
                Select Case AMF
                    Case 0 To 74
                        TextBox_AMF_Rating.BackColor = Color.White
                    Case 75 To 79
                        TextBox_AMF_Rating.BackColor = Color.GreenYellow
                    Case 80 To 89
                        TextBox_AMF_Rating.BackColor = Color.Yellow
                    Case 90 To 94
                        TextBox_AMF_Rating.BackColor = Color.Orange
                    Case 95 To 110
                        TextBox_AMF_Rating.BackColor = Color.Red
                End Select

                ' Every box except the AMF box becomes Gainsboro.
                TextBox_CF_Rating.BackColor = Color.Gainsboro
                TextBox_SS_Rating.BackColor = Color.Gainsboro
                TextBox_LWF_Rating.BackColor = Color.Gainsboro
                TextBox_RWF_Rating.BackColor = Color.Gainsboro
                TextBox_LMF_Rating.BackColor = Color.Gainsboro
                TextBox_RMF_Rating.BackColor = Color.Gainsboro
                TextBox_CMF_Rating.BackColor = Color.Gainsboro
                TextBox_DMF_Rating.BackColor = Color.Gainsboro
                TextBox_LB_Rating.BackColor = Color.Gainsboro
                TextBox_RB_Rating.BackColor = Color.Gainsboro
                TextBox_CB_Rating.BackColor = Color.Gainsboro
                TextBox_SW_Rating.BackColor = Color.Gainsboro
                TextBox_GK_Rating.BackColor = Color.Gainsboro

                TextBox_CF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SS_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' The AMF box is bold; the rest get regular fonts.
                TextBox_AMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                TextBox_LMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_DMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SW_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_GK_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

            ' LWF and RWF both read the field WF, so both choices show the same rating and colour.
            Case "LWF"
                Overall = WF
                ' Example: WF = 94 is the top of 90 To 94, so TextBox_LWF_Rating turns Orange; WF
                ' = 95 would give Red.
                Select Case WF
                    Case 0 To 74
                        TextBox_LWF_Rating.BackColor = Color.White
                    Case 75 To 79
                        TextBox_LWF_Rating.BackColor = Color.GreenYellow
                    Case 80 To 89
                        TextBox_LWF_Rating.BackColor = Color.Yellow
                    Case 90 To 94
                        TextBox_LWF_Rating.BackColor = Color.Orange
                    Case 95 To 110
                        TextBox_LWF_Rating.BackColor = Color.Red
                End Select

                ' TextBox_RWF_Rating is greyed even though it reads the same field WF.
                TextBox_CF_Rating.BackColor = Color.Gainsboro
                TextBox_SS_Rating.BackColor = Color.Gainsboro
                TextBox_RWF_Rating.BackColor = Color.Gainsboro
                TextBox_AMF_Rating.BackColor = Color.Gainsboro
                TextBox_LMF_Rating.BackColor = Color.Gainsboro
                TextBox_RMF_Rating.BackColor = Color.Gainsboro
                TextBox_CMF_Rating.BackColor = Color.Gainsboro
                TextBox_DMF_Rating.BackColor = Color.Gainsboro
                TextBox_LB_Rating.BackColor = Color.Gainsboro
                TextBox_RB_Rating.BackColor = Color.Gainsboro
                TextBox_CB_Rating.BackColor = Color.Gainsboro
                TextBox_SW_Rating.BackColor = Color.Gainsboro
                TextBox_GK_Rating.BackColor = Color.Gainsboro

                TextBox_CF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SS_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' The LWF box is bold; the RWF box stays regular.
                TextBox_LWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                TextBox_RWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_AMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_DMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SW_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_GK_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

            ' The RWF branch reads WF, just like LWF, but colours TextBox_RWF_Rating.
            Case "RWF"
                Overall = WF
                ' Example: WF = 0 is the bottom of 0 To 74, so the RWF box turns White. A negative
                ' WF would match nothing and keep the old colour.
                Select Case WF
                    Case 0 To 74
                        TextBox_RWF_Rating.BackColor = Color.White
                    Case 75 To 79
                        TextBox_RWF_Rating.BackColor = Color.GreenYellow
                    Case 80 To 89
                        TextBox_RWF_Rating.BackColor = Color.Yellow
                    Case 90 To 94
                        TextBox_RWF_Rating.BackColor = Color.Orange
                    Case 95 To 110
                        TextBox_RWF_Rating.BackColor = Color.Red
                End Select

                ' Greys the other boxes, including TextBox_LWF_Rating, so a switch from LWF to RWF
                ' clears the earlier colour.
                TextBox_CF_Rating.BackColor = Color.Gainsboro
                TextBox_SS_Rating.BackColor = Color.Gainsboro
                TextBox_LWF_Rating.BackColor = Color.Gainsboro
                TextBox_AMF_Rating.BackColor = Color.Gainsboro
                TextBox_LMF_Rating.BackColor = Color.Gainsboro
                TextBox_RMF_Rating.BackColor = Color.Gainsboro
                TextBox_CMF_Rating.BackColor = Color.Gainsboro
                TextBox_DMF_Rating.BackColor = Color.Gainsboro
                TextBox_LB_Rating.BackColor = Color.Gainsboro
                TextBox_RB_Rating.BackColor = Color.Gainsboro
                TextBox_CB_Rating.BackColor = Color.Gainsboro
                TextBox_SW_Rating.BackColor = Color.Gainsboro
                TextBox_GK_Rating.BackColor = Color.Gainsboro

                TextBox_CF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SS_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' Only the RWF box is bold.
                TextBox_RWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                TextBox_AMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_DMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SW_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_GK_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

            ' The SS text selects TextBox_SS_Rating, and Overall takes SS.
            Case "SS"
                Overall = SS
                ' Example: SS = 78 falls in 75 To 79, so the SS box turns GreenYellow.
                Select Case SS
                    Case 0 To 74
                        TextBox_SS_Rating.BackColor = Color.White
                    Case 75 To 79
                        TextBox_SS_Rating.BackColor = Color.GreenYellow
                    Case 80 To 89
                        TextBox_SS_Rating.BackColor = Color.Yellow
                    Case 90 To 94
                        TextBox_SS_Rating.BackColor = Color.Orange
                    Case 95 To 110
                        TextBox_SS_Rating.BackColor = Color.Red
                End Select

                ' All thirteen boxes except the SS box become Gainsboro.
                TextBox_CF_Rating.BackColor = Color.Gainsboro
                TextBox_LWF_Rating.BackColor = Color.Gainsboro
                TextBox_RWF_Rating.BackColor = Color.Gainsboro
                TextBox_AMF_Rating.BackColor = Color.Gainsboro
                TextBox_LMF_Rating.BackColor = Color.Gainsboro
                TextBox_RMF_Rating.BackColor = Color.Gainsboro
                TextBox_CMF_Rating.BackColor = Color.Gainsboro
                TextBox_DMF_Rating.BackColor = Color.Gainsboro
                TextBox_LB_Rating.BackColor = Color.Gainsboro
                TextBox_RB_Rating.BackColor = Color.Gainsboro
                TextBox_CB_Rating.BackColor = Color.Gainsboro
                TextBox_SW_Rating.BackColor = Color.Gainsboro
                TextBox_GK_Rating.BackColor = Color.Gainsboro

                TextBox_CF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' The SS box gets the bold face.
                TextBox_SS_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                TextBox_LWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_AMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_DMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SW_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_GK_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

            ' The CF text selects TextBox_CF_Rating, and Overall takes CF. This branch also gives
            ' index 0 of the font snapshot its new font, as every branch does.
            Case "CF"
                Overall = CF
                ' Example: CF = 86 falls in 80 To 89, so the CF box turns Yellow.
                Select Case CF
                    Case 0 To 74
                        TextBox_CF_Rating.BackColor = Color.White
                    Case 75 To 79
                        TextBox_CF_Rating.BackColor = Color.GreenYellow
                    Case 80 To 89
                        TextBox_CF_Rating.BackColor = Color.Yellow
                    Case 90 To 94
                        TextBox_CF_Rating.BackColor = Color.Orange
                    Case 95 To 110
                        TextBox_CF_Rating.BackColor = Color.Red
                End Select

                ' Greys every box except TextBox_CF_Rating, which keeps its band colour.
                TextBox_SS_Rating.BackColor = Color.Gainsboro
                TextBox_LWF_Rating.BackColor = Color.Gainsboro
                TextBox_RWF_Rating.BackColor = Color.Gainsboro
                TextBox_AMF_Rating.BackColor = Color.Gainsboro
                TextBox_LMF_Rating.BackColor = Color.Gainsboro
                TextBox_RMF_Rating.BackColor = Color.Gainsboro
                TextBox_CMF_Rating.BackColor = Color.Gainsboro
                TextBox_DMF_Rating.BackColor = Color.Gainsboro
                TextBox_LB_Rating.BackColor = Color.Gainsboro
                TextBox_RB_Rating.BackColor = Color.Gainsboro
                TextBox_CB_Rating.BackColor = Color.Gainsboro
                TextBox_SW_Rating.BackColor = Color.Gainsboro
                TextBox_GK_Rating.BackColor = Color.Gainsboro

                ' The CF box is bold. Its new font object is the one the change test below detects
                ' at index 0.
                TextBox_CF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                TextBox_SS_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RWF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_AMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_DMF_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CB_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SW_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_GK_Rating.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)

        End Select

        ' Fonts replaced by a previous call of this method are released once the boxes no
        ' longer use them. Fonts the boxes had before the first restyle are left alone.
        Dim Polices_Apres As Font() = Polices_Ratings()
        ' Every matched branch replaces the CF box's font, so a difference at index 0 shows that a
        ' branch ran. When no text matched, the snapshots are identical and the whole cleanup is
        ' skipped.
        If Polices_Avant(0) IsNot Polices_Apres(0) Then
            ' On the first restyle the flag is still False, so none of the fonts the boxes started
            ' with are disposed.
            If Polices_Ratings_Creees Then
                ' The loop pairs the old and new font of each box through the shared order of
                ' Polices_Ratings.
                For i As Integer = 0 To Polices_Avant.Length - 1
                    ' Disposes a font only if its box now holds a different one. After a matched
                    ' branch all fourteen differ, so each font made by the previous call is
                    ' released here.
                    If Polices_Avant(i) IsNot Polices_Apres(i) Then Polices_Avant(i).Dispose()
                Next
            End If
            ' Set after the first swap, so every later call knows the fonts it finds were created
            ' by this method.
            Polices_Ratings_Creees = True
        End If

        ' Shows Overall as text. When no branch matched, this is the value left by the last
        ' successful selection.
        LabelControl1.Text = Overall
        ' Uses the same band limits as the boxes, with one difference: 0 to 74 gives Gainsboro
        ' here instead of White. For example, a rating of 70 gives a White box and a grey label,
        ' while 77 makes both GreenYellow.
        Select Case Overall
            Case 0 To 74
                LabelControl1.BackColor = Color.Gainsboro
            Case 75 To 79
                LabelControl1.BackColor = Color.GreenYellow
            Case 80 To 89
                LabelControl1.BackColor = Color.Yellow
            Case 90 To 94
                LabelControl1.BackColor = Color.Orange
            ' Values above 110 or below 0 match no band, so the label keeps its previous
            ' background.
            Case 95 To 110
                LabelControl1.BackColor = Color.Red
        End Select

    End Sub

End Class
