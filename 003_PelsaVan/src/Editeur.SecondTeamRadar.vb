' Builds five ratings for the second team's starting eleven from per-player stats: teamwork,
' defense, technique, speed and attack. It reads each of rows 0 to 10 of TableFormationTmp2, which
' gives a row index into table and a position code, and accumulates weighted stats from table. The
' averages are written as numbers into TextBox216 to TextBox220. They are then remapped onto a
' chart scale, bound to the "Main" series of Chart_Team2, and the text boxes are coloured by band
' from the unscaled numbers.
Imports PES2014Lib.PES2014
Imports PESLib.PESDB

Imports PES2014Lib
Imports PESLib.Player
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.DataVisualization.Charting

Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D


Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended


    ''' <summary>
    ''' Expects TableFormationTmp2 to hold at least eleven rows, each with an "Index" column that is
    ''' a valid row number in table.
    ''' </summary>
    Private Sub Afficher_Radar_Team2()
        ' The sums start at zero, as VB does for unassigned Integer locals, and PrTir and PrDef2
        ' count how many players fed the attack and defense sums.
        Dim Attaque As Integer, PrTir As Integer = 0, PrDef As Integer, PrDef2 As Integer = 0, VitesseMDef As Integer, VitesseMilieu As Integer, VitesseAttaque As Integer
        For Index As Integer = 0 To 10 Step 1
            Dim index_tmp As Integer = TableFormationTmp2.Rows(Index)("Index")
            ' Every one of the eleven players adds to teamwork, technique and speed whatever their
            ' position, with each player's value rounded before it is added.
            VitesseMDef += Math.Round((table.Rows(index_tmp)("Jeud'equipe")), 0)
            ' The weights 0.4, 0.1, 0.1, 0.1, 0.1 and 0.2 add up to 1, so a player with 80 in
            ' every one of these stats contributes exactly 80.
            VitesseMilieu += Math.Round((table.Rows(index_tmp)("Technique") * 0.4) + (table.Rows(index_tmp)("Effet") * 0.1) + (table.Rows(index_tmp)("PrecisionCF") * 0.1) + (table.Rows(index_tmp)("PrPasseLongue") * 0.1) + (table.Rows(index_tmp)("PrPasseCourte") * 0.1) + (table.Rows(index_tmp)("PrDribble") * 0.2), 0)
            ' The weights 0.35, 0.35, 0.15 and 0.15 also add up to 1, which keeps the speed score
            ' on the same scale as the stats.
            VitesseAttaque += Math.Round((table.Rows(index_tmp)("VitesseMaximum") * 0.35) + (table.Rows(index_tmp)("Acceleration") * 0.35) + (table.Rows(index_tmp)("VtDribble") * 0.15) + (table.Rows(index_tmp)("Reaction") * 0.15), 0)
            ' Every case from 0 to 16 adds the player's Defense value, and every case from 17 to
            ' 40 adds the attack mix, so a code outside 0 to 40 adds to neither average.
            Select Case TableFormationTmp2.Rows(Index)("PlayerPosition")
                Case 0
                    PrDef += Math.Round(table.Rows(index_tmp)("Defense"), 0) : PrDef2 += 1
                Case 1, 2, 3, 5, 6, 7
                    PrDef += Math.Round(table.Rows(index_tmp)("Defense"), 0) : PrDef2 += 1
                Case 4
                    PrDef += Math.Round(table.Rows(index_tmp)("Defense"), 0) : PrDef2 += 1
                Case 8
                    PrDef += Math.Round(table.Rows(index_tmp)("Defense"), 0) : PrDef2 += 1
                Case 9
                    PrDef += Math.Round(table.Rows(index_tmp)("Defense"), 0) : PrDef2 += 1
                Case 10, 11, 12, 13, 14
                    PrDef += Math.Round(table.Rows(index_tmp)("Defense"), 0) : PrDef2 += 1
                Case 15
                    PrDef += Math.Round(table.Rows(index_tmp)("Defense"), 0) : PrDef2 += 1
                Case 16
                    PrDef += Math.Round(table.Rows(index_tmp)("Defense"), 0) : PrDef2 += 1
                Case 17, 18, 19, 20, 21
                    ' The attack mix weights Attaque three to one over PrecisionTir, so Attaque 80
                    ' with PrecisionTir 60 gives 60 + 15 = 75.
                    Attaque += Math.Round((0.75 * table.Rows(index_tmp)("Attaque")) + (0.25 * table.Rows(index_tmp)("PrecisionTir")), 0) : PrTir += 1
                Case 22
                    Attaque += Math.Round((0.75 * table.Rows(index_tmp)("Attaque")) + (0.25 * table.Rows(index_tmp)("PrecisionTir")), 0) : PrTir += 1
                Case 23
                    Attaque += Math.Round((0.75 * table.Rows(index_tmp)("Attaque")) + (0.25 * table.Rows(index_tmp)("PrecisionTir")), 0) : PrTir += 1
                Case 24, 25, 26, 27, 28
                    Attaque += Math.Round((0.75 * table.Rows(index_tmp)("Attaque")) + (0.25 * table.Rows(index_tmp)("PrecisionTir")), 0) : PrTir += 1
                Case 29
                    Attaque += Math.Round((0.75 * table.Rows(index_tmp)("Attaque")) + (0.25 * table.Rows(index_tmp)("PrecisionTir")), 0) : PrTir += 1
                Case 30
                    Attaque += Math.Round((0.75 * table.Rows(index_tmp)("Attaque")) + (0.25 * table.Rows(index_tmp)("PrecisionTir")), 0) : PrTir += 1
                Case 31, 32, 33, 34, 35
                    Attaque += Math.Round((0.75 * table.Rows(index_tmp)("Attaque")) + (0.25 * table.Rows(index_tmp)("PrecisionTir")), 0) : PrTir += 1
                Case 36, 37, 38, 39, 40
                    Attaque += Math.Round((0.75 * table.Rows(index_tmp)("Attaque")) + (0.25 * table.Rows(index_tmp)("PrecisionTir")), 0) : PrTir += 1
            End Select
        Next
        ' Multiplying by 1/11 turns the eleven-player sum into a mean, so a sum of 825 gives 75.
        VitesseMDef = Math.Round((VitesseMDef * 0.09090909090909091), 0)
        ' Defense and attack are divided by their own counts. If no player fell into a group, the
        ' guard leaves that sum at 0 and avoids dividing by zero.
        If PrDef2 > 0 Then PrDef = Math.Round((PrDef * (1 / PrDef2)), 0)
        VitesseMilieu = Math.Round(VitesseMilieu * 0.09090909090909091, 0)
        VitesseAttaque = Math.Round((VitesseAttaque * 0.09090909090909091), 0)
        If PrTir > 0 Then Attaque = Math.Round((Attaque * (1 / PrTir)), 0)
        ' The text boxes receive the plain averages before the chart remapping below changes the
        ' variables.
        TextBox216.Text = VitesseMDef
        TextBox217.Text = PrDef
        TextBox218.Text = VitesseMilieu
        TextBox219.Text = VitesseAttaque
        TextBox220.Text = Attaque
        ' Values from 0 to 50 are halved, 51 to 70 are divided by 1.4, so 70 becomes 50, and 71 to
        ' 99 are stretched from 50 upward at 5/3 per point. For example, 75 gives 58.33, which
        ' rounds to 58, and 99 gives 98.33, which rounds to 98. Values outside 0 to 99 are left
        ' unchanged. The same mapping is repeated for each of the other four ratings below.
        Select Case VitesseMDef
            Case 0 To 50 : VitesseMDef = Math.Round(VitesseMDef / 2, 0)
            Case 51 To 70 : VitesseMDef = Math.Round(VitesseMDef / 1.4, 0)
            Case 71 To 99 : VitesseMDef = Math.Round((VitesseMDef - 70) * 1.6666666666666667 + 50, 0)
        End Select
        Select Case PrDef
            Case 0 To 50 : PrDef = Math.Round(PrDef / 2, 0)
            Case 51 To 70 : PrDef = Math.Round(PrDef / 1.4, 0)
            Case 71 To 99 : PrDef = Math.Round((PrDef - 70) * 1.6666666666666667 + 50, 0)
        End Select
        Select Case VitesseMilieu
            Case 0 To 50 : VitesseMilieu = Math.Round(VitesseMilieu / 2, 0)
            Case 51 To 70 : VitesseMilieu = Math.Round(VitesseMilieu / 1.4, 0)
            Case 71 To 99 : VitesseMilieu = Math.Round((VitesseMilieu - 70) * 1.6666666666666667 + 50, 0)
        End Select
        Select Case VitesseAttaque
            Case 0 To 50 : VitesseAttaque = Math.Round(VitesseAttaque / 2, 0)
            Case 51 To 70 : VitesseAttaque = Math.Round(VitesseAttaque / 1.4, 0)
            Case 71 To 99 : VitesseAttaque = Math.Round((VitesseAttaque - 70) * 1.6666666666666667 + 50, 0)
        End Select
        Select Case Attaque
            Case 0 To 50 : Attaque = Math.Round(Attaque / 2, 0)
            Case 51 To 70 : Attaque = Math.Round(Attaque / 1.4, 0)
            Case 71 To 99 : Attaque = Math.Round((Attaque - 70) * 1.6666666666666667 + 50, 0)
        End Select
        ' The order of the values must match the labels on the next line, because DataBindXY pairs
        ' them by position.
        Dim yvalues As Double() = New Double() {VitesseMDef, PrDef, VitesseMilieu, VitesseAttaque, Attaque}
        Dim xvalue As String() = New String() {"TWK", "DEF", "TEC", "SPD", "ATT"}
        ' The y values are passed inside a one-element IEnumerable array, which DataBindXY expects
        ' when binding a single set of y values.
        Chart_Team2.Series("Main").Points.DataBindXY(xvalue, New System.Collections.IEnumerable() {yvalues})
        TextBox223.Text = ComboLST2.Text
        ' The colour bands read the unscaled averages back from the text. Red is 95 to 99, orange
        ' is 90 to 94, yellow is 80 to 89 and green-yellow is 75 to 79. Anything else, including
        ' 100 or more, is white. VB's And evaluates both comparisons, which has no effect here
        ' because each CInt only reads text.
        If CInt(TextBox216.Text) > 94 And CInt(TextBox216.Text) < 100 Then
            TextBox216.BackColor = Color.Red
        ElseIf CInt(TextBox216.Text) < 95 And CInt(TextBox216.Text) > 89 Then
            TextBox216.BackColor = Color.Orange
        ElseIf CInt(TextBox216.Text) < 90 And CInt(TextBox216.Text) > 79 Then
            TextBox216.BackColor = Color.Yellow
        ElseIf CInt(TextBox216.Text) < 80 And CInt(TextBox216.Text) > 74 Then
            TextBox216.BackColor = Color.GreenYellow
        Else
            TextBox216.BackColor = Color.White
        End If
        ' Applies the same bands to the defense box.
        If CInt(TextBox217.Text) > 94 And CInt(TextBox217.Text) < 100 Then
            TextBox217.BackColor = Color.Red
        ElseIf CInt(TextBox217.Text) < 95 And CInt(TextBox217.Text) > 89 Then
            TextBox217.BackColor = Color.Orange
        ElseIf CInt(TextBox217.Text) < 90 And CInt(TextBox217.Text) > 79 Then
            TextBox217.BackColor = Color.Yellow
        ElseIf CInt(TextBox217.Text) < 80 And CInt(TextBox217.Text) > 74 Then
            TextBox217.BackColor = Color.GreenYellow
        Else
            TextBox217.BackColor = Color.White
        End If
        ' Applies the same bands to the technique box.
        If CInt(TextBox218.Text) > 94 And CInt(TextBox218.Text) < 100 Then
            TextBox218.BackColor = Color.Red
        ElseIf CInt(TextBox218.Text) < 95 And CInt(TextBox218.Text) > 89 Then
            TextBox218.BackColor = Color.Orange
        ElseIf CInt(TextBox218.Text) < 90 And CInt(TextBox218.Text) > 79 Then
            TextBox218.BackColor = Color.Yellow
        ElseIf CInt(TextBox218.Text) < 80 And CInt(TextBox218.Text) > 74 Then
            TextBox218.BackColor = Color.GreenYellow
        Else
            TextBox218.BackColor = Color.White
        End If
        ' Applies the same bands to the speed box.
        If CInt(TextBox219.Text) > 94 And CInt(TextBox219.Text) < 100 Then
            TextBox219.BackColor = Color.Red
        ElseIf CInt(TextBox219.Text) < 95 And CInt(TextBox219.Text) > 89 Then
            TextBox219.BackColor = Color.Orange
        ElseIf CInt(TextBox219.Text) < 90 And CInt(TextBox219.Text) > 79 Then
            TextBox219.BackColor = Color.Yellow
        ElseIf CInt(TextBox219.Text) < 80 And CInt(TextBox219.Text) > 74 Then
            TextBox219.BackColor = Color.GreenYellow
        Else
            TextBox219.BackColor = Color.White
        End If
        ' Applies the same bands to the attack box, the last of the five ratings.
        If CInt(TextBox220.Text) > 94 And CInt(TextBox220.Text) < 100 Then
            TextBox220.BackColor = Color.Red
        ElseIf CInt(TextBox220.Text) < 95 And CInt(TextBox220.Text) > 89 Then
            TextBox220.BackColor = Color.Orange
        ElseIf CInt(TextBox220.Text) < 90 And CInt(TextBox220.Text) > 79 Then
            TextBox220.BackColor = Color.Yellow
        ElseIf CInt(TextBox220.Text) < 80 And CInt(TextBox220.Text) > 74 Then
            TextBox220.BackColor = Color.GreenYellow
        Else
            TextBox220.BackColor = Color.White
        End If
    End Sub


End Class
