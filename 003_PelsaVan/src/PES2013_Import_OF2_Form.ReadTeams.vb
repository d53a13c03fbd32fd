' Decodes fixed-size team and formation records from the loaded option-file byte array src_OF2013
' and turns each one into a row of the main form's 2013 team and formation tables, next to the
' search toolbar handlers of the same import form. Each reader first copies one contiguous block
' out of src_OF2013, then slices it into per-team byte arrays. Each slice is handed to a shared
' parser object (team13, other13, team_stadium_name13 or form13_OF), whose properties are read
' into the shared row field. Lire_Teamname_OF2013 has to run before Lire_Formations_OF2013,
' because the formation pass writes ID_Formation back into rows of Table_Teams_2013 by position.
' The toolbar handlers keep the three match-mode buttons mutually exclusive and select a player by
' prefix when no option is checked.
Imports PES2014Lib.PE14FileIO
Imports PES2014Lib.PES_2014
Imports System.Drawing.Drawing2D
Imports PES2013Lib.PES_2013


Partial Public Class PES2013_Import_OF2_Form
    Inherits Form

#Region "Import OF2013"
    ''' <summary>
    ''' Builds Table_Teams_2013 from scratch. For each of the NB_Max_Teams_OF_2013 slots it combines
    ''' a team-name record, the first four bytes of a chant record and a stadium-name record, all
    ''' taken at the same slot index i, so the three sections are read as listing teams in the same
    ''' order.
    ''' </summary>
    Sub Lire_Teamname_OF2013()
        ' Clearing first means a second import replaces the previous rows instead of appending
        ' duplicates.
        Main_Form.Table_Teams_2013.Clear()
        ' One contiguous block holds every team record; Buffer.BlockCopy works in bytes and throws
        ' if src_OF2013 is shorter than the offset plus this length.
        ReDim Teams_Data_OF2013(0 To (NB_Max_Teams_OF_2013 * Data_TeamNames_Lenght_2013) - 1)
        Buffer.BlockCopy(src_OF2013, Offset_OF_TeamsNames_2013, Teams_Data_OF2013, 0, Teams_Data_OF2013.Length)
        ' The chant block is copied 152 bytes shorter than NB_Max_Teams_OF_2013 full records. The
        ' four-byte read for the last slot, at Data_Chants_Lenght_2013 * i, therefore stays inside
        ' this array only when the record length is at least 156 bytes.
        ReDim Chants_Data_OF2013(0 To (NB_Max_Teams_OF_2013 * Data_Chants_Lenght_2013) - 152 - 1)
        Buffer.BlockCopy(src_OF2013, Offset_OF_Chants_2013, Chants_Data_OF2013, 0, Chants_Data_OF2013.Length)
        ' k numbers the teams that Find_Index_IDTeam2_2013 does not match, starting right after
        ' the NB_Teams_DB_2013 existing entries.
        Dim k As Integer = NB_Teams_DB_2013
        Dim Take() As Integer
        For i = 0 To NB_Max_Teams_OF_2013 - 1
            ' Each slot gets its own byte array in the jagged nations_OF2013, so the outer array
            ' must already have at least NB_Max_Teams_OF_2013 elements.
            ReDim nations_OF2013(i)(0 To Data_TeamNames_Lenght_2013 - 1)
            Buffer.BlockCopy(Teams_Data_OF2013, Data_TeamNames_Lenght_2013 * i, nations_OF2013(i), 0, Data_TeamNames_Lenght_2013)
            ' Assigning teamData makes team13 decode this slice; every team13 property read below
            ' comes from this slot until the next iteration replaces it.
            team13.teamData = nations_OF2013(i)

            ReDim other_OF2013(i)(0 To 3)
            ' Only the first four bytes of the chant record are kept, and other13.Chant is decoded
            ' from them.
            Buffer.BlockCopy(Chants_Data_OF2013, Data_Chants_Lenght_2013 * i, other_OF2013(i), 0, 4)
            other13.OtherData = other_OF2013(i)

            ReDim Team_Stadium_Name_OF2013(i)(0 To Data_Team_Stadium_Name_Lenght_2013 - 1)
            ' Stadium names are read straight from src_OF2013 rather than from a pre-copied block,
            ' at a fixed stride from Offset_OF_HomeGrounds_Names_2013.
            Buffer.BlockCopy(src_OF2013, Offset_OF_HomeGrounds_Names_2013 + Data_Team_Stadium_Name_Lenght_2013 * i, Team_Stadium_Name_OF2013(i), 0, Data_Team_Stadium_Name_Lenght_2013)
            team_stadium_name13.team_Stadium_Name_Data = Team_Stadium_Name_OF2013(i)

            row = Main_Form.Table_Teams_2013.NewRow
            row("Index") = i
            row("ID") = team13.IDTeam
            ' An empty string from the lookup means no match. For example, with NB_Teams_DB_2013 =
            ' 100 the first two unmatched teams get Order_Base 100 and 101, while matched teams
            ' take the index string the lookup returns.
            If Find_Index_IDTeam2_2013(team13.IDTeam) = "" Then
                row("Order_Base") = k
                k += 1
            Else
                row("Order_Base") = Find_Index_IDTeam2_2013(team13.IDTeam)
            End If
            row("TeamName1") = team13.TeamName
            row("TeamName_French") = team13.TeamName_French
            row("TeamName_German") = team13.TeamName_German
            row("TeamName_Italian") = team13.TeamName_Italian
            row("TeamName_Spanish") = team13.TeamName_Spanish
            row("TeamName_Japanese") = team13.TeamName_Japanese
            row("TeamName_Korean") = team13.TeamName_Korean
            row("TeamName_Chinese") = team13.TeamName_Chinese
            row("TeamName_USA") = team13.TeamName_USA
            row("TeamName_Polish") = team13.TeamName_Polish
            row("TeamName_Portugues") = team13.TeamName_Portugues
            row("TeamName_Mexican") = team13.TeamName_Mexican
            row("TeamName_Russian") = team13.TeamName_Russian
            row("TeamName_Greek") = team13.TeamName_Greek
            row("TeamName_Swedish") = team13.TeamName_Swedish
            row("TeamName_Dutch") = team13.TeamName_Dutch
            row("TeamName_Brasilian") = team13.TeamName_Brasilian
            row("TeamName_Turkish") = team13.TeamName_Turkish
            row("TeamName_Unk") = team13.TeamName_Unk
            row("TeamName_Arabic") = team13.TeamName_Arabic
            row("TeamAbrev") = team13.TeamAbrev
            row("Stadium") = team13.Stadium
            ' Columns with no source in these option-file records get empty strings or zeros, so
            ' every column of the row holds a value.
            row("HomeStadium") = ""
            row("Built") = ""
            row("Capacity") = ""
            row("City") = ""
            row("HomeBall") = ""
            row("GKHomeLoc") = 0
            row("GKAwayLoc") = 0
            row("PlHomeLoc") = 0
            row("PlAwayLoc") = 0
            row("ActivGKHome") = 0
            row("ActivGKAway") = 0
            row("ActivPlHome") = 0
            row("ActivPlAway") = 0
            row("Color1") = team13.Color1.ToString
            ' LireColor parses the Color1 text into an integer array, and its first three entries
            ' are stored as red, green and blue.
            Take = LireColor(team13.Color1.ToString)
            row("Red_1") = Take(0)
            row("Green_1") = Take(1)
            row("Blue_1") = Take(2)
            ' Offset_Banner is 4 when at least two of the three components equal 255, and 18
            ' otherwise. For example, (255, 255, 0) matches the third test and gives 4, while
            ' (255, 0, 0) matches none and gives 18.
            If Take(1) = 255 And Take(2) = 255 Then
                row("Offset_Banner") = 4
            ElseIf Take(0) = 255 And Take(2) = 255 Then
                row("Offset_Banner") = 4
            ElseIf Take(0) = 255 And Take(1) = 255 Then
                row("Offset_Banner") = 4
            ElseIf Take(0) = 255 And Take(1) = 255 And Take(2) = 255 Then
                row("Offset_Banner") = 4
            Else
                row("Offset_Banner") = 18
            End If
            row("Color2") = team13.Color2.ToString
            row("Color3") = team13.Color3.ToString
            row("ActivChant") = team13.ActivChant
            ' Chants comes from the four-byte slice set on other13, not from team13.
            row("Chants") = other13.Chant
            row("Flags") = 0
            row("SlotFlag") = 0
            row("ID_Kits") = 0
            row("ID_Rosters") = 0
            row("ActivID1") = 0
            row("ActivID22") = 0
            row("IDLogo") = team13.IDLogo
            row("ID3") = team13.ID3
            row("ID_Formation") = 0

            ' Goalkeeper and player kit settings, home and away, are not read from these records,
            ' so each group of columns is filled with zero and False placeholders.
            row("GKHome3DModel") = 0
            row("GKHomeCollar") = 0
            row("GKHomeFlag") = False
            row("GKHomeBackNameLoc") = 0
            row("GKHomeNameShape") = 0
            row("GKHomeShortNumPos") = 0
            row("GKHomeFrontNumPos") = 0
            row("GKHomeShirtColor") = 0
            row("GKHomeShortColor") = 0
            row("GKHomeSocksColor") = 0
            row("GKHomeSecondShirtColor") = 0
            row("GKHomeSleeve") = 0
            row("GKHomeBack_Num_Pos_LR") = 0
            row("GKHomeBack_Num_Size") = 0
            row("GKHomeFront_Num_Size") = 0
            row("GKHomeFront_Num_Pos_UD") = 0
            row("GKHomeFront_Num_Pos_LR") = 0
            row("GKHomeShort_Num_Size") = 0
            row("GKHomeShort_Num_Pos_LR") = 0
            row("GKHomeShort_Num_Pos_UD") = 0
            row("GKHome_Font_Pos") = 0
            row("GKHome_Font_Size") = 0
            row("GKHome_Tecfit") = False
            row("GKHome_Icon_Form") = 0
            row("GKHome_Long_Sleeve_Badge_Left_Pos") = 0
            row("GKHome_Short_Sleeve_Badge_Left_Pos") = 0
            row("GKHome_Long_Sleeve_Badge_Right_Pos") = 0
            row("GKHome_Short_Sleeve_Badge_Right_Pos") = 0

            row("PlHome3DModel") = 0
            row("PlHomeCollar") = 0
            row("PlHomeFlag") = False
            row("PlHomeBackNameLoc") = 0
            row("PlHomeNameShape") = 0
            row("PlHomeShortNumPos") = 0
            row("PlHomeFrontNumPos") = 0
            row("PlHomeShirtColor") = 0
            row("PlHomeShortColor") = 0
            row("PlHomeSocksColor") = 0
            row("PlHomeSecondShirtColor") = 0
            row("PlHomeSleeve") = 0
            row("PlHomeBack_Num_Pos_LR") = 0
            row("PlHomeBack_Num_Size") = 0
            row("PlHomeFront_Num_Size") = 0
            row("PlHomeFront_Num_Pos_UD") = 0
            row("PlHomeFront_Num_Pos_LR") = 0
            row("PlHomeShort_Num_Size") = 0
            row("PlHomeShort_Num_Pos_LR") = 0
            row("PlHomeShort_Num_Pos_UD") = 0
            row("PlHome_Font_Pos") = 0
            row("PlHome_Font_Size") = 0
            row("PlHome_Tecfit") = False
            row("PlHome_Icon_Form") = 0
            row("PlHome_Long_Sleeve_Badge_Left_Pos") = 0
            row("PlHome_Short_Sleeve_Badge_Left_Pos") = 0
            row("PlHome_Long_Sleeve_Badge_Right_Pos") = 0
            row("PlHome_Short_Sleeve_Badge_Right_Pos") = 0


            row("GKAway3DModel") = 0
            row("GKAwayCollar") = 0
            row("GKAwayFlag") = False
            row("GKAwayBackNameLoc") = 0
            row("GKAwayNameShape") = 0
            row("GKAwayShortNumPos") = 0
            row("GKAwayFrontNumPos") = 0
            row("GKAwayShirtColor") = 0
            row("GKAwayShortColor") = 0
            row("GKAwaySocksColor") = 0
            row("GKAwaySecondShirtColor") = 0
            row("GKAwaySleeve") = 0
            row("GKAwayBack_Num_Pos_LR") = 0
            row("GKAwayBack_Num_Size") = 0
            row("GKAwayFront_Num_Size") = 0
            row("GKAwayFront_Num_Pos_UD") = 0
            row("GKAwayFront_Num_Pos_LR") = 0
            row("GKAwayShort_Num_Size") = 0
            row("GKAwayShort_Num_Pos_LR") = 0
            row("GKAwayShort_Num_Pos_UD") = 0
            row("GKAway_Font_Pos") = 0
            row("GKAway_Font_Size") = 0
            row("GKAway_Tecfit") = False
            row("GKAway_Icon_Form") = 0
            row("GKAway_Long_Sleeve_Badge_Left_Pos") = 0
            row("GKAway_Short_Sleeve_Badge_Left_Pos") = 0
            row("GKAway_Long_Sleeve_Badge_Right_Pos") = 0
            row("GKAway_Short_Sleeve_Badge_Right_Pos") = 0

            row("PlAway3DModel") = 0
            row("PlAwayCollar") = 0
            row("PlAwayFlag") = False
            row("PlAwayBackNameLoc") = 0
            row("PlAwayNameShape") = 0
            row("PlAwayShortNumPos") = 0
            row("PlAwayFrontNumPos") = 0
            row("PlAwayShirtColor") = 0
            row("PlAwayShortColor") = 0
            row("PlAwaySocksColor") = 0
            row("PlAwaySecondShirtColor") = 0
            row("PlAwaySleeve") = 0
            row("PlAwayBack_Num_Pos_LR") = 0
            row("PlAwayBack_Num_Size") = 0
            row("PlAwayFront_Num_Size") = 0
            row("PlAwayFront_Num_Pos_UD") = 0
            row("PlAwayFront_Num_Pos_LR") = 0
            row("PlAwayShort_Num_Size") = 0
            row("PlAwayShort_Num_Pos_LR") = 0
            row("PlAwayShort_Num_Pos_UD") = 0
            row("PlAway_Font_Pos") = 0
            row("PlAway_Font_Size") = 0
            row("PlAway_Tecfit") = False
            row("PlAway_Icon_Form") = 0
            row("PlAway_Long_Sleeve_Badge_Left_Pos") = 0
            row("PlAway_Short_Sleeve_Badge_Left_Pos") = 0
            row("PlAway_Long_Sleeve_Badge_Right_Pos") = 0
            row("PlAway_Short_Sleeve_Badge_Right_Pos") = 0

            ' The stadium name comes from the separate stadium-name slice, while
            ' Activ_Stadium_Name is still read from team13.
            row("Team_Stadium_Name") = team_stadium_name13.Stadium_Name
            row("Activ_Stadium_Name") = team13.Activ_Stadium_Name

            ' The row is added only after every column is set, so the table never holds a partly
            ' filled team.
            Main_Form.Table_Teams_2013.Rows.Add(row)
        Next
        ' Logged once after the loop, so a BlockCopy exception part way through leaves the rows
        ' already added and writes no log entry.
        MyLog.Write("Read Teams from OF", cLog.LEVEL._NORMAL)

    End Sub
    ''' <summary>
    ''' Reads every formation record into Table_Formations_2013 and, for teams the lookup finds,
    ''' links the formation to the team row in Table_Teams_2013.
    ''' </summary>
    Sub Lire_Formations_OF2013()
        ReDim Formations_Data_OF2013(0 To (NB_Max_Teams_OF_2013 * Data_Formations_Lenght_2013) - 1)
        ' The copy length equals the array size above, so the whole formation section is copied in
        ' one call.
        Buffer.BlockCopy(src_OF2013, Offset_OF_Formations_2013, Formations_Data_OF2013, 0, (NB_Max_Teams_OF_2013 * Data_Formations_Lenght_2013))
        Dim pos As Integer
        For i = 0 To NB_Max_Teams_OF_2013 - 1
            ReDim formation_OF2013(i)(0 To Data_Formations_Lenght_2013 - 1)
            Buffer.BlockCopy(Formations_Data_OF2013, Data_Formations_Lenght_2013 * i, formation_OF2013(i), 0, Data_Formations_Lenght_2013)
            ' form13_OF decodes the slice. The names, set-piece values and tactic values below all
            ' come from it, so changes to the record layout belong in that parser, not here.
            form13_OF.formationData = formation_OF2013(i)
            row = Main_Form.Table_Formations_2013.NewRow
            row("Index") = i
            row("ID") = form13_OF.IDTeam
            row("TeamName1") = form13_OF.TeamName
            row("TeamName_French") = form13_OF.TeamName_French
            row("TeamName_German") = form13_OF.TeamName_German
            row("TeamName_Italian") = form13_OF.TeamName_Italian
            row("TeamName_Spanish") = form13_OF.TeamName_Spanish
            row("TeamName_Japanese") = form13_OF.TeamName_Japanese
            row("TeamName_Korean") = form13_OF.TeamName_Korean
            row("TeamName_Chinese") = form13_OF.TeamName_Chinese
            row("TeamName_USA") = form13_OF.TeamName_USA
            row("TeamName_Polish") = form13_OF.TeamName_Polish
            row("TeamName_Portugues") = form13_OF.TeamName_Portugues
            row("TeamName_Mexican") = form13_OF.TeamName_Mexican
            row("TeamName_Russian") = form13_OF.TeamName_Russian
            row("TeamName_Greek") = form13_OF.TeamName_Greek
            row("TeamName_Swedish") = form13_OF.TeamName_Swedish
            row("TeamName_Dutch") = form13_OF.TeamName_Dutch
            row("TeamName_Brasilian") = form13_OF.TeamName_Brasilian
            row("TeamName_Turkish") = form13_OF.TeamName_Turkish
            row("TeamName_Unk") = form13_OF.TeamName_Unk
            row("TeamName_Arabic") = form13_OF.TeamName_Arabic
            row("TeamAbrev") = form13_OF.TeamAbrev
            row("FKL") = form13_OF.FKL
            row("FKS") = form13_OF.FKS
            row("FK2") = form13_OF.FK2
            row("CKL") = form13_OF.CKL
            row("CKR") = form13_OF.CKR
            row("Pen") = form13_OF.Penalties
            row("Cap") = form13_OF.Capitaine


            ' Four preset tactic slots come first, then seven values for each of the groups PT1 to
            ' PT4, all copied without conversion.
            row("Preset_Tactics_1") = form13_OF.Preset_Tactics_1
            row("Preset_Tactics_2") = form13_OF.Preset_Tactics_2
            row("Preset_Tactics_3") = form13_OF.Preset_Tactics_3
            row("Preset_Tactics_4") = form13_OF.Preset_Tactics_4

            row("Tactical_Assistance_Down") = form13_OF.Tactical_Assistance_Down
            row("Tactical_Assistance_Up") = form13_OF.Tactical_Assistance_Up
            row("Tactical_Assistance_Left") = form13_OF.Tactical_Assistance_Left

            row("CB_Overlap") = form13_OF.CB_Overlap

            row("Player_Join_Attack_1") = form13_OF.Player_Join_Attack_1
            row("Player_Join_Attack_2") = form13_OF.Player_Join_Attack_2
            row("Player_Join_Attack_3") = form13_OF.Player_Join_Attack_3

            row("Player_Support_PT1") = form13_OF.Player_Support_PT1
            row("Support_Range_PT1") = form13_OF.Support_Range_PT1
            row("Position_Switch_PT1") = form13_OF.Position_Switch_PT1
            row("Attacking_Style_PT1") = form13_OF.Attacking_Style_PT1
            row("Pressing_PT1") = form13_OF.Pressing_PT1
            row("Defensive_Line_PT1") = form13_OF.Defensive_Line_PT1
            row("Compactness_PT1") = form13_OF.Compactness_PT1

            row("Player_Support_PT2") = form13_OF.Player_Support_PT2
            row("Support_Range_PT2") = form13_OF.Support_Range_PT2
            row("Position_Switch_PT2") = form13_OF.Position_Switch_PT2
            row("Attacking_Style_PT2") = form13_OF.Attacking_Style_PT2
            row("Pressing_PT2") = form13_OF.Pressing_PT2
            row("Defensive_Line_PT2") = form13_OF.Defensive_Line_PT2
            row("Compactness_PT2") = form13_OF.Compactness_PT2

            row("Player_Support_PT3") = form13_OF.Player_Support_PT3
            row("Support_Range_PT3") = form13_OF.Support_Range_PT3
            row("Position_Switch_PT3") = form13_OF.Position_Switch_PT3
            row("Attacking_Style_PT3") = form13_OF.Attacking_Style_PT3
            row("Pressing_PT3") = form13_OF.Pressing_PT3
            row("Defensive_Line_PT3") = form13_OF.Defensive_Line_PT3
            row("Compactness_PT3") = form13_OF.Compactness_PT3

            row("Player_Support_PT4") = form13_OF.Player_Support_PT4
            row("Support_Range_PT4") = form13_OF.Support_Range_PT4
            row("Position_Switch_PT4") = form13_OF.Position_Switch_PT4
            row("Attacking_Style_PT4") = form13_OF.Attacking_Style_PT4
            row("Pressing_PT4") = form13_OF.Pressing_PT4
            row("Defensive_Line_PT4") = form13_OF.Defensive_Line_PT4
            row("Compactness_PT4") = form13_OF.Compactness_PT4


            ' The formation row is added whether or not a matching team row exists; the link below
            ' is written only for matches.
            Main_Form.Table_Formations_2013.Rows.Add(row)
            ' Sauvegarde Data Formation dans Club
            If Find_Index_Team_2013(form13_OF.IDTeam) = "" Then
            Else
                ' The lookup returns a string that is empty when the team is unknown. The
                ' non-empty result is converted with CInt and used as a row position, so it must
                ' be a valid index into Table_Teams_2013.
                pos = CInt(Find_Index_Team_2013(form13_OF.IDTeam))
                ' ID_Formation receives the team ID, replacing the zero that Lire_Teamname_OF2013
                ' placed in that column.
                Main_Form.Table_Teams_2013.Rows(pos).Item("ID_Formation") = form13_OF.IDTeam
            End If
        Next
        MyLog.Write("Read Formations from OF", cLog.LEVEL._NORMAL)
    End Sub
