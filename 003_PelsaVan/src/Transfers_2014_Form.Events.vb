Imports System.IO

''' <summary>
''' The handlers of the transfer screen: the first team filter, dragging between the three lists,
''' the drop on the second team, the team context menus, the second team's number box and the
''' search box. Editeur's transfer tab has handlers of the same names for its
''' own controls and 2011 tables; these are the 2014 ones.
''' </summary>
Partial Public Class Transfers_2014_Form
    Inherits System.Windows.Forms.Form

#Region "Team lists"

    ''' <summary>
    ''' Each filter entry maps to the same team range as the second team's filter. After the list
    ''' is refilled, its first team is selected, which loads it.
    ''' </summary>
    Private Sub ComboBox_Filter_1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Filter_1.SelectedIndexChanged
        Select Case ComboBox_Filter_1.SelectedIndex
            Case 0 : Tri_Teams_1(0, Main_Form.Table_Teams_2014.Rows.Count - 1)
            Case 1 : Tri_Teams_1(0, 19)
            Case 2 : Tri_Teams_1(20, 39)
            Case 3 : Tri_Teams_1(40, 59)
            Case 4 : Tri_Teams_1(60, 77)
            Case 5 : Tri_Teams_1(78, 97)
            Case 6 : Tri_Teams_1(98, 113)
            Case 7 : Tri_Teams_1(114, 133)
            Case 8 : Tri_Teams_1(134, 151)
            Case 9 : Tri_Teams_1(152, 189)
            Case 10 : Tri_Teams_1(190, 209)
            Case 11 : Tri_Teams_1(210, 229)
            Case 12 : Tri_Teams_1(230, 247)
            Case 13 : Tri_Teams_1(248, 267)
            Case 14 : Tri_Teams_1(268, 271)
            Case 15 : Tri_Teams_1(272, 303)
            Case 16 : Tri_Teams_1(304, 323)
            Case 17 : Tri_Teams_1(324, 325)
            Case 18 : Tri_Teams_1(326, 343)
            Case 19 : Tri_Teams_1(344, 377)
            Case 20 : Tri_Teams_1(378, 391)
            Case 21 : Tri_Teams_1(392, 397)
            Case 22 : Tri_Teams_1(398, 407)
            Case 23 : Tri_Teams_1(408, 424)
            Case 24 : Tri_Teams_1(425, 426)
            Case 25 : Tri_Teams_1(427, NB_Teams_OF_2014 - 1)
            Case Else
                ' -1: nothing selected (DropDownButton_Update_Team_1 passes through it).
                Exit Sub
        End Select
        ComboLST1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Reloads and redraws both teams after a change to their rosters. The player rows are first
    ''' given their team and number again from the rosters.
    ''' </summary>
    Private Sub Actualiser_Equipes()
        Players_2014_Form.FindPlayerInTeamAndClub()
        ChargerTeamdansTableFormationTMP1(Index_Team1_Transfer_Tab)
        AfficherListTeam1()
        AfficherNbJoueurListTeam1()
        If CStr(ComboBox_Show_OF2_ListTeam2.SelectedItem) = "[PES 2014] OF" Then
            ChargerTeamdansTableFormationTMP2_2014_OF1(Index_Team2_Transfer_Tab)
            AfficherListTeam2_2014_OF1(Index_Team2_Transfer_Tab)
            AfficherNbJoueurListTeam2()
        End If
    End Sub

#End Region

