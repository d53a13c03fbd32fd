Imports System.Runtime.InteropServices.Marshal
Imports System.Resources
Imports System.Media
Imports Un4seen.Bass
Imports Queens_ImageControl
Imports System.Data.OleDb
Imports System.Net.WebRequestMethods
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports nQuant
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

#Region "Fonction aide modification attribut joueur"
    
    ''' <summary>
    ''' Colours each player-attribute box by its rating tier, then refreshes the comparison display.
    ''' Every box is read with CInt on its Text. An empty or non-numeric box throws
    ''' InvalidCastException, and text beyond the Integer range throws OverflowException. Either way
    ''' the method stops at that box, boxes after it keep their earlier colour, and
    ''' AffichageCompareTextboxPlayer is not reached. Text with a fraction is rounded by CInt rather
    ''' than rejected, so a value just under a boundary can land in the tier above. Each box is
    ''' handled on its own, so the block order matters only for which boxes are coloured before a
    ''' failing conversion.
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
            TextBox133.BackColor = Color.Red
        ElseIf CInt(TextBox133.Text) < 95 And CInt(TextBox133.Text) > 89 Then
            TextBox133.BackColor = Color.Orange
        ElseIf CInt(TextBox133.Text) < 90 And CInt(TextBox133.Text) > 79 Then
            TextBox133.BackColor = Color.Yellow
        ElseIf CInt(TextBox133.Text) < 80 And CInt(TextBox133.Text) > 74 Then
            TextBox133.BackColor = Color.GreenYellow
        Else
            TextBox133.BackColor = Color.White
        End If
        'PAS
        If CInt(TextBox132.Text) > 94 And CInt(TextBox132.Text) < 100 Then
            TextBox132.BackColor = Color.Red
        ElseIf CInt(TextBox132.Text) < 95 And CInt(TextBox132.Text) > 89 Then
            TextBox132.BackColor = Color.Orange
        ElseIf CInt(TextBox132.Text) < 90 And CInt(TextBox132.Text) > 79 Then
            TextBox132.BackColor = Color.Yellow
        ElseIf CInt(TextBox132.Text) < 80 And CInt(TextBox132.Text) > 74 Then
            TextBox132.BackColor = Color.GreenYellow
        Else
            TextBox132.BackColor = Color.White
        End If
        'DRI
        If CInt(TextBox131.Text) > 94 And CInt(TextBox131.Text) < 100 Then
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
            TextBox115.BackColor = Color.Red
        ElseIf CInt(TextBox115.Text) < 95 And CInt(TextBox115.Text) > 89 Then
            TextBox115.BackColor = Color.Orange
        ElseIf CInt(TextBox115.Text) < 90 And CInt(TextBox115.Text) > 79 Then
            TextBox115.BackColor = Color.Yellow
        ElseIf CInt(TextBox115.Text) < 80 And CInt(TextBox115.Text) > 74 Then
            TextBox115.BackColor = Color.GreenYellow
        Else
            TextBox115.BackColor = Color.White
        End If
        'THR
        If CInt(TextBox114.Text) > 94 And CInt(TextBox114.Text) < 100 Then
            TextBox114.BackColor = Color.Red
        ElseIf CInt(TextBox114.Text) < 95 And CInt(TextBox114.Text) > 89 Then
            TextBox114.BackColor = Color.Orange
        ElseIf CInt(TextBox114.Text) < 90 And CInt(TextBox114.Text) > 79 Then
            TextBox114.BackColor = Color.Yellow
        ElseIf CInt(TextBox114.Text) < 80 And CInt(TextBox114.Text) > 74 Then
            TextBox114.BackColor = Color.GreenYellow
        Else
            TextBox114.BackColor = Color.White
        End If
        'STR
        If CInt(TextBox113.Text) > 94 And CInt(TextBox113.Text) < 100 Then
            TextBox113.BackColor = Color.Red
        ElseIf CInt(TextBox113.Text) < 95 And CInt(TextBox113.Text) > 89 Then
            TextBox113.BackColor = Color.Orange
        ElseIf CInt(TextBox113.Text) < 90 And CInt(TextBox113.Text) > 79 Then
            TextBox113.BackColor = Color.Yellow
        ElseIf CInt(TextBox113.Text) < 80 And CInt(TextBox113.Text) > 74 Then
            TextBox113.BackColor = Color.GreenYellow
        Else
            TextBox113.BackColor = Color.White
        End If
        'BAC
        If CInt(TextBox112.Text) > 94 And CInt(TextBox112.Text) < 100 Then
            TextBox112.BackColor = Color.Red
        ElseIf CInt(TextBox112.Text) < 95 And CInt(TextBox112.Text) > 89 Then
            TextBox112.BackColor = Color.Orange
        ElseIf CInt(TextBox112.Text) < 90 And CInt(TextBox112.Text) > 79 Then
            TextBox112.BackColor = Color.Yellow
        ElseIf CInt(TextBox112.Text) < 80 And CInt(TextBox112.Text) > 74 Then
            TextBox112.BackColor = Color.GreenYellow
        Else
            TextBox112.BackColor = Color.White
        End If
        'HEA
        If CInt(TextBox111.Text) > 94 And CInt(TextBox111.Text) < 100 Then
            TextBox111.BackColor = Color.Red
        ElseIf CInt(TextBox111.Text) < 95 And CInt(TextBox111.Text) > 89 Then
            TextBox111.BackColor = Color.Orange
        ElseIf CInt(TextBox111.Text) < 90 And CInt(TextBox111.Text) > 79 Then
            TextBox111.BackColor = Color.Yellow
        ElseIf CInt(TextBox111.Text) < 80 And CInt(TextBox111.Text) > 74 Then
            TextBox111.BackColor = Color.GreenYellow
        Else
            TextBox111.BackColor = Color.White
        End If
        'ANT
        If CInt(TextBox110.Text) > 94 And CInt(TextBox110.Text) < 100 Then
            TextBox110.BackColor = Color.Red
        ElseIf CInt(TextBox110.Text) < 95 And CInt(TextBox110.Text) > 89 Then
            TextBox110.BackColor = Color.Orange
        ElseIf CInt(TextBox110.Text) < 90 And CInt(TextBox110.Text) > 79 Then
            TextBox110.BackColor = Color.Yellow
        ElseIf CInt(TextBox110.Text) < 80 And CInt(TextBox110.Text) > 74 Then
            TextBox110.BackColor = Color.GreenYellow
        Else
            TextBox110.BackColor = Color.White
        End If
        'CON
        If CInt(TextBox109.Text) > 94 And CInt(TextBox109.Text) < 100 Then
            TextBox109.BackColor = Color.Red
        ElseIf CInt(TextBox109.Text) < 95 And CInt(TextBox109.Text) > 89 Then
            TextBox109.BackColor = Color.Orange
        ElseIf CInt(TextBox109.Text) < 90 And CInt(TextBox109.Text) > 79 Then
            TextBox109.BackColor = Color.Yellow
        ElseIf CInt(TextBox109.Text) < 80 And CInt(TextBox109.Text) > 74 Then
            TextBox109.BackColor = Color.GreenYellow
        Else
            TextBox109.BackColor = Color.White
        End If
        'Balanced Strong Foot
        If CInt(TextBox108.Text) = 8 Then
            ' These three fields use a separate scale: only an exact 8 is red and an exact 7 is
            ' orange. No range test is applied, so 9 or higher, like 6 or lower, is white.
            TextBox108.BackColor = Color.Red
        ElseIf CInt(TextBox108.Text) = 7 Then
            TextBox108.BackColor = Color.Orange
        Else
            ' Any value other than 7 or 8 is white, which also clears a colour left by an earlier
            ' call.
            TextBox108.BackColor = Color.White
        End If
        'Injury Resist
        If CInt(TextBox107.Text) = 8 Then
            TextBox107.BackColor = Color.Red
        ElseIf CInt(TextBox107.Text) = 7 Then
            TextBox107.BackColor = Color.Orange
        Else
            TextBox107.BackColor = Color.White
        End If
        'Dribble Accuracy
        If CInt(TextBox106.Text) = 8 Then
            TextBox106.BackColor = Color.Red
        ElseIf CInt(TextBox106.Text) = 7 Then
            TextBox106.BackColor = Color.Orange
        Else
            TextBox106.BackColor = Color.White
        End If

        'positions

        'Centre back position
        If CInt(TextBox194.Text) > 94 And CInt(TextBox194.Text) < 100 Then
            ' The position ratings and the fields after them reuse the 75, 80, 90 and 95
            ' boundaries of the attribute blocks above. Each block repeats its own literals, so
            ' changing a tier means editing every block separately.
            TextBox194.BackColor = Color.Red
        ElseIf CInt(TextBox194.Text) < 95 And CInt(TextBox194.Text) > 89 Then
            TextBox194.BackColor = Color.Orange
        ElseIf CInt(TextBox194.Text) < 90 And CInt(TextBox194.Text) > 79 Then
            TextBox194.BackColor = Color.Yellow
        ElseIf CInt(TextBox194.Text) < 80 And CInt(TextBox194.Text) > 74 Then
            TextBox194.BackColor = Color.GreenYellow
        Else
            TextBox194.BackColor = Color.White
        End If
        'Marking
        If CInt(TextBox195.Text) > 94 And CInt(TextBox195.Text) < 100 Then
            TextBox195.BackColor = Color.Red
        ElseIf CInt(TextBox195.Text) < 95 And CInt(TextBox195.Text) > 89 Then
            TextBox195.BackColor = Color.Orange
        ElseIf CInt(TextBox195.Text) < 90 And CInt(TextBox195.Text) > 79 Then
            TextBox195.BackColor = Color.Yellow
        ElseIf CInt(TextBox195.Text) < 80 And CInt(TextBox195.Text) > 74 Then
            TextBox195.BackColor = Color.GreenYellow
        Else
            TextBox195.BackColor = Color.White
        End If
        'Short Pass
        If CInt(TextBox196.Text) > 94 And CInt(TextBox196.Text) < 100 Then
            TextBox196.BackColor = Color.Red
        ElseIf CInt(TextBox196.Text) < 95 And CInt(TextBox196.Text) > 89 Then
            TextBox196.BackColor = Color.Orange
        ElseIf CInt(TextBox196.Text) < 90 And CInt(TextBox196.Text) > 79 Then
            TextBox196.BackColor = Color.Yellow
        ElseIf CInt(TextBox196.Text) < 80 And CInt(TextBox196.Text) > 74 Then
            TextBox196.BackColor = Color.GreenYellow
        Else
            TextBox196.BackColor = Color.White
        End If
        'Long Pass
        If CInt(TextBox197.Text) > 94 And CInt(TextBox197.Text) < 100 Then
            TextBox197.BackColor = Color.Red
        ElseIf CInt(TextBox197.Text) < 95 And CInt(TextBox197.Text) > 89 Then
            TextBox197.BackColor = Color.Orange
        ElseIf CInt(TextBox197.Text) < 90 And CInt(TextBox197.Text) > 79 Then
            TextBox197.BackColor = Color.Yellow
        ElseIf CInt(TextBox197.Text) < 80 And CInt(TextBox197.Text) > 74 Then
            TextBox197.BackColor = Color.GreenYellow
        Else
            TextBox197.BackColor = Color.White
        End If
        'Tackling
        If CInt(TextBox198.Text) > 94 And CInt(TextBox198.Text) < 100 Then
            TextBox198.BackColor = Color.Red
        ElseIf CInt(TextBox198.Text) < 95 And CInt(TextBox198.Text) > 89 Then
            TextBox198.BackColor = Color.Orange
        ElseIf CInt(TextBox198.Text) < 90 And CInt(TextBox198.Text) > 79 Then
            TextBox198.BackColor = Color.Yellow
        ElseIf CInt(TextBox198.Text) < 80 And CInt(TextBox198.Text) > 74 Then
            TextBox198.BackColor = Color.GreenYellow
        Else
            TextBox198.BackColor = Color.White
        End If
        'Header
        If CInt(TextBox199.Text) > 94 And CInt(TextBox199.Text) < 100 Then
            TextBox199.BackColor = Color.Red
        ElseIf CInt(TextBox199.Text) < 95 And CInt(TextBox199.Text) > 89 Then
            TextBox199.BackColor = Color.Orange
        ElseIf CInt(TextBox199.Text) < 90 And CInt(TextBox199.Text) > 79 Then
            TextBox199.BackColor = Color.Yellow
        ElseIf CInt(TextBox199.Text) < 80 And CInt(TextBox199.Text) > 74 Then
            TextBox199.BackColor = Color.GreenYellow
        Else
            TextBox199.BackColor = Color.White
        End If

        ' Runs only after every box above has been coloured, and only if none of the CInt
        ' conversions threw.
        AffichageCompareTextboxPlayer()
    End Sub
#End Region


End Class
