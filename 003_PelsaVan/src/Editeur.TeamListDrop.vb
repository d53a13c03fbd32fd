' Handles drops onto the two formation list views, moving players into, between and within the
' team-1 and team-2 formations held in TableFormationTmp1 and TableFormationTmp2. Each handler
' picks its branch from whichever control has focus. From ListPlayer, a player row is copied out
' of table. From the other list view, a player crosses teams by exchange, replacement or addition.
' Within the same list view, two slots swap. The receiving slot is the item selected in the target
' list view, except in addition mode, which fills the first empty row. Afterwards each handler
' saves the formations with the ComboLST1/ComboLST2 indexes read at entry, then redraws the lists
' and radars and calls FindPlayerInTeamAndClub.
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended

    '##########################################################################
    '#
    '#           GESTION DU DRAG AND DROP DES LISTVIEW FORMATION
    '#--------------------------------------------------------------------------
    '##########################################################################

    Private Sub ListView1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView1.DragDrop
        ' The drop point is converted to ListView1's client coordinates, with X going to ancien
        ' and Y to nouveau. The slot that receives the drop is taken from ListView1's selection
        ' further down, not from this point.
        Dim ancien As Integer
        Dim nouveau As Integer

        Dim listviewCible = CType(sender, ListView)

        With listviewCible
            Dim Point = .PointToClient(New Point(e.X, e.Y))
            ancien = Point.X
            nouveau = .PointToClient(New Point(e.X, e.Y)).Y
        End With

        ' Both combo indexes are read once at entry, so every later save and autosub call in this
        ' handler uses the same formation list indexes.
        Dim IndexSelectedComboLST1 = ComboLST1.SelectedIndex
        Dim IndexSelectedComboLST2 = ComboLST2.SelectedIndex

        Dim RowEmpty As DataRow = TableFormationTmp2.NewRow
        RowEmpty("Nom") = ""
        RowEmpty("N°") = 255
        RowEmpty("IDJoueur") = 0
        RowEmpty("Index") = 0


        ' Only one control can hold focus at a time, so at most one of the three branches below
        ' runs. Focus on ListPlayer sends the drop down the player-list path.
        If ListPlayer.Focused Then
            Dim DV As New DataView(TableFormationTmp1)
            ' Count is the number of team-1 rows that already hold a player (IDJoueur above zero).
            ' It decides below whether the receiving slot's N° is overwritten.
            DV.RowFilter = "IDJoueur > 0"
            Dim Count = DV.Count

            Dim data = e.Data.GetData(GetType(String))

            Dim Choice = ComboBox1.SelectedIndex

            Dim IndexSelected = ComboSelec.SelectedIndex
            Dim SelectedIndex = ListPlayer.SelectedIndex

            Dim Index As Integer

            ' ComboBox1 chooses which table currently backs ListPlayer, so ListPlayer's selected
            ' position is mapped back to an Index through that same table. Choices 3, 9, 10 and 11
            ' each have their own table, and the other listed choices use vuetriee. With no
            ' ListPlayer selection, or a choice outside the listed values, Index stays 0 and row 0
            ' of table is read.
            Select Case Choice
                Case 0, 1, 2, 4, 5, 6, 7, 8, 12

                    If SelectedIndex >= 0 Then
                        Index = vuetriee(SelectedIndex).Item("Index")
                    End If

                Case 3

                    If SelectedIndex >= 0 Then
                        Index = TableFormationListPlayer.Rows(SelectedIndex).Item("Index")
                    End If
                Case 9

                    If SelectedIndex >= 0 Then
                        Index = tableDuplicate.Rows(SelectedIndex).Item("Index")
                    End If
                Case 10

                    If SelectedIndex >= 0 Then
                        Index = tableDuplicate2.Rows(SelectedIndex).Item("Index")
                    End If
                Case 11

                    If SelectedIndex >= 0 Then
                        Index = tableSearch.Rows(SelectedIndex).Item("Index")
                    End If


            End Select

            ' The receiving slot is ListView1's first selected item. Item(0) throws when ListView1
            ' has no selection.
            Dim ListView1Index = ListView1.SelectedIndices.Item(0)

            ' The Index value found above is used directly as a row position in table, so it must
            ' match that row's place in table.
            Dim Nom2 As String = table.Rows(Index)("Nom")
            Dim N2 = "32"
            Dim IDJoueur2 As String = table.Rows(Index)("PlayerID")
            Dim Index2 As String = table.Rows(Index)("Index")
            Dim PositionEnreg2 As String = table.Rows(Index)("Positionenregistree")

            TableFormationTmp1.Rows(ListView1Index)("Nom") = Nom2
            ' N° becomes "32" only when the slot lies at or past the number of filled rows. For
            ' example, with 11 filled rows, dropping on slot 11 (the twelfth) writes 32, while
            ' dropping on slot 4 keeps that slot's existing N°.
            If ListView1Index >= Count Then TableFormationTmp1.Rows(ListView1Index)("N°") = N2
            TableFormationTmp1.Rows(ListView1Index)("IDJoueur") = IDJoueur2
            TableFormationTmp1.Rows(ListView1Index)("Index") = Index2
            ' Only the player-list path copies PositionEnre. The cross-team and swap paths below
            ' move only Nom, N°, IDJoueur and Index.
            TableFormationTmp1.Rows(ListView1Index)("PositionEnre") = PositionEnreg2

        End If


        If ListView2.Focused Then
            ' Focus on ListView2 means a team-2 item is being dropped on team 1. The dragged
            ' ListViewItem must be in the drag data, or this branch does nothing.
            If e.Data.GetDataPresent("System.Windows.Forms.ListViewItem", False) Then
                Dim item As ListViewItem = CType(e.Data.GetData("System.Windows.Forms.ListViewItem"), ListViewItem)
                ' Index1 is the dragged item's position in ListView2 and is used as the row of
                ' TableFormationTmp2. The list's item order must therefore match the table's row
                ' order.
                Dim Index1 = item.Index
                Dim ListView1Index = ListView1.SelectedIndices.Item(0)
                ' Both rows are read into locals before any write, so the exchange below can
                ' overwrite either row without losing its values.
                Dim Nom2 As String = TableFormationTmp2.Rows(Index1)("Nom")
                Dim N2 As String = TableFormationTmp2.Rows(Index1)("N°")
                Dim IDJoueur2 As String = TableFormationTmp2.Rows(Index1)("IDJoueur")
                Dim Index2 As String = TableFormationTmp2.Rows(Index1)("Index")
                Dim Nom3 As String = TableFormationTmp1.Rows(ListView1Index)("Nom")
                Dim N3 As String = TableFormationTmp1.Rows(ListView1Index)("N°")
                Dim IDJoueur3 As String = TableFormationTmp1.Rows(ListView1Index)("IDJoueur")
                Dim Index3 As String = TableFormationTmp1.Rows(ListView1Index)("Index")

                ' In exchange mode the two rows trade name, N°, IDJoueur and Index, so team 2
                ' receives the former occupant of team 1's selected slot.
                If RBtnEchange.Checked Then

                    TableFormationTmp1.Rows(ListView1Index)("Nom") = Nom2
                    TableFormationTmp1.Rows(ListView1Index)("N°") = N2
                    TableFormationTmp1.Rows(ListView1Index)("IDJoueur") = IDJoueur2
                    TableFormationTmp1.Rows(ListView1Index)("Index") = Index2

                    TableFormationTmp2.Rows(Index1)("Nom") = Nom3
                    TableFormationTmp2.Rows(Index1)("N°") = N3
                    TableFormationTmp2.Rows(Index1)("IDJoueur") = IDJoueur3
                    TableFormationTmp2.Rows(Index1)("Index") = Index3

                End If

                ' In replace mode the selected team-1 slot takes the team-2 player. The vacated
                ' team-2 row is then handed to autosub or blanked.
                If RBtnRemplace.Checked Then

                    TableFormationTmp1.Rows(ListView1Index)("Nom") = Nom2
                    TableFormationTmp1.Rows(ListView1Index)("N°") = N2
                    TableFormationTmp1.Rows(ListView1Index)("IDJoueur") = IDJoueur2
                    TableFormationTmp1.Rows(ListView1Index)("Index") = Index2

                    ' Index2 is a string holding the player's Index. It is converted implicitly to
                    ' a row position in table to read the player's stored position text.
                    Dim PositionEnreg3 As String = table.Rows(Index2)("PositionEnregistree")
                    Dim ComboLST2String As String = IndexSelectedComboLST2.ToString
                    Dim PositionEnreg33 As String = PositionEnreg3.ToString

                    Dim DV1 As New DataView(TableFormationTmp2)
                    ' The first lookup looks for team-2 rows whose IDligne is above 10 and whose
                    ' PositionEnre equals that position text.
                    DV1.RowFilter = "IDligne > 10 And PositionEnre =  '" & PositionEnreg33 & "' "

                    Dim Count1 = DV1.Count

                    Dim IndexS1 As Integer
                    Dim IDS1 As Integer
                    Dim IDJS1 As Integer
                    ' If nothing passes the first filter, the fallback filter is tried. When
                    ' neither matches, IndexS1, IDS1 and IDJS1 keep their default of 0.
                    If Count1 = 0 Then
                        Dim DV3 As New DataView(TableFormationTmp2)
                        ' The fallback uses the position text as a column name compared with True
                        ' and excludes the moved player's IDJoueur. TableFormationTmp2 must
                        ' therefore have a column named after every stored position, or setting
                        ' the filter raises an evaluation error.
                        DV3.RowFilter = "" & "" & PositionEnreg33 & " = True" & " and IDJoueur <> " & IDJoueur2 & ""
                        Dim Count3 = DV3.Count
                        If Count3 > 0 Then
                        IndexS1 = DV3(0).Item("IDJoueur")
                        IDS1 = DV3(0).Item("IDLigne")
                        IDJS1 = DV3(0).Item("Index")
                        End If
                    Else
                        IndexS1 = DV1(0).Item("IDJoueur")
                        IDS1 = DV1(0).Item("IDLigne")
                        IDJS1 = DV1(0).Item("Index")
                    End If

                    'vérification de l'option autosubstitutes
                    If CheckBoxAS.Checked = True Then
                        ' With auto-substitutes checked, the vacated team-2 row goes to autosub
                        ' together with team 2's table and the ComboLST2 index, instead of being
                        ' blanked.
                        autosub(TableFormationTmp2, Index1, IndexSelectedComboLST2)


                    Else
                        ' Without auto-substitutes the vacated row is cleared: empty name and N°,
                        ' with IDJoueur and Index set to 0.
                        TableFormationTmp2.Rows(Index1)("Nom") = ""
                        TableFormationTmp2.Rows(Index1)("IDJoueur") = 0
                        TableFormationTmp2.Rows(Index1)("Index") = 0
                        TableFormationTmp2.Rows(Index1)("N°") = ""

                    End If

                End If

                ' In addition mode the team-2 player goes to team 1's first empty row, not the
                ' selected slot, and then leaves team 2 as in replace mode.
                If RBtnAjout.Checked Then

                    Dim DVC As New DataView(TableFormationTmp1)
                    DVC.RowFilter = "IDJoueur > 0"
                    Dim CountC = 0
                    ' AndAlso stops the scan before it reads past the last row. A row counts as
                    ' empty when IDJoueur converts to 0 or less. For example, with IDJoueur values
                    ' 12, 40, 0, 7, the loop stops at CountC = 2.
                    Do While CountC < TableFormationTmp1.Rows.Count AndAlso CInt(TableFormationTmp1.Rows(CountC)("IDJoueur")) > 0
                        CountC += 1
                    Loop
                    ' When every team-1 row holds a player, CountC equals the row count, and
                    ' neither table is changed.
                    If CountC < TableFormationTmp1.Rows.Count Then

                    ' CountC is the first row holding no player, whatever row is selected.
                    TableFormationTmp1.Rows(CountC)("Nom") = Nom2
                    TableFormationTmp1.Rows(CountC)("N°") = N2
                    TableFormationTmp1.Rows(CountC)("IDJoueur") = IDJoueur2
                    TableFormationTmp1.Rows(CountC)("Index") = Index2

                    Dim PositionEnreg3 As String = table.Rows(Index2)("PositionEnregistree")
                    Dim ComboLST2String As String = IndexSelectedComboLST2.ToString
                    Dim PositionEnreg33 As String = PositionEnreg3.ToString

                    Dim DV2 As New DataView(TableFormationTmp2)
                    ' This is the same position lookup as in replace mode, run against
                    ' TableFormationTmp2 with results in IndexS, IDS and IDJS.
                    DV2.RowFilter = "IDligne > 10 And PositionEnre =  '" & PositionEnreg33 & "' "

                    Dim Count2 = DV2.Count

                    Dim IndexS As Integer
                    Dim IDS As Integer
                    Dim IDJS As Integer
                    If Count2 = 0 Then
                        Dim DV4 As New DataView(TableFormationTmp2)
                        DV4.RowFilter = "" & "" & PositionEnreg33 & " = True" & " and IDJoueur <> " & IDJoueur2 & ""
                        Dim Count4 = DV4.Count
                        If Count4 > 0 Then
                        IndexS = DV4(0).Item("IDJoueur")
                        IDS = DV4(0).Item("IDLigne")
                        IDJS = DV4(0).Item("Index")
                        End If
                    Else
                        IndexS = DV2(0).Item("IDJoueur")
                        IDS = DV2(0).Item("IDLigne")
                        IDJS = DV2(0).Item("Index")
                    End If

                    'vérification de l'option autosubstitutes
                    If CheckBoxAS.Checked = True Then
                        ' The vacated row is Index1 in team 2, so the player leaves team 2 only
                        ' when a free team-1 row was found.
                        autosub(TableFormationTmp2, Index1, IndexSelectedComboLST2)


                    Else
                        TableFormationTmp2.Rows(Index1)("Nom") = ""
                        TableFormationTmp2.Rows(Index1)("IDJoueur") = 0
                        TableFormationTmp2.Rows(Index1)("Index") = 0
                        TableFormationTmp2.Rows(Index1)("N°") = ""

                    End If
                    End If
                End If
            End If


        End If


        If ListView1.Focused Then
            ' Focus on ListView1 means the drag started inside team 1. The dragged row and the
            ' selected row swap their four fields.
            If e.Data.GetDataPresent("System.Windows.Forms.ListViewItem", False) Then
                Dim item As ListViewItem = CType(e.Data.GetData("System.Windows.Forms.ListViewItem"), ListViewItem)
                Dim IndexListView1 = item.Index
                ' If the dragged item is also the selected one, both indexes are equal and the
                ' swap leaves the row unchanged.
                Dim IndexSelectedListView1 = ListView1.SelectedIndices.Item(0)
                ' All eight values are read before writing, so the second set of writes still uses
                ' the original contents.
                Dim Nom3 As String = TableFormationTmp1.Rows(IndexListView1).Item("Nom")
                Dim N3 As String = TableFormationTmp1.Rows(IndexListView1).Item("N°")
                Dim IDJoueur3 As String = TableFormationTmp1.Rows(IndexListView1).Item("IDJoueur")
                Dim Index3 As String = TableFormationTmp1.Rows(IndexListView1).Item("Index")

                Dim Nom33 As String = TableFormationTmp1.Rows(IndexSelectedListView1).Item("Nom")
                Dim N33 As String = TableFormationTmp1.Rows(IndexSelectedListView1).Item("N°")
                Dim IDJoueur33 As String = TableFormationTmp1.Rows(IndexSelectedListView1).Item("IDJoueur")
                Dim Index33 As String = TableFormationTmp1.Rows(IndexSelectedListView1).Item("Index")

                TableFormationTmp1.Rows(IndexSelectedListView1).Item("Nom") = Nom3
                TableFormationTmp1.Rows(IndexSelectedListView1).Item("N°") = N3
                TableFormationTmp1.Rows(IndexSelectedListView1).Item("IDJoueur") = IDJoueur3
                TableFormationTmp1.Rows(IndexSelectedListView1).Item("Index") = Index3

                TableFormationTmp1.Rows(IndexListView1).Item("Nom") = Nom33
                TableFormationTmp1.Rows(IndexListView1).Item("N°") = N33
                TableFormationTmp1.Rows(IndexListView1).Item("IDJoueur") = IDJoueur33
                TableFormationTmp1.Rows(IndexListView1).Item("Index") = Index33

            End If

        End If

        'Enregistre la nouvelle formation
        SaveTeamdansTableFormationTMP1(IndexSelectedComboLST1)

        'Son affichage
        AfficherListTeam1()

        ' Both radars are redrawn, because a cross-team move also changes team 2.
        Afficher_Radar_Team1()
        Afficher_Radar_Team2()

        ' Team 2 is saved and redrawn only while CheckBoxShowOF2 is unchecked. When it is checked,
        ' edits made to TableFormationTmp2 here are not passed to SaveTeamdansTableFormationTMP2.
        If CheckBoxShowOF2.Checked = False Then
            SaveTeamdansTableFormationTMP2(IndexSelectedComboLST2)
            AfficherListTeam2()

        End If

        ' This runs last, after both tables and displays are updated.
        FindPlayerInTeamAndClub()


    End Sub

    ''' <summary>
    ''' This handler mirrors the ListView1 handler with the teams swapped. Drops onto ListView2 fill
    ''' TableFormationTmp2 from the player list, bring a team-1 player into team 2, or swap slots
    ''' within team 2.
    ''' </summary>
    Private Sub ListView2_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView2.DragDrop

        Dim ancien As Integer
        Dim nouveau As Integer

        Dim listviewCible = CType(sender, ListView)

        With listviewCible
            Dim Point = .PointToClient(New Point(e.X, e.Y))
            ancien = Point.X
            nouveau = .PointToClient(New Point(e.X, e.Y)).Y
        End With

        Dim IndexSelectedComboLST1 = ComboLST1.SelectedIndex
        Dim IndexSelectedComboLST2 = ComboLST2.SelectedIndex

        Dim RowEmpty As DataRow = TableFormationTmp1.NewRow
        RowEmpty("Nom") = ""
        RowEmpty("N°") = 255
        RowEmpty("IDJoueur") = 0
        RowEmpty("Index") = 0

        ' For a drop from the player list into team 2, the source row in table is resolved the
        ' same way as in the ListView1 handler.
        If ListPlayer.Focused Then
            Dim DV As New DataView(TableFormationTmp2)
            DV.RowFilter = "IDJoueur > 0"
            ' Count here is the number of filled team-2 rows, so the "32" rule below applies to
            ' ListView2's selected slot.
            Dim Count = DV.Count

            Dim data = e.Data.GetData(GetType(String))

            Dim Choice = ComboBox1.SelectedIndex

            Dim IndexSelected = ComboSelec.SelectedIndex
            Dim SelectedIndex = ListPlayer.SelectedIndex

            Dim Index As Integer

            Select Case Choice
                Case 0, 1, 2, 4, 5, 6, 7, 8, 12

                    If SelectedIndex >= 0 Then
                        Index = vuetriee(SelectedIndex).Item("Index")
                    End If

                Case 3

                    If SelectedIndex >= 0 Then
                        Index = TableFormationListPlayer.Rows(SelectedIndex).Item("Index")
                    End If
                Case 9

                    If SelectedIndex >= 0 Then
                        Index = tableDuplicate.Rows(SelectedIndex).Item("Index")
                    End If
                Case 10

                    If SelectedIndex >= 0 Then
                        Index = tableDuplicate2.Rows(SelectedIndex).Item("Index")
                    End If
                Case 11

                    If SelectedIndex >= 0 Then
                        Index = tableSearch.Rows(SelectedIndex).Item("Index")
                    End If


            End Select

            ' The receiving slot is ListView2's first selected item. Item(0) throws when ListView2
            ' has no selection.
            Dim ListView2Index = ListView2.SelectedIndices.Item(0)

            Dim Nom2 As String = table.Rows(Index)("Nom")
            Dim N2 = "32"
            Dim IDJoueur2 As String = table.Rows(Index)("PlayerID")
            Dim Index2 As String = table.Rows(Index)("Index")
            Dim PositionEnreg2 As String = table.Rows(Index)("Positionenregistree")

            TableFormationTmp2.Rows(ListView2Index)("Nom") = Nom2
            ' For example, with 14 filled team-2 rows, slot 14 or later gets N° 32, while an
            ' earlier slot keeps its N°.
            If ListView2Index >= Count Then TableFormationTmp2.Rows(ListView2Index)("N°") = N2
            TableFormationTmp2.Rows(ListView2Index)("IDJoueur") = IDJoueur2
            TableFormationTmp2.Rows(ListView2Index)("Index") = Index2
            TableFormationTmp2.Rows(ListView2Index)("PositionEnre") = PositionEnreg2

        End If

        If ListView1.Focused Then
            ' Focus on ListView1 means a team-1 item is being dropped on team 2. Index1 is its
            ' position in ListView1 and its row in TableFormationTmp1.
            If e.Data.GetDataPresent("System.Windows.Forms.ListViewItem", False) Then
                Dim item As ListViewItem = CType(e.Data.GetData("System.Windows.Forms.ListViewItem"), ListViewItem)
                Dim Index1 = item.Index
                Dim ListView2Index = ListView2.SelectedIndices.Item(0)
                Dim Nom2 As String = TableFormationTmp1.Rows(Index1)("Nom")
                Dim N2 As String = TableFormationTmp1.Rows(Index1)("N°")
                Dim IDJoueur2 As String = TableFormationTmp1.Rows(Index1)("IDJoueur")
                Dim Index22 As String = TableFormationTmp1.Rows(Index1)("Index")

                Dim Nom3 As String = TableFormationTmp2.Rows(ListView2Index)("Nom")
                Dim N3 As String = TableFormationTmp2.Rows(ListView2Index)("N°")
                Dim IDJoueur3 As String = TableFormationTmp2.Rows(ListView2Index)("IDJoueur")
                Dim Index3 As String = TableFormationTmp2.Rows(ListView2Index)("Index")

                ' In exchange mode the selected team-2 slot and the dragged team-1 row trade name,
                ' N°, IDJoueur and Index.
                If RBtnEchange.Checked Then

                    TableFormationTmp2.Rows(ListView2Index)("Nom") = Nom2
                    TableFormationTmp2.Rows(ListView2Index)("N°") = N2
                    TableFormationTmp2.Rows(ListView2Index)("IDJoueur") = IDJoueur2
                    TableFormationTmp2.Rows(ListView2Index)("Index") = Index22

                    TableFormationTmp1.Rows(Index1)("Nom") = Nom3
                    TableFormationTmp1.Rows(Index1)("N°") = N3
                    TableFormationTmp1.Rows(Index1)("IDJoueur") = IDJoueur3
                    TableFormationTmp1.Rows(Index1)("Index") = Index3
                End If

                ' In replace mode the team-2 slot takes the team-1 player. Position lookups run
                ' against TableFormationTmp1, and the vacated team-1 row is refilled by autosub or
                ' cleared.
                If RBtnRemplace.Checked Then

                    TableFormationTmp2.Rows(ListView2Index)("Nom") = Nom2
                    TableFormationTmp2.Rows(ListView2Index)("N°") = N2
                    TableFormationTmp2.Rows(ListView2Index)("IDJoueur") = IDJoueur2
                    TableFormationTmp2.Rows(ListView2Index)("Index") = Index22

                    ' Index22 is converted implicitly to a row position in table to fetch the
                    ' moved player's position text.
                    Dim PositionEnreg3 As String = table.Rows(Index22)("PositionEnregistree")
                    Dim ComboLST2String As String = IndexSelectedComboLST1.ToString
                    Dim PositionEnreg33 As String = PositionEnreg3.ToString

                    Dim DV1 As New DataView(TableFormationTmp1)
                    DV1.RowFilter = "IDligne > 10 And PositionEnre =  '" & PositionEnreg33 & "' "

                    Dim Count1 = DV1.Count

                    Dim IndexS1 As Integer
                    Dim IDS1 As Integer
                    Dim IDJS1 As Integer
                    If Count1 = 0 Then
                        Dim DV3 As New DataView(TableFormationTmp1)
                        ' The fallback filter requires TableFormationTmp1 to have a column named
                        ' after the position text.
                        DV3.RowFilter = "" & "" & PositionEnreg33 & " = True" & " and IDJoueur <> " & IDJoueur2 & ""
                        Dim Count3 = DV3.Count
                        If Count3 > 0 Then
                        IndexS1 = DV3(0).Item("IDJoueur")
                        IDS1 = DV3(0).Item("IDLigne")
                        IDJS1 = DV3(0).Item("Index")
                        End If
                    Else
                        IndexS1 = DV1(0).Item("IDJoueur")
                        IDS1 = DV1(0).Item("IDLigne")
                        IDJS1 = DV1(0).Item("Index")
                    End If

                    'vérification de l'option autosubstitutes
                    If CheckBoxAS.Checked = True Then

                        ' autosub receives team 1's table, the vacated row and the ComboLST1
                        ' index.
                        autosub(TableFormationTmp1, Index1, IndexSelectedComboLST1)


                    Else
                        ' Without auto-substitutes the vacated team-1 row gets an empty name and
                        ' N°, with IDJoueur and Index set to 0.
                        TableFormationTmp1.Rows(Index1)("Nom") = ""
                        TableFormationTmp1.Rows(Index1)("IDJoueur") = 0
                        TableFormationTmp1.Rows(Index1)("Index") = 0
                        TableFormationTmp1.Rows(Index1)("N°") = ""

                    End If
                End If

                ' In addition mode the team-1 player goes to team 2's first empty row, and the
                ' team-1 row is then vacated.
                If RBtnAjout.Checked Then

                    Dim DVC As New DataView(TableFormationTmp2)
                    DVC.RowFilter = "IDJoueur > 0"
                    Dim CountC = 0
                    ' The scan stops at the first row whose IDJoueur converts to 0 or less, or at
                    ' the row count.
                    Do While CountC < TableFormationTmp2.Rows.Count AndAlso CInt(TableFormationTmp2.Rows(CountC)("IDJoueur")) > 0
                        CountC += 1
                    Loop
                    ' If team 2 has no empty row, neither table changes.
                    If CountC < TableFormationTmp2.Rows.Count Then

                    ' Same rule as team 1: the added player goes to the first row holding no
                    ' player in TableFormationTmp2.
                    TableFormationTmp2.Rows(CountC)("Nom") = Nom2
                    TableFormationTmp2.Rows(CountC)("N°") = N2
                    TableFormationTmp2.Rows(CountC)("IDJoueur") = IDJoueur2
                    TableFormationTmp2.Rows(CountC)("Index") = Index22

                    Dim PositionEnreg3 As String = table.Rows(Index22)("PositionEnregistree")
                    Dim ComboLST2String As String = IndexSelectedComboLST1.ToString
                    Dim PositionEnreg33 As String = PositionEnreg3.ToString

                    Dim DV2 As New DataView(TableFormationTmp1)
                    ' The lookups here run on TableFormationTmp1, the table the player leaves.
                    DV2.RowFilter = "IDligne > 10 And PositionEnre =  '" & PositionEnreg33 & "' "

                    Dim Count2 = DV2.Count

                    Dim IndexS As Integer
                    Dim IDS As Integer
                    Dim IDJS As Integer
                    If Count2 = 0 Then
                        Dim DV4 As New DataView(TableFormationTmp1)
                        DV4.RowFilter = "" & "" & PositionEnreg33 & " = True" & " and IDJoueur <> " & IDJoueur2 & ""
                        Dim Count4 = DV4.Count
                        If Count4 > 0 Then
                        IndexS = DV4(0).Item("IDJoueur")
                        IDS = DV4(0).Item("IDLigne")
                        IDJS = DV4(0).Item("Index")
                        End If
                    Else
                        IndexS = DV2(0).Item("IDJoueur")
                        IDS = DV2(0).Item("IDLigne")
                        IDJS = DV2(0).Item("Index")
                    End If

                    'vérification de l'option autosubstitutes
                    If CheckBoxAS.Checked = True Then
                        ' The vacated row is Index1 in team 1, so it is refilled or cleared only
                        ' when a free team-2 row was found.
                        autosub(TableFormationTmp1, Index1, IndexSelectedComboLST1)


                    Else
                        TableFormationTmp1.Rows(Index1)("Nom") = ""
                        TableFormationTmp1.Rows(Index1)("IDJoueur") = 0
                        TableFormationTmp1.Rows(Index1)("Index") = 0
                        TableFormationTmp1.Rows(Index1)("N°") = ""

                    End If
                    End If


                End If


            End If


        End If

        If ListView2.Focused Then
            If e.Data.GetDataPresent("System.Windows.Forms.ListViewItem", False) Then
                Dim item As ListViewItem = CType(e.Data.GetData("System.Windows.Forms.ListViewItem"), ListViewItem)
                Dim IndexListView2 = item.Index
                ' This is a swap within team 2. Despite its name, IndexSelectedListView1 holds
                ' ListView2's selected index.
                Dim IndexSelectedListView1 = ListView2.SelectedIndices.Item(0)
                Dim Nom3 As String = TableFormationTmp2.Rows(IndexListView2).Item("Nom")
                Dim N3 As String = TableFormationTmp2.Rows(IndexListView2).Item("N°")
                Dim IDJoueur3 As String = TableFormationTmp2.Rows(IndexListView2).Item("IDJoueur")
                Dim Index3 As String = TableFormationTmp2.Rows(IndexListView2).Item("Index")

                Dim Nom33 As String = TableFormationTmp2.Rows(IndexSelectedListView1).Item("Nom")
                Dim N33 As String = TableFormationTmp2.Rows(IndexSelectedListView1).Item("N°")
                Dim IDJoueur33 As String = TableFormationTmp2.Rows(IndexSelectedListView1).Item("IDJoueur")
                Dim Index33 As String = TableFormationTmp2.Rows(IndexSelectedListView1).Item("Index")

                ' Values were read before these writes, so the two rows exchange their original
                ' fields.
                TableFormationTmp2.Rows(IndexSelectedListView1).Item("Nom") = Nom3
                TableFormationTmp2.Rows(IndexSelectedListView1).Item("N°") = N3
                TableFormationTmp2.Rows(IndexSelectedListView1).Item("IDJoueur") = IDJoueur3
                TableFormationTmp2.Rows(IndexSelectedListView1).Item("Index") = Index3

                TableFormationTmp2.Rows(IndexListView2).Item("Nom") = Nom33
                TableFormationTmp2.Rows(IndexListView2).Item("N°") = N33
                TableFormationTmp2.Rows(IndexListView2).Item("IDJoueur") = IDJoueur33
                TableFormationTmp2.Rows(IndexListView2).Item("Index") = Index33

            End If

        End If

        'Enregistre la nouvelle formation
        If CheckBoxShowOF2.Checked = False Then
            ' Here team 2 is saved before team 1, and only while CheckBoxShowOF2 is unchecked.
            ' Team 1 is saved and redrawn in every case.
            SaveTeamdansTableFormationTMP2(IndexSelectedComboLST2)
            AfficherListTeam2()

        End If
        SaveTeamdansTableFormationTMP1(IndexSelectedComboLST1)

        'Son affichage
        AfficherListTeam1()

        ' Both radars are refreshed, because a cross-team move changes team 1 as well.
        Afficher_Radar_Team1()
        Afficher_Radar_Team2()

        ' This runs last, once both formations are stored and displayed.
        FindPlayerInTeamAndClub()
    End Sub

End Class