#Region "Drag and drop"

    ''' <summary>
    ''' A drag starts from the player list or from either team. The drop handlers tell the source
    ''' by the list that has the focus.
    ''' </summary>
    Private Sub ListView_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles ListPlayer.ItemDrag, ListView1.ItemDrag, ListView2.ItemDrag
        DirectCast(sender, ListView).DoDragDrop(e.Item, DragDropEffects.Move Or DragDropEffects.Copy)
    End Sub

    Private Sub ListView1_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView1.DragOver
        IndexInsertion = Cible_DragOver(ListView1, e, IndexInsertion)
    End Sub

    Private Sub ListView2_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView2.DragOver
        IndexInsertion2 = Cible_DragOver(ListView2, e, IndexInsertion2)
    End Sub

    ''' <summary>
    ''' Selects the item under the cursor, which the drop takes as its target, and returns its
    ''' position (or Index unchanged over empty space). KeyState bit 8 is Ctrl: ctrlPress 1 makes the
    ''' drop add the player after the filled slots instead of on the selected one.
    ''' </summary>
    Private Function Cible_DragOver(ByVal Liste As ListView, ByVal e As DragEventArgs, ByVal Index As Integer) As Integer
        If Not e.Data.GetDataPresent(GetType(ListViewItem)) Then Return Index
        Dim p As Point = Liste.PointToClient(New Point(e.X, e.Y))
        Dim item As ListViewItem = Liste.GetItemAt(p.X, p.Y)
        If item Is Nothing Then Return Index

        If (e.KeyState And 8) = 8 Then
            e.Effect = DragDropEffects.Copy
            ctrlPress = 1
        Else
            e.Effect = DragDropEffects.Move
            ctrlPress = 0
        End If
        item.Selected = True
        Return item.Index
    End Function

    ''' <summary>
    ''' The mirror of ListView1_DragDrop for a drop on the second team. From the player list the
    ''' player takes the selected slot (or, with Ctrl, the first free one) with number 32. From
    ''' the first team the radio buttons choose: exchange the two slots, replace the selected slot,
    ''' or add after the filled slots; replace and add empty the first team's slot, or fill it from
    ''' its bench when auto substitution is on. From the second team itself the two slots swap.
    ''' </summary>
    Private Sub ListView2_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView2.DragDrop
        If Not e.Data.GetDataPresent("System.Windows.Forms.ListViewItem", False) Then Exit Sub
        Dim item As ListViewItem = DirectCast(e.Data.GetData("System.Windows.Forms.ListViewItem"), ListViewItem)
        Dim Team1 As DataTable = Main_Form.TableFormationTmp1_2014
        Dim Team2 As DataTable = Main_Form.TableFormationTmp2_2014
        Dim Cible As Integer = ListView2.SelectedIndices(0)
        Dim Pleins As New DataView(Team2)
        Pleins.RowFilter = "IDJoueur > 0"

        If ListPlayer.Focused Then
            Dim Player_Row As DataRow = Main_Form.Table_Players_2014.Rows(Index_ListPlayer(item.Index))
            If ctrlPress = 1 Then Cible = Pleins.Count
            If Cible > 31 Then
                MsgBox("Destination Team have 32 players. You can't add another player. Please delete one player before or replace one !")
                Exit Sub
            End If
            Team2.Rows(Cible)("Nom") = Player_Row("Name")
            Team2.Rows(Cible)("N°") = 32
            Team2.Rows(Cible)("IDJoueur") = Player_Row("ID")
            Team2.Rows(Cible)("Index") = Player_Row("Index")
        End If

        If ListView1.Focused Then
            Dim Source As Integer = item.Index
            If RBtnEchange.Checked Then
                Echanger_Lignes(Team1.Rows(Source), Team2.Rows(Cible))
            ElseIf RBtnRemplace.Checked OrElse RBtnAjout.Checked Then
                If RBtnAjout.Checked Then
                    If Pleins.Count = 32 Then
                        MsgBox("Destination Team have 32 players. You can't add another player. Please delete one player before or replace one !")
                        Exit Sub
                    End If
                    Cible = Pleins.Count
                End If
                Copier_Ligne(Team1.Rows(Source), Team2.Rows(Cible))
                If CheckBoxAS.Checked Then
                    autosub(Team1, Source, Index_Team1_Transfer_Tab)
                Else
                    Vider_Ligne(Team1.Rows(Source))
                End If
            End If
        End If

        If ListView2.Focused Then
            Echanger_Lignes(Team2.Rows(item.Index), Team2.Rows(Cible))
        End If

        ' The target team is saved; the first team too when it is another team.
        SaveTeamdansTableFormationTMP2(Index_Team2_Transfer_Tab)
        If Index_Team1_Transfer_Tab <> Index_Team2_Transfer_Tab Then
            SaveTeamdansTableFormationTMP1(Index_Team1_Transfer_Tab)
        End If
        Actualiser_Equipes()
    End Sub

    Private Shared ReadOnly Colonnes_Slot() As String = {"Nom", "N°", "IDJoueur", "Index"}

    Private Shared Sub Copier_Ligne(ByVal Source As DataRow, ByVal Cible As DataRow)
        For Each Colonne As String In Colonnes_Slot
            Cible(Colonne) = Source(Colonne)
        Next
    End Sub

    Private Shared Sub Echanger_Lignes(ByVal Ligne1 As DataRow, ByVal Ligne2 As DataRow)
        For Each Colonne As String In Colonnes_Slot
            Dim Valeur As Object = Ligne1(Colonne)
            Ligne1(Colonne) = Ligne2(Colonne)
            Ligne2(Colonne) = Valeur
        Next
    End Sub

    ''' <summary>
    ''' An empty slot: no player (IDJoueur 0, which every count of filled slots leaves out) and
    ''' number 255.
    ''' </summary>
    Private Shared Sub Vider_Ligne(ByVal Ligne As DataRow)
        Ligne("Nom") = ""
        Ligne("IDJoueur") = 0
        Ligne("Index") = 0
        Ligne("N°") = 255
    End Sub