#End Region

    ''' <summary>
    ''' Changing the mode empties the search box. Only mode 0 enables the four match-option buttons;
    ''' modes 1 and 2 disable them.
    ''' </summary>
    Private Sub ToolStripComboBox_Search_Mode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripComboBox_Search_Mode.SelectedIndexChanged
        ToolStripTextRecherche.Clear()
        Select Case ToolStripComboBox_Search_Mode.SelectedIndex
            Case 0
                ToolStripButtonCaseSensitive.Enabled = True
                ToolStripButtonSearchContains.Enabled = True
                ToolStripButtonSearchStartWith.Enabled = True
                ToolStripButtonSearchExact.Enabled = True
            Case 1
                ToolStripButtonCaseSensitive.Enabled = False
                ToolStripButtonSearchContains.Enabled = False
                ToolStripButtonSearchStartWith.Enabled = False
                ToolStripButtonSearchExact.Enabled = False
            Case 2
                ToolStripButtonCaseSensitive.Enabled = False
                ToolStripButtonSearchContains.Enabled = False
                ToolStripButtonSearchStartWith.Enabled = False
                ToolStripButtonSearchExact.Enabled = False
        End Select
    End Sub

    Private Sub ToolStripTextRecherche_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripTextRecherche.TextChanged
        ' Nothing happens while any of the four option buttons is checked. A prefix search runs
        ' only when none is checked and mode 0 is selected.
        If (ToolStripButtonSearchExact.Checked = True) Then
        ElseIf (ToolStripButtonSearchContains.Checked = True) Then
        ElseIf (ToolStripButtonSearchStartWith.Checked = True) Then
        ElseIf (ToolStripButtonCaseSensitive.Checked = True) Then

        ElseIf ToolStripComboBox_Search_Mode.SelectedIndex = 0 Then
            Dim Find As Integer
            ' FindString returns the index of the first item that begins with the typed text,
            ' ignoring case, or -1 when no item does.
            Find = ToolStripListPlayer.FindString(ToolStripTextRecherche.Text)
            If Find <> -1 Then
                ToolStripListPlayer.SelectedIndex = Find
            Else
                MessageBox.Show("No Player find !", "PEES Infos", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Clearing the text raises TextChanged again, so this handler runs once more with
                ' an empty string.
                ToolStripTextRecherche.Clear()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checking one match mode unchecks the other two. The unchecked buttons' handlers then do
    ''' nothing because their Checked is False, so the change does not cascade.
    ''' </summary>
    Private Sub ToolStripButtonSearchExact_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonSearchExact.CheckedChanged
        If ToolStripButtonSearchExact.Checked = True Then
            ToolStripButtonSearchContains.Checked = False
            ToolStripButtonSearchStartWith.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same exclusion rule as the exact button, applied when the contains button is checked.
    ''' </summary>
    Private Sub ToolStripButtonSearchContains_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonSearchContains.CheckedChanged
        If ToolStripButtonSearchContains.Checked = True Then
            ToolStripButtonSearchExact.Checked = False
            ToolStripButtonSearchStartWith.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same exclusion rule, applied when the start-with button is checked.
    ''' </summary>
    Private Sub ToolStripButtonSearchStartWith_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonSearchStartWith.CheckedChanged
        If ToolStripButtonSearchStartWith.Checked = True Then
            ToolStripButtonSearchExact.Checked = False
            ToolStripButtonSearchContains.Checked = False
        End If
    End Sub

End Class
