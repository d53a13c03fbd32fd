Imports PES2014Lib
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended
    ''' <summary>
    ''' Recolours each player-attribute text box from its current integer value, then refreshes the
    ''' comparison display. Every path assigns a BackColor, so each call repaints the whole panel
    ''' and clears any colour left from an earlier value. Each box's text goes through CInt, which
    ''' throws InvalidCastException on empty or non-numeric text. In that case the boxes above the
    ''' failing one are already recoloured, the ones below keep their old colour, and the comparison
    ''' refresh at the end never runs.
    ''' </summary>
    Private Sub AffichageCouleurTextboxPlayer2()
        ' Bands used by this box and every range-tested box below: 95–99 red, 90–94 orange, 80–89
        ' yellow, 75–79 green-yellow, anything else white. For example, 99 is red, 87 is yellow,
        ' 75 is green-yellow and 74 is white. CInt rounds a fractional entry half to even before
        ' the test, so "94.5" becomes 94 and is orange, while "95.5" becomes 96 and is red. And
        ' does not short-circuit, so both conversions in each test always run on the same text.
        If CInt(TextBox163.Text) > 94 And CInt(TextBox163.Text) < 100 Then
            ' Reached for 95 through 99. The test is written as > 94, which for whole numbers is
            ' the same floor as >= 95, so 95 itself is red because 95 > 94 and 95 < 100 are both
            ' true.
            TextBox163.BackColor = Color.Red
        Else
            ' The "< 95" here is not redundant with the Else above. The outer test also fails for
            ' values of 100 and above, and this upper bound keeps those out of orange. The upper
            ' bound in each deeper test does the same job, so dropping any of them would let 100
            ' or more land in a coloured band.
            If CInt(TextBox163.Text) < 95 And CInt(TextBox163.Text) > 89 Then
                ' Reached for 90 through 94, and only after the red test has failed. Trace 90: 90
                ' > 94 is false, so the Else runs. Then 90 < 95 and 90 > 89 are both true, which
                ' gives orange.
                TextBox163.BackColor = Color.Orange
            Else
                ' Trace 80: red fails, and orange fails because 80 > 89 is false. Here 80 < 90 and
                ' 80 > 79 hold, so the box turns yellow. Likewise 89 passes < 95 but fails > 89,
                ' so orange rejects it and this test takes it.
                If CInt(TextBox163.Text) < 90 And CInt(TextBox163.Text) > 79 Then
                    ' Yellow spans ten values, 80 through 89. That is twice the width of the red,
                    ' orange and green-yellow bands, which span five each.
                    TextBox163.BackColor = Color.Yellow
                Else
                    ' Trace 79: 79 < 90 is true but 79 > 79 is false, so yellow rejects it. Here
                    ' 79 < 80 and 79 > 74 both hold, so it is green-yellow.
                    If CInt(TextBox163.Text) < 80 And CInt(TextBox163.Text) > 74 Then
                        TextBox163.BackColor = Color.GreenYellow
                    Else
                        ' Catch-all for values below 75, for negatives, and for 100 and above.
                        TextBox163.BackColor = Color.White
                    End If
                End If
            End If
        End If
        ' Same band rules as the box above. Each box is tested only against its own text, so the
        ' order of these blocks changes no colour. It only decides which boxes are already updated
        ' when a conversion throws.
        If CInt(TextBox162.Text) > 94 And CInt(TextBox162.Text) < 100 Then
            ' For a value in the white band, such as 50, this box's chain runs all four tests and
            ' makes eight CInt conversions of the same text before it reaches the final
            ' assignment. A red value needs only two.
            TextBox162.BackColor = Color.Red
        Else
            If CInt(TextBox162.Text) < 95 And CInt(TextBox162.Text) > 89 Then
                TextBox162.BackColor = Color.Orange
            Else
                If CInt(TextBox162.Text) < 90 And CInt(TextBox162.Text) > 79 Then
                    TextBox162.BackColor = Color.Yellow
                Else
                    If CInt(TextBox162.Text) < 80 And CInt(TextBox162.Text) > 74 Then
                        TextBox162.BackColor = Color.GreenYellow
                    Else
                        TextBox162.BackColor = Color.White
                    End If
                End If
            End If
        End If
        ' Text that parses but lies outside the Integer range, such as 3000000000, makes CInt
        ' throw OverflowException rather than InvalidCastException. The result is the same partial
        ' recolouring, and this box and every box after it keep the colours they had.
        If CInt(TextBox161.Text) > 94 And CInt(TextBox161.Text) < 100 Then
            TextBox161.BackColor = Color.Red
        Else
            If CInt(TextBox161.Text) < 95 And CInt(TextBox161.Text) > 89 Then
                TextBox161.BackColor = Color.Orange
            Else
                If CInt(TextBox161.Text) < 90 And CInt(TextBox161.Text) > 79 Then
                    TextBox161.BackColor = Color.Yellow
                Else
                    If CInt(TextBox161.Text) < 80 And CInt(TextBox161.Text) > 74 Then
                        TextBox161.BackColor = Color.GreenYellow
                    Else
                        TextBox161.BackColor = Color.White
                    End If
                End If
            End If
        End If
        ' Only one BackColor assignment runs per box per call, because each Else holds the next
        ' test. The four coloured bands and the white fallback do not overlap, so no value can
        ' match two of them.
        If CInt(TextBox160.Text) > 94 And CInt(TextBox160.Text) < 100 Then
            TextBox160.BackColor = Color.Red
        Else
            If CInt(TextBox160.Text) < 95 And CInt(TextBox160.Text) > 89 Then
                TextBox160.BackColor = Color.Orange
            Else
                If CInt(TextBox160.Text) < 90 And CInt(TextBox160.Text) > 79 Then
                    TextBox160.BackColor = Color.Yellow
                Else
                    If CInt(TextBox160.Text) < 80 And CInt(TextBox160.Text) > 74 Then
                        TextBox160.BackColor = Color.GreenYellow
                    Else
                        TextBox160.BackColor = Color.White
                    End If
                End If
            End If
        End If
        ' White here is the fixed Color.White, not the system window colour that a TextBox starts
        ' with. After the first call, an out-of-band box shows plain white whatever the desktop
        ' theme.
        If CInt(TextBox159.Text) > 94 And CInt(TextBox159.Text) < 100 Then
            TextBox159.BackColor = Color.Red
        Else
            If CInt(TextBox159.Text) < 95 And CInt(TextBox159.Text) > 89 Then
                TextBox159.BackColor = Color.Orange
            Else
                If CInt(TextBox159.Text) < 90 And CInt(TextBox159.Text) > 79 Then
                    TextBox159.BackColor = Color.Yellow
                Else
                    If CInt(TextBox159.Text) < 80 And CInt(TextBox159.Text) > 74 Then
                        TextBox159.BackColor = Color.GreenYellow
                    Else
                        TextBox159.BackColor = Color.White
                    End If
                End If
            End If
        End If
        ' Fractions near a band edge go through CInt rounding first. "79.6" becomes 80 and is
        ' yellow, while "74.5" rounds half to even to 74 and is white rather than green-yellow.
        If CInt(TextBox158.Text) > 94 And CInt(TextBox158.Text) < 100 Then
            TextBox158.BackColor = Color.Red
        Else
            If CInt(TextBox158.Text) < 95 And CInt(TextBox158.Text) > 89 Then
                TextBox158.BackColor = Color.Orange
            Else
                If CInt(TextBox158.Text) < 90 And CInt(TextBox158.Text) > 79 Then
                    TextBox158.BackColor = Color.Yellow
                Else
                    If CInt(TextBox158.Text) < 80 And CInt(TextBox158.Text) > 74 Then
                        TextBox158.BackColor = Color.GreenYellow
                    Else
                        TextBox158.BackColor = Color.White
                    End If
                End If
            End If
        End If
        ' A value of 0 passes every upper bound but fails every lower one: 0 > 94, 0 > 89, 0 > 79
        ' and 0 > 74 are all false, so it ends in white.
        If CInt(TextBox157.Text) > 94 And CInt(TextBox157.Text) < 100 Then
            TextBox157.BackColor = Color.Red
        Else
            If CInt(TextBox157.Text) < 95 And CInt(TextBox157.Text) > 89 Then
                TextBox157.BackColor = Color.Orange
            Else
                If CInt(TextBox157.Text) < 90 And CInt(TextBox157.Text) > 79 Then
                    TextBox157.BackColor = Color.Yellow
                Else
                    If CInt(TextBox157.Text) < 80 And CInt(TextBox157.Text) > 74 Then
                        TextBox157.BackColor = Color.GreenYellow
                    Else
                        TextBox157.BackColor = Color.White
                    End If
                End If
            End If
        End If
        ' Each block reads only its own box's Text and writes only its own box's BackColor, with
        ' no shared variables. Moving a block therefore changes no other box's colour.
        If CInt(TextBox156.Text) > 94 And CInt(TextBox156.Text) < 100 Then
            TextBox156.BackColor = Color.Red
        Else
            If CInt(TextBox156.Text) < 95 And CInt(TextBox156.Text) > 89 Then
                TextBox156.BackColor = Color.Orange
            Else
                If CInt(TextBox156.Text) < 90 And CInt(TextBox156.Text) > 79 Then
                    TextBox156.BackColor = Color.Yellow
                Else
                    If CInt(TextBox156.Text) < 80 And CInt(TextBox156.Text) > 74 Then
                        TextBox156.BackColor = Color.GreenYellow
                    Else
                        TextBox156.BackColor = Color.White
                    End If
                End If
            End If
        End If
        ' Trace 100: 100 < 100 is false, so red fails. Then 100 < 95, 100 < 90 and 100 < 80 fail
        ' in turn, and the box is white.
        If CInt(TextBox155.Text) > 94 And CInt(TextBox155.Text) < 100 Then
            TextBox155.BackColor = Color.Red
        Else
            If CInt(TextBox155.Text) < 95 And CInt(TextBox155.Text) > 89 Then
                TextBox155.BackColor = Color.Orange
            Else
                If CInt(TextBox155.Text) < 90 And CInt(TextBox155.Text) > 79 Then
                    TextBox155.BackColor = Color.Yellow
                Else
                    If CInt(TextBox155.Text) < 80 And CInt(TextBox155.Text) > 74 Then
                        TextBox155.BackColor = Color.GreenYellow
                    Else
                        TextBox155.BackColor = Color.White
                    End If
                End If
            End If
        End If
        ' The colour is worked out fresh from the current Text on every call. The method keeps no
        ' record of earlier values, so a box's colour reflects its text only as of the last time
        ' this method ran.
        If CInt(TextBox154.Text) > 94 And CInt(TextBox154.Text) < 100 Then
            TextBox154.BackColor = Color.Red
        Else
            If CInt(TextBox154.Text) < 95 And CInt(TextBox154.Text) > 89 Then
                TextBox154.BackColor = Color.Orange
            Else
                If CInt(TextBox154.Text) < 90 And CInt(TextBox154.Text) > 79 Then
                    TextBox154.BackColor = Color.Yellow
                Else
                    If CInt(TextBox154.Text) < 80 And CInt(TextBox154.Text) > 74 Then
                        TextBox154.BackColor = Color.GreenYellow
                    Else
                        TextBox154.BackColor = Color.White
                    End If
                End If
            End If
        End If
        ' A value goes to the first band in the chain that accepts it. Lowering only the orange
        ' floor to > 87 still covers every value, but changing only the yellow ceiling to < 88
        ' would leave 88 and 89 falling through to white.
        If CInt(TextBox153.Text) > 94 And CInt(TextBox153.Text) < 100 Then
            TextBox153.BackColor = Color.Red
        Else
            If CInt(TextBox153.Text) < 95 And CInt(TextBox153.Text) > 89 Then
                TextBox153.BackColor = Color.Orange
            Else
                If CInt(TextBox153.Text) < 90 And CInt(TextBox153.Text) > 79 Then
                    TextBox153.BackColor = Color.Yellow
                Else
                    If CInt(TextBox153.Text) < 80 And CInt(TextBox153.Text) > 74 Then
                        TextBox153.BackColor = Color.GreenYellow
                    Else
                        TextBox153.BackColor = Color.White
                    End If
                End If
            End If
        End If
        ' Negative inputs such as -96 are white, not red. The red test needs > 94, and every other
        ' band needs a value above 74, so any negative number lands in the fallback.
        If CInt(TextBox152.Text) > 94 And CInt(TextBox152.Text) < 100 Then
            TextBox152.BackColor = Color.Red
        Else
            If CInt(TextBox152.Text) < 95 And CInt(TextBox152.Text) > 89 Then
                TextBox152.BackColor = Color.Orange
            Else
                If CInt(TextBox152.Text) < 90 And CInt(TextBox152.Text) > 79 Then
                    TextBox152.BackColor = Color.Yellow
                Else
                    If CInt(TextBox152.Text) < 80 And CInt(TextBox152.Text) > 74 Then
                        TextBox152.BackColor = Color.GreenYellow
                    Else
                        TextBox152.BackColor = Color.White
                    End If
                End If
            End If
        End If
        ' This range group covers TextBox163 down to TextBox138, twenty-six boxes in all, and
        ' every one of them uses the same four bands.
        If CInt(TextBox151.Text) > 94 And CInt(TextBox151.Text) < 100 Then
            TextBox151.BackColor = Color.Red
        Else
            If CInt(TextBox151.Text) < 95 And CInt(TextBox151.Text) > 89 Then
                TextBox151.BackColor = Color.Orange
            Else
                If CInt(TextBox151.Text) < 90 And CInt(TextBox151.Text) > 79 Then
                    TextBox151.BackColor = Color.Yellow
                Else
                    If CInt(TextBox151.Text) < 80 And CInt(TextBox151.Text) > 74 Then
                        TextBox151.BackColor = Color.GreenYellow
                    Else
                        TextBox151.BackColor = Color.White
                    End If
                End If
            End If
        End If
        ' 94 fails red because 94 > 94 is false, then passes orange because 94 < 95 and 94 > 89
        ' both hold. One point higher, 95, is red.
        If CInt(TextBox150.Text) > 94 And CInt(TextBox150.Text) < 100 Then
            TextBox150.BackColor = Color.Red
        Else
            If CInt(TextBox150.Text) < 95 And CInt(TextBox150.Text) > 89 Then
                TextBox150.BackColor = Color.Orange
            Else
                If CInt(TextBox150.Text) < 90 And CInt(TextBox150.Text) > 79 Then
                    TextBox150.BackColor = Color.Yellow
                Else
                    If CInt(TextBox150.Text) < 80 And CInt(TextBox150.Text) > 74 Then
                        TextBox150.BackColor = Color.GreenYellow
                    Else
                        TextBox150.BackColor = Color.White
                    End If
                End If
            End If
        End If
        ' A fraction just under 100 can still miss the red band. "99.5" rounds half to even to
        ' 100, which fails < 100 and ends white, while "99.4" rounds to 99 and is red.
        If CInt(TextBox149.Text) > 94 And CInt(TextBox149.Text) < 100 Then
            TextBox149.BackColor = Color.Red
        Else
            If CInt(TextBox149.Text) < 95 And CInt(TextBox149.Text) > 89 Then
                TextBox149.BackColor = Color.Orange
            Else
                If CInt(TextBox149.Text) < 90 And CInt(TextBox149.Text) > 79 Then
                    TextBox149.BackColor = Color.Yellow
                Else
                    If CInt(TextBox149.Text) < 80 And CInt(TextBox149.Text) > 74 Then
                        TextBox149.BackColor = Color.GreenYellow
                    Else
                        TextBox149.BackColor = Color.White
                    End If
                End If
            End If
        End If
        ' When a box's text cannot be converted, the throw happens before any of that box's own
        ' assignments run. The failing box keeps whatever BackColor it had, just like the boxes
        ' after it.
        If CInt(TextBox148.Text) > 94 And CInt(TextBox148.Text) < 100 Then
            TextBox148.BackColor = Color.Red
        Else
            If CInt(TextBox148.Text) < 95 And CInt(TextBox148.Text) > 89 Then
                TextBox148.BackColor = Color.Orange
            Else
                If CInt(TextBox148.Text) < 90 And CInt(TextBox148.Text) > 79 Then
                    TextBox148.BackColor = Color.Yellow
                Else
                    If CInt(TextBox148.Text) < 80 And CInt(TextBox148.Text) > 74 Then
                        TextBox148.BackColor = Color.GreenYellow
                    Else
                        TextBox148.BackColor = Color.White
                    End If
                End If
            End If
        End If
        If CInt(TextBox147.Text) > 94 And CInt(TextBox147.Text) < 100 Then
            TextBox147.BackColor = Color.Red
        Else
            If CInt(TextBox147.Text) < 95 And CInt(TextBox147.Text) > 89 Then
                TextBox147.BackColor = Color.Orange
            Else
                If CInt(TextBox147.Text) < 90 And CInt(TextBox147.Text) > 79 Then
                    TextBox147.BackColor = Color.Yellow
                Else
                    If CInt(TextBox147.Text) < 80 And CInt(TextBox147.Text) > 74 Then
                        TextBox147.BackColor = Color.GreenYellow
                    Else
                        TextBox147.BackColor = Color.White
                    End If
                End If
            End If
        End If
        ' Values from 75 to 99 get a colour, and everything else shares white, including the whole
        ' range 0 to 74. White alone therefore does not tell a low value from one of 100 or more.
        If CInt(TextBox146.Text) > 94 And CInt(TextBox146.Text) < 100 Then
            TextBox146.BackColor = Color.Red
        Else
            If CInt(TextBox146.Text) < 95 And CInt(TextBox146.Text) > 89 Then
                TextBox146.BackColor = Color.Orange
            Else
                If CInt(TextBox146.Text) < 90 And CInt(TextBox146.Text) > 79 Then
                    TextBox146.BackColor = Color.Yellow
                Else
                    If CInt(TextBox146.Text) < 80 And CInt(TextBox146.Text) > 74 Then
                        TextBox146.BackColor = Color.GreenYellow
                    Else
                        TextBox146.BackColor = Color.White
                    End If
                End If
            End If
        End If
        If CInt(TextBox145.Text) > 94 And CInt(TextBox145.Text) < 100 Then
            TextBox145.BackColor = Color.Red
        Else
            If CInt(TextBox145.Text) < 95 And CInt(TextBox145.Text) > 89 Then
                TextBox145.BackColor = Color.Orange
            Else
                If CInt(TextBox145.Text) < 90 And CInt(TextBox145.Text) > 79 Then
                    TextBox145.BackColor = Color.Yellow
                Else
                    If CInt(TextBox145.Text) < 80 And CInt(TextBox145.Text) > 74 Then
                        TextBox145.BackColor = Color.GreenYellow
                    Else
                        TextBox145.BackColor = Color.White
                    End If
                End If
            End If
        End If
        ' Box numbers fall from TextBox163 to TextBox138 in this group. After a failure, the
        ' recoloured boxes are the higher-numbered ones, down to but not including the box whose
        ' text failed.
        If CInt(TextBox144.Text) > 94 And CInt(TextBox144.Text) < 100 Then
            TextBox144.BackColor = Color.Red
        Else
            If CInt(TextBox144.Text) < 95 And CInt(TextBox144.Text) > 89 Then
                TextBox144.BackColor = Color.Orange
            Else
                If CInt(TextBox144.Text) < 90 And CInt(TextBox144.Text) > 79 Then
                    TextBox144.BackColor = Color.Yellow
                Else
                    If CInt(TextBox144.Text) < 80 And CInt(TextBox144.Text) > 74 Then
                        TextBox144.BackColor = Color.GreenYellow
                    Else
                        TextBox144.BackColor = Color.White
                    End If
                End If
            End If
        End If
        If CInt(TextBox143.Text) > 94 And CInt(TextBox143.Text) < 100 Then
            TextBox143.BackColor = Color.Red
        Else
            If CInt(TextBox143.Text) < 95 And CInt(TextBox143.Text) > 89 Then
                TextBox143.BackColor = Color.Orange
            Else
                If CInt(TextBox143.Text) < 90 And CInt(TextBox143.Text) > 79 Then
                    TextBox143.BackColor = Color.Yellow
                Else
                    If CInt(TextBox143.Text) < 80 And CInt(TextBox143.Text) > 74 Then
                        TextBox143.BackColor = Color.GreenYellow
                    Else
                        TextBox143.BackColor = Color.White
                    End If
                End If
            End If
        End If
        If CInt(TextBox142.Text) > 94 And CInt(TextBox142.Text) < 100 Then
            TextBox142.BackColor = Color.Red
        Else
            If CInt(TextBox142.Text) < 95 And CInt(TextBox142.Text) > 89 Then
                TextBox142.BackColor = Color.Orange
            Else
                If CInt(TextBox142.Text) < 90 And CInt(TextBox142.Text) > 79 Then
                    TextBox142.BackColor = Color.Yellow
                Else
                    If CInt(TextBox142.Text) < 80 And CInt(TextBox142.Text) > 74 Then
                        TextBox142.BackColor = Color.GreenYellow
                    Else
                        TextBox142.BackColor = Color.White
                    End If
                End If
            End If
        End If
        If CInt(TextBox141.Text) > 94 And CInt(TextBox141.Text) < 100 Then
            TextBox141.BackColor = Color.Red
        Else
            If CInt(TextBox141.Text) < 95 And CInt(TextBox141.Text) > 89 Then
                TextBox141.BackColor = Color.Orange
            Else
                If CInt(TextBox141.Text) < 90 And CInt(TextBox141.Text) > 79 Then
                    TextBox141.BackColor = Color.Yellow
                Else
                    If CInt(TextBox141.Text) < 80 And CInt(TextBox141.Text) > 74 Then
                        TextBox141.BackColor = Color.GreenYellow
                    Else
                        TextBox141.BackColor = Color.White
                    End If
                End If
            End If
        End If
        ' Bad text always throws at the left CInt of this box's red test, because that is the
        ' box's first conversion. None of the orange, yellow or green-yellow tests is reached.
        If CInt(TextBox140.Text) > 94 And CInt(TextBox140.Text) < 100 Then
            TextBox140.BackColor = Color.Red
        Else
            If CInt(TextBox140.Text) < 95 And CInt(TextBox140.Text) > 89 Then
                TextBox140.BackColor = Color.Orange
            Else
                If CInt(TextBox140.Text) < 90 And CInt(TextBox140.Text) > 79 Then
                    TextBox140.BackColor = Color.Yellow
                Else
                    If CInt(TextBox140.Text) < 80 And CInt(TextBox140.Text) > 74 Then
                        TextBox140.BackColor = Color.GreenYellow
                    Else
                        TextBox140.BackColor = Color.White
                    End If
                End If
            End If
        End If
        If CInt(TextBox139.Text) > 94 And CInt(TextBox139.Text) < 100 Then
            TextBox139.BackColor = Color.Red
        Else
            If CInt(TextBox139.Text) < 95 And CInt(TextBox139.Text) > 89 Then
                TextBox139.BackColor = Color.Orange
            Else
                If CInt(TextBox139.Text) < 90 And CInt(TextBox139.Text) > 79 Then
                    TextBox139.BackColor = Color.Yellow
                Else
                    If CInt(TextBox139.Text) < 80 And CInt(TextBox139.Text) > 74 Then
                        TextBox139.BackColor = Color.GreenYellow
                    Else
                        TextBox139.BackColor = Color.White
                    End If
                End If
            End If
        End If
        ' TextBox138 ends the first range group, and the three exact-match boxes are converted
        ' next. A bad value in any of those three still leaves this whole group freshly coloured.
        If CInt(TextBox138.Text) > 94 And CInt(TextBox138.Text) < 100 Then
            TextBox138.BackColor = Color.Red
        Else
            If CInt(TextBox138.Text) < 95 And CInt(TextBox138.Text) > 89 Then
                TextBox138.BackColor = Color.Orange
            Else
                If CInt(TextBox138.Text) < 90 And CInt(TextBox138.Text) > 79 Then
                    TextBox138.BackColor = Color.Yellow
                Else
                    If CInt(TextBox138.Text) < 80 And CInt(TextBox138.Text) > 74 Then
                        TextBox138.BackColor = Color.GreenYellow
                    Else
                        TextBox138.BackColor = Color.White
                    End If
                End If
            End If
        End If
        ' These three boxes use exact matches instead of ranges: 8 is red, 7 is orange, and every
        ' other value is white, including anything above 8.
        If CInt(TextBox137.Text) = 8 Then
            ' "8.4" rounds to 8, and "8.5" rounds half to even to 8, so both are red. "8.6"
            ' becomes 9 and is white.
            TextBox137.BackColor = Color.Red
        Else
            ' The comparison is made after CInt rounding, so "7.5" rounds half to even to 8 and is
            ' red, while "6.5" rounds to 6 and stays white.
            If CInt(TextBox137.Text) = 7 Then
                TextBox137.BackColor = Color.Orange
            Else
                ' Zero, negatives and 1 through 6 land here together with 9 and above, so white
                ' covers values on both sides of the 7 and 8 pair.
                TextBox137.BackColor = Color.White
            End If
        End If
        ' Each exact-match block makes at most two CInt conversions, one for each equality test,
        ' because = needs no pair of bounds.
        If CInt(TextBox136.Text) = 8 Then
            TextBox136.BackColor = Color.Red
        Else
            If CInt(TextBox136.Text) = 7 Then
                TextBox136.BackColor = Color.Orange
            Else
                TextBox136.BackColor = Color.White
            End If
        End If
        ' TextBox135 is the last of the three exact-match boxes. Any change to how 7 and 8 are
        ' coloured here touches only TextBox137, TextBox136 and TextBox135.
        If CInt(TextBox135.Text) = 8 Then
            TextBox135.BackColor = Color.Red
        Else
            If CInt(TextBox135.Text) = 7 Then
                TextBox135.BackColor = Color.Orange
            Else
                TextBox135.BackColor = Color.White
            End If
        End If
        ' This group goes back to the 95–99, 90–94, 80–89 and 75–79 bands of the first group, with
        ' white for 100 and above as before.
        If CInt(TextBox200.Text) > 94 And CInt(TextBox200.Text) < 100 Then
            ' From TextBox200 onward, a box holding 8 is white, not red, because 8 fails every
            ' lower bound of the range bands. The same number therefore gets a different colour
            ' depending on which group its box belongs to.
            TextBox200.BackColor = Color.Red
        Else
            If CInt(TextBox200.Text) < 95 And CInt(TextBox200.Text) > 89 Then
                TextBox200.BackColor = Color.Orange
            Else
                If CInt(TextBox200.Text) < 90 And CInt(TextBox200.Text) > 79 Then
                    TextBox200.BackColor = Color.Yellow
                Else
                    If CInt(TextBox200.Text) < 80 And CInt(TextBox200.Text) > 74 Then
                        TextBox200.BackColor = Color.GreenYellow
                    Else
                        TextBox200.BackColor = Color.White
                    End If
                End If
            End If
        End If
        If CInt(TextBox201.Text) > 94 And CInt(TextBox201.Text) < 100 Then
            TextBox201.BackColor = Color.Red
        Else
            If CInt(TextBox201.Text) < 95 And CInt(TextBox201.Text) > 89 Then
                TextBox201.BackColor = Color.Orange
            Else
                If CInt(TextBox201.Text) < 90 And CInt(TextBox201.Text) > 79 Then
                    TextBox201.BackColor = Color.Yellow
                Else
                    If CInt(TextBox201.Text) < 80 And CInt(TextBox201.Text) > 74 Then
                        TextBox201.BackColor = Color.GreenYellow
                    Else
                        TextBox201.BackColor = Color.White
                    End If
                End If
            End If
        End If
        ' The second range group is TextBox200 to TextBox204 and then TextBox207, six boxes,
        ' recoloured in the order written.
        If CInt(TextBox202.Text) > 94 And CInt(TextBox202.Text) < 100 Then
            TextBox202.BackColor = Color.Red
        Else
            If CInt(TextBox202.Text) < 95 And CInt(TextBox202.Text) > 89 Then
                TextBox202.BackColor = Color.Orange
            Else
                If CInt(TextBox202.Text) < 90 And CInt(TextBox202.Text) > 79 Then
                    TextBox202.BackColor = Color.Yellow
                Else
                    If CInt(TextBox202.Text) < 80 And CInt(TextBox202.Text) > 74 Then
                        TextBox202.BackColor = Color.GreenYellow
                    Else
                        TextBox202.BackColor = Color.White
                    End If
                End If
            End If
        End If
        ' Each CInt result is thrown away after its test, so every branch converts the text again.
        ' The repeated conversions always agree, because nothing in this method changes any box's
        ' Text.
        If CInt(TextBox203.Text) > 94 And CInt(TextBox203.Text) < 100 Then
            TextBox203.BackColor = Color.Red
        Else
            If CInt(TextBox203.Text) < 95 And CInt(TextBox203.Text) > 89 Then
                TextBox203.BackColor = Color.Orange
            Else
                If CInt(TextBox203.Text) < 90 And CInt(TextBox203.Text) > 79 Then
                    TextBox203.BackColor = Color.Yellow
                Else
                    If CInt(TextBox203.Text) < 80 And CInt(TextBox203.Text) > 74 Then
                        TextBox203.BackColor = Color.GreenYellow
                    Else
                        TextBox203.BackColor = Color.White
                    End If
                End If
            End If
        End If
        If CInt(TextBox204.Text) > 94 And CInt(TextBox204.Text) < 100 Then
            TextBox204.BackColor = Color.Red
        Else
            If CInt(TextBox204.Text) < 95 And CInt(TextBox204.Text) > 89 Then
                TextBox204.BackColor = Color.Orange
            Else
                If CInt(TextBox204.Text) < 90 And CInt(TextBox204.Text) > 79 Then
                    TextBox204.BackColor = Color.Yellow
                Else
                    If CInt(TextBox204.Text) < 80 And CInt(TextBox204.Text) > 74 Then
                        TextBox204.BackColor = Color.GreenYellow
                    Else
                        TextBox204.BackColor = Color.White
                    End If
                End If
            End If
        End If
        ' TextBox207 is the last conversion before the comparison refresh, so it is the final
        ' point where bad input can stop that refresh. Its own colouring follows the same bands as
        ' TextBox200 to TextBox204.
        If CInt(TextBox207.Text) > 94 And CInt(TextBox207.Text) < 100 Then
            TextBox207.BackColor = Color.Red
        Else
            If CInt(TextBox207.Text) < 95 And CInt(TextBox207.Text) > 89 Then
                TextBox207.BackColor = Color.Orange
            Else
                If CInt(TextBox207.Text) < 90 And CInt(TextBox207.Text) > 79 Then
                    TextBox207.BackColor = Color.Yellow
                Else
                    If CInt(TextBox207.Text) < 80 And CInt(TextBox207.Text) > 74 Then
                        TextBox207.BackColor = Color.GreenYellow
                    Else
                        TextBox207.BackColor = Color.White
                    End If
                End If
            End If
        End If
        ' Runs last and is reached only when every conversion above succeeded. An unparsable value
        ' in any box means this call does not refresh the comparison display.
        AffichageCompareTextboxPlayer()
    End Sub

End Class
