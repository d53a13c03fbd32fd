' Handles player-editing events on the converter form. Choosing a registered position shows a
' matching position picture and then refreshes the rating colours. Pressing Enter in the search
' box fills the player drop-down from a filtered, sorted view of Table_Fifa_Players. Each ability
' spinner copies its value into a form field of the same name and tints itself by band. Every
' ability handler uses the same rule: 0 to 39 is stored as 40, 40 to 99 is stored as shown, and
' the back colour goes from white through green-yellow, yellow and orange to red. Each change ends
' with a call to Afficher_Radar, or Afficher_Couleurs_Ratings for the position, after the form's
' fields have been written.
Imports System.Threading.Thread
Imports System.Data.OleDb
Imports System.Security
Imports PES2014Lib
Imports System.Drawing.Imaging
Imports BinFileUtility
Imports Queens_ImageControl
Imports FreeImageAPI

Partial Public Class FIFA_Converter_2014_Form
    Inherits System.Windows.Forms.Form

#Region "déclarations"

#End Region

#Region "Operations sur Joueurs"
    ''' <summary>
    ''' Maps the combo text to one of thirteen pictures named Position_&lt;text&gt;.png. Text
    ''' matching none of the cases, such as an empty selection, keeps the previous picture, but the
    ''' colour refresh after the Select still runs. Image.FromFile throws when the file is absent,
    ''' so a missing picture ends the handler before the colours are refreshed.
    ''' </summary>
    Private Sub ComboPosEnreg_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboPosEnreg.SelectedIndexChanged
        Select Case ComboPosEnreg.Text
            Case "GK"
                ' The path is built with Path.Combine under the application's start-up folder, so
                ' for GK it resolves to <start-up folder>\Ressources\Positions\Position_GK.png
                ' whatever the working directory is.
                PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_GK.png"))
            Case "CB"
                PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_CB.png"))
            Case "LB"
                PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_LB.png"))
            Case "RB"
                PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_RB.png"))
            Case "DMF"
                PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_DMF.png"))
            Case "CMF"
                PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_CMF.png"))
            Case "LMF"
                PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_LMF.png"))
            Case "RMF"
                PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_RMF.png"))
            Case "AMF"
                PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_AMF.png"))
            Case "LWF"
                PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_LWF.png"))
            Case "RWF"
                PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_RWF.png"))
            Case "SS"
                PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_SS.png"))
            Case "CF"
                PictureBox_Registered_Position.BackgroundImage = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Ressources", "Positions", "Position_CF.png"))
        End Select
        ' As in the players editor, the chosen position's rating becomes the overall.
        Afficher_Couleurs_Ratings()

    End Sub

    ''' <summary>
    ''' Only mode index 0 of the search-mode combo acts, and only when the released key is Enter.
    ''' Any other key, or any other mode, leaves the player list as it was.
    ''' </summary>
    Private Sub ToolStripTextRecherche_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ToolStripTextRecherche.KeyUp
        Select Case ToolStripComboBox_Search_Mode.SelectedIndex
            Case 0
                If e.KeyCode = Keys.Enter Then
                    ' Clearing first keeps results from an earlier search from piling up in the
                    ' drop-down.
                    ToolStripListPlayer.Items.Clear()
                    Dim Recherche As String = Me.ToolStripTextRecherche.Text
                    ' A fresh view over the whole table is built on every search. It is kept in
                    ' vuetriee rather than a local, replacing whatever view that variable held
                    ' before.
                    vuetriee = New DataView(Table_Fifa_Players)
                    vuetriee.Sort = "lastnameid" & " " & "ASC"
                    ' Single quotes in the typed text are doubled so they stay inside the quoted
                    ' filter literal: O'Neil becomes 'O''Neil'. No wildcard is added, so plain
                    ' text matches only a lastnameid equal to it. Typing Mes* supplies the
                    ' DataView wildcard and matches every lastnameid that starts with Mes.
                    vuetriee.RowFilter = "lastnameid LIKE " & " '" & Recherche.Replace("'", "''") & "' "

                    ' The progress bar belongs to the main form held by Parametres_Generaux. It is
                    ' reset to zero with a step of one, so it advances one unit per listed player.
                    Parametres_Generaux.Main_Form.ToolStripProgressBar1.Step = 1
                    Parametres_Generaux.Main_Form.ToolStripProgressBar1.Minimum = 0
                    Parametres_Generaux.Main_Form.ToolStripProgressBar1.Value = 0
                    Dim longueur As Integer = vuetriee.Count

                    ' Maximum is set to the row count inside the loop. With no matching rows the
                    ' body never runs, so Maximum keeps its earlier value. With 3 matches the bar
                    ' reads 3 of 3 after the third PerformStep.
                    For index = 0 To longueur - 1 Step 1
                        Parametres_Generaux.Main_Form.ToolStripProgressBar1.Maximum = longueur
                        ' Each entry is the last-name value, a space, then the first-name value,
                        ' in ascending lastnameid order. A DBNull field turns into an empty string
                        ' through ToString.
                        ToolStripListPlayer.Items.Add(vuetriee(index).Item("lastnameid").ToString + " " + vuetriee(index).Item("firstnameid").ToString)
                        Parametres_Generaux.Main_Form.ToolStripProgressBar1.PerformStep()

                    Next index
                End If
            Case 1
            Case 2
            Case 3
        End Select
    End Sub

    'Valeurs des compétences
    Private Sub NUD_Attacking_Prowess_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUD_Attacking_Prowess.ValueChanged
        ' Copies the spinner into Attacking_Prowess and colours the spinner by band. Values 0 to
        ' 39 are raised to 40 in the field only: entering 25 leaves 25 on screen but 40 in
        ' Attacking_Prowess. A value outside 0 to 99, or a fraction between bands such as 74.5,
        ' matches no Case, so the field and colour keep their previous state.
        Select Case Me.NUD_Attacking_Prowess.Value
            Case 0 To 39
                Me.Attacking_Prowess = 40
                Me.NUD_Attacking_Prowess.BackColor = Color.White
            Case 40 To 74
                Me.Attacking_Prowess = Convert.ToInt32(Me.NUD_Attacking_Prowess.Value)
                Me.NUD_Attacking_Prowess.BackColor = Color.White
            ' 75 is the first value that changes colour. 40 to 74 stays white, the same as the
            ' raised range below it.
            Case 75 To 79
                Me.Attacking_Prowess = Convert.ToInt32(Me.NUD_Attacking_Prowess.Value)
                Me.NUD_Attacking_Prowess.BackColor = Color.GreenYellow
            Case 80 To 89
                Me.Attacking_Prowess = Convert.ToInt32(Me.NUD_Attacking_Prowess.Value)
                Me.NUD_Attacking_Prowess.BackColor = Color.Yellow
            Case 90 To 94
                Me.Attacking_Prowess = Convert.ToInt32(Me.NUD_Attacking_Prowess.Value)
                Me.NUD_Attacking_Prowess.BackColor = Color.Orange
            Case 95 To 99
                Me.Attacking_Prowess = Convert.ToInt32(Me.NUD_Attacking_Prowess.Value)
                Me.NUD_Attacking_Prowess.BackColor = Color.Red
        End Select
        ' The radar is redrawn on every value change, including values that matched no Case and
        ' left the field untouched.
        Me.Afficher_Radar()
    End Sub

    Private Sub NUD_Ball_Control_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUD_Ball_Control.ValueChanged
        ' Same banding, writing to Ball_Control: 82 falls in 80 to 89, so Ball_Control becomes 82
        ' and the box turns yellow.
        Select Case Me.NUD_Ball_Control.Value
            Case 0 To 39
                Me.Ball_Control = 40
                Me.NUD_Ball_Control.BackColor = Color.White
            Case 40 To 74
                Me.Ball_Control = Convert.ToInt32(Me.NUD_Ball_Control.Value)
                Me.NUD_Ball_Control.BackColor = Color.White
            Case 75 To 79
                Me.Ball_Control = Convert.ToInt32(Me.NUD_Ball_Control.Value)
                Me.NUD_Ball_Control.BackColor = Color.GreenYellow
            Case 80 To 89
                Me.Ball_Control = Convert.ToInt32(Me.NUD_Ball_Control.Value)
                Me.NUD_Ball_Control.BackColor = Color.Yellow
            Case 90 To 94
                Me.Ball_Control = Convert.ToInt32(Me.NUD_Ball_Control.Value)
                Me.NUD_Ball_Control.BackColor = Color.Orange
            Case 95 To 99
                Me.Ball_Control = Convert.ToInt32(Me.NUD_Ball_Control.Value)
                Me.NUD_Ball_Control.BackColor = Color.Red
        End Select
        Me.Afficher_Radar()
    End Sub

    Private Sub NUD_Dribbling_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUD_Dribbling.ValueChanged
        ' Same scheme for Dribbling: 93 lands in 90 to 94, so Dribbling becomes 93 and the box
        ' turns orange.
        Select Case Me.NUD_Dribbling.Value
            Case 0 To 39
                Me.Dribbling = 40
                Me.NUD_Dribbling.BackColor = Color.White
            Case 40 To 74
                Me.Dribbling = Convert.ToInt32(Me.NUD_Dribbling.Value)
                Me.NUD_Dribbling.BackColor = Color.White
            Case 75 To 79
                Me.Dribbling = Convert.ToInt32(Me.NUD_Dribbling.Value)
                Me.NUD_Dribbling.BackColor = Color.GreenYellow
            Case 80 To 89
                Me.Dribbling = Convert.ToInt32(Me.NUD_Dribbling.Value)
                Me.NUD_Dribbling.BackColor = Color.Yellow
            Case 90 To 94
                Me.Dribbling = Convert.ToInt32(Me.NUD_Dribbling.Value)
                Me.NUD_Dribbling.BackColor = Color.Orange
            Case 95 To 99
                Me.Dribbling = Convert.ToInt32(Me.NUD_Dribbling.Value)
                Me.NUD_Dribbling.BackColor = Color.Red
        End Select
        Me.Afficher_Radar()
    End Sub

    Private Sub NUD_Low_Pass_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUD_Low_Pass.ValueChanged
        ' Same scheme for Low_Pass: 0 is the bottom of the first range, so Low_Pass becomes 40 and
        ' the box stays white.
        Select Case Me.NUD_Low_Pass.Value
            Case 0 To 39
                Me.Low_Pass = 40
                Me.NUD_Low_Pass.BackColor = Color.White
            Case 40 To 74
                Me.Low_Pass = Convert.ToInt32(Me.NUD_Low_Pass.Value)
                Me.NUD_Low_Pass.BackColor = Color.White
            Case 75 To 79
                Me.Low_Pass = Convert.ToInt32(Me.NUD_Low_Pass.Value)
                Me.NUD_Low_Pass.BackColor = Color.GreenYellow
            Case 80 To 89
                Me.Low_Pass = Convert.ToInt32(Me.NUD_Low_Pass.Value)
                Me.NUD_Low_Pass.BackColor = Color.Yellow
            Case 90 To 94
                Me.Low_Pass = Convert.ToInt32(Me.NUD_Low_Pass.Value)
                Me.NUD_Low_Pass.BackColor = Color.Orange
            Case 95 To 99
                Me.Low_Pass = Convert.ToInt32(Me.NUD_Low_Pass.Value)
                Me.NUD_Low_Pass.BackColor = Color.Red
        End Select
        Me.Afficher_Radar()
    End Sub

    Private Sub NUD_Lofted_Pass_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUD_Lofted_Pass.ValueChanged
        ' Same scheme for Lofted_Pass: 99 is the highest matched value and turns the box red. 100
        ' would match nothing and leave the previous value in Lofted_Pass.
        Select Case Me.NUD_Lofted_Pass.Value
            Case 0 To 39
                Me.Lofted_Pass = 40
                Me.NUD_Lofted_Pass.BackColor = Color.White
            Case 40 To 74
                Me.Lofted_Pass = Convert.ToInt32(Me.NUD_Lofted_Pass.Value)
                Me.NUD_Lofted_Pass.BackColor = Color.White
            Case 75 To 79
                Me.Lofted_Pass = Convert.ToInt32(Me.NUD_Lofted_Pass.Value)
                Me.NUD_Lofted_Pass.BackColor = Color.GreenYellow
            Case 80 To 89
                Me.Lofted_Pass = Convert.ToInt32(Me.NUD_Lofted_Pass.Value)
                Me.NUD_Lofted_Pass.BackColor = Color.Yellow
            Case 90 To 94
                Me.Lofted_Pass = Convert.ToInt32(Me.NUD_Lofted_Pass.Value)
                Me.NUD_Lofted_Pass.BackColor = Color.Orange
            Case 95 To 99
                Me.Lofted_Pass = Convert.ToInt32(Me.NUD_Lofted_Pass.Value)
                Me.NUD_Lofted_Pass.BackColor = Color.Red
        End Select
        Me.Afficher_Radar()
    End Sub

    Private Sub NUD_Finishing_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUD_Finishing.ValueChanged
        ' Same scheme for Finishing. The 74/75 boundary decides the first colour change: 74 stays
        ' white, 75 turns green-yellow, and both are stored unchanged.
        Select Case Me.NUD_Finishing.Value
            Case 0 To 39
                Me.Finishing = 40
                Me.NUD_Finishing.BackColor = Color.White
            Case 40 To 74
                Me.Finishing = Convert.ToInt32(Me.NUD_Finishing.Value)
                Me.NUD_Finishing.BackColor = Color.White
            Case 75 To 79
                Me.Finishing = Convert.ToInt32(Me.NUD_Finishing.Value)
                Me.NUD_Finishing.BackColor = Color.GreenYellow
            Case 80 To 89
                Me.Finishing = Convert.ToInt32(Me.NUD_Finishing.Value)
                Me.NUD_Finishing.BackColor = Color.Yellow
            Case 90 To 94
                Me.Finishing = Convert.ToInt32(Me.NUD_Finishing.Value)
                Me.NUD_Finishing.BackColor = Color.Orange
            Case 95 To 99
                Me.Finishing = Convert.ToInt32(Me.NUD_Finishing.Value)
                Me.NUD_Finishing.BackColor = Color.Red
        End Select
        Me.Afficher_Radar()
    End Sub

    Private Sub NUD_Place_Kicking_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUD_Place_Kicking.ValueChanged
        ' Same scheme for Place_Kicking: 39 and 40 both leave 40 in the field and a white box.
        ' Only the number shown in the spinner differs.
        Select Case Me.NUD_Place_Kicking.Value
            Case 0 To 39
                Me.Place_Kicking = 40
                Me.NUD_Place_Kicking.BackColor = Color.White
            Case 40 To 74
                Me.Place_Kicking = Convert.ToInt32(Me.NUD_Place_Kicking.Value)
                Me.NUD_Place_Kicking.BackColor = Color.White
            Case 75 To 79
                Me.Place_Kicking = Convert.ToInt32(Me.NUD_Place_Kicking.Value)
                Me.NUD_Place_Kicking.BackColor = Color.GreenYellow
            Case 80 To 89
                Me.Place_Kicking = Convert.ToInt32(Me.NUD_Place_Kicking.Value)
                Me.NUD_Place_Kicking.BackColor = Color.Yellow
            Case 90 To 94
                Me.Place_Kicking = Convert.ToInt32(Me.NUD_Place_Kicking.Value)
                Me.NUD_Place_Kicking.BackColor = Color.Orange
            Case 95 To 99
                Me.Place_Kicking = Convert.ToInt32(Me.NUD_Place_Kicking.Value)
                Me.NUD_Place_Kicking.BackColor = Color.Red
        End Select
        Me.Afficher_Radar()
    End Sub

    Private Sub NUD_Controlled_Spin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUD_Controlled_Spin.ValueChanged
        ' Same scheme for Controlled_Spin: 94 is the top of the orange band and 95 starts the red
        ' one.
        Select Case Me.NUD_Controlled_Spin.Value
            Case 0 To 39
                Me.Controlled_Spin = 40
                Me.NUD_Controlled_Spin.BackColor = Color.White
            Case 40 To 74
                Me.Controlled_Spin = Convert.ToInt32(Me.NUD_Controlled_Spin.Value)
                Me.NUD_Controlled_Spin.BackColor = Color.White
            Case 75 To 79
                Me.Controlled_Spin = Convert.ToInt32(Me.NUD_Controlled_Spin.Value)
                Me.NUD_Controlled_Spin.BackColor = Color.GreenYellow
            Case 80 To 89
                Me.Controlled_Spin = Convert.ToInt32(Me.NUD_Controlled_Spin.Value)
                Me.NUD_Controlled_Spin.BackColor = Color.Yellow
            Case 90 To 94
                Me.Controlled_Spin = Convert.ToInt32(Me.NUD_Controlled_Spin.Value)
                Me.NUD_Controlled_Spin.BackColor = Color.Orange
            Case 95 To 99
                Me.Controlled_Spin = Convert.ToInt32(Me.NUD_Controlled_Spin.Value)
                Me.NUD_Controlled_Spin.BackColor = Color.Red
        End Select
        Me.Afficher_Radar()
    End Sub

    Private Sub NUD_Header_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUD_Header.ValueChanged
        ' Same scheme for Header: 89 is the last yellow value and 90 is the first orange one.
        Select Case Me.NUD_Header.Value
            Case 0 To 39
                Me.Header = 40
                Me.NUD_Header.BackColor = Color.White
            Case 40 To 74
                Me.Header = Convert.ToInt32(Me.NUD_Header.Value)
                Me.NUD_Header.BackColor = Color.White
            Case 75 To 79
                Me.Header = Convert.ToInt32(Me.NUD_Header.Value)
                Me.NUD_Header.BackColor = Color.GreenYellow
            Case 80 To 89
                Me.Header = Convert.ToInt32(Me.NUD_Header.Value)
                Me.NUD_Header.BackColor = Color.Yellow
            Case 90 To 94
                Me.Header = Convert.ToInt32(Me.NUD_Header.Value)
                Me.NUD_Header.BackColor = Color.Orange
            Case 95 To 99
                Me.Header = Convert.ToInt32(Me.NUD_Header.Value)
                Me.NUD_Header.BackColor = Color.Red
        End Select
        Me.Afficher_Radar()
    End Sub

    Private Sub NUD_Defensive_Prowess_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUD_Defensive_Prowess.ValueChanged
        ' Same scheme for Defensive_Prowess. The spinner value is a Decimal, so Convert.ToInt32 is
        ' used to store it as an Int32 in every band above 39.
        Select Case Me.NUD_Defensive_Prowess.Value
            Case 0 To 39
                Me.Defensive_Prowess = 40
                Me.NUD_Defensive_Prowess.BackColor = Color.White
            Case 40 To 74
                Me.Defensive_Prowess = Convert.ToInt32(Me.NUD_Defensive_Prowess.Value)
                Me.NUD_Defensive_Prowess.BackColor = Color.White
            Case 75 To 79
                Me.Defensive_Prowess = Convert.ToInt32(Me.NUD_Defensive_Prowess.Value)
                Me.NUD_Defensive_Prowess.BackColor = Color.GreenYellow
            Case 80 To 89
                Me.Defensive_Prowess = Convert.ToInt32(Me.NUD_Defensive_Prowess.Value)
                Me.NUD_Defensive_Prowess.BackColor = Color.Yellow
            Case 90 To 94
                Me.Defensive_Prowess = Convert.ToInt32(Me.NUD_Defensive_Prowess.Value)
                Me.NUD_Defensive_Prowess.BackColor = Color.Orange
            Case 95 To 99
                Me.Defensive_Prowess = Convert.ToInt32(Me.NUD_Defensive_Prowess.Value)
                Me.NUD_Defensive_Prowess.BackColor = Color.Red
        End Select
        Me.Afficher_Radar()
    End Sub

    Private Sub NUD_Ball_Winning_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUD_Ball_Winning.ValueChanged
        ' Same scheme for Ball_Winning: 80 is the first yellow value, while 79 still shows
        ' green-yellow.
        Select Case Me.NUD_Ball_Winning.Value
            Case 0 To 39
                Me.Ball_Winning = 40
                Me.NUD_Ball_Winning.BackColor = Color.White
            Case 40 To 74
                Me.Ball_Winning = Convert.ToInt32(Me.NUD_Ball_Winning.Value)
                Me.NUD_Ball_Winning.BackColor = Color.White
            Case 75 To 79
                Me.Ball_Winning = Convert.ToInt32(Me.NUD_Ball_Winning.Value)
                Me.NUD_Ball_Winning.BackColor = Color.GreenYellow
            Case 80 To 89
                Me.Ball_Winning = Convert.ToInt32(Me.NUD_Ball_Winning.Value)
                Me.NUD_Ball_Winning.BackColor = Color.Yellow
            Case 90 To 94
                Me.Ball_Winning = Convert.ToInt32(Me.NUD_Ball_Winning.Value)
                Me.NUD_Ball_Winning.BackColor = Color.Orange
            Case 95 To 99
                Me.Ball_Winning = Convert.ToInt32(Me.NUD_Ball_Winning.Value)
                Me.NUD_Ball_Winning.BackColor = Color.Red
        End Select
        Me.Afficher_Radar()
    End Sub

    Private Sub NUD_Kicking_Power_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUD_Kicking_Power.ValueChanged
        ' Same scheme for Kicking_Power: 60 sits in 40 to 74, so Kicking_Power becomes 60 and the
        ' box stays white.
        Select Case Me.NUD_Kicking_Power.Value
            Case 0 To 39
                Me.Kicking_Power = 40
                Me.NUD_Kicking_Power.BackColor = Color.White
            Case 40 To 74
                Me.Kicking_Power = Convert.ToInt32(Me.NUD_Kicking_Power.Value)
                Me.NUD_Kicking_Power.BackColor = Color.White
            Case 75 To 79
                Me.Kicking_Power = Convert.ToInt32(Me.NUD_Kicking_Power.Value)
                Me.NUD_Kicking_Power.BackColor = Color.GreenYellow
            Case 80 To 89
                Me.Kicking_Power = Convert.ToInt32(Me.NUD_Kicking_Power.Value)
                Me.NUD_Kicking_Power.BackColor = Color.Yellow
            Case 90 To 94
                Me.Kicking_Power = Convert.ToInt32(Me.NUD_Kicking_Power.Value)
                Me.NUD_Kicking_Power.BackColor = Color.Orange
            Case 95 To 99
                Me.Kicking_Power = Convert.ToInt32(Me.NUD_Kicking_Power.Value)
                Me.NUD_Kicking_Power.BackColor = Color.Red
        End Select
        Me.Afficher_Radar()
    End Sub

    Private Sub NUD_Speed_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUD_Speed.ValueChanged
        ' Same scheme for Speed: 77 falls in 75 to 79, so Speed becomes 77 and the box turns
        ' green-yellow.
        Select Case Me.NUD_Speed.Value
            Case 0 To 39
                Me.Speed = 40
                Me.NUD_Speed.BackColor = Color.White
            Case 40 To 74
                Me.Speed = Convert.ToInt32(Me.NUD_Speed.Value)
                Me.NUD_Speed.BackColor = Color.White
            Case 75 To 79
                Me.Speed = Convert.ToInt32(Me.NUD_Speed.Value)
                Me.NUD_Speed.BackColor = Color.GreenYellow
            Case 80 To 89
                Me.Speed = Convert.ToInt32(Me.NUD_Speed.Value)
                Me.NUD_Speed.BackColor = Color.Yellow
            Case 90 To 94
                Me.Speed = Convert.ToInt32(Me.NUD_Speed.Value)
                Me.NUD_Speed.BackColor = Color.Orange
            Case 95 To 99
                Me.Speed = Convert.ToInt32(Me.NUD_Speed.Value)
                Me.NUD_Speed.BackColor = Color.Red
        End Select
        ' As in the other ability handlers, the radar redraw comes after the field is written, so
        ' it runs with the latest Speed already stored.
        Me.Afficher_Radar()
    End Sub

#End Region

End Class
