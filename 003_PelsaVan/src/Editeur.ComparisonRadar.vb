' Builds a five-axis radar that compares the current eleven-player formation, and wires a few
' buttons and menu items that open other windows. Each formation row gives a row number into the
' player table. Per-player scores are rounded and summed, and the player's position code decides
' whether the player feeds the defence total or the attack total. The totals are then averaged,
' passed through one shared three-band rescale and bound to the chart series. The method needs
' both formation tables and the player table filled, with at least eleven formation rows in
' matching order.
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports organizer
Imports organizer.InputBox
Imports Bass.Net
Imports System.Drawing.Imaging
Imports System.Math
Imports System.Windows.Forms
Imports System.Data
Imports PES2014Lib
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports FreeImageAPI
Imports StickyWindow

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' Reads formation rows 0 to 10, so fewer than eleven rows in either formation table throws
    ''' instead of producing a partial chart.
    ''' </summary>
    Private Sub Afficher_Radar_Team_Comparison()
        Dim fwd As Integer = 0
        Dim Def As Integer = 0
        Dim TeamTech_tmp As New Integer
        Dim TeamAer_tmp As New Integer
        Dim TeamDef_tmp As New Integer
        Dim TeamDrib_tmp As New Integer
        ' radar_1 sums the attack scores of forward players; radar_2 later holds their rounded
        ' average, and both start at 0.
        Dim radar_1 As Integer
        Dim radar_2 As Integer
        Dim VAL_SERIES() As String
        Dim InfosTmp() As Double
        Dim pl As Integer = 0
        Dim PlNb As Integer
        Do
            ' The position for the same player is read below from TableFormationTmp at the same
            ' row, so both formation tables must list the players in the same order.
            PlNb = TableFormationTmp_bis.Rows(pl).Item("Index")
            TeamTech_tmp += System.Math.Round(table.Rows(PlNb).Item("Jeud'equipe"), 0)
            ' The technique weights add up to 1.0, so the result stays on the attribute scale; for
            ' example, all six attributes at 80 give 80. Each player's value is rounded before it
            ' is added.
            TeamAer_tmp += System.Math.Round((table.Rows(PlNb).Item("Technique") * 0.4) + (table.Rows(PlNb).Item("Effet") * 0.1) + (table.Rows(PlNb).Item("PrecisionCF") * 0.1) + (table.Rows(PlNb).Item("PrPasseLongue") * 0.1) + (table.Rows(PlNb).Item("PrPasseCourte") * 0.1) + (table.Rows(PlNb).Item("PrDribble") * 0.2), 0)
            ' The speed weights also add up to 1.0; for example, speed 90, acceleration 80,
            ' dribble speed 70 and reaction 60 give 31.5+28+10.5+9 = 79.
            TeamDrib_tmp += System.Math.Round(((table.Rows(PlNb).Item("VitesseMaximum") * 0.35) + (table.Rows(PlNb).Item("Acceleration") * 0.35) + (table.Rows(PlNb).Item("VtDribble") * 0.15) + (table.Rows(PlNb).Item("Reaction") * 0.15)), 0)
            ' Every branch for codes 0 to 16 does the same defence work, and every branch for
            ' codes 17 to 40 does the same attack work. A code outside 0 to 40 adds to neither
            ' total nor to either count.
            Select Case TableFormationTmp.Rows(pl).Item("PlayerPosition")
                Case 0
                    TeamDef_tmp += System.Math.Round(table.Rows(PlNb).Item("Defense"), 0)
                    Def += 1
                Case 1, 2, 3, 6, 7 'CB
                    TeamDef_tmp += System.Math.Round(table.Rows(PlNb).Item("Defense"), 0)
                    Def += 1
                Case 4, 5
                    TeamDef_tmp += System.Math.Round(table.Rows(PlNb).Item("Defense"), 0)
                    Def += 1
                Case 8 'récupérateur
                    TeamDef_tmp += System.Math.Round(table.Rows(PlNb).Item("Defense"), 0)
                    Def += 1
                Case 9
                    TeamDef_tmp += System.Math.Round(table.Rows(PlNb).Item("Defense"), 0)
                    Def += 1
                Case 10, 11, 12, 13, 14 'AMG, MD, milieu?
                    TeamDef_tmp += System.Math.Round(table.Rows(PlNb).Item("Defense"), 0)
                    Def += 1
                Case 15
                    TeamDef_tmp += System.Math.Round(table.Rows(PlNb).Item("Defense"), 0)
                    Def += 1
                Case 16
                    TeamDef_tmp += System.Math.Round(table.Rows(PlNb).Item("Defense"), 0)
                    Def += 1
                Case 17, 18, 19, 20, 21 'MeOff, Batman, BuF, MaLa, Worker
                    ' Attack score is 75% Attaque plus 25% PrecisionTir; for example, 80 and 60
                    ' give 60+15 = 75.
                    radar_1 += System.Math.Round((0.75 * (table.Rows(PlNb).Item("Attaque"))) + (0.25 * (table.Rows(PlNb).Item("PrecisionTir"))), 0)
                    fwd += 1
                Case 22, 23 'Ailier
                    radar_1 += System.Math.Round((0.75 * (table.Rows(PlNb).Item("Attaque"))) + (0.25 * (table.Rows(PlNb).Item("PrecisionTir"))), 0)
                    fwd += 1
                Case 24, 25, 26, 27, 28 'BuT Volant
                    radar_1 += System.Math.Round((0.75 * (table.Rows(PlNb).Item("Attaque"))) + (0.25 * (table.Rows(PlNb).Item("PrecisionTir"))), 0)
                    fwd += 1
                Case 29
                    radar_1 += System.Math.Round((0.75 * (table.Rows(PlNb).Item("Attaque"))) + (0.25 * (table.Rows(PlNb).Item("PrecisionTir"))), 0)
                    fwd += 1
                Case 30
                    radar_1 += System.Math.Round((0.75 * (table.Rows(PlNb).Item("Attaque"))) + (0.25 * (table.Rows(PlNb).Item("PrecisionTir"))), 0)
                    fwd += 1
                Case 31, 32, 33, 34, 35
                    radar_1 += System.Math.Round((0.75 * (table.Rows(PlNb).Item("Attaque"))) + (0.25 * (table.Rows(PlNb).Item("PrecisionTir"))), 0)
                    fwd += 1
                Case 36, 37, 38, 39, 40
                    radar_1 += System.Math.Round((0.75 * (table.Rows(PlNb).Item("Attaque"))) + (0.25 * (table.Rows(PlNb).Item("PrecisionTir"))), 0)
                    fwd += 1
            End Select
            ' The loop condition is tested after the body, so exactly rows 0 through 10 are
            ' visited.
            pl += 1
        Loop Until pl = 11

        ' Teamwork, technique and speed are averaged over all 11 players. Defence and attack are
        ' averaged only over the players counted; with none counted they stay 0 without dividing.
        TeamAer_tmp = System.Math.Round(TeamAer_tmp * (1 / 11), 0)
        If Def > 0 Then TeamDef_tmp = System.Math.Round(TeamDef_tmp * (1 / Def), 0)
        TeamDrib_tmp = System.Math.Round(TeamDrib_tmp * (1 / 11), 0)
        TeamTech_tmp = System.Math.Round(TeamTech_tmp * (1 / 11), 0)
        If fwd > 0 Then radar_2 = System.Math.Round(radar_1 * (1 / fwd), 0)

        ' Every average goes through the same bands: 0 to 50 is halved, 51 to 70 is divided by
        ' 1.4, and 71 to 99 is mapped linearly so that 70 would land on 50 and 99 lands on 98. For
        ' example, 60 gives 42.857, which rounds to 43, and 85 gives 15×5/3+50 = 75. A value
        ' outside 0 to 99 passes through unchanged.
        Select Case TeamAer_tmp
            Case 0 To 50
                TeamAer_tmp = System.Math.Round((TeamAer_tmp / 2), 0)
            Case 51 To 70
                TeamAer_tmp = System.Math.Round((TeamAer_tmp / 1.4), 0)
            Case 71 To 99
                TeamAer_tmp = System.Math.Round(((TeamAer_tmp - 70)) * (5 / 3) + 50, 0)
        End Select
        Select Case TeamDef_tmp
            Case 0 To 50
                TeamDef_tmp = System.Math.Round((TeamDef_tmp / 2), 0)
            Case 51 To 70
                TeamDef_tmp = System.Math.Round((TeamDef_tmp / 1.4), 0)
            Case 71 To 99
                TeamDef_tmp = System.Math.Round(((TeamDef_tmp - 70)) * (5 / 3) + 50, 0)
        End Select
        Select Case TeamDrib_tmp
            Case 0 To 50
                TeamDrib_tmp = System.Math.Round((TeamDrib_tmp / 2), 0)
            Case 51 To 70
                TeamDrib_tmp = System.Math.Round((TeamDrib_tmp / 1.4), 0)
            Case 71 To 99
                TeamDrib_tmp = System.Math.Round(((TeamDrib_tmp - 70)) * (5 / 3) + 50, 0)
        End Select
        Select Case TeamTech_tmp
            Case 0 To 50
                TeamTech_tmp = System.Math.Round((TeamTech_tmp / 2), 0)
            Case 51 To 70
                TeamTech_tmp = System.Math.Round((TeamTech_tmp / 1.4), 0)
            Case 71 To 99
                TeamTech_tmp = System.Math.Round(((TeamTech_tmp - 70)) * (5 / 3) + 50, 0)
        End Select
        ' When no forward code appeared, radar_2 is 0 and the first band keeps it at 0.
        Select Case radar_2
            Case 0 To 50
                radar_2 = System.Math.Round((radar_2 / 2), 0)
            Case 51 To 70
                radar_2 = System.Math.Round((radar_2 / 1.4), 0)
            Case 71 To 99
                radar_2 = System.Math.Round(((radar_2 - 70)) * (5 / 3) + 50, 0)
        End Select

        ' The value order must match the labels on the next line: TeamTech_tmp is teamwork,
        ' TeamAer_tmp is the technique composite and TeamDrib_tmp is the speed composite.
        InfosTmp = New Double() {TeamTech_tmp, TeamDef_tmp, TeamAer_tmp, TeamDrib_tmp, radar_2}
        VAL_SERIES = New String() {"TWK", "DEF", "TEC", "SPD", "ATT"}
        ' DataBindXY pairs each label with the value at the same index, giving five points on the
        ' Team_Comp series.
        Chart_Team.Series("Team_Comp").Points.DataBindXY(VAL_SERIES, New IEnumerable() {InfosTmp})
    End Sub

    Private Sub BtnOpenBallTxt_Click(sender As System.Object, e As System.EventArgs) Handles BtnOpenBallTxt.Click

    End Sub

    ''' <summary>
    ''' One handler serves both menu items, so either one opens the same window; Show returns at
    ''' once and leaves the editor usable.
    ''' </summary>
    Private Sub LockedPlayersManagerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LockedPlayersManagerToolStripMenuItem.Click, ToolStripMenuItem17.Click
        Add_Players_Manager_2013.Show()
    End Sub

    Private Sub Button_Nationalities_Manager_Click(sender As System.Object, e As System.EventArgs) Handles Button_Nationalities_Manager.Click
        ' ShowDialog blocks this handler until the nationalities window is closed.
        Countries_2014_Form.ShowDialog()
    End Sub

End Class
