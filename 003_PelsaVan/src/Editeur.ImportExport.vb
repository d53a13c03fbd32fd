' These handlers copy fixed-length byte records between the editor's in-memory buffers and files
' on disk. Each handler takes its position from the form's current selection: the selected team in
' ListTeam, or each player in the order of the current list view. An export finds the record at
' offset length × index in a shared buffer, copies it with Buffer.BlockCopy and writes it with
' WriteAllBytes. An import reads the whole file and copies it back to the same offset. After a
' kits or team-names import, the handler reloads the team tables, and
' Parametres_Generaux.DB_Load_TMP decides which ones.
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window
Imports System.Security.Cryptography
Imports System.Media
Imports Un4seen.Bass
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports System.ComponentModel.Design
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    '(tab pour voir les doublons ou pas), si on avait utilisé table (table principale de chargement joueurs)
    'Cela viendrait modifier table principale, et effacerait les 1156 joueurs pour seulement créer une liste avec les doublons!
    '(tab pour voir les doublons ou pas), si on avait utilisé table (table principale de chargement joueurs)
    'Cela viendrait modifier table principale, et effacerait les 1156 joueurs pour seulement créer une liste avec les doublons!


    'PEES2014 only
    Private Sub ExportAllPlayersToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExportAllPlayersToolStripMenuItem1.Click
        Dim i As Int32 ' index du join array dans mon for 
        Dim TrueIndex As Int32 ' index du véritable order dans la ListBox/table

        Dim indexcombobox As Int32
        ' The selected list mode decides which table gives the order of players; each row of that
        ' table holds the player's position in the main table.
        indexcombobox = ComboBox1.SelectedIndex
        i = 0

        Dim foldername As String = ""
        Dim lastname As String = ""

        Dim FolderDialog As New FolderBrowserDialog
        If FolderDialog.ShowDialog() <> DialogResult.OK Then Exit Sub
        foldername = FolderDialog.SelectedPath

        ToolStripProgressBar1.Minimum = 0
        ToolStripProgressBar1.Value = 0

        ' Each pass turns row i of the chosen view into TrueIndex, which is the row of the player
        ' in table and the record number in Players_Data_2011.
        For i = 0 To NB_Players_Max - 1 Step 1
            ToolStripProgressBar1.Maximum = NB_Players_Max
            Select Case indexcombobox

                ' These modes all read the sorted view vuetriee; the other modes read their own
                ' tables for formation, duplicates or search results.
                Case 0, 1, 2, 4, 5, 6, 7, 8, 12

                    TrueIndex = vuetriee.Item(i)("Index")

                Case 3

                    TrueIndex = TableFormationListPlayer.Rows(i)("Index")

                Case 9

                    TrueIndex = tableDuplicate.Rows(i)("Index")

                Case 10

                    TrueIndex = tableDuplicate2.Rows(i)("Index")

                Case 11

                    TrueIndex = tableSearch.Rows(i)("Index")

            End Select

            ' The name is read from the main table by TrueIndex, so it belongs to the same player
            ' as the bytes written, whatever the view order.
            lastname = table.Rows(TrueIndex)("Nom").ToString

            ' A new array of exactly one record is allocated in slot TrueIndex before the copy.
            ' The record starts at Data_Players_Lenght_2011 × TrueIndex; for TrueIndex 3, that is
            ' 3 record lengths into the buffer.
            ReDim players_OF2011(TrueIndex)(Data_Players_Lenght_2011 - 1)
            Buffer.BlockCopy(Players_Data_2011, Data_Players_Lenght_2011 * TrueIndex, players_OF2011(TrueIndex), 0, Data_Players_Lenght_2011)
            ' Files are named by true index and last name, so players sharing a name each keep
            ' their own file.
            My.Computer.FileSystem.WriteAllBytes(foldername + "\" + CStr(TrueIndex) + "-" + lastname + ".player11", players_OF2011(TrueIndex), False)
            ToolStripProgressBar1.PerformStep()
        Next i
        ' This message is shown only after the loop has written every file; an exception during a
        ' write ends the handler before it.
        MessageBox.Show("All Players have been exported and saved here :" & vbCrLf & vbCrLf & foldername, "PEES Players Export Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub


    'PEES2014 only
    Private Sub ExportTeamToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExportTeamToolStripMenuItem.Click
        Dim index_combobox As Int32
        Dim index_player As Int32
        Dim index_Selec As Int32
        Dim nametoStr As String = Nothing
        Dim indexTeam As Int32

        Dim folderDialog As New FolderBrowserDialog
        Dim foldername As String = Nothing
        Dim filename As String = Nothing

        ' Of these selections, only the team name and the team index are used below: the name
        ' labels the folder and the .team11 file, and the index places every block.
        index_combobox = ComboBox1.SelectedIndex
        index_Selec = ComboSelec.SelectedIndex
        index_player = ListPlayer.SelectedIndex
        nametoStr = ListTeam.SelectedItem
        indexTeam = ListTeam.SelectedIndex

        folderDialog.RootFolder = Environment.SpecialFolder.MyDocuments    ' pour définir la racine du navigateur (Optionnel par defaut, il pointera sur le bureau)
        If folderDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then  ' montre le DLG "Dossier" et test si "OK" est cliqué

            ' Each team gets its own subfolder named after the team. CreateDirectory does not fail
            ' if the folder already exists, so a second export writes into the same folder.
            foldername = folderDialog.SelectedPath + "\" + nametoStr

            My.Computer.FileSystem.CreateDirectory(foldername)                  ' Créer un repertoire sous le chemin indqué à la 2eme ligne

            filename = foldername + "\" + nametoStr + ".team11"                           ' On créer le nom du fichier à créer

            ' Each upper bound is one less than the block length copied into it, so 155 gives the
            ' 156 bytes of the first block and 575 gives 576.
            ReDim nations_OF2011(indexTeam)(155)
            ReDim other_OF2012(indexTeam)(19)
            ReDim formation_OF2012(indexTeam)(575)
            ReDim rosters_OF2011(indexTeam)(127)
            ReDim numbers_OF2012(indexTeam)(31)

            ' Every block sits at a fixed base in src plus block size × team index. For team 2,
            ' the first block starts at 1717040 + 156 × 2 = 1717352.
            Buffer.BlockCopy(src, 1717040 + 156 * indexTeam, nations_OF2011(indexTeam), 0, 156)
            Buffer.BlockCopy(src, 3741136 + 20 * indexTeam, other_OF2012(indexTeam), 0, 20)
            Buffer.BlockCopy(src, 1568432 + 576 * indexTeam, formation_OF2012(indexTeam), 0, 576)
            Buffer.BlockCopy(src, 1438848 + 128 * indexTeam, rosters_OF2011(indexTeam), 0, 128)
            Buffer.BlockCopy(src, 1474816 + 32 * indexTeam, numbers_OF2012(indexTeam), 0, 32)


            ' Blocks are appended in the order nations, other, rosters, numbers, formation, which
            ' is not the order they were read above. That gives 156 + 20 + 128 + 32 + 576 = 912
            ' bytes. If a file of this name already exists, the first write replaces its old
            ' content.
            My.Computer.FileSystem.WriteAllBytes(filename, nations_OF2011(indexTeam), False)
            My.Computer.FileSystem.WriteAllBytes(filename, other_OF2012(indexTeam), True)
            My.Computer.FileSystem.WriteAllBytes(filename, rosters_OF2011(indexTeam), True)
            My.Computer.FileSystem.WriteAllBytes(filename, numbers_OF2012(indexTeam), True)
            My.Computer.FileSystem.WriteAllBytes(filename, formation_OF2012(indexTeam), True)

            ' The array has 6660 slots and is indexed by player index, so a player index above
            ' 6659 cannot be stored here.
            Dim Models_team(6659)() As Byte
            Dim playersfile As String

            ' Slots 0 to 31 come from TableFormationTmp, so that table must hold the selected
            ' team's 32 rows. ChargerTeamdansTableFormationTMP is the routine that loads it, as in
            ' the import handlers.
            For index_player = 0 To 31 Step 1

                index_Selec = TableFormationTmp.Rows(index_player)("Index")

                ' The file name starts with the slot number (0 to 31), not the player index as in
                ' the export of all players, so the files list in roster order.
                playersfile = foldername + "\" + CStr(index_player) + "-" & table.Rows(index_Selec)("Nom") & ".player11"

                ' A slot whose player index is 0 writes no file, although the name was still read
                ' from row 0 of table.
                If index_Selec > 0 Then

                    ReDim Models_team(index_Selec)(215)
                    ' These player files take 216 bytes from src at 288 + 216 × index, for example
                    ' 288 + 2160 = 2448 for index 10. That differs from the .player11 files above,
                    ' which come from Players_Data_2011.
                    Buffer.BlockCopy(src, 288 + 216 * index_Selec, Models_team(index_Selec), 0, 216)

                    My.Computer.FileSystem.WriteAllBytes(playersfile, Models_team(index_Selec), False)

                End If

            Next
            Call MessageBox.Show("Done !")

        End If

    End Sub


    'PEES2014 only
    Private Sub ImportKitsDatasToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ImportKitsDatasToolStripMenuItem.Click
        Dim index_combobox As Int32
        Dim index_Selec As Int32
        Dim index_player As Int32
        Dim nametoStr As String = Nothing
        Dim indexTeam As Int32
        Dim name As String


        index_combobox = ComboBox1.SelectedIndex
        index_Selec = ComboSelec.SelectedIndex
        index_player = ListPlayer.SelectedIndex
        nametoStr = ListTeam.SelectedItem
        indexTeam = ListTeam.SelectedIndex

        ' OpenFileDialog4 is a form field shared by the import handlers. Clearing FileName stops
        ' the previous import's file from being offered again.
        OpenFileDialog4.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog4.Title = "Import Kits data file .kits11"
        OpenFileDialog4.FileName = ""
        OpenFileDialog4.Filter = "(*.kits11)|*.kits11|Tous les fichiers (*.*)|*.*"

        ' Only Cancel stops the import; any other dialog result goes on with the chosen file name.
        If OpenFileDialog4.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        name = OpenFileDialog4.FileName

        Dim kit_Data As Byte() = File.ReadAllBytes(name)

        ' The file must hold at least Data_Kits_Lenght_2011 bytes, or BlockCopy throws before
        ' anything is copied. Bytes past that length are ignored.
        Buffer.BlockCopy(kit_Data, 2, Kits_Data_2011, 2 + Data_Kits_Lenght_2011 * indexTeam, Data_Kits_Lenght_2011 - 2)
        '2 premiers bytes ne sont pas importés !

        LireKitsData(indexTeam)


        ' When DB_Load_TMP is False, both the temporary table and the displayed formation table
        ' are rebuilt. When it is True, only the temporary table is reloaded.
        Select Case Parametres_Generaux.DB_Load_TMP ' Vérify if Teams are loaded to edit teams,gkteams or teams in tmp directly.
            Case False
                Call ChargerTeamdansTableFormationTMP(indexTeam)
                Call ChargerTeamdansTableFormationAffichage(indexTeam)

            Case True
                Call ChargerTeamdansTableFormationTMP(indexTeam)
        End Select

        MessageBox.Show("OK !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    'PEES2014 only
    Private Sub ExportKitsDatasToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExportKitsDatasToolStripMenuItem.Click
        Dim index_combobox As Int32
        Dim index_Selec As Int32
        Dim index_player As Int32
        Dim nametoStr As String = Nothing
        Dim indexTeam As Int32


        Dim saveKitsDialog As New SaveFileDialog
        Dim name As String = Nothing


        index_combobox = ComboBox1.SelectedIndex
        index_Selec = ComboSelec.SelectedIndex
        index_player = ListPlayer.SelectedIndex
        nametoStr = ListTeam.SelectedItem
        indexTeam = ListTeam.SelectedIndex

        saveKitsDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        saveKitsDialog.Title = "Export Kits data .kits11"
        ' The proposed file name is the team name as shown in ListTeam; the user can change it in
        ' the dialog.
        saveKitsDialog.FileName = nametoStr + ".kits11"
        saveKitsDialog.Filter = "(*.kits11)|*.kits11"

        If saveKitsDialog.ShowDialog(Me) = DialogResult.OK Then
            name = saveKitsDialog.FileName

            ' The whole record is exported, including its first 2 bytes. An export followed by an
            ' import therefore restores everything except those 2 bytes, which stay as the
            ' receiving team's own.
            ReDim kits_OF2012(indexTeam)(Data_Kits_Lenght_2011 - 1)
            ' The record starts at Data_Kits_Lenght_2011 × indexTeam; for team 5, that is 5 record
            ' lengths into Kits_Data_2011.
            Buffer.BlockCopy(Kits_Data_2011, Data_Kits_Lenght_2011 * indexTeam, kits_OF2012(indexTeam), 0, Data_Kits_Lenght_2011)
            My.Computer.FileSystem.WriteAllBytes(name, kits_OF2012(indexTeam), False)
            MessageBox.Show(Path.GetFileName(saveKitsDialog.FileName) + " have been exported and saved here :" & vbCrLf & vbCrLf & saveKitsDialog.FileName, "PEES kits_OF2012 Export Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    'PEES2014 only
    Private Sub ImportFormationDatasToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ImportFormationDatasToolStripMenuItem.Click
        Dim index_combobox As Int32
        Dim index_Selec As Int32
        Dim index_player As Int32
        Dim nametoStr As String = Nothing
        Dim indexTeam As Int32
        Dim name As String


        index_combobox = ComboBox1.SelectedIndex
        index_Selec = ComboSelec.SelectedIndex
        index_player = ListPlayer.SelectedIndex
        nametoStr = ListTeam.SelectedItem
        indexTeam = ListTeam.SelectedIndex

        OpenFileDialog4.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog4.Title = "Import Formation data file .form11"
        OpenFileDialog4.FileName = ""
        OpenFileDialog4.Filter = "(*.form11)|*.form11|Tous les fichiers (*.*)|*.*"

        If OpenFileDialog4.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        name = OpenFileDialog4.FileName

        ' The whole file is read into memory; only the part after the first 2 bytes, up to one
        ' record length, is used below.
        Dim kit_Data As Byte() = File.ReadAllBytes(name)

        ' Skips the first 2 bytes on both sides, like the kits import. The bytes go into
        ' Formations_Data_2011 at this team's record, which the export reads.
        Buffer.BlockCopy(kit_Data, 2, Formations_Data_2011, 2 + Data_Formations_Lenght_2011 * indexTeam, Data_Formations_Lenght_2011 - 2)

        ' Unlike the kits and team-names imports, no record is parsed again and no team table is
        ' reloaded after this copy.
        MessageBox.Show("OK !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    'PEES2014 only
    Private Sub ExportFormationDatasToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExportFormationDatasToolStripMenuItem.Click
        Dim index_combobox As Int32
        Dim index_Selec As Int32
        Dim index_player As Int32
        Dim nametoStr As String = Nothing
        Dim indexTeam As Int32


        Dim saveFormationDialog As New SaveFileDialog
        Dim name As String = Nothing

        index_combobox = ComboBox1.SelectedIndex
        index_Selec = ComboSelec.SelectedIndex
        index_player = ListPlayer.SelectedIndex
        nametoStr = ListTeam.SelectedItem
        indexTeam = ListTeam.SelectedIndex

        saveFormationDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        saveFormationDialog.Title = "Export Formation data .form11"
        ' The proposed file name comes from the selected team, in the same way as the other
        ' exports.
        saveFormationDialog.FileName = nametoStr + ".form11"
        saveFormationDialog.Filter = "(*.form11)|*.form11"

        If saveFormationDialog.ShowDialog(Me) = DialogResult.OK Then
            name = saveFormationDialog.FileName


            ' The array slot is allocated again on each export, so a record of a different length
            ' left in it by another handler does not matter.
            ReDim formation_OF2012(indexTeam)(Data_Formations_Lenght_2011 - 1)
            ' The copy reads Data_Formations_Lenght_2011 bytes from offset
            ' Data_Formations_Lenght_2011 × indexTeam; for team 0, it starts at offset 0.
            Buffer.BlockCopy(Formations_Data_2011, Data_Formations_Lenght_2011 * indexTeam, formation_OF2012(indexTeam), 0, Data_Formations_Lenght_2011)
            My.Computer.FileSystem.WriteAllBytes(name, formation_OF2012(indexTeam), False)
            MessageBox.Show(Path.GetFileName(saveFormationDialog.FileName) + " have been exported and saved here :" & vbCrLf & vbCrLf & saveFormationDialog.FileName, "PEES Formation Export Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    'PEES2014 only
    Private Sub ImportTeamsNamesDatasToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ImportTeamsNamesDatasToolStripMenuItem.Click
        Dim index_combobox As Int32
        Dim index_Selec As Int32
        Dim index_player As Int32
        Dim nametoStr As String = Nothing
        Dim indexTeam As Int32
        Dim name As String


        index_combobox = ComboBox1.SelectedIndex
        index_Selec = ComboSelec.SelectedIndex
        index_player = ListPlayer.SelectedIndex
        nametoStr = ListTeam.SelectedItem
        indexTeam = ListTeam.SelectedIndex

        OpenFileDialog4.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog4.Title = "Import Teams Names data file .teamnames11"
        OpenFileDialog4.FileName = ""
        ' The filter also offers all files, so a file of any extension can be chosen. Only its
        ' length and content decide what gets copied.
        OpenFileDialog4.Filter = "(*.teamnames11)|*.teamnames11|Tous les fichiers (*.*)|*.*"

        If OpenFileDialog4.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        name = OpenFileDialog4.FileName

        Dim kit_Data As Byte() = File.ReadAllBytes(name)

        ' Unlike the kits and formation imports, this copy starts at byte 0 and overwrites the
        ' whole record. The file must hold at least Data_TeamNames_Lenght_2011 bytes or BlockCopy
        ' throws.
        Buffer.BlockCopy(kit_Data, 0, Teams_Data_2011, Data_TeamNames_Lenght_2011 * indexTeam, Data_TeamNames_Lenght_2011)
        ' The names are parsed from the updated record first, and then the team list is refreshed,
        ' so the list is built from the new data.
        LireDataTeamName(indexTeam)
        RefreshListTeam()

        ' The reload follows the same DB_Load_TMP rule as the kits import.
        Select Case Parametres_Generaux.DB_Load_TMP ' Vérify if Teams are loaded to edit teams,gkteams or teams in tmp directly.
            Case False
                Call ChargerTeamdansTableFormationTMP(indexTeam)
                Call ChargerTeamdansTableFormationAffichage(indexTeam)

            Case True
                Call ChargerTeamdansTableFormationTMP(indexTeam)
        End Select
        MessageBox.Show("OK !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    'PEES2014 only
    Private Sub ExportTeamsNamesDatasToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExportTeamsNamesDatasToolStripMenuItem.Click
        Dim index_combobox As Int32
        Dim index_Selec As Int32
        Dim index_player As Int32
        Dim nametoStr As String = Nothing
        Dim indexTeam As Int32

        Dim saveTeamsNamesDialog As New SaveFileDialog
        Dim name As String = Nothing


        index_combobox = ComboBox1.SelectedIndex
        index_Selec = ComboSelec.SelectedIndex
        index_player = ListPlayer.SelectedIndex
        nametoStr = ListTeam.SelectedItem
        indexTeam = ListTeam.SelectedIndex

        saveTeamsNamesDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        saveTeamsNamesDialog.Title = "Export Teams Names data file .teamnames11"
        saveTeamsNamesDialog.FileName = nametoStr + ".teamnames11"
        saveTeamsNamesDialog.Filter = "(*.teamnames11)|*.teamnames11"

        If saveTeamsNamesDialog.ShowDialog(Me) = DialogResult.OK Then
            name = saveTeamsNamesDialog.FileName

            ' The slot nations_OF2011(indexTeam) is also used by the team export. Each handler
            ' allocates it again before copying, so neither relies on what the other left there.
            ReDim nations_OF2011(indexTeam)(Data_TeamNames_Lenght_2011 - 1)
            ' The whole names record is written, with no bytes skipped, matching the offset-0
            ' import above.
            Buffer.BlockCopy(Teams_Data_2011, Data_TeamNames_Lenght_2011 * indexTeam, nations_OF2011(indexTeam), 0, Data_TeamNames_Lenght_2011)
            My.Computer.FileSystem.WriteAllBytes(name, nations_OF2011(indexTeam), False)
            MessageBox.Show(Path.GetFileName(saveTeamsNamesDialog.FileName) + " have been exported and saved here :" & vbCrLf & vbCrLf & saveTeamsNamesDialog.FileName, "PEES Formation Export Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    'PEES2014 only
    Private Sub ExportRostersAndNumbersDatasToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExportRostersAndNumbersDatasToolStripMenuItem.Click
        Dim index_combobox As Int32
        Dim index_Selec As Int32
        Dim index_player As Int32
        Dim nametoStr As String = Nothing
        Dim indexTeam As Int32

        Dim saveRostersNumbersDialog As New SaveFileDialog
        Dim name As String = Nothing


        index_combobox = ComboBox1.SelectedIndex
        index_Selec = ComboSelec.SelectedIndex
        index_player = ListPlayer.SelectedIndex
        nametoStr = ListTeam.SelectedItem
        indexTeam = ListTeam.SelectedIndex

        saveRostersNumbersDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        saveRostersNumbersDialog.Title = "Export Rosters and Numbers datas .rosters_numbers11"
        ' The extension names both blocks, but the bytes come from a single buffer,
        ' Rosters_Numbers_Data_2011, as one record of Data_Rosters_Numbers_Lenght_2011 bytes.
        saveRostersNumbersDialog.FileName = nametoStr + ".rosters_numbers11"
        saveRostersNumbersDialog.Filter = "(*.rosters_numbers11)|*.rosters_numbers11"

        If saveRostersNumbersDialog.ShowDialog(Me) = DialogResult.OK Then
            name = saveRostersNumbersDialog.FileName

            ReDim rosters_numbers_OF2012(indexTeam)(Data_Rosters_Numbers_Lenght_2011 - 1)
            ' The record starts at Data_Rosters_Numbers_Lenght_2011 × indexTeam; for team 4, that
            ' is 4 record lengths in.
            Buffer.BlockCopy(Rosters_Numbers_Data_2011, Data_Rosters_Numbers_Lenght_2011 * indexTeam, rosters_numbers_OF2012(indexTeam), 0, Data_Rosters_Numbers_Lenght_2011)
            My.Computer.FileSystem.WriteAllBytes(name, rosters_numbers_OF2012(indexTeam), False)
            MessageBox.Show(Path.GetFileName(saveRostersNumbersDialog.FileName) + " have been exported and saved here :" & vbCrLf & vbCrLf & saveRostersNumbersDialog.FileName, "PEES kits_OF2012 Export Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

End Class
