' Handles the player editor's Erase, Copy and Paste menu commands. Each handler turns the selected
' position in ToolStripListPlayer into a player Index by reading the "Index" column of the table
' behind the current display mode, so one list position can name different players in different
' modes. Erase overwrites that player's record in the Players_Data_OF2014 byte buffer with bytes
' from the file at Path_Dummy_Players_2014, then calls LireDataPlayer_2014 and redraws the lists.
' Copy stores the source Index in Index_Copy_Player and sets Player_Copy, and Paste needs that
' state before Copy_Player copies column groups between rows of Main_Form.Table_Players_2014.
Imports System.IO
Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

    'Créer la variable vueTriée

    Private Sub ErasePlayerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ErasePlayerToolStripMenuItem.Click
        Dim modeaffichage As Integer = ToolStripComboBox1.SelectedIndex
        Dim player As Integer = ToolStripListPlayer.SelectedIndex
        Dim Playerindex As Integer = -1
        Dim SelectIndex As Integer = ToolStripComboSelec.SelectedIndex
        ' The whole file is read on every click, before the selection is checked, so a missing
        ' file throws even when no player is selected.
        Dim bytes() As Byte = File.ReadAllBytes(Path_Dummy_Players_2014)

        ' The display mode decides which table maps the list position to Index. With no selection
        ' or an unlisted mode, Playerindex keeps its default of -1 and nothing is reset.
        Select Case modeaffichage
            ' These nine modes all read from vue_triee by list position, so the row order of
            ' vue_triee must match the order of the items shown in ToolStripListPlayer.
            Case 0, 1, 2, 4, 5, 6, 7, 8, 12
                If player >= 0 Then
                    Playerindex = vue_triee(player)("Index")
                    ' Writes Data_Players_Lenght_2014 - 4 bytes, taken from offset 4 of the file,
                    ' at offset 4 + Data_Players_Lenght_2014 * Playerindex in the buffer. With a
                    ' record length L and Index 2, the write starts at 4 + 2L and ends just before
                    ' 3L.
                    Buffer.BlockCopy(bytes, 4, Players_Data_OF2014, 4 + (Data_Players_Lenght_2014 * Playerindex), Data_Players_Lenght_2014 - 4)
                End If
            Case 3

                If player >= 0 Then
                    ' In mode 3 the list shows the formation table, so the position is looked up
                    ' in Main_Form.TableFormationListPlayer_2014 instead.
                    Playerindex = Main_Form.TableFormationListPlayer_2014.Rows(player)("Index")
                    Buffer.BlockCopy(bytes, 4, Players_Data_OF2014, 4 + (Data_Players_Lenght_2014 * Playerindex), Data_Players_Lenght_2014 - 4)
                End If
            Case 9

                If player >= 0 Then
                    ' Modes 9, 10 and 11 each list rows from a table of their own (tableDuplicate,
                    ' tableDuplicate2, tableSearch), and the same lookup and copy run against that
                    ' table.
                    Playerindex = tableDuplicate.Rows(player)("Index")
                    Buffer.BlockCopy(bytes, 4, Players_Data_OF2014, 4 + (Data_Players_Lenght_2014 * Playerindex), Data_Players_Lenght_2014 - 4)
                End If
            Case 10

                If player >= 0 Then
                    Playerindex = tableDuplicate2.Rows(player)("Index")
                    Buffer.BlockCopy(bytes, 4, Players_Data_OF2014, 4 + (Data_Players_Lenght_2014 * Playerindex), Data_Players_Lenght_2014 - 4)
                End If
            Case 11

                If player >= 0 Then
                    Playerindex = tableSearch.Rows(player)("Index")
                    Buffer.BlockCopy(bytes, 4, Players_Data_OF2014, 4 + (Data_Players_Lenght_2014 * Playerindex), Data_Players_Lenght_2014 - 4)
                End If
        End Select
        ' The -1 left by an empty selection or an unlisted mode stops the reload and refreshes
        ' when no bytes were written.
        If Playerindex < 0 Then
            Exit Sub
        End If
        ' Runs after the byte copy, so any read of this player's record here already sees the
        ' bytes from the file.
        LireDataPlayer_2014(Playerindex)
        ' Mode 1 skips redrawing the player list, while AfficherFreePlayer runs in every mode that
        ' gets this far.
        Select Case ToolStripComboBox1.SelectedIndex
            Case 1
            Case Else
                AfficherListPlayer()
        End Select
        AfficherFreePlayer()
    End Sub

    Private Sub CopyPlayerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyPlayerToolStripMenuItem.Click
        ' Cleared first, so a Copy click with no selection leaves nothing marked as copied, even
        ' after an earlier successful copy.
        Player_Copy = False
        Dim modeaffichage As Integer = ToolStripComboBox1.SelectedIndex
        Dim player As Integer = ToolStripListPlayer.SelectedIndex
        Dim Playerindex As Integer
        ' Resolves the source Index with the same mode-to-table lookup as Erase and Paste, so copy
        ' and paste agree on which player a list position means.
        Select Case modeaffichage
            Case 0, 1, 2, 4, 5, 6, 7, 8, 12
                If player >= 0 Then
                    Playerindex = vue_triee(player)("Index")
                End If
            Case 3
                If player >= 0 Then
                    Playerindex = Main_Form.TableFormationListPlayer_2014.Rows(player)("Index")
                End If
            Case 9
                If player >= 0 Then
                    Playerindex = tableDuplicate.Rows(player)("Index")
                End If
            Case 10
                If player >= 0 Then
                    Playerindex = tableDuplicate2.Rows(player)("Index")
                End If
            Case 11
                If player >= 0 Then
                    Playerindex = tableSearch.Rows(player)("Index")
                End If
        End Select
        ' The test is on the list selection, not on Playerindex, which starts at 0 in this method
        ' rather than -1.
        If player >= 0 Then
            Index_Copy_Player = Playerindex
            Player_Copy = True
            ' Paste stays disabled until a copy succeeds. The Player_Copy flag is what Paste
            ' checks before it acts.
            PastePlayerToolStripMenuItem.Enabled = True
        End If
    End Sub
    Private Sub PastePlayerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PastePlayerToolStripMenuItem.Click
        ' Paste does not clear Player_Copy, so one copied player can be pasted onto several
        ' players in turn.
        If Player_Copy = True Then
            Dim modeaffichage As Integer = ToolStripComboBox1.SelectedIndex
            Dim SelectIndex As Integer = ToolStripComboSelec.SelectedIndex
            Dim player As Integer = ToolStripListPlayer.SelectedIndex
            Dim Playerindex As Integer
            ' The selected list position is the destination. It is resolved through the table of
            ' the current mode, which may differ from the mode used at copy time.
            Select Case modeaffichage
                Case 0, 1, 2, 4, 5, 6, 7, 8, 12
                    If player >= 0 Then
                        Playerindex = vue_triee(player)("Index")
                    End If
                Case 3
                    If player >= 0 Then
                        Playerindex = Main_Form.TableFormationListPlayer_2014.Rows(player)("Index")
                    End If
                Case 9
                    If player >= 0 Then
                        Playerindex = tableDuplicate.Rows(player)("Index")
                    End If
                Case 10
                    If player >= 0 Then
                        Playerindex = tableDuplicate2.Rows(player)("Index")
                    End If
                Case 11
                    If player >= 0 Then
                        Playerindex = tableSearch.Rows(player)("Index")
                    End If
            End Select
            If player >= 0 Then
                ' Destination comes first, source second. Copying the player with Index 15 and
                ' pasting on a row whose Index is 40 calls Copy_Player(40, 15), which overwrites
                ' row 40 with values from row 15.
                Copy_Player(Playerindex, Index_Copy_Player)
                AfficherListPlayer()
                MessageBox.Show("OK !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Redrawing the list can change how many items it holds, so the old position is
                ' restored only while it is still in range.
                If player < ToolStripListPlayer.Items.Count Then ToolStripListPlayer.SelectedIndex = player
            End If
        Else
            ' Shown when Paste is used before any successful Copy.
            MessageBox.Show("No player datas selected to copy !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Copies column values from row Ini to row Dest of Main_Form.Table_Players_2014, one group per
    ''' import option that the preferences turn on (Options' check boxes). Groups turned off are
    ''' left unchanged on Dest. Only the DataTable is written here, not Players_Data_OF2014.
    ''' </summary>
    Private Sub Copy_Player(ByVal Dest As Integer, ByVal Ini As Integer)
        ' Dest and Ini are used directly as row positions in Main_Form.Table_Players_2014, so the
        ' Index values passed in must match that table's row order. With Dest equal to Ini each
        ' assignment writes a value back onto itself.
        If Import_Player_Name_Option = True Then
            Main_Form.Table_Players_2014.Rows(Dest)("Name") = Main_Form.Table_Players_2014.Rows(Ini)("Name")
            Main_Form.Table_Players_2014.Rows(Dest)("Shirt_Name") = Main_Form.Table_Players_2014.Rows(Ini)("Shirt_Name")
            Main_Form.Table_Players_2014.Rows(Dest)("Commentary") = Main_Form.Table_Players_2014.Rows(Ini)("Commentary")
        End If
        ' Basic settings cover nationality, age and stronger foot.
        If Import_Player_Basic_Settings_Option = True Then
            Main_Form.Table_Players_2014.Rows(Dest)("Nationality") = Main_Form.Table_Players_2014.Rows(Ini)("Nationality")
            Main_Form.Table_Players_2014.Rows(Dest)("Age") = Main_Form.Table_Players_2014.Rows(Ini)("Age")
            Main_Form.Table_Players_2014.Rows(Dest)("Stronger_Foot") = Main_Form.Table_Players_2014.Rows(Ini)("Stronger_Foot")
        End If

        ' Copies all thirteen position columns together with Registered_Position, so the
        ' destination's registered position always comes with the same position set from the
        ' source.
        If Import_Player_Positions_Option = True Then

            Main_Form.Table_Players_2014.Rows(Dest)("CF") = Main_Form.Table_Players_2014.Rows(Ini)("CF")
            Main_Form.Table_Players_2014.Rows(Dest)("SS") = Main_Form.Table_Players_2014.Rows(Ini)("SS")
            Main_Form.Table_Players_2014.Rows(Dest)("RWF") = Main_Form.Table_Players_2014.Rows(Ini)("RWF")
            Main_Form.Table_Players_2014.Rows(Dest)("LWF") = Main_Form.Table_Players_2014.Rows(Ini)("LWF")
            Main_Form.Table_Players_2014.Rows(Dest)("AMF") = Main_Form.Table_Players_2014.Rows(Ini)("AMF")
            Main_Form.Table_Players_2014.Rows(Dest)("RMF") = Main_Form.Table_Players_2014.Rows(Ini)("RMF")
            Main_Form.Table_Players_2014.Rows(Dest)("LMF") = Main_Form.Table_Players_2014.Rows(Ini)("LMF")
            Main_Form.Table_Players_2014.Rows(Dest)("CMF") = Main_Form.Table_Players_2014.Rows(Ini)("CMF")
            Main_Form.Table_Players_2014.Rows(Dest)("DMF") = Main_Form.Table_Players_2014.Rows(Ini)("DMF")
            Main_Form.Table_Players_2014.Rows(Dest)("RB") = Main_Form.Table_Players_2014.Rows(Ini)("RB")
            Main_Form.Table_Players_2014.Rows(Dest)("LB") = Main_Form.Table_Players_2014.Rows(Ini)("LB")
            Main_Form.Table_Players_2014.Rows(Dest)("CB") = Main_Form.Table_Players_2014.Rows(Ini)("CB")
            Main_Form.Table_Players_2014.Rows(Dest)("GK") = Main_Form.Table_Players_2014.Rows(Ini)("GK")
            Main_Form.Table_Players_2014.Rows(Dest)("Registered_Position") = Main_Form.Table_Players_2014.Rows(Ini)("Registered_Position")
        End If
        ' Copies the twenty-four ability columns, from Attacking_Prowess through
        ' Weak_Foot_Accuracy, as one block.
        If Import_Player_Abilities_Option = True Then
            Main_Form.Table_Players_2014.Rows(Dest)("Attacking_Prowess") = Main_Form.Table_Players_2014.Rows(Ini)("Attacking_Prowess")
            Main_Form.Table_Players_2014.Rows(Dest)("Ball_Control") = Main_Form.Table_Players_2014.Rows(Ini)("Ball_Control")
            Main_Form.Table_Players_2014.Rows(Dest)("Dribbling") = Main_Form.Table_Players_2014.Rows(Ini)("Dribbling")
            Main_Form.Table_Players_2014.Rows(Dest)("Low_Pass") = Main_Form.Table_Players_2014.Rows(Ini)("Low_Pass")
            Main_Form.Table_Players_2014.Rows(Dest)("Lofted_Pass") = Main_Form.Table_Players_2014.Rows(Ini)("Lofted_Pass")
            Main_Form.Table_Players_2014.Rows(Dest)("Finishing") = Main_Form.Table_Players_2014.Rows(Ini)("Finishing")
            Main_Form.Table_Players_2014.Rows(Dest)("Place_Kicking") = Main_Form.Table_Players_2014.Rows(Ini)("Place_Kicking")
            Main_Form.Table_Players_2014.Rows(Dest)("Controlled_Spin") = Main_Form.Table_Players_2014.Rows(Ini)("Controlled_Spin")
            Main_Form.Table_Players_2014.Rows(Dest)("Header") = Main_Form.Table_Players_2014.Rows(Ini)("Header")
            Main_Form.Table_Players_2014.Rows(Dest)("Defensive_Prowess") = Main_Form.Table_Players_2014.Rows(Ini)("Defensive_Prowess")
            Main_Form.Table_Players_2014.Rows(Dest)("Ball_Winning") = Main_Form.Table_Players_2014.Rows(Ini)("Ball_Winning")
            Main_Form.Table_Players_2014.Rows(Dest)("Kicking_Power") = Main_Form.Table_Players_2014.Rows(Ini)("Kicking_Power")
            Main_Form.Table_Players_2014.Rows(Dest)("Speed") = Main_Form.Table_Players_2014.Rows(Ini)("Speed")
            Main_Form.Table_Players_2014.Rows(Dest)("Explosive_Power") = Main_Form.Table_Players_2014.Rows(Ini)("Explosive_Power")
            Main_Form.Table_Players_2014.Rows(Dest)("Body_Balance") = Main_Form.Table_Players_2014.Rows(Ini)("Body_Balance")
            Main_Form.Table_Players_2014.Rows(Dest)("Jump") = Main_Form.Table_Players_2014.Rows(Ini)("Jump")
            Main_Form.Table_Players_2014.Rows(Dest)("Goalkeeping") = Main_Form.Table_Players_2014.Rows(Ini)("Goalkeeping")
            Main_Form.Table_Players_2014.Rows(Dest)("Saving") = Main_Form.Table_Players_2014.Rows(Ini)("Saving")
            Main_Form.Table_Players_2014.Rows(Dest)("Tenacity") = Main_Form.Table_Players_2014.Rows(Ini)("Tenacity")
            Main_Form.Table_Players_2014.Rows(Dest)("Stamina") = Main_Form.Table_Players_2014.Rows(Ini)("Stamina")
            Main_Form.Table_Players_2014.Rows(Dest)("Form") = Main_Form.Table_Players_2014.Rows(Ini)("Form")
            Main_Form.Table_Players_2014.Rows(Dest)("Injury_Resistance") = Main_Form.Table_Players_2014.Rows(Ini)("Injury_Resistance")
            Main_Form.Table_Players_2014.Rows(Dest)("Weak_Foot_Usage") = Main_Form.Table_Players_2014.Rows(Ini)("Weak_Foot_Usage")
            Main_Form.Table_Players_2014.Rows(Dest)("Weak_Foot_Accuracy") = Main_Form.Table_Players_2014.Rows(Ini)("Weak_Foot_Accuracy")

        End If
        ' Under Import_Player_Index_Option, Playing_Styles and the twenty-seven columns listed
        ' after it are copied together.
        If Import_Player_Index_Option = True Then
            Main_Form.Table_Players_2014.Rows(Dest)("Playing_Styles") = Main_Form.Table_Players_2014.Rows(Ini)("Playing_Styles")
            Main_Form.Table_Players_2014.Rows(Dest)("Trickster") = Main_Form.Table_Players_2014.Rows(Ini)("Trickster")
            Main_Form.Table_Players_2014.Rows(Dest)("Mazing_Run") = Main_Form.Table_Players_2014.Rows(Ini)("Mazing_Run")
            Main_Form.Table_Players_2014.Rows(Dest)("Speeding_Bullet") = Main_Form.Table_Players_2014.Rows(Ini)("Speeding_Bullet")
            Main_Form.Table_Players_2014.Rows(Dest)("Incisive_Run") = Main_Form.Table_Players_2014.Rows(Ini)("Incisive_Run")
            Main_Form.Table_Players_2014.Rows(Dest)("Long_Ball_Expert") = Main_Form.Table_Players_2014.Rows(Ini)("Long_Ball_Expert")
            Main_Form.Table_Players_2014.Rows(Dest)("Early_Cross") = Main_Form.Table_Players_2014.Rows(Ini)("Early_Cross")
            Main_Form.Table_Players_2014.Rows(Dest)("Long_Ranger") = Main_Form.Table_Players_2014.Rows(Ini)("Long_Ranger")
            Main_Form.Table_Players_2014.Rows(Dest)("Scissors_Feint") = Main_Form.Table_Players_2014.Rows(Ini)("Scissors_Feint")
            Main_Form.Table_Players_2014.Rows(Dest)("Flip_Flap") = Main_Form.Table_Players_2014.Rows(Ini)("Flip_Flap")
            Main_Form.Table_Players_2014.Rows(Dest)("Marseille_Turn") = Main_Form.Table_Players_2014.Rows(Ini)("Marseille_Turn")
            Main_Form.Table_Players_2014.Rows(Dest)("Sombrero") = Main_Form.Table_Players_2014.Rows(Ini)("Sombrero")
            Main_Form.Table_Players_2014.Rows(Dest)("Precise_Touch") = Main_Form.Table_Players_2014.Rows(Ini)("Precise_Touch")
            Main_Form.Table_Players_2014.Rows(Dest)("Long_Range_Drive") = Main_Form.Table_Players_2014.Rows(Ini)("Long_Range_Drive")
            Main_Form.Table_Players_2014.Rows(Dest)("Knuckle_Shot") = Main_Form.Table_Players_2014.Rows(Ini)("Knuckle_Shot")
            Main_Form.Table_Players_2014.Rows(Dest)("Acrobatic_Finishing") = Main_Form.Table_Players_2014.Rows(Ini)("Acrobatic_Finishing")
            Main_Form.Table_Players_2014.Rows(Dest)("First_Time_Shot") = Main_Form.Table_Players_2014.Rows(Ini)("First_Time_Shot")
            Main_Form.Table_Players_2014.Rows(Dest)("One_Touch_Pass") = Main_Form.Table_Players_2014.Rows(Ini)("One_Touch_Pass")
            Main_Form.Table_Players_2014.Rows(Dest)("Weighted_Pass") = Main_Form.Table_Players_2014.Rows(Ini)("Weighted_Pass")
            Main_Form.Table_Players_2014.Rows(Dest)("Pinpoint_Crossing") = Main_Form.Table_Players_2014.Rows(Ini)("Pinpoint_Crossing")
            Main_Form.Table_Players_2014.Rows(Dest)("Outside_Curler") = Main_Form.Table_Players_2014.Rows(Ini)("Outside_Curler")
            Main_Form.Table_Players_2014.Rows(Dest)("Low_Punt_Trajectory") = Main_Form.Table_Players_2014.Rows(Ini)("Low_Punt_Trajectory")
            Main_Form.Table_Players_2014.Rows(Dest)("Long_Throw") = Main_Form.Table_Players_2014.Rows(Ini)("Long_Throw")
            Main_Form.Table_Players_2014.Rows(Dest)("GK_Long_Throw") = Main_Form.Table_Players_2014.Rows(Ini)("GK_Long_Throw")
            Main_Form.Table_Players_2014.Rows(Dest)("Man_Marking") = Main_Form.Table_Players_2014.Rows(Ini)("Man_Marking")
            Main_Form.Table_Players_2014.Rows(Dest)("Track_Back") = Main_Form.Table_Players_2014.Rows(Ini)("Track_Back")
            Main_Form.Table_Players_2014.Rows(Dest)("Captaincy") = Main_Form.Table_Players_2014.Rows(Ini)("Captaincy")
            Main_Form.Table_Players_2014.Rows(Dest)("Super_Sub") = Main_Form.Table_Players_2014.Rows(Ini)("Super_Sub")

        End If

        If Import_Player_Appearance_Option = True Then

        End If
        ' Physique copies only Height and Weight.
        If Import_Player_Physique_Option = True Then
            Main_Form.Table_Players_2014.Rows(Dest)("Height") = Main_Form.Table_Players_2014.Rows(Ini)("Height")
            Main_Form.Table_Players_2014.Rows(Dest)("Weight") = Main_Form.Table_Players_2014.Rows(Ini)("Weight")

        End If

        If Import_Player_Accessories_Option = True Then

        End If
        ' Motions copies six columns, including both Danseapresbut columns.
        If Import_Player_Motions_Option = True Then
            Main_Form.Table_Players_2014.Rows(Dest)("MouvDribble") = Main_Form.Table_Players_2014.Rows(Ini)("MouvDribble")
            Main_Form.Table_Players_2014.Rows(Dest)("CoupFranc") = Main_Form.Table_Players_2014.Rows(Ini)("CoupFranc")
            Main_Form.Table_Players_2014.Rows(Dest)("TirauBut") = Main_Form.Table_Players_2014.Rows(Ini)("TirauBut")
            Main_Form.Table_Players_2014.Rows(Dest)("Degagement") = Main_Form.Table_Players_2014.Rows(Ini)("Degagement")
            Main_Form.Table_Players_2014.Rows(Dest)("Danseapresbut1") = Main_Form.Table_Players_2014.Rows(Ini)("Danseapresbut1")
            Main_Form.Table_Players_2014.Rows(Dest)("Danseapresbut2") = Main_Form.Table_Players_2014.Rows(Ini)("Danseapresbut2")

        End If
    End Sub
End Class
