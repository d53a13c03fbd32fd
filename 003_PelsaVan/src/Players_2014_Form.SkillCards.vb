' Keeps a running count of chosen skill cards as skill check boxes are ticked and unticked, and
' moves single player records between the in-memory 2014 player block and files on disk. Each
' check box handler restyles its box, shifts Count_Cards by one and then calls Remaining_Cards, so
' that method sees the updated count. The three menu handlers first turn the row selected in
' ToolStripListPlayer into a player index, choosing the lookup table by the filter chosen in
' ToolStripComboBox1. That index picks both a row of Main_Form.Table_Players_2014 and a
' fixed-length slice of Parametres_2014.Players_Data_OF2014. Export copies that slice out to a
' .player14 file, while the two imports write file data into it and then refresh the list.
Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports System.IO.Directory
Imports System.IO
Imports System.Data.OleDb
Imports System.Data.DataSet
Imports PelsaVan.LibModelPEES2014
Imports System.Resources
Imports System.Drawing.Drawing2D


Partial Public Class Players_2014_Form
    Inherits System.Windows.Forms.Form

#Region "Déclaration"

#End Region

    ''' <summary>
    ''' Ticking the box sets bold 9 pt Tahoma and adds one to Count_Cards; unticking sets regular 8
    ''' pt and subtracts one. The count is never recomputed, only moved by one per change. It
    ''' therefore equals the number of ticked boxes only if it already matched when these handlers
    ''' started firing, and that includes changes to Checked made from code.
    ''' </summary>
    Private Sub CheckEdit_S02_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit_Outside_Curler.CheckedChanged

        ' change is always True, so Case Not change matches an unticked box and Case change a
        ' ticked one. Checked is Boolean, so exactly one branch runs.
        Dim change As Boolean = True
        Select Case CheckEdit_Outside_Curler.Checked

            Case Not change
                CheckEdit_Outside_Curler.Font = New Font("Tahoma", 8, FontStyle.Regular)
                Count_Cards -= 1

            Case change
                CheckEdit_Outside_Curler.Font = New Font("Tahoma", 9, FontStyle.Bold)
                Count_Cards += 1
        End Select
        ' Placed after both branches so Remaining_Cards runs with the count already updated.
        Remaining_Cards()

    End Sub

    ''' <summary>
    ''' Same toggle as above, for CheckEdit_Long_Throw; a new Font object is built on every change.
    ''' </summary>
    Private Sub CheckEdit_S03_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit_Long_Throw.CheckedChanged

        Dim change As Boolean = True
        Select Case CheckEdit_Long_Throw.Checked

            Case Not change
                CheckEdit_Long_Throw.Font = New Font("Tahoma", 8, FontStyle.Regular)
                Count_Cards -= 1

            Case change
                CheckEdit_Long_Throw.Font = New Font("Tahoma", 9, FontStyle.Bold)
                Count_Cards += 1
        End Select

        Remaining_Cards()

    End Sub

    ''' <summary>
    ''' Same toggle for CheckEdit_Super_Sub, keeping the +1/-1 pairing that keeps Count_Cards
    ''' balanced.
    ''' </summary>
    Private Sub CheckEdit_S04_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit_Super_Sub.CheckedChanged

        Dim change As Boolean = True
        Select Case CheckEdit_Super_Sub.Checked

            Case Not change
                CheckEdit_Super_Sub.Font = New Font("Tahoma", 8, FontStyle.Regular)
                Count_Cards -= 1

            Case change
                CheckEdit_Super_Sub.Font = New Font("Tahoma", 9, FontStyle.Bold)
                Count_Cards += 1
        End Select

        Remaining_Cards()

    End Sub

    ''' <summary>
    ''' Same toggle for CheckEdit_Low_Punt_Trajectory.
    ''' </summary>
    Private Sub CheckEdit_S05_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit_Low_Punt_Trajectory.CheckedChanged

        Dim change As Boolean = True
        Select Case CheckEdit_Low_Punt_Trajectory.Checked

            Case Not change
                CheckEdit_Low_Punt_Trajectory.Font = New Font("Tahoma", 8, FontStyle.Regular)
                Count_Cards -= 1

            Case change
                CheckEdit_Low_Punt_Trajectory.Font = New Font("Tahoma", 9, FontStyle.Bold)
                Count_Cards += 1
        End Select

        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same toggle for CheckEdit_Long_Range_Drive.
    ''' </summary>
    Private Sub CheckEdit_S06_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit_Long_Range_Drive.CheckedChanged

        Dim change As Boolean = True
        Select Case CheckEdit_Long_Range_Drive.Checked

            Case Not change
                CheckEdit_Long_Range_Drive.Font = New Font("Tahoma", 8, FontStyle.Regular)
                Count_Cards -= 1

            Case change
                CheckEdit_Long_Range_Drive.Font = New Font("Tahoma", 9, FontStyle.Bold)
                Count_Cards += 1
        End Select

        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same toggle for CheckEdit_Marseille_Turn.
    ''' </summary>
    Private Sub CheckEdit_S09_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit_Marseille_Turn.CheckedChanged

        Dim change As Boolean = True
        Select Case CheckEdit_Marseille_Turn.Checked

            Case Not change
                CheckEdit_Marseille_Turn.Font = New Font("Tahoma", 8, FontStyle.Regular)
                Count_Cards -= 1

            Case change
                CheckEdit_Marseille_Turn.Font = New Font("Tahoma", 9, FontStyle.Bold)
                Count_Cards += 1
        End Select

        Remaining_Cards()

    End Sub

    ''' <summary>
    ''' Same toggle for CheckEdit_Flip_Flap.
    ''' </summary>
    Private Sub CheckEdit_S10_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit_Flip_Flap.CheckedChanged

        Dim change As Boolean = True
        Select Case CheckEdit_Flip_Flap.Checked

            Case Not change
                CheckEdit_Flip_Flap.Font = New Font("Tahoma", 8, FontStyle.Regular)
                Count_Cards -= 1

            Case change
                CheckEdit_Flip_Flap.Font = New Font("Tahoma", 9, FontStyle.Bold)
                Count_Cards += 1
        End Select

        Remaining_Cards()

    End Sub

    ''' <summary>
    ''' Same toggle for CheckEdit_Scissors_Feint.
    ''' </summary>
    Private Sub CheckEdit_S12_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit_Scissors_Feint.CheckedChanged

        Dim change As Boolean = True
        Select Case CheckEdit_Scissors_Feint.Checked

            Case Not change
                CheckEdit_Scissors_Feint.Font = New Font("Tahoma", 8, FontStyle.Regular)
                Count_Cards -= 1

            Case change
                CheckEdit_Scissors_Feint.Font = New Font("Tahoma", 9, FontStyle.Bold)
                Count_Cards += 1
        End Select

        Remaining_Cards()

    End Sub

    ''' <summary>
    ''' Same toggle for CheckEdit_Precise_Touch.
    ''' </summary>
    Private Sub CheckEdit_S14_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit_Precise_Touch.CheckedChanged

        Dim change As Boolean = True
        Select Case CheckEdit_Precise_Touch.Checked

            Case Not change
                CheckEdit_Precise_Touch.Font = New Font("Tahoma", 8, FontStyle.Regular)
                Count_Cards -= 1

            Case change
                CheckEdit_Precise_Touch.Font = New Font("Tahoma", 9, FontStyle.Bold)
                Count_Cards += 1
        End Select

        Remaining_Cards()

    End Sub

    ''' <summary>
    ''' Same toggle for CheckEdit_Acrobatic_Finishing.
    ''' </summary>
    Private Sub CheckEdit_S16_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit_Acrobatic_Finishing.CheckedChanged

        Dim change As Boolean = True
        Select Case CheckEdit_Acrobatic_Finishing.Checked

            Case Not change
                CheckEdit_Acrobatic_Finishing.Font = New Font("Tahoma", 8, FontStyle.Regular)
                Count_Cards -= 1

            Case change
                CheckEdit_Acrobatic_Finishing.Font = New Font("Tahoma", 9, FontStyle.Bold)
                Count_Cards += 1
        End Select

        Remaining_Cards()

    End Sub

    ''' <summary>
    ''' Same toggle for CheckEdit_Knuckle_Shot.
    ''' </summary>
    Private Sub CheckEdit_S15_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit_Knuckle_Shot.CheckedChanged

        Dim change As Boolean = True
        Select Case CheckEdit_Knuckle_Shot.Checked

            Case Not change
                CheckEdit_Knuckle_Shot.Font = New Font("Tahoma", 8, FontStyle.Regular)
                Count_Cards -= 1

            Case change
                CheckEdit_Knuckle_Shot.Font = New Font("Tahoma", 9, FontStyle.Bold)
                Count_Cards += 1
        End Select

        Remaining_Cards()

    End Sub

    ''' <summary>
    ''' Same toggle for CheckEdit_Sombrero.
    ''' </summary>
    Private Sub CheckEdit_S22_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit_Sombrero.CheckedChanged

        Dim change As Boolean = True
        Select Case CheckEdit_Sombrero.Checked

            Case Not change
                CheckEdit_Sombrero.Font = New Font("Tahoma", 8, FontStyle.Regular)
                Count_Cards -= 1

            Case change
                CheckEdit_Sombrero.Font = New Font("Tahoma", 9, FontStyle.Bold)
                Count_Cards += 1
        End Select

        Remaining_Cards()

    End Sub

    ''' <summary>
    ''' Same toggle for CheckEdit_Weighted_Pass.
    ''' </summary>
    Private Sub CheckEdit_S19_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit_Weighted_Pass.CheckedChanged

        Dim change As Boolean = True
        Select Case CheckEdit_Weighted_Pass.Checked

            Case Not change
                CheckEdit_Weighted_Pass.Font = New Font("Tahoma", 8, FontStyle.Regular)
                Count_Cards -= 1

            Case change
                CheckEdit_Weighted_Pass.Font = New Font("Tahoma", 9, FontStyle.Bold)
                Count_Cards += 1
        End Select

        Remaining_Cards()

    End Sub

    ''' <summary>
    ''' Same toggle for CheckEdit_First_Time_Shot.
    ''' </summary>
    Private Sub CheckEdit_S20_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit_First_Time_Shot.CheckedChanged

        Dim change As Boolean = True
        Select Case CheckEdit_First_Time_Shot.Checked

            Case Not change
                CheckEdit_First_Time_Shot.Font = New Font("Tahoma", 8, FontStyle.Regular)
                Count_Cards -= 1

            Case change
                CheckEdit_First_Time_Shot.Font = New Font("Tahoma", 9, FontStyle.Bold)
                Count_Cards += 1
        End Select

        Remaining_Cards()

    End Sub

    ''' <summary>
    ''' Same toggle for CheckEdit_Man_Marking.
    ''' </summary>
    Private Sub CheckEdit_S21_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit_Man_Marking.CheckedChanged

        Dim change As Boolean = True
        Select Case CheckEdit_Man_Marking.Checked

            Case Not change
                CheckEdit_Man_Marking.Font = New Font("Tahoma", 8, FontStyle.Regular)
                Count_Cards -= 1

            Case change
                CheckEdit_Man_Marking.Font = New Font("Tahoma", 9, FontStyle.Bold)
                Count_Cards += 1
        End Select

        Remaining_Cards()

    End Sub

    ''' <summary>
    ''' Same toggle for CheckEdit_GK_Long_Throw; any new skill box needs its own handler of this
    ''' shape, or its changes will not reach Count_Cards.
    ''' </summary>
    Private Sub CheckEdit_S26_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit_GK_Long_Throw.CheckedChanged

        Dim change As Boolean = True
        Select Case CheckEdit_GK_Long_Throw.Checked

            Case Not change
                CheckEdit_GK_Long_Throw.Font = New Font("Tahoma", 8, FontStyle.Regular)
                Count_Cards -= 1

            Case change
                CheckEdit_GK_Long_Throw.Font = New Font("Tahoma", 9, FontStyle.Bold)
                Count_Cards += 1
        End Select

        Remaining_Cards()

    End Sub

    ''' <summary>
    ''' Exports one player record to a .player14 file. The save dialog opens only once a player
    ''' index has been found.
    ''' </summary>
    Private Sub ExportPlayerAsplayer14FileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportPlayerAsplayer14FileToolStripMenuItem.Click

        Dim FilterIndex As Integer = ToolStripComboBox1.SelectedIndex
        Dim PlayerIndex As Integer = -1

        Dim SelecIndex As Integer = ToolStripComboSelec.SelectedIndex
        Dim PlayerNameIndex As Integer = ToolStripListPlayer.SelectedIndex

        Dim Name_Player As String = ""

        ' The selected row number is mapped to a player index through a different table for each
        ' filter: vue_triee for most filters, the formation table for 3, the two duplicate tables
        ' for 9 and 10, and the search table for 11. The Index column of that row is the player's
        ' row in Table_Players_2014.
        Select Case FilterIndex

            Case 0, 1, 2, 4, 5, 6, 7, 8, 12
                ' With no row selected, PlayerIndex keeps its default of -1 and Name_Player stays
                ' empty.
                If PlayerNameIndex >= 0 Then
                    ' vue_triee is read by position, so the row number must follow the same order
                    ' as the list shown.
                    PlayerIndex = vue_triee.Item(PlayerNameIndex)("Index")

                    ' The name is used only to suggest the file name in the save dialog.
                    Name_Player = Main_Form.Table_Players_2014.Rows(PlayerIndex).Item("Name").ToString
                End If

            Case 3
                If PlayerNameIndex >= 0 Then

                    PlayerIndex = Main_Form.TableFormationListPlayer_2014.Rows(PlayerNameIndex).Item("Index")
                    Name_Player = Main_Form.Table_Players_2014.Rows(PlayerIndex).Item("Name").ToString
                End If

            Case 9
                If PlayerNameIndex >= 0 Then
                    PlayerIndex = tableDuplicate.Rows(PlayerNameIndex).Item("Index")

                    Name_Player = Main_Form.Table_Players_2014.Rows(PlayerIndex).Item("Name").ToString
                End If

            Case 10
                If PlayerNameIndex >= 0 Then
                    PlayerIndex = tableDuplicate2.Rows(PlayerNameIndex).Item("Index")

                    Name_Player = Main_Form.Table_Players_2014.Rows(PlayerIndex).Item("Name").ToString
                End If

            Case 11
                If PlayerNameIndex >= 0 Then
                    PlayerIndex = tableSearch.Rows(PlayerNameIndex).Item("Index")

                    Name_Player = Main_Form.Table_Players_2014.Rows(PlayerIndex).Item("Name").ToString
                End If

        End Select

        ' Covers both an empty selection and a FilterIndex not listed in the Select Case, such as
        ' -1 when nothing is chosen in the combo box.
        If PlayerIndex < 0 Then
            Exit Sub
        End If

        Dim saveFileDialog1 As New SaveFileDialog()

        saveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments

        saveFileDialog1.Title = "Export Player .player14"
        ' Suggests the player's name plus the .player14 extension as the file name.
        saveFileDialog1.FileName = Name_Player & ".player14"
        saveFileDialog1.Filter = "(*.player14)|*.player14"

        If saveFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            Dim Save_File As String = saveFileDialog1.FileName

            ' The player's row is written into his record first, so the file holds him as edited.
            Save_Player_OF(PlayerIndex)

            ' ReDim with an upper bound of the record length minus one gives this player's buffer
            ' exactly Data_Players_Lenght_2014 bytes, replacing any array held earlier for him.
            ReDim Parametres_2014.players_OF2014(PlayerIndex)(Parametres_2014.Data_Players_Lenght_2014 - 1)
            ' Copies the player's slice out of the shared block. With a record length of 200 and
            ' PlayerIndex 2, the source offset is 400 and bytes 400..599 become the buffer's bytes
            ' 0..199.
            System.Buffer.BlockCopy(Parametres_2014.Players_Data_OF2014, Parametres_2014.Data_Players_Lenght_2014 * PlayerIndex, Parametres_2014.players_OF2014(PlayerIndex), 0, Parametres_2014.Data_Players_Lenght_2014)

            ' Passing False for append makes the write replace any existing file of that name
            ' rather than add to it.
            My.Computer.FileSystem.WriteAllBytes(Save_File, Parametres_2014.players_OF2014(PlayerIndex), False)

            MessageBox.Show(System.IO.Path.GetFileName(saveFileDialog1.FileName) & " have been exported and saved here :" & vbNewLine & vbNewLine & saveFileDialog1.FileName, "PEES Players Export Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

    End Sub

    ''' <summary>
    ''' Imports a .player14 or .PES14_Player file into the selected player's slot. Unlike the
    ''' export, this handler opens the file dialog before checking the selection. With no selected
    ''' row, the user can pick a file and the handler then returns without reading it.
    ''' </summary>
    Private Sub ImportPlayerFromplayer14FileOrPES14PlayerFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportPlayerFromplayer14FileOrPES14PlayerFileToolStripMenuItem.Click


        Dim FilterIndex As Integer = ToolStripComboBox1.SelectedIndex
        Dim PlayerIndex As Integer = -1

        Dim SelecIndex As Integer = ToolStripComboSelec.SelectedIndex
        Dim PlayerNameIndex As Integer = ToolStripListPlayer.SelectedIndex

        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog1.Title = "Import Player file .player14 or .PES14_Player"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "(*.player14)|*.player14|(*.PES14_Player)|*.PES14_Player|All files (*.*)|*.*"
        ' Only Cancel aborts; any other dialog result goes on with the chosen file name.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Dim Import_file As String = OpenFileDialog1.FileName

        ' Same filter-to-table mapping as in the export handler; no player name is needed here.
        Select Case FilterIndex

            Case 0, 1, 2, 4, 5, 6, 7, 8, 12
                If PlayerNameIndex >= 0 Then
                    PlayerIndex = vue_triee.Item(PlayerNameIndex)("Index")
                End If

            Case 3
                If PlayerNameIndex >= 0 Then

                    PlayerIndex = Main_Form.TableFormationListPlayer_2014.Rows(PlayerNameIndex).Item("Index")
                End If

            Case 9
                If PlayerNameIndex >= 0 Then
                    PlayerIndex = tableDuplicate.Rows(PlayerNameIndex).Item("Index")
                End If

            Case 10
                If PlayerNameIndex >= 0 Then
                    PlayerIndex = tableDuplicate2.Rows(PlayerNameIndex).Item("Index")
                End If

            Case 11
                If PlayerNameIndex >= 0 Then
                    PlayerIndex = tableSearch.Rows(PlayerNameIndex).Item("Index")
                End If

        End Select

        If PlayerIndex < 0 Then
            Exit Sub
        End If

        ' The whole file is read into memory before its length is checked, and a read failure is
        ' not caught in this handler.
        Dim Import_bytes() As Byte = System.IO.File.ReadAllBytes(Import_file)

        If Import_bytes.Length < Parametres_2014.Data_Players_Lenght_2014 Then
            MessageBox.Show("Invalid file !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Only bytes 4 up to the record length are copied, so the slot's first 4 bytes keep their
        ' current value whatever the file holds. For example, with a record length of 100 and
        ' PlayerIndex 3, file bytes 4..99 land at 304..399 and bytes 300..303 stay unchanged. A
        ' file shorter than one record is refused above, and bytes past one record are
        ' ignored.
        System.Buffer.BlockCopy(Import_bytes, 4, Parametres_2014.Players_Data_OF2014, 4 + Parametres_2014.Data_Players_Lenght_2014 * PlayerIndex, Parametres_2014.Data_Players_Lenght_2014 - 4)

        ' Called only after the copy, so it works from the newly written record bytes.
        LireDataPlayer_2014(PlayerIndex)

        ' The list is refreshed after the player data is reloaded, so it shows the imported
        ' values.
        AfficherListPlayer()

        MessageBox.Show("OK !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)


        ' Restores the earlier selection after the refresh, but only when that row number still
        ' exists in the list; otherwise the selection is not touched.
        If PlayerNameIndex < ToolStripListPlayer.Items.Count Then ToolStripListPlayer.SelectedIndex = PlayerNameIndex

    End Sub

    ''' <summary>
    ''' Imports an older .player13 or .PES13_Player file into the selected player's slot. It uses
    ''' the same selection mapping and early exits as the .player14 import.
    ''' </summary>
    Private Sub ImportPlayerFromplayer13FileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportPlayerFromplayer13FileToolStripMenuItem.Click

        Dim FilterIndex As Integer = ToolStripComboBox1.SelectedIndex
        Dim PlayerIndex As Integer = -1

        Dim SelecIndex As Integer = ToolStripComboSelec.SelectedIndex
        Dim PlayerNameIndex As Integer = ToolStripListPlayer.SelectedIndex

        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog1.Title = "Import Player file .player13 or .PES13_Player"
        OpenFileDialog1.FileName = ""
        ' The All files entry lets any extension through, so the file type is not checked by name.
        OpenFileDialog1.Filter = "(*.player13)|*.player13|(*.PES13_Player)|*.PES13_Player|All files (*.*)|*.*"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Dim Import_file As String = OpenFileDialog1.FileName

        Select Case FilterIndex

            Case 0, 1, 2, 4, 5, 6, 7, 8, 12
                If PlayerNameIndex >= 0 Then
                    PlayerIndex = vue_triee.Item(PlayerNameIndex)("Index")
                End If

            Case 3
                If PlayerNameIndex >= 0 Then

                    PlayerIndex = Main_Form.TableFormationListPlayer_2014.Rows(PlayerNameIndex).Item("Index")
                End If

            Case 9
                If PlayerNameIndex >= 0 Then
                    PlayerIndex = tableDuplicate.Rows(PlayerNameIndex).Item("Index")
                End If

            Case 10
                If PlayerNameIndex >= 0 Then
                    PlayerIndex = tableDuplicate2.Rows(PlayerNameIndex).Item("Index")
                End If

            Case 11
                If PlayerNameIndex >= 0 Then
                    PlayerIndex = tableSearch.Rows(PlayerNameIndex).Item("Index")
                End If

        End Select

        If PlayerIndex < 0 Then
            Exit Sub
        End If

        ' Unlike the .player14 import, this handler makes no length check before the bytes are
        ' passed on.
        Dim Import_bytes() As Byte = System.IO.File.ReadAllBytes(Import_file)

        ' Receives both the target slot and the whole file content, so any size check or layout
        ' handling lies with this method.
        LireDataPlayer_2013(PlayerIndex, Import_bytes)


        AfficherListPlayer()

        MessageBox.Show("OK !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)


        ' Same guarded reselect as in the .player14 import, restoring the row only if it still
        ' exists after the refresh.
        If PlayerNameIndex < ToolStripListPlayer.Items.Count Then ToolStripListPlayer.SelectedIndex = PlayerNameIndex


    End Sub

End Class
