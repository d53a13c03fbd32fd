Partial Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Recolours Label1208 down to Label1183, 26 labels in all, from the whole number in each
    ''' label's Text. Every label gets a BackColor on each call, so a label whose value has left a
    ''' band goes back to White. The 26 blocks differ only in the label they read and write, so a
    ''' change to the bands or colours has to be made in every block.
    ''' </summary>
    Private Sub AffichageCouleurTextbox_OF2010()

        ' CInt throws InvalidCastException when the Text is empty or not a number. That ends the
        ' whole method, so every label after the failing one keeps its old colour. For example, an
        ' empty Label1206 leaves Label1205 through Label1183 unchanged.
        If CInt(Label1208.Text) > 94 And CInt(Label1208.Text) < 100 Then
            ' The bands are 95 to 99 Red, 90 to 94 Orange, 80 to 89 Yellow and 75 to 79
            ' GreenYellow. The bands do not overlap, so for any value at most one branch can
            ' match.
            Label1208.BackColor = Color.Red
        ElseIf CInt(Label1208.Text) < 95 And CInt(Label1208.Text) > 89 Then
            ' 90 through 94 land here. For example, 90 fails the Red test because it is not above
            ' 94, then passes "< 95" and "> 89", so it is Orange; 89 fails "> 89" and falls to the
            ' Yellow test.
            Label1208.BackColor = Color.Orange
        ElseIf CInt(Label1208.Text) < 90 And CInt(Label1208.Text) > 79 Then
            ' 80 through 89 land here, ten values, the widest of the coloured bands. 80 is Yellow;
            ' 79 fails "> 79" and goes on to the GreenYellow test.
            Label1208.BackColor = Color.Yellow
        ElseIf CInt(Label1208.Text) < 80 And CInt(Label1208.Text) > 74 Then
            ' This is the lowest coloured band. Its "> 74" bound is what turns 74 and below White.
            Label1208.BackColor = Color.GreenYellow
        Else
            ' White covers two separate ranges: 74 and below, including 0 and negatives, and 100
            ' and above. For example, 74 gives White, 75 gives GreenYellow, 99 gives Red and 100
            ' gives White.
            Label1208.BackColor = Color.White
        End If

        'COACH
        If CInt(Label1207.Text) > 94 And CInt(Label1207.Text) < 100 Then
            ' And evaluates both operands, unlike AndAlso, so each test converts the Text twice. A
            ' value that reaches Else, such as 50, has its Text converted eight times before White
            ' is set.
            Label1207.BackColor = Color.Red
        ElseIf CInt(Label1207.Text) < 95 And CInt(Label1207.Text) > 89 Then
            ' Widening one bound would make two bands overlap, and then the first matching branch
            ' wins. If this test were changed to "> 88", then 89 would be Orange here, and the
            ' Yellow test below would never see it.
            Label1207.BackColor = Color.Orange
        ElseIf CInt(Label1207.Text) < 90 And CInt(Label1207.Text) > 79 Then
            Label1207.BackColor = Color.Yellow
        ElseIf CInt(Label1207.Text) < 80 And CInt(Label1207.Text) > 74 Then
            ' 75 fails "> 79" in the Yellow test above and passes here; 74 fails "> 74" and
            ' reaches Else.
            Label1207.BackColor = Color.GreenYellow
        Else
            ' Only BackColor is written. The Text and every other property of the label stay as
            ' they were, so a second call with unchanged Text gives the same colours.
            Label1207.BackColor = Color.White
        End If

        'FORME
        If CInt(Label1206.Text) > 94 And CInt(Label1206.Text) < 100 Then
            ' CInt rounds a fractional Text written in the current culture's number format instead
            ' of throwing, and a half goes to the even whole number. So 94.5 becomes 94 and is
            ' Orange, while 95.5 becomes 96 and is Red.
            Label1206.BackColor = Color.Red
        ElseIf CInt(Label1206.Text) < 95 And CInt(Label1206.Text) > 89 Then
            Label1206.BackColor = Color.Orange
        ElseIf CInt(Label1206.Text) < 90 And CInt(Label1206.Text) > 79 Then
            Label1206.BackColor = Color.Yellow
        ElseIf CInt(Label1206.Text) < 80 And CInt(Label1206.Text) > 74 Then
            ' Rounding happens inside each comparison, so a Text of 74.6 in that format becomes 75
            ' and gets GreenYellow, even though the written value is below 75.
            Label1206.BackColor = Color.GreenYellow
        Else
            Label1206.BackColor = Color.White
        End If

        'STATISTIQUE
        If CInt(Label1205.Text) > 94 And CInt(Label1205.Text) < 100 Then
            ' A Text too large for an Integer, such as 3000000000, makes CInt throw
            ' OverflowException rather than return a value. Like a non-numeric Text, this ends the
            ' method before the labels after this one are recoloured.
            Label1205.BackColor = Color.Red
        ElseIf CInt(Label1205.Text) < 95 And CInt(Label1205.Text) > 89 Then
            Label1205.BackColor = Color.Orange
        ElseIf CInt(Label1205.Text) < 90 And CInt(Label1205.Text) > 79 Then
            Label1205.BackColor = Color.Yellow
        ElseIf CInt(Label1205.Text) < 80 And CInt(Label1205.Text) > 74 Then
            ' Each block reads only its own label's Text. The labels are independent except that
            ' they share one path through the method when a conversion throws.
            Label1205.BackColor = Color.GreenYellow
        Else
            Label1205.BackColor = Color.White
        End If

        ' The same rules as Label1208 apply here: an empty or non-numeric Text stops the method
        ' before Label1204 through Label1183 are recoloured.
        If CInt(Label1204.Text) > 94 And CInt(Label1204.Text) < 100 Then
            ' For 99 both sides of the Red test pass. For 94 the test fails on "> 94", and the
            ' Orange test below then takes the value.
            Label1204.BackColor = Color.Red
        ElseIf CInt(Label1204.Text) < 95 And CInt(Label1204.Text) > 89 Then
            Label1204.BackColor = Color.Orange
        ElseIf CInt(Label1204.Text) < 90 And CInt(Label1204.Text) > 79 Then
            Label1204.BackColor = Color.Yellow
        ElseIf CInt(Label1204.Text) < 80 And CInt(Label1204.Text) > 74 Then
            Label1204.BackColor = Color.GreenYellow
        Else
            Label1204.BackColor = Color.White
        End If


        ' The labels from here on have no heading comment, but each block has the same four bands
        ' and the same White fallback as Label1208.
        If CInt(Label1203.Text) > 94 And CInt(Label1203.Text) < 100 Then
            Label1203.BackColor = Color.Red
        ElseIf CInt(Label1203.Text) < 95 And CInt(Label1203.Text) > 89 Then
            Label1203.BackColor = Color.Orange
        ElseIf CInt(Label1203.Text) < 90 And CInt(Label1203.Text) > 79 Then
            Label1203.BackColor = Color.Yellow
        ElseIf CInt(Label1203.Text) < 80 And CInt(Label1203.Text) > 74 Then
            Label1203.BackColor = Color.GreenYellow
        Else
            Label1203.BackColor = Color.White
        End If
        ' Because no block reads another label, the order of the blocks matters only for which
        ' labels are skipped when a conversion throws.
        If CInt(Label1202.Text) > 94 And CInt(Label1202.Text) < 100 Then
            Label1202.BackColor = Color.Red
        ElseIf CInt(Label1202.Text) < 95 And CInt(Label1202.Text) > 89 Then
            Label1202.BackColor = Color.Orange
        ElseIf CInt(Label1202.Text) < 90 And CInt(Label1202.Text) > 79 Then
            Label1202.BackColor = Color.Yellow
        ElseIf CInt(Label1202.Text) < 80 And CInt(Label1202.Text) > 74 Then
            Label1202.BackColor = Color.GreenYellow
        Else
            Label1202.BackColor = Color.White
        End If

        ' Each band test gives both an upper and a lower bound, and both are needed. Orange's "<
        ' 95" looks redundant after the Red test, but 100 and above fail Red on "< 100" and still
        ' pass "> 89", so only "< 95" keeps them out of Orange.
        If CInt(Label1201.Text) > 94 And CInt(Label1201.Text) < 100 Then
            Label1201.BackColor = Color.Red
        ElseIf CInt(Label1201.Text) < 95 And CInt(Label1201.Text) > 89 Then
            Label1201.BackColor = Color.Orange
        ElseIf CInt(Label1201.Text) < 90 And CInt(Label1201.Text) > 79 Then
            Label1201.BackColor = Color.Yellow
        ElseIf CInt(Label1201.Text) < 80 And CInt(Label1201.Text) > 74 Then
            Label1201.BackColor = Color.GreenYellow
        Else
            Label1201.BackColor = Color.White
        End If

        ' With 150 as Text, the Red test fails on "< 100" and each later test fails on its upper
        ' bound, so White is set after eight conversions.
        If CInt(Label1200.Text) > 94 And CInt(Label1200.Text) < 100 Then
            Label1200.BackColor = Color.Red
        ElseIf CInt(Label1200.Text) < 95 And CInt(Label1200.Text) > 89 Then
            Label1200.BackColor = Color.Orange
        ElseIf CInt(Label1200.Text) < 90 And CInt(Label1200.Text) > 79 Then
            Label1200.BackColor = Color.Yellow
        ElseIf CInt(Label1200.Text) < 80 And CInt(Label1200.Text) > 74 Then
            Label1200.BackColor = Color.GreenYellow
        Else
            Label1200.BackColor = Color.White
        End If

        ' If the Text here fails to convert, Label1208 through Label1200 have already been
        ' recoloured in this call, while this label and the ones below keep their earlier colours.
        If CInt(Label1199.Text) > 94 And CInt(Label1199.Text) < 100 Then
            Label1199.BackColor = Color.Red
        ElseIf CInt(Label1199.Text) < 95 And CInt(Label1199.Text) > 89 Then
            Label1199.BackColor = Color.Orange
        ElseIf CInt(Label1199.Text) < 90 And CInt(Label1199.Text) > 79 Then
            Label1199.BackColor = Color.Yellow
        ElseIf CInt(Label1199.Text) < 80 And CInt(Label1199.Text) > 74 Then
            Label1199.BackColor = Color.GreenYellow
        Else
            Label1199.BackColor = Color.White
        End If

        If CInt(Label1198.Text) > 94 And CInt(Label1198.Text) < 100 Then
            Label1198.BackColor = Color.Red
        ElseIf CInt(Label1198.Text) < 95 And CInt(Label1198.Text) > 89 Then
            Label1198.BackColor = Color.Orange
        ElseIf CInt(Label1198.Text) < 90 And CInt(Label1198.Text) > 79 Then
            Label1198.BackColor = Color.Yellow
        ElseIf CInt(Label1198.Text) < 80 And CInt(Label1198.Text) > 74 Then
            Label1198.BackColor = Color.GreenYellow
        Else
            Label1198.BackColor = Color.White
        End If

        ' For 85, the Red and Orange tests each fail on their lower bound, and the Yellow test
        ' passes on both sides, so the label turns Yellow after six conversions of its Text.
        If CInt(Label1197.Text) > 94 And CInt(Label1197.Text) < 100 Then
            Label1197.BackColor = Color.Red
        ElseIf CInt(Label1197.Text) < 95 And CInt(Label1197.Text) > 89 Then
            Label1197.BackColor = Color.Orange
        ElseIf CInt(Label1197.Text) < 90 And CInt(Label1197.Text) > 79 Then
            Label1197.BackColor = Color.Yellow
        ElseIf CInt(Label1197.Text) < 80 And CInt(Label1197.Text) > 74 Then
            Label1197.BackColor = Color.GreenYellow
        Else
            Label1197.BackColor = Color.White
        End If

        ' Each band's upper bound sits right next to the lower bound of the band above, for
        ' example Yellow's "< 90" against Orange's "> 89", so no whole number from 75 to 99 falls
        ' between two bands.
        If CInt(Label1196.Text) > 94 And CInt(Label1196.Text) < 100 Then
            Label1196.BackColor = Color.Red
        ElseIf CInt(Label1196.Text) < 95 And CInt(Label1196.Text) > 89 Then
            Label1196.BackColor = Color.Orange
        ElseIf CInt(Label1196.Text) < 90 And CInt(Label1196.Text) > 79 Then
            Label1196.BackColor = Color.Yellow
        ElseIf CInt(Label1196.Text) < 80 And CInt(Label1196.Text) > 74 Then
            Label1196.BackColor = Color.GreenYellow
        Else
            Label1196.BackColor = Color.White
        End If

        ' Moving a band edge means changing two constants. For example, raising the Red threshold
        ' to 96 needs "> 95" in the Red test and "< 96" in the Orange test, and this has to be
        ' repeated in all 26 blocks.
        If CInt(Label1195.Text) > 94 And CInt(Label1195.Text) < 100 Then
            Label1195.BackColor = Color.Red
        ElseIf CInt(Label1195.Text) < 95 And CInt(Label1195.Text) > 89 Then
            Label1195.BackColor = Color.Orange
        ElseIf CInt(Label1195.Text) < 90 And CInt(Label1195.Text) > 79 Then
            Label1195.BackColor = Color.Yellow
        ElseIf CInt(Label1195.Text) < 80 And CInt(Label1195.Text) > 74 Then
            Label1195.BackColor = Color.GreenYellow
        Else
            Label1195.BackColor = Color.White
        End If

        If CInt(Label1194.Text) > 94 And CInt(Label1194.Text) < 100 Then
            Label1194.BackColor = Color.Red
        ElseIf CInt(Label1194.Text) < 95 And CInt(Label1194.Text) > 89 Then
            Label1194.BackColor = Color.Orange
        ElseIf CInt(Label1194.Text) < 90 And CInt(Label1194.Text) > 79 Then
            Label1194.BackColor = Color.Yellow
        ElseIf CInt(Label1194.Text) < 80 And CInt(Label1194.Text) > 74 Then
            Label1194.BackColor = Color.GreenYellow
        Else
            Label1194.BackColor = Color.White
        End If

        If CInt(Label1193.Text) > 94 And CInt(Label1193.Text) < 100 Then
            Label1193.BackColor = Color.Red
        ElseIf CInt(Label1193.Text) < 95 And CInt(Label1193.Text) > 89 Then
            Label1193.BackColor = Color.Orange
        ElseIf CInt(Label1193.Text) < 90 And CInt(Label1193.Text) > 79 Then
            Label1193.BackColor = Color.Yellow
        ElseIf CInt(Label1193.Text) < 80 And CInt(Label1193.Text) > 74 Then
            Label1193.BackColor = Color.GreenYellow
        Else
            Label1193.BackColor = Color.White
        End If

        If CInt(Label1192.Text) > 94 And CInt(Label1192.Text) < 100 Then
            Label1192.BackColor = Color.Red
        ElseIf CInt(Label1192.Text) < 95 And CInt(Label1192.Text) > 89 Then
            Label1192.BackColor = Color.Orange
        ElseIf CInt(Label1192.Text) < 90 And CInt(Label1192.Text) > 79 Then
            Label1192.BackColor = Color.Yellow
        ElseIf CInt(Label1192.Text) < 80 And CInt(Label1192.Text) > 74 Then
            Label1192.BackColor = Color.GreenYellow
        Else
            Label1192.BackColor = Color.White
        End If

        ' No Try block surrounds these tests, so a conversion error goes on to whatever called
        ' this Private method, and no block undoes a colour already set in the same call.
        If CInt(Label1191.Text) > 94 And CInt(Label1191.Text) < 100 Then
            Label1191.BackColor = Color.Red
        ElseIf CInt(Label1191.Text) < 95 And CInt(Label1191.Text) > 89 Then
            Label1191.BackColor = Color.Orange
        ElseIf CInt(Label1191.Text) < 90 And CInt(Label1191.Text) > 79 Then
            Label1191.BackColor = Color.Yellow
        ElseIf CInt(Label1191.Text) < 80 And CInt(Label1191.Text) > 74 Then
            Label1191.BackColor = Color.GreenYellow
        Else
            Label1191.BackColor = Color.White
        End If


        ' 95 passes both sides of the Red test, so it is the lowest Red value; 94 is the highest
        ' Orange value.
        If CInt(Label1190.Text) > 94 And CInt(Label1190.Text) < 100 Then
            Label1190.BackColor = Color.Red
        ElseIf CInt(Label1190.Text) < 95 And CInt(Label1190.Text) > 89 Then
            Label1190.BackColor = Color.Orange
        ElseIf CInt(Label1190.Text) < 90 And CInt(Label1190.Text) > 79 Then
            Label1190.BackColor = Color.Yellow
        ElseIf CInt(Label1190.Text) < 80 And CInt(Label1190.Text) > 74 Then
            Label1190.BackColor = Color.GreenYellow
        Else
            Label1190.BackColor = Color.White
        End If

        ' 79 fails Red, Orange and Yellow on their lower bounds, then passes "< 80" and "> 74"
        ' here, so it is the highest GreenYellow value.
        If CInt(Label1189.Text) > 94 And CInt(Label1189.Text) < 100 Then
            Label1189.BackColor = Color.Red
        ElseIf CInt(Label1189.Text) < 95 And CInt(Label1189.Text) > 89 Then
            Label1189.BackColor = Color.Orange
        ElseIf CInt(Label1189.Text) < 90 And CInt(Label1189.Text) > 79 Then
            Label1189.BackColor = Color.Yellow
        ElseIf CInt(Label1189.Text) < 80 And CInt(Label1189.Text) > 74 Then
            Label1189.BackColor = Color.GreenYellow
        Else
            Label1189.BackColor = Color.White
        End If


        If CInt(Label1188.Text) > 94 And CInt(Label1188.Text) < 100 Then
            Label1188.BackColor = Color.Red
        ElseIf CInt(Label1188.Text) < 95 And CInt(Label1188.Text) > 89 Then
            Label1188.BackColor = Color.Orange
        ElseIf CInt(Label1188.Text) < 90 And CInt(Label1188.Text) > 79 Then
            Label1188.BackColor = Color.Yellow
        ElseIf CInt(Label1188.Text) < 80 And CInt(Label1188.Text) > 74 Then
            Label1188.BackColor = Color.GreenYellow
        Else
            Label1188.BackColor = Color.White
        End If

        If CInt(Label1187.Text) > 94 And CInt(Label1187.Text) < 100 Then
            Label1187.BackColor = Color.Red
        ElseIf CInt(Label1187.Text) < 95 And CInt(Label1187.Text) > 89 Then
            Label1187.BackColor = Color.Orange
        ElseIf CInt(Label1187.Text) < 90 And CInt(Label1187.Text) > 79 Then
            Label1187.BackColor = Color.Yellow
        ElseIf CInt(Label1187.Text) < 80 And CInt(Label1187.Text) > 74 Then
            Label1187.BackColor = Color.GreenYellow
        Else
            Label1187.BackColor = Color.White
        End If

        If CInt(Label1186.Text) > 94 And CInt(Label1186.Text) < 100 Then
            Label1186.BackColor = Color.Red
        ElseIf CInt(Label1186.Text) < 95 And CInt(Label1186.Text) > 89 Then
            Label1186.BackColor = Color.Orange
        ElseIf CInt(Label1186.Text) < 90 And CInt(Label1186.Text) > 79 Then
            Label1186.BackColor = Color.Yellow
        ElseIf CInt(Label1186.Text) < 80 And CInt(Label1186.Text) > 74 Then
            Label1186.BackColor = Color.GreenYellow
        Else
            Label1186.BackColor = Color.White
        End If


        If CInt(Label1185.Text) > 94 And CInt(Label1185.Text) < 100 Then
            Label1185.BackColor = Color.Red
        ElseIf CInt(Label1185.Text) < 95 And CInt(Label1185.Text) > 89 Then
            Label1185.BackColor = Color.Orange
        ElseIf CInt(Label1185.Text) < 90 And CInt(Label1185.Text) > 79 Then
            Label1185.BackColor = Color.Yellow
        ElseIf CInt(Label1185.Text) < 80 And CInt(Label1185.Text) > 74 Then
            Label1185.BackColor = Color.GreenYellow
        Else
            Label1185.BackColor = Color.White
        End If


        ' The coloured bands cover 25 whole numbers, 75 through 99: 5 Red, 5 Orange, 10 Yellow and
        ' 5 GreenYellow.
        If CInt(Label1184.Text) > 94 And CInt(Label1184.Text) < 100 Then
            Label1184.BackColor = Color.Red
        ElseIf CInt(Label1184.Text) < 95 And CInt(Label1184.Text) > 89 Then
            Label1184.BackColor = Color.Orange
        ElseIf CInt(Label1184.Text) < 90 And CInt(Label1184.Text) > 79 Then
            Label1184.BackColor = Color.Yellow
        ElseIf CInt(Label1184.Text) < 80 And CInt(Label1184.Text) > 74 Then
            Label1184.BackColor = Color.GreenYellow
        Else
            Label1184.BackColor = Color.White
        End If

        ' This is the last label checked. An exception in any earlier block means it keeps the
        ' colour from the previous call.
        If CInt(Label1183.Text) > 94 And CInt(Label1183.Text) < 100 Then
            Label1183.BackColor = Color.Red
        ElseIf CInt(Label1183.Text) < 95 And CInt(Label1183.Text) > 89 Then
            Label1183.BackColor = Color.Orange
        ElseIf CInt(Label1183.Text) < 90 And CInt(Label1183.Text) > 79 Then
            Label1183.BackColor = Color.Yellow
        ElseIf CInt(Label1183.Text) < 80 And CInt(Label1183.Text) > 74 Then
            Label1183.BackColor = Color.GreenYellow
        Else
            ' Once this assignment runs, every one of the 26 labels holds the colour for its
            ' current Text, because reaching it means no conversion threw.
            Label1183.BackColor = Color.White
        End If

    End Sub

End Class
