' Scales, floors, caps or equalises a player's twenty skill ratings on the form, using the
' percentage or target value in NUD_StatsIndiv, and swaps fake player IDs in team rosters for the
' real IDs they duplicate. Each rating handler computes every new value from the current spinner
' values before writing any back, so the order of the writes has no effect. The duplicate handler
' first pairs each player row whose Fake_ID is 4 with the player whose ID equals that row's
' First_ID. It logs each pair to a text report and tags the fake row's name. Only if the user
' accepts the prompt does it rewrite the in-memory rosters with those pairs and copy each
' rewritten roster back into Rosters_Numbers_Data_OF2014.
Imports System.IO
Imports System.Text

Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Raises every rating by the percentage in NUD_StatsIndiv and caps it at 99.
    ''' NumericUpDown.Value is Decimal, so the division keeps fractions, and the implicit conversion
    ''' to Integer rounds halves to the even number: 80 at 10% gives 88, and 75 at 10% gives 82.5,
    ''' stored as 82.
    ''' </summary>
    Private Sub Button_Plus_Pourcent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Plus_Pourcent.Click
        Dim Attacking_Prowess As Integer = NUD_Attacking_Prowess.Value + ((NUD_Attacking_Prowess.Value * NUD_StatsIndiv.Value) / 100)
        Dim Defensive_Prowess As Integer = NUD_Defensive_Prowess.Value + ((NUD_Defensive_Prowess.Value * NUD_StatsIndiv.Value) / 100)
        Dim Heading As Integer = NUD_Header.Value + ((NUD_Header.Value * NUD_StatsIndiv.Value) / 100)
        Dim Body_Balance As Integer = NUD_Body_Balance.Value + ((NUD_Body_Balance.Value * NUD_StatsIndiv.Value) / 100)
        Dim Condition_Fitness As Integer = NUD_Stamina.Value + ((NUD_Stamina.Value * NUD_StatsIndiv.Value) / 100)
        Dim Speed As Integer = NUD_Speed.Value + ((NUD_Speed.Value * NUD_StatsIndiv.Value) / 100)
        Dim Explosive_Power As Integer = NUD_Explosive_Power.Value + ((NUD_Explosive_Power.Value * NUD_StatsIndiv.Value) / 100)
        Dim Ball_Control As Integer = NUD_Ball_Control.Value + ((NUD_Ball_Control.Value * NUD_StatsIndiv.Value) / 100)
        Dim Dribbling_Accuracy As Integer = NUD_Dribbling.Value + ((NUD_Dribbling.Value * NUD_StatsIndiv.Value) / 100)
        Dim Low_Pass_Accuracy As Integer = NUD_Low_Pass.Value + ((NUD_Low_Pass.Value * NUD_StatsIndiv.Value) / 100)
        Dim Kicking_Power As Integer = NUD_Kicking_Power.Value + ((NUD_Kicking_Power.Value * NUD_StatsIndiv.Value) / 100)
        Dim Ball_Winning As Integer = NUD_Ball_Winning.Value + ((NUD_Ball_Winning.Value * NUD_StatsIndiv.Value) / 100)
        Dim Controlled_Spin As Integer = NUD_Controlled_Spin.Value + ((NUD_Controlled_Spin.Value * NUD_StatsIndiv.Value) / 100)
        Dim Curling_Accuracy As Integer = NUD_Place_Kicking.Value + ((NUD_Place_Kicking.Value * NUD_StatsIndiv.Value) / 100)
        Dim Lofted_Pass As Integer = NUD_Lofted_Pass.Value + ((NUD_Lofted_Pass.Value * NUD_StatsIndiv.Value) / 100)
        Dim Saving As Integer = NUD_Saving.Value + ((NUD_Saving.Value * NUD_StatsIndiv.Value) / 100)
        Dim Penalties As Integer = NUD_Finishing.Value + ((NUD_Finishing.Value * NUD_StatsIndiv.Value) / 100)
        Dim Jump As Integer = NUD_Jump.Value + ((NUD_Jump.Value * NUD_StatsIndiv.Value) / 100)
        Dim Tenacity As Integer = NUD_Tenacity.Value + ((NUD_Tenacity.Value * NUD_StatsIndiv.Value) / 100)
        Dim GK As Integer = NUD_Goalkeeping.Value + ((NUD_Goalkeeping.Value * NUD_StatsIndiv.Value) / 100)

        ' Only the upper bound is enforced here. For example, 95 at 10% is 104.5, which rounds to
        ' 104 and is stored as 99.
        If Attacking_Prowess > 99 Then NUD_Attacking_Prowess.Value = 99 Else NUD_Attacking_Prowess.Value = Attacking_Prowess
        If Defensive_Prowess > 99 Then NUD_Defensive_Prowess.Value = 99 Else NUD_Defensive_Prowess.Value = Defensive_Prowess
        If Body_Balance > 99 Then NUD_Body_Balance.Value = 99 Else NUD_Body_Balance.Value = Body_Balance
        If Condition_Fitness > 99 Then NUD_Stamina.Value = 99 Else NUD_Stamina.Value = Condition_Fitness
        If Speed > 99 Then NUD_Speed.Value = 99 Else NUD_Speed.Value = Speed
        If Explosive_Power > 99 Then NUD_Explosive_Power.Value = 99 Else NUD_Explosive_Power.Value = Explosive_Power
        If Dribbling_Accuracy > 99 Then NUD_Dribbling.Value = 99 Else NUD_Dribbling.Value = Dribbling_Accuracy
        If Low_Pass_Accuracy > 99 Then NUD_Low_Pass.Value = 99 Else NUD_Low_Pass.Value = Low_Pass_Accuracy
        If Ball_Winning > 99 Then NUD_Ball_Winning.Value = 99 Else NUD_Ball_Winning.Value = Ball_Winning
        If Lofted_Pass > 99 Then NUD_Lofted_Pass.Value = 99 Else NUD_Lofted_Pass.Value = Lofted_Pass
        If Saving > 99 Then NUD_Saving.Value = 99 Else NUD_Saving.Value = Saving
        If Penalties > 99 Then NUD_Finishing.Value = 99 Else NUD_Finishing.Value = Penalties
        If Kicking_Power > 99 Then NUD_Kicking_Power.Value = 99 Else NUD_Kicking_Power.Value = Kicking_Power
        If Curling_Accuracy > 99 Then NUD_Place_Kicking.Value = 99 Else NUD_Place_Kicking.Value = Curling_Accuracy
        If Controlled_Spin > 99 Then NUD_Controlled_Spin.Value = 99 Else NUD_Controlled_Spin.Value = Controlled_Spin
        If Heading > 99 Then NUD_Header.Value = 99 Else NUD_Header.Value = Heading
        If Jump > 99 Then NUD_Jump.Value = 99 Else NUD_Jump.Value = Jump
        If Ball_Control > 99 Then NUD_Ball_Control.Value = 99 Else NUD_Ball_Control.Value = Ball_Control
        If Tenacity > 99 Then NUD_Tenacity.Value = 99 Else NUD_Tenacity.Value = Tenacity
        If GK > 99 Then NUD_Goalkeeping.Value = 99 Else NUD_Goalkeeping.Value = GK

    End Sub
    ''' <summary>
    ''' Lowers every rating by the same percentage and floors it at 40, using the same Decimal
    ''' arithmetic and rounding as the raise handler. For example, 50 at 10% gives 45, and 45 at 20%
    ''' gives 36, which is stored as 40.
    ''' </summary>
    Private Sub Button_Moins_Pourcent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Moins_Pourcent.Click
        Dim Attacking_Prowess As Integer = NUD_Attacking_Prowess.Value - ((NUD_Attacking_Prowess.Value * NUD_StatsIndiv.Value) / 100)
        Dim Defensive_Prowess As Integer = NUD_Defensive_Prowess.Value - ((NUD_Defensive_Prowess.Value * NUD_StatsIndiv.Value) / 100)
        Dim Heading As Integer = NUD_Header.Value - ((NUD_Header.Value * NUD_StatsIndiv.Value) / 100)
        Dim Body_Balance As Integer = NUD_Body_Balance.Value - ((NUD_Body_Balance.Value * NUD_StatsIndiv.Value) / 100)
        Dim Condition_Fitness As Integer = NUD_Stamina.Value - ((NUD_Stamina.Value * NUD_StatsIndiv.Value) / 100)
        Dim Speed As Integer = NUD_Speed.Value - ((NUD_Speed.Value * NUD_StatsIndiv.Value) / 100)
        Dim Explosive_Power As Integer = NUD_Explosive_Power.Value - ((NUD_Explosive_Power.Value * NUD_StatsIndiv.Value) / 100)
        Dim Ball_Control As Integer = NUD_Ball_Control.Value - ((NUD_Ball_Control.Value * NUD_StatsIndiv.Value) / 100)
        Dim Dribbling_Accuracy As Integer = NUD_Dribbling.Value - ((NUD_Dribbling.Value * NUD_StatsIndiv.Value) / 100)
        Dim Low_Pass_Accuracy As Integer = NUD_Low_Pass.Value - ((NUD_Low_Pass.Value * NUD_StatsIndiv.Value) / 100)
        Dim Kicking_Power As Integer = NUD_Kicking_Power.Value - ((NUD_Kicking_Power.Value * NUD_StatsIndiv.Value) / 100)
        Dim Ball_Winning As Integer = NUD_Ball_Winning.Value - ((NUD_Ball_Winning.Value * NUD_StatsIndiv.Value) / 100)
        Dim Controlled_Spin As Integer = NUD_Controlled_Spin.Value - ((NUD_Controlled_Spin.Value * NUD_StatsIndiv.Value) / 100)
        Dim Curling_Accuracy As Integer = NUD_Place_Kicking.Value - ((NUD_Place_Kicking.Value * NUD_StatsIndiv.Value) / 100)
        Dim Lofted_Pass As Integer = NUD_Lofted_Pass.Value - ((NUD_Lofted_Pass.Value * NUD_StatsIndiv.Value) / 100)
        Dim Saving As Integer = NUD_Saving.Value - ((NUD_Saving.Value * NUD_StatsIndiv.Value) / 100)
        Dim Penalties As Integer = NUD_Finishing.Value - ((NUD_Finishing.Value * NUD_StatsIndiv.Value) / 100)
        Dim Jump As Integer = NUD_Jump.Value - ((NUD_Jump.Value * NUD_StatsIndiv.Value) / 100)
        Dim Tenacity As Integer = NUD_Tenacity.Value - ((NUD_Tenacity.Value * NUD_StatsIndiv.Value) / 100)
        Dim GK As Integer = NUD_Goalkeeping.Value - ((NUD_Goalkeeping.Value * NUD_StatsIndiv.Value) / 100)

        ' Only the lower bound is enforced, so a rating already below 40 before the click comes
        ' back as 40 even though the percentage lowered it.
        If Attacking_Prowess < 40 Then NUD_Attacking_Prowess.Value = 40 Else NUD_Attacking_Prowess.Value = Attacking_Prowess
        If Defensive_Prowess < 40 Then NUD_Defensive_Prowess.Value = 40 Else NUD_Defensive_Prowess.Value = Defensive_Prowess
        If Body_Balance < 40 Then NUD_Body_Balance.Value = 40 Else NUD_Body_Balance.Value = Body_Balance
        If Condition_Fitness < 40 Then NUD_Stamina.Value = 40 Else NUD_Stamina.Value = Condition_Fitness
        If Speed < 40 Then NUD_Speed.Value = 40 Else NUD_Speed.Value = Speed
        If Explosive_Power < 40 Then NUD_Explosive_Power.Value = 40 Else NUD_Explosive_Power.Value = Explosive_Power
        If Dribbling_Accuracy < 40 Then NUD_Dribbling.Value = 40 Else NUD_Dribbling.Value = Dribbling_Accuracy
        If Low_Pass_Accuracy < 40 Then NUD_Low_Pass.Value = 40 Else NUD_Low_Pass.Value = Low_Pass_Accuracy
        If Ball_Winning < 40 Then NUD_Ball_Winning.Value = 40 Else NUD_Ball_Winning.Value = Ball_Winning
        If Lofted_Pass < 40 Then NUD_Lofted_Pass.Value = 40 Else NUD_Lofted_Pass.Value = Lofted_Pass
        If Saving < 40 Then NUD_Saving.Value = 40 Else NUD_Saving.Value = Saving
        If Penalties < 40 Then NUD_Finishing.Value = 40 Else NUD_Finishing.Value = Penalties
        If Kicking_Power < 40 Then NUD_Kicking_Power.Value = 40 Else NUD_Kicking_Power.Value = Kicking_Power
        If Curling_Accuracy < 40 Then NUD_Place_Kicking.Value = 40 Else NUD_Place_Kicking.Value = Curling_Accuracy
        If Controlled_Spin < 40 Then NUD_Controlled_Spin.Value = 40 Else NUD_Controlled_Spin.Value = Controlled_Spin
        If Heading < 40 Then NUD_Header.Value = 40 Else NUD_Header.Value = Heading
        If Jump < 40 Then NUD_Jump.Value = 40 Else NUD_Jump.Value = Jump
        If Ball_Control < 40 Then NUD_Ball_Control.Value = 40 Else NUD_Ball_Control.Value = Ball_Control
        If Tenacity < 40 Then NUD_Tenacity.Value = 40 Else NUD_Tenacity.Value = Tenacity
        If GK < 40 Then NUD_Goalkeeping.Value = 40 Else NUD_Goalkeeping.Value = GK

    End Sub
    ''' <summary>
    ''' Sets all twenty ratings to the value in NUD_StatsIndiv, with a minimum of 40. A target of 30
    ''' is first raised to 40 in NUD_StatsIndiv itself, so both the target box and every rating show
    ''' 40. No upper cap is applied in either branch.
    ''' </summary>
    Private Sub Button_Equal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Equal.Click
        If NUD_StatsIndiv.Value < 40 Then
            NUD_StatsIndiv.Value = 40
            NUD_Attacking_Prowess.Value = NUD_StatsIndiv.Value
            NUD_Defensive_Prowess.Value = NUD_StatsIndiv.Value
            NUD_Body_Balance.Value = NUD_StatsIndiv.Value
            NUD_Stamina.Value = NUD_StatsIndiv.Value
            NUD_Speed.Value = NUD_StatsIndiv.Value
            NUD_Explosive_Power.Value = NUD_StatsIndiv.Value
            NUD_Dribbling.Value = NUD_StatsIndiv.Value
            NUD_Low_Pass.Value = NUD_StatsIndiv.Value
            NUD_Ball_Winning.Value = NUD_StatsIndiv.Value
            NUD_Lofted_Pass.Value = NUD_StatsIndiv.Value
            NUD_Saving.Value = NUD_StatsIndiv.Value
            NUD_Finishing.Value = NUD_StatsIndiv.Value
            NUD_Kicking_Power.Value = NUD_StatsIndiv.Value
            NUD_Place_Kicking.Value = NUD_StatsIndiv.Value
            NUD_Controlled_Spin.Value = NUD_StatsIndiv.Value
            NUD_Header.Value = NUD_StatsIndiv.Value
            NUD_Jump.Value = NUD_StatsIndiv.Value
            NUD_Ball_Control.Value = NUD_StatsIndiv.Value
            NUD_Tenacity.Value = NUD_StatsIndiv.Value
            NUD_Goalkeeping.Value = NUD_StatsIndiv.Value
        Else
            ' This branch is reached with a target of 40 or more and copies the target unchanged
            ' into all twenty ratings.
            NUD_Attacking_Prowess.Value = NUD_StatsIndiv.Value
            NUD_Defensive_Prowess.Value = NUD_StatsIndiv.Value
            NUD_Body_Balance.Value = NUD_StatsIndiv.Value
            NUD_Stamina.Value = NUD_StatsIndiv.Value
            NUD_Speed.Value = NUD_StatsIndiv.Value
            NUD_Explosive_Power.Value = NUD_StatsIndiv.Value
            NUD_Dribbling.Value = NUD_StatsIndiv.Value
            NUD_Low_Pass.Value = NUD_StatsIndiv.Value
            NUD_Ball_Winning.Value = NUD_StatsIndiv.Value
            NUD_Lofted_Pass.Value = NUD_StatsIndiv.Value
            NUD_Saving.Value = NUD_StatsIndiv.Value
            NUD_Finishing.Value = NUD_StatsIndiv.Value
            NUD_Kicking_Power.Value = NUD_StatsIndiv.Value
            NUD_Place_Kicking.Value = NUD_StatsIndiv.Value
            NUD_Controlled_Spin.Value = NUD_StatsIndiv.Value
            NUD_Header.Value = NUD_StatsIndiv.Value
            NUD_Jump.Value = NUD_StatsIndiv.Value
            NUD_Ball_Control.Value = NUD_StatsIndiv.Value
            NUD_Tenacity.Value = NUD_StatsIndiv.Value
            NUD_Goalkeeping.Value = NUD_StatsIndiv.Value
        End If
    End Sub
    '*****************
    'CORRECT TEAMS ROSTERS WITH REAL PLAYERS IDs instead of FAKE ONES
    '*****************
    Private Sub RemoveDuplicatePlayersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveDuplicatePlayersToolStripMenuItem.Click
        Dim i As Integer
        Dim j As Integer
        ' Holds one row per pair found: the real player's ID and the fake ID that copies it. It
        ' exists only for this click and is the lookup used later to rewrite roster slots.
        Dim table_duplicate As New DataTable
        table_duplicate.Columns.Add("ID", Type.GetType("System.Int32"))
        table_duplicate.Columns.Add("Fake_ID", Type.GetType("System.Int32"))

        Dim nbre_joueurs_trouves As Integer
        Dim path_file As String
        Dim nbre_joueurs_doublons As Integer

        Main_Form.ToolStripProgressBar1.Value = 0

        ' "Default" sends the report to the Docs folder under the application's startup path. Any
        ' other value is treated as a folder path.
        If Output_Directory = "Default" Then
            path_file = Application.StartupPath & "\Docs\Duplicate_Players_2014.txt"
        Else
            path_file = Output_Directory & "\" & "Duplicate_Players_2014.txt"
        End If

        ' Append is False, so each run overwrites the previous report. Encoding.Default writes in
        ' the system's ANSI code page.
        Dim write As New StreamWriter(path_file, False, Encoding.Default)

        write.WriteLine("# Duplicate Players List" + vbCrLf + " ")
        write.WriteLine("# " & My.Application.Info.Title.ToString)
        write.WriteLine("# " & My.Application.Info.Version.ToString)
        write.WriteLine("# " & Date.Now)
        write.WriteLine("# Version OF : " & DLC_Version_OF2014)
        write.WriteLine(" ")
        write.WriteLine("# *******************************************************")
        ' LSet pads or truncates to a fixed width, IDs to 10 characters and names to 20, so the
        ' report's columns line up.
        write.WriteLine(LSet("ID", 10) & LSet("Real Player Name", 20) & " => " & vbTab & LSet("ID", 10) & "Duplicate Player Name")
        write.WriteLine("# *******************************************************")
        write.WriteLine(" ")

        Dim dataview_duplicate_player As New DataView(Main_Form.Table_Players_2014)
        ' Rows whose Fake_ID column equals 4 are treated as duplicates, and their First_ID column
        ' holds the ID of the player they copy.
        dataview_duplicate_player.RowFilter = "Fake_ID = 4"
        nbre_joueurs_doublons = dataview_duplicate_player.Count
        nbre_joueurs_trouves = 0

        ' Each duplicate triggers a linear scan over every player row, so the work grows with the
        ' number of duplicates times the number of players. With no duplicates, the loop is
        ' skipped and the report says 0 were found.
        For i = 0 To nbre_joueurs_doublons - 1

            ' The maximum is reset to the duplicate count on every pass. PerformStep below
            ' advances the bar once per duplicate.
            Main_Form.ToolStripProgressBar1.Maximum = nbre_joueurs_doublons
            For j = 0 To Main_Form.Table_Players_2014.Rows.Count - 1
                ' Both items are Objects, so the comparison is late-bound. Every player row whose
                ' ID matches adds a pair.
                If dataview_duplicate_player(i).Item("First_ID") = Main_Form.Table_Players_2014.Rows(j).Item("ID") Then
                    row = table_duplicate.NewRow()
                    row.Item("ID") = Main_Form.Table_Players_2014.Rows(j).Item("ID")
                    row.Item("Fake_ID") = dataview_duplicate_player(i).Item("ID")
                    write.WriteLine(LSet(Main_Form.Table_Players_2014.Rows(j).Item("ID"), 10) & LSet(Main_Form.Table_Players_2014.Rows(j).Item("Name"), 20) & " => " & vbTab & LSet(dataview_duplicate_player(i).Item("ID"), 10) & dataview_duplicate_player(i).Item("Name"))
                    nbre_joueurs_trouves = nbre_joueurs_trouves + 1

                    table_duplicate.Rows.Add(row)

                    ' Only Name changes, not Fake_ID, so the row stays in the filtered view and
                    ' index i remains valid for the rest of the loop. A fake named A that copies B
                    ' becomes "[Double]A/B", and each run adds another prefix to rows tagged
                    ' before.
                    dataview_duplicate_player(i).Item("Name") = "[Double]" & dataview_duplicate_player(i).Item("Name") & "/" & Main_Form.Table_Players_2014.Rows(j).Item("Name")

                End If
            Next
            Main_Form.ToolStripProgressBar1.PerformStep()

        Next

        write.WriteLine(" ")
        write.WriteLine(CStr(nbre_joueurs_trouves) & " duplicate players found !")
        ' Closing the writer flushes the report before the prompt shows its path and the file may
        ' be opened.
        write.Close()


        ' Choosing No keeps the report and the renamed rows but leaves every roster unchanged.
        If MessageBox.Show("File with Duplicate Players List has been saved here :" + vbCrLf & vbCrLf & path_file & vbCrLf & vbCrLf & "Do you want to open it now and put reals players in teams instead of fakes ones ?", "Error(s)found", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
            Main_Form.ToolStripProgressBar1.Value = 0

            Dim proc As New Process

            ' Starting a process with a file path opens the report in whatever program the system
            ' associates with text files.
            proc.StartInfo.FileName = path_file
            proc.Start()

            Dim team_id As Integer
            Dim player_id As Integer
            Dim pos_roster As Integer

            For i = 0 To Main_Form.Table_Teams_2014.Rows.Count - 1

                Main_Form.ToolStripProgressBar1.Maximum = Main_Form.Table_Teams_2014.Rows.Count

                team_id = CInt(Main_Form.Table_Teams_2014.Rows(i).Item("ID"))

                ' Find_Index_Rosters returns a string. An empty string means the team has no
                ' roster entry, and the team is skipped. Otherwise the string is parsed as the
                ' roster's index.
                If Find_Index_Rosters(team_id) <> "" Then

                    pos_roster = CInt(Find_Index_Rosters(team_id))

                    ' Each roster is read as 32 slots of 4-byte player IDs, in the machine's byte
                    ' order. Slot p starts at byte 4*p, so slot 5 occupies bytes 20 to 23.
                    For p = 0 To 31
                        player_id = BitConverter.ToInt32(rosters_OF2014(pos_roster), 4 * p)

                        For player_dup = 0 To table_duplicate.Rows.Count - 1
                            ' When a slot holds a fake ID, its four bytes are overwritten with the
                            ' paired real ID. The scan continues through every remaining pair.
                            If table_duplicate.Rows(player_dup).Item("Fake_ID") = player_id Then
                                Buffer.BlockCopy(BitConverter.GetBytes(table_duplicate.Rows(player_dup).Item("ID")), 0, rosters_OF2014(pos_roster), 4 * p, 4)
                            End If
                        Next
                    Next

                    ' The slot edits above change only rosters_OF2014. This step copies the
                    ' patched roster's Data_Rosters_Lenght_2014 bytes into the shared block at
                    ' Data_IDTeam_Rosters_Numbers_Lenght_2014 plus pos_roster record lengths. For
                    ' pos_roster 2, that is the header length plus two
                    ' Data_Rosters_Numbers_Lenght_2014.
                    Buffer.BlockCopy(rosters_OF2014(pos_roster), 0, Rosters_Numbers_Data_OF2014, Data_IDTeam_Rosters_Numbers_Lenght_2014 + Data_Rosters_Numbers_Lenght_2014 * pos_roster, Data_Rosters_Lenght_2014)

                End If
                Main_Form.ToolStripProgressBar1.PerformStep()
            Next

            ' Runs only after every roster has been patched and copied back, so it works on the
            ' real IDs.
            FindPlayerInTeamAndClub()
            MessageBox.Show("Fakes Players have been replaced by their originals ones in Teams", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ToolStripStatusLabel1.Text = "Fakes Players replaced"
        End If

    End Sub

End Class
