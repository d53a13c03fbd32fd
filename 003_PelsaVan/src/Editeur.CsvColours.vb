Imports PESDATA
Imports PESTools

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended


    ''' <summary>
    ''' Colours Label740 to Label765 by the number each one shows: 95 to 99 red, 90 to 94 orange, 80
    ''' to 89 yellow, 75 to 79 green-yellow, and every other value white. It reads the labels' Text,
    ''' not the underlying data. Call it only after the values have been written to the labels, or
    ''' the colours will match the previous values.
    ''' </summary>
    Private Sub AffichageCouleurTextboxCSV()

        ' CInt parses the text with the current culture and rounds to a whole number, with halves
        ' going to the even neighbour. So "94.6" becomes 95 and turns red, while "94.5" becomes 94
        ' and stays orange. Text that cannot be converted to a number throws InvalidCastException
        ' out of the method.
        If CInt(Label765.Text) > 94 And CInt(Label765.Text) < 100 Then

            ' The bound of 100 is exclusive, so 100 or anything higher fails every band and ends
            ' up white, not red.
            Label765.BackColor = Color.Red

        ElseIf CInt(Label765.Text) < 95 And CInt(Label765.Text) > 89 Then

            ' Each ElseIf states both of its bounds, so the bands 95–99, 90–94, 80–89 and 75–79
            ' never overlap, and reordering the branches would not change any colour. Moving a
            ' threshold means editing the band it ends and the band it starts.
            Label765.BackColor = Color.Orange

        ElseIf CInt(Label765.Text) < 90 And CInt(Label765.Text) > 79 Then

            ' 80 and 89 are both yellow. 79 drops to the next band.
            Label765.BackColor = Color.Yellow

        ElseIf CInt(Label765.Text) < 80 And CInt(Label765.Text) > 74 Then

            ' 75 is the lowest coloured value. 74 and below go to white.
            Label765.BackColor = Color.GreenYellow

        Else
            ' White is set explicitly because BackColor keeps its value between calls. Without
            ' this branch, a label that went from 96 to 60 would stay red. Zero and negative
            ' values also land here.
            Label765.BackColor = Color.White

        End If


        ' Same banding as Label765. And evaluates both operands, so every comparison parses the
        ' text again, and a value CInt cannot convert throws at the first test whichever band it
        ' would have matched. The blocks run from Label765 down to Label740, so an exception here
        ' leaves Label764 and every label after it with its previous colour.
        If CInt(Label764.Text) > 94 And CInt(Label764.Text) < 100 Then

            ' Reaching this line costs two parses of Label764.Text. Because And never
            ' short-circuits, each label costs two parses when red, four when orange, six when
            ' yellow and eight when green-yellow or white.
            Label764.BackColor = Color.Red

        ElseIf CInt(Label764.Text) < 95 And CInt(Label764.Text) > 89 Then

            ' For "92", the red test fails on 92 > 94, then 92 < 95 and 92 > 89 both hold, so this
            ' branch sets orange after four parses.
            Label764.BackColor = Color.Orange

        ElseIf CInt(Label764.Text) < 90 And CInt(Label764.Text) > 79 Then

            ' Rounding can push a value across a band edge. "89.5" rounds to 90, the even
            ' neighbour, and turns orange, while "88.5" rounds to 88 and lands here in yellow.
            Label764.BackColor = Color.Yellow

        ElseIf CInt(Label764.Text) < 80 And CInt(Label764.Text) > 74 Then

            ' The same rounding applies at the bottom edge. "74.6" becomes 75 and turns
            ' green-yellow, while "74.5" becomes 74, fails this test and falls through to white.
            Label764.BackColor = Color.GreenYellow

        Else
            ' Only numbers that fit in an Integer reach this branch. A value beyond that range,
            ' such as "3000000000", makes CInt throw OverflowException instead of turning white,
            ' and every block after it is skipped.
            Label764.BackColor = Color.White

        End If


        If CInt(Label763.Text) > 94 And CInt(Label763.Text) < 100 Then

            ' How the text is read depends on the current culture. Under a culture whose decimal
            ' separator is a comma, "95,2" parses as 95.2, rounds to 95 and turns red here.
            Label763.BackColor = Color.Red

        ElseIf CInt(Label763.Text) < 95 And CInt(Label763.Text) > 89 Then

            Label763.BackColor = Color.Orange

        ElseIf CInt(Label763.Text) < 90 And CInt(Label763.Text) > 79 Then

            ' For "80", the red test fails, and the orange test passes 80 < 95 but fails 80 > 89.
            ' The yellow test is then reached, and its lower bound of 79 lets 80 in.
            Label763.BackColor = Color.Yellow

        ElseIf CInt(Label763.Text) < 80 And CInt(Label763.Text) > 74 Then

            Label763.BackColor = Color.GreenYellow

        Else
            ' For "100", every band fails on its upper side: 100 < 100, 100 < 95, 100 < 90 and 100
            ' < 80 are all false, so this branch runs.
            Label763.BackColor = Color.White

        End If

        If CInt(Label762.Text) > 94 And CInt(Label762.Text) < 100 Then

            ' Each block reads only its own label's Text and writes only that label's BackColor,
            ' so one label's colour never depends on the value shown by another.
            Label762.BackColor = Color.Red

        ElseIf CInt(Label762.Text) < 95 And CInt(Label762.Text) > 89 Then

            Label762.BackColor = Color.Orange

        ElseIf CInt(Label762.Text) < 90 And CInt(Label762.Text) > 79 Then

            ' For "85", the first test fails on 85 > 94 and the second on 85 > 89. Then 85 < 90
            ' and 85 > 79 both hold, giving yellow.
            Label762.BackColor = Color.Yellow

        ElseIf CInt(Label762.Text) < 80 And CInt(Label762.Text) > 74 Then

            Label762.BackColor = Color.GreenYellow

        Else
            ' For "-3", every branch's lower bound fails, so the value drops through all four
            ' tests to white after eight parses.
            Label762.BackColor = Color.White

        End If

        If CInt(Label761.Text) > 94 And CInt(Label761.Text) < 100 Then

            ' Only BackColor changes and Text is never rewritten. A label showing "94.6" keeps
            ' that text while its background follows the rounded value of 95.
            Label761.BackColor = Color.Red

        ElseIf CInt(Label761.Text) < 95 And CInt(Label761.Text) > 89 Then

            Label761.BackColor = Color.Orange

        ElseIf CInt(Label761.Text) < 90 And CInt(Label761.Text) > 79 Then

            Label761.BackColor = Color.Yellow

        ElseIf CInt(Label761.Text) < 80 And CInt(Label761.Text) > 74 Then

            ' For "77", the red, orange and yellow tests fail on their lower bounds of 94, 89 and
            ' 79. Then 77 < 80 and 77 > 74 both hold.
            Label761.BackColor = Color.GreenYellow

        Else
            Label761.BackColor = Color.White

        End If


        If CInt(Label760.Text) > 94 And CInt(Label760.Text) < 100 Then

            ' "99.4" rounds to 99 and stays red. "99.5" rounds to 100, the even neighbour, and
            ' goes white because the upper bound of 100 is exclusive.
            Label760.BackColor = Color.Red

        ElseIf CInt(Label760.Text) < 95 And CInt(Label760.Text) > 89 Then

            Label760.BackColor = Color.Orange

        ElseIf CInt(Label760.Text) < 90 And CInt(Label760.Text) > 79 Then

            Label760.BackColor = Color.Yellow

        ElseIf CInt(Label760.Text) < 80 And CInt(Label760.Text) > 74 Then

            Label760.BackColor = Color.GreenYellow

        Else
            Label760.BackColor = Color.White

        End If

        If CInt(Label759.Text) > 94 And CInt(Label759.Text) < 100 Then

            ' 95 is the lowest whole value that reaches red, since both 95 > 94 and 95 < 100 hold.
            Label759.BackColor = Color.Red

        ElseIf CInt(Label759.Text) < 95 And CInt(Label759.Text) > 89 Then

            Label759.BackColor = Color.Orange

        ElseIf CInt(Label759.Text) < 90 And CInt(Label759.Text) > 79 Then

            Label759.BackColor = Color.Yellow

        ElseIf CInt(Label759.Text) < 80 And CInt(Label759.Text) > 74 Then

            Label759.BackColor = Color.GreenYellow

        Else
            ' "0", "-0.4" and "0.4" all round to 0 and end here, because the lower bound of every
            ' band is above zero.
            Label759.BackColor = Color.White

        End If


        If CInt(Label758.Text) > 94 And CInt(Label758.Text) < 100 Then

            ' Red, orange and green-yellow each span five whole values, while yellow spans ten,
            ' from 80 to 89. So ten of the twenty-five coloured values share this colour.
            Label758.BackColor = Color.Red

        ElseIf CInt(Label758.Text) < 95 And CInt(Label758.Text) > 89 Then

            Label758.BackColor = Color.Orange

        ElseIf CInt(Label758.Text) < 90 And CInt(Label758.Text) > 79 Then

            Label758.BackColor = Color.Yellow

        ElseIf CInt(Label758.Text) < 80 And CInt(Label758.Text) > 74 Then

            Label758.BackColor = Color.GreenYellow

        Else
            Label758.BackColor = Color.White

        End If


        If CInt(Label757.Text) > 94 And CInt(Label757.Text) < 100 Then

            Label757.BackColor = Color.Red

        ElseIf CInt(Label757.Text) < 95 And CInt(Label757.Text) > 89 Then

            ' 90 is the lowest orange value: it fails 90 > 94, then passes both 90 < 95 and 90 >
            ' 89.
            Label757.BackColor = Color.Orange

        ElseIf CInt(Label757.Text) < 90 And CInt(Label757.Text) > 79 Then

            Label757.BackColor = Color.Yellow

        ElseIf CInt(Label757.Text) < 80 And CInt(Label757.Text) > 74 Then

            Label757.BackColor = Color.GreenYellow

        Else
            ' A label that is reset to white here returns to a band colour on a later call once
            ' its text reads 75 to 99. The result depends only on the text at the moment of the
            ' call.
            Label757.BackColor = Color.White

        End If


        If CInt(Label756.Text) > 94 And CInt(Label756.Text) < 100 Then

            Label756.BackColor = Color.Red

        ElseIf CInt(Label756.Text) < 95 And CInt(Label756.Text) > 89 Then

            Label756.BackColor = Color.Orange

        ElseIf CInt(Label756.Text) < 90 And CInt(Label756.Text) > 79 Then

            Label756.BackColor = Color.Yellow

        ElseIf CInt(Label756.Text) < 80 And CInt(Label756.Text) > 74 Then

            Label756.BackColor = Color.GreenYellow

        Else
            ' The method keeps no state of its own between calls. Calling it twice with unchanged
            ' label text gives the same colours both times.
            Label756.BackColor = Color.White

        End If

        If CInt(Label755.Text) > 94 And CInt(Label755.Text) < 100 Then

            Label755.BackColor = Color.Red

        ElseIf CInt(Label755.Text) < 95 And CInt(Label755.Text) > 89 Then

            Label755.BackColor = Color.Orange

        ElseIf CInt(Label755.Text) < 90 And CInt(Label755.Text) > 79 Then

            Label755.BackColor = Color.Yellow

        ElseIf CInt(Label755.Text) < 80 And CInt(Label755.Text) > 74 Then

            Label755.BackColor = Color.GreenYellow

        Else
            Label755.BackColor = Color.White

        End If

        If CInt(Label754.Text) > 94 And CInt(Label754.Text) < 100 Then

            Label754.BackColor = Color.Red

        ElseIf CInt(Label754.Text) < 95 And CInt(Label754.Text) > 89 Then

            Label754.BackColor = Color.Orange

        ElseIf CInt(Label754.Text) < 90 And CInt(Label754.Text) > 79 Then

            Label754.BackColor = Color.Yellow

        ElseIf CInt(Label754.Text) < 80 And CInt(Label754.Text) > 74 Then

            Label754.BackColor = Color.GreenYellow

        Else
            Label754.BackColor = Color.White

        End If

        If CInt(Label753.Text) > 94 And CInt(Label753.Text) < 100 Then

            Label753.BackColor = Color.Red

        ElseIf CInt(Label753.Text) < 95 And CInt(Label753.Text) > 89 Then

            Label753.BackColor = Color.Orange

        ElseIf CInt(Label753.Text) < 90 And CInt(Label753.Text) > 79 Then

            Label753.BackColor = Color.Yellow

        ElseIf CInt(Label753.Text) < 80 And CInt(Label753.Text) > 74 Then

            Label753.BackColor = Color.GreenYellow

        Else
            Label753.BackColor = Color.White

        End If

        If CInt(Label752.Text) > 94 And CInt(Label752.Text) < 100 Then

            Label752.BackColor = Color.Red

        ElseIf CInt(Label752.Text) < 95 And CInt(Label752.Text) > 89 Then

            Label752.BackColor = Color.Orange

        ElseIf CInt(Label752.Text) < 90 And CInt(Label752.Text) > 79 Then

            Label752.BackColor = Color.Yellow

        ElseIf CInt(Label752.Text) < 80 And CInt(Label752.Text) > 74 Then

            Label752.BackColor = Color.GreenYellow

        Else
            Label752.BackColor = Color.White

        End If


        If CInt(Label751.Text) > 94 And CInt(Label751.Text) < 100 Then

            Label751.BackColor = Color.Red

        ElseIf CInt(Label751.Text) < 95 And CInt(Label751.Text) > 89 Then

            ' 94 is the highest orange value: 94 > 94 fails the red test, then 94 < 95 and 94 > 89
            ' both hold.
            Label751.BackColor = Color.Orange

        ElseIf CInt(Label751.Text) < 90 And CInt(Label751.Text) > 79 Then

            Label751.BackColor = Color.Yellow

        ElseIf CInt(Label751.Text) < 80 And CInt(Label751.Text) > 74 Then

            Label751.BackColor = Color.GreenYellow

        Else
            Label751.BackColor = Color.White

        End If

        If CInt(Label750.Text) > 94 And CInt(Label750.Text) < 100 Then

            Label750.BackColor = Color.Red

        ElseIf CInt(Label750.Text) < 95 And CInt(Label750.Text) > 89 Then

            Label750.BackColor = Color.Orange

        ElseIf CInt(Label750.Text) < 90 And CInt(Label750.Text) > 79 Then

            Label750.BackColor = Color.Yellow

        ElseIf CInt(Label750.Text) < 80 And CInt(Label750.Text) > 74 Then

            Label750.BackColor = Color.GreenYellow

        Else
            Label750.BackColor = Color.White

        End If

        If CInt(Label749.Text) > 94 And CInt(Label749.Text) < 100 Then

            Label749.BackColor = Color.Red

        ElseIf CInt(Label749.Text) < 95 And CInt(Label749.Text) > 89 Then

            Label749.BackColor = Color.Orange

        ElseIf CInt(Label749.Text) < 90 And CInt(Label749.Text) > 79 Then

            Label749.BackColor = Color.Yellow

        ElseIf CInt(Label749.Text) < 80 And CInt(Label749.Text) > 74 Then

            Label749.BackColor = Color.GreenYellow

        Else
            Label749.BackColor = Color.White

        End If

        If CInt(Label748.Text) > 94 And CInt(Label748.Text) < 100 Then

            Label748.BackColor = Color.Red

        ElseIf CInt(Label748.Text) < 95 And CInt(Label748.Text) > 89 Then

            Label748.BackColor = Color.Orange

        ElseIf CInt(Label748.Text) < 90 And CInt(Label748.Text) > 79 Then

            Label748.BackColor = Color.Yellow

        ElseIf CInt(Label748.Text) < 80 And CInt(Label748.Text) > 74 Then

            Label748.BackColor = Color.GreenYellow

        Else
            Label748.BackColor = Color.White

        End If


        If CInt(Label747.Text) > 94 And CInt(Label747.Text) < 100 Then

            ' Each block repeats its own literal bounds. Moving a band edge means changing it in
            ' all twenty-six blocks, and any block left with the old bounds colours its label
            ' differently from the rest.
            Label747.BackColor = Color.Red

        ElseIf CInt(Label747.Text) < 95 And CInt(Label747.Text) > 89 Then

            Label747.BackColor = Color.Orange

        ElseIf CInt(Label747.Text) < 90 And CInt(Label747.Text) > 79 Then

            Label747.BackColor = Color.Yellow

        ElseIf CInt(Label747.Text) < 80 And CInt(Label747.Text) > 74 Then

            Label747.BackColor = Color.GreenYellow

        Else
            Label747.BackColor = Color.White

        End If

        If CInt(Label746.Text) > 94 And CInt(Label746.Text) < 100 Then

            Label746.BackColor = Color.Red

        ElseIf CInt(Label746.Text) < 95 And CInt(Label746.Text) > 89 Then

            Label746.BackColor = Color.Orange

        ElseIf CInt(Label746.Text) < 90 And CInt(Label746.Text) > 79 Then

            Label746.BackColor = Color.Yellow

        ElseIf CInt(Label746.Text) < 80 And CInt(Label746.Text) > 74 Then

            Label746.BackColor = Color.GreenYellow

        Else
            Label746.BackColor = Color.White

        End If


        If CInt(Label745.Text) > 94 And CInt(Label745.Text) < 100 Then

            Label745.BackColor = Color.Red

        ElseIf CInt(Label745.Text) < 95 And CInt(Label745.Text) > 89 Then

            Label745.BackColor = Color.Orange

        ElseIf CInt(Label745.Text) < 90 And CInt(Label745.Text) > 79 Then

            Label745.BackColor = Color.Yellow

        ElseIf CInt(Label745.Text) < 80 And CInt(Label745.Text) > 74 Then

            Label745.BackColor = Color.GreenYellow

        Else
            Label745.BackColor = Color.White

        End If

        If CInt(Label744.Text) > 94 And CInt(Label744.Text) < 100 Then

            Label744.BackColor = Color.Red

        ElseIf CInt(Label744.Text) < 95 And CInt(Label744.Text) > 89 Then

            Label744.BackColor = Color.Orange

        ElseIf CInt(Label744.Text) < 90 And CInt(Label744.Text) > 79 Then

            Label744.BackColor = Color.Yellow

        ElseIf CInt(Label744.Text) < 80 And CInt(Label744.Text) > 74 Then

            ' "75.4" rounds to 75, passes 75 < 80 and 75 > 74, and turns green-yellow, while its
            ' text still shows the decimal.
            Label744.BackColor = Color.GreenYellow

        Else
            Label744.BackColor = Color.White

        End If


        If CInt(Label743.Text) > 94 And CInt(Label743.Text) < 100 Then

            Label743.BackColor = Color.Red

        ElseIf CInt(Label743.Text) < 95 And CInt(Label743.Text) > 89 Then

            Label743.BackColor = Color.Orange

        ElseIf CInt(Label743.Text) < 90 And CInt(Label743.Text) > 79 Then

            Label743.BackColor = Color.Yellow

        ElseIf CInt(Label743.Text) < 80 And CInt(Label743.Text) > 74 Then

            Label743.BackColor = Color.GreenYellow

        Else
            Label743.BackColor = Color.White

        End If


        If CInt(Label742.Text) > 94 And CInt(Label742.Text) < 100 Then

            Label742.BackColor = Color.Red

        ElseIf CInt(Label742.Text) < 95 And CInt(Label742.Text) > 89 Then

            Label742.BackColor = Color.Orange

        ElseIf CInt(Label742.Text) < 90 And CInt(Label742.Text) > 79 Then

            Label742.BackColor = Color.Yellow

        ElseIf CInt(Label742.Text) < 80 And CInt(Label742.Text) > 74 Then

            Label742.BackColor = Color.GreenYellow

        Else
            Label742.BackColor = Color.White

        End If

        If CInt(Label741.Text) > 94 And CInt(Label741.Text) < 100 Then

            Label741.BackColor = Color.Red

        ElseIf CInt(Label741.Text) < 95 And CInt(Label741.Text) > 89 Then

            Label741.BackColor = Color.Orange

        ElseIf CInt(Label741.Text) < 90 And CInt(Label741.Text) > 79 Then

            Label741.BackColor = Color.Yellow

        ElseIf CInt(Label741.Text) < 80 And CInt(Label741.Text) > 74 Then

            Label741.BackColor = Color.GreenYellow

        Else
            Label741.BackColor = Color.White

        End If


        ' Label740 is handled last, so it keeps a stale colour whenever any label before it holds
        ' text CInt cannot convert.
        If CInt(Label740.Text) > 94 And CInt(Label740.Text) < 100 Then

            ' For "96" in Label740, the first test passes on both 96 > 94 and 96 < 100. Red is set
            ' after two parses and none of the ElseIf tests are evaluated.
            Label740.BackColor = Color.Red

        ElseIf CInt(Label740.Text) < 95 And CInt(Label740.Text) > 89 Then

            Label740.BackColor = Color.Orange

        ElseIf CInt(Label740.Text) < 90 And CInt(Label740.Text) > 79 Then

            Label740.BackColor = Color.Yellow

        ElseIf CInt(Label740.Text) < 80 And CInt(Label740.Text) > 74 Then

            Label740.BackColor = Color.GreenYellow

        Else
            ' This last branch is reached only if every earlier block ran without throwing. Once
            ' Label740 has its colour, all twenty-six labels match their current text.
            Label740.BackColor = Color.White

        End If

    End Sub

End Class
