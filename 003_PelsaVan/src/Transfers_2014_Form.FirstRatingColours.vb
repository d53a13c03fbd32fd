Partial Public Class Transfers_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Colours the first team's rating boxes, TextBox134 down to TextBox111, from their text, as
    ''' AffichageCouleurTextboxPlayer2 does the second team's. CInt throws on empty or
    ''' non-numeric text, and every box after the failing one keeps its previous colour.
    ''' </summary>
    Private Sub AffichageCouleurTextboxPlayer1()
        'PAC
        If CInt(TextBox134.Text) > 94 And CInt(TextBox134.Text) < 100 Then
            ' Top tier is 95 to 99 inclusive. The upper bound is strict, so 100 or more fails
            ' every test in this chain and ends up white, like a low rating. And does not
            ' short-circuit in Visual Basic, so both comparisons, and both CInt calls, always run.
            TextBox134.BackColor = Color.Red
        ElseIf CInt(TextBox134.Text) < 95 And CInt(TextBox134.Text) > 89 Then
            ' Second tier is 90 to 94, for example 92 gives orange. The "< 95" half is what keeps
            ' 100 and above out of this tier, since 100 is above 89 but fails it.
            TextBox134.BackColor = Color.Orange
        ElseIf CInt(TextBox134.Text) < 90 And CInt(TextBox134.Text) > 79 Then
            ' Third tier is 80 to 89; 80 is yellow while 79 falls through to the next test.
            TextBox134.BackColor = Color.Yellow
        ElseIf CInt(TextBox134.Text) < 80 And CInt(TextBox134.Text) > 74 Then
            ' Lowest coloured tier is 75 to 79, so 79 and 75 are light green and 74 drops to
            ' white.
            TextBox134.BackColor = Color.GreenYellow
        Else
            ' White covers everything outside 75 to 99: ratings of 74 or less, 100 or more, and
            ' negative numbers. Setting it explicitly matters because BackColor keeps whatever
            ' colour an earlier call gave the box.
            TextBox134.BackColor = Color.White
        End If
        'SHO
        If CInt(TextBox133.Text) > 94 And CInt(TextBox133.Text) < 100 Then
            ' As in the PAC block, only 95 to 99 reach red. For a shooting rating of 97 both
            ' halves of this test hold, so none of the ElseIf conditions below it is checked.
            TextBox133.BackColor = Color.Red
        ElseIf CInt(TextBox133.Text) < 95 And CInt(TextBox133.Text) > 89 Then
            ' A value of 90 fails the first test, because 90 is not above 94. It then meets both
            ' halves here: it is below 95 and above 89.
            TextBox133.BackColor = Color.Orange
        ElseIf CInt(TextBox133.Text) < 90 And CInt(TextBox133.Text) > 79 Then
            ' A rating of 85 lands here after failing both higher tiers. Each ElseIf is reached
            ' only when every earlier test in its chain was false.
            TextBox133.BackColor = Color.Yellow
        ElseIf CInt(TextBox133.Text) < 80 And CInt(TextBox133.Text) > 74 Then
            ' 75 is the lowest passing rating that still gets a colour in this block.
            TextBox133.BackColor = Color.GreenYellow
        Else
            ' A rating of 60 ends here, because it fails the lower bound of all four tiers.
            TextBox133.BackColor = Color.White
        End If
        'PAS
        If CInt(TextBox132.Text) > 94 And CInt(TextBox132.Text) < 100 Then
            ' CInt rounds a fractional value to the nearest whole number before any comparison,
            ' sending halves to the even neighbour. So 94.5 is tested as 94 (orange) and 95.5 as
            ' 96 (red).
            TextBox132.BackColor = Color.Red
        ElseIf CInt(TextBox132.Text) < 95 And CInt(TextBox132.Text) > 89 Then
            ' 94 is the top of this band: one more and the first test takes it.
            TextBox132.BackColor = Color.Orange
        ElseIf CInt(TextBox132.Text) < 90 And CInt(TextBox132.Text) > 79 Then
            ' The four bands touch but don't overlap, so a number matches at most one of them.
            TextBox132.BackColor = Color.Yellow
        ElseIf CInt(TextBox132.Text) < 80 And CInt(TextBox132.Text) > 74 Then
            ' 76 is light green here, and so is 79.
            TextBox132.BackColor = Color.GreenYellow
        Else
            ' 74 is the highest rating that stays white.
            TextBox132.BackColor = Color.White
        End If
        'DRI
        If CInt(TextBox131.Text) > 94 And CInt(TextBox131.Text) < 100 Then
            ' The dribbling block repeats the same thresholds unchanged. The tiers can only be
            ' moved box by box, since nothing here shares a constant.
            TextBox131.BackColor = Color.Red
        ElseIf CInt(TextBox131.Text) < 95 And CInt(TextBox131.Text) > 89 Then
            TextBox131.BackColor = Color.Orange
        ElseIf CInt(TextBox131.Text) < 90 And CInt(TextBox131.Text) > 79 Then
            TextBox131.BackColor = Color.Yellow
        ElseIf CInt(TextBox131.Text) < 80 And CInt(TextBox131.Text) > 74 Then
            TextBox131.BackColor = Color.GreenYellow
        Else
            TextBox131.BackColor = Color.White
        End If
        'DEF
        If CInt(TextBox130.Text) > 94 And CInt(TextBox130.Text) < 100 Then
            ' A defence rating of 99 is red, while 100 is not.
            TextBox130.BackColor = Color.Red
        ElseIf CInt(TextBox130.Text) < 95 And CInt(TextBox130.Text) > 89 Then
            TextBox130.BackColor = Color.Orange
        ElseIf CInt(TextBox130.Text) < 90 And CInt(TextBox130.Text) > 79 Then
            TextBox130.BackColor = Color.Yellow
        ElseIf CInt(TextBox130.Text) < 80 And CInt(TextBox130.Text) > 74 Then
            TextBox130.BackColor = Color.GreenYellow
        Else
            TextBox130.BackColor = Color.White
        End If
        'PHY
        If CInt(TextBox129.Text) > 94 And CInt(TextBox129.Text) < 100 Then
            ' 89 is yellow and 90 is orange, the boundary between these two tiers.
            TextBox129.BackColor = Color.Red
        ElseIf CInt(TextBox129.Text) < 95 And CInt(TextBox129.Text) > 89 Then
            TextBox129.BackColor = Color.Orange
        ElseIf CInt(TextBox129.Text) < 90 And CInt(TextBox129.Text) > 79 Then
            TextBox129.BackColor = Color.Yellow
        ElseIf CInt(TextBox129.Text) < 80 And CInt(TextBox129.Text) > 74 Then
            TextBox129.BackColor = Color.GreenYellow
        Else
            TextBox129.BackColor = Color.White
        End If
        'SLI
        If CInt(TextBox128.Text) > 94 And CInt(TextBox128.Text) < 100 Then
            ' Each box re-reads its Text at every comparison, so one box can run up to eight CInt
            ' calls before it falls to white.
            TextBox128.BackColor = Color.Red
        ElseIf CInt(TextBox128.Text) < 95 And CInt(TextBox128.Text) > 89 Then
            TextBox128.BackColor = Color.Orange
        ElseIf CInt(TextBox128.Text) < 90 And CInt(TextBox128.Text) > 79 Then
            TextBox128.BackColor = Color.Yellow
        ElseIf CInt(TextBox128.Text) < 80 And CInt(TextBox128.Text) > 74 Then
            TextBox128.BackColor = Color.GreenYellow
        Else
            TextBox128.BackColor = Color.White
        End If
        'REFLEX
        If CInt(TextBox127.Text) > 94 And CInt(TextBox127.Text) < 100 Then
            ' A reflex rating of 95 is the lowest red.
            TextBox127.BackColor = Color.Red
        ElseIf CInt(TextBox127.Text) < 95 And CInt(TextBox127.Text) > 89 Then
            TextBox127.BackColor = Color.Orange
        ElseIf CInt(TextBox127.Text) < 90 And CInt(TextBox127.Text) > 79 Then
            TextBox127.BackColor = Color.Yellow
        ElseIf CInt(TextBox127.Text) < 80 And CInt(TextBox127.Text) > 74 Then
            TextBox127.BackColor = Color.GreenYellow
        Else
            TextBox127.BackColor = Color.White
        End If
        'BAL
        If CInt(TextBox126.Text) > 94 And CInt(TextBox126.Text) < 100 Then
            ' 98 goes red here; 91 would take the next branch.
            TextBox126.BackColor = Color.Red
        ElseIf CInt(TextBox126.Text) < 95 And CInt(TextBox126.Text) > 89 Then
            TextBox126.BackColor = Color.Orange
        ElseIf CInt(TextBox126.Text) < 90 And CInt(TextBox126.Text) > 79 Then
            TextBox126.BackColor = Color.Yellow
        ElseIf CInt(TextBox126.Text) < 80 And CInt(TextBox126.Text) > 74 Then
            TextBox126.BackColor = Color.GreenYellow
        Else
            TextBox126.BackColor = Color.White
        End If
        'AGI
        If CInt(TextBox125.Text) > 94 And CInt(TextBox125.Text) < 100 Then
            ' 80 falls past the red and orange tests and first matches the yellow one.
            TextBox125.BackColor = Color.Red
        ElseIf CInt(TextBox125.Text) < 95 And CInt(TextBox125.Text) > 89 Then
            TextBox125.BackColor = Color.Orange
        ElseIf CInt(TextBox125.Text) < 90 And CInt(TextBox125.Text) > 79 Then
            TextBox125.BackColor = Color.Yellow
        ElseIf CInt(TextBox125.Text) < 80 And CInt(TextBox125.Text) > 74 Then
            TextBox125.BackColor = Color.GreenYellow
        Else
            TextBox125.BackColor = Color.White
        End If
        'ACC
        If CInt(TextBox124.Text) > 94 And CInt(TextBox124.Text) < 100 Then
            ' 78 reaches the fourth test and is coloured light green.
            TextBox124.BackColor = Color.Red
        ElseIf CInt(TextBox124.Text) < 95 And CInt(TextBox124.Text) > 89 Then
            TextBox124.BackColor = Color.Orange
        ElseIf CInt(TextBox124.Text) < 90 And CInt(TextBox124.Text) > 79 Then
            TextBox124.BackColor = Color.Yellow
        ElseIf CInt(TextBox124.Text) < 80 And CInt(TextBox124.Text) > 74 Then
            TextBox124.BackColor = Color.GreenYellow
        Else
            TextBox124.BackColor = Color.White
        End If
        'JUM
        If CInt(TextBox123.Text) > 94 And CInt(TextBox123.Text) < 100 Then
            ' A jump rating of 93 is orange.
            TextBox123.BackColor = Color.Red
        ElseIf CInt(TextBox123.Text) < 95 And CInt(TextBox123.Text) > 89 Then
            TextBox123.BackColor = Color.Orange
        ElseIf CInt(TextBox123.Text) < 90 And CInt(TextBox123.Text) > 79 Then
            TextBox123.BackColor = Color.Yellow
        ElseIf CInt(TextBox123.Text) < 80 And CInt(TextBox123.Text) > 74 Then
            TextBox123.BackColor = Color.GreenYellow
        Else
            TextBox123.BackColor = Color.White
        End If
        'STA
        If CInt(TextBox122.Text) > 94 And CInt(TextBox122.Text) < 100 Then
            ' 88 is yellow for stamina, the same as for any other box in this chain.
            TextBox122.BackColor = Color.Red
        ElseIf CInt(TextBox122.Text) < 95 And CInt(TextBox122.Text) > 89 Then
            TextBox122.BackColor = Color.Orange
        ElseIf CInt(TextBox122.Text) < 90 And CInt(TextBox122.Text) > 79 Then
            TextBox122.BackColor = Color.Yellow
        ElseIf CInt(TextBox122.Text) < 80 And CInt(TextBox122.Text) > 74 Then
            TextBox122.BackColor = Color.GreenYellow
        Else
            TextBox122.BackColor = Color.White
        End If
        'COO
        If CInt(TextBox121.Text) > 94 And CInt(TextBox121.Text) < 100 Then
            ' 70 gets no colour, since it fails the "> 74" half of the lowest tier.
            TextBox121.BackColor = Color.Red
        ElseIf CInt(TextBox121.Text) < 95 And CInt(TextBox121.Text) > 89 Then
            TextBox121.BackColor = Color.Orange
        ElseIf CInt(TextBox121.Text) < 90 And CInt(TextBox121.Text) > 79 Then
            TextBox121.BackColor = Color.Yellow
        ElseIf CInt(TextBox121.Text) < 80 And CInt(TextBox121.Text) > 74 Then
            TextBox121.BackColor = Color.GreenYellow
        Else
            TextBox121.BackColor = Color.White
        End If
        'BAL
        If CInt(TextBox120.Text) > 94 And CInt(TextBox120.Text) < 100 Then
            ' TextBox120 uses the identical band limits, 95, 90, 80 and 75, as every box from 134
            ' down to 115.
            TextBox120.BackColor = Color.Red
        ElseIf CInt(TextBox120.Text) < 95 And CInt(TextBox120.Text) > 89 Then
            TextBox120.BackColor = Color.Orange
        ElseIf CInt(TextBox120.Text) < 90 And CInt(TextBox120.Text) > 79 Then
            TextBox120.BackColor = Color.Yellow
        ElseIf CInt(TextBox120.Text) < 80 And CInt(TextBox120.Text) > 74 Then
            TextBox120.BackColor = Color.GreenYellow
        Else
            TextBox120.BackColor = Color.White
        End If
        'HEA
        If CInt(TextBox119.Text) > 94 And CInt(TextBox119.Text) < 100 Then
            ' A heading rating of 96 is red.
            TextBox119.BackColor = Color.Red
        ElseIf CInt(TextBox119.Text) < 95 And CInt(TextBox119.Text) > 89 Then
            TextBox119.BackColor = Color.Orange
        ElseIf CInt(TextBox119.Text) < 90 And CInt(TextBox119.Text) > 79 Then
            TextBox119.BackColor = Color.Yellow
        ElseIf CInt(TextBox119.Text) < 80 And CInt(TextBox119.Text) > 74 Then
            TextBox119.BackColor = Color.GreenYellow
        Else
            TextBox119.BackColor = Color.White
        End If
        'SKI
        If CInt(TextBox118.Text) > 94 And CInt(TextBox118.Text) < 100 Then
            ' 84 is yellow.
            TextBox118.BackColor = Color.Red
        ElseIf CInt(TextBox118.Text) < 95 And CInt(TextBox118.Text) > 89 Then
            TextBox118.BackColor = Color.Orange
        ElseIf CInt(TextBox118.Text) < 90 And CInt(TextBox118.Text) > 79 Then
            TextBox118.BackColor = Color.Yellow
        ElseIf CInt(TextBox118.Text) < 80 And CInt(TextBox118.Text) > 74 Then
            TextBox118.BackColor = Color.GreenYellow
        Else
            TextBox118.BackColor = Color.White
        End If
        'TEC
        If CInt(TextBox117.Text) > 94 And CInt(TextBox117.Text) < 100 Then
            ' 77 is light green.
            TextBox117.BackColor = Color.Red
        ElseIf CInt(TextBox117.Text) < 95 And CInt(TextBox117.Text) > 89 Then
            TextBox117.BackColor = Color.Orange
        ElseIf CInt(TextBox117.Text) < 90 And CInt(TextBox117.Text) > 79 Then
            TextBox117.BackColor = Color.Yellow
        ElseIf CInt(TextBox117.Text) < 80 And CInt(TextBox117.Text) > 74 Then
            TextBox117.BackColor = Color.GreenYellow
        Else
            TextBox117.BackColor = Color.White
        End If
        'ART
        If CInt(TextBox116.Text) > 94 And CInt(TextBox116.Text) < 100 Then
            ' 92 is orange.
            TextBox116.BackColor = Color.Red
        ElseIf CInt(TextBox116.Text) < 95 And CInt(TextBox116.Text) > 89 Then
            TextBox116.BackColor = Color.Orange
        ElseIf CInt(TextBox116.Text) < 90 And CInt(TextBox116.Text) > 79 Then
            TextBox116.BackColor = Color.Yellow
        ElseIf CInt(TextBox116.Text) < 80 And CInt(TextBox116.Text) > 74 Then
            TextBox116.BackColor = Color.GreenYellow
        Else
            TextBox116.BackColor = Color.White
        End If
        'LON
        If CInt(TextBox115.Text) > 94 And CInt(TextBox115.Text) < 100 Then
            ' TextBox115 is the last of the twenty boxes, TextBox134 down to TextBox115, that use
            ' the rating tiers. The boxes after it are tested against single exact values instead.
            TextBox115.BackColor = Color.Red
        ElseIf CInt(TextBox115.Text) < 95 And CInt(TextBox115.Text) > 89 Then
            TextBox115.BackColor = Color.Orange
        ElseIf CInt(TextBox115.Text) < 90 And CInt(TextBox115.Text) > 79 Then
            TextBox115.BackColor = Color.Yellow
        ElseIf CInt(TextBox115.Text) < 80 And CInt(TextBox115.Text) > 74 Then
            TextBox115.BackColor = Color.GreenYellow
        Else
            ' 50 and 100 both end here, at opposite ends of the scale.
            TextBox115.BackColor = Color.White
        End If
        ' Form, weak foot usage and weak foot accuracy take two highlighted values: 8 red, 7
        ' orange, any other number white.
        If CInt(TextBox114.Text) = 8 Then
            ' Only the exact value 8 gives red, because these tests use equality rather than
            ' ranges.
            TextBox114.BackColor = Color.Red
        ElseIf CInt(TextBox114.Text) = 7 Then
            ' 7 is the only orange value.
            TextBox114.BackColor = Color.Orange
        Else
            ' 6, 9 or 0 all go white alike.
            TextBox114.BackColor = Color.White
        End If
        ' TextBox112 is tested before TextBox111, and TextBox113 after both. Blocks run in this
        ' written order, not box number order, so an unconvertible text in TextBox112 leaves
        ' TextBox111 and TextBox113 uncoloured.
        If CInt(TextBox112.Text) = 8 Then
            TextBox112.BackColor = Color.Red
        ElseIf CInt(TextBox112.Text) = 7 Then
            TextBox112.BackColor = Color.Orange
        Else
            TextBox112.BackColor = Color.White
        End If
        ' The same 8 and 7 test is applied to the third of these boxes.
        If CInt(TextBox111.Text) = 8 Then
            TextBox111.BackColor = Color.Red
        ElseIf CInt(TextBox111.Text) = 7 Then
            TextBox111.BackColor = Color.Orange
        Else
            TextBox111.BackColor = Color.White
        End If
        ' Injury resistance of a 2014 player: 3 red, 2 orange, any other number white.
        If CInt(TextBox113.Text) = 3 Then
            ' 3 is the only value shown red for injury resistance.
            TextBox113.BackColor = Color.Red
        ElseIf CInt(TextBox113.Text) = 2 Then
            ' 2 gives orange.
            TextBox113.BackColor = Color.Orange
        Else
            ' 1, and any number other than 2 or 3, goes white. This box is last, so it is coloured
            ' only when every box above converted without an exception.
            TextBox113.BackColor = Color.White
        End If
    End Sub

End Class
