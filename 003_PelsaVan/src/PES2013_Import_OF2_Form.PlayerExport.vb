' Tracks how many squad cards are ticked and provides two context-menu actions for the player
' list. The four card handlers share one pattern: each toggle restyles its checkbox, moves the
' shared Count_Cards counter by one and then calls Remaining_Cards. Both menu actions first turn
' the selected list row into a row index of Main_Form.Table_Players_2013, using the Index column
' of whichever table backs the current list mode. Export then copies that player's fixed-length
' byte record into a file, and Copy stores the index and raises PES2013_Player_Copy.
Imports PelsaVan.Parametres_2013
Imports PelsaVan.Parametres_Generaux
Imports System.Data

Partial Public Class PES2013_Import_OF2_Form
    Inherits System.Windows.Forms.Form

#Region "SQUAD CARDS (%OF Version .2)"

    ''' <summary>
    ''' Shared by all four card handlers: a ticked card is drawn in 9pt bold and an unticked one in
    ''' 8pt regular, so the selected cards stand out.
    ''' </summary>
    Private Shared ReadOnly Card_Font_Checked As New Font("Tahoma", 9, FontStyle.Bold)
    Private Shared ReadOnly Card_Font_Unchecked As New Font("Tahoma", 8, FontStyle.Regular)

    ''' <summary>
    ''' Adds one to Count_Cards on tick and subtracts one on untick, so the counter equals the
    ''' number of ticked cards only if it started in step with the initial states. Remaining_Cards
    ''' runs after the count changes, so it always sees the updated value.
    ''' </summary>
    Private Sub CheckEdit_S21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_S21.CheckedChanged
        ' Case Is = True matches a ticked box, and Case Else covers the unticked one.
        Const PES_CARD1 As Boolean = True

        Select Case CheckEdit_S21.Checked
            Case Is = PES_CARD1
                CheckEdit_S21.Font = Card_Font_Checked
                Count_Cards = Count_Cards + 1
            Case Else
                CheckEdit_S21.Font = Card_Font_Unchecked
                Count_Cards = Count_Cards - 1
        End Select
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same counting pattern as the first card handler, applied to CheckEdit_S24.
    ''' </summary>
    Private Sub CheckEdit_S24_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_S24.CheckedChanged
        Const PES_CARD2 As Boolean = True

        Select Case CheckEdit_S24.Checked
            Case Is = PES_CARD2
                CheckEdit_S24.Font = Card_Font_Checked
                Count_Cards = Count_Cards + 1
            Case Else
                CheckEdit_S24.Font = Card_Font_Unchecked
                Count_Cards = Count_Cards - 1
        End Select
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same counting pattern, applied to CheckEdit_S25.
    ''' </summary>
    Private Sub CheckEdit_S25_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_S25.CheckedChanged
        Const PES_CARD3 As Boolean = True

        Select Case CheckEdit_S25.Checked
            Case Is = PES_CARD3
                CheckEdit_S25.Font = Card_Font_Checked
                Count_Cards = Count_Cards + 1
            Case Else
                CheckEdit_S25.Font = Card_Font_Unchecked
                Count_Cards = Count_Cards - 1
        End Select
        Remaining_Cards()
    End Sub

    ''' <summary>
    ''' Same counting pattern, applied to CheckEdit_S26.
    ''' </summary>
    Private Sub CheckEdit_S26_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit_S26.CheckedChanged
        Const PES_CARD4 As Boolean = True

        Select Case CheckEdit_S26.Checked
            Case Is = PES_CARD4
                CheckEdit_S26.Font = Card_Font_Checked
                Count_Cards = Count_Cards + 1
            Case Else
                CheckEdit_S26.Font = Card_Font_Unchecked
                Count_Cards = Count_Cards - 1
        End Select
        Remaining_Cards()
    End Sub

#End Region

