' Builds a five-axis profile of the first team from its eleven starters and shows it both as
' numbers and on a radar chart. Each starter row in TableFormationTmp1 points through its "Index"
' column to a player row in table, whose ratings are combined into per-player scores and then
' averaged. The raw averages are written to five text boxes and coloured by band. A rescaled copy
' of the same averages is bound to the "Main" series of Chart_Team1. Both tables are read as they
' stand, so they must be filled before this runs.
Imports System.Windows.Forms.DataVisualization.Charting


Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    Private Sub Afficher_Radar_Team1()
        ' Locals start at zero; TotalJoueur and TotalTechnique count the starters in each position
        ' group and become the divisors for Defense and Technique.
        Dim TotalTechnique As Integer
        Dim TotalJoueur As Integer
        Dim Vitesse As Integer
        Dim Defense As Integer
        Dim Technique As Integer
        Dim Attaque As Integer
        Dim Total As Integer

        Total = 0

        ' Only formation rows 0 to 10 are read, so the formation table needs at least eleven rows;
        ' each player's score is rounded here and the team average is rounded again below.
        For i2 = 0 To 10

            ' "Index" is the row number of the player in table, not a position in the formation.
            Dim rang As Integer = TableFormationTmp1.Rows(i2).Item("Index")
            Total += Math.Round(table.Rows(rang).Item("Jeud'equipe"), 0)
            ' The weights add up to 1.0, so a player rated 80 in every listed skill contributes
            ' exactly 80.
            Attaque += Math.Round(table.Rows(rang).Item("Technique") * 0.4 + table.Rows(rang).Item("Effet") * 0.1 + table.Rows(rang).Item("PrecisionCF") * 0.1 + table.Rows(rang).Item("PrPasseLongue") * 0.1 + table.Rows(rang).Item("PrPasseCourte") * 0.1 + table.Rows(rang).Item("PrDribble") * 0.2, 0)
            ' These weights also add up to 1.0 (0.35 + 0.35 + 0.15 + 0.15), so the result stays on
            ' the same scale as the ratings.
            Vitesse += Math.Round(table.Rows(rang).Item("VitesseMaximum") * 0.35 + table.Rows(rang).Item("Acceleration") * 0.35 + table.Rows(rang).Item("VtDribble") * 0.15 + table.Rows(rang).Item("Reaction") * 0.15, 0)

            ' Positions 0 to 16 feed Defense and positions 17 to 40 feed Technique; any other
            ' value adds to neither, yet that player still counts in the eleven-way averages for
            ' Total, Attaque and Vitesse.
            Select Case TableFormationTmp1.Rows(i2).Item("PlayerPosition")
                Case 0   'Gardien de but
                    Defense += Math.Round(table.Rows(rang).Item("Defense"), 0)
                    TotalJoueur += 1
                Case 1, 2, 3, 5, 6, 7 'arrieres
                    Defense += Math.Round(table.Rows(rang).Item("Defense"), 0)
                    TotalJoueur += 1
                Case 4 'milieux defensifs
                    Defense += Math.Round(table.Rows(rang).Item("Defense"), 0)
                    TotalJoueur += 1
                Case 8 'milieux centraux
                    Defense += Math.Round(table.Rows(rang).Item("Defense"), 0)
                    TotalJoueur += 1
                Case 9 'milieux centraux offensifs
                    Defense += Math.Round(table.Rows(rang).Item("Defense"), 0)
                    TotalJoueur += 1
                Case 10, 11, 12, 13, 14 'milieux gauches et droits et ailiers 
                    Defense += Math.Round(table.Rows(rang).Item("Defense"), 0)
                    TotalJoueur += 1
                Case 15 'Avant-centres en retrait
                    Defense += Math.Round(table.Rows(rang).Item("Defense"), 0)
                    TotalJoueur += 1
                Case 16 'Avant-centres
                    Defense += Math.Round(table.Rows(rang).Item("Defense"), 0)
                    TotalJoueur += 1
                Case 17, 18, 19, 20, 21 'avant centre en 9
                    ' For example, Attaque 80 and PrecisionTir 60 give 0.75*80 + 0.25*60 = 75.
                    Technique += Math.Round(0.75 * table.Rows(rang).Item("Attaque") + 0.25 * table.Rows(rang).Item("PrecisionTir"), 0)
                    TotalTechnique += 1
                Case 22 'joueur 10
                    Technique += Math.Round(0.75 * table.Rows(rang).Item("Attaque") + 0.25 * table.Rows(rang).Item("PrecisionTir"), 0)
                    TotalTechnique += 1
                Case 23 'joueur 11
                    Technique += Math.Round(0.75 * table.Rows(rang).Item("Attaque") + 0.25 * table.Rows(rang).Item("PrecisionTir"), 0)
                    TotalTechnique += 1
                Case 24, 25, 26, 27, 28 'joueur 7
                    Technique += Math.Round(0.75 * table.Rows(rang).Item("Attaque") + 0.25 * table.Rows(rang).Item("PrecisionTir"), 0)
                    TotalTechnique += 1
                Case 29 'joueur 8
                    Technique += Math.Round(0.75 * table.Rows(rang).Item("Attaque") + 0.25 * table.Rows(rang).Item("PrecisionTir"), 0)
                    TotalTechnique += 1
                Case 30 'joueur 8
                    Technique += Math.Round(0.75 * table.Rows(rang).Item("Attaque") + 0.25 * table.Rows(rang).Item("PrecisionTir"), 0)
                    TotalTechnique += 1
                Case 31, 32, 33, 34, 35 'joueur 3
                    Technique += Math.Round(0.75 * table.Rows(rang).Item("Attaque") + 0.25 * table.Rows(rang).Item("PrecisionTir"), 0)
                    TotalTechnique += 1
                Case 36, 37, 38, 39, 40 'joueur 2
                    Technique += Math.Round(0.75 * table.Rows(rang).Item("Attaque") + 0.25 * table.Rows(rang).Item("PrecisionTir"), 0)
                    TotalTechnique += 1

            End Select

        Next

        ' The factor is 1/11, one share per starter; Math.Round rounds to even by default, so an
        ' average of 72.5 becomes 72.
        Total = Math.Round(Total * 0.09090909090909091, 0)
        ' With no starter in positions 0 to 16, or none in 17 to 40 for Technique, the sum stays
        ' 0 without dividing.
        If TotalJoueur > 0 Then Defense = Math.Round(Defense * (1 / TotalJoueur), 0)
        ' Attaque and Vitesse are divided by all eleven starters, whatever their positions.
        Attaque = Math.Round(Attaque * 0.09090909090909091, 0)
        Vitesse = Math.Round(Vitesse * 0.09090909090909091, 0)
        If TotalTechnique > 0 Then Technique = Math.Round(Technique * (1 / TotalTechnique), 0)


        ' The boxes get the unscaled averages, and the colouring further down reads its numbers
        ' back from these boxes.
        TextBox210.Text = Total
        TextBox211.Text = Defense
        TextBox212.Text = Attaque
        TextBox213.Text = Vitesse
        TextBox214.Text = Technique


        ' Maps the score onto a curve: 0 to 50 is halved, 51 to 70 is divided by 1.4 (so 70 gives
        ' 50), and 71 to 99 rises from 50 with slope 5/3 (80 gives 67, 99 gives 98). Values
        ' outside 0 to 99 pass through unchanged.
        Select Case Total

            Case 0 To 50
                Total = Math.Round(Total / 2, 0)
            Case 51 To 70
                Total = Math.Round(Total / 1.4, 0)
            Case 71 To 99
                Total = Math.Round((Total - 70) * 1.6666666666666667 + 50, 0)
        End Select

        ' Same curve as above; a Defense of 60 gives 60/1.4 = 42.86, which rounds to 43.
        Select Case Defense

            Case 0 To 50
                Defense = Math.Round(Defense / 2, 0)
            Case 51 To 70
                Defense = Math.Round(Defense / 1.4, 0)
            Case 71 To 99
                Defense = Math.Round((Defense - 70) * 1.6666666666666667 + 50, 0)
        End Select

        Select Case Attaque

            Case 0 To 50
                Attaque = Math.Round(Attaque / 2, 0)
            Case 51 To 70
                Attaque = Math.Round(Attaque / 1.4, 0)
            Case 71 To 99
                Attaque = Math.Round((Attaque - 70) * 1.6666666666666667 + 50, 0)
        End Select

        ' Same curve; a Vitesse of 40 is halved to 20.
        Select Case Vitesse

            Case 0 To 50
                Vitesse = Math.Round(Vitesse / 2, 0)
            Case 51 To 70
                Vitesse = Math.Round(Vitesse / 1.4, 0)
            Case 71 To 99
                Vitesse = Math.Round((Vitesse - 70) * 1.6666666666666667 + 50, 0)
        End Select

        Select Case Technique

            Case 0 To 50
                Technique = Math.Round(Technique / 2, 0)
            Case 51 To 70
                Technique = Math.Round(Technique / 1.4, 0)
            Case 71 To 99
                Technique = Math.Round((Technique - 70) * 1.6666666666666667 + 50, 0)
        End Select


        ' Values pair with labels by position, so Attaque is plotted as TEC and Technique as ATT,
        ' which fits the ratings each sum is built from; the chart gets the rescaled values,
        ' unlike the boxes.
        Dim ValeurRadar() As Double = {Total, Defense, Attaque, Vitesse, Technique}
        Dim NomRadar() As String = {"TWK", "DEF", "TEC", "SPD", "ATT"}
        ' DataBindXY replaces the series points with these five labelled points.
        Chart_Team1.Series("Main").Points.DataBindXY(NomRadar, ValeurRadar)


        ' TextBox222 mirrors whatever text ComboLST1 currently shows.
        TextBox222.Text = ComboLST1.Text


        ' Bands are 95 to 99 red, 90 to 94 orange, 80 to 89 yellow, 75 to 79 GreenYellow, and
        ' white otherwise, including 100 and above; CInt parses the integer that was just written
        ' to the box.
        If CInt(TextBox210.Text) > 94 And CInt(TextBox210.Text) < 100 Then
            TextBox210.BackColor = Color.Red
        ElseIf CInt(TextBox210.Text) < 95 And CInt(TextBox210.Text) > 89 Then
            TextBox210.BackColor = Color.Orange
        ElseIf CInt(TextBox210.Text) < 90 And CInt(TextBox210.Text) > 79 Then
            TextBox210.BackColor = Color.Yellow
        ElseIf CInt(TextBox210.Text) < 80 And CInt(TextBox210.Text) > 74 Then
            TextBox210.BackColor = Color.GreenYellow
        Else
            TextBox210.BackColor = Color.White
        End If

        If CInt(TextBox211.Text) > 94 And CInt(TextBox211.Text) < 100 Then
            TextBox211.BackColor = Color.Red
        ElseIf CInt(TextBox211.Text) < 95 And CInt(TextBox211.Text) > 89 Then
            TextBox211.BackColor = Color.Orange
        ElseIf CInt(TextBox211.Text) < 90 And CInt(TextBox211.Text) > 79 Then
            TextBox211.BackColor = Color.Yellow
        ElseIf CInt(TextBox211.Text) < 80 And CInt(TextBox211.Text) > 74 Then
            TextBox211.BackColor = Color.GreenYellow
        Else
            TextBox211.BackColor = Color.White
        End If

        If CInt(TextBox212.Text) > 94 And CInt(TextBox212.Text) < 100 Then
            TextBox212.BackColor = Color.Red
        ElseIf CInt(TextBox212.Text) < 95 And CInt(TextBox212.Text) > 89 Then
            TextBox212.BackColor = Color.Orange
        ElseIf CInt(TextBox212.Text) < 90 And CInt(TextBox212.Text) > 79 Then
            TextBox212.BackColor = Color.Yellow
        ElseIf CInt(TextBox212.Text) < 80 And CInt(TextBox212.Text) > 74 Then
            TextBox212.BackColor = Color.GreenYellow
        Else
            TextBox212.BackColor = Color.White
        End If

        If CInt(TextBox213.Text) > 94 And CInt(TextBox213.Text) < 100 Then
            TextBox213.BackColor = Color.Red
        ElseIf CInt(TextBox213.Text) < 95 And CInt(TextBox213.Text) > 89 Then
            TextBox213.BackColor = Color.Orange
        ElseIf CInt(TextBox213.Text) < 90 And CInt(TextBox213.Text) > 79 Then
            TextBox213.BackColor = Color.Yellow
        ElseIf CInt(TextBox213.Text) < 80 And CInt(TextBox213.Text) > 74 Then
            TextBox213.BackColor = Color.GreenYellow
        Else
            TextBox213.BackColor = Color.White
        End If

        ' Technique gets the same bands, judged on its raw average rather than the rescaled chart
        ' value.
        If CInt(TextBox214.Text) > 94 And CInt(TextBox214.Text) < 100 Then
            TextBox214.BackColor = Color.Red
        ElseIf CInt(TextBox214.Text) < 95 And CInt(TextBox214.Text) > 89 Then
            TextBox214.BackColor = Color.Orange
        ElseIf CInt(TextBox214.Text) < 90 And CInt(TextBox214.Text) > 79 Then
            TextBox214.BackColor = Color.Yellow
        ElseIf CInt(TextBox214.Text) < 80 And CInt(TextBox214.Text) > 74 Then
            TextBox214.BackColor = Color.GreenYellow
        Else
            TextBox214.BackColor = Color.White
        End If


    End Sub

End Class