#End Region

#Region "Team context menus"

    Private Sub RemovePlayerFromThisTeamToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemovePlayerFromThisTeamToolStripMenuItem.Click
        If ListView1.SelectedIndices.Count = 0 Then
            MsgBox("Select a player before !")
            Exit Sub
        End If
        Retirer_Joueur(Main_Form.TableFormationTmp1_2014, ListView1.SelectedIndices(0), Index_Team1_Transfer_Tab)
        SaveTeamdansTableFormationTMP1(Index_Team1_Transfer_Tab)
        Actualiser_Equipes()
    End Sub

    Private Sub RemovePlayerFromThisTeamToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemovePlayerFromThisTeamToolStripMenuItem1.Click
        If ListView2.SelectedIndices.Count = 0 Then
            MsgBox("Select a player before !")
            Exit Sub
        End If
        Retirer_Joueur(Main_Form.TableFormationTmp2_2014, ListView2.SelectedIndices(0), Index_Team2_Transfer_Tab)
        SaveTeamdansTableFormationTMP2(Index_Team2_Transfer_Tab)
        Actualiser_Equipes()
    End Sub

    ''' <summary>
    ''' Takes the player of slot Slot out of the team at row Team of Table_Teams_2014: his
    ''' membership of that kind of team (club, national, classic, other, by the team's Order_Base)
    ''' is cleared with -1 and a blank number, then the slot is emptied, or filled from the bench
    ''' when auto substitution is on.
    ''' </summary>
    Private Sub Retirer_Joueur(ByVal Formation As DataTable, ByVal Slot As Integer, ByVal Team As Integer)
        If CUInt(Formation.Rows(Slot)("IDJoueur")) > 0 Then
            Dim Player_Row As DataRow = Main_Form.Table_Players_2014.Rows(CInt(Formation.Rows(Slot)("Index")))
            Select Case CInt(Main_Form.Table_Teams_2014.Rows(Team)("Order_Base"))
                Case First_Club_2014 To Last_Club_2014, First_Extra_Club_2014 To Last_Extra_Club_2014
                    Player_Row("Team") = -1
                    Player_Row("NumeroClub") = " "
                Case First_National_2014 To Last_National_Team_2014
                    Player_Row("SelNat") = -1
                    Player_Row("NumeroSelNat") = " "
                Case First_Classic_2014 To Last_Classic_2014
                    Player_Row("Classic") = -1
                    Player_Row("NumeroClassic") = " "
                Case Else
                    Player_Row("Other") = -1
                    Player_Row("Numero_Other") = " "
            End Select
        End If
        If CheckBoxAS.Checked Then
            autosub(Formation, Slot, Team)
        Else
            Vider_Ligne(Formation.Rows(Slot))
        End If
    End Sub

    Private Sub ErasePlayerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ErasePlayerToolStripMenuItem.Click
        If ListView1.SelectedIndices.Count = 0 Then
            MsgBox("Select a player before !")
            Exit Sub
        End If
        Effacer_Joueur(File.ReadAllBytes(Path_Dummy_Players_2014), ListView1.SelectedIndices(0))
        AfficherListTeam1()
    End Sub

    Private Sub EraseAllPlayersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EraseAllPlayersToolStripMenuItem.Click
        Try
            Dim Data_src() As Byte = File.ReadAllBytes(Path_Dummy_Players_2014)
            For Slot As Integer = 0 To 31
                Effacer_Joueur(Data_src, Slot)
            Next
            MessageBox.Show("Players have been erased in " & ComboLST1.Text, "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            AfficherListTeam1()
        Catch ex As Exception
            ' A missing template file is only logged, as in the player screen.
            Parametres_Generaux.MyLog.Write(ex.Message, cLog.LEVEL._ERROR)
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites the record of the first team's player in slot Slot with the template player,
    ''' keeping the record's first 4 bytes (its ID), then reads it back into Table_Players_2014.
    ''' An empty slot is left alone.
    ''' </summary>
    Private Sub Effacer_Joueur(ByVal Data_src() As Byte, ByVal Slot As Integer)
        If CUInt(Main_Form.TableFormationTmp1_2014.Rows(Slot)("IDJoueur")) = 0 Then Exit Sub
        Dim idplayer As Integer = CInt(Main_Form.TableFormationTmp1_2014.Rows(Slot)("Index"))
        Buffer.BlockCopy(Data_src, 4, Players_Data_OF2014, 4 + (Data_Players_Lenght_2014 * idplayer), Data_Players_Lenght_2014 - 4)
        Players_2014_Form.LireDataPlayer_2014(idplayer)
    End Sub

    ''' <summary>
    ''' No commentary: -1 in the 2011 tab; in the UInteger column that is UInteger.MaxValue, the
    ''' same four bytes, a callname ID that no callname row holds.
    ''' </summary>
    Private Sub RemoveCommentarywholeTeamToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveCommentarywholeTeamToolStripMenuItem.Click
        Changer_Joueurs_Team1("Commentary", UInteger.MaxValue)
        MessageBox.Show("Commentaries have been removed for all Players from " & ComboLST1.Text, "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub BaggyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BaggyToolStripMenuItem.Click
        Changer_Joueurs_Team1("Tight_kit", False)
        MessageBox.Show("All Players from " & ComboLST1.Text & " have baggy kits now !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub TightToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TightToolStripMenuItem.Click
        Changer_Joueurs_Team1("Tight_kit", True)
        MessageBox.Show("All Players from " & ComboLST1.Text & " have tight kits now !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Untucked holds the shirttail: 0 tucked, 1 untucked.
    ''' </summary>
    Private Sub TuckedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TuckedToolStripMenuItem.Click
        Changer_Joueurs_Team1("Untucked", 0)
        MessageBox.Show("All Players from " & ComboLST1.Text & " have tucked shirts now !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub UntuckedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UntuckedToolStripMenuItem.Click
        Changer_Joueurs_Team1("Untucked", 1)
        MessageBox.Show("All Players from " & ComboLST1.Text & " have untucked shirts now !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Sets Column to Value on the player row of every filled slot of the first team.
    ''' </summary>
    Private Sub Changer_Joueurs_Team1(ByVal Column As String, ByVal Value As Object)
        For Each Slot As DataRow In Main_Form.TableFormationTmp1_2014.Rows
            If CUInt(Slot("IDJoueur")) > 0 Then
                Main_Form.Table_Players_2014.Rows(CInt(Slot("Index")))(Column) = Value
            End If
        Next
    End Sub

    ''' <summary>
    ''' Makes the first team's formation list its players in roster order: order slot n holds
    ''' roster slot n - 1. Only when the formation screens read the order from the formation
    ''' (DB_Load_TMP off); otherwise they already follow the roster.
    ''' </summary>
    Private Sub SavePlayersOrderAsRostersHereToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SavePlayersOrderAsRostersHereToolStripMenuItem.Click
        If Parametres_Generaux.DB_Load_TMP = False Then
            Dim Formation As String = Find_Index_Formation(CInt(Main_Form.Table_Teams_2014.Rows(Index_Team1_Transfer_Tab)("ID")))
            If Formation <> "" Then
                Dim Index As Integer = CInt(Formation)
                form14_OF.formationData = formation_OF2014(Index)
                For i As Integer = 0 To 31
                    CallByName(form14_OF, "Po" & (i + 1), CallType.Let, i)
                Next
                Buffer.BlockCopy(formation_OF2014(Index), 0, Formations_Data_OF2014, Data_Formations_Lenght_2014 * Index, Data_Formations_Lenght_2014)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Gives the first team the chosen number of free players (no club, no national team, not an
    ''' ML youngster), in ID order, in its first slots with the number 32 (as from the player
    ''' list); every other slot is emptied (number 255), so the former squad is dropped.
    ''' </summary>
    Private Sub ToolStripComboBox_Nb_Players_Fill_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox_Nb_Players_Fill.SelectedIndexChanged
        If ToolStripComboBox_Nb_Players_Fill.SelectedIndex < 0 Then Exit Sub
        Dim value As Integer = CInt(ToolStripComboBox_Nb_Players_Fill.SelectedItem)
        Dim Roster As String = Find_Index_Rosters(CInt(Main_Form.Table_Teams_2014.Rows(Index_Team1_Transfer_Tab)("ID")))
        If Roster = "" Then Exit Sub

        Dim filtre As New DataView(Main_Form.Table_Players_2014)
        filtre.Sort = "ID ASC"
        filtre.RowFilter = "ID > 0 and SelNat < 0 and Team < 0 and Other < 0 and Classic < 0 and PlayerType <> 'ML Young' "
        Dim NewID(31) As UInteger
        For i As Integer = 0 To 31
            If i < value AndAlso i < filtre.Count Then NewID(i) = CUInt(filtre(i)("ID"))
        Next
        For i As Integer = 0 To 31
            Buffer.BlockCopy(BitConverter.GetBytes(NewID(i)), 0, rosters_OF2014(CInt(Roster)), i * 4, 4)
            numbers_OF2014(CInt(Roster))(i) = If(NewID(i) > 0, CByte(32), CByte(255))
        Next

        ContextMenuStripListview1.Close()
        Actualiser_Equipes()
        MessageBox.Show("Done !", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

#Region "Second team's number"

    Private Sub TextBox_Nb_Player_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Nb_Player_2.Click
        TextBox_Nb_Player_2.Select(0, TextBox_Nb_Player_2.Text.Length)
    End Sub

    ''' <summary>
    ''' Enter writes the number into the selected slot of the second team (2014 OF only), saves the
    ''' roster, and moves to the next slot.
    ''' </summary>
    Private Sub TextBox_Nb_Player_2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_Nb_Player_2.KeyUp
        If e.KeyCode <> Keys.Enter OrElse CStr(ComboBox_Show_OF2_ListTeam2.SelectedItem) <> "[PES 2014] OF" Then Exit Sub
        Try
            Dim Slot As Integer = ListView2.SelectedIndices(0)
            If Not Byte.TryParse(TextBox_Nb_Player_2.Text, Nothing) Then
                MsgBox("Enter a number from 0 to 255 !")
                Exit Sub
            End If
            Main_Form.TableFormationTmp2_2014.Rows(Slot)("N°") = TextBox_Nb_Player_2.Text
            SaveTeamdansTableFormationTMP2(Index_Team2_Transfer_Tab)
            Actualiser_Equipes()
            If Slot < ListView2.Items.Count - 1 Then
                ListView2.Items(Slot + 1).Selected = True
                TextBox_Nb_Player_2.Select(0, TextBox_Nb_Player_2.Text.Length)
            End If
        Catch ex As Exception
            MsgBox("Select a player !")
        End Try
    End Sub

#End Region

#Region "Search"

    ''' <summary>
    ''' Exact, Contains and StartWith exclude one another; all three may be off.
    ''' </summary>
    Private Sub ToolStripButtonSearchExact_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSearchExact.CheckedChanged
        If ToolStripButtonSearchExact.Checked Then
            ToolStripButtonSearchContains.Checked = False
            ToolStripButtonSearchStartWith.Checked = False
        End If
    End Sub

    Private Sub ToolStripButtonSearchContains_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSearchContains.CheckedChanged
        If ToolStripButtonSearchContains.Checked Then
            ToolStripButtonSearchExact.Checked = False
            ToolStripButtonSearchStartWith.Checked = False
        End If
    End Sub

    Private Sub ToolStripButtonSearchStartWith_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSearchStartWith.CheckedChanged
        If ToolStripButtonSearchStartWith.Checked Then
            ToolStripButtonSearchExact.Checked = False
            ToolStripButtonSearchContains.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Lists, as mode 11 (search results), the players whose name equals, contains or starts with
    ''' the text (starts with when no mode is checked), with or without case. tableSearch gets one
    ''' row (Name, Index) per list item, in list order.
    ''' </summary>
    Private Sub ToolStripTextRecherche_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextRecherche.TextChanged
        Dim recherche As String = ToolStripTextRecherche.Text
        If recherche = "" Then Exit Sub

        tableSearch = New DataTable
        tableSearch.Columns.Add("Name", GetType(String))
        tableSearch.Columns.Add("Index", GetType(Integer))
        ToolStripComboBox1.SelectedIndex = 11
        ListPlayer.Items.Clear()

        Dim Comparaison As StringComparison = If(ToolStripButtonCaseSensitive.Checked, StringComparison.Ordinal, StringComparison.InvariantCultureIgnoreCase)
        Dim vue_joueurs As New DataView(Main_Form.Table_Players_2014)
        vue_joueurs.Sort = "Name ASC"
        vue_joueurs.RowFilter = "ID > 0"
        For i As Integer = 0 To vue_joueurs.Count - 1
            Dim nom_joueur As String = vue_joueurs(i)("Name").ToString
            Dim Trouve As Boolean
            If ToolStripButtonSearchExact.Checked Then
                Trouve = String.Equals(nom_joueur, recherche, Comparaison)
            ElseIf ToolStripButtonSearchContains.Checked Then
                Trouve = nom_joueur.IndexOf(recherche, Comparaison) >= 0
            Else
                Trouve = nom_joueur.StartsWith(recherche, Comparaison)
            End If
            If Trouve Then
                tableSearch.Rows.Add(nom_joueur, vue_joueurs(i)("Index"))
                Afficher_ListPlayer(vue_joueurs(i).Row)
            End If
        Next
        ToolStripStatusLabelNumberPlayers.Text = ListPlayer.Items.Count & " players found "
    End Sub

#End Region

End Class
