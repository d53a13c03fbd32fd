' Builds the five-axis team radar on Chart_Team from the eleven starters, and turns a packed
' colour value into a picture box background. Afficher_Radar_Team reads each starter's row in
' TableFormationTmp and follows its Index into table to get the ratings. It averages teamwork,
' technique and speed over all eleven, defence over position codes 0 to 16 and attack over codes
' 17 to 40. It then rescales each average and binds the five results to the "Main" series.
' AfficherColor converts its string argument to hex and then to binary digits, takes three 5-bit
' fields and widens each to 0–255.
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing
Imports System.Data
Imports PESData
Imports PESInfo.Misc
Imports PESInfo.FileManager
Imports DevExpress
Imports Be.Windows.Forms
Imports PES2008Lib.Global
Imports PESLib.Player
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraEditors

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    '#######################################################################################################################################################################
    '                                                                          Radar Fiche Equipe 
    '#######################################################################################################################################################################

    Private Sub Afficher_Radar_Team()

        ' Running sums for the five axes; the two Count variables hold how many starters fed the
        ' defence and attack sums, because those two axes are averaged over a subset rather than
        ' all eleven.
        Dim ValueRadarTir As Integer = 0
        Dim CountRadarTir As Integer = 0
        Dim CountRadarDef As Integer = 0
        Dim ValueRadarPas As Integer = 0
        Dim Moyenne_Def As Integer = 0
        Dim Moyenne_Tec As Integer = 0
        Dim Moyenne_Spd As Integer = 0
        Dim CompteurAttaque As Integer = 0
        Dim Posteamjoueur As Integer

        ' Runs exactly eleven times, for rows 0 to 10, so TableFormationTmp must hold at least
        ' eleven rows and each Index must be a valid row number in table.
        Do
            '######################### Radar Tir ################################
            Posteamjoueur = TableFormationTmp.Rows(CompteurAttaque).Item("Index")

            ' Teamwork, technique and speed are added for every starter whatever the position
            ' code, which is why they are later divided by a fixed 11.
            ValueRadarPas += Math.Round(table.Rows(Posteamjoueur).Item("Jeud'equipe"), 0)
            ' The technique weights add to 1.0, so the term stays on the rating scale: Technique
            ' 80, PrDribble 90 and the four others at 70 give 32+28+18 = 78.
            Moyenne_Tec += Math.Round((table.Rows(Posteamjoueur).Item("Technique") * 0.4) + (table.Rows(Posteamjoueur).Item("Effet") * 0.1) + (table.Rows(Posteamjoueur).Item("PrecisionCF") * 0.1) + (table.Rows(Posteamjoueur).Item("PrPasseLongue") * 0.1) + (table.Rows(Posteamjoueur).Item("PrPasseCourte") * 0.1) + (table.Rows(Posteamjoueur).Item("PrDribble") * 0.2), 0)
            ' Speed weights also add to 1.0: top speed 90, acceleration 80, dribble speed and
            ' reaction 70 give 31.5+28+10.5+10.5 = 80.5, which Math.Round's default
            ' round-half-to-even makes 80.
            Moyenne_Spd += Math.Round((table.Rows(Posteamjoueur).Item("VitesseMaximum") * 0.35) + (table.Rows(Posteamjoueur).Item("Acceleration") * 0.35) + (table.Rows(Posteamjoueur).Item("VtDribble") * 0.15) + (table.Rows(Posteamjoueur).Item("Reaction") * 0.15), 0)

            ' Codes 0 to 16 all take the same defence branch and 17 to 40 the same attack branch;
            ' a code outside 0 to 40 adds to neither sum nor count, so that starter only affects
            ' the three all-player axes.
            Select Case TableFormationTmp.Rows(CompteurAttaque).Item("PlayerPosition")
                Case 0
                    Moyenne_Def += Math.Round(table.Rows(Posteamjoueur).Item("Defense"), 0) : CountRadarDef += 1
                Case 1, 2, 3, 5, 6, 7
                    Moyenne_Def += Math.Round(table.Rows(Posteamjoueur).Item("Defense"), 0) : CountRadarDef += 1
                Case 4
                    Moyenne_Def += Math.Round(table.Rows(Posteamjoueur).Item("Defense"), 0) : CountRadarDef += 1
                Case 8
                    Moyenne_Def += Math.Round(table.Rows(Posteamjoueur).Item("Defense"), 0) : CountRadarDef += 1
                Case 9
                    Moyenne_Def += Math.Round(table.Rows(Posteamjoueur).Item("Defense"), 0) : CountRadarDef += 1
                Case 10, 11, 12, 13, 14
                    Moyenne_Def += Math.Round(table.Rows(Posteamjoueur).Item("Defense"), 0) : CountRadarDef += 1
                Case 15
                    Moyenne_Def += Math.Round(table.Rows(Posteamjoueur).Item("Defense"), 0) : CountRadarDef += 1
                Case 16
                    Moyenne_Def += Math.Round(table.Rows(Posteamjoueur).Item("Defense"), 0) : CountRadarDef += 1
                Case 17, 18, 19, 20, 21
                    '###################### Tir ################################
                    'Tir
                    CountRadarTir += 1
                    ' Attaque weighs three quarters and PrecisionTir a quarter, e.g. 88 and 72
                    ' give 66+18 = 84; CountRadarTir keeps the divisor for the average below.
                    ValueRadarTir += Math.Round((0.75 * table.Rows(Posteamjoueur).Item("Attaque")) + (0.25 * table.Rows(Posteamjoueur).Item("PrecisionTir")), 0)
                Case 22
                    '###################### Tir ################################
                    'Tir
                    CountRadarTir += 1
                    ValueRadarTir += Math.Round((0.75 * table.Rows(Posteamjoueur).Item("Attaque")) + (0.25 * table.Rows(Posteamjoueur).Item("PrecisionTir")), 0)
                Case 23
                    '###################### Tir ################################
                    'Tir
                    CountRadarTir += 1
                    ValueRadarTir += Math.Round((0.75 * table.Rows(Posteamjoueur).Item("Attaque")) + (0.25 * table.Rows(Posteamjoueur).Item("PrecisionTir")), 0)
                Case 24, 25, 26, 27, 28
                    '###################### Tir ################################
                    'Tir
                    CountRadarTir += 1
                    ValueRadarTir += Math.Round((0.75 * table.Rows(Posteamjoueur).Item("Attaque")) + (0.25 * table.Rows(Posteamjoueur).Item("PrecisionTir")), 0)
                Case 29
                    '###################### Tir ################################
                    'Tir
                    CountRadarTir += 1
                    ValueRadarTir += Math.Round((0.75 * table.Rows(Posteamjoueur).Item("Attaque")) + (0.25 * table.Rows(Posteamjoueur).Item("PrecisionTir")), 0)
                Case 30
                    '###################### Tir ################################
                    'Tir
                    CountRadarTir += 1
                    ValueRadarTir += Math.Round((0.75 * table.Rows(Posteamjoueur).Item("Attaque")) + (0.25 * table.Rows(Posteamjoueur).Item("PrecisionTir")), 0)
                Case 31, 32, 33, 34, 35
                    '###################### Tir ################################
                    'Tir
                    CountRadarTir += 1
                    ValueRadarTir += Math.Round((0.75 * table.Rows(Posteamjoueur).Item("Attaque")) + (0.25 * table.Rows(Posteamjoueur).Item("PrecisionTir")), 0)
                Case 36, 37, 38, 39, 40
                    '###################### Tir ################################
                    'Tir
                    CountRadarTir += 1
                    ValueRadarTir += Math.Round((0.75 * table.Rows(Posteamjoueur).Item("Attaque")) + (0.25 * table.Rows(Posteamjoueur).Item("PrecisionTir")), 0)
            End Select

            ' Advancing the counter here is what ends the loop after row 10.
            CompteurAttaque += 1
        Loop Until CompteurAttaque > 10

        ' Dividing by 11 relies on all eleven rows having been read; a teamwork sum of 792 gives
        ' 72.
        ValueRadarPas = CInt(Math.Round(ValueRadarPas * (1 / 11), 0))

        ' If no starter has a code from 0 to 16, CountRadarDef is 0 and so is Moyenne_Def, which
        ' then stays 0 without dividing. The same holds for attack with CountRadarTir.
        If CountRadarDef > 0 Then Moyenne_Def = CInt(Math.Round(Moyenne_Def * (1 / CountRadarDef), 0))

        Moyenne_Tec = CInt(Math.Round(Moyenne_Tec * (1 / 11), 0))

        Moyenne_Spd = CInt(Math.Round(Moyenne_Spd * (1 / 11), 0))

        If CountRadarTir > 0 Then ValueRadarTir = CInt(Math.Round(ValueRadarTir * (1 / CountRadarTir), 0))

        '################################### Add Chart Team Data For Display 
        Select Case ValueRadarPas
            ' Each axis goes through the same three bands: 0–50 is halved, 51–70 divided by 1.4,
            ' 71–99 mapped linearly from 50 up. So 50 gives 25, 60 gives 43, 70 gives 50 and 85
            ' gives 75, while 25 gives 12 because 12.5 rounds to even. An average outside 0 to 99
            ' matches no Case and is plotted unchanged.
            Case 0 To 50 : ValueRadarPas = CInt(Math.Round(ValueRadarPas / 2, 0))
            Case 51 To 70 : ValueRadarPas = CInt(Math.Round(ValueRadarPas / 1.4, 0))
            Case 71 To 99 : ValueRadarPas = CInt(Math.Round(((ValueRadarPas - 70) * 1.6666666666666667) + 50, 0))
        End Select

        ' Same bands for defence; an average of 76 becomes 6×5/3+50 = 60.
        Select Case Moyenne_Def
            Case 0 To 50 : Moyenne_Def = CInt(Math.Round(Moyenne_Def / 2, 0))
            Case 51 To 70 : Moyenne_Def = CInt(Math.Round(Moyenne_Def / 1.4, 0))
            Case 71 To 99 : Moyenne_Def = CInt(Math.Round(((Moyenne_Def - 70) * 1.6666666666666667) + 50, 0))
        End Select

        Select Case Moyenne_Tec
            Case 0 To 50 : Moyenne_Tec = CInt(Math.Round(Moyenne_Tec / 2, 0))
            Case 51 To 70 : Moyenne_Tec = CInt(Math.Round(Moyenne_Tec / 1.4, 0))
            Case 71 To 99 : Moyenne_Tec = CInt(Math.Round(((Moyenne_Tec - 70) * 1.6666666666666667) + 50, 0))
        End Select

        Select Case Moyenne_Spd
            Case 0 To 50 : Moyenne_Spd = CInt(Math.Round(Moyenne_Spd / 2, 0))
            Case 51 To 70 : Moyenne_Spd = CInt(Math.Round(Moyenne_Spd / 1.4, 0))
            Case 71 To 99 : Moyenne_Spd = CInt(Math.Round(((Moyenne_Spd - 70) * 1.6666666666666667) + 50, 0))
        End Select

        Select Case ValueRadarTir
            Case 0 To 50 : ValueRadarTir = CInt(Math.Round(ValueRadarTir / 2, 0))
            Case 51 To 70 : ValueRadarTir = CInt(Math.Round(ValueRadarTir / 1.4, 0))
            Case 71 To 99 : ValueRadarTir = CInt(Math.Round(((ValueRadarTir - 70) * 1.6666666666666667) + 50, 0))
        End Select

        ' The value order must match the label order on the next line, since DataBindXY pairs them
        ' by index: TWK, DEF, TEC, SPD, ATT.
        Dim Chart_YValues() As Double = New Double() {ValueRadarPas, Moyenne_Def, Moyenne_Tec, Moyenne_Spd, ValueRadarTir}
        Dim Chart_XValues() As String = New String() {"TWK", "DEF", "TEC", "SPD", "ATT"}

        ' Requires a series named "Main" on Chart_Team.
        Chart_Team.Series("Main").Points.DataBindXY(Chart_XValues, Chart_YValues)

    End Sub

    '#######################################################################################################################################################################
    '                                                                          Affichage des couleurs
    '#######################################################################################################################################################################


    Public Sub AfficherColor(ByRef Color1 As String, ByRef PictureboxFanColor As PictureBox)
        ' Only PictureboxFanColor.BackColor is changed; Color1 is converted to a number by Hex, so
        ' it must hold text that converts to a number.
        Dim MaColor1 As String
        Dim r As Integer
        Dim g As Integer
        Dim b As Integer
        Dim Value1 As String
        Dim Value2 As String
        Dim Value3 As String
        Dim a As Integer
        Dim a1 As Integer
        Dim a2 As Integer
        Dim BinColor1 As String

        ' Hex gives the value in hexadecimal digits, and HexToBin's string of binary digits is
        ' then sliced by position with Mid$.
        MaColor1 = Hex(Color1)
        BinColor1 = HexToBin(MaColor1)

        ' Mid$ is 1-based, so the first binary character is skipped and characters 2–6, 7–11 and
        ' 12–16 form three 5-bit fields.
        Value1 = Mid$(BinColor1, 2, 5)
        Value2 = Mid$(BinColor1, 7, 5)
        Value3 = Mid$(BinColor1, 12, 5)

        r = BinToDec(Value1)
        a1 = BinToDec(Value2)
        a2 = BinToDec(Value3)

        ' Each field from 0 to 31 is stretched to 0–255, and assigning to Integer rounds, so 31
        ' gives 255 and 16 gives 131.6, stored as 132.
        b = (r / 31) * 255
        g = (a1 / 31) * 255
        a = (a2 / 31) * 255

        ' The three-argument FromArgb takes red, green, blue, so the third field (a) becomes red
        ' and the first field (r) becomes blue.
        PictureboxFanColor.BackColor = Color.FromArgb(a, g, b)
    End Sub

End Class