#Region "CM MENU"

    ''' <summary>
    ''' Resolves the selected player to its row in Table_Players_2013, asks for a target path and
    ''' writes that player's raw record as a .player13 file.
    ''' </summary>
    Private Sub ExportPlayerAsplayer13FileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportPlayerAsplayer13FileToolStripMenuItem.Click
        Dim index1 As Integer = -1
        Dim player_name As String

        ' If no player is selected, or the mode is not among the cases below, nothing is exported.
        Dim num_list_1 As Integer = ToolStripComboBox1.SelectedIndex
        Dim num_list_2 As Integer = ToolStripComboSelec.SelectedIndex
        Dim num_list_player As Integer = ToolStripListPlayer.SelectedIndex

        player_name = ""

        ' The list mode picks the table whose rows are on screen, and each row's Index column
        ' points back into Table_Players_2013. For example, in mode 11, picking search row 2 whose
        ' Index is 57 gives index1 = 57 and the name from row 57.
        Select Case num_list_1
            Case 0, 1, 2, 4, 5, 6, 7, 8, 12
                'vue_triee
                If num_list_player >= 0 Then
                    index1 = CInt(vue_triee(num_list_player)("Index"))
                    player_name = Main_Form.Table_Players_2013.Rows(index1).Item("Nom").ToString
                End If

            Case 3

                '------------------
                If num_list_player >= 0 Then
                    index1 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(num_list_player).Item("Index"))
                    player_name = Main_Form.Table_Players_2013.Rows(index1).Item("Nom").ToString
                End If
                '-------------------

            Case 9

                If num_list_player >= 0 Then
                    index1 = CInt(tableDuplicate_2013.Rows(num_list_player).Item("Index"))
                    player_name = Main_Form.Table_Players_2013.Rows(index1).Item("Nom").ToString
                End If

            Case 10

                If num_list_player >= 0 Then
                    index1 = CInt(tableDuplicate2_2013.Rows(num_list_player).Item("Index"))
                    player_name = Main_Form.Table_Players_2013.Rows(index1).Item("Nom").ToString
                End If

            Case 11

                If num_list_player >= 0 Then
                    index1 = CInt(tableSearch.Rows(num_list_player).Item("Index"))
                    player_name = Main_Form.Table_Players_2013.Rows(index1).Item("Nom").ToString
                End If

        End Select
        ' index1 is still -1 when no row is selected or the mode is not one of the listed cases,
        ' so the method returns before any dialog opens.
        If index1 < 0 Then Exit Sub

        Using saveFileDialog1 As New SaveFileDialog
        saveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        saveFileDialog1.Title = "Export Player .player13"
        ' Offers the player's Nom value as the default file name.
        saveFileDialog1.FileName = player_name & ".player13"
        saveFileDialog1.Filter = "(*.player13)|*.player13"

        If saveFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            Dim file_name As String = saveFileDialog1.FileName

            ' Allocates a fresh buffer exactly one record long in this player's slot and drops
            ' whatever that slot held before.
            ReDim Parametres_2013.players_OF2013(index1)(Data_Players_Lenght_2013 - 1)

            ' Records lie back to back in Players_Data_OF2013, so a player's record starts at
            ' record length times index. With record length L and index 3, the copy covers bytes
            ' 3L to 4L-1.
            System.Buffer.BlockCopy(Players_Data_OF2013, (Data_Players_Lenght_2013 * index1), _
                Parametres_2013.players_OF2013(index1), 0, Data_Players_Lenght_2013)

            ' Because append is False, an existing file at that path is overwritten.
            My.Computer.FileSystem.WriteAllBytes(file_name, Parametres_2013.players_OF2013(index1), False)

            MessageBox.Show(IO.Path.GetFileName(saveFileDialog1.FileName) & " have been exported and saved here :" & vbNewLine & vbNewLine & saveFileDialog1.FileName, "PEES Players Export Info", _
                 MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
        End Using
    End Sub

    ''' <summary>
    ''' Records which player was copied so that other code can read the index later.
    ''' </summary>
    Private Sub CopyPlayerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyPlayerToolStripMenuItem.Click
        '-----Memorize the copied player-----

        PES2013_Player_Copy = False

        Dim num_list_player As Integer
        Dim num_list_1 As Integer = ToolStripComboBox1.SelectedIndex
        num_list_player = ToolStripListPlayer.SelectedIndex

        Dim index1 As Integer = -1
        Select Case num_list_1
            Case 0, 1, 2, 4, 5, 6, 7, 8, 12

                If num_list_player >= 0 Then
                    index1 = CInt(vue_triee(num_list_player)("Index"))
                End If
            Case 3

                If num_list_player >= 0 Then
                    index1 = CInt(Main_Form.TableFormationListPlayer_2013.Rows(num_list_player).Item("Index"))
                End If

            Case 9

                If num_list_player >= 0 Then
                    index1 = CInt(tableDuplicate_2013.Rows(num_list_player).Item("Index"))
                End If

            Case 10

                If num_list_player >= 0 Then
                    index1 = CInt(tableDuplicate2_2013.Rows(num_list_player).Item("Index"))
                End If

            Case 11

                If num_list_player >= 0 Then
                    index1 = CInt(tableSearch.Rows(num_list_player).Item("Index"))
                End If
        End Select
        ' If no player is resolved, the flag stays False and Index_Copy_Player_2013 keeps its old
        ' value.
        If index1 < 0 Then Exit Sub

        Index_Copy_Player_2013 = index1

        ' The flag is set only after the index is stored, so a True flag always goes with the
        ' index resolved here.
        PES2013_Player_Copy = True

    End Sub

#End Region

End Class
