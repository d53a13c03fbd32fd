Imports System.Drawing
Imports System.Windows.Forms
Imports PES2014Lib

Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Highlights the rating box of the position chosen in ComboPosEnreg and shows that rating as
    ''' the overall rating. Afterwards only that box carries a band colour and bold text, while the
    ''' other twelve are Gainsboro and regular. The method only reads the per-position rating
    ''' fields, so they must already hold the current player's values before it is called. It also
    ''' writes the shared Overall field, which other code in the form can see.
    ''' </summary>
    Private Sub Afficher_Couleurs_Ratings()


        'Couleur du rating du poste du joueur et du rating global
        Dim PosEnreg As String = ComboPosEnreg.Text

        ' The position is matched against the combo text exactly as typed or selected. Text that
        ' is none of these abbreviations, including an empty combo, runs no case at all. Overall
        ' then keeps the value left by the previous call, and every rating box keeps its previous
        ' colour and font. The overall box below is still rewritten from that older Overall, so it
        ' can show a rating that belongs to another position.
        Select Case PosEnreg

            ' Every case follows the same four steps in this order. It takes Overall from the
            ' position's rating, band-colours that position's own box, greys the other twelve
            ' boxes, then sets the fonts of all thirteen with only the own box bold. A new
            ' position needs its own case, and its box must be added to the grey and font lists of
            ' every existing case.
            Case "GK"
                ' Overall is taken from the same rating that colours the box below, so the box and
                ' the overall display always agree for a matched position.
                Overall = GK
                ' Bands are inclusive whole numbers: 74 is White, 75 and 79 are GreenYellow, 80
                ' and 89 are Yellow, 90 and 94 are Orange, and 95 up to 110 is Red. A rating below
                ' 0 or above 110 matches no band, so this box keeps whatever colour it had before.
                ' These limits are repeated in every case and in the overall block at the end, so
                ' a change to one band has to be made in all fourteen places.
                Select Case GK
                    ' Select Case tests these ranges from the top and stops at the first match.
                    ' The five ranges do not overlap, so a whole-number GK from 0 to 110 reaches
                    ' exactly one of them. GK = 74 lands here, and GK = 75 skips to the next
                    ' range.
                    Case 0 To 74
                        ' The lowest band is White rather than Gainsboro, so a weak rating on the
                        ' registered position still stands apart from the greyed boxes around it.
                        TextBox_GK_Rating.BackColor = System.Drawing.Color.White
                    ' For example, GK = 77 gives a GreenYellow GK box. Overall is also 77, so the
                    ' overall box below turns GreenYellow as well.
                    Case 75 To 79
                        TextBox_GK_Rating.BackColor = System.Drawing.Color.GreenYellow
                    ' This band is ten points wide, twice the width of the GreenYellow and Orange
                    ' bands. GK = 80 and GK = 89 both give Yellow here and Yellow on the overall
                    ' box.
                    Case 80 To 89
                        TextBox_GK_Rating.BackColor = System.Drawing.Color.Yellow
                    ' GK = 92 gives Orange in both the GK box and the overall box, because the two
                    ' selects use the same 90 To 94 limits.
                    Case 90 To 94
                        TextBox_GK_Rating.BackColor = System.Drawing.Color.Orange
                    ' GK = 99 lands here. Every value from 95 through 110 shares the one Red
                    ' colour, so ratings near the top of the scale look the same.
                    Case 95 To 110
                        TextBox_GK_Rating.BackColor = System.Drawing.Color.Red
                End Select

                ' The position's own box is deliberately left out of this grey list. Adding it
                ' here would overwrite the band colour set just above, because this list runs
                ' after the band select. The other twelve boxes are reset on every call, so a box
                ' that was coloured for a previously registered position loses its band colour.
                TextBox_CF_Rating.BackColor = System.Drawing.Color.Gainsboro
                ' The order of these twelve grey lines does not matter, because each one writes a
                ' different box and none of them reads another box.
                TextBox_SS_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LWF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RWF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_AMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                ' LMF and RMF are greyed together here, unlike their own cases, where one of the
                ' pair keeps its band colour.
                TextBox_LMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_CMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_DMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                ' LB and RB are both greyed in the GK case, even though in their own cases they
                ' read the same SB rating.
                TextBox_LB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RB_Rating.BackColor = System.Drawing.Color.Gainsboro
                ' If the CB case ran on an earlier call, this line is what removes its band colour
                ' from the CB box.
                TextBox_CB_Rating.BackColor = System.Drawing.Color.Gainsboro

                ' All thirteen boxes get a font on every call, the selected box included. This
                ' returns the box that was bold for the previous position to Regular. Family and
                ' size are the same everywhere, and only the style marks the registered position.
                TextBox_CF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' Each font line builds its own new font from the family, size 8 and a style. No
                ' box copies its font from another box.
                TextBox_SS_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LWF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RWF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_AMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' CMF goes back to Regular here, which undoes the bold left by a CMF case run on
                ' an earlier call.
                TextBox_CMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_DMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' CB is the last Regular line in this case because GK, the single bold box, is set
                ' on its own after it.
                TextBox_CB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' Bold is set last here, but order does not matter among the font lines, since
                ' each box is assigned exactly once.
                TextBox_GK_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)

            ' The thirteen case labels are all different, so their order in this select changes
            ' only how the code reads, not which case runs.
            Case "CB"
                ' CB is read directly, and no other position shares it.
                Overall = CB
                ' For example, with CB = 91 this select lands on 90 To 94 and the CB box turns
                ' Orange. After the position select, the overall box shows 91 on Orange too.
                Select Case CB
                    ' With CB = 60 the CB box is White, but the overall box turns Gainsboro. This
                    ' lowest band is the one place where the two colours differ.
                    Case 0 To 74
                        TextBox_CB_Rating.BackColor = System.Drawing.Color.White
                    Case 75 To 79
                        TextBox_CB_Rating.BackColor = System.Drawing.Color.GreenYellow
                    Case 80 To 89
                        TextBox_CB_Rating.BackColor = System.Drawing.Color.Yellow
                    Case 90 To 94
                        TextBox_CB_Rating.BackColor = System.Drawing.Color.Orange
                    ' CB = 95 is the first Red value, so both the CB box and the overall box turn
                    ' Red at that rating.
                    Case 95 To 110
                        TextBox_CB_Rating.BackColor = System.Drawing.Color.Red
                End Select

                ' In this case CB is the box left out of the list. GK moves in at the end, because
                ' here it is one of the twelve boxes to grey.
                TextBox_CF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_SS_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LWF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RWF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_AMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_CMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_DMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RB_Rating.BackColor = System.Drawing.Color.Gainsboro
                ' GK is greyed here, so switching the combo from GK to CB turns the GK box
                ' Gainsboro and undoes the band colour the GK case gave it.
                TextBox_GK_Rating.BackColor = System.Drawing.Color.Gainsboro

                ' The font block again covers all thirteen boxes, so the bold mark can only be on
                ' CB once this case finishes.
                TextBox_CF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SS_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LWF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RWF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_AMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_DMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' In this case the bold line stays in its usual place in the list instead of being
                ' moved to the end as in the GK case.
                TextBox_CB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                ' GK goes back to Regular, which clears the bold a GK case may have set on an
                ' earlier call.
                TextBox_GK_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)

            ' LB and RB both read the SB rating, so for the same player either position gives the
            ' same Overall. Only the choice of box to colour and bold differs. For example, with
            ' SB = 82 and position LB, the LB box turns Yellow and bold, RB is greyed and regular,
            ' and Overall shows 82 on Yellow.
            Case "LB"
                ' The LB box shows the shared SB rating, so nothing in this case reads a separate
                ' left-back value.
                Overall = SB
                ' SB = 74 keeps the LB box White while the overall box turns Gainsboro. SB = 75
                ' makes both of them GreenYellow.
                Select Case SB
                    Case 0 To 74
                        TextBox_LB_Rating.BackColor = System.Drawing.Color.White
                    Case 75 To 79
                        TextBox_LB_Rating.BackColor = System.Drawing.Color.GreenYellow
                    Case 80 To 89
                        ' SB = 88 gives a Yellow LB box, and the overall box shows 88 on the same
                        ' Yellow.
                        TextBox_LB_Rating.BackColor = System.Drawing.Color.Yellow
                    Case 90 To 94
                        TextBox_LB_Rating.BackColor = System.Drawing.Color.Orange
                    Case 95 To 110
                        ' SB = 100 lands here and turns the LB box Red. The overall box also turns
                        ' Red, because it reads the same SB through Overall.
                        TextBox_LB_Rating.BackColor = System.Drawing.Color.Red
                End Select

                ' RB is in this grey list, so the LB and RB boxes are never highlighted at the
                ' same time, even though they show the same SB rating.
                TextBox_CF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_SS_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LWF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RWF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_AMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_CMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_DMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                ' This greys the RB box, which removes any band colour an RB case set on an
                ' earlier call.
                TextBox_RB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_CB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_GK_Rating.BackColor = System.Drawing.Color.Gainsboro

                TextBox_CF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SS_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LWF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RWF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_AMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_DMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' LB is bold in its place in the list, between DMF and RB, and every other line in
                ' the block is Regular.
                TextBox_LB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                ' RB goes back to Regular here, so switching from RB to LB moves the bold mark
                ' across rather than leaving both boxes bold.
                TextBox_RB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_GK_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)

            ' This reads the same SB value as LB. Here the RB box is coloured and bold, and LB is
            ' greyed with the rest.
            Case "RB"
                ' Overall comes from SB, as in the LB case. Switching the combo from LB to RB
                ' leaves the overall text and colour unchanged, and only the highlighted box
                ' moves.
                Overall = SB
                ' SB = 93 lands in the Orange band, so the RB box and the overall box both turn
                ' Orange.
                Select Case SB
                    Case 0 To 74
                        TextBox_RB_Rating.BackColor = System.Drawing.Color.White
                    Case 75 To 79
                        TextBox_RB_Rating.BackColor = System.Drawing.Color.GreenYellow
                    Case 80 To 89
                        TextBox_RB_Rating.BackColor = System.Drawing.Color.Yellow
                    Case 90 To 94
                        TextBox_RB_Rating.BackColor = System.Drawing.Color.Orange
                    Case 95 To 110
                        TextBox_RB_Rating.BackColor = System.Drawing.Color.Red
                End Select

                ' This grey list matches the LB case except that LB takes the place RB held there.
                TextBox_CF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_SS_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LWF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RWF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_AMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_CMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_DMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                ' This greys the LB box, which undoes the colour the LB case gave it when the
                ' combo last showed LB.
                TextBox_LB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_CB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_GK_Rating.BackColor = System.Drawing.Color.Gainsboro

                TextBox_CF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SS_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LWF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RWF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_AMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_DMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' RB is the only bold box in this case. LB, just above, is Regular, so the partner
                ' side never keeps its bold.
                TextBox_RB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                TextBox_CB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_GK_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)

            ' DMF maps to its own DMF rating, so this case touches no other position's value.
            Case "DMF"
                ' DMF is read directly, and no other position shares it.
                Overall = DMF
                ' For example, DMF = 86 gives a Yellow DMF box, and Overall becomes 86, which the
                ' overall box also shows on Yellow.
                Select Case DMF
                    Case 0 To 74
                        ' DMF = 0 still lands in the lowest band, so even a zero rating paints the
                        ' DMF box White rather than leaving its old colour.
                        TextBox_DMF_Rating.BackColor = System.Drawing.Color.White
                    Case 75 To 79
                        TextBox_DMF_Rating.BackColor = System.Drawing.Color.GreenYellow
                    Case 80 To 89
                        TextBox_DMF_Rating.BackColor = System.Drawing.Color.Yellow
                    Case 90 To 94
                        TextBox_DMF_Rating.BackColor = System.Drawing.Color.Orange
                    Case 95 To 110
                        TextBox_DMF_Rating.BackColor = System.Drawing.Color.Red
                End Select

                ' The DMF box is missing from this list. CMF stays in it, so the two central
                ' midfield boxes are never coloured together.
                TextBox_CF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_SS_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LWF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RWF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_AMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_CMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_CB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_GK_Rating.BackColor = System.Drawing.Color.Gainsboro

                TextBox_CF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SS_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LWF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RWF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_AMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' DMF is bold, and CMF, set just above, is Regular, which clears a bold left by a
                ' CMF case.
                TextBox_DMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                TextBox_LB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_GK_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)

            ' CMF reads its own CMF rating, the same way DMF does in the case above.
            Case "CMF"
                ' CMF is read directly, and no other position shares it.
                Overall = CMF
                ' For example, CMF = 70 gives a White CMF box, but the overall box turns Gainsboro
                ' for the same 70, because the two lowest bands use different colours.
                Select Case CMF
                    Case 0 To 74
                        TextBox_CMF_Rating.BackColor = System.Drawing.Color.White
                    Case 75 To 79
                        TextBox_CMF_Rating.BackColor = System.Drawing.Color.GreenYellow
                    ' CMF = 80 is the lowest Yellow value. At CMF = 79 the box and the overall box
                    ' are still GreenYellow.
                    Case 80 To 89
                        TextBox_CMF_Rating.BackColor = System.Drawing.Color.Yellow
                    Case 90 To 94
                        TextBox_CMF_Rating.BackColor = System.Drawing.Color.Orange
                    Case 95 To 110
                        TextBox_CMF_Rating.BackColor = System.Drawing.Color.Red
                End Select

                TextBox_CF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_SS_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LWF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RWF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_AMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                ' DMF is greyed here, which removes the colour a DMF case left on an earlier call.
                TextBox_DMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_CB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_GK_Rating.BackColor = System.Drawing.Color.Gainsboro

                TextBox_CF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SS_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LWF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RWF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_AMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' Only the CMF line in this block is Bold, and the twelve other boxes are set to
                ' Regular.
                TextBox_CMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                TextBox_DMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_GK_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)

            ' LMF reads the shared SMF rating, so its Overall is the same as the RMF case would
            ' give for the same player.
            Case "LMF"
                ' LMF and RMF share the SMF rating, so both give the same Overall. Only the
                ' highlighted box differs.
                Overall = SMF
                ' SMF = 79 is the top of GreenYellow, so the LMF box and the overall box are
                ' GreenYellow. SMF = 80 would turn both Yellow.
                Select Case SMF
                    Case 0 To 74
                        TextBox_LMF_Rating.BackColor = System.Drawing.Color.White
                    Case 75 To 79
                        TextBox_LMF_Rating.BackColor = System.Drawing.Color.GreenYellow
                    Case 80 To 89
                        TextBox_LMF_Rating.BackColor = System.Drawing.Color.Yellow
                    Case 90 To 94
                        TextBox_LMF_Rating.BackColor = System.Drawing.Color.Orange
                    Case 95 To 110
                        TextBox_LMF_Rating.BackColor = System.Drawing.Color.Red
                End Select

                TextBox_CF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_SS_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LWF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RWF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_AMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                ' RMF is greyed here, so only one side of the shared SMF rating carries a band
                ' colour at a time.
                TextBox_RMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_CMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_DMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_CB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_GK_Rating.BackColor = System.Drawing.Color.Gainsboro

                TextBox_CF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SS_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LWF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RWF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_AMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' LMF is bold in its usual list place, and RMF just below it is Regular.
                TextBox_LMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                TextBox_RMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_DMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_GK_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)

            ' Switching the combo between LMF and RMF keeps Overall at the same SMF value, so only
            ' the highlight moves between the two boxes.
            Case "RMF"
                ' This reads the same SMF value as LMF. Here RMF is coloured and bold, and LMF is
                ' greyed.
                Overall = SMF
                ' SMF = 90 is the first Orange value, and it gives an Orange RMF box and an Orange
                ' overall box.
                Select Case SMF
                    Case 0 To 74
                        TextBox_RMF_Rating.BackColor = System.Drawing.Color.White
                    Case 75 To 79
                        TextBox_RMF_Rating.BackColor = System.Drawing.Color.GreenYellow
                    Case 80 To 89
                        TextBox_RMF_Rating.BackColor = System.Drawing.Color.Yellow
                    Case 90 To 94
                        TextBox_RMF_Rating.BackColor = System.Drawing.Color.Orange
                    Case 95 To 110
                        TextBox_RMF_Rating.BackColor = System.Drawing.Color.Red
                End Select

                TextBox_CF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_SS_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LWF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RWF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_AMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                ' LMF is greyed here, which undoes the colour the LMF case gave it.
                TextBox_LMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_CMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_DMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_CB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_GK_Rating.BackColor = System.Drawing.Color.Gainsboro

                TextBox_CF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SS_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LWF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RWF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_AMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' RMF is bold, and LMF, the line above, returns to Regular.
                TextBox_RMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                TextBox_CMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_DMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_GK_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)

            ' AMF reads its own AMF rating, and no other case reads it.
            Case "AMF"
                ' AMF is read directly, and no other position shares it.
                Overall = AMF
                ' For example, AMF = 96 lands in 95 To 110, so the AMF box and the overall box
                ' both turn Red.
                Select Case AMF
                    Case 0 To 74
                        TextBox_AMF_Rating.BackColor = System.Drawing.Color.White
                    Case 75 To 79
                        TextBox_AMF_Rating.BackColor = System.Drawing.Color.GreenYellow
                    Case 80 To 89
                        TextBox_AMF_Rating.BackColor = System.Drawing.Color.Yellow
                    Case 90 To 94
                        ' AMF = 94 is the top of Orange. One point more moves the box into the Red
                        ' band.
                        TextBox_AMF_Rating.BackColor = System.Drawing.Color.Orange
                    Case 95 To 110
                        TextBox_AMF_Rating.BackColor = System.Drawing.Color.Red
                End Select

                ' The AMF box is left out here, so the list goes from RWF straight to LMF.
                TextBox_CF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_SS_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LWF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RWF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_CMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_DMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_CB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_GK_Rating.BackColor = System.Drawing.Color.Gainsboro

                TextBox_CF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SS_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LWF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RWF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' AMF is the single bold box. The forward boxes above it and the midfield boxes
                ' below it are all Regular.
                TextBox_AMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                TextBox_LMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_DMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_GK_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)

            ' LWF reads the shared WF rating, so Overall for LWF and RWF is the same for the same
            ' player.
            Case "LWF"
                ' LWF and RWF share the WF rating, so both give the same Overall. Only the
                ' highlighted box differs.
                Overall = WF
                ' WF = 90 gives an Orange LWF box, and Overall 90 shows Orange on the overall box.
                Select Case WF
                    Case 0 To 74
                        TextBox_LWF_Rating.BackColor = System.Drawing.Color.White
                    Case 75 To 79
                        TextBox_LWF_Rating.BackColor = System.Drawing.Color.GreenYellow
                    Case 80 To 89
                        TextBox_LWF_Rating.BackColor = System.Drawing.Color.Yellow
                    Case 90 To 94
                        TextBox_LWF_Rating.BackColor = System.Drawing.Color.Orange
                    Case 95 To 110
                        TextBox_LWF_Rating.BackColor = System.Drawing.Color.Red
                End Select

                TextBox_CF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_SS_Rating.BackColor = System.Drawing.Color.Gainsboro
                ' RWF is greyed here, so the two wide forward boxes are never coloured at the same
                ' time.
                TextBox_RWF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_AMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_CMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_DMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_CB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_GK_Rating.BackColor = System.Drawing.Color.Gainsboro

                TextBox_CF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SS_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' LWF is bold, and RWF on the next line is Regular, which clears any bold from an
                ' RWF case.
                TextBox_LWF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                TextBox_RWF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_AMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_DMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_GK_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)

            ' RWF shows WF as well, so moving the combo from LWF to RWF changes no Overall value.
            Case "RWF"
                ' This reads the same WF value as LWF. Here RWF is coloured and bold, and LWF is
                ' greyed.
                Overall = WF
                ' WF = 76 gives a GreenYellow RWF box and a GreenYellow overall box.
                Select Case WF
                    Case 0 To 74
                        TextBox_RWF_Rating.BackColor = System.Drawing.Color.White
                    Case 75 To 79
                        TextBox_RWF_Rating.BackColor = System.Drawing.Color.GreenYellow
                    Case 80 To 89
                        TextBox_RWF_Rating.BackColor = System.Drawing.Color.Yellow
                    Case 90 To 94
                        TextBox_RWF_Rating.BackColor = System.Drawing.Color.Orange
                    Case 95 To 110
                        TextBox_RWF_Rating.BackColor = System.Drawing.Color.Red
                End Select

                TextBox_CF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_SS_Rating.BackColor = System.Drawing.Color.Gainsboro
                ' LWF is greyed here, which removes the colour the LWF case gave it on an earlier
                ' call.
                TextBox_LWF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_AMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_CMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_DMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_CB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_GK_Rating.BackColor = System.Drawing.Color.Gainsboro

                TextBox_CF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_SS_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LWF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' RWF is the one bold box. LWF on the line above is Regular.
                TextBox_RWF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                TextBox_AMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_DMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_GK_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)

            ' SS reads its own SS rating, in the same way as CF in the case below.
            Case "SS"
                ' SS has its own rating, and no other position shares it.
                Overall = SS
                ' For example, SS = 0 paints the SS box White and the overall box Gainsboro,
                ' because 0 sits inside the lowest band of both selects.
                Select Case SS
                    Case 0 To 74
                        TextBox_SS_Rating.BackColor = System.Drawing.Color.White
                    Case 75 To 79
                        TextBox_SS_Rating.BackColor = System.Drawing.Color.GreenYellow
                    Case 80 To 89
                        TextBox_SS_Rating.BackColor = System.Drawing.Color.Yellow
                    Case 90 To 94
                        TextBox_SS_Rating.BackColor = System.Drawing.Color.Orange
                    Case 95 To 110
                        ' SS = 110 is the highest value that still turns the SS box Red.
                        TextBox_SS_Rating.BackColor = System.Drawing.Color.Red
                End Select

                ' SS is missing from this list, so the grey order goes from CF straight to LWF.
                TextBox_CF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LWF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RWF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_AMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_CMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_DMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_CB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_GK_Rating.BackColor = System.Drawing.Color.Gainsboro

                TextBox_CF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' SS is bold in its usual place, second in the list, and CF above it is Regular.
                TextBox_SS_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                TextBox_LWF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RWF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_AMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_DMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_GK_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)

            ' CF reads its own CF rating, and no other case reads CF.
            Case "CF"
                ' CF has its own rating. In this case CF is the box left out of the grey list,
                ' unlike every other case, where CF is greyed first.
                Overall = CF
                ' For example, CF = 88 gives a Yellow CF box, and the overall box shows 88 on
                ' Yellow.
                Select Case CF
                    Case 0 To 74
                        ' CF = 74 is the last White value for this box, and the same 74 gives a
                        ' Gainsboro overall box.
                        TextBox_CF_Rating.BackColor = System.Drawing.Color.White
                    Case 75 To 79
                        TextBox_CF_Rating.BackColor = System.Drawing.Color.GreenYellow
                    Case 80 To 89
                        TextBox_CF_Rating.BackColor = System.Drawing.Color.Yellow
                    Case 90 To 94
                        TextBox_CF_Rating.BackColor = System.Drawing.Color.Orange
                    Case 95 To 110
                        TextBox_CF_Rating.BackColor = System.Drawing.Color.Red
                End Select

                ' With CF left out, this list starts at SS, the box that comes second in every
                ' other case.
                TextBox_SS_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LWF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RWF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_AMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_CMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_DMF_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_LB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_RB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_CB_Rating.BackColor = System.Drawing.Color.Gainsboro
                TextBox_GK_Rating.BackColor = System.Drawing.Color.Gainsboro

                ' In this case the bold line is the first font line, because CF comes first in the
                ' usual font order.
                TextBox_CF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)
                TextBox_SS_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LWF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RWF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_AMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_DMF_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_LB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_RB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                TextBox_CB_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                ' GK is Regular here, which clears any bold left from a GK case on an earlier
                ' call.
                TextBox_GK_Rating.Font = New Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)


        End Select

        ' The text is written after the position select, so it reflects the case just taken. If no
        ' case matched, it shows the value kept from the earlier call. Text and colour below both
        ' come from this same Overall, so they cannot disagree.
        TextBox_Overall_Rating.Text = CStr(Overall)

        ' These are the same bands as the position box, except that 0 to 74 gives Gainsboro here
        ' instead of White. For example, Overall 94 shows Orange and 95 shows Red. A value outside
        ' 0 to 110 matches no band, so the overall box keeps the colour from the previous call.
        Select Case Overall
            ' For example, Overall = 74 from any position leaves the overall box Gainsboro, the
            ' same colour as the twelve greyed position boxes.
            Case 0 To 74
                TextBox_Overall_Rating.BackColor = System.Drawing.Color.Gainsboro
            ' Overall = 75 is the first value that gives the overall box a colour different from
            ' the greyed boxes.
            Case 75 To 79
                TextBox_Overall_Rating.BackColor = System.Drawing.Color.GreenYellow
            ' Overall = 85 gives Yellow here, matching the Yellow that the same rating gave the
            ' registered position's box.
            Case 80 To 89
                TextBox_Overall_Rating.BackColor = System.Drawing.Color.Yellow
            ' Overall = 90 turns the overall box Orange, as it did for the position box in the
            ' case that set it.
            Case 90 To 94
                TextBox_Overall_Rating.BackColor = System.Drawing.Color.Orange
            ' Overall = 110 is the highest value that turns the overall box Red, and 95 is the
            ' lowest.
            Case 95 To 110
                TextBox_Overall_Rating.BackColor = System.Drawing.Color.Red
        End Select

    End Sub

End Class
