' Computes six composite ratings for the player in row SI of the shared table and draws them on a
' radar chart. Each rating is a weighted mix of that row's attribute columns, rounded to a whole
' number. The unscaled ratings go into six text boxes first. Each rating is then passed through
' the same piecewise curve and bound, with its label, to the chart's "Main" series. The table must
' already be loaded and SI must be a valid row index.
Imports PESLib.Player
Imports PESLib
Imports PESLib.Team
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Math
Imports Microsoft.VisualBasic
Imports VB = Microsoft.VisualBasic
Imports ImageDisplay
Imports System.Windows.Forms
Imports System.Data
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    Private Sub Afficher_Radar_Player1(ByVal SI As Integer)
        ' The weights sum to 1, so the result stays in the columns' range: Attaque 80 and
        ' PrecisionTir 60 give 60 + 15 = 75. Math.Round rounds a .5 midpoint to the even whole
        ' number.
        Dim ATT As Integer = Round((0.75 * table.Rows(SI).Item("Attaque")) + (0.25 * table.Rows(SI).Item("PrecisionTir")), 0)
        ' The weights 0.4, four times 0.1, and 0.2 also sum to 1.
        Dim TEC As Integer = Round(((table.Rows(SI).Item("Technique") * 0.4) + (table.Rows(SI).Item("Effet") * 0.1) + (table.Rows(SI).Item("PrecisionCF") * 0.1) + (table.Rows(SI).Item("PrPasseLongue") * 0.1) + (table.Rows(SI).Item("PrPasseCourte") * 0.1) + (table.Rows(SI).Item("PrDribble") * 0.2)), 0)
        Dim STA As Integer = Round(table.Rows(SI).Item("ConditionPhysique"), 0)
        Dim DEF As Integer = Round(table.Rows(SI).Item("Defense"), 0)
        Dim POW As Integer = Round(((table.Rows(SI).Item("Equilibre") * 0.7) + (table.Rows(SI).Item("PuissanceTir") * 0.2) + (table.Rows(SI).Item("Detente") * 0.1)), 0)
        Dim SPD As Integer = Round(((table.Rows(SI).Item("VitesseMaximum") * 0.35) + (table.Rows(SI).Item("Acceleration") * 0.35) + (table.Rows(SI).Item("VtDribble") * 0.15) + (table.Rows(SI).Item("Reaction") * 0.15)), 0)

        ' The text boxes show the ratings before the curve is applied, so they differ from the
        ' chart values.
        TextBox194.Text = CStr(ATT)
        TextBox195.Text = CStr(TEC)
        TextBox196.Text = CStr(STA)
        TextBox197.Text = CStr(DEF)
        TextBox198.Text = CStr(POW)
        TextBox199.Text = CStr(SPD)


        ' Up to 50 the value is halved. From 51 to 70 it is divided by 1.4, so 70 becomes 50.
        ' Above 70 it is stretched so that 70 maps to 50 and 99 to 98. For example, 60 becomes 43
        ' and 80 becomes 67. A value outside 0 to 99 matches no case and is charted unscaled.
        Select Case ATT
            Case 0 To 50
                ATT = Round((ATT / 2), 0)
            Case 51 To 70
                ATT = Round((ATT / 1.4), 0)
            Case 71 To 99
                ATT = Round(((ATT - 70) * (50 / 30)) + 50, 0)
        End Select

        Select Case TEC
            Case 0 To 50
                TEC = Round((TEC / 2), 0)
            Case 51 To 70
                TEC = Round((TEC / 1.4), 0)
            Case 71 To 99
                TEC = Round(((TEC - 70) * (50 / 30)) + 50, 0)
        End Select

        Select Case STA
            Case 0 To 50
                STA = Round((STA / 2), 0)
            Case 51 To 70
                STA = Round((STA / 1.4), 0)
            Case 71 To 99
                STA = Round(((STA - 70) * (50 / 30)) + 50, 0)
        End Select
        Select Case DEF
            Case 0 To 50
                DEF = Round((DEF / 2), 0)
            Case 51 To 70
                DEF = Round((DEF / 1.4), 0)
            Case 71 To 99
                DEF = Round(((DEF - 70) * (50 / 30)) + 50, 0)
        End Select
        Select Case POW
            Case 0 To 50
                POW = Round((POW / 2), 0)
            Case 51 To 70
                POW = Round((POW / 1.4), 0)
            Case 71 To 99
                POW = Round(((POW - 70) * (50 / 30)) + 50, 0)
        End Select
        Select Case SPD
            Case 0 To 50
                SPD = Round((SPD / 2), 0)
            Case 51 To 70
                SPD = Round((SPD / 1.4), 0)
            Case 71 To 99
                SPD = Round(((SPD - 70) * (50 / 30)) + 50, 0)
        End Select
        ' Both arrays keep the same order, so each label pairs with the value at its index when
        ' bound as X and Y.
        Dim yValues As Double() = {ATT, TEC, STA, DEF, POW, SPD}
        Dim yValuesX As String() = {"ATT", "TEC", "STA", "DEF", "POW", "SPD"}

        Chart_Player1bis.Series("Main").Points.DataBindXY(yValuesX, yValues)

    End Sub

End Class
