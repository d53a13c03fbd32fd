' Overwrites the selected player's data with the contents of a chosen player file, then refreshes
' the list. The selected row is mapped to a player index through whichever table backs the current
' filter. The file's bytes and that index go to LireDataPlayer_2010. AfficherListPlayer then
' rebuilds the list, and the earlier row is reselected if it still exists.
Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

#Region "Commands Players Form"
    Private Sub ImportPlayerFromplayer10FileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportPlayerFromplayer10FileToolStripMenuItem.Click
        Dim Player_SelectedIndex As Integer
        Dim Player_index As Integer
        Dim FilterValue As Integer = ToolStripComboBox1.SelectedIndex

        Dim FilterValue2 As Integer = ToolStripComboSelec.SelectedIndex

        ' Captured before the dialog and refresh so the same row can be reselected afterwards.
        ' With no player selected (-1) nothing is imported.
        Player_SelectedIndex = ToolStripListPlayer.SelectedIndex
        If Player_SelectedIndex < 0 Then Exit Sub

        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog1.Title = "Import Player file .player10 or .PES10_Player"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "(*.player10)|*.player10|(*.PES10_Player)|*.PES10_Player|All files (*.*)|*.*"

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        Else
            Dim Filename As String = OpenFileDialog1.FileName
            ' The filter decides where the row's "Index" column is read. Filter 3 uses the
            ' formation table, 9 and 10 the duplicate tables, 11 the search table, and the rest
            ' the sorted view. Any other value leaves Player_index at 0.
            Select Case FilterValue
                Case 0, 1, 2, 4, 5, 6, 7, 8, 12
                    Player_index = vue_triee.Item(Player_SelectedIndex).Item("Index")
                Case 3
                    Player_index = Main_Form.TableFormationListPlayer_2014.Rows.Item(Player_SelectedIndex).Item("Index")
                Case 9
                    Player_index = Me.tableDuplicate.Rows.Item(Player_SelectedIndex).Item("Index")
                Case 10
                    Player_index = Me.tableDuplicate2.Rows.Item(Player_SelectedIndex).Item("Index")
                Case 11
                    Player_index = Me.tableSearch.Rows.Item(Player_SelectedIndex).Item("Index")

            End Select

            ' The whole file is read into memory at once and handed to the parser as is.
            Dim buf As Byte() = System.IO.File.ReadAllBytes(Filename)

            LireDataPlayer_2010(buf, Player_index)

            AfficherListPlayer()

            MessageBox.Show("OK !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)


            ' The refreshed list may have fewer rows than before, and setting an index past its
            ' end would throw, so the row is only reselected when it is still in range.
            If Player_SelectedIndex < ToolStripListPlayer.Items.Count Then ToolStripListPlayer.SelectedIndex = Player_SelectedIndex

        End If

    End Sub

#End Region

End Class
