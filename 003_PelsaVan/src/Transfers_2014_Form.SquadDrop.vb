' Handles drops onto ListView1, the team-1 formation list, by editing rows of DataTables held on
' Main_Form and then saving, reloading and redisplaying the teams. The source of the drag is
' worked out from which control has focus: ListPlayer (the player database), ListView2 (team 2) or
' ListView1 itself (reordering team 1). Every branch moves the same four fields (Nom, N°,
' IDJoueur, Index) between rows. The target row in team 1 comes from ListView1's current selection
' or from an append position, never from the drop point. State shared with the rest of the form
' includes ctrlPress, the radio buttons, CheckBoxAS, Index_Team1_Transfer_Tab and
' Index_Team2_Transfer_Tab.
Imports PelsaVan.Parametres_Generaux

Partial Public Class Transfers_2014_Form
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' The dragged item is read from e.Data as a ListViewItem, and its Index is used as a row
    ''' number in the backing table. In most branches the team-1 row to change is
    ''' ListView1.SelectedIndices(0), so a row must already be selected in ListView1, or that
    ''' indexing throws. Table edits always come before the save and reload calls at the end, which
    ''' rebuild the lists from those tables.
    ''' </summary>
    Private Sub ListView1_DragDrop(sender As [Object], e As DragEventArgs) Handles ListView1.DragDrop
        Dim Index As Integer
        Dim item As New ListViewItem()

        Dim myListView As ListView = DirectCast(sender, ListView)

        ' Determine the screen coordinates of the drop location.
        Dim dropLocation As New Point(e.X, e.Y)

        ' Determine the client coordinates of the drop location.
        Dim clientPoint As Point = myListView.PointToClient(dropLocation)


        Dim x As Integer = clientPoint.X
        Dim y As Integer = myListView.PointToClient(New Point(e.X, e.Y)).Y


        'Si notre drop est situé entre la liste des joueurs et team1(Clubs)
        'on réoriente vers les controles adaptés

        Dim DataRowNewTeamFormation As DataRow = Main_Form.TableFormationTmp_OF2_2013.NewRow
        Dim NewTeamPlayerName As String
        Dim NewTeamPlayerNumber As String
        Dim NewTeamPlayerID As String
        Dim NewTeamPlayerIndex As String
        Dim IndexPosition As Integer


        ' These values mark an empty formation slot: empty name, number 255, player ID 0 and index
        ' 0. The same values are written when a team-2 slot is cleared further down.
        DataRowNewTeamFormation("Nom") = ""
        DataRowNewTeamFormation("N°") = 255
        DataRowNewTeamFormation("IDJoueur") = 0
        DataRowNewTeamFormation("Index") = 0
        Dim Index_Player As Integer
        Dim ToolStrip1 As Integer
        Dim ToolStripSelec As Integer


        ' Branch for a drag that started in the player database list. Only a ListViewItem payload
        ' is accepted; other data is ignored.
        If ListPlayer.Focused Then
            If e.Data.GetDataPresent("System.Windows.Forms.ListViewItem", False) Then
                item = DirectCast(e.Data.GetData("System.Windows.Forms.ListViewItem"), ListViewItem)
                ToolStrip1 = ToolStripComboBox1.SelectedIndex
                ToolStripSelec = ToolStripComboSelec.SelectedIndex
                Index_Player = item.Index

                ' The ToolStripComboBox1 choice decides which table backs ListPlayer's rows, so
                ' item.Index is looked up in that table, and its "Index" column gives the row in
                ' Main_Form.Table_Players_2014. For example, with choice 3 and item 5,
                ' TableFormationListPlayer_2014_Bis.Rows(5)("Index") might be 812, and row 812 of
                ' Table_Players_2014 is then read.
                Select Case ToolStrip1

                    Case 0, 1, 2, 4, 5, 6, 7, 8, 12

                        ' If the item index is negative, or the combo choice matches no case (for
                        ' example -1 when nothing is selected), IndexPosition stays 0 and row 0 of
                        ' Table_Players_2014 is used.
                        If Index_Player >= 0 Then
                            IndexPosition = vue_triee_Players.Item(Index_Player).Item("Index")
                        End If

                    Case 3
                        If Index_Player >= 0 Then
                            IndexPosition = TableFormationListPlayer_2014_Bis.Rows(Index_Player).Item("Index")
                        End If


                    Case 9
                        If Index_Player >= 0 Then
                            IndexPosition = tableDuplicate.Rows(Index_Player).Item("Index")
                        End If

                    Case 10

                        If Index_Player >= 0 Then
                            IndexPosition = tableDuplicate2.Rows(Index_Player).Item("Index")
                        End If

                    Case 11 'Recherche

                        If Index_Player >= 0 Then
                            IndexPosition = tableSearch.Rows(Index_Player).Item("Index")
                        End If

                End Select

                NewTeamPlayerName = Main_Form.Table_Players_2014.Rows(IndexPosition).Item("Name")
                ' The shirt number written for a player taken from the database is always 32,
                ' whatever the source row holds.
                NewTeamPlayerNumber = CStr(32)
                NewTeamPlayerID = Main_Form.Table_Players_2014.Rows(IndexPosition).Item("ID")
                NewTeamPlayerIndex = Main_Form.Table_Players_2014.Rows(IndexPosition).Item("Index")

                Dim SelectedIndexOld As Integer = ListView1.SelectedIndices(0)

                ' With ctrlPress 0 the selected team-1 row is overwritten. With 1 the player is
                ' appended after the filled rows. Any other value changes nothing.
                Select Case ctrlPress

                    Case 0
                        Main_Form.TableFormationTmp1_2014.Rows(SelectedIndexOld).Item("Nom") = NewTeamPlayerName
                        Main_Form.TableFormationTmp1_2014.Rows(SelectedIndexOld).Item("N°") = NewTeamPlayerNumber
                        Main_Form.TableFormationTmp1_2014.Rows(SelectedIndexOld).Item("IDJoueur") = NewTeamPlayerID
                        Main_Form.TableFormationTmp1_2014.Rows(SelectedIndexOld).Item("Index") = NewTeamPlayerIndex

                    Case 1
                        Dim DataviewTF As New DataView(Main_Form.TableFormationTmp1_2014)

                        DataviewTF.RowFilter = "IDJoueur > 0"

                        ' Appending relies on filled slots occupying rows 0 to Count-1. For
                        ' example, with 23 rows having IDJoueur > 0, the new player goes into row
                        ' 23.
                        Dim CountTeam As Integer = DataviewTF.Count


                        Main_Form.TableFormationTmp1_2014.Rows(CountTeam).Item("Nom") = NewTeamPlayerName
                        Main_Form.TableFormationTmp1_2014.Rows(CountTeam).Item("N°") = NewTeamPlayerNumber
                        Main_Form.TableFormationTmp1_2014.Rows(CountTeam).Item("IDJoueur") = NewTeamPlayerID
                        Main_Form.TableFormationTmp1_2014.Rows(CountTeam).Item("Index") = NewTeamPlayerIndex


                End Select

            End If
        End If

        ' Branch for a drag from team 2. The team-2 list format chosen in the combo box decides
        ' which table the dragged row index refers to.
        If ListView2.Focused Then

            Select Case ComboBox_Show_OF2_ListTeam2.SelectedItem

                Case "[PES 2014] OF"

                    If e.Data.GetDataPresent("System.Windows.Forms.ListViewItem", False) Then
                        item = DirectCast(e.Data.GetData("System.Windows.Forms.ListViewItem"), ListViewItem)

                        Dim TeamDragIndex As Integer = item.Index
                        Dim SelectedIndex As Integer = ListView1.SelectedIndices(0)


                        ' Both the dragged team-2 row and the selected team-1 row are read into
                        ' locals before any write, so the exchange below does not lose the values
                        ' it overwrites.
                        Dim TeamDragNomP2 As String = Main_Form.TableFormationTmp2_2014.Rows(TeamDragIndex).Item("Nom")
                        Dim TeamDragNumeroP2 As String = Main_Form.TableFormationTmp2_2014.Rows(TeamDragIndex).Item("N°")
                        Dim TeamDragIDPlayerP2 As String = Main_Form.TableFormationTmp2_2014.Rows(TeamDragIndex).Item("IDJoueur")
                        Dim TeamDragindexP2 As String = Main_Form.TableFormationTmp2_2014.Rows(TeamDragIndex).Item("Index")


                        Dim TeamDropNomP2 As String = Main_Form.TableFormationTmp1_2014.Rows(SelectedIndex).Item("Nom")
                        Dim TeamDropNumeroP2 As String = Main_Form.TableFormationTmp1_2014.Rows(SelectedIndex).Item("N°")
                        Dim TeamDropIDPlayerP2 As String = Main_Form.TableFormationTmp1_2014.Rows(SelectedIndex).Item("IDJoueur")
                        Dim TeamDropindexP2 As String = Main_Form.TableFormationTmp1_2014.Rows(SelectedIndex).Item("Index")


                        ' Exchange mode swaps the four fields between the team-1 row and the
                        ' team-2 row, so neither team changes size.
                        If RBtnEchange.Checked Then

                            Main_Form.TableFormationTmp1_2014.Rows(SelectedIndex).Item("Nom") = TeamDragNomP2
                            Main_Form.TableFormationTmp1_2014.Rows(SelectedIndex).Item("N°") = TeamDragNumeroP2
                            Main_Form.TableFormationTmp1_2014.Rows(SelectedIndex).Item("IDJoueur") = TeamDragIDPlayerP2
                            Main_Form.TableFormationTmp1_2014.Rows(SelectedIndex).Item("Index") = TeamDragindexP2


                            Main_Form.TableFormationTmp2_2014.Rows(TeamDragIndex).Item("Nom") = TeamDropNomP2
                            Main_Form.TableFormationTmp2_2014.Rows(TeamDragIndex).Item("N°") = TeamDropNumeroP2
                            Main_Form.TableFormationTmp2_2014.Rows(TeamDragIndex).Item("IDJoueur") = TeamDropIDPlayerP2
                            Main_Form.TableFormationTmp2_2014.Rows(TeamDragIndex).Item("Index") = TeamDropindexP2

                        End If


                        ' Replace mode puts the dragged player into the selected team-1 row. The
                        ' player who was there is dropped from team 1 and is not moved to team 2.
                        ' The vacated team-2 row is then refilled by autosub or cleared.
                        If RBtnRemplace.Checked Then

                            Main_Form.TableFormationTmp1_2014.Rows(SelectedIndex).Item("Nom") = TeamDragNomP2
                            Main_Form.TableFormationTmp1_2014.Rows(SelectedIndex).Item("N°") = TeamDragNumeroP2
                            Main_Form.TableFormationTmp1_2014.Rows(SelectedIndex).Item("IDJoueur") = TeamDragIDPlayerP2
                            Main_Form.TableFormationTmp1_2014.Rows(SelectedIndex).Item("Index") = TeamDragindexP2


                            ' The moved player's registered position is found through its Index
                            ' column in Table_Players_2014, which must be a valid row number
                            ' there.
                            Dim PlayerInserted_RegisteredPos As String = Main_Form.Table_Players_2014.Rows(CInt(TeamDragindexP2)).Item("Registered_Position")

                            Dim ComparePlayeRegisteredtPositiontoListFormation As String = PlayerInserted_RegisteredPos.ToString()

                            Dim DataviewTF2_Subs As New DataView(Main_Form.TableFormationTmp2_2014)

                            ' First search: team-2 rows with IDligne above 10 whose PositionEnre
                            ' text equals the moved player's registered position. The position
                            ' text is concatenated straight into the filter expression.
                            DataviewTF2_Subs.RowFilter = "IDligne > 10 And PositionEnre =  '" & ComparePlayeRegisteredtPositiontoListFormation & "' "

                            Dim CountTeam2 As Integer = DataviewTF2_Subs.Count
                            Dim IDPlayerTF2_Subs As Integer
                            Dim IDLignePlayerTF2_Subs As Integer
                            Dim IndexPlayerTF2_Subs As Integer

                            If CountTeam2 = 0 Then


                                Dim DataviewAutoComplete As New DataView(Main_Form.TableFormationTmp2_2014)

                                ' Fallback search uses the registered position text as a column
                                ' name of TableFormationTmp2_2014, whose position columns hold
                                ' "True" or "False" as text. The dragged player is excluded by ID.
                                DataviewAutoComplete.RowFilter = "" & ComparePlayeRegisteredtPositiontoListFormation & " = 'True' and IDJoueur <> " & TeamDragIDPlayerP2 & ""

                                Dim NumberOfPlayersAvailable As Integer = DataviewAutoComplete.Count()


                                ' When neither search finds a row, the three substitute variables
                                ' keep their default of 0.
                                If NumberOfPlayersAvailable > 0 Then
                                    IDPlayerTF2_Subs = DataviewAutoComplete(0).Item("IDJoueur")
                                    IDLignePlayerTF2_Subs = DataviewAutoComplete(0).Item("IDLigne")
                                    IndexPlayerTF2_Subs = DataviewAutoComplete(0).Item("Index")
                                End If

                            Else

                                ' The first matching row in the view's order is taken.
                                IDPlayerTF2_Subs = DataviewTF2_Subs(0).Item("IDJoueur")
                                IDLignePlayerTF2_Subs = DataviewTF2_Subs(0).Item("IDLigne")
                                IndexPlayerTF2_Subs = DataviewTF2_Subs(0).Item("Index")

                            End If


                            ' With CheckBoxAS checked, autosub receives the team-2 table, the
                            ' vacated row and the team-2 index. Otherwise the vacated row is reset
                            ' to the empty-slot values.
                            If CheckBoxAS.Checked = True Then

                                autosub(Main_Form.TableFormationTmp2_2014, TeamDragIndex, Index_Team2_Transfer_Tab)

                            Else

                                Main_Form.TableFormationTmp2_2014.Rows(TeamDragIndex).Item("Nom") = ""
                                Main_Form.TableFormationTmp2_2014.Rows(TeamDragIndex).Item("IDJoueur") = 0
                                Main_Form.TableFormationTmp2_2014.Rows(TeamDragIndex).Item("Index") = 0
                                Main_Form.TableFormationTmp2_2014.Rows(TeamDragIndex).Item("N°") = 255

                            End If

                        End If

                        ' Add mode appends the dragged team-2 player to team 1 in the first row
                        ' after the filled ones, then refills or clears its team-2 row as in
                        ' replace mode.
                        If RBtnAjout.Checked Then

                            Dim DataviewTF1_Add As New DataView(Main_Form.TableFormationTmp1_2014) ' team1

                            DataviewTF1_Add.RowFilter = "IDJoueur > 0"

                            Dim CountTeamMaxPlayer As Integer = DataviewTF1_Add.Count


                            ' Team 1 is capped at 32 filled rows. Exit Select leaves the combo-box
                            ' Select, so nothing is written, but the save and reload steps after
                            ' it still run.
                            If CountTeamMaxPlayer = 32 Then

                                MsgBox("Destination Team have 32 players. You can't add another player. Please delete one player before or replace one !")
                                Exit Select

                            End If


                            ' With 31 filled rows the player lands in row 31, the 32nd, so the
                            ' team-1 table needs at least 32 rows for the cap to be reachable.
                            Main_Form.TableFormationTmp1_2014.Rows(CountTeamMaxPlayer).Item("Nom") = TeamDragNomP2
                            Main_Form.TableFormationTmp1_2014.Rows(CountTeamMaxPlayer).Item("N°") = TeamDragNumeroP2
                            Main_Form.TableFormationTmp1_2014.Rows(CountTeamMaxPlayer).Item("IDJoueur") = TeamDragIDPlayerP2
                            Main_Form.TableFormationTmp1_2014.Rows(CountTeamMaxPlayer).Item("Index") = TeamDragindexP2

                            Dim PlayerInserted_RegisteredPos As String = Main_Form.Table_Players_2014.Rows(CInt(TeamDragindexP2)).Item("Registered_Position")

                            Dim ComparePlayeRegisteredtPositiontoListFormation As String = PlayerInserted_RegisteredPos.ToString()

                            Dim DataviewTF2_Subs As New DataView(Main_Form.TableFormationTmp2_2014)

                            ' Same substitute search as in replace mode: registered position among
                            ' rows above IDligne 10 first, then the position-flag column as a
                            ' fallback.
                            DataviewTF2_Subs.RowFilter = "IDligne > 10 And PositionEnre =  '" & ComparePlayeRegisteredtPositiontoListFormation & "' "

                            Dim CountTeam2 As Integer = DataviewTF2_Subs.Count
                            Dim IDPlayerTF2_Subs As Integer
                            Dim IDLignePlayerTF2_Subs As Integer
                            Dim IndexPlayerTF2_Subs As Integer

                            If CountTeam2 = 0 Then


                                Dim DataviewAutoComplete As New DataView(Main_Form.TableFormationTmp2_2014)

                                DataviewAutoComplete.RowFilter = "" & ComparePlayeRegisteredtPositiontoListFormation & " = 'True' and IDJoueur <> " & TeamDragIDPlayerP2 & ""

                                Dim NumberOfPlayersAvailable As Integer = DataviewAutoComplete.Count()


                                If NumberOfPlayersAvailable > 0 Then
                                    IDPlayerTF2_Subs = DataviewAutoComplete(0).Item("IDJoueur")
                                    IDLignePlayerTF2_Subs = DataviewAutoComplete(0).Item("IDLigne")
                                    IndexPlayerTF2_Subs = DataviewAutoComplete(0).Item("Index")
                                End If

                            Else

                                IDPlayerTF2_Subs = DataviewTF2_Subs(0).Item("IDJoueur")
                                IDLignePlayerTF2_Subs = DataviewTF2_Subs(0).Item("IDLigne")
                                IndexPlayerTF2_Subs = DataviewTF2_Subs(0).Item("Index")

                            End If


                            ' Same choice between autosub and clearing the vacated team-2 row as
                            ' in replace mode.
                            If CheckBoxAS.Checked = True Then

                                autosub(Main_Form.TableFormationTmp2_2014, TeamDragIndex, Index_Team2_Transfer_Tab)

                            Else

                                Main_Form.TableFormationTmp2_2014.Rows(TeamDragIndex).Item("Nom") = ""
                                Main_Form.TableFormationTmp2_2014.Rows(TeamDragIndex).Item("IDJoueur") = 0
                                Main_Form.TableFormationTmp2_2014.Rows(TeamDragIndex).Item("Index") = 0
                                Main_Form.TableFormationTmp2_2014.Rows(TeamDragIndex).Item("N°") = 255

                            End If
                        End If

                    End If

                ' For this format the dragged row is read from TableFormationTmp_OF2_2013, and the
                ' team-1 row comes from IndexInsertion rather than from ListView1's selection.
                Case "[PES 2014] OF2"

                    If e.Data.GetDataPresent("System.Windows.Forms.ListViewItem", False) Then
                        item = DirectCast(e.Data.GetData("System.Windows.Forms.ListViewItem"), ListViewItem)

                        Dim TeamDragIndex As Integer = item.Index


                        Dim TeamDragNom As String = Main_Form.TableFormationTmp_OF2_2013.Rows(TeamDragIndex).Item("Nom")
                        Dim TeamDragNumero As String = Main_Form.TableFormationTmp_OF2_2013.Rows(TeamDragIndex).Item("N°")
                        Dim TeamDragIDPlayer As String = Main_Form.TableFormationTmp_OF2_2013.Rows(TeamDragIndex).Item("IDJoueur")
                        Dim TeamDragindexStr As String = Main_Form.TableFormationTmp_OF2_2013.Rows(TeamDragIndex).Item("Index")


                        Dim TeamDropNom As String = Main_Form.TableFormationTmp1_2014.Rows(IndexInsertion).Item("Nom")
                        Dim TeamDropNumero As String = Main_Form.TableFormationTmp1_2014.Rows(IndexInsertion).Item("N°")
                        Dim TeamDropIDPlayer As String = Main_Form.TableFormationTmp1_2014.Rows(IndexInsertion).Item("IDJoueur")
                        Dim TeamDropindex As String = Main_Form.TableFormationTmp1_2014.Rows(IndexInsertion).Item("Index")


                        Select Case ctrlPress

                            Case 0

                            Case 1

                                Dim DataviewTF1_Add As New DataView(Main_Form.TableFormationTmp1_2014)

                                DataviewTF1_Add.RowFilter = "IDJoueur > 0"

                                Dim CountTeamMaxPlayer As Integer = DataviewTF1_Add.Count()

                        End Select


                    End If

                Case "[PES 2013] OF2"


            End Select

        End If

        ' Reordering within team 1: the row at the dragged item's index and the selected row
        ' exchange their four fields. The locals named Drop hold the dragged row and those named
        ' Drag hold the selected row. If both indices are the same row, the values are written
        ' back unchanged.
        If ListView1.Focused Then

            If e.Data.GetDataPresent("System.Windows.Forms.ListViewItem", False) Then
                item = DirectCast(e.Data.GetData("System.Windows.Forms.ListViewItem"), ListViewItem)


                Dim TeamDragIndex As Integer = item.Index
                Dim SelectedIndex As Integer = ListView1.SelectedIndices(0)
                Dim TeamDropNom As String = Main_Form.TableFormationTmp1_2014.Rows(TeamDragIndex).Item("Nom")
                Dim TeamDropNumero As String = Main_Form.TableFormationTmp1_2014.Rows(TeamDragIndex).Item("N°")
                Dim TeamDropIDPlayer As String = Main_Form.TableFormationTmp1_2014.Rows(TeamDragIndex).Item("IDJoueur")
                Dim TeamDropindex As String = Main_Form.TableFormationTmp1_2014.Rows(TeamDragIndex).Item("Index")

                Dim TeamDragNom As String = Main_Form.TableFormationTmp1_2014.Rows(SelectedIndex).Item("Nom")
                Dim TeamDragNumero As String = Main_Form.TableFormationTmp1_2014.Rows(SelectedIndex).Item("N°")
                Dim TeamDragIDPlayer As String = Main_Form.TableFormationTmp1_2014.Rows(SelectedIndex).Item("IDJoueur")
                Dim TeamDragindexStr As String = Main_Form.TableFormationTmp1_2014.Rows(SelectedIndex).Item("Index")

                Main_Form.TableFormationTmp1_2014.Rows(SelectedIndex).Item("Nom") = TeamDropNom
                Main_Form.TableFormationTmp1_2014.Rows(SelectedIndex).Item("N°") = TeamDropNumero
                Main_Form.TableFormationTmp1_2014.Rows(SelectedIndex).Item("IDJoueur") = TeamDropIDPlayer
                Main_Form.TableFormationTmp1_2014.Rows(SelectedIndex).Item("Index") = TeamDropindex

                Main_Form.TableFormationTmp1_2014.Rows(TeamDragIndex).Item("Nom") = TeamDragNom
                Main_Form.TableFormationTmp1_2014.Rows(TeamDragIndex).Item("N°") = TeamDragNumero
                Main_Form.TableFormationTmp1_2014.Rows(TeamDragIndex).Item("IDJoueur") = TeamDragIDPlayer
                Main_Form.TableFormationTmp1_2014.Rows(TeamDragIndex).Item("Index") = TeamDragindexStr

            End If
        End If

        'We should display what happens on Team1 but also on Team2 if both are both available if not we normal display

        Select Case ComboBox_Show_OF2_ListTeam2.SelectedItem

            ' For the OF format team 2 is saved, reloaded and redisplayed first. Team 1 is saved
            ' only when it is a different team from team 2; with the same index, only the team-2
            ' save runs before team 1 is reloaded below.
            Case "[PES 2014] OF"

                SaveTeamdansTableFormationTMP2(Index_Team2_Transfer_Tab)
                ChargerTeamdansTableFormationTMP2_2014_OF1(Index_Team2_Transfer_Tab)
                AfficherListTeam2_2014_OF1(Index_Team2_Transfer_Tab)
                AfficherNbJoueurListTeam2()
                If Index_Team1_Transfer_Tab <> Index_Team2_Transfer_Tab Then
                    SaveTeamdansTableFormationTMP1(Index_Team1_Transfer_Tab)
                End If

            ' The other formats only save team 1. If the combo box holds none of these items, no
            ' save runs, but the reload below still does.
            Case "[PES 2014] OF2"

                SaveTeamdansTableFormationTMP1(Index_Team1_Transfer_Tab)

            Case "[PES 2013] OF2"

                SaveTeamdansTableFormationTMP1(Index_Team1_Transfer_Tab)

        End Select


        ' Team 1 is always reloaded from its saved state and redisplayed, whichever branch ran,
        ' and the player form is then refreshed through FindPlayerInTeamAndClub.
        ChargerTeamdansTableFormationTMP1(Index_Team1_Transfer_Tab)

        AfficherListTeam1()
        AfficherNbJoueurListTeam1()
        Players_2014_Form.FindPlayerInTeamAndClub()

    End Sub


End Class
