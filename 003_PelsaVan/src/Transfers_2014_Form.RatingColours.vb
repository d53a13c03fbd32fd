' Recolours a fixed set of text boxes on this form by the value each one shows, so that high
' values stand out. Its one method reads each box's text, converts it with CInt where needed, and
' sets BackColor from a fixed band table. It returns nothing and keeps no state between calls.
' Twenty boxes share a four-band scale, three more are marked only at the values 8 and 7, and one
' box's rule depends on the entry selected in a combo box. Each call overwrites the colour of
' every box it reaches, so it can be run again after the texts change.
Partial Public Class Transfers_2014_Form
    Inherits System.Windows.Forms.Form

''' <summary>
''' Works through the boxes in a fixed order, and each If block is independent of the others. Every
''' numeric comparison calls CInt on the Text, so an empty or non-numeric text raises
''' InvalidCastException. The boxes after the failing one then keep their old colours, and the
''' exception passes to the caller. Every box must therefore hold a number before this runs, except
''' TextBox142 under the PES 2013 entry, which is compared as text.
''' </summary>
Private Sub AffichageCouleurTextboxPlayer2()
        ' The four bands are closed ranges of whole numbers: 95 to 99 is red, 90 to 94 orange, 80
        ' to 89 yellow and 75 to 79 green-yellow. Anything else falls to white. For example, 100
        ' fails the < 100 test here and every later test, so it ends white.
        If CInt(TextBox163.Text) > 94 And CInt(TextBox163.Text) < 100 Then
            TextBox163.BackColor = Color.Red
        ElseIf CInt(TextBox163.Text) < 95 And CInt(TextBox163.Text) > 89 Then
            TextBox163.BackColor = Color.Orange
        ElseIf CInt(TextBox163.Text) < 90 And CInt(TextBox163.Text) > 79 Then
            TextBox163.BackColor = Color.Yellow
        ElseIf CInt(TextBox163.Text) < 80 And CInt(TextBox163.Text) > 74 Then
            TextBox163.BackColor = Color.GreenYellow
        Else
            TextBox163.BackColor = Color.White
        End If
        ' CInt rounds a decimal text before the test. So 94.6 counts as 95 and turns red, while
        ' 74.4 counts as 74 and stays white.
        If CInt(TextBox162.Text) > 94 And CInt(TextBox162.Text) < 100 Then
            TextBox162.BackColor = Color.Red
        ElseIf CInt(TextBox162.Text) < 95 And CInt(TextBox162.Text) > 89 Then
            TextBox162.BackColor = Color.Orange
        ElseIf CInt(TextBox162.Text) < 90 And CInt(TextBox162.Text) > 79 Then
            TextBox162.BackColor = Color.Yellow
        ElseIf CInt(TextBox162.Text) < 80 And CInt(TextBox162.Text) > 74 Then
            TextBox162.BackColor = Color.GreenYellow
        Else
            TextBox162.BackColor = Color.White
        End If
        If CInt(TextBox161.Text) > 94 And CInt(TextBox161.Text) < 100 Then
            TextBox161.BackColor = Color.Red
        ElseIf CInt(TextBox161.Text) < 95 And CInt(TextBox161.Text) > 89 Then
            TextBox161.BackColor = Color.Orange
        ElseIf CInt(TextBox161.Text) < 90 And CInt(TextBox161.Text) > 79 Then
            TextBox161.BackColor = Color.Yellow
        ElseIf CInt(TextBox161.Text) < 80 And CInt(TextBox161.Text) > 74 Then
            TextBox161.BackColor = Color.GreenYellow
        Else
            TextBox161.BackColor = Color.White
        End If
        If CInt(TextBox160.Text) > 94 And CInt(TextBox160.Text) < 100 Then
            TextBox160.BackColor = Color.Red
        ElseIf CInt(TextBox160.Text) < 95 And CInt(TextBox160.Text) > 89 Then
            TextBox160.BackColor = Color.Orange
        ElseIf CInt(TextBox160.Text) < 90 And CInt(TextBox160.Text) > 79 Then
            TextBox160.BackColor = Color.Yellow
        ElseIf CInt(TextBox160.Text) < 80 And CInt(TextBox160.Text) > 74 Then
            TextBox160.BackColor = Color.GreenYellow
        Else
            TextBox160.BackColor = Color.White
        End If
        If CInt(TextBox159.Text) > 94 And CInt(TextBox159.Text) < 100 Then
            TextBox159.BackColor = Color.Red
        ElseIf CInt(TextBox159.Text) < 95 And CInt(TextBox159.Text) > 89 Then
            TextBox159.BackColor = Color.Orange
        ElseIf CInt(TextBox159.Text) < 90 And CInt(TextBox159.Text) > 79 Then
            TextBox159.BackColor = Color.Yellow
        ElseIf CInt(TextBox159.Text) < 80 And CInt(TextBox159.Text) > 74 Then
            TextBox159.BackColor = Color.GreenYellow
        Else
            TextBox159.BackColor = Color.White
        End If
        ' Same scale as the boxes above. Each box repeats its own copy of the thresholds, so
        ' changing a band means editing all twenty blocks alike.
        If CInt(TextBox158.Text) > 94 And CInt(TextBox158.Text) < 100 Then
            TextBox158.BackColor = Color.Red
        ElseIf CInt(TextBox158.Text) < 95 And CInt(TextBox158.Text) > 89 Then
            TextBox158.BackColor = Color.Orange
        ElseIf CInt(TextBox158.Text) < 90 And CInt(TextBox158.Text) > 79 Then
            TextBox158.BackColor = Color.Yellow
        ElseIf CInt(TextBox158.Text) < 80 And CInt(TextBox158.Text) > 74 Then
            TextBox158.BackColor = Color.GreenYellow
        Else
            TextBox158.BackColor = Color.White
        End If
        If CInt(TextBox157.Text) > 94 And CInt(TextBox157.Text) < 100 Then
            TextBox157.BackColor = Color.Red
        ElseIf CInt(TextBox157.Text) < 95 And CInt(TextBox157.Text) > 89 Then
            TextBox157.BackColor = Color.Orange
        ElseIf CInt(TextBox157.Text) < 90 And CInt(TextBox157.Text) > 79 Then
            TextBox157.BackColor = Color.Yellow
        ElseIf CInt(TextBox157.Text) < 80 And CInt(TextBox157.Text) > 74 Then
            TextBox157.BackColor = Color.GreenYellow
        Else
            TextBox157.BackColor = Color.White
        End If
        If CInt(TextBox156.Text) > 94 And CInt(TextBox156.Text) < 100 Then
            TextBox156.BackColor = Color.Red
        ElseIf CInt(TextBox156.Text) < 95 And CInt(TextBox156.Text) > 89 Then
            TextBox156.BackColor = Color.Orange
        ElseIf CInt(TextBox156.Text) < 90 And CInt(TextBox156.Text) > 79 Then
            TextBox156.BackColor = Color.Yellow
        ElseIf CInt(TextBox156.Text) < 80 And CInt(TextBox156.Text) > 74 Then
            TextBox156.BackColor = Color.GreenYellow
        Else
            TextBox156.BackColor = Color.White
        End If
        If CInt(TextBox155.Text) > 94 And CInt(TextBox155.Text) < 100 Then
            TextBox155.BackColor = Color.Red
        ElseIf CInt(TextBox155.Text) < 95 And CInt(TextBox155.Text) > 89 Then
            TextBox155.BackColor = Color.Orange
        ElseIf CInt(TextBox155.Text) < 90 And CInt(TextBox155.Text) > 79 Then
            TextBox155.BackColor = Color.Yellow
        ElseIf CInt(TextBox155.Text) < 80 And CInt(TextBox155.Text) > 74 Then
            TextBox155.BackColor = Color.GreenYellow
        Else
            TextBox155.BackColor = Color.White
        End If
        If CInt(TextBox154.Text) > 94 And CInt(TextBox154.Text) < 100 Then
            TextBox154.BackColor = Color.Red
        ElseIf CInt(TextBox154.Text) < 95 And CInt(TextBox154.Text) > 89 Then
            TextBox154.BackColor = Color.Orange
        ElseIf CInt(TextBox154.Text) < 90 And CInt(TextBox154.Text) > 79 Then
            TextBox154.BackColor = Color.Yellow
        ElseIf CInt(TextBox154.Text) < 80 And CInt(TextBox154.Text) > 74 Then
            TextBox154.BackColor = Color.GreenYellow
        Else
            TextBox154.BackColor = Color.White
        End If
        If CInt(TextBox153.Text) > 94 And CInt(TextBox153.Text) < 100 Then
            TextBox153.BackColor = Color.Red
        ElseIf CInt(TextBox153.Text) < 95 And CInt(TextBox153.Text) > 89 Then
            TextBox153.BackColor = Color.Orange
        ElseIf CInt(TextBox153.Text) < 90 And CInt(TextBox153.Text) > 79 Then
            TextBox153.BackColor = Color.Yellow
        ElseIf CInt(TextBox153.Text) < 80 And CInt(TextBox153.Text) > 74 Then
            TextBox153.BackColor = Color.GreenYellow
        Else
            TextBox153.BackColor = Color.White
        End If
        If CInt(TextBox152.Text) > 94 And CInt(TextBox152.Text) < 100 Then
            TextBox152.BackColor = Color.Red
        ElseIf CInt(TextBox152.Text) < 95 And CInt(TextBox152.Text) > 89 Then
            TextBox152.BackColor = Color.Orange
        ElseIf CInt(TextBox152.Text) < 90 And CInt(TextBox152.Text) > 79 Then
            TextBox152.BackColor = Color.Yellow
        ElseIf CInt(TextBox152.Text) < 80 And CInt(TextBox152.Text) > 74 Then
            TextBox152.BackColor = Color.GreenYellow
        Else
            TextBox152.BackColor = Color.White
        End If
        If CInt(TextBox151.Text) > 94 And CInt(TextBox151.Text) < 100 Then
            TextBox151.BackColor = Color.Red
        ElseIf CInt(TextBox151.Text) < 95 And CInt(TextBox151.Text) > 89 Then
            TextBox151.BackColor = Color.Orange
        ElseIf CInt(TextBox151.Text) < 90 And CInt(TextBox151.Text) > 79 Then
            TextBox151.BackColor = Color.Yellow
        ElseIf CInt(TextBox151.Text) < 80 And CInt(TextBox151.Text) > 74 Then
            TextBox151.BackColor = Color.GreenYellow
        Else
            TextBox151.BackColor = Color.White
        End If
        If CInt(TextBox150.Text) > 94 And CInt(TextBox150.Text) < 100 Then
            TextBox150.BackColor = Color.Red
        ElseIf CInt(TextBox150.Text) < 95 And CInt(TextBox150.Text) > 89 Then
            TextBox150.BackColor = Color.Orange
        ElseIf CInt(TextBox150.Text) < 90 And CInt(TextBox150.Text) > 79 Then
            TextBox150.BackColor = Color.Yellow
        ElseIf CInt(TextBox150.Text) < 80 And CInt(TextBox150.Text) > 74 Then
            TextBox150.BackColor = Color.GreenYellow
        Else
            TextBox150.BackColor = Color.White
        End If
        If CInt(TextBox149.Text) > 94 And CInt(TextBox149.Text) < 100 Then
            TextBox149.BackColor = Color.Red
        ElseIf CInt(TextBox149.Text) < 95 And CInt(TextBox149.Text) > 89 Then
            TextBox149.BackColor = Color.Orange
        ElseIf CInt(TextBox149.Text) < 90 And CInt(TextBox149.Text) > 79 Then
            TextBox149.BackColor = Color.Yellow
        ElseIf CInt(TextBox149.Text) < 80 And CInt(TextBox149.Text) > 74 Then
            TextBox149.BackColor = Color.GreenYellow
        Else
            TextBox149.BackColor = Color.White
        End If
        If CInt(TextBox148.Text) > 94 And CInt(TextBox148.Text) < 100 Then
            TextBox148.BackColor = Color.Red
        ElseIf CInt(TextBox148.Text) < 95 And CInt(TextBox148.Text) > 89 Then
            TextBox148.BackColor = Color.Orange
        ElseIf CInt(TextBox148.Text) < 90 And CInt(TextBox148.Text) > 79 Then
            TextBox148.BackColor = Color.Yellow
        ElseIf CInt(TextBox148.Text) < 80 And CInt(TextBox148.Text) > 74 Then
            TextBox148.BackColor = Color.GreenYellow
        Else
            TextBox148.BackColor = Color.White
        End If
        If CInt(TextBox147.Text) > 94 And CInt(TextBox147.Text) < 100 Then
            TextBox147.BackColor = Color.Red
        ElseIf CInt(TextBox147.Text) < 95 And CInt(TextBox147.Text) > 89 Then
            TextBox147.BackColor = Color.Orange
        ElseIf CInt(TextBox147.Text) < 90 And CInt(TextBox147.Text) > 79 Then
            TextBox147.BackColor = Color.Yellow
        ElseIf CInt(TextBox147.Text) < 80 And CInt(TextBox147.Text) > 74 Then
            TextBox147.BackColor = Color.GreenYellow
        Else
            TextBox147.BackColor = Color.White
        End If
        If CInt(TextBox146.Text) > 94 And CInt(TextBox146.Text) < 100 Then
            TextBox146.BackColor = Color.Red
        ElseIf CInt(TextBox146.Text) < 95 And CInt(TextBox146.Text) > 89 Then
            TextBox146.BackColor = Color.Orange
        ElseIf CInt(TextBox146.Text) < 90 And CInt(TextBox146.Text) > 79 Then
            TextBox146.BackColor = Color.Yellow
        ElseIf CInt(TextBox146.Text) < 80 And CInt(TextBox146.Text) > 74 Then
            TextBox146.BackColor = Color.GreenYellow
        Else
            TextBox146.BackColor = Color.White
        End If
        If CInt(TextBox145.Text) > 94 And CInt(TextBox145.Text) < 100 Then
            TextBox145.BackColor = Color.Red
        ElseIf CInt(TextBox145.Text) < 95 And CInt(TextBox145.Text) > 89 Then
            TextBox145.BackColor = Color.Orange
        ElseIf CInt(TextBox145.Text) < 90 And CInt(TextBox145.Text) > 79 Then
            TextBox145.BackColor = Color.Yellow
        ElseIf CInt(TextBox145.Text) < 80 And CInt(TextBox145.Text) > 74 Then
            TextBox145.BackColor = Color.GreenYellow
        Else
            TextBox145.BackColor = Color.White
        End If
        ' TextBox144 is the last box on the four-band scale. The boxes that follow use exact
        ' matches instead.
        If CInt(TextBox144.Text) > 94 And CInt(TextBox144.Text) < 100 Then
            TextBox144.BackColor = Color.Red
        ElseIf CInt(TextBox144.Text) < 95 And CInt(TextBox144.Text) > 89 Then
            TextBox144.BackColor = Color.Orange
        ElseIf CInt(TextBox144.Text) < 90 And CInt(TextBox144.Text) > 79 Then
            TextBox144.BackColor = Color.Yellow
        ElseIf CInt(TextBox144.Text) < 80 And CInt(TextBox144.Text) > 74 Then
            TextBox144.BackColor = Color.GreenYellow
        Else
            TextBox144.BackColor = Color.White
        End If

        ' These three boxes use exact matches only: 8 is red, 7 orange, and every other number,
        ' including 9 and above, is white. TextBox142 is left out of this group because its rule
        ' depends on the combo box below.
        If CInt(TextBox143.Text) = 8 Then
            TextBox143.BackColor = Color.Red
        ElseIf CInt(TextBox143.Text) = 7 Then
            TextBox143.BackColor = Color.Orange
        Else
            TextBox143.BackColor = Color.White
        End If
        If CInt(TextBox141.Text) = 8 Then
            TextBox141.BackColor = Color.Red
        ElseIf CInt(TextBox141.Text) = 7 Then
            TextBox141.BackColor = Color.Orange
        Else
            TextBox141.BackColor = Color.White
        End If
        If CInt(TextBox140.Text) = 8 Then
            TextBox140.BackColor = Color.Red
        ElseIf CInt(TextBox140.Text) = 7 Then
            TextBox140.BackColor = Color.Orange
        Else
            TextBox140.BackColor = Color.White
        End If


        ' The rule for TextBox142 follows the item selected in ComboBox_Show_OF2_ListTeam2, which
        ' is compared with the three listed strings. If nothing is selected, or the item matches
        ' none of them, no branch runs and TextBox142 keeps whatever colour it already had.
        Select Case ComboBox_Show_OF2_ListTeam2.SelectedItem
            ' Both PES 2014 entries apply the same numeric rule: 3 is red and 2 orange. Both still
            ' convert with CInt, so a letter in TextBox142 raises an exception under these
            ' entries.
            Case "[PES 2014] OF"
                If CInt(TextBox142.Text) = 3 Then
                    TextBox142.BackColor = Color.Red
                ElseIf CInt(TextBox142.Text) = 2 Then
                    TextBox142.BackColor = Color.Orange
                Else
                    TextBox142.BackColor = Color.White
                End If
            ' Identical to the case above but written out separately, so an edit to one case does
            ' not reach the other.
            Case "[PES 2014] OF2"
                If CInt(TextBox142.Text) = 3 Then
                    TextBox142.BackColor = Color.Red
                ElseIf CInt(TextBox142.Text) = 2 Then
                    TextBox142.BackColor = Color.Orange
                Else
                    TextBox142.BackColor = Color.White
                End If
            ' Under this entry the box is compared as text, without CInt, so letters are valid and
            ' no conversion error can arise here. The match is on the exact string: "A" is red and
            ' "B" orange.
            Case "[PES 2013] OF2"
                If TextBox142.Text = "A" Then
                    TextBox142.BackColor = Color.Red
                ElseIf TextBox142.Text = "B" Then
                    TextBox142.BackColor = Color.Orange
                Else
                    ' Any other text falls to white here, including an empty box, a number or a
                    ' letter other than A or B.
                    TextBox142.BackColor = Color.White
                End If
        End Select
    End Sub

End Class
