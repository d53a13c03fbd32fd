' Swaps two teams' data inside the in-memory 2011-format buffers when the user picks a target team
' from the toolbar combo box, then refreshes the editor to match. The handler first takes
' snapshots of five shared buffers held in Parametres_2011. For each buffer, it copies the
' selected team's block over the target's slot in the live buffer, then copies the target's old
' block from the snapshot into the selected team's slot. Names and chant flags go through the
' per-team arrays in nations_OF2011 and other_OF2012, are decoded by team10 and other10, and are
' written crosswise into the DtTeam grid rows. Kits, the team list and the player list are
' reloaded only after every buffer has been changed.
Imports System.Drawing.Imaging
Imports PelsaVan.Editeur
Imports System.Runtime.CompilerServices
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    ''' <summary>
    ''' The team highlighted in ListTeam is swapped with the team whose index is chosen in this
    ''' combo box, and both indexes are used directly as record numbers in every buffer below.
    ''' </summary>
    Private Sub ToolStripComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged



        ' Used only as the value of the second Case, so that branch runs when DB_Load_TMP is True.
        Dim Change_Club As Boolean = True
        ' The snapshots are taken before any write, because the second copy of each swap must read
        ' the target's old bytes; reading the live buffer instead would leave the selected team's
        ' data in both slots.
        Dim backup_name_formation_data_pour_equipe_a_modifier = DirectCast(Parametres_2011.Formations_Data_2011.Clone, Object)
        Dim backup_name_data_pour_equipe_a_modifier = DirectCast(Parametres_2011.Teams_Data_2011.Clone, Object)
        Dim backup_Chants_data_pour_equipe_a_modifier = DirectCast(Parametres_2011.Chants_Data_2011.Clone, Object)
        Dim backup_Kits_data_pour_equipe_a_modifier = DirectCast(Parametres_2011.Kits_Data_2011.Clone, Object)
        Dim backup_Rosters_Numbers_data_pour_equipe_a_modifier = DirectCast(Parametres_2011.Rosters_Numbers_Data_2011.Clone, Object)
        Dim index_change As Integer = ListTeam.SelectedIndex
        ' If the same team is chosen, every copy rewrites a slot with its own bytes and nothing
        ' changes; an index of -1 gives negative offsets or array indexes, so the handler throws.
        Dim index_remplace As Integer = ToolStripComboBox1.SelectedIndex

        '///////////////////////////////////////////////////////
        ' sauvegarde des nouvelles données formation
        '///////////////////////////////////////////////////////

        Select Case Parametres_Generaux.DB_Load_TMP
            Case False
                ' When DB_Load_TMP is False, each formation record is Data_Formations_Lenght_2011
                ' bytes long and follows a 2-byte header, and only the first 1894 bytes of each
                ' record are swapped.
                Buffer.BlockCopy(Parametres_2011.Formations_Data_2011, 2 + (Parametres_2011.Data_Formations_Lenght_2011 * index_change), Parametres_2011.Formations_Data_2011, 2 + (Parametres_2011.Data_Formations_Lenght_2011 * index_remplace), 1894)
                Buffer.BlockCopy(backup_name_formation_data_pour_equipe_a_modifier, 2 + (Parametres_2011.Data_Formations_Lenght_2011 * index_remplace), Parametres_2011.Formations_Data_2011, 2 + (Parametres_2011.Data_Formations_Lenght_2011 * index_change), 1894)
            Case Change_Club
                ' Otherwise records are 132 bytes and 130 are swapped; for index 3 the copy covers
                ' bytes 398 to 527, which leaves the last 2 bytes of that slot (528 and 529)
                ' untouched.
                Buffer.BlockCopy(Parametres_2011.Formations_Data_2011, (132 * index_change) + 2, Parametres_2011.Formations_Data_2011, (132 * index_remplace) + 2, 130)
                Buffer.BlockCopy(backup_name_formation_data_pour_equipe_a_modifier, (132 * index_remplace) + 2, Parametres_2011.Formations_Data_2011, (132 * index_change) + 2, 130)

        End Select
        'Name
        Parametres_2011.nations_OF2011(index_remplace) = New Byte(1139) {}
        ' Loads the target team's 1140-byte name record from the snapshot; in this handler
        ' Teams_Data_2011 itself is never swapped, only the per-team arrays and the grid rows.
        Buffer.BlockCopy(backup_name_data_pour_equipe_a_modifier, (1140 * index_remplace), Parametres_2011.nations_OF2011(index_remplace), 0, 1140)
        ' team10 decodes whichever array it is given, so the properties read below describe the
        ' target team until teamData is reassigned further down.
        Parametres_2010.team10.teamData = Parametres_2011.nations_OF2011(index_remplace)
        'Chants Activate
        Parametres_2012.other_OF2012(index_remplace) = New Byte(3) {}
        ' The target's 4-byte chant record also comes from the snapshot, matching the slot layout
        ' of the chant swap below.
        Buffer.BlockCopy(backup_Chants_data_pour_equipe_a_modifier, 4 * index_remplace, Parametres_2012.other_OF2012(index_remplace), 0, 4)
        Parametres_2010.other10.OtherData = Parametres_2012.other_OF2012(index_remplace)
        'Maj dataTable
        DtTeam.Rows(index_change).Item("TeamName1") = Parametres_2010.team10.TeamName
        DtTeam.Rows(index_change).Item("TeamName_French") = Parametres_2010.team10.TeamName_French
        DtTeam.Rows(index_change).Item("TeamName_German") = Parametres_2010.team10.TeamName_German
        DtTeam.Rows(index_change).Item("TeamName_Italian") = Parametres_2010.team10.TeamName_Italian
        DtTeam.Rows(index_change).Item("TeamName_Spanish") = Parametres_2010.team10.TeamName_Spanish
        DtTeam.Rows(index_change).Item("TeamName_Japanese") = Parametres_2010.team10.TeamName_Japanese
        DtTeam.Rows(index_change).Item("TeamName_Korean") = Parametres_2010.team10.TeamName_Korean
        DtTeam.Rows(index_change).Item("TeamName_Chinese") = Parametres_2010.team10.TeamName_Chinese
        DtTeam.Rows(index_change).Item("TeamName_USA") = Parametres_2010.team10.TeamName_USA
        DtTeam.Rows(index_change).Item("TeamName_Polish") = Parametres_2010.team10.TeamName_Polish
        DtTeam.Rows(index_change).Item("TeamName_Portugues") = Parametres_2010.team10.TeamName_Portugues
        DtTeam.Rows(index_change).Item("TeamName_Mexican") = Parametres_2010.team10.TeamName_Mexican
        DtTeam.Rows(index_change).Item("TeamName_Russian") = Parametres_2010.team10.TeamName_Russian
        DtTeam.Rows(index_change).Item("TeamName_Greek") = Parametres_2010.team10.TeamName_Greek
        DtTeam.Rows(index_change).Item("TeamName_Swedish") = Parametres_2010.team10.TeamName_Swedish
        DtTeam.Rows(index_change).Item("TeamName_Dutch") = Parametres_2010.team10.TeamName_Dutch
        DtTeam.Rows(index_change).Item("TeamAbrev") = Parametres_2010.team10.TeamAbrev
        DtTeam.Rows(index_change).Item("Stadium") = Parametres_2010.team10.Stadium
        DtTeam.Rows(index_change).Item("Color1") = Parametres_2010.team10.Color1.ToString
        DtTeam.Rows(index_change).Item("Color2") = Parametres_2010.team10.Color2.ToString
        DtTeam.Rows(index_change).Item("Color3") = Parametres_2010.team10.Color3.ToString
        DtTeam.Rows(index_change).Item("ActivChant") = Parametres_2010.team10.ActivChant
        DtTeam.Rows(index_change).Item("Chants") = Parametres_2010.other10.Chant

        '///////////////////////////////////////////////////////
        ' sauvegarde des données pour l'equipe ou il y a le drop
        '///////////////////////////////////////////////////////
        'Name
        Parametres_2011.nations_OF2011(index_change) = New Byte(1139) {}
        ' Reads from the live Teams_Data_2011, which still holds the selected team's original
        ' record at this point.
        Buffer.BlockCopy(Parametres_2011.Teams_Data_2011, (1140 * index_change), Parametres_2011.nations_OF2011(index_change), 0, 1140)
        Parametres_2010.team10.teamData = Parametres_2011.nations_OF2011(index_change)
        'Chants Activate
        Parametres_2012.other_OF2012(index_change) = New Byte(3) {}
        ' This read must happen before Chants_Data_2011 is swapped below; otherwise it would pick
        ' up the target team's chant bytes.
        Buffer.BlockCopy(Parametres_2011.Chants_Data_2011, 4 * index_change, Parametres_2012.other_OF2012(index_change), 0, 4)
        Parametres_2010.other10.OtherData = Parametres_2012.other_OF2012(index_change)

        '///////////////////////////////////////////////////////
        ' remplacement name chants
        '///////////////////////////////////////////////////////
        'Maj dataTable
        DtTeam.Rows(index_remplace).Item("TeamName1") = Parametres_2010.team10.TeamName
        DtTeam.Rows(index_remplace).Item("TeamName_French") = Parametres_2010.team10.TeamName_French
        DtTeam.Rows(index_remplace).Item("TeamName_German") = Parametres_2010.team10.TeamName_German
        DtTeam.Rows(index_remplace).Item("TeamName_Italian") = Parametres_2010.team10.TeamName_Italian
        DtTeam.Rows(index_remplace).Item("TeamName_Spanish") = Parametres_2010.team10.TeamName_Spanish
        DtTeam.Rows(index_remplace).Item("TeamName_Japanese") = Parametres_2010.team10.TeamName_Japanese
        DtTeam.Rows(index_remplace).Item("TeamName_Korean") = Parametres_2010.team10.TeamName_Korean
        DtTeam.Rows(index_remplace).Item("TeamName_Chinese") = Parametres_2010.team10.TeamName_Chinese
        DtTeam.Rows(index_remplace).Item("TeamName_USA") = Parametres_2010.team10.TeamName_USA
        DtTeam.Rows(index_remplace).Item("TeamName_Polish") = Parametres_2010.team10.TeamName_Polish
        DtTeam.Rows(index_remplace).Item("TeamName_Portugues") = Parametres_2010.team10.TeamName_Portugues
        DtTeam.Rows(index_remplace).Item("TeamName_Mexican") = Parametres_2010.team10.TeamName_Mexican
        DtTeam.Rows(index_remplace).Item("TeamName_Russian") = Parametres_2010.team10.TeamName_Russian
        DtTeam.Rows(index_remplace).Item("TeamName_Greek") = Parametres_2010.team10.TeamName_Greek
        DtTeam.Rows(index_remplace).Item("TeamName_Swedish") = Parametres_2010.team10.TeamName_Swedish
        DtTeam.Rows(index_remplace).Item("TeamName_Dutch") = Parametres_2010.team10.TeamName_Dutch
        DtTeam.Rows(index_remplace).Item("TeamAbrev") = Parametres_2010.team10.TeamAbrev
        DtTeam.Rows(index_remplace).Item("Stadium") = Parametres_2010.team10.Stadium
        DtTeam.Rows(index_remplace).Item("Color1") = Parametres_2010.team10.Color1.ToString
        DtTeam.Rows(index_remplace).Item("Color2") = Parametres_2010.team10.Color2.ToString
        DtTeam.Rows(index_remplace).Item("Color3") = Parametres_2010.team10.Color3.ToString
        DtTeam.Rows(index_remplace).Item("ActivChant") = Parametres_2010.team10.ActivChant

        DtTeam.Rows(index_remplace).Item("Chants") = Parametres_2010.other10.Chant




        '///////////////////////////////////////////////////////
        ' remplacement Chants Activate
        '///////////////////////////////////////////////////////
        Buffer.BlockCopy(Parametres_2011.Chants_Data_2011, 4 * index_change, Parametres_2011.Chants_Data_2011, 4 * index_remplace, 4)
        ' Chant records are 4 bytes each with no header, so team i occupies bytes 4*i to 4*i+3.
        Buffer.BlockCopy(backup_Chants_data_pour_equipe_a_modifier, 4 * index_remplace, Parametres_2011.Chants_Data_2011, 4 * index_change, 4)

        '///////////////////////////////////////////////////////
        ' remplacement Kit
        '///////////////////////////////////////////////////////
        Buffer.BlockCopy(Parametres_2011.Kits_Data_2011, 4 + (388 * index_change), Parametres_2011.Kits_Data_2011, 4 + (388 * index_remplace), 384)
        ' Kit slots are 388 bytes each after a 4-byte header, and 384 bytes of each slot are
        ' swapped; for index 1 that is bytes 392 to 775.
        Buffer.BlockCopy(backup_Kits_data_pour_equipe_a_modifier, 4 + (388 * index_remplace), Parametres_2011.Kits_Data_2011, 4 + (388 * index_change), 384)

        '///////////////////////////////////////////////////////
        ' remplacement Rosters Numbers
        '///////////////////////////////////////////////////////
        Buffer.BlockCopy(Parametres_2011.Rosters_Numbers_Data_2011, 4 + (164 * index_change), Parametres_2011.Rosters_Numbers_Data_2011, 4 + (164 * index_remplace), 128)
        ' Roster-number slots are 164 bytes each after a 4-byte header. This 128-byte copy and the
        ' 32-byte copy below are contiguous and together cover 160 bytes; for index 2 they cover
        ' bytes 332 to 459 and then 460 to 491.
        Buffer.BlockCopy(backup_Rosters_Numbers_data_pour_equipe_a_modifier, 4 + (164 * index_remplace), Parametres_2011.Rosters_Numbers_Data_2011, 4 + (164 * index_change), 128)
        ' The second part starts at 132, where the 128-byte part ends, so the split leaves no gap
        ' inside the slot.
        Buffer.BlockCopy(Parametres_2011.Rosters_Numbers_Data_2011, 132 + (164 * index_change), Parametres_2011.Rosters_Numbers_Data_2011, 132 + (164 * index_remplace), 32)
        Buffer.BlockCopy(backup_Rosters_Numbers_data_pour_equipe_a_modifier, 132 + (164 * index_remplace), Parametres_2011.Rosters_Numbers_Data_2011, 132 + (164 * index_change), 32)


        ' Kits are re-read for both slots only after every buffer has been swapped, so they see
        ' the final bytes.
        LireKitsData(index_change)
        LireKitsData(index_remplace)
        RefreshListTeam()
        FindPlayerInTeamAndClub()
        ContextMenuStripListeam.Close()
        ' The confirmation box is modal, so the player list is rebuilt only after the user
        ' dismisses it.
        MsgBox("Done !")
        AfficherListPlayer()
        ' Selection returns to the original index, which now holds the target team's data.
        ListTeam.SetSelected(index_change, True)
    End Sub

End Class
