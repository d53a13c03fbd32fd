' Imports one player's data from a .player11 or .PES11_Player file onto the player selected in the
' list. The click handler turns the selected list position into a player "Index" by reading the
' source that matches the current list mode. It reads the whole file into bytes and passes them,
' with that index, to LireDataPlayer_2011. It then refreshes the list and restores the selection.
Imports System.IO

Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Import Player From player11 to PES2014
    ''' </summary>
    Private Sub ImportPlayerFromplayer11FileToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImportPlayerFromplayer11FileToolStripMenuItem.Click
        Dim IndexPl As Integer
        Dim indexx = ToolStripComboBox1.SelectedIndex
        Dim index = ToolStripComboSelec.SelectedIndex
        IndexPl = ToolStripListPlayer.SelectedIndex
        ' With no player selected (-1) nothing is imported.
        If IndexPl < 0 Then Exit Sub
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog1.Title = "Import Player file .player11 or .PES11_Player"
        ' Clearing FileName keeps the dialog from preselecting the previously chosen file.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "(*.player11)|*.player11|(*.PES11_Player)|*.PES11_Player|All files (*.*)|*.*"

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        Dim chemin As String = OpenFileDialog1.FileName
        ' Stays 0 when the mode is outside 0-12, and 0 is then passed on as the target.
        Dim Idplayer As Integer = 0

        ' Mode 3 reads from the formation table, modes 9 to 11 from the duplicate and search
        ' tables, and the other listed modes from the sorted view. The list position must match a
        ' row of that source.
        Select Case indexx
            Case 0
                Idplayer = vue_triee.Item(IndexPl)("Index")
            Case 1
                Idplayer = vue_triee.Item(IndexPl)("Index")
            Case 2
                Idplayer = vue_triee.Item(IndexPl)("Index")
            Case 3
                Idplayer = Parametres_Generaux.Main_Form.TableFormationListPlayer_2014.Rows(IndexPl)("Index")
            Case 4
                Idplayer = vue_triee.Item(IndexPl)("Index")
            Case 5
                Idplayer = vue_triee.Item(IndexPl)("Index")
            Case 6
                Idplayer = vue_triee.Item(IndexPl)("Index")
            Case 7
                Idplayer = vue_triee.Item(IndexPl)("Index")
            Case 8
                Idplayer = vue_triee.Item(IndexPl)("Index")
            Case 9
                Idplayer = tableDuplicate.Rows(IndexPl)("Index")
            Case 10
                Idplayer = tableDuplicate2.Rows(IndexPl)("Index")
            Case 11
                Idplayer = tableSearch.Rows(IndexPl)("Index")
            Case 12
                Idplayer = vue_triee.Item(IndexPl)("Index")
        End Select
        ' The whole file is read into memory. If the read fails, the exception is raised before
        ' LireDataPlayer_2011 changes any data.
        Dim buffer() As Byte = IO.File.ReadAllBytes(chemin)
        LireDataPlayer_2011(buffer, Idplayer)
        AfficherListPlayer()
        MessageBox.Show("OK !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' The list has just been rebuilt, so the old position is restored only if it still fits
        ' within the new item count.
        If IndexPl < ToolStripListPlayer.Items.Count Then ToolStripListPlayer.SelectedIndex = IndexPl
    End Sub

End Class
