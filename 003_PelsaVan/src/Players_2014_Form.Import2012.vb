' Imports a player from a chosen .player12 or .PES12_Player file into the row selected in the
' player list. The handler asks for the file, then converts the selected list position into a
' database "Index", using the table that matches the current ToolStripComboBox1 view. It passes
' the file's bytes and that index to LireDataPlayer_2012, refreshes the list with
' AfficherListPlayer, and reselects the same row.
Imports System.IO
Imports System.Data
Imports System.Math
Imports PROEVOEditeur2013
Imports PelsaVan.AutoUpdater
Imports PelsaVan.Parametres_Generaux
Imports PelsaVan.Encoders
Imports System.Drawing.Imaging
Imports PelsaVan.FreeImageAPI
Imports PelsaVan.Pes_Functions
Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

    Private Sub ImportPlayerFromplayer12FileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportPlayerFromplayer12FileToolStripMenuItem1.Click

        Dim leIndex_player_list_combobox As Integer = ToolStripComboBox1.SelectedIndex
        ' Sentinel value: it stays -1 when no player is selected or when the view index is outside
        ' 0 to 12, and the import is then abandoned.
        Dim index_dbb As Integer = -1
        Dim leIndex_ComboSelec As Integer = ToolStripComboSelec.SelectedIndex

        Dim leIndex_player As Integer = ToolStripListPlayer.SelectedIndex
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog1.Title = "Import Player file .player12 or .PES12_Player"

        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "(*.player12)|*.player12|(*.PES12_Player)|*.PES12_Player|All files (*.*)|*.*"

        ' Cancelling the dialog leaves everything unchanged.
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Dim filePath As String = OpenFileDialog1.FileName


        ' Each view reads its rows from a different source. For example, view 3 reads from
        ' Main_Form.TableFormationListPlayer_2014, views 9, 10 and 11 read from the duplicate and
        ' search tables, and the remaining listed views read from vue_triee.
        Select Case leIndex_player_list_combobox
            Case 0 To 2, 4 To 8, 12
                If leIndex_player >= 0 Then
                    index_dbb = vue_triee.Item(leIndex_player).Item("Index")
                End If

            Case 3
                If leIndex_player >= 0 Then
                    index_dbb = Main_Form.TableFormationListPlayer_2014.Rows(leIndex_player).Item("Index")
                End If
            Case 9
                If leIndex_player >= 0 Then
                    index_dbb = tableDuplicate.Rows(leIndex_player).Item("Index")
                End If
            Case 10
                If leIndex_player >= 0 Then
                    index_dbb = tableDuplicate2.Rows(leIndex_player).Item("Index")
                End If
            Case 11
                If leIndex_player >= 0 Then
                    index_dbb = tableSearch.Rows(leIndex_player).Item("Index")
                End If
        End Select

        ' The file has already been chosen at this point, so a missing selection only cancels the
        ' import here.
        If index_dbb < 0 Then
            Exit Sub
        End If

        ' Open the file to read from.
        Dim byte_data_file() As Byte = System.IO.File.ReadAllBytes(filePath)

        LireDataPlayer_2012(byte_data_file, index_dbb)

        AfficherListPlayer()

        System.Windows.Forms.MessageBox.Show("OK !", "PEES Info", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)

        ' The guard keeps the restored selection within the refreshed list's item count.
        If leIndex_player < ToolStripListPlayer.Items.Count Then ToolStripListPlayer.SelectedIndex = leIndex_player
    End Sub

End Class
